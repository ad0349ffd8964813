' Declares solving by the law of cosines, with one method per given pattern (two sides and their
' included angle, or three sides), each returning an ISolution of triangles.
Namespace TriangleTrig.Interfaces
''' <summary>
''' Solves triangles with the law of cosines.
''' </summary>
Public Interface ICosineLaw
    ''' <summary>
    ''' Only the side-angle-side form takes a RequestParameters value for arranging the result.
    ''' </summary>
    Function SolveTriangle_SAS(ByVal adjacentLeftSide As Double, _
                               ByVal oppositeAngle As Double, _
                               ByVal adjacentRightSide As Double, _
                               ByVal userRequest As RequestParameters) As ISolution(Of ITriangle)

    Function SolveTriangle_SSS(ByVal sideA As Double, _
                               ByVal sideB As Double, _
                               ByVal sideC As Double) As ISolution(Of ITriangle)
End Interface
End Namespace
