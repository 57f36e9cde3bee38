' Builds the general ledger report as HTML from the LEDG.HTML template, one ledger block per
' account, and leaves the finished text in plbs.filestr. For each schedule id it reads the BALANCE
' rows that have any non-zero balance, works out an opening balance and lists the account's LEDGER
' entries in the date range with a running db/cr balance. It then adds a closing balance row and a
' totals row. When club grouping is on, it also adds the same account's entries from linked
' companies' databases. An optional index of account name, city, type and page is filled in at the
' end. Ttotal, RowCount and plbs.Page carry state across accounts, and the order of steps inside
' each account matters for the totals.
Imports mySWTOOL.melraRel
Imports Tool = mySWTOOL.melraRel.ToolModule
Imports plbs = ValriLio.printbook
Namespace ValriLio
Partial Public Class RGLEDGER
    Inherits System.Windows.Forms.Form

    Private Sub SpecStdLedg(ByVal SchIdArr, ByVal CArr, ByVal Dt, ByRef IndFArr, ByVal PWidth)
        ' When the template file is missing, the method returns without setting plbs.filestr.
        If My.Computer.FileSystem.FileExists(BLANKREPORTPATH & "\LEDG.HTML") = True Then
            ' Str is sized from Dt, but only slots 1 and 2 are used, holding the from and to dates
            ' in save format for the SQL comparisons.
            Dim Str(Dt.length) As String
            Dim CondStr As String
            CondStr = GetCondStr(CArr(3))
            Dim CMND As OleDb.OleDbCommand, DR As OleDb.OleDbDataReader
            ' RecArr holds six cells per ledger row: date, ref no, particulars, debit, credit and
            ' running balance. TempArr has seven slots: slot 0 carries the row list and slots 1 to
            ' 6 hold the placeholders those cells replace.
            Dim strArr As New ArrayList, VStr As New ArrayList, Narray() As Object, RecArr(5) As Object, TempArr(RecArr.Length) As Object
            Dim ReportStr As String = ""
            Dim Rstr As String = ""
            Dim PageStr As String = ""
            ' This mask is passed to every plbs.Transform call, so PWidth(3) sets the width of
            ' every amount column.
            Dim Amtfromat As String = Replicate("9", PWidth(3)) & ".99"
            Dim RowCount As Integer = 0, OPBalDate As String = ""

            ReportStr = My.Computer.FileSystem.ReadAllText(BLANKREPORTPATH & "\LEDG.HTML")
            'print Header
            If RdAnnaul.Checked = False Then ReportStr = ReportStr.Replace("?period?", IIf(DtFrom.IsBlankDate = False, "From " & DtFrom.Text, "") & IIf(DtTo.IsBlankDate = False, " To " & DtTo.Text, ""))
            ' Fills strArr with the company header, then the next line merges it into the
            ' template; strArr is reused per account afterwards.
            RPSREG.SetReportHead(strArr, "GENERAL LEDGER", ChkPrintCAddr.Checked, , ChkCPAN.Checked, ChkCGSTN.Checked)
            ReportStr = plbs.PrintReportArr(strArr, ReportStr)

            ' From its later use, element 1 is the per-account LEDREC template, element 2 is the
            ' text before the block and element 3 is the text after it.
            Narray = GetHtmTableInfo("<LEDREC>", "</LEDREC>", ReportStr)
            Str(1) = SetDateInSaveFormat(Dt(1))
            Str(2) = SetDateInSaveFormat(Dt(2))

            TempArr(1) = "?dt?"
            TempArr(2) = "?rno?"
            TempArr(3) = "?part?"
            TempArr(4) = "?dbbal?"
            TempArr(5) = "?crbal?"
            TempArr(6) = "?rbal?"
            Dim Ttotal As Object
            ' Index 0 of SchIdArr is skipped, so an array with one element produces no ledger
            ' blocks.
            For i1 As Integer = 1 To SchIdArr.length - 1
                strArr = New ArrayList
                VStr = New ArrayList
                ' Totals restart for every schedule id and again for each account below, so
                ' running balances never carry across accounts.
                Ttotal = New Object(4) {}
                Ttotal(DBTOTAL) = 0.0
                Ttotal(CRTOTAL) = 0.0
                Ttotal(DBOPBAL) = 0.0
                Ttotal(CROPBAL) = 0.0
                ' Only accounts of this schedule with a non-zero opening, debit or credit balance,
                ' further filtered by the condition built from CArr(3), get a ledger block.
                CMND = New OleDb.OleDbCommand("SELECT * FROM BALANCE WHERE (OpBal <> 0 OR DbBal <> 0 OR CrBal <> 0) AND SRNO = " & SchIdArr(i1) & CondStr, structY.Con)
                DR = CMND.ExecuteReader

                While DR.Read
                    ' Any failure while building an account drops that account's output and shows a
                    ' message.
                    Try
                        ' row becomes the opening balance, and the club-group code below may add
                        ' linked companies' balances to it.
                        Dim row, AccId, DtCheck As Object
                        AccId = DR("SrNo")
                        DtCheck = DR("Type")
                        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                        Dim PartyAdd As String = ""
                        ' Party details are fetched only when at least one of the address, PAN or
                        ' GSTIN options is ticked. A failed lookup is swallowed, leaving whatever
                        ' text was built so far.
                        If ChkPrintPAddr.Checked = True Or ChkPPan.Checked = True Or ChkPGSTN.Checked = True Then
                            Dim Cmd1 As OleDb.OleDbCommand = Nothing
                            Dim DR1 As OleDb.OleDbDataReader = Nothing
                            Try
                                Cmd1 = New OleDb.OleDbCommand("SELECT * FROM PARTY WHERE SRNO = " & AccId, structC.Con)
                                DR1 = Cmd1.ExecuteReader
                                DR1.Read()
                                If ChkPrintPAddr.Checked = True Then
                                    ' Each part is joined with a comma only when earlier text
                                    ' exists, so a party with an empty building number starts
                                    ' directly with add1.
                                    PartyAdd = DR1("BUILDNO").ToString.Trim & IIf(DR1("BUILDNO").ToString.Trim <> "", ", ", "") & DR1("add1").ToString.Trim
                                    PartyAdd += IIf(PartyAdd <> "" And (DR1("add2").ToString.Trim <> "" Or DR1("AREA").ToString.Trim <> ""), ",", "") & DR1("add2") & IIf(DR1("add2").ToString.Trim <> "", ", ", "") & DR1("AREA").ToString.Trim
                                    PartyAdd += IIf(PartyAdd <> "", ",", "") & DR1("CITY") & IIf(DR1("PIN").ToString <> "", " - ", "") & DR1("PIN")
                                    PartyAdd += IIf(PartyAdd <> "", ",", "") & DR1("STATE").ToString
                                    PartyAdd += IIf(PartyAdd <> "", ",", "") & IIf(DR1("PHONE").ToString <> "", "Phone : " & DR1("PHONE"), "") & IIf(DR1("Pager").ToString <> "", " Mobile :" & DR1("Pager"), "")
                                End If
                                If ChkPPan.Checked = True Then
                                    ' PAN goes on a new line. With PAN printed, GSTIN follows on
                                    ' the same line after a comma; without PAN, GSTIN starts its
                                    ' own line.
                                    PartyAdd += IIf(PartyAdd <> "" And DR1("PANO").ToString.Trim <> "", "<br>", "") & IIf(DR1("PANO").ToString.Trim = "", "", "PAN : " & DR1("PANO").ToString)
                                    If ChkPGSTN.Checked = True Then
                                        PartyAdd += IIf(PartyAdd <> "" And DR1("GSTNO").ToString.Trim <> "", ", ", "") & IIf(DR1("GSTNO").ToString.Trim = "", "", "GSTIN : " & DR1("GSTNO").ToString)
                                    End If

                                Else
                                    If ChkPGSTN.Checked = True Then
                                        PartyAdd += IIf(PartyAdd <> "" And DR1("GSTNO").ToString.Trim <> "", "<br>", "") & IIf(DR1("GSTNO").ToString.Trim = "", "", "GSTIN : " & DR1("GSTNO").ToString)
                                    End If

                                End If
                            Catch
                            Finally
                                DisposeCmd(Cmd1, DR1)
                            End Try
                        Else
                        End If
                        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                        strArr.Add(New Object() {"?acname?", DR("PARTYNM") & IIf(PartyAdd.Trim <> "", "<br>" & PartyAdd, "")})
                        ' The index entry's page is the current plbs.Page when each account gets
                        ' its own page (CArr(4)). Otherwise it is -99, a marker that the
                        ' post-schedule step may replace with a page number.
                        If CArr(5) = True Then IndFArr.Add(New Object() {Padr(GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & AccId), 35), Padr(GetValue(structC.Con, "SELECT City FROM PARTY WHERE SRNO = " & AccId), 20), Padr(GetValue(structC.Con, "SELECT PType FROM PARTY WHERE SRNO = " & AccId), 15), IIf(CArr(4), plbs.Page, -99)})
                        ' If the from date is blank or equals the start date, the stored OpBal and
                        ' OPDATE are used. Otherwise the balance up to the from date comes from
                        ' LedgerBook.GetOpClBalDt and is dated at the from date.
                        If Dt(1) = GetDateInEntryFormat(StDate) Or IsBlankDate(Dt(1)) = True Then
                            'OpBal 
                            row = DR("OpBal")
                            OPBalDate = GetValue(structY.Con, "SELECT OPDATE FROM BALANCE WHERE SRNO=" & AccId, False)
                            OPBalDate = DtFrom.SetDateInShowFormat(OPBalDate, True)
                        Else

                            row = LedgerBook.GetOpClBalDt(Str(1), AccId)
                            OPBalDate = DtFrom.SetDateInShowFormat(Str(1), True)
                        End If
                        Dim ClubGrpArr As New ArrayList, ClubAmtArr As New ArrayList, CoLGRs As String = ""
                        ' Club grouping reads every other company with the same NGLINK value and
                        ' treats the account with the same SRNO there as the same account.
                        If chkClubGroup.Checked = True Then
                            Try
                                If CompArr(CNGLINK) > 0 Then
                                    structM.Cmd = New OleDb.OleDbCommand("SELECT * FROM COMPANY WHERE SRNO <> " & CompanyID & " AND NGLINK = " & CompArr(CNGLINK), structM.Con)
                                    structM.Dr = structM.Cmd.ExecuteReader
                                    While structM.Dr.Read
                                        Try
                                            ' The linked company's data folder is named by its
                                            ' SRNO under DATAPATH. Companies without ACCDATA.mdb
                                            ' are skipped silently.
                                            CoLGRs = DATAPATH & "\" & structM.Dr("srno")
                                            If My.Computer.FileSystem.FileExists(CoLGRs & "\ACCDATA.mdb") Then
                                                Dim DB As New MyDatabase
                                                Dim SchID As Integer = 0
                                                DB.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & CoLGRs & "\ACCDATA.mdb;Jet OLEDB:Database Password=" & RegTool.MstrPswd)
                                                Try
                                                ' The current account id is reused unchanged as the
                                                ' id in the linked company, and ids of zero or less
                                                ' are skipped.
                                                SchID = AccId
                                                If SchID > 0 Then
                                                    If My.Computer.FileSystem.FileExists(CoLGRs & "\" & CurrYear & "\ACCYEAR.mdb") Then
                                                        Dim DB2 As New MyDatabase
                                                        DB2.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & CoLGRs & "\" & CurrYear & "\ACCYEAR.mdb;Jet OLEDB:Database Password=" & RegTool.MstrPswd)
                                                        Try
                                                            ' Adds the linked account's own opening balance and
                                                            ' every linked entry dated before the from date, so
                                                            ' that row holds the combined opening balance.
                                                            row += GetValue(DB2.Con, "SELECT OpBal FROM BALANCE WHERE SRNO = " & SchID, True)
                                                            ' The query compares VAL(DATE) with Val(Str(1)),
                                                            ' which relies on the saved date format ordering
                                                            ' numerically.
                                                            DB2.Cmd = New OleDb.OleDbCommand("SELECT * FROM LEDGER WHERE DbAcc = " & SchID & " AND VAL(DATE) < " & Val(Str(1)) & " ORDER BY DATE", DB2.Con)
                                                            DB2.Dr = DB2.Cmd.ExecuteReader
                                                            While DB2.Dr.Read
                                                                row += DB2.Dr("AMOUNT")
                                                            End While
                                                            DisposeCmd(DB2.Cmd, DB2.Dr)
                                                        Catch
                                                            If DB2.Dr IsNot Nothing Then DB2.Dr.Close()
                                                            MsgBox(Err.Description)
                                                        End Try
                                                        Try
                                                            ' The query fetches entries up to the to date, and
                                                            ' the check below drops those before the from date,
                                                            ' the same range as the account's own entries.
                                                            DB2.Cmd = New OleDb.OleDbCommand("SELECT * FROM LEDGER WHERE DbAcc = " & SchID & " AND VAL(DATE) <= " & Val(Str(2)) & " ORDER BY DATE", DB2.Con)
                                                            DB2.Dr = DB2.Cmd.ExecuteReader
                                                            While DB2.Dr.Read
                                                                If Val(DB2.Dr("Date")) >= Val(Str(1)) Then
                                                                    RecArr = New Object(RecArr.Length - 1) {}
                                                                    RecArr(0) = SetDateInShowFormat(DB2.Dr("Date"))
                                                                    RecArr(1) = Padr(DB2.Dr("RefNo"), PWidth(2)).Trim
                                                                    ' The particulars name is looked up in the linked
                                                                    ' company's PARTY table, not the current one.
                                                                    RecArr(2) = Padr(GetValue(DB.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & DB2.Dr("CrAcc")), PWidth(1))
                                                                    If CArr(2) And DB2.Dr("Remark").ToString.Trim <> "" Then
                                                                        RecArr(2) += "<br><i>" & DB2.Dr("Remark").ToString.Replace(vbCrLf, "<BR>").Trim & "</i>"
                                                                        RowCount += 1
                                                                    End If
                                                                    If DB2.Dr("Amount") > 0 Then
                                                                        RecArr(3) = plbs.Transform(Math.Abs(DB2.Dr("Amount")), Amtfromat)
                                                                        RecArr(4) = "-"
                                                                    ElseIf DB2.Dr("Amount") < 0 Then
                                                                        RecArr(3) = "-" : RecArr(4) = plbs.Transform(Math.Abs(DB2.Dr("Amount")), Amtfromat)
                                                                    End If
                                                                    ' Linked company amounts go into Ttotal, and their
                                                                    ' running balance, when the rows are added after this
                                                                    ' account's own entries.
                                                                    ClubGrpArr.Add(RecArr)
                                                                    ' The raw amount is kept beside each row so the
                                                                    ' running balance can be computed later. A zero
                                                                    ' amount leaves both amount cells empty.
                                                                    ClubAmtArr.Add(DB2.Dr("Amount"))
                                                                End If
                                                            End While
                                                        Catch
                                                        End Try
                                                        DB2.DisposeConnection(DB2)
                                                    End If
                                                End If
                                                Finally
                                                DB.DisposeConnection(DB)
                                                End Try
                                            End If
                                        Catch ex As Exception
                                            MsgBox(Err.Description)
                                        End Try
                                    End While
                                    DisposeCmd(structM.Cmd, structM.Dr)
                                End If
                            Catch ex As Exception
                                MsgBox(Err.Description)
                            End Try
                        End If
                        'Add opening bal
                        If row <> 0 Then
                            RecArr = New Object(RecArr.Length - 1) {}
                            RecArr(0) = OPBalDate
                            RecArr(1) = ""
                            RecArr(2) = "Opening Balance ..."
                            If row > 0 Then
                                RecArr(3) = plbs.Transform(Math.Abs(row), Amtfromat)
                                ' A positive balance counts as debit and a negative one as credit.
                                ' For example, an opening balance of -500 puts 500 in the credit
                                ' cell, giving CRTOTAL 500 and a running balance of 500 marked cr.
                                RecArr(4) = "-" : Ttotal(DBTOTAL) += Math.Abs(row)
                            ElseIf row < 0 Then
                                RecArr(3) = "-" : RecArr(4) = plbs.Transform(Math.Abs(row), Amtfromat)
                                Ttotal(CRTOTAL) += Math.Abs(row)
                            End If
                            ' The suffix is db only when debits exceed credits, so a zero balance
                            ' prints as cr.
                            RecArr(5) = plbs.Transform(Math.Abs(Ttotal(DBTOTAL) - Ttotal(CRTOTAL)), Amtfromat) & IIf(Ttotal(DBTOTAL) - Ttotal(CRTOTAL) > 0, "db", "cr")
                            VStr.Add(RecArr)
                        End If
                        ' The account's own entries come first, from the current year database,
                        ' ordered by date.
                        structY.Cmd = New OleDb.OleDbCommand("SELECT * FROM LEDGER WHERE DbAcc = " & AccId & " AND VAL(DATE) <= " & Val(Str(2)) & " ORDER BY DATE", structY.Con)
                        structY.Dr = structY.Cmd.ExecuteReader
                        While structY.Dr.Read
                            Try
                                If Val(structY.Dr("Date")) >= Val(Str(1)) Then
                                    RecArr = New Object(RecArr.Length - 1) {}
                                    RecArr(0) = SetDateInShowFormat(structY.Dr("Date"))
                                    RecArr(1) = Padr(structY.Dr("RefNo"), PWidth(2)).Trim
                                    RecArr(2) = Padr(GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & structY.Dr("CrAcc")), PWidth(1))
                                    ' Each printed remark adds one to RowCount, because the remark
                                    ' takes an extra printed line.
                                    If CArr(2) And structY.Dr("Remark").ToString.Trim <> "" Then RecArr(2) += "<br><i>" & structY.Dr("Remark").ToString.Replace(vbCrLf, "<BR>").Trim & "</i>" : RowCount += 1
                                    If structY.Dr("Amount") > 0 Then
                                        RecArr(3) = plbs.Transform(Math.Abs(structY.Dr("Amount")), Amtfromat)
                                        RecArr(4) = "-" : Ttotal(DBTOTAL) += Math.Abs(structY.Dr("Amount"))
                                    ElseIf structY.Dr("Amount") < 0 Then
                                        RecArr(3) = "-" : RecArr(4) = plbs.Transform(Math.Abs(structY.Dr("Amount")), Amtfromat)
                                        Ttotal(CRTOTAL) += Math.Abs(structY.Dr("Amount"))
                                    End If
                                    ' Example: after the opening balance of 500 cr, a debit of 800
                                    ' gives DBTOTAL 800 and CRTOTAL 500, so the row shows 300
                                    ' marked db.
                                    RecArr(5) = plbs.Transform(Math.Abs(Ttotal(DBTOTAL) - Ttotal(CRTOTAL)), Amtfromat) & IIf(Ttotal(DBTOTAL) - Ttotal(CRTOTAL) > 0, "db", "cr")
                                    VStr.Add(RecArr)
                                End If
                            Catch ex As Exception
                                MsgBox(Err.Description)
                            End Try
                        End While
                        DisposeCmd(structY.Cmd, structY.Dr)
                        'Adding Clubbed Groups Acc System
                        Try
                            ' Linked company rows are added after all own entries, so their
                            ' running balances continue from the account's final own balance. A
                            ' zero amount falls into the credit branch and adds nothing.
                            For ClubLno As Integer = 0 To ClubGrpArr.Count - 1
                                If ClubAmtArr(ClubLno) > 0 Then Ttotal(DBTOTAL) += Math.Abs(ClubAmtArr(ClubLno)) Else Ttotal(CRTOTAL) += Math.Abs(ClubAmtArr(ClubLno))
                                ClubGrpArr(ClubLno)(5) = plbs.Transform(Math.Abs(Ttotal(DBTOTAL) - Ttotal(CRTOTAL)), Amtfromat) & IIf(Ttotal(DBTOTAL) - Ttotal(CRTOTAL) > 0, "db", "cr")
                                ' A copy of each row is added to VStr, so later changes to
                                ' ClubGrpArr rows do not alter it.
                                VStr.Add(ClubGrpArr(ClubLno).clone)
                            Next
                        Catch
                        End Try
                        TempArr(0) = VStr
                        ' Array.Clone is shallow, so the cloned TempArr still refers to this same
                        ' VStr list. The closing row added to VStr below therefore still appears
                        ' in the printed block.
                        strArr.Add(New Object() {"LEDREC1", TempArr.Clone})

                        ' The closing row is not added to Ttotal. It puts the difference on the
                        ' smaller side so both columns balance. For example, DB 800 and CR 500
                        ' give 300 in the credit cell.
                        If Ttotal(DBTOTAL) > 0 Or Ttotal(CRTOTAL) > 0 Then
                            RecArr = New Object(RecArr.Length - 1) {}
                            RecArr(0) = ""
                            RecArr(1) = ""
                            RecArr(2) = "Closing Balance ..."
                            If Ttotal(DBTOTAL) > Ttotal(CRTOTAL) Then
                                RecArr(3) = "-"
                                RecArr(4) = plbs.Transform(Math.Abs(Ttotal(DBTOTAL) - Ttotal(CRTOTAL)), Amtfromat)
                            Else
                                RecArr(3) = plbs.Transform(Math.Abs(Ttotal(DBTOTAL) - Ttotal(CRTOTAL)), Amtfromat)
                                RecArr(4) = "-"
                            End If
                            RecArr(5) = plbs.Transform(Math.Abs(Ttotal(DBTOTAL) - Ttotal(CRTOTAL)), Amtfromat) & IIf(Ttotal(DBTOTAL) - Ttotal(CRTOTAL) > 0, "db", "cr")
                            VStr.Add(RecArr)
                        End If
                        ' Adds the row count plus four lines of block overhead, which the
                        ' per-schedule paging check below compares against 72.
                        RowCount += VStr.Count + 4
                        ' VStr gets a new list here so that the totals row does not touch the list
                        ' already held by TempArr.
                        VStr = New ArrayList
                        ' Both total cells show the larger side, the figure each column reaches
                        ' once the closing row is counted. For 800 against 500, both show 800 and
                        ' the balance shows 300 marked db.
                        VStr.Add(New Object() {plbs.Transform(Math.Max(Ttotal(DBTOTAL), Ttotal(CRTOTAL)), Amtfromat), plbs.Transform(Math.Max(Ttotal(DBTOTAL), Ttotal(CRTOTAL)), Amtfromat), plbs.Transform(Math.Abs(Ttotal(DBTOTAL) - Ttotal(CRTOTAL)), Amtfromat) & IIf(Ttotal(DBTOTAL) - Ttotal(CRTOTAL) > 0, "db", "cr")})
                        strArr.Add(New Object() {"TOTROW", New Object() {VStr, "?tdbbal?", "?tcrbal?", "?trbal?"}})
                        Rstr = plbs.PrintReportArr(strArr, Narray(1))
                        ' In page-per-account mode, each block gets its own copy of the leading
                        ' template text and a page break between accounts. plbs.Page advances once
                        ' per account.
                        If CArr(4) Then
                            PageStr += Narray(2) & Rstr
                            If i1 < SchIdArr.LENGTH - 1 Then PageStr += plbs.PAGEBREAK
                            plbs.Page += 1
                        Else
                            PageStr += Rstr
                        End If
                    Catch
                        MsgBox(Err.Description)
                    End Try
                End While
                ' After each schedule, a RowCount over 72 resets it and starts a new page. Only
                ' the most recent index entry still holding -99 receives the current page.
                DisposeCmd(CMND, DR)
                'For Index Entries
                If IndFArr.Count > 0 AndAlso (CArr(5) And Not CArr(4)) Then
                    If RowCount > 72 Then RowCount = 0 : plbs.Page += 1
                    If IndFArr(IndFArr.count - 1)(3) = -99 Then IndFArr(IndFArr.count - 1)(3) = plbs.Page
                End If

            Next
            ' In page-per-account mode, the leading text was already added before each block, so
            ' only the trailing part is appended here. Otherwise the block is wrapped once, with a
            ' page break before the index when entries exist.
            If CArr(4) Then ReportStr = PageStr & Narray(3) Else ReportStr = Narray(2) & PageStr & IIf(IndFArr.Count > 0, plbs.PAGEBREAK, "") & Narray(3)
            If IndFArr.Count > 0 Then
                VStr = New ArrayList
                VStr.Add(New Object() {"INDEXREC", New Object() {IndFArr, "?ip?", "?ict?", "?ipt?", "?pg?"}})
                ReportStr = plbs.PrintReportArr(VStr, ReportStr)
            Else
                ' Without index entries, the INDEXDET section is cut out by joining the text
                ' before and after it.
                Narray = GetHtmTableInfo("<INDEXDET>", "</INDEXDET>", ReportStr)
                ReportStr = Narray(2) & Narray(3)
            End If
            ' The finished report is handed over through plbs.filestr instead of a return value.
            plbs.filestr = ReportStr
            Exit Sub
        End If
    End Sub
End Class
End Namespace
