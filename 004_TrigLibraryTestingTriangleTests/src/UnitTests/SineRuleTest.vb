' Checks the sine-rule solver for the side-side-angle and side-angle-angle cases by building the
' expected triangles by hand and comparing them, in order, with what the solver returns. As the
' numbers bear out, each Triangle lists sides a, b, c and then their opposite angles A, B, C: for
' example 10/sin 30 = 16/sin 53.1301 = 20. Two tests use the event path, where a substituted
' request feeds SolveShape and SolutionEventHandler copies the raised Solution into _eventSolution
' for the asserts. The other tests call SolveTriangle_SSA or SolveTriangle_SAA directly. In a code
' such as BAB, the first argument is the side opposite the outer-letter angle and the third
' argument is that angle. The middle letter names the second side (SSA) or the second angle (SAA),
' which is passed as the second argument.
Imports NUnit.Framework
Imports TrigLibrary.TriangleTrig
Imports TrigLibrary.TriangleTrig.Interfaces
Imports NSubstitute

Namespace UnitTests

<TestFixture>
Public Class SineRuleTest

    Private _solution As ISolution(Of ITriangle)
    Private _sineLaw As ISineLaw
    Private _solutionHelper As ISolutionHelper

    ''' <summary>
    ''' TestFixtureSetUp runs once per fixture, so these two distinct SineRule objects and the
    ''' Solution they share live across every test and are never reset between them.
    ''' </summary>
    <TestFixtureSetUp()>
    Public Sub Initialize()
        _solution = New Solution
        _sineLaw = New SineRule(_solution)
        _solutionHelper = New SineRule(_solution)
    End Sub


    <Test()>
    Public Sub Fire_Theorem_Side_Side_Angle_Event_And_Return_Solution_Args()
        ' Worked ambiguous case: b=10 faces B=30 and a=16, so sin A = 16·0.5/10 = 0.8. That gives
        ' A = 53.1301 or 126.8699, then C = 96.8699 or 23.1301, and c = 20·sin C ≈ 19.8564 or
        ' 7.85641.
        Dim solution As New Solution
        solution.Attach(New Triangle(16, 10, 19.8564, 53.1301, 30, 96.8699))
        solution.Attach(New Triangle(16, 10, 7.85641, 126.8699, 30, 23.1301))

        ' The order matches the SolveTriangle_SSA arguments: the side opposite the angle, then the
        ' other side, then the angle.
        Dim v(2) As Double
        v(0) = 10
        v(1) = 16
        v(2) = 30
        ' The substitute only hands back the values configured below, and the test passes those
        ' values to SolveShape rather than passing the request itself.
        Dim request = Substitute.For(Of Interfaces.IRequest)()

        request.Theorem.Returns(Theorem.SideSideAngle)
        request.TriangleProperties.Returns(RequestParameters.BAB)
        request.KnownValues.Returns(v)

        ' Because _solutionHelper outlives each test, every AddHandler adds one more subscription.
        ' Each subscription only stores e.Solution, so repeated calls just overwrite the same
        ' field.
        AddHandler _solutionHelper.SolvingShape, AddressOf SolutionEventHandler
        _solutionHelper.SolveShape(request.Theorem, request.TriangleProperties, request.KnownValues)
        ' The asserts read _eventSolution straight after SolveShape, so they rely on SolvingShape
        ' being raised before it returns. The items are compared in order, so the acute-A triangle
        ' must come first.
        Assert.AreEqual(solution.Items, _eventSolution.Items)
        Assert.That(_eventSolution.Items.Count(), [Is].EqualTo(2))


    End Sub

    <Test()>
    Public Sub Fire_Theorem_Side_Angle_Angle_Event_And_Return_Solution_Args()
        Dim solution As New Solution
        solution.Attach(New Triangle(4.9997, 6, 10.4494, 16.559, 20, 143.441))


        Dim request = Substitute.For(Of Interfaces.IRequest)()

        request.Theorem.Returns(Theorem.SideAngleAngle)
        ' The order matches the SolveTriangle_SAA arguments: side b, then angle A, then angle B,
        ' which is opposite b.
        Dim v(2) As Double
        v(0) = 6
        v(1) = 16.559
        v(2) = 20
        request.KnownValues.Returns(v)
        request.TriangleProperties.Returns(RequestParameters.BAB)

        AddHandler _solutionHelper.SolvingShape, AddressOf SolutionEventHandler
        _solutionHelper.SolveShape(request.Theorem, request.TriangleProperties, request.KnownValues)
        Assert.AreEqual(solution.Items, _eventSolution.Items)
        Assert.That(_eventSolution.Items.Count(), [Is].EqualTo(1))


    End Sub

    ''' <summary>
    ''' Holds whatever the last SolvingShape raise stored. Since the fixture is not reset, it can
    ''' still carry a value from an earlier test.
    ''' </summary>
    Private _eventSolution As ISolution(Of ITriangle)

    Private Sub SolutionEventHandler(sender As Object, e As SolutionEventArgs)
        _eventSolution = e.Solution
    End Sub


    <Test()>
    Public Sub Return_No_Solution_for_the_Given_adjacentSide_oppositeSide_knownAngle()
        ' If SolveTriangle_SSA throws nothing, message stays empty and the assert below fails.
        Dim message = ""
        Try
            ' Worked rejection: sin of the unknown angle = 20·sin 57/15 ≈ 1.118. That exceeds 1,
            ' so no triangle exists.
            _sineLaw.SolveTriangle_SSA(15, 20, 57, RequestParameters.None)
        Catch ex As Exception
            message = ex.Message
        End Try

        Assert.AreEqual("There is no triangle for these values.", message)

    End Sub

    <Test()>
    Public Sub Return_One_Solution_For_SSA_Given_User_Parameters_Of_BAB()

        Dim solution As New Solution
        ' Worked single case: b=87.2 faces B=114.2, so sin A = 12.1·0.9121/87.2 ≈ 0.1266 and A ≈
        ' 7.27126. The obtuse alternative, 172.73, plus 114.2 exceeds 180, leaving one triangle.
        solution.Attach(New Triangle(12.1, 87.2, 81.5387, 7.27126, 114.2, 58.5287))

        Dim newSolution = _sineLaw.SolveTriangle_SSA(87.2, 12.1, 114.2, RequestParameters.BAB)
        Assert.AreEqual(solution.Items, newSolution.Items)
        Assert.That(newSolution.Items.Count(), [Is].EqualTo(1))

    End Sub

    <Test()>
    Public Sub Return_One_Solution_For_SSA_Given_User_Parameters_Of_CAC()

        Dim solution As New Solution
        solution.Attach(New Triangle(12.1, 81.5387, 87.2, 7.27126, 58.5287, 114.2))

        ' Same numbers as the BAB test, relabelled: the 87.2 side is now c, facing C=114.2, and
        ' the other side is a.
        Dim newSolution = _sineLaw.SolveTriangle_SSA(87.2, 12.1, 114.2, RequestParameters.CAC)
        Assert.AreEqual(solution.Items, newSolution.Items)
        Assert.That(newSolution.Items.Count(), [Is].EqualTo(1))

    End Sub

    <Test()>
    Public Sub Return_One_Solution_For_SSA_Given_User_Parameters_Of_CBC()

        Dim solution As New Solution
        solution.Attach(New Triangle(81.5387, 12.1, 87.2, 58.5287, 7.27126, 114.2))

        Dim newSolution = _sineLaw.SolveTriangle_SSA(87.2, 12.1, 114.2, RequestParameters.CBC)
        Assert.AreEqual(solution.Items, newSolution.Items)
        Assert.That(newSolution.Items.Count(), [Is].EqualTo(1))

    End Sub

    <Test()>
    Public Sub Return_One_Solution_For_SSA_Given_User_Parameters_ABA()

        Dim solution As New Solution
        solution.Attach(New Triangle(81.5387, 12.1, 87.2, 58.5287, 7.27126, 114.2))

        ' The inputs come from the CBC answer (a=81.5387 facing A=58.5287, b=12.1), so the same
        ' triangle must be returned.
        Dim newSolution = _sineLaw.SolveTriangle_SSA(81.5387, 12.1, 58.5287, RequestParameters.ABA)

        Assert.AreEqual(solution.Items, newSolution.Items)
        Assert.That(newSolution.Items.Count(), [Is].EqualTo(1))
    End Sub

    <Test()>
    Public Sub Return_One_Solution_For_SSA_Given_User_Parameters_ACA()

        Dim solution As New Solution
        solution.Attach(New Triangle(24.42, 30.0539, 16.92, 54.32, 91.4294, 34.2506))

        ' The side opposite the known angle (24.42) is longer than the other side (16.92). An
        ' obtuse C would therefore push the angle sum past 180, so only one triangle fits.
        Dim newSolution = _sineLaw.SolveTriangle_SSA(24.42, 16.92, 54.32, RequestParameters.ACA)
        Assert.AreEqual(solution.Items, newSolution.Items)
        Assert.That(newSolution.Items.Count(), [Is].EqualTo(1))
    End Sub

    <Test()>
    Public Sub Return_One_Solution_For_SSA_Given_User_Parameters_BCB()

        Dim solution As New Solution
        solution.Attach(New Triangle(5.6304, 6, 3, 68.3214, 82, 29.6786))

        ' Likewise b=6 is longer than c=3, so only the acute C ≈ 29.6786 fits.
        Dim newSolution = _sineLaw.SolveTriangle_SSA(6, 3, 82, RequestParameters.BCB)
        Assert.AreEqual(solution.Items, newSolution.Items)
        Assert.That(newSolution.Items.Count(), [Is].EqualTo(1))
    End Sub

    <Test()>
    Public Sub Return_Two_Solutions_For_SSA_Given_User_Parameters_BAB()

        Dim solution As New Solution
        solution.Attach(New Triangle(16, 10, 19.8564, 53.1301, 30, 96.8699))
        solution.Attach(New Triangle(16, 10, 7.85641, 126.8699, 30, 23.1301))

        ' The side opposite the angle (10) is shorter than the other side (16) and longer than
        ' 16·sin 30 = 8, which yields both triangles.
        Dim newSolution = _sineLaw.SolveTriangle_SSA(10, 16, 30, RequestParameters.BAB)
        Assert.AreEqual(solution.Items, newSolution.Items)
        Assert.That(newSolution.Items.Count(), [Is].EqualTo(2))


    End Sub

    <Test()>
    Public Sub Return_Two_Solutions_For_SSA_Given_User_Parameters_CAC()

        Dim solution As New Solution
        ' Same two triangles as the BAB test, with the 10 side moved to c facing C=30 and the 16
        ' side to a.
        solution.Attach(New Triangle(16, 19.85641, 10, 53.1301, 96.8699, 30))
        solution.Attach(New Triangle(16, 7.85641, 10, 126.8699, 23.1301, 30))

        Dim newSolution = _sineLaw.SolveTriangle_SSA(10, 16, 30, RequestParameters.CAC)
        Assert.AreEqual(solution.Items, newSolution.Items)
        Assert.That(newSolution.Items.Count(), [Is].EqualTo(2))

    End Sub

    <Test()>
    Public Sub Return_Two_Solutions_For_SSA_Given_User_Parameters_ABA()

        Dim solution As New Solution
        solution.Attach(New Triangle(2.84, 3.5, 4.61736, 37.9, 49.20408, 92.8959))
        solution.Attach(New Triangle(2.84, 3.5, 0.906233, 37.9, 130.7959, 11.3041))

        ' Worked: sin B = 3.5·sin 37.9/2.84 ≈ 0.757, so B = 49.20408 or 130.7959. That gives C =
        ' 92.8959 or 11.3041.
        Dim newSolution = _sineLaw.SolveTriangle_SSA(2.84, 3.5, 37.9, RequestParameters.ABA)
        Assert.AreEqual(solution.Items, newSolution.Items)
        Assert.That(newSolution.Items.Count(), [Is].EqualTo(2))
    End Sub

    <Test()>
    Public Sub Return_Two_solutions_For_SSA_Given_User_Parameters_CBC()

        Dim solution As New Solution
        solution.Attach(New Triangle(19.85641, 16, 10, 96.8699, 53.1301, 30))
        solution.Attach(New Triangle(7.85641, 16, 10, 23.1301, 126.8699, 30))

        Dim newSolution = _sineLaw.SolveTriangle_SSA(10, 16, 30, RequestParameters.CBC)
        Assert.AreEqual(solution.Items, newSolution.Items)
        Assert.That(newSolution.Items.Count(), [Is].EqualTo(2))

    End Sub

    <Test()>
    Public Sub Return_Two_solutions_For_SSA_Given_User_Parameters_ACA()

        Dim solution As New Solution
        solution.Attach(New Triangle(10, 19.85641, 16, 30, 96.8699, 53.1301))
        solution.Attach(New Triangle(10, 7.85641, 16, 30, 23.1301, 126.8699))

        Dim newSolution = _sineLaw.SolveTriangle_SSA(10, 16, 30, RequestParameters.ACA)
        Assert.AreEqual(solution.Items, newSolution.Items)
        Assert.That(newSolution.Items.Count(), [Is].EqualTo(2))
    End Sub

    <Test()>
    Public Sub Return_Two_Solutions_For_SSA_Given_User_Parameters_BCB()

        Dim solution As New Solution
        solution.Attach(New Triangle(19.85641, 10, 16, 96.8699, 30, 53.1301))
        solution.Attach(New Triangle(7.85641, 10, 16, 23.1301, 30, 126.8699))

        Dim newSolution = _sineLaw.SolveTriangle_SSA(10, 16, 30, RequestParameters.BCB)
        Assert.AreEqual(solution.Items, newSolution.Items)
        Assert.That(newSolution.Items.Count(), [Is].EqualTo(2))

    End Sub

    <Test()>
    Public Sub Return_One_Solution_For_SAA_Given_BAB()

        Dim solution As New Solution
        solution.Attach(New Triangle(4.9997, 6, 10.4494, 16.559, 20, 143.441))

        ' Worked: C = 180 − 16.559 − 20 = 143.441 and 6/sin 20 ≈ 17.54. So a ≈ 17.54·sin 16.559 ≈
        ' 4.9997 and c ≈ 17.54·sin 143.441 ≈ 10.4494. Two angles fix the shape, hence exactly one
        ' triangle.
        Dim newSolution = _sineLaw.SolveTriangle_SAA(6, 16.559, 20, RequestParameters.BAB)
        Assert.AreEqual(solution.Items, newSolution.Items)
        Assert.That(newSolution.Items.Count(), [Is].EqualTo(1))


    End Sub

    <Test()>
    Public Sub Return_One_Solution_For_SAA_Given_CAC()

        Dim solution As New Solution
        solution.Attach(New Triangle(4.9997, 10.4494, 6, 16.559, 143.441, 20))

        ' Same triangle relabelled: the known side is c=6 facing C=20, with A=16.559 given.
        Dim newSolution = _sineLaw.SolveTriangle_SAA(6, 16.559, 20, RequestParameters.CAC)
        Assert.AreEqual(solution.Items, newSolution.Items)
        Assert.That(newSolution.Items.Count(), [Is].EqualTo(1))


    End Sub

    <Test()>
    Public Sub Return_One_Solution_For_SAA_Given_ABA()

        Dim solution As New Solution
        solution.Attach(New Triangle(6, 4.9997, 10.4494, 20, 16.559, 143.441))

        ' Here the known side is a=6 facing A=20, with B=16.559 given.
        Dim newSolution = _sineLaw.SolveTriangle_SAA(6, 16.559, 20, RequestParameters.ABA)
        Assert.AreEqual(solution.Items, newSolution.Items)
        Assert.That(newSolution.Items.Count(), [Is].EqualTo(1))


    End Sub

    <Test()>
    Public Sub Return_One_Solution_For_SAA_Given_CBC()

        Dim solution As New Solution
        solution.Attach(New Triangle(10.4494, 4.9997, 6, 143.441, 16.559, 20))

        ' The known side is c=6 facing C=20, with B=16.559 given, so b takes 4.9997.
        Dim newSolution = _sineLaw.SolveTriangle_SAA(6, 16.559, 20, RequestParameters.CBC)
        Assert.AreEqual(solution.Items, newSolution.Items)
        Assert.That(newSolution.Items.Count(), [Is].EqualTo(1))


    End Sub

    <Test()>
    Public Sub Return_One_Solution_For_SAA_Given_ACA()

        Dim solution As New Solution
        solution.Attach(New Triangle(6, 10.4494, 4.9997, 20, 143.441, 16.559))

        ' The known side is a=6 facing A=20, with C=16.559 given, so c takes 4.9997.
        Dim newSolution = _sineLaw.SolveTriangle_SAA(6, 16.559, 20, RequestParameters.ACA)
        Assert.AreEqual(solution.Items, newSolution.Items)
        Assert.That(newSolution.Items.Count(), [Is].EqualTo(1))


    End Sub

    <Test()>
    Public Sub Return_One_Solution_For_SAA_Given_BCB()

        Dim solution As New Solution
        solution.Attach(New Triangle(10.4494, 6, 4.9997, 143.441, 20, 16.559))

        ' The known side is b=6 facing B=20, with C=16.559 given, so c takes 4.9997.
        Dim newSolution = _sineLaw.SolveTriangle_SAA(6, 16.559, 20, RequestParameters.BCB)
        Assert.AreEqual(solution.Items, newSolution.Items)
        Assert.That(newSolution.Items.Count(), [Is].EqualTo(1))


    End Sub

End Class
End Namespace
