' Stand-in for the gTrackBar slider that deck 1 seeks with, with only the members that the KMP
' uses. It takes any value it is given and draws its thumb within MinValue..MaxValue; a press or
' a drag with the left button moves the value to the mouse before MouseDown and MouseUp are raised.
Namespace gTrackBar
    Public Class gTrackBar
        Inherits Control

        Private sliderValue As Integer
        Private minimum As Integer
        Private maximum As Integer = 10

        Public Property Value As Integer
            Get
                Return sliderValue
            End Get
            Set(value As Integer)
                sliderValue = value
                Invalidate()
            End Set
        End Property

        Public Property MinValue As Integer
            Get
                Return minimum
            End Get
            Set(value As Integer)
                minimum = value
                Invalidate()
            End Set
        End Property

        Public Property MaxValue As Integer
            Get
                Return maximum
            End Get
            Set(value As Integer)
                maximum = value
                Invalidate()
            End Set
        End Property

        Private Function ThumbX() As Integer
            If maximum <= minimum Then Return 0
            Dim shown = Math.Max(minimum, Math.Min(maximum, sliderValue))
            Return CInt((shown - minimum) / (maximum - minimum) * (Width - 10))
        End Function

        Private Sub MoveTo(x As Integer)
            If Width > 10 Then Value = minimum + CInt(Math.Max(0, Math.Min(1, (x - 5) / (Width - 10))) * (maximum - minimum))
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            If e.Button = MouseButtons.Left Then MoveTo(e.X)
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            If e.Button = MouseButtons.Left Then MoveTo(e.X)
            MyBase.OnMouseMove(e)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            e.Graphics.FillRectangle(Brushes.Gray, 5, Height \ 2 - 2, Width - 10, 4)
            e.Graphics.FillRectangle(Brushes.DarkBlue, ThumbX(), 0, 10, Height)
        End Sub
    End Class
End Namespace
