' Stand-in for the PowerPacks shapes, which are not to be had here: only the members that
' MainForm.Designer.vb sets, drawing its line shapes for real.

''' <summary>
''' A control that paints the shapes added to it, behind the controls that share its parent.
''' </summary>
Public Class ShapeContainer
    Inherits Control

    Public ReadOnly Property Shapes As New List(Of Shape)

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        For Each item As Shape In Shapes
            item.Draw(e.Graphics)
        Next
    End Sub
End Class

Public MustInherit Class Shape
    Public Property Name As String
    Public Property BorderColor As Color = SystemColors.WindowText

    Friend MustOverride Sub Draw(ByVal graphics As Graphics)
End Class

''' <summary>
''' A one-pixel line from (X1, Y1) to (X2, Y2) in the container's coordinates.
''' </summary>
Public Class LineShape
    Inherits Shape

    Public Property X1 As Integer
    Public Property X2 As Integer
    Public Property Y1 As Integer
    Public Property Y2 As Integer

    Friend Overrides Sub Draw(ByVal graphics As Graphics)
        Using pen As New Pen(BorderColor)
            graphics.DrawLine(pen, X1, Y1, X2, Y2)
        End Using
    End Sub
End Class
