Imports ValriLio

''' <summary>
''' The masters MDISAcc, Company and Party open (goods groups, schedules, invoice charges, states,
''' ledger account setup, agency setup, TDS details), each driven through its own buttons and
''' grids on databases CreateDB builds, behind the licence check.
''' </summary>
Public Class MastersTests
    Implements IDisposable

    Private ReadOnly Saved() As Object = {Tool.EXEPATH, Tool.LanFilePath, Tool.eSUPPORTPATH, Tool.DATAPATH, Tool.COMPPATH, Tool.YEARPATH, Tool.CurrYear, Tool.CompanyID, Tool.structM, Tool.structC, Tool.structY, Tool.CurrUserType}
    Private Shared ReadOnly Support As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ASUPPORT")
    Private ReadOnly SalesAc, Local As Integer
    Private Const Goods As Integer = 1

    ''' <summary>Company 1 of Maharashtra, year 2024, with a sales account, a party and a goods item at 18%.</summary>
    Public Sub New()
        Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "sShortDate", "dd/MM/yyyy")
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
        Dim Root As String = Path.Combine(Path.GetTempPath(), "ValriLioMst" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(Root)
        Tool.EXEPATH = Root : Tool.LanFilePath = Root : Tool.eSUPPORTPATH = Support
        Tool.DATAPATH = Root & "\ADATA" : Tool.COMPPATH = Tool.DATAPATH & "\1" : Tool.YEARPATH = Tool.COMPPATH & "\2024"
        Tool.CurrYear = 2024 : Tool.CompanyID = 1 : Tool.CurrUserType = "1"
        CreateDB.CheckDatabase(2) : CreateDB.CheckDatabase(3) : CreateDB.CheckDatabase(4)
        Dim Pswd As String = ";Jet OLEDB:Database Password=" & RegTool.MstrPswd
        Tool.structM.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Tool.DATAPATH & "\MASTERS.MDB" & Pswd)
        Tool.structC.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Tool.COMPPATH & "\ACCDATA.MDB" & Pswd)
        Tool.structY.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Tool.YEARPATH & "\ACCYEAR.MDB" & Pswd)
        DateModule.SetSystemDateSeting()
        Tool.DBQuery(Tool.structM.Con, "INSERT INTO COMPANY (SRNO,NAME,STATE) VALUES (1,'GST TRADERS','MAHARASHTRA')", False)
        Tool.SetCompArr(1)
        Tool.SetParaSetup()
        GstTool.SetGSetup()
        ATool.SetASetup()
        Dialogs.Watch()
        Global.My.MyProject.Forms.MDISAcc = Nothing
        Dialogs.Shown.Clear()
        SalesAc = Account("SALES", Transactions.T_SALES, "")
        Local = Account("LOCAL BUYER", Transactions.T_CUSTOMER, "MAHARASHTRA")
        Tool.DBQuery(Tool.structC.Con, "INSERT INTO GGOODS (SRNO,NAME,GSTRT,GTYPE,GTYPESTR1) VALUES (" & Goods & ",'SHIRT',18,0,'G')", False)
        Tool.DBQuery(Tool.structY.Con, "INSERT INTO GSUBGOODS (SRNO) VALUES (" & Goods & ")", True, True, " SRNO=" & Goods)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' A closing garment or agency master opens its toolbar menu again (as the main window would show it).
        If Global.My.MyProject.Forms.m_MDISAcc IsNot Nothing Then Global.My.MyProject.Forms.m_MDISAcc.tGarment.HideDropDown() : Global.My.MyProject.Forms.m_MDISAcc.tAGENCY.HideDropDown()
        Tool.structM.Con.Close() : Tool.structC.Con.Close() : Tool.structY.Con.Close()
        Tool.EXEPATH = Saved(0) : Tool.LanFilePath = Saved(1) : Tool.eSUPPORTPATH = Saved(2)
        Tool.DATAPATH = Saved(3) : Tool.COMPPATH = Saved(4) : Tool.YEARPATH = Saved(5)
        Tool.CurrYear = Saved(6) : Tool.CompanyID = Saved(7)
        Tool.structM = Saved(8) : Tool.structC = Saved(9) : Tool.structY = Saved(10) : Tool.CurrUserType = Saved(11)
    End Sub

    Private Shared Function Account(ByVal Name As String, ByVal Type As Integer, ByVal State As String) As Integer
        Dim Id As Integer = Tool.GetNextId(Tool.structC.Con, "PARTY", -1)
        Tool.DBQuery(Tool.structC.Con, "INSERT INTO PARTY (SRNO,NAME,TYPE,STATE) VALUES (" & Id & ",'" & Name & "'," & Type & ",'" & State & "')", False)
        Tool.DBQuery(Tool.structY.Con, "INSERT INTO BALANCE (SRNO,PARTYNM,TYPE) VALUES (" & Id & ",'" & Name & "'," & Type & ")", True, True, " SRNO=" & Id)
        Return Id
    End Function

    ''' <summary>The main window as Company's Proceed hands it on (its menus open the forms as the program's own instances).</summary>
    Private Shared ReadOnly Property Main As MDISAcc
        Get
            Return Global.My.MyProject.Forms.MDISAcc
        End Get
    End Property

    Private Shared Sub Run(ByVal Frm As Object, ByVal Method As String, ParamArray Args() As Object)
        Frm.GetType.GetMethod(Method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).Invoke(Frm, Args)
    End Sub

    ''' <summary>A sales invoice opened as its menu item opens it, new, with its party and 10 of the goods at 100 on its goods panel.</summary>
    Private Function NewSale(ByVal Bill As String) As GPurcSale
        Dim Frm As New GPurcSale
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
        Return Frm
    End Function

    Private Shared Function Sale(ByVal Bill As String, ByVal Fld As String) As String
        Return Tool.GetValue(Tool.structY.Con, "SELECT " & Fld & " FROM GSALE WHERE BILL = '" & Bill & "'") & ""
    End Function

    ''' <summary>
    ''' A charge added in the GST invoice expense master is offered among an invoice's add/less
    ''' charges and saved with the bill.
    ''' </summary>
    <Fact>
    Public Sub GADDLS_ChargeAddedIsOfferedOnAGSTInvoice()
        Main.GSTINVOICEEXPENSEMASTERToolStripMenuItem.PerformClick()
        Dim M As GADDLS = Global.My.MyProject.Forms.GADDLS
        M.Grid.Rows.Add("", "FREIGHT", "18", "Y", "")
        M.BtnSave.PerformClick()
        Dim Id As Integer = Val(Tool.GetValue(Tool.structC.Con, "SELECT SRNO FROM GADDLS WHERE PARTICULAR = 'FREIGHT'"))
        Assert.True(Id > 0, String.Join(" | ", Dialogs.Shown))
        Dim Frm As GPurcSale = NewSale("201")
        Frm.BtnGSave.PerformClick()
        Frm.btnGoodsBack.PerformClick()
        Frm.BtnGBack.PerformClick()
        Frm.TxtAL1.SetHelpValue(Id)
        Assert.Equal("FREIGHT", Frm.TxtAL1.Text)
        Frm.TxtALAmt1.Text = "100"
        Frm.Btnsave.PerformClick()
        Assert.True(Id = CInt(Val(Sale("201", "AL1"))), String.Join(" | ", Dialogs.Shown))
        Assert.Equal(100.0, Val(Sale("201", "ALAMT1")))
        Frm.Hide()
    End Sub

    ''' <summary>
    ''' A goods group made through the goods master's group button is offered in its group list
    ''' and kept as the goods item's group.
    ''' </summary>
    <Fact>
    Public Sub GGROUP_GroupSavedIsChosenOnAGoodsItem()
        Dim Gd As New GGoods With {.GoodsId = Goods}
        Gd.Show()
        Gd.BtnGroup.PerformClick()
        Dim G As GGROUP = Global.My.MyProject.Forms.GGROUP
        Assert.True(G.Visible And G.CallFromGGoods)
        G.BtnNew.PerformClick()
        G.TxtGName.Text = "SHIRTING" : G.TxtGSTRate.Text = "5"
        G.BtnSave.PerformClick()
        G.Close()
        Dim Id As Integer = Val(Tool.GetValue(Tool.structC.Con, "SELECT SRNO FROM GGROUP WHERE GNAME = 'SHIRTING'"))
        Gd.CboGroup.Text = "SHIRTING"
        Gd.BtnSave.PerformClick()
        Assert.True(Id > 0, String.Join(" | ", Dialogs.Shown))
        Assert.Equal(Id, CInt(Val(Tool.GetValue(Tool.structC.Con, "SELECT GGROUP FROM GGOODS WHERE SRNO = " & Goods))))
    End Sub

    ''' <summary>
    ''' A goods group saved in the goods group master is offered on a sales invoice's goods line
    ''' (with the GST setup asking for groups) and saved with the line.
    ''' </summary>
    <Fact>
    Public Sub GGROUP_GroupSavedIsChosenOnAGoodsLine()
        Main.GOODSGROUPMASTERToolStripMenuItem.PerformClick()
        Dim G As GGROUP = Global.My.MyProject.Forms.GGROUP
        G.BtnNew.PerformClick()
        G.TxtGName.Text = "COTTON WEAR" : G.TxtGCode.Text = "6205" : G.TxtGSTRate.Text = "5"
        G.BtnSave.PerformClick()
        Dim Id As Integer = Val(Tool.GetValue(Tool.structC.Con, "SELECT SRNO FROM GGROUP WHERE GNAME = 'COTTON WEAR'"))
        Assert.True(Id > 0, String.Join(" | ", Dialogs.Shown))
        Assert.Equal("6205", G.DGrdLst.Rows(0).Cells("DgGCODE").Value)
        G.Close()
        Dim S As New GSTSetup
        S.Show()
        S.ChkGGrpReq.Checked = True
        S.BtnSaveInvc.PerformClick()
        S.Close()
        Dim Frm As GPurcSale = NewSale("301")
        Assert.True(Frm.TxtGroup.Visible)
        Frm.TxtGroup.SetHelpValue(Id)
        Assert.Equal("COTTON WEAR", Frm.TxtGroup.Text)
        Frm.BtnGSave.PerformClick()
        Assert.Equal(Id, CInt(Val(Tool.GetValue(Tool.structY.Con, "SELECT GGROUP FROM GGOODDET WHERE GOODS = " & Goods))))
        Frm.Hide()
    End Sub

    ''' <summary>
    ''' The garment goods group keeps its size heads; a group without a name is refused with the
    ''' form's own message, and a group used on a goods line is not removed.
    ''' </summary>
    <Fact>
    Public Sub GGROUP_GarmentHeadsSavedNamelessRefusedUsedKept()
        Main.garmentGOODSHEADToolStripMenuItem.PerformClick()
        Dim G As GGROUP = Global.My.MyProject.Forms.GGROUP
        G.BtnNew.PerformClick()
        Assert.True(G.TxtGQ(1).Visible)
        G.BtnSave.PerformClick()
        Assert.Contains("PLEASE ENTER GROUP NAME !", Dialogs.Shown)
        Assert.Equal("0", Tool.GetValue(Tool.structC.Con, "SELECT COUNT(*) FROM GGROUP") & "")
        G.TxtGName.Text = "KIDS" : G.TxtGQ(1).Text = "S" : G.TxtGQ(2).Text = "M"
        G.BtnSave.PerformClick()
        Dim Id As Integer = Val(Tool.GetValue(Tool.structC.Con, "SELECT SRNO FROM GGROUP WHERE GNAME = 'KIDS'"))
        Assert.Equal("M", Tool.GetValue(Tool.structC.Con, "SELECT GQ2 FROM GGROUP WHERE SRNO = " & Id))
        Tool.DBQuery(Tool.structY.Con, "INSERT INTO GGOODDET (SRNO,GGROUP) VALUES (1," & Id & ")", False)
        G.BtnRem.PerformClick()
        Assert.Contains("GROUP IS USED IN GOODS ENTRIES ! YOU CAN NOT REMOVE IT !", Dialogs.Shown)
        Assert.Equal(1, G.DGrdLst.RowCount)
        G.Close()
    End Sub

    ''' <summary>The six head schedules as the standard format has them, in the company's ACCDATA.</summary>
    Private Shared Sub HeadSchedules()
        For Each H As Object() In {New Object() {1, "Asset", "A", 1, 1}, New Object() {2, "Liabilities", "B", 2, 2}, New Object() {3, "Trading-Debit", "C", 3, 1},
                                   New Object() {4, "Trading-Credit", "D", 4, 2}, New Object() {5, "Expense", "E", 5, 1}, New Object() {6, "Income", "F", 6, 2}}
            Tool.DBQuery(Tool.structC.Con, "INSERT INTO ACCOUNT (SRNO,NAME,CODE,HEAD,HEADNM,TYPE,SIDE,FLAG) VALUES (" & H(0) & ",'" & H(1) & "','" & H(2) & "',0,''," & H(3) & "," & H(4) & ",1)", False)
        Next
    End Sub

    ''' <summary>
    ''' A schedule made through Schedule (opened by Party's schedule button) under a head takes the
    ''' head's side, type and code; an account set to it keeps it, and renaming the schedule renames
    ''' it in the account and its balance; a schedule holding an account is not removed.
    ''' </summary>
    <Fact>
    Public Sub Schedule_AccountsScheduleIsSetThroughSchedule()
        HeadSchedules()
        Dim P As New Party
        P.OptionFlag = P.TRANSACTION
        P.Show()
        P.BtnNew.PerformClick()
        P.btnSch.PerformClick()
        Dim S As Schedule = Application.OpenForms.OfType(Of Schedule).Single
        Assert.Equal(S.TRANSACTION, S.OptionFlag)
        S.BtnNew.PerformClick()
        S.TxtName.Text = "OFFICE EXPENSES" : S.CboHead.Text = "Expense"
        S.BtnSave.PerformClick()
        Dim Id As Integer = Val(Tool.GetValue(Tool.structC.Con, "SELECT SRNO FROM ACCOUNT WHERE NAME = 'OFFICE EXPENSES'"))
        Assert.True(Id > 6, String.Join(" | ", Dialogs.Shown))
        Assert.Equal("E01", Tool.GetValue(Tool.structC.Con, "SELECT CODE FROM ACCOUNT WHERE SRNO = " & Id))
        Assert.Equal("1|5|5", Tool.GetValue(Tool.structC.Con, "SELECT SIDE & '|' & TYPE & '|' & HEAD FROM ACCOUNT WHERE SRNO = " & Id))
        P.TxtAccNAME.Text = "STATIONERY"
        P.CboPType.SelectedIndex = Transactions.T_EXPENSE - 1
        P.TxtDbSch.SetHelpValue(Id)
        P.TxtCrSch.SetHelpValue(6)
        P.Btnsave.PerformClick()
        Dim Ac As Integer = Val(Tool.GetValue(Tool.structC.Con, "SELECT SRNO FROM PARTY WHERE NAME = 'STATIONERY'"))
        Assert.Equal(Id, CInt(Val(Tool.GetValue(Tool.structC.Con, "SELECT DBSIDE FROM PARTY WHERE SRNO = " & Ac))))
        S.DGrdLst.CurrentCell = S.DGrdLst.Rows.Cast(Of DataGridViewRow).First(Function(R) R.Cells("DgSRNO").Value = Id).Cells("DgNAME")
        S.BtnMod.PerformClick()
        S.TxtName.Text = "PRINTING AND STATIONERY"
        S.BtnSave.PerformClick()
        Assert.Equal("PRINTING AND STATIONERY", Tool.GetValue(Tool.structC.Con, "SELECT DBGROUP FROM PARTY WHERE SRNO = " & Ac))
        Assert.Equal("PRINTING AND STATIONERY", Tool.GetValue(Tool.structY.Con, "SELECT DBNAME FROM BALANCE WHERE SRNO = " & Ac))
        S.DGrdLst.CurrentCell = S.DGrdLst.Rows.Cast(Of DataGridViewRow).First(Function(R) R.Cells("DgSRNO").Value = Id).Cells("DgNAME")
        S.BtnRem.PerformClick()
        Assert.Contains("ACCOUNTS OR SCHEDULES ARE UNDER THIS SCHEDULE ! YOU CAN NOT REMOVE IT !", Dialogs.Shown)
        S.Close() : P.Hide()
    End Sub

    ''' <summary>Alt+F4 on the account list closes the window's way; it does not ask to remove the account (F4 does).</summary>
    <Fact>
    Public Sub Party_AltF4DoesNotAskToRemoveTheAccount()
        Dim P As New Party
        P.OptionFlag = P.TRANSACTION
        P.Show()
        P.DgLedger.CurrentCell = P.DgLedger.Rows.Cast(Of DataGridViewRow).First(Function(R) R.Cells(P.DgSRNO.Name).Value = Local).Cells(P.DgNAME.Name)
        Run(P, "OnKeyDown", New KeyEventArgs(Keys.Alt Or Keys.F4))
        Application.DoEvents()
        Assert.DoesNotContain("Do you Really Wish to Remove this Account ?", Dialogs.Shown)
        P.Close()
    End Sub

    ''' <summary>
    ''' The common master schedules (Company's Schedules button) are those of the chosen account
    ''' format in MASTERS.MDB: only its rows are listed, and a new one is made in that format there.
    ''' </summary>
    <Fact>
    Public Sub Schedule_CommonMasterKeepsTheFormatsSchedules()
        Dim Fmt As Integer = SchFormat.Frmid
        Try
            SchFormat.Frmid = 2
            Tool.DBQuery(Tool.structM.Con, "INSERT INTO ACCOUNT (SRNO,NAME,CODE,HEAD,HEADNM,TYPE,SIDE,FLAG) VALUES (1,'Asset','A',0,'',1,1,1)", False)
            Tool.DBQuery(Tool.structM.Con, "INSERT INTO ACCOUNT (SRNO,NAME,CODE,HEAD,HEADNM,TYPE,SIDE,FLAG) VALUES (2,'Asset','A',0,'',1,1,2)", False)
            Dim S As New Schedule
            S.OptionFlag = S.COMMONMASTER
            S.Show()
            Assert.Equal(1, S.DGrdLst.RowCount)
            S.BtnNew.PerformClick()
            S.TxtName.Text = "Vehicles" : S.CboHead.Text = "Asset"
            S.BtnSave.PerformClick()
            Assert.Equal("2|2|A01", Tool.GetValue(Tool.structM.Con, "SELECT FLAG & '|' & HEAD & '|' & CODE FROM ACCOUNT WHERE NAME = 'Vehicles'"))
            Assert.Equal("0", Tool.GetValue(Tool.structC.Con, "SELECT COUNT(*) FROM ACCOUNT") & "")
            S.Close()
        Finally
            SchFormat.Frmid = Fmt
        End Try
    End Sub

    ''' <summary>
    ''' The agency setup keeps the agency invoice's titles and summary choice for the year: saved,
    ''' they are the program's agency settings and the setup shows them when it opens again.
    ''' </summary>
    <Fact>
    Public Sub GASetup_SavedSettingsAreTheAgencyInvoiceSettings()
        Main.tAGENCYSETUPToolStripMenuItem1.PerformClick()
        Dim A As GASetup = Global.My.MyProject.Forms.GASetup
        A.TxtInvTitle.Text = "AGENCY BILL" : A.TxtCustTitle.Text = "BUYER" : A.ChkSummary.Checked = True
        A.BtnSave.PerformClick()
        Assert.Equal("AGENCY BILL", ATool.ASetupArr(ATool.AINVTITLE))
        Assert.Equal("Y", ATool.ASetupArr(ATool.ANEWINVSUMMARY))
        ATool.SetASetup()
        Assert.Equal("BUYER", ATool.ASetupArr(ATool.ACUSTTITLE))
        Main.AGENCYSETUPToolStripMenuItem.PerformClick()
        Dim A2 As GASetup = Global.My.MyProject.Forms.GASetup
        Assert.Equal("AGENCY BILL", A2.TxtInvTitle.Text)
        Assert.True(A2.ChkSummary.Checked)
        A2.Close()
    End Sub

    ''' <summary>
    ''' The TDS details are listed by quarter; for a TDS challan's bank entry (LinkId) the unpaid
    ''' deductions are offered, and the ticked one is linked to it with the entry's challan.
    ''' </summary>
    <Fact>
    Public Sub MapDet_ListsTDSByQuarterAndLinksDeductionsToAChallan()
        Tool.DBQuery(Tool.structY.Con, "INSERT INTO TDSDET (SRNO,PNAME,SECT,PAYAMT,PAYDATE,TDSAMT,LINK) VALUES (1,'RAM CONTRACTORS','194C',50000,'20240615',500,0)", False)
        Tool.DBQuery(Tool.structY.Con, "INSERT INTO TDSDET (SRNO,PNAME,SECT,PAYAMT,PAYDATE,TDSAMT,LINK) VALUES (2,'SHYAM AGENCY','194H',20000,'20240810',1000,0)", False)
        Tool.DBQuery(Tool.structY.Con, "INSERT INTO BBOOK (SRNO,CHNO,CHDATE,BSRCD) VALUES (7,'00123','20240707','0510002')", False)
        Main.TDSDETAILSToolStripMenuItem.PerformClick()
        Dim M As MapDet = Global.My.MyProject.Forms.MapDet
        Assert.Equal(2, M.DGrdLst.RowCount)
        M.CboQtr.SelectedIndex = 1
        Assert.Equal("RAM CONTRACTORS", M.DGrdLst.Rows.Cast(Of DataGridViewRow).Single.Cells("DgPNAME").Value)
        Assert.Equal("Total TDS : 500.00", M.LblTotal.Text)
        M.Close()
        Dim C As New MapDet With {.LinkId = 7}
        C.Show()
        C.DGrdLst.Rows.Cast(Of DataGridViewRow).First(Function(R) R.Cells("DgSRNO").Value = 1).Cells("DgMARK").Value = True
        C.BtnSave.PerformClick()
        Assert.Equal("7|00123", Tool.GetValue(Tool.structY.Con, "SELECT LINK & '|' & CHNO FROM TDSDET WHERE SRNO = 1"))
        Assert.Equal("0", Tool.GetValue(Tool.structY.Con, "SELECT LINK FROM TDSDET WHERE SRNO = 2") & "")
    End Sub

    ''' <summary>
    ''' The ledger accounts by schedule: an account's schedules changed in the grid are saved to
    ''' the account and its balance, and the account is then listed under its schedule.
    ''' </summary>
    <Fact>
    Public Sub FrmParty_SchedulesChangedInTheGridAreSaved()
        HeadSchedules()
        Main.LEDGERACSCHEDULEToolStripMenuItem.PerformClick()
        Dim F As FrmParty = Global.My.MyProject.Forms.FrmParty
        Dim Row = F.DgLedger.Rows.Cast(Of DataGridViewRow).First(Function(R) R.Cells("DgSRNO").Value = Local)
        Row.Cells("DgDBSIDE").Value = 1 : Row.Cells("DgCRSIDE").Value = 2
        F.BtnSave.PerformClick()
        Assert.Equal("1|Asset|2|Liabilities", Tool.GetValue(Tool.structC.Con, "SELECT DBSIDE & '|' & DBGROUP & '|' & CRSIDE & '|' & CRGROUP FROM PARTY WHERE SRNO = " & Local))
        Assert.Equal("Liabilities", Tool.GetValue(Tool.structY.Con, "SELECT CRNAME FROM BALANCE WHERE SRNO = " & Local))
        F.CboSchedule.Text = "Asset"
        Assert.Equal("LOCAL BUYER", F.DgLedger.Rows.Cast(Of DataGridViewRow).Single.Cells("DgNAME").Value)
        F.Close()
    End Sub

    ''' <summary>The GST setup of the ledger accounts: registration type and GSTIN saved to the account and its balance.</summary>
    <Fact>
    Public Sub FrmParty_GSTSetupOfAnAccountIsSaved()
        Main.GSTSETUPLEDGERACToolStripMenuItem.PerformClick()
        Dim F As FrmParty = Global.My.MyProject.Forms.FrmParty
        Dim Row = F.DgLedger.Rows.Cast(Of DataGridViewRow).First(Function(R) R.Cells("DgSRNO").Value = Local)
        Row.Cells("DgGREGTYPE").Value = "Regular" : Row.Cells("DgGSTNO").Value = "27aaapl1234c1z5"
        F.BtnSave.PerformClick()
        Assert.Equal("Regular|1|27AAAPL1234C1Z5|MAHARASHTRA", Tool.GetValue(Tool.structC.Con, "SELECT GREGTYPE & '|' & GREGID & '|' & GSTNO & '|' & STATE FROM PARTY WHERE SRNO = " & Local))
        Assert.Equal("27AAAPL1234C1Z5", Tool.GetValue(Tool.structY.Con, "SELECT GSTNO FROM BALANCE WHERE SRNO = " & Local))
        F.Close()
    End Sub

    ''' <summary>The state list (MDISAcc's SC button) shows each state with its GST state code.</summary>
    <Fact>
    Public Sub FrmState_ListsStatesWithTheirCodes()
        Dim Frm As New FrmState
        Frm.Show()
        Dim Row As DataGridViewRow = Frm.StateGrid.Rows.Cast(Of DataGridViewRow).First(Function(R) R.Cells(Frm.StateNameColumn.Name).Value = "MAHARASHTRA")
        Assert.Equal("27", Row.Cells(Frm.StateCodeColumn.Name).Value)
        Assert.Equal(Tool.StateArr.Length - 1, Frm.StateGrid.RowCount)
        Frm.Close()
    End Sub
End Class
