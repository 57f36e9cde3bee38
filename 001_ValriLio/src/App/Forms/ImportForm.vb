' Lets the user pick a folder, opens an OleDb connection to a data file in it, and lists that
' file's records in the grid dgAss with a tick box per row. The import button then re-reads each
' ticked record by its id and writes it into the program's own databases through DataHelpers,
' under a new code from DataHelpers.NewCode. The connection cnnak and the fields cmdak, drak and
' pbRowCnt are shared by both steps. The browse step must run first, because import reuses the
' connection it opened and the rows it filled.
Imports System.Data.OleDb
Imports mySWTOOL.melraRel.ToolModule
Imports Localization

Namespace App.Forms
Public Class ImportForm
    Sub New()
        Me.InitializeComponent()
    End Sub

#Region "Class/Module Level Variable"
    ''' <summary>
    ''' Opened by BtnBrw_Click from the chosen folder and left open so btnImort_Click can query each
    ''' record again. It is closed when the form closes or when another folder is browsed.
    ''' </summary>
    Dim cnnak As OleDbConnection
    ''' <summary>
    ''' Both handlers overwrite this command and the reader below, and release them through
    ''' DataHelpers.CloseDBConnection after each use.
    ''' </summary>
    Dim cmdak As OleDbCommand
    Dim drak As OleDbDataReader
    ''' <summary>
    ''' Holds the code from NewCode for the record being imported. Every statement written for that
    ''' record uses it, so the inserted rows stay linked by the same value.
    ''' </summary>
    Dim SNo As Integer = 0
    ''' <summary>
    ''' Serves as the grid row index in both the browse loop and the import loop.
    ''' </summary>
    Dim pbRowCnt As Integer
    ''' <summary>
    ''' Reassigned at the start of each imported record, so nothing carries over from the previous
    ''' record.
    ''' </summary>
    Dim SqlStr As String = StringTable.DefaultText()
#End Region

#Region "Form Closing Code"
    Sub mCancel(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The close is wrapped so that closing the form still works when no folder was browsed and
        ' cnnak is still Nothing.
        Try
            cnnak.Close()
        Catch
        End Try
        ' Shows the main panel again whenever this form closes, whether by the exit button, Escape
        ' or a finished import.
        MainForm.MainPanel.Visible = True
    End Sub
#End Region

#Region "Form Access Control Code"
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Escape is marked handled and closes the form. F10 runs the same import as the button,
        ' including its checks for a path and rows.
        If e.KeyCode = Keys.Escape Then
            e.Handled = True
            btn_exit_Click(sender, e)
        ElseIf e.KeyCode = Keys.F10 Then
            btnImort_Click(sender, e)
        End If
    End Sub
#End Region

#Region "Form Load Code"
    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Hide()
        DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)
        TxtDbSch.DbSourcePath = DataHelpers.BasePath
        ' Both search boxes get the same three fields and headers. Only their help values below
        ' differ.
        TxtDbSch.DbFieldNames = {StringTable.NameFieldKey(), StringTable.ResourceString14070(), StringTable.CodeFieldKey()}
        ' The first two widths scale with ReSizeW, so a factor of 1.5 gives 390 and 240. The code
        ' column stays at width 1, so it takes almost no space.
        TxtDbSch.DbFieldWidth = {CInt(260 * DataHelpers.ReSizeW), CInt(160 * DataHelpers.ReSizeW), 1}
        TxtDbSch.DbGridHeadText = {StringTable.NameFieldKey(), StringTable.StringAt27877(), StringTable.CodeFieldKey()}
        TxtCrSch.DbSourcePath = DataHelpers.BasePath
        TxtCrSch.DbFieldNames = {StringTable.NameFieldKey(), StringTable.ResourceString14070(), StringTable.CodeFieldKey()}
        TxtCrSch.DbFieldWidth = {CInt(260 * DataHelpers.ReSizeW), CInt(160 * DataHelpers.ReSizeW), 1}
        TxtCrSch.DbGridHeadText = {StringTable.NameFieldKey(), StringTable.StringAt27877(), StringTable.CodeFieldKey()}
        TxtDbSch.SetHelpValue(DataHelpers.MyHelpValue(7))
        TxtCrSch.SetHelpValue(DataHelpers.MyHelpValue(8))
        ScreenScaler.ScaleGridColumns(dgAss, -1)
    End Sub
#End Region

#Region "All Botten Click Code"
    Private Sub btn_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_exit.Click
        Me.Close()
    End Sub

    Private Sub BtnBrw_Click(sender As Object, e As EventArgs) Handles BtnBrw.Click
        Try
            Dim dlg As New FolderBrowserDialog
            ' Cancelling keeps the previous path, connection and grid rows unchanged.
            If dlg.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
            TxtPath.Text = dlg.SelectedPath
            ' The folder is accepted only if a file with the StringAt33045 suffix exists in it.
            ' Otherwise a message is shown and nothing else changes.
            If Not My.Computer.FileSystem.FileExists(TxtPath.Text & StringTable.StringAt33045()) Then
                Dim filenm As String = TxtPath.Text & StringTable.StringAt33046()
                MsgBox(filenm, MsgBoxStyle.Information)
                BtnBrw.Focus()
                Exit Sub
            End If
            ' Any earlier connection is closed before the new one replaces it, so only one stays
            ' open.
            If cnnak IsNot Nothing Then cnnak.Close()
            cnnak = New OleDbConnection(StringTable.ResourceString14083() & TxtPath.Text & StringTable.StringAt33047() & StatusFiles.CaptionText & StringTable.ConnectionSuffix())
            cnnak.Open()
            ' Clearing first makes each row added below land at index pbRowCnt, which the cell
            ' assignments rely on.
            dgAss.Rows.Clear()
            Try
                pbRowCnt = 0
                cmdak = New OleDbCommand(StringTable.ResourceString14085(), cnnak)
                drak = cmdak.ExecuteReader()
                While drak.Read()
                    dgAss.Rows.Add(1)
                    ' Every listed record starts ticked, so by default the import takes all of
                    ' them.
                    dgAss.Item(DgSel.Index, pbRowCnt).Value = True
                    dgAss.Item(DgName.Index, pbRowCnt).Value = drak(StringTable.NameFieldKey()).ToString()
                    dgAss.Item(DgPAN.Index, pbRowCnt).Value = drak(StringTable.GetString5775()).ToString()
                    ' The reader value is converted to Integer for GetCaption. A status code it
                    ' does not list yields the DefaultText result.
                    dgAss.Item(DgStatus.Index, pbRowCnt).Value = GetCaption(drak(StringTable.StringAt7247()))
                    ' CallByName reads the reader member named by GetStringSlot2363. The column
                    ' name passed to it depends on whether the StringAt33048 field equals
                    ' LazyString2147, with CitySuffix appended to either choice.
                    dgAss.Item(DgCity.Index, pbRowCnt).Value = CallByName(drak, StringTable.GetStringSlot2363(), CallType.Get, IIf(drak(StringTable.StringAt33048()).ToString = StringTable.LazyString2147(), StringTable.LazyString2147(), StringTable.CachedText1438()) & StringTable.CitySuffix()).ToString
                    dgAss.Item(DgMob.Index, pbRowCnt).Value = drak(StringTable.GetString5774()).ToString
                    dgAss.Item(DgId.Index, pbRowCnt).Value = drak(StringTable.GetString10337())
                    pbRowCnt += 1
                End While
                ' The inner Catch reports a read error and still releases the command and reader.
                ' The outer Catch covers errors from the dialog and from opening the connection.
                DataHelpers.CloseDBConnection(cmdak, drak, Nothing)
            Catch
                MsgBox(Err.Description, MsgBoxStyle.Critical)
                DataHelpers.CloseDBConnection(cmdak, drak, Nothing)
            End Try
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

#Region "Assistant Master Status"
    ''' <summary>
    ''' Maps a status code to a short caption AssistantS and an alternate AssistantFS, returning the
    ''' alternate when ShowSname is set. Codes 5 and 6 append StringAt33054 to both when temp is
    ''' set.
    ''' </summary>
    Function GetCaption(ByVal Status As Integer, Optional ByVal ShowSname As Boolean = False, Optional ByVal temp As Boolean = False) As String
        Dim AssistantS As String = StringTable.DefaultText()
        Dim AssistantFS As String = StringTable.DefaultText()
        Try
            Select Case Status
                Case 1
                    AssistantS = StringTable.Status1Text()
                Case 2
                    AssistantS = StringTable.StringAt33049()
                    AssistantFS = StringTable.StringAt33050()
                Case 3
                    AssistantS = StringTable.StringAt33051()
                    AssistantFS = StringTable.StringAt33052()
                Case 5
                    AssistantS = StringTable.StringAt33053() + IIf(temp, StringTable.StringAt33054(), StringTable.DefaultText())
                    AssistantFS = StringTable.StringAt33055() + IIf(temp, StringTable.StringAt33054(), StringTable.DefaultText())
                Case 6
                    AssistantS = StringTable.StringAt33056() + IIf(temp, StringTable.StringAt33054(), StringTable.DefaultText())
                    AssistantFS = StringTable.StringAt33057() + IIf(temp, StringTable.StringAt33054(), StringTable.DefaultText())
                Case 13
                    AssistantS = StringTable.StringAt33058()
                    AssistantFS = StringTable.StringAt33059()
                Case 15
                    AssistantS = StringTable.StringAt33060()
                    AssistantFS = StringTable.StringAt33061()
                Case 8
                    AssistantS = StringTable.StringAt33062()
                Case 9
                    AssistantS = StringTable.StringAt33063()
                Case 7
                    AssistantS = StringTable.StringAt33064()
                Case 16
                    AssistantS = StringTable.StringAt33065()
                Case 10
                    AssistantS = StringTable.StringAt33066()
                Case 11
                    AssistantS = StringTable.StringAt33067()
                Case 17
                    AssistantS = StringTable.StringAt33068()
            End Select
        Catch ex As Exception
            MsgBox(StringTable.StringAt33069(), MsgBoxStyle.Critical, StringTable.GetString1156())
        End Try
        ' Codes with no alternate fall back to the short caption. For example, Status 8 with
        ' ShowSname True returns StringAt33062.
        If AssistantFS = StringTable.DefaultText() Then AssistantFS = AssistantS
        Return IIf(ShowSname, AssistantFS, AssistantS)
    End Function
#End Region

#End Region

    Private Sub btnImort_Click(sender As Object, e As EventArgs) Handles btnImort.Click

        Try
            ' Import needs a browsed path and at least one listed row, since it queries through
            ' the connection opened by the browse step.
            If TxtPath.Text.Trim = StringTable.DefaultText() Then
                MsgBox(StringTable.ResourceString14088())
                BtnBrw.Focus()
                Exit Sub
            End If
            If dgAss.RowCount = 0 Then
                MsgBox(StringTable.ResourceString14089())
                BtnBrw.Focus()
                Exit Sub
            End If
            ' The maximum equals the row count and every row steps once, ticked or not, so the bar
            ' ends full.
            ProBar.ProgressBar1.Step = 1
            ProBar.ProgressBar1.Value = 0
            ProBar.ProgressBar1.Maximum = dgAss.RowCount
            ProBar.SetMessage(StringTable.DefaultText())
            Dim CusSal As Integer
            Dim CusSalN As String
            ' A blank search box falls back to the fixed pair 32 and StringAt33070. Otherwise the
            ' last element of HelpValues and the typed text are used.
            If TxtDbSch.Text.Trim = StringTable.DefaultText() Then
                CusSal = 32
                CusSalN = StringTable.StringAt33070()
            Else
                CusSal = TxtDbSch.HelpValues(TxtDbSch.HelpValues.Length - 1)
                CusSalN = TxtDbSch.Text.Trim
            End If
            Dim DbCata As Integer
            Dim DbCataN As String
            ' The same fallback applies here, using 17 and LookupString17335.
            If TxtCrSch.Text.Trim = StringTable.DefaultText() Then
                DbCata = 17
                DbCataN = StringTable.LookupString17335()
            Else
                DbCata = TxtCrSch.HelpValues(TxtCrSch.HelpValues.Length - 1)
                DbCataN = TxtCrSch.Text.Trim
            End If
            For pbRowCnt = 0 To dgAss.RowCount - 1
                ' The cell value is implicitly converted to Boolean, so only ticked rows are
                ' imported.
                If dgAss.Item(DgSel.Index, pbRowCnt).Value Then


                    ' The record is fetched again by the id stored in the hidden DgId column, not
                    ' taken from the grid text.
                    cmdak = New OleDbCommand(StringTable.ResourceString14090() & dgAss.Item(DgId.Index, pbRowCnt).Value, cnnak)
                    drak = cmdak.ExecuteReader
                    drak.Read()
                    If drak.HasRows Then
                        ' A record is written only when this lookup on the id returns 0. Any other
                        ' result skips it, so running the import again does not add it twice.
                        If DataHelpers.GetValue(DataHelpers.DataConnection.connectionString, StringTable.StringAt33071() & dgAss.Item(DgId.Index, pbRowCnt).Value & StringTable.GetString1059(), True) = 0 Then
                            ' A new code is allocated with NewCode, using CachedString784 and the
                            ' number 3001.
                            SNo = DataHelpers.NewCode(DataHelpers.DataConnection.connectionString, StringTable.CachedString784(), 3001)
                            ' This first statement uses the record's name with every GetString1059
                            ' text removed. The main statement below instead passes values through
                            ' SqlText.
                            DataHelpers.SaveValue(DataHelpers.DataConnection.connectionString, StringTable.ResourceString14093() & SNo & StringTable.GetString1160() & drak(StringTable.NameFieldKey()).ToString.Replace(StringTable.GetString1059(), StringTable.DefaultText()) & StringTable.GetString1129(), True, True, StringTable.DefaultText())
                            SqlStr = StringTable.ResourceString14098() & BalanceTools.Choice29 & StringTable.DefaultText()
                            SqlStr += StringTable.LazyString2235() + SqlText(drak(StringTable.NameFieldKey())) + StringTable.GetString1059()
                            SqlStr += StringTable.LazyString2237() & CusSal & StringTable.StringAt33072() & CusSalN & StringTable.GetString1059()
                            SqlStr += StringTable.LazyString2238() & DbCata & StringTable.StringAt33073() & DbCataN & StringTable.GetString1059()
                            ' This is the same field comparison used for the city column while
                            ' browsing. It picks which of two sets of source columns fill the
                            ' following fields.
                            If drak(StringTable.StringAt33048()) = StringTable.LazyString2147() Then
                                SqlStr += StringTable.StringEntry10946() + SqlText(drak(StringTable.StringAt33074())) + StringTable.SqlPart1() + SqlText(drak(StringTable.StringAt33075())) + StringTable.GetString1059()
                                SqlStr += StringTable.LazyString2239() + SqlText(drak(StringTable.StringAt33076())) + StringTable.GetString1059()
                                SqlStr += StringTable.LazyString2240() + SqlText(drak(StringTable.StringAt33077())) + StringTable.SqlPart2() + SqlText(drak(StringTable.ResourceString14214())) + StringTable.SqlPart3() + SqlText(drak(StringTable.StringAt33078())) + StringTable.GetString1059()
                                SqlStr += StringTable.LazyString2241() + SqlText(drak(StringTable.StringAt33079())) + StringTable.LazyString2243() + SqlText(drak(StringTable.StringAt33080())) + StringTable.GetString1059()
                            Else
                                SqlStr += StringTable.StringEntry10946() + SqlText(drak(StringTable.StringAt33081())) + StringTable.SqlPart1() + SqlText(drak(StringTable.StringAt33082())) + StringTable.GetString1059()
                                SqlStr += StringTable.LazyString2239() + SqlText(drak(StringTable.StringAt33083())) + StringTable.GetString1059()
                                SqlStr += StringTable.LazyString2240() + SqlText(drak(StringTable.StringAt33084())) + StringTable.SqlPart2() + SqlText(drak(StringTable.StringAt33085())) + StringTable.SqlPart3() + SqlText(drak(StringTable.StringAt33086())) + StringTable.GetString1059()
                                SqlStr += StringTable.LazyString2241() + SqlText(drak(StringTable.StringAt33087())) + StringTable.LazyString2243() + SqlText(drak(StringTable.StringAt33088())) + StringTable.GetString1059()
                            End If
                            SqlStr += StringTable.LazyString2246() + SqlText(drak(StringTable.GetString5774())) + StringTable.SqlPart4() + SqlText(drak(StringTable.StringAt33089())) + StringTable.GetString1059()
                            SqlStr += StringTable.LazyString2247() + SqlText(drak(StringTable.GetString5775())) + StringTable.LazyString2249() + SqlText(drak(StringTable.LazyString2250())) + StringTable.GetString1059()
                            ' Each of these three dates is added only when DateHelper does not
                            ' treat it as blank. It is formatted by FormatDate and then by
                            ' SetDateInSaveFormat.
                            If Not DateHelper.IsBlankDateValue(drak(StringTable.StringAt33090())) Then SqlStr += StringTable.LazyString2251() + SetDateInSaveFormat(DateHelper.FormatDate(drak(StringTable.StringAt33090()), True)) + StringTable.GetString1059()
                            If Not DateHelper.IsBlankDateValue(drak(StringTable.StringAt33091())) Then SqlStr += StringTable.LazyString2255() + SetDateInSaveFormat(DateHelper.FormatDate(drak(StringTable.StringAt33091()), True)) + StringTable.GetString1059()
                            If Not DateHelper.IsBlankDateValue(drak(StringTable.StringAt33092())) Then SqlStr += StringTable.LazyString2275() + SetDateInSaveFormat(DateHelper.FormatDate(drak(StringTable.StringAt33092()), True)) + StringTable.GetString1059()
                            SqlStr += StringTable.ResourceString14111() + SqlText(drak(StringTable.StringAt33093())) + StringTable.GetString1059()
                            SqlStr += StringTable.StringAt33094() + SqlText(drak(StringTable.StringAt33095())) + StringTable.LazyString2257() + SqlText(drak(StringTable.StringAt33096())) + StringTable.GetString1059()
                            SqlStr += StringTable.ResourceString14099()
                            ' The statement ends with the new code, tying it to the row created
                            ' just above.
                            SqlStr += StringTable.GetString1121() & SNo
                            ' Statements run in order: the main record, then a statement pairing
                            ' the source id with SNo, then three on the Db connection. A failure
                            ' partway leaves earlier statements already saved.
                            DataHelpers.SaveValue(DataHelpers.DataConnection.connectionString, SqlStr, False, True, StringTable.DefaultText())
                            DataHelpers.SaveValue(DataHelpers.DataConnection.connectionString, StringTable.GetString23844() & dgAss.Item(DgId.Index, pbRowCnt).Value & StringTable.GetString1135() & SNo, False, True, StringTable.DefaultText())
                            DataHelpers.SaveValue(DataHelpers.Db.connectionString, StringTable.ResourceString14094() & SNo & StringTable.SqlSuffix(), True, True, StringTable.DefaultText())
                            DataHelpers.SaveValue(DataHelpers.Db.connectionString, StringTable.ResourceString14095() & BalanceTools.Choice29 & StringTable.LazyString2284() & drak(StringTable.NameFieldKey()).ToString.Replace(StringTable.GetString1059(), StringTable.DefaultText()) & StringTable.StringAt33097() & SNo, True, True, StringTable.DefaultText())
                            DataHelpers.SaveValue(DataHelpers.Db.connectionString, StringTable.StringAt33098() & CusSalN & StringTable.StringEntry10760() & DbCataN & StringTable.StringEntry10761() & CusSal & StringTable.StringEntry10762() & DbCata & StringTable.GetString1046() & SNo, True, True, StringTable.DefaultText())
                        End If
                    End If
                    ' The reader and command are released for each ticked row, so the next one can
                    ' reuse the fields.
                    DataHelpers.CloseDBConnection(cmdak, drak, Nothing)
                End If
                ProBar.PerformStep()
            Next

            ' UpdateCode runs only after every row succeeds. An exception jumps to the Catch and
            ' skips it.
            DataHelpers.UpdateCode(DataHelpers.DataConnection.connectionString, StringTable.CachedString784(), StringTable.DefaultText())
            ProBar.Close()


            MsgBox(StringTable.ResourceString14124())
            ' Closing through btn_exit_Click also triggers the closing handler, which closes
            ' cnnak.
            btn_exit_Click(sender, e)
        Catch
            ' On any error the loop stops. Rows already processed keep their saved statements, and
            ' the open reader and progress bar are released.
            DataHelpers.CloseDBConnection(cmdak, drak, Nothing)
            ProBar.Close()
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Function SqlText(ByVal value As Object) As String
        ' Doubles every occurrence of the GetString1059 text in the value's string form before it
        ' is placed in a statement. A Nothing value would fail on ToString.
        Return value.ToString.Replace(StringTable.GetString1059(), StringTable.GetString1059() & StringTable.GetString1059())
    End Function

    Private Sub ChkAll_CheckedChanged(sender As Object, e As EventArgs) Handles ChkAll.CheckedChanged
        Dim i As Integer
        For i = 0 To dgAss.RowCount - 1
            ' The column is addressed by its Name here rather than by Index, as elsewhere. Both
            ' refer to the same tick-box cell, which import reads to decide what to write.
            dgAss.Item(DgSel.Name, i).Value = ChkAll.Checked
        Next
    End Sub
End Class
End Namespace
