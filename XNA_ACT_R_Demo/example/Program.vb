Imports Microsoft.Xna.Framework
Imports XNA_ACT_R_Demo

''' <summary>
''' A cube of side 2 around its position.
''' </summary>
Public Class Cube
    Implements ICollidable

    ''' <summary>
    ''' Only set in the constructor, so the cached bounds never go stale.
    ''' </summary>
    Private position As Vector3
    Private box As BoundingBox
    Private sphere As BoundingSphere

    Public Sub New(ByVal position As Vector3)
        Me.position = position
        UpdateBoundingBox()
        UpdateBoundingSphere()
    End Sub

    Public ReadOnly Property BoundingBox() As BoundingBox Implements ICollidable.BoundingBox
        Get
            Return box
        End Get
    End Property

    Public ReadOnly Property BoundingSphere() As BoundingSphere Implements ICollidable.BoundingSphere
        Get
            Return sphere
        End Get
    End Property

    Public Sub UpdateBoundingBox() Implements ICollidable.UpdateBoundingBox
        ' Corners lie one unit either side on each axis: position (3,0,0) gives (2,-1,-1) to
        ' (4,1,1).
        box = New BoundingBox(position - Vector3.One, position + Vector3.One)
    End Sub

    Public Sub UpdateBoundingSphere() Implements ICollidable.UpdateBoundingSphere
        ' Radius is the half-diagonal √3 ≈ 1.732, so the sphere encloses the box; cubes 3 apart
        ' intersect as spheres (3 < 3.464) but not as boxes.
        sphere = New BoundingSphere(position, Vector3.One.Length())
    End Sub

    Public Property UseBoundingBoxForCollisions() As Boolean Implements ICollidable.UseBoundingBoxForCollisions

End Class

Module Program

    Sub Main(ByVal args() As String)
        Dim a As ICollidable = New Cube(Vector3.Zero)
        ' The first argument is required and sets the second cube's x offset.
        Dim b As ICollidable = New Cube(New Vector3(Single.Parse(args(0)), 0, 0))
        ' Boxes are used only when a second argument is exactly "box"; otherwise spheres.
        a.UseBoundingBoxForCollisions = args.Length > 1 AndAlso args(1) = "box"
        If a.UseBoundingBoxForCollisions Then
            Console.WriteLine(a.BoundingBox.Intersects(b.BoundingBox))
        Else
            Console.WriteLine(a.BoundingSphere.Intersects(b.BoundingSphere))
        End If
    End Sub

End Module
