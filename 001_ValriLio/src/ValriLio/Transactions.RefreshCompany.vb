' Copies company and schedule-default records from one OleDb database into another, writing values
' back as SQL built from string pieces. RefreshCompany finds or creates the destination Company
' row, then fills it with a required UPDATE followed by optional column groups that may fail on
' their own. RefreshSchSetup copies the SCHDEF row from structM.Con to structC.Con, but only while
' the destination table is still empty. Both depend on module state (CompanyID, CompArr, SASID,
' structC, structM). Numbers go through SqlNum so their text does not depend on the machine's
' locale.
Imports System.Data.OleDb
Imports System.Globalization
Namespace ValriLio
Partial Module Transactions
    ''' <summary>
    ''' Returns the destination SRNO the company was written under, or 0 when the source has no row
    ''' or any required step throws. With RestoreFlag set, the source query has no filter and only
    ''' the first row read is copied.
    ''' </summary>
    Public Function RefreshCompany(ByRef xSrcCon As OleDbConnection, ByRef xDestCon As OleDbConnection, Optional ByVal RestoreFlag As Boolean = False) As Integer
        Dim xNewId As Integer = 0
        Dim xCmd As OleDbCommand = Nothing
        Dim xdr As OleDbDataReader = Nothing
        Try
            Dim xNew As Boolean = True
            Dim mQry As String

            ' IIf evaluates both branches, so CompanyID is read even when RestoreFlag is True.
            xCmd = New OleDbCommand("SELECT * FROM COMPANY" & IIf(RestoreFlag, "", " WHERE SRNO = " & CompanyID), xSrcCon)
            xdr = xCmd.ExecuteReader()
            ' HasRows is checked after Read, and only this first row is used.
            xdr.Read()
            If xdr.HasRows = True Then
                ' Starts as the source id; the restore branch below may replace it with an
                ' existing or newly generated destination id.
                xNewId = xdr!SRNO
                If RestoreFlag = True Then
                    ' A restored company matching an existing name asks the user: Yes keeps the
                    ' record new under a fresh id, No reuses the existing SRNO and skips the
                    ' INSERT.
                    If GetValue(xDestCon, "SELECT SRNO FROM Company WHERE NAME = '" & SqlText(xdr!NAME) & "'", True) > 0 Then
                        If MsgBox("'" & xdr!NAME.ToString & "' is already exist" & vbNewLine & vbNewLine & "Press 'Yes' to add as a new record" & vbNewLine & "Press 'No' to update record", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                            xNew = False
                            xNewId = GetValue(xDestCon, "SELECT SRNO FROM Company WHERE NAME = '" & SqlText(xdr!NAME) & "'", True)
                        Else
                            xNewId = GetNextId(xDestCon, "Company", -1)
                        End If
                    Else
                        xNewId = GetNextId(xDestCon, "Company", -1)
                    End If
                Else
                    ' Outside restore, any destination Company row with a positive SRNO means an
                    ' update instead of an insert.
                    If GetValue(xDestCon, "SELECT SRNO FROM Company", True) > 0 Then
                        xNew = False
                        Try
                            ' Sets SRNO on every destination Company row to the source id, so the
                            ' WHERE SRNO updates below reach the existing row. A failure here is
                            ' ignored.
                            DBQuery(xDestCon, "UPDATE Company SET SRNO=" & xNewId, False, True, "")
                        Catch
                        End Try
                    End If
                End If
                If xNew = True Then
                    ' The row needs only SRNO and NAME to exist; all other columns are filled by
                    ' the UPDATEs that follow.
                    DBQuery(xDestCon, "INSERT INTO Company (SRNO,NAME) VALUES (" & xNewId & ",'" & SqlText(xdr!NAME) & "')", True, True, "")
                End If

                ' This core UPDATE runs outside the inner Try blocks. If it throws, for example
                ' through SqlNum on a DBNull CTYPE, the outer Catch makes the function return 0.
                mQry = "UPDATE Company SET NAME='" & SqlText(xdr!NAME) & "',TYPESTR = '" & SqlText(xdr!TYPESTR) & "',CTYPE = " & SqlNum(xdr!CTYPE)
                mQry = mQry & ",CATEGORYSTR = '" & SqlText(xdr!CATEGORYSTR) & "',CATEGORY = " & SqlNum(xdr!CATEGORY)
                mQry = mQry & ",ADD1='" & SqlText(xdr!ADD1) & "',ADD2='" & SqlText(xdr!ADD2) & "'"
                mQry = mQry & ",AREA='" & SqlText(xdr!AREA) & "',CITY='" & SqlText(xdr!CITY) & "'"
                mQry = mQry & ",PIN = '" & SqlText(xdr!PIN) & "'"
                mQry = mQry & ",PHONE='" & SqlText(xdr!PHONE) & "'"
                mQry = mQry & ",FAX='" & SqlText(xdr!FAX) & "',TELEX='" & SqlText(xdr!TELEX) & "'"
                mQry = mQry & ",PAGER='" & SqlText(xdr!PAGER) & "'"
                mQry = mQry & ",PANO='" & SqlText(xdr!PANO) & "'"
                mQry = mQry & ",STDT = '" & SqlText(xdr!STDT) & "',STNO = '" & SqlText(xdr!STNO) & "'"
                mQry = mQry & ",CSTDT = '" & SqlText(xdr!CSTDT) & "',CSTNO = '" & SqlText(xdr!CSTNO) & "'"
                mQry = mQry & ",EXCISEDT = '" & SqlText(xdr!EXCISEDT) & "',EXCISENO = '" & SqlText(xdr!EXCISENO) & "'"
                mQry = mQry & ",SERVTAXDT = '" & SqlText(xdr!SERVTAXDT) & "',SERVTAXNO = '" & SqlText(xdr!SERVTAXNO) & "'"
                mQry = mQry & ",PROFRDT = '" & SqlText(xdr!PROFRDT) & "',PROFRNO = '" & SqlText(xdr!PROFRNO) & "'"
                mQry = mQry & ",PROFEDT = '" & SqlText(xdr!PROFEDT) & "',PROFENO = '" & SqlText(xdr!PROFENO) & "'"
                mQry = mQry & ",IEDT = '" & SqlText(xdr!IEDT) & "',IENO = '" & SqlText(xdr!IENO) & "'"
                mQry = mQry & ",ITCA='" & SqlText(xdr!ITCA) & "',TAN = '" & SqlText(xdr!TAN) & "'"
                mQry = mQry & ",STCA='" & SqlText(xdr!STCA) & "',EMAIL = '" & SqlText(xdr!EMAIL) & "'"
                mQry = mQry & " WHERE SRNO=" & xNewId
                DBQuery(xDestCon, mQry, True, True, "")

                ' Each optional group of columns has its own Try. A failing group, such as one
                ' naming a column the destination lacks, leaves earlier writes in place and lets
                ' later groups run.
                Try
                    DBQuery(xDestCon, "UPDATE Company SET PASSWD='" & SqlText(xdr!PASSWD) & "',PASSANS='" & SqlText(xdr!PASSANS) & "',LOCKENT='" & SqlText(xdr!LOCKENT) & "' WHERE SRNO=" & xNewId, False, True, "")
                Catch
                End Try

                Try
                    DBQuery(xDestCon, "UPDATE Company SET ITSTATUS='" & SqlText(xdr!ITSTATUS) & "',NRI = '" & SqlText(xdr!NRI) & "' WHERE SRNO = " & xNewId, False, True, "")
                Catch
                End Try
                Try
                    DBQuery(xDestCon, "UPDATE Company SET PANDT = '" & SqlText(xdr!PANDT) & "',TANDT = '" & SqlText(xdr!TANDT) & "',GSTDT = '" & SqlText(xdr!GSTDT) & "',GSTNO = '" & SqlText(xdr!GSTNO) & "' WHERE SRNO = " & xNewId, False, True, "")
                Catch
                End Try
                Try
                    DBQuery(xDestCon, "UPDATE COMPANY SET ASID = " & SqlNum(xdr!ASID) & " WHERE SRNO=" & xNewId, False, True, "")
                Catch
                End Try
                Try
                    DBQuery(xDestCon, "UPDATE Company SET STATE='" & SqlText(xdr!STATE) & "' WHERE SRNO = " & xNewId, False, True, "")
                Catch
                End Try
                Try
                    DBQuery(xDestCon, "UPDATE Company SET GTYPE = '" & SqlText(xdr!GTYPE) & "',CSTATUS=" & SqlNum(xdr!CSTATUS) & ",CSTATUSSTR='" & SqlText(xdr!CSTATUSSTR) & "' WHERE SRNO = " & xNewId, False, True, "")
                Catch
                End Try
                ' Both statements share one Try. If the VENDORID update fails, the GGROUP update
                ' is skipped.
                Try
                    DBQuery(xDestCon, "UPDATE Company SET VENDORID = '" & SqlText(xdr!VENDORID) & "' WHERE SRNO = " & xNewId, False, True, "")
                    ' Val reads only the leading number in the text, so "12abc" gives 12 and an
                    ' empty value gives 0.
                    DBQuery(xDestCon, "UPDATE Company SET GGROUP = " & Val(xdr!GGROUP.ToString) & " WHERE SRNO = " & xNewId, False, True, "")
                Catch
                End Try
            End If
            ' The reader and command are released on both the success path and the failure path.
            DisposeCmd(xCmd, xdr, Nothing)
        Catch
            DisposeCmd(xCmd, xdr, Nothing)
            ' Even if the id was already set, any exception reports failure to the caller as 0.
            xNewId = 0
        End Try
        Return xNewId
    End Function

    ''' <summary>
    ''' Formats a numeric column for SQL with invariant culture and the round-trip "R" format. For
    ''' example, 1234.5 becomes "1234.5" even where the comma is the decimal separator. Nothing
    ''' gives "0"; DBNull makes Convert throw InvalidCastException.
    ''' </summary>
    Private Function SqlNum(ByVal xValue As Object) As String
        Return Convert.ToDouble(xValue, CultureInfo.InvariantCulture).ToString("R", CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Seeds the SCHDEF defaults in structC.Con only when that table has no rows, so calling it
    ''' again after a successful copy does nothing.
    ''' </summary>
    Public Sub RefreshSchSetup()
        Try
            If Val(GetValue(structC.Con, "SELECT COUNT(SRNO) FROM SCHDEF", True)) = 0 Then
                ' The source row is chosen by the SRNO held in CompArr(SASID), and the same value
                ' becomes the destination SRNO.
                structM.Cmd = New OleDbCommand("SELECT * FROM SCHDEF WHERE SRNO = " & CompArr(SASID) & " ORDER BY SRNO", structM.Con)
                structM.Dr = structM.Cmd.ExecuteReader()
                structM.Dr.Read()
                Dim xStr As String
                If structM.Dr.HasRows = True Then
                    ' The INSERT must come first, because the UPDATEs that follow change existing
                    ' rows only.
                    DBQuery(structC.Con, "INSERT INTO SCHDEF (SRNO)  VALUES (" & CompArr(SASID) & ")", True, True, "")
                    xStr = ""
                    ' This UPDATE has no WHERE clause. It is still scoped correctly, because the
                    ' table held no rows before the INSERT above.
                    xStr = xStr & "UPDATE SCHDEF SET "
                    xStr += "ADBDEF = " & SqlNum(structM.Dr!ADBDEF) & ",ACRDEF = " & SqlNum(structM.Dr!ACRDEF) & ","
                    xStr += "BDBDEF = " & SqlNum(structM.Dr!BDBDEF) & ",BCRDEF = " & SqlNum(structM.Dr!BCRDEF) & ","
                    xStr += "CDBDEF = " & SqlNum(structM.Dr!CDBDEF) & ",CCRDEF = " & SqlNum(structM.Dr!CCRDEF) & ","
                    xStr += "CUDBDEF = " & SqlNum(structM.Dr!CUDBDEF) & ",CUCRDEF = " & SqlNum(structM.Dr!CUCRDEF) & ","
                    xStr += "EDBDEF = " & SqlNum(structM.Dr!EDBDEF) & ",ECRDEF = " & SqlNum(structM.Dr!ECRDEF) & ","
                    xStr += "EXDBDEF = " & SqlNum(structM.Dr!EXDBDEF) & ",EXCRDEF = " & SqlNum(structM.Dr!EXCRDEF) & ","
                    xStr += "IDBDEF = " & SqlNum(structM.Dr!IDBDEF) & ",ICRDEF = " & SqlNum(structM.Dr!ICRDEF) & ","
                    xStr += "PDBDEF = " & SqlNum(structM.Dr!PDBDEF) & ",PCRDEF = " & SqlNum(structM.Dr!PCRDEF) & ","
                    xStr += "PRDBDEF = " & SqlNum(structM.Dr!PRDBDEF) & ",PRCRDEF = " & SqlNum(structM.Dr!PRCRDEF) & ","
                    xStr += "SDBDEF = " & SqlNum(structM.Dr!SDBDEF) & ",SCRDEF = " & SqlNum(structM.Dr!SCRDEF) & ","
                    xStr += "SRDBDEF = " & SqlNum(structM.Dr!SRDBDEF) & ",SRCRDEF = " & SqlNum(structM.Dr!SRCRDEF) & ","
                    xStr += "SUDBDEF = " & SqlNum(structM.Dr!SUDBDEF) & ",SUCRDEF = " & SqlNum(structM.Dr!SUCRDEF) & ","
                    xStr += "SHDBDEF = " & SqlNum(structM.Dr!SHDBDEF) & ",SHCRDEF = " & SqlNum(structM.Dr!SHCRDEF) & ","
                    xStr += "ODBDEF = " & SqlNum(structM.Dr!ODBDEF) & ",OCRDEF = " & SqlNum(structM.Dr!OCRDEF) & ","
                    xStr += "TDBDEF = " & SqlNum(structM.Dr!TDBDEF) & ",TCRDEF = " & SqlNum(structM.Dr!TCRDEF) & ","
                    xStr += "EPDBDEF = " & SqlNum(structM.Dr!EPDBDEF) & ",EPCRDEF = " & SqlNum(structM.Dr!EPCRDEF) & ","
                    xStr += "PTDBDEF = " & SqlNum(structM.Dr!PTDBDEF) & ",PTCRDEF = " & SqlNum(structM.Dr!PTCRDEF) & ","
                    xStr += "FDBDEF = " & SqlNum(structM.Dr!FDBDEF) & ",FCRDEF = " & SqlNum(structM.Dr!FCRDEF)
                    DBQuery(structC.Con, xStr, True, True, "")
                    ' The second batch of columns is optional: if it fails, the first batch stays
                    ' written and the error is not reported.
                    Try
                        xStr = "UPDATE SCHDEF SET "
                        xStr += "ECDBDEF = " & SqlNum(structM.Dr!ECDBDEF) & ",ECCRDEF = " & SqlNum(structM.Dr!ECCRDEF) & ","
                        xStr += "CPDBDEF = " & SqlNum(structM.Dr!CPDBDEF) & ",CPCRDEF = " & SqlNum(structM.Dr!CPCRDEF) & ","
                        xStr += "TEDBDEF = " & SqlNum(structM.Dr!TEDBDEF) & ",TECRDEF = " & SqlNum(structM.Dr!TECRDEF) & ","
                        xStr += "JEDBDEF = " & SqlNum(structM.Dr!JEDBDEF) & ",JECRDEF = " & SqlNum(structM.Dr!JECRDEF) & ","
                        xStr += "SLDBDEF = " & SqlNum(structM.Dr!SLDBDEF) & ",SLCRDEF = " & SqlNum(structM.Dr!SLCRDEF) & ","
                        xStr += "ULDBDEF = " & SqlNum(structM.Dr!ULDBDEF) & ",ULCRDEF = " & SqlNum(structM.Dr!ULCRDEF) & ","
                        xStr += "TRDBDEF = " & SqlNum(structM.Dr!TRDBDEF) & ",TRCRDEF = " & SqlNum(structM.Dr!TRCRDEF)
                        DBQuery(structC.Con, xStr, True, True, "")
                    Catch
                    End Try
                End If
                ' Disposal happens only on the path that opened the reader; the Catch below closes
                ' the reader alone.
                DisposeCmd(structM.Cmd, structM.Dr, Nothing)
            End If
        Catch ex As Exception
            ' Any failure is shown to the user rather than passed on, so callers cannot tell
            ' whether the copy happened.
            If structM.Dr IsNot Nothing AndAlso Not structM.Dr.IsClosed Then structM.Dr.Close()
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub
End Module
End Namespace
