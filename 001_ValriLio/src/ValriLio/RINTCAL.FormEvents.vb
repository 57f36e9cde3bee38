' Interest chart report form. Radio buttons pick the account type that filters the party lookup,
' and F10 or Proceed hands the form to ViewReport, which uses PrnIntHead for the printed header. A
' second panel holds a grid of manual date, amount and Dr/Cr entries. New, Modify and Save move
' between that grid and its entry fields. Going back from the grid writes every row to IntDet.txt
' under YEARPATH. Escape and the exit button step back one panel at a time, and closing the form
' restores the MDI menu strip and reselects the interest calculator item.
Namespace ValriLio
Partial Public Class RINTCAL
    Inherits System.Windows.Forms.Form

    Public Function PrnIntHead(ByVal Handle As Object, ByRef Crow As Object, ByVal Page As Object) As Object
        Dim Retstr As Object
        ' Every header line is centred or underlined to this 65-column width, and the same value
        ' is returned so the caller can lay out body lines to match.
        Dim PRNITM_AMT As Object = 65
        ' When a DwidthOn code exists, the company name is wrapped in DwidthOn/DwidthOff and
        ' centred in half the width (65 / 2 = 32.5), so the name fits the same line in wider
        ' characters.
        If Not PrintModule.DwidthOn = "" Then
            Retstr = PrintModule.DwidthOn & Padc(Upper(CompArr(Tool.CNAME)), PRNITM_AMT / 2) & PrintModule.DwidthOff
        Else
            Retstr = Padc(Upper(CompArr(Tool.CNAME)), PRNITM_AMT)
        End If
        plbs.PrintLine(Handle, Retstr)
        Retstr = Padc("INTEREST CHART", PRNITM_AMT)
        plbs.PrintLine(Handle, Retstr)
        Retstr = Padc("Report On " & dtoc(DateToday, True) & " For " & dtoc(StDate, True) & " - " & dtoc(NdDate, True), PRNITM_AMT)
        plbs.PrintLine(Handle, Retstr)
        plbs.PrintLine(Handle, Replicate("_", PRNITM_AMT))
        ' These two fixed strings are hand-aligned so the Receive and Payment captions sit over
        ' the amount columns within the 65-column rule.
        Retstr = "                                          Interest       Interest"
        plbs.PrintLine(Handle, Retstr)
        Retstr = "Account Name                               Receive        Payment"
        plbs.PrintLine(Handle, Retstr)
        plbs.PrintLine(Handle, Replicate("_", PRNITM_AMT))
        Return PRNITM_AMT
    End Function
    Private Sub RINTCAL_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        MDISAcc.ToolStrip2.Visible = True
        ' Reopens the annual-statement drop-down and selects the interest calculator entry, so the
        ' user lands back where this form was launched.
        MDISAcc.toolstripAnnualState.ShowDropDown()
        MDISAcc.INTERESTCALCULATORToolStripMenuItem.Select()
    End Sub

    Private Sub RINTCAL_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F10 Then
            BtnProceed_Click(sender, e)
        ElseIf e.KeyCode = Keys.Escape Or (e.Alt And e.KeyCode = Keys.F4) Then
            e.Handled = True
            btn_exit_Click(sender, e)
        End If
    End Sub
    Private Sub RINTCAL_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The form stays hidden while lookups are configured and is shown at the end; if any
            ' step throws, the Catch exits before Me.Show runs.
            Me.Hide()
            SetFrmLocation(Me, -1, -1, -1, True)
            ' Default interest rate of 1.5 with a 30-day period, both editable by the user.
            TxtIntrRate.Text = 1.5
            TxtIntDay.Text = 30
            DtFrom.Text = GetDateInEntryFormat(StDate, True)
            DtTo.Text = GetDateInEntryFormat(NdDate, True)
            MDISAcc.tStripNeMo.Text = LblTitle.Text
            ' Runs the radio handler once so the date fields, due-day fields and party filter
            ' match the initially checked option.
            Call RdShroff_CheckedChanged(RdShroff, e)
            TxtParty.DbSourcePath = YEARPATH
            chkCumm.Visible = False
            ' Field names, widths and header texts are parallel arrays and must keep the same
            ' length and order; the trailing TYPE and SRNO columns get width 1 so they are carried
            ' but practically hidden.
            Dim cHNAME() As String = {"MARK", "PARTYNM", "PARTYPTY", "CLBAL", "PAREA", "TYPE", "SRNO"}
            TxtParty.DbFieldNames = cHNAME
            Dim dCOLWD() As Integer = {20 * DGCELLWIDTHRATIO, 250 * DGCELLWIDTHRATIO, 75 * DGCELLWIDTHRATIO, 80 * DGCELLWIDTHRATIO, 100 * DGCELLWIDTHRATIO, 1, 1}
            TxtParty.DbFieldWidth = dCOLWD
            Dim ConHead() As String = {"S", "A/C NAME", "A/C TYPE", "BALANCE", "AREA", "TYPEID", "SRNO"}
            TxtParty.DbGridHeadText = ConHead
            DGridSkin(DGrdLst, -1)
            TxtIPAcc.DbSourcePath = YEARPATH
            cHNAME = {"PARTYNM", "PARTYPTY", "CLBAL", "TYPE", "SRNO"}
            TxtIPAcc.DbFieldNames = cHNAME
            dCOLWD = {150 * DGCELLWIDTHRATIO, 80 * DGCELLWIDTHRATIO, 100 * DGCELLWIDTHRATIO, 1, 1}
            TxtIPAcc.DbFieldWidth = dCOLWD
            ConHead = {"INTEREST PAID A/C", "A/C TYPE", "BALANCE", "TYPEID", "SRNO"}
            TxtIPAcc.DbGridHeadText = ConHead
            ' The interest-paid lookup only offers expense accounts and the interest-received
            ' lookup only income accounts; both are preselected from the SetupArr defaults.
            TxtIPAcc.DbCondition = " TYPE=" & T_EXPENSE
            TxtIRAcc.DbSourcePath = YEARPATH
            cHNAME = {"PARTYNM", "PARTYPTY", "CLBAL", "TYPE", "SRNO"}
            TxtIRAcc.DbFieldNames = cHNAME
            dCOLWD = {150 * DGCELLWIDTHRATIO, 80 * DGCELLWIDTHRATIO, 100 * DGCELLWIDTHRATIO, 1, 1}
            TxtIRAcc.DbFieldWidth = dCOLWD
            ConHead = {"INTEREST RECEIVED A/C", "A/C TYPE", "BALANCE", "TYPEID", "SRNO"}
            TxtIRAcc.DbGridHeadText = ConHead
            TxtIRAcc.DbCondition = " TYPE=" & T_INCOME
            TxtIPAcc.SetHelpValue(SetupArr(IPAIDAC))
            TxtIRAcc.SetHelpValue(SetupArr(IRCVDAC))
            DGridSkin(DgUForm, -1)
            Me.Show()
            RdShroff.Focus()
        Catch
            MsgBox(Err.Description, 64, Err.Source)
            Exit Sub
        End Try
    End Sub
    Private Sub btn_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_exit.Click
        ' Backs out one layer per call: the JV grid panel first, then the manual-entry panel
        ' (entry fields back to the grid, or the grid back to the main panel), and only then
        ' closes the form.
        If PnlJVGrid.Visible Then
            PnlJVGrid.Visible = False
            BtnProceed.Focus()
        ElseIf PnlUForm.Visible Then
            If PnlUEnt.Enabled Then
                BtnUEntBack_Click(sender, e)
            Else
                BtnUBack_Click(sender, e)
            End If
        Else
            Me.Close()
        End If
    End Sub
    Private Sub BtnProceed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnProceed.Click
        Try
            ' PRN_INTCAL tells ViewReport which report to build from this form's current
            ' selections.
            Dim OpenTag As Integer = PRN_INTCAL
            Call ViewReport(OpenTag, Me, False, False, False)
        Catch
            MsgBox(Err.Description, 16)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Wired to all four type radios, so one switch fires it twice (once for the radio being
    ''' unchecked, once for the new one); both runs are harmless because each run recomputes
    ''' everything.
    ''' </summary>
    Private Sub RdShroff_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdSupplier.CheckedChanged, RdCustomer.CheckedChanged, RdShroff.CheckedChanged, rdOther.CheckedChanged
        Dtfrom.Visible = IIf(RdManual.Checked, True, False)
        DtTo.Visible = True
        LblDATE.Text = IIf(RdManual.Checked, "Annual Period", "Upto date")
        Label5.Visible = IIf(RdManual.Checked, True, False)
        ' The party selection is cleared because the filter below changes and a previously chosen
        ' account may no longer qualify.
        TxtParty.Text = ""
        TxtParty.SetHelpValue(0)
        ' Invoice due days apply only to supplier and customer accounts.
        LblInvDueDay.Enabled = (Not RdShroff.Checked) And (Not rdOther.Checked)
        TxtInvDueDay.Enabled = (Not RdShroff.Checked) And (Not rdOther.Checked)
        If rdOther.Checked Then
            ' Other means every account type not covered elsewhere, minus the tax, advance and
            ' profit/loss system accounts listed by serial number.
            TxtParty.DbCondition = "TYPE <> " & T_SHROFF & " AND TYPE <> " & T_SUPPLIER & " AND TYPE <> " & T_CUSTOMER _
            & " AND TYPE<>" & T_EXPENSE & " AND TYPE<>" & T_TRADEEXPENSE & " AND TYPE<>" & T_JOBEXPENSE & " AND TYPE<>" & T_INCOME _
            & " AND TYPE<>" & T_PURCHASE & " AND TYPE<>" & T_SALES & " AND TYPE<>" & T_PURCHASERETURN & " AND TYPE<>" & T_SALESRETURN _
            & " AND SRNO NOT IN (" & INPUTCESSAC & "," & INPUTCGSTAC & "," & INPUTIGSTAC & "," & INPUTSGSTAC _
            & "," & OUTPUTCESSAC & "," & OUTPUTCGSTAC & "," & OUTPUTIGSTAC & "," & OUTPUTSGSTAC _
            & "," & OUTPUTCESSAC & "," & OUTPUTCGSTAC & "," & OUTPUTIGSTAC & "," & OUTPUTSGSTAC _
            & "," & ADVANCERECEIVEDSALESAC & "," & RC_OUTPUTCESSAC & "," & RC_OUTPUTCGSTAC & "," & RC_OUTPUTIGSTAC _
            & "," & RC_OUTPUTSGSTAC & "," & SetupArr(GROSSPROFLOSSACC) & "," & SetupArr(PLGROSSPROFLOSSACC) _
            & "," & SetupArr(NETPROFLOSSACC) & "," & SetupArr(PROFLOSSACC) & ")"
        Else
            ' Nested IIf picks Shroff, then Supplier, and otherwise Customer.
            TxtParty.DbCondition = "TYPE = " & IIf(RdShroff.Checked, T_SHROFF, IIf(RdSupplier.Checked, T_SUPPLIER, T_CUSTOMER))
        End If
    End Sub
    Private Sub RdSummary_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RdSupplier.KeyDown, RdCustomer.KeyDown, RdShroff.KeyDown, RdClDetail.KeyDown, RdClSummary.KeyDown, CboBType.KeyDown
        ' Key navigation between these controls is delegated to ContKyDwn.
        Call ContKyDwn(sender, e.KeyCode)
    End Sub
    '###################################################################################################################################'
    'FUNCTION NAME  : ArrIndx                                                                                                           '
    'ARRUMENTS      : VALARR      -   STRING ARRAY TO BE ADDED                                                                           '
    '               : ARRTYPE     -   TYPEOF ARRAY  (2 FOR SPL ARRAY & 1 FOR NORMAL ARRAY)                                               ' 
    '               : FLDNO       -   FOR SUBARRAY SEARCHING THE TH ELEMENT IS PASSED                                                    '
    'RETURN         : VALARR      -   NEW ARRAY BASED ON SORTED ELEMENT PASSED                                                           '
    'NOTES         : TO SORT THE ARRAY BASED GIVEN ORDER                                                                                 '
    '###################################################################################################################################'
    Function ArrIndx(ByVal ValArr, ByVal ArrType, ByVal FldNo)
        ' An insertion sort that works from index 1 up; index 0 of the input is skipped and
        ' TmpArr(0) stays Nothing in the result.
        Dim TmpArr(0), i, j
        Try
            If ArrType = 1 Then                                                     'IF NORMAL ARRAY (1 DIMENSIONAL)
                ReDim Preserve TmpArr(1) : TmpArr(1) = ValArr(1)
                For i = 2 To ValArr.Length - 1
                    ReDim Preserve TmpArr(i) : TmpArr(i) = ValArr(i)
                    ' Worked case: values 3,1,2 at indices 1..3. Placing 1 shifts 3 right, giving
                    ' 1,3; placing 2 stops at 3, giving 1,2,3. The strict < keeps equal items in
                    ' arrival order, and j = i compares the new item with itself, so it stays last
                    ' if nothing larger is found.
                    For j = 1 To TmpArr.Length - 1
                        If ValArr(i) < TmpArr(j) Then
                            Array.Copy(TmpArr, j, TmpArr, j + 1, i - j)
                            TmpArr(j) = ValArr(i)
                            Exit For
                        End If
                    Next
                Next
            Else                                                                    'IF SPL ARRAY (2 DIMENSIONAL)
                ReDim Preserve TmpArr(1) : TmpArr(1) = ValArr(1)
                For i = 2 To ValArr.Length - 1
                    ReDim Preserve TmpArr(i) : TmpArr(i) = ValArr(i)
                    For j = 1 To TmpArr.Length - 1
                        If ValArr(i)(FldNo) < TmpArr(j)(FldNo) Then
                            Array.Copy(TmpArr, j, TmpArr, j + 1, i - j)
                            TmpArr(j) = ValArr(i)
                            Exit For
                        End If
                    Next
                Next
            End If
            ValArr = TmpArr.Clone
        Catch
            MsgBox(Err.Description, 16)
        End Try
        Return ValArr
    End Function

    Private Sub DtFrom_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DtFrom.LostFocus
        If Not IsBlankDate(DtFrom.Text) Then
            ' The end date is the day before From, with the year after position 7 raised by one. A
            ' From date on the 1st of a month gives the last day of the previous month a year
            ' later. This assumes a six-character day and month prefix. The day is capped at the
            ' length of that month in the new year.
            Dim d As String = DtFrom.AddDaysInDate(-1, Dtfrom.Text)
            ' Example: if d is 29/02/2024, nYear is 2025, DaysInMonth(2025, 2) is 28, and Mid(d,
            ' 3, 4) keeps "/02/", so DtTo becomes 28/02/2025.
            Dim nYear As Integer = CInt(Val(Mid(d, 7))) + 1
            DtTo.Text = Format(Math.Min(CInt(Val(Mid(d, 1, 2))), Date.DaysInMonth(nYear, CInt(Val(Mid(d, 4, 2))))), "00") & Mid(d, 3, 4) & nYear
        Else
            DtTo.Text = GetDateInEntryFormat(NdDate, True)
        End If
    End Sub
    Private Sub BtnUNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUNew.Click
        ' AddFlag tells BtnUSave_Click whether to append a new row or overwrite the current one.
        ' The grid is locked while the entry fields are active.
        AddFlag = True
        PnlUGrd.Enabled = False
        PnlUEnt.Enabled = True
        Dtdate.Text = ""
        TxtAmt.Text = 0
        Dtdate.Focus()
    End Sub
    Private Sub BtnUMod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUMod.Click
        ' Modify needs a selected row, and Save will write back into that same CurrentRow.
        If Not IsNothing(DgUForm.CurrentRow) Then
            AddFlag = False
            PnlUGrd.Enabled = False
            PnlUEnt.Enabled = True
            Dtdate.Focus()
        End If
    End Sub
    Private Sub BtnUDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUDel.Click
        If Not IsNothing(DgUForm.CurrentRow) Then
            DgUForm.Rows.RemoveAt(DgUForm.CurrentRow.Index)
            DgUForm.Focus()
        End If
    End Sub
    Private Sub BtnUSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUSave.Click
        ' A row is stored only with a non-blank date and a non-zero amount; otherwise focus
        ' returns to the date field.
        If Not IsBlankDate(Dtdate.Text) And TxtAmt.Value <> 0 Then
            If AddFlag Then
                Dim DTSTR As String = Dtdate.Text
                Dim AmNT As String = TxtAmt.Value
                Dim DBCRstr As String = CboBType.Text
                DgUForm.Rows.Add(1)
                ' The index of the row just added is the last one; the guard keeps it from going
                ' negative.
                Dim q As Integer = DgUForm.RowCount - 1
                If q < 0 Then q = 0
                ' showFlag is cleared while the three cells are written and set again afterwards;
                ' any exception raised during the writes is swallowed.
                showFlag = False
                Try
                    DgUForm.Rows(q).Cells(DgDate.Name).Value = DTSTR
                    DgUForm.Rows(q).Cells(DgAmt.Name).Value = AmNT
                    DgUForm.Rows(q).Cells(DgDbCr.Name).Value = DBCRstr
                    DgUForm.Update()
                Catch ex As Exception
                End Try
                showFlag = True
                ' After an add, the entry fields are cleared for the next row and stay active;
                ' after a modify, control returns to the grid.
                BtnUNew_Click(sender, e)
            Else
                showFlag = False
                Try
                    DgUForm.CurrentRow.Cells(DgDate.Name).Value = Dtdate.Text
                    DgUForm.CurrentRow.Cells(DgAmt.Name).Value = TxtAmt.Value
                    DgUForm.CurrentRow.Cells(DgDbCr.Name).Value = CboBType.Text
                    DgUForm.Update()
                Catch
                End Try
                showFlag = True
                Call BtnUEntBack_Click(sender, e)
            End If
        Else
            Dtdate.Focus()
        End If
    End Sub
    Private Sub BtnUEntBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUEntBack.Click
        PnlUGrd.Enabled = True
        PnlUEnt.Enabled = False
        DgUForm.Focus()
    End Sub
    Private Sub BtnUBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUBack.Click
        PnlUForm.Visible = False
        Panel1.Enabled = True
        Dim testStr As String = ""
        ' The whole file is rebuilt from the grid each time, so deleted grid rows also disappear
        ' from IntDet.txt, and an empty grid leaves an empty file.
        If My.Computer.FileSystem.FileExists(YEARPATH & "\IntDet.txt") Then My.Computer.FileSystem.DeleteFile(YEARPATH & "\IntDet.txt")
        For i = 0 To DgUForm.Rows.Count - 1
            ' Each line is the date and amount, each padded by Padr to 15 characters, followed by
            ' the Dr/Cr text and a newline.
            testStr += Padr(DgUForm.Rows(i).Cells(0).Value, 15, " ") & Padr(DgUForm.Rows(i).Cells(1).Value, 15, " ") & DgUForm.Rows(i).Cells(2).Value & ControlChars.NewLine
        Next
        My.Computer.FileSystem.WriteAllText(YEARPATH & "\IntDet.txt", testStr, False)
        BtnProceed.Focus()
    End Sub
End Class
End Namespace
