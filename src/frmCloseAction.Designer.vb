<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCloseAction
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCloseAction))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.picImage = New System.Windows.Forms.PictureBox()
        Me.rbExit = New System.Windows.Forms.RadioButton()
        Me.rbMinimize = New System.Windows.Forms.RadioButton()
        Me.cbDontAskMe = New System.Windows.Forms.CheckBox()
        Me.btnCancel = New YouTubeMusicConverter.UC_Button()
        Me.btnOK = New YouTubeMusicConverter.UC_Button()
        Me.cmWindow = New YouTubeMusicConverter.commWindow()
        Me.timerOpacity = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        CType(Me.picImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.Panel1.Controls.Add(Me.picImage)
        Me.Panel1.Controls.Add(Me.rbExit)
        Me.Panel1.Controls.Add(Me.rbMinimize)
        Me.Panel1.Location = New System.Drawing.Point(16, 53)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(390, 94)
        Me.Panel1.TabIndex = 0
        '
        'picImage
        '
        Me.picImage.Image = Global.YouTubeMusicConverter.My.Resources.Resources.MsgQuestion
        Me.picImage.Location = New System.Drawing.Point(9, 15)
        Me.picImage.Name = "picImage"
        Me.picImage.Size = New System.Drawing.Size(48, 48)
        Me.picImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picImage.TabIndex = 19
        Me.picImage.TabStop = False
        '
        'rbExit
        '
        Me.rbExit.AutoSize = True
        Me.rbExit.BackColor = System.Drawing.Color.Transparent
        Me.rbExit.Location = New System.Drawing.Point(89, 46)
        Me.rbExit.Name = "rbExit"
        Me.rbExit.Size = New System.Drawing.Size(86, 17)
        Me.rbExit.TabIndex = 18
        Me.rbExit.Text = "Exit program"
        Me.rbExit.UseVisualStyleBackColor = False
        '
        'rbMinimize
        '
        Me.rbMinimize.AutoSize = True
        Me.rbMinimize.BackColor = System.Drawing.Color.Transparent
        Me.rbMinimize.Checked = True
        Me.rbMinimize.Location = New System.Drawing.Point(89, 23)
        Me.rbMinimize.Name = "rbMinimize"
        Me.rbMinimize.Size = New System.Drawing.Size(137, 17)
        Me.rbMinimize.TabIndex = 17
        Me.rbMinimize.TabStop = True
        Me.rbMinimize.Text = "Minimize to system tray"
        Me.rbMinimize.UseVisualStyleBackColor = False
        '
        'cbDontAskMe
        '
        Me.cbDontAskMe.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbDontAskMe.AutoEllipsis = True
        Me.cbDontAskMe.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.cbDontAskMe.Location = New System.Drawing.Point(18, 171)
        Me.cbDontAskMe.Name = "cbDontAskMe"
        Me.cbDontAskMe.Size = New System.Drawing.Size(132, 17)
        Me.cbDontAskMe.TabIndex = 128
        Me.cbDontAskMe.Text = "Don't ask me again"
        Me.cbDontAskMe.UseVisualStyleBackColor = False
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.btnCancel.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.btnCancel.Location = New System.Drawing.Point(325, 169)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(83, 26)
        Me.btnCancel.TabIndex = 130
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.Title = "Cancel"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.btnOK.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.btnOK.Location = New System.Drawing.Point(249, 169)
        Me.btnOK.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(70, 26)
        Me.btnOK.TabIndex = 129
        Me.btnOK.Text = "OK"
        Me.btnOK.Title = "OK"
        '
        'cmWindow
        '
        Me.cmWindow.BackColor = System.Drawing.Color.Transparent
        Me.cmWindow.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmWindow.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.cmWindow.form = Me
        Me.cmWindow.Location = New System.Drawing.Point(0, 0)
        Me.cmWindow.Name = "cmWindow"
        Me.cmWindow.Sizable = False
        Me.cmWindow.Size = New System.Drawing.Size(421, 209)
        Me.cmWindow.TabIndex = 50
        Me.cmWindow.Text = "Close Button Action"
        Me.cmWindow.Title = "Close Button Action"
        '
        'timerOpacity
        '
        Me.timerOpacity.Interval = 10
        '
        'frmCloseAction
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(12, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(421, 209)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.cbDontAskMe)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.cmWindow)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCloseAction"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Close Button Action"
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(12, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.picImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cmWindow As YouTubeMusicConverter.commWindow
    Friend WithEvents rbExit As System.Windows.Forms.RadioButton
    Friend WithEvents rbMinimize As System.Windows.Forms.RadioButton
    Friend WithEvents cbDontAskMe As System.Windows.Forms.CheckBox
    Friend WithEvents btnCancel As YouTubeMusicConverter.UC_Button
    Friend WithEvents btnOK As YouTubeMusicConverter.UC_Button
    Friend WithEvents picImage As System.Windows.Forms.PictureBox
    Friend WithEvents timerOpacity As System.Windows.Forms.Timer
End Class
