Public Class frmProfileSettings

    ''' <summary>
    ''' Sets every visible caption from the Lang texts. The Align2RightWindow call comes after the
    ''' buttons receive their translated texts.
    ''' </summary>
    Public Sub ChangeLanguageText()
        Me.Icon = My.Resources.logo
        Me.Text = Lang.video2mp3OutputSetting
        Me.cmWindow.Text = Me.Text
        Me.lbloutput.Text = Lang.commOutput & ":"
        Me.lblprofile.Text = Lang.video2mp3OutputFormat & ":"
        Me.lblSampleRate.Text = Lang.video2mp3SampleRate & ":"
        Me.lblChannels.Text = Lang.video2mp3Channels & ":"
        Me.lblEncoder.Text = Lang.video2mp3Encoder & ":"
        Me.lblBitrate.Text = Lang.video2mp3Bitrate & ":"
        Me.btnCancel.Text = Lang.btnCancel
        Me.btnOK.Text = Lang.btnOK
        Me.cbDontAskMe.Text = Lang.commDontAsk
        Me.cbDontDeleteVideo.Text = Lang.video2mp3DeleteVideo
        Lang.Layout.Align2RightWindow(Me, Me.btnCancel, Me.btnOK, Nothing, Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Fills the profile list in the order of VideoConverter.Profiles. Selecting the saved profile
    ''' by name raises cmbProfiles_SelectedIndexChanged, which fills the four detail lists. If no
    ''' profile ID matches the saved one, nothing is selected and those lists stay empty.
    ''' </summary>
    Private Sub init()
        Me.txtOutput.Text = Config.downloadOutputFolder

        cmbProfiles.Items.Clear()
        For Each item In VideoConverter.Profiles
            With cmbProfiles
                .Items.Add(item.Name)

                If Config.convertProfileID = item.ID Then
                    .SelectedItem = item.Name
                End If
            End With
        Next
        ' The checkbox shows the inverse of convertDeleteVideo, and btnOK_MyClick inverts it back
        ' when saving.
        cbDontDeleteVideo.Checked = Not Config.convertDeleteVideo
        ChangeLanguageText()
    End Sub

    Private Sub frmProfileSettings_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form stays invisible until timerOpacity fires after Shown.
        Me.Opacity = 0
        init()
    End Sub

    Private Sub cmbProfiles_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbProfiles.SelectedIndexChanged
        ' Clearing first keeps values from the previously selected profile from mixing with the
        ' new one's.
        cmbSampleRate.Items.Clear()
        cmbChannel.Items.Clear()
        cmbEncoder.Items.Clear()
        cmbBitRate.Items.Clear()

        For Each item In VideoConverter.Profiles
            ' A profile's ID is compared with the list position here, and btnOK_MyClick stores the
            ' position as the ID. Each profile's ID must therefore equal its index in
            ' VideoConverter.Profiles.
            If item.ID = cmbProfiles.SelectedIndex Then
                With cmbSampleRate
                    ' Sample rates
                    For Each item2 In item.SampleRates
                        .Items.Add(item2)
                        If Config.convertSampleRate = item2 Then
                            .SelectedItem = item2
                        End If
                    Next

                    ' If the saved sample rate is not offered by this profile, nothing was
                    ' selected and Text is empty, so the first entry is chosen. The same rule
                    ' holds for the other three lists. Each profile must supply at least one value
                    ' per list, or index 0 is out of range.
                    If (cmbSampleRate.Text = "") Then
                        .SelectedIndex = 0
                    End If
                End With

                ' Channel
                With cmbChannel
                    For Each item2 In item.Channels
                        .Items.Add(item2)
                        If Config.convertChannels = item2 Then
                            .SelectedItem = item2
                        End If
                    Next
                    If cmbChannel.Text = "" Then
                        .SelectedIndex = 0
                    End If
                End With

                ' Encoder
                With cmbEncoder
                    For Each item2 In item.Encoders
                        .Items.Add(item2)
                        If Config.convertEncoder = item2 Then
                            .SelectedItem = item2
                        End If
                    Next
                    If cmbEncoder.Text = "" Then
                        .SelectedIndex = 0
                    End If
                End With

                ' Bitrate
                With cmbBitRate
                    For Each item2 In item.Bitrates
                        ' Entries and the saved bitrate both carry the " KB" suffix. For example,
                        ' 192 becomes "192 KB", and that exact text is what btnOK_MyClick stores.
                        Dim bitrate As String = item2 & " KB"
                        .Items.Add(bitrate)
                        If Config.convertBitrate = bitrate Then
                            .SelectedItem = bitrate
                        End If
                    Next
                    If cmbBitRate.Text = "" Then
                        .SelectedIndex = 0
                    End If
                End With
            End If
        Next
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        ' The folder dialog starts from the saved folder, not from txtOutput. An empty result
        ' leaves the shown folder unchanged.
        Dim browse As String = Tools.browseFolder(Config.downloadOutputFolder)
        If (browse <> "") Then
            txtOutput.Text = browse
        End If
    End Sub

    Private Sub btnCancel_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.MyClick
        ' Assigning DialogResult closes a dialog opened with ShowDialog, and nothing is saved.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub btnOK_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.MyClick
        ' All values are copied into Config before Save, so one Save call writes them together.
        Config.downloadAskOutputFormat = Not cbDontAskMe.Checked
        Config.convertProfileID = cmbProfiles.SelectedIndex
        Config.convertSampleRate = cmbSampleRate.Text
        Config.convertBitrate = cmbBitRate.Text
        Config.convertEncoder = cmbEncoder.Text
        Config.convertChannels = cmbChannel.Text
        Config.downloadOutputFolder = txtOutput.Text
        Config.convertDeleteVideo = Not cbDontDeleteVideo.Checked
        Config.Save()

        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub timerOpacity_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timerOpacity.Tick
        ' Disabling the timer first makes this tick run only once.
        timerOpacity.Enabled = False
        Me.Opacity = 1
    End Sub

    Private Sub frmProfileSettings_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        timerOpacity.Enabled = True
    End Sub
End Class
