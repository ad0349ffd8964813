' Checks that DecimalHelper.RoundTriangleNearest rounds all six sides and angles of a Triangle to
' the requested number of decimals, comparing against a Triangle built from values that are
' already rounded.
Imports NUnit.Framework
Imports TrigLibrary
Imports TrigLibrary.TriangleTrig

Namespace UnitTests
<TestFixture()>
Public Class DecimalHelperTest

    <Test()>
    Public Sub Return_Triangle_Rounded_To_Whole_Numbers()
        'Arrange
        Dim expected As New Triangle(22, 13, 25, 60, 30, 90)
        ' At zero decimals, 21.6506 must become 22 and 12.5 must become 13, so this test needs
        ' midpoint values rounded away from zero.
        Dim triangleToRound As New Triangle(21.6506, 12.5, 25, 60, 30, 90)

        'Act
        Dim roundedTriangle As ITriangle = DecimalHelper.RoundTriangleNearest(triangleToRound, 0)

        'Assert
        Assert.AreEqual(expected, roundedTriangle)
    End Sub

    <Test()>
    Public Sub Return_Triangle_Rounded_To_One_Decimal()
        'Arrange
        Dim expected As New Triangle(3.1, 6.2, 5, 30.1, 90.8, 59.1)
        Dim triangleToRound As New Triangle(3.1, 6.18, 5, 30.1, 90.8, 59.1)
        'Act
        Dim roundedTriangle As ITriangle = DecimalHelper.RoundTriangleNearest(triangleToRound, 1)
        'Assert
        Assert.AreEqual(expected, roundedTriangle)
    End Sub

    <Test()>
    Public Sub Return_Triangle_Round_To_Nearest_Integer()
        'Arrange
        Dim expected As New Triangle(3, 6, 5, 30, 91, 59)
        ' Same input as the one-decimal case: at zero decimals 6.18 becomes 6 and 90.8 becomes 91.
        Dim triangleToRound As New Triangle(3.1, 6.18, 5, 30.1, 90.8, 59.1)
        'Act
        Dim roundedTriangle As ITriangle = DecimalHelper.RoundTriangleNearest(triangleToRound, 0)
        'Assert
        Assert.AreEqual(expected, roundedTriangle)
    End Sub

End Class
End Namespace
