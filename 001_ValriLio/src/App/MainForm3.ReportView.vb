' Event handlers for a form with two grids: ItemsGrid is the main list, and GetResultsGrid sits on
' a detail panel that ShowEditPanel opens and HideEditPanel closes. Each database action builds
' command text by joining StringTable pieces with the current year, the company, the shared Mode
' value and often a row id. It runs that text through DataHelpers.ExecuteNonQuery or an
' OleDbCommand on ConnectionHolder3, whose shared Command and Reader each reader here disposes and
' closes when done. ShowReportView sets Mode to 7, and HighlightNegatives, DeleteSelected and
' ImportData choose columns and commands from Mode. After a change, LoadRows or LoadRecords
' reloads the grid and UpdateButtonStates refreshes the buttons.
Imports System.Data.OleDb
Imports mySWTOOL.melraRel.ToolModule
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports MessagingToolkit.QRCode
Imports MessagingToolkit.QRCode.Codec
Imports App.Forms
Imports Localization

Namespace App
Partial Public Class MainForm3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs one command for each checked row of ItemsGrid after two confirmations, then reloads the
    ''' grid and may run a follow-up command chosen by Mode. Any error shows Err.Description with
    ''' Err.Source as the caption and ends the handler.
    ''' </summary>
    Private Sub DeleteSelected(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim updated As Boolean = False
        Try
            If Me.ItemsGrid.RowCount >= 1 Then
                ' DefaultButton2 makes No the default on the first prompt, so pressing Enter
                ' cancels. The second prompt must also be answered Yes before anything runs.
                If MsgBox(StringTable.GetString13076, MsgBoxStyle.Information + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, StringTable.GetText3671) = MsgBoxResult.Yes Then
                    If MsgBox(StringTable.GetString13077, MsgBoxStyle.Critical + MsgBoxStyle.YesNo, StringTable.GetText3671) = MsgBoxResult.Yes Then
                        '****Update record 
                        For _rowIndex = 0 To Me.ItemsGrid.RowCount - 1 Step 1
                            ' CheckColumnName is the tick column; its state can be set for every
                            ' row at once by ToggleAllChecks. The row id from the
                            ' GetCachedString2968 column is appended last to the command text.
                            If Me.ItemsGrid.Rows(_rowIndex).Cells(StringTable.CheckColumnName).Value = True Then
                                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13078 + CStr(DataHelpers.CurrentYear) + StringTable.GetString9280 + CStr(DataHelpers.CurrentCompany) + StringTable.GetString13079 + CStr(Mode) + StringTable.GetString13080 & Me.ItemsGrid.Rows(_rowIndex).Cells(StringTable.GetCachedString2968).Value, True, True, StringTable.QueryOption)
                                updated = True
                            End If
                        Next
                        ' The reload and the follow-up run only if at least one row was ticked, so
                        ' confirming with nothing ticked changes no data.
                        If updated = True Then
                            LoadRows()
                            Try
                                ' The result of this count-style command goes through Val. When it
                                ' is zero or less, Mode 1 runs one extra command and Modes 2 and 3
                                ' run another, while any other Mode runs nothing. Errors here are
                                ' swallowed on purpose so the outer handler still reaches
                                ' UpdateButtonStates.
                                If Val(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13081 + CStr(DataHelpers.CurrentYear) + StringTable.GetString9280 + CStr(DataHelpers.CurrentCompany) + StringTable.GetString13079 + CStr(Mode), True, True, StringTable.QueryOption)) <= 0 Then
                                    If Mode = 1 Then
                                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13082 + CStr(DataHelpers.CurrentYear) + StringTable.GetString9280 + CStr(DataHelpers.CurrentCompany), True, True, StringTable.QueryOption)
                                    ElseIf (Mode = 2 Or Mode = 3) Then
                                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13083 + CStr(DataHelpers.CurrentYear) + StringTable.GetString9280 + CStr(DataHelpers.CurrentCompany), True, True, StringTable.QueryOption)
                                    End If
                                End If
                            Catch
                            End Try
                        End If
                        ' Runs whenever both prompts were accepted, even if no row was ticked.
                        UpdateButtonStates()
                    End If
                End If
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Only hides the form, so its grids and Mode keep their state for the next time it is shown.
    ''' </summary>
    Private Sub HideForm(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Visible = False
    End Sub

    ''' <summary>
    ''' Mode 1 checks the GetString13015 column and every other Mode checks GetString13013. Each row
    ''' with a negative value there is passed to ColorMatchingRows as the target.
    ''' </summary>
    Private Sub HighlightNegatives(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim columnName As String = IIf(Mode = 1, StringTable.GetString13015, StringTable.GetString13013)
        For rowIdx As Integer = 0 To Me.ItemsGrid.RowCount - 1
            If Me.ItemsGrid.Item(columnName, rowIdx).Value < 0 Then
                ColorMatchingRows(columnName, rowIdx)
            End If
        Next

    End Sub
    ''' <summary>
    ''' Colours the positive rows that look like counterparts of the negative targetRow. A row
    ''' matches when the GetString13009 and GetString13033 columns are equal, the GetString13018
    ''' group is equal (Mode 1 skips this test), and the rounded GetString13002 and rounded
    ''' columnName values equal those of the target.
    ''' </summary>
    Private Sub ColorMatchingRows(ByVal columnName As String, ByVal targetRow As Integer)
        Dim sameGroup As Boolean = False

        For rowIdx As Integer = 0 To Me.ItemsGrid.RowCount - 1
            If Mode = 1 Then
                sameGroup = True
            Else
                sameGroup = (Me.ItemsGrid.Item(StringTable.GetString13018, rowIdx).Value = Me.ItemsGrid.Item(StringTable.GetString13018, targetRow).Value)
            End If
            ' Only rows with a positive value in the checked column are considered, so the target
            ' row itself is never recoloured here.
            If Me.ItemsGrid.Item(columnName, rowIdx).Value > 0 Then
                ' VB's And does not short-circuit, so every comparison is evaluated for each row.
                ' Math.Round uses round-half-to-even by default, for example 2.5 gives 2 and 3.5
                ' gives 4, which can decide whether two values match.
                If Me.ItemsGrid.Item(StringTable.GetString13009, rowIdx).Value = Me.ItemsGrid.Item(StringTable.GetString13009, targetRow).Value And Me.ItemsGrid.Item(StringTable.GetString13033, rowIdx).Value = Me.ItemsGrid.Item(StringTable.GetString13033, targetRow).Value And sameGroup = True And Math.Round(Me.ItemsGrid.Item(StringTable.GetString13002, rowIdx).Value) = Math.Round(Me.ItemsGrid.Item(StringTable.GetString13002, targetRow).Value) And Math.Round(Me.ItemsGrid.Item(columnName, rowIdx).Value) = Math.Round(Me.ItemsGrid.Item(columnName, targetRow).Value) Then
                    ' A match directly above the target gets MistyRose; a match anywhere else gets
                    ' Yellow.
                    If rowIdx = (targetRow - 1) Then
                        Me.ItemsGrid.Rows(rowIdx).DefaultCellStyle.BackColor = Color.MistyRose
                    Else
                        Me.ItemsGrid.Rows(rowIdx).DefaultCellStyle.BackColor = Color.Yellow
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Copies the state of GetEnableCheckBox into the tick column of every ItemsGrid row, which
    ''' DeleteSelected then reads.
    ''' </summary>
    Private Sub ToggleAllChecks(ByVal sender As Object, ByVal e As System.EventArgs)
        For _rowIndex = 0 To Me.ItemsGrid.RowCount - 1 Step 1
            Me.ItemsGrid.Rows(_rowIndex).Cells(StringTable.CheckColumnName).Value = Me.GetEnableCheckBox.Checked
        Next
    End Sub

    Private Sub ShowReportView(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Mode is set first because the calls below and the other handlers in this file branch on
        ' it.
        Mode = 7
        Me.GetCancelButton.Visible = False
        Me.GetSixthButton.Visible = False
        Me.GetTenthButton.Visible = False

        Me.SidePanel.Visible = True
        Me.FooterPanel.Visible = False

        Me.SidePanel.BringToFront()
        ConfigureGridColumns()
        ScreenScaler.ScaleGridColumns(Me.ItemsGrid, -1)
        LoadRows()
        UpdateButtonStates()
    End Sub

    ''' <summary>
    ''' Opens the detail panel over the form and disables SidePanel until HideEditPanel enables it
    ''' again, so only the results grid takes input meanwhile.
    ''' </summary>
    Private Sub ShowEditPanel(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.GetDetailPanel.BringToFront()
        Me.GetDetailPanel.Visible = True
        Me.SidePanel.Enabled = False
        Me.GetResultsGrid.Focus()

    End Sub
    ''' <summary>
    ''' Builds the editable columns of GetResultsGrid. The first column, GetString4705, is the
    ''' selection tick read by ExportSelected, DeleteRecords and ToggleAllSelections, and the last,
    ''' GetCachedString2968, holds the row id used in their commands.
    ''' </summary>
    Private Sub ConfigureColumns()
        Try
            Me.GetResultsGrid.ReadOnly = False
            DataHelpers.AddColumn(Me.GetResultsGrid, StringTable.GetString4705, StringTable.GetString868, 50, True, True, False, True, False, True, -1, True)
            DataHelpers.AddColumn(Me.GetResultsGrid, StringTable.GetString13008, StringTable.DescriptionHeader, 325, True, True, False, True, True, False, -1, True)
            DataHelpers.AddColumn(Me.GetResultsGrid, StringTable.GetString13009, StringTable.LazyString2250, 100, True, True, False, True, True, False, -1, True)
            DataHelpers.AddColumn(Me.GetResultsGrid, StringTable.GetString13018, StringTable.GetString13019, 50, True, True, False, True, True, False, -1, True)
            DataHelpers.AddColumn(Me.GetResultsGrid, StringTable.GetString13020, StringTable.CachedString723, 90, True, True, True, True, True, False, -1, True)
            DataHelpers.AddColumn(Me.GetResultsGrid, StringTable.GetString13002, StringTable.GetString13021, 90, False, True, False, True, True, False, -1, True)
            DataHelpers.AddColumn(Me.GetResultsGrid, StringTable.GetString13011, StringTable.GetString13022, 90, False, True, False, True, True, False, -1, True)
            DataHelpers.AddColumn(Me.GetResultsGrid, StringTable.GetString13013, StringTable.GetString13023, 90, False, True, False, True, True, False, -1, True)
            ' GetString13002 is still added and still filled by LoadRecords, but it is hidden once
            ' DataHelpers.RunCounter reaches 2011.
            If DataHelpers.RunCounter >= 2011 Then
                Me.GetResultsGrid.Columns(StringTable.GetString13002).Visible = False
            End If
            DataHelpers.AddColumn(Me.GetResultsGrid, StringTable.GetCachedString2968, StringTable.GetString12996, 50, True, True, False, True, True, False, -1, True)
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Clears GetResultsGrid and refills it with one row per record returned for the current year,
    ''' company and _periodId. It also totals the GetString13013 field and shows that total in
    ''' GetStatusLabel.
    ''' </summary>
    Public Sub LoadRecords()
        Try
            If (Me.GetResultsGrid.Rows.Count > 0) Then
                ' Rows are appended by index starting at zero, so the grid must be empty before
                ' the read loop.
                Me.GetResultsGrid.Rows.Clear()
                Me.GetResultsGrid.RowCount = 0
            End If
            DataHelpers.ConnectionHolder3.Command = New OleDbCommand(StringTable.GetString13031 + CStr(DataHelpers.CurrentYear) + StringTable.GetString9280 + CStr(DataHelpers.CurrentCompany) + StringTable.GetString12998 + CStr(_periodId) + StringTable.QuerySuffix, DataHelpers.ConnectionHolder3.Connection)
            DataHelpers.ConnectionHolder3.Reader = DataHelpers.ConnectionHolder3.Command.ExecuteReader
            ' _rowIndex is the cursor that matches each Rows.Add to the index of the cells being
            ' filled.
            _rowIndex = 0
            Dim total As Double = 0
            Do While DataHelpers.ConnectionHolder3.Reader.Read
                Me.GetResultsGrid.Rows.Add(1)
                Me.GetResultsGrid.Rows(_rowIndex).Cells(StringTable.GetString13008).Value = DataHelpers.ConnectionHolder3.Reader(StringTable.GetStringSlot2415)
                Me.GetResultsGrid.Rows(_rowIndex).Cells(StringTable.GetString13009).Value = DataHelpers.ConnectionHolder3.Reader(StringTable.GetString13009)
                Me.GetResultsGrid.Rows(_rowIndex).Cells(StringTable.GetString13018).Value = DataHelpers.ConnectionHolder3.Reader(StringTable.GetString13000).ToString
                Try
                    ' If the date field cannot be converted, the cell is left empty and the row
                    ' still loads.
                    Me.GetResultsGrid.Rows(_rowIndex).Cells(StringTable.GetString13033).Value = SetDateInShowFormat(DataHelpers.ConnectionHolder3.Reader(StringTable.GetString13001).ToString)
                Catch
                End Try

                Me.GetResultsGrid.Rows(_rowIndex).Cells(StringTable.GetString13002).Value = DataHelpers.ConnectionHolder3.Reader(StringTable.GetString13002)
                Me.GetResultsGrid.Rows(_rowIndex).Cells(StringTable.GetString13011).Value = DataHelpers.ConnectionHolder3.Reader(StringTable.GetString13011)
                Me.GetResultsGrid.Rows(_rowIndex).Cells(StringTable.GetString13013).Value = DataHelpers.ConnectionHolder3.Reader(StringTable.GetString13013)
                ' Example: three records with 100, -40 and 15 give a total of 75, and the second
                ' row turns MistyRose.
                total = total + DataHelpers.ConnectionHolder3.Reader(StringTable.GetString13013)
                If DataHelpers.ConnectionHolder3.Reader(StringTable.GetString13013) < 0 Then
                    Me.GetResultsGrid.Rows(_rowIndex).DefaultCellStyle.BackColor = Color.MistyRose
                End If
                Me.GetResultsGrid.Rows(_rowIndex).Cells(StringTable.GetCachedString2968).Value = DataHelpers.ConnectionHolder3.Reader(StringTable.GetString10337)
                _rowIndex += 1
            Loop
            ' The Double total is converted to text implicitly for the label.
            GetStatusLabel.Text = total
            DataHelpers.ConnectionHolder3.Command.Dispose()
            DataHelpers.ConnectionHolder3.Reader.Close()
        Catch ex As Exception
            MsgBox(StringTable.GetString13003 + Err.Description, MsgBoxStyle.Critical)
            ' On failure the shared reader and command are released so the next query on
            ' ConnectionHolder3 starts clean.
            If DataHelpers.ConnectionHolder3.Reader IsNot Nothing Then DataHelpers.ConnectionHolder3.Reader.Close()
            If DataHelpers.ConnectionHolder3.Command IsNot Nothing Then DataHelpers.ConnectionHolder3.Command.Dispose()
        End Try
        GetResultsGrid.Focus()
    End Sub
    ''' <summary>
    ''' For each ticked row in GetResultsGrid, runs a command built from the year, company, Mode and
    ''' row id, and counts the rows. It then reloads both grids, reports the count and closes the
    ''' detail panel.
    ''' </summary>
    Private Sub ExportSelected(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim rowIdx As Integer = 0
        Dim exported As Integer = 0
        For rowIdx = 0 To Me.GetResultsGrid.RowCount - 1 Step 1
            If Me.GetResultsGrid.Item(StringTable.GetString4705, rowIdx).Value = True Then
                '****Update record 
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13084 + CStr(DataHelpers.CurrentYear) + StringTable.GetString9280 + CStr(DataHelpers.CurrentCompany) + StringTable.GetString12998 + CStr(Mode) + StringTable.GetText3677 & Me.GetResultsGrid.Item(StringTable.GetCachedString2968, rowIdx).Value, True, True, StringTable.QueryOption)
                exported = exported + 1
            End If
        Next
        ' The results grid is reloaded before the message, so the user sees the updated rows;
        ' LoadRows then refreshes ItemsGrid behind the panel.
        LoadRecords()
        MsgBox(StringTable.LazyString2211 + CStr(exported) + StringTable.GetString13085, MsgBoxStyle.Information)
        LoadRows()
        UpdateButtonStates()
        HideEditPanel(sender, e)
    End Sub

    ''' <summary>
    ''' Like DeleteSelected, but for GetResultsGrid. After two confirmations, each ticked row's id
    ''' is stored in _selectedId and appended to the command text, and the number of ticked rows is
    ''' reported after LoadRecords.
    ''' </summary>
    Private Sub DeleteRecords(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim deletedCount As Integer = 0
        Dim rowIdx As Integer = 0
        Try
            If Me.GetResultsGrid.RowCount >= 1 Then
                If MsgBox(StringTable.CachedString5436, MsgBoxStyle.Information + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, StringTable.GetText3671) = MsgBoxResult.Yes Then
                    If MsgBox(StringTable.GetString3942, MsgBoxStyle.Critical + MsgBoxStyle.YesNo, StringTable.GetText3671) = MsgBoxResult.Yes Then
                        '****Update record 
                        For rowIdx = 0 To Me.GetResultsGrid.RowCount - 1 Step 1
                            If Me.GetResultsGrid.Item(StringTable.GetString4705, rowIdx).Value = True Then
                                ' _selectedId keeps the id of the last ticked row after the loop
                                ' ends.
                                _selectedId = Me.GetResultsGrid.Item(StringTable.GetCachedString2968, rowIdx).Value
                                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13048 + CStr(_selectedId), True, True, StringTable.QueryOption)
                                deletedCount = deletedCount + 1
                            End If
                        Next
                        LoadRecords()
                        MsgBox(StringTable.LazyString2211 + CStr(deletedCount) + StringTable.GetString13086, MsgBoxStyle.Information)
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Reverses ShowEditPanel: hides the detail panel, enables SidePanel again and returns focus to
    ''' ItemsGrid.
    ''' </summary>
    Private Sub HideEditPanel(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.GetDetailPanel.Visible = False
        Me.SidePanel.Enabled = True
        Me.ItemsGrid.Focus()
    End Sub

    ''' <summary>
    ''' Copies GetVerifyCheckBox into the GetString4705 tick column of every row of GetResultsGrid.
    ''' </summary>
    Private Sub ToggleAllSelections(ByVal sender As Object, ByVal e As System.EventArgs)
        For _rowIndex = 0 To Me.GetResultsGrid.RowCount - 1 Step 1
            Me.GetResultsGrid.Rows(_rowIndex).Cells(StringTable.GetString4705).Value = Me.GetVerifyCheckBox.Checked
        Next
    End Sub

    ''' <summary>
    ''' After a Yes, reads the records for the year, company and Mode and writes rounded values back
    ''' for each one, keyed by the GetString3946 field.
    ''' </summary>
    Private Sub ImportData(ByVal sender As Object, ByVal e As System.EventArgs)
        If MsgBox(StringTable.GetString13087, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ImportStatusLabel.Visible = True
            ImportStatusLabel.Text = StringTable.GetString13088
            ' Refresh repaints the label at once, so the status shows before the read loop blocks
            ' the UI thread.
            ImportStatusLabel.Refresh()
            '****Update record 
            DataHelpers.ConnectionHolder3.Command = New OleDbCommand(StringTable.GetString13089 + CStr(DataHelpers.CurrentYear) + StringTable.GetString9280 + CStr(DataHelpers.CurrentCompany) + StringTable.GetString12998 + CStr(Mode) + StringTable.QuerySuffix, DataHelpers.ConnectionHolder3.Connection)
            Try
            DataHelpers.ConnectionHolder3.Reader = DataHelpers.ConnectionHolder3.Command.ExecuteReader
            Do While DataHelpers.ConnectionHolder3.Reader.Read
                Dim amount As Double
                Dim debit As Double
                Dim credit As Double
                ' Mode 1 rounds and writes five fields, while Modes 2, 3 and 7 write three. Any
                ' other Mode reads every record but writes nothing. With the default half-to-even
                ' rounding, 7.5 becomes 8 and 6.5 becomes 6.
                If Mode = 1 Then
                    amount = Math.Round(DataHelpers.ConnectionHolder3.Reader(StringTable.GetString13002))
                    debit = Math.Round(DataHelpers.ConnectionHolder3.Reader(StringTable.GetString13011))
                    credit = Math.Round(DataHelpers.ConnectionHolder3.Reader(StringTable.GetString13013))
                    Dim extraValue As Double = Math.Round(DataHelpers.ConnectionHolder3.Reader(StringTable.GetString13015))
                    Dim secondExtraValue As Double = Math.Round(DataHelpers.ConnectionHolder3.Reader(StringTable.GetString13016))
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13091 + CStr(amount) + StringTable.GetString13092 + CStr(debit) + StringTable.GetString13093 + CStr(credit) + StringTable.GetString13094 + CStr(extraValue) + StringTable.GetString13095 + CStr(secondExtraValue) + StringTable.GetString13096 & DataHelpers.ConnectionHolder3.Reader(StringTable.GetString3946), True, True, StringTable.QueryOption)
                ElseIf (Mode = 2 Or Mode = 3 Or Mode = 7) Then
                    amount = Math.Round(DataHelpers.ConnectionHolder3.Reader(StringTable.GetString13002))
                    debit = Math.Round(DataHelpers.ConnectionHolder3.Reader(StringTable.GetString13011))
                    credit = Math.Round(DataHelpers.ConnectionHolder3.Reader(StringTable.GetString13013))
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder3.Connection, StringTable.GetString13091 + CStr(amount) + StringTable.GetString13092 + CStr(debit) + StringTable.GetString13093 + CStr(credit) + StringTable.GetString13096 & DataHelpers.ConnectionHolder3.Reader(StringTable.GetString3946), True, True, StringTable.QueryOption)
                End If
            Loop
            DataHelpers.ConnectionHolder3.Command.Dispose()
            DataHelpers.ConnectionHolder3.Reader.Close()
            ' ItemsGrid is reloaded only when the whole loop succeeds.
            LoadRows()
            Catch ex As Exception
                MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
                If DataHelpers.ConnectionHolder3.Reader IsNot Nothing Then DataHelpers.ConnectionHolder3.Reader.Close()
                If DataHelpers.ConnectionHolder3.Command IsNot Nothing Then DataHelpers.ConnectionHolder3.Command.Dispose()
            End Try
        End If
        ' Runs whether or not the user confirmed, so the label is always reset and hidden when the
        ' handler ends.
        ImportStatusLabel.Text = StringTable.GetString4535
        ImportStatusLabel.Refresh()
        ImportStatusLabel.Visible = False
    End Sub

    ''' <summary>
    ''' Returns a year as text for dateText, using the month and year from DateHelper. A date in
    ''' months 1 to 3 of DataHelpers.CurrentYear counts as the year before. For example, with
    ''' CurrentYear Y, month 2 of Y gives Y-1, month 4 of Y gives Y, and month 2 of any other year
    ''' gives that year. Both parsers are always called because And does not short-circuit.
    ''' </summary>
    Public Function AdjustLevel(ByVal dateText As String) As String
        If DateHelper.ParseMonth(dateText) <= 3 And DateHelper.ParseYear(dateText) = DataHelpers.CurrentYear Then
            Return DateHelper.ParseYear(dateText) - 1
        Else
            Return DateHelper.ParseYear(dateText)
        End If
    End Function

End Class
End Namespace
