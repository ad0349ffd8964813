Imports Ninject

Namespace TriangleTrig

''' <summary>
''' Solves SSA and SAA triangles with the law of sines. Every solve clears the injected solution and
''' refills it, so the returned value and the event argument are always that same instance.
''' </summary>
Public Class SineRule
    Implements Interfaces.ISolutionHelper
    Implements Interfaces.ISineLaw

    ''' <summary>
    ''' Notifies the user that a solution was found.
    ''' </summary>
    ''' <param name="sender">The object that called the event.</param>
    ''' <param name="e">The arguments that will be passed to the event.</param>
    ''' <remarks>In the case of ISineLaw,
    ''' e contains a collection of triangles.</remarks>
    Public Event SolvingShape(sender As Object, e As SolutionEventArgs) _
        Implements Interfaces.ISolutionHelper.SolvingShape

    ''' <summary>
    ''' Solutions the rule.
    ''' </summary>
    ''' <param name="solution">The solution.</param>
    ''' <remarks>Not to be used directly, the solution must be set by
    ''' the consumer factory.</remarks>
    <Inject>
    Sub New(solution As ISolution(Of ITriangle))
        ' This instance is reused across calls. A caller holding an earlier result sees it
        ' replaced by the next solve on this object.
        _solution = solution
    End Sub

#Region "Properties"
    ''' <summary>
    ''' The Solution to the triangle being solved.
    ''' </summary>
    Private _solution As ISolution(Of ITriangle)
#End Region

#Region "Public"
    ''' <summary>
    ''' Solves the shape.
    ''' </summary>
    ''' <param name="theoremRequest">The theorem or a combination of theorems 
    ''' that can be used to solve the side or angle.</param>
    ''' <param name="shapePropertiesRequest">Side/angle to be solved.</param>
    ''' <param name="knownValues">The array of known values that will be used
    ''' to solve an unknown side/angle.</param>
    ''' <remarks>This function accepts arguments and determines which type of
    ''' solution to calculate.  Ex. ASA</remarks>
    Public Sub SolveShape(ByVal theoremRequest As Theorem, _
                          ByVal shapePropertiesRequest As RequestParameters, _
                          ByVal knownValues() As Double) _
                          Implements Interfaces.ISolutionHelper.SolveShape
        ' Only SSA and SAA are handled. Any other theorem returns without raising an event.
        ' knownValues needs at least three entries, in the parameter order of the matching
        ' SolveTriangle method.
        If theoremRequest = Theorem.SideSideAngle Then
            _solution = SolveTriangle_SSA(knownValues(0), knownValues(1), _
                                            knownValues(2), shapePropertiesRequest)
            ' The event carries the field instance itself, not a copy of its triangles.
            RaiseEvent SolvingShape(Me, New SolutionEventArgs(_solution))
        ElseIf theoremRequest = Theorem.SideAngleAngle Then
            _solution = SolveTriangle_SAA(knownValues(0), knownValues(1), _
                                            knownValues(2), shapePropertiesRequest)
            RaiseEvent SolvingShape(Me, New SolutionEventArgs(_solution))
        End If
    End Sub

    ''' <summary>
    ''' Solves the triangle and notifies when a solution is found.
    ''' </summary>
    ''' <param name="adjacentSide">Must be the adjacent side, the reference
    ''' that will be used to find the length of the third side.</param>
    ''' <param name="oppositeSide">Must be the side opposite from the given
    ''' angle and the adjacent side.</param>
    ''' <param name="adjacentAngle">Must be the given angle adjacent to the
    ''' side to are adjacent to the missing third side.</param>
    ''' <param name="userRequest">Used with the factory method to determine
    ''' how to arrange the triangles solutions.</param>
    ''' <returns>Solution that may contain two triangles.</returns>
    ''' <remarks>Use an Int to parse the userRequest enumeration if the program
    ''' gets more complex.</remarks>
    Public Function SolveTriangle_SSA(ByVal adjacentSide As Double, _
                                      ByVal oppositeSide As Double, _
                                      ByVal adjacentAngle As Double, _
                                      ByVal userRequest As RequestParameters) As ISolution(Of ITriangle) Implements Interfaces.ISineLaw.SolveTriangle_SSA

        'Note for readability
        With Me
            Dim a = adjacentSide
            Dim b As Double
            Dim c = adjacentAngle
            Dim d = oppositeSide

            ' sin = oppositeSide·sin(adjacentAngle)/adjacentSide. A ratio outside -1..1 throws
            ' here, before the height checks below. Asin gives at most 90, so this is always the
            ' acute candidate. Example: a=10, d=12, c=30 gives sin 0.6 and an angle of about
            ' 36.87.
            Dim angleA = .GetAngle(a, d, c)
            ' Comparing adjacentSide with this height decides how many triangles exist. Example:
            ' d=12, c=30 gives height 6.
            Dim height = .CalculateTriangleHeight(oppositeSide, adjacentAngle)

            ' A right given angle is not acute, so it takes the second block below.
            If .IsAcuteAngle(adjacentAngle) Then
                If adjacentSide < height Then
                    Throw New Exception("No possible triangle exists")
                End If
                Dim h As Double
                ' Rounded equality with the height, or an adjacentSide at least as long as
                ' oppositeSide, gives exactly one triangle.
                If .ApproximatelyEqual(adjacentSide, height) OrElse
                     adjacentSide >= oppositeSide Then
                    'Right triangle or Obtuse triangle
                    'One possible solution
                    b = 180 - (angleA + c)
                    ' Here h is a side length: a·sin(b)/sin(c), the side opposite angle b.
                    h = .GetSideLength(a, b, c)

                    ' Sides (d, h, a) sit opposite angles (angleA, b, c) in the same positions, as
                    ' the factory requires.
                    Dim t As ITriangle = _
                        TriangleFactory.CreateTriangle(d, h, a, angleA, b, c, userRequest)

                    ' Clearing first leaves only this result in the reused solution.
                    _solution.Clear()
                    _solution.Attach(t)
                ElseIf height < adjacentSide AndAlso adjacentSide < oppositeSide Then
                    'Acute type triangle
                    'Two possible solutions
                    b = CalculateMissingDegree(angleA, c)
                    ' Example: a=10, d=12, c=30 gives angleA 36.87, b 113.13, h about 18.39.
                    h = GetSideLength(a, b, c)

                    Dim t1 = _
                        TriangleFactory.CreateTriangle(d, h, adjacentSide, angleA, b, c, userRequest)
                    ' Cleared once only. The second triangle is appended, so the acute candidate
                    ' always comes first.
                    _solution.Clear()
                    _solution.Attach(t1)
                    ' The supplementary angle has the same sine and gives the second triangle.
                    ' Example: 143.13 gives b 6.87 and h about 2.39.
                    Dim A2 = 180 - angleA
                    b = CalculateMissingDegree(A2, c)
                    h = GetSideLength(a, b, c)
                    Dim t2 = _
                        TriangleFactory.CreateTriangle(d, h, adjacentSide, A2, b, c, userRequest)
                    _solution.Attach(t2)
                End If
            End If

            ' This is a separate check, not an Else. It runs for given angles of 90 or more, after
            ' the acute block.
            If .IsAcuteAngle(adjacentAngle) = False Then
                ' With a right or obtuse given angle, adjacentSide must be strictly longer than
                ' oppositeSide; equal or shorter throws.
                If adjacentSide <= oppositeSide Then
                    Throw New Exception("No possible triangle exists")
                ElseIf adjacentSide > oppositeSide Then
                    b = CalculateMissingDegree(angleA, c)
                    Dim h = GetSideLength(a, b, c)

                    ' Creating target triangle
                    Dim t As ITriangle = _
                        TriangleFactory.CreateTriangle(d, h, adjacentSide, angleA, b, c, userRequest)

                    _solution.Clear()
                    _solution.Attach(t)
                End If
            End If
        End With

        ' Returns the field instance, the same object raised by SolveShape.
        Return _solution
    End Function

    ''' <summary>
    ''' Solves for the missing triangle with Side-Angle-Angle.
    ''' </summary>
    ''' <param name="adjacentSide">The given side adjacent to the given angles.</param>
    ''' <param name="oppositeAngle">The angle opposite from the adjacent side
    ''' and adjacent to the known triangle.</param>
    ''' <param name="adjacentAngle">The adjacent angle.</param>
    ''' <returns>Solution that will contain one possible triangle.</returns>
    ''' <remarks>In order to find the missing triangle three sides and
    ''' three angles are calculated.</remarks>
    Public Function SolveTriangle_SAA(ByVal adjacentSide As Double, _
                                      ByVal oppositeAngle As Double, _
                                      ByVal adjacentAngle As Double, _
                                      ByVal userParam As RequestParameters) _
                                        As ISolution(Of ITriangle) _
                                        Implements Interfaces.ISineLaw.SolveTriangle_SAA
        'Remaining side
        Dim sideA = GetSideLength(adjacentSide, oppositeAngle, adjacentAngle)

        'Remaining angle
        Dim angleC = adjacentAngle

        'Remaining degree
        Dim angleB = CalculateMissingDegree(oppositeAngle, angleC)

        'Remaining side
        Dim sideB = GetSideLength(adjacentSide, angleB, angleC)

        'Final triangle
        Dim t As ITriangle = TriangleFactory.CreateTriangle _
            (sideA, sideB, adjacentSide, oppositeAngle, angleB, angleC, userParam)

        'Save to solutions
        _solution.Clear()
        ' One triangle. Each side is passed opposite its angle: sideA/oppositeAngle, sideB/angleB,
        ' adjacentSide/angleC. Example: 10, 30, 45 gives sideA about 7.07, angleB 105, sideB about
        ' 13.66.
        _solution.Attach(t)

        Return _solution
    End Function
#End Region

#Region "Private"
    ''' <summary>
    ''' Calculates the height of the triangle.
    ''' </summary>
    ''' <param name="adjacentSide">The given adjacent side.</param>
    ''' <param name="targetAngle">The angle that we are finding the 
    ''' opposite side of.</param>
    ''' <returns>The height of the triangle.</returns>
    Private Function CalculateTriangleHeight(ByVal adjacentSide As Double, _
                                             ByVal targetAngle As Double) As Double
        ' Angle in degrees. Example: 12·sin 30 = 6.
        Return adjacentSide * TrigHelper.GetSine(targetAngle)
    End Function

    ''' <summary>
    ''' Finds the missing degree of the triangle given two degrees.
    ''' </summary>
    ''' <param name="angle1">The first known angle.</param>
    ''' <param name="angle2">The second known angle.</param>
    ''' <returns>The angle between 0 and 180.</returns>
    ''' <remarks>Assumes an angle in degrees.</remarks>
    Public Function CalculateMissingDegree(ByVal angle1 As Double, _
                                           ByVal angle2 As Double) As Double
        ' No range check. Two angles summing to 180 or more give zero or a negative result,
        ' returned as is. Example: 36.87 and 30 give 113.13.
        Return 180 - (angle1 + angle2)
    End Function

    ''' <summary>
    ''' Check to see if the given angle is an acute angle.
    ''' </summary>
    ''' <param name="adjacentAngle">The given adjacent angle.</param>
    ''' <returns>A Boolean identifying if its a acute angle.</returns>
    ''' <remarks>Assumes an angle in degrees.</remarks>
    Private Function IsAcuteAngle(ByVal adjacentAngle As Double) As Boolean
        ' The bound is exclusive, so 90 does not count as acute.
        If adjacentAngle < 90 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Checks if the rounded values are approximately equal.
    ''' </summary>
    ''' <param name="number1">The first number to check.</param>
    ''' <param name="number2">The second number to check.</param>
    ''' <returns>A Boolean of the checked values passed into the function
    ''' delegate.</returns>
    Private Function ApproximatelyEqual(ByVal number1 As Double, _
                                        ByVal number2 As Double) As Boolean
        ' Equality after DecimalHelper rounding, so differences below that precision are ignored.
        Return DecimalHelper.RoundedDefaultValue(number1) = _
            DecimalHelper.RoundedDefaultValue(number2)
    End Function

    ''' <summary>
    ''' Gets the angle of the triangle.
    ''' </summary>
    ''' <param name="adjacentSide">The given adjacent side.</param>
    ''' <param name="oppositeSide">The given opposite side.</param>
    ''' <param name="adjacentAngle">The angle that is adjacent to the
    ''' adjacent side.</param>
    ''' <returns>The angle that is adjacent to the adjacent side.</returns>
    ''' <remarks>Assumes that the given angle is in degrees.</remarks>
    Private Function GetAngle(ByVal adjacentSide As Double, _
                              ByVal oppositeSide As Double, _
                              ByVal adjacentAngle As Double) As Double
        ' An adjacentSide of 0 yields infinity or NaN, which fails the range check and throws
        ' below.
        Dim sine As Double = ( _
            (oppositeSide * TrigHelper.GetSine(adjacentAngle)) / adjacentSide)
        If IsInSinRange(sine) Then
            ' Math.Asin works in radians and returns -π/2..π/2, so the result lies in -90..90
            ' degrees.
            Dim angle = System.Math.Asin(sine)

            Return ConversionHelper.RadianToDegrees(angle)
        End If

        ' Reached for ratios outside -1..1, and for NaN.
        Throw New Exception("There is no triangle for these values.")
    End Function

    ''' <summary>
    ''' Finds the other side of the triangle.
    ''' </summary>
    ''' <param name="adjacentSide">The adjacent side given.</param>
    ''' <param name="oppositeAngle">The angle opposite from the given
    ''' adjacent side.</param>
    ''' <param name="adjacentAngle">The angle adjacent to the adjacent side.</param>
    ''' <returns>The remaining side that is opposite from the adjacent angle.</returns>
    ''' <remarks>Assumes that the given angles are in degrees.</remarks>
    Private Function GetSideLength(ByVal adjacentSide As Double, _
                                   ByVal oppositeAngle As Double, _
                                   ByVal adjacentAngle As Double) As Double
        ' A sine of 0 in the divisor (adjacentAngle 0) yields infinity or NaN rather than an
        ' exception.
        Return (adjacentSide * TrigHelper.GetSine(oppositeAngle)) / _
                    TrigHelper.GetSine(adjacentAngle)
    End Function

    ''' <summary>
    ''' Check to see if the sine value is in range.
    ''' </summary>
    ''' <param name="sine">The sine value</param>
    ''' <returns>Boolean value of the result.</returns>
    Private Function IsInSinRange(ByVal sine As Double) As Boolean
        ' Inclusive bounds accept exactly ±1, the right-angle case. NaN fails both comparisons.
        If -1 <= sine AndAlso sine <= 1 Then
            Return True
        Else
            Return False
        End If
    End Function
#End Region

End Class

End Namespace
