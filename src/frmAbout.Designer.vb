<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbout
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAbout))
        Me.lblAppName = New System.Windows.Forms.Label
        Me.lblCopyright = New System.Windows.Forms.Label
        Me.lblReg = New System.Windows.Forms.Label
        Me.picLogo = New System.Windows.Forms.PictureBox
        Me.llHomePage = New System.Windows.Forms.LinkLabel
        Me.btnOrder = New YouTubeMusicConverter.UC_Button
        Me.btnOK = New YouTubeMusicConverter.UC_Button
        Me.cmWindow = New YouTubeMusicConverter.commWindow
        Me.timerOpacity = New System.Windows.Forms.Timer(Me.components)
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblAppName
        '
        Me.lblAppName.AutoSize = True
        Me.lblAppName.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.lblAppName.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblAppName.ForeColor = System.Drawing.Color.Black
        Me.lblAppName.Location = New System.Drawing.Point(158, 57)
        Me.lblAppName.Name = "lblAppName"
        Me.lblAppName.Size = New System.Drawing.Size(74, 13)
        Me.lblAppName.TabIndex = 3
        Me.lblAppName.Text = "lblAppName"
        '
        'lblCopyright
        '
        Me.lblCopyright.AutoSize = True
        Me.lblCopyright.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.lblCopyright.ForeColor = System.Drawing.Color.Black
        Me.lblCopyright.Location = New System.Drawing.Point(158, 85)
        Me.lblCopyright.Name = "lblCopyright"
        Me.lblCopyright.Size = New System.Drawing.Size(284, 13)
        Me.lblCopyright.TabIndex = 4
        Me.lblCopyright.Text = "Copyright (c) 2007-2013 Zenvitor. All Rights Reserved"
        '
        'lblReg
        '
        Me.lblReg.AutoEllipsis = True
        Me.lblReg.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.lblReg.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lblReg.ForeColor = System.Drawing.Color.Maroon
        Me.lblReg.Location = New System.Drawing.Point(158, 138)
        Me.lblReg.Name = "lblReg"
        Me.lblReg.Size = New System.Drawing.Size(295, 13)
        Me.lblReg.TabIndex = 8
        '
        'picLogo
        '
        Me.picLogo.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.picLogo.Image = Global.YouTubeMusicConverter.My.Resources.Resources.aboutLogo
        Me.picLogo.Location = New System.Drawing.Point(12, 45)
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Size = New System.Drawing.Size(140, 168)
        Me.picLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picLogo.TabIndex = 10
        Me.picLogo.TabStop = False
        '
        'llHomePage
        '
        Me.llHomePage.AutoEllipsis = True
        Me.llHomePage.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.llHomePage.Location = New System.Drawing.Point(158, 112)
        Me.llHomePage.Name = "llHomePage"
        Me.llHomePage.Size = New System.Drawing.Size(295, 13)
        Me.llHomePage.TabIndex = 12
        Me.llHomePage.TabStop = True
        Me.llHomePage.Text = "home page"
        '
        'btnOrder
        '
        Me.btnOrder.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.btnOrder.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.btnOrder.Location = New System.Drawing.Point(267, 187)
        Me.btnOrder.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnOrder.Name = "btnOrder"
        Me.btnOrder.Size = New System.Drawing.Size(112, 26)
        Me.btnOrder.TabIndex = 13
        Me.btnOrder.Text = "Order now"
        Me.btnOrder.Title = "Order now"
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.btnOK.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.btnOK.Location = New System.Drawing.Point(383, 187)
        Me.btnOK.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(70, 26)
        Me.btnOK.TabIndex = 11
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
        Me.cmWindow.Size = New System.Drawing.Size(475, 226)
        Me.cmWindow.TabIndex = 9
        Me.cmWindow.Text = "About"
        Me.cmWindow.Title = "About"
        '
        'timerOpacity
        '
        Me.timerOpacity.Interval = 10
        '
        'frmAbout
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(12, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(475, 226)
        Me.Controls.Add(Me.btnOrder)
        Me.Controls.Add(Me.llHomePage)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.picLogo)
        Me.Controls.Add(Me.lblReg)
        Me.Controls.Add(Me.lblCopyright)
        Me.Controls.Add(Me.lblAppName)
        Me.Controls.Add(Me.cmWindow)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmAbout"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmUnregNote"
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(12, Byte), Integer), CType(CType(32, Byte), Integer))
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblAppName As System.Windows.Forms.Label
    Friend WithEvents lblCopyright As System.Windows.Forms.Label
    Friend WithEvents lblReg As System.Windows.Forms.Label
    Friend WithEvents cmWindow As YouTubeMusicConverter.commWindow
    Friend WithEvents picLogo As System.Windows.Forms.PictureBox
    Friend WithEvents btnOK As YouTubeMusicConverter.UC_Button
    Friend WithEvents llHomePage As System.Windows.Forms.LinkLabel
    Friend WithEvents btnOrder As YouTubeMusicConverter.UC_Button
    Friend WithEvents timerOpacity As System.Windows.Forms.Timer
End Class
