<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class mainWindow
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(mainWindow))
        Me.pMain = New System.Windows.Forms.Panel
        Me.pMainLeft = New System.Windows.Forms.Panel
        Me.pMainRight = New System.Windows.Forms.Panel
        Me.Panel_Bottom = New System.Windows.Forms.Panel
        Me.pBottomLoop = New System.Windows.Forms.Panel
        Me.pBottomRight = New System.Windows.Forms.PictureBox
        Me.pBottomLeft = New System.Windows.Forms.PictureBox
        Me.Panel_Top = New System.Windows.Forms.Panel
        Me.pTopLoop = New System.Windows.Forms.Panel
        Me.line2 = New System.Windows.Forms.PictureBox
        Me.btnHelp = New System.Windows.Forms.PictureBox
        Me.line1 = New System.Windows.Forms.PictureBox
        Me.btnOptions = New System.Windows.Forms.PictureBox
        Me.btnShare = New System.Windows.Forms.PictureBox
        Me.pTopRight = New System.Windows.Forms.Panel
        Me.btnClose = New System.Windows.Forms.PictureBox
        Me.btnMin = New System.Windows.Forms.PictureBox
        Me.pTopLeft = New System.Windows.Forms.Panel
        Me.picLogo = New System.Windows.Forms.PictureBox
        Me.cmsHelp = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.menuOnlineHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.menuSupport = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.menuRegister = New System.Windows.Forms.ToolStripMenuItem
        Me.menuCheckForUpdates = New System.Windows.Forms.ToolStripMenuItem
        Me.menuShowLog = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.menuAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsOptions = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.menuOptions = New System.Windows.Forms.ToolStripMenuItem
        Me.menuLanguage = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsShare = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.pMain.SuspendLayout()
        Me.Panel_Bottom.SuspendLayout()
        CType(Me.pBottomRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pBottomLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Top.SuspendLayout()
        Me.pTopLoop.SuspendLayout()
        CType(Me.line2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.line1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnOptions, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnShare, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pTopRight.SuspendLayout()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnMin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pTopLeft.SuspendLayout()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsHelp.SuspendLayout()
        Me.cmsOptions.SuspendLayout()
        Me.SuspendLayout()
        '
        'pMain
        '
        Me.pMain.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.pMain.Controls.Add(Me.pMainLeft)
        Me.pMain.Controls.Add(Me.pMainRight)
        Me.pMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pMain.Location = New System.Drawing.Point(0, 59)
        Me.pMain.Name = "pMain"
        Me.pMain.Size = New System.Drawing.Size(740, 602)
        Me.pMain.TabIndex = 3
        '
        'pMainLeft
        '
        Me.pMainLeft.BackgroundImage = My.Resources.Resources.main_bg_left
        Me.pMainLeft.Cursor = System.Windows.Forms.Cursors.SizeWE
        Me.pMainLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.pMainLeft.Location = New System.Drawing.Point(0, 0)
        Me.pMainLeft.Name = "pMainLeft"
        Me.pMainLeft.Size = New System.Drawing.Size(7, 602)
        Me.pMainLeft.TabIndex = 2
        '
        'pMainRight
        '
        Me.pMainRight.BackgroundImage = My.Resources.Resources.main_bg_right
        Me.pMainRight.Cursor = System.Windows.Forms.Cursors.SizeWE
        Me.pMainRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.pMainRight.Location = New System.Drawing.Point(733, 0)
        Me.pMainRight.Name = "pMainRight"
        Me.pMainRight.Size = New System.Drawing.Size(7, 602)
        Me.pMainRight.TabIndex = 1
        '
        'Panel_Bottom
        '
        Me.Panel_Bottom.Controls.Add(Me.pBottomLoop)
        Me.Panel_Bottom.Controls.Add(Me.pBottomRight)
        Me.Panel_Bottom.Controls.Add(Me.pBottomLeft)
        Me.Panel_Bottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel_Bottom.Location = New System.Drawing.Point(0, 661)
        Me.Panel_Bottom.Name = "Panel_Bottom"
        Me.Panel_Bottom.Size = New System.Drawing.Size(740, 14)
        Me.Panel_Bottom.TabIndex = 2
        '
        'pBottomLoop
        '
        Me.pBottomLoop.BackgroundImage = My.Resources.Resources.bottom_bg_loop
        Me.pBottomLoop.Cursor = System.Windows.Forms.Cursors.SizeNS
        Me.pBottomLoop.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pBottomLoop.Location = New System.Drawing.Point(13, 0)
        Me.pBottomLoop.Name = "pBottomLoop"
        Me.pBottomLoop.Size = New System.Drawing.Size(714, 14)
        Me.pBottomLoop.TabIndex = 2
        '
        'pBottomRight
        '
        Me.pBottomRight.Cursor = System.Windows.Forms.Cursors.SizeNWSE
        Me.pBottomRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.pBottomRight.Image = My.Resources.Resources.bottom_bg_right
        Me.pBottomRight.Location = New System.Drawing.Point(727, 0)
        Me.pBottomRight.Name = "pBottomRight"
        Me.pBottomRight.Size = New System.Drawing.Size(13, 14)
        Me.pBottomRight.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pBottomRight.TabIndex = 1
        Me.pBottomRight.TabStop = False
        '
        'pBottomLeft
        '
        Me.pBottomLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.pBottomLeft.Image = My.Resources.Resources.bottom_bg_left
        Me.pBottomLeft.Location = New System.Drawing.Point(0, 0)
        Me.pBottomLeft.Name = "pBottomLeft"
        Me.pBottomLeft.Size = New System.Drawing.Size(13, 14)
        Me.pBottomLeft.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pBottomLeft.TabIndex = 0
        Me.pBottomLeft.TabStop = False
        '
        'Panel_Top
        '
        Me.Panel_Top.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Top.Controls.Add(Me.pTopLoop)
        Me.Panel_Top.Controls.Add(Me.pTopRight)
        Me.Panel_Top.Controls.Add(Me.pTopLeft)
        Me.Panel_Top.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel_Top.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Top.Name = "Panel_Top"
        Me.Panel_Top.Size = New System.Drawing.Size(740, 59)
        Me.Panel_Top.TabIndex = 1
        '
        'pTopLoop
        '
        Me.pTopLoop.BackgroundImage = My.Resources.Resources.topbg_loop
        Me.pTopLoop.Controls.Add(Me.line2)
        Me.pTopLoop.Controls.Add(Me.btnHelp)
        Me.pTopLoop.Controls.Add(Me.line1)
        Me.pTopLoop.Controls.Add(Me.btnOptions)
        Me.pTopLoop.Controls.Add(Me.btnShare)
        Me.pTopLoop.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pTopLoop.Location = New System.Drawing.Point(280, 0)
        Me.pTopLoop.Name = "pTopLoop"
        Me.pTopLoop.Size = New System.Drawing.Size(376, 59)
        Me.pTopLoop.TabIndex = 7
        '
        'line2
        '
        Me.line2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.line2.BackColor = System.Drawing.Color.Transparent
        Me.line2.Image = My.Resources.Resources.top_bg_menu_sperate_line
        Me.line2.Location = New System.Drawing.Point(335, 3)
        Me.line2.Name = "line2"
        Me.line2.Size = New System.Drawing.Size(1, 23)
        Me.line2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.line2.TabIndex = 10
        Me.line2.TabStop = False
        '
        'btnHelp
        '
        Me.btnHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnHelp.BackColor = System.Drawing.Color.Transparent
        Me.btnHelp.Image = CType(resources.GetObject("btnHelp.Image"), System.Drawing.Image)
        Me.btnHelp.Location = New System.Drawing.Point(335, 0)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(39, 24)
        Me.btnHelp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnHelp.TabIndex = 7
        Me.btnHelp.TabStop = False
        '
        'line1
        '
        Me.line1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.line1.BackColor = System.Drawing.Color.Transparent
        Me.line1.Image = My.Resources.Resources.top_bg_menu_sperate_line
        Me.line1.Location = New System.Drawing.Point(295, 0)
        Me.line1.Name = "line1"
        Me.line1.Size = New System.Drawing.Size(1, 23)
        Me.line1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.line1.TabIndex = 9
        Me.line1.TabStop = False
        '
        'btnOptions
        '
        Me.btnOptions.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOptions.BackColor = System.Drawing.Color.Transparent
        Me.btnOptions.Image = CType(resources.GetObject("btnOptions.Image"), System.Drawing.Image)
        Me.btnOptions.Location = New System.Drawing.Point(253, 0)
        Me.btnOptions.Name = "btnOptions"
        Me.btnOptions.Size = New System.Drawing.Size(42, 24)
        Me.btnOptions.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnOptions.TabIndex = 6
        Me.btnOptions.TabStop = False
        '
        'btnShare
        '
        Me.btnShare.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnShare.BackColor = System.Drawing.Color.Transparent
        Me.btnShare.Image = My.Resources.Resources.share1
        Me.btnShare.Location = New System.Drawing.Point(296, 0)
        Me.btnShare.Name = "btnShare"
        Me.btnShare.Size = New System.Drawing.Size(39, 24)
        Me.btnShare.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnShare.TabIndex = 8
        Me.btnShare.TabStop = False
        '
        'pTopRight
        '
        Me.pTopRight.BackgroundImage = My.Resources.Resources.topbg_right
        Me.pTopRight.Controls.Add(Me.btnClose)
        Me.pTopRight.Controls.Add(Me.btnMin)
        Me.pTopRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.pTopRight.Location = New System.Drawing.Point(656, 0)
        Me.pTopRight.Name = "pTopRight"
        Me.pTopRight.Size = New System.Drawing.Size(84, 59)
        Me.pTopRight.TabIndex = 5
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.BackColor = System.Drawing.Color.Transparent
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.Location = New System.Drawing.Point(45, 0)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(39, 24)
        Me.btnClose.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnClose.TabIndex = 5
        Me.btnClose.TabStop = False
        '
        'btnMin
        '
        Me.btnMin.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMin.BackColor = System.Drawing.Color.Transparent
        Me.btnMin.Image = CType(resources.GetObject("btnMin.Image"), System.Drawing.Image)
        Me.btnMin.Location = New System.Drawing.Point(2, 0)
        Me.btnMin.Name = "btnMin"
        Me.btnMin.Size = New System.Drawing.Size(42, 24)
        Me.btnMin.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnMin.TabIndex = 4
        Me.btnMin.TabStop = False
        '
        'pTopLeft
        '
        Me.pTopLeft.BackgroundImage = My.Resources.Resources.topbg_left
        Me.pTopLeft.Controls.Add(Me.picLogo)
        Me.pTopLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.pTopLeft.Location = New System.Drawing.Point(0, 0)
        Me.pTopLeft.Name = "pTopLeft"
        Me.pTopLeft.Size = New System.Drawing.Size(280, 59)
        Me.pTopLeft.TabIndex = 4
        '
        'picLogo
        '
        Me.picLogo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picLogo.Image = My.Resources.Resources.logo1
        Me.picLogo.Location = New System.Drawing.Point(6, 1)
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Size = New System.Drawing.Size(69, 56)
        Me.picLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picLogo.TabIndex = 0
        Me.picLogo.TabStop = False
        '
        'cmsHelp
        '
        Me.cmsHelp.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.cmsHelp.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuOnlineHelp, Me.menuSupport, Me.ToolStripMenuItem1, Me.menuRegister, Me.menuCheckForUpdates, Me.menuShowLog, Me.ToolStripMenuItem2, Me.menuAbout})
        Me.cmsHelp.Name = "CMS_Help"
        Me.cmsHelp.Size = New System.Drawing.Size(175, 148)
        '
        'menuOnlineHelp
        '
        Me.menuOnlineHelp.Image = My.Resources.Resources.help_small
        Me.menuOnlineHelp.Name = "menuOnlineHelp"
        Me.menuOnlineHelp.Size = New System.Drawing.Size(174, 22)
        Me.menuOnlineHelp.Text = "Online help"
        Me.menuOnlineHelp.Visible = False
        '
        'menuSupport
        '
        Me.menuSupport.Image = My.Resources.Resources.help_small
        Me.menuSupport.Name = "menuSupport"
        Me.menuSupport.Size = New System.Drawing.Size(174, 22)
        Me.menuSupport.Text = "Support..."
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(171, 6)
        '
        'menuRegister
        '
        Me.menuRegister.Image = My.Resources.Resources.register16
        Me.menuRegister.Name = "menuRegister"
        Me.menuRegister.Size = New System.Drawing.Size(174, 22)
        Me.menuRegister.Text = "Register..."
        '
        'menuCheckForUpdates
        '
        Me.menuCheckForUpdates.Image = My.Resources.Resources.check_for_updates
        Me.menuCheckForUpdates.Name = "menuCheckForUpdates"
        Me.menuCheckForUpdates.Size = New System.Drawing.Size(174, 22)
        Me.menuCheckForUpdates.Text = "Check for updates..."
        '
        'menuShowLog
        '
        Me.menuShowLog.Name = "menuShowLog"
        Me.menuShowLog.Size = New System.Drawing.Size(174, 22)
        Me.menuShowLog.Text = "Show log..."
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(171, 6)
        '
        'menuAbout
        '
        Me.menuAbout.Image = My.Resources.Resources.information
        Me.menuAbout.Name = "menuAbout"
        Me.menuAbout.Size = New System.Drawing.Size(174, 22)
        Me.menuAbout.Text = "About..."
        '
        'cmsOptions
        '
        Me.cmsOptions.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.cmsOptions.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuOptions, Me.menuLanguage})
        Me.cmsOptions.Name = "CMS_Options"
        Me.cmsOptions.Size = New System.Drawing.Size(122, 48)
        '
        'menuOptions
        '
        Me.menuOptions.Image = My.Resources.Resources.options
        Me.menuOptions.Name = "menuOptions"
        Me.menuOptions.Size = New System.Drawing.Size(121, 22)
        Me.menuOptions.Text = "Options"
        '
        'menuLanguage
        '
        Me.menuLanguage.Name = "menuLanguage"
        Me.menuLanguage.Size = New System.Drawing.Size(121, 22)
        Me.menuLanguage.Text = "Language"
        '
        'cmsShare
        '
        Me.cmsShare.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.cmsShare.Name = "CMS_Options"
        Me.cmsShare.Size = New System.Drawing.Size(61, 4)
        '
        'mainWindow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.pMain)
        Me.Controls.Add(Me.Panel_Bottom)
        Me.Controls.Add(Me.Panel_Top)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(451, 435)
        Me.Name = "mainWindow"
        Me.Size = New System.Drawing.Size(740, 675)
        Me.pMain.ResumeLayout(False)
        Me.Panel_Bottom.ResumeLayout(False)
        Me.Panel_Bottom.PerformLayout()
        CType(Me.pBottomRight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pBottomLeft, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Top.ResumeLayout(False)
        Me.pTopLoop.ResumeLayout(False)
        Me.pTopLoop.PerformLayout()
        CType(Me.line2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnHelp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.line1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnOptions, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnShare, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pTopRight.ResumeLayout(False)
        Me.pTopRight.PerformLayout()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnMin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pTopLeft.ResumeLayout(False)
        Me.pTopLeft.PerformLayout()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsHelp.ResumeLayout(False)
        Me.cmsOptions.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel_Top As System.Windows.Forms.Panel
    Friend WithEvents picLogo As System.Windows.Forms.PictureBox
    Friend WithEvents Panel_Bottom As System.Windows.Forms.Panel
    Friend WithEvents pMain As System.Windows.Forms.Panel
    Friend WithEvents pTopLeft As System.Windows.Forms.Panel
    Friend WithEvents pBottomLeft As System.Windows.Forms.PictureBox
    Friend WithEvents pBottomRight As System.Windows.Forms.PictureBox
    Friend WithEvents pBottomLoop As System.Windows.Forms.Panel
    Friend WithEvents pTopLoop As System.Windows.Forms.Panel
    Friend WithEvents btnClose As System.Windows.Forms.PictureBox
    Friend WithEvents btnHelp As System.Windows.Forms.PictureBox
    Friend WithEvents btnOptions As System.Windows.Forms.PictureBox
    Friend WithEvents btnMin As System.Windows.Forms.PictureBox
    Friend WithEvents pTopRight As System.Windows.Forms.Panel
    Friend WithEvents pMainLeft As System.Windows.Forms.Panel
    Friend WithEvents pMainRight As System.Windows.Forms.Panel
    Friend WithEvents cmsHelp As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents menuRegister As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menuOnlineHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuCheckForUpdates As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsOptions As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents menuOptions As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuLanguage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuShowLog As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menuSupport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnShare As System.Windows.Forms.PictureBox
    Friend WithEvents line1 As System.Windows.Forms.PictureBox
    Friend WithEvents line2 As System.Windows.Forms.PictureBox
    Friend WithEvents cmsShare As System.Windows.Forms.ContextMenuStrip

End Class
