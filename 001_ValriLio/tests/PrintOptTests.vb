Imports ValriLio

''' <summary>
''' The print options (PrintOpt) as a report form's Proceed or a bill's print button opens them:
''' Generate writes the report of entries made through the forms, and the outputs (view, print in
''' DOS mode to a printer named by a file, copy, export, e-mail into a pickup folder) act on that file.
''' </summary>
Public Class PrintOptTests
    Implements IDisposable

    Private ReadOnly Saved() As Object = {Tool.EXEPATH, Tool.LanFilePath, Tool.eSUPPORTPATH, Tool.DATAPATH, Tool.COMPPATH, Tool.YEARPATH, Tool.CurrYear, Tool.CompanyID, Tool.structM, Tool.structC, Tool.structY, Tool.REPORTPATH, Tool.BLANKREPORTPATH}
    Private Shared ReadOnly Support As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ASUPPORT")
    Private ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "ValriLioPrn" & Guid.NewGuid.ToString("N"))
    Private ReadOnly Cash, Capital, Sales As Integer
    Private Failure As Exception

    ''' <summary>
    ''' Company 1 of Maharashtra, year 2024, with a cash, a capital and a sales account, as Login and
    ''' Company leave the program; reports go to the data folder (REPORTPATH unset).
    ''' </summary>
    Public Sub New()
        Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "sShortDate", "dd/MM/yyyy")
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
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
        Tool.DBQuery(Tool.structM.Con, "INSERT INTO COMPANY (SRNO,NAME,STATE) VALUES (1,'PRINT TRADERS','MAHARASHTRA')", False)
        Tool.SetCompArr(1)
        Tool.SetParaSetup()
        GstTool.SetGSetup()
        ATool.SetASetup()
        Dialogs.Watch()
        Dialogs.Shown.Clear()
        RemoveHandler Application.ThreadException, AddressOf PaintFailure
        AddHandler Application.ThreadException, AddressOf PaintFailure
        Global.My.MyProject.Forms.MDISAcc = Nothing
        Cash = Account("CASH", Transactions.T_CASH)
        Capital = Account("CAPITAL", Transactions.T_CAPITALACC)
        Sales = Account("SALES", Transactions.T_SALES)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The windows a test opened go with it: a menu of a window left open breaks Mono's painting of the next dialog.
        For Each F As Form In Application.OpenForms.Cast(Of Form).ToList
            F.Dispose()
        Next
        Tool.structM.Con.Close() : Tool.structC.Con.Close() : Tool.structY.Con.Close()
        Tool.EXEPATH = Saved(0) : Tool.LanFilePath = Saved(1) : Tool.eSUPPORTPATH = Saved(2)
        Tool.DATAPATH = Saved(3) : Tool.COMPPATH = Saved(4) : Tool.YEARPATH = Saved(5)
        Tool.CurrYear = Saved(6) : Tool.CompanyID = Saved(7)
        Tool.structM = Saved(8) : Tool.structC = Saved(9) : Tool.structY = Saved(10) : Tool.REPORTPATH = Saved(11) : Tool.BLANKREPORTPATH = Saved(12)
    End Sub

    Private Shared Function Account(ByVal Name As String, ByVal Type As Integer, Optional ByVal State As String = "MAHARASHTRA") As Integer
        Dim Id As Integer = Tool.GetNextId(Tool.structC.Con, "PARTY", -1)
        Tool.DBQuery(Tool.structC.Con, "INSERT INTO PARTY (SRNO,NAME,TYPE,STATE) VALUES (" & Id & ",'" & Name & "'," & Type & ",'" & State & "')", False)
        Tool.DBQuery(Tool.structY.Con, "INSERT INTO BALANCE (SRNO,PARTYNM,TYPE) VALUES (" & Id & ",'" & Name & "'," & Type & ")", True, True, " SRNO=" & Id)
        Return Id
    End Function

    ''' <summary>
    ''' Mono fails to paint a drop-down menu of a window behind the dialog (ToolStripDropDownMenu.
    ''' CalculateConnectedArea) and, with no handler, closes every window; that failure alone is let
    ''' pass, any other is kept in Failure.
    ''' </summary>
    Private Shared Sub PaintFailure(ByVal sender As Object, ByVal e As Threading.ThreadExceptionEventArgs)
        If Not e.Exception.StackTrace.Contains("ToolStripDropDownMenu.CalculateConnectedArea") Then Unexpected = e.Exception
    End Sub
    Private Shared Unexpected As Exception

    ''' <summary>Capital of 1000 and a sale of 300 in cash, as journal vouchers saved through JVBook.</summary>
    Private Sub PostVouchers()
        Dim Jv As New JVBook
        Jv.Show()
        For Each V In {New Object() {Capital, 1000}, New Object() {Sales, 300}}
            Jv.BtnNew.PerformClick()
            Jv.DtDate.Text = "15/06/2024"
            Jv.TxtDebit.Text = "DR" : Jv.DbAcId = Cash
            Jv.TxtCredit.Text = "CR" : Jv.CrAcId = V(0)
            Jv.TxtAMOUNT.Text = V(1).ToString
            Jv.Btnsave.PerformClick()
        Next
        Jv.Close()
    End Sub

    ''' <summary>
    ''' Runs Steps on the print options once they are shown (a timer of this thread answers the modal
    ''' dialog), then leaves them with Back; a failure of a step is kept in Failure.
    ''' </summary>
    Private Sub OnPrintOpt(ByVal Steps As Action(Of PrintOpt))
        Dim T As New Timer With {.Interval = 200}
        AddHandler T.Tick, Sub()
                               Dim Opt As PrintOpt = Application.OpenForms("PrintOpt")
                               If Opt Is Nothing OrElse Not Opt.Visible Then Return
                               T.Stop()
                               Try
                                   Steps(Opt)
                               Catch ex As Exception
                                   Failure = ex
                               Finally
                                   Opt.OptBack.Checked = True : Opt.doClick()
                               End Try
                           End Sub
        T.Start()
    End Sub

    ''' <summary>The trial balance from RTRIAL's Proceed, generated by the print options with Steps.</summary>
    Private Sub TrialBalance(ByVal Steps As Action(Of PrintOpt))
        PostVouchers()
        Dim Frm As RTRIAL = Global.My.MyProject.Forms.RTRIAL
        Frm.Show()
        OnPrintOpt(Sub(Opt)
                       Opt.RdDos.Checked = True
                       Opt.BtnGnrt.PerformClick()
                       Steps(Opt)
                   End Sub)
        Frm.BtnProceed.PerformClick()
        Frm.Close()
        Failure = If(Failure, Unexpected)
        If Failure IsNot Nothing Then Throw New Exception("PrintOpt: " & Failure.ToString & String.Join(" | ", Dialogs.Shown))
    End Sub

    ''' <summary>The option of the output panel as its mouse click (or F-key) runs it.</summary>
    Private Shared Sub Choose(ByVal Opt As PrintOpt, ByVal Output As RadioButton)
        Output.Checked = True
        Opt.doClick()
    End Sub

    <Fact>
    Public Sub TrialBalance_ProceedGenerateAndViewShowTheFigures()
        Dim Viewed As String = "", FileName As String = ""
        TrialBalance(Sub(Opt)
                         FileName = Opt.LblFlName.Text
                         Choose(Opt, Opt.OptView)
                         Viewed = If(Opt.PnlDosView.Visible, Opt.RtbDosView.Text, "")
                     End Sub)
        Assert.EndsWith("TRIALBAL.rep", FileName)
        Assert.Matches("CASH\s+1300\.00", Viewed)
        Assert.Matches("CAPITAL\s+1000\.00", Viewed)
        Assert.Matches("TOTAL\s+1300\.00\s+1300\.00", Viewed)
    End Sub

    <Fact>
    Public Sub SalesRegister_ModalProceedPrintsInDosModeToThePrinterNamedAsAFile()
        Tool.SetParaSetup()
        Dim Bills As New PurcSale With {.OptionFlag = Transactions.T_SALES}
        Bills.Show()
        Bills.BtnNew.PerformClick()
        Bills.DtDATE.Text = "20/06/2024" : Bills.TxtBILL.Text = "15"
        Bills.TxtTradAcNm.SetHelpValue(Sales) : Bills.TxtPartyNm.SetHelpValue(Account("RAM TRADERS", Transactions.T_CUSTOMER))
        Bills.CboBTYPE.SelectedIndex = 0
        Bills.TxtDISCV.Text = "1000" : Bills.CalcTotBillAmt()
        Bills.Btnsave.PerformClick()
        Bills.Hide()
        Dim Printer As String = Path.Combine(Root, "printer.prn")
        Dim Frm As RPSREG = Global.My.MyProject.Forms.RPSREG
        Frm.Flag = Transactions.T_SALES
        Frm.Show()
        Frm.RdSummary.Checked = True
        OnPrintOpt(Sub(Opt)
                       Opt.RdDos.Checked = True
                       Opt.BtnGnrt.PerformClick()
                       Choose(Opt, Opt.OptPrint)
                       Opt.RdOther.Checked = True
                       Opt.TxtOthPrnt.Text = Printer
                       Opt.BrnWnPrnt.PerformClick()
                   End Sub)
        Frm.BtnProceed.PerformClick()
        Frm.Close()
        Assert.Null(If(Failure, Unexpected))
        Assert.True(File.Exists(Printer), String.Join(" | ", Dialogs.Shown))
        Dim Printed As String = File.ReadAllText(Printer)
        Assert.Contains("SALES REGISTER : SUMMARY", Printed)
        Assert.Matches("20/06/2024\s+15\s+RAM TRADERS\s+1000\.00", Printed)
        Assert.EndsWith(Chr(12), Printed)
    End Sub

    <Fact>
    Public Sub SalesRegister_TextReportBreaksPagesAtTheEnteredPageLength()
        Tool.SetParaSetup()
        Dim Bills As New PurcSale With {.OptionFlag = Transactions.T_SALES}
        Bills.Show()
        For I As Integer = 1 To 8
            Bills.BtnNew.PerformClick()
            Bills.DtDATE.Text = "20/06/2024" : Bills.TxtBILL.Text = CStr(I)
            Bills.TxtTradAcNm.SetHelpValue(Sales) : Bills.TxtPartyNm.SetHelpValue(Account("RAM TRADERS", Transactions.T_CUSTOMER))
            Bills.CboBTYPE.SelectedIndex = 0
            Bills.TxtDISCV.Text = "100" : Bills.CalcTotBillAmt()
            Bills.Btnsave.PerformClick()
        Next
        Bills.Hide()
        Dim Report As String = ""
        Dim Frm As RPSREG = Global.My.MyProject.Forms.RPSREG
        Frm.Flag = Transactions.T_SALES
        Frm.Show()
        Frm.RdSummary.Checked = True
        OnPrintOpt(Sub(Opt)
                       Opt.RdDos.Checked = True
                       Opt.TxtPgLen.Text = "14"
                       Opt.BtnGnrt.PerformClick()
                       Report = File.ReadAllText(Opt.LblFlName.Text)
                   End Sub)
        Frm.BtnProceed.PerformClick()
        Frm.Close()
        Assert.Null(If(Failure, Unexpected))
        Assert.Contains("Page : 2", Report)
    End Sub

    <Fact>
    Public Sub TrialBalance_CopyExportAndPdfWriteTheReport()
        Dim Copy As String = Path.Combine(Root, "trial-copy")
        Dim Exported As String = ""
        TrialBalance(Sub(Opt)
                         Choose(Opt, Opt.OptCopy)
                         Opt.TxtFlNm.Text = Copy
                         Opt.BtnFlSave.PerformClick()
                         Opt.CmbFlTy.Text = "XLS"
                         Choose(Opt, Opt.OptExport)
                         Exported = Tool.REPORTPATH & "\EXPORT\TRIALBAL.XLS"
                         Choose(Opt, Opt.PdfView)
                     End Sub)
        Assert.True(File.Exists(Copy & ".txt"), String.Join(" | ", Dialogs.Shown))
        Assert.Matches("CASH\s+1300\.00", File.ReadAllText(Copy & ".txt"))
        ' The Excel stand-in writes the sheet as tab separated text.
        Dim Sheet As String = File.ReadAllText(Exported)
        Assert.Contains("CASH" & vbTab & "1300.00", Sheet)
        Assert.Contains("TOTAL" & vbTab & "1300.00" & vbTab & "1300.00", Sheet)
        Assert.StartsWith("%PDF", File.ReadAllText(Tool.REPORTPATH & "\TRIALBAL.PDF"))
    End Sub

    <Fact>
    Public Sub TrialBalance_MailGoesIntoThePickupFolderWithTheReportAttached()
        Dim Pickup As String = Path.Combine(Root, "pickup")
        Directory.CreateDirectory(Pickup)
        ' The sender's setup: delivery 1, into the pickup folder.
        Tool.DBQuery(Tool.structM.Con, "INSERT INTO SOFTSETUP (TABID,EMAILID,EDELTYPE,ESSL,EMAILSPEDIRNM) VALUES (1,'accounts@print-traders.example',1,1,'" & Pickup & "')", False)
        TrialBalance(Sub(Opt)
                         Choose(Opt, Opt.OptEmail)
                         Opt.TxtCC.Text = "buyer@example.com"
                         Opt.BtnSendMail.PerformClick()
                     End Sub)
        Assert.Contains(Dialogs.Shown, Function(S) S.Contains("File Sent Successfully"))
        Dim Mail As String = File.ReadAllText(Directory.GetFiles(Pickup).Single)
        Assert.Contains("buyer@example.com", Mail)
        Assert.Contains("TRIALBAL.rep", Mail)
        ' The attachment, base64 encoded, holds the report.
        Dim Part As String = Text.RegularExpressions.Regex.Match(Mail, "TRIALBAL\.rep[\s\S]*?\r?\n\r?\n([A-Za-z0-9+/=\r\n]+)").Groups(1).Value
        Assert.Matches("CASH\s+1300\.00", Text.Encoding.UTF8.GetString(Convert.FromBase64String(Part.Replace(vbCr, "").Replace(vbLf, ""))))
    End Sub

    <Fact>
    Public Sub GPurcSale_PrintedBillReachesTheReportFile()
        Dim Frm As GPurcSale = Global.My.MyProject.Forms.GPurcSale
        Frm.OptionFlag = Frm.OPTSALES
        Tool.DBQuery(Tool.structC.Con, "INSERT INTO GGOODS (SRNO,NAME,GSTRT,GTYPE,GTYPESTR1) VALUES (1,'STEEL ROD',18,0,'G')", False)
        Tool.DBQuery(Tool.structY.Con, "INSERT INTO GSUBGOODS (SRNO) VALUES (1)", True, True, " SRNO=1")
        Frm.Show()
        ' A bill of 10 x 100 at 18% to a party of the company's state, entered as a user enters it.
        Frm.BtnNew.PerformClick()
        Frm.DtDATE.Text = "15/06/2024" : Frm.TxtBILL.Text = "101"
        Frm.TxtTradAcNm.SetHelpValue(Sales)
        Frm.PartyID = Account("LOCAL BUYER", Transactions.T_CUSTOMER)
        Run(Frm, "ViewPartyDetail")
        Frm.BtnGNew.PerformClick()
        Frm.DgGoods.CurrentCell = Frm.DgGoods.Rows.Cast(Of DataGridViewRow).First(Function(R) Val(R.Cells(Frm.DgHGSrNo.Name).Value & "") = 1).Cells(Frm.DgHGName.Name)
        Run(Frm, "GoodsSelection", Frm.DgGoods, EventArgs.Empty)
        Frm.TxtQTY.Text = "10" : Frm.TxtRATE.Text = "100"
        Frm.BtnGSave.PerformClick() : Frm.btnGoodsBack.PerformClick() : Frm.BtnGBack.PerformClick()
        Frm.Btnsave.PerformClick()
        Application.DoEvents()
        Frm.DGrdLst.CurrentCell = Frm.DGrdLst.Item(Frm.DgBILL.Name, 0)
        Frm.BtnPrintInv.PerformClick()
        Dim Opt As PrintOpt = Application.OpenForms("PrintOpt")
        Assert.True(Opt.PnlGBill.Visible)
        Opt.BtnGnrt.PerformClick()
        Dim Bill As String = File.ReadAllText(Opt.LblFlName.Text)
        Choose(Opt, Opt.OptBack)
        Frm.Close()
        Assert.Matches("BILL_[\d_]+\.html$", Opt.LblFlName.Text)
        Assert.Contains("LOCAL BUYER", Bill)
        Assert.Contains(">90.00<", Bill)
        Assert.Contains("1180.00", Bill)
    End Sub

    Private Shared Sub Run(ByVal Frm As Object, ByVal Method As String, ParamArray Args() As Object)
        Frm.GetType.GetMethod(Method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).Invoke(Frm, Args)
    End Sub
End Class
