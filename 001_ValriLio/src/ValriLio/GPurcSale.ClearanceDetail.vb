' Runs the clearance panel of the purchase/sale form. It loads one invoice's settlement figures
' and lists that invoice's payment rows from IPAID in the DgIPaid grid. The user can add, modify
' or remove payment rows, and the totals and status are recomputed. On leaving the panel the
' results are written back to the invoice row. BtnPayment_Click reads the invoice and calls
' FillIPAIDGrid, which passes each payment record through UpdtDgIPaid. CalIPaidTotal recalculates
' pending amount and status after a removal or discount edit, and DisableCtrlIP reselects the cell
' kept in IProwid and IPcolid.
Namespace ValriLio
Partial Public Class GPurcSale
    Inherits System.Windows.Forms.Form

    Dim PrintWithrate As Boolean
    ''' <summary>
    ''' Codes stored in the STATUS column. When loading, any value other than 2 or 3 shows as
    ''' pending, and NOCLR is saved when neither Fully nor Partly is checked.
    ''' </summary>
    Public ReadOnly NOCLR As Integer = 1, PARTCLR As Integer = 2, FULLYCLR As Integer = 3
#Region "Knock Off Code"
    ''' <summary>
    ''' Base SELECT text that both UpdtDgIPaid and FillIPAIDGrid extend with " AND ..." conditions,
    ''' so it must already end inside a WHERE clause.
    ''' </summary>
    Private IPcmdstr As String
    ''' <summary>
    ''' SRNO of the payment row being added or removed; BtnClrNew sets it to 0.
    ''' </summary>
    Private IPAIDTabID As Integer
    ''' <summary>
    ''' Decides in UpdtDgIPaid whether a new grid row is appended (False) or the current row is
    ''' refreshed (True).
    ''' </summary>
    Private IPModifyFlag As Boolean
    ''' <summary>
    ''' Row and column that DisableCtrlIP reselects after the grid changes.
    ''' </summary>
    Private IProwid As Integer
    Private IPcolid As Integer
#End Region

#Region "Button Click"
    Private Sub btnPrntChallan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrntChallan.Click
        A5Format = False
        PrintWithrate = False
        plbs.ViewReport(plbs.PRN_GCHALLAN, Me, True, False, False)
    End Sub

    Private Sub BtnPayment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPayment.Click
        PSTabID = DGrdLst.CurrentRow.Cells(DgSRNO.Name).Value
        PartyID = DGrdLst.CurrentRow.Cells(DgPARTY.Name).Value
        Dim ConnectTo As OleDb.OleDbConnection = structY.Con
        ' YearCode stays 0 outside analysis mode. Only a nonzero year different from CurrYear
        ' opens a separate connection to that year's ACCYEAR.MDB; otherwise the shared structY.Con
        ' is reused.
        Dim YearCode As Integer = IIf(AnalysisFlag > 0, Val(CboCurYear.Text), 0)
        Try
            If YearCode <> CurrYear And YearCode > 0 Then
                ConnectTo = New OleDb.OleDbConnection( _
                  "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & _
                  GCOMPPATH & "\" & YearCode & "\ACCYEAR.MDB;Jet OLEDB:Database Password=" & _
                  MstrPswd & ";")
                ConnectTo.Open()
            End If
        Catch
            ' If the year database cannot be opened, the handler stops before any panel is shown.
            MsgBox(Err.Description, MsgBoxStyle.Critical) : Exit Sub
        End Try
        Try
        structY.Cmd = New OleDb.OleDbCommand("SELECT * FROM " & PSTbName & " WHERE SRNO = " & PSTabID, ConnectTo)
        structY.Dr = structY.Cmd.ExecuteReader()
        ' Read is called once, and the HasRows check below keeps the field reads from running when
        ' no invoice has this SRNO.
        structY.Dr.Read()
        If structY.Dr.HasRows Then
            DtDELDATE.Text = mySWTOOL.melraRel.ToolModule.SetDateInShowFormat(structY.Dr("DELDATE"))
            TxtDISCOUNT.Text = structY.Dr("DISCOUNT")
            txtDiscVal.Text = structY.Dr("DISCOUNT")
            TxtCLRAMT.Text = structY.Dr("CLRAMT")
            TxtINTEREST.Text = structY.Dr("INTEREST")
            txtInvoicevalue.Text = structY.Dr("TAMTTDS")
            ' A stored PendAmt of 0 is treated as not saved, so the pending amount is derived
            ' instead. Example: TAMTTDS 1000, CLRAMT 600, DISCOUNT 50 gives 350.
            If structY.Dr("PendAmt") = 0 Then
                txtPendingAmt.Text = structY.Dr("TAMTTDS") - (structY.Dr("CLRAMT") + structY.Dr("DISCOUNT"))
            Else
                txtPendingAmt.Text = structY.Dr("PendAmt")
            End If
            Select Case structY.Dr("STATUS")
                Case FULLYCLR
                    RdFully.Checked = True
                Case PARTCLR
                    RdPartly.Checked = True
                Case Else
                    RdPending.Checked = True
            End Select
            ' ODISCAMT is read in its own Try so a failure there keeps the other loaded values.
            ' When pending was derived it is reduced further, e.g. 350 minus 30 gives 320.
            Try
                txtODiscAmt.Text = structY.Dr("ODISCAMT")
                If structY.Dr("PendAmt") = 0 Then
                    txtPendingAmt.Text = txtPendingAmt.Value - structY.Dr("ODISCAMT")
                End If
            Catch ex As Exception
            End Try
        End If
        DisposeCmd(structY.Cmd, structY.Dr, Nothing)

        LblPartydet.Text = "Party : " & DGrdLst.CurrentRow.Cells(DgPARTYNM.Name).Value & vbCrLf
        LblPartydet.Text += "Invoice No. :" & DGrdLst.CurrentRow.Cells(DgBILL.Name).Value & "   "
        LblPartydet.Text += "Invoice Date :" & DGrdLst.CurrentRow.Cells(DDgDATE.Name).Value & "   "
        PnlClearance.Visible = True
        PnlClearance.BringToFront()
        Pnlgrid.Enabled = False
        btnULed1.Visible = False

        PnlClrDetail.Visible = True
        PnlClrDetail.BringToFront()
        ' Uses the same year connection. It then overwrites TxtCLRAMT and TxtINTEREST with sums of
        ' the payment rows, and DtDELDATE when any row exists.
        FillIPAIDGrid(ConnectTo)
        Finally
            Try
                ' Closes only a connection opened here, never the shared structY.Con.
                If YearCode <> CurrYear And YearCode > 0 Then
                    ConnectTo.Close()
                End If
            Catch
            End Try
        End Try
    End Sub

    ''' <summary>
    ''' Prepares the entry panel for a new payment. IProwid is set to RowCount, which is the index
    ''' the appended row will take.
    ''' </summary>
    Private Sub BtnClrNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClrNew.Click
        IPAIDTabID = 0
        IPModifyFlag = False
        RdInvoiceAmt.Checked = True
        DtIDate.Text = ""
        TxtIAMOUNT.Text = 0
        TxtIRemark.Text = ""
        TxtClrBank.Text = ""
        RdBank.Checked = True
        CboBank.SelectedIndex = 0
        IProwid = DgIPaid.RowCount
        IPcolid = DgIPaid.Columns(DgIDate.Name).Index
        PnlClrDetEntry.Enabled = True
        PnlClrDetGrid.Enabled = False
        DtIDate.Focus()
    End Sub

    Private Sub BtnClrMod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClrMod.Click
        IPModifyFlag = True
        ' With no current cell, the previously kept row and column stay in place.
        If Not IsNothing(DgIPaid.CurrentCell) Then
            IProwid = DgIPaid.CurrentCell.RowIndex
            IPcolid = DgIPaid.CurrentCell.ColumnIndex
        End If
        ShowIPaidRecord()
        PnlClrDetEntry.Enabled = True
        PnlClrDetGrid.Enabled = False
        DtIDate.Focus()
    End Sub

    Private Sub BtnClrRem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClrRem.Click
        Try
            DgIPaid.Focus()
            If MsgBox("Do you Really Wish to Remove this Record ?", _
                          MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, _
                          "Delete Confirmation") = MsgBoxResult.Yes Then
                ' Two confirmations, each defaulting to No, are needed before anything is deleted.
                If MsgBox("A R E   Y O U   S U R E ? ", _
                         MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, _
                         "Delete Confirmation") = MsgBoxResult.Yes Then
                    IPAIDTabID = DgIPaid.CurrentRow.Cells(DgISrNo.Name).Value
                    ' The database row is deleted first, then the grid row is removed.
                    ' CalIPaidTotal then recomputes totals from the remaining rows.
                    DBQuery(structY.Con, "DELETE FROM IPAID WHERE [SRNO] = " & IPAIDTabID, True, True, "")
                    IProwid = DgIPaid.CurrentRow.Index
                    DgIPaid.Rows.RemoveAt(IProwid)
                    CalIPaidTotal()
                    DisableCtrlIP()
                End If
            End If
        Catch ex As Exception
        End Try
        DgIPaid.Focus()
    End Sub

#End Region

#Region "Common Procedure Knockoff"
    ''' <summary>
    ''' Works in two modes. Given a reader and row index from FillIPAIDGrid, it copies the current
    ''' record into row i. Without a reader, it appends a row carrying IPAIDTabID when adding, or
    ''' uses the current row when modifying, and reads that SRNO through structY.Con.
    ''' </summary>
    Private Sub UpdtDgIPaid(Optional ByVal i As Integer = 0, Optional ByVal pDr As OleDb.OleDbDataReader = Nothing)
        Dim mCmd As OleDb.OleDbCommand = Nothing
        Dim TabId As Integer = IPAIDTabID
        Try
            If IsNothing(pDr) Then
                If Not IPModifyFlag Then
                    DgIPaid.Rows.Add(1)
                    i = DgIPaid.RowCount - 1
                    DgIPaid(DgISrNo.Name, i).Value = TabId
                Else
                    i = DgIPaid.CurrentCell.RowIndex
                End If
                mCmd = New OleDb.OleDbCommand(IPcmdstr & " AND GFLAG = 'Y' AND SRNO = " & DgIPaid(DgISrNo.Name, i).Value, structY.Con)
                pDr = mCmd.ExecuteReader()
                pDr.Read()
            End If
            If pDr.HasRows Then
                DgIPaid.Rows(i).Cells(DgISrNo.Name).Value = pDr("SRNO")
                DgIPaid.Rows(i).Cells(DgISLINK.Name).Value = pDr("SLINK")
                DgIPaid.Rows(i).Cells(DgIFLAG.Name).Value = pDr("FLAG")
                DgIPaid.Rows(i).Cells(DgIPARTY.Name).Value = pDr("PARTY")
                DgIPaid.Rows(i).Cells(DgTYPESTR.Name).Value = pDr("TYPESTR")
                DgIPaid.Rows(i).Cells(DgIDate.Name).Value = DtIDate.SetDateInShowFormat(pDr("Date"), True)
                DgIPaid.Rows(i).Cells(DgIAmount.Name).Value = pDr("Amount")
                DgIPaid.Rows(i).Cells(DgTYPE.Name).Value = pDr("TYPE")
                DgIPaid.Rows(i).Cells(DgIREMARK.Name).Value = pDr("Remark")
            End If
        Catch ex As Exception
        End Try
        ' Only a command created here is disposed, so a reader passed in by FillIPAIDGrid stays
        ' open for its loop.
        If Not IsNothing(mCmd) Then
            DisposeCmd(mCmd, pDr, Nothing)
            DisableCtrlIP()
        End If
    End Sub
    Sub FillIPAIDGrid(ByVal YrCon As OleDb.OleDbConnection)
        Dim mCmd As OleDb.OleDbCommand
        Dim BndngSrc As BindingSource
        Dim mDr As OleDb.OleDbDataReader
        Dim i As Integer
        Dim IPAIDTamt As Double, IntAmt As Double
        Try
            mCmd = Nothing
            BndngSrc = New BindingSource
            i = 0
            mCmd = New OleDb.OleDbCommand(IPcmdstr & _
                                          " AND GFLAG = 'Y' AND SLINK = " & _
                                          PSTabID & " ORDER BY DATE DESC", YrCon)
            mDr = mCmd.ExecuteReader
            Try
            ' The grid is cleared before the loop, so i always matches the row just added.
            DgIPaid.Rows.Clear()
            Do While mDr.Read
                DgIPaid.Rows.Add(1)
                UpdtDgIPaid(i, mDr)
                ' Type 2 amounts count as interest and type 1 as cleared amount; other types are
                ' left out of both totals, the same split as CalIPaidTotal.
                If mDr("type") = 2 Then
                    IntAmt += mDr("AMOUNT")
                ElseIf mDr("type") = 1 Then
                    IPAIDTamt += mDr("AMOUNT")
                End If
                i += 1
            Loop
            Finally
                mDr.Close()
                mCmd.Dispose()
            End Try
            DisableCtrlIP()
            Try
                If DgIPaid.RowCount > 0 Then
                    ' Rows are ordered by DATE DESC, so row 0 holds the latest payment date.
                    DtDELDATE.Text = DgIPaid(DgIDate.Name, 0).Value
                End If
            Catch
            End Try
            TxtCLRAMT.Text = IPAIDTamt
            TxtINTEREST.Text = IntAmt
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, "ERR#IPAID")
        End Try
        DgIPaid.Focus()
    End Sub
    Private Sub CalIPaidTotal()
        Dim Amt As Double = 0
        Dim IntAmt As Double = 0
        Dim TotalAmt As Double
        For i As Integer = 0 To DgIPaid.RowCount - 1
            ' Columns are looked up by literal names, which must match the names of the DgTYPE and
            ' DgIAmount columns.
            Select Case DgIPaid("DgTYPE", i).Value
                Case 1
                    Amt += DgIPaid("DgIAmount", i).Value
                Case 2
                    IntAmt += DgIPaid("DgIAmount", i).Value
            End Select
        Next
        TxtCLRAMT.Text = Amt
        TxtINTEREST.Text = IntAmt
        TxtDISCOUNT.Text = txtDiscVal.Value
        TotalAmt = TxtCLRAMT.Value + TxtDISCOUNT.Value + txtODiscAmt.Value
        ' When paid plus both discounts exceeds the invoice value, only the other discount is cut,
        ' to invoice value minus paid and discount, but not below zero. Example: invoice 1000,
        ' paid 900, discount 50, other discount 100 gives 1050, so the other discount becomes 50
        ' and the total 1000.
        If txtInvoicevalue.Value < TotalAmt Then
            TotalAmt = TotalAmt - txtODiscAmt.Value
            txtODiscAmt.Text = Math.Max(0, txtInvoicevalue.Value - (TxtCLRAMT.Value + TxtDISCOUNT.Value))
            TotalAmt += txtODiscAmt.Value
        End If
        ' Example: invoice 1000 with a total of 400 leaves 600 pending and checks Partly. A total
        ' of 1000 checks Fully, and 0 checks Pending.
        txtPendingAmt.Text = txtInvoicevalue.Value - TotalAmt
        If TotalAmt >= txtInvoicevalue.Value Then
            RdFully.Checked = True
        ElseIf TotalAmt > 0 Then
            RdPartly.Checked = True
        Else
            RdPending.Checked = True
        End If
    End Sub
    ''' <summary>
    ''' Leaving either discount box copies the discount and recomputes the totals.
    ''' </summary>
    Private Sub TxtDiscVal_Leave(sender As Object, e As EventArgs) Handles txtDiscVal.Leave, txtODiscAmt.Leave
        TxtDISCOUNT.Text = txtDiscVal.Value
        CalIPaidTotal()
    End Sub
    Private Sub DisableCtrlIP()
        ' With no rows, only Modify and Remove are disabled, and New keeps its state.
        If Not DgIPaid.Rows.Count > 0 Then
            BtnClrMod.Enabled = False
            BtnClrRem.Enabled = False
        Else
            BtnClrNew.Enabled = True
            BtnClrMod.Enabled = True
            BtnClrRem.Enabled = True
            ' The cell is reselected only when the row index is in range and the column is
            ' visible. After the last row is removed, IProwid equals RowCount, so nothing is
            ' selected.
            If IProwid < DgIPaid.RowCount And DgIPaid.Columns(IPcolid).Visible Then
                DgIPaid(IPcolid, IProwid).Selected = True
            End If
        End If
    End Sub

    Private Sub BtnBackClrDetGrid_Click(sender As Object, e As EventArgs) Handles BtnBackClrDetGrid.Click
        ' Saves only outside analysis mode or when the current year is chosen, because the updates
        ' always go through structY.Con. STATUSSTR is stored as "F", "P" or empty, matching the
        ' status code.
        If AnalysisFlag = 0 Or (AnalysisFlag > 0 And Val(CboCurYear.Text) = CurrYear) Then
            DBQuery(structY.Con, "UPDATE " & PSTbName & " SET [STATUS] = " & _
                    IIf(RdFully.Checked, FULLYCLR, IIf(RdPartly.Checked, PARTCLR, NOCLR)) & "," & _
                    "[DELDATE] = '" & DtDELDATE.SetDateInSaveFormat & "', [DISCOUNT] = " & TxtDISCOUNT.Value & "," & _
                    "[CLRAMT] = " & TxtCLRAMT.Value & ", [INTEREST] = " & TxtINTEREST.Value & _
                    ", [PENDAMT] = " & txtPendingAmt.Value & "," & "[STATUSSTR]='" & _
                     IIf(RdFully.Checked, "F", IIf(RdPartly.Checked, "P", "")) & "'" & _
                    " WHERE [SRNO] = " & PSTabID, True, True, "")
            ' The other discount is written in a separate statement for the same invoice row.
            DBQuery(structY.Con, "UPDATE " & PSTbName & " SET [ODISCAMT] = " & txtODiscAmt.Value & " WHERE [SRNO] = " & PSTabID, False, True, "")
        End If
        Pnlgrid.Enabled = True
        btnULed1.Visible = True
        PnlClearance.Visible = False
        PnlClrDetail.Visible = False
        DGrdLst.Focus()
    End Sub
#End Region

End Class
End Namespace
