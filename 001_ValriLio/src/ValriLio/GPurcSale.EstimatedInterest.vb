' Estimates interest on late bills in the form's list grid and opens a goods lookup list. The
' calculate button goes through each grid row with a positive amount, fills its overdue days and
' passes the row's invoice, cleared and pending amounts, due date, DgDELDATE value and serial
' number to CalEstimatedInterst. That function takes the rate and day basis from the interest
' panel. The goods help button fills DgGoods from GGOODS, filtered by group and by setup flags,
' and the goods name box opens that list when it gets focus while empty or when Space is pressed.
Imports mySWTOOL.melraRel
Imports mySWTOOL.melraRel.ToolModule
Namespace ValriLio
Partial Public Class GPurcSale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each part of the interest is amount × days × TxtIntrRate / (TxtIntDay × 100). For example,
    ''' 10000 for 30 days at rate 18 with a day basis of 365 gives 5400000 / 36500 = 147.95. The
    ''' result is 0 when the rate is zero or the due date is not positive. On an error a message is
    ''' shown and whatever had been added up so far is returned.
    ''' </summary>
    Private Function CalEstimatedInterst(ByVal xInvAmt As Double, ByVal xClrAmt As Double, ByVal xDueAmt As Double, ByVal xDueDate As Integer, ByVal xDelDate As Integer, Optional ByVal xSlink As Integer = -1) As Double
        Dim Res As Double = 0
        Try
            Dim xTotDays As Integer = 0
            Dim xPaidCounted As Boolean = False
            If TxtIntrRate.Value <> 0 And xDueDate > 0 Then
                Try
                    ' Payment rows are read only when something is cleared and a serial link is
                    ' given, so the default of -1 skips this step. The Flag filter is 1 in
                    ' purchase mode and 2 otherwise.
                    If xClrAmt > 0 And xSlink > 0 Then
                        structY.Cmd = New OleDb.OleDbCommand("SELECT * FROM IPAID WHERE GFLAG = 'Y' AND Type=1 AND Flag = " & IIf(OptionFlag = OPTPURCHASE, 1, 2) & " AND SLINK = " & xSlink, structY.Con)
                        structY.Dr = structY.Cmd.ExecuteReader
                        While structY.Dr.Read
                            xPaidCounted = True
                            ' Each payment adds interest for the days from the due date to its
                            ' payment date, rounded to 2 places. A payment made on or before the
                            ' due date adds nothing but still marks the payments as counted.
                            xTotDays = GetDateDifference(xDueDate, structY.Dr("Date"), True)
                            If xTotDays > 0 Then Res += Math.Round(((structY.Dr("Amount") * xTotDays) * TxtIntrRate.Value) / (TxtIntDay.Value * 100), 2)
                        End While
                        DisposeCmd(structY.Cmd, structY.Dr, Nothing)
                    End If
                Catch
                    DisposeCmd(structY.Cmd, structY.Dr, Nothing)
                End Try
                ' The day count is reset so the pending-amount step does not reuse the last
                ' payment's days.
                xTotDays = 0
                ' A fully cleared bill counts xDelDate minus xDueDate. A partly cleared bill
                ' counts days from the due date to the cut-off date.
                If xClrAmt = xInvAmt Then
                    If xDelDate > 0 Then xTotDays = xDelDate - xDueDate
                Else
                    Dim XDeclrDt As Integer = Val(DtUptoIntDate.SetDateInSaveFormat)
                    ' An empty cut-off date makes Val return 0, so today's date is used instead.
                    If XDeclrDt = 0 Then XDeclrDt = DateTodayStr
                    If XDeclrDt > xDueDate Then xTotDays = Transform(GetDateDifference(xDueDate, XDeclrDt, True), "9999")
                End If
                If xDueAmt > 0 Then Res += ((xDueAmt * xTotDays) * TxtIntrRate.Value) / (TxtIntDay.Value * 100)
                ' The cleared amount is charged from xDelDate only when no payment rows were read,
                ' so the same payments are not charged twice.
                If xDelDate > 0 And Not xPaidCounted Then
                    xTotDays = GetDateDifference(xDueDate, xDelDate, True)
                    If xTotDays > 0 Then Res += ((xClrAmt * xTotDays) * TxtIntrRate.Value) / (TxtIntDay.Value * 100)
                End If
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
        Return Math.Round(Res, 2)
    End Function

    Private Sub BtnCalEstimIntr_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnCalEstimIntr.Click
        Try
            For I As Integer = 0 To DGrdLst.RowCount - 1
                ' Each row has its own Try, so a row with bad values is skipped and the rest are
                ' still worked out.
                Try
                    If DGrdLst.Item("DgAMOUNT", I).Value > 0 Then
                        ' Overdue days are counted up to the cut-off date text.
                        DGrdLst.Item("DgNDueDays", I).Value = MyGetDayDiff(DGrdLst.Item("DgDue", I).Value, DtUptoIntDate.Text, False)
                        DGrdLst.Item("DgESTINTR", I).Value = Format(CalEstimatedInterst(DGrdLst.Item("DgAMOUNT", I).Value, Val(DGrdLst.Item("DgCLRAMT", I).Value), Val(DGrdLst.Item("DgPendAmt", I).Value), Val(SetDateInSaveFormat(DGrdLst.Item("DgDUE", I).Value)), Val(DGrdLst.Item("DgDELDATE", I).Value), Val(DGrdLst.Item("DgSRNO", I).Value)), "N2")
                    End If
                Catch
                End Try
            Next
            If DgESTINTR.Visible = False Then DgESTINTR.Visible = True
        Catch
        End Try
    End Sub

    Private Sub BtnCallEstimIntr_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnCallEstimIntr.Click
        ' The rate and day basis entered on this panel are read by the calculate button.
        PnlAInterest.Visible = True
        PnlAInterest.BringToFront()
        TxtIntrRate.Focus()
    End Sub

    Private Sub ChkFree_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkFree.CheckedChanged
        ' Marking an item free sets the rate and tax rate to zero, selects value mode and locks
        ' the rate. Unchecking only unlocks the rate and leaves it at zero.
        If ChkFree.Checked = True Then
            TxtRATE.Text = "0"
            TxtIntrTaxRt1.Text = "0"
            RdValue.Checked = True
            TxtRATE.Enabled = False
        Else
            TxtRATE.Enabled = True
        End If
    End Sub

    Private Sub BtnGoodsHelp_Click(ByVal sender As System.Object,  ByVal e As System.EventArgs) Handles BtnGoodsHelp.Click
        ' Goods linked to the current party are counted. The PLINK=1 filter is applied only when
        ' both setup flags are Y and that count is above zero.
        Dim SR As Integer = Val(GetValue(structC.Con, "SELECT COUNT(SRNO) FROM GPGOODS WHERE PLINK=" & PartyID, False))
        If GSetupArr(GPARTYGDS) = "Y" And GSetupArr(GALLGDSHLP) = "Y" And SR > 0 Then
            If TxtGroup.Text.Trim = "" Then
                FillGridData(structC.Con, "SELECT NAME,CCODE,GCODE,GSTRT,CESSRT,GTYPESTR,DETAIL,TYPE,UTYPE,SRNO FROM GGOODS WHERE PLINK=1 ORDER BY NAME", DgGoods)
            Else
                ' The group filter uses the last entry of the group box's HelpValues.
                FillGridData(structC.Con, "SELECT NAME,CCODE,GCODE,GSTRT,CESSRT,GTYPESTR,DETAIL,TYPE,UTYPE,SRNO FROM GGOODS WHERE GGROUP = " & TxtGroup.HelpValues(TxtGroup.HelpValues.Length - 1) & " AND PLINK=1 ORDER BY NAME", DgGoods)
            End If
        Else
            If TxtGroup.Text.Trim = "" Then
                FillGridData(structC.Con, "SELECT NAME,CCODE,GCODE,GSTRT,CESSRT,GTYPESTR,DETAIL,TYPE,UTYPE,SRNO FROM GGOODS ORDER BY NAME", DgGoods)
            Else
                FillGridData(structC.Con, "SELECT NAME,CCODE,GCODE,GSTRT,CESSRT,GTYPESTR,DETAIL,TYPE,UTYPE,SRNO FROM GGOODS WHERE GGROUP = " & TxtGroup.HelpValues(TxtGroup.HelpValues.Length - 1) & " ORDER BY NAME", DgGoods)
            End If
        End If
        ' The cursor goes to the row of the goods already selected, found by serial number, or
        ' else to the first row.
        If GoodsID > 0 Then
            DgRowFocus(DgGoods, DgGoods.Columns(DgHGName.Name).Index, DgGoods.Columns(DgHGSrNo.Name).Index, GoodsID)
        ElseIf DgGoods.RowCount > 0 Then
            DgGoods.CurrentCell = DgGoods.Item(DgHGName.Name, 0)
        End If
        PnlGoods.Visible = True
        PnlGoods.BringToFront()
        TxtMSearch.Text = ""
        PnlGoodEntry.Enabled = False
        DgGoods.Focus()
    End Sub

    Private Sub TxtGoodsNm_GotFocus(ByVal sender As System.Object,  ByVal e As System.EventArgs) Handles TxtGoodsNm.GotFocus
        Try
            If TxtGoodsNm.Text.Trim = "" Then
                ' The flag alternates on each focus, so when focus comes back to the still-empty
                ' box after the list closes, the list is not opened again at once.
                If HlpOpenFlag = False Then
                    HlpOpenFlag = True
                    BtnGoodsHelp_Click(sender, e)
                Else
                    HlpOpenFlag = False
                End If
            End If
        Catch
        End Try
    End Sub

    Private Sub TxtGoodsNm_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtGoodsNm.KeyDown
        If e.KeyCode = Keys.Space Then BtnGoodsHelp_Click(sender, e)
    End Sub
End Class
End Namespace
