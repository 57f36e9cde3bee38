Imports ValriLio

''' <summary>
''' The stock, order, production plan and lot / batch report modes: each opened from
''' its MDISAcc menu item, its Proceed opening the print options, whose Generate writes the report
''' of entries made through the forms.
''' </summary>
Public Class StockReportsTests
    Implements IDisposable

    Private ReadOnly Saved() As Object = {Tool.EXEPATH, Tool.LanFilePath, Tool.eSUPPORTPATH, Tool.DATAPATH, Tool.COMPPATH, Tool.YEARPATH, Tool.CurrYear, Tool.CompanyID, Tool.structM, Tool.structC, Tool.structY, Tool.REPORTPATH, Tool.BLANKREPORTPATH}
    Private Shared ReadOnly Support As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ASUPPORT")
    Private ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "ValriLioStock" & Guid.NewGuid.ToString("N"))
    Private ReadOnly SalesAc, PurcAc, Local, Supplier As Integer
    Private Const Goods As Integer = 1

    ''' <summary>
    ''' Company 1 of Maharashtra, year 2024, with a sales and a purchase account, a customer and a
    ''' registered supplier in the state and a goods item at 18% GST; reports go to the data folder.
    ''' </summary>
    Public Sub New()
        Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "sShortDate", "dd/MM/yyyy")
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
        Directory.CreateDirectory(Root)
        Tool.EXEPATH = Root : Tool.LanFilePath = Root : Tool.eSUPPORTPATH = Support : Tool.REPORTPATH = ""
        Tool.DATAPATH = Root & "\ADATA" : Tool.COMPPATH = Tool.DATAPATH & "\1" : Tool.YEARPATH = Tool.COMPPATH & "\2024"
        Tool.CurrYear = 2024 : Tool.CompanyID = 1 : Tool.CurrUserType = "1"
        Tool.StDate = #4/1/2024# : Tool.NdDate = #3/31/2025#
        Tool.BLANKREPORTPATH = Support & "\SACCREPORT"
        CreateDB.CheckDatabase(2) : CreateDB.CheckDatabase(3) : CreateDB.CheckDatabase(4)
        Dim Pswd As String = ";Jet OLEDB:Database Password=" & RegTool.MstrPswd
        Tool.structM.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Tool.DATAPATH & "\MASTERS.MDB" & Pswd)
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
        RemoveHandler Application.ThreadException, AddressOf PaintFailure
        AddHandler Application.ThreadException, AddressOf PaintFailure
        SalesAc = Account("SALES", Transactions.T_SALES, "")
        PurcAc = Account("PURCHASE", Transactions.T_PURCHASE, "")
        Local = Account("LOCAL BUYER", Transactions.T_CUSTOMER, "")
        Supplier = Account("RAM SUPPLIERS", Transactions.T_SUPPLIER, "27BBBBB1111B1Z5")
        Tool.DBQuery(Tool.structC.Con, "INSERT INTO GGOODS (SRNO,NAME,GSTRT,GTYPE,GTYPESTR1) VALUES (" & Goods & ",'STEEL ROD',18,0,'G')", False)
        Tool.DBQuery(Tool.structY.Con, "INSERT INTO GSUBGOODS (SRNO,GNAME) VALUES (" & Goods & ",'STEEL ROD')", True, True, " SRNO=" & Goods)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dialogs.Yes.Clear() : Dialogs.YesToAll = False
        Application.DoEvents()
        For Each F As Form In Application.OpenForms.Cast(Of Form).ToList
            F.Dispose()
        Next
        Tool.structM.Con.Close() : Tool.structC.Con.Close() : Tool.structY.Con.Close()
        Tool.EXEPATH = Saved(0) : Tool.LanFilePath = Saved(1) : Tool.eSUPPORTPATH = Saved(2)
        Tool.DATAPATH = Saved(3) : Tool.COMPPATH = Saved(4) : Tool.YEARPATH = Saved(5)
        Tool.CurrYear = Saved(6) : Tool.CompanyID = Saved(7)
        Tool.structM = Saved(8) : Tool.structC = Saved(9) : Tool.structY = Saved(10) : Tool.REPORTPATH = Saved(11) : Tool.BLANKREPORTPATH = Saved(12)
        GstTool.GSetupArr(GstTool.GQTYLOTDET) = "N"
    End Sub

    Private Shared Sub PaintFailure(ByVal sender As Object, ByVal e As Threading.ThreadExceptionEventArgs)
    End Sub

    Private Shared Function Account(ByVal Name As String, ByVal Type As Integer, ByVal GSTNo As String) As Integer
        Dim Id As Integer = Tool.GetNextId(Tool.structC.Con, "PARTY", -1)
        Tool.DBQuery(Tool.structC.Con, "INSERT INTO PARTY (SRNO,NAME,TYPE,STATE,GSTNO) VALUES (" & Id & ",'" & Name & "'," & Type & ",'MAHARASHTRA','" & GSTNo & "')", False)
        Tool.DBQuery(Tool.structY.Con, "INSERT INTO BALANCE (SRNO,PARTYNM,TYPE) VALUES (" & Id & ",'" & Name & "'," & Type & ")", True, True, " SRNO=" & Id)
        Return Id
    End Function

    Private Shared Function Run(ByVal Frm As Object, ByVal Method As String, ParamArray Args() As Object) As Object
        Return Frm.GetType.GetMethod(Method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).Invoke(Frm, Args)
    End Function

    Private Shared Function Row(ByVal Grid As DataGridView, ByVal IdCol As String, ByVal Id As Integer, ByVal NameCol As String) As DataGridViewCell
        Return Grid.Rows.Cast(Of DataGridViewRow).First(Function(R) Val(R.Cells(IdCol).Value & "") = Id).Cells(NameCol)
    End Function

    ''' <summary>
    ''' A GST invoice entered through GPurcSale: date and number, the party, one goods line (with
    ''' its lot, when Lot is given, keyed in the lot panel), then saved.
    ''' </summary>
    Private Sub Invoice(ByVal Sales As Boolean, ByVal Bill As String, ByVal Dt As String, ByVal Party As Integer, ByVal Qty As Double, ByVal Rate As Double, Optional ByVal Lot As String = "")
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
        Frm.DgGoods.CurrentCell = Row(Frm.DgGoods, Frm.DgHGSrNo.Name, Goods, Frm.DgHGName.Name)
        Run(Frm, "GoodsSelection", Frm.DgGoods, EventArgs.Empty)
        Frm.TxtQTY.Text = Qty.ToString
        Frm.TxtRATE.Text = Rate.ToString
        If Lot <> "" Then
            Frm.BtnLotDet.PerformClick()
            Frm.TxtLDesc.Text = Lot : Frm.TxtLQty.Text = Qty.ToString
            Frm.BtnLSave.PerformClick()
            Frm.BtnQdetBack.PerformClick() : Frm.BtnQdetBack.PerformClick()
        End If
        Frm.BtnGSave.PerformClick()
        Frm.btnGoodsBack.PerformClick()
        Frm.BtnGBack.PerformClick()
        Frm.Btnsave.PerformClick()
        Application.DoEvents()
        Frm.Close()
        Assert.True(Val(Tool.GetValue(Tool.structY.Con, "SELECT SRNO FROM " & IIf(Sales, "GSALE", "GPURCH") & " WHERE AMOUNT > 0 AND BILL = '" & Bill & "'")) > 0, String.Join(" | ", Dialogs.Shown))
    End Sub

    ''' <summary>
    ''' Clicks Button, whose report opens the print options: a timer of this thread generates the
    ''' report there and leaves with Back. Returns the file Generate wrote.
    ''' </summary>
    Private Function Generate(ByVal Button As Button) As String
        Dim Written As String = "", Failure As Exception = Nothing, Done As Boolean = False
        Dim T As New Timer With {.Interval = 200}
        AddHandler T.Tick, Sub()
                               Dim Opt As PrintOpt = Application.OpenForms("PrintOpt")
                               If Opt Is Nothing OrElse Not Opt.Visible Then Return
                               T.Stop()
                               Try
                                   Opt.BtnGnrt.PerformClick()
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
        Assert.DoesNotMatch("\?[a-z0-9]+\?", Written)
        Return Written
    End Function

    <Fact>
    Public Sub GSTKREG_StockSummariesClosingStockAndGoodsDetail()
        Invoice(False, "P-7", "10/05/2024", Supplier, 12, 50)
        Invoice(True, "S-1", "12/05/2024", Local, 5, 80)
        Global.My.MyProject.Forms.MDISAcc.Show()
        Global.My.MyProject.Forms.MDISAcc.GSTSTOCKREPORT.PerformClick()
        Dim Frm As GSTKREG = Global.My.MyProject.Forms.GSTKREG
        Frm.RdStkSumm.Checked = True
        Assert.Matches("<td>STEEL ROD</td><td>\s*7\.000</td></tr>", Generate(Frm.BtnProceed))
        Frm.RdStkSummBrk.Checked = True
        Assert.Matches("<td>STEEL ROD</td><td>\s*_</td><td>\s*12\.000</td><td>\s*5\.000</td><td>\s*7\.000</td>", Generate(Frm.BtnProceed))
        Frm.RdClStock.Checked = True
        Assert.Matches("<td>STEEL ROD</td><td>G</td><td>\s*0\.000</td><td>\s*12\.000</td><td>\s*5\.000</td><td>\s*7\.000</td><td>\s*50\.00</td><td>\s*350\.00</td>", Generate(Frm.BtnProceed))
        Frm.RdGoodStockDet.Checked = True
        Dim Detail As String = Generate(Frm.BtnProceed)
        Assert.Matches("<td>Purc</td><td>10/05/2024</td><td>RAM SUPPLIERS\s*</td><td>27BBBBB1111B1Z5\s*</td><td></td><td>\s*12\.?0*</td><td></td><td>\s*50\.00</td><td>\s*600\.00</td>", Detail)
        Assert.Matches("<td>Sale</td><td>12/05/2024</td><td>LOCAL BUYER\s*</td>[\s\S]*?<td>\s*400\.00</td>", Detail)
    End Sub

    <Fact>
    Public Sub GSTKREG_OrderAndProductionPlanRegisters()
        Dim Ord As New GOrdForm
        Ord.EntType = Ord.OPTSALEORDER
        Ord.Show()
        Ord.BtnNew.PerformClick()
        Ord.DtORDDATE.Text = "10/05/2024"
        Ord.TxtOrdNo.Text = "SO-1"
        Ord.DgPartyH.CurrentCell = Row(Ord.DgPartyH, Ord.DgPSrNo.Name, Local, Ord.DgPName.Name)
        Run(Ord, "DgPartyH_KeyDown", Ord.DgPartyH, New KeyEventArgs(Keys.Enter))
        Ord.DgGoodsH.CurrentCell = Row(Ord.DgGoodsH, Ord.DgHGSrNo.Name, Goods, Ord.DgHGName.Name)
        Run(Ord, "DgGoodsH_KeyDown", Ord.DgGoodsH, New KeyEventArgs(Keys.Enter))
        Run(Ord, "TxtGoodsNm_Leave", Ord.TxtGoodsNm, EventArgs.Empty)
        Ord.TxtQTY.Text = "10" : Ord.TxtRATE.Text = "100"
        Run(Ord, "CalcTotGoodsAmt")
        Ord.BtnGSave.PerformClick()
        Ord.Btnsave.PerformClick()
        Ord.Close()
        Invoice(True, "S-1", "12/05/2024", Local, 4, 100)
        Dim Plan As New GProdPlan
        Plan.Show()
        Plan.BtnNew.PerformClick()
        Plan.DtDate.Text = "15/06/2024" : Plan.TxtPlanNo.Text = "P1" : Plan.TxtExecNm.Text = "RAMESH"
        Plan.TxtGoodsNm.SetHelpValue(Goods) : Plan.TxtQty.Text = "250"
        Plan.Btnsave.PerformClick()
        Plan.Close()
        Global.My.MyProject.Forms.MDISAcc.Show()
        Global.My.MyProject.Forms.MDISAcc.PENDINGPURCHASEORDERToolStripMenuItem.PerformClick()
        Dim Frm As GSTKREG = Global.My.MyProject.Forms.GSTKREG
        ' The sale order of 10, of which the bill cleared 4: plain, then goods-wise with totals.
        Frm.RdSaleOrderReg.Checked = True
        Assert.Matches("<td>10/05/2024</td><td>SO-1</td><td>LOCAL BUYER</td><td>STEEL ROD</td><td>10</td><td>4</td><td>6</td>", Generate(Frm.BtnProceed))
        Frm.CboOrdRepType.SelectedIndex = 1
        Assert.Matches("Goods : STEEL ROD[\s\S]*<td>SO-1</td><td>LOCAL BUYER</td><td>STEEL ROD</td><td>10</td><td>4</td><td>6</td>[\s\S]*Total</td><td>10</td><td>4</td><td>6</td>", Generate(Frm.BtnProceed))
        Frm.RdProdPlan.Checked = True
        Assert.Matches("Goods : STEEL ROD[\s\S]*<td>15/06/2024</td><td>P1</td><td>RAMESH</td><td>STEEL ROD</td><td>250</td><td>0</td><td>250</td>", Generate(Frm.BtnProceed))
        Frm.CboOrdRepType.SelectedIndex = 0
        Assert.Matches("<th>Plan No.</th>[\s\S]*<td>15/06/2024</td><td>P1</td><td>RAMESH</td><td>STEEL ROD</td><td>250</td><td>0</td><td>250</td>", Generate(Frm.BtnProceed))
    End Sub

    <Fact>
    Public Sub GLOTREP_GBATCHREP_LotWiseAndBatchWise()
        GstTool.GSetupArr(GstTool.GQTYLOTDET) = "Y"
        Invoice(False, "P-8", "10/05/2024", Supplier, 12, 50, "LOT-A")
        Global.My.MyProject.Forms.MDISAcc.Show()
        Global.My.MyProject.Forms.MDISAcc.GOODSLOTDETAILToolStripMenuItem.PerformClick()
        Dim Lots As GLOTREP = Global.My.MyProject.Forms.GLOTREP
        Lots.ChkLotwise.Checked = True
        Assert.Matches("<B>STEEL ROD-LOT-A</B>[\s\S]*<td>Purc</td><td>P-8</td><td>10/05/2024</td><td>RAM SUPPLIERS</td><td>12\.00</td><td></td><td>0\.00</td><td>12\.00</td>[\s\S]*Closing Balance</td><td></td><td>\s*12\.00</td>", Generate(Lots.BtnProceed))
        ' Inward lots only: the lot's 12 is totalled once, not twice.
        Lots.RdLIN.Checked = True
        Assert.Matches("<b>Total</b></td><td><b>\s*12\.00</b>", Generate(Lots.BtnProceed))
        Global.My.MyProject.Forms.MDISAcc.GOODSBATCHDETAILToolStripMenuItem.PerformClick()
        Dim Batches As GBATCHREP = Global.My.MyProject.Forms.GBATCHREP
        Batches.ChkLotwise.Checked = True
        Assert.Matches("<B>STEEL ROD-[^<]*</B>[\s\S]*<td>Purc</td><td>P-8</td><td>10/05/2024</td><td>RAM SUPPLIERS</td><td>12\.00</td><td></td>", Generate(Batches.BtnProceed))
    End Sub

    ''' <summary>
    ''' A purchase lot of 12 keyed in GPurcSale's lot panel and changed to 15 keeps its balance in
    ''' step: 15, the figure the lot row is saved with.
    ''' </summary>
    <Fact>
    Public Sub GPurcSale_ModifiedPurchaseLotKeepsItsBalance()
        GstTool.GSetupArr(GstTool.GQTYLOTDET) = "Y"
        Dim Frm As New GPurcSale
        Frm.OptionFlag = Frm.OPTPURCHASE
        Frm.Show()
        Frm.BtnNew.PerformClick()
        Frm.BtnGNew.PerformClick()
        Frm.DgGoods.CurrentCell = Row(Frm.DgGoods, Frm.DgHGSrNo.Name, Goods, Frm.DgHGName.Name)
        Run(Frm, "GoodsSelection", Frm.DgGoods, EventArgs.Empty)
        Frm.BtnLotDet.PerformClick()
        Frm.TxtLDesc.Text = "LOT-A" : Frm.TxtLQty.Text = "12"
        Run(Frm, "BtnLSave_Click", Frm.BtnLSave, EventArgs.Empty)
        Frm.DgLotDet.CurrentCell = Frm.DgLotDet(Frm.DgLDesc.Name, 0)
        Run(Frm, "BtnLMod_Click", Frm.BtnLMod, EventArgs.Empty)
        Frm.TxtLQty.Text = "15"
        Run(Frm, "BtnLSave_Click", Frm.BtnLSave, EventArgs.Empty)
        Assert.Equal(15.0, Val(Frm.DgLotDet(Frm.DgLQBal.Name, 0).Value & ""))
    End Sub

    <Fact>
    Public Sub GLOTREP_InOutRegisterWithNoLotsLeavesNoPlaceholders()
        Global.My.MyProject.Forms.MDISAcc.Show()
        Global.My.MyProject.Forms.MDISAcc.GOODSLOTDETAILToolStripMenuItem.PerformClick()
        Dim Report As String = Generate(Global.My.MyProject.Forms.GLOTREP.BtnProceed)
        Assert.Contains("GST LOT REGISTER", Report)
        Assert.Single(Text.RegularExpressions.Regex.Matches(Report, "<th>Type</th>"))
    End Sub
End Class
