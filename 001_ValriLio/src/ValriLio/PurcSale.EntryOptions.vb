' Event handlers for the entry form: they move focus, open the add and less charge panels, switch
' between quantity/rate entry and amount-only entry, and toggle between per-item and header-level
' bill type and tax controls. They also copy party serial numbers and area into the entry table,
' open a saved invoice document in Word, and fill an item's rate when its goods name is left.
' OptionFlag (T_SALES or T_PURCHASE) changes combo offsets and which rate columns are read.
' structC is queried for PARTY and GOODS; structY is used for SubGoods and for the update.
Imports mySWTOOL.melraRel
Imports mySWTOOL.melraRel.StrFunc
Imports mySWTOOL.melraRel.NumFunc
Imports mySWTOOL.melraRel.DateConversion
Imports myGTOOL.imsTools

Imports System.Data.OleDb
Imports System.Drawing.Color
Imports System.Runtime.InteropServices

Namespace ValriLio
Partial Public Class PurcSale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checking moves focus to the goods grid if it has rows, or to the new-goods button if it is
    ''' empty; unchecking returns focus to the bill type combo.
    ''' </summary>
    Private Sub ChkGoods_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkGoods.CheckedChanged
        If ChkGoods.Checked Then
            If DgGoodsDet.RowCount = 0 Then
                BtnGNew.Focus()
            Else
                DgGoodsDet.Focus()
            End If
        Else
            CboBTYPE.Focus()
        End If
    End Sub

    Private Sub BtnAddDet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAddDet.Click
        ' Disabling PnlEntry means only the add-charge panel takes input while it is shown.
        PnlEntry.Enabled = False
        PnlAddChrg.BringToFront()
        PnlAddChrg.Visible = True
        TxtA.Focus()
    End Sub

    Private Sub BtnLessDet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLessDet.Click
        PnlEntry.Enabled = False
        PnlLessChrg.BringToFront()
        PnlLessChrg.Visible = True
        TxtA1.Focus()
    End Sub

    Private Sub CboInvType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboInvType.SelectedIndexChanged
        ' Only the last item in the invoice type list shows the free-text other-invoice box.
        TxtOthInvc.Visible = IIf(CboInvType.SelectedIndex = CboInvType.Items.Count - 1, True, False)

        ' Only for a new record with header-level bill type, index 2 sets a default bill type:
        ' index 3, or 3 + 1 = 4 when OptionFlag is T_SALES.
        If CboInvType.SelectedIndex = 2 And Not ModifyFlag Then
            If ChkBillType.Checked = False Then CboBTYPE.SelectedIndex = 3 + IIf(OptionFlag = T_SALES, 1, 0)
        End If
        ' Index 3 switches to amount-only entry, with "Year" as the label, the quantity/rate panel
        ' locked and the gross amount editable; any other index restores quantity/rate entry.
        If CboInvType.SelectedIndex = 3 Then
            LblCATEGORY.Text = "Year"
            pnlQtyRate.Enabled = False
            TxtGAMOUNT.Enabled = True
        Else
            LblCATEGORY.Text = "Category"
            pnlQtyRate.Enabled = True
            TxtGAMOUNT.Enabled = False
        End If
    End Sub

    Private Sub cboRndType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboRndType.SelectedIndexChanged
        CalcTotBillAmt()
    End Sub

    Private Sub btnRefreshEVSrNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshEVSrNo.Click
        Try
            ' Each PARTY row read through structC updates the matching PARTY rows of PSTbName
            ' through structY. D1 and D2 go through Val, so non-numeric values are written as 0.
            ' Quotes in AREA are doubled to keep the SQL literal intact. An error stops the loop,
            ' but rows already updated stay changed. Finally disposes the command and reader.
            structC.Cmd = New OleDbCommand("SELECT * FROM PARTY", structC.Con) : structC.Dr = structC.Cmd.ExecuteReader()
            While structC.Dr.Read
                DBQuery(structY.Con, "UPDATE " & PSTbName & " SET " & "ESRNO" & " = " & Val(structC.Dr.Item("D1").ToString) & ", " & "VSRNO" & "  = " & Val(structC.Dr.Item("D2").ToString) & ", " & "PARTYAREA" & " = '" & structC.Dr.Item("AREA").ToString.Replace("'", "''") & "' " & "WHERE " & "PARTY" & " = " & structC.Dr.Item("SRNO"), True, True, "")
            End While
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        Finally
            DisposeCmd(structC.Cmd, structC.Dr, Nothing)
        End Try
    End Sub

    Private Sub btnView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnView.Click
        Try
            If Not LPrintInv Then
                MsgBox("You can not view Invoice !", 64, "PERMISSION NOT GIVEN")
                Exit Sub
            End If
            Dim mm As Integer
            ' With no selected row, mm is 0, which falls outside 1 to 12 and skips the month lock
            ' check.
            mm = If(IsNothing(DGrdLst.CurrentRow), 0, Month(DGrdLst.CurrentRow.Cells.Item(DDgDATE.Name).Value))
            If 1 <= mm And 12 >= mm Then
                If OptionFlag = T_SALES Then
                    ' Only sales are blocked, and only when column 7 of the lock setup for that
                    ' month is 1.
                    If LockSetupArr(mm, 7) = 1 Then
                        MsgBox("You can not view record in this month !", 64)
                        Exit Sub
                    End If
                End If
            End If
            ' WordPath is resolved only when it is still blank; the check after it covers a lookup
            ' that finds nothing.
            If WordPath.Trim = "" Then SetWordPath()
            If Not IsNothing(DGrdLst.CurrentRow) Then
                If WordPath.Trim <> "" Then
                    Dim RptFName As String
                    ' The file name is the padded bill number, CurrYear and the party name. Spaces
                    ' in the name become underscores and dots are dropped, so "A. B Co" becomes
                    ' "A_B_Co".
                    RptFName = Tool.Padl(DGrdLst.CurrentRow.Cells.Item(DgBILL.Name).Value.ToString.Trim, 4, "0") & "_" & CurrYear & "_" & DGrdLst.CurrentRow.Cells.Item(DgPARTYNM.Name).Value.ToString.Replace(" ", "_").Replace(".", "")
                    ' The document path is wrapped in quotes so spaces in REPORTPATH reach Word as
                    ' one argument.
                    Shell(WordPath & " """ & REPORTPATH & "\" & RptFName & ".doc""", vbNormalFocus)
                Else
                    MsgBox("Word Path is not available !")
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    Private Sub ChkBillType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkBillType.CheckedChanged
        ' Checked means bill type and tax are chosen per item, so the header tax panels and the
        ' discount, SBC and KC fields are locked.
        If ChkBillType.Checked = True Then
            CboBTYPE1.Visible = True : CboTAXES1.Visible = True : Panel3.Visible = True
            PnlServTax.Enabled = False : PnlLstTax.Enabled = False
            CboBTYPE.Visible = False
            CboTAXES.Visible = False
            LblTAXES.Visible = False
            LblBTYPE.Visible = False
            TxtDISCV.Enabled = False
            TxtDISCA.Enabled = False
            TxtDISCP.Enabled = False
            TxtSBCRt.Enabled = False
            TxtSBC.Enabled = False
            txtKCRt.Enabled = False
            txtKC.Enabled = False
            Label64.Visible = True
            Label49.Visible = True
        Else
            CboBTYPE1.Visible = False
            CboTAXES1.Visible = False
            Panel3.Visible = False
            PnlServTax.Enabled = True : PnlLstTax.Enabled = True
            CboBTYPE.Visible = True
            CboTAXES.Visible = True
            LblTAXES.Visible = True
            LblBTYPE.Visible = True
            TxtDISCV.Enabled = True
            TxtDISCA.Enabled = True
            TxtDISCP.Enabled = True
            Label64.Visible = False
            Label49.Visible = False
            TxtSBCRt.Enabled = True
            TxtSBC.Enabled = True
            txtKCRt.Enabled = True
            txtKC.Enabled = True
            ' The list tax panel sits below the service-tax panel when the bill type is at index 3
            ' or above (4 or above for sales); otherwise it takes the service-tax panel's top
            ' position.
            If CboBTYPE.SelectedIndex >= 3 + IIf(OptionFlag = T_SALES, 1, 0) Then
                PnlLstTax.Top = PnlServTax.Bottom + 1
            Else
                PnlLstTax.Top = PnlServTax.Top
            End If
        End If
    End Sub

    Private Sub TxtGoodsNm_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtGoodsNm.Leave
        ' This runs only for a newly added detail line with a goods name. The last HelpValues
        ' entry is used as the goods SRNO.
        If TxtGoodsNm.Text.Trim <> "" And Not GModifyFlag Then
            If OptionFlag = T_SALES Then
                ' Clearing to -1 first makes the later assignment a real change even when the
                ' stored value matches the current selection. Stored codes are 1-based, so a code
                ' of 1 gives index 0 and a missing code gives -1.
                CboBTYPE1.SelectedIndex = -1
                CboTAXES1.SelectedIndex = -1
                CboBTYPE1.SelectedIndex = Val(GetValue(structC.Con, "SELECT BTYPE FROM GOODS WHERE SRNO = " & TxtGoodsNm.HelpValues(TxtGoodsNm.HelpValues.Length - 1), True)) - 1
                CboTAXES1.SelectedIndex = Val(GetValue(structC.Con, "SELECT TAXES FROM GOODS WHERE SRNO = " & TxtGoodsNm.HelpValues(TxtGoodsNm.HelpValues.Length - 1), True)) - 1
                TxtRATE.Text = Val(GetValue(structY.Con, "SELECT CURSALE FROM SubGoods WHERE SRNO = " & TxtGoodsNm.HelpValues(TxtGoodsNm.HelpValues.Length - 1), True))
            Else
                TxtRATE.Text = Val(GetValue(structY.Con, "SELECT PURRATE FROM SubGoods WHERE SRNO = " & TxtGoodsNm.HelpValues(TxtGoodsNm.HelpValues.Length - 1), True))
            End If
            ' The GOODS rate replaces the SubGoods rate set above. If the lookup throws, the
            ' exception is swallowed and the SubGoods rate is kept.
            Try
                TxtRATE.Text = Val(GetValue(structC.Con, "SELECT " & IIf(OptionFlag = T_PURCHASE, "PURCRATE", "SALERATE") & " FROM GOODS WHERE SRNO = " & TxtGoodsNm.HelpValues(TxtGoodsNm.HelpValues.Length - 1), True))
            Catch ex As Exception
            End Try
        End If
    End Sub
End Class
End Namespace
