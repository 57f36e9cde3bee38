Imports ValriLio

''' <summary>
''' The report forms of PrintOpt's dispatch, as MDISAcc opens them behind the licence check: each
''' report is run as the dispatch runs it, on entries the test makes through the program's forms,
''' and its figures are checked in plbs.filestr.
''' </summary>
Public Class ReportFormsTests
    Implements IDisposable

    Private ReadOnly Saved() As Object = {Tool.EXEPATH, Tool.LanFilePath, Tool.eSUPPORTPATH, Tool.DATAPATH, Tool.COMPPATH, Tool.YEARPATH, Tool.CurrYear, Tool.CompanyID, Tool.structM, Tool.structC, Tool.structY, Tool.CurrUserType, Tool.SetupArr, Tool.REPORTPATH}
    Private Shared ReadOnly Support As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ASUPPORT")
    Private ReadOnly Schedules As New Dictionary(Of String, Integer)

    ''' <summary>
    ''' Company 1 of Maharashtra, year 2024, its databases open as the program's structM / structC /
    ''' structY, and the root schedules of the statements in ACCOUNT.
    ''' </summary>
    Public Sub New()
        Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "sShortDate", "dd/MM/yyyy")
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
        Dim Root As String = Path.Combine(Path.GetTempPath(), "ValriLioRep" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(Root)
        Tool.EXEPATH = Root : Tool.LanFilePath = Root : Tool.eSUPPORTPATH = Support
        Tool.DATAPATH = Root & "\ADATA" : Tool.COMPPATH = Tool.DATAPATH & "\1" : Tool.YEARPATH = Tool.COMPPATH & "\2024"
        Tool.CurrYear = 2024 : Tool.CompanyID = 1 : Tool.CurrUserType = "1" : Tool.REPORTPATH = ""
        CreateDB.CheckDatabase(2) : CreateDB.CheckDatabase(3) : CreateDB.CheckDatabase(4)
        Dim Pswd As String = ";Jet OLEDB:Database Password=" & RegTool.MstrPswd
        Tool.structM.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Tool.DATAPATH & "\MASTERS.MDB" & Pswd)
        Tool.structC.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Tool.COMPPATH & "\ACCDATA.MDB" & Pswd)
        Tool.structY.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Tool.YEARPATH & "\ACCYEAR.MDB" & Pswd)
        DateModule.SetSystemDateSeting()
        Tool.DBQuery(Tool.structM.Con, "INSERT INTO COMPANY (SRNO,NAME,STATE) VALUES (1,'REPORT TRADERS','MAHARASHTRA')", False)
        Tool.SetCompArr(1)
        Tool.SetParaSetup()
        GstTool.SetGSetup()
        Dialogs.Watch()
        Dialogs.Shown.Clear()
        Global.My.MyProject.Forms.MDISAcc = Nothing
        For Each Nm As String In {"Asset", "Liabilities", "Trading-Debit", "Trading-Credit", "Expense", "Income"}
            Schedules(Nm) = Schedules.Count + 1
            Tool.DBQuery(Tool.structC.Con, "INSERT INTO ACCOUNT (SRNO,NAME,HEAD) VALUES (" & Schedules(Nm) & ",'" & Nm & "',0)", False)
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Tool.structM.Con.Close() : Tool.structC.Con.Close() : Tool.structY.Con.Close()
        Tool.EXEPATH = Saved(0) : Tool.LanFilePath = Saved(1) : Tool.eSUPPORTPATH = Saved(2)
        Tool.DATAPATH = Saved(3) : Tool.COMPPATH = Saved(4) : Tool.YEARPATH = Saved(5)
        Tool.CurrYear = Saved(6) : Tool.CompanyID = Saved(7)
        Tool.structM = Saved(8) : Tool.structC = Saved(9) : Tool.structY = Saved(10) : Tool.CurrUserType = Saved(11) : Tool.SetupArr = Saved(12) : Tool.REPORTPATH = Saved(13)
    End Sub

    ''' <summary>An account as the program keeps it: its PARTY row and its BALANCE row of the year.</summary>
    Private Function Account(ByVal Name As String, ByVal Type As Integer, ByVal DbSch As String, ByVal CrSch As String) As Integer
        Dim Id As Integer = Tool.GetNextId(Tool.structC.Con, "PARTY", -1)
        Tool.DBQuery(Tool.structC.Con, "INSERT INTO PARTY (SRNO,NAME,TYPE,DBSIDE,CRSIDE,STATE) VALUES (" & Id & ",'" & Name & "'," & Type & "," & Schedules(DbSch) & "," & Schedules(CrSch) & ",'MAHARASHTRA')", False)
        Tool.DBQuery(Tool.structY.Con, "INSERT INTO BALANCE (SRNO,PARTYNM,TYPE,DBID,CRID) VALUES (" & Id & ",'" & Name & "'," & Type & "," & Schedules(DbSch) & "," & Schedules(CrSch) & ")", True, True, " SRNO=" & Id)
        Return Id
    End Function

    Private Shared Sub Run(ByVal Frm As Object, ByVal Method As String, ParamArray Args() As Object)
        Frm.GetType.GetMethod(Method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).Invoke(Frm, Args)
    End Sub

    ''' <summary>
    ''' Pre-GST bills saved through PurcSale: {date, bill, amount, bill type, taxes, LST %, service tax %}.
    ''' </summary>
    Private Function Bills(ByVal Flag As Integer, ByVal ParamArray Rows()() As Object) As PurcSale
        Dim Trade As Integer = Account(IIf(Flag = Transactions.T_SALES, "SALES", "PURCHASE"), Flag, "Trading-Debit", "Trading-Credit")
        Dim Party As Integer = Account("RAM TRADERS", Transactions.T_CUSTOMER, "Asset", "Liabilities")
        Dim Frm As New PurcSale With {.OptionFlag = Flag}
        Frm.Show()
        For Each Bill In Rows
            Frm.BtnNew.PerformClick()
            Frm.DtDATE.Text = Bill(0) : Frm.TxtBILL.Text = Bill(1)
            Frm.TxtTradAcNm.SetHelpValue(Trade) : Frm.TxtPartyNm.SetHelpValue(Party)
            Frm.CboBTYPE.SelectedIndex = Bill(3) : Frm.CboTAXES.SelectedIndex = Bill(4)
            Frm.TxtDISCV.Text = Bill(2) : Frm.TxtLSTP.Text = Bill(5) : Frm.txtSTP.Text = Bill(6)
            Frm.CalcTotBillAmt()
            Frm.Btnsave.PerformClick()
        Next
        Return Frm
    End Function

    <Fact>
    Public Sub RDUEREG_OutstandingSalesListsWhatIsStillDueOnEachBill()
        Dim Frm As PurcSale = Bills(Transactions.T_SALES, {"20/06/2024", "15", "1000", 0, 1, "", ""}, {"25/06/2024", "16", "250", 0, 1, "", ""}, {"28/06/2024", "17", "400", 0, 1, "", ""})
        ' Bill 15 is cleared in part (300), bill 17 in full, through the bills' clearance panel.
        For Each Clr In {New Object() {"15", "300", False}, New Object() {"17", "400", True}}
            Frm.DGrdLst.CurrentCell = Frm.DGrdLst.Rows.Cast(Of DataGridViewRow).First(Function(R) R.Cells(Frm.DgBILL.Name).Value & "" = Clr(0)).Cells(Frm.DgBILL.Name)
            Frm.BtnPayment.PerformClick()
            Frm.TxtCLRAMT.Text = Clr(1)
            If Clr(2) Then Frm.RdFully.Checked = True Else Frm.RdPartly.Checked = True
            Frm.BtnClrSave.PerformClick()
        Next
        Frm.Hide()
        Dim Rep As New RDUEREG With {.Flag = Transactions.T_SALES}
        Rep.LblTitle.Text = "OUTSTANDING SALES REGISTER"
        Rep.Show()
        plbs.filestr = ""
        Rep.R_DuePS()
        Rep.Close()
        Assert.Contains("OUTSTANDING SALES REGISTER", plbs.filestr)
        Assert.Matches("20/06/2024 15\s+RAM TRADERS\s+\S*\s+1000\.00\s+300\.00\s+700\.00", plbs.filestr)
        Assert.Matches("25/06/2024 16\s+RAM TRADERS\s+\S*\s+250\.00\s+0\.00\s+250\.00", plbs.filestr)
        Assert.DoesNotContain("28/06/2024", plbs.filestr)
        Assert.Matches("TOTAL\s+1250\.00\s+300\.00\s+950\.00", plbs.filestr)
    End Sub

    <Fact>
    Public Sub RVATREG_VatSalesRegisterTotalsTheBillsVat()
        Bills(Transactions.T_SALES, {"20/06/2024", "21", "1000", 0, 1, "5", ""}, {"22/06/2024", "22", "400", 0, 1, "12.5", ""}).Hide()
        ' As MDISAcc opens it; its Proceed opens the print options, whose Generate and View (a timer
        ' of this thread answers the modal dialog) show the register.
        Dim Rep As RVATREG = Global.My.MyProject.Forms.RVATREG
        Rep.Flag = Transactions.T_SALES
        Rep.Show()
        Dim Viewed As String = "", Failure As Exception = Nothing
        Dim T As New Timer With {.Interval = 200}
        AddHandler T.Tick, Sub()
                               Dim Opt As PrintOpt = Application.OpenForms("PrintOpt")
                               If Opt Is Nothing OrElse Not Opt.Visible Then Return
                               T.Stop()
                               Try
                                   Opt.RdDos.Checked = True
                                   Opt.BtnGnrt.PerformClick()
                                   Opt.OptView.Checked = True : Opt.doClick()
                                   Viewed = Opt.RtbDosView.Text
                               Catch ex As Exception
                                   Failure = ex
                               Finally
                                   Opt.OptBack.Checked = True : Opt.doClick()
                               End Try
                           End Sub
        T.Start()
        Rep.BtnProceed.PerformClick()
        Rep.Close()
        Assert.Null(Failure)
        Assert.Contains("VAT SALES REGISTER", Viewed)
        Assert.Matches("20/06/2024 21\s+RAM TRADERS\s+1000\.00\s+5\.00\s+50\.00\s+1050\.00", Viewed)
        Assert.Matches("22/06/2024 22\s+RAM TRADERS\s+400\.00\s+12\.50\s+50\.00\s+450\.00", Viewed)
        Assert.Matches("TOTAL\s+1400\.00\s+100\.00\s+1500\.00", Viewed)
        Assert.True(File.Exists(Path.Combine(Tool.DATAPATH, "SALEVATREG.rep")))
    End Sub

    <Fact>
    Public Sub RSTAXREG_ServiceTaxRegisterListsOnlyTheBillsWithServiceTax()
        ' A service bill at 14% service tax (with the setup's 2% and 1% cesses on it), and a goods bill without it.
        Bills(Transactions.T_SALES, {"20/06/2024", "31", "1000", 4, 1, "", "14"}, {"21/06/2024", "32", "500", 0, 1, "", ""}).Hide()
        Dim Rep As New RSTAXREG With {.Flag = Transactions.T_SALES}
        Rep.Show()
        plbs.filestr = ""
        Rep.R_VAT()
        Rep.Close()
        Assert.Contains("SERVICE TAX REGISTER : SALES", plbs.filestr)
        Assert.Matches("20/06/2024 31\s+RAM TRADERS\s+1000\.00\s+140\.00\s+2\.80\s+1\.40(\s+0\.00){2}\s+1144\.00", plbs.filestr)
        Assert.DoesNotContain("21/06/2024", plbs.filestr)
        Assert.Matches("TOTAL\s+1000\.00\s+140\.00\s+2\.80\s+1\.40", plbs.filestr)
    End Sub

    <Fact>
    Public Sub FrmMon_MonthlyCashStatementCarriesEachMonthsClosingForward()
        Dim Cash As Integer = Account("CASH", Transactions.T_CASH, "Asset", "Liabilities")
        Dim Rent As Integer = Account("RENT", Transactions.T_EXPENSE, "Expense", "Income")
        ' A payment of 500 in May and a receipt of 800 in June, through the cash book.
        For Each Ent In {New Object() {Transactions.BCHEQUE_CPAID, "10/05/2024", "500"}, New Object() {Transactions.BPAYSLIP_CRECEIVED, "12/06/2024", "800"}}
            Dim Book As New CBook With {.OptionFlag = Ent(0)}
            Book.Show()
            Book.BtnNew.PerformClick()
            Book.TxtCash.SetHelpValue(Cash)
            Book.DtDate.Text = Ent(1)
            Book.DgParty.CurrentCell = Book.DgParty.Rows.Cast(Of DataGridViewRow).First(Function(R) Val(R.Cells(Book.DgPSrNo.Name).Value & "") = Rent).Cells(Book.DgPName.Name)
            Run(Book, "DgParty_CellDoubleClick", Book.DgParty, Nothing)
            Book.TxtAMOUNT.Text = Ent(2)
            Book.Btnsave.PerformClick()
            Book.Hide()
        Next
        Dim Rep As New FrmMon With {.Flag = FrmMon.RCASH}
        Rep.Show()
        Rep.TxtAcc.SetHelpValue(Cash)
        plbs.filestr = ""
        Rep.Mnth_BRep()
        Rep.Close()
        Assert.Contains("MONTHLY CASH STATEMENT", plbs.filestr)
        Assert.Matches("CASH\s+April 2024\s+0\.00\s+0\.00\s+0\.00\s+0\.00", plbs.filestr)
        Assert.Matches("May 2024\s+0\.00\s+0\.00\s+500\.00\s+500\.00 Cr", plbs.filestr)
        Assert.Matches("June 2024\s+500\.00 Cr\s+800\.00\s+0\.00\s+300\.00 Dr", plbs.filestr)
        Assert.Matches("March 2025\s+300\.00 Dr", plbs.filestr)
        Assert.Matches("TOTAL\s+0\.00\s+800\.00\s+500\.00\s+300\.00 Dr", plbs.filestr)
        ' Opened from PrintOpt, which writes this report as HTML (RdSpec), it is an HTML table.
        plbs.SourceReport = plbs.PRN_MONTHLYBK
        Dim Opt As New PrintOpt
        Opt.Show()
        Opt.RdSpec.Checked = True
        Rep = New FrmMon With {.Flag = FrmMon.RCASH}
        Rep.Show()
        Rep.TxtAcc.SetHelpValue(Cash)
        Rep.Mnth_BRep()
        Rep.Close() : Opt.Close()
        Assert.StartsWith("<html>", plbs.filestr)
        Assert.Contains("<td>June 2024</td><td align=""right"">500.00 Cr</td><td align=""right"">800.00</td><td align=""right"">0.00</td><td align=""right"">300.00 Dr</td>", plbs.filestr)
    End Sub

    <Fact>
    Public Sub GJobCard_JobsEnteredAreAnalysedByStatus()
        Dim Party As Integer = Account("RAM TRADERS", Transactions.T_CUSTOMER, "Asset", "Liabilities")
        Dim Frm As New GJobCard With {.DetGridFlag = False}
        Frm.Show()
        For Each Job In {New Object() {"05/06/2024", "REPAIR PUMP", "1500", 0}, New Object() {"08/06/2024", "SERVICE MOTOR", "700", 2}, New Object() {"09/06/2024", "FIT VALVE", "300", 1}}
            Frm.BtnNew.PerformClick()
            Frm.DtDate.Text = Job(0) : Frm.TxtParty.SetHelpValue(Party)
            Frm.TxtJob.Text = Job(1) : Frm.TxtAmount.Text = Job(2) : Frm.CboStatus.SelectedIndex = Job(3)
            Frm.Btnsave.PerformClick()
        Next
        Assert.Equal(3, Frm.DgJobs.RowCount)
        Frm.Close()
        ' The analysis of the pending jobs, as the dispatch prints it.
        Dim Rep As New GJobCard With {.DetGridFlag = True}
        Rep.Show()
        Rep.CboShow.SelectedIndex = 1
        plbs.filestr = ""
        Rep.PrintJobCard()
        Rep.Close()
        Assert.Contains("JOB CARD : PENDING", plbs.filestr)
        Assert.Matches("05/06/2024 RAM TRADERS\s+REPAIR PUMP\s+1500\.00 PENDING", plbs.filestr)
        Assert.DoesNotContain("SERVICE MOTOR", plbs.filestr)
        Assert.DoesNotContain("FIT VALVE", plbs.filestr)
        Assert.Matches("TOTAL : 1 JOBS\s+1500\.00", plbs.filestr)
    End Sub

    ''' <summary>
    ''' A goods item saved through the goods master, bought (25 at 40 on 10/06/2024) and sold (10 at
    ''' 60 on 15/06/2024) through the GST invoices.
    ''' </summary>
    Private Function GoodsBoughtAndSold() As Integer
        Dim Goods As New GGoods
        Goods.Show()
        Goods.TxtName.Text = "STEEL ROD" : Goods.TxtHSN.Text = "7214" : Goods.txtRate1.Text = "18" : Goods.txtRate.Text = "60"
        Goods.BtnSave.PerformClick()
        Dim Id As Integer = Goods.GoodsId
        Dim Sales As Integer = Account("SALES", Transactions.T_SALES, "Trading-Debit", "Trading-Credit")
        Dim Purc As Integer = Account("PURCHASE", Transactions.T_PURCHASE, "Trading-Debit", "Trading-Credit")
        Dim Party As Integer = Account("LOCAL PARTY", Transactions.T_CUSTOMER, "Asset", "Liabilities")
        For Each Inv In {New Object() {False, "10/06/2024", "P-1", 25, 40}, New Object() {True, "15/06/2024", "S-1", 10, 60}}
            Dim Frm As New GPurcSale
            Frm.OptionFlag = IIf(Inv(0), Frm.OPTSALES, Frm.OPTPURCHASE)
            Frm.Show()
            Frm.BtnNew.PerformClick()
            Frm.DtDATE.Text = Inv(1) : Frm.TxtBILL.Text = Inv(2)
            Frm.TxtTradAcNm.SetHelpValue(IIf(Inv(0), Sales, Purc))
            Frm.PartyID = Party
            Run(Frm, "ViewPartyDetail")
            Frm.BtnGNew.PerformClick()
            Frm.DgGoods.CurrentCell = Frm.DgGoods.Rows.Cast(Of DataGridViewRow).First(Function(R) Val(R.Cells(Frm.DgHGSrNo.Name).Value & "") = Id).Cells(Frm.DgHGName.Name)
            Run(Frm, "GoodsSelection", Frm.DgGoods, EventArgs.Empty)
            Frm.TxtQTY.Text = Inv(3).ToString : Frm.TxtRATE.Text = Inv(4).ToString
            Frm.BtnGSave.PerformClick()
            Frm.btnGoodsBack.PerformClick()
            Frm.BtnGBack.PerformClick()
            Frm.Btnsave.PerformClick()
            Application.DoEvents()
            Frm.Hide()
        Next
        Return Id
    End Function

    <Fact>
    Public Sub GGOODSREP_GoodsDetailShowsTheItemAndItsStock()
        GoodsBoughtAndSold()
        Dim Rep As New GGOODSREP
        Rep.Show()
        plbs.filestr = ""
        Rep.Rep_GoodsDetail()
        Rep.Close()
        Assert.Contains("GOODS DETAIL", plbs.filestr)
        Assert.Matches("7214\s+STEEL ROD\s+18\.00\s+0\.00\s+60\.00\s+0\.000\s+25\.000\s+10\.000\s+15\.000", plbs.filestr)
    End Sub

    <Fact>
    Public Sub GSTGDLEDG_GoodsLedgerRunsTheBalanceThroughThePeriod()
        Dim Id As Integer = GoodsBoughtAndSold()
        Dim Rep As New GSTGDLEDG
        Rep.Show()
        Rep.CboGoods.SelectedIndex = Rep.GoodsIds.IndexOf(Id)
        plbs.filestr = ""
        Rep.Rep_GLedger()
        Rep.Close()
        Assert.Matches("STEEL ROD\s+OPENING\s+0\.000", plbs.filestr)
        Assert.Matches("10/06/2024 PURCHASE\s+P-1\s+LOCAL PARTY\s+25\.000\s+25\.000", plbs.filestr)
        Assert.Matches("15/06/2024 SALE\s+S-1\s+LOCAL PARTY\s+10\.000\s+15\.000", plbs.filestr)
        Assert.Matches("CLOSING\s+25\.000\s+10\.000\s+15\.000", plbs.filestr)
        ' From July the two entries are the opening quantity.
        Rep = New GSTGDLEDG
        Rep.Show()
        Rep.CboGoods.SelectedIndex = Rep.GoodsIds.IndexOf(Id)
        Rep.DtFrom.Text = "01/07/2024"
        Rep.Rep_GLedger()
        Rep.Close()
        Assert.Matches("STEEL ROD\s+OPENING\s+15\.000", plbs.filestr)
        Assert.DoesNotContain("P-1", plbs.filestr)
    End Sub

    <Fact>
    Public Sub GPrintParty_PartyListOfTheTypeChosen()
        ' An account saved through the ledger account master, and a customer.
        Dim Frm As New Party
        Frm.OptionFlag = Frm.TRANSACTION
        Frm.Show()
        Frm.BtnNew.PerformClick()
        Frm.TxtAccNAME.Text = "RENT PAID"
        Frm.CboPType.SelectedIndex = Transactions.T_EXPENSE - 1
        Frm.TxtDbSch.SetHelpValue(Schedules("Expense"))
        Frm.TxtCrSch.SetHelpValue(Schedules("Income"))
        Frm.cbocity.Text = "PUNE"
        Dim ExpType As String = Frm.CboPType.Text
        Frm.Btnsave.PerformClick()
        Frm.Hide()
        Dim Cust As Integer = Account("RAM TRADERS", Transactions.T_CUSTOMER, "Asset", "Liabilities")
        Tool.DBQuery(Tool.structC.Con, "UPDATE PARTY SET PTYPE = 'CUSTOMER', CITY = 'MUMBAI', GSTNO = '27ABCDE1234F1Z5' WHERE SRNO = " & Cust, False)
        Dim Rep As New GPrintParty
        Rep.Show()
        Rep.CboType.SelectedItem = ExpType
        plbs.filestr = ""
        Assert.True(Rep.PrintPartyList())
        Assert.Equal("PARTYLIST", plbs.PrintFileName)
        Assert.Matches("RENT PAID\s+" & ExpType & "\s+PUNE", plbs.filestr)
        Assert.DoesNotContain("RAM TRADERS", plbs.filestr)
        ' All types, city wise: Mumbai before Pune.
        Rep.CboType.SelectedIndex = 0 : Rep.RdSortCity.Checked = True
        Assert.True(Rep.PrintPartyList())
        Assert.Matches("(?s)RAM TRADERS\s+CUSTOMER\s+MUMBAI\s+MAHARASHTRA\s+27ABCDE1234F1Z5.*RENT PAID", plbs.filestr)
        Rep.Close()
    End Sub

End Class
