' Event handlers for the sale/purchase entry form: note-type radio buttons, list filters, the
' party list panel and invoice lookup. The Debit/Credit note handler sets up the party grid query,
' the invoice help source and GFlag/Gcmdstr. The filter combos each rebuild one SQL condition
' string (MonthCondStr, BTypeCondStr, InvTypeCondStr, ExFormatCondStr) and refresh the list with
' FillGrid(-1), but only once IsFillGrid is True. The party panel disables PnlEntry or Pnlgrid
' while open, and BtnPMBack_Click turns it back on. PartyFilterFlag decides whether a picked party
' fills the entry (PartyID) or the list filter (PartyHelpID).
Namespace ValriLio
Partial Public Class GPurcSale
    Inherits System.Windows.Forms.Form

    Public CloseMe As Boolean
    ''' <summary>
    ''' While False, the filter combo handlers return at once, so changing their index neither
    ''' rebuilds a condition nor refreshes the grid.
    ''' </summary>
    Private IsFillGrid As Boolean
    ''' <summary>
    ''' Party type passed to the Party form for new entries and used to filter the party grid by
    ''' registration type; BtnPMNew_Click refreshes it from the current grid row.
    ''' </summary>
    Private PartyTypeID As Integer
    ''' <summary>
    ''' Query on GGOODDET built from GFlag each time the note type changes.
    ''' </summary>
    Private Gcmdstr As String
    Private GType As Integer
    ''' <summary>
    ''' Flips on each focus of an empty party name box, so the party list opens on one focus and not
    ''' the next; BtnPMBack_Click clears it when no party was chosen.
    ''' </summary>
    Private HlpOpenFlag As Boolean
    ''' <summary>
    ''' True when the party panel was opened to choose a list filter party rather than the entry
    ''' party.
    ''' </summary>
    Private PartyFilterFlag As Boolean

    ''' <summary>
    ''' Acts only for debit and credit notes: it picks the party rows, invoice help table and return
    ''' flags that match the checked source.
    ''' </summary>
    Private Sub RdPurcInv_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdSaleInv.CheckedChanged, RdPurcInv.CheckedChanged, RdExpenditure.CheckedChanged
        If OptionFlag = OPTDEBITNOTE Or OptionFlag = OPTCREDITNOTE Then
            ' The AP rate controls show only for sale invoices; the ITC controls below are shown
            ' for exactly the opposite cases.
            LblAPRate.Visible = IIf(RdPurcInv.Checked Or Me.RdExpenditure.Checked, False, True)
            CboAPRate.Visible = IIf(RdPurcInv.Checked Or Me.RdExpenditure.Checked, False, True)

            TxtInvHelp.Text = ""
            TxtTradAcNm.Text = ""
            TxtTradAcNm.DbCondition = IIf(RdPurcInv.Checked, "TYPE=" & T_PURCHASERETURN, "TYPE=" & T_SALESRETURN)
            TxtPartyNm.Text = ""

            If Me.RdExpenditure.Checked Then
                ' Expenditure notes may be against any balance row except expense and fixed-asset
                ' accounts, because those accounts belong in the trading account box instead.
                Call FillGridData(structY.Con, "SELECT PARTYNM,TYPE,PARTYPTY,GSTNO,CLBAL,PAREA,PCITY,SRNO" & _
                                    " FROM BALANCE" & _
                                    " WHERE TYPE <> " & T_EXPENSE & _
                                    " AND TYPE <> " & T_FIXEDASSET & _
                                    " ORDER BY PARTYNM", Me.DgPartyMast)
                TxtInvHelp.DbTableName = "GEXPENDITURE"
                TxtInvHelp.DbFieldNames = New String() {"DOCNO", "DOCDATE", "TOTAL", "PARTYNM", "PARTYCT", _
                                                        "EXPENDNM", "CATEGORY", _
                                                        "EXTYPE", _
                                                        "PARTY", "BTYPE", "EXPENDID", "SRNO"}
                ' A width of 1 hides the last four columns while keeping them in HelpValues;
                ' TxtInvHelp_Leave reads index 8 (PARTY), 9 (BTYPE) and 10 (EXPENDID).
                TxtInvHelp.DbFieldWidth = New Integer() {100 * DGCELLWIDTHRATIO, 75 * DGCELLWIDTHRATIO, 100 * DGCELLWIDTHRATIO, _
                                                         100 * DGCELLWIDTHRATIO, 100 * DGCELLWIDTHRATIO, 100 * DGCELLWIDTHRATIO, _
                                                         120 * DGCELLWIDTHRATIO, 100 * DGCELLWIDTHRATIO, 1, 1, 1, 1}
                TxtInvHelp.DbGridHeadText = New String() {"Document No.", "Date", "Amount", "Party", "City", _
                                                          "Expenditure", "Category", _
                                                          "ExType", "party", "btype", "EXPENDID", "Srno"}
                ' Once a party is chosen, the help lists only that party's documents.
                If PartyID > 0 Then
                    TxtInvHelp.DbCondition = "PARTY=" & PartyID
                Else
                    TxtInvHelp.DbCondition = ""
                End If

                Me.LblTRADACC.Text = "Exp./Capital Exp. a/c"

                ' For expenditure, the account box lists expense or fixed-asset accounts.
                TxtTradAcNm.DbCondition = " (TYPE = " & T_EXPENSE & " OR TYPE = " & T_FIXEDASSET & ")"


            Else
                ' Purchase lists suppliers and sale lists customers, plus any row flagged VIEWCS =
                ' 'Y'.
                Call FillGridData(structY.Con, "SELECT PARTYNM,TYPE,PARTYPTY,GSTNO,CLBAL,PAREA,PCITY,SRNO" & _
                                    " FROM BALANCE" & _
                                    " WHERE " & IIf(RdPurcInv.Checked, "TYPE=" & T_SUPPLIER, "TYPE=" & T_CUSTOMER) & " OR VIEWCS = 'Y'" & _
                                    " ORDER BY PARTYNM", Me.DgPartyMast)

                TxtInvHelp.DbTableName = IIf(RdPurcInv.Checked, "GPURCH", "GSALE")
                TxtInvHelp.DbFieldNames = New String() {"BILL", "DATE", "AMOUNT", "PARTYNM", "PARTYCT", _
                                                        "EXFORMAT", "CATEGORY", _
                                                        "INVCTYPE", _
                                                        "PARTY", "BTYPE", "SRNO"}
                ' Same hidden-column layout as above, but here index 10 is SRNO, which the leave
                ' handler reads only for expenditure.
                TxtInvHelp.DbFieldWidth = New Integer() {100 * DGCELLWIDTHRATIO, 75 * DGCELLWIDTHRATIO, 100 * DGCELLWIDTHRATIO, _
                                                         100 * DGCELLWIDTHRATIO, 100 * DGCELLWIDTHRATIO, 100 * DGCELLWIDTHRATIO, _
                                                         120 * DGCELLWIDTHRATIO, 100 * DGCELLWIDTHRATIO, 1, 1, 1}
                TxtInvHelp.DbGridHeadText = New String() {"Invoice No.", "Date", "Amount", "Party", "City", _
                                                          "Type", "Category", _
                                                          "InvcType", "party", "btype", "Srno"}
                If PartyID > 0 Then
                    ' Cancelled invoices (CNCLFLG = 'Y') are never offered for a note.
                    TxtInvHelp.DbCondition = "CNCLFLG <> 'Y' AND PARTY=" & PartyID
                Else
                    TxtInvHelp.DbCondition = "CNCLFLG <> 'Y'"
                End If

                Me.LblTRADACC.Text = "Trading a/c"

                TxtTradAcNm.DbCondition = IIf(RdPurcInv.Checked, "TYPE=" & T_PURCHASERETURN, "TYPE=" & T_SALESRETURN)
            End If

            ' Credit notes give G_IN and debit notes G_OUT. A sale source gives RET_SALE, and a
            ' purchase or expenditure source gives RET_PURC. For example, a debit note on an
            ' expenditure gives G_OUT/RET_PURC. The last two branches apply when no radio button
            ' is checked.
            If RdSaleInv.Checked And OptionFlag = OPTCREDITNOTE Then
                GType = G_IN
                GFlag = RET_SALE
            ElseIf (RdPurcInv.Checked Or RdExpenditure.Checked) And OptionFlag = OPTCREDITNOTE Then
                GType = G_IN
                GFlag = RET_PURC
            ElseIf RdSaleInv.Checked And OptionFlag = OPTDEBITNOTE Then
                GType = G_OUT
                GFlag = RET_SALE
            ElseIf (RdPurcInv.Checked Or RdExpenditure.Checked) And OptionFlag = OPTDEBITNOTE Then
                GType = G_OUT
                GFlag = RET_PURC
            ElseIf OptionFlag = OPTCREDITNOTE Then
                GType = G_IN
                GFlag = RET_SALE
            ElseIf OptionFlag = OPTDEBITNOTE Then
                GType = G_OUT
                GFlag = RET_PURC
            End If
            Gcmdstr = "SELECT * FROM GGOODDET WHERE FLAG = " & GFlag

            If OptionFlag = OPTDEBITNOTE Or OptionFlag = OPTCREDITNOTE Then
                LblITC.Visible = IIf(RdPurcInv.Checked Or Me.RdExpenditure.Checked, True, False)
                CboITC.Visible = IIf(RdPurcInv.Checked Or Me.RdExpenditure.Checked, True, False)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Index 0 clears the filter, 1–12 are single months starting from April, 13–16 are quarters
    ''' and 17 is today.
    ''' </summary>
    Private Sub CboMonth_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboMonth.SelectedIndexChanged
        If IsFillGrid = False Then Exit Sub
        MonthCondStr = ""
        If CboMonth.SelectedIndex > 0 Then
            If CboMonth.SelectedIndex = 13 Then
                MonthCondStr = " AND (CMONTH = 4 OR CMONTH = 5 OR CMONTH = 6)"
            ElseIf CboMonth.SelectedIndex = 14 Then
                MonthCondStr = " AND (CMONTH = 7 OR CMONTH = 8 OR CMONTH = 9)"
            ElseIf CboMonth.SelectedIndex = 15 Then
                MonthCondStr = " AND (CMONTH = 10 OR CMONTH = 11 OR CMONTH = 12)"
            ElseIf CboMonth.SelectedIndex = 16 Then
                MonthCondStr = " AND (CMONTH = 1 OR CMONTH = 2 OR CMONTH = 3)"
            ElseIf CboMonth.SelectedIndex = 17 Then
                ' Today's date is converted to the stored format and compared with VAL(DATE).
                MonthCondStr = " AND VAL(DATE)=" & SetDateInSaveFormat(CStr(GetDateInEntryFormat(Now.Date, True)))
            Else
                ' Indexes 1–9 add 3 (1→4, 9→12). Indexes 10–12 have index-1 > 8, so they subtract
                ' 9 (10→1, 12→3).
                MonthCondStr = " AND CMONTH = " & (CboMonth.SelectedIndex + IIf(CboMonth.SelectedIndex - 1 > 8, -9, 3))
            End If
        End If
        ' -1 is passed to FillGrid after every filter change, together with the condition strings
        ' set above.
        FillGrid(-1)
    End Sub

    Private Sub CboFBType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboFBType.SelectedIndexChanged
        If IsFillGrid = False Then Exit Sub
        BTypeCondStr = ""
        If CboFBType.SelectedIndex > 0 Then
            ' The stored btype must equal the combo index, so the item order must follow the code
            ' values.
            BTypeCondStr = " AND btype = " & CboFBType.SelectedIndex
        End If
        FillGrid(-1)
    End Sub

    Private Sub CboFInvType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboFInvType.SelectedIndexChanged
        If IsFillGrid = False Then Exit Sub
        InvTypeCondStr = ""
        If CboFInvType.SelectedIndex > 0 Then
            ' Same rule as btype: the INVCTYPE code must equal the list position.
            InvTypeCondStr = " AND INVCTYPE = " & CboFInvType.SelectedIndex
        End If
        FillGrid(-1)
    End Sub

    ''' <summary>
    ''' For new entries only, the chosen document's party name, party id and bill type are copied
    ''' into the entry form. An expenditure also sets its account from EXPENDID, and a failure there
    ''' is ignored. Any other failure, such as CInt on a non-numeric party value, is shown in a
    ''' message box.
    ''' </summary>
    Private Sub TxtInvHelp_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtInvHelp.Leave
        Try
            If TxtInvHelp.Text.Trim <> "" Then
                If ModifyFlag = False Then
                    TxtPartyNm.Text = TxtInvHelp.HelpValues(3)
                    PartyID = CInt(TxtInvHelp.HelpValues(8))
                    ViewPartyDetail()
                    CboBTYPE.SelectedIndex = Val(TxtInvHelp.HelpValues(9))
                    Try
                        If RdExpenditure.Checked = True Then
                            TxtTradAcNm.SetHelpValue(CInt(TxtInvHelp.HelpValues(10)))
                        End If
                    Catch
                    End Try
                End If
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub CboFExFormat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboFExFormat.SelectedIndexChanged
        If IsFillGrid = False Then Exit Sub
        ExFormatCondStr = ""
        If CboFExFormat.SelectedIndex > 0 Then
            ' For sales, indexes 3 and 4 split B2C invoices by a 250000 amount limit and leave out
            ' invoice types 3, 5, 6 and 7. Index 4 takes btype 1, or btype 2 up to the limit.
            ' Index 3 takes btype 2 above it, so btype 2 at 300000 falls under index 3.
            If OptionFlag = OPTSALES And (CboFExFormat.SelectedIndex = 3 Or CboFExFormat.SelectedIndex = 4) Then
                ExFormatCondStr = " AND EXFORMAT = 'B2C' AND InvcType<>3 AND InvcType<>5 AND InvcType<>6 AND InvcType<>7"
                If CboFExFormat.SelectedIndex = 4 Then
                    ExFormatCondStr &= " AND (btype= 1 OR (btype= 2 AND AMOUNT <=" & 250000 & "))"
                Else
                    ExFormatCondStr &= " AND btype= 2 AND AMOUNT > " & 250000
                End If

            Else
                ' Other choices match EXFORMAT to the combo text, with single quotes doubled so
                ' the SQL literal stays intact.
                ExFormatCondStr = " AND EXFORMAT = '" & Replace(CboFExFormat.Text, "'", "''") & "'"
            End If
        End If
        FillGrid(-1)
    End Sub

    ''' <summary>
    ''' Checking uses the configured cash purchase or cash sales account as the party, but only when
    ''' one is set (&gt; 0); it fills the place with the company state if blank. Unchecking only
    ''' hides the panel and leaves PartyID as it is.
    ''' </summary>
    Private Sub ChkPCash_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkPCash.CheckedChanged
        PnlCash.Visible = False
        If ChkPCash.Checked = True Then
            If GstTool.GSetupArr(IIf(OptionFlag = OPTPURCHASE, GstTool.GCASHPURCAC, GstTool.GCASHSALESAC)) > 0 Then
                PartyID = GstTool.GSetupArr(IIf(OptionFlag = OPTPURCHASE, GstTool.GCASHPURCAC, GstTool.GCASHSALESAC))
                ViewPartyDetail()
                PnlCash.Visible = True
                PnlCash.BringToFront()
                If cboPplace.Text.Trim = "" Then cboPplace.Text = Tool.CompArr(Tool.CSTATE)
            End If
        End If
    End Sub

    Private Sub BtnPMNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPMNew.Click
        Party.CloseMe = False
        Party.InvFlag = True
        ' Without a current row, the previous PartyTypeID is reused for the new party.
        If Not IsNothing(Me.DgPartyMast.CurrentRow) Then PartyTypeID = CInt(Me.DgPartyMast.CurrentRow.Cells(DgPType.Name).Value)
        ' PartyID 0 opens the Party form for a new record.
        Party.PartyID = 0
        Party.PartyTypeID = PartyTypeID
        Party.Show()
    End Sub

    Private Sub BtnPMMod_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPMMod.Click
        If Not IsNothing(Me.DgPartyMast.CurrentRow) Then
            Party.CloseMe = False
            Party.InvFlag = True
            ' Opens the Party form on the highlighted row's record, keeping its type.
            Party.PartyID = CInt(Me.DgPartyMast.CurrentRow.Cells(DgPSrNo.Name).Value)
            Party.PartyTypeID = CInt(Me.DgPartyMast.CurrentRow.Cells(DgPType.Name).Value)
            Party.Show()
        End If
    End Sub

    ''' <summary>
    ''' Sends the highlighted row either to the list filter or to the entry, then closes the panel.
    ''' With no current row the cast throws, and the caller's Try swallows it.
    ''' </summary>
    Private Sub PartySelection(ByRef sender, ByRef e)
        If PartyFilterFlag = True Then
            PartyHelpID = CInt(DgPartyMast.CurrentRow.Cells(DgPSrNo.Name).Value)
            txtAInvParty.Text = GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & PartyHelpID, True)
        Else
            PartyID = CInt(DgPartyMast.CurrentRow.Cells(DgPSrNo.Name).Value)
            ViewPartyDetail()
        End If
        BtnPMBack_Click(sender, e)
    End Sub

    Private Sub DgPartyMast_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DgPartyMast.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                PartySelection(sender, e)
            ElseIf e.KeyCode = Keys.Escape Then
                e.Handled = True
                BtnPMBack_Click(sender, e)
            End If
        Catch
        End Try
    End Sub

    Private Sub BtnPMBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPMBack.Click
        ' Hides the party panel and turns back on whichever panel BtnPartyHelp_Click or the filter
        ' caller disabled.
        PnlParty.Visible = False
        TxtMSearch.Text = ""
        If PartyFilterFlag = True Then
            PartyFilterFlag = False
            Me.Pnlgrid.Enabled = True
        Else
            PnlEntry.Enabled = True
            ' Clearing the flag lets the next focus on an empty name box reopen the list.
            If TxtPartyNm.Text.Trim = "" Then HlpOpenFlag = False
            CboBTYPE.Focus()
        End If
    End Sub

    Private Sub BtnPartyHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPartyHelp.Click

        ' Moves the grid to the current party if there is one, otherwise to the first row.
        If PartyID > 0 Then
            DgRowFocus(Me.DgPartyMast, Me.DgPartyMast.Columns(DgPName.Name).Index, Me.DgPartyMast.Columns(DgPSrNo.Name).Index, PartyID)
        ElseIf Me.DgPartyMast.RowCount > 0 Then
            Me.DgPartyMast.CurrentCell = Me.DgPartyMast.Item(DgPName.Name, 0)
        End If
        PnlParty.Visible = True
        PnlParty.BringToFront()
        TxtPMSearch.Text = ""
        ' Entry is locked so that only the party list takes input until BtnPMBack_Click.
        PnlEntry.Enabled = False
        DgPartyMast.Focus()
    End Sub

    Private Sub TxtPartyNm_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPartyNm.GotFocus
        If TxtPartyNm.Text.Trim = "" Then
            Try
                If HlpOpenFlag = False Then
                    HlpOpenFlag = True
                    BtnPartyHelp_Click(sender, e)
                Else
                    HlpOpenFlag = False
                End If
            Catch
                'Do Nothing
            End Try
        End If
        lblHelpPrompt.Visible = True
        lblHelpPrompt.Text = "Press 'spacebar' key or click on help button to open party list"
    End Sub

    Private Sub CboGRegType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboGRegType.SelectedIndexChanged
        Dim gstrattid As String = ""
        ' Index 0 shows all; index n filters on GREGID n-1, so index 2 gives GREGID = 1.
        gstrattid = IIf(CboGRegType.SelectedIndex > 0, " AND GREGID = " & (CboGRegType.SelectedIndex - 1), "")
        If IsGARROLINAccountant Then
            ' Both flagged cases use the same query with the extra ESRNO, VSRNO, ASRNO and GSRNO
            ' columns; otherwise those columns are left out.
            Call FillGridData(structY.Con, "SELECT PARTYNM,TYPE,PARTYPTY,GSTNO,CLBAL,UDYMREGNO,PAREA,PCITY,ESRNO,VSRNO,ASRNO,GSRNO,SRNO" & _
                                   " FROM BALANCE" & _
                                   " WHERE (TYPE = " & PartyTypeID & " OR VIEWCS = 'Y')" & gstrattid & _
                                   " ORDER BY PARTYNM", Me.DgPartyMast)
        Else
            If IsGARROLINFlag Or IsVelvetiaCall Then
                Call FillGridData(structY.Con, "SELECT PARTYNM,TYPE,PARTYPTY,GSTNO,CLBAL,UDYMREGNO,PAREA,PCITY,ESRNO,VSRNO,ASRNO,GSRNO,SRNO" & _
                                   " FROM BALANCE" & _
                                   " WHERE (TYPE = " & PartyTypeID & " OR VIEWCS = 'Y')" & gstrattid & _
                                   " ORDER BY PARTYNM", Me.DgPartyMast)
            Else
                Call FillGridData(structY.Con, "SELECT PARTYNM,TYPE,PARTYPTY,GSTNO,CLBAL,UDYMREGNO,PAREA,PCITY,SRNO" & _
                                       " FROM BALANCE" & _
                                       " WHERE (TYPE = " & PartyTypeID & " OR VIEWCS = 'Y')" & gstrattid & _
                                       " ORDER BY PARTYNM", Me.DgPartyMast)
            End If
        End If
        ' Row colours are applied again because the refill replaces every row.
        SetUdayamColor()
    End Sub

    Private Sub cboPplace_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPplace.Leave
        ' The party details are refreshed with the newly entered place.
        ViewPartyDetail()
    End Sub

End Class
End Namespace
