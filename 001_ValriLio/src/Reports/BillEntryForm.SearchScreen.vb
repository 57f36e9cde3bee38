' Drives a bill-entry screen that lists database records in DetailGrid and sets up the lookup
' boxes used to enter new ones. LoadSearchScreen runs first. It picks mode-dependent captions and
' indexes, builds _baseQuery from _billDate, configures the lookup boxes and then calls
' ReloadGridData. ReloadGridData reads every record and hands each reader position to FillGridRow.
' FillGridRow can also run on its own to refresh or append a single row, opening and closing its
' own reader. ValidateInput checks the entry fields and captures the chosen lookup codes that
' ClearEditState later resets, while SwapRowValues and LoadAndApplyRecords pass the current row's
' values to BalanceTools with arguments chosen by Mode.
Imports System.Data.OleDb

Imports System.ComponentModel
Imports mySWTOOL.melraRel
Imports WD = Microsoft.Office.Interop.Word
Imports mySWTOOL.melraRel.ToolModule
Imports Microsoft.VisualBasic.CompilerServices
Imports App.Forms
Imports Localization

Namespace Reports
Partial Public Class BillEntryForm
    Inherits Form

#Region "Declarations"


#End Region

    ''' <summary>
    ''' The form is hidden while it is reconfigured and shown only at the end. Mode drives most
    ''' settings here: Choice36 changes the captions and _billDate and shows the reference fields,
    ''' while Choice34 versus any other mode selects the goods index, the item count and the lookup
    ''' conditions.
    ''' </summary>
    Private Sub LoadSearchScreen(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Me.Hide()
            Call DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)
            If Mode = BalanceTools.Choice36 Then
                TitleLabel.Text = StringTable.LookupString15168
                ' _billDate is replaced here before _baseQuery and RecordBox.DbTableName are built
                ' from it below, so this branch must stay ahead of those lines.
                _billDate = StringTable.ResourceString14252
                GradeColumn.HeaderText = StringTable.LookupString15169
                GroupColumn.HeaderText = StringTable.LookupString15169
                LevelColumn.HeaderText = StringTable.GetString838
                ReferenceLabel.Visible = True
                ReferenceTextBox.Visible = True
                StatusColumn.Visible = True
            End If
            _goodsIndex = IIf(Mode = BalanceTools.Choice34, BalanceTools.Choice89, BalanceTools.Choice88)
            _itemCount = IIf(Mode = BalanceTools.Choice34, BalanceTools.Choice10, BalanceTools.Choice09)
            ' The status bar copies TitleLabel only after the Choice36 branch may have changed it.
            App.Forms2.MainForm.Instance.StatusLabel.Text = TitleLabel.Text
            ' _baseQuery must exist before ReloadGridData runs, because ReloadGridData uses it by
            ' default and FillGridRow appends its record key to it.
            _baseQuery = StringTable.GetCachedString2947 & _billDate
            _baseQuery2 = StringTable.CachedString15136 & _goodsIndex
            RecordBox.DbSourceFile = DataHelpers.CurrentPath & StringTable.GetString1020
            RecordBox.DbPassword = StatusFiles.TitleText
            HelpBox.DbSourcePath = DataHelpers.CurrentPath
            ' In Choice34 mode the condition ends in Choice34, and in every other mode it ends in
            ' Choice36; HelpTipBox below uses Choice38 or Choice29 the same way.
            HelpBox.DbCondition = StringTable.StringAt7195 & IIf(Mode = BalanceTools.Choice34, BalanceTools.Choice34, BalanceTools.Choice36)
            HelpTipBox.DbSourcePath = DataHelpers.CurrentPath
            HelpTipBox.DbCondition = StringTable.StringAt7195 & IIf(Mode = BalanceTools.Choice34, BalanceTools.Choice38, BalanceTools.Choice29)
            HelpDetailBox.DbSourcePath = DataHelpers.CurrentPath
            ' HelpNoteBox reads from BasePath, while the other three lookup boxes read from
            ' CurrentPath.
            HelpNoteBox.DbSourcePath = DataHelpers.BasePath
            HelpTipBox.DbFieldNames = {StringTable.FieldText1, StringTable.FieldText2, StringTable.FieldText3, StringTable.FieldText4, StringTable.FieldText5, StringTable.FieldText6}
            ' The first four widths scale with ScaleFactor, so 250 at a factor of 1.5 becomes 375.
            ' The trailing width-1 columns still hold their fields but are practically invisible.
            HelpTipBox.DbFieldWidth = {CInt(250 * DataHelpers.ScaleFactor), CInt(75 * DataHelpers.ScaleFactor), CInt(80 * DataHelpers.ScaleFactor), CInt(100 * DataHelpers.ScaleFactor), 1, 1}
            HelpTipBox.DbGridHeadText = {StringTable.StringAt7197, StringTable.CachedString528, StringTable.FieldText7, StringTable.FieldText8, StringTable.GetString1035, StringTable.FieldText6}
            HelpDetailBox.DbFieldNames = {StringTable.FieldText1, StringTable.FieldText2, StringTable.FieldText3, StringTable.FieldText4, StringTable.FieldText5, StringTable.FieldText6}
            HelpDetailBox.DbFieldWidth = {CInt(250 * DataHelpers.ScaleFactor), CInt(75 * DataHelpers.ScaleFactor), CInt(80 * DataHelpers.ScaleFactor), CInt(100 * DataHelpers.ScaleFactor), 1, 1}
            HelpDetailBox.DbGridHeadText = {StringTable.StringAt7197, StringTable.CachedString528, StringTable.FieldText7, StringTable.FieldText8, StringTable.GetString1035, StringTable.FieldText6}
            HelpBox.DbFieldNames = {StringTable.FieldText1, StringTable.FieldText2, StringTable.FieldText3, StringTable.FieldText4, StringTable.FieldText5, StringTable.FieldText6}
            HelpBox.DbFieldWidth = {CInt(250 * DataHelpers.ScaleFactor), CInt(75 * DataHelpers.ScaleFactor), CInt(80 * DataHelpers.ScaleFactor), CInt(100 * DataHelpers.ScaleFactor), 1, 1}
            HelpBox.DbGridHeadText = {StringTable.StringAt7197, StringTable.CachedString528, StringTable.FieldText7, StringTable.FieldText8, StringTable.GetString1035, StringTable.FieldText6}
            HelpNoteBox.DbFieldNames = {StringTable.FieldText9, StringTable.FieldText10, StringTable.FieldText11, StringTable.FieldText12, StringTable.FieldText5, StringTable.FieldText13, StringTable.FieldText6}
            ' HelpNoteBox has seven fields instead of six, with a wider first column and three
            ' width-1 columns.
            HelpNoteBox.DbFieldWidth = {CInt(350 * DataHelpers.ScaleFactor), CInt(75 * DataHelpers.ScaleFactor), CInt(80 * DataHelpers.ScaleFactor), CInt(100 * DataHelpers.ScaleFactor), 1, 1, 1}
            HelpNoteBox.DbGridHeadText = {StringTable.CachedString15135, StringTable.FieldText14, StringTable.FieldText5, StringTable.FieldText12, StringTable.FieldText5, StringTable.FieldText13, StringTable.FieldText6}
            ScreenScaler.ScaleGridColumns(DetailGrid, -1)
            ScreenScaler.ScaleGridColumns(SummaryGrid, -1)
            ' Runs after the grid columns are scaled and _baseQuery is built, since it fills rows
            ' through both.
            ReloadGridData()
            RecordBox.DbTableName = _billDate
            SetQryFld4Grid(DetailGrid)

            Me.Show()
            DetailGrid.Focus()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information, Err.Source)
        End Try
    End Sub
    ''' <summary>
    ''' Returns the form to non-editing state. It zeroes the current record id and the codes
    ''' captured by ValidateInput, re-enables RecordBox and hides the cancel button.
    ''' </summary>
    Private Sub ClearEditState(ByVal sender As Object, ByVal e As System.EventArgs)
        _currentRow = 0
        _currentSeqNo = 0
        _defaultCode = 0
        _batchNumber = 0
        _gridCodeOne = 0
        RecordBox.Enabled = True
        CancelEditButton.Visible = False
        _isEditing = False
        DetailGrid.Focus()
    End Sub
    ''' <summary>
    ''' Works in two ways. Given a reader from ReloadGridData, it copies that reader's current
    ''' record into row iRow and leaves the reader open for the caller's loop. Without a reader it
    ''' looks up a single record itself: outside edit mode it appends a row stamped with _currentRow
    ''' as its version, and in edit mode it refreshes the grid's current row.
    ''' </summary>
    Private Sub FillGridRow(Optional ByVal iRow As Integer = 0, Optional ByVal stRst As OleDb.OleDbDataReader = Nothing)
        Dim stCmd As OleDb.OleDbCommand = Nothing, idno As Integer
        idno = _currentRow

        Try

            If IsNothing(stRst) Then
                If Not _isEditing Then
                    DetailGrid.Rows.Add(1)
                    iRow = DetailGrid.RowCount - 1
                    DetailGrid(VersionColumn.Name, iRow).Value = idno
                Else
                    iRow = DetailGrid.CurrentCell.RowIndex
                End If
                ' The target row's version cell is the key appended to _baseQuery, so an appended
                ' row must receive idno before this line.
                stCmd = New OleDb.OleDbCommand(_baseQuery & StringTable.LazyString2126 & DetailGrid(VersionColumn.Name, iRow).Value, DataHelpers.Db.connectionString)
                stRst = stCmd.ExecuteReader
                ' Read is called once, so only the first matching record fills the row.
                stRst.Read()
            End If
            ' When no record matches, an appended row keeps only its version cell.
            If stRst.HasRows = True Then
                DetailGrid.Rows(iRow).Cells(VersionColumn.Name).Value = stRst.Item(StringTable.FieldText6)
                DetailGrid.Rows(iRow).Cells(BatchColumn.Name).Value = stRst.Item(StringTable.CachedString784)
                DetailGrid.Rows(iRow).Cells(GradeColumn.Name).Value = stRst.Item(StringTable.StringAt6489)
                DetailGrid.Rows(iRow).Cells(LotColumn.Name).Value = stRst.Item(StringTable.GetString837)
                DetailGrid.Rows(iRow).Cells(ChannelColumn.Name).Value = stRst.Item(StringTable.StringAt7247)
                DetailGrid.Rows(iRow).Cells(TextColumn.Name).Value = stRst.Item(StringTable.CachedString723)
                ' TextColumn keeps the raw date field and ValueColumn shows it in display format.
                ' ScoreColumn derives its day text from ValueColumn, so these three assignments
                ' must stay in this order.
                DetailGrid.Rows(iRow).Cells(ValueColumn.Name).Value = DateBox.SetDateInShowFormat(stRst.Item(StringTable.CachedString723), True)
                DetailGrid.Rows(iRow).Cells(ScoreColumn.Name).Value = DateBox.GetDayStr(DetailGrid.Rows(iRow).Cells(ValueColumn.Name).Value)

                DetailGrid.Rows(iRow).Cells(RankColumn.Name).Value = stRst.Item(StringTable.GetStringSlot2395)
                DetailGrid.Rows(iRow).Cells(GroupColumn.Name).Value = stRst.Item(StringTable.StringAt6484)
                DetailGrid.Rows(iRow).Cells(LevelColumn.Name).Value = stRst.Item(StringTable.FieldText1)
                DetailGrid.Rows(iRow).Cells(SectionColumn.Name).Value = stRst.Item(StringTable.StringAt6454)
                DetailGrid.Rows(iRow).Cells(BranchColumn.Name).Value = stRst.Item(StringTable.CachedText6028)
                DetailGrid.Rows(iRow).Cells(ZoneColumn.Name).Value = stRst.Item(StringTable.StringAt6469)
                DetailGrid.Rows(iRow).Cells(RegionColumn.Name).Value = stRst.Item(StringTable.CachedString732)
                ' ModelColumn shows FieldText15 when the field equals 1 and GetString869 for any
                ' other value. LoadAndApplyRecords later reads this display text back.
                DetailGrid.Rows(iRow).Cells(ModelColumn.Name).Value = IIf(stRst.Item(StringTable.LookupString15170) = 1, StringTable.FieldText15, StringTable.GetString869)
                DetailGrid.Rows(iRow).Cells(VolumeColumn.Name).Value = stRst.Item(StringTable.CachedString791)
                DetailGrid.Rows(iRow).Cells(CategoryColumn.Name).Value = stRst.Item(StringTable.CachedString767)
                DetailGrid.Rows(iRow).Cells(SubcategoryColumn.Name).Value = stRst.Item(StringTable.GetString14518)

            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
        ' stCmd is set only when this method opened its own reader. When ReloadGridData passes its
        ' reader in, cleanup and the button refresh are skipped so that reader stays open for the
        ' rest of the loop. This block sits after the Catch, so it still runs after an error.
        If Not IsNothing(stCmd) Then
            Call DataHelpers.ExecuteNonQuery(stCmd, stRst, Nothing)
            UpdateButtonStates()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the whole grid. DataHelpers.baseCommandText replaces the query whenever it differs
    ''' from DefaultText; otherwise _baseQuery is used.
    ''' </summary>
    Public Sub ReloadGridData()
        Try
            Dim stCmd As OleDb.OleDbCommand = Nothing
            Dim stRst As OleDb.OleDbDataReader
            Dim I As Integer = 0
            If DataHelpers.baseCommandText = StringTable.DefaultText Then
                stCmd = New OleDb.OleDbCommand(_baseQuery, DataHelpers.Db.connectionString)
            Else
                stCmd = New OleDb.OleDbCommand(DataHelpers.baseCommandText, DataHelpers.Db.connectionString)
            End If
            stRst = stCmd.ExecuteReader
            DetailGrid.Rows.Clear()
            Do While stRst.Read
                DetailGrid.Rows.Add(1)
                FillGridRow(I, stRst)
                I = I + 1
            Loop
            stRst.Close()
            stCmd.Dispose()
            Call UpdateButtonStates()
            ' Sorting on TextColumn orders rows by the raw date field, not by ValueColumn's
            ' display text.
            DetailGrid.Sort(TextColumn, ComponentModel.ListSortDirection.Ascending)

        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub
    ''' <summary>
    ''' When the grid is empty, the print, update and delete buttons are disabled and EscapeButton
    ''' keeps its state. Otherwise all four are enabled, and the saved cell is reselected when its
    ''' row still exists and its column is visible.
    ''' </summary>
    Private Sub UpdateButtonStates()
        If DetailGrid.Rows.Count <= 0 Then
            PrintButton.Enabled = False
            UpdateButton.Enabled = False
            DeleteButton.Enabled = False

        Else
            EscapeButton.Enabled = True
            PrintButton.Enabled = True
            UpdateButton.Enabled = True
            DeleteButton.Enabled = True
            If _currentRowIndex < DetailGrid.RowCount And DetailGrid.Columns(_currentColumnIndex).Visible Then
                DetailGrid(_currentColumnIndex, _currentRowIndex).Selected = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Runs only when a record is loaded (_currentRow &gt; 0). Mode decides which of the grade and
    ''' batch values gets Choice13 and which gets BackupPrefix: in Choice34 mode batch gets Choice13
    ''' and grade gets BackupPrefix, and every other mode reverses them. The status then written for
    ''' _currentRow is Choice68 in Choice34 mode and Choice69 otherwise.
    ''' </summary>
    Private Sub SwapRowValues()
        Try
            If _currentRow > 0 Then
                Dim dvRow As Integer
                Dim gridRow As Integer
                dvRow = DetailGrid.CurrentRow.Cells(GradeColumn.Name).Value
                gridRow = DetailGrid.CurrentRow.Cells(BatchColumn.Name).Value

                If Mode = BalanceTools.Choice34 Then
                    Call BalanceTools.WriteAmountLine(gridRow, BalanceTools.Choice13, BalanceTools.Choice12, DetailGrid.CurrentRow.Cells(RegionColumn.Name).Value)
                    Call BalanceTools.WriteAmountLine(dvRow, BalanceTools.BackupPrefix, BalanceTools.Choice12, DetailGrid.CurrentRow.Cells(RegionColumn.Name).Value)
                Else
                    Call BalanceTools.WriteAmountLine(dvRow, BalanceTools.Choice13, BalanceTools.Choice12, DetailGrid.CurrentRow.Cells(RegionColumn.Name).Value)
                    Call BalanceTools.WriteAmountLine(gridRow, BalanceTools.BackupPrefix, BalanceTools.Choice12, DetailGrid.CurrentRow.Cells(RegionColumn.Name).Value)
                End If
                Call BalanceTools.WriteStatus(IIf(Mode = BalanceTools.Choice34, BalanceTools.Choice68, BalanceTools.Choice69), _currentRow)
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, StringTable.StringAt7261)
        End Try

    End Sub
    ''' <summary>
    ''' Calls the Strings method named by GetStringSlot2617 on the model cell's value through late
    ''' binding. Balances are updated only when the result equals DecodedText3196.
    ''' </summary>
    Private Sub LoadAndApplyRecords(Optional ByVal recordId As Integer = -1)
        Try
            Dim methodName As String = StringTable.GetStringSlot2617
            Dim modelCell As DataGridViewCell = DetailGrid.CurrentRow.Cells(ModelColumn.Name)
            Dim callArgs As Object() = {modelCell.Value}
            Dim copyBack As Boolean() = {True}
            Dim cellText As Object = NewLateBinding.LateGet(Nothing, GetType(Strings), methodName, callArgs, Nothing, Nothing, copyBack)
            ' copyBack reports whether the late-bound call changed its argument, and only then is
            ' the new value written back into the cell.
            If copyBack(0) Then modelCell.Value = callArgs(0)
            If cellText = StringTable.DecodedText3196 Then
                ' With the default recordId of -1, the query filters by _goodsIndex and
                ' _currentRow; any other recordId filters on that id alone.
                DataHelpers.Db.Command = New OleDb.OleDbCommand(StringTable.CachedString15137 & IIf(recordId = -1, StringTable.StringAt7279 & _goodsIndex & StringTable.StringAt7263 & _currentRow, StringTable.StringAt7280 & recordId), DataHelpers.Db.connectionString)
                DataHelpers.Db.Reader = DataHelpers.Db.Command.ExecuteReader
                Try
                    Do While DataHelpers.Db.Reader.Read
                        ' Each record updates one balance, with 4 as the last argument in Choice36
                        ' mode and 5 otherwise.
                        Call BalanceTools.UpdateBalance(DataHelpers.Db.Reader(StringTable.GetStringSlot2440), DataHelpers.Db.Reader(StringTable.GetStringSlot2452), BalanceTools.Choice12, DataHelpers.Db.Reader(StringTable.FieldText16), IIf(Mode = BalanceTools.Choice36, 4, 5))
                    Loop
                Finally
                    ' Placed in Finally so the shared DataHelpers.Db command and reader are
                    ' released even if an update throws; the outer Catch then shows the error.
                    Call DataHelpers.ExecuteNonQuery(DataHelpers.Db.Command, DataHelpers.Db.Reader, Nothing)
                End Try
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, StringTable.StringAt7305)
        End Try
    End Sub
    ''' <summary>
    ''' Checks the entry fields in order and stops at the first failure, moving focus to that
    ''' control. It returns True only when every check passes, and it then stores the last
    ''' HelpValues entry of three lookup boxes as the codes that ClearEditState later zeroes.
    ''' </summary>
    Private Function ValidateInput() As Boolean
        Dim ok2run As Boolean = False
        If DateBox.IsBlankDate(StringTable.DefaultText, False) Then
            MsgBox(StringTable.GetString1069, vbInformation, StringTable.GetString1067)
            DateBox.Focus()
        ElseIf Not DateHelper.IsDateInRange(DateBox.Text, StringTable.GetString1070 & DataHelpers.RunCounter, StringTable.LookupString15171 & (DataHelpers.RunCounter + 1)) And DataHelpers.RunCounter = 2017 Then
            DateBox.Focus()
        ElseIf Not DateHelper.IsDateInRange(DateBox.Text, StringTable.GetString1070 & DataHelpers.RunCounter, StringTable.GetString1071 & (DataHelpers.RunCounter + 1)) And DataHelpers.RunCounter < 2017 Then
            DateBox.Focus()
        ElseIf HelpBox.Text.Trim = StringTable.DefaultText Then
            MsgBox(StringTable.LookupString15172, vbInformation)
            HelpBox.Focus()
        ElseIf HelpTipBox.Text.Trim = StringTable.DefaultText Then
            MsgBox(StringTable.GetString1066, vbInformation, StringTable.GetString1067)
            HelpTipBox.Focus()
        ElseIf QuantityBox.Value <= 0 Then
            MsgBox(StringTable.LookupString15173, vbInformation, StringTable.GetString1067)
            QuantityBox.Focus()
        Else
            ' The last element of each HelpValues array is taken, so each box must hold a
            ' selection here; the blank checks above cover HelpBox and HelpTipBox.
            _gridCodeOne = HelpBox.HelpValues(HelpBox.HelpValues.Length - 1)
            _batchNumber = HelpTipBox.HelpValues(HelpTipBox.HelpValues.Length - 1)
            _defaultCode = HelpDetailBox.HelpValues(HelpDetailBox.HelpValues.Length - 1)
            ok2run = True
        End If
        Return ok2run
    End Function
End Class
End Namespace
