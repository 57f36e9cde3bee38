Imports ValriLio

''' <summary>
''' What an entry keeps and shows, in a company opened as a user opens it behind the
''' licence check (Company → New → Proceed → MDISAcc), through the windows its menu items open.
''' </summary>
Public Class EntryKeepTests

    Private Shared LoggedIn As Boolean

    Public Sub New()
        Runtime.CompilerServices.RuntimeHelpers.RunClassConstructor(GetType(StartChainTests).TypeHandle)
        Dialogs.Watch()
        Dialogs.Shown.Clear()
        Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.DefaultThreadCurrentCulture
        If Not LoggedIn Then Run(New Login, "GetLoginValue")
        LoggedIn = True
    End Sub

    Private Shared Sub Run(ByVal Frm As Object, ByVal Method As String, ParamArray Args() As Object)
        Frm.GetType.GetMethod(Method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).Invoke(Frm, Args)
    End Sub

    Private Shared ReadOnly Property Main As MDISAcc
        Get
            Return Global.My.MyProject.Forms.MDISAcc
        End Get
    End Property

    Private Shared Sub Menu(ByVal Item As ToolStripMenuItem)
        Item.PerformClick()
        Application.DoEvents()
    End Sub

    Private Shared Function Group(ByVal Name As String) As Integer
        Return Val(Tool.GetValue(Tool.structC.Con, "SELECT SRNO FROM ACCOUNT WHERE NAME = '" & Name & "'"))
    End Function

    ''' <summary>An account saved through Ledger Accounts (Party) with no agent; returns its SRNO.</summary>
    Private Shared Function Account(ByVal Name As String, ByVal Type As Integer, ByVal DbSch As String, ByVal CrSch As String) As Integer
        Menu(Main.LedgerAccounToolStripMenuItem)
        Dim Frm As Party = Global.My.MyProject.Forms.Party
        Frm.BtnNew.PerformClick()
        Frm.TxtAccNAME.Text = Name
        Frm.CboPType.SelectedIndex = Type - 1
        Frm.TxtDbSch.SetHelpValue(Group(DbSch))
        Frm.TxtCrSch.SetHelpValue(Group(CrSch))
        Frm.CboState.Text = "MAHARASHTRA"
        Frm.Btnsave.PerformClick()
        Frm.Close()
        Return Val(Tool.GetValue(Tool.structC.Con, "SELECT SRNO FROM PARTY WHERE NAME = '" & Name & "'"))
    End Function

    ''' <summary>
    ''' A cash payment dated 21/07/2024 saved through CASH PAID, then New offers that date and the
    ''' window closes; an account modified with no agent keeps its due days, short name, TDS option
    ''' and shipping address.
    ''' </summary>
    <Fact>
    Public Sub CBookNextDateAndPartyModifyWithoutAgent()
        Dim Cmp As Company = Opened("ENTRY KEEP LTD", "27AABCK1234F1Z5")
        Dim Cash As Integer = Account("CASH", Transactions.T_CASH, "Current assets", "Liabilities")
        Dim Ram As Integer = Account("RAM TRADERS", Transactions.T_CUSTOMER, "Sundry debtors - customer", "Liabilities")

        Menu(Main.CASHPAIDToolStripMenuItem)
        Dim Book As CBook = Global.My.MyProject.Forms.CBook
        Book.BtnNew.PerformClick()
        Book.TxtCash.SetHelpValue(Cash)
        Book.DtDate.Text = "21/07/2024"
        Book.DgParty.CurrentCell = Book.DgParty.Rows.Cast(Of DataGridViewRow).First(Function(R) Val(R.Cells(Book.DgPSrNo.Name).Value & "") = Ram).Cells(Book.DgPName.Name)
        Run(Book, "DgParty_CellDoubleClick", Book.DgParty, Nothing)
        Book.TxtAMOUNT.Text = "250"
        Book.Btnsave.PerformClick()
        Book.BtnNew.PerformClick()
        Assert.Equal("21/07/2024", Book.DtDate.Text)
        Book.DtDate.Focus()
        Book.Close()
        Assert.True(Book.IsDisposed, "the cash book stayed open")

        Menu(Main.LedgerAccounToolStripMenuItem)
        Dim Frm As Party = Global.My.MyProject.Forms.Party
        Frm.DgLedger.CurrentCell = Frm.DgLedger.Rows.Cast(Of DataGridViewRow).First(Function(R) Val(R.Cells(Frm.DgSRNO.Name).Value & "") = Ram).Cells(Frm.DgNAME.Name)
        Frm.BtnMod.PerformClick()
        Frm.TxtDueDay.Text = "30"
        Frm.txtShortNm.Text = "RAMT"
        Frm.ChkTDS.Checked = True : Frm.txtSbuildno.Text = "B-12"
        Frm.Btnsave.PerformClick()
        Assert.Equal("30|RAMT|1|B-12", Tool.GetValue(Tool.structC.Con, "SELECT DUEDAY & '|' & SHORTNM & '|' & TTYPE & '|' & SBUILDNO FROM PARTY WHERE SRNO = " & Ram) & "")

        Finish(Cmp)
    End Sub

    ''' <summary>
    ''' New of CASH PAID and of CHEQUE ENTRY (the bank book) opens the entry with Save in
    ''' reach: at Save's place the entry panel lies on top, not the payment-type panel pnlPayType.
    ''' </summary>
    <Fact>
    Public Sub CashAndBankBookNewShowTheEntryAtSave()
        Dim Cmp As Company = Opened("PAY TYPE LTD", "27AABCP1234F1Z5")
        Dim Bank As Integer = Account("CITY BANK", Transactions.T_BANK, "Current assets", "Liabilities")
        Menu(Main.CASHPAIDToolStripMenuItem)
        Dim Cash As CBook = Global.My.MyProject.Forms.CBook
        Cash.BtnNew.PerformClick()
        Assert.Same(Cash.pnlEntrMain, Cash.PnlCashEntry.GetChildAtPoint(Cash.pnlEntrMain.Location + CType(Cash.Btnsave.Location, Drawing.Size), GetChildAtPointSkip.Invisible))
        Cash.Close()
        Menu(Main.CHEQUEENTRYToolStripMenuItem)
        Dim Book As BBook = Global.My.MyProject.Forms.BBook
        Book.CboBank.SetHelpValue(Bank)
        Book.BtnProceed.PerformClick()
        Book.BtnNew.PerformClick()
        Assert.Same(Book.pnlEntrMain, Book.PnlPaySlip.GetChildAtPoint(Book.pnlEntrMain.Location + CType(Book.Btnsave.Location, Drawing.Size), GetChildAtPointSkip.Invisible))
        Finish(Cmp)
    End Sub

    ''' <summary>A new company (year 2024) opened with Proceed, as a user opens it behind the licence check.</summary>
    Private Shared Function Opened(ByVal Name As String, ByVal GstNo As String) As Company
        Tool.CurrYear = 2024
        Dim Cmp As New Company
        Cmp.Show()
        Cmp.BtnNew.PerformClick()
        Cmp.TXTCNAME.Text = Name
        Cmp.txtGSTNo.Text = GstNo
        Run(Cmp, "txtGSTNo_Leave", Cmp.txtGSTNo, EventArgs.Empty)
        Cmp.TxtASFormat.SetHelpValue(1)
        Cmp.Btnsave.PerformClick()
        Cmp.DgCmpList.CurrentCell = Cmp.DgCmpList.Rows.Cast(Of DataGridViewRow).First(Function(R) R.Cells(Cmp.DgNAME.Name).Value = Name).Cells(Cmp.DgNAME.Name)
        Global.My.MyProject.Forms.MDISAcc = Nothing
        Cmp.BtnProceed.PerformClick()
        Return Cmp
    End Function

    ''' <summary>Closes the test's windows, hides its MDISAcc and closes Company.</summary>
    Private Shared Sub Finish(ByVal Cmp As Company)
        For Each F In Application.OpenForms.Cast(Of Form).Where(Function(x) x IsNot Main AndAlso x IsNot Cmp AndAlso Not x.GetType.Name.Contains("MessageBox")).ToList : F.Close() : Next
        Main.Hide()
        Cmp.Close()
    End Sub
End Class
