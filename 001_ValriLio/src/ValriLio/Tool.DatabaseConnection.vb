' Helpers for data grids, combo boxes, downloads, folders and input checks, plus a copy of party
' master data into a yearly Balance table. RefreshPartyMasterinOPBal reads parties through structC
' and writes Balance rows through structY, so both connections must be open before it runs.
' CreateIRNIMG sets the shared IRNIMGPATH as it goes. MyDatabase groups the OleDb objects behind
' one connection, and OpenConnection creates and opens that connection.
Imports System.Data.OleDb
Imports System.Threading


Namespace ValriLio
Partial Module Tool

    ''' <summary>
    ''' Writes visible columns only, header row first, then one line per grid row, each appended to
    ''' the file. Commas inside cells become spaces so they cannot split a field. Every line ends
    ''' with a trailing comma. Any failure ends the export and is passed on to the caller.
    ''' </summary>
    Public Sub GenGridCSV(ByVal xFile As String, ByVal dg As DataGridView, ByRef PrgBar As ProgressBar)
        ' Maximum is set to RowCount below, so one step per row fills the bar exactly.
        PrgBar.Value = 0
        PrgBar.Minimum = 0
        Try
            Dim sb As String = ""
            ' Every write below appends, so any old file is removed first; otherwise its content
            ' would stay ahead of the new header.
            If My.Computer.FileSystem.FileExists(xFile) Then My.Computer.FileSystem.DeleteFile(xFile)

            For i As Integer = 0 To dg.ColumnCount - 1
                If dg.Columns(i).Visible Then
                    sb = sb & dg.Columns(i).HeaderText & ","
                End If
            Next

            sb = sb & vbNewLine
            My.Computer.FileSystem.WriteAllText(xFile, sb, True)


            PrgBar.Maximum = dg.RowCount
            For i As Integer = 0 To dg.RowCount - 1
                Try
                    ' An increment past Maximum throws, and that exception is ignored so the
                    ' export carries on.
                    PrgBar.Value += 1
                Catch
                End Try
                sb = ""
                For j As Integer = 0 To dg.ColumnCount - 1
                    If dg.Columns(j).Visible Then
                        ' Null cells become empty fields, and Replace turns the value into a
                        ' string. For example, "Pune, MH" is written as "Pune  MH," so it stays
                        ' one field.
                        sb = sb & Replace(If(IsDBNull(dg.Item(j, i).Value), "", dg.Item(j, i).Value), ",", " ") & ","
                    End If
                Next
                sb = sb & vbNewLine
                ' Each row is appended in its own write, so a failure partway through leaves the
                ' rows already written in the file.
                My.Computer.FileSystem.WriteAllText(xFile, sb, True)
            Next i
            PrgBar.SendToBack()
            PrgBar.Visible = False
            ' The finished file path is passed on to ShowXlsFile.
            ShowXlsFile(xFile)
        Catch
            Throw
        End Try
    End Sub

    Public Sub FillComboList(ByRef hCon As OleDbConnection, ByRef Cbo As ComboBox, ByVal hTable As String, ByVal hField As String)
        Dim Cmd As OleDbCommand
        Dim Dr As OleDbDataReader

        Try
            ' Table and field names are joined straight into the SQL text, so they must be plain
            ' column and table names. Blank values are left out and the rest are sorted.
            Cmd = New OleDbCommand("SELECT DISTINCT " & hField & " FROM " & hTable & " WHERE " & hField & "<>'' ORDER BY " & hField, hCon)
            Dr = Cmd.ExecuteReader

            ' The list always starts with "All" and then a blank entry, so values from the
            ' database start at index 2.
            Cbo.Items.Clear()
            Cbo.Items.Add("All")
            Cbo.Items.Add("")
            Do While Dr.Read()
                Cbo.Items.Add(Dr.Item(hField).ToString.Trim)
            Loop

            Cmd.Dispose()
            Dr.Close()

        Catch
            ' Any failure is reported with this code, and the combo box keeps whatever it held at
            ' that point.
            MsgBox("ERR/TOOL/027" & vbCrLf & Err.Description, vbCritical)
        End Try

    End Sub

    ''' <summary>
    ''' Returns True only when the named file exists in the startup folder with a length above zero
    ''' once the downloader has finished.
    ''' </summary>
    Public Function DownLoadFileFunc(ByVal DnLoadFile As String, Optional ByVal IsLabel As Boolean = True, Optional ByVal ShowUIFlag As Boolean = True, Optional ByVal WSubFolder As String = "") As Boolean
        DownLoadFileFunc = False
        Dim MyPath As String = Application.StartupPath
        Try

            If IsLabel = True Then
            End If

            ' An old copy is removed so that the existence check afterwards reflects this download
            ' alone.
            If My.Computer.FileSystem.FileExists(MyPath & "\" & DnLoadFile) Then My.Computer.FileSystem.DeleteFile(MyPath & "\" & DnLoadFile)
            ' The downloader is started only if it is present. It gets two quoted arguments, a
            ' source address built from the optional subfolder and file name, then a destination
            ' path.
            If My.Computer.FileSystem.FileExists(Application.StartupPath & "\DownloadFile.exe") Then Process.Start(Application.StartupPath & "\DownloadFile.exe", """https://www.updates.example/WUPDATE/" & IIf(WSubFolder <> "", WSubFolder & "/", "") & DnLoadFile & """ """ & EXEPATH & "\" & DnLoadFile & """")
            Dim cnt As Boolean = True
            Dim n As Integer = 0
            Dim isProcStillRunning As Boolean = True
            While isProcStillRunning
                Dim ariProcesses() As Process

                ' Any running process with this name counts, not only the one started above.
                ariProcesses = Process.GetProcessesByName("DownloadFile")

                If ariProcesses.Length = 0 Then

                    Exit While
                Else
                    ' The check runs every 200 ms and stops after more than 1,000,000 checks,
                    ' which is 1,000,000 × 0.2 s, or about 200,000 seconds.
                    Thread.Sleep(200)
                    n += 1
                    If n > 1000000 Then
                        Exit While
                    End If
                End If
            End While
            If My.Computer.FileSystem.FileExists(MyPath & "\" & DnLoadFile) Then
                If My.Computer.FileSystem.GetFileInfo(MyPath & "\" & DnLoadFile).Length > 0 Then
                    DownLoadFileFunc = True

                    If IsLabel = True Then
                    End If
                Else
                    ' A zero-length file is deleted and the result stays False.
                    My.Computer.FileSystem.DeleteFile(MyPath & "\" & DnLoadFile)
                End If
            End If

        Catch

        End Try
        If DownLoadFileFunc = False Then
        End If


    End Function


    Public Sub CreateIRNIMG()
        ' Builds LanFilePath\IRNIMG\CompanyID\CurrYear one level at a time, creating each folder
        ' that is missing.
        IRNIMGPATH = LanFilePath & "\IRNIMG"
        Try
            If Not My.Computer.FileSystem.DirectoryExists(IRNIMGPATH) Then
                My.Computer.FileSystem.CreateDirectory(IRNIMGPATH)
            End If
            IRNIMGPATH = IRNIMGPATH & "\" & CompanyID
            If Not My.Computer.FileSystem.DirectoryExists(IRNIMGPATH) Then
                My.Computer.FileSystem.CreateDirectory(IRNIMGPATH)
            End If
            IRNIMGPATH = IRNIMGPATH & "\" & CurrYear
            If Not My.Computer.FileSystem.DirectoryExists(IRNIMGPATH) Then
                My.Computer.FileSystem.CreateDirectory(IRNIMGPATH)
            End If
        Catch

            ' On failure the full path is still assigned, so callers get the expected path even if
            ' a folder was not created.
            IRNIMGPATH = LanFilePath & "\IRNIMG\" & CompanyID & "\" & CurrYear
        End Try

    End Sub
    Public Function CheckForUDYAMRegNo(ByVal Uregno As String) As Boolean
        ' Empty or whitespace-only input is accepted. Only text that is not blank is checked.
        CheckForUDYAMRegNo = True
        Try
            If Uregno.Trim <> "" Then
                ' The length is measured on the untrimmed text, so spaces around it make the check
                ' fail.
                If Uregno.Length <> 19 Then
                    MsgBox("Please enter 19 characters valid Udyam Registation Number [format : UDYAM-AA-00-0000000] !", MsgBoxStyle.Exclamation)
                    CheckForUDYAMRegNo = False
                Else
                    ' Mid counts from 1. Positions 1–5 must be "UDYAM", positions 6, 9 and 12 must
                    ' be hyphens, 10–11 and 13–19 must be numeric, and 7–8 can be anything. For
                    ' example, "UDYAM-AB-12-1234567" passes.
                    If (Mid(Uregno, 1, 5) <> "UDYAM" Or Mid(Uregno, 6, 1) <> "-" Or Mid(Uregno, 9, 1) <> "-" Or Not IsNumeric(Mid(Uregno, 10, 2)) Or Mid(Uregno, 12, 1) <> "-" Or Not IsNumeric(Mid(Uregno, 13, 7))) Then
                        MsgBox("Please enter 19 characters valid Udyam Registation Number [format : UDYAM-AA-00-0000000] !", MsgBoxStyle.Exclamation)
                        CheckForUDYAMRegNo = False
                    End If
                End If

            End If
        Catch
            MsgBox(Err.Description)
        End Try

    End Function

    ''' <summary>
    ''' Doubles single quotes so text fits inside a quoted SQL literal. Nothing and DBNull both give
    ''' "".
    ''' </summary>
    Private Function SqlText(ByVal Value As Object) As String
        If IsNothing(Value) OrElse IsDBNull(Value) Then Return ""
        Return Value.ToString.Replace("'", "''")
    End Function

    Public Sub RefreshPartyMasterinOPBal(Optional ByRef ProgressBar1 As ProgressBar = Nothing)
        Dim cnt As Integer = 0
        Try
            ' Counts open parties only to size the progress bar; if this fails, the bar is left
            ' unset and the copy still runs.
            Dim pCNT As Integer = GetValue(structC.Con, "SELECT  COUNT(*) FROM PARTY WHERE ISCLOSE<>'Y'", True)
            If Not IsNothing(ProgressBar1) Then
                ProgressBar1.Maximum = pCNT
                ProgressBar1.Value = 1
                ProgressBar1.Step = 1
                ProgressBar1.Visible = True

                ProgressBar1.BringToFront()

            End If
        Catch
        End Try
        Try
            structC.Cmd = New OleDbCommand("SELECT * FROM PARTY WHERE ISCLOSE<>'Y'", structC.Con)
            structC.Dr = structC.Cmd.ExecuteReader
            Do While structC.Dr.Read
                Try

                    ' A result of 0 is treated as no Balance row for this SRNO. A stub row with
                    ' empty names is then inserted and counted in cnt.
                    If (GetValue(structY.Con, "SELECT SRNO FROM BALANCE WHERE SRNO=" & structC.Dr.Item("SRNO"), True)) = 0 Then
                        DBQuery(structY.Con, "INSERT INTO Balance (SRNO,PARTYNM,PARTYPTY) VALUES (" & structC.Dr.Item("SRNO") & ",'','')", True, True, "")
                        cnt += 1
                    End If


                    ' TYPE, DBSIDE, CRSIDE, GREGID and SRNO are placed in the SQL without quotes,
                    ' so they must hold numbers in the PARTY row. Text fields go through SqlText.
                    DBQuery(structY.Con, "UPDATE Balance SET [TYPE] = " & structC.Dr.Item("TYPE") & ",[PARTYNM] = '" & SqlText(structC.Dr.Item("NAME")) & "',[PARTYPTY] = '" & SqlText(structC.Dr.Item("PTYPE")) & "'," &
                            "PAREA = '" & SqlText(structC.Dr.Item("AREA")) & "',PCITY = '" & SqlText(structC.Dr.Item("CITY")) & "'," &
                            "DBNAME = '" & SqlText(structC.Dr.Item("DBGROUP")) & "', CRNAME = '" & SqlText(structC.Dr.Item("CRGROUP")) & "',DBID = " & structC.Dr.Item("DBSIDE") & ", CRID = " & structC.Dr.Item("CRSIDE") & "," &
                            "GSTNO = '" & SqlText(structC.Dr.Item("GSTNO")) & "',GREGTYPE='" & SqlText(structC.Dr.Item("GREGTYPE")) & "',GREGID = " & structC.Dr.Item("GREGID") & "," &
                            "viewcs = '" & SqlText(structC.Dr.Item("viewcs")) & "' WHERE SRNO = " & structC.Dr.Item("SRNO"), False, True, "")
                    ' The closing balance for this party is updated after its details are copied.
                    Transactions.UpDtClBal(structC.Dr.Item("SRNO"))
                    Try
                        ' This update has its own Try, so its failure does not stop the
                        ' flag-dependent updates below.
                        DBQuery(structY.Con, "UPDATE Balance SET UDYMREGNO='" & SqlText(structC.Dr.Item("UDYMREGNO").ToString.Trim) & "' WHERE SRNO = " & structC.Dr.Item("Srno"), False, True, "")
                    Catch
                    End Try
                    If IsGARROLINFlag Or IsGARROLINAccountant Or IsVelvetiaCall Then
                        ' Val turns D1 and D2 into numbers, and text that is not numeric gives 0.
                        DBQuery(structY.Con, "UPDATE Balance SET ESRNO=" & Val(structC.Dr.Item("D1").ToString) & ", VSRNO =" & Val(structC.Dr.Item("D2").ToString) & ", ASRNO='" & SqlText(structC.Dr.Item("D4").ToString.Trim) & "', GSRNO='" & SqlText(structC.Dr.Item("D5").ToString.Trim) & "' WHERE SRNO = " & structC.Dr.Item("SRNO"), True, True, "")
                        DBQuery(structY.Con, "UPDATE Balance SET MOBNO = '" & SqlText(structC.Dr.Item("PAGER").ToString.Trim) & "' WHERE SRNO = " & structC.Dr.Item("SRNO"), True, True, "")
                    End If


                Catch
                End Try
                Try
                    If Not IsNothing(ProgressBar1) Then
                        ProgressBar1.Value += 1
                    End If
                Catch
                End Try
            Loop
            DisposeCmd(structC.Cmd, structC.Dr, Nothing)
        Catch
            MsgBox(Err.Description)
        End Try



        ' Only inserted stub rows are counted, and this message is shown even after an error
        ' above.
        MsgBox("Total '" & cnt & "' record(s) are inserted successfully ...", MsgBoxStyle.Information)

        If Not IsNothing(ProgressBar1) Then
            ProgressBar1.SendToBack()
            ProgressBar1.Visible = False
        End If

    End Sub

    Public Function GetITStatusId(ByVal strStatus As String) As Integer
        Try
            ' UCase makes the match case-insensitive, and FIRM and LLP share one id.
            Select Case UCase(strStatus)
                Case "INDIVIDUAL"
                    Return 1
                Case "HUF"
                    Return 2
                Case "FIRM", "LLP"
                    Return 6
                Case "COMPANY - DOMESTIC"
                    Return 13
                Case "COMPANY - FOREIGN"
                    Return 15
                Case "AOP"
                    Return 7
                Case "BOI"
                    Return 9
                Case "AJP"
                    Return 10
                Case "CO-OP SOCIETY"
                    Return 11
                Case "GOVERNMENT"
                    Return 16
                ' "OTHER", any unlisted status and an error all reach the final Return 1, the same
                ' id as "INDIVIDUAL".
                Case "OTHER"
                Case Else
            End Select

        Catch ex As Exception
            MsgBox("Error in Status !", MsgBoxStyle.Critical, "Error")
        End Try
        Return 1
    End Function

    ''' <summary>
    ''' As a structure it is copied on assignment, but the copies hold the same connection, command
    ''' and reader objects.
    ''' </summary>
    Public Structure MyDatabase  'This structure used to define the variables for database connection
        Dim Con As OleDbConnection
        Dim Adapter As OleDbDataAdapter
        Dim ds As DataSet
        Dim Cmd As OleDbCommand
        Dim Bs As BindingSource
        Dim Dr As OleDbDataReader

        ''' <summary>
        ''' A failed open is ignored, so Con may be set but not open. Callers should check its state
        ''' before using it.
        ''' </summary>
        Public Sub OpenConnection(ByVal ConStr As String) 'Procedure for open connection
            Try
                Con = New OleDbConnection(ConStr)
                Con.Open()
            Catch

            End Try
        End Sub

        ''' <summary>
        ''' Closes and disposes this instance's own objects. The Struct argument is used only for
        ''' the Finalize call.
        ''' </summary>
        Public Sub DisposeConnection(ByRef Struct As MyDatabase) 'Procedure to dispose connection
            Try
                If Not IsNothing(Con) Then
                    Con.Close()
                    Con.Dispose()
                End If

                If Not IsNothing(Cmd) Then
                    Cmd.Dispose()
                End If

                If Not IsNothing(Dr) Then
                    Dr.Close()
                End If
                Struct.Finalize()
            Catch
                MsgBox("ERR/TOOL/001" & vbCrLf & Err.Description, vbCritical)
            End Try
        End Sub
    End Structure
End Module
End Namespace
