Imports System.Windows.Forms
Imports System.Drawing
Imports System.ComponentModel

''' <summary>
''' Wraps the inner txtBox in the skinned pMain strip between two edge images; the public properties
''' pass through to txtBox, and errors are logged through Tools.log rather than thrown.
''' </summary>
Public Class ctlTextBox

    ''' <summary>
    ''' Raised from the KeyUp handler, so it fires when Enter is released, not when it is pressed.
    ''' </summary>
    Public Event onPressEnter()

    ''' <summary>
    ''' Set True when the hint is put in and False when it is taken out; it starts as True before
    ''' any focus change.
    ''' </summary>
    Public Property isHowtoTipsText As Boolean = True
    ' ##### Copy the Base Classes Text Property - Important!
    <Bindable(True), Browsable(True), EditorBrowsable(EditorBrowsableState.Always), DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)> _
    Public Overrides Property Text() As String
        Get
            ' ##### Remaps that Text to our Text Property
            Return txtBox.Text
        End Get
        Set(ByVal value As String)
            ' Only the text changes, so setting a value while the hint is showing leaves the grey
            ' italic styling and the isHowtoTipsText flag as they were.
            Try
                ' ##### Remaps that Text to our Text Property
                txtBox.Text = value
            Catch ex As Exception
                Tools.log(ex.ToString)
            End Try
        End Set
    End Property

    Private Sub ctlTextBox_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        Try
            ' Centres the box vertically; for example, a panel 28 high and a box 17 high give 11 /
            ' 2 = 5.5, which becomes 6 when the Double is stored in the Integer Top.
            txtBox.Top = (pMain.Height - txtBox.Height) / 2
        Catch ex As Exception
            Tools.log(ex.ToString)
        End Try
    End Sub
    Public Property textBoxFont() As Font
        Get
            Return txtBox.Font
        End Get
        Set(ByVal value As Font)
            Try
                txtBox.Font = value
                ' A new font changes the single-line box's height, so it is centred again here,
                ' because the Resize handler only runs when the control itself is resized.
                txtBox.Top = (pMain.Height - txtBox.Height) / 2
            Catch ex As Exception
                Tools.log(ex.ToString)
            End Try
        End Set
    End Property

    <Bindable(True), Browsable(True), EditorBrowsable(EditorBrowsableState.Always), DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)> _
    Public Overrides Property ForeColor() As Color
        Get
            Return txtBox.ForeColor
        End Get
        Set(ByVal value As Color)
            Try
                ' ##### Connects the Forecolor Property of the Interior Textbox
                txtBox.ForeColor = value
            Catch ex As Exception
                Tools.log(ex.ToString)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Builds a new Font from the current family and point size, so the whole style is replaced and
    ''' bold or underline is dropped.
    ''' </summary>
    Public WriteOnly Property Italic As Boolean
        Set(value As Boolean)
            Try
                ' ##### Know the Normal State
                If value = True Then
                    ' ##### Set to Italic
                    txtBox.Font = New Font(txtBox.Font.FontFamily, txtBox.Font.Size, FontStyle.Italic, GraphicsUnit.Point)
                Else
                    ' ##### Set to Normal
                    txtBox.Font = New Font(txtBox.Font.FontFamily, txtBox.Font.Size, FontStyle.Regular, GraphicsUnit.Point)
                End If
            Catch ex As Exception
                Tools.log(ex.ToString)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' The hint logic in both focus handlers runs only when this is True.
    ''' </summary>
    Public Property ShowHowtoTips As Boolean = False


    Private Sub txtBox_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBox.DoubleClick
        Try
            txtBox.SelectAll()
        Catch ex As Exception
            Tools.log(ex.ToString)
        End Try
    End Sub

    Private Sub txtBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBox.LostFocus
        Try
            If ShowHowtoTips Then
                ' The hint is shown only when the box has no text when it loses focus.
                If txtBox.Text = "" Then
                    txtBox.Text = Lang.commHowToTips ' Show the hint text
                    txtBox.ForeColor = Color.Gray
                    Italic = True
                    isHowtoTipsText = True
                End If
            End If
        Catch ex As Exception
            Tools.log(ex.ToString)
        End Try
    End Sub

    Private Sub txtBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBox.GotFocus
        Try
            If ShowHowtoTips Then
                ' Text that matches the hint exactly is treated as the hint and cleared, and the
                ' colour is set to Black rather than restored to the earlier ForeColor.
                If txtBox.Text = Lang.commHowToTips Then
                    txtBox.Text = ""
                    txtBox.ForeColor = Color.Black
                    Italic = False
                    isHowtoTipsText = False
                End If
            End If
        Catch ex As Exception
            Tools.log(ex.ToString)
        End Try
    End Sub

    Private Sub txtBox_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtBox.KeyUp
        Try
            If e.KeyCode = Keys.Enter Then
                RaiseEvent onPressEnter()
            End If
        Catch ex As Exception
            Tools.log(ex.ToString)
        End Try
    End Sub
End Class
