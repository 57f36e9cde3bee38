' Imports the document-issue section of a GSTR1 JSON file into the DOCISSUE table for one return
' month. SaveGSTR1_DOC reads and parses the file, optionally clears that month's rows, then walks
' each doc_det entry and each record in its docs list. A document number from 1 to 12 selects one
' group of DOCISSUE columns. Each record's serial range, total, cancellations and net issue go
' into a shared FLAG=0 row when that group's slot there is free, and into a new row flagged with
' the document number otherwise. The function returns how many records reached the write step.
Partial Module GSTR1Imp

    ''' <summary>
    ''' Returns 0 when the file is missing and otherwise nCtr. nCtr is raised before the insert and
    ''' update, so it also counts records whose write failed midway. xDelFlag is ByRef but only
    ''' read; leaving it True makes a repeated import of the same month replace its rows rather than
    ''' add to them.
    ''' </summary>
    Public Function SaveGSTR1_DOC(ByVal RptLogFile As String, ByVal CMonth As Integer, Optional ByRef xDelFlag As Boolean = True) As Integer

        Dim q As String = ""
        Dim subTabId As Integer = 0
        Dim mArr As ArrayList = Nothing
        Dim mRecord As ArrayList = Nothing
        Dim dtJSON As Collections.Hashtable = Nothing
        Dim mValue As String = ""

        Dim nCtr As Integer = 0, xID As Integer = 0

        Dim subdt As Collections.Hashtable = Nothing
        Dim maindt As Collections.Hashtable = Nothing
        Dim docstring As String = ""
        Dim wherestr As String = ""

        Dim xTotal As Integer = 0
        Dim xFlag As Boolean = False
        Dim doctype As String = ""
        Dim xSrNo As String = ""

        Try
            ' A missing file ends the import before any database work, so the month's existing
            ' rows stay intact.
            If Not My.Computer.FileSystem.FileExists(RptLogFile) Then
                MsgBox("GSTR1 DOC file not found !", MsgBoxStyle.Information)
                Return 0
            End If
            Dim text As String = My.Computer.FileSystem.ReadAllText(RptLogFile)

            Try
                ' A parse failure is swallowed here, leaving dtJSON Nothing. The indexing at the
                ' start of the next Try then throws, the critical message is shown and 0 is
                ' returned.
                dtJSON = MyJson.parseValue(text, 0)
            Catch ex As Exception
            End Try
        Catch ex As Exception
            ' Execution continues after this message, so a read failure also reaches the next Try
            ' with dtJSON unset.
            MsgBox(Err.Description, MsgBoxStyle.Information)
        End Try

        Try
            ' Narrows to data.doc_issue. When data exists but has no doc_issue key, the Hashtable
            ' lookup yields Nothing and the check below exits without deleting anything.
            dtJSON = dtJSON("data")("doc_issue")
            If IsNothing(dtJSON) Then Exit Try
            mArr = dtJSON.Item("doc_det")

            ' The delete runs after doc_det is fetched but before any record is checked, so a file
            ' whose doc_issue holds no usable entries still clears the month.
            If xDelFlag Then
                MDBTool.DBQuery(StructM.Con, "DELETE FROM DOCISSUE WHERE RetMonth=" & CMonth, False)
            End If

            For mCtr As Integer = 0 To mArr.Count - 1
                ' Each doc_det entry has its own Try. An exception, such as a missing doc_num key
                ' making ToString fail, silently drops that entry's remaining records and moves on
                ' to the next entry.
                Try
                    subdt = mArr(mCtr)
                    mRecord = subdt("docs")
                    ' Every lookup below is restricted to the month's FLAG=0 rows, which are the
                    ' shared rows holding one range per document group. Rows inserted with a
                    ' nonzero FLAG are never matched again, so each later overflowing record of a
                    ' group gets its own row.
                    doctype = "SELECT TabId FROM DOCISSUE"
                    wherestr = " WHERE RetMonth=" & CMonth & " AND FLAG=0"
                    For sbCtr As Integer = 0 To mRecord.Count - 1
                        ' The document number is re-read for every record of the entry. It picks
                        ' subTabId, the column prefix and the two probe queries.
                        Select Case Val(subdt.Item("doc_num").ToString)
                            Case 1
                                docstring = "Invoice for outward supply".ToUpper
                                subTabId = 1
                                ' xTotal is the TabId of a FLAG=0 row whose total for this group
                                ' is null or zero, meaning the slot is free. The code treats 0 as
                                ' no such row.
                                xTotal = MDBTool.GetValue(StructM.Con, doctype & wherestr & " AND (isnull(OutTotal) or OutTotal=0)", True)
                                ' This filter is used below to find a FLAG=0 row whose range for
                                ' this group is already filled.
                                xSrNo = " AND OutSrNoFrom<>''"
                            Case 2
                                docstring = "Invoice for inward supply from unregistered person".ToUpper
                                subTabId = 2
                                xTotal = MDBTool.GetValue(StructM.Con, doctype & wherestr & " AND (isnull(InurTotal) or InurTotal=0)", True)
                                xSrNo = " AND InurSrNoFrom<>''"
                            Case 3
                                docstring = "Revised Invoice".ToUpper
                                subTabId = 3
                                xTotal = MDBTool.GetValue(StructM.Con, doctype & wherestr & " AND (isnull(RevTotal) or RevTotal=0)", True)
                                xSrNo = " AND RevSrNoFrom<>''"
                            Case 4
                                docstring = "Debit Note".ToUpper
                                subTabId = 4
                                xTotal = MDBTool.GetValue(StructM.Con, doctype & wherestr & " AND (isnull(DebitTotal) or DebitTotal=0)", True)
                                xSrNo = " AND DebitSrNoFrom<>''"
                            Case 5
                                docstring = "Credit Note".ToUpper
                                subTabId = 5
                                xTotal = MDBTool.GetValue(StructM.Con, doctype & wherestr & " AND (isnull(CreditTotal) or CreditTotal=0)", True)
                                xSrNo = " AND CreditSrNoFrom<>''"
                            Case 6
                                docstring = "Receipt Voucher".ToUpper
                                subTabId = 6
                                xTotal = MDBTool.GetValue(StructM.Con, doctype & wherestr & " AND (isnull(ReceiptTotal) or ReceiptTotal=0)", True)
                                xSrNo = " AND ReceiptSrNoFrom<>''"
                            Case 7
                                docstring = "Payment Voucher".ToUpper
                                subTabId = 7
                                xTotal = MDBTool.GetValue(StructM.Con, doctype & wherestr & " AND (isnull(PaymentTotal) or PaymentTotal=0)", True)
                                xSrNo = " AND PaymentSrNoFrom<>''"

                            Case 8
                                docstring = "Refund Voucher".ToUpper
                                subTabId = 8
                                xTotal = MDBTool.GetValue(StructM.Con, doctype & wherestr & " AND (isnull(RefundTotal) or RefundTotal=0)", True)
                                xSrNo = " AND RefundSrNoFrom<>''"
                            Case 9
                                docstring = "Delivery Challan for job work".ToUpper
                                subTabId = 9
                                xTotal = MDBTool.GetValue(StructM.Con, doctype & wherestr & " AND (isnull(CworkTotal) or CworkTotal=0)", True)
                                xSrNo = " AND CworkSrNoFrom<>''"

                            Case 10
                                docstring = "Delivery Challan for supply on approval".ToUpper
                                subTabId = 10
                                xTotal = MDBTool.GetValue(StructM.Con, doctype & wherestr & " AND (isnull(CapprTotal) or CapprTotal=0)", True)
                                xSrNo = " AND CapprSrNoFrom<>''"
                            Case 11
                                docstring = "Delivery Challan in case of liquid gas".ToUpper
                                subTabId = 11
                                xTotal = MDBTool.GetValue(StructM.Con, doctype & wherestr & " AND (isnull(CLiquTotal) or CLiquTotal=0)", True)
                                xSrNo = " AND CLiquSrNoFrom<>''"
                            Case 12
                                docstring = "Delivery Challan in case other than by way of supply (excluding at S no. 9 to 11)".ToUpper
                                subTabId = 12
                                xTotal = MDBTool.GetValue(StructM.Con, doctype & wherestr & " AND (isnull(CotherTotal) or CotherTotal=0)", True)
                                xSrNo = " AND CotherSrNoFrom<>''"
                            ' Continue For continues the inner loop here, so an unknown document
                            ' number skips every record of the entry and none of them are counted.
                            Case Else
                                Continue For
                        End Select

                        maindt = mRecord(sbCtr)
                        nCtr += 1

                        ' xID is the TabId of a FLAG=0 row that already holds a range for this
                        ' group, or 0 when none does.
                        xID = MDBTool.GetValue(StructM.Con, doctype & wherestr & xSrNo, True)
                        ' Neither probe matched, which happens when the month has no FLAG=0 row
                        ' yet, so one is created with this record as its first group. Example
                        ' after the delete: the first doc_num 1 record gets a new FLAG=0 row. A
                        ' following doc_num 4 record finds DebitTotal empty there, so xTotal is
                        ' set and xID is 0, and it falls to the last branch, reusing that row.
                        If xID = 0 And xTotal = 0 Then
                            xID = MDBTool.GetNextId(StructM.Con, "DOCISSUE", "TabId")
                            q = "Insert Into DOCISSUE (TabId,RetMonth,FLAG) VALUES(" & xID & "," & CMonth & ",0)"
                            MDBTool.DBQuery(StructM.Con, q, True)

                        ElseIf xID <> 0 Or xTotal = 0 Then
                            ' Reached only with xID nonzero, since xTotal=0 together with xID=0
                            ' was taken above. The group's slot in the shared row is occupied, so
                            ' the record goes into a new row whose FLAG equals subTabId. Example:
                            ' a second doc_num 1 record finds OutSrNoFrom filled in the shared row
                            ' and gets a new row with FLAG 1.
                            xID = MDBTool.GetNextId(StructM.Con, "DOCISSUE", "TabId")
                            q = "Insert Into DOCISSUE (TabId,RetMonth,FLAG) VALUES(" & xID & "," & CMonth & "," & subTabId & ")"
                            MDBTool.DBQuery(StructM.Con, q, True)
                        ElseIf xTotal <> 0 Then
                            ' The shared row has this group's slot free and no range in it yet, so
                            ' the update targets that row instead of inserting.
                            xID = xTotal
                        End If
                        ' Writes the record into its own group's columns only. Other groups'
                        ' columns in the same row are left as they are, which is what lets one
                        ' FLAG=0 row collect up to twelve groups.
                        Select Case subTabId
                            Case 1
                                q = "UPDATE DOCISSUE SET "
                                ' Serial numbers are embedded as SQL literals with single quotes
                                ' doubled, so a quote inside a number does not end the string.
                                q += "OutSrNoFrom='" & Replace(CStr(maindt("from")), "'", "''") & "',OutSrNoTo='" & Replace(CStr(maindt("to")), "'", "''") & "',"
                                ' Val turns totnum, cancel and net_issue into numbers, giving 0
                                ' for missing or non-numeric values. A stored total of 0 leaves
                                ' the slot looking free to the xTotal probe, so a later record of
                                ' the same group with an empty from value overwrites it.
                                q += "OutTotal=" & Val(maindt("totnum")) & ",OutCancel=" & Val(maindt("cancel")) & ","
                                q += "OutNetIssue=" & Val(maindt("net_issue"))
                                q += " WHERE TabId=" & xID
                                MDBTool.DBQuery(StructM.Con, q, True)
                            Case 2
                                q = "UPDATE DOCISSUE SET "
                                q += "InurSrNoFrom='" & Replace(CStr(maindt("from")), "'", "''") & "',InurSrNoTo='" & Replace(CStr(maindt("to")), "'", "''") & "',"
                                q += "InurTotal=" & Val(maindt("totnum")) & ",InurCancel=" & Val(maindt("cancel")) & ","
                                q += "InurNetIssue=" & Val(maindt("net_issue"))
                                q += " WHERE TabId=" & xID
                                MDBTool.DBQuery(StructM.Con, q, True)
                            Case 3
                                q = "UPDATE DOCISSUE SET "
                                q += "RevSrNoFrom='" & Replace(CStr(maindt("from")), "'", "''") & "',RevSrNoTo='" & Replace(CStr(maindt("to")), "'", "''") & "',"
                                q += "RevTotal=" & Val(maindt("totnum")) & ",RevCancel=" & Val(maindt("cancel")) & ","
                                q += "RevNetIssue=" & Val(maindt("net_issue"))
                                q += " WHERE TabId=" & xID
                                MDBTool.DBQuery(StructM.Con, q, True)
                            Case 4
                                q = "UPDATE DOCISSUE SET "
                                q += "DebitSrNoFrom='" & Replace(CStr(maindt("from")), "'", "''") & "',DebitSrNoTo='" & Replace(CStr(maindt("to")), "'", "''") & "',"
                                q += "DebitTotal=" & Val(maindt("totnum")) & ",DebitCancel=" & Val(maindt("cancel")) & ","
                                q += "DebitNetIssue=" & Val(maindt("net_issue"))
                                q += " WHERE TabId=" & xID
                                MDBTool.DBQuery(StructM.Con, q, True)
                            Case 5
                                q = "UPDATE DOCISSUE SET "
                                q += "CreditSrNoFrom='" & Replace(CStr(maindt("from")), "'", "''") & "',CreditSrNoTo='" & Replace(CStr(maindt("to")), "'", "''") & "',"
                                q += "CreditTotal=" & Val(maindt("totnum")) & ",CreditCancel=" & Val(maindt("cancel")) & ","
                                q += "CreditNetIssue=" & Val(maindt("net_issue"))
                                q += " WHERE TabId=" & xID
                                MDBTool.DBQuery(StructM.Con, q, True)
                            Case 6
                                q = "UPDATE DOCISSUE SET "
                                q += "ReceiptSrNoFrom='" & Replace(CStr(maindt("from")), "'", "''") & "',ReceiptSrNoTo='" & Replace(CStr(maindt("to")), "'", "''") & "',"
                                q += "ReceiptTotal=" & Val(maindt("totnum")) & ",ReceiptCancel=" & Val(maindt("cancel")) & ","
                                q += "ReceiptNetIssue=" & Val(maindt("net_issue"))
                                q += " WHERE TabId=" & xID
                                MDBTool.DBQuery(StructM.Con, q, True)
                            Case 7
                                q = "UPDATE DOCISSUE SET "
                                q += "PaymentSrNoFrom='" & Replace(CStr(maindt("from")), "'", "''") & "',PaymentSrNoTo='" & Replace(CStr(maindt("to")), "'", "''") & "',"
                                q += "PaymentTotal=" & Val(maindt("totnum")) & ",PaymentCancel=" & Val(maindt("cancel")) & ","
                                q += "PaymentNetIssue=" & Val(maindt("net_issue"))
                                q += " WHERE TabId=" & xID
                                MDBTool.DBQuery(StructM.Con, q, True)
                            Case 8
                                q = "UPDATE DOCISSUE SET "
                                q += "RefundSrNoFrom='" & Replace(CStr(maindt("from")), "'", "''") & "',RefundSrNoTo='" & Replace(CStr(maindt("to")), "'", "''") & "',"
                                q += "RefundTotal=" & Val(maindt("totnum")) & ",RefundCancel=" & Val(maindt("cancel")) & ","
                                q += "RefundNetIssue=" & Val(maindt("net_issue"))
                                q += " WHERE TabId=" & xID
                                MDBTool.DBQuery(StructM.Con, q, True)
                            Case 9
                                q = "UPDATE DOCISSUE SET "
                                q += "CworkSrNoFrom='" & Replace(CStr(maindt("from")), "'", "''") & "',CworkSrNoTo='" & Replace(CStr(maindt("to")), "'", "''") & "',"
                                q += "CworkTotal=" & Val(maindt("totnum")) & ",CworkCancel=" & Val(maindt("cancel")) & ","
                                q += "CworkNetIssue=" & Val(maindt("net_issue"))
                                q += " WHERE TabId=" & xID
                                MDBTool.DBQuery(StructM.Con, q, True)
                            Case 10
                                q = "UPDATE DOCISSUE SET "
                                q += "CapprSrNoFrom='" & Replace(CStr(maindt("from")), "'", "''") & "',CapprSrNoTo='" & Replace(CStr(maindt("to")), "'", "''") & "',"
                                q += "CapprTotal=" & Val(maindt("totnum")) & ",CapprCancel=" & Val(maindt("cancel")) & ","
                                q += "CapprNetIssue=" & Val(maindt("net_issue"))
                                q += " WHERE TabId=" & xID
                                MDBTool.DBQuery(StructM.Con, q, True)
                            Case 11
                                q = "UPDATE DOCISSUE SET "
                                q += "CLiquSrNoFrom='" & Replace(CStr(maindt("from")), "'", "''") & "',CLiquSrNoTo='" & Replace(CStr(maindt("to")), "'", "''") & "',"
                                q += "CLiquTotal=" & Val(maindt("totnum")) & ",CLiquCancel=" & Val(maindt("cancel")) & ","
                                q += "CLiquNetIssue=" & Val(maindt("net_issue"))
                                q += " WHERE TabId=" & xID
                                MDBTool.DBQuery(StructM.Con, q, True)
                            Case 12
                                q = "UPDATE DOCISSUE SET "
                                q += "CotherSrNoFrom='" & Replace(CStr(maindt("from")), "'", "''") & "',CotherSrNoTo='" & Replace(CStr(maindt("to")), "'", "''") & "',"
                                q += "CotherTotal=" & Val(maindt("totnum")) & ",CotherCancel=" & Val(maindt("cancel")) & ","
                                q += "CotherNetIssue=" & Val(maindt("net_issue"))
                                q += " WHERE TabId=" & xID
                                MDBTool.DBQuery(StructM.Con, q, True)
                        End Select

                    Next
                Catch
                End Try
            Next
        Catch
            ' Reached, for example, when dtJSON is Nothing or doc_issue has no doc_det list. nCtr
            ' keeps whatever count was reached before the failure.
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
        Return nCtr
    End Function


End Module
