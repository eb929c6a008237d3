''' <summary>
''' The Tools module through its callers: saved tasks, the shipped profiles, sizes and times.
''' </summary>
Public Class ToolsTests
    <Fact>
    Public Sub ReadProfileLoadsTheShippedMp3Profile()
        TestEnv.Setup()
        ' Profiles(0) is the MP3 profile, loaded by ReadProfile during Setup.
        Dim mp3 As VideoConverter.profileInfo = VideoConverter.Profiles(0)
        Assert.Equal({"0", "MP3", "mp3", "libmp3lame"}, {mp3.ID, mp3.Name, mp3.ExtName, mp3.Encoders(0)})
        Assert.Contains("44100", mp3.SampleRates)
        Assert.Contains("256", mp3.Bitrates)
        Assert.Contains("Stereo", mp3.Channels)
    End Sub

    <Fact>
    Public Sub DownloadTaskSaveAndLoadKeepsAnUnfinishedDownloadAndMeasuresItsTempFile()
        Dim dir As String = TestEnv.Setup()
        Dim p As New Panel
        ' The title holds characters that markup must escape, to check that they survive the save
        ' and load round trip.
        Dim item As New ctlDownloadItem("http://127.0.0.1:1/v.mp4", "A & <B>")
        item.DownloadedFullName = Path.Combine(dir, "v.mp4")
        item.TotalSize = 5000
        item.VideoConvertArgs.Bitrate = "192 KB"
        p.Controls.Add(item)
        ' New Byte(1499) has 1500 elements, so Load must measure downloadsize from this temp file
        ' rather than from any saved value.
        File.WriteAllBytes(Tools.getTempFile(item.DownloadedFullName), New Byte(1499) {})

        Task.DownloadTask.Save(p)
        ' Loading into a fresh panel shows that the infos come from the saved task file, not from
        ' the panel that was saved.
        Dim infos As Task.DownloadTask.Info() = Task.DownloadTask.Load(New Panel)

        Dim info As Task.DownloadTask.Info = Assert.Single(infos)
        Assert.Equal({"A & <B>", "http://127.0.0.1:1/v.mp4", item.DownloadedFullName}, {info.title, info.url, info.file})
        Assert.Equal(1500, info.downloadsize)
        Assert.Equal(5000, info.totalSize)
        Assert.Equal("192 KB", info.convertArgs.Bitrate)
    End Sub

    <Fact>
    Public Sub DownloadItemShowsItsSizesInMebibytes()
        TestEnv.Setup()
        Dim item As New ctlDownloadItem("http://127.0.0.1:1/v.mp4", "v")
        ' 4660000 / 1048576 ≈ 4.444 and 1500000 / 1048576 ≈ 1.43, each shown with two decimals,
        ' while 512 is shown in bytes.
        item.TotalSize = 4660000
        item.DownloadSize = 1500000
        Assert.Equal(Lang.commCompleted & ": 1.43Mib / 4.44Mib", item.lblSize.Text)
        item.DownloadSize = 512
        Assert.Equal(Lang.commCompleted & ": 512B / 4.44Mib", item.lblSize.Text)
    End Sub
End Class
