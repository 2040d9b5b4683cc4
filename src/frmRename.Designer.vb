<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRename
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRename))
        Me.btnClose = New System.Windows.Forms.Button()
        Me.rbnAddString = New System.Windows.Forms.RadioButton()
        Me.rbnAddFolder = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtAddFolder = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtAddString = New System.Windows.Forms.TextBox()
        Me.optAddTail = New System.Windows.Forms.RadioButton()
        Me.optAddHead = New System.Windows.Forms.RadioButton()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Location = New System.Drawing.Point(240, 247)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(62, 23)
        Me.btnClose.TabIndex = 3
        Me.btnClose.Text = "完了"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'rbnAddString
        '
        Me.rbnAddString.AutoSize = True
        Me.rbnAddString.Checked = True
        Me.rbnAddString.Location = New System.Drawing.Point(12, 8)
        Me.rbnAddString.Name = "rbnAddString"
        Me.rbnAddString.Size = New System.Drawing.Size(162, 16)
        Me.rbnAddString.TabIndex = 4
        Me.rbnAddString.TabStop = True
        Me.rbnAddString.Text = "Add string to original name"
        Me.rbnAddString.UseVisualStyleBackColor = True
        '
        'rbnAddFolder
        '
        Me.rbnAddFolder.AutoSize = True
        Me.rbnAddFolder.Location = New System.Drawing.Point(12, 150)
        Me.rbnAddFolder.Name = "rbnAddFolder"
        Me.rbnAddFolder.Size = New System.Drawing.Size(112, 16)
        Me.rbnAddFolder.TabIndex = 5
        Me.rbnAddFolder.Text = "Save in subfolder"
        Me.rbnAddFolder.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtAddFolder)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Location = New System.Drawing.Point(39, 172)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(263, 69)
        Me.GroupBox2.TabIndex = 9
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Subfolder name"
        '
        'txtAddFolder
        '
        Me.txtAddFolder.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAddFolder.Location = New System.Drawing.Point(18, 35)
        Me.txtAddFolder.Name = "txtAddFolder"
        Me.txtAddFolder.Size = New System.Drawing.Size(235, 19)
        Me.txtAddFolder.TabIndex = 10
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(191, 12)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = """(done)"" will be used when no input."
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtAddString)
        Me.GroupBox1.Controls.Add(Me.optAddTail)
        Me.GroupBox1.Controls.Add(Me.optAddHead)
        Me.GroupBox1.Location = New System.Drawing.Point(39, 30)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(263, 114)
        Me.GroupBox1.TabIndex = 14
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Additional string"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(191, 12)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = """(done)"" will be used when no input."
        '
        'txtAddString
        '
        Me.txtAddString.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAddString.Location = New System.Drawing.Point(18, 37)
        Me.txtAddString.Name = "txtAddString"
        Me.txtAddString.Size = New System.Drawing.Size(235, 19)
        Me.txtAddString.TabIndex = 16
        '
        'optAddTail
        '
        Me.optAddTail.AutoSize = True
        Me.optAddTail.Checked = True
        Me.optAddTail.Location = New System.Drawing.Point(27, 88)
        Me.optAddTail.Name = "optAddTail"
        Me.optAddTail.Size = New System.Drawing.Size(99, 16)
        Me.optAddTail.TabIndex = 15
        Me.optAddTail.TabStop = True
        Me.optAddTail.Text = "Add to the end"
        Me.optAddTail.UseVisualStyleBackColor = True
        '
        'optAddHead
        '
        Me.optAddHead.AutoSize = True
        Me.optAddHead.Location = New System.Drawing.Point(27, 66)
        Me.optAddHead.Name = "optAddHead"
        Me.optAddHead.Size = New System.Drawing.Size(97, 16)
        Me.optAddHead.TabIndex = 14
        Me.optAddHead.Text = "Add to the top"
        Me.optAddHead.UseVisualStyleBackColor = True
        '
        'frmRename
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(310, 274)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.rbnAddFolder)
        Me.Controls.Add(Me.rbnAddString)
        Me.Controls.Add(Me.btnClose)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRename"
        Me.ShowInTaskbar = False
        Me.Text = "new file name"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    ''' <summary>
    ''' The form has no control box, so btnClose is the only way to leave it.
    ''' </summary>
    Friend WithEvents btnClose As System.Windows.Forms.Button
    ''' <summary>
    ''' Starts checked, so the string group is enabled and the folder group disabled on first load.
    ''' </summary>
    Friend WithEvents rbnAddString As System.Windows.Forms.RadioButton
    Friend WithEvents rbnAddFolder As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtAddFolder As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtAddString As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Starts checked, so the string goes before the extension unless "Add to the top" is chosen.
    ''' </summary>
    Friend WithEvents optAddTail As System.Windows.Forms.RadioButton
    Friend WithEvents optAddHead As System.Windows.Forms.RadioButton
End Class
