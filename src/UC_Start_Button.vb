''' <summary>
''' The docked children cover the whole surface, so the plain Click rarely fires; DefaultEvent makes
''' a designer double-click wire up MyClick instead.
''' </summary>
<System.ComponentModel.DefaultEvent("MyClick")> _
<System.ComponentModel.DefaultProperty("Title")> _
Public Class UC_Start_Button

    Public Event MyClick(ByVal sender As Object, ByVal e As System.EventArgs)

#Region "Properties"
    Public Property Title As String
        Get
            Return lblTitle.Text.Trim
        End Get
        Set(ByVal value As String)
            lblTitle.Text = value.Trim
            ' Label1 sits at y 33, below the 28-pixel-high button, so it is never seen and only
            ' measures the text through AutoSize.
            Label1.Text = value.Trim
            ' The width is the measured text plus the 5-pixel left cap, the 4-pixel right cap and
            ' 3 more. For example, a text width of 59 gives 59 + 5 + 4 + 3 = 71, which the next
            ' line raises to 80.
            Me.Width = Label1.Width + PictureBoxLeft.Width + PictureBoxRight.Width + 3
            If Me.Width < 80 Then Me.Width = 80
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Every handler lists the same five sources, so a new child part must be added to each list,
    ''' or clicks and hover changes on it are lost.
    ''' </summary>
    Private Sub UC_Start_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click, PictureBoxLeft.Click, PictureBoxRight.Click, lblTitle.Click, PanelBG.Click
        RaiseEvent MyClick(sender, e)
    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        PictureBoxLeft.Image = My.Resources.btn_normal_left
        PictureBoxRight.Image = My.Resources.btn_normal_right
        PanelBG.BackgroundImage = My.Resources.btn_normal_bg
    End Sub


    ''' <summary>
    ''' A press shows the down images and dims the text to grey 189.
    ''' </summary>
    Private Sub UC_Button_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown, PictureBoxLeft.MouseDown, PictureBoxRight.MouseDown, lblTitle.MouseDown, PanelBG.MouseDown
        PictureBoxLeft.Image = My.Resources.btn_down_left
        PictureBoxRight.Image = My.Resources.btn_down_right
        PanelBG.BackgroundImage = My.Resources.btn_down_bg
        lblTitle.ForeColor = Color.FromArgb(189, 189, 189)
    End Sub
    Private Sub UC_Button_MouseEnter(sender As Object, e As System.EventArgs) Handles Me.MouseEnter, PictureBoxLeft.MouseEnter, PictureBoxRight.MouseEnter, lblTitle.MouseEnter, PanelBG.MouseEnter
        PictureBoxLeft.Image = My.Resources.btn_enter_left
        PictureBoxRight.Image = My.Resources.btn_enter_right
        PanelBG.BackgroundImage = My.Resources.btn_enter_bg
        lblTitle.ForeColor = Color.FromArgb(223, 223, 223)
    End Sub
    Private Sub UC_Button_MouseLeave(sender As Object, e As System.EventArgs) Handles Me.MouseLeave, PictureBoxLeft.MouseLeave, PictureBoxRight.MouseLeave, lblTitle.MouseLeave, PanelBG.MouseLeave
        PictureBoxLeft.Image = My.Resources.btn_normal_left
        PictureBoxRight.Image = My.Resources.btn_normal_right
        PanelBG.BackgroundImage = My.Resources.btn_normal_bg
        lblTitle.ForeColor = Color.FromArgb(243, 243, 243)
    End Sub
    ''' <summary>
    ''' A release restores the normal look, not the hover look, even while the pointer is still over
    ''' the button.
    ''' </summary>
    Private Sub UC_Button_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp, PictureBoxLeft.MouseUp, PictureBoxRight.MouseUp, lblTitle.MouseUp, PanelBG.MouseUp
        PictureBoxLeft.Image = My.Resources.btn_normal_left
        PictureBoxRight.Image = My.Resources.btn_normal_right
        PanelBG.BackgroundImage = My.Resources.btn_normal_bg
        lblTitle.ForeColor = Color.FromArgb(243, 243, 243)
    End Sub
End Class
