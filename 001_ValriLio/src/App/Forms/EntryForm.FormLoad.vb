' Runs one record-entry window that switches between a record grid, an entry panel, a filter
' panel, a list panel and a header/footer panel. On load it applies an optional number format,
' points the panels at a database file, picks and orders the visible columns of the records grid,
' fills the grids, and then either calls OnAddClick or focuses the grid. Key presses are routed by
' which panel is visible. FillGridRow appends or refreshes one grid row from a database row.
' Closing hands focus back to whichever main-window form is still open. IsInitialized,
' OpenedFromSearch, CurrentRecordId and blnIsToolbox carry state between these steps.
Imports System.Data.OleDb
Imports Microsoft.VisualBasic.CompilerServices

Namespace App.Forms
Partial Public Class EntryForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents PsrNoColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ULed1Button As System.Windows.Forms.Button
    Friend WithEvents FxDedLabel As System.Windows.Forms.Label
    Friend WithEvents FxDedComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents RefBalButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ReverseCp2nyButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents DirectCp2nyButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Rem1Column As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label12Label As System.Windows.Forms.Label
    Friend WithEvents RemarkTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox

    ''' <summary>
    ''' Checked only on close in child mode, where it is cleared along with IsInitialized before the
    ''' menu panel is shown again.
    ''' </summary>
    Public blnAddRecord As Boolean
    ''' <summary>
    ''' Base query text set in HandleLoad; FillGridRow appends a fixed clause and the row's id to it
    ''' to fetch one record.
    ''' </summary>
    Dim _qry As String
    ''' <summary>
    ''' Id written into a newly appended grid row by FillGridRow; HandleCancel resets it to 0.
    ''' </summary>
    Dim CurrentRecordId As Integer
    ''' <summary>
    ''' False makes FillGridRow append a new row, True makes it refresh the row of the current cell;
    ''' HandleCancel resets it to False.
    ''' </summary>
    Dim blnIsToolbox As Boolean

    ''' <summary>
    ''' A visible search form takes priority and is simply re-enabled. Outside child mode, a form
    ''' opened from search re-enables and refreshes the list form. Otherwise the menu is shown only
    ''' when none of the report, import, settings or backup forms is visible. In child mode nothing
    ''' happens unless blnAddRecord is set.
    ''' </summary>
    Private Sub HandleFormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If App.Forms2.MainForm.SearchForm.Visible Then
            App.Forms2.MainForm.SearchForm.Enabled = True
        Else
            If Not DataHelpers.ChildMode Then
                If OpenedFromSearch Then
                    App.Forms2.MainForm.ListForm.Enabled = True
                    App.Forms2.MainForm.ListForm.RefreshList()
                    ' Cleared so the next opening of this form is not treated as coming from
                    ' search.
                    OpenedFromSearch = False
                ElseIf Not App.Forms2.MainForm.ReportForm.Visible And Not App.Forms2.MainForm.ImportForm.Visible And Not App.Forms2.MainForm.SettingsForm.Visible And Not App.Forms2.MainForm.BackupForm.Visible Then
                    App.Forms2.MainForm.frmMDIMain.MenuPanel.Visible = True
                    If Not DataHelpers.ChildMode Then
                        App.Forms2.MainForm.frmMDIMain.MenuDropDown.ShowDropDown()
                        App.Forms2.MainForm.frmMDIMain.MenuSearch.Select()
                    End If
                End If
            ElseIf blnAddRecord Then
                blnAddRecord = False
                If IsInitialized Then IsInitialized = False
                App.Forms2.MainForm.frmMDIMain.MenuPanel.Visible = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Checks run in a fixed priority: F2 and F3 go to the filter panel when it is visible, then
    ''' the list panel gets its own keys, and only then do the grid, entry and header panels share
    ''' the remaining keys. VB's And evaluates every operand, so each control property in a
    ''' condition is read every time.
    ''' </summary>
    Private Sub HandleKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F2 And Me.FilterPanel.Visible = True Then
            OpenDetailForm(sender, e)
        ElseIf e.KeyCode = Keys.F3 And Me.FilterPanel.Visible = True Then
            OpenSelectedDetail(sender, e)
        ElseIf Me.ListPanel.Visible = True Then
            If e.KeyCode = Keys.F10 Then
                CopyCheckedRows(sender, e)
            ElseIf e.KeyCode = Keys.F9 Then
                CancelButton.PerformClick()
            ElseIf e.KeyCode = Keys.Escape Then
                e.Handled = True
                HandleBackOrClose(sender, e)
            End If
        Else
            If e.KeyCode = Keys.F2 Then
                ' A visible header with a disabled footer selects the header's own actions;
                ' otherwise the grid action runs only if the named button is enabled.
                If Me.HeaderPanel.Visible = True And Me.FooterPanel.Enabled = False Then
                    BeginAdd(sender, e)
                ElseIf Me.DeleteButton.Enabled = True Then
                    OnAddClick(sender, e)
                End If
            ElseIf e.KeyCode = Keys.F3 Then
                If Me.HeaderPanel.Visible = True And Me.FooterPanel.Enabled = False Then
                    CancelEdit(sender, e)
                Else
                    ' Edit and delete on the grid need at least one row, so an empty grid ignores
                    ' F3 and F4.
                    If Me.EntryGrid.Rows.Count > 0 And Me.RefreshButton.Enabled = True Then
                        OnEditClick(sender, e)
                    End If
                End If
            ElseIf e.KeyCode = Keys.F4 Then
                If Me.HeaderPanel.Visible = True And Me.FooterPanel.Enabled = False Then
                    DeleteSelectedRow(sender, e)
                Else
                    If Me.EntryGrid.Rows.Count > 0 And Me.ExportButton.Enabled = True Then
                        DeleteRecordClick(sender, e)
                    End If
                End If
            ElseIf e.KeyCode = Keys.F8 Then
                If GridPanel.Enabled = True Then
                    AddButton.PerformClick()
                End If
            ElseIf e.KeyCode = Keys.F9 Then
                If GridPanel.Enabled = True Then
                    EditButton.PerformClick()
                End If
            ElseIf e.KeyCode = Keys.F10 Then
                If Me.HeaderPanel.Visible = True And Me.FooterPanel.Enabled = True Then
                    SaveRecord(sender, e)
                ElseIf Me.EntryPanel.Visible = True Then
                    Me.OnSaveClick(sender, e)
                ElseIf GridPanel.Enabled = True Then
                    HandleBackOrClose(sender, e)
                End If
            ElseIf e.KeyCode = Keys.Escape Or (e.Alt And e.KeyCode = Keys.F4) Then
                e.Handled = True
                If Me.FilterPanel.Visible = True Then
                    RestoreFocus(sender, e)
                ElseIf Me.HeaderPanel.Visible = True Then
                    If Me.FooterPanel.Enabled = True Then
                        ReturnToGrid(sender, e)
                    Else
                        ShowTotal(sender, e)
                    End If
                ElseIf Me.EntryPanel.Visible = True Then
                    HandleCancel(sender, e)
                ElseIf GridPanel.Enabled = True Then
                    HandleBackOrClose(sender, e)
                End If
            ElseIf e.Control And e.KeyCode = Keys.R And Me.EntryPanel.Visible = True And TotalBox.Enabled = True Then
                TotalBox.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The first block applies a number format to one column of each of two grids when a stored
    ''' setting matches; any failure is ignored and the designer format stays.
    ''' </summary>
    Private Sub HandleLoad(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If DataEntry.ImportModule.RecordValues(CInt(DataEntry.ImportModule.AmountFormatIndex)) = Localization.StringTable.GetString1018() Then
                Me.EntryGrid.Columns(Localization.StringTable.CachedString733()).DefaultCellStyle.Format = Localization.StringTable.GetString1019()
                Me.DetailGrid.Columns(Localization.StringTable.CachedString28008()).DefaultCellStyle.Format = Localization.StringTable.GetString1019()
            End If
        Catch
        End Try
        Try
            ' The form stays hidden while it is arranged and filled, and is shown again at
            ' MyBase.Show.
            Me.Hide()
            DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)
            App.Forms2.MainForm.frmMDIMain.rtbDetails.Text = Me.TitleLabel.Text
            _qry = Localization.StringTable.CachedString28009()
            Me.GridPanel.DbSourceFile = DataHelpers.CurrentPath & Localization.StringTable.GetString1020()
            Me.GridPanel.DbPassword = StatusFiles.TitleText
            ' For a form not yet initialized this resets to the grid view: id 0, grid enabled,
            ' entry panel hidden. If the filter panel is visible, HandleCancel restores focus
            ' instead.
            If IsInitialized = False Then Me.HandleCancel(sender, e)
            ScreenScaler.ScaleGridColumns(Me.EntryGrid, -1)
            ScreenScaler.ScaleGridColumns(Me.DetailGrid, -1)
            ScreenScaler.ScaleGridColumns(Me.ItemsGrid, -1)
            ListPanel.DbSourceFile = DataHelpers.CurrentPath & Localization.StringTable.GetString1020()
            Me.TypeCombo.SelectedIndex = 0
            FilterPanel.DbSourceFile = DataHelpers.CurrentPath & Localization.StringTable.GetString1020()
            Try
                ' Every visible column is hidden first and then shown again only if a
                ' SecondaryRows entry has True at index 2 and its index 0 equals the upper-cased
                ' DataPropertyName; index 1 becomes its display index. For example, a column bound
                ' to "qty" reappears at position 3 only for an entry ("QTY", 3, True). Columns
                ' hidden at design time stay hidden. An exception stops the loop and leaves
                ' already-processed columns hidden.
                If DataEntry.ImportModule.RecordValues(CInt(DataEntry.ImportModule.BillColumnsIndex)) = Localization.StringTable.GetString1018() Then
                    Dim i As Integer
                    For i = 0 To Me.RecordsGrid.ColumnCount - 1
                        If Me.RecordsGrid.Columns(i).Visible = True Then
                            Me.RecordsGrid.Columns(i).Visible = False
                            Dim j As Integer
                            For j = 0 To DataEntry.ImportModule.SecondaryRows.Count - 1
                                If DataEntry.ImportModule.SecondaryRows(j)(2) = True Then
                                    If DataEntry.ImportModule.SecondaryRows(j)(0) = UCase(Me.RecordsGrid.Columns(i).DataPropertyName) Then
                                        Me.RecordsGrid.Columns(i).DisplayIndex = DataEntry.ImportModule.SecondaryRows(j)(1)
                                        Me.RecordsGrid.Columns(i).Visible = True
                                        Exit For
                                    End If
                                End If
                            Next
                        End If
                    Next
                End If
            Catch
            End Try
            ' Scaling runs after the visibility pass, so it sees the final set of visible columns.
            ScreenScaler.ScaleGridColumns(Me.RecordsGrid, -1)
            DataHelpers.FillGrid(DataHelpers.Db.connectionString, Localization.StringTable.GetString1026(), Me.RecordsGrid)
            ' Grid rows are loaded only on the path that stays in the grid view.
            If IsInitialized = False Then
                Call LoadGridRows()
                Call mySWTOOL.melraRel.ToolModule.SetQryFld4Grid(Me.EntryGrid)
            End If
            MyBase.Show()
#Region "Opening Form based on Parameters"
            ' An initialized form, or one opened from search, goes straight to OnAddClick once
            ' visible; otherwise the grid gets focus.
            If IsInitialized = True Then
                Call OnAddClick(sender, e)
            Else
                If OpenedFromSearch = True Then
                    Call OnAddClick(sender, e)
                Else
                    Me.EntryGrid.Focus()
                End If
            End If
#End Region
        Catch ex As Exception
            ' The message comes from the VB Err object rather than from ex.
            MsgBox(Err.Description, MsgBoxStyle.Information, Err.Source)
        End Try
    End Sub

    ''' <summary>
    ''' With the filter panel open only focus is restored. An initialized form closes outright.
    ''' Otherwise the grid view and add/refresh state are reset.
    ''' </summary>
    Private Sub HandleCancel(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.FilterPanel.Visible = True Then
            RestoreFocus(sender, e)
        Else
            If IsInitialized = True Then
                Me.Close()
            Else
                CurrentRecordId = 0
                Me.GridPanel.Enabled = True
                Me.EntryPanel.Visible = False
                blnIsToolbox = False
                Me.EntryGrid.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Has two modes. When the caller passes a reader, its current row is written to the row at
    ''' rowIndex, and the caller keeps the reader and does the cleanup. Without a reader, the method
    ''' picks the target row itself, queries that row's id and reads the first result.
    ''' </summary>
    Private Sub FillGridRow(Optional ByVal rowIndex As Integer = 0, Optional ByVal reader As OleDbDataReader = Nothing)
        Dim cmd As OleDbCommand = Nothing
        ' Read once at entry, so the id written into an appended row is the value CurrentRecordId
        ' had when the call began.
        Dim recordId As Integer = CurrentRecordId
        Try
            If IsNothing(reader) Then
                If blnIsToolbox = False Then
                    Me.EntryGrid.Rows.Add(1)
                    rowIndex = Me.EntryGrid.RowCount - 1
                    Me.EntryGrid(TextColumn12.Name, rowIndex).Value = recordId
                Else
                    rowIndex = Me.EntryGrid.CurrentCell.RowIndex
                End If
                ' The id comes from the grid cell, so in refresh mode it is the existing row's id,
                ' not CurrentRecordId.
                cmd = New OleDbCommand(_qry & Localization.StringTable.LazyString2126() & Me.EntryGrid(TextColumn12.Name, rowIndex).Value, DataHelpers.Db.connectionString)
                reader = cmd.ExecuteReader()
                reader.Read()
            End If
            ' With no matching record the row keeps only what was already in it; an appended row
            ' then holds just its id.
            If reader.HasRows Then
                Me.EntryGrid.Rows(rowIndex).Cells(TextColumn12.Name).Value = reader(Localization.StringTable.IdFieldName())
                Me.EntryGrid.Rows(rowIndex).Cells(TextColumn18.Name).Value = reader(Localization.StringTable.CachedString648())
                Me.EntryGrid.Rows(rowIndex).Cells(TextColumn20.Name).Value = reader(Localization.StringTable.CachedText1241())
                Me.EntryGrid.Rows(rowIndex).Cells(TextColumn19.Name).Value = reader(Localization.StringTable.GetString13484())
                Me.EntryGrid.Rows(rowIndex).Cells(TextColumn21.Name).Value = reader(Localization.StringTable.CachedString14992())
                ' The same date field fills two columns, one formatted for display and one with
                ' the raw value.
                Me.EntryGrid.Rows(rowIndex).Cells(TextColumn1.Name).Value = StartDate.SetDateInShowFormat(CStr(reader(Localization.StringTable.CachedString723())), True)
                Me.EntryGrid.Rows(rowIndex).Cells(TextColumn2.Name).Value = reader(Localization.StringTable.CachedString723())
                Me.EntryGrid.Rows(rowIndex).Cells(TextColumn3.Name).Value = reader(Localization.StringTable.ResourceString14328())
                Me.EntryGrid.Rows(rowIndex).Cells(TextColumn4.Name).Value = reader(Localization.StringTable.CachedString14993())
                Me.EntryGrid.Rows(rowIndex).Cells(TextColumn6.Name).Value = reader(Localization.StringTable.StringAt6439())
                ' Passes the field value to a shared Math method through late binding; the method
                ' name comes from the string table.
                Me.EntryGrid.Rows(rowIndex).Cells(TextColumn5.Name).Value = NewLateBinding.LateGet(Nothing, GetType(Math), Localization.StringTable.CachedText1280(), New Object() {reader(Localization.StringTable.CachedString732())}, Nothing, Nothing, Nothing)
                Me.EntryGrid.Rows(rowIndex).Cells(TextColumn9.Name).Value = reader(Localization.StringTable.CachedString767())
                Me.EntryGrid.Rows(rowIndex).Cells(TextColumn7.Name).Value = reader(Localization.StringTable.ResourceString14240())
                ' A value of 1 colours one cell with the status label's background. Nothing here
                ' resets that colour when the value differs.
                If reader(Localization.StringTable.ResourceString14240()) = 1 Then
                    Me.EntryGrid.Rows(rowIndex).Cells(TextColumn3.Name).Style.BackColor = StatusLabel.BackColor
                End If
                ' The optional fields each sit in their own Try, so a missing field leaves those
                ' cells unchanged instead of aborting the row.
                Try
                    Me.EntryGrid.Rows(rowIndex).Cells(TextColumn8.Name).Value = reader(Localization.StringTable.CachedString14998())
                Catch
                End Try
                Try
                    Me.EntryGrid.Rows(rowIndex).Cells(TextColumn10.Name).Value = reader(Localization.StringTable.CachedString14994())
                    Me.EntryGrid.Rows(rowIndex).Cells(TextColumn11.Name).Value = reader(Localization.StringTable.CachedString14995())
                Catch
                End Try
                Try
                    ' Val reads a leading number from the text, and non-numeric text gives 0. Only
                    ' a positive result colours the whole row with the footer label's background.
                    Me.EntryGrid.Rows(rowIndex).Cells(TextColumn22.Name).Value = Val(reader(Localization.StringTable.StringAt20011()).ToString())
                    If Val(reader(Localization.StringTable.StringAt20011()).ToString()) > 0 Then Me.EntryGrid.Rows(rowIndex).DefaultCellStyle.BackColor = FooterLabel.BackColor
                Catch
                End Try
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, ex.Source)
        End Try
        ' Cleanup and the control-state refresh happen only when this method created the command.
        ' A caller-supplied reader is left open, and cleanup still runs after a caught exception.
        If Not IsNothing(cmd) Then
            DataHelpers.DB_Close(cmd, reader, Nothing)
            UpdateControlStates()
        End If
    End Sub

End Class
End Namespace
