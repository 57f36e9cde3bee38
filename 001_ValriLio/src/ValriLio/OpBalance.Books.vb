Imports System.Data.OleDb

Namespace ValriLio
''' <summary>
''' Opening (and closing) balances of the accounts of the year: the list of BALANCE, its filters,
''' and the entry of an opening balance.
''' </summary>
Partial Public Class OpBalance
    Inherits System.Windows.Forms.Form

    Private Sub OpBalance_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            SetFrmLocation(Me, -1, -1, -1, True)
            LblTotTitle.Text = IIf(ClFlag, "CLOSING BALANCE", "OPENING BALANCE")
            MDISAcc.tStripNeMo.Text = LblTotTitle.Text
            TxtSetDB.DbSourcePath = COMPPATH : TxtSetCr.DbSourcePath = COMPPATH
            BtnNew.Visible = Not ClFlag : BtnMod.Visible = Not ClFlag
            PnlEntry.Visible = False
            cmdstr = "SELECT * FROM BALANCE"
            FillGrid(True)
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Information, Err.Source)
        End Try
    End Sub

    ''' <summary>
    ''' Lists BALANCE under the filters chosen (balance side, type, schedules, area, city and the
    ''' condition the caller set in mCondStr), or under the query the user built.
    ''' </summary>
    Private Sub FillGrid(ByVal xRefresh As Boolean)
        Try
            If xRefresh Then UpDtClBal(-1)
            Dim xConds As New List(Of String)
            For Each xCond As String In {mCondStr, cBalStr, cTypeStr, cDebStr, cCreStr, cEtaxStr, cEgstStr, cEaccStr, cEtaxPStr, cEgstPStr, cEaccPStr, cAreaStr, cCityStr}
                If Not String.IsNullOrEmpty(xCond) AndAlso xCond.Trim <> "" Then xConds.Add("(" & xCond & ")")
            Next
            Condstr = String.Join(" AND ", xConds)
            Dim xSql As String = IIf(RetQueryStr <> "", RetQueryStr, cmdstr & IIf(Condstr = "", "", " WHERE " & Condstr) & " ORDER BY PARTYNM")
            Dim xCmd As New OleDbCommand(xSql, structY.Con)
            Dim xDr As OleDbDataReader = xCmd.ExecuteReader
            Try
            DGrdLst.Rows.Clear()
            While xDr.Read
                Dim i As Integer = DGrdLst.Rows.Add()
                For Each xCol As DataGridViewColumn In DGrdLst.Columns
                    If xCol.DataPropertyName <> "" Then
                        Try
                            Dim xVal = xDr(xCol.DataPropertyName)
                            DGrdLst.Rows(i).Cells(xCol.Index).Value = IIf(IsDBNull(xVal), Nothing, xVal)
                        Catch
                        End Try
                    End If
                Next
                SetDbCrCells(i)
            End While
            Finally
            DisposeCmd(xCmd, xDr, Nothing)
            End Try
            lblCnt.Text = DGrdLst.RowCount
            BtnMod.Enabled = DGrdLst.RowCount > 0 : BtnPrnt.Enabled = DGrdLst.RowCount > 0
            UpdtDGTotRow()
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub

    ''' <summary>
    ''' The debit and credit columns of a row: the opening and closing balances split by sign.
    ''' </summary>
    Private Sub SetDbCrCells(ByVal i As Integer)
        Dim r As DataGridViewRow = DGrdLst.Rows(i)
        Dim xOp As Double = Val(r.Cells(DgOPBAL.Name).Value & ""), xCl As Double = Val(r.Cells(DgCLBAL.Name).Value & "")
        r.Cells(DgOPBAL.Name).Value = xOp : r.Cells(DgCLBAL.Name).Value = xCl
        r.Cells(DgDBBAL.Name).Value = Val(r.Cells(DgDBBAL.Name).Value & "") : r.Cells(DgCRBAL.Name).Value = Val(r.Cells(DgCRBAL.Name).Value & "")
        r.Cells(DgTMPDBBAL.Name).Value = Val(r.Cells(DgTMPDBBAL.Name).Value & "") : r.Cells(DgTMPCRBAL.Name).Value = Val(r.Cells(DgTMPCRBAL.Name).Value & "")
        r.Cells(DgOpDb.Name).Value = IIf(xOp > 0, xOp, 0.0) : r.Cells(DgOpCr.Name).Value = IIf(xOp < 0, -xOp, 0.0)
        r.Cells(DgCLDB.Name).Value = IIf(xCl > 0, xCl, 0.0) : r.Cells(DgClCr.Name).Value = IIf(xCl < 0, -xCl, 0.0)
    End Sub

    ''' <summary>
    ''' A new account with its opening balance, through the ledger account form.
    ''' </summary>
    Private Sub BtnNew_Click(sender As Object, e As EventArgs) Handles BtnNew.Click
        NewParty = 0
        Party.CloseMe = False
        Party.OptionFlag = Party.OBALANCEENTRY
        Party.ShowDialog()
        If NewParty > 0 Then FillGrid(True)
    End Sub

    ''' <summary>
    ''' Stores the opening balance of the account (debit positive, credit negative) and its date,
    ''' and brings its closing balance up to date.
    ''' </summary>
    Private Sub BTNSAVE_Click(sender As Object, e As EventArgs) Handles Btnsave.Click
        If LockOpBalance Then MsgBox("You can not modify Opening Balance !", MsgBoxStyle.Information) : Exit Sub
        If CboBType.SelectedIndex < 0 Then MsgBox("PLEASE SELECT DEBIT / CREDIT !", MsgBoxStyle.Information, "ERROR") : CboBType.Focus() : Exit Sub
        Dim xOp As Double = Math.Abs(TxtOPBAL.Value) * IIf(CboBType.SelectedIndex = CREDIT - 1, -1, 1)
        DBQueryP(structY.Con, "UPDATE BALANCE SET OPBAL = ?, OPDATE = ?, REMARK = ? WHERE SRNO = ?", xOp, DtDate.SetDateInSaveFormat, TxtREMARK.Text.Trim, PartyID)
        UpDtClBal(PartyID)
        Dim xCmd As New OleDbCommand("SELECT OPBAL, OPDC, CLBAL, CLDC, REMARK FROM BALANCE WHERE SRNO = ?", structY.Con)
        xCmd.Parameters.AddWithValue("?", PartyID)
        Dim xDr As OleDbDataReader = xCmd.ExecuteReader
        If xDr.Read Then
            Dim r As DataGridViewRow = DGrdLst.Rows(rowid)
            r.Cells(DgOPBAL.Name).Value = xDr("OPBAL") : r.Cells(DgOPDC.Name).Value = xDr("OPDC").ToString
            r.Cells(DgCLBAL.Name).Value = xDr("CLBAL") : r.Cells(DGCLDC.Name).Value = xDr("CLDC").ToString
            r.Cells(DgREMARK.Name).Value = xDr("REMARK").ToString
            SetDbCrCells(rowid)
        End If
        DisposeCmd(xCmd, xDr, Nothing)
        UpdtDGTotRow()
        BTNBACK_Click(sender, e)
    End Sub

    Private Sub BTNBACK_Click(sender As Object, e As EventArgs) Handles BtnBack.Click
        PnlEntry.Visible = False
        PnlGrid.Enabled = True
        ModifyFlag = False
        DGrdLst.Focus()
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

End Class
End Namespace
