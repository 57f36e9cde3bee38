' Drives a party-selection help panel and the options of a bill-due / MSME report on a form. Radio
' buttons and checkboxes enable or reveal the agent, party and interest fields. The party grid
' lets the user tick one or more parties, and the ticked rows are summarised back into whichever
' party textbox opened the panel, chosen by whether PnlDueLetter is visible. HlpOpenFlag is shared
' by the help buttons and the GotFocus handlers so that focus returning to an empty textbox does
' not reopen the panel. PrintMSMEReg builds an HTML register of bills from GPURCH or GSALE,
' filtered by the same agent, ticked parties and date range, with a 45-day due date for each bill.
Imports System.Data.OleDb


Namespace ValriLio
Partial Public Class GPSREG
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The agent check runs before the party check, so when both are missing only the agent prompt
    ''' appears. EntOption equal to REP_MSME selects PRN_MSME, and any other value selects
    ''' PRN_BILLDUE.
    ''' </summary>
    Private Sub BtnPrintDue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrintDue.Click
        Try
            If ChkAgent.Checked And TxtDAgent.Text.Trim = "" Then
                MsgBox("PLEASE SELECT AGENT !", MsgBoxStyle.Information)
                TxtDAgent.Focus()
            ElseIf RdSingleP.Checked And TxtDParty.Text.Trim = "" Then
                MsgBox("PLEASE SELECT PARTY !", MsgBoxStyle.Information)
                TxtDParty.Focus()
            Else
                If EntOption = REP_MSME Then
                    ViewReport(PRN_MSME, Me, True, False, False)
                Else
                    ViewReport(PRN_BILLDUE, Me, True, False, False)
                End If
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' The agent textbox can be used only while the agent filter is ticked.
    ''' </summary>
    Private Sub ChkAgent_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkAgent.CheckedChanged
        TxtDAgent.Enabled = ChkAgent.Checked
    End Sub

    Private Sub RdSingleP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdSingleP.CheckedChanged
        ' Both radio handlers clear TxtDParty, so a party summary never survives a switch. The
        ' grid ticks are not cleared here, and PrintMSMEReg reads those ticks directly.
        TxtDParty.Enabled = True
        BtnDPartyHelp.Enabled = True
        TxtDParty.Text = ""
    End Sub
    Private Sub RdAllP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdAllP.CheckedChanged
        TxtDParty.Enabled = False
        BtnDPartyHelp.Enabled = False
        TxtDParty.Text = ""
    End Sub
    Private Sub ChkAgent_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RdSingleP.KeyDown, ChkAgent.KeyDown, RdAllP.KeyDown
        ' Shared by both party radio buttons and the agent checkbox; every key code is passed on
        ' to ContKyDwn together with the control that raised it.
        ContKyDwn(sender, e.KeyCode)
    End Sub

    Private Sub RdDetail_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdDetail.CheckedChanged
        ' While TourFlag is True, the without-tax panel and the service checkbox stay as they are,
        ' whatever the detail option.
        If TourFlag = False Then
            PnlWOTax.Visible = RdDetail.Checked
            ChkPrintServQ.Visible = RdDetail.Checked
        End If
    End Sub

    Private Sub RdInvDue_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdInvDue.CheckedChanged
        Label2.Visible = RdInvDue.Checked
        TxtIntrRate.Visible = RdInvDue.Checked
        Label1.Visible = RdInvDue.Checked
        Label4.Visible = RdInvDue.Checked
        TxtIntDay.Visible = RdInvDue.Checked
        ' Previous-due is offered only with the invoice-due option and when CurrYear is 2018 or
        ' later.
        ChkPrevDue.Visible = RdInvDue.Checked And CurrYear >= 2018
        chkTDSTCS.Visible = RdInvDue.Checked
        ' Unticking it here stops a hidden ChkPrevDue from staying ticked.
        If RdInvDue.Checked = False Then
            ChkPrevDue.Checked = False
        End If
    End Sub


    ''' <summary>
    ''' Enter takes the current row. Any exception, such as there being no current row, is
    ''' swallowed.
    ''' </summary>
    Private Sub DgParty_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DgParty.KeyDown
        Try
            If e.KeyCode = System.Windows.Forms.Keys.Enter Then
                e.Handled = True
                If PnlDueLetter.Visible = True Then
                    TxtDParty.Text = Me.DgParty.CurrentRow.Cells(Me.DgPName.Name).Value
                    ' In due-letter mode the row is also ticked, so that BtnPartyBack counts it.
                    ' BtnPartyBack then rewrites the textbox from all ticked rows, so with two
                    ' other ticks this shows "Total Selected Party : 3".
                    DgParty.CurrentRow.Cells(Me.DgPTick.Name).Value = True
                Else
                    TxtPartyNm.Text = Me.DgParty.CurrentRow.Cells(Me.DgPName.Name).Value
                End If
                BtnPartyBack_Click(sender, e)
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Counts ticked rows and keeps the name of the last ticked row: zero ticks gives empty text,
    ''' one gives that name, and more gives "Total Selected Party : N". The textbox that the help
    ''' button disabled is re-enabled and focused, and its GotFocus then finds HlpOpenFlag True and
    ''' resets it instead of reopening the panel.
    ''' </summary>
    Private Sub BtnPartyBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPartyBack.Click
        Dim NoSel As Integer = 0
        Dim PartySelect As String = ""
        For I = 0 To DgParty.RowCount - 1
            If DgParty(Me.DgPTick.Name, I).Value = True Then
                PartySelect = DgParty(Me.DgPName.Name, I).Value.ToString.Trim
                NoSel = NoSel + 1
            End If
        Next
        PnlParty.Visible = False
        If PnlDueLetter.Visible = True Then
            If NoSel > 1 Then
                TxtDParty.Text = "Total Selected Party : " & NoSel
            ElseIf NoSel > 0 Then
                TxtDParty.Text = PartySelect
            Else
                TxtDParty.Text = ""
            End If
            TxtDParty.Enabled = True
            TxtDParty.Focus()
        Else
            If NoSel > 1 Then
                TxtPartyNm.Text = "Total Selected Party : " & NoSel
            ElseIf NoSel > 0 Then
                TxtPartyNm.Text = PartySelect
            Else
                TxtPartyNm.Text = ""
            End If
            TxtPartyNm.Enabled = True
            TxtPartyNm.Focus()
        End If
    End Sub
    Private Sub CmbPCate_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbPCate.SelectedIndexChanged
        ' Index 0 means no category filter. Single quotes are doubled for the SQL literal, so a
        ' category A'B becomes 'A''B'.
        FillGridData(structY.Con, "SELECT PARTYNM,TYPE,PARTYPTY,GSTNO,CLBAL,PAREA,PCITY,SRNO FROM BALANCE" & IIf(CmbPCate.SelectedIndex > 0, " WHERE PARTYPTY='" & CmbPCate.Text.Replace("'", "''") & "'", "") & " ORDER BY PARTYNM", DgParty)
    End Sub
    Private Sub BtnPartyHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPartyHelp.Click
        ' With select-all ticked, the old summary text is cleared before the panel opens.
        If ChkSelAll.Checked = True Then
            TxtPartyNm.Text = ""
        End If
        ' Setting the flag makes the GotFocus that follows closing the panel reset it instead of
        ' reopening. Disabling the textbox keeps focus in the grid while the panel is open.
        HlpOpenFlag = True
        PnlParty.Visible = True
        PnlParty.BringToFront()
        TxtPartyNm.Enabled = False
        DgParty.Focus()
    End Sub
    Private Sub BtnDPartyHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDPartyHelp.Click
        ' Same sequence as BtnPartyHelp_Click but for the due-letter textbox, and without the
        ' select-all clearing.
        HlpOpenFlag = True
        PnlParty.Visible = True
        PnlParty.BringToFront()
        TxtDParty.Enabled = False
        DgParty.Focus()
    End Sub
    Private Sub TxtPartyNm_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPartyNm.GotFocus
        BtnPartyHelp.Visible = True
        ' Only an empty textbox opens the panel on focus. The flag alternates: a focus with it
        ' False opens the panel, and the return focus after closing finds it True and resets it,
        ' so the next focus opens the panel again.
        If TxtPartyNm.Text.Trim = "" Then
            Try
                If HlpOpenFlag = False Then
                    HlpOpenFlag = True
                    BtnPartyHelp_Click(sender, e)
                Else
                    HlpOpenFlag = False
                End If
            Catch
            End Try
        End If
    End Sub
    Private Sub TxtPartyNm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtPartyNm.KeyDown
        ' Space opens the help instead of typing a space; Enter moves on by sending a TAB
        ' keystroke.
        If e.KeyCode = Keys.Space Then
            e.Handled = True
            BtnPartyHelp_Click(sender, e)
        ElseIf e.KeyCode = Keys.Enter Then
            My.Computer.Keyboard.SendKeys("{TAB}")
        End If
    End Sub
    Private Sub TxtDParty_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtDParty.GotFocus
        BtnDPartyHelp.Visible = True
        If TxtDParty.Text.Trim = "" Then
            Try
                If HlpOpenFlag = False Then
                    HlpOpenFlag = True
                    BtnDPartyHelp_Click(sender, e)
                Else
                    HlpOpenFlag = False
                End If
            Catch
            End Try
        End If
    End Sub
    Private Sub TxtDParty_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtDParty.KeyDown
        ' Same keys as TxtPartyNm_KeyDown, for the due-letter party textbox.
        If e.KeyCode = Keys.Space Then
            e.Handled = True
            BtnDPartyHelp_Click(sender, e)
        ElseIf e.KeyCode = Keys.Enter Then
            My.Computer.Keyboard.SendKeys("{TAB}")
        End If
    End Sub
    Private Sub ChkSelAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkSelAll.CheckedChanged
        ' Ticks or unticks every row, including rows hidden by the filter.
        For I = 0 To DgParty.RowCount - 1
            DgParty(Me.DgPTick.Name, I).Value = ChkSelAll.Checked
        Next
    End Sub
    Private Sub FillPartyHelp()
        Try
            ' Lists parties of the supplier type for purchase and the customer type otherwise,
            ' plus any party whose VIEWCS is 'Y'.
            FillGridData(structY.Con, "SELECT PARTYNM,TYPE,PARTYPTY,GSTNO,CLBAL,PAREA,PCITY,SRNO FROM BALANCE " &
                         "WHERE (TYPE = " & IIf(Flag = T_PURCHASE, T_SUPPLIER, T_CUSTOMER) & " OR VIEWCS = 'Y') ORDER BY PARTYNM", DgParty)
            FormSkin.DGridSkin(DgParty, -1)
            ' When the party-help column setting is "Y", each visible column from index 1 onward
            ' is hidden unless PartyHelpColArr has an entry with element 2 True and element 0
            ' equal to the upper-cased DataPropertyName. That entry's element 1 becomes the
            ' column's DisplayIndex. Column 0 and columns already hidden are left untouched.
            If GSetupArr(GPARTYHELPCOL) = "Y" Then
                For I = 1 To DgParty.ColumnCount - 1
                    If DgParty.Columns(I).Visible = True Then
                        DgParty.Columns(I).Visible = False
                        For J = 0 To PartyHelpColArr.Count - 1
                            If PartyHelpColArr(J)(2) = True Then
                                If PartyHelpColArr(J)(0) = UCase(DgParty.Columns(I).DataPropertyName) Then
                                    DgParty.Columns(I).DisplayIndex = PartyHelpColArr(J)(1)
                                    DgParty.Columns(I).Visible = True
                                    Exit For
                                End If
                            End If
                        Next
                    End If
                Next
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' Filters on the column of the current cell, as a case-insensitive substring match, and hides
    ''' rows that do not match. Without a current cell nothing happens.
    ''' </summary>
    Private Sub btnfilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnfilter.Click
        If IsNothing(DgParty.CurrentCell) = False Then
            If TxtMSearch.Text.Trim <> "" Then
                For I = 0 To DgParty.RowCount - 1
                    Try
                        ' A row whose cell value throws, for example on Nothing, is skipped and
                        ' keeps its previous visibility.
                        DgParty.Rows(I).Visible = IIf(DgParty.Rows(I).Cells(DgParty.CurrentCell.ColumnIndex).Value.ToString.ToUpper.IndexOf(TxtMSearch.Text.ToUpper) > -1, True, False)
                    Catch
                    End Try
                Next
            Else
                MsgBox("Enter value for Query !")
            End If
        End If
    End Sub
    Private Sub RdPSSel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdPSSel.CheckedChanged
        ' The party textbox and its help button are usable only for the selected-party option.
        TxtPartyNm.Enabled = RdPSSel.Checked
        BtnPartyHelp.Enabled = RdPSSel.Checked
    End Sub
    Private Sub btnAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAll.Click
        ' Undoes btnfilter by showing every row; ticks are left unchanged.
        For I = 0 To DgParty.RowCount - 1
            Try
                DgParty.Rows(I).Visible = True
            Catch
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Builds the MSME register HTML into filestr from the form's filters. It returns True in every
    ''' case, including after an error message.
    ''' </summary>
    Function PrintMSMEReg() As Boolean
        Dim REPORTNAME As String = ""
        filestr = ""

        Dim InvoicesList As New ArrayList, InvoicesList2 As New ArrayList

        Try
            Dim pCodeStr As String = ""
            Dim AgentCodeStr As String = ""
            Dim Billtotals(3) As Double

            If ChkAgent.Checked = True Then
                ' The last element of the agent textbox's HelpValues is used as the agent code.
                pCodeStr &= " AND AGENT = " & TxtDAgent.HelpValues(TxtDAgent.HelpValues.Length - 1)
            End If
            If RdSingleP.Checked = True Then
                ' Slot 0 of PartyStr is left empty and ticked SRNO values start at slot 1, so a
                ' Length above 1 means at least one tick. Ticks on SRNO 12 and 40 give " AND PARTY
                ' IN (12,40)". With no ticks no party filter is added, so every party is included.
                Dim PartyStr(0) As Object, i As Integer = 1
                Try
                    For r As Integer = 0 To DgParty.RowCount - 1
                        If CType(DgParty.Rows(r).Cells(Me.DgPTick.Name).Value, Boolean) = True Then
                            ReDim Preserve PartyStr(i)
                            PartyStr(i) = DgParty.Rows(r).Cells(DgPSrNo.Name).Value
                            i = i + 1
                        End If
                    Next
                    If PartyStr.Length > 1 Then
                        pCodeStr &= " AND PARTY IN ("
                        For J = 1 To PartyStr.Length - 1
                            pCodeStr = pCodeStr + (PartyStr(J).ToString & IIf(J < PartyStr.Length - 1, ",", ""))
                        Next
                        pCodeStr &= ")"
                    End If
                Catch
                End Try
            End If
            ' Dates are compared numerically through VAL(Date) against the save format, and only
            ' bounds that are set are added.
            If DtDFrom.IsBlankDate("", False) = False Then
                pCodeStr = pCodeStr & " AND VAL(Date) >= " & DtDFrom.SetDateInSaveFormat
            End If
            If DtDTo.IsBlankDate("", False) = False Then
                pCodeStr = pCodeStr & " And VAL(Date) <= " & DtDTo.SetDateInSaveFormat
            End If
            If RdMSME.Checked Then
                ' The MSME option keeps only bills that have a non-empty UDYMREGNO.
                pCodeStr = pCodeStr & " And UDYMREGNO<>''"
            End If

            filestr = My.Computer.FileSystem.ReadAllText(BLANKREPORTPATH & "\GSTREPORT\GREPORT\GMSMEREG.HTML")
            ' ?period? becomes "From x to y", only "From x", only " to y", or empty, depending on
            ' which dates are set.
            filestr = filestr.Replace("?period?", IIf(DtDFrom.IsBlankDate("", False) = False, "From " & DtDFrom.Text, "") &
                      IIf(DtDTo.IsBlankDate("", False) = False, " to " & DtDTo.Text, ""))
            filestr = SetCompanyFont(filestr, 4)


            Try
                Dim objdt As New mySWTOOL.melraRel.Mydate1.MyDate
                ' Reads entries with ENTFLAG 1 from the purchase or sale table chosen by Flag,
                ' ordered by party, date and bill.
                structY.Cmd = New OleDbCommand("SELECT * FROM " & IIf(Flag = T_PURCHASE, "GPURCH", "GSALE") & " WHERE ENTFLAG = 1 " & pCodeStr & " ORDER BY PARTY,DATE,BILL", structY.Con)
                structY.Dr = structY.Cmd.ExecuteReader
                Try
                Do While structY.Dr.Read
                    Dim BillRow(7) As Object
                    BillRow(0) = SetDateInShowFormat(structY.Dr!DATE)
                    BillRow(1) = structY.Dr!BILL.ToString.Trim
                    ' A bill with CLINK above 0 uses the party name stored on the bill; any other
                    ' bill looks the name up in PARTY by SRNO on structC.Con.
                    If structY.Dr!CLINK > 0 Then
                        BillRow(2) = Padr(structY.Dr!CPARTYNM.ToString, 21, " ").Trim
                    Else
                        BillRow(2) = Padr(GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & structY.Dr!Party, True), 21, " ").Trim
                    End If
                    BillRow(3) = structY.Dr!PGSTNO.ToString.Trim
                    BillRow(4) = structY.Dr!UDYMREGNO.ToString.Trim
                    ' The due date is the bill date plus 45 days. Slot 6 holds the GetDayDiff
                    ' result from the bill date to the as-on date, and slot 7 holds the days
                    ' remaining, so 50 elapsed days gives -5.
                    BillRow(5) = objdt.AddDaysInDate(45, BillRow(0))
                    BillRow(6) = GetDayDiff(structY.Dr!DATE, dtMSMEason.SetDateInSaveFormat, True)
                    BillRow(7) = 45 - Val(BillRow(6))
                    InvoicesList2.Add(BillRow)
                Loop
                Finally
                ' Command and reader are disposed even when reading a row fails.
                Call DisposeCmd(structY.Cmd, structY.Dr, Nothing)
                End Try

                ' The first element carries the rows, and the eight placeholders follow in the
                ' same order as BillRow's eight slots.
                Dim REPTAG() As Object = {InvoicesList2, "?idt?", "?ino?", "?party?", "?gstin?", "?msmeno?", "?duedt?", "?duedy?", "?remdy?"}

                ' The heading entry goes into InvoicesList before the INVREC block, and
                ' PrintReportArr then fills filestr from both.
                SetReportHead(InvoicesList, LblTitle.Text & " AS ON " & dtMSMEason.Text, False, "")

                InvoicesList.Add(New Object() {"INVREC", REPTAG.Clone})
                filestr = PrintReportArr(InvoicesList, filestr)
            Catch
                ' On failure the command and reader are disposed before the message is shown.
                DisposeCmd(structY.Cmd, structY.Dr, Nothing)
                MsgBox(Err.Description)
            End Try

        Catch
            MsgBox(Err.Description)
        End Try
        Return True
    End Function

End Class
End Namespace
