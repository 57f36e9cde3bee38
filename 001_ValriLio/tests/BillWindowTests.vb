Imports ValriLio

''' <summary>
''' The GST invoice window (GPurcSale) opened from MDISAcc's menu on a company opened as a user
''' opens it behind the licence check (Company → New → Proceed → MDISAcc): it leaves no window of
''' its own behind when it closes, and a bill saved through it shows no error box.
''' </summary>
Public Class BillWindowTests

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

    ''' <summary>A new company of Maharashtra in the standard account format, opened with Proceed (SOFTWARE SETUP, which the first opening shows, closed).</summary>
    Private Shared Function Opened(ByVal Name As String) As Company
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

    ''' <summary>An account as the program keeps it: its PARTY row (with its state) and its BALANCE row.</summary>
    Private Shared Function Account(ByVal Name As String, ByVal Type As Integer, ByVal State As String) As Integer
        Dim Id As Integer = Tool.GetNextId(Tool.structC.Con, "PARTY", -1)
        Tool.DBQuery(Tool.structC.Con, "INSERT INTO PARTY (SRNO,NAME,TYPE,STATE) VALUES (" & Id & ",'" & Name & "'," & Type & ",'" & State & "')", False)
        Tool.DBQuery(Tool.structY.Con, "INSERT INTO BALANCE (SRNO,PARTYNM,TYPE) VALUES (" & Id & ",'" & Name & "'," & Type & ")", True, True, " SRNO=" & Id)
        Return Id
    End Function

    Private Shared Sub Run(ByVal Frm As Object, ByVal Method As String, ParamArray Args() As Object)
        Frm.GetType.GetMethod(Method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).Invoke(Frm, Args)
    End Sub

    ''' <summary>
    ''' Every window the sales invoice window makes is gone once it is closed with Esc, or with
    ''' Alt+F4 (which the F4 Remove key took), so the mouse passing over MDISAcc reaches no closed form.
    ''' </summary>
    <Fact>
    Public Sub AClosedInvoiceWindowLeavesNoWindowOnMDISAcc()
        Dim Frm As Company = Opened("BILL WINDOW")
        Dim Made As New List(Of IntPtr)
        Dim Failed As New List(Of String)
        Dim Failure As Threading.ThreadExceptionEventHandler = Sub(s, e) Failed.Add(e.Exception.Message)
        AddHandler Application.ThreadException, Failure
        For Each Key As Keys In {Keys.Escape, Keys.Alt Or Keys.F4}
            Dim Bill As GPurcSale = Global.My.MyProject.Forms.GPurcSale
            AddHandler Bill.HandleCreated, Sub() Made.Add(Bill.Handle)
            Main.SALESINVOICEToolStripMenuItem1.PerformClick()
            Pump()
            Bill.GetType.GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Bill, {New KeyEventArgs(Key)})
            Pump()
            Assert.True(Bill.IsDisposed)
        Next
        ' The mouse then passes down MDISAcc, over where the window stood.
        For Y As Integer = 0 To Main.ClientSize.Height Step 10
            Cursor.Position = Main.PointToScreen(New Drawing.Point(Main.ClientSize.Width * 3 \ 4, Y))
            Application.DoEvents()
        Next
        Pump()
        RemoveHandler Application.ThreadException, Failure
        Assert.Equal("", String.Join(" | ", Failed))
        Assert.Equal("", String.Join(" ", Made.Where(Function(H) NativeWindow.FromHandle(H) IsNot Nothing)))
        Finish(Frm)
    End Sub

    ''' <summary>
    ''' A sales bill entered and saved as a user saves it (party, one goods line from the goods
    ''' panel, Save) shows no box, with no login having set the user type, and is saved.
    ''' </summary>
    <Fact>
    Public Sub AGSTBillIsSavedWithoutABox()
        Dim Frm As Company = Opened("BILL SAVE")
        Dim SalesAc As Integer = Account("SALES GST", Transactions.T_SALES, "")
        Dim Party As Integer = Account("LOCAL BUYER", Transactions.T_CUSTOMER, "MAHARASHTRA")
        Dim Goods As Integer = Tool.GetNextId(Tool.structC.Con, "GGOODS", -1)
        Tool.DBQuery(Tool.structC.Con, "INSERT INTO GGOODS (SRNO,NAME,GSTRT,GTYPE,GTYPESTR1) VALUES (" & Goods & ",'STEEL ROD',18,0,'G')", False)
        Tool.DBQuery(Tool.structY.Con, "INSERT INTO GSUBGOODS (SRNO) VALUES (" & Goods & ")", True, True, " SRNO=" & Goods)
        Dim Said As Integer = Dialogs.Shown.Count
        Main.SALESINVOICEToolStripMenuItem1.PerformClick()
        Pump()
        Dim Bill As GPurcSale = Application.OpenForms.OfType(Of GPurcSale).Single
        Bill.BtnNew.PerformClick()
        Bill.DtDATE.Text = "15/06/" & Tool.CurrYear
        Bill.TxtBILL.Text = "7"
        Bill.TxtTradAcNm.SetHelpValue(SalesAc)
        Bill.PartyID = Party
        Run(Bill, "ViewPartyDetail")
        Bill.BtnGNew.PerformClick()
        Bill.DgGoods.CurrentCell = Bill.DgGoods.Rows.Cast(Of DataGridViewRow).First(Function(R) Val(R.Cells(Bill.DgHGSrNo.Name).Value & "") = Goods).Cells(Bill.DgHGName.Name)
        Run(Bill, "GoodsSelection", Bill.DgGoods, EventArgs.Empty)
        Bill.TxtQTY.Text = "10"
        Bill.TxtRATE.Text = "100"
        Bill.BtnGSave.PerformClick()
        Bill.btnGoodsBack.PerformClick()
        Bill.BtnGBack.PerformClick()
        Bill.Btnsave.PerformClick()
        Pump()
        Assert.Equal("", String.Join(" | ", Dialogs.Shown.Skip(Said)))
        Assert.Equal(1180.0, Val(Tool.GetValue(Tool.structY.Con, "SELECT AMOUNT FROM GSALE WHERE BILL = '7'")))
        Bill.Close()
        Finish(Frm)
    End Sub
End Class
