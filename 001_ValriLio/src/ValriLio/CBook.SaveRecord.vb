' Saves one cash book entry from this form and reports whether it was saved. It checks the month
' lock and the entered fields, then either inserts a skeleton CBook row or reverses the effects of
' the row being edited. It fills the row through several UPDATE statements, builds a receipt
' number when none is stored, posts the amount to both account balances and to the ledger, and in
' some modes re-points the linked sale to the new party. The form fields ModifyFlag, IntertFlag
' and CBookID are shared state that decide between insert and update. The save button calls it and
' then either refreshes the edited grid row or starts a new entry.
Imports mySWTOOL.melraRel.ToolModule
Imports ACE.Tool
Imports mySWTOOL
Namespace ValriLio
Partial Public Class CBook
    Inherits System.Windows.Forms.Form

    Public Function SaveRecord() As Boolean
        'It will return true if record get saved
        Dim xResult As Boolean = False
        Dim zZ As Integer = 0, zZ1 As Boolean = False
        'check the lock on month
        Dim LockMonth As Integer = DateModule.Month(DtDate.Text)
        ' The lock is checked only for months 1 to 12. Receipts read column 4 of LockSetupArr and
        ' payments read column 3, and a value of 1 blocks the save. Exit Function here returns the
        ' default False.
        If LockMonth >= 1 And LockMonth <= 12 Then
            If OptionFlag = BPAYSLIP_CRECEIVED Then
                If LockSetupArr(LockMonth, 4) = 1 Then MsgBox("You can not insert record in this month !", MsgBoxStyle.Information) : Exit Function
            ElseIf OptionFlag = BCHEQUE_CPAID Then
                If LockSetupArr(LockMonth, 3) = 1 Then MsgBox("You can not insert record in this month !", MsgBoxStyle.Information) : Exit Function
            End If
        End If
        Try
            ' CashID is read before the blank-text check. If the conversion throws, the Catch
            ' shows the message and the function returns False.
            CashID = CInt(TxtCash.HelpValues(TxtCash.DbFieldNames.Length - 1))
            If TxtCash.Text.Trim = "" Then
                MsgBox("PLEASE SELECT CASH SIDE A/C FROM THE LIST !", MsgBoxStyle.Information, "ERROR")
                TxtCash.Focus() : Exit Function
            ElseIf DtDate.IsBlankDate("", False) Then
                MsgBox("PLEASE ENTER TRANSACTION DATE !", MsgBoxStyle.Information, "ERROR") : DtDate.Focus() : Exit Function
            ElseIf Not DateModule.IsValidDate(DtDate.Text, "01/04/" & CurrYear, "31/03/" & (CurrYear + 1)) Then
                DtDate.Focus() : Exit Function
            ElseIf TxtParty.Text.Trim = "" Then
                MsgBox("PLEASE SELECT PARTY FROM THE LIST !", MsgBoxStyle.Information, "ERROR")
                TxtParty.Focus() : Exit Function
            ElseIf PartyID = CashID Then
                MsgBox("SAME ACCOUNTS ARE NOT ALLOWED !", MsgBoxStyle.Information, "ERROR") : TxtParty.Focus()
                Exit Function
            ElseIf TxtAMOUNT.Value = 0 Then
                MsgBox("PLEASE ENTER AMOUNT !", MsgBoxStyle.Information, "ERROR") : TxtAMOUNT.Focus()
                Exit Function
            End If
            Dim xN As Integer
            If OptionFlag = BCHEQUE_CPAID Then
                If TxtCHQNO.Text.Trim <> "" Then
                    ' The duplicate check runs only for payments that have a number. It compares
                    ' the upper-cased number within the same bank and flag, and when editing it
                    ' leaves out the row's own SRNO.
                    xN = GetValue(structY.Con, "SELECT COUNT(SRNO) FROM CBOOK WHERE FLG = " & OptionFlag & " AND BANK = " & CashID & " AND CHQNO = '" & Replace(UCase(TxtCHQNO.Text.Trim), "'", "''") & "'" & IIf(ModifyFlag, String.Concat(" AND [SRNO] <> ", CBookID), ""), True)
                    If CInt(xN) > 0 Then
                        If MsgBox("Entry with Cash voucher no. '" & TxtCHQNO.Text & "' is already exist in other record !" & vbCrLf & vbCrLf & "Would you like to allow duplicate voucher no. ?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                            TxtCHQNO.Focus()
                            Exit Function
                        End If
                    End If
                End If
            End If
            ' IntertFlag is set after the first insert, so saving the same entry again takes the
            ' Else branch and reverses the earlier effects instead of inserting a second row.
            If Not ModifyFlag And Not IntertFlag Then
                If OptionFlag > BCHEQUE_CPAID Then
                    MsgBox("Sorry ! Entry is from outside .. " & vbCrLf & "You are not allowed to change it.", MsgBoxStyle.Critical) : Exit Function
                End If
                ' Only SRNO, BANK and FLG are written here; the UPDATE statements below fill in
                ' every other column.
                CBookID = GetNextId(structY.Con, "CBook", -1)
                DBQuery(structY.Con, "INSERT INTO CBook (SRNO,BANK,FLG) VALUES (" & CBookID & "," & CashID & "," & OptionFlag & ")", True, True, " SRNO=" & CBookID)
                IntertFlag = True
            Else
                If OptionFlag > BCHEQUE_CPAID Then
                    MsgBox("Sorry ! Entry is from outside .. " & vbCrLf & "You are not allowed to change it.", MsgBoxStyle.Critical) : Exit Function
                End If
                ' The party stored on the row is read before the reversal, so the sale is
                ' re-pointed further down only when the party has changed.
                If OptionFlag = BPAYSLIP_CRECEIVED And xBillId > 0 Then
                    If xBillId > 0 Then
                        zZ = GetValue(structY.Con, "SELECT PARTY FROM CBOOK WHERE SRNO = " & CBookID, True)
                        zZ1 = True
                    End If
                End If
                CBookReverseEff()
            End If
            ' From here on the result is True. An exception in a later step shows its message and
            ' the function returns False, so the entry stays open for another save.
            xResult = True
            ' AMOUNT carries a sign while PAMOUNT keeps the entered value. A payment of 500 stores
            ' AMOUNT -500 and PAMOUNT 500; a receipt of 500 stores +500 in both.
            DBQuery(structY.Con, "UPDATE CBook SET [DATE] = '" & DtDate.SetDateInSaveFormat() & "',[CHQNO] = '" & Replace(TxtCHQNO.Text.Trim, "'", "''") & "',[BANK] = " & CashID & ",[PARTY] = " & PartyID & ",[TYPE] = " & PType & " ,[PARTYNM] = '" & Replace(TxtParty.Text, "'", "''") & "',[PARTYPTY] = '" & Replace(PTypeStr, "'", "''") & "',[PAMOUNT] = " & TxtAMOUNT.Value & ",[AMOUNT] = " & IIf(OptionFlag = BCHEQUE_CPAID, -1, 1) * TxtAMOUNT.Value & "," & "[REMARK] = '" & Replace(TxtREMARK.Text.Trim, "'", "''") & "'" & " WHERE [SRNO] = " & CBookID, True, True, "")

            ' TAXTYPE is 3 without tax, 2 with VAT, 1 with tax, and 0 when no option is checked.
            DBQuery(structY.Con, "UPDATE CBOOK SET [TAXTYPE] = " & IIf(rdWithoutTax.Checked = True, 3, IIf(rdWithVAT.Checked = True, 2, IIf(rdWithTax.Checked = True, 1, 0))) & " WHERE [SRNO] = " & CBookID, True, True, "")
            DBQuery(structY.Con, "UPDATE CBOOK SET FXSALE = " & CmbFxDed.SelectedIndex & " WHERE SRNO=" & CBookID, False, True, "")
            'if bill no. not given by user then
            Dim BillNo As String = GetValue(structY.Con, "SELECT RCPTNO1 FROM CBOOK WHERE [SRNO] = " & CBookID, True)
            ' A number is built only when RCPTNO1 is blank, so an edited entry keeps its existing
            ' number. N counts the already-numbered entries with the same date, flag and tax
            ' group, plus one. For example, two numbered entries give N = 3.
            If BillNo.Trim = "" Then
                Dim N As Integer = 0
                If rdWithoutTax.Checked Then
                    N = Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM CBOOK WHERE DATE = '" & DtDate.SetDateInSaveFormat() & "' AND RCPTNO1 <> '' AND TAXTYPE = 3 AND FLG = " & OptionFlag, True)) + 1
                    BillNo = "S"
                ElseIf rdWithTax.Checked Then
                    N = Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM CBOOK WHERE DATE = '" & DtDate.SetDateInSaveFormat() & "' AND RCPTNO1 <> '' AND TAXTYPE = 1 AND FLG = " & OptionFlag, True)) + 1
                    BillNo = "W"
                Else
                    N = Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM CBOOK WHERE DATE = '" & DtDate.SetDateInSaveFormat() & "' AND RCPTNO1 <> '' AND (TAXTYPE = 2 OR TAXTYPE = 0) AND FLG = " & OptionFlag, True)) + 1
                    BillNo = "O"
                End If
                If IsGARROLINAccountant Or IsGARROLINFlag Or IsVelvetiaCall Then
                    ' In these modes the number takes the prefix, the first letter of the
                    ' executive, the first three letters of the month, the day, and N padded with
                    ' Padl to width 2.
                    BillNo = BillNo & "/" & Mid(CboExec.Text, 1, 1) & "/" & UCase(Mid(DtDate.GetMonStr(""), 1, 3)) & "/" & DtDate.GetDay("") & "/" & Padl(N, 2, "0"c)
                Else
                    ' Here there is no slash after the prefix and no executive letter, and N is
                    ' padded to width 3.
                    BillNo = BillNo & UCase(Mid(DtDate.GetMonStr(""), 1, 3)) & "/" & DtDate.GetDay("") & "/" & Padl(N, 3, "0"c)
                End If
                DBQuery(structY.Con, "UPDATE CBOOK SET RCPTNO1 = '" & BillNo & "' WHERE [SRNO] = " & CBookID, False, True, "")
            End If

            Try 'update month 
                ' The empty Catch means a failure in the month update does not stop the rest of
                ' the save.
                DBQuery(structY.Con, "UPDATE CBOOK SET CMONTH = " & GetMon(DtDate.Text, False) & " WHERE [SRNO] = " & CBookID, False, True, "")
            Catch : End Try

            DBQuery(structY.Con, "UPDATE CBOOK SET EXTYPE = " & CboEXType.SelectedIndex & ",BTYPE = " & CboBTYPE.SelectedIndex & " WHERE SRNO=" & CBookID, False, True, "")
            If IsGARROLINAccountant Or IsGARROLINFlag Or IsVelvetiaCall Then
                DBQuery(structY.Con, "UPDATE CBOOK SET [EXECNM] = '" & Replace(CboExec.Text, "'", "''") & "' WHERE [SRNO] = " & CBookID, False, True, "")
                DBQuery(structY.Con, "UPDATE CBOOK SET [DSCQTY] = '" & Replace(TxtDSCQtyx.Text.Trim, "'", "''") & "' WHERE [SRNO] = " & CBookID, False, True, "")

                'Updating Cash Payment Deatils for Reports
                UpdtCashPaymentDetails(CBookID, 2014)
            End If


            ' A payment debits the party and credits the cash account; a receipt does the reverse.
            ' Both sides use the entered amount.
            If OptionFlag = BCHEQUE_CPAID Then
                PostEntToBal(PartyID, DEBIT, ADDITION, TxtAMOUNT.Value)
                PostEntToBal(CashID, CREDIT, ADDITION, TxtAMOUNT.Value)
            Else
                PostEntToBal(PartyID, CREDIT, ADDITION, TxtAMOUNT.Value)
                PostEntToBal(CashID, DEBIT, ADDITION, TxtAMOUNT.Value)
            End If
            Dim LedgerRow
            LedgerRow = Nothing
            ' ReDim gives ten slots indexed by the L constants. LLINK ties the ledger row back to
            ' this CBookID.
            ReDim LedgerRow(9)
            LedgerRow(LDATE) = DtDate.SetDateInSaveFormat : LedgerRow(LADATE) = ""
            LedgerRow(LDBACC) = IIf(OptionFlag = BCHEQUE_CPAID, PartyID, CashID) : LedgerRow(LAMNT) = TxtAMOUNT.Value
            LedgerRow(LREFNO) = TxtCHQNO.Text.Trim : LedgerRow(LCRACC) = IIf(OptionFlag = BCHEQUE_CPAID, CashID, PartyID)
            LedgerRow(LREMARK) = TxtREMARK.Text.Trim : LedgerRow(LLINK) = CBookID

            PostToLedg(LedgerRow, False, L_CASH)
            ' These values are stored only after the balance and ledger posting has run.
            LastPartyID = PartyID
            LastDate = DtDate.SetDateInSaveFormat
            If IsGARROLINAccountant Or IsGARROLINFlag Or IsVelvetiaCall Then
                'modify Sale table
                If zZ1 Then
                    ' The sale row xBillId is changed only when a linked bill was found and the
                    ' party differs from the one read before the reversal. Area and city come from
                    ' the PARTY table through structC.
                    If zZ <> PartyID Then
                        Dim ar As String = GetValue(structC.Con, "SELECT AREA FROM PARTY WHERE SRNO = " & PartyID, True)
                        Dim ct As String = GetValue(structC.Con, "SELECT CITY FROM PARTY WHERE SRNO = " & PartyID, True)
                        DBQuery(structY.Con, "UPDATE SALE SET [PARTY] = " & PartyID & ", [PARTYNM] = '" & Replace(TxtParty.Text, "'", "''") & "', [PARTYAREA] = '" & Replace(ar, "'", "''") & "', [PARTYCT] = '" & Replace(ct, "'", "''") & "'" & " WHERE [SRNO] = " & xBillId, True, True, "")
                    End If
                End If
            End If


            UpdtTDSDetail()

        Catch ex As Exception
            ' Any exception in the Try turns the result back to False, even after xResult was set
            ' to True.
            xResult = False
            MsgBox(Err.Description, MsgBoxStyle.Information, "Error")
        End Try
        Return xResult
    End Function

    Private Sub BTNSAVE_Click(sender As Object, e As EventArgs) Handles Btnsave.Click
        ' A False result leaves the form as it is, with the focus set by SaveRecord where it set
        ' one.
        If SaveRecord() Then
            If ModifyFlag Then
                'MODIFY control from DG1
                UpdtDgRow(0, Nothing, -1)
                BTNBACK_Click(sender, e)
            Else
                ' When QuickEntry is set, the grid is not refilled before the new entry starts.
                If Not QuickEntry Then FillGrid()
                BTNNEW_Click(sender, e)
            End If
        End If
    End Sub
End Class
End Namespace
