''' <summary>
''' Exercises the main window's list handling through its default form instance: switching tabs and
''' list buttons, tidying a list, naming outputs, saving and restoring settings, resetting to
''' defaults, and opening the help and version windows. Every test starts from Ready, which deletes
''' the settings file first, so all options begin at their defaults. Dialogs are shared default
''' instances, so the naming test hides the renaming dialog it leaves open. Answering clicks OK in
''' each message box and returns the box texts, so a test can assert which message appeared.
''' </summary>
Public Class ListTests
    <Fact>
    Public Sub ListButtonsOnEveryTabKeepTheirOwnLists()
        Dim f = Ready("a,b")
        f.tabList.SelectedTab = f.TabPage2
        ' The list index is the button number less one: RadioButton25 gives 24 here and
        ' RadioButton90 gives 89 below.
        f.RadioButton25.PerformClick()
        Assert.Equal(24, currentList)
        f.txtReplaceList.Text = "x,y"
        f.txtReplaceSeparator.Text = ";"
        f.tabList.SelectedTab = f.TabPage5
        f.RadioButton90.PerformClick()
        Assert.Equal(89, currentList)
        ' Going back to the first tab shows list 0 again, so the text typed for list 24 was kept
        ' apart rather than written over list 0.
        f.tabList.SelectedTab = f.TabPage1
        Assert.Equal("a,b", f.txtReplaceList.Text)
        f.tabList.SelectedTab = f.TabPage2
        Assert.True(f.RadioButton25.Checked)
        Assert.Equal("x,y", f.txtReplaceList.Text)
        Assert.Equal(";", f.txtReplaceSeparator.Text)
        ' The caption is the button's place on its tab followed by the list's first line: counting
        ' from RadioButton21, button 25 is fifth, so the caption is ' 5:x,y'.
        Assert.Equal(" 5:x,y", f.RadioButton25.Text)
    End Sub

    <Fact>
    Public Sub OrderListNormalizesOrRefuses()
        ' The list has a leading separator, an empty line, a blank after the last separator and a
        ' line starting with two separators. The asserts show that the leading separator and the
        ' empty line are dropped, the ',,' line is removed, the blank is kept and a final CRLF is
        ' added.
        Dim f = Ready(",a,b" & vbCrLf & vbCrLf & "c,d ," & vbCrLf & ",,note")
        f.btnOrderList.PerformClick()
        Assert.Equal("a,b" & vbCrLf & "c,d ," & vbCrLf, f.txtReplaceList.Text)
        ' Tidying also stores the result in replaceList(0), the current list's entry, not only in
        ' the text box.
        Assert.Equal("a,b" & vbCrLf & "c,d ," & vbCrLf, replaceList(0))
        f.txtReplaceList.Text = "a,b" & vbCrLf & "c"
        ' A line with no separator makes tidying show message(6) and leave the text as it was
        ' typed.
        Assert.StartsWith(Module1.message(6), Assert.Single(Answering(Sub() f.btnOrderList.PerformClick())))
        Assert.Equal("a,b" & vbCrLf & "c", f.txtReplaceList.Text)
    End Sub

    <Fact>
    Public Sub OutputNameDialogNamesTheOutputs()
        Dim d = Scratch()
        File.WriteAllText(d & "a.txt", "a")
        Dim f = Ready("a,b")
        Drop(f, d & "a.txt")
        ' Each case holds the option, the text typed for it and the expected path. A head text
        ' goes before the file name, a tail text goes before the extension, and a folder name puts
        ' the file in that subfolder.
        For Each c In {({"head", "x_", d & "x_a.txt"}), ({"tail", "_y", d & "a_y.txt"}), ({"folder", "sub", d & "sub\a.txt"})}
            f.NewFileNameNToolStripMenuItem.PerformClick()
            ' The start button stays disabled while the naming dialog is open.
            Assert.False(f.btnStart.Enabled)
            Rename().optAddHead.Checked = c(0) = "head"
            Rename().optAddTail.Checked = c(0) = "tail"
            Rename().rbnAddFolder.Checked = c(0) = "folder"
            Rename().rbnAddString.Checked = c(0) <> "folder"
            Rename().txtAddString.Text = c(1)
            Rename().txtAddFolder.Text = c(1)
            Rename().btnClose.PerformClick()
            ' newFileNames counts from 1, so the one dropped file's output is entry 1.
            Assert.Equal(c(2), newFileNames(1))
            Assert.Equal(c(2) & vbCrLf, f.lblNewFilename.Text)
            Assert.True(f.btnStart.Enabled)
        Next
        ' rbnAddFolder is still checked from the last case, so 'a*' is checked as a folder name.
        f.NewFileNameNToolStripMenuItem.PerformClick()
        Rename().txtAddFolder.Text = "a*"
        ' An invalid folder name shows message(2) and the dialog stays open, so it is hidden by
        ' hand before the test ends.
        Assert.StartsWith(Module1.message(2), Assert.Single(Answering(Sub() Rename().btnClose.PerformClick())))
        Assert.True(Rename().Visible)
        Rename().Hide()
    End Sub

    <Fact>
    Public Sub SettingsAreSavedAtCloseAndLoadedAtStart()
        Dim f = Ready("りんご,みかん")
        ' Turning on split search opens a message box, so it is set inside Answering.
        Answering(Sub() f.chkSplitString.Checked = True)
        f.chkRemoveHeadSpace2.Checked = True
        f.chkReplaceMetacharacterMulti.Checked = True
        f.TabNameTToolStripMenuItem.PerformClick()
        Assert.Equal("", frmTabNameForm().TextBox3.Text)
        frmTabNameForm().TextBox3.Text = "third"
        frmTabNameForm().btnClose.PerformClick()
        ' A tab's caption is its letter, a space and the name given in the dialog.
        Assert.Equal("C third", f.TabPage3.Text)
        f.tabList.SelectedTab = f.TabPage3
        f.RadioButton43.PerformClick()
        ' The list is typed with bare LF breaks; after the restart it comes back with CRLF.
        f.txtReplaceList.Text = "p|q" & vbLf & "r|s"
        f.txtReplaceSeparator.Text = "|"
        Rename().optAddHead.Checked = True
        ' Ending the program writes the settings file that the new window reads in its Load.
        f.btnEnd.PerformClick()
        Assert.True(f.IsDisposed)

        ' Nothing is asked at startup.
        Assert.Empty(Answering(Sub() f = NewMain()))
        Assert.Same(f.TabPage3, f.tabList.SelectedTab)
        Assert.Equal("C third", f.TabPage3.Text)
        Assert.Equal(42, currentList)
        Assert.Equal("p|q" & vbCrLf & "r|s", f.txtReplaceList.Text)
        Assert.Equal(" 3:p|q", f.RadioButton43.Text)
        Assert.Equal("|", f.txtReplaceSeparator.Text)
        ' List 0 keeps its own text, separator and metacharacter flag; the flag was set while list
        ' 0 was current.
        Assert.Equal({"りんご,みかん", ",", "True"}, {replaceList(0), replaceSeparator(0), CStr(meta(0))})
        ' chkRemoveSpace was never checked, so it must still be off after the reload.
        Assert.True(f.chkSplitString.Checked And f.chkRemoveHeadSpace2.Checked And Not f.chkRemoveSpace.Checked)
        Assert.True(Rename().optAddHead.Checked)
        f.TabNameTToolStripMenuItem.PerformClick()
        Assert.Equal("third", frmTabNameForm().TextBox3.Text)
        frmTabNameForm().btnClose.PerformClick()
    End Sub

    <Fact>
    Public Sub InitializeAsksThenRestoresDefaults()
        Dim f = Ready("a,b")
        f.chkRemoveSpace.Checked = True
        Tabname2 = "two"
        f.tabList.SelectedTab = f.TabPage2
        ' The reset first asks with message(10); Answering clicks OK, so the defaults are
        ' restored.
        Assert.Equal({Module1.message(10)}, Answering(Sub() f.InitializeIToolStripMenuItem.PerformClick()))
        Assert.Same(f.TabPage1, f.tabList.SelectedTab)
        Assert.Equal("", f.txtReplaceList.Text)
        Assert.Equal(",", f.txtReplaceSeparator.Text)
        Assert.Equal("", replaceList(0))
        Assert.False(f.chkRemoveSpace.Checked)
        ' Tabname2 was set to 'two' above, so a caption of just the letter and a space shows that
        ' the name was cleared.
        Assert.Equal("B ", f.TabPage2.Text)
        ' RadioButton1, 21 and 81 are checked again, as in a fresh window.
        Assert.True(f.RadioButton1.Checked And f.RadioButton21.Checked And f.RadioButton81.Checked)
    End Sub

    <Fact>
    Public Sub HelpAndVersionShowTheirTexts()
        Dim f = Ready("")
        f.HelpHToolStripMenuItem1.PerformClick()
        Dim help = Global.WindowsApplication1.My.MyProject.Forms.frmHelp
        ' The help text is MultiReplace.txt from the program folder, with its lines joined by CRLF
        ' after one leading CRLF.
        Assert.Equal(vbCrLf & String.Join(vbCrLf, File.ReadAllLines(Path.Combine(GetAppPath(), "MultiReplace.txt"))), help.txtHelp.Text)
        help.Close()
        f.VersionVToolStripMenuItem.PerformClick()
        Dim version = Global.WindowsApplication1.My.MyProject.Forms.frmVersion
        ' The version window's two labels show message 11 and message 12.
        Assert.Equal(Module1.message(11), version.Label1.Text)
        Assert.Equal(Module1.message(12), version.Label2.Text)
        version.Close()
    End Sub
End Class
