' Stand-in for the maker's control library LineaHorizontal, which can't be had: a control that
' draws a horizontal line in ColorLinea.
Namespace Global.LineaHorizontal

    Public Class LineaHorizontal
        Inherits UserControl

        Private m_color As Color = Color.Black

        Public Property ColorLinea As Color
            Get
                Return m_color
            End Get
            Set(ByVal value As Color)
                m_color = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Using lapiz As New Pen(m_color)
                e.Graphics.DrawLine(lapiz, 0, 0, Width, 0)
            End Using
        End Sub

    End Class

End Namespace
