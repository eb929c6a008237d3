''' <summary>
''' The main window: mainWindow's frame around the three tabs and the player, joined to each other.
''' My.Application's Startup has read the settings before this form is created.
''' </summary>
Public Class frmMain

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            mainWindow1.form = Me
            ' Empty bounds, meaning none were saved or the saved text couldn't be read, leave the
            ' designer's start position. Manual is needed, or the form's own positioning would
            ' replace the stored location.
            If Not Config.rectMainWindow.IsEmpty Then
                StartPosition = FormStartPosition.Manual
                Bounds = Config.rectMainWindow
            End If
            notifyIcon1.Icon = My.Resources.logo
            ' The player and both tabs that use it are joined before frmMain_Shown loads any task.
            ctlPlayer1.PlaylistListview = tabPlaylist1.pMain
            ctlPlayer1.Volume = Config.playerVolume
            tabDownload1.player = ctlPlayer1
            tabPlaylist1.player = ctlPlayer1
            ' Subscribed before InitLanguage, so any language change raised from there reaches
            ' ChangeLanguageText.
            AddHandler Lang.onLanguageChanged, AddressOf ChangeLanguageText
            mainWindow1.InitLanguage()
            ' Starts on the Search tab by calling the button's handler directly.
            btnTabSearch_onSelected()
        Catch ex As Exception
            ' A failed step is only logged; the window still opens with whatever was set up.
            log(ex.ToString)
        End Try
    End Sub

    Private Sub frmMain_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Try
            tabDownload1.TaskLoad()
            tabPlaylist1.TaskLoad()
            ' ShowDialog blocks, so ads are fetched only after the trial reminder is closed.
            If Not Reg.Registered Then frmTrialReminder.ShowDialog(Me)
            If Config.appShowAds Then
                AddHandler Ads.onFetchedCompleted, AddressOf Ads_onFetchedCompleted
                Ads.fetchAds()
            End If
        Catch ex As Exception
            log(ex.ToString)
        End Try
    End Sub

    Private Sub frmMain_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' The tray icon is hidden first so none stays behind after exit.
        notifyIcon1.Visible = False
        tabDownload1.TaskSave()
        tabPlaylist1.TaskSave()
        ' RestoreBounds keeps the normal-size geometry when the window closes maximized or
        ' minimized; frmMain_Load reads it back.
        Config.rectMainWindow = If(WindowState = FormWindowState.Normal, Bounds, RestoreBounds)
        Config.Save()
        ' Released after Config.Save, so a new copy can start only once the settings are written.
        SingleInstance.ReleaseMutex()
    End Sub

    Private Sub ChangeLanguageText()
        Text = App.Name
        btnTabSearch.Text = Lang.tabSearch
        btnTabDownload.Text = Lang.tabDownload
        btnTabPlaylist.Text = Lang.tabPlaylist
        tabSearch1.ChangeLanguageText()
        tabDownload1.ChangeLanguageText()
        tabPlaylist1.ChangeLanguageText()
        notifyIcon1.Text = Lang.commShowMainWindow
        menuShowMainWindow.Text = Lang.menuShowMainWindow
        menuExit.Text = Lang.btnExit
    End Sub

    ''' <summary>
    ''' The news feed is parsed on a worker thread; the window of the user's language, else the
    ''' English one where the feed allows it, opens on the UI thread.
    ''' </summary>
    Private Sub Ads_onFetchedCompleted(ByVal info As Ads.Info)
        If info.items Is Nothing Then Return
        Dim entry As Ads.InfoDetail = info.items.FirstOrDefault(Function(i) i.lang = Config.appLanguage)
        If entry Is Nothing AndAlso info.showEnglish Then entry = info.items.FirstOrDefault(Function(i) i.lang = "English")
        ' BeginInvoke returns without waiting. With no matching entry, or with no English fallback
        ' allowed, nothing opens. When several entries share a language, the first one wins.
        If entry IsNot Nothing Then BeginInvoke(Sub() Call New frmAds(entry, info.size).Show(Me))
    End Sub

#Region "Tabs"
    Private Sub ShowTab(ByVal tab As Control, ByVal button As ctlTabPageButton)
        ' The tabs lie on top of each other, so bringing one to the front shows it; afterwards
        ' only the passed button is selected.
        tab.BringToFront()
        For Each b As ctlTabPageButton In {btnTabSearch, btnTabDownload, btnTabPlaylist}
            b.Selected = b Is button
        Next
    End Sub

    Private Sub btnTabSearch_onSelected() Handles btnTabSearch.onSelected
        ShowTab(tabSearch1, btnTabSearch)
    End Sub

    Private Sub btnTabDownload_onSelected() Handles btnTabDownload.onSelected
        ShowTab(tabDownload1, btnTabDownload)
    End Sub

    Private Sub btnTabPlaylist_onSelected() Handles btnTabPlaylist.onSelected
        ShowTab(tabPlaylist1, btnTabPlaylist)
    End Sub

    Private Sub tabSearch1_onItemsCountChanged(ByVal count As Integer) Handles tabSearch1.onItemsCountChanged
        ' Each tab's item count is shown on its button.
        btnTabSearch.Count = count
    End Sub

    Private Sub tabDownload1_onItemsCountChanged(ByVal count As Integer) Handles tabDownload1.onItemsCountChanged
        btnTabDownload.Count = count
    End Sub

    Private Sub tabPlaylist1_onItemsCountChanged(ByVal count As Integer) Handles tabPlaylist1.onItemsCountChanged
        btnTabPlaylist.Count = count
    End Sub
#End Region

#Region "Joins"
    ''' <summary>
    ''' Adds a search result to the Download tab and marks it as downloading.
    ''' </summary>
    Public Sub AddToDownload(ByVal item As ctlSearchItem)
        ' When tabDownload1 refuses the item, its search entry stays unmarked.
        If tabDownload1.AddToDownload(item.videoUrl, item.videoTitle) Then item.isDownloading = True
    End Sub

    Private Sub tabSearch1_onDownload(ByVal sender As ctlSearchItem) Handles tabSearch1.onDownload
        AddToDownload(sender)
    End Sub

    Private Sub tabDownload1_onConvertCompleted(ByVal file As String) Handles tabDownload1.onConvertCompleted
        ' A finished conversion goes straight into the playlist, and a converted file deleted from
        ' disk is removed from it below.
        tabPlaylist1.AddLocalFiles(file)
    End Sub

    Private Sub tabDownload1_onDeleteConvertedFileFromDisk(ByVal file As String) Handles tabDownload1.onDeleteConvertedFileFromDisk
        tabPlaylist1.DeleteLocalFile(file)
    End Sub
#End Region

#Region "Frame"
    ''' <summary>
    ''' Asks the close action while "don't ask" is off, then hides to the tray or exits.
    ''' </summary>
    Private Sub mainWindow1_onCloseClick() Handles mainWindow1.onCloseClick
        ' AndAlso means the dialog appears only when appExitConfirm is on; any result but OK
        ' cancels the close.
        If Config.appExitConfirm AndAlso frmCloseAction.ShowDialog(Me) <> DialogResult.OK Then Return
        If Config.appCloseToTray Then
            ' The tray icon is shown only while the window is hidden, as the way back;
            ' menuShowMainWindow_Click hides it again.
            notifyIcon1.Visible = True
            Hide()
        Else
            Close()
        End If
    End Sub

    Private Sub menuShowMainWindow_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuShowMainWindow.Click, notifyIcon1.DoubleClick
        notifyIcon1.Visible = False
        Show()
        ' Setting Normal restores a minimized window, and Activate brings it to the front.
        WindowState = FormWindowState.Normal
        Activate()
    End Sub

    Private Sub menuExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuExit.Click
        ' Exit skips the close question and goes straight to the saving in frmMain_FormClosed.
        Close()
    End Sub

    Private Sub mainWindow1_onMinimumClick() Handles mainWindow1.onMinimumClick
        WindowState = FormWindowState.Minimized
    End Sub

    Private Sub mainWindow1_onLogoClick() Handles mainWindow1.onLogoClick
        Open(App.urlHome)
    End Sub

    Private Sub mainWindow1_onCheckUpdates() Handles mainWindow1.onCheckUpdates
        Try
            ' Version ids are compared as integers. A network failure or a non-numeric
            ' AppVersionID lands in the Catch, which logs the error and shows its message.
            If Apowersoft.CommUtilities.CommProduct.LatestVersionID(App.reportName) > CInt(App.AppVersionID) Then
                Dim text As String = Lang.updateNewVersion.Replace("[#AppName#]", App.Name).Replace("[#NewLine#]", vbCrLf)
                If messageBox.showQueryMessagebox(text, Me, False) = DialogResult.Yes Then Open(App.urlHome)
            Else
                messageBox.showInfoMessagebox(Lang.updateLatestVersion.Replace("[#AppName#]", App.Name), Me)
            End If
        Catch ex As Exception
            log(ex.ToString)
            messageBox.showErrorMessagebox(ex.Message, Me, False)
        End Try
    End Sub
#End Region
End Class
