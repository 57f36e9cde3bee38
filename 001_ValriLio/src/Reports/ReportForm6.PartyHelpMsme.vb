Imports MessagingToolkit.QRCode.Codec
Imports System.Data.OleDb
Imports mySWTOOL.melraRel
Imports App.Forms2
Imports App.Forms
Imports System.Math
Imports System.ComponentModel
Imports Localization


Namespace Reports
Partial Public Class ReportForm6
    Inherits Form


    Private Sub OnConfirmClick2(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If chkByCode.Checked = True And CType(txtCodeHelp, TextBox).Text.Trim = StringTable.Blank() Then
                MsgBox(StringTable.LookupString18664(), MsgBoxStyle.Information)
                CType(txtCodeHelp, Control).Focus()
            ElseIf chkBySelection.Checked = True And txtSelection.Text.Trim = StringTable.Blank() Then
                MsgBox(StringTable.LookupString18665(), MsgBoxStyle.Information)
                txtSelection.Focus()
            Else
                If CurrentMode = BlankValue Then
                    ReportHelpers.ShowReportForm(CInt(ReportHelpers.Slot60), Me, True, False, False)
                Else
                    ReportHelpers.ShowReportForm(CInt(ReportHelpers.Slot54), Me, True, False, False)
                End If
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub
    Private Sub ToggleFieldEnabled(ByVal sender As Object, ByVal e As EventArgs)
        CType(txtCodeHelp, Control).Enabled = chkByCode.Checked
    End Sub
    Private Sub EnableInputAndReset(ByVal sender As Object, ByVal e As EventArgs)
        txtSelection.Enabled = True
        CType(btnSelection, Control).Enabled = True
        txtSelection.Text = StringTable.Blank()
    End Sub
    Private Sub DisableInputAndReset(ByVal sender As Object, ByVal e As EventArgs)
        txtSelection.Enabled = False
        CType(btnSelection, Control).Enabled = False
        txtSelection.Text = StringTable.Blank()
    End Sub
    Private Sub OnFormKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        DataHelpers.HandleKeyCode(sender, e.KeyCode)
    End Sub
    Private Sub UpdateDetailVisibility(ByVal sender As Object, ByVal e As EventArgs)
        If Not IsFiltered Then
            DetailLabel.Visible = optDetail.Checked
            DetailBox.Visible = optDetail.Checked
        End If
    End Sub
    Private Sub UpdateOptionVisibility(ByVal sender As Object, ByVal e As EventArgs)
        OptionLabel1.Visible = chkOptions.Checked
        CType(OptionBox1, Control).Visible = chkOptions.Checked
        OptionLabel2.Visible = chkOptions.Checked
        OptionBox2.Visible = chkOptions.Checked
        CType(OptionBox3, Control).Visible = chkOptions.Checked
        chkRecentOption.Visible = chkOptions.Checked And DataHelpers.RunCounter >= 2018
        OptionLabel3.Visible = chkOptions.Checked
        If chkOptions.Checked = False Then chkRecentOption.Checked = False
    End Sub
    Private Sub OnGridKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                e.Handled = True
                If CType(SelectionPanel, Control).Visible Then
                    txtSelection.Text = grdItems.CurrentRow.Cells(colCode.Name).Value
                    grdItems.CurrentRow.Cells(colSelect.Name).Value = True
                Else
                    txtSecondary.Text = grdItems.CurrentRow.Cells(colCode.Name).Value
                End If
                ApplySelectionToText(sender, e)
            End If
        Catch
        End Try
    End Sub
    Private Sub ApplySelectionToText(ByVal sender As Object, ByVal e As EventArgs)
        Dim selectedCount As Integer = 0
        Dim lastCode As String = StringTable.Blank()
        For i As Integer = 0 To grdItems.RowCount - 1
            If grdItems.Item(colSelect.Name, i).Value = True Then
                lastCode = grdItems.Item(colCode.Name, i).Value.ToString.Trim
                selectedCount += 1
            End If
        Next
        CType(pnlGrid, Control).Visible = False
        If CType(SelectionPanel, Control).Visible Then
            If selectedCount > 1 Then
                txtSelection.Text = StringTable.LookupString18666() & selectedCount
            ElseIf selectedCount > 0 Then
                txtSelection.Text = lastCode
            Else
                txtSelection.Text = StringTable.Blank()
            End If
            txtSelection.Enabled = True
            txtSelection.Focus()
        Else
            If selectedCount > 1 Then
                txtSecondary.Text = StringTable.LookupString18666() & selectedCount
            ElseIf selectedCount > 0 Then
                txtSecondary.Text = lastCode
            Else
                txtSecondary.Text = StringTable.Blank()
            End If
            txtSecondary.Enabled = True
            txtSecondary.Focus()
        End If
    End Sub
    Private Sub LoadFilteredGrid(ByVal sender As Object, ByVal e As EventArgs)
        Dim connection As OleDbConnection = DataHelpers.ConnectionHolder2.connectionString
        Dim sql As String = StringTable.LookupString18667() & IIf(cboFilter.SelectedIndex > 0, StringTable.LazyString1972() & cboFilter.Text & StringTable.GetString1059(), StringTable.Blank()) & StringTable.LazyString1934()
        Dim grid As DataGridView = grdItems : DataHelpers.FillGrid(connection, sql, grid) : ApplyGridStyle(grid)
    End Sub
    Private Sub ShowGridPanel(ByVal sender As Object, ByVal e As EventArgs)
        If chkSelectAll.Checked Then
            txtSecondary.Text = StringTable.Blank()
        End If
        _isInitialized = True
        CType(pnlGrid, Control).Visible = True
        CType(pnlGrid, Control).BringToFront()
        txtSecondary.Enabled = False
        grdItems.Focus()
    End Sub
    Private Sub ShowSecondaryGrid(ByVal sender As Object, ByVal e As EventArgs)
        _isInitialized = True
        CType(pnlGrid, Control).Visible = True
        CType(pnlGrid, Control).BringToFront()
        txtSelection.Enabled = False
        grdItems.Focus()
    End Sub
    Private Sub OnPrimaryTextEnter(ByVal sender As Object, ByVal e As EventArgs)
        CType(btnSecondary, Control).Visible = True
        If txtSecondary.Text.Trim = StringTable.Blank() Then
            Try
                If _isInitialized = False Then
                    _isInitialized = True
                    ShowGridPanel(sender, e)
                Else
                    _isInitialized = False
                End If
            Catch
            End Try
        End If
    End Sub
    Private Sub OnPrimaryKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Space Then
            e.Handled = True
            ShowGridPanel(sender, e)
        ElseIf e.KeyCode = Keys.Enter Then
            FileHelper.Keyboard.SendKeys(StringTable.CachedText1446())
        End If
    End Sub
    Private Sub OnSecondaryTextEnter(ByVal sender As Object, ByVal e As EventArgs)
        CType(btnSelection, Control).Visible = True
        If txtSelection.Text.Trim = StringTable.Blank() Then
            Try
                If _isInitialized = False Then
                    _isInitialized = True
                    ShowSecondaryGrid(sender, e)
                Else
                    _isInitialized = False
                End If
            Catch
            End Try
        End If
    End Sub
    Private Sub OnSecondaryKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Space Then
            e.Handled = True
            ShowSecondaryGrid(sender, e)
        ElseIf e.KeyCode = Keys.Enter Then
            FileHelper.Keyboard.SendKeys(StringTable.CachedText1446())
        End If
    End Sub
    Private Sub SetAllRowsChecked(ByVal sender As Object, ByVal e As EventArgs)
        For i As Integer = 0 To grdItems.RowCount - 1
            grdItems.Item(colSelect.Name, i).Value = chkSelectAll.Checked
        Next
    End Sub
    Private Sub ReloadGridLayout()
        Try
            Dim connection As OleDbConnection = DataHelpers.ConnectionHolder2.connectionString
            Dim sql As String = StringTable.LookupString17224() & IIf(Mode = BalanceTools.Choice33, BalanceTools.Choice38, BalanceTools.Choice29) & StringTable.LazyString1932()
            Dim grid As DataGridView = grdItems : DataHelpers.FillGrid(connection, sql, grid) : ApplyGridStyle(grid)
            grid = grdItems
            ScreenScaler.ScaleGridColumns(grid, -1) : ApplyGridStyle(grid)

            If DataEntry.ImportModule.RecordValues(DataEntry.ImportModule.ActiveIndex) = StringTable.GetString1018() Then
                For i As Integer = 1 To grdItems.ColumnCount - 1
                    If grdItems.Columns(i).Visible Then
                        grdItems.Columns(i).Visible = False
                        For j As Integer = 0 To DataEntry.ImportModule.SecondaryRows.Count - 1
                            If DataEntry.ImportModule.SecondaryRows(j)(2) = True Then
                                If DataEntry.ImportModule.SecondaryRows(j)(0) = UCase(grdItems.Columns(i).DataPropertyName) Then
                                    grdItems.Columns(i).DisplayIndex = DataEntry.ImportModule.SecondaryRows(j)(1)
                                    grdItems.Columns(i).Visible = True
                                    Exit For
                                End If
                            End If
                        Next
                    End If
                Next
            End If

        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub
    Private Sub FilterRowsByText(ByVal sender As Object, ByVal e As EventArgs)
        If IsNothing(grdItems.CurrentCell) = False Then
            If txtSearch.Text.Trim <> StringTable.Blank() Then
                For i As Integer = 0 To grdItems.RowCount - 1
                    Try
                        grdItems.Rows(i).Visible = IIf(grdItems.Rows(i).Cells(grdItems.CurrentCell.ColumnIndex).Value.ToString.ToUpper.IndexOf(txtSearch.Text.ToUpper) > -1, True, False)
                    Catch
                    End Try
                Next
            Else
                MsgBox(StringTable.LazyString1993())
            End If
        End If
    End Sub
    Private Sub UpdateInputEnabled(ByVal sender As Object, ByVal e As EventArgs)
        txtSecondary.Enabled = chkSecondary.Checked
        CType(btnSecondary, Control).Enabled = chkSecondary.Checked
    End Sub
    Private Sub ShowAllRows(ByVal sender As Object, ByVal e As EventArgs)
        For i As Integer = 0 To grdItems.RowCount - 1
            Try
                grdItems.Rows(i).Visible = True
            Catch
            End Try
        Next
    End Sub
    Public Function SaveRecords() As Boolean
        Dim resultText As String = StringTable.Blank()
        ReportHelpers.OutputBuffer = StringTable.Blank()
        Dim reportItems As New ArrayList
        Dim rows As New ArrayList
        Try
            Dim whereClause As String = StringTable.Blank() : Dim extraText As String = StringTable.Blank() : Dim totals(0 To 3) As Double
            If chkByCode.Checked Then whereClause &= StringTable.LookupString18651() & txtCodeHelp.HelpValues(txtCodeHelp.HelpValues.Length() - 1)
            If chkBySelection.Checked Then
                Dim selectedKeys(0) As Object
                Try
                    Dim keyCount As Integer = 1 : For i As Integer = 0 To grdItems.RowCount - 1
                        If CBool(grdItems.Item(colSelect.Name, i).Value) Then ReDim Preserve selectedKeys(keyCount) : selectedKeys(keyCount) = grdItems.Item(colKey.Name, i).Value : keyCount += 1
                    Next
                    If selectedKeys.Length > 1 Then
                        whereClause &= StringTable.LookupString18652()
                        For i As Integer = 1 To selectedKeys.Length - 1
                            whereClause += selectedKeys(i).ToString() & IIf(i < selectedKeys.Length() - 1, StringTable.GetString1076(), StringTable.Blank())
                        Next
                        whereClause &= StringTable.SuffixString()
                    End If
                Catch
                End Try
            End If
            If Not dtpFrom.IsBlankDate(StringTable.Blank(), False) Then whereClause &= StringTable.CachedString18230() & dtpFrom.SetDateInSaveFormat()
            If Not dtpTo.IsBlankDate(StringTable.Blank(), False) Then whereClause &= StringTable.CachedString18231() & dtpTo.SetDateInSaveFormat()
            If chkExtra.Checked Then whereClause &= StringTable.LookupString18668()
            ReportHelpers.OutputBuffer = FileHelper.FileSystem.ReadAllText(DataHelpers.TemplatePath & StringTable.LookupString18669())
            ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.GetCachedString8129(), IIf(Not dtpFrom.IsBlankDate(StringTable.Blank(), False), StringTable.GetCachedString8130() & CType(dtpFrom, MaskedTextBox).Text, StringTable.Blank()) & IIf(Not dtpTo.IsBlankDate(StringTable.Blank(), False), StringTable.GetCachedString8131() & CType(dtpTo, MaskedTextBox).Text, StringTable.Blank()))
            ReportHelpers.OutputBuffer = ReportHelpers.ApplyTemplateRow(ReportHelpers.OutputBuffer, 4)
            Try
                Dim dateHelper As New Mydate1.MyDate
                DataHelpers.ConnectionHolder2.command = New OleDbCommand(StringTable.GetCachedString2947() & IIf(Mode = BalanceTools.Choice33, StringTable.CachedText1270(), StringTable.CachedText1269()) & StringTable.LookupString18670() & whereClause & StringTable.StringAt18021(), DataHelpers.ConnectionHolder2.connectionString)
                DataHelpers.ConnectionHolder2.reader = DataHelpers.ConnectionHolder2.command.ExecuteReader : Do While DataHelpers.ConnectionHolder2.reader.Read() = True
                    Dim rowValues(0 To 7) As Object
                    rowValues(0) = ToolModule.SetDateInShowFormat(DataHelpers.ConnectionHolder2.reader(StringTable.CachedString723()))
                    rowValues(1) = DataHelpers.ConnectionHolder2.reader(StringTable.GetStringSlot2395()).ToString.Trim
                    If DataHelpers.ConnectionHolder2.reader(StringTable.StringAt6533()) > 0 Then
                        rowValues(2) = DataHelpers.ConnectionHolder2.reader(StringTable.StringAt6439()).ToString.Trim
                    Else
                        rowValues(2) = DataHelpers.GetScalarValue(DataHelpers.ConnectionHolder.connectionString, StringTable.QueryPrefix() & DataHelpers.ConnectionHolder2.reader(StringTable.LazyString2009()), True)
                    End If
                    rowValues(3) = DataHelpers.ConnectionHolder2.reader(StringTable.StringAt7202()).ToString.Trim
                    rowValues(4) = DataHelpers.ConnectionHolder2.reader(StringTable.StringAt6434()).ToString.Trim
                    rowValues(5) = dateHelper.AddDaysInDate(45, CStr(rowValues(0)))
                    rowValues(6) = ToolModule.GetDayDiff(DataHelpers.ConnectionHolder2.reader(StringTable.DateColumnName()), dtpReport.SetDateInSaveFormat(), True)
                    rowValues(7) = 45 - Val(rowValues(6))
                    rows.Add(rowValues)
                Loop : DataHelpers.CloseResources(DataHelpers.ConnectionHolder2.command, DataHelpers.ConnectionHolder2.reader, Nothing) : Dim tableData() As Object = {rows, StringTable.LookupString18671(), StringTable.LookupString17193(), StringTable.LookupString17195(), StringTable.ColumnHeaderText(), StringTable.LookupString18672(), StringTable.GetCachedString8148(), StringTable.LookupString18649(), StringTable.LookupString18673()}
                AddReportHeader(reportItems, lblTitle.Text & StringTable.LookupString18674() & CType(dtpReport, MaskedTextBox).Text, False, StringTable.Blank())
                reportItems.Add(New Object() {StringTable.TableKey(), tableData.Clone})
                ReportHelpers.OutputBuffer = ReportHelpers.RenderTableList(reportItems, ReportHelpers.OutputBuffer)
            Catch
                DataHelpers.CloseResources(DataHelpers.ConnectionHolder2.command, DataHelpers.ConnectionHolder2.reader, Nothing)
                MsgBox(Err.Description)
            End Try
        Catch
            MsgBox(Err.Description)
        End Try
        Return True
    End Function
End Class
End Namespace
