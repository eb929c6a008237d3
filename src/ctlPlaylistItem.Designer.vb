<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlPlaylistItem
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
        Me.lblDuration = New System.Windows.Forms.Label()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.btnPlay = New YouTubeMusicConverter.ctlImageButton()
        Me.btnRemove = New YouTubeMusicConverter.ctlImageButton()
        Me.txtRename = New System.Windows.Forms.TextBox()
        Me.picPlayingStatus = New System.Windows.Forms.PictureBox()
        CType(Me.picPlayingStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblDuration
        '
        Me.lblDuration.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDuration.AutoEllipsis = True
        Me.lblDuration.BackColor = System.Drawing.Color.Transparent
        Me.lblDuration.Location = New System.Drawing.Point(354, 5)
        Me.lblDuration.Name = "lblDuration"
        Me.lblDuration.Size = New System.Drawing.Size(36, 13)
        Me.lblDuration.TabIndex = 12
        Me.lblDuration.Text = "04:30"
        '
        'lblTitle
        '
        Me.lblTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTitle.AutoEllipsis = True
        Me.lblTitle.Location = New System.Drawing.Point(7, 5)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(338, 13)
        Me.lblTitle.TabIndex = 8
        Me.lblTitle.Text = " Adele - Rolling In The Deep "
        '
        'btnPlay
        '
        Me.btnPlay.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPlay.BackColor = System.Drawing.Color.Transparent
        Me.btnPlay.BackgroundImage = My.Resources.Resources.btnPlay
        Me.btnPlay.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnPlay.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPlay.imageMouseDown = My.Resources.Resources.btnPlayMouseDown
        Me.btnPlay.imageMouseEnter = My.Resources.Resources.btnPlayMouseEnter
        Me.btnPlay.imageNormal = My.Resources.Resources.btnPlay
        Me.btnPlay.Location = New System.Drawing.Point(396, 1)
        Me.btnPlay.Name = "btnPlay"
        Me.btnPlay.Size = New System.Drawing.Size(16, 20)
        Me.btnPlay.TabIndex = 13
        '
        'btnRemove
        '
        Me.btnRemove.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRemove.BackColor = System.Drawing.Color.Transparent
        Me.btnRemove.BackgroundImage = My.Resources.Resources.btnDelete
        Me.btnRemove.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnRemove.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemove.imageMouseDown = My.Resources.Resources.btnDeleteMouseDown
        Me.btnRemove.imageMouseEnter = My.Resources.Resources.btnDeleteMouseEnter
        Me.btnRemove.imageNormal = My.Resources.Resources.btnDelete
        Me.btnRemove.Location = New System.Drawing.Point(418, 1)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(16, 20)
        Me.btnRemove.TabIndex = 14
        '
        'txtRename
        '
        Me.txtRename.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRename.Location = New System.Drawing.Point(10, 1)
        Me.txtRename.MaxLength = 100
        Me.txtRename.Name = "txtRename"
        Me.txtRename.Size = New System.Drawing.Size(338, 21)
        Me.txtRename.TabIndex = 15
        Me.txtRename.Visible = False
        '
        'picPlayingStatus
        '
        Me.picPlayingStatus.Dock = System.Windows.Forms.DockStyle.Left
        Me.picPlayingStatus.Image = My.Resources.Resources.playingItems
        Me.picPlayingStatus.Location = New System.Drawing.Point(0, 0)
        Me.picPlayingStatus.Name = "picPlayingStatus"
        Me.picPlayingStatus.Size = New System.Drawing.Size(12, 22)
        Me.picPlayingStatus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picPlayingStatus.TabIndex = 17
        Me.picPlayingStatus.TabStop = False
        Me.picPlayingStatus.Visible = False
        '
        'ctlPlaylistItem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.picPlayingStatus)
        Me.Controls.Add(Me.txtRename)
        Me.Controls.Add(Me.btnRemove)
        Me.Controls.Add(Me.btnPlay)
        Me.Controls.Add(Me.lblDuration)
        Me.Controls.Add(Me.lblTitle)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "ctlPlaylistItem"
        Me.Size = New System.Drawing.Size(442, 22)
        CType(Me.picPlayingStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblDuration As System.Windows.Forms.Label
    Private WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents btnPlay As ctlImageButton
    Friend WithEvents btnRemove As ctlImageButton
    Friend WithEvents txtRename As System.Windows.Forms.TextBox
    Friend WithEvents picPlayingStatus As System.Windows.Forms.PictureBox

End Class
