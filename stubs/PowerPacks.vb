' Stand-in for Microsoft.VisualBasic.PowerPacks, which is not available on this machine. It holds
' only the members the form designers use: the container draws the outline of each rectangle and
' stays behind the other controls of its parent, so it hides none of them.
Namespace Global.Microsoft.VisualBasic.PowerPacks

    Public MustInherit Class Shape
    End Class

    Public Class RectangleShape
        Inherits Shape
        Public Property Name As String
        Public Property Location As Point
        Public Property Size As Size
    End Class

    Public Class ShapeContainer
        Inherits Control

        Public ReadOnly Property Shapes As New List(Of Shape)

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            SendToBack()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each r As RectangleShape In Shapes
                e.Graphics.DrawRectangle(SystemPens.ControlDark, New Rectangle(r.Location, r.Size))
            Next
        End Sub
    End Class

End Namespace
