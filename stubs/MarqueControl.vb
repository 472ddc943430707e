' Stand-in for the MarqueControl scrolling-text library, which no registry serves: a band that
' scrolls its text elements, each in its own colour and font, from right to left in a loop.
Imports System.Drawing
Imports System.Windows.Forms

Namespace MarqueControl.Entity
    Public Class TextElement
        Public Property Text As String = ""
        Public Property ForeColor As Color = Color.White
        Public Property Font As Font = SystemFonts.DefaultFont
    End Class
End Namespace

Namespace MarqueControl.Controls
    Public Class Marquee
        Inherits Control

        Public ReadOnly Property Elements As New List(Of Entity.TextElement)
        Private WithEvents reloj As New Timer With {.Interval = 20}
        Private desplazamiento As Integer

        Public Sub New()
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.ResizeRedraw, True)
            reloj.Start()
        End Sub

        ' 1 to 999: the band moves one pixel every (1000 - Speed) milliseconds.
        Public Property Speed As Integer
            Get
                Return 1000 - reloj.Interval
            End Get
            Set(value As Integer)
                reloj.Interval = 1000 - value
            End Set
        End Property

        Private Function Anchos() As Integer()
            Return Elements.Select(Function(el) TextRenderer.MeasureText(el.Text & "   ", el.Font).Width).ToArray
        End Function

        Private Sub reloj_Tick(sender As Object, e As EventArgs) Handles reloj.Tick
            If Elements.Count = 0 OrElse Not Visible Then Return
            desplazamiento += 1
            ' Once the whole text has gone past the left edge, it comes in again on the right.
            If desplazamiento > Width + Anchos().Sum Then desplazamiento = 0
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim x As Integer = Width - desplazamiento
            Dim anchosTexto As Integer() = Anchos()
            For i As Integer = 0 To Elements.Count - 1
                Dim el As Entity.TextElement = Elements(i)
                Dim y As Integer = (Height - el.Font.Height) \ 2
                TextRenderer.DrawText(e.Graphics, el.Text, el.Font, New Point(x, y), el.ForeColor)
                x += anchosTexto(i)
            Next
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then reloj.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class
End Namespace
