' Filters and colours the rows of the invoice list grid, and runs a lot (batch) lookup panel plus
' smaller handlers for parties, orders, reports and e-invoices. SetGridDetail colours row i, and
' when an analysis mode is active it may delete that row from DGrdLst. The party radio buttons and
' party text build QPartyStr and then call FillGrid(-1). For the lot lookup, TxtMedBatch focus or
' Space opens the panel through BtnHLotDesc_Click and FillBatchHelp. Enter in DgBatch copies the
' chosen lot back and closes the panel through BtnBacthBack_Click. HlpOpenFlag, BatchId and
' GModifyFlag are shared across these steps.
Imports System.Data.OleDb
Imports myDataGridView
Imports Microsoft.Office.Interop.Excel
Imports Microsoft.Office.Interop
Imports Excel = Microsoft.Office.Interop.Excel
Imports mySWTOOL.melraRel

Namespace ValriLio
Partial Public Class GPurcSale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Colours row i and returns True to keep it or False after removing it. The result starts True
    ''' and only the analysis checks set it to False. An exception anywhere is swallowed, leaving
    ''' the row and the current result as they were.
    ''' </summary>
    Private Function SetGridDetail(ByVal i As Integer) As Boolean
        SetGridDetail = True
        Try
            Dim InDays As Integer = 0
            Try
                ' A failed comparison is swallowed here, so the row keeps its existing colour
                ' rather than aborting the whole method.
                If DGrdLst.Item("DgIUDYMREGNO", i).Value <> "" Then
                    DGrdLst.Rows(i).DefaultCellStyle.BackColor = Color.MintCream
                Else
                    DGrdLst.Rows(i).DefaultCellStyle.BackColor = Color.White
                End If
            Catch
            End Try
            ' Only a BTYPE of 2 shows "I". Every other value, including empty, shows "S".
            DGrdLst.Rows(i).Cells(DgBTYPESTR.Name).Value = IIf(DGrdLst.Rows(i).Cells(DgBTYPE.Name).Value = 2, "I", "S")
            ' A 10-character due date is converted with SetDateInSaveFormat first, and an
            ' 8-character one is passed as is. Any other length leaves DgNDueDays unchanged.
            If Len(DGrdLst.Rows(i).Cells(DgDUE.Name).Value) = 10 Then
                DGrdLst.Rows(i).Cells(DgNDueDays.Name).Value = GetDayDiff(SetDateInSaveFormat(DGrdLst.Rows(i).Cells(DgDUE.Name).Value), DateTodayStr, True)
            ElseIf Len(DGrdLst.Rows(i).Cells(DgDUE.Name).Value) = 8 Then
                DGrdLst.Rows(i).Cells(DgNDueDays.Name).Value = GetDayDiff(DGrdLst.Rows(i).Cells(DgDUE.Name).Value, DateTodayStr, True)
            End If

            If OptionFlag = OPTSALES Then
                If DGrdLst.Rows(i).Cells(DgBOPT.Name).Value = 1 Then
                    DGrdLst.Rows(i).Cells(DgBOPT.Name).Style.BackColor = Color.Brown
                ElseIf DGrdLst.Rows(i).Cells(DgBOPT.Name).Value = 2 Then
                    DGrdLst.Rows(i).Cells(DgBOPT.Name).Style.BackColor = Color.MistyRose
                End If
            End If

            If DGrdLst.Item("DgCan", i).Value = "Y" Then
                DGrdLst.Rows(i).Cells(DgBILL.Name).Style.BackColor = Color.Coral
            Else
                DGrdLst.Rows(i).Cells(DgBILL.Name).Style.BackColor = Color.White
            End If
            ' MistyRose marks a mismatch between a module flag and the row's flag: the flag is on
            ' and the row says "N", or the flag is off and the row says "Y". Because this runs
            ' after the MintCream/White step, it overrides that row colour.
            If (((GarmFlag And DGrdLst.Rows(i).Cells(DgGARMFLG.Name).Value = "N") Or (Tourflag And DGrdLst.Rows(i).Cells(DgTOURFLG.Name).Value = "N")) Or (Logisticflag And DGrdLst.Rows(i).Cells(DgLOGFLG.Name).Value = "N")) Or (CourierFlag And DGrdLst.Rows(i).Cells(DgCOURIER.Name).Value = "N") Then
                DGrdLst.Rows(i).DefaultCellStyle.BackColor = Color.MistyRose
            ElseIf ((Not GarmFlag And DGrdLst.Rows(i).Cells(DgGARMFLG.Name).Value = "Y") Or (Not Tourflag And DGrdLst.Rows(i).Cells(DgTOURFLG.Name).Value = "Y")) Or (Not Logisticflag And DGrdLst.Rows(i).Cells(DgLOGFLG.Name).Value = "Y") Or (Not CourierFlag And DGrdLst.Rows(i).Cells(DgCOURIER.Name).Value = "Y") Then
                DGrdLst.Rows(i).DefaultCellStyle.BackColor = Color.MistyRose
            End If
            ' Rows are dropped only when an analysis mode is set. Under A_AMTPAYREC or
            ' A_AMTPAYRECDUE, a pending amount of zero or less always removes the row.
            If AnalysisFlag > 0 Then
                If ((DGrdLst.Item("DgPendAmt", i).Value <= 0) And (AnalysisFlag = A_AMTPAYREC Or AnalysisFlag = A_AMTPAYRECDUE)) Then
                    SetGridDetail = False
                ElseIf (AnalysisFlag = A_AMTPAYREC Or AnalysisFlag = A_AMTPAYRECDUE) Then
                    ' Choice 1 of cboDue, or the A_AMTPAYRECDUE mode, keeps only rows whose day
                    ' difference is positive. Choice 2 keeps the rest. For example, InDays = 5 is
                    ' kept here but removed under choice 2, and InDays = 0 is the reverse. Rows
                    ' with an empty due date keep True in both cases.
                    If (cboDue.SelectedIndex = 1 Or AnalysisFlag = A_AMTPAYRECDUE) Then
                        If DGrdLst.Item("DgDUE", i).Value <> "" Then
                            If Len(DGrdLst.Item("DgDUE", i).Value) = 10 Then
                                ' Unlike the DgNDueDays step above, any length other than 10 is
                                ' passed unconverted.
                                InDays = GetDayDiff(SetDateInSaveFormat(DGrdLst.Item("DgDUE", i).Value), DateTodayStr, True)
                            Else
                                InDays = GetDayDiff(DGrdLst.Item("DgDUE", i).Value, DateTodayStr, True)
                            End If
                            If InDays > 0 Then
                                SetGridDetail = True
                            Else
                                SetGridDetail = False
                            End If
                        End If
                    ElseIf cboDue.SelectedIndex = 2 Then
                        If DGrdLst.Item("DgDUE", i).Value <> "" Then
                            If Len(DGrdLst.Item("DgDUE", i).Value) = 10 Then
                                InDays = GetDayDiff(SetDateInSaveFormat(DGrdLst.Item("DgDUE", i).Value), DateTodayStr, True)
                            Else
                                InDays = GetDayDiff(DGrdLst.Item("DgDUE", i).Value, DateTodayStr, True)
                            End If
                            If InDays > 0 Then
                                SetGridDetail = False
                            Else
                                SetGridDetail = True
                            End If
                        End If
                    End If
                End If
            End If
            ' After RemoveAt, index i refers to the row that followed, since the grid shifts down.
            If Not SetGridDetail Then
                DGrdLst.Rows.RemoveAt(i)
            End If
        Catch
        End Try
    End Function

    ''' <summary>
    ''' The party type comes from the second-to-last help value of TxtSPartyNm when a name is
    ''' entered. Otherwise it falls back to the form's PartyTypeID.
    ''' </summary>
    Private Sub BtnAddSParty_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnAddSParty.Click
        Party.CloseMe = False
        Party.InvFlag = True
        If TxtSPartyNm.Text.Trim <> "" Then
            Party.PartyTypeID = TxtSPartyNm.HelpValues(TxtSPartyNm.HelpValues.Length - 2)
        Else
            Party.PartyTypeID = PartyTypeID
        End If
        Party.Show()
    End Sub

    ''' <summary>
    ''' Editing needs a selected party. Its last help value is the party id and the second-to-last
    ''' is its type.
    ''' </summary>
    Private Sub BtnEditSParty_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnEditSParty.Click
        If TxtSPartyNm.Text.Trim <> "" Then
            Party.CloseMe = False
            Party.InvFlag = True
            Party.PartyID = TxtSPartyNm.HelpValues(TxtSPartyNm.HelpValues.Length - 1)
            Party.PartyTypeID = TxtSPartyNm.HelpValues(TxtSPartyNm.HelpValues.Length - 2)
            Party.Show()
        End If
    End Sub

    ''' <summary>
    ''' HotKeyPress follows the party panel's visibility, so it is True exactly while PnlParty is
    ''' shown.
    ''' </summary>
    Private Sub PnlParty_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PnlParty.VisibleChanged
        HotKeyPress = PnlParty.Visible
    End Sub

    ''' <summary>
    ''' PrintWithrate is set before the call so it is already in place when ViewReport builds the
    ''' challan.
    ''' </summary>
    Private Sub BtnChalwithRate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnChalwithRate.Click
        PrintWithrate = True
        ViewReport(PRN_GCHALLAN, Me, False, False, False)
    End Sub

    ''' <summary>
    ''' Toggling the section option reruns the invoice-type handler, so both changes share one
    ''' recalculation path.
    ''' </summary>
    Private Sub ChkSec7_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkSec7.CheckedChanged
        CboInvType_SelectedIndexChanged(sender, e)
    End Sub

    ''' <summary>
    ''' This fires when Pnlgrid is re-enabled, for example after BtnAParty_Click disabled it. Totals
    ''' and control states are refreshed only when RetQueryStr is non-empty.
    ''' </summary>
    Private Sub Pnlgrid_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pnlgrid.EnabledChanged
        If Me.Enabled And Pnlgrid.Enabled Then
            If RetQueryStr <> "" Then
                CalLabelTotal()
                DisableCtrl()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The last help value is the order SRNO, and Val turns it into a number before it is joined
    ''' into both lookups. One lookup fills the order number and the other the order date.
    ''' </summary>
    Private Sub TxtOrderHelp_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtOrderHelp.Leave
        If TxtOrderHelp.Text.Trim <> "" Then
            TxtORDNO.Text = GetValue(structY.Con, "SELECT ORDNO FROM GOrdForm WHERE SRNO =" & Val(TxtOrderHelp.HelpValues(TxtOrderHelp.HelpValues.Length - 1)), True)
            DtORDDT.SetDateInShowFormat(GetValue(structY.Con, "SELECT ORDDATE FROM GOrdForm WHERE SRNO =" & Val(TxtOrderHelp.HelpValues(TxtOrderHelp.HelpValues.Length - 1)), True), False)
        End If
    End Sub

    ''' <summary>
    ''' Hides the lot panel and re-enables TxtMedBatch, which BtnHLotDesc_Click disabled. The focus
    ''' call then raises TxtMedBatch_GotFocus.
    ''' </summary>
    Private Sub BtnBacthBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnBacthBack.Click
        PnlBatchHelp.Visible = False
        TxtMedBatch.Enabled = True
        TxtMedBatch.Focus()
    End Sub

    ''' <summary>
    ''' Filters on the column of the current cell with a case-insensitive substring match; for
    ''' example "ab" matches "CAB". A row whose cell fails to read keeps its visibility because the
    ''' error is swallowed per row.
    ''' </summary>
    Private Sub BtnBatchQ_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnBatchQ.Click
        If Not IsNothing(DgBatch.CurrentCell) Then
            If TxtBatchF.Text.Trim <> "" Then
                For i As Integer = 0 To DgBatch.RowCount - 1
                    Try
                        DgBatch.Rows(i).Visible = IIf(DgBatch.Rows(i).Cells(DgBatch.CurrentCell.ColumnIndex).Value.ToString.ToUpper.IndexOf(TxtBatchF.Text.ToUpper) > -1, True, False)
                    Catch
                    End Try
                Next
            Else
                MsgBox("Enter value for Query !")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Makes every lot row visible again, undoing BtnBatchQ_Click.
    ''' </summary>
    Private Sub BtnBatchAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnBatchAll.Click
        For i As Integer = 0 To DgBatch.RowCount - 1
            Try
                DgBatch.Rows(i).Visible = True
            Catch
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Same column-of-current-cell substring filter as BtnBatchQ_Click, applied to DgGoods.
    ''' </summary>
    Private Sub btnGFilter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGFilter.Click
        If Not IsNothing(DgGoods.CurrentCell) Then
            If TxtMSearch.Text.Trim <> "" Then
                For i As Integer = 0 To DgGoods.RowCount - 1
                    Try
                        DgGoods.Rows(i).Visible = IIf(DgGoods.Rows(i).Cells(DgGoods.CurrentCell.ColumnIndex).Value.ToString.ToUpper.IndexOf(TxtMSearch.Text.ToUpper) > -1, True, False)
                    Catch
                    End Try
                Next
            Else
                MsgBox("Enter value for Query !")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Makes every goods row visible again, undoing btnGFilter_Click.
    ''' </summary>
    Private Sub btnGFilterAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGFilterAll.Click
        For i As Integer = 0 To DgGoods.RowCount - 1
            Try
                DgGoods.Rows(i).Visible = True
            Catch
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Acts only once IsFillGrid is set. The grid is refilled only if a party filter was actually
    ''' in force, which avoids a needless reload. PartyHelpID returns to 0, so the next party pick
    ''' starts from the first row.
    ''' </summary>
    Private Sub rdAllPartyInvoice_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdAllPartyInvoice.CheckedChanged
        If IsFillGrid Then
            If RdAAllParty.Checked Then
                txtAInvParty.Enabled = False
                BtnAParty.Enabled = False
                If QPartyStr <> "" Then
                    QPartyStr = ""
                    FillGrid(-1)
                End If
                txtAInvParty.Text = ""
                PartyHelpID = 0
            End If
        End If
    End Sub

    Private Sub rdSelectPartyInvoice_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdSelectPartyInvoice.CheckedChanged
        If rdSelectPartyInvoice.Checked Then
            txtAInvParty.Enabled = True
            BtnAParty.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Focuses the previously chosen party when PartyHelpID is set, otherwise the first row. It
    ''' then shows the party panel and disables Pnlgrid until the panel closes.
    ''' </summary>
    Private Sub BtnAParty_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnAParty.Click
        PartyFilterFlag = True
        IsFillGrid = True
        If PartyHelpID > 0 Then
            DgRowFocus(DgPartyMast, DgPartyMast.Columns(DgPName.Name).Index, DgPartyMast.Columns(DgPSrNo.Name).Index, PartyHelpID)
        ElseIf DgPartyMast.RowCount > 0 Then
            DgPartyMast.CurrentCell = DgPartyMast.Item(DgPName.Name, 0)
        End If
        PnlParty.Visible = True
        PnlParty.BringToFront()
        Pnlgrid.Enabled = False
        DgPartyMast.Focus()
    End Sub

    ''' <summary>
    ''' Builds a filter matching either the typed name or the chosen party id. Single quotes are
    ''' doubled, so A'B becomes 'A''B'. If building with PartyHelpID fails, only the name is
    ''' matched. Clearing the text does not refill the grid.
    ''' </summary>
    Private Sub txtAInvParty_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAInvParty.TextChanged
        If IsFillGrid And rdSelectPartyInvoice.Checked Then
            If txtAInvParty.Text <> "" Then
                Try
                    QPartyStr = " (PARTYNM = '" & Replace(txtAInvParty.Text, "'", "''") & "' OR PARTY =" & PartyHelpID & ")"
                Catch
                    QPartyStr = " PARTYNM = '" & Replace(txtAInvParty.Text, "'", "''") & "'"
                End Try
                FillGrid(-1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' HlpOpenFlag is set so that focus returning to TxtMedBatch does not reopen the panel.
    ''' TxtMedBatch stays disabled while DgBatch has focus.
    ''' </summary>
    Private Sub BtnHLotDesc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnHLotDesc.Click
        HlpOpenFlag = True
        FillBatchHelp()
        PnlBatchHelp.Visible = True
        PnlBatchHelp.BringToFront()
        TxtMedBatch.Enabled = False
        DgBatch.Focus()
    End Sub
    ''' <summary>
    ''' For a new record the lot text is cleared and only lots with BQTY &gt; 0 are listed. When
    ''' modifying, the lot already chosen (BatchId) is also listed even if its quantity is zero. For
    ''' example, a new record with goods 12 gives " WHERE BQTY &gt; 0 AND GOODS = 12".
    ''' </summary>
    Private Sub FillBatchHelp()
        Dim QStr As String = ""
        If Not GModifyFlag Then
            TxtMedBatch.Text = ""
            QStr += " WHERE BQTY > 0"
        Else
            QStr += " WHERE (BQTY > 0 OR SRNO=" & BatchId & ")"
        End If
        If TxtGoodsNm.Text.Trim <> "" Then
            QStr += " AND GOODS = " & GoodsID
        End If
        ' Setups 37 and 38 select different sixth columns, GDATE2 or GTEXT1. Any other setup
        ' leaves both out.
        If GSetupArr(GTAXINV2) = 37 Then
            FillGridData(structY.Con, "SELECT BALNO,BQTY,DESNO,REFNO,GDATE1,GDATE2,GOODS,SRNO FROM GGOODDET" & QStr & " ORDER BY BALNO,DATE", DgBatch)
        ElseIf GSetupArr(GTAXINV2) = 38 Then
            FillGridData(structY.Con, "SELECT BALNO,BQTY,DESNO,REFNO,GDATE1,GTEXT1,GOODS,SRNO FROM GGOODDET" & QStr & " ORDER BY BALNO,DATE", DgBatch)
        Else
            FillGridData(structY.Con, "SELECT BALNO,BQTY,DESNO,REFNO,GOODS,SRNO FROM GGOODDET" & QStr & " ORDER BY BALNO,DATE", DgBatch)
        End If
        ' Reopens on the lot chosen before, if any, otherwise on the first row.
        If BatchId > 0 Then
            DgRowFocus(DgBatch, DgBatch.Columns(DgHBBALNO.Name).Index, DgBatch.Columns(DgHBsrno.Name).Index, BatchId)
        ElseIf DgBatch.RowCount > 0 Then
            DgBatch.CurrentCell = DgBatch.Item(DgHBBALNO.Name, 0)
        End If
    End Sub

    ''' <summary>
    ''' While ShowRecordFlag is set the bill total is not recalculated.
    ''' </summary>
    Private Sub cboRoundTDS_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboRoundTDS.SelectedIndexChanged
        If Not ShowRecordFlag Then
            CalcTotBillAmt()
        End If
    End Sub

    Private Sub txtTransporter_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTransporter.TextChanged
        TxtTransMod.Text = txtTransporter.Text
    End Sub

    Private Sub TxtMedBatch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtMedBatch.KeyDown
        If e.KeyCode = Keys.Space Then
            BtnHLotDesc_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Enter is marked handled so the grid does not also move to the next row. The lot id, its
    ''' balance quantity and its lot number are read from the current row.
    ''' </summary>
    Private Sub DgBatch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DgBatch.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                e.Handled = True
                Try
                    BatchId = Val(DgBatch.CurrentRow.Cells(DgHBsrno.Name).Value)
                    BatchBalQty = Val(DgBatch.CurrentRow.Cells(DgHBQTY.Name).Value)
                    TxtMedBatch.Text = DgBatch.CurrentRow.Cells(DgHBBALNO.Name).Value
                    Try
                        If GSetupArr(GTAXINV2) = 37 Then
                            DtGDate1cs26.Text = SetDateInShowFormat(DgBatch.CurrentRow.Cells(DgHBGDATE1.Name).Value)
                            DtGDate2cs26.Text = SetDateInShowFormat(DgBatch.CurrentRow.Cells(DgHBGDATE2.Name).Value)
                        ElseIf GSetupArr(GTAXINV2) = 38 Then
                            DtGDate1cs26.Text = SetDateInShowFormat(DgBatch.CurrentRow.Cells(DgHBGDATE1.Name).Value)
                            TxtGText1cs27.Text = DgBatch.CurrentRow.Cells(DgHBGDATE2.Name).Value.ToString.Trim
                        End If
                    Catch
                    End Try
                    ' Only new records also copy the lot number and DESNO into the detail fields.
                    ' DESNO goes to DtDATECol or TxtCh3 depending on the GLBL2DATE setup.
                    If Not GModifyFlag Then
                        TxtCh2.Text = DgBatch.CurrentRow.Cells(DgHBBALNO.Name).Value
                        If GSetupArr(GTEXTTILEINV) = "Y" Then
                            If GSetupArr(GLBL2DATE) = "Y" Then
                                DtDATECol.Text = DgBatch.CurrentRow.Cells(DgHDESNO.Name).Value
                            Else
                                TxtCh3.Text = DgBatch.CurrentRow.Cells(DgHDESNO.Name).Value

                            End If
                        End If
                    End If
                Catch
                End Try
                ' Closing through BtnBacthBack_Click runs even if reading the row failed, so the
                ' panel never stays open after Enter.
                BtnBacthBack_Click(sender, e)
            End If
        Catch
        End Try
    End Sub

    Private Sub btneInvoice_Click(sender As System.Object, e As System.EventArgs) Handles btneInvoice.Click
        ' This form is hidden rather than closed before eInvoice opens.
        Me.Hide()
        eInvoice.CallFrmFlag = 1001 'GIVE FLAG FOR CALL FROM Purch or Sales PAGE
        eInvoice.Show()
    End Sub

    ''' <summary>
    ''' The lookup opens automatically only when the lot text is empty, and at most every other
    ''' focus. For example, BtnHLotDesc_Click sets HlpOpenFlag to True and BtnBacthBack_Click
    ''' refocuses an empty box. The flag is then cleared instead of reopening, and the next focus
    ''' opens the panel again.
    ''' </summary>
    Private Sub TxtMedBatch_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtMedBatch.GotFocus
        Try
            If TxtMedBatch.Text.Trim = "" Then
                If Not HlpOpenFlag Then
                    HlpOpenFlag = True
                    BtnHLotDesc_Click(sender, e)
                Else
                    HlpOpenFlag = False
                End If
            End If
        Catch
        End Try
    End Sub

End Class
End Namespace
