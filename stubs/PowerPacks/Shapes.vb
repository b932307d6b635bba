' Stand-in for Microsoft.VisualBasic.PowerPacks, which cannot be had here: only the members that
' Tool_1 and its Tool_1.resx use. A ShapeContainer paints its shapes (a RectangleShape filled in
' its BackColor with a black outline, a LineShape as a line) and raises Click on every shape
' under the mouse; moving a shape repaints the container.
Imports System.Collections.ObjectModel

Namespace Microsoft.VisualBasic.PowerPacks

    Public MustInherit Class Shape
        Friend Container As ShapeContainer
        Public Property Name As String
        Public Event Click As EventHandler

        Friend MustOverride Sub Paint(g As Graphics)
        Friend MustOverride Function HitTest(p As Point) As Boolean

        Friend Sub RaiseClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub

        Protected Sub Repaint()
            If Container IsNot Nothing Then Container.Invalidate()
        End Sub
    End Class

    Public Class RectangleShape
        Inherits Shape
        Private bounds As Rectangle
        Private fill As Color = Color.Transparent

        Public Property BackColor As Color
            Get
                Return fill
            End Get
            Set(value As Color)
                fill = value
                Repaint()
            End Set
        End Property

        Public Property Location As Point
            Get
                Return bounds.Location
            End Get
            Set(value As Point)
                bounds.Location = value
                Repaint()
            End Set
        End Property

        Public Property Size As Size
            Get
                Return bounds.Size
            End Get
            Set(value As Size)
                bounds.Size = value
                Repaint()
            End Set
        End Property

        Public Property Top As Integer
            Get
                Return bounds.Y
            End Get
            Set(value As Integer)
                bounds.Y = value
                Repaint()
            End Set
        End Property

        Friend Overrides Sub Paint(g As Graphics)
            ' The fill is painted whenever BackColor is not fully transparent, unlike PowerPacks,
            ' where a RectangleShape fills only when its BackStyle is Opaque.
            If fill.A > 0 Then
                Using b As New SolidBrush(fill)
                    g.FillRectangle(b, bounds)
                End Using
            End If
            g.DrawRectangle(Pens.Black, bounds)
        End Sub

        Friend Overrides Function HitTest(p As Point) As Boolean
            Return New Rectangle(bounds.X, bounds.Y, bounds.Width + 1, bounds.Height + 1).Contains(p)
        End Function
    End Class

    Public Class LineShape
        Inherits Shape
        Public Property X1 As Integer
        Public Property Y1 As Integer
        Public Property X2 As Integer
        Public Property Y2 As Integer

        Friend Overrides Sub Paint(g As Graphics)
            g.DrawLine(Pens.Black, X1, Y1, X2, Y2)
        End Sub

        Friend Overrides Function HitTest(p As Point) As Boolean
            ' A line is never hit, so a LineShape never raises Click in this stub, unlike
            ' PowerPacks, where clicking on the line raises it.
            Return False
        End Function
    End Class

    Public Class ShapeCollection
        Inherits Collection(Of Shape)
        Private ReadOnly owner As ShapeContainer

        Friend Sub New(owner As ShapeContainer)
            Me.owner = owner
        End Sub

        Public Sub AddRange(shapes As Shape())
            For Each s As Shape In shapes
                Add(s)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As Shape)
            item.Container = owner
            MyBase.InsertItem(index, item)
            owner.Invalidate()
        End Sub
    End Class

    Public Class ShapeContainer
        Inherits UserControl
        Public ReadOnly Property Shapes As ShapeCollection

        Public Sub New()
            Shapes = New ShapeCollection(Me)
            DoubleBuffered = True
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            ' The first shape in the collection is the front one, so it is painted last.
            For i As Integer = Shapes.Count - 1 To 0 Step -1
                Shapes(i).Paint(e.Graphics)
            Next
        End Sub

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            For Each s As Shape In Shapes
                If s.HitTest(e.Location) Then s.RaiseClick()
            Next
        End Sub
    End Class

End Namespace
