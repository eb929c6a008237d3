Imports System
Imports System.ComponentModel

''' <summary>
''' DefaultEvent makes a designer double-click generate a MyClick handler, and DefaultProperty makes
''' the property grid select Title first.
''' </summary>
<DefaultEvent("MyClick"), DefaultProperty("Title")> _
Public Class UC_Button

    ''' <summary>
    ''' This is raised from the Click of the control or any of its four visible parts, and the
    ''' sender passed on is whichever part was clicked, not necessarily this control.
    ''' </summary>
    Public Event MyClick(sender As Object, e As EventArgs)

    ''' <summary>
    ''' Text is forwarded to Title, so setting Text also resizes the control, and reading it returns
    ''' the trimmed caption.
    ''' </summary>
    <Browsable(True)> _
   <DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)> _
   <EditorBrowsable(EditorBrowsableState.Always)> _
   <Bindable(True)> _
   Public Overrides Property Text As String
        Get
            Return Title
        End Get
        Set(value As String)
            Title = value
        End Set
    End Property

    ''' <summary>
    ''' The control starts with the same normal-state images that MouseLeave and MouseUp restore.
    ''' </summary>
    Sub New()
        InitializeComponent()

        PanelBG.BackgroundImage = My.Resources.button_normal_bg
        PictureBoxLeft.Image = My.Resources.button_normal_left
        PictureBoxRight.Image = My.Resources.button_normal_right

    End Sub

    Public Property Title() As String
        Get
            ' This trims the single leading space that the setter adds as padding.
            Return Me.lblTitle.Text.Trim
        End Get
        Set(ByVal value As String)
            ' Value must not be Nothing, since Trim is called on it.
            Me.lblTitle.Text = " " + (value.Trim)
            ' Label1 is hidden and auto-sized, so its width measures the caption. lblTitle is
            ' docked Fill and cannot measure it.
            Label1.Text = " " + (value.Trim)

            ' Example: if Label1 is 53 wide, the width is 53 + 10 + 11 + 5 = 79.
            Me.Width = Label1.Width + PictureBoxLeft.Width + PictureBoxRight.Width + 5

            ' Short captions are held to a minimum width of 70. For example, a label 30 wide would
            ' give 56, which is raised to 70.
            If Me.Width < 70 Then
                Me.Width = 70
            End If
            Me.Size = New Point(Me.Width, Me.Height)
        End Set
    End Property


    Private Sub UC_Button_Click(sender As Object, e As EventArgs) Handles Me.Click, _
                                                                          PanelBG.Click, _
                                                                          lblTitle.Click, _
                                                                          PictureBoxRight.Click, _
                                                                          PictureBoxLeft.Click
        ' The control takes focus before MyClick subscribers run.
        Me.Focus()
        RaiseEvent MyClick(sender, e)
    End Sub

    ''' <summary>
    ''' Every skin handler repaints all three images and the caption colour, whichever part raised
    ''' the event, so the look follows the last event from any part.
    ''' </summary>
    Private Sub UC_Button_MouseDown(sender As Object, e As MouseEventArgs) Handles Me.MouseDown, _
                                                                               PanelBG.MouseDown, _
                                                                               lblTitle.MouseDown, _
                                                                               PictureBoxRight.MouseDown, _
                                                                               PictureBoxLeft.MouseDown
        PictureBoxLeft.Image = My.Resources.button_down_left
        PictureBoxRight.Image = My.Resources.button_down_right
        PanelBG.BackgroundImage = My.Resources.button_down_bg
        lblTitle.ForeColor = Color.FromArgb(151, 211, 249)
    End Sub

    ''' <summary>
    ''' The hover skin shows a white caption.
    ''' </summary>
    Private Sub UC_Button_MouseEnter(sender As Object, e As EventArgs) Handles Me.MouseEnter, _
                                                                               PanelBG.MouseEnter, _
                                                                               lblTitle.MouseEnter, _
                                                                               PictureBoxRight.MouseEnter, _
                                                                               PictureBoxLeft.MouseEnter
        PictureBoxLeft.Image = My.Resources.button_enter_left
        PictureBoxRight.Image = My.Resources.button_enter_right
        PanelBG.BackgroundImage = My.Resources.button_enter_bg
        lblTitle.ForeColor = Color.White
    End Sub

    ''' <summary>
    ''' Leaving also sets the caption to White, not to the 243 grey set in the designer. After the
    ''' first hover, the caption stays white.
    ''' </summary>
    Private Sub UC_Button_MouseLeave(sender As Object, e As EventArgs) Handles Me.MouseLeave, _
                                                                               PanelBG.MouseLeave, _
                                                                               lblTitle.MouseLeave, _
                                                                               PictureBoxRight.MouseLeave, _
                                                                               PictureBoxLeft.MouseLeave
        PictureBoxLeft.Image = My.Resources.button_normal_left
        PictureBoxRight.Image = My.Resources.button_normal_right
        PanelBG.BackgroundImage = My.Resources.button_normal_bg
        lblTitle.ForeColor = Color.White
    End Sub

    ''' <summary>
    ''' On release the normal skin is restored even while the pointer is still over the button. The
    ''' hover skin returns only on the next MouseEnter.
    ''' </summary>
    Private Sub UC_Button_MouseUp(sender As Object, e As MouseEventArgs) Handles Me.MouseUp, _
                                                                            PanelBG.MouseUp, _
                                                                            lblTitle.MouseUp, _
                                                                            PictureBoxRight.MouseUp, _
                                                                            PictureBoxLeft.MouseUp
        PictureBoxLeft.Image = My.Resources.button_normal_left
        PictureBoxRight.Image = My.Resources.button_normal_right
        PanelBG.BackgroundImage = My.Resources.button_normal_bg
        lblTitle.ForeColor = Color.White
    End Sub
End Class
