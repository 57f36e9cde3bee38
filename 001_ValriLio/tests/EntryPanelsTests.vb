Imports ValriLio

''' <summary>
''' The bank book's bank picker and an e-way bill's goods entry, in a
''' company opened as a user opens it behind the licence check (Company → New → Proceed → MDISAcc),
''' through the windows MDISAcc's menu items open.
''' </summary>
Public Class EntryPanelsTests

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

    ''' <summary>A new company opened with Proceed, SOFTWARE SETUP closed.</summary>
    Private Shared Function Opened(ByVal Name As String) As Company
        Dim Frm As New Company
        Frm.Show()
        Frm.BtnNew.PerformClick()
        Frm.TXTCNAME.Text = Name
        Frm.TxtASFormat.SetHelpValue(1)
        Frm.Btnsave.PerformClick()
        Frm.DgCmpList.CurrentCell = Frm.DgCmpList.Rows.Cast(Of DataGridViewRow).First(Function(R) R.Cells(Frm.DgNAME.Name).Value = Name).Cells(Frm.DgNAME.Name)
        Global.My.MyProject.Forms.MDISAcc = Nothing
        Frm.BtnProceed.PerformClick()
        Application.DoEvents()
        Application.OpenForms.OfType(Of SoftSetup).Single.Close()
        Return Frm
    End Function

    ''' <summary>Closes the test's windows, hides its MDISAcc and closes Company.</summary>
    Private Shared Sub Finish(ByVal Cmp As Company)
        For Each F In Application.OpenForms.Cast(Of Form).Where(Function(x) x IsNot Main AndAlso x IsNot Cmp AndAlso Not x.GetType.Name.Contains("MessageBox")).ToList : F.Close() : Next
        Main.Hide()
        Cmp.Close()
    End Sub

    ''' <summary>
    ''' Item 1: CHEQUE ENTRY opens on its bank picker, whose Proceed lies within PnlGrid and
    ''' outside the bank box (the control at its middle is Proceed itself), and Tab from the bank
    ''' box goes to Proceed.
    ''' </summary>
    <Fact>
    Public Sub BankBookProceedLiesBesideTheBankBox()
        Dim Cmp As Company = Opened("PICKER LTD")
        Main.CHEQUEENTRYToolStripMenuItem.PerformClick()
        Application.DoEvents()
        Dim Book As BBook = Global.My.MyProject.Forms.BBook
        Dim Proceed As Drawing.Rectangle = Book.BtnProceed.Bounds
        Assert.True(Book.PnlGrid.ClientRectangle.Contains(Proceed), Proceed.ToString)
        Dim Middle As New Drawing.Point(Proceed.X + Proceed.Width \ 2, Proceed.Y + Proceed.Height \ 2)
        Assert.Same(Book.BtnProceed, Book.PnlGrid.GetChildAtPoint(Middle, GetChildAtPointSkip.Invisible))
        Assert.Same(Book.BtnProceed, Book.PnlGrid.GetNextControl(Book.CboBank, True))
        Finish(Cmp)
    End Sub

    ''' <summary>
    ''' Item 2: a goods row typed in the e-way bill's goods entry (HSN 7214, KGS, 4 at 100, 12%)
    ''' and saved keeps its HSN, unit and quantity in EBILLDATA and shows them again when the bill
    ''' and the row are reopened.
    ''' </summary>
    <Fact>
    Public Sub EwayGoodsRowTypedByHandKeepsHsnUnitAndQuantity()
        Dim Cmp As Company = Opened("EWAY HAND")
        Main.EWAYBILLToolStripMenuItem.PerformClick()
        Application.DoEvents()
        Dim Ewb As EBILLEntry = Application.OpenForms.OfType(Of EBILLEntry).Single
        Ewb.cmbSupplyType.SelectedIndex = 1
        Ewb.cmbDocType.Text = "Tax Invoice"
        Ewb.txtDocNo.Text = "EW-7"
        Ewb.dtDocDate.Text = "15/06/" & Tool.CurrYear
        Ewb.btnDnew.PerformClick()
        Ewb.txtGsname.Text = "STEEL ROD" : Ewb.txtGscode.Text = "7214" : Ewb.txtUnit.Text = "KGS-KILO GRAMS"
        Ewb.txtQuantity.Text = "4" : Ewb.txtRate.Text = "100" : Ewb.TxtGSTRate.Text = "12"
        Ewb.btnDSave.PerformClick()
        Ewb.BtnSave.PerformClick()
        Assert.Equal("7214|KGS-KILO GRAMS|4|400", Tool.GetValue(Tool.structY.Con, "SELECT PRODCODE & '|' & PRODUNIT & '|' & PRODQTY & '|' & NETVAL FROM EBILLDATA") & "")
        Ewb.btnModify.PerformClick()
        Ewb.btnDModify.PerformClick()
        Assert.Equal("7214|KGS-KILO GRAMS|4", Ewb.txtGscode.Text & "|" & Ewb.txtUnit.Text & "|" & Val(Ewb.txtQuantity.Text))
        Finish(Cmp)
    End Sub
End Class
