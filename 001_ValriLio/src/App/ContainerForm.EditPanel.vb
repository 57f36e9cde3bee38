' Runs the entry panel of ContainerForm: it validates the entry fields before a save and drives
' two pop-up lookup lists, dgCategoryList in pnlMajorList and dgPONumberList in pnlPONumberList,
' that fill CBVendorCode and txtPONumber. Leaving an input box while its text equals
' StringTable.EmptyText(), or pressing Space, opens a list and disables pnlInput. Pressing Enter
' in that list copies the row's id and text back and hides the list again. The two lists share the
' IsHandlingEvent flag, and SecondSelectedRecordId, set from the second list, is what
' LoadRecordDetails and OpenListFormForRecord later query or pass on. RefreshGrid and
' RefreshSecondGrid must run first to fill the grids, and the other methods open the linked entry
' and list forms on Forms2.MainForm.
Imports App.Forms
Imports DataEntry
Imports Localization

Namespace App
Partial Public Class ContainerForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Mode constants compared with CurrentMode to pick a query text, an OpenMode or which MONEY
    ''' column LoadRecordDetails reads.
    ''' </summary>
    Public ReadOnly NewModeValue As Object
    Public ReadOnly EditModeValue As Object
    ''' <summary>
    ''' Also concatenated as text into the query in ValidateEntry, so the value's string form
    ''' matters.
    ''' </summary>
    Public CurrentMode As Integer
    Dim PrefixNumber As Integer
    ''' <summary>
    ''' Id of the row last picked in dgCategoryList. A value above 0 makes ShowEditPanel reselect
    ''' that row, and OnUseFilterToggled resets it to 0.
    ''' </summary>
    Dim SelectedRecordId As Integer
    ''' <summary>
    ''' Id of the row last picked in dgPONumberList. It is the key in LoadRecordDetails' query and
    ''' the RecordId passed by OpenListFormForRecord.
    ''' </summary>
    Dim SecondSelectedRecordId As Integer
    ''' <summary>
    ''' When True, ValidateEntry adds PrefixNumber to its query and LoadRecordDetails leaves
    ''' MONEY.Text unchanged.
    ''' </summary>
    Dim UseAlternatePrefix As Boolean
    ''' <summary>
    ''' Shared by both leave handlers and both Show panel methods, so opening one list also affects
    ''' whether the next leave of either input box opens a list.
    ''' </summary>
    Dim IsHandlingEvent As Boolean

    ''' <summary>
    ''' Checks run in this order, and the first failure shows a message (except for the date range),
    ''' focuses the control and returns False. Only when all pass is the query run, with single
    ''' quotes in the number doubled so they stay inside its string literal. A result above 0 gives
    ''' False, which the user can overturn by answering Yes. For example, a result of 1 leads to the
    ''' prompt, and a result of 0 returns True at once.
    ''' </summary>
    Private Function ValidateEntry() As Boolean
        Dim dc As Boolean = False

        If taxTo.IsBlankDate(StringTable.EmptyText(), False) Then
            MsgBox(StringTable.BlankDateText(), MsgBoxStyle.Information, StringTable.GetString1067())
            taxTo.Focus()
        ElseIf DateHelper.IsDateInRange(taxTo.Text, StringTable.GetString1070() & CStr(DataHelpers.currentPeriod), StringTable.GetString1071() & CStr(DataHelpers.currentPeriod + 1)) = False Then
            taxTo.Focus()
        ElseIf txtNumber.Text.Trim = StringTable.EmptyText() Then
            MsgBox(StringTable.BlankNumberText(), MsgBoxStyle.Critical)
            txtNumber.Focus()
        ElseIf chkProduct.Checked = False And CBVendorCode.Text.Trim = StringTable.EmptyText() Then
            MsgBox(StringTable.GetString1066(), MsgBoxStyle.Information, StringTable.GetString1067())
            CBVendorCode.Focus()
        ElseIf chkProduct.Checked = True And txtProductCode.Text.Trim = StringTable.EmptyText() Then
            MsgBox(StringTable.GetString9016(), MsgBoxStyle.Information, StringTable.GetString1067())
            txtProductCode.Focus()
        ElseIf txtPONumber.Text.Trim = StringTable.EmptyText() Then
            MsgBox(StringTable.BlankPONumberText(), MsgBoxStyle.Information)
            txtPONumber.Focus()
        ElseIf nmqty.Value() = 0 Then
            MsgBox(StringTable.LocalizedText7691(), MsgBoxStyle.Information, StringTable.GetString1067())
            nmqty.Focus()
        Else

            dc = IIf(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.DuplicateQueryText() & CStr(CurrentMode) & StringTable.DuplicateQueryNumberText() & txtNumber.Text.Trim.Replace("'", "''") & StringTable.GetString1059() & IIf(UseAlternatePrefix, StringTable.StringAt7324() & CStr(PrefixNumber), StringTable.EmptyText()), True) > 0, False, True)
            If dc = False Then
                If MsgBox(StringTable.ConfirmNumberText() & txtNumber.Text.Trim & StringTable.ConfirmNumberSuffixText(), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then dc = True Else txtNumber.Focus()
            End If
        End If
        Return dc
    End Function

    Private Sub OpenAddItem(sender As System.Object, e As System.EventArgs)
        Forms2.MainForm.EntryForm().IsStandalone = False
        Forms2.MainForm.EntryForm().IsCalledFromEntry = True
        ' Choice29 is chosen when CurrentMode equals NewModeValue, otherwise Choice38.
        ' OpenEditForm tests EditModeValue instead, so a mode equal to neither gives different
        ' choices in the two methods.
        Forms2.MainForm.EntryForm().OpenMode = IIf(CurrentMode = NewModeValue, BalanceTools.Choice29, BalanceTools.Choice38)
        Forms2.MainForm.EntryForm().Show()
    End Sub

    Private Sub OnCancelClick(sender As System.Object, e As System.EventArgs)
        CloseEntry()
    End Sub

    ''' <summary>
    ''' Does nothing until a PO number is present. It reads only the first row returned for
    ''' SecondSelectedRecordId, sets both decimal places from it, fills MONEY by mode unless
    ''' UseAlternatePrefix is set, then calls ShowDetails. With no row, nothing is changed.
    ''' </summary>
    Private Sub LoadRecordDetails(sender As System.Object, e As System.EventArgs)
        If txtPONumber.Text.Trim <> StringTable.EmptyText() Then
            Dim dr As OleDb.OleDbCommand = New OleDb.OleDbCommand(StringTable.GetString8842() & CStr(Me.SecondSelectedRecordId), DataHelpers.ConnectionHolder.connectionString)
            Dim dt As OleDb.OleDbDataReader = Nothing
            Try
            dt = dr.ExecuteReader
            ' Read moves to the first row. HasRows on the next line only tells whether any row
            ' came back.
            dt.Read()

            If dt.HasRows = True Then
                nmqty.DecimalsPlaces = dt.Item(StringTable.GetString8843())
                MONEY.DecimalsPlaces = dt.Item(StringTable.GetString8848())

                If UseAlternatePrefix = False Then MONEY.Text = IIf(CurrentMode = NewModeValue, dt.Item(StringTable.GetString9056()).ToString, dt.Item(StringTable.GetString9062()).ToString)

                ShowDetails()
            End If

            ' This line runs even if something above threw, so the command and reader are always
            ' closed.
            Finally
            Call DataHelpers.CloseConnection(dr, dt, Nothing)
            End Try
        End If
    End Sub

    Private Sub OpenListForm(sender As System.Object, e As System.EventArgs)
        Forms2.MainForm.ListForm().IsStandalone = False
        Forms2.MainForm.ListForm().IsCalledFromEntry = True
        Forms2.MainForm.ListForm().Show()
    End Sub

    ''' <summary>
    ''' Unlike OpenListForm, this passes SecondSelectedRecordId so the list form opens on the PO
    ''' chosen in dgPONumberList.
    ''' </summary>
    Private Sub OpenListFormForRecord(sender As System.Object, e As System.EventArgs)
        If txtPONumber.Text.Trim <> StringTable.EmptyText() Then
            Forms2.MainForm.ListForm().IsStandalone = False
            Forms2.MainForm.ListForm().IsCalledFromEntry = True
            Forms2.MainForm.ListForm().RecordId = SecondSelectedRecordId
            Forms2.MainForm.ListForm().Show()
        End If
    End Sub

    Private Sub OnGridEnterKey(sender As Object, e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                ' Marking the key handled keeps the grid from acting on Enter itself, so
                ' CurrentRow is still the row the user picked when it is read below.
                e.Handled = True

                SelectedRecordId = dgCategoryList.CurrentRow.Cells(dgCategoryListA.Name).Value
                CBVendorCode.Text = dgCategoryList.CurrentRow.Cells(dgCategoryListB.Name).Value
                txtMajor.Text = dgCategoryList.CurrentRow.Cells(dgCategoryListC.Name).Value

                ' Reached only if all three reads succeed. If one throws, the catch leaves the
                ' list open, and fields set before the failure keep their new values.
                HideEditPanel(sender, e)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' When pnlInput is visible, it gets re-enabled with focus on the vendor box. Otherwise the
    ''' lookup button is re-enabled and focus goes to the save button.
    ''' </summary>
    Private Sub HideEditPanel(sender As System.Object, e As System.EventArgs)
        pnlMajorList.Visible = False
        If pnlInput.Visible Then
            pnlInput.Enabled = True
            CBVendorCode.Focus()
        Else
            BtnGetMajor.Enabled = True
            BtnSave.Focus()
        End If
    End Sub

    Private Sub ShowEditPanel(sender As Object, e As System.EventArgs)
        ' Setting the flag first means the leave event raised when focus moves into the grid is
        ' absorbed by OnFilterBoxLeave instead of reopening the list.
        IsHandlingEvent = True

        If SelectedRecordId > 0 Then
            ' Despite their names, firstRow and lastRow hold column indexes, the B column and the
            ' id column, which SelectMatchingRow uses to find SelectedRecordId.
            Dim firstRow As Integer = dgCategoryList.Columns(dgCategoryListB.Name).Index
            Dim lastRow As Integer = dgCategoryList.Columns(dgCategoryListA.Name).Index

            Call DataHelpers.SelectMatchingRow(dgCategoryList, firstRow, lastRow, SelectedRecordId)
            Call FormatGrid(dgCategoryList)
        ElseIf dgCategoryList.RowCount > 0 Then
            dgCategoryList.Item(dgCategoryListB.Name, 0).Selected = True
        End If

        pnlMajorList.Visible = True
        pnlMajorList.BringToFront()
        ' Disabling pnlInput keeps the entry fields locked while the list is open. HideEditPanel
        ' or the Enter handler unlocks them.
        pnlInput.Enabled = False
        dgCategoryList.Focus()
    End Sub

    Private Sub OnRefreshClick(sender As System.Object, e As System.EventArgs)
        RefreshGrid()
    End Sub

    Private Sub OnFilterBoxLeave(sender As Object, e As System.EventArgs)
        ' Alternates while the vendor box stays at EmptyText(): a leave with the flag False opens
        ' the list, and the next leave only clears the flag. A Space press or the second list
        ' setting the flag also makes the next leave skip opening.
        If CBVendorCode.Text.Trim = StringTable.EmptyText() Then
            Try
                If IsHandlingEvent = False Then
                    IsHandlingEvent = True
                    ShowEditPanel(sender, e)
                Else
                    IsHandlingEvent = False
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub OnGridSpaceKey(sender As Object, e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Space Then
            e.Handled = True
            ShowEditPanel(sender, e)
        End If
    End Sub

    Public Sub RefreshGrid()
        Try
            Dim conn As OleDb.OleDbConnection = DataHelpers.ConnectionHolder2.connectionString
            ' Choice38 is used when CurrentMode equals EditModeValue, otherwise Choice29. This is
            ' the reverse test of OpenAddItem.
            Dim sqly As String = StringTable.GetCachedString2912() & IIf(CurrentMode = EditModeValue, BalanceTools.Choice38, BalanceTools.Choice29) & StringTable.GetString1023()
            Dim apdtg As DataGridView = dgCategoryList

            Call DataHelpers.FillGrid(conn, sqly, apdtg)
            Call FormatGrid(apdtg)

            ' When the layout record matches, every visible column from index 1 on is hidden and
            ' shown again only if an enabled SecondaryRows entry names it. Column 0 is never
            ' touched.
            If ImportModule.RecordValues(CInt(ImportModule.ListLayoutIndex)) = StringTable.GetString1018() Then
                Dim i As Integer

                For i = 1 To dgCategoryList.ColumnCount - 1
                    If dgCategoryList.Columns(i).Visible Then
                        dgCategoryList.Columns(i).Visible = False

                        For j As Integer = 0 To ImportModule.SecondaryRows.Count - 1
                            If ImportModule.SecondaryRows(j)(2) = True Then
                                ' The entry's name is compared with the upper-cased
                                ' DataPropertyName. For example, an entry (QTY, 3, True) shows a
                                ' column bound to qty at DisplayIndex 3, while a column with no
                                ' enabled entry stays hidden.
                                If ImportModule.SecondaryRows(j)(0) = UCase(dgCategoryList.Columns(i).DataPropertyName) Then
                                    dgCategoryList.Columns(i).DisplayIndex = ImportModule.SecondaryRows(j)(1)
                                    dgCategoryList.Columns(i).Visible = True
                                    Exit For
                                End If
                            End If
                        Next
                    End If
                Next
            End If
            dgCategoryList.Focus()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Filters on the column of the current cell. A row stays visible when that cell's text
    ''' contains the filter text, ignoring case. A row whose cell or visibility change throws keeps
    ''' its previous state. Without a current cell nothing happens.
    ''' </summary>
    Private Sub FilterRows(sender As Object, e As System.EventArgs)
        If IsNothing(dgCategoryList.CurrentCell) = False Then
            If TCategory.Text.Trim <> StringTable.EmptyText() Then
                For i As Integer = 0 To dgCategoryList.RowCount - 1
                    Try
                        dgCategoryList.Rows(i).Visible = IIf(dgCategoryList.Rows(i).Cells(dgCategoryList.CurrentCell.ColumnIndex).Value.ToString.ToUpper.IndexOf(TCategory.Text.ToUpper) > -1, True, False)
                    Catch
                    End Try
                Next
            Else
                MsgBox(StringTable.GetCachedString2913())
            End If
        End If
    End Sub

    Private Sub ShowAllRows(sender As System.Object, e As System.EventArgs)
        For i As Integer = 0 To dgCategoryList.RowCount - 1
            Try
                dgCategoryList.Rows(i).Visible = True
            Catch
            End Try
        Next
    End Sub

    Private Sub OpenEditForm(sender As System.Object, e As System.EventArgs)
        Forms2.MainForm.EntryForm().IsStandalone = False
        Forms2.MainForm.EntryForm().IsCalledFromEntry = True
        Forms2.MainForm.EntryForm().OpenMode = IIf(CurrentMode = EditModeValue, BalanceTools.Choice38, BalanceTools.Choice29)
        Forms2.MainForm.EntryForm().Show()
    End Sub

    Private Sub OpenSelectedRecord(sender As Object, e As System.EventArgs)
        If IsNothing(dgCategoryList.CurrentRow) = False Then
            Forms2.MainForm.EntryForm().IsStandalone = False
            Forms2.MainForm.EntryForm().IsCalledFromEntry = True
            Forms2.MainForm.EntryForm().RecordId = dgCategoryList.CurrentRow.Cells(dgCategoryListA.Name).Value
            Forms2.MainForm.EntryForm().Show()
        End If
    End Sub

    ''' <summary>
    ''' Unlike ShowEditPanel, this sets IsHandlingEvent only after choosing the row, and with no
    ''' rows it first sends focus to the add button.
    ''' </summary>
    Private Sub ShowSecondEditPanel(sender As Object, e As EventArgs)
        If SecondSelectedRecordId > 0 Then
            Dim firstRow As Integer = dgPONumberList.Columns(dgPONumberListB.Name).Index
            Dim lastRow As Integer = dgPONumberList.Columns(dgPONumberListA.Name).Index

            Call DataHelpers.SelectMatchingRow(dgPONumberList, firstRow, lastRow, SecondSelectedRecordId)
            Call FormatSecondGrid(dgPONumberList)
        ElseIf dgPONumberList.RowCount > 0 Then
            dgPONumberList.Item(dgPONumberListB.Name, 0).Selected = True
            dgPONumberList.Focus()
        Else
            BtnAddNewPONumber.Focus()
        End If

        IsHandlingEvent = True
        pnlPONumberList.Visible = True
        pnlPONumberList.BringToFront()
        pnlInput.Enabled = False
        dgPONumberList.Focus()
    End Sub

    ''' <summary>
    ''' Always re-enables pnlInput, whereas HideEditPanel checks whether pnlInput is visible first.
    ''' </summary>
    Private Sub HideSecondEditPanel(sender As System.Object, e As System.EventArgs)
        pnlPONumberList.Visible = False
        pnlInput.Enabled = True
        txtPONumber.Focus()
    End Sub

    Private Sub OnSecondGridSpaceKey(sender As Object, e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Space Then ShowSecondEditPanel(sender, e)
    End Sub

    ''' <summary>
    ''' Same alternating flag rule as OnFilterBoxLeave, applied to txtPONumber and the second list.
    ''' </summary>
    Private Sub OnSecondFilterBoxLeave(sender As Object, e As System.EventArgs)
        Try
            If txtPONumber.Text.Trim = StringTable.EmptyText() Then
                If IsHandlingEvent = False Then
                    IsHandlingEvent = True
                    ShowSecondEditPanel(sender, e)
                Else
                    IsHandlingEvent = False
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Public Sub RefreshSecondGrid()
        Try
            Dim conn As OleDb.OleDbConnection = DataHelpers.ConnectionHolder.connectionString
            ' currentPeriod is placed into the query twice, so the list follows the current period
            ' in DataHelpers each time it is refreshed.
            Dim sqly As String = StringTable.StringAt7166() & CStr(DataHelpers.currentPeriod) & StringTable.SecondListQueryText() & CStr(DataHelpers.currentPeriod) & StringTable.StringAt7168()
            Dim apdtg As DataGridView = dgPONumberList

            Call DataHelpers.FillGrid(conn, sqly, apdtg)
            Call FormatSecondGrid(apdtg)

            If ImportModule.RecordValues(CInt(ImportModule.SecondListLayoutIndex)) = StringTable.GetString1018() Then
                Dim i As Integer

                ' Same layout rule as RefreshGrid, but it starts at column 0 and matches against
                ' PrimaryRows. It also leaves focus where it was.
                For i = 0 To dgPONumberList.ColumnCount - 1
                    If dgPONumberList.Columns(i).Visible Then
                        dgPONumberList.Columns(i).Visible = False

                        For j As Integer = 0 To ImportModule.PrimaryRows.Count - 1
                            If ImportModule.PrimaryRows(j)(2) = True Then
                                If ImportModule.PrimaryRows(j)(0) = UCase(dgPONumberList.Columns(i).DataPropertyName) Then
                                    dgPONumberList.Columns(i).DisplayIndex = ImportModule.PrimaryRows(j)(1)
                                    dgPONumberList.Columns(i).Visible = True
                                    Exit For
                                End If
                            End If
                        Next
                    End If
                Next
            End If
        Catch
        End Try
    End Sub

    Private Sub FilterSecondGridRows(sender As Object, e As System.EventArgs)
        If IsNothing(dgPONumberList.CurrentCell) = False Then
            If TPONumber.Text.Trim <> StringTable.EmptyText() Then
                For i As Integer = 0 To dgPONumberList.RowCount - 1
                    Try
                        dgPONumberList.Rows(i).Visible = IIf(dgPONumberList.Rows(i).Cells(dgPONumberList.CurrentCell.ColumnIndex).Value.ToString.ToUpper.IndexOf(TPONumber.Text.ToUpper) > -1, True, False)
                    Catch
                    End Try
                Next
            Else
                MsgBox(StringTable.GetCachedString2913())
            End If
        End If
    End Sub

    Private Sub ShowAllSecondGridRows(sender As System.Object, e As System.EventArgs)
        For i As Integer = 0 To dgPONumberList.RowCount - 1
            Try
                dgPONumberList.Rows(i).Visible = True
            Catch
            End Try
        Next
    End Sub

    Private Sub OpenSecondaryAddItem(sender As System.Object, e As System.EventArgs)
        Forms2.MainForm.ListForm().IsStandalone = False
        Forms2.MainForm.ListForm().IsCalledFromEntry = True
        Forms2.MainForm.ListForm().Show()
    End Sub

    Private Sub OpenSelectedSecondaryRecord(sender As Object, e As System.EventArgs)
        If IsNothing(dgPONumberList.CurrentRow) = False Then
            Forms2.MainForm.ListForm().IsStandalone = False
            Forms2.MainForm.ListForm().IsCalledFromEntry = True
            Forms2.MainForm.ListForm().RecordId = dgPONumberList.CurrentRow.Cells(dgPONumberListA.Name).Value
            Forms2.MainForm.ListForm().Show()
        End If
    End Sub

    Private Sub OnSecondGridEnterKey(sender As Object, e As System.Windows.Forms.KeyEventArgs)
        ' The null check on CurrentRow avoids the exception that OnGridEnterKey relies on its
        ' catch to absorb. The id stored here drives LoadRecordDetails and OpenListFormForRecord.
        If e.KeyCode = Keys.Enter AndAlso IsNothing(dgPONumberList.CurrentRow) = False Then
            SecondSelectedRecordId = dgPONumberList.CurrentRow.Cells(dgPONumberListA.Name).Value
            txtPONumber.Text = dgPONumberList.CurrentRow.Cells(dgPONumberListB.Name).Value

            HideSecondEditPanel(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Checking chkProduct shows the product code panel, locks vendor entry and clears
    ''' SelectedRecordId, so the next ShowEditPanel falls back to the first row.
    ''' </summary>
    Private Sub OnUseFilterToggled(sender As Object, e As EventArgs)
        pnlProductCode.Visible = chkProduct.Checked
        CBVendorCode.Enabled = Not chkProduct.Checked
        BtnBrowseVendor.Enabled = Not chkProduct.Checked
        If chkProduct.Checked Then SelectedRecordId = 0
    End Sub
End Class
End Namespace
