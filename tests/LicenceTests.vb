''' <summary>
''' The trial licence, the settings file and the news feed, through the program's own callers.
''' </summary>
Public Class LicenceTests
    <Fact>
    Public Sub RegisterRefusesAWrongCodeAndAMalformedAddress()
        TestEnv.Setup()
        Dim window As New frmReg
        window.Show()
        Try
            window.txtEmailAddress.Text = "someone@example.com"
            ' A well-formed address with a code the licence check rejects must give the
            ' invalid-code message, not the invalid-email one.
            window.txtLicenseCode.Text = "12345678901234567890"
            ' The value compared is what Answering gives back after answering OK to the message
            ' box that the click brings up.
            Assert.Equal(Lang.registerInvalidCode, TestEnv.Answering(Of frmMessageBox)(DialogResult.OK, Sub() TestEnv.Click(window.btnReg)))
            ' someone@@example has a second @ and no dot after it, so it fails as an address.
            window.txtEmailAddress.Text = "someone@@example"
            Assert.Equal(Lang.registerInvalidEmail, TestEnv.Answering(Of frmMessageBox)(DialogResult.OK, Sub() TestEnv.Click(window.btnReg)))
            Assert.True(window.gUnregistred.Visible)
        Finally
            window.Close()
        End Try
        ' After both refusals nothing is registered: a fresh Verify of the stored file still
        ' fails, and no email is kept.
        Assert.False(Reg.Registered)
        Assert.False(Reg.Verify())
        Assert.Equal("", Reg.UserEmail)
    End Sub

    <Fact>
    Public Sub TrialCountsThreeDaysFromTheFirstRun()
        TestEnv.Setup()
        ' The licence type is empty here, so the file is license.txt under the folder named by
        ' App.reportName, where the License stub keeps the first run and the registration.
        Dim file As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), App.reportName, "license.txt")
        ' The file's lines are kept so the Finally block can put them back for later tests.
        Dim kept As String() = IO.File.ReadAllLines(file)
        Try
            ' With a three-day trial, a first run two days ago leaves 3 - 2 = 1 day.
            IO.File.WriteAllLines(file, {Date.Today.AddDays(-2).ToString("yyyy-MM-dd"), "", ""})
            Assert.Equal(1, Reg.DaysLeft)
            ' A first run five days ago gives 3 - 5 = -2, which is clamped to 0.
            IO.File.WriteAllLines(file, {Date.Today.AddDays(-5).ToString("yyyy-MM-dd"), "", ""})
            Assert.Equal(0, Reg.DaysLeft)
        Finally
            IO.File.WriteAllLines(file, kept)
        End Try
    End Sub

    <Fact>
    Public Sub SettingsSurviveASaveAndARead()
        Dim dir As String = TestEnv.Setup()
        Config.Read()
        ' 256 KB is the bitrate read when none was saved before.
        Assert.Equal("256 KB", Config.convertBitrate)
        Config.appLanguage = "English"
        Config.playlistDeleteConfirm = False
        Config.downloadOutputFolder = Path.Combine(dir, "music")
        Config.convertBitrate = "192 KB"
        Config.playerVolume = 35
        Config.rectMainWindow = New Rectangle(10, 20, 500, 400)
        Config.Save()
        ' These values are changed after the save, so the next Read must bring back the saved ones
        ' rather than leave these in memory.
        Config.playlistDeleteConfirm = True
        Config.convertBitrate = "256 KB"
        Config.playerVolume = 80
        Config.rectMainWindow = Rectangle.Empty

        Config.Read()
        Assert.False(Config.playlistDeleteConfirm)
        Assert.Equal("192 KB", Config.convertBitrate)
        Assert.Equal("35", Config.playerVolume)
        Assert.Equal(New Rectangle(10, 20, 500, 400), Config.rectMainWindow)
        ' Read builds the temp download folder as tmp inside the output folder and creates it.
        Assert.True(Directory.Exists(Config.dirDownloadTemp))
        Assert.Equal(Tools.correctFolderPath(Path.Combine(dir, "music")) & "tmp", Config.dirDownloadTemp)
    End Sub

    <Fact>
    Public Sub NewsFeedIsReadFromTheSiteTheSettingNames()
        Dim dir As String = TestEnv.Setup()
        ' The feed has showEnglish False, a 400x300 size and one English item whose HTML is
        ' escaped inside the XML.
        IO.File.WriteAllText(Path.Combine(dir, "news.xml"), "<Zenvitor><showEnglish>False</showEnglish><size>400x300</size><item lang=""English""><html>&lt;p&gt;news&lt;/p&gt;</html><url>http://127.0.0.1/</url></item></Zenvitor>")
        Using site As New TestEnv.LocalSite(dir)
            Apowersoft.CommUtilities.CommProduct.NewsAddress = site.Address & "news.xml"
            Dim received As Ads.Info = Nothing
            ' The handler is kept in a variable so the same delegate can be removed once the feed
            ' has arrived.
            Dim handler As Ads.onFetchedCompletedEventHandler = Sub(info) received = info
            AddHandler Ads.onFetchedCompleted, handler
            Ads.fetchAds()
            Assert.True(TestEnv.WaitUntil(Function() received IsNot Nothing))
            RemoveHandler Ads.onFetchedCompleted, handler
            Assert.False(received.showEnglish)
            Assert.Equal(New Size(400, 300), received.size)
            ' The escaped &lt;p&gt; comes back as <p> once the XML is parsed.
            Assert.Equal("<p>news</p>", Assert.Single(received.items).html)
        End Using
    End Sub
End Class
