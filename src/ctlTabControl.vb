Imports System.Drawing.Drawing2D
''' <summary>
''' Frames a two-tone content area. Each of the four edge panels paints a dark outer line and a
''' lighter inner line, and the top and bottom strips between the fixed corner images also fill
''' their middle rows. The constructor and the Resize handler both set pContentLeft to 130 pixels
''' less than pMainContent, and both strip painters read that width to place their fills. Every
''' handler passes any exception's text to Tools.log instead of throwing.
''' </summary>
Public Class ctlTabControl

    Dim outLineColor As Color = Color.FromArgb(70, 70, 70)
    Dim inLineColor As Color = Color.FromArgb(120, 120, 120)
    ''' <summary>
    ''' fillColor and fillLeftColor repeat the designer back colours of pMainContent and
    ''' pContentLeft, so the bottom strip continues each region's shade.
    ''' </summary>
    Dim fillColor As Color = Color.FromArgb(168, 168, 168)
    Dim fillLeftColor As Color = Color.FromArgb(227, 227, 227)

    Public Sub New()
        Try
            ' This call is required by the Windows Form Designer.
            InitializeComponent()
            ' At the designer size pMainContent is 388 wide, so the left section becomes 258 and
            ' replaces the designer's 233.
            pContentLeft.Width = pMainContent.Width - 130
        Catch ex As Exception
            Tools.log(ex.ToString)
        End Try
    End Sub

    Private Sub pTop_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pTop.Paint
        Try
            Dim g As Graphics = e.Graphics
            Using outLine As New Pen(outLineColor), inLine As New Pen(inLineColor)
                g.DrawLine(outLine, New Point(0, 0), New Point(pTop.Width, 0))
                g.DrawLine(inLine, New Point(0, 1), New Point(pTop.Width, 1))
            End Using
            g.FillRectangle(Brushes.White, New Rectangle(0, 2, pContentLeft.Width, 3))
            ' The two white fills overlap by three pixels, so together they make rows 2 to 4 white
            ' across the whole strip.
            g.FillRectangle(Brushes.White, New Rectangle(pContentLeft.Width - 3, 2, pTop.Width - pContentLeft.Width + 3, 3))
        Catch ex As Exception
            Tools.log(ex.ToString)
        End Try
    End Sub

    Private Sub pBottom_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pBottom.Paint
        Try
            Dim g As Graphics = e.Graphics
            Using fillLeft As New SolidBrush(fillLeftColor), fill As New SolidBrush(fillColor)
                g.FillRectangle(fillLeft, New Rectangle(0, 0, pContentLeft.Width, 3))
                g.FillRectangle(fill, New Rectangle(pContentLeft.Width - 3, 0, pBottom.Width + 3, 3))
            End Using

            ' The lines are drawn after the fills so they lie on top of them; at the 5-pixel
            ' height they take rows 3 and 4.
            Using outLine As New Pen(outLineColor), inLine As New Pen(inLineColor)
                g.DrawLine(inLine, New Point(0, pBottom.Height - 2), New Point(pBottom.Width, pBottom.Height - 2))
                g.DrawLine(outLine, New Point(0, pBottom.Height - 1), New Point(pBottom.Width, pBottom.Height - 1))
            End Using
        Catch ex As Exception
            Tools.log(ex.ToString)
        End Try
    End Sub

    Private Sub pLeft_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pLeft.Paint
        Try
            Dim g As Graphics = e.Graphics
            Using outLine As New Pen(outLineColor), inLine As New Pen(inLineColor)
                g.DrawLine(outLine, New Point(0, 0), New Point(0, pLeft.Height))
                g.DrawLine(inLine, New Point(1, 0), New Point(1, pLeft.Height))
            End Using
        Catch ex As Exception
            Tools.log(ex.ToString)
        End Try
    End Sub

    Private Sub pRight_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pRight.Paint
        Try
            Dim g As Graphics = e.Graphics
            Using outLine As New Pen(outLineColor), inLine As New Pen(inLineColor)
                ' Mirrors pLeft with the columns swapped, keeping the dark line on the outer edge.
                g.DrawLine(inLine, New Point(0, 0), New Point(0, pRight.Height))
                g.DrawLine(outLine, New Point(1, 0), New Point(1, pRight.Height))
            End Using
        Catch ex As Exception
            Tools.log(ex.ToString)
        End Try
    End Sub

    Private Sub ctlTabControl_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Try
            ' Repeats the constructor's rule, so the darker right part stays 130 pixels wide as
            ' the control resizes.
            pContentLeft.Width = pMainContent.Width - 130
        Catch ex As Exception
            Tools.log(ex.ToString)
        End Try
    End Sub

End Class
