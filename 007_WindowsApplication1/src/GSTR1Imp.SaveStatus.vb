Imports System.IO
Imports myGTOOL
Imports Newtonsoft
Partial Module GSTR1Imp
    ''' <summary>
    ''' Returns the text after xGSTIN in PartyStr up to the next line break, skipping one separator
    ''' character; for "G1 Acme" &amp; vbCrLf with xGSTIN "G1", Mid starts at position 4 and takes 5
    ''' characters ("Acme" plus CR), which Trim reduces to "Acme". It returns an empty string when
    ''' the GSTIN is absent or an error occurs, and it removes single quotes.
    ''' </summary>
    Private Function GetGSTR1PartyName(PartyStr As String, xGSTIN As String) As String
        Dim retStr As String = ""
        Try

            Dim ix As Integer = PartyStr.IndexOf(xGSTIN)
            If ix > -1 Then
                If PartyStr.IndexOf(vbCrLf, ix) > -1 Then
                    retStr = Mid(PartyStr, ix + xGSTIN.Length + 2, PartyStr.IndexOf(vbCrLf, ix) - ix - xGSTIN.Length)
                Else
                    retStr = Mid(PartyStr, ix + xGSTIN.Length + 2)
                End If
            End If
        Catch
        End Try
        Return retStr.Trim.Replace("'", "")
    End Function
    ''' <summary>
    ''' Reads a JSON status file and records the GSTR-1 status for the current assessee and month in
    ''' GRETURN, in both the StructY and StructM databases. If the file is missing, it shows a
    ''' message and exits.
    ''' </summary>
    Public Sub SaveGST1Status(RptLogFile As String, CurMonth As Integer, Optional xDelFlag As Boolean = True, Optional ByRef xPrgLbl As Label = Nothing)
        Dim mTabId As Integer = 0
        Try
            Try
                Dim MyJ As System.Collections.Hashtable = Nothing
                Dim jsonStr As String = ""
                ' Read or parse errors are swallowed here and leave MyJ as Nothing, so MyJ("data")
                ' then fails and the outer handler reports it.
                Try
                    If My.Computer.FileSystem.FileExists(RptLogFile) Then
                        jsonStr = My.Computer.FileSystem.ReadAllText(RptLogFile)
                        MyJ = MyJson.GetFirstObject(jsonStr)
                    Else
                        MsgBox("data file not exit !")
                        Exit Sub
                    End If
                Catch
                End Try
                Dim AssTypeFlag As Integer = GSTOLModule.AssTypeFlag
                ' RetFlag comes from the StructM master and is copied into any GRETURN row created
                ' below.
                Dim RetFlag As String = MDBTool.GetValue(StructM.Con, "SELECT RETFLAG FROM ASSMASTER WHERE TABID=" & GSTOLModule.AssId, False)
                Try
                    Dim xData = MyJ("data")
                    mTabId = MDBTool.GetValue(StructY.Con, "SELECT TABID FROM GRETURN WHERE ASSID=" & GSTOLModule.AssId & " AND CMONTH=" & CurMonth, True)
                    ' A zero result means no row exists for this assessee and month, so one is
                    ' inserted before the status update.
                    If mTabId = 0 Then
                        mTabId = MDBTool.GetNextId(StructY.Con, "GRETURN", "TabId")
                        MDBTool.DBQuery(StructY.Con, "INSERT INTO GRETURN (TABID,ASSID,CMONTH,ASSTYPE,RETFLAG) VALUES(" & mTabId & "," & GSTOLModule.AssId & "," & CurMonth & "," & AssTypeFlag & ",'" & Replace(RetFlag, "'", "''") & "')", True)
                    End If
                    ' Each database gets its own lookup and its own next id, so mTabId and mTabId1
                    ' can differ.
                    Dim mTabId1 As Integer = MDBTool.GetValue(StructM.Con, "SELECT TABID FROM GRETURN WHERE ASSID=" & GSTOLModule.AssId & " AND CMONTH=" & CurMonth, True)
                    If mTabId1 = 0 Then
                        mTabId1 = MDBTool.GetNextId(StructM.Con, "GRETURN", "TabId")
                        MDBTool.DBQuery(StructM.Con, "INSERT INTO GRETURN (TABID,ASSID,CMONTH,ASSTYPE,RETFLAG) VALUES(" & mTabId1 & "," & GSTOLModule.AssId & "," & CurMonth & "," & AssTypeFlag & ",'" & Replace(RetFlag, "'", "''") & "')", False)
                    End If
                    ' Only the status "FIL" counts as filed; any other value sets Pending and
                    ' clears the ARN, leaving the D1 and D1STR columns unchanged.
                    If xData("status") = "FIL" Then
                        ' D1 stores the date converted by DateTool, and D1STR keeps the raw fil_dt
                        ' text.
                        MDBTool.DBQuery(StructY.Con, "UPDATE GRETURN SET GRETSTATUS1='Filed',ARN1='" & Replace(CStr(xData("arn")), "'", "''") & "',D1='" & DateTool.SetDateInSaveFormat(xData("fil_dt")) & "',D1STR='" & Replace(CStr(xData("fil_dt")), "'", "''") & "' WHERE TABID=" & mTabId, False)
                        MDBTool.DBQuery(StructM.Con, "UPDATE GRETURN SET GRETSTATUS1='Filed',ARN1='" & Replace(CStr(xData("arn")), "'", "''") & "',D1='" & DateTool.SetDateInSaveFormat(xData("fil_dt")) & "',D1STR='" & Replace(CStr(xData("fil_dt")), "'", "''") & "' WHERE TABID=" & mTabId1, False)
                    Else
                        MDBTool.DBQuery(StructY.Con, "UPDATE GRETURN SET GRETSTATUS1='Pending',ARN1='' WHERE TABID=" & mTabId, False)
                        MDBTool.DBQuery(StructM.Con, "UPDATE GRETURN SET GRETSTATUS1='Pending',ARN1='' WHERE TABID=" & mTabId1, False)
                    End If
                Catch
                    ' Errors are rethrown to the outer handler, which skips the label update.
                    Throw
                End Try
            Catch
                Throw
            End Try
            ' The Try absorbs the null reference when no label is passed. The label is set only when
            ' the status step succeeded.
            Try
                xPrgLbl.Text = "GSTR-1 : " & GetMonthName(CurMonth, "", False, 0) & " : Status Updated successfully ..."
                xPrgLbl.Update()
            Catch
            End Try
        Catch ex As Exception
            ' Any failure in the status step ends here with a critical message box.
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub
End Module
