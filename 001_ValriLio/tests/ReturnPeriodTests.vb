Imports ValriLio

''' <summary>
''' The job card and the CMP-08 / GSTR-4 annual periods, opened from MDISAcc's
''' menu items on a company opened as a user opens it behind the licence check (Company → New →
''' Proceed → MDISAcc).
''' </summary>
Public Class ReturnPeriodTests

    Private Shared Opened As Boolean

    Public Sub New()
        Runtime.CompilerServices.RuntimeHelpers.RunClassConstructor(GetType(StartChainTests).TypeHandle)
        Dialogs.Watch()
        Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.DefaultThreadCurrentCulture
        If Not Opened Then Opened = True : OpenCompany()
    End Sub

    Private Shared ReadOnly Property Main As MDISAcc
        Get
            Return Global.My.MyProject.Forms.MDISAcc
        End Get
    End Property

    ''' <summary>
    ''' A new company of composition registration opened for 2024-25 through Company's Proceed (the software setup it shows first
    ''' closed), with these sales: April 1000 at 18%, May 2000 at 5%, July 500 at 12%, within the state.
    ''' </summary>
    Private Shared Sub OpenCompany()
        GetType(Login).GetMethod("GetLoginValue", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(New Login, Nothing)
        Dim Frm As New Company
        Frm.Show()
        Frm.BtnNew.PerformClick()
        Frm.TXTCNAME.Text = "PERIOD TRADERS"
        Frm.RdComposite.Checked = True
        Frm.TxtASFormat.SetHelpValue(1)
        Frm.Btnsave.PerformClick()
        Frm.DgCmpList.CurrentCell = Frm.DgCmpList.Rows.Cast(Of DataGridViewRow).First(Function(R) R.Cells(Frm.DgNAME.Name).Value = "PERIOD TRADERS").Cells(Frm.DgNAME.Name)
        Global.My.MyProject.Forms.MDISAcc = Nothing
        Frm.BtnProceed.PerformClick()
        Application.DoEvents()
        Application.OpenForms.OfType(Of SoftSetup).Single.Close()
        For Each Sale In {New Object() {1, "20240410", 18, 1000}, New Object() {2, "20240515", 5, 2000}, New Object() {3, "20240712", 12, 500}}
            Dim Tax As Double = Sale(3) * Sale(2) / 200
            Tool.DBQueryP(Tool.structY.Con, "INSERT INTO GSALE (SRNO,[DATE],BILL,PARTY,PSTATE,ENTFLAG,INVCTYPE,EXFORMAT,BTYPE,CATEGORY,CNCLFLG,GROSSAMT,AMTAFTDISC,CGST,SGST,IGST,CESS,AMOUNT) VALUES (?,?,?,1,'MAHARASHTRA',1,1,'B2C',1,1,'N',?,?,?,?,0,0,?)",
                          Sale(0), Sale(1), Sale(0), Sale(3), Sale(3), Tax, Tax, Sale(3) + 2 * Tax)
            Tool.UpdtDBNullField(Tool.structY.Con, "GSALE", " SRNO=" & Sale(0))
        Next
    End Sub

    <Fact>
    Public Sub GJobCard_JobWithoutAPartyIsSavedWithPartyZero()
        Main.JOBENTRYToolStripMenuItem.PerformClick()
        Dim Frm As GJobCard = Application.OpenForms.OfType(Of GJobCard).Last
        Frm.DtDate.Text = "10/06/2024" : Frm.TxtJob.Text = "REPAIR PUMP" : Frm.TxtAmount.Text = "1500"
        Frm.Btnsave.PerformClick()
        Frm.Close()
        Assert.Equal("0", Tool.GetValue(Tool.structY.Con, "SELECT PARTY FROM JOBCARD WHERE JOB = 'REPAIR PUMP'", True) & "")
    End Sub

    ''' <summary>CMP-08 opens on its quarter, whose first holds April's and May's bills; the GSTR-4 annual return's CMP-08 part the whole year's.</summary>
    <Fact>
    Public Sub CMP08_FirstQuarterHoldsMaysBillAndGSTR4AnnualTheYears()
        Main.EXPORTTOCMP08SHEETToolStripMenuItem.PerformClick()
        Dim Frm As GGEXPORT = Application.OpenForms.OfType(Of GGEXPORT).Last
        Assert.True(Frm.RdQtr.Checked And Frm.CboQrt.Visible And Frm.CboQrt.Text = "First")
        Frm.RdCSV.Checked = True
        Frm.BtnImport.PerformClick()
        Dim Rows As String() = File.ReadAllLines(Frm.LblFileNm.Text)
        Frm.Close()
        Assert.Equal("1,Outward supplies (including exempt supplies),3000.00,0.00,140.00,140.00,0.00", Rows(1))
        Main.EXPORTTOGSTR4ANNUALGOVTSHHETToolStripMenuItem.PerformClick()
        Frm = Application.OpenForms.OfType(Of GGEXPORT).Last
        Frm.RdCSV.Checked = True
        Frm.ChkAll.Checked = False
        Frm.Chkcdr.Checked = True
        Frm.BtnImport.PerformClick()
        Frm.Close()
        Assert.Equal("1,Outward supplies (including exempt supplies),3500,0,170,170,0,", File.ReadAllLines(Path.Combine(Tool.REPORTPATH, "G4ANNUAL_CMP08.csv"))(1))
    End Sub

    ''' <summary>The GSTR-4 annual return's B2B part as CSV: a row's fields stand under the header's, the supplier's GSTIN first.</summary>
    <Fact>
    Public Sub GSTR4Annual_B2BCsvRowStartsWithTheSuppliersGSTIN()
        Tool.DBQuery(Tool.structY.Con, "INSERT INTO GPURCH (SRNO,[DATE],BILL,PARTY,CLINK,CPARTYNM,CGSTNO,PSTATE,ENTFLAG,INVCTYPE,EXFORMAT,BTYPE,CATEGORY,CNCLFLG,AMTAFTDISC,AMOUNT) VALUES (1,'20240520','P-1',1,1,'RAM SUPPLIERS','27BBBBB1111B1Z5','MAHARASHTRA',1,1,'B2B',1,1,'N',1000,1180)", False)
        Tool.DBQuery(Tool.structY.Con, "INSERT INTO GGOODDET (SRNO,FLAG,SLINK,GSTRATE,GROSSWOTAX,CGST,SGST,IGST,CESS) VALUES (1," & Transactions.BILL_IN & ",1,18,1000,90,90,0,0)", False)
        Tool.UpdtDBNullField(Tool.structY.Con, "GPURCH", " SRNO=1")
        Main.EXPORTTOGSTR4ANNUALGOVTSHHETToolStripMenuItem.PerformClick()
        Dim Frm As GGEXPORT = Application.OpenForms.OfType(Of GGEXPORT).Last
        Frm.RdCSV.Checked = True : Frm.ChkAll.Checked = False : Frm.Chkb2b.Checked = True
        Frm.BtnImport.PerformClick()
        Frm.Close()
        Assert.StartsWith("27BBBBB1111B1Z5,27-Maharashtra,Intra-State,1000.00,", File.ReadAllLines(Path.Combine(Tool.REPORTPATH, "G4ANNUAL_B2B.csv"))(1))
    End Sub
End Class
