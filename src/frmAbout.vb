Public Class frmAbout

    Private Sub ChangeLanguageText()
        Me.Icon = My.Resources.logo
        Me.Text = App.Name
        cmWindow.Text = App.Name
        btnOK.Text = Lang.btnOK
        btnOrder.Text = Lang.btnOrderNow
        lblAppName.Text = App.Name & " " & App.AppVersion
        lblCopyright.Text = App.Copyright
        llHomePage.Text = App.urlHome
        ' The Japanese width is added before aligning, so Align2RightWindow places the button
        ' using its final width.
        If Config.appLanguage = "Japanese" Then btnOrder.Width += 10
        Lang.Layout.Align2RightWindow(Me, btnOK, btnOrder, Nothing, Nothing, Nothing)
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.MyClick
        Me.Close()
    End Sub

    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.ChangeLanguageText()
        ' Keeps the form invisible until the first timer tick.
        Me.Opacity = 0
        Me.picLogo.Image = My.Resources.aboutLogo
        btnOrder.Visible = Not Reg.Registered

        ' An unregistered user sees the unregistered notice, and a giveaway or public licence
        ' hides the line. Any other licence shows the registered text with its email placeholder
        ' replaced by Reg.UserEmail.
        If Not Reg.Registered Then
            lblReg.Text = Lang.registerUnRegister
        ElseIf Reg.License.IsGiveawayLicense("") OrElse Reg.License.IsPublicLicense("") Then
            lblReg.Visible = False
        Else
            lblReg.Text = Lang.registerRegisteredFor.Replace("[#email@email.com#]", Reg.UserEmail)
        End If
    End Sub

    Private Sub llHomePage_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llHomePage.LinkClicked
        Tools.Open(App.urlHome)
    End Sub


    Private Sub timerOpacity_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timerOpacity.Tick
        ' Disabling the timer first makes the tick run only once.
        timerOpacity.Enabled = False
        Me.Opacity = 1
    End Sub

    Private Sub frmAbout_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        timerOpacity.Enabled = True
    End Sub

    Private Sub btnOrder_MyClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOrder.MyClick
        Tools.Open(App.urlPurchase)
    End Sub

End Class
