<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAds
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAds))
        Me.cmWindow = New YouTubeMusicConverter.commWindow
        Me.btnClose = New YouTubeMusicConverter.UC_Button
        Me.pMain = New System.Windows.Forms.Panel
        Me.wb = New System.Windows.Forms.WebBrowser
        Me.cbDontShow = New System.Windows.Forms.CheckBox
        Me.timerOpacity = New System.Windows.Forms.Timer(Me.components)
        Me.pMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmWindow
        '
        Me.cmWindow.BackColor = System.Drawing.Color.Transparent
        Me.cmWindow.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmWindow.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.cmWindow.form = Me
        Me.cmWindow.Location = New System.Drawing.Point(0, 0)
        Me.cmWindow.Name = "cmWindow"
        Me.cmWindow.Sizable = True
        Me.cmWindow.Size = New System.Drawing.Size(700, 500)
        Me.cmWindow.TabIndex = 0
        Me.cmWindow.Text = "YouTube To MP3"
        Me.cmWindow.Title = "YouTube To MP3"
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.btnClose.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Location = New System.Drawing.Point(602, 460)
        Me.btnClose.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 26)
        Me.btnClose.TabIndex = 2
        Me.btnClose.Text = "Close"
        Me.btnClose.Title = "Close"
        '
        'pMain
        '
        Me.pMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pMain.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.pMain.Controls.Add(Me.wb)
        Me.pMain.Location = New System.Drawing.Point(12, 47)
        Me.pMain.Name = "pMain"
        Me.pMain.Size = New System.Drawing.Size(676, 396)
        Me.pMain.TabIndex = 3
        '
        'wb
        '
        Me.wb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wb.Location = New System.Drawing.Point(0, 0)
        Me.wb.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wb.Name = "wb"
        Me.wb.Size = New System.Drawing.Size(676, 396)
        Me.wb.TabIndex = 0
        '
        'cbDontShow
        '
        Me.cbDontShow.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbDontShow.AutoSize = True
        Me.cbDontShow.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.cbDontShow.Location = New System.Drawing.Point(16, 465)
        Me.cbDontShow.Name = "cbDontShow"
        Me.cbDontShow.Size = New System.Drawing.Size(128, 17)
        Me.cbDontShow.TabIndex = 4
        Me.cbDontShow.Text = "Don't show this again"
        Me.cbDontShow.UseVisualStyleBackColor = False
        '
        'timerOpacity
        '
        Me.timerOpacity.Interval = 1000
        '
        'frmAds
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(700, 500)
        Me.Controls.Add(Me.cbDontShow)
        Me.Controls.Add(Me.pMain)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.cmWindow)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmAds"
        Me.Opacity = 0
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frmAds"
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(12, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.pMain.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmWindow As YouTubeMusicConverter.commWindow
    Friend WithEvents btnClose As YouTubeMusicConverter.UC_Button
    Friend WithEvents pMain As System.Windows.Forms.Panel
    Friend WithEvents wb As System.Windows.Forms.WebBrowser
    Friend WithEvents cbDontShow As System.Windows.Forms.CheckBox
    Friend WithEvents timerOpacity As System.Windows.Forms.Timer
End Class
