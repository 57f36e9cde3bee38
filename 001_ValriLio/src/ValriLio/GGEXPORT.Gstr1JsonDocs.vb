' Writes the "doc_issue" block of a JSON export. GSTR1Json_Doc first scans the sales, purchase and
' job-work tables. For each document category it keeps the lowest and highest number, the row
' count and the cancelled count in the shared DocArr list. It then writes nested JSON for each
' non-empty category to the caller's StreamWriter. The caller passes the nesting depth and a
' leading comma by reference or value, gets the depth back at its starting value after a complete
' write, and gets "," back once the block exists, so sections can be chained.
Imports System.Data.OleDb
Imports System.IO
Imports System.IO.Ports
Imports Microsoft.Office.Interop
Imports Newtonsoft.Json
Imports MessagingToolkit.Barcode

Namespace ValriLio
Partial Public Class GGEXPORT
    Inherits Form

    'GST
    Dim DocArr As ArrayList
    ''' <summary>
    ''' Returns CommaStr unchanged when no category has rows, or "," after the block is written.
    ''' LevelId is raised and lowered in matching pairs, so it ends where it started unless an
    ''' exception stops the writing part way.
    ''' </summary>
    Private Function GSTR1Json_Doc(ByVal CommaStr As String, ByRef JsonVal As StreamWriter, ByVal ReadJSonFlag As Boolean, ByRef LevelId As Integer, ByVal DecStr As String) As String
        Dim LevelStr As String = ""
        Try

            Dim CMD As OleDbCommand = Nothing
            Dim RD As OleDbDataReader = Nothing
            ' DocArr is rebuilt on every call, so entries from an earlier export never carry over.
            DocArr = New ArrayList
            ' Slots 0 to 4 follow the list below, and slot 5 holds the numeric doc_num written for
            ' the category.
            Dim tmparr(5) As Object
            '1- Nature of Document
            '2- Sr. No From
            '3- Sr. No To
            '4- Total Number
            '5- Cancelled
            Try
                tmparr(0) = "Invoices for outward supply"
                tmparr(5) = 1
                ' Row order does not change the result here, because the lowest and highest
                ' numbers come from Math.Min and Math.Max rather than from the first and last
                ' rows.
                CMD = New OleDbCommand("SELECT * FROM GSALE WHERE ENTFLAG = 1 ORDER BY BILL", Tool.structY.Con)
                RD = CMD.ExecuteReader()
                While RD.Read()
                    Try
                        ' Only rows for which CheckEntry accepts the date are counted. A failure
                        ' on one row is swallowed and the scan goes on with the next row.
                        If CheckEntry(RD.Item("date")) Then
                            Try
                                ' The first matching row seeds the lowest and highest numbers,
                                ' because Math.Min or Math.Max against an empty slot would treat
                                ' Nothing as 0.
                                If IsNothing(tmparr(1)) = True Then tmparr(1) = Val(RD.Item("BILL")) : tmparr(2) = tmparr(1)
                                ' Val takes the leading numeric part of BILL, so a bill such as
                                ' "12/A" counts as 12. For bills 101 to 105 with one CNCLFLG of
                                ' "Y", the entry becomes from 101, to 105, total 5, cancelled 1.
                                tmparr(1) = Math.Min(Val(RD.Item("BILL")), tmparr(1))
                                tmparr(2) = Math.Max(Val(RD.Item("BILL")), tmparr(2))
                                ' The empty slot acts as 0 on its first increment, so the count
                                ' starts at 1.
                                tmparr(3) += 1
                                tmparr(4) += IIf(RD.Item("CNCLFLG").ToString = "Y", 1, 0)
                            Catch
                            End Try
                        End If
                    Catch

                    End Try
                End While
                RD.Close()
                CMD.Dispose()
                ' A category with no counted rows still has Nothing in slot 3, which fails this
                ' test, so it is left out of DocArr and out of the JSON.
                If tmparr(3) > 0 Then
                    DocArr.Add(tmparr)
                End If

            Catch
                ' Closes the reader and disposes the command after a failed query, so the next
                ' category can open its own reader.
                If RD IsNot Nothing AndAlso Not RD.IsClosed Then RD.Close() : CMD.Dispose()
            End Try
            Try
                ' A fresh array is needed because DocArr holds a reference to the previous one,
                ' and reusing it would overwrite the entry already added.
                tmparr = New Object(5) {}
                tmparr(0) = "Invoices for inward supply from unregistered person"
                tmparr(5) = 2
                CMD = New OleDbCommand("SELECT * FROM GPURCH WHERE ENTFLAG = 1 ORDER BY DATE,BILL", Tool.structY.Con)
                RD = CMD.ExecuteReader()
                While RD.Read()
                    Try
                        If CheckEntry(RD.Item("date")) Then
                            Try
                                ' Each purchase row needs one extra lookup, on a different
                                ' connection, to read the party's GREGID.
                                Dim partyTypeID As String = Tool.GetValue(Tool.structC.Con, "SELECT GREGID FROM PARTY WHERE SRNO = " & RD.Item("PARTY"), True).ToString.Trim
                                ' Only purchases from parties whose GREGID is 3, 2 or 0 count
                                ' toward this category. Rows from other parties are skipped
                                ' entirely, including from the cancelled count.
                                If partyTypeID = "3" Or partyTypeID = "2" Or partyTypeID = "0" Then
                                    If IsNothing(tmparr(1)) = True Then tmparr(1) = Val(RD.Item("BILL")) : tmparr(2) = tmparr(1)
                                    tmparr(1) = Math.Min(Val(RD.Item("BILL")), tmparr(1))
                                    tmparr(2) = Math.Max(Val(RD.Item("BILL")), tmparr(2))
                                    tmparr(3) += 1
                                    tmparr(4) += IIf(RD.Item("CNCLFLG").ToString = "Y", 1, 0)
                                End If
                            Catch
                            End Try
                        End If
                    Catch

                    End Try
                End While
                RD.Close()
                CMD.Dispose()
                If tmparr(3) > 0 Then
                    DocArr.Add(tmparr)
                End If
            Catch
                If RD IsNot Nothing AndAlso Not RD.IsClosed Then RD.Close() : CMD.Dispose()
            End Try
            Try
                tmparr = New Object(5) {}
                tmparr(0) = "Debit Note"
                ' The doc_num values jump from 2 to 4, and from 5 to 9 below, because the
                ' categories numbered in between are not produced here.
                tmparr(5) = 4
                CMD = New OleDbCommand("SELECT * FROM GSALE WHERE ENTFLAG = 2 ORDER BY DATE,BILL", Tool.structY.Con)
                RD = CMD.ExecuteReader()
                While RD.Read()
                    Try
                        If CheckEntry(RD.Item("date")) Then
                            Try
                                If IsNothing(tmparr(1)) = True Then tmparr(1) = Val(RD.Item("BILL")) : tmparr(2) = tmparr(1)
                                tmparr(1) = Math.Min(Val(RD.Item("BILL")), tmparr(1))
                                tmparr(2) = Math.Max(Val(RD.Item("BILL")), tmparr(2))
                                tmparr(3) += 1
                                tmparr(4) += IIf(RD.Item("CNCLFLG").ToString = "Y", 1, 0)
                            Catch
                            End Try
                        End If
                    Catch

                    End Try
                End While
                RD.Close()
                CMD.Dispose()
                If tmparr(3) > 0 Then
                    DocArr.Add(tmparr)
                End If
            Catch
                If RD IsNot Nothing AndAlso Not RD.IsClosed Then RD.Close() : CMD.Dispose()
            End Try
            Try
                tmparr = New Object(5) {}
                tmparr(0) = "Credit Note"
                tmparr(5) = 5
                CMD = New OleDbCommand("SELECT * FROM GPURCH WHERE ENTFLAG = 2 ORDER BY DATE,BILL", Tool.structY.Con)
                RD = CMD.ExecuteReader()
                While RD.Read()
                    Try
                        If CheckEntry(RD.Item("date")) Then
                            Try
                                If IsNothing(tmparr(1)) = True Then tmparr(1) = Val(RD.Item("BILL")) : tmparr(2) = tmparr(1)
                                tmparr(1) = Math.Min(Val(RD.Item("BILL")), tmparr(1))
                                tmparr(2) = Math.Max(Val(RD.Item("BILL")), tmparr(2))
                                tmparr(3) += 1
                                tmparr(4) += IIf(RD.Item("CNCLFLG").ToString = "Y", 1, 0)
                            Catch
                            End Try
                        End If
                    Catch

                    End Try
                End While
                RD.Close()
                CMD.Dispose()
                If tmparr(3) > 0 Then
                    DocArr.Add(tmparr)
                End If
            Catch
                If RD IsNot Nothing AndAlso Not RD.IsClosed Then RD.Close() : CMD.Dispose()
            End Try
            '6- Revised Invoice 
            '7- Receipt voucher
            '8- Payment Voucher
            '9- Refund Voucher
            Try
                tmparr = New Object(5) {}
                tmparr(0) = "Delivery Challan for job work"
                ' Job-work rows have no cancel increment, so the cancelled slot is set to 0 up
                ' front. This gives "cancel" and "net_issue" a number instead of an empty value.
                tmparr(4) = 0
                tmparr(5) = 9
                CMD = New OleDbCommand("SELECT * FROM GJOBWORK WHERE ENTFLAG = 0", Tool.structY.Con)
                RD = CMD.ExecuteReader()
                While RD.Read()
                    Try
                        If CheckEntry(RD.Item("DATE")) Then
                            Try
                                ' Job-work documents are ranged by DOCNO rather than BILL.
                                If IsNothing(tmparr(1)) = True Then tmparr(1) = Val(RD.Item("DOCNO")) : tmparr(2) = tmparr(1)
                                tmparr(1) = Math.Min(Val(RD.Item("DOCNO")), tmparr(1))
                                tmparr(2) = Math.Max(Val(RD.Item("DOCNO")), tmparr(2))
                                tmparr(3) += 1
                            Catch
                            End Try
                        End If
                    Catch

                    End Try
                End While
                RD.Close()
                CMD.Dispose()
                If tmparr(3) > 0 Then
                    DocArr.Add(tmparr)
                End If
            Catch
                If RD IsNot Nothing AndAlso Not RD.IsClosed Then RD.Close() : CMD.Dispose()
            End Try
            '10- Delivery Challan for Supply on approval basis
            '11- Delivery Challan in case of Liquid Gas
            '12- Delivery Challan in cases other than by way of supply (excluding at Sl No. 9 to 11)

            If DocArr.Count > 0 Then
                ' Indentation is two spaces per level. When ReadJSonFlag is false, Trim reduces it
                ' to nothing and no line breaks are written, giving compact JSON.
                LevelStr = Space(LevelId * 2)
                LevelStr = IIf(ReadJSonFlag, LevelStr, LevelStr.Trim)
                ' CommaStr puts the separator before "doc_issue" when an earlier section has
                ' already been written to the same object.
                JsonVal.Write(LevelStr & CommaStr & Chr(34) & "doc_issue" & Chr(34) & ":{" & IIf(ReadJSonFlag, vbCrLf, ""))
                LevelId += 1
                LevelStr = Space(LevelId * 2)
                LevelStr = IIf(ReadJSonFlag, LevelStr, LevelStr.Trim)
                JsonVal.Write(LevelStr & Chr(34) & "doc_det" & Chr(34) & ":[" & IIf(ReadJSonFlag, vbCrLf, ""))
                LevelId += 1
                LevelStr = Space(LevelId * 2)
                LevelStr = IIf(ReadJSonFlag, LevelStr, LevelStr.Trim)
                Dim PType As String = ""
                Dim J As Integer = 0
                ' Because the five category names all differ, every DocArr entry opens its own
                ' group. J is reset to 0 for each group, so "num" is always 1 and each "docs"
                ' array holds one object.
                For i As Integer = 0 To DocArr.Count - 1
                    If PType <> DocArr(i)(0) Then
                        ' Before opening a new group, this closes the previous group's "docs"
                        ' array and object, stepping LevelId back down twice.
                        If PType <> "" Then
                            LevelId -= 1
                            LevelStr = Space(LevelId * 2)
                            LevelStr = IIf(ReadJSonFlag, LevelStr, LevelStr.Trim)
                            JsonVal.Write(LevelStr & "]" & IIf(ReadJSonFlag, vbCrLf, ""))
                            LevelId -= 1
                            LevelStr = Space(LevelId * 2)
                            LevelStr = IIf(ReadJSonFlag, LevelStr, LevelStr.Trim)
                            JsonVal.Write(LevelStr & "}" & IIf(ReadJSonFlag, vbCrLf, ""))
                        End If
                        LevelId += 1
                        LevelStr = Space(LevelId * 2)
                        LevelStr = IIf(ReadJSonFlag, LevelStr, LevelStr.Trim)
                        ' J is still 1 from the previous group at this point, so every group after
                        ' the first is preceded by a comma.
                        JsonVal.Write(LevelStr & IIf(J = 0, "", ",") & "{" & IIf(ReadJSonFlag, vbCrLf, ""))
                        JsonVal.Write(LevelStr & Chr(34) & "doc_num" & Chr(34) & ":" & DocArr(i)(5) & "," & IIf(ReadJSonFlag, vbCrLf, ""))
                        JsonVal.Write(LevelStr & Chr(34) & "doc_typ" & Chr(34) & ":" & Chr(34) & DocArr(i)(0) & Chr(34) & "," & IIf(ReadJSonFlag, vbCrLf, ""))
                        JsonVal.Write(LevelStr & Chr(34) & "docs" & Chr(34) & ":[" & IIf(ReadJSonFlag, vbCrLf, ""))
                        LevelId += 1
                        LevelStr = Space(LevelId * 2)
                        LevelStr = IIf(ReadJSonFlag, LevelStr, LevelStr.Trim)
                        PType = DocArr(i)(0)
                        J = 0
                    End If
                    JsonVal.Write(LevelStr & IIf(J = 0, "", ",") & "{" & IIf(ReadJSonFlag, vbCrLf, ""))
                    LevelId += 1
                    LevelStr = Space(LevelId * 2)
                    LevelStr = IIf(ReadJSonFlag, LevelStr, LevelStr.Trim)
                    JsonVal.Write(LevelStr & Chr(34) & "num" & Chr(34) & ":" & J + 1 & "," & IIf(ReadJSonFlag, vbCrLf, ""))

                    ' The "from" and "to" values are written as quoted strings, while the counts
                    ' below are written as bare numbers.
                    JsonVal.Write(LevelStr & Chr(34) & "from" & Chr(34) & ":" & Chr(34) & DocArr(i)(1) & Chr(34) & "," & IIf(ReadJSonFlag, vbCrLf, ""))
                    JsonVal.Write(LevelStr & Chr(34) & "to" & Chr(34) & ":" & Chr(34) & DocArr(i)(2) & Chr(34) & "," & IIf(ReadJSonFlag, vbCrLf, ""))

                    JsonVal.Write(LevelStr & Chr(34) & "totnum" & Chr(34) & ":" & DocArr(i)(3) & "," & IIf(ReadJSonFlag, vbCrLf, ""))
                    JsonVal.Write(LevelStr & Chr(34) & "cancel" & Chr(34) & ":" & DocArr(i)(4) & "," & IIf(ReadJSonFlag, vbCrLf, ""))
                    ' net_issue is the total minus the cancelled count. For example, 5 rows with 1
                    ' cancelled gives 4.
                    JsonVal.Write(LevelStr & Chr(34) & "net_issue" & Chr(34) & ":" & (DocArr(i)(3) - DocArr(i)(4)) & IIf(ReadJSonFlag, vbCrLf, ""))
                    LevelId -= 1
                    LevelStr = Space(LevelId * 2)
                    LevelStr = IIf(ReadJSonFlag, LevelStr, LevelStr.Trim)
                    JsonVal.Write(LevelStr & "}" & IIf(ReadJSonFlag, vbCrLf, ""))
                    J += 1
                Next
                ' Closes the last open group. J is above 0 whenever the loop ran at least once.
                If J > 0 Then
                    LevelId -= 1
                    LevelStr = Space(LevelId * 2)
                    LevelStr = IIf(ReadJSonFlag, LevelStr, LevelStr.Trim)
                    JsonVal.Write(LevelStr & "]" & IIf(ReadJSonFlag, vbCrLf, ""))
                    LevelId -= 1
                    LevelStr = Space(LevelId * 2)
                    LevelStr = IIf(ReadJSonFlag, LevelStr, LevelStr.Trim)
                    JsonVal.Write(LevelStr & "}" & IIf(ReadJSonFlag, vbCrLf, ""))
                End If
                ' These two steps close "doc_det" and "doc_issue", returning LevelId to the value
                ' it had on entry.
                LevelId -= 1
                LevelStr = Space(LevelId * 2)
                LevelStr = IIf(ReadJSonFlag, LevelStr, LevelStr.Trim)
                JsonVal.Write(LevelStr & "]" & IIf(ReadJSonFlag, vbCrLf, ""))
                LevelId -= 1
                LevelStr = Space(LevelId * 2)
                LevelStr = IIf(ReadJSonFlag, LevelStr, LevelStr.Trim)
                JsonVal.Write(LevelStr & "}" & IIf(ReadJSonFlag, vbCrLf, ""))
                ' Marks that a block was written, so the caller's next section starts with a
                ' comma.
                CommaStr = ","
            End If
        Catch

            ' Any error during the scan set-up or the writing is shown in a message box. The
            ' function still returns CommaStr, which is "," only if the writing got past the line
            ' above.
            MsgBox("doc\" & Err.Description)

        End Try

        Return CommaStr
    End Function
End Class
End Namespace
