<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Me.mainWindow1 = New YouTubeMusicConverter.mainWindow
        Me.pTabs = New System.Windows.Forms.Panel
        Me.btnTabSearch = New YouTubeMusicConverter.ctlTabPageButton
        Me.btnTabDownload = New YouTubeMusicConverter.ctlTabPageButton
        Me.btnTabPlaylist = New YouTubeMusicConverter.ctlTabPageButton
        Me.tabControl1 = New YouTubeMusicConverter.ctlTabControl
        Me.tabSearch1 = New YouTubeMusicConverter.tabSearch
        Me.tabDownload1 = New YouTubeMusicConverter.tabDownload
        Me.tabPlaylist1 = New YouTubeMusicConverter.tabPlaylist
        Me.ctlPlayer1 = New YouTubeMusicConverter.ctlPlayer
        Me.notifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.cmsTray = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.menuShowMainWindow = New System.Windows.Forms.ToolStripMenuItem
        Me.menuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.pTabs.SuspendLayout()
        Me.cmsTray.SuspendLayout()
        Me.SuspendLayout()
        '
        'pTabs
        '
        Me.pTabs.Controls.Add(Me.btnTabPlaylist)
        Me.pTabs.Controls.Add(Me.btnTabDownload)
        Me.pTabs.Controls.Add(Me.btnTabSearch)
        Me.pTabs.Dock = System.Windows.Forms.DockStyle.Top
        Me.pTabs.Name = "pTabs"
        Me.pTabs.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.pTabs.Size = New System.Drawing.Size(740, 37)
        '
        'btnTabSearch
        '
        Me.btnTabSearch.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnTabSearch.Name = "btnTabSearch"
        '
        'btnTabDownload
        '
        Me.btnTabDownload.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnTabDownload.Name = "btnTabDownload"
        '
        'btnTabPlaylist
        '
        Me.btnTabPlaylist.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnTabPlaylist.Name = "btnTabPlaylist"
        '
        'tabControl1
        '
        Me.tabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabControl1.Name = "tabControl1"
        Me.tabControl1.Controls.Add(Me.tabSearch1)
        Me.tabControl1.Controls.Add(Me.tabDownload1)
        Me.tabControl1.Controls.Add(Me.tabPlaylist1)
        '
        'tabSearch1
        '
        Me.tabSearch1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabSearch1.Name = "tabSearch1"
        '
        'tabDownload1
        '
        Me.tabDownload1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabDownload1.Name = "tabDownload1"
        '
        'tabPlaylist1
        '
        Me.tabPlaylist1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabPlaylist1.Name = "tabPlaylist1"
        '
        'ctlPlayer1
        '
        Me.ctlPlayer1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ctlPlayer1.Name = "ctlPlayer1"
        '
        'mainWindow1
        '
        Me.mainWindow1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.mainWindow1.Name = "mainWindow1"
        Me.mainWindow1.pMain.Controls.Add(Me.tabControl1)
        Me.mainWindow1.pMain.Controls.Add(Me.pTabs)
        Me.mainWindow1.pMain.Controls.Add(Me.ctlPlayer1)
        Me.tabControl1.BringToFront()
        '
        'notifyIcon1
        '
        Me.notifyIcon1.ContextMenuStrip = Me.cmsTray
        '
        'cmsTray
        '
        Me.cmsTray.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuShowMainWindow, Me.menuExit})
        Me.cmsTray.Name = "cmsTray"
        '
        'menuShowMainWindow
        '
        Me.menuShowMainWindow.Name = "menuShowMainWindow"
        Me.menuShowMainWindow.Text = "Show main window"
        '
        'menuExit
        '
        Me.menuExit.Name = "menuExit"
        Me.menuExit.Text = "Exit"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(740, 675)
        Me.Controls.Add(Me.mainWindow1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MinimumSize = New System.Drawing.Size(451, 435)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.pTabs.ResumeLayout(False)
        Me.cmsTray.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents mainWindow1 As YouTubeMusicConverter.mainWindow
    Friend WithEvents pTabs As System.Windows.Forms.Panel
    Friend WithEvents btnTabSearch As YouTubeMusicConverter.ctlTabPageButton
    Friend WithEvents btnTabDownload As YouTubeMusicConverter.ctlTabPageButton
    Friend WithEvents btnTabPlaylist As YouTubeMusicConverter.ctlTabPageButton
    Friend WithEvents tabControl1 As YouTubeMusicConverter.ctlTabControl
    Friend WithEvents tabSearch1 As YouTubeMusicConverter.tabSearch
    Friend WithEvents tabDownload1 As YouTubeMusicConverter.tabDownload
    Friend WithEvents tabPlaylist1 As YouTubeMusicConverter.tabPlaylist
    Friend WithEvents ctlPlayer1 As YouTubeMusicConverter.ctlPlayer
    Friend WithEvents notifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents cmsTray As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents menuShowMainWindow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuExit As System.Windows.Forms.ToolStripMenuItem
End Class
