''' <summary>
''' Stand-in for Microsoft.VisualBasic.PowerPacks, which can't be had here. It holds only the
''' members windo_carcols1's designer calls: a container that draws its lines in their BorderColor.
''' </summary>
Namespace Global.Microsoft.VisualBasic.PowerPacks
    Public MustInherit Class Shape
        Public Property BorderColor As Color = SystemColors.WindowText
        Public Property Name As String
    End Class

    Public Class LineShape
        Inherits Shape
        Public Property X1 As Integer
        Public Property X2 As Integer
        Public Property Y1 As Integer
        Public Property Y2 As Integer
    End Class

    Public Class ShapeContainer
        Inherits UserControl
        Public ReadOnly Property Shapes As New List(Of Shape)

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each Line In Shapes.OfType(Of LineShape)()
                Using LinePen As New Pen(Line.BorderColor)
                    e.Graphics.DrawLine(LinePen, Line.X1, Line.Y1, Line.X2, Line.Y2)
                End Using
            Next
        End Sub
    End Class
End Namespace
