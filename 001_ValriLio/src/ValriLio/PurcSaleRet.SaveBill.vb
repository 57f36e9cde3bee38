' Purchase-return and sales-return bills are kept here: they are listed in a grid, checked and
' saved from an entry panel, and each is posted as a debit and credit to account balances and the
' ledger. FillGrid loads the grid through UpdtDgRow. BTNSAVE_Click runs SaveBill, which validates
' with CheckBill, undoes the old postings when modifying, writes the bill row, then posts it
' again. State moves between methods through PSTabID, ModifyFlag, TradAccId, PartyID, AgentID,
' rowid and colid. The reversals read the old values from the current grid row, so they must run
' before UpdtDgRow overwrites that row.
#Region " Imports "

Imports System.Data.OleDb
Imports mySWTOOL.melraRel, mySWTOOL.melraRel.ErrManager
#End Region

Namespace ValriLio
Partial Public Class PurcSaleRet
    Inherits System.Windows.Forms.Form

#Region " SUB FUNCTIONS "

    ''' <summary>
    ''' Fills grid row i from a reader's current record. With no reader, new mode appends a row
    ''' whose SRNO is PSTabID, and modify mode uses the current row. It then reads that one record
    ''' by appending " Where SRNO = n" to cmdstr, so cmdstr must not already end in a WHERE clause.
    ''' For example, PSTabID 57 gives a new row and the query "... Where SRNO = 57".
    ''' </summary>
    Private Sub UpdtDgRow(Optional i As Int32 = 0, Optional pDr As OleDbDataReader = Nothing)
        Dim Cmd As OleDbCommand = Nothing
        Dim v As Integer = PSTabID
        Try
            If IsNothing(pDr) Then
                If Not ModifyFlag Then
                    DGrdLst.Rows.Add(1)
                    i = DGrdLst.RowCount - 1
                    DGrdLst.Item(DgSRNO.Name, i).Value = v
                Else
                    i = DGrdLst.CurrentCell.RowIndex
                End If

                Cmd = New OleDbCommand(cmdstr & " Where SRNO = " & DGrdLst.Item(DgSRNO.Name, i).Value, structY.Con)
                pDr = Cmd.ExecuteReader
                pDr.Read()
            End If
            If pDr.HasRows Then
                DGrdLst.Rows(i).Cells(DgSRNO.Name).Value = pDr("SRNO")
                DGrdLst.Rows(i).Cells(DgPARTY.Name).Value = pDr("PARTY")
                DGrdLst.Rows(i).Cells(DgTRADACC.Name).Value = pDr("TRADACC")
                DGrdLst.Rows(i).Cells(DgAGENT.Name).Value = pDr("Agent")
                DGrdLst.Rows(i).Cells(DgSTATUS.Name).Value = pDr("STATUS")
                DGrdLst.Rows(i).Cells(DgDATE.Name).Value = pDr("DATE")
                ' The day name on the next line is taken from this display-format date, so this
                ' cell must be filled first.
                DGrdLst.Rows(i).Cells(DDgDATE.Name).Value = DtDATE.SetDateInShowFormat(pDr("DATE"), True)
                DGrdLst.Rows(i).Cells(DgDay.Name).Value = DtDATE.GetDayStr(DGrdLst.Rows(i).Cells(DDgDATE.Name).Value)
                DGrdLst.Rows(i).Cells(DgBILL.Name).Value = pDr("BILL")
                DGrdLst.Rows(i).Cells(DgTRADENM.Name).Value = pDr("TRADENM")
                DGrdLst.Rows(i).Cells(DgPARTYNM.Name).Value = pDr("PARTYNM")
                DGrdLst.Rows(i).Cells(DgPARTYAREA.Name).Value = pDr("PARTYAREA")
                DGrdLst.Rows(i).Cells(DgPARTYCT.Name).Value = pDr("PARTYCT")
                DGrdLst.Rows(i).Cells(DgAgentNm.Name).Value = pDr("AGENTNM")
                DGrdLst.Rows(i).Cells(DgAMOUNT.Name).Value = pDr("AMOUNT")
                ' Ch_Bill 1 shows "No" and any other value shows "Yes". SaveBill stores the combo
                ' index plus one, so index 0 appears as "No" and index 1 as "Yes".
                DGrdLst.Rows(i).Cells(DgCH_BILL.Name).Value = IIf(pDr("Ch_Bill") = 1, "No", "Yes")
                DGrdLst.Rows(i).Cells(DgLINK.Name).Value = pDr("LINK")
                DGrdLst.Rows(i).Cells(DgREMARK.Name).Value = pDr("REMARK")
                DGrdLst.Rows(i).Cells(DgREMARK1.Name).Value = pDr("REMARK1")
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
        ' The command and reader are disposed only when this method opened them. FillGrid passes
        ' its own reader and keeps reading it after this call returns.
        If Not IsNothing(Cmd) Then DisposeCmd(Cmd, pDr, Nothing) : DisableCtrl()
    End Sub

    ''' <summary>
    ''' Uses RetQueryStr when it is set, otherwise cmdstr. It rebuilds the grid one row per record,
    ''' and because the reader is passed to UpdtDgRow, no extra query runs per row. The grid is then
    ''' sorted by DgDATE, ascending.
    ''' </summary>
    Public Sub FillGrid()
        Try
            Dim Cmd As OleDbCommand = Nothing, pSource As New BindingSource
            Dim Dr As OleDbDataReader, cnt As Int32 = 0
            If RetQueryStr = "" Then
                Cmd = New OleDbCommand(cmdstr, structY.Con)
            Else
                Cmd = New OleDbCommand(RetQueryStr, structY.Con)
            End If
            Dr = Cmd.ExecuteReader
            DGrdLst.Rows.Clear()
            Do Until Dr.Read <> True
                DGrdLst.Rows.Add(1)
                UpdtDgRow(cnt, Dr)
                cnt += 1
            Loop
            Dr.Close() : Cmd.Dispose()

            DisableCtrl()
            Call DGrdLst.Sort(DgDATE, System.ComponentModel.ListSortDirection.Ascending)

        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub

    ''' <summary>
    ''' With an empty grid, modify, remove and print are disabled. Otherwise the buttons are enabled
    ''' and the remembered cell is reselected, but only when rowid is still inside the grid and the
    ''' column is visible.
    ''' </summary>
    Private Sub DisableCtrl()
        If DGrdLst.Rows.Count <= 0 Then : BtnMod.Enabled = False : BtnRem.Enabled = False : BtnPrnt.Enabled = False :
        Else
            BtnNew.Enabled = True : BtnMod.Enabled = True : BtnRem.Enabled = True : BtnPrnt.Enabled = True
            If rowid < DGrdLst.RowCount And DGrdLst.Columns(colid).Visible Then DGrdLst.Item(colid, rowid).Selected = True
        End If
    End Sub

    ''' <summary>
    ''' Undoes the balance posting of the bill in the current grid row, using its stored TRADACC,
    ''' PARTY and AMOUNT, not the panel's new values. The sides mirror SaveBill with SUBTRACT. For a
    ''' purchase return with party 12, trade 5 and amount 1000, party 12's debit and trade 5's
    ''' credit each drop by 1000. The ledger entry linked to PSTabID is then backed out. An unsaved
    ''' bill (PSTabID &lt;= 0) is skipped.
    ''' </summary>
    Private Sub PSReverseEff()
        Try
            If PSTabID <= 0 Then Exit Sub
            Dim i As Integer = DGrdLst.CurrentRow.Cells(DgTRADACC.Name).Value
            Dim j As Integer = DGrdLst.CurrentRow.Cells(DgPARTY.Name).Value
            'POST Purchase
            If OptionFlag = T_PURCHASERETURN Then
                PostEntToBal(j, DEBIT, SUBTRACT, DGrdLst.CurrentRow.Cells(DgAMOUNT.Name).Value)
                PostEntToBal(i, CREDIT, SUBTRACT, DGrdLst.CurrentRow.Cells(DgAMOUNT.Name).Value)
            Else
                PostEntToBal(i, DEBIT, SUBTRACT, DGrdLst.CurrentRow.Cells(DgAMOUNT.Name).Value)
                PostEntToBal(j, CREDIT, SUBTRACT, DGrdLst.CurrentRow.Cells(DgAMOUNT.Name).Value)
            End If
            LedgBackEff(IIf(OptionFlag = T_PURCHASERETURN, L_PRET, L_SRET), PSTabID)
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, "PSReverseEff")
        End Try
    End Sub

    ''' <summary>
    ''' Acts only when the row's goods column reads "Yes". By default it selects every GOODDET row
    ''' with this bill's Flag and SLINK. Given an id, it selects only that SRNO. Each row's quantity
    ''' is subtracted through UpDtGOODMast, and Finally closes the shared reader even if an update
    ''' fails.
    ''' </summary>
    Private Sub GoodsReverseEff(Optional xGDetTabid As Int32 = -1)
        Try
            If UCase(DGrdLst.CurrentRow.Cells(DgCH_BILL.Name).Value) = "YES" Then '*****GOODS REVERSE EFF *****
                structY.Cmd = New OleDbCommand("SELECT * FROM GOODDET WHERE " & IIf(xGDetTabid = -1, " Flag = " & GFlag & " AND SLINK = " & PSTabID, " SRNO = " & xGDetTabid), _
                                               structY.Con)
                structY.Dr = structY.Cmd.ExecuteReader
                Try
                    Do Until structY.Dr.Read <> True
                        UpDtGOODMast(structY.Dr("Goods"), structY.Dr("Qty"), SUBTRACT, structY.Dr("Type"), IIf(OptionFlag = T_SALESRETURN, 4, 5))
                    Loop
                Finally
                    DisposeCmd(structY.Cmd, structY.Dr, Nothing)
                End Try
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, "GoodsReverseEff")
        End Try
    End Sub

    ''' <summary>
    ''' Checks run in order, and the first failure focuses its field and returns False. For CurrYear
    ''' 2017 the date must fall between 01/04/2017 and 30/06/2018. For earlier years it must fall
    ''' between 1 April and 31 March of the next year, e.g. 01/04/2016 to 31/03/2017. No year after
    ''' 2017 meets either date branch.
    ''' </summary>
    Private Function CheckBill() As Boolean
        CheckBill = False
        If DtDATE.IsBlankDate() Then
            MsgBox("PLEASE ENTER TRANSACTION DATE !", MsgBoxStyle.Information, "ERROR") : DtDATE.Focus()
            Exit Function
        ElseIf Not IsValidDate(DtDATE.Text, "01/04/" & CurrYear, "30/06/" & CurrYear + 1) And CurrYear = 2017 Then : DtDATE.Focus() : Exit Function
        ElseIf Not IsValidDate(DtDATE.Text, "01/04/" & CurrYear, "31/03/" & CurrYear + 1) And CurrYear < 2017 Then : DtDATE.Focus() : Exit Function
        ElseIf TxtTradAcNm.Text.Trim = "" Then
            MsgBox("PLEASE SELECT TRADE A/C FROM THE LIST !", MsgBoxStyle.Information) : TxtTradAcNm.Focus() : Exit Function
        ElseIf TxtPartyNm.Text.Trim = "" Then
            MsgBox("PLEASE SELECT PARTY FROM THE LIST !", MsgBoxStyle.Information, "ERROR") : TxtPartyNm.Focus() : Exit Function
        ElseIf TxtAMOUNT.Value <= 0 Then
            MsgBox("INVALID BILL AMOUNT !", MsgBoxStyle.Information, "ERROR") : TxtAMOUNT.Focus() : Exit Function
        End If
        ' The last HelpValues entry of each lookup box is taken as the selected account id.
        ' SaveBill uses these ids for the row and for the postings.
        TradAccId = TxtTradAcNm.HelpValues(TxtTradAcNm.HelpValues.Length - 1)
        PartyID = TxtPartyNm.HelpValues(TxtPartyNm.HelpValues.Length - 1)
        AgentID = TxtAgentNm.HelpValues(TxtAgentNm.HelpValues.Length - 1)
        Return True
    End Function

    ''' <summary>
    ''' In new mode it allocates the next SRNO and inserts a stub row, so that one UPDATE serves
    ''' both modes. In modify mode it first reverses the old balance and ledger effects. Goods
    ''' effects are reversed and the goods detail deleted only when the stored bill said "Yes" and
    ''' the combo is now index 0. It returns True only after the UPDATE, the postings and the ledger
    ''' entry all finish; any error shows a message and returns False.
    ''' </summary>
    Private Function SaveBill() As Boolean
        Try
            If Not CheckBill() Then Return False
            If Not ModifyFlag Then
                PSTabID = GetNextId(structY.Con, PSTbName, -1)
                DBQuery(structY.Con, "INSERT INTO " & PSTbName & " (SRNO,STATUS) VALUES (" & PSTabID & ",1)", True, True, "")
            Else '**** REVERSE CASH EFF WHEREVER NECESSARY 
                PSReverseEff()
                If UCase(DGrdLst.CurrentRow.Cells(DgCH_BILL.Name).Value) = "YES" And CboCH_BILL.SelectedIndex = 0 Then '*****GOODS REVERSE EFF *****
                    GoodsReverseEff()
                    '*****DELETE FROM GOODS DETAIL
                    DBQuery(structY.Con, "DELETE FROM GOODDET WHERE Flag = " & GFlag & " AND SLINK = " & PSTabID, True, True, "")
                End If
                ModifyFlag = True
            End If
            ' Text values have their single quotes doubled. Party area and city are read from
            ' PARTY on structC.Con, and a null result becomes an empty string through the & ""
            ' concatenation.
            DBQuery(structY.Con, _
                    "UPDATE " & PSTbName & " SET [DATE] = '" & DtDATE.SetDateInSaveFormat & "',[BILL] = '" & TxtBILL.Text.Trim.Replace("'", "''") & "'," & _
                    "[TRADACC] = " & TradAccId & ",[PARTY] = " & PartyID & ",[AGENT]=" & AgentID & ",[TRADENM] = '" & TxtTradAcNm.Text.Replace("'", "''") & "',[PARTYNM] = '" & TxtPartyNm.Text.Replace("'", "''") & "',[AGENTNM]='" & TxtAgentNm.Text.Replace("'", "''") & "',[PARTYAREA] = '" & Replace(GetValue(structC.Con, "SELECT AREA FROM PARTY WHERE SRNO = " & PartyID, True) & "", "'", "''") & "'," & _
                    "[PARTYCT] = '" & Replace(GetValue(structC.Con, "SELECT CITY FROM PARTY WHERE SRNO = " & PartyID, True) & "", "'", "''") & "'," & _
                    "[CH_BILL] = " & CboCH_BILL.SelectedIndex + 1 & "," & _
                    "[REMARK] = '" & TxtREMARK.Text.Trim.Replace("'", "''") & "',[REMARK1] = '" & TxtREMARK1.Text.Trim.Replace("'", "''") & "'," & _
                    "[AMOUNT] = " & TxtAMOUNT.Value & "" & _
                    " WHERE [SRNO] = " & PSTabID, True, True, "")
            ''Post TO Each Balance Account 
            If OptionFlag = T_PURCHASERETURN Then
                ' A purchase return debits the party and credits the trade account; a sales return
                ' does the reverse. PSReverseEff must keep the same sides.
                PostEntToBal(PartyID, DEBIT, ADDITION, TxtAMOUNT.Value)
                PostEntToBal(TradAccId, CREDIT, ADDITION, TxtAMOUNT.Value)
            Else
                PostEntToBal(TradAccId, DEBIT, ADDITION, TxtAMOUNT.Value)
                PostEntToBal(PartyID, CREDIT, ADDITION, TxtAMOUNT.Value)
            End If
            'ENTRY IN LEDGER
            Dim itms
            ' A 10-slot array indexed by the L constants. Its debit and credit accounts match the
            ' balance posting above, and LLINK ties the entry to PSTabID so LedgBackEff can find
            ' it later.
            itms = Nothing : ReDim itms(9)
            itms(LDATE) = DtDATE.SetDateInSaveFormat
            itms(LADATE) = itms(LDATE)
            itms(LDBACC) = IIf(OptionFlag = T_PURCHASERETURN, PartyID, TradAccId)
            itms(LAMNT) = TxtAMOUNT.Value
            itms(LREFNO) = TxtBILL.Text.Trim
            itms(LCRACC) = IIf(OptionFlag = T_PURCHASERETURN, TradAccId, PartyID)
            itms(LREMARK) = TxtREMARK.Text.Trim & " " & TxtREMARK1.Text.Trim
            itms(LLINK) = PSTabID
            PostToLedg(itms, False, IIf(OptionFlag = T_PURCHASERETURN, L_PRET, L_SRET))
            Return True
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Information, "Error")
        End Try
        Return False
    End Function
    ''' <summary>
    ''' ModifyFlag is captured before saving and restored afterwards, so UpdtDgRow follows the mode
    ''' at click time. New mode appends a row using the PSTabID that SaveBill assigned; modify mode
    ''' refreshes the current row.
    ''' </summary>
    Private Sub BTNSAVE_Click(sender As Object, e As EventArgs) Handles Btnsave.Click
        Try
            '''save
            Dim v As Boolean
            v = ModifyFlag
            If SaveBill() Then
                ModifyFlag = v
                UpdtDgRow()
                DisableCtrl()
                BTNBACK_Click(sender, e)
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Information, "Error")
        End Try
    End Sub

    Private Sub BTNNEW_Click(sender As Object, e As EventArgs) Handles BtnNew.Click
        Try
            '''new
            LblNewMod.Text = "NEW ENTRY"
            ClearText(Me, Nothing)
            ' rowid is set to the current row count, which is the index the saved bill's appended
            ' row will take. DisableCtrl can then select that row afterwards.
            rowid = DGrdLst.RowCount : colid = DGrdLst.Columns(DDgDATE.Name).Index
            ' The default trade account comes from the setup array and depends on the return type,
            ' and so does the default agent. PSTabID 0 marks the bill as unsaved.
            PSTabID = 0 : TradAccId = SetupArr(IIf(OptionFlag = T_PURCHASERETURN, SACC3, SACC4)) : PartyID = 0 : AgentID = SetupArr(SACC5)
            TxtTradAcNm.SetHelpValue(TradAccId) : TxtAgentNm.SetHelpValue(AgentID)
            DtDATE.SetDateInShowFormat(DateTodayStr, False)
            ModifyFlag = False : GModifyFlag = False
            DgGoodsDet.Rows.Clear()
            DisableCtrlG()
            DtDATE.SetDateInShowFormat(DateTodayStr, False)
            ' Index 1 is stored as 2, so a new bill defaults to "Yes" in the goods column.
            CboCH_BILL.SelectedIndex = 1
            PnlEntry.Visible = True : PnlEntry.BringToFront()
            Pnlgrid.Enabled = False
            DtDATE.Focus()

        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub

    ''' <summary>
    ''' ModifyFlag makes UpdtDgRow and SaveBill treat the current grid row as the bill being edited.
    ''' The current cell is remembered so it can be reselected after saving.
    ''' </summary>
    Private Sub btnMod_Click(sender As Object, e As EventArgs) Handles BtnMod.Click
        Try
            '''mod
            LblNewMod.Text = "MODIFY ENTRY"
            ModifyFlag = True
            If Not IsNothing(DGrdLst.CurrentCell) Then rowid = DGrdLst.CurrentCell.RowIndex : colid = DGrdLst.CurrentCell.ColumnIndex
            PnlEntry.Visible = True : PnlEntry.BringToFront()
            Pnlgrid.Enabled = False
            ShowRecord()
            DtDATE.Focus()

        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub

#End Region

End Class
End Namespace
