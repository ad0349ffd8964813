Imports TrigLibrary
Imports TrigLibrary.TriangleTrig
Imports TrigLibrary.TriangleTrig.Interfaces

Public Class DemoForm2
    'private fields
    Private _triangleService As ITriangleService
    ''' <summary>
    ''' These three fields persist across mode switches. The area path sets only _theorem, so
    ''' _triangleProperties keeps whatever the last sine or cosine choice left in it.
    ''' </summary>
    Private _mathRule As MathRule = MathRule.None
    Private _theorem As Theorem = Theorem.None
    Private _triangleProperties As RequestParameters = RequestParameters.None

    Public Sub New()

        MyBase.New()
        'Call Form InitializeComponent() method
        InitializeComponent()

        'instantiate object of TriangleSevice
        _triangleService = New TriangleService()

        'Add handler for SolvingTriangle Event
        AddHandler _triangleService.SolvingTriangle, AddressOf SolvingTriangleEventHandler
        ' Both handlers subscribe to the same event and run in the order added. The first fills
        ' triangle 1, and the second only acts when the solution holds two triangles.
        AddHandler _triangleService.SolvingTriangle, AddressOf SolvingSecondTriangleEventHandler
        AddHandler _triangleService.SolvingTriangleArea, AddressOf SolvingTriangleAreaEventHandler


    End Sub

#Region "radio buttion checked change event"

    Private Sub rbCosine_CheckedChanged(ByVal sender As Object, _
                                           ByVal e As EventArgs) Handles rbCosine.CheckedChanged
        ' CheckedChanged also fires on the button being unchecked. This test makes only the newly
        ' selected rule reset the view.
        If Me.rbCosine.Checked = True Then
            Me.InitializeCosineView()
            Me.Reset_TriangleDisplays_To_Blank()
            ' The area view hides both result boxes, so coming back from area mode has to show
            ' triangle 1 again.
            If Not Me.gpBox_Triangle1.Visible Then
                Me.Show_FirstTriangleValues()
            End If
            _mathRule = MathRule.Cosine
        End If

    End Sub

    Private Sub rbSine_CheckedChanged(ByVal sender As Object, _
                                           ByVal e As EventArgs) Handles rbSine.CheckedChanged

        If Me.rbSine.Checked = True Then
            Me.InitializeSineView()
            Me.Reset_TriangleDisplays_To_Blank()
            If Not Me.gpBox_Triangle1.Visible Then
                Me.Show_FirstTriangleValues()
            End If
            _mathRule = MathRule.Sine
        End If

    End Sub

    Private Sub rbArea_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbArea.CheckedChanged
        If Me.rbArea.Checked = True Then
            ' The area view also hides both triangle boxes and the sine combo box, since area
            ' results go only to txtBoxArea.
            Me.InitializeAreaView()
            _mathRule = MathRule.Area

        End If
    End Sub
#End Region

#Region "initialization"
    'sets area answer box to invisible
    Public Sub Hide_Area_AnswerBox()
        Me.lblArea.Visible = False
        Me.txtBoxArea.Visible = False
    End Sub


    'initialize area ansewer lable and textbox for display
    Public Sub Show_Area_AnswerBox()
        Me.lblArea.Visible = True
        Me.txtBoxArea.Visible = True
    End Sub


    'sets user view to sine radio button selected
    Public Sub InitializeSineView()
        Me.Show_Primary_ComboBox()
        Me.Hide_Area_AnswerBox()
        Me.PopulateTriangleComboBox()
        Me.ClearLablesForInputTextBoxes()
        ' The input labels stay blank until a cbSinParam item is chosen, because that choice
        ' decides which three values are known.
        Me.Set_Visible_Seondary_ComboBox_And_All_Sine_Lables()
    End Sub

    'sets view of ui for user to radio button coisine selected
    Public Sub InitializeCosineView()
        Me.Set_Invisible_Secondary_ComboBox_And_All_Sine_Labels()
        ' Only the cosine view hides the second triangle here, because it has no ambiguous case.
        ' The sine view leaves it to btnCalculate_Click.
        Me.Hide_SecondTriangleValues()
        Me.Hide_Area_AnswerBox()
        Me.PopulateTriangleComboBox()

    End Sub

    'sets view for area selected 
    Public Sub InitializeAreaView()
        Me.Show_Area_AnswerBox()
        Me.lblRule.Text = "Known Values"
        Me.Populate_Area_TriangleComboBox()
        Me.Reset_TriangleDisplays_To_Blank()
        Me.Hide_Both_Triangle_Group_Boxes()
        Me.Set_Invisible_Secondary_ComboBox_And_All_Sine_Labels()

    End Sub
#End Region

    'change ui view to input values box
#Region "User View Menu Pieces"
    Public Sub Hide_Combo_Boxes()
        Me.lblRule.Visible = False
        Me.cbTriangleProperties.Visible = False
        Me.lblUsing.Visible = False
        Me.cbSinParam.Visible = False
    End Sub


    Public Sub Show_Primary_ComboBox()
        Me.lblRule.Visible = True
        Me.lblRule.Text = "Calculate"
        Me.cbTriangleProperties.Visible = True
    End Sub
#End Region

#Region "triangle select comobo box"
    Public Sub PopulateTriangleComboBox()

        'Clear _cbTriangleProperties
        Me.SetFocusAndClearTriangleComboBox()

        'add_triangle_properties to combobox
        Me.cbTriangleProperties.Items.Add("Side A")
        Me.cbTriangleProperties.Items.Add("Side B")
        Me.cbTriangleProperties.Items.Add("Side C")
        Me.cbTriangleProperties.Items.Add("Angle A")
        Me.cbTriangleProperties.Items.Add("Angle B")
        Me.cbTriangleProperties.Items.Add("Angle C")

    End Sub

    'area triangle combobox
    Public Sub Populate_Area_TriangleComboBox()

        'Clear _cbTriangleProperties
        Me.SetFocusAndClearTriangleComboBox()

        'add_triangle_properties to combobox
        Me.cbTriangleProperties.Items.Add("side-angle-side")
        ' The three texts must match the cases in SetLableForArea_SAS, which turns them into Sas,
        ' Saa or Sss.
        Me.cbTriangleProperties.Items.Add("side-angle-angle")
        Me.cbTriangleProperties.Items.Add("side-side-side")

    End Sub


#End Region

#Region "sin using combobox populate"
    Public Sub Populate_Sub_Sine_ComboBox() Handles cbTriangleProperties.SelectedIndexChanged
        If Me.rbSine.Checked = True Then
            ' These strings must match the items added in PopulateTriangleComboBox exactly. The
            ' cosine label handlers match the same texts.
            Select Case Me.cbTriangleProperties.SelectedItem.ToString()
                Case "Side A"
                    Me.PopulateSineSide_A_ComboBox()
                Case "Side B"
                    Me.PopulateSineSide_B_ComboBox()
                Case "Side C"
                    Me.PopulateSineSide_C_ComboBox()
                Case "Angle A"
                    Me.PopulateSineAngle_A_ComboBox()
                Case "Angle B"
                    Me.PopulateSineAngle_B_ComboBox()
                Case "Angle C"
                    Me.PopulateSineAngle_C_ComboBox()
            End Select
        End If
    End Sub

    'sin side_a using combo box
    Public Sub PopulateSineSide_A_ComboBox()

        'set focus clear _cbSinParam
        Me.SetFocusAndClear_cbSinParam()

        ' Read as known side, angle opposite the unknown side, angle opposite the known side. "b,
        ' A, B" labels the inputs side b, angle A, angle B.
        Me.cbSinParam.Items.Add("b, A, B")
        Me.cbSinParam.Items.Add("c, A, C")
    End Sub

    'sin side b for using combox
    Public Sub PopulateSineSide_B_ComboBox()

        'set focus clear _cbSinParam
        Me.SetFocusAndClear_cbSinParam()

        Me.cbSinParam.Items.Add("a, B, A")
        Me.cbSinParam.Items.Add("c, B, C")
    End Sub
    'sin side c for using combox
    Public Sub PopulateSineSide_C_ComboBox()

        'set focus clear _cbSinParam
        Me.SetFocusAndClear_cbSinParam()

        Me.cbSinParam.Items.Add("a, C, A")
        Me.cbSinParam.Items.Add("b, C, B")
    End Sub

    'sin angle a for using combox
    Public Sub PopulateSineAngle_A_ComboBox()

        'set focus clear _cbSinParam
        Me.SetFocusAndClear_cbSinParam()

        Me.cbSinParam.Items.Add("b, a, B")
        Me.cbSinParam.Items.Add("c, a, C")
    End Sub

    'sin angle b for using combox
    Public Sub PopulateSineAngle_B_ComboBox()

        'set focus clear _cbSinParam
        Me.SetFocusAndClear_cbSinParam()

        Me.cbSinParam.Items.Add("a, b, A")
        Me.cbSinParam.Items.Add("c, b, C")
    End Sub

    'for sin angle c for using combo box
    Public Sub PopulateSineAngle_C_ComboBox()

        'set focus clear _cbSinParam
        Me.SetFocusAndClear_cbSinParam()

        Me.cbSinParam.Items.Add("a, c, A")
        Me.cbSinParam.Items.Add("b, c, B")
    End Sub
#End Region

#Region "visibility stuff"
    'sets focus to the cbSinParam, clears its items and the input labels
    Public Sub SetFocusAndClear_cbSinParam()
        'set focus clear _cbSinParam
        Me.cbSinParam.Focus()
        Me.cbSinParam.Items.Clear()
        ' Items.Clear leaves typed text in an editable combo box, so ResetText is needed to blank
        ' it as well.
        Me.cbSinParam.ResetText()
        Me.ClearLablesForInputTextBoxes()
    End Sub

    Public Sub Set_Invisible_Secondary_ComboBox_And_All_Sine_Labels()
        Me.Set_cbSinParam_Invisible()
        Me.Set_cbSinParam_Label_To_Invisible()
        Me.ClearLablesForInputTextBoxes()
    End Sub


    Public Sub Set_Visible_Seondary_ComboBox_And_All_Sine_Lables()
        Me.Set_cbSinParam_Label_To_Visible()
        Me.Set_cbSinParam_Visible()
    End Sub


    Public Sub Set_cbSinParam_Invisible()
        Me.cbSinParam.Focus()
        Me.cbSinParam.Items.Clear()
        Me.cbSinParam.ResetText()
        Me.cbSinParam.Visible = False
    End Sub


    Public Sub Set_cbSinParam_Label_To_Invisible()
        Me.lblUsing.Visible = False
    End Sub

    Public Sub Set_cbSinParam_Label_To_Visible()
        Me.lblUsing.Visible = True
    End Sub

    Public Sub Set_cbSinParam_Visible()
        Me.cbSinParam.Visible = True
    End Sub

#End Region

    'set focus of cbTriangleProperties and clear its items
    Public Sub SetFocusAndClearTriangleComboBox()
        Me.cbTriangleProperties.Focus()
        Me.cbTriangleProperties.Items.Clear()
        Me.cbTriangleProperties.ResetText()

    End Sub

    'clear labels for intput textboxes
    Public Sub ClearLablesForInputTextBoxes()
        'The labels will not be shown
        Me.SetTextBoxLabels("", "", "")

    End Sub

#Region "area label set"

    'set lables for area
    Public Sub SetLableForArea_SAS() Handles cbTriangleProperties.SelectedIndexChanged
        ' This has no radio-button check. It only reacts because the three area texts appear
        ' nowhere else in the combo box, so in sine or cosine mode no case matches.
        Select Case Me.cbTriangleProperties.SelectedItem.ToString()
            Case "side-angle-side"
                _theorem = Theorem.SideAngleSide
                Me.SetTextBoxLabels("adjacent Side", "opposite Angle", "adjacent Side")

            Case "side-angle-angle"
                _theorem = Theorem.SideAngleAngle
                Me.SetTextBoxLabels("adjacent side", "opposite angle", "adjacent angle")

            Case "side-side-side"
                _theorem = Theorem.SideSideSide
                Me.SetTextBoxLabels("side", "side", "side")

        End Select
    End Sub

    'clears area answer box
    Public Sub ClearAreaTextBox() Handles rbArea.CheckedChanged, cbTriangleProperties.SelectedIndexChanged
        ' This runs on both the area radio button and the property combo box, so a new area choice
        ' never shows the previous area.
        Me.txtBoxArea.Text = ""
    End Sub

#End Region

#Region "sin label stuff"
    ''' <summary>
    ''' All six sine label handlers run on every cbSinParam change. Each acts only on its own two
    ''' item texts, so the texts must stay unique across the six populate methods.
    ''' </summary>
    Public Sub SetLabelForSinAngleA() Handles cbSinParam.SelectedIndexChanged
        ' In the sine lists, a lowercase middle letter marks a known side and gives Ssa. An
        ' uppercase one marks a known angle and gives Saa. These case strings differ from the side
        ' lists only by that letter's case.
        Select Case Me.cbSinParam.SelectedItem.ToString()
            Case "b, a, B"
                _theorem = Theorem.SideSideAngle
                _triangleProperties = RequestParameters.BAB
                Me.SetTextBoxLabels("side b", "side a", "angle B")

            Case "c, a, C"
                _theorem = Theorem.SideSideAngle
                _triangleProperties = RequestParameters.CAC
                Me.SetTextBoxLabels("side c", "side a", "angle C")

        End Select
    End Sub

    Public Sub SetLabelForSinAngleB() Handles cbSinParam.SelectedIndexChanged
        Select Case Me.cbSinParam.SelectedItem.ToString()
            Case "a, b, A"
                _theorem = Theorem.SideSideAngle
                _triangleProperties = RequestParameters.ABA
                Me.SetTextBoxLabels("side a", "side b", "angle A")

            Case "c, b, C"
                _theorem = Theorem.SideSideAngle
                _triangleProperties = RequestParameters.CBC
                Me.SetTextBoxLabels("side c", "side b", "angle C")

        End Select
    End Sub

    Public Sub SetLabelForSinAngleC() Handles cbSinParam.SelectedIndexChanged
        Select Case Me.cbSinParam.SelectedItem.ToString()
            Case "a, c, A"
                _theorem = Theorem.SideSideAngle
                _triangleProperties = RequestParameters.ACA
                Me.SetTextBoxLabels("side a", "side c", "angle A")

            Case "b, c, B"
                _theorem = Theorem.SideSideAngle
                _triangleProperties = RequestParameters.BCB
                Me.SetTextBoxLabels("side b", "side c", "angle B")

        End Select
    End Sub

    'sin side a label for using combo box
    Public Sub SetLabelForSinSideA() Handles cbSinParam.SelectedIndexChanged
        Select Case Me.cbSinParam.SelectedItem.ToString()
            Case "b, A, B"
                _theorem = Theorem.SideAngleAngle
                _triangleProperties = RequestParameters.BAB
                Me.SetTextBoxLabels("side b", "angle A", "angle B")

            Case "c, A, C"
                _theorem = Theorem.SideAngleAngle
                _triangleProperties = RequestParameters.CAC
                Me.SetTextBoxLabels("side c", "angle A", "angle C")

        End Select
    End Sub

    'sin side b label for using combo box
    Public Sub SetLabelForSinSideB() Handles cbSinParam.SelectedIndexChanged
        Select Case Me.cbSinParam.SelectedItem.ToString()
            Case "a, B, A"
                _theorem = Theorem.SideAngleAngle
                _triangleProperties = RequestParameters.ABA
                Me.SetTextBoxLabels("side a", "angle B", "angle A")

            Case "c, B, C"
                _theorem = Theorem.SideAngleAngle
                _triangleProperties = RequestParameters.CBC
                Me.SetTextBoxLabels("side c", "angle B", "angle C")

        End Select
    End Sub


    'sin side c label for using combo box
    Public Sub SetLabelForSinSideC() Handles cbSinParam.SelectedIndexChanged
        Select Case Me.cbSinParam.SelectedItem.ToString()
            Case "a, C, A"
                _theorem = Theorem.SideAngleAngle
                _triangleProperties = RequestParameters.ACA
                Me.SetTextBoxLabels("side a", "angle C", "angle A")

            Case "b, C, B"
                _theorem = Theorem.SideAngleAngle
                _triangleProperties = RequestParameters.BCB
                Me.SetTextBoxLabels("side b", "angle C", "angle B")

        End Select
    End Sub


#End Region

#Region "cos property selected to set labels"

    'cos signA selected label
    Public Sub SetLabelForCosSideA() Handles cbTriangleProperties.SelectedIndexChanged
        If Me.rbCosine.Checked = True Then
            'Returns item on which the user clicked
            Select Case Me.cbTriangleProperties.SelectedItem.ToString()
                Case "Side A"
                    _theorem = Theorem.SideAngleSide
                    ' The labels ask for side c, angle A and side b, in that order, for this
                    ' RequestParameters value.
                    _triangleProperties = RequestParameters.CAB
                    ' The angle is the one between the two entered sides, and it is always entered
                    ' in the middle box.
                    Me.SetTextBoxLabels("side c", "angle A", "side b")
            End Select
        End If
    End Sub

    'cos sideB selected label
    Public Sub SetLabelForCosSideB() Handles cbTriangleProperties.SelectedIndexChanged
        If Me.rbCosine.Checked = True Then
            Select Case Me.cbTriangleProperties.SelectedItem.ToString()
                Case "Side B"
                    _theorem = Theorem.SideAngleSide
                    _triangleProperties = RequestParameters.ABC
                    Me.SetTextBoxLabels("side a", "angle B", "side c")
            End Select
        End If
    End Sub


    'cos sideC selected label
    Public Sub SetLabelForCosSideC() Handles cbTriangleProperties.SelectedIndexChanged
        If Me.rbCosine.Checked = True Then
            Select Case Me.cbTriangleProperties.SelectedItem.ToString()
                Case "Side C"
                    _theorem = Theorem.SideAngleSide
                    _triangleProperties = RequestParameters.BCA
                    Me.SetTextBoxLabels("side b", "angle C", "side a")
            End Select
        End If
    End Sub

    'cos angles selected label
    Public Sub SetLableForCosAngles() Handles cbTriangleProperties.SelectedIndexChanged
        If Me.rbCosine.Checked = True Then
            Select Case Me.cbTriangleProperties.SelectedItem.ToString()
                ' All three angle choices send Sss, ABC and the same side order, so
                ' the request does not say which angle was picked. The result handler fills every
                ' angle anyway.
                Case "Angle A"
                    _theorem = Theorem.SideSideSide
                    _triangleProperties = RequestParameters.ABC
                    Me.SetTextBoxLabels("side a", "side b", "side c")

                Case "Angle B"
                    _theorem = Theorem.SideSideSide
                    _triangleProperties = RequestParameters.ABC
                    Me.SetTextBoxLabels("side a", "side b", "side c")

                Case "Angle C"
                    _theorem = Theorem.SideSideSide
                    _triangleProperties = RequestParameters.ABC
                    Me.SetTextBoxLabels("side a", "side b", "side c")
            End Select
        End If
    End Sub
#End Region


#Region "Triangle label methods"
    ''' <summary>
    ''' The argument order is the meaning of the inputs: entry1 labels txtBox_X, which becomes
    ''' parameters(0), entry2 becomes parameters(1) and entry3 becomes parameters(2). Swapping
    ''' labels here changes which number the service receives as what.
    ''' </summary>
    Public Sub SetTextBoxLabels(ByVal entry1 As String, ByVal entry2 As String, ByVal entry3 As String)
        'set label text to entry1, entry2, entry3 respectively
        Me.lbl_X.Text = entry1
        Me.lbl_Y.Text = entry2
        Me.lbl_Z.Text = entry3
    End Sub
#End Region


#Region "Reset form and answers"
    ''' <summary>
    ''' This is hooked to both rule buttons and both combo boxes, so inputs typed under earlier
    ''' labels never carry over into a new choice.
    ''' </summary>
    Private Sub Reset_Value_TextBoxes_To_Blank() Handles rbCosine.CheckedChanged, rbSine.CheckedChanged, cbTriangleProperties.SelectedIndexChanged, cbSinParam.SelectedIndexChanged
        'clear textbox
        Me.txtBox_X.Text = ""
        Me.txtBox_Y.Text = ""
        Me.txtBox_Z.Text = ""
    End Sub


    Private Sub Reset_TriangleDisplays_To_Blank() Handles cbTriangleProperties.SelectedIndexChanged, cbSinParam.SelectedIndexChanged
        'cleras labels from previous calculation
        'triangle 1
        Me.lbl_Answer_SideA.Text = ""
        Me.lbl_Answer_SideB.Text = ""
        Me.lbl_Answer_SideC.Text = ""
        Me.lbl_Answer_AngleA.Text = ""
        Me.lbl_Answer_AngleB.Text = ""
        Me.lbl_Answer_AngleC.Text = ""

        'triangle 2
        Me.lbl_Answer_SideA2.Text = ""
        Me.lbl_Answer_SideB2.Text = ""
        Me.lbl_Answer_SideC2.Text = ""
        Me.lbl_Answer_AngleA2.Text = ""
        Me.lbl_Answer_AngleB2.Text = ""
        Me.lbl_Answer_AngleC2.Text = ""
    End Sub

    Private Sub Show_SecondTriangleValues()
        Me.gpBox_Triangle2.Visible = True
    End Sub

    Private Sub Hide_SecondTriangleValues()
        Me.gpBox_Triangle2.Visible = False
    End Sub

    Private Sub Hide_FirstTriangleValues()
        Me.gpBox_Triangle1.Visible = False
    End Sub

    Private Sub Show_FirstTriangleValues()
        Me.gpBox_Triangle1.Visible = True
    End Sub

    Private Sub Hide_Both_Triangle_Group_Boxes()
        Me.Hide_FirstTriangleValues()
        Me.Hide_SecondTriangleValues()
    End Sub


    ''' <summary>
    ''' Clears old answers, parses the three boxes in X, Y, Z order and sends one request. An empty
    ''' or non-numeric box, or values with no triangle, are reported in a message box. Parsing uses
    ''' the current culture's decimal separator.
    ''' </summary>
    Private Sub btnCalculate_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCalculate.Click
        'clean up display
        Reset_TriangleDisplays_To_Blank()
        ' Hidden first so an ambiguous second triangle from a previous run does not stay on
        ' screen. SolvingSecondTriangleEventHandler shows it again only when two triangles come
        ' back.
        Me.Hide_SecondTriangleValues()


        'declare input parameters array
        Dim parameters(2) As Double
        Try
            'parse input values into array
            parameters(0) = Double.Parse(Me.txtBox_X.Text)
            parameters(1) = Double.Parse(Me.txtBox_Y.Text)
            parameters(2) = Double.Parse(Me.txtBox_Z.Text)

            'new request
            Dim myRequest As New Request(_mathRule, _theorem, _triangleProperties, parameters)

            'pass request to solveTriangle 
            _triangleService.SolveTriangle(myRequest)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
#End Region

#Region "Event Hanlder triangle1"
    'event handler for triangle1
    Public Sub SolvingTriangleEventHandler(ByVal sender As Object, _
                                           ByVal e As SolutionEventArgs)
        'Try to interact with solution
        Try

            ' This assumes the solution holds at least one item. Any failure while reading it is
            ' shown in a message box, and the labels already written are left as they are.
            Me.lbl_Answer_SideA.Text = e.Solution.Items(0).Side_A.ToString
            Me.lbl_Answer_SideB.Text = e.Solution.Items(0).Side_B.ToString
            Me.lbl_Answer_SideC.Text = e.Solution.Items(0).Side_C.ToString

            Me.lbl_Answer_AngleA.Text = e.Solution.Items(0).Angle_A.ToString
            Me.lbl_Answer_AngleB.Text = e.Solution.Items(0).Angle_B.ToString
            Me.lbl_Answer_AngleC.Text = e.Solution.Items(0).Angle_C.ToString

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try


    End Sub

    Public Sub SolvingSecondTriangleEventHandler(ByVal sender As Object, _
                                           ByVal e As SolutionEventArgs)
        ' Exactly two items means the ambiguous case. With any other count the second box stays
        ' hidden, as btnCalculate_Click left it.
        If e.Solution.Items.Count = 2 Then

            'display second ambiguos case if exsits
            Me.Show_SecondTriangleValues()
            'Try to interact with solution
            Try
                Me.lbl_Answer_SideA2.Text = e.Solution.Items(1).Side_A.ToString
                Me.lbl_Answer_SideB2.Text = e.Solution.Items(1).Side_B.ToString
                Me.lbl_Answer_SideC2.Text = e.Solution.Items(1).Side_C.ToString

                Me.lbl_Answer_AngleA2.Text = e.Solution.Items(1).Angle_A.ToString
                Me.lbl_Answer_AngleB2.Text = e.Solution.Items(1).Angle_B.ToString
                Me.lbl_Answer_AngleC2.Text = e.Solution.Items(1).Angle_C.ToString

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try



        Else

        End If
    End Sub



    Public Sub SolvingTriangleAreaEventHandler(ByVal sender As Object, _
                                           ByVal e As TrianglePropertyEventArgs)
        ' Only a positive area is written. Zero or a negative answer leaves the box as it was
        ' cleared.
        If e.Answer > 0 Then
            Me.txtBoxArea.Text = e.Answer.ToString

        End If
    End Sub

#End Region

End Class
