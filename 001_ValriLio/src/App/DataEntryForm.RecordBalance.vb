' Shows one record picked in DataGrid1 in a detail overlay, with its entries in EntriesGrid, and
' lets the user add, edit and delete entries and save the record back. LoadSelectedRecord reads
' the record and passes its connection to LoadGrid, which fills the entry rows through FillGridRow
' and sums their amounts by type. The entry handlers share CurrentId2, IsEditing and the saved row
' and column indexes, which UpdateButtonStates uses to reselect a cell after the grid changes.
' RecalculateTotals2 rebuilds the totals, balance and status radio from the grid, and SaveRecord2
' writes them back only when the current period is the one being viewed.
Imports System.Data.OleDb
Namespace App
Partial Public Class DataEntryForm
    Inherits System.Windows.Forms.Form

    Private IsNavigating As Boolean

    ''' <summary>
    ''' LoadSelectedRecord matches the stored status against these values in order, and SaveRecord2
    ''' writes them back from the radios, so _firstTypeValue and _partialValue must differ or the
    ''' second radio can never be restored.
    ''' </summary>
    Public ReadOnly _currentUser, _partialValue, _firstTypeValue As Object

    ''' <summary>
    ''' Clears both flags before the report form opens, so closing the form afterwards is not
    ''' treated as leaving unsaved changes.
    ''' </summary>
    Private Sub PrintReport(ByVal sender As Object, ByVal e As System.EventArgs)
        _isDirty = False
        IsNavigating = False
        Call Forms.ReportHelpers.ShowReportForm(Forms.ReportHelpers.Slot36, Me, True, False, False)
    End Sub

    Private Sub LoadSelectedRecord(ByVal sender As Object, ByVal e As System.EventArgs)
        CurrentId = Me.DataGrid1.CurrentRow.Cells(GetColumn35.Name).Value
        RecordId = Me.DataGrid1.CurrentRow.Cells(GetColumn32.Name).Value
        ' The shared connection is the default; period stays 0 when no date filter is active,
        ' which keeps the branch below from opening another connection.
        Dim connection As OleDbConnection = Forms.DataHelpers.ConnectionHolder2.connectionString, period As Integer = IIf(DateFilterMode > 0, Val(GetComboBox4.Text), 0)

        Try
            ' A past period (for example 5 while currentPeriod is 7) is read through its own
            ' connection, built from PreviousBasePath and the period number; if it cannot be
            ' opened, the message is shown and nothing on the form changes.
            If period <> Forms.DataHelpers.currentPeriod And period > 0 Then
                connection = New OleDbConnection(Localization.StringTable.LazyString1955 & Forms.DataHelpers.PreviousBasePath & Localization.StringTable.GetString1043 & period & Localization.StringTable.LazyString1956 & Forms.StatusFiles.TitleText & Localization.StringTable.ConnectionTail)
                connection.Open()
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical) : Exit Sub
        End Try

        Try
        Forms.DataHelpers.ConnectionHolder2.Command = New OleDbCommand(Localization.StringTable.GetCachedString2947 & _documentCode & Localization.StringTable.GetString1046 & CurrentId, connection)
        Forms.DataHelpers.ConnectionHolder2.Reader = Forms.DataHelpers.ConnectionHolder2.Command.ExecuteReader
        Forms.DataHelpers.ConnectionHolder2.Reader.Read()
        If Forms.DataHelpers.ConnectionHolder2.Reader.HasRows Then
            Me.GetDate.Text = mySWTOOL.melraRel.ToolModule.SetDateInShowFormat(Forms.DataHelpers.ConnectionHolder2.Reader(Localization.StringTable.StringAt6539))
            Me.GetTextbox2.Text = Forms.DataHelpers.ConnectionHolder2.Reader(Localization.StringTable.DecodedText3409)
            Me.GetTextbox7.Text = Forms.DataHelpers.ConnectionHolder2.Reader(Localization.StringTable.DecodedText3409)
            Me.GetTextbox3.Text = Forms.DataHelpers.ConnectionHolder2.Reader(Localization.StringTable.StringAt6503)
            Me.GetTextbox1.Text = Forms.DataHelpers.ConnectionHolder2.Reader(Localization.StringTable.StringAt6510)
            Me.GetTextbox4.Text = Forms.DataHelpers.ConnectionHolder2.Reader(Localization.StringTable.StringAt7415)

            ' A stored balance of 0 is taken to mean it was never set, so it is derived instead,
            ' e.g. 1000 - (300 + 200) = 500.
            If Forms.DataHelpers.ConnectionHolder2.Reader(Localization.StringTable.GetString8738) = 0 Then
                Me.GetTextbox5.Text = Forms.DataHelpers.ConnectionHolder2.Reader(Localization.StringTable.StringAt7415) - (Forms.DataHelpers.ConnectionHolder2.Reader(Localization.StringTable.StringAt6503) + Forms.DataHelpers.ConnectionHolder2.Reader(Localization.StringTable.DecodedText3409))
            Else
                Me.GetTextbox5.Text = Forms.DataHelpers.ConnectionHolder2.Reader(Localization.StringTable.GetString8738)
            End If

            ' The first matching Case wins; any value matching neither field selects the third
            ' radio.
            Select Case Forms.DataHelpers.ConnectionHolder2.Reader(Localization.StringTable.StringAt7247)
                Case _firstTypeValue
                    Me.GetRadioButton12.Checked = True
                Case _partialValue
                    Me.GetRadioButton22.Checked = True
                Case Else
                    Me.GetRadioButton3.Checked = True
            End Select

            ' This field is read apart from the others so that a missing or null value leaves the
            ' form filled; when the balance was derived, it is reduced by this value too, e.g. 500
            ' - 50 = 450.
            Try
                Me.GetNotesBox.Text = Forms.DataHelpers.ConnectionHolder2.Reader(Localization.StringTable.StringAt7416)
                If Forms.DataHelpers.ConnectionHolder2.Reader(Localization.StringTable.GetString8738) = 0 Then
                    Me.GetTextbox5.Text = Me.GetTextbox5.Value() - Forms.DataHelpers.ConnectionHolder2.Reader(Localization.StringTable.StringAt7416)
                End If
            Catch
            End Try
        End If

        ' The reader must be closed before LoadGrid runs its own reader on the same connection.
        Forms.DataHelpers.CloseReader(Forms.DataHelpers.ConnectionHolder2.Command, Forms.DataHelpers.ConnectionHolder2.Reader, Nothing)

        Me.GetLabel7.Text = Localization.StringTable.StringAt7176() & Me.DataGrid1.CurrentRow.Cells(GetTextColumn222.Name).Value & Localization.StringTable.CachedText1528
        Me.GetLabel7.Text += Localization.StringTable.GetString8739() & Me.DataGrid1.CurrentRow.Cells(GetTextColumn21.Name).Value & Localization.StringTable.GetString8740()
        Me.GetLabel7.Text += Localization.StringTable.GetString8741() & Me.DataGrid1.CurrentRow.Cells(GetTextColumn20.Name).Value & Localization.StringTable.GetString8740()
        Me.GetPanel13.Visible = True
        Me.GetPanel13.BringToFront()

        ' The list is locked while the overlay is open; SaveRecord2 unlocks it again.
        Me.GridPanel.Enabled = False : Me.GetClearButton.Visible = False
        Me.DetailOverlay.Visible = True : Me.DetailOverlay.BringToFront()
        ' LoadGrid gets the same connection, so entries of a past period come from that period's
        ' data, and it overwrites GetTextbox3 and GetTextbox1 with totals summed from the entries.
        Call Me.LoadGrid(connection)

        Finally
            Try
                ' Only a connection opened above for a past period is closed; the shared
                ' connection stays open.
                If period <> Forms.DataHelpers.currentPeriod And period > 0 Then connection.Close()
            Catch
            End Try
        End Try
    End Sub

    ''' <summary>
    ''' Shared state of the entry handlers: CurrentId2 is the entry being worked on, IsEditing
    ''' chooses between appending and rewriting a grid row in FillGridRow, and the saved indexes
    ''' mark the cell UpdateButtonStates reselects.
    ''' </summary>
    Private CurrentId2, _savedRowIndex, _savedColumnIndex As Integer, IsEditing As Boolean
    Private Sub PrepareNewEntry(ByVal sender As Object, ByVal e As System.EventArgs)
        CurrentId2 = 0 : IsEditing = False

        Me.DefaultTypeRadio.Checked = True
        Me.EntryDate.Text = Localization.StringTable.BlankText
        Me.AmountBox.Text = 0
        Me.ReferenceBox.Text = Localization.StringTable.BlankText
        Me.RemarkBox.Text = Localization.StringTable.BlankText
        Me.DefaultModeRadio.Checked = True
        Me.EntryTypeCombo.SelectedIndex = 0

        ' RowCount is the index the new row will get once appended, so after the grid grows by one
        ' the new row is reselected.
        _savedRowIndex = Me.EntriesGrid.RowCount : _savedColumnIndex = Me.EntriesGrid.Columns(DateColumn.Name).Index
        Me.SaveEntryButton.Enabled = True
        Me.NewEntryButton.Enabled = False
        Me.EntryDate.Focus()
    End Sub

    Private Sub BeginEdit(ByVal sender As Object, ByVal e As System.EventArgs)
        IsEditing = True

        ' With no current cell the previous saved position is kept.
        If Not IsNothing(Me.EntriesGrid.CurrentCell) Then _savedRowIndex = Me.EntriesGrid.CurrentCell.RowIndex : _savedColumnIndex = Me.EntriesGrid.CurrentCell.ColumnIndex
        Call LoadCurrentRow()

        Me.SaveEntryButton.Enabled = True
        Me.NewEntryButton.Enabled = False
        Me.EntryDate.Focus()
    End Sub

    Private Sub DeleteCurrentRecord(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Me.EntriesGrid.Focus()
            ' Two confirmations are needed, each defaulting to No, before anything is written.
            Select Case MsgBox(Localization.StringTable.LocalizedText7586, MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Critical + MsgBoxStyle.YesNo, Localization.StringTable.CachedText1255)
                Case MsgBoxResult.Yes
                    Select Case MsgBox(Localization.StringTable.CachedText1256, MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Critical + MsgBoxStyle.YesNo, Localization.StringTable.CachedText1255)
                        Case MsgBoxResult.Yes
                            CurrentId2 = Me.EntriesGrid.CurrentRow.Cells(IdColumn.Name).Value
                            Try
                                Dim command As New OleDbCommand(Localization.StringTable.GetString8742 & CurrentId2 & Localization.StringTable.GetString8743, Forms.DataHelpers.ConnectionHolder2.connectionString)
                                Dim reader As OleDbDataReader = command.ExecuteReader
                                Dim updateText As String = Nothing
                                Try
                                    reader.Read()
                                    If reader.HasRows Then
                                        ' The first value picks one of two fragments (value 2 or
                                        ' anything else), and the second is appended to the
                                        ' statement run below.
                                        updateText = Localization.StringTable.CachedText1268 & IIf(reader(Localization.StringTable.StringAt6497) = 2, Localization.StringTable.GetString8744, Localization.StringTable.OtherTypeText) & Localization.StringTable.GetString8745() & reader(Localization.StringTable.CachedText1317)
                                    End If
                                Finally
                                    Forms.DataHelpers.CloseReader(command, reader, Nothing)
                                End Try
                                ' Errors in this first statement are swallowed, so the second
                                ' statement and the grid removal still go ahead.
                                If Not IsNothing(updateText) Then Forms.DataHelpers.ExecuteNonQuery(Forms.DataHelpers.ConnectionHolder2.connectionString, updateText, False, True, Localization.StringTable.BlankText)
                            Catch
                            End Try

                            Forms.DataHelpers.ExecuteNonQuery(Forms.DataHelpers.ConnectionHolder2.connectionString, Localization.StringTable.GetString8746 & CurrentId2, True, True, Localization.StringTable.BlankText)
                            ' The removed row's index is kept so UpdateButtonStates can select the
                            ' row that moves into its place; if the last row was removed, the
                            ' index equals RowCount and nothing is selected.
                            _savedRowIndex = Me.EntriesGrid.CurrentRow.Index : Me.EntriesGrid.Rows.RemoveAt(_savedRowIndex)
                            Call RecalculateTotals2()
                            Call UpdateButtonStates()
                    End Select
            End Select
        Catch

        End Try
        Me.EntriesGrid.Focus()
    End Sub

    ''' <summary>
    ''' Called in two ways: with a reader, from LoadGrid, it only copies the current record into the
    ''' given row; without one, it runs its own query for a single entry.
    ''' </summary>
    Private Sub FillGridRow(Optional ByVal rowIndex As Integer = Nothing, Optional ByVal reader As OleDbDataReader = Nothing)
        Dim command As OleDbCommand = Nothing : Dim entryId As Integer = CurrentId2
        Try
            If IsNothing(reader) Then
                If Not IsEditing Then
                    ' A new row gets CurrentId2 in its id cell, because the query below looks the
                    ' entry up by that cell; CurrentId2 must therefore hold the new entry's id
                    ' beforehand.
                    Me.EntriesGrid.Rows.Add(1) : rowIndex = Me.EntriesGrid.RowCount - 1
                    Me.EntriesGrid.Item(IdColumn.Name, rowIndex).Value = entryId
                Else
                    rowIndex = Me.EntriesGrid.CurrentCell.RowIndex
                End If

                command = New OleDbCommand(_baseFilter & Localization.StringTable.GetString8747 & Me.EntriesGrid.Item(IdColumn.Name, rowIndex).Value, Forms.DataHelpers.ConnectionHolder2.connectionString)
                reader = command.ExecuteReader() : reader.Read()
            End If

            If reader.HasRows Then
                Me.EntriesGrid.Rows(rowIndex).Cells(IdColumn.Name).Value = reader(Localization.StringTable.IdField)
                Me.EntriesGrid.Rows(rowIndex).Cells(NumberColumn.Name).Value = reader(Localization.StringTable.CachedText1273)

                Me.EntriesGrid.Rows(rowIndex).Cells(DescriptionColumn.Name).Value = reader(Localization.StringTable.GetString4947)
                Me.EntriesGrid.Rows(rowIndex).Cells(AmountColumn.Name).Value = reader(Localization.StringTable.CachedString784)

                Me.EntriesGrid.Rows(rowIndex).Cells(TypeColumn.Name).Value = reader(Localization.StringTable.StringAt6685)
                Me.EntriesGrid.Rows(rowIndex).Cells(DateColumn.Name).Value = Me.EntryDate.SetDateInShowFormat(reader(Localization.StringTable.DateField), True)
                Me.EntriesGrid.Rows(rowIndex).Cells(KindColumn.Name).Value = reader(Localization.StringTable.KindField)
                Me.EntriesGrid.Rows(rowIndex).Cells(StatusColumn.Name).Value = reader(Localization.StringTable.StatusField)
                Me.EntriesGrid.Rows(rowIndex).Cells(CategoryColumn.Name).Value = reader(Localization.StringTable.CategoryField)
            End If
        Catch

        End Try
        ' Only a reader opened here is closed, so LoadGrid's reader stays open for its loop;
        ' button states are refreshed only in this case too, since LoadGrid does that once after
        ' its loop.
        If Not IsNothing(command) Then Forms.DataHelpers.CloseReader(command, reader, Nothing) : Call UpdateButtonStates()
    End Sub

    Public Sub LoadGrid(ByVal connection As OleDbConnection)
        Try
            Dim command As OleDbCommand = Nothing
            Dim binding As New BindingSource, reader As OleDbDataReader, rowIndex As Integer = 0 : Dim typeOneTotal, typeTwoTotal As Double
            ' Runs on the connection passed in, which may belong to a past period.
            command = New OleDbCommand(_baseFilter & Localization.StringTable.GetString8748 & CurrentId & Localization.StringTable.CachedText1267, connection)
            reader = command.ExecuteReader()
            Try
            Me.EntriesGrid.Rows.Clear()
            While reader.Read
                ' rowIndex follows the appended row because the grid was cleared first, so the
                ' n-th record goes into row n.
                Me.EntriesGrid.Rows.Add(1) : Call FillGridRow(rowIndex, reader)

                ' Type 2 and type 1 amounts are summed separately; any other type is left out of
                ' both totals.
                If reader(Localization.StringTable.GetCachedString3005) = 2 Then typeTwoTotal += reader(Localization.StringTable.CachedString732) Else If reader(Localization.StringTable.GetCachedString3005) = 1 Then typeOneTotal += reader(Localization.StringTable.CachedString732)

                rowIndex += 1
            End While
            Finally
                reader.Close() : command.Dispose()
            End Try
            Call UpdateButtonStates()
            Try
                ' Errors are ignored, so a date cell that cannot be copied leaves GetDate as
                ' LoadSelectedRecord set it.
                If Me.EntriesGrid.RowCount > 0 Then Me.GetDate.Text = Me.EntriesGrid.Item(DateColumn.Name, 0).Value
            Catch
            End Try
            Me.GetTextbox3.Text = typeOneTotal : Me.GetTextbox1.Text = typeTwoTotal
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Localization.StringTable.GetString8749)
        End Try

        Me.EntriesGrid.Focus()
    End Sub

    ''' <summary>
    ''' Recomputes from the grid rather than the database, so it reflects rows just added, edited or
    ''' removed.
    ''' </summary>
    Private Sub RecalculateTotals2()
        Dim typeOneTotal As Double, typeTwoTotal As Double, paidTotal As Double
        For i As Integer = 0 To Me.EntriesGrid.RowCount - 1
            Select Case Me.EntriesGrid.Item(Localization.StringTable.CachedString774, i).Value
                Case 1
                    typeOneTotal += Me.EntriesGrid.Item(Localization.StringTable.StringAt6689, i).Value

                Case 2
                    typeTwoTotal += Me.EntriesGrid.Item(Localization.StringTable.StringAt6689, i).Value
            End Select
        Next
        Me.GetTextbox3.Text = typeOneTotal : Me.GetTextbox1.Text = typeTwoTotal
        Me.GetTextbox2.Text = Me.GetTextbox7.Value
        ' The type-2 total in GetTextbox1 is shown but does not enter paidTotal.
        paidTotal = Me.GetTextbox3.Value() + Me.GetTextbox2.Value() + Me.GetNotesBox.Value
        ' When the sum exceeds GetTextbox4, GetNotesBox is cut back so the total equals it, e.g.
        ' 1000 against 600 + 300 + 200: GetNotesBox becomes 100, paidTotal 1000 and the balance 0.
        If Me.GetTextbox4.Value() < paidTotal Then
            paidTotal -= Me.GetNotesBox.Value()
            Me.GetNotesBox.Text = Me.GetTextbox4.Value() - (Me.GetTextbox3.Value() + Me.GetTextbox2.Value)
            paidTotal += Me.GetNotesBox.Value
        End If

        Me.GetTextbox5.Text = GetTextbox4.Value() - paidTotal

        ' Paid in full selects the first radio, partly paid the second, nothing paid the third;
        ' SaveRecord2 maps these to the stored status values.
        If paidTotal >= GetTextbox4.Value() Then
            Me.GetRadioButton12.Checked = True
        Else
            If paidTotal > 0 Then Me.GetRadioButton22.Checked = True Else Me.GetRadioButton3.Checked = True
        End If
    End Sub

    Private Sub UpdateBalance(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Copies GetTextbox7 into GetTextbox2 first; RecalculateTotals2 repeats the copy, so the
        ' order has no effect on the result.
        Me.GetTextbox2.Text = Me.GetTextbox7.Value
        Call RecalculateTotals2()
    End Sub

    Private Sub UpdateButtonStates()
        ' ListActionButton is enabled once rows exist and is left as it is when the grid empties.
        If Me.EntriesGrid.Rows.Count <= 0 Then
            Me.DeleteEntryButton.Enabled = False : Me.EditEntryButton.Enabled = False
        Else
            Me.ListActionButton.Enabled = True
            Me.DeleteEntryButton.Enabled = True : Me.EditEntryButton.Enabled = True

            ' Reselection needs the row to exist and the column to be visible; _savedColumnIndex
            ' has to be a valid column index or the lookup throws.
            If _savedRowIndex < Me.EntriesGrid.RowCount And Me.EntriesGrid.Columns(_savedColumnIndex).Visible Then
                Me.EntriesGrid.Item(_savedColumnIndex, _savedRowIndex).Selected = True
            End If
        End If
    End Sub

    Private Sub SaveRecord2(ByVal sender As Object, ByVal e As System.EventArgs)
        ' And binds tighter than Or here: the write happens with no date filter, or with a filter
        ' whose period is the current one. A past period is shown read-only.
        If DateFilterMode = 0 Or DateFilterMode > 0 And Val(GetComboBox4.Text) = Forms.DataHelpers.currentPeriod Then
            Forms.DataHelpers.ExecuteNonQuery(Forms.DataHelpers.ConnectionHolder2.connectionString, Localization.StringTable.CachedText1268 & _documentCode & Localization.StringTable.GetString8750 & IIf(Me.GetRadioButton12.Checked, _firstTypeValue, IIf(Me.GetRadioButton22.Checked, _partialValue, _currentUser)) &
                 Localization.StringTable.GetString1076 & Localization.StringTable.GetString8751 & Me.GetDate.SetDateInSaveFormat & Localization.StringTable.GetString8752 & Me.GetTextbox2.Value & Localization.StringTable.GetString1076 & Localization.StringTable.GetString8753 & Me.GetTextbox3.Value() & Localization.StringTable.GetString8754 & Me.GetTextbox1.Value() & Localization.StringTable.GetString8755 & Me.GetTextbox5.Value() &
                 Localization.StringTable.GetString1076 & Localization.StringTable.GetString8756 & IIf(Me.GetRadioButton12.Checked, Localization.StringTable.CachedText1208, IIf(Me.GetRadioButton22.Checked, Localization.StringTable.CachedText1210, Localization.StringTable.BlankText)) & Localization.StringTable.GetString1059 & Localization.StringTable.GetString1100 & CurrentId, True, True, Localization.StringTable.BlankText)

            ' Written as its own statement after the main one, keyed by the same CurrentId.
            Forms.DataHelpers.ExecuteNonQuery(Forms.DataHelpers.ConnectionHolder2.connectionString, Localization.StringTable.CachedText1268 & _documentCode & Localization.StringTable.GetString8757 & GetNotesBox.Value() & Localization.StringTable.GetString1100 & CurrentId, False, True, Localization.StringTable.BlankText)
        End If


        ' The overlay closes and the list unlocks whether or not anything was written.
        Me.GridPanel.Enabled = True : Me.GetClearButton.Visible = True
        Me.GetPanel13.Visible = False
        Me.DetailOverlay.Visible = False
        Me.DataGrid1.Focus()
    End Sub

    ''' <summary>
    ''' Shared query prefix, so LoadGrid and FillGridRow read the entries the same way and fill the
    ''' same fields.
    ''' </summary>
    Private _baseFilter As String

End Class
End Namespace
