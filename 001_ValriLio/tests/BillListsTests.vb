Imports ValriLio

''' <summary>
''' The lists of the bill windows as MDISAcc opens them behind the licence check: the pre-GST
''' purchase and sales returns (PurcSaleRet), the GST sales invoices (GPurcSale) and the job work vouchers
''' (GJobwork), each entry saved through its own buttons on databases CreateDB builds, and listed
''' right after saving and again when the window is opened anew.
''' </summary>
Public Class BillListsTests
    Implements IDisposable

    Private ReadOnly Saved() As Object = {Tool.EXEPATH, Tool.LanFilePath, Tool.eSUPPORTPATH, Tool.DATAPATH, Tool.COMPPATH, Tool.YEARPATH, Tool.CurrYear, Tool.CompanyID, Tool.structM, Tool.structC, Tool.structY, Tool.CurrUserType, Tool.SetupArr}
    Private Shared ReadOnly Support As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ASUPPORT")
    Private Const Goods As Integer = 1

    ''' <summary>Company 1 of Maharashtra, year 2024, with a goods item at 18% GST, as Login and Company leave it for the administrator.</summary>
    Public Sub New()
        Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "sShortDate", "dd/MM/yyyy")
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
        Dim Root As String = Path.Combine(Path.GetTempPath(), "ValriLioLists" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(Root)
        Tool.EXEPATH = Root : Tool.LanFilePath = Root : Tool.eSUPPORTPATH = Support
        Tool.DATAPATH = Root & "\ADATA" : Tool.COMPPATH = Tool.DATAPATH & "\1" : Tool.YEARPATH = Tool.COMPPATH & "\2024"
        Tool.CurrYear = 2024 : Tool.CompanyID = 1 : Tool.CurrUserType = "1"
        CreateDB.CheckDatabase(2) : CreateDB.CheckDatabase(3) : CreateDB.CheckDatabase(4)
        Dim Pswd As String = ";Jet OLEDB:Database Password=" & RegTool.MstrPswd
        Tool.structM.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Tool.DATAPATH & "\MASTERS.MDB" & Pswd)
        Tool.structC.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Tool.COMPPATH & "\ACCDATA.MDB" & Pswd)
        Tool.structY.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Tool.YEARPATH & "\ACCYEAR.MDB" & Pswd)
        DateModule.SetSystemDateSeting()
        Tool.DBQuery(Tool.structM.Con, "INSERT INTO COMPANY (SRNO,NAME,STATE) VALUES (1,'LIST TRADERS','MAHARASHTRA')", False)
        Tool.SetCompArr(1)
        Tool.SetParaSetup()
        GstTool.SetGSetup()
        ATool.SetASetup()
        Dialogs.Watch()
        Dialogs.Shown.Clear()
        Global.My.MyProject.Forms.MDISAcc = Nothing
        Tool.DBQuery(Tool.structC.Con, "INSERT INTO GGOODS (SRNO,NAME,GSTRT,GTYPE,GTYPESTR1) VALUES (" & Goods & ",'STEEL ROD',18,0,'G')", False)
        Tool.DBQuery(Tool.structY.Con, "INSERT INTO GSUBGOODS (SRNO) VALUES (" & Goods & ")", True, True, " SRNO=" & Goods)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Tool.structM.Con.Close() : Tool.structC.Con.Close() : Tool.structY.Con.Close()
        Tool.EXEPATH = Saved(0) : Tool.LanFilePath = Saved(1) : Tool.eSUPPORTPATH = Saved(2)
        Tool.DATAPATH = Saved(3) : Tool.COMPPATH = Saved(4) : Tool.YEARPATH = Saved(5)
        Tool.CurrYear = Saved(6) : Tool.CompanyID = Saved(7)
        Tool.structM = Saved(8) : Tool.structC = Saved(9) : Tool.structY = Saved(10) : Tool.CurrUserType = Saved(11) : Tool.SetupArr = Saved(12)
    End Sub

    ''' <summary>An account as the program keeps it: its PARTY row (with its state) and its BALANCE row.</summary>
    Private Shared Function Account(ByVal Name As String, ByVal Type As Integer) As Integer
        Dim Id As Integer = Tool.GetNextId(Tool.structC.Con, "PARTY", -1)
        Tool.DBQuery(Tool.structC.Con, "INSERT INTO PARTY (SRNO,NAME,TYPE,STATE) VALUES (" & Id & ",'" & Name & "'," & Type & ",'MAHARASHTRA')", False)
        Tool.DBQuery(Tool.structY.Con, "INSERT INTO BALANCE (SRNO,PARTYNM,TYPE) VALUES (" & Id & ",'" & Name & "'," & Type & ")", True, True, " SRNO=" & Id)
        Return Id
    End Function

    Private Shared Sub Run(ByVal Frm As Object, ByVal Method As String, ParamArray Args() As Object)
        Frm.GetType.GetMethod(Method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).Invoke(Frm, Args)
    End Sub

    ''' <summary>The text of the first list row's cells in the columns named.</summary>
    Private Shared Function Row(ByVal Grid As DataGridView, ByVal ParamArray Cols() As String) As String()
        Return Cols.Select(Function(C) CStr(Grid.Item(C, 0).Value & "")).ToArray
    End Function

    ''' <summary>
    ''' A purchase return PR-1 of 300 from the supplier, saved through its window: kept in PRET
    ''' with its date, number and amount, and listed with them then and when the window reopens.
    ''' </summary>
    <Fact>
    Public Sub PurchaseReturn_SavedIsKeptAndListed()
        Dim RetAc As Integer = Account("PURCHASE RETURN", Transactions.T_PURCHASERETURN)
        Dim Supplier As Integer = Account("KAVERI SUPPLIERS", Transactions.T_SUPPLIER)
        Dim Frm As New PurcSaleRet With {.OptionFlag = Transactions.T_PURCHASERETURN}
        Frm.Show()
        Frm.BtnNew.PerformClick()
        Frm.DtDATE.Text = "20/06/2024" : Frm.TxtBILL.Text = "PR-1"
        Frm.TxtTradAcNm.SetHelpValue(RetAc) : Frm.TxtPartyNm.SetHelpValue(Supplier)
        Frm.TxtAMOUNT.Text = "300"
        Frm.Btnsave.PerformClick()
        Assert.Equal("", String.Join(" | ", Dialogs.Shown))
        Assert.Equal("20240620|PR-1|300|1", Tool.GetValue(Tool.structY.Con, "SELECT [DATE] & '|' & BILL & '|' & AMOUNT & '|' & STATUS FROM PRET WHERE PARTY = " & Supplier))
        Dim Cols() As String = {Frm.DDgDATE.Name, Frm.DgBILL.Name, Frm.DgAMOUNT.Name}
        Assert.Equal({"20/06/2024", "PR-1", "300"}, Row(Frm.DGrdLst, Cols))
        Frm.Close()
        Dim Again As New PurcSaleRet With {.OptionFlag = Transactions.T_PURCHASERETURN}
        Again.Show()
        Assert.Equal({"20/06/2024", "PR-1", "300"}, Row(Again.DGrdLst, Cols))
        Again.Close()
    End Sub

    ''' <summary>A goods line of a purchase return, for an item whose code has an apostrophe, is saved.</summary>
    <Fact>
    Public Sub PurchaseReturn_GoodsLineOfAnItemCodeWithAnApostropheIsSaved()
        Tool.DBQuery(Tool.structC.Con, "INSERT INTO GOODS (SRNO,NAME,GCODE) VALUES (901,'WIRE','W''7')", False)
        Dim Frm As New PurcSaleRet With {.OptionFlag = Transactions.T_PURCHASERETURN}
        Frm.Show()
        Frm.BtnNew.PerformClick()
        Frm.DtDATE.Text = "21/06/2024" : Frm.TxtBILL.Text = "PR-2"
        Frm.TxtPartyNm.SetHelpValue(Account("RIVER SUPPLIERS", Transactions.T_SUPPLIER))
        Frm.BtnGNew.PerformClick()
        Frm.TxtGoodsNm.SetHelpValue(901)
        Frm.TxtQTY.Text = "2" : Frm.TxtRATE.Text = "50"
        Frm.BtnGSave.PerformClick()
        Assert.Equal("W'7|2", Tool.GetValue(Tool.structY.Con, "SELECT GCODE & '|' & QTY FROM GOODDET WHERE GOODS = 901"))
        Frm.Close()
    End Sub

    ''' <summary>
    ''' A sales return with its remarks, saved through its window: the list row holds them, and
    ''' Modify, which takes them from the row, saves them again.
    ''' </summary>
    <Fact>
    Public Sub SalesReturn_RemarksListedAndKeptByModify()
        Dim RetAc As Integer = Account("SALES RETURN", Transactions.T_SALESRETURN)
        Dim Buyer As Integer = Account("LOCAL BUYER", Transactions.T_CUSTOMER)
        Dim Frm As New PurcSaleRet With {.OptionFlag = Transactions.T_SALESRETURN}
        Frm.Show()
        Frm.BtnNew.PerformClick()
        Frm.DtDATE.Text = "22/06/2024" : Frm.TxtBILL.Text = "SR-1"
        Frm.TxtTradAcNm.SetHelpValue(RetAc) : Frm.TxtPartyNm.SetHelpValue(Buyer)
        Frm.TxtAMOUNT.Text = "200" : Frm.TxtREMARK.Text = "DAMAGED" : Frm.TxtREMARK1.Text = "LOT 7"
        Frm.Btnsave.PerformClick()
        Assert.Equal({"DAMAGED", "LOT 7"}, Row(Frm.DGrdLst, Frm.DgREMARK.Name, Frm.DgREMARK1.Name))
        Frm.DGrdLst.CurrentCell = Frm.DGrdLst.Item(Frm.DgBILL.Name, 0)
        Frm.BtnMod.PerformClick()
        Frm.Btnsave.PerformClick()
        Assert.Equal("DAMAGED|LOT 7", Tool.GetValue(Tool.structY.Con, "SELECT REMARK & '|' & REMARK1 FROM SRET WHERE PARTY = " & Buyer))
        Frm.Close()
    End Sub

    ''' <summary>
    ''' A GST sales invoice 101 of 15/06/2024 and a job work challan of 18/06/2024, each saved
    ''' through its window: both lists show the entry's date and number, then and when reopened.
    ''' </summary>
    <Fact>
    Public Sub GSTSalesAndJobWorkLists_ShowTheEntriesDatesAndNumbers()
        Dim SalesAc As Integer = Account("SALES", Transactions.T_SALES)
        Dim Buyer As Integer = Account("LOCAL BUYER", Transactions.T_CUSTOMER)
        Dim Sales As New GPurcSale
        Sales.OptionFlag = Sales.OPTSALES
        Sales.Show()
        Sales.BtnNew.PerformClick()
        Sales.DtDATE.Text = "15/06/2024" : Sales.TxtBILL.Text = "101"
        Sales.TxtTradAcNm.SetHelpValue(SalesAc)
        Sales.PartyID = Buyer
        Run(Sales, "ViewPartyDetail")
        Sales.BtnGNew.PerformClick()
        Sales.DgGoods.CurrentCell = Sales.DgGoods.Rows.Cast(Of DataGridViewRow).First(Function(R) Val(R.Cells(Sales.DgHGSrNo.Name).Value & "") = Goods).Cells(Sales.DgHGName.Name)
        Run(Sales, "GoodsSelection", Sales.DgGoods, EventArgs.Empty)
        Sales.TxtQTY.Text = "10" : Sales.TxtRATE.Text = "100"
        Sales.BtnGSave.PerformClick()
        Sales.btnGoodsBack.PerformClick()
        Sales.BtnGBack.PerformClick()
        Sales.Btnsave.PerformClick()
        Dim SaleCols() As String = {Sales.DDgDATE.Name, Sales.DgBILL.Name}
        Assert.Equal({"15/06/2024", "101"}, Row(Sales.DGrdLst, SaleCols))
        Sales.Close()
        Dim SalesAgain As New GPurcSale
        SalesAgain.OptionFlag = SalesAgain.OPTSALES
        SalesAgain.Show()
        Assert.Equal({"15/06/2024", "101"}, Row(SalesAgain.DGrdLst, SaleCols))
        SalesAgain.Close()

        Dim Jobs As New GJobwork With {.OutwardFlag = True}
        Jobs.Show()
        Jobs.BtnNew.PerformClick()
        Jobs.DtDATE.Text = "18/06/2024"
        Dim DocNo As String = Jobs.TxtBILL.Text
        Jobs.TxtPartyNm.SetHelpValue(Buyer)
        Run(Jobs, "TxtPartyNm_Leave", Jobs.TxtPartyNm, EventArgs.Empty)
        Jobs.BtnGNew.PerformClick()
        Run(Jobs, "FillGoodsHelp")
        Jobs.DgGoodsH.CurrentCell = Jobs.DgGoodsH.Rows.Cast(Of DataGridViewRow).First(Function(R) Val(R.Cells(Jobs.DgHGSrNo.Name).Value & "") = Goods).Cells(Jobs.DgHGName.Name)
        Run(Jobs, "DgGoodsH_KeyDown", Jobs.DgGoodsH, New KeyEventArgs(Keys.Enter))
        Jobs.TxtQTY.Text = "4" : Jobs.TxtRATE.Text = "25"
        Jobs.CalcTotGoodsAmt()
        Jobs.BtnGSave.PerformClick()
        Jobs.Btnsave.PerformClick()
        Dim JobCols() As String = {Jobs.DDgDATE.Name, Jobs.DgBILL.Name, Jobs.DgAMOUNT.Name}
        Assert.Equal({"18/06/2024", DocNo, "100"}, Row(Jobs.DGrdLst, JobCols))
        Jobs.Close()
        Dim JobsAgain As New GJobwork With {.OutwardFlag = True}
        JobsAgain.Show()
        Assert.Equal({"18/06/2024", DocNo, "100"}, Row(JobsAgain.DGrdLst, JobCols))
        JobsAgain.Close()
    End Sub

End Class
