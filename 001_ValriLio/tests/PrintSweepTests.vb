Imports ValriLio

''' <summary>
''' Reports of PrintOpt's dispatch that failed to generate when tried from MDISAcc as a user does:
''' each opened by its menu item, its Proceed (or Print) opening the print options, whose Generate
''' writes the report of entries made through the forms.
''' </summary>
Public Class PrintSweepTests
    Implements IDisposable

    Private ReadOnly Saved() As Object = {Tool.EXEPATH, Tool.LanFilePath, Tool.eSUPPORTPATH, Tool.DATAPATH, Tool.COMPPATH, Tool.YEARPATH, Tool.CurrYear, Tool.CompanyID, Tool.structM, Tool.structC, Tool.structY, Tool.REPORTPATH, Tool.BLANKREPORTPATH}
    Private Shared ReadOnly Support As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ASUPPORT")
    Private ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "ValriLioSweep" & Guid.NewGuid.ToString("N"))
    Private ReadOnly Schedules As New Dictionary(Of String, Integer)

    ''' <summary>
    ''' Company 1 of Maharashtra, year 2024, with the root schedules of the statements, as Login and
    ''' Company leave the program; reports go to the data folder.
    ''' </summary>
    Public Sub New()
        Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "sShortDate", "dd/MM/yyyy")
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
        Directory.CreateDirectory(Root)
        Tool.EXEPATH = Root : Tool.LanFilePath = Root : Tool.eSUPPORTPATH = Support : Tool.REPORTPATH = ""
        Tool.DATAPATH = Root & "\ADATA" : Tool.COMPPATH = Tool.DATAPATH & "\1" : Tool.YEARPATH = Tool.COMPPATH & "\2024"
        Tool.CurrYear = 2024 : Tool.CompanyID = 1 : Tool.CurrUserType = "1"
        ' The report templates ship in ASUPPORT\SACCREPORT (beside the program, else where they ship).
        Tool.BLANKREPORTPATH = Support & "\SACCREPORT"
        If Not File.Exists(Path.Combine(Support, "SACCREPORT", "ACCSTD.Html")) Then Tool.BLANKREPORTPATH = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "src", "ASUPPORT", "SACCREPORT"))
        CreateDB.CheckDatabase(2) : CreateDB.CheckDatabase(3) : CreateDB.CheckDatabase(4)
        Dim Pswd As String = ";Jet OLEDB:Database Password=" & RegTool.MstrPswd
        Tool.structM.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Tool.DATAPATH & "\MASTERS.MDB" & Pswd)
        LoginStart.StartSteps()
        Tool.structC.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Tool.COMPPATH & "\ACCDATA.MDB" & Pswd)
        Tool.structY.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Tool.YEARPATH & "\ACCYEAR.MDB" & Pswd)
        DateModule.SetSystemDateSeting()
        Tool.DBQuery(Tool.structM.Con, "INSERT INTO COMPANY (SRNO,NAME,STATE) VALUES (1,'SWEEP TRADERS','MAHARASHTRA')", False)
        Tool.SetCompArr(1)
        Tool.SetParaSetup()
        GstTool.SetGSetup()
        Dialogs.Watch()
        Dialogs.Shown.Clear()
        Global.My.MyProject.Forms.MDISAcc = Nothing
        ' Mono's failure to paint a drop-down menu of the window behind a dialog would close every
        ' window with no handler (PrintOptTests lets it pass the same way).
        RemoveHandler Application.ThreadException, AddressOf PaintFailure
        AddHandler Application.ThreadException, AddressOf PaintFailure
        For Each Nm As String In {"Asset", "Liabilities", "Trading-Debit", "Trading-Credit", "Expense", "Income"}
            Schedules(Nm) = Schedules.Count + 1
            Tool.DBQuery(Tool.structC.Con, "INSERT INTO ACCOUNT (SRNO,NAME,HEAD) VALUES (" & Schedules(Nm) & ",'" & Nm & "',0)", False)
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The windows a test opened go with it, as in PrintOptTests.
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
    End Sub

    Private Shared Sub PaintFailure(ByVal sender As Object, ByVal e As Threading.ThreadExceptionEventArgs)
    End Sub

    Private Function Account(ByVal Name As String, ByVal Type As Integer, ByVal DbSch As String, ByVal CrSch As String) As Integer
        Dim Id As Integer = Tool.GetNextId(Tool.structC.Con, "PARTY", -1)
        Tool.DBQuery(Tool.structC.Con, "INSERT INTO PARTY (SRNO,NAME,TYPE,DBSIDE,CRSIDE,STATE) VALUES (" & Id & ",'" & Name & "'," & Type & "," & Schedules(DbSch) & "," & Schedules(CrSch) & ",'MAHARASHTRA')", False)
        Tool.DBQuery(Tool.structY.Con, "INSERT INTO BALANCE (SRNO,PARTYNM,TYPE,DBID,CRID) VALUES (" & Id & ",'" & Name & "'," & Type & "," & Schedules(DbSch) & "," & Schedules(CrSch) & ")", True, True, " SRNO=" & Id)
        Return Id
    End Function

    ''' <summary>Capital of 1000 brought in cash, as a journal voucher saved through JVBook.</summary>
    Private Sub CapitalInCash()
        Dim Cash As Integer = Account("CASH", Transactions.T_CASH, "Asset", "Liabilities")
        Dim Capital As Integer = Account("CAPITAL", Transactions.T_CAPITALACC, "Asset", "Liabilities")
        Dim Jv As New JVBook
        Jv.Show()
        Jv.BtnNew.PerformClick()
        Jv.DtDate.Text = "15/06/2024"
        Jv.TxtDebit.Text = "CASH" : Jv.DbAcId = Cash
        Jv.TxtCredit.Text = "CAPITAL" : Jv.CrAcId = Capital
        Jv.TxtAMOUNT.Text = "1000"
        Jv.Btnsave.PerformClick()
        Jv.Close()
    End Sub

    ''' <summary>
    ''' Clicks Button, whose report opens the print options (as a dialog or a window of its own): a
    ''' timer of this thread generates the report there and leaves with Back. Returns the file
    ''' Generate wrote.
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
        Return Text.RegularExpressions.Regex.Replace(Written, "(&nbsp;)+", " ")
    End Function

    <Fact>
    Public Sub RTRPLBS_BalanceSheetPrintedFromItsTemplate()
        CapitalInCash()
        Global.My.MyProject.Forms.MDISAcc.Show()
        Global.My.MyProject.Forms.MDISAcc.BALANCESHEETToolStripMenuItem.PerformClick()
        Dim Frm As RTRPLBS = Global.My.MyProject.Forms.RTRPLBS
        Frm.BtnProceed.PerformClick()
        Dim Sheet As String = Generate(Frm.BtnPrint)
        Assert.Contains("SWEEP TRADERS", Sheet)
        Assert.Contains("BALANCE SHEET", Sheet)
        Assert.Matches("CAPITAL\s*1000\.00", Sheet)
        Assert.Matches("CASH\s*1000\.00", Sheet)
    End Sub

    <Fact>
    Public Sub FrmMon_MonthlyCashStatementOfEveryCashAccount()
        CapitalInCash()
        Global.My.MyProject.Forms.MDISAcc.Show()
        Global.My.MyProject.Forms.MDISAcc.MONTHLYCASHSTATEMENTToolStripMenuItem.PerformClick()
        ' No account picked: every cash account of the year.
        Dim Statement As String = Generate(Global.My.MyProject.Forms.FrmMon.BtnProceed)
        Assert.Contains("MONTHLY CASH STATEMENT", Statement)
        Assert.Matches("June 2024</td><td[^>]*>0\.00</td><td[^>]*>1000\.00</td><td[^>]*>0\.00</td><td[^>]*>1000\.00 Dr", Statement)
    End Sub

    <Fact>
    Public Sub FrmHavala_DepreciationStatementOfAFixedAsset()
        ' The year's setup row, as a year opened by Company holds it.
        Tool.DBQuery(Tool.structY.Con, "INSERT INTO PARA (DEPRAC) VALUES (0)", False)
        Tool.SetParaSetup()
        Dim Furniture As Integer = Account("FURNITURE", Transactions.T_OTHER, "Asset", "Liabilities")
        Tool.DBQuery(Tool.structC.Con, "UPDATE PARTY SET PTYPE = 'Fixed Asset', DEPRATE = 10, BLOASST = 1 WHERE SRNO = " & Furniture, False)
        Dim Capital As Integer = Account("CAPITAL", Transactions.T_CAPITALACC, "Asset", "Liabilities")
        ' Furniture of 10000 bought in June, a journal voucher saved through JVBook.
        Dim Jv As New JVBook
        Jv.Show()
        Jv.BtnNew.PerformClick()
        Jv.DtDate.Text = "15/06/2024"
        Jv.TxtDebit.Text = "FURNITURE" : Jv.DbAcId = Furniture
        Jv.TxtCredit.Text = "CAPITAL" : Jv.CrAcId = Capital
        Jv.TxtAMOUNT.Text = "10000"
        Jv.Btnsave.PerformClick()
        Jv.Close()
        Global.My.MyProject.Forms.MDISAcc.Show()
        Global.My.MyProject.Forms.MDISAcc.DEPRECAITIONTOOLToolStripMenuItem.PerformClick()
        Dim Statement As String = Generate(Global.My.MyProject.Forms.FrmHavala.BtnProceed)
        Assert.Contains("DEPRECIATION STATEMENT", Statement)
        ' Bought before October: a full year at 10%, 1000, leaving 9000.
        Assert.Matches("<td>FURNITURE</td><td>10 %</td><td>0</td><td>10000</td><td>0</td><td>0</td><td>10000</td><td>1000</td><td>0</td><td>1000</td><td>9000</td>", Statement)
    End Sub

    <Fact>
    Public Sub FrmHavala_DepreciationStatementOfAnAssetHeldFromTheOpening()
        Tool.DBQuery(Tool.structY.Con, "INSERT INTO PARA (DEPRAC) VALUES (0)", False)
        Tool.SetParaSetup()
        ' A safe of 5000 brought forward, with no entry this year.
        Dim Safe As Integer = Account("SAFE", Transactions.T_OTHER, "Asset", "Liabilities")
        Tool.DBQuery(Tool.structC.Con, "UPDATE PARTY SET PTYPE = 'Fixed Asset', DEPRATE = 10, BLOASST = 1 WHERE SRNO = " & Safe, False)
        Tool.DBQuery(Tool.structY.Con, "UPDATE BALANCE SET OPBAL = 5000 WHERE SRNO = " & Safe, False)
        Global.My.MyProject.Forms.MDISAcc.Show()
        Global.My.MyProject.Forms.MDISAcc.DEPRECAITIONTOOLToolStripMenuItem.PerformClick()
        Dim Statement As String = Generate(Global.My.MyProject.Forms.FrmHavala.BtnProceed)
        ' The opening 5000 is the total: a full year at 10%, 500, leaving 4500.
        Assert.Matches("<td>SAFE</td><td>10 %</td><td>5000</td><td>0</td><td>0</td><td>0</td><td>5000</td><td>500</td><td>0</td><td>500</td><td>4500</td>", Statement)
    End Sub

    <Fact>
    Public Sub GAdvance_AdvanceReceiptPrintedFromItsTemplate()
        GstTool.SetGSetup()
        Dim Buyer As Integer = Account("LOCAL BUYER", Transactions.T_CUSTOMER, "Asset", "Liabilities")
        Dim Advances As Integer = Account("ADVANCE FROM CUSTOMERS", Transactions.T_OTHER, "Asset", "Liabilities")
        Global.My.MyProject.Forms.MDISAcc.Show()
        Global.My.MyProject.Forms.MDISAcc.ADVANCERECEIVEDToolStripMenuItem.PerformClick()
        Dim Frm As GAdvance = Global.My.MyProject.Forms.GAdvance
        ' An advance of 1000 at 18% received from a buyer of the company's state.
        Frm.BtnNew.PerformClick()
        Frm.DtDATE.Text = "05/07/2024"
        Frm.TxtDocNo.Text = "A-1"
        Frm.TxtPartyNm.SetHelpValue(Buyer)
        Frm.TxtAdvanceAc.SetHelpValue(Advances)
        Frm.RdUnknown.Checked = True
        Frm.TxtDescr.Text = "ADVANCE FOR STEEL"
        Frm.CboBTYPE.SelectedIndex = 0
        Frm.CboTAXES1.SelectedIndex = 1
        Frm.TxtGSTRate.Text = "18"
        Frm.TxtAMOUNT.Text = "1000"
        Frm.GetType.GetMethod("CalTotAdvance", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).Invoke(Frm, Nothing)
        Frm.Btnsave.PerformClick()
        Frm.btn_exit.PerformClick()
        Frm.DGrdLst.CurrentCell = Frm.DGrdLst.Item(Frm.DgDOCNO.Name, 0)
        ' No receipt marked: the current one is printed.
        Dialogs.Yes.Add("Do you wish to generate selected advance receipt")
        Dim Voucher As String = Generate(Frm.BtnPrintRec)
        Assert.Contains("RECEIPT VOUCHER", Voucher)
        Assert.Contains("<td>LOCAL BUYER<br>", Voucher)
        Assert.Matches("<td>1</td><td>ADVANCE FOR STEEL</td><td>[^<]*</td><td>1000\.000</td><td>\s*9\.00</td><td>\s*90\.00</td><td>\s*9\.00</td><td>\s*90\.00</td>", Voucher)
        Assert.Matches("Amount :\s*1180\.00", Voucher)
    End Sub

    <Fact>
    Public Sub PurcSale_PreGstBillPrintedFromItsTemplate()
        Dim Sales As Integer = Account("SALES", Transactions.T_SALES, "Trading-Debit", "Trading-Credit")
        Dim Buyer As Integer = Account("RAM TRADERS", Transactions.T_CUSTOMER, "Asset", "Liabilities")
        ' A sale of 1000 with VAT at 5%, saved through PurcSale (the window the print options print from).
        Dim Frm As PurcSale = Global.My.MyProject.Forms.PurcSale
        Frm.OptionFlag = Transactions.T_SALES
        Frm.Show()
        Frm.BtnNew.PerformClick()
        Frm.DtDATE.Text = "20/06/2024" : Frm.TxtBILL.Text = "15"
        Frm.TxtTradAcNm.SetHelpValue(Sales) : Frm.TxtPartyNm.SetHelpValue(Buyer)
        Frm.CboBTYPE.SelectedIndex = 0 : Frm.CboTAXES.SelectedIndex = 1
        Frm.TxtDISCV.Text = "1000" : Frm.TxtLSTP.Text = "5"
        Frm.CalcTotBillAmt()
        Frm.Btnsave.PerformClick()
        Frm.DGrdLst.CurrentCell = Frm.DGrdLst.Item(0, 0)
        ' No bill marked: the current one is printed.
        Dialogs.Yes.Add("Do you wish to generate Invoice for current selected Record")
        Dim Bill As String = Generate(Frm.BtnPrintInv)
        Assert.Contains("RAM TRADERS", Bill)
        Assert.Contains("Bill No. 15<br>Date 20/06/2024", Bill)
        Assert.Matches("<td colspan=6>Total</td><td>\s*1050\.00</td>", Bill)
    End Sub

    ''' <summary>A goods item at 18% GST, with its stock row of the year, and a buyer of the company's state.</summary>
    Private Function GoodsAndBuyer() As Integer
        GstTool.SetGSetup()
        Tool.DBQuery(Tool.structC.Con, "INSERT INTO GGOODS (SRNO,NAME,GSTRT,GTYPE,GTYPESTR1) VALUES (1,'STEEL ROD',18,0,'G')", False)
        Tool.DBQuery(Tool.structY.Con, "INSERT INTO GSUBGOODS (SRNO) VALUES (1)", True, True, " SRNO=1")
        Return Account("LOCAL BUYER", Transactions.T_CUSTOMER, "Asset", "Liabilities")
    End Function

    Private Shared Sub Run(ByVal Frm As Object, ByVal Method As String, ParamArray Args() As Object)
        Frm.GetType.GetMethod(Method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).Invoke(Frm, Args)
    End Sub

    <Fact>
    Public Sub GDelChal_DeliveryChallanPrintedWithItsTotals()
        Dim Buyer As Integer = GoodsAndBuyer()
        Global.My.MyProject.Forms.MDISAcc.Show()
        Global.My.MyProject.Forms.MDISAcc.DELIVERYCHALLANToolStripMenuItem.PerformClick()
        Dim Frm As GDelChal = Global.My.MyProject.Forms.GDelChal
        ' 3 of the goods at 50 sent to the buyer.
        Frm.BtnNew.PerformClick()
        Frm.DtDATE.Text = "14/06/2024"
        Frm.TxtPartyNm.SetHelpValue(Buyer)
        Frm.BtnGNew.PerformClick()
        Frm.TxtGoodsNm.SetHelpValue(1)
        Frm.TxtQTY.Text = "3"
        Frm.TxtRATE.Text = "50"
        Run(Frm, "CalcTotGoodsAmt")
        Frm.BtnGSave.PerformClick()
        Frm.Btnsave.PerformClick()
        ' The list as the window loads it (a row added by the save lacks its SRNO until then).
        Run(Frm, "FillGrid")
        Frm.DGrdLst.CurrentCell = Frm.DGrdLst.Item(0, 0)
        Dialogs.Yes.Add("Do you wish to generate challan for current record")
        Dim Challan As String = Generate(Frm.BtnChallan)
        Assert.Contains("<td>LOCAL BUYER<br>", Challan)
        Assert.Contains("Challan No. 0001<br>Date 14/06/2024", Challan)
        Assert.Matches("<td>1\.</td><td>STEEL ROD<BR></td><td></td><td>\s*3</td><td></td><td>\s*50\.</td><td>\s*150\.00</td>", Challan)
        Assert.Matches("<td colspan=3>Total</td><td>\s*3</td><td></td><td></td><td>\s*150\.00</td>", Challan)
    End Sub

    <Fact>
    Public Sub GJobwork_JobWorkChallanPrintedFromItsTemplate()
        Dim Buyer As Integer = GoodsAndBuyer()
        Global.My.MyProject.Forms.MDISAcc.Show()
        Global.My.MyProject.Forms.MDISAcc.JOBDELIVERYCHALLANToolStripMenuItem.PerformClick()
        Dim Frm As GJobwork = Global.My.MyProject.Forms.GJobwork
        ' 4 of the goods at 25 sent out for job work.
        Frm.BtnNew.PerformClick()
        Frm.DtDATE.Text = "18/06/2024"
        Frm.TxtPartyNm.SetHelpValue(Buyer)
        Run(Frm, "TxtPartyNm_Leave", Frm.TxtPartyNm, EventArgs.Empty)
        Frm.BtnGNew.PerformClick()
        Run(Frm, "FillGoodsHelp")
        Frm.DgGoodsH.CurrentCell = Frm.DgGoodsH.Rows.Cast(Of DataGridViewRow).First(Function(R) Val(R.Cells(Frm.DgHGSrNo.Name).Value & "") = 1).Cells(Frm.DgHGName.Name)
        Run(Frm, "DgGoodsH_KeyDown", Frm.DgGoodsH, New KeyEventArgs(Keys.Enter))
        Frm.TxtQTY.Text = "4"
        Frm.TxtRATE.Text = "25"
        Frm.CalcTotGoodsAmt()
        Frm.BtnGSave.PerformClick()
        Frm.Btnsave.PerformClick()
        Frm.DGrdLst.CurrentCell = Frm.DGrdLst.Item(0, 0)
        Dialogs.Yes.Add("Do you wish to generate challan for current record")
        Dim Challan As String = Generate(Frm.BtnChallan)
        Assert.Contains("JOB WORK CHALLAN", Challan)
        Assert.Contains("Challan No. 0001<br>Date 18/06/2024", Challan)
        Assert.Matches("<td colspan=2>Total</td><td>\s*4</td><td></td><td></td><td>\s*100\.00</td>", Challan)
    End Sub

    ''' <summary>
    ''' The group challan asks which print option to use; with the box cancelled the challan still
    ''' prints its goods and their total, as the goods-detail option does.
    ''' </summary>
    <Fact>
    Public Sub GJobwork_GroupChallanWithItsOptionCancelledPrintsTheGoods()
        Dim Buyer As Integer = GoodsAndBuyer()
        Global.My.MyProject.Forms.MDISAcc.Show()
        Global.My.MyProject.Forms.MDISAcc.JOBDELIVERYCHALLANToolStripMenuItem.PerformClick()
        Dim Frm As GJobwork = Global.My.MyProject.Forms.GJobwork
        ' 4 of the goods at 25 sent out for job work.
        Frm.BtnNew.PerformClick()
        Frm.DtDATE.Text = "18/06/2024"
        Frm.TxtPartyNm.SetHelpValue(Buyer)
        Run(Frm, "TxtPartyNm_Leave", Frm.TxtPartyNm, EventArgs.Empty)
        Frm.BtnGNew.PerformClick()
        Run(Frm, "FillGoodsHelp")
        Frm.DgGoodsH.CurrentCell = Frm.DgGoodsH.Rows.Cast(Of DataGridViewRow).First(Function(R) Val(R.Cells(Frm.DgHGSrNo.Name).Value & "") = 1).Cells(Frm.DgHGName.Name)
        Run(Frm, "DgGoodsH_KeyDown", Frm.DgGoodsH, New KeyEventArgs(Keys.Enter))
        Frm.TxtQTY.Text = "4"
        Frm.TxtRATE.Text = "25"
        Frm.CalcTotGoodsAmt()
        Frm.BtnGSave.PerformClick()
        Frm.Btnsave.PerformClick()
        Frm.DGrdLst.CurrentCell = Frm.DGrdLst.Item(0, 0)
        Dialogs.Yes.Add("Do you wish to generate challan for current record")
        ' The option box (titled PRINT) is left with Cancel.
        Dim Asked As Boolean = False
        Dim Canceller As New Timer With {.Interval = 100}
        AddHandler Canceller.Tick, Sub()
                                       Dim Box As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(F) F.Visible AndAlso F.Text = "PRINT" AndAlso F.Controls.OfType(Of Button).Any(Function(B) B.Text = "Cancel"))
                                       If Box Is Nothing Then Return
                                       Asked = True
                                       Box.Controls.OfType(Of Button).First(Function(B) B.Text = "Cancel").PerformClick()
                                   End Sub
        Canceller.Start()
        Dim Challan As String = Generate(Frm.btnGroupChallan)
        Canceller.Dispose()
        Assert.True(Asked, String.Join(" | ", Dialogs.Shown))
        Assert.Matches("<td colspan=2>Total</td><td>\s*4</td><td></td><td></td><td>\s*100\.00</td>", Challan)
    End Sub

    <Fact>
    Public Sub GExpenditure_ExpenditureVoucherPrintedFromItsTemplate()
        Dim Buyer As Integer = GoodsAndBuyer()
        Dim Rent As Integer = Account("OFFICE RENT", Transactions.T_EXPENSE, "Expense", "Income")
        Global.My.MyProject.Forms.MDISAcc.Show()
        Global.My.MyProject.Forms.MDISAcc.EXPENDITUREDETAILToolStripMenuItem.PerformClick()
        Dim Frm As GExpenditure = Global.My.MyProject.Forms.GExpenditure
        ' Rent of 1000 at 18% within the state.
        Frm.BtnNew.PerformClick()
        Frm.DtDATE.Text = "20/06/2024"
        Frm.TxtDocNo.Text = "R-1"
        Frm.TxtExpendAc.SetHelpValue(Rent)
        Frm.TxtPartyNm.SetHelpValue(Buyer)
        Run(Frm, "ViewPartyDetail")
        Frm.TxtGSTRate.Text = "18"
        Frm.TxtAMOUNT.Text = "1000"
        Run(Frm, "CalTotAdvance")
        Frm.Btnsave.PerformClick()
        Frm.btn_exit.PerformClick()
        Frm.DGrdLst.CurrentCell = Frm.DGrdLst.Item(0, 0)
        ' No voucher marked: the current one is printed.
        Dialogs.YesToAll = True
        Dim Voucher As String = Generate(Frm.btnPrintReceipt)
        Assert.Contains("E X P E N D I T U R E", Voucher)
        Assert.Contains("No. R-1<br>Date 20/06/2024", Voucher)
        Assert.Matches("<td colspan=3>Total</td><td>\s*1000\.00</td><td></td><td>\s*90\.00</td><td></td><td>\s*90\.00</td>", Voucher)
    End Sub

    <Fact>
    Public Sub GGEXPORT_GSTR1PrintedForTheYearAndAMonth()
        Dim Buyer As Integer = GoodsAndBuyer()
        Dim Sales As Integer = Account("SALES", Transactions.T_SALES, "Trading-Debit", "Trading-Credit")
        ' Sales of June entered through the invoice window: 2 x 500 at 18% to the buyer while
        ' unregistered (B2C), then 1 x 200 once it has its GSTIN (B2B).
        Dim Inv As New GPurcSale
        Inv.OptionFlag = Inv.OPTSALES
        Inv.Show()
        For Each Sale As Object() In {New Object() {"7", 2, ""}, New Object() {"8", 1, "27AAAPB5678C1Z2"}}
            Tool.DBQuery(Tool.structC.Con, "UPDATE PARTY SET GSTNO='" & Sale(2) & "' WHERE SRNO=" & Buyer, False)
            Inv.BtnNew.PerformClick()
            Inv.DtDATE.Text = "15/06/2024" : Inv.TxtBILL.Text = Sale(0)
            Inv.TxtTradAcNm.SetHelpValue(Sales)
            Inv.PartyID = Buyer
            Run(Inv, "ViewPartyDetail")
            Inv.BtnGNew.PerformClick()
            Inv.DgGoods.CurrentCell = Inv.DgGoods.Rows.Cast(Of DataGridViewRow).First(Function(R) Val(R.Cells(Inv.DgHGSrNo.Name).Value & "") = 1).Cells(Inv.DgHGName.Name)
            Run(Inv, "GoodsSelection", Inv.DgGoods, EventArgs.Empty)
            Inv.TxtQTY.Text = Sale(1).ToString : Inv.TxtRATE.Text = IIf(Sale(1) = 2, "500", "200")
            Inv.BtnGSave.PerformClick() : Inv.btnGoodsBack.PerformClick() : Inv.BtnGBack.PerformClick()
            Inv.Btnsave.PerformClick()
        Next
        Inv.Close()
        Global.My.MyProject.Forms.MDISAcc.Show()
        Global.My.MyProject.Forms.MDISAcc.EXPORTGSTR1ToolStripMenuItem.PerformClick()
        Dim Frm As GGEXPORT = Global.My.MyProject.Forms.GGEXPORT
        For Each Period As RadioButton In {Frm.RdAnnaul, Frm.RdMonthly}
            Period.Checked = True : Frm.CboMonth.SelectedIndex = 2
            Dim Ret As String = Generate(Frm.btnPrint)
            Assert.Contains("GSTR-1 : " & IIf(Period Is Frm.RdAnnaul, "Annual", "June"), Ret)
            Assert.Contains("<td>B2B</td><td align=right>1</td><td align=right>200.00</td><td align=right>0.00</td><td align=right>18.00</td><td align=right>18.00</td>", Ret)
            Assert.Contains("<td>B2CS</td><td align=right>0</td><td align=right>1000.00</td><td align=right>0.00</td><td align=right>90.00</td><td align=right>90.00</td>", Ret)
        Next
    End Sub

    <Fact>
    Public Sub RBANKCASH_BankBookWithoutABankAsksForIt()
        Global.My.MyProject.Forms.MDISAcc.Show()
        Global.My.MyProject.Forms.MDISAcc.BANKBOOKToolStripMenuItem.PerformClick()
        Global.My.MyProject.Forms.RBANKCASH.BtnProceed.PerformClick()
        Application.DoEvents()
        Assert.Contains("PLEASE SELECT THE BANK A/C !", Dialogs.Shown)
        Assert.Null(Application.OpenForms("PrintOpt"))
    End Sub
End Class
