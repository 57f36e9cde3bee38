' Drives a report form that gathers period dates, account choices and a list of dated amounts, and
' writes that list and a print header for the report engine. On load, the form sets default values
' and lookup-box settings, then shows itself. The radio buttons change which fields show and which
' filter the main lookup box uses. Entry editing switches between the footer panel and the filter
' panel, using `_isAddingNew` to choose whether a commit adds a row or overwrites the current row.
' Going back closes the open panel or form, one layer per press.
Imports Localization
Imports DataEntry

Namespace App.Forms
    Partial Public Class ReportForm6
        Inherits System.Windows.Forms.Form

        ''' <summary>
        ''' True after BeginNewEntry and false after BeginEditRow, so CommitEntry can tell whether
        ''' to add a new grid row or write into the current one.
        ''' </summary>
        Private _isAddingNew As Boolean

        ''' <summary>
        ''' Writes seven lines to mQueries in order: title, subtitle, a date-range line, a rule, two
        ''' column-heading lines and a closing rule. Returns the width, 65, so the caller can lay
        ''' out the body to match.
        ''' </summary>
        Public Function BuildPrintHeader(ByVal mQueries As Object, ByRef mArr As Object, ByVal ArrUB As Object) As Object
            Dim sLine As Object
            Dim mWidth As Object = 65
            ' When a header prefix is set, the title is centred in half the width (65 / 2 = 32.5)
            ' between the prefix and suffix. Otherwise it is centred across the full 65 columns.
            If ReportHelpers.HeaderPrefix <> StringTable.DefaultText() Then
                sLine = ReportHelpers.HeaderPrefix & DataHelpers.CenterText(DataHelpers.FormatTitle(CStr(DataHelpers.SettingsStore(DataHelpers.TitleSettingKey))), mWidth / 2) & ReportHelpers.HeaderSuffix
            Else
                sLine = DataHelpers.CenterText(DataHelpers.FormatTitle(CStr(DataHelpers.SettingsStore(DataHelpers.TitleSettingKey))), mWidth)
            End If
            ReportHelpers.AppendToBuffer(mQueries, sLine)
            sLine = DataHelpers.CenterText(StringTable.StringAt32495(), mWidth)
            ReportHelpers.AppendToBuffer(mQueries, sLine)
            ' The date-range line joins three dates, NextPeriodStart, PeriodStart and PeriodEnd,
            ' with their labels, then centres the whole line.
            sLine = DataHelpers.CenterText(StringTable.LazyStringAt32326() & DataHelpers.FormatDateText(DataHelpers.NextPeriodStart, True) &
                                           StringTable.LazyStringAt32327() & DataHelpers.FormatDateText(DataHelpers.PeriodStart, True) &
                                           StringTable.GetCachedString7956() & DataHelpers.FormatDateText(DataHelpers.PeriodEnd, True), mWidth)
            ReportHelpers.AppendToBuffer(mQueries, sLine)
            ReportHelpers.AppendToBuffer(mQueries, DataHelpers.RepeatText(StringTable.CachedText1435(), mWidth))
            sLine = StringTable.StringAt32526()
            ReportHelpers.AppendToBuffer(mQueries, sLine)
            sLine = StringTable.StringAt32527()
            ReportHelpers.AppendToBuffer(mQueries, sLine)
            ReportHelpers.AppendToBuffer(mQueries, DataHelpers.RepeatText(StringTable.CachedText1435(), mWidth))
            Return mWidth
        End Function

        ''' <summary>
        ''' Runs on any close, whether from Escape, Alt+F4 or the back chain. It shows the main tool
        ''' panel again and reopens the report menu so keyboard focus goes back there.
        ''' </summary>
        Private Sub RestoreMainWindow(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
            My.Forms.MainForm.ToolPanel.Visible = True
            My.Forms.MainForm.ReportMenuItem.ShowDropDown()
            My.Forms.MainForm.ReportMenuStrip.Select()
        End Sub

        Private Sub HandleFunctionKeys(sender As Object, ee As KeyEventArgs) Handles Me.KeyDown
            If ee.KeyCode = Keys.F10 Then
                OpenDocument(sender, ee)
            ElseIf ee.KeyCode = Keys.Escape Or ee.Alt And ee.KeyCode = Keys.F4 Then
                ee.Handled = True
                OnBackClicked(sender, ee)
            End If
        End Sub

        Private Sub LoadForm(sender As Object, ee As EventArgs) Handles MyBase.Load
            Try
                ' The form stays hidden while it is placed and filled, and it is shown only near
                ' the end of the Try. If any setup step throws, the Catch shows the error text,
                ' but the form is not shown by this method.
                Me.Hide()
                DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)

                ' nhập giá trị khởi tạo
                ThirdInputTextbox.Text = 1.5
                SecondInputTextbox.Text = 30
                ' EndDatePicker gets PeriodStart and StartDatePicker gets PeriodEnd.
                ' AdvanceDateField later works out StartDatePicker from EndDatePicker.
                EndDatePicker.Text = DateHelper.FormatDate(DataHelpers.PeriodStart, True)
                StartDatePicker.Text = DateHelper.FormatDate(DataHelpers.PeriodEnd, True)
                My.Forms.MainForm.TitleLabel.Text = CaptionLabel.Text
                ' Called with the third option radio as sender so that HelpBox gets its starting
                ' filter and the label and field states match that option.
                ApplyFilterOptions(ThirdOptionRadio, ee)
                HelpBox.DbSourcePath = DataHelpers.CurrentPath
                CumulativeCheck.Visible = False
                HelpBox.DbFieldNames = {StringTable.LazyString2231(), StringTable.FieldText1(), StringTable.FieldText2(), StringTable.FieldText3(), StringTable.FieldText4(), StringTable.FieldText5(),
                    StringTable.FieldText6()}
                ' The last two columns have a width of 1, so they are kept in the lookup but are
                ' in effect hidden. The other widths scale with WidthScale.
                HelpBox.DbFieldWidth = {CInt(20 * DataHelpers.WidthScale), CInt(250 * DataHelpers.WidthScale), CInt(75 * DataHelpers.WidthScale), CInt(80 * DataHelpers.WidthScale), CInt(100 * DataHelpers.WidthScale), 1, 1}
                HelpBox.DbGridHeadText = {StringTable.CachedText1437(), StringTable.StringAt7197(), StringTable.CachedString528(), StringTable.HeaderText4(), StringTable.HeaderText5(), StringTable.GetString1035(),
                    StringTable.FieldText6()}
                ScreenScaler.ScaleGridColumns(JvDataGrid, -1)
                IpAccountBox.DbSourcePath = DataHelpers.CurrentPath
                IpAccountBox.DbFieldNames = {StringTable.FieldText1(), StringTable.FieldText2(), StringTable.FieldText3(), StringTable.FieldText5(), StringTable.FieldText6()}
                IpAccountBox.DbFieldWidth = {CInt(150 * DataHelpers.HelpWidthScale), CInt(80 * DataHelpers.HelpWidthScale), CInt(100 * DataHelpers.HelpWidthScale), 1, 1}
                IpAccountBox.DbGridHeadText = {StringTable.StringAt32528(), StringTable.CachedString528(), StringTable.HeaderText4(), StringTable.GetString1035(), StringTable.FieldText6()}
                ' Both account boxes share the same condition prefix. The only difference is the
                ' balance choice, Choice31 for the Ip box and Choice32 for the Ir box.
                IpAccountBox.DbCondition = StringTable.LookupString23419() & BalanceTools.Choice31

                IrAccountBox.DbSourcePath = DataHelpers.CurrentPath
                IrAccountBox.DbFieldNames = {StringTable.FieldText1(), StringTable.FieldText2(), StringTable.FieldText3(), StringTable.FieldText5(), StringTable.FieldText6()}
                IrAccountBox.DbFieldWidth = {CInt(150 * DataHelpers.HelpWidthScale), CInt(80 * DataHelpers.HelpWidthScale), CInt(100 * DataHelpers.HelpWidthScale), 1, 1}
                IrAccountBox.DbGridHeadText = {StringTable.StringAt32529(), StringTable.CachedString528(), StringTable.HeaderText4(), StringTable.GetString1035(), StringTable.FieldText6()}
                IrAccountBox.DbCondition = StringTable.LookupString23419() & BalanceTools.Choice32

                ' Sets the starting account values from the stored IpHelpKey and IrHelpKey targets
                ' once the lookup settings are in place.
                IpAccountBox.SetHelpValue(DataHelpers.TargetObject(DataHelpers.IpHelpKey))
                IrAccountBox.SetHelpValue(DataHelpers.TargetObject(DataHelpers.IrHelpKey))

                ScreenScaler.ScaleGridColumns(ResultsGrid, -1)
                MyBase.Show()

                ThirdOptionRadio.Focus()
            Catch ex As Exception
                MsgBox(Err.Description, vbInformation, Err.Source)
            End Try

        End Sub

        ''' <summary>
        ''' Steps back one layer on each call. An open journal grid is closed first. Next, the
        ''' header panel is left: by cancelling the edit if the filter panel is active, or otherwise
        ''' by saving the rows to file. Only when neither panel is open does the form close.
        ''' </summary>
        Private Sub OnBackClicked(sender As Object, ee As EventArgs)
            If JvGridPanel.Visible Then
                JvGridPanel.Visible = False
                ConfirmButton.Focus()
            ElseIf HeaderPanel.Visible Then
                If FilterPanel.Enabled Then
                    ResetEditState(sender, ee)
                Else
                    SaveRowsToFile(sender, ee)
                End If
            Else
                Me.Close()
            End If
        End Sub

        Private Sub OpenDocument(sender As Object, ee As EventArgs)

            Try
                ' Opens report slot 17 with this form as owner. A failure is reported in a
                ' critical message box and the form stays open.
                ReportHelpers.ShowReportForm(ReportHelpers.Slot17, Me, False, False, False)
            Catch ex As Exception
                MsgBox(Err.Description, vbCritical)
            End Try

        End Sub

        ''' <summary>
        ''' Sets field visibility and the HelpBox lookup filter from the selected radio option. It
        ''' clears HelpBox first so a value picked under the old filter is not kept.
        ''' </summary>
        Private Sub ApplyFilterOptions(sender As Object, ee As EventArgs)

            EndDatePicker.Visible = IIf(SixthOptionRadio.Checked, True, False)
            StartDatePicker.Visible = True

            EighthHintLabel.Text = IIf(SixthOptionRadio.Checked, StringTable.StringAt32477(), StringTable.StringAt32530())

            SixthHintLabel.Visible = IIf(SixthOptionRadio.Checked, True, False)
            HelpBox.Text = StringTable.DefaultText()
            HelpBox.SetHelpValue(0)

            ' The first hint and the input box are enabled only when neither the third option nor
            ' OtherRadio is selected.
            FirstHintLabel.Enabled = Not ThirdOptionRadio.Checked And Not OtherRadio.Checked
            InputTextbox.Enabled = Not ThirdOptionRadio.Checked And Not OtherRadio.Checked

            If OtherRadio.Checked Then

                ' For OtherRadio the filter lists three choices under one prefix and eight more
                ' under a second separator. It then lists kind codes and four stored condition
                ' targets, and ends with the closing text.
                HelpBox.DbCondition = StringTable.StringAt32531() & BalanceTools.Choice37 &
                    StringTable.GetString8638() & BalanceTools.Choice38 &
                    StringTable.GetString8638() & BalanceTools.Choice29 &
                    StringTable.StringAt32532() & BalanceTools.Choice31 &
                    StringTable.StringAt32532() & BalanceTools.Choice46 &
                    StringTable.StringAt32532() & BalanceTools.Choice47 &
                    StringTable.StringAt32532() & BalanceTools.Choice32 &
                    StringTable.StringAt32532() & BalanceTools.Choice33 &
                    StringTable.StringAt32532() & BalanceTools.Choice35 &
                    StringTable.StringAt32532() & BalanceTools.Choice34 &
                    StringTable.StringAt32532() & BalanceTools.Choice36 &
                    StringTable.StringAt32533() & ImportModule.KindCode01 &
                    StringTable.GetString1076() & ImportModule.KindCode02 &
                    StringTable.GetString1076() & ImportModule.KindCode03 &
                    StringTable.GetString1076() & ImportModule.KindCode04 &
                    StringTable.GetString1076() & ImportModule.KindCode05 &
                    StringTable.GetString1076() & ImportModule.KindCode06 &
                    StringTable.GetString1076() & ImportModule.KindCode07 &
                    StringTable.GetString1076() & ImportModule.KindCode08 &
                    StringTable.GetString1076() & ImportModule.KindCode05 &
                    StringTable.GetString1076() & ImportModule.KindCode06 &
                    StringTable.GetString1076() & ImportModule.KindCode07 &
                    StringTable.GetString1076() & ImportModule.KindCode08 &
                    StringTable.GetString1076() & ImportModule.KindCode09 &
                    StringTable.GetString1076() & ImportModule.KindCode10 &
                    StringTable.GetString1076() & ImportModule.KindCode11 &
                    StringTable.GetString1076() & ImportModule.KindCode12 &
                    StringTable.GetString1076() & ImportModule.KindCode13 &
                    StringTable.GetString1076() & DataHelpers.TargetObject(DataHelpers.ConditionKey1) &
                    StringTable.GetString1076() & DataHelpers.TargetObject(DataHelpers.ConditionKey2) &
                    StringTable.GetString1076() & DataHelpers.TargetObject(DataHelpers.ConditionKey3) &
                    StringTable.GetString1076() & DataHelpers.TargetObject(DataHelpers.ConditionKey4) &
                    StringTable.ClosingText()
            Else
                ' With IIf, both branches are always evaluated, but the value follows the radios:
                ' Third gives Choice37, First gives Choice38, and any other option gives Choice29.
                HelpBox.DbCondition = StringTable.GetString14525() &
                    IIf(ThirdOptionRadio.Checked, BalanceTools.Choice37, IIf(FirstOptionRadio.Checked, BalanceTools.Choice38, BalanceTools.Choice29))
            End If
        End Sub

        Private Sub LogKeyPress(sender As Object, ee As KeyEventArgs)

            DataHelpers.ProcessKeyDown(sender, ee.KeyCode)

        End Sub

        ''' <summary>
        ''' Insertion sort into a new 1-based array. Slot 0 is left empty, and items 1 to Count−1 of
        ''' LICHHEN are placed in order. If mQueries is 1, whole items are compared; otherwise the
        ''' element at CodeIndex is compared. On error a message is shown and LICHHEN is returned
        ''' unsorted.
        ''' </summary>
        Public Function SortRows(ByVal LICHHEN, ByVal mQueries, ByVal CodeIndex)

            Dim vQueries(0) As Object
            Dim i, j
            Try
                If mQueries = 1 Then
                    ReDim Preserve vQueries(1)
                    vQueries(1) = LICHHEN(1)
                    ' The count is read through late binding on a member name from the string
                    ' table, so LICHHEN can be any object that exposes that member.
                    For i = 2 To CallByName(LICHHEN, StringTable.CountMemberName(), CallType.Get) - 1
                        ReDim Preserve vQueries(i)
                        vQueries(i) = LICHHEN(i)
                        For j = 1 To vQueries.Length - 1
                            If LICHHEN(i) < vQueries(j) Then
                                ' Example: vQueries = [_, 3, 5] and 4 is added at i = 3. At j = 2,
                                ' 4 < 5, so slot 2 is copied to slot 3, giving [_, 3, 5, 5]. Then
                                ' slot 2 is set to 4, giving [_, 3, 4, 5]. If no earlier slot is
                                ' larger, the scan reaches the new item itself, which is not less
                                ' than itself, so the item stays at the end.
                                Array.Copy(vQueries, j, vQueries, j + 1, i - j)
                                vQueries(j) = LICHHEN(i)
                                Exit For
                            End If
                        Next j
                    Next i
                Else
                    ReDim Preserve vQueries(1)
                    vQueries(1) = LICHHEN(1)
                    For i = 2 To CallByName(LICHHEN, StringTable.CountMemberName(), CallType.Get) - 1
                        ReDim Preserve vQueries(i)
                        vQueries(i) = LICHHEN(i)
                        For j = 1 To vQueries.Length - 1
                            If LICHHEN(i)(CodeIndex) < vQueries(j)(CodeIndex) Then
                                Array.Copy(vQueries, j, vQueries, j + 1, i - j)
                                vQueries(j) = LICHHEN(i)
                                Exit For
                            End If
                        Next j
                    Next i
                End If
                ' The result is returned rather than written back, because LICHHEN is passed
                ' ByVal.
                LICHHEN = vQueries.Clone
            Catch ex As Exception

                MsgBox(Err.Description, MsgBoxStyle.Critical)
            End Try

            Return LICHHEN
        End Function

        Private Sub AdvanceDateField(sender As Object, ee As EventArgs)
            ' A blank end date skips the calculation and falls back to PeriodEnd.
            If Not DateHelper.IsBlankDateValue(EndDatePicker.Text) Then
                Dim sDateTo As String = EndDatePicker.AddDaysInDate(-1, EndDatePicker.Text)
                ' The date one day before EndDatePicker is split after character 6, and 1 is added
                ' to the numeric tail. For a dd/MM/yyyy value such as 15/03/2024, this gives
                ' 14/03/2025: one day earlier and one year later. The day is capped at the
                ' length of that month in the new year.
                Dim nYear As Integer = CInt(Val(Mid(sDateTo, 7))) + 1
                ' Example of the day cap: an end date of 01/03/2024 gives 29/02/2024 as the day
                ' before. The year becomes 2025, and since February 2025 has 28 days, the result
                ' is 28/02/2025.
                StartDatePicker.Text = Format(Math.Min(CInt(Val(Mid(sDateTo, 1, 2))), Date.DaysInMonth(nYear, CInt(Val(Mid(sDateTo, 4, 2))))), "00") & Mid(sDateTo, 3, 4) & nYear
            Else
                StartDatePicker.Text = DateHelper.FormatDate(DataHelpers.PeriodEnd, True)
            End If
        End Sub

        ''' <summary>
        ''' Switches into add mode. The footer buttons are locked and the filter panel is opened
        ''' with an empty date and a zero amount, so CommitEntry's checks fail until both are
        ''' filled.
        ''' </summary>
        Private Sub BeginNewEntry(sender As Object, ee As EventArgs)
            _isAddingNew = True
            FooterPanel.Enabled = False
            FilterPanel.Enabled = True

            ReportDatePicker.Text = StringTable.DefaultText()
            FourthInputTextbox.Text = 0
            ReportDatePicker.Focus()

        End Sub

        ''' <summary>
        ''' Edit mode only starts when a row is selected. The filter fields are not reloaded from
        ''' the row here, so they keep their current contents.
        ''' </summary>
        Private Sub BeginEditRow(sender As Object, ee As EventArgs)
            If Not IsNothing(ResultsGrid.CurrentRow) Then
                _isAddingNew = False
                FooterPanel.Enabled = False
                FilterPanel.Enabled = True
                ReportDatePicker.Focus()
            End If
        End Sub

        Private Sub RemoveCurrentRow(sender As Object, ee As EventArgs)
            If Not IsNothing(ResultsGrid.CurrentRow) Then
                ' The row is removed only from the grid. The file is rewritten later, when
                ' SaveRowsToFile runs.
                ResultsGrid.Rows.RemoveAt(ResultsGrid.CurrentRow.Index)
                ResultsGrid.Focus()
            End If
        End Sub

        ''' <summary>
        ''' A commit needs a non-blank date and a non-zero amount; if either is missing, focus goes
        ''' back to the date field. The date, amount and category go into the name, code and
        ''' quantity columns respectively.
        ''' </summary>
        Private Sub CommitEntry(sender As Object, ee As EventArgs)

            If Not DateHelper.IsBlankDateValue(ReportDatePicker.Text) And Not FourthInputTextbox.Value() = 0 Then
                If _isAddingNew Then
                    Dim AMT As String = ReportDatePicker.Text
                    Dim WOF As String = FourthInputTextbox.Value()
                    Dim RMK As String = CategoryCombo.Text
                    ResultsGrid.Rows.Add(1)
                    Dim Index As Integer = ResultsGrid.RowCount - 1
                    ' Guards the index against a negative value before the cells are written.
                    If Index < 0 Then Index = 0
                    ' `_isGridUpdating` is false while cells are written and set back to true
                    ' afterwards. Because the Catch is empty, a write that throws still leads to
                    ' the flag being restored.
                    _isGridUpdating = False
                    Try
                        ResultsGrid.Rows(Index).Cells(NameColumn.Name).Value = AMT
                        ResultsGrid.Rows(Index).Cells(CodeColumn.Name).Value = WOF
                        ResultsGrid.Rows(Index).Cells(QuantityColumn.Name).Value = RMK
                        ResultsGrid.Update()
                    Catch ex As Exception

                    End Try
                    _isGridUpdating = True

                    ' After an add, the form stays in add mode with cleared fields, so the next
                    ' entry can be typed right away.
                    BeginNewEntry(sender, ee)
                Else
                    _isGridUpdating = False
                    Try
                        ResultsGrid.CurrentRow.Cells(NameColumn.Name).Value = ReportDatePicker.Text
                        ResultsGrid.CurrentRow.Cells(CodeColumn.Name).Value = FourthInputTextbox.Value()
                        ResultsGrid.CurrentRow.Cells(QuantityColumn.Name).Value = CategoryCombo.Text
                        ResultsGrid.Update()
                    Catch
                    End Try
                    _isGridUpdating = True

                    ' After an edit, the form goes back to the grid and footer buttons.
                    ResetEditState(sender, ee)
                End If
            Else
                ReportDatePicker.Focus()
            End If
        End Sub

        ''' <summary>
        ''' Leaves entry mode: the footer is enabled, the filter panel is locked, and focus goes
        ''' back to the grid.
        ''' </summary>
        Private Sub ResetEditState(sender As Object, ee As EventArgs)

            FooterPanel.Enabled = True
            FilterPanel.Enabled = False
            ResultsGrid.Focus()
        End Sub

        ''' <summary>
        ''' Closes the header panel and replaces the data file with the grid's current rows. Each
        ''' line has the first two cells padded to 15 characters, then the third cell, then the line
        ''' separator. An empty grid writes an empty file.
        ''' </summary>
        Private Sub SaveRowsToFile(sender As Object, ee As EventArgs)
            HeaderPanel.Visible = False
            ContentPanel.Enabled = True
            Dim sTxt As String = StringTable.DefaultText()
            ' Any existing file is deleted first. WriteAllText is also called with append set to
            ' False, so the file ends up holding only this save.
            If My.Computer.FileSystem.FileExists(DataHelpers.CurrentPath & StringTable.StringAt32534()) Then My.Computer.FileSystem.DeleteFile(DataHelpers.CurrentPath & StringTable.StringAt32534())

            For i As Integer = 0 To ResultsGrid.Rows.Count - 1
                sTxt += DataHelpers.PadText(ResultsGrid.Rows(i).Cells(0).Value, 15, " "c) & DataHelpers.PadText(ResultsGrid.Rows(i).Cells(1).Value, 15, " "c) _
                        & ResultsGrid.Rows(i).Cells(2).Value & StringTable.CachedText1528()
            Next

            My.Computer.FileSystem.WriteAllText(DataHelpers.CurrentPath & StringTable.StringAt32534(), sTxt, False)

            ConfirmButton.Focus()
        End Sub

        ''' <summary>
        ''' For the sixth option, this shows the end date, the search button and the cumulative
        ''' check, and hides the interest journal button and the second hint. For any other option
        ''' it does the reverse.
        ''' </summary>
        Private Sub UpdateFieldVisibility(sender As Object, ee As EventArgs)

            EndDatePicker.Visible = IIf(SixthOptionRadio.Checked, True, False)
            StartDatePicker.Visible = True

            EighthHintLabel.Text = IIf(SixthOptionRadio.Checked, StringTable.StringAt32477(), StringTable.StringAt32530())

            SixthHintLabel.Visible = IIf(SixthOptionRadio.Checked, True, False)

            InterestJvButton.Visible = IIf(SixthOptionRadio.Checked, False, True)
            SearchButton.Visible = SixthOptionRadio.Checked
            SecondHintLabel.Visible = Not SixthOptionRadio.Checked

            CumulativeCheck.Visible = IIf(SixthOptionRadio.Checked, True, False)
            ' Clears the cumulative check when it is hidden, so a hidden tick cannot carry over to
            ' a report.
            If Not SixthOptionRadio.Checked Then CumulativeCheck.Checked = False
        End Sub
    End Class
End Namespace
