Imports System.Data.OleDb

Namespace ValriLio
''' <summary>
''' The pre-GST purchase and sales invoices (OptionFlag T_PURCHASE or T_SALES, table PURCH or SALE):
''' the list, a new / modified / removed bill with its goods lines, as PurcSaleRet keeps its returns.
''' </summary>
Partial Public Class PurcSale
    Inherits System.Windows.Forms.Form

    ' The editing buttons are offered while this is set.
    Public EDITAllow As Boolean = True
    ' Italic on / off of the text (DOS) printer, ESC/P as PrintModule's other print codes.
    Private ReadOnly Italicon As String = Chr(27) & "4", Italicoff As String = Chr(27) & "5"

    Private Sub PurcSale_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            SetFrmLocation(Me)
            PSTbName = IIf(OptionFlag = T_PURCHASE, "PURCH", "SALE")
            LblTitle.Text = IIf(OptionFlag = T_PURCHASE, "PURCHASE INVOICE", "SALES INVOICE")
            GFlag = IIf(OptionFlag = T_PURCHASE, BILL_IN, BILL_OUT)
            GType = IIf(OptionFlag = T_PURCHASE, G_IN, G_OUT)
            EDITAllow = IIf(OptionFlag = T_PURCHASE, LAddPurc Or LModPurc Or LDelPurc, True)
            MDISAcc.tStripNeMo.Text = LblTitle.Text
            cmdstr = "SELECT * FROM " & PSTbName
            Gcmdstr = "SELECT * FROM GOODDET WHERE FLAG = " & GFlag
            Pnlgrid.DbSourceFile = YEARPATH & "\ACCYEAR.MDB"
            Pnlgrid.DbPassword = RegTool.MstrPswd
            Pnlgrid.DbTableName = PSTbName
            TxtTradAcNm.DbSourcePath = YEARPATH : TxtPartyNm.DbSourcePath = YEARPATH : TxtAgentNm.DbSourcePath = YEARPATH
            TxtTradAcNm.DbCondition = " TYPE = " & IIf(OptionFlag = T_PURCHASE, T_PURCHASE, T_SALES)
            TxtPartyNm.DbCondition = " TYPE = " & IIf(OptionFlag = T_PURCHASE, T_SUPPLIER, T_CUSTOMER)
            TxtAgentNm.DbCondition = " TYPE = " & T_AGENT
            TxtGoodsNm.DbSourcePath = COMPPATH
            FormSkin.DGridSkin(DGrdLst)
            FormSkin.DGridSkin(DgGoodsDet)
            FillGrid()
            DGrdLst.Focus()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information, Err.Source)
        End Try
    End Sub

    Private Sub PurcSale_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F10 And PnlEntry.Visible And Not PnlGoodEntry.Visible Then
            BTNSAVE_Click(sender, e)
        ElseIf e.KeyCode = Keys.Escape Then
            e.Handled = True : btn_exit_Click(sender, e)
        End If
    End Sub

    Private Function CheckBill() As Boolean
        CheckBill = False
        If DtDATE.IsBlankDate() Then
            MsgBox("PLEASE ENTER TRANSACTION DATE !", MsgBoxStyle.Information, "ERROR") : DtDATE.Focus()
        ElseIf TxtTradAcNm.Text.Trim = "" Then
            MsgBox("PLEASE SELECT TRADE A/C FROM THE LIST !", MsgBoxStyle.Information) : TxtTradAcNm.Focus()
        ElseIf TxtPartyNm.Text.Trim = "" Then
            MsgBox("PLEASE SELECT PARTY FROM THE LIST !", MsgBoxStyle.Information, "ERROR") : TxtPartyNm.Focus()
        ElseIf TxtAMOUNT.Value <= 0 Then
            MsgBox("INVALID BILL AMOUNT !", MsgBoxStyle.Information, "ERROR") : TxtAMOUNT.Focus()
        Else
            TradAccId = Val(TxtTradAcNm.HelpValues(TxtTradAcNm.HelpValues.Length - 1) & "")
            PartyID = Val(TxtPartyNm.HelpValues(TxtPartyNm.HelpValues.Length - 1) & "")
            AgentID = Val(TxtAgentNm.HelpValues(TxtAgentNm.HelpValues.Length - 1) & "")
            Return True
        End If
    End Function

    ''' <summary>
    ''' Takes the goods of this bill (every line, or the GOODDET row xGDetTabid) off the stock.
    ''' </summary>
    Private Sub GoodsReverseEff(Optional xGDetTabid As Int32 = -1)
        Try
            Dim xCmd As New OleDbCommand("SELECT * FROM GOODDET WHERE " & IIf(xGDetTabid = -1, "FLAG = " & GFlag & " AND SLINK = " & PSTabID, "SRNO = " & xGDetTabid), structY.Con)
            Dim xDr As OleDbDataReader = xCmd.ExecuteReader
            While xDr.Read
                UpDtGOODMast(xDr("Goods"), xDr("Qty"), SUBTRACT, xDr("Type"))
            End While
            DisposeCmd(xCmd, xDr, Nothing)
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, "GoodsReverseEff")
        End Try
    End Sub

    Private Sub BTNNEW_Click(sender As Object, e As EventArgs) Handles BtnNew.Click
        Try
            LblNewMod.Text = "NEW ENTRY"
            ClearText(Me, Nothing)
            rowid = DGrdLst.RowCount : colid = 0
            PSTabID = 0 : TradAccId = Val(SetupArr(IIf(OptionFlag = T_PURCHASE, SACC1, SACC2)) & "") : PartyID = 0 : AgentID = 0
            If TradAccId > 0 Then TxtTradAcNm.SetHelpValue(TradAccId)
            DtDATE.SetDateInShowFormat(DateTodayStr, False)
            ModifyFlag = False : GModifyFlag = False
            DgGoodsDet.Rows.Clear()
            DisableCtrlG()
            CboCH_BILL.SelectedIndex = 1
            PnlEntry.Visible = True : PnlEntry.BringToFront()
            Pnlgrid.Enabled = False
            DtDATE.Focus()
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub

    Private Sub btnMod_Click(sender As Object, e As EventArgs) Handles BtnMod.Click
        Try
            If IsNothing(DGrdLst.CurrentRow) Then Exit Sub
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

    ''' <summary>
    ''' The bill of the current row into the entry panel, as SaveBill wrote it, and its goods lines.
    ''' </summary>
    Private Sub ShowRecord()
        PSTabID = DGrdLst.CurrentRow.Cells(DgSRNO.Name).Value
        Dim xCmd As New OleDbCommand(cmdstr & " WHERE SRNO = ?", structY.Con)
        xCmd.Parameters.AddWithValue("SRNO", PSTabID)
        Dim xDr As OleDbDataReader = xCmd.ExecuteReader
        Try
            If xDr.Read Then
                TradAccId = xDr("TRADACC") : PartyID = xDr("PARTY") : AgentID = xDr("AGENT")
                DtDATE.SetDateInShowFormat(xDr("DATE") & "", False)
                TxtBILL.Text = xDr("BILL") & ""
                TxtTradAcNm.SetHelpValue(TradAccId) : TxtPartyNm.SetHelpValue(PartyID) : TxtAgentNm.SetHelpValue(AgentID)
                TxtGBTYPE.Text = xDr("GBTYPE") & ""
                CboCH_BILL.SelectedIndex = Val(xDr("CH_BILL") & "") - 1
                CboBTYPE.SelectedIndex = Val(xDr("BTYPE") & "") - 1
                CboTAXES.SelectedIndex = Val(xDr("TAXES") & "") - 1
                CboSFORM.SelectedIndex = Val(xDr("SFORM") & "") - 1
                CboInvType.SelectedIndex = Val(xDr("INVCTYPE") & "") - 1
                TxtOthInvc.Text = xDr("OINVCTYPE") & ""
                TxtREMARK.Text = xDr("REMARK") & "" : TxtREMARK1.Text = xDr("REMARK1") & ""
                TxtORDNO.Text = xDr("ORDNO") & "" : DtORDDT.SetDateInShowFormat(xDr("ORDDT") & "", False)
                TxtCHNO.Text = xDr("CHNO") & "" : DtCHDATE.SetDateInShowFormat(xDr("CHDATE") & "", False)
                TxtDELTHRU.Text = xDr("DELTHRU") & "" : TxtDELREF.Text = xDr("DELREF") & ""
                DtDue.SetDateInShowFormat(xDr("DUE") & "", False)
                TxtAFORM.Text = xDr("AFORM") & "" : TxtNFORM.Text = xDr("NFORM") & "" : DtDFORM.SetDateInShowFormat(xDr("DFORM") & "", False)
                Dim xBoxes As Object() = {TxtDISCV, TxtDISCP, TxtDISCA, TxtLSTP, TxtLSTA, TxtEXCISEP, TxtEXCISEA, TxtA1, TxtB1, TxtC1, TxtD1, TxtE1, TxtA, TxtB, TxtC, TxtD, TxtE, TxtEXPP,
                                          TxtSHEP, TxtSHEA, txtSTP, txtSTA, txtSEP, txtSEA, TxtSBCRt, TxtSBC, txtKCRt, txtKC, TxtRNDOFF, TxtAmtAftDisc, TxtAmtTax, TxtAMOUNT}
                Dim xFields As String() = {"DISCV", "DISCP", "DISCA", "LSTP", "LSTA", "EXCISEP", "EXCISEA", "A1", "B1", "C1", "D1", "E1", "A", "B", "C", "D", "E", "EXPP",
                                           "S1", "S2", "S3", "S4", "S5", "S6", "S7", "S8", "S9", "S10", "RNDOFF", "AMTAFTDISC", "AMTWITHTAX", "AMOUNT"}
                For I As Integer = 0 To xFields.Length - 1
                    xBoxes(I).Text = Val(xDr(xFields(I)) & "").ToString
                Next
                cboRndType.SelectedIndex = Val(xDr("RNDTYPE") & "")
                ChkBillType.Checked = (xDr("GFLAG") & "" = "Y")
            End If
        Catch Excp As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
        DisposeCmd(xCmd, xDr, Nothing)
        FillGoodsGrid()
    End Sub

    Private Sub btnRem_Click(sender As Object, e As EventArgs) Handles BtnRem.Click
        Try
            If IsNothing(DGrdLst.CurrentRow) Then Exit Sub
            DGrdLst.Focus()
            If MsgBox("Do you wish to remove this Invoice ?", vbYesNo + vbCritical + vbDefaultButton2, "Delete Confirmation") = MsgBoxResult.Yes Then
                If MsgBox("A R E   Y O U   S U R E ? ", vbYesNo + vbCritical + vbDefaultButton2, "Delete Confirmation") = MsgBoxResult.Yes Then
                    PSTabID = DGrdLst.CurrentRow.Cells(DgSRNO.Name).Value
                    PSReverseEff()
                    GoodsReverseEff(-1)
                    DBQuery(structY.Con, "DELETE FROM " & PSTbName & " WHERE SRNO = " & PSTabID, True, True, "")
                    DBQuery(structY.Con, "DELETE FROM GOODDET WHERE Flag = " & GFlag & " AND SLINK = " & PSTabID, True, True, "")
                    DBQuery(structY.Con, "DELETE FROM IPAID WHERE Flag = " & IIf(OptionFlag = T_PURCHASE, 1, 2) & " AND SLINK = " & PSTabID, False, True, "")
                    rowid = DGrdLst.CurrentRow.Index
                    DGrdLst.Rows.RemoveAt(rowid)
                    DisableCtrl()
                End If
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
        DGrdLst.Focus()
    End Sub

    Private Sub BTNBACK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBack.Click
        PSTabID = 0 : GDetTabID = 0 : AgentID = 0 : PartyID = 0 : TradAccId = 0
        Pnlgrid.Enabled = True
        PnlEntry.Visible = False
        ModifyFlag = False
        DGrdLst.Focus()
    End Sub

    ''' <summary>
    ''' Back from a goods line: the bill's gross value is the sum of its lines.
    ''' </summary>
    Private Sub BTNGBACK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnGBack.Click
        Dim GTotal As Double = 0
        For I As Integer = 0 To DgGoodsDet.RowCount - 1
            GTotal += Val(DgGoodsDet.Item(DgGTOTAL.Name, I).Value & "")
        Next
        If DgGoodsDet.RowCount > 0 Then TxtDISCV.Text = Math.Round(GTotal, 2) : CalcTotBillAmt()
        GDetTabID = 0 : GoodsID = 0
        PnlEntry.Enabled = True
        PnlGoodEntry.Visible = False
        GModifyFlag = False
        DgGoodsDet.Focus()
    End Sub

    Private Sub BTNGNEW_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnGNew.Click
        Try
            PnlEntry.Enabled = False
            PnlGoodEntry.Visible = True : PnlGoodEntry.BringToFront()
            ClearText(Me, PnlGoodEntry)
            Growid = DgGoodsDet.RowCount : Gcolid = 0
            GDetTabID = 0 : GModifyFlag = False
            TxtGoodsNm.Focus()
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub

    Private Sub btnGMod_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnGMod.Click
        Try
            If IsNothing(DgGoodsDet.CurrentRow) Then Exit Sub
            GModifyFlag = True
            Growid = DgGoodsDet.CurrentCell.RowIndex : Gcolid = DgGoodsDet.CurrentCell.ColumnIndex
            PnlEntry.Enabled = False
            PnlGoodEntry.Visible = True : PnlGoodEntry.BringToFront()
            ShowGoodRecord()
            TxtGoodsNm.Focus()
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub

    Private Sub btnGRem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnGRem.Click
        Try
            If IsNothing(DgGoodsDet.CurrentRow) Then Exit Sub
            If MsgBox("Do you Really Wish to Remove this Record ?", vbYesNo + vbCritical + vbDefaultButton2, "Delete Confirmation") = MsgBoxResult.Yes Then
                GDetTabID = DgGoodsDet.CurrentRow.Cells(DgGSRNO.Name).Value
                GoodsReverseEff(GDetTabID)
                DBQuery(structY.Con, "DELETE FROM GOODDET WHERE SRNO = " & GDetTabID, True, True, "")
                DgGoodsDet.Rows.RemoveAt(DgGoodsDet.CurrentRow.Index)
                DisableCtrlG()
                BTNGBACK_Click(sender, e)
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
        DgGoodsDet.Focus()
    End Sub

    ''' <summary>
    ''' Saves a goods line of the bill (GOODDET, with the fields ShowGoodRecord reads back) and puts
    ''' its quantity on the stock.
    ''' </summary>
    Private Sub BTNGSAVE_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnGSave.Click
        Try
            GoodsID = Val(TxtGoodsNm.HelpValues(TxtGoodsNm.HelpValues.Length - 1) & "")
            If TxtGoodsNm.Text.Trim = "" Or GoodsID = 0 Then
                MsgBox("PLEASE SELECT GOODS/ITEM NAME FROM THE LIST ! ", MsgBoxStyle.Information) : TxtGoodsNm.Focus() : Exit Sub
            ElseIf TxtQTY.Value() = 0 Then
                MsgBox("PLEASE ENTER QUANTITY OF GOODS ! ", MsgBoxStyle.Information, "ERROR") : TxtQTY.Focus() : Exit Sub
            End If
            If PSTabID = 0 Then PSTabID = GetNextId(structY.Con, PSTbName, -1)
            If Not GModifyFlag Then
                GDetTabID = GetNextId(structY.Con, "GOODDET", -1)
                DBQuery(structY.Con, "INSERT INTO GOODDET (SRNO,FLAG,TYPE,SLINK) VALUES (" & GDetTabID & "," & GFlag & "," & GType & "," & PSTabID & ")", True, True, "")
            Else
                GoodsReverseEff(GDetTabID)
            End If
            DBQueryP(structY.Con, "UPDATE GOODDET SET [DATE] = ?,[REFNO] = ?,[PARTY] = ?,[GOODS] = ?,[GNAME] = ?,[PARTYNM] = ?,[QTY] = ?,[RATE] = ?,[REMARK] = ?,[CATEGORY] = ?," &
                     "[GL] = ?,[GB] = ?,[GH] = ?,[GRATE] = ?,[GDISC] = ?,[BTYPE] = ?,[TAXES] = ?,[LSTP] = ?,[LSTA] = ?,[EXCISEP] = ?,[EXCISEA] = ?,[S1] = ?,[S2] = ?,[S3] = ?," &
                     "[S4] = ?,[S5] = ?,[S6] = ?,[S7] = ?,[S8] = ?,[S9] = ?,[S10] = ?,[AMTWITHTAX] = ? WHERE SRNO = ?",
                     DtDATE.SetDateInSaveFormat, TxtBILL.Text.Trim, PartyID, GoodsID, TxtGoodsNm.Text, TxtPartyNm.Text, TxtQTY.Value, TxtRATE.Value, TxtGRemark.Text.Trim, TxtCATEGORY.Text.Trim,
                     TxtGL.Value, TxtGB.Value, TxtGH.Value, TxtGRATE.Value, TxtGDISC.Value, CboBTYPE1.SelectedIndex + 1, CboTAXES1.SelectedIndex + 1, TxtLSTP1.Value, TxtLSTA1.Value,
                     TxtEXCISEP1.Value, TxtEXCISEA1.Value, TxtSHEP1.Value, TxtSHEA1.Value, TxtSTP1.Value, TxtSTA1.Value, TxtSEP1.Value, TxtSEA1.Value, TxtSBCRt1.Value, TxtSBC1.Value,
                     txtKCRt1.Value, txtKC1.Value, TxtAmtTax1.Value, GDetTabID)
            UpDtGOODMast(GoodsID, TxtQTY.Value, ADDITION, GType)
            UpdtDgGoodRow()
            DisableCtrlG()
            BTNGBACK_Click(sender, e)
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Information, "Error")
        End Try
    End Sub

    Private Sub EntryField_KeyDown(sender As Object, e As KeyEventArgs) Handles CboBTYPE.KeyDown, CboBTYPE1.KeyDown, CboBank.KeyDown, CboCH_BILL.KeyDown, CboInvType.KeyDown, CboSFORM.KeyDown,
        CboTAXES.KeyDown, CboTAXES1.KeyDown, CboUNDER.KeyDown, ChkBillType.KeyDown, RdBank.KeyDown, RdCash.KeyDown, RdFully.KeyDown, RdInterest.KeyDown, RdInvoiceAmt.KeyDown, RdOther.KeyDown,
        RdPartly.KeyDown, RdPending.KeyDown
        ContKyDwn(sender, e.KeyCode)
    End Sub

    ''' <summary>
    ''' A payment is made by cash or through a bank: the list offers the cash or the bank accounts
    ''' (name, then the id from position 103, as BtnClrDetSave reads it).
    ''' </summary>
    Private Sub RdBank_CheckedChanged(sender As Object, e As EventArgs) Handles RdBank.CheckedChanged, RdCash.CheckedChanged
        If Not (RdBank.Checked Or RdCash.Checked) Then Exit Sub
        FillMultiList(structC.Con, "SELECT NAME,SRNO FROM PARTY WHERE TYPE = " & IIf(RdBank.Checked, T_BANK, T_CASH) & " ORDER BY NAME", CboBank, New Integer() {100, 10}, True)
        CboBank.SelectedIndex = IIf(CboBank.Items.Count > 1, 1, 0)
    End Sub

    ''' <summary>
    ''' The bank chosen for the payment is also the bank the payment is cleared through.
    ''' </summary>
    Private Sub CboBank_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboBank.SelectedIndexChanged
        If RdBank.Checked And Val(Mid(CboBank.Text, 103).Trim) > 0 Then TxtClrBank.SetHelpValue(Val(Mid(CboBank.Text, 103).Trim))
    End Sub

    ''' <summary>
    ''' A new bill that starts as a copy of the current one (header and amounts; goods lines are
    ''' entered again).
    ''' </summary>
    Private Sub btnCopy_Click(sender As Object, e As EventArgs) Handles btnCopy.Click
        If IsNothing(DGrdLst.CurrentRow) Then Exit Sub
        btnMod_Click(sender, e)
        LblNewMod.Text = "NEW ENTRY"
        ModifyFlag = False : PSTabID = 0 : rowid = DGrdLst.RowCount
        DgGoodsDet.Rows.Clear() : DisableCtrlG()
        DtDATE.SetDateInShowFormat(DateTodayStr, False)
    End Sub

    Private Sub btnChallan_Click(sender As Object, e As EventArgs) Handles btnChallan.Click
        If IsNothing(DGrdLst.CurrentRow) Then Exit Sub
        CurrBillRecrod = DGrdLst.CurrentRow.Index
        plbs.ViewReport(plbs.PRN_CHALLAN, Me, False, False, False)
    End Sub

    ''' <summary>
    ''' The invoice sent by e-mail to the address of the party, as BtnPrintInv prints it.
    ''' </summary>
    Private Sub btnEMainInvoice_Click(sender As Object, e As EventArgs) Handles btnEMainInvoice.Click
        If IsNothing(DGrdLst.CurrentRow) Then Exit Sub
        CurrBillRecrod = DGrdLst.CurrentRow.Index
        CurreMailAddress = GetValue(structC.Con, "SELECT EMAIL FROM PARTY WHERE SRNO=" & DGrdLst.CurrentRow.Cells(DgPARTY.Name).Value, True)
        plbs.ViewReport(plbs.PRN_BILL, Me, False, True, False)
    End Sub

    ''' <summary>
    ''' Opens the PDF of the invoice that the print wrote to REPORTPATH.
    ''' </summary>
    Private Sub btnViewPDF_Click(sender As Object, e As EventArgs) Handles btnViewPDF.Click
        If IsNothing(DGrdLst.CurrentRow) Then Exit Sub
        Dim xFile As String = REPORTPATH & "\" & plbs.PrintFileName & ".pdf"
        If My.Computer.FileSystem.FileExists(xFile) Then Process.Start(xFile) Else MsgBox("PDF file is not available !", MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' The delivery challans of the marked bills (the current bill, CurrBillRecrod, when none is
    ''' marked) in plbs.filestr as an HTML page, one a page: the company (with AddReq), challan number
    ''' and date, the party and its address, and the goods with their quantities.
    ''' </summary>
    Public Function ChallanPrint(ByVal AddReq As Boolean) As Boolean
        Dim xRows = Enumerable.Range(0, DGrdLst.RowCount).Where(Function(R) TypeOf DGrdLst(DgMARK.Name, R).Value Is Boolean AndAlso DGrdLst(DgMARK.Name, R).Value).ToList
        If xRows.Count = 0 And CurrBillRecrod < DGrdLst.RowCount Then xRows.Add(CurrBillRecrod)
        Dim xPages As New List(Of String)
        For Each xRow As Integer In xRows
            Dim xCmd As New OleDbCommand("SELECT * FROM SALE WHERE SRNO = ?", structY.Con)
            xCmd.Parameters.AddWithValue("?", Val(DGrdLst(DgSRNO.Name, xRow).Value & ""))
            Dim xDr As OleDbDataReader = xCmd.ExecuteReader
            If xDr.Read Then
                Dim xParty As Integer = Val(xDr("PARTY") & "")
                Dim xPage As String = IIf(AddReq, "<h2 align=""center"">" & CompArr(CNAME) & "</h2><p align=""center"">" & CompArr(CADD1) & " " & CompArr(CADD2) & " " & CompArr(CCITY) & "</p>", "") &
                    "<h3 align=""center"">DELIVERY CHALLAN</h3><p>Challan No. : " & xDr("BILL") & " &nbsp; Date : " & ToolModule.SetDateInShowFormat(xDr("DATE") & "") & "<br>To : " &
                    GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & xParty, True) & " " & GetValue(structC.Con, "SELECT ADD1 FROM PARTY WHERE SRNO = " & xParty, True) & " " &
                    GetValue(structC.Con, "SELECT CITY FROM PARTY WHERE SRNO = " & xParty, True) & "</p><table border=""1"" cellspacing=""0""><tr><th>No.</th><th>GOODS</th><th>QUANTITY</th></tr>"
                Dim xGCmd As New OleDbCommand("SELECT * FROM GOODDET WHERE FLAG = ? AND SLINK = ? ORDER BY SRNO", structY.Con)
                xGCmd.Parameters.AddWithValue("?", Transactions.BILL_OUT)
                xGCmd.Parameters.AddWithValue("?", xDr("SRNO"))
                Dim xGDr As OleDbDataReader = xGCmd.ExecuteReader
                Dim xNo As Integer = 0
                While xGDr.Read
                    xNo += 1
                    xPage &= "<tr><td>" & xNo & "</td><td>" & xGDr("GNAME") & "</td><td align=""right"">" & Transform(xGDr("QTY"), "99999999.999") & "</td></tr>"
                End While
                DisposeCmd(xGCmd, xGDr, Nothing)
                xPages.Add(xPage & "</table><p><br>Receiver's Signature</p>")
            End If
            DisposeCmd(xCmd, xDr, Nothing)
        Next
        plbs.filestr = "<html><body>" & String.Join(PAGEBREAK, xPages) & "</body></html>"
        Return xPages.Count > 0
    End Function

End Class
End Namespace
