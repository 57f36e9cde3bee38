' Builds one printable HTML page for the order, quotation or proforma entry in a chosen grid row.
' PrintForm reads the header row from GOrdForm and the party row through the shared Tool.structY
' and Tool.structC commands and readers, and keeps both readers open for the whole build. It picks
' a template from BLANKREPORTPATH by entry type and print format, then removes template blocks
' marked by paired tags through Tool.GetHtmTableInfo. Header placeholders go into ArrHead, and
' goods, charge and tax rows go into ArrLn and ArrGd, which are registered as the repeating blocks
' "INVREC" and "INVTXREC". plbs.PrintReportArr fills the page from ArrHead only after every step
' has finished.
Imports Microsoft.Office.Interop
Imports mySWTOOL.melraRel

Namespace ValriLio
Partial Public Class GOrdForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the filled HTML page for one grid row. Placeholders are collected in ArrHead and
    ''' replaced in one pass by PrintReportArr at the end; ?tqty? and ?ttval? are replaced in PForm
    ''' directly. An exception in the body is passed on to the caller, and no page is filled.
    ''' </summary>
    Private Function PrintForm(BillId As Integer) As String
        ' Each ArrHead entry is either a {placeholder, value} pair or a {block tag, {row list,
        ' column placeholders...}} entry for a repeating block. ArrLn holds one Object array per
        ' printed row, and the cell positions in each row must match the placeholder order given
        ' where "INVREC" is registered.
        Dim ArrHead As New ArrayList, ArrLn As New ArrayList
        Dim PForm As String = ""

        Try
            ' mCntr holds the largest quantity decimal count seen so far across the goods lines.
            ' It starts at 0, so quantities print as integers until an item with QTYDEC above 0
            ' appears. The letterpad loop near the end reuses it as a counter.
            Dim mCntr As Integer
            ' ITotQty adds up the raw Qty of every goods line, with no rounding, for the ?tqty?
            ' total.
            Dim ITotQty As Double = 0
            mCntr = 0
            ' The SRNO comes from the DgSRNO cell of grid row BillId. The header reader is
            ' advanced once and stays open, because almost every later step reads fields from
            ' Tool.structY.Dr. It must not be closed or replaced before the function ends.
            Tool.structY.Cmd = New OleDb.OleDbCommand("SELECT * FROM GOrdForm WHERE SRNO = " & Me.DGrdLst(Me.DgSRNO.Name, BillId).Value, Tool.structY.Con)
            Tool.structY.Dr = Tool.structY.Cmd.ExecuteReader
            Tool.structY.Dr.Read()
            ' The party row is looked up by the header's PARTY number on the shared structC
            ' connection. Its fields are read only on the paths where PARTY is not 0.
            Tool.structC.Cmd = New OleDb.OleDbCommand("SELECT * FROM PARTY WHERE SRNO = " & Tool.structY.Dr("PARTY"), Tool.structC.Con)
            Tool.structC.Dr = Tool.structC.Cmd.ExecuteReader
            Tool.structC.Dr.Read()
            Dim IPFOrmat As Integer = cmbPrintFormat.SelectedIndex
            ' bShortPF is set only for sale and purchase orders printed with format index 3 or 4.
            ' A quotation printed with index 3 leaves it False and goes to the branch for index 1
            ' or 3.
            Dim bShortPF As Boolean = IIf((EntType = OPTSALEORDER Or EntType = OPTPURCHASEORDER) And (IPFOrmat = 3 Or IPFOrmat = 4), True, False)

            If bShortPF = True Then
                ' plbs.filestr keeps the raw template text. The check for "INVTXREC" further down
                ' reads it again, so it must still hold the template and not the filled page at
                ' that point.
                plbs.filestr = My.Computer.FileSystem.ReadAllText(BLANKREPORTPATH & "\GSTREPORT\GOrdForm3.HTML")
                ArrHead.Add(New Object() {"?postaladdr?", SetupArr(SPOPOSTALADDR)})
                ArrHead.Add(New Object() {"?th1?", GSetupArr(GGTEXT1)})
                ArrHead.Add(New Object() {"?th2?", GSetupArr(GGTEXT2)})
                ArrHead.Add(New Object() {"?txtval?", plbs.Transform(Tool.structY.Dr("TOTAL"), "9999999999.99")})

                Dim HebCompArrP As Object = Nothing
                ' As the CHEADER handling further down shows, index 1 of the GetHtmTableInfo
                ' result is the block, index 2 is the text before it and index 3 is the text after
                ' it. Joining 2 and 3 therefore removes the block. Format 3 removes the FORMAT4
                ' section and format 4 removes FORMAT5.
                If IPFOrmat = 3 Then
                    HebCompArrP = Tool.GetHtmTableInfo("<FORMAT4>", "</FORMAT4>", plbs.filestr)
                Else
                    HebCompArrP = Tool.GetHtmTableInfo("<FORMAT5>", "</FORMAT5>", plbs.filestr)
                End If
                If Not IsNothing(HebCompArrP(2)) Then
                    plbs.filestr = HebCompArrP(2) & HebCompArrP(3)
                End If

            ElseIf IPFOrmat = 1 Or IPFOrmat = 3 Then 'standard
                plbs.filestr = My.Computer.FileSystem.ReadAllText(BLANKREPORTPATH & "\GSTREPORT\" &
                                                                IIf(EntType = OPTQUOTATION, "GQUOTATION1.HTML", "GOrdForm1.HTML"))
                ' For quotations, format 3 removes the CHEADER1 block. Format 1 instead removes
                ' the CHEADERBORDER block, but only when a CHEADER1 block was found.
                If EntType = OPTQUOTATION Then
                    Dim HebCompArr() As Object = Nothing
                    HebCompArr = Tool.GetHtmTableInfo("<CHEADER1>", "</CHEADER1>", plbs.filestr)
                    If Not IsNothing(HebCompArr(2)) Then
                        If IPFOrmat = 3 Then
                            plbs.filestr = HebCompArr(2) & HebCompArr(3)
                        Else
                            HebCompArr = Tool.GetHtmTableInfo("<CHEADERBORDER>", "</CHEADERBORDER>", plbs.filestr)
                            plbs.filestr = HebCompArr(2) & HebCompArr(3)
                        End If
                    End If
                End If

            ElseIf IPFOrmat = 2 Then
                plbs.filestr = My.Computer.FileSystem.ReadAllText(BLANKREPORTPATH & "\GSTREPORT\" &
                                                                IIf(EntType = OPTQUOTATION, "GQUOTATION2.HTML", "GOrdForm2.HTML"))
            Else
                ' Format index 0, and any index not handled above, uses the base template for the
                ' entry type.
                plbs.filestr = My.Computer.FileSystem.ReadAllText(BLANKREPORTPATH & "\GSTREPORT\" &
                                                                IIf(EntType = OPTQUOTATION, "GQUOTATION.HTML", "GOrdForm.HTML"))
            End If


            ' PForm is still empty here, so the template is cut just before "</body>". A template
            ' without "</body>" makes Substring throw, and the outer Catch passes the error on.
            If PForm.Trim = "" Then
                PForm &= plbs.filestr.Substring(0, plbs.filestr.IndexOf("</body>"))
            Else
                PForm &= vbCrLf & PAGEBREAK & vbCrLf & plbs.filestr.Substring(plbs.filestr.IndexOf("<body>") + 6, plbs.filestr.IndexOf("</body>") - plbs.filestr.IndexOf("<body>") - 6)
            End If

            ' Quotation entries get an upper-cased title. It is the proforma title when
            ' SourceReport is PRN_GSTPERFORMA and the quotation title otherwise.
            If EntType = OPTQUOTATION Then ArrHead.Add(New Object() {"?quotation?", UCase(IIf(SourceReport = PRN_GSTPERFORMA, GSetupArr(GPERFORMATITLE), GSetupArr(GQUOTATIONTITLE)))})
            ' WGSt holds the party's GST number and is used later to build ?cgstno?.
            Dim WGSt As String = Tool.GetValue(Tool.structC.Con, "SELECT GSTNO FROM PARTY WHERE SRNO = " & Tool.structY.Dr("PARTY"), True)


            ArrHead.Add(New Object() {"?compname?", CompArr(Tool.CNAME)})
            ArrHead.Add(New Object() {"?gstno?", CompArr(Tool.CGSTNO)})
            ArrHead.Add(New Object() {"?cstate?", CompArr(Tool.CSTATEWITHCODE)})

            Dim cadd As String = "", CphoneMob As String = ""

            ' All three branches build the same company contact text. Items are joined with ",",
            ' except that e-mail starts on a new line with "<BR>". For example, with only phone P
            ' and e-mail E set, the result is "Phone : <b>P</b><BR>" followed by two HtmlSpace(0)
            ' spacers and "e-Mail : <b>E</b>". Only the short format and format 2 add the MSME
            ' line.
            If bShortPF = True Then
                If CompArr(Tool.CPHONE) <> "" Then CphoneMob &= IIf(CphoneMob <> "", ",", "") & "Phone : " & "<b>" & CompArr(Tool.CPHONE) & "</b>"
                If CompArr(Tool.CMOBILE) <> "" Then CphoneMob &= IIf(CphoneMob <> "", ",", "") & HtmlSpace(0) & HtmlSpace(0) &
                                            "(M) " & "<b>" & CompArr(Tool.CMOBILE) & "</b>"
                If CompArr(Tool.CFAX) <> "" Then CphoneMob &= IIf(CphoneMob <> "", ",", "") & HtmlSpace(0) & HtmlSpace(0) & "Fax :" &
                                    "<b>" & CompArr(Tool.CFAX) & "</b>"
                If CompArr(Tool.CEMAIL) <> "" Then CphoneMob &= IIf(CphoneMob <> "", "<BR>", "") & HtmlSpace(0) & HtmlSpace(0) &
                                    "e-Mail : " & "<b>" & CompArr(Tool.CEMAIL) & "</b>"
                If CompArr(Tool.CWEBSITE) <> "" Then CphoneMob &= IIf(CphoneMob <> "", ",", "") & HtmlSpace(0) & HtmlSpace(0) &
                                    "Web : " & "<b>" & CompArr(Tool.CWEBSITE) & "</b>"

                ' ADD1 is followed by ", " and then "<br>". The area line gets its own "<br>" when
                ' ADD1 or ADD2 is present. Area, city and " - PIN" stay inside the bold tag opened
                ' here, and the contact text is added on a new line.
                cadd = "<b>" & CompArr(Tool.CADD1) & IIf(CompArr(Tool.CADD1) <> "", ", ", "")
                cadd &= IIf(CompArr(Tool.CADD1) <> "", "<br>", "") & CompArr(Tool.CADD2)
                cadd &= IIf(CompArr(Tool.CADD1) <> "" Or CompArr(Tool.CADD2) <> "", "<br>", "") & CompArr(Tool.CAREA) & IIf(CompArr(Tool.CAREA) <> "", ", ", "") &
                                CompArr(Tool.CCITY) & IIf(CompArr(Tool.CPIN) <> "", " - ", "") & CompArr(Tool.CPIN) & "</b>"
                cadd &= IIf(CphoneMob.Trim <> "", "<br>" & CphoneMob, "")
                ' In this branch cadd always begins with "<b>", so the "<br>" is added even when
                ' no registration number is set. Any error while reading CUDYMREGNO is ignored and
                ' the address stays as built.
                Try
                    cadd &= IIf(cadd <> "", "<br>", "") &
                        IIf(CompArr(Tool.CUDYMREGNO) <> "", "MSME Reg# : <b>" & CompArr(Tool.CUDYMREGNO) & "</b>", "")
                Catch
                End Try

            ElseIf IPFOrmat = 2 Then
                If CompArr(Tool.CPHONE) <> "" Then CphoneMob &= IIf(CphoneMob <> "", ",", "") & "Phone : " & "<b>" & CompArr(Tool.CPHONE) & "</b>"
                If CompArr(Tool.CMOBILE) <> "" Then CphoneMob &= IIf(CphoneMob <> "", ",", "") & HtmlSpace(0) & HtmlSpace(0) &
                                            "(M) " & "<b>" & CompArr(Tool.CMOBILE) & "</b>"
                If CompArr(Tool.CFAX) <> "" Then CphoneMob &= IIf(CphoneMob <> "", ",", "") & HtmlSpace(0) & HtmlSpace(0) & "Fax :" &
                                    "<b>" & CompArr(Tool.CFAX) & "</b>"
                If CompArr(Tool.CEMAIL) <> "" Then CphoneMob &= IIf(CphoneMob <> "", "<BR>", "") & HtmlSpace(0) & HtmlSpace(0) &
                                    "e-Mail : " & "<b>" & CompArr(Tool.CEMAIL) & "</b>"
                If CompArr(Tool.CWEBSITE) <> "" Then CphoneMob &= IIf(CphoneMob <> "", ",", "") & HtmlSpace(0) & HtmlSpace(0) &
                                    "Web : " & "<b>" & CompArr(Tool.CWEBSITE) & "</b>"

                cadd = "<b>" & CompArr(Tool.CADD1) & IIf(CompArr(Tool.CADD1) <> "", ", ", "")
                cadd &= IIf(CompArr(Tool.CADD1) <> "", "<br>", "") & CompArr(Tool.CADD2)
                cadd &= IIf(CompArr(Tool.CADD1) <> "" Or CompArr(Tool.CADD2) <> "", "<br>", "") & CompArr(Tool.CAREA) & IIf(CompArr(Tool.CAREA) <> "", ", ", "") &
                                CompArr(Tool.CCITY) & IIf(CompArr(Tool.CPIN) <> "", " - ", "") & CompArr(Tool.CPIN) & "</b>"
                cadd &= IIf(CphoneMob.Trim <> "", "<br>" & CphoneMob, "")
                Try
                    cadd &= IIf(cadd <> "", "<br>", "") &
                        IIf(CompArr(Tool.CUDYMREGNO) <> "", "MSME Reg# : <b>" & CompArr(Tool.CUDYMREGNO) & "</b>", "")
                Catch
                End Try
            Else

                If CompArr(Tool.CPHONE) <> "" Then CphoneMob &= IIf(CphoneMob <> "", ",", "") & "Phone : " & "<b>" & CompArr(Tool.CPHONE) & "</b>"
                If CompArr(Tool.CMOBILE) <> "" Then CphoneMob &= IIf(CphoneMob <> "", ",", "") & HtmlSpace(0) & HtmlSpace(0) &
                                            "(M) " & "<b>" & CompArr(Tool.CMOBILE) & "</b>"
                If CompArr(Tool.CFAX) <> "" Then CphoneMob &= IIf(CphoneMob <> "", ",", "") & HtmlSpace(0) & HtmlSpace(0) & "Fax :" &
                                    "<b>" & CompArr(Tool.CFAX) & "</b>"
                If CompArr(Tool.CEMAIL) <> "" Then CphoneMob &= IIf(CphoneMob <> "", "<BR>", "") & HtmlSpace(0) & HtmlSpace(0) &
                                    "e-Mail : " & "<b>" & CompArr(Tool.CEMAIL) & "</b>"
                If CompArr(Tool.CWEBSITE) <> "" Then CphoneMob &= IIf(CphoneMob <> "", ",", "") & HtmlSpace(0) & HtmlSpace(0) &
                                    "Web : " & "<b>" & CompArr(Tool.CWEBSITE) & "</b>"

                cadd = "<b>" & CompArr(Tool.CADD1) & IIf(CompArr(Tool.CADD1) <> "", ", ", "")
                cadd &= IIf(CompArr(Tool.CADD1) <> "", "<br>", "") & CompArr(Tool.CADD2)
                cadd &= IIf(CompArr(Tool.CADD1) <> "" Or CompArr(Tool.CADD2) <> "", "<br>", "") & CompArr(Tool.CAREA) & IIf(CompArr(Tool.CAREA) <> "", ", ", "") &
                                CompArr(Tool.CCITY) & IIf(CompArr(Tool.CPIN) <> "", " - ", "") & CompArr(Tool.CPIN) & "</b>"
                cadd &= IIf(CphoneMob.Trim <> "", "<br>" & CphoneMob, "")
            End If

            ArrHead.Add(New Object() {"?fulladdress?", cadd})

            ' When setup SUDYMREGNO is "Y", the party's UDYMREGNO is added after the markup "</b>
            ' MSME Reg# <b>". The "GSTIN : " prefix appears only when the party has a GST number.
            ' For example, GSTNO "X" with an empty registration number gives "GSTIN : X".
            If SetupArr(Tool.SUDYMREGNO) = "Y" Then
                Dim umno As String = Tool.GetValue(Tool.structC.Con, "SELECT UDYMREGNO FROM PARTY WHERE SRNO = " & Tool.structY.Dr("PARTY"), True)
                ArrHead.Add(New Object() {"?cgstno?", IIf(WGSt.Trim <> "", "GSTIN : ", "") & WGSt.Trim & IIf(umno.Trim <> "", "</b> MSME Reg# <b>" & umno, "")})
            Else
                ArrHead.Add(New Object() {"?cgstno?", IIf(WGSt.Trim <> "", "GSTIN : ", "") & WGSt.Trim})
            End If

            ' A PARTY number of 0 takes the name typed on the order row (PARTYNM) and leaves
            ' ?csfulladd? empty, so structC.Dr is not read for that entry.
            If Tool.structY.Dr("PARTY") = 0 Then
                ArrHead.Add(New Object() {"?csname?", Tool.structY.Dr("PARTYNM")})

            Else
                ArrHead.Add(New Object() {"?csname?", Tool.structC.Dr("name")})
            End If
            ArrHead.Add(New Object() {"?ords?", GSetupArr(GORDNOSTR)})
            ArrHead.Add(New Object() {"?chls?", GSetupArr(GCHALNOSTR)})

            Dim csfulladd As String = ""

            If Tool.structY.Dr("PARTY") = 0 Then
                ArrHead.Add(New Object() {"?csfulladd?", ""})

            Else
                Try
                    If Tool.structC.Dr("BUILDNO").ToString.Trim <> "" And Tool.structC.Dr("add1").ToString.Trim <> "" Then
                        If (Tool.structC.Dr("BUILDNO").ToString.Trim & Tool.structC.Dr("add1").ToString.Trim).Length > 45 Then
                            csfulladd = Tool.structC.Dr("BUILDNO").ToString.Trim & IIf(Tool.structC.Dr("BUILDNO").ToString.Trim <> "", "<br>", "") & Tool.structC.Dr("add1").ToString.Trim
                        Else
                            csfulladd = Tool.structC.Dr("BUILDNO").ToString.Trim & IIf(Tool.structC.Dr("BUILDNO").ToString.Trim <> "", ", ", "") & Tool.structC.Dr("add1").ToString.Trim
                        End If
                    Else
                        csfulladd = Tool.structC.Dr("BUILDNO").ToString.Trim & IIf(Tool.structC.Dr("BUILDNO").ToString.Trim <> "", ", ", "") & Tool.structC.Dr("add1").ToString.Trim
                    End If
                Catch
                    csfulladd = Tool.structC.Dr("BUILDNO").ToString.Trim & IIf(Tool.structC.Dr("BUILDNO").ToString.Trim <> "", ", ", "") & Tool.structC.Dr("add1").ToString.Trim
                End Try
                csfulladd &= IIf(csfulladd <> "", "<BR>", "") & Tool.structC.Dr("add2") & IIf(Tool.structC.Dr("add2").ToString.Trim <> "", ", ", "") & Tool.structC.Dr("AREA").ToString.Trim
                csfulladd &= IIf(csfulladd <> "", "<BR>", "") & Tool.structC.Dr("CITY") & IIf(Tool.structC.Dr("PIN") <> "", " - ", "") & Tool.structC.Dr("PIN")
                ' Reading My.Forms.PrintOpt uses that form's default instance and creates it if
                ' needed, so the result depends on what that instance holds. Types 10 and 11 keep
                ' the state on the last address line after PrintModule.HtmlSpace(3); the other types put
                ' it on a new line.
                If My.Forms.PrintOpt.CboInvType.SelectedIndex = 10 Or My.Forms.PrintOpt.CboInvType.SelectedIndex = 11 Then
                    csfulladd &= PrintModule.HtmlSpace(3) & Tool.structC.Dr("STATE").ToString & IIf(Tool.structC.Dr("STATE").ToString.Trim = "", "", " (" & Tool.GetStateCode(Tool.structC.Dr("STATE")) & ")")
                Else
                    csfulladd &= IIf(csfulladd <> "", "<BR>", "") & Tool.structC.Dr("STATE").ToString & IIf(Tool.structC.Dr("STATE").ToString.Trim = "", "", " (" & Tool.GetStateCode(Tool.structC.Dr("STATE")) & ")")
                End If
                Try
                    ' The country is added only for invoice type index 6. Any error here is
                    ' ignored and the address keeps what it already had.
                    If My.Forms.PrintOpt.CboInvType.SelectedIndex = 6 Then
                        csfulladd &= IIf(Tool.structC.Dr("COUNTRY").ToString.Trim <> "", "<BR>", "") & Tool.structC.Dr("COUNTRY").ToString
                    End If
                Catch
                End Try

                ArrHead.Add(New Object() {"?csfulladd?", csfulladd})
            End If

            ArrHead.Add(New Object() {"?qno?", Tool.structY.Dr("QNO")})
            ' Dates are formatted through the form's date controls, so they print in the same
            ' display format the form uses.
            ArrHead.Add(New Object() {"?qdt?", Me.DtQDATE.SetDateInShowFormat(Tool.structY.Dr("QDATE"), True)})
            ArrHead.Add(New Object() {"?ordno?", Tool.structY.Dr("OrdNo")})
            ArrHead.Add(New Object() {"?orddt?", Me.DtORDDATE.SetDateInShowFormat(Tool.structY.Dr("ORDDATE"), True)})

            ' The header delivery date placeholder is filled only for format 0.
            If IPFOrmat = 0 Then ArrHead.Add(New Object() {"?deldt?", Me.DtORDDATE.SetDateInShowFormat(Tool.structY.Dr("DELDATE"), True)})
            ArrHead.Add(New Object() {"?validdt?", Me.DtORDDATE.SetDateInShowFormat(Tool.structY.Dr("VALIDTO"), True)})
            ' TWidth is the header table width in pixels and Twpx is the colspan of the header
            ' cells. Each image cell removed below adds 64 to the width and subtracts 1 from the
            ' colspan. With both image cells removed, this gives 690 and 1.
            Dim TWidth As Integer = 562
            Dim Twpx As Integer = 3
            Try
                ' In a template with GSTNSTATE1, setup "Y" removes the GSTNSTATE block and keeps
                ' GSTNSTATE1. Any other setting removes GSTNSTATE1. Errors leave PForm as it was.
                If PForm.IndexOf("GSTNSTATE1") > -1 Then
                    Dim HebCompArrP As Object = Nothing
                    If SetupArr(Tool.SUDYMREGNO) = "Y" Then
                        HebCompArrP = Tool.GetHtmTableInfo("<GSTNSTATE>", "</GSTNSTATE>", PForm)
                    Else
                        HebCompArrP = Tool.GetHtmTableInfo("<GSTNSTATE1>", "</GSTNSTATE1>", PForm)
                    End If
                    If Not IsNothing(HebCompArrP(2)) Then
                        PForm = HebCompArrP(2) & HebCompArrP(3)
                    End If
                    ArrHead.Add(New Object() {"?msmno?", CompArr(Tool.CUDYMREGNO)})
                End If

            Catch
            End Try
            Dim IGSTRateNm As Double = 0
            Try
                ' Line breaks in the free-text fields become "<BR>". If any field fails, the
                ' fields after it in this Try are skipped.
                ArrHead.Add(New Object() {"?ps?", IIf(EntType = OPTPURCHASEORDER, "PURCHASE",
                                                     IIf(EntType = OPTSALEORDER, "SALES", ""))})
                ArrHead.Add(New Object() {"?deartext?", Tool.structY.Dr("TITLE1").ToString.Replace(vbCrLf, "<BR>")})
                ArrHead.Add(New Object() {"?subject?", Tool.structY.Dr("SUBJECT").ToString.Replace(vbCrLf, "<BR>")})
                ArrHead.Add(New Object() {"?title2?", Tool.structY.Dr("TITLE2").ToString.Replace(vbCrLf, "<BR>")})
                ArrHead.Add(New Object() {"?f3text?", Tool.structY.Dr("F3TEXT").ToString.Replace(vbCrLf, "<BR>")})
            Catch
            End Try


            ' For quotations, each optional header block is removed when its field is empty.
            ' ToString on a DBNull field returns "", so a null field and a blank field are handled
            ' the same way.
            If EntType = OPTQUOTATION Then
                If Tool.structY.Dr("OrdNo").ToString.Trim = "" Then
                    Dim HebCompArr() As Object = Nothing
                    HebCompArr = Tool.GetHtmTableInfo("<INQNO>", "</INQNO>", PForm)
                    If Not IsNothing(HebCompArr(2)) Then
                        PForm = HebCompArr(2) & HebCompArr(3)
                    End If
                End If
                If Tool.structY.Dr("ORDDATE").ToString.Trim = "" Then
                    Dim HebCompArr() As Object = Nothing
                    HebCompArr = Tool.GetHtmTableInfo("<INQDATE>", "</INQDATE>", PForm)
                    If Not IsNothing(HebCompArr(2)) Then
                        PForm = HebCompArr(2) & HebCompArr(3)
                    End If
                End If
                If Tool.structY.Dr("DELDATE").ToString.Trim = "" Then
                    Dim HebCompArr() As Object = Nothing
                    HebCompArr = Tool.GetHtmTableInfo("<DELDATE>", "</DELDATE>", PForm)
                    If Not IsNothing(HebCompArr(2)) Then
                        PForm = HebCompArr(2) & HebCompArr(3)
                    End If
                End If
                If Tool.structY.Dr("VALIDTO").ToString.Trim = "" Then
                    Dim HebCompArr() As Object = Tool.GetHtmTableInfo("<VALIDTO>", "</VALIDTO>", PForm)
                    If Not IsNothing(HebCompArr(2)) Then
                        PForm = HebCompArr(2) & HebCompArr(3)
                    End If
                End If

            End If

            ' GINVIMG values 1, 2 and 3 select CA.jpg, CS.jpg and AD.jpg in BLANKREPORTPATH. Any
            ' other positive value uses the path stored in GINVPATH.
            If GSetupArr(GINVIMG) > 0 Then
                ArrHead.Add(New Object() {"?invimg?", IIf(GSetupArr(GINVIMG) = 1, BLANKREPORTPATH & "\CA.jpg", IIf(GSetupArr(GINVIMG) = 2, BLANKREPORTPATH & "\CS.jpg", IIf(GSetupArr(GINVIMG) = 3, BLANKREPORTPATH & "\AD.jpg", GSetupArr(GINVPATH))))})
            Else
                If GSetupArr(GINVIMG) > 0 Then
                    ArrHead.Add(New Object() {"?invimg?", IIf(GSetupArr(GINVIMG) = 1, BLANKREPORTPATH & "\CA.jpg", IIf(GSetupArr(GINVIMG) = 2, BLANKREPORTPATH & "\CS.jpg", IIf(GSetupArr(GINVIMG) = 3, BLANKREPORTPATH & "\AD.jpg", GSetupArr(GINVPATH))))})
                Else
                    ' With no image configured, the imgtd cell is removed and the width and
                    ' colspan counters are adjusted for the CHEADER rewrite below.
                    Try
                        TWidth += 64
                        Twpx -= 1
                        Dim HebCompArr() As Object = Tool.GetHtmTableInfo("<imgtd>", "</imgtd>", PForm)
                        If Not IsNothing(HebCompArr(1)) Then
                            PForm = HebCompArr(2) & HebCompArr(3)
                        End If
                    Catch
                    End Try

                End If
            End If
            Try
                ' The second image comes from the GINVPATH1 path when that file exists. Otherwise
                ' the imgtd1 cell is removed and the counters are adjusted in the same way.
                If My.Computer.FileSystem.FileExists(GSetupArr(GINVPATH1)) = True Then
                    ArrHead.Add(New Object() {"?invimg1?", GSetupArr(GINVPATH1)})
                Else
                    TWidth += 64
                    Twpx -= 1
                    Dim HebCompArr() As Object = Tool.GetHtmTableInfo("<imgtd1>", "</imgtd1>", PForm)
                    If Not IsNothing(HebCompArr(1)) Then
                        PForm = HebCompArr(2) & HebCompArr(3)
                    End If
                End If
                ' In the CHEADER block, the side borders are set to solid 1px and width="562"
                ' becomes TWidth. colspan="3" becomes Twpx, or is dropped entirely when Twpx has
                ' fallen to 1. If any step fails, PForm stays unchanged.
                Dim HebCompArrP() As Object = Tool.GetHtmTableInfo("<CHEADER>", "</CHEADER>", PForm)
                If Not IsNothing(HebCompArrP(1)) Then
                    HebCompArrP(1) = HebCompArrP(1).Replace("border-left:medium none #000000; ", "border-left:1px solid;")
                    HebCompArrP(1) = HebCompArrP(1).Replace("border-right:medium none #000000;", "border-right:1px solid;")
                    If Twpx > 1 Then
                        HebCompArrP(1) = HebCompArrP(1).Replace(" colspan=""3""", " colspan=""" & Twpx & """")

                    Else
                        HebCompArrP(1) = HebCompArrP(1).Replace(" colspan=""3""", "")

                    End If

                    HebCompArrP(1) = HebCompArrP(1).Replace(" width=""562""", " width=""" & TWidth & """")
                    PForm = HebCompArrP(2) & HebCompArrP(1) & HebCompArrP(3)
                End If
            Catch
            End Try

            Dim sno As Integer = Tool.structY.Dr("SRNO")
            Dim manyGst As Integer = 0
            Dim Rgstr As String = ""
            Dim mLn As Integer = 1
            ' Goods lines are linked to the header by SLink = SRNO and read in SRNO order. They
            ' use a second reader on structY.Con while the header reader is still open.
            Dim LCmd As OleDb.OleDbCommand = New OleDb.OleDbCommand("SELECT * FROM GOrdGoods WHERE SLink = " & sno &
                                                      " ORDER BY SRNO", Tool.structY.Con)
            Dim LDr As OleDb.OleDbDataReader = LCmd.ExecuteReader

            Dim bCntr As Integer
            While LDr.Read
                Try
                    ' The quantity mask uses mCntr, the running maximum, and not this item's
                    ' bCntr. For example, with QTYDEC values 2, 0 and 1: the first line prints 2
                    ' decimals, the second prints as an integer, and the third prints 2 decimals.
                    bCntr = Tool.GetValue(Tool.structC.Con, "SELECT QTYDEC FROM GGOODS WHERE SRNO = " & LDr("Goods"), False)
                    If mCntr < bCntr Then mCntr = bCntr
                    If bCntr > 0 Then
                        Rgstr = plbs.Transform(LDr("Qty"), "99999999." & Tool.Replicate("9", mCntr))
                    Else
                        Rgstr = plbs.Transform(LDr("Qty"), "999999999999")
                    End If
                    Dim STR1 = LDr("gname").ToString.Trim
                    If LDr("REMARK").ToString.Trim <> "" Then
                        ' Both CRLF and the literal text "<\n>" in a remark become "<br>".
                        STR1 &= "<br>" & LDr("REMARK").ToString.Replace(vbCrLf, "<br>").Replace("<\n>", "<br>")
                    End If
                    ' In short-format rows, cells 3 and 4 hold GTEXT1 and GTEXT2. In other formats
                    ' they hold GCODE and the line delivery date. These cells map to ?hc? and
                    ' ?deldt? in the INVREC placeholder list.
                    If bShortPF = True Then
                        ArrLn.Add(New Object() {mLn & ".", STR1, LDr("GTEXT1").ToString.Trim,
                                    LDr("GTEXT2").ToString.Trim, Rgstr,
                                    LDr("unitstr").ToString.Trim, plbs.Transform(LDr("Rate"), "999999.99"),
                                    plbs.Transform(LDr("GTOT1"), "999999.99"), plbs.Transform(LDr("GSTRATE"), "99.99")})
                    Else
                        Try
                            Dim Stri1 As String = ""
                            ' Stri1 collects labelled extra fields. A field is included only when
                            ' its setup label is non-empty and its value counts as present:
                            ' non-blank text, a non-zero Val for numbers, or a non-blank date. The
                            ' fields are joined with "<br>". An error anywhere in this Try leaves
                            ' STR1 as just the name and remark.
                            If (GSetupArr(GGTEXT1) <> "" And LDr("GTEXT1").ToString.Trim <> "") Then Stri1 += GSetupArr(GGTEXT1) & " : " & LDr("GTEXT1") & " "
                            If (GSetupArr(GGTEXT2) <> "" And LDr("GTEXT2").ToString.Trim <> "") Then Stri1 += IIf(Stri1.Trim <> "", "<br>", "") & GSetupArr(GGTEXT2) & " : " & LDr("GTEXT2")
                            If (GSetupArr(GGTEXT3) <> "" And LDr("GTEXT3").ToString.Trim <> "") Then Stri1 += IIf(Stri1.Trim <> "", "<br>", "") & GSetupArr(GGTEXT3) & " : " & LDr("GTEXT3")
                            If (GSetupArr(GGTEXT4) <> "" And LDr("GTEXT4").ToString.Trim <> "") Then Stri1 += IIf(Stri1.Trim <> "", "<br>", "") & GSetupArr(GGTEXT4) & " : " & LDr("GTEXT4")
                            If (GSetupArr(GGTEXT5) <> "" And LDr("GTEXT5").ToString.Trim <> "") Then Stri1 += IIf(Stri1.Trim <> "", "<br>", "") & GSetupArr(GGTEXT5) & " : " & LDr("GTEXT5")
                            If (GSetupArr(GGTEXT6) <> "" And LDr("GTEXT6").ToString.Trim <> "") Then Stri1 += IIf(Stri1.Trim <> "", "<br>", "") & GSetupArr(GGTEXT6) & " : " & LDr("GTEXT6")
                            If (GSetupArr(GGTEXT7) <> "" And LDr("GTEXT7").ToString.Trim <> "") Then Stri1 += IIf(Stri1.Trim <> "", "<br>", "") & GSetupArr(GGTEXT7) & " : " & LDr("GTEXT7")
                            If (GSetupArr(GGTEXT8) <> "" And LDr("GTEXT8").ToString.Trim <> "") Then Stri1 += IIf(Stri1.Trim <> "", "<br>", "") & GSetupArr(GGTEXT8) & " : " & LDr("GTEXT8")


                            If (GSetupArr(GGNUMBER1) <> "" And Val(LDr("GNUMBER1").ToString.Trim) <> 0) Then Stri1 += IIf(Stri1.Trim <> "", "<br>", "") & GSetupArr(GGNUMBER1) & " : " & LDr("GNUMBER1")
                            If (GSetupArr(GGNUMBER2) <> "" And Val(LDr("GNUMBER2").ToString.Trim) <> 0) Then Stri1 += IIf(Stri1.Trim <> "", "<br>", "") & GSetupArr(GGNUMBER2) & " : " & LDr("GNUMBER2")
                            If (GSetupArr(GGNUMBER3) <> "" And Val(LDr("GNUMBER3").ToString.Trim) <> 0) Then Stri1 += IIf(Stri1.Trim <> "", "<br>", "") & GSetupArr(GGNUMBER3) & " : " & LDr("GNUMBER3")
                            If (GSetupArr(GGNUMBER4) <> "" And Val(LDr("GNUMBER4").ToString.Trim) <> 0) Then Stri1 += IIf(Stri1.Trim <> "", "<br>", "") & GSetupArr(GGNUMBER4) & " : " & LDr("GNUMBER4")

                            If GSetupArr(GGDATE1) <> "" And Not ToolModule.IsBlankDate(LDr("GDATE1").ToString.Trim, False) Then Stri1 += IIf(Stri1.Trim <> "", "<br>", "") & GSetupArr(GGDATE1) & " : " & ToolModule.SetDateInShowFormat(LDr("GDATE1"))
                            If GSetupArr(GGDATE2) <> "" And Not ToolModule.IsBlankDate(LDr("GDATE2").ToString.Trim, False) Then Stri1 += IIf(Stri1.Trim <> "", "<br>", "") & GSetupArr(GGDATE2) & " : " & ToolModule.SetDateInShowFormat(LDr("GDATE2"))

                            If Stri1.Trim <> "" And Stri1.Trim <> vbCrLf Then STR1 += IIf(STR1.Trim <> "", "<BR>", "") & Stri1
                        Catch
                        End Try
                        ' This counts the "<" characters in the description, which is the number
                        ' of tags it contains. For example, "Bolt<br>Zinc<BR>Size : 10" counts 2.
                        ' The count reduces the number of filler rows added further down.
                        manyGst += STR1.Split("<").Length - 1
                        ArrLn.Add(New Object() {mLn & ".", STR1, LDr("GCODE").ToString.Trim,
                                    ToolModule.SetDateInShowFormat(LDr("DELDATE").ToString.Trim), Rgstr,
                                    LDr("unitstr").ToString.Trim, plbs.Transform(LDr("Rate"), "999999.99"),
                                    plbs.Transform(LDr("GTOT1"), "999999.99"), plbs.Transform(LDr("GSTRate"), "99.99")})
                    End If
                    Try
                        ' IGSTRateNm is 0 while no rate has been seen, a positive value while all
                        ' positive rates agree, and -1 once two different positive rates appear.
                        ' For example, rates 18, 0, 18 give 18, and rates 18, 12 give -1, which
                        ' then stays -1. A zero-rate line never changes a rate that is already
                        ' set.
                        If IGSTRateNm = 0 Or IGSTRateNm = LDr("GSTRATE") Then
                            IGSTRateNm = LDr("GSTRATE")
                        Else
                            If LDr("GSTRATE") > 0 Then IGSTRateNm = -1
                        End If
                    Catch
                    End Try
                    ITotQty += LDr("Qty")
                    mLn += 1


                Catch
                    ' On any error in a line, the goods reader and command are disposed and the
                    ' error is rethrown. The outer Catch passes it on, so PrintReportArr is never
                    ' reached.
                    Tool.DisposeCmd(LCmd, LDr, Nothing)
                    Throw
                End Try
            End While
            Tool.DisposeCmd(LCmd, LDr, Nothing)

            Dim mOtherAmount As Double = 0, mTotAmt As Double = 0, mCnt As Integer = 0

            ''For Other Amount
            Try
                ' Five additional-charge slots are checked. A slot with a GST rate (ALGRT above
                ' 0), an AL id above 0 and a non-zero AlAmt becomes a line row: the right-aligned
                ' particular in cell 1, ACODE in cell 2, the amount in cell 7 and the rate in cell
                ' 8. mTotAmt adds up these amounts, and an error stops the remaining slots.
                For mCnt = 1 To 5
                    If Tool.structY.Dr("ALGRT" & mCnt) > 0 Then
                        If Tool.structY.Dr("AL" & mCnt) > 0 Then
                            If Tool.structY.Dr("AlAmt" & mCnt) <> 0 Then
                                Dim mArrLn(9) As Object
                                afill(mArrLn, "", 0)
                                mArrLn(1) = "<DIV ALIGN=RIGHT>" & Tool.GetValue(Tool.structC.Con, "Select PARTICULAR FROM GADDLS WHERE SRNO = " & Tool.structY.Dr("AL" & mCnt), True) & " </DIV>"
                                mArrLn(2) = Tool.GetValue(Tool.structC.Con, "Select ACODE FROM GADDLS WHERE SRNO = " & Tool.structY.Dr("AL" & mCnt), False)
                                mArrLn(7) = plbs.Transform(Tool.structY.Dr("AlAmt" & mCnt), "9999999999.99").Trim
                                mArrLn(8) = plbs.Transform(Tool.structY.Dr("ALGRT" & mCnt), "999999.99")
                                ArrLn.Add(mArrLn)
                                mTotAmt += Tool.structY.Dr("AlAmt" & mCnt)
                            End If
                        End If
                    End If
                Next
            Catch
            End Try
            Dim ArrGd As New ArrayList

            ' This tests the raw template in plbs.filestr, not PForm. The tax summary rows are
            ' built only when TOTAL is greater than AMOUNT.
            If plbs.filestr.IndexOf("INVTXREC") > -1 Then
                If Tool.structY.Dr("TOTAL") > Tool.structY.Dr("AMOUNT") Then
                    Dim mArrGd(1) As Object
                    If Tool.structY.Dr("IGST") > 0 Then
                        mArrGd = New Object(1) {}
                        ' The rate is shown only when IGSTRateNm holds a single positive rate.
                        ' CGST and SGST show half of it, so 18 prints as "@9%". A value of -1
                        ' prints no rate.
                        mArrGd(0) = "IGST " & IIf(IGSTRateNm > 0, " @" & IGSTRateNm & "%", "")
                        mArrGd(1) = "<B>" & plbs.Transform(Tool.structY.Dr("IGST"), "9999999999.99") & "</B>"
                        ArrGd.Add(mArrGd)
                    End If
                    If Tool.structY.Dr("CGST") > 0 Then
                        mArrGd = New Object(1) {}
                        mArrGd(0) = "CGST " & IIf(IGSTRateNm > 0, " @" & Math.Round(IGSTRateNm / 2, 2) & "%", "")
                        mArrGd(1) = "<B>" & plbs.Transform(Tool.structY.Dr("CGST"), "9999999999.99") & "</B>"
                        ArrGd.Add(mArrGd)
                    End If
                    If Tool.structY.Dr("SGST") > 0 Then
                        mArrGd = New Object(1) {}
                        mArrGd(0) = "SGST " & IIf(IGSTRateNm > 0, " @" & Math.Round(IGSTRateNm / 2, 2) & "%", "")
                        mArrGd(1) = "<B>" & plbs.Transform(Tool.structY.Dr("SGST"), "9999999999.99") & "</B>"
                        ArrGd.Add(mArrGd)
                    End If
                    If Tool.structY.Dr("CESS") > 0 Then
                        mArrGd = New Object(1) {}
                        mArrGd(0) = "CESS"
                        mArrGd(1) = "<B>" & plbs.Transform(Tool.structY.Dr("CESS"), "9999999999.99") & "</B>"
                        ArrGd.Add(mArrGd)
                    End If
                    ' Charges without a GST rate become summary rows, and mOtherAmount adds up
                    ' only these amounts on this path.
                    Try
                        mCnt = 0 : mOtherAmount = 0
                        For mCnt = 1 To 5
                            If Tool.structY.Dr("ALGRT" & mCnt) = 0 Then
                                If Tool.structY.Dr("AL" & mCnt) > 0 Then
                                    If Tool.structY.Dr("AlAmt" & mCnt) <> 0 Then
                                        mArrGd = New Object(1) {}
                                        mArrGd(0) = Tool.GetValue(Tool.structC.Con, "Select PARTICULAR FROM GADDLS WHERE SRNO = " & Tool.structY.Dr("AL" & mCnt), True)
                                        mArrGd(1) = "<B>" & plbs.Transform(Tool.structY.Dr("AlAmt" & mCnt), "9999999999.99") & "</B>"
                                        ArrGd.Add(mArrGd)
                                        mOtherAmount += Tool.structY.Dr("AlAmt" & mCnt)
                                    End If
                                End If
                            End If

                        Next
                    Catch
                    End Try
                    ' The grand total row and the amount-in-words row are added only when TOTAL is
                    ' positive.
                    If Tool.structY.Dr("TOTAL") > 0 Then
                        mArrGd = New Object(1) {}
                        mArrGd(0) = "<B>GRAND TOTAL : </B>"
                        mArrGd(1) = "<B>" & plbs.Transform(Tool.structY.Dr("TOTAL"), "9999999999.99") & "</B>"
                        ArrGd.Add(mArrGd)
                        mArrGd = New Object(1) {}
                        mArrGd(0) = "<DIV ALIGN=LEFT> <B> In words : </B> " & ConvAmtInWord(Tool.structY.Dr("TOTAL")) & "</DIV>"
                        mArrGd(1) = ""
                        ArrGd.Add(mArrGd)
                    End If

                    ' ArrGd is registered as the INVTXREC block. Cell 0 of each row fills ?txstr?
                    ' and cell 1 fills ?txtval?.
                    ArrHead.Add(New Object() {"INVTXREC", New Object() {ArrGd, "?txstr?", "?txtval?"}})
                End If
                ' When no summary rows were built, which includes the case where TOTAL is not
                ' above AMOUNT, the INVTXREC block is removed from PForm.
                If ArrGd.Count = 0 Then
                    Dim HebCompArr() As Object = Tool.GetHtmTableInfo("<INVTXREC>", "</INVTXREC>", PForm)
                    If Not IsNothing(HebCompArr(1)) Then
                        PForm = HebCompArr(2) & HebCompArr(3)
                    End If
                End If

            Else
                ' For templates without INVTXREC, mOtherAmount adds every slot's AlAmt before the
                ' ALGRT test, so taxed and untaxed charges are both counted. For example, AlAmt1 =
                ' 100 at 18% and AlAmt2 = 50 at 0% give mOtherAmount 150, while mTotAmt is 100.
                ' Only the untaxed charge becomes a bold row.
                Try
                    mCnt = 0
                    For mCnt = 1 To 5
                        mOtherAmount += Tool.structY.Dr("AlAmt" & mCnt)
                        If Tool.structY.Dr("ALGRT" & mCnt) = 0 Then
                            If Tool.structY.Dr("AL" & mCnt) > 0 Then
                                If Tool.structY.Dr("AlAmt" & mCnt) <> 0 Then
                                    Dim mArrLn(9) As Object
                                    afill(mArrLn, "", 0)
                                    mArrLn(1) = "<B><DIV ALIGN=RIGHT>" & Tool.GetValue(Tool.structC.Con, "Select PARTICULAR FROM GADDLS WHERE SRNO = " & Tool.structY.Dr("AL" & mCnt), True) & " </DIV></B>"
                                    mArrLn(7) = "<B>" & plbs.Transform(Tool.structY.Dr("AlAmt" & mCnt), "9999999999.99").Trim & "</B>"
                                    ArrLn.Add(mArrLn)
                                End If
                            End If
                        End If

                    Next
                Catch
                End Try
            End If


            ' Formats other than 1 and 2 pad the table to 20 rows, less the line rows, summary
            ' rows and manyGst. For example, 7 rows, 4 summary rows and manyGst 6 give 20 - 7 - 4
            ' - 6 = 3 filler rows. A negative bound adds none.
            If Not (IPFOrmat = 2) And Not (IPFOrmat = 1) Then
                For CNTR As Integer = 1 To (20 - ArrLn.Count - ArrGd.Count - manyGst)
                    Dim mArrLn(8) As Object
                    afill(mArrLn, PrintModule.HtmlSpace(0), 0)
                    ArrLn.Add(mArrLn)
                Next
            End If
            ' The nine placeholders map to cells 0 to 8 of each ArrLn row. The filler rows have
            ' exactly nine cells, and the charge rows have ten.
            ArrHead.Add(New Object() {"INVREC", New Object() {ArrLn, "?s?", "?part?",
                                                                "?hc?", "?deldt?", "?qty?", "?unit?",
                                                                "?rate?", "?tval?", "?gstrt?"}})
            ' ?tqty? is replaced directly in PForm using the final mCntr, so the total uses the
            ' largest decimal count of any item. This must run before the letterpad loop reuses
            ' mCntr.
            If mCntr > 0 Then
                PForm = PForm.Replace("?tqty?", plbs.Transform(ITotQty, "99999999." & Tool.Replicate("9", mCntr)))
            Else
                PForm = PForm.Replace("?tqty?", plbs.Transform(ITotQty, "999999999999"))
            End If

            ' ?ttval? is AMOUNT plus mOtherAmount in format 0, and AMOUNT plus mTotAmt in other
            ' formats. With AMOUNT 1000 and the charge example above, format 0 prints 1150 and
            ' other formats print 1100.
            PForm = PForm.Replace("?ttval?", plbs.Transform((Tool.structY.Dr("AMOUNT") + IIf(IPFOrmat = 0, mOtherAmount, mTotAmt)), "9999999999.99"))

            ArrHead.Add(New Object() {"?rem?", Tool.structY.Dr("remark").ToString.Replace(vbCrLf, "<br>")})

            ' The terms text is set in Courier New when the courier flag for the entry type is
            ' "Y".
            If GSetupArr(IIf(EntType = OPTQUOTATION, GQCOURIER, GOCOURIER)) = "Y" Then
                ArrHead.Add(New Object() {"?tc?", "<font face='Courier New'>" & Tool.structY.Dr("TCTEXT").ToString.Replace(vbCrLf, "<br>") & "</font>"})
            Else
                ArrHead.Add(New Object() {"?tc?", Tool.structY.Dr("TCTEXT").ToString.Replace(vbCrLf, "<br>")})
            End If

            ' With the letterpad option and a header line count N above 0, PForm is rebuilt as N
            ' "<br>" tags followed by the text before and after the CHEADER block, which drops
            ' that block. The remaining placeholders are still filled by PrintReportArr
            ' afterwards.
            If IIf(EntType = OPTQUOTATION, GSetupArr(GLPADQUOTATION), GSetupArr(GLPADORDER)) = "Y" Then
                If GSetupArr(GNLINESHEADER) > 0 Then
                    Dim HebCompArr() As Object = Tool.GetHtmTableInfo("<CHEADER>", "</CHEADER>", PForm)
                    If Not IsNothing(HebCompArr(2)) Then
                        Dim mStr As String = ""
                        For mCntr = 1 To GSetupArr(GNLINESHEADER)
                            mStr &= "<br>"
                        Next
                        PForm = mStr
                        PForm &= HebCompArr(2)                  ''Header of (grid)
                        PForm &= HebCompArr(3)                  ''Rest of the line after grid
                    End If
                End If
            End If


            ' Format 2 and the short formats also get the invoice address, built from the company
            ' fields, with the state and, when an address exists, an underlined e-mail line.
            If IPFOrmat = 2 Or bShortPF = True Then
                Dim cadd1 As String = ""
                cadd1 = CompArr(Tool.CADD1) & IIf(CompArr(Tool.CADD1) <> "", ", ", "") & CompArr(Tool.CADD2)
                cadd1 &= IIf(CompArr(Tool.CADD1) <> "" Or CompArr(Tool.CADD2) <> "", "<br>", "") & CompArr(Tool.CAREA) & IIf(CompArr(Tool.CAREA) <> "", "<br>", "") &
                                CompArr(Tool.CCITY) & IIf(CompArr(Tool.CPIN) <> "", " - ", "") & CompArr(Tool.CPIN)
                cadd1 &= IIf(CompArr(Tool.CSTATE) <> "", " ", "") & CompArr(Tool.CSTATE)
                cadd1 &= IIf(cadd1.Trim <> "" And Trim(CompArr(Tool.CEMAIL)) <> "", "<br><u><b>Email :</b></u>" & CompArr(Tool.CEMAIL), "")
                ArrHead.Add(New Object() {"?invaddr?", cadd1})

                ' ?fulladdress1? uses the company's second set of address fields, the ones ending
                ' in 1.
                cadd1 = CompArr(Tool.CADD11) & IIf(CompArr(Tool.CADD11) <> "", ", ", "") & CompArr(Tool.CADD21)
                cadd1 &= IIf(CompArr(Tool.CADD11) <> "" Or CompArr(Tool.CADD21) <> "", "<br>", "") & CompArr(Tool.CAREA1) & IIf(CompArr(Tool.CAREA1) <> "", "<br>", "") &
                                CompArr(Tool.CCITY1) & IIf(CompArr(Tool.CPIN1) <> "", " - ", "") & CompArr(Tool.CPIN1)
                cadd1 &= IIf(CompArr(Tool.CSTATE1) <> "", " ", "") & CompArr(Tool.CSTATE1)

                ArrHead.Add(New Object() {"?fulladdress1?", cadd1})
                Try
                    ' When CONSSAME is not "Y", the consignee comes from the order's C-prefixed
                    ' fields. The short format joins them with commas and other formats with
                    ' "<br>". When CONSSAME is "Y", the company name and GST number are used, with
                    ' the second company address still held in cadd1.
                    If Tool.structY.Dr("CONSSAME") <> "Y" Then
                        cadd1 = Tool.structY.Dr("CBUILDNO").ToString.Trim & IIf(Tool.structY.Dr("CBUILDNO").ToString.Trim <> "", ", ", "") & Tool.structY.Dr("CBUILDNM").ToString.Trim
                        If bShortPF = True Then
                            cadd1 &= IIf(Tool.structY.Dr("CBUILDNO").ToString.Trim <> "" Or Tool.structY.Dr("CBUILDNM").ToString.Trim <> "", ",", "") & Tool.structY.Dr("CROAD").ToString.Trim &
                                                                                IIf(Tool.structY.Dr("CROAD").ToString.Trim <> "" And Tool.structY.Dr("CAREA").ToString.Trim <> "", ", ", "") & Tool.structY.Dr("CAREA").ToString.Trim & IIf(Tool.structY.Dr("CAREA").ToString.Trim <> "", ",", "") &
                                                    Tool.structY.Dr("CCITY").ToString.Trim & IIf(Tool.structY.Dr("CPIN").ToString.Trim <> "", " - ", "") & Tool.structY.Dr("CPIN").ToString.Trim
                            cadd1 &= IIf(Tool.structY.Dr("CSTATE").ToString.Trim <> "", " ", "") & Tool.structY.Dr("CSTATE").ToString.Trim
                            cadd1 &= IIf(cadd1.Trim <> "" And Tool.structY.Dr("CEMAIL").ToString.Trim <> "", ",<u><b>Email :</b></u>" & Tool.structY.Dr("CEMAIL").ToString.Trim, "")
                        Else
                            cadd1 &= IIf(Tool.structY.Dr("CBUILDNO").ToString.Trim <> "" Or Tool.structY.Dr("CBUILDNM").ToString.Trim <> "", "<br>", "") & Tool.structY.Dr("CROAD").ToString.Trim &
                                                                           IIf(Tool.structY.Dr("CROAD").ToString.Trim <> "" And Tool.structY.Dr("CAREA").ToString.Trim <> "", ", ", "") & Tool.structY.Dr("CAREA").ToString.Trim & IIf(Tool.structY.Dr("CAREA").ToString.Trim <> "", "<br>", "") &
                                                    Tool.structY.Dr("CCITY").ToString.Trim & IIf(Tool.structY.Dr("CPIN").ToString.Trim <> "", " - ", "") & Tool.structY.Dr("CPIN").ToString.Trim
                            cadd1 &= IIf(Tool.structY.Dr("CSTATE").ToString.Trim <> "", " ", "") & Tool.structY.Dr("CSTATE").ToString.Trim
                            cadd1 &= IIf(cadd1.Trim <> "" And Tool.structY.Dr("CEMAIL").ToString.Trim <> "", "<br><u><b>Email :</b></u>" & Tool.structY.Dr("CEMAIL").ToString.Trim, "")
                        End If
                        ArrHead.Add(New Object() {"?consname?", Tool.structY.Dr("CPARTYNM").ToString.Trim})
                        ArrHead.Add(New Object() {"?conaddr?", cadd1})
                        ArrHead.Add(New Object() {"?cngstno?", Tool.structY.Dr("CGSTNO").ToString.Trim})
                    Else
                        ArrHead.Add(New Object() {"?consname?", CompArr(Tool.CNAME)})
                        ArrHead.Add(New Object() {"?conaddr?", cadd1})
                        ArrHead.Add(New Object() {"?cngstno?", CompArr(Tool.CGSTNO)})
                    End If
                Catch
                End Try
                ArrHead.Add(New Object() {"?cperson?", CompArr(Tool.CPARTNER)})
                ArrHead.Add(New Object() {"?madhd?", CompArr(Tool.CMADDHD)})
                ArrHead.Add(New Object() {"?add1hd?", CompArr(Tool.CADDHD1)})
                ' The amount in words uses AMOUNT, not TOTAL.
                ArrHead.Add(New Object() {"?wordamt?", ConvAmtInWord(Tool.structY.Dr("Amount"))})
                ArrHead.Add(New Object() {"?contact?", CompArr(Tool.CSALEMAIL) & IIf(Trim(CompArr(Tool.CMOBILE)) <> "", "<br>Mobile : " & CompArr(Tool.CMOBILE), "") &
                          IIf(Trim(CompArr(Tool.CPHONE)) <> "", " Phone : " & CompArr(Tool.CPHONE), "")})
                ArrHead.Add(New Object() {"?saleemail?", IIf(Trim(CompArr(Tool.CSALEMAIL)) <> "", "Email : <u>" & CompArr(Tool.CSALEMAIL) & "</u>", "")})
                ArrHead.Add(New Object() {"?suppph?", IIf(Trim(CompArr(Tool.CSUPPPHNO)) <> "", "Call @ " & CompArr(Tool.CSUPPPHNO), "")})
                ArrHead.Add(New Object() {"?suppemail?", IIf(Trim(CompArr(Tool.CSUPPEMAIL)) <> "", "Email : <u>" & CompArr(Tool.CSUPPEMAIL) & "</u>", "")})

                ArrHead.Add(New Object() {"?time?", CompArr(Tool.CTIMING)})

                ArrHead.Add(New Object() {"?tcp?", GSetupArr(GTCPROMPT)})
                ArrHead.Add(New Object() {"?banknm?", GSetupArr(GINVBNAME)})
                ArrHead.Add(New Object() {"?brnm?", BBranchNm})
                ArrHead.Add(New Object() {"?acno?", GSetupArr(GINVBACNO)})
                ArrHead.Add(New Object() {"?ifsc?", GSetupArr(GINVBIFSC)})

            End If

        Catch
            ' The exception is rethrown unchanged, so the caller receives it and no filled page is
            ' returned.
            Throw
        End Try
        ' This runs only when the build above completed without an exception.
        PForm = plbs.PrintReportArr(ArrHead, PForm)

        Return PForm
    End Function

End Class
End Namespace
