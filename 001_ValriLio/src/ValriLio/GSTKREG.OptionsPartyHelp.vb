' Filters the rows of the GSTKREG register and handles the form's period, group, goods and party
' options. GetPrintFlag is the test for each row. It reads the current record of structY.Dr and
' looks up the source document's date, party and GST number. It then drops cancelled bills, rows
' outside the chosen parties and rows outside the date range. The period options write a fixed
' range into DtFrom and DtTo. The party help panel (PnlParty, DgParty) fills TxtPartyNm, whose
' non-empty text together with RdPSSel switches the party test on.
Namespace ValriLio
Partial Public Class GSTKREG
    Inherits Form

    ''' <summary>
    ''' Decides whether the current row of structY.Dr goes into the register and fills its date,
    ''' party name and GST number through the ByRef arguments. Any exception leaves the row out.
    ''' </summary>
    Private Function GetPrintFlag(ByRef GDate As String, ByVal Dt() As Object, ByVal PartyID As Object, ByRef GPartyNm As String, ByRef GPartyGSTNo As String) As Boolean
        ' Starts as True, so a row passes unless one of the tests below turns it off.
        GetPrintFlag = True
        Try
            ' Only bill rows are checked for cancellation: a CNCLFLG of "Y" on the linked GPURCH
            ' or GSALE record (matched on SLINK) drops the row, and any other value keeps it.
            If structY.Dr.Item("Flag") = BILL_IN Or structY.Dr.Item("Flag") = BILL_OUT Then
                GetPrintFlag = IIf(GetValue(structY.Con, "SELECT CNCLFLG FROM " & IIf(structY.Dr.Item("Flag") = BILL_IN, "Gpurch", "GSALE") & " WHERE SRNO = " & structY.Dr.Item("SLINK"), True) = "Y", False, True)
            End If
            If GetPrintFlag Then
                ' The ByRef outputs are reset so values from the previous row never carry over;
                ' opening rows get only their own date.
                GDate = "" : GPartyNm = "" : GPartyGSTNo = ""
                If structY.Dr.Item("Flag") = OPEN_IN Then
                    GDate = structY.Dr.Item("DATE").ToString
                ElseIf structY.Dr.Item("Flag") = OTH_IN Or structY.Dr.Item("Flag") = OTH_OUT Then
                    ' The GST number comes from PARTY over structC.Con, not structY.Con, keyed by
                    ' the row's PARTY column.
                    GDate = structY.Dr.Item("DATE").ToString : GPartyNm = structY.Dr.Item("PARTYNM").ToString : GPartyGSTNo = GetValue(structC.Con, "SELECT GSTNO FROM PARTY WHERE SRNO = " & structY.Dr.Item("PARTY"), True)
                Else
                    ' The table name is "G" plus a suffix chosen by flag: CHALL_OUT gives GDELCHAL
                    ' and RET_SALE gives GSALE, and a flag that matches no branch leaves just "G".
                    Dim FTbl As String = "G" & IIf(structY.Dr.Item("Flag") = CHALL_IN Or structY.Dr.Item("Flag") = CHALL_OUT, "DELCHAL", IIf(structY.Dr.Item("Flag") = JOB_IN Or structY.Dr.Item("Flag") = JOB_OUT, "JOBWORK", IIf(structY.Dr.Item("Flag") = PROD_IN Or structY.Dr.Item("Flag") = PROD_OUT, "CPDET", IIf(structY.Dr.Item("Flag") = BILL_OUT Or structY.Dr.Item("Flag") = RET_SALE, "SALE", IIf(structY.Dr.Item("Flag") = BILL_IN Or structY.Dr.Item("Flag") = RET_PURC, "PURCH", "")))))
                    If structY.Dr.Item("Flag") = PROD_IN Or structY.Dr.Item("Flag") = PROD_OUT Then
                        ' Production rows take DOCDATE from GCPDET and carry no party or GST
                        ' number.
                        GDate = GetValue(structY.Con, "SELECT DOCDATE FROM " & FTbl & " WHERE SRNO = " & structY.Dr.Item("SLINK"), True) : GPartyNm = "" : GPartyGSTNo = ""
                    Else
                        ' For returns the Type column overrides the table chosen above: G_OUT
                        ' reads GSALE, and any other type reads GPURCH.
                        If structY.Dr.Item("Flag") = RET_PURC Or structY.Dr.Item("Flag") = RET_SALE Then
                            If structY.Dr.Item("Type") = G_OUT Then
                                FTbl = "GSALE"
                            Else
                                FTbl = "GPURCH"
                            End If
                        End If
                        GDate = GetValue(structY.Con, "SELECT DATE FROM " & FTbl & " WHERE SRNO = " & structY.Dr.Item("SLINK"), True)
                        GPartyNm = GetValue(structY.Con, "SELECT PARTYNM FROM " & FTbl & " WHERE SRNO = " & structY.Dr.Item("SLINK"), True)
                        Dim RPartyID As Integer = GetValue(structY.Con, "SELECT party FROM " & FTbl & " WHERE SRNO = " & structY.Dr.Item("SLINK"), True)
                        GPartyGSTNo = GetValue(structC.Con, "SELECT GSTNO FROM PARTY WHERE SRNO = " & RPartyID, True)
                        ' For bills whose CLINK is above zero, the name and GST number found
                        ' through PARTY are replaced by the record's own CPARTYNM and CGSTNO.
                        If (structY.Dr.Item("Flag") = BILL_OUT Or structY.Dr.Item("Flag") = BILL_IN) AndAlso GetValue(structY.Con, "SELECT CLINK FROM " & FTbl & " WHERE SRNO = " & structY.Dr.Item("SLINK"), True) > 0 Then
                            GPartyNm = GetValue(structY.Con, "SELECT CPARTYNM FROM " & FTbl & " WHERE SRNO = " & structY.Dr.Item("SLINK"), True)
                            GPartyGSTNo = GetValue(structY.Con, "SELECT CGSTNO FROM " & FTbl & " WHERE SRNO = " & structY.Dr.Item("SLINK"), True)
                        End If
                    End If
                    ' The party test sits only in this branch, so opening and other in/out rows
                    ' are never filtered by party. It applies when RdPSSel is checked and
                    ' TxtPartyNm, set by BtnPartyBack_Click, is non-empty. Production rows always
                    ' pass it.
                    If TxtPartyNm.Text.Trim <> "" And RdPSSel.Checked Then
                        Try
                            If FTbl = "GCPDET" Then
                                GetPrintFlag = True
                            Else
                                Dim BPartyID As Integer = GetValue(structY.Con, "SELECT PARTY FROM " & FTbl & " WHERE SRNO = " & structY.Dr.Item("SLINK"), True)
                                ' The loop ends True on the first id equal to the record's PARTY
                                ' and False otherwise. An empty PartyID skips the loop and leaves
                                ' the flag True, and a lookup error in this block drops the row.
                                For LpCnt As Integer = 0 To PartyID.Length - 1
                                    If BPartyID = PartyID(LpCnt) Then
                                        GetPrintFlag = True
                                        Exit For
                                    Else
                                        GetPrintFlag = False
                                    End If
                                Next
                            End If
                        Catch
                            GetPrintFlag = False
                        End Try
                    End If
                End If
                If GetPrintFlag Then
                    ' A blank date skips the range test. The test compares Val of each string, so
                    ' GDate, Dt(1) and Dt(2) must share a digits-only year-month-day form:
                    ' 20240415 falls inside 20240401..20240630. Val stops at the first character
                    ' it cannot read as part of a number.
                    If GDate.Trim <> "" Then
                        GetPrintFlag = Val(GDate) >= Val(Dt(1)) And Val(GDate) <= Val(Dt(2))
                    End If
                End If
            End If
        Catch
            ' Any error, such as a failed query or missing column, drops the row instead of
            ' propagating.
            GetPrintFlag = False
        End Try
    End Function

    ''' <summary>
    ''' The same handler also runs for rdOutReg and RdGIOReg; RdGoodStockDet is read here but
    ''' changes through its own handler.
    ''' </summary>
    Private Sub rdInReg_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rdInReg.CheckedChanged, rdOutReg.CheckedChanged, RdGIOReg.CheckedChanged
        If rdInReg.Checked Or rdOutReg.Checked Or RdGIOReg.Checked Or RdGoodStockDet.Checked Then
            PnlInout.Visible = True
        Else
            PnlInout.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The twelve list positions run April to March. Indexes 0..8 give months 04..12 of CurrYear,
    ''' and 9..11 give 01..03 of CurrYear+1. The end day is 30 for indexes 0, 2, 5 and 7; for index
    ''' 10 it is 29 when the year divides by 4, else 28; otherwise it is 31. Example: CurrYear 2023
    ''' with index 10 gives 20240201 to 20240229.
    ''' </summary>
    Private Sub RdMonthly_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RdMonthly.CheckedChanged, CboMonth.SelectedIndexChanged
        If RdMonthly.Checked Then CboMonth.Visible = True
        CboQrt.Visible = False
        ' Forcing index 0 raises SelectedIndexChanged, which re-enters this handler once with a
        ' valid index.
        If CboMonth.SelectedIndex < 0 Then CboMonth.SelectedIndex = 0
        DtFrom.Visible = False : DtTo.Visible = False : LblTODate.Visible = False
        ' In VB + binds tighter than &, so the year offset is added as a number before the month
        ' and day are appended.
        DtFrom.SetDateInShowFormat(CurrYear + IIf(CboMonth.SelectedIndex > 8, 1, 0) & (CboMonth.SelectedIndex + IIf(CboMonth.SelectedIndex > 8, -8, 4)).ToString.PadLeft(2, "0"c) & "01", False)
        DtTo.SetDateInShowFormat(CurrYear + IIf(CboMonth.SelectedIndex > 8, 1, 0) & (CboMonth.SelectedIndex + IIf(CboMonth.SelectedIndex > 8, -8, 4)).ToString.PadLeft(2, "0"c) & IIf(CboMonth.SelectedIndex = 10, IIf((CurrYear + IIf(CboMonth.SelectedIndex > 8, 1, 0)) Mod 4 = 0, "29", "28"), IIf(CboMonth.SelectedIndex = 0 Or CboMonth.SelectedIndex = 2 Or CboMonth.SelectedIndex = 5 Or CboMonth.SelectedIndex = 7, "30", "31")), False)
    End Sub

    ''' <summary>
    ''' Quarter indexes 0..2 cover 0401-0630, 0701-0930 and 1001-1231 of CurrYear, and index 3
    ''' covers 0101-0331 of CurrYear+1. The pickers stay hidden because the range is fixed.
    ''' </summary>
    Private Sub RdQtr_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RdQtr.CheckedChanged, CboQrt.SelectedIndexChanged
        If RdQtr.Checked Then CboQrt.Visible = True
        CboMonth.Visible = False
        If CboQrt.SelectedIndex < 0 Then CboQrt.SelectedIndex = 0
        DtFrom.Visible = False : DtTo.Visible = False : LblTODate.Visible = False
        DtFrom.SetDateInShowFormat(CurrYear + IIf(CboQrt.SelectedIndex = 3, 1, 0) & IIf(CboQrt.SelectedIndex = 1, "0701", IIf(CboQrt.SelectedIndex = 2, "1001", IIf(CboQrt.SelectedIndex = 3, "0101", "0401"))), False)
        DtTo.SetDateInShowFormat(CurrYear + IIf(CboQrt.SelectedIndex = 3, 1, 0) & IIf(CboQrt.SelectedIndex = 1, "0930", IIf(CboQrt.SelectedIndex = 2, "1231", IIf(CboQrt.SelectedIndex = 3, "0331", "0630"))), False)
    End Sub

    Private Sub RdAnnaul_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RdAnnaul.CheckedChanged
        CboMonth.Visible = False : CboQrt.Visible = False
        DtFrom.Visible = False : DtTo.Visible = False : LblTODate.Visible = False
        DtFrom.SetDateInShowFormat(CurrYear & "0401", False)
        DtTo.SetDateInShowFormat((CurrYear + 1) & "0331", False)
    End Sub

    ''' <summary>
    ''' Only the free period shows the pickers, which still hold the last range computed by the
    ''' other options.
    ''' </summary>
    Private Sub RdPeriod_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RdPeriod.CheckedChanged
        CboMonth.Visible = False : CboQrt.Visible = False
        DtFrom.Visible = True : DtTo.Visible = True : LblTODate.Visible = True
        DtFrom.Focus()
    End Sub

    ''' <summary>
    ''' ChkGroup.KeyDown is also listed in RdSelGrp_KeyDown, so a key on it reaches ContKyDwn twice.
    ''' </summary>
    Private Sub RdDefault_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles ChkGroup.KeyDown, RdMonthly.KeyDown, RdQtr.KeyDown, CboMonth.KeyDown, CboQrt.KeyDown, RdAnnaul.KeyDown, RdPeriod.KeyDown
        ContKyDwn(sender, e.KeyCode)
    End Sub

    Private Sub RdGoodStockDet_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RdGoodStockDet.CheckedChanged
        If RdGoodStockDet.Checked Then ChkGroup.Visible = False : PnlInout.Visible = True Else ChkGroup.Visible = True : PnlInout.Visible = False
    End Sub

    ''' <summary>
    ''' A goods or service choice refills the goods help list and enables the name box and its
    ''' button; RdAll disables both.
    ''' </summary>
    Private Sub RdGd_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RdGd.CheckedChanged, RdSr.CheckedChanged, RdAll.CheckedChanged
        If RdGd.Checked Or RdSr.Checked Then FillGoodsHelp()
        TxtGoodsNm.Enabled = RdGd.Checked Or RdSr.Checked : BtnGoodsHelp.Enabled = RdGd.Checked Or RdSr.Checked
    End Sub

    ''' <summary>
    ''' Element 0 of HelpIDArr is skipped, so a fragment is built only when the array has at least
    ''' two entries. For example, {x, 3, 7} yields " GGROUP IN (3,7)". A failure, such as a null
    ''' array, returns an empty string.
    ''' </summary>
    Private Function GetGroupCond() As String
        GetGroupCond = ""
        Try
            Dim TmpArr() As Double = TxtGroup.HelpIDArr
            If TmpArr.Length > 1 Then
                GetGroupCond &= " GGROUP IN ("
                For LpCnt As Integer = 1 To TmpArr.Length - 1
                    GetGroupCond &= TmpArr(LpCnt).ToString & IIf(LpCnt < TmpArr.Length - 1, ",", "")
                Next : GetGroupCond &= ")"
            End If
        Catch
        End Try
    End Function

    Private Sub RdSelGrp_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RdSelGrp.CheckedChanged
        TxtGroup.Enabled = RdSelGrp.Checked
        If Not RdSelGrp.Checked Then TxtGroup.Text = ""
    End Sub

    Private Sub RdSelGrp_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles ChkGroup.KeyDown, RdAll.KeyDown, RdGd.KeyDown, RdSr.KeyDown, RdAllGrp.KeyDown, RdSelGrp.KeyDown, RdPSAll.KeyDown, RdPSSel.KeyDown
        ContKyDwn(sender, e.KeyCode)
    End Sub

    Private Sub DgParty_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles DgParty.KeyDown
        Try
            ' Enter is marked handled so the grid does not move to the next row before the panel
            ' closes; errors such as having no current row are swallowed.
            If e.KeyCode = 13 Then
                ' With no row ticked, Enter ticks the current row, so that it is the party chosen.
                e.Handled = True
                If Not DgParty.Rows.Cast(Of DataGridViewRow).Any(Function(R) CBool(R.Cells(DgPTick.Name).Value)) Then DgParty.CurrentRow.Cells(DgPTick.Name).Value = True
                BtnPartyBack_Click(sender, e)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Counts the ticked DgPTick cells. Two or more ticks give a count such as "Total Selected
    ''' Account : 3", one gives that party's name, and none clears the box. Re-enabling TxtPartyNm
    ''' undoes what BtnPartyHelp_Click disabled.
    ''' </summary>
    Private Sub BtnPartyBack_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnPartyBack.Click
        Dim TickedRows As Integer = 0, TmpPartyNm As String = ""
        For LpCnt As Integer = 0 To DgParty.RowCount - 1
            If DgParty.Item(DgPTick.Name, LpCnt).Value = True Then
                TmpPartyNm = DgParty.Item(DgPName.Name, LpCnt).Value.ToString.Trim : TickedRows += 1
            End If
        Next
        If TickedRows > 1 Then
            TxtPartyNm.Text = "Total Selected Account : " & TickedRows
        ElseIf TickedRows > 0 Then
            TxtPartyNm.Text = TmpPartyNm
        Else
            TxtPartyNm.Text = ""
        End If
        PnlParty.Visible = False : TxtPartyNm.Enabled = True
        TxtPartyNm.Focus()
    End Sub

    Private Sub CmbPCate_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CmbPCate.SelectedIndexChanged
        ' Category index 0 lists every BALANCE row; other entries filter on PARTYPTY, with quotes
        ' doubled for the SQL literal.
        FillGridData(structY.Con, "SELECT PARTYNM,TYPE,PARTYPTY,GSTNO,CLBAL,PAREA,PCITY,SRNO FROM BALANCE" & IIf(CmbPCate.SelectedIndex > 0, " WHERE PARTYPTY='" & CmbPCate.Text.Replace("'", "''") & "'", "") & " ORDER BY PARTYNM", DgParty)
    End Sub

    Private Sub BtnPartyHelp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnPartyHelp.Click
        HlpOpenFlag = True
        PnlParty.Visible = True : PnlParty.BringToFront() : TxtPartyNm.Enabled = False : DgParty.Focus()
    End Sub

    ''' <summary>
    ''' HlpOpenFlag alternates so an empty box opens help on one focus and not the next. On an empty
    ''' box with the flag False, help opens. When BtnPartyBack_Click returns focus with nothing
    ''' ticked, the flag is True, so it is reset and the panel stays closed.
    ''' </summary>
    Private Sub TxtPartyNm_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles TxtPartyNm.GotFocus
        BtnPartyHelp.Visible = True
        If TxtPartyNm.Text.Trim = "" Then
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

    Private Sub TxtPartyNm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TxtPartyNm.KeyDown
        ' Space opens the party help, and Enter is turned into Tab to move on. Both Ifs are
        ' single-line, so each statement joined by a colon belongs to its If.
        If e.KeyCode = 32 Then e.Handled = True : BtnPartyHelp_Click(sender, e)
        If e.KeyCode = 13 Then My.Computer.Keyboard.SendKeys("{TAB}")
    End Sub

    Private Sub FillPartyHelp()
        Try
            ' For order reports with no category chosen, only Customer and Supplier parties are
            ' listed.
            If OrderRepFlag Then
                FillGridData(structY.Con, "SELECT PARTYNM,TYPE,PARTYPTY,GSTNO,CLBAL,PAREA,PCITY,SRNO FROM BALANCE" & IIf(CmbPCate.SelectedIndex > 0, " WHERE PARTYPTY='" & CmbPCate.Text.Replace("'", "''") & "'", " WHERE PARTYPTY='Customer' OR PARTYPTY='Supplier'") & " ORDER BY PARTYNM", DgParty)
            Else
                FillGridData(structY.Con, "SELECT PARTYNM,TYPE,PARTYPTY,GSTNO,CLBAL,PAREA,PCITY,SRNO FROM BALANCE ORDER BY PARTYNM", DgParty)
            End If
            FormSkin.DGridSkin(DgParty, -1)
            ' When the setup value is "Y", each visible column after column 0 is hidden unless
            ' some PartyHelpColArr entry has element 2 True and element 0 equal to the column's
            ' uppercased DataPropertyName. Element 1 of that entry becomes the column's
            ' DisplayIndex.
            If GSetupArr(GPARTYHELPCOL) = "Y" Then
                For LpCnt As Integer = 1 To DgParty.ColumnCount - 1
                    If DgParty.Columns(LpCnt).Visible = True Then
                        DgParty.Columns(LpCnt).Visible = False
                        For LpCnt2 As Integer = 0 To PartyHelpColArr.Count - 1
                            If PartyHelpColArr(LpCnt2)(2) = True Then
                                If PartyHelpColArr(LpCnt2)(0) = UCase(DgParty.Columns(LpCnt).DataPropertyName) Then
                                    DgParty.Columns(LpCnt).DisplayIndex = PartyHelpColArr(LpCnt2)(1) : DgParty.Columns(LpCnt).Visible = True : Exit For
                                End If
                            End If
                        Next
                    End If
                Next
            End If
        Catch
            ' The error is shown, and the grid keeps whatever was loaded before the failure.
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub btnfilter_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnfilter.Click
        ' Filters on the current cell's column by case-insensitive substring, showing matching
        ' rows and hiding the rest. Nothing happens without a current cell. A row whose value is
        ' null, or whose visibility cannot be changed, is left as it is.
        If Not IsNothing(DgParty.CurrentCell) Then
            If TxtMSearch.Text.Trim <> "" Then
                For LpCnt As Integer = 0 To DgParty.RowCount - 1
                    Try
                        DgParty.Rows(LpCnt).Visible = IIf(DgParty.Rows(LpCnt).Cells(DgParty.CurrentCell.ColumnIndex).Value.ToString.ToUpper.IndexOf(TxtMSearch.Text.ToUpper) > -1, True, False)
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
