' Loads part records from a database into the form's grid, turns the checked grid rows into a
' printable text laid out in columns and pages, and keeps the buttons, highlight colours and help
' boxes in step with the grid and the type selector. LoadRecord fills one grid row, either by
' running its own query or from a reader the caller supplies, and then calls UpdateButtonStates to
' sort the grid and refresh the buttons. Reload refills the whole grid through
' DataHelpers.FillGrid and runs the same step. SelectedRowIndex is shared state: LoadRecord writes
' into that row when _isDirty is set, and UpdateButtonStates re-selects it after sorting, so it
' names a grid position rather than a record.
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports mySWTOOL
Imports Localization

Namespace App.Forms
Partial Public Class MainForm2
    Inherits System.Windows.Forms.Form
    'GoodUpdate到DB+Excel+Msg

    Public WebPartNo, CustomerUnitNo As Integer 'CustomerUnitNo=客戶單位編號; WebPartNo=網頁版料號(2或4)
    ''' <summary>
    ''' Grid row that LoadRecord overwrites when _isDirty is True, and that UpdateButtonStates
    ''' selects again after each sort.
    ''' </summary>
    Dim SelectedRowIndex As Integer
    ''' <summary>
    ''' Its Connection runs the single-part query in LoadRecord.
    ''' </summary>
    Dim Accessor As DataHelpers.DataAccessor
    ''' <summary>
    ''' Row count taken at the end of Reload; it sets the upper bound of the loop that hides rows
    ''' beyond the limit.
    ''' </summary>
    Dim _rowCount As Integer

    ''' <summary>
    ''' With no reader, the method picks the target row, queries the database for it and positions
    ''' on the first result row. With a reader, rowIndex is used exactly as passed and no command is
    ''' created, so the cleanup and UpdateButtonStates at the end are skipped and the reader stays
    ''' with the caller.
    ''' </summary>
    Private Sub LoadRecord(Optional rowIndex As Integer = 0, Optional reader As OleDb.OleDbDataReader = Nothing)
        Dim cmd As OleDb.OleDbCommand = Nothing
        Dim partNo = WebPartNo

        ' The outer Catch reports any failure, including the query itself. The cleanup below still
        ' runs whenever cmd was created.
        Try

            If IsNothing(reader) Then
                ' Not dirty means a new record: a row is appended and its key cell is seeded with
                ' WebPartNo. For example, with two rows already in the grid, RowCount becomes 3
                ' and rowIndex becomes 2.
                If _isDirty = False Then
                    '新增一行後，再讀入資料
                    DataGridView1.Rows.Add(1)
                    rowIndex = DataGridView1.RowCount - 1
                    DataGridView1(StringTable.CachedString773, rowIndex).Value = partNo
                Else
                    ' Dirty means the existing row at SelectedRowIndex is refreshed in place,
                    ' keeping whatever key its cell already holds.
                    rowIndex = SelectedRowIndex
                End If

                '從資料庫讀入資料
                cmd = New OleDb.OleDbCommand(StringTable.LookupString28436 & DataGridView1(StringTable.CachedString773, rowIndex).Value, Accessor.Connection)
                ' Read moves to the first row. Its result is not checked, and the HasRows test
                ' below decides whether any cells get filled.
                reader = cmd.ExecuteReader
                reader.Read()
            End If

            ' HasRows is False when the query returned nothing; the row then keeps only its key,
            ' and any earlier values stay in place.
            If reader.HasRows Then 'Name和Excel名稱對照
                DataGridView1.Rows(rowIndex).Cells(SelectColumn.Name).Value = reader.Item(StringTable.LazyString2231)
                DataGridView1.Rows(rowIndex).Cells(ReportColumn18.Name).Value = reader.Item(StringTable.ColumnKey18)
                DataGridView1.Rows(rowIndex).Cells(ReportColumn01.Name).Value = reader.Item(StringTable.ColumnKey01)
                DataGridView1.Rows(rowIndex).Cells(ReportColumn02.Name).Value = reader.Item(StringTable.LazyString2224)
                DataGridView1.Rows(rowIndex).Cells(ReportColumn03.Name).Value = reader.Item(StringTable.ColumnKey03)
                DataGridView1.Rows(rowIndex).Cells(ReportColumn09.Name).Value = reader.Item(StringTable.ColumnKey09)
                DataGridView1.Rows(rowIndex).Cells(ReportColumn10.Name).Value = reader.Item(StringTable.ColumnKey10)
                DataGridView1.Rows(rowIndex).Cells(ReportColumn16.Name).Value = reader.Item(StringTable.CachedText1478)
                DataGridView1.Rows(rowIndex).Cells(ReportColumn17.Name).Value = reader.Item(StringTable.ColumnKey17)
                DataGridView1.Rows(rowIndex).Cells(ReportColumn02.Name).Value = reader.Item(StringTable.LazyString2224)
                DataGridView1.Rows(rowIndex).Cells(ReportColumn14.Name).Value = reader.Item(StringTable.LazyString2227)
                DataGridView1.Rows(rowIndex).Cells(ReportColumn15.Name).Value = reader.Item(StringTable.LazyString2229)
                DataGridView1.Rows(rowIndex).Cells(ReportColumn20.Name).Value = reader.Item(StringTable.LazyString2225)
                DataGridView1.Rows(rowIndex).Cells(ReportColumn21.Name).Value = reader.Item(StringTable.LazyString2226)
                DataGridView1.Rows(rowIndex).Cells(ReportColumn11.Name).Value = reader.Item(StringTable.ColumnKey11)
                DataGridView1.Rows(rowIndex).Cells(ReportColumn23.Name).Value = reader.Item(StringTable.ColumnKey23)
                DataGridView1.Rows(rowIndex).Cells(ReportColumn24.Name).Value = reader.Item(StringTable.CachedString28201) '報價分類
                ' Each optional group of fields has its own Try with an empty Catch, so a field
                ' the result lacks or cannot supply is skipped quietly. The cells filled before it
                ' keep their values, and the later groups still run.
                Try
                    ' These three supplier-side cells are filled only when CustomerUnitNo equals
                    ' Choice27. For any other customer unit they are left as they were.
                    If CustomerUnitNo = BalanceTools.Choice27 Then '客戶=零件供應商=銷售商，外部客戶 '20240115
                        DataGridView1.Rows(rowIndex).Cells(ReportColumn04.Name).Value = reader.Item(StringTable.LazyString2274)
                        DataGridView1.Rows(rowIndex).Cells(ReportColumn05.Name).Value = reader.Item(StringTable.CachedString28187) '報價分類
                        DataGridView1.Rows(rowIndex).Cells(ReportColumn06.Name).Value = reader.Item(StringTable.LazyString2286) '20241202
                    End If
                Catch : End Try
                Try
                    DataGridView1.Rows(rowIndex).Cells(ReportColumn07.Name).Value = reader.Item(StringTable.GetString972) '幣型
                    DataGridView1.Rows(rowIndex).Cells(ReportColumn08.Name).Value = reader.Item(StringTable.LazyString2291) '結帳週期
                Catch : End Try
                ' The shipped and received quantity cells are read when either quantity flag is
                ' on, and both are read together in the same Try.
                If DataHelpers.ShipQtyEnabled Or DataHelpers.ReceiveQtyEnabled Then
                    Try
                        DataGridView1.Rows(rowIndex).Cells(ReportColumn13.Name).Value = reader.Item(StringTable.ShippedQtyKey) '出貨數量  20230922
                        DataGridView1.Rows(rowIndex).Cells(ReportColumn12.Name).Value = reader.Item(StringTable.ReceivedQtyKey) '入庫數量  20230922
                    Catch : End Try
                End If
                Try
                    DataGridView1.Rows(rowIndex).Cells(ReportColumn25.Name).Value = reader.Item(StringTable.LazyString2280) '安全庫存  20240327
                Catch : End Try
                Try
                    ' ToString on a database null gives an empty string, so Trim leaves the cell
                    ' empty rather than failing.
                    DataGridView1.Rows(rowIndex).Cells(ReportColumn22.Name).Value = reader.Item(StringTable.LazyString2299).ToString.Trim '沒收入庫  20240503
                Catch : End Try
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try

        ' Resources are released and the grid re-sorted only when this method created its own
        ' command, which happens only on the path without a supplied reader.
        If Not IsNothing(cmd) Then '20220818
            Dim conn As OleDb.OleDbConnection = Nothing
            DataHelpers.ReleaseResources(cmd, reader, conn)

            UpdateButtonStates()
        End If
    End Sub

    '排序(起始或新增一行資料後)
    Private Sub UpdateButtonStates()
        ' Rows are always put in ascending order of ReportColumn01 first, so after a record is
        ' added or reloaded, the index in SelectedRowIndex may point at a different record.
        DataGridView1.Sort(DataGridView1.Columns(ReportColumn01.Name), System.ComponentModel.ListSortDirection.Ascending)

        ' An empty grid disables the first three row buttons. RowButton4 is only ever turned on
        ' here.
        If DataGridView1.Rows.Count <= 0 Then
            RowButton1.Enabled = False
            RowButton2.Enabled = False
            RowButton3.Enabled = False
        Else
            RowButton4.Enabled = True
            RowButton1.Enabled = True
            RowButton2.Enabled = True
            RowButton3.Enabled = True

            ' The bounds check keeps the re-selection from indexing past the end after rows have
            ' been removed.
            If SelectedRowIndex < DataGridView1.RowCount Then '20200919
                DataGridView1(ColumnIndex, SelectedRowIndex).Selected = True '重新選定
            End If
        End If
    End Sub

    '資料庫顯示
    Public Sub Reload()
        ' The whole grid is refilled from TableName, then sorted and the buttons refreshed before
        ' the highlighting is applied to the final row order.
        Call DataHelpers.FillGrid(DataHelpers.DataConnection.Connection, TableName, DataGridView1) '從資料庫讀入資料

        UpdateButtonStates()

        HighlightRows()

        DataGridView1.ClearSelection()
        ' Column 1 is used for the current cell; the check avoids indexing into an empty grid.
        If DataGridView1.Rows.Count > 0 Then DataGridView1.CurrentCell = DataGridView1.Rows(0).Cells(1)
        Label92.Text = DataGridView1.RowCount
        _rowCount = DataGridView1.RowCount

        ' When the row limit is active, rows from index MaxVisibleRows onward are hidden rather
        ' than removed. For example, a limit of 500 with 620 rows hides indices 500 to 619, and
        ' Label92 still shows 620.
        If DataHelpers.RowLimitActive Then
            If _rowCount > DataHelpers.MaxVisibleRows Then
                For rowNo = DataHelpers.MaxVisibleRows To _rowCount - 1
                    ' A row that cannot be hidden is skipped so the rest of the loop still runs.
                    Try
                        DataGridView1.Rows(rowNo).Visible = False
                    Catch
                    End Try
                Next
                MsgBox(StringTable.GetString1055, MsgBoxStyle.Information)
                DataGridView1.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' One shared handler for both entry boxes; it marks whichever one holds the focus in yellow.
    ''' </summary>
    Private Sub OnControlFocused(sender As Object, e As EventArgs)
        If EntryBox1.Focused Then
            EntryBox1.BackColor = System.Drawing.Color.Yellow
        ElseIf EntryBox2.Focused Then
            EntryBox2.BackColor = System.Drawing.Color.Yellow
        End If
    End Sub

    ''' <summary>
    ''' Resets both boxes to white, whichever one lost the focus.
    ''' </summary>
    Private Sub ResetControlColors(sender As Object, e As EventArgs)
        EntryBox1.BackColor = System.Drawing.Color.White
        EntryBox2.BackColor = System.Drawing.Color.White
    End Sub

    Private Sub HandleKeyPress(sender As Object, e As KeyPressEventArgs)

    End Sub

    '列印現場備貨單
    Public Function BuildExportText() As String
        ' Builds the pick-list text from fixed pieces and the checked grid rows. Any error is
        ' shown in a message box, and the text built up to that point is returned without its
        ' closing pieces.
        Dim result = StringTable.EmptyText
        Try
            result = StringTable.LookupString28437
            result &= StringTable.LookupString28438
            result &= StringTable.LookupString28439
            result &= StringTable.LookupString28440
            result &= StringTable.LookupString28441
            result &= StringTable.LookupString28442
            result &= StringTable.LookupString28443
            result &= StringTable.LookupString28444
            result &= StringTable.LookupString28445
            result &= StringTable.LookupString28446
            result &= StringTable.LookupString28447
            result &= StringTable.LookupString28448
            result &= StringTable.LookupString28449
            result &= StringTable.LookupString17022
            result &= StringTable.LookupString28450
            result &= StringTable.GetString22574
            Dim autoChangeRow As Integer = 0 '自動換行
            Dim style = StringTable.SheetStyle
            Dim numbertotal As Integer = 1
            Dim nextnumber As Integer = 100
            ' Val turns the user's answer into the number of records placed side by side on one
            ' line.
            Dim loop_column As Integer = Val(InputBox(StringTable.LookupString28451, StringTable.LookupString28452, StringTable.DefaultColumnCount))
            Dim pagerows As Integer = 8 '指定每頁筆數
            ' Val returns 0 for an empty, cancelled or non-numeric answer, and that or a negative
            ' count falls back to 2 columns.
            loop_column = IIf(loop_column <= 0, 2, loop_column)
            ' Assigning the Double from "/" to an Integer rounds it to even on ties: 2 columns
            ' give 50, 3 give 33, and 8 give 12.5, which becomes 12.
            nextnumber = 100 / loop_column          '行高
            ' Eight lines per column: 2 columns give 16 lines per page block.
            pagerows = pagerows * loop_column
            Do While autoChangeRow <= DataGridView1.Rows.Count - 1
                DataGridView1.Rows(0).Cells(ReportColumn01.Name).Selected = True
                ' Only rows whose SelectColumn cell is checked are printed; an empty cell converts
                ' to False and is skipped.
                If CBool(DataGridView1.Rows(autoChangeRow).Cells(SelectColumn.Name).Value) Then

                    If numbertotal = 1 Or (numbertotal - 1) Mod pagerows = 0 Then
                        If numbertotal > 1 Then
                            result += StringTable.GetString5846
                            result += StringTable.LookupString28453
                        End If
                        result += StringTable.LookupString28454
                        result += StringTable.LookupString28455
                        result += StringTable.LookupString28456
                        result += StringTable.LookupString28457
                    End If

                    result += StringTable.LookupString28458
                    For repeatc As Integer = 1 To loop_column
                        ' Each cell holds the ReportColumn01, 09 and 03 values joined by
                        ' separators. The ReportColumn10 and ReportColumn16 parts are added only
                        ' when their value is non-empty, since Len of an empty or missing value is
                        ' 0.
                        result += ReportHelpers.BuildFormattedElement(nextnumber, loop_column, 0, StringTable.ElementTag, 1, style, StringTable.EmptyText, False, False, False, 0, 0) &
                            DataGridView1.Item(ReportColumn01.Name, autoChangeRow).Value & StringTable.Separator & DataGridView1.Item(ReportColumn09.Name, autoChangeRow).Value & StringTable.Separator & DataGridView1.Item(ReportColumn03.Name, autoChangeRow).Value & StringTable.GetString1155 & StringTable.Separator &
                            IIf(Len(DataGridView1.Item(ReportColumn10.Name, autoChangeRow).Value) > 0, StringTable.LookupString28459 & DataGridView1.Item(ReportColumn10.Name, autoChangeRow).Value & StringTable.GetString1155, StringTable.EmptyText) &
                            IIf(Len(DataGridView1.Item(ReportColumn16.Name, autoChangeRow).Value) > 0, StringTable.LookupString28460 & DataGridView1.Item(ReportColumn16.Name, autoChangeRow).Value, StringTable.EmptyText) & ReportHelpers.BuildRowEnd(True, True, False, False, False)

                        ' Each cell moves on to the next checked grid row, so one line holds up to
                        ' loop_column checked rows.
                        autoChangeRow += 1
                        ' Skips unchecked rows so that the next cell takes the next checked row.
                        Do While autoChangeRow <= DataGridView1.Rows.Count - 1 AndAlso Not CBool(DataGridView1.Rows(autoChangeRow).Cells(SelectColumn.Name).Value)
                            autoChangeRow += 1
                        Loop

                        ' When the rows run out partway through a line, the remaining columns are
                        ' padded with empty cells so every line keeps loop_column cells. The row
                        ' is closed here because Exit Do skips the close below; the page is
                        ' closed after the loop.
                        If autoChangeRow > DataGridView1.Rows.Count - 1 Then
                            While repeatc < loop_column
                                result += ReportHelpers.BuildFormattedElement(nextnumber, loop_column, 0, StringTable.ElementTag, 1, style, StringTable.EmptyText, False, False, False, 0, 0) &
                                      ReportHelpers.Indent(0) & ReportHelpers.BuildRowEnd(True, True, False, False, False)
                                repeatc += 1
                            End While
                            result += StringTable.GetString5844
                            Exit Do
                        End If
                    Next

                    ' Closes the finished line; numbertotal counts lines, not records, for the
                    ' page-break test above.
                    result += StringTable.GetString5844
                    numbertotal += 1
                Else
                    ' An unchecked row is passed over without starting a line.
                    autoChangeRow += 1
                End If
            Loop
            ' Closes the last page block and adds the trailing pieces. With no checked rows, the
            ' result holds only the header pieces followed by these.
            result += StringTable.GetString5846
            result += StringTable.GetString5802
            result += StringTable.LookupString28461
            result += StringTable.LookupString28462
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try

        Return result
    End Function

    '關閉
    Private Sub OnHelpClicked(sender As Object, e As EventArgs)
        ' Opens the report form chosen by ReportHelpers.Slot2 and passes this form to it.
        Dim formId As Integer = ReportHelpers.Slot2
        ReportHelpers.ShowReportForm(formId, Me, True, False, False)
    End Sub

    '鍵盤按鍵
    Private Sub OnKeyDown(sender As Object, e As KeyEventArgs)
        ' Passes the sender and the key code to the shared DataHelpers key handler.
        DataHelpers.HandleFormKey(sender, e.KeyCode)
    End Sub

    Private Sub OnMinimizeClicked(sender As Object, e As EventArgs)
        WindowState = FormWindowState.Minimized
    End Sub

    ''' <summary>
    ''' Both help boxes are cleared first, so a type with no matching Case leaves them empty. No
    ''' selection gives SelectedIndex -1, which makes selected 0.
    ''' </summary>
    Private Sub UpdateHelpValues()
        CType(DetailsHelpBox, TextBox).Text = StringTable.EmptyText
        CType(HelpBox, TextBox).Text = StringTable.EmptyText

        ' The one-based position of the chosen type is compared with the BalanceTools choices.
        ' Select Case runs only the first branch that matches.
        Dim selected As Integer = TypeComboBox.SelectedIndex + 1
        Select Case selected
            ' Each type reads two consecutive HelpValues entries, the odd one for DetailsHelpBox
            ' and the next even one for HelpBox. For example, Choice28 uses entries 5 and 6.
            Case BalanceTools.Choice26
                DetailsHelpBox.SetHelpValue(CInt(DataHelpers.HelpValues(1)))
                HelpBox.SetHelpValue(CInt(DataHelpers.HelpValues(2)))
            Case BalanceTools.Choice27
                DetailsHelpBox.SetHelpValue(CInt(DataHelpers.HelpValues(3)))
                HelpBox.SetHelpValue(CInt(DataHelpers.HelpValues(4)))
            Case BalanceTools.Choice28
                DetailsHelpBox.SetHelpValue(CInt(DataHelpers.HelpValues(5)))
                HelpBox.SetHelpValue(CInt(DataHelpers.HelpValues(6)))
            Case BalanceTools.Choice29
                DetailsHelpBox.SetHelpValue(CInt(DataHelpers.HelpValues(7)))
                HelpBox.SetHelpValue(CInt(DataHelpers.HelpValues(8)))
            Case BalanceTools.Choice30
                DetailsHelpBox.SetHelpValue(CInt(DataHelpers.HelpValues(9)))
                HelpBox.SetHelpValue(CInt(DataHelpers.HelpValues(10)))
            Case BalanceTools.Choice31, BalanceTools.Choice46, BalanceTools.Choice47
                DetailsHelpBox.SetHelpValue(CInt(DataHelpers.HelpValues(11)))
                HelpBox.SetHelpValue(CInt(DataHelpers.HelpValues(12)))
            Case BalanceTools.Choice32
                DetailsHelpBox.SetHelpValue(CInt(DataHelpers.HelpValues(13)))
                HelpBox.SetHelpValue(CInt(DataHelpers.HelpValues(14)))
            Case BalanceTools.Choice33
                DetailsHelpBox.SetHelpValue(CInt(DataHelpers.HelpValues(15)))
                HelpBox.SetHelpValue(CInt(DataHelpers.HelpValues(16)))
            Case BalanceTools.Choice34
                DetailsHelpBox.SetHelpValue(CInt(DataHelpers.HelpValues(17)))
                HelpBox.SetHelpValue(CInt(DataHelpers.HelpValues(18)))
            Case BalanceTools.Choice35
                DetailsHelpBox.SetHelpValue(CInt(DataHelpers.HelpValues(19)))
                HelpBox.SetHelpValue(CInt(DataHelpers.HelpValues(20)))
            Case BalanceTools.Choice36
                DetailsHelpBox.SetHelpValue(CInt(DataHelpers.HelpValues(21)))
                HelpBox.SetHelpValue(CInt(DataHelpers.HelpValues(22)))
            Case BalanceTools.Choice38
                DetailsHelpBox.SetHelpValue(CInt(DataHelpers.HelpValues(23)))
                HelpBox.SetHelpValue(CInt(DataHelpers.HelpValues(24)))
            Case BalanceTools.Choice37
                DetailsHelpBox.SetHelpValue(CInt(DataHelpers.HelpValues(25)))
                HelpBox.SetHelpValue(CInt(DataHelpers.HelpValues(26)))
            Case BalanceTools.Choice39
                DetailsHelpBox.SetHelpValue(CInt(DataHelpers.HelpValues(27)))
                HelpBox.SetHelpValue(CInt(DataHelpers.HelpValues(28)))
            Case BalanceTools.Choice40
                DetailsHelpBox.SetHelpValue(CInt(DataHelpers.HelpValues(29)))
                HelpBox.SetHelpValue(CInt(DataHelpers.HelpValues(30)))
            Case BalanceTools.Choice41
                DetailsHelpBox.SetHelpValue(CInt(DataHelpers.HelpValues(31)))
                HelpBox.SetHelpValue(CInt(DataHelpers.HelpValues(32)))
            Case BalanceTools.Choice42
                DetailsHelpBox.SetHelpValue(CInt(DataHelpers.HelpValues(33)))
                HelpBox.SetHelpValue(CInt(DataHelpers.HelpValues(34)))
            Case BalanceTools.Choice43
                DetailsHelpBox.SetHelpValue(CInt(DataHelpers.HelpValues(35)))
                HelpBox.SetHelpValue(CInt(DataHelpers.HelpValues(36)))
            Case BalanceTools.Choice44
                DetailsHelpBox.SetHelpValue(CInt(DataHelpers.HelpValues(37)))
                HelpBox.SetHelpValue(CInt(DataHelpers.HelpValues(38)))
            Case BalanceTools.Choice45, BalanceTools.Choice51
                DetailsHelpBox.SetHelpValue(CInt(DataHelpers.HelpValues(39)))
                HelpBox.SetHelpValue(CInt(DataHelpers.HelpValues(40)))
            Case BalanceTools.Choice46
                DetailsHelpBox.SetHelpValue(CInt(DataHelpers.HelpValues(41)))
                HelpBox.SetHelpValue(CInt(DataHelpers.HelpValues(42)))
            Case BalanceTools.Choice47
                DetailsHelpBox.SetHelpValue(CInt(DataHelpers.HelpValues(43)))
                HelpBox.SetHelpValue(CInt(DataHelpers.HelpValues(44)))
            Case BalanceTools.Choice48
                DetailsHelpBox.SetHelpValue(CInt(DataHelpers.HelpValues(45)))
                HelpBox.SetHelpValue(CInt(DataHelpers.HelpValues(46)))
            Case BalanceTools.Choice49
                DetailsHelpBox.SetHelpValue(CInt(DataHelpers.HelpValues(47)))
                HelpBox.SetHelpValue(CInt(DataHelpers.HelpValues(48)))
            Case BalanceTools.Choice50
                DetailsHelpBox.SetHelpValue(CInt(DataHelpers.HelpValues(49)))
                HelpBox.SetHelpValue(CInt(DataHelpers.HelpValues(50)))
        End Select
    End Sub

End Class
End Namespace
