' Drives the grid lookup and edit workflow of the item search form. Clicks and keys on dgvTraCuu
' record the selected cell in the shared DataHelpers fields, show or hide the context menu items,
' and route to the new, edit and delete handlers, which only fire when the matching menu item is
' visible and enabled. Typed characters build an uppercase keyword in _sessionCode that is
' mirrored into txtKeyWord; changing column or navigating clears it. BeginEdit swaps the grid for
' pnlInput and disables grid commands through SetEditingEnabled(False), and CancelEditMode
' reverses that. OnSaveClick checks the database for a matching record, then either counts a
' rejection in _retryCount or continues into edit or delete according to _activeMode.
Imports App.Forms
Imports Localization

Namespace DataEntry
    Partial Public Class ItemSearchForm
        Inherits Form

        ''' <summary>
        ''' Set to True by BeginEdit; while True, UpdateCheckboxStates skips resetting the
        ''' permission checkboxes from the status combo.
        ''' </summary>
        Private _isEditing As Boolean
        ''' <summary>
        ''' Row index of the current cell, recorded by BeginEdit before editing and by
        ''' DeleteCurrentRecord before the row is removed.
        ''' </summary>
        Private _currentRowIndex As Integer
        ''' <summary>
        ''' Number of rejections counted by OnSaveClick; CancelEditing sets it back to 0.
        ''' </summary>
        Private _retryCount As Integer

        ''' <summary>
        ''' Stores the clicked cell in DataHelpers, which ForwardGridKey and the Backspace branch of
        ''' OnGridKeyDown depend on. Clicking a different column clears the keyword so typing starts
        ''' over. A header click gives RowIndex -1, which skips reading the id.
        ''' </summary>
        Private Sub OnGridCellClick(sender As Object, e As DataGridViewCellEventArgs)
            Try
                DataHelpers.SelectedRowIndex = e.RowIndex
                DataHelpers.SelectedColumnIndex = e.ColumnIndex
                If DataHelpers.LastColumnIndex = DataHelpers.SelectedColumnIndex Then
                Else
                    DataHelpers.LastColumnIndex = DataHelpers.SelectedColumnIndex
                    Me._sessionCode = StringTable.BlankString
                    Me.txtKeyWord.Text = StringTable.BlankString
                End If
                If DataHelpers.SelectedRowIndex > -1 Then
                    ' The id is read from the last grid column, so that column must hold the id.
                    ' DeleteCurrentRecord relies on the same position.
                    Me._currentId = Me.dgvTraCuu.Rows(DataHelpers.SelectedRowIndex).Cells(Me.dgvTraCuu.ColumnCount - 1).Value
                    ' Without edit rights, both status menu items are hidden and mnuSua appears
                    ' only on the user's own row. For example, a label text of "42" gives Val =
                    ' 42, so only a row whose id is 42 shows mnuSua.
                    If Me._canEdit = False Then
                        mnuNgungHoatDong.Visible = False
                        mnuHuyNgungHoatDong.Visible = False
                        If (Me._currentId = Val(App.Forms2.MainForm.Instance.lblUserId.Text)) Then
                            mnuSua.Visible = True
                        Else
                            mnuSua.Visible = False
                        End If
                    Else
                        Me.mnuNgungHoatDong.Visible = True
                        mnuHuyNgungHoatDong.Visible = True
                        Me.mnuSua.Visible = True
                    End If
                End If
            Catch
                ' Any error in the handler is reported in a critical message box rather than
                ' propagated.
                MsgBox(Err.Description, MsgBoxStyle.Critical)
            End Try
        End Sub

        Private Sub OnGridCellMouseActivate(sender As Object, e As DataGridViewCellMouseEventArgs)
            ' A header row has RowIndex -1 and is excluded. Edit opens only when mnuSua is both
            ' visible and enabled, which is the same gate the menu itself applies.
            If (e.RowIndex >= 0) And Me.mnuSua.Enabled And Me.mnuSua.Visible Then
                Me.OnEditClicked(sender, e)
            End If
        End Sub

        Private Sub OnGridKeyDown(sender As Object, e As KeyEventArgs)
            ' The F2 (new) branch is gated on the visibility of mnuNgungHoatDong. F4 is excluded
            ' when Alt is held, so Alt+F4 keeps its window-closing meaning.
            If (e.KeyCode = Keys.F2 And Me.mnuNgungHoatDong.Visible = True) Then
                Me.OnNewClicked(sender, e)
            ElseIf (e.KeyCode = Keys.F3 Or e.KeyCode = Keys.Enter) Then
                ' Marks the key as handled so the grid does not act on it itself, for example by
                ' moving down a row on Enter, before the edit opens.
                e.Handled = True
                If (Me.dgvTraCuu.Rows.Count > 0 And Me.mnuSua.Enabled And Me.mnuSua.Visible) Then
                    Me.OnEditClicked(sender, e)
                End If
            ElseIf (e.KeyCode = Keys.F4 And Not e.Alt) Then
                ' Delete needs more than one grid row, which matches SetEditingEnabled disabling
                ' mnuHuyNgungHoatDong when RowCount is 1.
                If (Me.dgvTraCuu.Rows.Count > 1 And Me.mnuHuyNgungHoatDong.Visible = True) Then
                    Me.OnDeleteClicked(sender, e)
                End If
            ElseIf (e.KeyCode = Keys.Up Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.PageUp) Then
                ' Navigation moves off the typed match, so both the displayed keyword and its
                ' buffer are cleared.
                Me.txtKeyWord.Text = StringTable.BlankString
                Me._sessionCode = StringTable.BlankString
            ElseIf (e.KeyCode = Keys.Back) Then
                ' KeyDown fires before KeyPress, so a length of 1 here means this Backspace is
                ' about to empty the keyword. Selection then jumps to row 0 of the selected
                ' column.
                If (Me.txtKeyWord.Text.Length = 1) Then
                    Me.dgvTraCuu(DataHelpers.SelectedColumnIndex, 0).Selected = True
                End If
            End If
        End Sub

        ''' <summary>
        ''' Builds the keyword from typed characters, in step with txtKeyWord.
        ''' </summary>
        Private Sub OnGridKeyPress(sender As Object, e As KeyPressEventArgs)
            If (Asc(e.KeyChar) = 8) Then
                ' In VB, comparing a String with Nothing treats Nothing as "", so both an empty
                ' and an unset buffer skip the trim. This avoids taking Length - 1 = -1.
                If Me._sessionCode <> Nothing Then
                    ' Drops the last character; for example, "ABC" becomes "AB".
                    Me.txtKeyWord.Text = Mid(Me._sessionCode, 1, Me._sessionCode.Length - 1)
                    Me._sessionCode = Me.txtKeyWord.Text
                End If
            Else
                ' Codes 13, 27 and 9 are Enter, Escape and Tab, which are not added to the
                ' keyword.
                If Not ((Asc(e.KeyChar) = 13) Or (Asc(e.KeyChar) = 27) Or (Asc(e.KeyChar) = 9)) Then
                    Me._sessionCode += e.KeyChar
                    Me._sessionCode = UCase(Me._sessionCode)
                    ' Only the displayed text is trimmed; the buffer keeps its spaces. For
                    ' example, typing " a" leaves " A" in _sessionCode and "A" in txtKeyWord.
                    Me.txtKeyWord.Text = UCase(Me._sessionCode.Trim)
                End If
            End If
        End Sub

        ''' <summary>
        ''' Adds five columns in order, reusing the flag variables, so each flag keeps its last
        ''' assigned value for every later column. The last column added here ends up in position
        ''' ColumnCount - 1, which is where the id is read, as long as no column is appended after
        ''' it.
        ''' </summary>
        Private Sub LoadGridData()
            Try
                Dim dgv As DataGridView
                Dim strHeaderText As String
                Dim strColName As String
                Dim sngKichThuoc As Integer
                Dim bolCoThe_SapXep As Boolean
                Dim bolCoThe_Lock As Boolean
                Dim bolCoThe_Resize As Boolean
                Dim bolCoThe_ReadOnly As Boolean
                Dim bolVisible As Boolean
                Dim bolCoThe_QuickFind As Boolean
                Dim sngCoThe_Search As Integer
                Dim bolNew As Boolean

                dgv = Me.dgvTraCuu
                strHeaderText = StringTable.LazyString25871
                strColName = StringTable.LazyString25772
                sngKichThuoc = 150
                bolCoThe_SapXep = True
                bolCoThe_Lock = True
                bolCoThe_Resize = False
                bolCoThe_ReadOnly = True
                bolVisible = True
                bolCoThe_QuickFind = False
                sngCoThe_Search = True
                bolNew = True
                ' ApplyColumnStyle runs after each AddColumn, so each new column is styled as soon
                ' as it exists.
                DataHelpers.AddColumn(dgv, strHeaderText, strColName, sngKichThuoc, bolCoThe_SapXep, bolCoThe_Lock, bolCoThe_Resize, bolCoThe_ReadOnly, bolVisible, bolCoThe_QuickFind, sngCoThe_Search, bolNew)
                Me.ApplyColumnStyle(dgv)


                dgv = Me.dgvTraCuu
                strColName = StringTable.LazyString25935
                strHeaderText = StringTable.LazyString25774
                sngKichThuoc = 200
                DataHelpers.AddColumn(dgv, strColName, strHeaderText, sngKichThuoc, bolCoThe_SapXep, bolCoThe_Lock, bolCoThe_Resize, bolCoThe_ReadOnly, bolVisible, bolCoThe_QuickFind, sngCoThe_Search, bolNew)
                Me.ApplyColumnStyle(dgv)

                dgv = Me.dgvTraCuu
                strHeaderText = StringTable.LazyString25931
                strColName = StringTable.LazyString25773
                sngKichThuoc = 100
                ' From this column on, the lock and read-only flags stay False for the remaining
                ' columns, because the variables are not reset.
                bolCoThe_Lock = False
                bolCoThe_ReadOnly = False
                DataHelpers.AddColumn(dgv, strHeaderText, strColName, sngKichThuoc, bolCoThe_SapXep, bolCoThe_Lock, bolCoThe_Resize, bolCoThe_ReadOnly, bolVisible, bolCoThe_QuickFind, sngCoThe_Search, bolNew)
                Me.ApplyColumnStyle(dgv)

                dgv = Me.dgvTraCuu
                strColName = StringTable.LazyString25934
                strHeaderText = StringTable.LazyString25999
                sngKichThuoc = 50
                DataHelpers.AddColumn(dgv, strColName, strHeaderText, sngKichThuoc, bolCoThe_SapXep, bolCoThe_Lock, bolCoThe_Resize, bolCoThe_ReadOnly, bolVisible, bolCoThe_QuickFind, sngCoThe_Search, bolNew)
                Me.ApplyColumnStyle(dgv)

                dgv = Me.dgvTraCuu
                ' The same string key is used by BeginEdit to read _currentId from the current row
                ' by column name.
                strHeaderText = StringTable.GetCachedString2968
                strColName = StringTable.GetString12996
                sngKichThuoc = 50
                DataHelpers.AddColumn(dgv, strHeaderText, strColName, sngKichThuoc, bolCoThe_SapXep, bolCoThe_Lock, bolCoThe_Resize, bolCoThe_ReadOnly, bolVisible, bolCoThe_QuickFind, sngCoThe_Search, bolNew)
                Me.ApplyColumnStyle(dgv)

            Catch
                MsgBox(Err.Description, MsgBoxStyle.Critical)
            End Try
        End Sub

        ''' <summary>
        ''' Reverses BeginEdit's panel swap and re-enables the grid commands, then returns focus to
        ''' the grid.
        ''' </summary>
        Private Sub CancelEditMode(ByVal sender As Object, ByVal e As EventArgs)
            Me.lblManHinh.Visible = True
            Me.pnlInput.Visible = False
            Me.SetEditingEnabled(True)
            Me.dgvTraCuu.Focus()
        End Sub

        Private Sub ForwardGridKey(ByVal sender As Object, ByVal e As KeyEventArgs)
            ' Passes only the key code to the shared DataHelpers handler; modifier keys are not
            ' forwarded.
            DataHelpers.HandleKeyDown(sender, e.KeyCode)
        End Sub

        Private Sub OnToolbarKeyDown(ByVal sender As Object, ByVal e As EventArgs)
            Me.OnCancelClicked(sender, e)
        End Sub

        ''' <summary>
        ''' Derives the checkboxes from cboTrangThai. Index 0 or 1 sets isDaDuyet, 2 sets
        ''' isDaBiDuyet, and 3 sets isDaHuy. Any other index, including -1 for no selection, leaves
        ''' all three False, which unchecks every box below.
        ''' </summary>
        Private Sub UpdateCheckboxStates(sender As Object, e As EventArgs)
            If Not (Me._isEditing) Then
                Dim isDaDuyet As Boolean = IIf(Me.cboTrangThai.SelectedIndex = 0 Or Me.cboTrangThai.SelectedIndex = 1, True, False)
                Dim isDaBiDuyet As Boolean = IIf(Me.cboTrangThai.SelectedIndex = 2, True, False)
                Dim isDaHuy As Boolean = IIf(Me.cboTrangThai.SelectedIndex = 3, True, False)
                ' Each box follows one of three patterns. With index 2, boxes using isDaDuyet Or
                ' isDaBiDuyet are checked, while isDaDuyet-only boxes and isDaDuyet Or isDaHuy
                ' boxes are cleared. With index 3, only the isDaHuy boxes are checked.
                Me.MainOptionCheck1.Checked = isDaDuyet Or isDaBiDuyet
                Me.MainOptionCheck2.Checked = isDaDuyet
                Me.MainOptionCheck3.Checked = isDaDuyet Or isDaBiDuyet
                Me.MainOptionCheck4.Checked = isDaDuyet Or isDaBiDuyet
                Me.MainOptionCheck5.Checked = isDaDuyet
                Me.MainOptionCheck6.Checked = isDaDuyet Or isDaBiDuyet
                Me.FirstGroupCheck.Checked = isDaDuyet Or isDaBiDuyet
                Me.FirstGroupItemCheck1.Checked = isDaDuyet Or isDaBiDuyet
                Me.FirstGroupItemCheck3.Checked = isDaDuyet
                Me.FirstGroupItemCheck2.Checked = isDaDuyet Or isDaBiDuyet
                Me.OptionCheckBox02.Checked = isDaDuyet Or isDaBiDuyet
                Me.OptionCheckBox05.Checked = isDaDuyet Or isDaBiDuyet
                Me.OptionCheckBox03.Checked = isDaDuyet
                Me.OptionCheckBox04.Checked = isDaDuyet Or isDaBiDuyet
                Me.FourthGroupCheck.Checked = isDaDuyet Or isDaBiDuyet
                Me.FourthGroupItemCheck1.Checked = isDaDuyet Or isDaBiDuyet
                Me.FourthGroupItemCheck3.Checked = isDaDuyet
                Me.FourthGroupItemCheck2.Checked = isDaDuyet Or isDaBiDuyet
                Me.SixthGroupCheck.Checked = isDaDuyet Or isDaBiDuyet
                Me.SixthGroupItemCheck1.Checked = isDaDuyet
                Me.SixthGroupItemCheck2.Checked = isDaDuyet
                Me.MainOptionCheck7.Checked = isDaDuyet Or isDaBiDuyet
                Me.OptionCheckBox06.Checked = isDaDuyet Or isDaHuy
                Me.OptionCheckBox09.Checked = isDaDuyet Or isDaHuy
                Me.OptionCheckBox08.Checked = isDaDuyet Or isDaHuy
                Me.OptionCheckBox07.Checked = isDaDuyet Or isDaHuy
                Me.OptionCheckBox10.Checked = isDaDuyet Or isDaHuy
                Me.OptionCheckBox13.Checked = isDaDuyet Or isDaHuy
                Me.OptionCheckBox12.Checked = isDaDuyet Or isDaHuy
                Me.OptionCheckBox11.Checked = isDaDuyet Or isDaHuy
                Me.OptionCheckBox15.Checked = isDaDuyet Or isDaHuy
                Me.OptionCheckBox14.Checked = isDaDuyet Or isDaHuy
                Me.OptionCheckBox17.Checked = isDaDuyet Or isDaHuy
                Me.OptionCheckBox16.Checked = isDaDuyet Or isDaHuy
                Me.OptionCheckBox20.Checked = isDaDuyet Or isDaBiDuyet
                Me.OptionCheckBox33.Checked = isDaDuyet Or isDaBiDuyet
                Me.OptionCheckBox29.Checked = isDaDuyet Or isDaHuy
                Me.OptionCheckBox30.Checked = isDaDuyet Or isDaHuy
                Me.OptionCheckBox32.Checked = isDaDuyet Or isDaHuy
                Me.OptionCheckBox31.Checked = isDaDuyet Or isDaHuy
                Me.OptionCheckBox35.Checked = isDaDuyet Or isDaBiDuyet
                Me.OptionCheckBox38.Checked = isDaDuyet Or isDaBiDuyet
                Me.OptionCheckBox36.Checked = isDaDuyet
                Me.OptionCheckBox37.Checked = isDaDuyet Or isDaBiDuyet
                Me.OptionCheckBox40.Checked = isDaDuyet Or isDaBiDuyet
                Me.OptionCheckBox43.Checked = isDaDuyet Or isDaBiDuyet
                Me.OptionCheckBox41.Checked = isDaDuyet
                Me.OptionCheckBox42.Checked = isDaDuyet Or isDaBiDuyet
                Me.ViewPurcCheck.Checked = isDaDuyet Or isDaBiDuyet
                Me.AddPurcCheck.Checked = isDaDuyet Or isDaBiDuyet
                Me.RemPurcCheck.Checked = isDaDuyet
                Me.ModPurcCheck.Checked = isDaDuyet Or isDaBiDuyet
                Me.AddInvCheck.Checked = isDaDuyet Or isDaBiDuyet
                Me.RemInvCheck.Checked = isDaDuyet
                Me.ModInvCheck.Checked = isDaDuyet Or isDaBiDuyet
            End If

            ' This rule runs even while editing. txtCif_No is uppercased before the comparison,
            ' and the field locks only when status index 0 coincides with that value.
            If (Me.cboTrangThai.SelectedIndex = 0 And UCase(Me.txtCif_No.Text) = StringTable.LazyString26000) Then
                Me.txtCif_No.Enabled = False
            Else
                Me.txtCif_No.Enabled = True
            End If

        End Sub

        Private Sub OnFilterKeyDown(sender As Object, e As KeyEventArgs)
            If (e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down) Then
                Me.txtKeyWord.Text = StringTable.BlankString
                Me.dgvTraCuu.Focus()
            End If
        End Sub

        ''' <summary>
        ''' Toggles the grid commands as one group. mnuHuyNgungHoatDong stays disabled whenever the
        ''' grid has exactly one row, even when bolEnable is True.
        ''' </summary>
        Public Sub SetEditingEnabled(bolEnable As Boolean)
            Me.mnuNgungHoatDong.Enabled = bolEnable
            Me.mnuSua.Enabled = bolEnable
            If (Me.dgvTraCuu.RowCount = 1) Then
                Me.mnuHuyNgungHoatDong.Enabled = False
            Else
                Me.mnuHuyNgungHoatDong.Enabled = bolEnable
            End If
            Me.cmdPhanTrang.Enabled = bolEnable
            Me.cmdLayDuLieu.Enabled = bolEnable
            Me.txtKeyWord.Enabled = bolEnable
        End Sub

        ''' <summary>
        ''' Counts matching records with a query built from the current row's two cells and
        ''' txtLoaiDichVu. Single quotes are doubled, so "O'Brien" becomes "O''Brien". A count above
        ''' 0 returns True. CurrentRow and both cell values must be non-null, or a
        ''' NullReferenceException reaches the caller.
        ''' </summary>
        Private Function IsDuplicateRecord() As Boolean
            Dim blnTraVe As Boolean = False
            Dim strCif_No As String = Me.dgvTraCuu.CurrentRow.Cells(StringTable.LazyString26001).Value.ToString
            Dim intUserId As Integer = Me.dgvTraCuu.CurrentRow.Cells(StringTable.LazyString25934).Value
            Dim i As Integer = DataHelpers.ExecuteScalar(DataHelpers.DbSession.Connection, StringTable.LazyString26002 & Replace(strCif_No, "'", "''") & StringTable.LazyString26003 & intUserId & StringTable.LazyString26004 & Replace(Me.txtLoaiDichVu.Text, "'", "''") & StringTable.GetString1059, True)

            If (i > 0) Then
                blnTraVe = True
            End If

            Return blnTraVe
        End Function

        Private Sub OnSaveClick(ByVal sender As Object, ByVal e As EventArgs)
            ' This branch needs IsDuplicateRecord to be False and a non-blank cell. The first
            ' three rejections show a message and refocus txtLoaiDichVu. The fourth (count 4 > 3)
            ' shows a different message and calls CancelEditing, which resets the count to 0.
            If (Me.IsDuplicateRecord = False And Me.dgvTraCuu.CurrentRow.Cells(StringTable.LazyString25931).Value.ToString.Trim <> StringTable.BlankString) Then
                Me._retryCount += 1
                If (Me._retryCount > 3) Then
                    MsgBox(StringTable.LazyString26005, MsgBoxStyle.Critical)
                    Me.CancelEditing(sender, e)
                Else
                    MsgBox(StringTable.LazyString26006, MsgBoxStyle.Critical)
                    Me.txtLoaiDichVu.Focus()
                End If
            Else
                ' CancelEditing runs first, so the counter and input are cleared before the next
                ' step. _activeMode 1 continues to edit, 2 to delete, and any other value stops
                ' here.
                Me.CancelEditing(sender, e)
                If (Me._activeMode = 1) Then
                    Me.BeginEdit()
                ElseIf (Me._activeMode = 2) Then
                    Me.DeleteCurrentRecord()
                End If
            End If
        End Sub

        ''' <summary>
        ''' Switches into edit mode for the current row. It records the cell position, loads the id
        ''' by column name, reloads permissions, disables grid commands and shows pnlInput.
        ''' </summary>
        Private Sub BeginEdit()
            Try
                ' With no current cell, the index fields keep their previous values.
                If Not IsNothing(Me.dgvTraCuu.CurrentCell) Then
                    Me._currentRowIndex = Me.dgvTraCuu.CurrentCell.RowIndex
                    Me._nameColumnIndex = Me.dgvTraCuu.CurrentCell.ColumnIndex
                End If
                ' Set before the panels change, so from this point UpdateCheckboxStates no longer
                ' resets checkboxes from the status combo.
                Me._isEditing = True
                Me.pnlSearch.Visible = False
                Me._currentId = Me.dgvTraCuu.CurrentRow.Cells(StringTable.GetCachedString2968).Value
                Me.LoadPermissions()
                Me.SetEditingEnabled(False)
                Me.pnlInput.Visible = True
                ' Without _canEdit, the option panel, status combo and input buttons are hidden
                ' and txtCif_No is locked, leaving the record view-only.
                If Me._canEdit = False Then
                    Me.OptionPanel.Visible = False
                    Me.cboTrangThai.Visible = False
                    Me.pnlInputButton.Visible = False
                    Me.txtCif_No.Enabled = False
                Else
                    Me.OptionPanel.Visible = True
                    Me.cboTrangThai.Visible = True
                    Me.pnlInputButton.Visible = True
                    Me.txtCif_No.Enabled = True
                End If
                Me.lblManHinh.Visible = False
                Me.txtKH_MARoomOrBuildingNo.Focus()
            Catch
                MsgBox(Err.Description, MsgBoxStyle.Critical)
            End Try
        End Sub

        ''' <summary>
        ''' Deletes the current row only after two Yes answers. The database command runs before the
        ''' grid row is removed, so if ExecuteNonQuery raises an error, the Catch reports it and the
        ''' row stays in the grid.
        ''' </summary>
        Private Sub DeleteCurrentRecord()
            Try
                ' DefaultButton2 makes No the default, so pressing Enter does not confirm either
                ' prompt.
                If MsgBox(StringTable.CachedString18362, MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, StringTable.CachedText1255) = MsgBoxResult.Yes Then

                    If MsgBox(StringTable.CachedText1256, MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, StringTable.CachedText1255) = MsgBoxResult.Yes Then

                        ' The id is re-read from the last column at the moment of deletion rather
                        ' than taken from the earlier click.
                        Me._currentId = Me.dgvTraCuu.CurrentRow.Cells(Me.dgvTraCuu.ColumnCount - 1).Value

                        DataHelpers.ExecuteNonQuery(DataHelpers.DbSession.Connection, StringTable.LazyString26007 & Me._currentId, True, True, StringTable.BlankString)

                        ' The index is taken before RemoveAt, because the current row changes once
                        ' the row is gone.
                        Me._currentRowIndex = Me.dgvTraCuu.CurrentRow.Index
                        Me.dgvTraCuu.Rows.RemoveAt(Me.dgvTraCuu.CurrentCell.RowIndex)
                        Me.RefreshRowState()
                        Me.LoadPermissions()
                    End If
                End If
            Catch
                MsgBox(Err.Description, MsgBoxStyle.Critical)
            End Try
        End Sub

        ''' <summary>
        ''' Resets the OnSaveClick state: the rejection count goes back to 0, txtLoaiDichVu is
        ''' cleared, and focus returns to the grid.
        ''' </summary>
        Private Sub CancelEditing(ByVal sender As Object, ByVal e As EventArgs)
            Me._retryCount = 0
            Me.txtLoaiDichVu.Text = StringTable.BlankString
            Me.tlpButton.Visible = False
            Me.lblManHinh.Enabled = True
            Me.dgvTraCuu.Focus()
        End Sub

        ''' <summary>
        ''' Child boxes are shown only while the parent box is checked. Hiding them leaves their
        ''' Checked values unchanged, and UpdateCheckboxStates still sets those values.
        ''' </summary>
        Private Sub UpdateFirstGroupVisibility(sender As Object, e As EventArgs)
            Me.FirstGroupItemCheck1.Visible = Me.FirstGroupCheck.Checked
            Me.FirstGroupItemCheck2.Visible = Me.FirstGroupCheck.Checked
            Me.FirstGroupItemCheck3.Visible = Me.FirstGroupCheck.Checked
            Me.OptionCheckBox33.Visible = Me.FirstGroupCheck.Checked
        End Sub

        ''' <summary>
        ''' OptionCheckBox35 acts as the parent here and controls the visibility of three child
        ''' boxes.
        ''' </summary>
        Private Sub UpdateSecondGroupVisibility(sender As Object, e As EventArgs)
            Me.OptionCheckBox38.Visible = Me.OptionCheckBox35.Checked
            Me.OptionCheckBox37.Visible = Me.OptionCheckBox35.Checked
            Me.OptionCheckBox36.Visible = Me.OptionCheckBox35.Checked
        End Sub

        ''' <summary>
        ''' OptionCheckBox02 controls the visibility of OptionCheckBox03, 04 and 05.
        ''' </summary>
        Private Sub UpdateThirdGroupVisibility(sender As Object, e As EventArgs)
            Me.OptionCheckBox05.Visible = Me.OptionCheckBox02.Checked
            Me.OptionCheckBox04.Visible = Me.OptionCheckBox02.Checked
            Me.OptionCheckBox03.Visible = Me.OptionCheckBox02.Checked
        End Sub

        ''' <summary>
        ''' FourthGroupCheck shows or hides its three item boxes.
        ''' </summary>
        Private Sub UpdateFourthGroupVisibility(sender As Object, e As EventArgs)
            Me.FourthGroupItemCheck1.Visible = Me.FourthGroupCheck.Checked
            Me.FourthGroupItemCheck2.Visible = Me.FourthGroupCheck.Checked
            Me.FourthGroupItemCheck3.Visible = Me.FourthGroupCheck.Checked
        End Sub

        ''' <summary>
        ''' OptionCheckBox40 controls the visibility of OptionCheckBox41, 42 and 43.
        ''' </summary>
        Private Sub UpdateFifthGroupVisibility(sender As Object, e As EventArgs)
            Me.OptionCheckBox43.Visible = Me.OptionCheckBox40.Checked
            Me.OptionCheckBox42.Visible = Me.OptionCheckBox40.Checked
            Me.OptionCheckBox41.Visible = Me.OptionCheckBox40.Checked
        End Sub

        ''' <summary>
        ''' SixthGroupCheck governs five boxes: the three Inv boxes and both of its item boxes.
        ''' </summary>
        Private Sub UpdateSixthGroupVisibility(sender As Object, e As EventArgs)
            Me.AddInvCheck.Visible = Me.SixthGroupCheck.Checked
            Me.ModInvCheck.Visible = Me.SixthGroupCheck.Checked
            Me.RemInvCheck.Visible = Me.SixthGroupCheck.Checked
            Me.SixthGroupItemCheck1.Visible = Me.SixthGroupCheck.Checked
            Me.SixthGroupItemCheck2.Visible = Me.SixthGroupCheck.Checked
        End Sub

        ''' <summary>
        ''' ViewPurcCheck is the parent of the add, modify and remove Purc boxes, which are hidden
        ''' whenever it is unchecked.
        ''' </summary>
        Private Sub UpdateSeventhGroupVisibility(sender As Object, e As EventArgs)
            Me.AddPurcCheck.Visible = Me.ViewPurcCheck.Checked
            Me.ModPurcCheck.Visible = Me.ViewPurcCheck.Checked
            Me.RemPurcCheck.Visible = Me.ViewPurcCheck.Checked
        End Sub

    End Class
End Namespace
