' Keeps the replace list and the window caption in step with the option controls, and runs the
' main form's menu, clipboard and settings-file commands. Each option handler refreshes by calling
' rewriteList and then setCaption. The rename and tab-name menus disable btnStart and open
' modeless dialogs, and frmRename enables btnStart again once its input passes. Saving calls
' rewriteList and GetCurrentPage before save_config_file, while loading passes the chosen path
' straight to load_config_file. settingFileName carries the last file name between the save and
' load dialogs.
Imports System.IO

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog

#Region "チェック変化/text変化で発動するイベント"
    ''' <summary>
    ''' GetCurrentPage reads indexes 0 to 99 as five groups of 20, so this array needs at least 100
    ''' entries.
    ''' </summary>
    Dim optList() As RadioButton

    Private Sub chkSplitString_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles chkSplitString.CheckedChanged
        ' While startingMode is 1 (load_config_file), the list being loaded is not overwritten.
        If startingMode = 1 Then Exit Sub
        ' The refresh runs before the prompt below, so the list already shows the checked state
        ' while the question is on screen.
        rewriteList()
        setCaption()

        ' Only startingMode 0 asks for confirmation; any other value except 1 reaches this point
        ' and gets no prompt.
        If chkSplitString.Checked And startingMode = 0 Then
            If MessageBox.Show(message(13), "MultiReplace", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Cancel Then
                ' Unchecking raises this handler again, which reruns rewriteList and setCaption
                ' for the unchecked state and skips the prompt because Checked is now False.
                chkSplitString.Checked = False
            End If
        End If
        btnStart.Focus()
    End Sub

    ''' <summary>
    ''' For each group of 20 buttons, stores the absolute index of the checked one, so checking
    ''' button 23 sets currentListPage2 to 23, not 3. A group with nothing checked leaves its
    ''' variable as it was, and if several were checked the highest index would win.
    ''' </summary>
    Private Sub GetCurrentPage()
        Dim i As Integer

        For i = 0 To 19
            If optList(i).Checked Then currentListPage1 = i
        Next
        For i = 20 To 39
            If optList(i).Checked Then currentListPage2 = i
        Next
        For i = 40 To 59
            If optList(i).Checked Then currentListPage3 = i
        Next
        For i = 60 To 79
            If optList(i).Checked Then currentListPage4 = i
        Next
        For i = 80 To 99
            If optList(i).Checked Then currentListPage5 = i
        Next

    End Sub

    Private Sub chkReplaceMetacharacterMulti_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
Handles chkReplaceMetacharacterMulti.CheckedChanged

        ' This handler refreshes like the others but does not move focus to btnStart.
        If startingMode = 1 Then Exit Sub
        rewriteList()
        setCaption()
    End Sub

    Private Sub txtReplaceSeparator_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles txtReplaceSeparator.TextChanged

        ' TextChanged fires on every keystroke, so the list is rebuilt once for each character
        ' typed.
        If startingMode = 1 Then Exit Sub
        rewriteList()
        setCaption()
    End Sub

    Private Sub chkRemoveHeadSpace_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles chkRemoveHeadSpace.CheckedChanged

        If startingMode = 1 Then Exit Sub
        rewriteList()
        setCaption()
        ' Focus goes back to btnStart so that pressing Enter starts the run right after an option
        ' is toggled.
        btnStart.Focus()
    End Sub

    Private Sub chkRemoveHeadSpace2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles chkRemoveHeadSpace2.CheckedChanged

        If startingMode = 1 Then Exit Sub
        rewriteList()
        setCaption()
        btnStart.Focus()
    End Sub

    Private Sub chkRemoveSpace_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles chkRemoveSpace.CheckedChanged
        If startingMode = 1 Then Exit Sub
        rewriteList()
        setCaption()
        btnStart.Focus()
    End Sub

    Private Sub chkRemoveSpace2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles chkRemoveSpace2.CheckedChanged

        If startingMode = 1 Then Exit Sub
        rewriteList()
        setCaption()
        btnStart.Focus()
    End Sub

    Private Sub OptionOToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles OptionOToolStripMenuItem.Click
        ' Unlike the option handlers, this refresh has no startingMode check.
        rewriteList()
        setCaption()
    End Sub

    Private Sub HelpHToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles HelpHToolStripMenuItem.Click

        rewriteList()
        setCaption()
    End Sub

#End Region

#Region "メニュー"
    Private Sub NewFileNameNToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles NewFileNameNToolStripMenuItem.Click
        ' The dialog's 完了 enables btnStart again.
        btnStart.Enabled = False
        ' Show is modeless, so this handler returns at once and the rest of the main form stays
        ' usable.
        frmRename.Show()
    End Sub

    Private Sub TabNameTToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles TabNameTToolStripMenuItem.Click
        ' The five boxes are refilled from the current tab names on each call, so the dialog opens
        ' with the names now in use.
        frmTabName.TextBox1.Text = Tabname1
        frmTabName.TextBox2.Text = Tabname2
        frmTabName.TextBox3.Text = Tabname3
        frmTabName.TextBox4.Text = Tabname4
        frmTabName.TextBox5.Text = Tabname5
        btnStart.Enabled = False
        frmTabName.Show()
    End Sub

    Private Sub InitializeIToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles InitializeIToolStripMenuItem.Click
        ' Button2, Cancel, is the default, so pressing Enter does not reset. Only OK runs
        ' initialize, and then setList and setCaption to show the reset state.
        If MessageBox.Show(message(10), "MultiReplace", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.OK Then
            initialize()
            setList()
            setCaption()
        End If
    End Sub

    Private Sub HelpHToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles HelpHToolStripMenuItem1.Click
        ' The title is set before Show, so it is already in place when frmHelp_Load runs on the
        ' first showing.
        frmHelp.Text = caption(36)
        frmHelp.Show()
    End Sub

    Private Sub VersionVToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles VersionVToolStripMenuItem.Click
        frmVersion.Label1.Text = message(11)
        frmVersion.Label2.Text = message(12)
        frmVersion.Text = caption(39)
        frmVersion.Show()
    End Sub
#End Region

#Region "クリップボード"
    Private Sub btnClipboard_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClipboard.Click


        clipboardMode = 1
        ' The text is read only once, here, so later changes to the clipboard are not seen.
        ' Disabling btnClipboard stops a second read from this button.
        clipboardText = Clipboard.GetText()
        displayFileNames()
        btnStart.Enabled = True
        btnClipboard.Enabled = False
        btnStart.Focus()

    End Sub
#End Region

#Region "ロードファイルフィルター"
    ''' <summary>
    ''' Returns the display label for an encoding value; any value not listed below gives unknown.
    ''' </summary>
    Private Function EncodingName(ByVal e As EncodingOperation.EncodingJP) As String
        Select Case e
            Case EncodingOperation.EncodingJP.ASCII
                Return "ASCII"
            Case EncodingOperation.EncodingJP.SJIS
                Return "SJIS"
            Case EncodingOperation.EncodingJP.EUC
                Return "EUC"
            Case EncodingOperation.EncodingJP.JIS
                Return "JIS"
            Case EncodingOperation.EncodingJP.UNICODE
                Return "Unicode"
            Case EncodingOperation.EncodingJP.UNICODE_BIG
                Return "Unicode(Big Endian)"
            Case EncodingOperation.EncodingJP.UTF8
                Return "UTF-8"
            Case EncodingOperation.EncodingJP.UTF8_BOM
                Return "UTF-8(BOM)"
            Case EncodingOperation.EncodingJP.UTF7
                Return "UTF-7"
            Case Else
                Return "unknown"
        End Select
    End Function

#End Region

#Region "リスト最大文字サイズを超えた時のメッセージとカット"
    Private Sub txtReplaceList_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles txtReplaceList.TextChanged

        ' Assigning the cut text raises this handler again, but the length then equals
        ' maxTextLength, so no second message appears. With a limit of 10, pasting 12 characters
        ' keeps the first 10.
        If Len(txtReplaceList.Text) > maxTextLength Then
            MsgBox("文字数が多過ぎます" & vbCrLf & "Too large text.")
            txtReplaceList.Text = Strings.Left(txtReplaceList.Text, maxTextLength)
        End If
    End Sub
#End Region

#Region "設定ファイルの保存・読み込み"
    Private Sub SaveSettingSToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveSettingSToolStripMenuItem.Click

        Dim Result As DialogResult
        Dim fullPath As String

        ' These calls bring the list and the five page indexes up to date before the dialog opens
        ' and save_config_file runs.
        rewriteList()
        GetCurrentPage()

        SaveFileDialog1.Filter = _
            caption(47) & " (*.mrp)|*.mrp"
        ' The dialog opens in the program's folder each time, with the last used settings name
        ' filled in.
        SaveFileDialog1.InitialDirectory = GetAppPath()
        SaveFileDialog1.FileName = settingFileName
        SaveFileDialog1.Title = caption(48)

        Result = SaveFileDialog1.ShowDialog()
        If Result = Windows.Forms.DialogResult.OK Then
            Console.WriteLine(SaveFileDialog1.FileName)
            fullPath = SaveFileDialog1.FileName
            ' The name is kept for the next dialog; the file goes to the folder chosen.
            settingFileName = Path.GetFileName(fullPath)
            save_config_file(fullPath)
        End If
    End Sub

    Private Sub LoadSettingLToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadSettingLToolStripMenuItem.Click
        Dim Result As DialogResult
        Dim fullPath As String

        ' Unlike saving, nothing is refreshed before loading.
        OpenFileDialog1.Filter = _
            caption(47) & " (*.mrp)|*.mrp"
        OpenFileDialog1.InitialDirectory = GetAppPath()
        OpenFileDialog1.FileName = settingFileName
        OpenFileDialog1.Title = caption(49)

        Result = OpenFileDialog1.ShowDialog()

        If Result = Windows.Forms.DialogResult.OK Then
            Console.WriteLine(OpenFileDialog1.FileName)
            fullPath = OpenFileDialog1.FileName
            ' If Dir finds no file at the path, the user gets a beep and message(16), and nothing
            ' is loaded.
            If Dir(fullPath) = "" Then
                Beep()
                MsgBox(message(16), , "MultiReplace")
            Else
                ' As in saving, the name is kept and the file is read from the folder chosen.
                settingFileName = Path.GetFileName(fullPath)
                load_config_file(fullPath)
            End If
        End If
    End Sub
#End Region


End Class
