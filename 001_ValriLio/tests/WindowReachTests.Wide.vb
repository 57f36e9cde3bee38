Imports ValriLio

Partial Public Class WindowReachTests

    ''' <summary>
    ''' In a company opened behind the licence check (Company → New →
    ''' Proceed): the windows that the project laid out wider than the 800-wide design that Form_Skin
    ''' scales to the screen and MERGE ACCOUNT, each from its menu item, and a GST bill's PRINT MANAGER
    ''' (F5 Print Invoice): each named button (and the job list) lies within what the screen shows of
    ''' its window.
    ''' </summary>
    <Fact>
    Public Sub WideWindowsKeepTheirButtonsInReach()
        Tool.CurrYear = 2024
        Dim Cmp As New Company
        Cmp.Show()
        Cmp.BtnNew.PerformClick()
        Cmp.TXTCNAME.Text = "WIDE WINDOWS LTD"
        Cmp.txtGSTNo.Text = "27AABCW1234F1Z5"
        Cmp.GetType.GetMethod("txtGSTNo_Leave", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Cmp, {Cmp.txtGSTNo, EventArgs.Empty})
        Cmp.TxtASFormat.SetHelpValue(1)
        Cmp.Btnsave.PerformClick()
        Cmp.DgCmpList.CurrentCell = Cmp.DgCmpList.Rows.Cast(Of DataGridViewRow).First(Function(R) R.Cells(Cmp.DgNAME.Name).Value = "WIDE WINDOWS LTD").Cells(Cmp.DgNAME.Name)
        Global.My.MyProject.Forms.MDISAcc = Nothing
        Cmp.BtnProceed.PerformClick()
        Dim Main As MDISAcc = Global.My.MyProject.Forms.MDISAcc
        With Global.My.MyProject.Forms
            WideReach(AddressOf Main.VATCSVRETURNToolStripMenuItem.PerformClick, Function() {.CSVFile.BtnProceed, .CSVFile.btn_exit})
            WideReach(AddressOf Main.GSTGOODSANALYSISToolStripMenuItem.PerformClick, Function() {.GGdReport.BtnProceed, .GGdReport.BtnPrint, .GGdReport.btn_exit})
            WideReach(AddressOf Main.SUPPLIERRATECOMPARISIONToolStripMenuItem.PerformClick, Function() {.FrmRateCmpr.BtnProceed, .FrmRateCmpr.BtnPrint, .FrmRateCmpr.btn_exit})
            WideReach(AddressOf Main.JOURNALREGISTERToolStripMenuItem.PerformClick, Function() {.RJOUR.BtnProceed, .RJOUR.btn_exit})
            WideReach(AddressOf Main.MERGEACCOUNTToolStripMenuItem.PerformClick, Function() {.MergeAcc.TxtFromAc.HlpBtn, .MergeAcc.BtnMerge, .MergeAcc.BtnExit})
            WideReach(AddressOf Main.JOBENTRYToolStripMenuItem.PerformClick, Function() {.GJobCard.BtnNew, .GJobCard.Btnsave, .GJobCard.BtnRem, .GJobCard.BtnProceed, .GJobCard.btn_exit, .GJobCard.DgJobs})
        End With

        ' A GST bill of 10 x 100 to a party of the company's state, saved through SALES INVOICE.
        Dim WideAcc = Function(Name As String, Type As Integer) As Integer
                          Dim Id As Integer = Tool.GetNextId(Tool.structC.Con, "PARTY", -1)
                          Tool.DBQuery(Tool.structC.Con, "INSERT INTO PARTY (SRNO,NAME,TYPE,STATE) VALUES (" & Id & ",'" & Name & "'," & Type & ",'MAHARASHTRA')", False)
                          Tool.DBQuery(Tool.structY.Con, "INSERT INTO BALANCE (SRNO,PARTYNM,TYPE) VALUES (" & Id & ",'" & Name & "'," & Type & ")", True, True, " SRNO=" & Id)
                          Return Id
                      End Function
        Tool.DBQuery(Tool.structC.Con, "INSERT INTO GGOODS (SRNO,NAME,GSTRT,GTYPE,GTYPESTR1) VALUES (1,'STEEL ROD',18,0,'G')", False)
        Tool.DBQuery(Tool.structY.Con, "INSERT INTO GSUBGOODS (SRNO) VALUES (1)", True, True, " SRNO=1")
        Main.SALESINVOICEToolStripMenuItem1.PerformClick()
        Application.DoEvents()
        Dim Frm As GPurcSale = Global.My.MyProject.Forms.GPurcSale
        Dim Flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance
        Frm.BtnNew.PerformClick()
        Frm.DtDATE.Text = "15/06/2024" : Frm.TxtBILL.Text = "101"
        Frm.TxtTradAcNm.SetHelpValue(WideAcc("SALES", Transactions.T_SALES))
        Frm.PartyID = WideAcc("LOCAL BUYER", Transactions.T_CUSTOMER)
        Frm.GetType.GetMethod("ViewPartyDetail", Flags).Invoke(Frm, Nothing)
        Frm.BtnGNew.PerformClick()
        Frm.DgGoods.CurrentCell = Frm.DgGoods.Rows.Cast(Of DataGridViewRow).First(Function(R) Val(R.Cells(Frm.DgHGSrNo.Name).Value & "") = 1).Cells(Frm.DgHGName.Name)
        Frm.GetType.GetMethod("GoodsSelection", Flags).Invoke(Frm, {Frm.DgGoods, EventArgs.Empty})
        Frm.TxtQTY.Text = "10" : Frm.TxtRATE.Text = "100"
        Frm.BtnGSave.PerformClick() : Frm.btnGoodsBack.PerformClick() : Frm.BtnGBack.PerformClick()
        Frm.Btnsave.PerformClick()
        Application.DoEvents()
        Frm.DGrdLst.CurrentCell = Frm.DGrdLst.Item(Frm.DgBILL.Name, 0)
        WideReach(AddressOf Frm.BtnPrintInv.PerformClick, Function()
                                       Dim Opt As PrintOpt = Application.OpenForms("PrintOpt")
                                       Return {Opt.BtnGnrt, Opt.BtnExt, Opt.PnlPrnSel, Opt.PnlGBill}
                                   End Function)
        Frm.Close()
    End Sub

    ''' <summary>
    ''' Clicks a menu item or button, then asserts that each of Parts lies whole within its parents'
    ''' client areas and the screen (what shows of it), and closes their window.
    ''' </summary>
    Private Shared Sub WideReach(ByVal Click As Action, ByVal Parts As Func(Of Control()))
        Click()
        Dim Waited = Diagnostics.Stopwatch.StartNew
        While Waited.ElapsedMilliseconds < 500
            Application.DoEvents()
        End While
        Dim Shown() As Control = Parts()
        For Each Part In Shown
            Dim Whole As Drawing.Rectangle = Part.RectangleToScreen(Part.ClientRectangle), Seen As Drawing.Rectangle = Whole
            Dim Parent As Control = Part.Parent
            While Parent IsNot Nothing
                Seen.Intersect(Parent.RectangleToScreen(Parent.ClientRectangle))
                Parent = Parent.Parent
            End While
            Seen.Intersect(Screen.FromControl(Part).Bounds)
            Assert.True(Part.Visible AndAlso Seen = Whole, Part.FindForm.Text & ": " & Part.Text & " at " & Whole.ToString & ", shown " & Seen.ToString)
        Next
        Shown(0).FindForm.Close()
        Application.DoEvents()
    End Sub
End Class
