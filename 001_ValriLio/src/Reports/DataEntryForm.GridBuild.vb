' Builds the items grid's columns once, forwards grid clicks and keystrokes into EntryTextBox, and
' loads one stored record into the form. LoadRecord reads a header row from a table chosen by
' Mode. It fills the sender fields from the settings store and the receiver fields from that row,
' or from a party lookup when it applies. It then fills DetailGrid with a Mode-specific query and
' passes the same Mode choice to ConfigureGridColumns and RefreshSummaryFields. OpenSelectedFile
' exports detail rows to a file for DocumentViewerForm, and OpenDetails sends the current row's
' 12-character value to OnlinePortalForm.
Imports MessagingToolkit.Barcode
Imports Microsoft.Office.Interop
Imports System.Drawing.Printing
Imports System.Math
Imports System.Data.OleDb
Imports App.Forms
Imports Localization

Namespace Reports
Partial Public Class DataEntryForm
    Inherits Form
    ''' <summary>
    ''' Starts False and is set True only after every column and tooltip has been added, so
    ''' BuildGrid adds columns on its first call and does nothing on later calls.
    ''' </summary>
    Dim columnsBuilt As Boolean
    ''' <summary>
    ''' Adds 14 columns at positions 0 through 13, raising columnIndex after each call.
    ''' SetColumnTooltip finds a column by the same StringTable name that was passed as the first
    ''' AddColumn argument, so renaming a column means changing both calls. The tooltip calls match
    ''' columns by name, so their order does not have to follow the column order.
    ''' </summary>
    Private Sub BuildGrid()
        If columnsBuilt = False Then
            Dim columnIndex As Integer = 0
            DataHelpers.AddColumn(ItemsGrid, StringTable.Text16091(), StringTable.HeaderTextA(), 100, True, True, False, True, True, False, columnIndex, False)
            columnIndex = columnIndex + 1
            DataHelpers.AddColumn(ItemsGrid, StringTable.GetStringSlot2540(), StringTable.HeaderTextA(), 70, True, True, False, True, True, False, columnIndex, False)
            columnIndex = columnIndex + 1
            DataHelpers.AddColumn(ItemsGrid, StringTable.StringAt7247(), StringTable.GetCachedString2873(), 100, True, True, False, True, True, False, columnIndex, False)
            columnIndex = columnIndex + 1
            DataHelpers.AddColumn(ItemsGrid, StringTable.GetStringSlot2538(), StringTable.Text16092(), 150, True, True, False, True, True, False, columnIndex, False)
            columnIndex = columnIndex + 1
            DataHelpers.AddColumn(ItemsGrid, StringTable.PlaceFieldName(), StringTable.CachedString652(), 150, True, True, False, True, True, False, columnIndex, False)
            columnIndex = columnIndex + 1
            DataHelpers.AddColumn(ItemsGrid, StringTable.GetText15667(), StringTable.LookupString15299(), 150, True, True, False, True, True, False, columnIndex, False)
            columnIndex = columnIndex + 1
            DataHelpers.AddColumn(ItemsGrid, StringTable.GetStringSlot2534(), StringTable.Text16093(), 150, True, True, False, True, True, False, columnIndex, False)
            columnIndex = columnIndex + 1
            DataHelpers.AddColumn(ItemsGrid, StringTable.GetStringSlot2536(), StringTable.Text16094(), 110, True, False, False, True, True, False, columnIndex, False)
            columnIndex = columnIndex + 1
            DataHelpers.AddColumn(ItemsGrid, StringTable.GetText15696(), StringTable.Text16094(), 100, True, True, False, True, True, False, columnIndex, False)
            columnIndex = columnIndex + 1
            DataHelpers.AddColumn(ItemsGrid, StringTable.GetString3833(), StringTable.CachedText6024(), 200, True, True, False, True, True, False, columnIndex, False)
            columnIndex = columnIndex + 1
            DataHelpers.AddColumn(ItemsGrid, StringTable.CachedString767(), StringTable.HeaderTextB(), 200, True, True, False, True, True, False, columnIndex, False)
            columnIndex = columnIndex + 1
            DataHelpers.AddColumn(ItemsGrid, StringTable.Text16088(), StringTable.Text16095(), 50, True, True, False, True, True, False, columnIndex, False)
            columnIndex = columnIndex + 1
            DataHelpers.AddColumn(ItemsGrid, StringTable.GetText3667(), StringTable.GetString3946(), 50, True, False, False, True, True, False, columnIndex, False)
            columnIndex = columnIndex + 1
            DataHelpers.AddColumn(ItemsGrid, StringTable.CachedString5475(), StringTable.CachedString5476(), 50, True, False, False, True, True, False, columnIndex, False)
            ReportExporter.SetColumnTooltip(ItemsGrid, StringTable.Text16091(), True, StringTable.EmptyText())
            ReportExporter.SetColumnTooltip(ItemsGrid, StringTable.GetStringSlot2540(), True, StringTable.EmptyText())
            ReportExporter.SetColumnTooltip(ItemsGrid, StringTable.GetStringSlot2538(), True, StringTable.EmptyText())
            ReportExporter.SetColumnTooltip(ItemsGrid, StringTable.PlaceFieldName(), True, StringTable.EmptyText())
            ReportExporter.SetColumnTooltip(ItemsGrid, StringTable.GetText15667(), True, StringTable.EmptyText())
            ReportExporter.SetColumnTooltip(ItemsGrid, StringTable.GetStringSlot2534(), True, StringTable.EmptyText())
            ReportExporter.SetColumnTooltip(ItemsGrid, StringTable.GetStringSlot2536(), False, StringTable.EmptyText())
            ReportExporter.SetColumnTooltip(ItemsGrid, StringTable.GetText15696(), True, StringTable.EmptyText())
            ReportExporter.SetColumnTooltip(ItemsGrid, StringTable.GetString3833(), True, StringTable.EmptyText())
            ReportExporter.SetColumnTooltip(ItemsGrid, StringTable.CachedString767(), True, StringTable.EmptyText())
            ReportExporter.SetColumnTooltip(ItemsGrid, StringTable.Text16088(), False, StringTable.EmptyText())
            ReportExporter.SetColumnTooltip(ItemsGrid, StringTable.StringAt7247(), True, StringTable.EmptyText())
            ReportExporter.SetColumnTooltip(ItemsGrid, StringTable.GetText3667(), False, StringTable.EmptyText())
            ReportExporter.SetColumnTooltip(ItemsGrid, StringTable.CachedString5475(), False, StringTable.EmptyText())
            columnsBuilt = True
        End If
    End Sub
    ''' <summary>
    ''' Selects the first cell of the last row and colours that row light green. On an empty grid,
    ''' RowCount - 1 is -1 and the indexer throws; the Catch absorbs it, so nothing changes.
    ''' </summary>
    Private Sub HighlightLastRow(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ItemsGrid(0, ItemsGrid.RowCount - 1).Selected = True
            ItemsGrid.Rows.Item(ItemsGrid.RowCount - 1).DefaultCellStyle.BackColor = Color.LightGreen
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Passes the clicked cell's event args to DataHelpers.CopyCellToTextBox, which writes into
    ''' EntryTextBox. No third target is given.
    ''' </summary>
    Private Sub CellClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        DataHelpers.CopyCellToTextBox(e, EntryTextBox, Nothing)
    End Sub
    ''' <summary>
    ''' Marks Return as handled in KeyDown, which stops the control's default Enter handling.
    ''' </summary>
    Private Sub SuppressEnterKey(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Return Then e.Handled = True
    End Sub
    Private Sub OnGridMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Try
            If ItemsGrid.RowCount > 0 Then
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Each typed character is appended to EntryTextBox by the helper, so typing while the grid has
    ''' focus builds up text there.
    ''' </summary>
    Private Sub ForwardKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        DataHelpers.AppendKeyToTextBox(e.KeyChar, EntryTextBox)
    End Sub
    ''' <summary>
    ''' Up, Down, Next (Page Down) and Prior (Page Up) move focus to ItemsGrid, so these keys
    ''' pressed in another control drive the grid instead.
    ''' </summary>
    Private Sub FocusGridOnNavigationKey(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Next Or e.KeyCode = Keys.Prior Then
            ItemsGrid.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Runs only when the grid has at least one row. It copies the value in the current cell's
    ''' column into EntryTextBox.
    ''' </summary>
    Private Sub LoadCurrentCell(ByVal sender As Object, ByVal e As System.EventArgs)
        If ItemsGrid.Rows.Count >= 1 Then
            DataHelpers.CopyColumnToTextBox(ItemsGrid, ItemsGrid.CurrentCell.ColumnIndex, EntryTextBox)
        End If
    End Sub
    ''' <summary>
    ''' Sets the named check column in every RecordsGrid row to match SelectAllCheckBox. If any row
    ''' assignment throws, the loop stops silently and rows already set keep their new value.
    ''' </summary>
    Private Sub ToggleAllChecks(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If SelectAllCheckBox.Checked Then
                ' With zero rows the bound is -1, so the loop body never runs.
                For lx As Integer = 0 To RecordsGrid.Rows.Count - 1
                    RecordsGrid(StringTable.StringEntry10894(), lx).Value = True
                Next
            Else
                For lx As Integer = 0 To RecordsGrid.Rows.Count - 1
                    RecordsGrid(StringTable.StringEntry10894(), lx).Value = False
                Next
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Loads the record recordId into the header controls, the party fields and DetailGrid. Only
    ''' the first row the query returns is used.
    ''' </summary>
    Public Sub LoadRecord(ByVal recordId As Integer)
        Dim sqlPrefix As String = StringTable.EmptyText()
        Dim lxmd As OleDb.OleDbCommand
        Dim lxreader As OleDb.OleDbDataReader = Nothing
        Dim lxcmd As OleDb.OleDbCommand
        Dim lxreader01 As OleDb.OleDbDataReader
        ' Modes 1 and 2 switch to a second table. Every other Mode value, 0 and 3 included, keeps
        ' the default table.
        Dim tableName As String = StringTable.CachedText1269()
        If Mode = 1 Or Mode = 2 Then
            tableName = StringTable.CachedText1270()
        End If
        Try
            ' The SQL text is built by joining a prefix, the table name, a filter fragment and
            ' recordId converted with CStr.
            lxmd = New OleDb.OleDbCommand(StringTable.GetCachedString2947() + tableName + StringTable.Text16096() + CStr(recordId), DataHelpers.Db.connectionString)
            lxreader = lxmd.ExecuteReader
            ' Read is called once before HasRows is checked, so the field reads below come from
            ' the first row.
            lxreader.Read()
            If lxreader.HasRows Then
                Dim kindCode As Integer = 0
                Try
                    If lxreader(StringTable.GetStringSlot2366()) = 4 And Mode = 0 Then
                        kindCode = ReportExporter.ParseKindCode(StringTable.GetCachedString2709())
                        DocumentTypeComboBox.SelectedIndex = 1
                    ElseIf lxreader(StringTable.GetStringSlot2366()) = 4 And Mode = 1 Then
                        kindCode = ReportExporter.ParseKindCode(StringTable.GetString3812())
                        DocumentTypeComboBox.SelectedIndex = 1
                    ElseIf Mode = 2 Then
                        kindCode = ReportExporter.ParseKindCode(StringTable.GetString845())
                        DocumentTypeComboBox.SelectedIndex = 5
                    Else
                        kindCode = ReportExporter.ParseKindCode(StringTable.CachedString5308())
                        Select Case lxreader(StringTable.GetStringSlot2366())
                            Case 1
                                DocumentTypeComboBox.SelectedIndex = 1
                            Case 2
                                DocumentTypeComboBox.SelectedIndex = 2
                        End Select
                    End If
                    TransactionTypeComboBox.SelectedIndex = 1
                Catch
                End Try
                ' Modes 0 and 2 select supply index 1, and other modes select 2. Each branch maps
                ' kindCode with its own string.
                If Mode = 0 Or Mode = 2 Then
                    SupplyTypeComboBox.SelectedIndex = 1
                    SubSupplyTypeComboBox.SelectedIndex = ReportExporter.MapKindToSlot(kindCode, StringTable.LazyString2147())
                Else
                    SupplyTypeComboBox.SelectedIndex = 2
                    SubSupplyTypeComboBox.SelectedIndex = ReportExporter.MapKindToSlot(kindCode, StringTable.GetString3807())
                End If
                ' A mapping result of 0 or -1 is forced to 1, so a sub-type is always selected.
                If SubSupplyTypeComboBox.SelectedIndex <= 0 Then
                    SubSupplyTypeComboBox.SelectedIndex = 1
                End If
                CType(DocumentNumberTextBox, TextBox).Text = lxreader(StringTable.GetStringSlot2395()).ToString
                ' The stored date text goes through DateHelper.YyyyMmDdToDisplay before it is
                ' placed in the masked box.
                CType(DocumentDateTextBox, MaskedTextBox).Text = DateHelper.YyyyMmDdToDisplay(lxreader(StringTable.CachedString723()).ToString)
                Try
                    Dim accountId As Integer
                    Dim isAccount As Boolean = False
                    accountId = 0
                    If Mode = 0 Or Mode = 1 Then
                        If lxreader(StringTable.GetStringSlot2420()).ToString = StringTable.GetString1018() Then
                            accountId = Val(lxreader(StringTable.CachedString784()))
                            isAccount = True
                        Else
                            accountId = Val(lxreader(StringTable.GetStringSlot2425()))
                            isAccount = False
                        End If
                    Else
                        accountId = Val(lxreader(StringTable.CachedString784()))
                        isAccount = True
                    End If
                    ' The sender fields come from the settings store whatever the mode. Val makes
                    ' a non-numeric PIN setting show as 0.
                    FromNameTextBox.Text = DataHelpers.SettingsStore(DataHelpers.FirmNameKey)
                    TextBox5.Text = 0
                    FromTaxIdTextBox.Text = DataHelpers.SettingsStore(DataHelpers.FirmTaxIdKey)
                    FromAddress1TextBox.Text = DataHelpers.SettingsStore(DataHelpers.FirmAddressKey1)
                    FromAddress2TextBox.Text = DataHelpers.SettingsStore(DataHelpers.FirmAddressKey2)
                    FromPlaceTextBox.Text = DataHelpers.SettingsStore(DataHelpers.FirmPlaceKey)
                    FromStateTextBox.Text = DataHelpers.SettingsStore(DataHelpers.FirmStateKey)
                    FromPinTextBox.Text = Val(DataHelpers.SettingsStore(DataHelpers.FirmPinKey))
                    ' The receiver fields are first taken from the header row. If one read fails,
                    ' the fields before it stay filled and the rest keep their old text.
                    Try
                        ToNameTextBox.Text = lxreader(StringTable.GetStringSlot2423()).ToString.Trim
                        ToCodeTextBox.Text = Val(lxreader(StringTable.GetStringSlot2425()).ToString.Trim)
                        ToTaxIdTextBox.Text = lxreader(StringTable.RecordFieldA()).ToString.Trim
                        ToAddress1TextBox.Text = lxreader(StringTable.GetStringSlot2426()).ToString.Trim + StringTable.GetString1076() + lxreader(StringTable.GetStringSlot2427()).ToString.Trim
                        ToAddress2TextBox.Text = lxreader(StringTable.GetStringSlot2428()).ToString.Trim + StringTable.GetString1076() + lxreader(StringTable.GetStringSlot2430()).ToString.Trim
                        ToPlaceTextBox.Text = lxreader(StringTable.GetStringSlot2432()).ToString.Trim
                        ToStateTextBox.Text = lxreader(StringTable.GetStringSlot2429()).ToString.Trim
                        ToPinTextBox.Text = lxreader(StringTable.GetStringSlot2431()).ToString.Trim
                    Catch
                    End Try
                    Try
                        If lxreader(StringTable.GetStringSlot2420()).ToString = StringTable.GetString1018() Then
                            If accountId > 0 Then
                                lxcmd = New OleDb.OleDbCommand(StringTable.PartyQueryText() + CStr(accountId), DataHelpers.DataConnection.connectionString)
                                lxreader01 = lxcmd.ExecuteReader
                                If lxreader01.Read Then
                                    ToNameTextBox.Text = lxreader01(StringTable.PartyFieldA()).ToString.Trim
                                    ToCodeTextBox.Text = Val(lxreader01(StringTable.PartyFieldB()).ToString.Trim)
                                    ToTaxIdTextBox.Text = lxreader01(StringTable.GetString972()).ToString.Trim
                                    ToAddress1TextBox.Text = lxreader01(StringTable.PartyFieldC()).ToString + StringTable.GetString5772() + lxreader01(StringTable.PartyFieldD()).ToString.Trim
                                    ToAddress2TextBox.Text = lxreader01(StringTable.PartyFieldE()).ToString.Trim + StringTable.GetString5772() + lxreader01(StringTable.PartyFieldF()).ToString.Trim
                                    ToPlaceTextBox.Text = lxreader01(StringTable.PlaceFieldName()).ToString.Trim
                                    ToStateTextBox.Text = lxreader01(StringTable.PartyFieldG()).ToString.Trim
                                    ToPinTextBox.Text = lxreader01(StringTable.PartyFieldH()).ToString.Trim
                                End If
                                ' Runs whether or not the party row was found.
                                DataHelpers.CloseCommand(lxcmd, lxreader01, Nothing)
                            End If
                        End If
                    Catch
                    End Try
                    ' The transport fields are reset on every load, so values from a previous
                    ' record do not carry over.
                    TransportModeComboBox.SelectedIndex = 1
                    TransactionNameBox.Text = StringTable.EmptyText()
                    TransporterIdTextBox.Text = StringTable.EmptyText()
                    TransporterNameTextBox.Text = StringTable.EmptyText()
                    TransportDocDateTextBox.Text = StringTable.EmptyText()
                    TransportDocNumberTextBox.Text = StringTable.EmptyText()
                    VehicleNumberTextBox.Text = StringTable.EmptyText()
                    ' The total comes from a single-value query built from BalanceTools.Choice81
                    ' and recordId. Choice81 is the same fragment the Mode 0 detail query uses.
                    TotalValueTextBox.Text = DataHelpers.ReadSingleValue(DataHelpers.Db.connectionString, StringTable.Text16097() & BalanceTools.Choice81 & StringTable.StringAt7263() & recordId, False)
                    RemarksTextBox.Text = lxreader(StringTable.GetStringSlot2501()).ToString
                    TextBox2.Text = lxreader(StringTable.RecordFieldB()).ToString
                    TextBox1.Text = lxreader(StringTable.RecordFieldC()).ToString
                    ValueTextBox1.Text = lxreader(StringTable.RecordFieldD()).ToString
                    ValueTextBox2.Text = lxreader(StringTable.GetStringSlot2476()).ToString
                    TextBox3.Text = lxreader(StringTable.CachedString732()).ToString
                    ' An out-of-range vehicle index throws before DistanceTextBox is set, so the
                    ' distance is skipped for that record.
                    Try
                        VehicleTypeComboBox.SelectedIndex = Val(lxreader(StringTable.CachedText1406()).ToString)
                        DistanceTextBox.Text = Val(lxreader(StringTable.DecodedText3294()).ToString)
                    Catch
                    End Try
                    Try
                        FirstModeRadioButton.Checked = True
                        SecondModeRadioButton.Checked = False
                    Catch
                    End Try
                    ' These copies must come after the party overwrite so that they show the final
                    ' from and to places.
                    DispatchPlaceTextBox.Text = FromPlaceTextBox.Text
                    DeliveryPlaceTextBox.Text = ToPlaceTextBox.Text
                    Panel1.Visible = False
                    DetailPanel.Visible = True
                    ' Modes 0 and 1 differ only in the Choice81/Choice80 fragment and the column
                    ' key. Modes 2 and 3 share a joined source that ends in Choice09 or Choice10,
                    ' and pass that same source to RefreshSummaryFields. Modes 0 and 1 pass empty
                    ' text there instead. Any other Mode leaves DetailGrid as it was.
                    Select Case Mode
                        Case 1
                            sqlPrefix = StringTable.DetailQueryText()
                            DataHelpers.FillGrid(DataHelpers.Db.connectionString, sqlPrefix & StringTable.GetString14524() & BalanceTools.Choice80 & StringTable.IdFilterText() & recordId, DetailGrid)
                            ConfigureGridColumns(StringTable.CachedText1210())
                            RefreshSummaryFields(StringTable.CachedText1210(), recordId, StringTable.EmptyText())
                        Case 0
                            sqlPrefix = StringTable.DetailQueryText()
                            DataHelpers.FillGrid(DataHelpers.Db.connectionString, sqlPrefix & StringTable.GetString14524() & BalanceTools.Choice81 & StringTable.IdFilterText() & recordId, DetailGrid)
                            ConfigureGridColumns(StringTable.CachedText1437())
                            RefreshSummaryFields(StringTable.CachedText1437(), recordId, StringTable.EmptyText())
                        Case 2
                            sqlPrefix = StringTable.DetailQueryText()
                            DataHelpers.FillGrid(DataHelpers.Db.connectionString, sqlPrefix & StringTable.Text16099() & BalanceTools.Choice89 & StringTable.JoinTextA() & BalanceTools.Choice88 & StringTable.JoinTextB() & BalanceTools.Choice09 & StringTable.IdFilterText() & recordId, DetailGrid)
                            ConfigureGridColumns(StringTable.CachedText1210())
                            RefreshSummaryFields(StringTable.CachedText1210(), recordId, StringTable.Text16099() & BalanceTools.Choice89 & StringTable.JoinTextA() & BalanceTools.Choice88 & StringTable.JoinTextB() & BalanceTools.Choice09)
                        Case 3
                            sqlPrefix = StringTable.DetailQueryText()
                            DataHelpers.FillGrid(DataHelpers.Db.connectionString, sqlPrefix & StringTable.Text16099() & BalanceTools.Choice89 & StringTable.JoinTextA() & BalanceTools.Choice88 & StringTable.JoinTextB() & BalanceTools.Choice10 & StringTable.IdFilterText() & recordId, DetailGrid)
                            ConfigureGridColumns(StringTable.CachedText1437())
                            RefreshSummaryFields(StringTable.CachedText1437(), recordId, StringTable.Text16099() & BalanceTools.Choice89 & StringTable.JoinTextA() & BalanceTools.Choice88 & StringTable.JoinTextB() & BalanceTools.Choice10)
                    End Select
                    SelectButton1.Enabled = False
                    SelectButton2.Enabled = False
                    SelectButton3.Enabled = False
                Catch
                End Try
            End If
            ' Closes the command and reader on the normal path. Failures inside the inner Try
            ' blocks never reach the outer Catch.
            DataHelpers.CloseCommand(lxmd, lxreader, Nothing)
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
            If lxreader IsNot Nothing AndAlso Not lxreader.IsClosed Then
                DataHelpers.CloseCommand(lxmd, lxreader, Nothing)
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Continues only when ValidateInputs returns False and SaveChanges returns 0. It then loads
    ''' detail rows using StepSize, and ExportRecords returns the path of the file it writes.
    ''' </summary>
    Private Sub OpenSelectedFile(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not ValidateInputs() Then
            If SaveChanges() = 0 Then
                Dim con As String = StringTable.EmptyText()
                Dim file1 As System.Collections.ArrayList = Nothing
                Try
                    file1 = ReportExporter.LoadDetailRows(StepSize, False, False, 0)
                    con = ReportExporter.ExportRecords(file1)
                    If My.Computer.FileSystem.FileExists(con) Then
                        ' This form is disabled before the viewer opens. The viewer's CallerCode,
                        ' FilePath, ViewerFlag and ViewerKind are set before Show so they are in
                        ' place when it appears.
                        Enabled = False
                        DataHelpers.CallerFormCode = 1000
                        My.Forms.DocumentViewerForm.CallerCode = 1002
                        My.Forms.DocumentViewerForm.FilePath = con
                        My.Forms.DocumentViewerForm.ViewerFlag = True
                        My.Forms.DocumentViewerForm.ViewerKind = 51
                        My.Forms.DocumentViewerForm.Show()
                        My.Forms.DocumentViewerForm.BringToFront()
                    Else
                        MsgBox(StringTable.GetCachedString2823(), MsgBoxStyle.Information)
                    End If
                Catch
                    Enabled = True
                    MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
                End Try
            End If
        End If
    End Sub
    ''' <summary>
    ''' Reads the named cell of the current RecordsGrid row. If its Value is Nothing, ToString
    ''' throws, the outer Catch absorbs it, and nothing opens.
    ''' </summary>
    Private Sub OpenDetails(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If RecordsGrid.RowCount > 0 Then
                If Not IsNothing(RecordsGrid.CurrentRow) Then
                    Dim con As String = RecordsGrid.CurrentRow.Cells(StringTable.GetText15691()).Value.ToString()
                    ' The value must trim to non-empty text and its untrimmed length must be
                    ' exactly 12. For example, 11 characters plus a trailing space passes.
                    If con.Trim <> StringTable.EmptyText() And con.Length = 12 Then
                        Try
                            ' Clearing runs in its own Try, so a failure to clear does not stop
                            ' the portal from opening.
                            My.Forms.OnlinePortalForm.TaskArguments.Clear()
                        Catch
                        End Try
                        My.Forms.OnlinePortalForm.TaskCode = 4
                        My.Forms.OnlinePortalForm.AutoSubmit = False
                        ' Four arguments are added in a fixed order: the two portal settings, the
                        ' firm tax id from settings, and the value from the row. TaskCode 4 and
                        ' AutoSubmit False are set before Show.
                        My.Forms.OnlinePortalForm.TaskArguments.Add(DataHelpers.PortalSetting1)
                        My.Forms.OnlinePortalForm.TaskArguments.Add(DataHelpers.PortalSetting2)
                        My.Forms.OnlinePortalForm.TaskArguments.Add(DataHelpers.SettingsStore(DataHelpers.FirmTaxIdKey))
                        My.Forms.OnlinePortalForm.TaskArguments.Add(con)
                        My.Forms.OnlinePortalForm.Show()
                        My.Forms.OnlinePortalForm.BringToFront()
                    Else
                        MsgBox(StringTable.Text16100(), MsgBoxStyle.Information)
                    End If
                End If
            End If
        Catch
        End Try
    End Sub
End Class
End Namespace
