Imports ValriLio

''' <summary>
''' The purchase-invoice import, the report manager, the AIS view and the GSTR-1 CSV sheets,
''' each through the form's own buttons as MDISAcc opens it, on a company year the test makes.
''' </summary>
Public Class ImportViewsTests
    Inherits OnlineCompany

    <Fact>
    Public Sub PurchaseInvoiceSheet_NewPartyAndGoodsImportWithoutAnIndexBox()
        Dim Csv As String = Path.Combine(Root, "purchases.csv")
        File.WriteAllLines(Csv, {"INVNO,DATE,PARTY,GSTIN,GOODS,QTY,RATE,GST", "P-1,15/05/2024,ZETA SUPPLIERS,27ZZZZZ9999Z1Z5,COPPER WIRE,4,250,18"})
        Main.IMPORTGSTPURCHASEINVOICEToolStripMenuItem.PerformClick()
        Dim Frm As GImport = Global.My.MyProject.Forms.GImport
        Frm.BtnFormat.PerformClick()
        Dim Fmt As ImpFormat = Global.My.MyProject.Forms.ImpFormat
        SaveLayout(Fmt, "PURCHASE SHEET", {New Object() {Fmt.ChkINo, Fmt.TxtINo, 1}, New Object() {Fmt.ChkIDate, Fmt.TxtIDate, 2}, New Object() {Fmt.ChkIParty, Fmt.TxtIParty, 3},
                                           New Object() {Fmt.ChkIPGstno, Fmt.TxtIPGstno, 4}, New Object() {Fmt.ChkIGoods, Fmt.TxtIGoods, 5}, New Object() {Fmt.ChkIQty, Fmt.TxtIQty, 6},
                                           New Object() {Fmt.ChkIGdRate, Fmt.TxtIGdRate, 7}, New Object() {Fmt.ChkIGSTRt, Fmt.TxtIGSTRt, 8}})
        Frm.CboFormat.SelectedIndex = 0
        Frm.TxtIPath.Text = Csv
        Frm.TxtRStart.Text = "2"
        Dialogs.Yes.Add("start Import Process")
        Frm.BtnProceed.PerformClick()
        Dialogs.Shown.Clear()
        Frm.BtnImport.PerformClick()
        Frm.Close()
        Assert.False(Dialogs.Shown.Any(Function(S) S.Contains("Index")), String.Join(" | ", Dialogs.Shown))
        Assert.Equal(1.0, Num(Tool.structY, "SELECT COUNT(*) FROM GPURCH WHERE BILL='P-1'"))
        Assert.Equal("27ZZZZZ9999Z1Z5", Tool.GetValue(Tool.structC.Con, "SELECT GSTNO FROM PARTY WHERE NAME='ZETA SUPPLIERS'", True))
        Assert.True(Num(Tool.structC, "SELECT SRNO FROM GGOODS WHERE NAME='COPPER WIRE'") > 0)
    End Sub

    <Fact>
    Public Sub RepMgr_ListsOnlyTheReportsInTheDataFolder()
        Tool.REPORTPATH = ""
        File.WriteAllText(Tool.DATAPATH & "\TRIALBAL.rep", "TRIAL BALANCE")
        Main.REPORTMANAGERToolStripMenuItem.PerformClick()
        Dim Frm As RepMgr = Global.My.MyProject.Forms.RepMgr
        Dim Names = Frm.DgFiles.Rows.Cast(Of DataGridViewRow).Select(Function(R) R.Cells("DgFile").Value.ToString).ToArray
        Frm.Close()
        Assert.Equal({"TRIALBAL.rep"}, Names)
    End Sub

    <Fact>
    Public Sub AisTdsTcsView_ShowsTheRowsOletaxImported()
        Tool.DBQuery(Tool.structM.Con, "UPDATE COMPANY SET ITCA='AAAPA1234A',ITPASS='itpass',DOBT='01/01/1980',ITSTATUS='Individual' WHERE SRNO=1", False)
        Tool.SetCompArr(1)
        GSTOLModule.MAINUPDTPATH = Path.Combine(Root, "UPDTFILE")
        Tool.structCQ.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Tool.DATAPATH & "\GSMASTERS.mdb")
        Dim Bin As String = AppDomain.CurrentDomain.BaseDirectory
        For Each Name As String In {"oletax.exe", "oletax.exe.config", "mySWTOOL.dll", "Newtonsoft.Json.dll", "Mono.Data.Sqlite.dll"}
            If File.Exists(Path.Combine(Bin, Name)) Then File.Copy(Path.Combine(Bin, Name), Path.Combine(Root, Name))
        Next
        File.WriteAllText(Path.Combine(Root, "itportal.txt"), "http://127.0.0.1:9/")
        Environment.SetEnvironmentVariable("LANG", "en_GB.UTF-8")
        Dim Json As String = Path.Combine(Root, "AIS.json")
        File.WriteAllText(Json, "{'partB':{'sections':[{'sectionKey':'tdsTcs','elements':[{'l2':{'columnData':[['TDS-194A','Interest from deposits','Interest','STATE BANK','1','5000','INT','5000']]}," &
                                "'l1':{'columnData':[['STATE BANK','Interest from deposits','STATE BANK','5000','5000','5000','Amount','Q1']]}}]}]}}".Replace("'", Chr(34)))
        Try
            Main.ANNUALINCOMESTATEMENTAISTISToolStripMenuItem.PerformClick()
            Dim Frm As FrmTISAIS = Global.My.MyProject.Forms.FrmTISAIS
            Frm.cboAssYear.Text = "2024-25"
            Frm.btnProceedAY.PerformClick()
            Frm.BtnAISImport.PerformClick()
            Frm.RdAIS1.Checked = True
            Frm.txtPath.Text = Json
            ' oletax.exe ends with its own message box once the AIS is saved, and 001 waits until the tool
            ' has ended: its user, played here, closes it once both rows stand in GSMASTERS.MDB.
            Dim User As New Threading.Thread(Sub() EndOletaxOnce("SELECT (SELECT COUNT(*) FROM TISAISMast WHERE CYEAR=2024 AND ASSID=1) * (SELECT COUNT(*) FROM TISAISDet WHERE CYEAR=2024 AND ASSID=1)"))
            User.Start()
            Frm.BtnImport.PerformClick()
            User.Join()
            Frm.BtnAISTDSTCS.PerformClick()
            Dim Rows As Integer = Frm.dgMain.RowCount, Details As Integer = Frm.DgDetail.RowCount
            Frm.Close()
            Assert.True(1 = Rows, String.Join(" | ", Dialogs.Shown))
            Assert.Equal(1, Details)
        Finally
            Tool.CloseProcessAll("oletax")
            Tool.structCQ.Con.Close()
        End Try
    End Sub

    <Fact>
    Public Sub AisSection_NotFilteredByTheCategoryChosenInAnother()
        Tool.structCQ.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Tool.DATAPATH & "\GSMASTERS.mdb")
        Try
            ' One TDS row and two other-information rows of the year, as oletax.exe saves them.
            For Each Row As String In {"1,1,'TDS-194A'", "2,6,'RENT'", "3,6,'INTEREST'"}
                Tool.DBQuery(Tool.structCQ.Con, "INSERT INTO TISAISMast (TABID,OPTFLAG,INFCATE,CYEAR,ASSID,TAFLAG,PROCVAL) VALUES (" & Row & ",2024,1," & FrmTISAIS.AISDATA & ",100)", False)
            Next
            Main.ANNUALINCOMESTATEMENTAISTISToolStripMenuItem.PerformClick()
            Dim Frm As FrmTISAIS = Global.My.MyProject.Forms.FrmTISAIS
            Frm.cboAssYear.Text = "2024-25"
            Frm.btnProceedAY.PerformClick()
            Frm.BtnAISotherInfo.PerformClick()
            Frm.CboInfoCd.SelectedIndex = Frm.CboInfoCd.Items.IndexOf("RENT")
            Dim Other As Integer = Frm.dgMain.RowCount
            Frm.btnclose.PerformClick()
            Frm.BtnAISTDSTCS.PerformClick()
            Dim Tds As Integer = Frm.dgMain.RowCount
            Frm.Close()
            Assert.Equal(1, Other)
            Assert.Equal(1, Tds)
        Finally
            Tool.structCQ.Con.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Gstr1CsvSheet_HsnAndDocumentsHoldTheSale()
        Tool.DBQuery(Tool.structC.Con, "INSERT INTO GGOODS (SRNO,NAME,GSTRT,GTYPE,GTYPESTR1,GCODE) VALUES (1,'STEEL ROD',18,0,'G','7214')", False)
        Tool.DBQuery(Tool.structY.Con, "INSERT INTO GSUBGOODS (SRNO,GNAME) VALUES (1,'STEEL ROD')", True, True, " SRNO=1")
        ' Two accounts with their balance rows, made a registered customer of the state and a sales account.
        Dim Buyer As Integer = Bank("LOCAL BUYER"), Sales As Integer = Bank("SALES")
        Tool.DBQuery(Tool.structC.Con, "UPDATE PARTY SET TYPE=" & Transactions.T_CUSTOMER & ",STATE='MAHARASHTRA',GSTNO='27AAAPB5678C1Z2' WHERE SRNO=" & Buyer, False)
        Tool.DBQuery(Tool.structC.Con, "UPDATE PARTY SET TYPE=" & Transactions.T_SALES & " WHERE SRNO=" & Sales, False)
        Dim Inv As New GPurcSale
        Inv.OptionFlag = Inv.OPTSALES
        Inv.Show()
        Inv.BtnNew.PerformClick()
        Inv.DtDATE.Text = "15/05/2024" : Inv.TxtBILL.Text = "7"
        Inv.TxtTradAcNm.SetHelpValue(Sales)
        Inv.PartyID = Buyer
        Inv.GetType.GetMethod("ViewPartyDetail", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Inv, Nothing)
        Inv.BtnGNew.PerformClick()
        Inv.DgGoods.CurrentCell = Inv.DgGoods.Rows(0).Cells(Inv.DgHGName.Name)
        Inv.GetType.GetMethod("GoodsSelection", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).Invoke(Inv, {Inv.DgGoods, EventArgs.Empty})
        Inv.TxtQTY.Text = "2" : Inv.TxtRATE.Text = "500"
        Inv.BtnGSave.PerformClick() : Inv.btnGoodsBack.PerformClick() : Inv.BtnGBack.PerformClick()
        Inv.Btnsave.PerformClick()
        Inv.Close()
        Main.EXPORTGSTR1ToolStripMenuItem.PerformClick()
        Dim Frm As GGEXPORT = Global.My.MyProject.Forms.GGEXPORT
        Frm.CboMonth.SelectedIndex = 1
        ' The sheet holds the sections; it leaves no CSV file behind.
        Tool.BLANKXLSPATH = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ASUPPORT", "XLSFILES")
        Frm.RdExcel.Checked = True
        Frm.ChkAll.Checked = True
        Frm.BtnImport.PerformClick()
        Console.WriteLine("DBG " & String.Join(" | ", Directory.GetFiles(Root)) & " :: " & String.Join(" | ", Dialogs.Shown) & " RP=" & Tool.REPORTPATH)
        Assert.NotEmpty(Directory.GetFiles(Root, "GSTR1_*.xls"))
        Assert.False(File.Exists(Path.Combine(Root, "HSN_May.csv")) OrElse File.Exists(Path.Combine(Root, "DOCS_May.csv")))
        Frm.RdCSV.Checked = True
        Frm.ChkAll.Checked = True
        Frm.BtnImport.PerformClick()
        Frm.Close()
        ' Closing the export opens MDISAcc's GST return menu again, as the main window shows it.
        Main.GRETURNToolstrip.HideDropDown()
        Assert.Contains("7214,STEEL ROD,,2,1180.00,18.00,1000.00,0.00,90.00,90.00,0.00", File.ReadAllText(Path.Combine(Root, "HSN_May.csv")))
        Assert.Contains("Invoices for outward supply,7,7,1,0,", File.ReadAllText(Path.Combine(Root, "DOCS_May.csv")))
    End Sub

    ''' <summary>Ends the oletax.exe started from this test's folder once Saved (a count in GSMASTERS.MDB) is not 0; gives up after a minute.</summary>
    Private Sub EndOletaxOnce(ByVal Saved As String)
        Dim Until As Date = Date.Now.AddMinutes(1), Oletax As Diagnostics.Process = Nothing
        Do While Oletax Is Nothing And Date.Now < Until
            Threading.Thread.Sleep(200)
            Try
                Oletax = Diagnostics.Process.GetProcesses.FirstOrDefault(Function(P) File.Exists("/proc/" & P.Id & "/cmdline") AndAlso File.ReadAllText("/proc/" & P.Id & "/cmdline").Contains(Path.Combine(Root, "oletax.exe")))
            Catch
            End Try
        Loop
        ' 001 uses GSMASTERS.MDB only once the wait is over.
        Do While Oletax IsNot Nothing AndAlso Val(Tool.GetValue(Tool.structCQ.Con, Saved, False) & "") = 0 And Date.Now < Until
            Threading.Thread.Sleep(200)
        Loop
        If Oletax IsNot Nothing Then Oletax.Kill()
    End Sub
End Class
