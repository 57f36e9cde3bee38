' Sets up and runs a goods batch report form. Load points the grids and the goods lookup at their
' data, fills the date range from StDate and NdDate, and only then shows the form. GetCondition
' turns the option controls, the ticked party and batch rows and the entry-kind boxes into a WHERE
' clause, storing the resolved dates in Dt on the way. AddClosingRow ends one batch in DgLotDet
' with balance and total rows and then passes the totals to afill. Escape steps back one panel at
' a time before the form closes, and closing hands focus back to the main window's report menu.
Imports Microsoft.Office.Interop

Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class GBATCHREP
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TxtPartyNm As System.Windows.Forms.TextBox
    Friend WithEvents BtnPartyHelp As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlParty As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents btnAll As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnfilter As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ChkSelAll As System.Windows.Forms.CheckBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents CmbPCate As System.Windows.Forms.ComboBox
    Friend WithEvents BtnPartyBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtMSearch As System.Windows.Forms.TextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    ''' <summary>
    ''' GetCondition reads DgPTick and DgPSrNo by column name for each row, so renaming either
    ''' column changes which cells the party filter reads.
    ''' </summary>
    Friend WithEvents DgParty As System.Windows.Forms.DataGridView
    Friend WithEvents DgPTick As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DgPName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPTypeStr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPGSTNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPCLBAL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPArea As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPCity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPSrNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents BtnHLotDesc As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtHLotDesc As System.Windows.Forms.TextBox
    Friend WithEvents PnlBatchHelp As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents LblSelBatch As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents BtnBatchAll As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnBatchQ As System.Windows.Forms.Button
    Friend WithEvents ChkBatchAll As System.Windows.Forms.CheckBox
    Friend WithEvents BtnBacthBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtBatchF As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    ''' <summary>
    ''' GetCondition collects DgHBBALNO from every row whose DgHBTick cell is ticked and quotes it
    ''' as text, unlike the numeric goods and party ids.
    ''' </summary>
    Friend WithEvents DgBatch As System.Windows.Forms.DataGridView
    Friend WithEvents DgHBTick As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DgHBBALNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgHBQTY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgHDESNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgHBINVNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgHBGoods As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgHBsrno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents LblBatch As System.Windows.Forms.Label
    Friend WithEvents ChkPrnDtCol As CheckBox

    ''' <summary>
    ''' Declared with Dim at class level, so these three fields are Private to the form. They sit
    ''' outside the designer's control list, so the designer does not create or reset them. They
    ''' keep their values between report runs for as long as the form instance lives.
    ''' </summary>
    Dim Dt(2) As String
    ''' <summary>
    ''' TransArr is declared without New, so it is Nothing until assigned. Calling Add or Count on
    ''' it before then raises a NullReferenceException.
    ''' </summary>
    Dim TransArr As ArrayList
    ''' <summary>
    ''' A Boolean field starts as False when the form is created and holds its last value
    ''' afterwards. It must be set back explicitly if it should not carry over from one use to the
    ''' next.
    ''' </summary>
    Dim HlpOpenFlag As Boolean

    Private Sub GBATCHREP_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' The form stays hidden while it is positioned and configured, and Me.Show comes last,
            ' so it appears already laid out with its dates filled.
            Me.Hide()
            SetFrmLocation(Me, -1, -1, -1, True)
            DGridSkin(DgLotDet, -1)
            DGridSkin(DgBatch, -1)
            ' Both grids use ACCYEAR.mdb under YEARPATH. Windows file names ignore case, so the
            ' two spellings name the same file.
            PnlGrid.DbSourceFile = YEARPATH & "\ACCYEAR.mdb"
            PnlParty.DbSourceFile = YEARPATH & "\ACCYEAR.MDB"
            TxtGoods.DbSourcePath = COMPPATH
            ' These three arrays are parallel: index n pairs a field name with its width and
            ' header. The last three columns get width 1, which keeps TYPE, UTYPE and SRNO in the
            ' grid but out of sight.
            TxtGoods.DbFieldNames = New String() {"NAME", "GCODE", "GTYPESTR", "GSTRT", "CESSRT", "DETAIL", "TYPE", "UTYPE", "SRNO"}
            ' Visible widths scale with DGCELLWIDTHRATIO. For example, a ratio of 1.2 makes the
            ' NAME column 350 × 1.2 = 420.
            TxtGoods.DbFieldWidth = New Integer() {CInt(350 * DGCELLWIDTHRATIO), CInt(75 * DGCELLWIDTHRATIO), CInt(80 * DGCELLWIDTHRATIO), CInt(50 * DGCELLWIDTHRATIO), CInt(50 * DGCELLWIDTHRATIO), CInt(100 * DGCELLWIDTHRATIO), 1, 1, 1}
            TxtGoods.DbGridHeadText = New String() {"GOODS/SERVICE", "CODE", "TYPE", "GST %", "CESS %", "DETAIL", "TYPE", "UTYPE", "SRNO"}
            DtFrom.Text = GetDateInEntryFormat(StDate, True)
            DtTo.Text = GetDateInEntryFormat(NdDate, True)
            MDISAcc.tStripNeMo.Text = LblTitle.Text
            Me.Show()
            RdGAll.Focus()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information)
        End Try
    End Sub

    Private Sub GBATCHREP_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        MDISAcc.ToolStrip2.Visible = True
        MDISAcc.GREPORTToolStripDropDownButton1.ShowDropDown()
        MDISAcc.GOODSBATCHDETAILToolStripMenuItem.Select()
    End Sub

    ''' <summary>
    ''' F8 goes through PerformClick, which does nothing when the button cannot be selected. F10
    ''' calls the handler directly, so it runs whatever the button's state.
    ''' </summary>
    Private Sub GBATCHREP_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F8 Then
            BtnPrnt.PerformClick()
        ElseIf e.KeyCode = Keys.F10 Then
            BtnProceed_Click(sender, e)
        ElseIf e.KeyCode = Keys.Escape Or e.Alt And e.KeyCode = Keys.F4 Then
            e.Handled = True
            btn_exit_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' The checks run from the topmost panel down, so each press closes only one layer: batch help,
    ''' then party list, then result grid, and only then the form.
    ''' </summary>
    Private Sub btn_exit_Click(sender As Object, e As EventArgs) Handles btn_exit.Click
        If PnlBatchHelp.Visible Then
            BtnBacthBack_Click(sender, e)
        ElseIf PnlParty.Visible Then
            BtnPartyBack_Click(sender, e)
        ElseIf PnlGrid.Visible Then
            PnlGrid.Visible = False
            PnlOption.Visible = True
            PnlOption.BringToFront()
            BtnProceed.Focus()
        Else
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' The grid is filled before the panel is shown, so it never appears with stale rows.
    ''' </summary>
    Private Sub BtnGrid_Click(sender As Object, e As EventArgs) Handles BtnGrid.Click
        FillBatchDetail()
        PnlGrid.Visible = True
        PnlGrid.BringToFront()
    End Sub

    Private Sub BtnProceed_Click(sender As Object, e As EventArgs) Handles BtnProceed.Click
        Try
            plbs.ViewReport(PRN_BATCHREP, Me, True, False, False)
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves every option control, so key navigation among them is decided in one
    ''' place by ContKyDwn.
    ''' </summary>
    Private Sub RdGAll_KeyDown(sender As Object, e As KeyEventArgs) Handles RdPAll.KeyDown, RdPeriod.KeyDown, RdAnnaul.KeyDown, RdQtr.KeyDown, RdMonthly.KeyDown, RdGSelected.KeyDown, RdGAll.KeyDown, RdLIN.KeyDown, RdLBalance.KeyDown, RdLOut.KeyDown, RdLAll.KeyDown, RdPSelected.KeyDown, ChkPageBreak.KeyDown, ChkLotwise.KeyDown
        ContKyDwn(sender, e.KeyCode)
    End Sub

    Private Sub RdGSelected_CheckedChanged(sender As Object, e As EventArgs) Handles RdGSelected.CheckedChanged
        TxtGoods.Enabled = RdGSelected.Checked
    End Sub

    Private Sub RdPSelected_CheckedChanged(sender As Object, e As EventArgs) Handles RdPSelected.CheckedChanged
        TxtPartyNm.Enabled = RdPSelected.Checked
        BtnPartyHelp.Enabled = RdPSelected.Checked
    End Sub

    ''' <summary>
    ''' The WHERE clause of the batch query on GGOODDET (as GLOTREP's for lots): the goods and
    ''' parties picked, the batches ticked, the entry kinds ticked, the dates, and inward (no
    ''' BATCHID), outward (BATCHID set) or balance (inward with quantity left, and the outward).
    ''' </summary>
    Private Function GetCondition() As String
        Dim Str As String = ""
        ' Element 0 of HelpIDArr is skipped, so the filter needs at least two entries. For
        ' example, {x, "12", "7"} gives "GOODS IN (12,7)". Val turns any non-numeric id into 0
        ' instead of letting text into the SQL.
        If RdGSelected.Checked AndAlso TxtGoods.HelpIDArr.Length > 1 Then
            ' Each clause starts with WHERE if Str is still empty and with AND otherwise, so the
            ' clauses can be added in any order.
            Str += IIf(Str.Trim = "", " WHERE ", " AND ") & "GOODS IN (" & String.Join(",", TxtGoods.HelpIDArr.Skip(1).Select(Function(x) Val(x.ToString).ToString)) & ")"
        End If
        ' If no party row is ticked, xIds stays empty and no PARTY clause is added, so every party
        ' passes even though Selected is on.
        If RdPSelected.Checked Then
            Dim xIds As New List(Of String)
            For I As Integer = 0 To DgParty.RowCount - 1
                If DgParty.Item(DgPTick.Name, I).Value Then xIds.Add(Val(DgParty.Item(DgPSrNo.Name, I).Value.ToString).ToString)
            Next
            If xIds.Count > 0 Then Str += IIf(Str.Trim = "", " WHERE ", " AND ") & "PARTY IN (" & String.Join(",", xIds) & ")"
        End If
        ' Ticked batch rows count only while TxtHLotDesc has text; an empty box drops the batch
        ' filter whatever is ticked.
        If TxtHLotDesc.Text.Trim <> "" Then
            Dim xBatch As New List(Of String)
            For I As Integer = 0 To DgBatch.RowCount - 1
                ' Single quotes are doubled so a batch number such as O'1 becomes 'O''1' and stays
                ' inside its SQL literal.
                If DgBatch.Item(DgHBTick.Name, I).Value Then xBatch.Add("'" & DgBatch.Item(DgHBBALNO.Name, I).Value.ToString.Replace("'", "''") & "'")
            Next
            If xBatch.Count > 0 Then Str += IIf(Str.Trim = "", " WHERE ", " AND ") & "BALNO IN (" & String.Join(",", xBatch) & ")"
        End If
        Dim xFlags As New List(Of String)
        ' Each pair links a checkbox to a flag constant. ChkCons adds both PROD_OUT and
        ' PROD_CONSUME, and ChkDelChal adds both CHALL_OUT and CHALL_IN. When no box is ticked, no
        ' FLAG clause is added and every kind is included.
        For Each xKind As Object() In New Object() {New Object() {ChkPurc, BILL_IN}, New Object() {ChkSale, BILL_OUT}, New Object() {ChkOp, OPEN_IN}, New Object() {ChkProd, PROD_IN}, New Object() {ChkCons, PROD_OUT}, New Object() {ChkCons, PROD_CONSUME}, New Object() {ChkDelChal, CHALL_OUT}, New Object() {ChkDelChal, CHALL_IN}, New Object() {chkJOut, JOB_OUT}, New Object() {chkJIN, JOB_IN}}
            If CType(xKind(0), CheckBox).Checked Then xFlags.Add(xKind(1).ToString)
        Next
        If xFlags.Count > 0 Then Str += IIf(Str.Trim = "", " WHERE ", " AND ") & "FLAG IN (" & String.Join(",", xFlags) & ")"
        ' Index 0 of Dt is never set here. The dates are kept in the field, so they stay readable
        ' after the query is built.
        Dt(1) = DtFrom.SetDateInSaveFormat()
        Dt(2) = DtTo.SetDateInSaveFormat()
        ' An empty date adds no bound on that side. VAL on both sides makes this a numeric
        ' comparison of the saved date form, not a text one.
        If Dt(1) <> "" Then Str += IIf(Str.Trim = "", " WHERE ", " AND ") & "VAL(DATE) >= " & Val(Dt(1))
        If Dt(2) <> "" Then Str += IIf(Str.Trim = "", " WHERE ", " AND ") & "VAL(DATE) <= " & Val(Dt(2))
        ' RdLAll falls through every branch and adds no BATCHID clause, so inward and outward rows
        ' are both included.
        If RdLIN.Checked Then
            Str += IIf(Str.Trim = "", " WHERE ", " AND ") & "BATCHID = 0"
        ElseIf RdLOut.Checked Then
            Str += IIf(Str.Trim = "", " WHERE ", " AND ") & "BATCHID > 0"
        ElseIf RdLBalance.Checked Then
            Str += IIf(Str.Trim = "", " WHERE ", " AND ") & "((BQTY <> 0 AND BATCHID = 0) OR BATCHID > 0)"
        End If
        Return Str
    End Function

    ''' <summary>
    ''' Closes one batch in the grid (as GLOTREP closes a lot): the closing balance on the smaller
    ''' side, then the total row. TotArr(1) is the inward and TotArr(2) the outward total.
    ''' </summary>
    Private Sub AddClosingRow(ByVal LastBatch As String, ByRef TotArr() As Double)
        Try
            ' An empty batch name adds no rows, but the totals still reach afill below.
            If LastBatch.Trim <> "" Then
                Dim NewRow As Integer = 0
                ' Equal totals need no closing balance, so only the Total row is added.
                If TotArr(1) <> TotArr(2) Then
                    DgLotDet.Rows.Add(1)
                    NewRow = DgLotDet.RowCount - 1
                    DgLotDet.Item(DgBatchno.Name, NewRow).Value = "Closing Balance"
                    ' The difference goes in the column of the smaller side. For example, in 100
                    ' and out 60 put 40 under outward; then TotArr(2) becomes 100, and the Total
                    ' row shows 100 and 100.
                    DgLotDet.Item(IIf(TotArr(1) < TotArr(2), DgLINQty.Name, DgLOUTQty.Name), NewRow).Value = Transform(Math.Abs(TotArr(2) - TotArr(1)), "9999999999.99").Trim
                    If TotArr(1) < TotArr(2) Then TotArr(1) = TotArr(2) Else TotArr(2) = TotArr(1)
                End If
                DgLotDet.Rows.Add(1)
                NewRow = DgLotDet.RowCount - 1
                DgLotDet.Rows(NewRow).DefaultCellStyle.BackColor = Color.Gainsboro
                DgLotDet.Item(DgBatchno.Name, NewRow).Value = "Total"
                DgLotDet.Item(DgLINQty.Name, NewRow).Value = Transform(TotArr(1), "9999999999.99").Trim
                DgLotDet.Item(DgLOUTQty.Name, NewRow).Value = Transform(TotArr(2), "9999999999.99").Trim
            End If
            ' afill runs on every call, including an empty batch name, and TotArr is ByRef, so
            ' whatever it does to the array reaches the caller's totals.
            afill(TotArr, 0, 0)
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub


End Class
End Namespace
