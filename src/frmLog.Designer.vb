<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLog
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLog))
        Me.rtbLog = New System.Windows.Forms.RichTextBox
        Me.llCopy = New System.Windows.Forms.LinkLabel
        Me.btnOK = New YouTubeMusicConverter.UC_Button
        Me.cmWindow = New YouTubeMusicConverter.commWindow
        Me.btnSave = New YouTubeMusicConverter.UC_Button
        Me.btnClear = New YouTubeMusicConverter.UC_Button
        Me.timerOpacity = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'rtbLog
        '
        Me.rtbLog.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtbLog.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.rtbLog.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbLog.Location = New System.Drawing.Point(12, 48)
        Me.rtbLog.Name = "rtbLog"
        Me.rtbLog.ReadOnly = True
        Me.rtbLog.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.rtbLog.Size = New System.Drawing.Size(517, 435)
        Me.rtbLog.TabIndex = 128
        Me.rtbLog.Text = ""
        '
        'llCopy
        '
        Me.llCopy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.llCopy.AutoSize = True
        Me.llCopy.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.llCopy.Location = New System.Drawing.Point(17, 509)
        Me.llCopy.Name = "llCopy"
        Me.llCopy.Size = New System.Drawing.Size(93, 13)
        Me.llCopy.TabIndex = 130
        Me.llCopy.TabStop = True
        Me.llCopy.Text = "Copy to Clipboard"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.btnOK.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Location = New System.Drawing.Point(450, 502)
        Me.btnOK.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 26)
        Me.btnOK.TabIndex = 129
        Me.btnOK.Text = "Close"
        Me.btnOK.Title = "Close"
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
        Me.cmWindow.Size = New System.Drawing.Size(541, 543)
        Me.cmWindow.TabIndex = 50
        Me.cmWindow.Text = "YouTube To MP3"
        Me.cmWindow.Title = "YouTube To MP3"
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.btnSave.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Location = New System.Drawing.Point(354, 502)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(90, 26)
        Me.btnSave.TabIndex = 131
        Me.btnSave.Text = "Save as"
        Me.btnSave.Title = "Save as"
        '
        'btnClear
        '
        Me.btnClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClear.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.btnClear.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.btnClear.Location = New System.Drawing.Point(275, 502)
        Me.btnClear.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(73, 26)
        Me.btnClear.TabIndex = 132
        Me.btnClear.Text = "Clear"
        Me.btnClear.Title = "Clear"
        Me.btnClear.Visible = False
        '
        'timerOpacity
        '
        Me.timerOpacity.Interval = 10
        '
        'frmLog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(12, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(541, 543)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.llCopy)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.rtbLog)
        Me.Controls.Add(Me.cmWindow)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(370, 350)
        Me.Name = "frmLog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Options"
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(12, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmWindow As commWindow
    Friend WithEvents rtbLog As System.Windows.Forms.RichTextBox
    Friend WithEvents btnOK As UC_Button
    Friend WithEvents llCopy As System.Windows.Forms.LinkLabel
    Friend WithEvents btnSave As UC_Button
    Friend WithEvents btnClear As UC_Button
    Friend WithEvents timerOpacity As System.Windows.Forms.Timer
End Class
