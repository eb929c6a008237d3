Imports Apowersoft

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVideoPreview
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVideoPreview))
        Me.pWebbrowser = New System.Windows.Forms.Panel
        Me.wb = New System.Windows.Forms.WebBrowser
        Me.btnClose = New YouTubeMusicConverter.UC_Button
        Me.CommWindow1 = New commWindow
        Me.btnDownload = New YouTubeMusicConverter.UC_Button
        Me.timerOpacity = New System.Windows.Forms.Timer(Me.components)
        Me.pWebbrowser.SuspendLayout()
        Me.SuspendLayout()
        '
        'pWebbrowser
        '
        Me.pWebbrowser.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pWebbrowser.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.pWebbrowser.Controls.Add(Me.wb)
        Me.pWebbrowser.Location = New System.Drawing.Point(12, 49)
        Me.pWebbrowser.Name = "pWebbrowser"
        Me.pWebbrowser.Size = New System.Drawing.Size(673, 376)
        Me.pWebbrowser.TabIndex = 3
        '
        'wb
        '
        Me.wb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wb.IsWebBrowserContextMenuEnabled = False
        Me.wb.Location = New System.Drawing.Point(0, 0)
        Me.wb.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wb.Name = "wb"
        Me.wb.ScriptErrorsSuppressed = True
        Me.wb.ScrollBarsEnabled = False
        Me.wb.Size = New System.Drawing.Size(673, 376)
        Me.wb.TabIndex = 0
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.btnClose.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Location = New System.Drawing.Point(609, 432)
        Me.btnClose.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 26)
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = "Close"
        Me.btnClose.Title = "Close"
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
        Me.CommWindow1.Size = New System.Drawing.Size(697, 471)
        Me.CommWindow1.TabIndex = 0
        Me.CommWindow1.Text = "YouTube video"
        Me.CommWindow1.Title = "YouTube video"
        '
        'btnDownload
        '
        Me.btnDownload.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDownload.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.btnDownload.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDownload.Location = New System.Drawing.Point(498, 432)
        Me.btnDownload.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnDownload.Name = "btnDownload"
        Me.btnDownload.Size = New System.Drawing.Size(107, 26)
        Me.btnDownload.TabIndex = 2
        Me.btnDownload.Text = "Download"
        Me.btnDownload.Title = "Download"
        '
        'timerOpacity
        '
        Me.timerOpacity.Interval = 10
        '
        'frmVideoPreview
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(697, 471)
        Me.Controls.Add(Me.pWebbrowser)
        Me.Controls.Add(Me.btnDownload)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.CommWindow1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmVideoPreview"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmVideoPreview"
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(12, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.pWebbrowser.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CommWindow1 As commWindow
    Friend WithEvents btnClose As UC_Button
    Friend WithEvents pWebbrowser As System.Windows.Forms.Panel
    Friend WithEvents wb As System.Windows.Forms.WebBrowser
    Friend WithEvents btnDownload As UC_Button
    Friend WithEvents timerOpacity As System.Windows.Forms.Timer
End Class
