Imports ValriLio

''' <summary>
''' Entry faults of a company opened as a user opens it behind the licence check: Company → New →
''' Proceed → MDISAcc, then the forms its menu items open, on entries made through those forms.
''' </summary>
Public Class EntryFaultsTests

    Public Sub New()
        Runtime.CompilerServices.RuntimeHelpers.RunClassConstructor(GetType(StartChainTests).TypeHandle)
        Dialogs.Watch()
        Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.DefaultThreadCurrentCulture
        ' Login's own setup of the masters (the default account format among them).
        Run(New Login, "GetLoginValue")
    End Sub

    Private Shared Sub Run(ByVal Frm As Object, ByVal Method As String, ParamArray Args() As Object)
        Frm.GetType.GetMethod(Method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).Invoke(Frm, Args)
    End Sub

    Private Shared ReadOnly Property Main As MDISAcc
        Get
            Return Global.My.MyProject.Forms.MDISAcc
        End Get
    End Property

    ''' <summary>
    ''' Ends the test's MDISAcc with its windows, disposed (their closing would reach the next
    ''' test's MDISAcc).
    ''' </summary>
    Private Shared Sub CloseMain()
        Global.My.MyProject.Forms.MDISAcc = Nothing
    End Sub

    Private Shared Sub Menu(ByVal Item As ToolStripMenuItem)
        Item.PerformClick()
        Application.DoEvents()
    End Sub

    Private Shared Sub Choose(ByVal Frm As Company, ByVal Name As String)
        Frm.DgCmpList.CurrentCell = Frm.DgCmpList.Rows.Cast(Of DataGridViewRow).First(Function(R) R.Cells(Frm.DgNAME.Name).Value = Name).Cells(Frm.DgNAME.Name)
    End Sub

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
        Choose(Frm, Name)
        Global.My.MyProject.Forms.MDISAcc = Nothing
        Frm.BtnProceed.PerformClick()
        Return Frm
    End Function

    Private Shared Function Group(ByVal Name As String) As Integer
        Return Val(Tool.GetValue(Tool.structC.Con, "SELECT SRNO FROM ACCOUNT WHERE NAME = '" & Name & "'"))
    End Function

    ''' <summary>An account saved through Ledger Accounts (Party) under the given groups; returns its SRNO.</summary>
    Private Shared Function Account(ByVal Name As String, ByVal Type As Integer, ByVal DbSch As String, ByVal CrSch As String, Optional ByVal State As String = "") As Integer
        Menu(Main.LedgerAccounToolStripMenuItem)
        Dim Frm As Party = Global.My.MyProject.Forms.Party
        Frm.BtnNew.PerformClick()
        Frm.TxtAccNAME.Text = Name
        Frm.CboPType.SelectedIndex = Type - 1
        Frm.TxtDbSch.SetHelpValue(Group(DbSch))
        Frm.TxtCrSch.SetHelpValue(Group(CrSch))
        Frm.CboState.Text = State
        Frm.Btnsave.PerformClick()
        Frm.BtnBack.PerformClick()
        Return Val(Tool.GetValue(Tool.structC.Con, "SELECT SRNO FROM PARTY WHERE NAME = '" & Name & "'"))
    End Function

    <Fact>
    Public Sub CBook_ListShowsTheEntriesDates()
        Dim Frm As Company = Opened("CASH DATES LTD")
        Dim Cash As Integer = Account("CASH", Transactions.T_CASH, "Asset", "Liabilities")
        Dim Rent As Integer = Account("RENT", Transactions.T_EXPENSE, "Expense", "Income")
        Menu(Main.CASHPAIDToolStripMenuItem)
        Dim Book As CBook = Global.My.MyProject.Forms.CBook
        Book.BtnNew.PerformClick()
        Book.TxtCash.SetHelpValue(Cash)
        Book.DtDate.Text = "10/05/2024"
        Book.DgParty.CurrentCell = Book.DgParty.Rows.Cast(Of DataGridViewRow).First(Function(R) Val(R.Cells(Book.DgPSrNo.Name).Value & "") = Rent).Cells(Book.DgPName.Name)
        Run(Book, "DgParty_CellDoubleClick", Book.DgParty, Nothing)
        Book.TxtAMOUNT.Text = "500"
        Book.Btnsave.PerformClick()
        Assert.Equal({"10/05/2024"}, Book.DGrdLst.Rows.Cast(Of DataGridViewRow).Select(Function(R) R.Cells(Book.DDgDate.Name).Value & "").ToArray)
        CloseMain()
        Frm.Close()
    End Sub

    <Fact>
    Public Sub Company_NewStartsWithEmptyFields()
        Dim Frm As New Company
        Frm.Show()
        Frm.BtnNew.PerformClick()
        Frm.TXTCNAME.Text = "FIRST PAN LTD" : Frm.txtPAN.Text = "AABCF1234F" : Frm.cbocity.Text = "PUNE"
        Frm.Btnsave.PerformClick()
        Frm.BtnNew.PerformClick()
        Assert.Equal({"", "", ""}, {Frm.TXTCNAME.Text, Frm.txtPAN.Text.Trim, Frm.cbocity.Text})
        Frm.TXTCNAME.Text = "SECOND PAN LTD"
        Frm.Btnsave.PerformClick()
        Assert.Equal("", Tool.GetValue(Tool.structM.Con, "SELECT ITCA FROM Company WHERE NAME = 'SECOND PAN LTD'", True) & "")
        Frm.Close()
    End Sub

    <Fact>
    Public Sub Company_ModifiedIsSavedAndARefusedSaveCanBeLeft()
        Dim Frm As New Company
        Frm.Show()
        Frm.BtnNew.PerformClick()
        Frm.TXTCNAME.Text = "MOVED WORKS"
        Frm.Btnsave.PerformClick()
        Choose(Frm, "MOVED WORKS")
        Frm.BtnMod.PerformClick()
        Frm.TXTADD1.Text = "NEW ROAD"
        Frm.Btnsave.PerformClick()
        Assert.Equal("NEW ROAD", Tool.GetValue(Tool.structM.Con, "SELECT ADD1 FROM Company WHERE NAME = 'MOVED WORKS'", True) & "")
        Assert.False(Frm.pnlEntry.Visible)
        Choose(Frm, "MOVED WORKS")
        Frm.BtnMod.PerformClick()
        Frm.TXTCNAME.Text = ""
        Frm.Btnsave.PerformClick()
        ' The form takes input again once the refusal's message box is gone.
        Application.DoEvents() : Threading.Thread.Sleep(300) : Application.DoEvents()
        Assert.True(Frm.pnlEntry.Visible)
        Frm.BtnBack.PerformClick()
        Assert.False(Frm.pnlEntry.Visible)
        Assert.Equal("MOVED WORKS", Tool.GetValue(Tool.structM.Con, "SELECT NAME FROM Company WHERE ADD1 = 'NEW ROAD'", True) & "")
        Frm.Close()
    End Sub

    ''' <summary>
    ''' A sale order to a party of another state: the party's Leave makes it an inter-state bill and
    ''' the goods line takes the goods' sale rate, so 5 at 100 is taxed IGST 90 at 18%.
    ''' </summary>
    <Fact>
    Public Sub GOrdForm_InterStateOrderIsTaxedIGST()
        Dim Frm As Company = Opened("ORDER WORKS")
        Dim Buyer As Integer = Account("SURAT BUYER", Transactions.T_CUSTOMER, "Sundry debtors - customer", "Liabilities", "GUJARAT")
        Menu(Main.GOODSMASTERToolStripMenuItem)
        Dim Item As GGoods = Global.My.MyProject.Forms.GGoods
        Item.TxtName.Text = "NUT" : Item.txtRate1.Text = "18" : Item.txtRate.Text = "100"
        Item.BtnSave.PerformClick()
        Menu(Main.SALEToolStripMenuItem)
        Dim Ord As GOrdForm = Global.My.MyProject.Forms.GOrdForm
        Ord.BtnNew.PerformClick()
        Ord.DtORDDATE.Text = "10/06/2024"
        Ord.TxtOrdNo.Text = "SO-9"
        Ord.DgPartyH.CurrentCell = Ord.DgPartyH.Rows.Cast(Of DataGridViewRow).First(Function(R) Val(R.Cells(Ord.DgPSrNo.Name).Value & "") = Buyer).Cells(Ord.DgPName.Name)
        Run(Ord, "DgPartyH_KeyDown", Ord.DgPartyH, New KeyEventArgs(Keys.Enter))
        Run(Ord, "TxtPartyNm_Leave", Ord.TxtPartyNm, EventArgs.Empty)
        Ord.DgGoodsH.CurrentCell = Ord.DgGoodsH.Rows.Cast(Of DataGridViewRow).First(Function(R) Val(R.Cells(Ord.DgHGSrNo.Name).Value & "") = Item.GoodsId).Cells(Ord.DgHGName.Name)
        Run(Ord, "DgGoodsH_KeyDown", Ord.DgGoodsH, New KeyEventArgs(Keys.Enter))
        Run(Ord, "TxtGoodsNm_Leave", Ord.TxtGoodsNm, EventArgs.Empty)
        Ord.TxtQTY.Text = "5"
        Run(Ord, "CalcTotGoodsAmt")
        Ord.BtnGSave.PerformClick()
        Ord.Btnsave.PerformClick()
        Dim Id As Integer = Val(Tool.GetValue(Tool.structY.Con, "SELECT SRNO FROM GOrdForm WHERE ORDNO = 'SO-9'"))
        Assert.True(Id > 0, String.Join(" | ", Dialogs.Shown))
        Assert.Equal({"500", "90", "0", "0"}, {"AMOUNT", "IGST", "CGST", "SGST"}.Select(Function(F) Tool.GetValue(Tool.structY.Con, "SELECT " & F & " FROM GOrdForm WHERE SRNO = " & Id) & "").ToArray)
        CloseMain()
        Frm.Close()
    End Sub

    ''' <summary>
    ''' Format-5 chosen in GST setup for orders and quotations: a quotation lists Format-1 to 4 only,
    ''' yet the quotation form opens, keeps a format, and gets its charge lookups.
    ''' </summary>
    <Fact>
    Public Sub GOrdForm_QuotationOpensWithOrderFormatFive()
        Dim Frm As Company = Opened("QUOTE WORKS")
        GstTool.GSetupArr(GstTool.GOQFORMAT) = 4
        Try
            Dialogs.Shown.Clear()
            Menu(Main.QUATATIONToolStripMenuItem)
            Dim Quote As GOrdForm = Global.My.MyProject.Forms.GOrdForm
            Assert.True(Quote.cmbPrintFormat.SelectedIndex >= 0, String.Join(" | ", Dialogs.Shown))
            Assert.Equal(Tool.COMPPATH, Quote.TxtAL1.DbSourcePath)
            Assert.Empty(Dialogs.Shown)
        Finally
            GstTool.GSetupArr(GstTool.GOQFORMAT) = 0
            CloseMain()
            Frm.Close()
        End Try
    End Sub

    ''' <summary>The cash book opened for one cash account (the MDI cash detail's filter) lists that account's entries only.</summary>
    <Fact>
    Public Sub CBook_ListOfOneCashAccountLeavesOutTheOthers()
        Dim Frm As Company = Opened("TWO TILLS LTD")
        Dim Cash As Integer = Account("CASH", Transactions.T_CASH, "Asset", "Liabilities")
        Dim Petty As Integer = Account("PETTY CASH", Transactions.T_CASH, "Asset", "Liabilities")
        Dim Rent As Integer = Account("RENT", Transactions.T_EXPENSE, "Expense", "Income")
        Menu(Main.CASHPAIDToolStripMenuItem)
        Dim Book As CBook = Global.My.MyProject.Forms.CBook
        Book.BtnNew.PerformClick()
        For Each Till As Integer In {Cash, Petty}
            Book.TxtCash.SetHelpValue(Till)
            Book.DtDate.Text = "10/05/2024"
            Book.DgParty.CurrentCell = Book.DgParty.Rows.Cast(Of DataGridViewRow).First(Function(R) Val(R.Cells(Book.DgPSrNo.Name).Value & "") = Rent).Cells(Book.DgPName.Name)
            Run(Book, "DgParty_CellDoubleClick", Book.DgParty, Nothing)
            Book.TxtAMOUNT.Text = IIf(Till = Cash, "500", "300")
            Book.Btnsave.PerformClick()
        Next
        Book.MDICondstr = " AND BANK=" & Petty
        Try
            Book.FillGrid()
            Assert.Equal({"300"}, Book.DGrdLst.Rows.Cast(Of DataGridViewRow).Select(Function(R) CStr(Math.Abs(Val(R.Cells(Book.DgAMOUNT.Name).Value & "")))).ToArray)
        Finally
            Book.MDICondstr = ""
            CloseMain()
            Frm.Close()
        End Try
    End Sub
End Class
