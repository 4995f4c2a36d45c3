' Stand-in for Microsoft.VisualBasic.PowerPacks, which no package registry here serves.
' Only what the menu screens use: a ShapeContainer control that draws its LineShapes.

Namespace Microsoft.VisualBasic.PowerPacks

    Public MustInherit Class Shape
        Public Property Name As String
        Public Property BorderColor As Color = SystemColors.WindowText
        Public Property BorderWidth As Integer = 1

        Friend MustOverride Sub Zeichne(ByVal g As Graphics)
    End Class

    Public Class LineShape
        Inherits Shape

        Public Property X1 As Integer
        Public Property Y1 As Integer
        Public Property X2 As Integer
        Public Property Y2 As Integer

        Friend Overrides Sub Zeichne(ByVal g As Graphics)
            Using stift As New Pen(BorderColor, BorderWidth)
                g.DrawLine(stift, X1, Y1, X2, Y2)
            End Using
        End Sub
    End Class

    Public Class ShapeCollection
        Inherits List(Of Shape)
    End Class

    Public Class ShapeContainer
        Inherits Control

        Public ReadOnly Property Shapes As New ShapeCollection

        ''' <summary>
        ''' Only draws the shapes; shapes in this stub raise no mouse or click events, unlike
        ''' PowerPacks shapes.
        ''' </summary>
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each form As Shape In Shapes
                form.Zeichne(e.Graphics)
            Next
        End Sub
    End Class

End Namespace
