' Event handlers and helpers on the purchase/sale form cover three areas: a job-work outward goods
' panel, filtering and reloading the party master grid, and a courier entry panel that saves rows
' to GGOODDET. The job-work panel is loaded from GGOODDET rows linked to the chosen outward entry,
' from another year's database if one is selected. On return, the totals of the ticked rows become
' the challan amount. A courier save first makes sure a header row exists in PSTbName, then
' inserts or updates a detail row keyed by GDetTabID. The shared help button follows whichever
' courier text box last had focus, tracked through TxtCourierF1.
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel

Namespace ValriLio
Partial Public Class GPurcSale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the grid before showing the panel, and disables the goods entry panel so only the
    ''' job-work grid can be used until BtnJWGDetBack_Click enables it again.
    ''' </summary>
    Private Sub BtnJExpGdet_Click(sender As Object, e As EventArgs) Handles BtnJExpGdet.Click
        FillJWGDet()
        PnlGoodEntry.Enabled = False
        PnlJWOutGdet.Visible = True : PnlJWOutGdet.BringToFront()
        DgJWGDet.Focus()
    End Sub
    Private Sub btnfilter_Click(sender As Object, e As EventArgs) Handles btnfilter.Click
        ' The filter matches against the column of the current cell, so with no current cell there
        ' is no column to search and nothing happens.
        If IsNothing(DgPartyMast.CurrentCell) Then Exit Sub
        If TxtPMSearch.Text.Trim <> "" Then
            For I As Integer = 0 To DgPartyMast.RowCount - 1 Step 1
                Try
                    ' The match is a case-insensitive substring test. A row whose cell value is
                    ' Nothing, or which cannot be hidden, raises an error that the empty Catch
                    ' swallows, so that row keeps its visibility.
                    DgPartyMast.Rows(I).Visible = IIf(DgPartyMast.Rows(I).Cells(DgPartyMast.CurrentCell.ColumnIndex).Value.ToString.ToUpper.IndexOf(TxtPMSearch.Text.ToUpper) > -1, True, False)

                Catch
                End Try
            Next I
        Else
            MsgBox("Enter value for Query !")
        End If
    End Sub
    Private Sub btnAll_Click(sender As Object, e As EventArgs) Handles btnAll.Click
        ' Shows every row again after btnfilter_Click has hidden some.
        For I As Integer = 0 To DgPartyMast.RowCount - 1 Step 1
            Try
                DgPartyMast.Rows(I).Visible = True
            Catch
            End Try
        Next I
    End Sub
    Private Sub BtnJWGDetBack_Click(sender As Object, e As EventArgs) Handles BtnJWGDetBack.Click
        Dim mBal As Double = 0
        For I As Integer = 0 To DgJWGDet.RowCount - 1 Step 1
            ' Adds up the total of each ticked row only; for example, ticked rows of 500 and 250
            ' give 750.
            If DgJWGDet.Item(DgJWSel.Name, I).Value Then mBal = mBal + Val(DgJWGDet.Item(DgJWGTot.Name, I).Value)
        Next
        ' When nothing is ticked but a challan amount already exists, the user is asked before it
        ' is cleared. Answering No keeps the existing amount.
        If TxtJEPAmt.Value > 0 And mBal = 0 Then
            If MsgBox("Do you wish to clear Challan Amount ?", MsgBoxStyle.YesNo) = vbNo Then mBal = TxtJEPAmt.Value
        End If
        TxtJEPAmt.Text = mBal
        ' Recalculates the goods totals so they reflect the new challan amount.
        CalcTotGoodsAmt()
        PnlGoodEntry.Enabled = True
        PnlJWOutGdet.Visible = False
        TxtJEPAmt.Focus()
    End Sub

    Private Sub FillJWGDet()
        Try
            ' Clears the grid first so each load rebuilds it completely.
            DgJWGDet.Rows.Clear()
            Dim I As Integer = 0
            ' With no outward entry chosen, the grid is left empty.
            If TxtOWDetail.Text.Trim <> "" Then
                ' Defaults to the shared current-year connection.
                Dim con1 As OleDb.OleDbConnection = structY.Con
                Dim ConOpen As Boolean = False
                Try
                    If Val(cboJWYr.Text) <> CurrYear And Val(cboJWYr.Text) > 0 Then
                        con1 = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GCOMPPATH & "\" & Val(cboJWYr.Text) & "\ACCYEAR.MDB;Jet OLEDB:Database Password=" & RegTool.MstrPswd & ";") : con1.Open() : ConOpen = True
                    End If

                Catch
                    Throw
                End Try
                Dim cmd1 As OleDb.OleDbCommand = Nothing
                Dim dtr1 As OleDb.OleDbDataReader = Nothing
                ' Uses the last element of HelpValues as the SLINK key and restricts rows to the
                ' JOB_OUT flag, ordered by date.
                cmd1 = New OleDb.OleDbCommand("SELECT * FROM GGOODDET WHERE FLAG = " & JOB_OUT & " AND SLINK = " & Val(TxtOWDetail.HelpValues(TxtOWDetail.HelpValues.Length - 1)) & " ORDER BY DATE", con1)
                dtr1 = cmd1.ExecuteReader
                Do While dtr1.Read
                    DgJWGDet.Rows.Add(1)
                    DgJWGDet.Rows(I).Cells("DgJWGSrno").Value = dtr1.Item("SRNO")
                    DgJWGDet.Rows(I).Cells("DgJWGoods").Value = dtr1.Item("Goods")
                    DgJWGDet.Rows(I).Cells("DgJWGoodsnm").Value = dtr1.Item("GNAME")
                    DgJWGDet.Rows(I).Cells("DgJWQty").Value = dtr1.Item("QTY")
                    DgJWGDet.Rows(I).Cells("DgJWRate").Value = dtr1.Item("RATE")
                    DgJWGDet.Rows(I).Cells("DgJWGTot").Value = dtr1.Item("GTOT1")
                    I = I + 1
                Loop : dtr1.Close() : cmd1.Dispose()
                If ConOpen Then con1.Close()
            End If
        Catch
            ' Any failure, including one rethrown from the connection block, is reported only as a
            ' message box.
            MsgBox(Err.Description)
        End Try
        DgJWGDet.Focus()
    End Sub

    Private Sub ChkHalf_CheckedChanged(sender As Object, e As EventArgs) Handles ChkHalf.CheckedChanged
        ' The second-copy option only applies when the half option is ticked, so unticking the
        ' half option also clears it.
        ChkHalf2Copy.Visible = ChkHalf.Checked
        If Not ChkHalf.Checked Then ChkHalf2Copy.Checked = False
    End Sub
    Private Sub CboJWYr_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboJWYr.SelectedIndexChanged
        ' Points the lookup at the chosen year's folder and clears the previous selection, which
        ' belonged to another year.
        TxtOWDetail.DbSourcePath = GCOMPPATH & "\" & Val(cboJWYr.Text)
        TxtOWDetail.Text = ""
    End Sub
    Private Sub TxtPartyNm_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtPartyNm.KeyDown
        ' Space opens the party help, just as the help button does.
        If e.KeyCode = Keys.Space Then BtnPartyHelp_Click(sender, e)
    End Sub
    Private Sub AddColCourier()
        Try
            ' Rebuilds the goods grid with the courier column layout. Any error during column
            ' creation is swallowed, leaving whatever columns were already added.
            DgGoodsDet.Columns.Clear()
            GrdColAdd(DgGoodsDet, "DgDate", "Date", 80, True, True, True, False, True, False, -1, True)
            GrdColAdd(DgGoodsDet, "DgPartyNm", "Party Name", 100, True, True, False, False, True, False, -1, True)
            GrdColAdd(DgGoodsDet, "DgDocNo", "Docket No.", 100, True, True, False, False, True, False, -1, True)
            GrdColAdd(DgGoodsDet, "DgDestin", "Destination", 100, True, True, False, False, True, False, -1, True)
            GrdColAdd(DgGoodsDet, "DgCourierNm", "Courier Name", 100, True, True, False, False, True, False, -1, True)
            GrdColAdd(DgGoodsDet, "DgWeight", "Weight", 100, True, True, False, False, True, False, -1, True)
            GrdColAdd(DgGoodsDet, "DgCharges", "Charges", 100, False, True, False, False, True, False, -1, True)
            GrdColAdd(DgGoodsDet, "DgGSTRate", "GST @", 100, False, True, False, False, True, False, -1, True)
            GrdColAdd(DgGoodsDet, "DgCGST", "CGST", 100, False, True, False, False, True, False, -1, True)
            GrdColAdd(DgGoodsDet, "DgSGST", "SGST", 100, False, True, False, False, True, False, -1, True)
            GrdColAdd(DgGoodsDet, "DgIGST", "IGST", 100, False, True, False, False, True, False, -1, True)
            GrdColAdd(DgGoodsDet, "DgAmtwithtax", "Total", 100, False, True, False, False, True, False, -1, True)
            GrdColAdd(DgGoodsDet, "DgGRem", "Remark", 100, True, True, False, False, True, False, -1, True)
            GrdColAdd(DgGoodsDet, "DgGSRNO", "SRNO", 10, False, True, False, False, True, False, -1, True)
        Catch
        End Try
    End Sub
    Private Sub btnrefBal_Click(sender As Object, e As EventArgs) Handles btnrefBal.Click
        ' Reloads parties of the current PartyTypeID, plus those marked VIEWCS = 'Y'. The first
        ' two branches run the same query, which also fetches the ESRNO, VSRNO, ASRNO and GSRNO
        ' columns.
        If IsGARROLINAccountant Then
            FillGridData(structY.Con, "SELECT PARTYNM,TYPE,PARTYPTY,GSTNO,CLBAL,UDYMREGNO,PAREA,PCITY,ESRNO,VSRNO,ASRNO,GSRNO,SRNO FROM BALANCE WHERE (TYPE = " & PartyTypeID & " OR VIEWCS = 'Y') ORDER BY PARTYNM", DgPartyMast)
        ElseIf IsGARROLINFlag Or IsVelvetiaCall Then
            FillGridData(structY.Con, "SELECT PARTYNM,TYPE,PARTYPTY,GSTNO,CLBAL,UDYMREGNO,PAREA,PCITY,ESRNO,VSRNO,ASRNO,GSRNO,SRNO FROM BALANCE WHERE (TYPE = " & PartyTypeID & " OR VIEWCS = 'Y') ORDER BY PARTYNM", DgPartyMast)
        Else
            FillGridData(structY.Con, "SELECT PARTYNM,TYPE,PARTYPTY,GSTNO,CLBAL,UDYMREGNO,PAREA,PCITY,SRNO FROM BALANCE WHERE (TYPE = " & PartyTypeID & " OR VIEWCS = 'Y') ORDER BY PARTYNM", DgPartyMast)
        End If

        ' Colours are reapplied because the grid has just been repopulated.
        SetUdayamColor()
        DgPartyMast.Focus()
    End Sub

    Private Sub BtnCSave_Click(sender As Object, e As EventArgs) Handles BtnCSave.Click
        Try
            ' Totals are recalculated first, so the saved amounts are current.
            CalcTotGoodsAmt()
            ' When no header exists yet, one is created. It gets an id from GetNextId, is
            ' inserted, and is then filled with date, account and party data. InsertFlag stops a
            ' second insert. This happens before validation, so the header is created even if
            ' validation then fails.
            If PSTabID = 0 Then
                If Not InsertFlag Then
                    PSTabID = GetNextId(structY.Con, PSTbName, -1)
                    DBQuery(structY.Con, "INSERT INTO " & PSTbName & " (SRNO,STATUS,ENTFLAG,ALINK,BILL) VALUES (" & PSTabID & "," & NOCLR & "," & EntType & ",0,'" & TxtBILL.Text.Trim.Replace("'", "''") & "')", True, True, " SRNO=" & PSTabID)
                    DBQuery(structY.Con, "UPDATE " & PSTbName & " SET [DATE] = '" & DtDATE.SetDateInSaveFormat & "',[TRADACC] = " & TradAccId & ",[PARTY] = " & PartyID & ",[TRADENM] = '" & TxtTradAcNm.Text.Replace("'", "''") & "',[PARTYNM] = '" & TxtPartyNm.Text.Replace("'", "''") & "' WHERE [SRNO] = " & PSTabID, False, True, "")
                    InsertFlag = True
                End If
            End If
            If DtCDate.IsBlankDate("", False) Then
                MsgBox("PLEASE ENTER COURIER DATE !", MsgBoxStyle.Information, "ERROR") : DtCDate.Focus()
            ElseIf Not IsValidDate(DtCDate.Text, "01/04/" & CurrYear, "31/03/" & CurrYear + 1) Then
                DtCDate.Focus()
            ElseIf TxtCPartyNm.Text.Trim = "" And GarmFlag Then
                MsgBox("PLEASE ENTER PARTY NAME !", MsgBoxStyle.Information, "ERROR") : TxtCPartyNm.Focus()
            ElseIf TxtCDocNo.Text = "" Then
                MsgBox("PLEASE ENTER DOCKET NO. !", MsgBoxStyle.Information, "ERROR") : TxtCDocNo.Focus()
            ElseIf TxtCCharges.Value = 0 Then
                MsgBox("PLEASE ENTER CHARGES !", MsgBoxStyle.Information, "ERROR") : TxtCCharges.Focus()
            Else
                ' A new entry gets the next GGOODDET id and is linked to the header through SLINK.
                ' In modify mode, GDetTabID already points at the row being edited.
                If Not GModifyFlag Then
                    GDetTabID = GetNextId(structY.Con, "GGOODDET", -1)
                    DBQuery(structY.Con, "INSERT INTO GGOODDET (SRNO,FLAG,TYPE,SLINK) VALUES (" & GDetTabID & "," & GFlag & "," & GType & "," & PSTabID & ")", True, True, " SRNO=" & GDetTabID)
                End If
                ' Existing columns hold the courier data: the destination goes in GCODE, the
                ' courier name in UNITSTR and the weight in BALNO. AMTWITHTAX is charges plus the
                ' three tax amounts; for example, charges of 100 with CGST 9 and SGST 9 store 118.
                DBQuery(structY.Con, "UPDATE GGOODDET SET [DATE] = '" & DtCDate.SetDateInSaveFormat & "',[REFNO] = '" & TxtCDocNo.Text.Trim.Replace("'", "''") & "',[PARTY] = " & PartyID & ",[AGENT] = " & AgentID & ",[GNAME] = '" & TxtCPartyNm.Text.Replace("'", "''") & "',[GCODE] = '" & TxtCDestin.Text.Trim.Replace("'", "''") & "',[UNITSTR] = '" & TxtCCourierNm.Text.Trim.Replace("'", "''") & "',[GSTRATE] = " & TxtCGSTRt.Value & ",[GTEXT1] = '" & TxtCProd.Text.Trim.Replace("'", "''") & "',[GTEXT2] = '" & TxtCPCs.Text.Trim.Replace("'", "''") & "',[PARTYNM] = '" & TxtPartyNm.Text.Replace("'", "''") & "',BALNO = '" & TxtCWeight.Text.Trim.Replace("'", "''") & "',REMARK = '" & TxtCRemark.Text.Trim.Replace("'", "''") & "',GTOT1 = " & TxtCCharges.Value & ",CGSTRT = " & TxtCCGSTRt.Value & ",SGSTRT = " & TxtCSGSTRt.Value & ",IGSTRT = " & TxtCIGSTRt.Value & ",CESSRT = 0,CGST = " & TxtCCGSTAmt.Value & ",SGST = " & TxtCSGSTAmt.Value & ",IGST = " & TxtCIGSTAmt.Value & ",AMTWITHTAX = " & TxtCCharges.Value + TxtCCGSTAmt.Value + TxtCSGSTAmt.Value + TxtCIGSTAmt.Value & " WHERE [SRNO] = " & GDetTabID, False, True, "")
                UpdtDgGoodRow(0, Nothing)
                ' After an edit, control returns to the grid. After a new entry, the panel is
                ' reset for the next one, keeping the date, and the party name too when setup
                ' GGDNOTBLANK is "Y".
                If GModifyFlag Then
                    BtnCBack_Click(sender, e)
                Else
                    Dim mPartyNm As String = TxtCPartyNm.Text
                    Dim mDate As String = DtCDate.Text
                    BTNGNEW_Click(sender, e)
                    If GSetupArr(GGDNOTBLANK) = "Y" Then TxtCPartyNm.Text = mPartyNm
                    DtCDate.Text = mDate
                End If
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub BtnCBack_Click(sender As Object, e As EventArgs) Handles BtnCBack.Click
        ' Recalculates the bill total and clears GDetTabID so no stale detail id carries into the
        ' next entry.
        CalcTotBillAmt()
        GDetTabID = 0
        PnlCourierDet.Visible = False : PnlEntry.Enabled = True
        DgGoodsDet.Focus()
    End Sub
    Private Sub BtnCourierF1_Click(sender As Object, e As EventArgs) Handles BtnCourierF1.Click
        Try
            ' Opens the lookup list for the courier box that last had focus, then returns focus to
            ' that box.
            If Not IsNothing(TxtCourierF1) Then
                Select Case TxtCourierF1.Name
                    Case TxtCPartyNm.Name
                        SetHlp(TxtCPartyNm, SmartText.COURIERPARTY, "COURIER PARTY LIST", "Party", Me, Nothing)
                        TxtCPartyNm.Focus()
                    Case TxtCCourierNm.Name
                        SetHlp(TxtCCourierNm, SmartText.COURIERNAME, "COURIER NAME LIST", "Courier", Me, Nothing)
                        TxtCCourierNm.Focus()
                    Case TxtCDestin.Name
                        SetHlp(TxtCDestin, SmartText.COURIERDESTINATION, "COURIER DESTINATION LIST", "Destination", Me, Nothing)
                        TxtCDestin.Focus()
                End Select
            End If
        Catch
        End Try
    End Sub
    Private Sub TxtCCourierNm_GotFocus(sender As Object, e As EventArgs) Handles TxtCCourierNm.GotFocus
        ' Each courier GotFocus handler moves the shared help button level with its box and
        ' records the box in TxtCourierF1.
        BtnCourierF1.Top = TxtCCourierNm.Top
        TxtCourierF1 = TxtCCourierNm
    End Sub
    Private Sub TxtCPartyNm_GotFocus(sender As Object, e As EventArgs) Handles TxtCPartyNm.GotFocus
        BtnCourierF1.Top = TxtCPartyNm.Top
        TxtCourierF1 = TxtCPartyNm
    End Sub
    Private Sub TxtCDestin_GotFocus(sender As Object, e As EventArgs) Handles TxtCDestin.GotFocus
        BtnCourierF1.Top = TxtCDestin.Top
        TxtCourierF1 = TxtCDestin
    End Sub
    Private Sub TxtCCharges_Leave(sender As Object, e As EventArgs) Handles TxtCGSTRt.Leave, TxtCCharges.Leave
        ' Totals are recalculated whenever the charges or the GST rate box is left.
        CalcTotGoodsAmt()
    End Sub
    Private Sub BtnPartyExpand_Click(sender As Object, e As EventArgs) Handles btnPartyExpand.Click
        ' Switches the party panel between the full grid width and PnlPartyWidth docked against
        ' the right edge with a 5-pixel margin. The button text records the current state.
        If btnPartyExpand.Text = "Expand" Then
            PnlParty.Left = Pnlgrid.Left : PnlParty.Width = Pnlgrid.Width
            DgPartyMast.Width = Pnlgrid.Width - 5
            btnPartyExpand.Text = "Collapse"
        Else
            DgPartyMast.Width = PnlPartyWidth
            PnlParty.Width = PnlPartyWidth
            PnlParty.Left = Me.Width - PnlParty.Width - 5
            btnPartyExpand.Text = "Expand"
        End If
    End Sub

    Private Sub CboRefInvType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboRefInvType.SelectedIndexChanged
        CboRefExFormat.Items.Clear()
        ' The export format choices depend on the invoice type index: 2 or 3 give the IGST export
        ' options, and 7 gives with or without payment. Any other index gives B2B plus B2BUR for
        ' purchase or expenditure, or B2C otherwise.
        If CboRefInvType.SelectedIndex = 2 Or CboRefInvType.SelectedIndex = 3 Then
            CboRefExFormat.Items.Add("Supply Meant For Export On Payment Of IGST")
            CboRefExFormat.Items.Add("Supply Meant For Export Under Bond Or Letter Of Undertaking Without Payment Of IGST")
        ElseIf CboRefInvType.SelectedIndex = 7 Then
            CboRefExFormat.Items.Add("With Payment")
            CboRefExFormat.Items.Add("Without Payment")
        Else
            CboRefExFormat.Items.Add("B2B")
            CboRefExFormat.Items.Add(IIf(RdPurcInv.Checked Or RdExpenditure.Checked, "B2BUR", "B2C"))
        End If
    End Sub

    Private Sub CboRefExFormat_KeyDown(sender As Object, e As KeyEventArgs) Handles CboRefExFormat.KeyDown, CboRefInvType.KeyDown
        ' Keyboard navigation for both combo boxes is handed to ContKyDwn.
        ContKyDwn(sender, e.KeyCode)
    End Sub

End Class
End Namespace
