' Two grid-row handlers for the data entry form. BeginEditRecord runs a chain of refusal checks
' and, if all pass, switches the form into edit mode for the current row. DeleteRecord runs its
' own checks, asks twice for confirmation, then runs several store commands and removes the row
' from DataGrid1. Both read the row key from the GetColumn35 cell and a month from the
' GetTextColumn20 cell. That month indexes DataHelpers.ScoreGrid, using column 6 under AdminRole
' and column 7 under ModeSummary, and a value of 1 refuses the action.
Imports App.Forms
Imports Localization

Namespace App
Partial Class DataEntryForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Concatenated into the third delete command in DeleteRecord, together with CurrentId.
    ''' </summary>
    Private ParentId As Integer
    Private Sub BeginEditRecord(sender As Object, e As EventArgs)
        ' Four lookups, each keyed by _documentCode and the current row's GetColumn35 value; the
        ' first two pass True as the last argument and the last two pass False. Their returned
        ' strings decide below whether editing is refused.
        Dim firstStatus As String = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7571() + _documentCode + StringTable.GetString1046() & DataGrid1.CurrentRow.Cells(GetColumn35.Name).Value, True)
        Dim secondStatus As String = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7572() + _documentCode + StringTable.GetString1046() & DataGrid1.CurrentRow.Cells(GetColumn35.Name).Value, True)
        Dim thirdStatus As String = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7573() + _documentCode + StringTable.GetString1046() & DataGrid1.CurrentRow.Cells(GetColumn35.Name).Value, False)
        Dim fourthStatus As String = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7574() + _documentCode + StringTable.GetString1046() & DataGrid1.CurrentRow.Cells(GetColumn35.Name).Value, False)
        ' Only the first true flag applies, in the order HighlightEmptyFourth, HideDetails,
        ' HighlightEmptySecond, HighlightEmptyThird. Each flag tests one status against
        ' GetString1102, and a match shows a composed message and leaves the sub.
        If HighlightEmptyFourth Then
            If fourthStatus = StringTable.GetString1102() Then MsgBox(StringTable.LocalizedText7575() & IIf(fourthStatus = StringTable.GetString1018(), StringTable.CachedString587(), StringTable.LocalizedText7576()) & StringTable.LocalizedText7577(), MsgBoxStyle.Information) : Exit Sub
        ElseIf HideDetails Then
            If firstStatus = StringTable.GetString1102() Then MsgBox(StringTable.LocalizedText7575() & IIf(secondStatus = StringTable.GetString1018(), StringTable.StringAt6521(), StringTable.DecodedText3239()) & StringTable.LocalizedText7577(), MsgBoxStyle.Information) : Exit Sub
        ElseIf HighlightEmptySecond Then
            If secondStatus = StringTable.GetString1102() Then MsgBox(StringTable.LocalizedText7575() & IIf(firstStatus = StringTable.GetString1018(), StringTable.StringAt6524(), StringTable.DecodedText3239()) & StringTable.LocalizedText7577(), MsgBoxStyle.Information) : Exit Sub
        ElseIf HighlightEmptyThird Then
            If thirdStatus = StringTable.GetString1102() Then MsgBox(StringTable.LocalizedText7575() & IIf(thirdStatus = StringTable.GetString1018(), StringTable.StringAt6518(), StringTable.DecodedText3239()) & StringTable.LocalizedText7577(), MsgBoxStyle.Information) : Exit Sub
        Else
            ' With no flag set, all four statuses are tested against GetString1018 in the order
            ' third, first, second, fourth. The first match shows its own message and exits.
            If thirdStatus = StringTable.GetString1018() Then MsgBox(StringTable.LocalizedText7578(), MsgBoxStyle.Information) : Exit Sub
            If firstStatus = StringTable.GetString1018() Then MsgBox(StringTable.LocalizedText7579(), MsgBoxStyle.Information) : Exit Sub
            If secondStatus = StringTable.GetString1018() Then MsgBox(StringTable.LocalizedText7580(), MsgBoxStyle.Information) : Exit Sub
            If fourthStatus = StringTable.GetString1018() Then MsgBox(StringTable.LocalizedText7581(), MsgBoxStyle.Information) : Exit Sub
        End If
        Try
            ' Permission gate for the current mode; VB's And/Or evaluate both sides. A refusal
            ' returns focus to the grid before exiting.
            If (CurrentMode = ModeSummary And Not DataHelpers.CanEditSummary) Or (CurrentMode = AdminRole And Not DataHelpers.CanEditAdmin) Then MsgBox(StringTable.LocalizedText7582(), vbInformation) : DataGrid1.Focus() : Exit Sub
            ' Only months 1 to 12 are checked against the lock grid, so any other parsed value
            ' skips the lock check. For example, month 3 under AdminRole reads ScoreGrid(3, 6),
            ' and a value of 1 refuses.
            Dim entryMonth As Integer = DateHelper.ParseMonth(DataGrid1.CurrentRow.Cells(GetTextColumn20.Name).Value)
            If entryMonth >= 1 And entryMonth <= 12 Then
                If CurrentMode = AdminRole Then
                    If DataHelpers.ScoreGrid(entryMonth, 6) = 1 Then
                        MsgBox(StringTable.CachedText1230(), MsgBoxStyle.Information)
                        Exit Sub
                    End If
                ElseIf CurrentMode = ModeSummary Then
                    If DataHelpers.ScoreGrid(entryMonth, 7) = 1 Then
                        MsgBox(StringTable.CachedText1230(), MsgBoxStyle.Information)
                        Exit Sub
                    End If
                End If
            End If
            ' In these three modes a linked reference is looked up for the same row. A non-empty
            ' result triggers a Yes/No prompt that defaults to No, and anything but Yes cancels. A
            ' failing lookup is swallowed and editing continues as if nothing were linked.
            If CurrentMode = ModeSummary Or CurrentMode = CategoryExpense Or CurrentMode = CategoryTransfer Then
                Dim linkedRef As String = ""
                Try
                    linkedRef = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7583() + _documentCode + StringTable.GetString1046() & DataGrid1(GetColumn35.Name, DataGrid1.CurrentRow.Index).Value, True).ToString.Trim
                    If linkedRef <> StringTable.EmptyText() Then If MsgBox(StringTable.LocalizedText7584() & linkedRef & StringTable.LocalizedText7585(), vbExclamation + vbYesNo + vbDefaultButton2) <> vbYes Then Exit Sub
                Catch
                End Try
            End If
            ' The items grid is cleared only after every check above has passed, so a refusal
            ' or a declined prompt leaves it as it was.
            Try
                GetItemsGrid.Rows.Clear()
            Catch
            End Try
            ' Marks the form as editing an existing record with unsaved changes.
            _editingExisting = True : IsDirty = True
            Label1.ForeColor = Color.Maroon
            ' Remembers the row and column so the grid position can be restored later; skipped
            ' when there is no current cell.
            If Not IsNothing(DataGrid1.CurrentCell) Then _lastRowIndex = DataGrid1.CurrentCell.RowIndex : ColumnIndex = DataGrid1.CurrentCell.ColumnIndex
            Label2.Visible = False
            TextBox1.Visible = False
            GetRadioButton23.Visible = False
            GetRadioButton13.Visible = False
            ' Hides the action buttons and raises Panel1 as the editing surface. GridPanel is
            ' disabled next so the selected row cannot change while editing.
            GetButton1.Visible = False : GetVerifyGstinButton.Visible = False : GetButton04.Visible = False : PrintButton.Visible = False : Panel1.Visible = True : Panel1.Enabled = True
            Panel1.BringToFront()
            GridPanel.Enabled = False
            GetClearButton.Visible = False
            DetailTextbox.Enabled = False
            ' Cleared first so that, if the lookup below throws, the box stays unchecked rather
            ' than keeping a previous record's value.
            ActiveCheckBox.Checked = False
            Try
                ActiveCheckBox.Checked = IIf(DataHelpers.TargetObject(DataHelpers.CurrentKey) = StringTable.GetString1018(), True, False)
            Catch
            End Try
            EditButton.Visible = False : AddNewButton.Visible = False
            ' Fills the panel for the chosen record, after which focus moves to the date picker.
            LoadRecordDetails()
            Me.DatePicker1.Focus()
        Catch ex As Exception
            ' Any error here is reported with Err's description and source. Control changes made
            ' before the failure are not undone.
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub

    Private Sub DeleteRecord(sender As Object, e As EventArgs)
        Try
            ' Same gate as editing, but checks the delete permissions.
            If (CurrentMode = ModeSummary And Not DataHelpers.CanDeleteSummary) Or (CurrentMode = AdminRole And Not DataHelpers.CanDeleteAdmin) Then
                MsgBox(StringTable.LazyString2179(), vbInformation) : DataGrid1.Focus()
            Else
                ' Focuses the grid before the current row is read.
                DataGrid1.Focus()
                ' Month lock as in editing, column 6 for AdminRole and 7 for ModeSummary, with a
                ' delete-specific message.
                Dim entryMonth As Integer = DateHelper.ParseMonth(DataGrid1.CurrentRow.Cells(GetTextColumn20.Name).Value)
                If entryMonth >= 1 And entryMonth <= 12 Then
                    If CurrentMode = AdminRole Then
                        If DataHelpers.ScoreGrid(entryMonth, 6) = 1 Then MsgBox(StringTable.CachedText1253(), MsgBoxStyle.Information) : Exit Sub
                    ElseIf CurrentMode = ModeSummary Then
                        If DataHelpers.ScoreGrid(entryMonth, 7) = 1 Then MsgBox(StringTable.CachedText1253(), MsgBoxStyle.Information) : Exit Sub
                    End If
                End If
                ' Two successive confirmations, each defaulting to No; both must be answered Yes.
                If MsgBox(StringTable.LocalizedText7586(), vbCritical + vbYesNo + vbDefaultButton2, StringTable.CachedText1255()) = vbYes Then
                    If MsgBox(StringTable.CachedText1256(), vbCritical + vbYesNo + vbDefaultButton2, StringTable.CachedText1255()) = vbYes Then
                        ' The key is captured once, and every command below is built from it.
                        CurrentId = DataGrid1.CurrentRow.Cells(GetColumn35.Name).Value
                        ' These two calls run before the store commands. Their failures are
                        ' ignored, so deletion still proceeds.
                        Try : RecalculateCurrentRow() : Catch : End Try
                        Try : Import(-1, True) : Catch : End Try
                        ' Three commands keyed by CurrentId, combined with _documentCode, _cycle
                        ' and ParentId respectively.
                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetText3687() + _documentCode + StringTable.GetString1046() & CurrentId, True, True, StringTable.EmptyText())
                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7587() & _cycle & StringTable.StringAt7263() & CurrentId, True, True, StringTable.EmptyText())
                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7588() & ParentId & StringTable.StringAt7263() & CurrentId, True, True, StringTable.EmptyText())
                        ' This extra command runs only in ModeSummary.
                        If CurrentMode = ModeSummary Then DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7589() & IIf(CurrentMode = AdminRole, 1, 0) & StringTable.LocalizedText7590() & CurrentId, True, True, StringTable.EmptyText())
                        Try
                            ' Runs only when _viewMode is 2 and the row's GetTextColumn18 cell
                            ' equals CachedText1434; any failure is ignored.
                            If _viewMode = 2 And DataGrid1.CurrentRow.Cells(GetTextColumn18.Name).Value = StringTable.CachedText1434() Then DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7591() & CurrentId, False, True, StringTable.EmptyText())
                        Catch
                        End Try
                        ' The grid row is removed only after the store commands, and its index is
                        ' kept in _lastRowIndex.
                        _lastRowIndex = DataGrid1.CurrentRow.Index : DataGrid1.Rows.RemoveAt(_lastRowIndex)
                        UpdateControlStates()
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
        ' Reached on completion, on a permission refusal or after an error. The month-lock exits
        ' leave the sub before this line.
        DataGrid1.Focus()
    End Sub
End Class
End Namespace
