<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.OptionOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewFileNameNToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabNameTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InitializeIToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveSettingSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadSettingLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpHToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpHToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.VersionVToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblLabel1 = New System.Windows.Forms.Label()
        Me.lblOrgFilename = New System.Windows.Forms.Label()
        Me.lblLabel2 = New System.Windows.Forms.Label()
        Me.lblNewFilename = New System.Windows.Forms.Label()
        Me.boxList = New System.Windows.Forms.GroupBox()
        Me.tabList = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.RadioButton9 = New System.Windows.Forms.RadioButton()
        Me.RadioButton10 = New System.Windows.Forms.RadioButton()
        Me.RadioButton11 = New System.Windows.Forms.RadioButton()
        Me.RadioButton12 = New System.Windows.Forms.RadioButton()
        Me.RadioButton13 = New System.Windows.Forms.RadioButton()
        Me.RadioButton14 = New System.Windows.Forms.RadioButton()
        Me.RadioButton15 = New System.Windows.Forms.RadioButton()
        Me.RadioButton16 = New System.Windows.Forms.RadioButton()
        Me.RadioButton17 = New System.Windows.Forms.RadioButton()
        Me.RadioButton18 = New System.Windows.Forms.RadioButton()
        Me.RadioButton19 = New System.Windows.Forms.RadioButton()
        Me.RadioButton20 = New System.Windows.Forms.RadioButton()
        Me.RadioButton21 = New System.Windows.Forms.RadioButton()
        Me.RadioButton22 = New System.Windows.Forms.RadioButton()
        Me.RadioButton23 = New System.Windows.Forms.RadioButton()
        Me.RadioButton24 = New System.Windows.Forms.RadioButton()
        Me.RadioButton25 = New System.Windows.Forms.RadioButton()
        Me.RadioButton26 = New System.Windows.Forms.RadioButton()
        Me.RadioButton27 = New System.Windows.Forms.RadioButton()
        Me.RadioButton28 = New System.Windows.Forms.RadioButton()
        Me.RadioButton29 = New System.Windows.Forms.RadioButton()
        Me.RadioButton30 = New System.Windows.Forms.RadioButton()
        Me.RadioButton31 = New System.Windows.Forms.RadioButton()
        Me.RadioButton32 = New System.Windows.Forms.RadioButton()
        Me.RadioButton33 = New System.Windows.Forms.RadioButton()
        Me.RadioButton34 = New System.Windows.Forms.RadioButton()
        Me.RadioButton35 = New System.Windows.Forms.RadioButton()
        Me.RadioButton36 = New System.Windows.Forms.RadioButton()
        Me.RadioButton37 = New System.Windows.Forms.RadioButton()
        Me.RadioButton38 = New System.Windows.Forms.RadioButton()
        Me.RadioButton39 = New System.Windows.Forms.RadioButton()
        Me.RadioButton40 = New System.Windows.Forms.RadioButton()
        Me.RadioButton41 = New System.Windows.Forms.RadioButton()
        Me.RadioButton42 = New System.Windows.Forms.RadioButton()
        Me.RadioButton43 = New System.Windows.Forms.RadioButton()
        Me.RadioButton44 = New System.Windows.Forms.RadioButton()
        Me.RadioButton45 = New System.Windows.Forms.RadioButton()
        Me.RadioButton46 = New System.Windows.Forms.RadioButton()
        Me.RadioButton47 = New System.Windows.Forms.RadioButton()
        Me.RadioButton48 = New System.Windows.Forms.RadioButton()
        Me.RadioButton49 = New System.Windows.Forms.RadioButton()
        Me.RadioButton50 = New System.Windows.Forms.RadioButton()
        Me.RadioButton51 = New System.Windows.Forms.RadioButton()
        Me.RadioButton52 = New System.Windows.Forms.RadioButton()
        Me.RadioButton53 = New System.Windows.Forms.RadioButton()
        Me.RadioButton54 = New System.Windows.Forms.RadioButton()
        Me.RadioButton55 = New System.Windows.Forms.RadioButton()
        Me.RadioButton56 = New System.Windows.Forms.RadioButton()
        Me.RadioButton57 = New System.Windows.Forms.RadioButton()
        Me.RadioButton58 = New System.Windows.Forms.RadioButton()
        Me.RadioButton59 = New System.Windows.Forms.RadioButton()
        Me.RadioButton60 = New System.Windows.Forms.RadioButton()
        Me.RadioButton61 = New System.Windows.Forms.RadioButton()
        Me.RadioButton62 = New System.Windows.Forms.RadioButton()
        Me.RadioButton63 = New System.Windows.Forms.RadioButton()
        Me.RadioButton64 = New System.Windows.Forms.RadioButton()
        Me.RadioButton65 = New System.Windows.Forms.RadioButton()
        Me.RadioButton66 = New System.Windows.Forms.RadioButton()
        Me.RadioButton67 = New System.Windows.Forms.RadioButton()
        Me.RadioButton68 = New System.Windows.Forms.RadioButton()
        Me.RadioButton69 = New System.Windows.Forms.RadioButton()
        Me.RadioButton70 = New System.Windows.Forms.RadioButton()
        Me.RadioButton71 = New System.Windows.Forms.RadioButton()
        Me.RadioButton72 = New System.Windows.Forms.RadioButton()
        Me.RadioButton73 = New System.Windows.Forms.RadioButton()
        Me.RadioButton74 = New System.Windows.Forms.RadioButton()
        Me.RadioButton75 = New System.Windows.Forms.RadioButton()
        Me.RadioButton76 = New System.Windows.Forms.RadioButton()
        Me.RadioButton77 = New System.Windows.Forms.RadioButton()
        Me.RadioButton78 = New System.Windows.Forms.RadioButton()
        Me.RadioButton79 = New System.Windows.Forms.RadioButton()
        Me.RadioButton80 = New System.Windows.Forms.RadioButton()
        Me.RadioButton81 = New System.Windows.Forms.RadioButton()
        Me.RadioButton82 = New System.Windows.Forms.RadioButton()
        Me.RadioButton83 = New System.Windows.Forms.RadioButton()
        Me.RadioButton84 = New System.Windows.Forms.RadioButton()
        Me.RadioButton85 = New System.Windows.Forms.RadioButton()
        Me.RadioButton86 = New System.Windows.Forms.RadioButton()
        Me.RadioButton87 = New System.Windows.Forms.RadioButton()
        Me.RadioButton88 = New System.Windows.Forms.RadioButton()
        Me.RadioButton89 = New System.Windows.Forms.RadioButton()
        Me.RadioButton90 = New System.Windows.Forms.RadioButton()
        Me.RadioButton91 = New System.Windows.Forms.RadioButton()
        Me.RadioButton92 = New System.Windows.Forms.RadioButton()
        Me.RadioButton93 = New System.Windows.Forms.RadioButton()
        Me.RadioButton94 = New System.Windows.Forms.RadioButton()
        Me.RadioButton95 = New System.Windows.Forms.RadioButton()
        Me.RadioButton96 = New System.Windows.Forms.RadioButton()
        Me.RadioButton97 = New System.Windows.Forms.RadioButton()
        Me.RadioButton98 = New System.Windows.Forms.RadioButton()
        Me.RadioButton99 = New System.Windows.Forms.RadioButton()
        Me.RadioButton100 = New System.Windows.Forms.RadioButton()
        Me.txtReplaceList = New System.Windows.Forms.TextBox()
        Me.lblLabel3 = New System.Windows.Forms.Label()
        Me.txtReplaceSeparator = New System.Windows.Forms.TextBox()
        Me.chkReplaceMetacharacterMulti = New System.Windows.Forms.CheckBox()
        Me.btnOrderList = New System.Windows.Forms.Button()
        Me.btnClearList = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chkSplitString = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.chkRemoveHeadSpace = New System.Windows.Forms.CheckBox()
        Me.chkRemoveHeadSpace2 = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.chkRemoveSpace = New System.Windows.Forms.CheckBox()
        Me.chkRemoveSpace2 = New System.Windows.Forms.CheckBox()
        Me.btnClipboard = New System.Windows.Forms.Button()
        Me.btnStart = New System.Windows.Forms.Button()
        Me.btnEnd = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.MenuStrip1.SuspendLayout()
        Me.boxList.SuspendLayout()
        Me.tabList.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OptionOToolStripMenuItem, Me.HelpHToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(560, 24)
        Me.MenuStrip1.TabIndex = 0
        '
        'OptionOToolStripMenuItem
        '
        Me.OptionOToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewFileNameNToolStripMenuItem, Me.TabNameTToolStripMenuItem, Me.InitializeIToolStripMenuItem, Me.SaveSettingSToolStripMenuItem, Me.LoadSettingLToolStripMenuItem})
        Me.OptionOToolStripMenuItem.Name = "OptionOToolStripMenuItem"
        '
        'NewFileNameNToolStripMenuItem
        '
        Me.NewFileNameNToolStripMenuItem.Name = "NewFileNameNToolStripMenuItem"
        '
        'TabNameTToolStripMenuItem
        '
        Me.TabNameTToolStripMenuItem.Name = "TabNameTToolStripMenuItem"
        '
        'InitializeIToolStripMenuItem
        '
        Me.InitializeIToolStripMenuItem.Name = "InitializeIToolStripMenuItem"
        '
        'SaveSettingSToolStripMenuItem
        '
        Me.SaveSettingSToolStripMenuItem.Name = "SaveSettingSToolStripMenuItem"
        '
        'LoadSettingLToolStripMenuItem
        '
        Me.LoadSettingLToolStripMenuItem.Name = "LoadSettingLToolStripMenuItem"
        '
        'HelpHToolStripMenuItem
        '
        Me.HelpHToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpHToolStripMenuItem1, Me.VersionVToolStripMenuItem})
        Me.HelpHToolStripMenuItem.Name = "HelpHToolStripMenuItem"
        '
        'HelpHToolStripMenuItem1
        '
        Me.HelpHToolStripMenuItem1.Name = "HelpHToolStripMenuItem1"
        '
        'VersionVToolStripMenuItem
        '
        Me.VersionVToolStripMenuItem.Name = "VersionVToolStripMenuItem"
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(8, 32)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'lblLabel1
        '
        Me.lblLabel1.AutoSize = True
        Me.lblLabel1.Location = New System.Drawing.Point(48, 30)
        Me.lblLabel1.Name = "lblLabel1"
        Me.lblLabel1.TabIndex = 2
        '
        'lblOrgFilename
        '
        Me.lblOrgFilename.BackColor = System.Drawing.Color.White
        Me.lblOrgFilename.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOrgFilename.Location = New System.Drawing.Point(48, 46)
        Me.lblOrgFilename.Name = "lblOrgFilename"
        Me.lblOrgFilename.Size = New System.Drawing.Size(504, 40)
        Me.lblOrgFilename.TabIndex = 3
        '
        'lblLabel2
        '
        Me.lblLabel2.AutoSize = True
        Me.lblLabel2.Location = New System.Drawing.Point(48, 90)
        Me.lblLabel2.Name = "lblLabel2"
        Me.lblLabel2.TabIndex = 4
        '
        'lblNewFilename
        '
        Me.lblNewFilename.BackColor = System.Drawing.Color.White
        Me.lblNewFilename.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNewFilename.Location = New System.Drawing.Point(48, 106)
        Me.lblNewFilename.Name = "lblNewFilename"
        Me.lblNewFilename.Size = New System.Drawing.Size(504, 40)
        Me.lblNewFilename.TabIndex = 5
        '
        'boxList
        '
        Me.boxList.Controls.Add(Me.tabList)
        Me.boxList.Controls.Add(Me.txtReplaceList)
        Me.boxList.Controls.Add(Me.lblLabel3)
        Me.boxList.Controls.Add(Me.txtReplaceSeparator)
        Me.boxList.Controls.Add(Me.chkReplaceMetacharacterMulti)
        Me.boxList.Controls.Add(Me.btnOrderList)
        Me.boxList.Controls.Add(Me.btnClearList)
        Me.boxList.Location = New System.Drawing.Point(8, 152)
        Me.boxList.Name = "boxList"
        Me.boxList.Size = New System.Drawing.Size(544, 420)
        Me.boxList.TabIndex = 6
        '
        'tabList
        '
        Me.tabList.Controls.Add(Me.TabPage1)
        Me.tabList.Controls.Add(Me.TabPage2)
        Me.tabList.Controls.Add(Me.TabPage3)
        Me.tabList.Controls.Add(Me.TabPage4)
        Me.tabList.Controls.Add(Me.TabPage5)
        Me.tabList.Location = New System.Drawing.Point(8, 18)
        Me.tabList.Name = "tabList"
        Me.tabList.Size = New System.Drawing.Size(228, 394)
        Me.tabList.TabIndex = 7
        Me.tabList.SelectedIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.RadioButton1)
        Me.TabPage1.Controls.Add(Me.RadioButton2)
        Me.TabPage1.Controls.Add(Me.RadioButton3)
        Me.TabPage1.Controls.Add(Me.RadioButton4)
        Me.TabPage1.Controls.Add(Me.RadioButton5)
        Me.TabPage1.Controls.Add(Me.RadioButton6)
        Me.TabPage1.Controls.Add(Me.RadioButton7)
        Me.TabPage1.Controls.Add(Me.RadioButton8)
        Me.TabPage1.Controls.Add(Me.RadioButton9)
        Me.TabPage1.Controls.Add(Me.RadioButton10)
        Me.TabPage1.Controls.Add(Me.RadioButton11)
        Me.TabPage1.Controls.Add(Me.RadioButton12)
        Me.TabPage1.Controls.Add(Me.RadioButton13)
        Me.TabPage1.Controls.Add(Me.RadioButton14)
        Me.TabPage1.Controls.Add(Me.RadioButton15)
        Me.TabPage1.Controls.Add(Me.RadioButton16)
        Me.TabPage1.Controls.Add(Me.RadioButton17)
        Me.TabPage1.Controls.Add(Me.RadioButton18)
        Me.TabPage1.Controls.Add(Me.RadioButton19)
        Me.TabPage1.Controls.Add(Me.RadioButton20)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(220, 368)
        Me.TabPage1.TabIndex = 8
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.Location = New System.Drawing.Point(6, 4)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton1.TabIndex = 0
        '
        'RadioButton2
        '
        Me.RadioButton2.Location = New System.Drawing.Point(6, 22)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton2.TabIndex = 1
        '
        'RadioButton3
        '
        Me.RadioButton3.Location = New System.Drawing.Point(6, 40)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton3.TabIndex = 2
        '
        'RadioButton4
        '
        Me.RadioButton4.Location = New System.Drawing.Point(6, 58)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton4.TabIndex = 3
        '
        'RadioButton5
        '
        Me.RadioButton5.Location = New System.Drawing.Point(6, 76)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton5.TabIndex = 4
        '
        'RadioButton6
        '
        Me.RadioButton6.Location = New System.Drawing.Point(6, 94)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton6.TabIndex = 5
        '
        'RadioButton7
        '
        Me.RadioButton7.Location = New System.Drawing.Point(6, 112)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton7.TabIndex = 6
        '
        'RadioButton8
        '
        Me.RadioButton8.Location = New System.Drawing.Point(6, 130)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton8.TabIndex = 7
        '
        'RadioButton9
        '
        Me.RadioButton9.Location = New System.Drawing.Point(6, 148)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton9.TabIndex = 8
        '
        'RadioButton10
        '
        Me.RadioButton10.Location = New System.Drawing.Point(6, 166)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton10.TabIndex = 9
        '
        'RadioButton11
        '
        Me.RadioButton11.Location = New System.Drawing.Point(6, 184)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton11.TabIndex = 10
        '
        'RadioButton12
        '
        Me.RadioButton12.Location = New System.Drawing.Point(6, 202)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton12.TabIndex = 11
        '
        'RadioButton13
        '
        Me.RadioButton13.Location = New System.Drawing.Point(6, 220)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton13.TabIndex = 12
        '
        'RadioButton14
        '
        Me.RadioButton14.Location = New System.Drawing.Point(6, 238)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton14.TabIndex = 13
        '
        'RadioButton15
        '
        Me.RadioButton15.Location = New System.Drawing.Point(6, 256)
        Me.RadioButton15.Name = "RadioButton15"
        Me.RadioButton15.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton15.TabIndex = 14
        '
        'RadioButton16
        '
        Me.RadioButton16.Location = New System.Drawing.Point(6, 274)
        Me.RadioButton16.Name = "RadioButton16"
        Me.RadioButton16.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton16.TabIndex = 15
        '
        'RadioButton17
        '
        Me.RadioButton17.Location = New System.Drawing.Point(6, 292)
        Me.RadioButton17.Name = "RadioButton17"
        Me.RadioButton17.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton17.TabIndex = 16
        '
        'RadioButton18
        '
        Me.RadioButton18.Location = New System.Drawing.Point(6, 310)
        Me.RadioButton18.Name = "RadioButton18"
        Me.RadioButton18.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton18.TabIndex = 17
        '
        'RadioButton19
        '
        Me.RadioButton19.Location = New System.Drawing.Point(6, 328)
        Me.RadioButton19.Name = "RadioButton19"
        Me.RadioButton19.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton19.TabIndex = 18
        '
        'RadioButton20
        '
        Me.RadioButton20.Location = New System.Drawing.Point(6, 346)
        Me.RadioButton20.Name = "RadioButton20"
        Me.RadioButton20.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton20.TabIndex = 19
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.RadioButton21)
        Me.TabPage2.Controls.Add(Me.RadioButton22)
        Me.TabPage2.Controls.Add(Me.RadioButton23)
        Me.TabPage2.Controls.Add(Me.RadioButton24)
        Me.TabPage2.Controls.Add(Me.RadioButton25)
        Me.TabPage2.Controls.Add(Me.RadioButton26)
        Me.TabPage2.Controls.Add(Me.RadioButton27)
        Me.TabPage2.Controls.Add(Me.RadioButton28)
        Me.TabPage2.Controls.Add(Me.RadioButton29)
        Me.TabPage2.Controls.Add(Me.RadioButton30)
        Me.TabPage2.Controls.Add(Me.RadioButton31)
        Me.TabPage2.Controls.Add(Me.RadioButton32)
        Me.TabPage2.Controls.Add(Me.RadioButton33)
        Me.TabPage2.Controls.Add(Me.RadioButton34)
        Me.TabPage2.Controls.Add(Me.RadioButton35)
        Me.TabPage2.Controls.Add(Me.RadioButton36)
        Me.TabPage2.Controls.Add(Me.RadioButton37)
        Me.TabPage2.Controls.Add(Me.RadioButton38)
        Me.TabPage2.Controls.Add(Me.RadioButton39)
        Me.TabPage2.Controls.Add(Me.RadioButton40)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(220, 368)
        Me.TabPage2.TabIndex = 9
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'RadioButton21
        '
        Me.RadioButton21.Location = New System.Drawing.Point(6, 4)
        Me.RadioButton21.Name = "RadioButton21"
        Me.RadioButton21.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton21.TabIndex = 0
        '
        'RadioButton22
        '
        Me.RadioButton22.Location = New System.Drawing.Point(6, 22)
        Me.RadioButton22.Name = "RadioButton22"
        Me.RadioButton22.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton22.TabIndex = 1
        '
        'RadioButton23
        '
        Me.RadioButton23.Location = New System.Drawing.Point(6, 40)
        Me.RadioButton23.Name = "RadioButton23"
        Me.RadioButton23.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton23.TabIndex = 2
        '
        'RadioButton24
        '
        Me.RadioButton24.Location = New System.Drawing.Point(6, 58)
        Me.RadioButton24.Name = "RadioButton24"
        Me.RadioButton24.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton24.TabIndex = 3
        '
        'RadioButton25
        '
        Me.RadioButton25.Location = New System.Drawing.Point(6, 76)
        Me.RadioButton25.Name = "RadioButton25"
        Me.RadioButton25.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton25.TabIndex = 4
        '
        'RadioButton26
        '
        Me.RadioButton26.Location = New System.Drawing.Point(6, 94)
        Me.RadioButton26.Name = "RadioButton26"
        Me.RadioButton26.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton26.TabIndex = 5
        '
        'RadioButton27
        '
        Me.RadioButton27.Location = New System.Drawing.Point(6, 112)
        Me.RadioButton27.Name = "RadioButton27"
        Me.RadioButton27.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton27.TabIndex = 6
        '
        'RadioButton28
        '
        Me.RadioButton28.Location = New System.Drawing.Point(6, 130)
        Me.RadioButton28.Name = "RadioButton28"
        Me.RadioButton28.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton28.TabIndex = 7
        '
        'RadioButton29
        '
        Me.RadioButton29.Location = New System.Drawing.Point(6, 148)
        Me.RadioButton29.Name = "RadioButton29"
        Me.RadioButton29.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton29.TabIndex = 8
        '
        'RadioButton30
        '
        Me.RadioButton30.Location = New System.Drawing.Point(6, 166)
        Me.RadioButton30.Name = "RadioButton30"
        Me.RadioButton30.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton30.TabIndex = 9
        '
        'RadioButton31
        '
        Me.RadioButton31.Location = New System.Drawing.Point(6, 184)
        Me.RadioButton31.Name = "RadioButton31"
        Me.RadioButton31.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton31.TabIndex = 10
        '
        'RadioButton32
        '
        Me.RadioButton32.Location = New System.Drawing.Point(6, 202)
        Me.RadioButton32.Name = "RadioButton32"
        Me.RadioButton32.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton32.TabIndex = 11
        '
        'RadioButton33
        '
        Me.RadioButton33.Location = New System.Drawing.Point(6, 220)
        Me.RadioButton33.Name = "RadioButton33"
        Me.RadioButton33.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton33.TabIndex = 12
        '
        'RadioButton34
        '
        Me.RadioButton34.Location = New System.Drawing.Point(6, 238)
        Me.RadioButton34.Name = "RadioButton34"
        Me.RadioButton34.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton34.TabIndex = 13
        '
        'RadioButton35
        '
        Me.RadioButton35.Location = New System.Drawing.Point(6, 256)
        Me.RadioButton35.Name = "RadioButton35"
        Me.RadioButton35.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton35.TabIndex = 14
        '
        'RadioButton36
        '
        Me.RadioButton36.Location = New System.Drawing.Point(6, 274)
        Me.RadioButton36.Name = "RadioButton36"
        Me.RadioButton36.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton36.TabIndex = 15
        '
        'RadioButton37
        '
        Me.RadioButton37.Location = New System.Drawing.Point(6, 292)
        Me.RadioButton37.Name = "RadioButton37"
        Me.RadioButton37.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton37.TabIndex = 16
        '
        'RadioButton38
        '
        Me.RadioButton38.Location = New System.Drawing.Point(6, 310)
        Me.RadioButton38.Name = "RadioButton38"
        Me.RadioButton38.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton38.TabIndex = 17
        '
        'RadioButton39
        '
        Me.RadioButton39.Location = New System.Drawing.Point(6, 328)
        Me.RadioButton39.Name = "RadioButton39"
        Me.RadioButton39.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton39.TabIndex = 18
        '
        'RadioButton40
        '
        Me.RadioButton40.Location = New System.Drawing.Point(6, 346)
        Me.RadioButton40.Name = "RadioButton40"
        Me.RadioButton40.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton40.TabIndex = 19
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.RadioButton41)
        Me.TabPage3.Controls.Add(Me.RadioButton42)
        Me.TabPage3.Controls.Add(Me.RadioButton43)
        Me.TabPage3.Controls.Add(Me.RadioButton44)
        Me.TabPage3.Controls.Add(Me.RadioButton45)
        Me.TabPage3.Controls.Add(Me.RadioButton46)
        Me.TabPage3.Controls.Add(Me.RadioButton47)
        Me.TabPage3.Controls.Add(Me.RadioButton48)
        Me.TabPage3.Controls.Add(Me.RadioButton49)
        Me.TabPage3.Controls.Add(Me.RadioButton50)
        Me.TabPage3.Controls.Add(Me.RadioButton51)
        Me.TabPage3.Controls.Add(Me.RadioButton52)
        Me.TabPage3.Controls.Add(Me.RadioButton53)
        Me.TabPage3.Controls.Add(Me.RadioButton54)
        Me.TabPage3.Controls.Add(Me.RadioButton55)
        Me.TabPage3.Controls.Add(Me.RadioButton56)
        Me.TabPage3.Controls.Add(Me.RadioButton57)
        Me.TabPage3.Controls.Add(Me.RadioButton58)
        Me.TabPage3.Controls.Add(Me.RadioButton59)
        Me.TabPage3.Controls.Add(Me.RadioButton60)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(220, 368)
        Me.TabPage3.TabIndex = 10
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'RadioButton41
        '
        Me.RadioButton41.Location = New System.Drawing.Point(6, 4)
        Me.RadioButton41.Name = "RadioButton41"
        Me.RadioButton41.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton41.TabIndex = 0
        '
        'RadioButton42
        '
        Me.RadioButton42.Location = New System.Drawing.Point(6, 22)
        Me.RadioButton42.Name = "RadioButton42"
        Me.RadioButton42.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton42.TabIndex = 1
        '
        'RadioButton43
        '
        Me.RadioButton43.Location = New System.Drawing.Point(6, 40)
        Me.RadioButton43.Name = "RadioButton43"
        Me.RadioButton43.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton43.TabIndex = 2
        '
        'RadioButton44
        '
        Me.RadioButton44.Location = New System.Drawing.Point(6, 58)
        Me.RadioButton44.Name = "RadioButton44"
        Me.RadioButton44.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton44.TabIndex = 3
        '
        'RadioButton45
        '
        Me.RadioButton45.Location = New System.Drawing.Point(6, 76)
        Me.RadioButton45.Name = "RadioButton45"
        Me.RadioButton45.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton45.TabIndex = 4
        '
        'RadioButton46
        '
        Me.RadioButton46.Location = New System.Drawing.Point(6, 94)
        Me.RadioButton46.Name = "RadioButton46"
        Me.RadioButton46.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton46.TabIndex = 5
        '
        'RadioButton47
        '
        Me.RadioButton47.Location = New System.Drawing.Point(6, 112)
        Me.RadioButton47.Name = "RadioButton47"
        Me.RadioButton47.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton47.TabIndex = 6
        '
        'RadioButton48
        '
        Me.RadioButton48.Location = New System.Drawing.Point(6, 130)
        Me.RadioButton48.Name = "RadioButton48"
        Me.RadioButton48.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton48.TabIndex = 7
        '
        'RadioButton49
        '
        Me.RadioButton49.Location = New System.Drawing.Point(6, 148)
        Me.RadioButton49.Name = "RadioButton49"
        Me.RadioButton49.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton49.TabIndex = 8
        '
        'RadioButton50
        '
        Me.RadioButton50.Location = New System.Drawing.Point(6, 166)
        Me.RadioButton50.Name = "RadioButton50"
        Me.RadioButton50.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton50.TabIndex = 9
        '
        'RadioButton51
        '
        Me.RadioButton51.Location = New System.Drawing.Point(6, 184)
        Me.RadioButton51.Name = "RadioButton51"
        Me.RadioButton51.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton51.TabIndex = 10
        '
        'RadioButton52
        '
        Me.RadioButton52.Location = New System.Drawing.Point(6, 202)
        Me.RadioButton52.Name = "RadioButton52"
        Me.RadioButton52.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton52.TabIndex = 11
        '
        'RadioButton53
        '
        Me.RadioButton53.Location = New System.Drawing.Point(6, 220)
        Me.RadioButton53.Name = "RadioButton53"
        Me.RadioButton53.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton53.TabIndex = 12
        '
        'RadioButton54
        '
        Me.RadioButton54.Location = New System.Drawing.Point(6, 238)
        Me.RadioButton54.Name = "RadioButton54"
        Me.RadioButton54.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton54.TabIndex = 13
        '
        'RadioButton55
        '
        Me.RadioButton55.Location = New System.Drawing.Point(6, 256)
        Me.RadioButton55.Name = "RadioButton55"
        Me.RadioButton55.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton55.TabIndex = 14
        '
        'RadioButton56
        '
        Me.RadioButton56.Location = New System.Drawing.Point(6, 274)
        Me.RadioButton56.Name = "RadioButton56"
        Me.RadioButton56.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton56.TabIndex = 15
        '
        'RadioButton57
        '
        Me.RadioButton57.Location = New System.Drawing.Point(6, 292)
        Me.RadioButton57.Name = "RadioButton57"
        Me.RadioButton57.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton57.TabIndex = 16
        '
        'RadioButton58
        '
        Me.RadioButton58.Location = New System.Drawing.Point(6, 310)
        Me.RadioButton58.Name = "RadioButton58"
        Me.RadioButton58.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton58.TabIndex = 17
        '
        'RadioButton59
        '
        Me.RadioButton59.Location = New System.Drawing.Point(6, 328)
        Me.RadioButton59.Name = "RadioButton59"
        Me.RadioButton59.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton59.TabIndex = 18
        '
        'RadioButton60
        '
        Me.RadioButton60.Location = New System.Drawing.Point(6, 346)
        Me.RadioButton60.Name = "RadioButton60"
        Me.RadioButton60.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton60.TabIndex = 19
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.RadioButton61)
        Me.TabPage4.Controls.Add(Me.RadioButton62)
        Me.TabPage4.Controls.Add(Me.RadioButton63)
        Me.TabPage4.Controls.Add(Me.RadioButton64)
        Me.TabPage4.Controls.Add(Me.RadioButton65)
        Me.TabPage4.Controls.Add(Me.RadioButton66)
        Me.TabPage4.Controls.Add(Me.RadioButton67)
        Me.TabPage4.Controls.Add(Me.RadioButton68)
        Me.TabPage4.Controls.Add(Me.RadioButton69)
        Me.TabPage4.Controls.Add(Me.RadioButton70)
        Me.TabPage4.Controls.Add(Me.RadioButton71)
        Me.TabPage4.Controls.Add(Me.RadioButton72)
        Me.TabPage4.Controls.Add(Me.RadioButton73)
        Me.TabPage4.Controls.Add(Me.RadioButton74)
        Me.TabPage4.Controls.Add(Me.RadioButton75)
        Me.TabPage4.Controls.Add(Me.RadioButton76)
        Me.TabPage4.Controls.Add(Me.RadioButton77)
        Me.TabPage4.Controls.Add(Me.RadioButton78)
        Me.TabPage4.Controls.Add(Me.RadioButton79)
        Me.TabPage4.Controls.Add(Me.RadioButton80)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(220, 368)
        Me.TabPage4.TabIndex = 11
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'RadioButton61
        '
        Me.RadioButton61.Location = New System.Drawing.Point(6, 4)
        Me.RadioButton61.Name = "RadioButton61"
        Me.RadioButton61.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton61.TabIndex = 0
        '
        'RadioButton62
        '
        Me.RadioButton62.Location = New System.Drawing.Point(6, 22)
        Me.RadioButton62.Name = "RadioButton62"
        Me.RadioButton62.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton62.TabIndex = 1
        '
        'RadioButton63
        '
        Me.RadioButton63.Location = New System.Drawing.Point(6, 40)
        Me.RadioButton63.Name = "RadioButton63"
        Me.RadioButton63.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton63.TabIndex = 2
        '
        'RadioButton64
        '
        Me.RadioButton64.Location = New System.Drawing.Point(6, 58)
        Me.RadioButton64.Name = "RadioButton64"
        Me.RadioButton64.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton64.TabIndex = 3
        '
        'RadioButton65
        '
        Me.RadioButton65.Location = New System.Drawing.Point(6, 76)
        Me.RadioButton65.Name = "RadioButton65"
        Me.RadioButton65.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton65.TabIndex = 4
        '
        'RadioButton66
        '
        Me.RadioButton66.Location = New System.Drawing.Point(6, 94)
        Me.RadioButton66.Name = "RadioButton66"
        Me.RadioButton66.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton66.TabIndex = 5
        '
        'RadioButton67
        '
        Me.RadioButton67.Location = New System.Drawing.Point(6, 112)
        Me.RadioButton67.Name = "RadioButton67"
        Me.RadioButton67.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton67.TabIndex = 6
        '
        'RadioButton68
        '
        Me.RadioButton68.Location = New System.Drawing.Point(6, 130)
        Me.RadioButton68.Name = "RadioButton68"
        Me.RadioButton68.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton68.TabIndex = 7
        '
        'RadioButton69
        '
        Me.RadioButton69.Location = New System.Drawing.Point(6, 148)
        Me.RadioButton69.Name = "RadioButton69"
        Me.RadioButton69.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton69.TabIndex = 8
        '
        'RadioButton70
        '
        Me.RadioButton70.Location = New System.Drawing.Point(6, 166)
        Me.RadioButton70.Name = "RadioButton70"
        Me.RadioButton70.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton70.TabIndex = 9
        '
        'RadioButton71
        '
        Me.RadioButton71.Location = New System.Drawing.Point(6, 184)
        Me.RadioButton71.Name = "RadioButton71"
        Me.RadioButton71.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton71.TabIndex = 10
        '
        'RadioButton72
        '
        Me.RadioButton72.Location = New System.Drawing.Point(6, 202)
        Me.RadioButton72.Name = "RadioButton72"
        Me.RadioButton72.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton72.TabIndex = 11
        '
        'RadioButton73
        '
        Me.RadioButton73.Location = New System.Drawing.Point(6, 220)
        Me.RadioButton73.Name = "RadioButton73"
        Me.RadioButton73.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton73.TabIndex = 12
        '
        'RadioButton74
        '
        Me.RadioButton74.Location = New System.Drawing.Point(6, 238)
        Me.RadioButton74.Name = "RadioButton74"
        Me.RadioButton74.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton74.TabIndex = 13
        '
        'RadioButton75
        '
        Me.RadioButton75.Location = New System.Drawing.Point(6, 256)
        Me.RadioButton75.Name = "RadioButton75"
        Me.RadioButton75.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton75.TabIndex = 14
        '
        'RadioButton76
        '
        Me.RadioButton76.Location = New System.Drawing.Point(6, 274)
        Me.RadioButton76.Name = "RadioButton76"
        Me.RadioButton76.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton76.TabIndex = 15
        '
        'RadioButton77
        '
        Me.RadioButton77.Location = New System.Drawing.Point(6, 292)
        Me.RadioButton77.Name = "RadioButton77"
        Me.RadioButton77.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton77.TabIndex = 16
        '
        'RadioButton78
        '
        Me.RadioButton78.Location = New System.Drawing.Point(6, 310)
        Me.RadioButton78.Name = "RadioButton78"
        Me.RadioButton78.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton78.TabIndex = 17
        '
        'RadioButton79
        '
        Me.RadioButton79.Location = New System.Drawing.Point(6, 328)
        Me.RadioButton79.Name = "RadioButton79"
        Me.RadioButton79.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton79.TabIndex = 18
        '
        'RadioButton80
        '
        Me.RadioButton80.Location = New System.Drawing.Point(6, 346)
        Me.RadioButton80.Name = "RadioButton80"
        Me.RadioButton80.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton80.TabIndex = 19
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.RadioButton81)
        Me.TabPage5.Controls.Add(Me.RadioButton82)
        Me.TabPage5.Controls.Add(Me.RadioButton83)
        Me.TabPage5.Controls.Add(Me.RadioButton84)
        Me.TabPage5.Controls.Add(Me.RadioButton85)
        Me.TabPage5.Controls.Add(Me.RadioButton86)
        Me.TabPage5.Controls.Add(Me.RadioButton87)
        Me.TabPage5.Controls.Add(Me.RadioButton88)
        Me.TabPage5.Controls.Add(Me.RadioButton89)
        Me.TabPage5.Controls.Add(Me.RadioButton90)
        Me.TabPage5.Controls.Add(Me.RadioButton91)
        Me.TabPage5.Controls.Add(Me.RadioButton92)
        Me.TabPage5.Controls.Add(Me.RadioButton93)
        Me.TabPage5.Controls.Add(Me.RadioButton94)
        Me.TabPage5.Controls.Add(Me.RadioButton95)
        Me.TabPage5.Controls.Add(Me.RadioButton96)
        Me.TabPage5.Controls.Add(Me.RadioButton97)
        Me.TabPage5.Controls.Add(Me.RadioButton98)
        Me.TabPage5.Controls.Add(Me.RadioButton99)
        Me.TabPage5.Controls.Add(Me.RadioButton100)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(220, 368)
        Me.TabPage5.TabIndex = 12
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'RadioButton81
        '
        Me.RadioButton81.Location = New System.Drawing.Point(6, 4)
        Me.RadioButton81.Name = "RadioButton81"
        Me.RadioButton81.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton81.TabIndex = 0
        '
        'RadioButton82
        '
        Me.RadioButton82.Location = New System.Drawing.Point(6, 22)
        Me.RadioButton82.Name = "RadioButton82"
        Me.RadioButton82.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton82.TabIndex = 1
        '
        'RadioButton83
        '
        Me.RadioButton83.Location = New System.Drawing.Point(6, 40)
        Me.RadioButton83.Name = "RadioButton83"
        Me.RadioButton83.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton83.TabIndex = 2
        '
        'RadioButton84
        '
        Me.RadioButton84.Location = New System.Drawing.Point(6, 58)
        Me.RadioButton84.Name = "RadioButton84"
        Me.RadioButton84.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton84.TabIndex = 3
        '
        'RadioButton85
        '
        Me.RadioButton85.Location = New System.Drawing.Point(6, 76)
        Me.RadioButton85.Name = "RadioButton85"
        Me.RadioButton85.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton85.TabIndex = 4
        '
        'RadioButton86
        '
        Me.RadioButton86.Location = New System.Drawing.Point(6, 94)
        Me.RadioButton86.Name = "RadioButton86"
        Me.RadioButton86.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton86.TabIndex = 5
        '
        'RadioButton87
        '
        Me.RadioButton87.Location = New System.Drawing.Point(6, 112)
        Me.RadioButton87.Name = "RadioButton87"
        Me.RadioButton87.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton87.TabIndex = 6
        '
        'RadioButton88
        '
        Me.RadioButton88.Location = New System.Drawing.Point(6, 130)
        Me.RadioButton88.Name = "RadioButton88"
        Me.RadioButton88.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton88.TabIndex = 7
        '
        'RadioButton89
        '
        Me.RadioButton89.Location = New System.Drawing.Point(6, 148)
        Me.RadioButton89.Name = "RadioButton89"
        Me.RadioButton89.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton89.TabIndex = 8
        '
        'RadioButton90
        '
        Me.RadioButton90.Location = New System.Drawing.Point(6, 166)
        Me.RadioButton90.Name = "RadioButton90"
        Me.RadioButton90.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton90.TabIndex = 9
        '
        'RadioButton91
        '
        Me.RadioButton91.Location = New System.Drawing.Point(6, 184)
        Me.RadioButton91.Name = "RadioButton91"
        Me.RadioButton91.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton91.TabIndex = 10
        '
        'RadioButton92
        '
        Me.RadioButton92.Location = New System.Drawing.Point(6, 202)
        Me.RadioButton92.Name = "RadioButton92"
        Me.RadioButton92.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton92.TabIndex = 11
        '
        'RadioButton93
        '
        Me.RadioButton93.Location = New System.Drawing.Point(6, 220)
        Me.RadioButton93.Name = "RadioButton93"
        Me.RadioButton93.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton93.TabIndex = 12
        '
        'RadioButton94
        '
        Me.RadioButton94.Location = New System.Drawing.Point(6, 238)
        Me.RadioButton94.Name = "RadioButton94"
        Me.RadioButton94.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton94.TabIndex = 13
        '
        'RadioButton95
        '
        Me.RadioButton95.Location = New System.Drawing.Point(6, 256)
        Me.RadioButton95.Name = "RadioButton95"
        Me.RadioButton95.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton95.TabIndex = 14
        '
        'RadioButton96
        '
        Me.RadioButton96.Location = New System.Drawing.Point(6, 274)
        Me.RadioButton96.Name = "RadioButton96"
        Me.RadioButton96.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton96.TabIndex = 15
        '
        'RadioButton97
        '
        Me.RadioButton97.Location = New System.Drawing.Point(6, 292)
        Me.RadioButton97.Name = "RadioButton97"
        Me.RadioButton97.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton97.TabIndex = 16
        '
        'RadioButton98
        '
        Me.RadioButton98.Location = New System.Drawing.Point(6, 310)
        Me.RadioButton98.Name = "RadioButton98"
        Me.RadioButton98.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton98.TabIndex = 17
        '
        'RadioButton99
        '
        Me.RadioButton99.Location = New System.Drawing.Point(6, 328)
        Me.RadioButton99.Name = "RadioButton99"
        Me.RadioButton99.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton99.TabIndex = 18
        '
        'RadioButton100
        '
        Me.RadioButton100.Location = New System.Drawing.Point(6, 346)
        Me.RadioButton100.Name = "RadioButton100"
        Me.RadioButton100.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton100.TabIndex = 19
        '
        'txtReplaceList
        '
        Me.txtReplaceList.AcceptsReturn = True
        Me.txtReplaceList.Multiline = True
        Me.txtReplaceList.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtReplaceList.WordWrap = False
        Me.txtReplaceList.Location = New System.Drawing.Point(244, 18)
        Me.txtReplaceList.Name = "txtReplaceList"
        Me.txtReplaceList.Size = New System.Drawing.Size(292, 300)
        Me.txtReplaceList.TabIndex = 13
        '
        'lblLabel3
        '
        Me.lblLabel3.AutoSize = True
        Me.lblLabel3.Location = New System.Drawing.Point(244, 329)
        Me.lblLabel3.Name = "lblLabel3"
        Me.lblLabel3.TabIndex = 14
        '
        'txtReplaceSeparator
        '
        Me.txtReplaceSeparator.Location = New System.Drawing.Point(340, 326)
        Me.txtReplaceSeparator.Name = "txtReplaceSeparator"
        Me.txtReplaceSeparator.Size = New System.Drawing.Size(30, 19)
        Me.txtReplaceSeparator.TabIndex = 15
        '
        'chkReplaceMetacharacterMulti
        '
        Me.chkReplaceMetacharacterMulti.AutoSize = True
        Me.chkReplaceMetacharacterMulti.Location = New System.Drawing.Point(244, 354)
        Me.chkReplaceMetacharacterMulti.Name = "chkReplaceMetacharacterMulti"
        Me.chkReplaceMetacharacterMulti.TabIndex = 16
        '
        'btnOrderList
        '
        Me.btnOrderList.Location = New System.Drawing.Point(244, 382)
        Me.btnOrderList.Name = "btnOrderList"
        Me.btnOrderList.Size = New System.Drawing.Size(140, 26)
        Me.btnOrderList.TabIndex = 17
        Me.btnOrderList.UseVisualStyleBackColor = True
        '
        'btnClearList
        '
        Me.btnClearList.Location = New System.Drawing.Point(396, 382)
        Me.btnClearList.Name = "btnClearList"
        Me.btnClearList.Size = New System.Drawing.Size(140, 26)
        Me.btnClearList.TabIndex = 18
        Me.btnClearList.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkSplitString)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 580)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(130, 64)
        Me.GroupBox1.TabIndex = 19
        Me.GroupBox1.TabStop = False
        '
        'chkSplitString
        '
        Me.chkSplitString.AutoSize = True
        Me.chkSplitString.Location = New System.Drawing.Point(10, 28)
        Me.chkSplitString.Name = "chkSplitString"
        Me.chkSplitString.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chkRemoveHeadSpace)
        Me.GroupBox2.Controls.Add(Me.chkRemoveHeadSpace2)
        Me.GroupBox2.Location = New System.Drawing.Point(146, 580)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(130, 64)
        Me.GroupBox2.TabIndex = 20
        Me.GroupBox2.TabStop = False
        '
        'chkRemoveHeadSpace
        '
        Me.chkRemoveHeadSpace.AutoSize = True
        Me.chkRemoveHeadSpace.Location = New System.Drawing.Point(10, 18)
        Me.chkRemoveHeadSpace.Name = "chkRemoveHeadSpace"
        Me.chkRemoveHeadSpace.TabIndex = 0
        '
        'chkRemoveHeadSpace2
        '
        Me.chkRemoveHeadSpace2.AutoSize = True
        Me.chkRemoveHeadSpace2.Location = New System.Drawing.Point(10, 40)
        Me.chkRemoveHeadSpace2.Name = "chkRemoveHeadSpace2"
        Me.chkRemoveHeadSpace2.TabIndex = 1
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.chkRemoveSpace)
        Me.GroupBox3.Controls.Add(Me.chkRemoveSpace2)
        Me.GroupBox3.Location = New System.Drawing.Point(284, 580)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(130, 64)
        Me.GroupBox3.TabIndex = 21
        Me.GroupBox3.TabStop = False
        '
        'chkRemoveSpace
        '
        Me.chkRemoveSpace.AutoSize = True
        Me.chkRemoveSpace.Location = New System.Drawing.Point(10, 18)
        Me.chkRemoveSpace.Name = "chkRemoveSpace"
        Me.chkRemoveSpace.TabIndex = 0
        '
        'chkRemoveSpace2
        '
        Me.chkRemoveSpace2.AutoSize = True
        Me.chkRemoveSpace2.Location = New System.Drawing.Point(10, 40)
        Me.chkRemoveSpace2.Name = "chkRemoveSpace2"
        Me.chkRemoveSpace2.TabIndex = 1
        '
        'btnClipboard
        '
        Me.btnClipboard.Location = New System.Drawing.Point(422, 584)
        Me.btnClipboard.Name = "btnClipboard"
        Me.btnClipboard.Size = New System.Drawing.Size(130, 26)
        Me.btnClipboard.TabIndex = 22
        Me.btnClipboard.UseVisualStyleBackColor = True
        '
        'btnStart
        '
        Me.btnStart.Location = New System.Drawing.Point(422, 616)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(62, 28)
        Me.btnStart.TabIndex = 23
        Me.btnStart.UseVisualStyleBackColor = True
        '
        'btnEnd
        '
        Me.btnEnd.Location = New System.Drawing.Point(490, 616)
        Me.btnEnd.Name = "btnEnd"
        Me.btnEnd.Size = New System.Drawing.Size(62, 28)
        Me.btnEnd.TabIndex = 24
        Me.btnEnd.UseVisualStyleBackColor = True
        '
        'FrmMain
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(560, 652)
        Me.Controls.Add(Me.btnEnd)
        Me.Controls.Add(Me.btnStart)
        Me.Controls.Add(Me.btnClipboard)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.boxList)
        Me.Controls.Add(Me.lblNewFilename)
        Me.Controls.Add(Me.lblLabel2)
        Me.Controls.Add(Me.lblOrgFilename)
        Me.Controls.Add(Me.lblLabel1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = Global.WindowsApplication1.My.Resources.Resources.multireplaceMulti
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "FrmMain"
        Me.Text = "MultiReplace"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.boxList.ResumeLayout(False)
        Me.boxList.PerformLayout()
        Me.tabList.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SaveSettingSToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadSettingLToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RadioButton81 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton82 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton83 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton84 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton85 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton86 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton87 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton88 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton89 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton90 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton91 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton92 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton93 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton94 As System.Windows.Forms.RadioButton


    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblLabel1 As System.Windows.Forms.Label
    Friend WithEvents lblOrgFilename As System.Windows.Forms.Label
    Friend WithEvents lblLabel2 As System.Windows.Forms.Label
    Friend WithEvents lblNewFilename As System.Windows.Forms.Label
    Friend WithEvents boxList As System.Windows.Forms.GroupBox
    Friend WithEvents btnClearList As System.Windows.Forms.Button
    Friend WithEvents btnOrderList As System.Windows.Forms.Button
    Friend WithEvents txtReplaceSeparator As System.Windows.Forms.TextBox
    Friend WithEvents lblLabel3 As System.Windows.Forms.Label
    Friend WithEvents chkReplaceMetacharacterMulti As System.Windows.Forms.CheckBox
    Friend WithEvents txtReplaceList As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkSplitString As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents chkRemoveHeadSpace2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkRemoveHeadSpace As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents chkRemoveSpace2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkRemoveSpace As System.Windows.Forms.CheckBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents OptionOToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewFileNameNToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabNameTToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InitializeIToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpHToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpHToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VersionVToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tabList As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents RadioButton19 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton18 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton17 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton16 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton15 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton14 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton13 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton12 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton11 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton10 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents RadioButton20 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton40 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton39 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton38 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton37 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton36 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton35 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton34 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton33 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton32 As System.Windows.Forms.RadioButton
End Class
