<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProfileSettings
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProfileSettings))
        Me.lblBitrate = New System.Windows.Forms.Label()
        Me.lblSampleRate = New System.Windows.Forms.Label()
        Me.cmbBitRate = New System.Windows.Forms.ComboBox()
        Me.lblEncoder = New System.Windows.Forms.Label()
        Me.cmbChannel = New System.Windows.Forms.ComboBox()
        Me.lblChannels = New System.Windows.Forms.Label()
        Me.cmbEncoder = New System.Windows.Forms.ComboBox()
        Me.cmbSampleRate = New System.Windows.Forms.ComboBox()
        Me.txtOutput = New System.Windows.Forms.TextBox()
        Me.lbloutput = New System.Windows.Forms.Label()
        Me.lblprofile = New System.Windows.Forms.Label()
        Me.cmbProfiles = New System.Windows.Forms.ComboBox()
        Me.cbDontAskMe = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnBrowse = New System.Windows.Forms.Button()
        Me.timerOpacity = New System.Windows.Forms.Timer(Me.components)
        Me.cbDontDeleteVideo = New System.Windows.Forms.CheckBox()
        Me.btnCancel = New YouTubeMusicConverter.UC_Button()
        Me.btnOK = New YouTubeMusicConverter.UC_Button()
        Me.cmWindow = New YouTubeMusicConverter.commWindow()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblBitrate
        '
        Me.lblBitrate.AutoEllipsis = True
        Me.lblBitrate.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.lblBitrate.Location = New System.Drawing.Point(205, 109)
        Me.lblBitrate.Name = "lblBitrate"
        Me.lblBitrate.Size = New System.Drawing.Size(74, 13)
        Me.lblBitrate.TabIndex = 47
        Me.lblBitrate.Text = "Bit Rate:"
        '
        'lblSampleRate
        '
        Me.lblSampleRate.AutoEllipsis = True
        Me.lblSampleRate.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.lblSampleRate.Location = New System.Drawing.Point(13, 79)
        Me.lblSampleRate.Name = "lblSampleRate"
        Me.lblSampleRate.Size = New System.Drawing.Size(91, 13)
        Me.lblSampleRate.TabIndex = 44
        Me.lblSampleRate.Text = "Sample Rate:"
        '
        'cmbBitRate
        '
        Me.cmbBitRate.BackColor = System.Drawing.Color.White
        Me.cmbBitRate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBitRate.FormattingEnabled = True
        Me.cmbBitRate.Location = New System.Drawing.Point(284, 105)
        Me.cmbBitRate.Name = "cmbBitRate"
        Me.cmbBitRate.Size = New System.Drawing.Size(80, 21)
        Me.cmbBitRate.TabIndex = 6
        '
        'lblEncoder
        '
        Me.lblEncoder.AutoEllipsis = True
        Me.lblEncoder.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.lblEncoder.Location = New System.Drawing.Point(13, 108)
        Me.lblEncoder.Name = "lblEncoder"
        Me.lblEncoder.Size = New System.Drawing.Size(91, 13)
        Me.lblEncoder.TabIndex = 45
        Me.lblEncoder.Text = "Encoder:"
        '
        'cmbChannel
        '
        Me.cmbChannel.BackColor = System.Drawing.Color.White
        Me.cmbChannel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbChannel.FormattingEnabled = True
        Me.cmbChannel.Location = New System.Drawing.Point(284, 76)
        Me.cmbChannel.Name = "cmbChannel"
        Me.cmbChannel.Size = New System.Drawing.Size(80, 21)
        Me.cmbChannel.TabIndex = 4
        '
        'lblChannels
        '
        Me.lblChannels.AutoEllipsis = True
        Me.lblChannels.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.lblChannels.Location = New System.Drawing.Point(205, 79)
        Me.lblChannels.Name = "lblChannels"
        Me.lblChannels.Size = New System.Drawing.Size(74, 13)
        Me.lblChannels.TabIndex = 46
        Me.lblChannels.Text = "Channel:"
        '
        'cmbEncoder
        '
        Me.cmbEncoder.BackColor = System.Drawing.Color.White
        Me.cmbEncoder.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEncoder.FormattingEnabled = True
        Me.cmbEncoder.Location = New System.Drawing.Point(109, 104)
        Me.cmbEncoder.Name = "cmbEncoder"
        Me.cmbEncoder.Size = New System.Drawing.Size(86, 21)
        Me.cmbEncoder.TabIndex = 5
        '
        'cmbSampleRate
        '
        Me.cmbSampleRate.BackColor = System.Drawing.Color.White
        Me.cmbSampleRate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSampleRate.FormattingEnabled = True
        Me.cmbSampleRate.Location = New System.Drawing.Point(109, 77)
        Me.cmbSampleRate.Name = "cmbSampleRate"
        Me.cmbSampleRate.Size = New System.Drawing.Size(86, 21)
        Me.cmbSampleRate.TabIndex = 3
        '
        'txtOutput
        '
        Me.txtOutput.BackColor = System.Drawing.Color.White
        Me.txtOutput.Location = New System.Drawing.Point(110, 9)
        Me.txtOutput.Name = "txtOutput"
        Me.txtOutput.ReadOnly = True
        Me.txtOutput.Size = New System.Drawing.Size(220, 20)
        Me.txtOutput.TabIndex = 1
        '
        'lbloutput
        '
        Me.lbloutput.AutoEllipsis = True
        Me.lbloutput.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.lbloutput.Location = New System.Drawing.Point(13, 11)
        Me.lbloutput.Name = "lbloutput"
        Me.lbloutput.Size = New System.Drawing.Size(91, 13)
        Me.lbloutput.TabIndex = 50
        Me.lbloutput.Text = "Output:"
        '
        'lblprofile
        '
        Me.lblprofile.AutoEllipsis = True
        Me.lblprofile.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.lblprofile.Location = New System.Drawing.Point(13, 43)
        Me.lblprofile.Name = "lblprofile"
        Me.lblprofile.Size = New System.Drawing.Size(91, 13)
        Me.lblprofile.TabIndex = 53
        Me.lblprofile.Text = "Profile:"
        '
        'cmbProfiles
        '
        Me.cmbProfiles.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbProfiles.FormattingEnabled = True
        Me.cmbProfiles.Location = New System.Drawing.Point(110, 39)
        Me.cmbProfiles.Name = "cmbProfiles"
        Me.cmbProfiles.Size = New System.Drawing.Size(254, 21)
        Me.cmbProfiles.TabIndex = 2
        '
        'cbDontAskMe
        '
        Me.cbDontAskMe.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbDontAskMe.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.cbDontAskMe.Location = New System.Drawing.Point(18, 235)
        Me.cbDontAskMe.Name = "cbDontAskMe"
        Me.cbDontAskMe.Size = New System.Drawing.Size(132, 17)
        Me.cbDontAskMe.TabIndex = 7
        Me.cbDontAskMe.Text = "Don't ask me again"
        Me.cbDontAskMe.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.Panel1.Controls.Add(Me.btnBrowse)
        Me.Panel1.Controls.Add(Me.cmbChannel)
        Me.Panel1.Controls.Add(Me.lblBitrate)
        Me.Panel1.Controls.Add(Me.lbloutput)
        Me.Panel1.Controls.Add(Me.lblSampleRate)
        Me.Panel1.Controls.Add(Me.txtOutput)
        Me.Panel1.Controls.Add(Me.cmbBitRate)
        Me.Panel1.Controls.Add(Me.lblprofile)
        Me.Panel1.Controls.Add(Me.cmbProfiles)
        Me.Panel1.Controls.Add(Me.lblEncoder)
        Me.Panel1.Controls.Add(Me.cmbSampleRate)
        Me.Panel1.Controls.Add(Me.cmbEncoder)
        Me.Panel1.Controls.Add(Me.lblChannels)
        Me.Panel1.Location = New System.Drawing.Point(18, 57)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(389, 134)
        Me.Panel1.TabIndex = 63
        '
        'btnBrowse
        '
        Me.btnBrowse.AutoSize = True
        Me.btnBrowse.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnBrowse.Location = New System.Drawing.Point(336, 8)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(29, 23)
        Me.btnBrowse.TabIndex = 54
        Me.btnBrowse.Text = "..."
        Me.btnBrowse.UseVisualStyleBackColor = True
        '
        'timerOpacity
        '
        Me.timerOpacity.Interval = 10
        '
        'cbDontDeleteVideo
        '
        Me.cbDontDeleteVideo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbDontDeleteVideo.AutoSize = True
        Me.cbDontDeleteVideo.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.cbDontDeleteVideo.Location = New System.Drawing.Point(32, 195)
        Me.cbDontDeleteVideo.Name = "cbDontDeleteVideo"
        Me.cbDontDeleteVideo.Size = New System.Drawing.Size(257, 17)
        Me.cbDontDeleteVideo.TabIndex = 64
        Me.cbDontDeleteVideo.Text = "Don't delete video file after converting complete"
        Me.cbDontDeleteVideo.UseVisualStyleBackColor = False
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.btnCancel.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.btnCancel.Location = New System.Drawing.Point(321, 230)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(83, 26)
        Me.btnCancel.TabIndex = 62
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.Title = "Cancel"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.btnOK.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.btnOK.Location = New System.Drawing.Point(245, 230)
        Me.btnOK.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(70, 26)
        Me.btnOK.TabIndex = 61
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
        Me.cmWindow.Size = New System.Drawing.Size(425, 273)
        Me.cmWindow.TabIndex = 52
        Me.cmWindow.Text = "Output Setting"
        Me.cmWindow.Title = "Output Setting"
        '
        'frmProfileSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(12, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(425, 273)
        Me.Controls.Add(Me.cbDontDeleteVideo)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.cbDontAskMe)
        Me.Controls.Add(Me.cmWindow)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmProfileSettings"
        Me.Opacity = 0R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Advanced Setting"
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(12, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblBitrate As System.Windows.Forms.Label
    Friend WithEvents lblSampleRate As System.Windows.Forms.Label
    Friend WithEvents cmbBitRate As System.Windows.Forms.ComboBox
    Friend WithEvents lblEncoder As System.Windows.Forms.Label
    Friend WithEvents cmbChannel As System.Windows.Forms.ComboBox
    Friend WithEvents lblChannels As System.Windows.Forms.Label
    Friend WithEvents cmbEncoder As System.Windows.Forms.ComboBox
    Friend WithEvents cmbSampleRate As System.Windows.Forms.ComboBox
    Friend WithEvents txtOutput As System.Windows.Forms.TextBox
    Friend WithEvents lbloutput As System.Windows.Forms.Label
    Friend WithEvents cmWindow As commWindow
    Friend WithEvents lblprofile As System.Windows.Forms.Label
    Friend WithEvents cmbProfiles As System.Windows.Forms.ComboBox
    Friend WithEvents cbDontAskMe As System.Windows.Forms.CheckBox
    Friend WithEvents btnCancel As UC_Button
    Friend WithEvents btnOK As UC_Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnBrowse As System.Windows.Forms.Button
    Friend WithEvents timerOpacity As System.Windows.Forms.Timer
    Friend WithEvents cbDontDeleteVideo As System.Windows.Forms.CheckBox
End Class
