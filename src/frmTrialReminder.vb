''' <summary>
''' Shows the trial reminder with its texts taken from the current language, hidden at first and
''' made visible by a one-shot timer. Load fills the texts and sets opacity to 0, Shown starts
''' timerOpacity, and its first tick shows the form at full opacity. Register opens the registration
''' dialog and closes this one only if registration succeeded. Order opens the purchase page and
''' leaves this dialog open. Later closes it with the same OK result that a successful registration
''' gives.
''' </summary>
Public Class frmTrialReminder

    '=============================================
    ' Change language text of controls on this form
    '=============================================
    Public Sub ChangeLanguageText()
        Me.Text = Lang.registerTrialVersionReminder
        Me.Icon = My.Resources.logo
        Me.cmWindow.Text = Me.Text

        Me.GroupBoxBenefits.Text = Lang.registerBenefits
        Me.lblBenefits1.Text = Lang.registerBenefits1
        Me.lblBenefits2.Text = Lang.registerBenefits2
        Me.lblBenefits3.Text = Lang.registerBenefits3
        Me.lblBenefits4.Text = Lang.registerBenefits4
        Me.lblBenefits5.Text = Lang.registerBenefits5

        Me.GroupBoxLimitations.Text = Lang.registerLimitations
        Me.lblLimitations1.Text = Lang.registerLimitations1
        Me.lblLimitations2.Text = Lang.registerLimitations2
        Me.lblLimitations3.Text = Lang.registerLimitations3

        Me.lblTechnicalSupport.Text = Lang.registerTechnicalSupport & ": "

        Me.btnOrder.Text = Lang.btnOrderNow
        Me.btnReg.Text = Lang.btnRegister
        Me.btnLater.Text = Lang.btnEvaluate

        If Config.appLanguage = "Japanese" Then
            btnOrder.Width += 10
        End If

        ' layout the location of controls on this form
        Lang.Layout.LayoutInRow(Me.lblTechnicalSupport, Me.llsupportEmail, Nothing, Nothing, Nothing, Nothing, Nothing)
        ' Runs after all texts and widths are set, so the buttons are placed from their final
        ' sizes.
        Lang.Layout.Align2RightWindow(Me, btnLater, btnOrder, btnReg, Nothing, Nothing)
    End Sub

    '=============================================
    ' Event: Btn Register Click
    '=============================================
    Private Sub btnReg_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReg.MyClick
        frmReg.ShowDialog()
        ' ShowDialog blocks until the registration dialog closes; if registration failed, this
        ' reminder stays open.
        If Reg.Registered Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    '=============================================
    ' Event: Btn Order btn Click
    '=============================================
    Private Sub btnOrder_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOrder.MyClick
        Tools.Open(App.urlPurchase)
    End Sub

    '=============================================
    ' Event: Support Email Link Click
    '=============================================
    Private Sub llsupportEmail_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llsupportEmail.LinkClicked
        Tools.Open("mailto:" & App.SupportEmail)
    End Sub

    '=============================================
    ' Event: Btn Later Click
    '=============================================
    Private Sub btnLater_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLater.MyClick
        ' Setting DialogResult on a modally shown form closes it.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    '=============================================
    ' Form Load
    '=============================================
    Private Sub frmTrialReminder_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ChangeLanguageText()
        Me.Opacity = 0
    End Sub

    '=============================================
    ' The form's opacity
    '=============================================
    Private Sub timerOpacity_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timerOpacity.Tick
        ' Disabling first makes the tick run only once, about 10 ms after the form is first shown.
        timerOpacity.Enabled = False
        Me.Opacity = 1
    End Sub

    '=============================================
    ' Form Shown
    '=============================================
    Private Sub frmTrialReminder_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        timerOpacity.Enabled = True
    End Sub

End Class
