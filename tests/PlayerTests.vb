''' <summary>
''' The player and the Playlist tab.
''' </summary>
Public Class PlayerTests
    <Fact>
    Public Sub PlayerShowsTheLengthPausesResumesAndGoesOnToTheNextTrack()
        Dim dir As String = TestEnv.Setup()
        Dim list As New Panel
        list.Controls.Add(New ctlPlaylistItem(TestEnv.MakeMedia(Path.Combine(dir, "a.mp3"), 2)))
        list.Controls.Add(New ctlPlaylistItem(TestEnv.MakeMedia(Path.Combine(dir, "b.mp3"), 3)))
        ' The player is given the panel as its playlist, so when a.mp3 ends it is expected to move
        ' on to b.mp3.
        Dim player As ctlPlayer = TestEnv.Host(New ctlPlayer With {.PlaylistListview = list})
        player.Play(Path.Combine(dir, "a.mp3"))
        Assert.Equal(PlayStatus.Playing, player.PlayerStatus)
        ' Position 0 and a length of 2 seconds, matching the a.mp3 made above.
        Assert.Equal("00:00 / 00:02", player.lblTime.Text)
        ' The position bar counts whole seconds, so its maximum equals the 2-second length.
        Assert.Equal(2, player.tbPosition.Maximum)

        player.Pause()
        Dim pausedAt As String = player.lblTime.Text
        ' A condition that never holds turns WaitUntil into a plain wait, giving a running clock
        ' time to move the label.
        TestEnv.WaitUntil(Function() False, 2)
        Assert.Equal(PlayStatus.Paused, player.PlayerStatus)
        ' The unchanged label shows the position stood still while paused.
        Assert.Equal(pausedAt, player.lblTime.Text)

        player.Resume()
        Assert.Equal(PlayStatus.Playing, player.PlayerStatus)
        ' After resuming, the rest of a.mp3 plays out and the player loads b.mp3. The longer wait
        ' allows for both.
        Assert.True(TestEnv.WaitUntil(Function() player.mediaURL.EndsWith("b.mp3"), 10))
        ' The label starts again from zero with b.mp3's 3-second length.
        Assert.Equal("00:00 / 00:03", player.lblTime.Text)
    End Sub

    <Fact>
    Public Sub PlaylistTakesOnlyPlayableFilesOfAFolderRenamesAndDeletesFromDisk()
        Dim dir As String = TestEnv.Setup()
        Dim folder As String = Directory.CreateDirectory(Path.Combine(dir, "music")).FullName
        TestEnv.MakeMedia(Path.Combine(folder, "song.mp3"), 1)
        IO.File.WriteAllText(Path.Combine(folder, "notes.txt"), "text")
        ' A text file and an .mp3 with no sound must both be left out, so only song.mp3 becomes an
        ' item.
        IO.File.WriteAllText(Path.Combine(folder, "broken.mp3"), "no sound here")
        Dim tab As tabPlaylist = TestEnv.Host(New tabPlaylist)
        ' op is not public, so it is read by reflection to call AddLocalFiles and to watch
        ' isAddingLocalFile.
        Dim op As tabPlaylist.Operate = GetType(tabPlaylist).GetField("op", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(tab)
        op.AddLocalFiles(Directory.GetFiles(folder))
        ' Also waiting for isAddingLocalFile to clear makes sure the count of 1 is final and not
        ' read midway.
        Assert.True(TestEnv.WaitUntil(Function() tab.pMain.Controls.Count = 1 AndAlso Not op.isAddingLocalFile))
        Dim item As ctlPlaylistItem = tab.pMain.Controls(0)
        Assert.Equal("00:01", item.lblDuration.Text)

        item.Selected = True
        tab.menuRename.PerformClick()
        item.txtRename.Text = "renamed"
        ' EndRename renames the file on disk and keeps its .mp3 extension.
        item.EndRename()
        Assert.True(IO.File.Exists(Path.Combine(folder, "renamed.mp3")))
        Assert.False(IO.File.Exists(Path.Combine(folder, "song.mp3")))

        ' Escape cancels a rename, also once the box has lost the focus.
        tab.menuRename.PerformClick()
        item.txtRename.Text = "cancelled"
        ' OnKeyUp is protected, so it is invoked by reflection to send Escape to the rename box.
        GetType(Control).GetMethod("OnKeyUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(item.txtRename, {New KeyEventArgs(Keys.Escape)})
        ' Moving the focus to the item takes it from the box. The cancelled name must not be saved
        ' even then.
        item.Focus()
        Assert.False(item.txtRename.Visible)
        Assert.True(IO.File.Exists(Path.Combine(folder, "renamed.mp3")))

        Config.playlistDeleteConfirm = True
        ' Answering Yes confirms the deletion, and ticking the box turns the confirmation setting
        ' off, as the last check shows.
        TestEnv.Answering(Of frmMessageBox)(DialogResult.Yes, Sub() tab.menuDelete.PerformClick(), Sub(box) box.cbDontShow.Checked = True)
        Assert.Empty(tab.pMain.Controls)
        Assert.False(IO.File.Exists(Path.Combine(folder, "renamed.mp3")))
        Assert.False(Config.playlistDeleteConfirm)
    End Sub

    <Fact>
    Public Sub PlaylistComesBackAfterARestart()
        Dim dir As String = TestEnv.Setup()
        Dim before As tabPlaylist = TestEnv.Host(New tabPlaylist)
        before.AddLocalFiles(TestEnv.MakeMedia(Path.Combine(dir, "song.mp3"), 1))
        Assert.True(TestEnv.WaitUntil(Function() before.pMain.Controls.Count = 1))
        ' TaskSave writes the playlist. A new tab reading it back with TaskLoad must rebuild the
        ' item with its full path and duration.
        before.TaskSave()

        Dim after As tabPlaylist = TestEnv.Host(New tabPlaylist)
        after.TaskLoad()
        Assert.True(TestEnv.WaitUntil(Function() after.pMain.Controls.Count = 1))
        Dim item As ctlPlaylistItem = after.pMain.Controls(0)
        Assert.Equal(Path.Combine(dir, "song.mp3"), item.FullName)
        Assert.Equal("00:01", item.lblDuration.Text)
    End Sub
End Class
