Imports ValriLio

''' <summary>
''' Company's own tools behind Login's licence check, in the program folder that StartChainTests
''' sets up as Login leaves it: the company password and lock, data backup and restore, the
''' common master accounts, and the entry panel's GST and income-tax choices.
''' </summary>
Public Class CompanyTests

    Public Sub New()
        Runtime.CompilerServices.RuntimeHelpers.RunClassConstructor(GetType(StartChainTests).TypeHandle)
        Dialogs.Watch()
        Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.DefaultThreadCurrentCulture
    End Sub

    ''' <summary>A new company, saved through the form and chosen in its list.</summary>
    Private Shared Function Listed(ByVal Name As String) As Company
        Dim Frm As New Company
        Frm.Show()
        Frm.BtnNew.PerformClick()
        Frm.TXTCNAME.Text = Name
        Frm.Btnsave.PerformClick()
        Frm.DgCmpList.CurrentCell = Frm.DgCmpList.Rows.Cast(Of DataGridViewRow).First(Function(R) R.Cells(Frm.DgNAME.Name).Value = Name).Cells(Frm.DgNAME.Name)
        Return Frm
    End Function

    Private Shared Function Field(ByVal Frm As Company, ByVal Name As String) As String
        Return Tool.GetValue(Tool.structM.Con, "SELECT " & Name & " FROM Company WHERE SRNO = " & Frm.DgCmpList.CurrentRow.Cells(Frm.DgSRNO.Name).Value, True) & ""
    End Function

    <Fact>
    Public Sub Password_IsSetByLockUnlockAndAskedAtProceed()
        Dim Frm As Company = Listed("GUARDED LTD")
        Dim Said As Integer = Dialogs.Shown.Count
        Frm.btnSetPasswd.PerformClick()
        Assert.True(Frm.PnlPassEnt.Visible)
        Frm.TxtPasswdEnt.Text = "SESAME" : Frm.txtReEntPass.Text = "SESAM" : Frm.TxtPassAns.Text = "CAVE"
        Frm.BtnPassOk.PerformClick()
        Assert.Equal("", Field(Frm, "PASSWD"))
        Frm.txtReEntPass.Text = "SESAME"
        Frm.BtnPassOk.PerformClick()
        Assert.Equal("SESAME", Field(Frm, "PASSWD"))
        Global.My.MyProject.Forms.MDISAcc = Nothing
        Tool.CompanyID = 0
        Frm.BtnProceed.PerformClick()
        Assert.True(Frm.PnlPassConf.Visible)
        Frm.TxtPasswd.Text = "OPEN"
        Frm.BtnPassOk.PerformClick()
        Assert.Equal(0, Tool.CompanyID)
        Frm.TxtPasswd.Text = "SESAME"
        Frm.BtnPassOk.PerformClick()
        Assert.Equal(CInt(Frm.DgCmpList.CurrentRow.Cells(Frm.DgSRNO.Name).Value), Tool.CompanyID)
        Assert.True(Global.My.MyProject.Forms.MDISAcc.Visible)
        Assert.Equal({"The re-entered password differs !", "Wrong password !"}, Dialogs.Shown.Skip(Said).Take(2).ToArray)
        Global.My.MyProject.Forms.MDISAcc.Close()
        Frm.Close()
    End Sub

    <Fact>
    Public Sub LockedCompany_StaysShutUntilUnlockedWithItsPassword()
        Dim Frm As Company = Listed("LOCKED LTD")
        Frm.btnSetPasswd.PerformClick()
        Frm.TxtPasswdEnt.Text = "KEY" : Frm.txtReEntPass.Text = "KEY" : Frm.ChkLock.Checked = True
        Frm.BtnPassOk.PerformClick()
        Dim Said As Integer = Dialogs.Shown.Count
        Tool.CompanyID = 0
        Frm.BtnProceed.PerformClick()
        Assert.Equal(0, Tool.CompanyID)
        Assert.False(Frm.PnlPassword.Visible)
        Assert.Equal({"Company LOCKED LTD is locked !"}, Dialogs.Shown.Skip(Said).ToArray)
        Frm.btnSetPasswd.PerformClick()
        Assert.True(Frm.PnlPassConf.Visible)
        Frm.TxtPasswd.Text = "KEY"
        Frm.BtnPassOk.PerformClick()
        Assert.True(Frm.PnlPassEnt.Visible)
        Assert.True(Frm.ChkLock.Checked)
        Frm.ChkLock.Checked = False
        Frm.BtnPassOk.PerformClick()
        Assert.Equal("N", Field(Frm, "LOCKENT"))
        Assert.Equal("", Field(Frm, "PASSWD"))
        Frm.Close()
    End Sub

    <Fact>
    Public Sub Backup_CopiesTheDataFolderAndRestoreBringsItBack()
        Dim Frm As Company = Listed("SAFE COPY LTD")
        Dim Id As String = Frm.DgCmpList.CurrentRow.Cells(Frm.DgSRNO.Name).Value & ""
        Dim Year As String = Path.Combine(Tool.DATAPATH, Id, "2024")
        Directory.CreateDirectory(Year)
        File.WriteAllText(Path.Combine(Year, "ACCYEAR.mdb"), "APRIL")
        Dim Said As Integer = Dialogs.Shown.Count
        Frm.BtnRestore.PerformClick()
        Frm.BtnBackup.PerformClick()
        Assert.Equal("APRIL", File.ReadAllText(Path.Combine(Tool.EXEPATH, "BACKUP", Id, "2024", "ACCYEAR.mdb")))
        File.WriteAllText(Path.Combine(Year, "ACCYEAR.mdb"), "MAY")
        Dialogs.Yes.Add("Restore the data of SAFE COPY LTD")
        Frm.BtnRestore.PerformClick()
        Assert.Equal("APRIL", File.ReadAllText(Path.Combine(Year, "ACCYEAR.mdb")))
        Assert.StartsWith("No backup of SAFE COPY LTD", Dialogs.Shown(Said))
        Assert.Equal("Data of SAFE COPY LTD restored.", Dialogs.Shown.Last)
        Frm.Close()
    End Sub

    <Fact>
    Public Sub AccountFormat_OpensTheCommonMasterAccountsOfTheCompanysFormat()
        Dim Frm As Company = Listed("FORMAT LTD")
        Tool.DBQuery(Tool.structM.Con, "UPDATE Company SET ASID = 1 WHERE NAME = 'FORMAT LTD'", False)
        Frm.BtnAccSch.PerformClick()
        Dim Accounts As Party = Global.My.MyProject.Forms.Party
        Assert.Equal(1, SchFormat.Frmid)
        Assert.True(Accounts.Visible)
        Assert.Equal(Tool.DATAPATH & "\MASTERS.MDB", Accounts.Pnlgrid.DbSourceFile)
        Accounts.Close()
        Frm.Close()
    End Sub

    <Fact>
    Public Sub RectifyDataset_GivesTheMastersEmptyFieldsTheirBlankValues()
        Tool.DBQuery(Tool.structM.Con, "INSERT INTO Company (SRNO,NAME) VALUES (" & Tool.GetNextId(Tool.structM.Con, "Company", -1) & ",'BARE LTD')", False)
        Dim Frm As New Company
        Frm.Show()
        Frm.btnRectifyMaster.PerformClick()
        Assert.Equal("0", Tool.GetValue(Tool.structM.Con, "SELECT COUNT(*) FROM Company WHERE ADD1 IS NULL OR CTYPE IS NULL", True) & "")
        Assert.Equal("Master Data Rectified successfully ...", Dialogs.Shown.Last)
        Frm.Close()
    End Sub

    <Fact>
    Public Sub Entry_CompositeDealerAndCategoryFixTheirRelatedChoices()
        Dim Frm As New Company
        Frm.Show()
        Frm.BtnNew.PerformClick()
        Frm.RdRegular.Checked = True
        Assert.False(Frm.CboCStatus.Visible)
        Frm.RdComposite.Checked = True
        Assert.True(Frm.CboCStatus.Visible)
        Frm.CboCategory.SelectedIndex = 1
        Assert.Equal("Firm", Frm.CboITS.Text)
        Assert.False(Frm.chkNRI.Enabled)
        Frm.CboCategory.SelectedIndex = 0
        Assert.Equal("Individual", Frm.CboITS.Text)
        Assert.True(Frm.chkNRI.Enabled)
        Frm.Close()
    End Sub
End Class
