<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmiTunes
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
        Me.CommWindow1 = New YouTubeMusicConverter.commWindow()
        Me.SuspendLayout()
        '
        'CommWindow1
        '
        Me.CommWindow1.BackColor = System.Drawing.Color.Transparent
        Me.CommWindow1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CommWindow1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.CommWindow1.form = Nothing
        Me.CommWindow1.Location = New System.Drawing.Point(0, 0)
        Me.CommWindow1.Name = "CommWindow1"
        Me.CommWindow1.Sizable = False
        Me.CommWindow1.Size = New System.Drawing.Size(614, 468)
        Me.CommWindow1.TabIndex = 0
        Me.CommWindow1.Text = "Transfer to iTunes"
        Me.CommWindow1.Title = "Transfer to iTunes"
        '
        'frmiTunes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(614, 468)
        Me.Controls.Add(Me.CommWindow1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmiTunes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmiTuns"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CommWindow1 As YouTubeMusicConverter.commWindow
End Class
