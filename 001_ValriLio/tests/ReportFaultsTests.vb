Imports ValriLio

''' <summary>
''' Reports, returns, imports and online forms, each run on entries the test makes
''' through the forms, with the report routines called as PrintOpt's dispatch calls them.
''' </summary>
Public Class ReportFaultsTests
    Implements IDisposable

    Private ReadOnly Saved() As Object = {Tool.EXEPATH, Tool.LanFilePath, Tool.eSUPPORTPATH, Tool.DATAPATH, Tool.COMPPATH, Tool.YEARPATH, Tool.CurrYear, Tool.CompanyID, Tool.structM, Tool.structC, Tool.structY, Tool.CurrUserType, Tool.BLANKREPORTPATH, Tool.REPORTPATH, Tool.BLANKXLSPATH}
    Private Shared ReadOnly Support As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ASUPPORT")
    Private ReadOnly Root As String
    Private ReadOnly SalesAc, PurcAc, Local, Supplier As Integer
    Private Const Goods As Integer = 1

    ''' <summary>
    ''' Company 1 of Maharashtra (GSTIN 27AAAAA0000A1Z5), year 2024, with a sales and a purchase
    ''' account, a customer and a registered supplier in the state and a goods item at 18% GST.
    ''' </summary>
    Public Sub New()
        Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "sShortDate", "dd/MM/yyyy")
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
        Root = Path.Combine(Path.GetTempPath(), "ValriLioRep" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(Root)
        Tool.EXEPATH = Root : Tool.LanFilePath = Root : Tool.eSUPPORTPATH = Support
        Tool.DATAPATH = Root & "\ADATA" : Tool.COMPPATH = Tool.DATAPATH & "\1" : Tool.YEARPATH = Tool.COMPPATH & "\2024"
        Tool.CurrYear = 2024 : Tool.CompanyID = 1 : Tool.CurrUserType = "1"
        Tool.StDate = #4/1/2024# : Tool.NdDate = #3/31/2025#
        Tool.BLANKREPORTPATH = Support & "\SACCREPORT" : Tool.REPORTPATH = Root : Tool.BLANKXLSPATH = Support & "\XLSFILES"
        CreateDB.CheckDatabase(2) : CreateDB.CheckDatabase(3) : CreateDB.CheckDatabase(4)
        Dim Pswd As String = ";Jet OLEDB:Database Password=" & RegTool.MstrPswd
        Tool.structM.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Tool.DATAPATH & "\MASTERS.MDB" & Pswd)
        LoginStart.StartSteps()
        Tool.structC.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Tool.COMPPATH & "\ACCDATA.MDB" & Pswd)
        Tool.structY.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Tool.YEARPATH & "\ACCYEAR.MDB" & Pswd)
        DateModule.SetSystemDateSeting()
        Tool.DBQuery(Tool.structM.Con, "INSERT INTO COMPANY (SRNO,NAME,STATE,GSTNO) VALUES (1,'GST TRADERS','MAHARASHTRA','27AAAAA0000A1Z5')", False)
        Tool.SetCompArr(1)
        Tool.SetParaSetup()
        GstTool.SetGSetup()
        ATool.SetASetup()
        Dialogs.Watch()
        Dialogs.Shown.Clear()
        Global.My.MyProject.Forms.MDISAcc = Nothing
        SalesAc = Account("SALES", Transactions.T_SALES, "", "")
        PurcAc = Account("PURCHASE", Transactions.T_PURCHASE, "", "")
        Local = Account("LOCAL BUYER", Transactions.T_CUSTOMER, "MAHARASHTRA", "")
        Supplier = Account("RAM SUPPLIERS", Transactions.T_SUPPLIER, "MAHARASHTRA", "27BBBBB1111B1Z5")
        Tool.DBQuery(Tool.structC.Con, "INSERT INTO GGOODS (SRNO,NAME,GSTRT,GTYPE,GTYPESTR1) VALUES (" & Goods & ",'STEEL ROD',18,0,'G')", False)
        Tool.DBQuery(Tool.structY.Con, "INSERT INTO GSUBGOODS (SRNO,GNAME) VALUES (" & Goods & ",'STEEL ROD')", True, True, " SRNO=" & Goods)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Tool.structM.Con.Close() : Tool.structC.Con.Close() : Tool.structY.Con.Close()
        Tool.EXEPATH = Saved(0) : Tool.LanFilePath = Saved(1) : Tool.eSUPPORTPATH = Saved(2)
        Tool.DATAPATH = Saved(3) : Tool.COMPPATH = Saved(4) : Tool.YEARPATH = Saved(5)
        Tool.CurrYear = Saved(6) : Tool.CompanyID = Saved(7)
        Tool.structM = Saved(8) : Tool.structC = Saved(9) : Tool.structY = Saved(10) : Tool.CurrUserType = Saved(11)
        Tool.BLANKREPORTPATH = Saved(12) : Tool.REPORTPATH = Saved(13) : Tool.BLANKXLSPATH = Saved(14)
    End Sub

    ''' <summary>An account as the program keeps it: its PARTY row (state, GSTIN) and its BALANCE row.</summary>
    Private Shared Function Account(ByVal Name As String, ByVal Type As Integer, ByVal State As String, ByVal GSTNo As String) As Integer
        Dim Id As Integer = Tool.GetNextId(Tool.structC.Con, "PARTY", -1)
        Tool.DBQuery(Tool.structC.Con, "INSERT INTO PARTY (SRNO,NAME,TYPE,STATE,GSTNO) VALUES (" & Id & ",'" & Name & "'," & Type & ",'" & State & "','" & GSTNo & "')", False)
        Tool.DBQuery(Tool.structY.Con, "INSERT INTO BALANCE (SRNO,PARTYNM,TYPE) VALUES (" & Id & ",'" & Name & "'," & Type & ")", True, True, " SRNO=" & Id)
        Return Id
    End Function

    Private Shared Function Run(ByVal Frm As Object, ByVal Method As String, ParamArray Args() As Object) As Object
        Return Frm.GetType.GetMethod(Method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).Invoke(Frm, Args)
    End Function

    ''' <summary>
    ''' A GST invoice entered through GPurcSale as a user enters it: new, date and number, the
    ''' party, one goods line (quantity x rate) from the goods panel, then saved. Returns its SRNO.
    ''' </summary>
    Private Function Invoice(ByVal Sales As Boolean, ByVal Bill As String, ByVal Dt As String, ByVal Party As Integer, ByVal Qty As Double, ByVal Rate As Double) As Integer
        Dim Frm As New GPurcSale
        Frm.OptionFlag = IIf(Sales, Frm.OPTSALES, Frm.OPTPURCHASE)
        Frm.Show()
        Frm.BtnNew.PerformClick()
        Frm.DtDATE.Text = Dt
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
        Frm.Close()
        Dim Id As Integer = Val(Tool.GetValue(Tool.structY.Con, "SELECT SRNO FROM " & IIf(Sales, "GSALE", "GPURCH") & " WHERE AMOUNT > 0 AND BILL = '" & Bill & "'"))
        Assert.True(Id > 0, String.Join(" | ", Dialogs.Shown))
        Return Id
    End Function

    ''' <summary>A journal voucher of 15/06/2024 saved through JVBook's entry panel.</summary>
    Private Shared Sub Journal(ByVal DbId As Integer, ByVal CrId As Integer, ByVal Amount As Double)
        Dim Jv As New JVBook
        Jv.Show()
        Jv.BtnNew.PerformClick()
        Jv.DtDate.Text = "15/06/2024"
        Jv.TxtDebit.Text = "DR" : Jv.DbAcId = DbId
        Jv.TxtCredit.Text = "CR" : Jv.CrAcId = CrId
        Jv.TxtAMOUNT.Text = Amount.ToString
        Jv.Btnsave.PerformClick()
        Jv.Close()
    End Sub

    <Fact>
    Public Sub GSTKREG_StockRegisterListsThePurchaseFromItsTemplate()
        Invoice(False, "P-7", "10/05/2024", Supplier, 12, 50)
        Dim Frm As New GSTKREG
        Frm.Show()
        Frm.RdGIOReg.Checked = True
        plbs.filestr = ""
        Frm.R_StkReg()
        Frm.Close()
        ' The period the window opens with is written day first, as the program writes dates.
        Assert.Contains("GST STOCK REGISTER From 01/04/2024 to 31/03/2025", plbs.filestr)
        Assert.Matches("<td>10/05/2024</td><td>Purc</td><td>STEEL ROD</td><td>RAM SUPPLIERS</td><td>27BBBBB1111B1Z5</td><td>P-7</td><td>\s*12\.?0*</td><td>\s*50\.00</td><td>\s*600\.00</td>", plbs.filestr)
        Assert.DoesNotContain("?dt?", plbs.filestr)
    End Sub

    ''' <summary>A party typed under Selected and then All chosen again: the register lists every party.</summary>
    <Fact>
    Public Sub GSTKREG_StockRegisterWithAllPartiesAfterAPartyWasTyped()
        Invoice(False, "P-9", "10/05/2024", Supplier, 12, 50)
        Dim Frm As New GSTKREG
        Frm.Show()
        Frm.RdGIOReg.Checked = True
        Frm.RdPSSel.Checked = True : Frm.TxtPartyNm.Text = "LOCAL BUYER" : Frm.RdPSAll.Checked = True
        plbs.filestr = ""
        Frm.R_StkReg()
        Frm.Close()
        Assert.Contains("<td>P-9</td>", plbs.filestr)
    End Sub

    ''' <summary>Goods chosen instead of All, with no goods named: the register lists the goods' rows.</summary>
    <Fact>
    Public Sub GSTKREG_StockRegisterOfGoodsWithNoneNamed()
        Invoice(False, "P-10", "10/05/2024", Supplier, 12, 50)
        Dim Frm As New GSTKREG
        Frm.Show()
        Frm.RdGIOReg.Checked = True
        Frm.RdGd.Checked = True
        plbs.filestr = ""
        Frm.R_StkReg()
        Frm.Close()
        Assert.Contains("<td>P-10</td>", plbs.filestr)
    End Sub

    <Fact>
    Public Sub GBATCHREP_BatchRegisterListsThePurchaseAndSale()
        Invoice(False, "P-8", "10/05/2024", Supplier, 12, 50)
        Invoice(True, "S-1", "12/05/2024", Local, 5, 80)
        Dim Frm As New GBATCHREP
        Frm.Show()
        plbs.filestr = ""
        Dialogs.Shown.Clear()
        Frm.PrintBatchDetail()
        Frm.Close()
        Assert.Empty(Dialogs.Shown)
        Assert.Contains("GST BATCH REGISTER", plbs.filestr)
        Assert.Matches("<td>Purc</td><td>P-8</td><td>10/05/2024</td><td>RAM SUPPLIERS</td><td>STEEL ROD</td><td></td><td>12\.00</td><td></td>", plbs.filestr)
        Assert.Matches("<td>Sale</td><td>S-1</td><td>12/05/2024</td><td>LOCAL BUYER</td><td>STEEL ROD</td><td></td><td></td><td>5\.00</td>", plbs.filestr)
    End Sub

    <Fact>
    Public Sub GLOTREP_LotRegisterReadsItsTemplate()
        Dim Frm As New GLOTREP
        Frm.Show()
        Frm.PrintLotDetail()
        Frm.Close()
        Assert.Empty(Dialogs.Shown)
        Assert.Contains("GST LOT REGISTER", plbs.filestr)
    End Sub

    <Fact>
    Public Sub RINTCAL_InterestChartOfAPartyWithADebit()
        Journal(Local, SalesAc, 10000)
        Global.My.MyProject.Forms.PrintOpt.RdSpec.Checked = True
        Dim Frm As New RINTCAL
        Frm.Show()
        Frm.TxtParty.SetHelpValue(Local)
        plbs.filestr = ""
        Frm.R_Intrest()
        Frm.Close()
        Assert.Contains("INTEREST CHART", plbs.filestr)
        Assert.Matches("<td>LOCAL BUYER\s*</td><td>\s*[1-9][0-9.]*</td><td></td>", plbs.filestr)
    End Sub

    <Fact>
    Public Sub RINTCAL_CumulativeInterestChartListsEveryParty()
        Journal(Local, SalesAc, 10000)
        Journal(PurcAc, Supplier, 6000)
        ' Balances brought from the year before give each party two years to carry interest over.
        Tool.DBQuery(Tool.structY.Con, "UPDATE BALANCE SET OPBAL = 5000, OPDATE = '20230501' WHERE SRNO = " & Local, False)
        Tool.DBQuery(Tool.structY.Con, "UPDATE BALANCE SET OPBAL = -3000, OPDATE = '20230501' WHERE SRNO = " & Supplier, False)
        Global.My.MyProject.Forms.PrintOpt.RdSpec.Checked = True
        Dim Frm As New RINTCAL
        Frm.Show()
        Frm.chkCumm.Checked = True
        Frm.TxtParty.HelpIDArr = {0, Local, Supplier}
        plbs.filestr = ""
        Frm.R_Intrest()
        Frm.Close()
        Assert.Matches("<td>LOCAL BUYER\s*</td><td>\s*[1-9][0-9.]*</td><td></td>", plbs.filestr)
        ' The supplier's first year starts from its own brought-forward balance: 3000 over 336 days.
        Assert.Matches("<td>RAM SUPPLIERS\s*</td><td>-</td><td>\s*504\.00</td>", plbs.filestr)
    End Sub

    <Fact>
    Public Sub RGLEDGER_LedgerOfAllAccountsAndOfOneListsTheEntries()
        Journal(Local, SalesAc, 2500)
        Dim Frm As New RGLEDGER
        Frm.Show()
        Frm.R_GLedg(-1)
        Assert.Contains("GENERAL LEDGER", plbs.filestr)
        Assert.Matches("A/c : LOCAL BUYER[\s\S]*<td>15/06/2024</td><td>[^<]*</td><td>SALES\s*</td><td>\s*2500\.00</td><td>-</td>", plbs.filestr)
        Assert.Contains("A/c : SALES", plbs.filestr)
        Frm.R_GLedg(SalesAc)
        Frm.Close()
        Assert.DoesNotContain("A/c : LOCAL BUYER", plbs.filestr)
        Assert.Matches("A/c : SALES[\s\S]*<td>LOCAL BUYER\s*</td><td>-</td><td>\s*2500\.00</td>", plbs.filestr)
    End Sub

    <Fact>
    Public Sub GExport_InvoicesGoIntoTheReturnWorkbook()
        Invoice(True, "S-21", "12/05/2024", Local, 3, 100)
        Dim Frm As New GExport
        Frm.Show()
        Frm.RdAnnaul.Checked = True
        Frm.BtnImport.PerformClick()
        Frm.Close()
        Assert.True(File.Exists(Path.Combine(Root, "EASYGST_INVOICE.XLS")), String.Join(" | ", Dialogs.Shown))
        Dim Book As New Microsoft.Office.Interop.Excel.Application
        Book.Workbooks.Open(Path.Combine(Root, "EASYGST_INVOICE.XLS"))
        Dim Sheet = Book.Workbooks.Item(1).Worksheets(2)
        Assert.Equal("S-21", CStr(Sheet.Cells(5, 2).Value))
    End Sub

    <Fact>
    Public Sub GExport_CsvOfAnAdvanceLeavesAServicesQuantityEmptyLikeTheWorkbook()
        Tool.DBQuery(Tool.structC.Con, "INSERT INTO GGOODS (SRNO,NAME,GSTRT,GTYPE,GTYPESTR1) VALUES (2,'REPAIR SERVICE',18,1,'S')", False)
        Tool.DBQuery(Tool.structY.Con, "INSERT INTO GADVANCE (SRNO,ENTFLAG,DOCNO,DOCDATE,PARTY,AMOUNT,GOODSYN) VALUES (1,1,'A-1',20240515," & Local & ",1180,1)", False)
        Tool.DBQuery(Tool.structY.Con, "INSERT INTO GADVNDET (SRNO,SLINK,GOODS,QTY,RATE,GROSSWOTAX,GSTRATE,IGST,CGST,SGST,CESS,[DATE]) VALUES (1,1,2,4,250,1000,18,0,90,90,0,20240515)", False)
        Dim Frm As New GExport
        Frm.Show()
        Frm.RdCSV.Checked = True : Frm.RdAnnaul.Checked = True : Frm.ChkPrintServQ.Checked = False
        Frm.BtnImport.PerformClick()
        Frm.Close()
        Assert.Contains(",REPAIR SERVICE,,,250,1000,18,", File.ReadAllText(Path.Combine(Root, "ADVREC.CSV")))
    End Sub

    <Fact>
    Public Sub GEXPORTG4_QuarterPurchasesGoIntoTheGSTR4Workbook()
        Invoice(False, "P-41", "10/05/2024", Supplier, 4, 250)
        ' The registered supplier's invoice is of type B2B (GPurcSale's type list does not offer it yet).
        Tool.DBQuery(Tool.structY.Con, "UPDATE GPURCH SET EXFORMAT = 'B2B'")
        Dim Frm As New GEXPORTG4
        Frm.Show()
        Frm.RdExcel.Checked = True : Frm.ChkAll2.Checked = True
        Frm.CboQuarter.SelectedIndex = 0
        Frm.BtnExport4.PerformClick()
        Frm.Close()
        Dim Fl As String = Path.Combine(Root, "GSTR4GOV_" & Frm.CboQuarter.Text & ".xls")
        Assert.True(File.Exists(Fl), String.Join(" | ", Dialogs.Shown))
        Dim Book As New Microsoft.Office.Interop.Excel.Application
        Book.Workbooks.Open(Fl)
        Dim Sheet = Book.Workbooks.Item(1).Worksheets("4-A&B(B2B)")
        Assert.Equal("27BBBBB1111B1Z5", CStr(Sheet.Cells(7, 2).Value))
        Assert.Equal("P-41", CStr(Sheet.Cells(7, 3).Value))
        Assert.Equal("1000.00", CStr(Sheet.Cells(7, 10).Value))
    End Sub

    <Fact>
    Public Sub GEXPORTG4_CreditNoteAtTwoRatesAddsBothToTheSummaryTaxable()
        Dim Dt As String = Tool.GetValue(Tool.structY.Con, "SELECT [DATE] FROM GPURCH WHERE SRNO = " & Invoice(False, "P-42", "10/05/2024", Supplier, 1, 100), True).ToString
        ' A credit note of the supplier with a line of 100 at 5% and one of 200 at 18%.
        Tool.DBQuery(Tool.structY.Con, "INSERT INTO GPURCH (SRNO,ENTFLAG,INVCTYPESTR,PARTY,PSTATE,BTYPE,[DATE],BILL,AMOUNT) VALUES (90,2,'E'," & Supplier & ",'MAHARASHTRA',1,'" & Dt & "','CN-1',341)", True, True, " SRNO=90")
        For Each L In {New Object() {91, 5, 100}, New Object() {92, 18, 200}}
            Tool.DBQuery(Tool.structY.Con, "INSERT INTO GGOODDET (SRNO,FLAG,TYPE,SLINK,[DATE],GSTRATE,GROSSWOTAX) VALUES (" & L(0) & "," & Transactions.RET_PURC & "," & Transactions.G_IN & ",90,'" & Dt & "'," & L(1) & "," & L(2) & ")", True, True, " SRNO=" & L(0))
        Next
        Dim Frm As New GEXPORTG4
        Frm.Show()
        Frm.RdExcel.Checked = True : Frm.ChkAll2.Checked = True
        Frm.CboQuarter.SelectedIndex = 0
        Frm.BtnExport4.PerformClick()
        Frm.Close()
        Dim Book As New Microsoft.Office.Interop.Excel.Application
        Book.Workbooks.Open(Path.Combine(Root, "GSTR4GOV_" & Frm.CboQuarter.Text & ".xls"))
        ' The summary's row of unregistered credit notes (the supplier has no GREGID): taxable value of both rates.
        Assert.Equal(300.0, Val(Book.Workbooks.Item(1).Worksheets("summary").Cells(21, 6).Value & ""))
    End Sub

    <Fact>
    Public Sub ImpExcel_QuotedAmountWithACommaKeepsTheLaterColumns()
        ' The bank layout (ImpFormat): transaction id 1, date 2 (dd-MM-yyyy), description 3, amount 4, CR/DR 5, balance 6.
        Dim Fmt As New ImpFormat
        Fmt.Show()
        Fmt.BtnNew.PerformClick()
        Fmt.TxtFormNm.Text = "QUOTED BANK"
        For Each Col In {New Object() {Fmt.chkTransID, Fmt.TxtTransID, 1}, New Object() {Fmt.ChkTransDate, Fmt.TxtTransDate1, 2}, New Object() {Fmt.ChkRem, Fmt.TxtRem, 3},
                         New Object() {Fmt.ChkAmt, Fmt.TxtAmt, 4}, New Object() {Fmt.ChkCRDB, Fmt.TxtCRDB, 5}, New Object() {Fmt.chkBalance, Fmt.txtBalance, 6}}
            CType(Col(0), CheckBox).Checked = True : CType(Col(1), Control).Text = Col(2)
        Next
        Fmt.BtnSave.PerformClick()
        Fmt.Close()
        Dim Csv As String = Path.Combine(Root, "quoted.csv")
        File.WriteAllLines(Csv, {"TRANSID,DATE,DESCRIPTION,AMOUNT,CRDR,BALANCE", "T7,05-04-2024,NEFT FROM ALPHA,""25,000.00"",CR,""25,000.00"""})
        Dim Frm As New ImpExcel
        Frm.Show()
        Frm.CboBank.Text = "LOCAL BUYER"
        Frm.CboBank.HelpValues = {"LOCAL BUYER", "Bank", "0", "2", Local.ToString}
        Frm.BtnProceed.PerformClick()
        Frm.btnImportCSV.PerformClick()
        Frm.txtFileName.Text = Csv
        Frm.cmbFormat.SelectedIndex = Frm.cmbFormat.Items.IndexOf("QUOTED BANK")
        Frm.TxtImpStart.Text = "2"
        Dialogs.Yes.Add("start Import")
        Frm.btnStartImport.PerformClick()
        Frm.Close()
        Assert.Equal("CR", Tool.GetValue(Tool.structY.Con, "SELECT CRDB FROM XLSIMP WHERE TRANSID='T7'", True))
        Assert.Equal("25000", Tool.GetValue(Tool.structY.Con, "SELECT AMOUNT FROM XLSIMP WHERE TRANSID='T7'", True))
        Assert.Equal("25000", Tool.GetValue(Tool.structY.Con, "SELECT BALANCE FROM XLSIMP WHERE TRANSID='T7'", True))
    End Sub

    <Fact>
    Public Sub GImport_CustomerWithoutOpeningBalanceImportsSilently()
        Dim Csv As String = Path.Combine(Root, "customers.csv")
        File.WriteAllLines(Csv, {"NAME,GSTIN", "ALPHA STORES,27CCCCC2222C1Z5", "BETA MART,"})
        Dim Frm As GImport = Global.My.MyProject.Forms.GImport
        Frm.iOptFlag = "C"
        Frm.Show()
        ' The layout of the sheet (GImport's Format button): name 1, GSTIN 2, no opening balance.
        Frm.BtnFormat.PerformClick()
        Dim Fmt As ImpFormat = Global.My.MyProject.Forms.ImpFormat
        Fmt.BtnNew.PerformClick()
        Fmt.TxtFormNm.Text = "CUSTOMERS"
        Fmt.ChkcsName.Checked = True : Fmt.TxtcsName.Text = "1"
        Fmt.ChkcsGSTNo.Checked = True : Fmt.TxtcsGSTNo.Text = "2"
        Fmt.BtnSave.PerformClick()
        Fmt.Close()
        Frm.CboFormat.SelectedIndex = 0
        Frm.TxtIPath.Text = Csv
        Frm.TxtRStart.Text = "2"
        Dialogs.Yes.Add("start Import Process")
        Frm.BtnProceed.PerformClick()
        Dialogs.Shown.Clear()
        Frm.BtnImport.PerformClick()
        Frm.Close()
        Assert.DoesNotContain(Dialogs.Shown, Function(S) S.Contains("Conversion"))
        Assert.True(Val(Tool.GetValue(Tool.structC.Con, "SELECT SRNO FROM PARTY WHERE NAME='BETA MART'", True)) > 0)
        Assert.Equal("27CCCCC2222C1Z5", Tool.GetValue(Tool.structC.Con, "SELECT GSTNO FROM PARTY WHERE NAME='ALPHA STORES'", True))
    End Sub

    <Fact>
    Public Sub DataRectify_DatabaseRectifyFindsEveryTableItNames()
        Dim Frm As New DataRectify
        Frm.Show()
        Frm.rdVerifyDataSet.Checked = True
        Frm.BtnRectify.PerformClick()
        ' The master and company data rectify, as Company's and MDISAcc's rectify items run them.
        Frm.MastDatabaseRectify()
        Frm.CompDatabaseRectify()
        Frm.Close()
        Assert.Contains(Dialogs.Shown, Function(S) S.Contains("Data Rectification completed"))
        Assert.DoesNotContain(Dialogs.Shown, Function(S) S.Contains("no such table"))
    End Sub

    <Fact>
    Public Sub DataRectify_SaleTdsOfAnotherCategoryPostsNoLedgerRow()
        Dim Tds As Integer = Account("TDS RECEIVABLE", Transactions.T_EXPENSE, "", "")
        ' Sale 1 of category None, then sale 2 of category Reverse Charge with a TDS figure,
        ' which GPurcSale posts nowhere (it posts TDS for categories 3 to 5 only).
        For Each Row In {"1,'S-1'," & Local & ",1,0,0,1000,90,90,1180", "2,'S-2'," & Supplier & ",2,50," & Tds & ",500,45,45,590"}
            Tool.DBQuery(Tool.structY.Con, "INSERT INTO GSALE (SRNO,BILL,PARTY,CATEGORY,TAMT,TDSAC,AMTAFTDISC,CGST,SGST,AMOUNT,TRADACC,[DATE],ENTFLAG,BTYPE,CNCLFLG) VALUES (" & Row & "," & SalesAc & ",'20240610',1,1,'N')", False)
        Next
        Tool.UpdtDBNullField(Tool.structY.Con, "GSALE")
        Dim Frm As New DataRectify
        Frm.Show()
        Run(Frm, "Rct_GPsUpDt", 0, False)
        Frm.Close()
        Assert.Equal("0", Tool.GetValue(Tool.structY.Con, "SELECT COUNT(*) FROM LEDGER WHERE LINK = 2 AND (DBACC = " & Local & " OR CRACC = " & Local & ")", True))
    End Sub

    <Fact>
    Public Sub DataRectify_ProductionRowOfANewItemAddsTheItemsSubgoodsRow()
        ' Production row 1 consumes item 50, which has no SUBGOODS row yet.
        Tool.DBQuery(Tool.structY.Con, "INSERT INTO PRODSUB (SRNO,GOODS,GNAME,TYPE,QTY) VALUES (1,50,'IRON SHEET',1,4)", False)
        Dim Frm As New DataRectify
        Frm.UpDtPSubRect()
        Frm.Close()
        Assert.Equal("IRON SHEET", Tool.GetValue(Tool.structY.Con, "SELECT GNAME FROM SUBGOODS WHERE SRNO = 50", True))
    End Sub

    <Fact>
    Public Sub FrmTISAIS_ImportPassesTheCompanyAsAssesseeToOletax()
        GSTOLModule.MAINUPDTPATH = Path.Combine(Root, "UPDTFILE") : GSTOLModule.ASSUPDTPATH = ""
        GSTOLModule.AssPAN = "AAAPA1234A" : GSTOLModule.AssITPassword = "itpass"
        Tool.AssYear = 2024
        Dim Json As String = Path.Combine(Root, "ais.json")
        File.WriteAllText(Json, "{}")
        Dim Frm As New FrmTISAIS
        Frm.Show()
        Frm.txtPath.Text = Json
        Try
            Run(Frm, "BtnImport_Click", Frm.BtnImport, EventArgs.Empty)
        Finally
            Tool.CloseProcessAll("oletax")
            Frm.Close()
        End Try
        ' oletax.exe reads <its folder>\UPDTFILE\A<assessee id in 5 digits>\<AY-1>\oletax.txt; line 4 is the assessee id.
        Dim Txt As String = Path.Combine(Root, "UPDTFILE", "A00001", "2023", "oletax.txt")
        Assert.True(File.Exists(Txt), String.Join(" | ", Dialogs.Shown))
        Assert.Equal("1", NEntry.DeConv2SecText(File.ReadAllLines(Txt)(3)))
    End Sub

    <Fact>
    Public Sub GSTR2B_ProceedOpensTheMonthWithoutSqlErrors()
        ' The department's 2B line of May, as olgst.exe's import writes it into GSTR2BMAST.
        Tool.DBQuery(Tool.structY.Con, "INSERT INTO GSTR2BMAST (TABID,ASSID,CMONTH,CMONTHSTR,LBLTITLE,BILLNO,BILLDATE,BILLDATESTR,PGSTIN,PNAME,TOTALVAL,GSTR2BMATCHFLAG,ISAMEND,FINYEAR) VALUES (1,1,5,'May','B2B','G/101',20240510,'10/05/2024','27BBBBB1111B1Z5','RAM SUPPLIERS',1180,'N',0,2024)", False)
        Dim Frm As New GSTR2B
        Frm.FormFlag2A2B = 2
        Frm.Show()
        Frm.cmbMonth.SelectedIndex = Frm.cmbMonth.Items.IndexOf("May")
        Dialogs.Shown.Clear()
        Frm.BtnProceed.PerformClick()
        Dim Shown As Boolean = Frm.PnlMain.Visible
        Frm.Close()
        Assert.Empty(Dialogs.Shown)
        Assert.True(Shown)
    End Sub
End Class
