' Loads the interface texts, then keeps the hundred replacement lists and their settings in step
' across memory, the editor controls and a line-based settings file. The lists live in
' replaceList, replaceSeparator and meta, indexed 0 to 99 as five pages of twenty, one page per
' tab. currentList points at the list shown in the editor. rewriteList copies the editor into that
' slot and setList copies the slot back out, so each path that moves currentList or saves runs
' rewriteList first and setList after. save_config_file and load_config_file must write and read
' the same lines in the same order.
Imports System.Text
Imports System.IO

Partial Public Class FrmMain
    Inherits Form

    ''' <summary>
    ''' Fills caption and message with built-in texts and lets an optional language file in myDir
    ''' replace them in order. It then pushes the captions onto this form and onto frmRename,
    ''' frmHelp, frmTabName and frmVersion.
    ''' </summary>
    Public Sub set_language()
        Dim langFile As String = myDir & "MultiReplace.lng"
        Dim i As Integer
        Dim tmp As String

        caption(1) = "ファイル名"
        caption(2) = "置換後のファイル名"
        caption(3) = "ここにドロップ"
        caption(4) = "< クリップボードから >"
        caption(5) = "< クリップボードへ >"
        caption(6) = "クリップボード"
        caption(7) = "置換"
        caption(8) = "終了"
        caption(9) = "置換リスト"
        caption(10) = "\n=改行  \t=TAB  \\=""\"""
        caption(11) = "区切り文字"
        caption(12) = "リスト整理"
        caption(13) = "リスト消去"
        caption(14) = "分割文字列の検索"
        caption(15) = "実行する"
        caption(16) = "行頭空白の除去"
        caption(17) = "置換前に"
        caption(18) = "置換後に"
        caption(19) = "行末空白の除去"
        caption(20) = "置換前に"
        caption(21) = "置換後に"
        caption(22) = "オプション(&O)"
        caption(23) = "ヘルプ(&H)"
        caption(24) = "置換後のファイル名の設定(&N)"
        caption(25) = "タブページ見出しの設定(&T)"
        caption(26) = "設定初期化(&I)"
        caption(27) = "ヘルプ(&H)"
        caption(28) = "バージョン情報(&V)"
        caption(29) = "置換後ファイル名の設定"
        caption(30) = "付加する文字列"
        caption(31) = "指定がないときは (置換済) に"
        caption(32) = "(置換済)"
        caption(33) = "前方に付加する"
        caption(34) = "後方に付加する"
        caption(35) = "決定"
        caption(36) = "ヘルプ"
        caption(37) = "タブページ見出しの設定"
        caption(38) = "決定"
        caption(39) = "バージョン情報"
        caption(40) = "文字列を付加する"
        caption(41) = "サブフォルダに保存する"
        caption(42) = "サブフォルダ名"
        caption(43) = "いいえ"
        caption(44) = "上書きする"
        caption(45) = "すべて上書き"
        caption(46) = "キャンセル"
        caption(47) = "設定ファイル"
        caption(48) = "設定保存"
        caption(49) = "設定読み込み"

        message(1) = "同名の変換済みファイルが存在します。上書きしますか？"
        message(2) = "ファイル/フォルダ名には次の文字は使えません。"
        message(3) = "ファイルをドロップしてください。"
        message(4) = "置換リストを入力してください。"
        message(5) = "区切り文字を指定してください。"
        message(6) = "区切り文字がありません。"
        message(7) = "検索文字列がありません。"
        message(8) = "末尾に余分な文字列があります。"
        message(9) = "置換リストを消去します。"
        message(10) = "各種設定を初期化します。"
        message(11) = "MultiReplace ver3.40 (2011/3/8 版)"
        message(12) = "最新版は下のホームページにあります"
        message(13) = "これを指定すると、検索文字列の文字数倍の処理時間がかかります。"
        message(14) = "設定ファイルに異常があります。設定を初期化します。"
        message(15) = "ファイルを保存できませんでした。"
        message(16) = "ファイルを読み込めませんでした。"
        message(17) = "フォルダを作成できませんでした。"

        ' Without the language file the built-in texts above stay as they are.
        If Dir(langFile, FileAttribute.Normal) <> "" Then
            fileNum = FreeFile()
            FileOpen(fileNum, langFile, OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1)

            i = 0
            ' Only lines that are non-empty after cleanup are counted, so blank lines and
            ' comment-only lines may appear anywhere. The first 49 counted lines become captions 1
            ' to 49; at end of file the loop stops and the remaining captions keep their defaults.
            Do Until EOF(fileNum) Or i >= 49
                'ファイルから行を取り出す
                tmp = LineInput(fileNum)
                ' Tabs are dropped, the line is trimmed, and then everything from the first
                ' apostrophe is cut. So "abc 'note" gives "abc " with its space kept, and a line
                ' that starts with an apostrophe becomes empty and is skipped.
                tmp = Replace(tmp, vbTab, "")
                tmp = LTrim(RTrim(tmp))
                If InStr(tmp, "'") <> 0 Then tmp = Strings.Left(tmp, InStr(tmp, "'") - 1)
                If tmp <> "" Then
                    i = i + 1
                    caption(i) = tmp
                End If
            Loop

            i = 0
            ' The next 17 counted lines fill message(1) to message(17).
            Do Until EOF(fileNum) Or i >= 17
                'ファイルから行を取り出す
                tmp = LineInput(fileNum)
                tmp = Replace(tmp, vbTab, "")
                tmp = LTrim(RTrim(tmp))
                If InStr(tmp, "'") <> 0 Then tmp = Strings.Left(tmp, InStr(tmp, "'") - 1)
                If tmp <> "" Then
                    i = i + 1
                    message(i) = tmp
                End If
            Loop

            i = 0
            ' Up to six more counted lines are read and counted, but nothing stores them.
            Do Until EOF(fileNum) Or i >= 6
                'ファイルから行を取り出す
                tmp = LineInput(fileNum)
                tmp = Replace(tmp, vbTab, "")
                tmp = LTrim(RTrim(tmp))
                If InStr(tmp, "'") <> 0 Then tmp = Strings.Left(tmp, InStr(tmp, "'") - 1)
                If tmp <> "" Then
                    i = i + 1
                End If
            Loop
            'ファイルをクローズする
            FileClose(fileNum)
        End If

    ' Captions are applied only after the file is read, so texts from the file take precedence
    ' over the defaults above.
    lblLabel1.Text = caption(1)
    lblLabel2.Text = caption(2)
    lblOrgFilename.Text = caption(3)
    btnClipboard.Text = caption(6)
    btnStart.Text = caption(7)
    btnEnd.Text = caption(8)
    boxList.Text = caption(9)
    chkReplaceMetacharacterMulti.Text = caption(10)
    lblLabel3.Text = caption(11)
    btnOrderList.Text = caption(12)
    btnClearList.Text = caption(13)
    GroupBox1.Text = caption(14)
    chkSplitString.Text = caption(15)
    GroupBox2.Text = caption(16)
    chkRemoveHeadSpace.Text = caption(17)
    chkRemoveHeadSpace2.Text = caption(18)
    GroupBox3.Text = caption(19)
    chkRemoveSpace.Text = caption(20)
    chkRemoveSpace2.Text = caption(21)

    OptionOToolStripMenuItem.Text = caption(22)
    HelpHToolStripMenuItem.Text = caption(23)
    NewFileNameNToolStripMenuItem.Text = caption(24)
    TabNameTToolStripMenuItem.Text = caption(25)
    InitializeIToolStripMenuItem.Text = caption(26)
    HelpHToolStripMenuItem1.Text = caption(27)
    VersionVToolStripMenuItem.Text = caption(28)
    ' The save and load menu mnemonics are appended here, not taken from the file.
    SaveSettingSToolStripMenuItem.Text = caption(48) & "(&S)"
    LoadSettingLToolStripMenuItem.Text = caption(49) & "(&L)"

    frmRename.Text = caption(29)
    frmRename.GroupBox1.Text = caption(30)
    frmRename.Label1.Text = caption(31)
    frmRename.rbnAddString.Text = caption(40)
    frmRename.rbnAddFolder.Text = caption(41)
    frmRename.GroupBox2.Text = caption(42)
    frmRename.Label2.Text = caption(31)
    frmRename.txtAddString.Text = caption(32)
    frmRename.optAddHead.Text = caption(33)
    frmRename.optAddTail.Text = caption(34)
    frmRename.btnClose.Text = caption(35)
    frmHelp.Text = caption(36)
    frmTabName.Text = caption(37)
    frmTabName.btnClose.Text = caption(38)
    frmVersion.Text = caption(39)
  End Sub


    ''' <summary>
    ''' Resets everything with initialize and then overwrites it from configFile in the fixed line
    ''' order that save_config_file writes. A missing file, a wrong header or any failure while
    ''' reading leaves the defaults. Every path ends with setList and setCaption, so the editor and
    ''' button labels match the arrays.
    ''' </summary>
    Public Sub load_config_file(ByVal configFile As String)
        Dim i As Integer
        Dim enc As Encoding
        Dim fs As FileStream
        Dim bs As Byte()
        Dim sr As StreamReader
        Dim encstr As String = "Shift_Jis"
        If Dir(configFile, FileAttribute.Normal) = "" Then
            Call initialize()
            Call setList()
            Call setCaption()
            Exit Sub
        End If

        ' The reader is created outside the Try so that both the normal path and the Catch can
        ' close it.
        sr = New StreamReader(configFile, System.Text.Encoding.GetEncoding(encstr))

        Try
            ' The whole file is also read as raw bytes for GetCode to inspect; an empty file gives
            ' an empty array.
            fs = New FileStream(configFile, FileMode.Open, FileAccess.Read)
            'ファイルの長さを調べる
            bs = New Byte(CInt(fs.Length - 1)) {}
            'すべて読み込む
            fs.Read(bs, 0, bs.Length)
            'ファイルを閉じる
            fs.Close()

            '文字コードを調べる
            enc = GetCode(bs)
            ' The detected encoding is matched by its type name and turned into an encoding name
            ' in encstr. Anything unrecognised falls back to Shift_Jis.
            Select Case enc.ToString()
                Case "System.Text.EUCJPEncoding"
                    encstr = "euc-jp"
                Case "System.Text.ISO2022Encoding"
                    encstr = "iso-2022-jp"
                Case "System.Text.UTF8Encoding"
                    encstr = "utf-8"
                Case Else
                    encstr = "Shift_Jis"
            End Select

            Call initialize()

            ' The first line is a header made of a 20-character prefix followed by the format
            ' version. Mid from position 21 gives "3.3" for the header that save_config_file
            ' writes.
            data = sr.ReadLine.ToString()                           'バージョン
            version = Mid(data, 21)                                 'configファイルのバージョン
            ' A header without that prefix is treated as a foreign file, and the defaults from
            ' initialize are kept.
            If Strings.Left(data, 20) <> "for MultiReplace Ver" Then        '設定ファイル異常
                Call setList()
                Call setCaption()
                sr.Close()
                Exit Sub
            End If

            ' From here each ReadLine must match one WriteLine in save_config_file. At end of file
            ' ReadLine returns Nothing and ToString throws into the Catch; CBool or CInt on text
            ' they cannot convert also throw there.
            chkRemoveSpace.Checked = CBool(sr.ReadLine.ToString())        '行末空白除去(0)
            chkRemoveSpace2.Checked = CBool(sr.ReadLine.ToString())       '行末空白除去する(1)
            currentList = CInt(Val(sr.ReadLine.ToString()))             'currentList
            For i = 0 To 9
                replaceList(i) = Replace(sr.ReadLine.ToString(), vbTab, vbNewLine)                 'リスト(0+)
                replaceSeparator(i) = sr.ReadLine.ToString()                         '区切り文字(1+)
                meta(i) = CBool(sr.ReadLine.ToString())                  'メタキャラクター(2+)
            Next i            '行末空白除去する(3+)
            chkSplitString.Checked = CBool(sr.ReadLine.ToString())
            ' Versions are compared as text, character by character. With the "3.3" that
            ' save_config_file writes, every optional block below is read.
            If version >= "1.2" Then
                frmRename.txtAddString.Text = sr.ReadLine.ToString() 'ファイル名設定(6)
                frmRename.optAddHead.Checked = CBool(sr.ReadLine.ToString()) 'ファイル名設定(7)
                frmRename.optAddTail.Checked = CBool(sr.ReadLine.ToString()) 'ファイル名設定(8)
            End If
            ' Format 1.3 files keep lists 10 to 19 here, after the rename settings, not next to
            ' lists 0 to 9.
            If version >= "1.3" Then 'リスト部分(8+)→(11+)
                For i = 10 To 19
                    replaceList(i) = Replace(sr.ReadLine().ToString(), vbTab, vbNewLine)
                    replaceSeparator(i) = sr.ReadLine().ToString()
                    meta(i) = CBool(sr.ReadLine().ToString())
                Next i
            End If
            If version >= "1.4" Then                     '行末空白除去するが↑→(11)(31+)
                chkRemoveHeadSpace.Checked = CBool(sr.ReadLine.ToString())
                chkRemoveHeadSpace2.Checked = CBool(sr.ReadLine.ToString())
            End If
            ' Format 2.0 adds lists 20 to 99, the five tab names, the selected slot of each page
            ' and the letter of the open tab.
            If version >= "2.0" Then
                For i = 20 To 99
                    replaceList(i) = Replace(sr.ReadLine().ToString(), vbTab, vbNewLine)
                    replaceSeparator(i) = sr.ReadLine().ToString()
                    meta(i) = CBool(sr.ReadLine().ToString())
                Next i
                Tabname1 = sr.ReadLine.ToString()
                Tabname2 = sr.ReadLine.ToString()
                Tabname3 = sr.ReadLine.ToString()
                Tabname4 = sr.ReadLine.ToString()
                Tabname5 = sr.ReadLine.ToString()
                currentListPage1 = CInt(sr.ReadLine.ToString())
                currentListPage2 = CInt(sr.ReadLine.ToString())
                currentListPage3 = CInt(sr.ReadLine.ToString())
                currentListPage4 = CInt(sr.ReadLine.ToString())
                currentListPage5 = CInt(sr.ReadLine.ToString())
                currentTabText = sr.ReadLine.ToString()
                ' Both branches use up 14 lines. A 3.0 file holds three rename settings plus 11
                ' reserved lines; an older 2.x file holds 14 lines that are only skipped.
                If version >= "3.0" Then
                    frmRename.rbnAddString.Checked = CBool(sr.ReadLine.ToString())
                    frmRename.rbnAddFolder.Checked = CBool(sr.ReadLine.ToString())
                    frmRename.txtAddString.Text = sr.ReadLine.ToString()
                    For i = 1 To 11
                        data = sr.ReadLine.ToString()
                    Next i
                Else
                    For i = 1 To 14
                        data = sr.ReadLine.ToString()
                    Next i
                End If
            End If

            ' All 100 buttons are cleared, and then the saved slot of each of the five pages is
            ' checked. An index outside 0 to 99 throws and ends in the Catch.
            For i = 0 To 99
                optList(i).Checked = False
            Next i
            optList(currentListPage1).Checked = True                                                '(32+)
            optList(currentListPage2).Checked = True                                                '(33+)
            optList(currentListPage3).Checked = True                                                '(34+)
            optList(currentListPage4).Checked = True                                                '(35+)
            optList(currentListPage5).Checked = True                                                '(36+)

            ' setList runs before the tab is selected below. Selecting a different tab runs
            ' tabList_SelectedIndexChanged, whose rewriteList copies the editor into currentList,
            ' so the editor must already hold that list.
            Call setList()
            Call setCaption()

            ' currentTabText holds a tab letter; any other value leaves TabPage1, which initialize
            ' selected.
            Select Case currentTabText
                Case "A"
                    tabList.SelectedTab = TabPage1
                Case "B"
                    tabList.SelectedTab = TabPage2
                Case "C"
                    tabList.SelectedTab = TabPage3
                Case "D"
                    tabList.SelectedTab = TabPage4
                Case "E"
                    tabList.SelectedTab = TabPage5
            End Select

            sr.Close()

        Catch ex As Exception
            'エラーが発生したときは以下が実行される
            MessageBox.Show(message(14), "MultiReplace", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' The defaults are restored after the message, so values read before the failure do
            ' not survive.
            sr.Close()
            Call initialize()
            Call setList()
            Call setCaption()
        End Try

    End Sub

    ''' <summary>
    ''' Sets every setting that save_config_file writes back to its default. startingMode stays 1
    ''' until the caller's setList, so the values that load_config_file reads next do not run the
    ''' change handlers.
    ''' </summary>
    Public Sub initialize()
        Dim i As Integer

        tabList.SelectedTab = TabPage1
        startingMode = 1
        chkRemoveSpace.Checked = False
        chkRemoveSpace2.Checked = False
        chkRemoveHeadSpace.Checked = False
        chkRemoveHeadSpace2.Checked = False
        chkSplitString.Checked = False
        For i = 0 To 99
            replaceList(i) = ""
            replaceSeparator(i) = ","
            meta(i) = False
            optList(i).Checked = False
        Next i
        currentList = 0
        currentListPage1 = 0
        ' Each page starts on its first slot: 0, 20, 40, 60 and 80 are the first slots of pages A
        ' to E.
        currentListPage2 = 20
        currentListPage3 = 40
        currentListPage4 = 60
        currentListPage5 = 80
        optList(currentListPage1).Checked = True
        optList(currentListPage2).Checked = True
        optList(currentListPage3).Checked = True
        optList(currentListPage4).Checked = True
        optList(currentListPage5).Checked = True
        currentTabText = "A"
        Tabname1 = ""
        Tabname2 = ""
        Tabname3 = ""
        Tabname4 = ""
        Tabname5 = ""
        frmRename.rbnAddString.Checked = True
        frmRename.optAddTail.Checked = True
        ' The default text comes from caption(32) as it stands now, so the language set_language
        ' loaded decides it.
        frmRename.txtAddString.Text = caption(32)
        frmRename.txtAddFolder.Text = caption(32)

    End Sub

    ''' <summary>
    ''' Writes the settings in the order load_config_file reads them, 335 lines in all. The header's
    ''' version makes the reader take every optional block.
    ''' </summary>
    Public Sub save_config_file(ByVal configFile As String)
        Dim i As Integer
        Dim encstr As String = "utf-8"

        ' The writer below opens the file for appending, so deleting it first makes the new
        ' content replace the old. File.Delete does not fail when the file is missing.
        File.Delete(configFile)

        Using sw As New StreamWriter(configFile, True, System.Text.Encoding.UTF8)

            ' rewriteList stores the editor's current contents first, so edits still in the box
            ' are written too.
            Call rewriteList()
            sw.WriteLine("for MultiReplace Ver3.3") 'バージョン
            sw.WriteLine(Str(chkRemoveSpace.Checked))                       '行末空白除去(0)
            sw.WriteLine(Str(chkRemoveSpace2.Checked))                       '行末空白除去する(1)
            sw.WriteLine(Str(currentList))                                  'currentList
            For i = 0 To 9
                ' Line breaks inside a list are written as tabs to keep each list on one line. The
                ' reader turns tabs back into line breaks, so a tab typed inside a list comes back
                ' as a line break.
                sw.WriteLine(Replace(replaceList(i), vbNewLine, vbTab))     'リスト(0+)
                sw.WriteLine(replaceSeparator(i))                           '区切り文字(1+)
                sw.WriteLine(meta(i))                                       'メタキャラクター(2+)
            Next i                                                      '行末空白除去する(3+)
            sw.WriteLine(chkSplitString.Checked)                            '分割文字列検索(4)
            ' These three lines sit where load_config_file reads its format 1.2 block, between
            ' lists 0–9 and lists 10–19.
            sw.WriteLine(frmRename.txtAddString.Text)                         'ファイル名設定(6)
            sw.WriteLine(frmRename.optAddHead.Checked)                        'ファイル名設定(7)
            sw.WriteLine(frmRename.optAddTail.Checked)                        'ファイル名設定(8)
            For i = 10 To 19
                sw.WriteLine(Replace(replaceList(i), vbNewLine, vbTab))
                sw.WriteLine(replaceSeparator(i))
                sw.WriteLine(meta(i))
            Next i
            sw.WriteLine(Str(chkRemoveHeadSpace.Checked))
            sw.WriteLine(Str(chkRemoveHeadSpace2.Checked))

            For i = 20 To 99
                sw.WriteLine(Replace(replaceList(i), vbNewLine, vbTab))
                sw.WriteLine(replaceSeparator(i))
                sw.WriteLine(meta(i))
            Next i
            sw.WriteLine(Tabname1)
            sw.WriteLine(Tabname2)
            sw.WriteLine(Tabname3)
            sw.WriteLine(Tabname4)
            sw.WriteLine(Tabname5)
            sw.WriteLine(currentListPage1)
            sw.WriteLine(currentListPage2)
            sw.WriteLine(currentListPage3)
            sw.WriteLine(currentListPage4)
            sw.WriteLine(currentListPage5)
            sw.WriteLine(currentTabText)
            ' These three lines are what the 3.0 branch of load_config_file reads, and
            ' txtAddString is written a second time here.
            sw.WriteLine(frmRename.rbnAddString.Checked)                            'ファイル名設定(6+)
            sw.WriteLine(frmRename.rbnAddFolder.Checked)                        'ファイル名設定(7+)
            sw.WriteLine(frmRename.txtAddString.Text)                           'ファイル名設定(8+)
            ' Eleven placeholder lines complete the 14-line block that the loader reads or skips.
            For i = 1 To 11
                sw.WriteLine("(予約)")
            Next i
            sw.Close()
        End Using

    End Sub

    ''' <summary>
    ''' Copies the editor's list, separator and metacharacter flag into the slot currentList points
    ''' at. Callers run it before currentList moves or the file is saved; otherwise edits in the box
    ''' would be dropped or land in the wrong slot.
    ''' </summary>
    Public Sub rewriteList()

        ' The editor may separate lines by LF alone (as under Mono); the list keeps them as CRLF.
        replaceList(currentList) = Replace(Replace(txtReplaceList.Text, vbCrLf, vbLf), vbLf, vbCrLf)
        replaceSeparator(currentList) = txtReplaceSeparator.Text
        meta(currentList) = chkReplaceMetacharacterMulti.Checked

    End Sub

    ''' <summary>
    ''' Shows the slot currentList points at in the editor and checks its button. startingMode is 1
    ''' while the controls are set and 0 afterwards, which also ends the window that initialize
    ''' opened.
    ''' </summary>
    Private Sub setList()

        startingMode = 1
        txtReplaceList.Text = replaceList(currentList)
        txtReplaceList.SelectAll()
        txtReplaceList.DeselectAll()
        txtReplaceSeparator.Text = replaceSeparator(currentList)
        chkReplaceMetacharacterMulti.Checked = meta(currentList)
        optList(currentList).Checked = True
        startingMode = 0

    End Sub

    ''' <summary>
    ''' Writes the five tab titles, then refreshes the twenty button labels of the open tab only.
    ''' Each label is a two-character number, a colon and the first line of that list.
    ''' </summary>
    Private Sub setCaption()

        ' The letter must stay the first character of each title, because
        ' tabList_SelectedIndexChanged reads it back with Left and a length of 1.
        TabPage1.Text = "A " + Tabname1
        TabPage2.Text = "B " + Tabname2
        TabPage3.Text = "C " + Tabname3
        TabPage4.Text = "D " + Tabname4
        TabPage5.Text = "E " + Tabname5

        Dim i As Integer
        Dim firstLine As String
        If currentTabText = "A" Then
            For i = 0 To 19
                ' InStr returns the position of the first line break, so Left keeps the first line
                ' alone. For "ab" & vbCrLf & "cd" this is 2 characters; an empty list gives "".
                firstLine = Strings.Left(replaceList(i), InStr(replaceList(i) & vbCrLf, vbCrLf) - 1)
                ' Str puts a space before a positive number. For entry 5 this gives " 5", the
                ' padded "  5" is cut to " 5", and for 12 the result is "12". optList_Click reads
                ' these two characters back as the number.
                optList(i).Text = Strings.Right(" " & Str(i + 1), 2) & ":" & firstLine
            Next i
        End If
        If currentTabText = "B" Then
            For i = 20 To 39
                firstLine = Strings.Left(replaceList(i), InStr(replaceList(i) & vbCrLf, vbCrLf) - 1)
                ' Numbers restart at 1 on each page, so slot 23 on tab B is labelled " 4".
                optList(i).Text = Strings.Right(" " & Str(i - 20 + 1), 2) & ":" & firstLine
            Next i
        End If
        If currentTabText = "C" Then
            For i = 40 To 59
                firstLine = Strings.Left(replaceList(i), InStr(replaceList(i) & vbCrLf, vbCrLf) - 1)
                optList(i).Text = Strings.Right(" " & Str(i - 40 + 1), 2) & ":" & firstLine
            Next i
        End If
        If currentTabText = "D" Then
            For i = 60 To 79
                firstLine = Strings.Left(replaceList(i), InStr(replaceList(i) & vbCrLf, vbCrLf) - 1)
                optList(i).Text = Strings.Right(" " & Str(i - 60 + 1), 2) & ":" & firstLine
            Next i
        End If
        If currentTabText = "E" Then
            For i = 80 To 99
                firstLine = Strings.Left(replaceList(i), InStr(replaceList(i) & vbCrLf, vbCrLf) - 1)
                optList(i).Text = Strings.Right(" " & Str(i - 80 + 1), 2) & ":" & firstLine
            Next i
        End If

    End Sub

    ''' <summary>
    ''' Stores the editor into the old slot, then takes the new tab's letter and the checked button
    ''' on that page as currentList. It records that slot in the page's currentListPageN variable
    ''' and finally shows it.
    ''' </summary>
    Private Sub tabList_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tabList.SelectedIndexChanged

        Call rewriteList()

        currentTabText = Strings.Left(tabList.SelectedTab.Text, 1)

        Dim i As Integer
        ' If no button in the page's range is checked, currentList keeps its value from the
        ' previous tab.
        If currentTabText = "A" Then
            For i = 0 To 19
                If optList(i).Checked Then
                    currentList = i
                    currentListPage1 = i
                End If
            Next i
        End If
        If currentTabText = "B" Then
            For i = 20 To 39
                If optList(i).Checked Then
                    currentList = i
                    currentListPage2 = i
                End If
            Next i
        End If
        If currentTabText = "C" Then
            For i = 40 To 59
                If optList(i).Checked Then
                    currentList = i
                    currentListPage3 = i
                End If
            Next i
        End If
        If currentTabText = "D" Then
            For i = 60 To 79
                If optList(i).Checked Then
                    currentList = i
                    currentListPage4 = i
                End If
            Next i
        End If
        If currentTabText = "E" Then
            For i = 80 To 99
                If optList(i).Checked Then
                    currentList = i
                    currentListPage5 = i
                End If
            Next i
        End If

        Call setList()
        Call setCaption()

    End Sub

    ''' <summary>
    ''' Handles a click on any of the 100 list buttons. The slot number is rebuilt from the button's
    ''' label and the open tab, not from which control raised the event.
    ''' </summary>
    Private Sub optList_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RadioButton19.Click, RadioButton18.Click, RadioButton17.Click, RadioButton16.Click, RadioButton15.Click, RadioButton14.Click, RadioButton13.Click, RadioButton12.Click, RadioButton11.Click, RadioButton10.Click, RadioButton9.Click, RadioButton8.Click, RadioButton7.Click, RadioButton6.Click, RadioButton5.Click, RadioButton4.Click, RadioButton3.Click, RadioButton2.Click, RadioButton1.Click, RadioButton20.Click, RadioButton40.Click, RadioButton39.Click, RadioButton38.Click, RadioButton37.Click, RadioButton36.Click, RadioButton35.Click, RadioButton34.Click, RadioButton33.Click, RadioButton32.Click, RadioButton21.Click, RadioButton22.Click, RadioButton23.Click, RadioButton24.Click, RadioButton25.Click, RadioButton26.Click, RadioButton27.Click, RadioButton28.Click, RadioButton29.Click, RadioButton30.Click, RadioButton31.Click, RadioButton41.Click, RadioButton42.Click, RadioButton43.Click, RadioButton44.Click, RadioButton45.Click, RadioButton46.Click, RadioButton47.Click, RadioButton48.Click, RadioButton49.Click, RadioButton50.Click, RadioButton51.Click, RadioButton52.Click, RadioButton53.Click, RadioButton54.Click, RadioButton55.Click, RadioButton56.Click, RadioButton57.Click, RadioButton58.Click, RadioButton59.Click, RadioButton60.Click, RadioButton61.Click, RadioButton62.Click, RadioButton63.Click, RadioButton64.Click, RadioButton65.Click, RadioButton66.Click, RadioButton67.Click, RadioButton68.Click, RadioButton69.Click, RadioButton70.Click, RadioButton71.Click, RadioButton72.Click, RadioButton73.Click, RadioButton74.Click, RadioButton75.Click, RadioButton76.Click, RadioButton77.Click, RadioButton78.Click, RadioButton79.Click, RadioButton80.Click, RadioButton81.Click, RadioButton82.Click, RadioButton83.Click, RadioButton84.Click, RadioButton85.Click, RadioButton86.Click, RadioButton87.Click, RadioButton88.Click, RadioButton89.Click, RadioButton90.Click, RadioButton91.Click, RadioButton92.Click, RadioButton93.Click, RadioButton94.Click, RadioButton95.Click, RadioButton96.Click, RadioButton97.Click, RadioButton98.Click, RadioButton99.Click, RadioButton100.Click

        ' The editor is stored into the old slot before currentList changes.
        Call rewriteList()

        Dim clicked As RadioButton = DirectCast(sender, RadioButton)

        ' The label's first two characters give the 1-based number on the page, and the tab letter
        ' adds 20 for each page after A. For label "12:" on tab C: Val("12") − 1 = 11, plus (67 −
        ' 65) × 20 = 40, gives slot 51.
        currentList = CInt(Val(Strings.Left(clicked.Text, 2)) - 1)
        currentList = currentList + (Asc(currentTabText) - 65) * 20
        Call setList()
        ' The labels are rebuilt, so an edited first line of the list just left shows on its
        ' button.
        Call setCaption()

    End Sub

End Class
