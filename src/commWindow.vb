''' <summary>
''' Skinned frame that docks to fill its host form and turns the form's background into a
''' transparency key. It moves the form when the user drags the title strip, resizes it from the
''' bottom-right grip when Sizable is set, and answers hit-tests near its edges.
''' </summary>
Public Class commWindow
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Win32 call that ends the mouse capture a control took on MouseDown, so the window manager
    ''' can take over the pointer during a resize.
    ''' </summary>
    Public Declare Function ReleaseCapture Lib "user32.dll" Alias "ReleaseCapture" () As Boolean
    Public Declare Function SendMessage Lib "user32.dll" Alias "SendMessage" (ByVal hwnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Boolean

    ''' <summary>
    ''' Reassigns the same resource images the designer sets, so the skin is applied even if the
    ''' designer code is regenerated. MouseDown on the title label, title strip and logo is wired by
    ''' hand to frmMain_MouseDown, while MouseUp and MouseMove are wired through Handles clauses.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        Me.Dock = DockStyle.Fill
        pTopLeft.BackgroundImage = My.Resources.commWindow_Left2
        pTopLoop.BackgroundImage = My.Resources.commWindow_Loop
        pTopRight.BackgroundImage = My.Resources.commWindow_Right

        pMainLeft.BackgroundImage = My.Resources.main_bg_left
        pMainRight.BackgroundImage = My.Resources.main_bg_right
        picBottomLine.Image = My.Resources.line

        pBottomLeft.Image = My.Resources.bottom_bg_left
        pBottomLoop.BackgroundImage = My.Resources.bottom_bg_loop
        pBottomRight.Image = My.Resources.bottom_bg_right

        AddHandler lblTitle.MouseDown, AddressOf frmMain_MouseDown
        AddHandler pTopLoop.MouseDown, AddressOf frmMain_MouseDown
        AddHandler picLogo.MouseDown, AddressOf frmMain_MouseDown
    End Sub


    ''' <summary>
    ''' Defaults to False, so the corner grip does nothing until a caller turns it on.
    ''' </summary>
    Private _sizable As Boolean = False
    Property Sizable() As Boolean
        Get
            Return _sizable
        End Get
        Set(ByVal NewSizable As Boolean)
            ' The cursor set here lasts only until the pointer next enters the grip, because
            ' pBottomRight_MouseEnter then sets SizeNWSE or Default.
            _sizable = NewSizable
            If (_sizable) Then
                Me.pBottomRight.Cursor = System.Windows.Forms.Cursors.SizeNWSE
            Else
                Me.pBottomRight.Cursor = System.Windows.Forms.Cursors.Default
            End If
        End Set
    End Property

    ''' <summary>
    ''' Text is overridden, made browsable and serialized so the designer's Text field edits the
    ''' title label directly; Title below reads and writes the same label.
    ''' </summary>
    <System.ComponentModel.Browsable(True), System.ComponentModel.Bindable(True), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Always), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Visible)> _
Public Overrides Property Text() As String
        Get
            Return Me.lblTitle.Text
        End Get
        Set(ByVal value As String)
            Me.lblTitle.Text = value
        End Set
    End Property
    Public Property Title() As String
        Get
            Return Me.lblTitle.Text
        End Get
        Set(ByVal value As String)
            Me.lblTitle.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Host form that the drag, resize and close code act on. Most handlers check it for Nothing,
    ''' but the resize grip and WndProc use it directly.
    ''' </summary>
    Private _form As Form = Nothing
    Public Property form() As Form
        Get
            Return Me._form
        End Get
        Set(ByVal Value As Form)
            Me._form = Value
            If Me._form IsNot Nothing Then
                ' BackColor and TransparencyKey get the same colour, so every form pixel that no
                ' skin panel covers is drawn see-through. Assigning Nothing keeps these settings
                ' on the previous form.
                Me._form.BackColor = Color.FromArgb(1, 12, 32)
                Me._form.TransparencyKey = Color.FromArgb(1, 12, 32)
                Me._form.Icon = My.Resources.logo
            End If
        End Set
    End Property

    ''' <summary>
    ''' Starts a drag of the host form from the title bar: frmMain_MouseMove keeps the cursor at
    ''' this offset from the form's top-left until frmMain_MouseUp.
    ''' </summary>
    Private Sub frmMain_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If form IsNot Nothing Then
            mouse_offset = New Point(MousePosition.X - form.Left, MousePosition.Y - form.Top)
            ismove = True
        End If
    End Sub

    Private Sub frmMain_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pTopLoop.MouseUp, lblTitle.MouseUp, picLogo.MouseUp
        ' Ends the drag, so later mouse moves without a fresh MouseDown leave the form where it
        ' is.
        ismove = False
    End Sub

    Private Sub frmMain_MouseMove(ByVal Sender As Object, _
                                  ByVal e As System.Windows.Forms.MouseEventArgs) _
                                  Handles pTopLoop.MouseMove, lblTitle.MouseMove, picLogo.MouseMove
        Try
            If Me.form IsNot Nothing Then
                If ismove Then
                    ' The left and right buttons both drag the form.
                    If e.Button = System.Windows.Forms.MouseButtons.Left Or e.Button = System.Windows.Forms.MouseButtons.Right Then
                        ' Sender is late-bound here. MousePosition is in screen coordinates, and
                        ' subtracting mouse_offset gives the form's new top-left. With the cursor
                        ' at (500,300) and an offset of (40,12), the form moves to (460,288).
                        Dim curpoint As Point = Sender.findform.MousePosition
                        curpoint.Offset(-mouse_offset.X, -mouse_offset.Y)
                        Me.form.Location = curpoint
                    End If
                End If
            End If
        Catch exp As Exception
            ' The exception is logged and swallowed, so a failed move does not interrupt mouse
            ' handling.
            Tools.log(exp.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Cursor offset subtracted from the screen position on each move, and the flag that allows
    ''' moving; only MouseUp clears the flag.
    ''' </summary>
    Private mouse_offset As Point
    Private ismove As Boolean = False
    Private Sub btnResize_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pBottomRight.MouseDown
        Try
            If Me.Sizable Then
                ' The grip holds the capture after MouseDown, so it is released before the system
                ' command is sent to the host form's handle.
                ReleaseCapture()
                SendMessage(Me.form.Handle, WM_SYSCOMMAND, 61448, 0)
            End If
        Catch exp As Exception
            Tools.log(exp.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Standard Win32 message numbers and WM_NCHITTEST result codes used by WndProc.
    ''' </summary>
    Const WM_NCHITTEST As Integer = &H84
    Const WM_SYSCOMMAND As Integer = &H112
    Const WM_CLOSE As Integer = &H10

    Const HTLEFT = 10
    Const HTRIGHT = 11
    Const HTTOP = 12
    Const HTTOPLEFT = 13
    Const HTTOPRIGHT = 14
    Const HTBOTTOM = 15
    Const HTBOTTOMLEFT = 16
    Const HTBOTTOMRIGHT = 17
    Protected Overrides Sub WndProc(ByRef m As Message)
        ' The base class runs first, so m.Result already holds the default hit-test answer and is
        ' replaced only for points near an edge.
        MyBase.WndProc(m)
        Try
            Select Case m.Msg
                Case WM_NCHITTEST
                    ' The low 16 bits of LParam give the screen X and the next 16 give Y, both
                    ' signed, as they are left of or above the primary monitor. PointToClient
                    ' then makes them relative to this control.
                    Dim p As Point = New Point(CInt(m.LParam.ToInt64() << 48 >> 48), _
                        CInt(m.LParam.ToInt64() << 32 >> 48))
                    p = Me.PointToClient(p)
                    ' A maximized form keeps the default answer, so its edges offer no
                    ' resizing.
                    If Me.form.WindowState <> FormWindowState.Maximized Then
                        ' Points within space pixels of an edge become border codes. With a
                        ' 389x374 client area, (385,370) meets X>=379 and Y>=364, which gives
                        ' HTBOTTOMRIGHT.
                        If p.X <= space Then
                            If p.Y <= space Then
                                m.Result = CType(HTTOPLEFT, IntPtr)
                            ElseIf p.Y >= (Me.ClientSize.Height - space) Then
                                m.Result = CType(HTBOTTOMLEFT, IntPtr)
                            Else
                                m.Result = CType(HTLEFT, IntPtr)
                            End If
                        ElseIf p.X >= (Me.ClientSize.Width - space) Then
                            If p.Y <= space Then
                                m.Result = CType(HTTOPRIGHT, IntPtr)
                            ElseIf p.Y >= (Me.ClientSize.Height - space) Then
                                m.Result = CType(HTBOTTOMRIGHT, IntPtr)
                            Else
                                m.Result = CType(HTRIGHT, IntPtr)
                            End If
                        Else
                            ' Points in the middle band that are not near the top or bottom
                            ' keep the base result.
                            If p.Y <= space Then
                                m.Result = CType(HTTOP, IntPtr)
                            ElseIf p.Y >= (Me.ClientSize.Height - space) Then
                                m.Result = CType(HTBOTTOM, IntPtr)
                            End If
                        End If
                    End If
            End Select
        Catch exp As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Width in pixels of the edge band WndProc treats as border.
    ''' </summary>
    Private space As Integer = 10


    ''' <summary>
    ''' The close button shows main_max3 while pressed, main_max2 while hovered (this handler runs
    ''' on MouseEnter) and main_max1 otherwise.
    ''' </summary>
    Private Sub btnClose_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnClose.MouseDown
        btnClose.Image = My.Resources.main_max3
    End Sub
    Private Sub btnClose_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.MouseEnter
        btnClose.Image = My.Resources.main_max2

    End Sub
    Private Sub btnClose_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.MouseLeave
        btnClose.Image = My.Resources.main_max1
    End Sub
    Private Sub btnClose_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnClose.MouseUp
        btnClose.Image = My.Resources.main_max1
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        If Me.form IsNot Nothing Then
            ' DialogResult is set before Close, so a caller that used ShowDialog receives Cancel.
            Me.form.DialogResult = DialogResult.Cancel
            Me.form.Close()
        End If
    End Sub


    Private Sub pBottomRight_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pBottomRight.MouseEnter
        If _sizable Then
            Me.pBottomRight.Cursor = System.Windows.Forms.Cursors.SizeNWSE
        Else
            Me.pBottomRight.Cursor = System.Windows.Forms.Cursors.Default
        End If
    End Sub

End Class
