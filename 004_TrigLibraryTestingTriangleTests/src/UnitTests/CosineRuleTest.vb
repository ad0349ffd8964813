' Exercises CosineRule in two ways: by calling the ICosineLaw solve methods directly, and by
' calling ISolutionHelper.SolveShape and capturing the solution raised in its SolvingShape event.
' Each case expects exactly one Triangle whose sides and angles in degrees are written to a fixed
' precision, so Triangle equality has to match that precision.
Imports NUnit.Framework
Imports TrigLibrary.TriangleTrig
Imports TrigLibrary.TriangleTrig.Interfaces

Namespace UnitTests
<TestFixture()>
Public Class CosineRuleTest
    Private _cosineLaw As ICosineLaw
    ''' <summary>
    ''' Both CosineRule objects are built from this one Solution, so anything it holds is shared by
    ''' every test.
    ''' </summary>
    Private _solution As ISolution(Of ITriangle)
    Private _cosineSolutionHelper As ISolutionHelper
    ''' <summary>
    ''' Set only by SolutionEventHandler; if the event never fires it stays Nothing and the event
    ''' tests fail on a null reference.
    ''' </summary>
    Private _eventSolution As ISolution(Of ITriangle)

    ''' <summary>
    ''' TestFixtureSetUp runs once for the whole fixture, so the same CosineRule instances serve
    ''' every test.
    ''' </summary>
    <TestFixtureSetUp()>
    Public Sub Initialize()
        _solution = New Solution()
        _cosineLaw = New CosineRule(_solution)
        _cosineSolutionHelper = New CosineRule(_solution)
    End Sub

    <Test()>
    Public Sub Fire_solving_solution_event_for_side_angle_side()
        'Arrange
        Dim expectedSolution As New Solution()
        expectedSolution.Attach(New Triangle(5.56776, 5, 6, 60, 51.0517, 68.9483))
        ' Values are read as side, angle, side, and CAB gives c=6, A=60, b=5; then a² = 25 + 36 −
        ' 2·5·6·0.5 = 31, so a = √31 ≈ 5.56776.
        Dim knownValues() As Double = {6, 60, 5}
        'Act
        AddHandler _cosineSolutionHelper.SolvingShape, AddressOf SolutionEventHandler
        _cosineSolutionHelper.SolveShape(Theorem.SideAngleSide, RequestParameters.CAB, knownValues)
        'Assert
        Assert.AreEqual(expectedSolution.Items, _eventSolution.Items)
        Assert.That(_eventSolution.Items.Count, [Is].EqualTo(1))
    End Sub

    <Test()>
    Public Sub Fire_solving_solution_event_for_side_side_side()
        'Arrange
        Dim expectedSolution As New Solution()
        expectedSolution.Attach(New Triangle(4, 5, 6, 41.4096, 55.7711, 82.8193))
        Dim knownValues() As Double = {4, 5, 6}
        'Act
        AddHandler _cosineSolutionHelper.SolvingShape, AddressOf SolutionEventHandler
        _cosineSolutionHelper.SolveShape(Theorem.SideSideSide, RequestParameters.ABC, knownValues)
        'Assert
        Assert.AreEqual(expectedSolution.Items, _eventSolution.Items)
        Assert.That(_eventSolution.Items.Count, [Is].EqualTo(1))
    End Sub

    Private Sub SolutionEventHandler(sender As Object, e As SolutionEventArgs)
        _eventSolution = e.Solution
    End Sub

    <Test()>
    Public Sub Return_One_Solution_For_SSS_AngleA()
        'Arrange
        Dim expectedSolution As New Solution()
        ' For sides 4, 5, 6: cos A = (25 + 36 − 16) / (2·5·6) = 0.75, so A ≈ 41.4096°, and cos B =
        ' 27/48 gives B ≈ 55.7711°.
        expectedSolution.Attach(New Triangle(4, 5, 6, 41.4096, 55.7711, 82.8193))
        Dim solution As ISolution(Of ITriangle)
        'Act
        solution = _cosineLaw.SolveTriangle_SSS(4, 5, 6)
        'Assert
        Assert.AreEqual(expectedSolution.Items, solution.Items)
        Assert.That(solution.Items.Count, [Is].EqualTo(1))
    End Sub


    <Test()>
    Public Sub Return_One_Solution_For_SSS_AngleB()
        'Arrange
        Dim expectedSolution As New Solution()
        expectedSolution.Attach(New Triangle(4, 5, 6, 41.4096, 55.7711, 82.8193))
        Dim solution As ISolution(Of ITriangle)
        'Act
        solution = _cosineLaw.SolveTriangle_SSS(4, 5, 6)
        'Assert
        Assert.AreEqual(expectedSolution.Items, solution.Items)
        Assert.That(solution.Items.Count, [Is].EqualTo(1))
    End Sub

    <Test()>
    Sub Return_One_Solution_For_SSS_AngleC()
        'Arrange
        Dim expectedSolution As New Solution()
        expectedSolution.Attach(New Triangle(4, 5, 6, 41.4096, 55.7711, 82.8193))
        Dim solution As ISolution(Of ITriangle)
        'Act
        solution = _cosineLaw.SolveTriangle_SSS(4, 5, 6)
        'Assert
        Assert.AreEqual(expectedSolution.Items, solution.Items)
        Assert.That(solution.Items.Count, [Is].EqualTo(1))
    End Sub

    <Test()>
    Sub Return_One_Solution_For_SAS_Given_CAB()
        'Arrange
        Dim expectedSolution As New Solution()
        expectedSolution.Attach(New Triangle(5.56776, 5, 6, 60, 51.0517, 68.9483))
        Dim solution As ISolution(Of ITriangle)
        'Act
        solution = _cosineLaw.SolveTriangle_SAS(6, 60, 5, RequestParameters.CAB)
        'Assert
        Assert.AreEqual(expectedSolution.Items, solution.Items)
        Assert.That(solution.Items.Count, [Is].EqualTo(1))
    End Sub

    <Test()>
    Sub Return_One_Solution_For_SAS_Given_ABC()
        'Arrange
        Dim expectedSolution As New Solution()
        ' ABC puts the same values in as a=6, B=60, c=5, so the computed side √31 ≈ 5.56776
        ' becomes b.
        expectedSolution.Attach(New Triangle(6, 5.56776, 5, 68.9483, 60, 51.0517))
        Dim solution As ISolution(Of ITriangle)
        'Act
        solution = _cosineLaw.SolveTriangle_SAS(6, 60, 5, RequestParameters.ABC)
        'Assert
        Assert.AreEqual(expectedSolution.Items, solution.Items)
        Assert.That(solution.Items.Count, [Is].EqualTo(1))
    End Sub

    <Test()>
    Sub Return_One_Solution_For_SAS_Given_BCA()
        'Arrange
        Dim expectedSolution As New Solution()
        ' BCA gives b=6, C=60, a=5, so the computed side √31 lands in c.
        expectedSolution.Attach(New Triangle(5, 6, 5.56776, 51.0517, 68.9483, 60))
        Dim solution As ISolution(Of ITriangle)
        'Act
        solution = _cosineLaw.SolveTriangle_SAS(6, 60, 5, RequestParameters.BCA)
        'Assert
        Assert.AreEqual(expectedSolution.Items, solution.Items)
        Assert.That(solution.Items.Count, [Is].EqualTo(1))
    End Sub

End Class
End Namespace
