' Collects a party and a month on a child form of MainForm, stores them in shared ReportBuilder
' fields, and opens a report form; two public builders turn twelve months of
' ReportBuilder.Parameters into tables rendered through a template file. Load positions the form
' and defaults the month, and Proceed (button or F10) writes CurrentIndex and CurrentOffset before
' calling ShowReportForm. Each builder clears ReportHelpers.OutputBuffer, calls ExportReport(0,
' 0), reads Parameters(1) to Parameters(12), appends a totals row, and leaves the rendered text in
' OutputBuffer rather than in its return value. Closing the form gives focus back to MainForm's
' panel and code box.
Imports App.Forms
Imports App.Forms2
Imports Localization

Namespace DataEntry
    Partial Public Class MonthlyReportForm

        ''' <summary>
        ''' Sets the party box's column widths before the Try, so a failure inside the Try does not
        ''' undo them.
        ''' </summary>
        Private Sub MonthlyReportForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

            ' Column 0 width follows the display scale; with a ScaleFactor of 1.25 it becomes 180
            ' * 1.25 = 225.
            PartyNameBox.DbFieldWidth(0) = 180 * DataHelpers.ScaleFactor

            ' Columns 4 and 5 are given a width of 1 rather than being removed.
            PartyNameBox.DbFieldWidth(4) = 1

            PartyNameBox.DbFieldWidth(5) = 1

            Try

                ' The form is hidden while ArrangeChildForm places it and shown again afterwards,
                ' so it first appears at its arranged position.
                Hide()

                DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)

                MainForm.Instance.CaptionLabel.Text = Me.TitleLabel.Text

                ' The party box reads from DataHelpers.CurrentPath as it stands at each load, so a
                ' later change to that path is not seen until the form loads again.
                PartyNameBox.DbSourcePath = DataHelpers.CurrentPath

                Show()

                ' Index 3 is the default month; through the formula in ProceedButton_Click it
                ' becomes CurrentOffset 3 + 4 = 7.
                MonthComboBox.SelectedIndex = 3

                ' Focus is requested only after Show, because a control on a hidden form cannot
                ' take focus.
                MonthComboBox.Focus()

            Catch ex As Exception

                ' Any error ends the setup where it happened and is shown with the exception's
                ' source as the caption; the form stays open.
                MsgBox(Err.Description, MsgBoxStyle.Information, Err.Source)

                Exit Sub

            End Try

        End Sub

        ''' <summary>
        ''' Closing here raises FormClosing, which restores MainForm's controls.
        ''' </summary>
        Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click

            Me.Close()

        End Sub

        ''' <summary>
        ''' Runs on every close path, including Escape and Alt+F4, because those call
        ''' ExitButton_Click.
        ''' </summary>
        Private Sub MonthlyReportForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

            MainForm.Instance.CstPnl.Visible = True

            MainForm.Instance.FCboBox.ShowDropDown()

            MainForm.Instance.TxtFCode.Select()

        End Sub

        Private Sub MonthlyReportForm_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

            ' F10 runs the same code as the Proceed button; Escape, or F4 held with Alt, closes
            ' the form, since And binds tighter than Or.
            If e.KeyCode = Keys.F10 Then

                ProceedButton_Click(sender, e)

            ElseIf e.KeyCode = Keys.Escape Or e.Alt And e.KeyCode = Keys.F4 Then

                ' Marked handled so the key press is not processed further once the form closes.
                e.Handled = True

                ExitButton_Click(sender, e)

            End If

        End Sub

        ''' <summary>
        ''' Writes the party and month choices into shared ReportBuilder fields, which must happen
        ''' before ShowReportForm is called.
        ''' </summary>
        Private Sub ProceedButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProceedButton.Click

            Try

                ' A non-blank party takes the last element of HelpValues, converted with CInt, as
                ' CurrentIndex; a blank party gives 0. CInt throws if that element is not numeric,
                ' which lands in the Catch.
                If PartyNameBox.Text.Trim <> StringTable.EmptyText() Then ReportBuilder.CurrentIndex = CInt(PartyNameBox.HelpValues(PartyNameBox.HelpValues.Length - 1)) Else ReportBuilder.CurrentIndex = 0

                ' Maps combo index to offset: indices 0 to 8 add 4 (0 becomes 4, 8 becomes 12),
                ' and indices 9 to 11 subtract 8 (9 becomes 1, 11 becomes 3), so the offset always
                ' falls in 1 to 12.
                ReportBuilder.CurrentOffset = MonthComboBox.SelectedIndex + IIf(MonthComboBox.SelectedIndex > 8, -8, +4)

                ReportHelpers.ShowReportForm(ReportHelpers.Slot29, Me, True, False, False)

            Catch ex As Exception

                ' On error the report form is not opened, and whatever ReportBuilder fields were
                ' already set keep their new values.
                MsgBox(Err.Description, MsgBoxStyle.Critical)

                Exit Sub

            End Try

        End Sub

        Private Sub MonthComboBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MonthComboBox.KeyDown

            ' Every key pressed in the month combo is passed on, with the combo as sender.
            DataHelpers.HandleKeyNavigation(sender, e.KeyCode)

        End Sub

        ''' <summary>
        ''' Builds one table: a row for each of months 1 to 12 with 32 value columns, then a totals
        ''' row, rendered through a template into ReportHelpers.OutputBuffer.
        ''' </summary>
        Public Function BuildDetailReport() As Object

            Try

                Dim FLv As String = StringTable.EmptyText()

                Dim ALt As New ArrayList

                Dim ALt2 As New ArrayList

                ' ARR holds 33 cells: index 0 for the month label and indices 1 to 32 for values.
                Dim ARR(32) As Object

                ' TArr gets ARR.Length + 1 = 34 slots: 1 to 33 are column headers and slot 0 later
                ' holds the row list.
                Dim TArr(ARR.Length) As Object

                ' The buffer is cleared first, so if an exception follows, callers find it holding
                ' EmptyText rather than an earlier report.
                ReportHelpers.OutputBuffer = StringTable.EmptyText()

                TArr(1) = StringTable.StringAt17799()

                TArr(2) = StringTable.StringAt23180()

                TArr(3) = StringTable.StringAt23181()

                TArr(4) = StringTable.StringAt23182()

                TArr(5) = StringTable.StringAt23183()

                TArr(6) = StringTable.LookupString18589()

                TArr(7) = StringTable.LazyString21545()

                TArr(8) = StringTable.StringAt23184()

                TArr(9) = StringTable.StringAt23185()

                TArr(10) = StringTable.StringAt23186()

                TArr(11) = StringTable.StringAt23187()

                TArr(12) = StringTable.StringAt23188()

                TArr(13) = StringTable.GetString22639()

                TArr(14) = StringTable.StringAt23189()

                TArr(15) = StringTable.StringAt23190()

                TArr(16) = StringTable.StringAt23191()

                TArr(17) = StringTable.StringAt23192()

                TArr(18) = StringTable.DetailColumnHeader18()

                TArr(19) = StringTable.LookupString18566()

                TArr(20) = StringTable.StringAt19914()

                TArr(21) = StringTable.StringAt23193()

                TArr(22) = StringTable.StringAt23194()

                TArr(23) = StringTable.StringAt23195()

                TArr(24) = StringTable.CachedStringAt19057()

                TArr(25) = StringTable.StringAt23196()

                TArr(26) = StringTable.LookupString23197()

                TArr(27) = StringTable.LookupString23198()

                TArr(28) = StringTable.LookupString23199()

                TArr(29) = StringTable.LookupString23200()

                TArr(30) = StringTable.LookupString18595()

                TArr(31) = StringTable.LookupString23201()

                TArr(32) = StringTable.LookupString23202()

                TArr(33) = StringTable.LookupString18586()

                ' Template text is read from TemplatePath joined with a fixed file name; a missing
                ' file throws and ends the build in the Catch.
                FLv = FileHelper.FileSystem.ReadAllText(DataHelpers.TemplatePath + StringTable.LookupString23203())

                ' This call comes before the loop reads ReportBuilder.Parameters for months 1 to
                ' 12.
                ReportBuilder.ExportReport(0, 0)

                ' SUMARR holds running totals; index 0 stays unused because column 0 is the month
                ' label.
                Dim SUMARR(32) As Double

                Dim j As Integer = 0

                For j = 1 To 12

                    ' A new array for each month is required: ALt2 stores a reference, so reusing
                    ' one array would leave all twelve rows showing the last month.
                    ARR = New Object(ARR.Length - 1) {}

                    ARR(0) = MainForm.ReportHelper.MonthName(j)

                    ' Source indices 5, 10, 15, 20, 25, 30 and 35 are skipped, so ARR(5) takes
                    ' index 6, ARR(9) takes 11, and ARR(32) takes 39. Keep this mapping in line
                    ' with BuildSummaryReport.
                    ARR(1) = Math.Round(ReportBuilder.Parameters(j)(1), 0)

                    ARR(2) = Math.Round(ReportBuilder.Parameters(j)(2), 0)

                    ARR(3) = Math.Round(ReportBuilder.Parameters(j)(3), 0)

                    ARR(4) = Math.Round(ReportBuilder.Parameters(j)(4), 0)

                    ARR(5) = Math.Round(ReportBuilder.Parameters(j)(6), 0)

                    ARR(6) = Math.Round(ReportBuilder.Parameters(j)(7), 0)

                    ARR(7) = Math.Round(ReportBuilder.Parameters(j)(8), 0)

                    ARR(8) = Math.Round(ReportBuilder.Parameters(j)(9), 0)

                    ARR(9) = Math.Round(ReportBuilder.Parameters(j)(11), 0)

                    ARR(10) = Math.Round(ReportBuilder.Parameters(j)(12), 0)

                    ARR(11) = Math.Round(ReportBuilder.Parameters(j)(13), 0)

                    ARR(12) = Math.Round(ReportBuilder.Parameters(j)(14), 0)

                    ARR(13) = Math.Round(ReportBuilder.Parameters(j)(16), 0)

                    ARR(14) = Math.Round(ReportBuilder.Parameters(j)(17), 0)

                    ARR(15) = Math.Round(ReportBuilder.Parameters(j)(18), 0)

                    ARR(16) = Math.Round(ReportBuilder.Parameters(j)(19), 0)

                    ARR(17) = Math.Round(ReportBuilder.Parameters(j)(21), 0)

                    ARR(18) = Math.Round(ReportBuilder.Parameters(j)(22), 0)

                    ARR(19) = Math.Round(ReportBuilder.Parameters(j)(23), 0)

                    ARR(20) = Math.Round(ReportBuilder.Parameters(j)(24), 0)

                    ARR(21) = Math.Round(ReportBuilder.Parameters(j)(26), 0)

                    ARR(22) = Math.Round(ReportBuilder.Parameters(j)(27), 0)

                    ARR(23) = Math.Round(ReportBuilder.Parameters(j)(28), 0)

                    ARR(24) = Math.Round(ReportBuilder.Parameters(j)(29), 0)

                    ARR(25) = Math.Round(ReportBuilder.Parameters(j)(31), 0)

                    ARR(26) = Math.Round(ReportBuilder.Parameters(j)(32), 0)

                    ARR(27) = Math.Round(ReportBuilder.Parameters(j)(33), 0)

                    ARR(28) = Math.Round(ReportBuilder.Parameters(j)(34), 0)

                    ARR(29) = Math.Round(ReportBuilder.Parameters(j)(36), 0)

                    ARR(30) = Math.Round(ReportBuilder.Parameters(j)(37), 0)

                    ARR(31) = Math.Round(ReportBuilder.Parameters(j)(38), 0)

                    ARR(32) = Math.Round(ReportBuilder.Parameters(j)(39), 0)

                    ' The row is added before the totals are updated; both use the same rounded
                    ' values.
                    ALt2.Add(ARR)

                    ' Totals add the already rounded cells, so each total matches the sum of the
                    ' shown figures. Math.Round rounds halves to even: 2.5 becomes 2 and 3.5
                    ' becomes 4.
                    SUMARR(1) += ARR(1)

                    SUMARR(2) += ARR(2)

                    SUMARR(3) += ARR(3)

                    SUMARR(4) += ARR(4)

                    SUMARR(5) += ARR(5)

                    SUMARR(6) += ARR(6)

                    SUMARR(7) += ARR(7)

                    SUMARR(8) += ARR(8)

                    SUMARR(9) += ARR(9)

                    SUMARR(10) += ARR(10)

                    SUMARR(11) += ARR(11)

                    SUMARR(12) += ARR(12)

                    SUMARR(13) += ARR(13)

                    SUMARR(14) += ARR(14)

                    SUMARR(15) += ARR(15)

                    SUMARR(16) += ARR(16)

                    SUMARR(17) += ARR(17)

                    SUMARR(18) += ARR(18)

                    SUMARR(19) += ARR(19)

                    SUMARR(20) += ARR(20)

                    SUMARR(21) += ARR(21)

                    SUMARR(22) += ARR(22)

                    SUMARR(23) += ARR(23)

                    SUMARR(24) += ARR(24)

                    SUMARR(25) += ARR(25)

                    SUMARR(26) += ARR(26)

                    SUMARR(27) += ARR(27)

                    SUMARR(28) += ARR(28)

                    SUMARR(29) += ARR(29)

                    SUMARR(30) += ARR(30)

                    SUMARR(31) += ARR(31)

                    SUMARR(32) += ARR(32)

                Next j

                ' A fresh array for the totals row, so the December row already in ALt2 is not
                ' overwritten.
                ARR = New Object(ARR.Length - 1) {}

                ' The label cell of the totals row is a two-element array of a text and True,
                ' unlike the plain month names in the rows above.
                ARR(0) = New Object() {StringTable.LookupString23204(), True}

                ' Each total is rounded again and placed between two fixed strings, so these cells
                ' are strings while the month rows hold numbers.
                ARR(1) = StringTable.LookupString18634() & Math.Round(SUMARR(1), 0) & StringTable.LookupString18635()

                ARR(2) = StringTable.LookupString18634() & Math.Round(SUMARR(2), 0) & StringTable.LookupString18635()

                ARR(3) = StringTable.LookupString18634() & Math.Round(SUMARR(3), 0) & StringTable.LookupString18635()

                ARR(4) = StringTable.LookupString18634() & Math.Round(SUMARR(4), 0) & StringTable.LookupString18635()

                ARR(5) = StringTable.LookupString18634() & Math.Round(SUMARR(5), 0) & StringTable.LookupString18635()

                ARR(6) = StringTable.LookupString18634() & Math.Round(SUMARR(6), 0) & StringTable.LookupString18635()

                ARR(7) = StringTable.LookupString18634() & Math.Round(SUMARR(7), 0) & StringTable.LookupString18635()

                ARR(8) = StringTable.LookupString18634() & Math.Round(SUMARR(8), 0) & StringTable.LookupString18635()

                ARR(9) = StringTable.LookupString18634() & Math.Round(SUMARR(9), 0) & StringTable.LookupString18635()

                ARR(10) = StringTable.LookupString18634() & Math.Round(SUMARR(10), 0) & StringTable.LookupString18635()

                ARR(11) = StringTable.LookupString18634() & Math.Round(SUMARR(11), 0) & StringTable.LookupString18635()

                ARR(12) = StringTable.LookupString18634() & Math.Round(SUMARR(12), 0) & StringTable.LookupString18635()

                ARR(13) = StringTable.LookupString18634() & Math.Round(SUMARR(13), 0) & StringTable.LookupString18635()

                ARR(14) = StringTable.LookupString18634() & Math.Round(SUMARR(14), 0) & StringTable.LookupString18635()

                ARR(15) = StringTable.LookupString18634() & Math.Round(SUMARR(15), 0) & StringTable.LookupString18635()

                ARR(16) = StringTable.LookupString18634() & Math.Round(SUMARR(16), 0) & StringTable.LookupString18635()

                ARR(17) = StringTable.LookupString18634() & Math.Round(SUMARR(17), 0) & StringTable.LookupString18635()

                ARR(18) = StringTable.LookupString18634() & Math.Round(SUMARR(18), 0) & StringTable.LookupString18635()

                ARR(19) = StringTable.LookupString18634() & Math.Round(SUMARR(19), 0) & StringTable.LookupString18635()

                ARR(20) = StringTable.LookupString18634() & Math.Round(SUMARR(20), 0) & StringTable.LookupString18635()

                ARR(21) = StringTable.LookupString18634() & Math.Round(SUMARR(21), 0) & StringTable.LookupString18635()

                ARR(22) = StringTable.LookupString18634() & Math.Round(SUMARR(22), 0) & StringTable.LookupString18635()

                ARR(23) = StringTable.LookupString18634() & Math.Round(SUMARR(23), 0) & StringTable.LookupString18635()

                ARR(24) = StringTable.LookupString18634() & Math.Round(SUMARR(24), 0) & StringTable.LookupString18635()

                ARR(25) = StringTable.LookupString18634() & Math.Round(SUMARR(25), 0) & StringTable.LookupString18635()

                ARR(26) = StringTable.LookupString18634() & Math.Round(SUMARR(26), 0) & StringTable.LookupString18635()

                ARR(27) = StringTable.LookupString18634() & Math.Round(SUMARR(27), 0) & StringTable.LookupString18635()

                ARR(28) = StringTable.LookupString18634() & Math.Round(SUMARR(28), 0) & StringTable.LookupString18635()

                ARR(29) = StringTable.LookupString18634() & Math.Round(SUMARR(29), 0) & StringTable.LookupString18635()

                ARR(30) = StringTable.LookupString18634() & Math.Round(SUMARR(30), 0) & StringTable.LookupString18635()

                ARR(31) = StringTable.LookupString18634() & Math.Round(SUMARR(31), 0) & StringTable.LookupString18635()

                ARR(32) = StringTable.LookupString18634() & Math.Round(SUMARR(32), 0) & StringTable.LookupString18635()

                ALt2.Add(ARR)

                ' The title entry is added to ALt before the table entry, which sets their order
                ' in the rendered output.
                MainForm.ReportHelper.AddTitle(ALt, StringTable.LookupString23205(), True, StringTable.EmptyText(), False, False)

                ' Slot 0 of the header array carries the row list, so one array passes both
                ' headers and rows to the renderer.
                TArr(0) = ALt2

                ' Clone copies only the array, so the clone still points to the same ALt2 list.
                ALt.Add(New Object() {StringTable.LookupString23206(), TArr.Clone()})

                ' The rendered text becomes the method's real output; the template text in FLv is
                ' passed to RenderTableList with the entries.
                ReportHelpers.OutputBuffer = ReportHelpers.RenderTableList(ALt, FLv)

            Catch ex As Exception

                MsgBox(Err.Description, MsgBoxStyle.Critical)

            End Try

            ' The result is True whether or not an exception was caught; success or failure shows
            ' only through the message box and the state of OutputBuffer.
            Return True

        End Function


        ''' <summary>
        ''' Splits the same twelve months of data into three table entries: the first half of the
        ''' columns with totals, the second half without totals, and a third entry built on the
        ''' first table's rows.
        ''' </summary>
        Public Function BuildSummaryReport() As Object

            Try

                Dim FLv As String = StringTable.EmptyText()

                Dim ALt As New ArrayList

                Dim ALt2 As New ArrayList

                Dim ALt3 As New ArrayList

                ' Arr_Col carries the month label and 16 values; Arr_Col2 has 17 slots, of which
                ' only 0 to 15 are filled, so slot 16 stays Nothing.
                Dim Arr_Col(16) As Object

                Dim Arr_Col2(16) As Object

                Dim Arr_ColS(16) As Object

                ' TArr holds 17 headers in slots 1 to 17; TArr2 and TArrS get no headers, only
                ' their row list in slot 0.
                Dim TArr(Arr_Col.Length) As Object

                Dim TArr2(Arr_Col2.Length) As Object

                Dim TArrS(Arr_ColS.Length) As Object

                ReportHelpers.OutputBuffer = StringTable.EmptyText()

                TArr(1) = StringTable.StringAt17799()

                TArr(2) = StringTable.StringAt23180()

                TArr(3) = StringTable.StringAt23181()

                TArr(4) = StringTable.StringAt23182()

                TArr(5) = StringTable.StringAt23183()

                TArr(6) = StringTable.LookupString18589()

                TArr(7) = StringTable.LazyString21545()

                TArr(8) = StringTable.StringAt23184()

                TArr(9) = StringTable.StringAt23185()

                TArr(10) = StringTable.StringAt23189()

                TArr(11) = StringTable.StringAt23190()

                TArr(12) = StringTable.StringAt23191()

                TArr(13) = StringTable.StringAt23192()

                TArr(14) = StringTable.LookupString23197()

                TArr(15) = StringTable.LookupString23198()

                TArr(16) = StringTable.LookupString23199()

                TArr(17) = StringTable.LookupString23200()

                FLv = FileHelper.FileSystem.ReadAllText(DataHelpers.TemplatePath + StringTable.LookupString23207())

                ReportBuilder.ExportReport(0, 0)

                Dim SUMARR(32) As Double

                Dim j As Integer = 0

                ' Arrays are reallocated for each month for the same reason as in
                ' BuildDetailReport: both lists keep references.
                For j = 1 To 12

                    Arr_Col = New Object(Arr_Col.Length - 1) {}

                    Arr_Col(0) = MainForm.ReportHelper.MonthName(j)

                    Arr_Col(1) = Math.Round(ReportBuilder.Parameters(j)(1), 0)

                    Arr_Col(2) = Math.Round(ReportBuilder.Parameters(j)(2), 0)

                    Arr_Col(3) = Math.Round(ReportBuilder.Parameters(j)(3), 0)

                    Arr_Col(4) = Math.Round(ReportBuilder.Parameters(j)(4), 0)

                    ' The source index mapping matches BuildDetailReport: index 5 is skipped, so
                    ' Arr_Col(5) takes Parameters(j)(6), and Arr_Col2 starts at index 21.
                    Arr_Col(5) = Math.Round(ReportBuilder.Parameters(j)(6), 0)

                    Arr_Col(6) = Math.Round(ReportBuilder.Parameters(j)(7), 0)

                    Arr_Col(7) = Math.Round(ReportBuilder.Parameters(j)(8), 0)

                    Arr_Col(8) = Math.Round(ReportBuilder.Parameters(j)(9), 0)

                    Arr_Col(9) = Math.Round(ReportBuilder.Parameters(j)(11), 0)

                    Arr_Col(10) = Math.Round(ReportBuilder.Parameters(j)(12), 0)

                    Arr_Col(11) = Math.Round(ReportBuilder.Parameters(j)(13), 0)

                    Arr_Col(12) = Math.Round(ReportBuilder.Parameters(j)(14), 0)

                    Arr_Col(13) = Math.Round(ReportBuilder.Parameters(j)(16), 0)

                    Arr_Col(14) = Math.Round(ReportBuilder.Parameters(j)(17), 0)

                    Arr_Col(15) = Math.Round(ReportBuilder.Parameters(j)(18), 0)

                    Arr_Col(16) = Math.Round(ReportBuilder.Parameters(j)(19), 0)

                    ALt2.Add(Arr_Col)

                    Arr_Col2 = New Object(Arr_Col2.Length - 1) {}

                    ' Arr_Col2 has no month label; its slot 0 already holds a value.
                    Arr_Col2(0) = Math.Round(ReportBuilder.Parameters(j)(21), 0)

                    Arr_Col2(1) = Math.Round(ReportBuilder.Parameters(j)(22), 0)

                    Arr_Col2(2) = Math.Round(ReportBuilder.Parameters(j)(23), 0)

                    Arr_Col2(3) = Math.Round(ReportBuilder.Parameters(j)(24), 0)

                    Arr_Col2(4) = Math.Round(ReportBuilder.Parameters(j)(26), 0)

                    Arr_Col2(5) = Math.Round(ReportBuilder.Parameters(j)(27), 0)

                    Arr_Col2(6) = Math.Round(ReportBuilder.Parameters(j)(28), 0)

                    Arr_Col2(7) = Math.Round(ReportBuilder.Parameters(j)(29), 0)

                    Arr_Col2(8) = Math.Round(ReportBuilder.Parameters(j)(31), 0)

                    Arr_Col2(9) = Math.Round(ReportBuilder.Parameters(j)(32), 0)

                    Arr_Col2(10) = Math.Round(ReportBuilder.Parameters(j)(33), 0)

                    Arr_Col2(11) = Math.Round(ReportBuilder.Parameters(j)(34), 0)

                    Arr_Col2(12) = Math.Round(ReportBuilder.Parameters(j)(36), 0)

                    Arr_Col2(13) = Math.Round(ReportBuilder.Parameters(j)(37), 0)

                    Arr_Col2(14) = Math.Round(ReportBuilder.Parameters(j)(38), 0)

                    Arr_Col2(15) = Math.Round(ReportBuilder.Parameters(j)(39), 0)

                    ALt3.Add(Arr_Col2)

                    ' Only columns 1 to 12 are totalled, so Arr_Col(13) to Arr_Col(16) and every
                    ' Arr_Col2 column get no sum, and SUMARR slots 13 to 32 stay zero.
                    SUMARR(1) += Arr_Col(1)

                    SUMARR(2) += Arr_Col(2)

                    SUMARR(3) += Arr_Col(3)

                    SUMARR(4) += Arr_Col(4)

                    SUMARR(5) += Arr_Col(5)

                    SUMARR(6) += Arr_Col(6)

                    SUMARR(7) += Arr_Col(7)

                    SUMARR(8) += Arr_Col(8)

                    SUMARR(9) += Arr_Col(9)

                    SUMARR(10) += Arr_Col(10)

                    SUMARR(11) += Arr_Col(11)

                    SUMARR(12) += Arr_Col(12)

                Next j

                ' In the totals row only label and columns 1 to 12 are set; cells 13 to 16 remain
                ' Nothing.
                Arr_Col = New Object(Arr_Col.Length - 1) {}

                Arr_Col(0) = New Object() {StringTable.LookupString23204(), True}

                Arr_Col(1) = StringTable.LookupString18634() & Math.Round(SUMARR(1), 0) & StringTable.LookupString18635()

                Arr_Col(2) = StringTable.LookupString18634() & Math.Round(SUMARR(2), 0) & StringTable.LookupString18635()

                Arr_Col(3) = StringTable.LookupString18634() & Math.Round(SUMARR(3), 0) & StringTable.LookupString18635()

                Arr_Col(4) = StringTable.LookupString18634() & Math.Round(SUMARR(4), 0) & StringTable.LookupString18635()

                Arr_Col(5) = StringTable.LookupString18634() & Math.Round(SUMARR(5), 0) & StringTable.LookupString18635()

                Arr_Col(6) = StringTable.LookupString18634() & Math.Round(SUMARR(6), 0) & StringTable.LookupString18635()

                Arr_Col(7) = StringTable.LookupString18634() & Math.Round(SUMARR(7), 0) & StringTable.LookupString18635()

                Arr_Col(8) = StringTable.LookupString18634() & Math.Round(SUMARR(8), 0) & StringTable.LookupString18635()

                Arr_Col(9) = StringTable.LookupString18634() & Math.Round(SUMARR(9), 0) & StringTable.LookupString18635()

                Arr_Col(10) = StringTable.LookupString18634() & Math.Round(SUMARR(10), 0) & StringTable.LookupString18635()

                Arr_Col(11) = StringTable.LookupString18634() & Math.Round(SUMARR(11), 0) & StringTable.LookupString18635()

                Arr_Col(12) = StringTable.LookupString18634() & Math.Round(SUMARR(12), 0) & StringTable.LookupString18635()

                ' The totals row goes only into ALt2, so the second table has twelve rows and no
                ' totals row.
                ALt2.Add(Arr_Col)

                MainForm.ReportHelper.AddTitle(ALt, StringTable.LookupString23205(), True, StringTable.EmptyText(), False, False)

                TArr(0) = ALt2

                ALt.Add(New Object() {StringTable.LookupString23208(), TArr.Clone()})

                ' The second entry holds the second-half columns with no header cells in TArr2.
                TArr2(0) = ALt3

                ALt.Add(New Object() {StringTable.LookupString23209(), TArr2.Clone()})

                ' The third entry points to the same ALt2 list as the first, totals row included,
                ' but without the headers in TArr.
                TArrS(0) = ALt2

                ALt.Add(New Object() {StringTable.LookupString23210(), TArrS.Clone()})

                ReportHelpers.OutputBuffer = ReportHelpers.RenderTableList(ALt, FLv)

            Catch ex As Exception

                MsgBox(Err.Description, MsgBoxStyle.Critical)

            End Try

            ' The result is True on both the success and the exception path, as in
            ' BuildDetailReport.
            Return True

        End Function

    End Class
End Namespace
