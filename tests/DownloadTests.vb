''' <summary>
''' Downloads and conversions through ctlDownloadItem, and the Download tab's menu.
''' </summary>
Public Class DownloadTests
    ''' <summary>
    ''' Runs as an unregistered user. The download is expected to stop at 30% of the file, and the
    ''' result to be converted to MP3 in the download output folder.
    ''' </summary>
    <Fact>
    Public Sub UnregisteredDownloadKeepsThirtyPercentAndConvertsToMp3()
        Dim dir As String = TestEnv.Setup()
        Dim length As Long = New FileInfo(TestEnv.MakeMedia(Path.Combine(dir, "clip.mp4"), 6)).Length
        Using site As New TestEnv.LocalSite(dir)
            Dim item As ctlDownloadItem = TestEnv.Host(New ctlDownloadItem(site.Address & "clip.mp4"))
            item.Start()
            Assert.True(TestEnv.WaitUntil(Function() item.ConvertStatus = ConvertStatus.Complete))
            ' The 30% cut is rounded up: a 12,345-byte clip gives Ceiling(3703.5) = 3704 bytes as
            ' TotalSize.
            Assert.Equal(Math.Ceiling(length * 0.3), item.TotalSize)
            Assert.Equal(Tools.correctFolderPath(Config.downloadOutputFolder) & "clip.mp3", item.ConvertedFullName)
            ' MediaInfo's Duration is in milliseconds, so dividing by 1000 gives seconds. 30% of
            ' the 6-second clip is about 1.8 s, and the wide range allows for where the cut falls
            ' in the stream.
            Dim seconds As Double = Val(New MediaInfoWrapper.MediaInfo(item.ConvertedFullName).General(0).PlayTime) / 1000
            Assert.InRange(seconds, 0.5, 3)
            ' The size label is expected to name the converted file's format as MediaInfo reports
            ' it for an MP3.
            Assert.Contains("MPEG Audio", item.lblSize.Text)
            ' The downloaded source is removed after conversion unless DeleteVideo is turned off,
            ' as the next method does. WaitUntil allows for the removal coming a little after
            ' Complete.
            Assert.True(TestEnv.WaitUntil(Function() Not IO.File.Exists(item.DownloadedFullName)))
        End Using
    End Sub

    <Fact>
    Public Sub StartGoesOnFromTheTempFileOfAStoppedDownload()
        Dim dir As String = TestEnv.Setup()
        Dim source As Byte() = IO.File.ReadAllBytes(TestEnv.MakeMedia(Path.Combine(dir, "clip.mp4"), 6))
        Using site As New TestEnv.LocalSite(dir)
            ' videoRange is on, and DeleteVideo is off so the downloaded file stays to be read
            ' back. The temp file is given the source's first 5000 bytes before Start, so the
            ' download has something to resume from.
            Dim item As New ctlDownloadItem(site.Address & "clip.mp4", "clip") With {.videoRange = True}
            item.DownloadedFullName = Tools.correctFolderPath(Config.dirDownloadTemp) & "clip.mp4"
            item.VideoConvertArgs.DeleteVideo = False
            IO.File.WriteAllBytes(item.TempFile, source.Take(5000).ToArray())
            item.Start()
            Assert.True(TestEnv.WaitUntil(Function() item.DownloadStatus = DownloadStatus.Complete))
            ' A StartPos equal to the planted temp file's length shows the request went on from
            ' there rather than from byte 0.
            Assert.Equal(5000, item.StartPos)
            Dim kept As Byte() = IO.File.ReadAllBytes(item.DownloadedFullName)
            ' The kept file may run past the 30% cut by up to 4097 bytes, so the upper bound
            ' allows the last read to overshoot the cut.
            Assert.InRange(kept.Length, CLng(Math.Ceiling(source.Length * 0.3)), CLng(Math.Ceiling(source.Length * 0.3)) + 4097)
            ' Byte-for-byte equality with the start of the source shows the resumed range was
            ' appended at the right place.
            Assert.Equal(source.Take(kept.Length), kept)

            ' The same video again finds its file name taken by the first one, which stays.
            Dim again As New ctlDownloadItem(site.Address & "clip.mp4")
            again.Start()
            ' Waiting for either end state lets a wrong Complete fail on the next line at once
            ' instead of waiting out the timeout.
            Assert.True(TestEnv.WaitUntil(Function() again.DownloadStatus = DownloadStatus.Error OrElse again.DownloadStatus = DownloadStatus.Complete))
            Assert.Equal(DownloadStatus.Error, again.DownloadStatus)
            ' The failed second download must leave the first one's file unchanged.
            Assert.Equal(kept, IO.File.ReadAllBytes(item.DownloadedFullName))
        End Using
    End Sub

    <Fact>
    Public Sub MenuOffersStartAndPauseByStatusAndRemovesAndClearsCompleted()
        Dim dir As String = TestEnv.Setup()
        Dim tab As tabDownload = TestEnv.Host(New tabDownload)
        ' This item is only added, never started. Its status is set by hand below, so each menu
        ' state can be checked without a real download.
        tab.AddToDownload(New Task.DownloadTask.Info With {.url = "http://127.0.0.1:9/a.mp4", .title = "a", .file = Path.Combine(dir, "a.mp4"), .convertArgs = New VideoConverter.convertArgs})
        Dim item As ctlDownloadItem = tab.pMain.Controls(0)
        ' A temp file on disk lets the last line check that Remove deletes it.
        IO.File.WriteAllText(item.TempFile, "part")
        item.Selected = True
        ' Opening and then closing the menu is what the checks rely on to refresh the Enabled
        ' flags of Start and Pause for the selected item.
        Dim menuFor = Function(status As DownloadStatus) As Boolean()
                          item.DownloadStatus = status
                          tab.cmsDownload.Show(tab, Point.Empty)
                          tab.cmsDownload.Close()
                          Return {tab.menuDownloadStart.Enabled, tab.menuDownloadPause.Enabled}
                      End Function
        ' Start is offered for Stopped and Error, Pause only while Downloading, and neither while
        ' Requesting.
        Assert.Equal({True, False}, menuFor(DownloadStatus.Stopped))
        Assert.Equal({False, True}, menuFor(DownloadStatus.Downloading))
        Assert.Equal({True, False}, menuFor(DownloadStatus.Error))
        Assert.Equal({False, False}, menuFor(DownloadStatus.Requesting))

        tab.AddToDownload(TestEnv.MakeMedia(Path.Combine(dir, "b.mp4"), 1), "", True)
        Dim converted As ctlDownloadItem = tab.pMain.Controls(1)
        ' Clear Complete only has something to remove once this second item has finished
        ' converting.
        Assert.True(TestEnv.WaitUntil(Function() converted.ConvertStatus = ConvertStatus.Complete))
        tab.cmsDownload.Show(tab, Point.Empty)
        tab.cmsDownload.Close()
        Assert.True(tab.menuClearComplete.Enabled)
        tab.menuClearComplete.PerformClick()
        ' Clearing completed items leaves just the first item, which never finished.
        Assert.Same(item, Assert.Single(tab.pMain.Controls.OfType(Of ctlDownloadItem)))

        ' Remove acts on the selected item, the first one, and takes its temp file with it.
        tab.menuRemove.PerformClick()
        Assert.Empty(tab.pMain.Controls)
        Assert.False(IO.File.Exists(item.TempFile))
    End Sub
End Class
