Imports System.Data.OleDb

Namespace ValriLio
''' <summary>
''' The users of the program (LOGIN of MASTERS): name, password, type and the rights that
''' Login.GetUserPolicy reads back ("Y"/"N" a right). A user is changed or removed after his own
''' password (three tries), unless an administrator is at work.
''' </summary>
Partial Public Class FrmNEWUSER
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each right's tick box and its LOGIN column, as GetUserPolicy reads them.
    ''' </summary>
    Private Function RightCols() As Object()()
        Return New Object()() {
            New Object() {ChkAddComp, "ADDCOMP"}, New Object() {ChkDelComp, "DELCOMP"}, New Object() {ChkModComp, "MODCOMP"}, New Object() {ChkAddParty, "ADDPARTY"},
            New Object() {ChkDelParty, "DELPARTY"}, New Object() {ChkModParty, "MODPARTY"}, New Object() {ChkViewBBook, "VIEWBANK"}, New Object() {ChkAddBBook, "ADDBANK"},
            New Object() {ChkRemBBook, "DELBANK"}, New Object() {ChkModBBook, "MODBANK"}, New Object() {ChkViewCBook, "VIEWCASH"}, New Object() {ChkAddCBook, "ADDCASH"},
            New Object() {ChkRemCBook, "DELCASH"}, New Object() {ChkModCBook, "MODCASH"}, New Object() {ChkViewJV, "VIEWJV"}, New Object() {ChkAddJV, "ADDJV"},
            New Object() {ChkRemJV, "DELJV"}, New Object() {ChkModJV, "MODJV"}, New Object() {ChkViewInv, "IVIEW"}, New Object() {ChkPrintInv, "IPRINT"},
            New Object() {ChkEmailInv, "IEMAIL"}, New Object() {ChkModOpBal, "MODOBAL"}, New Object() {ChkRBank, "RBBOOK"}, New Object() {ChkRCash, "RCBOOK"},
            New Object() {ChkRJV, "RJVREG"}, New Object() {ChkRDAc, "RDBOOK"}, New Object() {ChkRGenLed, "RGENLED"}, New Object() {ChkRPReg, "RPREG"},
            New Object() {ChkRSReg, "RSREG"}, New Object() {ChkROutReg, "ROUTREG"}, New Object() {ChkRStkTrd, "RSTKTRD"}, New Object() {ChkRVATP, "RVATP"},
            New Object() {ChkRVATS, "RVATS"}, New Object() {ChkRSTReg, "RSTREG"}, New Object() {ChkViewSetup, "VIEWSETUP"}, New Object() {ChkImpSlp, "IMPSLP"},
            New Object() {ChkRTrd, "RTRDAC"}, New Object() {ChkRPnl, "RPNLAC"}, New Object() {ChkRBS, "RBS"}, New Object() {ChkRTrial, "RTRIAL"},
            New Object() {ChkViewBChq, "VIEWCHQ"}, New Object() {ChkAddBchq, "ADDCHQ"}, New Object() {ChkRemBchq, "DELCHQ"}, New Object() {ChkModBchq, "MODCHQ"},
            New Object() {ChkViewCPaid, "VIEWCPAID"}, New Object() {ChkAddCPaid, "ADDCPAID"}, New Object() {ChkRemCPaid, "DELCPAID"}, New Object() {ChkModCPaid, "MODCPAID"},
            New Object() {ChkViewPurc, "PIVIEW"}, New Object() {ChkAddPurc, "PIADD"}, New Object() {ChkRemPurc, "PIDEL"}, New Object() {ChkModPurc, "PIMOD"},
            New Object() {ChkAddInv, "INVADD"}, New Object() {ChkRemInv, "INVDEL"}, New Object() {ChkModInv, "INVMOD"}, New Object() {ChkdashOpt, "DASHOPT"}}
    End Function

    Private Sub FrmNEWUSER_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        PNLENTRY.Visible = False : PnlPswd.Visible = False
        IsAdmin = (Val(CurrUserType & "") = 1)
        FillUsers()
    End Sub

    Private Sub FillUsers()
        Dim xTable As New DataTable
        Dim xDa As New OleDbDataAdapter("SELECT USRNAME, USRTYPE, TABID FROM LOGIN ORDER BY USRNAME", structM.Con)
        xDa.Fill(xTable)
        Dg1.DataSource = xTable
        If Dg1.Columns.Count > 2 Then Dg1.Columns(1).Visible = False : Dg1.Columns(2).Visible = False : Dg1.Columns(0).HeaderText = "USER NAME" : Dg1.Columns(0).Width = Dg1.Width - 4
        btnIchang.Enabled = Dg1.RowCount > 0 : btnIremov.Enabled = Dg1.RowCount > 0
    End Sub

    ''' <summary>
    ''' The selected user's password lets the change or the removal asked for (OpFlag) go on; the
    ''' third wrong one closes the question.
    ''' </summary>
    Private Sub BtnProceed_Click(sender As Object, e As EventArgs) Handles BtnProceed.Click
        If GetValueP(structM.Con, "SELECT PASSWD FROM LOGIN WHERE TABID = ?", Usrid) & "" <> TxtPass.Text Then
            PassCntr += 1
            MsgBox("INVALID PASSWORD !", MsgBoxStyle.Information)
            If PassCntr >= 3 Then BtnPassBack_Click(sender, e) Else TxtPass.Focus()
            Exit Sub
        End If
        PnlPswd.Visible = False : pnlIGrid.Enabled = True
        If OpFlag = CHGRECORD Then ShowUser() Else RemoveUser()
    End Sub

    Private Sub BtnPassBack_Click(sender As Object, e As EventArgs) Handles BtnPassBack.Click
        PnlPswd.Visible = False : pnlIGrid.Enabled = True : OpFlag = 0
        Dg1.Focus()
    End Sub

    ''' <summary>
    ''' Asks the password of the selected user for OpFlag, or goes on at once for an administrator.
    ''' </summary>
    Private Sub AskPassword(ByVal xOpFlag As Integer)
        If IsNothing(Dg1.CurrentRow) Then Exit Sub
        Usrid = Val(Dg1.CurrentRow.Cells(2).Value & "") : OpFlag = xOpFlag : PassCntr = 0
        If IsAdmin Then
            If OpFlag = CHGRECORD Then ShowUser() Else RemoveUser()
        Else
            TxtPass.Text = ""
            PnlPswd.Visible = True : PnlPswd.BringToFront() : pnlIGrid.Enabled = False : TxtPass.Focus()
        End If
    End Sub

    Private Sub btnnew_Click(sender As Object, e As EventArgs) Handles btnnew.Click
        Usrid = 0 : ModifyFlag = False
        txtUsrNm.Text = "" : txtPwd.Text = ""
        cboUsrType.SelectedIndex = 1
        For Each xPair In RightCols()
            xPair(0).Checked = True
        Next
        PNLENTRY.Visible = True : PNLENTRY.BringToFront() : pnlIGrid.Enabled = False
        txtUsrNm.Focus()
    End Sub

    Private Sub btnIchang_Click(sender As Object, e As EventArgs) Handles btnIchang.Click
        AskPassword(CHGRECORD)
    End Sub

    Private Sub ShowUser()
        ModifyFlag = True
        Dim xCmd As New OleDbCommand("SELECT * FROM LOGIN WHERE TABID = ?", structM.Con)
        xCmd.Parameters.AddWithValue("TABID", Usrid)
        Dim xDr As OleDbDataReader = xCmd.ExecuteReader
        If xDr.Read Then
            txtUsrNm.Text = xDr("USRNAME") & "" : txtPwd.Text = xDr("PASSWD") & ""
            cboUsrType.SelectedIndex = Math.Max(0, Val(xDr("USRTYPE") & "") - 1)
            For Each xPair In RightCols()
                Try
                    xPair(0).Checked = GetYN(xDr(xPair(1)).ToString)
                Catch
                    xPair(0).Checked = True
                End Try
            Next
        End If
        DisposeCmd(xCmd, xDr, Nothing)
        PNLENTRY.Visible = True : PNLENTRY.BringToFront() : pnlIGrid.Enabled = False
        txtUsrNm.Focus()
    End Sub

    ''' <summary>
    ''' Saves the user: a name that no other user has, a password, the type and each right.
    ''' </summary>
    Private Sub btnISave_Click(sender As Object, e As EventArgs) Handles btnISave.Click
        If txtUsrNm.Text.Trim = "" Then MsgBox("PLEASE ENTER USER NAME !", MsgBoxStyle.Information) : txtUsrNm.Focus() : Exit Sub
        If txtPwd.Text.Trim = "" Then MsgBox("PLEASE ENTER PASSWORD !", MsgBoxStyle.Information) : txtPwd.Focus() : Exit Sub
        If Val(GetValueP(structM.Con, "SELECT COUNT(*) FROM LOGIN WHERE USRNAME = ? AND TABID <> ?", txtUsrNm.Text.Trim, Usrid)) > 0 Then
            MsgBox("USER NAME ALREADY EXISTS !", MsgBoxStyle.Information) : txtUsrNm.Focus() : Exit Sub
        End If
        If Not ModifyFlag Then
            Usrid = GetNextId(structM.Con, "LOGIN", -1)
            DBQueryP(structM.Con, "INSERT INTO LOGIN (TABID) VALUES (?)", Usrid)
        End If
        Dim xSet As String = "USRNAME = ?, PASSWD = ?, USRTYPE = ?", xValues As New List(Of Object) From {txtUsrNm.Text.Trim, txtPwd.Text, cboUsrType.SelectedIndex + 1}
        For Each xPair In RightCols()
            xSet &= ", " & xPair(1) & " = ?" : xValues.Add(IIf(xPair(0).Checked, "Y", "N"))
        Next
        xValues.Add(Usrid)
        DBQueryP(structM.Con, "UPDATE LOGIN SET " & xSet & " WHERE TABID = ?", xValues.ToArray)
        FillUsers()
        btnBack_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Removes the user, but never the last administrator.
    ''' </summary>
    Private Sub btnIremov_Click(sender As Object, e As EventArgs) Handles btnIremov.Click
        AskPassword(DELRECORD)
    End Sub

    Private Sub RemoveUser()
        If Val(Dg1.CurrentRow.Cells(1).Value & "") = 1 AndAlso Val(GetValue(structM.Con, "SELECT COUNT(*) FROM LOGIN WHERE USRTYPE = 1")) <= 1 Then
            MsgBox("THE LAST ADMINISTRATOR CAN NOT BE REMOVED !", MsgBoxStyle.Information) : Exit Sub
        End If
        If MsgBox("Do you Really Wish to Remove this User ?", vbYesNo + vbCritical + vbDefaultButton2, "Delete Confirmation") = MsgBoxResult.Yes Then
            DBQueryP(structM.Con, "DELETE FROM LOGIN WHERE TABID = ?", Usrid)
            FillUsers()
        End If
        Dg1.Focus()
    End Sub

    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.Click
        PNLENTRY.Visible = False : pnlIGrid.Enabled = True : ModifyFlag = False
        Dg1.Focus()
    End Sub

    Private Sub btnIexit_Click(sender As Object, e As EventArgs) Handles btnIexit.Click, btn_exit.Click
        If PNLENTRY.Visible Then btnBack_Click(sender, e) Else Me.Close()
    End Sub

    Private Sub Dg1_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles Dg1.CellEnter
        btnIchang.Enabled = True : btnIremov.Enabled = True
    End Sub

    Private Sub Dg1_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles Dg1.CellMouseDoubleClick
        btnIchang_Click(sender, e)
    End Sub

    Private Sub Dg1_KeyDown(sender As Object, e As KeyEventArgs) Handles Dg1.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter : e.Handled = True : btnIchang_Click(sender, e)
            Case Keys.Insert : btnnew_Click(sender, e)
            Case Keys.Delete : btnIremov_Click(sender, e)
            Case Keys.Escape : btnIexit_Click(sender, e)
        End Select
    End Sub

    ''' <summary>
    ''' Typing on the list searches it.
    ''' </summary>
    Private Sub Dg1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Dg1.KeyPress
        If Char.IsLetterOrDigit(e.KeyChar) Or e.KeyChar = " "c Then TxtSearch.Text &= e.KeyChar : TxtSearch.Focus() : TxtSearch.SelectionStart = TxtSearch.Text.Length
    End Sub

    Private Sub TxtSearch_TextChanged(sender As Object, e As EventArgs) Handles TxtSearch.TextChanged
        For Each xRow As DataGridViewRow In Dg1.Rows
            If UCase(xRow.Cells(0).Value & "").StartsWith(UCase(TxtSearch.Text.Trim)) Then Dg1.CurrentCell = xRow.Cells(0) : Exit For
        Next
    End Sub

    Private Sub TxtSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtSearch.KeyDown
        If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Enter Then Dg1.Focus()
    End Sub

    ''' <summary>
    ''' Without the view right of a book, its add, modify and remove rights go too.
    ''' </summary>
    Private Sub ChkViewBBook_CheckedChanged(sender As Object, e As EventArgs) Handles ChkViewBBook.CheckedChanged, ChkViewBChq.CheckedChanged, ChkViewCBook.CheckedChanged,
        ChkViewCPaid.CheckedChanged, ChkViewInv.CheckedChanged, ChkViewJV.CheckedChanged, ChkViewPurc.CheckedChanged
        Dim xDeps As Object() = Nothing
        If sender Is ChkViewBBook Then xDeps = {ChkAddBBook, ChkModBBook, ChkRemBBook}
        If sender Is ChkViewBChq Then xDeps = {ChkAddBchq, ChkModBchq, ChkRemBchq}
        If sender Is ChkViewCBook Then xDeps = {ChkAddCBook, ChkModCBook, ChkRemCBook}
        If sender Is ChkViewCPaid Then xDeps = {ChkAddCPaid, ChkModCPaid, ChkRemCPaid}
        If sender Is ChkViewInv Then xDeps = {ChkAddInv, ChkModInv, ChkRemInv, ChkPrintInv, ChkEmailInv}
        If sender Is ChkViewJV Then xDeps = {ChkAddJV, ChkModJV, ChkRemJV}
        If sender Is ChkViewPurc Then xDeps = {ChkAddPurc, ChkModPurc, ChkRemPurc}
        For Each xChk In xDeps
            xChk.Enabled = CType(sender, CheckBox).Checked
            If Not CType(sender, CheckBox).Checked Then xChk.Checked = False
        Next
    End Sub

    ''' <summary>
    ''' An administrator has every right; a report user adds, modifies and removes nothing.
    ''' </summary>
    Private Sub cboUsrType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboUsrType.SelectedIndexChanged
        pnlOption.Enabled = (cboUsrType.SelectedIndex <> 0)
        For Each xPair In RightCols()
            Dim xCol As String = xPair(1)
            If cboUsrType.SelectedIndex = 0 Then
                xPair(0).Checked = True
            ElseIf cboUsrType.SelectedIndex = 3 And (xCol.StartsWith("ADD") Or xCol.StartsWith("MOD") Or xCol.StartsWith("DEL") Or xCol.StartsWith("INV") Or (xCol.StartsWith("PI") And xCol <> "PIVIEW")) Then
                xPair(0).Checked = False
            End If
        Next
    End Sub

End Class
End Namespace
