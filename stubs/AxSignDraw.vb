' Stand-in for the signature pad's ActiveX control (AxSIGNVIEWLib.AxSignDraw), which this machine
' does not have: a plain control on which a signature is drawn with the mouse (or given as a list
' of strokes) and kept as lines.
Namespace Global.AxSIGNVIEWLib
    Public Class AxSignDraw
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        ''' <summary>The strokes drawn so far, each a list of points.</summary>
        Public ReadOnly Trazos As New List(Of List(Of Point))

        Public Sub New()
            Size = New Size(300, 150)
            BackColor = Color.White
            DoubleBuffered = True
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            Trazos.Add(New List(Of Point) From {e.Location})
        End Sub
        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            If e.Button = MouseButtons.Left AndAlso Trazos.Count > 0 Then Trazos.Last().Add(e.Location) : Invalidate()
        End Sub
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each t In Trazos.Where(Function(x) x.Count > 1)
                e.Graphics.DrawLines(Pens.Black, t.ToArray())
            Next
        End Sub
    End Class
End Namespace
