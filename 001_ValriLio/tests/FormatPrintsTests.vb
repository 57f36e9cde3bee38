Imports ValriLio

''' <summary>
''' The bill, challan and order formats, each through its form's own button (and the
''' print options' Generate where the form prints through them), reading the entry's figures in
''' the file written: a reopened order, a GST bill's charges, the old bill in DOS mode, a challan
''' without rates, a user bill format and the production sheet.
''' </summary>
Public Class FormatPrintsTests
    Implements IDisposable

    Private ReadOnly Saved() As Object = {Tool.EXEPATH, Tool.LanFilePath, Tool.eSUPPORTPATH, Tool.DATAPATH, Tool.COMPPATH, Tool.YEARPATH, Tool.CurrYear, Tool.CompanyID, Tool.structM, Tool.structC, Tool.structY, Tool.REPORTPATH, Tool.BLANKREPORTPATH, Tool.CurrUserType, Tool.UsrBillPath, Tool.BLANKXLSPATH, Tool.ExcelPath}
    Private Shared ReadOnly Support As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ASUPPORT")
    Private ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "ValriLioFormat" & Guid.NewGuid.ToString("N"))
    Private ReadOnly SalesAc, Local As Integer
    Private Const Goods As Integer = 1

    ''' <summary>
    ''' Company 1 of Maharashtra, year 2024, a sales account, a buyer of the company's state and a
    ''' goods item at 18%, as Login and Company leave the program.
    ''' </summary>
    Public Sub New()
        Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "sShortDate", "dd/MM/yyyy")
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
        Directory.CreateDirectory(Root)
        Tool.EXEPATH = Root : Tool.LanFilePath = Root : Tool.eSUPPORTPATH = Support : Tool.REPORTPATH = ""
        Tool.DATAPATH = Root & "\ADATA" : Tool.COMPPATH = Tool.DATAPATH & "\1" : Tool.YEARPATH = Tool.COMPPATH & "\2024"
        Tool.CurrYear = 2024 : Tool.CompanyID = 1 : Tool.CurrUserType = "1"
        Tool.BLANKREPORTPATH = Support & "\SACCREPORT" : Tool.BLANKXLSPATH = Support & "\XLSFILES"
        CreateDB.CheckDatabase(2) : CreateDB.CheckDatabase(3) : CreateDB.CheckDatabase(4)
        Dim Pswd As String = ";Jet OLEDB:Database Password=" & RegTool.MstrPswd
        Tool.structM.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Tool.DATAPATH & "\MASTERS.MDB" & Pswd)
        LoginStart.StartSteps()
        Tool.structC.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Tool.COMPPATH & "\ACCDATA.MDB" & Pswd)
        Tool.structY.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Tool.YEARPATH & "\ACCYEAR.MDB" & Pswd)
        DateModule.SetSystemDateSeting()
        Tool.DBQuery(Tool.structM.Con, "INSERT INTO COMPANY (SRNO,NAME,STATE) VALUES (1,'FORMAT TRADERS','MAHARASHTRA')", False)
        Tool.SetCompArr(1)
        Tool.SetParaSetup()
        GstTool.SetGSetup()
        ATool.SetASetup()
        Dialogs.Watch()
        Dialogs.Shown.Clear()
        SalesAc = Account("SALES", Transactions.T_SALES)
        Local = Account("LOCAL BUYER", Transactions.T_CUSTOMER)
        Tool.DBQuery(Tool.structC.Con, "INSERT INTO GGOODS (SRNO,NAME,GSTRT,GTYPE,GTYPESTR1) VALUES (" & Goods & ",'STEEL ROD',18,0,'G')", False)
        Tool.DBQuery(Tool.structY.Con, "INSERT INTO GSUBGOODS (SRNO) VALUES (" & Goods & ")", True, True, " SRNO=" & Goods)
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
        Tool.structM = Saved(8) : Tool.structC = Saved(9) : Tool.structY = Saved(10) : Tool.REPORTPATH = Saved(11) : Tool.BLANKREPORTPATH = Saved(12) : Tool.CurrUserType = Saved(13)
        Tool.UsrBillPath = Saved(14) : Tool.BLANKXLSPATH = Saved(15) : Tool.ExcelPath = Saved(16)
        GstTool.GSetupArr(GstTool.GPRODMARGIN) = "N"
    End Sub

    Private Shared Function Account(ByVal Name As String, ByVal Type As Integer) As Integer
        Dim Id As Integer = Tool.GetNextId(Tool.structC.Con, "PARTY", -1)
        Tool.DBQuery(Tool.structC.Con, "INSERT INTO PARTY (SRNO,NAME,TYPE,STATE) VALUES (" & Id & ",'" & Name & "'," & Type & ",'MAHARASHTRA')", False)
        Tool.DBQuery(Tool.structY.Con, "INSERT INTO BALANCE (SRNO,PARTYNM,TYPE) VALUES (" & Id & ",'" & Name & "'," & Type & ")", True, True, " SRNO=" & Id)
        Return Id
    End Function

    Private Shared Function Run(ByVal Frm As Object, ByVal Method As String, ParamArray Args() As Object) As Object
        Return Frm.GetType.GetMethod(Method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).Invoke(Frm, Args)
    End Function

    ''' <summary>
    ''' Clicks Button, whose print opens the print options: a timer of this thread runs Steps there
    ''' (the format's choice), generates the print and leaves with Back. Returns the file's name and its text.
    ''' </summary>
    Private Function Generate(ByVal Button As Button, Optional ByVal Steps As Action(Of PrintOpt) = Nothing) As String()
        Dim Written() As String = {"", ""}, Failure As Exception = Nothing, Done As Boolean = False
        Dim T As New Timer With {.Interval = 200}
        AddHandler T.Tick, Sub()
                               Dim Opt As PrintOpt = Application.OpenForms("PrintOpt")
                               If Opt Is Nothing OrElse Not Opt.Visible Then Return
                               T.Stop()
                               Try
                                   If Steps IsNot Nothing Then Steps(Opt)
                                   Opt.BtnGnrt.PerformClick()
                                   Written(0) = Opt.LblFlName.Text
                                   Written(1) = File.ReadAllText(Opt.LblFlName.Text)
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
        T.Dispose()
        Assert.True(Done AndAlso Failure Is Nothing, Failure?.ToString & String.Join(" | ", Dialogs.Shown))
        Written(1) = Text.RegularExpressions.Regex.Replace(Written(1), "(&nbsp;)+", " ")
        Return Written
    End Function

    ''' <summary>
    ''' A GST sale bill of 10 of the goods at 100 to the buyer, with Charge (an add/less charge
    ''' of the expense master) of 100 at 12% when given. Returns the bill's form, its row current.
    ''' </summary>
    Private Function SaleBill(ByVal Bill As String, Optional ByVal Charge As Integer = 0) As GPurcSale
        Dim Frm As GPurcSale = Global.My.MyProject.Forms.GPurcSale
        Frm.OptionFlag = Frm.OPTSALES
        Frm.Show()
        Frm.BtnNew.PerformClick()
        Frm.DtDATE.Text = "15/06/2024"
        Frm.TxtBILL.Text = Bill
        Frm.TxtTradAcNm.SetHelpValue(SalesAc)
        Frm.PartyID = Local
        Run(Frm, "ViewPartyDetail")
        Frm.BtnGNew.PerformClick()
        Frm.DgGoods.CurrentCell = Frm.DgGoods.Rows.Cast(Of DataGridViewRow).First(Function(R) Val(R.Cells(Frm.DgHGSrNo.Name).Value & "") = Goods).Cells(Frm.DgHGName.Name)
        Run(Frm, "GoodsSelection", Frm.DgGoods, EventArgs.Empty)
        Frm.TxtQTY.Text = "10"
        Frm.TxtRATE.Text = "100"
        Frm.BtnGSave.PerformClick()
        Frm.btnGoodsBack.PerformClick()
        Frm.BtnGBack.PerformClick()
        If Charge > 0 Then
            Frm.TxtAL1.SetHelpValue(Charge)
            Frm.TxtALGSTRt1.Text = "12"
            Frm.TxtALAmt1.Text = "100"
        End If
        Frm.Btnsave.PerformClick()
        Application.DoEvents()
        Frm.DGrdLst.CurrentCell = Frm.DGrdLst.Item(Frm.DgBILL.Name, 0)
        Return Frm
    End Function

    ''' <summary>A sale order of 5 at 100 at 18%, saved, its window closed and opened again: the reopened list prints the order.</summary>
    <Fact>
    Public Sub GOrdForm_ReopenedOrderPrintsItsFigures()
        Dim Frm As GOrdForm = Global.My.MyProject.Forms.GOrdForm
        Frm.EntType = Frm.OPTSALEORDER
        Frm.Show()
        Frm.BtnNew.PerformClick()
        Frm.DtORDDATE.Text = "10/06/2024"
        Frm.TxtOrdNo.Text = "SO-1"
        Frm.DgPartyH.CurrentCell = Frm.DgPartyH.Rows.Cast(Of DataGridViewRow).First(Function(R) Val(R.Cells(Frm.DgPSrNo.Name).Value & "") = Local).Cells(Frm.DgPName.Name)
        Run(Frm, "DgPartyH_KeyDown", Frm.DgPartyH, New KeyEventArgs(Keys.Enter))
        Frm.DgGoodsH.CurrentCell = Frm.DgGoodsH.Rows.Cast(Of DataGridViewRow).First(Function(R) Val(R.Cells(Frm.DgHGSrNo.Name).Value & "") = Goods).Cells(Frm.DgHGName.Name)
        Run(Frm, "DgGoodsH_KeyDown", Frm.DgGoodsH, New KeyEventArgs(Keys.Enter))
        Run(Frm, "TxtGoodsNm_Leave", Frm.TxtGoodsNm, EventArgs.Empty)
        Frm.TxtQTY.Text = "5"
        Frm.TxtRATE.Text = "100"
        Run(Frm, "CalcTotGoodsAmt")
        Frm.BtnGSave.PerformClick()
        Frm.Btnsave.PerformClick()
        Frm.Close()
        Frm = Global.My.MyProject.Forms.GOrdForm
        Frm.EntType = Frm.OPTSALEORDER
        Frm.Show()
        Assert.Equal("SO-1", Frm.DGrdLst.Item(Frm.DgORDNO.Name, 0).Value & "")
        Frm.DGrdLst.CurrentCell = Frm.DGrdLst.Item(Frm.DgSRNO.Name, 0)
        Dialogs.Yes.Add("generate order for current record")
        Dim Printed() As String = Generate(Frm.BtnChallan)
        Assert.EndsWith("GORDFORM.html", Printed(0))
        Assert.Contains("SO-1", Printed(1))
        Assert.Contains("590.00", Printed(1))
        Assert.Single(Dialogs.Shown)
    End Sub

    ''' <summary>A GST bill of 1000 at 18% with FREIGHT 100 at 12%: the charge's line (100, 6 + 6, 112) and a total whose lines add up to 1292.</summary>
    <Fact>
    Public Sub GPurcSale_GSTBillPrintsItsChargesAndTheirTax()
        Tool.DBQuery(Tool.structC.Con, "INSERT INTO GADDLS (SRNO,PARTICULAR,GAPLI,GSTRT) VALUES (1,'FREIGHT','Y',12)", False)
        Dim Frm As GPurcSale = SaleBill("301", 1)
        Dim Printed() As String = Generate(Frm.BtnPrintInv)
        Assert.Matches("<td>FREIGHT</td>(<td></td>){4}<td align=right>100\.00</td><td align=right>12</td><td align=right>6\.00</td><td align=right>6\.00</td><td align=right>0\.00</td><td align=right>112\.00</td>", Printed(1))
        Assert.Matches("<b>Total</b></td><td align=right>1100\.00</td><td></td><td align=right>96\.00</td><td align=right>96\.00</td>", Printed(1))
        Assert.Contains("Invoice total : 1292.00", Printed(1))
    End Sub

    ''' <summary>The old (pre-GST) sale bill's print offers DOS, and Generate in DOS writes the bill as text.</summary>
    <Fact>
    Public Sub PurcSale_TextBillIsPrintedInDosMode()
        Tool.SetParaSetup()
        Dim Bills As PurcSale = Global.My.MyProject.Forms.PurcSale
        Bills.OptionFlag = Transactions.T_SALES
        Bills.Show()
        Bills.BtnNew.PerformClick()
        Bills.DtDATE.Text = "20/06/2024" : Bills.TxtBILL.Text = "15"
        Bills.TxtTradAcNm.SetHelpValue(SalesAc) : Bills.TxtPartyNm.SetHelpValue(Local)
        Bills.CboBTYPE.SelectedIndex = 0
        Bills.TxtDISCV.Text = "1000" : Bills.CalcTotBillAmt()
        Bills.Btnsave.PerformClick()
        Bills.DGrdLst.CurrentCell = Bills.DGrdLst.Item(Bills.DgBILL.Name, 0)
        Dialogs.Yes.Add("generate Invoice for current selected Record")
        Dim Offered As Boolean = False
        Dim Printed() As String = Generate(Bills.BtnPrintInv, Sub(Opt)
                                                                   Offered = Opt.RdDos.Visible
                                                                   Opt.RdDos.Checked = True
                                                                End Sub)
        Assert.True(Offered)
        Assert.EndsWith(".rep", Printed(0))
        Assert.DoesNotContain("<html>", Printed(1))
        Assert.Contains("LOCAL BUYER", Printed(1))
        Assert.Contains("1000.00", Printed(1))
    End Sub

    ''' <summary>The goods challan of a bill of 10 at 100 printed without rates: the goods and quantity, no rate or value.</summary>
    <Fact>
    Public Sub GPurcSale_ChallanWithoutRatesLeavesOutTheRates()
        Dim Frm As GPurcSale = SaleBill("302")
        Dialogs.Yes.Add("generate challan for current record")
        Dim Printed() As String = Generate(Frm.btnPrntChallan)
        Assert.EndsWith("GCHALLAN.html", Printed(0))
        Assert.Matches("STEEL ROD</td><td></td><td>10</td><td></td></tr>", Printed(1))
        Assert.DoesNotContain("1000.00", Printed(1))
        Assert.DoesNotContain("<th>Rate</th>", Printed(1))
    End Sub

    ''' <summary>
    ''' SOFTWARE SETUP's user bill formats: New opens an entry panel that takes the name, the format
    ''' made is a copy of the shipped BILL.DOC that the Word stand-in reads, listed and viewable; the
    ''' journal voucher's detail entry opens the same way.
    ''' </summary>
    <Fact>
    Public Sub SoftSetup_UserBillFormatIsMadeListedAndViewed()
        Tool.UsrBillPath = Root & "\USRBILL"
        Dim Frm As New SoftSetup
        Frm.Show()
        Frm.BtnSetInvc.PerformClick()
        Frm.BtnUsrDefBil.PerformClick()
        Frm.BtnUNew.PerformClick()
        Frm.TxtUFormNm.Text = "MY BILL"
        Frm.TxtUDescr.Text = "Two copies"
        Frm.BtnUSave.PerformClick()
        Assert.Equal("MY BILL.DOC", Tool.GetValue(Tool.structY.Con, "SELECT FLNAME FROM UFORMS WHERE FORMNAME = 'MY BILL'") & "")
        Assert.Equal("MY BILL", Frm.DgUForm.Item(Frm.DgFormNm.Name, 0).Value & "")
        Frm.DgUForm.CurrentCell = Frm.DgUForm.Item(Frm.DgFormNm.Name, 0)
        Run(Frm, "DgUForm_CellEnter", Frm.DgUForm, New DataGridViewCellEventArgs(0, 0))
        Assert.True(Frm.BtnUView.Enabled)
        Dim Doc = New Microsoft.Office.Interop.Word.Application().Documents.Open(Tool.UsrBillPath & "\MY BILL.DOC")
        Assert.Contains("?compname?", Doc.Range.Text)
        Assert.Equal("?part?", Doc.Tables(1).Rows(2).Cells(2).Range.Text)
        Dim Jv As New JVBook
        Jv.Show()
        Run(Jv, "BtnDBDet_Click", Jv.BtnDBDet, EventArgs.Empty)
        Jv.BtnUNew.PerformClick()
        Assert.True(Jv.PnlUEnt.Visible And Jv.PnlUEnt.Enabled)
    End Sub

    ''' <summary>
    ''' A production of 5 kits by a formula of 2 of the goods at 50: the production entry's Excel
    ''' button writes the sheet from the shipped PRODCONS.XLS with the kit and the goods consumed.
    ''' </summary>
    <Fact>
    Public Sub GCPDet_ExcelSheetHoldsProductionAndConsumption()
        Tool.REPORTPATH = Root : Tool.ExcelPath = "/bin/true"
        GstTool.GSetupArr(GstTool.GPRODMARGIN) = "Y"
        Tool.DBQuery(Tool.structC.Con, "INSERT INTO GGOODS (SRNO,NAME,GSTRT,GTYPE,GTYPESTR1) VALUES (2,'ROD KIT',18,0,'G')", False)
        Tool.DBQuery(Tool.structY.Con, "INSERT INTO GSUBGOODS (SRNO) VALUES (2)", True, True, " SRNO=2")
        Dim Fm As New GFormula
        Fm.Show()
        Fm.BtnNew.PerformClick()
        Fm.CboGoods.SelectedValue = 2
        Fm.DgDet.Rows.Add(Goods, 2, 50)
        Fm.BtnSave.PerformClick()
        Fm.Hide()
        Dim Frm As New GCPDet With {.NewEntFlag = True}
        Frm.Show()
        Frm.BtnNew.PerformClick()
        Frm.DtNDoc.Text = "25/06/2024"
        Frm.BtnNNew.PerformClick()
        Frm.RdProd.Checked = True
        Frm.ChkNFormula.Checked = True
        Frm.TxtNFMGoods.SetHelpValue(Val(Tool.GetValue(Tool.structY.Con, "SELECT SRNO FROM GFMMAST WHERE ENTTYPE = 0 AND GOODS = 2")))
        Run(Frm, "TxtNFMGoods_Leave", Frm.TxtNFMGoods, EventArgs.Empty)
        Frm.TxtNQty.Text = "5"
        Frm.BtnNAdd.PerformClick()
        Frm.BtnExcel.PerformClick()
        Dim Sheet As String = File.ReadAllText(Root & "\PRODCONS.XLS")
        Assert.Contains("FORMAT TRADERS", Sheet)
        Assert.Matches("ROD KIT\t[^\n]*\t5\t", Sheet)
        Assert.Matches("1\tSTEEL ROD\t[^\t]*\t10\t50\t500", Sheet)
    End Sub
End Class
