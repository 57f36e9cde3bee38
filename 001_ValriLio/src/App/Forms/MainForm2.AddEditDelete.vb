' Add, edit and delete handlers for a grid-based data form. Add checks an optional record limit
' and permission, then clears every input, shows the input panels and swaps the Add buttons for
' Save and Cancel. Edit checks permission, remembers the current cell and calls LoadRecord. Delete
' checks permission, asks for confirmation twice, then removes the record either with a direct
' command or through BalanceTools.ProcessYearDatabases, and drops the grid row. The handlers share
' RowID, ColumnIndex and _isDirty, which together mark where the grid position is and whether the
' form is adding or editing.
Imports System.Data.OleDb
Imports Localization
Namespace App.Forms
Partial Public Class MainForm2
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Set by the delete handler from the current row's ReportColumn18 cell before it is checked
    ''' and used as the record id.
    ''' </summary>
    Public MaSP As Integer
    ''' <summary>
    ''' Read by the add handler to pick the initial cbTinhChat selection.
    ''' </summary>
    Public MaHDBH As Integer
    ''' <summary>
    ''' Add sets this to RowCount, one past the last row; edit sets it to the current row; delete
    ''' sets it to the row it removes.
    ''' </summary>
    Dim RowID As Integer
    ''' <summary>
    ''' Only its Connection is used here, for the sequence query in the add handler.
    ''' </summary>
    Dim MC As DataHelpers.DataAccessor
    ''' <summary>
    ''' Compared with DefaultOwnerKey to choose which delete path runs.
    ''' </summary>
    Public OwnerKey As Integer
    ''' <summary>
    ''' Checked against RecordLimit only while LimitEnabled is on.
    ''' </summary>
    Dim SoKySo As Integer


    ''' <summary>
    ''' Prepares the form for a new record; nothing is written to the database here.
    ''' </summary>
    Private Sub OnAddClicked(ByVal sender As Object, ByVal e As System.EventArgs)
        If DataHelpers.LimitEnabled Then
            ' The comparison is strict: with a limit of 100, a count of 100 still allows adding
            ' and 101 blocks it.
            If SoKySo > DataHelpers.RecordLimit Then
                MsgBox(StringTable.LookupString28417, vbInformation)
                dgDATA.Focus()
                Exit Sub
            End If
        End If
        Try
            If Not DataHelpers.hasEditPermission Then
                MsgBox(StringTable.LookupString28418, vbInformation, StringTable.CachedText1229)
                dgDATA.Focus()
            Else
                SnapshotFieldOne = StringTable.CommonString
                SnapshotFieldTwo = StringTable.CommonString
                SnapshotFieldThree = StringTable.CommonString
                Label6.Text = StringTable.CachedString28053
                pnlDoiTacInput.Visible = True
                HeaderPanel.BringToFront()
                DataHelpers.eCtrl(Me, pnlDoiTacInput)
                DataHelpers.eCtrl(Me, pnlMainInput)
                ' Points one past the last row, because the new record does not exist in the grid
                ' yet.
                RowID = dgDATA.RowCount
                ColumnIndex = dgDATA.Columns(ReportColumn01.Name).Index
                btADD.Visible = False
                btADDPO.Visible = False
                ' False marks add mode; the edit handler sets it to True.
                _isDirty = False
                btSAVE.Visible = True
                btCANCEL.Visible = True
                HeaderPanel.Visible = True
                pnlMainInput.Visible = False
                HeaderPanel.BringToFront()
                txtSOHD.Text = StringTable.CommonString
                UpdateHelpValues()
                Try
                    ' When the setting is positive, the scalar result plus one goes into
                    ' txtSoThuTu, so 41 gives 42. Any failure is swallowed, leaving the box
                    ' unchanged and letting the add continue.
                    If DataHelpers.SettingsStore(DataHelpers.Placeholder) > 0 Then txtSoThuTu.Text = DataHelpers.GetScalarValue(MC.Connection, StringTable.CachedString26234, False) + 1
                Catch
                End Try
                CounterThree = 0
                chkNPL.Visible = False
                txtSoThuTu.Visible = False
                ' Each listed value maps to index value minus one, so a constant of 3 selects
                ' index 2. Values not listed leave the current selection untouched.
                Select Case MaHDBH
                    Case BalanceTools.Choice29
                        cbTinhChat.SelectedIndex = BalanceTools.Choice29 - 1
                    Case BalanceTools.Choice38
                        cbTinhChat.SelectedIndex = BalanceTools.Choice38 - 1
                    Case BalanceTools.Choice31
                        cbTinhChat.SelectedIndex = BalanceTools.Choice31 - 1
                    Case BalanceTools.Choice32
                        cbTinhChat.SelectedIndex = BalanceTools.Choice32 - 1
                    Case BalanceTools.Choice27
                        cbTinhChat.SelectedIndex = BalanceTools.Choice27 - 1
                    Case BalanceTools.Choice30
                        cbTinhChat.SelectedIndex = BalanceTools.Choice30 - 1
                    Case BalanceTools.Choice43
                        cbTinhChat.SelectedIndex = BalanceTools.Choice43 - 1
                    Case BalanceTools.Choice26
                        cbTinhChat.SelectedIndex = BalanceTools.Choice26 - 1
                    Case BalanceTools.Choice47
                        cbTinhChat.SelectedIndex = BalanceTools.Choice47 - 1
                    Case BalanceTools.Choice33
                        cbTinhChat.SelectedIndex = BalanceTools.Choice33 - 1
                    Case BalanceTools.Choice35
                        cbTinhChat.SelectedIndex = BalanceTools.Choice35 - 1
                    Case BalanceTools.Choice50
                        cbTinhChat.SelectedIndex = BalanceTools.Choice50 - 1
                    Case BalanceTools.Choice51
                        cbTinhChat.SelectedIndex = BalanceTools.Choice51 - 1
                    Case BalanceTools.Choice40
                        cbTinhChat.SelectedIndex = BalanceTools.Choice40 - 1
                End Select
                txtHDKeToan.Text = StringTable.StringAt12492
                ' Grid rows and every input are cleared so that nothing from a previously shown
                ' record carries over.
                ResultsGrid.Rows.Clear()
                ClearInputs()
                Textbox3.Text = StringTable.CommonString
                ComboBox22.Text = StringTable.CommonString
                Textbox4.Text = StringTable.CommonString
                ComboBox32.Text = StringTable.CommonString
                ComboBox42.Text = StringTable.CommonString
                Textbox2.Text = StringTable.CommonString
                ComboBox12.Text = StringTable.CommonString
                MaskedInput.Text = StringTable.CommonString
                SearchBox.Text = StringTable.CommonString

                txtNoiDung.Focus()
            End If
        Catch ex As Exception
            ' Errors are only reported; controls changed before the failure keep their new state.
            MsgBox(Err.Description, vbCritical, Err.Source)
        End Try
        ' Runs after the Try block on every path that reaches it, including a denied permission.
        ' The limit check exits earlier and skips it.
        If DataHelpers.hiddenVAT Then btCANCEL.Visible = False
    End Sub
    Private Sub OnEditClicked(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If Not DataHelpers.hasModifyPermission Then
                MsgBox(StringTable.LookupString28419, vbInformation, StringTable.CachedText1229)
                dgDATA.Focus()
            Else
                Label6.Text = StringTable.CachedText1231
                pnlDoiTacInput.Visible = True
                ' With no current cell, RowID and ColumnIndex keep their previous values.
                If Not IsNothing(dgDATA.CurrentCell) Then
                    RowID = dgDATA.CurrentCell.RowIndex
                    ColumnIndex = dgDATA.CurrentCell.ColumnIndex
                End If
                ' The Add buttons are hidden before LoadRecord runs. If it throws, the catch
                ' reports the error while Save and Cancel stay hidden.
                btADD.Visible = False
                btADDPO.Visible = False
                _isDirty = True
                Dim xBangSQL As OleDbConnection = Nothing
                LoadRecord(xBangSQL)
                btSAVE.Visible = True
                btCANCEL.Visible = True
                txtNoiDung.Focus()
            End If
        Catch ex As Exception
            MsgBox(Err.Description, vbCritical, Err.Source)
        End Try
    End Sub

    Private Sub OnDeleteClicked(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If Not DataHelpers.hasDeletePermission Then
                MsgBox(StringTable.LookupString28420, vbInformation, StringTable.CachedText1229)
                dgDATA.Focus()
            Else
                dgDATA.Focus()
                ' Both prompts default to the second button, so pressing Enter declines the
                ' delete.
                If MsgBox(StringTable.CachedString18362, vbYesNo + vbCritical + vbDefaultButton2, StringTable.CachedText1255) = vbYes Then
                    If MsgBox(StringTable.CachedText1256, vbYesNo + vbCritical + vbDefaultButton2, StringTable.CachedText1255) = vbYes Then
                        ' The id comes from the current row. With no current row this throws, and
                        ' the error is shown below.
                        MaSP = dgDATA.CurrentRow.Cells(ReportColumn18.Name).Value
                        ' Only ids strictly greater than MinDeletableId are deleted; anything else
                        ' gets a message.
                        If Not MaSP > DataHelpers.MinDeletableId Then
                            MsgBox(StringTable.LookupString28421, vbInformation)
                            dgDATA.Focus()
                        Else
                            If OwnerKey = DefaultOwnerKey Then
                                ' The id is appended as text to the command string.
                                DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.LookupString28422 & CStr(MaSP), True, True, StringTable.CommonString)
                                ' The grid row is removed only after the command returns without
                                ' throwing.
                                RowID = dgDATA.CurrentRow.Index
                                dgDATA.Rows.RemoveAt(RowID)
                                ' Button states are refreshed once the row count has changed.
                                UpdateButtonStates()
                            Else
                                ' On False the row is kept, and the message shows the row's
                                ' first-column value followed by lines joined with CachedText1528.
                                If BalanceTools.ProcessYearDatabases(MaSP, BalanceTools.Choice15) Then
                                    RowID = dgDATA.CurrentRow.Index
                                    dgDATA.Rows.RemoveAt(RowID)
                                    UpdateButtonStates()
                                Else
                                    MsgBox(dgDATA.CurrentRow.Cells(ReportColumn01.Name).Value & StringTable.CachedText1528 & StringTable.CachedText1528 & StringTable.LookupString28423 & StringTable.CachedText1528 & StringTable.LookupString28424 & StringTable.CachedText1528 & StringTable.CachedText1528 _
                                        & StringTable.LookupString28425 & StringTable.CachedText1528 & StringTable.LookupString28426, vbCritical)
                                    dgDATA.Focus()
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(Err.Description, vbCritical, Err.Source)
        End Try
        ' Focus returns to the grid on every path, including after an error is shown.
        dgDATA.Focus()
    End Sub

End Class
End Namespace
