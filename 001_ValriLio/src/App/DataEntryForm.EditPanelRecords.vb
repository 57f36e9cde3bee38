' Loads records from an OLE DB source into DataGrid2 and switches the form between its main area
' and overlay panels. LoadRecords runs BaseQuery with a filter on CurrentId, adds one grid row per
' result row, and hands the open reader to FillGridRow2 to copy fields into cells. FillGridRow2
' can also be called without a reader; it then runs its own single-row query, closes it, and
' refreshes the controls. UpdateControlStates2 sets buttons and selection from the grid contents
' and writes the row count and amount total into labels. The edit-panel handlers disable Panel1
' while an overlay is shown, and OnCancelClicked closes the first visible panel or resets entry
' state.
Imports App.Forms
Imports DataEntry
Imports Localization

Namespace App
Partial Public Class DataEntryForm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Leading SQL text. LoadRecords and FillGridRow2 append a filter fragment and a key value to
    ''' it, so it must hold a complete query prefix before either runs.
    ''' </summary>
    Private BaseQuery As String

    ''' <summary>
    ''' Reset to zero together with NextSequence when OnCancelClicked leaves entry mode.
    ''' </summary>
    Private _recordCount As Integer
    ''' <summary>
    ''' Together with SelectedColumn, the cell UpdateControlStates2 reselects after the grid is
    ''' refilled. It is applied only when the row index is below the row count and the column is
    ''' visible.
    ''' </summary>
    Private SelectedRow As Integer
    Private SelectedColumn As Integer
    ''' <summary>
    ''' ExtraTextbox is usable only when ModeCombo is at index 4. Totals are recalculated on every
    ''' change except while _isBusy is True.
    ''' </summary>
    Private Sub ToggleOnComboChange(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.ModeCombo.SelectedIndex = 4 Then

            Me.ExtraTextbox.Enabled = True
        Else
            Me.ExtraTextbox.Enabled = False


        End If
        If _isBusy = False Then Me.RecalculateTotals()
    End Sub

    Private Sub OnRefreshRequested2(ByVal sender As Object, ByVal e As System.EventArgs)


        Me.RecalculateTotals()

    End Sub

    ''' <summary>
    ''' Panel1 is disabled in both branches so the main controls stay inert while an overlay is up.
    ''' HighlightEmptyThird chooses GetPanel02 with GetTextBox15 focused, or EditPanel with
    ''' EditTextbox focused.
    ''' </summary>
    Private Sub ShowEditPanel(ByVal sender As Object, ByVal e As System.EventArgs)
        If HighlightEmptyThird = True Then
            Me.Panel1.Enabled = False

            Me.GetPanel02.Visible = True
            Me.GetPanel02.BringToFront()
            Me.GetTextBox15.Focus()
        Else
            Me.Panel1.Enabled = False
            Me.EditPanel.BringToFront()
            Me.EditPanel.Visible = True
            Me.EditTextbox.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Re-enables Panel1 and hides EditPanel only; GetPanel02 is not hidden here. Focus goes to
    ''' DetailTextbox when DetailLabel is visible, otherwise to Button7.
    ''' </summary>
    Private Sub HideEditPanel3(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Panel1.Enabled = True


        Me.EditPanel.Visible = False
        If Me.DetailLabel.Visible = True Then
            Me.DetailTextbox.Focus()
        Else


            Me.Button7.Focus()
        End If
    End Sub

    ''' <summary>
    ''' With a reader, the caller has already called Read and rowIndex must name an existing row.
    ''' Without one, the method picks or creates the row itself, queries by the row's key cell, and
    ''' reads the first result. Any exception in the outer Try stops filling, and cells not yet
    ''' written keep their old values.
    ''' </summary>
    Private Sub FillGridRow2(Optional ByVal rowIndex As Integer = 0,
                                     Optional ByVal reader As System.Data.OleDb.OleDbDataReader = Nothing)
        Dim command As System.Data.OleDb.OleDbCommand = Nothing
        ' Captured on entry, so a new row is stamped with the sequence value current at the call.
        Dim sequence As Integer = NextSequence
        Try
            If IsNothing(reader) Then
                If IsBrowsing = False Then
                    ' When not browsing, a fresh row is appended and its key cell gets the
                    ' sequence number, which then becomes the query key.
                    Me.DataGrid2.Rows.Add(1)
                    rowIndex = Me.DataGrid2.RowCount - 1
                    Me.DataGrid2.Item(StringTable.CachedText6110, rowIndex).Value = sequence
                Else
                    ' When browsing, the current row and its existing key are reused. A missing
                    ' CurrentCell throws into the outer Catch and nothing is filled.
                    rowIndex = Me.DataGrid2.CurrentCell.RowIndex
                End If
                command = New System.Data.OleDb.OleDbCommand(BaseQuery + StringTable.GetString1079 &
                    Me.DataGrid2.Item(StringTable.CachedText6110, rowIndex).Value, DataHelpers.ConnectionHolder2.connectionString)
                reader = command.ExecuteReader
                reader.Read()
            End If

            ' For rows passed in by LoadRecords this always holds, since the caller only passes
            ' readers that returned a row.
            If reader.HasRows = True Then


                ' HighlightEmptyFourth selects between two column layouts. The first stores text
                ' through ToString and formats one date through DateBox.SetDateInShowFormat; the
                ' second stores the raw field values.
                If HighlightEmptyFourth = True Then
                    Me.DataGrid2.Rows.Item(rowIndex).Cells(StringTable.CachedText6110).Value = reader.Item(StringTable.IdText)
                    Me.DataGrid2.Rows.Item(rowIndex).Cells(StringTable.LazyString2068).Value = Me.DateBox.SetDateInShowFormat(
                        reader.Item(StringTable.CachedString723).ToString, True)
                    Me.DataGrid2.Rows.Item(rowIndex).Cells(StringTable.LocalizedText7676).Value = reader.Item(StringTable.CachedText6064).ToString
                    Me.DataGrid2.Rows.Item(rowIndex).Cells(StringTable.LocalizedText7677).Value = reader.Item(StringTable.StringAt7103).ToString
                    Me.DataGrid2.Rows.Item(rowIndex).Cells(StringTable.LocalizedText7678).Value = reader.Item(StringTable.DetailText).ToString
                    Me.DataGrid2.Rows.Item(rowIndex).Cells(StringTable.LocalizedText7679).Value = reader.Item(StringTable.CachedText6071).ToString
                    Me.DataGrid2.Rows.Item(rowIndex).Cells(StringTable.LocalizedText7680).Value = reader.Item(StringTable.GetStringSlot2502).ToString
                    Me.DataGrid2.Rows.Item(rowIndex).Cells(StringTable.LocalizedText7681).Value = reader.Item(StringTable.GetStringSlot2480).ToString
                    Me.DataGrid2.Rows.Item(rowIndex).Cells(StringTable.LocalizedText7673).Value = reader.Item(StringTable.GetStringSlot2463).ToString
                    Me.DataGrid2.Rows.Item(rowIndex).Cells(StringTable.LocalizedText7682).Value = reader.Item(StringTable.LocalizedText7683).ToString
                    Me.DataGrid2.Rows.Item(
                        rowIndex).Cells(StringTable.CachedText6079).Value = reader.Item(StringTable.ColumnText3).ToString
                    Me.DataGrid2.Rows.Item(
                        rowIndex).Cells(StringTable.CachedText6080).Value = reader.Item(StringTable.ColumnText2).ToString
                    Me.DataGrid2.Rows.Item(
                        rowIndex).Cells(StringTable.CachedText6081).Value = reader.Item(StringTable.ColumnText1).ToString
                    Me.DataGrid2.Rows.Item(rowIndex).Cells(StringTable.CachedText6084).Value = reader.Item(StringTable.CachedString767).ToString

                Else

                    Me.DataGrid2.Item(StringTable.CachedText6110, rowIndex).Value = reader.Item(StringTable.IdText)
                    Me.DataGrid2.Rows.Item(rowIndex).Cells(StringTable.CachedText6107).Value = reader.Item(StringTable.GetStringSlot2440)
                    Me.DataGrid2.Rows.Item(rowIndex).Cells(StringTable.CachedText6066).Value = reader.Item(StringTable.CachedText6064)
                    Me.DataGrid2.Rows.Item(rowIndex).Cells(StringTable.CachedText6072).Value = reader.Item(StringTable.CachedText6071)
                    Me.DataGrid2.Rows.Item(rowIndex).Cells(StringTable.CachedText6068).Value = reader.Item(StringTable.GetString3955)
                    Me.DataGrid2.Rows.Item(rowIndex).Cells(StringTable.CachedText6098).Value = reader.Item(StringTable.GetStringSlot2462)
                    Me.DataGrid2.Rows.Item(rowIndex).Cells(StringTable.CachedText6100).Value = reader.Item(StringTable.GetStringSlot2463)
                    Me.DataGrid2.Rows.Item(rowIndex).Cells(StringTable.GetString803).Value = reader.Item(StringTable.GetString801)
                    Me.DataGrid2.Rows.Item(rowIndex).Cells(StringTable.CachedText6077).Value = reader.Item(StringTable.GetStringSlot2464)
                    Me.DataGrid2.Rows.Item(rowIndex).Cells(StringTable.CachedText6103).Value = reader.Item(StringTable.CachedText6101)
                    Me.DataGrid2.Rows.Item(rowIndex).Cells(StringTable.CachedText6074).Value = reader.Item(StringTable.GetStringSlot2458)
                    Me.DataGrid2.Rows.Item(rowIndex).Cells(StringTable.CachedText6078).Value = reader.Item(StringTable.GetStringSlot2460)
                    ' The cell holds the sum of two fields, and a failure here ends filling for
                    ' the rest of the row.
                    Me.DataGrid2.Rows.Item(rowIndex).Cells(StringTable.CachedText6076).Value = reader.Item(StringTable.GetStringSlot2460) + reader.Item(StringTable.GetStringSlot2464)
                    Me.DataGrid2.Rows.Item(rowIndex).Cells(StringTable.CachedText6083).Value = reader.Item(StringTable.GetStringSlot2478)
                    Me.DataGrid2.Rows.Item(rowIndex).Cells(StringTable.CachedText6109).Value = reader.Item(StringTable.CachedText6108)
                    Me.DataGrid2.Rows.Item(rowIndex).Cells(StringTable.CachedText6091).Value = reader.Item(StringTable.CachedText6089)
                    Me.DataGrid2.Rows.Item(rowIndex).Cells(StringTable.CachedText6088).Value = reader.Item(StringTable.CachedText6086)
                    Me.DataGrid2.Rows.Item(rowIndex).Cells(StringTable.CachedText6094).Value = reader.Item(StringTable.CachedText6092)
                    Me.DataGrid2.Rows.Item(rowIndex).Cells(StringTable.CachedText6096).Value = reader.Item(StringTable.GetStringSlot2474)

                    Me.DataGrid2.Rows.Item(rowIndex).Cells(StringTable.CachedText6079).Value = reader.Item(StringTable.ColumnText3)
                    Me.DataGrid2.Rows.Item(
                        rowIndex).Cells(StringTable.CachedText6080).Value = reader.Item(StringTable.ColumnText2)
                    Me.DataGrid2.Rows.Item(
                        rowIndex).Cells(StringTable.CachedText6081).Value = reader.Item(StringTable.ColumnText1)

                    Me.DataGrid2.Rows.Item(rowIndex).Cells(StringTable.CachedText6082).Value = reader.Item(StringTable.GetStringSlot2476)

                    Me.DataGrid2.Rows.Item(rowIndex).Cells(StringTable.LocalizedText7680).Value = reader.Item(StringTable.GetStringSlot2502)
                    Me.DataGrid2.Rows.Item(rowIndex).Cells(StringTable.CachedText6084).Value = reader.Item(StringTable.CachedString767)
                    ' Adds a third field to the sum from above in its own Try, so a failure keeps
                    ' the two-field sum. For example, 100 and 20 give 120, and a third value of 5
                    ' makes it 125.
                    Try
                        Me.DataGrid2.Rows.Item(rowIndex).Cells(StringTable.CachedText6076).Value += reader.Item(StringTable.GetStringSlot2465)
                    Catch
                    End Try


                    Try

                        ' The extra lookup runs only when the active ImportModule record value
                        ' equals the fixed string and the field is above zero. Failures are
                        ' swallowed and leave the cell unchanged.
                        If ImportModule.RecordValues(CInt(ImportModule.ActiveIndex)) = StringTable.GetString1018 Then
                            If reader.Item(StringTable.CachedText6226) > 0 Then
                                Me.DataGrid2.Rows.Item(rowIndex).Cells(StringTable.CachedText6105).Value = DataHelpers.LookupScalar(
                                    DataHelpers.ConnectionHolder.Connection, StringTable.LocalizedText7684 & reader.Item(StringTable.CachedText6226), False)
                            End If
                        End If
                    Catch

                    End Try

                    ' Runs for every row in this layout. Its lookup query is built by appending
                    ' the key field to fixed text.
                    Try
                        Me.DataGrid2.Rows.Item(rowIndex).Cells(StringTable.LocalizedText7685).Value = DataHelpers.LookupScalar(
                            DataHelpers.ConnectionHolder.Connection, StringTable.LocalizedText7686 & reader.Item(StringTable.LookupKeyText), True)
                    Catch
                    End Try

                End If
            End If
        Catch
        End Try
        ' Cleanup runs only when this method created its own command. With a reader from
        ' LoadRecords, the caller closes it and refreshes control states once after its loop
        ' instead of once per row.
        If IsNothing(command) = False Then
            Dim connection As System.Data.OleDb.OleDbConnection = Nothing
            DataHelpers.CloseReader(command, reader, connection)
            Me.UpdateControlStates2()
        End If
    End Sub
    ''' <summary>
    ''' Rows are cleared only after ExecuteReader succeeds, so a failing query leaves the previous
    ''' rows in place. Each iteration adds a row and then passes the same index to FillGridRow2, so
    ''' the two must stay in step.
    ''' </summary>
    Public Sub LoadRecords()
        Dim command As System.Data.OleDb.OleDbCommand = Nothing
        Dim reader As System.Data.OleDb.OleDbDataReader = Nothing

        Try

            Dim bindingSource As New System.Windows.Forms.BindingSource
            Dim rowIndex As Integer = 0
            command = New System.Data.OleDb.OleDbCommand(BaseQuery + StringTable.StringAt7263 & CurrentId, DataHelpers.ConnectionHolder2.connectionString)

            reader = command.ExecuteReader
            Me.DataGrid2.Rows.Clear()
            Do While reader.Read
                Me.DataGrid2.Rows.Add(1)
                Me.FillGridRow2(rowIndex, reader)
                rowIndex += 1
            Loop


            reader.Close()
            command.Dispose()

            Me.UpdateControlStates2()
        Catch
            ' Any failure is reported in a message box. The Finally block still closes the reader
            ' and disposes the command.
            MsgBox(Err.Description, MsgBoxStyle.Critical, StringTable.LocalizedText7687)
        Finally
            If reader IsNot Nothing AndAlso Not reader.IsClosed Then reader.Close()
            If command IsNot Nothing Then command.Dispose()
        End Try

    End Sub
    ''' <summary>
    ''' Called after loading or filling rows. It derives button states, editability and the summary
    ''' labels from the grid contents.
    ''' </summary>
    Private Sub UpdateControlStates2()

        ' With an empty grid, Button8 and Button9 are disabled and Textbox7 becomes editable.
        ' Button7 is left as it was.
        If Me.DataGrid2.Rows.Count <= 0 Then
            Button8.Enabled = False
            Button9.Enabled = False


            Me.Textbox7.ReadOnly = False
        Else

            ' AccountCombo stays editable only when CurrentMode equals AdminRole.
            If CurrentMode = AdminRole Then

                AccountCombo.Enabled = True
            Else
                AccountCombo.Enabled = False
            End If
            Me.Textbox7.ReadOnly = True
            Me.Button7.Enabled = True
            Button8.Enabled = True
            Button9.Enabled = True

            If SelectedRow < Me.DataGrid2.RowCount And Me.DataGrid2.Columns.Item(SelectedColumn).Visible = True Then
                Me.DataGrid2.Item(
                    SelectedColumn, SelectedRow).Selected = True
            End If

        End If

        GetLabel113.Text = Me.DataGrid2.RowCount

        If Me.DataGrid2.RowCount > 0 Then
            Dim total As Double = 0
            Try
                ' Each row's AmountColumn value is added. A value that cannot convert to Double is
                ' skipped by the inner Catch. For example, 10, "abc" and 2.5 give 12.5.
                For i As Integer = 0 To Me.DataGrid2.RowCount - 1
                    Try


                        total += Me.DataGrid2.Rows.Item(i).Cells(AmountColumn.Index).Value
                    Catch

                    End Try
                Next


            Catch

            End Try

            ' Set only when rows exist, so an empty grid keeps the previous total text.
            GetLabel174.Text = total
        End If

        Try
            ' Runs last, so a positive LockLevel overrides the enabling done above for Button7 and
            ' Button9.
            If LockLevel > 0 Then
                Me.Button7.Enabled = False
                Button9.Enabled = False
            End If
        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Each click handles only the first visible panel in this order: GetContentPanel, NotesPanel,
    ''' GetPanel012, GetPanel1. When none is visible, it resets entry state and moves focus.
    ''' </summary>
    Private Sub OnCancelClicked(ByVal sender As Object, ByVal e As System.EventArgs)

        If Me.GetContentPanel.Visible = True Then
            Me.ToggleSaveOrCancel(sender, e)
        ElseIf Me.NotesPanel.Visible = True Then
            Me.HidePanelClick(sender, e)
        ElseIf Me.GetPanel012.Visible = True Then
            Me.ValidateAmount(sender, e)

        ElseIf Me.GetPanel1.Visible = True Then
            Me.ToggleEditing(sender, e)

        Else
            Me.RecalculateTotals()
            ' FillGridRow2 stamps NextSequence onto new rows, so it is cleared here along with the
            ' browsing flag.
            NextSequence = 0
            _recordCount = 0
            Me.Panel1.Enabled = True
            Me.EntryPanel.Visible = False
            GetItemsPanel.Visible = False
            IsBrowsing = False

            ' Focus goes to the grid if it has rows. Otherwise it goes to AccountCombo when
            ' nothing is selected there, or to StylishButton2.
            If Me.DataGrid2.RowCount > 0 Then
                Me.DataGrid2.Focus()
            Else
                If AccountCombo.SelectedIndex = -1 Then
                    AccountCombo.Focus()
                Else
                    Me.StylishButton2.Focus()
                End If
            End If
        End If
    End Sub

End Class
End Namespace
