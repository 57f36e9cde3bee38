' Loads, lists and recalculates advance entries on this form. ShowRecord reads one GADVANCE row
' and its GADVNDET detail row into the entry panel. FillGrid runs the list query and writes each
' row through UpdtDgRow while summing the tax columns. CalTotAdvance derives the tax split and
' total from the amount, rates and tax mode. Shared form state ties these together: TabId picks
' the record, ModifyFlag decides whether UpdtDgRow appends a row or rewrites the current one, and
' DisableCtrl follows every grid change to reset the buttons and row count.
Imports System.Data.OleDb
Imports mySWTOOL.melraRel
Namespace ValriLio
Partial Public Class GAdvance
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets ModifyFlag to True before loading, so a later UpdtDgRow call without a reader rewrites
    ''' the current grid row instead of appending one.
    ''' </summary>
    Private Sub ShowRecord()
        Try
            ModifyFlag = True
            LblTitle.ForeColor = Color.Maroon
            PnlEntry.Visible = True
            PnlEntry.BringToFront()
            Pnlgrid.Visible = False
            ' The supply type combo stays locked while a stored record is on screen.
            CboBTYPE.Enabled = False
            ' TabId must already hold the SRNO to show. If no row matches, HasRows is False and
            ' every entry field keeps its previous contents.
            structY.Cmd = New OleDbCommand("SELECT * FROM GADVANCE WHERE SRNO = " & TabId, structY.Con)
            structY.Dr = structY.Cmd.ExecuteReader
            structY.Dr.Read()
            If structY.Dr.HasRows Then
                TabId = structY.Dr("SRNO")
                BCSrno = structY.Dr("BCSRNO")
                PartyID = structY.Dr("PARTY")
                AdvAcID = structY.Dr("ADVAC")
                IJVid = structY.Dr("IJVID")
                SJVid = structY.Dr("SJVID")
                CJVid = structY.Dr("CJVID")
                CessJVid = structY.Dr("CESSJVID")
                DtDATE.Text = SetDateInShowFormat(structY.Dr("DOCDATE"))
                TxtDocNo.Text = structY.Dr("DOCNO")
                TxtORDNO.Text = structY.Dr("ORDNO")
                DtORDDT.Text = SetDateInShowFormat(structY.Dr("ORDDT"))
                ' BTYPE is stored 1-based. For example, BTYPE 2 gives index 1, which
                ' CboBTYPE_SelectedIndexChanged and CalTotAdvance treat as the IGST case.
                CboBTYPE.SelectedIndex = structY.Dr("BTYPE") - 1
                TxtPartyNm.SetHelpValue(PartyID)
                TxtAdvanceAc.SetHelpValue(AdvAcID)
                TxtGSTRate.Text = structY.Dr("GSTRATE")
                TxtAMOUNT.Text = structY.Dr("AMOUNT")
                TxtCGST.Text = structY.Dr("CAMT")
                TxtSGST.Text = structY.Dr("SAMT")
                TxtIGST.Text = structY.Dr("IAMT")
                TxtRCESS.Text = structY.Dr("CSAMT")
                TxtTOTAL.Text = structY.Dr("TOTAL")
                TxtREMARK1.Text = structY.Dr("REMARK")
                ' GOODSYN 1 selects goods and 2 selects services. Any other value selects unknown
                ' and takes the free-text description from GNAME.
                If structY.Dr("GOODSYN") = 1 Then
                    RdGd.Checked = True
                ElseIf structY.Dr("GOODSYN") = 2 Then
                    RdServ.Checked = True
                Else
                    RdUnknown.Checked = True
                    TxtDescr.Text = structY.Dr("GNAME").ToString
                End If
                CboTAXES1.SelectedIndex = structY.Dr("TAXES") - 1
                ' The GADVNDET detail row, linked by SLINK, is read for every GOODSYN value except
                ' 3.
                If structY.Dr("GOODSYN") <> 3 Then
                    Dim qryStr As New OleDbCommand("SELECT * FROM GADVNDET WHERE SLINK = " & TabId, structY.Con)
                    Dim QryDr As OleDbDataReader = qryStr.ExecuteReader
                    Try
                    QryDr.Read()
                    If QryDr.HasRows() Then
                        TxtGoodsNm.SetHelpValue(QryDr("GOODS"))
                        TxtQTY.Text = QryDr("QTY")
                        TxtRATE.Text = QryDr("RATE")
                        TxtIntrTaxAmt1.Text = QryDr("GROSSWOTAX")
                        TxtIntrTaxRt1.Text = QryDr("RATEWOTAX")
                        TxtAmtTax1.Text = QryDr("AMTWITHTAX")
                    End If
                    Finally
                    ' DisposeCmd runs in Finally, so the detail reader is released even if one of
                    ' the field reads throws.
                    DisposeCmd(qryStr, QryDr, Nothing)
                    End Try
                End If
                CboCategory.SelectedIndex = structY.Dr("CATEGORY") - 1
                Try
                    ' APRATE is shown only when positive. A zero value, or any failure while
                    ' reading it, leaves the text as set by the IIf or unchanged.
                    CboAPRate.Text = IIf(structY.Dr("APRATE") > 0, structY.Dr("APRATE"), "")
                Catch
                End Try
                ' Runs last because it reads the party from TxtPartyNm and the date from DtDATE,
                ' both set above.
                ViewPartyDetail()
            End If
            DisposeCmd(structY.Cmd, structY.Dr, Nothing)
        Catch
            ' On failure only the reader is closed here. The success path instead releases the
            ' command and reader through DisposeCmd.
            If Not IsNothing(structY.Dr) AndAlso Not structY.Dr.IsClosed Then structY.Dr.Close()
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub
    Private Sub CboBTYPE_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboBTYPE.KeyDown
        ContKyDwn(sender, e.KeyCode)
    End Sub
    ''' <summary>
    ''' Works in two modes. FillGrid passes its open reader and a row index, and the reader's
    ''' current record is copied into that row. Without a reader, the method queries one record
    ''' itself: a new record (ModifyFlag False) gets an appended row keyed by TabId, and a modified
    ''' one reuses the current cell's row.
    ''' </summary>
    Private Sub UpdtDgRow(Optional ByVal i As Integer = 0, Optional ByVal pDr As OleDbDataReader = Nothing)
        Dim Cmd As OleDbCommand = Nothing
        Dim Id As Integer = TabId
        Try
            If IsNothing(pDr) Then
                If Not ModifyFlag Then
                    DGrdLst.Rows.Add(1)
                    i = DGrdLst.RowCount - 1
                    DGrdLst(DgSRNO.Name, i).Value = Id
                Else
                    i = DGrdLst.CurrentCell.RowIndex
                End If
                ' cmdstr must accept an appended AND condition. The SRNO is read back from the
                ' grid cell chosen above.
                Cmd = New OleDbCommand(cmdstr & " AND SRNO = " & DGrdLst(DgSRNO.Name, i).Value, structY.Con)
                pDr = Cmd.ExecuteReader
                pDr.Read()
            End If
            If pDr.HasRows Then
                DGrdLst.Rows(i).Cells(DgMARK.Name).Value = pDr("MARK")
                DGrdLst.Rows(i).Cells(DgSRNO.Name).Value = pDr("SRNO")
                DGrdLst.Rows(i).Cells(DgPARTY.Name).Value = pDr("PARTY")
                DGrdLst.Rows(i).Cells(DgBCLINK.Name).Value = pDr("BCLINK")
                DGrdLst.Rows(i).Cells(DGBCSRNO.Name).Value = pDr("BCSRNO")
                ' A BTYPE of 2 displays "I" and any other value displays "S".
                DGrdLst.Rows(i).Cells(DgBTYPESTR.Name).Value = IIf(pDr("BTYPE") = 2, "I", "S")
                DGrdLst.Rows(i).Cells(DgDOCDATE.Name).Value = pDr("DOCDATE")
                ' The raw date goes into DgDOCDATE, which FillGrid sorts on. The formatted copy
                ' goes into a separate display column.
                DGrdLst.Rows(i).Cells(DDgDOCDATE.Name).Value = DtDATE.SetDateInShowFormat(pDr("DOCDATE"), True)
                DGrdLst.Rows(i).Cells(DgDOCNO.Name).Value = pDr("DOCNO")
                DGrdLst.Rows(i).Cells(DgPARTYNM.Name).Value = pDr("PARTYNM")
                DGrdLst.Rows(i).Cells(DgPARTYAREA.Name).Value = pDr("PARTYAREA")
                DGrdLst.Rows(i).Cells(DgPARTYCT.Name).Value = pDr("PARTYCT")
                DGrdLst.Rows(i).Cells(DgPAYTYPE.Name).Value = pDr("PAYTYPE")
                DGrdLst.Rows(i).Cells(DgBKCSNM.Name).Value = pDr("BKCSNAME")
                DGrdLst.Rows(i).Cells(DgGSTRATE.Name).Value = pDr("GSTRATE")
                DGrdLst.Rows(i).Cells(DgAMOUNT.Name).Value = pDr("AMOUNT")
                DGrdLst.Rows(i).Cells(DgCGST.Name).Value = pDr("CAMT")
                DGrdLst.Rows(i).Cells(DgSGST.Name).Value = pDr("SAMT")
                DGrdLst.Rows(i).Cells(DgIGST.Name).Value = pDr("IAMT")
                DGrdLst.Rows(i).Cells(DgCess.Name).Value = pDr("CSAMT")
                DGrdLst.Rows(i).Cells(DgTOTAL.Name).Value = pDr("TOTAL")
                DGrdLst.Rows(i).Cells(DgBTYPE.Name).Value = pDr("BTYPE")
                DGrdLst.Rows(i).Cells(DgREMARK.Name).Value = pDr("REMARK")
            End If
        Catch
        End Try
        ' Cleanup happens only when this method opened its own command. A reader passed in by
        ' FillGrid stays open for its next Read.
        If Not IsNothing(Cmd) Then
            DisposeCmd(Cmd, pDr, Nothing)
            DisableCtrl()
        End If
    End Sub
    Public Sub FillGrid()
        Try
            Dim Cmd As OleDbCommand = Nothing
            Dim BindSource As New BindingSource
            Dim Amount As Double, IAmt As Double, CAmt As Double, SAmt As Double, CsAmt As Double, Total As Double
            Dim SRNo As Integer = 0
            ' A non-empty RetQueryStr replaces the default cmdstr query for the whole list.
            If RetQueryStr = "" Then
                Cmd = New OleDbCommand(cmdstr, structY.Con)
            Else
                Cmd = New OleDbCommand(RetQueryStr, structY.Con)
            End If
            Dim RowDr As OleDbDataReader
            RowDr = Cmd.ExecuteReader
            Try
            DGrdLst.Rows.Clear()
            While RowDr.Read
                ' The grid was just cleared, so SRNo counts the rows added so far and always
                ' equals the index of the new row handed to UpdtDgRow.
                DGrdLst.Rows.Add(1)
                UpdtDgRow(SRNo, RowDr)
                ' The footer totals are summed from the reader, not from the grid cells, in the
                ' same pass that fills each row.
                Amount += RowDr("AMOUNT")
                SAmt += RowDr("SAMT")
                CAmt += RowDr("CAMT")
                IAmt += RowDr("IAMT")
                CsAmt += RowDr("CSAMT")
                Total += RowDr("TOTAL")
                SRNo += 1
            End While
            Finally
            RowDr.Close()
            Cmd.Dispose()
            End Try
            LblTaxable.Text = Amount
            LblTSGST.Text = SAmt
            LblTCGST.Text = CAmt
            LblTIGST.Text = IAmt
            lblTCess.Text = CsAmt
            LblTAdvVal.Text = Total
            DisableCtrl()
            ' Sorting happens after all rows and totals are in place, on the raw date column, so
            ' rows appear in date order whatever order the query returned.
            DGrdLst.Sort(DgDOCDATE, System.ComponentModel.ListSortDirection.Ascending)
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub
    Private Sub DisableCtrl()
        ' Also runs after single-row updates, so the count label always follows the grid.
        lblTot.Text = DGrdLst.RowCount
        If Not DGrdLst.Rows.Count > 0 Then
            BtnMod.Enabled = False
            BtnRem.Enabled = False
            BtnPrnt.Enabled = False
            BtnClr.Enabled = False
        Else
            BtnNew.Enabled = True
            BtnMod.Enabled = True
            BtnRem.Enabled = True
            BtnPrnt.Enabled = True
            BtnClr.Enabled = True
            ' Restores the earlier selection from rowid and colid only when that row still exists
            ' and the column is visible.
            If rowid < DGrdLst.RowCount And DGrdLst.Columns(colid).Visible = True Then
                DGrdLst.Item(colid, rowid).Selected = True
            End If
        End If
    End Sub
    Private Sub ViewPartyDetail()
        ' The labels are cleared first, so an empty party or a failed lookup leaves them blank.
        LblPGstNo.Text = ""
        lblPplace.Text = ""
        Try
            If TxtPartyNm.Text.Trim <> "" Then
                ' The party id is taken from the last element of HelpValues.
                PartyID = TxtPartyNm.HelpValues(TxtPartyNm.HelpValues.Length - 1)
                ' With no document date, the stored GST number is shown without a validity check.
                ' Otherwise it is shown only if registered on or before the date and either not
                ' cancelled (DTGSTCL empty) or cancelled after it.
                If IsBlankDate(DtDATE.Text) Then
                    LblPGstNo.Text = GetValue(structC.Con, "SELECT gstno FROM PARTY WHERE SRNO = " & PartyID, True)
                Else
                    LblPGstNo.Text = GetValue(structC.Con, "SELECT gstno FROM PARTY WHERE SRNO = " & PartyID & " AND DTGST <= '" & DtDATE.SetDateInSaveFormat() & "' AND (DTGSTCL > '" & DtDATE.SetDateInSaveFormat() & "' OR DTGSTCL='')", True)
                End If
                lblPplace.Text = GetValue(structC.Con, "SELECT state FROM PARTY WHERE SRNO = " & PartyID, True)
            End If
        Catch
        End Try
    End Sub
    Private Sub TxtPartyNm_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPartyNm.Leave
        ViewPartyDetail()
    End Sub
    ''' <summary>
    ''' Leaving any amount, rate or tax box recalculates, and the recalculation overwrites the
    ''' computed tax boxes.
    ''' </summary>
    Private Sub TxtAMOUNT_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCGST.Leave, TxtSGST.Leave, TxtIGST.Leave, TxtAMOUNT.Leave, TxtRCESS.Leave, TxtGSTRate.Leave
        CalTotAdvance()
    End Sub
    Private Sub CboBTYPE_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboBTYPE.SelectedIndexChanged
        ' Index 1 is the IGST case: CGST and SGST are zeroed and the full GST rate moves to IGST.
        If CboBTYPE.SelectedIndex = 1 Then
            TxtSGST.Text = 0
            TxtCGST.Text = 0
            TxtSGSTRate.Text = 0
            TxtCGSTRate.Text = 0
            TxtIGSTRate.Text = TxtGSTRate.Value
        Else
            TxtIGST.Text = 0
            TxtIGSTRate.Text = 0
            ' Each half is rounded to a whole number here. CalTotAdvance, called just below, then
            ' sets both rates again to the unrounded half.
            TxtSGSTRate.Text = System.Math.Round((TxtGSTRate.Value / 2), 0)
            TxtCGSTRate.Text = System.Math.Round((TxtGSTRate.Value / 2), 0)
        End If
        CalTotAdvance()
    End Sub
    ''' <summary>
    ''' CboTAXES1 index 0 treats TxtAMOUNT as tax-inclusive and extracts the tax from it. Any other
    ''' index adds tax on top. Amounts remain zero unless a branch assigns them.
    ''' </summary>
    Private Sub CalTotAdvance()

        Dim ItaxableAmt As Double, Ctaxableamt As Double
        Dim CGSTAmt As Double, SGSTAmt As Double
        ' Val of an empty text is 0, so a blank CboAPRate gives APRt 0 and no scaling.
        Dim APRt As Double = (Val(CboAPRate.Text) / 100)
        If CboTAXES1.SelectedIndex = 0 Then
            Dim CessAmt As Double, TaxableAmt As Double, TaxableAmt1 As Double, TaxRate As Double
            TaxableAmt = TxtRATE.Value
            TaxableAmt1 = TxtAMOUNT.Value
            TaxRate = TxtGSTRate.Value + TxtCessRate.Value
            ' With a combined rate of 0, all tax amounts stay 0 and the taxable value equals the
            ' amount.
            If TaxRate > 0 Then
                If APRt > 0 Then
                    ' Worked example: amount 1180, GST 18, cess 0, APRt 0 gives 1180 -
                    ' 1180*100/118 = 180 tax. With APRate 50 the divisor becomes 18*0.5+100 = 109.
                    ItaxableAmt = TaxableAmt1 - TaxableAmt1 * 100 / (TaxRate * APRt + 100)
                    TaxableAmt = TxtRATE.Value * 100 / (TaxRate * APRt + 100)
                Else
                    ItaxableAmt = TaxableAmt1 - TaxableAmt1 * 100 / (TaxRate + 100)
                    TaxableAmt = TxtRATE.Value * 100 / (TaxRate + 100)
                End If
                If CboBTYPE.SelectedIndex = 1 Then
                    TxtIGSTRate.Text = TxtGSTRate.Value
                    Ctaxableamt = ConvTextToDecimal(ItaxableAmt * TxtIGSTRate.Value / TaxRate, TxtIGST.DecimalsPlaces, False, False)
                    CessAmt = ConvTextToDecimal(ItaxableAmt - Ctaxableamt, TxtCessRate.DecimalsPlaces, False, False)
                Else
                    TxtSGSTRate.Text = TxtGSTRate.Value / 2
                    TxtCGSTRate.Text = TxtGSTRate.Value / 2
                    ' Continuing the example for the intra-state case: rates of 9 each give CGST
                    ' 180*9/18 = 90 and SGST 90.
                    CGSTAmt = ConvTextToDecimal(ItaxableAmt * TxtCGSTRate.Value / TaxRate, TxtCGST.DecimalsPlaces, False, False)
                    SGSTAmt = ConvTextToDecimal(ItaxableAmt * TxtSGSTRate.Value / TaxRate, TxtSGST.DecimalsPlaces, False, False)
                    ' Cess is taken as the remainder, so CGST, SGST and cess add up exactly to the
                    ' extracted tax after rounding (here 180-90-90 = 0).
                    CessAmt = ConvTextToDecimal(ItaxableAmt - SGSTAmt - CGSTAmt, TxtCessRate.DecimalsPlaces, False, False)
                End If
            End If
            TxtCGST.Text = CGSTAmt
            TxtSGST.Text = SGSTAmt
            TxtIGST.Text = Ctaxableamt
            TxtRCESS.Text = CessAmt
            TxtTOTAL.Text = TxtAMOUNT.Value
            ' The pre-tax value is the amount minus the extracted tax (1180-180 = 1000 in the
            ' example). The total stays the entered amount.
            TxtIntrTaxAmt1.Text = ConvTextToDecimal(TxtAMOUNT.Value - ItaxableAmt, TxtIntrTaxAmt1.DecimalsPlaces, False, False)
            TxtIntrTaxRt1.Text = ConvTextToDecimal(TaxableAmt, TxtIntrTaxRt1.DecimalsPlaces, False, False)
            TxtAmtTax1.Text = TxtAMOUNT.Value
        Else
            TxtIntrTaxAmt1.Text = TxtAMOUNT.Value
            TxtIntrTaxRt1.Text = TxtRATE.Value
            ' In the exclusive case the IGST branch leaves TxtSGST and TxtCGST as they are. The
            ' total below adds only IGST and cess.
            If CboBTYPE.SelectedIndex = 1 Then
                TxtIGSTRate.Text = TxtGSTRate.Value
                If APRt > 0 Then
                    TxtIGST.Text = System.Math.Round((TxtAMOUNT.Value * TxtIGSTRate.Value) / 100 * APRt, 0)
                Else
                    TxtIGST.Text = System.Math.Round((TxtAMOUNT.Value * TxtIGSTRate.Value) / 100, 0)
                End If
                TxtRCESS.Text = System.Math.Round((TxtAMOUNT.Value * TxtCessRate.Value) / 100, 0)
                TxtTOTAL.Text = TxtAMOUNT.Value + TxtIGST.Value + TxtRCESS.Value
            Else
                TxtSGSTRate.Text = TxtGSTRate.Value / 2
                TxtCGSTRate.Text = TxtGSTRate.Value / 2
                TxtIGST.Text = 0
                If APRt > 0 Then
                    ' Example: amount 1000 with rates of 9 each gives 90 SGST and 90 CGST, or 45
                    ' each with APRate 50. Results are rounded to whole units.
                    TxtSGST.Text = System.Math.Round((TxtAMOUNT.Value * TxtSGSTRate.Value) / 100 * APRt, 0)
                    TxtCGST.Text = System.Math.Round((TxtAMOUNT.Value * TxtCGSTRate.Value) / 100 * APRt, 0)
                Else
                    TxtSGST.Text = System.Math.Round((TxtAMOUNT.Value * TxtSGSTRate.Value) / 100, 0)
                    TxtCGST.Text = System.Math.Round((TxtAMOUNT.Value * TxtCGSTRate.Value) / 100, 0)
                End If
                ' Cess is charged on the full amount, and the APRt factor is not applied to it.
                TxtRCESS.Text = System.Math.Round((TxtAMOUNT.Value * TxtCessRate.Value) / 100, 0)
                TxtTOTAL.Text = TxtAMOUNT.Value + TxtSGST.Value + TxtCGST.Value + TxtRCESS.Value
            End If
            ' In this mode the tax-inclusive amount is the computed total, e.g. 1000+90+90 = 1180.
            TxtAmtTax1.Text = TxtTOTAL.Value
        End If
    End Sub
End Class
End Namespace
