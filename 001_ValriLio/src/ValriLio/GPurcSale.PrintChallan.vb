' Builds the HTML page for one sale's challan. It reads the GSALE header for the sale picked in
' DGrdLst, the buyer from PARTY and the item lines from GGOODDET, then fills a report template
' loaded from Tool.BLANKREPORTPATH. Two results grow side by side. BillNo holds the page text,
' which is cut down by removing tag-delimited sections the current options do not need. m_arr
' collects ?token? values and row tables, which PLBS.PrintReportArr merges into that text at the
' end. Company details come from Tool.CompArr, and captions and print options come from
' GstTool.GSetupArr; the form's A5Format, ChkHalf, ChkHalf2Copy, PrintWithrate and GarmFlag
' settings pick the template, the sections kept and the number of blank padding rows.
Namespace ValriLio
Partial Public Class GPurcSale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' BillId is used as a row index into DGrdLst, and that row's DgSRNO cell gives the GSALE key.
    ''' The function returns the merged HTML, or an empty string when any step throws, because the
    ''' outer Catch returns before PLBS.PrintReportArr is reached.
    ''' </summary>
    Private Function PrintChallan(ByVal BillId As Integer) As String
        ' m_arr receives two-element object arrays: a placeholder with its value, or a table name
        ' such as INVREC with the row list and its column tokens. tblContArr receives one object
        ' array per printed row, including group headings and blank padding rows.
        Dim m_arr, tblContArr As New ArrayList
        ' BillNo holds the page HTML as it is assembled. It starts empty, is filled from the
        ' template, is trimmed by section removals and direct replacements, and is finally passed
        ' through PLBS.PrintReportArr.
        Dim BillNo As String = ""
        Try


            Dim cntt As Integer
            ' tqty sums the Qty of every detail line for ?tqty?. m_k is the serial shown in each
            ' item row's first column; it starts at 1 and advances only after an item row has been
            ' added.
            Dim tqty As Double = 0, m_k As Integer
            ' Slots 1 to 10 carry the current line's ten garment quantities and slot 11 its MRP;
            ' slot 0 is never written by this method.
            Dim arrpartgrp(11) As String

            m_k = 1

            ' Tool.structY.Dr stays positioned on this sale's header row for the rest of the
            ' method, and many later fields (PARTY, Bill, dates, AGENT, SRNO, GROSSAMT, remark)
            ' are read from it.
            Tool.structY.Cmd = New OleDb.OleDbCommand("SELECT * FROM GSALE WHERE SRNO = ?", Tool.structY.Con)
            Tool.structY.Cmd.Parameters.AddWithValue("@SRNO", DGrdLst.Item(DgSRNO.Name, BillId).Value)
            Tool.structY.Dr = Tool.structY.Cmd.ExecuteReader

            Tool.structY.Dr.Read()

            ' The buyer row is found through the PARTY column of the sale header. Its reader in
            ' Tool.structC.Dr feeds the ?csname? and ?csfulladd? values below.
            Tool.structC.Cmd = New OleDb.OleDbCommand("SELECT * FROM PARTY WHERE SRNO = ?", Tool.structC.Con)
            Tool.structC.Cmd.Parameters.AddWithValue("@SRNO", Tool.structY.Dr("PARTY"))
            Tool.structC.Dr = Tool.structC.Cmd.ExecuteReader
            Tool.structC.Dr.Read()


            ' Three templates are possible: the A5 layout, the half-page layout (only when half is
            ' ticked and rates are not printed), and the full challan layout otherwise.
            If A5Format Then

                Try
                    ' The per-user Internet Explorer page-setup paper size is switched to A5 for
                    ' browser-based printing. The earlier value is kept in OldPagesize only when
                    ' that field is still blank, so a value stored by an earlier call is not
                    ' overwritten. Registry failures are swallowed, and the template still loads.
                    If OldPagesize.Trim = "" Then OldPagesize = Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Internet Explorer\PageSetup", "pagesize", "Letter")
                    If OldPagesize <> "A5" Then Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Internet Explorer\PageSetup", "pagesize", "A5")
                Catch
                End Try
                PLBS.filestr = My.Computer.FileSystem.ReadAllText(Tool.BLANKREPORTPATH & "\GSTREPORT\GCHALLANA5.HTML")
            Else
                If ChkHalf.Checked And PrintWithrate = False Then
                    ' With ChkHalf2Copy ticked the file name gains a "2" suffix, so the two-copy
                    ' half-page template is loaded instead of the single-copy one.
                    PLBS.filestr = My.Computer.FileSystem.ReadAllText(Tool.BLANKREPORTPATH & "\GSTREPORT\GCHALHALF" & IIf(ChkHalf2Copy.Checked, "2", "") & ".HTML")
                Else
                    PLBS.filestr = My.Computer.FileSystem.ReadAllText(Tool.BLANKREPORTPATH & "\GSTREPORT\GCHALLAN.HTML")
                End If
            End If

            ' ?invtype? is replaced directly in the template text rather than through m_arr, so it
            ' is already resolved before the page body is copied into BillNo.
            PLBS.filestr = PLBS.filestr.Replace("?invtype?", GstTool.GSetupArr(GstTool.GTIDELCHAL))

            ' GICMPFONTSTYLE is read as up to three single-letter tag names, one per character.
            ' These wrap the company name in opening tags and in closing tags in reverse order.
            If GstTool.GSetupArr(GstTool.GICMPFONTSTYLE) <> "" Then
                Dim tbstr1, tbstr2, tbstr3, replacestr1, replacestr2 As String
                tbstr1 = Mid(GstTool.GSetupArr(GstTool.GICMPFONTSTYLE), 1, 1)
                tbstr2 = Mid(GstTool.GSetupArr(GstTool.GICMPFONTSTYLE), 2, 1)
                tbstr3 = Mid(GstTool.GSetupArr(GstTool.GICMPFONTSTYLE), 3, 1)
                ' Example: a style of "BU" gives tbstr1 "B", tbstr2 "U" and an empty tbstr3,
                ' because Mid past the end returns "". replacestr1 is then "<B><U>" and
                ' replacestr2 is "</U></B>"; blank characters add no tag.
                replacestr1 = IIf(tbstr1.Trim = "", "", "<" & tbstr1 & ">") & IIf(tbstr2.Trim = "", "", "<" & tbstr2 & ">") & IIf(tbstr3.Trim = "", "", "<" & tbstr3 & ">")
                replacestr2 = IIf(tbstr3.Trim = "", "", "</" & tbstr3 & ">") & IIf(tbstr2.Trim = "", "", "</" & tbstr2 & ">") & IIf(tbstr1.Trim = "", "", "</" & tbstr1 & ">")
                ' The font name and point size from setup are written into a new font tag. The
                ' style tags sit inside it, around ?compname?, which m_arr fills later.
                PLBS.filestr = PLBS.filestr.Replace("< Font Then face = "" Arial"" size=""5"">?compname?</font>", "<font face=""" & GstTool.GSetupArr(GstTool.GICMPFONTN) & """ style=""font-size:   " & GstTool.GSetupArr(GstTool.GICMPFONTS) & "pt"">" & replacestr1 & "?compname?" & replacestr2 & "</font>")
            ElseIf GstTool.GSetupArr(GstTool.GICMPFONTN) <> "" Then
                ' Without a style string, only the configured font name and size replace the plain
                ' Arial company-name tag.
                PLBS.filestr = PLBS.filestr.Replace("<font face=""Arial"" size=""5"">?compname?</font>", "<font face=""" & GstTool.GSetupArr(GstTool.GICMPFONTN) & """ style=""font-size " & GstTool.GSetupArr(GstTool.GICMPFONTS) & "pt"">?compname?</font>")
            End If
            ' With BillNo empty, as it is on entry, BillNo takes the template from its start up
            ' to, but not including, </body>. The other branch would append just the body content
            ' after a page break. If the template lacks </body>, IndexOf gives -1, Substring
            ' throws, and the outer Catch returns "".
            If BillNo.Trim = "" Then BillNo &= PLBS.filestr.Substring(0, PLBS.filestr.IndexOf("</body>")) Else BillNo &= vbCrLf & PLBS.PAGEBREAK & vbCrLf & PLBS.filestr.Substring(PLBS.filestr.IndexOf("<body>") + 6, PLBS.filestr.IndexOf("</body>") - PLBS.filestr.IndexOf("<body>") - 6)


            Dim cstgstno As String
            ' The buyer's GSTIN comes from a separate lookup on the same PARTY key. ?cgstno?
            ' prints it with a "GSTIN" prefix only when it is non-blank.
            cstgstno = Tool.GetValue(Tool.structC.Con, "SELECT GSTNO FROM PARTY WHERE SRNO = " & Tool.structY.Dr("PARTY"), True)

            m_arr.Add(New Object() {"?compname?", Tool.CompArr(Tool.CNAME)})
            m_arr.Add(New Object() {"?gstno?", Tool.CompArr(Tool.CGSTNO)})
            m_arr.Add(New Object() {"?cstate?", Tool.CompArr(Tool.CSTATEWITHCODE)})

            Dim fulladd As String = ""
            Dim fulladds As String
            ' Builds the company contact line. Mobile and fax are nested inside the phone branch,
            ' so they appear only when a phone number is set; e-mail is shown on its own, and the
            ' website only together with e-mail. Each shown value is bold and the groups are
            ' separated by HtmlSpace(0) pairs.
            fulladds = IIf(Tool.CompArr(Tool.CPHONE) <> "", "Phone  <b>" & Tool.CompArr(Tool.CPHONE) & "</b>" & IIf(Tool.CompArr(Tool.CMOBILE) <> "", " M)<b>" & Tool.CompArr(Tool.CMOBILE) & "</b>", "") & IIf(Tool.CompArr(Tool.CFAX) <> "", "  Fax <b>" & Tool.CompArr(Tool.CFAX) & "</b>", ""), "") & IIf(Tool.CompArr(Tool.CEMAIL) <> "", PrintModule.HtmlSpace(0) & PrintModule.HtmlSpace(0) & "e-Mail : <b>" & Tool.CompArr(Tool.CEMAIL) & "</b>" & IIf(Tool.CompArr(Tool.CWEBSITE) <> "", PrintModule.HtmlSpace(0) & PrintModule.HtmlSpace(0) & "Web :<b>" & Tool.CompArr(Tool.CWEBSITE) & "</b>", ""), "")
            ' Example: ADD1 "A", ADD2 "B", AREA blank, CITY "C", PIN "1" gives "<b>A, B<br>C -
            ' 1</b>". The ", " after ADD1 is added whenever ADD1 is non-blank, even if ADD2 is
            ' empty.
            fulladd = "<b>" & Tool.CompArr(Tool.CADD1) & IIf(Tool.CompArr(Tool.CADD1) <> "", ", ", "") & Tool.CompArr(Tool.CADD2)
            fulladd &= IIf(Tool.CompArr(Tool.CADD1) <> "" Or Tool.CompArr(Tool.CADD2) <> "", "<br>", "") & Tool.CompArr(Tool.CAREA) & IIf(Tool.CompArr(Tool.CAREA) <> "", ", ", "") & Tool.CompArr(Tool.CCITY) & IIf(Tool.CompArr(Tool.CPIN) <> "", " - ", "") & Tool.CompArr(Tool.CPIN) & "</b>"
            ' The contact line goes on its own line only when it has text. The vendor id follows
            ' after a comma, with its prompt and two spaces when a prompt is configured.
            fulladd &= IIf(fulladds.Trim <> "", "<br>" & fulladds, "")
            fulladd &= IIf(Tool.CompArr(Tool.CVENDORID) = "", "", "," & IIf(Tool.CompArr(Tool.CVENDORPROMPT) <> "", Tool.CompArr(Tool.CVENDORPROMPT) & "  ", "") & Tool.CompArr(Tool.CVENDORID))
            m_arr.Add(New Object() {"?fulladdress?", fulladd})

            m_arr.Add(New Object() {"?cgstno?", IIf(cstgstno.ToString.Trim <> "", "GSTIN  " & cstgstno, "")})
            m_arr.Add(New Object() {"?csname?", Tool.structC.Dr("name")})

            If A5Format Then
                ' The A5 buyer address stacks address lines, city and PIN, phone, mobile (from the
                ' Pager column) and e-mail with <BR> breaks. Both branches of the IIf around PIN
                ' are empty, so city and PIN are joined with nothing between them.
                m_arr.Add(New Object() {"?csfulladd?", Tool.structC.Dr("add1") & IIf(Tool.structC.Dr("add1") <> "", "<BR>", "") & Tool.structC.Dr("add2") & IIf(Tool.structC.Dr("add1") <> "" Or Tool.structC.Dr("add2") <> "", "<BR>", "") & Tool.structC.Dr("CITY") & IIf(Tool.structC.Dr("PIN") <> "", "", "") & Tool.structC.Dr("PIN") & IIf(Tool.structC.Dr("PHONE") <> "", "<br>Phone  " & Tool.structC.Dr("PHONE"), "") & IIf(Tool.structC.Dr("Pager") <> "", " Mobile :" & Tool.structC.Dr("Pager"), "") & IIf(Tool.structC.Dr("EMAIL") <> "", "<BR>Email :" & Tool.structC.Dr("EMAIL"), "")})
            Else
                ' The full-size buyer address also starts with the building number and adds the
                ' state with its code from Tool.GetStateCode in brackets. Phone and mobile follow
                ' on the same line as the state.
                Dim cscsfulladd As String = Tool.structC.Dr("BUILDNO").ToString.Trim & IIf(Tool.structC.Dr("BUILDNO").ToString.Trim <> "", ", ", "") & Tool.structC.Dr("add1") & IIf(Tool.structC.Dr("add1") <> "", "<BR>", "") & Tool.structC.Dr("add2") & IIf(Tool.structC.Dr("add1") <> "" Or Tool.structC.Dr("add2") <> "", "<BR>", "") & Tool.structC.Dr("CITY") & IIf(Tool.structC.Dr("PIN") <> "", "", "") & Tool.structC.Dr("PIN") & "<br> " & Tool.structC.Dr("STATE").ToString & IIf(Tool.structC.Dr("STATE").ToString.Trim = "", "", " (" & Tool.GetStateCode(Tool.structC.Dr("STATE")) & ")") & IIf(Tool.structC.Dr("PHONE") <> "", " Phone  " & Tool.structC.Dr("PHONE"), "") & IIf(Tool.structC.Dr("Pager") <> "", " Mobile :" & Tool.structC.Dr("Pager"), "")
                m_arr.Add(New Object() {"?csfulladd?", cscsfulladd})
            End If

            m_arr.Add(New Object() {"?invno?", Tool.structY.Dr("Bill")})
            ' The date fields go through SetDateInShowFormat on the DtDATE control, and ?dtsup?
            ' further down uses DtSupply the same way, so they print in that control's display
            ' format.
            m_arr.Add(New Object() {"?invdt?", DtDATE.SetDateInShowFormat(Tool.structY.Dr("Date"), True)})
            m_arr.Add(New Object() {"?ordno?", Tool.structY.Dr("OrdNo")})
            m_arr.Add(New Object() {"?orddt?", DtDATE.SetDateInShowFormat(Tool.structY.Dr("OrdDt"), True)})
            m_arr.Add(New Object() {"?chno?", Tool.structY.Dr("ChNo")})
            m_arr.Add(New Object() {"?chdt?", DtDATE.SetDateInShowFormat(Tool.structY.Dr("ChDate"), True)})
            ' The place of supply prints the PSTATE text followed by its state code in brackets,
            ' or nothing extra when PSTATE is blank.
            m_arr.Add(New Object() {"?plcsup?", Tool.structY.Dr("PSTATE") & IIf(Tool.structY.Dr("PSTATE").ToString.Trim = "", "", "(" & Tool.GetStateCode(Tool.structY.Dr("PSTATE")) & ")")})
            ' Each caption below uses the setup text when it is non-empty and otherwise falls back
            ' to the fixed English default shown in the IIf.
            m_arr.Add(New Object() {"?lblq?", IIf(GstTool.GSetupArr(GstTool.GTIQUANTITY) = "", "Qty.", GstTool.GSetupArr(GstTool.GTIQUANTITY))})
            m_arr.Add(New Object() {"?ords?", IIf(GstTool.GSetupArr(GstTool.GORDNOSTR) = "", "Order", GstTool.GSetupArr(GstTool.GORDNOSTR))})
            m_arr.Add(New Object() {"?chls?", IIf(GstTool.GSetupArr(GstTool.GCHALNOSTR) = "", "Challan", GstTool.GSetupArr(GstTool.GCHALNOSTR))})
            m_arr.Add(New Object() {"?tivno?", IIf(GstTool.GSetupArr(GstTool.GTIVNO) = "", "Vehicle/LR No.", GstTool.GSetupArr(GstTool.GTIVNO))})
            m_arr.Add(New Object() {"?transp?", IIf(GstTool.GSetupArr(GstTool.GTRANSTITLE) = "", "Transportation", GstTool.GSetupArr(GstTool.GTRANSTITLE))})
            m_arr.Add(New Object() {"?custp?", IIf(GstTool.GSetupArr(GstTool.GCUSTTITLE) = "", "Details of Receiver (Billed to)", GstTool.GSetupArr(GstTool.GCUSTTITLE))})
            m_arr.Add(New Object() {"?supp?", IIf(GstTool.GSetupArr(GstTool.GSUPPTITLE) = "", "Details of Consignee (Shipped to)", GstTool.GSetupArr(GstTool.GSUPPTITLE))})
            m_arr.Add(New Object() {"?bussline?", GstTool.GSetupArr(GstTool.GBUSSLINE)})


            ' ?lbl1? takes label 2's caption when only the second text column is enabled. This
            ' matches the row loop, which then fills the first value column from desno instead of
            ' balno.
            m_arr.Add(New Object() {"?lbl1?", IIf((GstTool.GSetupArr(GstTool.GTEXTTILLBL1) = "N" And GstTool.GSetupArr(GstTool.GTEXTTILLBL2) = "Y"), GstTool.GSetupArr(GstTool.GTILEBEL2), GstTool.GSetupArr(GstTool.GTILEBEL1))})
            m_arr.Add(New Object() {"?lbl2?", GstTool.GSetupArr(GstTool.GTILEBEL2)})
            m_arr.Add(New Object() {"?trmode?", Tool.structY.Dr("Transmod")})
            m_arr.Add(New Object() {"?vno?", Tool.structY.Dr("VehicleNo")})
            m_arr.Add(New Object() {"?dtsup?", DtSupply.SetDateInShowFormat(Tool.structY.Dr("DtSupply"), True)})
            ' ?tpkgs? shows NPACK only when its numeric value is above zero. A missing column or a
            ' failed conversion lands in the Catch and leaves the field blank.
            Try

                m_arr.Add(New Object() {"?tpkgs?", IIf(Val(Tool.structY.Dr("NPACK").ToString) > 0, Tool.structY.Dr("NPACK").ToString, "")})
            Catch
                m_arr.Add(New Object() {"?tpkgs?", ""})
            End Try

            ' Terms and conditions are printed only on copies with rates; otherwise ?tc? is
            ' blanked.
            If PrintWithrate Then

                Dim tcstr As String = GstTool.GSetupArr(GstTool.GTC1)

                Try
                    tcstr = GstTool.GSetupArr(GstTool.GTC1)
                    ' Non-empty term lines GTC2 to GTC7 are appended after GTC1, with a <BR> added
                    ' only when text already exists, so empty setup lines leave no blank gaps.
                    If GstTool.GSetupArr(GstTool.GTC2) <> "" Then tcstr += IIf(tcstr.Trim <> "", "<BR>", "") & GstTool.GSetupArr(GstTool.GTC2)
                    If GstTool.GSetupArr(GstTool.GTC3) <> "" Then tcstr += IIf(tcstr.Trim <> "", "<BR>", "") & GstTool.GSetupArr(GstTool.GTC3)
                    If GstTool.GSetupArr(GstTool.GTC4) <> "" Then tcstr += IIf(tcstr.Trim <> "", "<BR>", "") & GstTool.GSetupArr(GstTool.GTC4)
                    If GstTool.GSetupArr(GstTool.GTC5) <> "" Then tcstr += IIf(tcstr.Trim <> "", "<BR>", "") & GstTool.GSetupArr(GstTool.GTC5)
                    If GstTool.GSetupArr(GstTool.GTC6) <> "" Then tcstr += IIf(tcstr.Trim <> "", "<BR>", "") & GstTool.GSetupArr(GstTool.GTC6)
                    If GstTool.GSetupArr(GstTool.GTC7) <> "" Then tcstr += IIf(tcstr.Trim <> "", "<BR>", "") & GstTool.GSetupArr(GstTool.GTC7)
                    ' When numbering is on, the text is rebuilt by walking every setup index from
                    ' GTC1 to GTC7. Only non-empty lines are numbered: TC1 "X", TC2 empty and TC3
                    ' "Y" give "(1)X<BR>(2)Y".
                    If GstTool.GSetupArr(GstTool.GTSRNO) = "Y" Then
                        tcstr = ""
                        Dim tcspl As Integer = 1
                        For k As Integer = GstTool.GTC1 To GstTool.GTC7
                            If GstTool.GSetupArr(k) <> "" Then
                                tcstr += IIf(tcstr.Trim <> "", "<BR>", "") & "(" & tcspl & ")" & GstTool.GSetupArr(k)
                                tcspl += 1
                            End If
                        Next
                    End If
                Catch
                End Try

                m_arr.Add(New Object() {"?tc?", tcstr})

            Else
                m_arr.Add(New Object() {"?tc?", ""})
            End If

            ' When the agent option is off, the whole <AGNNAME> section is cut from the page. The
            ' code treats element 1 of GetHtmTableInfo's result as the tagged part and elements 2
            ' and 3 as the text before and after it, so joining 2 and 3 drops the section; an
            ' unmatched tag leaves element 1 Nothing and BillNo unchanged.
            If GstTool.GSetupArr(GstTool.GAGENTNAME) <> "Y" Then

                Dim ztemp As Object() = Tool.GetHtmTableInfo("<AGNNAME>", "</AGNNAME>", BillNo)

                If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)

            Else
                ' With the agent option on, the agent name comes from AGENTNM. The agent's GSTIN
                ' is looked up in PARTY by the AGENT key and appended after five HTML spaces only
                ' when both the name and the GSTIN are non-blank.
                Dim tmpstr As String = Tool.structY.Dr("AGENTNM")

                If tmpstr.Trim <> "" Then
                    Dim tgstno As String = Tool.GetValue(Tool.structC.Con, "SELECT GSTNO FROM PARTY WHERE SRNO = " & Tool.structY.Dr("AGENT"), True)
                    If tgstno <> "" Then tmpstr &= PrintModule.HtmlSpace(5) & "(GSTIN  " & tgstno & ")"
                End If

                m_arr.Add(New Object() {"?agent?", tmpstr})
            End If
            m_arr.Add(New Object() {"?agnstr?", IIf(GstTool.GSetupArr(GstTool.GAGNSTR) = "", "Agent", GstTool.GSetupArr(GstTool.GAGNSTR))})

            ' xcnt and xcntarr start as the header width and column span found in the template's
            ' header markup. Each image cell removed below widens xcnt by 64 and lowers xcntarr by
            ' one, so the remaining header cells fill the freed space.
            Dim xcnt As Integer = 562
            Dim xcntarr As Integer = 3

            m_arr.Add(New Object() {"?bnm?", GstTool.GSetupArr(GstTool.GINVBNAME)})
            m_arr.Add(New Object() {"?acno?", GstTool.GSetupArr(GstTool.GINVBACNO)})
            m_arr.Add(New Object() {"?ifsc?", GstTool.GSetupArr(GstTool.GINVBIFSC)})

            ' Setup values 1, 2 and 3 pick fixed JPEG files in the report folder, and any other
            ' positive value uses the path stored in GINVPATH.
            If GstTool.GSetupArr(GstTool.GINVIMG) > 0 Then
                m_arr.Add(New Object() {"?invimg?", IIf(GstTool.GSetupArr(GstTool.GINVIMG) = 1, Tool.BLANKREPORTPATH & "\CA.jpg", IIf(GstTool.GSetupArr(GstTool.GINVIMG) = 2, Tool.BLANKREPORTPATH & "\CS.jpg", IIf(GstTool.GSetupArr(GstTool.GINVIMG) = 3, Tool.BLANKREPORTPATH & "\AD.jpg", GstTool.GSetupArr(GstTool.GINVPATH))))})
            Else
                If GstTool.GSetupArr(GstTool.GINVIMG) > 0 Then
                    m_arr.Add(New Object() {"?invimg?", IIf(GstTool.GSetupArr(GstTool.GINVIMG) = 1, Tool.BLANKREPORTPATH & "\CA.jpg", IIf(GstTool.GSetupArr(GstTool.GINVIMG) = 2, Tool.BLANKREPORTPATH & "\CS.jpg", IIf(GstTool.GSetupArr(GstTool.GINVIMG) = 3, Tool.BLANKREPORTPATH & "\AD.jpg", GstTool.GSetupArr(GstTool.GINVPATH))))})
                Else
                    ' With no image configured, the <imgtd> cell is removed and the header is
                    ' widened by one step. Failures are ignored so the page still prints without
                    ' the adjustment.
                    Try
                        Dim ztemp As Object
                        xcnt += 64 : xcntarr -= 1
                        ztemp = Tool.GetHtmTableInfo("<imgtd>", "</imgtd>", BillNo)
                        If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                    Catch ex As Exception
                    End Try
                End If
            End If

            Try
                ' The second image is used only when its configured file exists. Otherwise the
                ' <imgtd1> cell is removed and the header widened the same way as for the first
                ' image.
                If My.Computer.FileSystem.FileExists(GstTool.GSetupArr(GstTool.GINVPATH1)) Then
                    m_arr.Add(New Object() {"?invimg1?", GstTool.GSetupArr(GstTool.GINVPATH1)})
                Else
                    Dim ztemp As Object
                    xcnt += 64 : xcntarr -= 1
                    ztemp = Tool.GetHtmTableInfo("<imgtd1>", "</imgtd1>", BillNo)
                    If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                End If
                ' The <CHEADER> block is adjusted in place: the no-border left and right styles
                ' become 1px solid borders, and the span and width are set from xcntarr and xcnt.
                Dim gtmp As Object = Tool.GetHtmTableInfo("<CHEADER>", "</CHEADER>", BillNo)

                If Not IsNothing(gtmp(1)) Then

                    gtmp(1) = gtmp(1).Replace("border-leftmedium none #000000; ", "border-left 1px solid;")
                    gtmp(1) = gtmp(1).Replace("border-rightmedium none #000000;", "border-right 1px solid;")

                    ' Example: with no image configured and no file at GINVPATH1, xcnt ends at 562
                    ' + 64 + 64 = 690 and xcntarr at 1. The colspan attribute is then dropped and
                    ' the width becomes 690.
                    If (xcntarr > 1) Then
                        gtmp(1) = gtmp(1).Replace(" colspan=""3""", " colspan=""" & xcntarr & """")
                    Else
                        gtmp(1) = gtmp(1).Replace(" colspan=""3""", "")
                    End If

                    gtmp(1) = gtmp(1).Replace(" width=""562""", " width=""" & xcnt & """")
                    ' The adjusted header is put back where it was and also copied into every
                    ' ?chheader? placeholder, so other parts of the template show the same header.
                    BillNo = gtmp(2) & gtmp(1) & gtmp(3)
                    BillNo = BillNo.Replace("?chheader?", gtmp(1))
                End If
            Catch
            End Try


            ' With borders on and no header blank lines, the borderless table section is removed;
            ' in every other case the bordered section is removed. A positive GNLINESHEADER
            ' therefore always keeps the borderless version.
            If GstTool.GSetupArr(GstTool.GINVBORDER) = "Y" And GstTool.GSetupArr(GstTool.GNLINESHEADER) = 0 Then

                If GstTool.GSetupArr(GstTool.GNLINESHEADER) = 0 Then
                    Dim ztemp As Object

                    ztemp = Tool.GetHtmTableInfo("<TABLEWOBORDER>", "</TABLEWOBORDER>", BillNo)

                    If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                End If

            Else

                Dim ztemp As Object

                ztemp = Tool.GetHtmTableInfo("<TABLEWTITHBORDER>", "</TABLEWTITHBORDER>", BillNo)

                If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)

            End If

            Dim i, j As Integer
            Dim GDecimal, RDecimal As Integer


            ' The detail rows are matched on the outgoing-bill flag from Transactions.BILL_OUT and
            ' on SLink equal to the sale's SRNO.
            i = Transactions.BILL_OUT
            j = Tool.structY.Dr("SRNO")


            GDecimal = 0 : RDecimal = 0
            Dim RQtyString As String = ""
            Dim qty As Integer = 0

            Dim BillRemark As String = ""

            Dim totledgerval As Double = 0, totledgerval2 As Double = 0
            Dim ggroupprev1 As Integer = -1
            PrintModule.Afill(arrpartgrp, "", 0)
            ' In garment mode the lines are ordered by GGROUP first, so each group's lines are
            ' adjacent and one heading row per group is enough.
            Dim DetCmd As New OleDb.OleDbCommand("SELECT * FROM GGOODDET WHERE Flag = " & i & " And  SLink = " & j & IIf(GarmFlag, " ORDER BY GGROUP,SRNO", " ORDER BY SRNO"), Tool.structY.Con)
            Dim DetDr As OleDb.OleDbDataReader = DetCmd.ExecuteReader
            Try
            While DetDr.Read

                ' The quantity and rate decimal counts are read per item from GGOODS. They drive
                ' the number masks for this row and the decimal count of the total quantity.
                GDecimal = Tool.GetValue(Tool.structC.Con, "SELECT QTYDEC FROM GGOODS WHERE SRNO = " & DetDr("Goods"), False)
                RDecimal = Tool.GetValue(Tool.structC.Con, "SELECT RATEDEC FROM GGOODS WHERE SRNO = " & DetDr("Goods"), False)
                Try
                    If GarmFlag Then
                        ' A heading row is added only when the group key is positive and differs
                        ' from the previous line's group. Lines with group 0 get no heading, and
                        ' ggroupprev1 starts at -1 so the first group always gets one.
                        If DetDr("GGROUP") > 0 And (ggroupprev1 = -1 Or ggroupprev1 <> DetDr("GGROUP")) Then
                            Dim Cmd3 As New OleDb.OleDbCommand("SELECT * FROM GGROUP WHERE SRNO = ?", Tool.structC.Con)
                            Cmd3.Parameters.AddWithValue("@SRNO", DetDr("GGROUP"))
                            Dim Dr3 As OleDb.OleDbDataReader = Cmd3.ExecuteReader
                            Dr3.Read()
                            ' The heading row puts the upper-cased group name, bold and
                            ' underlined, in the description column and the ten size captions GQ1
                            ' to GQ10, in bold, in the size columns. This keeps the same column
                            ' positions as the item rows.
                            If Dr3.HasRows Then tblContArr.Add(New Object() {"", "<b><u>" & Dr3("GNAME").ToString.ToUpper.Trim & "</u></b>", "", "", "", "", "", "", "", "<b>" & Dr3("GQ1").ToString.Trim & "</b>", "<b>" & Dr3("GQ2").ToString.Trim & "</b>", "<b>" & Dr3("GQ3").ToString.Trim & "</b>", "<b>" & Dr3("GQ4").ToString.Trim & "</b>", "<b>" & Dr3("GQ5").ToString.Trim & "</b>", "<b>" & Dr3("GQ6").ToString.Trim & "</b>", "<b>" & Dr3("GQ7").ToString.Trim & "</b>", "<b>" & Dr3("GQ8").ToString.Trim & "</b>", "<b>" & Dr3("GQ9").ToString.Trim & "</b>", "<b>" & Dr3("GQ10").ToString.Trim & "</b>", ""})
                            Dim xCo As OleDb.OleDbConnection = Nothing
                            Tool.DisposeCmd(Cmd3, Dr3, xCo)
                            ggroupprev1 = DetDr("GGROUP")
                        End If
                        ' The size slots are cleared first and then filled only with positive
                        ' quantities, so zero sizes print as empty cells. Slot 11 always takes
                        ' GMRP.
                        PrintModule.Afill(arrpartgrp, "", 0)
                        If DetDr("GQ1") > 0 Then arrpartgrp(1) = DetDr("GQ1") Else arrpartgrp(1) = ""
                        If DetDr("GQ2") > 0 Then arrpartgrp(2) = DetDr("GQ2") Else arrpartgrp(2) = ""
                        If DetDr("GQ3") > 0 Then arrpartgrp(3) = DetDr("GQ3") Else arrpartgrp(3) = ""
                        If DetDr("GQ4") > 0 Then arrpartgrp(4) = DetDr("GQ4") Else arrpartgrp(4) = ""
                        If DetDr("GQ5") > 0 Then arrpartgrp(5) = DetDr("GQ5") Else arrpartgrp(5) = ""
                        If DetDr("GQ6") > 0 Then arrpartgrp(6) = DetDr("GQ6") Else arrpartgrp(6) = ""
                        If DetDr("GQ7") > 0 Then arrpartgrp(7) = DetDr("GQ7") Else arrpartgrp(7) = ""
                        If DetDr("GQ8") > 0 Then arrpartgrp(8) = DetDr("GQ8") Else arrpartgrp(8) = ""
                        If DetDr("GQ9") > 0 Then arrpartgrp(9) = DetDr("GQ9") Else arrpartgrp(9) = ""
                        If DetDr("GQ10") > 0 Then arrpartgrp(10) = DetDr("GQ10") Else arrpartgrp(10) = ""
                        arrpartgrp(11) = DetDr("GMRP")
                    Else
                        ' Outside garment mode the size and MRP slots are blanked. Any failure
                        ' reading garment columns is swallowed and leaves whatever the slots
                        ' already held.
                        PrintModule.Afill(arrpartgrp, "", 0)
                    End If
                Catch
                End Try

                ' The quantity mask gets as many decimal nines as the item's QTYDEC: with 2
                ' decimals the mask is "99999999.99", and with none it is eleven integer nines.
                If GDecimal > 0 Then
                    RQtyString = PLBS.Transform(DetDr("Qty"), "99999999." & Tool.Replicate("9", GDecimal)).Trim
                Else
                    RQtyString = PLBS.Transform(DetDr("Qty"), "99999999999").Trim
                End If

                ' qty keeps the largest decimal count seen across all lines. For example, items
                ' with 1 and 3 decimals make the ?tqty? total use three decimals.
                If qty < GDecimal Then qty = GDecimal

                ' Line remarks store breaks as the literal marker <\n>, which becomes an HTML
                ' break here.
                BillRemark = DetDr("REMARK").ToString.Replace("<\n>", "<br>")

                Try


                    Dim grtext As String = ""
                    ' Each extra text field prints as its setup caption, two spaces and the value,
                    ' only when both the caption and the value are non-blank. The fields are
                    ' joined with <br> and appended to the remark.
                    If GstTool.GSetupArr(GstTool.GGTEXT1) <> "" And DetDr("GTEXT1").ToString.Trim <> "" Then grtext += GstTool.GSetupArr(GstTool.GGTEXT1) & "  " & DetDr("GTEXT1") & " "
                    If GstTool.GSetupArr(GstTool.GGTEXT2) <> "" And DetDr("GTEXT2").ToString.Trim <> "" Then grtext += IIf(grtext.Trim <> "", "<br>", "") + GstTool.GSetupArr(GstTool.GGTEXT2) & "  " & DetDr("GTEXT2")
                    If GstTool.GSetupArr(GstTool.GGTEXT3) <> "" And DetDr("GTEXT3").ToString.Trim <> "" Then grtext += IIf(grtext.Trim <> "", "<br>", "") + GstTool.GSetupArr(GstTool.GGTEXT3) & "  " & DetDr("GTEXT3")
                    If GstTool.GSetupArr(GstTool.GGTEXT4) <> "" And DetDr("GTEXT4").ToString.Trim <> "" Then grtext += IIf(grtext.Trim <> "", "<br>", "") + GstTool.GSetupArr(GstTool.GGTEXT4) & "  " & DetDr("GTEXT4")
                    If GstTool.GSetupArr(GstTool.GGTEXT5) <> "" And DetDr("GTEXT5").ToString.Trim <> "" Then grtext += IIf(grtext.Trim <> "", "<br>", "") + GstTool.GSetupArr(GstTool.GGTEXT5) & "  " & DetDr("GTEXT5")
                    If GstTool.GSetupArr(GstTool.GGTEXT6) <> "" And DetDr("GTEXT6").ToString.Trim <> "" Then grtext += IIf(grtext.Trim <> "", "<br>", "") + GstTool.GSetupArr(GstTool.GGTEXT6) & "  " & DetDr("GTEXT6")
                    If GstTool.GSetupArr(GstTool.GGTEXT7) <> "" And DetDr("GTEXT7").ToString.Trim <> "" Then grtext += IIf(grtext.Trim <> "", "<br>", "") + GstTool.GSetupArr(GstTool.GGTEXT7) & "  " & DetDr("GTEXT7")
                    If GstTool.GSetupArr(GstTool.GGTEXT8) <> "" And DetDr("GTEXT8").ToString.Trim <> "" Then grtext += IIf(grtext.Trim <> "", "<br>", "") + GstTool.GSetupArr(GstTool.GGTEXT8) & "  " & DetDr("GTEXT8")


                    ' Number fields print only when Val of the value is non-zero, so 0 and
                    ' non-numeric text are both skipped.
                    If GstTool.GSetupArr(GstTool.GGNUMBER1) <> "" And Val(DetDr("GNUMBER1").ToString.Trim) <> 0 Then grtext += IIf(grtext.Trim <> "", "<br>", "") + GstTool.GSetupArr(GstTool.GGNUMBER1) & "  " & DetDr("GNUMBER1")
                    If GstTool.GSetupArr(GstTool.GGNUMBER2) <> "" And Val(DetDr("GNUMBER2").ToString.Trim) <> 0 Then grtext += IIf(grtext.Trim <> "", "<br>", "") + GstTool.GSetupArr(GstTool.GGNUMBER2) & "  " & DetDr("GNUMBER2")
                    If GstTool.GSetupArr(GstTool.GGNUMBER3) <> "" And Val(DetDr("GNUMBER3").ToString.Trim) <> 0 Then grtext += IIf(grtext.Trim <> "", "<br>", "") + GstTool.GSetupArr(GstTool.GGNUMBER3) & "  " & DetDr("GNUMBER3")
                    If GstTool.GSetupArr(GstTool.GGNUMBER4) <> "" And Val(DetDr("GNUMBER4").ToString.Trim) <> 0 Then grtext += IIf(grtext.Trim <> "", "<br>", "") + GstTool.GSetupArr(GstTool.GGNUMBER4) & "  " & DetDr("GNUMBER4")

                    ' Date fields print only when ToolModule.IsBlankDate reports them as not
                    ' blank, formatted through ToolModule.SetDateInShowFormat.
                    If GstTool.GSetupArr(GstTool.GGDATE1) <> "" And Not mySWTOOL.melraRel.ToolModule.IsBlankDate(DetDr("GDATE1").ToString.Trim, False) Then grtext += IIf(grtext.Trim <> "", "<br>", "") + GstTool.GSetupArr(GstTool.GGDATE1) & "  " & mySWTOOL.melraRel.ToolModule.SetDateInShowFormat(DetDr("GDATE1"))
                    If GstTool.GSetupArr(GstTool.GGDATE2) <> "" And Not mySWTOOL.melraRel.ToolModule.IsBlankDate(DetDr("GDATE2").ToString.Trim, False) Then grtext += IIf(grtext.Trim <> "", "<br>", "") + GstTool.GSetupArr(GstTool.GGDATE2) & "  " & mySWTOOL.melraRel.ToolModule.SetDateInShowFormat(DetDr("GDATE2"))

                    If grtext.Trim <> "" Then BillRemark += IIf(BillRemark.Trim = "", "", "<BR>") + grtext
                Catch
                End Try
                ' When lot details are enabled, each GQTYDET row of this line adds a caption, the
                ' lot description and its quantity in brackets. These are followed by up to three
                ' text fields and a non-zero numeric field, each on its own line and ordered by
                ' QDESC.
                If GstTool.GSetupArr(GstTool.GQTYLOTDET) = "Y" Then

                    Try

                        Dim GLotDesc As String = ""

                        Dim Cmd2 As New OleDb.OleDbCommand("SELECT * FROM GQTYDET WHERE SGSRNO=? ORDER BY QDESC", Tool.structY.Con)
                        Cmd2.Parameters.AddWithValue("@SGSRNO", DetDr("SRNO"))

                        Dim Dr2 As OleDb.OleDbDataReader

                        Dr2 = Cmd2.ExecuteReader

                        Try
                        While Dr2.Read
                            GLotDesc += IIf(GLotDesc.Trim <> "", "<br>", "")
                            GLotDesc += GstTool.GSetupArr(GstTool.GLOTDESC) & "  " & Dr2("QDESC").ToString.Trim & " (" & GstTool.GSetupArr(GstTool.GTIQUANTITY) & "  " & Dr2("QVAL").ToString.Trim & ")"

                            If GstTool.GSetupArr(GstTool.GLTEXT1) <> "" And Dr2("T1").ToString.Trim <> "" Then GLotDesc += IIf(GLotDesc.Trim <> "", "<br>", "") + GstTool.GSetupArr(GstTool.GLTEXT1) & "  " & Dr2("T1").ToString.Trim
                            If GstTool.GSetupArr(GstTool.GLTEXT2) <> "" And Dr2("T2").ToString.Trim <> "" Then GLotDesc += IIf(GLotDesc.Trim <> "", "<br>", "") + GstTool.GSetupArr(GstTool.GLTEXT2) & "  " & Dr2("T2").ToString.Trim
                            If GstTool.GSetupArr(GstTool.GLTEXT3) <> "" And Dr2("T3").ToString.Trim <> "" Then GLotDesc += IIf(GLotDesc.Trim <> "", "<br>", "") + GstTool.GSetupArr(GstTool.GLTEXT3) & "  " & Dr2("T3").ToString.Trim

                            If GstTool.GSetupArr(GstTool.GLNUMB1) <> "" And Dr2("N1") <> 0 Then GLotDesc += IIf(GLotDesc.Trim <> "", "<br>", "") + GstTool.GSetupArr(GstTool.GLNUMB1) & "  " & Dr2("N1").ToString.Trim


                        End While
                        Finally
                            ' The Finally disposes the command and closes the lot reader even when
                            ' building the text throws. The outer Catch then discards the error
                            ' and the line prints without lot details.
                            Cmd2.Dispose()
                            Dr2.Close()
                        End Try
                        ' The lot text is appended to the remark with a trailing <BR>, separated
                        ' from any earlier remark by another <BR>.
                        If GLotDesc.Trim <> "" Then BillRemark += IIf(BillRemark.Trim = "", "", "<BR>") + GLotDesc + "<BR>"
                    Catch
                    End Try

                End If

                ' By default the description column shows the item name followed by the remark on
                ' a new line.
                Dim grname As String = DetDr("gname").ToString & IIf(BillRemark.Trim = "", "", "<br>") + BillRemark

                Try

                    ' When GPRNGDESCGNMCH is "Y", the order is reversed: remark first, then the
                    ' item name, with CR/LF pairs in either part turned into <br>.
                    If GstTool.GSetupArr(GstTool.GPRNGDESCGNMCH) = "Y" Then grname = BillRemark.Replace(vbCrLf, "<br>") & IIf(BillRemark.Trim = "" Or BillRemark.Trim = vbCrLf, "", "<br>") & DetDr("gname").ToString.Trim.Replace(vbCrLf, "<br>")
                Catch
                End Try

                ' The two extra value columns are filled only when at least one text-label option
                ' is on; otherwise both stay empty.
                If GstTool.GSetupArr(GstTool.GTEXTTILLBL1) = "Y" Or GstTool.GSetupArr(GstTool.GTEXTTILLBL2) = "Y" Then
                    Dim desno As String = ""
                    Dim desno2 As String = ""

                    ' The first value column shows desno when only label 2 is enabled, and balno
                    ' in every other case. With both labels on, column 1 shows balno and column 2
                    ' shows desno.
                    If GstTool.GSetupArr(GstTool.GTEXTTILLBL1) = "N" And GstTool.GSetupArr(GstTool.GTEXTTILLBL2) = "Y" Then
                        desno = DetDr("desno").ToString.Trim
                    Else
                        desno = DetDr("balno").ToString.Trim
                    End If
                    ' Only numeric values count toward the totals. Values "5", "7" and "A" add 12,
                    ' because IsNumeric rejects "A".
                    If (GstTool.GSetupArr(GstTool.GTEXTTILLBLTOT1) = "Y" Or GstTool.GSetupArr(GstTool.GTEXTTILLBLTOT2) = "Y") And IsNumeric(desno) Then totledgerval += Val(desno)


                    If GstTool.GSetupArr(GstTool.GTEXTTILLBL2) = "Y" Then
                        desno2 = DetDr("desno").ToString.Trim
                        If GstTool.GSetupArr(GstTool.GTEXTTILLBLTOT2) = "Y" And IsNumeric(desno2) Then totledgerval2 += Val(desno2)
                    End If

                    ' TAXES = 1 prints the rate and amount without tax (RATEWOTAX, GROSSWOTAX);
                    ' otherwise Rate and GTOT1 are used. The rate mask carries RDecimal decimal
                    ' nines.
                    If DetDr("TAXES") = 1 Then
                        ' Each row's 21 values follow the token order of the INVREC entry: serial,
                        ' description, quantity, rate, value, value 1, GCODE, unit, value 2, ten
                        ' sizes, MRP and GST rate.
                        tblContArr.Add(New Object() {m_k & ".", grname, RQtyString, PLBS.Transform(DetDr("RATEWOTAX"), "999999." & Tool.Replicate("9", RDecimal)), PLBS.Transform(DetDr("GROSSWOTAX"), "999999.99"), desno, DetDr("GCODE").ToString.Trim, DetDr("unitstr").ToString.Trim, desno2, arrpartgrp(1), arrpartgrp(2), arrpartgrp(3), arrpartgrp(4), arrpartgrp(5), arrpartgrp(6), arrpartgrp(7), arrpartgrp(8), arrpartgrp(9), arrpartgrp(10), arrpartgrp(11), PLBS.Transform(DetDr("GSTRATE"), "99.99")})
                    Else
                        tblContArr.Add(New Object() {m_k & ".", grname, RQtyString, PLBS.Transform(DetDr("Rate"), "999999." & Tool.Replicate("9", RDecimal)), PLBS.Transform(DetDr("GTOT1"), "999999.99"), desno, DetDr("GCODE").ToString.Trim, DetDr("unitstr").ToString.Trim, desno2, arrpartgrp(1), arrpartgrp(2), arrpartgrp(3), arrpartgrp(4), arrpartgrp(5), arrpartgrp(6), arrpartgrp(7), arrpartgrp(8), arrpartgrp(9), arrpartgrp(10), arrpartgrp(11), PLBS.Transform(DetDr("GSTRATE"), "99.99")})
                    End If
                Else
                    If DetDr("TAXES") = 1 Then
                        tblContArr.Add(New Object() {m_k & ".", grname, RQtyString, PLBS.Transform(DetDr("RATEWOTAX"), "999999." & Tool.Replicate("9", RDecimal)), PLBS.Transform(DetDr("GROSSWOTAX"), "999999.99"), "", DetDr("GCODE").ToString.Trim, DetDr("unitstr").ToString.Trim, "", arrpartgrp(1), arrpartgrp(2), arrpartgrp(3), arrpartgrp(4), arrpartgrp(5), arrpartgrp(6), arrpartgrp(7), arrpartgrp(8), arrpartgrp(9), arrpartgrp(10), arrpartgrp(11), PLBS.Transform(DetDr("GSTRATE"), "99.99")})
                    Else
                        tblContArr.Add(New Object() {m_k & ".", grname, RQtyString, PLBS.Transform(DetDr("Rate"), "999999." & Tool.Replicate("9", RDecimal)), PLBS.Transform(DetDr("GTOT1"), "999999.99"), "", DetDr("GCODE").ToString.Trim, DetDr("unitstr").ToString.Trim, "", arrpartgrp(1), arrpartgrp(2), arrpartgrp(3), arrpartgrp(4), arrpartgrp(5), arrpartgrp(6), arrpartgrp(7), arrpartgrp(8), arrpartgrp(9), arrpartgrp(10), arrpartgrp(11), PLBS.Transform(DetDr("GSTRATE"), "99.99")})
                    End If
                End If


                Try
                    ' The quantity and serial update together inside the Try, so a line whose Qty
                    ' cannot be added does not advance m_k.
                    tqty += DetDr("Qty")
                    m_k += 1
                Catch
                End Try

            End While
            Finally
                Dim xCon As OleDb.OleDbConnection = Nothing
                ' The detail command and reader are released in the Finally even if building a row
                ' throws.
                Tool.DisposeCmd(DetCmd, DetDr, xCon)
            End Try
            ' The padding target is the adjustable line count on PrintOpt minus the rows already
            ' built. A5 and half-page layouts replace it with the fixed targets 18 and 7.
            Dim totpages As Integer = CInt(PrintOpt.txtAdjLn.Value() - tblContArr.Count)
            If A5Format Then totpages = 18

            If ChkHalf.Checked And PrintWithrate = False Then
                totpages = 7
                Dim ztemp As Object
                ' For a two-copy half page, the FORMAT…C sections, which belong to the second
                ' copy, are removed under the same garment, challan-option and label rules as the
                ' first copy's sections further below.
                If ChkHalf2Copy.Checked Then
                    If GarmFlag Then
                        ztemp = Tool.GetHtmTableInfo("<FORMAT1C>", "</FORMAT1C>", BillNo)
                        If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                        ztemp = Tool.GetHtmTableInfo("<FORMAT1_1C>", "</FORMAT1_1C>", BillNo)
                        If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                        ztemp = Tool.GetHtmTableInfo("<FORMAT1_2C>", "</FORMAT1_2C>", BillNo)
                        If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)

                        'format 2 c
                        ztemp = Tool.GetHtmTableInfo("<FORMAT2C>", "</FORMAT2C>", BillNo)
                        If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                        ztemp = Tool.GetHtmTableInfo("<FORMAT2_1C>", "</FORMAT2_1C>", BillNo)
                        If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                        ztemp = Tool.GetHtmTableInfo("<FORMAT2_2C>", "</FORMAT2_2C>", BillNo)
                        If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)

                        'format 3 c
                        ztemp = Tool.GetHtmTableInfo("<FORMAT1_3>", "</FORMAT1_3>", BillNo)
                        If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                        ztemp = Tool.GetHtmTableInfo("<FORMAT2_3>", "</FORMAT2_3>", BillNo)
                        If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                        ztemp = Tool.GetHtmTableInfo("<FORMAT1_3C>", "</FORMAT1_3C>", BillNo)
                        If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                        ztemp = Tool.GetHtmTableInfo("<FORMAT2_3C>", "</FORMAT2_3C>", BillNo)
                        If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                    Else
                        ztemp = Tool.GetHtmTableInfo("<FORMAT3C>", "</FORMAT3C>", BillNo)
                        If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                        ' With GCHALLANOPT set to 1, the FORMAT1 family is removed. FORMAT2C and
                        ' FORMAT2_1C go when both labels are on; otherwise FORMAT2_2C goes plus
                        ' either FORMAT2C (one label on) or FORMAT2_1C (none).
                        If GstTool.GSetupArr(GstTool.GCHALLANOPT) = 1 Then
                            ztemp = Tool.GetHtmTableInfo("<FORMAT1C>", "</FORMAT1C>", BillNo)
                            If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                            ztemp = Tool.GetHtmTableInfo("<FORMAT1_1C>", "</FORMAT1_1C>", BillNo)
                            If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                            ztemp = Tool.GetHtmTableInfo("<FORMAT1_2C>", "</FORMAT1_2C>", BillNo)
                            If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                            ztemp = Tool.GetHtmTableInfo("<FORMAT1_3C>", "</FORMAT1_3C>", BillNo)
                            If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                            ztemp = Tool.GetHtmTableInfo("<FORMAT2_3C>", "</FORMAT2_3C>", BillNo)
                            If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                            If GstTool.GSetupArr(GstTool.GTEXTTILLBL1) = "Y" And GstTool.GSetupArr(GstTool.GTEXTTILLBL2) = "Y" Then
                                ztemp = Tool.GetHtmTableInfo("<FORMAT2C>", "</FORMAT2C>", BillNo)
                                If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                                ztemp = Tool.GetHtmTableInfo("<FORMAT2_1C>", "</FORMAT2_1C>", BillNo)
                                If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                            Else
                                ztemp = Tool.GetHtmTableInfo("<FORMAT2_2C>", "</FORMAT2_2C>", BillNo)
                                If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                                If GstTool.GSetupArr(GstTool.GTEXTTILLBL1) = "Y" Or GstTool.GSetupArr(GstTool.GTEXTTILLBL2) = "Y" Then
                                    ztemp = Tool.GetHtmTableInfo("<FORMAT2C>", "</FORMAT2C>", BillNo)
                                    If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                                Else
                                    ztemp = Tool.GetHtmTableInfo("<FORMAT2_1C>", "</FORMAT2_1C>", BillNo)
                                    If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                                End If

                            End If

                        Else
                            'format 1c
                            ztemp = Tool.GetHtmTableInfo("<FORMAT2C>", "</FORMAT2C>", BillNo)
                            If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                            ztemp = Tool.GetHtmTableInfo("<FORMAT2_1C>", "</FORMAT2_1C>", BillNo)
                            If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                            ztemp = Tool.GetHtmTableInfo("<FORMAT2_2C>", "</FORMAT2_2C>", BillNo)
                            If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                            ztemp = Tool.GetHtmTableInfo("<FORMAT2_3C>", "</FORMAT2_3C>", BillNo)
                            If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                            If GstTool.GSetupArr(GstTool.GTEXTTILLBL1) = "Y" And GstTool.GSetupArr(GstTool.GTEXTTILLBL2) = "Y" Then
                                ztemp = Tool.GetHtmTableInfo("<FORMAT1C>", "</FORMAT1C>", BillNo)
                                If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                                ztemp = Tool.GetHtmTableInfo("<FORMAT1_1C>", "</FORMAT1_1C>", BillNo)
                                If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                                ztemp = Tool.GetHtmTableInfo("<FORMAT1_3C>", "</FORMAT1_3C>", BillNo)
                                If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                            Else
                                ztemp = Tool.GetHtmTableInfo("<FORMAT1_2C>", "</FORMAT1_2C>", BillNo)
                                If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                                If GstTool.GSetupArr(GstTool.GTEXTTILLBL1) = "Y" Or GstTool.GSetupArr(GstTool.GTEXTTILLBL2) = "Y" Then
                                    ztemp = Tool.GetHtmTableInfo("<FORMAT1C>", "</FORMAT1C>", BillNo)
                                    If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                                    ztemp = Tool.GetHtmTableInfo("<FORMAT1_3C>", "</FORMAT1_3C>", BillNo)
                                    If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                                Else
                                    ztemp = Tool.GetHtmTableInfo("<FORMAT1C>", "</FORMAT1C>", BillNo)
                                    If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                                    ztemp = Tool.GetHtmTableInfo("<FORMAT1_1C>", "</FORMAT1_1C>", BillNo)
                                    If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                                End If
                            End If
                        End If
                    End If
                    ' The second copy gets its own INVREC2 table. It holds the same tblContArr
                    ' object, so the blank padding rows added next appear in both copies.
                    m_arr.Add(New Object() {"INVREC2", New Object() {tblContArr, "?s?", "?part?", "?qty?", "?rate?", "?tval?", "?val1?", "?hc?", "?unit?", "?val2?", "?s1?", "?s2?", "?s3?", "?s4?", "?s5?", "?s6?", "?s7?", "?s8?", "?s9?", "?s10?", "?mrp?"}})
                End If
            End If
            ' Blank rows are added from the current count up to the target inclusive. For example,
            ' 3 rows and a target of 7 add 5 rows for 8 in total; if the rows already exceed the
            ' target, none are added.
            For cntt = tblContArr.Count To totpages
                Dim m_arr1(20) As Object
                ' Each padding row has 21 cells, each filled with HtmlSpace(0), so empty cells
                ' keep their height when rendered.
                PrintModule.Afill(m_arr1, PrintModule.HtmlSpace(0), 0)
                tblContArr.Add(m_arr1)
            Next

            ' The A5 layout's INVREC2 table repeats the same rows and tokens as INVREC, including
            ' the GST rate column.
            If A5Format Then m_arr.Add(New Object() {"INVREC2", New Object() {tblContArr, "?s?", "?part?", "?qty?", "?rate?", "?tval?", "?val1?", "?hc?", "?unit?", "?val2?", "?s1?", "?s2?", "?s3?", "?s4?", "?s5?", "?s6?", "?s7?", "?s8?", "?s9?", "?s10?", "?mrp?", "?gstrt?"}})
            m_arr.Add(New Object() {"INVREC", New Object() {tblContArr, "?s?", "?part?", "?qty?", "?rate?", "?tval?", "?val1?", "?hc?", "?unit?", "?val2?", "?s1?", "?s2?", "?s3?", "?s4?", "?s5?", "?s6?", "?s7?", "?s8?", "?s9?", "?s10?", "?mrp?", "?gstrt?"}})

            ' The total quantity uses the largest decimal count found in the loop, or twelve
            ' integer nines when every item had zero decimals.
            If qty > 0 Then BillNo = BillNo.Replace("?tqty?", PLBS.Transform(tqty, "99999999." & Tool.Replicate("9", qty))) Else BillNo = BillNo.Replace("?tqty?", PLBS.Transform(tqty, "999999999999"))
            ' The amount total comes from the sale header's GROSSAMT, not from the line values,
            ' and ?tval1?/?tval2? print only when the label totals are above zero.
            BillNo = BillNo.Replace("?ttval?", PLBS.Transform(Tool.structY.Dr("GROSSAMT"), "9999999999.99"))
            If totledgerval > 0 Then BillNo = BillNo.Replace("?tval1?", PLBS.Transform(totledgerval, "999999999999").Trim) Else BillNo = BillNo.Replace("?tval1?", "")
            If totledgerval2 > 0 Then BillNo = BillNo.Replace("?tval2?", PLBS.Transform(totledgerval2, "999999999999").Trim) Else BillNo = BillNo.Replace("?tval2?", "")
            ' These replacements act directly on BillNo, so they cover tokens in any surviving
            ' part of the page, including text outside the row templates.
            BillNo = BillNo.Replace("?rem?", Tool.structY.Dr("remark"))



            m_arr.Add(New Object() {"?invbottom?", GstTool.GSetupArr(GstTool.GINVBOTTOM)})


            ' For half pages without rates, the first copy's FORMAT sections are removed. In
            ' garment mode every FORMAT1 and FORMAT2 variant goes, as do FORMAT1_3, FORMAT2_3 and
            ' the remaining second-copy variants.
            If ChkHalf.Checked And PrintWithrate = False Then
                If GarmFlag Then
                    Dim ztemp As Object = Tool.GetHtmTableInfo("<FORMAT1>", "</FORMAT1>", BillNo)
                    If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                    ztemp = Tool.GetHtmTableInfo("<FORMAT1_1>", "</FORMAT1_1>", BillNo)
                    If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                    ztemp = Tool.GetHtmTableInfo("<FORMAT1_2>", "</FORMAT1_2>", BillNo)
                    If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)

                    ' format 2
                    ztemp = Tool.GetHtmTableInfo("<FORMAT2>", "</FORMAT2>", BillNo)
                    If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                    ztemp = Tool.GetHtmTableInfo("<FORMAT2_1>", "</FORMAT2_1>", BillNo)
                    If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                    ztemp = Tool.GetHtmTableInfo("<FORMAT2_2>", "</FORMAT2_2>", BillNo)
                    If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                    ztemp = Tool.GetHtmTableInfo("<FORMAT2_1C>", "</FORMAT2_1C>", BillNo)
                    If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                    ztemp = Tool.GetHtmTableInfo("<FORMAT2_2C>", "</FORMAT2_2C>", BillNo)
                    If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                    ztemp = Tool.GetHtmTableInfo("<FORMAT1_3>", "</FORMAT1_3>", BillNo)
                    If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                    ztemp = Tool.GetHtmTableInfo("<FORMAT2_3>", "</FORMAT2_3>", BillNo)
                    If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                    ztemp = Tool.GetHtmTableInfo("<FORMAT1_3C>", "</FORMAT1_3C>", BillNo)
                    If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                    ztemp = Tool.GetHtmTableInfo("<FORMAT2_3C>", "</FORMAT2_3C>", BillNo)
                    If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)


                Else

                    ' Outside garment mode FORMAT3 and FORMAT3C are always removed, and the
                    ' challan option then decides which of the FORMAT1 and FORMAT2 families is
                    ' dropped.
                    Dim ztemp As Object = Tool.GetHtmTableInfo("<FORMAT3>", "</FORMAT3>", BillNo)
                    If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                    ztemp = Tool.GetHtmTableInfo("<FORMAT3C>", "</FORMAT3C>", BillNo)
                    If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)


                    ' With GCHALLANOPT 1, FORMAT1 to FORMAT1_3 and FORMAT2_3 are removed. FORMAT2
                    ' and FORMAT2_1 go when both labels are on; otherwise FORMAT2_2 goes plus
                    ' FORMAT2 (one label on) or FORMAT2_1 (none).
                    If GstTool.GSetupArr(GstTool.GCHALLANOPT) = 1 Then
                        ztemp = Tool.GetHtmTableInfo("<FORMAT1>", "</FORMAT1>", BillNo)
                        If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                        ztemp = Tool.GetHtmTableInfo("<FORMAT1_1>", "</FORMAT1_1>", BillNo)
                        If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                        ztemp = Tool.GetHtmTableInfo("<FORMAT1_2>", "</FORMAT1_2>", BillNo)
                        If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                        ztemp = Tool.GetHtmTableInfo("<FORMAT1_3>", "</FORMAT1_3>", BillNo)
                        If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)

                        ztemp = Tool.GetHtmTableInfo("<FORMAT2_3>", "</FORMAT2_3>", BillNo)
                        If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)

                        If (GstTool.GSetupArr(GstTool.GTEXTTILLBL1) = "Y" And GstTool.GSetupArr(GstTool.GTEXTTILLBL2) = "Y") Or PrintWithrate = True Then
                            If PrintWithrate = True Then
                                ztemp = Tool.GetHtmTableInfo("<FORMAT2_1>", "</FORMAT2_1>", BillNo)
                                If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                            End If

                            ztemp = Tool.GetHtmTableInfo("<FORMAT2>", "</FORMAT2>", BillNo)
                            If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                            ztemp = Tool.GetHtmTableInfo("<FORMAT2_1>", "</FORMAT2_1>", BillNo)
                            If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                        Else
                            ztemp = Tool.GetHtmTableInfo("<FORMAT2_2>", "</FORMAT2_2>", BillNo)
                            If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                            If (GstTool.GSetupArr(GstTool.GTEXTTILLBL1) = "Y" Or GstTool.GSetupArr(GstTool.GTEXTTILLBL2) = "Y") Then
                                ztemp = Tool.GetHtmTableInfo("<FORMAT2>", "</FORMAT2>", BillNo)
                                If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                            Else
                                ztemp = Tool.GetHtmTableInfo("<FORMAT2_1>", "</FORMAT2_1>", BillNo)
                                If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                            End If
                        End If
                    Else
                        ' With any other option, FORMAT2 to FORMAT2_3 are removed and the FORMAT1
                        ' members are chosen by the labels. Both labels remove FORMAT1, FORMAT1_1
                        ' and FORMAT1_3; one label removes FORMAT1_2, FORMAT1 and FORMAT1_3; none
                        ' removes FORMAT1_2, FORMAT1 and FORMAT1_1.
                        ztemp = Tool.GetHtmTableInfo("<FORMAT2>", "</FORMAT2>", BillNo)
                        If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                        ztemp = Tool.GetHtmTableInfo("<FORMAT2_1>", "</FORMAT2_1>", BillNo)
                        If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                        ztemp = Tool.GetHtmTableInfo("<FORMAT2_2>", "</FORMAT2_2>", BillNo)
                        If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                        ztemp = Tool.GetHtmTableInfo("<FORMAT2_3>", "</FORMAT2_3>", BillNo)
                        If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                        If (GstTool.GSetupArr(GstTool.GTEXTTILLBL1) = "Y" And GstTool.GSetupArr(GstTool.GTEXTTILLBL2) = "Y") Or PrintWithrate = True Then
                            If PrintWithrate = True Then
                                ztemp = Tool.GetHtmTableInfo("<FORMAT1_1>", "</FORMAT1_1>", BillNo)
                                If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                            End If

                            ztemp = Tool.GetHtmTableInfo("<FORMAT1>", "</FORMAT1>", BillNo)
                            If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                            ztemp = Tool.GetHtmTableInfo("<FORMAT1_1>", "</FORMAT1_1>", BillNo)
                            If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)

                            ztemp = Tool.GetHtmTableInfo("<FORMAT1_3>", "</FORMAT1_3>", BillNo)
                            If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                        Else
                            ztemp = Tool.GetHtmTableInfo("<FORMAT1_2>", "</FORMAT1_2>", BillNo)
                            If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                            '  go through 1 and 1_3
                            If (GstTool.GSetupArr(GstTool.GTEXTTILLBL1) = "Y" Or GstTool.GSetupArr(GstTool.GTEXTTILLBL2) = "Y") Then
                                ztemp = Tool.GetHtmTableInfo("<FORMAT1>", "</FORMAT1>", BillNo)
                                If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                                ztemp = Tool.GetHtmTableInfo("<FORMAT1_3>", "</FORMAT1_3>", BillNo)
                                If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                            Else
                                ztemp = Tool.GetHtmTableInfo("<FORMAT1>", "</FORMAT1>", BillNo)
                                If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                                ztemp = Tool.GetHtmTableInfo("<FORMAT1_1>", "</FORMAT1_1>", BillNo)
                                If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                            End If
                        End If
                    End If
                End If
            Else
                ' For full and A5 pages, garment mode or printing with rates removes FORMAT1,
                ' FORMAT2 and their _1 and _2 variants, and keeps FORMAT3 at this point.
                If GarmFlag Or PrintWithrate Then
                    Dim ztemp As Object
                    ztemp = Tool.GetHtmTableInfo("<FORMAT1>", "</FORMAT1>", BillNo)
                    If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                    ztemp = Tool.GetHtmTableInfo("<FORMAT1_1>", "</FORMAT1_1>", BillNo)
                    If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                    ztemp = Tool.GetHtmTableInfo("<FORMAT1_2>", "</FORMAT1_2>", BillNo)
                    If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                    ztemp = Tool.GetHtmTableInfo("<FORMAT2>", "</FORMAT2>", BillNo)
                    If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                    ztemp = Tool.GetHtmTableInfo("<FORMAT2_1>", "</FORMAT2_1>", BillNo)
                    If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                    ztemp = Tool.GetHtmTableInfo("<FORMAT2_2>", "</FORMAT2_2>", BillNo)
                    If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                Else
                    ' Otherwise FORMAT3 is removed, and the challan option and label settings pick
                    ' which FORMAT1 and FORMAT2 members are removed, in the same pattern as the
                    ' half-page case.
                    Dim ztemp As Object
                    ztemp = Tool.GetHtmTableInfo("<FORMAT3>", "</FORMAT3>", BillNo)
                    If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                    If GstTool.GSetupArr(GstTool.GCHALLANOPT) = 1 Then
                        ztemp = Tool.GetHtmTableInfo("<FORMAT1>", "</FORMAT1>", BillNo)
                        If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                        ztemp = Tool.GetHtmTableInfo("<FORMAT1_1>", "</FORMAT1_1>", BillNo)
                        If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                        If (GstTool.GSetupArr(GstTool.GTEXTTILLBL1) = "Y" Or GstTool.GSetupArr(GstTool.GTEXTTILLBL2) = "Y") Then
                            ztemp = Tool.GetHtmTableInfo("<FORMAT2>", "</FORMAT2>", BillNo)
                            If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                        Else
                            ztemp = Tool.GetHtmTableInfo("<FORMAT2_1>", "</FORMAT2_1>", BillNo)
                            If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                        End If
                    Else
                        ztemp = Tool.GetHtmTableInfo("<FORMAT2>", "</FORMAT2>", BillNo)
                        If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                        ztemp = Tool.GetHtmTableInfo("<FORMAT2_1>", "</FORMAT2_1>", BillNo)
                        If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                        If (GstTool.GSetupArr(GstTool.GTEXTTILLBL1) = "Y" Or GstTool.GSetupArr(GstTool.GTEXTTILLBL2) = "Y") Then
                            ztemp = Tool.GetHtmTableInfo("<FORMAT1>", "</FORMAT1>", BillNo)
                            If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                        Else
                            ztemp = Tool.GetHtmTableInfo("<FORMAT1_1>", "</FORMAT1_1>", BillNo)
                            If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
                        End If
                    End If
                End If
            End If
            ' This final split runs for every layout: without rates FORMAT1R is removed, and with
            ' rates FORMAT3 is removed.
            If Not PrintWithrate Then
                Dim ztemp As Object = Tool.GetHtmTableInfo("<FORMAT1R>", "</FORMAT1R>", BillNo)
                If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
            Else
                Dim ztemp As Object = Tool.GetHtmTableInfo("<FORMAT3>", "</FORMAT3>", BillNo)
                If Not IsNothing(ztemp(1)) Then BillNo = ztemp(2) & ztemp(3)
            End If

            ' A positive GNLINESHEADER replaces the <CHEADER> block with that many <br> tags
            ' placed at the very start of the page text. For example, 3 gives "<br><br><br>"
            ' followed by the rest of the page without the header.
            If GstTool.GSetupArr(GstTool.GNLINESHEADER) > 0 Then

                Dim ztemp As Object = Tool.GetHtmTableInfo("<CHEADER>", "</CHEADER>", BillNo)

                If Not IsNothing(ztemp(2)) Then

                    Dim xname As String = ""

                    For k As Integer = 1 To GstTool.GSetupArr(GstTool.GNLINESHEADER)
                        xname += "<br>"
                    Next
                    BillNo = xname
                    BillNo += ztemp(2)
                    BillNo += ztemp(3)
                End If
            End If

        Catch ex As Exception
            ' Err.Description shows the current error in a critical message box, and the function
            ' returns "" without merging m_arr.
            MsgBox(Err.Description, MsgBoxStyle.Critical)
            Return ""
        End Try
        ' The collected placeholders and row tables are merged into the trimmed page in one pass
        ' by PLBS.PrintReportArr, and its output is the function's result.
        BillNo = PLBS.PrintReportArr(m_arr, BillNo)
        Return BillNo
    End Function

End Class
End Namespace
