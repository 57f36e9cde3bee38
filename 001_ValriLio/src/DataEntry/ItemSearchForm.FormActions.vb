' Runs a record-maintenance form built around the grid dgCOL1. On load it works out _canEdit for
' the year chosen on MainForm and fills the grid through the shared DbSession command and reader.
' On close it refreshes MainForm's year combos and returns to it. New records are entered in
' pnlAddNew, where OnSaveClicked checks the input, inserts a row when blnEditing is False, then
' writes the text fields and checkbox flags as separate statements keyed on _currentId and reloads
' the grid. LoadPermissions fills the same controls from the record identified by _currentId. Edit
' and delete either act at once or first open PnlUpdate, depending on whether one cell of the
' current row is blank.
Imports System.Data.OleDb
Imports App.Forms
Imports App.Forms.DataHelpers
Imports Localization

Namespace DataEntry
Partial Public Class ItemSearchForm
    Inherits Form

    ''' <summary>
    ''' False means the entry panel holds a new record, so OnSaveClicked must insert a row and
    ''' obtain a fresh _currentId before its updates. OnNewClicked sets it to False.
    ''' </summary>
    Dim blnEditing As Boolean
    ''' <summary>
    ''' Grid row count captured just before adding a record, so RefreshRowState can tell whether a
    ''' row appeared after the reload and select it.
    ''' </summary>
    Dim intOldRowCount As Integer

    ''' <summary>
    ''' Runs on every close of this form, whatever triggered it. It reloads MainForm's two year
    ''' combos so they reflect any changes made here, then closes MenuForm and hands focus back to
    ''' MainForm.
    ''' </summary>
    Private Sub ReturnToMainForm(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        GetCombo(DbSession.goConn, StringTable.LazyString25868(), MainForm.CmbYear, False)
        GetCombo(DbSession.goConn, StringTable.LazyString25869(), MainForm.CmbyearGroup, False)
        MenuForm.Close()
        MainForm.Show()
        MainForm.CmbyearGroup.Focus()
    End Sub

    ''' <summary>
    ''' The order matters: _canEdit must be known before LoadGrid, because it picks the query. The
    ''' columns are scaled before the grid is filled. Any failure is shown in a message box and the
    ''' form stays open with whatever loaded.
    ''' </summary>
    Private Sub OnFormLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ScreenScaler.ScaleForm(Me, True)
            Left = 0
            Top = 0
            ' Val turns a non-numeric year text into 0, so the query still runs. Only a result of
            ' exactly 1 enables editing, and any other value, including 0, disables it.
            _canEdit = IIf(GetNumeric(DbSession.goConn, StringTable.LazyString25870() & Val(MainForm.CmbYear.Text), True) = 1, True, False)
            LoadGridData()
            ScreenScaler.ScaleGridColumns(dgCOL1, -1)
            LoadGrid()
            dgCOL1.Focus()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information, Err.Source)
        End Try
    End Sub

    ''' <summary>
    ''' Routes shortcuts by which panel is showing, with PnlUpdate checked before pnlAddNew. Setting
    ''' e.Handled stops the key from being processed further.
    ''' </summary>
    Private Sub OnKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' F6 only cancels while the add panel is open and does nothing otherwise.
        If e.KeyCode = Keys.F6 Then
            If pnlAddNew.Visible = True Then CancelEditMode(sender, e)
        ElseIf (e.KeyCode = Keys.F10 Or (e.Alt And e.KeyCode = Keys.F4)) Then
            e.Handled = True
            If PnlUpdate.Visible = True Then
                OnSaveClick(sender, e)
            Else
                If pnlAddNew.Visible = True Then OnSaveClicked(sender, e) Else OnCancelClicked(sender, e)
            End If
        ElseIf e.KeyCode = Keys.Escape Then
            e.Handled = True
            If PnlUpdate.Visible = True Then
                CancelEditing(sender, e)
            Else
                If pnlAddNew.Visible = True Then CancelEditMode(sender, e) Else OnCancelClicked(sender, e)
            End If
        End If

    End Sub

    Private Sub OnCancelClicked(ByVal sender As Object, ByVal e As System.EventArgs)
        Close()
    End Sub

    ''' <summary>
    ''' Switches the form into add mode by hiding the list, showing the entry panels and clearing
    ''' their controls.
    ''' </summary>
    Private Sub OnNewClicked(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Saved before anything is added, so that after OnSaveClicked reloads the grid,
            ' RefreshRowState can select the new row. For example, with 5 rows before the save and
            ' 6 after, it selects row index 5.
            intOldRowCount = dgCOL1.RowCount
            _nameColumnIndex = dgCOL1.Columns(StringTable.LazyString25871()).Index
            pnlEntryButtons.Visible = True
            pnlAddNew.Visible = True
            pnllist.Visible = False
            ' Marks the entry as new, so saving will insert rather than only update.
            blnEditing = False
            SetEditingEnabled(False)
            ClearTextbox(Me, pnlAddNew)
            CmbGroup.Focus()

        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Copies one stored record into the entry controls, keyed on _currentId. Nothing happens when
    ''' _currentId is 0 or less, and nothing is filled when the query returns no row.
    ''' </summary>
    Private Sub LoadPermissions()
        Dim DBCmd As System.Data.OleDb.OleDbCommand = Nothing
        Dim oRs As System.Data.OleDb.OleDbDataReader = Nothing
        Try
            dgCOL1.Focus()
            If _currentId > 0 Then
                DBCmd = New OleDbCommand(StringTable.LazyString25872() & _currentId, DbSession.goConn)
                oRs = DBCmd.ExecuteReader
                ' The result of Read is not checked. HasRows decides whether the fields are read,
                ' so the reader is expected to hold at most the one matching row.
                oRs.Read()
                If oRs.HasRows Then
                    CType(txtPermNo, TextBox).Text = oRs(StringTable.LazyString25873()).ToString
                    CType(txtName, TextBox).Text = oRs(StringTable.GetCachedText12789()).ToString
                    ' The stored group is 1-based while the combo index is 0-based. A stored 3
                    ' selects item index 2, mirroring the +1 applied in OnSaveClicked.
                    CmbGroup.SelectedIndex = Val(oRs(StringTable.LazyString25874()).ToString) - 1
                    PermCheckBox05.Checked = IsNonDefault(oRs(StringTable.LazyString25875()).ToString)
                    PermCheckBox03.Checked = IsNonDefault(oRs(StringTable.LazyString25876()).ToString)
                    PermCheckBox04.Checked = IsNonDefault(oRs(StringTable.LazyString25877()).ToString)
                    PermCheckBox07.Checked = IsNonDefault(oRs(StringTable.LazyString25878()).ToString)
                    PermCheckBox08.Checked = IsNonDefault(oRs(StringTable.LazyString25879()).ToString)
                    PermCheckBox09.Checked = IsNonDefault(oRs(StringTable.LazyString25880()).ToString)
                    PermCheckBox14.Checked = IsNonDefault(oRs(StringTable.LazyString25881()).ToString)
                    PermCheckBox12.Checked = IsNonDefault(oRs(StringTable.LazyString25882()).ToString)
                    PermCheckBox10.Checked = IsNonDefault(oRs(StringTable.LazyString25883()).ToString)
                    PermCheckBox11.Checked = IsNonDefault(oRs(StringTable.LazyString25884()).ToString)
                    OptionCheckBox02.Checked = IsNonDefault(oRs(StringTable.LazyString25885()).ToString)
                    OptionCheckBox05.Checked = IsNonDefault(oRs(StringTable.LazyString25886()).ToString)
                    OptionCheckBox03.Checked = IsNonDefault(oRs(StringTable.LazyString25887()).ToString)
                    OptionCheckBox04.Checked = IsNonDefault(oRs(StringTable.LazyString25888()).ToString)
                    PermCheckBox15.Checked = IsNonDefault(oRs(StringTable.LazyString25889()).ToString)
                    PermCheckBox18.Checked = IsNonDefault(oRs(StringTable.LazyString25890()).ToString)
                    PermCheckBox16.Checked = IsNonDefault(oRs(StringTable.LazyString25891()).ToString)
                    PermCheckBox17.Checked = IsNonDefault(oRs(StringTable.LazyString25892()).ToString)
                    PermCheckBox13.Checked = IsNonDefault(oRs(StringTable.LazyString25893()).ToString)
                    PermCheckBox02.Checked = IsNonDefault(oRs(StringTable.LazyString25894()).ToString)
                    PermCheckBox01.Checked = IsNonDefault(oRs(StringTable.LazyString25895()).ToString)
                    PermCheckBox06.Checked = IsNonDefault(oRs(StringTable.LazyString25896()).ToString)
                    OptionCheckBox06.Checked = IsNonDefault(oRs(StringTable.LazyString25897()).ToString)
                    OptionCheckBox09.Checked = IsNonDefault(oRs(StringTable.LazyString25898()).ToString)
                    OptionCheckBox08.Checked = IsNonDefault(oRs(StringTable.LazyString25899()).ToString)
                    OptionCheckBox07.Checked = IsNonDefault(oRs(StringTable.LazyString25900()).ToString)
                    OptionCheckBox10.Checked = IsNonDefault(oRs(StringTable.LazyString25901()).ToString)
                    OptionCheckBox13.Checked = IsNonDefault(oRs(StringTable.LazyString25902()).ToString)
                    OptionCheckBox12.Checked = IsNonDefault(oRs(StringTable.LazyString25903()).ToString)
                    OptionCheckBox11.Checked = IsNonDefault(oRs(StringTable.LazyString25904()).ToString)
                    OptionCheckBox15.Checked = IsNonDefault(oRs(StringTable.LazyString25905()).ToString)
                    OptionCheckBox14.Checked = IsNonDefault(oRs(StringTable.LazyString25906()).ToString)
                    OptionCheckBox17.Checked = IsNonDefault(oRs(StringTable.LazyString25907()).ToString)
                    OptionCheckBox16.Checked = IsNonDefault(oRs(StringTable.LazyString25908()).ToString)
                    OptionCheckBox20.Checked = IsNonDefault(oRs(StringTable.LazyString25909()).ToString)
                    OptionCheckBox33.Checked = IsNonDefault(oRs(StringTable.LazyString25910()).ToString)
                    OptionCheckBox29.Checked = IsNonDefault(oRs(StringTable.LazyString25911()).ToString)
                    OptionCheckBox30.Checked = IsNonDefault(oRs(StringTable.LazyString25912()).ToString)
                    OptionCheckBox32.Checked = IsNonDefault(oRs(StringTable.LazyString25913()).ToString)
                    OptionCheckBox31.Checked = IsNonDefault(oRs(StringTable.LazyString25914()).ToString)
                    OptionCheckBox35.Checked = IsNonDefault(oRs(StringTable.LazyString25915()).ToString)
                    OptionCheckBox38.Checked = IsNonDefault(oRs(StringTable.LazyString25916()).ToString)
                    OptionCheckBox36.Checked = IsNonDefault(oRs(StringTable.LazyString25917()).ToString)
                    OptionCheckBox37.Checked = IsNonDefault(oRs(StringTable.LazyString25918()).ToString)
                    OptionCheckBox40.Checked = IsNonDefault(oRs(StringTable.LazyString25919()).ToString)
                    OptionCheckBox43.Checked = IsNonDefault(oRs(StringTable.LazyString25920()).ToString)
                    OptionCheckBox41.Checked = IsNonDefault(oRs(StringTable.LazyString25921()).ToString)
                    OptionCheckBox42.Checked = IsNonDefault(oRs(StringTable.LazyString25922()).ToString)
                    ChkViewPurc.Checked = IsNonDefault(oRs(StringTable.LazyString25923()).ToString)
                    ChkAddPurc.Checked = IsNonDefault(oRs(StringTable.LazyString25924()).ToString)
                    ChkRemPurc.Checked = IsNonDefault(oRs(StringTable.LazyString25925()).ToString)
                    ChkModPurc.Checked = IsNonDefault(oRs(StringTable.LazyString25926()).ToString)
                    ChkAddInv.Checked = IsNonDefault(oRs(StringTable.LazyString25927()).ToString)
                    ChkRemInv.Checked = IsNonDefault(oRs(StringTable.LazyString25928()).ToString)
                    ChkModInv.Checked = IsNonDefault(oRs(StringTable.LazyString25929()).ToString)
                    ' Any error reading this last column is swallowed, leaving ChkdashOpt as it
                    ' was, while a failure on the earlier columns aborts the whole fill.
                    Try
                        ChkdashOpt.Checked = IsNonDefault(oRs(StringTable.LazyString25930()).ToString)
                    Catch
                    End Try

                End If
            End If

        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Nothing)

        Finally
            ' Runs on success and failure alike, so the command and reader are released even when
            ' the query throws.
            CloseDBConnection(DBCmd, oRs, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Puts the form into a pending mode that needs the update panel. Edit passes 1 and delete
    ''' passes 2; the mode is kept in _activeMode. The list is disabled until that panel is
    ''' dismissed.
    ''' </summary>
    Private Sub ShowPanel(intType As Integer)
        _activeMode = intType
        pnllist.Enabled = False
        PnlUpdate.Visible = True
        PnlUpdate.BringToFront()
        CType(txtUpdateCode, Control).Focus()

    End Sub
    ''' <summary>
    ''' If the current row's cell in this column is blank, editing starts straight away. Otherwise
    ''' the user goes through PnlUpdate first. With no current row the click does nothing.
    ''' </summary>
    Private Sub OnEditClicked(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not IsNothing(dgCOL1.CurrentRow) Then
            If dgCOL1.CurrentRow.Cells(StringTable.LazyString25931()).Value.ToString.Trim = StringTable.BlankText() Then
                BeginEdit()
            Else
                ShowPanel(1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the same blank-cell test as OnEditClicked: a blank cell deletes at once, while any
    ''' other value routes through PnlUpdate in mode 2.
    ''' </summary>
    Private Sub OnDeleteClicked(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not IsNothing(dgCOL1.CurrentRow) Then
            If dgCOL1.CurrentRow.Cells(StringTable.LazyString25931()).Value.ToString.Trim = StringTable.BlankText() Then
                DeleteCurrentRecord()
            Else
                ShowPanel(2)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Syncs the buttons and _currentId with the grid after each load. With no rows, the update,
    ''' delete, save and search controls are turned off.
    ''' </summary>
    Private Sub RefreshRowState()

        If dgCOL1.Rows.Count > 0 Then
            SetEditingEnabled(True)
            ' The record id is read from the grid's last column, so that column must stay last for
            ' _currentId to be right.
            _currentId = dgCOL1.CurrentRow.Cells(dgCOL1.ColumnCount - 1).Value
            ' Runs only when the reload added rows beyond the count saved in OnNewClicked. Row
            ' index intOldRowCount is then the first new one. With the field still at 0, the first
            ' row gets selected.
            If intOldRowCount < dgCOL1.RowCount Then dgCOL1.Item(_nameColumnIndex, intOldRowCount).Selected = True

        Else
            CmdUpdate.Enabled = False
            CmdDelete.Enabled = False
            CmdSave.Visible = False
            CType(txtSearch, Control).Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the grid from the database through the shared DbSession.goCmd and goRs.
    ''' RefreshRowState then updates the buttons and selection.
    ''' </summary>
    Private Sub LoadGrid()
        Try
            Dim intRow As Integer = 0
            ' Editing users get the first query, which has no year filter. Everyone else gets rows
            ' restricted to the year in MainForm.CmbYear.
            If _canEdit = True Then
                DbSession.goCmd = New OleDbCommand(StringTable.LazyString25932(), DbSession.goConn)
            Else
                DbSession.goCmd = New OleDbCommand(StringTable.LazyString25933() & Val(MainForm.CmbYear.Text), DbSession.goConn)
            End If
            DbSession.goRs = DbSession.goCmd.ExecuteReader
            dgCOL1.Rows.Clear()
            Do While DbSession.goRs.Read
                dgCOL1.Rows.Add(1)
                dgCOL1.Rows(intRow).Cells(StringTable.LazyString25934()).Value = Val(DbSession.goRs(StringTable.LazyString25874()).ToString)
                ' Shows the group's combo text by using the stored 1-based number as an index. A
                ' number of 2 shows CmbGroup item 1. A value outside 1 to the item count throws,
                ' ending the load with the rows added so far.
                dgCOL1.Rows(intRow).Cells(StringTable.LazyString25871()).Value = CmbGroup.Items(dgCOL1.Rows(intRow).Cells(StringTable.LazyString25934()).Value - 1)
                dgCOL1.Rows(intRow).Cells(StringTable.LazyString25935()).Value = DbSession.goRs(StringTable.LazyString25873()).ToString
                dgCOL1.Rows(intRow).Cells(StringTable.LazyString25931()).Value = DbSession.goRs(StringTable.GetCachedText12789()).ToString
                dgCOL1.Rows(intRow).Cells(StringTable.GetCachedString2968()).Value = DbSession.goRs(StringTable.GetString10337())
                intRow = intRow + 1
            Loop
            RefreshRowState()
            dgCOL1.Focus()
            ' The connection objects are closed on both paths because the Try has no Finally
            ' block.
            CloseDBConnection(DbSession.goCmd, DbSession.goRs, Nothing)
        Catch ex As Exception
            CloseDBConnection(DbSession.goCmd, DbSession.goRs, Nothing)
            MsgBox(Err.Description, MsgBoxStyle.Critical, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Checks the group and the txtPermNo field first, focusing the first empty one. It then writes
    ''' the record in several separate statements, all keyed on _currentId.
    ''' </summary>
    Private Sub OnSaveClicked(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If CmbGroup.SelectedIndex = -1 Then
                MsgBox(StringTable.LazyString25936(), MsgBoxStyle.Information, StringTable.LazyString25937())
                CmbGroup.Focus()
            ElseIf CType(txtPermNo, TextBox).Text.Trim = StringTable.BlankText() Then
                MsgBox(StringTable.LazyString25938(), MsgBoxStyle.Information, StringTable.LazyString25937())
                CType(txtPermNo, Control).Focus()
            Else
                ' For a new record, AutoIncrement supplies the id and an insert creates the row.
                ' The updates that follow depend on this, because they all filter on that id.
                If blnEditing = False Then
                    _currentId = AutoIncrement(DbSession.goConn, StringTable.ResourceString14299(), -1)
                    ExecSql(DbSession.goConn, StringTable.LazyString25939() & _currentId & StringTable.InsertSuffix(), True, True, StringTable.BlankText())
                End If
                ' Single quotes in the typed text are doubled so they stay inside the SQL string
                ' literals. The group is stored 1-based as SelectedIndex + 1.
                ExecSql(DbSession.goConn, StringTable.LazyString25940() & CType(txtPermNo, TextBox).Text.Replace("'", "''") & StringTable.LazyString25941() & CmbGroup.SelectedIndex + 1 & StringTable.LazyString25942() & CType(txtName, TextBox).Text.Replace("'", "''") & StringTable.GetString3791() & _currentId, True, True, StringTable.BlankText())

                ' Each checkbox is turned into a column value by SelectLabel. The flags are split
                ' over this statement and the next, so both must run for the record to be
                ' complete.
                ExecSql(DbSession.goConn, StringTable.LazyString25943() & SelectLabel(PermCheckBox05.Checked) & StringTable.LazyString25944() & SelectLabel(PermCheckBox03.Checked) & StringTable.LazyString25945() & SelectLabel(PermCheckBox04.Checked) & StringTable.LazyString25946() & SelectLabel(PermCheckBox07.Checked) & StringTable.LazyString25947() & SelectLabel(PermCheckBox08.Checked) & StringTable.LazyString25948() & SelectLabel(PermCheckBox09.Checked) & StringTable.LazyString25949() & SelectLabel(PermCheckBox06.Checked) & StringTable.LazyString25950() & SelectLabel(PermCheckBox14.Checked) & StringTable.LazyString25951() & SelectLabel(PermCheckBox12.Checked) & StringTable.LazyString25952() & SelectLabel(PermCheckBox11.Checked) & StringTable.LazyString25953() & SelectLabel(PermCheckBox10.Checked) & StringTable.LazyString25954() & SelectLabel(PermCheckBox13.Checked) & StringTable.LazyString25955() & SelectLabel(PermCheckBox02.Checked) & StringTable.LazyString25956() & SelectLabel(PermCheckBox01.Checked) & StringTable.LazyString25957() & SelectLabel(OptionCheckBox02.Checked) & StringTable.LazyString25958() & SelectLabel(OptionCheckBox05.Checked) & StringTable.LazyString25959() & SelectLabel(OptionCheckBox04.Checked) & StringTable.LazyString25960() & SelectLabel(OptionCheckBox03.Checked) & StringTable.LazyString25961() & SelectLabel(PermCheckBox15.Checked) & StringTable.LazyString25962() & SelectLabel(PermCheckBox18.Checked) & StringTable.LazyString25963() & SelectLabel(PermCheckBox17.Checked) & StringTable.LazyString25964() & SelectLabel(PermCheckBox16.Checked) & StringTable.LazyString25965() & SelectLabel(OptionCheckBox06.Checked) & StringTable.LazyString25966() & SelectLabel(OptionCheckBox09.Checked) & StringTable.LazyString25967() & SelectLabel(OptionCheckBox08.Checked) & StringTable.LazyString25968() & SelectLabel(OptionCheckBox07.Checked) & StringTable.LazyString25969() & SelectLabel(OptionCheckBox10.Checked) & StringTable.LazyString25970() & SelectLabel(OptionCheckBox13.Checked) & StringTable.LazyString25971() & SelectLabel(OptionCheckBox12.Checked) & StringTable.LazyString25972() & SelectLabel(OptionCheckBox11.Checked) & StringTable.LazyString25973() & SelectLabel(OptionCheckBox15.Checked) & StringTable.LazyString25974() & SelectLabel(OptionCheckBox14.Checked) & StringTable.LazyString25975() & SelectLabel(OptionCheckBox17.Checked) & StringTable.LazyString25976() & SelectLabel(OptionCheckBox16.Checked) & StringTable.LazyString25977() & SelectLabel(OptionCheckBox20.Checked) & StringTable.LazyString25978() & SelectLabel(OptionCheckBox33.Checked) & StringTable.LazyString25979() & SelectLabel(OptionCheckBox29.Checked) & StringTable.LazyString25980() & SelectLabel(OptionCheckBox30.Checked) & StringTable.LazyString25981() & SelectLabel(OptionCheckBox32.Checked) & StringTable.LazyString25982() & SelectLabel(OptionCheckBox31.Checked) & StringTable.GetString3791() & _currentId, False, True, StringTable.BlankText())
                ExecSql(DbSession.goConn, StringTable.LazyString25983() & SelectLabel(OptionCheckBox35.Checked) & StringTable.LazyString25984() & SelectLabel(OptionCheckBox38.Checked) & StringTable.LazyString25985() & SelectLabel(OptionCheckBox37.Checked) & StringTable.LazyString25986() & SelectLabel(OptionCheckBox36.Checked) & StringTable.LazyString25987() & SelectLabel(OptionCheckBox40.Checked) & StringTable.LazyString25988() & SelectLabel(OptionCheckBox43.Checked) & StringTable.LazyString25989() & SelectLabel(OptionCheckBox42.Checked) & StringTable.LazyString25990() & SelectLabel(OptionCheckBox41.Checked) & StringTable.LazyString25991() & SelectLabel(ChkViewPurc.Checked) & StringTable.LazyString25992() & SelectLabel(ChkAddPurc.Checked) & StringTable.LazyString25993() & SelectLabel(ChkModPurc.Checked) & StringTable.LazyString25994() & SelectLabel(ChkRemPurc.Checked) & StringTable.LazyString25995() & SelectLabel(ChkAddInv.Checked) & StringTable.LazyString25996() & SelectLabel(ChkModInv.Checked) & StringTable.LazyString25997() & SelectLabel(ChkRemInv.Checked) & StringTable.GetString3791() & _currentId, False, True, StringTable.BlankText())
                ' ChkdashOpt is written in its own statement, picking one of two fixed strings by
                ' its state.
                ExecSql(DbSession.goConn, StringTable.LazyString25998() & IIf(ChkdashOpt.Checked, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString3791() & _currentId, False, True, StringTable.BlankText())
                ' Only reached when every statement succeeded. If one throws, the Catch shows the
                ' message and the add panel stays open with its contents. Statements that had
                ' already run are not undone here.
                pnlAddNew.Visible = False

                ' Reloads before leaving add mode, so RefreshRowState can compare the new row
                ' count with intOldRowCount and select the saved row.
                LoadGrid()
                CancelEditMode(sender, e)
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Passes the grid, the column index kept in DataHelpers.intCurrCol and the search box to
    ''' zClickGrid.
    ''' </summary>
    Private Sub OnFilterClicked(ByVal sender As Object, ByVal e As System.EventArgs)
        zClickGrid(dgCOL1, DataHelpers.intCurrCol, txtSearch)
    End Sub
End Class
End Namespace
