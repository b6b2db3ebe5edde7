' Stand-in for the NewsTicker control that SndMsg creates; the original is not in the repo and
' no registry serves it. Its Text scrolls right to left across it on a timer, in its Font.
Imports System.Drawing
Imports System.Windows.Forms

Public Class NewsTicker
    Inherits Control

    Private WithEvents tmr As New Timer With {.Interval = 30}
    Private offset As Single

    Public Sub New()
        DoubleBuffered = True
        tmr.Start()
    End Sub

    Protected Overrides Sub OnTextChanged(e As EventArgs)
        offset = Width
        MyBase.OnTextChanged(e)
    End Sub

    Private Sub tmr_Tick(sender As Object, e As EventArgs) Handles tmr.Tick
        offset -= 2
        Using g As Graphics = CreateGraphics()
            If offset < -g.MeasureString(Text, Font).Width Then offset = Width
        End Using
        Invalidate()
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        Using b As New SolidBrush(ForeColor)
            e.Graphics.DrawString(Text, Font, b, offset, (Height - Font.Height) / 2)
        End Using
    End Sub

    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing Then tmr.Dispose()
        MyBase.Dispose(disposing)
    End Sub
End Class
