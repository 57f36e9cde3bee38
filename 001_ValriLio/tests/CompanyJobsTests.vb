Imports ValriLio

''' <summary>
''' Jobs of a company opened as a user opens it behind the licence check: Company → New → Proceed
''' → MDISAcc, then the forms its menu items open, on entries made through those forms.
''' </summary>
Public Class CompanyJobsTests

    Private Shared LoggedIn As Boolean

    Public Sub New()
        Runtime.CompilerServices.RuntimeHelpers.RunClassConstructor(GetType(StartChainTests).TypeHandle)
        Dialogs.Watch()
        Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.DefaultThreadCurrentCulture
        ' Login's own setup of the masters (the default account format among them), once.
        If Not LoggedIn Then Run(New Login, "GetLoginValue")
        LoggedIn = True
    End Sub

    Private Shared Sub Run(ByVal Frm As Object, ByVal Method As String, ParamArray Args() As Object)
        Frm.GetType.GetMethod(Method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).Invoke(Frm, Args)
    End Sub

    Private Shared ReadOnly Property Main As MDISAcc
        Get
            Return Global.My.MyProject.Forms.MDISAcc
        End Get
    End Property

    ''' <summary>A new company of Maharashtra (GSTIN 27...) in the standard account format, opened with Proceed.</summary>
    Private Shared Function Opened(ByVal Name As String) As Company
        Dim Frm As New Company
        Frm.Show()
        Frm.BtnNew.PerformClick()
        Frm.TXTCNAME.Text = Name
        Frm.txtGSTNo.Text = "27AABCW1234F1Z5"
        Run(Frm, "txtGSTNo_Leave", Frm.txtGSTNo, EventArgs.Empty)
        Frm.TxtASFormat.SetHelpValue(1)
        Frm.Btnsave.PerformClick()
        Frm.DgCmpList.CurrentCell = Frm.DgCmpList.Rows.Cast(Of DataGridViewRow).First(Function(R) R.Cells(Frm.DgNAME.Name).Value = Name).Cells(Frm.DgNAME.Name)
        Global.My.MyProject.Forms.MDISAcc = Nothing
        Frm.BtnProceed.PerformClick()
        Return Frm
    End Function

    ''' <summary>
    ''' Leaves the company: its menus shut and MDISAcc put aside (closing it would close the
    ''' connections that the next test's company opens again).
    ''' </summary>
    Private Shared Sub Finish(ByVal Frm As Company)
        For Each Item As ToolStripDropDownItem In Main.ToolStrip2.Items.OfType(Of ToolStripDropDownItem)
            Item.HideDropDown()
        Next
        Main.Hide()
        Frm.Close()
    End Sub

    Private Shared Sub Menu(ByVal Item As ToolStripMenuItem)
        Item.PerformClick()
        Application.DoEvents()
    End Sub

    Private Shared Function Group(ByVal Name As String) As Integer
        Return Val(Tool.GetValue(Tool.structC.Con, "SELECT SRNO FROM ACCOUNT WHERE NAME = '" & Name & "'"))
    End Function

    ''' <summary>An account saved through Ledger Accounts (Party) under the given groups; returns its SRNO.</summary>
    Private Shared Function Account(ByVal Name As String, ByVal Type As Integer, ByVal DbSch As String, ByVal CrSch As String, Optional ByVal State As String = "", Optional ByVal GSTIN As String = "") As Integer
        Menu(Main.LedgerAccounToolStripMenuItem)
        Dim Frm As Party = Global.My.MyProject.Forms.Party
        Frm.BtnNew.PerformClick()
        Frm.TxtAccNAME.Text = Name
        Frm.CboPType.SelectedIndex = Type - 1
        Frm.TxtDbSch.SetHelpValue(Group(DbSch))
        Frm.TxtCrSch.SetHelpValue(Group(CrSch))
        Frm.CboState.Text = State
        Frm.TxtGSTIN.Text = GSTIN
        If GSTIN <> "" Then Run(Frm, "TxtGSTIN_Leave", Frm.TxtGSTIN, EventArgs.Empty)
        Frm.Btnsave.PerformClick()
        Frm.Close()
        Return Val(Tool.GetValue(Tool.structC.Con, "SELECT SRNO FROM PARTY WHERE NAME = '" & Name & "'"))
    End Function

    ''' <summary>A goods item at 18% GST saved through the goods master; returns its SRNO.</summary>
    Private Shared Function Goods(ByVal Name As String) As Integer
        Menu(Main.GOODSMASTERToolStripMenuItem)
        Dim Frm As GGoods = Global.My.MyProject.Forms.GGoods
        Frm.TxtName.Text = Name : Frm.txtRate1.Text = "18"
        Frm.BtnSave.PerformClick()
        Return Frm.GoodsId
    End Function

    ''' <summary>
    ''' A sales or purchase invoice entered through its menu item: date, number, trade account,
    ''' party, one goods line of Qty x Rate; returns the saved bill's SRNO.
    ''' </summary>
    Private Shared Function Invoice(ByVal Sales As Boolean, ByVal Bill As String, ByVal TradAc As Integer, ByVal PartyId As Integer, ByVal Item As Integer, ByVal Qty As Double, ByVal Rate As Double) As Integer
        Menu(IIf(Sales, Main.SALESINVOICEToolStripMenuItem1, Main.PURCHASEINVOICEToolStripMenuItem1))
        Dim Frm As GPurcSale = Global.My.MyProject.Forms.GPurcSale
        Frm.BtnNew.PerformClick()
        Frm.DtDATE.Text = "15/06/2024"
        Frm.TxtBILL.Text = Bill
        Frm.TxtTradAcNm.SetHelpValue(TradAc)
        Frm.PartyID = PartyId
        Run(Frm, "ViewPartyDetail")
        Frm.BtnGNew.PerformClick()
        Frm.DgGoods.CurrentCell = Frm.DgGoods.Rows.Cast(Of DataGridViewRow).First(Function(R) Val(R.Cells(Frm.DgHGSrNo.Name).Value & "") = Item).Cells(Frm.DgHGName.Name)
        Run(Frm, "GoodsSelection", Frm.DgGoods, EventArgs.Empty)
        Frm.TxtQTY.Text = Qty.ToString
        Frm.TxtRATE.Text = Rate.ToString
        Frm.BtnGSave.PerformClick()
        Frm.btnGoodsBack.PerformClick()
        Frm.BtnGBack.PerformClick()
        Frm.Btnsave.PerformClick()
        Application.DoEvents()
        Frm.Close()
        Return Val(Tool.GetValue(Tool.structY.Con, "SELECT SRNO FROM " & IIf(Sales, "GSALE", "GPURCH") & " WHERE BILL = '" & Bill & "'"))
    End Function

    Private Shared Function Sale(ByVal Fld As String, ByVal Id As Integer) As Double
        Return Val(Tool.GetValue(Tool.structY.Con, "SELECT " & Fld & " FROM GSALE WHERE SRNO = " & Id))
    End Function

    <Fact>
    Public Sub Company_StateFromTheGSTINAndFormatMakeAccountsAndSameStateTax()
        Dim Frm As Company = Opened("STATE WORKS")
        Assert.Equal("MAHARASHTRA", Tool.CompArr(Tool.CSTATE) & "")
        Dim Buyer As Integer = Account("PUNE BUYER", Transactions.T_CUSTOMER, "Sundry debtors - customer", "Liabilities", "MAHARASHTRA")
        Assert.True(Buyer > 0, String.Join(" | ", Dialogs.Shown))
        Dim SalesAc As Integer = Account("GST SALES", Transactions.T_SALES, "Trading-Debit", "Trading-Credit")
        Dim Id As Integer = Invoice(True, "S-1", SalesAc, Buyer, Goods("BOLT"), 10, 100)
        Assert.True(Id > 0, String.Join(" | ", Dialogs.Shown))
        Assert.Equal({90.0, 90.0, 0.0}, {Sale("CGST", Id), Sale("SGST", Id), Sale("IGST", Id)})
        Finish(Frm)
    End Sub

    <Fact>
    Public Sub BankBook_ListsTheBanksProceedsAndSavesAReceipt()
        Dim Frm As Company = Opened("BANKING LTD")
        Dim Bank As Integer = Account("CITY BANK", Transactions.T_BANK, "Current assets", "Liabilities")
        Dim Buyer As Integer = Account("NASIK BUYER", Transactions.T_CUSTOMER, "Sundry debtors - customer", "Liabilities", "MAHARASHTRA")
        Menu(Main.PAYINSLIPToolStripMenuItem)
        Dim Book As BBook = Global.My.MyProject.Forms.BBook
        Book.CboBank.SetHelpValue(Bank)
        Assert.Equal("CITY BANK", Book.CboBank.Text)
        Dim Said As Integer = Dialogs.Shown.Count
        Book.BtnProceed.PerformClick()
        Assert.True(Book.DGrdLst.Visible, String.Join(" | ", Dialogs.Shown.Skip(Said)))
        Assert.Equal("All", Book.CboCleared.Text)
        Book.BtnNew.PerformClick()
        Book.DtDate.Text = "20/06/2024"
        Book.DgParty.CurrentCell = Book.DgParty.Rows.Cast(Of DataGridViewRow).First(Function(R) Val(R.Cells(Book.DgPSrNo.Name).Value & "") = Buyer).Cells(Book.DgPName.Name)
        Run(Book, "DgParty_CellDoubleClick", Book.DgParty, Nothing)
        Book.TxtAMOUNT.Text = "1050"
        Book.Btnsave.PerformClick()
        Assert.Equal("1050", Tool.GetValue(Tool.structY.Con, "SELECT AMOUNT FROM BBOOK WHERE BANK = " & Bank & " AND PARTY = " & Buyer) & "")
        Assert.Equal(1050.0, Val(Tool.GetValue(Tool.structY.Con, "SELECT DBBAL FROM BALANCE WHERE SRNO = " & Bank)))
        Book.Close()
        Finish(Frm)
    End Sub

    Private Shared Function Bal(ByVal Fld As String, ByVal Id As Integer) As Double
        Return Val(Tool.GetValue(Tool.structY.Con, "SELECT " & Fld & " FROM BALANCE WHERE SRNO = " & Id))
    End Function

    ''' <summary>
    ''' A new year posts the whole invoice value to the sales account, as GST SETUP's option "Post
    ''' Total Invoice Value to Sales A/c" stands until the year has a setup; with the option off the
    ''' taxable value goes to the sales account and the tax to the output tax accounts.
    ''' </summary>
    <Fact>
    Public Sub Invoice_TaxGoesToTheTaxAccountsUnlessTheTotalIsPostedToSales()
        Dim Frm As Company = Opened("TAXED LTD")
        Dim Buyer As Integer = Account("THANE BUYER", Transactions.T_CUSTOMER, "Sundry debtors - customer", "Liabilities", "MAHARASHTRA")
        Dim SalesAc As Integer = Account("GST SALES", Transactions.T_SALES, "Trading-Debit", "Trading-Credit")
        Dim Item As Integer = Goods("NUT")
        Invoice(True, "S-1", SalesAc, Buyer, Item, 10, 100)
        Assert.Equal({1180.0, 0.0}, {Bal("CRBAL", SalesAc), Bal("CRBAL", GstTool.OUTPUTCGSTAC)})
        Menu(Main.GSTSETUPToolStripMenuItem)
        Dim Setup As GSTSetup = Global.My.MyProject.Forms.GSTSetup
        Assert.True(Setup.chkSPost.Checked)
        Setup.chkSPost.Checked = False
        Setup.BtnSaveInvc.PerformClick()
        Invoice(True, "S-2", SalesAc, Buyer, Item, 10, 100)
        Assert.Equal({2180.0, 90.0, 90.0, 2360.0}, {Bal("CRBAL", SalesAc), Bal("CRBAL", GstTool.OUTPUTCGSTAC), Bal("CRBAL", GstTool.OUTPUTSGSTAC), Bal("DBBAL", Buyer)})
        Finish(Frm)
    End Sub

    <Fact>
    Public Sub Party_StateComesFromTheGSTINAndAMalformedGSTINIsWarned()
        Dim Frm As Company = Opened("REGISTERED LTD")
        Dim Said As Integer = Dialogs.Shown.Count
        Dim Good As Integer = Account("SURAT MILLS", Transactions.T_SUPPLIER, "Sundry debtors - customer", "Liabilities", GSTIN:="24AAACS1234K1Z2")
        Assert.True("GUJARAT" = Tool.GetValue(Tool.structC.Con, "SELECT STATE FROM PARTY WHERE SRNO = " & Good) & "", String.Join(" | ", Dialogs.Shown.Skip(Said)))
        Account("BAD NUMBER", Transactions.T_CUSTOMER, "Sundry debtors - customer", "Liabilities", "GUJARAT", "24ABC12")
        Assert.Contains(Dialogs.Shown.Skip(Said), Function(S) S.Contains("Minimum length must be 15"))
        Finish(Frm)
    End Sub

    <Fact>
    Public Sub B2BInvoice_IsInGSTR1sB2BSection()
        Dim Frm As Company = Opened("RETURNS LTD")
        Dim Buyer As Integer = Account("MUMBAI DEALER", Transactions.T_CUSTOMER, "Sundry debtors - customer", "Liabilities", GSTIN:="27AAACM1234K1Z9")
        Dim SalesAc As Integer = Account("GST SALES", Transactions.T_SALES, "Trading-Debit", "Trading-Credit")
        Dim Id As Integer = Invoice(True, "B-1", SalesAc, Buyer, Goods("PIPE"), 2, 500)
        Assert.Equal("B2B", Tool.GetValue(Tool.structY.Con, "SELECT EXFORMAT FROM GSALE WHERE SRNO = " & Id) & "")
        Menu(Main.EXPORTGSTR1ToolStripMenuItem)
        Dim Gstr1 As GGEXPORT = Application.OpenForms.OfType(Of GGEXPORT).Last
        Gstr1.CboMonth.SelectedIndex = 2
        Gstr1.ChkAll.Checked = True
        Gstr1.btnGENJson.PerformClick()
        Global.My.MyProject.Forms.JSONCreate.BtnClose.PerformClick()
        Gstr1.Close()
        Dim Ret = Newtonsoft.Json.Linq.JObject.Parse(File.ReadAllText(Path.Combine(Tool.REPORTPATH, "GSTR1_27AABCW1234F1Z5_June.json")))
        Assert.Equal("27AAACM1234K1Z9", Ret("b2b")(0)("ctin").ToString)
        Assert.Equal("B-1", Ret("b2b")(0)("inv")(0)("inum").ToString)
        Finish(Frm)
    End Sub

    ''' <summary>A cash payment to the party saved through CASH PAID (CBook); returns the open window.</summary>
    Private Shared Function PayCash(ByVal Cash As Integer, ByVal PartyId As Integer, ByVal Dt As String) As CBook
        Menu(Main.CASHPAIDToolStripMenuItem)
        Dim Book As CBook = Global.My.MyProject.Forms.CBook
        Book.BtnNew.PerformClick()
        Book.TxtCash.SetHelpValue(Cash)
        Book.DtDate.Text = Dt
        Book.DgParty.CurrentCell = Book.DgParty.Rows.Cast(Of DataGridViewRow).First(Function(R) Val(R.Cells(Book.DgPSrNo.Name).Value & "") = PartyId).Cells(Book.DgPName.Name)
        Run(Book, "DgParty_CellDoubleClick", Book.DgParty, Nothing)
        Book.TxtAMOUNT.Text = "250"
        Book.Btnsave.PerformClick()
        Return Book
    End Function


    <Fact>
    Public Sub EntryLock_IsKeptWhenTheCompanyIsOpenedAgain()
        Dim Frm As Company = Opened("LOCKED MONTHS LTD")
        Dim Cash As Integer = Account("CASH", Transactions.T_CASH, "Current assets", "Liabilities")
        Dim Rent As Integer = Account("RENT", Transactions.T_EXPENSE, "Expense", "Income")
        ' The entry security asks for an administrator's password.
        Dim Users As New FrmNEWUSER
        Users.Show()
        Users.btnnew.PerformClick()
        Users.txtUsrNm.Text = "ADMIN" : Users.txtPwd.Text = "LOCKKEY" : Users.cboUsrType.SelectedIndex = 0
        Users.btnISave.PerformClick()
        ' Closing it goes back to Login, as a change of users needs.
        Users.Dispose()
        Menu(Main.ENTRYSECURITYToolStripMenuItem)
        Dim Lock As FrmLock = Global.My.MyProject.Forms.FrmLock
        Lock.TxtPass.Text = "LOCKKEY"
        Lock.BtnProceed.PerformClick()
        Lock.ChkCPay5.Checked = True
        Lock.BtnOk.PerformClick()
        Finish(Frm)
        ' A new start of the program: no lock is known until the company is opened.
        Array.Clear(Tool.LockSetupArr, 0, Tool.LockSetupArr.Length)
        Frm = New Company
        Frm.Show()
        Frm.DgCmpList.CurrentCell = Frm.DgCmpList.Rows.Cast(Of DataGridViewRow).First(Function(R) R.Cells(Frm.DgNAME.Name).Value = "LOCKED MONTHS LTD").Cells(Frm.DgNAME.Name)
        Global.My.MyProject.Forms.MDISAcc = Nothing
        Frm.BtnProceed.PerformClick()
        Dim Said As Integer = Dialogs.Shown.Count
        PayCash(Cash, Rent, "10/05/2024").Close()
        Assert.Contains("You can not insert record in this month !", Dialogs.Shown.Skip(Said))
        Assert.Equal("0", Tool.GetValue(Tool.structY.Con, "SELECT COUNT(*) FROM CBOOK") & "")
        Finish(Frm)
    End Sub

    <Fact>
    Public Sub SupplierMenu_SavesASupplier()
        Dim Frm As Company = Opened("SUPPLIED LTD")
        Menu(Main.SUPPLIERToolStripMenuItem)
        Dim Accounts As Party = Global.My.MyProject.Forms.Party
        Accounts.BtnNew.PerformClick()
        Accounts.TxtAccNAME.Text = "RAW MATERIAL CO"
        Accounts.TxtDbSch.SetHelpValue(Group("Sundry debtors - customer"))
        Accounts.TxtCrSch.SetHelpValue(Group("Liabilities"))
        Accounts.CboState.Text = "MAHARASHTRA"
        Accounts.Btnsave.PerformClick()
        Accounts.Close()
        Assert.Equal(Transactions.T_SUPPLIER.ToString, Tool.GetValue(Tool.structC.Con, "SELECT TYPE FROM PARTY WHERE NAME = 'RAW MATERIAL CO'") & "")
        Finish(Frm)
    End Sub



    <Fact>
    Public Sub ClosingAWindow_LeavesMDISAccAndItsCompanyOpen()
        Dim Frm As Company = Opened("WINDOWS LTD")
        Menu(Main.CASHPAIDToolStripMenuItem)
        Dim Book As CBook = Global.My.MyProject.Forms.CBook
        Assert.True(Book.Visible, String.Join(" | ", Dialogs.Shown))
        Book.Close()
        Application.DoEvents()
        Assert.True(Book.IsDisposed)
        Assert.True(Main.toolstripTransactions.DropDown.Visible)
        Assert.True(Main.Visible)
        Assert.True(Main.ToolStrip2.Visible)
        Assert.Equal(ConnectionState.Open, Tool.structY.Con.State)
        Finish(Frm)
    End Sub
End Class
