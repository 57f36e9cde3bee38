' Logs work events to the WorkDet table, opens an output file in a spreadsheet executable, and
' fills empty tables of the current database from a support MASTERS.mdb. SeteSUPPORTData opens a
' password-protected connection to the support file and passes it to CopyMastData once for each of
' six tables, in a fixed order. CopyMastData skips any table that already has rows. For each
' source row it inserts the key value and then writes the other columns with one update each. All
' writes go through DBQuery on the shared structM.Con connection, and errors are shown in a
' message box instead of being rethrown.
Imports System.Data.OleDb
Imports System.Data
Imports System.IO
Imports System.IO.IsolatedStorage
Imports System.Net.Dns
Imports System.Drawing.Printing
Imports System.Reflection
Imports System.ComponentModel
Imports System.Reflection.Assembly

Namespace ValriLio

    Partial Module Tool

        ''' <summary>
        ''' Inserts one event row and stores EntFlg as WorkEvent. The year column is written as a
        ''' range: because + binds tighter than &amp;, a CurrYear of N is written as 'N - N+1'.
        ''' </summary>
        Private Sub WorkDet(ByVal EntFlg As String)
            Try
                Dim Obt As Int32 = GetNextId(structM.Con, "WorkDet", -1)

                ' The date is built as day/month/year text and then passed through
                ' GetDateStrInSysFormat before it goes inside the # date literal.
                Dim EDate As String = Format(Today.Date, "dd/MM/yyyy")

                Dim ETime As String = Format(TimeOfDay, "HH:mm").ToString

                Dim StrSql As String = "Insert Into WorkDet (TabId,AssId,UserNm,PCName,AssNm,WorkEvent,Dt,time1,AssYr,SoftName) Values (" &
                    Obt & ","

                ' Single quotes are doubled so that user or company names containing an apostrophe
                ' do not end the SQL string literal early.
                StrSql &= CompanyID & ",'" & Replace(My.Forms.Login.cboUsrNm.Text, "'", "''") & "',"
                StrSql &= "'" & My.Computer.Name & "','" & Replace(CmpName, "'", "''") & "',"
                StrSql &= "'" & EntFlg & "',#" & GetDateStrInSysFormat(EDate) & "#,#" & ETime & "#,'" & CurrYear & " - " & CurrYear + 1 & "'," & "'SMARY ACC')"
                DBQuery(structM.Con, StrSql, True, True, "")
            Catch ex As Exception
                MsgBox(Err.Description, MsgBoxStyle.Critical)
            End Try
        End Sub

        ''' <summary>
        ''' The file name is wrapped in quotes so that a path containing spaces reaches the program
        ''' as one argument.
        ''' </summary>
        Public Sub ViewExcelFile(ByVal xOutFileName As String)
            Try
                If My.Computer.FileSystem.FileExists(DATAPATH & "\XPATH.txt") Then
                    ExcelPath = My.Computer.FileSystem.ReadAllText(DATAPATH & "\XPATH.txt")
                Else
                    ' When XPATH.txt does not exist, a fixed install path is tried first and the
                    ' user is asked to browse only if that file is missing.
                    ExcelPath = My.Computer.FileSystem.SpecialDirectories.ProgramFiles & "\Microsoft Office\OFFICE11\excel.exe"
                    If Not My.Computer.FileSystem.FileExists(ExcelPath) Then
                        Dim FileDialog As OpenFileDialog = New OpenFileDialog()
                        FileDialog.Title = "Select MS-Excel .Exe Path"
                        FileDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.ProgramFiles
                        ' On Cancel, ExcelPath keeps the missing default path, so nothing is saved
                        ' below and the Shell call falls into the Catch.
                        If FileDialog.ShowDialog() <> DialogResult.Cancel Then ExcelPath = FileDialog.FileName
                    End If
                    If My.Computer.FileSystem.FileExists(ExcelPath) Then My.Computer.FileSystem.WriteAllText(DATAPATH & "\XPATH.txt", ExcelPath, False)
                End If

                Shell(ExcelPath & " """ & xOutFileName & """")
            Catch ex As Exception
                MsgBox(Err.Description, MsgBoxStyle.Critical)
            End Try
        End Sub

        ''' <summary>
        ''' LevelId 3 or 4 selects a file in COMPPATH, and any other value, including the default 2,
        ''' keeps MASTERS.MDB in DATAPATH.
        ''' </summary>
        Public Sub SeteSUPPORTData(Optional ByVal LevelId As Int32 = 2)
            Try
                If Not My.Computer.FileSystem.DirectoryExists(eSUPPORTPATH) Then
                    MsgBox("ERR/0001 : Please Check Support Path : " & eSUPPORTPATH, MsgBoxStyle.Information, "ValriLio")
                    Exit Sub
                End If

                Dim DbPath As String = DATAPATH & "\MASTERS.MDB"

                Select Case LevelId
                    Case 3
                        DbPath = COMPPATH & "\ACCDATA.MDB"
                    Case 4
                        DbPath = COMPPATH & "\ACCYEAR.MDB"
                End Select

                ' DbPath only decides whether copying runs at all, because every copy writes
                ' through structM.Con and never opens DbPath.
                If My.Computer.FileSystem.FileExists(DbPath) Then
                    Dim eSuppStruct As New MyDatabase
                    Dim eSUPPConStr As String = ""
                    ' The source is always MASTERS.mdb in eSUPPORTPATH, whatever the level.
                    eSUPPConStr = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & eSUPPORTPATH & "\MASTERS.mdb;Jet OLEDB:Database Password=" & MstrPswd & ";"
                    Try
                        eSuppStruct.Con = New OleDbConnection(eSUPPConStr)
                        eSuppStruct.Con.Open()
                    Catch ex As Exception
                        MsgBox("ERR/0002 : Check eSupport File !", MsgBoxStyle.Critical, "ValriLio")
                        Exit Sub
                    End Try

                    Try
                    CopyMastData("LOGIN", eSuppStruct.Con)
                    CopyMastData("HELPLIST", eSuppStruct.Con)
                    ' From this table on, SRNO is the key column used to insert rows and to match
                    ' them in the updates.
                    CopyMastData("ACCFORMAT", eSuppStruct.Con, "SRNO")
                    CopyMastData("SCHDEF", eSuppStruct.Con, "SRNO")
                    CopyMastData("ACCOUNT", eSuppStruct.Con, "SRNO")
                    CopyMastData("PARTY", eSuppStruct.Con, "SRNO")

                    Finally
                        ' Runs even when a copy throws, so the support connection is released
                        ' before the exception reaches the outer Catch.
                        DisposeCmd(eSuppStruct.Cmd, eSuppStruct.Dr, eSuppStruct.Con)
                    End Try
                End If
            Catch ex As Exception
                MsgBox(Err.Description, MsgBoxStyle.Critical)
            End Try
        End Sub

        Public Sub CopyMastData(ByVal TblNm As String, ByVal eSuppCon As OleDbConnection, Optional ByVal TabIdNm As String = "Tabid")
            ' A target table with any rows is left untouched, so running this again adds no
            ' duplicate rows.
            If Val(GetValue(structM.Con, "Select count(*) from " & TblNm, False)) = 0 Then

                Dim eSuppStruct As New MyDatabase
                eSuppStruct.Cmd = New OleDbCommand("SELECT * FROM " & TblNm, eSuppCon)

                eSuppStruct.Dr = eSuppStruct.Cmd.ExecuteReader()
                Do While eSuppStruct.Dr.Read
                    Dim TabId As Int32 = CInt(eSuppStruct.Dr.Item(TabIdNm))

                    ' The row is created with only its key, so the per-column updates below can
                    ' find it by that key.
                    DBQuery(structM.Con, "Insert Into " & TblNm & " (" & TabIdNm & ") Values (" & TabId & ")", True, True, "")

                    Dim K As Int32 = 0

                    For K = 0 To eSuppStruct.Dr.FieldCount - 1
                        ' Both key names are skipped, because the key value was already written by
                        ' the insert.
                        If UCase(eSuppStruct.Dr.GetName(K)) <> "TABID" And
                        UCase(eSuppStruct.Dr.GetName(K)) <> "SRNO" Then

                            If UCase(eSuppStruct.Dr.GetFieldType(K).ToString) = UCase("System.Double") Or
                            UCase(eSuppStruct.Dr.GetFieldType(K).ToString) = UCase("System.Int32") Then
                                ' Numbers go through Val of the text, so a null value becomes an
                                ' empty string and is stored as 0.
                                DBQuery(structM.Con, "Update " & TblNm & " Set [" & eSuppStruct.Dr.GetName(K) & "] = " & Val(eSuppStruct.Dr.Item(K).ToString) & " where " & TabIdNm & " = " & TabId, True, True, "")
                            ElseIf UCase(eSuppStruct.Dr.GetFieldType(K).ToString) = UCase("System.String") Then
                                DBQuery(structM.Con, "Update " & TblNm & " Set [" & eSuppStruct.Dr.GetName(K) & "] = '" & Replace(eSuppStruct.Dr.Item(K).ToString, "'", "''") & "' where " & TabIdNm & " = " & TabId, True, True, "")
                            ElseIf UCase(eSuppStruct.Dr.GetFieldType(K).ToString) = UCase("System.DateTime") Then
                                ' Null dates are skipped and keep the value set by the insert.
                                ' Column types other than these four are not copied.
                                If Not IsDBNull(eSuppStruct.Dr.Item(K)) Then
                                    DBQuery(structM.Con, "Update " & TblNm & " Set [" & eSuppStruct.Dr.GetName(K) & "] = #" & eSuppStruct.Dr.Item(K) & "# where " & TabIdNm & " = " & TabId, True, True, "")
                                End If
                            End If
                        End If
                    Next
                Loop
                eSuppStruct.DisposeConnection(eSuppStruct)
            End If
        End Sub

    End Module

End Namespace
