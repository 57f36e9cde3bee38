' Builds the printable HTML for one delivery challan selected from a form grid. It first reads the
' challan header and its party over two open OleDb connections, then loads an HTML template chosen
' by the A5, half-page and two-copy options. Company, receiver, consignee, transport and date
' values are gathered as placeholder and value pairs. Optional template sections are marked by
' paired tags and are cut out or rewritten through GetHtmTableInfo, according to the GstTool setup
' array and which images exist. Item rows from GGOODDET become nine-column rows, padded with blank
' rows to fill the page, and totals are written straight into the text before PrintReportArr
' receives everything.
Imports mySWTOOL.melraRel
Namespace ValriLio
Partial Public Class GDelChal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the HTML for the challan in grid row BillId and returns it with every placeholder
    ''' filled. The text ends before "&lt;/body&gt;", so the caller closes the page. structY.Con and
    ''' structC.Con must already be open. Any error stops the build and goes to the caller.
    ''' </summary>
    Private Function PrintChallan(ByVal BillId As Integer) As String

        ' Gst collects two-element arrays of placeholder and value, plus the INVREC item tables,
        ' which PrintReportArr applies at the end. Goods holds one object array per printed row.
        ' rest is the page text that every section edit works on.
        Dim Gst As New ArrayList
        Dim Goods As New ArrayList
        Dim rest As String = ""
        Try
            ' i and j later become the flag and link of the item query. i is reused once more as
            ' the loop counter when blank header lines are added.
            Dim i As New Integer
            Dim j As New Integer
            Dim MaxL As Integer
            Dim TOTQTY2 As Double
            Dim D1 As Double = 0
            Dim D2 As Double = 0

            ' MaxL is the serial number of the next printed item and advances only when an item
            ' row is built without error. TOTQTY2 sums the raw quantities for the total line.
            TOTQTY2 = 0
            MaxL = 1

            ' The challan's SRNO comes from the DgSRNO cell of grid row BillId. The result of Read
            ' is not tested, so with no matching row the first field read raises an error, which
            ' the outer Throw passes to the caller.
            structY.Cmd = New OleDb.OleDbCommand("SELECT * FROM GDELCHAL WHERE SRNO = " & DGrdLst(DgSRNO.Name, BillId).Value, structY.Con)
            structY.Dr = structY.Cmd.ExecuteReader
            structY.Dr.Read()

            ' The party row is looked up by the challan's PARTY value and stays open on
            ' structC.Dr. Later steps read it for the receiver and, when the consignee is the same
            ' party, for the consignee too.
            structC.Cmd = New OleDb.OleDbCommand("SELECT * FROM PARTY WHERE SRNO = " & structY.Dr("PARTY"), structC.Con)
            structC.Dr = structC.Cmd.ExecuteReader
            structC.Dr.Read()

            ' A5Format takes GCHALLANA5.HTML. Otherwise the half-page box picks GCHALHALF.HTML, or
            ' GCHALHALF2.HTML when the two-copy box is also ticked, and with neither box
            ' GDELCHAL.HTML is used. A missing file raises an error that goes to the caller.
            If A5Format Then
                filestr = My.Computer.FileSystem.ReadAllText(BLANKREPORTPATH & "\GSTREPORT\GCHALLANA5.HTML")
            Else
                If ChkHalf.Checked Then
                    filestr = My.Computer.FileSystem.ReadAllText(BLANKREPORTPATH & "\GSTREPORT\GCHALHALF" & IIf(ChkHalf2Copy.Checked, "2", "") & ".HTML")
                Else
                    filestr = My.Computer.FileSystem.ReadAllText(BLANKREPORTPATH & "\GSTREPORT\GDELCHAL.HTML")
                End If
            End If
            ' ?invtype? is filled from the setup array in the raw template before the template is
            ' copied into rest, so the filled value is what reaches the output.
            filestr = filestr.Replace("?invtype?", CStr(GstTool.GSetupArr(GstTool.GTIDELCHAL)))

            ' rest is still empty at this point, so the template is copied from its start up to
            ' the closing body tag. A template without that tag makes IndexOf return -1, and
            ' Substring then raises an error.
            If rest.Trim = "" Then
                rest = rest & filestr.Substring(0, filestr.IndexOf("</body>"))
            Else
                rest += vbCrLf & PAGEBREAK & vbCrLf & filestr.Substring((filestr.IndexOf("<body>") + 6), filestr.IndexOf("</body>") - filestr.IndexOf("<body>") - 6)
            End If


            ' The receiver's GSTIN is fetched by a separate query and is reused for ?cgstno?. When
            ' the consignee is the same as the receiver, it also fills ?cngstno?.
            Dim PartyGst As String = GetValue(structC.Con, "SELECT GSTNO FROM PARTY WHERE SRNO = " & structY.Dr("PARTY"), True)
            Gst.Add(New Object() {"?compname?", CompArr(CNAME)})
            Gst.Add(New Object() {"?gstno?", CompArr(CGSTNO)})
            Gst.Add(New Object() {"?cstate?", CompArr(CSTATEWITHCODE)}) 'CODE IF BLANK THEN NAME
            Dim Locat As String = ""
            Dim CCont As String = ""

            ' CCont joins the company contact items that are not blank, each in bold, with a comma
            ' before every item after the first. For example, a phone and an e-mail alone give the
            ' phone part, then a comma, two HtmlSpace(0) values and the e-mail part.
            If CompArr(CPHONE) <> "" Then
                CCont += IIf(CCont <> "", ",", "") & "Phone : " & "<b>" & CompArr(CPHONE) & "</b>"
            End If
            If CompArr(CMOBILE) <> "" Then
                CCont += IIf(CCont <> "", ",", "") & HtmlSpace(0) & HtmlSpace(0) & "(M) " & "<b>" & CompArr(CMOBILE) & "</b>"
            End If
            If CompArr(CFAX) <> "" Then
                CCont += IIf(CCont <> "", ",", "") & HtmlSpace(0) & HtmlSpace(0) & "Fax :" & "<b>" & CompArr(CFAX) & "</b>"
            End If
            If CompArr(CEMAIL) <> "" Then
                CCont += IIf(CCont <> "", ",", "") & HtmlSpace(0) & HtmlSpace(0) & "e-Mail : " & "<b>" & CompArr(CEMAIL) & "</b>"
            End If
            If CompArr(CWEBSITE) <> "" Then
                CCont += IIf(CCont <> "", ",", "") & HtmlSpace(0) & HtmlSpace(0) & "Web : " & "<b>" & CompArr(CWEBSITE) & "</b>"
            End If

            ' Locat is the bold company address: ADD1 and ADD2 joined by a comma, then a line
            ' break only when either is present, then area, city and pin. For example, ADD1 "12
            ' Road" with blank ADD2 and area, city "Pune" and pin "411001" gives "12 Road, " on
            ' one line and "Pune - 411001" on the next. The contact line follows on a third line
            ' when CCont is not blank.
            Locat = "<b>" & CompArr(CADD1) & IIf(CompArr(CADD1) <> "", ", ", "") & CompArr(CADD2)
            Locat += IIf(CompArr(CADD1) <> "" Or CompArr(CADD2) <> "", "<br>", "") & CompArr(CAREA) & IIf(CompArr(CAREA) <> "", ", ", "") & CompArr(CCITY) & IIf(CompArr(CPIN) <> "", " - ", "") & CompArr(CPIN) & "</b>"
            Locat += IIf(CCont.Trim <> "", "<br>" & CCont, "")
            Gst.Add(New Object() {"?fulladdress?", Locat})
            'Conname
            Dim Conadd As String = ""
            Try
                ' When both the building number and the first address line are filled and their
                ' combined length exceeds 45 characters, they go on two lines; otherwise they
                ' share one line with a comma. For example, a 20-character building number and a
                ' 30-character line total 50, so they are split.
                If structC.Dr("BUILDNO").ToString.Trim <> "" And structC.Dr("add1").ToString.Trim <> "" And (structC.Dr("BUILDNO").ToString.Trim & structC.Dr("add1").ToString.Trim).Length > 45 Then
                    Conadd = structC.Dr("BUILDNO").ToString.Trim & IIf(structC.Dr("BUILDNO").ToString.Trim <> "", "<br>", "") & structC.Dr("add1").ToString.Trim
                Else
                    Conadd = structC.Dr("BUILDNO").ToString.Trim & IIf(structC.Dr("BUILDNO").ToString.Trim <> "", ", ", "") & structC.Dr("add1").ToString.Trim
                End If
            Catch
                ' If any field read in the test above fails, the comma form is built here instead.
                ' If this also fails, the error leaves the method.
                Conadd = structC.Dr("BUILDNO").ToString.Trim & IIf(structC.Dr("BUILDNO").ToString.Trim <> "", ", ", "") & structC.Dr("add1").ToString.Trim
            End Try
            ' Each further part starts on a new line only when something came before it. add2 is
            ' written untrimmed, while AREA is trimmed.
            Conadd += IIf(Conadd <> "", "<BR>", "") & structC.Dr("add2") & IIf(structC.Dr("add2").ToString.Trim <> "", ", ", "") & structC.Dr("AREA").ToString.Trim
            Conadd += IIf(Conadd <> "", "<BR>", "") & structC.Dr("CITY") & IIf(structC.Dr("PIN").ToString <> "", " - ", "") & structC.Dr("PIN")
            ' For print types 10 and 11 in PrintOpt.CboInvType, the state stays on the city line
            ' after HtmlSpace(3); for any other type it starts a new line. A state that is not
            ' blank gets its code from GetStateCode in brackets.
            If ValriLio.PrintOpt.CboInvType.SelectedIndex = 10 Or ValriLio.PrintOpt.CboInvType.SelectedIndex = 11 Then
                Conadd += HtmlSpace(3) & structC.Dr("STATE").ToString & IIf(structC.Dr("STATE").ToString.Trim = "", "", " (" & GetStateCode(structC.Dr("STATE")) & ")")
            Else
                Conadd += IIf(Conadd <> "", "<BR>", "") & structC.Dr("STATE").ToString & IIf(structC.Dr("STATE").ToString.Trim = "", "", " (" & GetStateCode(structC.Dr("STATE")) & ")")
            End If
            Gst.Add(New Object() {"?cgstno?", PartyGst})
            Gst.Add(New Object() {"?csname?", structC.Dr("name")})
            Gst.Add(New Object() {"?csfulladd?", Conadd})

            ' Transport and vehicle come straight from the challan row. The package count is shown
            ' only when NPACK is a positive number, so zero or blank prints nothing.
            Gst.Add(New Object() {"?trmode?", structY.Dr("Transmod")})
            Gst.Add(New Object() {"?vno?", structY.Dr("VehicleNo")})
            Gst.Add(New Object() {"?tpkgs?", IIf(Val(structY.Dr("NPACK").ToString) > 0, structY.Dr("NPACK").ToString, "")})
            ' ?dtsup? and ?chdt? are both taken from the same Date field.
            Gst.Add(New Object() {"?dtsup?", DtDATE.SetDateInShowFormat(structY.Dr("Date"), True)})
            ' The place of supply is the PSTATE text, followed by its state code in brackets only
            ' when the state is not blank.
            Gst.Add(New Object() {"?plcsup?", structY.Dr("PSTATE") & IIf(structY.Dr("PSTATE").ToString.Trim = "", "", "(" & GetStateCode(structY.Dr("PSTATE")) & ")")})
            Gst.Add(New Object() {"?chno?", structY.Dr("CHNO")})
            Gst.Add(New Object() {"?chdt?", DtDATE.SetDateInShowFormat(structY.Dr("Date"), True)})
            Gst.Add(New Object() {"?ordno?", structY.Dr("OrdNo")})
            Gst.Add(New Object() {"?orddt?", DtORDDATE.SetDateInShowFormat(structY.Dr("ORDDATE"), True)})
            Gst.Add(New Object() {"?plcsup?", structY.Dr("PSTATE") & IIf(structY.Dr("PSTATE").ToString.Trim = "", "", "(" & GetStateCode(structY.Dr("PSTATE")) & ")")})

            ' Each caption from the setup array falls back to a fixed default text when it is
            ' blank, so these placeholders never print empty.
            Gst.Add(New Object() {"?lblq?", IIf(GstTool.GSetupArr(GstTool.GTIQUANTITY) = "", "Qty.", GstTool.GSetupArr(GstTool.GTIQUANTITY))})
            Gst.Add(New Object() {"?ords?", IIf(GstTool.GSetupArr(GstTool.GORDNOSTR) = "", "Order", GstTool.GSetupArr(GstTool.GORDNOSTR))})
            Gst.Add(New Object() {"?chls?", IIf(GstTool.GSetupArr(GstTool.GCHALNOSTR) = "", "Challan", GstTool.GSetupArr(GstTool.GCHALNOSTR))})
            'COMPANY SETUP SECTION
            Gst.Add(New Object() {"?transp?", IIf(GstTool.GSetupArr(GstTool.GTRANSTITLE) = "", "Transportation", GstTool.GSetupArr(GstTool.GTRANSTITLE))})
            Gst.Add(New Object() {"?custp?", IIf(GstTool.GSetupArr(GstTool.GCUSTTITLE) = "", "Details of Receiver (Billed to)", GstTool.GSetupArr(GstTool.GCUSTTITLE))})
            Gst.Add(New Object() {"?supp?", IIf(GstTool.GSetupArr(GstTool.GSUPPTITLE) = "", "Details of Consignee (Shipped to)", GstTool.GSetupArr(GstTool.GSUPPTITLE))})
            Gst.Add(New Object() {"?bussline?", GstTool.GSetupArr(GstTool.GBUSSLINE)})
            ' When the first extra column setting is "N" and the second is "Y", ?lbl1? shows the
            ' second caption; in every other case it shows the first caption.
            Gst.Add(New Object() {"?lbl1?", IIf(GstTool.GSetupArr(GstTool.GTEXTTILLBL1) = "N" And GstTool.GSetupArr(GstTool.GTEXTTILLBL2) = "Y", GstTool.GSetupArr(GstTool.GTILEBEL2), GstTool.GSetupArr(GstTool.GTILEBEL1))})
            Gst.Add(New Object() {"?lbl2?", GstTool.GSetupArr(GstTool.GTILEBEL2)})

            Dim HtmTable As Object
            ' VTR and INVHEADCOL start at the width and colspan values that the CHEADER edits
            ' below search for. Each image left out adds 64 to the width and takes one from the
            ' span, so with both images left out the width becomes 690, the span 1, and the
            ' colspan attribute is dropped.
            Dim VTR As Integer = 562
            Dim INVHEADCOL As Integer = 3

            '?CMPNAMEUSEFONT?
            If GstTool.GSetupArr(GstTool.GICMPFONTSTYLE) <> "" Then
                ' Up to the first three characters of the font-style setting each become a tag
                ' name, and blank positions are skipped.
                Dim onc As String = Mid(CStr(GstTool.GSetupArr(GstTool.GICMPFONTSTYLE)), 1, 1)
                Dim twc As String = Mid(CStr(GstTool.GSetupArr(GstTool.GICMPFONTSTYLE)), 2, 1)
                Dim thc As String = Mid(CStr(GstTool.GSetupArr(GstTool.GICMPFONTSTYLE)), 3, 1)

                Dim fw As String = IIf(onc.Trim = "", "", "<" & onc & ">") & _
                                    IIf(twc.Trim = "", "", "<" & twc & ">") & _
                                    IIf(thc.Trim = "", "", "<" & thc & ">")


                Dim ew As String = IIf(thc.Trim = "", "", "</" & thc & ">") & _
                                    IIf(twc.Trim = "", "", "</" & twc & ">") & _
                                    IIf(onc.Trim = "", "", "</" & onc & ">")


                ' The replacement only matches the exact Arial size-5 font tag around ?compname?.
                ' When no style is set but a font name is, the ElseIf branch applies the name and
                ' size without extra tags.
                filestr = filestr.Replace("<font face=""Arial"" size=""5"">?compname?</font>", "<font face=""" & CStr(GstTool.GSetupArr(GstTool.GICMPFONTN)) & """ style=""font-size:  " & CStr(GstTool.GSetupArr(GstTool.GICMPFONTS)) & "pt"">" & fw & "?compname?" & ew & "</font>")
            ElseIf GstTool.GSetupArr(GstTool.GICMPFONTN) <> "" Then
                filestr = filestr.Replace("<font face=""Arial"" size=""5"">?compname?</font>", "<font face=""" & CStr(GstTool.GSetupArr(GstTool.GICMPFONTN)) & """ style=""font-size: " & CStr(GstTool.GSetupArr(GstTool.GICMPFONTS)) & "pt"">?compname?</font>")
            End If

            ' Unless the agent setting is "Y", the whole AGNNAME section is cut from rest. The
            ' code treats element 1 of GetHtmTableInfo's result as the tagged section and elements
            ' 2 and 3 as the text before and after it. When element 1 is Nothing, rest is left as
            ' it is.
            If GstTool.GSetupArr(GstTool.GAGENTNAME) <> "Y" Then
                HtmTable = GetHtmTableInfo("<AGNNAME>", "</AGNNAME>", rest)
                If Not IsNothing(HtmTable(1)) Then
                    rest = HtmTable(2) & HtmTable(3)
                End If
            Else
                ' The agent name comes from the challan. The agent's GSTIN is added after
                ' HtmlSpace(5) only when the name is not blank and the AGENT party has a GSTNO.
                Dim agent As String = structY.Dr("AGENTNM").ToString
                If agent.Trim <> "" Then
                    Dim agngst As String = GetValue(structC.Con, "SELECT GSTNO FROM PARTY WHERE SRNO = " & structY.Dr("AGENT"), True)
                    If agngst <> "" Then
                        agent += HtmlSpace(5) & "(GSTIN : " & agngst & ")"
                    End If
                End If
                Gst.Add(New Object() {"?agent?", agent})
            End If
            Gst.Add(New Object() {"?agnstr?", IIf(GstTool.GSetupArr(GstTool.GAGNSTR) = "", "Agent", GstTool.GSetupArr(GstTool.GAGNSTR))})
            Try
                ' When CONSSAME is not "Y", the consignee is built from the challan's own
                ' C-prefixed fields: building, road and area, city and pin, state and e-mail, each
                ' joined only when present. Otherwise the receiver's name, address and GSTIN are
                ' reused. Any failed field read skips the rest of this block without an error.
                If structY.Dr("CONSSAME") <> "Y" Then
                    Conadd = structY.Dr("CBUILDNO").ToString.Trim & IIf(structY.Dr("CBUILDNO").ToString.Trim <> "", ", ", "") & structY.Dr("CBUILDNM").ToString.Trim
                    Conadd += IIf(structY.Dr("CBUILDNO").ToString.Trim <> "" Or structY.Dr("CBUILDNM").ToString.Trim <> "", "<br>", "") & structY.Dr("CROAD").ToString.Trim & IIf(structY.Dr("CROAD").ToString.Trim <> "" And structY.Dr("CAREA").ToString.Trim <> "", ", ", "") & structY.Dr("CAREA").ToString.Trim
                    Conadd += IIf(structY.Dr("CAREA").ToString.Trim <> "", "<br>", "") & structY.Dr("CCITY").ToString.Trim & IIf(structY.Dr("CPIN").ToString.Trim <> "", " - ", "") & structY.Dr("CPIN").ToString.Trim
                    Conadd += IIf(structY.Dr("CSTATE").ToString.Trim <> "", " ", "") & structY.Dr("CSTATE").ToString.Trim
                    ' The e-mail line is added only when some address text was built before it.
                    Conadd += IIf(Conadd.Trim <> "" And structY.Dr("CEMAIL").ToString.Trim <> "", "<br><u><b>Email :</b></u>" & structY.Dr("CEMAIL").ToString.Trim, "")
                    Gst.Add(New Object() {"?consname?", structY.Dr("CPARTYNM").ToString.Trim})
                    Gst.Add(New Object() {"?conaddr?", Conadd})
                    Gst.Add(New Object() {"?cngstno?", structY.Dr("CGSTNO").ToString.Trim})
                Else
                    Gst.Add(New Object() {"?consname?", structC.Dr("name")})
                    Gst.Add(New Object() {"?conaddr?", Conadd})
                    Gst.Add(New Object() {"?cngstno?", PartyGst})
                End If
            Catch
            End Try
            ' Image handling applies only outside A5; the A5 path below puts the header back
            ' without widening it.
            If A5Format = False Then
                ' A GINVIMG of 1, 2 or 3 picks CA.jpg, CS.jpg or AD.jpg from the report folder,
                ' and any higher value uses the path in GINVPATH. Zero or below means no image, so
                ' its cell is cut out and the header is widened.
                If GstTool.GSetupArr(GstTool.GINVIMG) > 0 Then
                    Gst.Add(New Object() {"?invimg?", IIf(GstTool.GSetupArr(GstTool.GINVIMG) = 1, BLANKREPORTPATH & "\CA.jpg", IIf(GstTool.GSetupArr(GstTool.GINVIMG) = 2, BLANKREPORTPATH & "\CS.jpg", IIf(GstTool.GSetupArr(GstTool.GINVIMG) = 3, BLANKREPORTPATH & "\AD.jpg", GstTool.GSetupArr(GstTool.GINVPATH))))})
                Else
                    Try
                        VTR += 64
                        INVHEADCOL -= 1
                        HtmTable = GetHtmTableInfo("<imgtd>", "</imgtd>", rest)
                        If Not IsNothing(HtmTable(1)) Then
                            rest = HtmTable(2) & HtmTable(3)
                        End If
                    Catch
                    End Try
                End If
                Try
                    ' The second image is printed only if its file exists. Otherwise its cell is
                    ' cut and the header is widened by the same 64.
                    If My.Computer.FileSystem.FileExists(GstTool.GSetupArr(GstTool.GINVPATH1)) Then
                        Gst.Add(New Object() {"?invimg1?", GstTool.GSetupArr(GstTool.GINVPATH1)})
                    Else
                        VTR += 64
                        INVHEADCOL -= 1
                        HtmTable = GetHtmTableInfo("<imgtd1>", "</imgtd1>", rest)
                        If Not IsNothing(HtmTable(1)) Then
                            rest = HtmTable(2) & HtmTable(3)
                        End If
                    End If
                    ' The CHEADER section gets solid one-pixel side borders and the colspan and
                    ' width worked out above. It is then put back in place, and its markup is also
                    ' copied into every ?chheader? mark, because String.Replace replaces all
                    ' occurrences.
                    HtmTable = GetHtmTableInfo("<CHEADER>", "</CHEADER>", rest)
                    If Not IsNothing(HtmTable(1)) Then
                        HtmTable(1) = HtmTable(1).Replace("border-left:medium none #000000; ", "border-left:1px solid;")
                        HtmTable(1) = HtmTable(1).Replace("border-right:medium none #000000;", "border-right:1px solid;")
                        ' When INVHEADCOL has fallen to 1, the colspan attribute is dropped
                        ' entirely, since an HTML span of 1 is the default.
                        If INVHEADCOL > 1 Then
                            HtmTable(1) = HtmTable(1).Replace(" colspan=""3""", " colspan=""" & CStr(INVHEADCOL) & """")
                        Else
                            HtmTable(1) = HtmTable(1).Replace(" colspan=""3""", "")
                        End If
                        HtmTable(1) = HtmTable(1).Replace(" width=""562""", " width=""" & CStr(VTR) & """")
                        rest = HtmTable(2) & HtmTable(1) & HtmTable(3)
                        rest = rest.Replace("?chheader?", HtmTable(1))
                    End If
                Catch
                End Try

            Else
                ' In A5 the header section is reassembled as it is and copied into every
                ' ?chheader? mark.
                HtmTable = GetHtmTableInfo("<CHEADER>", "</CHEADER>", rest)
                rest = HtmTable(2) & HtmTable(1) & HtmTable(3)
                rest = rest.Replace("?chheader?", HtmTable(1))
            End If


            ' Exactly one of the two table variants is kept. With the border setting "Y" and no
            ' header lines, the section without borders is cut; in every other case the bordered
            ' section is cut.
            If GstTool.GSetupArr(GstTool.GINVBORDER) = "Y" And GstTool.GSetupArr(GstTool.GNLINESHEADER) = 0 Then
                If GstTool.GSetupArr(GstTool.GNLINESHEADER) = 0 Then
                    HtmTable = GetHtmTableInfo("<TABLEWOBORDER>", "</TABLEWOBORDER>", rest)
                    If Not IsNothing(HtmTable(1)) Then
                        rest = HtmTable(2) & HtmTable(3)
                    End If
                End If
            Else
                HtmTable = GetHtmTableInfo("<TABLEWTITHBORDER>", "</TABLEWTITHBORDER>", rest)
                If Not IsNothing(HtmTable(1)) Then
                    rest = HtmTable(2) & HtmTable(3)
                End If
            End If

            ' The item query takes GFlag as the flag and the challan's SRNO as the link. It reads
            ' rows in SRNO order, so serial numbers follow that order.
            i = GFlag
            j = structY.Dr("SRNO")

            Dim PRQ As Integer = 0
            Dim PRQR As Integer = 0
            Dim MAXQR As String = ""
            Dim MAXRR As Integer = 0
            Dim mCmd = New OleDb.OleDbCommand("SELECT * FROM GGOODDET WHERE Flag = " & i & " And  SLink = " & j & " ORDER BY SRNO", structY.Con)
            Dim mDr As OleDb.OleDbDataReader = mCmd.ExecuteReader
            While mDr.Read = True
                Try
                    ' PRQR is this item's quantity decimals and PRQ is the highest seen so far; a
                    ' positive PRQR formats the quantity with PRQ. For example, items with 3 then
                    ' 1 decimals both print three decimals. Items with 0 then 2 print a whole
                    ' number, then two decimals. An item with 0 decimals after one with 2 still
                    ' prints as a whole number, because PRQR is 0.
                    PRQR = GetValue(structC.Con, "SELECT QTYDEC FROM GGOODS WHERE SRNO = " & mDr("Goods"), False)
                    If PRQ < PRQR Then
                        PRQ = PRQR
                    End If
                    If PRQR > 0 Then
                        MAXQR = Transform(mDr("Qty"), "99999999." & Replicate("9", PRQ))
                    Else
                        MAXQR = Transform(mDr("Qty"), "999999999999")
                    End If

                    ' Rate decimals are read per item and are not carried over between items.
                    MAXRR = GetValue(structC.Con, "SELECT RATEDEC FROM GGOODS WHERE SRNO = " & mDr("Goods"), False)
                    Dim GBDetPrint As String = ""
                    ' The goods detail text is fetched only when the print option's detail box is
                    ' ticked and the goods row has PRINTDET 'Y'; otherwise it stays blank.
                    If PrintOpt.chkGDet.Checked = True Then
                        GBDetPrint = GetValue(structC.Con, "SELECT Detail FROM GGOODS WHERE SRNO = " & mDr("Goods") & " AND PRINTDET = 'Y'", True)
                    End If
                    ' Stored line-break marks in the remark are turned into HTML breaks before the
                    ' description is built.
                    Dim REMARK1 As String = mDr("REMARK").ToString.Replace("<\n>", "<br>").Trim

                    Dim GBDet As String = ""
                    ' By default the description is the goods name followed by the remark on a new
                    ' line. When GPRNGDESCGNMCH is "Y" and there is a remark, the branch below
                    ' puts the remark first and the name after it.
                    GBDet = mDr("gname").ToString.Replace(vbCrLf, "<br>") & IIf(REMARK1.Trim = "" Or REMARK1.Trim = vbCrLf, "", "<br>" & REMARK1.Replace(vbCrLf, "<br>"))
                    Try
                        If GstTool.GSetupArr(GstTool.GPRNGDESCGNMCH) = "Y" And REMARK1 <> "" Then
                            GBDet = REMARK1.Replace(vbCrLf, "<br>") & IIf(REMARK1.Trim = "" Or REMARK1.Trim = vbCrLf, "", "<br>") & mDr("gname").ToString.Trim.Replace(vbCrLf, "<br>")
                        End If
                    Catch
                    End Try

                    Try
                        ' FTEXT gathers the optional item fields, each as its setup caption, a
                        ' colon and the value, only when both caption and value are present.
                        ' Numbers must be non-zero by Val, and dates must not be blank by
                        ' IsBlankDate. For example, a GTEXT1 caption "Size" with "L" and a
                        ' GNUMBER1 caption "Pcs" with 4 give "Size : L " and, on the next line,
                        ' "Pcs : 4".
                        Dim FTEXT As String = ""

                        If GstTool.GSetupArr(GstTool.GGTEXT1) <> "" And mDr("GTEXT1").ToString.Trim <> "" Then
                            FTEXT += GstTool.GSetupArr(GstTool.GGTEXT1) & " : " & mDr("GTEXT1") & " "
                        End If
                        If GstTool.GSetupArr(GstTool.GGTEXT2) <> "" And mDr("GTEXT2").ToString.Trim <> "" Then
                            FTEXT += IIf(FTEXT.Trim <> "", "<br>", "") + GstTool.GSetupArr(GstTool.GGTEXT2) & " : " & mDr("GTEXT2")
                        End If
                        If GstTool.GSetupArr(GstTool.GGTEXT3) <> "" And mDr("GTEXT3").ToString.Trim <> "" Then
                            FTEXT += IIf(FTEXT.Trim <> "", "<br>", "") + GstTool.GSetupArr(GstTool.GGTEXT3) & " : " & mDr("GTEXT3")
                        End If
                        If GstTool.GSetupArr(GstTool.GGTEXT4) <> "" And mDr("GTEXT4").ToString.Trim <> "" Then
                            FTEXT += IIf(FTEXT.Trim <> "", "<br>", "") + GstTool.GSetupArr(GstTool.GGTEXT4) & " : " & mDr("GTEXT4")
                        End If
                        If GstTool.GSetupArr(GstTool.GGTEXT5) <> "" And mDr("GTEXT5").ToString.Trim <> "" Then
                            FTEXT += IIf(FTEXT.Trim <> "", "<br>", "") + GstTool.GSetupArr(GstTool.GGTEXT5) & " : " & mDr("GTEXT5")
                        End If
                        If GstTool.GSetupArr(GstTool.GGTEXT6) <> "" And mDr("GTEXT6").ToString.Trim <> "" Then
                            FTEXT += IIf(FTEXT.Trim <> "", "<br>", "") + GstTool.GSetupArr(GstTool.GGTEXT6) & " : " & mDr("GTEXT6")
                        End If
                        If GstTool.GSetupArr(GstTool.GGTEXT7) <> "" And mDr("GTEXT7").ToString.Trim <> "" Then
                            FTEXT += IIf(FTEXT.Trim <> "", "<br>", "") + GstTool.GSetupArr(GstTool.GGTEXT7) & " : " & mDr("GTEXT7")
                        End If
                        If GstTool.GSetupArr(GstTool.GGTEXT8) <> "" And mDr("GTEXT8").ToString.Trim <> "" Then
                            FTEXT += IIf(FTEXT.Trim <> "", "<br>", "") + GstTool.GSetupArr(GstTool.GGTEXT8) & " : " & mDr("GTEXT8")
                        End If

                        If GstTool.GSetupArr(GstTool.GGNUMBER1) <> "" And Val(mDr("GNUMBER1").ToString.Trim) <> 0 Then
                            FTEXT += IIf(FTEXT.Trim <> "", "<br>", "") + GstTool.GSetupArr(GstTool.GGNUMBER1) & " : " & mDr("GNUMBER1")
                        End If
                        If GstTool.GSetupArr(GstTool.GGNUMBER2) <> "" And Val(mDr("GNUMBER2").ToString.Trim) <> 0 Then
                            FTEXT += IIf(FTEXT.Trim <> "", "<br>", "") + GstTool.GSetupArr(GstTool.GGNUMBER2) & " : " & mDr("GNUMBER2")
                        End If
                        If GstTool.GSetupArr(GstTool.GGNUMBER3) <> "" And Val(mDr("GNUMBER3").ToString.Trim) <> 0 Then
                            FTEXT += IIf(FTEXT.Trim <> "", "<br>", "") + GstTool.GSetupArr(GstTool.GGNUMBER3) & " : " & mDr("GNUMBER3")
                        End If
                        If GstTool.GSetupArr(GstTool.GGNUMBER4) <> "" And Val(mDr("GNUMBER4").ToString.Trim) <> 0 Then
                            FTEXT += IIf(FTEXT.Trim <> "", "<br>", "") + GstTool.GSetupArr(GstTool.GGNUMBER4) & " : " & mDr("GNUMBER4")
                        End If

                        If GstTool.GSetupArr(GstTool.GGDATE1) <> "" And ToolModule.IsBlankDate(mDr("GDATE1").ToString.Trim, False) = False Then
                            FTEXT += IIf(FTEXT.Trim <> "", "<br>", "") + GstTool.GSetupArr(GstTool.GGDATE1) & " : " & SetDateInShowFormat(mDr("GDATE1"))
                        End If
                        If GstTool.GSetupArr(GstTool.GGDATE2) <> "" And ToolModule.IsBlankDate(mDr("GDATE2").ToString.Trim, False) = False Then
                            FTEXT += IIf(FTEXT.Trim <> "", "<br>", "") + GstTool.GSetupArr(GstTool.GGDATE2) & " : " & SetDateInShowFormat(mDr("GDATE2"))
                        End If
                        If FTEXT.Trim <> "" Or REMARK1.Trim <> vbCrLf Then
                            ' The extra fields follow the description after an upper-case break,
                            ' with any CRLF in them also turned into breaks.
                            GBDet += IIf(GBDet.Trim = "", "", "<BR>") + FTEXT.Replace(vbCrLf, "<br>")
                        End If
                    Catch
                    End Try

                    ' The two extra columns carry balno and desno only when their column settings
                    ' are "Y"; otherwise they are blank.
                    Dim UNT As String = IIf(GstTool.GSetupArr(GstTool.GTEXTTILLBL1) = "Y", mDr("balno").ToString.Trim, "")
                    Dim SBM As String = IIf(GstTool.GSetupArr(GstTool.GTEXTTILLBL2) = "Y", mDr("desno").ToString.Trim, "")
                    ' Each item row holds nine values in the same order as the placeholders given
                    ' with INVREC: a serial such as "1.", the description plus detail, quantity,
                    ' unit, rate, line value, code and the two extra columns.
                    Goods.Add(New Object() {MaxL & ".", _
                                            GBDet & IIf(GBDetPrint.Trim <> "", "<br>" & GBDetPrint, ""), _
                                            MAXQR, _
                                            mDr("unitstr").ToString.Trim, _
                                            Transform(mDr("Rate"), "999999." & Replicate("9", MAXRR)), _
                                            Transform(mDr("GTOT1"), "9999999.99"), _
                                            mDr("GCODE").ToString.Trim, _
                                            UNT, SBM})
                    ' The extra columns are totalled only when their total setting is "Y" and the
                    ' value is numeric, so text values are shown but not added.
                    If GstTool.GSetupArr(GstTool.GTEXTTILLBLTOT1) = "Y" And IsNumeric(UNT) = True Then
                        D1 += Val(UNT)
                    End If
                    If GstTool.GSetupArr(GstTool.GTEXTTILLBLTOT2) = "Y" And IsNumeric(SBM) = True Then
                        D2 += Val(SBM)
                    End If

                    ' The quantity total adds the raw Qty, then the serial advances. If an error
                    ' occurs earlier in the row, the row is dropped and the serial is not
                    ' advanced.
                    TOTQTY2 += mDr("Qty")
                    MaxL += 1
                Catch
                End Try
            End While
            ' The item reader is closed before any later step runs.
            DisposeCmd(mCmd, mDr, Nothing)
            ' lbreak is the last row index to pad up to: 19 on a full page and 7 on a half page.
            Dim lbreak As Integer = 19
            If ChkHalf.Checked Then
                lbreak = 7
                ' On half pages the FORMAT3 sections are cut. With two copies, the second copy's
                ' C-suffixed sections are pruned by the same rules used for the main copy below,
                ' so both copies end up with the same column layout.
                HtmTable = GetHtmTableInfo("<FORMAT3>", "</FORMAT3>", rest)
                If Not IsNothing(HtmTable(1)) Then
                    rest = HtmTable(2) & HtmTable(3)
                End If
                HtmTable = GetHtmTableInfo("<FORMAT3C>", "</FORMAT3C>", rest)
                If Not IsNothing(HtmTable(1)) Then
                    rest = HtmTable(2) & HtmTable(3)
                End If

                If ChkHalf2Copy.Checked Then
                    ' With GCHALLANOPT 1, every FORMAT1 section and FORMAT2_3 are cut, and one
                    ' FORMAT2 variant stays. FORMAT2_2 stays when both extra columns are "Y",
                    ' FORMAT2_1 when just one is, and FORMAT2 when neither is.
                    If GstTool.GSetupArr(GstTool.GCHALLANOPT) = 1 Then
                        '1 X 1
                        HtmTable = GetHtmTableInfo("<FORMAT1C>", "</FORMAT1C>", rest)
                        If Not IsNothing(HtmTable(1)) Then
                            rest = HtmTable(2) & HtmTable(3)
                        End If

                        HtmTable = GetHtmTableInfo("<FORMAT1_1C>", "</FORMAT1_1C>", rest)
                        If Not IsNothing(HtmTable(1)) Then
                            rest = HtmTable(2) & HtmTable(3)
                        End If
                        HtmTable = GetHtmTableInfo("<FORMAT1_2C>", "</FORMAT1_2C>", rest)
                        If Not IsNothing(HtmTable(1)) Then
                            rest = HtmTable(2) & HtmTable(3)
                        End If
                        HtmTable = GetHtmTableInfo("<FORMAT1_3C>", "</FORMAT1_3C>", rest)
                        If Not IsNothing(HtmTable(1)) Then
                            rest = HtmTable(2) & HtmTable(3)
                        End If
                        'FORMAT2_3
                        HtmTable = GetHtmTableInfo("<FORMAT2_3C>", "</FORMAT2_3C>", rest)
                        If Not IsNothing(HtmTable(1)) Then
                            rest = HtmTable(2) & HtmTable(3)
                        End If

                        If GstTool.GSetupArr(GstTool.GTEXTTILLBL1) = "Y" And GstTool.GSetupArr(GstTool.GTEXTTILLBL2) = "Y" Then
                            HtmTable = GetHtmTableInfo("<FORMAT2C>", "</FORMAT2C>", rest)
                            If Not IsNothing(HtmTable(1)) Then
                                rest = HtmTable(2) & HtmTable(3)
                            End If
                            HtmTable = GetHtmTableInfo("<FORMAT2_1C>", "</FORMAT2_1C>", rest)
                            If Not IsNothing(HtmTable(1)) Then
                                rest = HtmTable(2) & HtmTable(3)
                            End If
                        Else
                            'FORMAT2
                            HtmTable = GetHtmTableInfo("<FORMAT2_2C>", "</FORMAT2_2C>", rest)
                            If Not IsNothing(HtmTable(1)) Then
                                rest = HtmTable(2) & HtmTable(3)
                            End If

                            If GstTool.GSetupArr(GstTool.GTEXTTILLBL1) = "Y" Or GstTool.GSetupArr(GstTool.GTEXTTILLBL2) = "Y" Then
                                HtmTable = GetHtmTableInfo("<FORMAT2C>", "</FORMAT2C>", rest)
                                If Not IsNothing(HtmTable(1)) Then
                                    rest = HtmTable(2) & HtmTable(3)
                                End If
                            Else
                                HtmTable = GetHtmTableInfo("<FORMAT2_1C>", "</FORMAT2_1C>", rest)
                                If Not IsNothing(HtmTable(1)) Then
                                    rest = HtmTable(2) & HtmTable(3)
                                End If
                            End If
                        End If

                    Else
                        'FORMAT2
                        HtmTable = GetHtmTableInfo("<FORMAT2C>", "</FORMAT2C>", rest)
                        If Not IsNothing(HtmTable(1)) Then
                            rest = HtmTable(2) & HtmTable(3)
                        End If
                        HtmTable = GetHtmTableInfo("<FORMAT2_1C>", "</FORMAT2_1C>", rest)
                        If Not IsNothing(HtmTable(1)) Then
                            rest = HtmTable(2) & HtmTable(3)
                        End If
                        HtmTable = GetHtmTableInfo("<FORMAT2_2C>", "</FORMAT2_2C>", rest)
                        If Not IsNothing(HtmTable(1)) Then
                            rest = HtmTable(2) & HtmTable(3)
                        End If
                        HtmTable = GetHtmTableInfo("<FORMAT1_3C>", "</FORMAT1_3C>", rest)
                        If Not IsNothing(HtmTable(1)) Then
                            rest = HtmTable(2) & HtmTable(3)
                        End If
                        'FORMAT2_3
                        HtmTable = GetHtmTableInfo("<FORMAT2_3C>", "</FORMAT2_3C>", rest)
                        If Not IsNothing(HtmTable(1)) Then
                            rest = HtmTable(2) & HtmTable(3)
                        End If

                        ' Outside option 1, the FORMAT2 sections and FORMAT1_3 are cut. FORMAT1_2,
                        ' FORMAT1_1 or FORMAT1 then stays for two, one or no extra columns.
                        If GstTool.GSetupArr(GstTool.GTEXTTILLBL1) = "Y" And GstTool.GSetupArr(GstTool.GTEXTTILLBL2) = "Y" Then
                            HtmTable = GetHtmTableInfo("<FORMAT1C>", "</FORMAT1C>", rest)
                            If Not IsNothing(HtmTable(1)) Then
                                rest = HtmTable(2) & HtmTable(3)
                            End If

                            HtmTable = GetHtmTableInfo("<FORMAT1_1C>", "</FORMAT1_1C>", rest)
                            If Not IsNothing(HtmTable(1)) Then
                                rest = HtmTable(2) & HtmTable(3)
                            End If
                        Else
                            HtmTable = GetHtmTableInfo("<FORMAT1_2C>", "</FORMAT1_2C>", rest)
                            If Not IsNothing(HtmTable(1)) Then
                                rest = HtmTable(2) & HtmTable(3)
                            End If
                            If GstTool.GSetupArr(GstTool.GTEXTTILLBL1) = "Y" Or GstTool.GSetupArr(GstTool.GTEXTTILLBL2) = "Y" Then
                                HtmTable = GetHtmTableInfo("<FORMAT1C>", "</FORMAT1C>", rest)
                                If Not IsNothing(HtmTable(1)) Then
                                    rest = HtmTable(2) & HtmTable(3)
                                End If
                            Else
                                HtmTable = GetHtmTableInfo("<FORMAT1_1C>", "</FORMAT1_1C>", rest)
                                If Not IsNothing(HtmTable(1)) Then
                                    rest = HtmTable(2) & HtmTable(3)
                                End If
                            End If
                        End If
                    End If
                End If
            End If

            Dim [rem] As String = ""
            Dim rn As Integer = 0
            Dim maxrn As Integer
            For maxrn = 0 To Goods.Count - 1
                ' Descriptions are lower-cased so that upper-case breaks, such as the one before
                ' the extra-field text, are counted as well. Each break takes up one padding row.
                [rem] = Goods(maxrn)(1).ToString.ToLower
                ' Each pass drops everything up to and including the break just found, so every
                ' break is counted once.
                While [rem].IndexOf("<br>") > -1
                    rn += 1
                    [rem] = [rem].Substring([rem].IndexOf("<br>") + 4)
                End While
            Next
            ' Many breaks can push lbreak below the item count or even below zero; the padding
            ' loop then does not run.
            lbreak = lbreak - rn
            ' Goods.Count is read once, before any blank row is added. Example: on a full page
            ' with 5 items and 3 breaks, lbreak is 19 - 3 = 16, and rows 5 to 16 add 12 blanks.
            ' If lbreak is below the item count, no blanks are added.
            For BlankNo As Integer = Goods.Count To lbreak
                ' BlankRow(9) gives ten slots, one more than an item row's nine, and it is handed
                ' to afill with HtmlSpace(0) before being added.
                Dim BlankRow(9) As Object
                afill(BlankRow, HtmlSpace(0), 0)
                Goods.Add(BlankRow)
            Next
            ' INVREC pairs the item rows with their nine placeholders in column order. The same
            ' list is offered again as INVREC2 for the second copy of two-copy and A5 templates.
            Gst.Add(New Object() {"INVREC", New Object() {Goods, "?s?", "?part?", "?qty?", "?unit?", "?rate?", "?tval?", "?hc?", "?val1?", "?val2?"}})
            If ChkHalf2Copy.Checked = True Or A5Format = True Then
                Gst.Add(New Object() {"INVREC2", New Object() {Goods, "?s?", "?part?", "?qty?", "?unit?", "?rate?", "?tval?", "?hc?", "?val1?", "?val2?"}})
            End If
            ' The extra-column totals, the quantity total and the amount are written straight into
            ' rest rather than through Gst. A zero or negative extra total prints blank.
            If D1 > 0 Then
                rest = rest.Replace("?tval1?", Transform(D1, "999999999999").Trim)
            Else
                rest = rest.Replace("?tval1?", "")
            End If
            If D2 > 0 Then
                rest = rest.Replace("?tval2?", Transform(D2, "999999999999").Trim)
            Else
                rest = rest.Replace("?tval2?", "")
            End If

            ' The quantity total uses PRQ, the most decimals among all items read, so it shows at
            ' least the precision of any single line.
            If PRQ > 0 Then
                rest = rest.Replace("?tqty?", Transform(TOTQTY2, "99999999." & Replicate("9", PRQ)))
            Else
                rest = rest.Replace("?tqty?", Transform(TOTQTY2, "999999999999"))
            End If
            ' ?ttval? comes from the challan's stored AMOUNT, not from adding up the printed line
            ' values.
            rest = rest.Replace("?ttval?", Transform(structY.Dr("AMOUNT"), "9999999999.99"))
            Gst.Add(New Object() {"?rem?", structY.Dr("remark")})
            ' Main-copy pruning follows the same choice as the second copy. Option 1 keeps one
            ' FORMAT2 variant and any other value keeps one FORMAT1 variant, picked by how many
            ' extra columns are on.
            If GstTool.GSetupArr(GstTool.GCHALLANOPT) = 1 Then
                '1 X 1
                HtmTable = GetHtmTableInfo("<FORMAT1>", "</FORMAT1>", rest)
                If Not IsNothing(HtmTable(1)) Then
                    rest = HtmTable(2) & HtmTable(3)
                End If
                HtmTable = GetHtmTableInfo("<FORMAT1_1>", "</FORMAT1_1>", rest)
                If Not IsNothing(HtmTable(1)) Then
                    rest = HtmTable(2) & HtmTable(3)
                End If
                HtmTable = GetHtmTableInfo("<FORMAT1_2>", "</FORMAT1_2>", rest)
                If Not IsNothing(HtmTable(1)) Then
                    rest = HtmTable(2) & HtmTable(3)
                End If
                HtmTable = GetHtmTableInfo("<FORMAT1_3>", "</FORMAT1_3>", rest)
                If Not IsNothing(HtmTable(1)) Then
                    rest = HtmTable(2) & HtmTable(3)
                End If
                HtmTable = GetHtmTableInfo("<FORMAT2_3>", "</FORMAT2_3>", rest)
                If Not IsNothing(HtmTable(1)) Then
                    rest = HtmTable(2) & HtmTable(3)
                End If
                If GstTool.GSetupArr(GstTool.GTEXTTILLBL1) = "Y" And GstTool.GSetupArr(GstTool.GTEXTTILLBL2) = "Y" Then
                    'FORMAT2
                    HtmTable = GetHtmTableInfo("<FORMAT2>", "</FORMAT2>", rest)
                    If Not IsNothing(HtmTable(1)) Then
                        rest = HtmTable(2) & HtmTable(3)
                    End If

                    HtmTable = GetHtmTableInfo("<FORMAT2_1>", "</FORMAT2_1>", rest)
                    If Not IsNothing(HtmTable(1)) Then
                        rest = HtmTable(2) & HtmTable(3)
                    End If
                Else
                    'FORMAT2
                    HtmTable = GetHtmTableInfo("<FORMAT2_2>", "</FORMAT2_2>", rest)
                    If Not IsNothing(HtmTable(1)) Then
                        rest = HtmTable(2) & HtmTable(3)
                    End If
                    If GstTool.GSetupArr(GstTool.GTEXTTILLBL1) = "Y" Or GstTool.GSetupArr(GstTool.GTEXTTILLBL2) = "Y" Then
                        HtmTable = GetHtmTableInfo("<FORMAT2>", "</FORMAT2>", rest)
                        If Not IsNothing(HtmTable(1)) Then
                            rest = HtmTable(2) & HtmTable(3)
                        End If
                    Else
                        HtmTable = GetHtmTableInfo("<FORMAT2_1>", "</FORMAT2_1>", rest)
                        If Not IsNothing(HtmTable(1)) Then
                            rest = HtmTable(2) & HtmTable(3)
                        End If
                    End If

                End If
            Else
                'FORMAT2
                HtmTable = GetHtmTableInfo("<FORMAT2>", "</FORMAT2>", rest)
                If Not IsNothing(HtmTable(1)) Then
                    rest = HtmTable(2) & HtmTable(3)
                End If

                HtmTable = GetHtmTableInfo("<FORMAT2_1>", "</FORMAT2_1>", rest)
                If Not IsNothing(HtmTable(1)) Then
                    rest = HtmTable(2) & HtmTable(3)
                End If
                HtmTable = GetHtmTableInfo("<FORMAT2_2>", "</FORMAT2_2>", rest)
                If Not IsNothing(HtmTable(1)) Then
                    rest = HtmTable(2) & HtmTable(3)
                End If
                HtmTable = GetHtmTableInfo("<FORMAT2_3>", "</FORMAT2_3>", rest)
                If Not IsNothing(HtmTable(1)) Then
                    rest = HtmTable(2) & HtmTable(3)
                End If

                HtmTable = GetHtmTableInfo("<FORMAT1_3>", "</FORMAT1_3>", rest)
                If Not IsNothing(HtmTable(1)) Then
                    rest = HtmTable(2) & HtmTable(3)
                End If
                If GstTool.GSetupArr(GstTool.GTEXTTILLBL1) = "Y" And GstTool.GSetupArr(GstTool.GTEXTTILLBL2) = "Y" Then
                    HtmTable = GetHtmTableInfo("<FORMAT1>", "</FORMAT1>", rest)
                    If Not IsNothing(HtmTable(1)) Then
                        rest = HtmTable(2) & HtmTable(3)
                    End If

                    HtmTable = GetHtmTableInfo("<FORMAT1_1>", "</FORMAT1_1>", rest)
                    If Not IsNothing(HtmTable(1)) Then
                        rest = HtmTable(2) & HtmTable(3)
                    End If
                Else
                    HtmTable = GetHtmTableInfo("<FORMAT1_2>", "</FORMAT1_2>", rest)
                    If Not IsNothing(HtmTable(1)) Then
                        rest = HtmTable(2) & HtmTable(3)
                    End If
                    If GstTool.GSetupArr(GstTool.GTEXTTILLBL1) = "Y" Or GstTool.GSetupArr(GstTool.GTEXTTILLBL2) = "Y" Then
                        HtmTable = GetHtmTableInfo("<FORMAT1>", "</FORMAT1>", rest)
                        If Not IsNothing(HtmTable(1)) Then
                            rest = HtmTable(2) & HtmTable(3)
                        End If
                    Else
                        HtmTable = GetHtmTableInfo("<FORMAT1_1>", "</FORMAT1_1>", rest)
                        If Not IsNothing(HtmTable(1)) Then
                            rest = HtmTable(2) & HtmTable(3)
                        End If
                    End If
                End If
            End If
            ' Consignee entries are added again from the challan's C-prefixed fields whatever
            ' CONSSAME holds. From this point Gst can hold more than one entry for the same
            ' consignee placeholders.
            Try
                Conadd = ""
                Conadd = structY.Dr("CBUILDNO").ToString.Trim & IIf(structY.Dr("CBUILDNO").ToString.Trim <> "", ", ", "") & structY.Dr("CBUILDNM").ToString.Trim
                Conadd += IIf(structY.Dr("CBUILDNO").ToString.Trim <> "" Or structY.Dr("CBUILDNM").ToString.Trim <> "", "<br>", "") & structY.Dr("CROAD").ToString.Trim & IIf(structY.Dr("CROAD").ToString.Trim <> "" And structY.Dr("CAREA").ToString.Trim <> "", ", ", "") & structY.Dr("CAREA").ToString.Trim
                Conadd += IIf(structY.Dr("CAREA").ToString.Trim <> "", "<br>", "") & structY.Dr("CCITY").ToString.Trim & IIf(structY.Dr("CPIN").ToString.Trim <> "", " - ", "") & structY.Dr("CPIN").ToString.Trim
                Conadd += IIf(structY.Dr("CSTATE").ToString.Trim <> "", " ", "") & structY.Dr("CSTATE").ToString.Trim
                Conadd += IIf(Conadd.Trim <> "" And structY.Dr("CEMAIL").ToString.Trim <> "", "<br><u><b>Email :</b></u>" & structY.Dr("CEMAIL").ToString.Trim, "")
                Gst.Add(New Object() {"?consname?", structY.Dr("CPARTYNM").ToString.Trim})
                Gst.Add(New Object() {"?conaddr?", Conadd})
                Gst.Add(New Object() {"?cngstno?", structY.Dr("CGSTNO").ToString.Trim})
            Catch
            End Try
            'CHECK HEADER IS AFTER
            If GstTool.GSetupArr(GstTool.GNLINESHEADER) > 0 Then

                HtmTable = GetHtmTableInfo("<CHEADER>", "</CHEADER>", rest)
                If Not IsNothing(HtmTable(2)) Then
                    Dim CHEADER As String = ""
                    For i = 1 To GstTool.GSetupArr(GstTool.GNLINESHEADER)
                        CHEADER += "<br>"
                    Next
                    rest = CHEADER
                    rest += HtmTable(2)
                    rest += HtmTable(3)
                End If
            End If
            Try
                Conadd = ""
                Conadd = structY.Dr("CBUILDNO").ToString.Trim & IIf(structY.Dr("CBUILDNO").ToString.Trim <> "", ", ", "") & structY.Dr("CBUILDNM").ToString.Trim
                Conadd += IIf(structY.Dr("CBUILDNO").ToString.Trim <> "" Or structY.Dr("CBUILDNM").ToString.Trim <> "", "<br>", "") & structY.Dr("CROAD").ToString.Trim & IIf(structY.Dr("CROAD").ToString.Trim <> "" And structY.Dr("CAREA").ToString.Trim <> "", ", ", "") & structY.Dr("CAREA").ToString.Trim
                Conadd += IIf(structY.Dr("CAREA").ToString.Trim <> "", "<br>", "") & structY.Dr("CCITY").ToString.Trim & IIf(structY.Dr("CPIN").ToString.Trim <> "", " - ", "") & structY.Dr("CPIN").ToString.Trim
                Conadd += IIf(structY.Dr("CSTATE").ToString.Trim <> "", " ", "") & structY.Dr("CSTATE").ToString.Trim
                Conadd += IIf(Conadd.Trim <> "" And structY.Dr("CEMAIL").ToString.Trim <> "", "<br><u><b>Email :</b></u>" & structY.Dr("CEMAIL").ToString.Trim, "")
                ' This set puts an underlined "Consignee To" caption and a break ahead of the
                ' consignee name when that name is not blank.
                Gst.Add(New Object() {"?consname?", IIf(structY.Dr("CPARTYNM").ToString.Trim <> "", "<u>Consignee To</u> <br>", "") & structY.Dr("CPARTYNM").ToString.Trim})
                Gst.Add(New Object() {"?conaddr?", Conadd})
                Gst.Add(New Object() {"?cngstno?", structY.Dr("CGSTNO").ToString.Trim})
            Catch
            End Try

        Catch ex As Exception
            ' Throw without an argument passes the original exception, with its stack trace, on to
            ' the caller.
            Throw
        End Try


        ' Every placeholder and item table collected in Gst is applied to rest here.
        rest = PrintReportArr(Gst, rest)


        Return rest
    End Function

End Class
End Namespace
