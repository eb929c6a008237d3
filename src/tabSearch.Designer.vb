<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class tabSearch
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
        Me.components = New System.ComponentModel.Container()
        Me.pControl = New System.Windows.Forms.Panel()
        Me.picLoading = New System.Windows.Forms.PictureBox()
        Me.llAddToDownload = New System.Windows.Forms.LinkLabel()
        Me.btnSearch = New YouTubeMusicConverter.ctlImageButton()
        Me.txtBox = New YouTubeMusicConverter.ctlTextBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.pMain = New System.Windows.Forms.Panel()
        Me.cmsSearch = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.menuAddToDownload = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuPlay = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuCopyURL = New System.Windows.Forms.ToolStripMenuItem()
        Me.pControl.SuspendLayout()
        CType(Me.picLoading, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsSearch.SuspendLayout()
        Me.SuspendLayout()
        '
        'pControl
        '
        Me.pControl.Controls.Add(Me.picLoading)
        Me.pControl.Controls.Add(Me.llAddToDownload)
        Me.pControl.Controls.Add(Me.btnSearch)
        Me.pControl.Controls.Add(Me.txtBox)
        Me.pControl.Controls.Add(Me.CheckBox1)
        Me.pControl.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pControl.Location = New System.Drawing.Point(0, 436)
        Me.pControl.Name = "pControl"
        Me.pControl.Size = New System.Drawing.Size(478, 30)
        Me.pControl.TabIndex = 0
        '
        'picLoading
        '
        Me.picLoading.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picLoading.Image = My.Resources.Resources.loading_041
        Me.picLoading.Location = New System.Drawing.Point(249, 9)
        Me.picLoading.Name = "picLoading"
        Me.picLoading.Size = New System.Drawing.Size(16, 16)
        Me.picLoading.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picLoading.TabIndex = 8
        Me.picLoading.TabStop = False
        '
        'llAddToDownload
        '
        Me.llAddToDownload.AutoSize = True
        Me.llAddToDownload.Location = New System.Drawing.Point(23, 9)
        Me.llAddToDownload.Name = "llAddToDownload"
        Me.llAddToDownload.Size = New System.Drawing.Size(88, 13)
        Me.llAddToDownload.TabIndex = 3
        Me.llAddToDownload.TabStop = True
        Me.llAddToDownload.Text = "Add to download"
        Me.llAddToDownload.Visible = False
        '
        'btnSearch
        '
        Me.btnSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSearch.BackColor = System.Drawing.Color.Transparent
        Me.btnSearch.BackgroundImage = My.Resources.Resources.main_search_button1
        Me.btnSearch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnSearch.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSearch.imageMouseDown = My.Resources.Resources.main_search_button24
        Me.btnSearch.imageMouseEnter = My.Resources.Resources.main_search_button23
        Me.btnSearch.imageNormal = My.Resources.Resources.main_search_button1
        Me.btnSearch.Location = New System.Drawing.Point(440, 2)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(28, 27)
        Me.btnSearch.TabIndex = 2
        '
        'txtBox
        '
        Me.txtBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBox.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBox.Location = New System.Drawing.Point(271, 6)
        Me.txtBox.Name = "txtBox"
        Me.txtBox.ShowHowtoTips = False
        Me.txtBox.Size = New System.Drawing.Size(159, 22)
        Me.txtBox.TabIndex = 1
        Me.txtBox.Text = "Textbox"
        Me.txtBox.textBoxFont = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(7, 9)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.UseVisualStyleBackColor = True
        Me.CheckBox1.Visible = False
        '
        'pMain
        '
        Me.pMain.AutoScroll = True
        Me.pMain.BackColor = System.Drawing.Color.White
        Me.pMain.ContextMenuStrip = Me.cmsSearch
        Me.pMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pMain.Location = New System.Drawing.Point(0, 0)
        Me.pMain.Name = "pMain"
        Me.pMain.Size = New System.Drawing.Size(478, 436)
        Me.pMain.TabIndex = 1
        '
        'cmsSearch
        '
        Me.cmsSearch.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.cmsSearch.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuAddToDownload, Me.menuPlay, Me.menuCopyURL})
        Me.cmsSearch.Name = "CMS_Search"
        Me.cmsSearch.Size = New System.Drawing.Size(156, 92)
        '
        'menuAddToDownload
        '
        Me.menuAddToDownload.Enabled = False
        Me.menuAddToDownload.Image = My.Resources.Resources.download_downloading1
        Me.menuAddToDownload.Name = "menuAddToDownload"
        Me.menuAddToDownload.Size = New System.Drawing.Size(155, 22)
        Me.menuAddToDownload.Text = "Add to download"
        '
        'menuPlay
        '
        Me.menuPlay.Enabled = False
        Me.menuPlay.Image = My.Resources.Resources.recording_play
        Me.menuPlay.Name = "menuPlay"
        Me.menuPlay.Size = New System.Drawing.Size(155, 22)
        Me.menuPlay.Text = "Play"
        '
        'menuCopyURL
        '
        Me.menuCopyURL.Enabled = False
        Me.menuCopyURL.Name = "menuCopyURL"
        Me.menuCopyURL.Size = New System.Drawing.Size(155, 22)
        Me.menuCopyURL.Text = "Copy video URL"
        '
        'tabSearch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.Controls.Add(Me.pMain)
        Me.Controls.Add(Me.pControl)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "tabSearch"
        Me.Size = New System.Drawing.Size(478, 466)
        Me.pControl.ResumeLayout(False)
        Me.pControl.PerformLayout()
        CType(Me.picLoading, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsSearch.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pControl As System.Windows.Forms.Panel
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents txtBox As ctlTextBox
    Friend WithEvents btnSearch As ctlImageButton
    Friend WithEvents llAddToDownload As System.Windows.Forms.LinkLabel
    Friend WithEvents pMain As System.Windows.Forms.Panel
    Friend WithEvents picLoading As System.Windows.Forms.PictureBox
    Friend WithEvents cmsSearch As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents menuAddToDownload As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuCopyURL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuPlay As System.Windows.Forms.ToolStripMenuItem

End Class
