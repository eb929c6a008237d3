Option Explicit On
Option Strict On

''' <summary>
''' Marking Click as the default event makes the designer wire a double-click on this control to the
''' Click event declared below.
''' </summary>
<System.ComponentModel.DefaultEvent("Click")> _
Public Class ctlImageButton

    ''' <summary>
    ''' The transparent back color lets the parent show through wherever the zoomed background image
    ''' leaves the control uncovered.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.BackColor = Color.Transparent
    End Sub

    ''' <summary>
    ''' Raised only from the base click handler below, with this control as sender, so subscribers
    ''' never hear clicks made while disabled.
    ''' </summary>
    Public Event Click(ByVal sender As Object, ByVal e As EventArgs)

    Private _imageNormal As Image = Nothing


    Public Property imageNormal() As Image
        Get
            Return _imageNormal
        End Get
        Set(ByVal value As Image)
            _imageNormal = value

            If _imageNormal IsNot Nothing Then
                ' The control resizes to the normal image, replacing the designer size; assigning
                ' Nothing keeps the old size and picture.
                Me.Size = _imageNormal.Size
                Me.BackgroundImage = _imageNormal
            End If
        End Set
    End Property

    ''' <summary>
    ''' Shown on hover, and used as the pressed picture when no pressed image is set.
    ''' </summary>
    Private _imageMouseEnter As Image = Nothing


    Public Property imageMouseEnter() As Image
        Get
            Return _imageMouseEnter
        End Get
        Set(ByVal value As Image)
            _imageMouseEnter = value
        End Set
    End Property

    Private _imageMouseDown As Image = Nothing


    Public Property imageMouseDown() As Image
        Get
            Return _imageMouseDown
        End Get
        Set(ByVal value As Image)
            _imageMouseDown = value
        End Set
    End Property

    Private Sub ctlImageButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Click
        If Me.Enabled = True Then
            ' The button takes focus before subscribers run, so a handler that moves focus
            ' elsewhere still wins.
            Me.Focus()
            RaiseEvent Click(Me, e)
        End If
    End Sub

    Private Sub ctlImageButton_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        If Me.Enabled = True Then
            If _imageMouseDown IsNot Nothing Then
                ' Without either image the background stays as it is, so a press shows no change.
                MyBase.BackgroundImage = _imageMouseDown
            ElseIf _imageMouseEnter IsNot Nothing Then
                MyBase.BackgroundImage = _imageMouseEnter
            End If
        End If
    End Sub

    Private Sub ctlImageButton_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseEnter
        If Me.Enabled = True Then
            If _imageMouseEnter IsNot Nothing Then
                MyBase.BackgroundImage = _imageMouseEnter
            End If
        End If
    End Sub

    Private Sub ctlImageButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseLeave
        If Me.Enabled = True Then
            If _imageNormal IsNot Nothing Then
                MyBase.BackgroundImage = _imageNormal
            End If
        End If
    End Sub

    ''' <summary>
    ''' Release restores the normal picture even while the pointer is still over the control, not
    ''' the hover picture.
    ''' </summary>
    Private Sub ctlImageButton_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseUp
        If Me.Enabled = True Then
            If _imageNormal IsNot Nothing Then
                MyBase.BackgroundImage = _imageNormal
            End If
        End If
    End Sub
End Class
