Imports System.Threading

''' <summary>
''' The tab hosts the playlist panel pMain, whose child controls are the playlist items themselves.
''' Operate does the list work on that panel, and the tab wires menus, item events and background
''' results to it.
''' </summary>
Public Class tabPlaylist
    ''' <summary>
    ''' Operate works directly on the panel's Controls collection, so the panel's child order is the
    ''' playlist order. Its casts and For Each loops expect every child to be a ctlPlaylistItem.
    ''' </summary>
    Public Class Operate

        Dim p As Panel
        Dim loading As PictureBox
        Public Sub New(ByVal pnl As Panel, ByVal loadingPicture As PictureBox)
            Try
                p = pnl
                loading = loadingPicture
            Catch ex As Exception
                Tools.log(ex.ToString)
            End Try
        End Sub

        ''' <summary>
        ''' Builds a fresh array of the selected items in panel order, growing it by one slot per
        ''' hit. It returns Nothing, not an empty array, when nothing is selected, so callers test
        ''' IsNot Nothing. Each read rescans the panel, so a loop over the result works on its own
        ''' array and can remove controls from the panel without disturbing the loop.
        ''' </summary>
        Public ReadOnly Property selectedItems As ctlPlaylistItem()
            Get
                Dim s As ctlPlaylistItem() = Nothing
                Dim x As Integer = 0

                For Each i As ctlPlaylistItem In p.Controls
                    If i.Selected Then
                        ReDim Preserve s(x)
                        s(x) = i
                        x += 1
                    End If
                Next

                Return s
            End Get
        End Property

        ''' <summary>
        ''' Scans from the last child index down, so with several items selected it returns the one
        ''' with the highest index. It returns Nothing when none is selected.
        ''' </summary>
        Public ReadOnly Property selectedItem As ctlPlaylistItem
            Get
                For x As Integer = p.Controls.Count - 1 To 0 Step -1
                    If DirectCast(p.Controls(x), ctlPlaylistItem).Selected Then
                        Return DirectCast(p.Controls(x), ctlPlaylistItem)
                    End If
                Next

                Return Nothing
            End Get
        End Property

        ''' <summary>
        ''' Lets the user pick a folder and returns every file directly in it, without subfolders
        ''' and with no type filter. Unsupported extensions are dropped later in _threadAddFiles. An
        ''' empty choice, as on cancel, or any error returns Nothing, which AddLocalFiles ignores.
        ''' </summary>
        Public Function getAllFilesFromFolder() As String()
            Try
                Dim folder As String = Tools.browseFolder("")
                If folder <> "" Then
                    Dim files() As String = IO.Directory.GetFiles(folder)
                    Return files
                Else
                    Return Nothing
                End If
            Catch ex As Exception
                Tools.log(ex.ToString)
                Return Nothing
            End Try
        End Function

        ''' <summary>
        ''' Shows a multi-select file dialog limited by the play filter. It returns Nothing on
        ''' cancel or error, which AddLocalFiles ignores.
        ''' </summary>
        Public Function getAllFiles() As String()
            Try
                Dim d As New OpenFileDialog
                With d
                    .Multiselect = True
                    .Filter = Config.filterSupportedFormatsForPlay
                    If .ShowDialog = DialogResult.OK Then
                        Dim files As String() = d.FileNames
                        Return files
                    Else
                        Return Nothing
                    End If
                End With
            Catch ex As Exception
                Tools.log(ex.ToString)
                Return Nothing
            End Try
        End Function

        ''' <summary>
        ''' True while a background add runs. It is set by the worker thread and again by
        ''' Do_Action on the UI thread. The file overload of AddLocalFiles checks it to refuse a
        ''' second add while one is running.
        ''' </summary>
        Public Property isAddingLocalFile As Boolean = False


        ''' <summary>
        ''' The loading picture is shown and hidden by moving it. Top 7 puts it on the 30-pixel-high
        ''' control strip, and Top -100 puts it outside the strip.
        ''' </summary>
        Public Sub showLoading()
            Try
                loading.Top = 7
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
        ''' Stripes rows by child index: even indexes get white and odd ones get
        ''' Var.itemsCrossColor. For example, items 0, 2 and 4 are white and items 1 and 3 are
        ''' striped. It is rerun after each batch of items is added in Do_Action.
        ''' </summary>
        Public Sub setCrossColor()
            Try
                Dim i As Integer = 0
                For Each c As ctlPlaylistItem In p.Controls
                    If (i Mod 2) = 0 Then
                        c.crossColor = Color.White
                    Else
                        c.crossColor = Var.itemsCrossColor
                    End If
                    i += 1
                Next
            Catch ex As Exception
                Tools.log(ex.ToString)
            End Try
        End Sub

        ''' <summary>
        ''' Sums the first General entry's FileSize from each item's MediaInfo, skips values that
        ''' are not numeric, then formats the byte total. For example, "1000", "2500" and one
        ''' non-numeric value give 3500 bytes. On error it returns an empty string.
        ''' </summary>
        Public Function getTotalSize() As String
            Try
                Dim tS As Long = 0
                Dim itemSize As String
                For Each c As ctlPlaylistItem In p.Controls
                    itemSize = c.MediaInfo.General.Item(0).FileSize
                    If IsNumeric(itemSize) Then
                        tS += itemSize
                    End If
                Next
                Return Tools.FormatSizeFromByte(tS, 2)
            Catch ex As Exception
                Tools.log(ex.ToString)
                Return ""
            End Try
        End Function

        ''' <summary>
        ''' Without a file argument, it plays the selected item with the highest index. The player
        ''' only gets the file if it exists on disk, but SetPlayingStatus runs in every case. With
        ''' nothing selected the file stays empty, which clears all play marks.
        ''' </summary>
        Public Sub Play(ByVal player As ctlPlayer, Optional ByVal file As String = "")
            Try
                If file = "" Then
                    If selectedItem IsNot Nothing Then
                        file = selectedItem.FullName
                    End If
                End If
                If file <> "" Then
                    If IO.File.Exists(file) Then
                        player.Play(file)
                    End If
                End If
                SetPlayingStatus(file)
            Catch ex As Exception
                Tools.log(ex.ToString)
            End Try
        End Sub

        ''' <summary>
        ''' With a sender, only that item leaves the panel; otherwise all selected items do. Files
        ''' on disk are untouched. Layout is suspended so the panel lays out once for the whole
        ''' batch.
        ''' </summary>
        Public Sub Remove(Optional ByVal sender As ctlPlaylistItem = Nothing)
            Try
                If sender IsNot Nothing Then
                    p.SuspendLayout()
                    p.Controls.Remove(sender)
                    p.ResumeLayout()
                Else
                    If selectedItems IsNot Nothing Then
                        p.SuspendLayout()
                        For Each i As ctlPlaylistItem In selectedItems
                            p.Controls.Remove(i)
                        Next
                        p.ResumeLayout()
                    End If
                End If
            Catch ex As Exception
                Tools.log(ex.ToString)
            End Try
        End Sub


        ''' <summary>
        ''' Asks for confirmation only while Config.playlistDeleteConfirm is set. Ticking the
        ''' dialog's check box stores the inverse, so later deletes skip the question. Nothing
        ''' happens when nothing is selected or the answer is not Yes.
        ''' </summary>
        Public Sub DeleteFromDisk()
            Try
                If selectedItems IsNot Nothing Then
                    If Config.playlistDeleteConfirm Then
                        If Tools.messageBox.showQueryMessagebox(Lang.commRemoveConfirm, frmMain, True) = Windows.Forms.DialogResult.Yes Then
                            Config.playlistDeleteConfirm = Not Tools.messageBox.MessageBoxChecked
                            _DeleteFromDisk()
                        End If
                    Else
                        _DeleteFromDisk()
                    End If
                End If
            Catch ex As Exception
                Tools.log(ex.ToString)
            End Try
        End Sub

        ''' <summary>
        ''' Each item is taken out of the panel before its file is deleted, and each delete has its
        ''' own Try. A file that cannot be deleted is logged and the loop goes on, but its item
        ''' stays out of the panel.
        ''' </summary>
        Private Sub _DeleteFromDisk()
            Try
                If selectedItems IsNot Nothing Then
                    p.SuspendLayout()
                    For Each c As ctlPlaylistItem In selectedItems
                        p.Controls.Remove(c)
                        Try
                            If IO.File.Exists(c.FullName) Then
                                IO.File.Delete(c.FullName)
                            End If
                        Catch ex As Exception
                            Tools.log(ex.ToString)
                        End Try
                    Next
                    p.ResumeLayout()
                End If
            Catch ex As Exception
                Tools.log(ex.ToString)
            End Try
        End Sub

        ''' <summary>
        ''' Rename, OpenFolder and FileInformation act on selectedItem alone. With several items
        ''' selected, only the one with the highest child index is used.
        ''' </summary>
        Public Sub Rename()
            Try
                If selectedItem IsNot Nothing Then
                    selectedItem.BeginRename()
                End If
            Catch ex As Exception
                Tools.log(ex.ToString)
            End Try
        End Sub

        Public Sub OpenFolder()
            Try
                If selectedItem IsNot Nothing Then
                    Tools.OpenFolderAndSelectedFile(selectedItem.FullName)
                End If
            Catch ex As Exception
                Tools.log(ex.ToString)
            End Try
        End Sub

        Public Sub FileInformation()
            Try
                If selectedItem IsNot Nothing Then
                    Tools.messageBox.showFileInformation(selectedItem.FullName)
                End If
            Catch ex As Exception
                Tools.log(ex.ToString)
            End Try
        End Sub

        ''' <summary>
        ''' Only clears each item's Selected flag. The tab's shift-selection anchor is reset by the
        ''' caller, pMain_MouseDown.
        ''' </summary>
        Public Sub UnSelectAllItems()
            Try
                If selectedItems IsNot Nothing Then
                    For Each i As ctlPlaylistItem In selectedItems
                        i.Selected = False
                    Next
                End If
            Catch ex As Exception
                Tools.log(ex.ToString)
            End Try
        End Sub


        ''' <summary>
        ''' Clears the playing mark on every item, then sets it on the first item whose FullName
        ''' equals the file. An empty file, as sent when the player stops, only clears the marks.
        ''' </summary>
        Public Sub SetPlayingStatus(ByVal file As String)
            Try
                If file <> "" Then
                    For Each i As ctlPlaylistItem In p.Controls
                        i.IsPlaying = False
                    Next
                    For Each i As ctlPlaylistItem In p.Controls
                        If i.FullName = file Then
                            i.IsPlaying = True
                            Exit For
                        End If
                    Next
                Else
                    For Each i As ctlPlaylistItem In p.Controls
                        i.IsPlaying = False
                    Next
                End If
            Catch ex As Exception
                Tools.log(ex.ToString)
            End Try
        End Sub

        ''' <summary>
        ''' True when any item has this full path. On error it logs and returns False, the Boolean
        ''' default.
        ''' </summary>
        Public Function IsExist(ByVal file As String) As Boolean
            Try
                For Each c As ctlPlaylistItem In p.Controls
                    If c.FullName = file Then Return True
                Next
                Return False
            Catch ex As Exception
                Tools.log(ex.ToString)
            End Try
        End Function

        ''' <summary>
        ''' Empties the panel without touching any files on disk.
        ''' </summary>
        Public Sub ClearAll()
            Try
                p.SuspendLayout()
                p.Controls.Clear()
                p.ResumeLayout()
            Catch ex As Exception
                Tools.log(ex.ToString)
            End Try
        End Sub

        ''' <summary>
        ''' Finds the item with this path, removes it from the panel and deletes its file through
        ''' Tools.DeleteFile.
        ''' </summary>
        Public Sub DeleteLocalFile(ByVal file As String)
            Try
                For Each c As ctlPlaylistItem In p.Controls
                    If c.FullName = file Then
                        p.Controls.Remove(c)
                        Tools.DeleteFile(file)
                    End If
                Next
            Catch ex As Exception
                Tools.log(ex.ToString)
            End Try
        End Sub

        ''' <summary>
        ''' The child index is the playlist position used as the shift-selection anchor. After an
        ''' error it returns 0, the Integer default.
        ''' </summary>
        Public Function getPosition(ByVal sender As ctlPlaylistItem) As Integer
            Try
                Return p.Controls.GetChildIndex(sender)
            Catch ex As Exception
                Tools.log(ex.ToString)
            End Try
        End Function

        ''' <summary>
        ''' Deselects every item except sender and leaves sender's own Selected value as it is.
        ''' </summary>
        Public Sub setSelectedItems(ByVal sender As ctlPlaylistItem)
            Try
                For Each item As ctlPlaylistItem In p.Controls
                    If item IsNot sender Then
                        item.Selected = False
                    End If
                Next
            Catch ex As Exception
                Tools.log(ex.ToString)
            End Try
        End Sub

        ''' <summary>
        ''' Selects the inclusive range between the two indexes, in either order, and deselects
        ''' every other item. For example, start 5 and end 2 select items 2 through 5. A negative
        ''' end falls back to start, so only that item is selected, and a negative start changes
        ''' nothing.
        ''' </summary>
        Public Sub setSelectedItems(ByVal startIndex As Integer, ByVal endIndex As Integer)
            Try
                If endIndex < 0 Then
                    endIndex = startIndex
                End If
                If startIndex >= 0 Then
                    p.SuspendLayout()
                    For x As Integer = 0 To p.Controls.Count - 1
                        If x >= Math.Min(startIndex, endIndex) And x <= Math.Max(startIndex, endIndex) Then
                            DirectCast(p.Controls.Item(x), ctlPlaylistItem).Selected = True
                        Else
                            DirectCast(p.Controls.Item(x), ctlPlaylistItem).Selected = False
                        End If
                    Next
                    p.ResumeLayout()
                End If
            Catch ex As Exception
                Tools.log(ex.ToString)
            End Try
        End Sub

        ''' <summary>
        ''' These events are raised from the worker thread, so handlers must move their work to the
        ''' UI thread; the tab does this with Invoke.
        ''' </summary>
        Public Event onShowLoadingImage()
        Public Event onHideLoadingImage()
        Public Event onAddLocalMusicIntoPanel(ByVal items As ctlPlaylistItem())

        ''' <summary>
        ''' Input for the worker thread, whose entry method takes no parameters. Each field is set
        ''' just before the thread starts and cleared when it ends.
        ''' </summary>
        Private _localFiles As String() = Nothing
        Private _localTaskInfos As Task.PlaylistTask.Info() = Nothing

        ''' <summary>
        ''' Ignored while an add is running, or when files is Nothing, as after a cancelled dialog.
        ''' Otherwise it marks an add as running, stores the list and starts a new thread to check
        ''' the files, so the UI stays responsive.
        ''' </summary>
        Public Sub AddLocalFiles(ByVal files As String())
            If Not isAddingLocalFile Then

                If files IsNot Nothing Then
                    ' run process to add files
                    _localFiles = files
                    If _localFiles IsNot Nothing Then
                        isAddingLocalFile = True
                        Dim th As New Threading.Thread(AddressOf _threadAddFiles)
                        th.Start()
                    End If
                End If
            End If
        End Sub

        ''' <summary>
        ''' Turns saved playlist entries into items on a background thread. Unlike the file
        ''' overload, it does not check isAddingLocalFile, but it sets it before the thread starts.
        ''' </summary>
        Public Sub AddLocalFiles(ByVal infos As Task.PlaylistTask.Info())
            If infos IsNot Nothing Then
                ' run process to add files
                _localTaskInfos = infos
                If _localTaskInfos IsNot Nothing Then
                    isAddingLocalFile = True
                    Dim th As New Threading.Thread(AddressOf _threadAddFiles)
                    th.Start()
                End If
            End If
        End Sub

        ''' <summary>
        ''' Raises show-loading, builds the items, then hands the whole batch to the UI in one event
        ''' before raising hide-loading. The tab handles these events with Invoke, which waits, so
        ''' the items are already in the panel when the loading picture hides.
        ''' </summary>
        Private Sub _threadAddFiles()
            isAddingLocalFile = True
            RaiseEvent onShowLoadingImage()
            Dim ex As String

            Dim items As ctlPlaylistItem() = Nothing
            Dim x As Integer = 0
            If _localFiles IsNot Nothing Then
                For Each file As String In _localFiles
                    ' Candidates are filtered first by lower-cased extension against the supported
                    ' list, then by IsValidAudioFile.
                    ex = IO.Path.GetExtension(file).ToLower
                    If inArray(Config.extensionSupportedFormatsForPlay, ex) Then
                        ' The slot at x is filled before validation, and an invalid file leaves x
                        ' unchanged, so the next candidate overwrites that slot. With files a, b
                        ' (invalid) and c: a goes to slot 0, b to slot 1, then c replaces b at
                        ' slot 1, and x ends at 2.
                        ReDim Preserve items(x)
                        items(x) = New ctlPlaylistItem(file)
                        If items(x).IsValidAudioFile Then
                            x += 1
                        End If
                    End If
                Next
                ' When the last candidate was invalid, the array has one spare slot. It is trimmed
                ' to x items, or set to Nothing if none were valid. For a, b, c with c invalid,
                ' length 3 and x 2 leave items(0) and items(1).
                If items IsNot Nothing AndAlso x < items.Length Then
                    If x = 0 Then
                        items = Nothing
                    Else
                        ReDim Preserve items(x - 1)
                    End If
                End If
            End If
            ' Saved entries are not validated; each one becomes an item directly.
            If _localTaskInfos IsNot Nothing Then
                x = 0
                For Each info As Task.PlaylistTask.Info In _localTaskInfos
                    ReDim Preserve items(x)
                    items(x) = New ctlPlaylistItem(info)
                    x += 1
                Next
            End If

            ' Both inputs are cleared before the events are raised, so the next AddLocalFiles call
            ' starts from empty inputs.
            _localFiles = Nothing
            _localTaskInfos = Nothing
            RaiseEvent onAddLocalMusicIntoPanel(items)
            RaiseEvent onHideLoadingImage()
        End Sub
    End Class

    ''' <summary>
    ''' Lets Operate's background events run UI work through Control.Invoke, passing an action name
    ''' and an argument that Do_Action dispatches on.
    ''' </summary>
    Private Delegate Sub delegateDoAction(ByVal ActionType As String, ByVal Args As Object)
    Dim DoAction As New delegateDoAction(AddressOf Do_Action)
    ''' <summary>
    ''' Created in tabPlaylist_Load. The public entry points check it for Nothing because they may
    ''' be called before the tab loads.
    ''' </summary>
    Dim op As Operate = Nothing
    Dim allFiles As String() = Nothing

    Public Sub ChangeLanguageText()
        Try
            menuPlay.Text = Lang.btnPlay
            menuRemove.Text = Lang.btnRemove
            menuDelete.Text = Lang.menuDeleteFromDisk
            menuRename.Text = Lang.btnRename
            menuOpenFolder.Text = Lang.btnOpenFolder
            menuFileInformation.Text = Lang.commFileInformation
            llAddLocalMusic.Text = Lang.btnAddLocalMusic
            menuAddLocalMusic.Text = Lang.btnAddLocalMusic
            menuAddFilesDropItem.Text = Lang.btnAddFiles
            menuAddFolderDropItem.Text = Lang.btnAddFolder
            menuAddFiles.Text = Lang.btnAddFiles
            menuAddFolder.Text = Lang.btnAddFolder
            menuClearAll.Text = Lang.menuClearAll
            Lang.Layout.LayoutInRow(btnAdd, llAddLocalMusic, Nothing, Nothing, Nothing, Nothing, Nothing)
        Catch ex As Exception
            log(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Entries come from Task.PlaylistTask.Load and go through the background add, so the loading
    ''' picture shows while they are turned into items.
    ''' </summary>
    Public Sub TaskLoad()
        Try
            Dim infos As Task.PlaylistTask.Info() = Task.PlaylistTask.Load(Me.pMain)
            Me.op.AddLocalFiles(infos)
        Catch ex As Exception
            log(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the playlist from the items currently in pMain.
    ''' </summary>
    Public Sub TaskSave()
        Try
            Task.PlaylistTask.Save(Me.pMain)
        Catch ex As Exception
            log(ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Adds the control to the panel and finally moves it to child index 0, the first playlist
    ''' position.
    ''' </summary>
    Private Sub appendControl(ByVal insertControl As Control, ByVal p As Panel)
        Try
            With p
                .SuspendLayout()
                .Controls.Add(insertControl)
                For x As Integer = .Controls.Count - 1 To 0
                    .Controls.SetChildIndex(.Controls(x), x + 1)
                Next
                .Controls.SetChildIndex(insertControl, 0)
                .ResumeLayout()
            End With
        Catch ex As Exception
            log(ex.ToString)
        End Try
    End Sub

    Public Event onItemsCountChanged(ByVal count As Integer)

    Private _player As ctlPlayer = Nothing
    ''' <summary>
    ''' Setting the player subscribes to its stop and play events, so the play mark on the items
    ''' follows the player.
    ''' </summary>
    Public Property player As ctlPlayer
        Get
            Return _player
        End Get
        Set(ByVal value As ctlPlayer)
            Try
                _player = value
                If _player IsNot Nothing Then
                    AddHandler _player.OnStopped, AddressOf onPlayerStopped
                    AddHandler _player.OnPlay, AddressOf onPlayerPlay
                End If
            Catch ex As Exception
                log(ex.ToString)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Draws a one-pixel separator line along the top edge of the control strip.
    ''' </summary>
    Private Sub pControl_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pControl.Paint
        Try
            Using separator As New Pen(Var.tabPageControlPanelSeparateLine)
                e.Graphics.DrawLine(separator, 0, 0, pControl.Width, 0)
            End Using
        Catch ex As Exception
            log(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Both the add button and the link label open the add menu just below the button.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click, llAddLocalMusic.Click
        Try
            cmsAddLocal.Show(btnAdd, 0, btnAdd.Bottom)
        Catch ex As Exception
            log(ex.ToString)
        End Try
    End Sub

    Public Sub AddLocalFiles(ByVal file As String)
        Try
            If op IsNot Nothing Then
                op.AddLocalFiles(New String() {file})
            End If
        Catch ex As Exception
            log(ex.ToString)
        End Try
    End Sub

    Public Sub DeleteLocalFile(ByVal file As String)
        Try
            If op IsNot Nothing Then
                op.DeleteLocalFile(file)
            End If
        Catch ex As Exception
            log(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The Operate object is created first because every handler below uses it, and the loading
    ''' picture starts hidden. Errors while wiring are caught and not logged.
    ''' </summary>
    Private Sub tabPlaylist_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.op = New Operate(Me.pMain, Me.picLoading)
        Me.op.hideLoading()
        Try
            AddHandler menuPlay.Click, _
                      Sub() op.Play(Me.player)
            AddHandler menuRemove.Click, _
                      Sub() op.Remove()
            AddHandler menuDelete.Click, _
                      Sub() op.DeleteFromDisk()
            AddHandler menuRename.Click, _
                      Sub() op.Rename()
            AddHandler menuOpenFolder.Click, _
                      Sub() op.OpenFolder()
            AddHandler menuFileInformation.Click, _
                      Sub() op.FileInformation()
            AddHandler menuAddFilesDropItem.Click, _
                      Sub() Me.op.AddLocalFiles(op.getAllFiles)
            AddHandler menuAddFolderDropItem.Click, _
                      Sub() Me.op.AddLocalFiles(op.getAllFilesFromFolder)
            AddHandler menuClearAll.Click, _
                      Sub() Me.op.ClearAll()
            ' Each background event is forwarded to the UI thread with Invoke, which blocks the
            ' worker until Do_Action finishes.
            AddHandler op.onHideLoadingImage, _
                      Sub() Me.Invoke(Me.DoAction, "hide_loading_image", Nothing)
            AddHandler op.onShowLoadingImage, _
                      Sub() Me.Invoke(Me.DoAction, "show_loading_image", Nothing)
            AddHandler op.onAddLocalMusicIntoPanel, _
                      Sub(items As ctlPlaylistItem()) Me.Invoke(Me.DoAction, "add_playlist_item_into_panel", items)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub menuAddFiles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuAddFiles.Click
        Try
            op.AddLocalFiles(op.getAllFiles)
        Catch ex As Exception
            log(ex.ToString)
        End Try
    End Sub

    Private Sub menuAddFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuAddFolder.Click
        Try
            op.AddLocalFiles(op.getAllFilesFromFolder)
        Catch ex As Exception
            log(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' When the player stops, all play marks are cleared; when it plays, the matching item is
    ''' marked.
    ''' </summary>
    Public Sub onPlayerStopped(ByVal file As String)
        If op IsNot Nothing Then
            op.SetPlayingStatus("")
        End If
    End Sub

    Public Sub onPlayerPlay(ByVal file As String)
        If op IsNot Nothing Then
            op.SetPlayingStatus(file)
        End If
    End Sub

    Public Sub playlistItem_Play(ByVal sender As ctlPlaylistItem, ByVal e As System.EventArgs)
        Me.op.Play(Me.player, sender.FullName)
    End Sub

    Public Sub playlistItem_Remove(ByVal sender As ctlPlaylistItem, ByVal e As System.EventArgs)
        Me.op.Remove(sender)
    End Sub

    ''' <summary>
    ''' firstItemPosition is the anchor index for shift-range selection, or -1 when there is none.
    ''' latestItemPosition is the last shift-clicked index.
    ''' </summary>
    Private firstItemPosition As Integer = -1
    Private latestItemPosition As Integer = -1
    ''' <summary>
    ''' A plain click keeps only the sender selected and makes it the anchor when it is the only
    ''' selection; otherwise the anchor is dropped. A shift click sets the anchor if there is none,
    ''' then selects the range. For example, clicking item 2 then shift-clicking item 6 selects 2 to
    ''' 6, and a further shift-click on 4 selects 2 to 4.
    ''' </summary>
    Public Sub playlistItem_SelectedChanged(ByVal sender As ctlPlaylistItem, ByVal shiftKeyPressed As Boolean)
        With Me.pMain
            If Not shiftKeyPressed Then
                op.setSelectedItems(sender)
                If op.selectedItems IsNot Nothing AndAlso op.selectedItems.Length = 1 Then
                    firstItemPosition = op.getPosition(sender)
                Else
                    firstItemPosition = -1
                End If
            Else
                If firstItemPosition = -1 Then
                    firstItemPosition = op.getPosition(sender)
                End If
                latestItemPosition = op.getPosition(sender)
                op.setSelectedItems(firstItemPosition, latestItemPosition)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Runs on the UI thread through Invoke and is the only place background results touch the
    ''' controls.
    ''' </summary>
    Private Sub Do_Action(ByVal ActionType As String, ByVal Args As Object)
        Try
            Select Case ActionType
                Case "add_playlist_item_into_panel"
                    With Me.pMain
                        Dim items As ctlPlaylistItem() = Args
                        If items IsNot Nothing Then
                            .SuspendLayout()
                            For Each i As ctlPlaylistItem In items
                                ' Item events are wired before AddRange, so every added item
                                ' already reports play, select and remove to the tab.
                                AddHandler i.onPlay, AddressOf playlistItem_Play
                                AddHandler i.onSelected, AddressOf playlistItem_SelectedChanged
                                AddHandler i.onRemove, AddressOf playlistItem_Remove
                            Next
                            .Controls.AddRange(Args)
                            Me.op.setCrossColor()

                            .ResumeLayout()
                        End If
                    End With
                    ' Runs whether or not any items arrived.
                    allFiles = Nothing

                Case "show_loading_image"
                    ' Sets the flag on the UI side as well and disables every add control until
                    ' the hide action runs.
                    Me.op.isAddingLocalFile = True
                    Me.op.showLoading()
                    Me.llAddLocalMusic.Enabled = False
                    Me.btnAdd.Enabled = False
                    Me.menuAddLocalMusic.Enabled = False

                Case "hide_loading_image"
                    Me.op.hideLoading()
                    Me.op.isAddingLocalFile = False
                    Me.llAddLocalMusic.Enabled = True
                    Me.btnAdd.Enabled = True
                    Me.menuAddLocalMusic.Enabled = True

                Case "set_cross_color"
                    Me.op.setCrossColor()

            End Select
        Catch ex As Exception
            log(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Handles both added and removed controls, so listeners get the new count after each single
    ''' addition or removal.
    ''' </summary>
    Private Sub pMain_ControlAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles pMain.ControlAdded, pMain.ControlRemoved
        Try
            RaiseEvent onItemsCountChanged(pMain.Controls.Count)
        Catch ex As Exception
            log(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Wired to Click despite its name. A click on the panel background clears the selection and
    ''' the shift anchor.
    ''' </summary>
    Private Sub pMain_MouseDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles pMain.Click
        Try
            Me.op.UnSelectAllItems()
            Me.pMain.Focus()
            firstItemPosition = -1
        Catch ex As Exception
            log(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Starts by disabling every menu item, using the type test to skip separators, and enables
    ''' them all when something is selected. Clear all depends only on the panel holding items. Add
    ''' local music is finally set from isAddingLocalFile, which overrides both earlier settings.
    ''' </summary>
    Private Sub cmsMenu_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmsMenu.Opening
        Try
            For Each i In cmsMenu.Items
                If TypeOf (i) Is ToolStripMenuItem Then
                    DirectCast(i, ToolStripMenuItem).Enabled = False
                End If
            Next

            menuClearAll.Enabled = pMain.Controls.Count > 0
            menuAddLocalMusic.Enabled = True

            Dim s As ctlPlaylistItem() = Me.op.selectedItems
            If s IsNot Nothing AndAlso s.Length > 0 Then
                For Each i In cmsMenu.Items
                    If TypeOf (i) Is ToolStripMenuItem Then
                        DirectCast(i, ToolStripMenuItem).Enabled = True
                    End If
                Next

            End If
            menuAddLocalMusic.Enabled = Not Me.op.isAddingLocalFile

        Catch ex As Exception
            log(ex.ToString)
        End Try
    End Sub
End Class
