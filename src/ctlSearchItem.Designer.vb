<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlSearchItem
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
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.lblDuration = New System.Windows.Forms.Label()
        Me.btnDownload = New YouTubeMusicConverter.ctlImageButton()
        Me.btnPlay = New YouTubeMusicConverter.ctlImageButton()
        Me.picStatus = New System.Windows.Forms.PictureBox()
        CType(Me.picStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTitle.AutoEllipsis = True
        Me.lblTitle.Location = New System.Drawing.Point(11, 5)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(338, 13)
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.Text = " Adele - Rolling In The Deep "
        '
        'lblDuration
        '
        Me.lblDuration.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDuration.AutoEllipsis = True
        Me.lblDuration.BackColor = System.Drawing.Color.Transparent
        Me.lblDuration.Location = New System.Drawing.Point(355, 4)
        Me.lblDuration.Name = "lblDuration"
        Me.lblDuration.Size = New System.Drawing.Size(36, 13)
        Me.lblDuration.TabIndex = 7
        Me.lblDuration.Text = "04:30"
        '
        'btnDownload
        '
        Me.btnDownload.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDownload.BackColor = System.Drawing.Color.Transparent
        Me.btnDownload.BackgroundImage = My.Resources.Resources.btnDownload
        Me.btnDownload.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnDownload.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDownload.imageMouseDown = My.Resources.Resources.btnDownloadMouseDown
        Me.btnDownload.imageMouseEnter = My.Resources.Resources.btnDownloadMouseEnter
        Me.btnDownload.imageNormal = My.Resources.Resources.btnDownload
        Me.btnDownload.Location = New System.Drawing.Point(419, 1)
        Me.btnDownload.Name = "btnDownload"
        Me.btnDownload.Size = New System.Drawing.Size(16, 20)
        Me.btnDownload.TabIndex = 16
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
        Me.btnPlay.Location = New System.Drawing.Point(397, 1)
        Me.btnPlay.Name = "btnPlay"
        Me.btnPlay.Size = New System.Drawing.Size(16, 20)
        Me.btnPlay.TabIndex = 15
        '
        'picStatus
        '
        Me.picStatus.Dock = System.Windows.Forms.DockStyle.Left
        Me.picStatus.Image = My.Resources.Resources.downloading
        Me.picStatus.Location = New System.Drawing.Point(0, 0)
        Me.picStatus.Name = "picStatus"
        Me.picStatus.Size = New System.Drawing.Size(12, 22)
        Me.picStatus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picStatus.TabIndex = 18
        Me.picStatus.TabStop = False
        Me.picStatus.Visible = False
        '
        'ctlSearchItem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.picStatus)
        Me.Controls.Add(Me.btnDownload)
        Me.Controls.Add(Me.btnPlay)
        Me.Controls.Add(Me.lblDuration)
        Me.Controls.Add(Me.lblTitle)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "ctlSearchItem"
        Me.Size = New System.Drawing.Size(442, 22)
        CType(Me.picStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblDuration As System.Windows.Forms.Label
    Friend WithEvents btnDownload As YouTubeMusicConverter.ctlImageButton
    Friend WithEvents btnPlay As YouTubeMusicConverter.ctlImageButton
    Friend WithEvents picStatus As System.Windows.Forms.PictureBox

End Class
