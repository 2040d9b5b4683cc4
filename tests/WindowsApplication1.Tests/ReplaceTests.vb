Imports System.Text

Public Class ReplaceTests
    ''' <summary>
    ''' Code page 932 is Shift_JIS; most tests here write their input and read their output in it.
    ''' </summary>
    Private ReadOnly sjis As Encoding = Encoding.GetEncoding(932)

    <Fact>
    Public Sub ReplacesInDroppedShiftJisFiles()
        Dim d = Scratch()
        File.WriteAllText(d & "a.txt", "りんごとapple" & vbCrLf & "りんごを食べる" & vbCrLf, sjis)
        File.WriteAllText(d & "b.txt", "バナナとりんごを食べる" & vbCrLf & "appleパイ", sjis)
        Dim f = Ready("りんご,みかん" & vbCrLf & "apple,orange")
        ' The folder d is dropped too but is not counted: only the two files make
        ' goodFileNamesNumber 2.
        Drop(f, d & "a.txt", d & "b.txt", d)
        Assert.Equal(2, goodFileNamesNumber)
        f.btnStart.PerformClick()
        ' Each output takes the source name with (置換済) before the extension. Both list lines are
        ' applied, each line being a search and its replacement.
        Assert.Equal(sjis.GetBytes("みかんとorange" & vbCrLf & "みかんを食べる" & vbCrLf), File.ReadAllBytes(d & "a(置換済).txt"))
        ' b.txt ends without a line break, and so does its output.
        Assert.Equal(sjis.GetBytes("バナナとみかんを食べる" & vbCrLf & "orangeパイ"), File.ReadAllBytes(d & "b(置換済).txt"))
        ' An empty file gives an empty result, not the previous file's.
        File.WriteAllBytes(d & "c.txt", {})
        Drop(f, d & "c.txt")
        f.btnStart.PerformClick()
        Assert.Empty(File.ReadAllBytes(d & "c(置換済).txt"))
    End Sub

    <Fact>
    Public Sub ReplacesInClipboard()
        Dim f = Ready("りんご,みかん")
        Clipboard.SetText("りんごパイ" & vbCrLf & "りんご")
        f.btnClipboard.PerformClick()
        ' In clipboard mode the name labels show caption(4) and caption(5) instead of file paths.
        Assert.Equal(caption(4), f.lblOrgFilename.Text)
        Assert.Equal(caption(5), f.lblNewFilename.Text)
        f.btnStart.PerformClick()
        Assert.Equal("みかんパイ" & vbCrLf & "みかん", Clipboard.GetText())
        ' Starting again reads the clipboard anew, and a final CRLF is kept.
        Clipboard.SetText("りんご" & vbCrLf)
        f.btnStart.PerformClick()
        Assert.Equal("みかん" & vbCrLf, Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub KeepsEachFilesEncoding()
        Dim d = Scratch()
        ' EUC-JP, ISO-2022-JP, UTF-8 without and with a BOM, and UTF-16 little endian.
        Dim encodings = {Encoding.GetEncoding(51932), Encoding.GetEncoding(50220), New UTF8Encoding(False), New UTF8Encoding(True), Encoding.Unicode}
        For i = 0 To 4
            File.WriteAllText(d & i & ".txt", "りんごを食べる" & vbCrLf, encodings(i))
        Next
        File.WriteAllText(d & "5.txt", "apple pie", Encoding.ASCII)
        Dim f = Ready("りんご,みかん" & vbCrLf & "apple,みかん")
        Drop(f, (From i In Enumerable.Range(0, 6) Select d & i & ".txt").ToArray())
        f.btnStart.PerformClick()
        For i = 0 To 4
            ' The expected bytes are the encoding's preamble plus the text, so a BOM is written
            ' only where the source had one. The preamble is empty for UTF8Encoding(False) and EF
            ' BB BF for UTF8Encoding(True).
            Assert.Equal(encodings(i).GetPreamble().Concat(encodings(i).GetBytes("みかんを食べる" & vbCrLf)), File.ReadAllBytes(d & i & "(置換済).txt"))
        Next
        ' An ASCII file is written as Shift_JIS, so a Japanese replacement survives.
        Assert.Equal(sjis.GetBytes("みかん pie"), File.ReadAllBytes(d & "5(置換済).txt"))
    End Sub

    Private Function RunOn(ByVal f As FrmMain, ByVal source As String) As String
        ' Each call writes into a new scratch folder, so no earlier output exists and
        ' dlgSameFileName never opens.
        Dim d = Scratch()
        File.WriteAllText(d & "a.txt", source, sjis)
        Drop(f, d & "a.txt")
        f.btnStart.PerformClick()
        Return File.ReadAllText(d & "a(置換済).txt", sjis)
    End Function

    <Fact>
    Public Sub MetacharactersStandForBreakTabAndBackslash()
        ' Trace: in the first line, \t matches the source's tab and \n turns the match into CRLF,
        ' leaving りんご, CRLF, べる\n. Then \\ matches the one backslash the source holds as plain
        ' text, giving べる／n.
        Dim f = Ready("を\t食,\n" & vbCrLf & "\\,／")
        f.chkReplaceMetacharacterMulti.Checked = True
        Assert.Equal("りんご" & vbCrLf & "べる／n" & vbCrLf, RunOn(f, "りんごを" & vbTab & "食べる\n" & vbCrLf))
    End Sub

    <Fact>
    Public Sub SplitSearchFindsAMatchCutByALineBreak()
        Dim f = Ready("りんご,みかん")
        ' Turning on split search shows message(13).
        Assert.Equal({Module1.message(13)}, Answering(Sub() f.chkSplitString.Checked = True))
        ' The break keeps its character position inside the replacement: りん, break, ご becomes みか,
        ' break, ん, and り, break, んご becomes み, break, かん.
        Assert.Equal("みか" & vbCrLf & "んを食べる" & vbCrLf & "み" & vbCrLf & "かん", RunOn(f, "りん" & vbCrLf & "ごを食べる" & vbCrLf & "り" & vbCrLf & "んご"))
    End Sub

    <Fact>
    Public Sub TrimsBlanksBeforeOrAfterReplacing()
        Dim source = "　りんご" & vbCrLf & "りんごを食べる　"
        ' The source blanks are ideographic spaces, while the replacement has ASCII spaces at both
        ' ends; the trailing separator after it is accepted.
        Dim f = Ready("りんご, みかん ,")
        f.chkRemoveHeadSpace.Checked = True
        f.chkRemoveSpace.Checked = True
        ' The first pair trims the source before replacing, so the ideographic spaces go while the
        ' replacement keeps its spaces.
        Assert.Equal(" みかん " & vbCrLf & " みかん を食べる", RunOn(f, source))
        f = Ready("りんご, みかん ,")
        f.chkRemoveHeadSpace2.Checked = True
        f.chkRemoveSpace2.Checked = True
        ' The second pair trims each resulting line, so the spaces at both ends of the replacement
        ' go, and so does the ideographic space at the end.
        Assert.Equal("みかん" & vbCrLf & "みかん を食べる", RunOn(f, source))
    End Sub

    <Fact>
    Public Sub ExistingOutputAsksAndFollowsTheAnswer()
        Dim d = Scratch()
        Dim outputs = {d & "1(置換済).txt", d & "2(置換済).txt", d & "3(置換済).txt"}
        For i = 1 To 3
            File.WriteAllText(d & i & ".txt", "りんごを食べる", sjis)
        Next
        Dim f = Ready("りんご,みかん")
        Drop(f, d & "1.txt", d & "2.txt", d & "3.txt")
        For Each o In outputs
            File.WriteAllText(o, "old")
        Next
        ' No keeps file 1's old output, and Overwrite all writes 2 and 3 without a third question,
        ' so only two messages are seen.
        Assert.Equal({Module1.message(1), Module1.message(1)}, Answering(Sub() f.btnStart.PerformClick(), "btnNo", "btnOverwriteAll"))
        Assert.Equal({"old", "みかんを食べる", "みかんを食べる"}, From o In outputs Select File.ReadAllText(o, sjis))
        For Each o In outputs
            File.WriteAllText(o, "old")
        Next
        ' Overwrite writes file 1, and Cancel stops the run at file 2, so file 3 is neither asked
        ' about nor written.
        Assert.Equal({Module1.message(1), Module1.message(1)}, Answering(Sub() f.btnStart.PerformClick(), "btnOverwrite", "btnCancel"))
        Assert.Equal({"みかんを食べる", "old", "old"}, From o In outputs Select File.ReadAllText(o, sjis))
    End Sub

    <Fact>
    Public Sub ListErrorsAndUnreadableFilesStopWithTheirMessage()
        Dim d = Scratch()
        File.WriteAllText(d & "a.txt", "りんごを食べる", sjis)
        ' Each case gives the list text, the separator and the expected message number: an empty
        ' list, an empty separator, a line without a separator, and a line with three fields.
        For Each c In {({"", ",", "4"}), ({"a,b", "", "5"}), ({"a,b" & vbCrLf & "c", ",", "6"}), ({"a,b,c", ",", "8"})}
            Dim f = Ready(c(0))
            f.txtReplaceSeparator.Text = c(1)
            Drop(f, d & "a.txt")
            Dim seen = Answering(Sub() f.btnStart.PerformClick())
            Assert.StartsWith(Module1.message(CInt(c(2))), Assert.Single(seen))
            ' No output file is made, and the start button is enabled again.
            Assert.False(File.Exists(d & "a(置換済).txt"))
            Assert.True(f.btnStart.Enabled)
        Next
        ' Detection of these Latin-1 bytes does not give one of the encodings LoadFromFile maps,
        ' so loading reports failure and the run shows message(16).
        File.WriteAllBytes(d & "b.txt", Encoding.GetEncoding(28591).GetBytes("caf" & ChrW(233) & " cr" & ChrW(232) & "me br" & ChrW(251) & "l" & ChrW(233) & "e"))
        Dim g = Ready("a,b")
        Drop(g, d & "b.txt")
        Assert.StartsWith(Module1.message(16), Assert.Single(Answering(Sub() g.btnStart.PerformClick())))
    End Sub

    <Fact>
    Public Sub NoFileDroppedAsksForOne()
        Dim f = Ready("a,b")
        ' These module-level values can outlive a window, so they are cleared to leave neither
        ' dropped files nor clipboard text to work on.
        goodFileNamesNumber = 0
        clipboardMode = 0
        Assert.Equal({Module1.message(3)}, Answering(Sub() f.btnStart.PerformClick()))
    End Sub

    <Fact>
    Public Sub SubfolderChoiceWritesIntoTheCreatedSubfolder()
        Dim d = Scratch()
        File.WriteAllText(d & "a.txt", "りんごを食べる", sjis)
        Dim f = Ready("りんご,みかん")
        Rename().rbnAddFolder.Checked = True
        Rename().txtAddFolder.Text = "done"
        Drop(f, d & "a.txt")
        f.btnStart.PerformClick()
        ' With the folder option, the output keeps the source name without the suffix, inside the
        ' created 'done' subfolder.
        Assert.Equal("みかんを食べる", File.ReadAllText(d & "done/a.txt", sjis))
    End Sub
End Class
