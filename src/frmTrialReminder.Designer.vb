<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTrialReminder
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTrialReminder))
        Me.cmWindow = New commWindow
        Me.btnReg = New UC_Button
        Me.btnOrder = New UC_Button
        Me.btnLater = New UC_Button
        Me.GroupBoxLimitations = New System.Windows.Forms.GroupBox
        Me.lblLimitations2 = New System.Windows.Forms.Label
        Me.lblLimitations3 = New System.Windows.Forms.Label
        Me.lblLimitations1 = New System.Windows.Forms.Label
        Me.GroupBoxBenefits = New System.Windows.Forms.GroupBox
        Me.lblBenefits5 = New System.Windows.Forms.Label
        Me.lblBenefits4 = New System.Windows.Forms.Label
        Me.lblBenefits3 = New System.Windows.Forms.Label
        Me.lblBenefits2 = New System.Windows.Forms.Label
        Me.lblBenefits1 = New System.Windows.Forms.Label
        Me.llsupportEmail = New System.Windows.Forms.LinkLabel
        Me.lblTechnicalSupport = New System.Windows.Forms.Label
        Me.timerOpacity = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBoxLimitations.SuspendLayout()
        Me.GroupBoxBenefits.SuspendLayout()
        Me.SuspendLayout()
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
        Me.cmWindow.Size = New System.Drawing.Size(522, 395)
        Me.cmWindow.TabIndex = 0
        Me.cmWindow.Text = "Trial copy reminder"
        Me.cmWindow.Title = "Trial copy reminder"
        '
        'btnReg
        '
        Me.btnReg.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnReg.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.btnReg.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.btnReg.Location = New System.Drawing.Point(218, 353)
        Me.btnReg.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnReg.Name = "btnReg"
        Me.btnReg.Size = New System.Drawing.Size(95, 26)
        Me.btnReg.TabIndex = 74
        Me.btnReg.Text = "Register"
        Me.btnReg.Title = "Register"
        '
        'btnOrder
        '
        Me.btnOrder.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOrder.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.btnOrder.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.btnOrder.Location = New System.Drawing.Point(318, 353)
        Me.btnOrder.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnOrder.Name = "btnOrder"
        Me.btnOrder.Size = New System.Drawing.Size(114, 26)
        Me.btnOrder.TabIndex = 72
        Me.btnOrder.Text = "Order Now"
        Me.btnOrder.Title = "Order Now"
        '
        'btnLater
        '
        Me.btnLater.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLater.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.btnLater.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.btnLater.Location = New System.Drawing.Point(433, 353)
        Me.btnLater.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnLater.Name = "btnLater"
        Me.btnLater.Size = New System.Drawing.Size(74, 26)
        Me.btnLater.TabIndex = 73
        Me.btnLater.Text = "Later"
        Me.btnLater.Title = "Later"
        '
        'GroupBoxLimitations
        '
        Me.GroupBoxLimitations.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.GroupBoxLimitations.Controls.Add(Me.lblLimitations2)
        Me.GroupBoxLimitations.Controls.Add(Me.lblLimitations3)
        Me.GroupBoxLimitations.Controls.Add(Me.lblLimitations1)
        Me.GroupBoxLimitations.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxLimitations.Location = New System.Drawing.Point(21, 54)
        Me.GroupBoxLimitations.Name = "GroupBoxLimitations"
        Me.GroupBoxLimitations.Size = New System.Drawing.Size(476, 98)
        Me.GroupBoxLimitations.TabIndex = 133
        Me.GroupBoxLimitations.TabStop = False
        Me.GroupBoxLimitations.Text = "Trial version limitations"
        '
        'lblLimitations2
        '
        Me.lblLimitations2.AutoSize = True
        Me.lblLimitations2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLimitations2.Location = New System.Drawing.Point(18, 48)
        Me.lblLimitations2.Name = "lblLimitations2"
        Me.lblLimitations2.Size = New System.Drawing.Size(269, 13)
        Me.lblLimitations2.TabIndex = 2
        Me.lblLimitations2.Text = "2, Output music will be limited to 30% with trial version"
        '
        'lblLimitations3
        '
        Me.lblLimitations3.AutoSize = True
        Me.lblLimitations3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLimitations3.Location = New System.Drawing.Point(18, 70)
        Me.lblLimitations3.Name = "lblLimitations3"
        Me.lblLimitations3.Size = New System.Drawing.Size(256, 13)
        Me.lblLimitations3.TabIndex = 1
        Me.lblLimitations3.Text = "3, Pop up trial version reminder and wait 5 seconds."
        '
        'lblLimitations1
        '
        Me.lblLimitations1.AutoSize = True
        Me.lblLimitations1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLimitations1.Location = New System.Drawing.Point(18, 26)
        Me.lblLimitations1.Name = "lblLimitations1"
        Me.lblLimitations1.Size = New System.Drawing.Size(308, 13)
        Me.lblLimitations1.TabIndex = 0
        Me.lblLimitations1.Text = "1, You can download only one piece of music at the same time."
        '
        'GroupBoxBenefits
        '
        Me.GroupBoxBenefits.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.GroupBoxBenefits.Controls.Add(Me.lblBenefits5)
        Me.GroupBoxBenefits.Controls.Add(Me.lblBenefits4)
        Me.GroupBoxBenefits.Controls.Add(Me.lblBenefits3)
        Me.GroupBoxBenefits.Controls.Add(Me.lblBenefits2)
        Me.GroupBoxBenefits.Controls.Add(Me.lblBenefits1)
        Me.GroupBoxBenefits.Controls.Add(Me.llsupportEmail)
        Me.GroupBoxBenefits.Controls.Add(Me.lblTechnicalSupport)
        Me.GroupBoxBenefits.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxBenefits.Location = New System.Drawing.Point(21, 158)
        Me.GroupBoxBenefits.Name = "GroupBoxBenefits"
        Me.GroupBoxBenefits.Size = New System.Drawing.Size(476, 175)
        Me.GroupBoxBenefits.TabIndex = 132
        Me.GroupBoxBenefits.TabStop = False
        Me.GroupBoxBenefits.Text = "Purchase now and get these benefits:"
        '
        'lblBenefits5
        '
        Me.lblBenefits5.AutoSize = True
        Me.lblBenefits5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBenefits5.Location = New System.Drawing.Point(20, 121)
        Me.lblBenefits5.Name = "lblBenefits5"
        Me.lblBenefits5.Size = New System.Drawing.Size(171, 13)
        Me.lblBenefits5.TabIndex = 9
        Me.lblBenefits5.Text = "5, 30-day money back guarantee."
        '
        'lblBenefits4
        '
        Me.lblBenefits4.AutoSize = True
        Me.lblBenefits4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBenefits4.Location = New System.Drawing.Point(20, 97)
        Me.lblBenefits4.Name = "lblBenefits4"
        Me.lblBenefits4.Size = New System.Drawing.Size(210, 13)
        Me.lblBenefits4.TabIndex = 3
        Me.lblBenefits4.Text = "4, Free lifetime technical support by email."
        '
        'lblBenefits3
        '
        Me.lblBenefits3.AutoSize = True
        Me.lblBenefits3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBenefits3.Location = New System.Drawing.Point(20, 73)
        Me.lblBenefits3.Name = "lblBenefits3"
        Me.lblBenefits3.Size = New System.Drawing.Size(234, 13)
        Me.lblBenefits3.TabIndex = 2
        Me.lblBenefits3.Text = "3, Free updates within the same major version."
        '
        'lblBenefits2
        '
        Me.lblBenefits2.AutoSize = True
        Me.lblBenefits2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBenefits2.Location = New System.Drawing.Point(20, 49)
        Me.lblBenefits2.Name = "lblBenefits2"
        Me.lblBenefits2.Size = New System.Drawing.Size(221, 13)
        Me.lblBenefits2.TabIndex = 1
        Me.lblBenefits2.Text = "2, All trial version limitations will be removed."
        '
        'lblBenefits1
        '
        Me.lblBenefits1.AutoSize = True
        Me.lblBenefits1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBenefits1.Location = New System.Drawing.Point(20, 25)
        Me.lblBenefits1.Name = "lblBenefits1"
        Me.lblBenefits1.Size = New System.Drawing.Size(196, 13)
        Me.lblBenefits1.TabIndex = 0
        Me.lblBenefits1.Text = "1, You will not see any more reminders."
        '
        'llsupportEmail
        '
        Me.llsupportEmail.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.llsupportEmail.AutoSize = True
        Me.llsupportEmail.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.llsupportEmail.Location = New System.Drawing.Point(119, 146)
        Me.llsupportEmail.Name = "llsupportEmail"
        Me.llsupportEmail.Size = New System.Drawing.Size(132, 13)
        Me.llsupportEmail.TabIndex = 8
        Me.llsupportEmail.TabStop = True
        Me.llsupportEmail.Text = "support@vendor.example"
        '
        'lblTechnicalSupport
        '
        Me.lblTechnicalSupport.AutoSize = True
        Me.lblTechnicalSupport.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTechnicalSupport.Location = New System.Drawing.Point(18, 145)
        Me.lblTechnicalSupport.Name = "lblTechnicalSupport"
        Me.lblTechnicalSupport.Size = New System.Drawing.Size(95, 13)
        Me.lblTechnicalSupport.TabIndex = 7
        Me.lblTechnicalSupport.Text = "Technical support:"
        '
        'timerOpacity
        '
        Me.timerOpacity.Interval = 10
        '
        'frmTrialReminder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(12, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(522, 395)
        Me.Controls.Add(Me.GroupBoxLimitations)
        Me.Controls.Add(Me.GroupBoxBenefits)
        Me.Controls.Add(Me.btnReg)
        Me.Controls.Add(Me.btnOrder)
        Me.Controls.Add(Me.btnLater)
        Me.Controls.Add(Me.cmWindow)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmTrialReminder"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Trial copy reminder"
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(12, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.GroupBoxLimitations.ResumeLayout(False)
        Me.GroupBoxLimitations.PerformLayout()
        Me.GroupBoxBenefits.ResumeLayout(False)
        Me.GroupBoxBenefits.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmWindow As YouTubeMusicConverter.commWindow
    Friend WithEvents btnReg As YouTubeMusicConverter.UC_Button
    Friend WithEvents btnOrder As YouTubeMusicConverter.UC_Button
    Friend WithEvents btnLater As YouTubeMusicConverter.UC_Button
    Friend WithEvents GroupBoxLimitations As System.Windows.Forms.GroupBox
    Friend WithEvents lblLimitations2 As System.Windows.Forms.Label
    Friend WithEvents lblLimitations3 As System.Windows.Forms.Label
    Friend WithEvents lblLimitations1 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxBenefits As System.Windows.Forms.GroupBox
    Friend WithEvents lblBenefits5 As System.Windows.Forms.Label
    Friend WithEvents lblBenefits4 As System.Windows.Forms.Label
    Friend WithEvents lblBenefits3 As System.Windows.Forms.Label
    Friend WithEvents lblBenefits2 As System.Windows.Forms.Label
    Friend WithEvents lblBenefits1 As System.Windows.Forms.Label
    Friend WithEvents llsupportEmail As System.Windows.Forms.LinkLabel
    Friend WithEvents lblTechnicalSupport As System.Windows.Forms.Label
    Friend WithEvents timerOpacity As System.Windows.Forms.Timer
End Class
