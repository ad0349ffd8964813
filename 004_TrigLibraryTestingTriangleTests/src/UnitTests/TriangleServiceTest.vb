' Checks that TriangleService.SolveTriangle picks its path from the request's MathRule and
' Theorem, and reports results through events. SolvingTriangle carries a solution of triangles for
' the sine and cosine rules, and SolvingTriangleArea carries a number for the area rule. Each test
' builds an IRequest substitute, attaches the matching handler before SolveTriangle, and asserts
' on the field that handler fills. The two handlers write separate fields, _eventSolution and
' _answer, so a test must read the field its own event sets.
Imports NUnit.Framework
Imports NSubstitute
Imports TrigLibrary.TriangleTrig
Imports TrigLibrary.TriangleTrig.Interfaces
Imports TrigLibrary

Namespace UnitTests
    <TestFixture>
    Public Class TriangleServiceTest

        Private _eventSolution As ISolution(Of ITriangle)
        Private _answer As Double

        <Test>
        Public Sub Return_ISolutionHelper_of_SineRule_Object()

            'Arrange
            Dim expected = New Solution()
            ' This is the ambiguous side-side-angle case: sin A = 16 · sin 30° / 10 = 0.8 gives A
            ' = 53.1301° or 126.8699°, so C = 96.8699° or 23.1301° and c = 20 · sin C = 19.8564 or
            ' 7.8564.
            expected.Attach(New Triangle(16, 10, 19.8564, 53.1301, 30, 96.8699))
            expected.Attach(New Triangle(16, 10, 7.85641, 126.8699, 30, 23.1301))

            Dim triangleRequest As IRequest = Substitute.For(Of IRequest)()
            ' Each Returns call makes the substitute's property give that value whenever
            ' SolveTriangle reads it.
            triangleRequest.MathRule.Returns(MathRule.Sine)
            triangleRequest.Theorem.Returns(Theorem.SideSideAngle)
            Dim knownValues As Double() = New Double(2) {10, 16, 30}
            triangleRequest.KnownValues.Returns(knownValues)
            triangleRequest.TriangleProperties.Returns(RequestParameters.BAB)

            Dim triangleService As ITriangleService = New TriangleService()
            AddHandler triangleService.SolvingTriangle, AddressOf SolutionEventHandler

            'Act
            triangleService.SolveTriangle(triangleRequest)

            'Assert
            Assert.AreEqual(expected.Items, _eventSolution.Items)
            ' Two triangles are expected because side 16 is longer than 10, which in turn is
            ' longer than 16 · sin 30° = 8.
            Assert.That(_eventSolution.Items.Count(), [Is].EqualTo(2))
        End Sub

        <Test>
        Public Sub Return_ISolutionHelper_of_CosineRule()

            'Arrange
            Dim expected = New Solution()
            ' By the law of cosines, with the 60° angle between sides 5 and 6, a² = 25 + 36 − 60 ·
            ' cos 60° = 31, so a ≈ 5.56776.
            expected.Attach(New Triangle(5.56776, 5, 6, 60.0, 51.0517, 68.9483))

            Dim triangleRequest As IRequest = Substitute.For(Of IRequest)()
            triangleRequest.MathRule.Returns(MathRule.Cosine)
            triangleRequest.Theorem.Returns(Theorem.SideAngleSide)
            Dim knownValues As Double() = New Double(2) {6, 60, 5}
            triangleRequest.KnownValues.Returns(knownValues)
            triangleRequest.TriangleProperties.Returns(RequestParameters.CAC)

            Dim triangleService As ITriangleService = New TriangleService()
            AddHandler triangleService.SolvingTriangle, AddressOf SolutionEventHandler

            'Act
            triangleService.SolveTriangle(triangleRequest)

            'Assert
            Assert.AreEqual(expected.Items, _eventSolution.Items)
            Assert.That(_eventSolution.Items.Count(), [Is].EqualTo(1))
        End Sub

        <Test>
        Public Sub Raise_event_and_return_the_area_of_triangle()

            'Arrange
            Dim expected As Double = Math.Round(26.48843, 4, MidpointRounding.AwayFromZero)

            Dim triangleRequest As IRequest = Substitute.For(Of IRequest)()
            triangleRequest.MathRule.Returns(MathRule.Area)
            triangleRequest.Theorem.Returns(Theorem.SideAngleSide)
            ' This is the same side-angle-side data as in TriangleAreaTest with the two sides
            ' swapped, so the expected area of 26.4884 is unchanged.
            Dim knownValues As Double() = New Double(2) {12, 62, 5}
            triangleRequest.KnownValues.Returns(knownValues)
            triangleRequest.TriangleProperties.Returns(RequestParameters.CAC)

            Dim triangleService As ITriangleService = New TriangleService()
            AddHandler triangleService.SolvingTriangleArea, AddressOf SolvingTriangleAreaEventHandler

            'Act
            triangleService.SolveTriangle(triangleRequest)

            Dim answer = _answer

            'Assert
            Assert.AreEqual(expected, answer)
        End Sub

        Private Sub SolutionEventHandler(sender As Object, e As SolutionEventArgs)
            _eventSolution = e.Solution
        End Sub

        Private Sub SolvingTriangleAreaEventHandler(sender As Object, e As TrianglePropertyEventArgs)
            _answer = e.Answer
        End Sub
    End Class
End Namespace
