Imports ValriLio

''' <summary>
''' The bank and cash books, their reports, the statements and the entry locks of a company opened
''' as a user opens it behind the licence check (Company → New → Proceed → MDISAcc), on entries
''' made through the forms its menu items open.
''' </summary>
Public Class BankCashTests

    Private Shared LoggedIn As Boolean

    Public Sub New()
        Runtime.CompilerServices.RuntimeHelpers.RunClassConstructor(GetType(StartChainTests).TypeHandle)
        Dialogs.Watch()
        Dialogs.Shown.Clear()
        Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.DefaultThreadCurrentCulture
        If Not LoggedIn Then Run(New Login, "GetLoginValue")
        LoggedIn = True
        ' Mono paints the help window of a help box once more after a pick closes it; with no handler
        ' that error would close every window (PrintSweepTests lets such paint errors pass the same way).
        RemoveHandler Application.ThreadException, AddressOf PaintFailure
        AddHandler Application.ThreadException, AddressOf PaintFailure
    End Sub

    Private Shared Sub PaintFailure(ByVal sender As Object, ByVal e As Threading.ThreadExceptionEventArgs)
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

    ''' <summary>A new company in the standard account format, opened with Proceed for 2024.</summary>
    Private Shared Function Opened(ByVal Name As String) As Company
        Tool.CurrYear = 2024
        Dim Frm As New Company
        Frm.Show()
        Frm.BtnNew.PerformClick()
        Frm.TXTCNAME.Text = Name
        Frm.txtGSTNo.Text = "27AABCW1234F1Z5"
        Run(Frm, "txtGSTNo_Leave", Frm.txtGSTNo, EventArgs.Empty)
        Frm.TxtASFormat.SetHelpValue(1)
        Frm.Btnsave.PerformClick()
        Frm.DgCmpList.CurrentCell = Frm.DgCmpList.Rows.Cast(Of DataGridViewRow).First(Function(R) R.Cells(Frm.DgNAME.Name).Value = Name).Cells(Frm.DgNAME.Name)
        Global.My.MyProject.Forms.MDISAcc = Nothing
        Frm.BtnProceed.PerformClick()
        Return Frm
    End Function

    ''' <summary>Leaves the company: its menus shut, its windows closed and MDISAcc put aside.</summary>
    Private Shared Sub Finish(ByVal Frm As Company)
        For Each Item As ToolStripDropDownItem In Main.ToolStrip2.Items.OfType(Of ToolStripDropDownItem)
            Item.HideDropDown()
        Next
        For Each F In Application.OpenForms.Cast(Of Form).Where(Function(x) x IsNot Main AndAlso x IsNot Frm AndAlso Not x.GetType.Name.Contains("MessageBox")).ToList : F.Close() : Next
        Main.Hide()
        Frm.Close()
        Tool.CurrYear = 2024
    End Sub

    Private Shared Function Group(ByVal Name As String) As Integer
        Return Val(Tool.GetValue(Tool.structC.Con, "SELECT SRNO FROM ACCOUNT WHERE NAME = '" & Name & "'"))
    End Function

    ''' <summary>An account saved through Ledger Accounts (Party) under the given groups; returns its SRNO.</summary>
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
    ''' The bank book of its menu item, on the bank picked in its bank list (the help window of
    ''' CboBank, as a double click picks it), proceeded to its list.
    ''' </summary>
    Private Shared Function BankBook(ByVal Item As ToolStripMenuItem, ByVal Bank As Integer) As BBook
        Menu(Item)
        Dim Book As BBook = Global.My.MyProject.Forms.BBook
        Book.CboBank.HlpBtn.PerformClick()
        Application.DoEvents()
        Dim Help As DataGridView = Book.CboBank.HlpFrm.Controls("GrdHlp")
        Help.CurrentCell = Help.Rows.Cast(Of DataGridViewRow).First(Function(R) R.Cells(Help.ColumnCount - 1).Value = Bank).Cells(0)
        Book.CboBank.GrdRowSel()
        Book.BtnProceed.PerformClick()
        Return Book
    End Function

    ''' <summary>A bank entry of the party (type "No" of the TDS panel) saved through the entry panel, then picked in the list.</summary>
    Private Shared Function Entry(ByVal Book As BBook, ByVal PartyId As Integer, ByVal Amount As Double) As DataGridViewRow
        Book.BtnNew.PerformClick()
        Book.DtDate.Text = "20/06/2024"
        Book.DgParty.CurrentCell = Book.DgParty.Rows.Cast(Of DataGridViewRow).First(Function(R) Val(R.Cells(Book.DgPSrNo.Name).Value & "") = PartyId).Cells(Book.DgPName.Name)
        Run(Book, "DgParty_CellDoubleClick", Book.DgParty, Nothing)
        Book.TxtAMOUNT.Text = Amount.ToString
        Book.TxtCHQNO.Text = "004512" : Book.RdNo.Checked = True
        Book.Btnsave.PerformClick()
        Book.BtnBack.PerformClick()
        Dim Row As DataGridViewRow = Book.DGrdLst.Rows.Cast(Of DataGridViewRow).Last
        Book.DGrdLst.CurrentCell = Row.Cells(Book.DgPARTYNM.Name)
        Return Row
    End Function

    ''' <summary>
    ''' The bank list lists the bank; the book's list shows the saved
    ''' entries, and the one picked there is cleared against a pre-GST sale (ClrINVOICE) and, as a
    ''' TDS challan, mapped to the deduction it pays (MapDet).
    ''' </summary>
    <Fact>
    Public Sub BBook_PickedEntryIsClearedAndMapped()
        Dim Frm As Company = Opened("BANK BOOK LTD")
        Dim Bank As Integer = Account("CITY BANK", Transactions.T_BANK, "Current assets", "Liabilities")
        Dim Buyer As Integer = Account("NASIK BUYER", Transactions.T_CUSTOMER, "Sundry debtors - customer", "Liabilities")
        Dim Builder As Integer = Account("PUNE BUILDERS", Transactions.T_SUPPLIER, "Sundry debtors - customer", "Liabilities")
        Tool.DBQueryP(Tool.structY.Con, "INSERT INTO SALE (SRNO,BILL,[DATE],PARTY,AMOUNT,DISCOUNT,CLRAMT,INTEREST,DUMMAMT,STATUS) VALUES (1,'15','20240520',?,1000,0,0,0,0,1)", Buyer)
        Tool.UpdtDBNullField(Tool.structY.Con, "SALE", " SRNO=1")
        Dim Book As BBook = BankBook(Main.PAYINSLIPToolStripMenuItem, Bank)
        Assert.Equal("CITY BANK", Book.CboBank.Text)
        Dim Row As DataGridViewRow = Entry(Book, Buyer, 600)
        Assert.Equal({"20/06/2024", "NASIK BUYER", "600"}, {Row.Cells(Book.DDgDate.Name).Value & "", Row.Cells(Book.DgPARTYNM.Name).Value & "", Row.Cells(Book.DgPAMOUNT.Name).Value & ""})
        Assert.True(Book.DgPARTYNM.Visible And Book.DgPAMOUNT.Visible)
        Book.btnOldInvClear.PerformClick()
        Dim Clr As ClrINVOICE = Application.OpenForms.OfType(Of ClrINVOICE).Last
        Clr.DgSInv.Rows(0).Cells(Clr.DgClr.Name).Value = 600
        Clr.BtnSave.PerformClick()
        Assert.Equal(Row.Cells(Book.DgSRNO.Name).Value & "|600", Tool.GetValue(Tool.structY.Con, "SELECT BLINK & '|' & AMOUNT FROM IPAID"))
        Assert.Equal("600", Tool.GetValue(Tool.structY.Con, "SELECT CLRAMT FROM SALE") & "")
        Book.Close()
        Tool.DBQuery(Tool.structY.Con, "INSERT INTO TDSDET (SRNO,PNAME,SECT,PAYAMT,PAYDATE,TDSAMT,LINK) VALUES (1,'PUNE BUILDERS','194C',50000,'20240615',500,0)", False)
        Book = BankBook(Main.CHEQUEENTRYToolStripMenuItem, Bank)
        Row = Entry(Book, Builder, 500)
        Book.BtnMod.PerformClick()
        Book.BtnChalDet.PerformClick()
        Book.BtnMap.PerformClick()
        Dim Map As MapDet = Global.My.MyProject.Forms.MapDet
        Map.DGrdLst.Rows(0).Cells("DgMARK").Value = True
        Map.BtnSave.PerformClick()
        Dim Id As String = Row.Cells(Book.DgSRNO.Name).Value & ""
        Assert.Equal(Id, Tool.GetValue(Tool.structY.Con, "SELECT LINK FROM TDSDET") & "")
        ' The entry modified is saved and its row shows the change.
        Map.Close()
        Book.TxtREMARK.Text = "TDS OF JUNE"
        Book.Btnsave.PerformClick()
        Assert.Equal("TDS OF JUNE", Book.DGrdLst.Rows.Cast(Of DataGridViewRow).Single(Function(R) R.Cells(Book.DgSRNO.Name).Value & "" = Id).Cells(Book.DgREMARK.Name).Value & "")
        Finish(Frm)
    End Sub

    ''' <summary>The pay-in-slip's New keeps its bank, so the multi-entry grid opens on it and takes input, and the slip prints it.</summary>
    <Fact>
    Public Sub BBook_NewKeepsItsBank()
        Dim Frm As Company = Opened("PAY SLIP LTD")
        Dim Bank As Integer = Account("SBI", Transactions.T_BANK, "Current assets", "Liabilities")
        Dim Buyer As Integer = Account("NASIK BUYER", Transactions.T_CUSTOMER, "Sundry debtors - customer", "Liabilities")
        Dim Book As BBook = BankBook(Main.PAYINSLIPToolStripMenuItem, Bank)
        Entry(Book, Buyer, 600)
        Assert.Equal("SBI", Book.CboBank.Text)
        ' The party list opened from a single entry and left leaves the multi-entry grid open to input.
        Book.BtnNew.PerformClick() : Book.BtnPartyHelp.PerformClick() : Book.BtnPartyBack.PerformClick() : Book.BtnBack.PerformClick()
        Book.btnMultiEntry.PerformClick()
        Assert.True(Book.PnlMNew.Visible And Book.PnlMNew.Enabled)
        ' The slip in the special layout, its cheques-per-page box answered with its 12.
        Dim Answer As New Timer With {.Interval = 100}
        AddHandler Answer.Tick, Sub() Application.OpenForms.Cast(Of Form).Where(Function(F) F.Text = "CHEQUE PER PAGE").ToList.ForEach(Sub(F) F.AcceptButton.PerformClick())
        Answer.Start()
        Book.BtnMEBack.PerformClick() : Book.btnSlipPrint.PerformClick() : Book.BtnSlpPrint.PerformClick() : Application.DoEvents()
        Dim Opt As PrintOpt = Global.My.MyProject.Forms.PrintOpt
        Opt.RdSpec.Checked = True : Opt.BtnGnrt.PerformClick()
        Answer.Stop()
        Assert.Contains("BANK : SBI", File.ReadAllText(Opt.LblFlName.Text))
        Finish(Frm)
    End Sub

    ''' <summary>A journal voucher saved through JOURNAL VOUCHER (JVBook).</summary>
    Private Shared Sub Voucher(ByVal DbId As Integer, ByVal CrId As Integer, ByVal Amount As Double)
        Menu(Main.JOURNALVOUCHERToolStripMenuItem)
        Dim Jv As JVBook = Global.My.MyProject.Forms.JVBook
        Jv.BtnNew.PerformClick()
        Jv.DtDate.Text = "15/06/2024"
        Jv.TxtDebit.Text = "DR" : Jv.DbAcId = DbId
        Jv.TxtCredit.Text = "CR" : Jv.CrAcId = CrId
        Jv.TxtAMOUNT.Text = Amount.ToString
        Jv.Btnsave.PerformClick()
        Jv.Close()
    End Sub

    ''' <summary>
    ''' Clicks Button, whose report opens the print options: a timer of this thread generates the
    ''' report there in the format Format (DOS, WINDOW or SPECIAL) and leaves with Back. Returns the
    ''' file Generate wrote.
    ''' </summary>
    Private Shared Function Generate(ByVal Button As Button, ByVal Format As String) As String
        Dim Written As String = "", Failure As Exception = Nothing, Done As Boolean = False
        Dim T As New Timer With {.Interval = 200}
        AddHandler T.Tick, Sub()
                               Dim Opt As PrintOpt = Application.OpenForms("PrintOpt")
                               If Opt Is Nothing OrElse Not Opt.Visible Then Return
                               T.Stop()
                               Try
                                   Opt.RdDos.Checked = Format = "DOS" : Opt.RdWin.Checked = Format = "WINDOW" : Opt.RdSpec.Checked = Format = "SPECIAL"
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
        Return Written
    End Function

    ''' <summary>
    ''' Item 3: the trading account, profit and loss account and balance sheet show their figures in
    ''' a grid that paints, and print them (DOS) with the period day first, in each of the views.
    ''' </summary>
    <Fact>
    Public Sub RTRPLBS_StatementsShowAndPrintTheirFigures()
        Dim Frm As Company = Opened("STATEMENTS LTD")
        Dim Cash As Integer = Account("CASH", Transactions.T_CASH, "Current assets", "Liabilities")
        Dim Sales As Integer = Account("SALES", Transactions.T_SALES, "Trading-Debit", "Trading-Credit")
        Dim Purchase As Integer = Account("PURCHASE", Transactions.T_PURCHASE, "Trading-Debit", "Trading-Credit")
        Dim Rent As Integer = Account("RENT", Transactions.T_EXPENSE, "Expense", "Income")
        Voucher(Cash, Sales, 2000) : Voucher(Purchase, Cash, 400) : Voucher(Rent, Cash, 300)
        For Each Item In {Main.TRADINGACToolStripMenuItem, Main.PROFITLOSSACToolStripMenuItem}
            Menu(Item)
            Dim St As RTRPLBS = Global.My.MyProject.Forms.RTRPLBS
            St.BtnProceed.PerformClick()
            Using Bmp As New Drawing.Bitmap(St.Dg.Width, St.Dg.Height)
                St.Dg.DrawToBitmap(Bmp, New Drawing.Rectangle(0, 0, Bmp.Width, Bmp.Height))
            End Using
            Dim Gross As String = IIf(Item Is Main.TRADINGACToolStripMenuItem, "Gross Profit c/d", "Gross Profit b/d")
            Assert.Contains(St.Dg.Rows.Cast(Of DataGridViewRow), Function(R) Text.RegularExpressions.Regex.IsMatch(R.Cells("DgDebDes").Value & "", ": " & Gross & "\s+1600\.00$"))
            Dim Printed As String = Generate(St.BtnPrint, "DOS")
            Assert.Contains("01/04/2024 - 31/03/2025", Printed)
            Assert.Matches(Gross & "\s+1600\.00", Printed)
            St.RdDblSumm.Checked = True
            St.BtnProceed.PerformClick()
            Printed = Generate(St.BtnPrint, "DOS")
            Assert.Matches(IIf(Item Is Main.TRADINGACToolStripMenuItem, "PURCHASE\s+\|\s+400\.00\|SALES\s+\|\s+2000\.00", "RENT\s+\|\s+300\.00\|Gross Profit b/d\s+\|\s+1600\.00"), Printed)
            St.Close()
        Next
        Finish(Frm)
    End Sub

    ''' <summary>Item 4: the bank and cash books print in DOS format with their entries.</summary>
    <Fact>
    Public Sub RBANKCASH_BankAndCashBooksPrintInDOSFormat()
        Dim Frm As Company = Opened("BANK REPORT LTD")
        Dim Bank As Integer = Account("CITY BANK", Transactions.T_BANK, "Current assets", "Liabilities")
        Dim Cash As Integer = Account("CASH", Transactions.T_CASH, "Current assets", "Liabilities")
        Dim Buyer As Integer = Account("NASIK BUYER", Transactions.T_CUSTOMER, "Sundry debtors - customer", "Liabilities")
        Dim Book As BBook = BankBook(Main.PAYINSLIPToolStripMenuItem, Bank)
        Entry(Book, Buyer, 600)
        Book.Close()
        PayCash(Cash, Buyer, "10/05/2024").Close()
        Menu(Main.BANKBOOKToolStripMenuItem)
        Dim R As RBANKCASH = Global.My.MyProject.Forms.RBANKCASH
        R.txtBank.SetHelpValue(Bank)
        Dim Printed As String = Generate(R.BtnProceed, "DOS")
        Assert.Contains("Thursday 20, June", Printed)
        Assert.Matches("004512\s+NASIK BUYER\s+600\.00", Printed)
        R.Close()
        Menu(Main.CASHBOOKToolStripMenuItem)
        R = Global.My.MyProject.Forms.RBANKCASH
        R.txtBank.SetHelpValue(Cash)
        R.RdBankStat.Checked = True
        Assert.Matches("10/05.*NASIK BUYER.*250\.00", Generate(R.BtnProceed, "DOS"))
        R.Close()
        Finish(Frm)
    End Sub

    ''' <summary>
    ''' The day summary of a bank that a cheque overdraws shows the day's credit balance without a
    ''' minus sign before "Cr", in DOS and window format.
    ''' </summary>
    <Fact>
    Public Sub RBANKCASH_DaySummaryOfAnOverdrawnBankShowsItsCreditBalance()
        Dim Frm As Company = Opened("OVERDRAWN LTD")
        Dim Bank As Integer = Account("CITY BANK", Transactions.T_BANK, "Current assets", "Liabilities")
        Dim Buyer As Integer = Account("NASIK BUYER", Transactions.T_CUSTOMER, "Sundry debtors - customer", "Liabilities")
        Dim Book As BBook = BankBook(Main.CHEQUEENTRYToolStripMenuItem, Bank)
        Entry(Book, Buyer, 600)
        Book.Close()
        Menu(Main.BANKBOOKToolStripMenuItem)
        Dim R As RBANKCASH = Global.My.MyProject.Forms.RBANKCASH
        R.txtBank.SetHelpValue(Bank)
        R.RdDaySum.Checked = True
        Assert.Matches("\|\s+600\.00 Cr", Generate(R.BtnProceed, "DOS"))
        Assert.Matches(">\s*600\.00 Cr", Generate(R.BtnProceed, "WINDOW"))
        R.Close()
        Finish(Frm)
    End Sub

    ''' <summary>A cash payment of 250 to the party saved through CASH PAID (CBook); returns the open window.</summary>
    Private Shared Function PayCash(ByVal Cash As Integer, ByVal PartyId As Integer, ByVal Dt As String) As CBook
        Menu(Main.CASHPAIDToolStripMenuItem)
        Dim Book As CBook = Global.My.MyProject.Forms.CBook
        Book.BtnNew.PerformClick()
        Book.TxtCash.SetHelpValue(Cash)
        Book.DtDate.Text = Dt
        Book.DgParty.CurrentCell = Book.DgParty.Rows.Cast(Of DataGridViewRow).First(Function(R) Val(R.Cells(Book.DgPSrNo.Name).Value & "") = PartyId).Cells(Book.DgPName.Name)
        Run(Book, "DgParty_CellDoubleClick", Book.DgParty, Nothing)
        Book.TxtAMOUNT.Text = "250"
        Book.Btnsave.PerformClick()
        Return Book
    End Function

    ''' <summary>
    ''' Items 5 and 6: the cash book opens without a word, and May locked in 2024 (entry security)
    ''' leaves May of 2018, a year without locks, open to a cash payment.
    ''' </summary>
    <Fact>
    Public Sub CBook_OpensQuietlyAndAYearWithoutLocksTakesEntries()
        Dim Frm As Company = Opened("LOCKED YEARS LTD")
        Dim Users As New FrmNEWUSER
        Users.Show()
        Users.btnnew.PerformClick()
        Users.txtUsrNm.Text = "ADMIN" : Users.txtPwd.Text = "LOCKKEY" : Users.cboUsrType.SelectedIndex = 0
        Users.btnISave.PerformClick()
        Users.Dispose()
        Menu(Main.ENTRYSECURITYToolStripMenuItem)
        Dim Lock As FrmLock = Global.My.MyProject.Forms.FrmLock
        Lock.TxtPass.Text = "LOCKKEY"
        Lock.BtnProceed.PerformClick()
        Lock.ChkCPay5.Checked = True
        Lock.BtnOk.PerformClick()
        Finish(Frm)
        Tool.CurrYear = 2018
        Frm = New Company
        Frm.Show()
        Frm.DgCmpList.CurrentCell = Frm.DgCmpList.Rows.Cast(Of DataGridViewRow).First(Function(R) R.Cells(Frm.DgNAME.Name).Value = "LOCKED YEARS LTD").Cells(Frm.DgNAME.Name)
        Global.My.MyProject.Forms.MDISAcc = Nothing
        Frm.BtnProceed.PerformClick()
        Dim Cash As Integer = Account("CASH", Transactions.T_CASH, "Current assets", "Liabilities")
        Dim Rent As Integer = Account("RENT", Transactions.T_EXPENSE, "Expense", "Income")
        ' Another company for the cash book's list of companies to move an entry to.
        Tool.DBQueryP(Tool.structM.Con, "INSERT INTO COMPANY (SRNO,NAME) VALUES (?,'OTHER LTD')", Tool.GetNextId(Tool.structM.Con, "COMPANY", -1))
        Dim Said As Integer = Dialogs.Shown.Count
        PayCash(Cash, Rent, "10/05/2018").Close()
        Application.DoEvents()
        Assert.DoesNotContain("Data not avaible !", Dialogs.Shown.Skip(Said))
        Assert.DoesNotContain("You can not insert record in this month !", Dialogs.Shown.Skip(Said))
        Assert.Equal("1", Tool.GetValue(Tool.structY.Con, "SELECT COUNT(*) FROM CBOOK") & "")
        Finish(Frm)
    End Sub

    ''' <summary>Item 7: the GST sales register heads its period day first.</summary>
    <Fact>
    Public Sub GPSREG_RegisterHeadsItsPeriodDayFirst()
        Dim Frm As Company = Opened("REGISTER LTD")
        Menu(Main.GSTSALESREGISTERToolStripMenuItem)
        Dim Reg As GPSREG = Global.My.MyProject.Forms.GPSREG
        Assert.Equal("01/04/2024", Reg.DtFrom.Text)
        Assert.Contains("From 01/04/2024 to 30/04/2024", Generate(Reg.BtnProceed, "SPECIAL"))
        Reg.Close()
        Finish(Frm)
    End Sub

    ''' <summary>
    ''' A row of the pay-in-slip's multi-entry grid, on the working date, whose
    ''' party is picked from the list (Enter) and whose amount is then typed, is saved as an entry of
    ''' the bank on that date.
    ''' </summary>
    <Fact>
    Public Sub BBook_MultiEntryRowIsSavedOnItsDate()
        Dim Frm As Company = Opened("MULTI SLIP LTD")
        Dim Bank As Integer = Account("SBI", Transactions.T_BANK, "Current assets", "Liabilities")
        Dim Buyer As Integer = Account("NASIK BUYER", Transactions.T_CUSTOMER, "Sundry debtors - customer", "Liabilities")
        Dim Working As String = Tool.DateTodayStr
        Tool.DateTodayStr = "20240620"
        Try
            Dim Book As BBook = BankBook(Main.PAYINSLIPToolStripMenuItem, Bank)
            Book.btnMultiEntry.PerformClick()
            Book.DgNew.CurrentCell = Book.DgNew(Book.DgNChqNo.Name, 0)
            Run(Book, "DgNew_KeyDown", Book.DgNew, New KeyEventArgs(Keys.Enter))
            Book.DgParty.CurrentCell = Book.DgParty.Rows.Cast(Of DataGridViewRow).First(Function(R) Val(R.Cells(Book.DgPSrNo.Name).Value & "") = Buyer).Cells(Book.DgPName.Name)
            Run(Book, "DgParty_KeyDown", Book.DgParty, New KeyEventArgs(Keys.Enter))
            Book.DgNew.CurrentCell = Book.DgNew(Book.DgNAmt.Name, 0)
            Book.DgNew.BeginEdit(True) : Book.DgNew.EditingControl.Text = "750" : Book.DgNew.EndEdit()
            Book.BtnMESave.PerformClick()
            Assert.Equal($"20240620|{Buyer}|750", Tool.GetValue(Tool.structY.Con, "SELECT [DATE] & '|' & PARTY & '|' & PAMOUNT FROM BBOOK WHERE BANK = " & Bank) & "")
            ' The list shows it, and the book stays on its bank for the next slip.
            Assert.Equal({"20/06/2024", "NASIK BUYER", "SBI"}, {Book.DGrdLst.Rows(0).Cells(Book.DDgDate.Name).Value & "", Book.DGrdLst.Rows(0).Cells(Book.DgPARTYNM.Name).Value & "", Book.CboBank.Text})
        Finally
            Tool.DateTodayStr = Working
        End Try
        Finish(Frm)
    End Sub

    ''' <summary>Print Receipt on a saved pay-in-slip entry opens the print manager on the bank receipt, written with the entry's party, amount, cheque number and bank.</summary>
    <Fact>
    Public Sub BBook_PrintReceiptWritesTheEntrysReceipt()
        Dim Frm As Company = Opened("BANK RECEIPT LTD")
        Dim Bank As Integer = Account("CITY BANK", Transactions.T_BANK, "Current assets", "Liabilities")
        Dim Buyer As Integer = Account("NASIK BUYER", Transactions.T_CUSTOMER, "Sundry debtors - customer", "Liabilities")
        Dim Book As BBook = BankBook(Main.PAYINSLIPToolStripMenuItem, Bank)
        Entry(Book, Buyer, 600)
        Assert.Matches("Received from : NASIK BUYER<br>Rs\.\s+600\.00 .*<br>By cheque no\. 004512 on CITY BANK", Generate(Book.BtnPrintRec, "SPECIAL"))
        Finish(Frm)
    End Sub

    ''' <summary>A cheque entry modified to the cheque number of another entry of the bank is refused.</summary>
    <Fact>
    Public Sub BBook_ModifiedChequeTakesNoNumberOfAnotherEntry()
        Dim Frm As Company = Opened("CHEQUE NUMBER LTD")
        Dim Bank As Integer = Account("CITY BANK", Transactions.T_BANK, "Current assets", "Liabilities")
        Dim Builder As Integer = Account("PUNE BUILDERS", Transactions.T_SUPPLIER, "Sundry debtors - customer", "Liabilities")
        Dim Book As BBook = BankBook(Main.CHEQUEENTRYToolStripMenuItem, Bank)
        Entry(Book, Builder, 500)
        Tool.DBQuery(Tool.structY.Con, "UPDATE BBOOK SET CHQNO = '004513'", False)
        Entry(Book, Builder, 700)
        Book.BtnMod.PerformClick()
        Book.TxtCHQNO.Text = "004513"
        Book.Btnsave.PerformClick()
        Assert.Contains("Duplicate cheque entry is not allowed !", Dialogs.Shown)
        Assert.Equal("1", Tool.GetValue(Tool.structY.Con, "SELECT COUNT(*) FROM BBOOK WHERE CHQNO = '004513'") & "")
        Finish(Frm)
    End Sub
End Class
