Module Module2
    '   通常のASCII 7ビット文字が一つもなかったら、Unicode
    '　通常のASCII 7ビット文字が1つでもあり、
    '　（なおかつ途中にNULLがあればUnicode）
    '　　64バイト未満ならNULL
    '　　　→ASCII
    '　　64バイト以上あれば最頻出されたNULLが奇数個所ならUnicode
    '　　　奇数でなければASCII
    '　通常のASCII 7ビット文字を含まない場合
    '　ESC キャラクタ有り
    '　　　0x1b 0x40 が連続in the data or
    '　　　0x1b 0x42 が連続in the dataまたは、
    '　　　ESC, 0x28, 0x42
    '　　　ESC, 0x28, 0x4A
    '　　　ESC, 0x28, 0x49
    '　　　　→ISO-2022-JP
    '　　　EUC追加
    'ESC, 0x24, 0x40
    'ESC, 0x24, 0x42
    'ESC, 0x26, 0x40, ESC, 0x24, 0x42
    'ESC, 0x24, 0x28, 0x44
    'ESC, 0x28, 0x42 or ESC, 0x28, 0x4A
    'ESC, 0X28, 0X49
    '   なければ、
    '　　2バイトコードを調べる
    '　　ASCIIとShift JISのコードは排他的なので、
    '　　　Shift JIS以外
    '　　　　→EUC-JP
    '　ESC キャラクタなし
    '　　　Shift JISのコード　の数＞EUC-JPコードの数　なら、
    '　　　　→Shift JIS
    '　　　Shift JISのコード　の数<EUC-JPコードの数　なら、
    '　　　　→EUC-JP
    '
    Public Function GetCode(ByVal byts As Byte()) As System.Text.Encoding
        ' Returns Nothing when no rule decides. An empty array skips every loop, so all counts
        ' stay zero.
        Dim byts1 As Byte '最初の文字
        Dim byts2 As Byte '二番目の文字
        Dim flg As Integer 'フラグ
        Dim cntEUC As Integer 'EUC-JPの文字数
        Dim cntSJIS As Integer 'Shift JISの文字数
        Dim tmpUNI As Integer 'Unicode用/ビットカウント
        Dim tmpUTF8 As Integer 'UTF-8用/ビットカウント
        Dim i As Integer 'カウンタ
        Dim limit As Integer 'byts配列の上限

        limit = byts.Length

        flg = 0
        tmpUNI = 0
        cntSJIS = 0
        cntEUC = 0
        tmpUTF8 = 0

        'まず、ASCII 7bitの文字コードを探す
        '（ヌル文字がある場合はUnicodeか判定しておく）
        '制御文字(?)
        For i = 0 To limit - 1
            ' Any byte 0x00-0x06, 0x7F or 0xFF ends detection after this loop. A NUL counts toward
            ' Unicode only when it is neither first nor last and follows a byte up to 0x7F.
            If byts(i) <= &H6 Or byts(i) = &H7F Or byts(i) = &HFF Then
                flg = flg + 1
                '（ヌル文字がある場合）
                If (limit - 1 > i) AndAlso (byts(i) = &H0) _
                    AndAlso (i > 0) AndAlso (byts(i - 1) <= &H7F) Then
                    tmpUNI = tmpUNI + 1
                End If
            End If
        Next i
        If flg > 0 Then
            If tmpUNI > 0 Then
                'ヌル文字がある場合
                Return System.Text.Encoding.Unicode
            Else
                'ヌル文字がないならASCII
                Return Nothing
            End If
        End If

        '次にエスケープシーケンスを調べる
        For i = 0 To limit - 2
            ' Each ESC pattern below is guarded so its last index stays below limit, e.g. limit -
            ' 5 > i keeps byts(i + 5) in range.
            byts1 = byts(i)
            byts2 = byts(i + 1)

            '2バイトコードが含まれる場合は無視
            If byts1 = &H1B Then
                'ASCII 7bit以上があるか調べる
                If byts2 >= &H80 Then
                    Return System.Text.Encoding.ASCII
                End If
                '次のバイトがある場合
                If (limit - 2 > i) Then
                    ' ESC, 0x24, 0x40
                    ' ESC, &H24, &H42
                    If (byts2 = &H24 AndAlso byts(i + 2) = &H40) _
                        OrElse (byts2 = &H24 AndAlso byts(i + 2) = &H42) Then
                        ' Code page 50220 is ISO-2022-JP; every matched ESC sequence returns it.
                        Return System.Text.Encoding.GetEncoding(50220)
                    End If
                End If
                '次の2バイトがある場合
                If (limit - 5 > i) Then
                    ' ESC, &H26, &H40, ESC, &H24, &H42
                    If (byts2 = &H26 AndAlso byts(i + 2) = &H40) _
                        AndAlso (byts(i + 3) = &H1B AndAlso byts(i + 4) = &H24 AndAlso byts(i + 5) = &H42) Then
                        Return System.Text.Encoding.GetEncoding(50220)
                    End If
                End If
                '次の2バイトがある場合
                If (limit - 3 > i) Then
                    ' ESC, &H24, &H28, &H44
                    If (byts2 = &H24 AndAlso byts(i + 2) = &H28 AndAlso byts(i + 3) = &H44) Then
                        Return System.Text.Encoding.GetEncoding(50220)
                    End If
                End If
                '次のバイトがある場合
                If (limit - 2 > i) Then
                    ' ESC, &H28, &H42 or ESC, &H28, &H4A
                    If (byts2 = &H28) AndAlso (byts(i + 2) = &H42 OrElse byts(i + 2) = &H4A) Then
                        Return System.Text.Encoding.GetEncoding(50220)
                    End If
                End If
                '次のバイトがある場合
                If (limit - 2 > i) Then
                    ' ESC, &H28, &H49
                    If (byts2 = &H28 AndAlso byts(i + 2) = &H49) Then
                        Return System.Text.Encoding.GetEncoding(50220)
                    End If
                End If
            End If
        Next i


        For i = 0 To limit - 2
            byts1 = byts(i)
            byts2 = byts(i + 1)

            ' Shift JIS lead 0x81-0x9F or 0xE0-0xFC with trail 0x40-0x7E or 0x80-0xFC; the extra
            ' increment plus Next skips the trail byte.
            If (&H81 <= byts1 AndAlso byts1 <= &H9F) _
                OrElse (&HE0 <= byts1 AndAlso byts1 <= &HFC) Then
                If (&H40 <= byts2 AndAlso byts2 <= &H7E) _
                    OrElse (&H80 <= byts2 AndAlso byts2 <= &HFC) Then
                    cntSJIS = cntSJIS + 2
                    i = i + 1
                End If
            End If
        Next i


        'EUC-JPのコードを探す
        For i = 0 To limit - 2
            byts1 = byts(i)
            byts2 = byts(i + 1)

            ' Counts EUC-JP pairs, including 0x8E kana pairs, and three-byte 0x8F sequences. Each
            ' loop rescans from the start, so one byte can add to several counts.
            If ((&HA1 <= byts1 AndAlso byts1 <= &HFE) _
                AndAlso (&HA1 <= byts2 AndAlso byts2 <= &HFE)) _
                OrElse (byts1 = &H8E AndAlso (&HA1 <= byts2 AndAlso byts2 <= &HDF)) Then
                cntEUC = cntEUC + 2
                i = i + 1
            ElseIf (limit - 2 > i) AndAlso _
                byts1 = &H8F AndAlso _
                (&HA1 <= byts2 AndAlso byts2 <= &HFE) AndAlso _
                (&HA1 <= byts(i + 2) AndAlso byts(i + 2) <= &HFE) Then
                cntEUC = cntEUC + 3
                i = i + 2
            End If
        Next i


        'UNICODE追加分
        'UTF-8の2byteコードを探す
        For i = 0 To limit - 2
            byts1 = byts(i)
            byts2 = byts(i + 1)

            ' Example E3 81 82: the Shift JIS loop counts 2 (E3 81), the EUC loop 0, and this loop
            ' 3, so UTF-8 wins.
            If (&HC0 <= byts1 AndAlso byts1 <= &HDF) _
                AndAlso (&H80 <= byts2 AndAlso byts2 <= &HBF) Then
                tmpUTF8 = tmpUTF8 + 2
                i = i + 1
                'UTF-8の3byteコードを探す
            ElseIf (limit - 2 > i) AndAlso _
                (&HE0 <= byts1 AndAlso byts1 <= &HEF) AndAlso _
                (&H80 <= byts2 AndAlso byts2 <= &HBF) Then
                ' A bad third byte adds nothing and skips nothing.
                If (&H80 <= byts(i + 2) AndAlso byts(i + 2) <= &HBF) Then
                    tmpUTF8 = tmpUTF8 + 3
                    i = i + 2
                End If
            End If
        Next

        'Unicode追加分ここまで

        If (cntEUC > cntSJIS) AndAlso _
           (cntEUC > tmpUTF8) Then
            ' All comparisons are strict, so a tie such as 4 Shift JIS and 4 EUC bytes falls
            ' through to Nothing. 51932 is EUC-JP and 932 is Shift JIS.
            Return System.Text.Encoding.GetEncoding(51932)
        ElseIf (cntSJIS > cntEUC) AndAlso _
           (cntSJIS > tmpUTF8) Then
            Return System.Text.Encoding.GetEncoding(932)
            'UNICODE追加分
        ElseIf (tmpUTF8 > cntEUC) AndAlso _
           (tmpUTF8 > cntSJIS) Then
            Return System.Text.Encoding.UTF8
        Else
            Return Nothing
        End If

    End Function
End Module
