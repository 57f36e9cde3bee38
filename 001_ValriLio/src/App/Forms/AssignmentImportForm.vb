' Lets the user pick a folder, opens a database file found there through OLE DB, lists its records
' in the dgAss grid with every row ticked, and on import copies each ticked record into the
' application's own databases. BtnBrw_Click opens the shared OcON connection and keeps it open
' until another folder is chosen or the form closes. btnImort_Click reuses that connection, so an
' import needs a successful browse first. For each ticked row the import reads a detail record and
' runs a scalar check on it. It then allocates a new AssShotCode, runs statements built from
' StringTable fragments, and can pull extra fields from a second per-record file in the same
' folder.
Imports mySWTOOL.melraRel
Imports Localization

Namespace App.Forms
Public Class AssignmentImportForm
    ''' <summary>
    ''' Opened in BtnBrw_Click and left open so btnImort_Click can run its per-row queries against
    ''' the same file.
    ''' </summary>
    Dim OcON As OleDb.OleDbConnection
    Dim ocmd As OleDb.OleDbCommand
    ''' <summary>
    ''' ocmd and order are shared by both handlers; each reader is passed with its command to
    ''' DataHelpers.EndSetCmdORordeR once reading is done.
    ''' </summary>
    Dim order As OleDb.OleDbDataReader
    ''' <summary>
    ''' Holds the number allocated for the record being imported; every statement written for that
    ''' record is tied together by this value.
    ''' </summary>
    Dim AssShotCode As Integer = 0
    ''' <summary>
    ''' Shared counter: the browse loop uses it as the next free grid row, and the import loop uses
    ''' it as its loop variable.
    ''' </summary>
    Dim asse_row As Integer
    ''' <summary>
    ''' Rebuilt from scratch for each imported record and run as one statement.
    ''' </summary>
    Dim clm As String = StringTable.EmptyText
    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' OcON is Nothing if no folder was ever browsed, so Close is wrapped in a Try that ignores any
    ''' error; the menu's Master is made visible however the form closes.
    ''' </summary>
    Private Sub Ag_Getpolicy_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            OcON.Close()
        Catch
        End Try
        My.Forms.Agency_GetLastMenu.Master.Visible = True
    End Sub

    ''' <summary>
    ''' Escape is marked handled and closes the form; F10 behaves like clicking BtnBrw.
    ''' </summary>
    Private Sub Ag_Getpolicy_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            e.Handled = True
            btn_exit_Click(sender, e)
        ElseIf e.KeyCode = Keys.F10 Then
            BtnBrw_Click(sender, e)
        End If
    End Sub
    ''' <summary>
    ''' The form stays hidden while it is positioned and both lookup boxes are set up. The code
    ''' field is listed last, with width 1, so it stays out of sight but is still the last entry of
    ''' HelpValues that the import reads.
    ''' </summary>
    Private Sub Ag_Getpolicy_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Hide()
        DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)
        TxtDbSch.DbSourcePath = DataHelpers.BasePath
        TxtDbSch.DbFieldNames = New String() {StringTable.NameFieldText, StringTable.ResourceString14070, StringTable.CodeFieldText}
        TxtDbSch.DbFieldWidth = {CInt(260 * DataHelpers.FromTwipRate), CInt(160 * DataHelpers.FromTwipRate), 1}
        TxtDbSch.DbGridHeadText = {StringTable.NameFieldText, StringTable.StringAt27877, StringTable.CodeFieldText}
        TxtCrSch.DbSourcePath = DataHelpers.BasePath
        TxtCrSch.DbFieldNames = New String() {StringTable.NameFieldText, StringTable.ResourceString14070, StringTable.CodeFieldText}
        TxtCrSch.DbFieldWidth = {CInt(260 * DataHelpers.FromTwipRate), CInt(160 * DataHelpers.FromTwipRate), 1}
        TxtCrSch.DbGridHeadText = {StringTable.NameFieldText, StringTable.StringAt27877, StringTable.CodeFieldText}
        TxtDbSch.SetHelpValue(CInt(DataHelpers.SysFormArr(7)))
        TxtCrSch.SetHelpValue(CInt(DataHelpers.SysFormArr(8)))
        ScreenScaler.ScaleGridColumns(dgAss, -1)
    End Sub
    Private Sub btn_exit_Click(sender As Object, e As EventArgs) Handles btn_exit.Click
        Me.Close()
    End Sub
    Private Sub BtnBrw_Click(sender As Object, e As EventArgs) Handles BtnBrw.Click
        Try
            ' RunCounter forms part of the file name, so only the file matching the current value
            ' is looked for in the chosen folder.
            Dim yer As Integer = CInt(DataHelpers.RunCounter)
            Dim fl As New System.Windows.Forms.FolderBrowserDialog()
            If fl.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
                TxtPath.Text = fl.SelectedPath
                Dim DbFile As String = TxtPath.Text & StringTable.StringAt33103 & yer & StringTable.StringAt33104
                Dim IsExist As Boolean = My.Computer.FileSystem.FileExists(DbFile)
                If IsExist = False Then
                    MsgBox(DbFile & StringTable.StringAt33105, MsgBoxStyle.Information)
                    BtnBrw.Focus()
                Else
                    ' The previous connection is closed before being replaced, so browsing twice
                    ' does not leave the first file open.
                    If OcON IsNot Nothing Then OcON.Close()
                    OcON = New OleDb.OleDbConnection(StringTable.ResourceString14083 & DbFile)
                    OcON.Open()
                    Try
                        ' Clearing the grid and resetting asse_row to 0 makes each Read add one
                        ' row and fill it at index asse_row before moving on.
                        dgAss.Rows.Clear()
                        asse_row = 0
                        ocmd = New OleDb.OleDbCommand(StringTable.StringAt33106, OcON)
                        order = ocmd.ExecuteReader()
                        Do While order.Read
                            dgAss.Rows.Add(1)
                            ' Every listed row starts ticked, so a plain import copies all
                            ' records.
                            dgAss.Item(DgSel.Index, asse_row).Value = True
                            dgAss.Item(DgName.Index, asse_row).Value = order(StringTable.StringAt33107).ToString
                            dgAss.Item(DgTIN.Index, asse_row).Value = order(StringTable.StringAt33108).ToString
                            dgAss.Item(DgStatus.Index, asse_row).Value = order(StringTable.StringAt7247).ToString
                            dgAss.Item(DgCity.Index, asse_row).Value = order(StringTable.StringAt12277).ToString
                            dgAss.Item(DgMob.Index, asse_row).Value = order(StringTable.GetString5774).ToString
                            ' The hidden id column is what the import uses to look up each
                            ' record's detail row and second file.
                            dgAss.Item(DgId.Index, asse_row).Value = order(StringTable.GetCachedString2968).ToString
                            asse_row += 1
                        Loop
                        DataHelpers.EndSetCmdORordeR(ocmd, order)

                    Catch ex As Exception
                        ' Query errors are reported here while the newly opened connection stays
                        ' assigned to OcON.
                        MsgBox(Err.Description, MsgBoxStyle.Critical)

                    End Try
                End If
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub
    Private Sub btnImort_Click(sender As Object, e As EventArgs) Handles btnImort.Click
        Try
            ' Two guards: no folder chosen, or an empty grid; each returns focus to the browse
            ' button without importing.
            If TxtPath.Text.Trim = StringTable.EmptyText Then
                MsgBox(StringTable.ResourceString14088, MsgBoxStyle.OkOnly)
                BtnBrw.Focus()
            ElseIf dgAss.RowCount = 0 Then
                MsgBox(StringTable.ResourceString14089, MsgBoxStyle.OkOnly)
                BtnBrw.Focus()
            Else
                ' Maximum equals RowCount and PerformStep runs once per row, ticked or not, so the
                ' bar ends full.
                My.Forms.A81_Processbar_Run.PB_Run.Step = 1
                My.Forms.A81_Processbar_Run.PB_Run.Value = 0
                My.Forms.A81_Processbar_Run.PB_Run.Maximum = dgAss.RowCount
                My.Forms.A81_Processbar_Run.Show(StringTable.EmptyText)
                Dim dbCode As Integer
                Dim dbName As String
                ' With TxtDbSch empty, fixed code 32 and a default name are used; otherwise the
                ' code is the last HelpValues entry, matching the code field placed last at load.
                If TxtDbSch.Text.Trim = StringTable.EmptyText Then
                    dbCode = 32
                    dbName = StringTable.StringAt33070
                Else
                    dbCode = CInt(TxtDbSch.HelpValues(TxtDbSch.HelpValues.Length - 1))
                    dbName = TxtDbSch.Text.Trim
                End If
                Dim crCode As Integer
                Dim crName As String
                ' Same rule for TxtCrSch, with 17 as the fixed code.
                If TxtCrSch.Text.Trim = StringTable.EmptyText Then
                    crCode = 17
                    crName = StringTable.LookupString17335
                Else
                    crCode = CInt(TxtCrSch.HelpValues(TxtCrSch.HelpValues.Length - 1))
                    crName = TxtCrSch.Text.Trim
                End If
                For asse_row = 0 To dgAss.RowCount - 1
                    If CBool(dgAss.Item(DgSel.Index, asse_row).Value) Then
                        ocmd = New OleDb.OleDbCommand(StringTable.StringAt33109 & dgAss.Item(DgId.Index, asse_row).Value & StringTable.GetString1059, OcON)
                        order = ocmd.ExecuteReader()
                        ' Read is called before HasRows; if the id has no detail row nothing is
                        ' written for it, but the reader is still cleaned up below.
                        order.Read()
                        If order.HasRows Then
                            Dim Trndt As String = (order(StringTable.StringAt33090).ToString).Trim
                            Dim DueDt As String = (order(StringTable.StringAt33091).ToString).Trim
                            ' Writing goes ahead only when this scalar check for the id returns 0;
                            ' any other result skips the row.
                            If DataHelpers.GetScalar(DataHelpers.DataConnection.connectionString, StringTable.StringAt33110 & dgAss.Item(DgId.Index, asse_row).Value & StringTable.GetString1059, True) = 0 Then
                                ' A new number is taken for each record; the counter itself is
                                ' stored once by UpdateNextNumber after the loop.
                                AssShotCode = DataHelpers.GetNextNumber(DataHelpers.DataConnection.connectionString, StringTable.CachedString784, 1001)
                                ' The name has every GetString1059 fragment removed rather than
                                ' going through EscSql like the later fields.
                                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.ResourceString14093 & AssShotCode & StringTable.GetString1160 & order(StringTable.StringAt33107).ToString.Replace(StringTable.GetString1059, StringTable.EmptyText) & StringTable.GetString1129, True, True, StringTable.EmptyText)
                                ' clm restarts here; each following line appends one more field
                                ' fragment.
                                clm = StringTable.ResourceString14098 & BalanceTools.Choice29 & StringTable.EmptyText
                                clm += StringTable.LazyString2237 & dbCode & StringTable.StringAt33072 & dbName & StringTable.GetString1059
                                clm += StringTable.LazyString2238 & crCode & StringTable.StringAt33073 & crName & StringTable.GetString1059
                                clm += StringTable.LazyString2240 & EscSql(order(StringTable.StringAt12279).ToString) & StringTable.SqlText1 & EscSql(order(StringTable.StringAt12277).ToString) & StringTable.GetString1059
                                clm += StringTable.LazyString2246 & EscSql(order(StringTable.GetString5774).ToString) & StringTable.SqlText2 & EscSql(order(StringTable.StringAt33111).ToString) & StringTable.GetString1059
                                clm += StringTable.LazyString2247 & EscSql(order(StringTable.StringAt33112).ToString) & StringTable.GetString1059
                                ' A date is used only when non-empty, not equal to StringAt33113
                                ' and at least 10 characters long; an 8-character value, for
                                ' example, falls back to the fixed StringAt33114 fragment.
                                If Trndt <> StringTable.EmptyText And Trndt <> StringTable.StringAt33113 And Trndt.Length >= 10 Then
                                    clm += StringTable.LazyString2251 & SetDateInSaveFormat(Trndt) & StringTable.GetString1059
                                Else
                                    clm += StringTable.StringAt33114
                                End If
                                If DueDt <> StringTable.EmptyText And DueDt <> StringTable.StringAt33113 And DueDt.Length >= 10 Then
                                    clm += StringTable.LazyString2255 & SetDateInSaveFormat(DueDt) & StringTable.GetString1059
                                Else
                                    clm += StringTable.StringAt33115
                                End If
                                clm += StringTable.ResourceString14111 & EscSql(order(StringTable.StringAt33116).ToString) & StringTable.LazyString2257 & EscSql(order(StringTable.StringAt33096).ToString) & StringTable.GetString1059
                                clm += StringTable.ResourceString14099
                                ' Ending with AssShotCode points the update at the record inserted
                                ' above.
                                clm += StringTable.GetString1121 & AssShotCode
                                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, clm, False, True, StringTable.EmptyText)
                                Try
                                    ' The second file is built from the folder, RunCounter and
                                    ' this record's id; when it is absent the step is skipped
                                    ' without a message.
                                    If My.Computer.FileSystem.FileExists(TxtPath.Text & StringTable.StringAt33103 & DataHelpers.RunCounter & StringTable.GetString1043 & order(StringTable.GetCachedString2968) & StringTable.StringAt33117) Then
                                        ' Only the first row of the second file is read; Using
                                        ' disposes ocon2 even if a query fails, and errors are
                                        ' shown without stopping the rest of this record.
                                        Using ocon2 As New OleDb.OleDbConnection(StringTable.ResourceString14083 & TxtPath.Text & StringTable.StringAt33103 & DataHelpers.RunCounter & StringTable.GetString1043 & order(StringTable.GetCachedString2968) & StringTable.StringAt33117)
                                        ocon2.Open()
                                        Dim cmd As New OleDb.OleDbCommand(StringTable.StringAt33118, ocon2)
                                        Dim odr As OleDb.OleDbDataReader
                                        odr = cmd.ExecuteReader()
                                        odr.Read()
                                        If odr.HasRows Then
                                            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.StringAt33119 & EscSql(odr(StringTable.StringAt33120).ToString.Trim) & StringTable.SqlText3 & EscSql(odr(StringTable.StringAt33121).ToString.Trim) & StringTable.StringAt33122 & EscSql(odr(StringTable.StringAt33123).ToString.Trim) & StringTable.StringAt33124 & EscSql(odr(StringTable.StringAt33125).ToString.Trim) & StringTable.GetString1135 & AssShotCode, False, True, StringTable.EmptyText)
                                        End If
                                        DataHelpers.EndSetCmdORordeR(cmd, odr)
                                        ocon2.Close()
                                        End Using
                                    End If
                                Catch
                                    MsgBox(Err.Description, MsgBoxStyle.Critical)
                                End Try
                                ' Links the source id to the new AssShotCode on DataConnection.
                                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.GetString23843 & dgAss.Item(DgId.Index, asse_row).Value & StringTable.GetString1135 & AssShotCode, False, True, StringTable.EmptyText)
                                ' The next three statements go to DataHelpers.Db, a separate
                                ' connection, all keyed on AssShotCode and the last carrying the
                                ' chosen names and codes.
                                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14094 & AssShotCode & StringTable.SqlClosingText, True, True, StringTable.EmptyText)
                                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14095 & BalanceTools.Choice29 & StringTable.LazyString2284 & order(StringTable.StringAt33107).ToString.Replace(StringTable.GetString1059, StringTable.EmptyText) & StringTable.StringAt33097 & AssShotCode, True, True, StringTable.EmptyText)
                                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt33098 & dbName & StringTable.StringEntry10760 & crName & StringTable.StringEntry10761 & dbCode & StringTable.StringEntry10762 & crCode & StringTable.GetString1046 & AssShotCode, True, True, StringTable.EmptyText)
                            End If
                        End If
                        ' Runs for every ticked row, including rows with no detail row or rows
                        ' skipped by the check.
                        DataHelpers.EndSetCmdORordeR(ocmd, order)
                    End If
                    My.Forms.A81_Processbar_Run.PerformStep()
                Next asse_row
                ' Stores the counter once, after all numbers for this import have been taken.
                DataHelpers.UpdateNextNumber(DataHelpers.DataConnection.connectionString, StringTable.CachedString784, StringTable.EmptyText)

                My.Forms.A81_Processbar_Run.Close()
                MsgBox(StringTable.ResourceString14124)
                ' Closing the form also closes OcON through the FormClosing handler.
                btn_exit_Click(sender, e)
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
        ' A second Close makes sure the progress form goes away when an exception stopped the
        ' loop; an error here is ignored.
        Try
            My.Forms.A81_Processbar_Run.Close()
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Sets every row's tick to match ChkAll, addressing the column by name rather than index.
    ''' </summary>
    Private Sub ChkAll_CheckedChanged(sender As Object, e As EventArgs) Handles ChkAll.CheckedChanged
        For Clnt_Rw = 0 To dgAss.RowCount - 1
            dgAss.Item(DgSel.Name, Clnt_Rw).Value = ChkAll.Checked
        Next
    End Sub

    ''' <summary>
    ''' Doubles each single quote so a value placed inside a quoted SQL literal keeps its quotes,
    ''' e.g. it's becomes it''s; callers pass ToString results, so v is never Nothing.
    ''' </summary>
    Private Function EscSql(v As String) As String
        Return v.Replace("'", "''")
    End Function
End Class
End Namespace
