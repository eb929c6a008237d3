''' <summary>
''' Shows a modal-style message whose buttons, icon and sound are chosen from the style in the
''' constructor. Load wires each button's MyClick to a DialogResult, centers the form on its owner
''' or the screen, and hides it with zero opacity. Shown starts a one-shot timer and then swaps in
''' localized texts and realigns the buttons; the first tick restores full opacity in one step.
''' Callers read Checked after the dialog closes.
''' </summary>
Public Class frmMessageBox

    Private Sub ChangeLanguageText()
        Me.Text = App.Name
        CommWindow1.Text = Me.Text
        Me.Icon = My.Resources.logo
        Me.btnYes.Text = Lang.btnYes
        Me.btnNo.Text = Lang.btnNo
        Me.btnOK.Text = Lang.btnOK
        Me.cbDontShow.Text = Lang.commDontAsk
        ' reposition controls
        Lang.Layout.Align2RightWindow(Me, Me.btnNo, Me.btnYes, Nothing, Nothing, Nothing)
        ' btnOK is aligned on its own because no style shows it together with Yes and No.
        Lang.Layout.Align2RightWindow(Me, Me.btnOK, Nothing, Nothing, Nothing, Nothing)
    End Sub

    'Define readonly property
    Public ReadOnly Property Checked() As Boolean
        Get
            ' Stays at the designer default, unchecked, unless showCheckbox made the box visible
            ' and the user ticked it.
            Return cbDontShow.Checked
        End Get
    End Property

    Private Property MessageStyle As messageBoxStyle = messageBoxStyle.Information

    ''' <summary>
    ''' It is used to display certain information related to tool itself.
    ''' </summary>
    ''' <param name="style">the style of this messagebox</param>
    ''' <param name="prompt">text prompt</param>
    ''' <param name="showCheckbox">shows the "don't ask me again" checkbox</param>
    ''' <param name="owner">owner form</param>
    ''' <param name="topMost">always shows on top</param>
    Public Sub New(ByVal style As messageBoxStyle, ByVal prompt As String, Optional ByVal showCheckbox As Boolean = False, Optional ByVal owner As Form = Nothing, Optional ByVal topMost As Boolean = False)
        InitializeComponent()
        ' Owner decides the centering branch in Load.
        Me.Owner = owner
        Me.TopMost = topMost
        rtb.Text = prompt
        ' A style outside these three cases keeps the designer defaults: all three buttons
        ' visible, the error image, and no sound.
        Select Case style
            Case messageBoxStyle.Critical
                btnOK.Visible = True
                btnYes.Visible = False
                btnNo.Visible = False
                picImage.Image = My.Resources.MsgErrorImage
                Tools.PlaySound.Critical()
            Case messageBoxStyle.Information
                btnOK.Visible = True
                btnYes.Visible = False
                btnNo.Visible = False
                picImage.Image = My.Resources.MsgOKImage
                Tools.PlaySound.Question()
            Case messageBoxStyle.Question
                btnOK.Visible = False
                btnYes.Visible = True
                btnNo.Visible = True
                picImage.Image = My.Resources.MsgQuestion
                Tools.PlaySound.Question()
        End Select
        cbDontShow.Visible = showCheckbox
    End Sub

    Private Sub frmMessageBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AddHandler Me.btnYes.MyClick, Sub()
                                          Me.DialogResult = DialogResult.Yes
                                      End Sub
        AddHandler Me.btnNo.MyClick, Sub()
                                         Me.DialogResult = DialogResult.No
                                     End Sub
        AddHandler Me.btnOK.MyClick, Sub()
                                         Me.DialogResult = DialogResult.OK
                                     End Sub
        ' The owner's TopMost overrides the constructor argument. Example: owner Left 100 and
        ' Width 843 with this form 443 wide gives Left 100 + 400 / 2 = 300.
        If Me.Owner IsNot Nothing Then
            Me.StartPosition = Windows.Forms.FormStartPosition.CenterParent
            Me.TopMost = Owner.TopMost
            Me.Left = Owner.Left + (Owner.Width - Me.Width) / 2
            Me.Top = Owner.Top + (Owner.Height - Me.Height) / 2
        Else
            Me.StartPosition = Windows.Forms.FormStartPosition.CenterScreen
            Me.Left = (screenWidth - Me.Width) / 2
            Me.Top = (screenHeight - Me.Height) / 2
        End If
        ' Keeps the form invisible until the timer's first tick.
        Me.Opacity = 0
    End Sub

    Private Sub frmMessageBox_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Try
            ' The timer is enabled before the localized texts are applied, so an exception there
            ' is logged and the form still becomes visible.
            Me.timerOpacity.Enabled = True
            ChangeLanguageText()
        Catch ex As Exception
            log(ex.ToString)
        End Try

    End Sub

    Private Sub timerOpacity_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timerOpacity.Tick
        ' Disabling first makes the tick run only once.
        Me.timerOpacity.Enabled = False
        Me.Opacity = 1
    End Sub

End Class
