Imports NUnit.Framework
Imports TrigMath
''' <summary>
''' NUnit runs each Test-marked method of this fixture on its own, and every test calls one shared
''' function of Trigonometry.SineTheorem and checks a single rounded Double.
''' </summary>
<TestFixture()> _
Public Class SineTest
    ''' <summary>
    ''' By the sine rule, sin A = 4·sin 60 / 4 = 0.86603, and its arcsine gives back 60 degrees.
    ''' </summary>
    <Test()> _
       Public Sub Return_Degrees_For_Angle_A_Given_SideA_SideB_AngleB()
        Dim expected, actual As Double
        ' Two equal sides of 4 make the angles opposite them equal, so every angle test with
        ' these inputs expects the given 60 degrees.
        expected = Math.Round(60.0, 4)
        ' Angle results are rounded to four places on both sides before comparing.
        actual = Math.Round(Trigonometry.SineTheorem.CalcDegrees_A(4, 4, 60), 4)
        ' Assert.AreEqual on two Doubles with no tolerance argument demands an exact match, which
        ' rounding both values to four places makes reachable; expected comes first so NUnit's
        ' failure message labels the two values correctly.
        Assert.AreEqual(expected, actual)
    End Sub

    <Test()> _
    Public Sub Return_Degrees_For_Angle_A_Given_SideA_SideC_AngleC()
        Dim expected, actual As Double
        ' Rounding the literal 60.0 to four places leaves it at 60, so expected and actual simply
        ' pass through the same step.
        expected = Math.Round(60.0, 4)
        ' Both side arguments are 4, so the result is the same whichever of them the function
        ' treats as opposite the wanted angle.
        actual = Math.Round(Trigonometry.SineTheorem.CalcDegrees_A_(4, 4, 60), 4)
        Assert.AreEqual(expected, actual)
    End Sub
    <Test()> _
     Public Sub Return_Degrees_For_Angle_B_Given_SideB_SideA_AngleA()
        Dim expected, actual As Double
        expected = Math.Round(60.0, 4)
        actual = Math.Round(Trigonometry.SineTheorem.CalcDegrees_B(4, 4, 60), 4)
        Assert.AreEqual(expected, actual)
    End Sub
    <Test()> _
    Public Sub Return_Degrees_For_Angle_B_Given_SideB_SideC_AngleC()
        Dim expected, actual As Double
        expected = Math.Round(60.0, 4)
        actual = Math.Round(Trigonometry.SineTheorem.CalcDegrees_B_(4, 4, 60), 4)
        Assert.AreEqual(expected, actual)
    End Sub
    <Test()> _
    Public Sub Return_Degrees_For_Angle_C_Given_SideA_SideA_AngleA()
        Dim expected, actual As Double
        expected = Math.Round(60.0, 4)
        actual = Math.Round(Trigonometry.SineTheorem.CalcDegrees_C(4, 4, 60), 4)
        Assert.AreEqual(expected, actual)
    End Sub
    <Test()> _
    Public Sub Return_Degrees_For_Angle_C_Given_SideB_SideB_AngleB()
        Dim expected, actual As Double
        expected = Math.Round(60.0, 4)
        actual = Math.Round(Trigonometry.SineTheorem.CalcDegrees_C_(4, 4, 60), 4)
        Assert.AreEqual(expected, actual)
    End Sub

    <Test()> _
    Public Sub Return_Length_Of_Side_A_Give_SideB_AngleA_AngleB()
        Dim expected, actual As Double
        ' 25·sin 35 / sin 60 = 14.3394 / 0.86603 = 16.5577, the side opposite 35 degrees.
        expected = Math.Round(16.5577, 4)
        ' Across the side tests the argument order is: the known side first, then the angle
        ' opposite the wanted side, then the angle opposite the known side.
        actual = Math.Round(Trigonometry.SineTheorem.CalcLngthSide_A(25, 35, 60), 4)
        Assert.AreEqual(expected, actual)
    End Sub
    <Test()> _
    Public Sub Return_Length_Of_Side_A_Given_SideC_AngleA_AngleC()
        Dim expected, actual As Double
        ' 20·sin 65 / sin 30 = 18.1262 / 0.5 = 36.2523.
        expected = Math.Round(36.2523, 4)
        actual = Math.Round(Trigonometry.SineTheorem.CalcLngthSide_A_(20, 65, 30), 4)
        Assert.AreEqual(expected, actual)
    End Sub
    <Test()> _
    Public Sub Return_Length_Of_Side_B_Give_SideA_AngleB_AngleA()
        Dim expected, actual As Double
        ' 15·sin 45 / sin 47 = 10.6066 / 0.73135 = 14.5027.
        expected = Math.Round(14.5027, 4)
        actual = Math.Round(Trigonometry.SineTheorem.CalcLngthSide_B(15, 45, 47), 4)
        Assert.AreEqual(expected, actual)
    End Sub
    <Test()> _
    Public Sub Return_Length_Of_Side_B_Given_SideC_AngleB_AngleC()
        Dim expected, actual As Double
        ' Same inputs and expected value as the previous test, so both overloads must take
        ' their arguments in the same order.
        expected = Math.Round(14.5027, 4)
        actual = Math.Round(Trigonometry.SineTheorem.CalcLngthSide_B_(15, 45, 47), 4)
        Assert.AreEqual(expected, actual)
    End Sub
    <Test()> _
    Public Sub Return_Length_Of_Side_C_Give_SideA_AngleC_AngleA()
        Dim expected, actual As Double
        ' 15·sin 45 / sin 17 = 10.6066 / 0.29237 = 36.2778.
        expected = Math.Round(36.2778, 4)
        ' The last angle is small, so dividing by sin 17 makes side C more than twice the given
        ' side of 15.
        actual = Math.Round(Trigonometry.SineTheorem.CalcLngthSide_C(15, 45, 17), 4)
        Assert.AreEqual(expected, actual)
    End Sub
    <Test()> _
    Public Sub Return_Length_Of_Side_C_Given_SideB_AngleC_AngleB()
        Dim expected, actual As Double
        expected = Math.Round(36.2778, 4)
        ' Shares inputs and expected value with the previous test, which holds the C_ variant to
        ' the same argument order as CalcLngthSide_C.
        actual = Math.Round(Trigonometry.SineTheorem.CalcLngthSide_C_(15, 45, 17), 4)
        Assert.AreEqual(expected, actual)
    End Sub

End Class
