' Checks that Triangle.ToString lists the three sides and then the three angles, each one labelled
' and separated by a comma and a space.
Imports NUnit.Framework
Imports TrigLibrary.TriangleTrig

Namespace UnitTests
    <TestFixture>
    Public Class TriangleTest

        <Test>
        Public Sub Override_ToString_Method_To_Return_All_Properties_Of_Triangle()

            'Arrange
            Dim equilateralTriangle As ITriangle = New TrigLibrary.TriangleTrig.Triangle(4, 4, 4, 60, 60, 60)

            'Act
            Dim actual = equilateralTriangle.ToString()

            ' Whole-number Double values are expected to appear without a decimal part.
            Dim expected = "side A: 4, side B: 4, side C: 4, angle A: 60, angle B: 60, angle C: 60"

            'Assert
            Assert.AreEqual(expected, actual)
        End Sub
    End Class
End Namespace
