Public Class frmLog
    ''' <summary>
    ''' Puts content into the log box, then sets the localized captions; the Clear button stays
    ''' hidden unless showClearButton is True.
    ''' </summary>
    Public Sub New(ByVal content As String, Optional ByVal showClearButton As Boolean = False)
        InitializeComponent()
        rtbLog.Text = content
        Text = App.Name
        cmWindow.Text = Text
        Icon = My.Resources.logo
        btnSave.Text = Lang.btnSave
        btnOK.Text = Lang.btnOK
        btnClear.Text = Lang.btnClear
        btnClear.Visible = showClearButton
        llCopy.Text = Lang.btnCopyToClipboard
        Lang.Layout.Align2RightWindow(Me, btnOK, btnSave, btnClear, Nothing, Nothing)
    End Sub

    Private Sub btnOK_MyClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.MyClick
        Me.Close()
    End Sub

    Private Sub llCopy_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llCopy.LinkClicked
        Try
            ' The trimmed text is copied, so an empty or whitespace-only log leaves the clipboard
            ' unchanged, and clipboard errors are ignored.
            Dim text As String = rtbLog.Text.Trim
            If text <> "" Then My.Computer.Clipboard.SetText(text)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnSaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.MyClick
        Dim objSave As New SaveFileDialog
        objSave.Filter = "Text file|*.txt"
        objSave.DefaultExt = ".txt"
        objSave.FileName = String.Format("{0} {1}.txt", App.Name, Tools.getNameFromTime)
        If objSave.ShowDialog = DialogResult.OK Then
            Dim savefile As String = objSave.FileName
            If savefile = "" Then Exit Sub
            ' Writes the untrimmed text, unlike the clipboard copy, and a failed write is not
            ' caught here.
            System.IO.File.WriteAllText(savefile, rtbLog.Text)
        End If
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.MyClick
        Try
            ' The log file is emptied first, so if that write throws, the shown text is kept and
            ' the error is ignored.
            Tools.writeStringToFile(Config.fileLog, "")
            rtbLog.Clear()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub timerOpacity_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timerOpacity.Tick
        ' The timer is turned off on its first tick, so this runs once, about 10 ms after Shown,
        ' and sets opacity straight from 0 to 1.
        timerOpacity.Enabled = False
        Opacity = 1
    End Sub

    Private Sub frmLog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The window starts fully transparent, and the Shown handler then starts timerOpacity to
        ' make it visible.
        Opacity = 0
    End Sub

    Private Sub frmLog_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        timerOpacity.Enabled = True
    End Sub

End Class
