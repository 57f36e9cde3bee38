' Runs the keyboard shortcuts, the one-time startup setup and the row loading for an entry form
' that has a main grid (DGV1, driven by DgvPara) and a detail edit panel. The KeyDown handler
' sends function keys to the same actions as the form's buttons, acting on the main grid while
' DgvPara is enabled and on the detail panel only otherwise. OnFormLoad reads settings from
' ImportModule.RecordValues to label and show or hide fields, configures every lookup box, and
' builds the SQL fragments that later code reuses, then loads records and shows the form.
' ResetSearchState returns the form to browse mode, where the grid keys apply again. LoadRecordRow
' fills one DGV1 row, either from a reader the caller supplies or by querying with _commandText
' and the row's key.
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports mySWTOOL.melraRel
Imports myGTOOL
Imports mySWTOOL
Imports mySWTOOL.melraRel.myTextbox1
Imports App.Forms
Imports Localization

Namespace DataEntry
Partial Public Class EntryForm
    Inherits Form






    ''' <summary>
    ''' Each key press runs at most one action because the branches form an ElseIf chain. Grid mode
    ''' wins: while DgvPara is enabled, F2/F3/F4 act on the main grid even if the edit panel is
    ''' visible. Edit and delete also need at least one row in the grid they act on, plus the
    ''' matching button being enabled.
    ''' </summary>
    Private Sub HandleFunctionKeys(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F2 Then
            If DgvPara.Enabled Then
                If NewButton.Enabled Then BeginNewRecord(sender, e)
            ElseIf EditPanel.Visible Then
                If NewDetailButton.Enabled Then BeginNewRecord2(sender, e)
            End If
        ElseIf e.KeyCode = Keys.F3 Then
            If DgvPara.Enabled Then
                If DGV1.Rows.Count > 0 And EditButton.Enabled Then BeginEditRecord2(sender, e)
            ElseIf EditPanel.Visible Then
                If ResultGrid.Rows.Count > 0 And EditDetailButton.Enabled Then BeginEditRecord(sender, e)
            End If
        ElseIf e.KeyCode = Keys.F4 And Not e.Alt Then
            If DgvPara.Enabled Then
                If DGV1.Rows.Count > 0 And DeleteButton.Enabled Then DeleteRecordClick(sender, e)
            ElseIf EditPanel.Visible Then
                If ResultGrid.Rows.Count > 0 And DeleteDetailButton.Enabled Then DeleteRecord(sender, e)
            End If
        ElseIf e.KeyCode = Keys.F5 Then
            ' F5 runs only when SaveDetailButton is enabled, while F10 below calls
            ' SaveRecordToDatabase whenever the edit panel is visible, with no button check.
            If EditPanel.Visible And SaveDetailButton.Enabled Then SaveRecordClick(sender, e)
        ElseIf e.KeyCode = Keys.F8 Then
            If DgvPara.Enabled Then
                ' PerformClick runs the button's own Click handler, so report and query logic
                ' stays in one place.
                If DGV1.Rows.Count > 0 And ReportButton.Enabled Then ReportButton.PerformClick()
            End If
        ElseIf e.KeyCode = Keys.F9 Then
            If DgvPara.Enabled Then
                If DgvPara.Enabled Then QueryButton.PerformClick()
            End If
        ElseIf e.KeyCode = Keys.F10 Then
            If EditPanel.Visible Then SaveRecordToDatabase(sender, e)
        ElseIf e.KeyCode = Keys.Escape Or e.Alt And e.KeyCode = Keys.F4 Then
            e.Handled = True
            CancelOrGoBack(sender, e)
        ElseIf e.Control And e.KeyCode = Keys.R And EditPanel.Visible And QuickSearchBox.Enabled Then
            QuickSearchBox.Focus()
        End If
    End Sub
    Private Sub OnFormLoad(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The first Try only changes one column's display format when a setting matches. Any
        ' failure here, such as no column with that name, is swallowed so that the main setup
        ' below still runs.
        Try
            If ImportModule.RecordValues(ImportModule.CR) = StringTable.GetString1018() Then
                DGV1.Columns(StringTable.CachedString733()).DefaultCellStyle.Format = StringTable.GetString1019()
            End If
        Catch

        End Try
        Try
            ' The form stays hidden while it is arranged and filled. The Show call near the end of
            ' this Try makes it visible again, so an exception before that point leaves the form
            ' hidden and shows only the message box.
            Me.Hide()
            Dim showRowField, showColumnField As Boolean

            DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)


            ' The file acts as a run-once marker. If it is missing, a value is read over the first
            ' connection and used in a command on the second connection, and only then is the file
            ' written. If CmdExec throws, the write is skipped and the block runs again on the
            ' next load.
            If My.Computer.FileSystem.FileExists(DataHelpers.CurrentPath & StringTable.StringAt20443()) = False Then


                Dim queryResult As String
                queryResult = DataHelpers.FoxPro(DataHelpers.ConnectionHolder.connectionString, StringTable.PL() & ImportModule.RecordValues(ImportModule.K), True)
                DataHelpers.CmdExec(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt20444() & ImportModule.RecordValues(ImportModule.K) & StringTable.StringAt20445() & queryResult & StringTable.StringAt20446(), False, True, StringTable.A())
                My.Computer.FileSystem.WriteAllText(DataHelpers.CurrentPath & StringTable.StringAt20443(), StringTable.A(), False)
            End If

            ' AutoStart chooses between paired values for kind and status. _documentKind must be
            ' set here because _baseSelectSql is built from it further down.
            _documentKind = IIf(AutoStart, BalanceTools.Choice79, BalanceTools.Choice78)

            _documentStatus = IIf(AutoStart, BalanceTools.Choice10, BalanceTools.Choice09)

            ' One setting supplies the text for several labels and headers, each with a different
            ' suffix, so changing that setting relabels all of them together.
            lbl工單.Text = ImportModule.RecordValues(ImportModule.ac)
            HelpLabel.Text = ImportModule.RecordValues(ImportModule.aj) & StringTable.GetString4672()
            QuantityLabel.Text = ImportModule.RecordValues(ImportModule.aj) & StringTable.dR()
            ReferenceLabel.Text = ImportModule.RecordValues(ImportModule.aK) & StringTable.GetString4672()
            StartDateLabel.Text = ImportModule.RecordValues(ImportModule.aK) & StringTable.GetString4674()
            SubtotalColumn.HeaderText = ImportModule.RecordValues(ImportModule.ac)
            SkuColumn.HeaderText = ImportModule.RecordValues(ImportModule.ac)
            PriceColumn.HeaderText = ImportModule.RecordValues(ImportModule.aj) & StringTable.GetString4672()
            UnitColumn.HeaderText = ImportModule.RecordValues(ImportModule.aj) & StringTable.GetString4674()
            DescriptionColumn.HeaderText = ImportModule.RecordValues(ImportModule.aK) & StringTable.GetString4672()
            NameColumn.HeaderText = ImportModule.RecordValues(ImportModule.aK) & StringTable.GetString4674()
            ' Each flag shows or hides a label, a textbox and a grid column together, keeping all
            ' three in step. Later blocks may still override the textbox visibility.
            showRowField = IIf(ImportModule.RecordValues(ImportModule.ah) = StringTable.GetString1018(), True, False)
            showColumnField = IIf(ImportModule.RecordValues(ImportModule.aI) = StringTable.GetString1018(), True, False)
            SixteenthLabel.Visible = showRowField
            FifteenthLabel.Visible = showColumnField
            NinthTextBox.Visible = showRowField
            EighthTextBox.Visible = showColumnField
            StockColumn.Visible = showRowField
            ReorderColumn.Visible = showColumnField
            SixteenthLabel.Text = ImportModule.RecordValues(ImportModule.aD)
            FifteenthLabel.Text = ImportModule.RecordValues(ImportModule.ad)
            StockColumn.HeaderText = ImportModule.RecordValues(ImportModule.aD)
            ReorderColumn.HeaderText = ImportModule.RecordValues(ImportModule.ad)
            DescriptionColumn.DataPropertyName = StringTable.CachedText1306()
            UnitColumn.DefaultCellStyle.Format = StringTable.CachedString721()
            NameColumn.DefaultCellStyle.Format = StringTable.CachedString721()
            If AutoStart = False Then TotalColumn.Visible = False

            ' When the setting matches, NinthTextBox gets myFlag 2 and a decimal count taken from
            ' another setting.
            If ImportModule.RecordValues(ImportModule.Cb) = StringTable.GetString1018() Then
                NinthTextBox.myFlag = 2
                NinthTextBox.DecimalsPlaces = ImportModule.RecordValues(ImportModule.CC)
            End If

            ' The numeric setup for EighthTextBox takes precedence. Only when it is off can the bY
            ' setting swap EighthTextBox for the StartDate control. That swap can hide the box
            ' even though showColumnField made it visible above.
            If ImportModule.RecordValues(ImportModule.Cc) = StringTable.GetString1018() Then
                EighthTextBox.myFlag = 2
                EighthTextBox.DecimalsPlaces = ImportModule.RecordValues(ImportModule.CD)
            ElseIf ImportModule.RecordValues(ImportModule.bY) = StringTable.GetString1018() Then
                StartDate.Visible = True
                EighthTextBox.Visible = False
            End If

            ' This overrides NinthTextBox's earlier visibility: when the setting is on, AutoStart
            ' decides that exactly one of NinthTextBox or ThirdHelpBox is shown.
            If ImportModule.RecordValues(ImportModule.by) = StringTable.GetString1018() Then
                NinthTextBox.Visible = IIf(AutoStart = False, True, False)
                ThirdHelpBox.Visible = IIf(AutoStart = True, True, False)
                ThirdHelpBox.DbSourcePath = DataHelpers.CurrentPath
                ThirdHelpBox.DbCondition = StringTable.StringAt20316()
                ThirdHelpBox.DbFieldNames = {StringTable.GetStringSlot2480(), StringTable.StringAt7097(), StringTable.StringAt7100(), StringTable.by(), StringTable.aQ()}
                ' The names, widths and header arrays of each lookup box line up by index and have
                ' equal lengths. Widths scale with screenRateWd, so 70 becomes CInt(84) at a rate
                ' of 1.2. A width of 1 keeps a field in the lookup while leaving its column nearly
                ' invisible.
                ThirdHelpBox.DbFieldWidth = {CInt(70 * DataHelpers.screenRateWd), CInt(100 * DataHelpers.screenRateWd), CInt(75 * DataHelpers.screenRateWd), 1, 1}
                ThirdHelpBox.DbGridHeadText = {CStr(ImportModule.RecordValues(ImportModule.aD)), StringTable.ar(), CStr(ImportModule.RecordValues(ImportModule.ad)), StringTable.StringAt20317(), StringTable.dF()}
            End If
            PopulateSummaryLabels()

            Me.DgvPara.DbTableName = StringTable.ResourceString14286()

            工列號碼.Text = StringTable.StringAt20447() & IIf(AutoStart, StringTable.StringAt20448(), StringTable.StringAt20449())

            ' Without AutoStart, the option checkboxes and the export and clear buttons are
            ' hidden, matching TotalColumn being hidden earlier.
            If AutoStart = False Then
                OptionLabel.Visible = False
                FirstCheckBox.Visible = False
                SecondCheckBox.Visible = False
                ThirdCheckBox.Visible = False
                ExportButton.Visible = False
                ClearButton.Visible = False
            End If
            ' The toolbar label of frmckcx mirrors the title just built, so the title must be set
            ' before this line.
            frmckcx.ToolStripLabel1.Text = 工列號碼.Text

            ' _commandText is the row query that LoadRecordRow extends. IIf returns 1 or 0, which
            ' concatenates as a digit, so the text ends in "1" when AutoStart is False.
            _commandText = StringTable.GetString8792() & IIf(AutoStart = False, 1, 0)

            _baseSelectSql = StringTable.StringAt7187() & _documentKind


            ' ToolModule.queryStr is shared module state, so it holds the value set by whichever
            ' load ran last.
            ToolModule.queryStr = StringTable.StringAt7322() & IIf(AutoStart = False, 1, 0)

            ' DgvPara and msg read the same database file, and DgvPara also gets the password it
            ' needs to open that file.
            Me.DgvPara.DbSourceFile = DataHelpers.CurrentPath & StringTable.GetString1020()
            msg.DbSourceFile = DataHelpers.CurrentPath & StringTable.GetString1020()
            Me.DgvPara.DBPasswd = StatusFiles.TitleText


            co點檢項目.DbSourcePath = DataHelpers.CurrentPath

            ' co點檢項目 and HelpBox get identical settings, so a change to one usually has to be
            ' repeated for the other. Only the condition's middle choice depends on AutoStart.
            co點檢項目.DbCondition = StringTable.StringAt7195() & IIf(AutoStart, BalanceTools.Choice29, BalanceTools.Choice38) & StringTable.StringAt7196()
            co點檢項目.DbFieldNames = {StringTable.an(), StringTable.aO(), StringTable.GetString972(), StringTable.ao(), StringTable.aP(), StringTable.ap(), StringTable.aQ()}
            co點檢項目.DbFieldWidth = {CInt(150 * DataHelpers.screenRateWd), CInt(80 * DataHelpers.screenRateWd), CInt(60 * DataHelpers.screenRateWd), CInt(80 * DataHelpers.screenRateWd), CInt(100 * DataHelpers.screenRateWd), 1, 1}
            co點檢項目.DbGridHeadText = {StringTable.StringAt7197(), StringTable.CachedString528(), StringTable.StringAt7198(), StringTable.aU(), StringTable.PH(), StringTable.GetString1035(), StringTable.aQ()}
            HelpBox.DbSourcePath = DataHelpers.CurrentPath

            HelpBox.DbCondition = StringTable.StringAt7195() & IIf(AutoStart, BalanceTools.Choice29, BalanceTools.Choice38) & StringTable.StringAt7196()
            HelpBox.DbFieldNames = {StringTable.an(), StringTable.aO(), StringTable.GetString972(), StringTable.ao(), StringTable.aP(), StringTable.ap(), StringTable.aQ()}
            HelpBox.DbFieldWidth = {CInt(150 * DataHelpers.screenRateWd), CInt(80 * DataHelpers.screenRateWd), CInt(60 * DataHelpers.screenRateWd), CInt(80 * DataHelpers.screenRateWd), CInt(100 * DataHelpers.screenRateWd), 1, 1}
            HelpBox.DbGridHeadText = {StringTable.StringAt7197(), StringTable.CachedString528(), StringTable.StringAt7198(), StringTable.aU(), StringTable.PH(), StringTable.GetString1035(), StringTable.aQ()}
            ' The customer lookup reads from BasePath rather than CurrentPath, and no DbCondition
            ' is set for it here.
            customer.DbSourcePath = DataHelpers.BasePath

            customer.DbFieldNames = {StringTable.bW(), StringTable.bw(), StringTable.GetString4094(), StringTable.GetStringSlot2474(), StringTable.bX(), StringTable.bx(), StringTable.ap(), StringTable.bY(), StringTable.aQ()}
            customer.DbFieldWidth = {CInt(200 * DataHelpers.screenRateWd), CInt(60 * DataHelpers.screenRateWd), CInt(50 * DataHelpers.screenRateWd), CInt(50 * DataHelpers.screenRateWd), CInt(50 * DataHelpers.screenRateWd), CInt(100 * DataHelpers.screenRateWd), 1, 1, CInt(15 * DataHelpers.screenRateWd)}
            customer.DbGridHeadText = {StringTable.by(), StringTable.bZ(), StringTable.StringAt7214(), StringTable.LookupString17162(), StringTable.ap(), StringTable.bx(), StringTable.ap(), StringTable.bY(), StringTable.aQ()}
            NotesHelpBox.DbSourcePath = DataHelpers.CurrentPath

            NotesHelpBox.DbFieldNames = {StringTable.an(), StringTable.aO(), StringTable.ao(), StringTable.aP(), StringTable.ap(), StringTable.aQ()}
            NotesHelpBox.DbFieldWidth = {CInt(250 * DataHelpers.screenRateWd), CInt(75 * DataHelpers.screenRateWd), CInt(80 * DataHelpers.screenRateWd), CInt(100 * DataHelpers.screenRateWd), 1, 1}
            NotesHelpBox.DbGridHeadText = {StringTable.StringAt7197(), StringTable.CachedString528(), StringTable.aU(), StringTable.PH(), StringTable.GetString1035(), StringTable.aQ()}
            FirstHelpBox.DbSourcePath = DataHelpers.CurrentPath

            ' FirstHelpBox and SecondHelpBox share the same condition and columns. FirstHelpBox
            ' has OpenHelpUp turned off, and SecondHelpBox allows a blank row.
            FirstHelpBox.DbCondition = StringTable.StringAt7195() & IIf(AutoStart, BalanceTools.Choice35, BalanceTools.Choice33)
            FirstHelpBox.OpenHelpUp = False
            FirstHelpBox.DbFieldNames = {StringTable.an(), StringTable.aO(), StringTable.ao(), StringTable.aP(), StringTable.ap(), StringTable.aQ()}
            FirstHelpBox.DbFieldWidth = {CInt(250 * DataHelpers.screenRateWd), CInt(75 * DataHelpers.screenRateWd), CInt(80 * DataHelpers.screenRateWd), CInt(100 * DataHelpers.screenRateWd), 1, 1}
            FirstHelpBox.DbGridHeadText = {StringTable.StringAt7197(), StringTable.CachedString528(), StringTable.aU(), StringTable.PH(), StringTable.GetString1035(), StringTable.aQ()}
            SecondHelpBox.DbSourcePath = DataHelpers.CurrentPath

            SecondHelpBox.DbCondition = StringTable.StringAt7195() & IIf(AutoStart, BalanceTools.Choice35, BalanceTools.Choice33)
            SecondHelpBox.DbFieldNames = {StringTable.an(), StringTable.aO(), StringTable.ao(), StringTable.aP(), StringTable.ap(), StringTable.aQ()}
            SecondHelpBox.DbFieldWidth = {CInt(250 * DataHelpers.screenRateWd) _
                                       , CInt(75 * DataHelpers.screenRateWd) _
                                       , CInt(80 * DataHelpers.screenRateWd) _
                                       , CInt(100 * DataHelpers.screenRateWd) _
                                       , 1 _
                                       , 1}
            SecondHelpBox.DbGridHeadText = {StringTable.StringAt7197(), StringTable.CachedString528(), StringTable.aU(), StringTable.PH(), StringTable.GetString1035(), StringTable.aQ()}
            SecondHelpBox.BlankRowAdd = True
            ' DateLabel keeps its designer text unless the setting differs from StringTable.A().
            If ImportModule.RecordValues(ImportModule.bf) <> StringTable.A() Then
                DateLabel.Text = ImportModule.RecordValues(ImportModule.bf)
            End If

            ' The columns are scaled after all header and visibility changes, so the widths apply
            ' to the final layout.
            ScreenScaler.ScaleGridColumns(DGV1, -1)
            ScreenScaler.ScaleGridColumns(ResultGrid, -1)

            DataHelpers.PopulateComboBox(TypeCombo)

            DataHelpers.PopulateComboBox(FirstComboBox)

            ' LoadRecords runs before the combo index is set. Setting SelectedIndex to 0 throws
            ' ArgumentOutOfRangeException if the combo has no items, which sends control to the
            ' Catch with the form still hidden.
            LoadRecords()
            Dim queryFields As String = ToolModule.SetQryFld4Grid(DGV1)
            Me.co目前流水號.SelectedIndex = 0
            MyBase.Show()
            DGV1.Focus()
        Catch eX As Exception
            ' VB fills Err from the caught exception, so its description is shown with its source
            ' as the dialog title.
            MsgBox(Err.Description, MsgBoxStyle.Information, Err.Source)

        End Try
    End Sub
    ''' <summary>
    ''' Clears the current parent and document numbers and re-enables the grid side, so the KeyDown
    ''' grid branches apply again. Clearing IsEditingRecord also makes the next LoadRecordRow call
    ''' without a reader append a new row instead of reloading the current one.
    ''' </summary>
    Private Sub ResetSearchState()

        CurrentParentId = 0
        _documentNumber = 0
        FirstHelpValue = 0

        EditPanel.Enabled = True
        DgvPara.Enabled = True
        EditPanel.Visible = False

        IsEditingRecord = False
        DGV1.Focus()


    End Sub
    Private Sub LoadRecordRow(Optional rowIndex As Integer = 0, Optional reader As OleDbDataReader = Nothing)
        Dim command As OleDbCommand = Nothing

        Dim parentId As Integer

        ' The parent id is read once at entry and becomes the key of any row appended below.
        parentId = CurrentParentId

        Try
            ' With a reader, the caller has already positioned it and chosen rowIndex. Without
            ' one, this method picks the row and runs its own query.
            If IsNothing(reader) Then


                ' When not editing, a row is appended and stamped with the parent id as its key.
                ' With 3 rows, RowCount becomes 4 and rowIndex is 3. When editing, the current row
                ' is reloaded in place.
                If IsEditingRecord = False Then
                    DGV1.Rows.Add(1)

                    rowIndex = DGV1.RowCount - 1
                    DGV1.Item(ExpiryColumn.Name, rowIndex).Value = parentId

                Else
                    rowIndex = DGV1.CurrentCell.RowIndex


                End If


                ' The joining fragment depends on whether the token appears in _commandText.
                ' IndexOf > 0 treats a match at position 0 the same as no match. The row's key is
                ' appended after that fragment.
                If _commandText.ToUpper.IndexOf(StringTable.aOW()) > 0 Then
                    command = New OleDbCommand(_commandText & StringTable.GetString1079() & DGV1.Item(ExpiryColumn.Name, rowIndex).Value, DataHelpers.ConnectionHolder2.connectionString)
                Else
                    command = New OleDbCommand(_commandText & StringTable.LazyString2126() & DGV1.Item(ExpiryColumn.Name, rowIndex).Value, DataHelpers.ConnectionHolder2.connectionString)
                End If

                ' The result of Read is not checked here, and the HasRows test below decides
                ' whether fields are copied.
                reader = command.ExecuteReader
                reader.Read()
            End If
            ' The same field feeds CodeColumn as raw text and NameColumn in display format. Other
            ' values are copied as read, and a failure partway leaves the row partly filled
            ' because the Catch swallows it.
            If reader.HasRows Then

                DGV1.Rows(rowIndex).Cells(SelectColumn.Name).Value = reader(StringTable.LazyString2231())
                DGV1.Rows(rowIndex).Cells(ExpiryColumn.Name).Value = reader(StringTable.aQ())

                DGV1.Rows(rowIndex).Cells(BatchColumn.Name).Value = reader(StringTable.CachedString784())
                DGV1.Rows(rowIndex).Cells(LocationColumn.Name).Value = reader(StringTable.CachedText1273())
                DGV1.Rows(rowIndex).Cells(TotalColumn.Name).Value = reader(StringTable.GetStringSlot2395())
                DGV1.Rows(rowIndex).Cells(CodeColumn.Name).Value = reader(StringTable.CachedString723())
                DGV1.Rows(rowIndex).Cells(NameColumn.Name).Value = StartDateBox.SetDateInShowFormat(CStr(reader(StringTable.CachedString723())), True)
                DGV1.Rows(rowIndex).Cells(DescriptionColumn.Name).Value = reader(StringTable.CachedText1306())
                DGV1.Rows(rowIndex).Cells(UnitColumn.Name).Value = EndDateBox.SetDateInShowFormat(CStr(reader(StringTable.Text6784())), True)
                DGV1.Rows(rowIndex).Cells(PriceColumn.Name).Value = reader(StringTable.StringAt6474())
                DGV1.Rows(rowIndex).Cells(DiscountColumn.Name).Value = reader(StringTable.an())
                DGV1.Rows(rowIndex).Cells(TaxColumn.Name).Value = reader(StringTable.GetStringSlot2642())
                DGV1.Rows(rowIndex).Cells(OwnerColumn.Name).Value = reader(StringTable.StringAt6454())
                DGV1.Rows(rowIndex).Cells(StatusColumn.Name).Value = reader(StringTable.CachedText6028())
                DGV1.Rows(rowIndex).Cells(SubtotalColumn.Name).Value = reader(StringTable.Text6791())
                DGV1.Rows(rowIndex).Cells(NoteColumn.Name).Value = reader(StringTable.CachedString732())
                DGV1.Rows(rowIndex).Cells(DueColumn.Name).Value = reader(StringTable.CachedString767())
                ' The field that fills LocationColumn also decides the highlight: the description
                ' cell turns yellow when its value is above zero. Compared with 0 late-bound, a
                ' DBNull value would throw into the Catch.
                If reader(StringTable.CachedText1273()) > 0 Then


                    DGV1.Rows(rowIndex).Cells(DescriptionColumn.Name).Style.BackColor = Color.Yellow
                End If


            End If
        Catch

        End Try
        ' Cleanup and button refresh run only when this method created the command. A reader
        ' supplied by the caller is not closed here, and that path does not refresh the buttons.
        If IsNothing(command) = False Then
            Dim connection As OleDbConnection = Nothing
            DataHelpers.DbClose(command, reader, connection)

            UpdateButtonStates2()
        End If
    End Sub
End Class
End Namespace
