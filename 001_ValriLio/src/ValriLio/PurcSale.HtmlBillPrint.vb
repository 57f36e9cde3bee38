' Produces one sale bill, chosen by its row in the bill grid, either as a filled HTML template
' body or as 78-column text lines passed to PrintLine. PrintHtmlBill reads the SALE row and its
' PARTY row through the shared structY and structC command/reader pairs, picks a template file,
' and then takes one of two paths depending on whether PrintOpt.RdSpec is checked. The HTML path
' builds a list of placeholder/value pairs, plus row tables for tax numbers, items and totals, and
' hands that list with the template body to PrintReportArr. The text path writes the header,
' items, tax and charge lines and a footer in fixed columns. Both paths read the same GOODDET item
' rows and keep running quantity, count and line counters, which decide how much blank padding the
' bill gets. The shared filestr is overwritten with the template text and, on the text path,
' restored from a copy saved before that.
Imports MessagingToolkit.QRCode.Codec
Imports System.Windows.Forms
Imports mySWTOOL
Imports myGTOOL
Imports mySWTOOL.melraRel
Namespace ValriLio
Partial Public Class PurcSale
    Inherits Form

    ''' <summary>
    ''' AddReq decides whether the company heading is produced: filled in on the HTML path, and
    ''' printed or replaced by seven blank lines on the text path. BillId is a row index into
    ''' DGrdLst, and the SALE serial number is read from that row's DgSRNO cell. On the HTML path
    ''' the return value is the body filled by PrintReportArr. On the text path it is whatever line
    ''' was assembled last, because the bill itself has already gone out through PrintLine. After an
    ''' error it is whatever LoopStr held when the exception was thrown.
    ''' </summary>
    Private Function PrintHtmlBill(AddReq As Boolean, BillId As Integer) As String
        Dim TxtStr As String = ""
        Dim LoopStr As String = ""
        ' Invcnt numbers the items starting at 1 and is later reused as the loop index over the
        ' totals rows. Brkpt and PrnSrno hold the two GOODDET filter values.
        Dim Invcnt, Brkpt, PrnSrno As Integer
        ' Ctr counts lines already used on the page, and the padding steps subtract it from a
        ' fixed budget. Tqty sums item Qty and grndtot sums item Count, and both are shown on the
        ' sub-total row.
        Dim Ctr As Integer = 0
        Dim Tqty As Double = 0
        Dim grndtot As Double = 0
        ' isprinted chooses between one KeyVal row per item and packing every item into the single
        ' row KeyVal(0). It is set False here, and this method never assigns it again.
        Dim isprinted As Boolean
        isprinted = False
        Dim PrnRate As String
        ' SetupArr(SNOTDEC) chooses between two money masks for Transform: one ending in ".99" and
        ' one without any decimal part. IIf returns an Object, which is converted to the String
        ' PrnRate.
        PrnRate = IIf(SetupArr(SNOTDEC), "9999999999", "9999999999.99")
        ' On the HTML path these sums are built from per-item tax columns. When a sum is positive
        ' it is shown in parentheses after its tax label, for example "Service Tax(45)".
        Dim stax, ec, she, sbc, vat, advtx, kkc As Double
        Dim btyp4 As Boolean
        btyp4 = False
        Invcnt = 1
        Tqty = 0
        grndtot = 0
        Try
            Invcnt = 1
            Tqty = 0
            grndtot = 0
            ' MARK is cleared on the SALE row before the row is read. Val turns the grid cell into
            ' a number, so the SQL receives a plain numeral, and an empty cell becomes 0.
            DBQuery(structY.Con, "UPDATE SALE SET [MARK] = FALSE WHERE SRNO = " & Val(DGrdLst(DgSRNO.Name, BillId).Value), True, True, "")
            structY.Cmd = New OleDb.OleDbCommand("SELECT * FROM SALE WHERE SRNO = " & Val(DGrdLst(DgSRNO.Name, BillId).Value), structY.Con)
            structY.Dr = structY.Cmd.ExecuteReader
            ' The result of Read is not tested. If no SALE row matches, the first field access
            ' throws, and the outer Catch shows the message box.
            structY.Dr.Read()
            ' The PARTY row is found through SALE.PARTY. Both readers stay open until the end of
            ' the Try block, or until the Catch disposes them.
            structC.Cmd = New OleDb.OleDbCommand("SELECT * FROM PARTY WHERE SRNO = " & structY.Dr("PARTY"), structC.Con)
            structC.Dr = structC.Cmd.ExecuteReader
            structC.Dr.Read()
            ' pDay is the difference between the sale Date and Due as computed by
            ' GetDateDifference. The HTML path shows it when it is above 0, and the text path
            ' shows it when it is not 0.
            Dim pDay As Double = GetDateDifference(structY.Dr("Date"), structY.Dr("Due"), True)
            ' A GFLAG of "Y" selects BILL1.HTML, adds a per-item tax letter column, and sends the
            ' totals through the first tax block below.
            Dim g_vat As String = GetValue(structY.Con, "SELECT GFLAG FROM SALE WHERE [SRNO] = " & Val(DGrdLst(DgSRNO.Name, BillId).Value), True)
            ' btyp4 marks INVCTYPE 4, which gets its own template, shows CATEGORY in place of
            ' quantity, uses a shorter customer address with separate mobile and PAN fields, and
            ' gets fewer padding lines.
            If Val(structY.Dr("INVCTYPE").ToString) = 4 Then btyp4 = True
            ' These short labels become the long ones only for the customised template. The
            ' customised totals matching further down accepts either form.
            Dim SBCCess As String = "SBC"
            Dim KKcess As String = "KKC"
            ' The text form (PrintLine, into filestr) goes on from the bills before it, not from the template read below.
            Dim TextBills As String = filestr
            ' The template is chosen in a fixed order. The customised file wins when both the
            ' setting is on and its folder exists. Otherwise INVCTYPE 4 gets BILL2, GFLAG "Y" gets
            ' BILL1, and everything else gets BILL. For example, a type 4 bill with GFLAG "Y" and
            ' no customisation uses BILL2.HTML.
            If SetupArr(SCUSTOMISEINV) And My.Computer.FileSystem.DirectoryExists(CustomiseInvPath) Then
                filestr = My.Computer.FileSystem.ReadAllText(CustomiseInvPath & "\BILL21.HTML")
                SBCCess = "Swachh Bharat Cess"
                KKcess = "Krishi Kalyan Cess"
            Else
                If btyp4 Then
                    filestr = My.Computer.FileSystem.ReadAllText(BLANKREPORTPATH & "\BILL2.HTML")
                Else
                    If g_vat = "Y" Then
                        filestr = My.Computer.FileSystem.ReadAllText(BLANKREPORTPATH & "\BILL1.HTML")
                    Else
                        filestr = My.Computer.FileSystem.ReadAllText(BLANKREPORTPATH & "\BILL.HTML")
                    End If
                End If
            End If
            ' LoopStr takes the text between the first "<body>" and the first "</body>", and the 6
            ' is the length of "<body>". The tags have to appear in exactly this lower-case form.
            ' If "</body>" is absent, Substring throws and the outer Catch reports the error.
            LoopStr = filestr.Substring(filestr.IndexOf("<body>") + 6, filestr.IndexOf("</body>") - (filestr.IndexOf("<body>") + 6))

            ' When RdSpec is checked the bill is built as HTML. Otherwise it is written as text
            ' lines.
            If PrintOpt.RdSpec.Checked Then
                ' SPTModify collects {placeholder, value} pairs, plus named entries that carry a
                ' row list followed by that row's column placeholders. SPBModify is a scratch list
                ' of rows that is reused for different tables, and KeyVal holds the item rows.
                Dim SPTModify As New ArrayList
                Dim SPBModify As New ArrayList
                Dim KeyVal As New ArrayList
                ' When AddReq is false, the company name and address are replaced by the filler
                ' from HtmlSpace(0).
                SPTModify.Add({"?compname?", IIf(AddReq, CompArr(CNAME), HtmlSpace(0))})
                ' IIf evaluates both of its branches, so every CompArr field used here is read
                ' even when AddReq is false. Fax appears only after a phone number, the website
                ' only after an e-mail address, and each value is wrapped in bold.
                SPTModify.Add({"?fulladdress?", IIf(AddReq, "<b>" & CompArr(CADD1) & ", " & CompArr(CADD2) & "<br>" & CompArr(CAREA) & ", " & CompArr(CCITY) & " - " & CompArr(CPIN) & "</b>" & "<br>" & IIf(CompArr(CPHONE) <> "", "Phone : " & "<b>" & CompArr(CPHONE) & "</b>" & IIf(CompArr(CFAX) <> "", "  Fax :" & "<b>" & CompArr(CFAX) & "</b>", ""), "") & IIf(CompArr(CEMAIL) <> "", HtmlSpace(0) & HtmlSpace(0) & "<br>e-Mail : " & "<b>" & CompArr(CEMAIL) & "</b>" & IIf(CompArr(CWEBSITE) <> "", HtmlSpace(0) & HtmlSpace(0) & "Website :" & "<b>" & CompArr(CWEBSITE) & "</b>", ""), ""), HtmlSpace(0))})
                ' Types 1 to 5 have fixed titles. Any other value uses the sale's own OINVCTYPE
                ' text, and falls back to the plain title when that text is blank.
                Select Case Val(structY.Dr("INVCTYPE").ToString)
                    Case 1
                        SPTModify.Add({"?invtype?", "R E T A I L " & HtmlSpace(2) & "I N V O I C E"})
                    Case 2
                        SPTModify.Add({"?invtype?", "T A X  " & HtmlSpace(2) & "I N V O I C E"})
                    Case 3
                        SPTModify.Add({"?invtype?", "S E R V I C E  " & HtmlSpace(2) & "I N V O I C E"})
                    Case 4
                        SPTModify.Add({"?invtype?", "P R O F E S S I O N A L   " & HtmlSpace(2) & "I N V O I C E"})
                    Case 5
                        SPTModify.Add({"?invtype?", "I N V O I C E"})
                    Case Else
                        SPTModify.Add({"?invtype?", IIf(structY.Dr("OINVCTYPE").ToString.Trim = "", "I N V O I C E", structY.Dr("OINVCTYPE"))})
                End Select
                ' SINVIMG values 1, 2 and 3 pick one of three image files in BLANKREPORTPATH. Any
                ' other positive value uses the path stored in SINVPATH.
                If SetupArr(SINVIMG) > 0 Then
                    SPTModify.Add({"?invimg?", IIf(SetupArr(SINVIMG) = 1, BLANKREPORTPATH & "\CA.jpg", IIf(SetupArr(SINVIMG) = 2, BLANKREPORTPATH & "\CS.jpg", IIf(SetupArr(SINVIMG) = 3, BLANKREPORTPATH & "\AD.jpg", SetupArr(SINVPATH))))})
                Else
                    ' With no image configured, the <imgtd> and <imgtd1> sections are cut out of
                    ' the body. The first table then gets solid side borders and loses its colspan
                    ' and fixed width. Judging by how the result is used, GetHtmTableInfo returns
                    ' the matched section in rr(1), the text before it in rr(2) and the text after
                    ' it in rr(3). Any failure is swallowed, and the body is left as far as it had
                    ' been changed.
                    Try
                        Dim rr As Object = GetHtmTableInfo("<imgtd>", "</imgtd>", LoopStr)
                        If IsNothing(rr(1)) = False Then
                            LoopStr = rr(2) & rr(3)
                        End If
                        rr = GetHtmTableInfo("<imgtd1>", "</imgtd1>", LoopStr)
                        If IsNothing(rr(1)) = False Then
                            LoopStr = rr(2) & rr(3)
                        End If
                        ' The closing tag searched for is upper-case "</TABLE>", so the template's
                        ' table has to close in that form for this rewrite to happen.
                        rr = GetHtmTableInfo("<table", "</TABLE>", LoopStr)
                        If IsNothing(rr(1)) = False Then
                            rr(1) = rr(1).Replace("border-left:medium none #000000; ", "border-left:1px solid;")
                            rr(1) = rr(1).Replace("border-right:medium none #000000;", "border-right:1px solid;")
                            rr(1) = rr(1).Replace(" colspan=""3""", "")
                            rr(1) = rr(1).Replace(" width=""581""", "")
                            LoopStr = rr(2) & rr(1) & rr(3)
                        End If
                    Catch
                    End Try
                End If
                ' Tax number and PAN are fetched from PARTY with separate queries, although
                ' structC.Dr is already positioned on the same row.
                Dim TaxStr As String = GetValue(structC.Con, "SELECT STNO FROM PARTY WHERE SRNO = " & structY.Dr.Item("PARTY"), True)
                Dim panno As String = GetValue(structC.Con, "SELECT PANO FROM PARTY WHERE SRNO = " & structY.Dr.Item("PARTY"), True)
                ' Each part is added only when it is non-blank. For example, a TIN of "X" with a
                ' blank PAN gives " TIN: X", and both blank gives an empty string.
                SPTModify.Add({"?ctinpan?", IIf(TaxStr.Trim <> "", " TIN: " & TaxStr, "") & IIf(panno.Trim <> "", " PAN: " & panno, "")})
                SPTModify.Add({"?csname?", structC.Dr.Item("name")})
                ' For type 4 the address stops at city and PIN, because mobile and PAN get their
                ' own placeholders further down. Other types add a phone line, with the mobile
                ' number appended only when a phone number exists.
                If btyp4 Then
                    SPTModify.Add({"?csfulladd?", structC.Dr.Item("add1") & "<BR>" & structC.Dr.Item("add2") & "<BR>" & structC.Dr.Item("AREA") & "<br>" & structC.Dr.Item("CITY") & ":" & structC.Dr.Item("PIN")})
                Else
                    SPTModify.Add({"?csfulladd?", structC.Dr.Item("add1") & "<BR>" & structC.Dr.Item("add2") & "<BR>" & structC.Dr.Item("AREA") & "<br>" & structC.Dr.Item("CITY") & ":" & structC.Dr.Item("PIN") & "<br>" & IIf(structC.Dr.Item("PHONE") <> "", "Phone : " & structC.Dr.Item("PHONE") & IIf(structC.Dr.Item("Pager") <> "", " Mobile :" & structC.Dr.Item("Pager"), ""), "")})
                End If
                ' PRNBILLNO is used when it is non-blank. If it is blank, or reading it throws,
                ' the plain Bill number is printed instead.
                Try
                    If structY.Dr("PRNBILLNO").ToString.Trim <> "" Then
                        SPTModify.Add({"?invno?", structY.Dr("PRNBILLNO")})
                    Else
                        SPTModify.Add({"?invno?", structY.Dr("Bill")})
                    End If
                Catch
                    SPTModify.Add({"?invno?", structY.Dr("Bill")})
                End Try
                Dim dt As String = ""
                ' The customised template shows the day as an ordinal with a superscript suffix,
                ' followed by the month name and the year.
                If SetupArr(SCUSTOMISEINV) Then
                    ' The stored date is read by position: characters 7 and 8 give the day and
                    ' characters 1 to 4 give the year. Val drops a leading zero, so "05" becomes
                    ' "5".
                    Dim v As String = Val(Mid(structY.Dr("Date"), 7, 2))
                    ' p is the last digit of the day, and the comparisons below turn it into a
                    ' number.
                    Dim p As String = Mid(v, v.ToString.Length)
                    ' Days 11 to 13 are tested before the last digit, so that 11 gives "th" and
                    ' not "st". With this order, 21 gives 21<sup>st</sup>, 12 gives
                    ' 12<sup>th</sup> and 22 gives 22<sup>nd</sup>.
                    If Val(v) >= 11 And Val(v) <= 13 Then
                        v &= "<sup>th</sup>"
                    ElseIf p = 1 Then
                        v &= "<sup>st</sup>"
                    ElseIf p = 2 Then
                        v &= "<sup>nd</sup>"
                    ElseIf p = 3 Then
                        v &= "<sup>rd</sup>"
                    Else
                        v &= "<sup>th</sup>"
                    End If
                    dt = v & " " & MonthName(GetMon(structY.Dr("Date"), True), False) & " " & Mid(structY.Dr("Date"), 1, 4)
                Else
                    ' Every other template uses the standard display format from DtDATE.
                    dt = DtDATE.SetDateInShowFormat(structY.Dr("Date"), True)
                End If
                SPTModify.Add({"?invdt?", dt})
                SPTModify.Add({"?ordno?", structY.Dr.Item("OrdNo")})
                SPTModify.Add({"?orddt?", DtDATE.SetDateInShowFormat(structY.Dr.Item("OrdDt"), True)})
                SPTModify.Add({"?chno?", structY.Dr.Item("ChNo")})
                SPTModify.Add({"?chdt?", DtDATE.SetDateInShowFormat(structY.Dr.Item("ChDate"), True)})
                SPTModify.Add({"?delthr?", structY.Dr.Item("DelThru")})
                SPTModify.Add({"?lrrr?", structY.Dr.Item("DelRef")})
                ' A pDay of 0 or below prints " Immediate". For example, 30 prints "30 days".
                SPTModify.Add({"?pday?", IIf(pDay > 0, pDay & " days", " Immediate")})
                ' The three column captions and seven terms-and-conditions lines come straight
                ' from SetupArr.
                SPTModify.Add({"?Label1?", SetupArr(SPM1)})
                SPTModify.Add({"?Label2?", SetupArr(SPM2)})
                SPTModify.Add({"?Label3?", SetupArr(SPM3)})
                SPTModify.Add({"?tc1?", SetupArr(STC1)})
                SPTModify.Add({"?tc2?", SetupArr(STC2)})
                SPTModify.Add({"?tc3?", SetupArr(STC3)})
                SPTModify.Add({"?tc4?", SetupArr(STC4)})
                SPTModify.Add({"?tc5?", SetupArr(STC5)})
                SPTModify.Add({"?tc6?", SetupArr(STC6)})
                SPTModify.Add({"?tc7?", SetupArr(STC7)})
                ' Only type 4 fills the separate mobile and PAN placeholders, which make up for
                ' the shorter address built above.
                If btyp4 Then
                    SPTModify.Add({"?cmobile?", structC.Dr.Item("Pager")})
                    SPTModify.Add({"?cpan?", panno})
                End If
                Dim typ1 As String = ""
                Dim dt1 As String = ""
                Dim typ2 As String = ""
                SPBModify = New ArrayList
                ' This single row has twelve cells in three groups of four: TIN in cells 0 to 3,
                ' CST in cells 4 to 7 and service tax in cells 8 to 11. Each group holds a
                ' caption, a number, the word "Dated" and a date, and stays empty when the company
                ' has no such number.
                SPBModify.Add({"", "", "", "", "", "", "", "", "", "", "", ""})
                If CompArr(CSTNO) <> "" Then
                    typ1 = "TIN"
                    dt1 = CompArr(CSTNO)
                    typ2 = DtDATE.SetDateInShowFormat(CompArr(CSTDT), True)
                    SPBModify(0)(0) = typ1
                    SPBModify(0)(1) = dt1
                    ' "Dated" appears only when the formatted registration date is non-empty, so a
                    ' blank date leaves both cells blank.
                    SPBModify(0)(2) = IIf(typ2 <> "", "Dated", "")
                    SPBModify(0)(3) = typ2
                End If
                If CompArr(CCSTNO) <> "" Then
                    typ1 = "CST"
                    dt1 = CompArr(CCSTNO)
                    typ2 = DtDATE.SetDateInShowFormat(CompArr(CCSTDT), True)
                    SPBModify(0)(4) = typ1
                    SPBModify(0)(5) = dt1
                    SPBModify(0)(6) = IIf(typ2 <> "", "Dated", "")
                    SPBModify(0)(7) = typ2
                End If
                If CompArr(CSERVTAXNO) <> "" Then
                    typ1 = "ST No."
                    dt1 = CompArr(CSERVTAXNO)
                    typ2 = DtDATE.SetDateInShowFormat(CompArr(CSERVTAXDT), True)
                    SPBModify(0)(8) = typ1
                    SPBModify(0)(9) = dt1
                    SPBModify(0)(10) = IIf(typ2 <> "", "Dated", "")
                    SPBModify(0)(11) = typ2
                End If
                ' The named entry lists the row table first, followed by the twelve placeholders
                ' in the same order as the row's cells.
                SPTModify.Add({"TAXNODETAIL", New Object() {SPBModify, "?tstr?", "?tno?", "?td?", "?tdt?", "?cstr?", "?cno?", "?cd?", "?cdt?", "?sstr?", "?sno?", "?sd?", "?sdt?"}})
                SPTModify.Add({"?cname?", ""})
                ' The amount in words and the grand total both come from SALE.Amount. The
                ' customised branch further down may overwrite ?totamt? in the body with the
                ' totals-row figure.
                SPTModify.Add({"?wordamt?", ConvAmtInWord(structY.Dr.Item("Amount"))})
                SPTModify.Add({"?totamt?", Transform(structY.Dr.Item("Amount"), PrnRate)})
                ' When Ch_Bill is 2, the GOODDET item rows are listed. Otherwise a single filler
                ' row stands in for the items.
                If structY.Dr.Item("Ch_Bill") = 2 Then
                    ' The packing path appends to KeyVal(0), so one row of eight empty cells has
                    ' to exist before the loop starts.
                    If Not isprinted And KeyVal.Count = 0 Then KeyVal.Add({"", "", "", "", "", "", "", ""})
                    Dim GTaxCategory As String = ""
                    Brkpt = Transactions.BILL_OUT
                    PrnSrno = structY.Dr.Item("SRNO")
                    Dim gname, gdetail, reml As String
                    gname = ""
                    gdetail = ""
                    reml = ""
                    ' Items are those GOODDET rows whose Flag matches the outgoing-bill value and
                    ' whose SLink points at this sale. ORDER BY SRNO keeps them in entry order.
                    Dim cmd As New OleDb.OleDbCommand("SELECT * FROM GOODDET WHERE Flag = " & Brkpt & " And  SLink = " & PrnSrno & " ORDER BY SRNO", structY.Con)
                    Dim Dr As OleDb.OleDbDataReader = cmd.ExecuteReader()
                    While Dr.Read
                        ' An exception closes the item reader and goes on to the outer Catch,
                        ' which reports it.
                        Try
                            ' Each item costs two GOODS lookups: Detail as the extra description
                            ' and REMARK as a further note.
                            gname = GetValue(structC.Con, "SELECT Detail FROM GOODS WHERE SRNO = " & Dr.Item("Goods"), True)
                            gdetail = GetValue(structC.Con, "SELECT REMARK FROM GOODS WHERE SRNO = " & Dr.Item("Goods"), True)
                            ' reml records whether Detail was non-blank before anything is
                            ' appended to gname. If it was blank, gname starts with "<br>" and
                            ' needs no leading break of its own.
                            reml = gname.Trim
                            ' For type 4, only the remark is appended below the detail. Other
                            ' types add the item's CATEGORY first, with each part getting a "<br>"
                            ' only when it is non-blank.
                            If btyp4 Then
                                gname &= IIf(gdetail.Trim = "", "", "<br>") & gdetail
                            Else
                                gname &= IIf(Dr.Item("CATEGORY").ToString.Trim = "", "", "<br>") & Dr.Item("CATEGORY").ToString
                                gname &= IIf(gdetail.Trim = "", "", "<br>") & gdetail
                            End If
                            ' The letter is V, C, S or B for BType 2, 3, 5 and 6 or 7, and a space
                            ' for any other type. Without GFLAG "Y" it stays an empty string.
                            If g_vat = "Y" Then GTaxCategory = IIf(Dr("BType") = 2, "V", IIf(Dr("BType") = 3, "C", IIf(Dr("BType") = 5, "S", IIf(Dr("BType") = 6, "B", IIf(Dr("BType") = 7, "B", " ")))))
                            If isprinted Then
                                If btyp4 Then
                                    KeyVal.Add({Invcnt & ".", Dr.Item("gname") & IIf(gname.Trim = "", "", "<br>" & gname), Dr.Item("GrefNo"), IIf(Dr.Item("Count") > 0, Dr.Item("Count"), ""), Dr.Item("CATEGORY"), Transform(Dr.Item("Rate"), "999999.99"), Transform(Dr.Item("Qty") * Dr.Item("Rate"), PrnRate), GTaxCategory})
                                Else
                                    KeyVal.Add({Invcnt & ".", Dr.Item("gname") & IIf(gname.Trim = "", "", "<br>" & gname), Dr.Item("GrefNo"), IIf(Dr.Item("Count") > 0, Dr.Item("Count"), ""), Transform(Dr.Item("Qty"), "99999999.999"), Transform(Dr.Item("Rate"), "999999.99"), Transform(Dr.Item("Qty") * Dr.Item("Rate"), PrnRate), GTaxCategory})
                                End If
                            Else
                                ' From the second item on, every column gets a blank line before
                                ' the next item's values. This keeps the cells of all eight
                                ' columns level with each other.
                                TxtStr = IIf(Invcnt > 1, "<br> <br>", "") + vbCrLf
                                KeyVal(0)(0) &= TxtStr & Invcnt & "."
                                ' The item's own name comes first, then the built description. The
                                ' description gets a "<br>" in front only when reml shows it
                                ' starts with Detail text.
                                KeyVal(0)(1) &= TxtStr & Dr.Item("gname") & IIf(gname.Trim = "", "", IIf(reml <> "", "<br>" & gname, gname))
                                KeyVal(0)(2) &= TxtStr & Dr.Item("GrefNo")
                                KeyVal(0)(3) &= TxtStr & IIf(Dr.Item("Count") > 0, Dr.Item("Count"), "")
                                If btyp4 Then
                                    KeyVal(0)(4) &= TxtStr & Dr.Item("CATEGORY")
                                Else
                                    KeyVal(0)(4) &= TxtStr & Transform(Dr.Item("Qty"), "99999999.999")
                                End If
                                ' For BType above 1 with TAXES equal to 1, the stored RATEWOTAX
                                ' and GROSSWOTAX figures are printed. Otherwise the code prints
                                ' Rate and Qty times Rate.
                                If Dr.Item("BType") > 1 And Dr.Item("TAXES") = 1 Then
                                    KeyVal(0)(5) &= TxtStr & Transform(Dr.Item("RATEWOTAX"), "999999.99")
                                    KeyVal(0)(6) &= TxtStr & Transform(Dr.Item("GROSSWOTAX"), PrnRate)
                                Else
                                    KeyVal(0)(5) &= TxtStr & Transform(Dr.Item("Rate"), "999999.99")
                                    KeyVal(0)(6) &= TxtStr & Transform(Dr.Item("Qty") * Dr.Item("Rate"), PrnRate)
                                End If
                                KeyVal(0)(7) &= TxtStr & GTaxCategory
                                Try
                                    ' BTYPE 5, 6 and 7 feed the service-tax sums, and 2, 3, 6 and
                                    ' 7 feed the VAT and additional-tax sums, so types 6 and 7
                                    ' feed both. A missing or null column ends the additions for
                                    ' that item without an error.
                                    If Dr.Item("BTYPE") = 5 Or Dr.Item("BTYPE") = 6 Or Dr.Item("BTYPE") = 7 Then
                                        stax += Dr.Item("STAX")
                                        ec += Dr.Item("EC")
                                        she += Dr.Item("SHE")
                                        sbc += Dr.Item("SBC")
                                        kkc += Dr.Item("KC")
                                    End If
                                    If Dr.Item("BTYPE") = 2 Or Dr.Item("BTYPE") = 3 Or Dr.Item("BTYPE") = 6 Or Dr.Item("BTYPE") = 7 Then
                                        vat += Dr.Item("VAT")
                                        advtx += Dr.Item("ATAX")
                                    End If
                                Catch
                                End Try
                                ' Every column except the description gets as many "<br>" as the
                                ' extra lines the description just took, so the next item starts
                                ' on the same line in all columns. For example, Detail "A",
                                ' category "C" and a blank remark give a description of
                                ' "name<br>A<br>C", and each other column gets "<br><br>".
                                If Not btyp4 Then TxtStr = IIf(Dr.Item("CATEGORY").ToString.Trim = "", "", "<br>") & IIf(gdetail.Trim = "", "", "<br>") Else TxtStr = IIf(gdetail.Trim = "", "", "<br>")
                                ' Ctr grows by one for the item plus one for each non-blank
                                ' category, remark and built description. The example above
                                ' therefore adds 3.
                                Ctr += 1
                                If Not btyp4 Then Ctr += IIf(Dr.Item("CATEGORY").ToString.Trim = "", 0, 1)
                                Ctr += IIf(gdetail.ToString.Trim = "", 0, 1)
                                Ctr += IIf(gname.ToString.Trim = "", 0, 1)
                                If reml <> "" Then TxtStr += IIf(gname.Trim = "", "", "<br>")
                                ' b is the last column index, 7 for the eight cells in the packed
                                ' row. Index 1, the description, is skipped.
                                Dim b As Integer = KeyVal(0).length - 1
                                For i As Integer = 0 To b
                                    If i <> 1 Then KeyVal(0)(i) &= TxtStr
                                Next
                            End If
                            ' Qty and Count are summed for the sub-total row, and Invcnt moves on
                            ' to the next item number.
                            Tqty += Dr.Item("Qty")
                            grndtot += Dr.Item("Count")
                            Invcnt += 1
                        Catch
                            ' The item reader is closed before the exception is rethrown to the
                            ' outer handler.
                            DisposeCmd(cmd, Dr, Nothing)
                            Throw
                        End Try
                    End While
                    DisposeCmd(cmd, Dr, Nothing)
                Else
                    ' The filler row keeps KeyVal(0) in place for the padding loop and for the
                    ' INVREC table.
                    KeyVal.Add({HtmlSpace(0), "", "", "", "", "", "", ""})
                End If
                ' Every totals row has five cells: remark or blank, count total, label or
                ' quantity, label or percentage, and amount. The customised branch below depends
                ' on this layout.
                SPBModify = New ArrayList()
                ' The first row carries the remarks (Remark1 on a new line), the count total
                ' (blank when 0), the quantity total, "Sub-Total" and DiscV. Type 4 leaves the
                ' count and quantity cells blank.
                If Not btyp4 Then SPBModify.Add({structY.Dr.Item("Remark") & IIf(structY.Dr.Item("Remark1").ToString.Trim = "", "", "<br>" & structY.Dr.Item("Remark1")), IIf(grndtot = 0, "", grndtot), Transform(Tqty, "99999999.999"), "Sub-Total", Transform(structY.Dr.Item("DiscV"), PrnRate)}) Else SPBModify.Add({structY.Dr.Item("Remark") & IIf(structY.Dr.Item("Remark1").ToString.Trim = "", "", "<br>" & structY.Dr.Item("Remark1")), "", "", "Sub-Total", Transform(structY.Dr.Item("DiscV"), PrnRate)})
                ' Discount rows appear when DiscP is positive or DiscA is non-zero. The
                ' after-discount figure is DiscV plus DiscA.
                If structY.Dr("DiscP") > 0 Or structY.Dr("DiscA") <> 0 Then
                    SPBModify.Add({"", "", "Discount", Transform(structY.Dr("DiscP"), "999.99%"), Transform(structY.Dr("DiscA"), PrnRate)})
                    SPBModify.Add({"", "", "After Disc.", "Total", Transform(structY.Dr("DiscV") + structY.Dr("DiscA"), PrnRate)})
                End If
                If g_vat = "Y" Then
                    If PrnClubTax Then
                        ' Combined mode prints one service-tax row. Its rate is S3 + S7 + S9 + (S5
                        ' + S1) × S3 / 100, and its amount is the sum of S4, S6, S2, S8 and S10.
                        ' For example, S3=14, S5=2, S1=1, S7=0.5 and S9=0.5 give 14 + 0.5 + 0.5 +
                        ' 0.42 = 15.42%.
                        If (structY.Dr("S4") + structY.Dr("S6") + structY.Dr("S2") + structY.Dr("S8") + structY.Dr("S10")) > 0 Then SPBModify.Add({"", "", "Service Tax" & IIf(stax > 0, "(" & stax & ")", ""), Transform(structY.Dr("S3") + structY.Dr("S7") + structY.Dr("S9") + ((structY.Dr("S5") + structY.Dr("S1")) * structY.Dr("S3") / 100), "999.99%").Trim, Transform(structY.Dr("S4") + structY.Dr("S6") + structY.Dr("S2") + structY.Dr("S8") + structY.Dr("S10"), PrnRate)})
                        ' The bold Total is the after-discount value plus all five tax amounts,
                        ' and it appears only when those amounts add up to more than 0.
                        If (structY.Dr("S4") + structY.Dr("S6") + structY.Dr("S2") + structY.Dr("S8") + structY.Dr("S10")) > 0 Then SPBModify.Add({"", "", "", "<b> Total </b>", "<b>" & Transform(structY.Dr("DiscV") + structY.Dr("DiscA") + structY.Dr("S4") + structY.Dr("S6") + structY.Dr("S2") + structY.Dr("S8") + structY.Dr("S10"), PrnRate) & "</b>"})
                        ' LstA and ExciseA are shown together as one Local Tax row with no rate.
                        If (structY.Dr("LstA") + structY.Dr("ExciseA")) > 0 Then SPBModify.Add({"", "", "Local Tax" & IIf(vat > 0, "(" & vat & ")", ""), "", Transform(structY.Dr("LstA") + structY.Dr("ExciseA"), PrnRate)})
                    Else
                        ' In separate mode each tax amount is paired with its own rate field: S4
                        ' with S3, S6 with S5, s2 with S1, S8 with S7 and S10 with S9. The rate
                        ' cell stays blank when the rate is 0.
                        If structY.Dr("S4") > 0 Then SPBModify.Add({"", "", "Service Tax" & IIf(stax > 0, "(" & stax & ")", ""), IIf(structY.Dr("S3") > 0, "@" & Transform(structY.Dr("S3"), "999.99% "), ""), Transform(structY.Dr("S4"), PrnRate)})
                        If structY.Dr("S6") > 0 Then SPBModify.Add({"", "", "Ecess" & IIf(ec > 0, "(" & ec & ")", ""), IIf(structY.Dr("S5") > 0, "@" & Transform(structY.Dr("S5"), "999.99% "), ""), Transform(structY.Dr("S6"), PrnRate)})
                        If structY.Dr("s2") > 0 Then SPBModify.Add({"", "", "SHE" & IIf(she > 0, "(" & she & ")", ""), IIf(structY.Dr("S1") > 0, "@" & Transform(structY.Dr("S1"), "999.99% "), ""), Transform(structY.Dr("s2"), PrnRate)})
                        ' The SBC and KKC rows test for a non-zero amount, while the earlier rows
                        ' test for a positive one.
                        If structY.Dr("S8") <> 0 Then SPBModify.Add({"", "", SBCCess & IIf(sbc > 0, "(" & sbc & ")", ""), IIf(structY.Dr("S7") > 0, "@" & Transform(structY.Dr("S7"), "999.99% "), ""), Transform(structY.Dr("S8"), PrnRate)})
                        If structY.Dr("S10") <> 0 Then SPBModify.Add({"", "", KKcess & IIf(kkc > 0, "(" & kkc & ")", ""), IIf(structY.Dr("S9") > 0, "@" & Transform(structY.Dr("S9"), "999.99% "), ""), Transform(structY.Dr("S10"), PrnRate)})
                        If structY.Dr("S4") + structY.Dr("S6") + structY.Dr("S2") + structY.Dr("S8") + structY.Dr("S10") > 0 Then SPBModify.Add({"", "", "", "<b>Total </b>", "<b>" & Transform(structY.Dr("DiscV") + structY.Dr("DiscA") + structY.Dr("S4") + structY.Dr("S6") + structY.Dr("S2") + structY.Dr("S8") + structY.Dr("S10"), PrnRate) & "</b>"})
                        If structY.Dr("LstA") > 0 Then SPBModify.Add({"", "", "Local Tax" & IIf(vat > 0, "(" & vat & ")", ""), IIf(structY.Dr("LstP") > 0, "@" & Transform(structY.Dr("LstP"), "999.99% "), ""), Transform(structY.Dr("LstA"), PrnRate)})
                        If structY.Dr("ExciseA") > 0 Then SPBModify.Add({"", "", "Add.Tax" & IIf(vat > 0, "(" & vat & ")", ""), IIf(structY.Dr("ExciseP") > 0, "@" & Transform(structY.Dr("ExciseP"), "999.99% "), ""), Transform(structY.Dr("ExciseA"), PrnRate)})
                    End If
                Else
                    ' Without GFLAG "Y", the sale-level BType chooses the tax rows. Types 5 to 7
                    ' show the tax rows only when TAXES is not 1.
                    Select Case structY.Dr("BType")
                        Case 5, 6, 7
                            If structY.Dr("TAXES") <> 1 Then
                                If PrnClubTax Then
                                    If (structY.Dr("S4") + structY.Dr("S6") + structY.Dr("S2") + structY.Dr("S8") + structY.Dr("S10")) > 0 Then SPBModify.Add({"", "", "Service Tax" & IIf(stax > 0, "(" & stax & ")", ""), "@" & Transform(structY.Dr("S3") + structY.Dr("S7") + structY.Dr("S9") + ((structY.Dr("S5") + structY.Dr("S1")) * structY.Dr("S3") / 100), "999.99% "), Transform(structY.Dr("S4") + structY.Dr("S6") + structY.Dr("S2") + structY.Dr("S8") + structY.Dr("S10"), PrnRate)})
                                    ' Only BType 6 and 7 add the running total and the VAT/CST row
                                    ' after the service taxes.
                                    If structY.Dr("BType") >= 6 Then
                                        If (structY.Dr("S4") + structY.Dr("S6") + structY.Dr("S2") + structY.Dr("S8") + structY.Dr("S10")) > 0 Then SPBModify.Add({"", "", "", "<b> Total </b>", "<b>" & Transform(structY.Dr("DiscV") + structY.Dr("DiscA") + structY.Dr("S4") + structY.Dr("S6") + structY.Dr("S2") + structY.Dr("S8") + structY.Dr("S10"), PrnRate) & "</b>"})
                                        If (structY.Dr("LstP") + structY.Dr("ExciseP")) > 0 And (structY.Dr("LstA") + structY.Dr("ExciseA")) > 0 Then SPBModify.Add({"", "", IIf(g_vat = "Y", "Local Tax" & IIf(vat > 0, "(" & vat & ")", ""), IIf(structY.Dr("BType") = 3 Or structY.Dr("BType") = 7, "C.S.T.", "V A T")), "@" & Transform(structY.Dr("LstP") + structY.Dr("ExciseP"), "999.99% "), Transform(structY.Dr("LstA") + structY.Dr("ExciseA"), PrnRate)})
                                    End If
                                Else
                                    ' In this block a row needs both a positive rate and a
                                    ' non-zero amount, so a tax amount without a rate prints
                                    ' nothing.
                                    If structY.Dr("S3") > 0 And structY.Dr("S4") > 0 Then SPBModify.Add({"", "", "Service Tax" & IIf(stax > 0, "(" & stax & ")", ""), "@" & Transform(structY.Dr("S3"), "999.99% "), Transform(structY.Dr("S4"), PrnRate)})
                                    If structY.Dr("S5") > 0 And structY.Dr("S6") > 0 Then SPBModify.Add({"", "", "Ecess" & IIf(ec > 0, "(" & ec & ")", ""), "@" & Transform(structY.Dr("S5"), "999.99% "), Transform(structY.Dr("S6"), PrnRate)})
                                    If structY.Dr("s1") > 0 And structY.Dr("s2") > 0 Then SPBModify.Add({"", "", "SHE" & IIf(she > 0, "(" & she & ")", ""), "@" & Transform(structY.Dr("s1"), "999.99% "), Transform(structY.Dr("s2"), PrnRate)})
                                    If structY.Dr("s7") > 0 And structY.Dr("S8") <> 0 Then SPBModify.Add({"", "", SBCCess & IIf(sbc > 0, "(" & sbc & ")", ""), "@" & Transform(structY.Dr("S7"), "999.99% "), Transform(structY.Dr("S8"), PrnRate)})
                                    If structY.Dr("S9") > 0 And structY.Dr("S10") <> 0 Then SPBModify.Add({"", "", KKcess & IIf(kkc > 0, "(" & kkc & ")", ""), "@" & Transform(structY.Dr("S9"), "999.99% "), Transform(structY.Dr("S10"), PrnRate)})
                                    If structY.Dr("BType") >= 6 Then
                                        If structY.Dr("S4") + structY.Dr("S6") + structY.Dr("S2") + structY.Dr("S8") + structY.Dr("S10") > 0 Then SPBModify.Add({"", "", "", "<b>Total </b>", "<b>" & Transform(structY.Dr("DiscV") + structY.Dr("DiscA") + structY.Dr("S4") + structY.Dr("S6") + structY.Dr("S2") + structY.Dr("S8") + structY.Dr("S10"), PrnRate) & "</b>"})
                                        If structY.Dr("LstP") > 0 And structY.Dr("LstA") > 0 Then SPBModify.Add({"", "", IIf(g_vat = "Y", "Local Tax" & IIf(vat > 0, "(" & vat & ")", ""), IIf(structY.Dr("BType") = 3 Or structY.Dr("BType") = 7, "C.S.T.", "V A T")), "@" & Transform(structY.Dr("LstP"), "999.99% "), Transform(structY.Dr("LstA"), PrnRate)})
                                        If structY.Dr("ExciseP") > 0 And structY.Dr("ExciseA") > 0 Then SPBModify.Add({"", "", "Add.Tax" & IIf(vat > 0, "(" & vat & ")", ""), "@" & Transform(structY.Dr("ExciseP"), "999.99% "), Transform(structY.Dr("ExciseA"), PrnRate)})
                                    Else
                                        If structY.Dr("S4") + structY.Dr("S6") + structY.Dr("S2") + structY.Dr("S8") + structY.Dr("S10") > 0 Then
                                        End If
                                    End If
                                End If
                            End If
                        ' BType 4 gets a single resale caption with no amount.
                        Case 4
                            SPBModify.Add({"", "", "R E-S A L E", "", ""})
                        ' Any other BType shows VAT, or C.S.T. for BType 3, and Add.Tax, each only
                        ' when both its percentage and its amount are positive and TAXES is not 1.
                        Case Else
                            If structY.Dr("TAXES") <> 1 Then
                                If structY.Dr("LstP") > 0 And structY.Dr("LstA") > 0 Then SPBModify.Add({"", "", IIf(structY.Dr("BType") = 3, "C.S.T.", "V A T"), Transform(structY.Dr("LstP"), "999.99%"), Transform(structY.Dr("LstA"), PrnRate)})
                                If structY.Dr("ExciseP") > 0 And structY.Dr("ExciseA") > 0 Then SPBModify.Add({"", "", "Add.Tax", Transform(structY.Dr("ExciseP"), "999.99%"), Transform(structY.Dr("ExciseA"), PrnRate)})
                            End If
                    End Select
                End If
                ' Each non-zero extra charge A to E is printed under the caption stored in
                ' SetupArr(SCH1) to SetupArr(SCH5).
                If structY.Dr("A") <> 0 Then SPBModify.Add({"", "", SetupArr(SCH1), "", Transform(structY.Dr("A"), PrnRate)})
                If structY.Dr("B") <> 0 Then SPBModify.Add({"", "", SetupArr(SCH2), "", Transform(structY.Dr("B"), PrnRate)})
                If structY.Dr("C") <> 0 Then SPBModify.Add({"", "", SetupArr(SCH3), "", Transform(structY.Dr("C"), PrnRate)})
                If structY.Dr("D") <> 0 Then SPBModify.Add({"", "", SetupArr(SCH4), "", Transform(structY.Dr("D"), PrnRate)})
                If structY.Dr("E") <> 0 Then SPBModify.Add({"", "", SetupArr(SCH5), "", Transform(structY.Dr("E"), PrnRate)})
                ' The deductions A1 to E1 are summed and always shown as a negative amount. For
                ' example, A1=20 and B1=-5 give a sum of 15, which prints as -15.
                If structY.Dr("A1") + structY.Dr("B1") + structY.Dr("C1") + structY.Dr("D1") + structY.Dr("E1") <> 0 Then SPBModify.Add({"", "", "Less", "", Transform(-Math.Abs(structY.Dr("A1") + structY.Dr("B1") + structY.Dr("C1") + structY.Dr("D1") + structY.Dr("E1")), PrnRate)})
                If structY.Dr("Rndoff") <> 0 Then SPBModify.Add({"", "", "", "Rnd off", Transform(structY.Dr("Rndoff"), PrnRate)})
                ' The totals rows are folded into five column strings joined by "<br>". Three rows
                ' with amounts a, b and c give ff(4) = "a<br>b<br>c".
                Dim ff(4) As String
                For Invcnt = 0 To SPBModify.Count - 1
                    ff(0) &= IIf(Invcnt = 0, "", "<br>") & SPBModify(Invcnt)(0)
                    ff(1) &= IIf(Invcnt = 0, "", "<br>") & SPBModify(Invcnt)(1)
                    ff(2) &= IIf(Invcnt = 0, "", "<br>") & SPBModify(Invcnt)(2)
                    ff(3) &= IIf(Invcnt = 0, "", "<br>") & SPBModify(Invcnt)(3)
                    ff(4) &= IIf(Invcnt = 0, "", "<br>") & SPBModify(Invcnt)(4)
                Next
                If isprinted Then
                    Dim maxRows As Integer = 11
                    For rowNo As Integer = 0 To KeyVal.Count - 1
                        TxtStr = KeyVal(rowNo)(1).ToString.ToLower
                        While TxtStr.IndexOf("<br>") > -1
                            Ctr += 1
                            If Ctr >= 2 And maxRows > 1 Then maxRows -= 1
                            TxtStr = TxtStr.Substring(TxtStr.IndexOf("<br>") + 4)
                        End While
                    Next
                    For padRow As Integer = KeyVal.Count To maxRows
                        KeyVal.Add({HtmlSpace(0), "", "", "", "", "", ""})
                    Next
                Else
                    ' The padding budget is 20 lines for type 4 and 30 for others, minus Ctr plus
                    ' the totals rows, and one " <br>" is added per line to every column. For
                    ' example, 3 item lines and 4 totals rows give Ctr 7, so 24 lines are added to
                    ' a non-type-4 bill. Once Ctr exceeds the budget, nothing is added.
                    Ctr += SPBModify.Count
                    For lineNo As Integer = 0 To IIf(btyp4, 20, 30) - Ctr
                        For colNo As Integer = 0 To KeyVal(0).length - 1
                            KeyVal(0)(colNo) &= " <br>"
                        Next
                    Next
                End If
                ' The item table is passed as the KeyVal rows followed by the eight column
                ' placeholders, in the same order as the row cells.
                SPTModify.Add({"INVREC", New Object() {KeyVal, "?s?", "?part?", "?bale?", "?piece?", "?qty?", "?rate?", "?amt?", "?ttype?"}})
                ' The customised template gets its totals by searching the totals rows' labels and
                ' replacing placeholders in the body directly.
                If SetupArr(SCUSTOMISEINV) Then
                    Dim ttax As Double = 0
                    For Invcnt = 0 To SPBModify.Count - 1
                        ' Rows whose third cell is empty are the sub-total and total rows, whose
                        ' labels sit in cell 3.
                        If SPBModify(Invcnt)(2) = "" Then
                            ' "sub-total" has to be tested before "total", because it also
                            ' contains "total". Replace changes every occurrence, so the first
                            ' matching row fills the placeholder and later rows find nothing left
                            ' to replace.
                            If SPBModify(Invcnt)(3).ToString.ToLower.IndexOf("sub-total") > -1 Then
                                LoopStr = LoopStr.Replace("?rem?", SPBModify(Invcnt)(0).ToString)
                                LoopStr = LoopStr.Replace("?tamt?", SPBModify(Invcnt)(4).ToString)
                            ElseIf SPBModify(Invcnt)(3).ToString.ToLower.IndexOf("total") > -1 Then
                                LoopStr = LoopStr.Replace("?totamt?", SPBModify(Invcnt)(4).ToString)
                            End If
                        Else
                            ' Both the short and the long cess labels are recognised, so this
                            ' works whichever pair was chosen at the top.
                            If SPBModify(Invcnt)(2).ToString.ToLower.IndexOf("service tax") > -1 Then
                                LoopStr = LoopStr.Replace("?stax?", SPBModify(Invcnt)(4).ToString)
                                ' ttax adds up the numeric prefix, as read by Val, of each matched
                                ' tax amount, and ?ttax? shows the total.
                                ttax += Val(SPBModify(Invcnt)(4).ToString)
                            ElseIf SPBModify(Invcnt)(2).ToString.ToLower.IndexOf("sbc") > -1 Or SPBModify(Invcnt)(2).ToString.ToLower.IndexOf("swachh") > -1 Then
                                LoopStr = LoopStr.Replace("?sbc?", SPBModify(Invcnt)(4).ToString)
                                ttax += Val(SPBModify(Invcnt)(4).ToString)
                            ElseIf SPBModify(Invcnt)(2).ToString.ToLower.IndexOf("kkc") > -1 Or SPBModify(Invcnt)(2).ToString.ToLower.IndexOf("krishi") > -1 Then
                                LoopStr = LoopStr.Replace("?kkc?", SPBModify(Invcnt)(4).ToString)
                                ttax += Val(SPBModify(Invcnt)(4).ToString)
                            End If
                        End If
                    Next
                    LoopStr = LoopStr.Replace("?ttax?", Transform(ttax.ToString, PrnRate))
                    LoopStr = LoopStr.Replace("?sno?", CompArr(CSERVTAXNO))
                Else
                    SPBModify = New ArrayList
                    ' The non-customised templates get the folded ff columns as a single INVTOT
                    ' row.
                    SPBModify.Add(ff)
                    SPTModify.Add({"INVTOT", New Object() {SPBModify, "?rem?", "?tpiece?", "?tqty?", "?stot?", "?tamt?"}})
                End If
                ' PrintReportArr receives every placeholder entry together with the body, and its
                ' result becomes the return value.
                LoopStr = PrintReportArr(SPTModify, LoopStr)
            Else
                ' PrintLine appends to filestr, so it is set back to the text collected for
                ' earlier bills before this bill's lines are added.
                filestr = TextBills
                If AddReq = True Then
                    ' The name is printed double-width only when both width codes are configured.
                    ' Because double-width characters take two columns, the name is centred in 39
                    ' columns instead of 78.
                    If DwidthOn <> "" And DwidthOff <> "" Then
                        PrintLine(Me.Handle, DwidthOn & Padc(CompArr(CNAME), 39) & DwidthOff)
                    Else
                        PrintLine(Me.Handle, " " & Boldon & Padc(CompArr(CNAME), 78) & Boldoff)
                    End If
                    PrintLine(Me.Handle, Italicon & Padc(AllTrim(CompArr(CADD1)), 78) & Italicoff)
                    If CompArr(CADD2) <> "" Then PrintLine(Me.Handle, Italicon & Padc(AllTrim(CompArr(CADD2)), 78) & Italicoff)
                    PrintLine(Me.Handle, Italicon & Padc(AllTrim(CompArr(CCITY)) & " : " & AllTrim(CompArr(CPIN)), 78) & Italicoff)
                    If CompArr(CPHONE) <> "" Then
                        LoopStr = "Phone : " & AllTrim(CompArr(CPHONE))
                        If CompArr(CFAX) <> "" Then LoopStr &= " Fax : " & AllTrim(CompArr(CFAX))
                        PrintLine(Me.Handle, Padc(LoopStr, 78))
                    End If
                    PrintLine(Me.Handle, " ")
                Else
                    ' Without a company heading, seven blank lines take its place.
                    For i As Integer = 1 To 7
                        PrintLine(Me.Handle, " ")
                    Next
                End If
                ' The text titles differ from the HTML ones: type 4 prints the plain title, and
                ' type 5 falls into Case Else and uses OINVCTYPE.
                Select Case Val(structY.Dr("INVCTYPE").ToString)
                    Case 1
                        PrintLine(Me.Handle, Boldon & Padc("R E T A I L   I N V O I C E", 78) & Boldoff)
                    Case 2
                        PrintLine(Me.Handle, Boldon & Padc("T A X   I N V O I C E", 78) & Boldoff)
                    Case 3
                        PrintLine(Me.Handle, Boldon & Padc("S E R V I C E   I N V O I C E", 78) & Boldoff)
                    Case 4
                        PrintLine(Me.Handle, Boldon & Padc("I N V O I C E", 78) & Boldoff)
                    Case Else
                        PrintLine(Me.Handle, Boldon & Padc(IIf(structY.Dr("OINVCTYPE").ToString.Trim = "", "I N V O I C E", structY.Dr("OINVCTYPE")), 78) & Boldoff)
                End Select
                ' Each header row has the customer on the left, padded to 35 or 36 columns, then a
                ' "|" divider, then the bill references on the right.
                PrintLine(Me.Handle, "------------------------------------+-----------------------------------------")
                LoopStr = Padr("To,", 36, " ")
                LoopStr &= "| "
                LoopStr &= "Invoice # : " & Padr(structY.Dr.Item("Bill"), 12, " ")
                LoopStr &= " Date " & DtDATE.SetDateInShowFormat(structY.Dr.Item("Date"), True)
                PrintLine(Me.Handle, LoopStr)
                LoopStr = Boldon & Padr(structC.Dr.Item("name"), 35, " ") & Boldoff
                LoopStr &= " | "
                LoopStr &= "Order #   : " & Padr(structY.Dr.Item("OrdNo"), 12, " ")
                LoopStr &= " Date " & DtDATE.SetDateInShowFormat(structY.Dr.Item("OrdDt"), True)
                PrintLine(Me.Handle, LoopStr)
                LoopStr = Padr(AllTrim(structC.Dr.Item("add1")), 35, " ")
                LoopStr &= " | "
                LoopStr &= "Challan # : " & Padr(structY.Dr.Item("ChNo"), 12, " ")
                LoopStr &= " Date " & DtDATE.SetDateInShowFormat(structY.Dr.Item("ChDate"), True)
                PrintLine(Me.Handle, LoopStr)
                LoopStr = Padr(AllTrim(structC.Dr.Item("add2")), 35, " ")
                LoopStr &= " | "
                LoopStr += "Delv thru': " + structY.Dr.Item("DelThru")
                PrintLine(Me.Handle, LoopStr)
                LoopStr = Padr(AllTrim(structC.Dr.Item("Area")), 35, " ")
                LoopStr &= " | "
                LoopStr += "LR/RR #   : " + structY.Dr.Item("DelRef")
                PrintLine(Me.Handle, LoopStr)
                LoopStr = Padr(AllTrim(structC.Dr.Item("City")) & ":" & AllTrim(structC.Dr.Item("Pin")), 35, " ")
                LoopStr &= " | "
                ' Unlike the HTML path, any non-zero pDay prints as days, including a negative
                ' one.
                LoopStr += "Payment   : " + IIf(pDay <> 0, Transform(pDay, "999") & " Days", " Immediate")
                PrintLine(Me.Handle, LoopStr)
                ' The phone and mobile row is printed only when the customer has a phone number.
                If structC.Dr.Item("Phone") <> "" Then
                    LoopStr = Padr("Phone : " & AllTrim(structC.Dr.Item("Phone")), 35, " ")
                    LoopStr &= " | "
                    LoopStr &= "Mobile    : " & AllTrim(structC.Dr.Item("Pager"))
                    PrintLine(Me.Handle, LoopStr)
                End If
                PrintLine(Me.Handle, Replicate("=", 78))
                ' With GFLAG "Y" the Particulars caption is one column narrower and the Rate
                ' caption gets an asterisk. This matches the tax letter added after each rate.
                If g_vat = "Y" Then
                    LoopStr = "Sr. Particulars             " & Padl(SetupArr(SPM1), 5, " ") & " " & Padl(SetupArr(SPM2), 8, " ") & " " & Padl(AllTrim(SetupArr(SPM3)), 9, " ") & "      Rate *       Amount"
                Else
                    LoopStr = "Sr. Particulars              " & Padl(SetupArr(SPM1), 5, " ") & " " & Padl(SetupArr(SPM2), 8, " ") & " " & Padl(AllTrim(SetupArr(SPM3)), 9, " ") & "      Rate        Amount"
                End If
                PrintLine(Me.Handle, LoopStr)
                PrintLine(Me.Handle, Replicate("=", 78))
                PrintLine(Me.Handle, Replicate(" ", 78))
                If structY.Dr.Item("Ch_Bill") = 2 Then
                    Brkpt = Transactions.BILL_OUT
                    PrnSrno = structY.Dr.Item("SRNO")
                    Dim gname, gdetail As String
                    gname = ""
                    gdetail = ""
                    Dim cmd As New OleDb.OleDbCommand("SELECT * FROM GOODDET WHERE Flag = " & Brkpt & " And  SLink = " & PrnSrno & " ORDER BY SRNO", structY.Con)
                    Dim Dr As OleDb.OleDbDataReader = cmd.ExecuteReader()
                    While Dr.Read
                        Try
                            ' Invcnt still counts from 1, because the HTML path did not run.
                            LoopStr = Transform(Invcnt, "99") & "."
                            LoopStr &= Space(1)
                            ' The item name is padded to 24 columns instead of 25 when a tax
                            ' letter follows the rate, so each line keeps the same width.
                            LoopStr &= Padr(Dr.Item("GName"), IIf(g_vat = "Y", 24, 25), " ")
                            LoopStr &= Space(1)
                            LoopStr &= Padr(Dr.Item("GrefNo"), 5, " ")
                            LoopStr &= Space(1)
                            ' A zero Count prints five spaces, so the quantity column stays
                            ' aligned.
                            If Dr.Item("Count") <> 0 Then
                                LoopStr &= Transform(Dr.Item("Count"), "99999")
                            Else
                                LoopStr &= Space(5)
                            End If
                            LoopStr &= Space(1)
                            LoopStr &= Transform(Dr.Item("Qty"), "99999999.999")
                            LoopStr &= Space(1)
                            LoopStr &= Transform(Dr.Item("Rate"), "999999.99")
                            If g_vat = "Y" Then LoopStr += IIf(Dr("BType") = 2, "V", IIf(Dr("BType") = 3, "C", IIf(Dr("BType") = 5, "S", IIf(Dr("BType") = 6, "B", IIf(Dr("BType") = 7, "B", " "))))) ' To print Sale/Purc/Branch Trf.
                            LoopStr &= Space(1)
                            LoopStr &= Transform(Dr.Item("Qty") * Dr.Item("Rate"), PrnRate)
                            Tqty += Dr.Item("Qty")
                            grndtot += Dr.Item("Count")
                            Invcnt += 1
                            PrintLine(Me.Handle, LoopStr)
                            ' Detail, category, quality and remark each get their own indented
                            ' line when non-blank, and each of those lines adds 1 to Ctr.
                            gname = GetValue(structC.Con, "SELECT Detail FROM GOODS WHERE SRNO = " & Dr.Item("Goods"), True)
                            gdetail = GetValue(structC.Con, "SELECT REMARK FROM GOODS WHERE SRNO = " & Dr.Item("Goods"), True)
                            If gname <> "" Then
                                LoopStr = Space(4)
                                LoopStr &= gname
                                PrintLine(Me.Handle, LoopStr)
                                Ctr += 1
                            End If
                            If Dr.Item("CATEGORY").ToString.Trim <> "" Then
                                PrintLine(Me.Handle, Space(4) & Dr.Item("CATEGORY").ToString.Trim)
                                Ctr += 1
                            End If
                            If Dr.Item("QUALITY").ToString.Trim <> "" Then
                                PrintLine(Me.Handle, Space(4) & Dr.Item("QUALITY").ToString.Trim)
                                Ctr += 1
                            End If
                            If gdetail <> "" Then
                                LoopStr = Space(4)
                                LoopStr &= gdetail
                                PrintLine(Me.Handle, LoopStr)
                                Ctr += 1
                            End If
                        Catch
                            DisposeCmd(cmd, Dr, Nothing)
                            Throw
                        End Try
                    End While
                    DisposeCmd(cmd, Dr, Nothing)
                End If
                ' The totals lines are assembled first and printed later. LineCtr counts them, so
                ' that the padding can be worked out before anything is printed.
                Dim LineCtr As Integer = 0
                Dim isDisc As Boolean = False
                ' On this path SPBModify is a string holding the discount lines, which is separate
                ' from the list of the same name on the HTML path.
                Dim SPBModify As String = ""
                If structY.Dr("DiscP") > 0 Or structY.Dr("DiscA") <> 0 Then
                    LoopStr = (Space(47))
                    LoopStr &= "Discount"
                    LoopStr &= Transform(structY.Dr("DiscP"), "999.99% :")
                    LoopStr &= Space(1)
                    LoopStr &= Transform(structY.Dr("DiscA"), PrnRate)
                    LoopStr &= vbCrLf & (Space(47))
                    LoopStr &= "After Discount  :"
                    LoopStr &= Space(1)
                    LoopStr &= Transform(structY.Dr("DiscV") + structY.Dr("DiscA"), PrnRate)
                    SPBModify = LoopStr
                    LineCtr += 1
                    isDisc = True
                End If
                Dim stax_1 As String = ""
                Dim stax_2 As String = ""
                Dim Serv_tax_tot As String = ""
                Dim sbc_tax As String = ""
                Dim kkc_tax As String = ""
                Select Case structY.Dr("BType")
                    Case 5, 6, 7
                        Serv_tax_tot = ""
                        If structY.Dr("TAXES") <> 1 Then
                            If PrnClubTax Then
                                If (structY.Dr("S4") + structY.Dr("S6") + structY.Dr("S2") + structY.Dr("S8") + structY.Dr("S10")) > 0 Then
                                    LoopStr = (Space(47))
                                    LoopStr &= "Serv.Tax"
                                    ' The combined rate uses the same formula as the HTML combined
                                    ' row.
                                    LoopStr &= Transform(structY.Dr("S3") + structY.Dr("S7") + structY.Dr("S9") + ((structY.Dr("S5") + structY.Dr("S1")) * structY.Dr("S3") / 100), "999.99% :")
                                    LoopStr &= Space(1)
                                    LoopStr &= Transform(structY.Dr("S4") + structY.Dr("S6") + structY.Dr("S2") + structY.Dr("S8") + structY.Dr("S10"), PrnRate)
                                    stax_1 = LoopStr
                                    LineCtr += 1
                                    isDisc = True
                                End If
                                If structY.Dr("BType") >= 6 Then
                                    If (structY.Dr("S4") + structY.Dr("S6") + structY.Dr("S2") + structY.Dr("S8") + structY.Dr("S10")) > 0 Then
                                        LoopStr = (Space(47))
                                        LoopStr &= "After Serv.Tax  :"
                                        LoopStr &= Space(1)
                                        LoopStr &= Transform(structY.Dr("DiscV") + structY.Dr("DiscA") + structY.Dr("S4") + structY.Dr("S6") + structY.Dr("S2") + structY.Dr("S8") + structY.Dr("S10"), PrnRate)
                                        stax_1 &= vbCrLf & LoopStr
                                    End If
                                    If (structY.Dr("LstP") + structY.Dr("ExciseP")) > 0 And (structY.Dr("LstA") + structY.Dr("ExciseA")) > 0 Then
                                        LoopStr = (Space(47))
                                        LoopStr &= IIf(structY.Dr("BType") = 3 Or structY.Dr("BType") = 7, "C.S.T.  ", "V A T   ")
                                        LoopStr &= Transform(structY.Dr("LstP") + structY.Dr("ExciseP"), "999.99% :")
                                        LoopStr &= Space(1)
                                        LoopStr &= Transform(structY.Dr("LstA") + structY.Dr("ExciseA"), PrnRate)
                                        stax_2 = LoopStr
                                        LineCtr += 1
                                        isDisc = True
                                    End If
                                End If
                            Else
                                ' Each separate tax line goes into a fixed slot: service tax in
                                ' stax_1, Ecess in Serv_tax_tot, SHE in stax_2, and SBC and KKC in
                                ' their own slots.
                                If structY.Dr("S3") > 0 And structY.Dr("S4") > 0 Then
                                    LoopStr = (Space(47))
                                    LoopStr &= "Serv.Tax"
                                    LoopStr &= Transform(structY.Dr("S3"), "999.99% :")
                                    LoopStr &= Space(1)
                                    LoopStr &= Transform(structY.Dr("S4"), PrnRate)
                                    stax_1 = LoopStr
                                    LineCtr += 1
                                    isDisc = True
                                End If
                                If structY.Dr("S5") > 0 And structY.Dr("S6") > 0 Then
                                    LoopStr = (Space(47))
                                    LoopStr &= "Ecess   "
                                    LoopStr &= Transform(structY.Dr("S5"), "999.99% :")
                                    LoopStr &= Space(1)
                                    LoopStr &= Transform(structY.Dr("S6"), PrnRate)
                                    Serv_tax_tot = LoopStr
                                    LineCtr += 1
                                    isDisc = True
                                End If
                                If structY.Dr("s1") > 0 And structY.Dr("s2") > 0 Then
                                    LoopStr = (Space(47))
                                    LoopStr &= "SHE     "
                                    LoopStr &= Transform(structY.Dr("s1"), "999.99% :")
                                    LoopStr &= Space(1)
                                    LoopStr &= Transform(structY.Dr("s2"), PrnRate)
                                    stax_2 = LoopStr
                                    LineCtr += 1
                                    isDisc = True
                                End If
                                If structY.Dr("S8") <> 0 Then
                                    LoopStr = (Space(47))
                                    LoopStr &= "SBC     "
                                    LoopStr &= Transform(structY.Dr("S7"), "999.99% :")
                                    LoopStr &= Space(1)
                                    LoopStr &= Transform(structY.Dr("S8"), PrnRate)
                                    sbc_tax = LoopStr
                                    LineCtr += 1
                                    isDisc = True
                                End If
                                If structY.Dr("S10") <> 0 Then
                                    LoopStr = (Space(47))
                                    LoopStr &= "KKC     "
                                    LoopStr &= Transform(structY.Dr("S9"), "999.99% :")
                                    LoopStr &= Space(1)
                                    LoopStr &= Transform(structY.Dr("S10"), PrnRate)
                                    kkc_tax = LoopStr
                                    LineCtr += 1
                                    isDisc = True
                                End If
                                ' BType 6 and 7 append the total service tax, the running total,
                                ' VAT/CST and Add.Tax to stax_2, so these lines follow SHE.
                                If structY.Dr("BType") >= 6 Then
                                    If structY.Dr("S4") + structY.Dr("S6") + structY.Dr("S2") + structY.Dr("S8") + structY.Dr("S10") > 0 Then
                                        LoopStr = (Space(47))
                                        LoopStr &= "Total Serv.Tax  : "
                                        LoopStr &= Transform(structY.Dr("S4") + structY.Dr("S6") + structY.Dr("S2") + structY.Dr("S8") + structY.Dr("S10"), PrnRate)
                                        LoopStr &= vbCrLf & (Space(47))
                                        LoopStr &= "After Serv.Tax  :"
                                        LoopStr &= Space(1)
                                        LoopStr &= Transform(structY.Dr("DiscV") + structY.Dr("DiscA") + structY.Dr("S4") + structY.Dr("S6") + structY.Dr("S2") + structY.Dr("S8") + structY.Dr("S10"), PrnRate)
                                        stax_2 = stax_2 & vbCrLf & LoopStr
                                    End If
                                    If structY.Dr("LstP") > 0 And structY.Dr("LstA") > 0 Then
                                        LoopStr = (Space(47))
                                        LoopStr &= IIf(structY.Dr("BType") = 3 Or structY.Dr("BType") = 7, "C.S.T.  ", "V A T   ")
                                        LoopStr &= Transform(structY.Dr("LstP"), "999.99% :")
                                        LoopStr &= Space(1)
                                        LoopStr &= Transform(structY.Dr("LstA"), PrnRate)
                                        stax_2 = stax_2 & vbCrLf & LoopStr
                                        LineCtr += 1
                                        isDisc = True
                                    End If
                                    If structY.Dr("ExciseP") > 0 And structY.Dr("ExciseA") > 0 Then
                                        LoopStr = (Space(47))
                                        LoopStr &= "Add.Tax "
                                        LoopStr &= Transform(structY.Dr("ExciseP"), "999.99% :")
                                        LoopStr &= Space(1)
                                        LoopStr &= Transform(structY.Dr("ExciseA"), PrnRate)
                                        stax_2 = stax_2 & vbCrLf & LoopStr
                                        LineCtr += 1
                                        isDisc = True
                                    End If
                                Else
                                    ' Handling of service tax when the type is below 6
                                    If structY.Dr("S4") + structY.Dr("S6") + structY.Dr("S2") + structY.Dr("S8") + structY.Dr("S10") > 0 Then
                                        LoopStr = (Space(47))
                                        LoopStr &= "Total Serv.Tax  : "
                                        LoopStr &= Transform(structY.Dr("S4") + structY.Dr("S6") + structY.Dr("S2") + structY.Dr("S8") + structY.Dr("S10"), PrnRate)
                                        stax_2 = stax_2 & vbCrLf & LoopStr
                                    End If
                                End If
                            End If
                        End If
                    ' BType 4 prints the resale caption indented by 20 columns.
                    Case 4
                        LoopStr = (Space(20))
                        LoopStr &= "R E - S A L E"
                        stax_1 = LoopStr
                        LineCtr += 1
                        isDisc = True
                    ' Any other BType uses the VAT/CST slot for Lst and the Serv_tax_tot slot for
                    ' Add.Tax.
                    Case Else
                        If structY.Dr("TAXES") <> 1 Then
                            If structY.Dr("LstP") > 0 And structY.Dr("LstA") > 0 Then
                                LoopStr = (Space(47))
                                LoopStr &= IIf(structY.Dr("BType") = 3, "C.S.T.  ", "V A T   ")
                                LoopStr &= Transform(structY.Dr("LstP"), "999.99% :")
                                LoopStr &= Space(1)
                                LoopStr &= Transform(structY.Dr("LstA"), PrnRate)
                                stax_1 = LoopStr
                                LineCtr += 1
                                isDisc = True
                            End If
                            If structY.Dr("ExciseP") > 0 And structY.Dr("ExciseA") > 0 Then
                                LoopStr = (Space(47))
                                LoopStr &= "Add.Tax "
                                LoopStr &= Transform(structY.Dr("ExciseP"), "999.99% :")
                                LoopStr &= Space(1)
                                LoopStr &= Transform(structY.Dr("ExciseA"), PrnRate)
                                Serv_tax_tot = LoopStr
                                LineCtr += 1
                                isDisc = True
                            End If
                        End If
                End Select
                Dim Sch1, Sch2, Sch3, Sch4, Sch5 As String
                Sch1 = "" : Sch2 = "" : Sch3 = "" : Sch4 = "" : Sch5 = ""
                ' The charge captions are right-aligned in 17 columns after 45 spaces, so the
                ' colons line up with the tax lines above.
                If structY.Dr("A") <> 0 Then
                    LoopStr = (Space(45))
                    LoopStr &= Padl(AllTrim(SetupArr(SCH1)), 17, " ")
                    LoopStr &= " : "
                    LoopStr &= Transform(structY.Dr("A"), PrnRate)
                    Sch1 = LoopStr
                    LineCtr += 1
                    isDisc = True
                End If
                If structY.Dr("B") <> 0 Then
                    LoopStr = (Space(45))
                    LoopStr &= Padl(AllTrim(SetupArr(SCH2)), 17, " ")
                    LoopStr &= " : "
                    LoopStr &= Transform(structY.Dr("B"), PrnRate)
                    Sch2 = LoopStr
                    LineCtr += 1
                    isDisc = True
                End If
                If structY.Dr("C") <> 0 Then
                    LoopStr = (Space(45))
                    LoopStr &= Padl(AllTrim(SetupArr(SCH3)), 17, " ")
                    LoopStr &= " : "
                    LoopStr &= Transform(structY.Dr("C"), PrnRate)
                    Sch3 = LoopStr
                    LineCtr += 1
                    isDisc = True
                End If
                If structY.Dr("D") <> 0 Then
                    LoopStr = (Space(45))
                    LoopStr &= Padl(AllTrim(SetupArr(SCH4)), 17, " ")
                    LoopStr &= " : "
                    LoopStr &= Transform(structY.Dr("D"), PrnRate)
                    Sch4 = LoopStr
                    LineCtr += 1
                    isDisc = True
                End If
                If structY.Dr("E") <> 0 Then
                    LoopStr = (Space(45))
                    LoopStr &= Padl(AllTrim(SetupArr(SCH5)), 17, " ")
                    LoopStr &= " : "
                    LoopStr &= Transform(structY.Dr("E"), PrnRate)
                    Sch5 = LoopStr
                    LineCtr += 1
                    isDisc = True
                End If
                Dim Less As String = ""
                If structY.Dr("A1") + structY.Dr("B1") + structY.Dr("C1") + structY.Dr("D1") + structY.Dr("E1") <> 0 Then
                    LoopStr = (Space(45))
                    LoopStr &= Padl("Less", 17, " ")
                    LoopStr &= " : "
                    LoopStr &= Transform(-Math.Abs(structY.Dr("A1") + structY.Dr("B1") + structY.Dr("C1") + structY.Dr("D1") + structY.Dr("E1")), PrnRate)
                    Less = LoopStr
                    LineCtr += 1
                    isDisc = True
                End If

                Dim rndoff As String = ""
                If structY.Dr("Rndoff") <> 0 Then
                    LoopStr = (Space(54))
                    LoopStr &= " Rnd off :"
                    LoopStr &= Space(1)
                    LoopStr &= Transform(structY.Dr("RndOff"), PrnRate)
                    rndoff = LoopStr
                    LineCtr += 1
                    isDisc = True
                End If
                ' Blank lines are printed until Ctr reaches 23 minus LineCtr, which keeps the
                ' footer in the same place on the page. For example, Ctr 2 and LineCtr 3 give 18
                ' blank lines. Here Ctr has grown only by the extra description lines under items.
                While Ctr < (23 - LineCtr) : PrintLine(Me.Handle, Space(78)) : Ctr += 1 : End While
                PrintLine(Me.Handle, structY.Dr.Item("Remark"))
                ' When any totals line exists, Remark1 shares its line with the count total, the
                ' quantity total and the Sub-Total. Otherwise Remark1 is printed alone.
                If isDisc = True Then
                    LoopStr = Padr(structY.Dr.Item("Remark1"), 37, " ")
                    LoopStr += IIf(grndtot <> 0, Transform(grndtot, "9999999"), Space(7))
                    LoopStr += IIf(Tqty <> 0, Transform(Tqty, "999999.999"), Space(10))
                    LoopStr &= "  Sub-Total" & Transform(structY.Dr("DiscV"), PrnRate)
                    PrintLine(Me.Handle, LoopStr)
                Else
                    PrintLine(Me.Handle, structY.Dr.Item("Remark1"))
                End If
                If SPBModify <> "" Then
                    PrintLine(Me.Handle, SPBModify)
                    ' A dashed rule follows the discount lines only when the sale's TAX field is
                    ' positive.
                    If structY.Dr("TAX") > 0 Then PrintLine(Me.Handle, Replicate("-", 78))
                End If
                ' The slots are printed in this fixed order, not in the order they were built.
                ' Ecess therefore appears after SBC and KKC, and stax_2 appears after that.
                If stax_1 <> "" Then PrintLine(Me.Handle, stax_1)
                If sbc_tax <> "" Then PrintLine(Me.Handle, sbc_tax)
                If kkc_tax <> "" Then PrintLine(Me.Handle, kkc_tax)
                If Serv_tax_tot <> "" Then PrintLine(Me.Handle, Serv_tax_tot)
                If stax_2 <> "" Then PrintLine(Me.Handle, stax_2)
                If Sch1 <> "" Then PrintLine(Me.Handle, Sch1)
                If Sch2 <> "" Then PrintLine(Me.Handle, Sch2)
                If Sch3 <> "" Then PrintLine(Me.Handle, Sch3)
                If Sch4 <> "" Then PrintLine(Me.Handle, Sch4)
                If Sch5 <> "" Then PrintLine(Me.Handle, Sch5)
                If Less <> "" Then PrintLine(Me.Handle, Less)
                If rndoff <> "" Then PrintLine(Me.Handle, rndoff)
                PrintLine(Me.Handle, Replicate("-", 78))
                LoopStr = ConvAmtInWord(structY.Dr.Item("Amount"))
                ' Amount words longer than 57 characters are split. SubStr(…,1,55) plus a hyphen
                ' goes on one line, and the rest, from position 56, goes on the next line with a
                ' leading "-" and is padded to 57 before the total. For example, 70 characters
                ' give 55 on the first line and 15 on the second.
                If Len(LoopStr) > 57 Then
                    PrintLine(Me.Handle, SubStr(LoopStr, 1, 55) & "-")
                Else
                    ' Short words leave a blank line above, so the total always lands on the
                    ' second of the two lines.
                    PrintLine(Me.Handle, Space(78))
                End If
                If Len(LoopStr) > 57 Then
                    LoopStr = Padr("-" & SubStr(LoopStr, 56, Len(LoopStr)), 57, " ")
                    LoopStr &= "Total : " & Transform(structY.Dr.Item("Amount"), PrnRate)
                Else
                    LoopStr = Padr(LoopStr, 57, " ")
                    LoopStr &= "Total : " & Transform(structY.Dr.Item("Amount"), PrnRate)
                End If
                PrintLine(Me.Handle, LoopStr)
                PrintLine(Me.Handle, Replicate("-", 78))
                PrintLine(Me.Handle, "Terms & Conditions :" & Space(48) & "  E.& O.E.")
                ' Terms 1 to 5 are trimmed before printing, and terms 6 and 7 are printed as
                ' stored.
                If SetupArr(STC1) <> "" Then PrintLine(Me.Handle, AllTrim(SetupArr(STC1)))
                If SetupArr(STC2) <> "" Then PrintLine(Me.Handle, AllTrim(SetupArr(STC2)))
                If SetupArr(STC3) <> "" Then PrintLine(Me.Handle, AllTrim(SetupArr(STC3)))
                If SetupArr(STC4) <> "" Then PrintLine(Me.Handle, AllTrim(SetupArr(STC4)))
                If SetupArr(STC5) <> "" Then PrintLine(Me.Handle, AllTrim(SetupArr(STC5)))
                If SetupArr(STC6) <> "" Then PrintLine(Me.Handle, SetupArr(STC6))
                If SetupArr(STC7) <> "" Then PrintLine(Me.Handle, SetupArr(STC7))
                PrintLine(Me.Handle, " ")
                PrintLine(Me.Handle, " ")
                ' The TIN line is built only when CurrYear is above 2005.
                If CurrYear > 2005 Then
                    If CompArr(CSTNO) <> "" Then
                        LoopStr = "TIN No." & AllTrim(CompArr(CSTNO))
                        LoopStr &= " Dt. " & DtDATE.SetDateInShowFormat(CompArr(CSTDT), True)
                    Else
                        LoopStr = Space(40)
                    End If
                End If
                ' The left text is trimmed and padded to 38 columns, and "For, company" is
                ' right-aligned in the remaining 40, giving 78 columns.
                LoopStr = Padr(AllTrim(LoopStr), 38, " ") & Padl("For, " & AllTrim(CompArr(CNAME)), 40, " ")
                PrintLine(Me.Handle, LoopStr)
                If CompArr(CCSTNO) <> "" Then
                    LoopStr = "CST No. " & AllTrim(CompArr(CCSTNO))
                    LoopStr &= " Dt. " & DtDATE.SetDateInShowFormat(CompArr(CCSTDT), True)
                    PrintLine(Me.Handle, Padr(LoopStr, 78, " "))
                Else
                    PrintLine(Me.Handle, " ")
                End If
                ' Only INVCTYPE 3 gets a service-tax registration line.
                If Val(structY.Dr("INVCTYPE").ToString) = 3 Then
                    If CompArr(CSERVTAXNO) <> "" Then
                        LoopStr = "ST No. " & AllTrim(CompArr(CSERVTAXNO))
                        LoopStr &= " Dt. " & DtDATE.SetDateInShowFormat(CompArr(CSERVTAXDT), True)
                        PrintLine(Me.Handle, Padr(LoopStr, 78, " "))
                    Else
                        PrintLine(Me.Handle, " ")
                    End If
                End If
                PrintLine(Me.Handle, " ")
                PrintLine(Me.Handle, " ")
                PrintLine(Me.Handle, Replicate("-", 78))
                PrintLine(Me.Handle, "SBSC - Sample Billing Solutions Corp")
                ' DOSPAGEBREAK ends the bill's page in the text output.
                PrintLine(Me.Handle, DOSPAGEBREAK + " ")
            End If
            ' Both shared readers are disposed once the bill is done, whichever path ran.
            DisposeCmd(structC.Cmd, structC.Dr, Nothing)
            DisposeCmd(structY.Cmd, structY.Dr, Nothing)
        Catch
            ' Any error shows a critical message box whose title carries the grid row index, and
            ' both shared readers are disposed there as well.
            MsgBox(Err.Description, MsgBoxStyle.Critical, "B#" & BillId)
            DisposeCmd(structC.Cmd, structC.Dr, Nothing)
            DisposeCmd(structY.Cmd, structY.Dr, Nothing)
        End Try
        Return LoopStr
    End Function

End Class
End Namespace
