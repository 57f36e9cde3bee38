' Handlers for the MDISAcc main window's menu items and toolbar buttons, plus a dashboard routine
' that fills totals labels from the company database. Most handlers hide ToolStrip2, set one or
' more mode fields on a shared form instance, and only then call Show, so the mode is in place
' when the form is displayed. ShButton is set False by the menu entries that touch it and True by
' every toolbar button. ViewDetail runs summary SQL queries and calls GetRcvPayValue twice for
' receivables and twice for payables. GetRcvPayValue reads through the shared Structy.Cmd and
' Structy.Dr fields and disposes them when it finishes.
Imports System.Data.OleDb
Imports MyGTOOL.Tool
Imports myGMOD.GModule
Imports myGTOOL
Imports myGMOD.Transactions
Imports myGMOD.plbs
Imports System.Runtime.InteropServices

Namespace ValriLio
Partial Public Class MDISAcc
    Inherits System.Windows.Forms.Form


#Region "OUTSTANDING REGISTERS"

#Region "PURCHASE OUTSTANDING REGISTER"
#End Region

#Region "SALES OUTSTANDING REGISTER"
#End Region

#End Region

#Region "MENU ACCOUNTS"

#Region "ACCOUNT BOOKS"
    ''' <summary>
    ''' Sets ClFlag to True on the shared OpBalance instance before showing it. Nothing in this file
    ''' sets it back to False, so the flag stays True on that instance afterwards.
    ''' </summary>
    Private Sub CLOSINGBALANCEToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CLOSINGBALANCEToolStripMenuItem.Click
        ShButton = False
        ToolStrip2.Visible = False
        OpBalance.ClFlag = True
        OpBalance.Show()
    End Sub

    ''' <summary>
    ''' The four PurcSale handlers pair AnalysisFlag (A_INVOICEANGLE or A_OUTSTANDING) with
    ''' OptionFlag (T_SALES or T_PURCHASE). Each handler assigns both fields, so values left by an
    ''' earlier click on the shared instance never carry over.
    ''' </summary>
    Private Sub SALESINVOICEDATAToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SALESINVOICEDATAToolStripMenuItem.Click
        ToolStrip2.Visible = False
        PurcSale.AnalysisFlag = PurcSale.A_INVOICEANGLE
        PurcSale.OptionFlag = T_SALES
        PurcSale.Show()
    End Sub

    Private Sub PURCHASEINVOICEDATAToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PURCHASEINVOICEDATAToolStripMenuItem.Click
        ToolStrip2.Visible = False
        PurcSale.AnalysisFlag = PurcSale.A_INVOICEANGLE
        PurcSale.OptionFlag = T_PURCHASE
        PurcSale.Show()
    End Sub

    Private Sub OUTSTANDINGSALESToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OUTSTANDINGSALESToolStripMenuItem.Click
        ToolStrip2.Visible = False
        PurcSale.AnalysisFlag = PurcSale.A_OUTSTANDING
        PurcSale.OptionFlag = T_SALES
        PurcSale.Show()
    End Sub

    Private Sub OUTSTANDINGPURCHASEToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OUTSTANDINGPURCHASEToolStripMenuItem.Click
        ToolStrip2.Visible = False
        PurcSale.AnalysisFlag = PurcSale.A_OUTSTANDING
        PurcSale.OptionFlag = T_PURCHASE
        PurcSale.Show()
    End Sub
#End Region

#Region "IMPORT E-TAX DATA TO VALRILIO"
    ''' <summary>
    ''' Runs the rectify routine directly, without hiding ToolStrip2 or opening a form.
    ''' </summary>
    Private Sub MASTERDATARECTIFYToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MASTERDATARECTIFYToolStripMenuItem.Click
        DataRectify.CompDatabaseRectify()
    End Sub


#End Region

#End Region

#Region "MENU INVENTORY"

#Region "ITEM MASTERS"
    ''' <summary>
    ''' Only this goods entry clears ShButton and sets CloseMe. The opening-goods and goods-summary
    ''' entries below only hide ToolStrip2 and show their form.
    ''' </summary>
    Private Sub GOODSMASTERToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GOODSMASTERToolStripMenuItem.Click
        ToolStrip2.Visible = False
        ShButton = False
        GGoods.CloseMe = True
        GGoods.Show()
    End Sub

    Private Sub OPENINGGOODSENTRYToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OPENINGGOODSENTRYToolStripMenuItem1.Click
        ToolStrip2.Visible = False
        GOpGoods.Show()
    End Sub

    Private Sub GOODSSUMMARYToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GOODSSUMMARYToolStripMenuItem.Click
        ToolStrip2.Visible = False
        GSubGoods.Show()
    End Sub
#End Region

#Region "PURCHASE INVOICE"

    ''' <summary>
    ''' GPurcSale is shared by four menu entries and three toolbar buttons. OptionFlag picks the
    ''' purchase, sales, debit-note or credit-note mode, and CloseMe is set True every time.
    ''' </summary>
    Private Sub PURCHASEINVOICEToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PURCHASEINVOICEToolStripMenuItem1.Click
        ShButton = False
        ToolStrip2.Visible = False
        GPurcSale.CloseMe = True
        GPurcSale.OptionFlag = GPurcSale.OPTPURCHASE
        GPurcSale.Show()
    End Sub
#End Region

#Region "SALES INVOICE"
    Private Sub SALESINVOICEToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SALESINVOICEToolStripMenuItem1.Click
        ShButton = False
        ToolStrip2.Visible = False
        GPurcSale.CloseMe = True
        GPurcSale.OptionFlag = GPurcSale.OPTSALES
        GPurcSale.Show()
    End Sub
#End Region

#Region "NOTES"

    Private Sub DEBITNOTEToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DEBITNOTEToolStripMenuItem1.Click
        ShButton = False
        ToolStrip2.Visible = False
        GPurcSale.CloseMe = True
        GPurcSale.OptionFlag = GPurcSale.OPTDEBITNOTE
        GPurcSale.Show()
    End Sub

    Private Sub CREDITNOTEToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CREDITNOTEToolStripMenuItem1.Click
        ShButton = False
        ToolStrip2.Visible = False
        GPurcSale.CloseMe = True
        GPurcSale.OptionFlag = GPurcSale.OPTCREDITNOTE
        GPurcSale.Show()
    End Sub
#End Region

#End Region

#Region "MENU INCOME"

#Region "ADVANCE RECEVIED"
    ''' <summary>
    ''' EntFlag is the only setting made on GAdvance before it is shown.
    ''' </summary>
    Private Sub ADVANCERECEIVEDToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ADVANCERECEIVEDToolStripMenuItem.Click
        ToolStrip2.Visible = False
        GAdvance.EntFlag = GAdvance.ENTADVANCE_RECEIVED
        GAdvance.Show()
    End Sub
#End Region

#End Region

#Region "MENU EXPENSES"

#Region "EXPENDITURE DETAILS"
    ''' <summary>
    ''' Both expenditure entries reuse GExpenditure and differ only in the OptFlag constant.
    ''' </summary>
    Private Sub EXPENDITUREDETAILToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EXPENDITUREDETAILToolStripMenuItem.Click
        ToolStrip2.Visible = False
        GExpenditure.OptFlag = GExpenditure.OPTEXPENDITURE
        GExpenditure.Show()
    End Sub

    Private Sub CAPITALEXPENDITUREDETAILToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CAPITALEXPENDITUREDETAILToolStripMenuItem.Click
        ToolStrip2.Visible = False
        GExpenditure.OptFlag = GExpenditure.OPTCAPITALEXPENDITURE
        GExpenditure.Show()
    End Sub
#End Region

#End Region

#Region "MENU VAT"

#Region "VAT REPORTS"
    ''' <summary>
    ''' SourceReport is the value that selects the report for PrintOpt. The monthly purchase/sale
    ''' entry opens the same PrintOpt with PRN_GSTMONTHLYPS, so this assignment is what separates
    ''' the two reports.
    ''' </summary>
    Private Sub GSTSUMMARYToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GSTSUMMARYToolStripMenuItem.Click
        ToolStrip2.Visible = False
        SourceReport = PRN_GSTSUMMARY
        PrintOpt.Show()
    End Sub

    Private Sub GSTSTATEMENTToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GSTSTATEMENTToolStripMenuItem.Click
        ToolStrip2.Visible = False
        REPGST.Show()
    End Sub


    Private Sub GSTSETUPToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GSTSETUPToolStripMenuItem.Click
        ToolStrip2.Visible = False
        GSTSetup.Show()
    End Sub
#End Region

#End Region

#Region "MENU REGISTER"

#Region "PART MASTER"
    ''' <summary>
    ''' The seven party handlers differ only in PartyTypeID. Each one sets OptionFlag to
    ''' Party.TRANSACTION and CloseMe to True on the shared Party instance.
    ''' </summary>
    Private Sub CUSTOMERSToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CUSTOMERToolStripMenuItem.Click
        ToolStrip2.Visible = False
        Party.OptionFlag = Party.TRANSACTION
        Party.PartyTypeID = T_CUSTOMER
        Party.CloseMe = True
        Party.Show()
    End Sub

    Private Sub SUPPLIERSToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SUPPLIERToolStripMenuItem.Click
        ToolStrip2.Visible = False
        Party.OptionFlag = Party.TRANSACTION
        Party.PartyTypeID = T_SUPPLIER
        Party.CloseMe = True
        Party.Show()
    End Sub

    Private Sub EXPENSESToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EXPENSEToolStripMenuItem.Click
        ToolStrip2.Visible = False
        Party.OptionFlag = Party.TRANSACTION
        Party.PartyTypeID = T_EXPENSE
        Party.CloseMe = True
        Party.Show()
    End Sub

    Private Sub INCOMESToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles INCOMEToolStripMenuItem.Click
        ToolStrip2.Visible = False
        Party.OptionFlag = Party.TRANSACTION
        Party.PartyTypeID = T_INCOME
        Party.CloseMe = True
        Party.Show()
    End Sub

    Private Sub BANKToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BANKToolStripMenuItem.Click
        ToolStrip2.Visible = False
        Party.OptionFlag = Party.TRANSACTION
        Party.PartyTypeID = T_BANK
        Party.CloseMe = True
        Party.Show()
    End Sub

    Private Sub FIXEDASSETSToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FIXEDASSETToolStripMenuItem.Click
        ToolStrip2.Visible = False
        Party.OptionFlag = Party.TRANSACTION
        Party.PartyTypeID = T_FIXEDASSET
        Party.CloseMe = True
        Party.Show()
    End Sub

    Private Sub EMPLOYEEToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EMPLOYEEToolStripMenuItem.Click
        ToolStrip2.Visible = False
        Party.OptionFlag = Party.TRANSACTION
        Party.PartyTypeID = T_EMPLOYEE
        Party.CloseMe = True
        Party.Show()
    End Sub
#End Region

#Region "GST REGISTERS"
    ''' <summary>
    ''' The purchase and sales register entries share GPSREG and differ only in the Flag value.
    ''' </summary>
    Private Sub GSTPURCHASEREGISTERToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GSTPURCHASEREGISTERToolStripMenuItem.Click
        ToolStrip2.Visible = False
        GPSREG.Flag = T_PURCHASE
        GPSREG.Show()
    End Sub

    Private Sub GSTSALESREGISTERToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GSTSALESREGISTERToolStripMenuItem.Click
        ToolStrip2.Visible = False
        GPSREG.Flag = T_SALES
        GPSREG.Show()
    End Sub

#End Region

#Region "MONTHLY SALSE PURCHASE DATA"
    Private Sub PURCHASESALEMONTHLYToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PURCHASESALEMONTHLYToolStripMenuItem.Click
        ToolStrip2.Visible = False
        SourceReport = PRN_GSTMONTHLYPS
        PrintOpt.Show()
    End Sub
#End Region

#End Region

    ''' <summary>
    ''' Toggles the hot-key panel on each click.
    ''' </summary>
    Private Sub HotkeyTool_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HotkeyTool.Click
        If pnlHotKey.Visible = True Then
            pnlHotKey.Visible = False
        Else
            pnlHotKey.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Fills the dashboard labels. The first Try block stops silently at the first failing query or
    ''' conversion, and any label not yet reached keeps its previous text. The second Try block is
    ''' separate, so the GST tab visibility is still decided after such a failure.
    ''' </summary>
    Private Sub ViewDetail()
        Try
            ' Bal1 is the sum of closing balances for bank-type records and Bal2 the sum for
            ' cash-type records, both from the BALANCE table.
            Dim Bal1 As Double = CDbl(GetValue(Structy.Con, "SELECT SUM(CLBAL) FROM BALANCE WHERE TYPE = " & T_BANK, True))
            Dim Bal2 As Double = CDbl(GetValue(Structy.Con, "SELECT SUM(CLBAL) FROM BALANCE WHERE TYPE = " & T_CASH, True))

            ' Purchase-side total covers the purchase, expense and fixed-asset trade types. Only
            ' rows with ENTFLAG = 1 count, and any row whose CNCLFLG is 'Y' is left out.
            Dim ExpPur As Double = CDbl(GetValue(Structy.Con, "SELECT SUM(TAMTTDS) FROM GPURCH WHERE ENTFLAG = 1 AND " &
                                                 "(TRADETYPE = " & T_PURCHASE & " OR TRADETYPE = " & T_EXPENSE &
                                                 " OR TRADETYPE = " & T_FIXEDASSET & ") AND CNCLFLG <> 'Y'", True))
            Dim ExpSale As Double = CDbl(GetValue(Structy.Con, "SELECT SUM(TAMTTDS) FROM GSALE  WHERE ENTFLAG = 1 AND TRADETYPE = " & T_SALES & " AND CNCLFLG <> 'Y'", True))
            Dim ExpJob As Double = CDbl(GetValue(Structy.Con, "SELECT SUM(TAMTTDS) FROM GPURCH WHERE ENTFLAG = 1 AND TRADETYPE = " & T_JOBEXPENSE & " AND CNCLFLG <> 'Y'", True))

            ' When CurrYear is 2017 or earlier, totals from the PURCH and SALE tables are added on
            ' top of the GPURCH/GSALE totals. The empty Catch means a failure there leaves ExpPur
            ' and ExpSale at the GPURCH/GSALE sums already read.
            If Not CurrYear > 2017 Then
                Try
                    ExpPur = ExpPur + GetValue(Structy.Con, "SELECT SUM(AMOUNT) FROM PURCH", True)
                    ExpSale = ExpSale + GetValue(Structy.Con, "SELECT SUM(AMOUNT) FROM SALE", True)
                Catch
                End Try

            End If

            ' These queries repeat the three totals above, restricted to rows with CLINK > 0. The
            ' results become the cash figures.
            Dim CshExpPur As Double = CDbl(GetValue(Structy.Con, "SELECT SUM(TAMTTDS) FROM GPURCH WHERE CLINK > 0 AND ENTFLAG = 1 AND " &
                                                 "(TRADETYPE = " & T_PURCHASE & " OR TRADETYPE = " & T_EXPENSE &
                                                 " OR TRADETYPE = " & T_FIXEDASSET & ") AND CNCLFLG <> 'Y'", True))
            Dim CshExpSale As Double = CDbl(GetValue(Structy.Con, "SELECT SUM(TAMTTDS) FROM GSALE WHERE CLINK > 0 AND ENTFLAG = 1 AND TRADETYPE = " & T_SALES & " AND CNCLFLG <> 'Y'", True))
            Dim CshExpJob As Double = CDbl(GetValue(Structy.Con, "SELECT SUM(TAMTTDS) FROM GPURCH WHERE CLINK > 0 AND ENTFLAG = 1 AND TRADETYPE = " & T_JOBEXPENSE & " AND CNCLFLG <> 'Y'", True))

            ' The credit part is the magnitude of the total minus the cash part. For example,
            ' ExpPur 10000 and CshExpPur 4000 give chqPendAmt 6000.
            Dim chqPendAmt As Double = Math.Abs(ExpPur) - CshExpPur
            Dim chqPendAmtsale As Double = Math.Abs(ExpSale) - CshExpSale
            Dim chqPendAmtJob As Double = Math.Abs(ExpJob) - CshExpJob

            ' Bank and cash are shown as magnitudes, and the sign moves to the DB/CR labels below.
            ' A positive balance shows DB, while zero or a negative balance shows CR. For example,
            ' Bal1 = -2500 shows 2500 with CR.
            LblTBank.Text = Transform(Math.Abs(Bal1), "9999999999.99").Trim
            LblTCash.Text = Transform(Math.Abs(Bal2), "9999999999.99").Trim

            lblBankDb.Text = IIf(Bal1 > 0, "DB", "CR")
            lblCashDB.Text = IIf(Bal2 > 0, "DB", "CR")

            ' Purchase and job totals are shown with their sign, while the sales total is shown as
            ' a magnitude.
            LblTPurc.Text = Transform(ExpPur, "999999999999.99").Trim
            LblTSale.Text = Transform(Math.Abs(ExpSale), "999999999999.99").Trim
            LblTJobExp.Text = Transform(ExpJob, "999999999999.99").Trim


            LblTotPCash.Text = Transform(CshExpPur, "99999999999.99")
            LblTotPCr.Text = Transform(chqPendAmt, "99999999999.99")
            LblTotSCash.Text = Transform(CshExpSale, "99999999999.99")
            LblTotSCr.Text = Transform(chqPendAmtsale, "99999999999.99")

            lblTotJCash.Text = Transform(CshExpJob, "99999999999.99")
            lblTotJCr.Text = Transform(chqPendAmtJob, "99999999999.99")

            ' Index 0 of each result is the outstanding amount and index 1 the overdue part. GSALE
            ' and SALE results are added together. This SALE query has no year check or Try of its
            ' own, so if it throws, the payable labels below are not updated.
            Dim ArOut() As Double = GetRcvPayValue("SELECT * FROM GSALE WHERE ENTFLAG = 1 AND CNCLFLG <> 'Y'")
            Dim DCOut() As Double = GetRcvPayValue("SELECT * FROM SALE")

            LblAmtRec.Text = Transform(ArOut(0) + DCOut(0), "99999999999.99")
            LblAmtRecDue.Text = Transform(ArOut(1) + DCOut(1), "99999999999.99")

            ' ArOut and DCOut are reused for the payable side, using GPURCH with the same entry
            ' and cancel filters, plus PURCH.
            ArOut = GetRcvPayValue("SELECT * FROM GPURCH WHERE ENTFLAG = 1 AND CNCLFLG <> 'Y'")
            DCOut = GetRcvPayValue("SELECT * FROM PURCH")

            LblAmtPay.Text = Transform(ArOut(0) + DCOut(0), "99999999999.99")
            LblAmtPayDue.Text = Transform(ArOut(1) + DCOut(1), "99999999999.99")
        Catch
        End Try

        Try


            ' The GST summary tab set is shown and filled only when setup entry SGSUMFLAG equals
            ' 1. Any other value hides it, and errors from either summary routine are swallowed.
            If SetupArr(SGSUMFLAG) = 1 Then
                TabControl1.Visible = True
                ViewGSTSummary()
                ViewBCSummary()
            Else
                TabControl1.Visible = False
            End If
        Catch ex As Exception
        End Try


    End Sub

    ''' <summary>
    ''' Returns a two-element array: the sum of the amount due over all rows the query returns, and
    ''' the part of that sum belonging to overdue rows. Each row's amount due is TAMTTDS minus
    ''' CLRAMT minus DISCOUNT minus ODISCAMT. For example, 1000 - 600 - 50 - 0 gives 350, added to
    ''' index 0, and also added to index 1 when the day difference for its Due date is positive.
    ''' With no rows, both values are 0.
    ''' </summary>
    Public Function GetRcvPayValue(ByVal xCmdStr As String, Optional xYrcon As OleDbConnection = Nothing) As Double()
        Dim AmtOut As Double = 0
        Dim OverdueAmt As Double = 0
        Dim DayDiff As Integer = 0
        Dim AmountDue As Double
        ' When no connection is passed, the default is the shared Structy.Con.
        If IsNothing(xYrcon) Then xYrcon = Structy.Con
        ' Overwrites the shared Structy.Cmd and Structy.Dr. A caller must not still be reading
        ' from Structy.Dr when it calls this function.
        Structy.Cmd = New OleDbCommand(xCmdStr, xYrcon)
        Structy.Dr = Structy.Cmd.ExecuteReader
        Try
        While Structy.Dr.Read
            ' TAMTTDS, CLRAMT and DISCOUNT must be present in each row. If reading them throws,
            ' the loop ends and the exception reaches the caller after the Finally block runs.
            AmountDue = CDbl(Structy.Dr("TAMTTDS") - Structy.Dr("CLRAMT") - Structy.Dr("DISCOUNT"))
            Try
                ' ODISCAMT is optional. If reading or subtracting it throws, AmountDue keeps the
                ' value computed above.
                AmountDue = AmountDue - Structy.Dr("ODISCAMT")
            Catch

            End Try
            AmtOut += AmountDue
            ' Rows with a blank Due value count toward the outstanding total only, never toward
            ' the overdue total.
            If Not Structy.Dr("Due").ToString.Trim = "" Then
                ' The reset means a failed day-difference call on this row cannot reuse the
                ' previous row's result.
                DayDiff = 0
                Try
                    ' If the call fails, the row is not counted as overdue.
                    DayDiff = MyGetDayDiff(Structy.Dr("Due"), DateTodayStr, True)
                Catch

                End Try
                ' Only a strictly positive difference counts as overdue, so a difference of zero
                ' does not.
                If DayDiff > 0 Then OverdueAmt += AmountDue
            End If

        End While
        Finally
        ' Command and reader are disposed whether the loop ends normally or throws.
        DisposeCmd(Structy.Cmd, Structy.Dr)
        End Try
        Return {AmtOut, OverdueAmt}
    End Function

#Region "BILL BOOKS MENU"
    ''' <summary>
    ''' Bill-book buttons set ShButton True. The same two option constants, BCHEQUE_CPAID and
    ''' BPAYSLIP_CRECEIVED, are used again for the cash book below.
    ''' </summary>
    Private Sub BtnChq_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnChq.Click
        ToolStrip2.Visible = False
        ShButton = True
        BBook.CloseMe = True
        BBook.OptionFlag = BCHEQUE_CPAID
        BBook.Show()
    End Sub

    Private Sub BtnPSlip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPSlip.Click
        ToolStrip2.Visible = False
        ShButton = True
        BBook.CloseMe = True
        BBook.OptionFlag = BPAYSLIP_CRECEIVED
        BBook.Show()
    End Sub
#End Region

#Region "CASH BOOKS MENU"
    ''' <summary>
    ''' Same two constants as the bill-book buttons, but applied to the CBook form.
    ''' </summary>
    Private Sub BtnCPaid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCPaid.Click
        ToolStrip2.Visible = False
        ShButton = True
        CBook.CloseMe = True
        CBook.OptionFlag = BCHEQUE_CPAID
        CBook.Show()
    End Sub

    Private Sub BtnCRec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCRec.Click
        ToolStrip2.Visible = False
        ShButton = True
        CBook.CloseMe = True
        CBook.OptionFlag = BPAYSLIP_CRECEIVED
        CBook.Show()
    End Sub
#End Region

    ''' <summary>
    ''' Toolbar counterpart of the purchase invoice menu entry. The only difference is that ShButton
    ''' is set True instead of False.
    ''' </summary>
    Private Sub BtnPurc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPurc.Click
        ToolStrip2.Visible = False
        ShButton = True
        GPurcSale.CloseMe = True
        GPurcSale.OptionFlag = GPurcSale.OPTPURCHASE
        GPurcSale.Show()
    End Sub

    ''' <summary>
    ''' Toolbar counterpart of the debit-note menu entry, setting ShButton True.
    ''' </summary>
    Private Sub BtnDNote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDNote.Click
        ToolStrip2.Visible = False
        ShButton = True
        GPurcSale.CloseMe = True
        GPurcSale.OptionFlag = GPurcSale.OPTDEBITNOTE
        GPurcSale.Show()
    End Sub

    ''' <summary>
    ''' Toolbar counterpart of the sales invoice menu entry, setting ShButton True.
    ''' </summary>
    Private Sub BtnSale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSale.Click
        ToolStrip2.Visible = False
        ShButton = True
        GPurcSale.CloseMe = True
        GPurcSale.OptionFlag = GPurcSale.OPTSALES
        GPurcSale.Show()
    End Sub


    ''' <summary>
    ''' The import and return forms are shown without any mode setting, only with ShButton cleared
    ''' and ToolStrip2 hidden.
    ''' </summary>
    Private Sub IMPORTMASTERFROMEASYOFFICEToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IMPORTMASTERFROMEASYOFFICEToolStripMenuItem.Click
        ShButton = False
        ToolStrip2.Visible = False
        ETAXParty.Show()
    End Sub

    Private Sub IMPORTMASTERFROMEASYVATToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IMPORTMASTERFROMEASYVATToolStripMenuItem.Click
        ShButton = False
        ToolStrip2.Visible = False
        EVATParty.Show()
    End Sub

    Private Sub VATCSVRETURNToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VATCSVRETURNToolStripMenuItem.Click
        ShButton = False
        ToolStrip2.Visible = False
        CSVFile.Show()
    End Sub

    ''' <summary>
    ''' The title is written straight onto RDUEREG's label before Show, together with Flag. The
    ''' sales handler below overwrites both on the same shared instance.
    ''' </summary>
    Private Sub PURCHASEToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PURCHASEToolStripMenuItem.Click
        ToolStrip2.Visible = False
        RDUEREG.Flag = T_PURCHASE
        RDUEREG.LblTitle.Text = "OUTSTANDING PURCHASE REGISTER"
        RDUEREG.Show()
    End Sub

    Private Sub SALESToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SALESToolStripMenuItem.Click
        ToolStrip2.Visible = False
        RDUEREG.Flag = T_SALES
        RDUEREG.LblTitle.Text = "OUTSTANDING SALES REGISTER"
        RDUEREG.Show()
    End Sub
End Class
End Namespace
