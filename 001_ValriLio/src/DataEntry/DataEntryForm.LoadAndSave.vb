' Sets up and saves a data-entry form in two layouts chosen by IsAltLayout. On load, OnFormLoad
' reads option values from ImportModule.RecordValues to set label texts, column headers,
' visibility and lookup-box settings for the active layout. It then binds the items grid panel,
' calls LoadRecord, shows the form and calls LoadGrid. On save, OnSaveClicked calls
' ValidateAndSave, which checks the entry date, makes sure a record number exists in _classId and
' writes the header values as SQL built from StringTable fragments and control values. Only after
' that do the row-saving methods run and the grid reload. _classId and _hasUnsavedChanges are
' shared across these calls, and every update statement targets the record held in _classId.
Imports App.Forms
Imports Localization

Namespace DataEntry
Partial Public Class DataEntryForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' All setup runs inside one Try, so the first exception skips everything after it, including
    ''' MyBase.Show and LoadGrid at the end, and only Err.Description is shown in a message box.
    ''' </summary>
    Private Sub OnFormLoad(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The form is hidden while ArrangeChildForm positions it and the controls are
            ' configured, and it is shown again only near the end through MyBase.Show.
            Me.Hide()
            DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)

            ' The two title options replace the designer text only when they are non-blank. A
            ' blank option leaves the existing label text, and that text still feeds the combined
            ' title built below.
            If ImportModule.RecordValues(CInt(ImportModule.TitleOneOption)) <> StringTable.BlankText() Then Me.GetDetailsLabel.Text = ImportModule.RecordValues(CInt(ImportModule.TitleOneOption))
            If ImportModule.RecordValues(CInt(ImportModule.TitleTwoOption)) <> StringTable.BlankText() Then Me.GetQueryLabel.Text = ImportModule.RecordValues(CInt(ImportModule.TitleTwoOption))
            ' The SheetTypeOption value is copied to these labels and to the three column headers
            ' below without a blank check, so a blank option empties all of them.
            Me.GetLimitLabel.Text = ImportModule.RecordValues(CInt(ImportModule.SheetTypeOption))
            Me.GetHintLabel.Text = ImportModule.RecordValues(CInt(ImportModule.SheetTypeOption))

            Me.GetQuantityColumn2.HeaderText = ImportModule.RecordValues(CInt(ImportModule.SheetTypeOption))
            Me.NameColumn.HeaderText = ImportModule.RecordValues(CInt(ImportModule.SheetTypeOption))
            Me.GetDiscountColumn2.HeaderText = ImportModule.RecordValues(CInt(ImportModule.SheetTypeOption))

            ' The title joins the details label, a separator string from StringTable and the query
            ' label, in that order. It is copied to the main form's caption label so both show the
            ' same text.
            Me.GetTitleLabel.Text = Me.GetDetailsLabel.Text & StringTable.GetString1125() & Me.GetQueryLabel.Text
            App.Forms2.MainForm.MainInstance.CaptionLabel.Text = Me.GetTitleLabel.Text

            ' Each branch configures only the controls of its own layout. The items grid panel
            ' setup and the ScheduleDetailOption block after End If apply to both layouts.
            If IsAltLayout = True Then
                Me.NoteHelpBox.DbSourcePath = DataHelpers.BasePath
                ' The note label and its lookup box are shown or hidden together. They follow
                ' DetailOption compared with StringTable.GetString1018(), the value every option
                ' flag in this method is tested against.
                If ImportModule.RecordValues(CInt(ImportModule.DetailOption)) = StringTable.GetString1018() Then
                    Me.NoteLabel.Visible = True
                    Me.NoteHelpBox.Visible = True
                Else
                    Me.NoteLabel.Visible = False
                    Me.NoteHelpBox.Visible = False
                End If

                ' GetHelpBox2 reads from BasePath, while GetHelpBox1 reads from CurrentPath. Its
                ' field-name, width and heading arrays are parallel with nine entries each, so
                ' field i is displayed with width i and heading i.
                Me.GetHelpBox2.DbSourcePath = DataHelpers.BasePath
                Me.GetHelpBox2.DbFieldNames = {StringTable.WorkHourField(), StringTable.QuotaCodeField(), StringTable.GetString4094(), StringTable.GetStringSlot2474(),
                                                            StringTable.StartMileField(), StringTable.EndWellField(), StringTable.BlockNoField(),
                                                            StringTable.RemarkField(), StringTable.AcctField()}
                ' Widths scale with DataHelpers.ScaleFactor and CInt rounds halves to even. With a
                ' factor of 1.25, 200 becomes 250, and 50 becomes 62.5, which rounds to 62. The
                ' two entries of 1 stay unscaled, so those fields take almost no room in the grid.
                Me.GetHelpBox2.DbFieldWidth = {CInt(200 * DataHelpers.ScaleFactor), CInt(60 * DataHelpers.ScaleFactor),
                                        CInt(50 * DataHelpers.ScaleFactor), CInt(50 * DataHelpers.ScaleFactor),
                                        CInt(50 * DataHelpers.ScaleFactor), CInt(100 * DataHelpers.ScaleFactor),
                                        1, 1, CInt(15 * DataHelpers.ScaleFactor)}
                Me.GetHelpBox2.DbGridHeadText = {StringTable.UnitsDescField(), StringTable.UnitNameField(), StringTable.StringAt7214(), StringTable.LookupString17162(),
                                            StringTable.BlockNoField(), StringTable.EndWellField(), StringTable.BlockNoField(), StringTable.RemarkField(), StringTable.AcctField()}

                ' Four fields with four widths and four headings; the last two fields get the
                ' fixed width 1 instead of a scaled width.
                Me.GetHelpBox1.DbSourcePath = DataHelpers.CurrentPath
                Me.GetHelpBox1.DbFieldNames = {StringTable.CachedText6064(), StringTable.GetString3955(), StringTable.UnitsDescField(), StringTable.AcctField()}
                Me.GetHelpBox1.DbFieldWidth = {CInt(350 * DataHelpers.ScaleFactor), CInt(50 * DataHelpers.ScaleFactor), 1, 1}
                Me.GetHelpBox1.DbGridHeadText = {StringTable.UnitsDescField(), StringTable.DecodedText3413(), StringTable.CachedText1355(), StringTable.AcctField()}

                ' Column widths of the history grid are rescaled, passing -1 as every
                ' ScaleGridColumns call in this method does.
                ScreenScaler.ScaleGridColumns(Me.GetHistoryGrid, -1)

                ' These follow the same non-blank rule as the title labels, so a radio button
                ' keeps its designer text when its option is blank.
                If ImportModule.RecordValues(CInt(ImportModule.TitleOneOption)) <> StringTable.BlankText() Then Me.GetRadioButton1.Text = ImportModule.RecordValues(CInt(ImportModule.TitleOneOption))
                If ImportModule.RecordValues(CInt(ImportModule.TitleTwoOption)) <> StringTable.BlankText() Then Me.GetRadioButton2.Text = ImportModule.RecordValues(CInt(ImportModule.TitleTwoOption))
                ' Unlike the radio buttons, these labels take the option values with no blank
                ' check.
                Me.GetBalanceLabel.Text = ImportModule.RecordValues(CInt(ImportModule.TitleOneOption))
                Me.GetTotalLabel2.Text = ImportModule.RecordValues(CInt(ImportModule.TitleTwoOption))
                Me.GetLabel1.Text = ImportModule.RecordValues(CInt(ImportModule.SheetTypeOption))
                Me.UnitColumn.HeaderText = ImportModule.RecordValues(CInt(ImportModule.SheetTypeOption))

                Me.GetNetColumn.Visible = True
                Me.GetSearchPanel.Enabled = True

                Me.GetSearchPanel.Visible = False
                ' Each "used" option becomes True only when it equals the flag value; any other
                ' value, blank included, gives False.
                Dim blnUnitDay As Boolean = IIf(ImportModule.RecordValues(CInt(ImportModule.DayUnitUsedOption)) = StringTable.GetString1018(), True, False)  '适用本日工作量
                Dim blnUnitMon As Boolean = IIf(ImportModule.RecordValues(CInt(ImportModule.MonthUnitUsedOption)) = StringTable.GetString1018(), True, False)  '适用本月工作量

                ' The day flag drives the footer label and RemarkTextBox, and the month flag
                ' drives the detail label and EndTextBox. The date-picker and contractor steps
                ' below may hide RemarkTextBox or EndTextBox again, so these lines set only the
                ' starting state.
                Me.FooterLabel.Visible = blnUnitDay
                Me.DetailLabel.Visible = blnUnitMon
                Me.RemarkTextBox.Visible = blnUnitDay
                Me.EndTextBox.Visible = blnUnitMon

                ' The unit texts are assigned even when their labels were just hidden.
                Me.FooterLabel.Text = ImportModule.RecordValues(CInt(ImportModule.DayUnitOption))
                Me.DetailLabel.Text = ImportModule.RecordValues(CInt(ImportModule.MonthUnitOption))

                ' The date picker starts hidden and becomes visible only in the AltDayColumnOption
                ' case below.
                Me.StartDatePicker.Visible = False
                ' When the design-decimals flag is set, RemarkTextBox switches to number mode and
                ' takes its decimal places from the DesignDecimalsOption text.
                If ImportModule.RecordValues(CInt(ImportModule.DesignDecimalsUsedOption)) = StringTable.GetString1018() Then
                    Me.RemarkTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Number
                    Me.RemarkTextBox.DecimalsPlaces = ImportModule.RecordValues(CInt(ImportModule.DesignDecimalsOption))
                End If
                ' The quantity-decimals flag takes priority, and AltDayColumnOption is tested only
                ' when that flag is not set. For example, with both flags set, EndTextBox becomes
                ' numeric and the picker stays hidden. With only the alternate-day flag set,
                ' StartDatePicker takes the place of EndTextBox.
                If ImportModule.RecordValues(CInt(ImportModule.QtyDecimalsUsedOption)) = StringTable.GetString1018() Then
                    Me.EndTextBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Number
                    Me.EndTextBox.DecimalsPlaces = ImportModule.RecordValues(CInt(ImportModule.QtyDecimalsOption))
                ElseIf ImportModule.RecordValues(CInt(ImportModule.AltDayColumnOption)) = StringTable.GetString1018() Then
                    Me.StartDatePicker.Visible = True
                    Me.EndTextBox.Visible = False
                End If

                ' When ContractorOption is set, RemarkTextBox is hidden, overriding the day flag
                ' above, and HelpBox is shown in its place as a filtered lookup. Headings 1 and 3
                ' reuse the day and month unit texts, so the lookup columns carry the same titles
                ' as the labels.
                If ImportModule.RecordValues(CInt(ImportModule.ContractorOption)) = StringTable.GetString1018() Then
                    Me.RemarkTextBox.Visible = False
                    Me.HelpBox.Visible = True

                    Me.HelpBox.DbSourcePath = DataHelpers.CurrentPath
                    Me.HelpBox.DbCondition = StringTable.StringAt20316()
                    Me.HelpBox.DbFieldNames = {StringTable.GetStringSlot2480(), StringTable.StringAt7097(), StringTable.StringAt7100(), StringTable.UnitsDescField(), StringTable.AcctField()}
                    Me.HelpBox.DbFieldWidth = {CInt(70 * DataHelpers.ScaleFactor), CInt(100 * DataHelpers.ScaleFactor), CInt(75 * DataHelpers.ScaleFactor), 1, 1}
                    Me.HelpBox.DbGridHeadText = {ImportModule.RecordValues(CInt(ImportModule.DayUnitOption)), StringTable.ContractHeaderText(), ImportModule.RecordValues(CInt(ImportModule.MonthUnitOption)), StringTable.StringAt20317(), StringTable.BoxHeaderText()}

                End If
            Else
                ' In the default layout, GetOptionsHelpBox receives the same four-field setup as
                ' GetHelpBox1 in the alternate layout. GetPathHelpBox and GetSearchHelpBox below
                ' both receive the same nine-field setup as GetHelpBox2.
                Me.GetOptionsHelpBox.DbSourcePath = DataHelpers.CurrentPath
                Me.GetOptionsHelpBox.DbFieldNames = {StringTable.CachedText6064(), StringTable.GetString3955(), StringTable.UnitsDescField(), StringTable.AcctField()}
                Me.GetOptionsHelpBox.DbFieldWidth = {CInt(350 * DataHelpers.ScaleFactor), CInt(50 * DataHelpers.ScaleFactor), 1, 1}
                Me.GetOptionsHelpBox.DbGridHeadText = {StringTable.UnitsDescField(), StringTable.DecodedText3413(), StringTable.CachedText1355(), StringTable.AcctField()}

                Me.GetPathHelpBox.DbSourcePath = DataHelpers.BasePath
                Me.GetPathHelpBox.DbFieldNames = {StringTable.WorkHourField(), StringTable.QuotaCodeField(), StringTable.GetString4094(), StringTable.GetStringSlot2474(),
                                                            StringTable.StartMileField(), StringTable.EndWellField(), StringTable.BlockNoField(),
                                                            StringTable.RemarkField(), StringTable.AcctField()}
                Me.GetPathHelpBox.DbFieldWidth = {CInt(200 * DataHelpers.ScaleFactor), CInt(60 * DataHelpers.ScaleFactor),
                                        CInt(50 * DataHelpers.ScaleFactor), CInt(50 * DataHelpers.ScaleFactor),
                                        CInt(50 * DataHelpers.ScaleFactor), CInt(100 * DataHelpers.ScaleFactor),
                                        1, 1, CInt(15 * DataHelpers.ScaleFactor)}
                Me.GetPathHelpBox.DbGridHeadText = {StringTable.UnitsDescField(), StringTable.UnitNameField(), StringTable.StringAt7214(), StringTable.LookupString17162(),
                                            StringTable.BlockNoField(), StringTable.EndWellField(), StringTable.BlockNoField(), StringTable.RemarkField(), StringTable.AcctField()}

                Me.GetSearchHelpBox.DbSourcePath = DataHelpers.BasePath
                Me.GetSearchHelpBox.DbFieldNames = {StringTable.WorkHourField(), StringTable.QuotaCodeField(), StringTable.GetString4094(), StringTable.GetStringSlot2474(),
                                                            StringTable.StartMileField(), StringTable.EndWellField(), StringTable.BlockNoField(),
                                                            StringTable.RemarkField(), StringTable.AcctField()}
                Me.GetSearchHelpBox.DbFieldWidth = {CInt(200 * DataHelpers.ScaleFactor), CInt(60 * DataHelpers.ScaleFactor),
                                        CInt(50 * DataHelpers.ScaleFactor), CInt(50 * DataHelpers.ScaleFactor),
                                        CInt(50 * DataHelpers.ScaleFactor), CInt(100 * DataHelpers.ScaleFactor),
                                        1, 1, CInt(15 * DataHelpers.ScaleFactor)}
                Me.GetSearchHelpBox.DbGridHeadText = {StringTable.UnitsDescField(), StringTable.UnitNameField(), StringTable.StringAt7214(), StringTable.LookupString17162(),
                                            StringTable.BlockNoField(), StringTable.EndWellField(), StringTable.BlockNoField(), StringTable.RemarkField(), StringTable.AcctField()}

                ' Both grids of the default layout get their column widths rescaled.
                ScreenScaler.ScaleGridColumns(Me.GetSecondaryGrid, -1)
                ScreenScaler.ScaleGridColumns(Me.GetMainGrid2, -1)
            End If

            ' The items grid panel is bound to a table, a path made of CurrentPath plus a
            ' StringTable suffix, and the StatusFiles.TitleText password. This happens before
            ' LoadRecord runs. The same table name is passed to GetMaxRecordNo in ValidateAndSave.
            Me.GetItemsGridPanel.DbTableName = StringTable.ResourceString14289()
            Me.GetItemsGridPanel.DbSourcePath = DataHelpers.CurrentPath & StringTable.StringAt20318()
            Me.GetItemsGridPanel.DBPasswd = StatusFiles.TitleText

            Dim queryFields As String = mySWTOOL.melraRel.ToolModule.SetQryFld4Grid(Me.GetItemsGrid)
            ScreenScaler.ScaleGridColumns(Me.GetItemsGrid, -1)
            ' LoadRecord runs after the items grid panel is bound but before the
            ' ScheduleDetailOption setup and before the form is shown again.
            LoadRecord()

            ' When ScheduleDetailOption is set, the main grid, search button and GetHelpBox lookup
            ' are configured. Each of the five optional quantity options then controls a label, a
            ' text box and a grid column.
            If ImportModule.RecordValues(CInt(ImportModule.ScheduleDetailOption)) = StringTable.GetString1018() Then
                ScreenScaler.ScaleGridColumns(Me.GetMainGrid, -1)
                Me.GetSearchButton2.Visible = True
                Me.GetHelpBox.DbSourcePath = DataHelpers.CurrentPath
                Me.GetHelpBox.DbCondition = StringTable.LookupString17265()
                Me.GetOrderLabel.Text = ImportModule.RecordValues(CInt(ImportModule.CompanyOption))
                Me.GetIdColumn.HeaderText = ImportModule.RecordValues(CInt(ImportModule.CompanyOption))
                Me.GetNoteLabel.Text = ImportModule.RecordValues(CInt(ImportModule.SheetTypeOption))
                Me.GetNameColumn.HeaderText = ImportModule.RecordValues(CInt(ImportModule.SheetTypeOption))

                ' A blank option hides its three controls. For example, a blank SumQtyOption hides
                ' GetAddressLabel, GetPhoneTextBox and GetQuantityColumn. These lines only ever
                ' set Visible to False, so a non-blank option leaves the designer visibility
                ' unchanged.
                If ImportModule.RecordValues(CInt(ImportModule.SumQtyOption)) = StringTable.BlankText() Then Me.GetAddressLabel.Visible = False
                If ImportModule.RecordValues(CInt(ImportModule.SumQtyOption)) = StringTable.BlankText() Then Me.GetPhoneTextBox.Visible = False
                If ImportModule.RecordValues(CInt(ImportModule.SumQtyOption)) = StringTable.BlankText() Then Me.GetQuantityColumn.Visible = False

                If ImportModule.RecordValues(CInt(ImportModule.DayQtyOption)) = StringTable.BlankText() Then Me.GetPhoneLabel.Visible = False
                If ImportModule.RecordValues(CInt(ImportModule.DayQtyOption)) = StringTable.BlankText() Then Me.GetNoteTextBox.Visible = False
                If ImportModule.RecordValues(CInt(ImportModule.DayQtyOption)) = StringTable.BlankText() Then Me.GetPriceColumn.Visible = False

                If ImportModule.RecordValues(CInt(ImportModule.MonthQtyOption)) = StringTable.BlankText() Then Me.GetReferenceLabel.Visible = False
                If ImportModule.RecordValues(CInt(ImportModule.MonthQtyOption)) = StringTable.BlankText() Then Me.GetOrderTextBox.Visible = False
                If ImportModule.RecordValues(CInt(ImportModule.MonthQtyOption)) = StringTable.BlankText() Then Me.GetTotalColumn.Visible = False

                If ImportModule.RecordValues(CInt(ImportModule.SubtotalOption)) = StringTable.BlankText() Then Me.GetCustomerLabel.Visible = False
                If ImportModule.RecordValues(CInt(ImportModule.SubtotalOption)) = StringTable.BlankText() Then Me.GetCustomerTextBox.Visible = False
                If ImportModule.RecordValues(CInt(ImportModule.SubtotalOption)) = StringTable.BlankText() Then Me.GetCodeColumn.Visible = False

                If ImportModule.RecordValues(CInt(ImportModule.TeamNoOption)) = StringTable.BlankText() Then Me.GetTitleLabel2.Visible = False
                If ImportModule.RecordValues(CInt(ImportModule.TeamNoOption)) = StringTable.BlankText() Then Me.GetDateValue.Visible = False
                If ImportModule.RecordValues(CInt(ImportModule.TeamNoOption)) = StringTable.BlankText() Then Me.GetUnitColumn.Visible = False

                ' Texts and headers are assigned whether or not the option is blank; a blank
                ' option simply yields an empty caption on a hidden control.
                Me.GetTitleLabel2.Text = ImportModule.RecordValues(CInt(ImportModule.TeamNoOption))
                Me.GetUnitColumn.HeaderText = ImportModule.RecordValues(CInt(ImportModule.TeamNoOption))

                Me.GetAddressLabel.Text = ImportModule.RecordValues(CInt(ImportModule.SumQtyOption))
                Me.GetPhoneLabel.Text = ImportModule.RecordValues(CInt(ImportModule.DayQtyOption))
                Me.GetReferenceLabel.Text = ImportModule.RecordValues(CInt(ImportModule.MonthQtyOption))
                Me.GetCustomerLabel.Text = ImportModule.RecordValues(CInt(ImportModule.SubtotalOption))

                Me.GetQuantityColumn.HeaderText = ImportModule.RecordValues(CInt(ImportModule.SumQtyOption))
                Me.GetPriceColumn.HeaderText = ImportModule.RecordValues(CInt(ImportModule.DayQtyOption))
                Me.GetTotalColumn.HeaderText = ImportModule.RecordValues(CInt(ImportModule.MonthQtyOption))
                Me.GetCodeColumn.HeaderText = ImportModule.RecordValues(CInt(ImportModule.SubtotalOption))

                ' These ten widths are parallel to the ten DbFieldNames and ten headings below. A
                ' blank option gives its column width 1 instead of a scaled width. For example,
                ' with a factor of 1, the fourth width is 50, or 1 when DayQtyOption is blank.
                Me.GetHelpBox.DbFieldWidth = {CInt(70 * DataHelpers.ScaleFactor), CInt(40 * DataHelpers.ScaleFactor),
                    IIf(ImportModule.RecordValues(CInt(ImportModule.SumQtyOption)) = StringTable.BlankText(), 1, 40 * DataHelpers.ScaleFactor),
                    IIf(ImportModule.RecordValues(CInt(ImportModule.DayQtyOption)) = StringTable.BlankText(), 1, 50 * DataHelpers.ScaleFactor),
                    IIf(ImportModule.RecordValues(CInt(ImportModule.MonthQtyOption)) = StringTable.BlankText(), 1, 50 * DataHelpers.ScaleFactor),
                    IIf(ImportModule.RecordValues(CInt(ImportModule.SubtotalOption)) = StringTable.BlankText(), 1, 50 * DataHelpers.ScaleFactor),
                    IIf(ImportModule.RecordValues(CInt(ImportModule.TeamNoOption)) = StringTable.BlankText(), 1, 70 * DataHelpers.ScaleFactor), 1, 1, 1}
                ' The headings reuse the option texts so the lookup columns match the labels and
                ' grid headers above. The last three entries sit over the three columns of width
                ' 1.
                Me.GetHelpBox.DbGridHeadText = {ImportModule.RecordValues(CInt(ImportModule.CompanyOption)),
                                        ImportModule.RecordValues(CInt(ImportModule.SheetTypeOption)), ImportModule.RecordValues(CInt(ImportModule.SumQtyOption)),
                                        ImportModule.RecordValues(CInt(ImportModule.DayQtyOption)), ImportModule.RecordValues(CInt(ImportModule.MonthQtyOption)),
                                        ImportModule.RecordValues(CInt(ImportModule.SubtotalOption)), ImportModule.RecordValues(CInt(ImportModule.TeamNoOption)),
                                                        1, 1, 1
                    }
                Me.GetHelpBox.DbFieldNames = {StringTable.Text6942(), StringTable.Text6945(), StringTable.GetString4654(),
                                    StringTable.Text6952(), StringTable.Text6955(), StringTable.Text6958(),
                                    StringTable.StringAt7186(), StringTable.Text6987(), StringTable.CachedText1355(), StringTable.AcctField()}
            End If
            ' The form is shown only after every control is configured, and LoadGrid then fills
            ' the grid.
            MyBase.Show()
            LoadGrid()

        Catch
            MsgBox(Err.Description, MsgBoxStyle.Information)
        End Try
    End Sub
    ''' <summary>
    ''' The function returns True unless the date check fails. That check is the only validation,
    ''' and it happens before any database statement runs.
    ''' </summary>
    Private Function ValidateAndSave() As Boolean
        Dim bln As Boolean
        ValidateAndSave = True

        ' The date text comes from the control of the active layout. The range bounds are
        ' StringTable prefixes joined with RunCounter and RunCounter + 1; for example, a
        ' RunCounter of 7 gives the suffixes 7 and 8.
        bln = DateHelper.IsDateInRange(IIf(IsAltLayout, Me.GetDatePicker1.Text, Me.GetEntryDate.Text), StringTable.GetString1070() & CStr(DataHelpers.RunCounter), StringTable.GetString1071() & CStr(DataHelpers.RunCounter + 1))
        ' On failure, focus moves to the date control of the active layout and nothing is written.
        If bln = False Then
            If IsAltLayout = True Then
                Me.GetDatePicker1.Focus()
            Else
                Me.GetEntryDate.Focus()
            End If
            ValidateAndSave = False
            Exit Function
        End If

        ' When no record exists yet, _classId takes the number from GetMaxRecordNo on the items
        ' table and a statement with that number is executed. The flag is then set, so later calls
        ' reuse the same _classId rather than fetching another.
        If _hasUnsavedChanges = False Then
            _classId = DataHelpers.GetMaxRecordNo(DataHelpers.Db.connectionString, StringTable.ResourceString14289(), -1)
            DataHelpers.ExecuteSql(DataHelpers.Db.connectionString, StringTable.StringAt20319() & CStr(_classId) & StringTable.HeadTailText(), False, True, StringTable.BlankText())
            _hasUnsavedChanges = True
        End If

        ' Both layouts send the same statement shape from their own controls: the date in save
        ' format, free text passed through QuoteSqlText, three numeric values from Value(), and
        ' the condition fragment ending in _classId. A second statement writes one more value to
        ' the same record.
        If IsAltLayout = True Then
            DataHelpers.ExecuteSql(DataHelpers.Db.connectionString,
                StringTable.StringAt20320() & Me.GetDatePicker1.SetDateInSaveFormat() & StringTable.StringAt20321() & QuoteSqlText(Me.GetTextBox2.Text.Trim()) & StringTable.StringAt20322() &
                CStr(Me.GetCodeTextBox.Value()) & StringTable.StringAt20323() & CStr(Me.GetNameTextBox.Value()) & StringTable.StringAt20324() & CStr(Me.GetQuantityTextBox.Value()) & StringTable.GetString1046() & CStr(_classId), True, True, StringTable.BlankText())
            DataHelpers.ExecuteSql(DataHelpers.Db.connectionString, StringTable.StringAt20325() & CStr(Me.GetLabel4.Value()) & StringTable.GetString1046() & CStr(_classId), False, True, StringTable.BlankText())
        Else
            DataHelpers.ExecuteSql(DataHelpers.Db.connectionString, StringTable.StringAt20320() & Me.GetEntryDate.SetDateInSaveFormat() & StringTable.StringAt20321() & QuoteSqlText(Me.GetSearchTextBox.Text.Trim()) & StringTable.StringAt20322() &
                CStr(Me.GetSupplierTextBox.Value()) & StringTable.StringAt20323() & CStr(Me.GetFilterTextbox.Value()) & StringTable.StringAt20324() & CStr(Me.GetQueryTextbox.Value()) & StringTable.GetString1046() & CStr(_classId), True, True, StringTable.BlankText())
            DataHelpers.ExecuteSql(DataHelpers.Db.connectionString, StringTable.StringAt20325() & CStr(Me.CodeTextBox.Value()) & StringTable.GetString1046() & CStr(_classId), False, True, StringTable.BlankText())
        End If

    End Function

    ''' <summary>
    ''' Nothing becomes an empty string, and each apostrophe is doubled so the text stays inside a
    ''' single SQL string literal. For example, it's becomes it''s.
    ''' </summary>
    Private Shared Function QuoteSqlText(ByVal text As String) As String
        If text Is Nothing Then Return String.Empty
        Return text.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Validation and the row saves run only when _hasUnsavedChanges is True, and a failed
    ''' validation exits before anything below. Otherwise, whether or not anything was saved, the
    ''' grid is reloaded, the filter panel is hidden, and the items grid panel is shown with focus
    ''' on its grid.
    ''' </summary>
    Private Sub OnSaveClicked(sender As Object, e As EventArgs)

        If _hasUnsavedChanges = True Then
            If ValidateAndSave() = False Then Exit Sub
            SaveAllRows()
            SaveGridRows()
        End If

        LoadGrid()
        Me.GetFilterPanel.Visible = False
        Me.GetItemsGridPanel.Visible = True
        Me.GetItemsGrid.Focus()
    End Sub
End Class
End Namespace
