Imports ValriLio

''' <summary>
''' The pre-GST bill in Word and the production sheet's headings, each through its form's
''' own button: the print options' Word output of an old sale bill is the file View shows, and the
''' production entry's Excel sheet heads the quantity and rate columns with their titles; the
''' old bills' amounts in their list, ticked bills in one Word file and the monthly purchase / sales
''' report.
''' </summary>
Public Class WordSheetTests
    Implements IDisposable

    Private ReadOnly Saved() As Object = {Tool.EXEPATH, Tool.LanFilePath, Tool.eSUPPORTPATH, Tool.DATAPATH, Tool.COMPPATH, Tool.YEARPATH, Tool.CurrYear, Tool.CompanyID, Tool.structM, Tool.structC, Tool.structY, Tool.REPORTPATH, Tool.BLANKREPORTPATH, Tool.CurrUserType, Tool.BLANKXLSPATH, Tool.ExcelPath, GstTool.GSetupArr(GstTool.GTIQUANTITY), GstTool.GSetupArr(GstTool.GPRODMARGIN)}
    Private Shared ReadOnly Support As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ASUPPORT")
    Private ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "ValriLioWord" & Guid.NewGuid.ToString("N"))
    Private ReadOnly SalesAc, Local As Integer

    ''' <summary>
    ''' Company 1 of Maharashtra, year 2024, a sales account, a buyer and a goods item, as Login and
    ''' Company leave the program, with reports in a folder of their own.
    ''' </summary>
    Public Sub New()
        Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "sShortDate", "dd/MM/yyyy")
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
        Directory.CreateDirectory(Root)
        Tool.EXEPATH = Root : Tool.LanFilePath = Root : Tool.eSUPPORTPATH = Support : Tool.REPORTPATH = Root
        Tool.DATAPATH = Root & "\ADATA" : Tool.COMPPATH = Tool.DATAPATH & "\1" : Tool.YEARPATH = Tool.COMPPATH & "\2024"
        Tool.CurrYear = 2024 : Tool.CompanyID = 1 : Tool.CurrUserType = "1"
        Tool.BLANKREPORTPATH = Support & "\SACCREPORT" : Tool.BLANKXLSPATH = Support & "\XLSFILES" : Tool.ExcelPath = "/bin/true"
        CreateDB.CheckDatabase(2) : CreateDB.CheckDatabase(3) : CreateDB.CheckDatabase(4)
        Dim Pswd As String = ";Jet OLEDB:Database Password=" & RegTool.MstrPswd
        Tool.structM.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Tool.DATAPATH & "\MASTERS.MDB" & Pswd)
        Tool.structC.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Tool.COMPPATH & "\ACCDATA.MDB" & Pswd)
        Tool.structY.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Tool.YEARPATH & "\ACCYEAR.MDB" & Pswd)
        DateModule.SetSystemDateSeting()
        Tool.DBQuery(Tool.structM.Con, "INSERT INTO COMPANY (SRNO,NAME,STATE) VALUES (1,'WORD TRADERS','MAHARASHTRA')", False)
        Tool.SetCompArr(1)
        Tool.SetParaSetup()
        GstTool.SetGSetup()
        ATool.SetASetup()
        Dialogs.Watch()
        Dialogs.Shown.Clear()
        SalesAc = Account("SALES", Transactions.T_SALES)
        Local = Account("LOCAL BUYER", Transactions.T_CUSTOMER)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dialogs.Yes.Clear()
        Application.DoEvents()
        For Each F As Form In Application.OpenForms.Cast(Of Form).ToList
            F.Dispose()
        Next
        Tool.structM.Con.Close() : Tool.structC.Con.Close() : Tool.structY.Con.Close()
        Tool.EXEPATH = Saved(0) : Tool.LanFilePath = Saved(1) : Tool.eSUPPORTPATH = Saved(2)
        Tool.DATAPATH = Saved(3) : Tool.COMPPATH = Saved(4) : Tool.YEARPATH = Saved(5)
        Tool.CurrYear = Saved(6) : Tool.CompanyID = Saved(7)
        Tool.structM = Saved(8) : Tool.structC = Saved(9) : Tool.structY = Saved(10) : Tool.REPORTPATH = Saved(11) : Tool.BLANKREPORTPATH = Saved(12) : Tool.CurrUserType = Saved(13)
        Tool.BLANKXLSPATH = Saved(14) : Tool.ExcelPath = Saved(15) : GstTool.GSetupArr(GstTool.GTIQUANTITY) = Saved(16) : GstTool.GSetupArr(GstTool.GPRODMARGIN) = Saved(17)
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

    ''' <summary>
    ''' An old sale bill of 1000 printed to Word: the print options name the bill's file, and View
    ''' shows the bill from it. A production of 5 kits of 2 of the goods at 50, with the quantity
    ''' titled Pieces and production margins on in the GST setup: the Excel sheet heads column D,
    ''' the quantities, Pieces and column E, the rates, Rate.
    ''' </summary>
    <Fact>
    Public Sub PurcSale_WordBillIsViewedAndGCPDet_SheetHeadsQuantityAndRate()
        Dim Bills As PurcSale = Global.My.MyProject.Forms.PurcSale
        Bills.OptionFlag = Transactions.T_SALES
        Bills.Show()
        Bills.BtnNew.PerformClick()
        Bills.DtDATE.Text = "20/06/2024" : Bills.TxtBILL.Text = "16"
        Bills.TxtTradAcNm.SetHelpValue(SalesAc) : Bills.TxtPartyNm.SetHelpValue(Local)
        Bills.CboBTYPE.SelectedIndex = 0
        Bills.TxtDISCV.Text = "1000" : Bills.CalcTotBillAmt()
        Bills.Btnsave.PerformClick()
        Bills.DGrdLst.CurrentCell = Bills.DGrdLst.Item(Bills.DgBILL.Name, 0)
        Dialogs.Yes.Add("generate Invoice for current selected Record")
        Dim Written As String = "", Viewed As String = "", Failure As Exception = Nothing, Done As Boolean = False
        Dim T As New Timer With {.Interval = 200}
        AddHandler T.Tick, Sub()
                               Dim Opt As PrintOpt = Application.OpenForms("PrintOpt")
                               If Opt Is Nothing OrElse Not Opt.Visible Then Return
                               T.Stop()
                               Try
                                   Opt.rdWord.Checked = True
                                   Opt.BtnGnrt.PerformClick()
                                   Written = Opt.LblFlName.Text
                                   Opt.OptView.Checked = True : Opt.doClick()
                                   Viewed = If(Opt.PnlDosView.Visible, Opt.RtbDosView.Text, "")
                               Catch ex As Exception
                                   Failure = ex
                               Finally
                                   Done = True
                                   Opt.OptBack.Checked = True : Opt.doClick()
                               End Try
                           End Sub
        T.Start()
        Bills.BtnPrintInv.PerformClick()
        Dim Waited = Diagnostics.Stopwatch.StartNew
        While Not Done AndAlso Waited.ElapsedMilliseconds < 5000
            Application.DoEvents()
        End While
        T.Dispose()
        Assert.True(Done AndAlso Failure Is Nothing, Failure?.ToString & String.Join(" | ", Dialogs.Shown))
        Assert.Matches("BILL_[\d_]+\.doc$", Written)
        Assert.Contains("Supplier" & vbTab & "LOCAL BUYER", Viewed)
        Assert.Contains("Total Amount" & vbTab & "1000", Viewed)
        Assert.DoesNotContain(Dialogs.Shown, Function(S) S.Contains("Could not find"))

        GstTool.GSetupArr(GstTool.GTIQUANTITY) = "Pieces" : GstTool.GSetupArr(GstTool.GPRODMARGIN) = "Y"
        Tool.DBQuery(Tool.structC.Con, "INSERT INTO GGOODS (SRNO,NAME,GSTRT,GTYPE,GTYPESTR1) VALUES (1,'STEEL ROD',18,0,'G'), (2,'ROD KIT',18,0,'G')", False)
        Tool.DBQuery(Tool.structY.Con, "INSERT INTO GSUBGOODS (SRNO) VALUES (1), (2)", False)
        Dim Fm As New GFormula
        Fm.Show()
        Fm.BtnNew.PerformClick()
        Fm.CboGoods.SelectedValue = 2
        Fm.DgDet.Rows.Add(1, 2, 50)
        Fm.BtnSave.PerformClick()
        Fm.Hide()
        Dim Frm As New GCPDet With {.NewEntFlag = True}
        Frm.Show()
        Frm.BtnNew.PerformClick()
        Frm.DtNDoc.Text = "25/06/2024"
        Frm.BtnNNew.PerformClick()
        Frm.RdProd.Checked = True
        Frm.ChkNFormula.Checked = True
        Frm.TxtNFMGoods.SetHelpValue(Val(Tool.GetValue(Tool.structY.Con, "SELECT SRNO FROM GFMMAST WHERE ENTTYPE = 0 AND GOODS = 2")))
        Run(Frm, "TxtNFMGoods_Leave", Frm.TxtNFMGoods, EventArgs.Empty)
        Frm.TxtNQty.Text = "5"
        Frm.BtnNAdd.PerformClick()
        Frm.BtnExcel.PerformClick()
        Dim Sheet() As String = File.ReadAllLines(Root & "\PRODCONS.XLS")
        Assert.Equal({"No.", "Goods", "Unit", "Pieces", "Rate", "Amount"}, Sheet(3).Split(vbTab).Take(6))
        Assert.Matches("^1\tSTEEL ROD\t[^\t]*\t10\t50\t500", Sheet(4))
    End Sub

    ''' <summary>
    ''' Clicks Item, whose report opens the print options; a timer of this thread sets the format
    ''' there (Format), generates and leaves with Back. Returns the file Generate wrote.
    ''' </summary>
    Private Shared Function Generate(ByVal Item As Object, ByVal Format As Action(Of PrintOpt)) As String
        Dim Written As String = "", Failure As Exception = Nothing, Done As Boolean = False
        Dim T As New Timer With {.Interval = 200}
        AddHandler T.Tick, Sub()
                               Dim Opt As PrintOpt = Application.OpenForms("PrintOpt")
                               If Opt Is Nothing OrElse Not Opt.Visible Then Return
                               T.Stop()
                               Try
                                   Format(Opt)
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
        Item.PerformClick()
        Dim Waited = Diagnostics.Stopwatch.StartNew
        While Not Done AndAlso Waited.ElapsedMilliseconds < 5000
            Application.DoEvents()
        End While
        T.Dispose()
        Assert.True(Done AndAlso Failure Is Nothing, Failure?.ToString & String.Join(" | ", Dialogs.Shown))
        Return Written
    End Function

    ''' <summary>
    ''' Two old sale bills of 1600 and 1700 saved through the bill window. The list shows
    ''' each bill's amounts; both ticked and printed to Word, the one file the print options name
    ''' holds both bills with their amounts; the PRE-GST monthly purchase / sales report (SPECIAL)
    ''' shows June's sales and no placeholder.
    ''' </summary>
    <Fact>
    Public Sub PurcSale_AmountsListedTickedBillsInOneWordFileAndMonthlyReportFilled()
        Dim Bills As PurcSale = Global.My.MyProject.Forms.PurcSale
        Bills.OptionFlag = Transactions.T_SALES
        Bills.Show()
        For Each No In {"16", "17"}
            Bills.BtnNew.PerformClick()
            Bills.DtDATE.Text = "20/06/2024" : Bills.TxtBILL.Text = No
            Bills.TxtTradAcNm.SetHelpValue(SalesAc) : Bills.TxtPartyNm.SetHelpValue(Local)
            Bills.CboBTYPE.SelectedIndex = 0
            Bills.TxtDISCV.Text = No & "00" : Bills.CalcTotBillAmt()
            Bills.Btnsave.PerformClick()
        Next
        Dim Rows = Bills.DGrdLst.Rows.Cast(Of DataGridViewRow).OrderBy(Function(R) R.Cells(Bills.DgBILL.Name).Value.ToString).ToList
        Assert.Equal({1600.0, 1700.0}, Rows.Select(Function(R) Val(R.Cells(Bills.DgAMOUNT.Name).FormattedValue)))
        Assert.Equal({1600.0, 1700.0}, Rows.Select(Function(R) Val(R.Cells(Bills.DgAMTAFTDISC.Name).FormattedValue)))
        Rows.ForEach(Sub(R) R.Cells(Bills.DgMARK.Name).Value = True)
        Dim Word As String = Generate(Bills.BtnPrintInv, Sub(Opt) Opt.rdWord.Checked = True)
        Assert.Matches("(?s)Invoice No\.\t16\s.*Bill Amount\t1600\b.*Invoice No\.\t17\s.*Bill Amount\t1700\b", Word)
        Dim Mdi As MDISAcc = Global.My.MyProject.Forms.MDISAcc
        Mdi.Show()
        Dim Report As String = Generate(Mdi.MONTHLYPURCHASESALESToolStripMenuItem, Sub(Opt) Opt.RdSpec.Checked = True)
        Assert.Matches("<td[^>]*>June</td><td[^>]*>0</td><td[^>]*>3300</td>", Report)
        Assert.DoesNotContain("?", Report)
    End Sub
End Class
