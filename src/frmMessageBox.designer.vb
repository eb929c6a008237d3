<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMessageBox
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMessageBox))
        Me.pMain = New System.Windows.Forms.Panel()
        Me.rtb = New System.Windows.Forms.RichTextBox()
        Me.picImage = New System.Windows.Forms.PictureBox()
        Me.cbDontShow = New System.Windows.Forms.CheckBox()
        Me.btnNo = New YouTubeMusicConverter.UC_Button()
        Me.btnYes = New YouTubeMusicConverter.UC_Button()
        Me.btnOK = New YouTubeMusicConverter.UC_Button()
        Me.CommWindow1 = New YouTubeMusicConverter.commWindow()
        Me.timerOpacity = New System.Windows.Forms.Timer(Me.components)
        Me.pMain.SuspendLayout()
        CType(Me.picImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pMain
        '
        Me.pMain.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.pMain.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.pMain.Controls.Add(Me.rtb)
        Me.pMain.Controls.Add(Me.picImage)
        Me.pMain.Location = New System.Drawing.Point(12, 44)
        Me.pMain.Name = "pMain"
        Me.pMain.Size = New System.Drawing.Size(419, 111)
        Me.pMain.TabIndex = 1
        '
        'rtb
        '
        Me.rtb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.rtb.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.rtb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtb.Location = New System.Drawing.Point(74, 28)
        Me.rtb.Name = "rtb"
        Me.rtb.ReadOnly = True
        Me.rtb.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.rtb.Size = New System.Drawing.Size(330, 73)
        Me.rtb.TabIndex = 1
        Me.rtb.Text = ""
        '
        'picImage
        '
        Me.picImage.Image = My.Resources.Resources.MsgErrorImage
        Me.picImage.Location = New System.Drawing.Point(20, 17)
        Me.picImage.Name = "picImage"
        Me.picImage.Size = New System.Drawing.Size(48, 48)
        Me.picImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picImage.TabIndex = 0
        Me.picImage.TabStop = False
        '
        'cbDontShow
        '
        Me.cbDontShow.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbDontShow.AutoSize = True
        Me.cbDontShow.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.cbDontShow.Location = New System.Drawing.Point(17, 165)
        Me.cbDontShow.Name = "cbDontShow"
        Me.cbDontShow.Size = New System.Drawing.Size(120, 17)
        Me.cbDontShow.TabIndex = 15
        Me.cbDontShow.Text = "Don't ask me again."
        Me.cbDontShow.UseVisualStyleBackColor = False
        '
        'btnNo
        '
        Me.btnNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.btnNo.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.btnNo.Location = New System.Drawing.Point(209, 162)
        Me.btnNo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnNo.Name = "btnNo"
        Me.btnNo.Size = New System.Drawing.Size(70, 26)
        Me.btnNo.TabIndex = 14
        Me.btnNo.Text = "No"
        Me.btnNo.Title = "No"
        '
        'btnYes
        '
        Me.btnYes.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnYes.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.btnYes.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.btnYes.Location = New System.Drawing.Point(285, 162)
        Me.btnYes.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnYes.Name = "btnYes"
        Me.btnYes.Size = New System.Drawing.Size(70, 26)
        Me.btnYes.TabIndex = 13
        Me.btnYes.Text = "Yes"
        Me.btnYes.Title = "Yes"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.btnOK.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.btnOK.Location = New System.Drawing.Point(361, 162)
        Me.btnOK.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(70, 26)
        Me.btnOK.TabIndex = 12
        Me.btnOK.Text = "OK"
        Me.btnOK.Title = "OK"
        '
        'CommWindow1
        '
        Me.CommWindow1.BackColor = System.Drawing.Color.Transparent
        Me.CommWindow1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CommWindow1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.CommWindow1.form = Me
        Me.CommWindow1.Location = New System.Drawing.Point(0, 0)
        Me.CommWindow1.Name = "CommWindow1"
        Me.CommWindow1.Sizable = False
        Me.CommWindow1.Size = New System.Drawing.Size(443, 201)
        Me.CommWindow1.TabIndex = 0
        Me.CommWindow1.Text = "YouTube To MP3"
        Me.CommWindow1.Title = "YouTube To MP3"
        '
        'timerOpacity
        '
        Me.timerOpacity.Interval = 10
        '
        'frmMessageBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(443, 201)
        Me.Controls.Add(Me.cbDontShow)
        Me.Controls.Add(Me.btnNo)
        Me.Controls.Add(Me.btnYes)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.pMain)
        Me.Controls.Add(Me.CommWindow1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMessageBox"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frmMessagebox"
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(12, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.pMain.ResumeLayout(False)
        Me.pMain.PerformLayout()
        CType(Me.picImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CommWindow1 As commWindow
    Friend WithEvents pMain As System.Windows.Forms.Panel
    Friend WithEvents btnOK As YouTubeMusicConverter.UC_Button
    Friend WithEvents picImage As System.Windows.Forms.PictureBox
    Friend WithEvents btnNo As YouTubeMusicConverter.UC_Button
    Friend WithEvents btnYes As YouTubeMusicConverter.UC_Button
    Friend WithEvents cbDontShow As System.Windows.Forms.CheckBox
    Friend WithEvents rtb As System.Windows.Forms.RichTextBox
    Friend WithEvents timerOpacity As System.Windows.Forms.Timer
End Class
