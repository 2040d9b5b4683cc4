''' <summary>
''' Checks what the main window reads as it starts: a settings file built by ConfigLines, and a
''' language file that replaces captions and messages. Both files are written into the program
''' folder before NewMain, so that Load reads them. The language test deletes its file and calls
''' set_language again, so the texts are reset with the file gone.
''' </summary>
Public Class StartTests
    ''' <summary>
    ''' The settings file lines in save_config_file's order: list 21 holds listText, list 0 "a,b",
    ''' the current list is 0 and the split search is on.
    ''' </summary>
    Friend Shared Function ConfigLines(ByVal listText As String) As List(Of String)
        Dim l As New List(Of String) From {"for MultiReplace Ver3.3", "False", "True", " 0"}
        For i = 0 To 99
            If i = 10 Then l.AddRange({"True", "(x)", "False", "True"})
            If i = 20 Then l.AddRange({"True", "False"})
            ' Each list adds three lines: its text, its separator and False. List 21 gets listText
            ' and ';'.
            l.AddRange({If(i = 21, listText, If(i = 0, "a,b", "")), If(i = 21, ";", ","), "False"})
        Next
        l.AddRange({"t1", "t2", "t3", "t4", "t5", "0", "21", "40", "60", "80", "B", "True", "False", "(x)"})
        For i = 1 To 11
            l.Add("(予約)")
        Next
        Return l
    End Function

    <Fact>
    Public Sub StartLoadsCaptionsButtonsAndSettings()
        ' The tab inside list 21's text comes back as a CRLF in the text box.
        File.WriteAllLines(ConfigFile(), ConfigLines("りんご;みかん" & vbTab & "apple;orange"), Text.Encoding.UTF8)
        Dim f = NewMain()
        Assert.Equal("置換", f.btnStart.Text)
        Assert.Equal("B t2", f.TabPage2.Text)
        Assert.Same(f.TabPage2, f.tabList.SelectedTab)
        Assert.True(f.RadioButton22.Checked)
        Assert.StartsWith(" 2:りんご;みかん", f.RadioButton22.Text)
        Assert.Equal("りんご;みかん" & vbCrLf & "apple;orange", f.txtReplaceList.Text)
        Assert.Equal(";", f.txtReplaceSeparator.Text)
        Assert.True(f.chkRemoveSpace2.Checked)
        Assert.True(f.chkSplitString.Checked)
        ' List 0 is loaded too, not only the list that is shown.
        Assert.Equal("a,b", replaceList(0))
        Assert.True(f.RadioButton100.Parent Is f.TabPage5 And f.RadioButton81.Parent Is f.TabPage5)
    End Sub

    <Fact>
    Public Sub LanguageFileReplacesCaptionsAndMessages()
        Dim lng = GetAppPath() & "MultiReplace.lng"
        Dim lines As New List(Of String)
        For i = 1 To 49
            lines.Add("cap" & i & "' comment")
        Next
        lines.Add("")
        For i = 1 To 17
            lines.Add("msg" & i)
        Next
        File.WriteAllLines(lng, lines)
        Try
            Dim f = NewMain()
            ' Everything from the apostrophe on is dropped from a caption line, and caption 48
            ' gets (&S) appended.
            Assert.Equal("cap7", f.btnStart.Text)
            Assert.Equal("cap48(&S)", f.SaveSettingSToolStripMenuItem.Text)
            Assert.Equal("msg3", Module1.message(3))
        Finally
            File.Delete(lng)
            Main().set_language()
        End Try
    End Sub
End Class
