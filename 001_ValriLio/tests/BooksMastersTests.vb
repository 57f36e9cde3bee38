Imports ValriLio

''' <summary>
''' The bank, cash and journal books and the goods and charge masters of a company
''' opened as a user opens it behind the licence check (Company → New → Proceed → MDISAcc), on
''' entries made through the forms its menu items open.
''' </summary>
Public Class BooksMastersTests

    Private Shared LoggedIn As Boolean

    Public Sub New()
        Runtime.CompilerServices.RuntimeHelpers.RunClassConstructor(GetType(StartChainTests).TypeHandle)
        Dialogs.Watch()
        Dialogs.Shown.Clear()
        Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.DefaultThreadCurrentCulture
        If Not LoggedIn Then Run(New Login, "GetLoginValue")
        LoggedIn = True
        RemoveHandler Application.ThreadException, AddressOf PaintFailure
        AddHandler Application.ThreadException, AddressOf PaintFailure
    End Sub

    Private Shared Sub PaintFailure(ByVal sender As Object, ByVal e As Threading.ThreadExceptionEventArgs)
    End Sub

    Private Shared Sub Run(ByVal Frm As Object, ByVal Method As String, ParamArray Args() As Object)
        Frm.GetType.GetMethod(Method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).Invoke(Frm, Args)
    End Sub

    Private Shared ReadOnly Property Main As MDISAcc
        Get
            Return Global.My.MyProject.Forms.MDISAcc
        End Get
    End Property

    Private Shared Sub Menu(ByVal Item As ToolStripMenuItem)
        Item.PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>A new company in the standard account format, opened with Proceed for 2024.</summary>
    Private Shared Function Opened(ByVal Name As String) As Company
        Tool.CurrYear = 2024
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

    ''' <summary>Leaves the company: its menus shut, its windows closed and MDISAcc put aside.</summary>
    Private Shared Sub Finish(ByVal Frm As Company)
        For Each Item As ToolStripDropDownItem In Main.ToolStrip2.Items.OfType(Of ToolStripDropDownItem)
            Item.HideDropDown()
        Next
        For Each F In Application.OpenForms.Cast(Of Form).Where(Function(x) x IsNot Main AndAlso x IsNot Frm AndAlso Not x.GetType.Name.Contains("MessageBox")).ToList : F.Close() : Next
        Main.Hide()
        Frm.Close()
        Tool.CurrYear = 2024
    End Sub

    Private Shared Function Group(ByVal Name As String) As Integer
        Return Val(Tool.GetValue(Tool.structC.Con, "SELECT SRNO FROM ACCOUNT WHERE NAME = '" & Name & "'"))
    End Function

    ''' <summary>An account saved through Ledger Accounts (Party) under the given groups; returns its SRNO.</summary>
    Private Shared Function Account(ByVal Name As String, ByVal Type As Integer, ByVal DbSch As String, ByVal CrSch As String) As Integer
        Menu(Main.LedgerAccounToolStripMenuItem)
        Dim Frm As Party = Global.My.MyProject.Forms.Party
        Frm.BtnNew.PerformClick()
        Frm.TxtAccNAME.Text = Name
        Frm.CboPType.SelectedIndex = Type - 1
        Frm.TxtDbSch.SetHelpValue(Group(DbSch))
        Frm.TxtCrSch.SetHelpValue(Group(CrSch))
        Frm.CboState.Text = "MAHARASHTRA"
        Frm.Btnsave.PerformClick()
        Frm.Close()
        Return Val(Tool.GetValue(Tool.structC.Con, "SELECT SRNO FROM PARTY WHERE NAME = '" & Name & "'"))
    End Function

    Private Shared Function Pick(ByVal Grid As DataGridView, ByVal IdCol As String, ByVal Id As Integer, ByVal NameCol As String) As DataGridViewCell
        Return Grid.Rows.Cast(Of DataGridViewRow).First(Function(R) Val(R.Cells(IdCol).Value & "") = Id).Cells(NameCol)
    End Function

    ''' <summary>
    ''' Clicks Button, whose report opens the print options: a timer of this thread generates the
    ''' report there and leaves with Back. Returns the file Generate wrote.
    ''' </summary>
    Private Shared Function Generate(ByVal Button As Button) As String
        Dim Written As String = "", Failure As Exception = Nothing, Done As Boolean = False
        Dim T As New Timer With {.Interval = 200}
        AddHandler T.Tick, Sub()
                               Dim Opt As PrintOpt = Application.OpenForms("PrintOpt")
                               If Opt Is Nothing OrElse Not Opt.Visible Then Return
                               T.Stop()
                               Try
                                   If Opt.LblFlName.Text = "" Then Opt.BtnGnrt.PerformClick()
                                   Written = File.ReadAllText(Opt.LblFlName.Text)
                               Catch ex As Exception
                                   Failure = ex
                               Finally
                                   Done = True
                                   Opt.OptBack.Checked = True : Opt.doClick()
                               End Try
                           End Sub
        T.Start()
        Button.PerformClick()
        Dim Waited = Diagnostics.Stopwatch.StartNew
        While Not Done AndAlso Waited.ElapsedMilliseconds < 5000
            Application.DoEvents()
        End While
        Assert.True(Failure Is Nothing, Failure?.ToString & String.Join(" | ", Dialogs.Shown))
        Return Written
    End Function

    ''' <summary>
    ''' Item 1: a bank entry modified (400 to 450) keeps its date in the list, and a clearance made
    ''' on it is dated.
    ''' </summary>
    <Fact>
    Public Sub BBook_ModifiedEntryIsClearedOnItsDate()
        Dim Frm As Company = Opened("MODIFIED BANK LTD")
        Dim Bank As Integer = Account("CITY BANK", Transactions.T_BANK, "Current assets", "Liabilities")
        Dim Buyer As Integer = Account("NASIK BUYER", Transactions.T_CUSTOMER, "Sundry debtors - customer", "Liabilities")
        Tool.DBQueryP(Tool.structY.Con, "INSERT INTO SALE (SRNO,BILL,[DATE],PARTY,AMOUNT,DISCOUNT,CLRAMT,INTEREST,DUMMAMT,STATUS) VALUES (1,'15','20240501',?,1000,0,0,0,0,1)", Buyer)
        Tool.UpdtDBNullField(Tool.structY.Con, "SALE", " SRNO=1")
        Menu(Main.PAYINSLIPToolStripMenuItem)
        Dim Book As BBook = Global.My.MyProject.Forms.BBook
        Book.CboBank.HlpBtn.PerformClick()
        Application.DoEvents()
        Dim Help As DataGridView = Book.CboBank.HlpFrm.Controls("GrdHlp")
        Help.CurrentCell = Help.Rows.Cast(Of DataGridViewRow).First(Function(R) R.Cells(Help.ColumnCount - 1).Value = Bank).Cells(0)
        Book.CboBank.GrdRowSel()
        Book.BtnProceed.PerformClick()
        Book.BtnNew.PerformClick()
        Book.DtDate.Text = "14/05/2024"
        Book.DgParty.CurrentCell = Pick(Book.DgParty, Book.DgPSrNo.Name, Buyer, Book.DgPName.Name)
        Run(Book, "DgParty_CellDoubleClick", Book.DgParty, Nothing)
        Book.TxtAMOUNT.Text = "400"
        Book.TxtCHQNO.Text = "004512" : Book.RdNo.Checked = True
        Book.Btnsave.PerformClick()
        Book.BtnBack.PerformClick()
        Dim Row As DataGridViewRow = Book.DGrdLst.Rows.Cast(Of DataGridViewRow).Last
        Book.DGrdLst.CurrentCell = Row.Cells(Book.DgPARTYNM.Name)
        Dim Id As Integer = Val(Row.Cells(Book.DgSRNO.Name).Value & "")
        Book.BtnMod.PerformClick()
        Book.TxtAMOUNT.Text = "450"
        Book.Btnsave.PerformClick()
        Row = Pick(Book.DGrdLst, Book.DgSRNO.Name, Id, Book.DgPARTYNM.Name).OwningRow
        Assert.Equal({"14/05/2024", "450"}, {Row.Cells(Book.DDgDate.Name).Value & "", Row.Cells(Book.DgPAMOUNT.Name).Value & ""})
        Book.DGrdLst.CurrentCell = Row.Cells(Book.DgPARTYNM.Name)
        Book.btnOldInvClear.PerformClick()
        Dim Clr As ClrINVOICE = Application.OpenForms.OfType(Of ClrINVOICE).Last
        Clr.DgSInv.Rows(0).Cells(Clr.DgClr.Name).Value = 450
        Clr.BtnSave.PerformClick()
        Assert.Equal("20240514|450", Tool.GetValue(Tool.structY.Con, "SELECT [DATE] & '|' & AMOUNT FROM IPAID") & "")
        Finish(Frm)
    End Sub

    ''' <summary>A cash payment of 250 to the party saved through CASH PAID (CBook); returns the open window.</summary>
    Private Shared Function PayCash(ByVal Cash As Integer, ByVal PartyId As Integer) As CBook
        Menu(Main.CASHPAIDToolStripMenuItem)
        Dim Book As CBook = Global.My.MyProject.Forms.CBook
        Book.BtnNew.PerformClick()
        Book.TxtCash.SetHelpValue(Cash)
        Book.DtDate.Text = "10/05/2024"
        Book.DgParty.CurrentCell = Pick(Book.DgParty, Book.DgPSrNo.Name, PartyId, Book.DgPName.Name)
        Run(Book, "DgParty_CellDoubleClick", Book.DgParty, Nothing)
        Book.TxtAMOUNT.Text = "250"
        Book.Btnsave.PerformClick()
        Return Book
    End Function

    ''' <summary>
    ''' Item 2: with entries in the cash book and another company to move them to, New opens no
    ''' other company's data.
    ''' </summary>
    <Fact>
    Public Sub CBook_NewOpensNoOtherCompany()
        Dim Frm As Company = Opened("CASH NEW LTD")
        Dim Cash As Integer = Account("CASH", Transactions.T_CASH, "Current assets", "Liabilities")
        Dim Rent As Integer = Account("RENT", Transactions.T_EXPENSE, "Expense", "Income")
        Tool.DBQueryP(Tool.structM.Con, "INSERT INTO COMPANY (SRNO,NAME,NGRPTYPE) VALUES (?,'OTHER LTD',0)", Tool.GetNextId(Tool.structM.Con, "COMPANY", -1))
        PayCash(Cash, Rent).Close()
        Dim Book As CBook = PayCash(Cash, Rent)
        Dim Copy As Tool.MyDatabase = GetType(CBook).GetField("StructCopyY", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Book)
        Assert.True(Copy.Con Is Nothing OrElse Copy.Con.State <> ConnectionState.Open)
        Assert.DoesNotContain("Data not avaible !", Dialogs.Shown)
        Assert.Equal("2", Tool.GetValue(Tool.structY.Con, "SELECT COUNT(*) FROM CBOOK") & "")
        Finish(Frm)
    End Sub

    ''' <summary>A journal voucher dated Dt saved through JOURNAL VOUCHER (JVBook); returns the open window.</summary>
    Private Shared Function Voucher(ByVal DbId As Integer, ByVal CrId As Integer, ByVal Dt As String) As JVBook
        Menu(Main.JOURNALVOUCHERToolStripMenuItem)
        Dim Jv As JVBook = Global.My.MyProject.Forms.JVBook
        Jv.BtnNew.PerformClick()
        Jv.DtDate.Text = Dt
        Jv.TxtDebit.Text = "DR" : Jv.DbAcId = DbId
        Jv.TxtCredit.Text = "CR" : Jv.CrAcId = CrId
        Jv.TxtAMOUNT.Text = "300"
        Jv.Btnsave.PerformClick()
        Return Jv
    End Function

    ''' <summary>
    ''' Item 3: June's journal locked in entry security, a June journal is refused and the one saved
    ''' before the lock stays; July's journals are still taken.
    ''' </summary>
    <Fact>
    Public Sub JVBook_LockedMonthRefusesSaveAndDelete()
        Dim Frm As Company = Opened("JOURNAL LOCK LTD")
        Dim Cash As Integer = Account("CASH", Transactions.T_CASH, "Current assets", "Liabilities")
        Dim Rent As Integer = Account("RENT", Transactions.T_EXPENSE, "Expense", "Income")
        Voucher(Rent, Cash, "15/06/2024").Close()
        Dim Users As New FrmNEWUSER
        Users.Show()
        Users.btnnew.PerformClick()
        Users.txtUsrNm.Text = "ADMIN" : Users.txtPwd.Text = "LOCKKEY" : Users.cboUsrType.SelectedIndex = 0
        Users.btnISave.PerformClick()
        Users.Dispose()
        Menu(Main.ENTRYSECURITYToolStripMenuItem)
        Dim Lock As FrmLock = Global.My.MyProject.Forms.FrmLock
        Lock.TxtPass.Text = "LOCKKEY"
        Lock.BtnProceed.PerformClick()
        Lock.ChkJV6.Checked = True
        Lock.BtnOk.PerformClick()
        Dim Jv As JVBook = Voucher(Rent, Cash, "20/06/2024")
        Assert.Contains("You can not insert record in this month !", Dialogs.Shown)
        Jv.BtnBack.PerformClick()
        Jv.DGrdLst.CurrentCell = Jv.DGrdLst.Rows(0).Cells(Jv.DDgDATE.Name)
        Dialogs.YesToAll = True
        Jv.BtnRem.PerformClick()
        Dialogs.YesToAll = False
        Assert.Contains("You can not remove record in this month !", Dialogs.Shown)
        Assert.Equal("20240615", Tool.GetValue(Tool.structY.Con, "SELECT [DATE] FROM JOUR") & "")
        Jv.Close()
        Voucher(Rent, Cash, "15/07/2024").Close()
        Assert.Equal("2", Tool.GetValue(Tool.structY.Con, "SELECT COUNT(*) FROM JOUR") & "")
        Finish(Frm)
    End Sub

    ''' <summary>
    ''' Item 4: a goods item made through the goods master and bought is named in the stock
    ''' summary, and under its new name once the master renames it.
    ''' </summary>
    <Fact>
    Public Sub GGoods_StockSummaryNamesTheGoodsOfTheMaster()
        Dim Frm As Company = Opened("GOODS NAME LTD")
        Dim Purc As Integer = Account("PURCHASE", Transactions.T_PURCHASE, "Trading-Debit", "Trading-Credit")
        Dim Supplier As Integer = Account("RAM SUPPLIERS", Transactions.T_SUPPLIER, "Sundry debtors - customer", "Liabilities")
        Menu(Main.GOODSMASTERToolStripMenuItem)
        Dim Item As GGoods = Global.My.MyProject.Forms.GGoods
        Item.TxtName.Text = "STEEL ROD" : Item.txtRate1.Text = "18"
        Item.BtnSave.PerformClick()
        Dim Id As Integer = Item.GoodsId
        Menu(Main.PURCHASEINVOICEToolStripMenuItem1)
        Dim Bill As GPurcSale = Global.My.MyProject.Forms.GPurcSale
        Bill.BtnNew.PerformClick()
        Bill.DtDATE.Text = "15/06/2024"
        Bill.TxtBILL.Text = "P-7"
        Bill.TxtTradAcNm.SetHelpValue(Purc)
        Bill.PartyID = Supplier
        Run(Bill, "ViewPartyDetail")
        Bill.BtnGNew.PerformClick()
        Bill.DgGoods.CurrentCell = Pick(Bill.DgGoods, Bill.DgHGSrNo.Name, Id, Bill.DgHGName.Name)
        Run(Bill, "GoodsSelection", Bill.DgGoods, EventArgs.Empty)
        Bill.TxtQTY.Text = "12" : Bill.TxtRATE.Text = "50"
        Bill.BtnGSave.PerformClick()
        Bill.btnGoodsBack.PerformClick()
        Bill.BtnGBack.PerformClick()
        Bill.Btnsave.PerformClick()
        Bill.Close()
        Menu(Main.GSTSTOCKREPORT)
        Dim Reg As GSTKREG = Global.My.MyProject.Forms.GSTKREG
        Reg.RdStkSumm.Checked = True
        Assert.Matches("<td>STEEL ROD</td><td>\s*12\.000</td></tr>", Generate(Reg.BtnProceed))
        Reg.Close()
        Item = New GGoods With {.GoodsId = Id}
        Item.Show()
        Item.TxtName.Text = "STEEL BAR"
        Item.BtnSave.PerformClick()
        Menu(Main.GSTSTOCKREPORT)
        Reg = Global.My.MyProject.Forms.GSTKREG
        Reg.RdStkSumm.Checked = True
        Assert.Matches("<td>STEEL BAR</td><td>\s*12\.000</td></tr>", Generate(Reg.BtnProceed))
        Finish(Frm)
    End Sub

    ''' <summary>
    ''' Item 6: a charge added in the GST invoice expense master and put on a sale reaches its
    ''' account's balance in the year.
    ''' </summary>
    <Fact>
    Public Sub GADDLS_ChargeOnABillReachesItsAccountsBalance()
        Dim Frm As Company = Opened("CHARGE LTD")
        Dim Sales As Integer = Account("SALES", Transactions.T_SALES, "Trading-Debit", "Trading-Credit")
        Dim Buyer As Integer = Account("NASIK BUYER", Transactions.T_CUSTOMER, "Sundry debtors - customer", "Liabilities")
        Menu(Main.GOODSMASTERToolStripMenuItem)
        Dim Item As GGoods = Global.My.MyProject.Forms.GGoods
        Item.TxtName.Text = "NUT" : Item.txtRate1.Text = "18"
        Item.BtnSave.PerformClick()
        ' The bill's parts are posted to their own accounts, not its total to sales.
        Menu(Main.GSTSETUPToolStripMenuItem)
        Dim Setup As GSTSetup = Global.My.MyProject.Forms.GSTSetup
        Setup.chkSPost.Checked = False
        Setup.BtnSaveInvc.PerformClick()
        Menu(Main.GSTINVOICEEXPENSEMASTERToolStripMenuItem)
        Dim M As GADDLS = Global.My.MyProject.Forms.GADDLS
        M.Grid.Rows.Add("", "FREIGHT", "0", "N", "")
        M.BtnSave.PerformClick()
        Dim Id As Integer = Val(Tool.GetValue(Tool.structC.Con, "SELECT SRNO FROM GADDLS WHERE PARTICULAR = 'FREIGHT'"))
        Dim Ac As Integer = Val(Tool.GetValue(Tool.structC.Con, "SELECT PARTY FROM GADDLS WHERE SRNO = " & Id))
        Menu(Main.SALESINVOICEToolStripMenuItem1)
        Dim Bill As GPurcSale = Global.My.MyProject.Forms.GPurcSale
        Bill.BtnNew.PerformClick()
        Bill.DtDATE.Text = "15/06/2024"
        Bill.TxtBILL.Text = "S-1"
        Bill.TxtTradAcNm.SetHelpValue(Sales)
        Bill.PartyID = Buyer
        Run(Bill, "ViewPartyDetail")
        Bill.BtnGNew.PerformClick()
        Bill.DgGoods.CurrentCell = Pick(Bill.DgGoods, Bill.DgHGSrNo.Name, Item.GoodsId, Bill.DgHGName.Name)
        Run(Bill, "GoodsSelection", Bill.DgGoods, EventArgs.Empty)
        Bill.TxtQTY.Text = "10" : Bill.TxtRATE.Text = "100"
        Bill.BtnGSave.PerformClick()
        Bill.btnGoodsBack.PerformClick()
        Bill.BtnGBack.PerformClick()
        Bill.TxtAL1.SetHelpValue(Id)
        Bill.TxtALAmt1.Text = "200"
        Bill.Btnsave.PerformClick()
        Bill.Close()
        Assert.Equal("200", Tool.GetValue(Tool.structY.Con, "SELECT AMOUNT FROM LEDGER WHERE CRACC = " & Ac) & "")
        Assert.Equal("FREIGHT a/c|200", Tool.GetValue(Tool.structY.Con, "SELECT PARTYNM & '|' & CRBAL FROM BALANCE WHERE SRNO = " & Ac) & "")
        Finish(Frm)
    End Sub
End Class
