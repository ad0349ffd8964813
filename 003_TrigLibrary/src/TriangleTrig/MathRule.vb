Namespace TriangleTrig


''' <summary>
''' Picks the rule TriangleService runs; None makes it throw.
''' </summary>
Public Enum MathRule
    None
    Sine
    Cosine
    Area
End Enum
End Namespace
