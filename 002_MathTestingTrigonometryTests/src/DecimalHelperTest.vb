' Tests DecimalHelper.RoundTriangleNearest by rounding a Triangle's six values to a given number
' of decimal places and comparing the result with a hand-built expected Triangle.
Imports NUnit.Framework
Imports TrigMath
<TestFixture()> _
Public Class DecimalHelperTest
    <Test()> _
   Public Sub Return_Triangle_Rounded_To_Whole_Numbers()
        Dim expected As New Trigonometry.Triangle(22, 13, 25, 60, 30, 90)
        ' At zero places, the expected 13 requires 12.5 to round up, away from zero, and 21.6506
        ' to become 22.
        Dim toRound As New Trigonometry.Triangle(21.6506, 12.5, 25, 60, 30, 90)
        Dim result As Trigonometry.Triangle
        result = Trigonometry.DecimalHelper.RoundTriangleNearest(toRound, 0)
        Assert.AreEqual(expected, result)
    End Sub

    <Test()> _
    Public Sub Return_Triangle_Rouned_To_One_Decimal()
        Dim expected As New Trigonometry.Triangle(3.1, 6.2, 5, 30.1, 90.8, 59.1)
        ' Only 6.18 changes, to 6.2. The other values already have one decimal.
        Dim toRound As New Trigonometry.Triangle(3.1, 6.18, 5, 30.1, 90.8, 59.1)
        Dim result As Trigonometry.Triangle
        result = Trigonometry.DecimalHelper.RoundTriangleNearest(toRound, 1)
        Assert.AreEqual(expected, result)
    End Sub
End Class
