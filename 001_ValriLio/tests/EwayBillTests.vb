Imports ValriLio

''' <summary>
''' The e-way bills made from GST bills (the e-Way Bill button of the GST SALES list) and the
''' GSTR-1 CSV of a B2C bill with a charge, on a company of Maharashtra opened as a user opens it
''' behind the licence check (Company → New → Proceed → MDISAcc), its bills saved through GPurcSale.
''' </summary>
Public Class EwayBillTests

    Private Shared Goods, Freight As Integer

    Public Sub New()
        Runtime.CompilerServices.RuntimeHelpers.RunClassConstructor(GetType(StartChainTests).TypeHandle)
        Dialogs.Watch()
        Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.DefaultThreadCurrentCulture
        GetType(Login).GetMethod("GetLoginValue", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(New Login, Nothing)
    End Sub

    Private Shared ReadOnly Property Main As MDISAcc
        Get
            Return Global.My.MyProject.Forms.MDISAcc
        End Get
    End Property

    ''' <summary>
    ''' A new company of Maharashtra opened with Proceed (SOFTWARE SETUP closed), with a sales
    ''' account, goods at 12% and the charge FREIGHT at 18%; returns Company and the sales account.
    ''' </summary>
    Private Shared Function Opened(ByVal Name As String, ByRef SalesAc As Integer) As Company
        Dim Frm As New Company
        Frm.Show()
        Frm.BtnNew.PerformClick()
        Frm.TXTCNAME.Text = Name
        Frm.CboState.Text = "MAHARASHTRA"
        Frm.TxtASFormat.SetHelpValue(1)
        Frm.Btnsave.PerformClick()
        Frm.DgCmpList.CurrentCell = Frm.DgCmpList.Rows.Cast(Of DataGridViewRow).First(Function(R) R.Cells(Frm.DgNAME.Name).Value = Name).Cells(Frm.DgNAME.Name)
        Global.My.MyProject.Forms.MDISAcc = Nothing
        Frm.BtnProceed.PerformClick()
        Pump()
        Application.OpenForms.OfType(Of SoftSetup).Single.Close()
        SalesAc = Account("SALES GST", Transactions.T_SALES, "", "")
        Goods = Tool.GetNextId(Tool.structC.Con, "GGOODS", -1) : Freight = Tool.GetNextId(Tool.structC.Con, "GADDLS", -1)
        Tool.DBQuery(Tool.structC.Con, "INSERT INTO GGOODS (SRNO,NAME,GSTRT,GTYPE,GTYPESTR1) VALUES (" & Goods & ",'STEEL ROD',12,0,'G')", False)
        Tool.DBQuery(Tool.structY.Con, "INSERT INTO GSUBGOODS (SRNO) VALUES (" & Goods & ")", True, True, " SRNO=" & Goods)
        Tool.DBQuery(Tool.structC.Con, "INSERT INTO GADDLS (SRNO,PARTICULAR,GAPLI,GSTRT) VALUES (" & Freight & ",'FREIGHT','Y',18)", False)
        Return Frm
    End Function

    ''' <summary>Ends the test's MDISAcc with its windows, disposed, and Company.</summary>
    Private Shared Sub Finish(ByVal Frm As Company)
        For Each Item As ToolStripDropDownItem In Main.ToolStrip2.Items.OfType(Of ToolStripDropDownItem)
            Item.HideDropDown()
        Next
        Global.My.MyProject.Forms.MDISAcc = Nothing
        Frm.Close()
    End Sub

    Private Shared Sub Pump()
        For I As Integer = 1 To 10
            Application.DoEvents() : Threading.Thread.Sleep(30)
        Next
    End Sub

    ''' <summary>An account as the program keeps it: its PARTY row (with its state and GSTIN) and its BALANCE row.</summary>
    Private Shared Function Account(ByVal Name As String, ByVal Type As Integer, ByVal State As String, ByVal GstNo As String) As Integer
        Dim Id As Integer = Tool.GetNextId(Tool.structC.Con, "PARTY", -1)
        Tool.DBQueryP(Tool.structC.Con, "INSERT INTO PARTY (SRNO,NAME,TYPE,STATE,GSTNO) VALUES (?,?,?,?,?)", Id, Name, Type, State, GstNo)
        Tool.DBQuery(Tool.structY.Con, "INSERT INTO BALANCE (SRNO,PARTYNM,TYPE) VALUES (" & Id & ",'" & Name & "'," & Type & ")", True, True, " SRNO=" & Id)
        Return Id
    End Function

    Private Shared Sub Run(ByVal Frm As Object, ByVal Method As String, ParamArray Args() As Object)
        Frm.GetType.GetMethod(Method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).Invoke(Frm, Args)
    End Sub

    ''' <summary>
    ''' A bill saved in the GST SALES list as a user enters it: Qty of the goods at 100 to Party,
    ''' with FREIGHT at 18% of Charge when given; the saved bill's row is left current.
    ''' </summary>
    Private Shared Sub SaveBill(ByVal Bill As GPurcSale, ByVal No As String, ByVal SalesAc As Integer, ByVal Party As Integer, ByVal Qty As Integer, Optional ByVal Charge As Integer = 0)
        Bill.BtnNew.PerformClick()
        Bill.DtDATE.Text = "15/06/" & Tool.CurrYear
        Bill.TxtBILL.Text = No
        Bill.TxtTradAcNm.SetHelpValue(SalesAc)
        Bill.PartyID = Party
        Run(Bill, "ViewPartyDetail")
        Bill.BtnGNew.PerformClick()
        Bill.DgGoods.CurrentCell = Bill.DgGoods.Rows.Cast(Of DataGridViewRow).First(Function(R) Val(R.Cells(Bill.DgHGSrNo.Name).Value & "") = Goods).Cells(Bill.DgHGName.Name)
        Run(Bill, "GoodsSelection", Bill.DgGoods, EventArgs.Empty)
        Bill.TxtQTY.Text = Qty
        Bill.TxtRATE.Text = "100"
        Bill.BtnGSave.PerformClick()
        Bill.btnGoodsBack.PerformClick()
        Bill.BtnGBack.PerformClick()
        If Charge > 0 Then
            Bill.TxtAL1.SetHelpValue(Freight)
            Bill.TxtALGSTRt1.Text = "18"
            Bill.TxtALAmt1.Text = Charge
        End If
        Bill.Btnsave.PerformClick()
        Pump()
        Bill.DGrdLst.CurrentCell = Bill.DGrdLst.Rows.Cast(Of DataGridViewRow).First(Function(R) R.Cells(Bill.DgBILL.Name).Value.ToString.Trim = No).Cells(Bill.DgBILL.Name)
    End Sub

    ''' <summary>The GST SALES list as MDISAcc's menu opens it.</summary>
    Private Shared Function SalesList() As GPurcSale
        Main.SALESINVOICEToolStripMenuItem1.PerformClick()
        Pump()
        Return Application.OpenForms.OfType(Of GPurcSale).Single
    End Function

    ''' <summary>The list's e-Way Bill button on its current bill; returns the e-way bill window it opens.</summary>
    Private Shared Function EwayBill(ByVal Bill As GPurcSale) As EBILLEntry
        Bill.btnEWB.PerformClick()
        Pump()
        Return Application.OpenForms.OfType(Of EBILLEntry).Single
    End Function

    ''' <summary>
    ''' The e-way bills of bill 102 and of bill 110 (goods 400 at 12% and FREIGHT 100 at 18% to
    ''' Karnataka, total 566) saved one after the other stand as two rows, each with its own goods;
    ''' the second carries the bill's charge with its tax and the bill's total.
    ''' </summary>
    <Fact>
    Public Sub TwoEwayBillsFromTwoBillsKeepTheirGoodsAndTheBillsCharges()
        Dim SalesAc As Integer
        Dim Frm As Company = Opened("EWAY TWO", SalesAc)
        Dim Party As Integer = Account("KAVERI TRADERS", Transactions.T_CUSTOMER, "KARNATAKA", "29AABCK4321D1Z8")
        Dim Bill As GPurcSale = SalesList()
        ' With no bill in the list the button opens no e-way bill and raises no error.
        Bill.btnEWB.PerformClick()
        Pump()
        Assert.Empty(Application.OpenForms.OfType(Of EBILLEntry))
        SaveBill(Bill, "102", SalesAc, Party, 2)
        Dim Said As Integer = Dialogs.Shown.Count
        For Each No As String In {"102", "110"}
            If No = "110" Then SaveBill(Bill, "110", SalesAc, Party, 4, 100)
            Dim Ewb As EBILLEntry = EwayBill(Bill)
            Assert.True(No = Ewb.txtDocNo.Text, String.Join(" | ", Dialogs.Shown))
            Ewb.cmbTransType.SelectedIndex = 1
            Ewb.txtVehicleNo.Text = "KA01AB1234" : Ewb.txtDistance.Text = "600"
            Ewb.BtnSave.PerformClick()
            Ewb.Close()
            Pump()
        Next
        Assert.Equal(566.0, Val(Tool.GetValue(Tool.structY.Con, "SELECT AMOUNT FROM GSALE WHERE BILL = '110'")))
        Assert.Equal("", String.Join(" | ", Dialogs.Shown.Skip(Said)))
        Dim Rows As String = ""
        For Each No As String In {"102", "110"}
            Rows &= Tool.GetValue(Tool.structY.Con, "SELECT M.DOCNO & '|' & COUNT(D.TABID) & '|' & SUM(D.NETVAL) & '|' & M.TADDVAL & '|' & M.TOTALVAL FROM EBILLMAST M, EBILLDATA D WHERE D.INVOICEID = M.TABID AND M.DOCNO = '" & No & "' GROUP BY M.TABID, M.DOCNO, M.TADDVAL, M.TOTALVAL") & ";"
        Next
        Assert.Equal("102|1|200|0|224;110|1|400|118|566;", Rows)
        Assert.Equal(2.0, Val(Tool.GetValue(Tool.structY.Con, "SELECT COUNT(DISTINCT TABID) FROM EBILLMAST")))
        Bill.Close()
        Finish(Frm)
    End Sub

    ''' <summary>A consolidated e-way bill by road asks for its vehicle, not for a transport document date.</summary>
    <Fact>
    Public Sub ConsolidatedEwayBillByRoadNeedsNoTransportDocumentDate()
        Dim SalesAc As Integer
        Dim Frm As Company = Opened("EWAY ROAD", SalesAc)
        Dim Cewb As New CEWBILLEntry
        Cewb.Show()
        Cewb.cmbTransType.SelectedIndex = 1
        Cewb.txtVehicleNo.Text = "KA01AB1234" : Cewb.txtPPlace.Text = "PUNE"
        Dim Said As Integer = Dialogs.Shown.Count
        Assert.False(CBool(Cewb.PreValidateField()), String.Join(" | ", Dialogs.Shown.Skip(Said)))
        Cewb.Close()
        Finish(Frm)
    End Sub

    ''' <summary>
    ''' The e-way bill of bill 106 (4 KGS of goods of HSN 7214 at 100 and 12%,
    ''' FREIGHT 100 at 18%), saved and then reopened and saved again, keeps its goods' quantity, HSN
    ''' and unit; each time the box under GOODS VALUE shows 400, TAXABLE VALUE 400 and TOTAL VALUE 566.
    ''' </summary>
    <Fact>
    Public Sub EwayBillSavedAgainKeepsItsGoodsAndShowsTotalsUnderTheirHeadings()
        Dim SalesAc As Integer
        Dim Frm As Company = Opened("EWAY AGAIN", SalesAc)
        Tool.DBQueryP(Tool.structC.Con, "UPDATE GGOODS SET GCODE = ?, UTYPESTR = ? WHERE SRNO = ?", "7214", "KGS", Goods)
        Dim Party As Integer = Account("KAVERI TRADERS", Transactions.T_CUSTOMER, "KARNATAKA", "29AABCK4321D1Z8")
        Dim Bill As GPurcSale = SalesList()
        SaveBill(Bill, "106", SalesAc, Party, 4, 100)
        For Each Time As Integer In {1, 2}
            Dim Ewb As EBILLEntry = EwayBill(Bill)
            Dim Under = Function(L As Label) L.Parent.Controls.OfType(Of TextBox).Where(Function(T) T.Top > L.Top AndAlso Math.Abs(T.Left - L.Left) < 10).OrderBy(Function(T) T.Top).First.Text
            Assert.Equal("GOODS VALUE 400|TAXABLE VALUE 400|TOTAL VALUE 566", String.Join("|", {Ewb.lblTGs, Ewb.LblTNetVal, Ewb.LblTval}.Select(Function(L) L.Text & " " & Under(L))))
            Ewb.BtnSave.PerformClick()
            Ewb.Close()
            Pump()
        Next
        Assert.Equal("1|4|7214|KGS", Tool.GetValue(Tool.structY.Con, "SELECT COUNT(*) & '|' & MAX(PRODQTY) & '|' & MAX(PRODCODE) & '|' & MAX(PRODUNIT) FROM EBILLDATA"))
        Bill.Close()
        Finish(Frm)
    End Sub

    ''' <summary>
    ''' E-way bills 101, 103 and 104, 101 stored as ticked before; in the E-WAY BILL
    ''' list 103 and 104 ticked in the Tick boxes: Prepare EWB JSON (Bulk) holds those two alone.
    ''' </summary>
    <Fact>
    Public Sub BulkJsonHoldsTheBillsTickedInTheList()
        Dim SalesAc As Integer
        Dim Frm As Company = Opened("EWAY TICKS", SalesAc)
        Dim Party As Integer = Account("KAVERI TRADERS", Transactions.T_CUSTOMER, "KARNATAKA", "29AABCK4321D1Z8")
        Dim Bill As GPurcSale = SalesList()
        For Each No As String In {"101", "103", "104"}
            SaveBill(Bill, No, SalesAc, Party, 2)
            Dim Ewb As EBILLEntry = EwayBill(Bill)
            Ewb.BtnSave.PerformClick()
            Ewb.Close()
            Pump()
        Next
        Bill.Close()
        Tool.DBQueryP(Tool.structY.Con, "UPDATE EBILLMAST SET CHK = 1 WHERE DOCNO = ?", "101")
        Main.EWAYBILLToolStripMenuItem.PerformClick()
        Pump()
        Dim List As EBILLEntry = Application.OpenForms.OfType(Of EBILLEntry).Single
        For Each Row As DataGridViewRow In List.dgMGrid.Rows
            If {"103", "104"}.Contains(Row.Cells("DOCNO").Value.ToString.Trim) Then Row.Cells("CHK1").Value = True
        Next
        List.btnEWBJson.PerformClick()
        List.Close()
        Dim Json = Newtonsoft.Json.Linq.JObject.Parse(File.ReadAllText(EWayModule.GetAssEWBPath("EWBULK")))
        Assert.Equal("103|104", String.Join("|", Json("billLists").Select(Function(B) B("docNo").ToString)))
        Finish(Frm)
    End Sub

    ''' <summary>The e-way bill CSV of a bill to SHAH & CO., PUNE holds the name whole, each value under its heading.</summary>
    <Fact>
    Public Sub EwayBillCsvKeepsAPartyNameWithACommaInOneColumn()
        Dim SalesAc As Integer
        Dim Frm As Company = Opened("EWAY CSV", SalesAc)
        Dim Party As Integer = Account("SHAH & CO., PUNE", Transactions.T_CUSTOMER, "KARNATAKA", "29AABCK4321D1Z8")
        Dim Bill As GPurcSale = SalesList()
        SaveBill(Bill, "105", SalesAc, Party, 2)
        Dim Ewb As EBILLEntry = EwayBill(Bill)
        Ewb.BtnSave.PerformClick()
        Ewb.Close()
        Bill.Close()
        Tool.BLANKXLSPATH = Tool.eSUPPORTPATH & "\XLSFILES"
        EWayModule.EWBXlsExportDLL()
        Using Csv As New Microsoft.VisualBasic.FileIO.TextFieldParser(Path.Combine(Tool.REPORTPATH, "EWB_eWayBill.csv"))
            Csv.SetDelimiters(",")
            Dim Head() As String = Csv.ReadFields, Row() As String = Csv.ReadFields
            Assert.Equal(Head.Length, Row.Length)
            Assert.Contains("SHAH & CO., PUNE", Row)
        End Using
        Finish(Frm)
    End Sub

    ''' <summary>A goods line of the bulk e-way bill JSON (2 NOS) names its quantity and its unit once each.</summary>
    <Fact>
    Public Sub BulkJsonNamesAGoodsLinesQuantityOnce()
        Dim SalesAc As Integer
        Dim Frm As Company = Opened("EWAY QTY", SalesAc)
        Dim Row(EWayModule.EWINDEX) As Object, Item(23) As Object
        For I As Integer = 0 To Row.Length - 1 : Row(I) = "" : Next
        For I As Integer = 0 To Item.Length - 1 : Item(I) = 0 : Next
        Item(4) = "NOS" : Item(5) = 2
        Row(EWayModule.EWB_ITEMS) = New ArrayList From {Item}
        Dim Json As String = File.ReadAllText(EWayModule.EWBJSONFile(New ArrayList From {Row}))
        Assert.Equal(1, Text.RegularExpressions.Regex.Matches(Json, """quantity"":2,").Count)
        Assert.Equal(1, Text.RegularExpressions.Regex.Matches(Json, """qtyUnit"":""NOS"",").Count)
        Finish(Frm)
    End Sub

    ''' <summary>A goods line named PVC PIPE 1/2" (an inch mark) still gives a bulk e-way bill JSON that reads back.</summary>
    <Fact>
    Public Sub BulkJsonKeepsAnInchMarkInAGoodsName()
        Dim SalesAc As Integer
        Dim Frm As Company = Opened("EWAY INCH", SalesAc)
        Dim Row(EWayModule.EWINDEX) As Object, Item(23) As Object
        For I As Integer = 0 To Row.Length - 1 : Row(I) = 0 : Next
        For I As Integer = 0 To Item.Length - 1 : Item(I) = 0 : Next
        Item(3) = "PVC PIPE 1/2""" : Item(4) = "NOS" : Item(5) = 2
        Row(EWayModule.EWB_ITEMS) = New ArrayList From {Item}
        Dim Json = Newtonsoft.Json.Linq.JObject.Parse(File.ReadAllText(EWayModule.EWBJSONFile(New ArrayList From {Row})))
        Assert.Equal("PVC PIPE 1/2""", Json("billLists")(0)("itemList")(0)("productName").ToString)
        Finish(Frm)
    End Sub

    ''' <summary>A consolidated e-way bill that holds no e-way bills yet still gives a JSON that reads back.</summary>
    <Fact>
    Public Sub ConsolidatedJsonOfABillWithNoMembersReadsBack()
        Dim SalesAc As Integer
        Dim Frm As Company = Opened("EWAY CONS", SalesAc)
        Dim Row(EWayModule.EWINDEX) As Object
        For I As Integer = 0 To Row.Length - 1 : Row(I) = "" : Next
        Row(EWayModule.EWB_ITEMS) = New ArrayList
        Dim Json = Newtonsoft.Json.Linq.JObject.Parse(File.ReadAllText(EWayModule.CEWBJSONFile(New ArrayList From {Row})))
        Assert.Empty(Json("tripSheets")(0)("tripSheetEwbBills"))
        Finish(Frm)
    End Sub

    Private Declare Function XOpenDisplay Lib "libX11" (ByVal Name As IntPtr) As IntPtr
    Private Declare Function XCloseDisplay Lib "libX11" (ByVal Display As IntPtr) As Integer
    Private Declare Function XQueryTree Lib "libX11" (ByVal Display As IntPtr, ByVal Window As IntPtr, ByRef Root As IntPtr, ByRef Parent As IntPtr, ByRef Children As IntPtr, ByRef Count As Integer) As Integer

    ''' <summary>The forms as the X server stacks their windows among their MDI client's windows, bottom first.</summary>
    Private Shared Function Stacked(ByVal ParamArray Frms() As Form) As Form()
        Dim HwndT As Type = GetType(Control).Assembly.GetType("System.Windows.Forms.Hwnd")
        Dim Whole As Dictionary(Of IntPtr, Form) = Frms.ToDictionary(Function(F) CType(HwndT.GetProperty("WholeWindow").GetValue(HwndT.GetMethod("ObjectFromHandle").Invoke(Nothing, {F.Handle})), IntPtr), Function(F) F)
        Dim Display As IntPtr = XOpenDisplay(IntPtr.Zero), Root, Client, List As IntPtr, Count As Integer
        XQueryTree(Display, Whole.Keys.First, Root, Client, List, Count)
        XQueryTree(Display, Client, Root, IntPtr.Zero, List, Count)
        Dim Children(Count - 1) As IntPtr
        Runtime.InteropServices.Marshal.Copy(List, Children, 0, Count)
        XCloseDisplay(Display)
        Return Children.Where(AddressOf Whole.ContainsKey).Select(Function(W) Whole(W)).ToArray
    End Function

    ''' <summary>The e-way bill window opened from the GST SALES list shows on top of the list (the X server stacks its window above).</summary>
    <Fact>
    Public Sub EwayBillWindowFromTheSalesListIsOnTop()
        Dim SalesAc As Integer
        Dim Frm As Company = Opened("EWAY TOP", SalesAc)
        Dim Party As Integer = Account("KAVERI TRADERS", Transactions.T_CUSTOMER, "KARNATAKA", "29AABCK4321D1Z8")
        Dim Bill As GPurcSale = SalesList()
        SaveBill(Bill, "102", SalesAc, Party, 2)
        Dim Ewb As EBILLEntry = EwayBill(Bill)
        Assert.Equal({Bill.Name, Ewb.Name}, Stacked(Bill, Ewb).Select(Function(F) F.Name).ToArray)
        Ewb.Close()
        Bill.Close()
        Finish(Frm)
    End Sub

    ''' <summary>
    ''' A B2C bill to Gujarat (goods 200 at 12%, FREIGHT 50 at 18%): GSTR-1's B2CS CSV of June holds
    ''' the goods' row and the charge's row at its own rate.
    ''' </summary>
    <Fact>
    Public Sub Gstr1B2csCsvHoldsTheChargeOfAB2CBillAtItsOwnRate()
        Dim SalesAc As Integer
        Dim Frm As Company = Opened("EWAY B2CS", SalesAc)
        Dim Party As Integer = Account("CASH BUYER", Transactions.T_CUSTOMER, "GUJARAT", "")
        Dim Bill As GPurcSale = SalesList()
        SaveBill(Bill, "109", SalesAc, Party, 2, 50)
        Bill.Close()
        Main.EXPORTGSTR1ToolStripMenuItem.PerformClick()
        Dim Gst As GGEXPORT = Global.My.MyProject.Forms.GGEXPORT
        Gst.CboMonth.SelectedIndex = 2
        Gst.RdCSV.Checked = True
        Gst.ChkAll.Checked = True
        Gst.BtnImport.PerformClick()
        Gst.Close()
        Main.GRETURNToolstrip.HideDropDown()
        Dim Csv As String = File.ReadAllText(Path.Combine(Tool.REPORTPATH, "B2CS._June.csv"))
        Assert.Contains("OE,24-Gujarat,,12.00,200.00,", Csv)
        Assert.Contains("OE,24-Gujarat,,18.00,50.00,", Csv)
        Finish(Frm)
    End Sub
End Class
