<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlPlayer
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlPlayer))
        Me.Panel_Player = New System.Windows.Forms.Panel
        Me.tbVolume = New MelvotorTrackbar.ColorSlider
        Me.Panel_TrackBar = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.tbPosition = New MelvotorTrackbar.ColorSlider
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.lblNowPlaying = New System.Windows.Forms.Label
        Me.btnVolume = New System.Windows.Forms.PictureBox
        Me.lblTime = New System.Windows.Forms.Label
        Me.btnPlayNext = New System.Windows.Forms.PictureBox
        Me.btnPlayPre = New System.Windows.Forms.PictureBox
        Me.btnPlay = New System.Windows.Forms.PictureBox
        Me.btnStop = New System.Windows.Forms.PictureBox
        Me.TimerPosition = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_Loop = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel_Player.SuspendLayout()
        Me.Panel_TrackBar.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnVolume, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnPlayNext, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnPlayPre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnPlay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnStop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel_Player
        '
        Me.Panel_Player.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Player.Controls.Add(Me.tbVolume)
        Me.Panel_Player.Controls.Add(Me.Panel_TrackBar)
        Me.Panel_Player.Controls.Add(Me.lblNowPlaying)
        Me.Panel_Player.Controls.Add(Me.btnVolume)
        Me.Panel_Player.Controls.Add(Me.lblTime)
        Me.Panel_Player.Controls.Add(Me.btnPlayNext)
        Me.Panel_Player.Controls.Add(Me.btnPlayPre)
        Me.Panel_Player.Controls.Add(Me.btnPlay)
        Me.Panel_Player.Controls.Add(Me.btnStop)
        Me.Panel_Player.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Player.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Panel_Player.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Player.Name = "Panel_Player"
        Me.Panel_Player.Size = New System.Drawing.Size(542, 47)
        Me.Panel_Player.TabIndex = 7
        '
        'tbVolume
        '
        Me.tbVolume.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbVolume.BackColor = System.Drawing.Color.Transparent
        Me.tbVolume.BarInnerColor = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.tbVolume.BarOuterColor = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.tbVolume.BarPenColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.tbVolume.BorderRoundRectSize = New System.Drawing.Size(1, 1)
        Me.tbVolume.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tbVolume.DrawFocusRectangle = False
        Me.tbVolume.DrawSemitransparentThumb = False
        Me.tbVolume.ElapsedInnerColor = System.Drawing.Color.White
        Me.tbVolume.ElapsedOuterColor = System.Drawing.Color.White
        Me.tbVolume.LargeChange = CType(5, UInteger)
        Me.tbVolume.Location = New System.Drawing.Point(476, 22)
        Me.tbVolume.MouseWheelBarPartitions = 100000
        Me.tbVolume.Name = "tbVolume"
        Me.tbVolume.Size = New System.Drawing.Size(58, 12)
        Me.tbVolume.SmallChange = CType(1, UInteger)
        Me.tbVolume.TabIndex = 105
        Me.tbVolume.ThumbInnerColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.tbVolume.ThumbOuterColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.tbVolume.ThumbPenColor = System.Drawing.Color.White
        Me.tbVolume.ThumbRoundRectSize = New System.Drawing.Size(1, 1)
        Me.tbVolume.ThumbSize = 5
        Me.tbVolume.Value = 80
        '
        'Panel_TrackBar
        '
        Me.Panel_TrackBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_TrackBar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_TrackBar.Controls.Add(Me.Panel1)
        Me.Panel_TrackBar.Controls.Add(Me.PictureBox2)
        Me.Panel_TrackBar.Controls.Add(Me.PictureBox1)
        Me.Panel_TrackBar.Location = New System.Drawing.Point(190, 21)
        Me.Panel_TrackBar.Name = "Panel_TrackBar"
        Me.Panel_TrackBar.Size = New System.Drawing.Size(260, 16)
        Me.Panel_TrackBar.TabIndex = 96
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = My.Resources.playerProgressbar_Loop
        Me.Panel1.Controls.Add(Me.tbPosition)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(5, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(250, 16)
        Me.Panel1.TabIndex = 2
        '
        'tbPosition
        '
        Me.tbPosition.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbPosition.BackColor = System.Drawing.Color.Transparent
        Me.tbPosition.BarInnerColor = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.tbPosition.BarOuterColor = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.tbPosition.BarPenColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.tbPosition.BorderRoundRectSize = New System.Drawing.Size(1, 1)
        Me.tbPosition.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tbPosition.DrawFocusRectangle = False
        Me.tbPosition.DrawSemitransparentThumb = False
        Me.tbPosition.ElapsedInnerColor = System.Drawing.Color.White
        Me.tbPosition.ElapsedOuterColor = System.Drawing.Color.White
        Me.tbPosition.LargeChange = CType(5, UInteger)
        Me.tbPosition.Location = New System.Drawing.Point(0, 1)
        Me.tbPosition.MouseWheelBarPartitions = 100000
        Me.tbPosition.Name = "tbPosition"
        Me.tbPosition.Size = New System.Drawing.Size(250, 12)
        Me.tbPosition.SmallChange = CType(1, UInteger)
        Me.tbPosition.TabIndex = 93
        Me.tbPosition.ThumbInnerColor = System.Drawing.Color.White
        Me.tbPosition.ThumbPenColor = System.Drawing.Color.White
        Me.tbPosition.ThumbRoundRectSize = New System.Drawing.Size(1, 1)
        Me.tbPosition.ThumbSize = 7
        Me.tbPosition.Value = 0
        '
        'PictureBox2
        '
        Me.PictureBox2.Dock = System.Windows.Forms.DockStyle.Right
        Me.PictureBox2.Image = My.Resources.playerProgressbar_Right
        Me.PictureBox2.Location = New System.Drawing.Point(255, 0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(5, 16)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 1
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox1.Image = My.Resources.playerProgressbar_Left
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(5, 16)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'lblNowPlaying
        '
        Me.lblNowPlaying.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNowPlaying.AutoEllipsis = True
        Me.lblNowPlaying.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lblNowPlaying.Location = New System.Drawing.Point(193, 6)
        Me.lblNowPlaying.Name = "lblNowPlaying"
        Me.lblNowPlaying.Size = New System.Drawing.Size(175, 13)
        Me.lblNowPlaying.TabIndex = 97
        Me.lblNowPlaying.Text = "As long as you love me"
        Me.lblNowPlaying.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnVolume
        '
        Me.btnVolume.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnVolume.Image = CType(resources.GetObject("btnVolume.Image"), System.Drawing.Image)
        Me.btnVolume.Location = New System.Drawing.Point(456, 20)
        Me.btnVolume.Name = "btnVolume"
        Me.btnVolume.Size = New System.Drawing.Size(17, 15)
        Me.btnVolume.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnVolume.TabIndex = 95
        Me.btnVolume.TabStop = False
        '
        'lblTime
        '
        Me.lblTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTime.AutoSize = True
        Me.lblTime.Location = New System.Drawing.Point(374, 6)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(73, 13)
        Me.lblTime.TabIndex = 94
        Me.lblTime.Text = "00:00 / 00:00"
        Me.lblTime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnPlayNext
        '
        Me.btnPlayNext.Image = CType(resources.GetObject("btnPlayNext.Image"), System.Drawing.Image)
        Me.btnPlayNext.Location = New System.Drawing.Point(134, 10)
        Me.btnPlayNext.Name = "btnPlayNext"
        Me.btnPlayNext.Size = New System.Drawing.Size(42, 29)
        Me.btnPlayNext.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnPlayNext.TabIndex = 3
        Me.btnPlayNext.TabStop = False
        '
        'btnPlayPre
        '
        Me.btnPlayPre.Image = CType(resources.GetObject("btnPlayPre.Image"), System.Drawing.Image)
        Me.btnPlayPre.Location = New System.Drawing.Point(96, 8)
        Me.btnPlayPre.Name = "btnPlayPre"
        Me.btnPlayPre.Size = New System.Drawing.Size(38, 32)
        Me.btnPlayPre.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnPlayPre.TabIndex = 2
        Me.btnPlayPre.TabStop = False
        '
        'btnPlay
        '
        Me.btnPlay.Image = CType(resources.GetObject("btnPlay.Image"), System.Drawing.Image)
        Me.btnPlay.Location = New System.Drawing.Point(50, 5)
        Me.btnPlay.Name = "btnPlay"
        Me.btnPlay.Size = New System.Drawing.Size(46, 36)
        Me.btnPlay.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnPlay.TabIndex = 1
        Me.btnPlay.TabStop = False
        '
        'btnStop
        '
        Me.btnStop.Image = CType(resources.GetObject("btnStop.Image"), System.Drawing.Image)
        Me.btnStop.Location = New System.Drawing.Point(7, 8)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(43, 32)
        Me.btnStop.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnStop.TabIndex = 0
        Me.btnStop.TabStop = False
        '
        'TimerPosition
        '
        Me.TimerPosition.Interval = 1000
        '
        'Timer_Loop
        '
        Me.Timer_Loop.Interval = 1000
        '
        'ctlPlayer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.Controls.Add(Me.Panel_Player)
        Me.Name = "ctlPlayer"
        Me.Size = New System.Drawing.Size(542, 47)
        Me.Panel_Player.ResumeLayout(False)
        Me.Panel_Player.PerformLayout()
        Me.Panel_TrackBar.ResumeLayout(False)
        Me.Panel_TrackBar.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnVolume, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnPlayNext, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnPlayPre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnPlay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnStop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel_Player As System.Windows.Forms.Panel
    Friend WithEvents tbPosition As MelvotorTrackbar.ColorSlider
    Friend WithEvents btnPlayNext As System.Windows.Forms.PictureBox
    Friend WithEvents btnPlayPre As System.Windows.Forms.PictureBox
    Friend WithEvents btnPlay As System.Windows.Forms.PictureBox
    Friend WithEvents btnStop As System.Windows.Forms.PictureBox
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents btnVolume As System.Windows.Forms.PictureBox
    Friend WithEvents Panel_TrackBar As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblNowPlaying As System.Windows.Forms.Label
    Friend WithEvents tbVolume As MelvotorTrackbar.ColorSlider
    Friend WithEvents TimerPosition As System.Windows.Forms.Timer
    Friend WithEvents Timer_Loop As System.Windows.Forms.Timer
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

End Class
