' Builds the HTML text of one invoice by reading its invoice record, then the customer and
' supplier party records, and collecting placeholder and value pairs into PhArr. The HTML template
' comes from a blank report file. Sections marked by pseudo tags are cut out or rewritten
' according to setup values, and plbs.PrintReportArr then fills the placeholders. The structY
' reader stays open through the party lookups, which take their keys from it. Errors are caught,
' and whatever text and pairs were gathered by then still go to PrintReportArr.
Imports System.Data.OleDb
Imports mySWTOOL.melraRel.ToolModule
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Namespace ValriLio
Partial Public Class GNewInvoice
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' BillId is a row index into DGrdLst, not an invoice number; the SRNO cell of that row selects
    ''' the GNINVOICE record.
    ''' </summary>
    Private Function PrintInvoice(BillId As Integer) As String
        Dim PhArr As New ArrayList
        Dim LinesArr As New ArrayList
        Dim RepStr = ""
        Try
            structY.Cmd = New OleDbCommand("SELECT * FROM GNINVOICE WHERE SRNO = ?", structY.Con)
            structY.Cmd.Parameters.AddWithValue("@SRNO", DGrdLst.Item(DgSRNO.Name, BillId).Value)
            ' The invoice reader is only disposed in the Finally block, because every later step
            ' reads fields from it.
            structY.Dr = structY.Cmd.ExecuteReader
            structY.Dr.Read()
            plbs.filestr = My.Computer.FileSystem.ReadAllText(BLANKREPORTPATH & "\GSTREPORT\GAGNINVOICE.HTML")
            If RepStr.Trim = "" Then
                ' Keeps the template from its start up to just before </body>, so the closing tags
                ' are left out of RepStr.
                RepStr += plbs.filestr.Substring(0, plbs.filestr.IndexOf("</body>"))
            Else
                RepStr += vbCrLf & plbs.PAGEBREAK & vbCrLf & plbs.filestr.Substring(plbs.filestr.IndexOf("<body>") + 6, plbs.filestr.IndexOf("</body>") - plbs.filestr.IndexOf("<body>") - 6)
            End If
            PhArr.Add({"?title?", ASetupArr(ATool.AINVTITLE)})
            PhArr.Add({"?tcnm?", ASetupArr(ATool.ACUSTTITLE)})
            PhArr.Add({"?tsnm?", ASetupArr(ATool.ASUPPTITLE)})

            PhArr.Add({"?compname?", CompArr(CNAME)})
            ' With no company GSTIN, the label reads PAN and the PAN number is shown instead.
            PhArr.Add({"?gpstr?", IIf(CompArr(CGSTNO) = "", "PAN", "GSTIN")})
            PhArr.Add({"?gstno?", IIf(CompArr(CGSTNO) = "", CompArr(CPAN), CompArr(CGSTNO))})
            PhArr.Add({"?cstate?", CompArr(CSTATEWITHCODE)})
            ' Separators are only added after non-empty parts, e.g. ADD1 "12 Main", ADD2 "", AREA
            ' "", CITY "Pune", PIN "411001" gives "<b>12 Main, <br>Pune - 411001</b><br>". Mobile
            ' and fax appear only inside the phone part, and website only inside the email part.
            PhArr.Add({"?fulladdress?", "<b>" & CompArr(CADD1) &
                IIf(CompArr(CADD1) <> "", ", ", "") & CompArr(CADD2) & IIf(CompArr(CADD1) <> "" Or CompArr(CADD2) <> "", "<br>", "") & CompArr(CAREA) & IIf(CompArr(CAREA) <> "", ", ", "") & CompArr(CCITY) & IIf(CompArr(CPIN) <> "", " - ", "") & CompArr(CPIN) & "</b><br>" & IIf(CompArr(CPHONE) <> "", "Phone : <b>" & CompArr(CPHONE) & "</b>" & IIf(CompArr(CMOBILE) <> "", " M)<b>" & CompArr(CMOBILE) & "</b>", "") & IIf(CompArr(CFAX) <> "", "  Fax :<b>" & CompArr(CFAX) & "</b>", ""), "") & IIf(CompArr(CEMAIL) <> "", PrintModule.HtmlSpace(0) & PrintModule.HtmlSpace(0) & "e-Mail : <b>" & CompArr(CEMAIL) & "</b>" & IIf(CompArr(CWEBSITE) <> "", PrintModule.HtmlSpace(0) & PrintModule.HtmlSpace(0) & "Web :<b>" & CompArr(CWEBSITE) & "</b>", ""), "")})
            ' The customer lookup uses CUSTID from the open invoice reader. structC is reused for
            ' the supplier, so it is disposed between the two lookups.
            structC.Cmd = New OleDbCommand("SELECT * FROM PARTY WHERE SRNO = ?", structC.Con)
            structC.Cmd.Parameters.AddWithValue("@SRNO", structY.Dr("CUSTID"))
            structC.Dr = structC.Cmd.ExecuteReader
            structC.Dr.Read()
            ' The customer GSTIN gets a "GSTIN : " prefix only when it is present; the supplier
            ' GSTIN below is inserted as stored.
            PhArr.Add({"?cgstno?", IIf(structC.Dr("GSTNO").ToString.Trim <> "", "GSTIN : " & structC.Dr("GSTNO"), "")})
            PhArr.Add({"?cname?", structC.Dr("name")})
            ' The address is add1, <BR>, add2, <BR>, CITY, then ":" and PIN when PIN is set, then
            ' optional phone and Pager values.
            PhArr.Add({"?cfulladd?", structC.Dr("add1") & IIf(structC.Dr("add1") <> "", "<BR>", "") & structC.Dr("add2") & IIf(structC.Dr("add1") <> "" Or structC.Dr("add2") <> "", "<BR>", "") & structC.Dr("CITY") & IIf(structC.Dr("PIN") <> "", ":", "") & structC.Dr("PIN") & IIf(structC.Dr("PHONE") <> "", "<br>Phone : " & structC.Dr("PHONE"), "") & IIf(structC.Dr("Pager") <> "", " Mobile :" & structC.Dr("Pager"), "")})
            ' Place of supply is the state name followed by its code from GetStateCode in
            ' parentheses, or empty when CSTATE is blank.
            PhArr.Add({"?plcsup?", structY.Dr("CSTATE") & IIf(structY.Dr("CSTATE").ToString.Trim = "", "", "(" & GetStateCode(CStr(structY.Dr("CSTATE"))) & ")")})

            DisposeCmd(structC.Cmd, structC.Dr, Nothing)

            structC.Cmd = New OleDbCommand("SELECT * FROM PARTY WHERE SRNO = ?", structC.Con)
            structC.Cmd.Parameters.AddWithValue("@SRNO", structY.Dr("SUPID"))
            structC.Dr = structC.Cmd.ExecuteReader
            structC.Dr.Read()
            PhArr.Add({"?sgstno?", structC.Dr("GSTNO")})
            PhArr.Add({"?sname?", structC.Dr("name")})
            PhArr.Add({"?sfulladd?", structC.Dr("add1") & IIf(structC.Dr("add1") <> "", "<BR>", "") & structC.Dr("add2") & IIf(structC.Dr("add1") <> "" Or structC.Dr("add2") <> "", "<BR>", "") & structC.Dr("CITY") & IIf(structC.Dr("PIN") <> "", ":", "") & structC.Dr("PIN") & IIf(structC.Dr("PHONE") <> "", "<br>Phone : " & structC.Dr("PHONE"), "") & IIf(structC.Dr("Pager") <> "", " Mobile :" & structC.Dr("Pager"), "")})
            DisposeCmd(structC.Cmd, structC.Dr, Nothing)

            PhArr.Add({"?sno?", structY.Dr("SNO")})
            PhArr.Add({"?sdt?", SetDateInShowFormat(CStr(structY.Dr("SDATE")))})
            PhArr.Add({"?invno?", structY.Dr("INVNO")})
            PhArr.Add({"?invdt?", SetDateInShowFormat(CStr(structY.Dr("INVDATE")))})
            ' Only BTYPE 2 prints Inter State; every other value prints Intra State.
            PhArr.Add({"?itype?", IIf(structY.Dr("BTYPE") = 2, "Inter State", "Intra State")})
            PhArr.Add({"?wei?", structY.Dr("WEIGHT")})
            PhArr.Add({"?fair?", structY.Dr("FAIR")})
            PhArr.Add({"?trnm?", structY.Dr("TRANSNM")})
            PhArr.Add({"?lrno?", structY.Dr("LRNo")})
            PhArr.Add({"?lrdt?", SetDateInShowFormat(CStr(structY.Dr("LRDATE")))})
            PhArr.Add({"?tday?", structY.Dr("TermsDays")})
            PhArr.Add({"?duedt?", SetDateInShowFormat(CStr(structY.Dr("DUE")))})
            PhArr.Add({"?rem?", structY.Dr("REMARK").ToString.Replace(vbCrLf, "<BR>")})
            PhArr.Add({"?tc?", ASetupArr(ATool.AINVTC).ToString.Replace(vbCrLf, "<BR>")})
            Dim ans = Nothing
            ' With the summary setup set to "Y", tax comes from the stored TOTTAX; otherwise it is
            ' the sum of the CGST, SGST and IGST totals. The other three amounts are the same in
            ' both branches.
            If ASetupArr(ATool.ANEWINVSUMMARY) = "Y" Then
                PhArr.Add({"?gamt?", plbs.Transform(structY.Dr("AMTAFTINVDISC"), "999999999.99")})
                PhArr.Add({"?tig?", plbs.Transform(structY.Dr("TOTTAX"), "999999999.99")})
                PhArr.Add({"?adchr?", plbs.Transform(structY.Dr("ADDCHARGE"), "999999999.99")})
                PhArr.Add({"?tinv?", plbs.Transform(structY.Dr("AMOUNT"), "999999999.99")})

            Else
                PhArr.Add({"?gamt?", plbs.Transform(structY.Dr("AMTAFTINVDISC"), "999999999.99")})
                PhArr.Add({"?tig?", plbs.Transform(structY.Dr("TCGST") + structY.Dr("TSGST") + structY.Dr("TIGST"), "999999999.99")})
                PhArr.Add({"?adchr?", plbs.Transform(structY.Dr("ADDCHARGE"), "999999999.99")})
                PhArr.Add({"?tinv?", plbs.Transform(structY.Dr("AMOUNT"), "999999999.99")})
            End If

            ' As used here, ans(1) is the tagged section and ans(2) and ans(3) are the text before
            ' and after it. Joining ans(2) and ans(3) drops the section.
            ans = GetHtmTableInfo("<DETAIL>", "</DETAIL>", RepStr)
            If Not IsNothing(ans(1)) Then
                RepStr = ans(2) & ans(3)
            End If
            ' These start values match width="562" and colspan="3" in the header template. Each
            ' dropped image cell adds 64 to the width and removes one column, so with both images
            ' gone the width is 690 and the colspan attribute is removed.
            Dim totw = 562
            Dim totcol = 3
            If GSetupArr(GINVIMG) > 0 Then
                ' Values 1, 2 and 3 pick bundled images from the report folder; higher values use
                ' the path in GINVPATH.
                PhArr.Add({"?invimg?", IIf(GSetupArr(GINVIMG) = 1, BLANKREPORTPATH & "\CA.jpg", IIf(GSetupArr(GINVIMG) = 2, BLANKREPORTPATH & "\CS.jpg", IIf(GSetupArr(GINVIMG) = 3, BLANKREPORTPATH & "\AD.jpg", GSetupArr(GINVPATH))))})
            Else
                If GSetupArr(GINVIMG) > 0 Then
                    PhArr.Add({"?invimg?", IIf(GSetupArr(GINVIMG) = 1, BLANKREPORTPATH & "\CA.jpg", IIf(GSetupArr(GINVIMG) = 2, BLANKREPORTPATH & "\CS.jpg", IIf(GSetupArr(GINVIMG) = 3, BLANKREPORTPATH & "\AD.jpg", GSetupArr(GINVPATH))))})
                Else
                    ' With no image setting, the image cell is cut out and its width goes to the
                    ' header.
                    Try
                        totw += 64
                        totcol -= 1
                        ans = GetHtmTableInfo("<imgtd>", "</imgtd>", RepStr)
                        If Not IsNothing(ans(1)) Then
                            RepStr = ans(2) & ans(3)
                        End If
                    Catch

                    End Try
                End If
            End If

            Try
                ' The second image is kept only when its configured file exists; otherwise its
                ' cell is removed the same way.
                If My.Computer.FileSystem.FileExists(GSetupArr(GINVPATH1)) Then
                    PhArr.Add({"?invimg1?", GSetupArr(GINVPATH1)})
                Else
                    totw += 64
                    totcol -= 1
                    ans = GetHtmTableInfo("<imgtd1>", "</imgtd1>", RepStr)
                    If Not IsNothing(ans(1)) Then
                        RepStr = ans(2) & ans(3)
                    End If
                End If

                ans = GetHtmTableInfo("<CHEADER>", "</CHEADER>", RepStr)
                If Not IsNothing(ans(1)) Then
                    ' Side borders of the header are made solid before the width and colspan are
                    ' rewritten.
                    ans(1) = ans(1).Replace("border-left:medium none #000000; ", "border-left:1px solid;")
                    ans(1) = ans(1).Replace("border-right:medium none #000000;", "border-right:1px solid;")
                    If totcol > 1 Then
                        ans(1) = ans(1).Replace(" colspan=""3""", " colspan=""" & totcol & """")
                    Else
                        ans(1) = ans(1).Replace(" colspan=""3""", "")
                    End If
                    ans(1) = ans(1).Replace(" width=""562""", " width=""" & totw & """")
                    RepStr = ans(2) & ans(1) & ans(3)
                End If
            Catch

            End Try
            ' A positive line count prepends that many <br> tags, e.g. 3 gives "<br><br><br>".
            ' RepStr is rebuilt from them plus the parts before and after the header section.
            If GSetupArr(GNLINESHEADER) > 0 Then
                ans = GetHtmTableInfo("<CHEADER>", "</CHEADER>", RepStr)
                If Not IsNothing(ans(2)) Then
                    Dim strb = ""
                    For cnt = 1 To CInt(GSetupArr(GNLINESHEADER))
                        strb += "<br>"
                    Next
                    RepStr = strb
                    RepStr += ans(2)
                    RepStr += ans(3)
                End If
            End If
        Catch
            ' Any error closes the party lookup; the invoice lookup is closed in Finally on every
            ' path.
            DisposeCmd(structC.Cmd, structC.Dr, Nothing)
        Finally
            DisposeCmd(structY.Cmd, structY.Dr, Nothing)
        End Try
        ' Placeholders are replaced even after an error, using only the pairs collected so far.
        RepStr = plbs.PrintReportArr(PhArr, RepStr)
        Return RepStr
    End Function

End Class
End Namespace
