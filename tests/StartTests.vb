''' <summary>
''' frmMain as the program starts it: its tabs and player, the joins between them, the close choice.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub MainWindowHostsTheTabsAndThePlayer()
        TestEnv.Setup()
        ' The volume is set before the main window starts, so the player must read it from Config
        ' while loading.
        Config.playerVolume = 35
        ' ShowMain takes the program's default frmMain instance, which is why mainWindow1.form is
        ' expected to be that same object.
        Dim main As frmMain = TestEnv.ShowMain()
        Try
            Assert.Same(main, main.mainWindow1.form)
            Assert.Same(main.tabPlaylist1.pMain, main.ctlPlayer1.PlaylistListview)
            Assert.Same(main.ctlPlayer1, main.tabDownload1.player)
            Assert.Same(main.ctlPlayer1, main.tabPlaylist1.player)
            Assert.Equal(35, main.ctlPlayer1.Volume)
            ' The Download tab title carries the number of download items, which is 0 at start.
            Assert.Equal(Lang.tabDownload & " (0)", main.btnTabDownload.lblTitle.Text)
            ' Child index 0 is the front of the z-order, meaning the Search tab is the one shown
            ' at start.
            Assert.Equal(0, main.tabControl1.Controls.GetChildIndex(main.tabSearch1))
            ' Clicking the label inside the tab button is enough to bring the Playlist tab to the
            ' front and move the selection.
            TestEnv.Click(main.btnTabPlaylist.lblTitle)
            Assert.Equal(0, main.tabControl1.Controls.GetChildIndex(main.tabPlaylist1))
            Assert.True(main.btnTabPlaylist.Selected)
            Assert.False(main.btnTabSearch.Selected)
        Finally
            main.Close()
        End Try
    End Sub

    <Fact>
    Public Sub SearchResultGoesToDownloadAndTheConvertedFileToThePlaylistAndOut()
        Dim dir As String = TestEnv.Setup()
        Dim main As frmMain = TestEnv.ShowMain()
        Try
            ' The link points where nothing is served; the test checks only that the item is
            ' queued, not that the download finishes.
            Dim entry As New ApowersoftVideo.SearchInfo.VideoEntry With {.Title = "Song", .Link = "http://127.0.0.1:9/song.mp4"}
            Dim result As New ctlSearchItem(entry)
            main.AddToDownload(result)
            Assert.True(result.isDownloading)
            Assert.Equal("http://127.0.0.1:9/song.mp4", Assert.IsType(Of ctlDownloadItem)(main.tabDownload1.pMain.Controls(0)).videoUrl)
            Assert.Equal(Lang.tabDownload & " (1)", main.btnTabDownload.lblTitle.Text)

            ' The local clip is converted to mp3 in the output folder, and the converted file
            ' lands in the playlist.
            main.tabDownload1.AddToDownload(TestEnv.MakeMedia(Path.Combine(dir, "clip.mp4"), 2), "", True)
            Dim mp3 As String = Tools.correctFolderPath(Config.downloadOutputFolder) & "clip.mp3"
            Assert.True(TestEnv.WaitUntil(Function() main.tabPlaylist1.pMain.Controls.Count = 1))
            Assert.Equal(mp3, Assert.IsType(Of ctlPlaylistItem)(main.tabPlaylist1.pMain.Controls(0)).FullName)

            Dim clip As ctlDownloadItem = main.tabDownload1.pMain.Controls.OfType(Of ctlDownloadItem).First(Function(i) i.isLocalFile)
            clip.Selected = True
            ' Setup turns on delete confirmation, so Yes must be answered; deleting the clip also
            ' removes its playlist entry and the mp3 on disk.
            TestEnv.Answering(Of frmMessageBox)(DialogResult.Yes, Sub() main.tabDownload1.menuDelete.PerformClick())
            Assert.True(TestEnv.WaitUntil(Function() main.tabPlaylist1.pMain.Controls.Count = 0))
            Assert.False(File.Exists(mp3))
        Finally
            main.Close()
        End Try
    End Sub

    <Fact>
    Public Sub CloseToTrayIsAskedOnceAndKeptAcrossARestart()
        TestEnv.Setup()
        Config.appExitConfirm = True
        Config.appCloseToTray = False
        Dim main As frmMain = TestEnv.ShowMain()
        Try
            ' The answer is None because prepare itself closes the window by clicking OK after
            ' choosing minimize and "don't ask me".
            TestEnv.Answering(Of frmCloseAction)(DialogResult.None, Sub() TestEnv.Click(main.mainWindow1.btnClose),
                                                 Sub(f)
                                                     f.rbMinimize.Checked = True
                                                     f.cbDontAskMe.Checked = True
                                                     TestEnv.Click(f.btnOK)
                                                 End Sub)
            Assert.False(main.Visible)
            Assert.True(main.notifyIcon1.Visible)
        Finally
            main.Close()
        End Try

        ' The in-memory values are reset before Read, so the asserts pass only if the choice was
        ' written to the config file.
        Config.appCloseToTray = False
        Config.appExitConfirm = True
        Config.Read()
        Assert.True(Config.appCloseToTray)
        Assert.False(Config.appExitConfirm)
    End Sub
End Class
