<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptions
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOptions))
        Me.cbDownloadPlaySound = New System.Windows.Forms.CheckBox
        Me.cbAppExitConfirm = New System.Windows.Forms.CheckBox
        Me.cbPlaylistDeleteConfirm = New System.Windows.Forms.CheckBox
        Me.cbDownloadDeleteConfirm = New System.Windows.Forms.CheckBox
        Me.cmWindow = New YouTubeMusicConverter.commWindow
        Me.btnCancel = New YouTubeMusicConverter.UC_Button
        Me.btnOK = New YouTubeMusicConverter.UC_Button
        Me.timerOpacity = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'cbDownloadPlaySound
        '
        Me.cbDownloadPlaySound.AutoEllipsis = True
        Me.cbDownloadPlaySound.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.cbDownloadPlaySound.Checked = True
        Me.cbDownloadPlaySound.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbDownloadPlaySound.Location = New System.Drawing.Point(27, 112)
        Me.cbDownloadPlaySound.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cbDownloadPlaySound.Name = "cbDownloadPlaySound"
        Me.cbDownloadPlaySound.Size = New System.Drawing.Size(371, 17)
        Me.cbDownloadPlaySound.TabIndex = 127
        Me.cbDownloadPlaySound.Text = "Play sound when task finished"
        Me.cbDownloadPlaySound.UseVisualStyleBackColor = False
        '
        'cbAppExitConfirm
        '
        Me.cbAppExitConfirm.AutoEllipsis = True
        Me.cbAppExitConfirm.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.cbAppExitConfirm.Checked = True
        Me.cbAppExitConfirm.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbAppExitConfirm.Location = New System.Drawing.Point(27, 138)
        Me.cbAppExitConfirm.Name = "cbAppExitConfirm"
        Me.cbAppExitConfirm.Size = New System.Drawing.Size(371, 17)
        Me.cbAppExitConfirm.TabIndex = 126
        Me.cbAppExitConfirm.Text = "Prompt a window when close the program."
        Me.cbAppExitConfirm.UseVisualStyleBackColor = False
        '
        'cbPlaylistDeleteConfirm
        '
        Me.cbPlaylistDeleteConfirm.AutoEllipsis = True
        Me.cbPlaylistDeleteConfirm.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.cbPlaylistDeleteConfirm.Checked = True
        Me.cbPlaylistDeleteConfirm.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbPlaylistDeleteConfirm.Location = New System.Drawing.Point(27, 86)
        Me.cbPlaylistDeleteConfirm.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cbPlaylistDeleteConfirm.Name = "cbPlaylistDeleteConfirm"
        Me.cbPlaylistDeleteConfirm.Size = New System.Drawing.Size(371, 17)
        Me.cbPlaylistDeleteConfirm.TabIndex = 124
        Me.cbPlaylistDeleteConfirm.Text = "Confirm before deleteing files from my music"
        Me.cbPlaylistDeleteConfirm.UseVisualStyleBackColor = False
        '
        'cbDownloadDeleteConfirm
        '
        Me.cbDownloadDeleteConfirm.AutoEllipsis = True
        Me.cbDownloadDeleteConfirm.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.cbDownloadDeleteConfirm.Checked = True
        Me.cbDownloadDeleteConfirm.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbDownloadDeleteConfirm.Location = New System.Drawing.Point(27, 60)
        Me.cbDownloadDeleteConfirm.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cbDownloadDeleteConfirm.Name = "cbDownloadDeleteConfirm"
        Me.cbDownloadDeleteConfirm.Size = New System.Drawing.Size(371, 17)
        Me.cbDownloadDeleteConfirm.TabIndex = 123
        Me.cbDownloadDeleteConfirm.Text = "Confirm before removing download tasks"
        Me.cbDownloadDeleteConfirm.UseVisualStyleBackColor = False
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
        Me.cmWindow.Size = New System.Drawing.Size(415, 221)
        Me.cmWindow.TabIndex = 50
        Me.cmWindow.Text = "Options"
        Me.cmWindow.Title = "Options"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.btnCancel.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.btnCancel.Location = New System.Drawing.Point(315, 181)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(83, 26)
        Me.btnCancel.TabIndex = 129
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.Title = "Cancel"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.btnOK.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.btnOK.Location = New System.Drawing.Point(239, 181)
        Me.btnOK.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(70, 26)
        Me.btnOK.TabIndex = 128
        Me.btnOK.Text = "OK"
        Me.btnOK.Title = "OK"
        '
        'timerOpacity
        '
        Me.timerOpacity.Interval = 10
        '
        'frmOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(12, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(415, 221)
        Me.Controls.Add(Me.cbDownloadPlaySound)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.cbAppExitConfirm)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.cbPlaylistDeleteConfirm)
        Me.Controls.Add(Me.cbDownloadDeleteConfirm)
        Me.Controls.Add(Me.cmWindow)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmOptions"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Options"
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(12, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cbPlaylistDeleteConfirm As System.Windows.Forms.CheckBox
    Friend WithEvents cbDownloadDeleteConfirm As System.Windows.Forms.CheckBox
    Friend WithEvents cmWindow As YouTubeMusicConverter.commWindow
    Friend WithEvents cbAppExitConfirm As System.Windows.Forms.CheckBox
    Friend WithEvents cbDownloadPlaySound As System.Windows.Forms.CheckBox
    Friend WithEvents btnCancel As UC_Button
    Friend WithEvents btnOK As UC_Button
    Friend WithEvents timerOpacity As System.Windows.Forms.Timer
End Class
