<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReg
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReg))
        Me.pMain = New System.Windows.Forms.Panel()
        Me.GroupBoxBenefits = New System.Windows.Forms.GroupBox()
        Me.lblBenefits4 = New System.Windows.Forms.Label()
        Me.lblBenefits3 = New System.Windows.Forms.Label()
        Me.lblBenefits2 = New System.Windows.Forms.Label()
        Me.lblBenefits1 = New System.Windows.Forms.Label()
        Me.gUnregistred = New System.Windows.Forms.GroupBox()
        Me.picLoading = New System.Windows.Forms.PictureBox()
        Me.lblEmail = New System.Windows.Forms.Label()
        Me.txtEmailAddress = New System.Windows.Forms.TextBox()
        Me.txtLicenseCode = New System.Windows.Forms.TextBox()
        Me.lblCode = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.gRegistred = New System.Windows.Forms.GroupBox()
        Me.lblRegInfo = New System.Windows.Forms.Label()
        Me.llChangecode = New System.Windows.Forms.LinkLabel()
        Me.timerOpacity = New System.Windows.Forms.Timer(Me.components)
        Me.btnOrderNow = New YouTubeMusicConverter.UC_Button()
        Me.btnReg = New YouTubeMusicConverter.UC_Button()
        Me.btnEvaluate = New YouTubeMusicConverter.UC_Button()
        Me.cmWindow = New YouTubeMusicConverter.commWindow()
        Me.pMain.SuspendLayout()
        Me.GroupBoxBenefits.SuspendLayout()
        Me.gUnregistred.SuspendLayout()
        CType(Me.picLoading, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gRegistred.SuspendLayout()
        Me.SuspendLayout()
        '
        'pMain
        '
        Me.pMain.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.pMain.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.pMain.Controls.Add(Me.GroupBoxBenefits)
        Me.pMain.Controls.Add(Me.gUnregistred)
        Me.pMain.Controls.Add(Me.PictureBox1)
        Me.pMain.Controls.Add(Me.gRegistred)
        Me.pMain.Location = New System.Drawing.Point(14, 47)
        Me.pMain.Name = "pMain"
        Me.pMain.Size = New System.Drawing.Size(492, 248)
        Me.pMain.TabIndex = 66
        '
        'GroupBoxBenefits
        '
        Me.GroupBoxBenefits.Controls.Add(Me.lblBenefits4)
        Me.GroupBoxBenefits.Controls.Add(Me.lblBenefits3)
        Me.GroupBoxBenefits.Controls.Add(Me.lblBenefits2)
        Me.GroupBoxBenefits.Controls.Add(Me.lblBenefits1)
        Me.GroupBoxBenefits.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxBenefits.Location = New System.Drawing.Point(44, 13)
        Me.GroupBoxBenefits.Name = "GroupBoxBenefits"
        Me.GroupBoxBenefits.Size = New System.Drawing.Size(440, 105)
        Me.GroupBoxBenefits.TabIndex = 44
        Me.GroupBoxBenefits.TabStop = False
        Me.GroupBoxBenefits.Text = "Purchase now and get these benefits:"
        '
        'lblBenefits4
        '
        Me.lblBenefits4.AutoSize = True
        Me.lblBenefits4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBenefits4.Location = New System.Drawing.Point(19, 79)
        Me.lblBenefits4.Name = "lblBenefits4"
        Me.lblBenefits4.Size = New System.Drawing.Size(210, 13)
        Me.lblBenefits4.TabIndex = 3
        Me.lblBenefits4.Text = "4, Free lifetime technical support by email."
        '
        'lblBenefits3
        '
        Me.lblBenefits3.AutoSize = True
        Me.lblBenefits3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBenefits3.Location = New System.Drawing.Point(19, 59)
        Me.lblBenefits3.Name = "lblBenefits3"
        Me.lblBenefits3.Size = New System.Drawing.Size(234, 13)
        Me.lblBenefits3.TabIndex = 2
        Me.lblBenefits3.Text = "3, Free updates within the same major version."
        '
        'lblBenefits2
        '
        Me.lblBenefits2.AutoSize = True
        Me.lblBenefits2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBenefits2.Location = New System.Drawing.Point(19, 39)
        Me.lblBenefits2.Name = "lblBenefits2"
        Me.lblBenefits2.Size = New System.Drawing.Size(221, 13)
        Me.lblBenefits2.TabIndex = 1
        Me.lblBenefits2.Text = "2, All trial version limitations will be removed."
        '
        'lblBenefits1
        '
        Me.lblBenefits1.AutoSize = True
        Me.lblBenefits1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBenefits1.Location = New System.Drawing.Point(19, 19)
        Me.lblBenefits1.Name = "lblBenefits1"
        Me.lblBenefits1.Size = New System.Drawing.Size(196, 13)
        Me.lblBenefits1.TabIndex = 0
        Me.lblBenefits1.Text = "1, You will not see any more reminders."
        '
        'gUnregistred
        '
        Me.gUnregistred.Controls.Add(Me.picLoading)
        Me.gUnregistred.Controls.Add(Me.lblEmail)
        Me.gUnregistred.Controls.Add(Me.txtEmailAddress)
        Me.gUnregistred.Controls.Add(Me.txtLicenseCode)
        Me.gUnregistred.Controls.Add(Me.lblCode)
        Me.gUnregistred.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gUnregistred.Location = New System.Drawing.Point(14, 252)
        Me.gUnregistred.Name = "gUnregistred"
        Me.gUnregistred.Size = New System.Drawing.Size(467, 104)
        Me.gUnregistred.TabIndex = 68
        Me.gUnregistred.TabStop = False
        Me.gUnregistred.Text = "Note: E-mail address is case-sensitive."
        '
        'picLoading
        '
        Me.picLoading.Image = My.Resources.Resources.loading_041
        Me.picLoading.Location = New System.Drawing.Point(440, 36)
        Me.picLoading.Name = "picLoading"
        Me.picLoading.Size = New System.Drawing.Size(16, 16)
        Me.picLoading.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picLoading.TabIndex = 5
        Me.picLoading.TabStop = False
        Me.picLoading.Visible = False
        '
        'lblEmail
        '
        Me.lblEmail.AutoEllipsis = True
        Me.lblEmail.AutoSize = True
        Me.lblEmail.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmail.Location = New System.Drawing.Point(20, 40)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(77, 13)
        Me.lblEmail.TabIndex = 0
        Me.lblEmail.Text = "Email Address:"
        '
        'txtEmailAddress
        '
        Me.txtEmailAddress.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmailAddress.Location = New System.Drawing.Point(132, 36)
        Me.txtEmailAddress.Name = "txtEmailAddress"
        Me.txtEmailAddress.Size = New System.Drawing.Size(302, 21)
        Me.txtEmailAddress.TabIndex = 2
        '
        'txtLicenseCode
        '
        Me.txtLicenseCode.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLicenseCode.Location = New System.Drawing.Point(132, 65)
        Me.txtLicenseCode.Name = "txtLicenseCode"
        Me.txtLicenseCode.Size = New System.Drawing.Size(302, 21)
        Me.txtLicenseCode.TabIndex = 3
        '
        'lblCode
        '
        Me.lblCode.AutoEllipsis = True
        Me.lblCode.AutoSize = True
        Me.lblCode.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCode.Location = New System.Drawing.Point(20, 69)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(74, 13)
        Me.lblCode.TabIndex = 1
        Me.lblCode.Text = "License Code:"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.register
        Me.PictureBox1.Location = New System.Drawing.Point(8, 16)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 16
        Me.PictureBox1.TabStop = False
        '
        'gRegistred
        '
        Me.gRegistred.Controls.Add(Me.lblRegInfo)
        Me.gRegistred.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gRegistred.Location = New System.Drawing.Point(17, 129)
        Me.gRegistred.Name = "gRegistred"
        Me.gRegistred.Size = New System.Drawing.Size(467, 104)
        Me.gRegistred.TabIndex = 13
        Me.gRegistred.TabStop = False
        Me.gRegistred.Text = "Thank you for your register"
        '
        'lblRegInfo
        '
        Me.lblRegInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRegInfo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblRegInfo.Location = New System.Drawing.Point(3, 17)
        Me.lblRegInfo.Name = "lblRegInfo"
        Me.lblRegInfo.Size = New System.Drawing.Size(461, 84)
        Me.lblRegInfo.TabIndex = 5
        Me.lblRegInfo.Text = "Registred for support@vendor.example"
        Me.lblRegInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'llChangecode
        '
        Me.llChangecode.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.llChangecode.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.llChangecode.AutoSize = True
        Me.llChangecode.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.llChangecode.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.llChangecode.Location = New System.Drawing.Point(19, 319)
        Me.llChangecode.Name = "llChangecode"
        Me.llChangecode.Size = New System.Drawing.Size(79, 13)
        Me.llChangecode.TabIndex = 15
        Me.llChangecode.TabStop = True
        Me.llChangecode.Text = "Change license"
        '
        'timerOpacity
        '
        Me.timerOpacity.Interval = 10
        '
        'btnOrderNow
        '
        Me.btnOrderNow.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.btnOrderNow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOrderNow.Location = New System.Drawing.Point(316, 316)
        Me.btnOrderNow.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnOrderNow.Name = "btnOrderNow"
        Me.btnOrderNow.Size = New System.Drawing.Size(114, 26)
        Me.btnOrderNow.TabIndex = 72
        Me.btnOrderNow.Text = "Order Now"
        Me.btnOrderNow.Title = "Order Now"
        '
        'btnReg
        '
        Me.btnReg.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnReg.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.btnReg.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.btnReg.Location = New System.Drawing.Point(217, 316)
        Me.btnReg.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnReg.Name = "btnReg"
        Me.btnReg.Size = New System.Drawing.Size(95, 26)
        Me.btnReg.TabIndex = 71
        Me.btnReg.Text = "Register"
        Me.btnReg.Title = "Register"
        '
        'btnEvaluate
        '
        Me.btnEvaluate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEvaluate.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.btnEvaluate.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.btnEvaluate.Location = New System.Drawing.Point(432, 316)
        Me.btnEvaluate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnEvaluate.Name = "btnEvaluate"
        Me.btnEvaluate.Size = New System.Drawing.Size(74, 26)
        Me.btnEvaluate.TabIndex = 71
        Me.btnEvaluate.Text = "Later"
        Me.btnEvaluate.Title = "Later"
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
        Me.cmWindow.Size = New System.Drawing.Size(520, 356)
        Me.cmWindow.TabIndex = 0
        Me.cmWindow.Text = "Register"
        Me.cmWindow.Title = "Register"
        '
        'frmReg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(12, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(520, 356)
        Me.Controls.Add(Me.btnOrderNow)
        Me.Controls.Add(Me.btnReg)
        Me.Controls.Add(Me.llChangecode)
        Me.Controls.Add(Me.btnEvaluate)
        Me.Controls.Add(Me.pMain)
        Me.Controls.Add(Me.cmWindow)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmReg"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmUnregNote"
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(12, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.pMain.ResumeLayout(False)
        Me.pMain.PerformLayout()
        Me.GroupBoxBenefits.ResumeLayout(False)
        Me.GroupBoxBenefits.PerformLayout()
        Me.gUnregistred.ResumeLayout(False)
        Me.gUnregistred.PerformLayout()
        CType(Me.picLoading, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gRegistred.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmWindow As commWindow
    Friend WithEvents pMain As System.Windows.Forms.Panel
    Friend WithEvents btnEvaluate As UC_Button
    Friend WithEvents btnReg As UC_Button
    Friend WithEvents llChangecode As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents gRegistred As System.Windows.Forms.GroupBox
    Friend WithEvents lblRegInfo As System.Windows.Forms.Label
    Friend WithEvents gUnregistred As System.Windows.Forms.GroupBox
    Friend WithEvents picLoading As System.Windows.Forms.PictureBox
    Friend WithEvents lblEmail As System.Windows.Forms.Label
    Friend WithEvents txtEmailAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtLicenseCode As System.Windows.Forms.TextBox
    Friend WithEvents lblCode As System.Windows.Forms.Label
    Friend WithEvents GroupBoxBenefits As System.Windows.Forms.GroupBox
    Friend WithEvents lblBenefits4 As System.Windows.Forms.Label
    Friend WithEvents lblBenefits3 As System.Windows.Forms.Label
    Friend WithEvents lblBenefits2 As System.Windows.Forms.Label
    Friend WithEvents lblBenefits1 As System.Windows.Forms.Label
    Friend WithEvents timerOpacity As System.Windows.Forms.Timer
    Friend WithEvents btnOrderNow As UC_Button
End Class
