Imports ValriLio

' The forms are WinForms windows, so the tests run one after another on one thread.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The start chain as Login hands it on after its licence check: the data folders of a fresh
''' program folder (Login's paths, MASTERS.MDB copied from ASUPPORT and opened as structM), then
''' Company and MDISAcc.
''' </summary>
Public Class StartChainTests

    Private Shared ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "ValriLio" & Guid.NewGuid.ToString("N"))

    Shared Sub New()
        ' Windows always holds the user's short date pattern, which the date boxes read; Mono's
        ' registry starts empty.
        Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\International", "sShortDate", "dd/MM/yyyy")
        ' ... and the culture that reads dates as that pattern writes them (LANG=en_GB.UTF-8 for the program).
        Globalization.CultureInfo.DefaultThreadCurrentCulture = New Globalization.CultureInfo("en-GB")
        Dim Support As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ASUPPORT")
        Directory.CreateDirectory(Path.Combine(Root, "ADATA"))
        ' As Login.FrmLOGIN_Load sets them for a program folder Root.
        Tool.EXEPATH = Root
        Tool.LanFilePath = Root
        Tool.eSUPPORTPATH = Support
        Tool.BLANKREPORTPATH = Support & "\SACCREPORT"
        Tool.DATAPATH = Root & "\ADATA"
        Tool.REPORTPATH = Root & "\ADATA"
        Tool.UPDTPATH = Root & "\UPATH"
        GSTOLModule.MAINUPDTPATH = Root & "\UPDTFILE"
        Directory.CreateDirectory(Tool.UPDTPATH)
        File.Copy(Path.Combine(Support, "MASTERS.MDB"), Path.Combine(Tool.DATAPATH, "MASTERS.MDB"))
        Tool.structM.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Tool.DATAPATH & "\MASTERS.mdb;Jet OLEDB:Database Password=" & RegTool.MstrPswd)
        DateModule.SetSystemDateSeting()
        Tool.CurrYear = 2024
        LoginStart.StartSteps()
    End Sub

    Public Sub New()
        Dialogs.Watch()
        Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.DefaultThreadCurrentCulture
    End Sub

    Private Shared Function Ctl(Of T As Control)(ByVal Frm As Form, ByVal Name As String) As T
        Return CType(Frm.Controls.Find(Name, True)(0), T)
    End Function

    Private Shared Function GridNames(ByVal Frm As Company) As List(Of String)
        Dim Names As New List(Of String)
        For Each Row As DataGridViewRow In Frm.DgCmpList.Rows
            Names.Add(Row.Cells(Frm.DgNAME.Name).Value & "")
        Next
        Return Names
    End Function

    Private Shared Function NewCompany(ByVal Name As String) As Company
        Dim Frm As New Company
        Frm.Show()
        Frm.BtnNew.PerformClick()
        Frm.TXTCNAME.Text = Name
        Frm.Btnsave.PerformClick()
        Return Frm
    End Function

    <Fact>
    Public Sub Company_ListsTheCompaniesOfMasters()
        Tool.DBQuery(Tool.structM.Con, "INSERT INTO Company (SRNO,NAME) VALUES (" & Tool.GetNextId(Tool.structM.Con, "Company", -1) & ",'LISTED TRADERS')", True, True, "")
        Dim Frm As New Company
        Frm.Show()
        Assert.Contains("LISTED TRADERS", GridNames(Frm))
        Assert.Equal(CInt(Val(Tool.GetValue(Tool.structM.Con, "SELECT COUNT(*) FROM Company", True))), Frm.DgCmpList.RowCount)
        Frm.Close()
    End Sub

    <Fact>
    Public Sub Company_NewCompanyIsSavedAndListed()
        Dim Frm As Company = NewCompany("NEW WORKS")
        Assert.Equal(1, CInt(Val(Tool.GetValue(Tool.structM.Con, "SELECT COUNT(*) FROM Company WHERE NAME = 'NEW WORKS'", True))))
        Assert.Contains("NEW WORKS", GridNames(Frm))
        Assert.False(Frm.pnlEntry.Visible)
        Frm.Close()
    End Sub

    <Fact>
    Public Sub Proceed_OpensTheYearAndShowsMDISAcc()
        Dim Frm As Company = NewCompany("YEAR OPEN LTD")
        Dim Row As DataGridViewRow = Frm.DgCmpList.Rows.Cast(Of DataGridViewRow).First(Function(R) R.Cells(Frm.DgNAME.Name).Value = "YEAR OPEN LTD")
        Frm.DgCmpList.CurrentCell = Row.Cells(Frm.DgNAME.Name)
        Dim Said As Integer = Dialogs.Shown.Count
        ' In the program MDISAcc is closed whenever Company is on screen; another test may have left it open.
        Global.My.MyProject.Forms.MDISAcc = Nothing
        ' The user's rights as Login's GetUserPolicy sets them: this user may not enter cash payments.
        Tool.LViewCPaid = False
        Try
            Frm.BtnProceed.PerformClick()
        Finally
            Tool.LViewCPaid = True
        End Try
        Assert.Equal("", String.Join(" | ", Dialogs.Shown.Skip(Said)))
        Dim Id As Integer = Row.Cells(Frm.DgSRNO.Name).Value
        Assert.Equal(Id, Tool.CompanyID)
        Assert.Equal("YEAR OPEN LTD", Tool.CmpName)
        ' The catalogue names the file ACCYEAR.MDB; the code opens ACCYEAR.mdb (Windows ignores the case).
        Assert.Contains("ACCYEAR.MDB", Directory.GetFiles(Path.Combine(Tool.DATAPATH, Id.ToString, "2024")).Select(Function(F) Path.GetFileName(F).ToUpper))
        Assert.Equal(ConnectionState.Open, Tool.structY.Con.State)
        Assert.Equal(ConnectionState.Open, Tool.structC.Con.State)
        Assert.True(Global.My.MyProject.Forms.MDISAcc.Visible, String.Join(" | ", Dialogs.Shown))
        Assert.True(Global.My.MyProject.Forms.MDISAcc.PAYINSLIPToolStripMenuItem.Available)
        Assert.False(Global.My.MyProject.Forms.MDISAcc.CASHPAIDToolStripMenuItem.Available)
        Global.My.MyProject.Forms.MDISAcc.Close()
    End Sub
    <Fact>
    Public Sub Company_BlankOrRepeatedNameIsRefused()
        NewCompany("ONLY ONCE").Close()
        Dim Count As Integer = CInt(Val(Tool.GetValue(Tool.structM.Con, "SELECT COUNT(*) FROM Company", True)))
        Dim Said As Integer = Dialogs.Shown.Count
        Dim Frm As Company = NewCompany("   ")
        Assert.True(Frm.pnlEntry.Visible)
        Frm.TXTCNAME.Text = "ONLY ONCE"
        Frm.Btnsave.PerformClick()
        Assert.True(Frm.pnlEntry.Visible)
        Assert.Equal(Count, CInt(Val(Tool.GetValue(Tool.structM.Con, "SELECT COUNT(*) FROM Company", True))))
        Assert.Equal({"Enter the company name !", "Company ONLY ONCE already exists !"}, Dialogs.Shown.Skip(Said).ToArray)
        Frm.Close()
    End Sub

    <Fact>
    Public Sub Company_AdditionalAddressIsSavedWithTheCompany()
        Dim Frm As New Company
        Frm.Show()
        Frm.BtnNew.PerformClick()
        Frm.TXTCNAME.Text = "TWO BRANCHES"
        Frm.BtnAdd2.PerformClick()
        Frm.TxtNAddHead.Text = "GODOWN"
        Frm.TxtNAdd1.Text = "PLOT 7"
        Frm.BtnAddrBack.PerformClick()
        Frm.Btnsave.PerformClick()
        Assert.Equal("GODOWN", Tool.GetValue(Tool.structM.Con, "SELECT NADDHD2 FROM Company WHERE NAME = 'TWO BRANCHES'", True) & "")
        Assert.Equal("PLOT 7", Tool.GetValue(Tool.structM.Con, "SELECT NADD12 FROM Company WHERE NAME = 'TWO BRANCHES'", True) & "")
        Assert.Equal("", Tool.GetValue(Tool.structM.Con, "SELECT NADDHD1 FROM Company WHERE NAME = 'TWO BRANCHES'", True) & "")
        Frm.Close()
    End Sub
End Class

''' <summary>The data folder through Login's start, for the classes that make their own.</summary>
Public Module LoginStart
    ''' <summary>
    ''' Login's one-time start steps (AlterMasterTable, as GetLoginValue runs them, with Login's UPATH)
    ''' on the data folder open as structM: a first start adds the columns and tables the shipped masters leave to them.
    ''' </summary>
    Public Sub StartSteps()
        Dialogs.Watch()
        Tool.UPDTPATH = Tool.LanFilePath & "\UPATH"
        Directory.CreateDirectory(Tool.UPDTPATH)
        Using Frm As New Login
            GetType(Login).GetMethod("AlterMasterTable", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Frm, Nothing)
        End Using
    End Sub
End Module
