''' <summary>
''' The Search tab and the link resolution of VideoDownloader against a video site of the tests.
''' </summary>
Public Class SearchTests
    ''' <summary>
    ''' Builds a catalog of two videos, of which only "abc" has a media file, and points the
    ''' program's shared video site address at the local server; that address stays set after the
    ''' test, and the returned site must be disposed to stop the server.
    ''' </summary>
    Private Shared Function MakeSite(dir As String) As TestEnv.LocalSite
        Directory.CreateDirectory(Path.Combine(dir, "media"))
        TestEnv.MakeMedia(Path.Combine(dir, "media", "abc.mp4"), 2)
        ' "piano evening" matches only the first title, while "piano drum" matches no title,
        ' because no single title holds both words.
        IO.File.WriteAllText(Path.Combine(dir, "catalog.xml"), "<catalog><video id=""abc"" title=""Quiet Piano Evening"" duration=""00:02"" file=""media/abc.mp4"" /><video id=""def"" title=""Loud Drum Morning"" duration=""03:10"" file=""media/def.mp4"" /></catalog>")
        Dim site As New TestEnv.LocalSite(dir)
        ApowersoftVideo.ApowersoftVideo.SiteAddress = site.Address
        Return site
    End Function

    <Fact>
    Public Sub SearchListsTheTitlesHoldingEveryWordAndSaysWhenNothingMatches()
        Dim dir As String = TestEnv.Setup()
        Using site As TestEnv.LocalSite = MakeSite(dir)
            Dim tab As tabSearch = TestEnv.Host(New tabSearch)
            ' StartSearch returns before the results arrive, so WaitUntil pumps UI messages until
            ' exactly one result control has been added.
            tab.StartSearch("piano evening")
            Assert.True(TestEnv.WaitUntil(Function() tab.pMain.Controls.Count = 1))
            Dim hit As ctlSearchItem = tab.pMain.Controls(0)
            Assert.Equal("Quiet Piano Evening", hit.videoTitle)
            Assert.Equal("00:02", hit.videoDuration)
            ' The link is built from the catalog id in the video site's watch form, not from the
            ' local server's address.
            Assert.Equal("https://www.youtube.com/watch?v=abc", hit.videoUrl)
            ' The result is selected and the context menu is shown before Copy URL is clicked, as
            ' a user would do it.
            hit.Selected = True
            tab.cmsSearch.Show(tab, Point.Empty)
            tab.menuCopyURL.PerformClick()
            Assert.Equal("https://www.youtube.com/watch?v=abc", Clipboard.GetText())

            ' Answering returns the message box's prompt, and the count check confirms that a
            ' search with no match leaves the earlier result in place.
            Assert.Equal(Lang.commSearchNoMusic, TestEnv.Answering(Of frmMessageBox)(DialogResult.OK, Sub() tab.StartSearch("piano drum")))
            Assert.Equal(1, tab.pMain.Controls.Count)
        End Using
    End Sub

    <Fact>
    Public Sub ASearchThatFailsEndsAndTheNextSearchRuns()
        Dim dir As String = TestEnv.Setup()
        Using site As TestEnv.LocalSite = MakeSite(dir)
            Dim tab As tabSearch = TestEnv.Host(New tabSearch)
            Dim ended As Boolean = False
            AddHandler tab.onEndSearch, Sub() ended = True
            ' Points the search at an address the local site does not serve, so that this search
            ' fails.
            ApowersoftVideo.ApowersoftVideo.SiteAddress = "http://127.0.0.1:9/"
            tab.StartSearch("piano")
            Assert.True(TestEnv.WaitUntil(Function() ended))
            ' The loading picture is moved back above the visible area once the search ends.
            Assert.Equal(-100, tab.picLoading.Top)

            ApowersoftVideo.ApowersoftVideo.SiteAddress = site.Address
            tab.StartSearch("piano")
            Assert.True(TestEnv.WaitUntil(Function() tab.pMain.Controls.Count = 1, 10))
        End Using
    End Sub

    <Fact>
    Public Sub DownloadResolvesAKnownVideoIdAndRefusesAnUnknownOne()
        Dim dir As String = TestEnv.Setup()
        Using site As TestEnv.LocalSite = MakeSite(dir)
            ' The short link form resolves to the same id "abc" as the watch link, and the saved
            ' file takes the catalog title as its name.
            Dim known As New ctlDownloadItem("https://youtu.be/abc")
            known.Start()
            Assert.True(TestEnv.WaitUntil(Function() known.DownloadStatus = DownloadStatus.Complete))
            Assert.Equal("Quiet Piano Evening", known.videoTitle)
            Assert.EndsWith("Quiet Piano Evening.mp4", known.DownloadedFullName)

            ' "zzz" is not in the catalog, so the item ends in the Error status and its log names
            ' the id.
            Dim unknown As New ctlDownloadItem("https://www.youtube.com/watch?v=zzz")
            unknown.Start()
            Assert.True(TestEnv.WaitUntil(Function() unknown.DownloadStatus = DownloadStatus.Error))
            Assert.Contains("zzz", unknown.Logs.ToString())
        End Using
    End Sub
End Class
