Imports ApowersoftVideo

''' <summary>
''' Holds one search result's video entry and shows it as a row whose background and title style
''' reflect three states: hover, selected and downloading. Clicks, double-clicks, hovers and right
''' mouse-downs on the row or any child control go to the same handlers, so the whole row acts as
''' one target. The Selected setter and the hover handlers share _selected and crossColor. Hover
''' only recolours unselected rows, and deselecting restores crossColor, so the holder must set
''' crossColor before toggling Selected. The buttons raise onPlay and onDownload with the row as
''' sender, and the holding list does the actual work.
''' </summary>
Public Class ctlSearchItem
    Public Event onDownload(ByVal sender As Object, ByVal e As EventArgs)
    Public Event onPlay(ByVal sender As Object, ByVal e As EventArgs)
    Public Event onSelected(ByVal sender As Object, ByVal shiftKeyPressed As Boolean)
    Public Event onDbClick(ByVal sender As Object)
    ''' <summary>
    ''' Nothing until the constructor sets it; videoTitle, videoDuration and videoUrl dereference it
    ''' without a check.
    ''' </summary>
    Public Property videoEntry() As SearchInfo.VideoEntry = Nothing
    Private _isDownloading As Boolean = False
    Private _crossColor As Color = Color.White
    Private _selected As Boolean = False

    Public ReadOnly Property videoTitle() As String
        Get
            ' Cleaned the same way as the label text in the constructor, so this matches what the
            ' row shows.
            Return Tools.RemoveInvalidChars(videoEntry.Title)
        End Get
    End Property

    Public ReadOnly Property videoDuration() As String
        Get
            Return videoEntry.Duration
        End Get
    End Property

    Public ReadOnly Property videoUrl() As String
        Get
            Return videoEntry.Link
        End Get
    End Property

    Public Property isDownloading() As Boolean
        Get
            Return _isDownloading
        End Get
        Set(ByVal value As Boolean)
            Try
                _isDownloading = value
                Dim oldFont As Font = Me.lblTitle.Font
                If _isDownloading Then
                    ' Built from the control's own family and size, so only the weight changes.
                    ' Clearing the flag restores the control's Font and black text.
                    Dim font As New System.Drawing.Font(Me.Font.FontFamily, Me.Font.Size, FontStyle.Bold, GraphicsUnit.Point)
                    Me.lblTitle.Font = font
                    Me.lblTitle.ForeColor = Var.itemDowningColor
                    Me.picStatus.Visible = True
                Else
                    Me.lblTitle.Font = Me.Font
                    Me.lblTitle.ForeColor = Color.Black
                    Me.picStatus.Visible = False
                End If
                ' A bold font made above is released once the title no longer uses it.
                If oldFont.Bold AndAlso oldFont IsNot Me.lblTitle.Font Then oldFont.Dispose()
            Catch ex As Exception
                Tools.log(ex.ToString())
            End Try
        End Set
    End Property
    Public Sub New(ByVal entry As ApowersoftVideo.SearchInfo.VideoEntry)
        'This call is required by the Windows Form Designer.  
        Try
        InitializeComponent()
        videoEntry = entry
        Me.lblTitle.Text = Tools.RemoveInvalidChars(entry.Title)
        Me.lblDuration.Text = entry.Duration
            Me.Dock = DockStyle.Top
        Catch ex As Exception
            Tools.log(ex.ToString())
        End Try
    End Sub

    Property crossColor() As Color
        Get
            Return _crossColor
        End Get
        Set(ByVal value As Color)
            Try
                _crossColor = value
                ' This repaints at once even when the row is selected, hiding the selected colour
                ' until Selected is set again.
                Me.BackColor = _crossColor
            Catch ex As Exception
                Tools.log(ex.ToString())
            End Try
        End Set
    End Property

    Public Property Selected() As Boolean
        Get
            Return _selected
        End Get
        Set(ByVal value As Boolean)
            Try
                _selected = value
                If _selected Then
                    Me.BackColor = Var.itemsSelectedColor
                Else
                    Me.BackColor = crossColor
                End If
            Catch ex As Exception
                Tools.log(ex.ToString())
            End Try
        End Set
    End Property



#Region "Events"

    Private Sub ctlSearchItem_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter, lblTitle.MouseEnter, lblDuration.MouseEnter, btnDownload.MouseEnter, btnPlay.MouseEnter
        Try
            ' A selected row keeps its selected colour while hovered. Moving from the row onto a
            ' child fires leave, then enter, so the hover colour is simply reapplied.
            If Not _selected Then
                Me.BackColor = Var.itemsMouseEnterColor
            End If
        Catch ex As Exception
            Tools.log(ex.ToString())
        End Try
    End Sub

    Private Sub ctlSearchItem_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseLeave, lblTitle.MouseLeave, lblDuration.MouseLeave, btnDownload.MouseLeave, btnPlay.MouseLeave
        Try
            If Not _selected Then
                Me.BackColor = crossColor
            End If
        Catch ex As Exception
            Tools.log(ex.ToString())
        End Try
    End Sub

    Private Sub btnDownload_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDownload.Click
        Try
            RaiseEvent onDownload(Me, e)
        Catch ex As Exception
            Tools.log(ex.ToString())
        End Try
    End Sub

    Private Sub btnPlay_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPlay.Click
        Try
            RaiseEvent onPlay(Me, e)
        Catch ex As Exception
            Tools.log(ex.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Also handles the two button clicks, so pressing Play or Download selects the row as well as
    ''' raising onPlay or onDownload.
    ''' </summary>
    Private Sub me_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click, lblTitle.Click, lblDuration.Click, btnDownload.Click, btnPlay.Click
        Try
            Me.Selected = True
            Me.Focus()
            ' Shift raises True and a plain click raises False. Ctrl alone raises nothing, so the
            ' row marks itself selected without the holder clearing others. Ctrl+Shift gives
            ' ModifierKeys = Shift Or Control, which matches neither test's excluded case and
            ' raises False.
            If (Control.ModifierKeys = Keys.Shift) Then
                RaiseEvent onSelected(Me, True)
            ElseIf (Control.ModifierKeys <> Keys.Control) Then
                RaiseEvent onSelected(Me, False)
            End If
        Catch ex As Exception
            Tools.log(ex.ToString())
        End Try
    End Sub

    Private Sub me_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DoubleClick, lblTitle.DoubleClick, lblDuration.DoubleClick, btnDownload.DoubleClick, btnPlay.DoubleClick
        ' Raises onSelected(False) before onDbClick whatever the modifiers, but does not set
        ' Selected here. With no Try, exceptions from handlers propagate.
        RaiseEvent onSelected(Me, False)
        RaiseEvent onDbClick(Me)
    End Sub

    Private Sub me_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown, lblTitle.MouseDown, lblDuration.MouseDown, btnDownload.MouseDown, btnPlay.MouseDown
        Try
            ' Only unselected rows react, so a right-click on a selected row leaves a
            ' multi-selection as it is. Ctrl with a right-click does nothing.
            If (e.Button = System.Windows.Forms.MouseButtons.Right) Then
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
            Tools.log(ex.ToString())
        End Try
    End Sub
#End Region

End Class
