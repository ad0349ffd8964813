' Unit tests for the side and angle calculations in Trigonometry.CosineTheorem, each checking one
' method against a fixed expected value. Both values are rounded to four decimal places before
' comparison, so floating-point noise beyond the fourth place cannot fail a test.
Imports NUnit.Framework
Imports TrigMath
<TestFixture()> _
Public Class CosineTest
    <Test()> _
    Public Sub Return_Degrees_for_Angle_A_Given_Three_Sides()
        Dim expected, actual As Double
        expected = Math.Round(53.1301, 4)
        ' The arguments (4, 5, 3) are the same for all three angle tests, and each expects
        ' 53.1301.
        actual = Math.Round(Trigonometry.CosineTheorem.CalcDegrees_A(4, 5, 3), 4)
        Assert.AreEqual(expected, actual)
    End Sub
    <Test()> _
    Public Sub Return_Degrees_for_Angle_B_Given_Three_Sides()
        Dim expected, actual As Double
        expected = Math.Round(53.1301, 4)
        actual = Math.Round(Trigonometry.CosineTheorem.CalDegrees_B(4, 5, 3), 4)
        Assert.AreEqual(expected, actual)
    End Sub
    <Test()> _
    Public Sub Return_Degrees_for_Angle_C_Given_Three_Sides()
        Dim expected, actual As Double
        expected = Math.Round(53.1301, 4)
        actual = Math.Round(Trigonometry.CosineTheorem.CalcDegrees_C(4, 5, 3), 4)
        Assert.AreEqual(expected, actual)
    End Sub

    <Test()> _
    Public Sub Return_Length_Of_Side_A_Given_Side_Angle_Side()
        Dim expected, actual As Double
        expected = Math.Round(5, 4)
        ' The expected 5 equals sqrt(4² + 3² − 2·4·3·cos 90°) = sqrt(25) = 5.
        actual = Math.Round(Trigonometry.CosineTheorem.CalcLngthSide_A(4, 90, 3), 4)
        Assert.AreEqual(expected, actual)
    End Sub
    <Test()> _
    Public Sub Return_Length_Of_Side_B_Give_Side_Angle_Side()
        Dim expected, actual As Double
        expected = Math.Round(4.56426, 4)
        ' sqrt(16 + 9 − 24·cos 80°) ≈ sqrt(20.832) ≈ 4.5643, which matches the expected value.
        actual = Math.Round(Trigonometry.CosineTheorem.CalcLngthSide_B(4, 80, 3), 4)
        Assert.AreEqual(expected, actual)
    End Sub
    <Test()> _
    Public Sub Return_Length_Of_Side_C_Give_Side_Angle_Side()
        Dim expected, actual As Double
        expected = Math.Round(6.245, 4)
        ' sqrt(25 + 49 − 70·cos 60°) = sqrt(39) ≈ 6.2450.
        actual = Math.Round(Trigonometry.CosineTheorem.CalcLngthSide_C(5, 60, 7), 4)
        Assert.AreEqual(expected, actual)
    End Sub

End Class
