''' <summary>
''' Opens on top of other windows at FrmMain's top-left corner. Double-clicking its rich text box
''' starts a browser process with a fixed web address.
''' </summary>
Public Class frmVersion

    Private Sub frmVersion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.TopMost = True
        Me.Location = New Point(FrmMain.Left, FrmMain.Top)
    End Sub

    Private Sub RichTextBox1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichTextBox1.DoubleClick
        System.Diagnostics.Process.Start("iexplore.exe", "http://www.toolbox.example/tools")
    End Sub
End Class
