Imports NUnit.Framework
Imports TorleDorTestForm

''' <summary>
''' Drives the real DemoForm2, shown under Xvfb, through its own controls.
''' </summary>
<TestFixture()>
Public Class DemoForm2Test

    ''' <summary>
    ''' A new form is built before each test, so no selection or answer carries over from one test
    ''' to the next.
    ''' </summary>
    Private _form As DemoForm2

    <SetUp()>
    Public Sub Open()
        _form = New DemoForm2()
        _form.Show()
    End Sub

    <TearDown()>
    Public Sub Close()
        _form.Close()
    End Sub

    ''' <summary>
    ''' The three boxes are filled in X, Y, Z order before Calculate is clicked; what each box means
    ''' depends on the chosen rule and property.
    ''' </summary>
    Private Sub Calculate(ByVal x As String, ByVal y As String, ByVal z As String)
        _form.txtBox_X.Text = x
        _form.txtBox_Y.Text = y
        _form.txtBox_Z.Text = z
        _form.btnCalculate.PerformClick()
    End Sub

    ''' <summary>
    ''' Gives triangle one as sides a, b, c and then angles A, B, C, each rounded to four decimals
    ''' with trailing zeros dropped.
    ''' </summary>
    Private Function Triangle1() As String
        Return String.Join(" ", _form.lbl_Answer_SideA.Text, _form.lbl_Answer_SideB.Text, _form.lbl_Answer_SideC.Text,
                           _form.lbl_Answer_AngleA.Text, _form.lbl_Answer_AngleB.Text, _form.lbl_Answer_AngleC.Text)
    End Function

    <Test()>
    Public Sub Cosine_rule_solves_a_side_and_an_angle()
        _form.rbCosine.Checked = True
        _form.cbTriangleProperties.SelectedItem = "Side A"
        Assert.AreEqual("side c", _form.lbl_X.Text)
        ' a² = 6² + 5² − 2·6·5·cos 60° = 31, so a = 5.5678, and then B = asin(5·sin 60°/5.5678) =
        ' 51.0517.
        Calculate("6", "60", "5")
        Assert.AreEqual("5.5678 5 6 60 51.0517 68.9483", Triangle1())

        _form.cbTriangleProperties.SelectedItem = "Angle A"
        ' cos A = (4² + 5² − 3²)/(2·4·5) = 0.8, which gives 36.8699; the 3-4-5 triangle makes C
        ' exactly 90.
        Calculate("3", "4", "5")
        Assert.AreEqual("3 4 5 36.8699 53.1301 90", Triangle1())
        Assert.IsFalse(_form.gpBox_Triangle2.Visible)
    End Sub

    <Test()>
    Public Sub Sine_rule_shows_both_triangles_of_the_ambiguous_case()
        _form.rbSine.Checked = True
        _form.cbTriangleProperties.SelectedItem = "Angle A"
        _form.cbSinParam.SelectedItem = "b, a, B"
        ' sin A = 16·sin 30°/10 = 0.8, which fits both A = 53.1301 and its supplement 126.8699, so
        ' there are two triangles.
        Calculate("10", "16", "30")

        Assert.AreEqual("53.1301", _form.lbl_Answer_AngleA.Text)
        Assert.AreEqual("96.8699", _form.lbl_Answer_AngleC.Text)
        Assert.IsTrue(_form.gpBox_Triangle2.Visible)
        Assert.AreEqual("126.8699", _form.lbl_Answer_AngleA2.Text)
        ' For the second triangle, C2 = 180 − 30 − 126.8699 = 23.1301.
        Assert.AreEqual("23.1301", _form.lbl_Answer_AngleC2.Text)
    End Sub

    <Test()>
    Public Sub Sine_rule_solves_side_angle_angle_as_one_triangle()
        _form.rbSine.Checked = True
        _form.cbTriangleProperties.SelectedItem = "Side A"
        _form.cbSinParam.SelectedItem = "b, A, B"
        ' a = 6·sin 16.559°/sin 20° ≈ 4.9997 and C = 180 − 16.559 − 20 = 143.441, and the second
        ' group stays hidden.
        Calculate("6", "16.559", "20")

        Assert.AreEqual("4.9997 6 10.4494 16.559 20 143.441", Triangle1())
        Assert.IsFalse(_form.gpBox_Triangle2.Visible)
    End Sub

    <Test()>
    Public Sub Sine_rule_reports_an_empty_box_and_values_with_no_triangle()
        _form.rbSine.Checked = True
        _form.cbTriangleProperties.SelectedItem = "Angle A"
        _form.cbSinParam.SelectedItem = "b, a, B"

        ' The answerer must exist before the click, because the click blocks inside the message
        ' box until the answerer's timer closes it.
        Using box As New DialogAnswer(DialogResult.OK)
            Calculate("15", "", "57")
            Assert.AreEqual("Input string was not in a correct format.", box.Message)
        End Using
        Using box As New DialogAnswer(DialogResult.OK)
            ' 20·sin 57°/15 ≈ 1.118 is greater than 1, so no angle A exists.
            Calculate("15", "20", "57")
            Assert.AreEqual("There is no triangle for these values.", box.Message)
        End Using
    End Sub

    <Test()>
    Public Sub Area_is_written_for_each_kind_of_known_values()
        _form.rbArea.Checked = True
        _form.cbTriangleProperties.SelectedItem = "side-angle-side"
        ' ½·5·12·sin 62° = 26.4884.
        Calculate("5", "62", "12")
        Assert.AreEqual("26.4884", _form.txtBoxArea.Text)

        _form.cbTriangleProperties.SelectedItem = "side-angle-angle"
        ' This matches side 10 facing the 45° angle: 10²·sin 30°·sin 105°/(2·sin 45°) = 34.1506.
        Calculate("10", "30", "45")
        Assert.AreEqual("34.1506", _form.txtBoxArea.Text)

        _form.cbTriangleProperties.SelectedItem = "side-side-side"
        ' Heron's formula with s = 6 gives √(6·3·2·1) = 6.
        Calculate("3", "4", "5")
        Assert.AreEqual("6", _form.txtBoxArea.Text)
    End Sub
End Class
