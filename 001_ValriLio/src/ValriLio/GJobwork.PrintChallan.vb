' Builds the filled HTML job-work challan for one grid row. It reads the GJOBWORK record and its
' PARTY record through the shared structY and structC command/reader pairs, collects
' placeholder/value pairs in gcal, and turns the GGOODDET lines into the row table PDetail.
' Template sections are cut out or rewritten with GetHtmTableInfo, whose tab(1) is the tagged
' section and tab(2)/tab(3) the text before and after it. Totals are replaced straight in the
' string. Both readers are released in the Finally block, and gcal is applied by PrintReportArr
' only after that.
Imports System.Data.OleDb

Namespace ValriLio
Partial Public Class GJobwork
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the filled challan HTML for the grid row BillId. Any error inside the Try stops the
    ''' filling and goes to the caller.
    ''' </summary>
    Private Function PrintChallan(ByVal BillId As Integer) As String
        ' Each entry is a two-element array {placeholder, value}; the single "INVREC" entry
        ' carries the row table and its column placeholders instead of a plain value.
        Dim gcal As New ArrayList
        Dim SNo As Integer = 1
        Dim ReportStr As String = ""
        Try
            SNo = 1
            ' BillId is a grid row index, not a record key; the SRNO comes from the DgSRNO cell of
            ' that row. If Read() finds no row, the field reads below throw and the error goes to
            ' the caller.
            structY.Cmd = New OleDbCommand("SELECT * FROM GJOBWORK WHERE SRNO = " & DGrdLst(DgSRNO.Name, BillId).Value, structY.Con)
            structY.Dr = structY.Cmd.ExecuteReader : structY.Dr.Read()
            ' The party is looked up through the PARTY field of the job-work row, so structY.Dr
            ' must already be on its row and must stay open.
            structC.Cmd = New OleDbCommand("SELECT * FROM PARTY WHERE SRNO = " & structY.Dr("PARTY"), structC.Con)
            structC.Dr = structC.Cmd.ExecuteReader : structC.Dr.Read()   'dealler's detail

            filestr = My.Computer.FileSystem.ReadAllText(BLANKREPORTPATH & "\GSTREPORT\GJOBWORK.HTML")
            If ReportStr.Trim = "" Then
                ' ReportStr was just set to "", so this branch runs and keeps the template from
                ' its start up to, but not including, "</body>".
                ReportStr = ReportStr & filestr.Substring(0, filestr.IndexOf("</body>"))
            Else
                ' Start is just after "<body>", and the length is the distance between the two
                ' tags minus 6. Example: "<body>" at 100 and "</body>" at 200 give start 106 and
                ' length 200-100-7+1 = 94, which ends at 199, just before "</body>".
                ReportStr = ReportStr & vbCrLf & PAGEBREAK & vbCrLf &
                           filestr.Substring(filestr.IndexOf("<body>") + "<body>".Length,
                           filestr.IndexOf("</body>") - filestr.IndexOf("<body>") - "</body>".Length + 1)
            End If

            Dim partygst As String = GetValue(structC.Con, "SELECT GSTNO FROM PARTY WHERE SRNO = " & structY.Dr("PARTY"), True)

            '----------------- set company reportheader fields
            gcal.Add(New Object() {"?compname?", CompArr(CNAME)})
            gcal.Add(New Object() {"?gstno?", CompArr(CGSTNO)})
            gcal.Add(New Object() {"?cstate?", CompArr(CSTATEWITHCODE)})
            ' Separators appear only next to non-empty parts: the comma after ADD1 needs ADD1, the
            ' line break needs ADD1 or ADD2, and " - " needs a PIN. The web part sits inside the
            ' e-mail test, so a website is shown only when an e-mail is set.
            gcal.Add(New Object() {"?fulladdress?",
                                      "<b>" & CompArr(CADD1) & IIf(CompArr(CADD1) <> "", ", ", "") & CompArr(CADD2) &
                                      IIf(CompArr(CADD1) <> "" Or CompArr(CADD2) <> "", "<br>", "") &
                                       CompArr(CAREA) & IIf(CompArr(CAREA) <> "", ", ", "") &
                                       CompArr(CCITY) & IIf(CompArr(CPIN) <> "", " - ", "") & CompArr(CPIN) & "</b>" & "<br>" &
                                       IIf(CompArr(CPHONE) <> "", "Phone : <b>" & CompArr(CPHONE) & "</b>", "") &
                                       IIf(CompArr(CMOBILE) <> "", " M)<b>" & CompArr(CMOBILE) & "</b>", "") &
                                       IIf(CompArr(CFAX) <> "", "  Fax :<b>" & CompArr(CFAX) & "</b>", "") &
                                       IIf(CompArr(CEMAIL) <> "",
                                           HtmlSpace(0) & HtmlSpace(0) & "e-Mail : <b>" & CompArr(CEMAIL) & "</b>" &
                                           IIf(CompArr(CWEBSITE) <> "", HtmlSpace(0) & HtmlSpace(0) & "Web :<b>" & CompArr(CWEBSITE) & "</b>", ""), "")})
            gcal.Add(New Object() {"?cgstno?", partygst})
            gcal.Add(New Object() {"?csname?", structC.Dr("name")})
            ' ":" is written before the PIN only when a PIN exists. The mobile number is nested in
            ' the phone test, so it prints only when PHONE is non-empty.
            gcal.Add(New Object() {"?csfulladd?", structC.Dr("add1") & IIf(structC.Dr("add1") <> "", "<BR>", "") & structC.Dr("add2") &
                    IIf(structC.Dr("add1") <> "" Or structC.Dr("add2") <> "", "<BR>", "") &
                    structC.Dr("AREA") & " " & structC.Dr("CITY") & IIf(structC.Dr("PIN") <> "", ":", "") &
                    structC.Dr("PIN") & IIf(structC.Dr("PHONE") <> "", "<br>" & "Phone : " & structC.Dr("PHONE") & IIf(structC.Dr("Pager") <> "", " Mobile :" & structC.Dr("Pager"), ""), "")})
            gcal.Add(New Object() {"?trmode?", structY.Dr("Transmod")})
            gcal.Add(New Object() {"?vno?", structY.Dr("VehicleNo")})
            ' The package count is left blank when Val gives 0 or less, which includes an empty or
            ' non-numeric NPACK.
            gcal.Add(New Object() {"?tpkgs?", IIf(Val(structY.Dr("NPACK").ToString()) > 0, structY.Dr("NPACK").ToString(), "")})
            gcal.Add(New Object() {"?dtsup?", DtDATE.SetDateInShowFormat(structY.Dr("Date"), True)})
            gcal.Add(New Object() {"?plcsup?", structY.Dr("PSTATE") & IIf(structY.Dr("PSTATE").ToString.Trim = "", "", "(" & GetStateCode(structY.Dr("PSTATE")) & ")")})
            gcal.Add(New Object() {"?lblq?", GSetupArr(GTIQUANTITY)})
            ' The first label shows the second label's text only when flag 1 is "N" and flag 2 is
            ' "Y". The item rows apply the same test when they choose desno over balno for that
            ' column.
            gcal.Add(New Object() {"?lbl1?", IIf(GSetupArr(GJTILLBL1) = "N" And GSetupArr(GJTILLBL2) = "Y", GSetupArr(GJTILEBEL2), GSetupArr(GJTILEBEL1))})
            gcal.Add(New Object() {"?lbl2?", GSetupArr(GJTILEBEL2)})
            gcal.Add(New Object() {"?chno?", JWChalPrefix & structY.Dr("DOCNO").ToString.Trim & JWChalPostfix})
            gcal.Add(New Object() {"?chdt?", DtDATE.SetDateInShowFormat(structY.Dr("Date"), True)})
            gcal.Add(New Object() {"?plcsup?", structY.Dr("PSTATE") & IIf(structY.Dr("PSTATE").ToString.Trim = "", "", "(" & GetStateCode(structY.Dr("PSTATE")) & ")")})
            gcal.Add(New Object() {"?transp?", IIf(GSetupArr(GTRANSTITLE) = "", "Transportation", GSetupArr(GTRANSTITLE))})
            Dim tab As Object
            ' The header cell starts 562 wide across 3 columns. Each image cell that is removed
            ' adds 64 to the width and takes away one column. Example: both removed gives width
            ' 690 and span 1, and the colspan attribute is then dropped.
            Dim tagwidth As Integer = 562
            Dim tagspan As Integer = 3
            ' Values 1, 2 and 3 pick the bundled CA, CS or AD image in BLANKREPORTPATH; any higher
            ' value uses the custom path in GINVPATH.
            If GSetupArr(GINVIMG) > 0 Then                        'PICTURE CHECKBOX
                gcal.Add(New Object() {"?invimg?", IIf(GSetupArr(GINVIMG) = 1, BLANKREPORTPATH & "\CA.jpg", IIf(GSetupArr(GINVIMG) = 2, BLANKREPORTPATH & "\CS.jpg", IIf(GSetupArr(GINVIMG) = 3, BLANKREPORTPATH & "\AD.jpg", GSetupArr(GINVPATH))))})
            Else         'GET PICTURE TABLE
                If GSetupArr(GINVIMG) > 0 Then 'PICTURE CHECKBOX
                    gcal.Add(New Object() {"?invimg?", IIf(GSetupArr(GINVIMG) = 1, BLANKREPORTPATH & "\CA.jpg", IIf(GSetupArr(GINVIMG) = 2, BLANKREPORTPATH & "\CS.jpg", IIf(GSetupArr(GINVIMG) = 3, BLANKREPORTPATH & "\AD.jpg", GSetupArr(GINVPATH))))})
                Else
                    ' With a picture option of 0 or less, the inner test is false as well, so the
                    ' <imgtd> cell is cut out here. Width and span change before the cut, so they
                    ' stay changed even if the cut throws and the error is ignored.
                    Try
                        tagwidth = tagwidth + 64
                        tagspan = tagspan - 1
                        tab = GetHtmTableInfo("<imgtd>", "</imgtd>", ReportStr)
                        If Not IsNothing(tab(1)) Then
                            ReportStr = tab(2) & tab(3)
                        End If
                    Catch
                    End Try
                End If
            End If
            Try
                ' The second image is used only when a file exists at GINVPATH1; otherwise its
                ' <imgtd1> cell is removed and its space goes to the header.
                If My.Computer.FileSystem.FileExists(GSetupArr(GINVPATH1)) Then
                    gcal.Add(New Object() {"?invimg1?", GSetupArr(GINVPATH1)})
                Else
                    tagwidth = tagwidth + 64
                    tagspan = tagspan - 1
                    tab = GetHtmTableInfo("<imgtd1>", "</imgtd1>", ReportStr)
                    If Not IsNothing(tab(1)) Then
                        ReportStr = tab(2) & tab(3)
                    End If
                End If

                ' The header section gets 1px side borders and the computed colspan and width.
                ' These Replace calls match only the exact attribute text written in the template,
                ' such as colspan="3" and width="562".
                tab = GetHtmTableInfo("<CHEADER>", "</CHEADER>", ReportStr)
                If Not IsNothing(tab(1)) Then
                    tab(1) = tab(1).Replace("border-left:medium none #000000; ", "border-left:1px solid;")
                    tab(1) = tab(1).Replace("border-right:medium none #000000;", "border-right:1px solid;")
                    If (tagspan > 1) Then
                        tab(1) = tab(1).Replace(" colspan=""3""", " colspan=""" & tagspan & """")
                    Else
                        tab(1) = tab(1).Replace(" colspan=""3""", "")
                    End If
                    tab(1) = tab(1).Replace(" width=""562""", " width=""" & tagwidth & """")
                    ReportStr = tab(2) & tab(1) & tab(3)
                End If
            Catch
            End Try

            Dim PDetail As New ArrayList, GDblQty As Double = 0
            Dim Remark1 As String

            Dim I As Integer = JOB_OUT
            Dim tbsrno As Integer = structY.Dr("SRNO")
            Dim NewQNDECIMAL As Integer = 0
            Dim GRPDCMLQty As Integer = 0
            Dim ItemQty As String = ""
            Dim RDDCM As Integer = 0
            Dim cmd As OleDbCommand = Nothing
            Dim dr As OleDbDataReader = Nothing
            Dim blnChkOption As Boolean = False
            Dim intResponse As Integer
            Dim GrpVal As Integer = -1
            ' Only format 1 asks the user. Answer 1 sets PFormatNo to 3, so each line prints its
            ' group name, and because PFormatNo is not local, later calls skip this prompt. Answer
            ' 3 sorts by group and turns on summary mode. Cancelled or non-numeric input makes
            ' TryParse give 0, which falls to Case Else, the same detailed listing as 2.
            If (PFormatNo = 1) Then
                intResponse = 1
                Integer.TryParse(InputBox("JOB CHALLAN PRINT OPTION" & vbNewLine & "1. GROUP NAME ONLY IN CHALLAN" & vbNewLine & "2. GROUP WISE GOODS DETAIL IN CHALLAN" & vbNewLine & "3. GROUP SUMMARY IN CHALLAN" & vbNewLine, "PRINT", 1), intResponse)
                Select Case intResponse
                    Case 1
                        PFormatNo = 3
                        cmd = New OleDbCommand("SELECT * FROM GGOODDET WHERE Flag = " & I & " And  SLink = " & tbsrno & " ORDER BY SRNO", structY.Con)
                    Case 2
                        cmd = New OleDbCommand("SELECT * FROM GGOODDET WHERE Flag = " & I & " And  SLink = " & tbsrno & " ORDER BY SRNO", structY.Con)
                    Case 3
                        cmd = New OleDbCommand("SELECT * FROM GGOODDET WHERE Flag = " & I & " And  SLink = " & tbsrno & " ORDER BY GGROUP,SRNO", structY.Con)
                        blnChkOption = True
                    Case Else
                        cmd = New OleDbCommand("SELECT * FROM GGOODDET WHERE Flag = " & I & " And  SLink = " & tbsrno & " ORDER BY SRNO", structY.Con)
                End Select
            Else
                cmd = New OleDbCommand("SELECT * FROM GGOODDET WHERE Flag = " & I & " And  SLink = " & tbsrno & " ORDER BY SRNO", structY.Con)
            End If
            dr = cmd.ExecuteReader
            While (dr.Read)
                Try
                    ' Each goods item has its own quantity decimals (QTYDEC) and rate decimals
                    ' (RATEDEC). Example: RDDCM 3 gives the mask "99999999.999".
                    RDDCM = GetValue(structC.Con, "SELECT QTYDEC FROM GGOODS WHERE SRNO = " & dr("Goods"), False)
                    ' GRPDCMLQty is the largest QTYDEC seen so far, and it is used for the total.
                    ' Each item prints with its own QTYDEC.
                    If (GRPDCMLQty < RDDCM) Then
                        GRPDCMLQty = RDDCM
                    End If
                    If (RDDCM > 0) Then
                        ItemQty = Transform(dr("Qty"), "99999999." & Replicate("9", RDDCM))
                    Else
                        ItemQty = Transform(dr("Qty"), "999999999999")
                    End If
                    NewQNDECIMAL = GetValue(structC.Con, "SELECT RATEDEC FROM GGOODS WHERE SRNO = " & dr("Goods"), False)

                    ' Line breaks in the remark become <br> so it stays multi-line in the HTML
                    ' cell.
                    Remark1 = dr("REMARK").ToString.Trim.Replace(vbCrLf, "<br>")

                    If (PFormatNo = 1) Then

                        Dim GrpName As String = ""
                        Try
                            ' A group row is opened when the line has a group above 0 that differs
                            ' from the previous one. Detail mode adds an unnumbered bold,
                            ' underlined heading; summary mode adds a numbered row holding this
                            ' line's quantity, rate and value. Any error in this block is ignored.
                            If (dr("GGROUP") > 0 And (GrpVal = -1 Or GrpVal <> dr("GGROUP"))) Then
                                GrpName = GetValue(structC.Con, "Select GNAME FROM GGROUP WHERE SRNO = " & dr("GGROUP"), True)
                                If (GrpName.Trim <> "") Then
                                    If blnChkOption Then
                                        PDetail.Add(New Object() {SNo & ".", GrpName, ItemQty, dr("unitstr").ToString.Trim, Transform(dr("Rate"), "999999." & Replicate("9", NewQNDECIMAL)), Transform(dr("GTOT1"), "999999.99"), "", "", Transform(dr("GSTRATE"), "99.99")})
                                        SNo = SNo + 1
                                    Else
                                        PDetail.Add(New Object() {"", "<B><U>" + GrpName + "</U></B>", "", "", "", "", "", "", ""})
                                    End If
                                End If
                                GrpVal = dr("GGROUP")
                            Else

                                If blnChkOption Then
                                    If PDetail.Count > 0 Then
                                        ' In summary mode, other lines are merged into the last
                                        ' row: quantity and value are summed and the rate is
                                        ' recomputed as value / quantity. Example: 2.00 and 100.00
                                        ' merged with 3 and 200 give 5.00, 300.00 and rate 60. The
                                        ' merged quantity always uses two decimals.
                                        PDetail(PDetail.Count - 1)(2) = Transform(Val(PDetail(PDetail.Count - 1)(2)) + Val(ItemQty.Trim), "999999.99").Trim
                                        PDetail(PDetail.Count - 1)(5) = Transform(Val(PDetail(PDetail.Count - 1)(5)) + Val(dr("GTOT1")), "999999.99").Trim
                                        PDetail(PDetail.Count - 1)(4) = Transform(Val(PDetail(PDetail.Count - 1)(5)) / Val(PDetail(PDetail.Count - 1)(2)), "999999." & Replicate("9", NewQNDECIMAL))
                                    End If
                                End If

                            End If
                        Catch ex As Exception
                        End Try

                        ' In detail mode every line gets its own numbered row under any group
                        ' heading; in summary mode only group rows are numbered.
                        If Not blnChkOption Then
                            If (GSetupArr(GJTILLBL1) = "Y" Or GSetupArr(GJTILLBL2) = "Y") Then
                                ' The first extra column shows desno when only flag 2 is "Y" and
                                ' balno otherwise; the second always shows desno. Both stay empty
                                ' when neither flag is "Y".
                                Dim tilval As String = IIf(GSetupArr(GJTILLBL1) = "N" And GSetupArr(GJTILLBL2) = "Y", dr("desno").ToString.Trim, dr("balno").ToString.Trim)
                                Dim ditval As String = dr("desno").ToString.Trim()
                                PDetail.Add(New Object() {SNo & ".", dr("gname").ToString() & IIf(Remark1.Trim = "", "", "<br>") & Remark1, ItemQty, dr("unitstr").ToString.Trim, Transform(dr("Rate"), "999999." & Replicate("9", NewQNDECIMAL)), Transform(dr("GTOT1"), "999999.99"), tilval, ditval, Transform(dr("GSTRATE"), "99.99")})
                            Else
                                PDetail.Add(New Object() {SNo & ".", dr("gname").ToString() & IIf(Remark1.Trim = "", "", "<br>") & Remark1, ItemQty, dr("unitstr").ToString.Trim, Transform(dr("Rate"), "999999." & Replicate("9", NewQNDECIMAL)), Transform(dr("GTOT1"), "999999.99"), "", "", Transform(dr("GSTRATE"), "99.99")})
                            End If
                            SNo = SNo + 1
                        End If
                    Else
                        ' For format 3 the group name replaces the item name. If the group name is
                        ' blank, the check below prints the item name instead, and any format
                        ' other than 1 or 3 always prints item names.
                        Dim GrpNm As String = ""
                        If PFormatNo = 3 Then
                            GrpNm = GetValue(structC.Con, "Select GNAME FROM GGROUP WHERE SRNO = " & dr("GGROUP"), True)
                            If (GrpNm.Trim <> "") Then
                                If (GSetupArr(GJTILLBL1) = "Y" Or GSetupArr(GJTILLBL2) = "Y") Then
                                    Dim tilval As String = IIf(GSetupArr(GJTILLBL1) = "N" And GSetupArr(GJTILLBL2) = "Y", dr("desno").ToString.Trim, dr("balno").ToString.Trim)
                                    Dim ditval As String = dr("desno").ToString.Trim()
                                    PDetail.Add(New Object() {SNo & ".", GrpNm & IIf(Remark1.Trim = "", "", "<br>") & Remark1, ItemQty, dr("unitstr").ToString.Trim, Transform(dr("Rate"), "999999." & Replicate("9", NewQNDECIMAL)), Transform(dr("GTOT1"), "999999.99"), tilval, ditval, Transform(dr("GSTRATE"), "99.99")})
                                Else
                                    PDetail.Add(New Object() {SNo & ".", GrpNm & IIf(Remark1.Trim = "", "", "<br>") & Remark1, ItemQty, dr("unitstr").ToString.Trim, Transform(dr("Rate"), "999999." & Replicate("9", NewQNDECIMAL)), Transform(dr("GTOT1"), "999999.99"), "", "", Transform(dr("GSTRATE"), "99.99")})
                                End If
                            End If
                        End If
                        If (GrpNm.Trim = "") Then
                            If (GSetupArr(GJTILLBL1) = "Y" Or GSetupArr(GJTILLBL2) = "Y") Then
                                Dim tilval1 As String = IIf(GSetupArr(GJTILLBL1) = "N" And GSetupArr(GJTILLBL2) = "Y", dr("desno").ToString.Trim, dr("balno").ToString.Trim)
                                Dim ditval1 As String = dr("desno").ToString.Trim()
                                PDetail.Add(New Object() {SNo & ".", dr("gname").ToString() & IIf(Remark1.Trim = "", "", "<br>") & Remark1, ItemQty, dr("unitstr").ToString.Trim, Transform(dr("Rate"), "999999." & Replicate("9", NewQNDECIMAL)), Transform(dr("GTOT1"), "999999.99"), tilval1, ditval1, Transform(dr("GSTRATE"), "99.99")})
                            Else
                                PDetail.Add(New Object() {SNo & ".", dr("gname").ToString() & IIf(Remark1.Trim = "", "", "<br>") & Remark1, ItemQty, dr("unitstr").ToString.Trim, Transform(dr("Rate"), "999999." & Replicate("9", NewQNDECIMAL)), Transform(dr("GTOT1"), "999999.99"), "", "", Transform(dr("GSTRATE"), "99.99")})
                            End If
                        End If
                        SNo = SNo + 1
                    End If
                    ' The total adds up the raw Qty, not the formatted text. An error earlier in
                    ' the line skips this step, so that line is neither printed nor counted.
                    GDblQty = GDblQty + dr("Qty")
                Catch

                End Try
            End While
            DisposeCmd(cmd, dr)
            Dim TotRow, i1 As Integer

            ' Pads the table with blank rows up to 20 rows. From 20 lines on, nothing is added.
            TotRow = 20 - PDetail.Count
            For i1 = 1 To TotRow
                ' arr(9) has ten slots, one more than the nine fields of a data row, and every
                ' slot holds HtmlSpace(0), so padding rows show as blank cells.
                Dim arr(9) As Object
                afill(arr, HtmlSpace(0))
                PDetail.Add(arr)
            Next
            ' The nine placeholder names follow the field order of each PDetail row: serial,
            ' particulars, quantity, unit, rate, value, the two extra columns, and GST rate.
            gcal.Add(New Object() {"INVREC", New Object() {PDetail, "?s?", "?part?", "?qty?", "?unit?", "?rate?", "?tval?", "?val1?", "?val2?", "?gstrt?"}})

            ' The total uses the largest quantity decimals found on any line. Example: items with
            ' 2 and 3 decimals give a total with 3.
            If (GRPDCMLQty) > 0 Then
                ReportStr = ReportStr.Replace("?tqty?", Transform(GDblQty, "99999999." & Replicate("9", GRPDCMLQty)))
            Else
                ReportStr = ReportStr.Replace("?tqty?", Transform(GDblQty, "999999999999"))
            End If

            ' The total value comes from the stored AMOUNT of the record, not from the sum of the
            ' printed rows.
            ReportStr = ReportStr.Replace("?ttval?", Transform(structY.Dr("AMOUNT"), "9999999999.99"))
            ReportStr = ReportStr.Replace("?rem?", structY.Dr("remark").ToString.Replace(vbCrLf, "<br>"))


            ' With option 1, FORMAT1, FORMAT1_1 and FORMAT2_3 are removed, and only one of
            ' FORMAT2, FORMAT2_1 and FORMAT2_2 stays: FORMAT2_2 when both label flags are "Y",
            ' FORMAT2_1 when one is, and FORMAT2 when neither is.
            If (GSetupArr(GCHALLANOPT) = 1) Then
                tab = GetHtmTableInfo("<FORMAT1>", "</FORMAT1>", ReportStr)
                If Not IsNothing(tab(1)) Then
                    ReportStr = tab(2) & tab(3)
                End If
                tab = GetHtmTableInfo("<FORMAT1_1>", "</FORMAT1_1>", ReportStr)
                If Not IsNothing(tab(1)) Then
                    ReportStr = tab(2) & tab(3)
                End If
                If (GSetupArr(GJTILLBL1) = "Y" Or GSetupArr(GJTILLBL2) = "Y") Then
                    tab = GetHtmTableInfo("<FORMAT2>", "</FORMAT2>", ReportStr)
                    If Not IsNothing(tab(1)) Then
                        ReportStr = tab(2) & tab(3)
                    End If
                Else
                    tab = GetHtmTableInfo("<FORMAT2_1>", "</FORMAT2_1>", ReportStr)
                    If Not IsNothing(tab(1)) Then
                        ReportStr = tab(2) & tab(3)
                    End If
                End If
                tab = GetHtmTableInfo("<FORMAT2_3>", "</FORMAT2_3>", ReportStr)
                If Not IsNothing(tab(1)) Then
                    ReportStr = tab(2) & tab(3)
                End If
                If (GSetupArr(GJTILLBL1) = "Y" And GSetupArr(GJTILLBL2) = "Y") Then
                    tab = GetHtmTableInfo("<FORMAT2_1>", "</FORMAT2_1>", ReportStr)
                    If Not IsNothing(tab(1)) Then
                        ReportStr = tab(2) & tab(3)
                    End If
                Else
                    tab = GetHtmTableInfo("<FORMAT2_2>", "</FORMAT2_2>", ReportStr)
                    If Not IsNothing(tab(1)) Then
                        ReportStr = tab(2) & tab(3)
                    End If
                End If
            Else
                ' With any other option, the three FORMAT2 sections are removed, and only one of
                ' FORMAT1, FORMAT1_1 and FORMAT2_3 stays: FORMAT2_3 when both flags are "Y",
                ' FORMAT1_1 when one is, and FORMAT1 when neither is. A section already cut gives
                ' no tab(1), so cutting it again does nothing.
                tab = GetHtmTableInfo("<FORMAT2>", "</FORMAT2>", ReportStr)
                If Not IsNothing(tab(1)) Then
                    ReportStr = tab(2) & tab(3)
                End If
                tab = GetHtmTableInfo("<FORMAT2_2>", "</FORMAT2_2>", ReportStr)
                If Not IsNothing(tab(1)) Then
                    ReportStr = tab(2) & tab(3)
                End If
                tab = GetHtmTableInfo("<FORMAT2_1>", "</FORMAT2_1>", ReportStr)
                If Not IsNothing(tab(1)) Then
                    ReportStr = tab(2) & tab(3)
                End If
                If (GSetupArr(GJTILLBL1) = "Y" Or GSetupArr(GJTILLBL2) = "Y") Then
                    tab = GetHtmTableInfo("<FORMAT1>", "</FORMAT1>", ReportStr)
                    If Not IsNothing(tab(1)) Then
                        ReportStr = tab(2) & tab(3)
                    End If
                Else
                    tab = GetHtmTableInfo("<FORMAT1_1>", "</FORMAT1_1>", ReportStr)
                    If Not IsNothing(tab(1)) Then
                        ReportStr = tab(2) & tab(3)
                    End If
                End If
                If (GSetupArr(GJTILLBL1) = "Y" And GSetupArr(GJTILLBL2) = "Y") Then
                    tab = GetHtmTableInfo("<FORMAT1_1>", "</FORMAT1_1>", ReportStr)
                    If Not IsNothing(tab(1)) Then
                        ReportStr = tab(2) & tab(3)
                    End If
                Else
                    tab = GetHtmTableInfo("<FORMAT2_3>", "</FORMAT2_3>", ReportStr)
                    If Not IsNothing(tab(1)) Then
                        ReportStr = tab(2) & tab(3)
                    End If
                End If
            End If
        Catch
            ' The error is re-raised unchanged, and the Finally block still releases both readers
            ' first.
            Throw
        Finally
            DisposeCmd(structC.Cmd, structC.Dr, Nothing)
            DisposeCmd(structY.Cmd, structY.Dr, Nothing)
        End Try

        ' The values in gcal were read out of the readers as they were added, so the placeholders
        ' can be filled after the readers are released.
        ReportStr = PrintReportArr(gcal, ReportStr)

        Return ReportStr
    End Function


End Class
End Namespace
