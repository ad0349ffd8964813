Namespace TriangleTrig

''' <summary>
''' Known-value patterns; SideSideSide is explicitly 5, so none is 4.
''' </summary>
Public Enum Theorem
    None
    SideSideAngle
    SideAngleAngle
    SideAngleSide
    SideSideSide = 5
End Enum
End Namespace
