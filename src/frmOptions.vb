Public Class frmOptions
    ''' <summary>
    ''' Replaces the designer's fixed English captions with texts from Lang, and copies the form
    ''' title onto cmWindow so both show the same text.
    ''' </summary>
    Public Sub ChangeLanguageText()
        Me.Text = Lang.menuSettings
        cmWindow.Text = Me.Text
        Me.Icon = My.Resources.logo
        cbAppExitConfirm.Text = Lang.settingsExitConfirm
        cbDownloadDeleteConfirm.Text = Lang.settingsConfirmRemoveDownload
        cbPlaylistDeleteConfirm.Text = Lang.settingsConfirmDeleteMusic
        cbDownloadPlaySound.Text = Lang.settingsDownloadPlaySound

        btnCancel.Text = Lang.btnCancel
        btnOK.Text = Lang.btnOK

        ' Runs last, after both button captions already hold their translated texts.
        Lang.Layout.Align2RightWindow(Me, btnCancel, btnOK, Nothing, Nothing, Nothing)
    End Sub
#Region "event"

    ''' <summary>
    ''' Overwrites the designer's all-checked defaults with the stored Config values before the form
    ''' is shown.
    ''' </summary>
    Private Sub frmOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cbDownloadDeleteConfirm.Checked = Config.downloadDeleteConfirm
        cbPlaylistDeleteConfirm.Checked = Config.playlistDeleteConfirm
        cbDownloadPlaySound.Checked = Config.downloadPlaySoundCompleted

        cbAppExitConfirm.Checked = Config.appExitConfirm

        ChangeLanguageText()


        ' The form starts fully transparent; the Shown handler then starts timerOpacity, whose
        ' single tick makes it fully opaque.
        Me.Opacity = 0
    End Sub

    ''' <summary>
    ''' Copies every box into Config and saves before closing; Cancel closes without writing, so
    ''' Config keeps its old values.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.MyClick
        Config.downloadDeleteConfirm = cbDownloadDeleteConfirm.Checked
        Config.playlistDeleteConfirm = cbPlaylistDeleteConfirm.Checked
        Config.downloadPlaySoundCompleted = cbDownloadPlaySound.Checked

        Config.appExitConfirm = cbAppExitConfirm.Checked

        Config.Save()

        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.MyClick
        Me.Close()
    End Sub

    Private Sub timerOpacity_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timerOpacity.Tick
        ' Disabled first so the tick runs only once, about 10 ms after Shown.
        timerOpacity.Enabled = False
        Me.Opacity = 1
    End Sub

    Private Sub frmOptions_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        timerOpacity.Enabled = True
    End Sub
#End Region

End Class
