' Handles the party side of the cash book form. It opens a party's ledger from the list grid,
' builds a short status string for the selected cash-book row, renumbers cheque numbers in
' sequence, and lets the user pick a party from a help grid. The help, address and auto-number
' panels are overlays: each opening handler shows one panel and disables or hides the one beneath
' it, and the matching back handler reverses that. getUpdtStatus stores CBookID, PartyID, ASrNo,
' GSrNo and PName in form fields, and several upload handlers later read those fields. Those
' handlers therefore act on whatever the last status call or party pick left behind.
Imports System.Data.OleDb
Imports ValriLio.Transactions
Imports ValriLio.Tool
Imports mySWTOOL.melraRel

Namespace ValriLio
Partial Public Class CBook
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the current list row's party into the ledger form, shows it and calls its proceed
    ''' handler directly, as if the user had clicked it. Any error is swallowed, so the user gets no
    ''' message.
    ''' </summary>
    Private Sub btnULED1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnULed1.Click
        Try
            If Not IsNothing(DGrdLst.CurrentRow) Then
                LedgerBook.OptionFlag = LedgerBook.TLEDGERBOOK

                ' The same row is read for the name, id and type, so the ledger's title and its
                ' selected account always match.
                LedgerBook.TxtSelAcc.Text = DGrdLst.Rows(DGrdLst.CurrentRow.Index).Cells(DgPARTYNM.Name).Value
                LedgerBook.SelAcId = DGrdLst.Rows(DGrdLst.CurrentRow.Index).Cells(DgPARTYID.Name).Value
                LedgerBook.SelAcTypeID = DGrdLst.Rows(DGrdLst.CurrentRow.Index).Cells(DgTYPE.Name).Value
                LedgerBook.LblTitle.Text = DGrdLst.Rows(DGrdLst.CurrentRow.Index).Cells(DgPARTYNM.Name).Value
                LedgerBook.Show()

                LedgerBook.BtnProceed_Click(sender, e)
            End If
        Catch
        End Try

    End Sub
#Region "UPDT STATUS"
    ''' <summary>
    ''' Builds a status string only when OptionFlag equals BPAYSLIP_CRECEIVED. Otherwise, or on any
    ''' error, including when there is no current row, it returns an empty string.
    ''' </summary>
    Public Function getUpdtStatus() As String
        Dim retString As String = ""
        Try
            CBookID = DGrdLst.Rows(DGrdLst.CurrentRow.Index).Cells(DgSRNO.Name).Value
            PartyID = DGrdLst.Rows(DGrdLst.CurrentRow.Index).Cells(DgPARTYID.Name).Value
            ' Only the first row of the result is read, so if SRNO matched more than one row the
            ' others would be ignored.
            structY.Cmd = New OleDbCommand("SELECT * FROM CBOOK WHERE SRNO = " & CBookID, structY.Con)
            structY.Dr = structY.Cmd.ExecuteReader()
            structY.Dr.Read()
            ' HasRows reports whether the result has any rows, whatever Read returned, so an empty
            ' result skips every column access below.
            If structY.Dr.HasRows Then
                Dim TempStrU As String
                Dim TempStrI As String
                Try
                    If OptionFlag = Transactions.BPAYSLIP_CRECEIVED Then
                        Try
                            ' If either lookup fails, the catch keeps the previous ASrNo or GSrNo.
                            ' A number left over from an earlier party can then appear in the
                            ' string and in the upload prompts.
                            ASrNo = GetValue(structC.Con, "SELECT D4 FROM PARTY WHERE SRNO = " & PartyID, False).ToString.Trim
                            GSrNo = GetValue(structC.Con, "SELECT D5 FROM PARTY WHERE SRNO = " & PartyID, False).ToString.Trim
                        Catch
                        End Try
                        Try
                            ' Example: EASYTAX and EASYAUDIT are true, ESET is "X", ESRNO is "12",
                            ' and EASYVAT is true with VSRNO "7". This gives "[U] EA(X12)  V7",
                            ' with a double space that the final Trim does not remove because it
                            ' is inside the string.
                            TempStrU = ""

                            TempStrU &= "[U] "
                            ' A null flag column cannot be converted to a Boolean here, so the
                            ' whole string is skipped by the catch and the result stays empty.
                            TempStrU += IIf(structY.Dr("EASYTAX"), "E", "")
                            TempStrU += IIf(structY.Dr("ETDSR"), "T", "")
                            TempStrU += IIf(structY.Dr("EASYAUDIT"), "A", "")
                            TempStrU += IIf(structY.Dr("EASYCMA"), "C", "")

                            ' The bracketed set and number are added only when ESET is not blank
                            ' and at least one of the four letter flags was appended. The And
                            ' operator evaluates both comparisons.
                            TempStrU += IIf(structY.Dr("ESET").ToString.Trim <> "" And TempStrU.Trim <> "[U]", "(" & structY.Dr("ESET").ToString.Trim & structY.Dr("ESRNO").ToString.Trim & ")", "")

                            TempStrU &= " "

                            TempStrU += IIf(structY.Dr("EASYVAT"), " V" & structY.Dr("VSRNO").ToString.Trim, "")
                            TempStrU += IIf(structY.Dr("EASYROC"), " G(" & GSrNo.Trim & ")", "")
                            TempStrU += IIf(structY.Dr("EASYXBRL"), " AC(" & ASrNo.Trim & ")", "")

                            TempStrI = ""

                            TempStrI &= "[I] "
                            TempStrI += IIf(structY.Dr("IEASYTAX"), "E", "")
                            TempStrI += IIf(structY.Dr("IETDSR"), "T", "")
                            TempStrI += IIf(structY.Dr("IEASYAUDIT"), "A", "")
                            TempStrI += IIf(structY.Dr("IEASYCMA"), "C", "")

                            TempStrI += IIf(structY.Dr("ESET").ToString.Trim <> "" And TempStrI.Trim <> "[I]", "(" & structY.Dr("ESET").ToString.Trim & structY.Dr("ESRNO").ToString.Trim & ")", "")

                            TempStrI += IIf(structY.Dr("IEASYVAT"), " V" & structY.Dr("VSRNO").ToString.Trim, "")
                            TempStrI += IIf(structY.Dr("IEASYROC"), " G(" & GSrNo.Trim & ")", "")
                            TempStrI += IIf(structY.Dr("IEASYXBRL"), " AC(" & ASrNo.Trim & ")", "")

                            retString = IIf(TempStrU.Trim <> "[U]", TempStrU.Trim, "") + " " & IIf(TempStrI.Trim <> "[I]", TempStrI.Trim, "")
                            ' PName is refreshed only on this path, and the upload handlers use it
                            ' in their prompts.
                            PName = structY.Dr("PARTYNM").ToString.Trim
                        Catch
                        End Try
                    End If
                Catch
                End Try
            End If
        Catch
        Finally
            ' Releases the command and reader on every path, including when the query throws.
            DisposeCmd(structY.Cmd, structY.Dr, Nothing)
        End Try
        Return retString
    End Function
#End Region

    ''' <summary>
    ''' Hides the grid behind the auto-number panel and puts the cursor in the prefix box.
    ''' </summary>
    Private Sub BtnAutoNo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnAutoNo.Click

        PnlAutoNo.Visible = True
        PnlAutoNo.BringToFront()
        PnlGrid.Visible = False
        txtPrefix.Focus()
    End Sub

    ''' <summary>
    ''' Example: prefix "A", start number 5 and postfix "/X" produce "A5/X", "A6/X" and so on. Each
    ''' number is written to CBOOK.CHQNO and to the Refno of the linked cash ledger entry.
    ''' </summary>
    Private Sub BtnAutoNoOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnAutoNoOK.Click
        Try
            Dim Cmd As OleDbCommand = Nothing
            Dim Dr As OleDbDataReader = Nothing
            Dim Flg As Integer = 0
            Dim StartNo As Integer = CInt(TxtStartNo.Value)
            Dim Num As String = ""
            ' Restricts the run to rows whose Flg equals the form's current OptionFlag.
            Dim SqlStr As String = cmdstr & " WHERE Flg = " & OptionFlag
            ' When the date box is blank, every row with this flag is renumbered; otherwise only
            ' rows on or after that date are. Rows that share a date have no defined order under
            ' ORDER BY DATE alone.
            Cmd = New OleDbCommand(SqlStr & IIf(DtAutoDate.IsBlankDate("", False), "", " AND DATE >= '" & DtAutoDate.SetDateInSaveFormat & "'") & " ORDER BY DATE", structY.Con)
            Dr = Cmd.ExecuteReader()
            Try
                While Dr.Read
                    Num = txtPrefix.Text.Trim & StartNo & txtPostFix.Text.Trim
                    ' Runs while the reader is still open on the same structY connection. Single
                    ' quotes in the number are doubled so the SQL literal stays valid.
                    DBQuery(structY.Con, "UPDATE CBOOK SET CHQNO='" & Num.Replace("'", "''") & "' WHERE SRNO=" & Dr("srno"), True, True, "")

                    ' Ledger rows of type L_CASH whose Link equals this CBOOK SRNO get the same
                    ' number, which keeps the two tables in step.
                    DBQuery(structY.Con, "UPDATE LEDGER SET Refno='" & Num.Replace("'", "''") & "' WHERE EntType=" & L_CASH & " AND Link=" & Dr("srno"), True, True, "")
                    ' The counter rises after both updates, so each row gets the next number in
                    ' the sequence.
                    StartNo += 1
                End While
            Finally
                ' This inner Try starts after ExecuteReader succeeds, so Dr is always set when
                ' this Finally runs.
                Dr.Close()
                Cmd.Dispose()
            End Try
        Catch
            ' Rows updated before an error stay updated, because the grid is still refilled and
            ' the panel closed below.
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
        FillGrid()

        btnAutoBack_Click(sender, e)
    End Sub
    ''' <summary>
    ''' Also called at the end of BtnAutoNoOK_Click to return to the grid.
    ''' </summary>
    Private Sub btnAutoBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAutoBack.Click
        PnlAutoNo.Visible = False
        PnlGrid.Visible = True
        DGrdLst.Focus()
    End Sub

#Region "PARTY ADDRESS"
    ''' <summary>
    ''' Closes the address overlay and re-enables the entry panel it locked.
    ''' </summary>
    Private Sub btnPartyAdrBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPartyAdrBack.Click
        PnlAddDet.SendToBack()
        PnlAddDet.Visible = False
        pnlEntrMain.Enabled = True
    End Sub

    ''' <summary>
    ''' Locks the entry panel while the address panel is open, so the user can only edit address
    ''' fields.
    ''' </summary>
    Private Sub btnPartyAddress_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPartyAddress.Click
        PnlAddDet.Visible = True
        PnlAddDet.BringToFront()
        pnlEntrMain.Enabled = False
        txtbuildno.Focus()
    End Sub
#End Region
#Region "PARTY"


    ''' <summary>
    ''' Selects the row whose SrNo matches an already chosen PartyID; with no party chosen it
    ''' selects the first row. The cash entry panel stays disabled until BtnPartyBack_Click
    ''' re-enables it.
    ''' </summary>
    Private Sub BtnPartyHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPartyHelp.Click
        If PartyID > 0 Then
            DgRowFocus(DgParty, DgParty.Columns(DgPName.Name).Index, DgParty.Columns(DgPSrNo.Name).Index, PartyID)
        ElseIf DgParty.RowCount > 0 Then
            DgParty.CurrentCell = DgParty(DgPName.Name, 0)
        End If
        PnlParty.Visible = True
        PnlParty.BringToFront()
        PnlCashEntry.Enabled = False
        DgParty.Focus()
    End Sub
    ''' <summary>
    ''' HlpOpenFlag stops the help panel from reopening in a loop. The first focus with an empty
    ''' party box opens help and sets the flag. The next time this runs with the box still empty, it
    ''' clears the flag instead of reopening.
    ''' </summary>
    Private Sub CboParty_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        BtnPartyHelp.Visible = True
        If TxtParty.Text.Trim = "" Then
            Try
                If Not HlpOpenFlag Then
                    HlpOpenFlag = True
                    BtnPartyHelp_Click(sender, e)
                Else
                    HlpOpenFlag = False
                End If
            Catch
            End Try

        End If
    End Sub
    ''' <summary>
    ''' Space opens party help from the keyboard.
    ''' </summary>
    Private Sub CboParty_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Space Then
            BtnPartyHelp_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Reloads the party list from BALANCE. Index 0 of the category box means all categories, and
    ''' any other index filters by its text.
    ''' </summary>
    Private Sub btnrefBal_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnrefBal.Click
        FillGridData(Tool.structY.Con, "SELECT PARTYNM,TYPE,PARTYPTY,GSTNO,CLBAL,PAREA,PCITY,SRNO FROM BALANCE " &
                     IIf(cmbPcat.SelectedIndex > 0, " WHERE PARTYPTY='" & cmbPcat.Text.Replace("'", "''") & "'", "") &
                     " ORDER BY PARTYNM", DgParty)
        DgParty.Focus()
    End Sub

#End Region

    ''' <summary>
    ''' Runs only when IsGARROLINFlag or IsVelvetiaCall is set, and does nothing otherwise. The name
    ''' and number come from the on-screen label and text box, not from the status fields.
    ''' </summary>
    Private Sub btnUGST_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUGST.Click
        If IsGARROLINFlag Or IsVelvetiaCall Then
            Dim PName As String = xlblName.Text.Trim
            Dim GRNo As String = txtGSrno.Text.Trim

            If GRNo <> "" Then
                If MsgBox("EASYGST" & vbNewLine & "Would you like to upload file of '" & PName & "' with number '" & GRNo & "' ?",
                          MsgBoxStyle.YesNo, "EASYGST ACTIVATION") = MsgBoxResult.Yes Then
                    UploadGSTFile(GRNo, 2019)
                End If
            Else
                MsgBox("GST SOFTWARE SRNO NOT FOUND !")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the GSrNo and PName fields filled by getUpdtStatus, so it depends on a prior status
    ''' call for the right party.
    ''' </summary>
    Private Sub btnUAGst_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUAGst.Click
        If IsGARROLINFlag Or IsVelvetiaCall Then
            If GSrNo <> "" Then
                If MsgBox("EASYGST" & vbNewLine & "Would you like to upload file of '" & PName & "' with number '" & GSrNo & "' ?",
                          MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    UploadGSTFile(GSrNo, 2019)
                End If
            Else
                MsgBox("GST SRNO NOT FOUND !")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same as btnUAGst_Click, but it uses ASrNo and UploadActFile.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button8.Click
        If IsGARROLINFlag Or IsVelvetiaCall Then
            If ASrNo <> "" Then
                If MsgBox("Would you like to upload file of '" & PName & "' with number '" & ASrNo & "' ?",
                          MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    UploadActFile(ASrNo, 2019)
                End If
            Else
                MsgBox("ACC SRNO NOT FOUND !")
            End If
        End If
    End Sub

    ''' <summary>
    ''' The category index is passed as PartyTypeID only when above 0, so it assumes the list order
    ''' matches the type ids.
    ''' </summary>
    Private Sub BtnPNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPNew.Click
        Party.CloseMe = False
        Party.InvFlag = True
        If cmbPcat.SelectedIndex > 0 Then
            Party.PartyTypeID = cmbPcat.SelectedIndex
        End If
        Party.Show()

    End Sub

    ''' <summary>
    ''' Reads the number from the text box, like btnUGST_Click, but passes a different fixed second
    ''' argument to UploadActFile.
    ''' </summary>
    Private Sub btnUAcc20_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUAcc20.Click
        If IsGARROLINFlag Or IsVelvetiaCall Then
            Dim PName As String = xlblName.Text.Trim
            Dim ASRNo As String = txtASrno.Text.Trim
            If ASRNo <> "" Then
                If MsgBox("Would you like to upload file of '" & PName & "' with number '" & ASRNo & "' ?",
                          MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    UploadActFile(ASRNo, 2020)
                End If
            Else
                MsgBox("ACC SRNO NOT FOUND !")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same as btnUGST_Click except for the fixed second argument passed to UploadGSTFile.
    ''' </summary>
    Private Sub btnUGST20_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUGST20.Click
        If IsGARROLINFlag Or IsVelvetiaCall Then
            Dim PName As String = xlblName.Text.Trim
            Dim GRNo As String = txtGSrno.Text.Trim

            If GRNo <> "" Then
                If MsgBox("EASYGST" & vbNewLine & "Would you like to upload file of '" & PName & "' with number '" & GRNo & "' ?",
                          MsgBoxStyle.YesNo, "EASYGST ACTIVATION") = MsgBoxResult.Yes Then
                    UploadGSTFile(GRNo, 2020)
                End If
            Else
                MsgBox("GST SOFTWARE SRNO NOT FOUND !")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same as Button8_Click except for the fixed second argument.
    ''' </summary>
    Private Sub btnUAcc201_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUAcc201.Click
        If IsGARROLINFlag Or IsVelvetiaCall Then
            If ASrNo <> "" Then
                If MsgBox("Would you like to upload file of '" & PName & "' with number '" & ASrNo & "' ?",
                          MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    UploadActFile(ASrNo, 2020)
                End If
            Else
                MsgBox("ACC SRNO NOT FOUND !")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same as btnUAGst_Click except for the fixed second argument.
    ''' </summary>
    Private Sub btnUGST21_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUGST21.Click
        If IsGARROLINFlag Or IsVelvetiaCall Then
            If GSrNo <> "" Then
                If MsgBox("EASYGST" & vbNewLine & "Would you like to upload file of '" & PName & "' with number '" & GSrNo & "' ?",
                          MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    UploadGSTFile(GSrNo, 2020)
                End If
            Else
                MsgBox("GST SRNO NOT FOUND !")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the party form on the selected row's id and type for editing. Nothing happens when the
    ''' grid has no current row.
    ''' </summary>
    Private Sub BtnPMod_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPMod.Click
        If Not IsNothing(DgParty.CurrentRow) Then
            Party.CloseMe = False
            Party.InvFlag = True
            Party.PartyID = DgParty.CurrentRow.Cells(DgPSrNo.Name).Value
            Party.PartyTypeID = DgParty.CurrentRow.Cells(DgPType.Name).Value
            Party.Show()
        End If
    End Sub

    ''' <summary>
    ''' Uses the same query as btnrefBal_Click, so changing the category refreshes the list at once.
    ''' </summary>
    Private Sub CmbPCat_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPcat.SelectedIndexChanged
        FillGridData(Tool.structY.Con, "SELECT PARTYNM,TYPE,PARTYPTY,GSTNO,CLBAL,PAREA,PCITY,SRNO FROM BALANCE " &
                     IIf(cmbPcat.SelectedIndex > 0, " WHERE PARTYPTY='" & cmbPcat.Text.Replace("'", "''") & "'", "") &
                     " ORDER BY PARTYNM", DgParty)
    End Sub

    ''' <summary>
    ''' Enter stores the selected party's id, type and type text, then fills the party box of
    ''' whichever panel is visible, with cash entry taking priority. Escape closes without choosing.
    ''' Errors, such as when there is no current row, are swallowed.
    ''' </summary>
    Private Sub DgParty_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DgParty.KeyDown
        Try
            If PnlCashEntry.Visible Or PnlGrid.Visible Then
                If e.KeyCode = Keys.Enter Then
                    e.Handled = True
                    PartyID = DgParty.CurrentRow.Cells(DgPSrNo.Name).Value
                    PType = DgParty.CurrentRow.Cells(DgPType.Name).Value
                    PTypeStr = DgParty.CurrentRow.Cells(DgPTypeStr.Name).Value
                    If PnlCashEntry.Visible Then
                        TxtParty.Text = DgParty.CurrentRow.Cells(DgPName.Name).Value
                    ElseIf PnlGrid.Visible Then
                        TxtAParty.Text = DgParty.CurrentRow.Cells(DgPName.Name).Value
                    End If
                    BtnPartyBack_Click(sender, e)
                ElseIf e.KeyCode = Keys.Escape Then
                    BtnPartyBack_Click(sender, e)
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Resetting the category to 0 can raise CmbPCat_SelectedIndexChanged, which reloads the
    ''' unfiltered list for the next time help opens.
    ''' </summary>
    Private Sub BtnPartyBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPartyBack.Click
        TxtMSearch.Text = ""
        PnlParty.Visible = False
        If PnlCashEntry.Visible Then
            cmbPcat.SelectedIndex = 0
            PnlCashEntry.Enabled = True
            TxtParty.Focus()
        Else
            PnlGrid.Enabled = True
            TxtAParty.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Hides every row whose value in the current cell's column does not contain the search text,
    ''' ignoring case. A row that throws while being tested, for example on a null value, keeps its
    ''' previous visibility.
    ''' </summary>
    Private Sub btnfilter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnfilter.Click
        If Not IsNothing(DgParty.CurrentCell) Then
            If TxtMSearch.Text.Trim <> "" Then
                For colrow As Integer = 0 To DgParty.RowCount - 1
                    Try
                        DgParty.Rows(colrow).Visible = IIf(DgParty.Rows(colrow).Cells(DgParty.CurrentCell.ColumnIndex).Value.ToString.ToUpper.IndexOf(TxtMSearch.Text.ToUpper) > -1, True, False)
                    Catch
                    End Try
                Next
            Else
                MsgBox("Enter value for Query !")
            End If
        End If
    End Sub

End Class

End Namespace
