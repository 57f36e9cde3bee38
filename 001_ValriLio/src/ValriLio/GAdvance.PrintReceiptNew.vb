' Builds the HTML for one advance voucher, which may be a receipt, a payment or a refund, from the
' grid row the user picked, and returns it as a string. It clears the record's MARK flag, reads
' the GADVANCE row and its PARTY row, and loads an HTML template chosen by EntFlag. It then drops
' or widens the header image cells. Placeholder/value pairs are gathered in INVMTCH, including
' item rows padded with blank rows, and plbs.PrintReportArr fills them into the template. Both
' readers stay open until the Finally block disposes them.
Imports mySWTOOL.melraRel

Namespace ValriLio
Partial Public Class GAdvance
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' xRowId is a DGrdLst row index; its DgSRNO cell holds the SRNO used by the update and both
    ''' queries. If anything throws, a message box shows the error and the method returns whatever
    ''' HTML was built so far, which may be empty or the unfilled template.
    ''' </summary>
    Private Function PrintReceiptNEW(xRowId As Integer) As String
        Dim htmcode As String = ""
        Try
            Dim i As Integer = 1
            'Update MARK = False
            Call DBQuery(structY.Con, "UPDATE GADVANCE SET [MARK] = FALSE WHERE SRNO = " & DGrdLst(DgSRNO.Name, xRowId).Value, True)

            structY.Cmd = New OleDb.OleDbCommand("SELECT * FROM GADVANCE WHERE SRNO = ?", structY.Con)
            structY.Cmd.Parameters.AddWithValue("@SRNO", DGrdLst(DgSRNO.Name, xRowId).Value)
            structY.Dr = structY.Cmd.ExecuteReader
            ' All later structY.Dr fields come from this single GADVANCE row.
            structY.Dr.Read()
            structC.Cmd = New OleDb.OleDbCommand("SELECT * FROM PARTY WHERE SRNO = ?", structC.Con)
            ' The party is found through the advance row's PARTY column, so structY.Dr must
            ' already be positioned here.
            structC.Cmd.Parameters.AddWithValue("@SRNO", structY.Dr("PARTY"))
            structC.Dr = structC.Cmd.ExecuteReader
            structC.Dr.Read()

            Dim INVMTCH As New ArrayList, INVSPLACE As New ArrayList, PLLIST As New ArrayList

            Dim mRepFile As String

            ' EntFlag picks the template: advance received gives GRVOUCHER1, advance paid gives
            ' GPVOUCHER1, and any other value gives GRFVOUCHER1.
            mRepFile = IIf(EntFlag = ENTADVANCE_RECEIVED, "GRVOUCHER1.HTML", IIf(EntFlag = ENTADVANCE_PAID, "GPVOUCHER1.HTML", "GRFVOUCHER1.HTML"))
            plbs.filestr = My.Computer.FileSystem.ReadAllText(BLANKREPORTPATH & "\" & "GSTREPORT\" & mRepFile)
            If htmcode.Trim = "" Then
                ' htmcode is still empty here, so this branch runs and keeps the template up to,
                ' but not including, "</body>". The other branch would append only the body
                ' contents after a page break.
                htmcode += plbs.filestr.Substring(0, plbs.filestr.IndexOf("</body>"))
            Else
                htmcode += vbCrLf & plbs.PAGEBREAK & vbCrLf & plbs.filestr.Substring(plbs.filestr.IndexOf("<body>") + 6, plbs.filestr.IndexOf("</body>") - plbs.filestr.IndexOf("<body>") - 6)
            End If

            INVMTCH.Add(New Object(1) {"?compname?", CompArr(CNAME)})
            Dim staddress As String = ""

            ' Builds the contact line. A mobile number appears only beside a phone number, and the
            ' fax is used only when the phone is empty. A website appears only when an e-mail is
            ' present.
            Dim xt As String = IIf(CompArr(CPHONE) <> "", "Phone : <b>" & CompArr(CPHONE) & "</b>" & IIf(CompArr(CMOBILE) <> "", " M)<b>" & CompArr(CMOBILE) & "</b>", ""), IIf(CompArr(CFAX) <> "", "  Fax :<b>" & CompArr(CFAX) & "</b>", "")) & "" & _
                      IIf(CompArr(CEMAIL) <> "", PrintModule.HtmlSpace() & PrintModule.HtmlSpace() & "e-Mail : <b>" & CompArr(CEMAIL) & "</b>" & IIf(CompArr(CWEBSITE) <> "", PrintModule.HtmlSpace() & PrintModule.HtmlSpace() & "Web :<b>" & CompArr(CWEBSITE) & "</b>", ""), "")
            ' Address lines are bold. The line break is added only if ADD1 or ADD2 is non-empty,
            ' and " - " appears only before a non-empty PIN.
            staddress = "<b>" & CompArr(CADD1) & IIf(CompArr(CADD1) <> "", ", ", "") & CompArr(CADD2)
            staddress += IIf(CompArr(CADD1) <> "" Or CompArr(CADD2) <> "", "<br>", "") & CompArr(CAREA) & IIf(CompArr(CAREA) <> "", ", ", "") & CompArr(CCITY) & IIf(CompArr(CPIN) <> "", " - ", "") & CompArr(CPIN) & "</b>"
            staddress += IIf(xt.Trim <> "", "<br>" & xt, "")

            INVMTCH.Add(New Object(1) {"?fulladdress?", staddress})
            INVMTCH.Add(New Object(1) {"?gstno?", CompArr(CGSTNO)})
            INVMTCH.Add(New Object(1) {"?cstate?", CompArr(CSTATEWITHCODE)})

            Dim ttot As Object
            ' 562 and 3 match the width="562" and colspan="3" written in the template's CHEADER
            ' block. Each image cell that is removed adds 64 to the width and takes 1 from the
            ' span.
            Dim ctd As Integer = 562
            Dim cspan As Integer = 3


            If GSetupArr(GINVIMG) > 0 Then
                ' Codes 1, 2 and 3 choose CA.jpg, CS.jpg or AD.jpg from the report folder. Any
                ' other positive code uses the GINVPATH setting as the image path.
                INVMTCH.Add(New Object(1) {"?invimg?", IIf(GSetupArr(GINVIMG) = 1, BLANKREPORTPATH & "\CA.jpg", IIf(GSetupArr(GINVIMG) = 2, BLANKREPORTPATH & "\CS.jpg", IIf(GSetupArr(GINVIMG) = 3, BLANKREPORTPATH & "\AD.jpg", GSetupArr(GINVPATH))))})
            Else
                If GSetupArr(GINVIMG) > 0 Then
                    INVMTCH.Add(New Object(1) {"?invimg?", IIf(GSetupArr(GINVIMG) = 1, BLANKREPORTPATH & "\CA.jpg", IIf(GSetupArr(GINVIMG) = 2, BLANKREPORTPATH & "\CS.jpg", IIf(GSetupArr(GINVIMG) = 3, BLANKREPORTPATH & "\AD.jpg", GSetupArr(GINVPATH))))})
                Else
                    Try
                        ctd = ctd + 64
                        cspan = cspan - 1
                        ' The rebuild ttot(2) & ttot(3) drops ttot(1), the section between the
                        ' tags, and keeps the text before and after it. Errors here are ignored
                        ' and leave htmcode as it was.
                        ttot = GetHtmTableInfo("<imgtd>", "</imgtd>", htmcode)
                        If Not IsNothing(ttot(1)) Then
                            htmcode = ttot(2) & ttot(3)
                        End If
                    Catch : End Try
                End If
            End If
            Try
                ' The second image is used only if its file exists; otherwise its cell is removed
                ' from the template.
                If My.Computer.FileSystem.FileExists(GSetupArr(GINVPATH1)) Then
                    INVMTCH.Add(New Object(1) {"?invimg1?", GSetupArr(GINVPATH1)})
                Else
                    ctd = ctd + 64
                    cspan = cspan - 1
                    ttot = GetHtmTableInfo("<imgtd1>", "</imgtd1>", htmcode)
                    If Not IsNothing(ttot(1)) Then
                        htmcode = ttot(2) & ttot(3)
                    End If
                End If

                ttot = GetHtmTableInfo("<CHEADER>", "</CHEADER>", htmcode)
                If Not IsNothing(ttot(1)) Then
                    ttot(1) = ttot(1).Replace("border-left:medium none #000000; ", "border-left:1px solid;")
                    ttot(1) = ttot(1).Replace("border-right:medium none #000000;", "border-right:1px solid;")
                    If cspan > 1 Then
                        ' Example: with both image cells removed, ctd = 562 + 64 + 64 = 690 and
                        ' cspan = 1. The colspan attribute is then deleted rather than set to 1.
                        ' With one cell removed, the result is width 626 and colspan 2.
                        ttot(1) = ttot(1).Replace(" colspan=""3""", " colspan=" & """" & cspan & """")
                    Else
                        ttot(1) = ttot(1).Replace(" colspan=""3""", "")
                    End If
                    ttot(1) = ttot(1).Replace(" width=""562""", " width=" & """" & ctd & """")
                    htmcode = ttot(2) & ttot(1) & ttot(3)
                End If
            Catch
            End Try

            INVMTCH.Add(New Object(1) {"?invno?", structY.Dr("DOCNO")})
            INVMTCH.Add(New Object(1) {"?invdt?", SetDateInShowFormat(structY.Dr("DOCDATE"))})
            INVMTCH.Add(New Object(1) {"?ordno?", structY.Dr("OrdNo")})
            INVMTCH.Add(New Object(1) {"?orddt?", SetDateInShowFormat(structY.Dr("OrdDt"))})

            ' The customer address is built as add1, add2, then CITY:PIN, then the state name
            ' followed by its code in brackets.
            Dim csfulladdress As String = structC.Dr("add1") & "<BR>" & structC.Dr("add2") & "<br>" & structC.Dr("CITY") & ":" & structC.Dr("PIN") & "<br> " & structC.Dr("STATE").ToString & " (" & GetStateCode(structC.Dr("STATE")) & ")"
            Dim csgstno As String = structC.Dr("GSTNO").ToString

            INVMTCH.Add(New Object(1) {"?csname?", structC.Dr("name")})
            INVMTCH.Add(New Object(1) {"?csfulladd?", csfulladdress})
            INVMTCH.Add(New Object(1) {"?cgstno?", csgstno})
            Dim PLAR(10) As Object
            ''Loop Started for Bill Product
            PLAR(0) = PrintModule.HtmlSpace()
            Dim pgname As String = ""
            Dim pgAliasName As String = ""
            Dim ptype As String = ""
            Dim pgcode As String = ""
            ' When GOODSYN is "0", the advance itself becomes the only item row. Central and state
            ' rates are each half of GSTRATE, so a GSTRATE of 18 prints 9.00 and 9.00, while the
            ' integrated rate prints the full 18.00.
            If structY.Dr("GOODSYN").ToString = "0" Then
                PLAR = New Object(10) {}
                PLAR(0) = i
                PLAR(1) = structY.Dr("gname").ToString              ' Product & Description
                PLAR(2) = ""                                        ' HSN Code
                PLAR(3) = plbs.Transform(structY.Dr("AMOUNT"), "99999999.999").Trim               ' Taxable Value
                PLAR(4) = plbs.Transform(structY.Dr("GSTRATE") / 2, "999999.99")                                     ' Central Tax Rate
                PLAR(5) = plbs.Transform(structY.Dr("CAMT"), "9999999999.99")                                        ' Central Tax Amount
                PLAR(6) = plbs.Transform(structY.Dr("GSTRATE") / 2, "999999.99")                                     ' State Tax Rate
                PLAR(7) = plbs.Transform(structY.Dr("SAMT"), "9999999999.99")                                        ' State Tax Amount
                PLAR(8) = plbs.Transform(structY.Dr("GSTRATE"), "999999.99")                                         ' Integrated Tax Rate
                PLAR(9) = plbs.Transform(structY.Dr("IAMT"), "9999999999.99")                                        ' Integrated Tax Amount
                PLAR(10) = plbs.Transform(structY.Dr("TOTAL"), "9999999999.99")                                      ' Total Item Value
                PLLIST.Add(PLAR)
            Else
                ' Detail lines are read for the opposite direction of the entry. An advance paid
                ' uses Transactions.G_IN and every other entry uses G_OUT, linked by SLink and
                ' ordered by SRNO.
                Dim csmd As OleDb.OleDbCommand = New OleDb.OleDbCommand("SELECT * FROM GADVNDET WHERE Type = " & IIf(EntFlag = ENTADVANCE_PAID, Transactions.G_IN, Transactions.G_OUT) & " And  SLink = ? ORDER BY SRNO", structY.Con)
                csmd.Parameters.AddWithValue("@SLink", structY.Dr("SRNO"))
                Dim csdr As OleDb.OleDbDataReader = csmd.ExecuteReader

                Do While csdr.Read
                    Try
                        ' The GGOODS Detail text is added under the product name only when
                        ' PRINTDET is 'Y'. Its line breaks are turned into "<br>".
                        pgname = GetValue(structC.Con, "SELECT Detail FROM GGOODS WHERE SRNO = " & csdr("Goods") & " AND PRINTDET = 'Y'")
                        pgAliasName = GetValue(structC.Con, "SELECT REMARK FROM GGOODS WHERE SRNO = " & csdr("Goods"))
                        ptype = GetValue(structC.Con, "SELECT GTYPE FROM GGOODS WHERE SRNO = " & csdr("Goods"))
                        pgcode = GetValue(structC.Con, "SELECT GCODE FROM GGOODS WHERE SRNO = " & csdr("Goods"))
                        PLAR = New Object(10) {}
                        PLAR(0) = i
                        PLAR(1) = csdr("gname") & IIf(pgname.Trim = "", "", "<br>" & pgname.Replace(vbCrLf, "<br>"))              ' Product & Description
                        PLAR(2) = pgcode                                        ' HSN Code
                        PLAR(3) = plbs.Transform(csdr("GTAXABLE"), "99999999.999").Trim               ' Taxable Value
                        PLAR(4) = plbs.Transform(csdr("CGSTRT"), "999999.99")                                     ' Central Tax Rate
                        PLAR(5) = plbs.Transform(csdr("CGST"), "9999999999.99")                                        ' Central Tax Amount
                        PLAR(6) = plbs.Transform(csdr("SGSTRT"), "999999.99")                                     ' State Tax Rate
                        PLAR(7) = plbs.Transform(csdr("SGST"), "9999999999.99")                                        ' State Tax Amount
                        PLAR(8) = plbs.Transform(csdr("IGSTRT"), "999999.99")                                         ' Integrated Tax Rate
                        PLAR(9) = plbs.Transform(csdr("IGST"), "9999999999.99")                                        ' Integrated Tax Amount
                        ' The row total is taxable value plus CGST, SGST, IGST and CESS. CESS has
                        ' no column of its own.
                        PLAR(10) = plbs.Transform(csdr("GTAXABLE") + csdr("CGST") + csdr("SGST") + csdr("IGST") + csdr("CESS"), "9999999999.99")                                      ' Total Item Value
                        PLLIST.Add(PLAR)
                        ' A row that throws is skipped whole, and the serial number i advances
                        ' only after a row is added.
                        i = i + 1
                    Catch : End Try
                Loop
                Call DisposeCmd(csmd, csdr, Nothing)
            End If

            ' lstno is the row index up to which blank rows pad the item table. Extra line breaks
            ' in the product text or the remark reduce it, so the printed page keeps its height.
            Dim lstno As Integer = 20

            Dim lstr As String = ""
            Dim glstno As Integer = 0
            ' glstno counts every "<br>" across all product names and then the remark together.
            ' After the first break, each further break lowers lstno by one, but never below 1.
            For k As Integer = 0 To PLLIST.Count - 1
                lstr = PLLIST(k)(1).ToString.ToLower
                Do While lstr.IndexOf("<br>") > -1
                    glstno = glstno + 1
                    If glstno >= 2 And lstno > 1 Then
                        lstno = lstno - 1
                    End If
                    lstr = lstr.Substring(lstr.IndexOf("<br>") + 4)
                Loop
            Next

            ' Example: product names with 2 breaks and a remark with 1 break give glstno 1, 2 and
            ' 3. lstno falls at 2 and at 3, ending at 18.
            lstr = structY.Dr("Remark").ToString.Replace(vbCrLf, "<br>")
            Do While lstr.IndexOf("<br>") > -1
                glstno = glstno + 1
                If glstno >= 2 And lstno > 1 Then
                    lstno = lstno - 1
                End If
                lstr = lstr.Substring(lstr.IndexOf("<br>") + 4)
            Loop

            ' With 1 item row and lstno 18, ch runs from 1 to 18 and adds 18 blank rows. If
            ' PLLIST.Count already exceeds lstno, no rows are added.
            For ch As Integer = PLLIST.Count To lstno

                PLAR = New Object(14) {}
                PrintModule.afill(PLAR, "")
                PLLIST.Add(PLAR)
            Next

            ' The placeholders are listed in the same order as PLAR indexes 0 to 10, so ?s? takes
            ' the serial number and ?tnet? takes the row total.
            INVMTCH.Add(New Object(1) {"INVREC", New Object() {PLLIST, "?s?", "?part?", "?hc?", "?tval?", "?cgr?", "?cga?", "?sgr?", "?sga?", "?igr?", "?iga?", "?tnet?"}})

            INVMTCH.Add(New Object(1) {"?ttval?", plbs.Transform(structY.Dr("AMOUNT"), "9999999999.99")})
            INVMTCH.Add(New Object(1) {"?tcg?", plbs.Transform(structY.Dr("CAMT"), "9999999999.99")})
            INVMTCH.Add(New Object(1) {"?tsg?", plbs.Transform(structY.Dr("SAMT"), "9999999999.99")})
            INVMTCH.Add(New Object(1) {"?tig?", plbs.Transform(structY.Dr("IAMT"), "9999999999.99")})

            INVMTCH.Add(New Object(1) {"?tnet?", plbs.Transform(structY.Dr("TOTAL"), "9999999999.99")})

            ' Category 4 is labelled TDS and 3 is labelled TCS. Any other value above 1 is
            ' labelled reverse charge. In each of these cases the tax amounts are repeated in the
            ' r-prefixed fields; for 1 or below, those fields are blank.
            If Val(structY.Dr("CATEGORY").ToString) > 1 Then
                INVMTCH.Add(New Object(1) {"?category?", IIf(Val(structY.Dr("CATEGORY").ToString) = 4, "Amount of TDS", IIf(Val(structY.Dr("CATEGORY").ToString) = 3, "Amount of TCS", "Amount of Tax subject to Reverse Charges"))})
                INVMTCH.Add(New Object(1) {"?rtcg?", plbs.Transform(structY.Dr("CAMT"), "9999999999.99")})
                INVMTCH.Add(New Object(1) {"?rtsg?", plbs.Transform(structY.Dr("SAMT"), "9999999999.99")})
                INVMTCH.Add(New Object(1) {"?rtig?", plbs.Transform(structY.Dr("IAMT"), "9999999999.99")})
            Else
                INVMTCH.Add(New Object(1) {"?category?", ""})
                INVMTCH.Add(New Object(1) {"?rtcg?", ""})
                INVMTCH.Add(New Object(1) {"?rtsg?", ""})
                INVMTCH.Add(New Object(1) {"?rtig?", ""})
            End If
            INVMTCH.Add(New Object(1) {"?wordamt?", ConvAmtInWord(structY.Dr("TOTAL"))})
            INVMTCH.Add(New Object(1) {"?totamt?", plbs.Transform(structY.Dr("TOTAL"), "9999999999.99")})
            INVMTCH.Add(New Object(1) {"?rem?", structY.Dr("Remark").ToString.Replace(vbCrLf, "<br>")})

            ' The substitution runs only after every pair is collected, so the pairs must all be
            ' added before this call.
            htmcode = plbs.PrintReportArr(INVMTCH, htmcode)

        Catch : MsgBox(Err.Description)
        Finally
            ' Both commands and readers are disposed on success and on error alike.
            Call DisposeCmd(structC.Cmd, structC.Dr, Nothing)
            Call DisposeCmd(structY.Cmd, structY.Dr, Nothing)
        End Try
        Return htmcode
    End Function
End Class
End Namespace
