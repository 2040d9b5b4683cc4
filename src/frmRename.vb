''' <summary>
''' Lets the user choose how output file names are made: either a text is added to each name, at its
''' head or before its extension, or the original names are placed in a subfolder. The rbnAddString
''' choice enables one group box and disables the other. btnClose_Click checks the entered text for
''' characters not allowed in file names, then calls setNewFileNames, refreshes the main form's
''' list, hides this form and enables btnStart.
''' </summary>
Public Class frmRename

    Private Sub frmRename_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The group boxes follow rbnAddString on load too, because the radio button may already be
        ' set when the form is shown.
        If rbnAddString.Checked = True Then
            GroupBox1.Enabled = True
            GroupBox2.Enabled = False
        Else
            GroupBox1.Enabled = False
            GroupBox2.Enabled = True
        End If
        TopMost = True
        Me.Location = New Point(FrmMain.Left, FrmMain.Top)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Dim invalidChars As String
        Dim k As Integer

        If rbnAddString.Checked = True Then
            ' Blank or space-only input is replaced by caption(32), which is then checked like
            ' typed text.
            If RTrim(txtAddString.Text) = "" Then
                txtAddString.Text = caption(32)
            End If

            invalidChars = "\/:,;*?" & """" & "<>|"

            ' Each of the ten characters is searched for case-sensitively. The first one found
            ' shows the whole list and exits, which leaves the form open and btnStart untouched.
            For k = 1 To Len(invalidChars)
                If InStr(txtAddString.Text, Mid(invalidChars, k, 1), CompareMethod.Binary) <> 0 Then
                    MessageBox.Show(message(2) & vbCrLf & _
                                    "                " & invalidChars, "MultiReplace", MessageBoxButtons.OK, MessageBoxIcon.Error)

                    Exit Sub
                End If
            Next
        Else
            invalidChars = "\/:,;*?" & """" & "<>|"
            If RTrim(txtAddFolder.Text) = "" Then
                txtAddFolder.Text = caption(32)
            End If

            ' The folder name gets the same check, since it becomes one part of each output path.
            For k = 1 To Len(invalidChars)
                If InStr(txtAddFolder.Text, Mid(invalidChars, k, 1), CompareMethod.Binary) <> 0 Then
                    MessageBox.Show(message(2) & vbCrLf & _
                   "                " & invalidChars, "MultiReplace", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            Next

        End If
        Call setNewFileNames()
        FrmMain.displayFileNames()
        ' Hide rather than Close keeps the form's entries for the next time it is shown.
        Me.Hide()
        FrmMain.btnStart.Enabled = True
    End Sub

    ''' <summary>
    ''' Gives each dropped file its output name by the current choice; btnClose_Click and the drop
    ''' on the main form both use it.
    ''' </summary>
    Public Sub setNewFileNames()
        Dim addStr As String = txtAddString.Text
        Dim folderName As String = txtAddFolder.Text
        Dim k, n As Integer

        If rbnAddString.Checked = True Then
            ' The arrays are used from index 1 to goodFileNamesNumber; when there are no good
            ' files, nothing changes.
            If goodFileNamesNumber >= 1 Then
                For n = 1 To goodFileNamesNumber
                    ' k is the position of the last dot. For report.txt with addStr _new, k is 7
                    ' and the result is report_new.txt. For a.b.c the text goes before the last
                    ' dot, and with no dot it is appended.
                    k = InStrRev(fileNamesOrgFn(n), ".")
                    If optAddHead.Checked = True Then
                        ' LTrim drops leading spaces from the added text so the name does not
                        ' start with them; the tail cases use RTrim so no spaces end up before the
                        ' dot or at the end.
                        fileNamesNewFn(n) = LTrim(addStr) & fileNamesOrgFn(n)
                    ElseIf k <> 0 Then
                        fileNamesNewFn(n) = Strings.Left(fileNamesOrgFn(n), k - 1) _
                            & RTrim(addStr) & "." & Strings.Right(fileNamesOrgFn(n), Len(fileNamesOrgFn(n)) - k)
                    Else
                        fileNamesNewFn(n) = fileNamesOrgFn(n) & RTrim(addStr)
                    End If
                    ' The parts are joined with no separator added, so the path is correct only if
                    ' defDrive and defDir together end in one.
                    newFileNames(n) = defDrive & defDir & fileNamesNewFn(n)
                    orgFileNames(n) = defDrive & defDir & fileNamesOrgFn(n)
                Next
            End If
        Else
            If goodFileNamesNumber >= 1 Then
                For n = 1 To goodFileNamesNumber
                    fileNamesNewFn(n) = fileNamesOrgFn(n)
                    ' File names stay the same; only the target path gains the subfolder.
                    newFileNames(n) = defDrive & defDir & folderName & "\" & fileNamesOrgFn(n)
                    orgFileNames(n) = defDrive & defDir & fileNamesOrgFn(n)
                Next
            End If
            ' newFolderPath is set only in this mode.
            newFolderPath = defDrive & defDir & txtAddFolder.Text
        End If
    End Sub

    Private Sub rbnAddString_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbnAddString.CheckedChanged
        If rbnAddString.Checked = True Then
            GroupBox1.Enabled = True
            GroupBox2.Enabled = False
        Else
            GroupBox1.Enabled = False
            GroupBox2.Enabled = True
        End If
    End Sub
End Class
