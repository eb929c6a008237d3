Imports System.IO
Imports System.Windows.Forms

Public Class ctlPlaylistItem

    ''' <summary>
    ''' Raised with the row itself as sender when the remove button is clicked, so the owner can
    ''' tell which row to drop.
    ''' </summary>
    Public Shadows Event onRemove(sender As Object, e As EventArgs)
    ''' <summary>
    ''' Raised with the row as sender both from the play button and from a double-click on the row,
    ''' its title or its duration.
    ''' </summary>
    Public Shadows Event onPlay(sender As Object, e As EventArgs)
    ''' <summary>
    ''' The Boolean tells the owner whether Shift was the only modifier held, so it can pick between
    ''' extending a range and keeping this row alone.
    ''' </summary>
    Public Event onSelected(sender As Object, ByVal shiftKeyPressed As Boolean)

    Public Property FullName As String = ""
    ''' <summary>
    ''' Gives the bare file name without folder or extension, for example "C:\Music\song.mp3" gives
    ''' "song", and gives "" while FullName is still empty.
    ''' </summary>
    Public ReadOnly Property SafeName As String
        Get
            If FullName <> "" Then
                Return Path.GetFileNameWithoutExtension(FullName)
            Else
                Return ""
            End If
        End Get
    End Property
    ''' <summary>
    ''' Filled only by the file-path constructor; the constructor taking a task Info leaves it
    ''' Nothing and leaves IsValidAudioFile at its default of True.
    ''' </summary>
    Public Property MediaInfo As MediaInfoWrapper.MediaInfo = Nothing
    Public Property IsValidAudioFile As Boolean = True


    Private _IsPlaying As Boolean = False
    ''' <summary>
    ''' Besides storing the flag, the setter restyles the title and moves the title and rename box
    ''' so they sit beside the status picture while playing.
    ''' </summary>
    Public Property IsPlaying As Boolean
        Get
            Return _IsPlaying
        End Get
        Set(value As Boolean)
            Try
                _IsPlaying = value
                Dim oldFont As Font = lblTitle.Font
                If _IsPlaying = True Then
                    Dim font As New Font(Me.Font.FontFamily, Me.Font.Size, FontStyle.Bold, GraphicsUnit.Point)
                    lblTitle.Font = font
                    lblTitle.ForeColor = Var.itemDowningColor
                    picPlayingStatus.Visible = True

                    ' With the designer layout the docked picture ends at 12, so the title starts
                    ' at 15 and, with the duration at 354, gets width 354 - 15 - 3 = 336.
                    lblTitle.Left = picPlayingStatus.Right + 3
                    txtRename.Left = lblTitle.Left

                    lblTitle.Width = lblDuration.Left - lblTitle.Left - 3
                    txtRename.Width = lblDuration.Left - txtRename.Left - 3

                Else
                    lblTitle.Font = Me.Font
                    lblTitle.ForeColor = Color.Black
                    picPlayingStatus.Visible = False

                    ' Going back to the designer offset of 7 widens the title to 354 - 7 - 3 =
                    ' 344, still ending 3 pixels before the duration.
                    lblTitle.Left = 7
                    txtRename.Left = 7

                    lblTitle.Width = lblDuration.Left - lblTitle.Left - 3
                    txtRename.Width = lblDuration.Left - txtRename.Left - 3
                End If
                ' A bold font made above is released once the title no longer uses it.
                If oldFont.Bold AndAlso oldFont IsNot lblTitle.Font Then oldFont.Dispose()
            Catch ex As Exception
                log(ex.ToString)
            End Try
        End Set
    End Property

    Public Sub New(ByVal file As Object)
        Try
            InitializeComponent()

            ' The Object argument is converted implicitly to a String path here.
            FullName = file
            lblTitle.Text = SafeName
            MediaInfo = New MediaInfoWrapper.MediaInfo(FullName)
            If MediaInfo.AudioCount > 0 Then
                IsValidAudioFile = True
                ' Play time is treated as milliseconds: 270500 becomes CInt(270.5) = 270 seconds,
                ' since CInt rounds halves to even, before being formatted for the label.
                musicDuration = MediaInfo.General(0).PlayTime
                musicSize = MediaInfo.General(0).FileSize
                If IsNumeric(musicDuration) Then
                    musicDuration = CInt(musicDuration / 1000)
                    musicDuration = FormatTimeFromSecondsToMMSS(musicDuration)
                    lblDuration.Text = musicDuration
                    ' The size is formatted only when the duration was numeric; otherwise
                    ' musicSize keeps the raw value from MediaInfo.
                    If IsNumeric(musicSize) Then
                        musicSize = FormatSizeFromByte(musicSize, 2)
                    End If
                End If
            Else
                ' Files with no audio stream still get a row, flagged invalid, and their duration
                ' label keeps its designer text.
                IsValidAudioFile = False
            End If

            ' Docking to the top makes rows added to the same container stack one under another.
            Me.Dock = DockStyle.Top
        Catch ex As Exception
            log(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Takes title, duration and size straight from a saved task entry, without reading the file
    ''' again.
    ''' </summary>
    Public Sub New(ByVal info As Task.PlaylistTask.Info)
        Try
            InitializeComponent()

            FullName = info.file
            lblTitle.Text = SafeName
            lblDuration.Text = info.duration
            musicDuration = info.duration
            musicSize = info.size
            Me.Dock = DockStyle.Top
        Catch ex As Exception
            log(ex.ToString)
        End Try
    End Sub

    Private _crossColor As Color = Color.White
    ''' <summary>
    ''' Holds the row's resting background, which Selected and mouse-leave fall back to; setting it
    ''' repaints at once even if the row is selected.
    ''' </summary>
    Public Property crossColor As Color
        Get
            Return _crossColor
        End Get
        Set(value As Color)
            Try
                _crossColor = value

                Me.BackColor = _crossColor
            Catch ex As Exception
                log(ex.ToString)
            End Try
        End Set
    End Property

    Private _selected As Boolean = False
    ''' <summary>
    ''' Selecting paints the selection colour; clearing restores crossColor, so crossColor should be
    ''' set before selection changes.
    ''' </summary>
    Public Property Selected As Boolean
        Get
            Return _selected
        End Get
        Set(value As Boolean)
            Try
                _selected = value

                If _selected = True Then
                    BackColor = Var.itemsSelectedColor
                Else
                    BackColor = crossColor
                End If
            Catch ex As Exception
                log(ex.ToString)
            End Try
        End Set
    End Property


    Public Property musicDuration As String = ""
    Public Property musicSize As String = ""


    ''' <summary>
    ''' Hover colouring is skipped for selected rows so the selection colour stays visible.
    ''' </summary>
    Private Sub ctlPlaylistItem_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.MouseEnter, lblTitle.MouseEnter, lblDuration.MouseEnter, btnPlay.MouseEnter, btnRemove.MouseEnter
        Try
            If _selected = False Then
                Me.BackColor = Var.itemsMouseEnterColor
            End If
        Catch ex As Exception
            log(ex.ToString)
        End Try
    End Sub

    Private Sub ctlPlaylistItem_MouseLeave(sender As System.Object, e As System.EventArgs) Handles Me.MouseLeave, lblTitle.MouseLeave, lblDuration.MouseLeave, btnPlay.MouseLeave, btnRemove.MouseLeave
        Try
            If _selected = False Then
                Me.BackColor = crossColor
            End If
        Catch ex As Exception
            log(ex.ToString)
        End Try
    End Sub

    Private Sub btnRemove_Click(sender As System.Object, e As System.EventArgs) Handles btnRemove.Click
        Try
            RaiseEvent onRemove(Me, e)
        Catch ex As Exception
            log(ex.ToString)
        End Try
    End Sub

    Private Sub btnPlay_Click(sender As System.Object, e As System.EventArgs) Handles btnPlay.Click
        Try
            RaiseEvent onPlay(Me, e)
        Catch ex As Exception
            log(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The rename box is not hooked here, so double-clicking while editing does not start playback.
    ''' </summary>
    Private Sub me_DoubleClick(sender As Object, e As System.EventArgs) Handles Me.DoubleClick, lblTitle.DoubleClick, lblDuration.DoubleClick
        Try
            RaiseEvent onPlay(Me, e)
        Catch ex As Exception
            log(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The play button is also handled here, so clicking play selects the row as well as raising
    ''' onPlay.
    ''' </summary>
    Private Sub me_Click(sender As Object, e As System.EventArgs) Handles Me.Click, lblTitle.Click, lblDuration.Click, btnPlay.Click
        Try
            Selected = True
            Focus()

            ' ModifierKeys is compared for equality, so Shift+Ctrl matches neither branch and
            ' raises onSelected with False; Ctrl alone selects this row but raises nothing,
            ' leaving other rows as they were.
            If Control.ModifierKeys = Keys.Shift Then
                RaiseEvent onSelected(Me, True)
            ElseIf Not Control.ModifierKeys = Keys.Control Then
                RaiseEvent onSelected(Me, False)
            End If
        Catch ex As Exception
            log(ex.ToString)
        End Try
    End Sub

    Private Sub me_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown, lblTitle.MouseDown, lblDuration.MouseDown, btnPlay.MouseDown, btnRemove.MouseDown
        Try
            ' A right press selects only a row that is not yet selected, so right-clicking inside
            ' an existing multi-selection keeps that selection.
            If e.Button = Windows.Forms.MouseButtons.Right Then
                If Control.ModifierKeys = Keys.Shift Then
                    If Not _selected Then
                        Selected = True
                        RaiseEvent onSelected(Me, True)
                    End If
                ElseIf Not Control.ModifierKeys = Keys.Control Then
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

    Public Sub BeginRename()
        Try
            lblTitle.Visible = False
            txtRename.Visible = True
            ' The box is filled from the current path rather than the label, then fully selected
            ' so typing replaces the name.
            txtRename.Text = Path.GetFileNameWithoutExtension(FullName)
            txtRename.SelectAll()
            txtRename.Focus()
        Catch ex As Exception
            log(ex.ToString)
        End Try
    End Sub

    Public Sub EndRename()
        Try
            Dim oldName = lblTitle.Text.Trim
            Dim newName = txtRename.Text.Trim

            ' An empty or unchanged name leaves the file alone but still closes the editor below.
            If newName <> "" Then
                If oldName <> newName Then
                    Dim folder = Path.GetDirectoryName(FullName)
                    ' The original extension and folder are kept: "C:\Music\a.mp3" renamed to "b"
                    ' becomes "C:\Music\b.mp3".
                    Dim newFullName = String.Format("{0}\{1}{2}", folder, newName, Path.GetExtension(FullName))

                    Try
                        File.Move(FullName, newFullName)
                        ' FullName and the label change only after the move succeeds; on failure
                        ' the error is shown and both keep their old values.
                        FullName = newFullName
                        lblTitle.Text = newName
                    Catch ex As Exception
                        Tools.messageBox.showErrorMessagebox(ex.Message, frmMain, False)
                    End Try

                End If
            End If

            txtRename.Visible = False
            lblTitle.Visible = True
        Catch ex As Exception
            log(ex.ToString)
        End Try
    End Sub

    Private Sub txtRename_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtRename.KeyUp
        Try
            If e.KeyCode = Keys.Enter Then
                EndRename()
            ElseIf e.KeyCode = Keys.Escape Then
                ' Escape puts the shown name back first, so the EndRename that hiding the focused
                ' box raises through LostFocus renames nothing.
                txtRename.Text = lblTitle.Text
                txtRename.Visible = False
                lblTitle.Visible = True
            End If
        Catch ex As Exception
            log(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Clicking elsewhere commits the edit the same way Enter does.
    ''' </summary>
    Private Sub txtRename_LostFocus(sender As Object, e As System.EventArgs) Handles txtRename.LostFocus
        Try
            EndRename()
        Catch ex As Exception
            log(ex.ToString)
        End Try
    End Sub

End Class
