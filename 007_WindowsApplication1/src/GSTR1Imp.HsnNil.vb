' Imports GSTR-1 HSN summary and nil-rated supply data from a JSON file into the COMMONSUMMARY
' table as one row per JSON entry, tagged with CMonth and with MF=1 for HSN rows or MF=2 for nil
' rows. Each function reads the file, parses it with MyJson.parseValue and, if asked, deletes that
' month's existing rows of its own category. For each entry it then inserts a bare row under a new
' TabId and fills the row's columns with follow-up UPDATE statements keyed on that id. An optional
' progress bar moves one step per entry, and each function returns how many entries reached their
' final update.
Imports System.Data.OleDb
Imports myGTOOL
Partial Module GSTR1Imp

#Region "Save HSN"
    ''' <summary>
    ''' Loads the entries under data.processedInvoice as HSN rows (MF=1, SF=1). By default it first
    ''' clears that month's MF=1 rows, so a repeated import replaces the rows instead of adding a
    ''' second copy.
    ''' </summary>
    Public Function SaveGSTR1_HSN(ByVal RptLogFile As String, ByVal CMonth As Integer, Optional ByRef xDelFlag As Boolean = True, Optional ByRef xPrgBar As ProgressBar = Nothing, Optional ByRef xPrgLbl As Label = Nothing, Optional ByRef xLblCnt As Label = Nothing) As Integer
        Dim CNT10 As Integer = 0
        Dim JSONstr As String = ""
        Dim VARS As ArrayList
        Dim SQLstr As String = ""
        Dim TBL As String = ""
        Dim NewId As Integer = 0
        Dim TotCnt As Integer = 0
        Dim VG13Vars As ArrayList = Nothing
        Dim VG13Col As ArrayList = Nothing
        Dim VARSB2C As Hashtable = Nothing
        Dim FileStr As String = ""
        Dim Dic2 As Hashtable = Nothing
        Dim Dic1 As Hashtable = Nothing
        Dim ReqType As String = ""
        Try
            ' A missing file returns 0 before any progress control is touched.
            If My.Computer.FileSystem.FileExists(RptLogFile) = False Then
                MsgBox("GSTR1 HSN file not found !", MsgBoxStyle.Information)
                Return 0
            End If

            Dim JsonString As String = My.Computer.FileSystem.ReadAllText(RptLogFile)
            Try
                ' A parse failure returns 0 here. A read failure falls to the outer Catch instead
                ' and leaves Dic2 Nothing, so the data lookup below throws into the Critical
                ' handler and the function returns 0.
                Dic2 = MyJson.parseValue(JsonString, 0)
            Catch ex As Exception
                MsgBox(Err.Description, MsgBoxStyle.Information)
                Return 0
            End Try
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information)
        End Try

        If xPrgBar IsNot Nothing Then
            xPrgBar.Value = 0
            xPrgBar.Step = 1
            xPrgBar.Visible = True
        End If
        Try

            ' Each list item is expected to be a Hashtable of one HSN line, read by key below.
            VARS = Dic2.Item("data")("processedInvoice")

            If Not IsNothing(VARS) Then
                If xPrgBar IsNot Nothing Then
                    xPrgBar.Maximum = VARS.Count
                    xPrgBar.Visible = True
                End If
                If xPrgLbl IsNot Nothing Then xPrgLbl.Visible = True


                ' The delete runs only when the processedInvoice list exists, so a file without it
                ' leaves the month's old HSN rows in place.
                If xDelFlag Then
                    MDBTool.DBQuery(StructM.Con, "DELETE FROM COMMONSUMMARY WHERE MF=1 AND CMONTH=" & CMonth, False)
                End If

                For I = 0 To VARS.Count - 1
                    Try
                        ' When no bar is passed, these calls throw and the empty Catch absorbs the
                        ' error, so a missing bar never stops the import.
                        xPrgBar.PerformStep()
                        xPrgBar.Update()
                    Catch ex As Exception

                    End Try

                    Try
                        VARSB2C = VARS.Item(I)
                        Try
                            TBL = "COMMONSUMMARY"
                            ' The row is created with only its keys and then filled by UPDATEs on
                            ' NewId. Every column write below depends on this id.
                            NewId = MDBTool.GetNextId(StructM.Con, TBL, "TabId")
                            SQLstr = "Insert Into " & TBL & " (TabId,CMonth,MF,SF) VALUES(" & NewId & "," & CMonth & "," & 1 & ",1)"
                            ' A False result skips the entry without counting it. An exception
                            ' here is swallowed, and the UPDATEs still run against NewId.
                            If MDBTool.DBQuery(StructM.Con, SQLstr, True) = False Then Continue For
                        Catch ex As Exception
                        End Try

                        Try
                            SQLstr = "UPDATE COMMONSUMMARY SET "
                            ' Single quotes are doubled for the SQL literal, so a description of
                            ' Men's shirts is written as 'Men''s shirts'.
                            SQLstr += "DESCR='" & Replace(CStr(VARSB2C.Item("desc")), "'", "''") & "',"
                            If Not IsNothing(VARSB2C.Item("hsn_sc")) Then
                                SQLstr += "C1='" & Replace(CStr(VARSB2C.Item("hsn_sc")), "'", "''") & "',"
                            Else
                                SQLstr += "C1='',"
                            End If
                            ' Quantity goes through Val and is stored as text, so "10.5" becomes
                            ' '10.5' and a non-numeric value becomes '0'.
                            SQLstr += "C2='" & Replace(CStr(SaveUQCode(VARSB2C.Item("uqc"))), "'", "''") & "',C3='" & Val(VARSB2C.Item("qty")) & "',"
                            ' Amounts are converted with Val and rounded to 2 places before they
                            ' are placed unquoted in the SQL. The columns map val→A1, txval→A2,
                            ' iamt→A3, camt→A4, samt→A5 and csamt→A6.
                            SQLstr += "A1=" & ToolModule.GetRoundedVal(Val(VARSB2C.Item("val")), 2, ToolModule.RoundType.Normal) & ",A2=" & ToolModule.GetRoundedVal(Val(VARSB2C.Item("txval")), 2, ToolModule.RoundType.Normal) & ","
                            SQLstr += "A3=" & ToolModule.GetRoundedVal(Val(VARSB2C.Item("iamt")), 2, ToolModule.RoundType.Normal) & ",A4=" & ToolModule.GetRoundedVal(Val(VARSB2C.Item("camt")), 2, ToolModule.RoundType.Normal) & ","
                            SQLstr += "A5=" & ToolModule.GetRoundedVal(Val(VARSB2C.Item("samt")), 2, ToolModule.RoundType.Normal) & ",A6=" & ToolModule.GetRoundedVal(Val(VARSB2C.Item("csamt")), 2, ToolModule.RoundType.Normal) & ""
                            SQLstr += " WHERE TABID=" & NewId
                            MDBTool.DBQuery(StructM.Con, SQLstr, True)

                            Try
                                ' The rate is written in its own statement with its own Catch, so
                                ' a missing or bad rt leaves A7 unset but does not stop the entry
                                ' from being counted.
                                If Not IsNothing(VARSB2C.Item("rt")) Then
                                    MDBTool.DBQuery(StructM.Con, "UPDATE COMMONSUMMARY SET A7=" & ToolModule.GetRoundedVal(Val(VARSB2C.Item("rt")), 2, ToolModule.RoundType.Normal) & " WHERE TABID=" & NewId, False)
                                End If
                            Catch ex As Exception

                            End Try

                            ' The count rises when the update block finishes without an exception.
                            ' The DBQuery results of the UPDATEs are not checked.
                            CNT10 += 1
                        Catch ex As Exception
                        End Try


                    Catch ex As Exception
                        MsgBox(Err.Description, MsgBoxStyle.Information)
                    End Try

                Next
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try

        Try
            ' Reports the final count and resets the bar. The Try covers the case where no label
            ' or bar was passed.
            xPrgLbl.Text = "GSTR-1 : " & CNT10 & " Number of HSN record(s) saved successfully ..."
            xPrgBar.Value = 0
            xPrgBar.Update()
        Catch ex As Exception

        End Try

        Return CNT10
    End Function
#End Region
#Region "Save NIL"
    ''' <summary>
    ''' Loads the entries under data.nil.inv as nil-rated rows (MF=2) with a subtype in SF. Unlike
    ''' the HSN import, it deletes existing rows only when xDelFlag is passed as True.
    ''' </summary>
    Public Function SaveGSTR1_NIL(ByVal RptLogFile As String, ByVal CMonth As Integer, Optional ByRef xDelFlag As Boolean = False, Optional ByRef xPrgBar As ProgressBar = Nothing, Optional ByRef xPrgLbl As Label = Nothing, Optional ByRef xLblCnt As Label = Nothing) As Integer
        Dim CNT10 As Integer = 0
        Dim JSONstr As String = ""
        Dim VARS As ArrayList
        Dim SQLstr As String = ""
        Dim TBL As String = ""
        Dim NewId As Integer = 0
        Dim TotCnt As Integer = 0
        Dim VG13Vars As ArrayList = Nothing
        Dim VG13Col As ArrayList = Nothing
        Dim VARSB2C As Hashtable = Nothing
        Dim FileStr As String = ""
        Dim SubFunc As Integer = 0
        Dim Dic2 As Hashtable = Nothing
        Dim Dic1 As Hashtable = Nothing
        Dim ReqType As String = ""
        Try
            If My.Computer.FileSystem.FileExists(RptLogFile) = False Then
                MsgBox("GSTR1 NIL file not found !", MsgBoxStyle.Information)
                Return 0
            End If
            Dim JsonString As String = My.Computer.FileSystem.ReadAllText(RptLogFile)
            Try
                ' Parse errors are swallowed silently. Dic2 stays Nothing, the lookup below throws
                ' into the Critical handler, and 0 is returned.
                Dic2 = MyJson.parseValue(JsonString, 0)
            Catch ex As Exception

            End Try
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information)
        End Try

        If xPrgBar IsNot Nothing Then
            xPrgBar.Value = 0
            xPrgBar.Step = 1
            xPrgBar.Visible = True
        End If
        Try
            ' Dic2 is reused for the nil section. If that section is absent, the function returns
            ' 0 before any delete.
            Dic2 = Dic2.Item("data")("nil")
            If IsNothing(Dic2) = True Then Return 0
            VARS = Dic2.Item("inv")

            ' The delete happens before the inv list is used, so a nil section without inv still
            ' clears the month and then fails on VARS.Count.
            If xDelFlag Then
                MDBTool.DBQuery(StructM.Con, "DELETE FROM COMMONSUMMARY WHERE MF=2 AND CMONTH=" & CMonth, False)
            End If

            If xPrgBar IsNot Nothing Then
                xPrgBar.Maximum = VARS.Count
                xPrgBar.Visible = True
            End If
            If xPrgLbl IsNot Nothing Then xPrgLbl.Visible = True

            For I = 0 To VARS.Count - 1
                Try
                    xPrgBar.PerformStep()
                    xPrgBar.Update()
                Catch ex As Exception

                End Try

                Try
                    VARSB2C = VARS.Item(I)

                    ' Maps sply_ty to SF as INTRB2B→1, INTRB2C→2, INTRAB2B→3 and INTRAB2C→4. Any
                    ' other value skips the entry without creating a row or counting it.
                    Select Case VARSB2C.Item("sply_ty")
                        Case "INTRB2B"
                            SubFunc = 1
                        Case "INTRAB2B"
                            SubFunc = 3
                        Case "INTRB2C"
                            SubFunc = 2
                        Case "INTRAB2C"
                            SubFunc = 4
                        Case Else
                            Continue For
                    End Select

                    Try
                        TBL = "COMMONSUMMARY"
                        NewId = MDBTool.GetNextId(StructM.Con, TBL, "TabId")
                        ' SubFunc is written into SF, so each row keeps the supply type chosen
                        ' above.
                        SQLstr = "Insert Into " & TBL & " (TabId,CMonth,MF,SF) VALUES(" & NewId & "," & CMonth & ",2," & SubFunc & ")"
                        If MDBTool.DBQuery(StructM.Con, SQLstr, True) = False Then Continue For
                    Catch ex As Exception
                    End Try
                    Try
                        SQLstr = "UPDATE COMMONSUMMARY SET "

                        ' The fixed description follows the same SF numbering, so an SF of 3
                        ' always gets the INTRA B2B text.
                        Select Case SubFunc
                            Case 1
                                SQLstr += "DESCR='INTER B2B (Inter-State supplies to registered persons)'"
                            Case 2
                                SQLstr += "DESCR='INTER B2C (Inter-State supplies to unregistered persons)'"
                            Case 3
                                SQLstr += "DESCR='INTRA B2B (Intra-State supplies to registered persons)'"
                            Case 4
                                SQLstr += "DESCR='INTRA B2C (Intra-State supplies to unregistered persons)'"
                        End Select

                        SQLstr += " WHERE TABID=" & NewId

                        MDBTool.DBQuery(StructM.Con, SQLstr, True)

                    Catch ex As Exception
                    End Try

                    Try
                        SQLstr = "UPDATE COMMONSUMMARY SET "
                        ' Unlike the HSN amounts, these values are passed to GetRoundedVal without
                        ' Val. A non-numeric or missing value that makes it throw lands in the
                        ' empty Catch, and the entry is not counted.
                        SQLstr += "A2=" & ToolModule.GetRoundedVal(VARSB2C.Item("nil_amt"), 2, ToolModule.RoundType.Normal) & ","
                        SQLstr += "A3=" & ToolModule.GetRoundedVal(VARSB2C.Item("expt_amt"), 2, ToolModule.RoundType.Normal) & ",A4=" & ToolModule.GetRoundedVal(VARSB2C.Item("ngsup_amt"), 2, ToolModule.RoundType.Normal)
                        SQLstr += " WHERE TABID=" & NewId
                        MDBTool.DBQuery(StructM.Con, SQLstr, True)
                        ' The count rises only after the amount update, so an entry whose amount
                        ' update throws stays out of the returned total.
                        CNT10 += 1
                    Catch ex As Exception
                    End Try

                Catch ex As Exception
                    MsgBox(Err.Description, MsgBoxStyle.Information)
                End Try

            Next
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try

        ' This function does not write a summary to the label or reset the bar. It only returns
        ' the count.
        Return CNT10
    End Function
#End Region

End Module
