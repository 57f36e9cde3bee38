' Gives a record-entry form its highlight colours, print panel, edit mode and export text.
' ExportReport stores the result of BuildExportText in ReportHelpers.OutputBuffer. BuildExportText
' picks a template file, calls LoadRowDetails once per chosen grid row to get that row's 29
' values, then joins one filled template copy per row. DataHelpers.IsSinglePrint is shared state
' that decides whether only the current grid row is exported or every checked row.
' OpenSelectedRecord clears that flag before it opens the report form.
Imports mySWTOOL.melraRel
Imports App.Forms
Imports Localization

Namespace App
Partial Public Class EntryForm
    Inherits Form

    ''' <summary>
    ''' Gives the sender back the colour that ToggleHighlight saved in _highlightColor; sender is
    ''' late-bound, so any control with a BackColor works.
    ''' </summary>
    Private Sub ApplyHighlightColor(ByVal sender As Object, ByVal e As System.EventArgs)
        sender.BackColor = _highlightColor
    End Sub

    Private Sub ToggleHighlight(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The sender's colour is saved only while the saved value isn't LightCoral, so a control
        ' that is already LightCoral never becomes the colour that gets restored.
        If _highlightColor <> Color.LightCoral Then _highlightColor = sender.BackColor
        sender.BackColor = Color.LightCoral
    End Sub

    ''' <summary>
    ''' Starts the date box at the working date and fills the combo from a scalar lookup keyed by
    ''' RecordId. It then raises the print panel and disables the entry panel until that panel is
    ''' dealt with.
    ''' </summary>
    Private Sub ShowPrintPanel(ByVal sender As Object, ByVal e As System.EventArgs)
        PrintDateBox.SetDateInShowFormat(DataHelpers.WorkingDate, False)
        GetComboBoxOne.Text = DataHelpers.GetScalar(DataHelpers.DataConnection.connectionString, StringTable.GetString1116() & RecordId, True)
        PrintPanel.BringToFront()
        PrintPanel.Visible = True
        EntryPanel.Enabled = False
        GetButton5.Visible = False
        PrintDateBox.Focus()
    End Sub

    ''' <summary>
    ''' Marks the form read-only and printed, stores the grid's current row index, loads details and
    ''' swaps which panels show. Any exception ends the sequence silently, so the steps after it may
    ''' not run.
    ''' </summary>
    Private Sub EnterEditMode(ByVal sender As Object, ByVal e As EventArgs)
        Try
            _isReadOnly = True
            HasPrinted = True
            AddButton.Visible = False
            GetButtonTwo.Text = StringTable.CachedText1530()
            _currentRowIndex2 = RecordGrid.CurrentRow.Index
            LoadRowDetails(-1)
            EditPanel.Visible = True
            EditPanel.BringToFront()
            GetPanelOne.Visible = False
            GetContentPanel.BringToFront()
            GetContentPanel.Visible = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns the empty text when the template file is missing or when any step throws.
    ''' </summary>
    Private Function BuildExportText() As String
        Dim result As String = StringTable.EmptyText
        Try
            Dim alternateLayout As Boolean = False
            ' The layout question is asked only in multi-row mode; a single print always uses its
            ' own template.
            If DataHelpers.IsSinglePrint = False Then
                alternateLayout = IIf(MsgBox(StringTable.CachedText1531(), MsgBoxStyle.YesNo) = vbYes, True, False)
            End If
            Dim pateStr As String = StringTable.EmptyText
            If DataHelpers.IsSinglePrint = True Then
                pateStr = DataHelpers.TemplateFolder & StringTable.CachedText1532()
            Else
                ' In multi-row mode the template name depends on Mode, and answering Yes replaces
                ' it with the alternate template for the same Mode.
                pateStr = DataHelpers.TemplateFolder & StringTable.CachedText1533() & IIf(Mode = BalanceTools.Choice01, StringTable.CachedText1534(), StringTable.CachedText1535())
                If alternateLayout = True Then pateStr = DataHelpers.TemplateFolder & StringTable.CachedText1533() & IIf(Mode = BalanceTools.Choice01, StringTable.CachedText1536(), StringTable.CachedText1537())

            End If
            If My.Computer.FileSystem.FileExists(pateStr) = True Then
                Dim rows As New ArrayList
                ' emptyRow has 29 slots (0–28) and placeholders has 30 (0–29); index 0 of
                ' placeholders is unused, so placeholder j is filled from row value j-1.
                Dim emptyRow As Object() = New Object(28) {}
                Dim placeholders As Object() = New Object(emptyRow.Length) {}
                Dim extraList As New ArrayList
                Dim template As String = My.Computer.FileSystem.ReadAllText(pateStr)
                placeholders(1) = StringTable.CachedText1538()
                placeholders(2) = StringTable.CachedText1539()
                placeholders(3) = StringTable.CachedText1540()
                placeholders(4) = StringTable.CachedText1541()
                placeholders(5) = StringTable.CachedText1542()
                placeholders(6) = StringTable.CachedText1543()
                placeholders(7) = StringTable.CachedText1544()
                placeholders(8) = StringTable.CachedText1545()
                placeholders(9) = StringTable.CachedText1546()
                placeholders(10) = StringTable.CachedText1547()
                placeholders(11) = StringTable.CachedText1548()
                placeholders(12) = StringTable.CachedText1549()
                ' Placeholder 13 is the only one whose token depends on Mode.
                placeholders(13) = IIf(Mode = BalanceTools.Choice01, StringTable.CachedText1550(), StringTable.CachedText1551())
                placeholders(14) = StringTable.CachedText1552()
                placeholders(15) = StringTable.CachedText1553()
                placeholders(16) = StringTable.CachedText1554()
                placeholders(17) = StringTable.CachedText1555()
                placeholders(18) = StringTable.CachedText1556()
                placeholders(19) = StringTable.CachedText1557()
                placeholders(20) = StringTable.CachedText1558()
                placeholders(21) = StringTable.CachedText1559()
                placeholders(22) = StringTable.CachedText1560()
                placeholders(23) = StringTable.CachedText1561()
                placeholders(24) = StringTable.CachedText1562()
                placeholders(25) = StringTable.CachedText1563()
                placeholders(26) = StringTable.CachedText1501()
                placeholders(27) = StringTable.CachedText1564()
                placeholders(28) = StringTable.CachedText1565()
                placeholders(29) = StringTable.CachedText1566()
                Dim found As Integer = 0
                For i As Integer = 0 To RecordGrid.RowCount - 1
                    If DataHelpers.IsSinglePrint = True Then
                        ' In single-print mode the loop index is forced to the current row, and
                        ' the Exit For below ends the loop after this one pass.
                        i = RecordGrid.CurrentRow.Index
                        RecordGrid.Rows(i).Cells(GetRankColumn.Name).Selected = True
                    End If
                    ' The select column's cell value is used directly as a Boolean, so only
                    ' checked rows are loaded unless this is a single print.
                    If RecordGrid.Rows(i).Cells(GetSelectColumn.Name).Value Or DataHelpers.IsSinglePrint = True Then
                        found = 1
                        LoadRowDetails(rows, i)
                    End If
                    If DataHelpers.IsSinglePrint = True Then Exit For
                Next
                ' If no row was checked, the current row is exported instead.
                If found = 0 Then LoadRowDetails(rows, RecordGrid.CurrentRow.Index)
                ' If the queries gave no values, one empty row still makes one template copy, with
                ' its placeholders replaced by nothing.
                If rows.Count = 0 Then rows.Add(emptyRow)
                For i As Integer = 0 To rows.Count - 1
                    result = result & template & StringTable.CachedText1567()
                    If alternateLayout = True Then
                        result += IIf(i < rows.Count - 1, ReportHelpers.DefaultSlot, StringTable.EmptyText)
                    ElseIf i / 2.0# <> 0.0# Then
                        result += IIf(i < rows.Count - 1, ReportHelpers.DefaultSlot, StringTable.EmptyText)
                    End If
                    For j As Integer = 1 To placeholders.Length - 1
                        ' Replace runs over the whole text built so far, but earlier copies
                        ' already had their placeholders filled, so in effect only the newly
                        ' appended copy changes.
                        result = result.Replace(placeholders(j), rows(i)(j - 1))
                    Next
                Next
            End If
        Catch : End Try
        Return result
    End Function

    ''' <summary>
    ''' Queries Db using the grid row's offset cell and adds one value array to rows for each record
    ''' returned. A record that throws is skipped and isn't added.
    ''' </summary>
    Private Sub LoadRowDetails(ByVal rows As ArrayList, ByVal rowIndex As Integer)
        Dim values As Object() = New Object(28) {}
        DataHelpers.Db.command = New System.Data.OleDb.OleDbCommand(StringTable.CachedText1248() & RecordGrid.Rows(rowIndex).Cells(GetOffsetColumn.Name).Value, DataHelpers.Db.connectionString)
        DataHelpers.Db.reader = DataHelpers.Db.command.ExecuteReader()
        Dim amount As Double
        Do While DataHelpers.Db.reader.Read
            Try
                ' A new array is made for each record so that each entry in rows stays separate.
                values = New Object(values.Length) {}
                values(0) = DataHelpers.SettingsStore(DataHelpers.FirmNameKey)
                values(1) = DataHelpers.SettingsStore(DataHelpers.FirmTitleKey)
                values(2) = DataHelpers.SettingsStore(DataHelpers.AddressKey1) & StringTable.GetString1155() & DataHelpers.SettingsStore(DataHelpers.AddressKey2) & StringTable.CachedText1569() & DataHelpers.SettingsStore(DataHelpers.AddressKey3)
                values(3) = DataHelpers.SettingsStore(DataHelpers.ContactKey1) & StringTable.GetString1155() & DataHelpers.SettingsStore(DataHelpers.ContactKey2)
                ' Uses the first phone setting unless it equals the placeholder text, then the
                ' second under the same test, and otherwise leaves the value empty.
                values(4) = IIf(DataHelpers.SettingsStore(DataHelpers.PhoneKey1) = StringTable.PlaceholderText, IIf(DataHelpers.SettingsStore(DataHelpers.PhoneKey2) = StringTable.PlaceholderText, StringTable.EmptyText, DataHelpers.SettingsStore(DataHelpers.PhoneKey2)), DataHelpers.SettingsStore(DataHelpers.PhoneKey1))
                values(5) = DataHelpers.Db.reader(StringTable.CachedString725())
                values(6) = SetDateInShowFormat(DataHelpers.Db.reader(StringTable.CachedString723()))
                values(26) = DataHelpers.SettingsStore(DataHelpers.FooterKey1) & StringTable.GetString1155() & DataHelpers.SettingsStore(DataHelpers.FooterKey2)
                ' A second lookup on DataConnection is keyed by a column of the current Db record.
                ' When it finds no row, values 7–11 and 27 are left blank.
                DataHelpers.DataConnection.command = New System.Data.OleDb.OleDbCommand(StringTable.CachedText1570() & DataHelpers.Db.reader(StringTable.CachedString784()), DataHelpers.DataConnection.connectionString)
                DataHelpers.DataConnection.reader = DataHelpers.DataConnection.command.ExecuteReader
                DataHelpers.DataConnection.reader.Read()
                If DataHelpers.DataConnection.reader.HasRows Then
                    values(7) = DataHelpers.DataConnection.reader(StringTable.CachedString200())
                    values(8) = DataHelpers.DataConnection.reader(StringTable.CachedText1571()) & StringTable.GetString1155() & DataHelpers.DataConnection.reader(StringTable.CachedText1572()).ToString
                    values(9) = DataHelpers.DataConnection.reader(StringTable.CachedText1573()).ToString
                    values(10) = DataHelpers.DataConnection.reader(StringTable.CachedText1574()).ToString
                    values(11) = DataHelpers.DataConnection.reader(StringTable.CachedText1575()).ToString & StringTable.GetString1155() & DataHelpers.DataConnection.reader(StringTable.CachedText1576()).ToString
                    ' Joins two optional parts; each becomes empty when its source column is blank
                    ' after trimming.
                    values(27) = IIf(DataHelpers.DataConnection.reader(StringTable.GetString972()).ToString.Trim <> StringTable.EmptyText, StringTable.CachedText1577() & DataHelpers.DataConnection.reader(StringTable.GetString972()).ToString, StringTable.EmptyText) & StringTable.GetString1155() &
                        IIf(DataHelpers.DataConnection.reader(StringTable.CachedText1578()).ToString.Trim = StringTable.EmptyText, StringTable.EmptyText, StringTable.CachedText1579() & DataHelpers.DataConnection.reader(StringTable.CachedText1578()).ToString.Trim & StringTable.CachedText1580() & DataHelpers.LookupValue(DataHelpers.DataConnection.reader(StringTable.CachedText1578())) & StringTable.CachedString194())
                    Try
                        ' The inner Try means a failure reading this column only skips the append
                        ' and keeps the rest of the record.
                        If DataHelpers.DataConnection.reader(StringTable.CachedText1478()).ToString.Trim <> StringTable.EmptyText Then values(11) += StringTable.CachedText1581() & DataHelpers.DataConnection.reader(StringTable.CachedText1478()).ToString
                    Catch : End Try
                Else
                    values(7) = StringTable.EmptyText()
                    values(8) = StringTable.EmptyText()
                    values(9) = StringTable.EmptyText()
                    values(10) = StringTable.EmptyText()
                    values(11) = StringTable.EmptyText()
                    values(27) = StringTable.EmptyText()
                End If
                ' The inner reader is closed before the next Db record opens a new one.
                DataHelpers.CloseReader(DataHelpers.DataConnection.command, DataHelpers.DataConnection.reader, Nothing)
                ' The type text is looked up with the primary or secondary key, depending on
                ' whether the record's column equals Choice01.
                values(12) = DataHelpers.TargetObject(IIf(DataHelpers.Db.reader(StringTable.CachedString789()) = BalanceTools.Choice01, DataHelpers.PrimaryTypeKey, DataHelpers.SecondaryTypeKey))
                ' The amount is always shown as a positive number, both as digits and in words.
                values(13) = ReportHelpers.FormatNumberValue(System.Math.Abs(DataHelpers.Db.reader(StringTable.CachedString174())), StringTable.CachedText1486())
                values(14) = ConvAmtInWord(System.Math.Abs(DataHelpers.Db.reader(StringTable.CachedString174())))
                If DataHelpers.Db.reader(StringTable.CachedString789()) = BalanceTools.Choice01 Then
                    values(15) = DataHelpers.Db.reader(StringTable.CachedString763()).ToString
                    values(16) = DataHelpers.Db.reader(StringTable.CachedString765()).ToString
                Else
                    ' For records that aren't Choice01, fields 15 and 16 come from scalar lookups
                    ' rather than from the record itself.
                    values(15) = DataHelpers.GetScalar(DataHelpers.DataConnection.connectionString, StringTable.CachedText1582() & DataHelpers.Db.reader(StringTable.CachedString793()), True)
                    values(16) = DataHelpers.GetScalar(DataHelpers.DataConnection.connectionString, StringTable.GetString1116() & DataHelpers.Db.reader(StringTable.CachedString793()), True)
                End If
                values(17) = DataHelpers.Db.reader(StringTable.CachedString767()).ToString.Replace(StringTable.CachedText1528(), StringTable.CachedText1583())
                amount = System.Math.Abs(DataHelpers.Db.reader(StringTable.CachedString174()))
                values(18) = DataHelpers.Db.reader(StringTable.CachedString755()).ToString
                ' Removes a 105-based share from the total. With amount 1050: 1050 - 105000/105 =
                ' 50, so values(20) is 50 and amount becomes 1000.
                values(20) = Math.Round(amount - (amount * 100) / 105, 0)
                amount -= values(20)
                ' Characters 4–5 of the formatted date are compared with 6, together with
                ' RunCounter ≥ 2015, to choose the divisor. Continuing with 1000, 112.36 gives 110
                ' (amount becomes 890), while 114 gives 123 (amount becomes 877).
                If Val(Mid(CStr(values(6)), 4, 2)) < 6 And DataHelpers.RunCounter >= 2015 Then
                    values(19) = Math.Round(amount - (amount * 100) / 112.36, 0)
                Else
                    values(19) = Math.Round(amount - (amount * 100) / 114, 0)
                End If
                amount -= values(19)
                ' Each tax id is copied only when it isn't blank after trimming; otherwise it is
                ' empty.
                values(21) = IIf(DataHelpers.SettingsStore(DataHelpers.TaxIdKey1).ToString.Trim <> StringTable.EmptyText, DataHelpers.SettingsStore(DataHelpers.TaxIdKey1), StringTable.EmptyText)
                values(22) = IIf(DataHelpers.SettingsStore(DataHelpers.TaxIdKey2).ToString.Trim <> StringTable.EmptyText, DataHelpers.SettingsStore(DataHelpers.TaxIdKey2), StringTable.EmptyText)
                values(23) = DataHelpers.Db.reader(StringTable.CachedString758()).ToString
                values(24) = DataHelpers.Db.reader(StringTable.CachedText1319()).ToString
                values(25) = DataHelpers.Db.reader(StringTable.CachedString725())
                Try
                    ' Starts with default text, which codes 5, 6 and 7 replace. If reading or
                    ' comparing the column throws, the default stays.
                    values(28) = StringTable.CachedText1584()
                    Select Case DataHelpers.Db.reader(StringTable.CachedString775())
                        Case 5
                            values(28) = StringTable.CachedString588()
                        Case 6
                            values(28) = StringTable.CachedString602()
                        Case 7
                            values(28) = StringTable.CachedString603()
                    End Select
                Catch : End Try
                rows.Add(values)
            Catch : End Try
        Loop
        ' Closes the outer reader once every record has been read.
        DataHelpers.CloseReader(DataHelpers.Db.command, DataHelpers.Db.reader, Nothing)
    End Sub

    ''' <summary>
    ''' Ticks the export option on the main form before building the text, and always returns True,
    ''' whether or not any text was produced.
    ''' </summary>
    Public Function ExportReport() As Boolean
        MainForm.ExportOption.Checked = True
        ReportHelpers.OutputBuffer = BuildExportText()
        Return True
    End Function

    Private Sub OpenSelectedRecord(ByVal sender As Object, ByVal e As EventArgs)
        ' Clears single-print mode so that a later export uses the multi-row template and the
        ' checked rows. It also records the current row and its party name for the report form
        ' opened below.
        DataHelpers.IsSinglePrint = False
        DataHelpers.SelectedRowIndex = RecordGrid.CurrentRow.Index
        DataHelpers.SelectedPartyName = DataHelpers.GetScalar(DataHelpers.DataConnection.connectionString, StringTable.CachedText1585() & RecordGrid.CurrentRow.Cells(GetDgPARTYID.Name).Value, False)
        ReportHelpers.ShowReportForm(ReportHelpers.Slot21, Me, True, False, False)
    End Sub
End Class
End Namespace
