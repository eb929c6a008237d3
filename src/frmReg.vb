Public Class frmReg

    ''' <summary>
    ''' Sets every caption from the current language tables, then lays out the bottom buttons and
    ''' the two text boxes again, because translated text changes the widths of labels and buttons.
    ''' Any exception is logged and the remaining layout steps are skipped.
    ''' </summary>
    Public Sub ChangeLanguageText()
        Try
            Text = Lang.registerRegister
            cmWindow.Text = Text
            Icon = My.Resources.Resources.logo
            GroupBoxBenefits.Text = Lang.registerBenefits
            lblBenefits1.Text = Lang.registerBenefits1
            lblBenefits2.Text = Lang.registerBenefits2
            lblBenefits3.Text = Lang.registerBenefits3
            lblBenefits4.Text = Lang.registerBenefits4
            gRegistred.Text = Lang.registerThankYou
            gUnregistred.Text = Lang.registerCaseSensitive
            lblEmail.Text = Lang.registerEmailAddress & ":"
            lblCode.Text = Lang.registerRegistrationCode & ":"

            btnEvaluate.Title = Lang.btnEvaluate
            btnOrderNow.Title = Lang.btnOrderNow
            btnReg.Title = Lang.btnRegister
            llChangecode.Text = Lang.registerChangeLicense

            ' The order button is widened by 10 pixels before the buttons are aligned, so the
            ' alignment uses the wider size.
            If Config.appLanguage = "Japanese" Then
                btnOrderNow.Width = btnOrderNow.Width + 10
            End If

            Lang.Layout.Align2RightWindow(Me, btnEvaluate, btnOrderNow, btnReg, Nothing, Nothing)

            ' The boxes start 10 pixels past the wider label. For example, labels 77 and 74 wide
            ' at left 20 give leftWidth 97 and box left 107, and in a group 467 wide the boxes get
            ' 467 - 97 - 30 = 340.
            Dim leftWidth As Integer = Math.Max(lblEmail.Width, lblCode.Width) + lblEmail.Left
            Dim rightWidth As Integer = gUnregistred.Width - leftWidth - 30

            txtEmailAddress.Width = rightWidth
            txtLicenseCode.Width = rightWidth

            txtEmailAddress.Left = leftWidth + 10
            txtLicenseCode.Left = leftWidth + 10
        Catch ex As Exception
            log(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Picks the registered or unregistered view from Reg.Registered. It runs on load and again
    ''' whenever the state may have changed.
    ''' </summary>
    Public Sub InitRegInfo()
        If Reg.Registered Then
            ShowRegistred()
        Else
            ShowUnregistred()
        End If
    End Sub

    Private Sub ShowUnregistred()
        Try
            gRegistred.Visible = False
            gUnregistred.Visible = True
            btnReg.Visible = True
            btnOrderNow.Visible = True
            llChangecode.Visible = False
            btnEvaluate.Title = Lang.btnEvaluate
            ' The buttons are aligned again because their visibility just changed.
            Lang.Layout.Align2RightWindow(Me, btnEvaluate, btnOrderNow, btnReg, Nothing, Nothing)
        Catch ex As Exception
            log(ex.ToString)
        End Try
    End Sub

    Private Sub ShowRegistred()
        Try
            ' Replaces the placeholder token in the translated text with the registered e-mail. If
            ' the token is missing, the text is shown unchanged.
            lblRegInfo.Text = Lang.registerRegisteredFor.Replace("[#email@email.com#]", Reg.UserEmail)
            gRegistred.Visible = True
            gUnregistred.Visible = False
            btnReg.Visible = False
            btnOrderNow.Visible = False
            llChangecode.Visible = True
            ' Once registered, the Later button becomes the close button.
            btnEvaluate.Title = Lang.btnClose
            Lang.Layout.Align2RightWindow(Me, btnEvaluate, btnOrderNow, btnReg, Nothing, Nothing)
        Catch ex As Exception
            log(ex.ToString)
        End Try
    End Sub


    Private Sub btnReg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReg.MyClick
        Try
            ' Both inputs are trimmed, but the e-mail's letter case is kept, as the group caption
            ' warns.
            Dim username As String = txtEmailAddress.Text.Trim()
            Dim code As String = txtLicenseCode.Text.Trim()

            ' Public and giveaway addresses are rejected before the format check and before any
            ' verification.
            If Reg.License.IsPublicLicense(username) OrElse Reg.License.IsGiveawayLicense(username) Then
                messageBox.showErrorMessagebox(Lang.registerInvalidEmail, Me, False)
                Exit Sub
            End If

            If Not Apowersoft.CommUtilities.License.IsValidEmail(username, 255) Then
                messageBox.showErrorMessagebox(Lang.registerInvalidEmail, Me, False)
                Exit Sub
            End If

            ' Only a successful Verify switches the view. On failure the typed values stay so the
            ' user can correct them.
            If Reg.Verify(username, code) Then
                ShowRegistred()
            Else
                messageBox.showErrorMessagebox(Lang.registerInvalidCode, Me, False)
            End If
        Catch ex As Exception
            log(ex.ToString)
            ' Any exception returns the form to the entry view.
            ShowUnregistred()
        End Try
    End Sub

    Private Sub PanelReg_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            Icon = My.Resources.Resources.logo

            ' Both group boxes share one position, so visibility alone decides which one shows.
            gUnregistred.Location = gRegistred.Location

            ChangeLanguageText()
            InitRegInfo()
            ' The form starts fully transparent. The Shown handler enables the 10 ms timer, and
            ' its first tick sets Opacity to 1, so the form appears only after loading and layout.
            Opacity = 0
        Catch ex As Exception
            log(ex.ToString)
        End Try
    End Sub

    Private Sub llChangecode_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llChangecode.LinkClicked
        ' Returns to the entry view without touching the current registration.
        ShowUnregistred()
    End Sub

    Private Sub btnOK_myClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEvaluate.MyClick
        Close()
    End Sub

    Private Sub timerOpacity_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timerOpacity.Tick
        timerOpacity.Enabled = False
        Opacity = 1
    End Sub

    Private Sub frmReg_Shown(sender As System.Object, e As System.EventArgs) Handles MyBase.Shown
        timerOpacity.Enabled = True
    End Sub

    Private Sub btnOrderNow_MyClick(sender As Object, e As EventArgs) Handles btnOrderNow.MyClick
        Tools.Open(App.urlPurchase)
    End Sub
End Class
