' Records goods movements in and out: a grid lists saved GGOODDET rows and an entry panel edits
' one row at a time. BtnGNew_Click and BtnGMod_Click open the panel and set the shared fields
' Growid, GDetTabID and GModifyFlag, which BtnSave_Click then reads. Saving validates the panel
' and either reverses the old row's master effect through GoodsReverseEff or inserts a skeleton
' row. It then fills the row, calls UpDtGGOODMast with ADDITION, and in garment mode also stores
' ten size quantities. Removal reverses the master effect before deleting, and CalcTotal sums the
' grid into inward and outward totals.
Imports mySWTOOL.melraRel
Imports System.Data.OleDb
Namespace ValriLio
Partial Public Class GOther
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Party lookup id written to the PARTY column; BtnSave_Click resets it to 0 when the party box
    ''' is blank.
    ''' </summary>
    Private PartyID As Integer
    ''' <summary>
    ''' SRNO of the GGOODDET row being edited. It is 0 after BtnGNew_Click, read from the DgGSRNO
    ''' cell by BtnGRem_Click, and assigned by GetNextId when a new row is saved.
    ''' </summary>
    Private GDetTabID As Integer
    ''' <summary>
    ''' Tells BtnSave_Click whether to reverse and reuse an existing row or insert a new one, and
    ''' whether to return to the grid or clear the panel afterwards.
    ''' </summary>
    Private GModifyFlag As Boolean
    Private GoodsID As Integer
    ''' <summary>
    ''' Grid row index to work on; for a new entry it is RowCount, one past the last row (5 rows
    ''' give 5).
    ''' </summary>
    Private Growid As Integer
    Private Gcolid As Integer
    Private GroupId As Integer

    ''' <summary>
    ''' Reads the row with the given SRNO and passes its stored Goods, Qty and Type to UpDtGGOODMast
    ''' with SUBTRACT, mirroring the ADDITION call in BtnSave_Click. It must run before that row is
    ''' overwritten or deleted, because it reads the old values from it.
    ''' </summary>
    Private Sub GoodsReverseEff(ByVal xGDetTabid As Integer)
        Try
            '-------------- CALULATION & ADDITION IN MASTER FOR GOODS ( REVERT ) ----------------

            structY.Cmd = New OleDbCommand("SELECT * FROM GGOODDET WHERE SRNO = " & xGDetTabid, structY.Con)
            structY.Dr = structY.Cmd.ExecuteReader
            While structY.Dr.Read
                ' The last argument is 13 when FLAG equals OTH_OUT and 12 otherwise, the same
                ' mapping BtnSave_Click uses when adding.
                UpDtGGOODMast(structY.Dr("Goods"), structY.Dr("Qty"), SUBTRACT, structY.Dr("Type"), (IIf(structY.Dr("FLAG") = OTH_OUT, 13, 12)))
                Try
                    ' Garment errors are swallowed here, so a failure in the size quantities does
                    ' not stop the main reversal.
                    If GarmFlag Then
                        ' GQ1 to GQ10 in the same order BtnSave_Click writes them, with "OO"/"OI"
                        ' chosen by FLAG just as the save chooses by cboType.
                        Dim xQty() As Double = {structY.Dr("GQ1"), structY.Dr("GQ2"), structY.Dr("GQ3"), structY.Dr("GQ4"), structY.Dr("GQ5"),
                                structY.Dr("GQ6"), structY.Dr("GQ7"), structY.Dr("GQ8"), structY.Dr("GQ9"), structY.Dr("GQ10")}
                        UpDtGGOODMastGarment(structY.Dr("Goods"), xQty, SUBTRACT, IIf(structY.Dr("FLAG") = OTH_OUT, "OO", "OI"))
                    End If
                Catch
                    'nothing
                End Try
            End While
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, "GoodsReverseEff")
        Finally
            ' Closes the reader on structY so that the DBQuery calls that follow on structY.Con
            ' can run.
            DisposeCmd(structY.Cmd, structY.Dr, Nothing)
        End Try
    End Sub

    Private Sub TxtPartyNm_Leave(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles TxtPartyNm.Leave
        If TxtPartyNm.Text.Trim <> "" Then
            ' Index 2 of the party lookup values fills the GST label, while the rest of the form
            ' takes the id from the last element.
            LblPGstNo.Text = TxtPartyNm.HelpValues(2)
        Else
            LblPGstNo.Text = ""
        End If
    End Sub

    Private Sub TxtGoodsNm_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtGoodsNm.Leave
        If TxtGoodsNm.Text.Trim <> "" Then
            Dim xCmd As OleDbCommand
            ' The last HelpValues element is the goods SRNO; goods master data is read through
            ' structC.Con, while entries live on structY.Con.
            xCmd = New OleDbCommand("SELECT * FROM GGOODS WHERE SRNO = " & TxtGoodsNm.HelpValues(TxtGoodsNm.HelpValues.Length - 1), structC.Con)
            Dim xDR As OleDbDataReader
            xDR = xCmd.ExecuteReader
            Try
            xDR.Read()
            If xDR.HasRows Then
                ' Decimal places come from the goods record; totals are then recalculated so the
                ' rate and total fit the new precision.
                TxtQTY.DecimalsPlaces = xDR("QTYDEC")
                TxtRATE.DecimalsPlaces = xDR("RATEDEC")
                LblUnit.Text = xDR("UTYPESTR").ToString
                CalcTotGoodsAmt()
            End If
            Finally
                DisposeCmd(xCmd, xDR, Nothing)
            End Try
        End If
        ' Runs whether or not a goods name was chosen.
        GGroupEntry()
    End Sub

    Private Sub BtnGNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnGNew.Click
        PnlGoodGrid.Visible = False
        PnlGoodsEnt.Visible = True
        PnlGoodsEnt.BringToFront()

        cboType.SelectedIndex = 0
        DtDATE.SetDateInShowFormat(DateTodayStr, False)
        TxtPartyNm.Text = ""
        TxtGoodsNm.Text = ""
        LblUnit.Text = ""
        TxtQTY.Text = ""
        TxtRATE.Text = ""
        TxtGTOTAL.Text = ""
        TxtREMARK1.Text = ""

        ' TxtQ1 to TxtQ10 hold the garment size quantities saved as GQ1 to GQ10.
        TxtQ1.Text = ""
        TxtQ2.Text = ""
        TxtQ3.Text = ""
        TxtQ4.Text = ""
        TxtQ5.Text = ""
        TxtQ6.Text = ""
        TxtQ7.Text = ""
        TxtQ8.Text = ""
        TxtQ9.Text = ""
        TxtQ10.Text = ""
        GroupId = 0
        TxtGroup.Text = ""

        ' Rate mode is the default, so the total is derived as rate × quantity.
        RdRate.Checked = True

        Growid = DgGoodsDet.RowCount
        Gcolid = 0
        ' A zero id and a false flag make the next save insert a new row.
        GDetTabID = 0
        GModifyFlag = False
        cboType.Focus()
    End Sub

    Private Sub BtnGMod_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnGMod.Click
        If Not IsNothing(DgGoodsDet.CurrentCell) Then
            Growid = DgGoodsDet.CurrentCell.RowIndex
            Gcolid = DgGoodsDet.CurrentCell.ColumnIndex
        End If
        ' Growid keeps the selected row, so DisableCtrlG selects it again after the save.
        ShowGoodsDetail()
        PnlGoodGrid.Visible = False
        PnlGoodsEnt.Visible = True
        PnlGoodsEnt.BringToFront()
        ' With no cell selected, Growid points past the last row instead of keeping an older
        ' index.
        If IsNothing(DgGoodsDet.CurrentCell) Then Growid = DgGoodsDet.RowCount
        GModifyFlag = True
        cboType.Focus()
    End Sub

    Private Sub BtnGRem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnGRem.Click
        Try
            If MsgBox("Do you Really Wish to Remove this Record ?", MsgBoxStyle.Critical + vbYesNo + vbDefaultButton2, "Delete Confirmation") = vbYes Then
                If MsgBox("A R E   Y O U   S U R E ? ", MsgBoxStyle.Critical + vbYesNo + vbDefaultButton2, "Delete Confirmation") = vbYes Then
                    ' Order matters: the master reversal reads the row before it is deleted, and
                    ' only then is the grid row removed.
                    Growid = DgGoodsDet.CurrentRow.Index                                                               ' ROW INDEX
                    GDetTabID = CInt(DgGoodsDet.CurrentRow.Cells(DgGSRNO.Name).Value)
                    GoodsReverseEff(GDetTabID)
                    DBQuery(structY.Con, "DELETE FROM GGOODDET WHERE SRNO = " & GDetTabID, True, True, "")
                    DgGoodsDet.Rows.RemoveAt(Growid)
                    DisableCtrlG()
                End If
            End If
        Catch
            'Nothing
        End Try
    End Sub

    ''' <summary>
    ''' In value mode the total is typed and the rate is derived: total 1000 with quantity 3 gives a
    ''' rate of 333.33. In rate mode the total is derived: 12.5 × 4 gives 50. The enabled field is
    ''' white and the derived field is grey.
    ''' </summary>
    Public Sub CalcTotGoodsAmt()
        If RdValue.Checked = True Then
            TxtGTOTAL.Enabled = True
            TxtGTOTAL.BackColor = Color.White
            TxtRATE.Enabled = False
            TxtRATE.BackColor = Color.Gainsboro
            ' A zero quantity would divide by zero, so the rate is set to 0 instead.
            If TxtQTY.Value = 0.0 Then
                TxtRATE.Text = 0
            Else
                TxtRATE.Text = Math.Round(TxtGTOTAL.Value / TxtQTY.Value, 2)
            End If
        Else
            TxtRATE.Enabled = True
            TxtRATE.BackColor = Color.White
            TxtGTOTAL.Enabled = False
            TxtGTOTAL.BackColor = Color.Gainsboro
            TxtGTOTAL.Text = Math.Round(TxtRATE.Value * TxtQTY.Value, 2)
        End If

    End Sub

    Private Sub RdRate_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles RdRate.CheckedChanged, RdValue.CheckedChanged
        CalcTotGoodsAmt()
    End Sub

    Private Sub RdRate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
    Handles RdRate.KeyDown, RdValue.KeyDown, cboType.KeyDown
        ContKyDwn(sender, e.KeyCode)
    End Sub

    Private Sub DgGoodsDet_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DgGoodsDet.KeyDown
        If DgGoodsDet.Rows.Count > 0 Then
            If e.KeyCode = Keys.Enter Then
                ' Enter opens the selected row only when modifying is allowed; Handled stops the
                ' grid acting on the key as well.
                If BtnGMod.Enabled Then
                    e.Handled = True
                    BtnGMod_Click(sender, e)
                End If
            End If
        End If
    End Sub

    Private Sub TxtQTY_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtQTY.Leave, TxtGTOTAL.Leave, TxtRATE.Leave
        CalcTotGoodsAmt()
    End Sub

    Private Sub btn_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_exit.Click
        ' The same button closes the entry panel first and closes the form only from the grid
        ' view.
        If PnlGoodsEnt.Visible = True Then
            BackToGrid()
        Else
            Close()
        End If
    End Sub

    ''' <summary>
    ''' Rows typed "Outward" add to the O totals and all other rows add to the inward totals. Inward
    ''' 10 @ 500 and Outward 4 @ 200 give 10/500 and 4/200. The text boxes are set only after the
    ''' loop, so an error leaves the old totals unchanged.
    ''' </summary>
    Private Sub CalcTotal()
        Try
            Dim PU As Double = 0
            Dim SL As Double = 0
            Dim PUQ As Double = 0
            Dim SLQ As Double = 0

            For X As Integer = 0 To DgGoodsDet.RowCount - 1
                If DgGoodsDet.Item(DgType.Name, X).Value = "Outward" Then
                    SLQ += DgGoodsDet.Item(DgQTY.Name, X).Value
                    SL += DgGoodsDet.Item(DgTOTAMT.Name, X).Value
                Else
                    PUQ += DgGoodsDet.Item(DgQTY.Name, X).Value
                    PU += DgGoodsDet.Item(DgTOTAMT.Name, X).Value
                End If
            Next

            TxtTotQty.Text = PUQ
            TxtTOTGVAL.Text = PU
            TxtTotQtyO.Text = SLQ
            TxtTOTGVALO.Text = SL
        Catch
            'Nothing
        End Try

    End Sub

    Private Sub btnExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        ' The form and grid are handed to PrintColSet before it is shown.
        PrintColSet.EnblFrm = Me
        PrintColSet.DGrdCom = DgGoodsDet
        PrintColSet.Show()
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnsave.Click
        Try
            ' The checks run in order; the first failure focuses its field and nothing is saved.
            If DtDATE.IsBlankDate("", False) Then
                MsgBox("PLEASE ENTER DATE !", MsgBoxStyle.Information, "ERROR")
                DtDATE.Focus()
            ElseIf Not IsValidDate(DtDATE.Text, "01/04/" & CurrYear, "31/03/" & CurrYear + 1) Then
                DtDATE.Focus()
            ElseIf TxtGoodsNm.Text.Trim = "" Then
                MsgBox("PLEASE SELECT GOODS NAME FROM THE LIST !", MsgBoxStyle.Information)
                TxtGoodsNm.Focus()
            ElseIf TxtQTY.Value = 0.0 Then
                MsgBox("PLEASE ENTER QUANTITY OF GOODS !", MsgBoxStyle.Information, "ERROR")
                TxtQTY.Focus()
            Else
                GoodsID = TxtGoodsNm.HelpValues(TxtGoodsNm.HelpValues.Length - 1)

                PartyID = 0
                If TxtPartyNm.Text.Trim <> "" Then
                    PartyID = TxtPartyNm.HelpValues(TxtPartyNm.HelpValues.Length - 1)
                End If
                ' When modifying, the old quantity is subtracted before the new one is added, so
                ' changing 10 to 12 has a net effect of +2.
                If GModifyFlag Then
                    GoodsReverseEff(GDetTabID) '------- REVERT PREV DATA
                Else
                    ' Reserves the next SRNO and inserts a row holding only FLAG, TYPE and SLINK,
                    ' so the UPDATE below has a row to fill.
                    GDetTabID = GetNextId(structY.Con, "GGOODDET", -1)
                    DBQuery(structY.Con, "INSERT INTO GGOODDET (SRNO,FLAG,TYPE,SLINK) VALUES (" & GDetTabID & "," & IIf(cboType.SelectedIndex = 1, OTH_OUT, OTH_IN) & "," & (IIf(cboType.SelectedIndex = 1, G_OUT, G_IN)) & ",0)", True, True, " SRNO=" & GDetTabID)
                End If

                ' The GST rate is looked up for this goods item at the entry date.
                Dim xGSTRT As Double = GetGSTRate(GoodsID, DtDATE.SetDateInSaveFormat)
                ' GTOT1 and GTAXABLE both take the entered total and the tax columns are zeroed.
                ' TAXES records 1 for value mode and 0 for rate mode, and single quotes in text
                ' are doubled.
                DBQuery(structY.Con, "UPDATE GGOODDET SET " _
                      & "[DATE] = '" & DtDATE.SetDateInSaveFormat & "'," _
                      & "[REFNO] = ''," _
                      & "[PARTY] = " & PartyID & "," _
                      & "[AGENT] = 0," _
                      & "[GOODS] = " & GoodsID & "," _
                      & "[GNAME] = '" & TxtGoodsNm.Text.Replace("'", "''") & "'," _
                      & "[GCODE] = '" & GetValue(structC.Con, "SELECT [GCODE] FROM GGOODS WHERE SRNO = " & GoodsID, True) & "'," _
                      & "[UNITSTR] = '" & GetValue(structC.Con, "SELECT [UTYPESTR] FROM GGOODS WHERE SRNO = " & GoodsID, True) & "'," _
                      & "[GSTRATE] = " & xGSTRT & "," _
                      & "[PARTYNM] = '" & TxtPartyNm.Text.Replace("'", "''") & "'," _
                      & "[QTY] = " & TxtQTY.Value & "," _
                      & "[RATE] = " & TxtRATE.Value & "," _
                      & "GTOT1 = " & TxtGTOTAL.Value & "," _
                      & "[GDISC] = 0," _
                      & "[DISCAMT] = 0," _
                      & "GTAXABLE = " & TxtGTOTAL.Value & "," _
                      & "TAXES = " & IIf(RdValue.Checked = True, 1, 0) & "," _
                      & "TAXESTR = '" & cboType.Text.Replace("'", "''") & "'," _
                      & "REMARK = '" & TxtREMARK1.Text.Trim.Replace("'", "''") & "'," _
                      & "CGSTRT = 0," _
                      & "SGSTRT = 0," _
                      & "IGSTRT = 0," _
                      & "CESSRT = 0," _
                      & "CGST = 0," _
                      & "SGST = 0," _
                      & "IGST = 0," _
                      & "CESS = 0," _
                      & "RATEWOTAX = 0," _
                      & "GROSSWOTAX = 0," _
                      & "AMTWITHTAX = 0" _
                      & " WHERE [SRNO] = " & GDetTabID, True, True, "")
                ' FLAG and TYPE are rewritten on every save, so a modified row picks up a changed
                ' cboType, which the insert only handles for new rows.
                DBQuery(structY.Con, "UPDATE GGOODDET SET FLAG = " & IIf(cboType.SelectedIndex = 1, OTH_OUT, OTH_IN) & ",TYPE = " & (IIf(cboType.SelectedIndex = 1, G_OUT, G_IN)) & " WHERE [SRNO] = " & GDetTabID, False, True, "")

                ' Index 1 in cboType means outward: G_OUT with 13, otherwise G_IN with 12,
                ' matching what GoodsReverseEff subtracts.
                UpDtGGOODMast(GoodsID, TxtQTY.Value, ADDITION, (IIf(cboType.SelectedIndex = 1, G_OUT, G_IN)), (IIf(cboType.SelectedIndex = 1, 13, 12)))

                Try
                    If GarmFlag Then
                        If TxtGroup.Text.Trim <> "" Then
                            ' GGROUP is written only when a group is chosen; otherwise the row
                            ' keeps its earlier value.
                            DBQuery(structY.Con, "UPDATE GGOODDET SET GGROUP=" & TxtGroup.HelpValues(TxtGroup.HelpValues.Length - 1) & " WHERE SRNO = " & GDetTabID, False, True, "")
                        End If
                        DBQuery(structY.Con, "UPDATE GGOODDET SET GQ1 = " & TxtQ1.Value & ",GQ2 = " & TxtQ2.Value & ",GQ3 = " & TxtQ3.Value & ",GQ4 = " & TxtQ4.Value & ",GQ5 = " & TxtQ5.Value & ",GQ6 = " & TxtQ6.Value & ",GQ7 = " & TxtQ7.Value & ",GQ8 = " & TxtQ8.Value & ",GQ9 = " & TxtQ9.Value & ",GQ10= " & TxtQ10.Value & " WHERE SRNO=" & GDetTabID, False, True, "")
                        Dim xQty() As Double = {TxtQ1.Value, TxtQ2.Value, TxtQ3.Value, TxtQ4.Value, TxtQ5.Value,
                                TxtQ6.Value, TxtQ7.Value, TxtQ8.Value, TxtQ9.Value, TxtQ10.Value}
                        UpDtGGOODMastGarment(GoodsID, xQty, ADDITION, IIf(cboType.SelectedIndex = 1, "OO", "OI"))
                    End If
                Catch
                    'nothing
                End Try

                ' Totals and the grid row are refreshed. A modify then returns to the grid through
                ' btn_exit_Click, while a new entry clears the panel for the next one.
                CalcTotal()
                UpdtDgGoodRow(0, Nothing)
                If GModifyFlag Then
                    btn_exit_Click(sender, e)
                Else
                    BtnGNew_Click(sender, e)
                End If
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Information, "Error")
        End Try

    End Sub


End Class
End Namespace
