''' <summary>
''' Shows a tab caption in the form "text (count)" and switches the left edge image and caption
''' colour between normal, hover and selected looks. Text and Count each rebuild the caption from
''' both backing fields, so they can be set in either order. Selected decides the look, and the
''' hover handlers act only while it is False, so a selected tab keeps its colour under the mouse. A
''' click on the caption sets Selected, takes focus and raises onSelected. Nothing here sets
''' Selected back to False, so deselecting other tabs is up to the host.
''' </summary>
Public Class ctlTabPageButton
#Region " Declarations"
    Public Event onSelected()
    Private Property colorNormalText As Color = Color.FromArgb(46, 47, 46)
    Private Property colorMouseHoverText As Color = Color.White
    Private Property colorSelected As Color = Color.FromArgb(9, 67, 118)
    Private _text As String = ""
    Private _count As Integer = 0
    Private _Selected As Boolean = False

#End Region
#Region "Constructor & Initialization"
    Public Sub New()
        Try
            InitializeComponent()
            ' Gives the caption its normal colour from colorNormalText, so this field decides the
            ' starting look and not the colour set in InitializeComponent.
            Me.lblTitle.ForeColor = Me.colorNormalText
        Catch ex As Exception
            Tools.log(ex.ToString)
        End Try

    End Sub
#End Region
#Region "Properties"
    <System.ComponentModel.Bindable(True)> _
     <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Always)> _
     <System.ComponentModel.Browsable(True)> _
     <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Visible)> _
     Public Overrides Property Text() As String
        Get
            Return _text
        End Get
        Set(ByVal value As String)
            Try
                _text = value
                ' For example, Text "Search" with Count 50 gives "Search (50)"; if Count was never
                ' set, the caption reads "Search (0)".
                Me.lblTitle.Text = String.Format("{0} ({1})", _text, _count)
            Catch ex As Exception
                Tools.log(ex.ToString)
            End Try

        End Set
    End Property
    Public Property Count As Integer
        Get
            Return _count
        End Get
        Set(value As Integer)
            Try
                _count = value
                Me.lblTitle.Text = String.Format("{0} ({1})", _text, _count)
            Catch ex As Exception
                Tools.log(ex.ToString)
            End Try
        End Set
    End Property
    Public Property Selected As Boolean
        Get

            Return _Selected
        End Get
        Set(ByVal value As Boolean)
            _Selected = value

            ' Setting False brings back the normal image and colour at once, even while the mouse
            ' is over the control.
            If _Selected Then
                picLeft.Image = My.Resources.tabPageButton3_Left
                Me.lblTitle.ForeColor = colorSelected
            Else
                picLeft.Image = My.Resources.tabPageButton1_Left
                Me.lblTitle.ForeColor = colorNormalText
            End If
        End Set
    End Property
#End Region
#Region "Event Handling"
    Private Sub buttonMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblTitle.MouseDown, picLeft.MouseDown
    End Sub
    Private Sub buttonMouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblTitle.MouseEnter, picLeft.MouseEnter
        Try
            ' Without this check, hovering over a selected tab would replace its selected image
            ' and colour with the hover look.
            If Not Selected Then
                Me.lblTitle.ForeColor = Me.colorMouseHoverText
                picLeft.Image = My.Resources.tabPageButton2_Left
            End If
        Catch ex As Exception
            Tools.log(ex.ToString)
        End Try
    End Sub
    Private Sub buttonMouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblTitle.MouseLeave, picLeft.MouseLeave
        Try
            If Not Selected Then
                picLeft.Image = My.Resources.tabPageButton1_Left
                Me.lblTitle.ForeColor = Me.colorNormalText
            End If
        Catch ex As Exception
            Tools.log(ex.ToString)
        End Try
    End Sub
    Private Sub lblTitle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblTitle.Click
        Try
            ' Selected is set before the event is raised, so handlers of onSelected already see
            ' this tab as selected.
            Me.Selected = True
            Me.Focus()
            RaiseEvent onSelected()
        Catch ex As Exception
            Tools.log(ex.ToString)
        End Try
    End Sub
#End Region

End Class
