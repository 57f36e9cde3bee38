' Sets the report period and the party and lot pick-lists on a report form. The period radio
' buttons and the month and quarter combos turn CurrYear into From/To dates on an April-to-March
' year, and the date pickers show only for a custom period. The party and lot panels work the same
' way. Opening a panel disables its text box and the user ticks grid rows. The back button writes
' the ticked choice, or a count, into the text box and re-enables it. HlpOpenFlag is shared by
' both text boxes, so an empty box that gets focus right after its panel closes does not reopen
' it.
Imports System.Data.OleDb
Imports mySWTOOL.melraRel.MyButton
Imports mySWTOOL.melraRel.MyHelpTextBox
Imports mySWTOOL.melraRel.Mydate1

Namespace ValriLio
Partial Public Class GLOTREP
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Combo index 0 is April, so month = index + 4 up to index 8 (December). Indices 9 to 11 map
    ''' to months 1 to 3 of CurrYear + 1. The handler also fires from the combo, so picking a month
    ''' recomputes the dates.
    ''' </summary>
    Private Sub RdMonthly_CheckedChanged(sender As Object, e As EventArgs) Handles CboMonth.SelectedIndexChanged, RdMonthly.CheckedChanged
        If RdMonthly.Checked Then CboMonth.Visible = True
        CboQrt.Visible = False
        ' Falls back to the first month so the index used below is never negative. Setting it
        ' raises SelectedIndexChanged, which runs this handler again.
        If CboMonth.SelectedIndex < 0 Then CboMonth.SelectedIndex = 0
        DtFrom.Visible = False : DtTo.Visible = False : LblTODate.Visible = False
        ' Example: index 3 gives month 07 and a start of CurrYear & "0701". Index 9 gives month 9
        ' - 8 = 01 and year CurrYear + 1.
        DtFrom.SetDateInShowFormat(CurrYear + IIf(CboMonth.SelectedIndex > 8, 1, 0) & (CboMonth.SelectedIndex + IIf(CboMonth.SelectedIndex > 8, -8, 4)).ToString.PadLeft(2, "0") & "01", False)
        ' End day: index 10 (February) gets 29 when its year Mod 4 = 0, else 28. Indices 0, 2, 5
        ' and 7 (April, June, September, November) get 30, and every other month gets 31.
        DtTo.SetDateInShowFormat(CurrYear + IIf(CboMonth.SelectedIndex > 8, 1, 0) & (CboMonth.SelectedIndex + IIf(CboMonth.SelectedIndex > 8, -8, 4)).ToString.PadLeft(2, "0") & IIf(CboMonth.SelectedIndex = 10, IIf((CurrYear + IIf(CboMonth.SelectedIndex > 8, 1, 0)) Mod 4 = 0, "29", "28"), IIf(CboMonth.SelectedIndex = 0 Or CboMonth.SelectedIndex = 2 Or CboMonth.SelectedIndex = 5 Or CboMonth.SelectedIndex = 7, "30", "31")), False)
    End Sub
    ''' <summary>
    ''' Quarter indices 0 to 3 are April–June, July–September, October–December, and January–March
    ''' of CurrYear + 1. Any index other than 1, 2 or 3 falls back to April–June.
    ''' </summary>
    Private Sub RdQtr_CheckedChanged(sender As Object, e As EventArgs) Handles CboQrt.SelectedIndexChanged, RdQtr.CheckedChanged
        If RdQtr.Checked Then CboQrt.Visible = True
        CboMonth.Visible = False
        If CboQrt.SelectedIndex < 0 Then CboQrt.SelectedIndex = 0
        DtFrom.Visible = False : DtTo.Visible = False : LblTODate.Visible = False
        DtFrom.SetDateInShowFormat(CurrYear + IIf(CboQrt.SelectedIndex = 3, 1, 0) & IIf(CboQrt.SelectedIndex = 1, "0701", IIf(CboQrt.SelectedIndex = 2, "1001", IIf(CboQrt.SelectedIndex = 3, "0101", "0401"))), False)
        DtTo.SetDateInShowFormat(CurrYear + IIf(CboQrt.SelectedIndex = 3, 1, 0) & IIf(CboQrt.SelectedIndex = 1, "0930", IIf(CboQrt.SelectedIndex = 2, "1231", IIf(CboQrt.SelectedIndex = 3, "0331", "0630"))), False)
    End Sub
    Private Sub RdAnnaul_CheckedChanged(sender As Object, e As EventArgs) Handles RdAnnaul.CheckedChanged
        CboMonth.Visible = False
        CboQrt.Visible = False
        DtFrom.Visible = False : DtTo.Visible = False : LblTODate.Visible = False
        ' The whole year runs from 1 April of CurrYear to 31 March of CurrYear + 1.
        DtFrom.SetDateInShowFormat(CurrYear & "0401", False)
        DtTo.SetDateInShowFormat(CurrYear + 1 & "0331", False)
    End Sub
    ''' <summary>
    ''' Only shows the pickers, so they keep whatever dates the last period choice put in them.
    ''' </summary>
    Private Sub RdPeriod_CheckedChanged(sender As Object, e As EventArgs) Handles RdPeriod.CheckedChanged
        CboMonth.Visible = False
        CboQrt.Visible = False
        DtFrom.Visible = True : DtTo.Visible = True : LblTODate.Visible = True
        DtFrom.Focus()
    End Sub

    Private Sub RdLAll_CheckedChanged(sender As Object, e As EventArgs) Handles RdLIN.CheckedChanged, RdLBalance.CheckedChanged, RdLOut.CheckedChanged
        ' The IN column hides only for "out" and the OUT column only for "in". The clear and
        ' balance columns show for all, in and balance, so they hide only for "out".
        DgLINQty.Visible = IIf(RdLOut.Checked, False, True)
        DgLOUTQty.Visible = IIf(RdLIN.Checked, False, True)
        ChkLotwise.Visible = IIf(RdLAll.Checked Or RdLBalance.Checked, True, False)
        ' Page break is offered only while the lot-wise box is both shown and ticked.
        ' ChkLotwise_CheckedChanged repeats this rule.
        ChkPageBreak.Visible = ChkLotwise.Visible And ChkLotwise.Checked

        DgLClr.Visible = IIf(RdLAll.Checked Or RdLIN.Checked Or RdLBalance.Checked, True, False)
        DgLBal.Visible = IIf(RdLAll.Checked Or RdLIN.Checked Or RdLBalance.Checked, True, False)
    End Sub
    Private Sub ChkLotwise_CheckedChanged(sender As Object, e As EventArgs) Handles ChkLotwise.CheckedChanged
        ChkPageBreak.Visible = ChkLotwise.Visible And ChkLotwise.Checked
    End Sub
    Private Sub DgParty_KeyDown(sender As Object, e As KeyEventArgs) Handles DgParty.KeyDown
        Try
            ' Enter ticks the current row and reuses the back button. That button recounts every
            ' tick, so if other rows were ticked too, the text becomes the count rather than this
            ' name. Any exception, such as having no current row, is swallowed.
            If e.KeyCode = Keys.Enter Then
                e.Handled = True
                TxtPartyNm.Text = DgParty.CurrentRow.Cells(DgPName.Name).Value
                DgParty.CurrentRow.Cells(DgPTick.Name).Value = True
                BtnPartyBack_Click(sender, e)
            End If
        Catch : End Try
    End Sub
    Private Sub BtnPartyBack_Click(sender As Object, e As EventArgs) Handles BtnPartyBack.Click
        Dim ChkCnt As Integer
        Dim ChkStr As String = ""
        ' ChkStr keeps the name of the last ticked row. It is shown only when exactly one row is
        ' ticked; three ticks give "Total Selected Account : 3".
        For cnt As Integer = 0 To DgParty.RowCount - 1
            If DgParty.Item(DgPTick.Name, cnt).Value = True Then
                ChkStr = DgParty.Item(DgPName.Name, cnt).Value.ToString.Trim
                ChkCnt += 1
            End If
        Next
        If ChkCnt > 1 Then
            TxtPartyNm.Text = "Total Selected Account : " & ChkCnt
        ElseIf ChkCnt > 0 Then
            TxtPartyNm.Text = ChkStr
        Else
            TxtPartyNm.Text = ""
        End If
        PnlParty.Visible = False
        ' Re-enabling and focusing raises GotFocus, where the flag set on opening stops the panel
        ' from reopening at once.
        TxtPartyNm.Enabled = True
        TxtPartyNm.Focus()
    End Sub
    Private Sub BtnPartyHelp_Click(sender As Object, e As EventArgs) Handles BtnPartyHelp.Click
        ' Setting the flag here makes the next GotFocus on the empty text box clear it instead of
        ' reopening the panel.
        HlpOpenFlag = True
        PnlParty.Visible = True
        PnlParty.BringToFront()
        TxtPartyNm.Enabled = False
        DgParty.Focus()
    End Sub
    Private Sub TxtPartyNm_GotFocus(sender As Object, e As EventArgs) Handles TxtPartyNm.GotFocus
        BtnPartyHelp.Visible = True
        If TxtPartyNm.Text.Trim = "" Then
            Try
                ' The flag alternates: an empty box opens help once, and the next focus clears the
                ' flag without opening.
                If HlpOpenFlag = False Then
                    HlpOpenFlag = True
                    BtnPartyHelp_Click(sender, e)
                Else
                    HlpOpenFlag = False
                End If
            Catch : End Try
        End If
    End Sub
    Private Sub TxtPartyNm_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtPartyNm.KeyDown
        If e.KeyCode = Keys.Space Then
            e.Handled = True
            BtnPartyHelp_Click(sender, e)
        ElseIf e.KeyCode = Keys.Enter Then
            ' Enter moves to the next control by sending a Tab keystroke.
            My.Computer.Keyboard.SendKeys("{TAB}")
        End If
    End Sub
    Private Sub ChkSelAll_CheckedChanged(sender As Object, e As EventArgs) Handles ChkSelAll.CheckedChanged
        For Row As Integer = 0 To DgParty.RowCount - 1
            DgParty.Item(DgPTick.Name, Row).Value = ChkSelAll.Checked
        Next
    End Sub
    Private Sub FillPartyHelp()
        Try
            ' Loads only customer and supplier rows, sorted by name. Errors are reported through
            ' MsgBox.
            FillGridData(structY.Con, "SELECT PARTYNM,TYPE,PARTYPTY,GSTNO,CLBAL,PAREA,PCITY,SRNO FROM BALANCE WHERE (TYPE = " & T_CUSTOMER & " OR TYPE = " & T_SUPPLIER & ") ORDER BY PARTYNM", DgParty)
            DGridSkin(DgParty, -1)
            ' When the setup flag is "Y", each visible column from index 1 on is hidden unless an
            ' enabled entry (element 2 True) in PartyHelpColArr matches its upper-cased
            ' DataPropertyName. That entry's element 1 then sets the display order. Column 0 is
            ' never touched.
            If GSetupArr(GPARTYHELPCOL) = "Y" Then
                For cnt As Integer = 1 To DgParty.ColumnCount - 1
                    If DgParty.Columns(cnt).Visible = True Then
                        DgParty.Columns(cnt).Visible = False
                        For rr As Integer = 0 To PartyHelpColArr.Count - 1
                            If PartyHelpColArr(rr)(2) = True Then
                                If PartyHelpColArr(rr)(0) = UCase(DgParty.Columns(cnt).DataPropertyName) Then
                                    DgParty.Columns(cnt).DisplayIndex = PartyHelpColArr(rr)(1)
                                    DgParty.Columns(cnt).Visible = True
                                    Exit For
                                End If
                            End If
                        Next
                    End If
                Next
            End If
        Catch : MsgBox(Err.Description) : End Try
    End Sub
    Private Sub btnfilter_Click(sender As Object, e As EventArgs) Handles btnfilter.Click
        If Not IsNothing(DgParty.CurrentCell) Then
            If TxtMSearch.Text.Trim <> "" Then
                ' Case-insensitive substring match on the current cell's column. A row throws, and
                ' keeps its visibility, when its cell value is Nothing or when it holds the
                ' current cell, which DataGridView refuses to hide.
                For i As Integer = 0 To DgParty.RowCount - 1
                    Try
                        DgParty.Rows(i).Visible = IIf(DgParty.Rows(i).Cells(DgParty.CurrentCell.ColumnIndex).Value.ToString.ToUpper.IndexOf(TxtMSearch.Text.ToUpper) > -1, True, False)
                    Catch : End Try
                Next i
            Else
                MsgBox("Enter value for Query !")
            End If
        End If
    End Sub
    Private Sub btnAll_Click(sender As Object, e As EventArgs) Handles btnAll.Click
        ' Shows every row again after a filter.
        For i As Integer = 0 To DgParty.RowCount - 1
            Try
                DgParty.Rows(i).Visible = True
            Catch : End Try
        Next i
    End Sub

    Private Sub BtnLotBack_Click(sender As Object, e As EventArgs) Handles BtnLotBack.Click
        Dim ChkCnt As Integer
        Dim ChkStr As String = ""
        ' Same summarising rule as the party panel, but using the lot description column.
        For cnt As Integer = 0 To DgLot.RowCount - 1
            If DgLot.Item(DgHLTick.Name, cnt).Value = True Then
                ChkStr = DgLot.Item(DgHLQDESC.Name, cnt).Value.ToString.Trim
                ChkCnt += 1
            End If
        Next
        If ChkCnt > 1 Then
            TxtHLotDesc.Text = "Total Selected Lots : " & ChkCnt
        ElseIf ChkCnt > 0 Then
            TxtHLotDesc.Text = ChkStr
        Else
            TxtHLotDesc.Text = ""
        End If
        PnlLotHelp.Visible = False
        TxtHLotDesc.Enabled = True
        TxtHLotDesc.Focus()
    End Sub
    Private Sub BtnLotQ_Click(sender As Object, e As EventArgs) Handles BtnLotQ.Click
        If Not IsNothing(DgLot.CurrentCell) Then
            If TxtLotF.Text.Trim <> "" Then
                ' Same current-column, case-insensitive filter as the party grid.
                For cnt As Integer = 0 To DgLot.RowCount - 1
                    Try
                        DgLot.Rows(cnt).Visible = IIf(DgLot.Rows(cnt).Cells(DgLot.CurrentCell.ColumnIndex).Value.ToString.ToUpper.IndexOf(TxtLotF.Text.ToUpper) > -1, True, False)
                    Catch : End Try
                Next
            Else
                MsgBox("Enter value for Query !")
            End If
        End If
    End Sub
    Private Sub BtnLotAll_Click(sender As Object, e As EventArgs) Handles BtnLotAll.Click
        For cnt As Integer = 0 To DgLot.RowCount - 1
            Try
                DgLot.Rows(cnt).Visible = True
            Catch : End Try
        Next
    End Sub
    Private Sub BtnHLotDesc_Click(sender As Object, e As EventArgs) Handles BtnHLotDesc.Click
        HlpOpenFlag = True
        ' The grid is refilled on each opening, so the goods filter reflects the current goods
        ' choice.
        FillLotHelp()
        PnlLotHelp.Visible = True
        PnlLotHelp.BringToFront()
        TxtHLotDesc.Enabled = False
        DgLot.Focus()
    End Sub
    Private Sub FillLotHelp()
        Try
            Dim STR As String = ""
            ' The goods filter applies only when goods are chosen and the "selected goods" radio
            ' is on. It uses the last of TxtGoods.HelpValues.
            If TxtGoods.Text.Trim <> "" And RdGSelected.Checked = True Then
                STR &= " WHERE GOODS = " & TxtGoods.HelpValues(TxtGoods.HelpValues.Length - 1)
            End If
            ' These conditions are always added, joined with WHERE or AND. Without goods the query
            ' gets " WHERE SGSRNO=0 AND PLINK=0 AND QDESC<>''".
            STR &= IIf(STR.Trim = "", " WHERE ", " AND ") & "SGSRNO=0 AND PLINK=0 AND QDESC<>''"
            FillGridData(structY.Con, "SELECT QDESC,QVAL,QCLR,QBAL,T1,T2,T3,N1,SGSRNO,GSRNO,SRNO FROM GQTYDET" & STR & " ORDER BY QDESC,QBAL", DgLot)
            ' Selects the first description cell so keyboard navigation starts at the top.
            If DgLot.RowCount > 0 Then DgLot(DgHLQDESC.Name, 0).Selected = True
        Catch : MsgBox(Err.Description) : End Try
    End Sub
    Private Sub TxtHLotDesc_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtHLotDesc.KeyDown
        ' Space opens the lot panel, but unlike the party box the key is not marked handled.
        If e.KeyCode = Keys.Space Then
            BtnHLotDesc_Click(sender, e)
        End If
    End Sub
    Private Sub TxtHLotDesc_GotFocus(sender As Object, e As EventArgs) Handles TxtHLotDesc.GotFocus
        Try
            If TxtHLotDesc.Text.Trim = "" Then
                ' Same alternating flag as the party box, which stops the panel reopening when
                ' focus returns after it closes.
                If HlpOpenFlag = False Then
                    HlpOpenFlag = True
                    BtnHLotDesc_Click(sender, e)
                Else
                    HlpOpenFlag = False
                End If
            End If
        Catch : End Try
    End Sub
    Private Sub DgLot_KeyDown(sender As Object, e As KeyEventArgs) Handles DgLot.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                e.Handled = True
                ' As in the party grid, the current row is ticked here, so BtnLotBack_Click keeps
                ' it in this text.
                TxtHLotDesc.Text = DgLot.CurrentRow.Cells(DgHLQDESC.Name).Value
                DgLot.CurrentRow.Cells(DgHLTick.Name).Value = True
                BtnLotBack_Click(sender, e)
            End If
        Catch : End Try
    End Sub

    Private Sub ChkLotAll_KeyDown(sender As Object, e As KeyEventArgs) Handles CmbPCate.KeyDown, ChkLotAll.KeyDown
        ' Key handling for the category combo and the select-all box is passed to ContKyDwn.
        ContKyDwn(sender, e.KeyCode)
    End Sub
    Private Sub ChkLotAll_CheckedChanged(sender As Object, e As EventArgs) Handles ChkLotAll.CheckedChanged
        Dim RWS As Integer = 0
        For cnt As Integer = 0 To DgLot.RowCount - 1
            DgLot.Item(DgHLTick.Name, cnt).Value = ChkLotAll.Checked
            ' RWS counts rows only when checking, so it equals the row count. Twelve rows show
            ' "12", and unchecking hides the count instead.
            RWS += IIf(ChkLotAll.Checked, 1, 0)
        Next cnt
        If ChkLotAll.Checked Then
            LblSelLot.Text = RWS
            Label5.Visible = True
            LblSelLot.Visible = True
        Else
            Label5.Visible = False
            LblSelLot.Visible = False
        End If
    End Sub

End Class
End Namespace
