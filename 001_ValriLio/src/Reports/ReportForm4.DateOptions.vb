' Drives the date-range options of the report form: radio-button handlers choose between a month
' picked from ComboBox2, a period picked from ComboBox3, a preset range, or free entry in
' DateInput1 and DateInput2. Each preset handler hides the pickers it does not use, hides the date
' inputs and LabelNine, and writes start and end dates built with DataHelpers.RunCounter as the
' year, so the hidden inputs still hold the chosen range. CheckBoxNineteen acts as a master switch
' that clears and locks nine other check boxes. Key presses and releases both go to
' DataHelpers.ProcessKeyDown.
Imports App.Forms
Imports Localization

Namespace Reports
Partial Public Class ReportForm4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Passes only the sender and key code on; HandleKeyUp does the same, so key-down and key-up
    ''' reach one routine.
    ''' </summary>
    Private Sub HandleKeyDown(ByVal ag As Object, ByVal ah As System.Windows.Forms.KeyEventArgs)
        DataHelpers.ProcessKeyDown(ag, ah.KeyCode)
    End Sub

    ''' <summary>
    ''' Checking CheckBoxNineteen disables and clears the nine boxes; unchecking it only re-enables
    ''' them and leaves them cleared.
    ''' </summary>
    Private Sub OnToggleAllChanged(ByVal ag As System.Object, ByVal ah As System.EventArgs)
        CheckBoxTwentyOne.Enabled = IIf(CheckBoxNineteen.Checked, False, True)
        CheckBoxTwentyTwo.Enabled = IIf(CheckBoxNineteen.Checked, False, True)
        CheckBoxFourteen.Enabled = IIf(CheckBoxNineteen.Checked, False, True)
        CheckBoxFifteen.Enabled = IIf(CheckBoxNineteen.Checked, False, True)
        CheckBoxTwenty.Enabled = IIf(CheckBoxNineteen.Checked, False, True)
        CheckBoxThirteen.Enabled = IIf(CheckBoxNineteen.Checked, False, True)
        CheckBoxSixteen.Enabled = IIf(CheckBoxNineteen.Checked, False, True)
        CheckBoxSeventeen.Enabled = IIf(CheckBoxNineteen.Checked, False, True)
        CheckBoxEighteen.Enabled = IIf(CheckBoxNineteen.Checked, False, True)

        If CheckBoxNineteen.Checked Then
            CheckBoxTwentyOne.Checked = False
            CheckBoxTwentyTwo.Checked = False
            CheckBoxFourteen.Checked = False
            CheckBoxFifteen.Checked = False
            CheckBoxTwenty.Checked = False
            CheckBoxThirteen.Checked = False
            CheckBoxSixteen.Checked = False
            CheckBoxSeventeen.Checked = False
            CheckBoxEighteen.Checked = False
        End If

    End Sub

    Private Sub OnStartDateModeChanged(ByVal ag As System.Object, ByVal ah As System.EventArgs)

        If RadioButton_OneMonth.Checked = True Then
            ComboBox2.Visible = True
            ' And binds tighter than Or, so this reads (RunCounter = 2021 And index > 0) Or
            ' RunCounter > 2021; the index is tested before the default below is applied, so an
            ' unselected list (-1) counts as not above 0.
            If DataHelpers.RunCounter = 2021 And ComboBox2.SelectedIndex > 0 Or DataHelpers.RunCounter > 2021 Then
                CheckBox1.Visible = True
                CheckBox1.Checked = True
                CheckBox1.Enabled = False
            Else
                CheckBox1.Checked = False
                CheckBox1.Visible = False
                CheckBox1.Visible = False
            End If
        End If
        ' Everything from here runs on every call, also when RadioButton_OneMonth has just been
        ' unchecked.
        ComboBox3.Visible = False
        If ComboBox2.SelectedIndex < 0 Then ComboBox2.SelectedIndex = 0

        DateInput1.Visible = False
        DateInput2.Visible = False
        LabelNine.Visible = False
        ' The year is RunCounter plus 1 for indices above 8, and the month is index + 4 or index -
        ' 8: index 0 gives month 04, index 8 gives 12, index 9 gives 01 of the next year, index 11
        ' gives 03.
        DateInput1.SetDateInShowFormat(DataHelpers.RunCounter + IIf(ComboBox2.SelectedIndex > 8, 1, 0) & (ComboBox2.SelectedIndex + IIf(ComboBox2.SelectedIndex > 8, -8, 4)).ToString.PadLeft(2, "0") & StringTable.GetString4785(), False)
        ' The end date keeps that year and month; its suffix depends on the month: index 10 (month
        ' 02) picks between two strings by whether the year divides by 4, indices 0, 2, 5 and 7
        ' (months 04, 06, 09, 11) take one string, and the rest take another.
        DateInput2.SetDateInShowFormat(DataHelpers.RunCounter + IIf(ComboBox2.SelectedIndex > 8, 1, 0) & (ComboBox2.SelectedIndex + IIf(ComboBox2.SelectedIndex > 8, -8, 4)).ToString.PadLeft(2, "0") & IIf(ComboBox2.SelectedIndex = 10, IIf((DataHelpers.RunCounter + IIf(ComboBox2.SelectedIndex > 8, 1, 0)) Mod 4 = 0, StringTable.LookupString17215(), StringTable.GetString4047()), IIf(ComboBox2.SelectedIndex = 0 Or ComboBox2.SelectedIndex = 2 Or ComboBox2.SelectedIndex = 5 Or ComboBox2.SelectedIndex = 7, StringTable.StringAt6565(), StringTable.LookupString17216())), False)
    End Sub

    Private Sub OnEndDateModeChanged(ByVal ag As System.Object, ByVal ah As System.EventArgs)
        If RadioButton_OneYear.Checked Then
            ComboBox3.Visible = True
            ' Unlike the month mode, no index is checked here; any RunCounter from 2021 up shows
            ' CheckBox1 checked and locked.
            If DataHelpers.RunCounter >= 2021 Then
                CheckBox1.Checked = True
                CheckBox1.Enabled = False
                CheckBox1.Visible = True
            Else
                CheckBox1.Checked = False
                CheckBox1.Visible = False
            End If

        End If
        ComboBox2.Visible = False
        If ComboBox3.SelectedIndex < 0 Then ComboBox3.SelectedIndex = 0

        DateInput1.Visible = False
        DateInput2.Visible = False
        LabelNine.Visible = False
        ' Only index 3 moves the year to RunCounter + 1, and each index picks its own start and
        ' end suffix; index 0 starts with the same suffix ResetDateFields uses and index 3 ends
        ' with the same one, so the reset range runs from index 0's start to index 3's end.
        DateInput1.SetDateInShowFormat(DataHelpers.RunCounter + IIf(ComboBox3.SelectedIndex = 3, 1, 0) & IIf(ComboBox3.SelectedIndex = 1, StringTable.LookupString17217(), IIf(ComboBox3.SelectedIndex = 2, StringTable.LookupString17218(), IIf(ComboBox3.SelectedIndex = 3, StringTable.LookupString17219(), StringTable.GetString4023()))), False)
        DateInput2.SetDateInShowFormat(DataHelpers.RunCounter + IIf(ComboBox3.SelectedIndex = 3, 1, 0) & IIf(ComboBox3.SelectedIndex = 1, StringTable.LookupString17220(), IIf(ComboBox3.SelectedIndex = 2, StringTable.LookupString17221(), IIf(ComboBox3.SelectedIndex = 3, StringTable.ResourceString14359(), StringTable.LookupString17222()))), False)

    End Sub

    ''' <summary>
    ''' Hides every picker and input and sets the range from RunCounter with one suffix to
    ''' RunCounter + 1 with another.
    ''' </summary>
    Private Sub ResetDateFields(ByVal ag As System.Object, ByVal ah As System.EventArgs)

        ComboBox2.Visible = False
        ComboBox3.Visible = False
        DateInput1.Visible = False
        DateInput2.Visible = False
        LabelNine.Visible = False
        DateInput1.SetDateInShowFormat(DataHelpers.RunCounter & StringTable.GetString4023(), False)
        DateInput2.SetDateInShowFormat(DataHelpers.RunCounter + 1 & StringTable.ResourceString14359(), False)

    End Sub

    ''' <summary>
    ''' Free-entry mode keeps whatever dates the other handlers last wrote and moves focus to the
    ''' start date.
    ''' </summary>
    Private Sub ShowDateControls(ByVal ag As System.Object, ByVal ah As System.EventArgs)

        ComboBox2.Visible = False
        ComboBox3.Visible = False
        DateInput1.Visible = True
        DateInput2.Visible = True
        LabelNine.Visible = True
        DateInput1.Focus()

    End Sub

    Private Sub HandleKeyUp(ByVal ag As Object, ByVal ah As System.Windows.Forms.KeyEventArgs)
        DataHelpers.ProcessKeyDown(ag, ah.KeyCode)
    End Sub

End Class
End Namespace
