' Prepares shared print state on plbs (page length, page counter, current row, output text, file
' name), then picks a report routine from plbs.SourceReport and lets it produce the report body.
' Afterwards it adds an extension chosen by the output radio buttons, and unless Word or PDF was
' chosen it writes the output to the report folder through FileFrmt. HTML output is then previewed
' in the embedded browser, and the progress and wait indicators are reset before the selection
' panel is shown. A routine that returns False ends the handler early with the wait label and
' progress bar hidden. Each case sets the file name before its routine runs, since the error
' message uses it, and the extension is added only afterwards.
Imports System.Data.OleDb
Imports System.Math
Imports System.IO
Imports System.Runtime.InteropServices.Marshal


Namespace ValriLio
Partial Public Class PrintOpt
    Inherits System.Windows.Forms.Form

    Private Sub BtnGnrt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGnrt.Click
        ' A page length of zero becomes 75 before it is copied to plbs.PageLength. For example, 0
        ' gives 75 and 60 stays 60.
        TxtPgLen.Text = CStr(IIf(TxtPgLen.Value = 0, 75, TxtPgLen.Value))
        plbs.PageLength = CInt(TxtPgLen.Value)
        SetDefPrintOption()
        LblWait.BringToFront()
        LblWait.Visible = True
        ' Refresh paints the wait label now, because the report routines run on the UI thread and
        ' would otherwise delay painting until the handler ends.
        LblWait.Refresh()
        ' DosFlg changes only when one of these two buttons is checked. If neither is checked it
        ' keeps its earlier value.
        If RdDos.Checked Then
            DosFlg = True
        ElseIf RdWin.Checked Then
            DosFlg = False
        End If

        Try
            ' Any failure to create the folder is ignored here. The later write has its own Try
            ' block.
            If Not My.Computer.FileSystem.DirectoryExists(Tool.REPORTPATH) Then
                My.Computer.FileSystem.CreateDirectory(Tool.REPORTPATH)
            End If
        Catch
        End Try

        PgBar1.Visible = True
        PgBar1.Value = 1
        ' Clearing the output text and resetting page and row makes each report start on page 1
        ' with no text left from an earlier run.
        plbs.filestr = ""
        plbs.Page = 1
        plbs.Crow = 0
        Try
            ' Most cases set the base file name, without an extension, before calling their
            ' routine. Several cases also check RdSpec, which forces HTML output. A case whose
            ' routine returns False exits before anything is written or the selection panel is
            ' shown.
            Select Case plbs.SourceReport
                Case plbs.PRN_CONFIRMATIONLETTER
                    plbs.PrintFileName = "GCONLTR"
                    RGLEDGER.R_ConfirmationLetter()
                Case plbs.PRN_BATCHREP
                    plbs.PrintFileName = "BATCHREP"
                    GBATCHREP.PrintBatchDetail()
                Case plbs.PRN_LOTREP
                    plbs.PrintFileName = "LOTREP"
                    GLOTREP.PrintLotDetail()
                Case plbs.PRN_BILLDUE
                    plbs.PrintFileName = "BILLDUE"
                    GPSREG.DuePrint()
                Case plbs.PRN_MSME
                    plbs.PrintFileName = "MSMEREG"
                    GPSREG.PrintMSMEReg()
                Case plbs.PRN_JOBCARD
                    plbs.PrintFileName = "JOBCARD"
                    GJobCard.PrintJobCard()
                Case plbs.PRN_AGENCYREP
                    plbs.PrintFileName = "NINVREP"
                    GNINVREP.PrintAgencyReport()
                Case plbs.PRN_NEWINVCLR
                    plbs.PrintFileName = "NINVCLR"
                    GPAYCLR.PrintDetail()
                Case plbs.PRN_NEWINVOICE
                    plbs.PrintFileName = "NEWINV"
                    GNewInvoice.PrintInvDetail()
                Case plbs.PRN_DEPRSTATE
                    plbs.PrintFileName = "DEPRSTATE"
                    DeprITax.RepDeprStatement()
                Case plbs.PRN_GOODSREPORT
                    plbs.PrintFileName = "GOODSREP"
                    GGOODSREP.Rep_GoodsDetail()
                Case plbs.PRN_GSTR1
                    ' This case assigns no PrintFileName in this handler, so the name comes from
                    ' the routine or from an earlier run.
                    If Not GGEXPORT.Print_GSTR1() Then
                        LblWait.SendToBack()
                        LblWait.Visible = False
                        PgBar1.Visible = False
                        Exit Sub
                    End If
                Case plbs.PRN_PARTYMASTER
                    If GPrintParty.PrintPartyList() = False Then
                        LblWait.SendToBack()
                        LblWait.Visible = False
                        PgBar1.Visible = False
                        Exit Sub
                    End If
                ' Order form and proforma reports share one routine and one file name.
                Case plbs.PRN_GSTORDERFORM, plbs.PRN_GSTPERFORMA
                    plbs.PrintFileName = "GORDFORM"
                    If Not GOrdForm.ChallanPrint() Then
                        LblWait.SendToBack()
                        LblWait.Visible = False
                        PgBar1.Visible = False
                        Exit Sub
                    End If
                Case plbs.PRN_AGENTCOMMISSION
                    plbs.PrintFileName = "GAGNCOMM"
                    If GAGCOMM.PrintAgentCommission = False Then
                        LblWait.SendToBack()
                        LblWait.Visible = False
                        PgBar1.Visible = False
                        Exit Sub
                    End If
                Case plbs.PRN_GSTGLEDGER
                    RdSpec.Checked = True
                    plbs.PrintFileName = "GOODSLEDGER"
                    GSTGDLEDG.Rep_GLedger()
                Case plbs.PRN_GSTSTOCKREG
                    RdSpec.Checked = True
                    plbs.PrintFileName = "GSTOCKREG"
                    GSTKREG.R_StkReg()
                Case plbs.PRN_GSTTAXREG
                    ' With rdAll checked, the register is built nine times, once per transaction
                    ' type, by checking each type's button in turn and calling
                    ' GSTTaxRegister(True). rdAll is then rechecked, and WriteFile makes the later
                    ' write step skip a file that already exists.
                    If GTAXREG.rdAll.Checked = True Then
                        plbs.PrintFileName = "GTAXREGALL"
                        GTAXREG.rdSALE.Checked = True
                        GTAXREG.GSTTaxRegister(True)
                        GTAXREG.rdPurchase.Checked = True
                        GTAXREG.GSTTaxRegister(True)
                        GTAXREG.RdDNote.Checked = True
                        GTAXREG.GSTTaxRegister(True)
                        GTAXREG.RdCNote.Checked = True
                        GTAXREG.GSTTaxRegister(True)
                        GTAXREG.RdAdvRec.Checked = True
                        GTAXREG.GSTTaxRegister(True)
                        GTAXREG.RdAdvPaid.Checked = True
                        GTAXREG.GSTTaxRegister(True)
                        GTAXREG.RdExp.Checked = True
                        GTAXREG.GSTTaxRegister(True)
                        GTAXREG.RdCExp.Checked = True
                        GTAXREG.GSTTaxRegister(True)
                        GTAXREG.RdOthInOut.Checked = True
                        GTAXREG.GSTTaxRegister(True)
                        GTAXREG.rdAll.Checked = True
                        WriteFile = True
                    Else
                        plbs.PrintFileName = "GTAXREG"
                        GTAXREG.GSTTaxRegister(False)
                    End If
                Case plbs.PRN_DELCHALLAN
                    plbs.PrintFileName = "DELCHALLAN"
                    If Not GDelChal.ChallanPrint() Then
                        LblWait.SendToBack()
                        LblWait.Visible = False
                        PgBar1.Visible = False
                        Exit Sub
                    End If
                Case plbs.PRN_JOBCHALLAN
                    plbs.PrintFileName = "JOBCHALLAN"
                    If Not GJobwork.ChallanPrint() Then
                        LblWait.SendToBack()
                        LblWait.Visible = False
                        PgBar1.Visible = False
                        Exit Sub
                    End If
                Case plbs.PRN_GCHALLAN
                    plbs.PrintFileName = "GCHALLAN"
                    If Not GPurcSale.ChallanPrint() Then
                        LblWait.SendToBack()
                        LblWait.Visible = False
                        PgBar1.Visible = False
                        Exit Sub
                    End If
                Case plbs.PRN_GSTEXPENDITURE
                    plbs.PrintFileName = "GEXPENDITURE"
                    If GExpenditure.PrintReceipt() = False Then
                        LblWait.SendToBack()
                        LblWait.Visible = False
                        PgBar1.Visible = False
                        Exit Sub
                    End If
                Case plbs.PRN_GSTPURCHSALEREG
                    ' The purchase/sale flag picks the name. T_PURCHASE gives "GPURCREG"; any
                    ' other flag gives "GSALEREG".
                    plbs.PrintFileName = "G" & IIf(GPSREG.Flag = T_PURCHASE, "PURC", "SALE") & "REG"
                    GPSREG.SpecPurSalReg()
                Case plbs.PRN_GSTMONTHLYPS
                    plbs.PrintFileName = "GMONTHPS"
                    ' The flag is forced to T_SALES before the monthly report runs.
                    GPSREG.Flag = T_SALES
                    GPSREG.Mnth_P_SRep()
                Case plbs.PRN_GSTRECEIPT
                    RdSpec.Checked = True
                    plbs.PrintFileName = "GSTRCPT"
                    If GAdvance.PrintReceipt() = False Then
                        LblWait.SendToBack()
                        LblWait.Visible = False
                        PgBar1.Visible = False
                        Exit Sub
                    End If
                Case plbs.PRN_GSTSUMMARY
                    RdSpec.Checked = True
                    plbs.PrintFileName = "GSTMSUMM"
                    REPGST.GSTsummaryRep()
                Case plbs.PRN_GSTSTATEMENT
                    RdSpec.Checked = True
                    plbs.PrintFileName = "GSTSTATE"
                    GSTStatement.PrintStatement()
                Case plbs.PRN_NENTRY
                    RdSpec.Checked = True
                    plbs.PrintFileName = "NENTRY"
                    NEntry.PrintDetail()
                Case plbs.PRN_PENTRY
                    RdSpec.Checked = True
                    plbs.PrintFileName = "PENTRY"
                    MsgForm.PrintPDetail()
                Case plbs.PRN_CHALLAN
                    plbs.PrintFileName = "CHALLAN"
                    RdSpec.Checked = True
                    PurcSale.ChallanPrint(True)
                Case plbs.PRN_ACCLABELS
                    RdSpec.Checked = True
                    plbs.PrintFileName = "ACCLABEL"
                    ' The output text is taken straight from Party.PrnLabelsList rather than
                    ' filled by a report routine.
                    plbs.filestr = Party.PrnLabelsList
                Case plbs.PRN_SLIP
                    plbs.PrintFileName = "SLIP"
                    BBook.Slip_Printing(BBook.Tag)
                Case plbs.PRN_BRECEIPTPAY 'RECEIPT/PAYMENT
                    ' BPAYSLIP_CRECEIVED gives "BRECEIPT"; any other option gives "BPAYMENT". The
                    ' cash book case below follows the same rule.
                    plbs.PrintFileName = IIf(BBook.OptionFlag = BPAYSLIP_CRECEIVED, "BRECEIPT", "BPAYMENT")
                    BBook.Receipt_Printing()
                Case plbs.PRN_CRECEIPTPAY 'RECEIPT/PAYMENT
                    plbs.PrintFileName = IIf(CBook.OptionFlag = BPAYSLIP_CRECEIVED, "CRECEIPT", "CPAYMENT")
                    CBook.Receipt_Printing()
                Case plbs.PRN_BILL, plbs.PRN_BILLEI
                    Try
                        ' For half-page bills, when the setup entry at GTAXINV2 is not 38, the
                        ' half-page unit choice is stored in SetupArr and in the PARA table. Any
                        ' exception is ignored so the bill still prints.
                        If GPurcSale.ChkHalf.Checked Then
                            If GstTool.GSetupArr(GTAXINV2) <> 38 Then
                                SetupArr(SPRNUNITHFPG) = IIf(chkHfPgUnitPrn.Checked, "Y", "N")
                                DBQuery(structY.Con, "UPDATE PARA SET PRNUNITHFPG= '" & SetupArr(SPRNUNITHFPG) & "'", False, True, "")
                            End If
                        End If
                    Catch : End Try
                    ' The name carries the current time without zero padding. For example,
                    ' 14:05:09 ends the name with "_14_5_9".
                    plbs.PrintFileName = "BILL_" + CStr(Now.Year) + "_" + CStr(Now.Month) + "_" + CStr(Now.Day) + "_" + CStr(Now.Hour) + "_" + CStr(Now.Minute) + "_" + CStr(Now.Second)
                    ' The visible form decides the bill source. GPurcSale comes first, then
                    ' eInvoice under the name "BILLEI", and otherwise Word/PDF through
                    ' WordBillPrnt or the text bill from PurcSale.
                    If GPurcSale.Visible Then

                        If GPurcSale.StndBillPrnt(True) = False Then
                            LblWait.SendToBack()
                            LblWait.Visible = False
                            PgBar1.Visible = False
                            Exit Sub
                        End If

                    ElseIf eInvoice.Visible = True Then
                        plbs.PrintFileName = "BILLEI"
                        GPurcSale.StndBillPrntFromEinv(True)
                    Else
                        If rdWord.Checked Or rdPDF.Checked Then
                            ' The third argument is True only for PDF output of PRN_BILL when
                            ' SkipPrnOpt is set.
                            If SkipPrnOpt = True And plbs.SourceReport = plbs.PRN_BILL And rdPDF.Checked Then
                                WordBillPrnt(True, rdPDF.Checked, True)
                            Else
                                WordBillPrnt(True, rdPDF.Checked, False)
                            End If
                        Else
                            PurcSale.StndBillPrnt(True)
                        End If
                    End If

                Case plbs.PRN_PRICELIST
                    plbs.PrintFileName = "PRICE"
                    SubGoods.PrnGoodsPrice()
                Case plbs.PRN_BANKCASH
                    ' RCASH gives "CASH"; any other flag gives "BANK".
                    plbs.PrintFileName = IIf(RBANKCASH.Flag = RBANKCASH.RCASH, "CASH", "BANK")
                    RBANKCASH.R_Bank()
                Case plbs.PRN_JOUR
                    plbs.PrintFileName = "JVOUCHER"
                    RJOUR.MakeJourRep()
                Case plbs.PRN_DAILYBOOK
                    plbs.PrintFileName = "DAILYBOOK"
                    RJOUR.R_Roker()
                Case plbs.PRN_GLEDGER
                    plbs.PrintFileName = "GLEDGER"
                    ' From the ledger book, two filters are cleared and the selected account id is
                    ' passed. Otherwise -1 is passed.
                    If LedgerBook.Visible Then
                        RGLEDGER.ChkBankCash.Checked = False
                        RGLEDGER.ChkPurSal.Checked = False
                        RGLEDGER.R_GLedg(LedgerBook.SelAcId)
                    Else
                        RGLEDGER.R_GLedg(-1)
                    End If
                Case plbs.PRN_PURCHSALEREG
                    plbs.PrintFileName = IIf(RPSREG.Flag = T_PURCHASE, "PURC", "SALE") & "REG"
                    RPSREG.R_PurSal()
                Case plbs.PRN_MONTHLYPS
                    plbs.PrintFileName = "MONTHPS"
                    RPSREG.Flag = T_SALES
                    RPSREG.Mnth_P_SRep()
                Case plbs.PRN_PSDUE
                    plbs.PrintFileName = IIf(RDUEREG.Flag = T_PURCHASE, "PURC", "SALE") & "DUEREG"
                    RDUEREG.R_DuePS()
                Case plbs.PRN_VATREG
                    plbs.PrintFileName = IIf(RVATREG.Flag = T_PURCHASE, "PURC", "SALE") & "VATREG"
                    RVATREG.R_VAT()
                Case plbs.PRN_ANNUALSTATE
                    ' TRADING gives "TRADEACC", PROLOSS gives "PLACC", and any other flag gives
                    ' "BSHEET".
                    plbs.PrintFileName = IIf(RTRPLBS.Flag = RTRPLBS.TRADING, "TRADEACC", IIf(RTRPLBS.Flag = RTRPLBS.PROLOSS, "PLACC", "BSHEET"))
                    RTRPLBS.P_L_T_R_B_L()
                Case plbs.PRN_TRIALBAL
                    plbs.PrintFileName = "TRIALBAL"
                    RTRIAL.R_Trial()
                Case plbs.PRN_STOCKREG
                    plbs.PrintFileName = "STOCKREG"
                    RSTKREG.R_StkReg()
                Case plbs.PRN_INTCAL
                    plbs.PrintFileName = "INTCAL"
                    RINTCAL.R_Intrest()
                Case plbs.PRN_ACCBAL
                    plbs.PrintFileName = "ACCBAL"
                    RBAL.R_Bal()
                Case plbs.PRN_SMARTTEXT
                    plbs.PrintFileName = "STEXT"
                    SmartText.R_SText()
                Case plbs.PRN_STAXREG
                    plbs.PrintFileName = "STAXREG"
                    RSTAXREG.R_VAT()
                Case plbs.PRN_MONTHLYBK
                    RdSpec.Checked = True
                    plbs.PrintFileName = "MONTHBK"
                    FrmMon.Mnth_BRep()
                Case plbs.PRN_MONTHLYPS
                    plbs.PrintFileName = "MONTHPS"
                    RPSREG.Mnth_P_SRep()
                ' The three summary cases call the same routine and differ here only in file name.
                ' Each forces HTML output.
                Case plbs.PRN_STAXSUMMARY
                    plbs.PrintFileName = "STAXSUMMARY"
                    RdSpec.Checked = True
                    RPSREG.Mnth_P_SRep()
                Case plbs.PRN_VATSUMMARY
                    plbs.PrintFileName = "VATSUMMARY"
                    RdSpec.Checked = True
                    RPSREG.Mnth_P_SRep()
                Case plbs.PRN_STAXVATSUMMARY
                    plbs.PrintFileName = "STAXVATSUMMARY"
                    RdSpec.Checked = True
                    RPSREG.Mnth_P_SRep()
                Case plbs.PRN_GDANALYSIS
                    RdSpec.Checked = True : plbs.PrintFileName = "GDANALYSIS"
                    GGdReport.R_GdAnalysis()
                Case plbs.PRN_RATECMPR
                    RdSpec.Checked = True : plbs.PrintFileName = "RATECMPR"
                    FrmRateCmpr.R_RateCmpr()
                Case plbs.PRN_PARTYGOODS
                    RdSpec.Checked = True : plbs.PrintFileName = "PARTYGOODS"
                    GPartyGoods.R_PartyGoods()
                Case plbs.PRN_CHKLEDGER
                    RdSpec.Checked = True : plbs.PrintFileName = "CHKLEDGER"
                    ' OptFlag picks the check: CHKBANKLEDGER runs the bank ledger check, and any
                    ' other value runs the balance ledger check.
                    If ChkLedger.OptFlag = ChkLedger.CHKBANKLEDGER Then ChkLedger.CheckBankLedger() Else ChkLedger.CheckBalLedger()
            End Select

        Catch
            ' After showing the message, the handler goes on to the naming, writing and cleanup
            ' steps below instead of returning.
            MsgBox(Err.Description, MsgBoxStyle.Critical, "ERR#" + plbs.PrintFileName)
        End Try
        ' An extension is added only when the name has no dot. The order of choice is RdSpec
        ' ".html", then Word ".doc", then PDF ".pdf", then ".rep". For example, "TRIALBAL" with
        ' none of these checked becomes "TRIALBAL.rep".
        plbs.PrintFileName = plbs.PrintFileName & IIf(plbs.PrintFileName.IndexOf(".") = -1, IIf(RdSpec.Checked, ".html", IIf(rdWord.Checked, ".doc", (IIf(rdPDF.Checked, ".pdf", ".rep")))), "")

        ' An empty report path falls back to DATAPATH, so the write and preview below still have a
        ' folder.
        If REPORTPATH.Trim = "" Then
            REPORTPATH = DATAPATH
        End If

        ' Word and PDF choices skip this write step.
        If Not (rdWord.Checked Or rdPDF.Checked) Then

            Try
                ' With WriteFile set, an existing file is left untouched; otherwise FileFrmt
                ' always runs. If FileFrmt returns False, "1" is inserted before ".html" and the
                ' write is retried once, so "GTAXREG.html" becomes "GTAXREG1.html". A name without
                ' ".html" is unchanged by the Replace, so its retry uses the same name.
                If WriteFile Then
                    If Not My.Computer.FileSystem.FileExists(REPORTPATH + "\" + plbs.PrintFileName) Then
                        If Not FileFrmt(REPORTPATH, plbs.PrintFileName, "") Then
                            plbs.PrintFileName = plbs.PrintFileName.Replace(".html", "1.html")
                            FileFrmt(REPORTPATH, plbs.PrintFileName, "")
                        End If
                    End If
                Else
                    If Not FileFrmt(REPORTPATH, plbs.PrintFileName, "") Then
                        plbs.PrintFileName = plbs.PrintFileName.Replace(".html", "1.html")
                        FileFrmt(REPORTPATH, plbs.PrintFileName, "")
                    End If
                End If
            Catch
            End Try
        End If


        If RdSpec.Checked Then
            ' Uppercasing lets the extension test match whatever case the name had. For example,
            ' "gstmsumm.html" becomes "GSTMSUMM.HTML". The preview opens only if the file exists.
            plbs.PrintFileName = UCase(plbs.PrintFileName)
            If plbs.PrintFileName.IndexOf(".HTML") <> -1 Or plbs.PrintFileName.IndexOf(".HTM") <> -1 Then
                If My.Computer.FileSystem.FileExists(REPORTPATH + "\" + plbs.PrintFileName) Then
                    WebBrowser1.Navigate(REPORTPATH + "\" + plbs.PrintFileName)
                End If
            Else
                ' If HTML mode is checked but the name lacks an HTML extension, because it already
                ' had a dot, the printer panel is hidden and Windows output is selected.
                PnlPrnSel.Visible = False
                DosFlg = False
                RdWin.Checked = True
            End If
        End If

        PgBar1.Visible = False
        ' Moving the bar to Maximum and then to 0 leaves it empty for the next run.
        PgBar1.Value = PgBar1.Maximum
        PgBar1.Value = 0
        PgBar1.SendToBack()
        LblWait.Visible = False
        PnlGBill.Visible = False
        PnlPrnSel.Visible = False
        PnlSel.Visible = True
        PnlSel.BringToFront()

        ' For Word or PDF output, no text file was written here, so the export and viewing
        ' controls are hidden.
        If rdWord.Checked Or rdPDF.Checked Then
            OptExport.Visible = False
            WordView.Visible = False
            CmbFlTy.Visible = False
        End If
        ' The file type list is refilled after the panels change, and focus moves to the view
        ' option.
        FillFlTyCombo()
        OptView.Focus()
    End Sub


End Class
End Namespace
