Imports ValriLio

''' <summary>
''' Pre-GST debit and credit notes (DCNote), ITC reversals (GITCR), the production plan
''' (GProdPlan), the GST calculator (GSTCalc) and the pre-GST and agency clearances (ClrINVOICE,
''' GBNClrINVOICE) of a company year, behind the licence check, on databases CreateDB builds.
''' </summary>
Public Class NotesClearanceTests
    Implements IDisposable

    Private ReadOnly Saved() As Object = {Tool.EXEPATH, Tool.LanFilePath, Tool.eSUPPORTPATH, Tool.DATAPATH, Tool.COMPPATH, Tool.YEARPATH, Tool.CurrYear, Tool.CompanyID, Tool.structM, Tool.structC, Tool.structY, Tool.SetupArr, Tool.BLANKREPORTPATH, Tool.REPORTPATH}
    Private Shared ReadOnly Support As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ASUPPORT")
    Private ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "ValriLioNotes" & Guid.NewGuid.ToString("N"))

    ''' <summary>Company 1, year 2024, its databases open as the program's structM/structC/structY.</summary>
    Public Sub New()
        Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "sShortDate", "dd/MM/yyyy")
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
        Directory.CreateDirectory(Root)
        Tool.EXEPATH = Root : Tool.LanFilePath = Root : Tool.eSUPPORTPATH = Support
        Tool.BLANKREPORTPATH = Support & "\SACCREPORT" : Tool.REPORTPATH = Root
        Tool.DATAPATH = Root & "\ADATA" : Tool.COMPPATH = Tool.DATAPATH & "\1" : Tool.YEARPATH = Tool.COMPPATH & "\2024"
        Tool.CurrYear = 2024 : Tool.CompanyID = 1
        CreateDB.CheckDatabase(2) : CreateDB.CheckDatabase(3) : CreateDB.CheckDatabase(4)
        Dim Pswd As String = ";Jet OLEDB:Database Password=" & RegTool.MstrPswd
        Tool.structM.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Tool.DATAPATH & "\MASTERS.MDB" & Pswd)
        Tool.structC.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Tool.COMPPATH & "\ACCDATA.MDB" & Pswd)
        Tool.structY.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Tool.YEARPATH & "\ACCYEAR.MDB" & Pswd)
        DateModule.SetSystemDateSeting()
        Tool.DBQuery(Tool.structM.Con, "INSERT INTO COMPANY (SRNO,NAME,GSTNO) VALUES (1,'NOTES TRADERS','27AAACN1234A1Z5')", False)
        Tool.SetCompArr(1)
        Dialogs.Watch()
        Dialogs.Shown.Clear()
        Global.My.MyProject.Forms.MDISAcc = Nothing
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each F In Application.OpenForms.Cast(Of Form).Where(Function(x) Not x.GetType.Name.Contains("MessageBox")).ToList : F.Dispose() : Next
        Tool.structM.Con.Close() : Tool.structC.Con.Close() : Tool.structY.Con.Close()
        Tool.EXEPATH = Saved(0) : Tool.LanFilePath = Saved(1) : Tool.eSUPPORTPATH = Saved(2)
        Tool.DATAPATH = Saved(3) : Tool.COMPPATH = Saved(4) : Tool.YEARPATH = Saved(5)
        Tool.CurrYear = Saved(6) : Tool.CompanyID = Saved(7)
        Tool.structM = Saved(8) : Tool.structC = Saved(9) : Tool.structY = Saved(10) : Tool.SetupArr = Saved(11) : Tool.BLANKREPORTPATH = Saved(12) : Tool.REPORTPATH = Saved(13)
    End Sub

    ''' <summary>An account as the program keeps it: its PARTY row and its BALANCE row of the year.</summary>
    Private Shared Function Account(ByVal Name As String, ByVal Type As Integer) As Integer
        Dim Id As Integer = Tool.GetNextId(Tool.structC.Con, "PARTY", -1)
        Tool.DBQueryP(Tool.structC.Con, "INSERT INTO PARTY (SRNO,NAME,TYPE) VALUES (?,?,?)", Id, Name, Type)
        Tool.DBQueryP(Tool.structY.Con, "INSERT INTO BALANCE (SRNO,PARTYNM,TYPE) VALUES (?,?,?)", Id, Name, Type)
        Tool.UpdtDBNullField(Tool.structY.Con, "BALANCE", " SRNO=" & Id)
        Return Id
    End Function

    Private Shared Function Value(ByVal Sql As String, ParamArray Args() As Object) As Double
        Return Val(Tool.GetValueP(Tool.structY.Con, Sql, Args))
    End Function

    Private Shared Function Bal(ByVal Field As String, ByVal Id As Integer) As Double
        Return Value("SELECT " & Field & " FROM BALANCE WHERE SRNO = ?", Id)
    End Function

    ''' <summary>The note window the MDISAcc menu item opens, with a note of Amount entered and saved.</summary>
    Private Shared Function Note(ByVal Item As ToolStripMenuItem, ByVal Party As Integer, ByVal Acc As Integer, ByVal Amount As String) As DCNote
        Item.PerformClick()
        Dim Frm As DCNote = Application.OpenForms.OfType(Of DCNote).Last
        Frm.BtnNew.PerformClick()
        Frm.DtDATE.Text = "12/07/2024" : Frm.TxtNOTE.Text = "D1"
        If Party > 0 Then Frm.TxtPartyNm.SetHelpValue(Party)
        Frm.TxtNAccNm.SetHelpValue(Acc) : Frm.TxtAMOUNT.Text = Amount
        Frm.Btnsave.PerformClick()
        Return Frm
    End Function

    <Fact>
    Public Sub DCNote_DebitNotePostsToBothAccountsAndRemovalTakesItBack()
        Dim Customer As Integer = Account("RAM TRADERS", Transactions.T_CUSTOMER)
        Dim RateDiff As Integer = Account("RATE DIFFERENCE", Transactions.T_SALES)
        Dim Frm As DCNote = Note(Global.My.MyProject.Forms.MDISAcc.DEBITNOTEToolStripMenuItem, Customer, RateDiff, "500")
        Assert.Equal({500.0, 0, 0, 500.0}, {Bal("DBBAL", Customer), Bal("CRBAL", Customer), Bal("DBBAL", RateDiff), Bal("CRBAL", RateDiff)})
        Assert.Equal(500.0, Value("SELECT AMOUNT FROM LEDGER WHERE ENTTYPE = ? AND DBACC = ? AND CRACC = ?", Transactions.L_DNOTE, Customer, RateDiff))
        Assert.Equal(-500.0, Value("SELECT AMOUNT FROM LEDGER WHERE ENTTYPE = ? AND DBACC = ? AND CRACC = ?", Transactions.L_DNOTE, RateDiff, Customer))
        Assert.Equal(1, Frm.DGrdLst.RowCount)
        ' Modified to 300: the old posting is taken back first.
        Frm.BtnMod.PerformClick() : Frm.TxtAMOUNT.Text = "300" : Frm.Btnsave.PerformClick()
        Assert.Equal({300.0, 300.0}, {Bal("DBBAL", Customer), Bal("CRBAL", RateDiff)})
        Assert.Equal(2.0, Value("SELECT COUNT(*) FROM LEDGER"))
        Dialogs.Yes.Add("REMOVE THIS NOTE")
        Frm.BtnRem.PerformClick()
        Assert.Equal({0.0, 0.0, 0.0}, {Bal("DBBAL", Customer), Bal("CRBAL", RateDiff), Value("SELECT COUNT(*) FROM LEDGER") + Value("SELECT COUNT(*) FROM [NOTE]")})
    End Sub

    <Fact>
    Public Sub DCNote_CreditNoteCreditsTheParty()
        Dim Supplier As Integer = Account("KAVERI MILLS", Transactions.T_SUPPLIER)
        Dim Discount As Integer = Account("DISCOUNT", Transactions.T_SALES)
        Note(Global.My.MyProject.Forms.MDISAcc.CREDITNOTEToolStripMenuItem, Supplier, Discount, "250")
        Assert.Equal({0.0, 250.0, 250.0, 0}, {Bal("DBBAL", Supplier), Bal("CRBAL", Supplier), Bal("DBBAL", Discount), Bal("CRBAL", Discount)})
        Assert.Equal(250.0, Value("SELECT AMOUNT FROM LEDGER WHERE ENTTYPE = ? AND DBACC = ?", Transactions.L_CNOTE, Discount))
    End Sub

    <Fact>
    Public Sub DCNote_NoteWithoutPartyIsRefusedAndNothingPosted()
        Dim RateDiff As Integer = Account("RATE DIFFERENCE", Transactions.T_SALES)
        Dim Frm As DCNote = Note(Global.My.MyProject.Forms.MDISAcc.DEBITNOTEToolStripMenuItem, 0, RateDiff, "500")
        Assert.Contains("PLEASE SELECT PARTY FROM THE LIST !", Dialogs.Shown)
        Assert.True(Frm.PnlEntry.Visible)
        Assert.Equal(0.0, Value("SELECT COUNT(*) FROM [NOTE]") + Bal("CRBAL", RateDiff))
    End Sub

    ''' <summary>A cash receipt of 10/08/2024 from the party, saved through CBook's entry panel (left open for the next entry).</summary>
    Private Shared Function ReceiveCash(ByVal Cash As Integer, ByVal PartyId As Integer, ByVal Amount As Double) As CBook
        Dim Frm As New CBook With {.OptionFlag = Transactions.BPAYSLIP_CRECEIVED}
        Frm.Show()
        Frm.BtnNew.PerformClick()
        Frm.TxtCash.SetHelpValue(Cash)
        Frm.DtDate.Text = "10/08/2024"
        Dim Row = Frm.DgParty.Rows.Cast(Of DataGridViewRow).First(Function(R) Val(R.Cells(Frm.DgPSrNo.Name).Value & "") = PartyId)
        Frm.DgParty.CurrentCell = Row.Cells(Frm.DgPName.Name)
        GetType(CBook).GetMethod("DgParty_CellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Frm, {Frm.DgParty, Nothing})
        Frm.TxtAMOUNT.Text = Amount.ToString
        Frm.Btnsave.PerformClick()
        Return Frm
    End Function

    <Fact>
    Public Sub ClrINVOICE_CashReceiptClearsPreGSTInvoicesFullyThenPartly()
        Dim Cash As Integer = Account("CASH", Transactions.T_CASH)
        Dim Customer As Integer = Account("RAM TRADERS", Transactions.T_CUSTOMER)
        For Each Inv In {({1, "15", "20240520", 1000}), ({2, "16", "20240610", 500})}
            Tool.DBQueryP(Tool.structY.Con, "INSERT INTO SALE (SRNO,BILL,[DATE],PARTY,AMOUNT,DISCOUNT,CLRAMT,INTEREST,DUMMAMT,STATUS) VALUES (?,?,?,?,?,0,0,0,0,1)", Inv(0), Inv(1), Inv(2), Customer, Inv(3))
            Tool.UpdtDBNullField(Tool.structY.Con, "SALE", " SRNO=" & Inv(0))
        Next
        Dim Book As CBook = ReceiveCash(Cash, Customer, 1200)
        Book.BtnBack.PerformClick()
        Book.btnOldInvClear.PerformClick()
        Dim Clr As ClrINVOICE = Application.OpenForms.OfType(Of ClrINVOICE).Last
        Assert.False(Book.Enabled)
        Assert.Equal({1000.0, 500.0}, Clr.DgSInv.Rows.Cast(Of DataGridViewRow).Select(Function(R) CDbl(R.Cells(Clr.DgPending.Name).Value)).ToArray)
        Clr.DgSInv.Rows(0).Cells(Clr.DgClr.Name).Value = 1000 : Clr.DgSInv.Rows(1).Cells(Clr.DgClr.Name).Value = 200
        Clr.BtnSave.PerformClick()
        Assert.True(Book.Enabled)
        Dim CBookId As Integer = Val(Book.DGrdLst.CurrentRow.Cells(Book.DgSRNO.Name).Value)
        Assert.Equal(1200.0, Value("SELECT SUM(AMOUNT) FROM IPAID WHERE GFLAG <> 'Y' AND BOPT = 2 AND FLAG = 2 AND TYPE = 1 AND BLINK = ?", CBookId))
        Assert.Equal({1000.0, 3.0, 200.0, 2.0}, {Value("SELECT CLRAMT FROM SALE WHERE SRNO = 1"), Value("SELECT STATUS FROM SALE WHERE SRNO = 1"), Value("SELECT CLRAMT FROM SALE WHERE SRNO = 2"), Value("SELECT STATUS FROM SALE WHERE SRNO = 2")})
        ' Opened again, the entry shows what it cleared, and clearing less takes the rest back.
        Book.btnOldInvClear.PerformClick()
        Clr = Application.OpenForms.OfType(Of ClrINVOICE).Last
        Assert.Equal({1000.0, 200.0}, Clr.DgSInv.Rows.Cast(Of DataGridViewRow).Select(Function(R) CDbl(R.Cells(Clr.DgClr.Name).Value)).ToArray)
        Clr.DgSInv.Rows(1).Cells(Clr.DgClr.Name).Value = 0
        Clr.BtnSave.PerformClick()
        Assert.Equal({0.0, 1.0, 1.0}, {Value("SELECT CLRAMT FROM SALE WHERE SRNO = 2"), Value("SELECT STATUS FROM SALE WHERE SRNO = 2"), Value("SELECT COUNT(*) FROM IPAID")})
    End Sub

    <Fact>
    Public Sub GBNClrINVOICE_CashReceiptClearsTheAgencyVouchersCommission()
        Dim Cash As Integer = Account("CASH", Transactions.T_CASH)
        Dim Supplier As Integer = Account("KAVERI MILLS", Transactions.T_SUPPLIER)
        Tool.DBQueryP(Tool.structY.Con, "INSERT INTO GINVPAID (SRNO,VCHRNO,IDATE,SUPID,SUPNM,CUSTNM,TAGCOMM,PAGDED,PCLRAMT,PPENDAMT,STATUS) VALUES (1,'V1','20240601',?,'KAVERI MILLS','BHARAT STORES',300,50,0,250,1)", Supplier)
        Tool.UpdtDBNullField(Tool.structY.Con, "GINVPAID", " SRNO=1")
        Dim Book As CBook = ReceiveCash(Cash, Supplier, 250)
        ' The button stands on the entry panel, which stays open for the next entry.
        Book.btnAgencyVoucherClearance.PerformClick()
        Dim Clr As GBNClrINVOICE = Application.OpenForms.OfType(Of GBNClrINVOICE).Last
        Assert.Equal(250.0, CDbl(Clr.DgVchr.Rows(0).Cells(Clr.DgPending.Name).Value))
        Clr.DgVchr.Rows(0).Cells(Clr.DgClr.Name).Value = 250
        Clr.BtnSave.PerformClick()
        Dim CBookId As Integer = Val(Book.DGrdLst.CurrentRow.Cells(Book.DgSRNO.Name).Value)
        Assert.Equal({250.0, 2.0, Cash}, {Value("SELECT AMOUNT FROM GVPAID WHERE FLAG = 1 AND SLINK = 1 AND BLINK = ?", CBookId), Value("SELECT BOPT FROM GVPAID"), Value("SELECT BOPTID FROM GVPAID")})
        ' The commission of 300, less 50 deducted, is cleared in full.
        Assert.Equal({250.0, 0.0, 3.0}, {Value("SELECT PCLRAMT FROM GINVPAID"), Value("SELECT PPENDAMT FROM GINVPAID"), Value("SELECT STATUS FROM GINVPAID")})
        Assert.True(Book.Enabled)
    End Sub

    <Fact>
    Public Sub GSTCalc_TaxOnAnAmountAtARate()
        Dim Frm As New GSTCalc
        Frm.Show()
        Frm.TxtAmount.Text = "1000" : Frm.TxtRate.Text = "18"
        Assert.Equal({"90.00", "90.00", "0.00", "1180.00"}, {Frm.TxtCGST.Text, Frm.TxtSGST.Text, Frm.TxtIGST.Text, Frm.TxtTotal.Text})
        Frm.ChkInterState.Checked = True
        Assert.Equal({"0.00", "0.00", "180.00", "1180.00"}, {Frm.TxtCGST.Text, Frm.TxtSGST.Text, Frm.TxtIGST.Text, Frm.TxtTotal.Text})
    End Sub

    <Fact>
    Public Sub GITCR_ReversalOfAMonthIsInTheGSTR2Export()
        Dim Frm As New GITCR
        Frm.Show()
        Frm.CboMonth.SelectedIndex = 1
        ' (b) rule 42(1)(m): central and state tax reversed in May.
        Frm.DgITC.Rows(1).Cells("DgCAMT").Value = 45 : Frm.DgITC.Rows(1).Cells("DgSAMT").Value = 45
        Frm.BtnSave.PerformClick()
        Frm.Close()
        Dim Exp As New GGEXPORT With {.OptionFlag = 2}
        Exp.Show()
        Exp.RdMonthly.Checked = True : Exp.CboMonth.SelectedIndex = 1
        Exp.RdCSV.Checked = True : Exp.ChkAll2.Checked = True
        Exp.BtnImport.PerformClick()
        Dim Lines As String() = File.ReadAllLines(Path.Combine(Root, "ITCRMay_G2.CSV"))
        Assert.Equal("(b) Amount in terms of rule 42 (1) (m),,0.00,45.00,45.00,0.00", Lines(2))
        Assert.StartsWith("(a) Amount in terms of rule 37 (2),,", Lines(1))
        Exp.Close()
    End Sub

    <Fact>
    Public Sub GProdPlan_PlanIsSavedAllPendingAndListed()
        Dim Goods As Integer = Tool.GetNextId(Tool.structC.Con, "GGOODS", -1)
        Tool.DBQueryP(Tool.structC.Con, "INSERT INTO GGOODS (SRNO,NAME) VALUES (?,'COTTON SHIRT')", Goods)
        Dim Frm As New GProdPlan
        Frm.Show()
        Frm.BtnNew.PerformClick()
        Frm.DtDate.Text = "15/06/2024" : Frm.TxtPlanNo.Text = "P1" : Frm.TxtExecNm.Text = "RAMESH"
        Frm.TxtGoodsNm.SetHelpValue(Goods) : Frm.TxtQty.Text = "250"
        Frm.Btnsave.PerformClick()
        Assert.Equal("20240615|P1|RAMESH|" & Goods & "|COTTON SHIRT|250|0|250", Tool.GetValue(Tool.structY.Con, "SELECT PDATE & '|' & PLANNO & '|' & EXECNM & '|' & GOODS & '|' & GNAME & '|' & QTY & '|' & CLRQTY & '|' & PENDQTY FROM GPRODPLAN", False))
        Assert.Equal(1, Frm.DGrdLst.RowCount)
        Assert.False(Frm.PnlEntry.Visible)
    End Sub

    <Fact>
    Public Sub GProdPlan_PlanWithoutGoodsIsRefused()
        Dim Frm As New GProdPlan
        Frm.Show()
        Frm.BtnNew.PerformClick()
        Frm.DtDate.Text = "15/06/2024" : Frm.TxtPlanNo.Text = "P1" : Frm.TxtQty.Text = "10"
        Frm.Btnsave.PerformClick()
        Assert.Contains("PLEASE SELECT GOODS FROM THE LIST !", Dialogs.Shown)
        Assert.Equal(0.0, Value("SELECT COUNT(*) FROM GPRODPLAN"))
        Assert.True(Frm.PnlEntry.Visible)
    End Sub
End Class
