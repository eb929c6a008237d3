<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class tabPlaylist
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
        Me.components = New System.ComponentModel.Container()
        Me.pControl = New System.Windows.Forms.Panel()
        Me.llAddLocalMusic = New System.Windows.Forms.LinkLabel()
        Me.cmsMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmsAddLocal = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.menuAddFiles = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuAddFolder = New System.Windows.Forms.ToolStripMenuItem()
        Me.pMain = New System.Windows.Forms.Panel()
        Me.menuPlay = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuAddLocalMusic = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuAddFilesDropItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuAddFolderDropItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuRemove = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuClearAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuRename = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuOpenFolder = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuFileInformation = New System.Windows.Forms.ToolStripMenuItem()
        Me.picLoading = New System.Windows.Forms.PictureBox()
        Me.btnAdd = New YouTubeMusicConverter.ctlImageButton()
        Me.pControl.SuspendLayout()
        Me.cmsMenu.SuspendLayout()
        Me.cmsAddLocal.SuspendLayout()
        CType(Me.picLoading, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pControl
        '
        Me.pControl.Controls.Add(Me.llAddLocalMusic)
        Me.pControl.Controls.Add(Me.picLoading)
        Me.pControl.Controls.Add(Me.btnAdd)
        Me.pControl.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pControl.Location = New System.Drawing.Point(0, 567)
        Me.pControl.Name = "pControl"
        Me.pControl.Size = New System.Drawing.Size(521, 30)
        Me.pControl.TabIndex = 2
        '
        'llAddLocalMusic
        '
        Me.llAddLocalMusic.AutoSize = True
        Me.llAddLocalMusic.Location = New System.Drawing.Point(29, 8)
        Me.llAddLocalMusic.Name = "llAddLocalMusic"
        Me.llAddLocalMusic.Size = New System.Drawing.Size(79, 13)
        Me.llAddLocalMusic.TabIndex = 8
        Me.llAddLocalMusic.TabStop = True
        Me.llAddLocalMusic.Text = "Add local music"
        '
        'cmsMenu
        '
        Me.cmsMenu.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.cmsMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuPlay, Me.menuAddLocalMusic, Me.ToolStripMenuItem4, Me.menuRemove, Me.menuDelete, Me.menuClearAll, Me.menuRename, Me.ToolStripMenuItem5, Me.menuOpenFolder, Me.menuFileInformation})
        Me.cmsMenu.Name = "CMS_MyMusic"
        Me.cmsMenu.Size = New System.Drawing.Size(217, 192)
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(213, 6)
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(213, 6)
        '
        'cmsAddLocal
        '
        Me.cmsAddLocal.DropShadowEnabled = False
        Me.cmsAddLocal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmsAddLocal.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuAddFiles, Me.menuAddFolder})
        Me.cmsAddLocal.Name = "CMS_MyMusic"
        Me.cmsAddLocal.ShowImageMargin = False
        Me.cmsAddLocal.Size = New System.Drawing.Size(128, 70)
        '
        'menuAddFiles
        '
        Me.menuAddFiles.Name = "menuAddFiles"
        Me.menuAddFiles.Size = New System.Drawing.Size(127, 22)
        Me.menuAddFiles.Text = "Add files..."
        '
        'menuAddFolder
        '
        Me.menuAddFolder.Name = "menuAddFolder"
        Me.menuAddFolder.Size = New System.Drawing.Size(127, 22)
        Me.menuAddFolder.Text = "Add folder..."
        '
        'pMain
        '
        Me.pMain.AutoScroll = True
        Me.pMain.BackColor = System.Drawing.Color.White
        Me.pMain.ContextMenuStrip = Me.cmsMenu
        Me.pMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pMain.Location = New System.Drawing.Point(0, 0)
        Me.pMain.Name = "pMain"
        Me.pMain.Size = New System.Drawing.Size(521, 567)
        Me.pMain.TabIndex = 3
        '
        'menuPlay
        '
        Me.menuPlay.Image = My.Resources.Resources.recording_play
        Me.menuPlay.Name = "menuPlay"
        Me.menuPlay.Size = New System.Drawing.Size(216, 22)
        Me.menuPlay.Text = "Play"
        '
        'menuAddLocalMusic
        '
        Me.menuAddLocalMusic.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuAddFilesDropItem, Me.menuAddFolderDropItem})
        Me.menuAddLocalMusic.Image = My.Resources.Resources.btnAdd
        Me.menuAddLocalMusic.Name = "menuAddLocalMusic"
        Me.menuAddLocalMusic.Size = New System.Drawing.Size(216, 22)
        Me.menuAddLocalMusic.Text = "Add local music"
        '
        'menuAddFilesDropItem
        '
        Me.menuAddFilesDropItem.Name = "menuAddFilesDropItem"
        Me.menuAddFilesDropItem.Size = New System.Drawing.Size(136, 22)
        Me.menuAddFilesDropItem.Text = "Add files..."
        '
        'menuAddFolderDropItem
        '
        Me.menuAddFolderDropItem.Name = "menuAddFolderDropItem"
        Me.menuAddFolderDropItem.Size = New System.Drawing.Size(136, 22)
        Me.menuAddFolderDropItem.Text = "Add folder..."
        '
        'menuRemove
        '
        Me.menuRemove.Image = My.Resources.Resources.recording_remove
        Me.menuRemove.Name = "menuRemove"
        Me.menuRemove.Size = New System.Drawing.Size(216, 22)
        Me.menuRemove.Text = "Remove"
        '
        'menuDelete
        '
        Me.menuDelete.Image = My.Resources.Resources.remove_from_harddisk
        Me.menuDelete.Name = "menuDelete"
        Me.menuDelete.ShortcutKeys = System.Windows.Forms.Keys.Delete
        Me.menuDelete.Size = New System.Drawing.Size(216, 22)
        Me.menuDelete.Text = "Delete from Hard Disk"
        '
        'menuClearAll
        '
        Me.menuClearAll.Image = My.Resources.Resources.clear_completed
        Me.menuClearAll.Name = "menuClearAll"
        Me.menuClearAll.Size = New System.Drawing.Size(216, 22)
        Me.menuClearAll.Text = "Clear all"
        '
        'menuRename
        '
        Me.menuRename.Image = My.Resources.Resources.rename
        Me.menuRename.Name = "menuRename"
        Me.menuRename.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.menuRename.Size = New System.Drawing.Size(216, 22)
        Me.menuRename.Text = "Rename"
        '
        'menuOpenFolder
        '
        Me.menuOpenFolder.Image = My.Resources.Resources.browser
        Me.menuOpenFolder.Name = "menuOpenFolder"
        Me.menuOpenFolder.Size = New System.Drawing.Size(216, 22)
        Me.menuOpenFolder.Text = "Open folder"
        '
        'menuFileInformation
        '
        Me.menuFileInformation.Image = My.Resources.Resources.information
        Me.menuFileInformation.Name = "menuFileInformation"
        Me.menuFileInformation.Size = New System.Drawing.Size(216, 22)
        Me.menuFileInformation.Text = "File information..."
        '
        'picLoading
        '
        Me.picLoading.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picLoading.Image = My.Resources.Resources.loading_041
        Me.picLoading.Location = New System.Drawing.Point(496, 7)
        Me.picLoading.Name = "picLoading"
        Me.picLoading.Size = New System.Drawing.Size(16, 16)
        Me.picLoading.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picLoading.TabIndex = 7
        Me.picLoading.TabStop = False
        '
        'btnAdd
        '
        Me.btnAdd.BackColor = System.Drawing.Color.Transparent
        Me.btnAdd.BackgroundImage = My.Resources.Resources.btnAdd
        Me.btnAdd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnAdd.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdd.imageMouseDown = My.Resources.Resources.btnAddMouseDown
        Me.btnAdd.imageMouseEnter = My.Resources.Resources.btnAddMouseEnter
        Me.btnAdd.imageNormal = My.Resources.Resources.btnAdd
        Me.btnAdd.Location = New System.Drawing.Point(7, 7)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(16, 16)
        Me.btnAdd.TabIndex = 6
        '
        'tabPlaylist
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pMain)
        Me.Controls.Add(Me.pControl)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "tabPlaylist"
        Me.Size = New System.Drawing.Size(521, 597)
        Me.pControl.ResumeLayout(False)
        Me.pControl.PerformLayout()
        Me.cmsMenu.ResumeLayout(False)
        Me.cmsAddLocal.ResumeLayout(False)
        CType(Me.picLoading, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pControl As System.Windows.Forms.Panel
    Friend WithEvents cmsMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents menuPlay As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menuDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuRename As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menuOpenFolder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnAdd As YouTubeMusicConverter.ctlImageButton
    Friend WithEvents cmsAddLocal As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents menuAddFiles As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuAddFolder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents picLoading As System.Windows.Forms.PictureBox
    Friend WithEvents menuFileInformation As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuRemove As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuAddLocalMusic As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuAddFilesDropItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuAddFolderDropItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pMain As System.Windows.Forms.Panel
    Friend WithEvents llAddLocalMusic As System.Windows.Forms.LinkLabel
    Friend WithEvents menuClearAll As System.Windows.Forms.ToolStripMenuItem

End Class
