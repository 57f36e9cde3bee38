' Saves and edits the invoice lines of a clearing voucher on a supplier payment-clearing form.
' SaveInvoiceDetail writes each invoice row of the DgGoodsDet grid to GINVPAIDDET under the
' voucher key held in IPAIDTabID, calling PayReverse first when IPModifyFlag is set.
' ShowIPaidRecord loads a GINVPAID header picked in DGrdLst into the entry controls, then refills
' the invoice grid and totals. Grid edits pass through DgGoodsDet_CellEndEdit into CalGridInv,
' which recomputes one row's deductions, net and pending amounts before CalInvTotal runs. The
' visible panel decides what btn_exit does, and the shared SupId, CustID and IPAIDTabID fields
' carry state between these steps.
Imports System.Data.OleDb
Imports ValriLio.Tool
Imports mySwtool
Imports myG
Imports System.IO.StringReader
Imports System.IO.StringWriter
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Schema
Imports System


Namespace ValriLio
Partial Public Class GPAYCLR
    Inherits System.Windows.Forms.Form

#Region "UPDATE SUPPLIER CREDIT "
''' <summary>
''' IPAIDTabID must already hold the header's SRNO, because every detail row stores it as IPSRNO.
''' </summary>
Private Sub SaveInvoiceDetail()
    Try
        Dim InvSrNo As Integer = 0, L_ID As Integer = 0

        ' For an edited voucher, PayReverse runs with the header key before any line is inserted.
        ' A new voucher skips this call.
        If IPModifyFlag Then PayReverse(IPAIDTabID)

        ' Stops one short of the last row, which the grid keeps as a blank entry row. BtnGRem is
        ' disabled on that row for the same reason.
        For I = 0 To DgGoodsDet.RowCount - 2
            InvSrNo = DgGoodsDet.Item(DgINVID.Name, I).Value
            ' Only rows whose invoice ID was filled by picking from DgInv have a value above zero.
            ' All other rows are skipped.
            If InvSrNo > 0 Then
                ' Each saved line gets a fresh key from GetNextId, and the UPDATE below then
                ' targets that key.
                L_ID = GetNextId(structY.Con, "GINVPAIDDET", -1)
                ' The row is written in two steps: an INSERT of the keys, then an UPDATE of every
                ' other column. Apostrophes in INVNO are doubled. Amounts go through Val, so a
                ' blank cell saves as 0 and "12.5x" saves as 12.5.
                DBQuery(structY.Con, "INSERT INTO GINVPAIDDET (SRNO,IPSRNO,INVSRNO) VALUES (" & L_ID & "," & IPAIDTabID & "," & InvSrNo & ")", True, True, "")
                DBQuery(structY.Con, "UPDATE GINVPAIDDET SET " _
                        & "INVNO = '" & Convert.ToString(DgGoodsDet.Item(DgInvNo.Name, I).Value).Replace("'", "''") & "'," _
                        & "INVDATE = '" & mySWTOOL.melraRel.ToolModule.SetDateInSaveFormat(DgGoodsDet.Item(DgINVDATE.Name, I).Value) & "'," _
                        & "INVAMT = " & Val(DgGoodsDet.Item(DgINVAMT.Name, I).Value) & "," _
                        & "IGRSAMT = " & Val(DgGoodsDet.Item(DgGoodsAmt.Name, I).Value) & "," _
                        & "CLRAMT = " & Val(DgGoodsDet.Item(DgGCLRAMT.Name, I).Value) & "," _
                        & "CDAMT = " & Val(DgGoodsDet.Item(DgGCDAMT.Name, I).Value) & "," _
                        & "RGAMT = " & Val(DgGoodsDet.Item(DgGRGAMT.Name, I).Value) & "," _
                        & "RDAMT = " & Val(DgGoodsDet.Item(DgGRDAmt.Name, I).Value) & "," _
                        & "BCAMT = " & Val(DgGoodsDet.Item(DgGBCAmt.Name, I).Value) & "," _
                        & "COMCHRG = " & Val(DgGoodsDet.Item(DgGComChrg.Name, I).Value) & "," _
                        & "AMOUNT = " & Val(DgGoodsDet.Item(DgGNetAmt.Name, I).Value) & "," _
                        & "PENDAMT = " & Val(DgGoodsDet.Item(DgGPendAmt.Name, I).Value) & "" _
                        & " WHERE [SRNO] = " & L_ID & "", True, True, "")
            End If
        Next
        ' Runs once, after all lines are written.
        UpdtInvClrPendAmt()
    Catch Ex As Exception
        ' Any failure stops the loop and only shows a message. The caller is not told.
        MsgBox(Err.Description)
    End Try
End Sub
#End Region

#Region "CLR DETAIL VIEW GRID"
''' <summary>
''' Leaves the entry panel and returns focus to the voucher list.
''' </summary>
Private Sub BtnBackClrDetEnt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnBackClrDetEnt.Click
    PnlClrEntry.Visible = False : PnlClrDetGrid.Visible = True : DGrdLst.Focus()
End Sub

''' <summary>
''' Every cell entered reloads the header, even when the row does not change.
''' </summary>
Private Sub DGrdLst_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DGrdLst.CellEnter
    ShowIPaidRecord()
End Sub

''' <summary>
''' Enter opens the current voucher for modifying, and Space triggers BtnBClr. Each acts only when
''' its button is enabled. Handled stops Enter from also moving the grid down a row.
''' </summary>
Private Sub DGrdLst_KeyDown(sender As Object, e As KeyEventArgs) Handles DGrdLst.KeyDown
    If DGrdLst.Rows.Count > 0 Then
        If e.KeyCode = Keys.Enter Then
            If BtnClrMod.Enabled Then
                e.Handled = True
                Call Me.BtnClrMod_Click(sender, e)
            End If
        ElseIf e.KeyCode = Keys.Space Then
            If BtnBClr.Enabled Then
                Call BtnBClr_Click(sender, e)
            End If
        End If
    End If
End Sub

''' <summary>
''' The key comes from the DgCSrNo cell of the current list row. With no current row, the exception
''' path shows a message.
''' </summary>
Private Sub ShowIPaidRecord()
    Try
        IPAIDTabID = DGrdLst.CurrentRow.Cells(DgCSrNo.Name).Value
        structY.Cmd = New OleDbCommand("SELECT * FROM GINVPAID WHERE SRNO = " & IPAIDTabID, structY.Con)
        structY.Dr = structY.Cmd.ExecuteReader : structY.Dr.Read()
        If structY.Dr.HasRows Then
            IPAIDTabID = structY.Dr.Item("SrNo")
            CustID = structY.Dr.Item("CUSTID")
            SupId = structY.Dr.Item("SUPID")
            DtCDate.SetDateInShowFormat(structY.Dr.Item("IDATE"), False)
            TxtCVoucherNo.Text = structY.Dr.Item("VCHRNO")
            TxtCSupnm.SetHelpValue(SupId)
            TxtCCustNm.SetHelpValue(CustID)
            TxtCRemark.Text = structY.Dr.Item("REMARK")

            TxtBankNm.Text = structY.Dr.Item("BankNm")
            TxtChqNo.Text = structY.Dr.Item("CHQNO")
            DtChqDate.SetDateInShowFormat(structY.Dr.Item("CHQDATE"), False)

            CboMode.Text = structY.Dr.Item("CMode")
            CboMode.Enabled = False
            ' Only the exact value "Y" ticks the box.
            ChkInvEntry.Checked = IIf(structY.Dr.Item("CINVFLG") = "Y", True, False)
            TxtCRecAmt.Text = structY.Dr.Item("TRECAMT")
            TxtCCDAmt.Text = structY.Dr.Item("TCDAMT")
            TxtCRDAmt.Text = structY.Dr.Item("TRDAMT")
            TxtCRGAmt.Text = structY.Dr.Item("TRGAMT")
            TxtCBCAmt.Text = structY.Dr.Item("TBCAMT")
            TxtCCCAmt.Text = structY.Dr.Item("TCOMCHRG")
            TxtCCLRAmt.Text = structY.Dr.Item("TCLRAMT")
            TxtGoodsAMT.Text = structY.Dr.Item("AMOUNT")
            TxtCTaxable.Text = structY.Dr.Item("TPENDAMT")
            TxtCAgCommRt.Text = structY.Dr.Item("AGCOMMRT")
            TxtCAgComm.Text = structY.Dr.Item("TAGCOMM")
            TxtRGLRNo.Text = structY.Dr.Item("RGLRNO")
            DtRGLRdate.SetDateInShowFormat(structY.Dr.Item("RGLRDATE"), False)
            TxtRGTransName.Text = structY.Dr.Item("RGTRNAME")

            ' The group columns are read in their own Try. If any is missing or null, the rest are
            ' skipped silently, and the labels keep whatever they showed before.
            Try
                SUgroupId = structY.Dr.Item("SGROUPID")
                CUgroupId = structY.Dr.Item("CGROUPID")
                LblSupGrp.Text = structY.Dr.Item("SUPGNM").ToString()
                LblCustGrp.Text = structY.Dr.Item("CUSTGNM").ToString()
            Catch
            End Try

            ' The party details come first, because ViewSupplierDetail sets SupId and also calls
            ' FillInvoice(False). FillInvoice therefore runs twice here, and the totals are
            ' computed last.
            Call ViewCustomerDetail() : Call ViewSupplierDetail()
            FillInvDetail() : FillInvoice(False) : CalInvTotal()
        End If
        ' The command and reader are released on both the success and the error path.
        DisposeCmd(structY.Cmd, structY.Dr, Nothing)
    Catch Ex As Exception
        DisposeCmd(structY.Cmd, structY.Dr, Nothing)
        MsgBox(Err.Description)
    End Try
End Sub
#End Region

#Region "CLR DETAIL ENTRY"
''' <summary>
''' The checks run in order: the detail panel first, then the invoice picker, then the entry panel.
''' Only when none of them is showing does the form close.
''' </summary>
Private Sub btn_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_exit.Click
    If PnlClrDetail.Visible Then
        If PnlClrVchrEntry.Enabled Then
            Call BtnBackpClrDetEnt_Click(sender, e)
        Else
            Call BtnBackpClrDetGrid_Click(sender, e)
        End If
    ElseIf PnlInv.Visible Then
        Call BtnPartyBack_Click(sender, e)
    ElseIf PnlClrEntry.Visible Then
        Dim SaveFlg As Boolean = True
        ' Yes saves the record. No goes to BackToGrid without saving.
        SaveFlg = IIf(MsgBox("DO YOU WISH TO SAVE THIS RECORD ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes, True, False)
        If SaveFlg Then
            Call BtnClrDetSave_Click(sender, e)
        Else
            Call BackToGrid()
        End If
    Else
        Me.Close()
    End If
End Sub

''' <summary>
''' Clears the keys and IPModifyFlag, so the next save is treated as a new voucher.
''' </summary>
Private Sub BackToGrid()
    SupId = 0 : CustID = 0 : IPAIDTabID = 0
    PnlInv.Visible = False : PnlClrDetGrid.Visible = True : PnlClrEntry.Visible = False
    IPModifyFlag = False
    DGrdLst.Focus()
End Sub

Private Sub BtnPartyBack_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnPartyBack.Click
    PnlClrEntry.Enabled = True : PnlInv.Visible = False : DgGoodsDet.Focus()
End Sub

''' <summary>
''' Recomputes the current row. Example: INVAMT 1000, BC 10, commission 5, RD 0, RG 20, CD 15 gives
''' DedAmt 50 and net 950. With 200 cleared elsewhere and fully-cleared ticked, CLRAMT = 1000-50-200
''' = 750 and pending = 950-(200+750) = 0. If instead CLRAMT is 300 and the box is unticked, pending
''' is 450.
''' </summary>
Private Sub CalGridInv()
    Try
        ' Rewrites the five deduction cells through Val, so blanks show as 0 before the sum.
        DgGoodsDet.CurrentRow.Cells(DgGBCAmt.Name).Value = Val(DgGoodsDet.CurrentRow.Cells(DgGBCAmt.Name).Value)
        DgGoodsDet.CurrentRow.Cells(DgGComChrg.Name).Value = Val(DgGoodsDet.CurrentRow.Cells(DgGComChrg.Name).Value)
        DgGoodsDet.CurrentRow.Cells(DgGRDAmt.Name).Value = Val(DgGoodsDet.CurrentRow.Cells(DgGRDAmt.Name).Value)
        DgGoodsDet.CurrentRow.Cells(DgGRGAMT.Name).Value = Val(DgGoodsDet.CurrentRow.Cells(DgGRGAMT.Name).Value)
        DgGoodsDet.CurrentRow.Cells(DgGCDAMT.Name).Value = Val(DgGoodsDet.CurrentRow.Cells(DgGCDAMT.Name).Value)

        Dim DedAmt As Double = 0
        DedAmt += Val(DgGoodsDet.CurrentRow.Cells(DgGBCAmt.Name).Value)
        DedAmt += Val(DgGoodsDet.CurrentRow.Cells(DgGComChrg.Name).Value)
        DedAmt += Val(DgGoodsDet.CurrentRow.Cells(DgGRDAmt.Name).Value)
        DedAmt += Val(DgGoodsDet.CurrentRow.Cells(DgGRGAMT.Name).Value)
        DedAmt += Val(DgGoodsDet.CurrentRow.Cells(DgGCDAMT.Name).Value)

        ' When ticked, the clearance is set to the amount that leaves nothing pending.
        If DgGoodsDet.CurrentRow.Cells(DgGFullyClr.Name).Value Then
            DgGoodsDet.CurrentRow.Cells(DgGCLRAMT.Name).Value = DgGoodsDet.CurrentRow.Cells(DgINVAMT.Name).Value - DedAmt - Val(DgGoodsDet.CurrentRow.Cells(DgGOTHCLRAMT.Name).Value)
        End If
        Dim AMT As Double = Val(DgGoodsDet.CurrentRow.Cells(DgINVAMT.Name).Value) - DedAmt
        DgGoodsDet.CurrentRow.Cells(DgGNetAmt.Name).Value = AMT
        DgGoodsDet.CurrentRow.Cells(DgGPendAmt.Name).Value = AMT - (Val(DgGoodsDet.CurrentRow.Cells(DgGOTHCLRAMT.Name).Value) + Val(DgGoodsDet.CurrentRow.Cells(DgGCLRAMT.Name).Value))
    Catch
    End Try
End Sub

''' <summary>
''' Checking the fully-cleared column only recalculates. Other columns are also validated, and the
''' cursor is moved.
''' </summary>
Private Sub DgGoodsDet_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgGoodsDet.CellEndEdit
    If e.ColumnIndex = DgGFullyClr.Index Then
        CalGridInv() : CalInvTotal()
    ElseIf e.RowIndex > -1 Then
        Try
            Dim MsgString As String = "" ''15-02-2021
            Select Case e.ColumnIndex
                Case DgGCLRAMT.Index, DgGCDAMT.Index, DgGBCAmt.Index, DgGComChrg.Index, DgGRDAmt.Index, DgGRGAMT.Index
                    ' Text that is not a number gets an error message and a blank cell. A negative
                    ' entry is stored as its absolute value, so -25 becomes 25.
                    If Not IsNumeric(DgGoodsDet.CurrentCell.Value) Then
                        MsgString = "'" & DgGoodsDet.CurrentCell.Value & "' is Invalid Amount !"
                    ElseIf DgGoodsDet.CurrentCell.Value < 0 Then
                        DgGoodsDet.CurrentCell.Value = Math.Abs(Val(DgGoodsDet.CurrentCell.Value))
                    End If
            End Select
            CalGridInv() : CalInvTotal()

            If MsgString.Trim <> "" Then
                MsgBox(MsgString, MsgBoxStyle.Critical)
                DgGoodsDet.CurrentCell.Value = ""
                CalGridInv() : CalInvTotal()
                ' The Enter that ended the edit has moved the cursor down, so UP returns it to the
                ' edited row.
                My.Computer.Keyboard.SendKeys("{UP}")
            Else
                ' Finishing the pending column on the last filled row adds a new row, but only if
                ' that row has an invoice date.
                If e.ColumnIndex = DgGPendAmt.Index Then
                    If e.RowIndex = DgGoodsDet.RowCount - 2 Then
                        If Len(DgGoodsDet.Item(DgINVDATE.Name, e.RowIndex).Value) > 0 Then
                            DgGoodsDet.Rows.Add(1)
                        End If
                    End If
                    My.Computer.Keyboard.SendKeys("{HOME}")
                Else
                    ' UP undoes the row change caused by Enter, and TAB advances to the next cell
                    ' in the same row.
                    My.Computer.Keyboard.SendKeys("{UP}{TAB}")
                End If
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End If
End Sub

''' <summary>
''' Enter on the invoice picker copies the chosen GNINVOICE record into the current DgGoodsDet row.
''' </summary>
Private Sub DgInv_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DgInv.KeyDown
    Try
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Dim Cmd As New OleDbCommand("SELECT * FROM GNINVOICE WHERE SRNO = ?", structY.Con)
            ' The picked row's invoice ID is passed as a parameter, not concatenated into the SQL
            ' text.
            Cmd.Parameters.AddWithValue("@SRNO", DgInv.CurrentRow.Cells(DgHInvID.Name).Value)
            Dim Dr As OleDbDataReader = Cmd.ExecuteReader
            Try
            Dr.Read()
            If Dr.HasRows Then
                DgGoodsDet.CurrentRow.Cells(DgInvNo.Name).Value = Dr.Item("INVNO").ToString.Trim
                DgGoodsDet.CurrentRow.Cells(DgINVDATE.Name).Value = mySWTOOL.melraRel.ToolModule.SetDateInShowFormat(Dr.Item("INVDATE").ToString)
                DgGoodsDet.CurrentRow.Cells(DgGoodsAmt.Name).Value = Dr.Item("AMTAFTINVDISC")
                DgGoodsDet.CurrentRow.Cells(DgINVAMT.Name).Value = Dr.Item("AMOUNT")
                DgGoodsDet.CurrentRow.Cells(DgINVID.Name).Value = Dr.Item("SrNo")
            End If
            Finally
            DisposeCmd(Cmd, Dr, Nothing)
            End Try

            If IsNothing(DgGoodsDet.CurrentRow.Cells(DgRGLRDATE.Name).Value) Then DgGoodsDet.CurrentRow.Cells(DgRGLRDATE.Name).Value = ""
            ' The clearance is reset to 0. The amount cleared elsewhere becomes DgHOthCAMT plus
            ' DgHDed from the picked row, so CalGridInv starts from a clean pending figure.
            DgGoodsDet.CurrentRow.Cells(DgGCLRAMT.Name).Value = 0

            DgGoodsDet.CurrentRow.Cells(DgGOTHCLRAMT.Name).Value = Val(DgInv.CurrentRow.Cells(DgHOthCAMT.Name).Value) + Val(DgInv.CurrentRow.Cells(DgHDed.Name).Value)

            CalGridInv()
            ' The cursor goes to the cash-discount column when it is visible, otherwise to the
            ' clearance column. F2 then opens that cell for editing.
            If DgGoodsDet.Columns(DgGCDAMT.Name).Visible Then
                DgGoodsDet.CurrentRow.Cells(DgGCDAMT.Name).Selected = True
            Else
                DgGoodsDet.CurrentRow.Cells(DgGCLRAMT.Name).Selected = True
            End If
            My.Computer.Keyboard.SendKeys("{F2}")
            PnlClrEntry.Enabled = True : PnlInv.Visible = False : DgGoodsDet.Focus()

        End If
    Catch Ex As Exception
        MsgBox(Err.Description)
    End Try
End Sub

''' <summary>
''' Rows cannot be removed while the cursor is on the last, blank row.
''' </summary>
Private Sub DgGoodsDet_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgGoodsDet.CellEnter

    If e.RowIndex = DgGoodsDet.RowCount - 1 Then
        BtnGRem.Enabled = False
    Else
        BtnGRem.Enabled = True
    End If
End Sub

''' <summary>
''' Enter opens the current row through ModifyRecord, and any error it raises is ignored.
''' </summary>
Private Sub DgGoodsDet_KeyDown(sender As Object, e As KeyEventArgs) Handles DgGoodsDet.KeyDown
    If DgGoodsDet.Rows.Count > 0 Then
        Try
            If e.KeyCode = Keys.Enter Then
                e.Handled = True
                Call ModifyRecord()
            End If
        Catch
        End Try
    End If
End Sub

''' <summary>
''' The supplier key is the last help value, and the GST number is at index 2. The state, group,
''' group ID and commission rate are each read from PARTY through structC.Con.
''' </summary>
Private Sub ViewSupplierDetail()

    Try
        If TxtCSupnm.Text.Trim <> "" Then
            SupId = TxtCSupnm.HelpValues(TxtCSupnm.HelpValues.Length - 1)
            LblSupGSTNo.Text = TxtCSupnm.HelpValues(2)
            LblSupState.Text = GetValue(structC.Con, "SELECT state FROM PARTY WHERE SRNO = " & SupId, True)
            LblSupGrp.Text = GetValue(structC.Con, "SELECT PGROUP FROM PARTY WHERE SRNO=" & SupId, False)
            SUgroupId = GetValue(structC.Con, "SELECT PGROUPID FROM PARTY WHERE SRNO=" & SupId, False)
            TxtCAgCommRt.Text = GetValue(structC.Con, "SELECT COMMRT FROM PARTY WHERE SRNO = " & SupId, False)
        Else
            SupId = 0
            LblSupGSTNo.Text = ""
            LblSupState.Text = ""
            LblSupGrp.Text = ""
            SUgroupId = 0
        End If
    Catch
        ' A failed lookup clears the supplier, so no field keeps the previous supplier's data.
        SupId = 0
        LblSupGSTNo.Text = ""
        LblSupState.Text = ""
        LblSupGrp.Text = ""
        SUgroupId = 0
    End Try
    ' Runs whether or not the lookup above succeeded, so the invoice list always follows the
    ' current SupId.
    Try
        FillInvoice(False) ''15-02-2021
    Catch
    End Try
End Sub


#End Region

End Class
End Namespace
