Imports System.Windows.Forms

''' <summary>
''' Asks how the close button should behave, preselecting the radio button from
''' Config.appCloseToTray. On OK it writes the chosen option back to Config.appCloseToTray and
''' stores the inverse of the "don't ask" box in Config.appExitConfirm. Cancel only sets
''' DialogResult.Cancel and leaves both settings unchanged. Load plays a question sound, sets the
''' opacity to zero and applies the localized text. Shown then starts timerOpacity, whose first tick
''' makes the window visible.
''' </summary>
Public Class frmCloseAction

    Private Sub ChangeLanguageText()
        Me.Icon = My.Resources.logo
        Me.Text = Lang.commCloseActionTitle
        Me.cmWindow.Text = Me.Text
        rbMinimize.Text = Lang.commCloseActionMinimizeToSystemTray
        rbExit.Text = Lang.commCloseActionExitProgram
        cbDontAskMe.Text = Lang.commDontAsk
        btnCancel.Text = Lang.btnCancel
        btnOK.Text = Lang.btnOK

        Lang.Layout.Align2RightWindow(Me, btnCancel, btnOK, Nothing, Nothing, Nothing)
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.MyClick
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub frmOptions_Load(sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Tools.PlaySound.Question()

        If Config.appCloseToTray Then
            Me.rbMinimize.Checked = True
            Me.rbExit.Checked = False
        Else
            Me.rbMinimize.Checked = False
            Me.rbExit.Checked = True
        End If

        ' Stays invisible until timerOpacity fires after Shown.
        Me.Opacity = 0
        ChangeLanguageText()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.MyClick

        If rbExit.Checked = True Then
            Config.appCloseToTray = False
        Else
            Config.appCloseToTray = True
        End If

        ' A checked box stores False; an unchecked box stores True.
        Config.appExitConfirm = Not cbDontAskMe.Checked

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub timerOpacity_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timerOpacity.Tick
        ' Disabling first makes this a one-shot reveal.
        timerOpacity.Enabled = False
        Me.Opacity = 1
    End Sub

    Private Sub frmCloseAction_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        timerOpacity.Enabled = True
    End Sub
End Class
