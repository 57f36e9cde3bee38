Imports ValriLio

''' <summary>A company year as Company's Proceed opens it (company 1, year 2024, in a new data folder), for the online and outside-code tests.</summary>
Public MustInherit Class OnlineCompany
    Implements IDisposable

    Private ReadOnly Saved() As Object = {Tool.EXEPATH, Tool.LanFilePath, Tool.eSUPPORTPATH, Tool.DATAPATH, Tool.COMPPATH, Tool.YEARPATH, Tool.CurrYear, Tool.CompanyID, Tool.structM, Tool.structC, Tool.structY, Tool.REPORTPATH, Tool.AssYear, Tool.BLANKXLSPATH, Tool.xPDFPath, Tool.CmpPAN}
    Protected Shared ReadOnly Support As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ASUPPORT")
    Protected ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "ValriLioOnline" & Guid.NewGuid.ToString("N"))

    ''' <summary>A new data folder with company 1, year 2024 and its databases open as structM/structC/structY.</summary>
    Public Sub New()
        Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "sShortDate", "dd/MM/yyyy")
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
        Directory.CreateDirectory(Root)
        Tool.EXEPATH = Root : Tool.LanFilePath = Root : Tool.eSUPPORTPATH = Support
        Tool.DATAPATH = Root & "\ADATA" : Tool.COMPPATH = Tool.DATAPATH & "\1" : Tool.YEARPATH = Tool.COMPPATH & "\2024"
        Tool.REPORTPATH = Root
        Tool.CurrYear = 2024 : Tool.CompanyID = 1
        CreateDB.CheckDatabase(2) : CreateDB.CheckDatabase(3) : CreateDB.CheckDatabase(4)
        Dim Pswd As String = ";Jet OLEDB:Database Password=" & RegTool.MstrPswd
        Tool.structM.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Tool.DATAPATH & "\MASTERS.MDB" & Pswd)
        LoginStart.StartSteps()
        Tool.structC.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Tool.COMPPATH & "\ACCDATA.MDB" & Pswd)
        Tool.structY.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Tool.YEARPATH & "\ACCYEAR.MDB" & Pswd)
        DateModule.SetSystemDateSeting()
        Tool.DBQuery(Tool.structM.Con, "INSERT INTO COMPANY (SRNO,NAME,GSTNO,STATE) VALUES (1,'ONLINE TRADERS','27AAAAA0000A1Z5','MAHARASHTRA')", False)
        Tool.SetCompArr(1)
        ' The year's settings, as Tool.ChangeYear reads them when the year is opened.
        Tool.SetParaSetup() : GstTool.SetGSetup()
        Dialogs.Watch()
        Global.My.MyProject.Forms.MDISAcc = Nothing
        Dialogs.Shown.Clear()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dialogs.Yes.Clear()
        ' A closing import form opens MDISAcc's import menu again (as the program's main window would show it).
        If Global.My.MyProject.Forms.m_MDISAcc IsNot Nothing Then Global.My.MyProject.Forms.m_MDISAcc.IMPORTSToolStripButton1.HideDropDown()
        Global.My.MyProject.Forms.ImpExcel = Nothing : Global.My.MyProject.Forms.ImpFormat = Nothing
        Global.My.MyProject.Forms.GImport = Nothing : Global.My.MyProject.Forms.G2AIMPORT = Nothing : Global.My.MyProject.Forms.eInvoice = Nothing : Global.My.MyProject.Forms.EBILLEntry = Nothing : Global.My.MyProject.Forms.FrmTISAIS = Nothing
        Tool.structM.Con.Close() : Tool.structC.Con.Close() : Tool.structY.Con.Close()
        Tool.EXEPATH = Saved(0) : Tool.LanFilePath = Saved(1) : Tool.eSUPPORTPATH = Saved(2)
        Tool.DATAPATH = Saved(3) : Tool.COMPPATH = Saved(4) : Tool.YEARPATH = Saved(5)
        Tool.CurrYear = Saved(6) : Tool.CompanyID = Saved(7)
        Tool.structM = Saved(8) : Tool.structC = Saved(9) : Tool.structY = Saved(10) : Tool.REPORTPATH = Saved(11) : Tool.AssYear = Saved(12) : Tool.BLANKXLSPATH = Saved(13) : Tool.xPDFPath = Saved(14) : Tool.CmpPAN = Saved(15)
    End Sub

    Protected Shared Function Num(ByVal Db As Object, ByVal Sql As String) As Double
        Return Val(Tool.GetValue(Db.Con, Sql, True) & "")
    End Function

    ''' <summary>A bank account of the year (its BALANCE row, TYPE 2) as the bank list shows it.</summary>
    Protected Shared Function Bank(ByVal Name As String) As Integer
        Dim Id As Integer = Tool.GetNextId(Tool.structC.Con, "PARTY", -1)
        Tool.DBQuery(Tool.structC.Con, "INSERT INTO PARTY (SRNO,NAME,TYPE) VALUES (" & Id & ",'" & Name & "',2)", False)
        Tool.DBQuery(Tool.structY.Con, "INSERT INTO BALANCE (SRNO,PARTYNM,PARTYPTY,TYPE,CLBAL) VALUES (" & Id & ",'" & Name & "','Bank',2,0)", False)
        Return Id
    End Function

    ''' <summary>The main window as Company's Proceed hands it on (its menus open the forms as the program's own instances).</summary>
    Protected Shared ReadOnly Property Main As MDISAcc
        Get
            Return Global.My.MyProject.Forms.MDISAcc
        End Get
    End Property

    ''' <summary>Saves an import layout through ImpFormat: each entry is a tick box, its column box and the column number.</summary>
    Protected Shared Sub SaveLayout(ByVal Fmt As ImpFormat, ByVal Name As String, ByVal Columns As Object()())
        Fmt.BtnNew.PerformClick()
        Fmt.TxtFormNm.Text = Name
        For Each Col As Object() In Columns
            CType(Col(0), CheckBox).Checked = True
            CType(Col(1), Control).Text = Col(2)
        Next
        Fmt.BtnSave.PerformClick()
        Fmt.Close()
    End Sub


    ''' <summary>A sales sheet (invoice S-1: 10 x 100 of STEEL ROD at 18% to a party of this state) imported through GImport.</summary>
    Protected Shared Sub ImportSalesSheet(ByVal Root As String, Optional ByVal InvDate As String = "15/05/2024")
        Dim Csv As String = Path.Combine(Root, "sales.csv")
        File.WriteAllLines(Csv, {"INVNO,DATE,PARTY,GSTIN,GOODS,QTY,RATE,GST", "S-1," & InvDate & ",EPSILON TRADERS,27EEEEE4444E1Z5,STEEL ROD,10,100,18"})
        Main.IMPORTGSTSALESINVOICEToolStripMenuItem.PerformClick()
        Dim Frm As GImport = Global.My.MyProject.Forms.GImport
        ' The layout (GImport's Format button): invoice no 1, date 2, party 3, party GSTIN 4, goods 5, quantity 6, rate 7, GST rate 8.
        Frm.BtnFormat.PerformClick()
        Dim Fmt As ImpFormat = Global.My.MyProject.Forms.ImpFormat
        SaveLayout(Fmt, "SALES SHEET", {New Object() {Fmt.ChkINo, Fmt.TxtINo, 1}, New Object() {Fmt.ChkIDate, Fmt.TxtIDate, 2}, New Object() {Fmt.ChkIParty, Fmt.TxtIParty, 3},
                                        New Object() {Fmt.ChkIPGstno, Fmt.TxtIPGstno, 4}, New Object() {Fmt.ChkIGoods, Fmt.TxtIGoods, 5}, New Object() {Fmt.ChkIQty, Fmt.TxtIQty, 6},
                                        New Object() {Fmt.ChkIGdRate, Fmt.TxtIGdRate, 7}, New Object() {Fmt.ChkIGSTRt, Fmt.TxtIGSTRt, 8}})
        Frm.CboFormat.SelectedIndex = 0
        Frm.TxtIPath.Text = Csv
        Frm.TxtRStart.Text = "2"
        Dialogs.Yes.Add("start Import Process")
        Frm.BtnProceed.PerformClick()
        Frm.BtnImport.PerformClick()
        Frm.Close()
    End Sub

End Class

''' <summary>
''' The online and import jobs of a company year, as MDISAcc opens their forms behind the licence
''' check: bank statement CSV import (ImpFormat layout, ImpExcel), master and invoice imports (GImport),
''' the GSTR-2A sheet import (G2AIMPORT), e-invoice JSON and the IRP's answer (eInvoice), the e-way bill
''' JSON (EBILLEntry), the GSTR-2B match (GSTR2B) and the start of oletax.exe / olgst.exe.
''' </summary>
Public Class OnlineTests
    Inherits OnlineCompany

    ''' <summary>A bank statement CSV imported through ImpFormat (layout) and ImpExcel (bank STATE BANK) as MDISAcc opens them.</summary>
    Private Function ImportStatement(ByRef BankId As Integer) As ImpExcel
        ' The layout: serial 1, transaction id 2, date 3 (dd-MM-yyyy), cheque 4, description 5, CR/DR 6, amount 7, balance 8.
        Main.IMPORTEXCELSETUPToolStripMenuItem.PerformClick()
        Dim Fmt As ImpFormat = Global.My.MyProject.Forms.ImpFormat
        SaveLayout(Fmt, "TEST BANK", {New Object() {Fmt.ChkSrNo, Fmt.TxtSrNo, 1}, New Object() {Fmt.chkTransID, Fmt.TxtTransID, 2}, New Object() {Fmt.ChkTransDate, Fmt.TxtTransDate1, 3},
                                      New Object() {Fmt.ChkChQNo, Fmt.TxtChqNo, 4}, New Object() {Fmt.ChkRem, Fmt.TxtRem, 5}, New Object() {Fmt.ChkCRDB, Fmt.TxtCRDB, 6},
                                      New Object() {Fmt.ChkAmt, Fmt.TxtAmt, 7}, New Object() {Fmt.chkBalance, Fmt.txtBalance, 8}})
        Assert.Equal(1.0, Num(Tool.structM, "SELECT COUNT(*) FROM IMPFORMAT WHERE FORMNM='TEST BANK'"))

        Dim Csv As String = Path.Combine(Root, "statement.csv")
        File.WriteAllLines(Csv, {"SR,TRANSID,DATE,CHEQUE,DESCRIPTION,CRDR,AMOUNT,BALANCE",
                                 "1,T1001,05-04-2024,,NEFT FROM ALPHA,CR,""1,500.00"",1500.00",
                                 "2,T1002,07-04-2024,000123,CHEQUE TO BETA,DR,400,1100"})
        BankId = Bank("STATE BANK")
        Main.IMPORTEXCELICICIBANKToolStripMenuItem.PerformClick()
        Dim Frm As ImpExcel = Global.My.MyProject.Forms.ImpExcel
        Frm.CboBank.Text = "STATE BANK"
        Frm.CboBank.HelpValues = {"STATE BANK", "Bank", "0", "2", BankId.ToString}
        Frm.BtnProceed.PerformClick()
        Frm.btnImportCSV.PerformClick()
        Frm.txtFileName.Text = Csv
        Frm.cmbFormat.SelectedIndex = Frm.cmbFormat.Items.IndexOf("TEST BANK")
        Frm.TxtImpStart.Text = "2"
        Dialogs.Yes.Add("start Import")
        Frm.btnStartImport.PerformClick()
        Return Frm
    End Function

    <Fact>
    Public Sub BankCsv_ImportsItsRowsWithTheSavedLayout()
        Dim BankId As Integer
        Dim Frm As ImpExcel = ImportStatement(BankId)
        Assert.True(2.0 = Num(Tool.structY, "SELECT COUNT(*) FROM XLSIMP WHERE BANKID=" & BankId), String.Join(" | ", Dialogs.Shown))
        Assert.Equal("20240405", Tool.GetValue(Tool.structY.Con, "SELECT BDATE FROM XLSIMP WHERE TRANSID='T1001'", True))
        Assert.Equal(1500.0, Num(Tool.structY, "SELECT AMOUNT FROM XLSIMP WHERE TRANSID='T1001'"))
        Assert.Equal("DR", Tool.GetValue(Tool.structY.Con, "SELECT CRDB FROM XLSIMP WHERE TRANSID='T1002'", True))
        ' The staged lines of the bank are listed for marking and transfer.
        Assert.True(2 = Frm.DgXlsBank.RowCount, String.Join(" | ", Dialogs.Shown))
        Frm.Close()
    End Sub

    <Fact>
    Public Sub BankLines_MarkedWithAPartyArePostedToTheBankBook()
        Dim BankId As Integer
        Dim Frm As ImpExcel = ImportStatement(BankId)
        ' Every line goes to the account named in the entry panel (Button1 opens it for the current line).
        Dim PartyId As Integer = Bank("SUSPENSE")
        Frm.DefPartyId = PartyId
        For Each Row As DataGridViewRow In Frm.DgXlsBank.Rows
            Frm.DgXlsBank.CurrentCell = Row.Cells(Frm.DgNAME.Name)
            Frm.Button1.PerformClick()
            Frm.CboParty.Text = "SUSPENSE"
            Frm.btnSave.PerformClick()
            Row.Cells(Frm.DgMARK.Name).Value = True
        Next
        Frm.btnTransfer.PerformClick()
        Assert.True(2.0 = Num(Tool.structY, "SELECT COUNT(*) FROM BBOOK WHERE BANK=" & BankId), String.Join(" | ", Dialogs.Shown))
        ' A credit line is a receipt into the bank, a debit line a payment out of it.
        Assert.Equal(1500.0, Num(Tool.structY, "SELECT AMOUNT FROM BBOOK WHERE TRANSID='T1001'"))
        Assert.Equal(-400.0, Num(Tool.structY, "SELECT AMOUNT FROM BBOOK WHERE TRANSID='T1002'"))
        Assert.Equal(CDbl(PartyId), Num(Tool.structY, "SELECT PARTY FROM BBOOK WHERE TRANSID='T1002'"))
        ' Posted lines are not offered again.
        Frm.btnTransfer.PerformClick()
        Assert.Equal(2.0, Num(Tool.structY, "SELECT COUNT(*) FROM BBOOK WHERE BANK=" & BankId))
        Frm.Close()
    End Sub

    <Fact>
    Public Sub BankLine_WithABlankAmountIsLeftOutAndTheOthersArePosted()
        Dim BankId As Integer
        Dim Frm As ImpExcel = ImportStatement(BankId)
        ' A line whose amount cell is blank, as the ICICI / IDBI import stores it (NULL).
        Tool.DBQuery(Tool.structY.Con, "UPDATE XLSIMP SET AMOUNT=NULL WHERE TRANSID='T1001'", False)
        Frm.FillGrid()
        Frm.DefPartyId = Bank("SUSPENSE")
        For Each Row As DataGridViewRow In Frm.DgXlsBank.Rows
            Frm.DgXlsBank.CurrentCell = Row.Cells(Frm.DgNAME.Name)
            Frm.Button1.PerformClick()
            Frm.CboParty.Text = "SUSPENSE"
            Frm.btnSave.PerformClick()
            Row.Cells(Frm.DgMARK.Name).Value = True
        Next
        Frm.btnTransfer.PerformClick()
        Assert.True(1.0 = Num(Tool.structY, "SELECT COUNT(*) FROM BBOOK WHERE BANK=" & BankId), String.Join(" | ", Dialogs.Shown))
        Assert.Equal(-400.0, Num(Tool.structY, "SELECT AMOUNT FROM BBOOK WHERE TRANSID='T1002'"))
        Frm.Close()
    End Sub
    <Fact>
    Public Sub CustomerMaster_ImportsEachRowAsALedgerAccount()
        ' The layout of a customer sheet: name 1, GSTIN 2, city 3, state 4.
        Dim Csv As String = Path.Combine(Root, "customers.csv")
        File.WriteAllLines(Csv, {"NAME,GSTIN,CITY,STATE", "ALPHA STORES,27BBBBB1111B1Z5,PUNE,MAHARASHTRA", "BETA MART,,SURAT,GUJARAT"})
        Main.IMPORTCUSTOMERMASTERToolStripMenuItem.PerformClick()
        Dim Frm As GImport = Global.My.MyProject.Forms.GImport
        ' The layout of a customer sheet (GImport's Format button): name 1, GSTIN 2, city 3, state 4.
        Frm.BtnFormat.PerformClick()
        Dim Fmt As ImpFormat = Global.My.MyProject.Forms.ImpFormat
        SaveLayout(Fmt, "CUSTOMER SHEET", {New Object() {Fmt.ChkcsName, Fmt.TxtcsName, 1}, New Object() {Fmt.ChkcsGSTNo, Fmt.TxtcsGSTNo, 2},
                                           New Object() {Fmt.ChkcsCity, Fmt.TxtcsCity, 3}, New Object() {Fmt.ChkcsState, Fmt.txtcsState, 4}})
        Frm.CboFormat.SelectedIndex = 0
        Frm.TxtIPath.Text = Csv
        Frm.TxtRStart.Text = "2"
        Dialogs.Yes.Add("start Import Process")
        Frm.BtnProceed.PerformClick()
        Assert.True(2 = Frm.DGrdLst.RowCount, String.Join(" | ", Dialogs.Shown))
        Frm.BtnImport.PerformClick()

        Assert.Equal("27BBBBB1111B1Z5", Tool.GetValue(Tool.structC.Con, "SELECT GSTNO FROM PARTY WHERE NAME='ALPHA STORES'", True))
        Assert.Equal("GUJARAT", Tool.GetValue(Tool.structC.Con, "SELECT STATE FROM PARTY WHERE NAME='BETA MART'", True))
        Assert.Equal(CDbl(Transactions.T_CUSTOMER), Num(Tool.structC, "SELECT TYPE FROM PARTY WHERE NAME='BETA MART'"))
        ' Each account gets its balance row in the year.
        Assert.Equal(2.0, Num(Tool.structY, "SELECT COUNT(*) FROM BALANCE WHERE PARTYNM IN ('ALPHA STORES','BETA MART')"))
        Frm.Close()
    End Sub
    <Fact>
    Public Sub Gstr2aSheet_MakesAPurchaseBillPerInvoice()
        ' The department's GSTR-2A workbook (as the Excel stand-in reads it): sheet b2b, data from its 9th row.
        Dim Book As String = Path.Combine(Root, "GSTR2A.xls")
        Dim Rows As New List(Of String) From {ChrW(12) & "b2b"}
        For i As Integer = 1 To 8
            Rows.Add("heading " & i)
        Next
        Rows.Add(String.Join(vbTab, {"24CCCCC2222C1Z5", "GAMMA SUPPLIERS", "G/101", "Regular", "10-May-2024", "1180", "GUJARAT", "N", "18", "1000", "180", "0", "0", "0"}))
        Rows.Add(String.Join(vbTab, {"27DDDDD3333D1Z5", "DELTA LOCAL", "D-7", "Regular", "12-May-2024", "590", "MAHARASHTRA", "N", "18", "500", "0", "45", "45", "0"}))
        File.WriteAllLines(Book, Rows)
        Main.IMPORTGSTR2AGOVTEXCELSHEETToolStripMenuItem.PerformClick()
        Dim Frm As G2AIMPORT = Global.My.MyProject.Forms.G2AIMPORT
        Frm.TxtPath.Text = Book
        Frm.Chkb2b.Checked = True
        Frm.BtnXLImport.PerformClick()

        Assert.True(1.0 = Num(Tool.structY, "SELECT COUNT(*) FROM GPURCH WHERE BILL='G/101' AND [DATE]='20240510'"), String.Join(" | ", Dialogs.Shown))
        ' Another state's supplier: IGST on the taxable value; the same state: CGST and SGST halves.
        Assert.Equal(180.0, Num(Tool.structY, "SELECT IGST FROM GPURCH WHERE BILL='G/101'"))
        Assert.Equal(1180.0, Num(Tool.structY, "SELECT AMOUNT FROM GPURCH WHERE BILL='G/101'"))
        Assert.Equal(45.0, Num(Tool.structY, "SELECT CGST FROM GPURCH WHERE BILL='D-7'"))
        Assert.Equal("27DDDDD3333D1Z5", Tool.GetValue(Tool.structY.Con, "SELECT PGSTNO FROM GPURCH WHERE BILL='D-7'", True))
        ' A sheet whose columns end at SGST, with no cess column.
        File.WriteAllLines(Book, Rows.Take(9).Concat({String.Join(vbTab, {"24EEEEE4444E1Z5", "EPSILON TRADERS", "E-9", "Regular", "14-May-2024", "118", "GUJARAT", "N", "18", "100", "18", "0", "0"})}))
        Frm.BtnXLImport.PerformClick()
        Assert.True(118.0 = Num(Tool.structY, "SELECT AMOUNT FROM GPURCH WHERE BILL='E-9'"), String.Join(" | ", Dialogs.Shown))
        Frm.Close()
    End Sub
    <Fact>
    Public Sub GstOnline_WritesOlgstTxtWhereOlgstReadsIt()
        ' The company's GST portal login, as Tool.SetCompArr reads it from COMPANY.
        GSTOLModule.AssUserIdGST = "onlineuser" : GSTOLModule.AssUserPassGST = "secret"
        GSTOLModule.MAINUPDTPATH = Path.Combine(Root, "UPDTFILE")
        GSTOLModule.CallOLGSTModule("GSTR2B", "5")
        ' olgst.exe reads <its folder>\UPDTFILE\A<company id in 5 digits>\<year>\olgst.txt, each line encoded.
        Dim Txt As String = Path.Combine(Root, "UPDTFILE", "A00001", "2024", "olgst.txt")
        Assert.True(File.Exists(Txt), String.Join(" | ", Directory.GetFiles(Root, "*", SearchOption.AllDirectories)))
        Dim Lines() As String = File.ReadAllLines(Txt).Select(Function(L) NEntry.DeConv2SecText(L)).ToArray
        Assert.Equal({"2024", "onlineuser", "secret", "1", "27AAAAA0000A1Z5"}, Lines.Take(5).ToArray)
        Assert.Equal("GSTR2B", Lines(9))
        Assert.Equal("5", Lines(10))
    End Sub
    <Fact>
    Public Sub SalesInvoiceSheet_ImportsTheInvoiceWithItsGoodsAndTax()
        ImportSalesSheet(Root)
        Assert.True(1.0 = Num(Tool.structY, "SELECT COUNT(*) FROM GSALE WHERE BILL='S-1' AND [DATE]='20240515'"), String.Join(" | ", Dialogs.Shown))
        Dim Srno As Integer = Num(Tool.structY, "SELECT SRNO FROM GSALE WHERE BILL='S-1'")
        ' Same state as the company: CGST and SGST halves of 18% on 10 x 100.
        Assert.Equal(90.0, Num(Tool.structY, "SELECT CGST FROM GSALE WHERE SRNO=" & Srno))
        Assert.Equal(1180.0, Num(Tool.structY, "SELECT AMOUNT FROM GSALE WHERE SRNO=" & Srno))
        Assert.Equal("STEEL ROD", Tool.GetValue(Tool.structY.Con, "SELECT GNAME FROM GGOODDET WHERE SLINK=" & Srno, True))
        Assert.Equal("27EEEEE4444E1Z5", Tool.GetValue(Tool.structC.Con, "SELECT GSTNO FROM PARTY WHERE NAME='EPSILON TRADERS'", True))
    End Sub

    <Fact>
    Public Sub SalesInvoiceSheet_TwoDigitYearIsReadAs20xx()
        ImportSalesSheet(Root, "15/05/24")
        Assert.Equal("20240515", Tool.GetValue(Tool.structY.Con, "SELECT [DATE] FROM GSALE WHERE BILL='S-1'", True) & "")
    End Sub

    <Fact>
    Public Sub EInvoice_JsonHoldsTheMarkedInvoiceWithItsItemsAndTax()
        ImportSalesSheet(Root)
        Main.EINVOICEToolStripMenuItem.PerformClick()
        Dim Frm As eInvoice = Global.My.MyProject.Forms.eInvoice
        Assert.True(1 = Frm.DGrdLst.RowCount, String.Join(" | ", Dialogs.Shown))
        Frm.DGrdLst.Rows(0).Cells(Frm.DgEMARK.Name).Value = True
        Frm.BtneInvoice.PerformClick()
        Dim Json As String = Path.Combine(Tool.REPORTPATH, "24_1_EI.json")
        Assert.True(File.Exists(Json), String.Join(" | ", Dialogs.Shown))
        Dim Doc = Newtonsoft.Json.Linq.JArray.Parse(File.ReadAllText(Json))(0)
        Assert.Equal("S-1", Doc("DocDtls")("No").ToString)
        Assert.Equal("27EEEEE4444E1Z5", Doc("BuyerDtls")("Gstin").ToString)
        Assert.Equal("STEEL ROD", Doc("ItemList")(0)("PrdDesc").ToString)
        Assert.Equal(90.0, CDbl(Doc("ValDtls")("CgstVal")))
        Assert.Equal(1180.0, CDbl(Doc("ValDtls")("TotInvVal")))
        Frm.Close()
    End Sub

    <Fact>
    Public Sub EInvoiceAnswer_ImportPutsIrnAckAndQrOnTheInvoice()
        ImportSalesSheet(Root)
        ' The IRP's answer file: its signed QR names the invoice (number, date, type) in its middle, base64 part.
        Dim QrData As String = Convert.ToBase64String(Text.Encoding.UTF8.GetBytes("{""data"":""{\""DocNo\"":\""S-1\"",\""DocDt\"":\""15/05/2024\"",\""DocTyp\"":\""INV\""}""}"))
        Dim Answer As String = Path.Combine(Root, "answer.json")
        File.WriteAllText(Answer, "{""AckNo"":112410000012345,""AckDt"":""2024-05-15 10:30:00"",""Irn"":""a1b2c3"",""SignedQRCode"":""eyJ0eXAiOiJKV1QifQ." & QrData & ".c2ln"",""Status"":""ACT""}")
        Main.EINVOICEToolStripMenuItem.PerformClick()
        Dim Frm As eInvoice = Global.My.MyProject.Forms.eInvoice
        Frm.BtnImport.PerformClick()
        Frm.RdJson.Checked = True
        Frm.TxtImpPath.Text = Answer
        Frm.BtnImportM.PerformClick()
        Assert.True("a1b2c3" = Tool.GetValue(Tool.structY.Con, "SELECT IRN FROM GSALE WHERE BILL='S-1'", True), String.Join(" | ", Dialogs.Shown))
        Assert.Equal("112410000012345", Tool.GetValue(Tool.structY.Con, "SELECT ACKNO FROM GSALE WHERE BILL='S-1'", True))
        Assert.StartsWith("eyJ0eXAiOiJKV1QifQ.", Tool.GetValue(Tool.structY.Con, "SELECT SIGNQRCD FROM GSALE WHERE BILL='S-1'", True))
        Frm.Close()
    End Sub

    <Fact>
    Public Sub EInvoiceCsv_BuyerNameWithACommaKeepsTheQrColumn()
        ImportSalesSheet(Root)
        ' The IRP's e-invoice list saved as CSV: a name holding a comma stands in quotes.
        Dim Csv As String = Path.Combine(Root, "einvoices.csv")
        File.WriteAllLines(Csv, {"Sl,IRN,Ack No,Ack Date,Doc No,Doc Type,Doc Date,Value,Buyer GSTIN,Buyer Name,Signed QR Code,E-Ref No",
                                 "1,a1b2c3,112410000012345,2024-05-15 10:30:00,S-1,Tax Invoice,15/05/2024,1180,27EEEEE4444E1Z5,""EPSILON TRADERS, PUNE"",eyJhbGciOiJSUzI1NiJ9.e30.c2ln,"})
        Main.EINVOICEToolStripMenuItem.PerformClick()
        Dim Frm As eInvoice = Global.My.MyProject.Forms.eInvoice
        Frm.BtnImport.PerformClick()
        Frm.TxtImpPath.Text = Csv
        Frm.BtnImportM.PerformClick()
        Assert.True("a1b2c3" = Tool.GetValue(Tool.structY.Con, "SELECT IRN FROM GSALE WHERE BILL='S-1'", True), String.Join(" | ", Dialogs.Shown))
        Assert.Equal("eyJhbGciOiJSUzI1NiJ9.e30.c2ln", Tool.GetValue(Tool.structY.Con, "SELECT SIGNQRCD FROM GSALE WHERE BILL='S-1'", True))
        Frm.Close()
    End Sub

    <Fact>
    Public Sub EInvoiceCsv_BlankLastLineIsSkipped()
        ImportSalesSheet(Root)
        Dim Csv As String = Path.Combine(Root, "einvoices.csv")
        File.WriteAllLines(Csv, {"Sl,IRN,Ack No,Ack Date,Doc No,Doc Type,Doc Date,Value,Buyer GSTIN,Buyer Name,Signed QR Code,E-Ref No",
                                 "1,a1b2c3,112410000012345,2024-05-15 10:30:00,S-1,Tax Invoice,15/05/2024,1180,27EEEEE4444E1Z5,EPSILON TRADERS,eyJhbGciOiJSUzI1NiJ9.e30.c2ln,", ""})
        Main.EINVOICEToolStripMenuItem.PerformClick()
        Dim Frm As eInvoice = Global.My.MyProject.Forms.eInvoice
        Frm.BtnImport.PerformClick()
        Frm.TxtImpPath.Text = Csv
        Frm.BtnImportM.PerformClick()
        Assert.Equal("a1b2c3", Tool.GetValue(Tool.structY.Con, "SELECT IRN FROM GSALE WHERE BILL='S-1'", True))
        Assert.Contains(Dialogs.Shown, Function(M) M.Contains("'1' invoice records are updated"))
        Frm.Close()
    End Sub

    ''' <summary>A GSTR-2B B2B line of May 2024 as olgst.exe's import writes it into GSTR2BMAST.</summary>
    Private Shared Sub Gstr2bLine(ByVal Id As Integer, ByVal BillNo As String, ByVal Gstin As String)
        Tool.DBQuery(Tool.structY.Con, "INSERT INTO GSTR2BMAST (TABID,ASSID,CMONTH,LBLTITLE,BILLNO,BILLDATE,BILLDATESTR,PGSTIN,PNAME,TOTALVAL,GSTR2BMATCHFLAG,ISAMEND,FINYEAR) VALUES (" &
                     Id & ",1,5,'B2B','" & BillNo & "',20240510,'10/05/2024','" & Gstin & "','GAMMA SUPPLIERS',1180,'N',0,2024)", False)
    End Sub

    <Fact>
    Public Sub Gstr2b_MatchesThePurchaseWithTheSameGstinAndInvoiceNo()
        ' The purchase invoices of the GST module (IMPUINVMAST) and the department's 2B lines of May.
        For Each Inv As String() In {New String() {"1", "G/101"}, New String() {"2", "G/102"}}
            Tool.DBQuery(Tool.structY.Con, "INSERT INTO IMPUINVMAST (TABID,ASSID,CMONTH,LBLTITLE,INVTYPE,ISAMEND,INVNO,INVDATE,INVDATESTR,PGSTIN,PNAME,TOTALVAL,GSTR2BMATCHFLAG,FINYEAR) VALUES (" &
                         Inv(0) & ",1,5,'B2B','1',0,'" & Inv(1) & "',20240510,'10/05/2024','24CCCCC2222C1Z5','GAMMA SUPPLIERS',1180,'N',2024)", False)
        Next
        Gstr2bLine(1, "G/101", "24CCCCC2222C1Z5")
        Gstr2bLine(2, "G/102", "24ZZZZZ9999Z1Z5")
        Dim Frm As New GSTR2B
        Frm.FormFlag2A2B = 2
        Frm.Show()
        Frm.cmbMonth.SelectedIndex = Frm.cmbMonth.Items.IndexOf("May")
        Frm.BtnProceed.PerformClick()
        Frm.BtnMatchdata.PerformClick()
        Assert.True("Y" = Tool.GetValue(Tool.structY.Con, "SELECT GSTR2BMATCHFLAG FROM IMPUINVMAST WHERE INVNO='G/101'", True), String.Join(" | ", Dialogs.Shown))
        Assert.Equal("Y", Tool.GetValue(Tool.structY.Con, "SELECT GSTR2BMATCHFLAG FROM GSTR2BMAST WHERE TABID=1", True))
        Assert.Equal("052024", Tool.GetValue(Tool.structY.Con, "SELECT GSTR2BPERIOD FROM IMPUINVMAST WHERE INVNO='G/101'", True))
        ' Same invoice number, another GSTIN: not matched.
        Assert.Equal("N", Tool.GetValue(Tool.structY.Con, "SELECT GSTR2BMATCHFLAG FROM IMPUINVMAST WHERE INVNO='G/102'", True))
        Frm.Close()
    End Sub

    <Fact>
    Public Sub EWayBill_JsonOfASavedInvoiceHoldsItsGoodsTaxAndVehicle()
        ImportSalesSheet(Root)
        Dim Srno As Integer = Num(Tool.structY, "SELECT SRNO FROM GSALE WHERE BILL='S-1'")
        ' As the sales invoice's e-way bill button opens it.
        Dim Frm As EBILLEntry = Global.My.MyProject.Forms.EBILLEntry
        Frm.CloseMe = False : Frm.EWBSUPPLYFLAG = EBILLEntry.EWB_OUTWARD : Frm.AmTabId = Srno
        Frm.Show()
        Assert.True("S-1" = Frm.txtDocNo.Text, String.Join(" | ", Dialogs.Shown))
        Frm.cmbTransType.SelectedIndex = 1
        Frm.txtVehicleNo.Text = "MH12AB1234" : Frm.txtDistance.Text = "120"
        Frm.btnJsonGenerate.PerformClick()
        Dim Json As String = Path.Combine(Tool.REPORTPATH, "24_1_EWBULK_27AAAAA0000A1Z5.json")
        Assert.True(File.Exists(Json), String.Join(" | ", Dialogs.Shown))
        Dim Bill = Newtonsoft.Json.Linq.JObject.Parse(File.ReadAllText(Json))("billLists")(0)
        Assert.Equal("S-1", Bill("docNo").ToString)
        Assert.Equal("27EEEEE4444E1Z5", Bill("toGstin").ToString)
        Assert.Equal("MH12AB1234", Bill("vehicleNo").ToString)
        Assert.Equal(90.0, CDbl(Bill("cgstValue")))
        Assert.Equal("STEEL ROD", Bill("itemList")(0)("productName").ToString, True)
        Frm.Close()
    End Sub

    <Fact>
    Public Sub IncomeTaxOnline_WritesOletaxTxtWhereOletaxReadsIt()
        GSTOLModule.MAINUPDTPATH = Path.Combine(Root, "UPDTFILE")
        GSTOLModule.AssPAN = "AAAPA1234A" : GSTOLModule.AssITPassword = "itpass" : GSTOLModule.AssName = "ONLINE TRADERS"
        GSTOLModule.AssStatus = "Individual" : GSTOLModule.AssDob = "01/01/1980" : GSTOLModule.ASSUPDTPATH = ""
        Tool.AssYear = 2024
        Try
            ETOLModule.CallOLEtaxModule("AISDATA")
        Finally
            Tool.CloseProcessAll("oletax")
        End Try
        ' oletax.exe reads <its folder>\UPDTFILE\A<assessee id in 5 digits>\<AY-1>\oletax.txt: 13 encoded lines.
        Dim Txt As String = Path.Combine(Root, "UPDTFILE", "A00001", "2023", "oletax.txt")
        Assert.True(File.Exists(Txt), String.Join(" | ", Directory.GetFiles(Root, "*", SearchOption.AllDirectories)))
        Dim Lines() As String = File.ReadAllLines(Txt).Select(Function(L) NEntry.DeConv2SecText(L)).ToArray
        Assert.Equal({"1", "AAAPA1234A", "itpass", "1", "AAAPA1234A", "ONLINE TRADERS", "Individual", "01/01/1980", "AISDATA", "N", "Y"}, Lines.Take(11).ToArray)
    End Sub
End Class
