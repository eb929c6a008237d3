Imports System.IO

''' <summary>
''' Plays one audio file at a time through a lazily created libZPlay player and keeps a row of
''' picture-box buttons, a position slider, a volume slider and two labels in step with it. Play
''' reads the whole file into memory, opens it as a stream, starts playback and sets PlayerStatus,
''' whose setter redraws the play button and the position slider. A one-second timer polls the
''' player to move the slider and label, and when the player reports it is no longer playing it
''' stops and starts the file returned by Operate.getNext. Track order comes from the child controls
''' of the panel assigned to PlaylistListview, which the nested Operate class keeps in shared state
''' together with the file now playing. Seeking happens on mouse-up of the position slider, and
''' volume changes go to the player and to Config.playerVolume.
''' </summary>
Public Class ctlPlayer
    ''' <summary>
    ''' Stays Nothing until the first Play with an existing file and is then reused for every later
    ''' track, so Pause, Stop and Resume do nothing before that.
    ''' </summary>
    Private zPlayer As libZPlay.ZPlay = Nothing

    Public Event OnStopped(ByVal file As String)
    Public Event OnPaused(ByVal file As String)
    Public Event OnPlay(ByVal file As String)
    Public Event OnResume(ByVal file As String)

    ''' <summary>
    ''' Kept after Stop, so the play button's Stopped case and a Play call with an empty string both
    ''' start this file again.
    ''' </summary>
    Public Property mediaURL As String = ""
    ''' <summary>
    ''' Whole seconds of the open stream; it is also the maximum of the position slider and the
    ''' total shown in lblTime.
    ''' </summary>
    Public Property DurationSeconds As UInteger = 0
    Private Property player_status As PlayStatus = PlayStatus.Stopped

    ''' <summary>
    ''' True while Play runs and also before the first Play completes; seeks from the position
    ''' slider are ignored while it is True.
    ''' </summary>
    Private isInit As Boolean = True
    ''' <summary>
    ''' All members are Shared, so the panel and the current file are one set of values for every
    ''' ctlPlayer instance, and setting PlaylistListview on any instance changes them for all.
    ''' </summary>
    Private Class Operate
        Public Shared Property PlaylistListview As Panel = Nothing
        Public Shared Property CurrentPlayingFile As String = ""
        ''' <summary>
        ''' Finds the index of CurrentPlayingFile among the panel's children by comparing FullName;
        ''' no file, no panel or no match all give 0, and an exception also ends with 0, the Integer
        ''' default.
        ''' </summary>
        Private Shared Function getCurrentItemPosition() As Integer
            Try
                If CurrentPlayingFile <> "" Then
                    If PlaylistListview IsNot Nothing Then
                        With PlaylistListview
                            For i As Integer = 0 To .Controls.Count - 1
                                If CType(.Controls.Item(i), ctlPlaylistItem).FullName = CurrentPlayingFile Then
                                    Return i
                                End If
                            Next
                        End With
                    End If
                    Return 0
                Else
                    Return 0
                End If
            Catch ex As Exception
                Tools.log(ex.ToString)
            End Try
        End Function
        ''' <summary>
        ''' Returns the FullName of the first selected child in panel order, or an empty string when
        ''' none is selected or a child is not a ctlPlaylistItem.
        ''' </summary>
        Public Shared Function getFileFromSelectedItem() As String
            Try
                For Each x As ctlPlaylistItem In PlaylistListview.Controls
                    If x.Selected Then
                        Return x.FullName
                    End If
                Next
                Return ""
            Catch ex As Exception
                Tools.log(ex.ToString)
                Return ""
            End Try
        End Function
        ''' <summary>
        ''' An index at or past the end wraps to 0, e.g. 5 in a panel of 5 items gives item 0; a
        ''' negative index lands in the catch and yields an empty string.
        ''' </summary>
        Public Shared Function getFileFromPosition(ByVal pos As Integer) As String
            Try
                If pos >= PlaylistListview.Controls.Count Then
                    pos = 0
                End If
                Return CType(PlaylistListview.Controls.Item(pos), ctlPlaylistItem).FullName
            Catch ex As Exception
                Tools.log(ex.ToString)
                Return ""
            End Try
        End Function
        ''' <summary>
        ''' Works by index: the current position plus one, with getFileFromPosition wrapping the
        ''' last index back to 0, so with 4 items and the current at 3 it returns item 0.
        ''' </summary>
        Public Shared Function getPrev() As String
            Try
                If PlaylistListview IsNot Nothing Then
                    With PlaylistListview
                        If .Controls.Count > 0 Then
                            Dim pos As Integer = getCurrentItemPosition()
                            pos += 1
                            Return getFileFromPosition(pos)
                        End If
                    End With
                End If
                Return ""
            Catch ex As Exception
                Tools.log(ex.ToString)
                Return ""
            End Try
        End Function
        ''' <summary>
        ''' Works by index: the current position minus one, wrapping to the last child, so with 4
        ''' items and the current at 0 it returns item 3; with no current file it returns an empty
        ''' string.
        ''' </summary>
        Public Shared Function getNext() As String
            Try
                If PlaylistListview IsNot Nothing Then
                    With PlaylistListview
                        If CurrentPlayingFile <> "" Then
                            Dim pos As Integer = getCurrentItemPosition()
                            pos -= 1
                            If pos < 0 Then
                                pos = PlaylistListview.Controls.Count - 1
                            End If
                            Return getFileFromPosition(pos)
                        End If
                    End With
                End If
                Return ""
            Catch ex As Exception
                Tools.log(ex.ToString)
                Return ""
            End Try
        End Function
    End Class
    
    ''' <summary>
    ''' The setter shows the muted image when the value is 0, and the normal one otherwise, but does
    ''' not pass the value to the player; the next Play applies it.
    ''' </summary>
    Public Property Volume() As Integer
        Get
            Return tbVolume.Value
        End Get
        Set(ByVal value As Integer)
            tbVolume.Value = value
            If tbVolume.Value = 0 Then
                btnVolume.Image = My.Resources.vulome4
            Else
                btnVolume.Image = My.Resources.vulome1
            End If
        End Set
    End Property

    Private _lv As Panel = Nothing
    ''' <summary>
    ''' Must be set before Play is asked to choose a file from the playlist, because that path reads
    ''' this panel's Controls.
    ''' </summary>
    Public Property PlaylistListview() As Panel
        Get
            Return _lv
        End Get
        Set(ByVal value As Panel)
            _lv = value
            Operate.PlaylistListview = _lv
        End Set
    End Property

    ''' <summary>
    ''' The play button uses three images per state: 1 normal, 2 hover, 3 pressed, with the pause
    ''' set shown while playing and the play set otherwise.
    ''' </summary>
    Private Sub btnPlayPause_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnPlay.MouseDown
        If PlayerStatus = PlayStatus.Playing Then
            btnPlay.Image = My.Resources.main_play_pause3
        Else
            btnPlay.Image = My.Resources.main_play_play3
        End If
    End Sub
    Private Sub btnPlayPause_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPlay.MouseEnter
        If PlayerStatus = PlayStatus.Playing Then
            btnPlay.Image = My.Resources.main_play_pause2
        Else
            btnPlay.Image = My.Resources.main_play_play2
        End If
    End Sub
    Private Sub btnPlayPause_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPlay.MouseLeave
        If PlayerStatus = PlayStatus.Playing Then
            btnPlay.Image = My.Resources.main_play_pause1
        Else
            btnPlay.Image = My.Resources.main_play_play1
        End If
    End Sub
    Private Sub btnPlayPause_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnPlay.MouseUp
        If PlayerStatus = PlayStatus.Playing Then
            btnPlay.Image = My.Resources.main_play_pause1
        Else
            btnPlay.Image = My.Resources.main_play_play1
        End If
    End Sub


    ''' <summary>
    ''' The stop, previous and next buttons use the same three-image scheme as the play button.
    ''' </summary>
    Private Sub btnPlayStop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnStop.MouseDown
        btnStop.Image = My.Resources.main_play_stop3
    End Sub
    Private Sub btnPlayStop_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnStop.MouseEnter
        btnStop.Image = My.Resources.main_play_stop2
    End Sub
    Private Sub btnPlayStop_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnStop.MouseLeave
        btnStop.Image = My.Resources.main_play_stop1
    End Sub
    Private Sub btnPlayStop_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnStop.MouseUp
        btnStop.Image = My.Resources.main_play_stop1
    End Sub

    Private Sub btnPlayPre_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnPlayPre.MouseDown
        btnPlayPre.Image = My.Resources.main_play_previous3
    End Sub
    Private Sub btnPlayPre_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPlayPre.MouseEnter
        btnPlayPre.Image = My.Resources.main_play_previous2
    End Sub
    Private Sub btnPlayPre_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPlayPre.MouseLeave
        btnPlayPre.Image = My.Resources.main_play_previous1
    End Sub
    Private Sub btnPlayPre_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnPlayPre.MouseUp
        btnPlayPre.Image = My.Resources.main_play_previous1
    End Sub

    Private Sub btnPlayNext_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnPlayNext.MouseDown
        btnPlayNext.Image = My.Resources.main_play_next3
    End Sub
    Private Sub btnPlayNext_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPlayNext.MouseEnter
        btnPlayNext.Image = My.Resources.main_play_next2
    End Sub
    Private Sub btnPlayNext_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPlayNext.MouseLeave
        btnPlayNext.Image = My.Resources.main_play_next1
    End Sub
    Private Sub btnPlayNext_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnPlayNext.MouseUp
        btnPlayNext.Image = My.Resources.main_play_next1
    End Sub


    ''' <summary>
    ''' The setter is the one place the play button image and the position slider follow the state,
    ''' so status changes should go through it and not through player_status.
    ''' </summary>
    Public Property PlayerStatus As PlayStatus
        Get
            Return player_status
        End Get
        Set(ByVal value As PlayStatus)
            Try
                player_status = value
                Select Case player_status
                    ' Stopped resets the slider, clears the title and shows zero against the last
                    ' duration.
                    Case PlayStatus.Stopped
                        btnPlay.Image = My.Resources.main_play_play1
                        tbPosition.Value = 0
                        tbPosition.Enabled = False
                        lblNowPlaying.Text = ""
                        ShowPosition(0, DurationSeconds)
                    Case PlayStatus.Paused
                        btnPlay.Image = My.Resources.main_play_play1
                    Case PlayStatus.Playing
                        btnPlay.Image = My.Resources.main_play_pause1
                        tbPosition.Enabled = True
                End Select
            Catch ex As Exception
                Tools.log(ex.ToString)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' An empty file argument keeps the previous mediaURL; if that is also empty it falls back to
    ''' the selected playlist item and then to the last item in the panel.
    ''' </summary>
    Public Sub Play(ByVal file As String)
        Try
            isInit = True
            If file <> "" Then
                mediaURL = file
            End If
            If mediaURL = "" AndAlso PlaylistListview.Controls.Count > 0 Then
                mediaURL = Operate.getFileFromSelectedItem()
                If mediaURL = "" Then
                    mediaURL = Operate.getFileFromPosition(PlaylistListview.Controls.Count - 1)
                End If
            End If
            ' A missing or empty path does nothing, and isInit is still cleared below, as it is when
            ' the file can't be opened or Play fails.
            If mediaURL <> "" AndAlso System.IO.File.Exists(mediaURL) Then
                ' Stops the current track first so OnStopped is raised for it before OnPlay for
                ' the new one.
                If PlayerStatus <> PlayStatus.Stopped Then
                    Me.Stop()
                End If
                If zPlayer Is Nothing Then
                    zPlayer = New libZPlay.ZPlay
                End If
                With zPlayer
                    Dim FInfo As New libZPlay.TStreamInfo()
                    Dim playerVolumeLeft As Integer = 100
                    Dim playerVolumeRight As Integer = 100

                    Dim FileFormat As libZPlay.TStreamFormat = zPlayer.GetFileFormat(mediaURL)
                    Dim fInfoClass As FileInfo = New FileInfo(mediaURL)
                    Dim fileSize As Long = fInfoClass.Length
                    ' Opened with FileShare.ReadWrite so the file can be read while another writer
                    ' holds it open.
                    Dim fStream As FileStream = New FileStream(mediaURL, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                    Dim br As BinaryReader = New BinaryReader(fStream)
                    ' The whole file is loaded into memory and handed to OpenStream, so the file
                    ' is not kept open during playback.
                    Dim pbytes() As Byte = br.ReadBytes(fileSize)
                    If Not zPlayer.OpenStream(True, False, pbytes, fileSize, FileFormat) Then
                        br.Close()
                        fStream.Close()
                        Tools.messageBox.showErrorMessagebox(zPlayer.GetError(), frmMain, False)
                        isInit = False
                        Exit Sub
                    End If
                    br.Close()
                    fStream.Close()

                    .GetStreamInfo(FInfo)
                    .GetPlayerVolume(playerVolumeLeft, playerVolumeRight)

                    ' The slider counts in whole seconds; a 205-second track gives Maximum 205 and
                    ' the timer moves it one step per second.
                    DurationSeconds = FInfo.Length.sec
                    With tbPosition
                        .Maximum = DurationSeconds
                        .Value = 0
                        .Enabled = True
                    End With
                    ' The volume slider value is sent as both the left and the right channel
                    ' level.
                    .SetPlayerVolume(tbVolume.Value, tbVolume.Value)
                    .StartPlayback()

                    ' Set after StartPlayback so the button shows pause only once playback has
                    ' begun; the timer then starts polling.
                    PlayerStatus = PlayStatus.Playing
                    TimerPosition.Enabled = True

                    ShowPosition(0, DurationSeconds)
                    lblNowPlaying.Text = Path.GetFileNameWithoutExtension(mediaURL)
                    Operate.CurrentPlayingFile = mediaURL
                    RaiseEvent OnPlay(mediaURL)
                End With
            End If
            isInit = False
        Catch ex As Exception
            Tools.log(ex.ToString)
            isInit = False
        End Try
    End Sub

    ''' <summary>
    ''' Does not check the current state, so calling it while stopped still sets Paused and raises
    ''' OnPaused.
    ''' </summary>
    Public Sub Pause()
        Try
            If zPlayer IsNot Nothing Then
                zPlayer.PausePlayback()
                PlayerStatus = PlayStatus.Paused
                RaiseEvent OnPaused(mediaURL)
            End If
        Catch ex As Exception
            Tools.log(ex.ToString)
        End Try
    End Sub
    Public Sub [Stop]()
        Try
            If zPlayer IsNot Nothing Then
                zPlayer.StopPlayback()
                PlayerStatus = PlayStatus.Stopped
                RaiseEvent OnStopped(mediaURL)
            End If
        Catch ex As Exception
            Tools.log(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Only acts when paused, so it is the path the play button takes from Paused and the seek
    ''' handler uses after a seek.
    ''' </summary>
    Public Sub [Resume]()
        If PlayerStatus = PlayStatus.Paused Then
            If zPlayer IsNot Nothing Then
                zPlayer.ResumePlayback()
                PlayerStatus = PlayStatus.Playing
                RaiseEvent OnResume(mediaURL)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Runs once a second while enabled; it is enabled by Play and only moves the display while
    ''' PlayerStatus is Playing.
    ''' </summary>
    Private Sub TimerPosition_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerPosition.Tick
        Try
            If PlayerStatus = PlayStatus.Playing Then
                Dim status As New libZPlay.TStreamStatus
                zPlayer.GetStatus(status)
                ' A status that no longer reports playing while PlayerStatus is still Playing is
                ' taken as the end of the track.
                If status.fPlay Then
                    Dim pos As New libZPlay.TStreamTime
                    zPlayer.GetPosition(pos)
                    ' While the user holds the slider, the tick leaves both the slider and the
                    ' label alone so the thumb is not pulled away from the mouse.
                    If Not positionTrackbarMouseDown Then
                        ShowPosition(pos.sec, DurationSeconds)
                        tbPosition.Value = pos.sec
                    End If
                Else
                    ' If getNext returns an empty string, Play keeps the old mediaURL and the same
                    ' file starts again.
                    Me.Stop()
                    Me.Play(Operate.getNext())
                End If
            End If
        Catch ex As Exception
            Tools.log(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Both values are seconds; the label is then moved so its right edge lines up with the volume
    ''' slider's right edge.
    ''' </summary>
    Private Sub ShowPosition(ByVal current As Integer, ByVal total As Integer)
        Try
            lblTime.Text = _
                Tools.FormatTimeFromSecondsToMMSS(current) _
                & " / " _
                & Tools.FormatTimeFromSecondsToMMSS(total)
            ' With the designer layout, 476 + 58 gives a right edge of 534, and a 73-pixel label
            ' is placed at 461.
            lblTime.Left = tbVolume.Left + tbVolume.Width - lblTime.Width
        Catch ex As Exception
            Tools.log(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Set on mouse-down of the position slider and cleared after the seek on mouse-up; it is what
    ''' pauses the timer's slider updates during a drag.
    ''' </summary>
    Private positionTrackbarMouseDown As Boolean = False
    Private Sub tbPosition_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbPosition.MouseDown
        positionTrackbarMouseDown = True
    End Sub
    Private Sub tbPosition_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbPosition.MouseUp
        Try
            ' Ignored while Play is running or before the first track has been played.
            If Not isInit Then
                If zPlayer IsNot Nothing Then
                    ' Seeks from the start of the stream to the slider value in seconds, so the
                    ' slider value is an absolute position.
                    Dim timefromstart As New libZPlay.TStreamTime
                    timefromstart.sec = tbPosition.Value
                    zPlayer.Seek(libZPlay.TTimeFormat.tfSecond, timefromstart, libZPlay.TSeekMethod.smFromBeginning)
                    positionTrackbarMouseDown = False
                    ' A seek while paused also resumes playback; PlayerStatus is then set to
                    ' Playing in either case.
                    If PlayerStatus = PlayStatus.Paused Then
                        Me.Resume()
                    End If
                    PlayerStatus = PlayStatus.Playing
                End If
            End If
        Catch ex As Exception
            Tools.log(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Only updates the label during a drag; the player itself is moved on mouse-up.
    ''' </summary>
    Private Sub tbPosition_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles tbPosition.Scroll
        Try
            ShowPosition(tbPosition.Value, DurationSeconds)
        Catch ex As Exception
            Tools.log(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the new level to both channels when a player exists, swaps the speaker image between
    ''' muted and normal, and stores the value in Config.playerVolume.
    ''' </summary>
    Private Sub tbVolume_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles tbVolume.Scroll
        Try
            If zPlayer IsNot Nothing Then
                zPlayer.SetPlayerVolume(tbVolume.Value, tbVolume.Value)
            End If
            If tbVolume.Value = 0 Then
                btnVolume.Image = My.Resources.vulome4
            Else
                btnVolume.Image = My.Resources.vulome1
            End If
            Config.playerVolume = tbVolume.Value
        Catch ex As Exception
            Tools.log(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The handlers are attached in Load rather than with Handles; Stop takes no arguments and is
    ''' accepted for Click by Visual Basic's relaxed delegate conversion.
    ''' </summary>
    Private Sub ctlPlayer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            AddHandler btnStop.Click, AddressOf Me.Stop
            ' One button toggles by state: Paused resumes, Playing pauses, Stopped plays mediaURL
            ' again or falls back to the playlist.
            AddHandler btnPlay.Click, Sub()
                                          Select Case PlayerStatus
                                              Case PlayStatus.Paused
                                                  Me.Resume()
                                              Case PlayStatus.Playing
                                                  Pause()
                                              Case PlayStatus.Stopped
                                                  Play(mediaURL)
                                          End Select
                                      End Sub
        Catch ex As Exception
            Tools.log(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Uses Operate.getNext, the item before the current one in panel order, with wrapping.
    ''' </summary>
    Private Sub btnPlayNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPlayNext.Click
        Try
            Me.Play(Operate.getNext())
        Catch ex As Exception
            Tools.log(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Uses Operate.getPrev, the item after the current one in panel order, with wrapping.
    ''' </summary>
    Private Sub btnPlayPre_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPlayPre.Click
        Try
            Me.Play(Operate.getPrev())
        Catch ex As Exception
            Tools.log(ex.ToString)
        End Try
    End Sub
End Class
