' Stand-in for the SmoothProgressBar control library: a small progress bar that fills its width
' in proportion to Value, from 0 to 100.
Namespace SmoothProgressBar

    Public Class SmoothProgressBar
        Inherits Control

        Private Const Maximum As Integer = 100
        Private mValue As Integer

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public Property Value As Integer
            Get
                Return mValue
            End Get
            Set(ByVal v As Integer)
                mValue = Math.Max(0, Math.Min(Maximum, v))
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim FillWidth As Integer = ClientRectangle.Width * mValue \ Maximum
            Using Brush As New SolidBrush(Color.DodgerBlue)
                e.Graphics.FillRectangle(Brush, 0, 0, FillWidth, ClientRectangle.Height)
            End Using
            ControlPaint.DrawBorder3D(e.Graphics, ClientRectangle, Border3DStyle.SunkenOuter)
        End Sub
    End Class

End Namespace
