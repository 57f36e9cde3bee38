' Imports GSTR-2A B2B purchase data from an Excel workbook into the accounts, either as purchase
' bills or, for expenditure, as rows in a review grid. The click handler gets a CSV file from the
' workbook through CreateCSVfile. It can first remove and reverse earlier imported entries, then
' it reads the CSV rows from index 8 on. Bill rows are grouped into GPURCH headers by bill number
' and date and given a GGOODDET line each. They are posted to balances and ledger in one of two
' modes chosen by the GDEFSLPOST setup flag. Expenditure rows only fill DGrdLst and are handed to
' BtnImportDg_Click, at once or after the user confirms the grid, while the structY and structC
' connections, the RemMonthCond field and the PrgBar form carry state between the steps.
Imports System.IO
Imports mySWTOOL.melraRel

Namespace ValriLio
Partial Public Class G2AIMPORT

    ''' <summary>
    ''' Runs the whole import synchronously in the click handler; the closing message box appears
    ''' only in bill mode, because expenditure mode either hands off to BtnImportDg_Click or leaves
    ''' the grid open for confirmation.
    ''' </summary>
    Private Sub BtnXLImport_Click(sender As Object, e As EventArgs) Handles BtnXLImport.Click
        Try
            ' Only a blank or whitespace path is stopped here; a path to a missing or unreadable
            ' file passes and fails inside the Excel Try below, whose error is swallowed.
            If TxtPath.Text.Trim = "" Then
                MsgBox("PLEASE SELECT EXCEL FORMAT GSTR-2A PATH !", MsgBoxStyle.Information)
                BtnBrw.Focus()
                Exit Sub
            End If
            Dim XlFile() As String
            Dim LsCSVValue As ArrayList
            ' The working variables below are set afresh for each CSV row inside the loops, while
            ' PurAcId, TradAcNm, VdrAcId and VdrAr are set once before the loops and shared by
            ' every row.
            Dim XLPartyId As Integer = 0, PurchId As Integer = 0, GoodsId As Integer = 0
            Dim GSTCAT As Integer = 1, GInState As Integer = 1, Inv As Integer = 1, GSTNo As String = ""
            Dim BtypeStr As String = "", PurchType As String = "", PartyNm As String = "", GSTNm As String = ""
            Dim VdrAr As String = "", VdrStNm As String = "", InvDtStr As String = "", PartyState As String = ""
            Dim BtypeStrXL As String = "", GoodsNm As String = "", PrtyArea As String = "", PrtyCity As String = ""
            Dim PurAcId As Integer = 0, TradAcNm As String = "", VdrAcId As Integer = 0
            Dim ColNo As Integer = 0, PAmount As Double = 0, PTaxable As Double = 0, PIGSTVl As Double = 0
            Dim PIGSTRt As Double = 0, PTotal As Double = 0, SGSTVl As Double = 0, CGSTVl As Double = 0
            Dim SGSTRt As Double = 0, CGSTRt As Double = 0, GstRt As Double = 0, CessVl As Double = 0, CessRt As Double = 0
            Dim InvDt As String = "", InvTypeStr As String = "", PartyId As Integer = 0
            Dim ExpndCnt As Integer = 0, ExpendId As Integer = 0
            Dim IAXLType As String = "", IAAXLType As String = "", ExpAcId As Integer = 0
            Dim DelExpend As Integer = 0, DelExpCond As String = "", BankXlFilePth As String
            Dim CatSplit As String(), TmpWdArr As String(), Temp As String

            ' RemMonthCond is a class-level field that is reused later for removing old bills. The
            ' month list index maps to a calendar month: index 1 gives 1+3 = month 4, index 9
            ' gives 12, index 10 gives 10-9 = month 1 and index 12 gives month 3. Index 0 leaves
            ' the condition empty, so the later removal covers all months.
            RemMonthCond = IIf(CboMonth.SelectedIndex > 0, " WHERE MONTH2A=" & CboMonth.SelectedIndex + IIf(CboMonth.SelectedIndex > 9, -9, 3), "")
            ' Clearing the grid keeps BulkImportVal, which starts at 0, equal to the index of each
            ' row that the expenditure loop adds.
            DGrdLst.Rows.Clear()
            Dim BulkImportVal As Integer = 0, ExpendGstnStr As String = ""

            ' The review grid is shown only when expenditure import and confirmation are both
            ' ticked; otherwise the rows go on without review or no grid is used.
            PnlGrid.Visible = ChkExpndFlag.Checked And ChkConfirmDg.Checked
            Try
                ' Clearing the path first means a failed conversion leaves it empty rather than
                ' pointing at an older CSV file.
                If Chkb2b.Checked Then B2bFlPath = ""
                ' The empty Catch swallows any failure to start Excel, open the workbook or write
                ' the CSV. With B2bFlPath left empty, the later File.ReadAllLines throws and the
                ' outer handler shows the message.
                Dim Xl As Microsoft.Office.Interop.Excel.Application = New Microsoft.Office.Interop.Excel.ApplicationClass()
                Xl.Workbooks.Open(TxtPath.Text)
                If Chkb2b.Checked Then
                    B2bFlPath = CreateCSVfile("b2b", Xl, True)
                End If
            Catch
            End Try

            ' A trading account picked in TxtTradAcNm takes priority, and its id is the last entry
            ' of HelpValues. Otherwise the default purchase account from the setup array is used,
            ' and its name is read from PARTY so that TRADENM and the fallback expense-account
            ' text have a name.
            If TxtTradAcNm.Text.Trim <> "" Then
                PurAcId = TxtTradAcNm.HelpValues(TxtTradAcNm.HelpValues.Length - 1)
                TradAcNm = TxtTradAcNm.Text
            Else
                PurAcId = GSetupArr(GPURCHAC)
                TradAcNm = GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO=" & PurAcId, False)
            End If
            ' The account in setup slot SACC5 is stored as AGENT on each bill and goods line; when
            ' it is 0, no lookup is made and the agent name stays empty.
            VdrAcId = SetupArr(SACC5)
            If VdrAcId > 0 Then VdrAr = GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO=" & VdrAcId, False)
            ' Nothing is imported unless the b2b option is ticked; without it the method falls
            ' through to the messages at the end.
            If Chkb2b.Checked Then
                XlFile = File.ReadAllLines(B2bFlPath)
                PrgBar.ShowPrgsForm("PLEASE WAIT - B2B")
                ' The bar's maximum counts every line of the CSV, but only lines from index 8
                ' advance it, so it stops 8 steps short of the maximum before it is closed.
                PrgBar.ProgressBar1.Step = +1
                PrgBar.ProgressBar1.Value = 0
                PrgBar.ProgressBar1.Maximum = XlFile.Length
                '' EXPENDITURE
                If ChkExpndFlag.Checked Then
                    Try
                        ' Removal here is not limited by month: every GEXPENDITURE row is read,
                        ' its balance postings are undone with SUBTRACT, and the whole table is
                        ' emptied once the loop ends.
                        If ChkRemOld.Checked Then
                            Dim MustDel As Boolean = True
                            structY.Cmd = New OleDb.OleDbCommand("SELECT * FROM GEXPENDITURE ORDER BY SRNO", structY.Con)
                            structY.Dr = structY.Cmd.ExecuteReader
                            While structY.Dr.Read
                                If DelExpend > 0 Then
                                    MustDel = False
                                Else
                                    MustDel = IIf(structY.Dr("BCLink") = 0, True, False)
                                End If
                                ' With DelExpend left at 0, as this method sets it, every row with
                                ' a positive SRNO takes this branch whatever its BCLink value.
                                If structY.Dr("SRNO") > 0 And (structY.Dr("BCLink") = 0 Or DelExpend = 0) Then
                                    ExpendId = structY.Dr("ExpendId")
                                    PartyId = structY.Dr("Party")
                                    ' The cash-book row that CLINK points to is deleted along with
                                    ' the expenditure, and CLINK is reset to 0 before the balances
                                    ' are undone.
                                    Dim ExpLnk As Integer = structY.Dr("CLINK")
                                    If ExpLnk > 0 Then
                                        DBQuery(structY.Con, "DELETE FROM CBook WHERE SRNO = " & ExpLnk, False, True, "")
                                        DBQuery(structY.Con, "UPDATE GEXPENDITURE SET CLINK = 0 WHERE SRNO = " & structY.Dr("SRNO"), True, True, "")
                                    End If
                                    ' CATEGORY 2 is the value that rows flagged Y or YES in CSV
                                    ' column 7 get as GSTCAT below. It decides whether the
                                    ' reversal includes the RC_OUTPUT tax accounts.
                                    Dim ExpShwPrBl As Boolean = IIf(structY.Dr("CATEGORY") = 2, True, False)
                                    ' With GDEFSLPOST set to Y, the tax part is reversed only on
                                    ' the RC_OUTPUT accounts; in the other mode, the INPUT tax
                                    ' accounts are reversed as well.
                                    If GSetupArr(GDEFSLPOST) = "Y" Then
                                        If ExpShwPrBl Then
                                            '' show in pur-bill
                                            PostEntToBal(ExpendId, DEBIT, SUBTRACT, structY.Dr("TOTAL"))
                                            PostEntToBal(PartyId, CREDIT, SUBTRACT, structY.Dr("AMOUNT") + structY.Dr("RNDOFF"))
                                            ' BTYPE 2 is the inter-state case, with IGST stored in
                                            ' IAMT; any other value reverses SGST and CGST from
                                            ' SAMT and CAMT.
                                            If structY.Dr("BTYPE") = 2 Then
                                                PostEntToBal(RC_OUTPUTIGSTAC, CREDIT, SUBTRACT, structY.Dr("IAMT"))
                                            Else
                                                PostEntToBal(RC_OUTPUTSGSTAC, CREDIT, SUBTRACT, structY.Dr("SAMT"))
                                                PostEntToBal(RC_OUTPUTCGSTAC, CREDIT, SUBTRACT, structY.Dr("CAMT"))
                                            End If
                                            PostEntToBal(RC_OUTPUTCESSAC, CREDIT, SUBTRACT, structY.Dr("CSAMT"))
                                        Else
                                            '' don't show in pur-book
                                            PostEntToBal(ExpendId, DEBIT, SUBTRACT, structY.Dr("TOTAL"))
                                            PostEntToBal(PartyId, CREDIT, SUBTRACT, structY.Dr("TOTAL"))
                                        End If
                                    Else
                                        If ExpShwPrBl Then
                                            '' show in pur-bill
                                            PostEntToBal(ExpendId, DEBIT, SUBTRACT, structY.Dr("AMOUNT") + structY.Dr("RNDOFF"))
                                            PostEntToBal(PartyId, CREDIT, SUBTRACT, structY.Dr("AMOUNT") + structY.Dr("RNDOFF"))
                                            If structY.Dr("BTYPE") = 2 Then
                                                PostEntToBal(INPUTIGSTAC, DEBIT, SUBTRACT, structY.Dr("IAMT"))
                                                PostEntToBal(RC_OUTPUTIGSTAC, CREDIT, SUBTRACT, structY.Dr("IAMT"))
                                            Else
                                                PostEntToBal(INPUTSGSTAC, DEBIT, SUBTRACT, structY.Dr("SAMT"))
                                                PostEntToBal(INPUTCGSTAC, DEBIT, SUBTRACT, structY.Dr("CAMT"))
                                                PostEntToBal(RC_OUTPUTSGSTAC, CREDIT, SUBTRACT, structY.Dr("SAMT"))
                                                PostEntToBal(RC_OUTPUTCGSTAC, CREDIT, SUBTRACT, structY.Dr("CAMT"))
                                            End If
                                            PostEntToBal(INPUTCESSAC, DEBIT, SUBTRACT, structY.Dr("CSAMT"))
                                            PostEntToBal(RC_OUTPUTCESSAC, CREDIT, SUBTRACT, structY.Dr("CSAMT"))
                                        Else
                                            '' don't show in pur-book
                                            If structY.Dr("ITCVAL") = 4 Then
                                                PostEntToBal(ExpendId, DEBIT, SUBTRACT, structY.Dr("TOTAL"))
                                                PostEntToBal(PartyId, CREDIT, SUBTRACT, structY.Dr("TOTAL"))
                                            Else
                                                PostEntToBal(ExpendId, DEBIT, SUBTRACT, structY.Dr("AMOUNT") + structY.Dr("RNDOFF"))
                                                If structY.Dr("BTYPE") = 2 Then
                                                    PostEntToBal(INPUTIGSTAC, DEBIT, SUBTRACT, structY.Dr("IAMT"))
                                                Else
                                                    PostEntToBal(INPUTSGSTAC, DEBIT, SUBTRACT, structY.Dr("SAMT"))
                                                    PostEntToBal(INPUTCGSTAC, DEBIT, SUBTRACT, structY.Dr("CAMT"))
                                                End If
                                                PostEntToBal(INPUTCESSAC, DEBIT, SUBTRACT, structY.Dr("CSAMT"))
                                                PostEntToBal(PartyId, CREDIT, SUBTRACT, structY.Dr("TOTAL"))
                                            End If
                                        End If
                                    End If
                                    ' Called for each reversed row once its balances are undone,
                                    ' with the L_GEXPENDITURE kind and the row's SRNO.
                                    LedgBackEff(L_GEXPENDITURE, structY.Dr("SRNO"))
                                ElseIf DelExpend > 0 Then
                                    If GSetupArr(GDEFSLPOST) <> "Y" Then
                                        '' ADDON FOR DELETING EXPENDITURE PAID
                                        ExpendId = structY.Dr("ExpendId")
                                        Dim ExpAmt As Double = IIf(structY.Dr("BTYPE") = 2, structY.Dr("IAMT"), structY.Dr("SAMT") + structY.Dr("CAMT")) + structY.Dr("CSAMT")
                                        PostEntToBal(ExpendId, CREDIT, SUBTRACT, ExpAmt)
                                        If structY.Dr("BTYPE") = 2 Then
                                            PostEntToBal(INPUTIGSTAC, DEBIT, SUBTRACT, structY.Dr("IAMT"))
                                        Else
                                            PostEntToBal(INPUTSGSTAC, DEBIT, SUBTRACT, structY.Dr("SAMT"))
                                            PostEntToBal(INPUTCGSTAC, DEBIT, SUBTRACT, structY.Dr("CAMT"))
                                        End If
                                        PostEntToBal(INPUTCESSAC, DEBIT, SUBTRACT, structY.Dr("CSAMT"))
                                        LedgBackEff(L_GEXPENDITURE, structY.Dr("SRNO"))
                                    End If
                                End If
                            End While
                            ' The reader is disposed before the DELETE, so the table is no longer
                            ' being read when it is emptied.
                            DisposeCmd(structY.Cmd, structY.Dr, Nothing)
                            DBQuery(structY.Con, "DELETE FROM GEXPENDITURE", False, True, "")
                        End If
                    Catch
                        PrgBar.Close()
                        Throw
                    End Try
                    For i As Integer = 8 To XlFile.Length - 1
                        Try
                            ' If column 2 contains "-Total", the row is a summary row, and
                            ' clearing PartyNm makes the length test skip it. A row too short to
                            ' have these columns throws here or in the inner Try, and either way
                            ' it is not imported.
                            LsCSVValue = GetCSVValue(XlFile(i))
                            PartyNm = LsCSVValue.Item(1)
                            Try
                                If Len(LsCSVValue.Item(2)) > 0 Then
                                    If LsCSVValue.Item(2).ToString.IndexOf("-Total") > -1 Then
                                        PartyNm = ""
                                    End If
                                End If
                            Catch
                            End Try
                            ' A row of 13 fields has no cess column, and its cess is taken as 0.
                            If Len(PartyNm) > 0 And LsCSVValue.Count >= 13 Then
                                InvDtStr = GetSaveDateFromXL(LsCSVValue.Item(4))
                                GInState = 1 : BtypeStr = "IntraState" : PurchType = "B2B" : PartyState = UCase(LsCSVValue.Item(6))
                                ' GSTCAT is 2 only when column 7 reads Y or YES in any letter
                                ' case; any other value, blank included, gives 1.
                                GSTCAT = IIf(UCase(LsCSVValue.Item(7)) = "Y" Or UCase(LsCSVValue.Item(7)) = "YES", 2, 1)
                                GstRt = Val(LsCSVValue.Item(8)) : PTaxable = Val(LsCSVValue.Item(9))
                                PIGSTRt = 0 : PIGSTVl = Val(LsCSVValue.Item(10))
                                CGSTRt = 0 : CGSTVl = Val(LsCSVValue.Item(11))
                                SGSTRt = 0 : SGSTVl = Val(LsCSVValue.Item(12)) : CessVl = If(LsCSVValue.Count > 13, Val(LsCSVValue.Item(13)), 0)
                                ' The IGST column acts only as a switch: a non-zero value marks
                                ' the row inter-state, and IGST is recomputed from taxable value
                                ' and rate. With IGST at 0, the rate is halved for SGST and CGST,
                                ' each half rounded to 3 decimals, and both amounts are
                                ' recomputed. Example: rate 18 and taxable 1000 give 90 SGST and
                                ' 90 CGST, total 1180 with no cess.
                                If PIGSTVl <> 0 Then
                                    GInState = 2 : BtypeStr = "Inter-State" : PIGSTRt = GstRt : PIGSTVl = Math.Round((PTaxable * PIGSTRt) / 100, 2)
                                Else
                                    SGSTRt = Math.Round(GstRt / 2, 3) : CGSTRt = Math.Round(GstRt / 2, 3)
                                    SGSTVl = Math.Round((PTaxable * SGSTRt) / 100, 2) : CGSTVl = Math.Round((PTaxable * CGSTRt) / 100, 2)
                                End If
                                PTotal = Math.Round(PTaxable + SGSTVl + CGSTVl + PIGSTVl + CessVl, 2)
                                ' Rows whose total is 0 or negative are left out of the grid.
                                If PTotal > 0 Then
                                    ' Rows.Add(1) appends one row, and because the grid was
                                    ' cleared first and the counter grows only here, BulkImportVal
                                    ' is that new row's index.
                                    DGrdLst.Rows.Add(1)
                                    DGrdLst.Item("DgGSTNO", BulkImportVal).Value = LsCSVValue.Item(0)
                                    DGrdLst.Item("DgPARTYNM", BulkImportVal).Value = PartyNm
                                    DGrdLst.Item("DgDocDt", BulkImportVal).Value = LsCSVValue.Item(4)
                                    DGrdLst.Item("DgDocDtS", BulkImportVal).Value = InvDtStr
                                    DGrdLst.Item("DgDocNo", BulkImportVal).Value = LsCSVValue.Item(2)
                                    DGrdLst.Item("DgPSTATE", BulkImportVal).Value = PartyState
                                    DGrdLst.Item("DgBTypeStr", BulkImportVal).Value = BtypeStr : DGrdLst.Item("DgBType", BulkImportVal).Value = GInState
                                    Try
                                        Dim TmpExpndPID As Integer = 0
                                        ' The expense account offered for the row comes from the
                                        ' matching party, looked up first by GST number and then
                                        ' by name. A found party supplies its DBGROUP text and
                                        ' DBSIDE id; with no match or any lookup error, the
                                        ' trading account name and PurAcId are used.
                                        If Trim(LsCSVValue.Item(0)) <> "" Then
                                            TmpExpndPID = GetValue(structC.Con, "SELECT SRNO FROM PARTY WHERE GSTNO = '" & Replace(Trim(LsCSVValue.Item(0)), "'", "''") & "'", False)
                                        End If
                                        If TmpExpndPID = 0 Then
                                            TmpExpndPID = GetValue(structC.Con, "SELECT SRNO FROM PARTY WHERE NAME = '" & Replace(PartyNm, "'", "''") & "'", False)
                                        End If
                                        If TmpExpndPID > 0 Then
                                            Dim TmpExpndDr As Integer = GetValue(structC.Con, "SELECT DBSIDE FROM PARTY WHERE SRNO = " & TmpExpndPID, False)
                                            Dim TmpExpndDg As String = GetValue(structC.Con, "SELECT DBGROUP FROM PARTY WHERE SRNO = " & TmpExpndPID, False)
                                            ' The item text is the name part passed through
                                            ' AutoRunK.padright with width 100 and a space,
                                            ' followed by the account id, so the id always follows
                                            ' the same-width name part.
                                            ExpendGstnStr = AutoRunK.padright(TmpExpndDg, 100, " "c) & TmpExpndDr
                                        Else
                                            ExpendGstnStr = AutoRunK.padright(TradAcNm, 100, " "c) & PurAcId
                                        End If
                                    Catch
                                        ExpendGstnStr = AutoRunK.padright(TradAcNm, 100, " "c) & PurAcId
                                    End Try
                                    ' A DataGridViewComboBoxCell rejects a value missing from its
                                    ' column's Items, so each new text is added to DgExpAc before
                                    ' it is assigned; the IndexOf test keeps every text listed
                                    ' once.
                                    If DgExpAc.Items.IndexOf(ExpendGstnStr) = -1 Then
                                        DgExpAc.Items.Add(ExpendGstnStr)
                                    End If
                                    DGrdLst.Item("DgExpAc", BulkImportVal).Value = ExpendGstnStr
                                    DGrdLst.Item("DgREVCHRG", BulkImportVal).Value = UCase(LsCSVValue.Item(7))
                                    DGrdLst.Item("DgGSTRt", BulkImportVal).Value = GstRt
                                    DGrdLst.Item("DgIAmount", BulkImportVal).Value = PTotal : DGrdLst.Item("DgTaxable", BulkImportVal).Value = PTaxable
                                    DGrdLst.Item("DgIGSTVl", BulkImportVal).Value = PIGSTVl
                                    DGrdLst.Item("DgCGSTVl", BulkImportVal).Value = CGSTVl
                                    DGrdLst.Item("DgSGSTVl", BulkImportVal).Value = SGSTVl
                                    DGrdLst.Item("DgCESSVl", BulkImportVal).Value = CessVl
                                    DGrdLst.Item("DgIGSTRt", BulkImportVal).Value = PIGSTRt
                                    DGrdLst.Item("DgCGSTRt", BulkImportVal).Value = CGSTRt
                                    DGrdLst.Item("DgSGSTRt", BulkImportVal).Value = SGSTRt
                                    DGrdLst.Item("DgCESSRt", BulkImportVal).Value = CessRt
                                    ' A GEXPENDITURE row with OPTFLAG 1 and the same document
                                    ' number and date colours the grid row MistyRose. After
                                    ' ChkRemOld has emptied the table, nothing matches and no row
                                    ' is coloured.
                                    PurchId = GetValue(structY.Con, "SELECT SRNO FROM GEXPENDITURE WHERE OPTFLAG=1 AND DOCNO = '" & Replace(LsCSVValue.Item(2), "'", "''") & "' AND DOCDATE ='" & InvDtStr & "'", True)
                                    If PurchId > 0 Then DGrdLst.Rows(BulkImportVal).DefaultCellStyle.BackColor = Color.MistyRose
                                    ' The counter moves only for rows actually added, which keeps
                                    ' it in step with the grid.
                                    BulkImportVal = BulkImportVal + 1
                                End If
                            End If
                        Catch
                        End Try
                        PrgBar.ShowProgress()
                    Next
                Else
                    Try
                        If ChkRemOld.Checked Then
                            ' ENTFLAG 1 limits removal to bills that this import inserts with
                            ' ENTFLAG 1, and the month filter still applies. Example: month index
                            ' 0 gives " WHERE  ENTFLAG=1", and index 1 gives " WHERE MONTH2A=4 AND
                            ' ENTFLAG=1".
                            RemMonthCond = IIf(RemMonthCond.Trim = "", " WHERE ", RemMonthCond & " AND ") & " ENTFLAG=1"
                            structY.Cmd = New OleDb.OleDbCommand("SELECT * FROM GPURCH " & RemMonthCond & " ORDER BY SRNO", structY.Con)
                            structY.Dr = structY.Cmd.ExecuteReader
                            While structY.Dr.Read
                                ' Each call subtracts what the posting below added, because AMOUNT
                                ' holds the sum of row totals, AMTAFTDISC the sum of taxable
                                ' values, and RNDOFF is set to 0. Example with GDEFSLPOST Y and
                                ' CATEGORY 2: a bill of 1000 taxable plus 180 IGST added 1180 to
                                ' TRADACC and 1000 to PARTY, and here 1180 and 1000 + 0 are
                                ' subtracted.
                                If GSetupArr(GDEFSLPOST) = "Y" Then
                                    If structY.Dr("CATEGORY") = 2 Then
                                        ''Show in pur-bills
                                        PostEntToBal(structY.Dr("TRADACC"), DEBIT, SUBTRACT, structY.Dr("AMOUNT"))
                                        PostEntToBal(structY.Dr("PARTY"), CREDIT, SUBTRACT, structY.Dr("AMTAFTDISC") + structY.Dr("RNDOFF"))
                                        If structY.Dr("BTYPE") = 2 Then
                                            PostEntToBal(RC_OUTPUTIGSTAC, CREDIT, SUBTRACT, structY.Dr("IGST"))
                                        Else
                                            PostEntToBal(RC_OUTPUTSGSTAC, CREDIT, SUBTRACT, structY.Dr("SGST"))
                                            PostEntToBal(RC_OUTPUTCGSTAC, CREDIT, SUBTRACT, structY.Dr("CGST"))
                                        End If
                                        PostEntToBal(RC_OUTPUTCESSAC, CREDIT, SUBTRACT, structY.Dr("CESS"))
                                    Else
                                        ''Don't show in pur-bills
                                        PostEntToBal(structY.Dr("TRADACC"), DEBIT, SUBTRACT, structY.Dr("AMOUNT"))
                                        PostEntToBal(structY.Dr("PARTY"), CREDIT, SUBTRACT, structY.Dr("AMOUNT"))
                                    End If
                                Else
                                    If structY.Dr("CATEGORY") = 2 Then
                                        ''Show in pur-bills
                                        PostEntToBal(structY.Dr("TRADACC"), DEBIT, SUBTRACT, structY.Dr("AMTAFTDISC") + structY.Dr("RNDOFF"))
                                        PostEntToBal(structY.Dr("PARTY"), CREDIT, SUBTRACT, structY.Dr("AMTAFTDISC") + structY.Dr("RNDOFF"))
                                        If structY.Dr("BTYPE") = 2 Then
                                            PostEntToBal(INPUTIGSTAC, DEBIT, SUBTRACT, structY.Dr("IGST"))
                                            PostEntToBal(RC_OUTPUTIGSTAC, CREDIT, SUBTRACT, structY.Dr("IGST"))
                                        Else
                                            PostEntToBal(INPUTSGSTAC, DEBIT, SUBTRACT, structY.Dr("SGST"))
                                            PostEntToBal(INPUTCGSTAC, DEBIT, SUBTRACT, structY.Dr("CGST"))
                                            PostEntToBal(RC_OUTPUTSGSTAC, CREDIT, SUBTRACT, structY.Dr("SGST"))
                                            PostEntToBal(RC_OUTPUTCGSTAC, CREDIT, SUBTRACT, structY.Dr("CGST"))
                                        End If
                                        PostEntToBal(INPUTCESSAC, DEBIT, SUBTRACT, structY.Dr("CESS"))
                                        PostEntToBal(RC_OUTPUTCESSAC, CREDIT, SUBTRACT, structY.Dr("CESS"))
                                    Else
                                        ''Don't show in pur-bills
                                        PostEntToBal(structY.Dr("TRADACC"), DEBIT, SUBTRACT, structY.Dr("AMTAFTDISC") + structY.Dr("RNDOFF"))
                                        PostEntToBal(structY.Dr("PARTY"), CREDIT, SUBTRACT, structY.Dr("AMOUNT"))
                                        If structY.Dr("BTYPE") = 2 Then
                                            PostEntToBal(INPUTIGSTAC, DEBIT, SUBTRACT, structY.Dr("IGST"))
                                        Else
                                            PostEntToBal(INPUTSGSTAC, DEBIT, SUBTRACT, structY.Dr("SGST"))
                                            PostEntToBal(INPUTCGSTAC, DEBIT, SUBTRACT, structY.Dr("CGST"))
                                        End If
                                        PostEntToBal(INPUTCESSAC, DEBIT, SUBTRACT, structY.Dr("CESS"))
                                    End If
                                End If
                                ' The stock of each goods line of the bill is taken back with
                                ' SUBTRACT before those lines are deleted, which undoes the
                                ' quantity the import added with the same type.
                                Dim PItCnLed As New OleDb.OleDbCommand("SELECT * FROM GGOODDET WHERE Flag = " & BILL_IN & " AND SLINK = " & structY.Dr("SRNO"), structY.Con)
                                Dim PItCnDr As OleDb.OleDbDataReader
                                PItCnDr = PItCnLed.ExecuteReader
                                While PItCnDr.Read
                                    UpDtGGOODMast(PItCnDr("Goods"), PItCnDr("Qty"), SUBTRACT, PItCnDr("Type"), Nothing)
                                End While
                                DisposeCmd(PItCnLed, PItCnDr, Nothing)
                                DBQuery(structY.Con, "DELETE FROM GGOODDET WHERE FLAG = " & BILL_IN & " AND SLINK=" & structY.Dr("SRNO"), False, True, "")
                                ' Called once per removed bill with the L_GPURCHASE kind, after
                                ' its balances and goods lines are undone and before the bill rows
                                ' are deleted.
                                LedgBackEff(L_GPURCHASE, structY.Dr("SRNO"))
                            End While
                            DisposeCmd(structY.Cmd, structY.Dr, Nothing)
                            ' The DELETE uses the same condition as the SELECT above, so it
                            ' removes the bills that were just read and reversed.
                            DBQuery(structY.Con, "DELETE FROM GPURCH" & RemMonthCond, False, True, "")
                        End If
                    Catch
                        PrgBar.Close()
                        Throw
                    End Try
                    For i As Integer = 8 To XlFile.Length - 1
                        ' Marks the point after which the GPURCH header has already been
                        ' increased, so the rest of this row's postings cannot simply be dropped;
                        ' the Catch below then closes the progress form and rethrows.
                        Dim RowTotalsDone As Boolean = False
                        Try
                            LsCSVValue = GetCSVValue(XlFile(i))
                            PartyNm = LsCSVValue.Item(1)
                            Try
                                If Len(LsCSVValue.Item(2)) > 0 Then
                                    If LsCSVValue.Item(2).ToString.IndexOf("-Total") > -1 Then
                                        PartyNm = ""
                                    End If
                                End If
                            Catch
                            End Try
                            If Len(PartyNm) > 0 And LsCSVValue.Count >= 13 Then
                                InvDtStr = GetSaveDateFromXL(LsCSVValue.Item(4))
                                ' Every bill row is stored as a B2B Tax Invoice with INVCTYPE 1;
                                ' only BTYPE, the state and CATEGORY vary with the data.
                                GInState = 1 : BtypeStr = "IntraState" : PurchType = "B2B" : PartyState = UCase(LsCSVValue.Item(6)) : InvTypeStr = "Tax Invoice" : Inv = 1
                                GSTCAT = IIf(UCase(LsCSVValue.Item(7)) = "Y" Or UCase(LsCSVValue.Item(7)) = "YES", 2, 1)
                                GstRt = Val(LsCSVValue.Item(8)) : PTaxable = Val(LsCSVValue.Item(9))
                                PIGSTRt = 0 : PIGSTVl = Val(LsCSVValue.Item(10))
                                CGSTRt = 0 : CGSTVl = Val(LsCSVValue.Item(11))
                                SGSTRt = 0 : SGSTVl = Val(LsCSVValue.Item(12)) : CessVl = If(LsCSVValue.Count > 13, Val(LsCSVValue.Item(13)), 0)
                                ' Same tax derivation as in the expenditure loop. Example: rate 5
                                ' and taxable 2000 intra-state give 2.5 percent each, 50 SGST and
                                ' 50 CGST, and a total of 2100.
                                If PIGSTVl <> 0 Then
                                    GInState = 2 : BtypeStr = "Inter-State" : PIGSTRt = GstRt : PIGSTVl = Math.Round((PTaxable * PIGSTRt) / 100, 2)
                                Else
                                    SGSTRt = Math.Round(GstRt / 2, 3) : CGSTRt = Math.Round(GstRt / 2, 3)
                                    SGSTVl = Math.Round((PTaxable * SGSTRt) / 100, 2) : CGSTVl = Math.Round((PTaxable * CGSTRt) / 100, 2)
                                End If
                                PTotal = Math.Round(PTaxable + SGSTVl + CGSTVl + PIGSTVl + CessVl, 2)
                                If PTotal > 0 Then
                                    ' Rows that share bill number and date build one bill: the
                                    ' first row creates the GPURCH header, and later rows add to
                                    ' its totals and write their own goods line. Example: an
                                    ' invoice listed with 1000 at 5 percent and 2000 at 18 percent
                                    ' ends as one bill with gross 3000 and two GGOODDET lines. A
                                    ' bill from an earlier run that was not removed is matched and
                                    ' added to as well.
                                    PurchId = GetValue(structY.Con, "SELECT SRNO FROM GPURCH WHERE ENTFLAG=1 AND BILL = '" & Replace(LsCSVValue.Item(2), "'", "''") & "' AND DATE ='" & InvDtStr & "'", True)
                                    If PurchId = 0 Then
                                        ' GetXLPartyId resolves the supplier from name and GST
                                        ' number, and PrtyArea and PrtyCity are passed with it and
                                        ' then stored as PARTYAREA and PARTYCT on the header.
                                        XLPartyId = GetXLPartyId(PartyNm, LsCSVValue.Item(0), T_SUPPLIER, PrtyArea, PrtyCity)
                                        ' The header is inserted with only SRNO, STATUS 0 and
                                        ' ENTFLAG 1 and then filled by the following UPDATE;
                                        ' ENTFLAG 1 is what lets ChkRemOld find it later.
                                        PurchId = GetNextId(structY.Con, "GPURCH", -1)
                                        DBQuery(structY.Con, "INSERT INTO GPURCH (SRNO,STATUS,ENTFLAG) VALUES (" & PurchId & ",0,1)", True, True, " SRNO=" & PurchId)
                                        DBQuery(structY.Con, "UPDATE GPURCH SET [DATE] = '" & InvDtStr & "',[BILL] = '" & Replace(LsCSVValue.Item(2), "'", "''") & "',[TRADACC] = " & PurAcId & ",[PARTY] = " & XLPartyId & ",[AGENT]=" & VdrAcId & "," &
                                            "[TRADENM] = '" & Replace(TradAcNm, "'", "''") & "',[PARTYNM] = '" & Replace(PartyNm, "'", "''") & "',[PGSTNo] = '" & Replace(LsCSVValue.Item(0), "'", "''") & "',[AGENTNM]='" & Replace(VdrAr, "'", "''") & "'," &
                                            "[PARTYAREA] = '" & Replace(PrtyArea, "'", "''") & "'," &
                                            "[PARTYCT] = '" & Replace(PrtyCity, "'", "''") & "',[PSTATE] = '" & Replace(PartyState, "'", "''") & "'," &
                                            "[INVCTYPE] = " & Inv & ", [INVCTYPESTR] = '" & InvTypeStr & "', " &
                                            "[BTYPE] = " & GInState & ",[BTYPESTR] = '" & BtypeStr & "',EXFORMAT='" & PurchType & "'," &
                                            "[CATEGORY] = " & GSTCAT & ",APRATE=0" & " WHERE [SRNO] = " & PurchId, True, True, "")
                                        ' MONTH2A copies CMONTH taken from the document date, and
                                        ' it is the column the removal's month filter matches, so
                                        ' a bill is removed under the month of its document date.
                                        DBQuery(structY.Con, "UPDATE GPURCH SET CMONTH = " & GetMon(LsCSVValue.Item(4), False) & " where [SRNO] = " & PurchId, False, True, "")
                                        DBQuery(structY.Con, "UPDATE GPURCH SET MONTH2A=CMONTH where [SRNO] = " & PurchId, False, True, "")
                                    End If
                                    ' Totals are only ever added to, never set, so the header
                                    ' keeps a running sum over all rows of the bill; RNDOFF stays
                                    ' 0, and the reversal path relies on that.
                                    DBQuery(structY.Con, "UPDATE GPURCH SET GROSSAMT = GROSSAMT+" & PTaxable & ",AMTAFTDISC = AMTAFTDISC+" & PTaxable & ",CGST =CGST+ " & CGSTVl & "," &
                                            "SGST =SGST+ " & SGSTVl & ",IGST = IGST+" & PIGSTVl & ",CESS =CESS+ " & CessVl & ",[RNDOFF] = 0,RNDTYPE=3,AMOUNT =AMOUNT+ " & PTotal & "," &
                                            "TAMTTDS=TAMTTDS+ " & PTotal & ",PENDAMT=PENDAMT+" & PTotal & " WHERE [SRNO] = " & PurchId, True, True, "")
                                    RowTotalsDone = True
                                    ' A goods line is written only when GetXLGoodsId returns an id
                                    ' above 0; the bill totals and postings go ahead in either
                                    ' case.
                                    GoodsId = GetXLGoodsId(GoodsNm, GstRt)
                                    If GoodsId > 0 Then
                                        ' Each row becomes one detail line of quantity 1 priced at
                                        ' the taxable value, and the goods stock is raised by 1,
                                        ' which the removal path takes back.
                                        ColNo = GetNextId(structY.Con, "GGOODDET", -1)
                                        DBQuery(structY.Con, "INSERT INTO GGOODDET (SRNO,FLAG,TYPE,SLINK) VALUES (" & ColNo & "," & BILL_IN & "," & G_IN & "," & PurchId & ")", True, True, " SRNO=" & ColNo)
                                        DBQuery(structY.Con, "UPDATE GGOODDET SET [DATE] = '" & InvDtStr & "',[REFNO] = '" & Replace(LsCSVValue.Item(2), "'", "''") & "',[PARTY] = " & XLPartyId & ",[AGENT] = " & VdrAcId & ",ROPT = 'R'," &
                                            "[GOODS] = " & GoodsId & ",[GNAME] = '" & Replace(GoodsNm, "'", "''") & "',[GSTRATE] = " & GstRt & ",TAXES = 2,TAXESTR = 'External'," &
                                            "[PARTYNM] = '" & Replace(PartyNm, "'", "''") & "',[QTY] = 1,[RATE] = " & PTaxable & ",RATEWOTAX = " & PTaxable & ",GTOT1 = " & PTaxable & "," &
                                            "[SGST]=" & SGSTVl & ",[CGST]=" & CGSTVl & ",[IGST]=" & PIGSTVl & ",CESS =" & CessVl & ",GTAXABLE=" & PTaxable & ",GROSSWOTAX=" & PTaxable & "," &
                                            "[SGSTRT]=" & SGSTRt & ",[CGSTRT]=" & CGSTRt & ",[IGSTRT]=" & PIGSTRt & ",[CESSRT]=" & CessRt & ",AMTWITHTAX =" & PTotal &
                                            " WHERE [SRNO] = " & ColNo, True, True, "")
                                        UpDtGGOODMast(GoodsId, 1, ADDITION, G_IN, Nothing)
                                    End If
                                    ' The ledger array has ten slots addressed by the L constants.
                                    ' Date, reference and link are set once and shared by every
                                    ' entry of the row, and only the account and amount slots
                                    ' change between PostToLedg calls, so a slot that is not reset
                                    ' keeps its last value.
                                    Dim PLEDTRAN(9) As Object : PLEDTRAN(LDATE) = InvDtStr : PLEDTRAN(LADATE) = PLEDTRAN(LDATE) : PLEDTRAN(LREFNO) = LsCSVValue.Item(2)
                                    PLEDTRAN(LREMARK) = "" : PLEDTRAN(LLINK) = PurchId
                                    ' Mode GDEFSLPOST Y: the purchase account is debited with the
                                    ' full total. For GSTCAT 2 the party gets only the taxable
                                    ' value and the taxes go to the RC_OUTPUT accounts; otherwise
                                    ' the party gets the full total. Example: 1000 taxable and 180
                                    ' IGST with GSTCAT 2 debits 1180, credits 1000 to the party
                                    ' and credits 180 to RC_OUTPUTIGSTAC.
                                    If GSetupArr(GDEFSLPOST) = "Y" Then
                                        If GSTCAT = 2 Then
                                            PostEntToBal(PurAcId, DEBIT, ADDITION, PTotal) : PostEntToBal(XLPartyId, CREDIT, ADDITION, PTaxable)
                                            If GInState = 2 Then
                                                PostEntToBal(RC_OUTPUTIGSTAC, CREDIT, ADDITION, PIGSTVl)
                                            Else
                                                PostEntToBal(RC_OUTPUTSGSTAC, CREDIT, ADDITION, SGSTVl)
                                                PostEntToBal(RC_OUTPUTCGSTAC, CREDIT, ADDITION, CGSTVl)
                                            End If
                                            PostEntToBal(RC_OUTPUTCESSAC, CREDIT, ADDITION, CessVl)
                                            ' LDBACC is not changed, so PurAcId stays the debit
                                            ' account for the tax entries too. A tax ledger entry
                                            ' is written only when its amount is above 0, while
                                            ' the balance calls above run even for zeros.
                                            PLEDTRAN(LDBACC) = PurAcId : PLEDTRAN(LCRACC) = XLPartyId : PLEDTRAN(LAMNT) = PTaxable
                                            PostToLedg(PLEDTRAN, False, L_GPURCHASE)
                                            If GInState = 2 Then
                                                If PIGSTVl > 0 Then
                                                    PLEDTRAN(LCRACC) = RC_OUTPUTIGSTAC : PLEDTRAN(LAMNT) = PIGSTVl
                                                    PostToLedg(PLEDTRAN, False, L_GPURCHASE)
                                                End If
                                            Else
                                                If SGSTVl > 0 Then
                                                    PLEDTRAN(LCRACC) = RC_OUTPUTSGSTAC : PLEDTRAN(LAMNT) = SGSTVl
                                                    PostToLedg(PLEDTRAN, False, L_GPURCHASE)
                                                End If
                                                If CGSTVl > 0 Then
                                                    PLEDTRAN(LCRACC) = RC_OUTPUTCGSTAC : PLEDTRAN(LAMNT) = CGSTVl
                                                    PostToLedg(PLEDTRAN, False, L_GPURCHASE)
                                                End If
                                            End If
                                            If CessVl > 0 Then
                                                PLEDTRAN(LCRACC) = RC_OUTPUTCESSAC : PLEDTRAN(LAMNT) = CessVl
                                                PostToLedg(PLEDTRAN, False, L_GPURCHASE)
                                            End If
                                        Else
                                            PostEntToBal(PurAcId, DEBIT, ADDITION, PTotal) : PostEntToBal(XLPartyId, CREDIT, ADDITION, PTotal)
                                            PLEDTRAN(LDBACC) = PurAcId : PLEDTRAN(LCRACC) = XLPartyId : PLEDTRAN(LAMNT) = PTotal
                                            PostToLedg(PLEDTRAN, False, L_GPURCHASE)
                                        End If
                                    Else
                                        ' Other mode: the purchase account gets only the taxable
                                        ' value, and taxes go through the INPUT accounts. For
                                        ' GSTCAT 2, each INPUT tax debit is matched by an equal
                                        ' RC_OUTPUT credit and the party gets the taxable value;
                                        ' otherwise the party is credited the full total.
                                        If GSTCAT = 2 Then
                                            PostEntToBal(PurAcId, DEBIT, ADDITION, PTaxable)
                                            PostEntToBal(XLPartyId, CREDIT, ADDITION, PTaxable)
                                            If GInState = 2 Then
                                                PostEntToBal(INPUTIGSTAC, DEBIT, ADDITION, PIGSTVl)
                                                PostEntToBal(RC_OUTPUTIGSTAC, CREDIT, ADDITION, PIGSTVl)
                                            Else
                                                PostEntToBal(INPUTSGSTAC, DEBIT, ADDITION, SGSTVl)
                                                PostEntToBal(INPUTCGSTAC, DEBIT, ADDITION, CGSTVl)
                                                PostEntToBal(RC_OUTPUTSGSTAC, CREDIT, ADDITION, SGSTVl)
                                                PostEntToBal(RC_OUTPUTCGSTAC, CREDIT, ADDITION, CGSTVl)
                                            End If
                                            PostEntToBal(INPUTCESSAC, DEBIT, ADDITION, CessVl)
                                            PostEntToBal(RC_OUTPUTCESSAC, CREDIT, ADDITION, CessVl)
                                            PLEDTRAN(LDBACC) = PurAcId : PLEDTRAN(LCRACC) = XLPartyId : PLEDTRAN(LAMNT) = PTaxable
                                            PostToLedg(PLEDTRAN, False, L_GPURCHASE)
                                            If GInState = 2 Then
                                                If PIGSTVl > 0 Then
                                                    PLEDTRAN(LDBACC) = INPUTIGSTAC : PLEDTRAN(LCRACC) = RC_OUTPUTIGSTAC : PLEDTRAN(LAMNT) = PIGSTVl
                                                    PostToLedg(PLEDTRAN, False, L_GPURCHASE)
                                                End If
                                            Else
                                                If SGSTVl > 0 Then
                                                    PLEDTRAN(LDBACC) = INPUTSGSTAC : PLEDTRAN(LCRACC) = RC_OUTPUTSGSTAC : PLEDTRAN(LAMNT) = SGSTVl
                                                    PostToLedg(PLEDTRAN, False, L_GPURCHASE)
                                                End If
                                                If CGSTVl > 0 Then
                                                    PLEDTRAN(LDBACC) = INPUTCGSTAC : PLEDTRAN(LCRACC) = RC_OUTPUTCGSTAC : PLEDTRAN(LAMNT) = CGSTVl
                                                    PostToLedg(PLEDTRAN, False, L_GPURCHASE)
                                                End If
                                            End If
                                            If CessVl > 0 Then
                                                PLEDTRAN(LDBACC) = INPUTCESSAC : PLEDTRAN(LCRACC) = RC_OUTPUTCESSAC : PLEDTRAN(LAMNT) = CessVl
                                                PostToLedg(PLEDTRAN, False, L_GPURCHASE)
                                            End If
                                        Else
                                            ' Ledger example for this case: taxable 1000 with 90
                                            ' SGST and 90 CGST writes entries of 1000, 90 and 90,
                                            ' all crediting the party because LCRACC stays
                                            ' XLPartyId, which matches the 1180 credited to its
                                            ' balance.
                                            PostEntToBal(PurAcId, DEBIT, ADDITION, PTaxable)
                                            If GInState = 2 Then
                                                PostEntToBal(INPUTIGSTAC, DEBIT, ADDITION, PIGSTVl)
                                            Else
                                                PostEntToBal(INPUTSGSTAC, DEBIT, ADDITION, SGSTVl)
                                                PostEntToBal(INPUTCGSTAC, DEBIT, ADDITION, CGSTVl)
                                            End If
                                            PostEntToBal(INPUTCESSAC, DEBIT, ADDITION, CessVl)
                                            PostEntToBal(XLPartyId, CREDIT, ADDITION, PTotal)
                                            PLEDTRAN(LDBACC) = PurAcId : PLEDTRAN(LCRACC) = XLPartyId : PLEDTRAN(LAMNT) = PTaxable
                                            PostToLedg(PLEDTRAN, False, L_GPURCHASE)
                                            If GInState = 2 Then
                                                If PIGSTVl > 0 Then
                                                    PLEDTRAN(LDBACC) = INPUTIGSTAC : PLEDTRAN(LAMNT) = PIGSTVl
                                                    PostToLedg(PLEDTRAN, False, L_GPURCHASE)
                                                End If
                                            Else
                                                If SGSTVl > 0 Then
                                                    PLEDTRAN(LDBACC) = INPUTSGSTAC : PLEDTRAN(LAMNT) = SGSTVl
                                                    PostToLedg(PLEDTRAN, False, L_GPURCHASE)
                                                End If
                                                If CGSTVl > 0 Then
                                                    PLEDTRAN(LDBACC) = INPUTCGSTAC : PLEDTRAN(LAMNT) = CGSTVl
                                                    PostToLedg(PLEDTRAN, False, L_GPURCHASE)
                                                End If
                                            End If
                                            If CessVl > 0 Then
                                                PLEDTRAN(LDBACC) = INPUTCESSAC : PLEDTRAN(LAMNT) = CessVl
                                                PostToLedg(PLEDTRAN, False, L_GPURCHASE)
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        Catch
                            ' Close and Throw both belong to the single-line If, so they run only
                            ' when RowTotalsDone is set; a failure before that point falls
                            ' through, and the loop moves to the next row.
                            If RowTotalsDone Then PrgBar.Close() : Throw
                        End Try
                        ' Progress moves on for every line from index 8, whether it was imported,
                        ' skipped or failed.
                        PrgBar.ShowProgress()
                    Next
                End If
                PrgBar.Close()
            End If
            ' In expenditure mode without confirmation, the grid rows go straight to
            ' BtnImportDg_Click, and Exit Sub skips the message here. With confirmation, the main
            ' panel is hidden so the user can check the grid, including the expense account
            ' choice, before importing.
            If ChkExpndFlag.Checked Then
                If ChkConfirmDg.Checked = False Then
                    BtnImportDg_Click(sender, e)
                    Exit Sub
                End If
                pnlMain.Visible = False
                DGrdLst.Focus()
            Else
                MsgBox("DATA IMPORTED SUCCESSFULLY ...!")
            End If
        Catch ex As Exception
            ' Only errors outside the per-row Try blocks reach here. Failing rows are skipped
            ' without any report, except a bill row that fails after its totals are updated.
            MsgBox(Err.Description)
        End Try
    End Sub

End Class
End Namespace
