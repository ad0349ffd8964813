' Declares solving by the law of sines for side-side-angle and side-angle-angle inputs, each
' returning an ISolution of triangles.
Namespace TriangleTrig.Interfaces
''' <summary>
''' Solves triangles with the law of sines.
''' </summary>
Public Interface ISineLaw
    ''' <summary>
    ''' SineRule's version can attach two triangles here when the given data fits two shapes.
    ''' </summary>
    Function SolveTriangle_SSA(ByVal adjacentSide As Double, _
                               ByVal oppositeSide As Double, _
                               ByVal adjacentAngle As Double, _
                               ByVal userRequest As RequestParameters) As ISolution(Of ITriangle)

    Function SolveTriangle_SAA(ByVal adjacentSide As Double, _
                               ByVal oppositeAngle As Double, _
                               ByVal adjacentAngle As Double, _
                               ByVal userRequest As RequestParameters) As ISolution(Of ITriangle)
End Interface
End Namespace
