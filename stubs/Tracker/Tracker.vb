' Stand-in for the Tracker control, which no package registry here serves: only the members that the
' programs use, written from their callers. A custom-painted box with a grid every Grid pixels;
' nothing feeds it values, so it shows the grid alone.
Namespace Tracker

    Public Class Tracker
        Inherits Control
        Private _grid As Integer = 15

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            BackColor = Color.Black
        End Sub

        Public Property Grid As Integer
            Get
                Return _grid
            End Get
            Set(value As Integer)
                _grid = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Using p As New Pen(Color.FromArgb(0, 128, 64))
                If _grid > 0 Then
                    For x = 0 To Width Step _grid
                        e.Graphics.DrawLine(p, x, 0, x, Height)
                    Next
                    For y = 0 To Height Step _grid
                        e.Graphics.DrawLine(p, 0, y, Width, y)
                    Next
                End If
                e.Graphics.DrawRectangle(p, 0, 0, Width - 1, Height - 1)
            End Using
        End Sub
    End Class

End Namespace
