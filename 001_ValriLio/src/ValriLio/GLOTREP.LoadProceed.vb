' Runs a lot-movement report form. On load it hides the form, sets up grids and lookup panels,
' names and hides lot columns from the setup array, and sets the goods lookup layout. It then
' shows the form. GetCondition turns the option buttons, the goods and party picks, the ticked
' lots and the date range into one SQL filter. AddClosingRow balances each lot's IN and OUT totals
' in DgLotDet with a closing row and a total row. The exit button acts as a back button: it closes
' the open panel before it closes the form.
Namespace ValriLio
Partial Public Class GLOTREP
    Inherits System.Windows.Forms.Form

    Private Sub GLOTREP_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' The form stays hidden during setup and is shown only at the end, so the user never
            ' sees half-built grids. Any error skips the rest of the setup, including Show, and is
            ' reported in a message box.
            Me.Hide()
            SetFrmLocation(Me, -1, -1, -1, True)
            DGridSkin(DgLotDet, -1)
            PnlLotHelp.DbSourceFile = YEARPATH & "\ACCDATA.MDB"
            DGridSkin(DgLot, -1)
            FillLotHelp()
            DgHLQDESC.HeaderText = GSetupArr(GTIQUANTITY)
            DgHT1.HeaderText = GSetupArr(GLTEXT1)

            ' Each lot grid column gets its caption from the setup array. A column whose setup
            ' label is empty is hidden, and the same rule is applied to the DgLotDet columns
            ' below.
            DgLot.Columns("DgHT1").HeaderText = GSetupArr(GLTEXT1)
            DgLot.Columns("DgHT2").HeaderText = GSetupArr(GLTEXT2)
            DgLot.Columns("DgHT3").HeaderText = GSetupArr(GLTEXT3)
            DgLot.Columns("DgHN1").HeaderText = GSetupArr(GLNUMB1)

            DgLot.Columns("DgHT1").Visible = IIf(GSetupArr(GLTEXT1) = "", False, True)
            DgLot.Columns("DgHT2").Visible = IIf(GSetupArr(GLTEXT2) = "", False, True)
            DgLot.Columns("DgHT3").Visible = IIf(GSetupArr(GLTEXT3) = "", False, True)
            DgLot.Columns("DgHN1").Visible = IIf(GSetupArr(GLNUMB1) = "", False, True)

            PnlGrid.DbSourceFile = YEARPATH & "\ACCYEAR.mdb"
            PnlParty.DbSourceFile = YEARPATH & "\ACCYEAR.MDB"
            FillPartyHelp()
            TxtGoods.DbSourcePath = COMPPATH
            ' When the setup flag is "Y", the goods lookup gains a CCODE column captioned I-CODE,
            ' so its name column narrows from 350 to 140 scaled units. A width of 1 leaves TYPE,
            ' UTYPE and, in the other layout, SRNO in the lookup's data while making them
            ' practically invisible.
            If GSetupArr(GGICODE) = "Y" Then
                TxtGoods.DbFieldNames = New String() {"NAME", "CCODE", "GCODE", "GSTRT", "CESSRT", "GTYPESTR", "DETAIL", "TYPE", "UTYPE", "SRNO"}
                TxtGoods.DbFieldWidth = New Integer() {CInt(140 * DGCELLWIDTHRATIO), CInt(60 * DGCELLWIDTHRATIO), CInt(60 * DGCELLWIDTHRATIO), CInt(50 * DGCELLWIDTHRATIO), CInt(50 * DGCELLWIDTHRATIO), CInt(50 * DGCELLWIDTHRATIO), CInt(100 * DGCELLWIDTHRATIO), 1, 1, CInt(15 * DGCELLWIDTHRATIO)}
                TxtGoods.DbGridHeadText = New String() {"GOODS/SERVICE", "I-CODE", "CODE", "GST %", "CESS %", "TYPE", "DETAIL", "TYPE", "UTYPE", "SRNO"}
            Else
                TxtGoods.DbFieldNames = New String() {"NAME", "GCODE", "GTYPESTR", "GSTRT", "CESSRT", "DETAIL", "TYPE", "UTYPE", "SRNO"}
                TxtGoods.DbFieldWidth = New Integer() {CInt(350 * DGCELLWIDTHRATIO), CInt(75 * DGCELLWIDTHRATIO), CInt(80 * DGCELLWIDTHRATIO), CInt(50 * DGCELLWIDTHRATIO), CInt(50 * DGCELLWIDTHRATIO), CInt(100 * DGCELLWIDTHRATIO), 1, 1, 1}
                TxtGoods.DbGridHeadText = New String() {"GOODS/SERVICE", "CODE", "TYPE", "GST %", "CESS %", "DETAIL", "TYPE", "UTYPE", "SRNO"}
            End If

            DtFrom.Text = GetDateInEntryFormat(StDate, True)
            DtTo.Text = GetDateInEntryFormat(NdDate, True)

            DgLDesc.HeaderText = GSetupArr(GLOTDESC)
            DgLT1.HeaderText = GSetupArr(GLTEXT1)
            DgLT2.HeaderText = GSetupArr(GLTEXT2)
            DgLT3.HeaderText = GSetupArr(GLTEXT3)
            DgLN1.HeaderText = GSetupArr(GLNUMB1)

            DgLT1.Visible = IIf(GSetupArr(GLTEXT1) = "", False, True)
            DgLT2.Visible = IIf(GSetupArr(GLTEXT2) = "", False, True)
            DgLT3.Visible = IIf(GSetupArr(GLTEXT3) = "", False, True)
            DgLN1.Visible = IIf(GSetupArr(GLNUMB1) = "", False, True)

            MDISAcc.tStripNeMo.Text = LblTitle.Text
            ' All detail columns start unsortable. BtnGrid later re-enables sorting for some
            ' columns depending on the lot-wise option.
            For I As Integer = 0 To DgLotDet.ColumnCount - 1
                DgLotDet.Columns(I).SortMode = DataGridViewColumnSortMode.NotSortable
            Next
            Me.Show()
            RdGAll.Focus()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information)
        End Try


    End Sub

    Private Sub btn_exit_Click(sender As System.Object, e As System.EventArgs) Handles btn_exit.Click
        ' Panels are checked in a fixed order: lot help, then party help, then grid. Only the
        ' first visible one is closed, so the form itself closes only when none of them is open.
        If PnlLotHelp.Visible Then
            BtnLotBack_Click(sender, e)
        ElseIf PnlParty.Visible Then
            BtnPartyBack_Click(sender, e)
        ElseIf PnlGrid.Visible Then
            PnlGrid.Visible = False
            PnlOption.Visible = True
            PnlOption.BringToFront()
            BtnProceed.Focus()
        Else
            Me.Close()
        End If
    End Sub

    Private Sub BtnGrid_Click(sender As System.Object, e As System.EventArgs) Handles BtnGrid.Click
        Try
            ' With lot-wise display on, sorting is turned off for these columns, so the rows stay
            ' in the order FillLotDetail writes them. Any error while setting sort modes is
            ' ignored, and FillLotDetail runs in every case.
            dgLINVNO.SortMode = IIf(ChkLotwise.Checked, DataGridViewColumnSortMode.NotSortable, DataGridViewColumnSortMode.Automatic)
            DgLINVDATE.SortMode = IIf(ChkLotwise.Checked, DataGridViewColumnSortMode.NotSortable, DataGridViewColumnSortMode.Automatic)
            DgLParty.SortMode = IIf(ChkLotwise.Checked, DataGridViewColumnSortMode.NotSortable, DataGridViewColumnSortMode.Automatic)
            DgLGdName.SortMode = IIf(ChkLotwise.Checked, DataGridViewColumnSortMode.NotSortable, DataGridViewColumnSortMode.Automatic)
            DgLDesc.SortMode = IIf(ChkLotwise.Checked, DataGridViewColumnSortMode.NotSortable, DataGridViewColumnSortMode.Automatic)
            DgLT1.SortMode = IIf(ChkLotwise.Checked, DataGridViewColumnSortMode.NotSortable, DataGridViewColumnSortMode.Automatic)
            DgLT2.SortMode = IIf(ChkLotwise.Checked, DataGridViewColumnSortMode.NotSortable, DataGridViewColumnSortMode.Automatic)
            DgLT3.SortMode = IIf(ChkLotwise.Checked, DataGridViewColumnSortMode.NotSortable, DataGridViewColumnSortMode.Automatic)
            DgLN1.SortMode = IIf(ChkLotwise.Checked, DataGridViewColumnSortMode.NotSortable, DataGridViewColumnSortMode.Automatic)
            DgLClr.SortMode = IIf(ChkLotwise.Checked, DataGridViewColumnSortMode.NotSortable, DataGridViewColumnSortMode.Automatic)
            DgLBal.SortMode = IIf(ChkLotwise.Checked, DataGridViewColumnSortMode.NotSortable, DataGridViewColumnSortMode.Automatic)
        Catch
        End Try
        FillLotDetail()
    End Sub

    Private Sub BtnProceed_Click(sender As System.Object, e As System.EventArgs) Handles BtnProceed.Click
        Try
            plbs.ViewReport(PRN_LOTREP, Me, True, False, False)
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves the key presses of every option control and passes them to ContKyDwn.
    ''' </summary>
    Private Sub RdGAll_KeyDown(sender As Object, e As KeyEventArgs) _
    Handles RdPAll.KeyDown, RdPeriod.KeyDown, RdAnnaul.KeyDown, RdQtr.KeyDown, RdMonthly.KeyDown, RdGSelected.KeyDown, RdGAll.KeyDown, RdLIN.KeyDown, RdLBalance.KeyDown, RdLOut.KeyDown, RdLAll.KeyDown, RdPSelected.KeyDown, ChkPageBreak.KeyDown, ChkLotwise.KeyDown
        ContKyDwn(sender, e.KeyCode)
    End Sub

    Private Sub RdGSelected_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RdGSelected.CheckedChanged
        TxtGoods.Enabled = RdGSelected.Checked
    End Sub

    Private Sub RdPSelected_CheckedChanged(sender As Object, e As EventArgs) Handles RdPSelected.CheckedChanged
        TxtPartyNm.Enabled = RdPSelected.Checked
        BtnPartyHelp.Enabled = RdPSelected.Checked
    End Sub

    ''' <summary>
    ''' The clause is built piece by piece. Each piece starts with " WHERE " if nothing has been
    ''' added yet and " AND " otherwise, so the filters can be combined in any mix.
    ''' </summary>
    Private Function GetCondition() As String
        Dim Str As String = ""
        If RdGSelected.Checked Then
            ' Index 0 of HelpIDArr is skipped, so a length above 1 means at least one goods item
            ' was picked. For example, {x, 5, 9} gives " WHERE GOODS IN (5,9)".
            If TxtGoods.HelpIDArr.Length > 1 Then
                Str += IIf(Str.Trim = "", " WHERE ", " AND ") & "GOODS IN ("
                For I As Integer = 1 To TxtGoods.HelpIDArr.Length - 1
                    Str += TxtGoods.HelpIDArr(I).ToString & IIf(I < TxtGoods.HelpIDArr.Length - 1, ",", "")
                Next
                Str += ")"
            End If
        End If
        If RdPSelected.Checked Then
            Try
                ' Arr(0) is a placeholder and the ticked serial numbers start at index 1, so
                ' Length > 1 means at least one party is ticked. An error here is swallowed and
                ' simply drops the party filter.
                Dim Arr(0) As Object
                Dim J As Integer = 1
                For I As Integer = 0 To DgParty.RowCount - 1
                    If DgParty.Item(DgPTick.Name, I).Value Then
                        ReDim Preserve Arr(J)
                        Arr(J) = DgParty.Item(DgPSrNo.Name, I).Value
                        J += 1
                    End If
                Next
                If Arr.Length > 1 Then
                    Str += IIf(Str.Trim = "", " WHERE ", " AND ") & "PARTY IN ("
                    For I As Integer = 1 To Arr.Length - 1
                        Str += Arr(I).ToString & IIf(I < Arr.Length - 1, ",", "")
                    Next
                    Str += ")"
                End If
            Catch
            End Try
        End If
        Try
            ' The lot filter applies only while the lot search text is non-blank. The QDESC values
            ' of ticked lots are quoted, with single quotes doubled, so a description like O'Neil
            ' becomes 'O''Neil'.
            If TxtHLotDesc.Text.Trim <> "" Then
                Dim Arr(0) As Object
                Dim J As Integer = 1
                For I As Integer = 0 To DgLot.RowCount - 1
                    If DgLot.Item(DgHLTick.Name, I).Value Then
                        ReDim Preserve Arr(J)
                        Arr(J) = DgLot.Item(DgHLQDESC.Name, I).Value
                        J += 1
                    End If
                Next
                If Arr.Length > 1 Then
                    Str += IIf(Str.Trim = "", " WHERE ", " AND ") & "QDESC IN ("
                    For I As Integer = 1 To Arr.Length - 1
                        Str += "'" & Arr(I).ToString.Replace("'", "''") & "'" & IIf(I < Arr.Length - 1, ",", "")
                    Next
                    Str += ")"
                End If
            End If
        Catch
        End Try
        ' The shared Dt array is written here as a side effect of building the filter. INVDATE is
        ' compared numerically through VAL. If only the from date is filled, only the ">=" bound
        ' is added, and if only the to date is filled, only "<=".
        Dt(1) = DtFrom.SetDateInSaveFormat()
        Dt(2) = DtTo.SetDateInSaveFormat()
        If Dt(1) <> "" Or Dt(2) <> "" Then
            Str += IIf(Str.Trim = "", " WHERE ", " AND ")
            If Dt(1) <> "" And Dt(2) <> "" Then
                Str += "VAL(INVDATE) >= " & Val(Dt(1)) & " AND VAL(INVDATE) <= " & Val(Dt(2))
            ElseIf Dt(1) <> "" Then
                Str += "VAL(INVDATE) >= " & Val(Dt(1))
            ElseIf Dt(2) <> "" Then
                Str += "VAL(INVDATE) <= " & Val(Dt(2))
            End If
        End If
        ' IN rows have both SGSRNO and PLINK equal to zero, and OUT rows have both above zero.
        ' Balance keeps unlinked rows with a non-zero QBAL plus every linked row.
        If Not RdLAll.Checked Then
            Str += IIf(Str.Trim = "", " WHERE ", " AND ")
            If RdLIN.Checked Then
                Str += "SGSRNO=0 AND PLINK=0"
            ElseIf RdLOut.Checked Then
                Str += "SGSRNO>0 AND PLINK>0"
            ElseIf RdLBalance.Checked Then
                Str += "((QBAL <> 0 AND PLINK=0) OR PLINK>0)"
            End If
        End If
        Return Str
    End Function

    ''' <summary>
    ''' TotArr(1) holds the lot's IN total and TotArr(2) its OUT total. A blank LastQDesc means no
    ''' lot is open, so no rows are added.
    ''' </summary>
    Private Sub AddClosingRow(ByVal LastQDesc As String, ByRef TotArr() As Double)
        Try
            If LastQDesc.Trim <> "" Then
                Dim NewRow As Integer = 0
                ' The closing row posts the difference on the smaller side so that both totals
                ' come out equal. For example, IN 60 and OUT 100 give a closing IN of 40, and the
                ' Total row then shows 100 and 100. Equal totals add no closing row.
                If TotArr(1) < TotArr(2) Then
                    DgLotDet.Rows.Add(1)
                    NewRow = DgLotDet.RowCount - 1
                    DgLotDet.Item(DgLDesc.Name, NewRow).Value = "Closing Balance"
                    DgLotDet.Item(DgLINQty.Name, NewRow).Value = Transform(TotArr(2) - TotArr(1), "9999999999.99").Trim
                    TotArr(1) += TotArr(2) - TotArr(1)
                Else
                    If TotArr(1) > TotArr(2) Then
                        DgLotDet.Rows.Add(1)
                        NewRow = DgLotDet.RowCount - 1
                        DgLotDet.Item(DgLDesc.Name, NewRow).Value = "Closing Balance"
                        DgLotDet.Item(DgLOUTQty.Name, NewRow).Value = Transform(TotArr(1) - TotArr(2), "9999999999.99").Trim
                        TotArr(2) += TotArr(1) - TotArr(2)
                    End If
                End If
                ' The Total row is always added for a named lot and is shaded Gainsboro to set it
                ' apart from the movement rows.
                DgLotDet.Rows.Add(1)
                NewRow = DgLotDet.RowCount - 1
                DgLotDet.Rows(NewRow).DefaultCellStyle.BackColor = Color.Gainsboro
                DgLotDet.Item(DgLDesc.Name, NewRow).Value = "Total"
                DgLotDet.Item(DgLINQty.Name, NewRow).Value = Transform(TotArr(1), "9999999999.99").Trim
                DgLotDet.Item(DgLOUTQty.Name, NewRow).Value = Transform(TotArr(2), "9999999999.99").Trim
            End If
            ' TotArr is passed ByRef to afill with zeros whether or not any rows were written, so
            ' the caller sees whatever afill leaves in it before the next lot starts.
            afill(TotArr, 0, 0)
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

End Class
End Namespace
