' Sets up a report data-entry form: on load it hides itself, configures three lookup controls with
' parallel field, width and header arrays, loads its grids, fills in the period dates, then shows
' itself and focuses an option. Handlers for the option controls switch individual lookups on and
' off, and the search-mode handler changes the lookup table, the title and a combo selection
' together. FillGoodsRows reads rows for a given column, fetches each row's item details with a
' second query, and merges rows that share name, unit and one other field by summing their numeric
' slots in the caller's ArrayList. Closing the form hands focus back to the main form's group
' controls.
Imports App.Forms
Imports DataEntry
Imports Localization

Namespace Reports
Partial Public Class DataEntryForm3
    Inherits System.Windows.Forms.Form

    Friend WithEvents GoodsTypeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HeaderUnitTypeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GoodsSrNoColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GoodsFooterLabel As System.Windows.Forms.Label
    Friend WithEvents CategoryLabel As System.Windows.Forms.Label
    Friend WithEvents GoodsHelpButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents GoodsNameBox As System.Windows.Forms.TextBox
    Friend WithEvents OptionPanel As System.Windows.Forms.Panel

    ''' <summary>
    ''' Despite its name this runs on FormClosing: it shows the main form's group text box, opens
    ''' the group combo list and puts the cursor in the sale-name box, so input continues there once
    ''' this form is gone.
    ''' </summary>
    Private Sub ShowGoodsDropDown(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        My.Forms.MainForm.TxtGroup.Visible = True
        My.Forms.MainForm.CboGroup.ShowDropDown()
        My.Forms.MainForm.TxtGroupSaleNm.Select()
    End Sub

    ''' <summary>
    ''' Escape is marked handled before GoBack runs so the key goes no further, and F10 runs the
    ''' report; any other key is ignored here.
    ''' </summary>
    Private Sub HandleKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            e.Handled = True
            GoBack(sender, e)
        ElseIf e.KeyCode = Keys.F10 Then
            RunReport(sender, e)
        End If
    End Sub


    Private Sub LoadForm(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The form stays hidden while it is arranged and configured and is shown only near the
            ' end of the Try block.
            Me.Hide()
            Call DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)

            SearchHelp.DbSourcePath = DataHelpers.CurrentPath
            ' Names, widths and headers are parallel arrays, so index i in each describes the same
            ' column and all 12 entries must stay aligned; with ScaleFactor 2 the first column is
            ' 40 wide, while the last three get an unscaled width of 1 and are practically hidden.
            SearchHelp.DbFieldNames = New String() {StringTable.LazyString2231, StringTable.GetStringSlot2395, StringTable.CachedString723, StringTable.CachedString732, StringTable.NameField, StringTable.CachedText6028, StringTable.GetStringSlot2368, StringTable.GetStringSlot2388, StringTable.GetStringSlot2366, StringTable.CachedString784, StringTable.CachedText1315, StringTable.IdField}
            SearchHelp.DbFieldWidth = New Integer() {20 * DataHelpers.ScaleFactor, 100 * DataHelpers.ScaleFactor, 75 * DataHelpers.ScaleFactor, 100 * DataHelpers.ScaleFactor, 100 * DataHelpers.ScaleFactor, 100 * DataHelpers.ScaleFactor, 100 * DataHelpers.ScaleFactor, 120 * DataHelpers.ScaleFactor, 100 * DataHelpers.ScaleFactor, 1, 1, 1}
            SearchHelp.DbGridHeadText = New String() {StringTable.CachedText1416, StringTable.GetStringSlot2563, StringTable.CaptionText3, StringTable.CaptionText4, StringTable.LazyString2009, StringTable.CaptionText6, StringTable.CaptionText7, StringTable.GetString857, StringTable.StringAt7216, StringTable.CachedText6029, StringTable.CachedText6030, StringTable.IdCaption}

            ScreenScaler.ScaleGridColumns(GetRecordsGrid, -1)
            ScreenScaler.ScaleGridColumns(GetDetailGrid, -1)
            Call LoadDataGrid()
            Call LoadGridColumns()

            HelpBox.DbSourcePath = DataHelpers.CurrentPath
            HelpBox.DbCondition = StringTable.StringAt7195 & BalanceTools.Choice26
            HelpBox.DbFieldNames = New String() {StringTable.NameField, StringTable.FieldText2, StringTable.FieldText3, StringTable.FieldText4, StringTable.FieldText5, StringTable.IdField}
            HelpBox.DbFieldWidth = New Integer() {250 * DataHelpers.ScaleFactor, 75 * DataHelpers.ScaleFactor, 80 * DataHelpers.ScaleFactor, 100 * DataHelpers.ScaleFactor, 1, 1}
            HelpBox.DbGridHeadText = New String() {StringTable.StringAt7197, StringTable.CachedString528, StringTable.CaptionText13, StringTable.CaptionText14, StringTable.GetString1035, StringTable.IdField}
            HelpBox.HelpFieldName = StringTable.NameField
            ' Preselects the lookup with the value stored in DataHelpers.TargetObject under
            ' TargetKey.
            HelpBox.SetHelpValue(DataHelpers.TargetObject(DataHelpers.TargetKey))


            ' The label is overwritten only when the imported record has a non-empty account
            ' value; otherwise it keeps its current text.
            If ImportModule.RecordValues(ImportModule.AccountIndex) <> StringTable.EmptyText Then
                HelpLabel.Text = ImportModule.RecordValues(ImportModule.AccountIndex)
            End If

            ' This lookup reads from BasePath, while the other lookups on this form use
            ' CurrentPath.
            GetHelpBox.DbSourcePath = DataHelpers.BasePath
            GetHelpBox.DbFieldWidth = New Integer() {20 * DataHelpers.ScaleFactor, 250 * DataHelpers.ScaleFactor, 100 * DataHelpers.ScaleFactor, 80 * DataHelpers.ScaleFactor, 1}
            GetHelpBox.DbFieldNames = New String() {StringTable.LazyString2231, StringTable.CachedText6064, StringTable.ItemNameField, StringTable.GetStringSlot2502, StringTable.IdField}
            GetHelpBox.DbGridHeadText = New String() {StringTable.CachedText1416, StringTable.CachedText6224, StringTable.CachedText6225, StringTable.GetText3566, StringTable.IdCaption}

            GridPanel.DbSourceFile = DataHelpers.CurrentPath & StringTable.GetString1020

            ScreenScaler.ScaleGridColumns(ResultsGrid, -1)

            StartDate.Text = DateHelper.FormatDate(DataHelpers.PeriodStart, True)
            EndDate.Text = DateHelper.FormatDate(DataHelpers.PeriodEnd, True)
            ' The title is copied to the main form once, at load; later title changes made by
            ' OnSearchModeChanged are not copied.
            My.Forms.MainForm.TxtChallanNo.Text = TitleLabel.Text

            Me.Show()
            NinthChoice.Focus()
        Catch ERR_TRY As Exception
            ' Any failure during setup lands here, which skips Show and the focus call and only
            ' displays the error description.
            MsgBox(Err.Description, MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
        End Try
    End Sub


    ''' <summary>
    ''' Changes the lookup table, the title and the combo selection together: TenthChoice checked
    ''' selects item 2, unchecked selects item 1, and an empty combo is left alone.
    ''' </summary>
    Private Sub OnSearchModeChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If TenthChoice.Checked = True Then
            SearchHelp.DbTableName = StringTable.CachedText1270
            TitleLabel.Text = StringTable.LookupString17314
            If GetSelectionComboBox.Items.Count > 0 Then
                GetSelectionComboBox.SelectedIndex = 2
            End If
        Else
            SearchHelp.DbTableName = StringTable.CachedText1269
            TitleLabel.Text = StringTable.LookupString17315
            If GetSelectionComboBox.Items.Count > 0 Then
                GetSelectionComboBox.SelectedIndex = 1
            End If
        End If
    End Sub


    Private Sub ToggleFilterEnabled(ByVal sender As Object, ByVal e As System.EventArgs)
        ' SearchHelp is usable only while EighthChoice is checked; the IIf simply mirrors Checked.
        SearchHelp.Enabled = IIf(EighthChoice.Checked = True, True, False)
    End Sub


    Private Sub ToggleDateControls(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The entry box and its button are enabled and disabled as a pair, following FourthChoice.
        GetEntryTextBox.Enabled = IIf(FourthChoice.Checked = True, True, False)
        GetActionButtonOne.Enabled = IIf(FourthChoice.Checked = True, True, False)
    End Sub


    Private Sub ToggleOptionControl(ByVal sender As Object, ByVal e As System.EventArgs)
        HelpBox.Enabled = IIf(SixthChoice.Checked = True, True, False)
    End Sub


    Private Sub ToggleSecondaryGrid(ByVal sender As Object, ByVal e As System.EventArgs)
        GetHelpBox.Enabled = IIf(GetSecondRadioButton.Checked = True, True, False)
    End Sub


    Private Sub RefreshHelpGrid(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Reloads the grid with the same LoadDataGrid routine the form calls during load.
        Call LoadDataGrid()
    End Sub


    Private Sub ToggleHelpControls(ByVal sender As Object, ByVal e As System.EventArgs)
        GoodsNameBox.Enabled = IIf(SecondChoice.Checked = True, True, False)
        GoodsHelpButton.Enabled = IIf(SecondChoice.Checked = True, True, False)
    End Sub


    Private Sub LogKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Despite its name this only forwards the key code to the shared
        ' DataHelpers.form_KeyPress.
        DataHelpers.form_KeyPress(sender, e.KeyCode)
    End Sub

    ''' <summary>
    ''' Maps a unit-type value to display text: four known values each map to a fixed string, and
    ''' anything else, including empty, gets the default text; FillGoodsRows uses it when an item
    ''' has no unit of its own.
    ''' </summary>
    Private Function GetLocalizedText(ByVal uomType As String) As String
        Dim strQtyWithUom As String = StringTable.EmptyText

        Select Case uomType
            Case StringTable.LookupString17316
                strQtyWithUom = StringTable.LookupString17319
            Case StringTable.LookupString17317
                strQtyWithUom = StringTable.LookupString17320
            Case StringTable.GetCachedString11468
                strQtyWithUom = StringTable.LookupString17321
            Case StringTable.LookupString17318
                strQtyWithUom = StringTable.GetText15825
            Case Else
                strQtyWithUom = StringTable.GetText3459
        End Select

        Return strQtyWithUom
    End Function


    ''' <summary>
    ''' Each entry added to ar is a 12-slot Object array with slot 0 never set; ar is not cleared,
    ''' so repeated calls keep merging into the same list.
    ''' </summary>
    Private Sub FillGoodsRows(ByRef rDrSeek As OleDb.OleDbDataReader, ByRef ar As ArrayList, ByVal ColumnName As String)
        Try
            Dim indexPos As Integer = 0
            ' The query text is the column name placed between two fixed strings.
            Dim cmd As New OleDb.OleDbCommand(StringTable.LookupString17174 & ColumnName & StringTable.LookupString17322, DataHelpers.Db.connectionString)

            Dim drSeek As OleDb.OleDbDataReader = cmd.ExecuteReader()
            While drSeek.Read
                Try
                    Dim val(11) As Object

                    ' A second query runs once per outer row, keyed by that row's value, to get
                    ' the item's name, unit and detail.
                    Dim command As OleDb.OleDbCommand = New OleDb.OleDbCommand(StringTable.GetString8842 & drSeek.Item(StringTable.LookupString17323), DataHelpers.DataConnection.connectionString)
                    Dim reader As OleDb.OleDbDataReader = command.ExecuteReader

                    reader.Read()
                    ' If the item query returns no row, slots 1, 2 and 11 stay Nothing, and the
                    ' row is still merged using those empty values.
                    If reader.HasRows = True Then
                        val(1) = reader.Item(StringTable.ItemNameField).ToString.Trim
                        ' A missing unit column is ignored; an empty or absent unit then falls
                        ' back to the text derived from the unit type.
                        Try
                            val(2) = reader.Item(StringTable.GetString4096).ToString.Trim
                        Catch
                        End Try
                        If val(2) = StringTable.EmptyText Then
                            val(2) = GetLocalizedText(reader.Item(StringTable.StringAt7211).ToString.Trim)
                        End If
                        val(11) = reader.Item(StringTable.ItemDetailField).ToString.Trim
                    End If

                    command.Dispose()
                    reader.Close()

                    ' Slots 3 to 10 come straight from the outer row, and slot 5 also forms part
                    ' of the merge key.
                    val(3) = drSeek.Item(StringTable.GetString3955)
                    val(4) = drSeek.Item(StringTable.GetStringSlot2460)
                    val(5) = drSeek.Item(StringTable.GetStringSlot2502)
                    val(6) = drSeek.Item(StringTable.ValueField6)
                    val(7) = drSeek.Item(StringTable.ValueField7)
                    val(8) = drSeek.Item(StringTable.ValueField8)
                    val(9) = drSeek.Item(StringTable.GetStringSlot2476)
                    val(10) = drSeek.Item(StringTable.GetStringSlot2478)

                    indexPos = -1

                    ' Linear search for an existing entry with the same slots 1, 2 and 5. For
                    ' example, two rows with the same item, unit and slot 5, where slot 3 is 5 and
                    ' 3, leave a single entry whose slot 3 is 8.
                    For iCntList As Integer = 0 To ar.Count - 1
                        If ar.Item(iCntList)(1) = val(1) And ar.Item(iCntList)(2) = val(2) And ar.Item(iCntList)(5) = val(5) Then
                            indexPos = iCntList
                            Exit For
                        End If
                    Next iCntList

                    If indexPos > -1 Then
                        ' Merging adds slots 3, 4 and 6 to 10 into the existing entry; slots 1, 2,
                        ' 5 and 11 keep the values from the first row.
                        ar.Item(indexPos)(3) += val(3)
                        ar.Item(indexPos)(4) += val(4)
                        ar.Item(indexPos)(6) += val(6)
                        ar.Item(indexPos)(7) += val(7)
                        ar.Item(indexPos)(8) += val(8)
                        ar.Item(indexPos)(9) += val(9)
                        ar.Item(indexPos)(10) += val(10)
                    Else
                        ar.Add(val)
                    End If

                Catch ex As Exception
                    ' A failure on one row shows its message, drops that row, and lets the loop go
                    ' on to the next row.
                    MsgBox(Err.Description)
                End Try
            End While
            drSeek.Close()
            cmd.Dispose()
        Catch ex As Exception
            ' Reached when the outer query fails or a row error escapes; the reader close and
            ' dispose above are then skipped.
            MsgBox(Err.Description)
        End Try
    End Sub

End Class
End Namespace
