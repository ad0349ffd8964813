Namespace TriangleTrig
''' <summary>
''' Sets how TriangleFactory reorders solved values; None returns Nothing.
''' </summary>
Public Enum RequestParameters
    None
    BAB
    CAC
    ABA
    CBC
    ACA
    BCB
    CAB
    ABC
    BCA
End Enum
End Namespace
