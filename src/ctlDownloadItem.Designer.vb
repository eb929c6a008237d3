<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlDownloadItem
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
        Me.lblSpeed = New System.Windows.Forms.Label
        Me.lblSize = New System.Windows.Forms.Label
        Me.lblTitle = New System.Windows.Forms.Label
        Me.picStatus = New System.Windows.Forms.PictureBox
        Me.btnRemove = New YouTubeMusicConverter.ctlImageButton
        CType(Me.picStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblSpeed
        '
        Me.lblSpeed.AutoEllipsis = True
        Me.lblSpeed.AutoSize = True
        Me.lblSpeed.BackColor = System.Drawing.Color.Transparent
        Me.lblSpeed.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSpeed.ForeColor = System.Drawing.Color.Gray
        Me.lblSpeed.Location = New System.Drawing.Point(185, 27)
        Me.lblSpeed.Name = "lblSpeed"
        Me.lblSpeed.Size = New System.Drawing.Size(59, 12)
        Me.lblSpeed.TabIndex = 21
        Me.lblSpeed.Text = "Speed: 0Kib"
        '
        'lblSize
        '
        Me.lblSize.AutoEllipsis = True
        Me.lblSize.AutoSize = True
        Me.lblSize.BackColor = System.Drawing.Color.Transparent
        Me.lblSize.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSize.ForeColor = System.Drawing.Color.Gray
        Me.lblSize.Location = New System.Drawing.Point(28, 27)
        Me.lblSize.Name = "lblSize"
        Me.lblSize.Size = New System.Drawing.Size(132, 12)
        Me.lblSize.TabIndex = 20
        Me.lblSize.Text = "Complete: 2.13Mib / 4.44Mib"
        '
        'lblTitle
        '
        Me.lblTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTitle.AutoEllipsis = True
        Me.lblTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblTitle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.lblTitle.Location = New System.Drawing.Point(7, 3)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(464, 18)
        Me.lblTitle.TabIndex = 17
        Me.lblTitle.Text = "As long as you love me.mp3"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'picStatus
        '
        Me.picStatus.BackColor = System.Drawing.Color.Transparent
        Me.picStatus.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picStatus.Image = Global.YouTubeMusicConverter.My.Resources.Resources.download_waiting
        Me.picStatus.Location = New System.Drawing.Point(7, 22)
        Me.picStatus.Name = "picStatus"
        Me.picStatus.Size = New System.Drawing.Size(16, 20)
        Me.picStatus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picStatus.TabIndex = 18
        Me.picStatus.TabStop = False
        '
        'btnRemove
        '
        Me.btnRemove.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRemove.BackColor = System.Drawing.Color.Transparent
        Me.btnRemove.BackgroundImage = Global.YouTubeMusicConverter.My.Resources.Resources.btnDelete
        Me.btnRemove.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnRemove.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemove.imageMouseDown = Global.YouTubeMusicConverter.My.Resources.Resources.btnDeleteMouseDown
        Me.btnRemove.imageMouseEnter = Global.YouTubeMusicConverter.My.Resources.Resources.btnDeleteMouseEnter
        Me.btnRemove.imageNormal = Global.YouTubeMusicConverter.My.Resources.Resources.btnDelete
        Me.btnRemove.Location = New System.Drawing.Point(461, 25)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(16, 16)
        Me.btnRemove.TabIndex = 22
        '
        'ctlDownloadItem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.btnRemove)
        Me.Controls.Add(Me.lblSpeed)
        Me.Controls.Add(Me.lblSize)
        Me.Controls.Add(Me.picStatus)
        Me.Controls.Add(Me.lblTitle)
        Me.Name = "ctlDownloadItem"
        Me.Size = New System.Drawing.Size(483, 44)
        CType(Me.picStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblSpeed As System.Windows.Forms.Label
    Friend WithEvents lblSize As System.Windows.Forms.Label
    Friend WithEvents picStatus As System.Windows.Forms.PictureBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents btnRemove As YouTubeMusicConverter.ctlImageButton

End Class
