Imports ValriLio

''' <summary>
''' The books of a company year, as MDISAcc opens them behind the licence check: ledger accounts
''' (Party), cash book (CBook), journal vouchers (JVBook), the ledger (LedgerBook) and the balance
''' sheet (RTRPLBS), each driven through its own buttons on databases CreateDB builds.
''' </summary>
Public Class BooksTests
    Implements IDisposable

    Private ReadOnly Saved() As Object = {Tool.EXEPATH, Tool.LanFilePath, Tool.eSUPPORTPATH, Tool.DATAPATH, Tool.COMPPATH, Tool.YEARPATH, Tool.CurrYear, Tool.CompanyID, Tool.structM, Tool.structC, Tool.structY, Tool.SetupArr, Tool.BLANKREPORTPATH}
    Private Shared ReadOnly Support As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ASUPPORT")
    Private Shared Schedules As New Dictionary(Of String, Integer)

    ''' <summary>
    ''' A new data folder with company 1, year 2024, its databases open as the program's
    ''' structM/structC/structY, and the root schedules of the statements in ACCOUNT.
    ''' </summary>
    Public Sub New()
        Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "sShortDate", "dd/MM/yyyy")
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
        Dim Root As String = Path.Combine(Path.GetTempPath(), "ValriLioBooks" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(Root)
        Tool.EXEPATH = Root : Tool.LanFilePath = Root : Tool.eSUPPORTPATH = Support
        Tool.DATAPATH = Root & "\ADATA" : Tool.COMPPATH = Tool.DATAPATH & "\1" : Tool.YEARPATH = Tool.COMPPATH & "\2024"
        Tool.CurrYear = 2024 : Tool.CompanyID = 1
        CreateDB.CheckDatabase(2) : CreateDB.CheckDatabase(3) : CreateDB.CheckDatabase(4)
        Dim Pswd As String = ";Jet OLEDB:Database Password=" & RegTool.MstrPswd
        Tool.structM.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Tool.DATAPATH & "\MASTERS.MDB" & Pswd)
        Tool.structC.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Tool.COMPPATH & "\ACCDATA.MDB" & Pswd)
        Tool.structY.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Tool.YEARPATH & "\ACCYEAR.MDB" & Pswd)
        DateModule.SetSystemDateSeting()
        Tool.DBQuery(Tool.structM.Con, "INSERT INTO COMPANY (SRNO,NAME) VALUES (1,'BOOKS TRADERS')", False)
        Tool.SetCompArr(1)
        Dialogs.Watch()
        ' Each form opens on its own here, not inside a main window another test left open.
        Global.My.MyProject.Forms.MDISAcc = Nothing
        Schedules.Clear()
        For Each Nm As String In {"Asset", "Liabilities", "Trading-Debit", "Trading-Credit", "Expense", "Income"}
            Schedules(Nm) = Schedules.Count + 1
            Tool.DBQuery(Tool.structC.Con, "INSERT INTO ACCOUNT (SRNO,NAME,HEAD) VALUES (" & Schedules(Nm) & ",'" & Nm & "',0)", False)
        Next
    End Sub

    ''' <summary>
    ''' Closes this test's databases and gives the program back the folders and connections it had.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Tool.structM.Con.Close() : Tool.structC.Con.Close() : Tool.structY.Con.Close()
        Tool.EXEPATH = Saved(0) : Tool.LanFilePath = Saved(1) : Tool.eSUPPORTPATH = Saved(2)
        Tool.DATAPATH = Saved(3) : Tool.COMPPATH = Saved(4) : Tool.YEARPATH = Saved(5)
        Tool.CurrYear = Saved(6) : Tool.CompanyID = Saved(7)
        Tool.structM = Saved(8) : Tool.structC = Saved(9) : Tool.structY = Saved(10) : Tool.SetupArr = Saved(11) : Tool.BLANKREPORTPATH = Saved(12)
    End Sub

    ''' <summary>
    ''' An account as the program keeps it: its PARTY row and its BALANCE row of the year.
    ''' </summary>
    Private Shared Function Account(ByVal Name As String, ByVal Type As Integer, ByVal DbSch As String, ByVal CrSch As String) As Integer
        Dim Id As Integer = Tool.GetNextId(Tool.structC.Con, "PARTY", -1)
        Tool.DBQuery(Tool.structC.Con, "INSERT INTO PARTY (SRNO,NAME,TYPE,DBSIDE,CRSIDE) VALUES (" & Id & ",'" & Name & "'," & Type & "," & Schedules(DbSch) & "," & Schedules(CrSch) & ")", False)
        Tool.DBQuery(Tool.structY.Con, "INSERT INTO BALANCE (SRNO,PARTYNM,TYPE,DBID,CRID) VALUES (" & Id & ",'" & Name & "'," & Type & "," & Schedules(DbSch) & "," & Schedules(CrSch) & ")", True, True, " SRNO=" & Id)
        Return Id
    End Function

    Private Shared Function Bal(ByVal Field As String, ByVal Id As Integer) As Double
        Return Val(Tool.GetValue(Tool.structY.Con, "SELECT " & Field & " FROM BALANCE WHERE SRNO = " & Id))
    End Function

    ''' <summary>
    ''' A journal voucher saved through JVBook's entry panel.
    ''' </summary>
    Private Shared Sub PostJV(ByVal Frm As JVBook, ByVal DbId As Integer, ByVal CrId As Integer, ByVal Amount As Double)
        Frm.BtnNew.PerformClick()
        Frm.DtDate.Text = "15/06/2024"
        Frm.TxtDebit.Text = "DR" : Frm.DbAcId = DbId
        Frm.TxtCredit.Text = "CR" : Frm.CrAcId = CrId
        Frm.TxtAMOUNT.Text = Amount.ToString
        Frm.Btnsave.PerformClick()
    End Sub

    ''' <summary>
    ''' A cash payment of 10/05/2024 to the party, saved through CBook's entry panel.
    ''' </summary>
    Private Shared Function PayCash(ByVal Cash As Integer, ByVal PartyId As Integer, ByVal Amount As Double) As CBook
        Dim Frm As New CBook With {.OptionFlag = Transactions.BCHEQUE_CPAID}
        Frm.Show()
        Frm.BtnNew.PerformClick()
        Frm.TxtCash.SetHelpValue(Cash)
        Frm.DtDate.Text = "10/05/2024"
        Dim Row = Frm.DgParty.Rows.Cast(Of DataGridViewRow).First(Function(R) Val(R.Cells(Frm.DgPSrNo.Name).Value & "") = PartyId)
        Frm.DgParty.CurrentCell = Row.Cells(Frm.DgPName.Name)
        GetType(CBook).GetMethod("DgParty_CellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Frm, {Frm.DgParty, Nothing})
        Frm.TxtAMOUNT.Text = Amount.ToString
        Frm.Btnsave.PerformClick()
        Return Frm
    End Function

    <Fact>
    Public Sub Party_NewAccountIsSavedToPartyAndBalanceAndListed()
        Dim Frm As New Party
        Frm.OptionFlag = Frm.TRANSACTION
        Frm.Show()
        Frm.BtnNew.PerformClick()
        Frm.TxtAccNAME.Text = "RENT PAID"
        Frm.CboPType.SelectedIndex = Transactions.T_EXPENSE - 1
        Frm.TxtDbSch.SetHelpValue(Schedules("Expense"))
        Frm.TxtCrSch.SetHelpValue(Schedules("Income"))
        Frm.TxtOPBAL.Text = "150"
        Frm.Btnsave.PerformClick()
        Dim Id As Integer = Val(Tool.GetValue(Tool.structC.Con, "SELECT SRNO FROM PARTY WHERE NAME = 'RENT PAID'"))
        Assert.True(Id > 0, String.Join(" | ", Dialogs.Shown))
        Assert.Equal(Schedules("Expense"), CInt(Val(Tool.GetValue(Tool.structC.Con, "SELECT DBSIDE FROM PARTY WHERE SRNO = " & Id))))
        Assert.Equal("RENT PAID", Tool.GetValue(Tool.structY.Con, "SELECT PARTYNM FROM BALANCE WHERE SRNO = " & Id))
        Assert.Equal(150.0, Bal("OPBAL", Id))
        Assert.Contains("RENT PAID", Frm.DgLedger.Rows.Cast(Of DataGridViewRow).Select(Function(R) CStr(R.Cells(Frm.DgNAME.Name).Value)))
        Frm.Hide()
    End Sub

    <Fact>
    Public Sub Party_EmptyNameIsRefusedAndNothingIsSaved()
        Dim Frm As New Party
        Frm.OptionFlag = Frm.TRANSACTION
        Frm.Show()
        Frm.BtnNew.PerformClick()
        Dialogs.Shown.Clear()
        Frm.Btnsave.PerformClick()
        Application.DoEvents() : Threading.Thread.Sleep(300) : Application.DoEvents()
        Assert.Contains(Dialogs.Shown, Function(S) S.Contains("ACCOUNT NAME"))
        Assert.Equal("0", Tool.GetValue(Tool.structC.Con, "SELECT COUNT(*) FROM PARTY"))
        Frm.Hide()
    End Sub

    <Fact>
    Public Sub Party_AccountWhoseGroupHasAnApostropheIsCopiedFromAnotherCompany()
        Tool.COMPPATH = Tool.DATAPATH & "\2" : CreateDB.CheckDatabase(3) : Tool.COMPPATH = Tool.DATAPATH & "\1"
        Tool.DBQuery(Tool.structM.Con, "ALTER TABLE Company ADD COLUMN NGRPTYPE NUMBER,NGRPTSTR TEXT,NGLINK NUMBER", False)
        Tool.DBQuery(Tool.structM.Con, "INSERT INTO COMPANY (SRNO,NAME,NGRPTYPE) VALUES (2,'OTHER TRADERS',0)", False)
        Dim C2 As New Tool.MyDatabase
        C2.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Tool.DATAPATH & "\2\ACCDATA.MDB;Jet OLEDB:Database Password=" & RegTool.MstrPswd)
        Tool.DBQuery(C2.Con, "INSERT INTO ACCOUNT (SRNO,NAME,HEAD) VALUES (7,'PARTNER''S CAPITAL',0)", False)
        Tool.DBQuery(C2.Con, "INSERT INTO PARTY (SRNO,NAME,TYPE,DBSIDE,CRSIDE,DBGROUP,CRGROUP,BRANCH,SHORTNM) VALUES (1,'RAM CAPITAL'," & Transactions.T_EXPENSE & ",7,7,'PARTNER''S CAPITAL','PARTNER''S CAPITAL','ST. JOHN''S','D''SOUZA')", False)
        Tool.UpdtDBNullField(C2.Con, "PARTY", " SRNO=1")
        C2.Con.Close()
        Dim Frm As New Party
        Frm.OptionFlag = Frm.TRANSACTION
        Frm.Show()
        Frm.BtnCopy.PerformClick()
        ' Nothing in the form shows PnlCopyGrid, so it is shown here to reach BtnCopySel.
        Frm.PnlCopyGrid.Visible = True
        Frm.DgCopy.Item("dgCMARK", 0).Value = True
        Frm.BtnCopySel.PerformClick()
        Dim Id As Integer = Val(Tool.GetValue(Tool.structC.Con, "SELECT SRNO FROM PARTY WHERE NAME = 'RAM CAPITAL'"))
        Assert.True(Id > 0, String.Join(" | ", Dialogs.Shown))
        Assert.Equal("PARTNER'S CAPITAL", Tool.GetValue(Tool.structC.Con, "SELECT DBGROUP FROM PARTY WHERE SRNO = " & Id))
        Assert.Equal("PARTNER'S CAPITAL", Tool.GetValue(Tool.structC.Con, "SELECT A.NAME FROM ACCOUNT A, PARTY P WHERE A.SRNO = P.CRSIDE AND P.SRNO = " & Id))
        Assert.Equal("ST. JOHN'S|D'SOUZA", Tool.GetValue(Tool.structC.Con, "SELECT BRANCH & '|' & SHORTNM FROM PARTY WHERE SRNO = " & Id))
        Assert.Equal("PARTNER'S CAPITAL", Tool.GetValue(Tool.structY.Con, "SELECT DBNAME FROM BALANCE WHERE SRNO = " & Id))
        Frm.Hide()
    End Sub

    <Fact>
    Public Sub CBook_CashPaymentPostsToBalanceAndLedger()
        Dim Cash As Integer = Account("CASH", Transactions.T_CASH, "Asset", "Liabilities")
        Dim Rent As Integer = Account("RENT", Transactions.T_EXPENSE, "Expense", "Income")
        Dim Frm As CBook = PayCash(Cash, Rent, 500)
        Assert.Equal(500.0, Bal("DBBAL", Rent))
        Assert.Equal(500.0, Bal("CRBAL", Cash))
        Assert.Equal(-500.0, Bal("CLBAL", Cash))
        Assert.Equal("500", Tool.GetValue(Tool.structY.Con, "SELECT SUM(AMOUNT) FROM LEDGER WHERE DBACC = " & Rent & " AND ENTTYPE = " & Transactions.L_CASH))
        Frm.Hide()
    End Sub

    ''' <summary>A cash payment with other TDS writes the year's first journal under setup's journal start number, not the cash voucher's.</summary>
    <Fact>
    Public Sub CBook_TdsJournalTakesTheJournalStartNumber()
        Dim Cash As Integer = Account("CASH", Transactions.T_CASH, "Asset", "Liabilities")
        Dim Rent As Integer = Account("RENT", Transactions.T_EXPENSE, "Expense", "Income")
        Dim Tds As Integer = Account("TDS PAYABLE", Transactions.T_TDS, "Liabilities", "Asset")
        ' The year's setup of its own (Dispose gives the program its own back).
        Tool.SetParaSetup()
        Tool.SetupArr(Tool.SCVNO) = 3 : Tool.SetupArr(Tool.SJVNO) = 7
        Dim Frm As New CBook With {.OptionFlag = Transactions.BCHEQUE_CPAID}
        Frm.Show()
        Frm.BtnNew.PerformClick()
        Frm.TxtCash.SetHelpValue(Cash)
        Frm.DtDate.Text = "10/05/2024"
        Frm.DgParty.CurrentCell = Frm.DgParty.Rows.Cast(Of DataGridViewRow).First(Function(R) Val(R.Cells(Frm.DgPSrNo.Name).Value & "") = Rent).Cells(Frm.DgPName.Name)
        GetType(CBook).GetMethod("DgParty_CellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Frm, {Frm.DgParty, Nothing})
        Frm.TxtAMOUNT.Text = "1000"
        Frm.RdOth.Checked = True : Frm.TxtOTds.Text = "100" : Frm.TxtOTdsA.SetHelpValue(Tds)
        Frm.Btnsave.PerformClick()
        Assert.Equal("7", Tool.GetValue(Tool.structY.Con, "SELECT DJVNO FROM JOUR WHERE BCSRNO > 0") & "")
        Frm.Hide()
    End Sub

    ''' <summary>A package chosen and then unticked leaves its invoice line with no amount and no category.</summary>
    <Fact>
    Public Sub CBook_UntickedPackageLeavesNoCategory()
        Dim Frm As New CBook With {.OptionFlag = Transactions.BPAYSLIP_CRECEIVED}
        Frm.Show()
        Dim Package = GetType(CBook).GetMethod("Button5_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Dialogs.Yes.Add("VALRILIO INSTALLATION")
        Frm.ichkeXbrl.Checked = True
        Package.Invoke(Frm, {Frm.Button5, EventArgs.Empty})
        Dialogs.Yes.Remove("VALRILIO INSTALLATION")
        Assert.Equal("MULTI-USER", Frm.txtGCat4.Text)
        Frm.ichkeXbrl.Checked = False
        Package.Invoke(Frm, {Frm.Button5, EventArgs.Empty})
        Assert.Equal(0.0, Frm.txtAmt4.Value())
        Assert.Equal("", Frm.txtGCat4.Text)
        Frm.Hide()
    End Sub

    <Fact>
    Public Sub JVBook_VoucherDebitsAndCreditsBalance()
        Dim Cash As Integer = Account("CASH", Transactions.T_CASH, "Asset", "Liabilities")
        Dim Capital As Integer = Account("CAPITAL", Transactions.T_CAPITALACC, "Asset", "Liabilities")
        Dim Frm As New JVBook
        Frm.Show()
        PostJV(Frm, Cash, Capital, 1000)
        Assert.Equal(1000.0, Bal("DBBAL", Cash))
        Assert.Equal(1000.0, Bal("CRBAL", Capital))
        ' Two ledger rows, one for each side, that cancel out.
        Assert.Equal("2", Tool.GetValue(Tool.structY.Con, "SELECT COUNT(*) FROM LEDGER WHERE ENTTYPE = " & Transactions.L_JOUR))
        Assert.Equal(0.0, Val(Tool.GetValue(Tool.structY.Con, "SELECT SUM(AMOUNT) FROM LEDGER WHERE ENTTYPE = " & Transactions.L_JOUR)))
        Assert.Equal(1, Frm.DGrdLst.RowCount)
        ' The same account on both sides is refused and nothing more is posted.
        PostJV(Frm, Cash, Cash, 50)
        Assert.Equal("1", Tool.GetValue(Tool.structY.Con, "SELECT COUNT(*) FROM JOUR"))
        Assert.Equal(1000.0, Bal("DBBAL", Cash))
        Frm.Hide()
    End Sub

    <Fact>
    Public Sub LedgerAndBalanceSheetComeFromThePostedEntries()
        Dim Cash As Integer = Account("CASH", Transactions.T_CASH, "Asset", "Liabilities")
        Dim Capital As Integer = Account("CAPITAL", Transactions.T_CAPITALACC, "Asset", "Liabilities")
        Dim Sales As Integer = Account("SALES", Transactions.T_SALES, "Trading-Debit", "Trading-Credit")
        Dim Jv As New JVBook
        Jv.Show()
        PostJV(Jv, Cash, Capital, 1000)
        PostJV(Jv, Cash, Sales, 300)
        Jv.Hide()
        ' The general ledger of the cash account.
        Dim Led As New LedgerBook With {.OptionFlag = 1, .SelAcId = Cash}
        Led.Show()
        Led.BtnProceed_Click(Led, EventArgs.Empty)
        Assert.Equal(2, Led.DgDebit.RowCount)
        Assert.Contains("1300", Led.LblTotDB.Text)
        Led.Hide()
        ' The balance sheet: capital and the profit of the sale against the cash.
        Dim Bs As New RTRPLBS
        Bs.Flag = Bs.BLSHEET
        Bs.Show()
        Bs.RdDblSumm.Checked = True
        Bs.BtnProceed.PerformClick()
        Dim Total = Bs.Dg.Rows.Cast(Of DataGridViewRow).Last
        Assert.Equal("TOTAL", Total.Cells("DgDebDes").Value)
        Assert.Equal(1300.0, Val(Total.Cells("DgDebAmt").Value))
        Assert.Equal(1300.0, Val(Total.Cells("DgCredAmt").Value))
        Bs.Hide()
    End Sub

    <Fact>
    Public Sub RTRPLBS_EnterOnTheDetailTotalRowOpensNothing()
        Schedules("Current assets") = 7
        Tool.DBQuery(Tool.structC.Con, "INSERT INTO ACCOUNT (SRNO,NAME,HEAD) VALUES (7,'Current assets'," & Schedules("Asset") & ")", False)
        Dim Cash As Integer = Account("CASH", Transactions.T_CASH, "Current assets", "Liabilities")
        Dim Bank As Integer = Account("BANK", Transactions.T_BANK, "Current assets", "Liabilities")
        Dim Capital As Integer = Account("CAPITAL", Transactions.T_CAPITALACC, "Asset", "Liabilities")
        Dim Jv As New JVBook
        Jv.Show()
        PostJV(Jv, Cash, Capital, 1000)
        PostJV(Jv, Bank, Capital, 500)
        Jv.Hide()
        Dim Bs As New RTRPLBS
        Bs.Flag = Bs.BLSHEET
        Bs.Show()
        Bs.RdDblSumm.Checked = True
        Bs.BtnProceed.PerformClick()
        Dim Row = Bs.Dg.Rows.Cast(Of DataGridViewRow).First(Function(R) R.Cells("DgCredDes").Value & "" = "Current assets")
        Bs.Dg.CurrentCell = Row.Cells("DgCredDes")
        Dim Keys As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
        GetType(RTRPLBS).GetMethod("Dg_KeyDown", Keys).Invoke(Bs, {Bs.Dg, New KeyEventArgs(Windows.Forms.Keys.Enter)})
        Assert.Equal(3, Bs.DgDet.RowCount)
        ' Enter on the total row below the two accounts opens no ledger.
        Bs.DgDet.CurrentCell = Bs.DgDet.Item("DgDDesc", 2)
        GetType(RTRPLBS).GetMethod("DgDet_KeyDown", Keys).Invoke(Bs, {Bs.DgDet, New KeyEventArgs(Windows.Forms.Keys.Enter)})
        Assert.True(Bs.Enabled)
        Assert.Equal(3, Bs.DgDet.RowCount)
        Bs.Hide()
    End Sub

    <Fact>
    Public Sub RBANKCASH_DailyCashBookListsThePostedPayment()
        Dim Cash As Integer = Account("CASH", Transactions.T_CASH, "Asset", "Liabilities")
        Dim Rent As Integer = Account("RENT", Transactions.T_EXPENSE, "Expense", "Income")
        PayCash(Cash, Rent, 500).Hide()
        ' The cash book report of the year, as PrintOpt runs it.
        Tool.SetParaSetup()
        Tool.BLANKREPORTPATH = Support & "\SACCREPORT"
        Dim Frm As New RBANKCASH With {.Flag = RBANKCASH.RCASH}
        Frm.Show()
        Frm.txtBank.SetHelpValue(Cash)
        Frm.RdDailyBBook.Checked = True
        plbs.filestr = ""
        Frm.R_Bank()
        Assert.Contains("DAILY CASH BALANCE BOOK", plbs.filestr)
        ' The payment is listed under its party in the payment column, and closes the day.
        Assert.Matches("<td>RENT</td><td>-</td><td>\s*500\.00</td>", plbs.filestr)
        Assert.Matches("Day Closing :\s*500\.00 Cr", plbs.filestr)
        Assert.DoesNotContain("?part?", plbs.filestr)
        Frm.Hide()
    End Sub

    <Fact>
    Public Sub GoodsItems_NewItemIsSavedWithItsStockRowAndListed()
        Dim Frm As New GoodsItems
        Frm.Show()
        Frm.BtnNew.PerformClick()
        Frm.Btnsave.PerformClick()
        Assert.Contains(Dialogs.Shown, Function(S) S.Contains("GOODS NAME"))
        Frm.TxtName.Text = "STEEL PIPE"
        Frm.RdFinProd.Checked = True : Frm.RdKgs.Checked = True
        Frm.TxtSaleRate.Text = "75"
        Frm.Btnsave.PerformClick()
        Dim Id As Integer = Val(Tool.GetValue(Tool.structC.Con, "SELECT SRNO FROM GOODS WHERE NAME = 'STEEL PIPE'"))
        Assert.True(Id > 0, String.Join(" | ", Dialogs.Shown))
        Assert.Equal(75.0, Val(Tool.GetValue(Tool.structC.Con, "SELECT SALERATE FROM GOODS WHERE SRNO = " & Id)))
        Assert.Equal("STEEL PIPE", Tool.GetValue(Tool.structY.Con, "SELECT GNAME FROM SUBGOODS WHERE SRNO = " & Id))
        Assert.Equal(1, Frm.DGrdLst.RowCount)
        Assert.False(Frm.PnlEntry.Visible)
        Frm.Hide()
    End Sub

    <Fact>
    Public Sub SubGoods_OpeningStockIsSavedAndValued()
        Dim Frm As New SubGoods With {.Flag = 1}
        Frm.Show()
        Frm.BtnNew.PerformClick()
        Frm.TxtGNAME.Text = "CEMENT BAG"
        Frm.TxtOPBAL.Text = "10" : Frm.TxtOPRATE.Text = "5" : Frm.TxtPURRATE.Text = "6" : Frm.TxtCURSALE.Text = "8"
        Frm.Btnsave.PerformClick()
        Dim Id As Integer = Val(Tool.GetValue(Tool.structY.Con, "SELECT SRNO FROM SUBGOODS WHERE GNAME = 'CEMENT BAG'"))
        Assert.True(Id > 0, String.Join(" | ", Dialogs.Shown))
        Assert.Equal("CEMENT BAG", Tool.GetValue(Tool.structC.Con, "SELECT NAME FROM GOODS WHERE SRNO = " & Id))
        ' Balance 10: opening value 10 x 5, stock value 10 x 6, sale value 10 x 8.
        Assert.Equal(10.0, Val(Tool.GetValue(Tool.structY.Con, "SELECT CURBALQTY FROM SUBGOODS WHERE SRNO = " & Id)))
        Assert.Equal(50.0, Val(Tool.GetValue(Tool.structY.Con, "SELECT CUROPVAL FROM SUBGOODS WHERE SRNO = " & Id)))
        Assert.Equal(60.0, Val(Tool.GetValue(Tool.structY.Con, "SELECT CURBALVAL FROM SUBGOODS WHERE SRNO = " & Id)))
        Assert.Equal(80.0, Val(Tool.GetValue(Tool.structY.Con, "SELECT CURSAVAL FROM SUBGOODS WHERE SRNO = " & Id)))
        Assert.Equal(1, Frm.DGrdLst.RowCount)
        Frm.Hide()
    End Sub

    <Fact>
    Public Sub PurcSale_SalesInvoicePostsToBalanceAndLedgerAndIsListed()
        Dim Sales As Integer = Account("SALES", Transactions.T_SALES, "Trading-Debit", "Trading-Credit")
        Dim Customer As Integer = Account("RAM TRADERS", Transactions.T_CUSTOMER, "Asset", "Liabilities")
        Tool.SetParaSetup()
        Dim Frm As New PurcSale With {.OptionFlag = Transactions.T_SALES}
        Frm.Show()
        Frm.BtnNew.PerformClick()
        Frm.DtDATE.Text = "20/06/2024" : Frm.TxtBILL.Text = "15"
        Frm.TxtTradAcNm.SetHelpValue(Sales) : Frm.TxtPartyNm.SetHelpValue(Customer)
        Frm.CboBTYPE.SelectedIndex = 0
        Frm.TxtDISCV.Text = "1000" : Frm.CalcTotBillAmt()
        Frm.Btnsave.PerformClick()
        Assert.True(Tool.GetValue(Tool.structY.Con, "SELECT COUNT(*) FROM SALE") = "1", String.Join(" | ", Dialogs.Shown))
        Assert.Equal(1000.0, Bal("DBBAL", Customer))
        Assert.Equal(1000.0, Bal("CRBAL", Sales))
        Assert.Equal("1000", Tool.GetValue(Tool.structY.Con, "SELECT SUM(AMOUNT) FROM LEDGER WHERE DBACC = " & Customer & " AND ENTTYPE = " & Transactions.L_SALE))
        Assert.Equal(1, Frm.DGrdLst.RowCount)
        Assert.False(Frm.PnlEntry.Visible)
        Frm.Hide()
    End Sub

    <Fact>
    Public Sub PurcSale_RoundUpLeavesAWholeTotalAsItIs()
        Tool.SetParaSetup()
        Dim Frm As New PurcSale With {.OptionFlag = Transactions.T_SALES}
        Frm.Show()
        Frm.BtnNew.PerformClick()
        Frm.CboBTYPE.SelectedIndex = 0
        Frm.cboRndType.SelectedIndex = 1
        Frm.TxtDISCV.Text = "1000" : Frm.CalcTotBillAmt()
        Assert.Equal(0.0, Frm.TxtRNDOFF.Value)
        Assert.Equal(1000.0, Frm.TxtAMOUNT.Value)
        Frm.Hide()
    End Sub

    <Fact>
    Public Sub PurcSale_APurchaseLeavesTheSaleOfTheSameNumberAsItIs()
        Dim Customer As Integer = Account("RAM TRADERS", Transactions.T_CUSTOMER, "Asset", "Liabilities")
        Tool.SetParaSetup()
        For Each Bill In {New Object() {Transactions.T_SALES, "15"}, New Object() {Transactions.T_PURCHASE, "P9"}}
            Dim Frm As New PurcSale With {.OptionFlag = Bill(0)}
            Frm.Show()
            Frm.BtnNew.PerformClick()
            Frm.DtDATE.Text = "20/06/2024" : Frm.TxtBILL.Text = Bill(1)
            Frm.TxtTradAcNm.SetHelpValue(Account("TRADE " & Bill(1), Bill(0), "Trading-Debit", "Trading-Credit")) : Frm.TxtPartyNm.SetHelpValue(Customer)
            Frm.CboBTYPE.SelectedIndex = 0
            Frm.TxtDISCV.Text = "1000" : Frm.CalcTotBillAmt()
            Frm.Btnsave.PerformClick()
            Frm.Hide()
        Next
        Assert.True(Tool.GetValue(Tool.structY.Con, "SELECT COUNT(*) FROM PURCH") = "1", String.Join(" | ", Dialogs.Shown))
        Assert.Equal("15", Tool.GetValue(Tool.structY.Con, "SELECT PRNBILLNO FROM SALE") & "")
    End Sub

    <Fact>
    Public Sub FrmAutoEnt_MonthlyCashPaymentsArePostedForThePeriod()
        Dim Cash As Integer = Account("CASH", Transactions.T_CASH, "Asset", "Liabilities")
        Dim Rent As Integer = Account("RENT", Transactions.T_EXPENSE, "Expense", "Income")
        Dim Frm As New FrmAutoEnt
        Frm.Show()
        Frm.CboVoucType.SelectedIndex = 0
        Frm.TxtCash.SetHelpValue(Cash) : Frm.TxtParty.SetHelpValue(Rent)
        Frm.RdPeriod.Checked = True
        Frm.DtDate.Text = "01/04/2024" : Frm.DtEnd.Text = "30/06/2024"
        Frm.TxtFrom.Text = "1" : Frm.CboType.SelectedIndex = 1
        Frm.TxtAMOUNT.Text = "100" : Frm.TxtVariation.Text = "0"
        Frm.Btnsave.PerformClick()
        Assert.Equal(3, Frm.DgRec.RowCount)
        Assert.Equal("01/06/2024", Frm.DgRec.Rows(2).Cells(Frm.DgDate.Name).Value)
        Frm.BtnSaveRec.PerformClick()
        Assert.Equal("3", Tool.GetValue(Tool.structY.Con, "SELECT COUNT(*) FROM CBOOK WHERE BANK = " & Cash & " AND FLG = " & Transactions.BCHEQUE_CPAID))
        Assert.Equal(300.0, Bal("DBBAL", Rent))
        Assert.Equal(300.0, Bal("CRBAL", Cash))
        Assert.Equal("300", Tool.GetValue(Tool.structY.Con, "SELECT SUM(AMOUNT) FROM LEDGER WHERE DBACC = " & Rent & " AND ENTTYPE = " & Transactions.L_CASH))
        Frm.Hide()
    End Sub

    <Fact>
    Public Sub SoftSetup_SavedAccountsBecomeTheYearsSetup()
        Dim Cash As Integer = Account("CASH", Transactions.T_CASH, "Asset", "Liabilities")
        Dim Frm As New SoftSetup
        Frm.Show()
        Frm.cboCash.SelectedIndex = Frm.cboCash.Items.Cast(Of Object).ToList.FindIndex(Function(I) I.ToString.StartsWith("CASH "))
        Frm.TxtJVNo.Text = "7"
        Frm.Btnsave.PerformClick()
        Assert.True(Cash = CInt(Val(Tool.GetValue(Tool.structY.Con, "SELECT CASH FROM PARA"))), String.Join(" | ", Dialogs.Shown))
        Assert.Equal(Cash, CInt(Val(Tool.SetupArr(Tool.SCASHAC) & "")))
        Assert.Equal(7, CInt(Val(Tool.SetupArr(Tool.SJVNO) & "")))
        Frm.Hide()
    End Sub

    <Fact>
    Public Sub RSTKREG_GoodsStockDetailListsThePostedGoodsAndTheirBalance()
        Dim Sub1 As New SubGoods With {.Flag = 1}
        Sub1.Show()
        Sub1.BtnNew.PerformClick()
        Sub1.TxtGNAME.Text = "CEMENT BAG"
        Sub1.TxtOPBAL.Text = "0" : Sub1.TxtOPRATE.Text = "5" : Sub1.TxtPURRATE.Text = "6" : Sub1.TxtCURSALE.Text = "8"
        Sub1.Btnsave.PerformClick()
        Sub1.Hide()
        Dim Id As Integer = Val(Tool.GetValue(Tool.structY.Con, "SELECT SRNO FROM SUBGOODS WHERE GNAME = 'CEMENT BAG'"))
        ' A purchase of 12 at 5 and a sale of 5 at 8, as the bills post their goods lines.
        For Each Row In {New Object() {1, Transactions.BILL_IN, Transactions.G_IN, "20240510", "P-1", 12, 5}, New Object() {2, Transactions.BILL_OUT, Transactions.G_OUT, "20240620", "S-1", 5, 8}}
            Tool.DBQuery(Tool.structY.Con, "INSERT INTO GOODDET (SRNO,FLAG,TYPE,SLINK,[DATE],GOODS,GNAME,GCODE,PARTY,PARTYNM,REFNO,GREFNO,[COUNT],QTY,RATE,SALEQTY) VALUES (" &
                Row(0) & "," & Row(1) & "," & Row(2) & ",1,'" & Row(3) & "'," & Id & ",'CEMENT BAG','',1,'RAM TRADERS','" & Row(4) & "','',0," & Row(5) & "," & Row(6) & ",0)", False)
        Next
        Tool.SetParaSetup()
        Tool.BLANKREPORTPATH = Support & "\SACCREPORT"
        Global.My.MyProject.Forms.PrintOpt.RdSpec.Checked = True
        Dim Frm As New RSTKREG
        Frm.Show()
        Frm.TxtGoodsNm.SetHelpValue(Id)
        Frm.RdGoodStockDet.Checked = True
        plbs.filestr = ""
        Frm.R_StkReg()
        Assert.Contains("PURCHASE &amp; SALES OF GOODS/ITEMS", plbs.filestr)
        Assert.Matches("Purc\s+10/05\s+RAM TRADERS\s+P-1", plbs.filestr)
        Assert.Matches("Balance Qty : 7\.000\s+12\.000\s+5\.000\s+60\.00\s+40\.00", plbs.filestr)
        Frm.Hide()
    End Sub

    <Fact>
    Public Sub RSTKREG_GoodsStockDetailKeepsAPurchaseFullySold()
        Dim Sub1 As New SubGoods With {.Flag = 1}
        Sub1.Show()
        Sub1.BtnNew.PerformClick()
        Sub1.TxtGNAME.Text = "CEMENT BAG"
        Sub1.TxtOPBAL.Text = "0" : Sub1.TxtOPRATE.Text = "5" : Sub1.TxtPURRATE.Text = "6" : Sub1.TxtCURSALE.Text = "8"
        Sub1.Btnsave.PerformClick()
        Sub1.Hide()
        Dim Id As Integer = Val(Tool.GetValue(Tool.structY.Con, "SELECT SRNO FROM SUBGOODS WHERE GNAME = 'CEMENT BAG'"))
        ' Lot L1: 12 bought at 5, all 12 sold at 8 (the purchase's SALEQTY is then 12).
        For Each Row In {New Object() {1, Transactions.BILL_IN, Transactions.G_IN, "20240510", "P-1", 12}, New Object() {2, Transactions.BILL_OUT, Transactions.G_OUT, "20240620", "S-1", 0}}
            Tool.DBQuery(Tool.structY.Con, "INSERT INTO GOODDET (SRNO,FLAG,TYPE,SLINK,[DATE],GOODS,GNAME,GCODE,PARTY,PARTYNM,REFNO,GREFNO,[COUNT],QTY,RATE,SALEQTY) VALUES (" &
                Row(0) & "," & Row(1) & "," & Row(2) & ",1,'" & Row(3) & "'," & Id & ",'CEMENT BAG','',1,'RAM TRADERS','" & Row(4) & "','L1',0,12," & IIf(Row(0) = 1, 5, 8) & "," & Row(5) & ")", False)
        Next
        Tool.SetParaSetup()
        Tool.BLANKREPORTPATH = Support & "\SACCREPORT"
        Global.My.MyProject.Forms.PrintOpt.RdSpec.Checked = True
        Dim Frm As New RSTKREG
        Frm.Show()
        Frm.TxtGoodsNm.SetHelpValue(Id)
        Frm.RdGoodStockDet.Checked = True
        plbs.filestr = ""
        Frm.R_StkReg()
        Frm.Hide()
        Assert.Matches("Purc\s+10/05\s+RAM TRADERS\s+P-1", plbs.filestr)
        Assert.Matches("Balance Qty : 0\.000\s+12\.000\s+12\.000", plbs.filestr)
    End Sub

    <Fact>
    Public Sub DataRectify_LedgerRectifierRepostsTheBankBook()
        Dim Bank As Integer = Account("STATE BANK", Transactions.T_BANK, "Asset", "Liabilities")
        Dim Rent As Integer = Account("RENT", Transactions.T_EXPENSE, "Expense", "Income")
        ' A cheque of 700 paid to RENT, as BBook keeps it (amount signed), not yet in the ledger.
        Tool.DBQuery(Tool.structY.Con, "INSERT INTO BBOOK (SRNO,BANK,FLG,[DATE],ADATE,PARTY,PARTYNM,AMOUNT,PAMOUNT,CHQNO,REMARK,CMONTH) VALUES (1," & Bank & "," & Transactions.BCHEQUE_CPAID & ",'20240612','20240612'," & Rent & ",'RENT',-700,700,'123456','',6)", False)
        Dim Frm As New DataRectify
        Frm.Show()
        Frm.rdLedger.Checked = True
        For Each Chk In {Frm.ChkLCash, Frm.ChkLJour, Frm.ChkLPurc, Frm.ChkLSale, Frm.ChkLCNote, Frm.ChkLDNote, Frm.ChkLInvClrnce, Frm.ChkLTDS, Frm.ChkLExpend, Frm.ChkLAdvance}
            Chk.Checked = False
        Next
        Frm.BtnRectify.PerformClick()
        Assert.Contains(Dialogs.Shown, Function(S) S.Contains("Data Rectification completed"))
        Assert.Equal("700", Tool.GetValue(Tool.structY.Con, "SELECT SUM(AMOUNT) FROM LEDGER WHERE DBACC = " & Rent & " AND CRACC = " & Bank & " AND ENTTYPE = " & Transactions.L_BANK))
        Assert.Equal(700.0, Bal("DBBAL", Rent))
        Assert.Equal(700.0, Bal("CRBAL", Bank))
    End Sub
    <Fact>
    Public Sub RTRIAL_TrialBalanceFiguresComeFromThePostedEntries()
        Dim Cash As Integer = Account("CASH", Transactions.T_CASH, "Asset", "Liabilities")
        Dim Capital As Integer = Account("CAPITAL", Transactions.T_CAPITALACC, "Asset", "Liabilities")
        Dim Sales As Integer = Account("SALES", Transactions.T_SALES, "Trading-Debit", "Trading-Credit")
        Dim Jv As New JVBook
        Jv.Show()
        PostJV(Jv, Cash, Capital, 1000)
        PostJV(Jv, Cash, Sales, 300)
        Jv.Hide()
        Dim Frm As New RTRIAL
        Frm.Show()
        Dim Rows = Frm.Dg.Rows.Cast(Of DataGridViewRow).ToDictionary(Function(R) R.Cells(0).Value.ToString, Function(R) R.Cells(1).Value & "/" & R.Cells(2).Value)
        Assert.Equal("1300.00/", Rows("CASH"))
        Assert.Equal("/1000.00", Rows("CAPITAL"))
        Assert.Equal("/300.00", Rows("SALES"))
        Assert.Equal("1300.00/1300.00", Rows("TOTAL"))
        Frm.Hide()
    End Sub

    <Fact>
    Public Sub OpBalance_FilterMatchingNoAccountShowsZeroTotals()
        Account("CASH", Transactions.T_CASH, "Asset", "Liabilities")
        Dim Frm As New OpBalance
        Frm.Show()
        Dim Before As Integer = Dialogs.Shown.Count
        ' No account has a debit opening balance, so the list is empty.
        Frm.RdOpDB.Checked = True
        Assert.Equal(0, Frm.DGrdLst.RowCount)
        Assert.Equal(Before, Dialogs.Shown.Count)
        Assert.Equal("0", Frm.LblTotOpDBBal.Text)
        Frm.Hide()
    End Sub

    <Fact>
    Public Sub OpBalance_CsvExportThatCannotWriteItsFileSaysSo()
        Account("CASH", Transactions.T_CASH, "Asset", "Liabilities")
        Dim Frm As New OpBalance
        Frm.Show()
        Dim Kept As String = Tool.REPORTPATH
        ' The report folder is not there, so the CSV file cannot be written.
        Tool.REPORTPATH = Path.Combine(Path.GetTempPath(), "ValriLioNoFolder" & Guid.NewGuid.ToString("N"), "OPBAL")
        Try
            Dim Before As Integer = Dialogs.Shown.Count
            Frm.btnCSV.PerformClick()
            Assert.True(Dialogs.Shown.Count > Before)
            Assert.False(Frm.ProgressBar1.Visible)
        Finally
            Tool.REPORTPATH = Kept
        End Try
        Frm.Hide()
    End Sub

    <Fact>
    Public Sub RBAL_BalanceListShowsOpeningDebitCreditAndClosing()
        Dim Cash As Integer = Account("CASH", Transactions.T_CASH, "Asset", "Liabilities")
        Dim Capital As Integer = Account("CAPITAL", Transactions.T_CAPITALACC, "Asset", "Liabilities")
        Tool.DBQuery(Tool.structY.Con, "UPDATE BALANCE SET OPBAL = 200 WHERE SRNO = " & Cash, False)
        Transactions.UpDtClBal(Cash)
        Dim Jv As New JVBook
        Jv.Show()
        PostJV(Jv, Cash, Capital, 1000)
        Jv.Hide()
        Dim Frm As New RBAL
        Frm.Show()
        Dim Row = Frm.Dg.Rows.Cast(Of DataGridViewRow).First(Function(R) R.Cells(0).Value = "CASH")
        Assert.Equal({"200.00", "1000.00", "0.00", "1200.00"}, Enumerable.Range(1, 4).Select(Function(I) Row.Cells(I).Value.ToString))
        Frm.Hide()
    End Sub

    <Fact>
    Public Sub RJOUR_JournalRegisterAndDayBookListTheVoucherOnce()
        Dim Cash As Integer = Account("CASH", Transactions.T_CASH, "Asset", "Liabilities")
        Dim Capital As Integer = Account("CAPITAL", Transactions.T_CAPITALACC, "Asset", "Liabilities")
        Dim Jv As New JVBook
        Jv.Show()
        PostJV(Jv, Cash, Capital, 1000)
        Jv.Hide()
        For Each Flag In {RJOUR.RJVOUCHER, RJOUR.RDAILYACC}
            Dim Frm As New RJOUR With {.Flag = Flag}
            Frm.Show()
            Assert.Equal(2, Frm.Dg.RowCount)
            Assert.Equal("15/06/2024", Frm.Dg.Rows(0).Cells("DgDate").Value)
            ' The register shows the names the voucher was entered under, the day book those of the ledger.
            Assert.Equal(If(Flag = RJOUR.RJVOUCHER, "DR|CR", "CASH|CAPITAL") & "|1000.00", Frm.Dg.Rows(0).Cells("DgDebit").Value & "|" & Frm.Dg.Rows(0).Cells("DgCredit").Value & "|" & Frm.Dg.Rows(0).Cells("DgAmount").Value)
            Frm.Hide()
        Next
    End Sub

    <Fact>
    Public Sub SoftSetup_AutoJVCarriesTheGrossAndNetProfitAndIsCleared()
        Dim Cash As Integer = Account("CASH", Transactions.T_CASH, "Asset", "Liabilities")
        Dim Sales As Integer = Account("SALES", Transactions.T_SALES, "Trading-Debit", "Trading-Credit")
        Dim GpTrad As Integer = Account("GROSS PROFIT C/D", Transactions.T_SALES, "Trading-Debit", "Trading-Credit")
        Dim GpPl As Integer = Account("GROSS PROFIT B/D", Transactions.T_SALES, "Expense", "Income")
        Dim NpPl As Integer = Account("NET PROFIT", Transactions.T_SALES, "Expense", "Income")
        Dim Capital As Integer = Account("CAPITAL", Transactions.T_CAPITALACC, "Asset", "Liabilities")
        Dim Jv As New JVBook
        Jv.Show()
        PostJV(Jv, Cash, Sales, 300)
        Jv.Hide()
        Dim Frm As New SoftSetup
        Frm.Show()
        For Each Pair In {({Frm.CboGrProfAc, "GROSS PROFIT C/D "}), ({Frm.CboGrProfAc1, "GROSS PROFIT B/D "}), ({Frm.CboPLNtProfAc, "NET PROFIT "}), ({Frm.CboPnlAcc, "CAPITAL "})}
            Dim Cbo As ComboBox = Pair(0)
            Cbo.SelectedIndex = Cbo.Items.Cast(Of Object).ToList.FindIndex(Function(I) I.ToString.StartsWith(Pair(1)))
        Next
        Frm.RdFRepA.Checked = True
        Dim Click = Sub(Name As String) GetType(SoftSetup).GetMethod(Name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Frm, {Frm, EventArgs.Empty})
        Click("BtnJVAcc_Click")
        Assert.True(Bal("DBBAL", GpTrad) = 300, String.Join(" | ", Dialogs.Shown))
        Assert.Equal(300.0, Bal("CRBAL", GpPl))
        Assert.Equal(300.0, Bal("DBBAL", NpPl))
        Assert.Equal(300.0, Bal("CRBAL", Capital))
        Assert.Equal("2", Tool.GetValue(Tool.structY.Con, "SELECT COUNT(*) FROM JOUR WHERE DJVNO = 'AUTO'"))
        Click("BtnClrJV_Click")
        Assert.Equal(0.0, Bal("CRBAL", Capital))
        Assert.Equal("0", Tool.GetValue(Tool.structY.Con, "SELECT COUNT(*) FROM LEDGER WHERE ENTTYPE = " & Transactions.L_JOUR & " AND REFNO = 'AUTO'"))
        Frm.Hide()
    End Sub
    <Fact>
    Public Sub GEnvelope_UserFormatIsSavedAndListed()
        Dim SavedEnv As String = Tool.UsrEnvPath
        Tool.UsrEnvPath = Tool.EXEPATH & "\UENVELOP"
        Try
            Dim Frm As New GEnvelope
            Frm.Show()
            Frm.CboFormat.SelectedIndex = 4
            Frm.BtnUsrDef.PerformClick()
            Frm.BtnUNew.PerformClick()
            Frm.TxtUFormNm.Text = "Window Env"
            Frm.TxtUDescr.Text = "DL with window"
            Frm.BtnUSave.PerformClick()
            Assert.Equal("WINDOW ENV.DOC", Tool.GetValue(Tool.structM.Con, "SELECT FLNAME FROM UENV WHERE FORMNAME = 'WINDOW ENV'"))
            Assert.Contains(Frm.cboUFormat.Items.Cast(Of Object), Function(I) I.ToString.StartsWith("WINDOW ENV "))
            Assert.Equal(1, Frm.DgUForm.RowCount)
            Frm.Hide()
        Finally
            Tool.UsrEnvPath = SavedEnv
        End Try
    End Sub

    <Fact>
    Public Sub GEnvelope_EveryPartysEnvelopeKeepsItsLastLine()
        Account("RAM TRADERS", Transactions.T_CUSTOMER, "Asset", "Liabilities")
        Account("SHYAM TRADERS", Transactions.T_CUSTOMER, "Asset", "Liabilities")
        Dim SavedPaths() As String = {Tool.REPORTPATH, Tool.WordPath}
        Tool.REPORTPATH = Tool.EXEPATH : Tool.WordPath = "/bin/true"
        Try
            Dim Frm As New GEnvelope
            Frm.Show()
            Frm.CboFormat.SelectedIndex = 0
            Frm.OptCust.Checked = True
            Frm.chkSelectAll.Checked = True
            Frm.BtnPrint.PerformClick()
            Frm.Hide()
            ' The C6 format ends with the phone line; the page break must not take the first one's.
            Dim Doc As String = File.ReadAllText(Path.Combine(Tool.EXEPATH, "ENVELOPEC6.doc"))
            Assert.Equal(2, Text.RegularExpressions.Regex.Matches(Doc, "Ph\. :").Count)
        Finally
            Tool.REPORTPATH = SavedPaths(0) : Tool.WordPath = SavedPaths(1)
        End Try
    End Sub

    <Fact>
    Public Sub RPSREG_TextSalesRegisterListsTheInvoicesAndTheirTotal()
        Dim Sales As Integer = Account("SALES", Transactions.T_SALES, "Trading-Debit", "Trading-Credit")
        Dim Customer As Integer = Account("RAM TRADERS", Transactions.T_CUSTOMER, "Asset", "Liabilities")
        Tool.SetParaSetup()
        Dim Bills As New PurcSale With {.OptionFlag = Transactions.T_SALES}
        Bills.Show()
        For Each Bill In {New Object() {"20/06/2024", "15", "1000"}, New Object() {"25/06/2024", "16", "250"}}
            Bills.BtnNew.PerformClick()
            Bills.DtDATE.Text = Bill(0) : Bills.TxtBILL.Text = Bill(1)
            Bills.TxtTradAcNm.SetHelpValue(Sales) : Bills.TxtPartyNm.SetHelpValue(Customer)
            Bills.CboBTYPE.SelectedIndex = 0
            Bills.TxtDISCV.Text = Bill(2) : Bills.CalcTotBillAmt()
            Bills.Btnsave.PerformClick()
        Next
        Bills.Hide()
        ' The summary register printed for DOS, as PrintOpt's Generate runs it.
        Dim Opt As New PrintOpt With {.DosFlg = True}
        Opt.Show()
        Dim Frm As New RPSREG With {.Flag = Transactions.T_SALES}
        Frm.Show()
        Frm.RdSummary.Checked = True
        plbs.filestr = ""
        Frm.R_PurSal()
        Opt.Close() : Frm.Hide()
        Assert.Contains("SALES REGISTER : SUMMARY", plbs.filestr)
        Assert.Matches("20/06/2024\s+15\s+RAM TRADERS\s+1000\.00", plbs.filestr)
        Assert.Matches("25/06/2024\s+16\s+RAM TRADERS\s+250\.00", plbs.filestr)
        Assert.Matches("\n {65} *1250\.00\r?\n", plbs.filestr)
    End Sub

    <Fact>
    Public Sub FrmMoveDet_CashPaymentOfAnAccountMovesToTheOtherCompany()
        Dim Cash As Integer = Account("CASH", Transactions.T_CASH, "Asset", "Liabilities")
        Dim Rent As Integer = Account("RENT", Transactions.T_EXPENSE, "Expense", "Income")
        PayCash(Cash, Rent, 500).Hide()
        Tool.DBQuery(Tool.structY.Con, "UPDATE CBOOK SET REMARK = 'MAY''S RENT'", False)
        ' Company 2 with its books of the same year.
        Tool.COMPPATH = Tool.DATAPATH & "\2" : Tool.YEARPATH = Tool.COMPPATH & "\2024"
        CreateDB.CheckDatabase(3) : CreateDB.CheckDatabase(4)
        Tool.COMPPATH = Tool.DATAPATH & "\1" : Tool.YEARPATH = Tool.COMPPATH & "\2024"
        Tool.DBQuery(Tool.structM.Con, "INSERT INTO COMPANY (SRNO,NAME) VALUES (2,'OTHER TRADERS')", False)
        Dim Frm As New FrmMoveDet
        Frm.Show()
        Frm.CboAcc.SetHelpValue(Rent)
        Frm.CboCmpList.SelectedIndex = 0
        Frm.ChkRem.Checked = True
        Frm.BtnProceed.PerformClick()
        Frm.Close()
        Assert.Contains("ACCOUNT DETAIL TRANSFERRED SUCCESSFULLY ...", Dialogs.Shown)
        Dim Pswd As String = ";Jet OLEDB:Database Password=" & RegTool.MstrPswd
        Dim C2 As New Tool.MyDatabase, Y2 As New Tool.MyDatabase
        C2.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Tool.DATAPATH & "\2\ACCDATA.MDB" & Pswd)
        Y2.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Tool.DATAPATH & "\2\2024\ACCYEAR.MDB" & Pswd)
        Try
            Dim Rent2 As Integer = Val(Tool.GetValue(C2.Con, "SELECT SRNO FROM PARTY WHERE NAME = 'RENT'"))
            Dim Cash2 As Integer = Val(Tool.GetValue(C2.Con, "SELECT SRNO FROM PARTY WHERE NAME = 'CASH'"))
            Assert.True(Rent2 > 0 And Cash2 > 0, String.Join(" | ", Dialogs.Shown))
            Assert.Equal("MAY'S RENT", Tool.GetValue(Y2.Con, "SELECT REMARK FROM CBOOK WHERE PARTY = " & Rent2 & " AND BANK = " & Cash2))
            Assert.Equal("500", Tool.GetValue(Y2.Con, "SELECT PAMOUNT FROM CBOOK WHERE PARTY = " & Rent2 & " AND BANK = " & Cash2))
            Assert.Equal(500.0, Val(Tool.GetValue(Y2.Con, "SELECT DBBAL FROM BALANCE WHERE SRNO = " & Rent2)))
            Assert.Equal(500.0, Val(Tool.GetValue(Y2.Con, "SELECT CRBAL FROM BALANCE WHERE SRNO = " & Cash2)))
            ' Moved, not copied: this company's book and balances no longer hold it.
            Assert.Equal("0", Tool.GetValue(Tool.structY.Con, "SELECT COUNT(*) FROM CBOOK"))
            Assert.Equal(0.0, Bal("DBBAL", Rent))
        Finally
            C2.Con.Close() : Y2.Con.Close()
        End Try
    End Sub
End Class
