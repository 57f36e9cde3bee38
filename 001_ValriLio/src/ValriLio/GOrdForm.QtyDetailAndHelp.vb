' Handles a quantity-detail grid and two lookup panels on the order form. Quantity lines are typed
' into an entry panel and written into DgQtyDet, and the lines are summed into TxtQTY after each
' change. The party lookup (DgPartyH) and goods lookup (DgGoodsH) are filled from the database,
' can be filtered by the current column, and copy the chosen row into the field that opened them.
' The shared HlpOpenFlag stops an empty name field from reopening its lookup when focus comes back
' after the lookup closes. PartyID and GoodsID remember the last choice, so a reopened lookup
' starts on that row.
Imports System.Data.OleDb

Namespace ValriLio
Partial Public Class GOrdForm
    Inherits System.Windows.Forms.Form

    '-----QUANTITY-------------------------
    Private Sub BtnQNew_Click(sender As Object, e As EventArgs) Handles BtnQNew.Click
        ' QAddFlag tells BtnQdetSave_Click to append a new row instead of overwriting the current
        ' one. The date defaults to the order date and the quantity starts empty.
        QAddFlag = True
        PnlQtyGrid.Enabled = False
        PnlQtyEntry.Enabled = True
        DtQDDate.Text = DtORDDATE.Text
        TxtQDQty.Text = ""
        DtQDDate.Focus()
    End Sub

    ''' <summary>
    ''' Loads the entered row into the entry controls on every cell entry, so Modify starts from the
    ''' selected line's values.
    ''' </summary>
    Private Sub DgQtyDet_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DgQtyDet.CellEnter
        Try
            If IsNothing(DgQtyDet.CurrentRow) = False Then
                DtQDDate.Text = DgQtyDet.CurrentRow.Cells("DgCQDATESTR").Value
                TxtQDQty.Text = DgQtyDet.CurrentRow.Cells("DgCQty").Value
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub BtnQMod_Click(sender As Object, e As EventArgs) Handles BtnQMod.Click
        ' No fields are reset here. The values loaded by DgQtyDet_CellEnter stay, and save writes
        ' them back into CurrentRow.
        QAddFlag = False
        PnlQtyGrid.Enabled = False
        PnlQtyEntry.Enabled = True
        DtQDDate.Focus()
    End Sub

    ''' <summary>
    ''' Keeps TxtQTY and the buttons in step with the grid. When the last row is gone, PerformClick
    ''' on New puts the user straight back into entry mode instead of leaving an empty grid with
    ''' nothing to select.
    ''' </summary>
    Private Sub DisableCtrlQ()
        CalcQDetTotal()
        If DgQtyDet.RowCount = 0 Then
            BtnQMod.Enabled = False
            BtnQRem.Enabled = False
            BtnQNew.Enabled = True
            BtnQNew.Focus()
            BtnQNew.PerformClick()
        Else
            BtnQMod.Enabled = True
            BtnQRem.Enabled = True
            DgQtyDet.Focus()
        End If
    End Sub

    Private Sub BtnQRem_Click(sender As Object, e As EventArgs) Handles BtnQRem.Click
        Try
            If IsNothing(DgQtyDet.CurrentRow) = False Then
                ' Both prompts default to No (vbDefaultButton2), so pressing Enter twice does not
                ' delete the line.
                If MsgBox("Do you wish to remove this entry ? ", vbCritical + vbYesNo + vbDefaultButton2, "Delete Confirmation") = vbYes Then
                    If MsgBox("Are you sure to remove this entry ? ", vbCritical + vbYesNo + vbDefaultButton2, "Delete Confirmation") = vbYes Then
                        DgQtyDet.Rows.RemoveAt(DgQtyDet.CurrentRow.Index)
                        DisableCtrlQ()
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub BtnQdetSave_Click(sender As Object, e As EventArgs) Handles BtnQdetSave.Click
        Try
            If DtQDDate.Text.Trim = "" Then
                MsgBox("Please enter Date !", vbInformation)
                DtQDDate.Focus()
            ElseIf TxtQDQty.Value = 0 Then
                MsgBox("Please enter Quantity !", vbInformation)
                TxtQDQty.Focus()
            Else

                ' QRIndx picks the target row. Add(1) appends one row, so with 3 rows the count
                ' becomes 4 and the new row's index is 3. In modify mode the selected row is
                ' overwritten.
                Dim QRIndx As Integer = 0
                Dim QRDate As String = DtQDDate.Text
                Dim QRQty As Double = TxtQDQty.Value

                If QAddFlag = True Then
                    DgQtyDet.Rows.Add(1)
                    QRIndx = DgQtyDet.Rows.Count - 1
                Else
                    QRIndx = DgQtyDet.CurrentRow.Index
                End If
                DgQtyDet.Item("DgCQDATESTR", QRIndx).Value = CStr(QRDate)
                DgQtyDet.Item("DgCQty", QRIndx).Value = QRQty

                ' The total is recomputed before the next step. After an add, BtnQNew_Click clears
                ' the quantity so several lines can be entered one after another. After a modify,
                ' the entry panel is left through BtnQdetExit_Click.
                DisableCtrlQ()
                If QAddFlag = True Then
                    BtnQNew_Click(sender, e)
                Else
                    BtnQdetExit_Click(sender, e)
                End If
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Val turns each DgCQty cell into a number. Text that does not start with a number adds 0, so
    ''' rows of 2.5 and 4 give TxtQTY = 6.5.
    ''' </summary>
    Private Sub CalcQDetTotal()
        Try
            Dim totamt As Double = 0
            For i As Integer = 0 To DgQtyDet.RowCount - 1
                totamt = totamt + Val(DgQtyDet.Item("DgCQty", i).Value)
            Next
            TxtQTY.Text = totamt
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub DgPartyH_KeyDown(sender As Object, e As KeyEventArgs) Handles DgPartyH.KeyDown
        Try
            ' Enter picks the party for whichever panel opened the lookup. The contact panel is
            ' checked first, then the entry panel, otherwise the grid panel's TxtAParty.
            ' BtnPartyBack_Click tests the same order to return focus.
            If e.KeyCode = Keys.Enter Then
                e.Handled = True
                If PnlConDet.Visible = True Then
                    Try
                        ' Errors while copying contact details are shown, and the lookup still
                        ' closes below.
                        TxtConNm.Text = DgPartyH.CurrentRow.Cells(DgPName.Name).Value

                        TxtConGSTNO.Text = DgPartyH.CurrentRow.Cells(DgPGstNoH.Name).Value & ""

                        ' OleDb binds parameters by position to the ? placeholder, so the
                        ' parameter name has no effect. After Read, HasRows guards the address
                        ' copy when no PARTY row matches SRNO.
                        Tool.structC.Cmd = New OleDbCommand("SELECT * FROM PARTY where SRNO= ?", Tool.structC.Con)
                        Tool.structC.Cmd.Parameters.AddWithValue("@SRNO", DgPartyH.CurrentRow.Cells(DgPSrNo.Name).Value)
                        Tool.structC.Dr = Tool.structC.Cmd.ExecuteReader
                        Tool.structC.Dr.Read()
                        If Tool.structC.Dr.HasRows Then
                            txtCONbuildno.Text = Tool.structC.Dr("BUILDNO").ToString.Trim
                            TxtCONADD1.Text = Tool.structC.Dr("ADD1").ToString.Trim
                            TxtCONADD2.Text = Tool.structC.Dr("ADD2").ToString.Trim
                            TxtCONAREA.Text = Tool.structC.Dr("AREA").ToString.Trim
                            cboCONcity.Text = Tool.structC.Dr("CITY").ToString.Trim
                            TxtCONPIN.Text = Tool.structC.Dr("PIN").ToString.Trim
                            CboCONState.Text = Tool.structC.Dr("STATE").ToString.Trim
                            TxtConEMAIL.Text = Tool.structC.Dr("EMAIL").ToString.Trim
                        End If

                        Tool.DisposeCmd(Tool.structC.Cmd, Tool.structC.Dr, Nothing)
                    Catch
                        MsgBox(Err.Description)
                    End Try
                ElseIf PnlEntry.Visible = True Then
                    ' PartyID is kept so a later BtnPartyHelp_Click can reposition the lookup on
                    ' this party. The GST number is appended to "" so a null cell becomes an empty
                    ' string.
                    PartyID = DgPartyH.CurrentRow.Cells(DgPSrNo.Name).Value
                    TxtPartyNm.Text = DgPartyH.CurrentRow.Cells(DgPName.Name).Value
                    PGSTNo = DgPartyH.CurrentRow.Cells(DgPGstNoH.Name).Value & ""
                    LblPGstNo.Text = PGSTNo
                Else
                    PartyID = DgPartyH.CurrentRow.Cells(DgPSrNo.Name).Value
                    TxtAParty.Text = DgPartyH.CurrentRow.Cells(DgPName.Name).Value
                End If
                BtnPartyBack_Click(sender, e)
            End If
        Catch
            MsgBox(Err.Description)
        End Try

    End Sub

    ''' <summary>
    ''' Hides the lookup and re-enables the panel that was disabled when it opened, using the same
    ''' visibility order as DgPartyH_KeyDown.
    ''' </summary>
    Private Sub BtnPartyBack_Click(sender As Object, e As EventArgs) Handles BtnPartyBack.Click
        PnlParty.Visible = False
        If PnlConDet.Visible = True Then
            PnlConDet.Enabled = True
            TxtConNm.Focus()
        ElseIf PnlEntry.Visible = True Then
            PnlEntry.Enabled = True
            TxtPartyNm.Focus()
        Else
            Pnlgrid.Enabled = True
            TxtAParty.Focus()
        End If
    End Sub

    Private Sub BtnPartyHelp_Click(sender As Object, e As EventArgs) Handles BtnPartyHelp.Click
        ' HlpOpenFlag is set so that when focus returns to an empty TxtPartyNm after the lookup
        ' closes, TxtPartyNm_GotFocus clears the flag instead of reopening the lookup.
        HlpOpenFlag = True
        ' With a stored party, Tool.DgRowFocus receives the grid, the name and SRNO column
        ' indexes, and PartyID. With none, the first row's name cell is selected when rows exist.
        If PartyID > 0 Then
            Tool.DgRowFocus(DgPartyH, DgPartyH.Columns(DgPName.Name).Index, DgPartyH.Columns(DgPSrNo.Name).Index, PartyID)
        Else
            If DgPartyH.RowCount > 0 Then
                DgPartyH.CurrentCell = DgPartyH.Item(DgPName.Name, 0)
            End If
        End If
        PnlParty.Visible = True
        PnlParty.BringToFront()
        ' Clearing the search text does not unhide rows hidden by an earlier filter. btnAll_Click
        ' does that.
        TxtMSearch.Text = ""
        PnlEntry.Enabled = False
        DgPartyH.Focus()
    End Sub

    ''' <summary>
    ''' Trace: an empty field gains focus with the flag False, so the flag turns True and the lookup
    ''' opens. Closing the lookup refocuses the field with the flag True, so the flag turns False
    ''' and nothing opens. The next time the user enters the field, the lookup opens again.
    ''' </summary>
    Private Sub TxtPartyNm_GotFocus(sender As Object, e As EventArgs) Handles TxtPartyNm.GotFocus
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

    Private Sub TxtPartyNm_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtPartyNm.KeyDown
        ' Space in the party name opens the lookup instead of editing the name by hand.
        If e.KeyCode = Keys.Space Then
            e.Handled = True
            BtnPartyHelp_Click(sender, e)
        End If
    End Sub

    Public Sub FillPartyHelp()
        Try
            ' Lists supplier-type parties for a purchase order and customer-type parties
            ' otherwise, plus any party with VIEWCS = 'Y'. The type value is joined into the SQL
            ' text.
            Tool.FillGridData(Tool.structY.Con, "SELECT PARTYNM,TYPE,PARTYPTY,GSTNO,CLBAL,PAREA,PCITY,SRNO FROM BALANCE WHERE TYPE = " & _
                         IIf(EntType = OPTPURCHASEORDER, Transactions.T_SUPPLIER, Transactions.T_CUSTOMER) & " OR VIEWCS = 'Y' ORDER BY PARTYNM", DgPartyH)

            ' When the setup flag is "Y", each visible column from index 1 on is hidden unless a
            ' PartyHelpColArr entry has (2) True and (0) equal to its upper-cased
            ' DataPropertyName. That entry's (1) becomes the display position, so ("GSTNO", 2,
            ' True) shows GSTNO third. Column 0 is never examined here.
            If GstTool.GSetupArr(GstTool.GPARTYHELPCOL) = "Y" Then
                Dim i As Integer
                For i = 1 To DgPartyH.ColumnCount - 1
                    If DgPartyH.Columns(i).Visible = True Then
                        DgPartyH.Columns(i).Visible = False
                        Dim j As Integer
                        For j = 0 To GstTool.PartyHelpColArr.Count - 1
                            If GstTool.PartyHelpColArr(j)(2) = True Then
                                If GstTool.PartyHelpColArr(j)(0) = UCase(DgPartyH.Columns(i).DataPropertyName) Then
                                    DgPartyH.Columns(i).DisplayIndex = GstTool.PartyHelpColArr(j)(1)
                                    DgPartyH.Columns(i).Visible = True
                                    Exit For
                                End If
                            End If
                        Next
                    End If
                Next
            End If
            DgPartyH.Focus()
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub btnfilter_Click(sender As Object, e As EventArgs) Handles BtnFilter.Click
        If IsNothing(DgPartyH.CurrentCell) = False Then
            If TxtMSearch.Text.Trim <> "" Then
                ' Hides rows whose cell in the current column does not contain the search text,
                ' ignoring case. A row whose check throws, such as on a null cell, keeps its
                ' earlier visibility.
                For i As Integer = 0 To DgPartyH.RowCount - 1
                    Try
                        DgPartyH.Rows(i).Visible = IIf(DgPartyH.Rows(i).Cells(DgPartyH.CurrentCell.ColumnIndex).Value.ToString.ToUpper.IndexOf(TxtMSearch.Text.ToUpper) > -1, True, False)
                    Catch
                    End Try
                Next
            Else
                MsgBox("Enter Text for Query !")
            End If
        End If
    End Sub

    Private Sub btnAll_Click(sender As Object, e As EventArgs) Handles btnAll.Click
        ' Makes every row visible again, undoing any filter.
        For i As Integer = 0 To DgPartyH.RowCount - 1
            Try
                DgPartyH.Rows(i).Visible = True
            Catch
            End Try
        Next
    End Sub

    Private Sub BtnPNew_Click(sender As Object, e As EventArgs) Handles BtnPNew.Click
        ' Opens the party form for a new party, passing the party type that matches this order
        ' type, so FillPartyHelp's type filter would list it.
        Party.CloseMe = False
        Party.InvFlag = True
        Party.PartyTypeID = IIf(EntType = OPTPURCHASEORDER, Transactions.T_SUPPLIER, Transactions.T_CUSTOMER)
        Party.Show()
    End Sub

    Private Sub BtnPMod_Click(sender As Object, e As EventArgs) Handles BtnPMod.Click
        If IsNothing(DgPartyH.CurrentRow) = False Then
            Party.CloseMe = False
            Party.InvFlag = True
            ' Passes the selected row's SRNO so the party form opens on that party.
            Party.PartyID = DgPartyH.CurrentRow.Cells(DgPSrNo.Name).Value
            Party.Show()
        End If
    End Sub

    Private Sub BtnGoodsHelp_Click(sender As Object, e As EventArgs) Handles BtnGoodsHelp.Click
        ' Mirrors BtnPartyHelp_Click for goods. When the list is empty, BtnGoodsNew is focused so
        ' a goods item can be added.
        If GoodsID > 0 Then
            Tool.DgRowFocus(DgGoodsH, DgGoodsH.Columns(DgHGName.Name).Index, DgGoodsH.Columns(DgHGSrNo.Name).Index, GoodsID)
        Else
            If DgGoodsH.RowCount > 0 Then
                DgGoodsH.CurrentCell = DgGoodsH.Item(DgHGName.Name, 0)
                DgGoodsH.Focus()
            Else
                BtnGoodsNew.Focus()
            End If
        End If
        HlpOpenFlag = True
        PnlGoodsH.Visible = True
        PnlGoodsH.BringToFront()
        PnlEntry.Enabled = False
        ' Focus is set again after PnlGoodsH is shown, because a control on a hidden panel cannot
        ' take focus.
        If DgGoodsH.RowCount > 0 Then DgGoodsH.Focus() Else BtnGoodsNew.Focus()
    End Sub

    Private Sub BtnGoodsBack_Click(sender As Object, e As EventArgs) Handles BtnGoodsBack.Click
        PnlGoodsH.Visible = False
        ' Refocusing TxtGoodsNm with HlpOpenFlag True lets TxtGoodsNm_GotFocus reset the flag
        ' instead of reopening the lookup.
        PnlEntry.Enabled = True
        TxtGoodsNm.Focus()
    End Sub

    Private Sub TxtGoodsNm_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtGoodsNm.KeyDown
        If e.KeyCode = Keys.Space Then
            BtnGoodsHelp_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Same open-once flag cycle as TxtPartyNm_GotFocus, applied to the goods name.
    ''' </summary>
    Private Sub TxtGoodsNm_GotFocus(sender As Object, e As EventArgs) Handles TxtGoodsNm.GotFocus
        Try
            If TxtGoodsNm.Text.Trim = "" Then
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

    Public Sub FillGoodsHelp()
        Try
            ' Lists only goods valid in Tool.CurrYear. STYEAR must be 0 or no later than the
            ' current year, and NDYEAR must be 0 or strictly later. So an item whose NDYEAR equals
            ' the current year is left out.
            Tool.FillGridData(Tool.structC.Con, "SELECT NAME,CCODE,GCODE,GSTRT,CESSRT,GTYPESTR,DETAIL,TYPE,UTYPE,SRNO FROM GGOODS WHERE " & _
                                      "(STYEAR=0 OR STYEAR<=" & Tool.CurrYear & ") AND (NDYEAR=0 OR NDYEAR>" & Tool.CurrYear & ") ORDER BY NAME", DgGoodsH)
            ' Same column layout rule as FillPartyHelp, but the loop starts at column 0. Errors in
            ' this method are swallowed without a message.
            If GstTool.GSetupArr(GstTool.GGDHELPCOL) = "Y" Then
                Dim i As Integer
                For i = 0 To DgGoodsH.ColumnCount - 1
                    If DgGoodsH.Columns(i).Visible = True Then
                        DgGoodsH.Columns(i).Visible = False
                        Dim j As Integer
                        For j = 0 To GstTool.GoodsHelpColArr.Count - 1
                            If GstTool.GoodsHelpColArr(j)(2) = True Then
                                If GstTool.GoodsHelpColArr(j)(0) = UCase(DgGoodsH.Columns(i).DataPropertyName) Then
                                    DgGoodsH.Columns(i).DisplayIndex = GstTool.GoodsHelpColArr(j)(1)
                                    DgGoodsH.Columns(i).Visible = True
                                    Exit For
                                End If
                            End If
                        Next
                    End If
                Next
            End If
        Catch
        End Try
    End Sub

    Private Sub BtnGfilter_Click(sender As Object, e As EventArgs) Handles BtnGfilter.Click
        If IsNothing(DgGoodsH.CurrentCell) = False Then
            If TxtGSearch.Text.Trim <> "" Then
                ' Same contains-text filter as the party lookup, applied to the goods grid's
                ' current column.
                For i As Integer = 0 To DgGoodsH.RowCount - 1
                    Try
                        DgGoodsH.Rows(i).Visible = IIf(DgGoodsH.Rows(i).Cells(DgGoodsH.CurrentCell.ColumnIndex).Value.ToString.ToUpper.IndexOf(TxtGSearch.Text.ToUpper) > -1, True, False)
                    Catch
                    End Try
                Next
            Else
                MsgBox("Enter Text for Query !")
            End If
        End If
    End Sub

    Private Sub BtnGAll_Click(sender As Object, e As EventArgs) Handles BtnGAll.Click
        For i As Integer = 0 To DgGoodsH.RowCount - 1
            Try
                DgGoodsH.Rows(i).Visible = True
            Catch
            End Try
        Next
    End Sub

    Private Sub BtnGoodsNew_Click(sender As Object, e As EventArgs) Handles BtnGoodsNew.Click
        ' Opens the goods form for a new entry. Unlike the party form, no type is passed.
        GGoods.CloseMe = False
        GGoods.InvFlag = True
        GGoods.Show()
    End Sub

    Private Sub BtnGoodsModify_Click(sender As Object, e As EventArgs) Handles BtnGoodsModify.Click
        If IsNothing(DgGoodsH.CurrentRow) = False Then
            GGoods.CloseMe = False
            GGoods.InvFlag = True
            GGoods.GoodsId = DgGoodsH.CurrentRow.Cells(DgHGSrNo.Name).Value
            GGoods.Show()
        End If
    End Sub

    Private Sub DgGoodsH_KeyDown(sender As Object, e As KeyEventArgs) Handles DgGoodsH.KeyDown
        ' Enter copies the goods SRNO and name into the entry fields, then closes the lookup
        ' through BtnGoodsBack_Click.
        If e.KeyCode = Keys.Enter And Not IsNothing(DgGoodsH.CurrentRow) Then
            GoodsID = DgGoodsH.CurrentRow.Cells(DgHGSrNo.Name).Value
            TxtGoodsNm.Text = DgGoodsH.CurrentRow.Cells(DgHGName.Name).Value
            BtnGoodsBack_Click(sender, e)
        End If
    End Sub

    Private Sub BtnAparty_Click(sender As Object, e As EventArgs) Handles btnAParty.Click
        ' Same as BtnPartyHelp_Click, but for the grid panel. It disables Pnlgrid, which
        ' BtnPartyBack_Click's last branch re-enables when neither PnlConDet nor PnlEntry is
        ' visible.
        HlpOpenFlag = True
        If PartyID > 0 Then
            Tool.DgRowFocus(DgPartyH, DgPartyH.Columns(DgPName.Name).Index, DgPartyH.Columns(DgPSrNo.Name).Index, PartyID)
        Else
            If DgPartyH.RowCount > 0 Then
                DgPartyH.CurrentCell = DgPartyH.Item(DgPName.Name, 0)
            End If
        End If
        PnlParty.Visible = True
        PnlParty.BringToFront()
        Pnlgrid.Enabled = False
        DgPartyH.Focus()
    End Sub

    Private Sub TxtAParty_GotFocus(sender As Object, e As EventArgs) Handles TxtAParty.GotFocus
        ' btnAParty is shown whenever TxtAParty gets focus, and the same open-once flag cycle
        ' applies.
        btnAParty.Visible = True
        If TxtAParty.Text.Trim = "" Then
            Try
                If HlpOpenFlag = False Then
                    HlpOpenFlag = True
                    BtnAparty_Click(sender, e)
                Else
                    HlpOpenFlag = False
                End If
            Catch
            End Try
        End If
    End Sub

    Private Sub TxtAParty_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtAParty.KeyDown
        If e.KeyCode = Keys.Space Then
            BtnAparty_Click(sender, e)
        End If
    End Sub

    Private Sub BtnCPartyHelp_Click(sender As Object, e As EventArgs) Handles btnCPartyHelp.Click
        ' Opens the party lookup from the contact panel without setting HlpOpenFlag or
        ' repositioning the row. Because PnlConDet stays visible, Enter in DgPartyH fills the
        ' contact fields.
        PnlParty.Visible = True
        PnlParty.BringToFront()
        PnlConDet.Enabled = False
        DgPartyH.Focus()
    End Sub
End Class
End Namespace
