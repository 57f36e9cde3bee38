' Lets the user pick a folder that holds a database file, lists that file's records in the
' DgAssign grid, and copies the ticked records into the application's own tables. BtnBrowse_Click
' opens the shared OleDb connection Cn and fills the grid. BtnImport_Click reuses Cn to re-read
' each ticked record by the key kept in ColId, then writes it out through DataHelpers. The fields
' Cm, Dr and vq are shared by both handlers, so Cn is only open once Browse has succeeded. Closing
' the form closes Cn and makes the main panel visible again.
#Region " Specific Imports "
Imports mySWTOOL.melraRel
Imports System.Data.OleDb
Imports App.Forms
Imports Localization
#End Region
Namespace Reports
Public Class ImportForm
    ''' <summary>
    ''' Opened by BtnBrowse_Click and replaced each time a valid folder is chosen, reused by
    ''' BtnImport_Click, and closed in ImportForm_FormClosing.
    ''' </summary>
    Dim Cn As OleDbConnection
    Dim Cm As OleDbCommand
    Dim Dr As OleDbDataReader
    ''' <summary>
    ''' Key taken from GetMaxId for the record being imported; every statement written for that
    ''' record ends with it.
    ''' </summary>
    Dim vn As Integer = 0
    ''' <summary>
    ''' Row index that both handlers share: the fill counter in BtnBrowse_Click and the loop
    ''' variable in BtnImport_Click.
    ''' </summary>
    Dim vq As Integer = 0
    ''' <summary>
    ''' Text of the final statement for one imported record, rebuilt from scratch for each record.
    ''' </summary>
    Dim vr As String = StringTable.BlankText()
#Region " Form Events "
    Private Sub ImportForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Cn is Nothing if no folder was ever opened, so the Close call is wrapped and any
        ' exception is swallowed.
        Try
            Cn.Close()
        Catch
        End Try
        My.Forms.MainForm.MainPanel.Visible = True
    End Sub

#End Region
#Region " Form Key Events "
    Private Sub ImportForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Escape acts as the Exit button and F10 acts as the Import button, with the same checks
        ' as a click.
        If e.KeyCode = Keys.Escape Then
            e.Handled = True
            BtnExit_Click(sender, e)
            Exit Sub
        End If
        If e.KeyCode = Keys.F10 Then
            BtnImport_Click(sender, e)
            Exit Sub
        End If

    End Sub
#End Region

#Region " Form Load "
    Private Sub ImportForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The form is hidden before ArrangeChildForm positions it.
        Me.Hide()
        DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)
        TxtDbSearch.DbSourcePath = DataHelpers.BasePath
        TxtCreditSearch.DbSourcePath = DataHelpers.BasePath
        ' The two search boxes use help entries 7 and 8 of ArrLsHelp; their HelpValues later
        ' supply the group ids used in BtnImport_Click.
        TxtDbSearch.SetHelpValue(CInt(DataHelpers.ArrLsHelp(7)))
        TxtCreditSearch.SetHelpValue(CInt(DataHelpers.ArrLsHelp(8)))
        ScreenScaler.ScaleGridColumns(DgAssign, -1)
    End Sub
#End Region

#Region " Exit Button "
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
#End Region

#Region " Browse Button "
    Private Sub BtnBrowse_Click(sender As Object, e As EventArgs) Handles BtnBrowse.Click
        Try
            Dim openFileDialog1 As New FolderBrowserDialog()
            openFileDialog1.SelectedPath = TxtPath.Text
            Dim result As DialogResult = openFileDialog1.ShowDialog()
            ' Any result other than Cancel is accepted as a folder choice.
            If result <> DialogResult.Cancel Then
                TxtPath.Text = openFileDialog1.SelectedPath
                ' The folder is valid only if a fixed file name appended to it exists; otherwise a
                ' message is shown and the current connection and grid stay as they were.
                If Not My.Computer.FileSystem.FileExists(TxtPath.Text & StringTable.ResourceString14081()) Then
                    MsgBox(TxtPath.Text & StringTable.ResourceString14082(), MsgBoxStyle.OkOnly)
                    BtnBrowse.Focus()
                Else
                    ' The previous connection is closed before it is replaced, so a second browse
                    ' does not leave the first one open.
                    If Cn IsNot Nothing Then Cn.Close()
                    Cn = New OleDbConnection(StringTable.ResourceString14083() & TxtPath.Text & StringTable.ResourceString14084() & StatusFiles.CaptionSuffix & StringTable.ConnectionTail())
                    Cn.Open()
                    ' The grid is emptied and vq restarts at 0, so each Rows.Add appends at index
                    ' vq; for example, the third record read lands in row 2.
                    DgAssign.Rows.Clear()
                    Try
                        vq = 0
                        Cm = New OleDbCommand(StringTable.ResourceString14085(), Cn)
                        Dr = Cm.ExecuteReader
                        While Dr.Read
                            DgAssign.Rows.Add(1)
                            ' Every listed record starts ticked for import.
                            DgAssign.Item(ColSelect.Index, vq).Value = True
                            DgAssign.Item(ColName.Index, vq).Value = Dr.Item(StringTable.NameField()).ToString
                            DgAssign.Item(ColPan.Index, vq).Value = Dr.Item(StringTable.GetString5775()).ToString
                            DgAssign.Item(ColStatus.Index, vq).Value = Dr.Item(StringTable.ResourceString14086())
                            DgAssign.Item(ColCity.Index, vq).Value = Dr.Item(StringTable.CityField()).ToString
                            DgAssign.Item(ColMobile.Index, vq).Value = Dr.Item(StringTable.ResourceString14087()).ToString
                            ' ColId keeps the source key that BtnImport_Click uses to re-read the
                            ' full record.
                            DgAssign.Item(ColId.Index, vq).Value = Dr.Item(StringTable.GetString10337())
                            vq += 1
                        End While
                        DataHelpers.ClearMdbDets(Cm, Dr, Nothing)
                    Catch ex As Exception
                        ' On a read failure the reader is closed so Cn stays usable; rows added
                        ' before the failure remain in the grid.
                        If Dr IsNot Nothing AndAlso Not Dr.IsClosed Then Dr.Close()
                        MsgBox(ex.Message, MsgBoxStyle.Critical)
                    End Try
                End If
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub
#End Region
    Private Sub BtnImport_Click(sender As Object, e As EventArgs) Handles BtnImport.Click

        Try
            ' Import needs a chosen path and at least one grid row; either failure sends focus
            ' back to Browse.
            If TxtPath.Text.Trim = StringTable.BlankText() Then
                MsgBox(StringTable.ResourceString14088(), MsgBoxStyle.OkOnly)
                BtnBrowse.Focus()
                Exit Sub
            End If
            If DgAssign.RowCount = 0 Then
                MsgBox(StringTable.ResourceString14089(), MsgBoxStyle.OkOnly)
                BtnBrowse.Focus()
                Exit Sub
            End If
            Dim dbGroupId, crGroupId As Integer
            ' A blank search box falls back to group id 32 (debit) or 17 (credit); otherwise the
            ' last element of HelpValues is used, so {"A","5"} gives 5.
            If TxtDbSearch.Text.Trim = StringTable.BlankText() Then
                dbGroupId = 32
            Else
                dbGroupId = CInt(TxtDbSearch.HelpValues(TxtDbSearch.HelpValues.Length - 1))
            End If
            If TxtCreditSearch.Text.Trim = StringTable.BlankText() Then
                crGroupId = 17
            Else
                crGroupId = CInt(TxtCreditSearch.HelpValues(TxtCreditSearch.HelpValues.Length - 1))
            End If
            My.Forms.ProgressForm.PrgBar.Step = 1
            My.Forms.ProgressForm.PrgBar.Value = 0
            ' The maximum is the full row count and the bar steps once per row, ticked or not, so
            ' it ends exactly at the maximum.
            My.Forms.ProgressForm.PrgBar.Maximum = DgAssign.RowCount
            My.Forms.ProgressForm.SetCaption(StringTable.BlankText())
            Dim vrhd, vr03 As String
            For vq = 0 To DgAssign.RowCount - 1
                Try
                    If CBool(DgAssign.Item(ColSelect.Index, vq).Value) Then
                        ' The full record is fetched again by appending the key from ColId to the
                        ' query text.
                        Cm = New OleDbCommand(StringTable.ResourceString14090() & DgAssign.Item(ColId.Index, vq).Value, Cn)
                        Dr = Cm.ExecuteReader
                        Dr.Read()
                        ' The Boolean returned by Read is ignored; HasRows decides whether the
                        ' record exists.
                        If Dr.HasRows Then
                            ' A record is imported only when CountRecords finds no match on its
                            ' name and the field read by GetString5775. The name goes through the
                            ' same Replace as in the insert, so the check and the stored name
                            ' compare alike.
                            If DataHelpers.CountRecords(DataHelpers.DataConnection.connectionString, StringTable.ResourceString14091() & Dr.Item(StringTable.NameField()).ToString.Replace(StringTable.GetString1059(), StringTable.BlankText()) & StringTable.ResourceString14092() & Dr.Item(StringTable.GetString5775()).ToString & StringTable.GetString1059(), True) = 0 Then
                                ' A new key is taken from the same table that RefreshTable
                                ' refreshes after the loop, with 1001 passed as the third
                                ' argument.
                                vn = DataHelpers.GetMaxId(DataHelpers.DataConnection.connectionString, StringTable.CachedString784(), 1001)
                                DataHelpers.RunQuery(DataHelpers.DataConnection.connectionString, StringTable.ResourceString14093() & vn & StringTable.GetString1160() & Dr.Item(StringTable.NameField()).ToString.Replace(StringTable.GetString1059(), StringTable.BlankText()) & StringTable.GetString1129(), True, True, StringTable.BlankText())
                                DataHelpers.RunQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14094() & vn & StringTable.SqlTail(), True, True, StringTable.BlankText())
                                DataHelpers.RunQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14095() & BalanceTools.Choice29 & StringTable.LazyString2284() & Dr.Item(StringTable.NameField()).ToString.Replace(StringTable.GetString1059(), StringTable.BlankText()) & StringTable.ResourceString14096() & Dr.Item(StringTable.DetailField1()).ToString & StringTable.GetString1135() & vn, True, True, StringTable.BlankText())
                                ' Text from the search boxes has each single quote doubled before
                                ' it goes into the statement.
                                DataHelpers.RunQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14097() & TxtDbSearch.Text.Replace("'", "''") & StringTable.StringEntry10760() & TxtCreditSearch.Text.Replace("'", "''") & StringTable.StringEntry10761() & dbGroupId & StringTable.StringEntry10762() & crGroupId & StringTable.GetString1046() & vn, True, True, StringTable.BlankText())
                                vr = StringTable.ResourceString14098() & BalanceTools.Choice29 & StringTable.ResourceString14099()
                                ' This field is used unless it equals the cleaned name and the
                                ' other field is non-blank; the Try lets a missing column keep the
                                ' first value.
                                vrhd = Dr.Item(StringTable.ResourceString14100()).ToString.Replace(StringTable.GetString1059(), StringTable.BlankText())
                                Try
                                    If vrhd = Dr.Item(StringTable.NameField()).ToString.Replace(StringTable.GetString1059(), StringTable.BlankText()) And Dr.Item(StringTable.ResourceString14101()).ToString.Trim <> StringTable.BlankText() Then
                                        vrhd = Dr.Item(StringTable.ResourceString14101()).ToString.Trim
                                    End If
                                Catch
                                End Try
                                vr &= StringTable.LazyString2235() & vrhd & StringTable.GetString1059()
                                vr &= StringTable.LazyString2237() & dbGroupId & StringTable.LazyString2238() & crGroupId
                                ' Each appended value is trimmed and its single quotes doubled;
                                ' for example, O'Neil becomes O''Neil.
                                vr &= StringTable.StringEntry10946() & Dr.Item(StringTable.GetString5766()).ToString.Trim.Replace("'", "''") & StringTable.SqlJoin1() & Dr.Item(StringTable.GetString5767()).ToString.Trim.Replace("'", "''") & StringTable.GetString1059()
                                vr &= StringTable.LazyString2239() & Dr.Item(StringTable.GetString5768()).ToString.Trim.Replace("'", "''") & StringTable.SqlJoin2() & Dr.Item(StringTable.ResourceString14102()).ToString.Trim.Replace("'", "''") & StringTable.GetString1059()
                                vr &= StringTable.ResourceString14103() & Dr.Item(StringTable.ResourceString14104()).ToString.Trim.Replace("'", "''") & StringTable.SqlJoin3() & Dr.Item(StringTable.DetailField2()).ToString.Trim.Replace("'", "''") & StringTable.GetCachedString9288() & Dr.Item(StringTable.DetailField3()).ToString.Trim.Replace("'", "''") & StringTable.ResourceString14105() & Dr.Item(StringTable.LazyString2293()).ToString.Trim.Replace("'", "''") & StringTable.GetString1059()
                                vr &= StringTable.LazyString2246() & Dr.Item(StringTable.ResourceString14087()).ToString.Trim.Replace("'", "''") & StringTable.SqlJoin4() & Dr.Item(StringTable.ResourceString14106()).ToString.Trim.Replace("'", "''") & StringTable.StringEntry10945() & Dr.Item(StringTable.GetString5775()).ToString.Trim.Replace("'", "''") & StringTable.GetString1059()
                                vr &= StringTable.StringEntry10763() & Dr.Item(StringTable.DetailField1()).ToString.Trim.Replace("'", "''") & StringTable.ResourceString14107() & Dr.Item(StringTable.ResourceString14108()).ToString.Trim.Replace("'", "''") & StringTable.ResourceString14109() & Dr.Item(StringTable.ResourceString14110()).ToString.Trim.Replace("'", "''") & StringTable.GetString1059()
                                vr &= StringTable.ResourceString14111() & Dr.Item(StringTable.ResourceString14112()).ToString.Trim.Replace("'", "''") & StringTable.LazyString2277() & Dr.Item(StringTable.ResourceString14113()).ToString.Trim.Replace("'", "''") & StringTable.LazyString2257() & Dr.Item(StringTable.LazyString2258()).ToString.Trim.Replace("'", "''") & StringTable.GetString1059()
                                vr &= StringTable.ResourceString14114() & TxtDbSearch.Text.Replace("'", "''") & StringTable.ResourceString14115() & TxtCreditSearch.Text.Replace("'", "''") & StringTable.ResourceString14116() & Dr.Item(StringTable.GetString5815()).ToString.Replace("'", "''") & StringTable.GetString1059()
                                ' Unsuffixed columns give default values, which the next Try
                                ' replaces with suffixed columns when they exist.
                                vr03 = Dr.Item(StringTable.ResourceString14117()).ToString.Trim
                                vrhd = Dr.Item(StringTable.ResourceString14118()).ToString.Trim
                                Try
                                    ' The suffix is characters 3–4 of RunCounter + 1; if that is
                                    ' 2024 the text is "2024" and the suffix "24". If the first
                                    ' lookup succeeds and the second fails, vr03 is suffixed but
                                    ' vrhd is not.
                                    vr03 = Dr.Item(StringTable.ResourceString14117() & Mid(CStr(DataHelpers.RunCounter + 1), 3, 2)).ToString.Trim
                                    vrhd = Dr.Item(StringTable.ResourceString14118() & Mid(CStr(DataHelpers.RunCounter + 1), 3, 2)).ToString.Trim
                                Catch
                                End Try
                                Try
                                    ' A vr03 equal to GetString1018 takes priority; otherwise vrhd
                                    ' picks one of three fragments, and any other value picks a
                                    ' fourth.
                                    If vr03 = StringTable.GetString1018() Then
                                        vr &= StringTable.ResourceString14119()
                                    Else
                                        Select Case vrhd
                                            Case StringTable.StatusCode1()
                                                vr &= StringTable.ResourceString14120()
                                            Case StringTable.GetString4043()
                                                vr &= StringTable.ResourceString14121()
                                            Case StringTable.StatusCode2()
                                                vr &= StringTable.ResourceString14122()
                                            Case Else
                                                vr &= StringTable.ResourceString14123()
                                        End Select
                                    End If
                                Catch
                                End Try
                                ' The key vn ends the statement, which runs on DataConnection with
                                ' False as the third argument, unlike the earlier calls.
                                vr &= StringTable.GetString1121() & vn
                                DataHelpers.RunQuery(DataHelpers.DataConnection.connectionString, vr, False, True, StringTable.BlankText())
                            End If
                        End If
                        DataHelpers.ClearMdbDets(Cm, Dr, Nothing)
                    End If
                Catch
                    ' Any failure abandons only the current row: the reader is closed, statements
                    ' already run for that row stay done, and the loop continues.
                    If Dr IsNot Nothing AndAlso Not Dr.IsClosed Then Dr.Close()
                End Try
                My.Forms.ProgressForm.StepProgress()
            Next
            ' After all rows, RefreshTable runs on the table that GetMaxId drew keys from; then
            ' the progress form closes and the form exits.
            DataHelpers.RefreshTable(DataHelpers.DataConnection.connectionString, StringTable.CachedString784(), StringTable.BlankText())
            My.Forms.ProgressForm.Close()
            MsgBox(StringTable.ResourceString14124(), MsgBoxStyle.OkOnly)
            BtnExit_Click(sender, e)
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub
#Region " All Select/Unselect "
    Private Sub ChkSelectAll_CheckedChanged(sender As Object, e As EventArgs) Handles ChkSelectAll.CheckedChanged
        For i As Integer = 0 To DgAssign.RowCount - 1
            ' Every row's tick box is set to the state of ChkSelectAll, looked up by column name.
            DgAssign.Item(ColSelect.Name, i).Value = ChkSelectAll.Checked
        Next
    End Sub
#End Region
End Class
End Namespace
