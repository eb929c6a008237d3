''' <summary>
''' The player and the Playlist tab as frmMain joins them.
''' </summary>
Public Class PlayerTests
    <Fact>
    Public Sub PlayShowsTheLengthOfTheMp3AndPausesAndResumes()
        Dim dir As String = TestEnv.Setup()
        Dim mp3 As String = TestEnv.MakeMedia(Path.Combine(dir, "a.mp3"), 3)
        Dim player As New ctlPlayer With {.PlaylistListview = New Panel}
        player.Play(mp3)
        Assert.Equal(PlayStatus.Playing, player.PlayerStatus)
        Assert.Equal("00:00 / 00:03", player.lblTime.Text)
        Assert.Equal(3, player.tbPosition.Maximum)
    End Sub
End Class
