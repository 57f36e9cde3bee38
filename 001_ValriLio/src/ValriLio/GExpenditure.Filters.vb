' Event handlers for the general expenditure form that narrow the listed records by party or
' expense head, check each listed record against its linked book and ledger entries, and keep tax
' and TDS controls in step with the selected options. The party and expense handlers each rebuild
' a condition string (APartyCondStr or AExpCondStr) and call FillGrid, which uses those strings.
' The verify handler reuses the shared structY command, reader and connection for every row, so
' each query's reader is disposed before the next command is built. Totals are recalculated
' through CalTotAdvance whenever tax options or the TDS rate change.
Imports System.Data.OleDb
Imports System.Math
Imports mySWTOOL.melraRel
Namespace ValriLio
Partial Public Class GExpenditure
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles both the all-party and selected-party radios. The condition uses the last element of
    ''' TxtAParty.HelpValues as the party id, so selecting the radio with an empty text box leaves
    ''' the filter cleared.
    ''' </summary>
    Private Sub RdAAllParty_CheckedChanged(sender As Object, e As EventArgs) Handles RdAAllParty.CheckedChanged, RdASelParty.CheckedChanged
        ' A blank cmdstr makes the handler return before it touches the filter or calls FillGrid.
        If cmdstr.Trim = "" Then Exit Sub
        TxtAParty.Enabled = RdASelParty.Checked
        APartyCondStr = ""
        If RdASelParty.Checked And TxtAParty.Text.Trim <> "" Then APartyCondStr = " AND Party = " + TxtAParty.HelpValues(TxtAParty.HelpValues.Length - 1)
        FillGrid()
    End Sub
    ''' <summary>
    ''' Toggles the grid between showing every row and showing only rows that fail verification, and
    ''' colours the DOCNO cell by the kind of failure.
    ''' </summary>
    Private Sub btnVerify_Click(sender As Object, e As EventArgs) Handles btnVerify.Click
        Dim flg As Boolean = False
        Dim i As Integer, mRCnt As Integer = 0, mMinRow As Integer = 0
        ' The current mode is read from the button caption, so the captions set below must match
        ' these literals exactly or the toggle stops switching back.
        If btnVerify.Text = "Show All Records" Then
            ' In show-all mode every row counts, so the buttons below stay enabled unless the grid
            ' is empty.
            mRCnt = DGrdLst.RowCount
            btnVerify.Text = "Verfiy Transaction"
            For i = 0 To DGrdLst.RowCount - 1
                DGrdLst.Rows(i).Visible = True
                PrgBar.ShowProgress()
            Next
            PrgBar.Close()
        Else
            btnVerify.Text = "Show All Records"
            For i = 0 To DGrdLst.RowCount - 1
                Try
                    flg = False
                    Dim keepColor As Boolean = False, firstFlg As Boolean = False
                    ' The first pass only returns a row when at least one of BLINK, CLINK or
                    ' BCLINK is set. A record with no links skips this pass and keeps its current
                    ' colour.
                    structY.Cmd = New OleDbCommand("SELECT * FROM [GEXPENDITURE] WHERE (BLINK >0 OR CLINK>0 OR BCLINK>0) AND SRNO = " & DGrdLst(DgSRNO.Name, i).Value, structY.Con)
                    structY.Dr = structY.Cmd.ExecuteReader
                    structY.Dr.Read()
                    Dim mPartyType As Integer
                    If structY.Dr.HasRows Then
                        ' BCFLAG = 1 sends the BLINK lookup to BBOOK, and any other value sends it
                        ' to CBOOK. A count of 0 means the linked entry no longer exists.
                        If structY.Dr("BLINK") > 0 Then flg = IIf(Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM " & IIf(structY.Dr("BCFLAG") = 1, "BBOOK", "CBOOK") & " WHERE SRNO = " & structY.Dr("BLINK"), False)) = 0, True, False)
                        If flg = False Then If structY.Dr("CLINK") > 0 Then flg = IIf(Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM CBOOK WHERE SRNO = " & structY.Dr("CLINK"), False)) = 0, True, False)
                        ' A ledger lookup that returns 0 for either the party or the expense debit
                        ' account marks the record as unposted.
                        If flg = False Then If GetValue(structY.Con, "SELECT SRNO FROM [LEDGER] WHERE EntType=" & L_GEXPENDITURE & " AND Link=" & structY.Dr("SRNO") & " AND (DbAcc = " & structY.Dr("PARTY") & " OR DbAcc = " & structY.Dr("EXPENDID") & ")", True) = 0 Then flg = True

                        ' MistyRose marks a missing link or ledger entry. flg is cleared so the
                        ' bank check below still runs, and keepColor stops that check from
                        ' resetting the cell to White.
                        If flg = True Then DGrdLst(DgDOCNO.Name, i).Style.BackColor = Color.MistyRose : flg = False : keepColor = True Else DGrdLst(DgDOCNO.Name, i).Style.BackColor = Color.White

                        If flg = False Then
                            ' If BCLINK is set, it must exist in BBOOK. If BCLINK is not set, a
                            ' party whose TYPE equals T_BANK is also flagged. Red overwrites
                            ' MistyRose.
                            If structY.Dr("BCLINK") > 0 Then
                                flg = IIf(Val(GetValue(structY.Con, "SELECT COUNT(SRNO) FROM BBOOK WHERE SRNO = " & structY.Dr("BCLINK"), False)) = 0, True, False)
                            Else
                                mPartyType = GetValue(structC.Con, "SELECT TYPE FROM PARTY WHERE SRNO=" & structY.Dr("PARTY"), True)
                                If mPartyType = T_BANK Then flg = True
                            End If
                        End If
                        If flg = True Then DGrdLst(DgDOCNO.Name, i).Style.BackColor = Color.Red Else If Not keepColor Then DGrdLst(DgDOCNO.Name, i).Style.BackColor = Color.White
                    End If
                    DisposeCmd(structY.Cmd, structY.Dr, Nothing)
                    ' firstFlg carries the first pass's result into the second pass, so a pass
                    ' that finds nothing does not whiten a cell the first pass coloured.
                    firstFlg = flg Or keepColor

                    ' The second pass reads every record whether or not it has links, and checks
                    ' the expense debit, the party credit and the stored total.
                    structY.Cmd = New OleDbCommand("SELECT * FROM [GEXPENDITURE] WHERE SRNO = " & DGrdLst(DgSRNO.Name, i).Value, structY.Con)
                    structY.Dr = structY.Cmd.ExecuteReader
                    structY.Dr.Read()
                    flg = False
                    If structY.Dr.HasRows Then
                        If GetValue(structY.Con, "SELECT SRNO FROM [LEDGER] WHERE EntType=" & L_GEXPENDITURE & " AND Link=" & structY.Dr("SRNO") & " AND DbAcc = " & structY.Dr("EXPENDID"), True) = 0 Then flg = True
                        If GetValue(structY.Con, "SELECT SRNO FROM [LEDGER] WHERE EntType=" & L_GEXPENDITURE & " AND Link=" & structY.Dr("SRNO") & " AND CrAcc = " & structY.Dr("PARTY"), True) = 0 Then flg = True
                        ' The base is GROSSWOTAX when TAXES = 1 and AMOUNT otherwise. For example,
                        ' AMOUNT 100 plus IAMT 18 with the other amounts and RNDOFF at 0 gives
                        ' 118, which must equal TOTAL after rounding to 2 places.
                        If Round(IIf(structY.Dr("TAXES") = 1, structY.Dr("GROSSWOTAX"), structY.Dr("AMOUNT")) + structY.Dr("IAMT") + structY.Dr("SAMT") + structY.Dr("CAMT") + structY.Dr("CSAMT") + structY.Dr("RNDOFF"), 2) <> structY.Dr("TOTAL") Then flg = True
                        If flg = True Then DGrdLst(DgDOCNO.Name, i).Style.BackColor = Color.RosyBrown Else If Not firstFlg Then DGrdLst(DgDOCNO.Name, i).Style.BackColor = Color.White
                    End If
                    DisposeCmd(structY.Cmd, structY.Dr, Nothing)
                    flg = flg Or firstFlg
                    ' Only rows that fail either pass stay visible while the list is in verify mode.
                    DGrdLst.Rows(i).Visible = flg
                    ' mMinRow keeps the index of the first failing row so it can be selected after
                    ' the loop.
                    If flg = True Then
                        mRCnt = mRCnt + 1
                        If mRCnt = 1 Then mMinRow = i
                    End If
                Catch ex As Exception
                    DisposeCmd(structY.Cmd, structY.Dr, Nothing)
                    MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                End Try
            Next
        End If

        ' The print, modify and remove buttons are enabled only when at least one row is counted.
        ' In verify mode that means a failing row exists, and in show-all mode it means the grid
        ' is not empty.
        If mRCnt = 0 Then
            btnPrintReceipt.Enabled = False
            BtnPrnt.Enabled = False
            BtnMod.Enabled = False
            BtnRem.Enabled = False
        Else
            btnPrintReceipt.Enabled = True
            BtnPrnt.Enabled = True
            BtnMod.Enabled = True
            BtnRem.Enabled = True
            DGrdLst("DgDOCNO", mMinRow).Selected = True
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the party filter as the text changes, without the cmdstr check the radio handler
    ''' makes.
    ''' </summary>
    Private Sub TxtAParty_TextChanged(sender As Object, e As EventArgs) Handles TxtAParty.TextChanged
        APartyCondStr = ""
        If RdASelParty.Checked And TxtAParty.Text.Trim <> "" Then APartyCondStr = " AND Party = " + TxtAParty.HelpValues(TxtAParty.HelpValues.Length - 1)
        FillGrid()
    End Sub
    Private Sub RdAAllExp_CheckedChanged(sender As Object, e As EventArgs) Handles RdAAllExp.CheckedChanged, RdASelExp.CheckedChanged
        If cmdstr.Trim = "" Then Exit Sub
        TxtAExp.Enabled = RdASelExp.Checked
        AExpCondStr = ""
        If RdASelExp.Checked And TxtAExp.Text.Trim <> "" Then AExpCondStr = " AND EXPENDID = " + TxtAExp.HelpValues(TxtAExp.HelpValues.Length - 1)
        FillGrid()
    End Sub
    ''' <summary>
    ''' Opens the ledger book for the current row's party. The option, account, id, type and title
    ''' are set before Show and BtnProceed_Click so the ledger is built for that party.
    ''' </summary>
    Private Sub btnULed1_Click(sender As System.Object, e As System.EventArgs) Handles btnULed1.Click
        If Not IsNothing(DGrdLst.CurrentRow) Then
            Try
                ' A party value of 0 or one that is not numeric (Val returns 0) leaves the ledger
                ' closed.
                If Val(DGrdLst.CurrentRow.Cells(DgPARTY.Name).Value) > 0 Then
                    LedgerBook.OptionFlag = LedgerBook.TLEDGERBOOK
                    LedgerBook.TxtSelAcc.Text = DGrdLst.CurrentRow.Cells(DgPARTYNM.Name).Value
                    LedgerBook.SelAcId = DGrdLst.CurrentRow.Cells(DgPARTY.Name).Value
                    LedgerBook.SelAcTypeID = GetValue(structC.Con, "SELECT TYPE FROM PARTY WHERE SRNO=" & DGrdLst.CurrentRow.Cells(DgPARTY.Name).Value, True)
                    LedgerBook.LblTitle.Text = DGrdLst.CurrentRow.Cells(DgPARTYNM.Name).Value.ToString.Trim
                    LedgerBook.Show()
                    LedgerBook.BtnProceed_Click(sender, e)
                End If
            Catch
                MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
            End Try
        End If
    End Sub
    Private Sub TxtAExp_TextChanged(sender As Object, e As EventArgs) Handles TxtAExp.TextChanged
        AExpCondStr = ""
        If RdASelExp.Checked And TxtAExp.Text.Trim <> "" Then AExpCondStr = " AND EXPENDID = " + TxtAExp.HelpValues(TxtAExp.HelpValues.Length - 1)
        FillGrid()
    End Sub
    Private Sub CboTAXES1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboTAXES1.SelectedIndexChanged
        ' Selecting index 1 shows the exclusive-tax panel, recalculates totals, and then disables
        ' the tax panel while the exclusive-tax panel is visible.
        PnlExclTax.Visible = IIf(CboTAXES1.SelectedIndex = 1, True, False)
        CalTotAdvance()
        pnlTaxPanel.Enabled = IIf(PnlExclTax.Visible = True, False, True)
    End Sub
    Private Sub CboCategory_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CboCategory.SelectedIndexChanged
        ' The TDS/TCS controls appear only when the company's CTAN entry is not blank. Index 2
        ' labels the field TCS, only index 3 shows the section list, and indexes 1 to 3 show the
        ' panel.
        If Tool.CompArr(Tool.CTAN) <> "" Then
            LblTDS.Text = IIf(CboCategory.SelectedIndex = 2, "TCS", "TDS")
            CboTDSSect.Visible = IIf(CboCategory.SelectedIndex = 3, True, False)
            PnlTDSac.Visible = IIf(CboCategory.SelectedIndex = 1 Or CboCategory.SelectedIndex = 2 Or CboCategory.SelectedIndex = 3, True, False)
        Else
            PnlTDSac.Visible = False
        End If
        ' The GST credit box is visible only for category index 1.
        chkGSTTakenasCredit.Visible = IIf(CboCategory.SelectedIndex = 1, True, False)
        If Tool.CompArr(Tool.CREGCOMPOSITE) = "X" Or Tool.CompArr(Tool.CREGCOMPOSITE) = "Y" Then
        Else
            ' When the composite flag is neither X nor Y and the GST setup default is Y, the box
            ' is ticked for new entries only, so a record being modified keeps its stored choice.
            If GstTool.GSetupArr(GstTool.GDEFSLPOST) = "Y" And ModifyFlag = False Then chkGSTTakenasCredit.Checked = True
        End If
    End Sub
    ''' <summary>
    ''' Leaving the TDS rate field recalculates totals with the new rate.
    ''' </summary>
    Private Sub TxtTDSRt_Leave(sender As System.Object, e As System.EventArgs) Handles TxtTDSRt.Leave
        CalTotAdvance()
    End Sub
    ''' <summary>
    ''' Leaving the date field refreshes the party details through ViewPartyDetail.
    ''' </summary>
    Private Sub DtDATE_Leave(sender As Object, e As EventArgs) Handles DtDATE.Leave
        ViewPartyDetail()
    End Sub
End Class
End Namespace
