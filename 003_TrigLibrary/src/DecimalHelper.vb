''' <summary>
''' Rounds triangle measurements, with midpoint values rounded away from zero, so 2.5 at zero places
''' becomes 3 rather than 2. RoundTriangleNearest rounds all three sides and all three angles to
''' decPlace digits and builds a new ITriangle from them through TriangleFactory.
''' RoundedDefaultValue rounds one number to four places, turning 1.23456 into 1.2346. Math.Round
''' throws ArgumentOutOfRangeException when decPlace is outside 0 to 15.
''' </summary>
Public NotInheritable Class DecimalHelper
    Public Shared Function RoundTriangleNearest(ByVal triangle As TriangleTrig.Triangle, ByVal decPlace As Integer) As TriangleTrig.ITriangle
        Dim rSideA As Double = System.Math.Round(triangle.Side_A, decPlace, MidpointRounding.AwayFromZero)
        Dim rSideB As Double = System.Math.Round(triangle.Side_B, decPlace, MidpointRounding.AwayFromZero)
        Dim rSideC As Double = System.Math.Round(triangle.Side_C, decPlace, MidpointRounding.AwayFromZero)
        Dim rAngleA As Double = Math.Round(triangle.Angle_A, decPlace, MidpointRounding.AwayFromZero)
        Dim rAngleB As Double = Math.Round(triangle.Angle_B, decPlace, MidpointRounding.AwayFromZero)
        Dim rAngleC As Double = Math.Round(triangle.Angle_C, decPlace, MidpointRounding.AwayFromZero)
        Dim newTriangle As TriangleTrig.ITriangle = TriangleTrig.TriangleFactory.CreateTriangle(rSideA, rSideB, rSideC, rAngleA, rAngleB, rAngleC)
        Return newTriangle
    End Function
    Public Shared Function RoundedDefaultValue(ByVal number As Double) As Double
        Return Math.Round(number, 4, MidpointRounding.AwayFromZero)
    End Function
End Class
