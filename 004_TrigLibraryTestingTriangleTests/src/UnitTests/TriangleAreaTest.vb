' Checks TriangleArea's results for three kinds of known values, reading each result from the
' SolvingTriangleArea event rather than from a return value. Every test attaches
' TrianglePropertiesEventHandler before calling SolveArea; the handler copies the event's Answer
' into _answer, and the assertion then reads that field. A result is only seen if the event fires
' during SolveArea.
Imports NUnit.Framework
Imports TrigLibrary.TriangleTrig
Imports TrigLibrary.TriangleTrig.Interfaces
Imports TrigLibrary

Namespace UnitTests
    <TestFixture>
    Public Class TriangleAreaTest

        Private _answer As Double

        <Test>
        Public Sub Return_Area_Of_Triangle_Give_two_adjacent_sides_and_opposite_angle()

            ' Half of 5 × 12 × sin 62° is about 26.488428, which rounds to 26.4884 at four places.
            Dim expected As Double = Math.Round(26.48843, 4, MidpointRounding.AwayFromZero)
            Dim knownValues As Double() = New Double(2) {5, 62, 12}

            Dim triangleArea As ITriangleArea = New TriangleArea()
            AddHandler triangleArea.SolvingTriangleArea, AddressOf TrianglePropertiesEventHandler
            triangleArea.SolveArea(Theorem.SideAngleSide, knownValues)

            Assert.AreEqual(expected, _answer)
        End Sub

        <Test>
        Public Sub Return_Area_Of_Triangle_Given_side_angle_angle()

            ' Matches 14² · sin 77° · sin 71° / (2 · sin 32°) ≈ 170.3768, where the third angle is
            ' 180 − 77 − 32 = 71.
            Dim expected As Double = DecimalHelper.RoundedDefaultValue(170.37676)
            Dim knownValues As Double() = New Double(2) {14, 77, 32}

            Dim triangleArea As ITriangleArea = New TriangleArea()
            AddHandler triangleArea.SolvingTriangleArea, AddressOf TrianglePropertiesEventHandler
            triangleArea.SolveArea(Theorem.SideAngleAngle, knownValues)

            Dim answer = _answer

            Assert.AreEqual(expected, answer)
        End Sub
        <Test>
        Public Sub Return_Area_using_all_three_sides_of_triangle()

            ' By Heron's formula, the half-perimeter is 17 and the area is √(17 · 10 · 2 · 5) =
            ' √1700 ≈ 41.2310562561.
            Dim expected As Double = DecimalHelper.RoundedDefaultValue(41.2310562561)
            Dim knownValues As Double() = New Double(2) {7, 15, 12}

            Dim triangle = New TriangleArea()
            AddHandler triangle.SolvingTriangleArea, AddressOf TrianglePropertiesEventHandler
            triangle.SolveArea(Theorem.SideSideSide, knownValues)

            Dim answer = _answer

            Assert.AreEqual(expected, answer)
        End Sub

        Public Sub TrianglePropertiesEventHandler(sender As Object, e As TrianglePropertyEventArgs)
            _answer = e.Answer
        End Sub
    End Class
End Namespace
