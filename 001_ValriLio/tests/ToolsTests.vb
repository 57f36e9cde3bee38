Imports ValriLio

''' <summary>
''' The tools of MDISAcc's Tools menu as it opens them behind the licence check: merging an account
''' (MergeAcc), a schedule (MergeGrp) and goods (GMergeGds), carrying the previous year's balances
''' forward (PrevData), the report manager (RepMgr), the printer codes (PrintSetup), signing a PDF
''' (PdfSigner) and the mail merge (Email), each driven through its own buttons on entries the
''' forms make.
''' </summary>
Public Class ToolsTests
    Implements IDisposable

    Private ReadOnly Saved() As Object = {Tool.EXEPATH, Tool.LanFilePath, Tool.eSUPPORTPATH, Tool.DATAPATH, Tool.COMPPATH, Tool.YEARPATH, Tool.GCOMPPATH, Tool.CurrYear, Tool.CompanyID, Tool.structM, Tool.structC, Tool.structY, Tool.REPORTPATH, Tool.CurrUserType}
    Private Shared ReadOnly Support As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ASUPPORT")
    Private Shared ReadOnly Pswd As String = ";Jet OLEDB:Database Password=" & RegTool.MstrPswd
    Private ReadOnly Root As String
    Private Shared Schedules As New Dictionary(Of String, Integer)

    ''' <summary>
    ''' A new data folder with company 1 and its year 2024 open as the program's structM/structC/
    ''' structY (the previous year 2023 listed in its YEAR table), and the root schedules of the
    ''' statements in ACCOUNT (codes A, B for the balance sheet, as the carry-forward reads them).
    ''' </summary>
    Public Sub New()
        Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "sShortDate", "dd/MM/yyyy")
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
        Root = Path.Combine(Path.GetTempPath(), "ValriLioTools" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(Root)
        Tool.EXEPATH = Root : Tool.LanFilePath = Root : Tool.eSUPPORTPATH = Support
        Tool.DATAPATH = Root & "\ADATA" : Tool.COMPPATH = Tool.DATAPATH & "\1" : Tool.GCOMPPATH = Tool.COMPPATH
        Tool.CurrYear = 2024 : Tool.CompanyID = 1 : Tool.CurrUserType = "1"
        CreateDB.CheckDatabase(2) : CreateDB.CheckDatabase(3)
        Tool.structM.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Tool.DATAPATH & "\MASTERS.MDB" & Pswd)
        Tool.structC.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Tool.COMPPATH & "\ACCDATA.MDB" & Pswd)
        OpenYear(2024)
        DateModule.SetSystemDateSeting()
        Tool.DBQuery(Tool.structM.Con, "INSERT INTO COMPANY (SRNO,NAME,EMAIL) VALUES (1,'TOOLS TRADERS','tools@example.com')", False)
        Tool.DBQuery(Tool.structC.Con, "INSERT INTO [YEAR] ([YEAR]) VALUES (2023)", False)
        Tool.SetCompArr(1)
        Tool.SetParaSetup() : GstTool.SetGSetup() : ATool.SetASetup()
        Dialogs.Watch()
        Dialogs.Shown.Clear()
        Global.My.MyProject.Forms.MDISAcc = Nothing
        Schedules.Clear()
        For Each Nm As String In {"Asset", "Liabilities", "Expense", "Income", "Debtors"}
            Schedules(Nm) = Schedules.Count + 1
            Tool.DBQuery(Tool.structC.Con, "INSERT INTO ACCOUNT (SRNO,NAME,CODE,HEAD) VALUES (" & Schedules(Nm) & ",'" & Nm & "','" & IIf(Nm = "Liabilities", "B", Nm.Substring(0, 1)) & "',0)", False)
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dialogs.Yes.Clear()
        Tool.structM.Con.Close() : Tool.structC.Con.Close() : Tool.structY.Con.Close()
        Tool.EXEPATH = Saved(0) : Tool.LanFilePath = Saved(1) : Tool.eSUPPORTPATH = Saved(2)
        Tool.DATAPATH = Saved(3) : Tool.COMPPATH = Saved(4) : Tool.YEARPATH = Saved(5) : Tool.GCOMPPATH = Saved(6)
        Tool.CurrYear = Saved(7) : Tool.CompanyID = Saved(8)
        Tool.structM = Saved(9) : Tool.structC = Saved(10) : Tool.structY = Saved(11) : Tool.REPORTPATH = Saved(12) : Tool.CurrUserType = Saved(13)
    End Sub

    ''' <summary>The main window as Company's Proceed hands it on: its Tools menu opens the forms as the program's own instances.</summary>
    Private Shared ReadOnly Property Main As MDISAcc
        Get
            Return Global.My.MyProject.Forms.MDISAcc
        End Get
    End Property

    ''' <summary>Year xYear of company 1 made and open as structY, as Tool.ChangeYear opens it.</summary>
    Private Shared Sub OpenYear(ByVal xYear As Integer)
        If Tool.structY.Con IsNot Nothing Then Tool.structY.Con.Close()
        Tool.YEARPATH = Tool.COMPPATH & "\" & xYear
        CreateDB.CheckDatabase(4)
        Tool.structY.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Tool.YEARPATH & "\ACCYEAR.MDB" & Pswd)
    End Sub

    ''' <summary>An account as the program keeps it: its PARTY row and its BALANCE row of the open year.</summary>
    Private Shared Function Account(ByVal Name As String, ByVal Type As Integer, ByVal DbSch As String, ByVal CrSch As String, Optional ByVal Email As String = "") As Integer
        Dim Id As Integer = Tool.GetNextId(Tool.structC.Con, "PARTY", -1)
        Tool.DBQuery(Tool.structC.Con, "INSERT INTO PARTY (SRNO,NAME,TYPE,DBSIDE,CRSIDE,DBGROUP,CRGROUP,EMAIL) VALUES (" & Id & ",'" & Name & "'," & Type & "," & Schedules(DbSch) & "," & Schedules(CrSch) & ",'" & DbSch & "','" & CrSch & "','" & Email & "')", False)
        Balance(Id)
        Return Id
    End Function

    ''' <summary>The BALANCE row of account xId in the open year.</summary>
    Private Shared Sub Balance(ByVal xId As Integer)
        Dim Db As Integer = Val(Tool.GetValue(Tool.structC.Con, "SELECT DBSIDE FROM PARTY WHERE SRNO = " & xId)), Cr As Integer = Val(Tool.GetValue(Tool.structC.Con, "SELECT CRSIDE FROM PARTY WHERE SRNO = " & xId))
        Tool.DBQuery(Tool.structY.Con, "INSERT INTO BALANCE (SRNO,PARTYNM,TYPE,DBID,CRID) SELECT " & xId & ",'" & Tool.GetValue(Tool.structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & xId) & "',0," & Db & "," & Cr, True, True, " SRNO=" & xId)
    End Sub

    Private Shared Function Bal(ByVal Field As String, ByVal Id As Integer) As Double
        Return Val(Tool.GetValue(Tool.structY.Con, "SELECT " & Field & " FROM BALANCE WHERE SRNO = " & Id))
    End Function

    ''' <summary>A journal voucher of 15/06 of the open year saved through JVBook's entry panel.</summary>
    Private Shared Sub PostJV(ByVal DbId As Integer, ByVal CrId As Integer, ByVal Amount As Double)
        Dim Frm As New JVBook
        Frm.Show()
        Frm.BtnNew.PerformClick()
        Frm.DtDate.Text = "15/06/" & Tool.CurrYear
        Frm.TxtDebit.Text = "DR" : Frm.DbAcId = DbId
        Frm.TxtCredit.Text = "CR" : Frm.CrAcId = CrId
        Frm.TxtAMOUNT.Text = Amount.ToString
        Frm.Btnsave.PerformClick()
        Frm.Close()
    End Sub

    ''' <summary>Waits for the message boxes the last click raised to be answered.</summary>
    Private Shared Sub Settle()
        Application.DoEvents() : Threading.Thread.Sleep(300) : Application.DoEvents()
    End Sub

    <Fact>
    Public Sub MergeAcc_TheAccountLeftHoldsBothAccountsEntries()
        Dim Cash As Integer = Account("CASH", Transactions.T_CASH, "Asset", "Liabilities")
        Dim Rent As Integer = Account("RENT", Transactions.T_EXPENSE, "Expense", "Income")
        Dim RentPaid As Integer = Account("RENT PAID", Transactions.T_EXPENSE, "Expense", "Income")
        PostJV(Rent, Cash, 300) : PostJV(RentPaid, Cash, 200)
        Main.MERGEACCOUNTToolStripMenuItem.PerformClick()
        Dim Frm As MergeAcc = Global.My.MyProject.Forms.MergeAcc
        Frm.TxtFromAc.SetHelpValue(Rent) : Frm.TxtToAc.SetHelpValue(RentPaid)
        Dialogs.Yes.Add("continue")
        Frm.BtnMerge.PerformClick()
        Frm.Close()
        Assert.True(Dialogs.Shown.Contains("Account Has been Merged !"), String.Join(" | ", Dialogs.Shown))
        Assert.Equal("2", Tool.GetValue(Tool.structY.Con, "SELECT COUNT(*) FROM JOUR WHERE ACC = " & RentPaid))
        Assert.Equal("2", Tool.GetValue(Tool.structY.Con, "SELECT COUNT(*) FROM LEDGER WHERE DBACC = " & RentPaid))
        Assert.Equal(500.0, Bal("DBBAL", RentPaid))
        Assert.Equal(0.0, Bal("DBBAL", Rent))
    End Sub

    <Fact>
    Public Sub MergeAcc_AnAccountIntoItselfIsRefused()
        Dim Cash As Integer = Account("CASH", Transactions.T_CASH, "Asset", "Liabilities")
        Dim Rent As Integer = Account("RENT", Transactions.T_EXPENSE, "Expense", "Income")
        PostJV(Rent, Cash, 300)
        Dim Frm As New MergeAcc
        Frm.Show()
        Frm.TxtFromAc.SetHelpValue(Rent) : Frm.TxtToAc.SetHelpValue(Rent)
        Frm.BtnMerge.PerformClick()
        Settle()
        Frm.Close()
        Assert.Contains(Dialogs.Shown, Function(S) S.Contains("SHOULD NOT BE SAME"))
        Assert.Equal(300.0, Bal("DBBAL", Rent))
    End Sub

    <Fact>
    Public Sub MergeGrp_TheSchedulesAccountsMoveToTheOther()
        Dim Buyer As Integer = Account("BUYER", Transactions.T_CUSTOMER, "Debtors", "Liabilities")
        Dim Dealer As Integer = Account("DEALER", Transactions.T_CUSTOMER, "Debtors", "Debtors")
        Dim Cash As Integer = Account("CASH", Transactions.T_CASH, "Asset", "Liabilities")
        Main.SCHEDULETOSCHEDULEToolStripMenuItem.PerformClick()
        Dim Frm As MergeGrp = Global.My.MyProject.Forms.MergeGrp
        Frm.TxtFromSch.SetHelpValue(Schedules("Debtors")) : Frm.TxtToSch.SetHelpValue(Schedules("Asset"))
        Dialogs.Yes.Add("move the accounts")
        Frm.BtnMerge.PerformClick()
        Frm.Close()
        Assert.Contains("2 ACCOUNT(S) MOVED TO Asset", Dialogs.Shown)
        Assert.Equal("0", Tool.GetValue(Tool.structC.Con, "SELECT COUNT(*) FROM PARTY WHERE DBSIDE = " & Schedules("Debtors") & " OR CRSIDE = " & Schedules("Debtors")))
        Assert.Equal("Asset", Tool.GetValue(Tool.structC.Con, "SELECT CRGROUP FROM PARTY WHERE SRNO = " & Dealer))
        Assert.Equal(CDbl(Schedules("Asset")), Bal("DBID", Buyer))
        Assert.Equal(CDbl(Schedules("Liabilities")), Bal("CRID", Buyer))
        Assert.Equal("Liabilities", Tool.GetValue(Tool.structC.Con, "SELECT CRGROUP FROM PARTY WHERE SRNO = " & Cash))
    End Sub

    <Fact>
    Public Sub MergeGrp_WithoutASchedulePickedNothingMoves()
        Dim Buyer As Integer = Account("BUYER", Transactions.T_CUSTOMER, "Debtors", "Liabilities")
        Dim Frm As New MergeGrp
        Frm.Show()
        Frm.TxtToSch.SetHelpValue(Schedules("Asset"))
        Frm.BtnMerge.PerformClick()
        Settle()
        Frm.Close()
        Assert.Contains("SELECT BOTH SCHEDULES !", Dialogs.Shown)
        Assert.Equal(CDbl(Schedules("Debtors")), Bal("DBID", Buyer))
    End Sub

    ''' <summary>Opening stock of xQty at 12 for goods xGoods, saved through GOpGoods.</summary>
    Private Shared Sub OpeningStock(ByVal xGoods As Integer, ByVal xQty As Double)
        Dim Frm As New GOpGoods
        Frm.Show()
        Frm.BtnGNew.PerformClick()
        Frm.TxtGoods.SetHelpValue(xGoods)
        Frm.TxtQTY.Text = xQty.ToString
        Frm.TxtRATE.Text = "12"
        Frm.BtnGSave.PerformClick()
        Frm.BtnGBack.PerformClick()
        Frm.Close()
    End Sub

    <Fact>
    Public Sub GMergeGds_TheGoodsLeftHoldsBothGoodsLinesAndStock()
        For Each G In {"1,'STEEL ROD'", "2,'STEEL BAR'"}
            Tool.DBQuery(Tool.structC.Con, "INSERT INTO GGOODS (SRNO,NAME,GSTRT,GTYPE,GTYPESTR1) VALUES (" & G & ",18,0,'G')", False)
            Tool.DBQuery(Tool.structY.Con, "INSERT INTO GSUBGOODS (SRNO) VALUES (" & G.Split(","c)(0) & ")", True, True, " SRNO=" & G.Split(","c)(0))
        Next
        OpeningStock(1, 50) : OpeningStock(2, 20)
        Main.MERGEGOODSToolStripMenuItem.PerformClick()
        Dim Frm As GMergeGds = Global.My.MyProject.Forms.GMergeGds
        Frm.TxtFromGds.SetHelpValue(1) : Frm.TxtToGds.SetHelpValue(2)
        Dialogs.Yes.Add("Do you wish to merge")
        Frm.BtnMerge.PerformClick()
        Frm.Close()
        Assert.Contains("GOODS MERGED INTO STEEL BAR", Dialogs.Shown)
        Assert.Equal("2", Tool.GetValue(Tool.structY.Con, "SELECT COUNT(*) FROM GGOODDET WHERE GOODS = 2 AND GNAME = 'STEEL BAR'"))
        Assert.Equal("70", Tool.GetValue(Tool.structY.Con, "SELECT CURBALQTY FROM GSUBGOODS WHERE SRNO = 2"))
        Assert.Equal("0", Tool.GetValue(Tool.structY.Con, "SELECT CURBALQTY FROM GSUBGOODS WHERE SRNO = 1"))
    End Sub

    <Fact>
    Public Sub GMergeGds_GoodsIntoItselfIsRefused()
        Tool.DBQuery(Tool.structC.Con, "INSERT INTO GGOODS (SRNO,NAME,GSTRT,GTYPE,GTYPESTR1) VALUES (1,'STEEL ROD',18,0,'G')", False)
        Tool.DBQuery(Tool.structY.Con, "INSERT INTO GSUBGOODS (SRNO) VALUES (1)", True, True, " SRNO=1")
        OpeningStock(1, 50)
        Dim Frm As New GMergeGds
        Frm.Show()
        Frm.TxtFromGds.SetHelpValue(1) : Frm.TxtToGds.SetHelpValue(1)
        Frm.BtnMerge.PerformClick()
        Settle()
        Frm.Close()
        Assert.Contains("MERGE GOODS AND INTO GOODS SHOULD NOT BE SAME !", Dialogs.Shown)
        Assert.Equal("50", Tool.GetValue(Tool.structY.Con, "SELECT CURBALQTY FROM GSUBGOODS WHERE SRNO = 1"))
    End Sub

    <Fact>
    Public Sub PrevData_LastYearsClosingBalancesBecomeThisYearsOpening()
        ' 2023: capital brought in as cash, and rent paid from it, through journal vouchers.
        Tool.CurrYear = 2023 : OpenYear(2023)
        Dim Cash As Integer = Account("CASH", Transactions.T_CASH, "Asset", "Liabilities")
        Dim Capital As Integer = Account("CAPITAL", Transactions.T_CAPITALACC, "Asset", "Liabilities")
        Dim Rent As Integer = Account("RENT", Transactions.T_EXPENSE, "Expense", "Income")
        PostJV(Cash, Capital, 1000) : PostJV(Rent, Cash, 300)
        Tool.CurrYear = 2024 : OpenYear(2024)
        For Each Id In {Cash, Capital, Rent} : Balance(Id) : Next
        Main.CFPREVBALANCESToolStripMenuItem.PerformClick()
        Dim Frm As PrevData = Global.My.MyProject.Forms.PrevData
        Dialogs.Yes.AddRange({"previous year balances", "CLOSING BALANCES", "account's closing balance"})
        Frm.BtnProceed.PerformClick()
        ' BalCrForward gives the Tools menu back open at its item, as after a menu choice; closed here.
        Main.toolstripTools.HideDropDown()
        Assert.Equal(700.0, Bal("OPBAL", Cash))
        Assert.Equal(700.0, Bal("CLBAL", Cash))
        Assert.Equal(-1000.0, Bal("OPBAL", Capital))
        ' An expense account starts the year empty.
        Assert.Equal(0.0, Bal("OPBAL", Rent))
    End Sub

    <Fact>
    Public Sub PrevData_OnlyClosingGoodsBalancesBecomeThisYearsOpeningStock()
        ' 2023: 10 in hand, 5 bought and 8 sold leave 7 of the goods at the year's end.
        Tool.CurrYear = 2023 : OpenYear(2023)
        Tool.DBQuery(Tool.structY.Con, "INSERT INTO subgoods (SRNO,GNAME,OPBAL,PURCHASE,PRODUCE,SRET,OTHPURCH,SALE,CONSUME,OTHSALE,PRET,PURRATE,CURSALE) VALUES (1,'STEEL ROD',10,5,0,0,0,8,0,0,0,12,0)", False)
        Tool.CurrYear = 2024 : OpenYear(2024)
        Dim Frm As New PrevData
        Frm.Show()
        ' The goods are carried, answering (A): only closing balances.
        Dialogs.Yes.AddRange({"previous year balances", "closing goods"})
        Frm.BtnProceed.PerformClick()
        ' BalCrForward gives the Tools menu back open at its item, as after a menu choice; closed here.
        Main.toolstripTools.HideDropDown()
        Assert.Equal("7", Tool.GetValue(Tool.structY.Con, "SELECT OPBAL FROM subgoods WHERE SRNO = 1") & "")
    End Sub

    <Fact>
    Public Sub PrevData_GoodsWithDetailsCarryOnlyTheUnsoldPartOfALot()
        ' 2023: a purchase lot of 10 of the goods, 6 of it sold.
        Tool.CurrYear = 2023 : OpenYear(2023)
        Tool.DBQuery(Tool.structY.Con, "INSERT INTO subgoods (SRNO,GNAME,OPBAL,PURCHASE,PRODUCE,SRET,OTHPURCH,SALE,CONSUME,OTHSALE,PRET,PURRATE,CURSALE) VALUES (1,'STEEL ROD',0,10,0,0,0,6,0,0,0,12,0)", False)
        Tool.DBQuery(Tool.structY.Con, "INSERT INTO gooddet (SRNO,GOODS,GNAME,TYPE,FLAG,QTY,SALEQTY,CONSUME,RATE,PURPRICE,REFNO,GREFNO) VALUES (1,1,'STEEL ROD'," & Transactions.G_IN & "," & Transactions.BILL_IN & ",10,6,0,12,12,'','')", False)
        Tool.CurrYear = 2024 : OpenYear(2024)
        Dim Frm As New PrevData
        Frm.Show()
        ' The goods are carried with their details, (B): the selection is not answered Yes.
        Dialogs.Yes.AddRange({"previous year balances", "transfer closing goods"})
        Frm.BtnProceed.PerformClick()
        ' BalCrForward gives the Tools menu back open at its item, as after a menu choice; closed here.
        Main.toolstripTools.HideDropDown()
        Assert.Equal("4", Tool.GetValue(Tool.structY.Con, "SELECT QTY FROM gooddet WHERE FLAG = " & Transactions.OPEN_IN) & "")
        Assert.Equal("4", Tool.GetValue(Tool.structY.Con, "SELECT OPBAL FROM subgoods WHERE SRNO = 1") & "")
    End Sub

    <Fact>
    Public Sub PrevData_WithoutAPreviousYearNothingIsCarried()
        Tool.DBQuery(Tool.structC.Con, "DELETE FROM [YEAR]", False)
        Dim Cash As Integer = Account("CASH", Transactions.T_CASH, "Asset", "Liabilities")
        Dim Frm As New PrevData
        Frm.Show()
        Frm.BtnProceed.PerformClick()
        Settle()
        ' BalCrForward gives the Tools menu back open at its item, as after a menu choice; closed here.
        Main.toolstripTools.HideDropDown()
        Assert.Contains("PREVIOUS YEAR IS NOT AVAILABLE !", Dialogs.Shown)
        Assert.Equal(0.0, Bal("OPBAL", Cash))
    End Sub

    <Fact>
    Public Sub RepMgr_ListsAWrittenReportShowsAndDeletesIt()
        Tool.REPORTPATH = Root & "\REPORTS"
        Directory.CreateDirectory(Tool.REPORTPATH)
        File.WriteAllText(Tool.REPORTPATH & "\TRIALBAL.html", "<html>TRIAL BALANCE</html>")
        Main.REPORTMANAGERToolStripMenuItem.PerformClick()
        Dim Frm As RepMgr = Global.My.MyProject.Forms.RepMgr
        Assert.Equal("TRIALBAL.html", Frm.DgFiles.Item("DgFile", 0).Value)
        Frm.BtnView.PerformClick()
        Assert.Contains("TRIAL BALANCE", Frm.TxtView.Text)
        Dialogs.Yes.Add("delete TRIALBAL.html")
        Frm.BtnDelete.PerformClick()
        Frm.Close()
        Assert.False(File.Exists(Tool.REPORTPATH & "\TRIALBAL.html"))
        Assert.Equal(0, Frm.DgFiles.RowCount)
    End Sub

    <Fact>
    Public Sub PrintSetup_SavedCodesBecomeThePrintersCodes()
        Main.PRINTERSETUPToolStripMenuItem.PerformClick()
        Dim Frm As PrintSetup = Global.My.MyProject.Forms.PrintSetup
        Frm.DgCodes.Item("DgC1", 1).Value = "27" : Frm.DgCodes.Item("DgC2", 1).Value = "69"
        Frm.DgCodes.Item("DgC1", 2).Value = "27" : Frm.DgCodes.Item("DgC2", 2).Value = "70"
        Frm.BtnSave.PerformClick()
        Frm.Close()
        Assert.Equal("69", Tool.GetValue(Tool.structM.Con, "SELECT BON2 FROM PRINTER"))
        Assert.Equal(Chr(27) & "E", mySWTOOL.PrintModule.Boldon)
        Assert.Equal(Chr(27) & "F", mySWTOOL.PrintModule.BoldOff)
        ' Opened again, the form shows what was saved.
        Dim Again As New PrintSetup
        Again.Show()
        Assert.Equal("70", Again.DgCodes.Item("DgC2", 2).Value)
        ' A code that is no character code is refused and nothing changes.
        Again.DgCodes.Item("DgC2", 2).Value = "300"
        Again.BtnSave.PerformClick()
        Settle()
        Again.Close()
        Assert.Contains("PRINTER CODE SHOULD BE A NUMBER FROM 0 TO 255 !", Dialogs.Shown)
        Assert.Equal("70", Tool.GetValue(Tool.structM.Con, "SELECT BOFF2 FROM PRINTER"))
    End Sub

    <Fact>
    Public Sub Email_OneMailPerChosenAccountInThePickupFolder()
        Dim Pickup As String = Root & "\PICKUP"
        Directory.CreateDirectory(Pickup)
        Tool.DBQuery(Tool.structM.Con, "INSERT INTO SOFTSETUP (TABID,EMAILID,SMTPHOST,EDELTYPE,EMAILSPEDIRNM) VALUES (1,'accounts@example.com','localhost',1,'" & Pickup & "')", False)
        Account("BUYER", Transactions.T_CUSTOMER, "Debtors", "Liabilities", "buyer@example.com")
        Account("DEALER", Transactions.T_CUSTOMER, "Debtors", "Liabilities", "dealer@example.com")
        Account("AGENT", Transactions.T_CUSTOMER, "Debtors", "Liabilities", "agent@example.com")
        Account("CASH", Transactions.T_CASH, "Asset", "Liabilities")
        Main.MAILMERGEToolStripMenuItem.PerformClick()
        Dim Frm As Email = Global.My.MyProject.Forms.Email
        Assert.Equal(3, Frm.DgParty.RowCount)
        For Each Row As DataGridViewRow In Frm.DgParty.Rows
            Row.Cells("DgTick").Value = Row.Cells("DgName").Value <> "DEALER"
        Next
        Frm.TxtSubject.Text = "Balance confirmation"
        Frm.TxtBody.Text = "Dear Sir, please confirm your balance with <COMPANYNAME>."
        Frm.BtnSend.PerformClick()
        Frm.Close()
        Assert.Contains(Dialogs.Shown, Function(S) S.StartsWith("2 OF 2 MAIL(S) SENT"))
        Dim Mails = Directory.GetFiles(Pickup).Select(Function(F) File.ReadAllText(F)).ToList
        Assert.Equal(2, Mails.Count)
        Assert.Single(Mails, Function(M) M.Contains("buyer@example.com"))
        Assert.Single(Mails, Function(M) M.Contains("agent@example.com"))
        Assert.All(Mails, Sub(M) Assert.Contains("TOOLS TRADERS", M))
    End Sub

    <Fact>
    Public Sub Email_WithNoAccountTickedNothingIsSent()
        Dim Pickup As String = Root & "\PICKUP"
        Directory.CreateDirectory(Pickup)
        Tool.DBQuery(Tool.structM.Con, "INSERT INTO SOFTSETUP (TABID,EMAILID,SMTPHOST,EDELTYPE,EMAILSPEDIRNM) VALUES (1,'accounts@example.com','localhost',1,'" & Pickup & "')", False)
        Account("BUYER", Transactions.T_CUSTOMER, "Debtors", "Liabilities", "buyer@example.com")
        Dim Frm As New Email
        Frm.Show()
        Frm.BtnSend.PerformClick()
        Settle()
        Frm.Close()
        Assert.Contains("SELECT THE ACCOUNTS TO MAIL !", Dialogs.Shown)
        Assert.Empty(Directory.GetFiles(Pickup))
    End Sub

    <Fact>
    Public Sub Email_SentReportCanBeWrittenAgain()
        Dim Pickup As String = Root & "\PICKUP"
        Directory.CreateDirectory(Pickup)
        Tool.DBQuery(Tool.structM.Con, "INSERT INTO SOFTSETUP (TABID,EMAILID,SMTPHOST,EDELTYPE,EMAILSPEDIRNM) VALUES (1,'accounts@example.com','localhost',1,'" & Pickup & "')", False)
        eMailModule.GetEmailSetupValue()
        Dim Report As String = Path.Combine(Root, "BILL.rep")
        File.WriteAllText(Report, "BILL 101")
        Assert.True(eMailModule.SendEmail("buyer@example.com", Report, "Bill", "Dear Sir"))
        File.WriteAllText(Report, "BILL 102")
        Assert.Equal("BILL 102", File.ReadAllText(Report))
    End Sub

    <Fact>
    Public Sub Email_BillBodyIsReadWithoutEBillTxt()
        Dim Blank As String = Tool.BLANKREPORTPATH
        Tool.BLANKREPORTPATH = Root
        Try
            File.WriteAllText(Path.Combine(Root, "BillMail.htm"), "<p>From %compname%</p>")
            eMailModule.GetEmailSetupValue()
            Assert.Equal("<p>From TOOLS TRADERS</p>", eMailModule.MailBodyofInvoice)
        Finally
            Tool.BLANKREPORTPATH = Blank
        End Try
    End Sub

    ''' <summary>
    ''' The signer's certificate file that stands in for the signing token: an RSA key with its
    ''' self-made certificate valid up to xNotAfter, as PKCS#12 under the password "token".
    ''' </summary>
    Private Function Certificate(ByVal xNotAfter As Date) As String
        Dim Keys As New Org.BouncyCastle.Crypto.Generators.RsaKeyPairGenerator
        Keys.Init(New Org.BouncyCastle.Crypto.KeyGenerationParameters(New Org.BouncyCastle.Security.SecureRandom, 2048))
        Dim Pair = Keys.GenerateKeyPair
        Dim Gen As New Org.BouncyCastle.X509.X509V3CertificateGenerator
        Dim Name As New Org.BouncyCastle.Asn1.X509.X509Name("CN=TOOLS TRADERS")
        Gen.SetSerialNumber(Org.BouncyCastle.Math.BigInteger.One) : Gen.SetIssuerDN(Name) : Gen.SetSubjectDN(Name)
        Gen.SetNotBefore(xNotAfter.AddYears(-2)) : Gen.SetNotAfter(xNotAfter) : Gen.SetPublicKey(Pair.Public)
        Dim Cert = Gen.Generate(New Org.BouncyCastle.Crypto.Operators.Asn1SignatureFactory("SHA256WithRSA", Pair.Private))
        Dim Store = New Org.BouncyCastle.Pkcs.Pkcs12StoreBuilder().Build()
        Store.SetKeyEntry("signer", New Org.BouncyCastle.Pkcs.AsymmetricKeyEntry(Pair.Private), {New Org.BouncyCastle.Pkcs.X509CertificateEntry(Cert)})
        Dim Pfx As String = Path.Combine(Root, "signer" & xNotAfter.Year & ".pfx")
        Using Fs As New FileStream(Pfx, FileMode.Create)
            Store.Save(Fs, "token".ToCharArray, New Org.BouncyCastle.Security.SecureRandom)
        End Using
        Return Pfx
    End Function

    ''' <summary>A one-page PDF, as the program's reports are saved.</summary>
    Private Function Pdf() As String
        Dim File As String = Path.Combine(Root, "bill.pdf")
        Using Fs As New FileStream(File, FileMode.Create), Doc As New iTextSharp.text.Document
            iTextSharp.text.pdf.PdfWriter.GetInstance(Doc, Fs)
            Doc.Open() : Doc.Add(New iTextSharp.text.Paragraph("TAX INVOICE 1")) : Doc.Close()
        End Using
        Return File
    End Function

    <Fact>
    Public Sub PdfSigner_SignedPdfCarriesASignatureThePackageVerifies()
        Dim Frm As New PdfSigner
        Frm.Show()
        Frm.TxtPdf.Text = Pdf() : Frm.TxtCert.Text = Certificate(Today.AddYears(1)) : Frm.TxtPassword.Text = "token"
        Frm.TxtReason.Text = "Approved"
        Frm.BtnSign.PerformClick()
        Frm.Close()
        Assert.Equal(Path.Combine(Root, "bill_SIGNED.pdf"), Frm.TxtOutput.Text)
        Assert.True(File.Exists(Frm.TxtOutput.Text), String.Join(" | ", Dialogs.Shown))
        Using Reader As New iTextSharpBridge.PackagePdfReader(Frm.TxtOutput.Text, Nothing)
            Dim Names = Reader.AcroFields.GetSignatureNames()
            Assert.Equal(1, Names.Count)
            Dim Pkcs7 = Reader.AcroFields.VerifySignature(Names(0))
            Assert.True(Pkcs7.Verify())
            Assert.Equal("Approved", Pkcs7.Reason)
            Assert.Contains("TOOLS TRADERS", Pkcs7.SigningCertificate.SubjectDN.ToString)
        End Using
    End Sub

    <Fact>
    Public Sub PdfSigner_AnExpiredCertificateIsRefused()
        Dim Frm As New PdfSigner
        Frm.Show()
        Frm.TxtPdf.Text = Pdf() : Frm.TxtCert.Text = Certificate(Today.AddYears(-1)) : Frm.TxtPassword.Text = "token"
        Frm.BtnSign.PerformClick()
        Settle()
        Frm.Close()
        Assert.Contains(Dialogs.Shown, Function(S) S.StartsWith("THE CERTIFICATE EXPIRED ON"))
        Assert.False(File.Exists(Frm.TxtOutput.Text))
    End Sub
End Class
