<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UC_Button
    Inherits System.Windows.Forms.UserControl

    'UserControl 重写 Dispose，以清理组件列表。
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PictureBoxLeft = New System.Windows.Forms.PictureBox()
        Me.PictureBoxRight = New System.Windows.Forms.PictureBox()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.PanelBG = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.PictureBoxLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxRight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBG.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBoxLeft
        '
        Me.PictureBoxLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBoxLeft.Image = My.Resources.Resources.button_normal_left
        Me.PictureBoxLeft.Location = New System.Drawing.Point(0, 0)
        Me.PictureBoxLeft.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureBoxLeft.Name = "PictureBoxLeft"
        Me.PictureBoxLeft.Size = New System.Drawing.Size(10, 26)
        Me.PictureBoxLeft.TabIndex = 0
        Me.PictureBoxLeft.TabStop = False
        '
        'PictureBoxRight
        '
        Me.PictureBoxRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.PictureBoxRight.Image = My.Resources.Resources.button_normal_right
        Me.PictureBoxRight.Location = New System.Drawing.Point(69, 0)
        Me.PictureBoxRight.Name = "PictureBoxRight"
        Me.PictureBoxRight.Size = New System.Drawing.Size(11, 26)
        Me.PictureBoxRight.TabIndex = 1
        Me.PictureBoxRight.TabStop = False
        '
        'lblTitle
        '
        Me.lblTitle.AutoEllipsis = True
        Me.lblTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTitle.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.lblTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(59, 26)
        Me.lblTitle.TabIndex = 3
        Me.lblTitle.Text = "OK"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelBG
        '
        Me.PanelBG.BackgroundImage = My.Resources.Resources.button_normal_bg
        Me.PanelBG.Controls.Add(Me.Label1)
        Me.PanelBG.Controls.Add(Me.lblTitle)
        Me.PanelBG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelBG.Location = New System.Drawing.Point(10, 0)
        Me.PanelBG.Name = "PanelBG"
        Me.PanelBG.Size = New System.Drawing.Size(59, 26)
        Me.PanelBG.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(6, 37)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 17)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Label1"
        Me.Label1.Visible = False
        '
        'UC_Button
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.Controls.Add(Me.PanelBG)
        Me.Controls.Add(Me.PictureBoxRight)
        Me.Controls.Add(Me.PictureBoxLeft)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "UC_Button"
        Me.Size = New System.Drawing.Size(80, 26)
        CType(Me.PictureBoxLeft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxRight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBG.ResumeLayout(False)
        Me.PanelBG.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBoxLeft As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxRight As System.Windows.Forms.PictureBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents PanelBG As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label

End Class
