' Lists expenditure records in a grid with column totals, and works out the tax, round-off, total
' and TDS for the entry being edited. FillGrid runs either RetQueryStr or a query built from
' cmdstr and the month, party and expense condition strings, fills one grid row per record, and
' shows the sums in labels. DisableCtrl then sets the buttons and restores the selection. Leaving
' the party box loads that party's GST, state and TDS defaults; those, bill type changes and
' amount fields all lead to CalTotAdvance. PrintReceipt joins the HTML for marked rows from
' PrintReceiptNEW.
Imports System.Data.OleDb
Imports mySWTOOL.melraRel.Mydate1
Imports mySWTOOL.melraRel.myTextbox1
Imports mySWTOOL.melraRel.ToolModule

Namespace ValriLio
Partial Public Class GExpenditure
    Inherits System.Windows.Forms.Form

    Public Sub FillGrid()
        Dim cmd As OleDbCommand = Nothing
        Dim DBSR As OleDbDataReader = Nothing
        Try
            Dim BSR As New BindingSource
            Dim RecCnt As Int32 = 0
            Dim SumAMOUNT, SumSAMT, SumCAMT, SumIAMT, SumCSAMT, SUMTOTIN As Double
            ' A non-empty RetQueryStr takes priority. Otherwise the three condition strings are
            ' appended to cmdstr in a fixed order, so each must fit as a continuation of the text
            ' before it.
            If RetQueryStr = "" Then
                cmd = New OleDbCommand(cmdstr & AMonthCondStr & APartyCondStr & AExpCondStr, structY.Con)
            Else
                cmd = New OleDbCommand(RetQueryStr, structY.Con)
            End If
            DBSR = cmd.ExecuteReader
            ' The grid is cleared first, so each appended row's index equals RecCnt and UpdtDgRow
            ' writes the nth record into row n.
            DGrdLst.Rows.Clear()
            While DBSR.Read
                DGrdLst.Rows.Add(1)
                UpdtDgRow(RecCnt, DBSR)
                ' The sums start at zero as Double defaults, and each record's column values are
                ' added through implicit conversion from the reader item.
                SumAMOUNT += DBSR.Item("AMOUNT")
                SumSAMT += DBSR.Item("SAMT")
                SumCAMT += DBSR.Item("CAMT")
                SumIAMT += DBSR.Item("IAMT")
                SumCSAMT += DBSR.Item("CSAMT")
                SUMTOTIN += DBSR.Item("TOTAL")
                RecCnt += 1
            End While
            ' The reader is closed before anything else runs, because an OleDb connection allows
            ' only one open reader at a time.
            DBSR.Close()
            cmd.Dispose()
            LblTaxable.Text = SumAMOUNT
            LblTSGST.Text = SumSAMT
            LblTCGST.Text = SumCAMT
            LblTIGST.Text = SumIAMT
            lblTCess.Text = SumCSAMT
            LblTExpVal.Text = SUMTOTIN

            DisableCtrl()
            ' Rows end up in ascending document date whatever order the query returned.
            DGrdLst.Sort(DgDOCDATE, System.ComponentModel.ListSortDirection.Ascending)
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
            ' On failure the command and reader are released, and the labels keep their previous
            ' totals.
            DisposeCmd(cmd, DBSR, Nothing)
        End Try
        ' This lies outside the Try, so it records the row count even after a failed load,
        ' counting the rows added before the error.
        xGridRowCnt = DGrdLst.RowCount
    End Sub
    ''' <summary>
    ''' An empty grid disables modify, remove and print but leaves BtnNew untouched. A non-empty
    ''' grid enables all four and reselects cell (colid, rowid) only when that row still exists and
    ''' the column is visible.
    ''' </summary>
    Private Sub DisableCtrl()
        If DGrdLst.Rows.Count <= 0 Then
            BtnMod.Enabled = False
            BtnRem.Enabled = False
            BtnPrnt.Enabled = False
        Else
            BtnNew.Enabled = True
            BtnMod.Enabled = True
            BtnRem.Enabled = True
            BtnPrnt.Enabled = True
            If rowid < DGrdLst.RowCount And DGrdLst.Columns(colid).Visible = True Then
                DGrdLst.Item(colid, rowid).Selected = True
            End If
        End If
    End Sub
    Private Sub ViewPartyDetail()
        ' The labels are cleared first, so a blank party leaves them empty.
        LblPGstNo.Text = ""
        lblPplace.Text = ""
        Try
            If TxtPartyNm.Text.Trim <> "" Then

                ' The last HelpValues entry is taken as the party id and the second-to-last as its
                ' type; fewer than two entries throw into the outer Catch.
                PartyID = TxtPartyNm.HelpValues(TxtPartyNm.HelpValues.Length - 1)
                PartyTypeID = TxtPartyNm.HelpValues(TxtPartyNm.HelpValues.Length - 2)
                If IsBlankDate(DtDATE.Text) Then
                    LblPGstNo.Text = GetValue(structC.Con, "SELECT gstno FROM PARTY WHERE SRNO = " & PartyID, True)
                Else
                    ' With a date given, the GST number shows only if registration is on or before
                    ' the document date and the cancellation date is later or blank, comparing
                    ' dates as save-format strings.
                    LblPGstNo.Text = GetValue(structC.Con, "SELECT gstno FROM PARTY WHERE SRNO = " & PartyID & " AND DTGST <= '" & DtDATE.SetDateInSaveFormat & "' AND (DTGSTCL > '" & DtDATE.SetDateInSaveFormat & "' OR DTGSTCL='')", True)
                End If
                lblPplace.Text = GetValue(structC.Con, "SELECT state FROM PARTY WHERE SRNO = " & PartyID, True)
                ' Defaults are applied only to new entries, so modifying a record keeps its stored
                ' choices.
                If ModifyFlag = False Then
                    Try
                        Dim LPARTY As Int32 = GetValue(structY.Con, "SELECT ITCVAL FROM GEXPENDITURE WHERE PARTY = " & PartyID & " ORDER BY DOCDATE", False)
                        ' When the party's ITCVAL is not positive, the ITCVAL query on all records
                        ' is used instead. A positive value v selects index v-1, e.g. 2 selects
                        ' index 1.
                        If LPARTY <= 0 Then LPARTY = GetValue(structY.Con, "SELECT ITCVAL FROM GEXPENDITURE ORDER BY DOCDATE", False)
                        If LPARTY > 0 Then
                            CboITC.SelectedIndex = LPARTY - 1
                        End If
                    Catch ex As Exception
                    End Try
                    If lblPplace.Text.Trim <> "" Then
                        ' A state matching the company's selects index 0 (CGST and SGST),
                        ' otherwise index 1 (IGST). A changed index fires
                        ' CboBTYPE_SelectedIndexChanged, which recalculates.
                        If lblPplace.Text = CompArr(CSTATE) Then 'Chk. For SamState
                            CboBTYPE.SelectedIndex = 0
                        Else 'Diff St
                            CboBTYPE.SelectedIndex = 1
                        End If
                    End If

                    If GetValue(structC.Con, "SELECT EXTYPE FROM PARTY WHERE SRNO=" & PartyID, False) = 4 Then 'Government selection
                        CboCategory.SelectedIndex = 1
                    End If
                    ' TDS defaults load only when the company CTAN entry is non-empty and the
                    ' party's TTYPE is "1".
                    If CompArr(CTAN) <> "" Then
                        Try
                            Dim TDSPARTYST As Boolean = IIf(GetValue(structC.Con, "SELECT TTYPE FROM PARTY WHERE SRNO=" & PartyID, False) = "1", True, False)
                            If TDSPARTYST Then
                                Dim IndexOFParty As Int32 = GetValue(structC.Con, "SELECT TSECT FROM PARTY WHERE SRNO=" & PartyID, False)
                                CboTDSSect.Text = GetValue(StructNPAY.Con, "SELECT SECNAME FROM NPAY WHERE SRNO=" & IndexOFParty, False)
                                ' A section name containing "206" selects category 2; any other
                                ' non-blank section selects 3.
                                If CboTDSSect.Text.IndexOf("206") > -1 Then
                                    CboCategory.SelectedIndex = 2
                                ElseIf CboTDSSect.Text.Trim <> "" Then
                                    CboCategory.SelectedIndex = 3
                                End If
                                TxtTDSRt.Text = GetValue(structC.Con, "SELECT TRATE FROM PARTY WHERE SRNO=" & PartyID, False)
                                Try
                                    Dim OTDSAC As Int32 = GetValue(structC.Con, "SELECT OTDSAC FROM PARTY WHERE SRNO=" & PartyID, False) 'PICKING UP LEDGER CODE
                                    ' The TDS ledger is set only for a positive code, and lookup
                                    ' errors are ignored.
                                    If OTDSAC > 0 Then TxtTDSAc.SetHelpValue(OTDSAC)
                                Catch ex As Exception
                                End Try
                            End If
                        Catch ex As Exception
                        End Try
                    End If
                End If
            Else
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TxtPartyNm_Leave(sender As Object, e As EventArgs) Handles TxtPartyNm.Leave
        ViewPartyDetail()
    End Sub


    ''' <summary>
    ''' Leaving any amount, tax or rate field recalculates the figures.
    ''' </summary>
    Private Sub TxtAMOUNT_Leave(sender As Object, e As EventArgs) Handles TxtAMOUNT.Leave, TxtCGST.Leave, TxtIGST.Leave, TxtRCESS.Leave, TxtSGST.Leave, TxtGSTRate.Leave
        CalTotAdvance()
    End Sub
    Private Sub CboBTYPE_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboBTYPE.SelectedIndexChanged
        ' Index 1 zeroes CGST and SGST, and IGST stays editable only at a zero rate. Otherwise
        ' IGST is zeroed, and CGST and SGST stay editable only at a zero rate.
        If CboBTYPE.SelectedIndex = 1 Then
            TxtSGST.Text = 0
            TxtCGST.Text = 0

            If TxtGSTRate.Value > 0 Then
                TxtIGST.Enabled = False
            Else
                TxtIGST.Enabled = True
            End If

            TxtCGST.Enabled = False
            TxtSGST.Enabled = False
        Else 'Loc Tax Area
            TxtIGST.Text = 0
            TxtIGST.Enabled = False

            If TxtGSTRate.Value > 0 Then
                TxtCGST.Enabled = False
                TxtSGST.Enabled = False
            Else
                TxtCGST.Enabled = True
                TxtSGST.Enabled = True
            End If
        End If
        CalTotAdvance()
    End Sub
    Private Sub CalTotAdvance()
        Dim TOTALNAMT As Double = 0
        Dim Rndoffval(3) As Double
        ' No selection or index 0 maps to 3; other indexes shift down by one, e.g. index 2 gives
        ' 1.
        Dim RndTaxOffIndex As Int32 = IIf(CboTaxRndOffVal.SelectedIndex <= 0, 3, CboTaxRndOffVal.SelectedIndex - 1)
        Dim GTRate As Double = TxtGSTRate.Value
        ' In inclusive mode the taxable amount is backed out of TxtIntrTaxAmt1. For example, 1180
        ' at 18% gives round(1180*100/118) = 1000, then IGST 180, or SGST and CGST of 90 each. The
        ' tax fields are zeroed first so stale values stay out of the total.
        If CboTAXES1.SelectedIndex = 1 Then 'Incl Taxes
            Dim ExTaxAmt As Double
            Dim TxablAmount, LinTotExpVal, GSTRateTemp As Double
            GSTRateTemp = TxtGSTRate.Value
            TxtRCESS.Text = 0
            TxtIGST.Text = 0
            TxtSGST.Text = 0
            TxtCGST.Text = 0
            LinTotExpVal = TxtIntrTaxAmt1.Value
            GSTRateTemp = TxtGSTRate.Value
            If GSTRateTemp > 0 Then
                ExTaxAmt = Math.Round((LinTotExpVal * 100 / (GSTRateTemp + 100)), 0)
                TxtAMOUNT.Text = ExTaxAmt
                If CboBTYPE.SelectedIndex = 1 Then
                    TxtIGST.Text = Math.Round((ExTaxAmt * GTRate / 100), 2)
                    Rndoffval(0) = CalRndOffVal(TxtIGST.Value, RndTaxOffIndex)
                    TxtIGST.Text = TxtIGST.Value + Rndoffval(0)
                Else
                    GTRate /= 2
                    TxtSGST.Text = Math.Round(ExTaxAmt * GTRate / 100, 2)
                    TxtCGST.Text = Math.Round(ExTaxAmt * GTRate / 100, 2)
                    Rndoffval(1) = CalRndOffVal(TxtSGST.Value, RndTaxOffIndex)
                    TxtSGST.Text = TxtSGST.Value + Rndoffval(1)
                    Rndoffval(2) = CalRndOffVal(TxtCGST.Value, RndTaxOffIndex)
                    TxtCGST.Text = TxtCGST.Value + Rndoffval(2)
                End If
                TxablAmount = TxtAMOUNT.Value
                TOTALNAMT = Math.Round(TxablAmount + TxtIGST.Value + TxtCGST.Value + TxtSGST.Value + TxtRCESS.Value, 2)
            Else
                ' With a zero rate the whole inclusive amount is treated as the total.
                TOTALNAMT = LinTotExpVal
            End If
            ' Index 4 marks the round-off as derived. TxtRNDOFF absorbs the gap between the
            ' entered amount and the computed total, so TxtTOTAL always equals the entered amount.
            cboRndType.SelectedIndex = 4
            TxtRNDOFF.Text = Math.Round(TxtIntrTaxAmt1.Value - TOTALNAMT, 2)
            TxtTOTAL.Text = TxtIntrTaxAmt1.Value
        Else

            ' In exclusive mode tax is computed on TxtAMOUNT, and each tax and the cess is
            ' adjusted by CalRndOffVal.
            If CboBTYPE.SelectedIndex = 1 Then 'Integrated TAXES
                TxtIGST.Text = Math.Round(TxtAMOUNT.Value * GTRate / 100, 2)
                TxtIGST.Text = TxtIGST.Value + Rndoffval(0)
                Rndoffval(0) = CalRndOffVal(TxtIGST.Value, RndTaxOffIndex)
                TxtIGST.Text = TxtIGST.Value + Rndoffval(0)
                Rndoffval(3) = CalRndOffVal(TxtRCESS.Value, RndTaxOffIndex)
                TxtRCESS.Text = TxtRCESS.Value + Rndoffval(3)

                TOTALNAMT = TxtAMOUNT.Value + TxtIGST.Value + TxtRCESS.Value
            Else 'state
                ' The rate is split evenly, e.g. 18% becomes 9% each, so 1000 yields SGST 90 and
                ' CGST 90.
                GTRate /= 2
                TxtSGST.Text = Math.Round(TxtAMOUNT.Value * GTRate / 100, 2)
                TxtCGST.Text = Math.Round(TxtAMOUNT.Value * GTRate / 100, 2)

                Rndoffval(1) = CalRndOffVal(TxtSGST.Value, RndTaxOffIndex)
                TxtSGST.Text = TxtSGST.Value + Rndoffval(1)
                Rndoffval(2) = CalRndOffVal(TxtCGST.Value, RndTaxOffIndex)
                TxtCGST.Text = TxtCGST.Value + Rndoffval(2)
                Rndoffval(3) = CalRndOffVal(TxtRCESS.Value, RndTaxOffIndex)
                TxtRCESS.Text = TxtRCESS.Value + Rndoffval(3)

                TOTALNAMT = TxtAMOUNT.Value + TxtSGST.Value + TxtCGST.Value + TxtRCESS.Value

            End If

            ' The round-off is recomputed from the total unless index 4 is set, in which case the
            ' existing TxtRNDOFF value is kept.
            If cboRndType.SelectedIndex <> 4 Then
                TxtRNDOFF.Text = ConvTextToDecimal(CalRndOffVal(TOTALNAMT, cboRndType.SelectedIndex), TxtRNDOFF.DecimalsPlaces, False, False)
            End If
            TOTALNAMT += TxtRNDOFF.Value
            TxtTOTAL.Text = TOTALNAMT
            ' Categories 1 to 3 are those ViewPartyDetail assigns. TDS uses the total when
            ' GSetupArr(GTDSTYPE) is 1 and the taxable amount otherwise, rounded to whole units,
            ' e.g. 1000 at 2% gives 20. Other categories clear all TDS fields.
            If CboCategory.SelectedIndex = 1 Or CboCategory.SelectedIndex = 2 Or CboCategory.SelectedIndex = 3 Then
                TxtTDS.Text = Math.Round(IIf(GSetupArr(GTDSTYPE) = 1, TxtTOTAL.Value, TxtAMOUNT.Value) * TxtTDSRt.Value / 100, 0)
            Else
                TxtTDSRt.Text = 0
                TxtTDS.Text = 0
                TxtTDSAc.Text = ""
            End If


        End If
    End Sub
    Private Sub DGrdLst_KeyDown(sender As Object, e As KeyEventArgs) Handles DGrdLst.KeyDown
        If DGrdLst.Rows.Count <= 0 Then Exit Sub
        ' Enter opens the record for modification only when BtnMod is enabled.
        If e.KeyCode = Keys.Enter Then
            If BtnMod.Enabled Then
                e.Handled = True
                btnMod_Click(sender, e)
            End If
        ElseIf e.KeyCode = Keys.Tab Then
            ' Tab toggles the current row's mark and is consumed, so focus stays on the grid.
            DGrdLst.CurrentRow.Cells(DgMARK.Name).Value = Not DGrdLst.CurrentRow.Cells(DgMARK.Name).Value
            e.Handled = True
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        ' Every row's mark follows the check box.
        For RCnt As Int32 = 0 To DGrdLst.RowCount - 1 Step 1
            DGrdLst.Item("DgMARK", RCnt).Value = CheckBox1.Checked
        Next
    End Sub

    Public Function PrintReceipt()
        Dim ATOTSALESREC As String = ""
        Dim CHK_To_PRINT As Int32
        ' Spec printing loads the HTML template into filestr; its tail is reused after the loop.
        If PrintOpt.RdSpec.Checked = True Then
            filestr = My.Computer.FileSystem.ReadAllText(BLANKREPORTPATH & "\GSTREPORT\GEXPDET.HTML")
        End If
        For R As Int32 = 0 To DGrdLst.RowCount - 1 Step 1
            Try
                If DGrdLst.Item(DgMARK.Name, R).Value = True Then
                    CHK_To_PRINT = 1
                    ' A page break separates records, but none goes before the first.
                    ATOTSALESREC += IIf(ATOTSALESREC.Trim = "", "", "<BR>" & PAGEBREAK) + PrintReceiptNEW(R)
                End If
            Catch ex As Exception
                ' A failing row is reported with its index, and the loop continues with the next
                ' row.
                MsgBox(Err.Description, MsgBoxStyle.Critical, "B#" & R)
            End Try
        Next
        ' With nothing marked, the user may print the current row instead. Declining, or having no
        ' current row, clears filestr and returns False.
        If CHK_To_PRINT = 0 Then 'no Bill/Receipt Selected
            If Not IsNothing(DGrdLst.CurrentRow) AndAlso MsgBox("You have not selected any expenditure detail !" & vbCrLf & "Do you wish to generate selected Expenditure detail for print ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ATOTSALESREC += PrintReceiptNEW(DGrdLst.CurrentRow.Index)
            Else
                filestr = ""
                ATOTSALESREC = ""
                Return False
            End If
        End If

        'Printing of TOTAL Row for Spec Printing
        If PrintOpt.RdSpec.Checked = True And ATOTSALESREC.Trim <> "" Then
            ' The template's text from "</body>" onward is appended so the combined records form a
            ' closed document, which then replaces filestr.
            ATOTSALESREC += vbCrLf + filestr.Substring(filestr.IndexOf("</body>"))
            filestr = ATOTSALESREC
        End If

        Return True
    End Function
End Class
End Namespace
