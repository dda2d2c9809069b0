''' <summary>
''' Declares plain direction enumerations: three coordinate axes at top level, plus door-opening,
''' face and movement directions grouped inside one module.
''' </summary>
Public Enum Axis
    X
    Y
    Z
End Enum


Public Module Enumerations



    Public Enum DoorOpenDirection
        Upwards
        Downwards
        Left
        Right
    End Enum

    Public Enum FaceDirection
        North
        South
        East
        West
        Top
        Bottom
    End Enum

    Public Enum MoveDirection
        Forward
        Backward
        Left
        Right
    End Enum


End Module
