Imports ValriLio

''' <summary>
''' The GST invoicing forms as MDISAcc opens them behind the licence check: sales and purchase
''' invoices (GPurcSale) with their tax split, round-off, stock effect and number check, and the
''' other goods entries, each driven through its own buttons on databases CreateDB builds.
''' </summary>
Public Class InvoicingTests
    Implements IDisposable

    Private ReadOnly Saved() As Object = {Tool.EXEPATH, Tool.LanFilePath, Tool.eSUPPORTPATH, Tool.DATAPATH, Tool.COMPPATH, Tool.YEARPATH, Tool.CurrYear, Tool.CompanyID, Tool.structM, Tool.structC, Tool.structY, Tool.CurrUserType}
    Private Shared ReadOnly Support As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ASUPPORT")
    Private ReadOnly SalesAc, PurcAc, Local, Outside As Integer
    Private Const Goods As Integer = 1

    ''' <summary>
    ''' Company 1 of Maharashtra, year 2024, with a sales and a purchase account, a party in the
    ''' company's state and one outside it, and a goods item at 18% GST, as Login and Company
    ''' leave the program for the administrator.
    ''' </summary>
    Public Sub New()
        Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "sShortDate", "dd/MM/yyyy")
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
        Dim Root As String = Path.Combine(Path.GetTempPath(), "ValriLioInv" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(Root)
        Tool.EXEPATH = Root : Tool.LanFilePath = Root : Tool.eSUPPORTPATH = Support
        Tool.DATAPATH = Root & "\ADATA" : Tool.COMPPATH = Tool.DATAPATH & "\1" : Tool.YEARPATH = Tool.COMPPATH & "\2024"
        Tool.CurrYear = 2024 : Tool.CompanyID = 1 : Tool.CurrUserType = "1"
        ' The invoice template ships in ASUPPORT\SACCREPORT (copied beside the program, else read where it ships).
        Tool.BLANKREPORTPATH = Support & "\SACCREPORT"
        If Not File.Exists(Path.Combine(Support, "SACCREPORT", "GSTREPORT", "GINVOICE.HTML")) Then Tool.BLANKREPORTPATH = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "src", "ASUPPORT", "SACCREPORT"))
        CreateDB.CheckDatabase(2) : CreateDB.CheckDatabase(3) : CreateDB.CheckDatabase(4)
        Dim Pswd As String = ";Jet OLEDB:Database Password=" & RegTool.MstrPswd
        Tool.structM.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Tool.DATAPATH & "\MASTERS.MDB" & Pswd)
        LoginStart.StartSteps()
        Tool.structC.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Tool.COMPPATH & "\ACCDATA.MDB" & Pswd)
        Tool.structY.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Tool.YEARPATH & "\ACCYEAR.MDB" & Pswd)
        DateModule.SetSystemDateSeting()
        Tool.DBQuery(Tool.structM.Con, "INSERT INTO COMPANY (SRNO,NAME,STATE) VALUES (1,'GST TRADERS','MAHARASHTRA')", False)
        Tool.SetCompArr(1)
        Tool.SetParaSetup()
        GstTool.SetGSetup()
        ' The agency setup, as Tool.ChangeYear loads it when the year opens.
        ATool.SetASetup()
        Dialogs.Watch()
        Dialogs.Shown.Clear()
        SalesAc = Account("SALES", Transactions.T_SALES, "")
        PurcAc = Account("PURCHASE", Transactions.T_PURCHASE, "")
        Local = Account("LOCAL BUYER", Transactions.T_CUSTOMER, "MAHARASHTRA")
        Outside = Account("GUJARAT PARTY", Transactions.T_SUPPLIER, "GUJARAT")
        Tool.DBQuery(Tool.structC.Con, "INSERT INTO GGOODS (SRNO,NAME,GSTRT,GTYPE,GTYPESTR1) VALUES (" & Goods & ",'STEEL ROD',18,0,'G')", False)
        Tool.DBQuery(Tool.structY.Con, "INSERT INTO GSUBGOODS (SRNO) VALUES (" & Goods & ")", True, True, " SRNO=" & Goods)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Tool.structM.Con.Close() : Tool.structC.Con.Close() : Tool.structY.Con.Close()
        Tool.EXEPATH = Saved(0) : Tool.LanFilePath = Saved(1) : Tool.eSUPPORTPATH = Saved(2)
        Tool.DATAPATH = Saved(3) : Tool.COMPPATH = Saved(4) : Tool.YEARPATH = Saved(5)
        Tool.CurrYear = Saved(6) : Tool.CompanyID = Saved(7)
        Tool.structM = Saved(8) : Tool.structC = Saved(9) : Tool.structY = Saved(10) : Tool.CurrUserType = Saved(11)
    End Sub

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

    ''' <summary>The sales or purchase invoice window as its MDISAcc menu item opens it.</summary>
    Private Shared Function OpenInvoices(ByVal Sales As Boolean) As GPurcSale
        Dim Frm As New GPurcSale
        Frm.OptionFlag = IIf(Sales, Frm.OPTSALES, Frm.OPTPURCHASE)
        Frm.Show()
        Return Frm
    End Function

    ''' <summary>
    ''' An invoice entered as a user enters it: new, date and number, the party picked from its
    ''' list, one goods line (quantity x rate) saved from the goods panel (the goods list that
    ''' reopens for the next line is closed), then the bill saved; Pick sets the boxes the user
    ''' sets after the party. Returns the saved bill's SRNO.
    ''' </summary>
    Private Function Invoice(ByVal Frm As GPurcSale, ByVal Bill As String, ByVal Party As Integer, ByVal Qty As Double, ByVal Rate As Double, Optional ByVal Item As Integer = Goods, Optional ByVal Pick As Action = Nothing) As Integer
        Dim Sales As Boolean = Frm.OptionFlag = Frm.OPTSALES
        Frm.BtnNew.PerformClick()
        Frm.DtDATE.Text = "15/06/2024"
        Frm.TxtBILL.Text = Bill
        Frm.TxtTradAcNm.SetHelpValue(IIf(Sales, SalesAc, PurcAc))
        If Party > 0 Then
            Frm.PartyID = Party
            Run(Frm, "ViewPartyDetail")
            If Pick IsNot Nothing Then Pick()
            GoodsLine(Frm, Item, Qty, Rate)
        End If
        Frm.Btnsave.PerformClick()
        Application.DoEvents()
        Return Val(Tool.GetValue(Tool.structY.Con, "SELECT SRNO FROM " & IIf(Sales, "GSALE", "GPURCH") & " WHERE AMOUNT > 0 AND BILL = '" & Bill & "'"))
    End Function

    ''' <summary>One goods line (quantity x rate) saved from the goods panel, the goods list that reopens for the next line closed.</summary>
    Private Shared Sub GoodsLine(ByVal Frm As GPurcSale, ByVal Item As Integer, ByVal Qty As Double, ByVal Rate As Double)
        Frm.BtnGNew.PerformClick()
        Frm.DgGoods.CurrentCell = Frm.DgGoods.Rows.Cast(Of DataGridViewRow).First(Function(R) Val(R.Cells(Frm.DgHGSrNo.Name).Value & "") = Item).Cells(Frm.DgHGName.Name)
        Run(Frm, "GoodsSelection", Frm.DgGoods, EventArgs.Empty)
        Frm.TxtQTY.Text = Qty.ToString
        Frm.TxtRATE.Text = Rate.ToString
        Frm.BtnGSave.PerformClick()
        Frm.btnGoodsBack.PerformClick()
        Frm.BtnGBack.PerformClick()
    End Sub

    ''' <summary>Runs Act while every Yes/No question the program asks is answered Yes.</summary>
    Private Shared Sub AnsweringYes(ByVal Act As Action)
        Dialogs.YesToAll = True
        Try
            Act()
        Finally
            Dialogs.YesToAll = False
        End Try
    End Sub

    Private Shared Function Field(ByVal Table As String, ByVal Fld As String, ByVal Id As Integer) As Double
        Return Val(Tool.GetValue(Tool.structY.Con, "SELECT " & Fld & " FROM " & Table & " WHERE SRNO = " & Id))
    End Function

    <Fact>
    Public Sub Sale_WithinTheStateSplitsGSTIntoCGSTAndSGST()
        Dim Frm As GPurcSale = OpenInvoices(True)
        Dim Id As Integer = Invoice(Frm, "101", Local, 10, 100)
        Assert.True(Id > 0, String.Join(" | ", Dialogs.Shown))
        Assert.Equal(1, CInt(Field("GSALE", "BTYPE", Id)))
        Assert.Equal(1000.0, Field("GSALE", "AMTAFTDISC", Id))
        Assert.Equal(90.0, Field("GSALE", "CGST", Id))
        Assert.Equal(90.0, Field("GSALE", "SGST", Id))
        Assert.Equal(0.0, Field("GSALE", "IGST", Id))
        Assert.Equal(1180.0, Field("GSALE", "AMOUNT", Id))
        Assert.Equal("MAHARASHTRA", Tool.GetValue(Tool.structY.Con, "SELECT PSTATE FROM GSALE WHERE SRNO = " & Id))
        ' The invoice is listed, and its goods line went out of stock.
        Assert.Equal(1, Frm.DGrdLst.RowCount)
        Assert.Equal(1180.0, Val(Frm.DGrdLst.Item(Frm.DgAMOUNT.Name, 0).Value))
        Assert.Equal(10.0, Field("GSUBGOODS", "SALE", Goods))
        ' Printed: the bill, its party and the CGST / SGST split and total on the invoice.
        Frm.DGrdLst.CurrentCell = Frm.DGrdLst.Item(Frm.DgBILL.Name, 0)
        Assert.True(Frm.StndBillPrnt(True))
        Assert.Contains("101", plbs.filestr)
        Assert.Contains("LOCAL BUYER", plbs.filestr)
        Assert.Contains(">90.00<", plbs.filestr)
        Assert.Contains("1180.00", plbs.filestr)
        Frm.Hide()
    End Sub

    <Fact>
    Public Sub Sale_ToAnotherStateChargesIGST()
        Dim Frm As GPurcSale = OpenInvoices(True)
        Dim Id As Integer = Invoice(Frm, "102", Outside, 5, 200)
        Assert.True(Id > 0, String.Join(" | ", Dialogs.Shown))
        Assert.Equal(2, CInt(Field("GSALE", "BTYPE", Id)))
        Assert.Equal(180.0, Field("GSALE", "IGST", Id))
        Assert.Equal(0.0, Field("GSALE", "CGST", Id) + Field("GSALE", "SGST", Id))
        Assert.Equal(1180.0, Field("GSALE", "AMOUNT", Id))
        Frm.Hide()
    End Sub

    <Fact>
    Public Sub Sale_RemarkWithAnApostropheIsSavedWithTheBill()
        Dim Frm As GPurcSale = OpenInvoices(True)
        Dim Id As Integer = Invoice(Frm, "103", Local, 2, 100, , Sub()
                                                                     Frm.TxtREMARK1.Text = "BUYER'S COPY"
                                                                     Frm.TxtSupRef.Text = "PO'7"
                                                                     Frm.txtRemarkN.Text = "SELLER'S NOTE"
                                                                     Frm.TxtModel.Text = "O'NEIL"
                                                                 End Sub)
        Assert.True(Id > 0, String.Join(" | ", Dialogs.Shown))
        Assert.Equal("BUYER'S COPY", Tool.GetValue(Tool.structY.Con, "SELECT REMARK FROM GSALE WHERE SRNO = " & Id))
        Assert.Equal("PO'7", Tool.GetValue(Tool.structY.Con, "SELECT SREFNO FROM GSALE WHERE SRNO = " & Id))
        Assert.Equal("SELLER'S NOTE", Tool.GetValue(Tool.structY.Con, "SELECT NREMARK FROM GSALE WHERE SRNO = " & Id))
        Assert.Equal("O'NEIL", Tool.GetValue(Tool.structY.Con, "SELECT MODEL FROM GSALE WHERE SRNO = " & Id))
        Frm.Hide()
    End Sub

    <Fact>
    Public Sub Sale_BillWithAnApostropheRemarkIsCopied()
        Dim Frm As GPurcSale = OpenInvoices(True)
        Dim Id As Integer = Invoice(Frm, "104", Local, 2, 100, , Sub() Frm.TxtREMARK1.Text = "BUYER'S COPY")
        Assert.True(Id > 0, String.Join(" | ", Dialogs.Shown))
        Frm.DGrdLst.CurrentCell = Frm.DGrdLst.Rows.Cast(Of DataGridViewRow).First(Function(R) Val(R.Cells(Frm.DgSRNO.Name).Value & "") = Id).Cells(Frm.DDgDATE.Name)
        Frm.BtnCopy.PerformClick()
        Assert.Equal(236.0, Val(Tool.GetValue(Tool.structY.Con, "SELECT AMOUNT FROM GSALE WHERE BILL = '104-Copy' AND REMARK = 'BUYER''S COPY'") & ""))
        Frm.Hide()
    End Sub

    <Fact>
    Public Sub Sale_TotalIsRoundedToTheRupee()
        Dim Frm As GPurcSale = OpenInvoices(True)
        ' 3 x 33.33 = 99.99 taxable, 9% CGST and SGST of it 9.00 each: 117.99 is rounded to 118.
        Dim Id As Integer = Invoice(Frm, "103", Local, 3, 33.33)
        Assert.True(Id > 0, String.Join(" | ", Dialogs.Shown))
        Dim Before As Double = Field("GSALE", "AMTAFTDISC", Id) + Field("GSALE", "CGST", Id) + Field("GSALE", "SGST", Id)
        Assert.Equal(Math.Round(Before, 0, MidpointRounding.AwayFromZero), Field("GSALE", "AMOUNT", Id))
        Assert.Equal(Math.Round(Field("GSALE", "AMOUNT", Id) - Before, 2), Field("GSALE", "RNDOFF", Id))
        Assert.NotEqual(0.0, Field("GSALE", "RNDOFF", Id))
        Frm.Hide()
    End Sub

    <Fact>
    Public Sub Purchase_AddsToStockAndRemovingItTakesItBack()
        Dim Frm As GPurcSale = OpenInvoices(False)
        Dim Id As Integer = Invoice(Frm, "P-7", Outside, 25, 40)
        Assert.True(Id > 0, String.Join(" | ", Dialogs.Shown))
        Assert.Equal(180.0, Field("GPURCH", "IGST", Id))
        Assert.Equal(25.0, Field("GSUBGOODS", "PURCHASE", Goods))
        Assert.Equal(25.0, Field("GSUBGOODS", "CURBALQTY", Goods))
        ' Removing the invoice (both confirmations answered by the test) reverses the stock.
        Frm.DGrdLst.CurrentCell = Frm.DGrdLst.Item(Frm.DgBILL.Name, 0)
        AnsweringYes(Sub() Frm.BtnRem.PerformClick())
        Assert.Equal("0", Tool.GetValue(Tool.structY.Con, "SELECT COUNT(*) FROM GPURCH WHERE SRNO = " & Id))
        Assert.Equal(0.0, Field("GSUBGOODS", "PURCHASE", Goods))
        Assert.Equal(0, Frm.DGrdLst.RowCount)
        Frm.Hide()
    End Sub

    <Fact>
    Public Sub Sale_InvoiceNumberIsNotReused()
        Dim Frm As GPurcSale = OpenInvoices(True)
        Assert.True(Invoice(Frm, "104", Local, 1, 100) > 0, String.Join(" | ", Dialogs.Shown))
        Dialogs.Shown.Clear()
        Invoice(Frm, "104", Outside, 2, 100)
        Assert.Contains(Dialogs.Shown, Function(S) S.Contains("Duplicate Invoice number"))
        Assert.Equal("1", Tool.GetValue(Tool.structY.Con, "SELECT COUNT(*) FROM GSALE WHERE AMOUNT > 0 AND BILL = '104'"))
        Frm.Hide()
        ' An export bill left within the state: answering Yes to the inter-state question still refuses the number.
        Frm = OpenInvoices(True)
        Dialogs.Shown.Clear()
        Dialogs.Yes.Add("DO YOU WISH TO SELECT INTERSTATE")
        Try
            Invoice(Frm, "104", Local, 3, 100, Pick:=Sub()
                                                         Frm.CboInvType.SelectedIndex = 2
                                                         Frm.CboBTYPE.SelectedIndex = 1
                                                     End Sub)
        Finally
            Dialogs.Yes.Clear()
        End Try
        Assert.Contains(Dialogs.Shown, Function(S) S.Contains("EXPORT OR IMPORT"))
        Assert.Equal("1", Tool.GetValue(Tool.structY.Con, "SELECT COUNT(*) FROM GSALE WHERE AMOUNT > 0 AND BILL = '104'"))
        Frm.Hide()
    End Sub

    <Fact>
    Public Sub Sale_WithoutPartyIsRefused()
        Dim Frm As GPurcSale = OpenInvoices(True)
        Invoice(Frm, "105", 0, 0, 0)
        Assert.Contains(Dialogs.Shown, Function(S) S.Contains("PLEASE SELECT PARTY"))
        Assert.Equal("0", Tool.GetValue(Tool.structY.Con, "SELECT COUNT(*) FROM GSALE"))
        Frm.Hide()
    End Sub

    <Fact>
    Public Sub Sale_PartyListReopensOnThePartyPickedAndEnterKeepsIt()
        Dim Retail As Integer = Account("RETAIL BUYER", Transactions.T_CUSTOMER, "MAHARASHTRA")
        Dim Frm As GPurcSale = OpenInvoices(True)
        Frm.BtnNew.PerformClick()
        Frm.PartyID = Local
        Run(Frm, "ViewPartyDetail")
        ' The list's current row is elsewhere, as the grid's own Enter leaves it after a pick.
        Frm.DgPartyMast.CurrentCell = Frm.DgPartyMast.Rows.Cast(Of DataGridViewRow).First(Function(R) Val(R.Cells(Frm.DgPSrNo.Name).Value & "") = Retail).Cells(Frm.DgPName.Name)
        Frm.BtnPartyHelp.PerformClick()
        Run(Frm, "DgPartyMast_KeyDown", Frm.DgPartyMast, New KeyEventArgs(Keys.Enter))
        Assert.Equal(Local, Frm.PartyID)
        Assert.Equal("LOCAL BUYER", Frm.TxtPartyNm.Text)
        Frm.Hide()
    End Sub

    <Fact>
    Public Sub Sale_PartyListOpenedWithNoPartyPicksTheTopRowOnEnter()
        Account("RETAIL BUYER", Transactions.T_CUSTOMER, "MAHARASHTRA")
        Dim Frm As GPurcSale = OpenInvoices(True)
        Frm.BtnNew.PerformClick()
        ' The list's current row is below the top one, as the last bill's pick left it.
        Frm.DgPartyMast.CurrentCell = Frm.DgPartyMast.Item(Frm.DgPName.Name, Frm.DgPartyMast.RowCount - 1)
        Frm.BtnPartyHelp.PerformClick()
        Run(Frm, "DgPartyMast_KeyDown", Frm.DgPartyMast, New KeyEventArgs(Keys.Enter))
        Assert.Equal(Local, Frm.PartyID)
        Assert.Equal("LOCAL BUYER", Frm.TxtPartyNm.Text)
        Frm.Hide()
    End Sub

    <Fact>
    Public Sub Sale_PlaceOfSupplyPickedAfterThePartyIsKept()
        Dim Frm As GPurcSale = OpenInvoices(True)
        Dim Id As Integer = Invoice(Frm, "106", Local, 4, 100, Pick:=Sub()
                                                                         Frm.cboPplace.Text = "UTTAR PRADESH"
                                                                         Run(Frm, "cboPplace_Leave", Frm.cboPplace, EventArgs.Empty)
                                                                     End Sub)
        Assert.True(Id > 0, String.Join(" | ", Dialogs.Shown))
        Assert.Equal("UTTAR PRADESH", Tool.GetValue(Tool.structY.Con, "SELECT PSTATE FROM GSALE WHERE SRNO = " & Id))
        Assert.Equal(72.0, Field("GSALE", "IGST", Id))
        ' The next bill to the party, with no place picked, takes the party's state again.
        Id = Invoice(Frm, "107", Local, 4, 100)
        Assert.Equal("MAHARASHTRA", Tool.GetValue(Tool.structY.Con, "SELECT PSTATE FROM GSALE WHERE SRNO = " & Id))
        Assert.Equal(36.0, Field("GSALE", "CGST", Id))
        Frm.Hide()
    End Sub

    <Fact>
    Public Sub Sale_NewAfterABillLetsTheTypeBePickedForAPartyWithNoState()
        Dim Abroad As Integer = Account("LONDON BUYER", Transactions.T_CUSTOMER, "")
        Dim Frm As GPurcSale = OpenInvoices(True)
        Assert.True(Invoice(Frm, "108", Local, 2, 100) > 0, String.Join(" | ", Dialogs.Shown))
        Frm.BtnNew.PerformClick()
        Assert.Equal("0", Frm.lblTotQty.Text)
        ' An export bill with no place of supply, its type picked by the user in the Type box.
        Dim Id As Integer = Invoice(Frm, "109", Abroad, 4, 100, Pick:=Sub()
                                                                          Frm.CboInvType.SelectedIndex = 2
                                                                          Assert.True(Frm.CboBTYPE.Enabled)
                                                                          Frm.CboBTYPE.SelectedIndex = 2
                                                                      End Sub)
        Assert.True(Id > 0, String.Join(" | ", Dialogs.Shown))
        Assert.Equal(72.0, Field("GSALE", "IGST", Id))
        Frm.Hide()
    End Sub

    <Fact>
    Public Sub Sale_RemovingTheLastGoodsLineLeavesABillOfNoValue()
        Dim Frm As GPurcSale = OpenInvoices(True)
        Dim Id As Integer = Invoice(Frm, "110", Local, 1, 500, Pick:=Sub()
                                                                        GoodsLine(Frm, Goods, 2, 350)
                                                                        AnsweringYes(Sub() Frm.BtnGRem.PerformClick())
                                                                        Assert.Equal(0.0, Frm.TxtAMOUNT.Value)
                                                                        Assert.Equal(0.0, Frm.TxtCGST.Value + Frm.TxtSGST.Value + Frm.TxtIGST.Value)
                                                                        Dialogs.Shown.Clear()
                                                                        Frm.Btnsave.PerformClick()
                                                                        Assert.Contains(Dialogs.Shown, Function(S) S.Contains("INVALID INVOICE AMOUNT"))
                                                                    End Sub)
        ' The bill saved holds only the line added after the removal.
        Assert.True(Id > 0, String.Join(" | ", Dialogs.Shown))
        Assert.Equal(590.0, Field("GSALE", "AMOUNT", Id))
        Frm.Hide()
    End Sub

    <Fact>
    Public Sub Expenditure_WithinTheStateSplitsGSTAndPostsToLedger()
        Dim Rent As Integer = Account("OFFICE RENT", Transactions.T_EXPENSE, "")
        Dim Frm As New GExpenditure With {.OptFlag = 1}
        Frm.Show()
        Frm.BtnNew.PerformClick()
        Frm.DtDATE.Text = "20/06/2024"
        Frm.TxtDocNo.Text = "R-1"
        Frm.TxtExpendAc.SetHelpValue(Rent)
        Frm.TxtPartyNm.SetHelpValue(Local)
        Run(Frm, "ViewPartyDetail")
        Frm.TxtGSTRate.Text = "18"
        Frm.TxtAMOUNT.Text = "1000"
        Run(Frm, "CalTotAdvance")
        Frm.Btnsave.PerformClick()
        Dim Id As Integer = Val(Tool.GetValue(Tool.structY.Con, "SELECT SRNO FROM GEXPENDITURE WHERE DOCNO = 'R-1'"))
        Assert.True(Id > 0, String.Join(" | ", Dialogs.Shown))
        Assert.Equal(90.0, Field("GEXPENDITURE", "CAMT", Id))
        Assert.Equal(90.0, Field("GEXPENDITURE", "SAMT", Id))
        Assert.Equal(0.0, Field("GEXPENDITURE", "IAMT", Id))
        Assert.Equal(1180.0, Field("GEXPENDITURE", "TOTAL", Id))
        Assert.NotEqual("0", Tool.GetValue(Tool.structY.Con, "SELECT COUNT(*) FROM LEDGER WHERE ENTTYPE = " & Transactions.L_GEXPENDITURE & " AND LINK = " & Id))
        Frm.Hide()
    End Sub

    ''' <summary>
    ''' A rent paid in cash whose cash book row is gone afterwards: Verify keeps the entry in the
    ''' list and marks it misty rose for the lost cash link.
    ''' </summary>
    <Fact>
    Public Sub Expenditure_VerifyShowsAnEntryWhoseCashPaymentIsGone()
        Dim Rent As Integer = Account("OFFICE RENT", Transactions.T_EXPENSE, "")
        Dim Frm As New GExpenditure With {.OptFlag = 1}
        Frm.Show()
        Frm.BtnNew.PerformClick()
        Frm.DtDATE.Text = "20/06/2024"
        Frm.TxtDocNo.Text = "R-2"
        Frm.TxtExpendAc.SetHelpValue(Rent)
        Frm.ChkPCash.Checked = True
        Frm.TxtPartyNm.SetHelpValue(Local)
        Run(Frm, "ViewPartyDetail")
        Frm.TxtGSTRate.Text = "18"
        Frm.TxtAMOUNT.Text = "1000"
        Run(Frm, "CalTotAdvance")
        Frm.Btnsave.PerformClick()
        Dim CLink As Integer = Val(Tool.GetValue(Tool.structY.Con, "SELECT CLINK FROM GEXPENDITURE WHERE DOCNO = 'R-2'"))
        Assert.True(CLink > 0, String.Join(" | ", Dialogs.Shown))
        Tool.DBQuery(Tool.structY.Con, "DELETE FROM CBOOK WHERE SRNO = " & CLink)
        Frm.btn_exit.PerformClick()
        Frm.btnVerify.PerformClick()
        Assert.True(Frm.DGrdLst.Rows(0).Visible)
        Assert.Equal(System.Drawing.Color.MistyRose, Frm.DGrdLst(Frm.DgDOCNO.Name, 0).Style.BackColor)
        Frm.Hide()
    End Sub

    <Fact>
    Public Sub OpeningStock_AddsToTheGoodsBalanceAndRemovingTakesItOut()
        Dim Frm As New GOpGoods
        Frm.Show()
        Frm.BtnGNew.PerformClick()
        Frm.TxtGoods.SetHelpValue(Goods)
        Frm.TxtQTY.Text = "50"
        Frm.TxtRATE.Text = "12"
        Frm.BtnGSave.PerformClick()
        Frm.BtnGBack.PerformClick()
        Assert.Equal(50.0, Field("GSUBGOODS", "OPBAL", Goods))
        Assert.Equal(50.0, Field("GSUBGOODS", "CURBALQTY", Goods))
        Assert.Equal(1, Frm.DgGoodsDet.RowCount)
        Assert.Equal(600.0, Val(Frm.DgGoodsDet.Item(Frm.DgGTOTAL.Name, 0).Value))
        AnsweringYes(Sub() Frm.BtnGRem.PerformClick())
        Assert.Equal(0.0, Field("GSUBGOODS", "OPBAL", Goods))
        Assert.Equal(0, Frm.DgGoodsDet.RowCount)
        Frm.Hide()
    End Sub

    <Fact>
    Public Sub Sale_ModifiedLineChangesTotalsAndStock()
        Dim Frm As GPurcSale = OpenInvoices(True)
        Dim Id As Integer = Invoice(Frm, "106", Local, 10, 100)
        Assert.True(Id > 0, String.Join(" | ", Dialogs.Shown))
        Frm.DGrdLst.CurrentCell = Frm.DGrdLst.Item(Frm.DgBILL.Name, 0)
        Frm.BtnMod.PerformClick()
        Assert.Equal(1, Frm.DgGoodsDet.RowCount)
        Frm.DgGoodsDet.CurrentCell = Frm.DgGoodsDet.Item(Frm.DgGNAME.Name, 0)
        Frm.BtnGMod.PerformClick()
        Frm.TxtQTY.Text = "4"
        Frm.BtnGSave.PerformClick()
        Frm.Btnsave.PerformClick()
        Assert.Equal(400.0, Field("GSALE", "AMTAFTDISC", Id))
        Assert.Equal(36.0, Field("GSALE", "CGST", Id))
        Assert.Equal(472.0, Field("GSALE", "AMOUNT", Id))
        Assert.Equal(4.0, Field("GSUBGOODS", "SALE", Goods))
        Assert.Equal(472.0, Val(Frm.DGrdLst.Item(Frm.DgAMOUNT.Name, 0).Value))
        Frm.Hide()
    End Sub

    <Fact>
    Public Sub AdvanceReceived_PostsItsGSTAsVouchersAndRemovingReversesThem()
        Dim AdvAc As Integer = Account("ADVANCE FROM CUSTOMERS", Transactions.T_OTHER, "")
        Dim Frm As New GAdvance
        Frm.EntFlag = Frm.ENTADVANCE_RECEIVED
        Frm.Show()
        Frm.BtnNew.PerformClick()
        Frm.DtDATE.Text = "05/07/2024"
        Frm.TxtDocNo.Text = "A-1"
        Frm.TxtPartyNm.SetHelpValue(Local)
        Frm.TxtAdvanceAc.SetHelpValue(AdvAc)
        Frm.RdUnknown.Checked = True
        Frm.TxtDescr.Text = "ADVANCE FOR STEEL"
        Frm.CboBTYPE.SelectedIndex = 0
        Frm.CboTAXES1.SelectedIndex = 1
        Frm.TxtGSTRate.Text = "18"
        Frm.TxtAMOUNT.Text = "1000"
        Run(Frm, "CalTotAdvance")
        Frm.Btnsave.PerformClick()
        Dim Id As Integer = Val(Tool.GetValue(Tool.structY.Con, "SELECT SRNO FROM GADVANCE WHERE DOCNO = 'A-1'"))
        Assert.True(Id > 0, String.Join(" | ", Dialogs.Shown))
        Assert.Equal(90.0, Field("GADVANCE", "CAMT", Id))
        Assert.Equal(90.0, Field("GADVANCE", "SAMT", Id))
        ' One journal voucher for each of CGST and SGST, debiting the advance account.
        Assert.Equal("2", Tool.GetValue(Tool.structY.Con, "SELECT COUNT(*) FROM JOUR WHERE ACC = " & AdvAc))
        Assert.Equal(180.0, Field("BALANCE", "DBBAL", AdvAc))
        Frm.btn_exit.PerformClick()
        Frm.DGrdLst.CurrentCell = Frm.DGrdLst.Item(Frm.DgDOCNO.Name, 0)
        AnsweringYes(Sub() Frm.BtnRem.PerformClick())
        Assert.Equal("0", Tool.GetValue(Tool.structY.Con, "SELECT COUNT(*) FROM JOUR"))
        Assert.Equal(0.0, Field("BALANCE", "DBBAL", AdvAc))
        Frm.Hide()
    End Sub

    <Fact>
    Public Sub AdvanceReceived_PriceWithTaxKeepsTheTotalAtTheAmount()
        Dim AdvAc As Integer = Account("ADVANCE FROM CUSTOMERS", Transactions.T_OTHER, "")
        Dim Frm As New GAdvance
        Frm.EntFlag = Frm.ENTADVANCE_RECEIVED
        Frm.Show()
        Frm.BtnNew.PerformClick()
        Frm.DtDATE.Text = "05/07/2024"
        Frm.TxtDocNo.Text = "A-2"
        Frm.TxtPartyNm.SetHelpValue(Local)
        Frm.TxtAdvanceAc.SetHelpValue(AdvAc)
        Frm.RdUnknown.Checked = True
        Frm.TxtDescr.Text = "ADVANCE FOR STEEL"
        Frm.CboBTYPE.SelectedIndex = 0
        Frm.TxtGSTRate.Text = "18"
        Frm.TxtAMOUNT.Text = "1180"
        Run(Frm, "CalTotAdvance")
        ' The amount already holds the tax once the price is taken as with tax.
        Frm.CboTAXES1.SelectedIndex = 0
        Frm.Btnsave.PerformClick()
        Dim Id As Integer = Val(Tool.GetValue(Tool.structY.Con, "SELECT SRNO FROM GADVANCE WHERE DOCNO = 'A-2'"))
        Assert.True(Id > 0, String.Join(" | ", Dialogs.Shown))
        Assert.Equal(90.0, Field("GADVANCE", "CAMT", Id))
        Assert.Equal(90.0, Field("GADVANCE", "SAMT", Id))
        Assert.Equal(0.0, Field("GADVANCE", "CSAMT", Id))
        Assert.Equal(1180.0, Field("GADVANCE", "TOTAL", Id))
        Frm.Hide()
    End Sub

    <Fact>
    Public Sub GoodsOut_TakesTheQuantityOutOfStock()
        Dim Frm As New GOther
        Frm.Show()
        Frm.BtnGNew.PerformClick()
        Frm.cboType.SelectedIndex = 1
        Frm.DtDATE.Text = "12/06/2024"
        Frm.TxtGoodsNm.SetHelpValue(Goods)
        Frm.TxtQTY.Text = "7"
        Frm.TxtRATE.Text = "20"
        Frm.Btnsave.PerformClick()
        Assert.Equal("1", Tool.GetValue(Tool.structY.Con, "SELECT COUNT(*) FROM GGOODDET WHERE FLAG = " & Transactions.OTH_OUT & " AND GOODS = " & Goods))
        Assert.Equal(7.0, Field("GSUBGOODS", "OTOUT", Goods))
        Assert.Equal(-7.0, Field("GSUBGOODS", "CURBALQTY", Goods))
        Assert.Equal(1, Frm.DgGoodsDet.RowCount)
        Frm.Hide()
    End Sub

    <Fact>
    Public Sub DeliveryChallan_SavesItsGoodsAndMovesThemOut()
        Dim Frm As New GDelChal With {.OutwardFlag = True}
        Frm.Show()
        Frm.BtnNew.PerformClick()
        Frm.DtDATE.Text = "14/06/2024"
        Frm.TxtPartyNm.SetHelpValue(Local)
        Frm.BtnGNew.PerformClick()
        Frm.TxtGoodsNm.SetHelpValue(Goods)
        Frm.TxtQTY.Text = "3"
        Frm.TxtRATE.Text = "50"
        Run(Frm, "CalcTotGoodsAmt")
        Frm.BtnGSave.PerformClick()
        Frm.Btnsave.PerformClick()
        Dim Id As Integer = Val(Tool.GetValue(Tool.structY.Con, "SELECT MAX(SRNO) FROM GDELCHAL"))
        Assert.True(Id > 0, "bill=" & Frm.TxtBILL.Text & " party=" & Frm.TxtPartyNm.Text & " date=" & Frm.DtDATE.Text & " rows=" & Frm.DgGoodsDet.RowCount & " vis=" & Frm.PnlEntry.Visible & " " & String.Join(" | ", Dialogs.Shown))
        Assert.Equal("1", Tool.GetValue(Tool.structY.Con, "SELECT COUNT(*) FROM GGOODDET WHERE FLAG = " & Transactions.CHALL_OUT & " AND SLINK = " & Id))
        Assert.Equal(3.0, Field("GSUBGOODS", "CHOUT", Goods))
        Assert.Equal(1, Frm.DGrdLst.RowCount)
        Assert.DoesNotContain(Dialogs.Shown, Function(D) D.Contains("Empty SQL"))
        Frm.Hide()
    End Sub
    ''' <summary>Unpadded challans 9 and 10 saved: a new challan is numbered 11, not 10 again.</summary>
    <Fact>
    Public Sub DeliveryChallan_NumberFollowsTheHighestChallan()
        Tool.DBQuery(Tool.structY.Con, "INSERT INTO GDELCHAL (SRNO,ENTFLAG,CHNO) VALUES (1,0,'9')", True, True, " SRNO=1")
        Tool.DBQuery(Tool.structY.Con, "INSERT INTO GDELCHAL (SRNO,ENTFLAG,CHNO) VALUES (2,0,'10')", True, True, " SRNO=2")
        GstTool.GSetupArr(GstTool.GBILLPAD) = 0
        Dim Frm As New GDelChal With {.OutwardFlag = True}
        Frm.Show()
        Frm.BtnNew.PerformClick()
        Assert.Equal("11", Frm.TxtBILL.Text)
        Frm.Hide()
    End Sub

    ''' <summary>
    ''' A stock formula (GFormula as MDISAcc's STOCK FORMULA opens it): a kit is 2 of the goods.
    ''' With the setup's quantity formula on, a sale of 3 kits takes 6 of the goods out of stock.
    ''' </summary>
    <Fact>
    Public Sub StockFormula_SaleOfAKitTakesItsGoodsOutOfStock()
        Tool.DBQuery(Tool.structC.Con, "INSERT INTO GGOODS (SRNO,NAME,GSTRT,GTYPE,GTYPESTR1,CONVSALE) VALUES (2,'ROD KIT',18,0,'G','Y')", False)
        Tool.DBQuery(Tool.structY.Con, "INSERT INTO GSUBGOODS (SRNO) VALUES (2)", True, True, " SRNO=2")
        Dim Fm As New GFormula With {.EntType = GFormula.QTYSTOCK}
        Fm.Show()
        Fm.BtnNew.PerformClick()
        Fm.CboGoods.SelectedValue = 2
        Fm.DgDet.Rows.Add(Goods, 2, 50)
        Fm.BtnSave.PerformClick()
        Assert.Equal(1, Fm.DGrdLst.RowCount)
        Fm.Hide()
        GstTool.GSetupArr(GstTool.GQTYFORMULA) = "Y"
        Dim Frm As GPurcSale = OpenInvoices(True)
        Dim Id As Integer = Invoice(Frm, "301", Local, 3, 100, 2)
        Assert.True(Id > 0, String.Join(" | ", Dialogs.Shown))
        Assert.Equal(6.0, Field("GSUBGOODS", "SALE", Goods))
        Assert.Equal(0.0, Field("GSUBGOODS", "SALE", 2))
        Frm.Close()
    End Sub

    ''' <summary>
    ''' The bill clearance window as a cash receipt opens it (CBook): of a sale of 1180, 1000 cleared
    ''' leaves 180 pending (partly cleared); opened again, the receipt's own 1000 counts as pending
    ''' and clearing all 1180 clears the invoice in full.
    ''' </summary>
    <Fact>
    Public Sub BillClearance_ReceiptClearsTheInvoicePartlyThenFully()
        Dim Frm As GPurcSale = OpenInvoices(True)
        Dim InvId As Integer = Invoice(Frm, "401", Local, 10, 100)
        Frm.Close()
        Tool.DBQuery(Tool.structY.Con, "INSERT INTO CBOOK (SRNO,PARTY,AMOUNT,PAMOUNT) VALUES (1," & Local & ",1180,1180)", True, True, " SRNO=1")
        Dim Clear = Sub(Amt As Double)
                        Dim Clr As New GBClrINVOICE With {.BOption = "C", .PartyName = "LOCAL BUYER", .BDate = "20/06/2024", .BAmount = 1180, .PartyID = Local, .BlinkId = 1}
                        Clr.Show()
                        Assert.Equal(1, Clr.DgSInv.RowCount)
                        Assert.Equal(1180.0, Val(Clr.DgSInv.Rows(0).Cells(Clr.DgPending.Name).Value))
                        Clr.DgSInv.Rows(0).Cells(Clr.DgClr.Name).Value = Amt
                        Clr.BtnSave.PerformClick()
                    End Sub
        Clear(1000)
        Assert.Equal("1000", Tool.GetValue(Tool.structY.Con, "SELECT AMOUNT FROM IPAID WHERE GFLAG = 'Y' AND BOPT = 2 AND FLAG = 2 AND BLINK = 1 AND SLINK = " & InvId))
        Assert.Equal(180.0, Field("GSALE", "PENDAMT", InvId))
        Assert.Equal(2.0, Field("GSALE", "STATUS", InvId))
        Clear(1180)
        Assert.Equal("1", Tool.GetValue(Tool.structY.Con, "SELECT COUNT(*) FROM IPAID WHERE BLINK = 1"))
        Assert.Equal(1180.0, Field("GSALE", "CLRAMT", InvId))
        Assert.Equal(0.0, Field("GSALE", "PENDAMT", InvId))
        Assert.Equal(3.0, Field("GSALE", "STATUS", InvId))
    End Sub

    ''' <summary>
    ''' Production by a goods formula (GFormula's master, GCPDet as MDISAcc's new production entry
    ''' opens it): a kit is made of 2 of the goods, so producing 5 kits adds 5 kits to stock and
    ''' consumes 10 of the goods.
    ''' </summary>
    <Fact>
    Public Sub Production_ByFormulaConsumesItsGoods()
        Tool.DBQuery(Tool.structC.Con, "INSERT INTO GGOODS (SRNO,NAME,GSTRT,GTYPE,GTYPESTR1) VALUES (2,'ROD KIT',18,0,'G')", False)
        Tool.DBQuery(Tool.structY.Con, "INSERT INTO GSUBGOODS (SRNO) VALUES (2)", True, True, " SRNO=2")
        Dim Fm As New GFormula
        Fm.Show()
        Fm.BtnNew.PerformClick()
        Fm.CboGoods.SelectedValue = 2
        Fm.DgDet.Rows.Add(Goods, 2, 50)
        Fm.BtnSave.PerformClick()
        Fm.Hide()
        Dim FmId As Integer = Val(Tool.GetValue(Tool.structY.Con, "SELECT SRNO FROM GFMMAST WHERE ENTTYPE = 0 AND GOODS = 2"))
        Assert.True(FmId > 0, String.Join(" | ", Dialogs.Shown))
        Dim Frm As New GCPDet With {.NewEntFlag = True}
        Frm.Show()
        Frm.BtnNew.PerformClick()
        Frm.DtNDoc.Text = "25/06/2024"
        Frm.BtnNNew.PerformClick()
        Frm.RdProd.Checked = True
        Frm.ChkNFormula.Checked = True
        Frm.TxtNFMGoods.SetHelpValue(FmId)
        Run(Frm, "TxtNFMGoods_Leave", Frm.TxtNFMGoods, EventArgs.Empty)
        Frm.TxtNQty.Text = "5"
        Frm.BtnNAdd.PerformClick()
        Assert.Equal(5.0, Field("GSUBGOODS", "PROD", 2))
        Assert.Equal(10.0, Field("GSUBGOODS", "CONS", Goods))
        Frm.Hide()
    End Sub

    ''' <summary>
    ''' Lots of a production line (GCPDet's lot detail): two lots of 1.5 total 3, and stepping back
    ''' from the lot detail gives the line that quantity.
    ''' </summary>
    <Fact>
    Public Sub Production_LotsWithDecimals_TotalTheLineQuantity()
        Dim Frm As New GCPDet With {.NewEntFlag = True}
        Frm.Show()
        Frm.BtnNew.PerformClick()
        Frm.DtNDoc.Text = "25/06/2024"
        Frm.BtnNNew.PerformClick()
        Frm.RdProd.Checked = True
        Run(Frm, "BtnLotDet_Click", Frm.BtnLotDet, EventArgs.Empty)
        For Each Q As String In {"1.5", "1.5"}
            Frm.TxtLDesc.Text = "LOT"
            Frm.TxtLQty.Text = Q
            Run(Frm, "BtnLSave_Click", Frm.BtnLSave, EventArgs.Empty)
        Next
        Assert.Equal(2, Frm.DgLotDet.RowCount)
        Assert.Equal(3.0, Frm.TxtTotLQty.Value)
        Run(Frm, "LotEntryBack")
        Run(Frm, "BtnQdetBack_Click", Frm.BtnQdetBack, EventArgs.Empty)
        Assert.Equal(3.0, Frm.TxtNQty.Value)
        Frm.Hide()
    End Sub

    ''' <summary>
    ''' Goods sent out for job work (GJobwork, outward): 4 of the goods at 25 to the local party
    ''' are saved with the party and the total, listed, and counted out of stock as job work out.
    ''' </summary>
    <Fact>
    Public Sub JobWorkOut_SavesItsGoodsAndSendsThemOut()
        Dim Frm As New GJobwork With {.OutwardFlag = True}
        Frm.Show()
        Frm.BtnNew.PerformClick()
        Frm.DtDATE.Text = "18/06/2024"
        Frm.TxtPartyNm.SetHelpValue(Local)
        Run(Frm, "TxtPartyNm_Leave", Frm.TxtPartyNm, EventArgs.Empty)
        Frm.BtnGNew.PerformClick()
        Run(Frm, "FillGoodsHelp")
        Frm.DgGoodsH.CurrentCell = Frm.DgGoodsH.Rows.Cast(Of DataGridViewRow).First(Function(R) Val(R.Cells(Frm.DgHGSrNo.Name).Value & "") = Goods).Cells(Frm.DgHGName.Name)
        Run(Frm, "DgGoodsH_KeyDown", Frm.DgGoodsH, New KeyEventArgs(Keys.Enter))
        Frm.TxtQTY.Text = "4"
        Frm.TxtRATE.Text = "25"
        Frm.CalcTotGoodsAmt()
        Frm.BtnGSave.PerformClick()
        Frm.Btnsave.PerformClick()
        Dim Id As Integer = Val(Tool.GetValue(Tool.structY.Con, "SELECT MAX(SRNO) FROM GJOBWORK WHERE ENTFLAG = 0"))
        Assert.True(Id > 0, String.Join(" | ", Dialogs.Shown))
        Assert.Equal(CDbl(Local), Field("GJOBWORK", "PARTY", Id))
        Assert.Equal(4.0, Field("GJOBWORK", "TQTY", Id))
        Assert.Equal(100.0, Field("GJOBWORK", "AMOUNT", Id))
        Assert.Equal("1", Tool.GetValue(Tool.structY.Con, "SELECT COUNT(*) FROM GGOODDET WHERE FLAG = " & Transactions.JOB_OUT & " AND SLINK = " & Id))
        Assert.Equal(4.0, Field("GSUBGOODS", "JWOUT", Goods))
        Assert.Equal(1, Frm.DGrdLst.RowCount)
        Frm.Hide()
    End Sub

    ''' <summary>
    ''' A job-work challan switched to intra-state at the state question on saving is saved with
    ''' its party.
    ''' </summary>
    <Fact>
    Public Sub JobWorkOut_TaxTypeSwitchedOnSaveKeepsTheParty()
        Dim Frm As New GJobwork With {.OutwardFlag = True}
        Frm.Show()
        Frm.BtnNew.PerformClick()
        Frm.DtDATE.Text = "18/06/2024"
        Frm.TxtPartyNm.SetHelpValue(Local)
        Run(Frm, "TxtPartyNm_Leave", Frm.TxtPartyNm, EventArgs.Empty)
        Frm.CboBTYPE.SelectedIndex = 1
        Dialogs.Yes.Add("DO YOU WISH TO SELECT INTRASTATE")
        Try
            Frm.Btnsave.PerformClick()
        Finally
            Dialogs.Yes.Clear()
        End Try
        Dim Id As Integer = Val(Tool.GetValue(Tool.structY.Con, "SELECT MAX(SRNO) FROM GJOBWORK WHERE ENTFLAG = 0"))
        Assert.True(Id > 0, String.Join(" | ", Dialogs.Shown))
        Assert.Equal(CDbl(Local), Field("GJOBWORK", "PARTY", Id))
        Frm.Hide()
    End Sub

    ''' <summary>
    ''' An agency invoice (GNewInvoice) billed by the Gujarat supplier to the Maharashtra customer:
    ''' the customer's state makes it intra-state, so 1000 at 5% carries CGST 25 and SGST 25 and
    ''' totals 1050; it is saved, listed and removed.
    ''' </summary>
    <Fact>
    Public Sub AgencyInvoice_ValueAtARate_SplitsTheTaxByTheCustomersState()
        Dim Frm As New GNewInvoice
        Frm.Show()
        Frm.BtnNew.PerformClick()
        Frm.DtDATE.Text = "10/07/2024"
        Frm.TxtBILL.Text = "A1"
        Frm.TxtSupNo.Text = "S-77"
        Frm.DtSupDate.Text = "08/07/2024"
        Frm.SetParty(False, Outside)
        Frm.SetParty(True, Local)
        Assert.Equal(1, Frm.CboBTYPE.SelectedIndex)
        Frm.CboGoodsYN.SelectedIndex = 1
        Frm.TxtDISCV.Text = "1000"
        Frm.TxtGSTRate1.Text = "5"
        Frm.CalcInvoice()
        Assert.Equal(25.0, Frm.TxtTCGST.Value)
        Assert.Equal(25.0, Frm.TxtTSGST.Value)
        Assert.Equal(0.0, Frm.TxtTIGST.Value)
        Assert.Equal(1050.0, Frm.TxtAMOUNT.Value)
        Frm.Btnsave.PerformClick()
        Dim Id As Integer = Val(Tool.GetValue(Tool.structY.Con, "SELECT SRNO FROM GNINVOICE WHERE INVNO = 'A1'"))
        Assert.True(Id > 0, String.Join(" | ", Dialogs.Shown))
        Assert.Equal("1050", Tool.GetValue(Tool.structY.Con, "SELECT AMOUNT FROM GNINVOICE WHERE SRNO = " & Id))
        Assert.Equal("1", Tool.GetValue(Tool.structY.Con, "SELECT BTYPE FROM GNINVOICE WHERE SRNO = " & Id))
        Assert.Equal(1, Frm.DGrdLst.RowCount)
        Assert.Equal(1050.0, CDbl(Frm.DGrdLst.Item(Frm.DgAMOUNT.Name, 0).Value))
        ' Printed from the agency invoice template: the customer and the invoice total.
        Dim Page As String = Run2(Frm, "PrintInvoice", 0)
        Assert.Contains("LOCAL BUYER", Page)
        Assert.True(Page.Contains("1050.00"), Page)
        ' The agency sales register (GNINVREP) for the year lists it under its customer.
        Dim Rep As New GNINVREP
        Rep.RepFlag = Rep.CUSTOMERSUPPLY
        Rep.Show()
        Rep.RdAnnaul.Checked = True
        Rep.OptCustNm.Checked = True
        Rep.PrintAgencyReport()
        Assert.True(plbs.filestr.Contains("LOCAL BUYER") And plbs.filestr.Contains(">A1<"), plbs.filestr & String.Join(" | ", Dialogs.Shown))
        Rep.Close()
        AnsweringYes(Sub() Frm.BtnRem.PerformClick())
        Assert.Equal("0", Tool.GetValue(Tool.structY.Con, "SELECT COUNT(*) FROM GNINVOICE"))
        Frm.Close()
    End Sub

    ''' <summary>
    ''' Three agency invoices sent by one transporter, one under LR 11 and two under LR 12, 1.5 bales
    ''' each: the LR register summary lists LR 12 once with 3 bales and totals the transporter's as 4.5.
    ''' </summary>
    <Fact>
    Public Sub AgencyLRRegister_TotalsFractionalBalesExactly()
        Dim Frm As New GNewInvoice
        Frm.Show()
        Dim No As Integer = 0
        For Each Lr As String In {"11", "12", "12"}
            No += 1
            Frm.BtnNew.PerformClick()
            Frm.DtDATE.Text = "10/07/2024"
            Frm.TxtBILL.Text = "L" & No
            Frm.SetParty(False, Outside)
            Frm.SetParty(True, Local)
            Frm.CboGoodsYN.SelectedIndex = 1
            Frm.TxtDISCV.Text = "1000"
            Frm.TxtGSTRate1.Text = "5"
            Frm.CalcInvoice()
            Frm.TxtTransNm.Text = "ROAD CARRIERS"
            Frm.TxtLRNo.Text = Lr
            Frm.DtSupply.Text = "10/07/2024"
            Frm.TxtNBales.Text = "1.5"
            Frm.Btnsave.PerformClick()
        Next
        Assert.Equal("3", Tool.GetValue(Tool.structY.Con, "SELECT COUNT(*) FROM GNINVOICE WHERE NBALES = 1.5"))
        Dim Rep As New GNINVREP
        Rep.RepFlag = Rep.LRREGISTER
        Rep.Show()
        Rep.RdAnnaul.Checked = True
        Rep.RdSummary.Checked = True
        Rep.PrintAgencyReport()
        Dim Page As String = plbs.filestr
        Assert.True(Page.Contains(">11<") And Page.Contains(">12<") And Page.Contains("Transport Totals"), Page & String.Join(" | ", Dialogs.Shown))
        Dim Totals As String = Page.Substring(Page.IndexOf("Transport Totals"))
        Totals = Totals.Substring(0, Totals.IndexOf("</tr>"))
        Assert.True(Totals.Contains(">4.5<"), Totals)
        Dim Lr12 As String = Page.Substring(Page.IndexOf(">12<"))
        Assert.True(Lr12.Substring(0, Lr12.IndexOf("</tr>")).Contains(">3<"), Lr12)
        Rep.Close()
        Frm.Close()
    End Sub

    ''' <summary>
    ''' Goods lines on an agency invoice: 10 of the 18% goods at 100 to the Gujarat party as
    ''' customer is inter-state, IGST 180, total 1180, and the line is saved with its invoice.
    ''' </summary>
    <Fact>
    Public Sub AgencyInvoice_GoodsLines_InterStateIGST()
        Dim Frm As New GNewInvoice
        Frm.Show()
        Frm.BtnNew.PerformClick()
        Frm.DtDATE.Text = "11/07/2024"
        Frm.TxtBILL.Text = "A2"
        Frm.SetParty(False, Local)
        Frm.SetParty(True, Outside)
        Assert.Equal(2, Frm.CboBTYPE.SelectedIndex)
        Frm.CboGoodsYN.SelectedIndex = 0
        Frm.AddGoodsLine(Goods, 10, 100)
        Frm.CalcInvoice()
        Assert.Equal(1000.0, Frm.TxtDISCV.Value)
        Assert.Equal(180.0, Frm.TxtTIGST.Value)
        Assert.Equal(1180.0, Frm.TxtAMOUNT.Value)
        Frm.Btnsave.PerformClick()
        Dim Id As Integer = Val(Tool.GetValue(Tool.structY.Con, "SELECT SRNO FROM GNINVOICE WHERE INVNO = 'A2'"))
        Assert.True(Id > 0, String.Join(" | ", Dialogs.Shown))
        Assert.Equal("1", Tool.GetValue(Tool.structY.Con, "SELECT COUNT(*) FROM GNGOODDET WHERE SLINK = " & Id))
        Assert.Equal("180", Tool.GetValue(Tool.structY.Con, "SELECT IGST FROM GNGOODDET WHERE SLINK = " & Id))
        Frm.Close()
    End Sub

    ''' <summary>
    ''' The customer's payment voucher (GPAYCLR) clearing an agency invoice of 1050 in full: the
    ''' clearance line is saved with nothing pending, the invoice no longer shows as pending, and
    ''' removing the voucher takes its line away so the invoice is pending again.
    ''' </summary>
    <Fact>
    Public Sub AgencyPayment_ClearsTheInvoiceAndRemovalReopensIt()
        Dim Inv As New GNewInvoice
        Inv.Show()
        Inv.BtnNew.PerformClick()
        Inv.DtDATE.Text = "10/07/2024"
        Inv.TxtBILL.Text = "A9"
        Inv.SetParty(False, Outside)
        Inv.SetParty(True, Local)
        Inv.CboGoodsYN.SelectedIndex = 1
        Inv.TxtDISCV.Text = "1000"
        Inv.TxtGSTRate1.Text = "5"
        Inv.Btnsave.PerformClick()
        Inv.Close()
        Dim InvId As Integer = Val(Tool.GetValue(Tool.structY.Con, "SELECT SRNO FROM GNINVOICE WHERE INVNO = 'A9'"))
        Assert.True(InvId > 0, String.Join(" | ", Dialogs.Shown))

        Dim Frm As New GPAYCLR
        Frm.Show()
        Frm.BtnClrNew.PerformClick()
        Frm.DtCDate.Text = "20/07/2024"
        Frm.SetParties(Outside, Local)
        Frm.TxtCRecAmt.Text = "1050"
        Frm.ClearInvoice(InvId, -1)
        Frm.BtnClrDetSave.PerformClick()
        Dim VId As Integer = Val(Tool.GetValue(Tool.structY.Con, "SELECT MAX(SRNO) FROM GINVPAID"))
        Assert.True(VId > 0, String.Join(" | ", Dialogs.Shown))
        Assert.Equal("1050", Tool.GetValue(Tool.structY.Con, "SELECT CLRAMT FROM GINVPAIDDET WHERE IPSRNO = " & VId & " AND INVSRNO = " & InvId))
        Assert.Equal("0", Tool.GetValue(Tool.structY.Con, "SELECT PENDAMT FROM GINVPAIDDET WHERE IPSRNO = " & VId))
        Assert.Equal("0", Tool.GetValue(Tool.structY.Con, "SELECT PENDAMT FROM GNINVOICE WHERE SRNO = " & InvId))
        Assert.True(1 = Frm.DGrdLst.RowCount, "list rows " & Frm.DGrdLst.RowCount)
        Assert.True(0 = CInt(Run2(Frm, "FillInvoice", True)), "pending after")
        AnsweringYes(Sub() Frm.BtnClrRem.PerformClick())
        Assert.Equal("0", Tool.GetValue(Tool.structY.Con, "SELECT COUNT(*) FROM GINVPAIDDET"))
        Assert.Equal("1050", Tool.GetValue(Tool.structY.Con, "SELECT PENDAMT FROM GNINVOICE WHERE SRNO = " & InvId))
        Assert.Equal(0, Frm.DGrdLst.RowCount)
        Frm.SetParties(Outside, Local)
        Assert.True(1 = CInt(Run2(Frm, "FillInvoice", True)), "pending again")
        Frm.Close()
    End Sub

    Private Shared Function Run2(ByVal Frm As Object, ByVal Method As String, ParamArray Args() As Object) As Object
        Return Frm.GetType.GetMethod(Method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).Invoke(Frm, Args)
    End Function

    ''' <summary>A cancelled sale's goods come back into stock once: its cancel button then stays shut.</summary>
    <Fact>
    Public Sub Sale_CancelledInvoiceCannotBeCancelledAgain()
        Dim Frm As GPurcSale = OpenInvoices(True)
        Assert.True(Invoice(Frm, "121", Local, 10, 100) > 0, String.Join(" | ", Dialogs.Shown))
        Frm.DGrdLst.CurrentCell = Frm.DGrdLst.Item(Frm.DgBILL.Name, 0)
        AnsweringYes(Sub() Frm.btnCancel.PerformClick())
        Assert.Equal(0.0, Field("GSUBGOODS", "SALE", Goods))
        Assert.False(Frm.btnCancel.Enabled)
        Frm.Hide()
    End Sub

    ''' <summary>
    ''' A sale order (GOrdForm) to the party of the company's state: 5 of the 18% goods at 100 is
    ''' 500, CGST 45 + SGST 45, total 590.
    ''' </summary>
    <Fact>
    Public Sub SaleOrder_GoodsLineIsTaxedAndTheOrderSaved()
        Dim Frm As New GOrdForm
        Frm.EntType = Frm.OPTSALEORDER
        Frm.Show()
        Frm.BtnNew.PerformClick()
        Frm.DtORDDATE.Text = "10/06/2024"
        Frm.TxtOrdNo.Text = "SO-1"
        Frm.DgPartyH.CurrentCell = Frm.DgPartyH.Rows.Cast(Of DataGridViewRow).First(Function(R) Val(R.Cells(Frm.DgPSrNo.Name).Value & "") = Local).Cells(Frm.DgPName.Name)
        Run(Frm, "DgPartyH_KeyDown", Frm.DgPartyH, New KeyEventArgs(Keys.Enter))
        Frm.CboBTYPE.SelectedIndex = 1
        ' With no goods line yet the goods entry stands open.
        Frm.DgGoodsH.CurrentCell = Frm.DgGoodsH.Rows.Cast(Of DataGridViewRow).First(Function(R) Val(R.Cells(Frm.DgHGSrNo.Name).Value & "") = Goods).Cells(Frm.DgHGName.Name)
        Run(Frm, "DgGoodsH_KeyDown", Frm.DgGoodsH, New KeyEventArgs(Keys.Enter))
        Run(Frm, "TxtGoodsNm_Leave", Frm.TxtGoodsNm, EventArgs.Empty)
        Frm.TxtQTY.Text = "5"
        Frm.TxtRATE.Text = "100"
        Run(Frm, "CalcTotGoodsAmt")
        Frm.BtnGSave.PerformClick()
        Frm.Btnsave.PerformClick()
        Dim Id As Integer = Val(Tool.GetValue(Tool.structY.Con, "SELECT SRNO FROM GOrdForm WHERE ORDNO = 'SO-1'"))
        Assert.True(Id > 0, String.Join(" | ", Dialogs.Shown))
        Assert.Equal(CDbl(Frm.OPTSALEORDER), Field("GOrdForm", "ENTFLAG", Id))
        Assert.Equal(500.0, Field("GOrdForm", "AMOUNT", Id))
        Assert.Equal(45.0, Field("GOrdForm", "CGST", Id))
        Assert.Equal(45.0, Field("GOrdForm", "SGST", Id))
        Assert.Equal(590.0, Field("GOrdForm", "TOTAL", Id))
        Frm.Hide()
    End Sub

    ''' <summary>
    ''' An opening sale order (GOpOrder): 10 of the goods at 50 for the local party is 500; it is
    ''' saved with its party, quantity and total, listed, and removed.
    ''' </summary>
    <Fact>
    Public Sub OpeningOrder_SavesPartyQuantityAndTotal()
        Dim Frm As New GOpOrder
        Frm.EntType = Frm.OPTOPSALEORDER
        Frm.Show()
        Frm.BtnNew.PerformClick()
        Frm.DtORDDATE.Text = "01/04/2024"
        Frm.TxtOrdNo.Text = "OP-1"
        Run(Frm, "FillPartyHelp")
        Frm.DgPartyH.CurrentCell = Frm.DgPartyH.Rows.Cast(Of DataGridViewRow).First(Function(R) Val(R.Cells(Frm.DgPSrNo.Name).Value & "") = Local).Cells(Frm.DgPName.Name)
        Run(Frm, "DgPartyH_KeyDown", Frm.DgPartyH, New KeyEventArgs(Keys.Enter))
        Run(Frm, "FillGoodsHelp")
        Frm.DgGoodsH.CurrentCell = Frm.DgGoodsH.Rows.Cast(Of DataGridViewRow).First(Function(R) Val(R.Cells(Frm.DgHGSrNo.Name).Value & "") = Goods).Cells(Frm.DgHGName.Name)
        Run(Frm, "DgGoodsH_KeyDown", Frm.DgGoodsH, New KeyEventArgs(Keys.Enter))
        Frm.TxtQTY.Text = "10"
        Frm.TxtRATE.Text = "50"
        Frm.CalcTotGoodsAmt()
        Frm.Btnsave.PerformClick()
        Dim Id As Integer = Val(Tool.GetValue(Tool.structY.Con, "SELECT SRNO FROM GOPORDER WHERE ORDNO = 'OP-1'"))
        Assert.True(Id > 0, String.Join(" | ", Dialogs.Shown))
        Assert.Equal(CDbl(Local), Field("GOPORDER", "PARTY", Id))
        Assert.Equal(10.0, Field("GOPORDER", "QTY", Id))
        Assert.Equal(500.0, Field("GOPORDER", "TOTAL", Id))
        Assert.Equal(1, Frm.DGrdLst.RowCount)
        AnsweringYes(Sub() Frm.BtnRem.PerformClick())
        Assert.Equal("0", Tool.GetValue(Tool.structY.Con, "SELECT COUNT(*) FROM GOPORDER"))
        Frm.Hide()
    End Sub

    ''' <summary>
    ''' Goods entry in tabular format (GST setup): the grid's blank new row is no line, so the Type
    ''' box stays open; F3 on its name cell opens the goods list and the goods picked fill the row
    ''' it added; a quantity and rate typed into the row's cells work out the line, and Save writes
    ''' the bill and its line with the stock.
    ''' </summary>
    <Fact>
    Public Sub GridEntry_SaleLineTypedInTheGridIsSavedWithItsTaxes()
        GstTool.GSetupArr(GstTool.GINVGRIDENTRY) = "Y"
        Dim Frm As GPurcSale = OpenInvoices(True)
        Dim G As DataGridView = Frm.DgGoodsDet
        Frm.BtnNew.PerformClick()
        Frm.DtDATE.Text = "15/06/2024"
        Frm.TxtBILL.Text = "120"
        Frm.TxtTradAcNm.SetHelpValue(SalesAc)
        Frm.PartyID = Local
        Run(Frm, "ViewPartyDetail")
        Assert.True(Frm.CboBTYPE.Enabled)
        G.CurrentCell = G.Item(Frm.DgGNAME.Name, G.RowCount - 1)
        Run(Frm, "btnGMod_Click", G, EventArgs.Empty)
        Frm.DgGoods.CurrentCell = Frm.DgGoods.Rows.Cast(Of DataGridViewRow).First(Function(R) Val(R.Cells(Frm.DgHGSrNo.Name).Value & "") = Goods).Cells(Frm.DgHGName.Name)
        Run(Frm, "GoodsSelection", Frm.DgGoods, EventArgs.Empty)
        For Each C As String() In {New String() {Frm.DgQTY.Name, "4"}, New String() {Frm.DgRATEWOTAX.Name, "250"}}
            G.CurrentCell = G.Item(C(0), 0)
            G.BeginEdit(True)
            G.EditingControl.Text = C(1)
            G.EndEdit()
        Next
        Frm.Btnsave.PerformClick()
        Dim Id As Integer = Val(Tool.GetValue(Tool.structY.Con, "SELECT SRNO FROM GSALE WHERE BILL = '120'"))
        Assert.True(Field("GSALE", "AMOUNT", Id) > 0, String.Join(" | ", Dialogs.Shown))
        Assert.Equal(1000.0, Field("GSALE", "AMTAFTDISC", Id))
        Assert.Equal(90.0, Field("GSALE", "CGST", Id))
        Assert.Equal(90.0, Field("GSALE", "SGST", Id))
        Assert.Equal(1180.0, Field("GSALE", "AMOUNT", Id))
        Dim Line As Integer = Val(Tool.GetValue(Tool.structY.Con, "SELECT SRNO FROM GGOODDET WHERE SLINK = " & Id & " AND GOODS = " & Goods))
        Assert.Equal(4.0, Field("GGOODDET", "QTY", Line))
        Assert.Equal(250.0, Field("GGOODDET", "RATE", Line))
        Assert.Equal(1000.0, Field("GGOODDET", "GTAXABLE", Line))
        Assert.Equal(180.0, Field("GGOODDET", "CGST", Line) + Field("GGOODDET", "SGST", Line))
        Assert.Equal(4.0, Field("GSUBGOODS", "SALE", Goods))
        Frm.Hide()
    End Sub

    ''' <summary>
    ''' The GST setup window: with the cash memo option off its cash accounts wait; an option
    ''' ticked and saved (quantity formula) is stored and read again by the program.
    ''' </summary>
    <Fact>
    Public Sub GSTSetup_SavedOptionIsReadAgainByTheProgram()
        Dim Frm As New GSTSetup
        Frm.Show()
        Assert.False(Frm.chkCashMemo.Checked)
        Assert.False(Frm.CboCashAc.Enabled)
        Frm.ChkQtyFormula.Checked = True
        Frm.BtnSaveInvc.PerformClick()
        Assert.True("Y" = Tool.GetValue(Tool.structY.Con, "SELECT QTYFORMULA FROM GSETUP"), String.Join(" | ", Dialogs.Shown))
        Assert.Equal("Y", GstTool.GSetupArr(GstTool.GQTYFORMULA))
    End Sub

    ''' <summary>
    ''' The GST setup's account lists hold the company's accounts: a sales account and, with the
    ''' cash memo ticked, a cash account picked and saved are stored, shown picked when the window
    ''' opens again, and a cash invoice then posts its receipt to that cash account.
    ''' </summary>
    <Fact>
    Public Sub GSTSetup_AccountsPickedAreSavedShownAgainAndTakenByACashInvoice()
        Dim CashAc As Integer = Account("CASH", Transactions.T_CASH, "")
        Dim Frm As New GSTSetup
        Frm.Show()
        Dim Pick = Sub(Cbo As ComboBox, Name As String) Cbo.SelectedIndex = Cbo.Items.Cast(Of String).ToList.FindIndex(Function(S) S.StartsWith(Name & " "))
        Pick(Frm.CboAcc2, "SALES")
        Frm.chkCashMemo.Checked = True
        Pick(Frm.CboCashAc, "CASH")
        Frm.BtnSaveInvc.PerformClick()
        Assert.Equal(SalesAc, Val(Tool.GetValue(Tool.structY.Con, "SELECT SALEAC FROM GSETUP")))
        Assert.Equal(CashAc, Val(Tool.GetValue(Tool.structY.Con, "SELECT CASHAC FROM GSETUP")))
        Frm.Close()
        Dim Again As New GSTSetup
        Again.Show()
        Assert.StartsWith("SALES ", Again.CboAcc2.Text)
        Assert.StartsWith("CASH ", Again.CboCashAc.Text)
        Again.Close()
        Dim Sale As GPurcSale = OpenInvoices(True)
        Dim Id As Integer = Invoice(Sale, "107", Local, 1, 500, Pick:=Sub() Sale.ChkPCash.Checked = True)
        Dim Receipt As Integer = Field("GSALE", "CLINK", Id)
        Assert.True(Receipt > 0)
        Assert.Equal(CashAc, Field("CBOOK", "BANK", Receipt))
        Assert.Equal(590, Field("CBOOK", "AMOUNT", Receipt))
    End Sub

    ''' <summary>
    ''' With goods sizes and rate per quantity on in the GST setup, a goods line is worth its rate
    ''' times the quantity times each size, per the Per value (2 x 3 x 4 at 100 per 10 is 240, a line
    ''' without sizes 2 at 100 per 10 is 20) at a rate without tax of 100, and reopening the line shows
    ''' that value again. With the options off the Per value left in its box is not used: 2 at 100
    ''' is 200.
    ''' </summary>
    <Fact>
    Public Sub Sale_GoodsLineValueTakesItsSizesAndRatePerQuantity()
        Dim Setup As New GSTSetup
        Setup.Show()
        Setup.ChkSize.Checked = True : Setup.ChkPerQty.Checked = True : Setup.TxtPerQty.Text = "10"
        Setup.BtnSaveInvc.PerformClick()
        Dim Frm As GPurcSale = OpenInvoices(True)
        Dim Id As Integer = Invoice(Frm, "111", Local, 2, 100, Pick:=Sub()
                                                                         Frm.BtnGNew.PerformClick()
                                                                         Frm.DgGoods.CurrentCell = Frm.DgGoods.Item(Frm.DgHGName.Name, 0)
                                                                         Run(Frm, "GoodsSelection", Frm.DgGoods, EventArgs.Empty)
                                                                         Frm.TxtQTY.Text = "2" : Frm.TxtRATE.Text = "100" : Frm.TxtSize1.Text = "3" : Frm.TxtSize2.Text = "4"
                                                                         Frm.BtnGSave.PerformClick()
                                                                         Frm.btnGoodsBack.PerformClick()
                                                                         Frm.BtnGBack.PerformClick()
                                                                     End Sub)
        Assert.True(Id > 0, String.Join(" | ", Dialogs.Shown))
        For Each Expected As Double() In {New Double() {3, 240, 21.6}, New Double() {0, 20, 1.8}}
            Dim Sql As String = " FROM GGOODDET WHERE SLINK = " & Id & " AND SIZE1 = " & Expected(0)
            Assert.Equal(Expected(1), Val(Tool.GetValue(Tool.structY.Con, "SELECT GTOT1" & Sql)))
            Assert.Equal(Expected(1), Val(Tool.GetValue(Tool.structY.Con, "SELECT GTAXABLE" & Sql)))
            Assert.Equal(Expected(2), Val(Tool.GetValue(Tool.structY.Con, "SELECT CGST" & Sql)))
            Assert.Equal(Expected(2), Val(Tool.GetValue(Tool.structY.Con, "SELECT SGST" & Sql)))
            Assert.Equal(100.0, Val(Tool.GetValue(Tool.structY.Con, "SELECT RATEWOTAX" & Sql)))
        Next
        Assert.Equal(260.0, Field("GSALE", "AMTAFTDISC", Id))
        Assert.Equal(23.4, Field("GSALE", "CGST", Id))
        Frm.DGrdLst.CurrentCell = Frm.DGrdLst.Item(Frm.DgBILL.Name, 0)
        Frm.BtnMod.PerformClick()
        Frm.DgGoodsDet.CurrentCell = Frm.DgGoodsDet.Item(Frm.DgGNAME.Name, 0)
        Frm.BtnGMod.PerformClick()
        Assert.Equal(240.0, Frm.TxtGTOTAL.Value)
        Frm.Hide()
        Setup.ChkSize.Checked = False : Setup.ChkPerQty.Checked = False
        Setup.BtnSaveInvc.PerformClick()
        Dim Plain As GPurcSale = OpenInvoices(True)
        Id = Invoice(Plain, "112", Local, 2, 100)
        Assert.Equal(200.0, Field("GSALE", "AMTAFTDISC", Id))
        Assert.Equal(18.0, Field("GSALE", "CGST", Id))
        Plain.Hide()
    End Sub

    ''' <summary>
    ''' The invoice charges master of the GST setup: a new charge at 18% is saved with its own
    ''' expense account, and its rate can be changed.
    ''' </summary>
    <Fact>
    Public Sub GADDLS_AddsAChargeWithItsAccount()
        Dim M As New GADDLS
        M.Show()
        M.Grid.Rows.Add("", "LOADING CHARGES", "18", "Y", "")
        M.BtnSave_Click(M.BtnSave, EventArgs.Empty)
        Dim Id As Integer = Val(Tool.GetValue(Tool.structC.Con, "SELECT SRNO FROM GADDLS WHERE PARTICULAR = 'LOADING CHARGES'"))
        Assert.True(Id > 0, String.Join(" | ", Dialogs.Shown))
        Assert.Equal("18", Tool.GetValue(Tool.structC.Con, "SELECT GSTRT FROM GADDLS WHERE SRNO = " & Id))
        Assert.True(Val(Tool.GetValue(Tool.structC.Con, "SELECT PARTY FROM GADDLS WHERE SRNO = " & Id)) > 0)
        Dim M2 As New GADDLS
        M2.Show()
        M2.Grid.Rows.Cast(Of DataGridViewRow).First(Function(R) "" & R.Cells("PARTICULAR").Value = "LOADING CHARGES").Cells("GSTRT").Value = "12"
        M2.BtnSave_Click(M2.BtnSave, EventArgs.Empty)
        Assert.Equal("12", Tool.GetValue(Tool.structC.Con, "SELECT GSTRT FROM GADDLS WHERE SRNO = " & Id))
    End Sub

    ''' <summary>
    ''' The logistic module: a format and its captions set in the GST setup's logistic panel, which
    ''' its button opens whatever the format, are saved and shown again; a sales bill of the module
    ''' shows the captioned boxes (an uncaptioned one stays hidden) and stores what is typed in them.
    ''' </summary>
    <Fact>
    Public Sub LogisticSale_FormatSetInGSTSetupShowsAndStoresTheShipmentBoxes()
        Dim Setup As New GSTSetup
        Setup.Show()
        Setup.btnLogisticDetail.PerformClick()
        Assert.True(Setup.PnlLogistic.Visible)
        Setup.CboLogistic.SelectedIndex = 1
        Setup.TxtLCText1.Text = "SHIPMENT REF" : Setup.TxtLCNum1.Text = "PIECES"
        Setup.btnLogisticBack.PerformClick()
        Setup.BtnSaveInvc.PerformClick()
        Assert.Equal("1", Tool.GetValue(Tool.structY.Con, "SELECT LOGISTFLG FROM GSETUP"))
        Dim Again As New GSTSetup
        Again.Show()
        Assert.Equal(1, Again.CboLogistic.SelectedIndex)
        Assert.Equal("SHIPMENT REF", Again.TxtLCText1.Text)
        Again.Close()
        Dim Frm As New GPurcSale With {.Logisticflag = True}
        Frm.OptionFlag = Frm.OPTSALES
        Frm.Show()
        Dim Id As Integer = Invoice(Frm, "L1", Local, 2, 100, Pick:=Sub()
                                                                      Frm.BtnOrdDet.PerformClick()
                                                                      Assert.True(Frm.TxtShipRefNo.Visible)
                                                                      Assert.Equal("SHIPMENT REF", Frm.Label133.Text)
                                                                      Assert.False(Frm.TxtMawbNo.Visible)
                                                                      Frm.TxtShipRefNo.Text = "SR-77" : Frm.TxtPieces.Text = "12"
                                                                      Frm.BtnBackExp.PerformClick()
                                                                  End Sub)
        Assert.True(Id > 0, String.Join(" | ", Dialogs.Shown))
        Assert.Equal("SR-77", Tool.GetValue(Tool.structY.Con, "SELECT EXNO FROM GSALE WHERE SRNO = " & Id))
        Assert.Equal(12.0, Field("GSALE", "NPACK", Id))
        Frm.Hide()
    End Sub
End Class
