' A control that scrolls its Text from right to left.
Public Class NewsTicker
    Inherits Control

    Private WithEvents tmr As New Timer With {.Interval = 30}
    Private pos As Integer

    Public Sub New()
        ' Each tick repaints the whole control, so double buffering keeps it from flickering.
        DoubleBuffered = True
        tmr.Start()
    End Sub

    Protected Overrides Sub OnTextChanged(e As EventArgs)
        ' A new text starts again from the right edge.
        pos = Width
        MyBase.OnTextChanged(e)
    End Sub

    Private Sub tmr_Tick(sender As Object, e As EventArgs) Handles tmr.Tick
        If Text = "" Then Exit Sub
        ' Two pixels per 30 ms tick is about 67 pixels a second.
        pos -= 2
        ' Wraps once the text's right end passes the left edge. With a width of 300 and text 120
        ' wide, pos runs from 300 down below -120, then back to 300.
        If pos < -TextRenderer.MeasureText(Text, Font).Width Then pos = Width
        Invalidate()
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        TextRenderer.DrawText(e.Graphics, Text, Font, New Point(pos, 0), ForeColor)
    End Sub

    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing Then tmr.Dispose()
        MyBase.Dispose(disposing)
    End Sub
End Class
