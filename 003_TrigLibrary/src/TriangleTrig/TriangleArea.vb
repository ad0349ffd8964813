' Computes a triangle's area from three known values and hands it out through the
' SolvingTriangleArea event instead of a return value. SolveArea picks a formula from the Theorem
' value, reads knownValues(0) to knownValues(2) in the order that formula expects, and raises the
' event once per successful call. Every area passes through DecimalHelper.RoundedDefaultValue
' before it leaves the class, and angles are taken in degrees because sine goes through
' TrigHelper.GetSine.
Namespace TriangleTrig

Public Class TriangleArea
    Implements Interfaces.ITriangleArea

    Public Event SolvingTriangleArea(ByVal send As Object, _
                                     ByVal e As TrianglePropertyEventArgs) _
                                     Implements Interfaces.ITriangleArea.SolvingTriangleArea

    ''' <summary>
    ''' knownValues needs at least three entries. Nothing is stored, so a handler added after the
    ''' call never sees the area.
    ''' </summary>
    Public Sub SolveArea(theoremRequest As Theorem, knownValues() As Double) Implements Interfaces.ITriangleArea.SolveArea
        If theoremRequest = Theorem.SideAngleSide Then

            'Find triangle area
            Dim area = GetTriangleArea_SAS( _
                knownValues(0), _
                knownValues(1), _
                knownValues(2))

            RaiseEvent SolvingTriangleArea(Me, New TrianglePropertyEventArgs(area))
        ElseIf theoremRequest = Theorem.SideAngleAngle Then

            Dim area = GetTriangleArea_SAA( _
                knownValues(0), _
                knownValues(1), _
                knownValues(2))

            RaiseEvent SolvingTriangleArea(Me, New TrianglePropertyEventArgs(area))

        ElseIf theoremRequest = Theorem.SideSideSide Then
            Dim area = GetTriangleArea_SSS( _
                knownValues(0), _
                knownValues(1), _
                knownValues(2))

            RaiseEvent SolvingTriangleArea(Me, New TrianglePropertyEventArgs(area))
        Else
            ' Any other value, including None and SideSideAngle, throws before any event is
            ' raised.
            Throw New Exception("Unknown theorem request. " & _
                                "Side-Angle-Side; " & _
                                "Side-Angle-Angle; " & _
                                "Side-Side-Side " & _
                                "are your only choices.")
        End If
    End Sub

#Region "Private"
    ''' <summary>
    ''' Calculates the area of the triangle.
    ''' </summary>
    ''' <param name="leftAdjacentSide">Must be provided in order to create a triangle.</param>
    ''' <param name="oppositeAngle">The angle in between the adjacent sides.</param>
    ''' <param name="rightAdjacentSide">Must be provided in order to create a triangle.</param>
    ''' <returns>The area of the triangle.</returns>
    ''' <remarks>Assumes that the given angles are in degrees.</remarks>
    Private Function GetTriangleArea_SAS(ByVal leftAdjacentSide As Double, _
                                         ByVal oppositeAngle As Double, _
                                         ByVal rightAdjacentSide As Double) As Double

        ' Half of two sides times the sine of the angle between them. 1 / 2 is floating division
        ' in Visual Basic, so it gives 0.5, not 0. For 3, 90, 4 the area is 0.5*3*4*1 = 6.
        Dim area = 1 / 2 * leftAdjacentSide * rightAdjacentSide * _
            TrigHelper.GetSine(oppositeAngle)

        Return DecimalHelper.RoundedDefaultValue(area)
    End Function

    Private Function GetTriangleArea_SAA(ByVal adjacentSide As Double, _
                                        ByVal oppositeAngle As Double, _
                                        ByVal adjacentAngle As Double) As Double
        ' The third angle comes from the 180 degree sum. The divisor angle is the one treated as
        ' opposite the given side. Example: side 2, angles 90 and 45 give a third angle of 45 and
        ' an area of 4*sin45*sin90/(2*sin45) = 2.
        Dim angleC As Double = 180 - (oppositeAngle + adjacentAngle)

        'requires a little more math first
        Dim area As Double = ((adjacentSide * adjacentSide) * TrigHelper.GetSine(angleC) _
                              * TrigHelper.GetSine(oppositeAngle)) _
                              / (2 * TrigHelper.GetSine(adjacentAngle))

        Return DecimalHelper.RoundedDefaultValue(area)
    End Function

    Private Function GetTriangleArea_SSS(ByVal sideA As Double, _
                                         ByVal sideB As Double, _
                                         ByVal sideC As Double) As Double
        ' Heron's formula, with p the semi-perimeter. For 3, 4, 5, p = 6 and the area is
        ' sqrt(6*3*2*1) = 6. Sides that break the triangle inequality make the product negative,
        ' and Math.Sqrt then returns NaN.
        Dim p As Double = (sideA + sideB + sideC) / 2
        Dim area = System.Math.Sqrt(p * (p - sideA) * (p - sideB) * (p - sideC))

        Return DecimalHelper.RoundedDefaultValue(area)
    End Function
#End Region

End Class
End Namespace
