' Builds HTML pieces for a GST statement: annexure tables filled from HTML templates, and a header
' block with company details and the reporting period. PrintAnnexure reads a template chosen by
' PrintAnxId and collects placeholder/value pairs, a repeating-row entry and column totals. It
' passes them with the template text to PrintReportArr, whose result it returns. IStateHeader
' appends nested tables to the module-level filestr, using CompArr company fields and the REPGST
' form's month and statement-type choices. Both catch every exception and show a message box
' instead of passing it on.
Imports ValriLio.Tool
Namespace ValriLio
Partial Module GSTStatement

    ''' <summary>
    ''' Returns an empty string when the list is empty or when anything fails, including a missing
    ''' template file or a non-numeric cell. The error is shown in a message, and that annexure is
    ''' left out.
    ''' </summary>
    Private Function PrintAnnexure(xAnnxId As Integer, xAnnxDesc As String, xAnnxArr As ArrayList, Optional PrintAnxId As Integer = 1) As Object
        Dim strPrint As String = ""
        Try
            If xAnnxArr.Count > 0 Then
                ' xAmt has slots 0 to 8; slot 0 is never used, and each layout below fills only
                ' the slots it needs.
                Dim xfld As New ArrayList, xAmt(8) As Double
                Dim antxtstr As String
                ' Ids other than 1 and 2 still read their own GANNEX file but take the third
                ' layout below.
                antxtstr = My.Computer.FileSystem.ReadAllText(BLANKREPORTPATH & "\GSTREPORT\GANNEX" & PrintAnxId & ".html")

                xfld.Add(New Object() {"?anxno?", xAnnxId})
                xfld.Add(New Object() {"?anxdesc?", xAnnxDesc})
                If PrintAnxId = 1 Then
                    ' The placeholders after the list sit at the same positions as the row columns
                    ' summed below: ?qty? is column 2 and ?tot? column 4. The other two layouts
                    ' follow the same pattern.
                    xfld.Add(New Object() {"REPROW", New Object() {xAnnxArr, "?date?", "?goods?", "?qty?", "?rate?", "?tot?"}})
                    For x As Integer = 0 To xAnnxArr.Count - 1
                        ' Every cell is added as a number, so two rows with quantities 3 and 5
                        ' give ?tqty? = 8.
                        xAmt(1) += xAnnxArr(x)(2)
                        xAmt(2) += xAnnxArr(x)(4)
                    Next
                    xfld.Add(New Object() {"?tqty?", xAmt(1)})
                    xfld.Add(New Object() {"?ttot?", xAmt(2)})
                ElseIf PrintAnxId = 2 Then
                    xfld.Add(New Object() {"REPROW", New Object() {xAnnxArr, "?si?", "?date?", "?dno?", "?goods?", "?qty?", "?rate?", "?tot?", "?disc?", "?tval?", "?grt?", "?sgr?", "?sga?", "?cgr?", "?cga?", "?igr?", "?iga?", "?ntot?"}})
                    For x As Integer = 0 To xAnnxArr.Count - 1
                        xAmt(1) += xAnnxArr(x)(4)
                        xAmt(2) += xAnnxArr(x)(6)
                        xAmt(3) += xAnnxArr(x)(7)
                        xAmt(4) += xAnnxArr(x)(8)
                        xAmt(5) += xAnnxArr(x)(11)
                        xAmt(6) += xAnnxArr(x)(13)
                        xAmt(7) += xAnnxArr(x)(15)
                        xAmt(8) += xAnnxArr(x)(16)
                    Next
                    xfld.Add(New Object() {"?tqty?", xAmt(1)})
                    xfld.Add(New Object() {"?ttot?", xAmt(2)})
                    xfld.Add(New Object() {"?tdisc?", xAmt(3)})
                Else
                    xfld.Add(New Object() {"REPROW", New Object() {xAnnxArr, "?si?", "?date?", "?dno?", "?party?", "?grt?", "?tval?", "?sga?", "?cga?", "?iga?", "?csga?", "?ntot?"}})
                    For x As Integer = 0 To xAnnxArr.Count - 1
                        ' In this layout slot 3 holds the column-9 total for ?tcsg? rather than a
                        ' discount. Slots 1 and 2 stay at zero and are never output.
                        xAmt(3) += xAnnxArr(x)(9)
                        xAmt(4) += xAnnxArr(x)(5)
                        xAmt(5) += xAnnxArr(x)(6)
                        xAmt(6) += xAnnxArr(x)(7)
                        xAmt(7) += xAnnxArr(x)(8)
                        xAmt(8) += xAnnxArr(x)(10)
                    Next
                    xfld.Add(New Object() {"?tcsg?", xAmt(3)})
                End If
                ' These five totals are added for every layout, so layout 1, which never fills
                ' slots 4 to 8, shows them as 0.
                xfld.Add(New Object() {"?ttval?", xAmt(4)})
                xfld.Add(New Object() {"?tsg?", xAmt(5)})
                xfld.Add(New Object() {"?tcg?", xAmt(6)})
                xfld.Add(New Object() {"?tig?", xAmt(7)})
                xfld.Add(New Object() {"?ntot?", xAmt(8)})
                strPrint = PrintReportArr(xfld, antxtstr)
            End If
        Catch ex As Exception
            ' If PrintReportArr itself throws, strPrint keeps its empty value, so a partly filled
            ' annexure is never returned.
            MsgBox("Annexure " & xAnnxId & vbCrLf & ex.Message, MsgBoxStyle.Critical)
        End Try
        PrintAnnexure = strPrint
    End Function
    ''' <summary>
    ''' Appends to filestr and never resets it, so the caller controls what comes before the header.
    ''' </summary>
    Public Sub IStateHeader()
        Try
            filestr = filestr & StartHtmlTable("TBHeader", 690, -1, 1, "#FFFFFF")
            ' The inner table sits inside the outer table's single cell. The closing steps further
            ' down end the inner table, then the cell and row, then the outer table, in that
            ' order.
            filestr = filestr & "<TR><TD>" & StartHtmlTable("TBHeader", 690, -1, 0, "#FFFFFF")
            ' The first TdStart arguments in each row add up to 99: 55+17+27 here, and 2+53+17+27
            ' in the rows that start with an empty spacer cell.
            filestr += "<tr>" + TdStart(55, 2, 0, "J", 3, "ARIAL", "", True, False, False, 2, 0) +
                   CompArr(CNAME) + TdEnd(1, 1, 0, 0, 1) +
                   TdStart(17, 0, 0, "J", 2, "ARIAL", "", False, False, False, 20, 0) + "GST Number" + TdEnd(1, 1, 0, 0, 0) +
                   TdStart(27, 0, 0, "J", 2, "ARIAL", "", True, False, False, 4, 0) + CompArr(CGSTNO) + TdEnd(1, 1, 0, 0, 1) + "</tr>"
            filestr += "<tr>" + TdStart(55, 2, 0, "J", 2, "ARIAL", "", False, False, False, 2, 0) +
                   "" + TdEnd(1, 1, 0, 0, 0) +
                   TdStart(17, 0, 0, "J", 2, "ARIAL", "", False, False, False, 2, 0) + "P.A.N." + TdEnd(1, 1, 0, 0, 0) +
                   TdStart(27, 0, 0, "J", 2, "ARIAL", "", True, False, False, 0, 0) + CompArr(CPAN) + TdEnd(1, 1, 0, 0, 1) + "</tr>"
            filestr += "<tr>" + TdStart(2, 0, 0, "J", 2, "ARIAL", "", False, False, False, 0, 0) + HtmlSpace(0) + TdEnd(1, 1, 0, 0, 0) +
                  TdStart(53, 0, 0, "J", 2, "ARIAL", "", False, False, False, 2, 0) + CompArr(CADD1) + TdEnd(1, 1, 0, 0, 0) +
                  TdStart(17, 0, 0, "J", 2, "ARIAL", "", False, False, False, 2, 0) + "Status" + TdEnd(1, 1, 0, 0, 0) +
                  TdStart(27, 0, 0, "J", 2, "ARIAL", "", True, False, False, 0, 0) + CompArr(CCATEGORY) + TdEnd(1, 1, 0, 0, 1) + "</tr>"
            filestr += "<tr>" + TdStart(2, 0, 0, "J", 2, "ARIAL", "", False, False, False, 0, 0) + HtmlSpace(0) + TdEnd(1, 1, 0, 0, 0) +
                               TdStart(53, 0, 0, "J", 2, "ARIAL", "", False, False, False, 2, 0) + CompArr(CADD2) + TdEnd(1, 1, 0, 0, 0) +
                               TdStart(17, 0, 0, "J", 2, "ARIAL", "", False, False, False, 2, 0) + "Period" + TdEnd(1, 1, 0, 0, 0) +
                               TdStart(27, 0, 0, "J", 2, "ARIAL", "", True, False, False, 0, 0) + REPGST.CboMonth.Text + TdEnd(1, 1, 0, 0, 1) + "</tr>"
            filestr += "<tr>" + TdStart(2, 0, 0, "J", 2, "ARIAL", "", False, False, False, 0, 0) + HtmlSpace(0) + TdEnd(1, 1, 0, 0, 0) +
                                   TdStart(53, 0, 0, "J", 2, "ARIAL", "", False, False, False, 2, 0) + CompArr(CAREA) + TdEnd(1, 1, 0, 0, 0) +
                                   TdStart(17, 0, 0, "J", 2, "ARIAL", "", False, False, False, 2, 0) + "Financial Year" + TdEnd(1, 1, 0, 0, 0) +
                                   TdStart(27, 0, 0, "J", 2, "ARIAL", "", True, False, False, 0, 0) + CurrYear.ToString + "-" + (CurrYear + 1).ToString + TdEnd(1, 1, 0, 0, 1) + "</tr>"
            ' The PIN, with its " - " separator, is added only when it is non-empty; otherwise the
            ' city is followed directly by three spaces and the state.
            filestr += "<tr>" + TdStart(2, 0, 0, "J", 2, "ARIAL", "", False, False, False, 0, 0) + HtmlSpace(0) + TdEnd(1, 1, 0, 0, 0) +
                                TdStart(53, 0, 0, "J", 2, "ARIAL", "", False, False, False, 2, 0) + CompArr(CCITY) & IIf(CStr(CompArr(CPIN)) = "", "", " - " & CompArr(CPIN)) & "   " & CompArr(CSTATEWITHCODE) & TdEnd(1, 1, 0, 0, 0) +
                                TdStart(17, 0, 0, "J", 2, "ARIAL", "", False, False, False, 2, 0) + "Mobile No." + TdEnd(1, 1, 0, 0, 0) +
                                TdStart(27, 0, 0, "J", 2, "ARIAL", "", True, False, False, 0, 0) + CompArr(CMOBILE).ToString + TdEnd(1, 1, 0, 0, 1) + "</tr>"
            filestr = filestr & EndHtmlTable()
            filestr = filestr & "</TD></TR>"
            filestr = filestr & EndHtmlTable()
            filestr = filestr & "<P>"
            filestr = filestr & StartHtmlTable("TBHeader", 690, -1, 0, "#FFFFFF")
            ' RdSummary is checked first and RdSemi second, and DETAIL is used when neither is
            ' checked.
            filestr += "<tr>" + TdStart(100, 2, 0, "C", 3, "ARIAL", "EDEDE7", True, True, False, 0, 0) +
                                IIf(REPGST.RdSummary.Checked, "SUMMARY", IIf(REPGST.RdSemi.Checked, "SEMI-SUMMARY", "DETAIL")) & " STATEMENT - " & REPGST.CboMonth.Text.ToUpper & TdEnd(1, 1, 0, 1, 1) + "</TR>"
            filestr += "<tr>" + TdStart(100, 2, 0, "R", 2, "ARIAL", "", False, False, False, 0, 0) +
                  "(Amounts in Rupees)" + TdEnd(1, 1, 0, 0, 0) + "</TR>"
            filestr = filestr & EndHtmlTable()
        Catch ex As Exception
            ' Rows appended before the failure stay in filestr, so the output can hold an
            ' unfinished header.
            MsgBox("ERR/STMENT/001" & vbCrLf & Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub
End Module
End Namespace
