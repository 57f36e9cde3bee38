Imports ValriLio

''' <summary>
''' The goods analyses, the verifiers, the GST return status, the VAT CSV return and the account
''' master import, each opened by its MDISAcc menu item behind the licence check and run on
''' entries made through the program's forms.
''' </summary>
Public Class AnalysisImportTests
    Implements IDisposable

    Private ReadOnly Saved() As Object = {Tool.EXEPATH, Tool.LanFilePath, Tool.eSUPPORTPATH, Tool.DATAPATH, Tool.COMPPATH, Tool.YEARPATH, Tool.CurrYear, Tool.CompanyID, Tool.structM, Tool.structC, Tool.structY, Tool.CurrUserType, Tool.REPORTPATH, Tool.structCQ, Tool.BLANKREPORTPATH}
    Private Shared ReadOnly Support As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ASUPPORT")
    Private ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "ValriLioAnalysis" & Guid.NewGuid.ToString("N"))
    Private ReadOnly SalesAc, PurcAc, Local, Outside As Integer
    Private Const Goods As Integer = 1

    ''' <summary>
    ''' Company 1 of Maharashtra, year 2024, with sales and purchase accounts, a party in the
    ''' company's state and one outside it, and a goods item at 18% GST, as Company's Proceed
    ''' leaves the program for the administrator; the main window's menus open the forms.
    ''' </summary>
    Public Sub New()
        Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "sShortDate", "dd/MM/yyyy")
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
        Directory.CreateDirectory(Root)
        Tool.EXEPATH = Root : Tool.LanFilePath = Root : Tool.eSUPPORTPATH = Support : Tool.REPORTPATH = Root
        Tool.DATAPATH = Root & "\ADATA" : Tool.COMPPATH = Tool.DATAPATH & "\1" : Tool.YEARPATH = Tool.COMPPATH & "\2024"
        Tool.CurrYear = 2024 : Tool.CompanyID = 1 : Tool.CurrUserType = "1"
        Tool.BLANKREPORTPATH = Support & "\SACCREPORT"
        If Not File.Exists(Path.Combine(Support, "SACCREPORT", "GSTREPORT", "GINVOICE.HTML")) Then Tool.BLANKREPORTPATH = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "src", "ASUPPORT", "SACCREPORT"))
        CreateDB.CheckDatabase(2) : CreateDB.CheckDatabase(3) : CreateDB.CheckDatabase(4)
        Dim Pswd As String = ";Jet OLEDB:Database Password=" & RegTool.MstrPswd
        Tool.structM.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Tool.DATAPATH & "\MASTERS.MDB" & Pswd)
        LoginStart.StartSteps()
        Tool.structC.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Tool.COMPPATH & "\ACCDATA.MDB" & Pswd)
        Tool.structY.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Tool.YEARPATH & "\ACCYEAR.MDB" & Pswd)
        Tool.structCQ.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Tool.DATAPATH & "\GSMASTERS.mdb")
        DateModule.SetSystemDateSeting()
        Tool.DBQuery(Tool.structM.Con, "INSERT INTO COMPANY (SRNO,NAME,STATE) VALUES (1,'GST TRADERS','MAHARASHTRA')", False)
        Tool.SetCompArr(1)
        Tool.SetParaSetup()
        GstTool.SetGSetup()
        ATool.SetASetup()
        Dialogs.Watch()
        Dialogs.Shown.Clear()
        Global.My.MyProject.Forms.MDISAcc = Nothing
        SalesAc = Account("SALES", Transactions.T_SALES, "")
        PurcAc = Account("PURCHASE", Transactions.T_PURCHASE, "")
        Local = Account("LOCAL BUYER", Transactions.T_CUSTOMER, "MAHARASHTRA")
        Outside = Account("GUJARAT PARTY", Transactions.T_SUPPLIER, "GUJARAT")
        Tool.DBQuery(Tool.structC.Con, "INSERT INTO GGOODS (SRNO,NAME,GSTRT,GTYPE,GTYPESTR1) VALUES (" & Goods & ",'STEEL ROD',18,0,'G')", False)
        Tool.DBQuery(Tool.structY.Con, "INSERT INTO GSUBGOODS (SRNO) VALUES (" & Goods & ")", True, True, " SRNO=" & Goods)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        With Global.My.MyProject.Forms
            .GGdReport = Nothing : .FrmRateCmpr = Nothing : .GPartyGoods = Nothing : .ChkLedger = Nothing : .CSVFile = Nothing
            .EGSTParty = Nothing : .ETAXParty = Nothing : .GlobalSummary = Nothing : .MDISAcc = Nothing
        End With
        Tool.structM.Con.Close() : Tool.structC.Con.Close() : Tool.structY.Con.Close() : Tool.structCQ.Con.Close()
        Tool.EXEPATH = Saved(0) : Tool.LanFilePath = Saved(1) : Tool.eSUPPORTPATH = Saved(2)
        Tool.DATAPATH = Saved(3) : Tool.COMPPATH = Saved(4) : Tool.YEARPATH = Saved(5)
        Tool.CurrYear = Saved(6) : Tool.CompanyID = Saved(7)
        Tool.structM = Saved(8) : Tool.structC = Saved(9) : Tool.structY = Saved(10) : Tool.CurrUserType = Saved(11)
        Tool.REPORTPATH = Saved(12) : Tool.structCQ = Saved(13) : Tool.BLANKREPORTPATH = Saved(14)
    End Sub

    Private Shared ReadOnly Property Main As MDISAcc
        Get
            Return Global.My.MyProject.Forms.MDISAcc
        End Get
    End Property

    ''' <summary>An account as the program keeps it: its PARTY row (with its state) and its BALANCE row.</summary>
    Private Shared Function Account(ByVal Name As String, ByVal Type As Integer, ByVal State As String) As Integer
        Dim Id As Integer = Tool.GetNextId(Tool.structC.Con, "PARTY", -1)
        Tool.DBQuery(Tool.structC.Con, "INSERT INTO PARTY (SRNO,NAME,TYPE,STATE) VALUES (" & Id & ",'" & Name & "'," & Type & ",'" & State & "')", False)
        Tool.DBQuery(Tool.structY.Con, "INSERT INTO BALANCE (SRNO,PARTYNM,TYPE) VALUES (" & Id & ",'" & Name & "'," & Type & ")", True, True, " SRNO=" & Id)
        Return Id
    End Function

    Private Shared Sub Run(ByVal Frm As Object, ByVal Method As String, ParamArray Args() As Object)
        Frm.GetType.GetMethod(Method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).Invoke(Frm, Args)
    End Sub

    ''' <summary>
    ''' A GST bill saved through GPurcSale as a user enters it (InvoicingTests does the same): new,
    ''' date and number, the party, one goods line of quantity x rate, saved.
    ''' </summary>
    Private Sub Invoice(ByVal Sales As Boolean, ByVal Bill As String, ByVal Party As Integer, ByVal Qty As Double, ByVal Rate As Double)
        Dim Frm As New GPurcSale
        Frm.OptionFlag = IIf(Sales, Frm.OPTSALES, Frm.OPTPURCHASE)
        Frm.Show()
        Frm.BtnNew.PerformClick()
        Frm.DtDATE.Text = "15/06/2024"
        Frm.TxtBILL.Text = Bill
        Frm.TxtTradAcNm.SetHelpValue(IIf(Sales, SalesAc, PurcAc))
        Frm.PartyID = Party
        Run(Frm, "ViewPartyDetail")
        Frm.BtnGNew.PerformClick()
        Frm.DgGoods.CurrentCell = Frm.DgGoods.Rows.Cast(Of DataGridViewRow).First(Function(R) Val(R.Cells(Frm.DgHGSrNo.Name).Value & "") = Goods).Cells(Frm.DgHGName.Name)
        Run(Frm, "GoodsSelection", Frm.DgGoods, EventArgs.Empty)
        Frm.TxtQTY.Text = Qty.ToString
        Frm.TxtRATE.Text = Rate.ToString
        Frm.BtnGSave.PerformClick()
        Frm.btnGoodsBack.PerformClick()
        Frm.BtnGBack.PerformClick()
        Frm.Btnsave.PerformClick()
        Application.DoEvents()
        Assert.True(Val(Tool.GetValue(Tool.structY.Con, "SELECT COUNT(*) FROM " & IIf(Sales, "GSALE", "GPURCH") & " WHERE BILL = '" & Bill & "'")) > 0, String.Join(" | ", Dialogs.Shown))
        Frm.Close()
    End Sub

    Private Shared Function Cells(ByVal Row As DataGridViewRow) As String
        Return String.Join("|", Row.Cells.Cast(Of DataGridViewCell).Select(Function(C) C.Value & ""))
    End Function

    <Fact>
    Public Sub GGdReport_PurchaseAndSaleFiguresAndGSTPayablePerGoods()
        Invoice(False, "P-1", Outside, 25, 40)
        Invoice(True, "S-1", Local, 10, 150)
        Main.GSTGOODSANALYSISToolStripMenuItem.PerformClick()
        Dim Frm As GGdReport = Global.My.MyProject.Forms.GGdReport
        Assert.Equal(2, Frm.Dg.RowCount)
        ' Bought 25 x 40 with IGST 180, sold 10 x 150 with CGST + SGST 270: 90 left to pay.
        Assert.Equal("STEEL ROD|18|25.000|1000.00|180.00|10.000|1500.00|270.00|90.00", Cells(Frm.Dg.Rows(0)))
        Assert.StartsWith("TOTAL|", Cells(Frm.Dg.Rows(1)))
        Assert.Contains("GST TRADERS", plbs.filestr)
        Assert.Contains(">90.00<", plbs.filestr)
        ' Print opens the print options for this report.
        Frm.BtnPrint.PerformClick()
        Assert.Equal(plbs.PRN_GDANALYSIS, plbs.SourceReport)
        Dim Opt As PrintOpt = Global.My.MyProject.Forms.PrintOpt
        Assert.True(Opt.Visible)
        ' Its Generate writes the analysis through the dispatch.
        Opt.BtnGnrt.PerformClick()
        Assert.Contains(">90.00<", File.ReadAllText(Opt.LblFlName.Text))
        Global.My.MyProject.Forms.PrintOpt = Nothing
    End Sub

    <Fact>
    Public Sub FrmRateCmpr_SuppliersRatesCheapestFirst_AndNoGoodsIsRefused()
        Dim Near As Integer = Account("NEAR SUPPLIER", Transactions.T_SUPPLIER, "MAHARASHTRA")
        Invoice(False, "P-1", Outside, 25, 40)
        Invoice(False, "P-2", Outside, 5, 45)
        Invoice(False, "N-1", Near, 10, 38)
        Main.SUPPLIERRATECOMPARISIONToolStripMenuItem.PerformClick()
        Dim Frm As FrmRateCmpr = Global.My.MyProject.Forms.FrmRateCmpr
        Dialogs.Shown.Clear()
        Frm.BtnProceed.PerformClick()
        Application.DoEvents() : Threading.Thread.Sleep(300) : Application.DoEvents()
        Assert.Contains(Dialogs.Shown, Function(S) S.Contains("select the goods"))
        Assert.Equal(0, Frm.Dg.RowCount)
        Frm.CboGoods.SelectedIndex = 0
        Frm.BtnProceed.PerformClick()
        Assert.Equal("NEAR SUPPLIER|1|10.000|38.00|38.00|38.00|38.00", Cells(Frm.Dg.Rows(0)))
        ' 25 at 40 and 5 at 45: 1225 / 30.
        Assert.Equal("GUJARAT PARTY|2|30.000|40.00|45.00|40.83|45.00", Cells(Frm.Dg.Rows(1)))
    End Sub

    <Fact>
    Public Sub GPartyGoods_EachCustomersGoodsWithTotals()
        Invoice(True, "S-1", Local, 10, 150)
        Invoice(True, "S-2", Outside, 5, 200)
        Invoice(False, "P-1", Outside, 25, 40)
        Main.PARTYWISEGOODSToolStripMenuItem.PerformClick()
        Dim Frm As GPartyGoods = Global.My.MyProject.Forms.GPartyGoods
        Assert.Equal({"GUJARAT PARTY|STEEL ROD|5.000|1000.00|180.00|1180.00", "GUJARAT PARTY|TOTAL|5.000|1000.00|180.00|1180.00",
                      "LOCAL BUYER|STEEL ROD|10.000|1500.00|270.00|1770.00", "LOCAL BUYER|TOTAL|10.000|1500.00|270.00|1770.00",
                      "GRAND TOTAL||15.000|2500.00|450.00|2950.00"}, Frm.Dg.Rows.Cast(Of DataGridViewRow).Select(AddressOf Cells).ToArray)
        Frm.RdPurch.Checked = True
        Assert.Equal("GUJARAT PARTY|STEEL ROD|25.000|1000.00|180.00|1180.00", Cells(Frm.Dg.Rows(0)))
        Assert.Contains("PURCHASE", plbs.filestr)
    End Sub

    <Fact>
    Public Sub ChkLedger_BalanceVerifierListsAnAccountWhoseBalanceLeftTheLedger()
        Dim Cash As Integer = Account("CASH", Transactions.T_CASH, "")
        Dim Capital As Integer = Account("CAPITAL", Transactions.T_CAPITALACC, "")
        Dim Jv As New JVBook
        Jv.Show()
        Jv.BtnNew.PerformClick()
        Jv.DtDate.Text = "15/06/2024"
        Jv.TxtDebit.Text = "DR" : Jv.DbAcId = Cash
        Jv.TxtCredit.Text = "CR" : Jv.CrAcId = Capital
        Jv.TxtAMOUNT.Text = "1000"
        Jv.Btnsave.PerformClick()
        Jv.Close()
        Dialogs.Shown.Clear()
        Main.BALANCEVERIFIERToolStripMenuItem.PerformClick()
        Application.DoEvents() : Threading.Thread.Sleep(300) : Application.DoEvents()
        Dim Frm As ChkLedger = Global.My.MyProject.Forms.ChkLedger
        Assert.Equal(0, Frm.Dg.RowCount)
        Assert.Contains(Dialogs.Shown, Function(S) S.Contains("agree with the ledger"))
        ' 50 posted to the cash balance with no ledger entry behind it.
        Transactions.PostEntToBal(Cash, Transactions.DEBIT, Transactions.ADDITION, 50)
        Frm.BtnProceed.PerformClick()
        Assert.Equal(1, Frm.Dg.RowCount)
        Assert.Equal("CASH|1050.00|1000.00|0.00|0.00|1050.00", Cells(Frm.Dg.Rows(0)))
    End Sub

    <Fact>
    Public Sub ChkLedger_BankBookEntriesWithoutTheirLedgerRowsAndTheOtherWayRound()
        Dim Bank As Integer = Account("STATE BANK", Transactions.T_BANK, "")
        Dim Rent As Integer = Account("RENT", Transactions.T_EXPENSE, "")
        ' Two bank book entries as BBook keeps them (amount signed); the receipt is posted to the
        ' ledger as BBook posts it, the cheque paid is not.
        Tool.DBQuery(Tool.structY.Con, "INSERT INTO BBOOK (SRNO,BANK,FLG,[DATE],ADATE,PARTY,PARTYNM,AMOUNT,PAMOUNT,CHQNO,REMARK,CMONTH) VALUES (1," & Bank & "," & Transactions.BCHEQUE_CPAID & ",'20240612','20240612'," & Rent & ",'RENT',-700,700,'123456','',6)", False)
        Tool.DBQuery(Tool.structY.Con, "INSERT INTO BBOOK (SRNO,BANK,FLG,[DATE],ADATE,PARTY,PARTYNM,AMOUNT,PAMOUNT,CHQNO,REMARK,CMONTH) VALUES (2," & Bank & "," & Transactions.BPAYSLIP_CRECEIVED & ",'20240615','20240615'," & Local & ",'LOCAL BUYER',300,300,'654321','',6)", False)
        Dim Posting(9) As Object
        Posting(Transactions.LDATE) = "20240615" : Posting(Transactions.LADATE) = "20240615" : Posting(Transactions.LDBACC) = Bank : Posting(Transactions.LCRACC) = Local
        Posting(Transactions.LAMNT) = 300 : Posting(Transactions.LREFNO) = "654321" : Posting(Transactions.LREMARK) = "" : Posting(Transactions.LLINK) = 2
        Transactions.PostToLedg(Posting, False, Transactions.L_BANK)
        Main.VERIFYLEDGERWITHBANKBOOKToolStripMenuItem.PerformClick()
        Dim Frm As ChkLedger = Global.My.MyProject.Forms.ChkLedger
        Assert.Equal("VERIFY LEDGER WITH BANK BOOK", Frm.LblTitle.Text)
        Assert.Equal({"12/06/2024|123456|RENT|700.00|0.00|NOT IN LEDGER"}, Frm.Dg.Rows.Cast(Of DataGridViewRow).Select(AddressOf Cells).ToArray)
        ' The receipt's entry removed from the bank book leaves its ledger rows behind.
        Tool.DBQuery(Tool.structY.Con, "DELETE FROM BBOOK WHERE SRNO = 2", False)
        Frm.BtnProceed.PerformClick()
        Assert.Equal(2, Frm.Dg.RowCount)
        Assert.EndsWith("|0.00|300.00|NOT IN BANK BOOK", Cells(Frm.Dg.Rows(1)))
    End Sub

    <Fact>
    Public Sub GlobalSummary_GSTReturnSummaryMenuKeepsAMonthsReturnStatus_AndNoPeriodIsRefused()
        Main.GSTRETURNSUMMARYToolStripMenuItem.PerformClick()
        Dim Frm As GlobalSummary = Global.My.MyProject.Forms.GlobalSummary
        Assert.True(Frm.Visible)
        Frm.cmbMonthly.SelectedIndex = 0
        Dialogs.Shown.Clear()
        Frm.BtnProceed.PerformClick()
        Application.DoEvents() : Threading.Thread.Sleep(300) : Application.DoEvents()
        Assert.Contains(Dialogs.Shown, Function(S) S.Contains("select the period"))
        Assert.False(Frm.pnlReturnModify.Visible)
        Frm.cmbMonthly.SelectedIndex = 3
        Frm.BtnProceed.PerformClick()
        Frm.cmbGSTR1.SelectedIndex = Frm.cmbGSTR1.Items.IndexOf("Filed")
        Frm.txtARNG1.Text = "AA2706240012345"
        Frm.BtnSave.PerformClick()
        Assert.Equal("Filed", Tool.GetValue(Tool.structCQ.Con, "SELECT GRETSTATUS1 FROM GRETURN WHERE ASSID = 1 AND CYEAR = 2024 AND CMONTH = 3"))
        Assert.Equal("AA2706240012345", Tool.GetValue(Tool.structCQ.Con, "SELECT ARN1 FROM GRETURN WHERE ASSID = 1 AND CYEAR = 2024 AND CMONTH = 3"))
    End Sub

    <Fact>
    Public Sub CSVFile_VATReturnHoldsTheBillsVATFigures_AndABlankFileIsRefused()
        Tool.DBQuery(Tool.structC.Con, "UPDATE PARTY SET STNO = '27123456789V' WHERE SRNO = " & Local, False)
        Dim Bills As New PurcSale With {.OptionFlag = Transactions.T_SALES}
        Bills.Show()
        Bills.BtnNew.PerformClick()
        Bills.DtDATE.Text = "20/06/2024" : Bills.TxtBILL.Text = "15"
        Bills.TxtTradAcNm.SetHelpValue(SalesAc) : Bills.TxtPartyNm.SetHelpValue(Local)
        Bills.CboBTYPE.SelectedIndex = 0
        Bills.TxtDISCV.Text = "1000" : Bills.TxtLSTP.Text = "5" : Bills.CalcTotBillAmt()
        Bills.Btnsave.PerformClick()
        Bills.Close()
        Main.VATCSVRETURNToolStripMenuItem.PerformClick()
        Dim Frm As CSVFile = Global.My.MyProject.Forms.CSVFile
        Dim Target As String = Frm.TxtFile.Text
        Frm.TxtFile.Text = ""
        Dialogs.Shown.Clear()
        Frm.BtnProceed.PerformClick()
        Application.DoEvents() : Threading.Thread.Sleep(300) : Application.DoEvents()
        Assert.Contains(Dialogs.Shown, Function(S) S.Contains("name of the CSV file"))
        Frm.TxtFile.Text = Target
        Frm.BtnProceed.PerformClick()
        Dim Lines As String() = File.ReadAllLines(Target)
        Assert.Equal("BILL NO,DATE,PARTY,TIN,TAX TYPE,TAXABLE,VAT %,VAT,AMOUNT", Lines(0))
        Assert.Equal(2, Lines.Length)
        Assert.Matches("^15,20/06/2024,LOCAL BUYER,27123456789V,[^,]*,1000\.00,5\.00,50\.00,1050\.00$", Lines(1))
    End Sub

    ''' <summary>
    ''' A file in this program's account layout (another company's ACCDATA.mdb, made as CreateDB
    ''' makes it) with three accounts, one of which this company already has.
    ''' </summary>
    Private Function SourceAccounts() As String
        Dim Folder As String = Tool.DATAPATH & "\9", Keep As String = Tool.COMPPATH
        Tool.COMPPATH = Folder
        CreateDB.CheckDatabase(3)
        Tool.COMPPATH = Keep
        Dim Src As New Tool.MyDatabase
        Src.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Folder & "\ACCDATA.mdb")
        Tool.DBQuery(Src.Con, "INSERT INTO ACCOUNT (SRNO,NAME,HEAD) VALUES (7,'Sundry debtors - customer',0)", False)
        Tool.DBQuery(Src.Con, "INSERT INTO PARTY (SRNO,NAME,TYPE,PTYPE,GSTNO,CITY,DBSIDE,CRSIDE) VALUES (1,'ALPHA STORES'," & Transactions.T_CUSTOMER & ",'Customer','27ALPHA0000A1Z5','PUNE',7,7)", False)
        Tool.DBQuery(Src.Con, "INSERT INTO PARTY (SRNO,NAME,TYPE,PTYPE,GSTNO,CITY,DBGROUP,CRGROUP) VALUES (2,'BETA MILLS'," & Transactions.T_SUPPLIER & ",'Supplier','','SURAT','Sundry debtors - customer','')", False)
        Tool.DBQuery(Src.Con, "INSERT INTO PARTY (SRNO,NAME,TYPE) VALUES (3,'LOCAL BUYER'," & Transactions.T_CUSTOMER & ")", False)
        Src.Con.Close()
        Return Folder & "\ACCDATA.mdb"
    End Function

    <Fact>
    Public Sub EGSTParty_ImportBringsTheNewAccountsIntoTheMaster()
        Tool.DBQuery(Tool.structC.Con, "INSERT INTO ACCOUNT (SRNO,NAME,HEAD) VALUES (3,'Sundry debtors - customer',0)", False)
        Dim Src As String = SourceAccounts()
        Main.IMPORTMASTERFROMEASYGSTToolStripMenuItem.PerformClick()
        Dim Frm As EGSTParty = Global.My.MyProject.Forms.EGSTParty
        Frm.TxtFile.Text = Src
        Frm.BtnProceed.PerformClick()
        Assert.Equal(3, Frm.Dg.RowCount)
        ' The account this company has already is not ticked.
        Assert.Equal({True, True, False}, Frm.Dg.Rows.Cast(Of DataGridViewRow).Select(Function(R) CBool(R.Cells(0).Value)).ToArray)
        Frm.BtnImport.PerformClick()
        Assert.Equal("1", Tool.GetValue(Tool.structC.Con, "SELECT COUNT(*) FROM PARTY WHERE NAME = 'LOCAL BUYER'"))
        Dim Alpha As Integer = Val(Tool.GetValue(Tool.structC.Con, "SELECT SRNO FROM PARTY WHERE NAME = 'ALPHA STORES'"))
        Dim Beta As Integer = Val(Tool.GetValue(Tool.structC.Con, "SELECT SRNO FROM PARTY WHERE NAME = 'BETA MILLS'"))
        Assert.True(Alpha > 0 And Beta > 0 And Alpha <> Beta)
        Assert.Equal("27ALPHA0000A1Z5", Tool.GetValue(Tool.structC.Con, "SELECT GSTNO FROM PARTY WHERE SRNO = " & Alpha))
        ' The schedules are this company's, found by name.
        Assert.Equal("3", Tool.GetValue(Tool.structC.Con, "SELECT DBSIDE FROM PARTY WHERE SRNO = " & Alpha))
        Assert.Equal("3", Tool.GetValue(Tool.structC.Con, "SELECT DBSIDE FROM PARTY WHERE SRNO = " & Beta))
        Assert.Equal("BETA MILLS", Tool.GetValue(Tool.structY.Con, "SELECT PARTYNM FROM BALANCE WHERE SRNO = " & Beta))
        Assert.Equal("SURAT", Tool.GetValue(Tool.structY.Con, "SELECT PCITY FROM BALANCE WHERE SRNO = " & Beta))
        Assert.Contains(Dialogs.Shown, Function(S) S.Contains("2 account(s) imported"))
    End Sub

    <Fact>
    Public Sub ETAXParty_NoFileIsRefused()
        Main.IMPORTMASTERFROMEASYOFFICEToolStripMenuItem.PerformClick()
        Dim Frm As ETAXParty = Global.My.MyProject.Forms.ETAXParty
        Dialogs.Shown.Clear()
        Frm.TxtFile.Text = Path.Combine(Root, "none.mdb")
        Frm.BtnProceed.PerformClick()
        Application.DoEvents() : Threading.Thread.Sleep(300) : Application.DoEvents()
        Assert.Contains(Dialogs.Shown, Function(S) S.Contains("select the file"))
        Assert.Equal(0, Frm.Dg.RowCount)
    End Sub

End Class
