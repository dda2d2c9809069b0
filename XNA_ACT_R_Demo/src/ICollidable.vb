' Contract exposing box and sphere bounds, a method refreshing each, and a settable flag
' preferring the box.
Imports Microsoft.Xna.Framework

Public Interface ICollidable
    ReadOnly Property BoundingBox() As BoundingBox
    ReadOnly Property BoundingSphere() As BoundingSphere
    Sub UpdateBoundingBox()
    Sub UpdateBoundingSphere()
    Property UseBoundingBoxForCollisions() As Boolean

End Interface
