' Solves triangles by an area formula, the sine rule or the cosine rule, and runs a small
' four-function calculator with trig keys. The three radio handlers reset the inputs and rebuild
' ComboBox1's list of targets for their mode. Go_Click then picks one solver from the selected
' target and the checked radio; the solver reads SideXBox, SideYBox, AreaBox and the angle
' spinners, and writes AnswerBox. Button3 enables the boxes a target needs or shows Form3,
' CONFIGCOS or COSQ, and the TextChanged handlers lock the other inputs while a box holds
' lowercase letters. The calculator keys share Display, Numerator and the operator flags: an
' operator key stores the first number and sets its flag, and Equals applies that flag to the
' second number.
Imports System.IO
Partial Public Class Main
    ''' <summary>
    ''' Holds the result written by the side solvers and AngleX_Sine. It is a Decimal, so a NaN or
    ''' infinite Double assigned to it throws OverflowException, which Go_Click reports.
    ''' </summary>
    Dim Ans As Decimal
    ''' <summary>
    ''' First calculator operand, written by StoreNumerator and read by Equals_Click.
    ''' </summary>
    Dim Numerator = 0

    ''' <summary>
    ''' Pending calculator operator. Each operator key sets its own flag, and Equals_Click tests
    ''' them in the order Plus, Minus, Mult, Div and then clears all four.
    ''' </summary>
    Dim MinusClick As Boolean = False
    Dim PlusClick As Boolean = False
    Dim DivClick As Boolean = False
    Dim MultClick As Boolean = False
    ''' <summary>
    ''' Also runs when AreaRadio is being unchecked by another radio. The image, labels and resets
    ''' happen either way, while the list edits below are guarded by AreaRadio.Checked.
    ''' </summary>
    Private Sub AreaRadio_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AreaRadio.CheckedChanged
        PictureBox1.Load("Torledor_Previews/AreaRule.png")
        Form3.Visible = False
        NumericUpDown2.Visible = False
        Label6.Text = "Area:"
        Label4.Text = "Sin<X>"
        ' And binds tighter than Or, so the file test only qualifies the spinner test. Text in
        ' either side box always takes this branch and shows ClearNote, even when the file exists.
        ' With empty boxes, a spinner above 20 and no file also land here.
        If SideXBox.TextLength > 0 Or SideYBox.TextLength > 0 Or NumericUpDown1.Value > 20 And IO.File.Exists("c:\Program Files\Torledor\Trigbase\Subjects.bat") = False Then
            ClearNote.Show()
            SideYBox.Clear()
            SideXBox.Clear()
            AreaBox.Clear()
            ' Every input is reset and disabled, so the user must pick a target again; Button3
            ' then enables the boxes that target needs.
            NumericUpDown1.Value = 20
            NumericUpDown2.Value = 20
            AnswerBox.Clear()
            ComboBox1.Text = "      --Start Here--"
            Status.Text = "Ready"
            SideXBox.Enabled = False
            SideYBox.Enabled = False
            AreaBox.Enabled = False
            NumericUpDown1.Enabled = False
            NumericUpDown2.Enabled = False
            ' Area mode lists Area and drops AngleY and SideZ. The Contains test keeps Area from
            ' being added twice when the radio is checked again.
            If AreaRadio.Checked = True And ComboBox1.Items.Contains("Area") = False Then
                ComboBox1.Items.Add("Area")
                ComboBox1.Items.Remove("AngleY")
                ComboBox1.Items.Remove("SideZ")
            End If
        ElseIf IO.File.Exists("c:\Program Files\Torledor\Trigbase\Subjects.bat") = True Then
            SideYBox.Clear()
            SideXBox.Clear()
            AreaBox.Clear()
            NumericUpDown1.Value = 20
            NumericUpDown2.Value = 20
            AnswerBox.Clear()
            ComboBox1.Text = "      --Start Here--"
            Status.Text = "Ready"
            SideXBox.Enabled = False
            SideYBox.Enabled = False
            AreaBox.Enabled = False
            NumericUpDown1.Enabled = False
            NumericUpDown2.Enabled = False
            If AreaRadio.Checked = True And ComboBox1.Items.Contains("Area") = False Then
                ComboBox1.Items.Add("Area")
                ComboBox1.Items.Remove("AngleY")
                ComboBox1.Items.Remove("SideZ")
            End If
        Else
            ' Both side boxes are empty, the file is missing and the spinner is at 20 or below, so
            ' only the target list is updated.
            If AreaRadio.Checked = True And ComboBox1.Items.Contains("Area") = False Then
                ComboBox1.Items.Add("Area")
                ComboBox1.Items.Remove("AngleY")
                ComboBox1.Items.Remove("SideZ")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Area is removed from the list whenever this handler runs, checked or not. NumericUpDown2 is
    ''' visible only while this radio is checked, because the sine solvers read a second angle from
    ''' it.
    ''' </summary>
    Private Sub SineRadio_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SineRadio.CheckedChanged
        PictureBox1.Load("Torledor_Previews/SineRule.png")
        ComboBox1.Items.Remove("Area")
        Label6.Text = "Sin<A>"
        Label4.Text = "Sin<B>"
        NumericUpDown2.Visible = SineRadio.Checked
        If SideXBox.TextLength > 0 Or SideYBox.TextLength > 0 Or NumericUpDown1.Value > 20 And IO.File.Exists("c:\Program Files\Torledor\Trigbase\Subjects.bat") = False Then
            ClearNote.Show()
            SideYBox.Clear()
            SideXBox.Clear()
            AreaBox.Clear()
            NumericUpDown1.Value = 20
            NumericUpDown2.Value = 20
            AnswerBox.Clear()
            ComboBox1.Text = "      --Start Here--"
            Status.Text = "Ready"
            SideXBox.Enabled = False
            SideYBox.Enabled = False
            AreaBox.Enabled = False
            NumericUpDown1.Enabled = False
            NumericUpDown2.Enabled = False
            ' Sine mode lists AngleY and drops SideZ; the Contains test prevents a duplicate
            ' AngleY.
            If SineRadio.Checked = True And ComboBox1.Items.Contains("AngleY") = False Then
                ComboBox1.Items.Add("AngleY")
                ComboBox1.Items.Remove("SideZ")
            End If
        ElseIf IO.File.Exists("c:\Program Files\Torledor\Trigbase\Subjects.bat") = True Then
            SideYBox.Clear()
            SideXBox.Clear()
            AreaBox.Clear()
            NumericUpDown1.Value = 20
            NumericUpDown2.Value = 20
            AnswerBox.Clear()
            ComboBox1.Text = "      --Start Here--"
            Status.Text = "Ready"
            SideXBox.Enabled = False
            SideYBox.Enabled = False
            AreaBox.Enabled = False
            NumericUpDown1.Enabled = False
            NumericUpDown2.Enabled = False
            If SineRadio.Checked = True And ComboBox1.Items.Contains("AngleY") = False Then
                ComboBox1.Items.Add("AngleY")
                ComboBox1.Items.Remove("SideZ")
            End If
        Else
            If SineRadio.Checked = True And ComboBox1.Items.Contains("AngleY") = False Then
                ComboBox1.Items.Add("AngleY")
                ComboBox1.Items.Remove("SideZ")
            End If
        End If


    End Sub

    ''' <summary>
    ''' Cosine mode has no AngleY or Area target, and it reuses AreaBox for the third side, which is
    ''' why Label6 now reads SideZ.
    ''' </summary>
    Private Sub CosineRadio_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CosineRadio.CheckedChanged
        PictureBox1.Load("Torledor_Previews/CosineRule.png")
        Form3.Visible = False
        NumericUpDown2.Visible = False
        ComboBox1.Items.Remove("AngleY")
        ComboBox1.Items.Remove("Area")
        Label6.Text = "SideZ:"
        Label4.Text = "Cos<X>"
        If SideXBox.TextLength > 0 Or SideYBox.TextLength > 0 Or NumericUpDown1.Value > 20 And IO.File.Exists("c:\Program Files\Torledor\Trigbase\Subjects.bat") = False Then
            ClearNote.Show()
            SideYBox.Clear()
            SideXBox.Clear()
            AreaBox.Clear()
            NumericUpDown1.Value = 20
            NumericUpDown2.Value = 20
            AnswerBox.Clear()
            ComboBox1.Text = "      --Start Here--"
            Status.Text = "Ready"
            SideXBox.Enabled = False
            SideYBox.Enabled = False
            AreaBox.Enabled = False
            NumericUpDown1.Enabled = False
            NumericUpDown2.Enabled = False
            ' Items.Add appends, so AngleX is removed and added back after SideZ to keep it at the
            ' end of the list. This runs only while SideZ is missing from the list.
            If CosineRadio.Checked = True And ComboBox1.Items.Contains("SideZ") = False Then
                ComboBox1.Items.Remove("AngleX")
                ComboBox1.Items.Add("SideZ")
                ComboBox1.Items.Add("AngleX")
            End If
        ElseIf IO.File.Exists("c:\Program Files\Torledor\Trigbase\Subjects.bat") = True Then
            SideYBox.Clear()
            SideXBox.Clear()
            AreaBox.Clear()
            NumericUpDown1.Value = 20
            NumericUpDown2.Value = 20
            AnswerBox.Clear()
            ComboBox1.Text = "      --Start Here--"
            Status.Text = "Ready"
            SideXBox.Enabled = False
            SideYBox.Enabled = False
            AreaBox.Enabled = False
            NumericUpDown1.Enabled = False
            NumericUpDown2.Enabled = False
            If CosineRadio.Checked = True And ComboBox1.Items.Contains("SideZ") = False Then
                ComboBox1.Items.Remove("AngleX")
                ComboBox1.Items.Add("SideZ")
                ComboBox1.Items.Add("AngleX")
            End If
        Else
            If CosineRadio.Checked = True And ComboBox1.Items.Contains("SideZ") = False Then
                ComboBox1.Items.Remove("AngleX")
                ComboBox1.Items.Add("SideZ")
                ComboBox1.Items.Add("AngleX")
            End If

        End If


    End Sub


    ''' <summary>
    ''' When the file exists, End stops the program at once; otherwise SPECIALTHANKS is shown
    ''' instead of exiting here.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Dim File As String = "c:/Program Files/Torledor/Trigbase/Torledor.bat"
        If IO.File.Exists(File) Then
            End
        Else
            SPECIALTHANKS.Show()
        End If
    End Sub

    ''' <summary>
    ''' Same exit rule as the menu item, but it checks a different path, Torledor_EXIT, which has no
    ''' extension.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click


        Dim FILER As String = "c:\Program Files\Torledor\Trigbase\Torledor_EXIT"
        If IO.File.Exists(FILER) Then
            End
        ElseIf IO.File.Exists(FILER) = False Then
            SPECIALTHANKS.Show()
        End If

    End Sub

    Private Sub PreviewsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreviewsToolStripMenuItem.Click


        Previews.Show()
    End Sub
    'Form load event.


    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Counts the passes of the splash loop.
        Dim num As Integer = 0
RepeatTheSplash:

        ' Each GoTo from the For loop below comes back here with num one higher, so this label is
        ' reached 100001 times, for num values 0 through 100000.
        SplashScreen1.Show()
        ' Only the last pass hides the splash. Opacity is a fraction from 0 to 1, so 100 is held
        ' at fully opaque.
        If num = 100000 Then
            SplashScreen1.Hide()
            Me.Opacity = 100
        End If
        num = num + 1
        ' The loop never iterates normally, because its first pass jumps back to the label. Once
        ' num is 100001, the range 100001 To 100000 is empty and control falls through to the
        ' setup below.
        For I = num To 100000
            GoTo RepeatTheSplash
        Next


        Previews.RadioButton1.Select()
        AreaRadio.Select()
        ComboBox1.Focus()
        ' Only Sine mode uses the second angle spinner.
        NumericUpDown2.Visible = False


    End Sub
    'Calculates.

    Private Sub Go_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Go.Click

        ' Every solver runs inside this Try. Errors such as an empty box failing conversion, a
        ' Decimal division by zero or a NaN stored in a Decimal end in the message box below.
        Try
            ' A target is matched by its item text together with the checked radio. A pair not
            ' listed here, such as SideZ in Area mode, does nothing.
            If ComboBox1.SelectedItem = Nothing Then
                MessageBox.Show("Please select subject formular in the Solving menu.", "Notification", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ElseIf ComboBox1.SelectedItem.Equals("SideX") = True And AreaRadio.Checked = True Then
                SideX_Area()
            ElseIf ComboBox1.SelectedItem = "SideY" And AreaRadio.Checked = True Then
                SideY_Area()
            ElseIf ComboBox1.SelectedItem = "AngleX" And AreaRadio.Checked = True Then
                ' Angle_Area writes no note, so the decimals note left by an earlier side
                ' calculation is cleared first.
                Label9.Text = " "
                ' A nonzero Fixer only flags Fixer with an error icon; the angle is still computed
                ' below.
                If Fixer.Value > 0 Then
                    ErrorProvider1.SetError(Fixer, "An angle does not have decimals.")

                Else
                    ErrorProvider1.Clear()
                End If

                Angle_Area()

            ElseIf ComboBox1.SelectedItem = "Area" And AreaRadio.Checked = True Then
                Area_Area()
            ElseIf ComboBox1.SelectedItem = "SideX" And SineRadio.Checked = True Then
                SideX_Sine()

            ElseIf SineRadio.Checked = True And ComboBox1.SelectedItem = "SideY" Then
                SideY_Sine()
            ElseIf ComboBox1.SelectedItem = "AngleX" And SineRadio.Checked = True Then
                Label9.Text = " "

                If Fixer.Value > 0 Then
                    ErrorProvider1.SetError(Fixer, "An angle does not have decimals.")
                Else
                    ErrorProvider1.Clear()
                End If

                AngleX_Sine()

            ElseIf ComboBox1.SelectedItem = "AngleY" And SineRadio.Checked = True Then
                Label9.Text = " "
                If Fixer.Value > 0 Then
                    ErrorProvider1.SetError(Fixer, "An angle does not have decimals.")

                Else
                    ErrorProvider1.Clear()
                End If

                AngleY_Sine()
                'Cosine rule
            ElseIf ComboBox1.SelectedItem = "SideX" And CosineRadio.Checked = True Then
                SideX_Cosine()

            ElseIf ComboBox1.SelectedItem = "SideY" And CosineRadio.Checked = True Then
                SideY_Cosine()

            ElseIf ComboBox1.SelectedItem = "SideZ" And CosineRadio.Checked = True Then
                SideZ_Cosine()


            ElseIf ComboBox1.SelectedItem = "AngleX" And CosineRadio.Checked = True Then
                Label9.Text = " "
                If Fixer.Value > 0 Then
                    ErrorProvider1.SetError(Fixer, "Angles do not have decimals.")
                Else
                    ErrorProvider1.Clear()
                End If
                Angle_Cosine()


            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Notification", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Solves side X by the cosine rule, sqrt(y² + z² − 2yz·cos A), with Y from SideYBox, Z from
    ''' AreaBox and the angle from NumericUpDown1. Example: y = 5, z = 8 and 60 degrees give 25 + 64
    ''' − 80 × 0.5 = 49 under the root, so about 7 cm.
    ''' </summary>
    Sub SideX_Cosine()
        Dim sides As Integer 'Variable to store values from both sidex and sidey boxes and later used as exempt their powers
        Dim SideZ As Integer
        Dim SideY As Integer 'Declares a variable to contain the numeric value of text box SideY.
        Dim Radians As Decimal
        'Initializes a variable to store the radians of the values.
        'Checks for letters to avoid runtime parse errors.
        If IsLetters(SideYBox.Text) Or IsLetters(AreaBox.Text) Then
            ' IsLetters tests only the first character. When it matches, the error icon is set but
            ' SideY and SideZ stay 0, so the formula still runs and shows 0 cm.
            ErrorProvider1.SetError(NumericUpDown1, "Invalid Input.")
        Else
            ' Assigning text to an Integer uses VB conversion rules: "3.5" rounds to 4, and an
            ' empty box throws InvalidCastException, which Go_Click reports.
            SideY = SideYBox.Text 'The value of SideY.
            SideZ = AreaBox.Text 'The value of SideZ.
        End If
        sides = Math.Pow(SideY, 2) + Math.Pow(SideZ, 2) 'This is the variable that holds the values for both sides' powers... 
        Dim Total As Integer = 2 * (SideY * SideZ)
        Radians = ToRadians(NumericUpDown1.Value) 'Returns the radian of the given angle.
        Ans = Math.Sqrt(sides - Total * Math.Cos(Radians))
        AnswerBox.Text = Ans & " cm"
        Label9.Text = "NOTE: You can tune the decimals of your answer" & vbNewLine & "using the control labeled Decimals then, Click Calculate again."
    End Sub
    ''' <summary>
    ''' Solves side Y as sqrt(x² + z² − 2xz·cos A) from SideXBox, AreaBox (side Z) and
    ''' NumericUpDown1. Unlike the other solvers, it scans SideXBox for any lowercase letter rather
    ''' than testing the first character only.
    ''' </summary>
    Sub SideY_Cosine()
        Dim SideX As Integer
        Dim SideZ As Integer

        Dim StoreBothSides As Integer 'Variable to store values from both sidex and sidey boxes and later used as exempt their powers

        Dim Radians As Decimal 'Initializes a variable to store the radians of the values.
        ' This first test looks only for "a", and a match disables Go. Any other letter leaves Go
        ' enabled and is caught by the full test below, which skips the calculation and leaves
        ' AnswerBox unchanged.
        If SideXBox.Text.Contains("a") Then
            Go.Enabled = False
            Status.Text = "Text found in SideX box. Use numeric values only."
        Else
            Status.Text = "Enter values"
            Go.Enabled = True
            'Checks for letters to avoid runtime parse errors.
        End If
        If SideXBox.Text.Contains("a") Or SideXBox.Text.Contains("b") Or SideXBox.Text.Contains("c") Or SideXBox.Text.Contains("d") Or SideXBox.Text.Contains("e") Or SideXBox.Text.Contains("f") Or SideXBox.Text.Contains("g") Or SideXBox.Text.Contains("h") Or SideXBox.Text.Contains("i") Or SideXBox.Text.Contains("j") Or SideXBox.Text.Contains("k") Or SideXBox.Text.Contains("l") Or SideXBox.Text.Contains("m") Or SideXBox.Text.Contains("n") Or SideXBox.Text.Contains("o") Or SideXBox.Text.Contains("p") Or SideXBox.Text.Contains("q") Or SideXBox.Text.Contains("r") Or SideXBox.Text.Contains("s") Or SideXBox.Text.Contains("t") Or SideXBox.Text.Contains("u") Or SideXBox.Text.Contains("v") Or SideXBox.Text.Contains("w") Or SideXBox.Text.Contains("x") Or SideXBox.Text.Contains("y") Or SideXBox.Text.Contains("z") Then
            Status.Text = "Letters found."
        Else
            SideX = SideXBox.Text 'The value of SideX.
            ' AreaBox is not checked for letters, so text there throws on conversion and Go_Click
            ' reports it.
            SideZ = AreaBox.Text 'The value of SideZ.
            StoreBothSides = Math.Pow(SideX, 2) + Math.Pow(SideZ, 2) 'Stores both the power values of side provided.
            Dim Others As Integer = 2 * (SideX * SideZ)
            Radians = ToRadians(NumericUpDown1.Value) 'Returns the radian of the given angle.
            Ans = Math.Sqrt(StoreBothSides - Others * Math.Cos(Radians))
            AnswerBox.Text = Ans & " cm"
            Label9.Text = "NOTE: You can tune the decimals of your answer" & vbNewLine & "using the control labeled Decimals then, Click Calculate again."
        End If


    End Sub
    ''' <summary>
    ''' Solves side Z as sqrt(x² + y² − 2xy·cos A) from the two side boxes and NumericUpDown1; the
    ''' letter check and zero fallback work as in SideX_Cosine. Example: 3, 4 and 90 degrees give 25
    ''' under the root minus a near-zero cosine term, so about 5 cm.
    ''' </summary>
    Sub SideZ_Cosine()
        Dim SideX As Integer
        Dim SideY As Integer
        Dim StoreBothSides As Integer 'Variable to store values from both sidex and sidey boxes and later used as exempt their powers
        Dim Radians As Decimal 'Initializes a variable to store the radians of the values.

        'Checks for letters to avoid runtime parse errors.
        If IsLetters(SideXBox.Text) Or IsLetters(SideYBox.Text) Then
            ErrorProvider1.SetError(NumericUpDown1, "Invalid Input.")
        Else
            SideY = SideYBox.Text
            SideX = SideXBox.Text
        End If

        StoreBothSides = Math.Pow(SideY, 2) + Math.Pow(SideX, 2) 'Stores both the power values of side provided.
        Dim Others As Integer = 2 * (SideY * SideX)
        Radians = ToRadians(NumericUpDown1.Value) 'Returns the radian of the given angle.
        Ans = Math.Sqrt(StoreBothSides - Others * Math.Cos(Radians))
        AnswerBox.Text = Ans & " cm"
        Label9.Text = "NOTE: You can tune the decimals of your answer" & vbNewLine & "using the control labeled Decimals then, Click Calculate again."
    End Sub
    ''' <summary>
    ''' Finds the angle opposite side X from all three sides and rounds it to whole degrees
    ''' regardless of Fixer. Y comes from SideYBox and Z from AreaBox.
    ''' </summary>
    Sub Angle_Cosine()

        Dim SideX As Integer = 0
        Dim SideY As Integer = 0
        Dim Division As Decimal
        Dim AreaDivision As Decimal
        Dim SideZ As Integer = 0
        Dim STORE As Decimal
        Dim DIVIDEND As Decimal
        Dim SidexPower As Integer
        Dim SideyPower As Integer
        Dim SidezPower As Integer

        'Checks for letters to avoid runtime parse errors.
        If IsLetters(SideXBox.Text) Or IsLetters(AreaBox.Text) Or IsLetters(AreaBox.Text) Then
            ' The test covers SideXBox and AreaBox only, so letters in SideYBox throw on
            ' conversion below.
            ErrorProvider1.SetError(NumericUpDown1, "Invalid Input.")
        Else
            SideX = SideXBox.Text
            SideY = SideYBox.Text
            SideZ = AreaBox.Text

        End If


        ' Z and Y are carried as Decimals into the 2yz divisor, so a zero side throws
        ' DivideByZeroException rather than giving infinity.
        AreaDivision = SideZ
        Division = SideY
        SidexPower = Math.Pow(SideX, 2)

        SideyPower = Math.Pow(SideY, 2)
        SidezPower = Math.Pow(SideZ, 2)
        STORE = SideyPower + SidezPower
        DIVIDEND = SidexPower - STORE

        ' Both branches negate the dividend to give y^2 + z^2 - x^2. Example: x = 3, y = 4, z = 5
        ' gives 9 - 41 = -32, then 32 / 40 = 0.8, and Acos gives 36.87, shown as 37 degrees.
        If DIVIDEND < 0 Then
            DIVIDEND = DIVIDEND / -1
            Dim DIVISOR As Decimal
            DIVISOR = 2 * (Division * AreaDivision)
            Dim DIV As Decimal
            DIV = DIVIDEND / DIVISOR
            ' Sides that cannot form a triangle push the ratio outside −1 to 1, so Acos returns
            ' NaN and the answer text shows it instead of an angle.
            AnswerBox.Text = Math.Round((Math.Acos(DIV) * 180) / Math.PI, 0) & " degrees"
            Exit Sub
        End If
        Dim DIVISOR2 As Decimal
        DIVISOR2 = 2 * (AreaDivision * Division)
        Dim DIV2 As Decimal
        DIV2 = -DIVIDEND / DIVISOR2
        AnswerBox.Text = Math.Round((Math.Acos(DIV2) * 180) / Math.PI, 0) & " degrees"
    End Sub

    ''' <summary>
    ''' Solves an angle from sin = x·sin(A)/y, with A from NumericUpDown2, rounded to whole degrees.
    ''' Example: x = 4, y = 8 and A = 30 give 4 × 0.5 / 8 = 0.25, about 14.48 degrees, shown as 14.
    ''' </summary>
    Sub AngleX_Sine()
        Dim SideX As Decimal
        Dim SideY As Decimal
        ' Empty boxes stop here with a warning; any other text goes to CInt, which rounds decimals
        ' and throws on letters.
        If SideXBox.TextLength = 0 Or SideYBox.TextLength = 0 Then
            MessageBox.Show("Please enter your values in the box.", "Notification", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        Else
            SideX = CInt(SideXBox.Text) 'The value of SideX.
            SideY = CInt(SideYBox.Text) 'The value of SideY
        End If
        Dim SineA As Double
        SineA = Math.Sin(ToRadians(NumericUpDown2.Value))
        Dim Dividend As Decimal = SideX * SineA
        Dim DIV As Decimal = Dividend / SideY
        ' A ratio above 1 makes Asin return NaN. Converting that to the Decimal returned by
        ' ToDegrees throws, and Go_Click reports it.
        Ans = Math.Round(ToDegrees(Math.Asin(DIV)), 0)
        ' A negative ratio, from a negative side or angle, gives a negative angle that is shown as
        ' its magnitude. Both branches show the same text.
        If Ans < 0 Then
            Ans = Ans / -1
            Label9.Text = "NOTE: You can tune the decimals of your answer" & vbNewLine & "using the control labeled Decimals in Configuration window then Click Save Settings; Click Calculate again."
            AnswerBox.Text = Ans & " degrees"
        Else
            Label9.Text = "NOTE: You can tune the decimals of your answer" & vbNewLine & "using the control labeled Decimals in Configuration window then Click Save Settings; Click Calculate again."
            AnswerBox.Text = Ans & " degrees"
        End If


    End Sub
    ''' <summary>
    ''' Solves the other angle from sin = y·sin(A)/x, with A from NumericUpDown2, rounded to
    ''' Form3.DecimalsUpDown places. Ratios of 1 or more are rejected, while a ratio below −1 still
    ''' reaches Asin and the NaN conversion in ToDegrees throws.
    ''' </summary>
    Sub AngleY_Sine()

        Dim SideX As Decimal
        Dim SideY As Decimal
        ' When SideXBox starts with a letter, the warning appears but both sides stay 0, and the
        ' Decimal division below throws DivideByZeroException, which Go_Click reports.
        If IsLetters(SideXBox.Text) Then
            MessageBox.Show("Please enter your values in the box.", "Notification", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            SideX = CInt(SideXBox.Text) 'The value of SideX.
            SideY = CInt(SideYBox.Text) 'The value of SideY
        End If
        Dim SineA As Double
        SineA = Math.Sin(ToRadians(NumericUpDown2.Value))
        Dim Dividend As Decimal = SideY * SineA
        Dim DIV As Decimal = Dividend / SideX
        If DIV >= 1 Then
            AnswerBox.Text = "Invalid number."
        Else
            AnswerBox.Text = Math.Round((ToDegrees(Math.Asin(DIV))), CInt(Form3.DecimalsUpDown.Value)) & " degrees"
        End If
    End Sub
    ''' <summary>
    ''' Solves side X by the sine rule as y·sin(NumericUpDown2)/sin(NumericUpDown1), rounded to
    ''' Form3.DecimalsUpDown places. Example: y = 10 with angles 30 and 90 gives 10 × 0.5 / 1 = 5
    ''' cm.
    ''' </summary>
    Sub SideX_Sine()
        Dim SideY As Decimal

        If IsLetters(SideYBox.Text) Then
            ' A leading letter only flags the error; SideY stays 0, which gives 0 cm for any
            ' nonzero angle.
            ErrorProvider1.SetError(NumericUpDown1, "Invalid Input.")
        Else
            SideY = SideYBox.Text
        End If

        Dim Dividend As Decimal
        Dividend = Math.Sin(ToRadians(NumericUpDown2.Value)) * SideY
        ' Dividing the Decimal by the Double from Math.Sin makes this a Double division. A 0
        ' degree NumericUpDown1 therefore yields an infinite or NaN value, which throws when
        ' stored in the Decimal Ans.
        Ans = Math.Round(Dividend / Math.Sin(ToRadians(NumericUpDown1.Value)), CInt(Form3.DecimalsUpDown.Value))
        ' A negative result, for example from an angle over 180 degrees, is shown as its
        ' magnitude.
        If Ans < 0 Then
            Ans = Ans / -1
            Label9.Text = "NOTE: You can tune the decimals of your answer" & vbNewLine & "using the control labeled Decimals in Configuration window then, Click Save Settings; Click Calculate again."
            AnswerBox.Text = Ans & " cm"

        Else
            Label9.Text = "NOTE: You can tune the decimals of your answer" & vbNewLine & "using the control labeled Decimals in Configuration window then, Click Save Settings; Click Calculate again."
            AnswerBox.Text = Ans & " cm"
        End If
    End Sub
    ''' <summary>
    ''' Mirror of SideX_Sine: x·sin(NumericUpDown1)/sin(NumericUpDown2). AreaBox is tested for
    ''' letters though it is not used, and a failed test shows an error but still computes with
    ''' SideX at 0.
    ''' </summary>
    Sub SideY_Sine()
        Dim SideX As Decimal
        Dim Dividend As Decimal
        If IsLetters(SideXBox.Text) Or IsLetters(AreaBox.Text) Then
            MessageBox.Show("Please enter your values in the box.", "Notification", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            SideX = SideXBox.Text
        End If
        Dividend = Math.Sin(ToRadians(NumericUpDown1.Value)) * SideX
        Ans = Math.Round(Dividend / Math.Sin(ToRadians(NumericUpDown2.Value)), CInt(Form3.DecimalsUpDown.Value))
        If Ans < 0 Then
            Ans = Ans / -1
            Label9.Text = "NOTE: You can tune the decimals of your answer" & vbNewLine & "using the control labeled Decimals in Configuration window then, Click Save Settings; Click Calculate again."
            AnswerBox.Text = Ans & " cm"
        Else
            Label9.Text = "NOTE: You can tune the decimals of your answer" & vbNewLine & "using the control labeled Decimals in Configuration window then, Click Save Settings; Click Calculate again."
            AnswerBox.Text = Ans & " cm"

        End If
    End Sub
    ''' <summary>
    ''' Solves side Y by inverting Area_Area's product: area/(x·sin A), rounded to Fixer places.
    ''' Example: area 12, x = 4 and 30 degrees give 12 / 2 = 6 cm.
    ''' </summary>
    Sub SideY_Area()
        Dim Area As Decimal
        Dim SideX As Decimal
        If IsLetters(SideXBox.Text) Or IsLetters(Me.AreaBox.Text) Then
            ErrorProvider1.SetError(NumericUpDown1, "Invalid Input.")
        Else
            SideX = CInt(SideXBox.Text)
            Area = CInt(Me.AreaBox.Text)
        End If
        ' Variation is a Decimal, so a zero SideX (including one left at 0 by a failed letter
        ' check) or a 0 degree angle makes the division throw DivideByZeroException.
        Dim Variation As Decimal = Math.Sin(ToRadians(NumericUpDown1.Value)) * SideX

        Ans = Math.Round(Area / Variation, CInt(Fixer.Value))
        If Ans < 0 Then
            Ans = Ans / -1
            Label9.Text = "NOTE: You can tune the decimals of your answer" & vbNewLine & "using the control labeled Decimals then, Click Calculate again."
            AnswerBox.Text = Ans & " cm"
        Else
            Label9.Text = "NOTE: You can tune the decimals of your answer" & vbNewLine & "using the control labeled Decimals then, Click Calculate again."
            AnswerBox.Text = Ans & " cm"
        End If

    End Sub

    ''' <summary>
    ''' The argument is untyped, so the arithmetic is late bound, and the result is a Decimal. π/6
    ''' gives about 30, while a NaN or infinite input throws OverflowException on the conversion.
    ''' </summary>
    Private Function ToDegrees(ByVal x) As Decimal
        Return (x * 180) / Math.PI
    End Function

    ''' <summary>
    ''' Shared, so it needs no form instance. 180 gives π to Decimal precision, and callers pass
    ''' both Decimal spinner values and Doubles.
    ''' </summary>
    Public Shared Function ToRadians(ByVal n) As Decimal
        Return (Math.PI * n) / 180
    End Function

    ''' <summary>
    ''' A String argument is narrowed to its first Char, so only that character is tested and only
    ''' lowercase a to z count. "4a" and "A4" both pass, and the callers' conversions then throw.
    ''' </summary>
    Private Function IsLetters(ByVal Control As Char)
        'a,b,c,d, ETCETERA to checks for invalid input.
        Return Control >= "a"c And Control <= "z"c
    End Function

    ''' <summary>
    ''' Solves the angle from the same product as Area_Area: asin(area/(x·y)), rounded to one
    ''' decimal regardless of Fixer. Example: area 6, x = 3 and y = 4 give 0.5 and 30 degrees.
    ''' </summary>
    Sub Angle_Area()
        Dim Area As Decimal

        Dim SideX As Integer
        Dim SideY As Integer

        Dim Answer As Decimal

        If IsLetters(SideXBox.Text) Or IsLetters(SideYBox.Text) Or IsLetters(AreaBox.Text) Then
            ErrorProvider1.SetError(NumericUpDown1, "Invalid Input.")
        Else


            SideY = SideYBox.Text
            SideX = SideXBox.Text
            Area = CInt(AreaBox.Text)

        End If
        Dim Product As Integer
        ' Product is an Integer and Area a Decimal, so the division is a Decimal division and a
        ' zero side throws DivideByZeroException.
        Product = SideY * SideX
        Answer = Area / Product
        ' Only ratios above 1 are rejected. A ratio of exactly 1 gives 90 degrees, and one below
        ' −1, from negative inputs, gives NaN.
        If Answer > 1 Then
            AnswerBox.Text = "Invalid number."

        Else
            AnswerBox.Text = Math.Round(Math.Asin(Answer) * 180 / Math.PI, 1) & " degrees"
        End If
    End Sub
    ''' <summary>
    ''' Solves side X as area/(y·sin A), the counterpart of SideY_Area. All of its work sits inside
    ''' the Else, so a leading letter leaves AnswerBox untouched.
    ''' </summary>
    Sub SideX_Area()
        Dim Area As Decimal
        Dim SideY As Integer
        If IsLetters(SideYBox.Text) Or IsLetters(AreaBox.Text) Then
            ErrorProvider1.SetError(NumericUpDown1, "Invalid Input.")
        Else
            ' Int32.Parse rejects "3.5" with a FormatException, while the CInt on the next line
            ' rounds the area text "3.5" to 4.
            SideY = Int32.Parse(SideYBox.Text)
            Area = CInt(AreaBox.Text)
            ErrorProvider1.Clear()
            Dim Variation As Decimal
            Variation = Math.Sin(ToRadians(NumericUpDown1.Value)) * SideY


            Ans = Math.Round(Area / Variation, CInt(Fixer.Value))

            If Ans < 0 Then
                Ans = Ans / -1
                ' Ans is already rounded to Fixer places, so this second rounding leaves it
                ' unchanged.
                AnswerBox.Text = Math.Round(Ans, CInt(Fixer.Value)) & " cm"
                Label9.Text = "NOTE: You can tune the decimals of your answer" & vbNewLine & "using the control labeled Decimals then, Click Calculate again."

            Else
                AnswerBox.Text = Math.Round(Ans, CInt(Fixer.Value)) & " cm"
                Label9.Text = "NOTE: You can tune the decimals of your answer" & vbNewLine & "using the control labeled Decimals then, Click Calculate again."
            End If
        End If

    End Sub


    ''' <summary>
    ''' Computes x·y·sin A with the angle from NumericUpDown1, rounded to Fixer places; SideX_Area,
    ''' SideY_Area and Angle_Area invert this same product. Example: 3, 4 and 30 degrees give 6
    ''' cm^2.
    ''' </summary>
    Sub Area_Area()
        Dim Area As Decimal
        Dim SideX As Decimal
        Dim SideY As Decimal

        If IsLetters(SideXBox.Text) Or IsLetters(Me.SideYBox.Text) Then
            ErrorProvider1.SetError(NumericUpDown1, "Invalid Input.")
        Else
            SideX = CInt(SideXBox.Text)
            SideY = CInt(Me.SideYBox.Text)
        End If
        Dim Product As Decimal
        Product = SideY * SideX
        Area = Math.Round(Product * Math.Sin(ToRadians(NumericUpDown1.Value)), CInt(Fixer.Value))

        If Area < 0 Then
            Area = Area / -1
            Label9.Text = "NOTE: You can tune the decimals of your answer" & vbNewLine & "using the control labeled Decimals then, Click Calculate again."
            AnswerBox.Text = Area & " cm^2"
        Else
            Label9.Text = "NOTE: You can tune the decimals of your answer" & vbNewLine & "using the control labeled Decimals then, Click Calculate again."
            AnswerBox.Text = Area & " cm^2"
        End If
    End Sub
    'Event Resets.

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        'This Button resets the AnswerBox and SideXBox but does not track the The ComboBox subject Items.
        If AreaRadio.Checked = True And ComboBox1.SelectedItem = "SideX" Then

            ' Side X is the target here, so its box is disabled while Y, the area and the angle
            ' become inputs.
            SideXBox.Clear()
            AnswerBox.Clear()

            AreaBox.Enabled = True
            NumericUpDown1.Enabled = True
            ' Raising Minimum to 20 also lifts a lower Value, such as the 0 left by the AngleX
            ' branch, up to 20.
            NumericUpDown1.Minimum = 20
            SideXBox.Enabled = False
            SideYBox.Enabled = True
            Clear.Enabled = True
            SideYBox.Focus()

        ElseIf AreaRadio.Checked = True And ComboBox1.SelectedItem = "SideY" Then
            ' Clearing SideXBox first lets its TextChanged handler run and enable SideYBox. The
            ' next line disables it again, so this order keeps the target box off.
            SideXBox.Clear()
            AnswerBox.Clear()
            SideYBox.Enabled = False
            AreaBox.Enabled = True
            NumericUpDown1.Minimum = 20
            NumericUpDown1.Enabled = True
            SideXBox.Enabled = True
            Clear.Enabled = True
            SideXBox.Focus()

        ElseIf AreaRadio.Checked = True And ComboBox1.SelectedItem = "AngleX" Then
            Clear.Enabled = True

            ' The angle is the answer in this mode, so the spinner is zeroed and locked. Minimum
            ' is lowered first because Value cannot go below it.
            NumericUpDown1.Minimum = 0
            NumericUpDown1.Value = 0
            AnswerBox.Clear()
            NumericUpDown1.Enabled = False
            AreaBox.Enabled = True
            SideXBox.Enabled = True
            SideYBox.Enabled = True
            Button3.Enabled = True
            SideXBox.Focus()

        ElseIf AreaRadio.Checked = True And ComboBox1.SelectedItem = "Area" Then
            AnswerBox.Clear()

            NumericUpDown1.Enabled = True
            AreaBox.Enabled = False
            SideXBox.Enabled = True
            SideYBox.Enabled = True
            Clear.Enabled = True
            SideXBox.Focus()
            'SINE Radio for rest.
        ElseIf SineRadio.Checked = True And ComboBox1.SelectedItem = "AngleX" Then
            ' Every sine target opens Form3, whose DecimalsUpDown sets the places the sine solvers
            ' round to.
            ErrorProvider1.Clear()

            Form3.Show()

        ElseIf SineRadio.Checked = True And ComboBox1.SelectedItem = "SideX" Then
            ErrorProvider1.Clear()

            Form3.Show()
        ElseIf SineRadio.Checked = True And ComboBox1.SelectedItem = "SideY" Then
            ErrorProvider1.Clear()
            Form3.Show()

        ElseIf SineRadio.Checked = True And ComboBox1.SelectedItem = "AngleY" Then
            ErrorProvider1.Clear()
            Form3.Show()

        ElseIf CosineRadio.Checked = True And ComboBox1.SelectedItem = "SideX" Then
            ' Cosine targets open CONFIGCOS when the Torledor.bat file exists, and COSQ otherwise.
            ErrorProvider1.Clear()
            If IO.File.Exists("C:/Program Files/Torledor/Trigbase/Torledor.bat") = True Then

                CONFIGCOS.Show()

            Else
                COSQ.Show()
            End If

        ElseIf CosineRadio.Checked = True And ComboBox1.SelectedItem = "SideY" Then
            ErrorProvider1.Clear()
            If IO.File.Exists("C:/Program Files/Torledor/Trigbase/Torledor.bat") = True Then
                CONFIGCOS.Show()
            Else
                COSQ.Show()
            End If

        ElseIf CosineRadio.Checked = True And ComboBox1.SelectedItem = "SideZ" Then
            ErrorProvider1.Clear()
            If IO.File.Exists("C:/Program Files/Torledor/Trigbase/Torledor.bat") = True Then
                CONFIGCOS.Show()
            Else
                COSQ.Show()
            End If

        ElseIf CosineRadio.Checked = True And ComboBox1.SelectedItem = "AngleX" Then
            ErrorProvider1.Clear()
            If IO.File.Exists("C:/Program Files/Torledor/Trigbase/Torledor.bat") = True Then
                CONFIGCOS.Show()
            Else
                COSQ.Show()
            End If

        ElseIf ComboBox1.SelectedItem = Nothing Then
            ' Reached only with no item selected; any other unmatched pair just clears the error
            ' icons.
            ErrorProvider1.SetError(ComboBox1, "Select a subject of formular in the box.")
        Else
            ErrorProvider1.Clear()

        End If
    End Sub

    ''' <summary>
    ''' This file gives it no Handles clause. When it runs, it makes Enter press Go once Area is the
    ''' target and both side boxes have text.
    ''' </summary>
    Private Sub AngleBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If ComboBox1.SelectedItem = "Area" And SideXBox.TextLength > 0 And SideYBox.TextLength > 0 Then
            Me.AcceptButton = Go
        End If
    End Sub

    ''' <summary>
    ''' A No answer leaves every box as it is. Clearing a box that held text raises its TextChanged
    ''' handler, which enables the other inputs and Go.
    ''' </summary>
    Private Sub Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Clear.Click
        If MessageBox.Show("Are you sure you want to clear all?", "Notification", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
            AnswerBox.Clear()
            SideXBox.Clear()
            SideYBox.Clear()
            AreaBox.Clear()
            NumericUpDown1.Value = 20
            NumericUpDown2.Value = 20
        End If
    End Sub



    Private Sub ConfigureToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Previews.Show()
    End Sub

    Private Sub PreviewsToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreviewsToolStripMenuItem1.Click
        Previews.Show()

    End Sub

    Private Sub TorledorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TorledorToolStripMenuItem.Click
        TRIG.ShowDialog()

    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Helper.Show()
    End Sub


    ''' <summary>
    ''' Forces a garbage collection and repaints the form; nothing is closed.
    ''' </summary>
    Private Sub ExitToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem1.Click

        GC.Collect()
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Asks for confirmation only when a side box has text; Application.Restart then closes and
    ''' relaunches the program.
    ''' </summary>
    Private Sub RestartToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RestartToolStripMenuItem.Click
        If SideXBox.TextLength > 0 Or SideYBox.TextLength > 0 Then
            If MessageBox.Show("Make sure that you are done with your current calculations.", "Notification", MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.Yes Then
                Application.Restart()
            End If
        Else
            Application.Restart()
        End If
    End Sub

    Private Sub ExitToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem2.Click
        ' A third exit path that checks yet another file name and follows the same
        ' End-or-SPECIALTHANKS rule.
        Dim prompt As String = "c:\Program Files\Torledor\Trigbase\Torledor"
        If IO.File.Exists(prompt) Then
            End
        ElseIf IO.File.Exists(prompt) = False Then
            SPECIALTHANKS.Show()
        End If
    End Sub

    ''' <summary>
    ''' Scans the whole text for lowercase letters on every change. While one is present, Go and the
    ''' other two boxes stay disabled and the message box appears on each further change, so typing
    ''' "ab" shows it twice. Capitals and symbols pass here and fail later in conversion.
    ''' </summary>
    Private Sub SideXBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SideXBox.TextChanged
        If Me.SideXBox.Text.Contains("a") Or Me.SideXBox.Text.Contains("b") Or Me.SideXBox.Text.Contains("c") Or Me.SideXBox.Text.Contains("d") Or Me.SideXBox.Text.Contains("e") Or Me.SideXBox.Text.Contains("f") Or Me.SideXBox.Text.Contains("g") Or Me.SideXBox.Text.Contains("h") Or Me.SideXBox.Text.Contains("i") Or Me.SideXBox.Text.Contains("j") Or Me.SideXBox.Text.Contains("k") Or Me.SideXBox.Text.Contains("l") Or Me.SideXBox.Text.Contains("m") Or Me.SideXBox.Text.Contains("n") Or Me.SideXBox.Text.Contains("o") Or Me.SideXBox.Text.Contains("p") Or Me.SideXBox.Text.Contains("q") Or Me.SideXBox.Text.Contains("r") Or Me.SideXBox.Text.Contains("s") Or Me.SideXBox.Text.Contains("t") Or Me.SideXBox.Text.Contains("u") Or Me.SideXBox.Text.Contains("v") Or Me.SideXBox.Text.Contains("w") Or Me.SideXBox.Text.Contains("x") Or Me.SideXBox.Text.Contains("y") Or Me.SideXBox.Text.Contains("z") Then
            Go.Enabled = False
            AreaBox.Enabled = False
            SideYBox.Enabled = False
            MessageBox.Show("Invalid input.", "Notification", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Status.Text = "Invalid tokens. Use numeric values only."


        Else
            Status.Text = "Enter values"
            ' Any letter-free text, including an empty box, enables the other inputs again, which
            ' can override the Enabled settings Button3 made.
            Go.Enabled = True
            AreaBox.Enabled = True
            SideYBox.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Same rule for SideYBox, which locks SideXBox and AreaBox.
    ''' </summary>
    Private Sub SideYBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SideYBox.TextChanged
        If Me.SideYBox.Text.Contains("a") Or Me.SideYBox.Text.Contains("b") Or Me.SideYBox.Text.Contains("c") Or Me.SideYBox.Text.Contains("d") Or Me.SideYBox.Text.Contains("e") Or Me.SideYBox.Text.Contains("f") Or Me.SideYBox.Text.Contains("g") Or Me.SideYBox.Text.Contains("h") Or Me.SideYBox.Text.Contains("i") Or Me.SideYBox.Text.Contains("j") Or Me.SideYBox.Text.Contains("k") Or Me.SideYBox.Text.Contains("l") Or Me.SideYBox.Text.Contains("m") Or Me.SideYBox.Text.Contains("n") Or Me.SideYBox.Text.Contains("o") Or Me.SideYBox.Text.Contains("p") Or Me.SideYBox.Text.Contains("q") Or Me.SideYBox.Text.Contains("r") Or Me.SideYBox.Text.Contains("s") Or Me.SideYBox.Text.Contains("t") Or Me.SideYBox.Text.Contains("u") Or Me.SideYBox.Text.Contains("v") Or Me.SideYBox.Text.Contains("w") Or Me.SideYBox.Text.Contains("x") Or Me.SideYBox.Text.Contains("y") Or Me.SideYBox.Text.Contains("z") Then
            Go.Enabled = False
            SideXBox.Enabled = False
            AreaBox.Enabled = False
            MessageBox.Show("Invalid input.", "Notification", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Status.Text = "Invalid tokens. Enter numeric values only."
        Else
            Status.Text = "Enter values"
            Go.Enabled = True
            AreaBox.Enabled = True
            SideXBox.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same rule for AreaBox, which locks the two side boxes.
    ''' </summary>
    Private Sub AreaBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AreaBox.TextChanged
        If Me.AreaBox.Text.Contains("a") Or Me.AreaBox.Text.Contains("b") Or Me.AreaBox.Text.Contains("c") Or Me.AreaBox.Text.Contains("d") Or Me.AreaBox.Text.Contains("e") Or Me.AreaBox.Text.Contains("f") Or Me.AreaBox.Text.Contains("g") Or Me.AreaBox.Text.Contains("h") Or Me.AreaBox.Text.Contains("i") Or Me.AreaBox.Text.Contains("j") Or Me.AreaBox.Text.Contains("k") Or Me.AreaBox.Text.Contains("l") Or Me.AreaBox.Text.Contains("m") Or Me.AreaBox.Text.Contains("n") Or Me.AreaBox.Text.Contains("o") Or Me.AreaBox.Text.Contains("p") Or Me.AreaBox.Text.Contains("q") Or Me.AreaBox.Text.Contains("r") Or Me.AreaBox.Text.Contains("s") Or Me.AreaBox.Text.Contains("t") Or Me.AreaBox.Text.Contains("u") Or Me.AreaBox.Text.Contains("v") Or Me.AreaBox.Text.Contains("w") Or Me.AreaBox.Text.Contains("x") Or Me.AreaBox.Text.Contains("y") Or Me.AreaBox.Text.Contains("z") Then
            Go.Enabled = False
            SideXBox.Enabled = False
            SideYBox.Enabled = False
            MessageBox.Show("Invalid input.", "Notification", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Status.Text = "Invalid tokens. Enter numeric values only."
        Else
            Status.Text = "Enter values"
            Go.Enabled = True
            SideXBox.Enabled = True
            SideYBox.Enabled = True


        End If
    End Sub

    ''' <summary>
    ''' Runs whenever a solver writes AnswerBox and whenever it is cleared; only a non-empty answer
    ''' sets the status to Ready.
    ''' </summary>
    Private Sub AnswerBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnswerBox.TextChanged
        If AnswerBox.TextLength > 0 Then
            Status.Text = "Ready"
        End If
        Math.Round(Ans, CInt(Fixer.Value))

    End Sub

    Private Sub TorledorToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TorledorToolStripMenuItem2.Click
        TORLEDORCONFI.ShowDialog()
    End Sub

    Private Sub TrigcalcToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrigcalcToolStripMenuItem.Click
        Trigcalc.Show()


    End Sub

    Private Sub NotepadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NotepadToolStripMenuItem.Click
        Process.Start("notepad.exe")
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Trigcalc.Hide()


    End Sub

    ''' <summary>
    ''' Each digit key appends its own caption to Display, so the number is the concatenated text
    ''' that StoreNumerator and Equals_Click parse later.
    ''' </summary>
    Private Sub One_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles One.Click

        Display.Text += One.Text

    End Sub

    Private Sub Two_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Two.Click
        Display.Text += Two.Text
    End Sub

    Private Sub Three_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Three.Click
        Display.Text += Three.Text
    End Sub

    Private Sub Four_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Four.Click
        Display.Text += Four.Text
    End Sub

    Private Sub Five_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Five.Click
        Display.Text += Five.Text
    End Sub

    Private Sub Six_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Six.Click
        Display.Text += Six.Text
    End Sub

    Private Sub Seven_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Seven.Click

        Display.Text += Seven.Text
    End Sub

    Private Sub Eight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Eight.Click
        Display.Text += Eight.Text

    End Sub

    Private Sub Nine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Nine.Click
        Display.Text += Nine.Text
    End Sub

    ''' <summary>
    ''' A text with two dots fails Double.Parse in Equals_Click or StoreNumerator, which show the
    ''' error.
    ''' </summary>
    Private Sub Dot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Dot.Click
        Display.Text += Dot.Text
    End Sub

    Private Sub Zero_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Zero.Click

        Display.Text += Zero.Text
    End Sub

    ''' <summary>
    ''' Applies the pending operator to Numerator and the number now in Display; with no operator
    ''' pending, Display stays as typed. Example: 12, +, 3, = stores 12, sets PlusClick, then shows
    ''' 15.
    ''' </summary>
    Private Sub Equals_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Equals.Click
        Try
            ' An empty Display throws FormatException here. The flags then stay set, because the
            ' Catch skips the reset lines below.
            Dim Second As Double = Double.Parse(Display.Text)
            ' Plus is tested first. If + and then − are pressed, the second press fails to parse
            ' the cleared Display but still sets MinusClick, and = adds.
            If PlusClick Then
                Display.Text = Numerator + Second
            ElseIf MinusClick Then
                Display.Text = Numerator - Second
            ElseIf MultClick Then
                Display.Text = Numerator * Second
            ElseIf DivClick Then
                ' Double division by zero does not throw; Display shows an infinite or NaN result
                ' instead.
                Display.Text = Numerator / Second
            End If
            PlusClick = False
            MinusClick = False
            MultClick = False
            DivClick = False
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Notification", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ''' <summary>
    ''' Sin, Cos and Tan each pass their matching direct and inverse functions, so ApplyTrig handles
    ''' both modes.
    ''' </summary>
    Private Sub Sin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sin.Click
        ApplyTrig(AddressOf Math.Sin, AddressOf Math.Asin)
    End Sub

    Private Sub Cos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cos.Click
        ApplyTrig(AddressOf Math.Cos, AddressOf Math.Acos)
    End Sub

    Private Sub Tan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tan.Click
        ApplyTrig(AddressOf Math.Tan, AddressOf Math.Atan)
    End Sub

    ''' <summary>
    ''' Replaces Display's angle in degrees by its function, or with Inverse ticked Display's
    ''' value by the inverse function's angle in degrees.
    ''' </summary>
    Private Sub ApplyTrig(ByVal direct As Func(Of Double, Double), ByVal inverse As Func(Of Double, Double))
        Try
            If InverseTick.Checked Then
                ' Parses the ratio, applies the inverse function and converts radians to degrees.
                ' A value outside −1 to 1 for Asin or Acos gives NaN, which ToDegrees cannot store
                ' as a Decimal, so it throws and the message box shows.
                Display.Text = ToDegrees(inverse(Double.Parse(Display.Text)))
            Else
                ' Converts the typed degrees to radians first; the Decimal from ToRadians is
                ' passed on as a Double. Example: 30 with Sin gives about 0.5.
                Display.Text = direct(ToRadians(Double.Parse(Display.Text)))
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Notification", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Display.Clear()

    End Sub

    Private Sub InverseTick_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InverseTick.CheckedChanged

    End Sub

    ''' <summary>
    ''' Each operator key stores the first number and then sets its flag; the flag is set even when
    ''' StoreNumerator fails to parse.
    ''' </summary>
    Private Sub btnMinus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMinus.Click
        StoreNumerator(btnMinus)
        MinusClick = True
    End Sub

    Private Sub btnPlus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlus.Click
        StoreNumerator(btnPlus)
        PlusClick = True
    End Sub

    Private Sub btnDiv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDiv.Click
        StoreNumerator(btnDiv)
        DivClick = True
    End Sub

    Private Sub btnMult_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMult.Click
        StoreNumerator(btnMult)
        MultClick = True
    End Sub

    ''' <summary>
    ''' Keeps the first number of an operator key and clears Display for the second.
    ''' </summary>
    Private Sub StoreNumerator(ByVal key As Button)
        ' Double.Parse throws FormatException on an empty or non-numeric display, which is shown
        ' in a message box. Numerator is untyped, so it holds the boxed Double, and CStore shows
        ' it followed by the button caption.
        Try
            Numerator = Double.Parse(Display.Text)
            CStore.Text = Numerator & key.Text
            Display.Clear()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Notification", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub



End Class
