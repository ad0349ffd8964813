' Solves triangles with the law of cosines, either from two sides and the angle between them or
' from three sides. SolveShape picks the method by theorem, stores the result in _solution and
' raises SolvingShape with it. Each solve method clears that solution and attaches one new
' triangle, so every call replaces the previous result. The object returned is the same instance
' given to the constructor. Angles are in degrees and rounded to four places.
Imports TrigLibrary.TriangleTrig.Interfaces

Namespace TriangleTrig
Public Class CosineRule
    Implements Interfaces.ISolutionHelper, Interfaces.ICosineLaw

    Private _solution As ISolution(Of ITriangle)

    <Ninject.Inject()> Public Sub New(ByVal solution As ISolution(Of ITriangle))
        Me._solution = solution
    End Sub

    ''' <summary>
    ''' knownValues must hold at least three entries, ordered as the chosen method's parameters. Any
    ''' theorem other than SideAngleSide or SideSideSide does nothing and raises no event.
    ''' </summary>
    Public Sub SolveShape(ByVal theoremRequest As Theorem, ByVal shapePropertiesRequest As RequestParameters, ByVal knownValues() As Double) Implements ISolutionHelper.SolveShape
        If theoremRequest = Theorem.SideAngleSide Then
            _solution = SolveTriangle_SAS(knownValues(0), knownValues(1), knownValues(2), shapePropertiesRequest)
            RaiseEvent SolvingShape(Me, New SolutionEventArgs(_solution))
        ElseIf theoremRequest = Theorem.SideSideSide Then
            _solution = SolveTriangle_SSS(knownValues(0), knownValues(1), knownValues(2))
            RaiseEvent SolvingShape(Me, New SolutionEventArgs(_solution))
        End If
    End Sub

    Public Function SolveTriangle_SAS(ByVal adjacentLeftSide As Double, ByVal oppositeAngle As Double, ByVal adjacentRightSide As Double, ByVal userRequest As RequestParameters) As ISolution(Of ITriangle) Implements ICosineLaw.SolveTriangle_SAS
        Dim unknownSide As Double = GetSideLength(adjacentLeftSide, oppositeAngle, adjacentRightSide)
        Dim b As Double = adjacentRightSide
        Dim a As Double = adjacentLeftSide
        Dim Angle_A As Double = oppositeAngle
        ' GetAngle returns the angle facing its first argument, so this is the angle opposite b,
        ' found with the newly computed side.
        Dim Angle_B As Double = GetAngle(b, unknownSide, a)
        ' The third angle comes from the 180-degree sum of the other two, both already rounded: 60
        ' and 50.1234 give 69.8766.
        Dim Angle_C As Double = CalculateMissingDegree(Angle_A, Angle_B)
        ' The computed side goes first so that it is paired with the given angle it faces, and a
        ' becomes side C.
        Dim triangle As ITriangle = TriangleFactory.CreateTriangle(unknownSide, b, a, Angle_A, Angle_B, Angle_C, userRequest)
        _solution.Clear()
        _solution.Attach(triangle)
        Return _solution
    End Function

    Public Function SolveTriangle_SSS(ByVal sideA As Double, ByVal sideB As Double, ByVal sideC As Double) As ISolution(Of ITriangle) Implements ICosineLaw.SolveTriangle_SSS
        Dim Angle_A As Double = GetAngle(sideA, sideB, sideC)
        Dim Angle_B As Double = GetAngle(sideB, sideA, sideC)
        Dim Angle_C As Double = CalculateMissingDegree(Angle_A, Angle_B)
        Dim triangle As ITriangle = TriangleFactory.CreateTriangle(sideA, sideB, sideC, Angle_A, Angle_B, Angle_C)
        _solution.Clear()
        _solution.Attach(triangle)
        Return _solution
    End Function
    Private Function GetAngle(ByVal sideA As Double, ByVal sideB As Double, ByVal sideC As Double) As Double
        ' Law of cosines solved for the angle facing sideA: sides passed as (5, 3, 4) give a ratio
        ' of 0, so the angle is 90 degrees. Lengths that cannot form a triangle push the ratio
        ' outside -1 to 1, and a zero adjacent side divides by zero; in both cases Acos returns
        ' NaN.
        Dim radian As Double = System.Math.Acos((Square(sideB) + Square(sideC) - Square(sideA)) / (2 * sideB * sideC))
        Dim degree As Double = ConversionHelper.RadianToDegrees(radian)
        Return DecimalHelper.RoundedDefaultValue(degree)
    End Function
    Private Function GetSideLength(ByVal adjacentLeftSide As Double, ByVal oppositeAngle As Double, ByVal adjacentRightSide As Double) As Double
        ' Returns the side facing oppositeAngle from c² = a² + b² − 2ab·cos C. Unlike the angles,
        ' this side is not rounded.
        Return System.Math.Sqrt(Square(adjacentLeftSide) + Square(adjacentRightSide) - 2 * adjacentLeftSide * adjacentRightSide * TrigHelper.GetCosine(oppositeAngle))
    End Function
    Private Function Square(ByVal number As Double) As Double
        Return number * number
    End Function
    Private Function CalculateMissingDegree(ByVal angle1 As Double, ByVal angle2 As Double) As Double
        Return 180 - (angle1 + angle2)
    End Function

    Public Event SolvingShape As Interfaces.ISolutionHelper.SolvingShapeEventHandler Implements Interfaces.ISolutionHelper.SolvingShape
End Class
End Namespace
