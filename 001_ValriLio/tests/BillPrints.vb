Imports ValriLio

''' <summary>
''' The prints of bills, challans, orders and vouchers, each through its form's own print button and
''' PrintOpt's Generate, reading the entry's figures in the file written.
''' </summary>
Public Class BillPrintsTests
    Implements IDisposable

    Private ReadOnly Saved() As Object = {Tool.EXEPATH, Tool.LanFilePath, Tool.eSUPPORTPATH, Tool.DATAPATH, Tool.COMPPATH, Tool.YEARPATH, Tool.CurrYear, Tool.CompanyID, Tool.structM, Tool.structC, Tool.structY, Tool.REPORTPATH, Tool.BLANKREPORTPATH, Tool.CurrUserType}
    Private Shared ReadOnly Support As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ASUPPORT")
    Private ReadOnly SalesAc, Local, Outside As Integer
    Private Const Goods As Integer = 1

    ''' <summary>
    ''' Company 1 of Maharashtra, year 2024, a sales account, a buyer of the company's state and a
    ''' party of Gujarat, and a goods item at 18%, as Login and Company leave the program.
    ''' </summary>
    Public Sub New()
        Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "sShortDate", "dd/MM/yyyy")
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
        Dim Root As String = Path.Combine(Path.GetTempPath(), "ValriLioBill" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(Root)
        Tool.EXEPATH = Root : Tool.LanFilePath = Root : Tool.eSUPPORTPATH = Support : Tool.REPORTPATH = ""
        Tool.DATAPATH = Root & "\ADATA" : Tool.COMPPATH = Tool.DATAPATH & "\1" : Tool.YEARPATH = Tool.COMPPATH & "\2024"
        Tool.CurrYear = 2024 : Tool.CompanyID = 1 : Tool.CurrUserType = "1"
        Tool.BLANKREPORTPATH = Support & "\SACCREPORT"
        If Not File.Exists(Path.Combine(Support, "SACCREPORT", "GSTREPORT", "GINVOICE.HTML")) Then Tool.BLANKREPORTPATH = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "src", "ASUPPORT", "SACCREPORT"))
        CreateDB.CheckDatabase(2) : CreateDB.CheckDatabase(3) : CreateDB.CheckDatabase(4)
        Dim Pswd As String = ";Jet OLEDB:Database Password=" & RegTool.MstrPswd
        Tool.structM.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Tool.DATAPATH & "\MASTERS.MDB" & Pswd)
        LoginStart.StartSteps()
        Tool.structC.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Tool.COMPPATH & "\ACCDATA.MDB" & Pswd)
        Tool.structY.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Tool.YEARPATH & "\ACCYEAR.MDB" & Pswd)
        DateModule.SetSystemDateSeting()
        Tool.DBQuery(Tool.structM.Con, "INSERT INTO COMPANY (SRNO,NAME,STATE) VALUES (1,'BILL TRADERS','MAHARASHTRA')", False)
        Tool.SetCompArr(1)
        Tool.SetParaSetup()
        GstTool.SetGSetup()
        ATool.SetASetup()
        Dialogs.Watch()
        Dialogs.Shown.Clear()
        SalesAc = Account("SALES", Transactions.T_SALES, "")
        Local = Account("LOCAL BUYER", Transactions.T_CUSTOMER, "MAHARASHTRA")
        Outside = Account("GUJARAT PARTY", Transactions.T_SUPPLIER, "GUJARAT")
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
    End Sub

    Private Shared Function Account(ByVal Name As String, ByVal Type As Integer, ByVal State As String) As Integer
        Dim Id As Integer = Tool.GetNextId(Tool.structC.Con, "PARTY", -1)
        Tool.DBQuery(Tool.structC.Con, "INSERT INTO PARTY (SRNO,NAME,TYPE,STATE) VALUES (" & Id & ",'" & Name & "'," & Type & ",'" & State & "')", False)
        Tool.DBQuery(Tool.structY.Con, "INSERT INTO BALANCE (SRNO,PARTYNM,TYPE) VALUES (" & Id & ",'" & Name & "'," & Type & ")", True, True, " SRNO=" & Id)
        Return Id
    End Function

    Private Shared Function Run(ByVal Frm As Object, ByVal Method As String, ParamArray Args() As Object) As Object
        Return Frm.GetType.GetMethod(Method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).Invoke(Frm, Args)
    End Function

    ''' <summary>
    ''' Clicks Button, whose print opens the print options: a timer of this thread generates the
    ''' print there and leaves with Back. Returns the file's name and its text.
    ''' </summary>
    Private Function Generate(ByVal Button As Button) As String()
        Dim Written() As String = {"", ""}, Failure As Exception = Nothing, Done As Boolean = False
        Dim T As New Timer With {.Interval = 200}
        AddHandler T.Tick, Sub()
                               Dim Opt As PrintOpt = Application.OpenForms("PrintOpt")
                               If Opt Is Nothing OrElse Not Opt.Visible Then Return
                               T.Stop()
                               Try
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
        Assert.True(Failure Is Nothing, Failure?.ToString & String.Join(" | ", Dialogs.Shown))
        Written(1) = Text.RegularExpressions.Regex.Replace(Written(1), "(&nbsp;)+", " ")
        Return Written
    End Function

    <Fact>
    Public Sub GDelChal_ChallanPrintsItsPartyAndGoods()
        Dim Frm As GDelChal = Global.My.MyProject.Forms.GDelChal
        Frm.OutwardFlag = True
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
        Frm.DGrdLst.CurrentCell = Frm.DGrdLst.Item(Frm.DgSRNO.Name, 0)
        Dialogs.Yes.Add("generate challan for current record")
        Dim Printed() As String = Generate(Frm.BtnChallan)
        Assert.EndsWith("DELCHALLAN.html", Printed(0))
        Assert.Contains("LOCAL BUYER", Printed(1))
        Assert.Contains("STEEL ROD", Printed(1))
        Assert.Contains("150.00", Printed(1))
    End Sub
    ''' <summary>A sale order of 5 at 100 at 18% printed in its second format: its own file, the goods line, the GST and the total.</summary>
    <Fact>
    Public Sub GOrdForm_OrderPrintsItsLinesAndTax()
        Dim Frm As GOrdForm = Global.My.MyProject.Forms.GOrdForm
        Frm.EntType = Frm.OPTSALEORDER
        Frm.Show()
        Frm.BtnNew.PerformClick()
        Frm.DtORDDATE.Text = "10/06/2024"
        Frm.TxtOrdNo.Text = "SO-1"
        Frm.DgPartyH.CurrentCell = Frm.DgPartyH.Rows.Cast(Of DataGridViewRow).First(Function(R) Val(R.Cells(Frm.DgPSrNo.Name).Value & "") = Local).Cells(Frm.DgPName.Name)
        Run(Frm, "DgPartyH_KeyDown", Frm.DgPartyH, New KeyEventArgs(Keys.Enter))
        Frm.CboBTYPE.SelectedIndex = 1
        Frm.DgGoodsH.CurrentCell = Frm.DgGoodsH.Rows.Cast(Of DataGridViewRow).First(Function(R) Val(R.Cells(Frm.DgHGSrNo.Name).Value & "") = Goods).Cells(Frm.DgHGName.Name)
        Run(Frm, "DgGoodsH_KeyDown", Frm.DgGoodsH, New KeyEventArgs(Keys.Enter))
        Run(Frm, "TxtGoodsNm_Leave", Frm.TxtGoodsNm, EventArgs.Empty)
        Frm.TxtQTY.Text = "5"
        Frm.TxtRATE.Text = "100"
        Run(Frm, "CalcTotGoodsAmt")
        Frm.BtnGSave.PerformClick()
        Frm.Btnsave.PerformClick()
        Frm.DGrdLst.CurrentCell = Frm.DGrdLst.Item(Frm.DgSRNO.Name, 0)
        Frm.cmbPrintFormat.SelectedIndex = 1
        Dialogs.Yes.Add("generate order for current record")
        Dim Printed() As String = Generate(Frm.BtnChallan)
        Assert.EndsWith("GORDFORM.html", Printed(0))
        Assert.Contains("SALES ORDER", Printed(1))
        Assert.Contains("SO-1", Printed(1))
        Assert.Matches("STEEL ROD</td>.*>\s*500\.00<", Printed(1))
        Assert.Matches("CGST[^<]*</td><td[^>]*><B>\s*45\.00", Printed(1))
        Assert.Contains("590.00", Printed(1))
    End Sub

    ''' <summary>An agency invoice of 1050 cleared in full by the customer's payment voucher, whose print lists the invoice and the amount received.</summary>
    <Fact>
    Public Sub GPAYCLR_VoucherPrintsTheInvoiceItClears()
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
        Dim Frm As GPAYCLR = Global.My.MyProject.Forms.GPAYCLR
        Frm.Show()
        Frm.BtnClrNew.PerformClick()
        Frm.DtCDate.Text = "20/07/2024"
        Frm.SetParties(Outside, Local)
        Frm.TxtCRecAmt.Text = "1050"
        Frm.ClearInvoice(Val(Tool.GetValue(Tool.structY.Con, "SELECT SRNO FROM GNINVOICE WHERE INVNO = 'A9'")), -1)
        Frm.BtnClrDetSave.PerformClick()
        Frm.DGrdLst.CurrentCell = Frm.DGrdLst.Item(Frm.DgCVoucherNo.Name, 0)
        Dialogs.Yes.Add("print current record")
        Dim Printed() As String = Generate(Frm.BtnPrintInv)
        Assert.EndsWith("NINVCLR.html", Printed(0))
        Assert.Contains("LOCAL BUYER", Printed(1))
        Assert.Matches("<td>A9</td><td>10/07/2024</td><td[^>]*>1050\.00</td><td[^>]*>0\.00</td><td[^>]*>1050\.00</td><td[^>]*>0\.00</td>", Printed(1))
        Assert.Matches("Received</b></td><td[^>]*><b>1050\.00", Printed(1))
    End Sub

    ''' <summary>
    ''' A sale bill entered as a user enters it (10 of the goods at 100 to the buyer of the company's
    ''' state), with Agent the agent and Commission its rate. Returns the bill's form.
    ''' </summary>
    Private Function SaleBill(ByVal Bill As String, Optional ByVal Agent As Integer = 0, Optional ByVal Commission As Double = 0) As GPurcSale
        Dim Frm As GPurcSale = Global.My.MyProject.Forms.GPurcSale
        Frm.OptionFlag = Frm.OPTSALES
        Frm.Show()
        Frm.BtnNew.PerformClick()
        Frm.DtDATE.Text = "15/06/2024"
        Frm.TxtBILL.Text = Bill
        Frm.TxtTradAcNm.SetHelpValue(SalesAc)
        Frm.PartyID = Local
        Run(Frm, "ViewPartyDetail")
        If Agent > 0 Then Frm.TxtAgentNm.SetHelpValue(Agent)
        Frm.BtnGNew.PerformClick()
        Frm.DgGoods.CurrentCell = Frm.DgGoods.Rows.Cast(Of DataGridViewRow).First(Function(R) Val(R.Cells(Frm.DgHGSrNo.Name).Value & "") = Goods).Cells(Frm.DgHGName.Name)
        Run(Frm, "GoodsSelection", Frm.DgGoods, EventArgs.Empty)
        Frm.TxtQTY.Text = "10"
        Frm.TxtRATE.Text = "100"
        Frm.BtnGSave.PerformClick()
        Frm.btnGoodsBack.PerformClick()
        Frm.BtnGBack.PerformClick()
        Frm.TxtACommRt.Text = Commission.ToString
        Run(Frm, "TxtACommRt_Leave", Frm.TxtACommRt, EventArgs.Empty)
        Frm.Btnsave.PerformClick()
        Application.DoEvents()
        Frm.DGrdLst.CurrentCell = Frm.DGrdLst.Item(Frm.DgBILL.Name, 0)
        Return Frm
    End Function

    ''' <summary>Bill 105 with an agent at 2%: the sales agent commission report lists it under the agent, with its commission of 20.</summary>
    <Fact>
    Public Sub GAGCOMM_CommissionReportListsTheAgentsBill()
        Dim Agent As Integer = Account("RAVI AGENT", Transactions.T_OTHER, "MAHARASHTRA")
        SaleBill("105", Agent, 2)
        Assert.Equal("20", Tool.GetValue(Tool.structY.Con, "SELECT ACOMM FROM GSALE WHERE BILL = '105'"))
        Dim Frm As GAGCOMM = Global.My.MyProject.Forms.GAGCOMM
        Frm.Flag = Transactions.T_SALES
        Frm.Show()
        Dim Printed() As String = Generate(Frm.BtnProceed)
        Assert.EndsWith("GAGNCOMM.html", Printed(0))
        Assert.DoesNotContain("?c0?", Printed(1))
        Assert.Contains("RAVI AGENT", Printed(1))
        Assert.Matches("<td>15/06/2024</td><td>105\s*</td><td>LOCAL BUYER</td>.*<td>1180\.00</td><td>1000\.00</td><td>2\.00</td><td>20\.00</td>", Printed(1))
    End Sub

    ''' <summary>
    ''' The same report agent wise with page breaks: the heading section over the list is dropped
    ''' whole, and nothing of it is left behind the report title.
    ''' </summary>
    <Fact>
    Public Sub GAGCOMM_PageBreaksDropTheHeadingSectionWhole()
        Dim Agent As Integer = Account("RAVI AGENT", Transactions.T_OTHER, "MAHARASHTRA")
        SaleBill("105", Agent, 2)
        Dim Frm As GAGCOMM = Global.My.MyProject.Forms.GAGCOMM
        Frm.Flag = Transactions.T_SALES
        Frm.Show()
        Frm.OptAgent.Checked = True
        Frm.ChkPagebreak.Checked = True
        Dim Printed() As String = Generate(Frm.BtnProceed)
        Assert.Contains("RAVI AGENT", Printed(1))
        Assert.DoesNotContain("Bills with agent commission", Printed(1))
        Assert.DoesNotMatch("</h4>\s*>", Printed(1))
    End Sub

    ''' <summary>Without its template the commission report is not built, and says so to PrintOpt.</summary>
    <Fact>
    Public Sub GAGCOMM_MissingTemplateBuildsNoReport()
        Tool.BLANKREPORTPATH = Tool.EXEPATH
        Dim Frm As GAGCOMM = Global.My.MyProject.Forms.GAGCOMM
        Frm.Flag = Transactions.T_SALES
        Frm.Show()
        Assert.False(CBool(Frm.PrintAgentCommission()))
    End Sub

    ''' <summary>
    ''' With DOS saved as the default format and the options of a report with a text form left open
    ''' in DOS mode, a GST bill (which has no text form) is not offered in DOS mode: PrintOpt starts
    ''' afresh in the HTML form, and Generate writes the bill's figures in it.
    ''' </summary>
    <Fact>
    Public Sub GPurcSale_BillWithoutTextFormIsNotOfferedInDosMode()
        File.WriteAllLines(Tool.DATAPATH & "\PrnFile.mdb", File.ReadAllLines(Tool.eSUPPORTPATH & "\PrnFile.mdb").Select(Function(L) If(L.StartsWith("Defualt Printer"), L.Substring(0, 25) & "0", L)))
        Dim Frm As GPurcSale = SaleBill("101")
        plbs.ViewReport(plbs.PRN_TRIALBAL, Frm, False, False, False)
        CType(Application.OpenForms("PrintOpt"), PrintOpt).RdDos.Checked = True
        Frm.BtnPrintInv.PerformClick()
        Dim Opt As PrintOpt = Application.OpenForms("PrintOpt")
        Assert.False(Opt.RdDos.Visible)
        Assert.True(Opt.RdSpec.Checked)
        Opt.BtnGnrt.PerformClick()
        Dim Bill As String = File.ReadAllText(Opt.LblFlName.Text)
        Opt.OptBack.Checked = True : Opt.doClick()
        Assert.EndsWith(".html", Opt.LblFlName.Text)
        Assert.Contains("LOCAL BUYER", Bill)
        Assert.Contains("1180.00", Bill)
    End Sub

    ''' <summary>The goods challan of a sale bill of 10 at 100, printed with its rates: its own file, the party and the goods line.</summary>
    <Fact>
    Public Sub GPurcSale_ChallanWithRatePrintsTheBillsGoods()
        Dim Frm As GPurcSale = SaleBill("102")
        Dialogs.Yes.Add("generate challan for current record")
        Dim Printed() As String = Generate(Frm.BtnChalwithRate)
        Assert.EndsWith("GCHALLAN.html", Printed(0))
        Assert.Contains("LOCAL BUYER", Printed(1))
        Assert.Contains("Invoice No. 102", Printed(1))
        Assert.Matches("STEEL ROD</td><td></td><td>10</td><td></td><td>\s*100\.</td><td>\s*1000\.00</td>", Printed(1))
    End Sub

    ''' <summary>A cash receipt of 500 from the buyer, saved through CBook, printed as its receipt voucher: the party, the amount and its words.</summary>
    <Fact>
    Public Sub CBook_ReceiptVoucherPrintsThePartyAndAmount()
        Dim Cash As Integer = Account("CASH", Transactions.T_CASH, "")
        Dim Frm As CBook = Global.My.MyProject.Forms.CBook
        Frm.OptionFlag = Transactions.BPAYSLIP_CRECEIVED
        Frm.Show()
        Frm.BtnNew.PerformClick()
        Frm.TxtCash.SetHelpValue(Cash)
        Frm.DtDate.Text = "10/08/2024"
        Frm.DgParty.CurrentCell = Frm.DgParty.Rows.Cast(Of DataGridViewRow).First(Function(R) Val(R.Cells(Frm.DgPSrNo.Name).Value & "") = Local).Cells(Frm.DgPName.Name)
        Run(Frm, "DgParty_CellDoubleClick", Frm.DgParty, Nothing)
        Frm.TxtAMOUNT.Text = "500"
        Frm.Btnsave.PerformClick()
        ' Back from the next entry, which the save leaves open, to the list.
        While Frm.PnlCashEntry.Visible
            Frm.btn_exit.PerformClick()
        End While
        Frm.DGrdLst.CurrentCell = Frm.DGrdLst.Item(Frm.DgSRNO.Name, 0)
        Dim Printed() As String = Generate(Frm.BtnPrintRec)
        Assert.EndsWith("CRECEIPT.html", Printed(0))
        Assert.Contains("CASH RECEIPT", Printed(1))
        Assert.Contains("Received from : <b>LOCAL BUYER</b>", Printed(1))
        Assert.Matches("Rs\. <b>\s*500\.00</b> \(Rupees Five Hundred Only\)", Printed(1))
    End Sub

    ''' <summary>The registration form's Print (F8) on its first screen: the firm, its contact and GSTIN in the NENTRY file.</summary>
    <Fact>
    Public Sub NEntry_PrintWritesTheFormsFields()
        Dim Frm As NEntry = Global.My.MyProject.Forms.NEntry
        Frm.Show()
        Frm.TxtFrmName.Text = "BILL TRADERS"
        Frm.TxtContPer.Text = "ASHA"
        Frm.txtGSTIN.Text = "27AAAAA0000A1Z5"
        Dim Printed() As String = Generate(Frm.BtnPrint)
        Assert.EndsWith("NENTRY.html", Printed(0))
        Assert.Contains("<td>Firm name</td><td>BILL TRADERS</td>", Printed(1))
        Assert.Contains("<td>ASHA, </td>", Printed(1))
        Assert.Contains("27AAAAA0000A1Z5", Printed(1))
    End Sub
End Class
