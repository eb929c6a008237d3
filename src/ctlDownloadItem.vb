''' <summary>
''' Each instance is one row for a single job, either downloading a URL and then converting it, or
''' converting a local file. It builds a VideoDownloader and a VideoConverter.Converter, passing
''' itself to both, and shows their progress through the public size, speed and status properties.
''' Setting DownloadStatus to Complete is what starts the conversion.
''' </summary>
Public Class ctlDownloadItem

    Public Event onSelected(ByVal sender As Object, ByVal shiftKeyPressed As Boolean)
    Public Event onRemove(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event onConvertCompleted(ByVal file As String)
    Public Event onDownloadStatusChanged(ByVal sender As Object, ByVal status As DownloadStatus)
    Public Event onConvertStatusChanged(ByVal sender As Object, ByVal status As ConvertStatus)
    Public Event onDbClick(ByVal sender As Object)

    ' Member
    Private vd As VideoDownloader = Nothing
    ''' <summary>
    ''' Created in both constructor branches, while vd is created only for downloads, which is why
    ''' Stop, Pause and Resume branch on isLocalFile to pick which object to call.
    ''' </summary>
    Private vc As VideoConverter.Converter = Nothing
    Property VideoConvertArgs As VideoConverter.convertArgs = Nothing
    ''' <summary>
    ''' Stays True until videoTitle is given a non-empty value, and nothing here sets it back to
    ''' True.
    ''' </summary>
    Property videoTitleIsGetFromTime As Boolean = True
    Property videoUrl As String = ""
    Property videoRange As Boolean = False
    ''' <summary>
    ''' Filled by debug and shown when the status icon is clicked.
    ''' </summary>
    Property Logs As New Text.StringBuilder
    Property DownloadedFullName As String = ""
    Property ConvertedFullName As String = ""
    Property isLocalFile As Boolean = False
    Property totalDuration As Integer = 0
    Property StartPos As Long = 0

    ' Item property
    Public Property videoTitle As String ' Used to show and converting
        Get
            Return lblTitle.Text
        End Get
        Set(ByVal value As String)
            ' An empty title puts getNameFromTime() in the label and leaves
            ' videoTitleIsGetFromTime unchanged.
            If value = "" Then
                lblTitle.Text = getNameFromTime()
            Else
                videoTitleIsGetFromTime = False
                lblTitle.Text = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' lblSize is also written by ShowDownloadProcess and by ConvertStatus Complete, so whichever
    ''' writes last is what the user sees.
    ''' </summary>
    Public WriteOnly Property convertOutputInfo() As String
        Set(ByVal value As String)
            lblSize.Text = value
        End Set
    End Property
    Private _total_size As Double = 0

    ''' <summary>
    ''' Returns an empty string until DownloadedFullName has been set.
    ''' </summary>
    Public ReadOnly Property TempFile() As String
        Get
            If DownloadedFullName <> "" Then
                Return getTempFile(DownloadedFullName)
            Else
                Return ""
            End If
        End Get
    End Property

    Public Property TotalSize As Double
        Get
            Return _total_size
        End Get

        Set(ByVal value As Double)
            ' Both size setters redraw the progress text, so setting TotalSize and then
            ' DownloadSize redraws it twice.
            _total_size = value

            ShowDownloadProcess()
        End Set
    End Property
    Private _download_size As Double = 0
    Public Property DownloadSize As Double
        Get
            Return _download_size
        End Get
        Set(ByVal value As Double)
            _download_size = value

            ShowDownloadProcess()
        End Set
    End Property
    Private _speed As String = ""
    Public Property Speed As String
        Get
            Return _speed
        End Get

        Set(ByVal value As String)
            _speed = value

            ' The label gets the localized word as a prefix, but Speed keeps the raw value.
            lblSpeed.Text = Lang.commSpeed & ": " & value
        End Set
    End Property
    Private _download_status As DownloadStatus = DownloadStatus.Stopped

    Public Property DownloadStatus As DownloadStatus
        Get
            Return _download_status
        End Get
        Set(ByVal value As DownloadStatus)
            ' The field is stored first, then the icon is changed, then the event is raised. An
            ' exception before RaiseEvent is only logged, so listeners are not told of that
            ' change.
            Try
                _download_status = value
                Select Case _download_status
                    Case DownloadStatus.Waitting
                        picStatus.Image = My.Resources.download_waiting
                    Case DownloadStatus.Requesting, DownloadStatus.Downloading
                        picStatus.Image = My.Resources.downloading
                    Case DownloadStatus.Error
                        picStatus.Image = My.Resources.downloaderror
                    Case DownloadStatus.Stopped
                        picStatus.Image = My.Resources.download_stop
                    Case DownloadStatus.Complete
                        ' This makes the label read in full, for example "4.44Mib / 4.44Mib". The
                        ' DownloadSize setter already redraws, so the next line repeats that
                        ' redraw.
                        DownloadSize = TotalSize
                        ShowDownloadProcess()
                        lblSpeed.Visible = False

                        ' The conversion starts here, inside the setter, before
                        ' onDownloadStatusChanged is raised for Complete.
                        StartConvert()
                End Select

                ' Raised for every value, including Waitting and Pending.
                RaiseEvent onDownloadStatusChanged(Me, value)
            Catch ex As Exception
                log(ex.ToString)
            End Try
        End Set
    End Property
    Private _convert_status As ConvertStatus = ConvertStatus.Stopped
    Public Property ConvertStatus As ConvertStatus
        Get
            Return _convert_status
        End Get
        Set(ByVal value As ConvertStatus)
            Try
                _convert_status = value
                Select Case _convert_status
                    ' Waitting leaves the icon as it was.
                    Case ConvertStatus.Waitting
                        ' Nothing to do
                    Case ConvertStatus.Converting
                        picStatus.Image = My.Resources.convert_converting
                    Case ConvertStatus.Complete
                        ' Raised before the media details are read, so handlers run even if
                        ' reading the output file fails afterwards.
                        RaiseEvent onConvertCompleted(ConvertedFullName)

                        lblSpeed.Visible = False
                        picStatus.Image = My.Resources.download_complete1

                        ' File size, play time, format, bitrate
                        Dim medInfo As New MediaInfoWrapper.MediaInfo(ConvertedFullName)
                        Dim sSize As String = medInfo.General(0).FileSize
                        ' A numeric byte count is formatted to two decimals. Any other text is
                        ' shown as MediaInfo returned it.
                        If IsNumeric(sSize) Then sSize = FormatSizeFromByte(CDbl(sSize), 2)
                        Dim sLen As String = medInfo.General(0).PlayTimeString
                        Dim sFormat As String = medInfo.General(0).Format
                        Dim sBitrate As String = medInfo.General(0).OveralBitRateString
                        ' When there is no overall bitrate, the first audio stream's bitrate is
                        ' used instead.
                        If sBitrate = "" Then
                            sBitrate = medInfo.Audio(0).BitRateString
                        End If
                        lblSize.Text = String.Format("{0}, {1}, {2}, {3}", sSize, sLen, sFormat, sBitrate)
                        If downloadPlaySoundCompleted Then
                            PlaySound.DownloadCompleted()
                        End If

                        ' A local source file is never deleted. A downloaded video is deleted only
                        ' when DeleteVideo is set.
                        If Not isLocalFile Then
                            ' Delete downloaded video?
                            If VideoConvertArgs.DeleteVideo Then
                                DeleteFile(DownloadedFullName)
                            End If
                        End If
                    Case ConvertStatus.Error
                        picStatus.Image = My.Resources.downloaderror
                    Case ConvertStatus.Stopped
                        picStatus.Image = My.Resources.download_stop
                End Select

                RaiseEvent onConvertStatusChanged(Me, value)
            Catch ex As Exception
                log(ex.ToString)
            End Try
        End Set
    End Property
    Private _crossColor As Color = Color.White
    ''' <summary>
    ''' The resting background, which deselection and mouse leave both restore.
    ''' </summary>
    Property crossColor() As Color
        Get
            Return _crossColor
        End Get
        Set(ByVal value As Color)
            _crossColor = value
            BackColor = _crossColor
        End Set
    End Property
    Private _selected As Boolean = False

    Public Property Selected As Boolean
        Get
            Return _selected
        End Get
        Set(ByVal value As Boolean)
            ' Only the colour changes here. No event is raised, so click handlers raise onSelected
            ' themselves.
            _selected = value

            If _selected Then
                BackColor = itemsSelectedColor
            Else
                BackColor = crossColor
            End If
        End Set
    End Property

    ''' <summary>
    ''' An empty url forces local mode whatever localFile says.
    ''' </summary>
    Public Sub New(ByVal url As String, Optional ByVal title As String = "", Optional ByVal localFile As Boolean = False)

        Try
            ' This call is required by the Windows Form Designer.
            InitializeComponent()

            isLocalFile = localFile

            Me.Dock = DockStyle.Top

            ' Add any initialization after the InitializeComponent() call.
            If url = "" Then ' Only available for isLocalFile = true
                isLocalFile = True
            End If
            If isLocalFile Then 'Convert local video file to music
                ' Setting the field rather than the property skips StartConvert, the icon change
                ' and the status event during construction.
                _download_status = DownloadStatus.Complete
                DownloadedFullName = url ' Used for convert
                ' The file name is usually non-empty, so the videoTitle setter also clears
                ' videoTitleIsGetFromTime.
                videoTitle = IO.Path.GetFileNameWithoutExtension(url)
                lblSpeed.Visible = False
                lblSize.Text = "0%"

                vc = New VideoConverter.Converter(Me)
            Else 'Download a video
                videoUrl = url
                videoTitle = title
                lblSpeed.Text = ""
                ' Shows the progress text with both sizes at their zero defaults.
                ShowDownloadProcess()

                vd = New VideoDownloader(Me)
                vc = New VideoConverter.Converter(Me)
            End If

            ' Replaces the Nothing default. ConvertStatus Complete reads DeleteVideo from this
            ' object for downloaded files.
            VideoConvertArgs = New VideoConverter.convertArgs
        Catch ex As Exception
            log(ex.ToString)
        End Try
    End Sub

    Public Sub debug(ByVal content As String)
        ' Each entry is prefixed with the current time and ends with a newline.
        Logs.Append(Now & "  " & content & vbNewLine)
    End Sub

    Public Sub Start() ' Download on a worker thread, or convert a local or downloaded file.
        Try
            If DownloadStatus = DownloadStatus.Complete Then
                StartConvert()
            Else
                Dim th As New Threading.Thread(AddressOf vd.Start)
                th.IsBackground = True
                th.Start()
            End If
        Catch ex As Exception
            log(ex.ToString)
        End Try
    End Sub

    Public Sub StartConvert() ' Convert DownloadedFullName on a worker thread.
        Try
            ' The converter shows its progress as a share of the input's play time in seconds.
            totalDuration = Val(New MediaInfoWrapper.MediaInfo(DownloadedFullName).General(0).PlayTime) / 1000
            Dim th As New Threading.Thread(AddressOf vc.Start)
            th.IsBackground = True
            th.Start()
        Catch ex As Exception
            log(ex.ToString)
        End Try
    End Sub

    Public Sub Wait()  ' Set for waiting for download.
        ' A local item starts with DownloadStatus Complete, so Wait marks its conversion as
        ' waiting rather than its download.
        If DownloadStatus <> DownloadStatus.Complete Then
            DownloadStatus = DownloadStatus.Waitting
        Else
            ConvertStatus = ConvertStatus.Waitting
        End If

        debug("Waitting...")
    End Sub

    Public Sub [Stop]() ' Stop downloading or converting immediately.
        Try
            ' Local items call vc.Stop only while Converting. Downloads stop and also close the
            ' file stream, unlike Pause. Stop sets no status itself.
            If isLocalFile Then
                If ConvertStatus = ConvertStatus.Converting Then
                    vc.Stop()
                End If
            Else
                vd.Stop()
                vd.CloseFileStream()
            End If
        Catch ex As Exception
            log(ex.ToString)
        End Try
    End Sub

    Public Sub Pause() ' Pause, differ from Stop, you can press "Resume" button to go on.

        Try
            If isLocalFile Then
                ' Pause sets the Stopped status itself, whereas Stop and Resume do not.
                vc.Pause()
                ConvertStatus = ConvertStatus.Stopped
            Else
                vd.Stop()
                ' FileStream will not be closed here.
                DownloadStatus = DownloadStatus.Stopped
            End If
        Catch ex As Exception
            log(ex.ToString)
        End Try

    End Sub

    Public Sub [Resume]() ' Resume pausing or stopped transform.

        Try
            If isLocalFile Then
                ' Resume only calls the worker; any status change has to come through the
                ' properties.
                vc.Resume()
            Else
                vd.Start()
            End If
        Catch ex As Exception
            log(ex.ToString)
        End Try

    End Sub

    Private Sub ShowDownloadProcess() ' Display download progress in lblSize
        Try
            ' Both figures use FormatSizeFromByte with two decimals.
            lblSize.Text = Lang.commCompleted & ": " & FormatSizeFromByte(DownloadSize, 2) & " / " & FormatSizeFromByte(TotalSize, 2)
        Catch ex As Exception
            log(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Here's two events: mouse down and click.
    ''' Mouse down event is responsible for right click.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub me_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Click, picStatus.Click, lblSize.Click, lblSpeed.Click, lblTitle.Click, btnRemove.Click
        Try
            ' Every click selects this row. Shift raises onSelected(True). Ctrl alone selects
            ' without an event. Any other state raises onSelected(False). For example, Shift plus
            ' Ctrl equals neither Keys.Shift nor Keys.Control, so it is handled as a plain click.
            Selected = True
            Focus()

            If Control.ModifierKeys = Keys.Shift Then
                RaiseEvent onSelected(Me, True)
            ElseIf Control.ModifierKeys <> Keys.Control Then
                RaiseEvent onSelected(Me, False)
            End If

            ' Clicking the status icon opens the accumulated log.
            If sender Is picStatus Then
                Tools.messageBox.showLogInfo(Logs.ToString, Nothing, False)
            End If

            ' The remove button also selects the row first, because it runs through the same
            ' handler.
            If sender Is btnRemove Then
                RaiseEvent onRemove(Me, e)
            End If
        Catch ex As Exception
            log(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' btnRemove is not wired here. A double-click raises onSelected(False) and then onDbClick,
    ''' without setting Selected.
    ''' </summary>
    Private Sub me_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.DoubleClick, lblSpeed.DoubleClick, lblTitle.DoubleClick, lblSize.DoubleClick, picStatus.DoubleClick
        RaiseEvent onSelected(Me, False)
        RaiseEvent onDbClick(Me)
    End Sub

    Private Sub me_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown, btnRemove.MouseDown, picStatus.MouseDown, lblSize.MouseDown, lblTitle.MouseDown, lblSpeed.MouseDown
        Try
            ' A right-click changes the selection only when this row is not already selected. An
            ' already selected row keeps the current selection unchanged.
            If e.Button = MouseButtons.Right Then
                If Control.ModifierKeys = Keys.Shift Then
                    If Not _selected Then
                        Selected = True
                        RaiseEvent onSelected(Me, True)
                    End If
                ElseIf Control.ModifierKeys <> Keys.Control Then
                    If Not _selected Then
                        Selected = True
                        RaiseEvent onSelected(Me, False)
                    End If
                End If
            End If
        Catch ex As Exception
            log(ex.ToString)
        End Try
    End Sub

    Private Sub me_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseEnter, lblSize.MouseEnter, lblSpeed.MouseEnter, lblTitle.MouseEnter, picStatus.MouseEnter

        ' The hover colour applies only to unselected rows, so a selected row keeps
        ' itemsSelectedColor. btnRemove is not wired to enter or leave.
        If Not _selected Then
            BackColor = itemsMouseEnterColor
        End If

    End Sub

    Private Sub me_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseLeave, lblSize.MouseLeave, lblSpeed.MouseLeave, lblTitle.MouseLeave, picStatus.MouseLeave
        ' Restores crossColor rather than a fixed colour, so any alternating row colour survives
        ' hovering.
        If Not _selected Then
            BackColor = crossColor
        End If

    End Sub

End Class
