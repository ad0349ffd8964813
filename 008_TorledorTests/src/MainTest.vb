Imports NUnit.Framework
Imports Torledor

''' <summary>
''' Shows the real Main under Xvfb, so its Load runs, and drives it through its own controls.
''' </summary>
<TestFixture()>
Public Class MainTest

    ''' <summary>
    ''' A fresh Main is built for each test; TearDown closes every window the test opened.
    ''' </summary>
    Private _main As Main

    <SetUp()>
    Public Sub Open()
        ' The rule handlers load the preview pictures from the working folder.
        Environment.CurrentDirectory = TestContext.CurrentContext.TestDirectory
        _main = New Main()
        _main.Show()
    End Sub

    <TearDown()>
    Public Sub Close()
        ' The list is copied first because closing a form removes it from OpenForms during the
        ' loop; this also closes Form3, which only hides.
        For Each openForm In Application.OpenForms.Cast(Of Form)().ToList()
            openForm.Close()
        Next
    End Sub

    ''' <summary>
    ''' Returns the AnswerBox text after Go, and boxes the subject does not use are passed as empty
    ''' strings.
    ''' </summary>
    Private Function Calculate(ByVal subject As String, ByVal sideX As String, ByVal sideY As String,
                               ByVal area As String, ByVal angle As Decimal) As String
        _main.ComboBox1.SelectedItem = subject
        _main.Button3.PerformClick()
        _main.SideXBox.Text = sideX
        _main.SideYBox.Text = sideY
        _main.AreaBox.Text = area
        _main.NumericUpDown1.Value = angle
        _main.Go.PerformClick()
        Return _main.AnswerBox.Text
    End Function

    ''' <summary>
    ''' Form3 hides rather than closes on save, so the decimal count set here stays in force for the
    ''' sine answers that follow.
    ''' </summary>
    Private Function SineDecimals(ByVal decimals As Integer) As Form3
        _main.ComboBox1.SelectedItem = "SideX"
        _main.Button3.PerformClick()
        Dim configuration = DirectCast(Application.OpenForms("Form3"), Form3)
        configuration.DecimalsUpDown.Value = decimals
        configuration.SaveSettings.PerformClick()
        Return configuration
    End Function

    <Test()>
    Public Sub Area_rule_solves_each_subject()
        ' 4·5·sin 30° = 10; the next lines invert it, 10/(5·sin 30°) = 4, and asin(10/(4·5)) = 30.
        Assert.AreEqual("10 cm^2", Calculate("Area", "4", "5", "", 30))
        Assert.AreEqual("4 cm", Calculate("SideX", "", "5", "10", 30))
        Assert.AreEqual("5 cm", Calculate("SideY", "4", "", "10", 30))
        Assert.AreEqual("30 degrees", Calculate("AngleX", "4", "5", "10", 0))

        Using box As New DialogAnswer(DialogResult.OK)
            Calculate("Area", "", "", "", 30)
            ' The empty boxes fail the Integer conversion, and the message box shows that error
            ' text.
            Assert.AreEqual("Conversion from string """" to type 'Integer' is not valid.", box.Message)
        End Using
    End Sub

    <Test()>
    Public Sub Sine_rule_solves_each_subject_with_angle_A()
        _main.SineRadio.Checked = True
        Assert.IsTrue(_main.NumericUpDown2.Visible)
        ' Form3 stays open but hidden after SaveSettings.
        Assert.IsFalse(SineDecimals(2).Visible)
        _main.NumericUpDown2.Value = 30

        ' x = 10·sin 30°/sin 90° = 5, and the next line inverts this to get 10.
        Assert.AreEqual("5 cm", Calculate("SideX", "", "10", "", 90))
        Assert.AreEqual("10 cm", Calculate("SideY", "5", "", "", 90))
        ' sin X = 5·sin 30°/10 = 0.25, so X ≈ 14.4775; AngleX shows whole degrees, while AngleY
        ' shows the two decimals set in Form3.
        Assert.AreEqual("14 degrees", Calculate("AngleX", "5", "10", "", 20))
        Assert.AreEqual("14.48 degrees", Calculate("AngleY", "10", "5", "", 20))
        ' When the two sides are swapped for AngleY, the result is this text instead of an angle.
        Assert.AreEqual("Invalid number.", Calculate("AngleY", "5", "10", "", 20))

        Using box As New DialogAnswer(DialogResult.OK)
            Calculate("AngleX", "", "", "", 20)
            ' Under the sine rule, empty boxes bring up a prompt rather than a conversion error.
            Assert.AreEqual("Please enter your values in the box.", box.Message)
        End Using
    End Sub

    <Test()>
    Public Sub Cosine_rule_solves_each_subject()
        _main.CosineRadio.Checked = True
        ' These routines show the full Decimal, so a right angle leaves a trace of rounding.
        Assert.AreEqual(5, Val(Calculate("SideX", "", "3", "4", 90)), 0.000000001)
        ' √(3² + 4² − 2·3·4·cos 60°) = √13 ≈ 3.6055.
        StringAssert.StartsWith("3.6055", Calculate("SideX", "", "3", "4", 60))
        ' Val reads the leading number and ignores the unit text after it.
        Assert.AreEqual(5, Val(Calculate("SideY", "3", "", "4", 90)), 0.000000001)
        Assert.AreEqual(5, Val(Calculate("SideZ", "3", "4", "", 90)), 0.000000001)
        ' cos X = (4² + 5² − 3²)/(2·4·5) = 0.8, which gives 36.87, shown as 37.
        Assert.AreEqual("37 degrees", Calculate("AngleX", "3", "4", "5", 20))
        ' (3² + 4² − 6²)/(2·3·4) = −11/24, which gives about 117.28, an obtuse angle.
        Assert.AreEqual("117 degrees", Calculate("AngleX", "6", "3", "4", 20))
    End Sub

    <Test()>
    Public Sub Calculate_without_a_subject_warns()
        Using box As New DialogAnswer(DialogResult.OK)
            ' A fresh Main has no subject selected in ComboBox1, so Go warns through a message
            ' box.
            _main.Go.PerformClick()
            Assert.AreEqual("Please select subject formular in the Solving menu.", box.Message)
        End Using
    End Sub

    ''' <summary>
    ''' Each key sequence starts with Button1 and then presses the keys in order.
    ''' </summary>
    Private Sub Press(ParamArray keys() As Button)
        _main.Button1.PerformClick()
        For Each key In keys
            key.PerformClick()
        Next
    End Sub

    <Test()>
    Public Sub Trigcalc_calculates()
        _main.TrigcalcToolStripMenuItem.PerformClick()
        ' 12 × 3 = 36; the operator keys combine the number shown before the operator with the one
        ' after it.
        Press(_main.One, _main.Two, _main.btnMult, _main.Three, _main.Equals)
        Assert.AreEqual("36", _main.Display.Text)
        Press(_main.One, _main.Zero, _main.btnDiv, _main.Four, _main.Equals)
        Assert.AreEqual("2.5", _main.Display.Text)
        Press(_main.Seven, _main.btnMinus, _main.Nine, _main.Equals)
        Assert.AreEqual("-2", _main.Display.Text)
        Press(_main.Two, _main.btnPlus, _main.Three, _main.Equals)
        Assert.AreEqual("5", _main.Display.Text)
        ' Sin acts on the display at once, without Equals, and works in degrees: sin 30° = 0.5.
        Press(_main.Three, _main.Zero, _main.Sin)
        Assert.AreEqual("0.5", _main.Display.Text)
        _main.InverseTick.Checked = True
        ' With InverseTick set, Tan gives the inverse in degrees: atan 1 = 45.
        Press(_main.One, _main.Tan)
        Assert.AreEqual("45", _main.Display.Text)

        ' Right after Button1 each of these keys raises a format error; key.Name names the key in
        ' any failure.
        For Each key In {_main.btnMult, _main.Equals, _main.Sin}
            Using box As New DialogAnswer(DialogResult.OK)
                Press(key)
                Assert.AreEqual("Input string was not in a correct format.", box.Message, key.Name)
            End Using
        Next

        _main.Button4.PerformClick()
        Assert.IsFalse(_main.Trigcalc.Visible)
    End Sub

    <Test()>
    Public Sub Letters_disable_calculate_until_numbers_return()
        For Each box In {_main.SideXBox, _main.SideYBox, _main.AreaBox}
            Using answer As New DialogAnswer(DialogResult.OK)
                ' Setting Text runs the check at once, so the answerer has to be running already.
                box.Text = "x"
                Assert.AreEqual("Invalid input.", answer.Message)
            End Using
            Assert.IsFalse(_main.Go.Enabled)
            StringAssert.StartsWith("Invalid tokens", _main.Status.Text)

            ' A numeric value turns Go back on, and Clear empties the box before the next one is
            ' tested.
            box.Text = "4"
            Assert.IsTrue(_main.Go.Enabled)
            box.Clear()
        Next
    End Sub

    <Test()>
    Public Sub Clear_empties_the_boxes_after_yes()
        Calculate("Area", "4", "5", "", 30)
        ' Clear asks for confirmation, and Yes is the answer that empties the boxes.
        Using box As New DialogAnswer(DialogResult.Yes)
            _main.Clear.PerformClick()
        End Using

        Assert.AreEqual("", _main.SideXBox.Text & _main.SideYBox.Text & _main.AnswerBox.Text)
        ' Both angle selectors go back to 20, not to zero.
        Assert.AreEqual(20, _main.NumericUpDown1.Value)
        Assert.AreEqual(20, _main.NumericUpDown2.Value)
    End Sub

    <Test()>
    Public Sub Changing_rule_with_values_shows_ClearNote_and_clears_them()
        _main.SideXBox.Text = "4"
        ' Switching the rule while a box holds a value opens ClearNote and empties the boxes.
        _main.CosineRadio.Checked = True

        Assert.IsTrue(Application.OpenForms("ClearNote").Visible)
        Assert.AreEqual("", _main.SideXBox.Text)
    End Sub

    <Test()>
    Public Sub Menus_and_buttons_open_their_windows()
        ' The Previews menu, Button2, and Button3 under cosine each open a window, and the loop
        ' below checks each one by name.
        _main.PreviewsToolStripMenuItem.PerformClick()
        _main.Button2.PerformClick()
        _main.CosineRadio.Checked = True
        _main.ComboBox1.SelectedItem = "SideX"
        _main.Button3.PerformClick()

        For Each name In {"Previews", "SPECIALTHANKS", "COSQ"}
            Assert.IsTrue(Application.OpenForms(name).Visible, name)
        Next
    End Sub
End Class
