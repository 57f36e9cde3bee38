' Handles the party-side panels of the bill book form. It writes a goods line with an 18% tax
' split into GGOODDET, fills fixed product amounts into item rows before calling CalBillValue,
' loads and saves a party's address and tax details, and computes salary and other TDS nets.
' Several handlers read the shared PartyID and use structC.Con for party data and structY.Con for
' year data, so PartyID must already point at the chosen party. The goods, address and TDS panels
' are swapped by toggling Visible and BringToFront, and the TDS back button copies the computed
' net into TxtAMOUNT.
Imports ValriLio.GlobleHelper.ConstantMod
Imports MessagingToolkit.QRCode.Codec.Data
Imports ValriLio.GlobleHelper
Imports System.Drawing.Text
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Schema
Imports MessagingToolkit.QRCode.Codec
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html
Imports iTextSharp.text.xml
Imports myGTOOL.Tool
Imports myGTOOL.GstTool
Imports mySWTOOL

Namespace ValriLio
Partial Public Class BBook
    Inherits Form

    ''' <summary>
    ''' Creates one goods-detail row in two steps. A skeleton INSERT gets a fresh SRNO, then UPDATEs
    ''' fill each field by that SRNO, so later statements must keep using Id. The connection
    ''' defaults to structY.Con, while the party and goods lookups use structC.Con.
    ''' </summary>
    Private Sub SaveGoodsRec(ByVal PSTabId As Integer, ByVal BillNo As String, ByVal Goodsid As Integer, ByVal GoodsName As String, ByVal GAmt As Double,
                             ByVal CatStr As String, Optional ByVal GQty As Double = 1, Optional ByVal GRate As Double = -1, Optional ByVal Gdisc As Double = 0, Optional ByVal xCon As OleDbConnection = Nothing)
        If IsNothing(xCon) Then xCon = structY.Con
        ' A GRate of -1 means no rate was given, so the line amount GAmt becomes the rate. With
        ' the default GQty of 1, the line total then equals GAmt.
        GRate = IIf(GRate = -1, GAmt, GRate)
        Dim Id As String = GetNextId(xCon, "GGOODDET", -1)
        DBQuery(xCon, "INSERT INTO GGOODDET (SRNO,FLAG,TYPE,SLINK) VALUES (" & Id & "," & BILL_OUT & "," & G_OUT & "," & PSTabId & ")", True, True, " SRNO=" & Id)
        Dim xState As String = GetValue(structC.Con, "SELECT STATE FROM PARTY WHERE SRNO = " & PartyID, True)
        ' Taxable value is quantity times rate less the flat discount Gdisc, e.g. 2 x 500 - 100 =
        ' 900.
        Dim xGTOT1 As Double = GQty * GRate
        xGTOT1 = xGTOT1 - Gdisc
        Dim xGstRt As Double = 0
        Dim xGst As Double = 0
        Dim xcgstRt As Double = 0
        Dim xcgst As Double = 0
        Dim xsgstRt As Double = 0
        Dim xsgst As Double = 0
        Dim xigstRt As Double = 0
        Dim xigst As Double = 0
        ' For the CREGCOMPOSITE codes X and Y no tax is charged. xGstRt also stays 0 here, so
        ' GSTRATE is 0 and AMTWITHTAX equals the taxable value.
        If CompArr(CREGCOMPOSITE) = "X" Or CompArr(CREGCOMPOSITE) = "Y" Then
            xcgstRt = 0
            xcgst = 0
            xsgstRt = 0
            xsgst = 0
            xigstRt = 0
            xigst = 0
        Else
            ' Otherwise a fixed 18% applies and xGst feeds AMTWITHTAX. Each tax part is rounded to
            ' 2 places with banker's rounding, so 900 gives 162.00.
            xGstRt = 18
            xGst = Math.Round(xGTOT1 * xGstRt / 100, 2, MidpointRounding.ToEven)
            ' The party's state is trimmed and compared case-insensitively. Gujarat splits the
            ' rate into 9% CGST plus 9% SGST (81 + 81 on 900); any other state, including blank,
            ' gets 18% IGST (162).
            If xState.Trim.ToUpper = "GUJARAT" Then
                xcgstRt = 9
                xcgst = Math.Round(xGTOT1 * xcgstRt / 100, 2, MidpointRounding.ToEven)
                xsgstRt = 9
                xsgst = Math.Round(xGTOT1 * xsgstRt / 100, 2, MidpointRounding.ToEven)
                xigstRt = 0
                xigst = 0
            Else
                xcgstRt = 0
                xcgst = 0
                xsgstRt = 0
                xsgst = 0
                xigstRt = 18
                xigst = Math.Round(xGTOT1 * xigstRt / 100, 2, MidpointRounding.ToEven)
            End If
        End If
        ' Fills the skeleton row, doubling quotes in text values for the SQL literal. GDISC and
        ' DISCAMT are written as 0 here, and DISCAMT is overwritten with Gdisc a few statements
        ' later. With the example, GTAXABLE = 900 and AMTWITHTAX = 1062.
        DBQuery(xCon, "UPDATE GGOODDET SET [DATE] = '" & DtDate.SetDateInSaveFormat & "',[REFNO] = '" & Replace(BillNo, "'", "''") & "',[PARTY] = " & PartyID & ",[AGENT] = 0,[GOODS] = " & Goodsid & ",[GNAME] = '" & Replace(GoodsName, "'", "''") & "'," &
              "[GCODE] = '" & GetValue(structC.Con, "SELECT [GCODE] FROM GGOODS WHERE SRNO = " & Goodsid, True) & "'," &
              "[UNITSTR] = 'Nos.',[GSTRATE] = " & xGstRt & "," &
              "[PARTYNM] = '" & Replace(CboParty.Text, "'", "''") & "',[QTY] = " & GQty & ",[RATE] = " & GRate & ",GTOT1 = " & xGTOT1 & "," &
              "[GDISC] = " & 0 & ",[DISCAMT] = " & 0 & ",GTAXABLE = " & xGTOT1 & ",TAXES = 2, TAXESTR = 'External'," &
              "CGSTRT = " & xcgstRt & ",SGSTRT = " & xsgstRt & ",IGSTRT = " & xigstRt & ",CESSRT = 0," &
              "CGST = " & xcgst & ",SGST = " & xsgst & ",IGST = " & xigst & ",CESS = 0," &
              "RATEWOTAX = " & GRate & ",GROSSWOTAX = " & xGTOT1 & ",AMTWITHTAX = " & (xGTOT1 + xGst) &
              " WHERE [SRNO] = " & Id, True, True, "")
        ' The remaining columns are set by separate statements keyed by the same Id; CatStr is
        ' stored as the row's remark.
        DBQuery(xCon, "UPDATE GGOODDET SET REMARK = '" & Replace(CatStr, "'", "''") & "' WHERE SRNO = " & Id, False, True, "")
        DBQuery(xCon, "UPDATE GGOODDET SET ROPT = 'R' WHERE SRNO = " & Id, False, True, "")
        DBQuery(xCon, "UPDATE GGOODDET SET BALNO = '', DESNO = '' WHERE [SRNO] = " & Id, False, True, "")
        DBQuery(xCon, "UPDATE GGOODDET SET DISCAMT = " & Gdisc & " WHERE [SRNO] = " & Id, True, True, "")

        ' The goods master is adjusted by GQty only when CurrYear is after 2018.
        If CurrYear > 2018 Then UpDtGGOODMast(Goodsid, GQty, ADDITION, BILL_OUT, Nothing)
    End Sub

    ''' <summary>
    ''' When iChkEROC is ticked, asks which edition to bill and puts the matching fixed amount and
    ''' label into the third item row; Yes, No and Cancel each map to one amount. An unticked box
    ''' sets the row to 0 with an empty label, and the bill is recalculated either way.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim itmx As Double = 0
        Dim itmText As String = ""
        If iChkEROC.Checked Then
            Dim ret As MsgBoxResult = MsgBox("EASYGST INSTALLATION" & vbCrLf & vbCrLf & "Press 'Y' for Multi-user" & vbCrLf & "Press 'N' for Single User" & vbCrLf & "Press 'Cancel' for Popular", MsgBoxStyle.YesNoCancel)
            If ret = vbYes Then
                itmx = 8900
                itmText = "MULTI-USER"
            ElseIf ret = vbNo Then
                itmx = 4900
                itmText = "SINGLE-USER"
            ElseIf ret = vbCancel Then
                itmx = 3900
                itmText = "POPULAR"
            End If
        End If
        txtAmt3.Text = itmx
        txtGCat3.Text = itmText
        CalBillValue()
    End Sub

    ''' <summary>
    ''' Sets the third item amount to 2900 when ChkEROC is ticked, else 0. The label in txtGCat3 is
    ''' left as it was.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Dim Itmx As Double = 0
        If ChkEROC.Checked Then Itmx = 2900
        txtAmt3.Text = Itmx
        CalBillValue()
    End Sub

    ''' <summary>
    ''' Works like Button4_Click but for the fourth item row, and only Yes and No carry an amount.
    ''' Cancel leaves 0 and an empty label.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim Itmx As Double = 0 : Dim ItmText As String = ""
        If ichkeXbrl.Checked Then
            Dim ret As MsgBoxResult = MsgBox("VALRILIO INSTALLATION" & vbCrLf & vbCrLf & "Press 'Y' for Multi-user" & vbCrLf & "Press 'N' for Single User", MsgBoxStyle.YesNoCancel)
            If ret = vbYes Then
                Itmx = 9900
                ItmText = "MULTI-USER"
            ElseIf ret = vbNo Then
                Itmx = 6900
                ItmText = "SINGLE-USER"
            End If
        End If
        txtAmt4.Text = Itmx
        txtGCat4.Text = ItmText
        CalBillValue()
    End Sub


    ''' <summary>
    ''' Recalculates the bill as soon as the rounding type changes.
    ''' </summary>
    Private Sub cboRndType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboRndType.SelectedIndexChanged
        CalBillValue()
    End Sub

    ''' <summary>
    ''' Returns the amount to add to ActVal. Type 1 goes to the nearest rupee: 10.6 gives +0.4, 10.3
    ''' gives -0.3. Type 2 always goes up: 10.3 gives +0.7, and a whole number stays. Type 3 goes
    ''' down: 10.3 gives -0.3. Type 4 gives 0. Type 0 and any unlisted type return the fraction
    ''' itself.
    ''' </summary>
    Function CalRndOffVal(ByVal ActVal As Double, Optional RndType As Integer = 0) As Double
        ' The fraction is taken against Math.Floor, so a negative value counts up from the next
        ' lower whole number. For example, -10.3 gives a fraction of 0.7, and type 1 then returns
        ' +0.3.
        Dim ActValFrac As Double = ActVal - Math.Floor(ActVal)
        Dim RoundVal As Double = ActValFrac
        Select Case RndType
            Case 0
                RoundVal = ActValFrac
            Case 1
                If ActValFrac >= 0.5 Then
                    RoundVal = 1 - ActValFrac
                Else
                    RoundVal = 0 - ActValFrac
                End If
            Case 2
                If ActValFrac > 0 Then RoundVal = 1 - ActValFrac
            Case 3
                RoundVal = 0 - ActValFrac
            Case 4
                RoundVal = 0
        End Select
        ' Rounds to 2 places to drop floating-point noise in the fraction, since 10.3 - 10 is not
        ' exactly 0.3.
        Return Math.Round(RoundVal, 2)
    End Function

    ''' <summary>
    ''' Shows the party's stored address, contact, serial and GSTIN fields, but only for a customer
    ''' or supplier with a positive PartyID. For any other party the address button stays hidden and
    ''' the fields keep their previous values.
    ''' </summary>
    Private Sub ShowAddressDet()
        Try
            btnPartyAddress.Visible = False
            If CboParty.Text.Trim <> "" Then
                If PartyID > 0 And (PType = T_CUSTOMER Or PType = T_SUPPLIER) Then
                    btnPartyAddress.Visible = True
                    Dim xCmd As OleDbCommand = Nothing
                    Dim xDr As OleDbDataReader = Nothing

                    xCmd = New OleDbCommand("SELECT * FROM Party WHERE SRNO=" & PartyID, structC.Con)
                    xDr = xCmd.ExecuteReader
                    ' Read is called before HasRows is checked; when no row matches, nothing is
                    ' copied.
                    xDr.Read()
                    If xDr.HasRows Then
                        txtbuildno.Text = xDr!BUILDNO.ToString
                        TxtADD1.Text = xDr!ADD1.ToString
                        TxtADD2.Text = xDr!ADD2.ToString
                        TxtAREA.Text = xDr!AREA.ToString
                        cbocity.Text = xDr!CITY.ToString
                        TxtPIN.Text = xDr!PIN.ToString
                        TxtTELEX.Text = xDr!TELEX.ToString
                        TxtPAGER.Text = xDr!PAGER.ToString
                        TxtEMAIL.Text = xDr!EMAIL.ToString
                        TxtPHONE.Text = xDr!PHONE.ToString
                        txtESrNo.Text = xDr!D1.ToString
                        txtxVSrNo.Text = xDr!D2.ToString
                        CboState.Text = xDr!STATE.ToString
                        ' D4/D5 and the GST fields each sit in their own empty Catch. A failure
                        ' there skips just those fields and does not raise the outer error
                        ' message.
                        Try
                            txtxASrNo.Text = xDr!D4.ToString.Trim
                            txtxGSrNo.Text = xDr!D5.ToString.Trim
                        Catch
                        End Try
                        Try
                            TxtGSTIN.Text = xDr!GSTNO.ToString.Trim
                            DtGST.SetDateInShowFormat(xDr!DTGST.ToString, False)
                        Catch
                        End Try
                    End If
                    DisposeCmd(xCmd, xDr, Nothing)
                End If
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' Saves the address panel back to PARTY on the company connection, quoting each value safely
    ''' and trimming most of them. It then mirrors GSTIN, serials and area into the year's Balance
    ''' row with the same SRNO, and closes the panel through the back button's handler.
    ''' </summary>
    Private Sub BtnUpdtAdd_Click(sender As Object, e As EventArgs) Handles BtnUpdtAdd.Click
        DBQuery(structC.Con, "UPDATE Party SET BUILDNO = '" & Replace(txtbuildno.Text, "'", "''") & "',ADD1='" & Replace(TxtADD1.Text.Trim, "'", "''") & "',ADD2='" & Replace(TxtADD2.Text.Trim, "'", "''") & "',AREA='" & Replace(TxtAREA.Text.Trim, "'", "''") & "',CITY='" & Replace(cbocity.Text.Trim, "'", "''") & "',PIN='" & Replace(TxtPIN.Text.Trim, "'", "''") & "'," _
            & "TELEX='" & Replace(TxtTELEX.Text, "'", "''") & "',PAGER='" & Replace(TxtPAGER.Text.Trim, "'", "''") & "',EMAIL='" & Replace(TxtEMAIL.Text.Trim, "'", "''") & "', PHONE='" & Replace(TxtPHONE.Text.Trim, "'", "''") & "' WHERE SRNO=" & PartyID, True, True, "")
        DBQuery(structC.Con, "UPDATE Party SET STATE='" & Replace(CboState.Text, "'", "''") & "' WHERE SRNO=" & PartyID, False, True, "")
        DBQuery(structC.Con, "UPDATE PARTY SET D1='" & Replace(txtESrNo.Text, "'", "''") & "', D2='" & Replace(txtxVSrNo.Text, "'", "''") & "' WHERE SRNO = " & PartyID, True, True, "")
        DBQuery(structC.Con, "UPDATE PARTY SET D4='" & Replace(txtxASrNo.Text, "'", "''") & "', D5='" & Replace(txtxGSrNo.Text, "'", "''") & "' WHERE SRNO = " & PartyID, False, True, "")
        DBQuery(structC.Con, "UPDATE Party SET GSTNO = '" & Replace(TxtGSTIN.Text.Trim, "'", "''") & "' WHERE SRNO = " & PartyID, False, True, "")
        DBQuery(structC.Con, "UPDATE PARTY SET DTGST = '" & DtGST.SetDateInSaveFormat & "' WHERE SRNO = " & PartyID, False, True, "")
        DBQuery(structY.Con, "UPDATE Balance SET GSTNO = '" & Replace(TxtGSTIN.Text, "'", "''") & "' WHERE SRNO = " & PartyID, False, True, "")
        DBQuery(structY.Con, "UPDATE Balance SET ESRNO = '" & Replace(txtESrNo.Text, "'", "''") & "', ASRNO = '" & Replace(txtxASrNo.Text, "'", "''") & "', " _
                & "GSRNO  = '" & Replace(txtxGSrNo.Text, "'", "''") & "', PAREA  = '" & Replace(TxtAREA.Text, "'", "''") & "' WHERE SRNO = " & PartyID, False, True, "")
        MsgBox("Address detail of '" & CboParty.Text & "' is updated successfully ...", MsgBoxStyle.Information)
        btnPartyAdrBack_Click(sender, e)
    End Sub
    Private Sub CboParty_TextChanged(sender As Object, e As EventArgs) Handles CboParty.TextChanged
        ShowAddressDet()
        Try
            If CboParty.Text.Trim <> "" And ModifyFlag = False Then
                ' The stored EXTYPE code is not the combo index. For example, code 1 selects index
                ' 3, and unknown codes select 0. This only runs for new entries, not in modify
                ' mode.
                Dim mIdx As Integer = GetValue(structC.Con, "SELECT EXTYPE FROM PARTY WHERE SRNO = " & PartyID, True)
                Select Case mIdx
                    Case 3 '- 1
                        mIdx = 1
                    Case 2 '- 2
                        mIdx = 2
                    Case 1 '- 3
                        mIdx = 3
                    Case 5 '- 4
                        mIdx = 4
                    Case Else
                        mIdx = 0
                End Select
                CboEXType.SelectedIndex = mIdx
            End If
        Catch
        End Try

        ' The fixed-asset deduction choice is shown only for BPAYSLIP_CRECEIVED entries whose
        ' party is a fixed asset. In other cases with a chosen party, or under any other
        ' OptionFlag, it is reset to index 0.
        Try
            If OptionFlag = BPAYSLIP_CRECEIVED Then
                If CboParty.Text.Trim <> "" Then
                    If PType = T_FIXEDASSET Then
                        LblFxDed.Visible = True
                        CmbFxDed.Visible = True
                    Else
                        LblFxDed.Visible = False
                        CmbFxDed.Visible = False
                        CmbFxDed.SelectedIndex = 0
                    End If
                End If
            Else
                CmbFxDed.SelectedIndex = 0
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Ticks or clears every grid row and shows the count of selected rows. It also writes the same
    ''' flag to RCFLAG on every BBOOK row, since the UPDATE has no WHERE clause.
    ''' </summary>
    Private Sub ChkAll_CheckedChanged(sender As Object, e As EventArgs) Handles ChkAll.CheckedChanged
        For v As Integer = 0 To DGrdLst.RowCount - 1
            DGrdLst.Item(DgRCFLAG.Name, v).Value = ChkAll.Checked
        Next
        lblSelectRec.Text = IIf(ChkAll.Checked, DGrdLst.RowCount, 0)
        DBQuery(structY.Con, "UPDATE BBOOK SET RCFLAG = " & ChkAll.Checked, True, True, "")
    End Sub

    ''' <summary>
    ''' Both receipt buttons share this handler. DscRcptFlag is set before the report opens and is
    ''' not cleared here.
    ''' </summary>
    Private Sub btnDscRcpt_Click(sender As Object, e As EventArgs) Handles btnDscRcpt.Click, BtnPrintRec.Click
        DscRcptFlag = True
        plbs.ViewReport(plbs.PRN_BRECEIPTPAY, Me, True, False, False)
    End Sub

    Private Sub txtDSCQtyx_LostFocus(sender As Object, e As EventArgs) Handles txtDSCQtyx.LostFocus
        txtDSCQty.Text = txtDSCQtyx.Text
    End Sub

    ''' <summary>
    ''' Copies the DSC quantity into the seventh row and derives the rate from the total amount. For
    ''' example, 1000 over 4 gives 250, so the row amount comes back to 1000; a zero quantity keeps
    ''' the previous rate.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        txtQty7.Text = txtDSCQty.Value
        If txtDSCQty.Value <> 0 Then txtRate7.Text = TxtAMOUNT.Value / txtDSCQty.Value
        txtAmt7.Text = txtQty7.Value * txtRate7.Value
    End Sub

    ''' <summary>
    ''' Recomputes the seventh row amount from quantity and rate, then recalculates the bill.
    ''' </summary>
    Private Sub txtQty7_LostFocus(sender As Object, e As EventArgs) Handles txtQty7.LostFocus
        txtAmt7.Text = txtQty7.Value * txtRate7.Value
        CalBillValue()
    End Sub

    ''' <summary>
    ''' Swaps the entry panel for the TDS panel and focuses the first field of the selected TDS
    ''' kind.
    ''' </summary>
    Private Sub BtnTDet_Click(sender As Object, e As EventArgs) Handles BtnTDet.Click
        pnlEntrMain.Visible = False
        PnlTDet.Visible = True
        PnlTDet.BringToFront()
        If RdSal.Checked Then
            TxtSTAmt.Focus()
        ElseIf RdOth.Checked Then
            TxtOTAmt.Focus()
        Else
            RdNo.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Shared by both TDS radio buttons: shows the matching detail panel, then, for new entries,
    ''' pre-fills section and rate from the party. This happens only when the party's TTYPE is 1 and
    ''' its salary or other TDS flag is 1. It uses the shared structC.Cmd and structC.Dr, which the
    ''' Catch also disposes.
    ''' </summary>
    Private Sub RdSal_CheckedChanged(sender As Object, e As EventArgs) Handles RdSal.CheckedChanged, RdOth.CheckedChanged
        PnlSDet.Visible = RdSal.Checked
        PnlODet.Visible = RdOth.Checked
        Try
            If ModifyFlag Then Exit Sub
            If CboParty.Text.Trim <> "" Then
                structC.Cmd = New OleDbCommand("SELECT * FROM PARTY WHERE SRNO=" & PartyID, structC.Con)
                structC.Dr = structC.Cmd.ExecuteReader
                structC.Dr.Read()
                If structC.Dr.HasRows Then
                    If structC.Dr!TTYPE = 1 Then
                        If RdSal.Checked And Val(structC.Dr!STDS.ToString) = 1 Then
                            CboSSect.Text = structC.Dr!TSSECTNM.ToString
                            TxtSTds.Text = structC.Dr!TMON.ToString
                        ElseIf RdOth.Checked And Val(structC.Dr!OTDS.ToString) = 1 Then
                            CboSect.Text = structC.Dr!TSECTNM.ToString
                            TxtTdsRate.Text = structC.Dr!TRATE.ToString
                        End If
                    End If
                End If
                DisposeCmd(structC.Cmd, structC.Dr, Nothing)
            End If
        Catch
            DisposeCmd(structC.Cmd, structC.Dr, Nothing)
        End Try
    End Sub

    Private Sub RdSal_KeyDown(sender As Object, e As KeyEventArgs) Handles ChkChlEnt.KeyDown, RdSal.KeyDown, RdOth.KeyDown, CboSect.KeyDown, CboSSect.KeyDown, chkIsTDS.KeyDown
        ContKyDwn(sender, e.KeyCode)
    End Sub
    ''' <summary>
    ''' When a rate is set, TDS is amount times rate over 100, rounded to whole units with default
    ''' banker's rounding; otherwise the typed TDS is kept. Net is amount minus TDS plus the
    ''' addition: 10000 at 2% with 50 added gives 200 TDS and 9850 net.
    ''' </summary>
    Private Sub TxtOTAmt_Leave(sender As Object, e As EventArgs) Handles TxtOTAmt.Leave, TxtOTds.Leave, TxtTdsRate.Leave, TxtOAddVal.Leave
        If TxtTdsRate.Value > 0 Then TxtOTds.Text = Math.Round((TxtOTAmt.Value * TxtTdsRate.Value / 100), 0)
        TxtONet.Text = TxtOTAmt.Value - TxtOTds.Value + TxtOAddVal.Value
    End Sub
    ''' <summary>
    ''' Returns to the entry panel. Unless No TDS is chosen, the amount is locked to the net from
    ''' the salary or other panel.
    ''' </summary>
    Private Sub BtnTBack_Click(sender As Object, e As EventArgs) Handles BtnTBack.Click
        PnlTDet.Visible = False
        pnlEntrMain.Visible = True
        pnlEntrMain.BringToFront()
        If RdNo.Checked = True Then
            TxtAMOUNT.Enabled = True
        Else
            TxtAMOUNT.Enabled = False
            TxtAMOUNT.Text = IIf(RdSal.Checked = True, TxtSNet.Value, TxtONet.Value)
        End If
        TxtREMARK.Focus()
    End Sub
    ''' <summary>
    ''' Net salary is gross minus TDS, PF, PT and other deductions, plus the two additions, e.g.
    ''' 30000 - 1000 - 1800 - 200 - 0 + 500 + 0 = 27500. For new salary entries, each deduction
    ''' above zero with an empty account gets its default account from setup.
    ''' </summary>
    Private Sub TxtSTAmt_Leave(sender As Object, e As EventArgs) Handles TxtSAdd1.Leave, TxtSAdd2.Leave, TxtSTds.Leave, TxtSTAmt.Leave, TxtSOth.Leave, TxtSpf.Leave, TxtSpt.Leave
        TxtSNet.Text = TxtSTAmt.Value - TxtSTds.Value - TxtSpf.Value - TxtSpt.Value - TxtSOth.Value + TxtSAdd1.Value + TxtSAdd2.Value
        If RdSal.Checked = True Then
            If ModifyFlag = False Then
                If TxtSTds.Value > 0 And TxtSTDSA.Text.Trim = "" Then TxtSTDSA.SetHelpValue(SetupArr(SSTDSAC))
                If TxtSpf.Value > 0 And TxtSPFA.Text.Trim = "" Then TxtSPFA.SetHelpValue(SetupArr(SSEPFAC))
                If TxtSpt.Value > 0 And TxtSPTA.Text.Trim = "" Then TxtSPTA.SetHelpValue(SetupArr(SSPTAC))
            End If
        End If
    End Sub
End Class
End Namespace
