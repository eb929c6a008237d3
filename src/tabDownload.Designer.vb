<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class tabDownload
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
        Me.btnAdd = New YouTubeMusicConverter.ctlImageButton()
        Me.llAddLocalfile = New System.Windows.Forms.LinkLabel()
        Me.pMain = New System.Windows.Forms.Panel()
        Me.cmsDownload = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.menuDownloadStart = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuDownloadPause = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuConvertStart = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuConvertStop = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuPlay = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.menuRemove = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuClearComplete = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.menuShowLog = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuOpenFolder = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuFileInformation = New System.Windows.Forms.ToolStripMenuItem()
        Me.llOpenFolder = New System.Windows.Forms.LinkLabel()
        Me.picOpenFolder = New System.Windows.Forms.PictureBox()
        Me.pControl.SuspendLayout()
        Me.cmsDownload.SuspendLayout()
        CType(Me.picOpenFolder, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pControl
        '
        Me.pControl.Controls.Add(Me.picOpenFolder)
        Me.pControl.Controls.Add(Me.llOpenFolder)
        Me.pControl.Controls.Add(Me.btnAdd)
        Me.pControl.Controls.Add(Me.llAddLocalfile)
        Me.pControl.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pControl.Location = New System.Drawing.Point(0, 529)
        Me.pControl.Name = "pControl"
        Me.pControl.Size = New System.Drawing.Size(550, 30)
        Me.pControl.TabIndex = 1
        '
        'btnAdd
        '
        Me.btnAdd.BackColor = System.Drawing.Color.Transparent
        Me.btnAdd.BackgroundImage = My.Resources.Resources.btnAdd
        Me.btnAdd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnAdd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAdd.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdd.imageMouseDown = My.Resources.Resources.btnAddMouseDown
        Me.btnAdd.imageMouseEnter = My.Resources.Resources.btnAddMouseEnter
        Me.btnAdd.imageNormal = My.Resources.Resources.btnAdd
        Me.btnAdd.Location = New System.Drawing.Point(6, 7)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(16, 16)
        Me.btnAdd.TabIndex = 7
        '
        'llAddLocalfile
        '
        Me.llAddLocalfile.AutoSize = True
        Me.llAddLocalfile.Location = New System.Drawing.Point(24, 8)
        Me.llAddLocalfile.Name = "llAddLocalfile"
        Me.llAddLocalfile.Size = New System.Drawing.Size(120, 13)
        Me.llAddLocalfile.TabIndex = 3
        Me.llAddLocalfile.TabStop = True
        Me.llAddLocalfile.Text = "Add local file to convert"
        '
        'pMain
        '
        Me.pMain.AutoScroll = True
        Me.pMain.BackColor = System.Drawing.Color.White
        Me.pMain.ContextMenuStrip = Me.cmsDownload
        Me.pMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pMain.Location = New System.Drawing.Point(0, 0)
        Me.pMain.Name = "pMain"
        Me.pMain.Size = New System.Drawing.Size(550, 529)
        Me.pMain.TabIndex = 2
        '
        'cmsDownload
        '
        Me.cmsDownload.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.cmsDownload.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuDownloadStart, Me.menuDownloadPause, Me.menuConvertStart, Me.menuConvertStop, Me.menuPlay, Me.ToolStripMenuItem1, Me.menuRemove, Me.menuDelete, Me.menuClearComplete, Me.ToolStripMenuItem3, Me.menuShowLog, Me.menuOpenFolder, Me.menuFileInformation})
        Me.cmsDownload.Name = "cmsDownload"
        Me.cmsDownload.Size = New System.Drawing.Size(179, 258)
        '
        'menuDownloadStart
        '
        Me.menuDownloadStart.Image = My.Resources.Resources.download_downloading1
        Me.menuDownloadStart.Name = "menuDownloadStart"
        Me.menuDownloadStart.Size = New System.Drawing.Size(178, 22)
        Me.menuDownloadStart.Text = "Start"
        '
        'menuDownloadPause
        '
        Me.menuDownloadPause.Image = My.Resources.Resources.convert_pause
        Me.menuDownloadPause.Name = "menuDownloadPause"
        Me.menuDownloadPause.Size = New System.Drawing.Size(178, 22)
        Me.menuDownloadPause.Text = "Pause"
        '
        'menuConvertStart
        '
        Me.menuConvertStart.Image = My.Resources.Resources.convert_converting
        Me.menuConvertStart.Name = "menuConvertStart"
        Me.menuConvertStart.Size = New System.Drawing.Size(178, 22)
        Me.menuConvertStart.Text = "Start"
        Me.menuConvertStart.Visible = False
        '
        'menuConvertStop
        '
        Me.menuConvertStop.Image = My.Resources.Resources.recording_stop
        Me.menuConvertStop.Name = "menuConvertStop"
        Me.menuConvertStop.Size = New System.Drawing.Size(178, 22)
        Me.menuConvertStop.Text = "Stop"
        Me.menuConvertStop.Visible = False
        '
        'menuPlay
        '
        Me.menuPlay.Image = My.Resources.Resources.recording_play
        Me.menuPlay.Name = "menuPlay"
        Me.menuPlay.Size = New System.Drawing.Size(178, 22)
        Me.menuPlay.Text = "Play..."
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(175, 6)
        '
        'menuRemove
        '
        Me.menuRemove.Image = My.Resources.Resources.recording_remove
        Me.menuRemove.Name = "menuRemove"
        Me.menuRemove.Size = New System.Drawing.Size(178, 22)
        Me.menuRemove.Text = "Remove"
        Me.menuRemove.Visible = False
        '
        'menuDelete
        '
        Me.menuDelete.Image = My.Resources.Resources.remove_from_harddisk
        Me.menuDelete.Name = "menuDelete"
        Me.menuDelete.Size = New System.Drawing.Size(178, 22)
        Me.menuDelete.Text = "Delete from Hard Disk"
        '
        'menuClearComplete
        '
        Me.menuClearComplete.Image = My.Resources.Resources.clear_completed
        Me.menuClearComplete.Name = "menuClearComplete"
        Me.menuClearComplete.Size = New System.Drawing.Size(178, 22)
        Me.menuClearComplete.Text = "Clear complete"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(175, 6)
        '
        'menuShowLog
        '
        Me.menuShowLog.Name = "menuShowLog"
        Me.menuShowLog.Size = New System.Drawing.Size(178, 22)
        Me.menuShowLog.Text = "Show download log..."
        '
        'menuOpenFolder
        '
        Me.menuOpenFolder.Name = "menuOpenFolder"
        Me.menuOpenFolder.Size = New System.Drawing.Size(178, 22)
        Me.menuOpenFolder.Text = "Open Folder..."
        '
        'menuFileInformation
        '
        Me.menuFileInformation.Image = My.Resources.Resources.information
        Me.menuFileInformation.Name = "menuFileInformation"
        Me.menuFileInformation.Size = New System.Drawing.Size(178, 22)
        Me.menuFileInformation.Text = "File information..."
        '
        'llOpenFolder
        '
        Me.llOpenFolder.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.llOpenFolder.AutoSize = True
        Me.llOpenFolder.Location = New System.Drawing.Point(477, 9)
        Me.llOpenFolder.Name = "llOpenFolder"
        Me.llOpenFolder.Size = New System.Drawing.Size(64, 13)
        Me.llOpenFolder.TabIndex = 8
        Me.llOpenFolder.TabStop = True
        Me.llOpenFolder.Text = "Open folder"
        '
        'picOpenFolder
        '
        Me.picOpenFolder.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picOpenFolder.Image = My.Resources.Resources.browser
        Me.picOpenFolder.Location = New System.Drawing.Point(459, 7)
        Me.picOpenFolder.Name = "picOpenFolder"
        Me.picOpenFolder.Size = New System.Drawing.Size(16, 16)
        Me.picOpenFolder.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picOpenFolder.TabIndex = 9
        Me.picOpenFolder.TabStop = False
        '
        'tabDownload
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pMain)
        Me.Controls.Add(Me.pControl)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "tabDownload"
        Me.Size = New System.Drawing.Size(550, 559)
        Me.pControl.ResumeLayout(False)
        Me.pControl.PerformLayout()
        Me.cmsDownload.ResumeLayout(False)
        CType(Me.picOpenFolder, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pControl As System.Windows.Forms.Panel
    Friend WithEvents llAddLocalfile As System.Windows.Forms.LinkLabel
    Friend WithEvents pMain As System.Windows.Forms.Panel
    Friend WithEvents cmsDownload As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents menuDownloadStart As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuDownloadPause As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menuRemove As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuClearComplete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menuPlay As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuOpenFolder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuShowLog As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuFileInformation As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnAdd As YouTubeMusicConverter.ctlImageButton
    Friend WithEvents menuConvertStart As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuConvertStop As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents picOpenFolder As System.Windows.Forms.PictureBox
    Friend WithEvents llOpenFolder As System.Windows.Forms.LinkLabel
End Class
