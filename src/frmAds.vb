''' <summary>
''' Shows HTML content from an Ads.InfoDetail in an embedded browser and fades it in after display.
''' The constructor applies the size and HTML, Load sets texts and position, and Shown starts the
''' one-shot 1000 ms timer. Closing saves the opt-out and the current time to Config.
''' </summary>
Public Class frmAds

    Private Sub ChangeLanguageText()
        Me.Text = App.Name
        cmWindow.Text = Me.Text
        Me.Icon = My.Resources.logo
        btnClose.Text = Lang.btnClose
        cbDontShow.Text = Lang.commDontShow
        Lang.Layout.Align2RightWindow(Me, btnClose, Nothing, Nothing, Nothing, Nothing)
    End Sub

    Sub New(ByVal entry As Ads.InfoDetail, Optional ByVal size As Size = Nothing)
        InitializeComponent()
        ' A size left at its default is empty, so the designer's 700x500 is kept.
        If Not size.IsEmpty Then Me.Size = size
        If entry.html <> "" Then wb.DocumentText = entry.html
    End Sub

    Private Sub btnClose_MyClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.MyClick
        ' Checking the box stores False, and the date is written even when the box is unchecked.
        Config.appShowAds = Not cbDontShow.Checked
        Config.appShowAdsDate = Now.ToString
        Me.Close()
    End Sub

    Private Sub frmAds_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AddHandler Lang.onLanguageChanged, AddressOf Me.ChangeLanguageText
        AddHandler Me.FormClosed, Sub() RemoveHandler Lang.onLanguageChanged, AddressOf Me.ChangeLanguageText
        Me.ChangeLanguageText()

        If Not Me.Owner Is Nothing Then
            ' Centres the form over its owner, so an owner at Left 100 and 900 wide gives Left 100
            ' + (900 - 700) / 2 = 200.
            Me.Left = Me.Owner.Left + (Me.Owner.Width - Me.Width) / 2
            Me.Top = Me.Owner.Top + (Me.Owner.Height - Me.Height) / 2
        Else
            Me.CenterToScreen()
        End If
    End Sub

    Private Sub frmAds_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        timerOpacity.Enabled = True
    End Sub

    Private Sub timerOpacity_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timerOpacity.Tick
        timerOpacity.Enabled = False
        Me.Opacity = 1
    End Sub

End Class
