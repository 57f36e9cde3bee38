Imports mySWTOOL

Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Company
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents DgPROP As DataGridViewTextBoxColumn
    Friend WithEvents DgESTAB As DataGridViewTextBoxColumn
    Friend WithEvents DgH As DataGridViewTextBoxColumn
    Friend WithEvents DgPSET As DataGridViewTextBoxColumn
    Friend WithEvents DgSCHED As DataGridViewTextBoxColumn
    Friend WithEvents DgCMAIN As DataGridViewTextBoxColumn
    Friend WithEvents DgNGLINK As DataGridViewTextBoxColumn
    Friend WithEvents DgNGRPTYPE As DataGridViewTextBoxColumn
    Friend WithEvents DgStartYr As DataGridViewTextBoxColumn
    Friend WithEvents DgEndYr As DataGridViewTextBoxColumn
    Friend WithEvents Label78 As Label
    Friend WithEvents DtGSTClosed As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents txtNameT As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label81 As Label
    Friend WithEvents Label80 As Label
    Friend WithEvents txtNameP As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label79 As Label
    Friend WithEvents Dtdob As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents lblFinYear As System.Windows.Forms.Label

    ''' <summary>
    ''' A class-level Dim is Private to this form. Until assigned, cmdstr is Nothing.
    ''' </summary>
    Dim cmdstr As String
    ''' <summary>
    ''' Both start at 0 when the form is created, so no explicit reset is needed before first use.
    ''' </summary>
    Dim rowid As Integer, colid As Integer
    Dim ModifyFlag As Boolean
    ''' <summary>
    ''' In VB.NET both names take the String type, not only the last one. Until assigned, each holds
    ''' Nothing rather than an empty string, so calling a member such as Trim or Length on it throws
    ''' NullReferenceException.
    ''' </summary>
    Dim PassWd, PassWdAns As String
    Dim ChngPass As Boolean
    Dim LockCmp As Boolean
    ''' <summary>
    ''' Public, unlike the Dim fields around it, so code outside this class can read or set it. It
    ''' stays 0 until something assigns it. The same applies to ListGroupID.
    ''' </summary>
    Public GgroupId As Integer
    Dim AddId As Integer
    ''' <summary>
    ''' Declared without bounds, so this array is Nothing until it is assigned, and UBound or Length
    ''' on it throws before then. The same holds for the next line.
    ''' </summary>
    Dim OAddr1Arr() As String
    Dim OAddr2Arr() As String
    Dim OldGrpType As Integer

    Dim xGridRowCnt As Integer
    Public ListGroupID As Integer
    ''' <summary>
    ''' Not declared WithEvents, so no Handles clause can name this field, and any event wiring for
    ''' it has to go through AddHandler.
    ''' </summary>
    Dim TxtPswd As mySWTOOL.melraRel.myTextbox1.MyTextbox

    Private Sub Company_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ReDim OAddr1Arr(10)
        ReDim OAddr2Arr(10)
        lblFinYear.Text = CurrYear & " - " & (CurrYear + 1)
        FillStateList(CboState) : FillStateList(CboNState)
        FillHelpList(cbocity, CITYLIST) : FillHelpList(CboNCt, CITYLIST)
        FillHelpList(txtArea, AREALIST) : FillHelpList(CboNArea, AREALIST)
        TxtASFormat.DbSourcePath = DATAPATH
        cmdstr = "SELECT * FROM Company ORDER BY NAME"
        CmpFillGrid()
        pnlEntry.Visible = False
        PnlGrid.Visible = True
    End Sub

    ''' <summary>
    ''' A company is saved only with a name that no other company has.
    ''' </summary>
    Private Function CheckCompany() As Boolean
        If TXTCNAME.Text.Trim = "" Then
            MsgBox("Enter the company name !", MsgBoxStyle.Information, "Company")
            Return False
        End If
        Dim Cmd As New OleDb.OleDbCommand("SELECT COUNT(*) FROM Company WHERE NAME = ? AND SRNO <> ?", structM.Con)
        Cmd.Parameters.AddWithValue("@NAME", TXTCNAME.Text.Trim)
        Cmd.Parameters.AddWithValue("@SRNO", IIf(ModifyFlag, CompanyID, -1))
        Dim Dr As OleDb.OleDbDataReader = Cmd.ExecuteReader
        Dim xCount As Integer = IIf(Dr.Read, Val(Dr(0) & ""), 0)
        DisposeCmd(Cmd, Dr, Nothing)
        If xCount > 0 Then
            MsgBox("Company " & TXTCNAME.Text.Trim & " already exists !", MsgBoxStyle.Information, "Company")
            Return False
        End If
        Return True
    End Function

    Private Sub BtnNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        ModifyFlag = False
        ' The typed boxes (PAN and TAN are masked) and the typed lists (city, area) start blank.
        For Each xCtrl As Control In pnlEntry.Controls
            If TypeOf xCtrl Is TextBoxBase OrElse (TypeOf xCtrl Is ComboBox AndAlso CType(xCtrl, ComboBox).DropDownStyle = ComboBoxStyle.DropDown) Then xCtrl.Text = ""
        Next
        PrintModule.afill(OAddr1Arr, "", 0)
        PrintModule.afill(OAddr2Arr, "", 0)
        PnlGrid.Visible = False
        pnlEntry.Visible = True
        BtnBack.Visible = True : Btnsave.Visible = True
        TXTCNAME.Focus()
    End Sub

    Private Sub BtnMod_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnMod.Click
        If IsNothing(DgCmpList.CurrentRow) Then Exit Sub
        If PasswordAsked(AddressOf BtnMod_Click) Then Exit Sub
        ModifyFlag = True
        ShowRecord()
        PnlGrid.Visible = False
        pnlEntry.Visible = True
        BtnBack.Visible = True : Btnsave.Visible = True
        TXTCNAME.Focus()
    End Sub

    Private Sub BtnBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnBack.Click
        pnlEntry.Visible = False
        PnlGrid.Visible = True
        DgCmpList.Focus()
    End Sub

    Private Sub DgCmpList_CellMouseDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs) Handles DgCmpList.CellMouseDoubleClick
        If e.RowIndex >= 0 Then BtnProceed_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Opens the chosen company in the year chosen at Login: its folder DATAPATH\SRNO (a branch
    ''' company keeps its years under its group's folder DATAPATH\G + group), its company database
    ''' ACCDATA.MDB (structC) and the year (Tool.ChangeYear), then shows MDISAcc. A locked company
    ''' stays shut; one with a password asks for it first.
    ''' </summary>
    Private Sub BtnProceed_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnProceed.Click
        If IsNothing(DgCmpList.CurrentRow) Then Exit Sub
        If PasswordAsked(AddressOf BtnProceed_Click, True) Then Exit Sub
        Try
            CompanyID = DgCmpList.CurrentRow.Cells(DgSRNO.Name).Value
            CmpName = DgCmpList.CurrentRow.Cells(DgNAME.Name).Value & ""
            SetCompArr(CompanyID)
            CmpGSTIN = CompArr(CGSTNO) & ""
            CmpPAN = CompArr(CPAN) & ""
            COMPPATH = DATAPATH & "\" & CompanyID
            GCOMPPATH = DATAPATH & "\G" & Val(CompArr(CNGLINK) & "")
            If Not IsNothing(structC.Con) Then structC.DisposeConnection(structC)
            CreateDB.CheckDatabase(3)
            structC.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & COMPPATH & "\ACCDATA.mdb;Jet OLEDB:Database Password=" & MstrPswd)
            RefreshAccounts(structM.Con, structC.Con, Val(CompArr(SASID) & ""))
            AlterCompanyTable()
            ChangeYear()
            Me.Hide()
            MDISAcc.Show()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, "Company")
        End Try
    End Sub

    Private Sub BtnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnExit.Click, btn_exit.Click
        Application.Exit()
    End Sub

    ''' <summary>
    ''' Brings an existing year's database (structY) up to the columns that later releases read:
    ''' the GSTR-2B match marks of GPURCH and GSALE. A column that is already there is left alone.
    ''' </summary>
    Public Sub AlterCompanyYearTable()
        DBQuery(structY.Con, "ALTER TABLE GPURCH ADD GSTR2BMATCHFLAG TEXT(1),GSTR2BPERIOD TEXT", False, True, "")
        DBQuery(structY.Con, "ALTER TABLE GSALE  ADD GSTR2BMATCHFLAG TEXT(1),GSTR2BPERIOD TEXT", False, True, "")
    End Sub

    Private Sub CboCStatus_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles CboCStatus.KeyDown, CboCType.KeyDown, CboCategory.KeyDown, CboITS.KeyDown, CboNArea.KeyDown, CboNCt.KeyDown, CboNState.KeyDown, CboState.KeyDown, ChkLock.KeyDown, RdComposite.KeyDown, RdGSTNA.KeyDown, RdRegular.KeyDown, TxtTAN.KeyDown, cboNewCType.KeyDown, cbocity.KeyDown, chkNRI.KeyDown, txtArea.KeyDown, txtCloseYr.KeyDown, txtPAN.KeyDown, txtStartYr.KeyDown
        Tool.ContKyDwn(sender, e.KeyCode)
    End Sub

    Private Sub DgCmpList_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles DgCmpList.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            BtnProceed_Click(sender, e)
        End If
    End Sub

    Private Sub BtnMin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnMin.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub btnShowPass_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnShowPass.Click, btnShowAPI.Click, btnShoweInvoice.Click, btnShoweWay.Click, btnShowGST.Click, btnShowIT.Click, btnShowTDS.Click
        Dim xBox As TextBox = TxtPasswdEnt
        If sender Is btnShowPass Then txtReEntPass.UseSystemPasswordChar = Not txtReEntPass.UseSystemPasswordChar
        If sender Is btnShowAPI Then xBox = txtAPIPassword
        If sender Is btnShoweInvoice Then xBox = TxtEIUSRPSWD
        If sender Is btnShoweWay Then xBox = TxtEPass
        If sender Is btnShowGST Then xBox = TxtGSTPass
        If sender Is btnShowIT Then xBox = TxtITPass
        If sender Is btnShowTDS Then xBox = TxtTDSPass
        xBox.UseSystemPasswordChar = Not xBox.UseSystemPasswordChar
    End Sub

    ''' <summary>
    ''' The list shows all companies, direct companies, groups, the companies of groups, or direct
    ''' companies and groups (COMPANY.NGRPTYPE, eGrpTyp).
    ''' </summary>
    Private Sub RdAll_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RdAll.CheckedChanged, RdDirCmp.CheckedChanged, RdGroup.CheckedChanged, RdGroupCmp.CheckedChanged, RdDirCmpGrp.CheckedChanged
        If Not CType(sender, RadioButton).Checked Or DgCmpList.ColumnCount = 0 Then Exit Sub
        Dim xWhere As String = ""
        If RdDirCmp.Checked Then xWhere = " WHERE NGRPTYPE = " & eGrpTyp.Direct
        If RdGroup.Checked Then xWhere = " WHERE NGRPTYPE = " & eGrpTyp.Group
        If RdGroupCmp.Checked Then xWhere = " WHERE NGRPTYPE = " & eGrpTyp.Branch
        If RdDirCmpGrp.Checked Then xWhere = " WHERE NGRPTYPE <> " & eGrpTyp.Branch
        cmdstr = "SELECT * FROM Company" & xWhere & " ORDER BY NAME"
        CmpFillGrid()
        ChkShowClose_CheckedChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Closed companies (marked X by DisableCtrl: outside their start and close years) are listed
    ''' only while Show Closed Company is ticked.
    ''' </summary>
    Private Sub ChkShowClose_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkShowClose.CheckedChanged
        DgCmpList.CurrentCell = Nothing
        For Each xRow As DataGridViewRow In DgCmpList.Rows
            xRow.Visible = ChkShowClose.Checked Or (xRow.HeaderCell.Value & "") <> "X"
        Next
    End Sub

    ''' <summary>
    ''' Clear Query: the list again shows every company of the chosen kind.
    ''' </summary>
    Private Sub ChkShowAll_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkShowAll.CheckedChanged
        RetQueryStr = ""
        CmpFillGrid()
        ChkShowClose_CheckedChanged(sender, e)
    End Sub

    Private Sub BtnRem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnRem.Click
        If IsNothing(DgCmpList.CurrentRow) Then Exit Sub
        If PasswordAsked(AddressOf BtnRem_Click) Then Exit Sub
        Dim xId As Integer = DgCmpList.CurrentRow.Cells(DgSRNO.Name).Value
        If MsgBox("Remove company " & DgCmpList.CurrentRow.Cells(DgNAME.Name).Value & " ?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Company") <> MsgBoxResult.Yes Then Exit Sub
        Dim Cmd As New OleDb.OleDbCommand("DELETE FROM Company WHERE SRNO = ?", structM.Con)
        Cmd.Parameters.AddWithValue("@SRNO", xId)
        Cmd.ExecuteNonQuery()
        Cmd.Dispose()
        CmpFillGrid()
    End Sub

    Private Sub btnNewUser_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNewUser.Click
        FrmNEWUSER.ShowDialog()
    End Sub

    ''' <summary>
    ''' A GSTIN holds the state code (its first two digits) and the PAN (the next ten characters):
    ''' a blank PAN and state are taken from it.
    ''' </summary>
    Private Sub txtGSTNo_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGSTNo.Leave
        Dim xGSTIN As String = txtGSTNo.Text.Trim.ToUpper
        If xGSTIN.Length <> 15 Then Exit Sub
        If txtPAN.Text.Trim = "" Then txtPAN.Text = xGSTIN.Substring(2, 10)
        If CboState.Text.Trim = "" Then CboState.Text = GetStateName(xGSTIN.Substring(0, 2))
    End Sub

    ''' <summary>
    ''' The additional address (1 or 2) that PnlAddr shows; Back keeps its fields there for Save.
    ''' </summary>
    Dim AddrArr() As String

    Private Sub BtnAdd1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnAdd1.Click, BtnAdd2.Click
        AddrArr = If(sender Is BtnAdd1, OAddr1Arr, OAddr2Arr)
        TxtNAddHead.Text = AddrArr(1) : TxtNAdd1.Text = AddrArr(2) : TxtNAdd2.Text = AddrArr(3)
        CboNArea.Text = AddrArr(4) : CboNCt.Text = AddrArr(5) : TxtNPin.Text = AddrArr(6)
        TxtNPh.Text = AddrArr(7) : TxtNFax.Text = AddrArr(8) : TxtNMob.Text = AddrArr(9) : CboNState.Text = AddrArr(10)
        PnlAddr.Visible = True
        PnlAddr.BringToFront()
        TxtNAddHead.Focus()
    End Sub

    Private Sub BtnAddrBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnAddrBack.Click
        AddrArr(1) = TxtNAddHead.Text.Trim : AddrArr(2) = TxtNAdd1.Text.Trim : AddrArr(3) = TxtNAdd2.Text.Trim
        AddrArr(4) = CboNArea.Text.Trim : AddrArr(5) = CboNCt.Text.Trim : AddrArr(6) = TxtNPin.Text.Trim
        AddrArr(7) = TxtNPh.Text.Trim : AddrArr(8) = TxtNFax.Text.Trim : AddrArr(9) = TxtNMob.Text.Trim : AddrArr(10) = CboNState.Text.Trim
        PnlAddr.Visible = False
    End Sub

    ''' <summary>
    ''' Only a group company (Group Company) belongs to a group: the group name is entered for it alone.
    ''' </summary>
    Private Sub cboNewCType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboNewCType.SelectedIndexChanged
        TxtGroupName.Enabled = (cboNewCType.SelectedIndex = 2)
        If Not TxtGroupName.Enabled Then TxtGroupName.Text = ""
    End Sub

    ''' <summary>
    ''' Keeps the cell in use; DisableCtrl selects it again after the list is filled anew.
    ''' </summary>
    Private Sub DgCmpList_CellEnter(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DgCmpList.CellEnter
        rowid = e.RowIndex
        colid = e.ColumnIndex
    End Sub

    ''' <summary>
    ''' PAN and TAN are upper-case letters and digits.
    ''' </summary>
    Private Sub txtPAN_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtPAN.KeyPress, TxtTAN.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub btnQuery_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnQuery.Click, btnSuggestion.Click
        My.Forms.Query.optFlag = IIf(sender Is btnQuery, 2, 1)
        My.Forms.Query.Show()
        My.Forms.Query.BringToFront()
    End Sub

    Private Sub btnRefFrnd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRefFrnd.Click
        My.Forms.Friends.Show()
    End Sub

    Private Sub btnQuery_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnQuery.MouseHover, btnSuggestion.MouseHover, btnRefFrnd.MouseHover
        Tool.MyShowToolTip(sender)
    End Sub
End Class
End Namespace
