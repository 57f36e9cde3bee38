' This partial form class loads one record into its edit controls, deletes one or all listed
' records, and rebuilds filter fragments when filter combo boxes change. LoadRecord reads a header
' row keyed by the shared StepSize field and fills the controls. It then picks the button, combo
' and grid state from a status column, and reads a second row for the transport fields.
' OnDeleteClick and DeleteAllRecords share one per-record sequence: reverse any linked entry, then
' run delete statements against the tables named by NoteText, FilterText and PathText, in that
' order. The three change handlers set CategoryFilter, EwbStatus or Description and then call
' RefreshGrid. OnDeleteClick overwrites StepSize with the deleted row's id, so a later LoadRecord
' sees that id.
Imports App.Forms
Imports Localization

Namespace Reports
Partial Public Class DataEntryForm
    Inherits Form

    ''' <summary>
    ''' Empty when category index 0 is chosen; otherwise FilterPrefix followed by the text
    ''' DataHelpers.MapColumnIndex returns for the selected index. Set only in OnCategoryChanged.
    ''' </summary>
    Public CategoryFilter As String

    ''' <summary>
    ''' StepSize must already hold the id of the record to show, because both queries append it
    ''' directly. If the header query returns no row, no field is filled, but the second query still
    ''' runs and resets the transport fields.
    ''' </summary>
    Private Sub LoadRecord()
        Dim command As System.Data.OleDb.OleDbCommand = Nothing
        Dim reader As OleDb.OleDbDataReader = Nothing
        Try
            command = New System.Data.OleDb.OleDbCommand(StringTable.Text15941 & StepSize, DataHelpers.ConnectionHolder2.connectionString)
            reader = command.ExecuteReader
            ' The result of Read is ignored; HasRows is what guards every field read below.
            reader.Read()
            Dim helpValue As Integer
            If reader.HasRows Then
                ' Index 1 when the trimmed column equals LazyString2147, otherwise 2, so index 0
                ' is never selected here.
                If reader.Item(StringTable.GetText15721()).ToString.Trim = StringTable.LazyString2147 Then
                    TypeComboBox.SelectedIndex = 1
                Else
                    TypeComboBox.SelectedIndex = 2
                End If


                ' The slot comes from ReportExporter.MapKindToSlot, given the numeric column and
                ' the same raw column used for the type above. Val turns non-numeric text into 0,
                ' e.g. Val("12x") is 12 and Val("abc") is 0.
                KindComboBox.SelectedIndex = ReportExporter.MapKindToSlot(Val(reader.Item(StringTable.CachedString5499).ToString), reader.Item(StringTable.GetText15721).ToString)

                ' The empty Try lets a missing column or a rejected value leave this control
                ' unchanged while loading continues; the later empty Try blocks work the same way.
                Try
                    SubSupplyOtherTextBox.Text = reader.Item(StringTable.Text15942).ToString.Trim
                Catch : End Try
                KindField.Text = reader.Item(StringTable.CachedString5500).ToString
                Try
                    TransactionTypeComboBox.Text = reader.Item(StringTable.Text15943).ToString
                Catch : End Try
                NumberTextBox.Text = reader.Item(StringTable.KeyText).ToString
                ' The date column text goes through DateHelper.YyyyMmDdToDisplay before reaching
                ' the masked box; the second date below is handled the same way.
                DateMaskedTextBox.Text = DateHelper.YyyyMmDdToDisplay(reader.Item(StringTable.DateKeyText).ToString)
                TextBox4.Text = reader.Item(StringTable.GetText15691).ToString
                SecondDateMaskedTextBox.Text = DateHelper.YyyyMmDdToDisplay(reader.Item(StringTable.GetText15698).ToString)
                NameTextBox.Text = reader.Item(StringTable.GetString3815).ToString.Trim
                ' Val makes a blank column show as "0" rather than an empty box.
                TextBox5.Text = Val(reader.Item(StringTable.GetString3816).ToString.Trim)
                PartyTextBox.Text = reader.Item(StringTable.GetStringSlot2616).ToString.Trim
                PartyLine1TextBox.Text = reader.Item(StringTable.StringEntry11017).ToString.Trim
                PartyLine2TextBox.Text = reader.Item(StringTable.StringEntry11019).ToString.Trim
                PartyLine3Field.Text = reader.Item(StringTable.GetStringSlot2417).ToString.Trim
                PartyLine4TextBox.Text = reader.Item(StringTable.StringEntry11021).ToString.Trim
                PartyLine5TextBox.Text = reader.Item(StringTable.StringEntry11022).ToString.Trim
                ConsigneeTextBox.Text = reader.Item(StringTable.CachedString5491).ToString.Trim
                ConsigneeLine1TextBox.Text = reader.Item(StringTable.CachedString5492).ToString.Trim
                ConsigneeLine2TextBox.Text = reader.Item(StringTable.CachedString5493).ToString.Trim
                ConsigneeLine3TextBox.Text = reader.Item(StringTable.Text15944).ToString.Trim
                ConsigneeLine4TextBox.Text = reader.Item(StringTable.Text15945).ToString.Trim

                ConsigneeLine5Field.Text = reader.Item(StringTable.CachedString5494).ToString.Trim
                ConsigneeLine6TextBox.Text = reader.Item(StringTable.Text15946).ToString.Trim
                ConsigneeLine7TextBox.Text = reader.Item(StringTable.Text15933).ToString.Trim
                ' This index is reset to 0 and reloaded by the second query below, so it survives
                ' only if that query fails before its reset.
                ModeComboBox.SelectedIndex = Val(reader.Item(StringTable.GetStringSlot2532).ToString)

                Try
                    ' The name is passed through QuoteSqlText, so O'Neil becomes O''Neil inside
                    ' the literal. The scalar result becomes the help value of TransactionNameBox,
                    ' and if the lookup throws, the code and value boxes are still set further
                    ' down.
                    helpValue = DataHelpers.ExecuteScalar(DataHelpers.DbSession.connectionString, StringTable.Text15947 & QuoteSqlText(reader.Item(StringTable.GetStringSlot2528).ToString.Trim) & StringTable.GetString1059, False)
                    TransactionNameBox.SetHelpValue(helpValue)

                    TransactionCodeTextBox.Text = reader.Item(StringTable.GetStringSlot2524).ToString.Trim
                    TransactionValueTextBox.Text = Val(reader.Item(StringTable.GetStringSlot2525).ToString)
                Catch : End Try
                NoteField.Text = reader.Item(StringTable.CachedString5447).ToString.Trim
                TextBox3.Text = reader.Item(StringTable.GetString3828).ToString
                ExtraTextBox.Text = reader.Item(StringTable.GetString3835).ToString
                TextBox2.Text = reader.Item(StringTable.GetString4822).ToString
                TextBox1.Text = reader.Item(StringTable.GetString4823).ToString
                ThirdAmountTextBox.Text = reader.Item(StringTable.GetString4824).ToString
                FourthAmountTextBox.Text = reader.Item(StringTable.GetString4825).ToString
                TotalTextBox.Text = reader.Item(StringTable.CachedString5448).ToString

                Try
                    SummaryTextBox.Text = Val(reader.Item(StringTable.GetString3850).ToString)
                Catch : End Try
                Try
                    OptionComboBox.SelectedIndex = Val(reader.Item(StringTable.GetString3851).ToString)
                    OptionValueTextBox.Text = Val(reader.Item(StringTable.GetString3852).ToString)
                Catch : End Try

                Try
                    ShipFromField.Text = reader.Item(StringTable.Text15948).ToString.Trim
                    ShipToField.Text = reader.Item(StringTable.Text15949).ToString.Trim
                    ' The ship-to value falls back to ConsigneeLine5Field, which is why that field
                    ' is filled earlier in the method.
                    If ShipToField.Text.Trim = StringTable.Blank() Then ShipToField.Text = ConsigneeLine5Field.Text
                Catch
                End Try
                ' Name, code and value are written again outside any Try, so they are filled even
                ' when the help lookup above failed.
                TransactionNameBox.Text = reader.Item(StringTable.GetStringSlot2528).ToString.Trim
                TransactionCodeTextBox.Text = reader.Item(StringTable.GetStringSlot2524).ToString.Trim

                TransactionValueTextBox.Text = Val(reader.Item(StringTable.GetStringSlot2525).ToString)

                ' Defaults are hidden Panel1 and enabled buttons; the two locked statuses below
                ' then disable them.
                Panel1.Visible = False
                EditButton.Enabled = True
                SaveButton.Enabled = True
                RemoveButton.Enabled = True

                Dim statusText As String = StringTable.Blank
                ' The column is upper-cased before comparison, so a case constant containing
                ' lower-case letters could never match.
                Select Case reader.Item(StringTable.Text15950).ToString.ToUpper()
                    Case StringTable.CachedText1210
                        EditButton.Enabled = False
                        SaveButton.Enabled = False
                        RemoveButton.Enabled = False

                        TypeComboBox.Enabled = False
                        KindComboBox.Enabled = False
                        KindField.Enabled = False
                        statusText = StringTable.Text15951
                        ' The grid query is statusText, GetString14524, a BalanceTools choice,
                        ' JoinText and the row's Text15952 column. The two locked branches differ
                        ' only in Choice80 versus Choice81 and in the status passed to
                        ' RefreshSummaryFields.
                        DataHelpers.FillGrid(DataHelpers.ConnectionHolder2.connectionString, statusText & StringTable.GetString14524 & BalanceTools.Choice80 & StringTable.JoinText & reader.Item(StringTable.Text15952), DetailGrid)
                        FormatGrid(DetailGrid)
                        ConfigureGridColumns(reader.Item(StringTable.Text15950).ToString.ToUpper())
                        RefreshSummaryFields(StringTable.CachedText1210, Val(reader.Item(StringTable.Text15952)), StringTable.Blank)


                    Case StringTable.CachedText1437
                        EditButton.Enabled = False
                        SaveButton.Enabled = False
                        RemoveButton.Enabled = False

                        TypeComboBox.Enabled = False
                        KindComboBox.Enabled = False
                        KindField.Enabled = False
                        statusText = StringTable.Text15951
                        DataHelpers.FillGrid(DataHelpers.ConnectionHolder2.connectionString, statusText & StringTable.GetString14524 & BalanceTools.Choice81 & StringTable.JoinText & reader.Item(StringTable.Text15952), DetailGrid)
                        FormatGrid(DetailGrid)
                        ConfigureGridColumns(reader.Item(StringTable.Text15950).ToString.ToUpper())
                        RefreshSummaryFields(StringTable.CachedText1437, Val(reader.Item(StringTable.Text15952)), StringTable.Blank)


                    ' Any other status, including an empty one, shows EditPanel, re-enables the
                    ' three type controls and fills the grid from _baseQuery filtered by StepSize.
                    Case Else
                        EditPanel.Visible = True

                        TypeComboBox.Enabled = True
                        KindComboBox.Enabled = True
                        KindField.Enabled = True

                        DataHelpers.FillGrid(DataHelpers.ConnectionHolder2.connectionString, _baseQuery & StringTable.CachedString5423 & StepSize, DetailGrid)
                        FormatGrid(DetailGrid)
                        ConfigureGridColumns(StringTable.GetString5121)
                End Select


            End If
            ' The header reader is closed before the same variables are reused for the second
            ' command. The outer Catch closes the reader only if it is still open.
            DataHelpers.CloseCommand(command, reader, Nothing)
            Try
                command = New System.Data.OleDb.OleDbCommand(StringTable.CachedString5420 & NoteText & StringTable.Text15953 & StepSize, DataHelpers.ConnectionHolder2.connectionString)
                reader = command.ExecuteReader
                reader.Read()
                ' Every transport field is reset first, so a record with no row here shows no
                ' values left over from the previous record.
                Mode2 = 0
                ModeComboBox.SelectedIndex = 0
                TransportTextBox.Text = StringTable.Blank
                TransportDateMaskedTextBox.Text = StringTable.Blank
                TransportNoTextBox.Text = StringTable.Blank
                PlaceTextBox.Text = StringTable.Blank
                BStateComboBox.Text = StringTable.Blank
                ConsignorStateField.Text = StringTable.Blank
                BillNumberTextBox.Text = StringTable.Blank
                ChoiceOneCheck.Checked = False
                ChoiceTwoCheck.Checked = False
                PendingRadioButton.Checked = True
                GeneratedRadioButton.Checked = False

                If reader.HasRows Then
                    Try
                        Mode2 = reader.Item(StringTable.GetText3667).ToString
                        ModeComboBox.SelectedIndex = Val(reader.Item(StringTable.GetStringSlot2532).ToString.Trim)
                        TransportTextBox.Text = reader.Item(StringTable.GetStringSlot2534).ToString.Trim
                        TransportDateMaskedTextBox.Text = DateHelper.YyyyMmDdToDisplay(reader.Item(StringTable.GetStringSlot2536).ToString.Trim)
                        TransportNoTextBox.Text = reader.Item(StringTable.GetStringSlot2538).ToString.Trim
                        PlaceTextBox.Text = reader.Item(StringTable.GetText15667).ToString.Trim
                        BStateComboBox.Text = reader.Item(StringTable.StateKeyText).ToString.Trim
                        ConsignorStateField.Text = reader.Item(StringTable.GetString3833).ToString.Trim
                        BillNumberTextBox.Text = reader.Item(StringTable.CachedString767).ToString.Trim

                        ' CallByName reads the property named GetCachedString2859 from the column
                        ' value by late binding. ChoiceOne is checked for CachedText1438 and
                        ' ChoiceTwo for LazyString2147; any other value leaves both unchecked.
                        ChoiceOneCheck.Checked = IIf(CallByName(reader.Item(StringTable.GetStringSlot2540), StringTable.GetCachedString2859, CallType.Get) = StringTable.CachedText1438, True, False)
                        ChoiceTwoCheck.Checked = IIf(CallByName(reader.Item(StringTable.GetStringSlot2540), StringTable.GetCachedString2859, CallType.Get) = StringTable.LazyString2147, True, False)

                        ' Pending is first set to True above but is overwritten here, so a value
                        ' matching neither constant leaves both radio buttons unchecked.
                        PendingRadioButton.Checked = IIf(CallByName(reader.Item(StringTable.StringAt7247), StringTable.GetCachedString2859, CallType.Get) = StringTable.DecodedText3058.ToUpper, True, False)
                        GeneratedRadioButton.Checked = IIf(CallByName(reader.Item(StringTable.StringAt7247), StringTable.GetCachedString2859, CallType.Get) = StringTable.StringAt6498.ToUpper, True, False)

                    Catch : End Try
                End If
                DataHelpers.CloseCommand(command, reader, Nothing)
            Catch
            End Try

            ' BillPanel shows only when TextBox4 (loaded from the header row) is blank; with no
            ' header row it keeps whatever text it had.
            If TextBox4.Text.Trim <> StringTable.Blank Then
                BillPanel.Visible = False
            Else
                BillPanel.Visible = True
            End If


        Catch ex As Exception
            ' A reader left open by the first or second query is closed before the error text is
            ' shown.
            If reader IsNot Nothing AndAlso Not reader.IsClosed Then DataHelpers.CloseCommand(command, reader, Nothing)
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try


    End Sub

    ''' <summary>
    ''' Two confirmations are needed: the first defaults to No, and the second names no default.
    ''' StepSize is then overwritten with the row's id, which also changes what LoadRecord would
    ''' load next.
    ''' </summary>
    Private Sub OnDeleteClick(sender As Object, e As EventArgs)
        Try
            If RecordsGrid.RowCount >= 1 Then
                If Not IsNothing(RecordsGrid.CurrentRow) Then
                    If MsgBox(StringTable.Text15954 & RecordsGrid.CurrentRow.Cells(StringTable.KeyText).Value.ToString() & StringTable.GetText3674 & RecordsGrid.CurrentRow.Cells(StringTable.GetStringSlot2616).Value.ToString, MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.DefaultButton2, StringTable.GetText3671) = vbYes Then
                        If MsgBox(StringTable.GetText3675, MsgBoxStyle.YesNo + MsgBoxStyle.Critical, StringTable.GetText3671) = vbYes Then
                            StepSize = RecordsGrid.CurrentRow.Cells(StringTable.GetText3667).Value
                            Try
                                Dim usageCount As Integer = 0
                                Dim reversalSql As String = StringTable.Blank
                                ' A usage count above zero stops the delete before any statement
                                ' runs.
                                usageCount = DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.Text15955 & PathText & StringTable.GetText3677 & StepSize, False)
                                If usageCount > 0 Then
                                    MsgBox(StringTable.Text15956, MsgBoxStyle.Critical, StringTable.GetText3671)
                                    Exit Sub
                                End If
                                ' Element 0 of the result is compared as text and element 1 as a
                                ' number. The reversal runs only when element 0 is non-blank and
                                ' element 1 is non-zero, e.g. ("", 5) or ("X", 0) skip it.
                                Dim linkedEntry = ReadQueryResult(DataHelpers.ConnectionHolder2.connectionString, StringTable.Text15957 & PathText & StringTable.GetText3782 & StepSize)

                                If linkedEntry(0).ToString.Trim <> StringTable.Blank And Val(linkedEntry(1)) <> 0 Then
                                    ' The starting text is picked by the linked type; the fixed
                                    ' clauses and the linked id are then appended to it.
                                    Select Case linkedEntry(0)
                                        Case StringTable.CachedText1210
                                            reversalSql = StringTable.Text15958
                                        Case StringTable.CachedText1437
                                            reversalSql = StringTable.Text15959

                                    End Select
                                    reversalSql &= StringTable.Text15960
                                    reversalSql &= StringTable.Text15961
                                    reversalSql &= StringTable.Text15962
                                    reversalSql &= StringTable.Text15963
                                    reversalSql += StringTable.GetText3753 & linkedEntry(1)
                                    DataHelpers.RunSql(DataHelpers.ConnectionHolder2.connectionString, reversalSql, True, True, StringTable.Blank)
                                End If

                                ' The deletes run against the NoteText, FilterText and PathText
                                ' tables in that order. The grid row is removed only when all
                                ' three succeed; a failure shows the error, and any statements
                                ' already run stay applied.
                                DataHelpers.RunSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetText3687 & NoteText & StringTable.CachedString5415 & StepSize, True, True, StringTable.Blank)
                                DataHelpers.RunSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetText3687 & FilterText & StringTable.CachedString5415 & StepSize, True, True, StringTable.Blank)
                                DataHelpers.RunSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetText3687 & PathText & StringTable.GetText3677 & StepSize, True, True, StringTable.Blank)

                                RecordsGrid.Rows.Remove(RecordsGrid.CurrentRow)
                            Catch
                                MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
                            End Try

                            ' The text boxes are refilled from SecondaryText after every confirmed
                            ' attempt, whether or not the delete succeeded.
                            FillTextBoxes(SecondaryText)

                        End If
                    End If
                End If
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try

    End Sub

    ''' <summary>
    ''' The per-row sequence matches OnDeleteClick, except that there is no usage-count check and
    ''' Text15964/Text15965 replace Text15961/Text15962. Grid rows are not removed one by one;
    ''' RefreshGrid reloads the grid at the end.
    ''' </summary>
    Private Sub DeleteAllRecords(sender As Object, e As EventArgs)
        Dim rowIndex As Integer = 0
        Dim deletedCount As Integer = 0
        Dim recordId As Integer = 0
        Dim reversalSql As String = StringTable.Blank
        If MsgBox(StringTable.GetString4027, MsgBoxStyle.YesNo) = vbYes Then
            If MsgBox(StringTable.GetString4028, MsgBoxStyle.YesNo) = vbYes Then

                For rowIndex = 0 To RecordsGrid.RowCount - 1
                    Try
                        ' The id comes from the same GetText3667 column OnDeleteClick uses, but
                        ' into a local, so StepSize is left untouched.
                        recordId = RecordsGrid(StringTable.GetText3667, rowIndex).Value

                        Try
                            Dim linkedEntry As Object = ReadQueryResult(DataHelpers.ConnectionHolder2.connectionString, StringTable.Text15957 & PathText & StringTable.GetText3782 & recordId)
                            reversalSql = StringTable.Blank
                            If linkedEntry(0).ToString.Trim <> StringTable.Blank And Val(linkedEntry(1)) <> 0 Then
                                Select Case linkedEntry(0)
                                    Case StringTable.CachedText1210
                                        reversalSql = StringTable.Text15958
                                    Case StringTable.CachedText1437
                                        reversalSql = StringTable.Text15959

                                End Select
                                reversalSql &= StringTable.Text15960
                                reversalSql &= StringTable.Text15964
                                reversalSql &= StringTable.Text15965
                                reversalSql &= StringTable.Text15963
                                reversalSql += StringTable.GetText3753 & linkedEntry(1)
                                DataHelpers.RunSql(DataHelpers.ConnectionHolder2.connectionString, reversalSql, True, True, StringTable.Blank)
                            End If
                        Catch
                            ' Rethrowing sends a reversal failure to the per-row Catch, which
                            ' skips that row's deletes and its count and moves on silently.
                            Throw
                        End Try

                        DataHelpers.RunSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetText3687 & NoteText & StringTable.CachedString5415 & recordId, True, True, StringTable.Blank)
                        DataHelpers.RunSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetText3687 & FilterText & StringTable.CachedString5415 & recordId, True, True, StringTable.Blank)
                        DataHelpers.RunSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetText3687 & PathText & StringTable.GetText3677 & recordId, True, True, StringTable.Blank)
                        ' The count rises only after all three deletes for the row have run.
                        deletedCount = deletedCount + 1
                    Catch ex As Exception
                    End Try
                Next

                ' This final FilterText delete runs once after the loop, whatever deletedCount is.
                DataHelpers.RunSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetText3687 & FilterText & StringTable.GetString5652, True, True, StringTable.Blank)
            End If
        End If
        ' The refresh and summary happen only if at least one row succeeded; e.g. 3 of 5 rows
        ' succeeding reports 3.
        If deletedCount > 0 Then
            RefreshGrid()
            MsgBox(StringTable.LazyString2211 & deletedCount & StringTable.GetString4029, MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Index 0 means no category: the label and filter are cleared. Any exception, including one
    ''' from RefreshGrid, is swallowed.
    ''' </summary>
    Private Sub OnCategoryChanged(sender As Object, e As EventArgs)
        Try
            If CategoryComboBox.SelectedIndex > 0 Then
                CategoryLabel.Text = CategoryComboBox.Text
                CategoryFilter = StringTable.FilterPrefix & DataHelpers.MapColumnIndex(CategoryComboBox.SelectedIndex, StringTable.Blank)
            Else
                CategoryLabel.Text = StringTable.Blank
                CategoryFilter = StringTable.Blank
            End If
            RefreshGrid()

        Catch
        End Try
    End Sub

    Private Sub OnRegionChanged(sender As Object, e As EventArgs)
        Try
            If StatusComboBox.SelectedIndex > 0 Then
                StatusLabel.Text = StatusComboBox.Text
                ' Only the first character of the combo text goes into the fragment, e.g. "Active"
                ' contributes "A"; index 0 clears the filter.
                EwbStatus = StringTable.Text15966 & Mid(StatusComboBox.Text, 1, 1) & StringTable.GetString1059
            Else
                StatusLabel.Text = StringTable.Blank
                EwbStatus = StringTable.Blank
            End If
            RefreshGrid()
        Catch
        End Try
    End Sub

    Private Sub OnDistrictChanged(sender As Object, e As EventArgs)
        Try
            If DescriptionComboBox.SelectedIndex > 0 Then
                ' The trimmed combo text is escaped with QuoteSqlText before being placed between
                ' the fixed fragments.
                Description = StringTable.Text15967 & QuoteSqlText(DescriptionComboBox.Text.Trim) & StringTable.GetString1059
            Else
                Description = StringTable.Blank
            End If
            RefreshGrid()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Nothing gives an empty string. Each apostrophe is doubled so the value can sit inside a
    ''' single-quoted SQL literal, e.g. it's becomes it''s; no surrounding quotes are added here.
    ''' </summary>
    Private Shared Function QuoteSqlText(value As String) As String
        If value Is Nothing Then Return String.Empty
        Return value.Replace("'", "''")
    End Function


End Class
End Namespace
