' Stand-in for Visual Basic PowerPacks (Microsoft.VisualBasic.PowerPacks), which is not on this
' machine: only the shapes that RDAQ draws.
Namespace Microsoft.VisualBasic.PowerPacks

    Public MustInherit Class Shape
        Public Property Name As String

        Protected Friend MustOverride Sub Draw(ByVal g As Graphics, ByVal color As Color)
    End Class

    ''' <summary>
    ''' A line from X1,Y1 to X2,Y2, in the coordinates of its ShapeContainer.
    ''' </summary>
    Public Class LineShape
        Inherits Shape
        Public Property X1 As Integer
        Public Property Y1 As Integer
        Public Property X2 As Integer
        Public Property Y2 As Integer

        Protected Friend Overrides Sub Draw(ByVal g As Graphics, ByVal color As Color)
            Using linePen As New Pen(color)
                g.DrawLine(linePen, X1, Y1, X2, Y2)
            End Using
        End Sub
    End Class

    ''' <summary>
    ''' The control that holds shapes and draws them in its fore colour.
    ''' </summary>
    Public Class ShapeContainer
        Inherits Control
        Public ReadOnly Property Shapes As New List(Of Shape)

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each item As Shape In Shapes
                item.Draw(e.Graphics, ForeColor)
            Next
        End Sub
    End Class
End Namespace
