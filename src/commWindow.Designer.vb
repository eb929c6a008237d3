<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class commWindow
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(commWindow))
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.picBottomLine = New System.Windows.Forms.PictureBox()
        Me.pMainRight = New System.Windows.Forms.Panel()
        Me.pMainLeft = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.pBottomLoop = New System.Windows.Forms.Panel()
        Me.pBottomRight = New System.Windows.Forms.PictureBox()
        Me.pBottomLeft = New System.Windows.Forms.PictureBox()
        Me.Panel_Top = New System.Windows.Forms.Panel()
        Me.pTopLoop = New System.Windows.Forms.Panel()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.picLogo = New System.Windows.Forms.PictureBox()
        Me.pTopRight = New System.Windows.Forms.Panel()
        Me.btnClose = New System.Windows.Forms.PictureBox()
        Me.pTopLeft = New System.Windows.Forms.Panel()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.picBottomLine, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.pBottomRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pBottomLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Top.SuspendLayout()
        Me.pTopLoop.SuspendLayout()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pTopRight.SuspendLayout()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Panel1)
        Me.Panel3.Controls.Add(Me.pMainRight)
        Me.Panel3.Controls.Add(Me.pMainLeft)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 46)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(389, 314)
        Me.Panel3.TabIndex = 2
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.Panel1.Controls.Add(Me.picBottomLine)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(7, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(375, 314)
        Me.Panel1.TabIndex = 5
        '
        'picBottomLine
        '
        Me.picBottomLine.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picBottomLine.Image = My.Resources.Resources.line
        Me.picBottomLine.Location = New System.Drawing.Point(9, 278)
        Me.picBottomLine.Name = "picBottomLine"
        Me.picBottomLine.Size = New System.Drawing.Size(356, 2)
        Me.picBottomLine.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBottomLine.TabIndex = 128
        Me.picBottomLine.TabStop = False
        '
        'pMainRight
        '
        Me.pMainRight.BackgroundImage = My.Resources.Resources.main_bg_right
        Me.pMainRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.pMainRight.Location = New System.Drawing.Point(382, 0)
        Me.pMainRight.Name = "pMainRight"
        Me.pMainRight.Size = New System.Drawing.Size(7, 314)
        Me.pMainRight.TabIndex = 4
        '
        'pMainLeft
        '
        Me.pMainLeft.BackgroundImage = My.Resources.Resources.main_bg_left
        Me.pMainLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.pMainLeft.Location = New System.Drawing.Point(0, 0)
        Me.pMainLeft.Name = "pMainLeft"
        Me.pMainLeft.Size = New System.Drawing.Size(7, 314)
        Me.pMainLeft.TabIndex = 3
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.pBottomLoop)
        Me.Panel2.Controls.Add(Me.pBottomRight)
        Me.Panel2.Controls.Add(Me.pBottomLeft)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 360)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(389, 14)
        Me.Panel2.TabIndex = 1
        '
        'pBottomLoop
        '
        Me.pBottomLoop.BackgroundImage = My.Resources.Resources.bottom_bg_loop
        Me.pBottomLoop.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pBottomLoop.Location = New System.Drawing.Point(13, 0)
        Me.pBottomLoop.Name = "pBottomLoop"
        Me.pBottomLoop.Size = New System.Drawing.Size(363, 14)
        Me.pBottomLoop.TabIndex = 5
        '
        'pBottomRight
        '
        Me.pBottomRight.Cursor = System.Windows.Forms.Cursors.SizeNWSE
        Me.pBottomRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.pBottomRight.Image = My.Resources.Resources.bottom_bg_right
        Me.pBottomRight.Location = New System.Drawing.Point(376, 0)
        Me.pBottomRight.Name = "pBottomRight"
        Me.pBottomRight.Size = New System.Drawing.Size(13, 14)
        Me.pBottomRight.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pBottomRight.TabIndex = 4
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
        Me.pBottomLeft.TabIndex = 3
        Me.pBottomLeft.TabStop = False
        '
        'Panel_Top
        '
        Me.Panel_Top.Controls.Add(Me.pTopLoop)
        Me.Panel_Top.Controls.Add(Me.pTopRight)
        Me.Panel_Top.Controls.Add(Me.pTopLeft)
        Me.Panel_Top.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel_Top.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Top.Name = "Panel_Top"
        Me.Panel_Top.Size = New System.Drawing.Size(389, 46)
        Me.Panel_Top.TabIndex = 0
        '
        'pTopLoop
        '
        Me.pTopLoop.BackgroundImage = My.Resources.Resources.commWindow_Loop
        Me.pTopLoop.Controls.Add(Me.lblTitle)
        Me.pTopLoop.Controls.Add(Me.picLogo)
        Me.pTopLoop.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pTopLoop.Location = New System.Drawing.Point(13, 0)
        Me.pTopLoop.Name = "pTopLoop"
        Me.pTopLoop.Size = New System.Drawing.Size(336, 46)
        Me.pTopLoop.TabIndex = 10
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblTitle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.White
        Me.lblTitle.Location = New System.Drawing.Point(49, 12)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(32, 13)
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.Text = "Title"
        '
        'picLogo
        '
        Me.picLogo.BackColor = System.Drawing.Color.Transparent
        Me.picLogo.Image = My.Resources.Resources.logo1
        Me.picLogo.Location = New System.Drawing.Point(0, -3)
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Size = New System.Drawing.Size(45, 45)
        Me.picLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picLogo.TabIndex = 0
        Me.picLogo.TabStop = False
        '
        'pTopRight
        '
        Me.pTopRight.BackgroundImage = My.Resources.Resources.commWindow_Right
        Me.pTopRight.Controls.Add(Me.btnClose)
        Me.pTopRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.pTopRight.Location = New System.Drawing.Point(349, 0)
        Me.pTopRight.Name = "pTopRight"
        Me.pTopRight.Size = New System.Drawing.Size(40, 46)
        Me.pTopRight.TabIndex = 9
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.BackColor = System.Drawing.Color.Transparent
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.Location = New System.Drawing.Point(1, 0)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(39, 24)
        Me.btnClose.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnClose.TabIndex = 2
        Me.btnClose.TabStop = False
        '
        'pTopLeft
        '
        Me.pTopLeft.BackgroundImage = My.Resources.Resources.commWindow_Left2
        Me.pTopLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.pTopLeft.Location = New System.Drawing.Point(0, 0)
        Me.pTopLeft.Name = "pTopLeft"
        Me.pTopLeft.Size = New System.Drawing.Size(13, 46)
        Me.pTopLeft.TabIndex = 8
        '
        'commWindow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel_Top)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Name = "commWindow"
        Me.Size = New System.Drawing.Size(389, 374)
        Me.Panel3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.picBottomLine, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.pBottomRight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pBottomLeft, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Top.ResumeLayout(False)
        Me.pTopLoop.ResumeLayout(False)
        Me.pTopLoop.PerformLayout()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pTopRight.ResumeLayout(False)
        Me.pTopRight.PerformLayout()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel_Top As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents pMainLeft As System.Windows.Forms.Panel
    Friend WithEvents pMainRight As System.Windows.Forms.Panel
    Friend WithEvents pBottomLoop As System.Windows.Forms.Panel
    Friend WithEvents pBottomRight As System.Windows.Forms.PictureBox
    Friend WithEvents pBottomLeft As System.Windows.Forms.PictureBox
    Friend WithEvents pTopLoop As System.Windows.Forms.Panel
    Friend WithEvents pTopRight As System.Windows.Forms.Panel
    Friend WithEvents pTopLeft As System.Windows.Forms.Panel
    Friend WithEvents picLogo As System.Windows.Forms.PictureBox
    Friend WithEvents btnClose As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents picBottomLine As System.Windows.Forms.PictureBox

End Class
