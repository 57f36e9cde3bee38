Imports ValriLio

''' <summary>
''' The GST bills ticked for print by clicks on the list's P column, as the mouse reaches
''' the grid (its button-down and button-up messages), stay ticked; PRINT MANAGER counts them and
''' Generate writes each of them.
''' </summary>
Public Class PrintTicksTests
    Implements IDisposable

    Private ReadOnly Saved() As Object = {Tool.EXEPATH, Tool.LanFilePath, Tool.eSUPPORTPATH, Tool.DATAPATH, Tool.COMPPATH, Tool.YEARPATH, Tool.CurrYear, Tool.CompanyID, Tool.structM, Tool.structC, Tool.structY, Tool.REPORTPATH, Tool.BLANKREPORTPATH, Tool.CurrUserType}
    Private Shared ReadOnly Support As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ASUPPORT")
    Private ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "ValriLioTicks" & Guid.NewGuid.ToString("N"))
    Private ReadOnly SalesAc, Buyer As Integer

    ''' <summary>
    ''' Company 1 of Maharashtra, year 2024, a sales account, a buyer of the state and a goods item at
    ''' 18% GST, as Login and Company leave the program; reports in a folder of their own.
    ''' </summary>
    Public Sub New()
        Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "sShortDate", "dd/MM/yyyy")
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
        Directory.CreateDirectory(Root)
        Tool.EXEPATH = Root : Tool.LanFilePath = Root : Tool.eSUPPORTPATH = Support : Tool.REPORTPATH = Root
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
        Tool.DBQuery(Tool.structM.Con, "INSERT INTO COMPANY (SRNO,NAME,STATE) VALUES (1,'TICK TRADERS','MAHARASHTRA')", False)
        Tool.SetCompArr(1)
        Tool.SetParaSetup()
        GstTool.SetGSetup()
        ATool.SetASetup()
        Dialogs.Watch()
        Dialogs.Shown.Clear()
        SalesAc = Account("SALES", Transactions.T_SALES)
        Buyer = Account("LOCAL BUYER", Transactions.T_CUSTOMER)
        Tool.DBQuery(Tool.structC.Con, "INSERT INTO GGOODS (SRNO,NAME,GSTRT,GTYPE,GTYPESTR1) VALUES (1,'STEEL ROD',18,0,'G')", False)
        Tool.DBQuery(Tool.structY.Con, "INSERT INTO GSUBGOODS (SRNO) VALUES (1)", True, True, " SRNO=1")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each F As Form In Application.OpenForms.Cast(Of Form).ToList
            F.Dispose()
        Next
        Tool.structM.Con.Close() : Tool.structC.Con.Close() : Tool.structY.Con.Close()
        Tool.EXEPATH = Saved(0) : Tool.LanFilePath = Saved(1) : Tool.eSUPPORTPATH = Saved(2)
        Tool.DATAPATH = Saved(3) : Tool.COMPPATH = Saved(4) : Tool.YEARPATH = Saved(5)
        Tool.CurrYear = Saved(6) : Tool.CompanyID = Saved(7)
        Tool.structM = Saved(8) : Tool.structC = Saved(9) : Tool.structY = Saved(10) : Tool.REPORTPATH = Saved(11) : Tool.BLANKREPORTPATH = Saved(12) : Tool.CurrUserType = Saved(13)
    End Sub

    Private Shared Function Account(ByVal Name As String, ByVal Type As Integer) As Integer
        Dim Id As Integer = Tool.GetNextId(Tool.structC.Con, "PARTY", -1)
        Tool.DBQuery(Tool.structC.Con, "INSERT INTO PARTY (SRNO,NAME,TYPE,STATE) VALUES (" & Id & ",'" & Name & "'," & Type & ",'MAHARASHTRA')", False)
        Tool.DBQuery(Tool.structY.Con, "INSERT INTO BALANCE (SRNO,PARTYNM,TYPE) VALUES (" & Id & ",'" & Name & "'," & Type & ")", True, True, " SRNO=" & Id)
        Return Id
    End Function

    Private Shared Sub Run(ByVal Frm As Object, ByVal Method As String, ParamArray Args() As Object)
        Frm.GetType.GetMethod(Method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).Invoke(Frm, Args)
    End Sub

    ''' <summary>A sale bill of Qty x Rate of the goods to the buyer, entered and saved as a user enters it.</summary>
    Private Sub Bill(ByVal Frm As GPurcSale, ByVal No As String, ByVal Qty As Integer, ByVal Rate As Integer)
        Frm.BtnNew.PerformClick()
        Frm.DtDATE.Text = "15/06/2024" : Frm.TxtBILL.Text = No
        Frm.TxtTradAcNm.SetHelpValue(SalesAc)
        Frm.PartyID = Buyer
        Run(Frm, "ViewPartyDetail")
        Frm.BtnGNew.PerformClick()
        Frm.DgGoods.CurrentCell = Frm.DgGoods.Rows.Cast(Of DataGridViewRow).First(Function(R) Val(R.Cells(Frm.DgHGSrNo.Name).Value & "") = 1).Cells(Frm.DgHGName.Name)
        Run(Frm, "GoodsSelection", Frm.DgGoods, EventArgs.Empty)
        Frm.TxtQTY.Text = Qty.ToString : Frm.TxtRATE.Text = Rate.ToString
        Frm.BtnGSave.PerformClick() : Frm.btnGoodsBack.PerformClick() : Frm.BtnGBack.PerformClick()
        Frm.Btnsave.PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>A left click at the middle of a cell, as the window system hands it to the grid (WM_LBUTTONDOWN, WM_LBUTTONUP).</summary>
    Private Shared Sub Click(ByVal Grid As DataGridView, ByVal Col As Integer, ByVal Row As Integer)
        Dim Cell As Drawing.Rectangle = Grid.GetCellDisplayRectangle(Col, Row, False)
        Dim At As New IntPtr((Cell.Y + Cell.Height \ 2) << 16 Or (Cell.X + Cell.Width \ 2))
        Dim WndProc = GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        WndProc.Invoke(Grid, {Message.Create(Grid.Handle, &H201, New IntPtr(1), At)})
        WndProc.Invoke(Grid, {Message.Create(Grid.Handle, &H202, IntPtr.Zero, At)})
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Two bills (1180.00 and 236.00 with their tax) ticked by a click on each one's P box: both stay
    ''' ticked, F5's PRINT MANAGER counts 2, and Generate writes both into the bill file.
    ''' </summary>
    <Fact>
    Public Sub GPurcSale_BillsTickedByClicksAreCountedAndAllPrinted()
        Dim Frm As GPurcSale = Global.My.MyProject.Forms.GPurcSale
        Frm.OptionFlag = Frm.OPTSALES
        Frm.Show()
        Bill(Frm, "101", 10, 100)
        Bill(Frm, "102", 2, 100)
        Assert.Equal(2, Frm.DGrdLst.RowCount)
        Click(Frm.DGrdLst, Frm.DgMARK.Index, 0)
        Click(Frm.DGrdLst, Frm.DgMARK.Index, 1)
        Assert.Equal(New Object() {True, True}, New Object() {Frm.DGrdLst(Frm.DgMARK.Name, 0).Value, Frm.DGrdLst(Frm.DgMARK.Name, 1).Value})
        Frm.BtnPrintInv.PerformClick()
        Dim Opt As PrintOpt = Application.OpenForms("PrintOpt")
        Assert.Equal("2", Opt.LblTotInv.Text)
        Opt.BtnGnrt.PerformClick()
        Dim Printed As String = File.ReadAllText(Opt.LblFlName.Text)
        Assert.Contains("1180.00", Printed)
        Assert.Contains("236.00", Printed)
    End Sub
End Class
