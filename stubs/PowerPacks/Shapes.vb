' Stand-in for Microsoft.VisualBasic.PowerPacks, which can't be had here. It holds only the members
' that ColorSettingsForm uses: a ShapeContainer paints each solid RectangleShape in its FillColor,
' and paints again when a FillColor changes.
Public Enum FillStyle
    ''' <summary>
    ''' The stub's FillStyle holds only Transparent and Solid, whereas the PowerPacks enumeration
    ''' also has hatch and percentage patterns; Paint fills nothing for any style but Solid.
    ''' </summary>
    Transparent
    Solid
End Enum

Public MustInherit Class Shape
    Friend Container As ShapeContainer

    Public Property Location As Point
    Public Property Name As String
    Public Property Size As Size

    Friend MustOverride Sub Paint(ByVal g As Graphics)

    Protected Sub Repaint()
        If Container IsNot Nothing Then Container.Invalidate()
    End Sub
End Class

Public Class RectangleShape
    Inherits Shape
    Private _FillColor As Color = Color.Transparent

    Public Property BorderColor As Color = Color.Black
    Public Property FillStyle As FillStyle = FillStyle.Transparent

    Public Property FillColor As Color
        Get
            Return _FillColor
        End Get
        Set(ByVal value As Color)
            _FillColor = value
            Repaint()
        End Set
    End Property

    Friend Overrides Sub Paint(ByVal g As Graphics)
        Dim Bounds As New Rectangle(Location, Size)
        If FillStyle = FillStyle.Solid Then
            Using FillBrush As New SolidBrush(FillColor)
                g.FillRectangle(FillBrush, Bounds)
            End Using
        End If
        Using BorderPen As New Pen(BorderColor)
            g.DrawRectangle(BorderPen, Bounds)
        End Using
    End Sub
End Class

Public Class ShapeCollection
    Private ReadOnly Owner As ShapeContainer
    Friend ReadOnly Items As New List(Of Shape)

    Friend Sub New(ByVal Owner As ShapeContainer)
        Me.Owner = Owner
    End Sub

    Public Sub AddRange(ByVal Shapes As Shape())
        For Each Item As Shape In Shapes
            Item.Container = Owner
            Items.Add(Item)
        Next
        Owner.Invalidate()
    End Sub
End Class

Public Class ShapeContainer
    Inherits UserControl
    Public ReadOnly Property Shapes As ShapeCollection

    Public Sub New()
        Shapes = New ShapeCollection(Me)
    End Sub

    ''' <summary>Shapes grow and shrink with the container's size, as the controls beside them do.</summary>
    Protected Overrides Sub ScaleControl(ByVal Factor As SizeF, ByVal Specified As BoundsSpecified)
        MyBase.ScaleControl(Factor, Specified)
        If (Specified And BoundsSpecified.Size) = 0 Then Exit Sub
        For Each Item As Shape In Shapes.Items
            Item.Location = New Point(CInt(Item.Location.X * Factor.Width), CInt(Item.Location.Y * Factor.Height))
            Item.Size = New Size(CInt(Item.Size.Width * Factor.Width), CInt(Item.Size.Height * Factor.Height))
        Next
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        For Each Item As Shape In Shapes.Items
            Item.Paint(e.Graphics)
        Next
    End Sub
End Class
