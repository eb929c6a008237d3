<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLoad
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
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
        Me.llHomePage = New System.Windows.Forms.LinkLabel()
        Me.lblCopyright = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'llHomePage
        '
        Me.llHomePage.AutoSize = True
        Me.llHomePage.BackColor = System.Drawing.Color.Transparent
        Me.llHomePage.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.llHomePage.LinkColor = System.Drawing.Color.White
        Me.llHomePage.Location = New System.Drawing.Point(41, 126)
        Me.llHomePage.Name = "llHomePage"
        Me.llHomePage.Size = New System.Drawing.Size(294, 13)
        Me.llHomePage.TabIndex = 14
        Me.llHomePage.TabStop = True
        Me.llHomePage.Text = "http://www.zenvitor.example/youtube-music-converter.html"
        '
        'lblCopyright
        '
        Me.lblCopyright.AutoSize = True
        Me.lblCopyright.BackColor = System.Drawing.Color.Transparent
        Me.lblCopyright.ForeColor = System.Drawing.Color.White
        Me.lblCopyright.Location = New System.Drawing.Point(53, 106)
        Me.lblCopyright.Name = "lblCopyright"
        Me.lblCopyright.Size = New System.Drawing.Size(282, 13)
        Me.lblCopyright.TabIndex = 13
        Me.lblCopyright.Text = "Copyright (C) 2008-2013 Zenvitor All Rights Reserved"
        '
        'frmLoad
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.YouTubeMusicConverter.My.Resources.Resources.about
        Me.ClientSize = New System.Drawing.Size(344, 156)
        Me.Controls.Add(Me.llHomePage)
        Me.Controls.Add(Me.lblCopyright)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmLoad"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmLoad"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents llHomePage As System.Windows.Forms.LinkLabel
    Friend WithEvents lblCopyright As System.Windows.Forms.Label
End Class
