Public Class frmHelp

#Region "ヘルプ"
    Private Sub frmHelp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim Fnum As Integer
        Dim txtData, helpFile As String

        TopMost = True
        Me.Location = New Point(FrmMain.Left, FrmMain.Top)
        txtHelp.Top = 0
        txtHelp.Left = 0
        txtHelp.Text = ""

        ' The help file is looked up in the program's folder.
        helpFile = GetAppPath()
        ' Adds a backslash only when the path does not already end with one, as the program's
        ' folder does on Windows.
        If Strings.Right(helpFile, 1) <> "\" Then helpFile = helpFile & "\"

        helpFile = helpFile & "MultiReplace.txt"

        If Dir(helpFile) <> "" Then
            Fnum = FreeFile()
            FileOpen(Fnum, helpFile, OpenMode.Input)
            Do While Not EOF(Fnum)
                txtData = LineInput(Fnum)
                ' Every line gets a CrLf in front, so the text starts with an empty line.
                txtHelp.Text = txtHelp.Text & vbCrLf & txtData
            Loop
            FileClose(Fnum)
        Else
            txtHelp.Text = "(ヘルプファイル MultiReplace.txt がありません)"
        End If

    End Sub
#End Region

End Class
