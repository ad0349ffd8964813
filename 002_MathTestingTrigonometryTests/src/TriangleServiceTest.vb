' Exercises the TrigMath triangle solver with NUnit. Each test builds the triangle it expects,
' calls one TriangleService solving method with three known measurements, passes both sides of the
' comparison through RoundTriangleForTest, and asserts equality. The cases cover side–side–angle
' with no solution, with one solution and with two solutions, then side–angle–angle,
' side–angle–side, side–side–side, and the area of a solved triangle. Most tests reuse two
' triangles, relabelled so each vertex takes a turn as the unknown. One has sides about 5, 6 and
' 10.44; the other has sides 10 and 16 with a third side of about 19.86 or 7.86.
Imports System.Math
Imports TrigMath.Trigonometry
Imports NUnit.Framework

''' <summary>
''' Holds no fields, so each test is independent of run order, and every comparison goes through the
''' rounding helper at the bottom of the class.
''' </summary>
<TestFixture()> _
Public Class TriangleServiceTest

    ''' <summary>
    ''' Checks that impossible side–side–angle data raises an exception whose message matches word
    ''' for word; any exception type is accepted and only its text is compared.
    ''' </summary>
    <Test()> Public Sub _
    Measurements_Creates_No_Triangle()
        ' Starts empty so that, if SolveTriangle_SSA_AngleC1 returns normally, the assertion
        ' compares the expected text against an empty string and fails.
        Dim actualMessage As String = ""
        ' Must match the solver's message exactly, including the final period.
        Dim exceptionMessage As String = "No triangle exists for these measurements."

        Try
            ' Take the roles the C1 test below implies: side a = 15 faces the given 57° angle A,
            ' and side c = 20. The law of sines then needs sin C = 20·sin 57°/15 ≈ 20·0.839/15 ≈
            ' 1.12, which is above 1, so no angle C exists. The returned array is never used; only
            ' the throw matters.
            Dim triangles() As Triangle = TriangleService.SolveTriangle_SSA_AngleC1(15, 20, 57)
        Catch ex As Exception
            actualMessage = ex.Message
        End Try
        ' Because the message is compared rather than the exception type, rewording the message in
        ' TriangleService breaks this test.
        Assert.AreEqual(exceptionMessage, actualMessage)
    End Sub

#Region "Tests of SSA-AngleA1"

    ''' <summary>
    ''' The solver returns a two-slot array even for a single solution, and the test expects the
    ''' unused slot to equal a Triangle built with no arguments. Here side b = 6 faces the given 20°
    ''' angle B, and side a = 5. Then sin A = 5·sin 20°/6 ≈ 0.285, so A ≈ 16.56°, C = 180 − 20 −
    ''' 16.56 ≈ 143.44° and c = 6·sin 143.44°/sin 20° ≈ 10.45. The obtuse alternative for A,
    ''' 163.44°, plus 20° exceeds 180°, so only one triangle exists.
    ''' </summary>
    <Test()> Public Sub Measurements_Creates_One_Triangle_of_AngleA1_Using_Side_Side_Angle_()
        ' Expected Data
        Dim _expected As Triangle() = {New Triangle( _
                                                          5, _
                                                          6, _
                                                          10.44, _
                                                          16.559, _
                                                          20, _
                                                          143.44), New Triangle()}

        ' The expected values carry extra digits, so they are rounded the same way as the result.
        ' 10.44 becomes 10, 16.559 becomes 16.6 and 143.44 becomes 143.4, and only these rounded
        ' figures must match.
        _expected(0) = RoundTriangleForTest(_expected(0))

        'Actual Data
        Dim _actual() As Triangle = TriangleService.SolveTriangle_SSA_AngleA1(6, 5, 20)
        ' Reading index 1 requires the solver to return at least two elements, even when only one
        ' triangle exists.
        Dim triangle1 As Triangle = _actual(0)
        Dim triangle2 As Triangle = _actual(1)

        ' The helper builds new Triangle objects rather than altering the ones it is given, which
        ' is why the array is rebuilt from these locals below.
        triangle1 = RoundTriangleForTest(triangle1)
        triangle2 = RoundTriangleForTest(triangle2)

        'Rebuild triangles array for second
        'To compare with expected.
        _actual = New Triangle() {triangle1, triangle2}

        ' NUnit compares the arrays element by element in order, so the solver must put the real
        ' solution first and the empty one second.
        Assert.AreEqual(_expected, _actual)
    End Sub

    ''' <summary>
    ''' The A2 variant takes its known angle at C instead of B: side c = 6 faces C = 20°, and side a
    ''' = 5. Angle A is again ≈ 16.56°, while B takes the obtuse ≈ 143.44° and side b ≈ 10.44.
    ''' Comparing with the A1 test shows that the suffix picks which other vertex supplies the known
    ''' side and angle.
    ''' </summary>
    <Test()> Public Sub Measurements_Creates_One_Triangle_of_AngleA2_Using_Side_Side_Angle_()
        ' Expected Data
        Dim _expected As Triangle() = {New Triangle( _
                                                          5, _
                                                          10.44, _
                                                          6, _
                                                          16.559, _
                                                          143.44, _
                                                          20), New Triangle()}

        _expected(0) = RoundTriangleForTest(_expected(0))

        'Actual Data
        Dim _actual() As Triangle = TriangleService.SolveTriangle_SSA_AngleA2(6, 5, 20)
        Dim triangle1 As Triangle = _actual(0)
        Dim triangle2 As Triangle = _actual(1)

        triangle1 = RoundTriangleForTest(triangle1)
        triangle2 = RoundTriangleForTest(triangle2)

        'Rebuild triangles array for second
        'To compare with expected.
        _actual = New Triangle() {triangle1, triangle2}

        Assert.AreEqual(_expected, _actual)
    End Sub

#End Region

#Region "Tests of SSA-AngleB"

    ''' <summary>
    ''' The same data is relabelled so angle B is unknown: side a = 6 faces the given 20° angle A,
    ''' and side b = 5. This gives B ≈ 16.56°, C ≈ 143.44° and c ≈ 10.44.
    ''' </summary>
    <Test()> Public Sub Measurements_Creates_One_Triangle_of_AngleB1_Using_Side_Side_Angle_()
        ' Expected Data
        Dim _expected As Triangle() = {New Triangle( _
                                                          6, _
                                                          5, _
                                                          10.44, _
                                                          20, _
                                                          16.5599, _
                                                          143.44), New Triangle()}

        _expected(0) = RoundTriangleForTest(_expected(0))

        'Actual Data
        Dim _actual() As Triangle = TriangleService.SolveTriangle_SSA_AngleB1(6, 5, 20)
        Dim triangle1 As Triangle = _actual(0)
        Dim triangle2 As Triangle = _actual(1)

        triangle1 = RoundTriangleForTest(triangle1)
        triangle2 = RoundTriangleForTest(triangle2)

        'Rebuild triangles array for second
        'To compare with expected.
        _actual = New Triangle() {triangle1, triangle2}

        Assert.AreEqual(_expected, _actual)
    End Sub

    ''' <summary>
    ''' B2 takes its known pair at C: c = 6 with C = 20°, and b = 5. The obtuse ≈ 143.44° lands on A
    ''' and the ≈ 10.44 side lands on a.
    ''' </summary>
    <Test()> Public Sub Measurements_Creates_One_Triangle_of_AngleB2_Using_Side_Side_Angle_()
        ' Expected Data
        Dim _expected As Triangle() = {New Triangle( _
                                                          10.44, _
                                                          5, _
                                                          6, _
                                                          143.44, _
                                                          16.5599, _
                                                          20), New Triangle()}

        ' 16.5599 here and the 16.559 used in the A tests both round to 16.6, so the extra digit
        ' makes no difference to the comparison.
        _expected(0) = RoundTriangleForTest(_expected(0))

        'Actual Data
        Dim _actual() As Triangle = TriangleService.SolveTriangle_SSA_AngleB2(6, 5, 20)
        Dim triangle1 As Triangle = _actual(0)
        Dim triangle2 As Triangle = _actual(1)

        triangle1 = RoundTriangleForTest(triangle1)
        triangle2 = RoundTriangleForTest(triangle2)

        'Rebuild triangles array for second
        'To compare with expected.
        _actual = New Triangle() {triangle1, triangle2}

        Assert.AreEqual(_expected, _actual)
    End Sub

#End Region

#Region "Tests of SSA-AngleC"

    ''' <summary>
    ''' C1 reads side a = 6 with angle A = 20°, and side c = 5. It solves sin C = 5·sin 20°/6 for C
    ''' ≈ 16.56°, and the leftover angle ≈ 143.44° and side ≈ 10.44 fall on B and b.
    ''' </summary>
    <Test()> Public Sub Measurements_Creates_One_Triangle_of_AngleC1_Using_Side_Side_Angle_()
        ' Expected Data
        Dim _expected As Triangle() = {New Triangle( _
                                                          6, _
                                                          10.44, _
                                                          5, _
                                                          20, _
                                                          143.44, _
                                                          16.5599), New Triangle()}

        _expected(0) = RoundTriangleForTest(_expected(0))

        'Actual Data
        Dim _actual() As Triangle = TriangleService.SolveTriangle_SSA_AngleC1(6, 5, 20)
        Dim triangle1 As Triangle = _actual(0)
        Dim triangle2 As Triangle = _actual(1)

        triangle1 = RoundTriangleForTest(triangle1)
        triangle2 = RoundTriangleForTest(triangle2)

        'Rebuild triangles array for second
        'To compare with expected.
        _actual = New Triangle() {triangle1, triangle2}

        Assert.AreEqual(_expected, _actual)
    End Sub

    ''' <summary>
    ''' C2 takes its known pair from B: b = 6 faces B = 20°, and c = 5. A and a receive the obtuse
    ''' angle and the long side.
    ''' </summary>
    <Test()> Public Sub Measurements_Creates_One_Triangle_of_AngleC2_Using_Side_Side_Angle_()
        ' Expected Data
        Dim _expected As Triangle() = {New Triangle( _
                                                          10.44, _
                                                          6, _
                                                          5, _
                                                          143.44, _
                                                          20, _
                                                          16.5599), New Triangle()}

        _expected(0) = RoundTriangleForTest(_expected(0))

        'Actual Data
        Dim _actual() As Triangle = TriangleService.SolveTriangle_SSA_AngleC2(6, 5, 20)
        Dim triangle1 As Triangle = _actual(0)
        Dim triangle2 As Triangle = _actual(1)

        triangle1 = RoundTriangleForTest(triangle1)
        triangle2 = RoundTriangleForTest(triangle2)

        'Rebuild triangles array for second
        'To compare with expected.
        _actual = New Triangle() {triangle1, triangle2}

        Assert.AreEqual(_expected, _actual)
    End Sub

#End Region

#Region "Additional Tests of SSA for all contexts of A."
    'Additional tests for the ambiguous cases
    'of SSA.

    <Test()> Public Sub Creates_Two_Triangles_of_AngleA1_Using_Side_Side_Angle_()
        'expected data
        Dim _expected1 As Triangle = New Triangle( _
                                      16, _
                                      10, _
                                      19.8564, _
                                      53.1, _
                                      30, _
                                      96.9)
        ' This is the second solution of the ambiguous case. With side b = 10 facing B = 30° and
        ' side a = 16, sin A = 16·0.5/10 = 0.8, so A is ≈ 53.13° or its supplement ≈ 126.87°. The
        ' supplement gives C = 180 − 30 − 126.87 ≈ 23.13° and c = 10·sin 23.13°/0.5 ≈ 7.86. The
        ' acute value gives C ≈ 96.87° and c ≈ 19.86.
        Dim _expected2 As Triangle = New Triangle( _
                                      16, _
                                      10, _
                                      7.85641, _
                                      126.87, _
                                      30, _
                                      23.1301)

        ' After rounding, the sides 19.8564 and 7.85641 become 20 and 8, and the angles 126.87 and
        ' 23.1301 become 126.9 and 23.1.
        _expected1 = RoundTriangleForTest(_expected1)
        _expected2 = RoundTriangleForTest(_expected2)

        ' This order fixes the contract: the acute value for the unknown angle comes first and its
        ' obtuse supplement second.
        Dim _expected() As Triangle = {_expected1, _expected2}

        'actual data
        Dim actual() As Triangle = TriangleService.SolveTriangle_SSA_AngleA1(10, 16, 30)
        Dim triangle1 As Triangle = actual(0)
        Dim triangle2 As Triangle = actual(1)

        'round results
        triangle1 = RoundTriangleForTest(triangle1)
        triangle2 = RoundTriangleForTest(triangle2)

        'construct actual array
        actual = New Triangle() {triangle1, triangle2}

        ' Both triangles must match in that order; a result with the two solutions swapped fails
        ' even though each one is a valid triangle.
        Assert.AreEqual(_expected, actual)
    End Sub

    ''' <summary>
    ''' This is the A2 version of the two-solution case. Here c = 10 faces C = 30°, with a = 16, so
    ''' the two candidate values of A, ≈ 53.13° and ≈ 126.87°, pair with B ≈ 96.87° and ≈ 23.13°.
    ''' </summary>
    <Test()> Public Sub Creates_Two_Triangles_of_AngleA2_Using_Side_Side_Angle_()
        'expected data
        Dim _expected1 As Triangle = New Triangle( _
                                      16, _
                                      19.8564, _
                                      10, _
                                      53.1, _
                                      96.9, _
                                      30)
        Dim _expected2 As Triangle = New Triangle( _
                                      16, _
                                      7.85641, _
                                      10, _
                                      126.87, _
                                      23.1301, _
                                      30)

        _expected1 = RoundTriangleForTest(_expected1)
        _expected2 = RoundTriangleForTest(_expected2)

        Dim _expected() As Triangle = {_expected1, _expected2}

        'actual data
        Dim actual() As Triangle = TriangleService.SolveTriangle_SSA_AngleA2(10, 16, 30)
        Dim triangle1 As Triangle = actual(0)
        Dim triangle2 As Triangle = actual(1)

        'round results
        triangle1 = RoundTriangleForTest(triangle1)
        triangle2 = RoundTriangleForTest(triangle2)

        'construct actual array
        actual = New Triangle() {triangle1, triangle2}

        Assert.AreEqual(_expected, actual)
    End Sub

    ''' <summary>
    ''' B1 takes a = 10 facing A = 30°, with b = 16, so the ambiguity now falls on angle B.
    ''' </summary>
    <Test()> Public Sub Creates_Two_Triangles_of_AngleB1_Using_Side_Side_Angle_()
        'expected data
        Dim _expected1 As Triangle = New Triangle( _
                                      10, _
                                      16, _
                                      19.8564, _
                                      30, _
                                      53.1, _
                                      96.9)
        Dim _expected2 As Triangle = New Triangle( _
                                      10, _
                                      16, _
                                      7.85641, _
                                      30, _
                                      126.87, _
                                      23.1301)
        
        _expected1 = RoundTriangleForTest(_expected1)
        _expected2 = RoundTriangleForTest(_expected2)
        
        Dim _expected() As Triangle = {_expected1, _expected2}

        'actual data
        Dim actual() As Triangle = TriangleService.SolveTriangle_SSA_AngleB1(10, 16, 30)
        Dim triangle1 As Triangle = actual(0)
        Dim triangle2 As Triangle = actual(1)

        'round results
        triangle1 = RoundTriangleForTest(triangle1)
        triangle2 = RoundTriangleForTest(triangle2)

        'construct actual array
        actual = New Triangle() {triangle1, triangle2}

        Assert.AreEqual(_expected, actual)
    End Sub

    ''' <summary>
    ''' B2 takes c = 10 facing C = 30°, with b = 16. Side a and angle A take either the long side
    ''' and larger angle or the short side and smaller angle.
    ''' </summary>
    <Test()> Public Sub Creates_Two_Triangles_of_AngleB2_Using_Side_Side_Angle_()
        'expected data
        Dim _expected1 As Triangle = New Triangle( _
                                      19.8564, _
                                      16, _
                                      10, _
                                      96.9, _
                                      53.1, _
                                      30)
        Dim _expected2 As Triangle = New Triangle( _
                                      7.85641, _
                                      16, _
                                      10, _
                                      23.1301, _
                                      126.87, _
                                      30)

        _expected1 = RoundTriangleForTest(_expected1)
        _expected2 = RoundTriangleForTest(_expected2)

        Dim _expected() As Triangle = {_expected1, _expected2}

        'actual data
        Dim actual() As Triangle = TriangleService.SolveTriangle_SSA_AngleB2(10, 16, 30)
        Dim triangle1 As Triangle = actual(0)
        Dim triangle2 As Triangle = actual(1)

        'round results
        triangle1 = RoundTriangleForTest(triangle1)
        triangle2 = RoundTriangleForTest(triangle2)

        'construct actual array
        actual = New Triangle() {triangle1, triangle2}

        Assert.AreEqual(_expected, actual)
    End Sub

    ''' <summary>
    ''' C1 takes a = 10 facing A = 30°, with c = 16, so angle C gets the two candidates ≈ 53.13° and
    ''' ≈ 126.87°.
    ''' </summary>
    <Test()> Public Sub Creates_Two_Triangles_of_AngleC1_Using_Side_Side_Angle_()
        'expected data
        Dim _expected1 As Triangle = New Triangle( _
                                      10, _
                                      19.8564, _
                                      16, _
                                      30, _
                                      96.9, _
                                      53.1)
        Dim _expected2 As Triangle = New Triangle( _
                                      10, _
                                      7.85641, _
                                      16, _
                                      30, _
                                      23.1301, _
                                      126.87)

        _expected1 = RoundTriangleForTest(_expected1)
        _expected2 = RoundTriangleForTest(_expected2)

        Dim _expected() As Triangle = {_expected1, _expected2}

        'actual data
        Dim actual() As Triangle = TriangleService.SolveTriangle_SSA_AngleC1(10, 16, 30)
        Dim triangle1 As Triangle = actual(0)
        Dim triangle2 As Triangle = actual(1)

        'round results
        triangle1 = RoundTriangleForTest(triangle1)
        triangle2 = RoundTriangleForTest(triangle2)

        'construct actual array
        actual = New Triangle() {triangle1, triangle2}

        Assert.AreEqual(_expected, actual)
    End Sub

    ''' <summary>
    ''' C2 takes b = 10 facing B = 30°, with c = 16. Compared with C1, sides a and b trade places,
    ''' and so do angles A and B.
    ''' </summary>
    <Test()> Public Sub Creates_Two_Triangles_of_AngleC2_Using_Side_Side_Angle_()
        'expected data
        Dim _expected1 As Triangle = New Triangle( _
                                      19.8564, _
                                      10, _
                                      16, _
                                      96.9, _
                                      30, _
                                      53.1)
        Dim _expected2 As Triangle = New Triangle( _
                                      7.85641, _
                                      10, _
                                      16, _
                                      23.1301, _
                                      30, _
                                      126.87)

        _expected1 = RoundTriangleForTest(_expected1)
        _expected2 = RoundTriangleForTest(_expected2)

        Dim _expected() As Triangle = {_expected1, _expected2}

        'actual data
        Dim actual() As Triangle = TriangleService.SolveTriangle_SSA_AngleC2(10, 16, 30)
        Dim triangle1 As Triangle = actual(0)
        Dim triangle2 As Triangle = actual(1)

        'round results
        triangle1 = RoundTriangleForTest(triangle1)
        triangle2 = RoundTriangleForTest(triangle2)

        'construct actual array
        actual = New Triangle() {triangle1, triangle2}

        Assert.AreEqual(_expected, actual)
    End Sub

#End Region

#Region "Side Angle Angle Tests"
    'Tests of SAA - Side Angle Angle.


    <Test()> Public Sub Solve_Triangle_Using_SAA_for_SideA1()
        'expected data
        Dim _expected As Triangle = New Triangle(5, _
                                                 6, _
                                                 10.44, _
                                                 16.559, _
                                                 20, _
                                                 143.44)
        ' For SAA, the given side b = 6 faces the given 20° angle B, and the other given angle is
        ' A = 16.559°. So a = 6·sin 16.559°/sin 20° ≈ 6·0.285/0.342 ≈ 5.0, C = 180 − 20 − 16.559 =
        ' 143.441° and c ≈ 10.44. No ambiguity arises, so a single Triangle comes back rather than
        ' an array.
        _expected = RoundTriangleForTest(_expected)

        'actual data
        Dim actual As Triangle = TriangleService.SolveTriangle_SAA_SideA1(6, 16.559, 20)
        actual = RoundTriangleForTest(actual)

        Assert.AreEqual(_expected, actual)
    End Sub

    ''' <summary>
    ''' A2 reads the same three numbers as side c = 6, angle A = 16.559° and angle C = 20°, so the
    ''' result places 143.44° and the long side at B.
    ''' </summary>
    <Test()> Public Sub Solve_Triangle_Using_SAA_for_SideA2()
        'expected data
        Dim _expected As Triangle = New Triangle(5, _
                                                 10.44, _
                                                 6, _
                                                 16.559, _
                                                 143.44, _
                                                 20)
        _expected = RoundTriangleForTest(_expected)

        'actual data
        Dim actual As Triangle = TriangleService.SolveTriangle_SAA_SideA2(6, 16.559, 20)
        actual = RoundTriangleForTest(actual)

        Assert.AreEqual(_expected, actual)
    End Sub

    ''' <summary>
    ''' B1 reads them as a = 6 facing A = 20°, with B = 16.559° as the angle opposite the side to
    ''' find, which gives b ≈ 5.
    ''' </summary>
    <Test()> Public Sub Solve_Triangle_Using_SAA_for_SideB1()
        'expected data
        Dim _expected As Triangle = New Triangle(6, _
                                                 5, _
                                                 10.44, _
                                                 20, _
                                                 16.5599, _
                                                 143.44)
        _expected = RoundTriangleForTest(_expected)

        'actual data
        Dim actual As Triangle = TriangleService.SolveTriangle_SAA_SideB1(6, 16.559, 20)
        actual = RoundTriangleForTest(actual)

        Assert.AreEqual(_expected, actual)
    End Sub

    ''' <summary>
    ''' B2 reads them as c = 6 facing C = 20°, with B = 16.559°, so b ≈ 5 and the obtuse angle falls
    ''' on A.
    ''' </summary>
    <Test()> Public Sub Solve_Triangle_Using_SAA_for_SideB2()
        'expected data
        Dim _expected As Triangle = New Triangle(10.44, _
                                                 5, _
                                                 6, _
                                                 143.44, _
                                                 16.5599, _
                                                 20)
        _expected = RoundTriangleForTest(_expected)

        'actual data
        Dim actual As Triangle = TriangleService.SolveTriangle_SAA_SideB2(6, 16.559, 20)
        actual = RoundTriangleForTest(actual)

        Assert.AreEqual(_expected, actual)
    End Sub

    ''' <summary>
    ''' C1 uses the second triangle: a = 10 faces A = 30°, and C = 53.1°. So c = 10·sin 53.1°/0.5 ≈
    ''' 15.99, which rounds to 16, while B = 96.9° and b ≈ 19.86.
    ''' </summary>
    <Test()> Public Sub Solve_Triangle_Using_Side_Angle_Angle_SideC1()
        'expected data
        Dim _expected As Triangle = New Triangle(10, _
                                                 19.8564, _
                                                 16, _
                                                 30, _
                                                 96.9, _
                                                 53.1)

        _expected = RoundTriangleForTest(_expected)

        'actual data
        Dim actual As Triangle = TriangleService.SolveTriangle_SAA_SideC1(10, 53.1, 30)
        actual = RoundTriangleForTest(actual)

        Assert.AreEqual(_expected, actual)
    End Sub

    ''' <summary>
    ''' C2 reads b = 10 facing B = 30°, with C = 53.1°, so the 96.9° angle and the long side move to
    ''' A and a.
    ''' </summary>
    <Test()> Public Sub Solve_Triangle_Using_Side_Angle_Angle_SideC2()
        'expected data
        Dim _expected As Triangle = New Triangle(19.8564, _
                                                 10, _
                                                 16, _
                                                 96.9, _
                                                 30, _
                                                 53.1)

        _expected = RoundTriangleForTest(_expected)

        'actual data
        Dim actual As Triangle = TriangleService.SolveTriangle_SAA_SideC2(10, 53.1, 30)
        actual = RoundTriangleForTest(actual)

        Assert.AreEqual(_expected, actual)
    End Sub

#End Region

#Region "Tests of SAS - (Side Angle Side)"

    ''' <summary>
    ''' SAS uses the law of cosines with sides 16 and 10 around A = 96.9°. a² = 16² + 10² −
    ''' 2·16·10·cos 96.9° ≈ 356 + 320·0.120 ≈ 394.4, so a ≈ 19.86. The expected triangle shows 10
    ''' ending up as b and 16 as c.
    ''' </summary>
    <Test()> Public Sub Solve_Triangle_Using_SAS_for_sideA()


        'expected data
        Dim _expected As Triangle = New Triangle(19.8564, _
                                                 10, _
                                                 16, _
                                                 96.9, _
                                                 30, _
                                                 53.1)

        _expected = RoundTriangleForTest(_expected)

        'actual data
        Dim actual As Triangle = TriangleService.SolveTriangle_SAS_SideA(16, 96.9, 10)
        actual = RoundTriangleForTest(actual)

        Assert.AreEqual(_expected, actual)
    End Sub

    ''' <summary>
    ''' Sides 19.8564 and 16 lie around B = 30°. b² ≈ 394.28 + 256 − 2·19.8564·16·0.866 ≈ 100, so b
    ''' ≈ 10.
    ''' </summary>
    <Test()> Public Sub Solve_Triangle_Using_SAS_for_sideB()


        'expected data
        Dim _expected As Triangle = New Triangle(19.8564, _
                                                 10, _
                                                 16, _
                                                 96.9, _
                                                 30, _
                                                 53.1)

        _expected = RoundTriangleForTest(_expected)

        'actual data
        Dim actual As Triangle = TriangleService.SolveTriangle_SAS_SideB(19.8564, 30, 16)
        actual = RoundTriangleForTest(actual)

        Assert.AreEqual(_expected, actual)
    End Sub

    ''' <summary>
    ''' Sides 10 and 19.8564 lie around C = 53.1°. c² ≈ 100 + 394.28 − 2·10·19.8564·0.600 ≈ 256, so
    ''' c ≈ 16. All three SAS tests expect the same triangle, each solving a different side of it.
    ''' </summary>
    <Test()> Public Sub Solve_Triangle_Using_SAS_for_sideC()


        'expected data
        Dim _expected As Triangle = New Triangle(19.8564, _
                                                 10, _
                                                 16, _
                                                 96.9, _
                                                 30, _
                                                 53.1)

        _expected = RoundTriangleForTest(_expected)

        'actual data
        Dim actual As Triangle = TriangleService.SolveTriangle_SAS_SideC(10, 53.1, 19.8564)
        actual = RoundTriangleForTest(actual)

        Assert.AreEqual(_expected, actual)
    End Sub

#End Region

#Region "Tests of SSS Side Side Side"

    ''' <summary>
    ''' This is a 3-4-5 right triangle: 3² + 4² = 5², so the angle facing 5 is 90°. The angle facing
    ''' 4 has sine 4/5 (≈ 53.13°), and the one facing 3 is ≈ 36.87°. The arguments map directly to
    ''' sides a, b and c.
    ''' </summary>
    <Test()> Public Sub Solve_Triangle_Using_Side_Side_Side()
        'expected data
        Dim _expected As Triangle = New Triangle(4, _
                                                 5, _
                                                 3, _
                                                 53.1301, _
                                                 90, _
                                                 36.8699)

        _expected = RoundTriangleForTest(_expected)

        'actual data
        Dim actual As Triangle = TriangleService.SolveTriangle_SSS(4, 5, 3)
        actual = RoundTriangleForTest(actual)

        Assert.AreEqual(_expected, actual)
    End Sub

#End Region

#Region "Area"

    ''' <summary>
    ''' Solves with the unsuffixed SAS method, then calls GetArea. With sides 3 and 4 around a 90°
    ''' angle, the area is ½·3·4·sin 90° = 6. Both values are rounded to whole numbers, so small
    ''' floating-point error is ignored.
    ''' </summary>
    <Test()> Public Sub Solve_Triangle_Area()
        'expected data
        Dim _expected As Double = Round(6)

        'actual data
        Dim _actual As Double = Round(TriangleService.SolveTriangle_SAS(3, 90, 4).GetArea())

        Assert.AreEqual(_expected, _actual)
    End Sub

#End Region

#Region "Helpers"

    'Helper method to round a triangle's sides and angles.
    Private Function RoundTriangleForTest(ByVal triangle As Triangle) As Triangle
        ' Sides are rounded to whole numbers using Math.Round's default midpoint-to-even rule, so
        ' any two sides that round to the same integer compare equal; 10.44 and 10.45 both become
        ' 10.
        Dim sideA As Double = Round(triangle.Side_A)
        Dim sideB As Double = Round(triangle.Side_B)
        Dim sideC As Double = Round(triangle.Side_C)

        ' Angles keep one decimal place, a finer check than the sides: 53.1 and 53.1301 both give
        ' 53.1, but 53.1 and 53.2 differ.
        Dim angleA As Double = Round(triangle.Angle_A, 1)
        Dim angleB As Double = Round(triangle.Angle_B, 1)
        Dim angleC As Double = Round(triangle.Angle_C, 1)

        ' The constructor takes the three sides in the order a, b, c and then the angles A, B, C,
        ' which matches the argument order used by every expected triangle above.
        Dim roundedTriangle As New Triangle(sideA, _
                                             sideB, _
                                             sideC, _
                                             angleA, _
                                             angleB, _
                                             angleC)
        Return roundedTriangle
    End Function

#End Region

End Class
