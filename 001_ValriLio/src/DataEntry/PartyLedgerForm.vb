' Shows a list of party records in a grid, lets the user mark rows, and imports the marked rows
' into the main database as new or linked party records. Two public flags chosen by the caller
' pick one of three modes before Load runs. Load opens a source connection and builds the grid
' query in mySQLState, then calls LoadData, which fills the grid and colours rows already known to
' the main database. ImpParties walks the marked rows, logs skipped ones to a text file under the
' startup folder, inserts new records, and runs a final statement. GridRefresh sorts the grid and
' enables the import button only when the active grid has rows.
Imports System.Data.OleDb
Imports App.Forms
Imports Localization
Namespace DataEntry
Public Class PartyLedgerForm
    ''' <summary>
    ''' Read only in Load, LoadData, ImpParties and ChkAll, so the caller must set it before the
    ''' form loads. Summary mode is tested first everywhere, so it wins when both flags are True.
    ''' </summary>
    Public _isCreditMode As Boolean = False
    ''' <summary>
    ''' When True, the dgDSC grid is filled and imported and DgLedger is hidden; otherwise DgLedger
    ''' is used in either credit or default mode.
    ''' </summary>
    Public _isSummaryMode As Boolean = False
    ''' <summary>
    ''' Query text built once in Load and reused by LoadData both for the row count and for the
    ''' reader. LoadData needs the GetString1045 token in this text; if it is missing, Substring
    ''' throws and LoadData's catch reports the error.
    ''' </summary>
    Dim mySQLState As String = StringTable.EmptyText()
    ''' <summary>
    ''' Source of the grid rows only. Every existence check and every write goes through
    ''' DataHelpers.DataConnection.myORCLDB instead.
    ''' </summary>
    Dim myTradersDB As DataHelpers.DataAccessor

    Public Sub New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' Form-level shortcuts. They fire only if the form receives key events before its child
    ''' controls, such as when KeyPreview is set in the designer.
    ''' </summary>
    Private Sub my_Key_Down_Event(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' F11 flips ChkAll, whose CheckedChanged handler then marks or unmarks every row. F5 runs
        ' the import only while BtnImp is enabled, and GridRefresh keeps it disabled for an empty
        ' grid.
        If e.KeyCode = Keys.F11 And Pnlgrid.Visible Then
            ChkAll.Checked = Not ChkAll.Checked
        ElseIf e.KeyCode = Keys.F5 AndAlso BtnImp.Enabled Then
            ImpParties(sender, e)
        ElseIf e.KeyCode = Keys.Escape Then
            BtnExit_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' The order matters: the connection and mySQLState must exist before LoadData runs, and
    ''' LoadData must finish before the summary grid is brought forward.
    ''' </summary>
    Private Sub ImpForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)
        If _isSummaryMode Then
            ' Each mode opens a different database path and shows a different label text. Summary
            ' mode builds its field list from dgDSC's columns, and the other two modes build
            ' theirs from DgLedger's.
            myTradersDB.GetNewConnection(StringTable.GetString1037() & TextFormatter.SummaryDbPath & StringTable.GetString23808() & StatusFiles.TitleText)
            Me.Label4.Text = StringTable.GetString23809()
            mySQLState = StringTable.StringAt12309() & mySWTOOL.melraRel.ToolModule.SetQryFld4Grid(dgDSC) & StringTable.GetString23810()
        ElseIf _isCreditMode Then
            myTradersDB.GetNewConnection(StringTable.GetString1037() & TextFormatter.CreditDbPath & StringTable.GetString1038() & StatusFiles.TitleText)
            Me.Label4.Text = StringTable.GetString23811()
            mySQLState = StringTable.StringAt12309() & mySWTOOL.melraRel.ToolModule.SetQryFld4Grid(DgLedger) & StringTable.GetString23812()
        Else
            myTradersDB.GetNewConnection(StringTable.GetString1037() & TextFormatter.DefaultDbPath & StringTable.GetString1038() & StatusFiles.TitleText)
            Me.Label4.Text = StringTable.GetString23813()
            mySQLState = StringTable.StringAt12309() & mySWTOOL.melraRel.ToolModule.SetQryFld4Grid(DgLedger) & StringTable.GetString23812()
        End If
        ' Only DgLedger's columns are scaled, in every mode, including summary mode where DgLedger
        ' is later hidden.
        ScreenScaler.ScaleGridColumns(DgLedger, -1)
        LoadData()
        ' Both grids share the same area, so summary mode lifts dgDSC above DgLedger and hides the
        ' ledger grid.
        If _isSummaryMode Then
            dgDSC.BringToFront()
            DgLedger.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Imports every marked row with a non-empty name. A row already recorded is logged and
    ''' skipped. Otherwise a lookup finds any existing party; the user may still choose a new
    ''' record. New records get a serial and an insert followed by an update. Ledger modes then also
    ''' link the row's serial number to the resolved id.
    ''' </summary>
    Private Sub ImpParties(sender As Object, e As EventArgs) Handles BtnImp.Click


        Dim RetVal As Integer
        Dim S1 As Integer
        Dim MsgCaption As String = StringTable.EmptyText()
        Dim IsDSCFound As Boolean = False
        Dim IsTABDSCFound As Boolean = False
        Dim SkipThis As Boolean = False
        Dim ErrDetails As Boolean = True
        Dim MsgText As String = StringTable.EmptyText()

        If _isSummaryMode Then
            ' Selecting a cell in row 0 moves the grid's current cell. Row 0 exists here because
            ' the import button and F5 are only available when the grid has rows.
            dgDSC.Rows(0).Cells(dgxCANAME.Name).Selected = True
            Try
                ' Clears a file in the startup folder before the loop appends to the log. The
                ' empty Catch lets a missing file pass silently.
                My.Computer.FileSystem.DeleteFile(Application.StartupPath & StringTable.GetString23814())
            Catch
            End Try
            For S1 = 0 To dgDSC.RowCount - 1
                If CBool(dgDSC.Rows(S1).Cells(DgXMark.Name).Value) Then
                    If dgDSC.Rows(S1).Cells(dgxCANAME.Name).Value.ToString.Trim <> StringTable.EmptyText() Then
                        'Check If The PARTY is in DB
                        IsTABDSCFound = DataHelpers.GetValueFromDBToStr(DataHelpers.DataConnection.myORCLDB, StringTable.GetString23815() & dgDSC.Rows(S1).Cells(dgxTABID.Name).Value.ToString.Trim() & StringTable.GetString1059(), True) > 0
                        ' Reset for each row so one skipped row does not suppress the rows after
                        ' it.
                        ErrDetails = True
                        MsgText = StringTable.EmptyText()
                        ' A positive count for the row's TABID means it is already recorded. One
                        ' line is appended to the log and ErrDetails turns False, so the row is
                        ' skipped without further database work.
                        If IsTABDSCFound Then
                            MsgText = MsgText & StringTable.GetString23816() & dgDSC.Rows(S1).Cells(DgNAME.Name).Value.ToString.Trim() & StringTable.LookupString23549()
                        End If
                        If MsgText <> StringTable.EmptyText() Then
                            My.Computer.FileSystem.WriteAllText(Application.StartupPath & StringTable.GetString23817(), MsgText, True)
                            ErrDetails = False
                        End If
                        If ErrDetails Then
                            ' The result is converted to Integer and treated as an existing party
                            ' id when positive. Zero or less means no match, and a new party is
                            ' created.
                            RetVal = DataHelpers.GetValueFromDBToStr(DataHelpers.DataConnection.myORCLDB, StringTable.LazyString2215() & QuoteText(dgDSC.Rows(S1).Cells(dgxCANAME.Name).Value.ToString.Trim()) & StringTable.GetString1059(), True)
                            If RetVal > 0 Then
                                MsgText = StringTable.GetString23818() & dgDSC.Rows(S1).Cells(dgxCANAME.Name).Value.ToString.Trim() & StringTable.LookupString23549()
                                My.Computer.FileSystem.WriteAllText(Application.StartupPath & StringTable.GetString23817(), MsgText, True)
                                ' On Yes, RetVal is reset to 0 so a fresh record is created
                                ' despite the match. On No, RetVal keeps the matched id and no
                                ' insert runs for this row.
                                If MsgBox(StringTable.GetString23819() & dgDSC.Rows(S1).Cells(dgxCANAME.Name).Value.ToString.Trim() & StringTable.GetString23820() & dgDSC.Rows(S1).Cells(DgNAME.Name).Value.ToString.Trim(), vbInformation + vbYesNo) = vbYes Then
                                    RetVal = 0
                                End If
                            End If
                            'If New Party Then Procedure for the same
                            If RetVal <= 0 Then
                                ' Draws the next serial from the main database. The same number is
                                ' used for the insert below and as the key in the closing part of
                                ' the update statement.
                                RetVal = DataHelpers.GetNewSerial(DataHelpers.DataConnection.myORCLDB, StringTable.LazyString2009(), -1)
                                ' Creates the bare record holding only the serial and the quoted
                                ' name. The long statement built next then fills in the remaining
                                ' fields for that serial.
                                DataHelpers.ExeCuteSQLQuery(DataHelpers.DataConnection.myORCLDB, StringTable.StringEntry10941() & RetVal & StringTable.GetString1160() & QuoteText(dgDSC.Rows(S1).Cells(dgxCANAME.Name).Value) & StringTable.GetString1129(), True, False, StringTable.EmptyText())

                                ' MsgCaption holds SQL statement text here, not a caption. Text
                                ' cells go through QuoteText, and the mobile and email values are
                                ' concatenated as they stand.
                                MsgCaption = StringTable.GetString23821() & QuoteText(dgDSC.Rows(S1).Cells(dgxCANAME.Name).Value) & StringTable.LazyString2233() & BalanceTools.Choice29 & StringTable.GetString23822()
                                MsgCaption = MsgCaption + StringTable.LazyString2235() & QuoteText(dgDSC.Rows(S1).Cells(dgxREFBY.Name).Value) & StringTable.GetString23823()
                                MsgCaption = MsgCaption + StringTable.GetString23824()
                                MsgCaption = MsgCaption + StringTable.GetString23825()
                                MsgCaption = MsgCaption + StringTable.LazyString2240() & QuoteText(dgDSC.Rows(S1).Cells(dgxAREA.Name).Value) & StringTable.SqlJoin1() & QuoteText(dgDSC.Rows(S1).Cells(dgxCITY.Name).Value) & StringTable.GetString23826()
                                MsgCaption = MsgCaption + StringTable.GetString23827()

                                MsgCaption = MsgCaption + StringTable.LazyString2246() & dgDSC.Rows(S1).Cells(dgxmobile.Name).Value & StringTable.SqlJoin2() & dgDSC.Rows(S1).Cells(dgxemail.Name).Value & StringTable.GetString1059()
                                MsgCaption = MsgCaption + StringTable.GetString23828()
                                MsgCaption = MsgCaption + StringTable.GetString23829()

                                MsgCaption = MsgCaption + StringTable.GetString23830()
                                MsgCaption = MsgCaption + StringTable.GetString23831()

                                MsgCaption = MsgCaption + StringTable.GetString23832()
                                MsgCaption = MsgCaption + StringTable.GetString23833()

                                MsgCaption = MsgCaption + StringTable.GetString23834()
                                MsgCaption = MsgCaption + StringTable.GetString23835()

                                MsgCaption = MsgCaption + StringTable.GetString23836()
                                MsgCaption = MsgCaption + StringTable.GetString23837()

                                MsgCaption = MsgCaption + StringTable.GetString23838() & dgDSC.Rows(S1).Cells(dgxTABID.Name).Value & StringTable.GetString1059()
                                ' Appends the serial from GetNewSerial so the statement targets
                                ' the row inserted just above.
                                MsgCaption = MsgCaption & StringTable.GetString1121() & RetVal
                                DataHelpers.ExeCuteSQLQuery(DataHelpers.DataConnection.myORCLDB, MsgCaption, True, False, StringTable.EmptyText())

                            End If
                        End If
                    End If
                End If
            Next
        Else
            ' Same flow as the summary branch, but keyed by DgSRNO for the already-recorded check
            ' and by DgPartyId for the existing-party lookup. This branch deletes the log file
            ' that it appends to.
            DgLedger.Rows(0).Cells(DgNAME.Name).Selected = True
            Try
                My.Computer.FileSystem.DeleteFile(Application.StartupPath & StringTable.GetString23817())
            Catch
            End Try
            For S1 = 0 To DgLedger.RowCount - 1
                If CBool(DgLedger.Rows(S1).Cells(DgMARK.Name).Value) Then
                    If DgLedger.Rows(S1).Cells(DgNAME.Name).Value.ToString.Trim <> StringTable.EmptyText() Then
                        'Check If The PARTY is in DB
                        If _isCreditMode Then
                            ' Credit and default modes differ only in the string-table pieces used
                            ' for this check, for the row colouring in LoadData and for the
                            ' closing link statement.
                            IsTABDSCFound = DataHelpers.GetValueFromDBToStr(DataHelpers.DataConnection.myORCLDB, StringTable.GetString23839() & DgLedger.Rows(S1).Cells(DgSRNO.Name).Value.ToString.Trim() & StringTable.GetString1059(), True) > 0
                        Else
                            IsTABDSCFound = DataHelpers.GetValueFromDBToStr(DataHelpers.DataConnection.myORCLDB, StringTable.GetString23840() & DgLedger.Rows(S1).Cells(DgSRNO.Name).Value.ToString.Trim() & StringTable.GetString1059(), True) > 0
                        End If
                        ErrDetails = True
                        MsgText = StringTable.EmptyText()
                        If IsTABDSCFound Then
                            MsgText = MsgText & StringTable.GetString23816() & DgLedger.Rows(S1).Cells(DgNAME.Name).Value.ToString.Trim() & StringTable.LookupString23549()
                        End If
                        If MsgText <> StringTable.EmptyText() Then
                            My.Computer.FileSystem.WriteAllText(Application.StartupPath & StringTable.GetString23817(), MsgText, True)
                            ErrDetails = False
                        End If
                        If ErrDetails Then
                            ' Looks up the row's party id in the main database. A positive value
                            ' makes it the candidate id that the Yes/No prompt may discard.
                            RetVal = DataHelpers.GetValueFromDBToStr(DataHelpers.DataConnection.myORCLDB, StringTable.GetString23815() & DgLedger.Rows(S1).Cells(DgPartyId.Name).Value.ToString.Trim() & StringTable.GetString1059(), True)
                            If RetVal > 0 Then
                                MsgText = StringTable.GetString23841() & DgLedger.Rows(S1).Cells(DgPartyId.Name).Value.ToString.Trim() & StringTable.LookupString23549()
                                My.Computer.FileSystem.WriteAllText(Application.StartupPath & StringTable.GetString23817(), MsgText, True)
                                If MsgBox(StringTable.GetString23841() & DgLedger.Rows(S1).Cells(DgPartyId.Name).Value.ToString.Trim() & StringTable.GetString23820() & DgLedger.Rows(S1).Cells(DgNAME.Name).Value.ToString.Trim(), vbInformation + vbYesNo) = vbYes Then
                                    RetVal = 0
                                End If
                            End If
                            'If New Party Then Procedure for the same
                            If RetVal <= 0 Then
                                RetVal = DataHelpers.GetNewSerial(DataHelpers.DataConnection.myORCLDB, StringTable.LazyString2009(), -1)
                                DataHelpers.ExeCuteSQLQuery(DataHelpers.DataConnection.myORCLDB, StringTable.StringEntry10941() & RetVal & StringTable.GetString1160() & QuoteText(DgLedger.Rows(S1).Cells(DgNAME.Name).Value) & StringTable.GetString1129(), True, False, StringTable.EmptyText())
                                ' Fills more fields than the summary branch: contact person, both
                                ' address lines, pincode, STD code, phone and remarks are taken
                                ' from the row.
                                MsgCaption = StringTable.GetString23821() & QuoteText(DgLedger.Rows(S1).Cells(DgNAME.Name).Value) & StringTable.LazyString2233() & BalanceTools.Choice29 & StringTable.GetString23822()
                                MsgCaption = MsgCaption + StringTable.LazyString2235() & QuoteText(DgLedger.Rows(S1).Cells(DgContactPerson.Name).Value) & StringTable.SqlJoin3() & QuoteText(DgLedger.Rows(S1).Cells(DgAddress1.Name).Value) & StringTable.SqlJoin4() & QuoteText(DgLedger.Rows(S1).Cells(Dgaddress2.Name).Value) & StringTable.GetString1059()
                                MsgCaption = MsgCaption + StringTable.GetString23824()
                                MsgCaption = MsgCaption + StringTable.GetString23825()
                                MsgCaption = MsgCaption + StringTable.LazyString2240() & QuoteText(DgLedger.Rows(S1).Cells(DgAREA.Name).Value) & StringTable.SqlJoin1() & QuoteText(DgLedger.Rows(S1).Cells(DgCITY.Name).Value) & StringTable.SqlJoin5() & DgLedger.Rows(S1).Cells(DgPincode.Name).Value & StringTable.GetString1059()
                                MsgCaption = MsgCaption + StringTable.LazyString2241() & DgLedger.Rows(S1).Cells(DgStd.Name).Value & StringTable.LazyString2243() & DgLedger.Rows(S1).Cells(DgPhone1.Name).Value & StringTable.GetString1059()
                                MsgCaption = MsgCaption + StringTable.LazyString2246() & DgLedger.Rows(S1).Cells(Dgmobile.Name).Value & StringTable.SqlJoin2() & DgLedger.Rows(S1).Cells(DgEMAIL.Name).Value & StringTable.GetString1059()
                                MsgCaption = MsgCaption + StringTable.GetString23828()
                                MsgCaption = MsgCaption + StringTable.GetString23829()

                                MsgCaption = MsgCaption + StringTable.GetString23830()
                                MsgCaption = MsgCaption + StringTable.GetString23831()

                                MsgCaption = MsgCaption + StringTable.LazyString2259() & QuoteText(DgLedger.Rows(S1).Cells(Dgremarks.Name).Value) & StringTable.GetString23842()
                                MsgCaption = MsgCaption + StringTable.GetString23833()
                                MsgCaption = MsgCaption + StringTable.GetString23834()
                                MsgCaption = MsgCaption + StringTable.GetString23835()

                                MsgCaption = MsgCaption + StringTable.GetString23836()
                                MsgCaption = MsgCaption + StringTable.GetString23837()


                                MsgCaption = MsgCaption + StringTable.GetString23838() & DgLedger.Rows(S1).Cells(DgPartyId.Name).Value & StringTable.GetString1059()
                                MsgCaption = MsgCaption & StringTable.GetString1121() & RetVal
                                DataHelpers.ExeCuteSQLQuery(DataHelpers.DataConnection.myORCLDB, MsgCaption, True, False, StringTable.EmptyText())
                            End If
                            ' Runs whether RetVal is a newly drawn serial or a kept existing id.
                            ' For example, if the user answers No for id 42, the row's serial is
                            ' linked to 42 and no insert happens.
                            If _isCreditMode Then
                                MsgCaption = StringTable.GetString23843() & DgLedger.Rows(S1).Cells(DgSRNO.Name).Value & StringTable.GetString1135() & RetVal
                            Else
                                MsgCaption = StringTable.GetString23844() & DgLedger.Rows(S1).Cells(DgSRNO.Name).Value & StringTable.GetString1135() & RetVal
                            End If
                            DataHelpers.ExeCuteSQLQuery(DataHelpers.DataConnection.myORCLDB, MsgCaption, True, False, StringTable.EmptyText())
                        End If
                    End If
                End If
            Next
        End If
        ' Runs once after the loop, even when nothing was marked or every row was skipped.
        DataHelpers.ExecuteStatement(DataHelpers.DataConnection.myORCLDB, StringTable.CachedString784(), StringTable.EmptyText())
        MsgBox(StringTable.GetString23845(), vbInformation)
    End Sub

    ''' <summary>
    ''' The form is closed first, then the main form's refresh button is shown again. The dropdown
    ''' reopens only outside restricted mode.
    ''' </summary>
    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Me.Close()
        My.Forms.MainForm.BtnRef.Visible = True
        If DataHelpers.IsRestrictedMode Then Exit Sub
        My.Forms.MainForm.CNB2.ShowDropDown()
    End Sub

    ''' <summary>
    ''' Space toggles the mark of the current row, so rows can be marked from the keyboard.
    ''' </summary>
    Private Sub DgLedger_KeyDown(sender As Object, e As KeyEventArgs) Handles DgLedger.KeyDown
        If e.KeyCode = Keys.Space And DgLedger.RowCount > 0 Then
            DgLedger.CurrentRow.Cells(DgMARK.Name).Value = Not DgLedger.CurrentRow.Cells(DgMARK.Name).Value
        End If
    End Sub

    ''' <summary>
    ''' DgLedger is updated in every mode, even when hidden. dgDSC is updated only in summary mode.
    ''' </summary>
    Private Sub ChkAll_CheckedChanged(sender As Object, e As EventArgs) Handles ChkAll.CheckedChanged
        For S1 As Int32 = 0 To DgLedger.RowCount - 1
            ' This addresses the mark column by a name from the string table, while the import
            ' reads DgMARK.Name, so both must name the same column.
            DgLedger.Item(StringTable.LookupString23538(), S1).Value = ChkAll.Checked
        Next
        If _isSummaryMode Then
            For S1 As Int32 = 0 To dgDSC.RowCount - 1
                dgDSC.Item(DgXMark.Name, S1).Value = ChkAll.Checked
            Next
        End If
    End Sub

    ''' <summary>
    ''' Called at the end of a successful LoadData. DgLedger is sorted by name in all modes. BtnImp
    ''' is enabled only if the grid for the current mode has at least one row.
    ''' </summary>
    Private Sub GridRefresh()
        DgLedger.Sort(DgLedger.Columns(DgNAME.Name), System.ComponentModel.ListSortDirection.Ascending)
        If _isSummaryMode Then
            If Not dgDSC.Rows.Count > 0 Then
                BtnImp.Enabled = False
            Else
                BtnImp.Enabled = True
            End If
        Else
            If Not DgLedger.Rows.Count > 0 Then
                BtnImp.Enabled = False
            Else
                BtnImp.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Doubles single quotes so a value can sit inside a single-quoted SQL literal, for example
    ''' it's becomes it''s. Convert.ToString turns Nothing or DBNull into an empty string.
    ''' </summary>
    Private Shared Function QuoteText(v As Object) As String
        Return Convert.ToString(v).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Refills the active grid from mySQLState. A second query counts the rows first to size the
    ''' progress bar. Each read row is copied into cells and coloured by lookups in the main
    ''' database. Any failure outside the inner Try blocks shows the error and releases the reader
    ''' and command.
    ''' </summary>
    Public Sub LoadData()
        Dim oCmd As OleDbCommand = Nothing
        Dim oReader As OleDbDataReader = Nothing
        Try
            Dim oBS As New BindingSource
            Dim rowIndex As Integer = 0
            Dim TotalRows As Integer = 0
            ' The token must appear after the first character. In that case the text before
            ' GetString1045 is reused, with the token swapped, as the count query.
            If mySQLState.IndexOf(StringTable.GetStringSlot2361()) > 0 Then
                TotalRows = DataHelpers.GetValueFromDBToStr(myTradersDB.myORCLDB, mySQLState.Substring(0, mySQLState.IndexOf(StringTable.GetString1045()) - 1).Replace(StringTable.GetStringSlot2361(), StringTable.LookupString23542()), True)
            Else
                ' Otherwise the count query keeps the first six characters, inserts
                ' LookupString23543, and copies the part from GetText16611 up to one character
                ' before GetString1045.
                TotalRows = DataHelpers.GetValueFromDBToStr(myTradersDB.myORCLDB, mySQLState.Substring(0, 6) & StringTable.LookupString23543() & mySQLState.Substring(mySQLState.IndexOf(StringTable.GetText16611()), mySQLState.IndexOf(StringTable.GetString1045()) - mySQLState.IndexOf(StringTable.GetText16611()) - 1), True)
            End If
            ' The reader runs on myTradersDB's connection, while the colour lookups below use the
            ' main DataHelpers connection.
            oCmd = New OleDbCommand(mySQLState, myTradersDB.myORCLDB)
            oReader = oCmd.ExecuteReader()
            ' Only the grid for the current mode is cleared, so rowIndex 0 matches the first row
            ' added.
            If _isSummaryMode Then
                dgDSC.Rows.Clear()
            Else
                DgLedger.Rows.Clear()
            End If
            ' The bar starts at 1 with Maximum set to the counted total, so it can reach its
            ' maximum one row early.
            ProgressBar1.Visible = True
            ProgressBar1.Value = 1
            ProgressBar1.Step = 1
            ProgressBar1.Maximum = TotalRows
            ProgressBar1.Visible = True
            ProgressBar1.BringToFront()
            ' Rows.Add(1) appends one row, and rowIndex follows it because the grid was cleared
            ' above and rows are only added here.
            Do While oReader.Read
                If _isSummaryMode Then
                    dgDSC.Rows.Add(1)
                    dgDSC.Rows(rowIndex).Cells(dgxSRNO.Name).Value = oReader(StringTable.SrNoField()).ToString
                    dgDSC.Rows(rowIndex).Cells(dgxCANAME.Name).Value = oReader(StringTable.GetString23778()).ToString
                    dgDSC.Rows(rowIndex).Cells(dgxPROF.Name).Value = oReader(StringTable.GetString23846()).ToString
                    dgDSC.Rows(rowIndex).Cells(dgxAREA.Name).Value = oReader(StringTable.AreaField()).ToString
                    dgDSC.Rows(rowIndex).Cells(dgxCITY.Name).Value = oReader(StringTable.CityField()).ToString
                    dgDSC.Rows(rowIndex).Cells(dgxmobile.Name).Value = oReader(StringTable.StringAt12290()).ToString
                    dgDSC.Rows(rowIndex).Cells(dgxemail.Name).Value = oReader(StringTable.Address1Field()).ToString
                    dgDSC.Rows(rowIndex).Cells(dgxTABID.Name).Value = oReader(StringTable.GetText3667())

                    Try
                        ' Rows whose id already exists in the main database are shaded light blue.
                        ' A failed lookup is swallowed so one bad row does not stop the load.
                        If DataHelpers.GetValueFromDBToStr(DataHelpers.DataConnection.myORCLDB, StringTable.GetString23815() & oReader(StringTable.GetText3667()).ToString() & StringTable.GetString1059(), True) > 0 Then
                            dgDSC.Rows(rowIndex).DefaultCellStyle.BackColor = Color.LightBlue
                        End If
                    Catch
                    End Try
                Else
                    DgLedger.Rows.Add(1)
                    DgLedger.Rows(rowIndex).Cells(DgSRNO.Name).Value = oReader(StringTable.SrNoField()).ToString
                    DgLedger.Rows(rowIndex).Cells(DgNAME.Name).Value = oReader(StringTable.LedgerNameField()).ToString
                    DgLedger.Rows(rowIndex).Cells(DgProfession.Name).Value = oReader(StringTable.StringAt12284()).ToString
                    DgLedger.Rows(rowIndex).Cells(DgContactPerson.Name).Value = oReader(StringTable.GetString23787()).ToString
                    DgLedger.Rows(rowIndex).Cells(DgDesignation.Name).Value = oReader(StringTable.StringAt12265()).ToString
                    DgLedger.Rows(rowIndex).Cells(DgAddress1.Name).Value = oReader(StringTable.StringEntry11018()).ToString
                    DgLedger.Rows(rowIndex).Cells(Dgaddress2.Name).Value = oReader(StringTable.StringAt12281()).ToString
                    DgLedger.Rows(rowIndex).Cells(DgAREA.Name).Value = oReader(StringTable.AreaField()).ToString
                    DgLedger.Rows(rowIndex).Cells(DgCITY.Name).Value = oReader(StringTable.CityField()).ToString
                    DgLedger.Rows(rowIndex).Cells(DgPincode.Name).Value = oReader(StringTable.StringEntry11023()).ToString
                    DgLedger.Rows(rowIndex).Cells(DgState.Name).Value = oReader(StringTable.CachedString652()).ToString
                    DgLedger.Rows(rowIndex).Cells(DgStd.Name).Value = oReader(StringTable.GetString23799()).ToString
                    DgLedger.Rows(rowIndex).Cells(DgPhone1.Name).Value = oReader(StringTable.GetString23847()).ToString
                    DgLedger.Rows(rowIndex).Cells(DgPhone2.Name).Value = oReader(StringTable.GetString23848()).ToString
                    DgLedger.Rows(rowIndex).Cells(Dgmobile.Name).Value = oReader(StringTable.StringAt12290()).ToString
                    DgLedger.Rows(rowIndex).Cells(DgEMAIL.Name).Value = oReader(StringTable.Address1Field()).ToString
                    DgLedger.Rows(rowIndex).Cells(Dgremarks.Name).Value = oReader(StringTable.GetString23581()).ToString
                    DgLedger.Rows(rowIndex).Cells(DgPartyId.Name).Value = oReader(StringTable.LookupString23464())
                    ' In ledger modes the light-blue check runs first. A positive serial-number
                    ' check in the mode's own table then repaints the row green-yellow, so that
                    ' colour wins when both match.
                    Try
                        If DataHelpers.GetValueFromDBToStr(DataHelpers.DataConnection.myORCLDB, StringTable.GetString23815() & oReader(StringTable.LookupString23464()).ToString() & StringTable.GetString1059(), True) > 0 Then
                            DgLedger.Rows(rowIndex).DefaultCellStyle.BackColor = Color.LightBlue
                        End If
                        If _isCreditMode Then
                            If DataHelpers.GetValueFromDBToStr(DataHelpers.DataConnection.myORCLDB, StringTable.GetString23839() & oReader(StringTable.SrNoField()).ToString() & StringTable.GetString1059(), True) > 0 Then
                                DgLedger.Rows(rowIndex).DefaultCellStyle.BackColor = Color.GreenYellow
                            End If
                        Else
                            If DataHelpers.GetValueFromDBToStr(DataHelpers.DataConnection.myORCLDB, StringTable.GetString23840() & oReader(StringTable.SrNoField()).ToString() & StringTable.GetString1059(), True) > 0 Then
                                DgLedger.Rows(rowIndex).DefaultCellStyle.BackColor = Color.GreenYellow
                            End If
                        End If
                    Catch
                    End Try
                End If
                ' Counts rows actually read. TotCNT shows the earlier count, not this counter.
                rowIndex = rowIndex + 1
                ' The bar can pass its Maximum, for example with a total of 3 and a fifth row, and
                ' ProgressBar then throws. The empty Catch ignores that error.
                Try
                    ProgressBar1.Value += 1
                Catch
                End Try
            Loop
            ' Displays the count query's result, which can differ from the number of rows added if
            ' the table changed between the two queries.
            TotCNT.Text = TotalRows
            oReader.Close()
            oCmd.Dispose()
            ProgressBar1.Visible = False
            ' Runs only on success, so the import button stays in its previous state when loading
            ' fails.
            GridRefresh()
        Catch
            ' Reports any error from the count, the reader or the grid updates. Whatever rows were
            ' added before the error stay in the grid.
            MsgBox(Err.Description, vbCritical, Err.Source)
            If oReader IsNot Nothing Then oReader.Close()
            If oCmd IsNot Nothing Then oCmd.Dispose()
        End Try
    End Sub
End Class
End Namespace
