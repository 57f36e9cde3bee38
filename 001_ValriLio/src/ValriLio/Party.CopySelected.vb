Imports System.Data.OleDb
Imports System.Drawing.Imaging
Imports Microsoft.Office.Interop.Excel
Imports Excel = Microsoft.Office.Interop.Excel
Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json
Imports Microsoft.VisualBasic

Namespace ValriLio
Partial Public Class Party
    Inherits System.Windows.Forms.Form

    Private Sub BtnCopySel_Click(sender As Object, e As EventArgs) Handles BtnCopySel.Click
        Dim I As Integer = 0
        Dim SQL As String = ""
        Dim ARow As Integer = 0

        PrgBar.ProgressBar1.Maximum = DgCopy.RowCount
        PrgBar.ProgressBar1.Value = 0
        PrgBar.ProgressBar1.Step = 1
        PrgBar.ShowPrgsForm("")
        For I = 0 To DgCopy.RowCount - 1
            Try
                If CBool(DgCopy.Item("dgCMARK", I).Value) Then
                    StructCopyP.Cmd = New OleDb.OleDbCommand("SELECT * FROM PARTY WHERE SRNO = " & DgCopy.Item("DgCSRNO", I).Value, StructCopyP.Con)
                    StructCopyP.Dr = StructCopyP.Cmd.ExecuteReader()
                    StructCopyP.Dr.Read()
                    If StructCopyP.Dr.HasRows Then
                        If Val(GetValue(StructParty.Con, "SELECT COUNT(SRNO) FROM PARTY WHERE UCASE(NAME) ='" & UCase(StructCopyP.Dr("NAME").ToString.Replace("'", "''")) & "'", True)) = 0 Then
                            PartyID = GetNextId(StructParty.Con, "Party", -1)
                            Dim DBSide As Integer = GetValue(StructParty.Con, "SELECT SRNO FROM ACCOUNT WHERE NAME='" & StructCopyP.Dr("DBGROUP").ToString.Replace("'", "''") & "'", True)
                            Dim CrSide As Integer = GetValue(StructParty.Con, "SELECT SRNO FROM ACCOUNT WHERE NAME='" & StructCopyP.Dr("CRGROUP").ToString.Replace("'", "''") & "'", True)
                            Try
                                If DBSide = 0 Then
                                    DBSide = InsertSchedule(StructCopyP.Con, structc.Con, " WHERE SRNO=" & StructCopyP.Dr("DBSIDE"))
                                End If
                                If CrSide = 0 Then
                                    CrSide = InsertSchedule(StructCopyP.Con, structc.Con, " WHERE SRNO=" & StructCopyP.Dr("CRSIDE"))
                                End If
                            Catch
                                Throw
                            End Try
                            If OptionFlag <> COMMONMASTER Then
                                If GetValue(structY.Con, "SELECT SRNO FROM Balance WHERE SRNO = " & PartyID, True) = 0 Then
                                    DBQuery(structY.Con, "INSERT INTO Balance (SRNO) VALUES (" & PartyID & ")", True, False, " SRNO=" & PartyID)
                                End If
                                DBQuery(structY.Con, "UPDATE Balance SET [TYPE] = " & StructCopyP.Dr("TYPE") & ",[PARTYNM] = '" & StructCopyP.Dr("NAME").ToString.Replace("'", "''") & "',[PARTYPTY] = '" & StructCopyP.Dr("PTYPE").ToString.Replace("'", "''") & "' WHERE SRNO=" & PartyID, True, True, "")

                                DBQuery(structY.Con, "UPDATE Balance SET GSTNO = '" & StructCopyP.Dr("GSTNO").ToString.Replace("'", "''") & "' WHERE SRNO = " & PartyID, False, True, "")

                                DBQuery(structY.Con, "UPDATE Balance SET viewcs = '" & StructCopyP.Dr("viewcs").ToString().Replace("'", "''") & "' WHERE SRNO = " & PartyID, False, True, "")

                                DBQuery(structY.Con, "UPDATE Balance SET DBNAME = '" & StructCopyP.Dr("DBGROUP").ToString.Replace("'", "''") & "', CRNAME = '" & StructCopyP.Dr("CRGROUP").ToString.Replace("'", "''") & "',DBID = " & DBSide & ", CRID = " & CrSide & " WHERE SRNO = " & PartyID, False, True, "")

                                DBQuery(structY.Con, "UPDATE Balance SET GREGTYPE='" & StructCopyP.Dr("GREGTYPE").ToString.Replace("'", "''") & "',GREGID = " & StructCopyP.Dr("GREGID") & " WHERE SRNO = " & PartyID, False, True, "")

                                DBQuery(structY.Con, "UPDATE Balance SET PCITY = '" & StructCopyP.Dr("CITY").ToString.Replace("'", "''") & "' WHERE SRNO = " & PartyID, False, True, "")
                                UpdtDBNullField(structY.Con, "Balance", " SRNO=" & PartyID)
                            End If

                            DBQuery(StructParty.Con, "INSERT INTO PARTY (SRNO,NAME,TYPE,PTYPE) VALUES (" & PartyID & ",'" & StructCopyP.Dr("NAME").ToString.Replace("'", "''") & "'," & StructCopyP.Dr("TYPE") & ",'" & StructCopyP.Dr("PTYPE").ToString.Replace("'", "''") & "')", True, True, " SRNO=" & PartyID)
                            SQL = "UPDATE Party SET MARK=" & StructCopyP.Dr("MARK") & ",NAME='" & StructCopyP.Dr("NAME").ToString.Replace("'", "''") & "',TYPE = " & StructCopyP.Dr("TYPE") & ",CHNO=" & StructCopyP.Dr("CHNO") & ""
                            SQL += ",PERSON='" & StructCopyP.Dr("PERSON").ToString.Replace("'", "''") & "',ADD1='" & StructCopyP.Dr("ADD1").ToString.Replace("'", "''") & "',ADD2='" & StructCopyP.Dr("ADD2").ToString.Replace("'", "''") & "'"
                            SQL += ",DBSIDE=" & DBSide & ",CRSIDE=" & CrSide
                            SQL += ",BUILDNO = '" & StructCopyP.Dr("BUILDNO").ToString.Replace("'", "''") & "'"
                            SQL += ",AREA='" & StructCopyP.Dr("AREA").ToString.Replace("'", "''") & "',CITY='" & StructCopyP.Dr("CITY").ToString.Replace("'", "''") & "',PIN='" & StructCopyP.Dr("PIN").ToString.Replace("'", "''") & "'"
                            SQL += ",STDCODE = '" & StructCopyP.Dr("STDCODE").ToString.Replace("'", "''") & "',PHONE='" & StructCopyP.Dr("PHONE").ToString.Replace("'", "''") & "'"
                            SQL += ",FAX='" & StructCopyP.Dr("FAX").ToString.Replace("'", "''") & "',TELEX='" & StructCopyP.Dr("TELEX").ToString.Replace("'", "''") & "'"
                            SQL += ",PAGER='" & StructCopyP.Dr("PAGER").ToString.Replace("'", "''") & "',EMAIL='" & StructCopyP.Dr("EMAIL").ToString.Replace("'", "''") & "'"
                            SQL += ",PANO = '" & StructCopyP.Dr("PANO").ToString.Replace("'", "''") & "',TAN = '" & StructCopyP.Dr("TAN").ToString.Replace("'", "''") & "'"
                            SQL += ",STDT = '" & StructCopyP.Dr("STDT") & "',STNO = '" & StructCopyP.Dr("STNO").ToString.Replace("'", "''") & "'"
                            SQL += ",CSTDT = '" & StructCopyP.Dr("CSTDT") & "',CSTNO = '" & StructCopyP.Dr("CSTNO").ToString.Replace("'", "''") & "'"
                            SQL += ",REMARK = '" & StructCopyP.Dr("REMARK").ToString.Replace("'", "''") & "',PTYPE = '" & StructCopyP.Dr("PTYPE").ToString.Replace("'", "''") & "'"
                            SQL += ",DBGROUP ='" & StructCopyP.Dr("DBGROUP").ToString.Replace("'", "''") & "', CRGROUP ='" & StructCopyP.Dr("CRGROUP").ToString.Replace("'", "''") & "'"
                            SQL += ",REGKEY ='" & StructCopyP.Dr("REGKEY").ToString.Replace("'", "''") & "', ACTKEY ='" & StructCopyP.Dr("ACTKEY").ToString.Replace("'", "''") & "'"
                            SQL += ",CHQPAD = " & StructCopyP.Dr("CHQPAD") & ",EXCISEDT = '" & StructCopyP.Dr("EXCISEDT") & "'"
                            SQL += ",EXCISENO = '" & StructCopyP.Dr("EXCISENO").ToString.Replace("'", "''") & "',BRANCH = '" & StructCopyP.Dr("BRANCH").ToString.Replace("'", "''") & "'"
                            SQL += ",SERVTAXDT = '" & StructCopyP.Dr("SERVTAXDT") & "',SERVTAXNO = '" & StructCopyP.Dr("SERVTAXNO").ToString.Replace("'", "''") & "'"
                            SQL += ",ISCLOSE = '" & StructCopyP.Dr("ISCLOSE").ToString.Replace("'", "''") & "',CLOSEYR = '" & StructCopyP.Dr("CLOSEYR").ToString.Replace("'", "''") & "'"
                            SQL += " WHERE SRNO=" & PartyID
                            DBQuery(StructParty.Con, SQL, True, True, "")

                            DBQuery(StructParty.Con, "UPDATE PARTY SET viewcs = '" & StructCopyP.Dr("viewcs").ToString().Replace("'", "''") & "' WHERE SRNO = " & PartyID, False, True, "")

                            Try
                                DBQuery(StructParty.Con, "UPDATE Party SET STATE='" & StructCopyP.Dr("STATE").ToString.Replace("'", "''") & "',CUSTID = '" & StructCopyP.Dr("CUSTID").ToString.Replace("'", "''") & "',GSTNO = '" & StructCopyP.Dr("GSTNO").ToString.Replace("'", "''") & "' WHERE SRNO = " & PartyID, False, True, "")
                            Catch

                            End Try

                            Try
                                DBQuery(StructParty.Con, "UPDATE Party SET GREGID=" & StructCopyP.Dr("GREGID") & ", GREGTYPE='" & StructCopyP.Dr("GREGTYPE").ToString.Replace("'", "''") & "' WHERE SRNO = " & PartyID, False, True, "")
                                DBQuery(StructParty.Con, "UPDATE Party SET COUNTRY='" & StructCopyP.Dr("COUNTRY").ToString.Replace("'", "''") & "' WHERE SRNO = " & PartyID, False, True, "")
                            Catch
                            End Try

                            If OptionFlag <> COMMONMASTER Then
                                Try
                                    DBQuery(StructParty.Con, "UPDATE Party SET TTYPE = " & StructCopyP.Dr("TTYPE") & ",TSECT = " & StructCopyP.Dr("TSECT") & ",TRATE = " & StructCopyP.Dr("TRATE") & ",TSSECT=" & StructCopyP.Dr("TSSECT") & ",TMON=" & StructCopyP.Dr("TMON") & ",STDS=" & StructCopyP.Dr("STDS") & ",OTDS=" & StructCopyP.Dr("OTDS") & " WHERE SRNO=" & PartyID, False, True, "")
                                Catch
                                End Try
                            End If
                            If OptionFlag = COMMONMASTER Then DBQuery(StructParty.Con, "UPDATE Party SET FLAG = " & SchFormat.Frmid & " WHERE SRNO=" & PartyID, False, True, "")
                            Try
                                DBQuery(StructParty.Con, "UPDATE PARTY SET AGENT = " & StructCopyP.Dr("AGENT") & " WHERE SRNO = " & PartyID, False, True, "")

                                DBQuery(StructParty.Con, "UPDATE PARTY SET SHORTNM = '" & StructCopyP.Dr("SHORTNM").ToString().Replace("'", "''") & "' WHERE SRNO = " & PartyID, False, True, "")

                                DBQuery(StructParty.Con, "UPDATE PARTY SET PGROUP = '" & StructCopyP.Dr("PGROUP").ToString().Replace("'", "''") & "',PGROUPID = " & StructCopyP.Dr("PGROUPID") & " WHERE SRNO = " & PartyID, False, True, "")

                                SQL = "UPDATE PARTY SET "
                                SQL += " DUEDAY=" & StructCopyP.Dr("DUEDAY") & ",BLOASST = " & StructCopyP.Dr("BLOASST") & ",DEPRATE = " & StructCopyP.Dr("DEPRATE")
                                SQL += ",GREGID=" & StructCopyP.Dr("GREGID")
                                SQL += ",GREGTYPE='" & StructCopyP.Dr("GREGTYPE").ToString().Replace("'", "''") & "',EXTYPE = " & StructCopyP.Dr("EXTYPE") & ",CVLIMIT = " & StructCopyP.Dr("CVLIMIT")
                                SQL += ",DTGST = '" & StructCopyP.Dr("DTGST").ToString() & "'"
                                SQL += ",TRANSDET = '" & StructCopyP.Dr("TRANSDET").ToString().Replace("'", "''") & "', DISCRATE = '" & StructCopyP.Dr("DISCRATE").ToString.Trim & "', PCODE = " & StructCopyP.Dr("PCODE") & " "
                                SQL += " WHERE SRNO = " & PartyID
                                DBQuery(StructParty.Con, SQL, False, True, "")
                            Catch
                            End Try
                            UpdtDBNullField(StructParty.Con, "PARTY", " SRNO=" & PartyID)
                            ARow += 1
                        End If
                    End If
                    DisposeCmd(StructCopyP.Cmd, StructCopyP.Dr, Nothing)
                End If
            Catch ex As Exception
                MsgBox(Err.Description, MsgBoxStyle.Critical)
                DisposeCmd(StructCopyP.Cmd, StructCopyP.Dr, Nothing)
            End Try
            PrgBar.ShowProgress()
        Next
        PrgBar.Close()
        MsgBox("Selected Ledger Accounts (" & ARow & ") are Copied successfully ...", MsgBoxStyle.Information)
        If RdCmp.Checked Then
            StructCopyP.DisposeConnection(StructCopyP)
        End If
        FillGrid()
        BtnCopyBack_Click(sender, e)
    End Sub

End Class
End Namespace
