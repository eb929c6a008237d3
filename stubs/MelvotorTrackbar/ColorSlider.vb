' Stand-in for the third-party MelvotorTrackbar.ColorSlider: a flat slider that draws its bar,
' the elapsed part and the thumb; a click or a drag moves Value and raises Scroll.
Imports System.ComponentModel

Namespace MelvotorTrackbar
    Public Class ColorSlider
        Inherits Control

        Public Event Scroll As ScrollEventHandler

        Public Property BarInnerColor As Color = Color.SteelBlue
        ''' <summary>
        ''' Outer colors, round-rect sizes and DrawSemitransparentThumb are ignored by this stub's
        ''' flat painting; the public control paints gradients and rounded shapes with them.
        ''' </summary>
        Public Property BarOuterColor As Color = Color.SteelBlue
        Public Property BarPenColor As Color = Color.Navy
        Public Property ElapsedInnerColor As Color = Color.White
        Public Property ElapsedOuterColor As Color = Color.White
        Public Property ThumbInnerColor As Color = Color.White
        Public Property ThumbOuterColor As Color = Color.White
        Public Property ThumbPenColor As Color = Color.White
        Public Property BorderRoundRectSize As Size = New Size(1, 1)
        Public Property ThumbRoundRectSize As Size = New Size(1, 1)
        Public Property ThumbSize As Integer = 5
        Public Property DrawFocusRectangle As Boolean = False
        Public Property DrawSemitransparentThumb As Boolean = False
        ''' <summary>
        ''' LargeChange, SmallChange and MouseWheelBarPartitions do nothing here, as this stub
        ''' handles no keys or wheel; the public control scrolls by them.
        ''' </summary>
        Public Property LargeChange As UInteger = 5
        Public Property SmallChange As UInteger = 1
        Public Property MouseWheelBarPartitions As Integer = 10

        Private _maximum As Integer = 100
        Public Property Maximum As Integer
            Get
                Return _maximum
            End Get
            Set(value As Integer)
                _maximum = Math.Max(0, value)
                If _value > _maximum Then Value = _maximum
                Invalidate()
            End Set
        End Property

        Private _value As Integer = 0
        Public Property Value As Integer
            Get
                Return _value
            End Get
            Set(value As Integer)
                ' Out-of-range values are clamped here, while the public ColorSlider throws
                ' ArgumentOutOfRangeException.
                _value = Math.Max(0, Math.Min(_maximum, value))
                Invalidate()
            End Set
        End Property

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint, True)
        End Sub

        Private Function ThumbLeft() As Integer
            If _maximum = 0 Then Return 0
            Return CInt((Width - ThumbSize) * (_value / _maximum))
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim barTop As Integer = Height \ 2 - 2
            Using bar As New SolidBrush(If(Enabled, BarInnerColor, Color.Gray)), elapsed As New SolidBrush(ElapsedInnerColor), pen As New Pen(BarPenColor), thumb As New SolidBrush(ThumbInnerColor)
                e.Graphics.FillRectangle(bar, 0, barTop, Width - 1, 4)
                e.Graphics.FillRectangle(elapsed, 0, barTop, ThumbLeft(), 4)
                e.Graphics.DrawRectangle(pen, 0, barTop, Width - 1, 4)
                e.Graphics.FillRectangle(thumb, ThumbLeft(), 0, ThumbSize, Height - 1)
                e.Graphics.DrawRectangle(pen, ThumbLeft(), 0, ThumbSize, Height - 1)
            End Using
        End Sub

        Private dragging As Boolean = False

        Private Sub MoveTo(x As Integer, type As ScrollEventType)
            Dim old As Integer = _value
            Value = CInt(Math.Round((x - ThumbSize / 2) / Math.Max(1, Width - ThumbSize) * _maximum))
            RaiseEvent Scroll(Me, New ScrollEventArgs(type, old, _value))
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            If e.Button = MouseButtons.Left Then
                dragging = True
                MoveTo(e.X, ScrollEventType.ThumbTrack)
            End If
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            If dragging AndAlso e.Button = MouseButtons.Left Then MoveTo(e.X, ScrollEventType.ThumbTrack)
            MyBase.OnMouseMove(e)
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            If dragging Then
                dragging = False
                MoveTo(e.X, ScrollEventType.EndScroll)
            End If
            MyBase.OnMouseUp(e)
        End Sub
    End Class
End Namespace
