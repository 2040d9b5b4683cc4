' Runs a batch text replacer: dropped files or the clipboard text are read, optionally stripped of
' blanks, run through each find/replace pair of the list in order, and written out. checkList
' checks the list editor's text and leaves a normalized copy in list0. btnStart_Click copies list0
' into list before each main_process call, because main_process empties list while parsing it.
' main_process works on temp work files and shares state with the rest of the form through shared
' variables such as orgFilename, newFilename, newFilename0, textEncoding, separator, clipboardMode
' and sameFileNameAnswer. Buttons are disabled for a whole run and turned back on by enableButton.
Option Strict Off
Option Explicit On

Imports System.IO
Imports System.Text
Imports EncodingOperation
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnClipboard As System.Windows.Forms.Button
    Friend WithEvents btnStart As System.Windows.Forms.Button
    Friend WithEvents btnEnd As System.Windows.Forms.Button

#Region "メイン処理"
    ''' <summary>
    ''' Checks the replacement list and rewrites it into list0 as one normalized
    ''' "find&lt;sep&gt;replace" line per rule, returning 1 on success and 0 after showing a
    ''' message. It has no declared return type, so with Option Strict Off it returns Object and
    ''' callers compare it with 1. Lines that start with two separators, and lines holding only
    ''' half-width or full-width spaces, are left out of list0.
    ''' </summary>
    Public Function checkList()
        Dim buf1 As String
        Dim find As String
        Dim replaceText As String
        Dim testline As String
        Dim lineNumber As Integer
        Dim rest As String

        ' list is shared with main_process, which parses it again; here it holds only the raw
        ' editor text.
        list = txtReplaceList.Text

        '改行コードをvbcrlfに統一する
        list = Replace(list, vbCrLf, vbCr)
        ' Folding CRLF and LF to CR first and then CR to CRLF turns any mix into CRLF without
        ' doubling: "a"+CRLF+"b"+LF becomes "a"+CR+"b"+CR, then "a"+CRLF+"b"+CRLF.
        list = Replace(list, vbLf, vbCr)
        list = Replace(list, vbCr, vbCrLf)
        ' Tabs are removed everywhere, so a tab can never be part of a find or replacement string
        ' typed into the list; only the \t metacharacter in main_process can produce one.
        list = Replace(list, vbTab, "")
        'リネーム機能の初期値を代入
        If RTrim(frmRename.txtAddString.Text) = "" Then
            frmRename.txtAddString.Text = caption(32)
        End If

        '置換リストが未入力の場合
        If list = "" And chkRemoveSpace.Checked = False And chkRemoveSpace2.Checked = False And chkRemoveHeadSpace.Checked = False And chkRemoveHeadSpace2.Checked = False Then
            ' An empty list is accepted only when one of the four blank-removal options is on,
            ' since such a run still changes the text.
            MessageBox.Show(message(4), "MultiReplace", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Call enableButton()
            txtReplaceList.Focus()
            Return 0
        End If

        '区切り文字が未入力または最初の一文字がスペースの場合
        separator = Strings.Left(txtReplaceSeparator.Text, 1)
        ' Only the first character of the separator box counts, so entering "=>" makes "=" the
        ' separator.
        If separator = "" Or separator = " " Then
            MessageBox.Show(message(5), "MultiReplace", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Call enableButton()
            txtReplaceSeparator.Focus()
            Return 0
        End If

        '置換リストが入力されている場合の処理
        buf1 = ""
        '置換リストの最後に改行が無ければ改行を追加する
        If Strings.Right(list, 2) <> vbCrLf Then
            list = list & vbCrLf
        End If

        lineNumber = 0
        '置換リストが空になるまで繰り返し
        Do Until list = ""
            ' Takes the text before the first CRLF; the next statement drops that line and its two
            ' CRLF characters, so the loop ends once list is empty.
            testline = Strings.Left(list, InStr(list, vbCrLf) - 1)
            '置換リストから一行と改行コード２文字を削除
            list = Mid(list, InStr(list, vbCrLf) + 2)
            lineNumber = lineNumber + 1
            '置換前文字列が空白文字の場合、スキップ
            '左２文字が２つの区切り文字の場合、スキップ
            If Strings.Left(testline, 2) = separator & separator Then
            ElseIf Replace(Replace(testline, " ", ""), ChrW(&H3000), "") = "" Then
                ' Blank lines, like the double-separator lines above, add nothing to buf1, so both
                ' kinds disappear from list0.
                testline = ""
            Else
                'find前の区切り文字は削除
                If Strings.Left(testline, 1) = separator Then
                    ' One leading separator is allowed and dropped, so ",abc,xyz" and "abc,xyz"
                    ' give the same rule.
                    testline = Mid(testline, 2)
                End If

                '１つ目の区切り文字が無ければエラー
                If InStr(testline, separator) = 0 Then
                    ' A line with no separator after the optional leading one is reported with its
                    ' 1-based line number, which counts skipped lines too.
                    MessageBox.Show(message(6) + vbCrLf + vbCrLf + "[" + Str(lineNumber) + " ] " + testline, "MultiReplace", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return 0
                End If

                ' find is the text before the first separator; with separator "," the line
                ' "abc,xyz" gives "abc".
                find = Strings.Left(testline, InStr(testline, separator) - 1)

                'find全体が区切り文字の場合
                If find = "" Then
                    MessageBox.Show(message(7) + vbCrLf + vbCrLf + vbCrLf + "[" + Str(lineNumber) + " ] " + testline, "MultiReplace", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return 0
                End If

                '置換後文字列はfind以降の文字列
                replaceText = Mid(testline, InStr(testline, separator) + 1)

                '置換後文字列に区切り文字がある場合
                If InStr(replaceText, separator) <> 0 Then
                    ' Text after a second separator may only be half-width spaces: "abc,xyz, "
                    ' passes, while "abc,xyz,q" is refused.
                    rest = Mid(replaceText, InStr(replaceText, separator) + 1)
                    rest = RTrim(rest)
                    If rest <> "" Then
                        MessageBox.Show(message(8) + vbCrLf + vbCrLf + vbCrLf + "[" + Str(lineNumber) + " ] " + testline, "MultiReplace", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return 0
                    Else
                        ' Keeps the replacement up to and including its closing separator, which
                        ' the next check removes: "xyz, " becomes "xyz," and then "xyz".
                        replaceText = Strings.Left(replaceText, InStr(replaceText, separator))
                    End If
                End If

                '置換後文字列が区切り文字で終わる場合は１つ目の区切り文字を削除
                If Strings.Right(replaceText, 1) = separator Then
                    replaceText = Strings.Left(replaceText, Len(replaceText) - 1)
                End If

                'find/replace/区切り文字で結合
                testline = find & separator & replaceText
                ' A replacement that is empty or ends in a half-width or full-width space is
                ' written with a closing separator, so its end is explicit and the trailing blanks
                ' survive; "a," is rewritten as "a,," and "a,x " as "a,x ,". Parsing such a line
                ' again gives back the same find and replacement.
                If replaceText = "" Or Strings.Right(replaceText, 1) = " " Or Strings.Right(replaceText, 1) = ChrW(&H3000) Then
                    testline = testline & separator
                End If
                buf1 = buf1 & testline & vbCrLf
            End If
        Loop
        ' Only a fully valid list reaches list0; every error returns before it is overwritten.
        list0 = buf1
        Return 1
    End Function
    ''' <summary>
    ''' Processes one source, a file or the clipboard, with the rules in list, which the caller must
    ''' first set from list0. The source is copied to a work file, read line by line into buf1 with
    ''' each line ending in CRLF, optionally trimmed, replaced, and written to the output work file.
    ''' It is then optionally trimmed again and finally written to newFilename0 or the clipboard
    ''' with the source's own final line ending.
    ''' </summary>
    Public Sub main_process()
        Dim detectedEncoding As EncodingOperation.EncodingJP
        Dim crlf As Boolean
        Dim endsWithCrlf As Integer
        Dim count As Long
        Dim charcount As Long
        Dim size As System.IO.FileInfo
        Dim contents As String
        Dim find As String
        Dim replaceText As String
        Dim buf1 As StringBuilder = New StringBuilder
        Dim testline As String
        ' Characters removed by the blank-removal options: half-width space, full-width space and
        ' tab.
        Dim obj_trim As String = " " & ChrW(&H3000) & vbTab
        Dim r As StreamReader
        Dim endPos As Long
        Dim contents0 As String
        Dim failed As Boolean
        Dim dialog As dlgSameFileName
        'グローバル変数
        '  sameFileNameAnswer:フラグ(0:未処理,1:中止,2:上書き,3:以降全て,4:キャンセル）

        If clipboardMode = 0 Then
            'ファイルからの実行の場合

            '出力ファイルが存在する場合の処理
            If Dir(newFilename) <> "" And yesToAllFlag = False Then
                ' The dialog's answer is read back from sameFileNameAnswer, which is cleared first
                ' so an answer left from an earlier file cannot be mistaken for this one.
                sameFileNameAnswer = 0
                dialog = New dlgSameFileName
                dialog.ShowDialog(Me)
                dialog.Dispose()

                '中止(1)(4)キャンセル
                If sameFileNameAnswer = 1 Or sameFileNameAnswer = 4 Then
                    ' Either answer leaves this file unwritten; btnStart_Click then stops the
                    ' batch only for 4.
                    Call enableButton()
                    Exit Sub
                    '以降全て(3)
                ElseIf sameFileNameAnswer = 3 Then
                    ' Later files in this run are overwritten without asking; btnStart_Click
                    ' clears the flag at the start of each run.
                    yesToAllFlag = True
                End If
                'end of 出力ファイルが存在する場合の処理
            End If

            ' Reads the source and detects its encoding; textEncoding is then used for every later
            ' read and write of this file, so the output keeps the source's encoding.
            contents0 = TextFileEncoding.LoadFromFile(orgFilename, detectedEncoding, True, failed)
            If failed Then
                'エンコードチェック失敗時
                MessageBox.Show(message(16) + vbCrLf + data, "MultiReplace", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            textEncoding = detectedEncoding
            encodeName = EncodingName(textEncoding)
            'ワークファイル末尾の改行をカウント
            endsWithCrlf = 0
            ' The ReadLine loops append CRLF to every line, so the result always ends in CRLF.
            ' endsWithCrlf records whether the source did, and the last step strips the extra CRLF
            ' when it did not. For example, "a"+CRLF+"b" is written as "a"+CRLF+"b"+CRLF and then
            ' trimmed back.
            If Len(contents0) >= 2 Then
                If Strings.Right(contents0, 2) = vbCrLf Then
                    endsWithCrlf = 1
                End If
            End If

            ' The work file is written in the same encoding; from here on orgFilename and
            ' newFilename point at the temp work files, while newFilename0 still holds the real
            ' output path.
            TextFileEncoding.SaveToFile(orgTempFile, contents0, textEncoding)
            '置換対象ファイルを元ファイルのワークファイルに指定
            orgFilename = orgTempFile
            newFilename = newTempFile
        Else
            'クリップボードからの実行の場合
            clipboardText = Clipboard.GetText

            'ワークファイル末尾の改行をカウント
            endsWithCrlf = 0
            ' A text that ends in CRLF is written as it is; any other gets a CRLF from WriteLine,
            ' which the last step strips again. So the clipboard work file is never zero length.
            If Len(clipboardText) >= 2 Then
                If Strings.Right(clipboardText, 2) = vbCrLf Then
                    endsWithCrlf = 1
                End If
            End If

            'クリップボードの内容を元ファイルのワークファイルに保存
            Dim sw As New System.IO.StreamWriter(orgClipboardFile, False, System.Text.Encoding.UTF8)
            If endsWithCrlf = 1 Then sw.Write(clipboardText) Else sw.WriteLine(clipboardText)
            sw.Close()

            '置換対象ファイルを元ファイルのワークファイルに指定
            textEncoding = EncodingOperation.EncodingJP.UTF8
            orgFilename = orgClipboardFile
            newFilename = newClipboardFile
        End If

        ' ReadLine below treats CR, LF and CRLF alike as line breaks, so every line break in buf1
        ' becomes CRLF.
        r = New StreamReader(orgFilename, TextFileEncoding.GetEncoding(textEncoding))

        '元ファイルの文字列をbuf1に読込
        size = New System.IO.FileInfo(orgFilename)
        ' An empty source skips reading, replacement and trimming; its result is written empty.
        If size.Length = 0 Then
            buf1.Length = 0
            r.Close()
            TextFileEncoding.SaveToFile(newFilename, "", textEncoding)
        Else
            ' First blank-removal pass, run before the replacements so that find strings are
            ' matched against the trimmed lines; the options ending in 2 run a second pass on the
            ' replaced text.
            If chkRemoveSpace.Checked Or chkRemoveHeadSpace.Checked Then
                buf1.Length = 0
                testline = r.ReadLine()
                Do Until testline Is Nothing
                    If chkRemoveSpace.Checked Then
                        '空白削除にチェックが入っていたら行末のスペースを削除
                        If Len(testline) Then
                            ' Walks back from the last character while it is a blank: "ab"+" "+tab
                            ' gives endPos 4, then 3, then stops at 2 on "b", leaving "ab". The
                            ' check on 0 stops before Mid is asked for position 0, which would
                            ' throw, and an all-blank line becomes empty.
                            endPos = Len(testline)
                            Do Until (InStr(obj_trim, Mid(testline, endPos, 1)) = 0)
                                endPos = endPos - 1
                                If endPos = 0 Then
                                    Exit Do
                                End If
                            Loop
                            testline = Strings.Left(testline, endPos)
                        End If
                    End If
                    If chkRemoveHeadSpace.Checked Then
                        '先頭空白削除にチェックが入っていたら行頭のスペースを削除
                        If Len(testline) Then
                            ' Walks forward over leading blanks: "  x" stops at count 3 and keeps
                            ' "x". The length check is needed because past the end Mid returns ""
                            ' and InStr finds an empty string at 1, so the loop would never end;
                            ' an all-blank line is cut to an empty string.
                            count = 1
                            Do Until (InStr(obj_trim, Mid(testline, count, 1)) = 0)
                                count = count + 1
                                If count > Len(testline) Then
                                    Exit Do
                                End If
                            Loop
                            testline = Mid(testline, count)
                        End If
                    End If
                    ' Every kept line gets CRLF, the last one too, so buf1 ends in CRLF here;
                    ' endsWithCrlf later removes that extra one.
                    buf1.Append(testline & vbCrLf)
                    testline = r.ReadLine()
                Loop
            Else
                '空白削除にチェックが入ってなければ元ファイルの文字列をbuf1に読込
                buf1.Length = 0
                testline = r.ReadLine()
                Do Until testline Is Nothing
                    buf1.Append(testline & vbCrLf)
                    testline = r.ReadLine()
                Loop
            End If

            '置換リストが空の場合
            If list = "" Then
            Else
                '置換リストが入力されている場合
                '置換リストの末尾に改行がない場合に改行を追加
                If Strings.Right(list, 2) <> vbCrLf Then
                    list = list & vbCrLf
                End If

                ' Parses the list again as checkList left it, so no format checks are repeated;
                ' each rule runs on all of buf1 in list order, so later rules see the output of
                ' earlier ones.
                Do Until list = ""
                    testline = Strings.Left(list, InStr(list, vbCrLf) - 1)
                    list = Mid(list, InStr(list, vbCrLf) + 2)
                    ' With list taken from list0 neither of these two branches matches, since
                    ' checkList dropped such lines.
                    If Strings.Left(testline, 2) = separator & separator Then
                    ElseIf Replace(Replace(testline, " ", ""), ChrW(&H3000), "") = "" Then
                        testline = ""
                    Else
                        If Strings.Left(testline, 1) = separator Then
                            testline = Mid(testline, 2)
                        End If

                        find = Strings.Left(testline, InStr(testline, separator) - 1)
                        replaceText = Mid(testline, InStr(testline, separator) + 1)

                        If InStr(replaceText, separator) <> 0 Then
                            ' Cuts off a closing separator and anything after it, as checkList
                            ' does; "x ," becomes "x " after the next check.
                            replaceText = Strings.Left(replaceText, InStr(replaceText, separator))
                        End If

                        If Strings.Right(replaceText, 1) = separator Then
                            replaceText = Strings.Left(replaceText, Len(replaceText) - 1)
                        End If

                        If chkReplaceMetacharacterMulti.Checked = True Then
                            ' With metacharacters on, \n becomes CRLF and \t a tab in both
                            ' strings; \\ is parked under a placeholder first so that it yields
                            ' one backslash and does not start a \n, e.g. "\\n" ends as the two
                            ' characters "\n".
                            find = Replace(find, "\\", "≡‡≡")
                            find = Replace(find, "\n", vbCrLf)
                            find = Replace(find, "\t", vbTab)
                            find = Replace(find, "≡‡≡", "\")
                            replaceText = Replace(replaceText, "\\", "≡‡≡")
                            replaceText = Replace(replaceText, "\n", vbCrLf)
                            replaceText = Replace(replaceText, "\t", vbTab)
                            replaceText = Replace(replaceText, "≡‡≡", "\")
                        End If

                        ' StringBuilder.Replace swaps every occurrence, matching case-sensitively
                        ' and ordinally.
                        buf1.Replace(find, replaceText)
                        ' Also catches find broken across a line break: for each cut point from 1
                        ' to Len(find)-1, find with a CRLF inserted there is replaced by the
                        ' replacement cut at the same point, or by the whole replacement plus CRLF
                        ' when it is shorter. For "abcd" to "xy": "a"+CRLF+"bcd" gives
                        ' "x"+CRLF+"y", "ab"+CRLF+"cd" gives "xy"+CRLF, and "abc"+CRLF+"d" gives
                        ' "xy"+CRLF. Replacements shorter than two characters skip this.
                        If chkSplitString.Checked And Len(replaceText) >= 2 Then
                            For charcount = 1 To Len(find) - 1
                                If charcount <= Len(replaceText) Then
                                    buf1.Replace(Strings.Left(find, charcount) + vbCrLf + Strings.Right(find, Len(find) - charcount), Strings.Left(replaceText, charcount) + vbCrLf + Strings.Right(replaceText, Len(replaceText) - charcount))
                                Else
                                    buf1.Replace(Strings.Left(find, charcount) + vbCrLf + Strings.Right(find, Len(find) - charcount), replaceText & vbCrLf)
                                End If
                            Next
                        End If

                    End If
                Loop
            End If

            'buf1を新しいファイルに保存
            TextFileEncoding.SaveToFile(newFilename, buf1.ToString, textEncoding)

            r.Close()

            '空白削除にチェックが入っている場合はスペース削除を実行
            If chkRemoveSpace2.Checked Or chkRemoveHeadSpace2.Checked Then
                'buf1の行末のスペースカット
                If clipboardMode = 0 Then

                    ' Second blank-removal pass on the replaced output, read back in the source
                    ' encoding. crlf records whether the replaced text ends in CRLF, which a rule
                    ' using \n can add or remove, so that ending is restored after the line loop
                    ' has put CRLF after every line.
                    Dim r1 As New StreamReader(newFilename, TextFileEncoding.GetEncoding(textEncoding))
                    contents = r1.ReadToEnd

                    'ワークファイル末尾の改行をカウント
                    crlf = False
                    If Len(contents) >= 2 Then
                        If Strings.Right(contents, 2) = vbCrLf Then
                            crlf = True
                        End If
                    End If

                    r1.Close()

                    Dim r2 As New StreamReader(newFilename, TextFileEncoding.GetEncoding(textEncoding))
                    buf1.Length = 0
                    testline = r2.ReadLine()
                    Do Until testline Is Nothing

                        If chkRemoveSpace2.Checked = True Then
                            If Len(testline) Then
                                endPos = Len(testline)
                                Do Until (InStr(obj_trim, Mid(testline, endPos, 1)) = 0)
                                    endPos = endPos - 1
                                    If endPos = 0 Then
                                        Exit Do
                                    End If
                                Loop
                                testline = Strings.Left(testline, endPos)
                            End If
                        End If

                        If chkRemoveHeadSpace2.Checked = True Then
                            If Len(testline) Then
                                count = 1
                                Do Until (InStr(obj_trim, Mid(testline, count, 1)) = 0)
                                    count = count + 1
                                    If count > Len(testline) Then
                                        Exit Do
                                    End If
                                Loop
                                testline = Mid(testline, count)
                            End If
                        End If

                        buf1.Append(testline & vbCrLf)

                        testline = r2.ReadLine()
                    Loop

                    r2.Close()

                    ' Drops the CRLF that the line loop put after the last line when the replaced
                    ' text had none.
                    If crlf = False Then
                        If buf1.Length >= 2 Then
                            If Strings.Right(buf1.ToString, 2) = vbCrLf Then
                                buf1.Remove(buf1.Length - 2, 2)
                            End If
                        End If
                    End If

                    'buf1を新しいワークファイルに保存
                    TextFileEncoding.SaveToFile(newFilename, buf1.ToString, textEncoding)
                Else
                    ' Same pass for clipboard runs, whose work files are read as UTF-8.
                    Dim r3 As New StreamReader(newFilename, System.Text.Encoding.UTF8)
                    contents = r3.ReadToEnd

                    'ワークファイル末尾の改行をカウント
                    crlf = False
                    If Len(contents) >= 2 Then
                        If Strings.Right(contents, 2) = vbCrLf Then
                            crlf = True
                        End If
                    End If
                    r3.Close()

                    'buf1を開く
                    Dim r4 As New StreamReader(newFilename, System.Text.Encoding.UTF8)
                    buf1.Length = 0
                    testline = r4.ReadLine()
                    Do Until testline Is Nothing

                        If chkRemoveSpace2.Checked = True Then
                            '空白削除にチェックが入っていたら行末のスペースを削除

                            If Len(testline) Then
                                endPos = Len(testline)
                                Do Until (InStr(obj_trim, Mid(testline, endPos, 1)) = 0)
                                    endPos = endPos - 1
                                    If endPos = 0 Then
                                        Exit Do
                                    End If
                                Loop
                                testline = Strings.Left(testline, endPos)
                            End If
                        End If

                        If chkRemoveHeadSpace2.Checked = True Then
                            '先頭空白削除にチェックが入っていたら行頭のスペースを削除
                            If Len(testline) Then
                                count = 1
                                Do Until (InStr(obj_trim, Mid(testline, count, 1)) = 0)
                                    count = count + 1
                                    If count > Len(testline) Then
                                        Exit Do
                                    End If
                                Loop
                                testline = Mid(testline, count)
                            End If
                        End If

                        buf1.Append(testline & vbCrLf)

                        testline = r4.ReadLine()
                    Loop

                    r4.Close()

                    If crlf = False Then
                        If buf1.Length >= 2 Then
                            If Strings.Right(buf1.ToString, 2) = vbCrLf Then
                                buf1.Remove(buf1.Length - 2, 2)
                            End If
                        End If
                    End If

                    'buf1を新しいワークファイルに保存
                    TextFileEncoding.SaveToFile(newFilename, buf1.ToString, textEncoding)
                End If
            End If
        End If

        '結果ファイルを元の文字コードに直す
        If clipboardMode = 0 Then
            'エンコードを元に戻す
            contents0 = TextFileEncoding.LoadFromFile(newTempFile, textEncoding, True, True)
            '元ファイル末尾に改行が無かったら最後の改行を削除
            If endsWithCrlf = 0 And Len(contents0) >= 2 Then
                ' endsWithCrlf comes from the source, so a final CRLF added only by the line loops
                ' is removed again: a source ending in "b" and buffered as "b"+CRLF is saved
                ' ending in "b". A final CRLF produced by a rule is removed the same way when the
                ' source had none.
                If Strings.Right(contents0, 2) = vbCrLf Then
                    contents0 = Strings.Left(contents0, Len(contents0) - 2)
                End If
            End If
            ' A False result means the real output could not be written; the message is shown and
            ' btnStart_Click goes on with the next file.
            If TextFileEncoding.SaveToFile(newFilename0, contents0, textEncoding) = False Then
                MessageBox.Show(message(15), "MultiReplace", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If

        Else
            'クリップボードからの実行の場合
            Dim r5 As New StreamReader(newClipboardFile, System.Text.Encoding.UTF8)

            ' The clipboard result is read from its UTF-8 work file; passing True to SetDataObject
            ' below keeps the text on the clipboard after the program exits.
            clipboardText = r5.ReadToEnd

            r5.Close()
            '元ファイル末尾に改行が無かったら最後の改行を削除
            If endsWithCrlf = 0 And Len(clipboardText) >= 2 Then
                If Strings.Right(clipboardText, 2) = vbCrLf Then
                    clipboardText = Strings.Left(clipboardText, Len(clipboardText) - 2)
                End If
            End If

            '新しいクリップボードに保存
            Clipboard.SetDataObject(clipboardText, True)

        End If
    End Sub
    ''' <summary>
    ''' Turns the controls back on after a run or an early exit; the clipboard button stays off
    ''' while clipboard mode is already on.
    ''' </summary>
    Public Sub enableButton()
        btnStart.Enabled = True
        btnEnd.Enabled = True
        btnClearList.Enabled = True
        btnOrderList.Enabled = True
        'クリップボードボタンをモードに合わせて設定
        If clipboardMode = 1 Then
            btnClipboard.Enabled = False
        Else
            btnClipboard.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Turns off the run and list buttons so that no second run and no list change can start while
    ''' a run is being prepared or carried out.
    ''' </summary>
    Public Sub disableButton()
        btnStart.Enabled = False
        btnEnd.Enabled = False
        btnClearList.Enabled = False
        btnOrderList.Enabled = False
        btnClipboard.Enabled = False
    End Sub

#End Region

#Region "起動"
    Private Sub FrmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' All work files use fixed names in the user's temp folder, so each run reuses and
        ' overwrites them; the settings file sits in the program folder.
        Dim tempDir As String = Path.GetTempPath()

        myDir = GetAppPath()
        configFile = myDir & "MultiReplace.cfg"
        orgTempFile = tempDir & "MultiReplaceOrg.tmp"
        newTempFile = tempDir & "MultiReplaceNew.tmp"
        orgClipboardFile = tempDir & "MultiReplaceClipOrg.tmp"
        newClipboardFile = tempDir & "MultiReplaceClipNew.tmp"
        ' maxTextLength keeps the list box's own length limit.
        maxTextLength = txtReplaceList.MaxLength
        ' optList(i) is RadioButton(i + 1), as setCaption numbers them.
        optList = New RadioButton() {RadioButton1, RadioButton2, RadioButton3, RadioButton4, RadioButton5, RadioButton6, RadioButton7, RadioButton8, RadioButton9, RadioButton10, _
            RadioButton11, RadioButton12, RadioButton13, RadioButton14, RadioButton15, RadioButton16, RadioButton17, RadioButton18, RadioButton19, RadioButton20, _
            RadioButton21, RadioButton22, RadioButton23, RadioButton24, RadioButton25, RadioButton26, RadioButton27, RadioButton28, RadioButton29, RadioButton30, _
            RadioButton31, RadioButton32, RadioButton33, RadioButton34, RadioButton35, RadioButton36, RadioButton37, RadioButton38, RadioButton39, RadioButton40, _
            RadioButton41, RadioButton42, RadioButton43, RadioButton44, RadioButton45, RadioButton46, RadioButton47, RadioButton48, RadioButton49, RadioButton50, _
            RadioButton51, RadioButton52, RadioButton53, RadioButton54, RadioButton55, RadioButton56, RadioButton57, RadioButton58, RadioButton59, RadioButton60, _
            RadioButton61, RadioButton62, RadioButton63, RadioButton64, RadioButton65, RadioButton66, RadioButton67, RadioButton68, RadioButton69, RadioButton70, _
            RadioButton71, RadioButton72, RadioButton73, RadioButton74, RadioButton75, RadioButton76, RadioButton77, RadioButton78, RadioButton79, RadioButton80, _
            RadioButton81, RadioButton82, RadioButton83, RadioButton84, RadioButton85, RadioButton86, RadioButton87, RadioButton88, RadioButton89, RadioButton90, _
            RadioButton91, RadioButton92, RadioButton93, RadioButton94, RadioButton95, RadioButton96, RadioButton97, RadioButton98, RadioButton99, RadioButton100}

        ' The language texts are set before the settings are loaded, and the buttons are enabled
        ' last.
        Call set_language()
        Call load_config_file(configFile)
        Call enableButton()
    End Sub

    ''' <summary>
    ''' Shows the source and the output: the clipboard in clipboard mode, else the dropped files and
    ''' their output names.
    ''' </summary>
    Public Sub displayFileNames()
        Dim n As Integer

        ' Clipboard mode takes precedence over dropped files; otherwise the labels show one entry
        ' per line from index 1 up to goodFileNamesNumber, with orgFileNames and newFileNames read
        ' at the same index.
        If clipboardMode = 1 Then
            lblOrgFilename.Text = caption(4)
            lblNewFilename.Text = caption(5)
        ElseIf goodFileNamesNumber = 0 Then
            lblOrgFilename.Text = caption(3)
            lblNewFilename.Text = ""
        Else
            lblOrgFilename.Text = ""
            lblNewFilename.Text = ""
            For n = 1 To goodFileNamesNumber
                lblOrgFilename.Text = lblOrgFilename.Text & orgFileNames(n) & vbCrLf
                lblNewFilename.Text = lblNewFilename.Text & newFileNames(n) & vbCrLf
            Next
        End If
    End Sub
#End Region

#Region "ファイルのドロップ"
    Private Sub FrmMain_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles MyBase.DragEnter
        ' Only file drops get the Copy effect; with None the form does not receive DragDrop for
        ' other data.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' Takes up to 500 dropped files (folders are left out) from index 1, in the folder of the
    ''' files, and names their outputs by frmRename's current choice.
    ''' </summary>
    Private Sub FrmMain_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles MyBase.DragDrop
        Dim dropped As String() = CType(e.Data.GetData(DataFormats.FileDrop), String())
        Dim fileName As String

        goodFileNamesNumber = 0
        For Each fileName In dropped
            ' Folders fail File.Exists and are left out, and files after the 500th are ignored.
            If File.Exists(fileName) And goodFileNamesNumber < 500 Then
                goodFileNamesNumber = goodFileNamesNumber + 1
                fileNames(goodFileNamesNumber) = fileName
                fileNamesOrgFn(goodFileNamesNumber) = Path.GetFileName(fileName)
                ' defDir is overwritten by each accepted file, so it ends as the folder of the
                ' last one.
                defDir = Path.GetDirectoryName(fileName)
            End If
        Next
        If goodFileNamesNumber = 0 Then Exit Sub

        ' Splits the folder into root and rest: "C:\work" becomes "C:\work\", then defDrive is
        ' "C:\" and defDir is "work\".
        If Strings.Right(defDir, 1) <> Path.DirectorySeparatorChar Then defDir = defDir & Path.DirectorySeparatorChar
        defDrive = Path.GetPathRoot(defDir)
        defDir = Mid(defDir, Len(defDrive) + 1)
        frmRename.setNewFileNames()

        ' A file drop always leaves clipboard mode.
        clipboardMode = 0
        Call displayFileNames()
        Call enableButton()
    End Sub
#End Region

#Region "ボタンイベント"
#Region "置換"
    ''' <summary>
    ''' Runs main_process on each dropped file, or once on the clipboard, when checkList passes.
    ''' </summary>
    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        Dim n As Integer

        ' Buttons stay off for the whole run; every path out of this handler goes through
        ' enableButton.
        Call disableButton()
        Call rewriteList()
        If clipboardMode = 0 And goodFileNamesNumber = 0 Then
            MessageBox.Show(message(3), "MultiReplace", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Call enableButton()
            Exit Sub
        End If

        If checkList() = 1 Then
            ' The overwrite-all answer applies only within one run.
            yesToAllFlag = False
            If clipboardMode = 1 Then
                ' main_process empties list while parsing it, so list is refilled from list0
                ' before each source.
                list = list0
                Call main_process()
            Else
                For n = 1 To goodFileNamesNumber
                    list = list0
                    orgFilename = orgFileNames(n)
                    newFilename = newFileNames(n)
                    ' newFilename0 keeps the real output path, since main_process points
                    ' newFilename at a work file.
                    newFilename0 = newFileNames(n)
                    ' When outputs go into a new folder, it is created before the first file that
                    ' needs it; if creating it fails, the remaining files are not processed.
                    If frmRename.rbnAddFolder.Checked And Not Directory.Exists(newFolderPath) Then
                        Try
                            Directory.CreateDirectory(newFolderPath)
                        Catch ex As Exception
                            MessageBox.Show(message(17), "MultiReplace", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit For
                        End Try
                    End If
                    ' Cleared per file so that only an answer given for this file can end the
                    ' batch.
                    sameFileNameAnswer = 0
                    Call main_process()
                    ' キャンセル(4) stops the rest; いいえ(1) has skipped only this file.
                    If sameFileNameAnswer = 4 Then Exit For
                Next
            End If
        End If
        Call enableButton()
    End Sub
#End Region
#Region "リスト整理"
    ''' <summary>
    ''' Puts the normalized list that checkList leaves in list0 into the editor; a list with an
    ''' error stays as it is.
    ''' </summary>
    Private Sub btnOrderList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOrderList.Click
        ' Besides CRLF line endings, the tidied list has no lines starting with two separators and
        ' no blank lines, and replacements that are empty or end in a blank get a closing
        ' separator.
        If checkList() = 1 Then
            txtReplaceList.Text = list0
            Call rewriteList()
            Call setCaption()
        End If
    End Sub
#End Region
#Region "終了"
    Private Sub btnEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnd.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Saves the settings for the next start's load_config_file.
    ''' </summary>
    Private Sub FrmMain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        save_config_file(configFile)
    End Sub
#End Region
#Region "置換リストクリア"
    Private Sub btnClearList_Click(sender As System.Object, e As System.EventArgs) Handles btnClearList.Click
        ' The confirmation defaults to Cancel, so pressing Enter keeps the list.
        If MessageBox.Show(message(9), "MultiReplace", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.OK Then
            txtReplaceList.Text = ""
            Call rewriteList()
            Call setCaption()
            txtReplaceList.Focus()
        End If


    End Sub

#End Region
#End Region
End Class
