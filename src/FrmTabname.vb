''' <summary>
''' Copies the five text boxes into the shared Tabname1 to Tabname5 fields and relabels FrmMain's
''' tab pages with a prefix A to E plus that text, so "shop" in box 2 gives "B shop". It then hides
''' itself and re-enables FrmMain's start button.
''' </summary>
Public Class frmTabName

    Private Sub frmTabName_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.TopMost = True
        Me.Location = New Point(FrmMain.Left, FrmMain.Top)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Tabname1 = TextBox1.Text
        Tabname2 = TextBox2.Text
        Tabname3 = TextBox3.Text
        Tabname4 = TextBox4.Text
        Tabname5 = TextBox5.Text
        FrmMain.TabPage1.Text = "A " & Tabname1
        FrmMain.TabPage2.Text = "B " & Tabname2
        FrmMain.TabPage3.Text = "C " & Tabname3
        FrmMain.TabPage4.Text = "D " & Tabname4
        FrmMain.TabPage5.Text = "E " & Tabname5
        Me.Hide()
        FrmMain.btnStart.Enabled = True
    End Sub


End Class
