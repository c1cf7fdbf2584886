' Stand-in for the Visual Basic PowerPacks line shapes (Microsoft.VisualBasic.PowerPacks), which
' cannot be had here: only the members that frmBNConfig's designer code and resources use.
Namespace Microsoft.VisualBasic.PowerPacks

    Public MustInherit Class Shape
        Public Property Name As String
        Public Property Visible As Boolean = True
    End Class

    Public Class LineShape
        Inherits Shape

        Public Property X1 As Integer
        Public Property Y1 As Integer
        Public Property X2 As Integer
        Public Property Y2 As Integer
    End Class

    ''' <summary>
    ''' The control that holds the shapes of its parent and draws the visible lines.
    ''' </summary>
    Public Class ShapeContainer
        Inherits Control

        Public ReadOnly Property Shapes As New List(Of Shape)

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each line As LineShape In Shapes.OfType(Of LineShape)()
                If line.Visible Then e.Graphics.DrawLine(Pens.Black, line.X1, line.Y1, line.X2, line.Y2)
            Next
        End Sub
    End Class

End Namespace
