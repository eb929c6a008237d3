Public Class frmVideoPreview
    ''' <summary>
    ''' Runs on load and on every Lang.onLanguageChanged event, so the button captions follow the
    ''' current language; the buttons are realigned from the right edge because translated captions
    ''' can change their widths.
    ''' </summary>
    Public Sub ChangeLanguageText()
        Me.Icon = My.Resources.logo
        Me.btnClose.Text = Lang.btnClose
        Me.btnDownload.Text = Lang.btnAddToDownload
        Lang.Layout.Align2RightWindow(Me, Me.btnClose, Me.btnDownload)
    End Sub

    Private _searchItem As ctlSearchItem = Nothing
    ''' <summary>
    ''' Setting a non-Nothing item loads the embedded player page; assigning Nothing only clears the
    ''' field and leaves the current page showing.
    ''' </summary>
    Public Property searchItem() As ctlSearchItem
        Get
            Return _searchItem
        End Get
        Set(ByVal value As ctlSearchItem)
            _searchItem = value
            If _searchItem IsNot Nothing Then
                Dim item = _searchItem.videoEntry
                Me.Text = item.Title
                CommWindow1.Text = Me.Text

                Dim htmlContent As String = Tools.GetStringFromStream(Tools.GetResource("youtubePlayer.html"))
                ' Title and ID are HTML-encoded before they are placed into the template.
                htmlContent = htmlContent.Replace("{video_title}", System.Net.WebUtility.HtmlEncode(item.Title))
                htmlContent = htmlContent.Replace("{video_id}", System.Net.WebUtility.HtmlEncode(item.VideoID))
                ' The 640x360 player fits inside the 673x376 browser panel.
                htmlContent = htmlContent.Replace("{video_width}", 640)
                htmlContent = htmlContent.Replace("{video_height}", 360)
                wb.DocumentStream = Tools.GetStreamFromString(htmlContent)
            End If
        End Set
    End Property


    Private Sub frmVideoPreview_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.logo

        AddHandler Lang.onLanguageChanged, AddressOf ChangeLanguageText
        AddHandler Me.FormClosed, Sub() RemoveHandler Lang.onLanguageChanged, AddressOf ChangeLanguageText
        ChangeLanguageText()

        ' Docks beside the main window with a 3-pixel gap when it fits, e.g. main Right 900 plus
        ' Width 697 gives 1597, which fits a 1920-wide screen, so Left becomes 903.
        If (frmMain.Right + Me.Width <= Var.screenWidth) Then
            Me.StartPosition = Windows.Forms.FormStartPosition.Manual
            Me.Left = frmMain.Right + 3
            Me.Top = frmMain.Top
        Else
            Me.StartPosition = Windows.Forms.FormStartPosition.CenterScreen
        End If

        ' The form starts fully transparent; Shown starts the 10 ms timer, and its one tick makes
        ' the form fully opaque.
        Me.Opacity = 0
    End Sub
    Private Sub timerOpacity_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timerOpacity.Tick
        ' Disabled first so the tick runs only once.
        timerOpacity.Enabled = False
        Me.Opacity = 1
    End Sub

    Private Sub frmVideoPreview_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Me.timerOpacity.Enabled = True
    End Sub

    Private Sub btnDownload_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDownload.MyClick
        frmMain.AddToDownload(searchItem)
    End Sub

    Private Sub btnClose_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.MyClick
        Me.Close()
    End Sub
End Class
