''' <summary>
''' Hosts the list of download items in pMain and delegates every list operation to an Operate
''' instance created on Load, so any call that reaches op before Load has run fails with a null
''' reference that the surrounding Try only logs.
''' </summary>
Public Class tabDownload

    ''' <summary>
    ''' Raised from pMain's ControlAdded and ControlRemoved handler with the new child count, so it
    ''' fires once for every item added or removed.
    ''' </summary>
    Public Event onItemsCountChanged(ByVal count As Integer)
    ''' <summary>
    ''' Relayed unchanged from each item's own onConvertCompleted event, which is wired in both
    ''' AddToDownload overloads.
    ''' </summary>
    Public Event onConvertCompleted(ByVal file As String)
    ''' <summary>
    ''' Relayed from Operate's event of the same name, which fires just before a converted file is
    ''' deleted by Delete from Hard Disk.
    ''' </summary>
    Public Event onDeleteConvertedFileFromDisk(ByVal file As String)

    ''' <summary>
    ''' Stays Nothing until tabDownload_Load runs; the menu handlers and the AddToDownload overloads
    ''' all depend on it.
    ''' </summary>
    Private op As Operate = Nothing

    ''' <summary>
    ''' Works only on the children of the panel given to its constructor and casts every child to
    ''' ctlDownloadItem, so the panel must hold nothing else or the loops below will throw.
    ''' </summary>
    Public Class Operate

        Public Event onDeleteConvertedFileFromDisk(ByVal file As String)

        Private p As Panel = Nothing

        Public Sub New(ByVal pnl As Panel)

            Try
                p = pnl
            Catch ex As Exception
                log(ex.ToString)
            End Try

        End Sub

        Public ReadOnly Property selectedItems() As ctlDownloadItem()
            Get
                Dim items() As ctlDownloadItem = Nothing
                Dim iIndex As Integer = 0
                ' The result array grows by one slot for each selected item, in Controls order, so
                ' items(0) is the selected item with the lowest child index.
                For Each item As ctlDownloadItem In p.Controls
                    If item.Selected = True Then
                        ReDim Preserve items(iIndex)
                        items(iIndex) = item
                        iIndex += 1
                    End If
                Next
                ' Returns Nothing rather than an empty array when nothing is selected, which is
                ' why every caller tests Is Nothing before looping.
                Return items
            End Get
        End Property

        Public ReadOnly Property selectedItem() As ctlDownloadItem
            Get
                ' Scans from the last child backwards, so with several items selected this returns
                ' the one with the highest child index, unlike selectedItems(0) which is the
                ' lowest.
                For index As Integer = p.Controls.Count - 1 To 0 Step -1
                    If CType(p.Controls(index), ctlDownloadItem).Selected Then
                        Return p.Controls(index)
                    End If
                Next

                Return Nothing
            End Get
        End Property

        ''' <summary>
        ''' Built the same way as selectedItems and also Nothing when no item has finished
        ''' converting; cmsDownloadOpening relies on that to enable Clear complete.
        ''' </summary>
        Public ReadOnly Property completedItems() As ctlDownloadItem()
            Get
                Dim items() As ctlDownloadItem = Nothing
                Dim iIndex As Integer = 0
                For Each item As ctlDownloadItem In p.Controls
                    If item.ConvertStatus = ConvertStatus.Complete Then
                        ReDim Preserve items(iIndex)
                        items(iIndex) = item
                        iIndex += 1
                    End If
                Next
                Return items
            End Get
        End Property

        Public Sub Start()

            Try
                ' selectedItems is a property that rescans the panel, so the test and the loop
                ' each build their own array.
                If selectedItems IsNot Nothing Then
                    For Each item As ctlDownloadItem In selectedItems
                        item.Start()
                    Next
                End If
            Catch ex As Exception
                log(ex.ToString)
            End Try
        End Sub

        ''' <summary>
        ''' Bound to both the download Pause and the convert Stop menu items, so the item decides
        ''' what stopping means for its current state.
        ''' </summary>
        Public Sub [Stop]()

            Try
                If selectedItems IsNot Nothing Then
                    For Each item As ctlDownloadItem In selectedItems
                        item.Stop()
                    Next
                End If
            Catch ex As Exception
                log(ex.ToString)
            End Try

        End Sub

        ''' <summary>
        ''' Removes every selected item from the list, not just the one that raised onRemove,
        ''' because downloadItem_Remove ignores its sender.
        ''' </summary>
        Public Sub Remove()

            Try
                If selectedItems IsNot Nothing Then

                    p.SuspendLayout()

                    ' Looping over the snapshot array returned by selectedItems lets items be
                    ' removed from p.Controls inside the loop without disturbing the iteration.
                    For Each item As ctlDownloadItem In selectedItems

                        'stop download
                        item.Stop()
                        ' The inner Try means a failed file delete is only logged and the item is
                        ' still removed from the panel.
                        Try
                            ' Only the downloaded video and its temp file are deleted for online
                            ' items; a local source file and any converted output are left on
                            ' disk.
                            If item.isLocalFile = False Then
                                DeleteFile(item.DownloadedFullName)
                                DeleteFile(item.TempFile)
                            End If
                        Catch ex As Exception
                            log(ex.ToString)
                        End Try
                        p.Controls.Remove(item)
                        item.Dispose()
                    Next

                    p.ResumeLayout()
                End If
            Catch ex As Exception
                log(ex.ToString)
            End Try
        End Sub

        Public Sub DeleteFromDisk()
            Try
                If selectedItems IsNot Nothing Then
                    ' When confirmation is enabled the user must answer Yes; if the dialog's check
                    ' box was ticked, downloadDeleteConfirm becomes False and later deletes skip
                    ' the question.
                    If Config.downloadDeleteConfirm Then
                        If messageBox.showQueryMessagebox(Lang.commRemoveConfirm, frmMain, True) = Windows.Forms.DialogResult.Yes Then
                            Config.downloadDeleteConfirm = messageBox.MessageBoxChecked = False
                            _deleteFromDisk()
                        End If
                    Else
                        _deleteFromDisk()
                    End If
                End If
            Catch ex As Exception
                log(ex.ToString)
            End Try
        End Sub

        ''' <summary>
        ''' Assumes the caller has already checked for a selection; with none, the For Each over
        ''' Nothing throws and the outer Try only logs it.
        ''' </summary>
        Private Sub _deleteFromDisk()
            Try
                p.SuspendLayout()

                For Each item As ctlDownloadItem In selectedItems

                    'stop download
                    item.Stop()
                    Try
                        ' Same per-item cleanup as Remove, plus deletion of the converted file,
                        ' which Remove leaves alone.
                        If item.isLocalFile = False Then
                            DeleteFile(item.DownloadedFullName)
                            DeleteFile(item.TempFile)
                        End If
                        If IO.File.Exists(item.ConvertedFullName) Then
                            ' Handlers of this event run while the converted file still exists on
                            ' disk.
                            RaiseEvent onDeleteConvertedFileFromDisk(item.ConvertedFullName) 'raiseEvent before file deleted
                            DeleteFile(item.ConvertedFullName)
                        End If
                    Catch ex As Exception
                        log(ex.ToString)
                    End Try
                    p.Controls.Remove(item)
                    item.Dispose()
                Next

                p.ResumeLayout()
            Catch ex As Exception
                log(ex.ToString)
            End Try
        End Sub

        Public Sub ClearCompleted()
            Dim index As Integer
            Try
                If p.Controls.Count > 0 Then
                    p.SuspendLayout()

                    ' Walking indices from the end keeps the indices not yet visited valid; with
                    ' four items where 1 and 3 are complete, removing 3 then 1 leaves the old 0
                    ' and 2 in place.
                    For index = p.Controls.Count - 1 To 0 Step -1
                        If CType(p.Controls(index), ctlDownloadItem).ConvertStatus = ConvertStatus.Complete Then
                            p.Controls(index).Dispose()
                        End If
                    Next

                    p.ResumeLayout()
                End If
            Catch ex As Exception
                log(ex.ToString)
            End Try
        End Sub

        ''' <summary>
        ''' An explicit playItem from a double click takes priority over the current selection; in
        ''' both cases nothing is played unless conversion is Complete.
        ''' </summary>
        Public Sub Play(ByVal player As ctlPlayer, Optional ByVal playItem As ctlDownloadItem = Nothing)
            Try
                If playItem IsNot Nothing Then
                    If playItem.ConvertStatus = ConvertStatus.Complete Then
                        player.Play(playItem.ConvertedFullName)
                    End If
                ElseIf selectedItem IsNot Nothing Then
                    If selectedItem.ConvertStatus = ConvertStatus.Complete Then
                        player.Play(selectedItem.ConvertedFullName)
                    End If
                End If
            Catch ex As Exception
                log(ex.ToString)
            End Try
        End Sub

        Public Sub OpenFolder()
            Try
                ' For a completed item the converted file is selected in its folder; otherwise, or
                ' with no selection, the configured output folder is opened.
                If selectedItem IsNot Nothing Then
                    If selectedItem.ConvertStatus = ConvertStatus.Complete Then
                        OpenFolderAndSelectedFile(selectedItem.ConvertedFullName)
                    Else
                        Open(Config.downloadOutputFolder)
                    End If
                Else
                    Open(Config.downloadOutputFolder)
                End If
            Catch ex As Exception
                log(ex.ToString)
            End Try
        End Sub

        Public Sub ShowLog()
            Try
                If selectedItem IsNot Nothing Then
                    ' Shows the log of the highest-index selected item only, as returned by
                    ' selectedItem.
                    messageBox.showLogInfo(selectedItem.Logs.ToString, Nothing, False)
                End If
            Catch ex As Exception
                log(ex.ToString)
            End Try
        End Sub

        Public Sub ShowFileInformation()
            Try
                If selectedItem IsNot Nothing Then
                    ' File information is only shown for a finished conversion, since it is read
                    ' from ConvertedFullName.
                    If selectedItem.ConvertStatus = ConvertStatus.Complete Then
                        messageBox.showFileInformation(selectedItem.ConvertedFullName)
                    End If
                End If
            Catch ex As Exception
                log(ex.ToString)
            End Try
        End Sub

        Public Sub Rename()
            Try

            Catch ex As Exception
                log(ex.ToString)
            End Try
        End Sub

        Public Sub UnSelectAllItems()
            Try
                If selectedItems IsNot Nothing Then
                    For Each item As ctlDownloadItem In selectedItems
                        item.Selected = False
                    Next
                End If
            Catch ex As Exception
                log(ex.ToString)
            End Try
        End Sub

        ''' <summary>
        ''' The child index in pMain.Controls is the position used as the anchor and end of a
        ''' shift-click range selection.
        ''' </summary>
        Public Function getPosition(ByVal sender As ctlDownloadItem) As Integer
            Return p.Controls.GetChildIndex(sender)
        End Function

        ''' <summary>
        ''' Clears selection on every item except sender and leaves sender's own Selected state as
        ''' it is.
        ''' </summary>
        Public Sub setSelectedItems(ByVal sender As ctlDownloadItem)
            Try
                For Each item As ctlDownloadItem In p.Controls
                    If item IsNot sender Then
                        item.Selected = False
                    End If
                Next
            Catch ex As Exception
                log(ex.ToString)
            End Try
        End Sub

        Public Sub setSelectedItems(ByVal startIndex As Integer, ByVal endIndex As Integer)


            Try

                ' A negative endIndex collapses the range to the single item at startIndex.
                If endIndex < 0 Then
                    endIndex = startIndex
                End If

                ' A negative startIndex means no anchor, so the selection is left unchanged.
                If startIndex >= 0 Then
                    p.SuspendLayout()
                    For index As Integer = 0 To p.Controls.Count - 1
                        ' The range is inclusive and order-independent: startIndex 5 with endIndex
                        ' 2 selects children 2 to 5 and clears every other item.
                        If index >= Math.Min(startIndex, endIndex) And index <= Math.Max(startIndex, endIndex) Then
                            CType(p.Controls(index), ctlDownloadItem).Selected = True
                        Else
                            CType(p.Controls(index), ctlDownloadItem).Selected = False
                        End If
                    Next
                    p.ResumeLayout()
                End If

            Catch ex As Exception
                log(ex.ToString)
            End Try


        End Sub

        ''' <summary>
        ''' An exact, case-sensitive string comparison against each item's videoUrl; AddToDownload
        ''' uses it to reject duplicates.
        ''' </summary>
        Public Function existURL(ByVal url As String) As Boolean
            If p.Controls.Count > 0 Then
                For Each item As ctlDownloadItem In p.Controls
                    If item.videoUrl = url Then 'url exists already
                        Return True
                    End If
                Next
            End If

            Return False
        End Function

    End Class

    Public Sub ChangeLanguageText()
        Try
            menuDownloadStart.Text = Lang.btnStart
            menuDownloadPause.Text = Lang.btnPause
            menuRemove.Text = Lang.btnRemove
            menuDelete.Text = Lang.menuDeleteFromDisk
            menuPlay.Text = Lang.btnPlay
            menuOpenFolder.Text = Lang.btnOpenFolder
            menuShowLog.Text = Lang.menuDownloadLogs
            menuFileInformation.Text = Lang.commFileInformation
            llAddLocalfile.Text = Lang.video2mp3ConvertLocalFile
            menuClearComplete.Text = Lang.menuClearComplete

            ' The label's AutoSize width changes with the translated text, so the link and its
            ' icon are right-aligned again after the new text is set.
            llOpenFolder.Text = Lang.btnOpenFolder
            ' With pControl 550 wide and the link 64 wide, the link starts at 476 and the 16-pixel
            ' icon at 457, leaving a 10-pixel margin and a 3-pixel gap.
            llOpenFolder.Left = pControl.Width - llOpenFolder.Width - 10
            picOpenFolder.Left = llOpenFolder.Left - picOpenFolder.Width - 3

        Catch ex As Exception
            log(ex.ToString)
        End Try

    End Sub

    Public Sub TaskLoad()

        Try
            ' Each saved task is rebuilt through the Info overload of AddToDownload, so restored
            ' items come back paused rather than started.
            Dim infos() As Task.DownloadTask.Info = Task.DownloadTask.Load(pMain)
            If infos IsNot Nothing Then
                For Each taskInfo As Task.DownloadTask.Info In infos
                    AddToDownload(taskInfo)
                Next
            End If
        Catch ex As Exception
            log(ex.ToString)
        End Try
    End Sub

    Public Sub TaskSave()

        Try
            ' The saved list is built from the items currently in pMain.
            Task.DownloadTask.Save(pMain)
        Catch ex As Exception
            log(ex.ToString)
        End Try
    End Sub

    Public Property player() As ctlPlayer = Nothing


    Private Sub pControl_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles pControl.Paint
        ' Draws a one-pixel separator along the top edge of the bottom control bar.
        Using separator As New Pen(Var.tabPageControlPanelSeparateLine)
            e.Graphics.DrawLine(separator, 0, 0, pControl.Width, 0)
        End Using
        Try

        Catch ex As Exception
            log(ex.ToString)
        End Try
    End Sub

    Private Sub tabDownload_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        Try

            ' Operate is created here rather than in the constructor, so the menu wiring below and
            ' every AddToDownload call depend on Load having run.
            op = New Operate(pMain)

            AddHandler op.onDeleteConvertedFileFromDisk, Sub(file)
                                                             RaiseEvent onDeleteConvertedFileFromDisk(file)
                                                         End Sub

            ' Start and Pause for downloads and Start and Stop for conversion are bound to the
            ' same two Operate methods; the menu only changes which pair is visible.
            AddHandler menuDownloadStart.Click, AddressOf op.Start
            AddHandler menuDownloadPause.Click, AddressOf op.Stop
            AddHandler menuConvertStart.Click, AddressOf op.Start
            AddHandler menuConvertStop.Click, AddressOf op.Stop
            AddHandler menuRemove.Click, AddressOf op.Remove
            AddHandler menuDelete.Click, AddressOf op.DeleteFromDisk
            ' The lambda reads the player property at click time, so the player can be assigned
            ' after Load.
            AddHandler menuPlay.Click, Sub()
                                           op.Play(player)
                                       End Sub
            AddHandler menuOpenFolder.Click, AddressOf op.OpenFolder
            AddHandler menuShowLog.Click, AddressOf op.ShowLog
            AddHandler menuFileInformation.Click, AddressOf op.ShowFileInformation
            AddHandler menuClearComplete.Click, AddressOf op.ClearCompleted
            AddHandler cmsDownload.Opening, AddressOf cmsDownloadOpening
        Catch ex As Exception
            log(ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Returns True only when a new item was added; a duplicate URL falls through to the end of the
    ''' function and returns the default False, as does a cancelled format dialog or a caught
    ''' exception.
    ''' </summary>
    Public Function AddToDownload(ByVal url As String, Optional ByVal title As String = "", _
                                  Optional ByVal isLocalFile As Boolean = False) As Boolean

        Try

            'check url exists?
            If op.existURL(url) = False Then

                ' With this setting on, the profile dialog is shown for every item added,
                ' including each file of a multi-file local selection.
                If Config.downloadAskOutputFormat Then

                    Dim diag As Windows.Forms.DialogResult = frmProfileSettings.ShowDialog()
                    If diag = Windows.Forms.DialogResult.Cancel Then
                        Return False
                    End If

                End If

                Dim downloadItem As New ctlDownloadItem(url, title, isLocalFile)
                AddHandler downloadItem.onRemove, AddressOf downloadItem_Remove
                AddHandler downloadItem.onSelected, AddressOf downloadItem_SelectedChanged
                AddHandler downloadItem.onConvertCompleted, Sub(file)
                                                                RaiseEvent onConvertCompleted(file)
                                                            End Sub
                AddHandler downloadItem.onDbClick, AddressOf downloadItem_DoubleClick
                pMain.Controls.Add(downloadItem)

                'auto start
                downloadItem.Start()

                Return True
            End If
        Catch ex As Exception
            log(ex.ToString)
        End Try

    End Function

    ''' <summary>
    ''' Restores a saved task without the duplicate check or the output-format dialog used for new
    ''' items.
    ''' </summary>
    Public Function AddToDownload(ByVal info As Task.DownloadTask.Info) As Boolean

        Try
            Dim downloadItem As ctlDownloadItem = Nothing
            ' An empty url marks a local file, which is recreated from info.file alone; online
            ' items also get back their range, sizes and downloaded file name.
            If info.url <> "" Then
                downloadItem = New ctlDownloadItem(info.url, info.title, False)
                downloadItem.videoRange = info.range
                downloadItem.TotalSize = info.totalSize
                downloadItem.DownloadSize = info.downloadsize
                downloadItem.videoTitle = info.title
                downloadItem.DownloadedFullName = info.file
            Else
                downloadItem = New ctlDownloadItem(info.file, info.title, True)
            End If
            ' The conversion arguments saved with the task are reapplied so the item converts with
            ' the same settings.
            downloadItem.VideoConvertArgs = info.convertArgs
            AddHandler downloadItem.onRemove, AddressOf downloadItem_Remove
            AddHandler downloadItem.onSelected, AddressOf downloadItem_SelectedChanged
            AddHandler downloadItem.onConvertCompleted, Sub(file)
                                                            RaiseEvent onConvertCompleted(file)
                                                        End Sub
            AddHandler downloadItem.onDbClick, AddressOf downloadItem_DoubleClick
            pMain.Controls.Add(downloadItem)

            ' Restored items are left paused so nothing downloads until the user starts it.
            downloadItem.Pause()

            Return True
        Catch ex As Exception
            log(ex.ToString)
            Return False
        End Try

    End Function

    Private Sub cmsDownloadOpening()

        Try
            Dim items() As ctlDownloadItem = op.selectedItems()

            ' Every menu item is enabled first and then selectively disabled below, because the
            ' states set on one opening would otherwise carry over to the next.
            For Each item As Object In cmsDownload.Items
                If TypeOf item Is ToolStripMenuItem Then
                    DirectCast(item, ToolStripMenuItem).Enabled = True
                End If
            Next

            If items IsNot Nothing AndAlso items.Length > 0 Then

                ' The whole menu reflects only the first selected item, the one with the lowest
                ' child index, even when several are selected.
                Dim downloadItem As ctlDownloadItem = items(0)

                'check isComplete
                If downloadItem.DownloadStatus <> DownloadStatus.Complete Then
                    ' All four Start, Pause and Stop items are set in each branch because their
                    ' visibility persists between openings.
                    menuDownloadPause.Visible = True
                    menuDownloadStart.Visible = True
                    menuConvertStart.Visible = False
                    menuConvertStop.Visible = False

                    Select Case downloadItem.DownloadStatus
                        Case DownloadStatus.Downloading, DownloadStatus.Waitting
                            'stop download 

                            menuDownloadStart.Enabled = False
                            menuPlay.Enabled = False
                            menuFileInformation.Enabled = False

                        ' A download still requesting its link gets neither Start nor Pause here;
                        ' only the other enabled items stay usable.
                        Case DownloadStatus.Requesting
                            'not download complete

                            menuDownloadStart.Enabled = False
                            menuDownloadPause.Enabled = False

                        Case DownloadStatus.Error
                            'network error/timeout

                            'pause disable
                            menuDownloadPause.Enabled = False
                            menuPlay.Enabled = False

                        Case DownloadStatus.Complete
                            menuDownloadStart.Enabled = False
                            menuDownloadPause.Enabled = False
                            menuPlay.Enabled = False

                        Case DownloadStatus.Stopped
                            menuDownloadPause.Enabled = False
                            menuPlay.Enabled = False

                    End Select

                Else
                    'start convert
                    menuDownloadPause.Visible = False
                    menuDownloadStart.Visible = False
                    menuConvertStart.Visible = True
                    menuConvertStop.Visible = True
                    menuPlay.Enabled = False


                    Select Case downloadItem.ConvertStatus
                        Case ConvertStatus.Converting
                            menuConvertStart.Enabled = False
                            menuConvertStop.Enabled = True

                        Case ConvertStatus.Complete
                            menuConvertStop.Enabled = False
                            menuPlay.Enabled = True

                            ' For a finished online item the convert pair is hidden entirely,
                            ' while a finished local file keeps Start visible and enabled.
                            If downloadItem.isLocalFile = False Then
                                menuConvertStart.Visible = False
                                menuConvertStop.Visible = False
                            End If

                        Case ConvertStatus.Stopped
                            menuConvertStart.Enabled = True
                            menuConvertStop.Enabled = False

                        Case ConvertStatus.Error

                        Case ConvertStatus.Waitting

                    End Select

                End If

            Else

                ' With no selection only Open Folder stays enabled, and it falls back to the
                ' output folder.
                menuDownloadPause.Visible = True
                menuDownloadStart.Visible = True
                menuConvertStart.Visible = False
                menuConvertStop.Visible = False

                For Each item As Object In cmsDownload.Items
                    If TypeOf item Is ToolStripMenuItem Then
                        If DirectCast(item, ToolStripMenuItem) IsNot menuOpenFolder Then
                            DirectCast(item, ToolStripMenuItem).Enabled = False
                        End If
                    End If
                Next

            End If

            ' Enabled only when at least one item in the whole list has finished converting,
            ' whatever is selected.
            menuClearComplete.Enabled = Not op.completedItems Is Nothing

        Catch ex As Exception
            log(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Anchor child index for shift-click range selection; -1 means no anchor is set.
    ''' </summary>
    Private firstItemPosition As Integer = -1

    Private Sub downloadItem_Remove(ByVal sender As ctlDownloadItem, ByVal e As EventArgs)
        ' The sender is ignored, so removing one item removes the whole current selection.
        op.Remove()
    End Sub

    ''' <summary>
    ''' Child index of the item most recently shift-clicked, used as the far end of the range.
    ''' </summary>
    Private latestItemPosition As Integer = -1

    ''' <summary>
    ''' Example: a plain click on item 2 sets the anchor to 2; a shift-click on item 5 then selects
    ''' 2 to 5, and a shift-click on 0 reselects 0 to 2.
    ''' </summary>
    Private Sub downloadItem_SelectedChanged(ByVal sender As ctlDownloadItem, ByVal shiftKeyPressed As Boolean)

        With pMain
            If shiftKeyPressed = False Then
                op.setSelectedItems(sender)

                ' The anchor is only kept when the plain click left exactly one item selected;
                ' otherwise it is reset to -1.
                If op.selectedItems IsNot Nothing AndAlso op.selectedItems.Length = 1 Then
                    firstItemPosition = op.getPosition(sender)
                Else
                    firstItemPosition = -1
                End If
            Else
                ' A shift-click with no anchor makes the clicked item the anchor, so the range is
                ' just that item.
                If firstItemPosition = -1 Then
                    firstItemPosition = op.getPosition(sender)
                End If

                latestItemPosition = op.getPosition(sender)

                op.setSelectedItems(firstItemPosition, latestItemPosition)
            End If
        End With
    End Sub

    Private Sub downloadItem_DoubleClick(ByVal sender As ctlDownloadItem)

        ' Double-clicking plays only items whose conversion is Complete; other states do nothing.
        Select Case sender.ConvertStatus
            Case ConvertStatus.Complete
                op.Play(player, sender)
        End Select

    End Sub

    ''' <summary>
    ''' Handles both ControlAdded and ControlRemoved, so the reported count follows every change to
    ''' the list.
    ''' </summary>
    Private Sub pMain_ControlAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles pMain.ControlAdded, pMain.ControlRemoved
        Try
            RaiseEvent onItemsCountChanged(pMain.Controls.Count)
        Catch ex As Exception
            log(ex.ToString)
        End Try
    End Sub

    Private Sub llAddLocalfile_LinkClicked() Handles btnAdd.Click, llAddLocalfile.LinkClicked
        'open dialog to select local file   
        Try
            Dim ofd As New OpenFileDialog()

            With ofd
                .Filter = Config.filterConvertVideo
                .Multiselect = True
                .CheckFileExists = True
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Dim files() As String = .FileNames
                    For Each file As String In files
                        ' Each chosen file goes through the normal add path as a local file, so
                        ' duplicates are skipped and the format dialog may be shown per file.
                        AddToDownload(file, "", True)
                    Next
                End If
            End With
            ofd.Dispose()
        Catch ex As Exception
            log(ex.ToString)
        End Try
    End Sub

    Private Sub pMain_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pMain.MouseDown
        Try
            ' A click on the panel background clears all selection and drops the shift-click
            ' anchor.
            op.UnSelectAllItems()
            firstItemPosition = -1
        Catch ex As Exception
            log(ex.ToString)
        End Try

    End Sub

    Private Sub llOpenFolder_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llOpenFolder.LinkClicked
        ' Always opens the configured output folder, unlike the context menu's Open Folder, which
        ' selects a completed item's file.
        Open(Config.downloadOutputFolder)
    End Sub

End Class
