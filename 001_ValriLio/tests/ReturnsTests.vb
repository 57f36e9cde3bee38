Imports ValriLio
Imports Newtonsoft.Json.Linq

''' <summary>
''' The GST returns and registers computed from the entries of a company's year, through the
''' forms as MDISAcc opens them (behind the licence check: a company opened as Company's Proceed
''' opens it).
''' </summary>
Public Class ReturnsTests

    Private Shared ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "ValriLioRet" & Guid.NewGuid.ToString("N"))
    Private Const GSTIN As String = "27AAACR1234A1Z5"
    Private Const PARTYGSTIN As String = "27AAAPB5678C1Z2"

    Private Shared Opened As Boolean

    ''' <summary>
    ''' The company's year, opened once, by the class's first test: not in a Shared constructor,
    ''' which may run while another class's tests still hold the program's connections.
    ''' </summary>
    Private Shared Sub OpenCompany()
        Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "sShortDate", "dd/MM/yyyy")
        Globalization.CultureInfo.DefaultThreadCurrentCulture = New Globalization.CultureInfo("en-GB")
        Dim Support As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ASUPPORT")
        Directory.CreateDirectory(Path.Combine(Root, "ADATA"))
        Tool.EXEPATH = Root
        Tool.LanFilePath = Root
        Tool.eSUPPORTPATH = Support
        Tool.BLANKREPORTPATH = Support & "\SACCREPORT"
        Tool.BLANKXLSPATH = Support & "\XLSFILES"
        Tool.DATAPATH = Root & "\ADATA"
        Tool.REPORTPATH = Root & "\ADATA"
        Tool.UPDTPATH = Root & "\UPATH"
        GSTOLModule.MAINUPDTPATH = Root & "\UPDTFILE"
        Directory.CreateDirectory(Tool.UPDTPATH)
        File.Copy(Path.Combine(Support, "MASTERS.MDB"), Path.Combine(Tool.DATAPATH, "MASTERS.MDB"))
        Tool.structM.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Tool.DATAPATH & "\MASTERS.mdb;Jet OLEDB:Database Password=" & RegTool.MstrPswd)
        LoginStart.StartSteps()
        DateModule.SetSystemDateSeting()
        Tool.CurrYear = 2024
        ' The user's Excel, which the exports open their file with.
        Tool.ExcelPath = "/bin/true"
        OpenYear()
    End Sub

    Public Sub New()
        Dialogs.Watch()
        If Not Opened Then Opened = True : OpenCompany()
        Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.DefaultThreadCurrentCulture
    End Sub

    ''' <summary>
    ''' A new company with its GSTIN, opened for 2024-25 through Company's Proceed, with a
    ''' registered customer and supplier and these entries: sales of April (1000 at 18% within the
    ''' state, 500 at 12% to another state), of May (2000 at 5%) and of July (300 at 18%; and to an
    ''' unregistered customer 300000 at 12% to another state, 1000 and 500 at 18% within the state), a
    ''' purchase of April (800 at 18%, input tax claimed).
    ''' </summary>
    Private Shared Sub OpenYear()
        ' In the program MDISAcc is closed whenever Company is on screen; another test may have left it open.
        Global.My.MyProject.Forms.MDISAcc = Nothing
        Dim Frm As New Company
        Frm.Show()
        Frm.BtnNew.PerformClick()
        Frm.TXTCNAME.Text = "RETURNS TRADERS"
        Frm.Btnsave.PerformClick()
        Dim Row As DataGridViewRow = Frm.DgCmpList.Rows.Cast(Of DataGridViewRow).First(Function(R) R.Cells(Frm.DgNAME.Name).Value = "RETURNS TRADERS")
        Tool.DBQueryP(Tool.structM.Con, "UPDATE Company SET GSTNO = ? WHERE SRNO = ?", GSTIN, Row.Cells(Frm.DgSRNO.Name).Value)
        Frm.DgCmpList.CurrentCell = Row.Cells(Frm.DgNAME.Name)
        Frm.BtnProceed.PerformClick()
        Global.My.MyProject.Forms.MDISAcc.Hide()
        AddParty(1, "BHARAT STORES", PARTYGSTIN, "MAHARASHTRA")
        AddParty(2, "KAVERI SUPPLIERS", "29AABCK4321D1Z8", "KARNATAKA")
        AddSale(1, "20240410", 101, 1, "MAHARASHTRA", 18, 1000)
        AddSale(2, "20240420", 102, 1, "KARNATAKA", 12, 500)
        AddSale(3, "20240505", 103, 1, "MAHARASHTRA", 5, 2000)
        AddSale(4, "20240712", 104, 1, "MAHARASHTRA", 18, 300)
        AddParty(3, "CASH CUSTOMER", "", "MAHARASHTRA")
        AddSale(5, "20240715", 105, 3, "KARNATAKA", 12, 300000, "B2C")
        AddSale(6, "20240716", 106, 3, "MAHARASHTRA", 18, 1000, "B2C")
        AddSale(7, "20240717", 107, 3, "MAHARASHTRA", 18, 500, "B2C")
        Tool.DBQueryP(Tool.structY.Con, "INSERT INTO GPURCH (SRNO,[DATE],BILL,PARTY,ENTFLAG,INVCTYPE,EXFORMAT,BTYPE,CATEGORY,CNCLFLG,AMTAFTDISC,CGST,SGST,IGST,CESS,AMOUNT,IPCCLAIM,IPSCLAIM) VALUES (1,'20240415','P1',2,1,1,'B2B',1,1,'N',800,72,72,0,0,944,72,72)")
        Tool.UpdtDBNullField(Tool.structY.Con, "GPURCH", " SRNO=1")
    End Sub

    Private Shared Sub AddParty(ByVal Id As Integer, ByVal Name As String, ByVal GstNo As String, ByVal State As String)
        Tool.DBQueryP(Tool.structC.Con, "INSERT INTO PARTY (SRNO,NAME,GSTNO,GREGID,STATE) VALUES (?,?,?,'1',?)", Id, Name, GstNo, State)
        Tool.UpdtDBNullField(Tool.structC.Con, "PARTY", " SRNO=" & Id)
    End Sub

    ''' <summary>
    ''' A B2B tax invoice of one goods line; another state's place of supply makes it inter-state
    ''' (BTYPE 2, IGST), the own state intra-state (CGST and SGST halves).
    ''' </summary>
    Private Shared Sub AddSale(ByVal Id As Integer, ByVal Dt As String, ByVal Bill As Integer, ByVal Party As Integer, ByVal State As String, ByVal Rate As Double, ByVal Taxable As Double, Optional ByVal Fmt As String = "B2B")
        Dim Inter As Boolean = (State <> "MAHARASHTRA")
        Dim Tax As Double = Taxable * Rate / 100
        Tool.DBQueryP(Tool.structY.Con, "INSERT INTO GSALE (SRNO,[DATE],BILL,PARTY,PGSTNO,PSTATE,ENTFLAG,INVCTYPE,EXFORMAT,BTYPE,CATEGORY,CNCLFLG,GOODSYN,GROSSAMT,AMTAFTDISC,CGST,SGST,IGST,CESS,AMOUNT) VALUES (?,?,?,?,?,?,1,1,?,?,1,'N',0,?,?,?,?,?,0,?)",
                      Id, Dt, Bill, Party, IIf(Fmt = "B2B", PARTYGSTIN, ""), State, Fmt, IIf(Inter, 2, 1), Taxable, Taxable, IIf(Inter, 0, Tax / 2), IIf(Inter, 0, Tax / 2), IIf(Inter, Tax, 0), Taxable + Tax)
        Tool.UpdtDBNullField(Tool.structY.Con, "GSALE", " SRNO=" & Id)
        Tool.DBQueryP(Tool.structY.Con, "INSERT INTO GGOODDET (SRNO,FLAG,SLINK,[DATE],QTY,GSTRATE,GROSSWOTAX,CGST,SGST,IGST,CESS) VALUES (?,?,?,?,1,?,?,?,?,?,0)",
                      Id, Transactions.BILL_OUT, Id, Dt, Rate, Taxable, IIf(Inter, 0, Tax / 2), IIf(Inter, 0, Tax / 2), IIf(Inter, Tax, 0))
        Tool.UpdtDBNullField(Tool.structY.Con, "GGOODDET", " SRNO=" & Id)
    End Sub

    ''' <summary>
    ''' Clicks the MDISAcc menu item and returns the form it opened.
    ''' </summary>
    Private Shared Function OpenFromMenu(Of T As Form)(ByVal Item As ToolStripMenuItem) As T
        Item.PerformClick()
        Return Application.OpenForms.OfType(Of T).Last
    End Function

    <Fact>
    Public Sub GSTR1Json_HoldsTheMonthsB2BInvoicesWithTheirTaxSplit()
        Dim Frm As GGEXPORT = OpenFromMenu(Of GGEXPORT)(Global.My.MyProject.Forms.MDISAcc.EXPORTGSTR1ToolStripMenuItem)
        Frm.ChkAll.Checked = True
        Frm.btnGENJson.PerformClick()
        Dim JsonFile As String = Path.Combine(Tool.REPORTPATH, "GSTR1_" & GSTIN & "_April.json")
        Assert.True(File.Exists(JsonFile), String.Join(" | ", Dialogs.Shown))
        Dim Ret As JObject = JObject.Parse(File.ReadAllText(JsonFile))
        Global.My.MyProject.Forms.JSONCreate.BtnClose.PerformClick()
        Frm.Close()
        Assert.Equal("042024", Ret("fp").ToString)
        Assert.Equal(GSTIN, Ret("gstin").ToString)
        Dim Invoices As JArray = Ret("b2b")(0)("inv")
        Assert.Equal(PARTYGSTIN, Ret("b2b")(0)("ctin").ToString)
        ' The May invoice 103 is not in April's return.
        Assert.Equal(New String() {"101", "102"}, Invoices.Select(Function(I) I("inum").ToString).ToArray)
        Dim Intra As JToken = Invoices(0)("itms")(0)("itm_det")
        Assert.Equal(1000.0, CDbl(Intra("txval")))
        Assert.Equal(90.0, CDbl(Intra("camt")))
        Assert.Equal(90.0, CDbl(Intra("samt")))
        Assert.Null(Intra("iamt"))
        Assert.Equal("27", Invoices(0)("pos").ToString)
        Dim Inter As JToken = Invoices(1)("itms")(0)("itm_det")
        Assert.Equal(60.0, CDbl(Inter("iamt")))
        Assert.Equal("29", Invoices(1)("pos").ToString)
    End Sub

    <Fact>
    Public Sub GSTR1Json_ForAQuarterIsFiledForItsLastMonth()
        Dim Frm As GGEXPORT = OpenFromMenu(Of GGEXPORT)(Global.My.MyProject.Forms.MDISAcc.EXPORTGSTR1ToolStripMenuItem)
        Frm.RdQtr.Checked = True
        Frm.CboQrt.SelectedIndex = 0
        Frm.ChkAll.Checked = False
        Frm.Chkb2b.Checked = True
        Frm.btnGENJson.PerformClick()
        Dim Ret As JObject = JObject.Parse(File.ReadAllText(Path.Combine(Tool.REPORTPATH, "GSTR1_" & GSTIN & "_" & Frm.CboQrt.Text & ".json")))
        Global.My.MyProject.Forms.JSONCreate.BtnClose.PerformClick()
        Frm.Close()
        Assert.Equal("062024", Ret("fp").ToString)
        Assert.Equal(New String() {"101", "102", "103"}, Ret("b2b")(0)("inv").Select(Function(I) I("inum").ToString).ToArray)
        Assert.Null(Ret("hsn"))
    End Sub

    <Fact>
    Public Sub GSTR1Json_PutsOnlyLargeInterStateB2CInvoicesInB2CL()
        Dim Frm As GGEXPORT = OpenFromMenu(Of GGEXPORT)(Global.My.MyProject.Forms.MDISAcc.EXPORTGSTR1ToolStripMenuItem)
        Frm.CboMonth.SelectedIndex = 3
        Frm.ChkAll.Checked = False
        Frm.Chkb2cl.Checked = True
        Frm.Chkb2cs.Checked = True
        Frm.btnGENJson.PerformClick()
        Dim Ret As JObject = JObject.Parse(File.ReadAllText(Path.Combine(Tool.REPORTPATH, "GSTR1_" & GSTIN & "_July.json")))
        Global.My.MyProject.Forms.JSONCreate.BtnClose.PerformClick()
        Frm.Close()
        ' Above 2,50,000 to another state: listed invoice-wise with IGST.
        Assert.Equal("29", Ret("b2cl")(0)("pos").ToString)
        Assert.Equal("105", Ret("b2cl")(0)("inv")(0)("inum").ToString)
        Assert.Equal(36000.0, CDbl(Ret("b2cl")(0)("inv")(0)("itms")(0)("itm_det")("iamt")))
        ' The other B2C invoices: one total a supply type, place and rate.
        Dim Small As JArray = Ret("b2cs")
        Assert.Equal(1, Small.Count)
        Assert.Equal("INTRA", Small(0)("sply_ty").ToString)
        Assert.Equal(1500.0, CDbl(Small(0)("txval")))
        Assert.Equal(135.0, CDbl(Small(0)("camt")))
    End Sub

    <Fact>
    Public Sub GSTR3B_TotalsTheMonthsSalesAndInputTax()
        Dim Frm As GST3B = OpenFromMenu(Of GST3B)(Global.My.MyProject.Forms.MDISAcc.GST3BToolStripMenuItem)
        Frm.CboMonth.SelectedIndex = 0
        Frm.BtnExcel.PerformClick()
        Dim Book = New Microsoft.Office.Interop.Excel.Application().Workbooks
        Book.Open(Path.Combine(Tool.REPORTPATH, "GSTR3B.XLS"))
        Dim Sheet = Book.Item(1).Worksheets(1)
        ' 3.1(a) outward taxable supplies: taxable, IGST, CGST, SGST, cess of April's sales only.
        Assert.Equal(New Double() {1500, 60, 90, 90, 0}, Enumerable.Range(6, 5).Select(Function(C) CDbl(Val(Sheet.Cells(8, C).Value & ""))).ToArray)
        ' 4(A)(5) all other ITC (IGST, CGST, SGST from column 7): the purchase's claimed CGST and SGST.
        Assert.Equal(New Double() {0, 72, 72}, Enumerable.Range(7, 3).Select(Function(C) CDbl(Val(Sheet.Cells(45, C).Value & ""))).ToArray)
        Frm.Close()
    End Sub

    <Fact>
    Public Sub GSTTaxRegister_ForAQuarterListsOnlyItsInvoices()
        Dim Frm As GTAXREG = OpenFromMenu(Of GTAXREG)(Global.My.MyProject.Forms.MDISAcc.GSTTAXREGISTERToolStripMenuItem)
        Frm.rdSALE.Checked = True
        Frm.RdQtr.Checked = True
        Frm.CboQrt.SelectedIndex = 0
        Frm.GSTTaxRegister()
        ' The register lists April-June's bills 101-103 only (the July bills are the next quarter's), and
        ' its total row their taxable value and amount.
        Dim Bills As String() = Text.RegularExpressions.Regex.Matches(plbs.filestr, "<tr><td>\d\d/\d\d/\d{4}</td><td>(\d+)</td>").Cast(Of Text.RegularExpressions.Match).Select(Function(M) M.Groups(1).Value).ToArray
        Assert.Equal(New String() {"101", "102", "103"}, Bills)
        Dim Total As String = plbs.filestr.Split(New String() {"<tr>"}, StringSplitOptions.None).Single(Function(R) R.StartsWith("<td colspan=4>Total"))
        Assert.Contains(" 3500.00<", Total)
        Assert.Contains(" 3840.00<", Total)
        Frm.Close()
    End Sub

    <Fact>
    Public Sub GSTStatement_OfAMonthGivesItsTaxPayable()
        ' MDISAcc's designer ships the GST STATEMENT item disabled; its handler opens REPGST.
        Global.My.MyProject.Forms.MDISAcc.GSTSTATEMENTToolStripMenuItem.Enabled = True
        Dim Frm As REPGST = OpenFromMenu(Of REPGST)(Global.My.MyProject.Forms.MDISAcc.GSTSTATEMENTToolStripMenuItem)
        Frm.CboMonth.SelectedIndex = 0
        Frm.RdDet.Checked = True
        plbs.filestr = ""
        GSTStatement.PrintStatement()
        Frm.Close()
        Dim Rows As String()() = plbs.filestr.Split(New String() {"<tr"}, StringSplitOptions.None).Select(Function(R) Text.RegularExpressions.Regex.Replace("<tr" & R, "<[^>]*>", "|").Split("|"c).Select(Function(C) C.Trim).Where(Function(C) C <> "").ToArray).ToArray
        Dim Row = Function(Label As String) Rows.Single(Function(R) R.Length > 0 AndAlso R(0).StartsWith(Label)).Skip(1).ToArray
        ' Taxable value, SGST, CGST, IGST of April's sales only (May's bill 103 is not in it).
        Assert.Equal(New String() {"1500.00", "90.00", "90.00", "60.00"}, Row("Total outward supplies").Take(4).ToArray)
        Assert.Equal(New String() {"72.00", "72.00", "0.00"}, Row("Input tax credit").Skip(1).Take(3).ToArray)
        ' SGST, CGST, IGST, cess and their total: the output tax less the input tax credit.
        Assert.Equal(New String() {"18.00", "18.00", "60.00", "0.00", "96.00"}, Row("Tax payable").Take(5).ToArray)
        ' The detail statement lists the month's bills in its annexures.
        Assert.Contains("<td>101</td>", plbs.filestr)
        Assert.DoesNotContain("<td>103</td>", plbs.filestr)
    End Sub

    <Fact>
    Public Sub GSTR9Hsn_SameChargeOnTwoBillsIsOneRow()
        Dim Frt As Integer = Tool.GetNextId(Tool.structC.Con, "GADDLS", -1)
        Tool.DBQuery(Tool.structC.Con, "INSERT INTO GADDLS (SRNO,PARTICULAR,ACODE,GAPLI,GSTRT) VALUES (" & Frt & ",'FREIGHT','9965','Y',18)", False)
        Dim Rows As New ArrayList
        For Bill As Integer = 1 To 2
            ' The program's own OleDb stand-in (the test project also sees System.Data's).
            Dim Cmd As Object = Activator.CreateInstance(Tool.structY.Con.GetType.Assembly.GetType("System.Data.OleDb.OleDbCommand"), "SELECT 0 AS SRNO, 100 AS AlAmt1, 18 AS ALGRT1, " & Frt & " AS Al1, 9 AS AlCGST1, 9 AS AlSGST1, 0 AS AlIGST1", Tool.structY.Con)
            Dim Dr As Object = Cmd.ExecuteReader
            Dr.Read()
            GetType(GGEXPORT).GetMethod("FillHSNArr", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(New GGEXPORT, New Object() {Dr, Rows, Transactions.BILL_OUT, -1})
            Dr.Close()
        Next
        ' HSN 9965 at 18% in the fixed unit: one row with both bills' freight.
        Assert.Equal(1, Rows.Count)
        Assert.Equal(200.0, CDbl(Rows(0)(4)))
    End Sub

    <Fact>
    Public Sub GSTR1Json_ForAPeriodWithoutFromDateRunsToTheToDate()
        Dim Frm As GGEXPORT = OpenFromMenu(Of GGEXPORT)(Global.My.MyProject.Forms.MDISAcc.EXPORTGSTR1ToolStripMenuItem)
        Frm.RdPeriod.Checked = True
        Frm.DtFrom.Text = ""
        Frm.DtTo.Text = "31/05/2024"
        Frm.ChkAll.Checked = False
        Frm.Chkb2b.Checked = True
        Frm.btnGENJson.PerformClick()
        Dim Ret As JObject = JObject.Parse(File.ReadAllText(Path.Combine(Tool.REPORTPATH, "GSTR1_" & GSTIN & "_" & Frm.DtFrom.Text.Replace("/", "") & "_31052024.json")))
        Global.My.MyProject.Forms.JSONCreate.BtnClose.PerformClick()
        Frm.Close()
        Assert.Equal(New String() {"101", "102", "103"}, Ret("b2b")(0)("inv").Select(Function(I) I("inum").ToString).ToArray)
    End Sub

    <Fact>
    Public Sub GSTR1CdnrSummary_TakesTheTaxableOfEveryRateOfANote()
        ' A debit note of August to the registered customer: 1000 at 18% and 500 at 5%.
        Tool.DBQueryP(Tool.structY.Con, "INSERT INTO GSALE (SRNO,[DATE],BILL,PARTY,PSTATE,ENTFLAG,INVCTYPESTR,IINVCTYPE,IEXFORMAT,IAMOUNT,BTYPE,CATEGORY,CNCLFLG,GOODSYN,AMTAFTDISC,CGST,SGST,IGST,CESS,AMOUNT) VALUES (8,'20240810',108,1,'MAHARASHTRA',2,'S',1,'B2B',1500,1,1,'N',0,1500,102.5,102.5,0,0,1705)")
        Tool.UpdtDBNullField(Tool.structY.Con, "GSALE", " SRNO=8")
        For Each Line As Double() In {New Double() {8, 18, 1000}, New Double() {9, 5, 500}}
            Tool.DBQueryP(Tool.structY.Con, "INSERT INTO GGOODDET (SRNO,FLAG,SLINK,[DATE],QTY,GSTRATE,GROSSWOTAX,CGST,SGST,IGST,CESS) VALUES (?,?,8,'20240810',1,?,?,0,0,0,0)", Line(0), Transactions.RET_SALE, Line(1), Line(2))
            Tool.UpdtDBNullField(Tool.structY.Con, "GGOODDET", " SRNO=" & Line(0))
        Next
        Dim Frm As GGEXPORT = OpenFromMenu(Of GGEXPORT)(Global.My.MyProject.Forms.MDISAcc.EXPORTGSTR1ToolStripMenuItem)
        Frm.CboMonth.SelectedIndex = 4
        Frm.RdCSV.Checked = True
        Dim Summary(6) As Double
        GetType(GGEXPORT).GetMethod("FillDbCrNote", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Frm, New Object() {Nothing, "D", Path.Combine(Tool.REPORTPATH, "CDNRTEST.CSV"), True, 5, Path.Combine(Tool.REPORTPATH, "CDNRTEST.TXT"), Summary})
        Frm.Close()
        ' The summary's taxable value is that of both rate rows written.
        Assert.Equal(1500.0, Summary(5))
    End Sub

    <Fact>
    Public Sub GSTR1Json_DocIssueOfAJobWorkChallanIsValid()
        Tool.DBQueryP(Tool.structY.Con, "INSERT INTO GJOBWORK (SRNO,[DATE],DOCNO,ENTFLAG) VALUES (1,'20240905','7',0)")
        Tool.UpdtDBNullField(Tool.structY.Con, "GJOBWORK", " SRNO=1")
        Dim Frm As GGEXPORT = OpenFromMenu(Of GGEXPORT)(Global.My.MyProject.Forms.MDISAcc.EXPORTGSTR1ToolStripMenuItem)
        Frm.CboMonth.SelectedIndex = 5
        Frm.ChkAll.Checked = False
        Frm.ChkDoc.Checked = True
        Frm.btnGENJson.PerformClick()
        Dim Text As String = File.ReadAllText(Path.Combine(Tool.REPORTPATH, "GSTR1_" & GSTIN & "_" & Frm.CboMonth.Text & ".json"))
        Global.My.MyProject.Forms.JSONCreate.BtnClose.PerformClick()
        Frm.Close()
        ' The job work challan's docs entry has no cancelled count of its own: 0.
        Assert.Equal(0, CInt(JObject.Parse(Text)("doc_issue")("doc_det")(0)("docs")(0)("cancel")))
    End Sub
End Class
