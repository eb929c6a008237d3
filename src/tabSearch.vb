Public Class tabSearch
    ''' <summary>
    ''' Guards StartSearch against starting a second search. StartSearch sets it to True before it
    ''' starts the worker thread, which clears it once results or the no-result message have been
    ''' handed to the UI thread, when the text is empty, or when the search fails.
    ''' </summary>
    Private isSearching As Boolean = False
    ''' <summary>
    ''' Created in tabSearch_Load over pMain and picLoading. Every menu and item handler below goes
    ''' through it, so none of them can run usefully before Load.
    ''' </summary>
    Private op As Operate = Nothing
    ''' <summary>
    ''' Passed to Invoke so the worker thread in _StartSearch can run UI work on the control's own
    ''' thread. It selects the work by the string keys handled in Do_Action.
    ''' </summary>
    Private DoAction As New delegateDoAction(AddressOf Do_Action)
    Public Event onStartSearch()
    Public Event onEndSearch()
    Public Sub ChangeLanguageText()
        Try
            llAddToDownload.Text = Lang.btnAddToDownload
            menuAddToDownload.Text = Lang.btnAddToDownload
            menuPlay.Text = Lang.btnPlay
            menuCopyURL.Text = Lang.menuCopyVideoUrl
        Catch ex As Exception
            Tools.log(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Raised once for each result queued for download, relayed from Operate.onDownload through
    ''' OnOpDownload.
    ''' </summary>
    Public Event onDownload(ByVal sender As ctlSearchItem)
    Public Event onItemsCountChanged(ByVal count As Integer)

    Public Sub New()

        ' 此调用是设计器所必需的。
        InitializeComponent()

    End Sub
#Region "UI Drawing"
    Private Sub pControl_Paint(sender As Object, e As PaintEventArgs) Handles pControl.Paint
        Try
            ' Draws a one-pixel separator along the top edge of the bottom control strip.
            Using separator As New Pen(Var.tabPageControlPanelSeparateLine)
                e.Graphics.DrawLine(separator, 0, 0, Me.pControl.Width, 0)
            End Using
        Catch ex As Exception
            Tools.log(ex.ToString)
        End Try
    End Sub
#End Region
    Private Sub tabSearch_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            txtBox.textBoxFont = Me.Font
            ' Clears the placeholder text set by the designer, so an unedited box counts as empty
            ' and _StartSearch does nothing.
            txtBox.Text = ""

            ' The menu Click handlers are wired only after op exists, because each of them calls
            ' into it.
            op = New Operate(Me.pMain, Me.picLoading)
            op.hideLoading()
            AddHandler op.onDownload, AddressOf OnOpDownload
            AddHandler Me.menuAddToDownload.Click, AddressOf MenuAddToDownloadClick
            AddHandler Me.menuCopyURL.Click, Sub(obj As Object, argEvent As EventArgs) op.CopyURL()
            AddHandler menuPlay.Click, AddressOf MenuPlayClick
        Catch ex As Exception
            Tools.log(ex.ToString)
        End Try
    End Sub

#Region "Search"
    Private Sub txtBox_onPressEnter() Handles txtBox.onPressEnter
        Try
            StartSearch()
        Catch ex As Exception
            Tools.log(ex.ToString)
        End Try
    End Sub
    Private Sub btnSearch_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSearch.Click
        Try
            StartSearch()
        Catch ex As Exception
            Tools.log(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Returns at once; the search runs on a new thread. A non-empty key replaces the box text
    ''' first. An empty key searches whatever is already typed.
    ''' </summary>
    Public Sub StartSearch(Optional ByVal key As String = "")
        Try
            If isSearching = True Then Exit Sub
            If key <> "" Then
                txtBox.Text = key
            End If
            Dim t As New Threading.Thread(AddressOf _StartSearch)
            isSearching = True
            t.Start()
        Catch ex As Exception
            Tools.log(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Runs on the worker thread started by StartSearch. All UI changes go through Invoke, which
    ''' blocks this thread until the UI thread has finished each step.
    ''' </summary>
    Private Sub _StartSearch()
        Try
            Dim SearchText As String = txtBox.Text.Trim
            If SearchText <> "" Then
                'Display loading image
                Invoke(DoAction, "show_loading_image", Nothing)

                'Search video urls
                SearchText = SearchText.Replace(" ", "+").Replace("&", "+").Replace("?", "")
                Dim videoSearch As ApowersoftVideo.VideoSearch = New ApowersoftVideo.VideoSearch()
                ' Searches YouTube with the cleaned text, restricted to the "Music" category, with
                ' quality, duration and last-update filters all set to All.
                Dim SearchInfo As ApowersoftVideo.SearchInfo = videoSearch.GetSearchResult(ApowersoftVideo.SearchInfo.SearchFrom.YouTube, SearchText, 1, ApowersoftVideo.SearchVideoQualityType.All, ApowersoftVideo.SearchVideoDuration.All, ApowersoftVideo.SearchVideoLastUpdate.All, "", "Music")

                ' A null result or a null or empty entry list shows the no-result message.
                If Not SearchInfo Is Nothing AndAlso (Not SearchInfo.Entrys Is Nothing) AndAlso SearchInfo.Entrys.Count > 0 Then
                    Dim SearchItems() As ctlSearchItem = Nothing
                    Dim i As Integer = 0
                    For Each de As ApowersoftVideo.SearchInfo.VideoEntry In SearchInfo.Entrys
                        Try
                            ' Grows the array by one slot per entry. Because i only advances after
                            ' an item is fully built and wired, a failing entry's slot is
                            ' overwritten by the next entry.
                            ReDim Preserve SearchItems(i)
                            SearchItems(i) = New ctlSearchItem(de)
                            With SearchItems(i)
                                ' Each result item reports play, selection, download and
                                ' double-click back to this control, which forwards them to op.
                                AddHandler .onPlay, AddressOf searchItem_Play
                                AddHandler .onSelected, AddressOf searchItem_SelectedChanged
                                AddHandler .onDownload, AddressOf searchItem_Download
                                AddHandler .onDbClick, AddressOf searchItem_DoubleClick
                            End With
                            i += 1
                        Catch ex As Exception
                            Tools.log(ex.ToString)
                        End Try
                    Next
                    ' Hands the whole array over in one call so the panel is replaced in a single
                    ' layout pass.
                    Invoke(DoAction, "add_search_item_into_panel", SearchItems)
                Else
                    Invoke(DoAction, "search_no_result", Nothing)
                End If
            End If
            ' The hide step below also runs when the text was empty, so onEndSearch can fire
            ' without a matching onStartSearch.
            isSearching = False
            'Hide loading image
            Invoke(DoAction, "hide_loading_image", Nothing)
        Catch ex As Exception
            Tools.log(ex.ToString)
            isSearching = False
            If IsHandleCreated Then Invoke(DoAction, "hide_loading_image", Nothing)
        End Try
    End Sub
    Private Delegate Sub delegateDoAction(ByVal ActionType As String, ByVal Args As Object)
    ''' <summary>
    ''' Always called through Invoke, so every branch runs on the UI thread and may touch controls
    ''' directly.
    ''' </summary>
    Private Sub Do_Action(ByVal ActionType As String, ByVal Args As Object)
        Try
            Select Case ActionType
                Case "add_search_item_into_panel"
                    If Not Args Is Nothing Then
                        With pMain
                            ' Clear raises ControlRemoved for each old item and AddRange raises
                            ' ControlAdded for each new one, so onItemsCountChanged fires once per
                            ' item. Suspending layout avoids a relayout after every change.
                            .SuspendLayout()
                            .Controls.Clear()
                            .Controls.AddRange(Args)
                            ' Striping is applied after AddRange so the alternating colours follow
                            ' the new child order.
                            op.setCrossColor()
                            .ResumeLayout()
                        End With
                    End If
                    op.hideLoading()
                Case "show_loading_image"
                    op.showLoading()
                    RaiseEvent onStartSearch()
                Case "hide_loading_image"
                    op.hideLoading()
                    RaiseEvent onEndSearch()
                Case "set_cross_color"
                    op.setCrossColor()
                Case "search_no_result"
                    ' Shown against the frmMain default instance.
                    Tools.messageBox.showErrorMessagebox(Lang.commSearchNoMusic, frmMain, False)
            End Select
        Catch ex As Exception
            Tools.log(ex.ToString)
        End Try
    End Sub
#End Region
#Region "operate"
    Private Sub OnOpDownload(ByVal s As ctlSearchItem)
        RaiseEvent onDownload(s)
    End Sub
    Private Sub MenuAddToDownloadClick(ByVal o As Object, ByVal e As EventArgs)
        op.Download()
    End Sub
    Private Sub MenuPlayClick(ByVal obj As Object, ByVal argEvent As EventArgs)
        op.Play()
    End Sub
#End Region
#Region "SearchItem Event"
    Private Sub searchItem_Play(ByVal sender As ctlSearchItem, ByVal e As EventArgs)
        op.Play(sender)
    End Sub
    Private Sub searchItem_Download(ByVal sender As ctlSearchItem, ByVal e As EventArgs)
        op.Download(sender)
    End Sub
    ''' <summary>
    ''' Keeps Explorer-style selection using child indexes in pMain as positions. A plain click
    ''' clears every other item, and the sender becomes the anchor only if it is the single selected
    ''' item. A shift-click selects the range from the anchor to the sender and clears the rest. For
    ''' example, click index 2, then shift-click index 5, and indexes 2 to 5 are selected. A further
    ''' shift-click on index 0 selects 0 to 2.
    ''' </summary>
    Public Sub searchItem_SelectedChanged(ByVal sender As ctlSearchItem, ByVal shiftKeyPressed As Boolean)
        With pMain
            If shiftKeyPressed = False Then
                op.setSelectedItems(sender)
                If op.selectedItems IsNot Nothing AndAlso op.selectedItems.Length = 1 Then
                    firstItemPosition = op.getPosition(sender)
                Else
                    firstItemPosition = -1
                End If
            Else
                ' With no anchor, a shift-click anchors on the clicked item itself, which selects
                ' just that item.
                If firstItemPosition = -1 Then
                    firstItemPosition = op.getPosition(sender)
                End If
                latestItemPosition = op.getPosition(sender)
                op.setSelectedItems(firstItemPosition, latestItemPosition)
            End If
        End With
    End Sub
    Private Sub searchItem_DoubleClick(ByVal sender As ctlSearchItem)
        ' Play is called without the item, so the preview shows the first selected item in panel
        ' order.
        op.Play()
    End Sub
#End Region
#Region "Controls"
    ''' <summary>
    ''' Anchor index for shift-selection, or -1 when there is none.
    ''' </summary>
    Private firstItemPosition As Integer = -1
    Private latestItemPosition As Integer = -1

    ''' <summary>
    ''' Handles both added and removed, so the count reported is the panel's current child count
    ''' after each change.
    ''' </summary>
    Private Sub pMain_ControlAdded(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles pMain.ControlAdded, pMain.ControlRemoved
        Try
            RaiseEvent onItemsCountChanged(pMain.Controls.Count)
        Catch ex As Exception
            Tools.log(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' All three items need a selection. A single scan for any selected item decides all of them.
    ''' </summary>
    Private Sub cmsSearch_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmsSearch.Opening
        Try
            menuAddToDownload.Enabled = Not (op.selectedItem Is Nothing)
            menuPlay.Enabled = Not (op.selectedItem Is Nothing)
            menuCopyURL.Enabled = Not (op.selectedItem Is Nothing)
        Catch ex As Exception
            Tools.log(ex.ToString)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Holds the result panel and loading picture and performs all selection, striping and action
    ''' work on the panel's children. Every child of p must be a ctlSearchItem; the typed For Each
    ''' loops throw on any other control.
    ''' </summary>
    Public Class Operate
        Public Event onDownload(ByVal sender As ctlSearchItem)
        Private p As Panel = Nothing
        Private loading As PictureBox = Nothing

        ''' <summary>
        ''' Returns Nothing, not an empty array, when nothing is selected, so callers test IsNot
        ''' Nothing. Order follows pMain.Controls.
        ''' </summary>
        Public ReadOnly Property selectedItems() As ctlSearchItem()
            Get
                Dim items() As ctlSearchItem = Nothing
                Dim i As Integer = 0
                For Each item As ctlSearchItem In p.Controls
                    If item.Selected Then
                        ReDim Preserve items(i)
                        items(i) = item
                        i += 1
                    End If
                Next
                Return items
            End Get
        End Property

        ''' <summary>
        ''' The first selected item in child order, or Nothing.
        ''' </summary>
        Public ReadOnly Property selectedItem() As ctlSearchItem
            Get
                For Each item As ctlSearchItem In p.Controls
                    If item.Selected Then Return item
                Next
                Return Nothing
            End Get
        End Property

        Public Sub New(ByVal pnl As Panel, ByVal loadingPicture As PictureBox)
            Try
                p = pnl
                loading = loadingPicture
            Catch ex As Exception
                Tools.log(ex.ToString)
            End Try
        End Sub

        Public Sub showLoading()
            Try
                ' The picture is shown and hidden by moving it rather than through Visible. Top 9
                ' places it inside the 30-pixel strip, and -100 moves it above the strip's edge.
                loading.Top = 9
            Catch ex As Exception
                Tools.log(ex.ToString)
            End Try
        End Sub

        Public Sub hideLoading()
            Try
                loading.Top = -100
            Catch ex As Exception
                Tools.log(ex.ToString)
            End Try
        End Sub

        ''' <summary>
        ''' Alternates item backgrounds by child index. Items 0, 2 and 4 get white, and items 1 and
        ''' 3 get Var.itemsCrossColor.
        ''' </summary>
        Public Sub setCrossColor()
            Try
                Dim i As Integer = 0
                For Each item As ctlSearchItem In p.Controls
                    If i Mod 2 = 0 Then
                        item.crossColor = Color.White
                    Else
                        item.crossColor = Var.itemsCrossColor
                    End If
                    i += 1
                Next
            Catch ex As Exception
                Tools.log(ex.ToString)
            End Try
        End Sub

        Public Sub CopyURL()
            Try
                Dim sb As New System.Text.StringBuilder()
                If selectedItems IsNot Nothing Then
                    For Each item As ctlSearchItem In selectedItems
                        ' Puts each selected item's URL on its own line, in panel order.
                        sb.Append(item.videoUrl & vbCrLf)
                    Next
                    My.Computer.Clipboard.SetText(sb.ToString().TrimEnd(ControlChars.Cr, ControlChars.Lf))
                End If
            Catch ex As Exception
                Tools.log(ex.ToString)
            End Try
        End Sub

        ''' <summary>
        ''' An explicit item takes priority. Otherwise the first selected item plays, and nothing
        ''' happens with no selection. The preview form is shown before its searchItem is assigned.
        ''' </summary>
        Public Sub Play(Optional ByVal sender As ctlSearchItem = Nothing)
            Try
                If sender IsNot Nothing Then
                    frmVideoPreview.Show()
                    frmVideoPreview.searchItem = sender
                ElseIf selectedItem IsNot Nothing Then
                    frmVideoPreview.Show()
                    frmVideoPreview.searchItem = selectedItem
                End If
            Catch ex As Exception
                Tools.log(ex.ToString)
            End Try
        End Sub

        ''' <summary>
        ''' An explicit item queues only that item. Otherwise each selected item raises onDownload
        ''' in panel order.
        ''' </summary>
        Public Sub Download(Optional ByVal sender As ctlSearchItem = Nothing)
            Try
                If sender IsNot Nothing Then
                    RaiseEvent onDownload(sender)
                ElseIf selectedItems IsNot Nothing Then
                    For Each item As ctlSearchItem In selectedItems
                        RaiseEvent onDownload(item)
                    Next
                End If
            Catch ex As Exception
                Tools.log(ex.ToString)
            End Try
        End Sub

        ''' <summary>
        ''' Returns the item's index among pMain's children. If the lookup throws, the error is
        ''' logged and 0 is returned.
        ''' </summary>
        Public Function getPosition(ByVal sender As ctlSearchItem) As Integer
            Dim index As Integer = 0
            Try
                index = p.Controls.GetChildIndex(sender)
            Catch ex As Exception
                Tools.log(ex.ToString)
            End Try
            Return index
        End Function

        ''' <summary>
        ''' Only clears the other items; the sender's own Selected state is left as it is.
        ''' </summary>
        Public Sub setSelectedItems(ByVal sender As ctlSearchItem)
            Try
                For Each item As ctlSearchItem In p.Controls
                    If item IsNot sender Then item.Selected = False
                Next
            Catch ex As Exception
                Tools.log(ex.ToString)
            End Try
        End Sub

        ''' <summary>
        ''' The range runs from Min to Max, so it works in either direction. A negative endIndex
        ''' makes the range a single item at startIndex. A negative startIndex leaves the selection
        ''' unchanged.
        ''' </summary>
        Public Sub setSelectedItems(ByVal startIndex As Integer, ByVal endIndex As Integer)
            Try
                If endIndex < 0 Then endIndex = startIndex
                If startIndex >= 0 Then
                    p.SuspendLayout()
                    For i As Integer = 0 To p.Controls.Count - 1
                        If i >= Math.Min(startIndex, endIndex) And i <= Math.Max(startIndex, endIndex) Then
                            CType(p.Controls(i), ctlSearchItem).Selected = True
                        Else
                            CType(p.Controls(i), ctlSearchItem).Selected = False
                        End If
                    Next
                    p.ResumeLayout()
                End If
            Catch ex As Exception
                Tools.log(ex.ToString)
            End Try
        End Sub
    End Class
End Class
