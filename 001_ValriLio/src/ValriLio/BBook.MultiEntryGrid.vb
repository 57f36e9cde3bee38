' Implements the multi-entry grid (DgNew), in which the user keys dates, cheque numbers, amounts
' and remarks row by row, plus the party picker grid (DgParty) and its category filter.
' CellEndEdit checks or normalises each edited cell, keeps the running total in LblTotal through
' CalNewTotal, and when the remark of the last data row is finished it adds a row that carries the
' date forward. Cursor movement after each edit is driven by SendKeys, so it relies on the grid
' having focus. PHelpCat is shared between the category combo and the refill routine, and both
' pick the BALANCE columns from the same flags.
Imports System.Data.OleDb
Imports System.IO

Namespace ValriLio
Partial Public Class BBook
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Entering the party cell of an empty, already added row opens the party selection at once.
    ''' The new-row placeholder is skipped because it is the last row, at index RowCount - 1.
    ''' </summary>
    Private Sub DgNew_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DgNew.CellEnter
        If e.ColumnIndex = DgNParty.Index Then
            If DgNew.CurrentCell.Value = "" And e.RowIndex < DgNew.RowCount - 1 Then
                BtnMEMod_Click(sender, e)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Validates or normalises the edited cell by column. Any message in mymsgY clears the cell. A
    ''' valid remark on the final data row adds the next row.
    ''' </summary>
    Private Sub DgNew_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles DgNew.CellEndEdit
        ' Ignores header-row events, which carry RowIndex -1.
        If e.RowIndex <= -1 Then Exit Sub
        Try
            Dim mymsgY As String = ""
            Select Case e.ColumnIndex
                Case DgNDate.Index
                    If Len(DgNew.CurrentCell.Value) > 0 Then
                        If Len(DgNew.CurrentCell.Value) >= 5 And Len(DgNew.CurrentCell.Value) < 10 Then
                            ' Completes a short "dd/mm" entry with a year taken from the
                            ' April–March window. With CurrYear 2023, "15/02" becomes "15/02/2024"
                            ' because month 2 <= 3, and "15/05" becomes "15/05/2023". The addition
                            ' is evaluated before the string concatenation.
                            DgNew.CurrentCell.Value = Mid(DgNew.CurrentCell.Value, 1, 5) & "/" & CurrYear + IIf(Val(Mid(DgNew.CurrentCell.Value, 4, 2)) <= 3, 1, 0)
                        End If
                        ' Requires "/" or "-" at positions 3 and 6. Non-numeric day, month or year
                        ' text makes CDbl throw in the checks below, and the outer Catch shows
                        ' that error instead of mymsgY.
                        If Mid(DgNew.CurrentCell.Value, 3, 1) <> "/" And Mid(DgNew.CurrentCell.Value, 3, 1) <> "-" Or Mid(DgNew.CurrentCell.Value, 6, 1) <> "/" And Mid(DgNew.CurrentCell.Value, 6, 1) <> "-" Then
                            mymsgY = "'" & DgNew.CurrentCell.Value & "' is Invalid date !"
                        ElseIf CDbl(Mid(DgNew.CurrentCell.Value, 1, 2)) < 1 Or CDbl(Mid(DgNew.CurrentCell.Value, 1, 2)) > 31 Or CDbl(Mid(DgNew.CurrentCell.Value, 4, 2)) < 1 Or CDbl(Mid(DgNew.CurrentCell.Value, 4, 2)) > 12 Then
                            mymsgY = "'" & DgNew.CurrentCell.Value & "' is Invalid date !"
                        ElseIf Len(DgNew.CurrentCell.Value) <> 10 Then
                            mymsgY = "'" & DgNew.CurrentCell.Value & "' is Invalid date !"
                        ElseIf CDbl(Mid(DgNew.CurrentCell.Value, 7, 4)) < CurrYear Or (CDbl(Mid(DgNew.CurrentCell.Value, 7, 4)) = CurrYear And CDbl(Mid(DgNew.CurrentCell.Value, 4, 2)) < 4) Then
                            mymsgY = "'" & DgNew.CurrentCell.Value & "' must be after '01/04/" & CurrYear & "' !"
                        ElseIf (CDbl(Mid(DgNew.CurrentCell.Value, 7, 4)) = CurrYear + 1 And CDbl(Mid(DgNew.CurrentCell.Value, 4, 2)) >= 4) Or CDbl(Mid(DgNew.CurrentCell.Value, 7, 4)) > CurrYear + 1 Then
                            mymsgY = "'" & DgNew.CurrentCell.Value & "' must be before '31/03/" & CurrYear + 1 & "' !"
                        Else
                            ' Truncation keeps the stored value at exactly dd/mm/yyyy. The length
                            ' check above already ensures 10 characters.
                            DgNew.CurrentCell.Value = Mid(DgNew.CurrentCell.Value, 1, 10)
                        End If
                    End If
                Case DgNChqNo.Index, DgNRem.Index
                    If Len(DgNew.CurrentCell.Value) > 0 Then
                        ' Single quotes are stripped from cheque numbers and remarks.
                        DgNew.CurrentCell.Value = Replace(DgNew.CurrentCell.Value, "'", "")
                    End If
                Case DgNAmt.Index
                    ' Amounts are stored as non-negative numbers, and non-numeric text becomes 0
                    ' through Val. The total is recomputed after every amount edit.
                    DgNew.CurrentCell.Value = Math.Abs(Val(DgNew.CurrentCell.Value))
                    CalNewTotal()
            End Select
            If mymsgY.Trim <> "" Then
                MsgBox(mymsgY, MsgBoxStyle.Critical)
                DgNew.CurrentCell.Value = ""
                ' After an error the cell is emptied and an Up keystroke is sent, moving the
                ' cursor one row up.
                My.Computer.Keyboard.SendKeys("{UP}")
            Else
                If e.ColumnIndex = DgNRem.Index Then
                    ' RowCount - 2 is the last real data row, because the final row is the grid's
                    ' new-row placeholder.
                    If e.RowIndex = DgNew.RowCount - 2 Then
                        If Len(DgNew.Item(DgNDate.Name, e.RowIndex).Value) = 10 Then
                            DgNew.Rows.Add(1)
                            DgNew.Item(DgNDate.Name, e.RowIndex + 1).Value = DgNew.Item(DgNDate.Name, e.RowIndex).Value
                            If OptionFlag = BCHEQUE_CPAID Then
                                Try
                                    ' In cheque-paid mode the next cheque number is the previous
                                    ' one plus 1. The original length and a "0" fill character are
                                    ' passed so the width stays the same, for example "000123"
                                    ' gives 124 padded to 6 characters. A non-numeric cheque
                                    ' number raises an error, which is swallowed and leaves the
                                    ' new cell blank.
                                    DgNew.Item(DgNChqNo.Name, e.RowIndex + 1).Value = Tool.Padl(DgNew.Item(DgNChqNo.Name, e.RowIndex).Value + 1, Len(DgNew.Item(DgNChqNo.Name, e.RowIndex).Value), "0"c)
                                Catch
                                End Try
                            End If
                        End If
                    End If
                    ' Remark is the end of a row, so Home jumps to the row's first column. Other
                    ' columns get Up then Tab, which moves to the next cell of the same row.
                    My.Computer.Keyboard.SendKeys("{HOME}")
                Else : My.Computer.Keyboard.SendKeys("{UP}{TAB}")
                End If
            End If
            ' F2 puts the newly current cell straight into edit mode.
            My.Computer.Keyboard.SendKeys("{F2}")
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Sums the amount column over data rows only, excluding the placeholder row. Any error leaves
    ''' LblTotal unchanged.
    ''' </summary>
    Private Sub CalNewTotal()
        Try
            Dim DMtotal As Double = 0
            For i As Integer = 0 To DgNew.RowCount - 2
                DMtotal = DMtotal + Val(DgNew.Item(DgNAmt.Name, i).Value)
            Next
            LblTotal.Text = DMtotal
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Reloads DgParty from BALANCE, filtered by PHelpCat when it is set. The accountant variant
    ''' omits CLBAL. The accountant and Velvetia variants also restrict TYPE to customer or
    ''' supplier, or include rows with VIEWCS = 'Y'. The GARROLIN and Velvetia variants add the
    ''' ESRNO, VSRNO, ASRNO and GSRNO columns.
    ''' </summary>
    Private Sub btnReFill_Click(sender As Object, e As EventArgs)
        If PHelpCat <> "" Then
            If IsGARROLINAccountant Then
                FillGridData(structY.Con, "SELECT PARTYNM,TYPE,PARTYPTY,GSTNO,PAREA,PCITY,ESRNO,VSRNO,ASRNO,GSRNO,SRNO FROM BALANCE WHERE " & PHelpCat & " AND (TYPE = " & T_CUSTOMER & " OR TYPE = " & T_SUPPLIER & " OR VIEWCS = 'Y') ORDER BY PARTYNM", DgParty)
            ElseIf IsVelvetiaCall Then
                FillGridData(structY.Con, "SELECT PARTYNM,TYPE,PARTYPTY,GSTNO,CLBAL,PAREA,PCITY,ESRNO,VSRNO,ASRNO,GSRNO,SRNO FROM BALANCE WHERE " & PHelpCat & " AND (TYPE = " & T_CUSTOMER & " OR TYPE = " & T_SUPPLIER & " OR VIEWCS = 'Y') ORDER BY PARTYNM", DgParty)
            ElseIf IsGARROLINFlag Then
                FillGridData(structY.Con, "SELECT PARTYNM,TYPE,PARTYPTY,GSTNO,CLBAL,PAREA,PCITY,ESRNO,VSRNO,ASRNO,GSRNO,SRNO FROM BALANCE WHERE " & PHelpCat & " ORDER BY PARTYNM", DgParty)
            Else
                FillGridData(structY.Con, "SELECT PARTYNM,TYPE,PARTYPTY,GSTNO,CLBAL,PAREA,PCITY,SRNO FROM BALANCE WHERE " & PHelpCat & " ORDER BY PARTYNM", DgParty)
            End If
        Else
            If IsGARROLINAccountant Then
                FillGridData(structY.Con, "SELECT PARTYNM,TYPE,PARTYPTY,GSTNO,PAREA,PCITY,ESRNO,VSRNO,ASRNO,GSRNO,SRNO FROM BALANCE WHERE TYPE = " & T_CUSTOMER & " OR TYPE = " & T_SUPPLIER & " OR VIEWCS = 'Y' ORDER BY PARTYNM", DgParty)
            ElseIf IsVelvetiaCall Then
                FillGridData(structY.Con, "SELECT PARTYNM,TYPE,PARTYPTY,GSTNO,CLBAL,PAREA,PCITY,ESRNO,VSRNO,ASRNO,GSRNO,SRNO FROM BALANCE WHERE TYPE = " & T_CUSTOMER & " OR TYPE = " & T_SUPPLIER & " OR VIEWCS = 'Y' ORDER BY PARTYNM", DgParty)
            ElseIf IsGARROLINFlag Then
                FillGridData(structY.Con, "SELECT PARTYNM,TYPE,PARTYPTY,GSTNO,CLBAL,PAREA,PCITY,ESRNO,VSRNO,ASRNO,GSRNO,SRNO FROM BALANCE ORDER BY PARTYNM", DgParty)
            Else
                FillGridData(structY.Con, "SELECT PARTYNM,TYPE,PARTYPTY,GSTNO,CLBAL,PAREA,PCITY,SRNO FROM BALANCE ORDER BY PARTYNM", DgParty)
            End If
        End If
    End Sub

    Private Sub cmbPcat_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPcat.SelectedIndexChanged
        Try
            ' Index 0 of the combo means no category filter. Any other text becomes a PARTYPTY
            ' condition with embedded quotes doubled.
            If cmbPcat.SelectedIndex > 0 Then
                PHelpCat = " PARTYPTY = '" & Replace(cmbPcat.Text, "'", "''") & "'"
            Else : PHelpCat = ""
            End If
            ' The same query choice as btnReFill_Click, using the PHelpCat just set. Errors are
            ' swallowed, leaving the previous grid contents.
            If PHelpCat <> "" Then
                If IsGARROLINAccountant Then
                    FillGridData(structY.Con, "SELECT PARTYNM,TYPE,PARTYPTY,GSTNO,PAREA,PCITY,ESRNO,VSRNO,ASRNO,GSRNO,SRNO FROM BALANCE WHERE " & PHelpCat & " AND (TYPE = " & T_CUSTOMER & " OR TYPE = " & T_SUPPLIER & " OR VIEWCS = 'Y') ORDER BY PARTYNM", DgParty)
                ElseIf IsVelvetiaCall Then
                    FillGridData(structY.Con, "SELECT PARTYNM,TYPE,PARTYPTY,GSTNO,CLBAL,PAREA,PCITY,ESRNO,VSRNO,ASRNO,GSRNO,SRNO FROM BALANCE WHERE " & PHelpCat & " AND (TYPE = " & T_CUSTOMER & " OR TYPE = " & T_SUPPLIER & " OR VIEWCS = 'Y') ORDER BY PARTYNM", DgParty)
                ElseIf IsGARROLINFlag Then
                    FillGridData(structY.Con, "SELECT PARTYNM,TYPE,PARTYPTY,GSTNO,CLBAL,PAREA,PCITY,ESRNO,VSRNO,ASRNO,GSRNO,SRNO FROM BALANCE WHERE " & PHelpCat & " ORDER BY PARTYNM", DgParty)
                Else
                    FillGridData(structY.Con, "SELECT PARTYNM,TYPE,PARTYPTY,GSTNO,CLBAL,PAREA,PCITY,SRNO FROM BALANCE WHERE " & PHelpCat & " ORDER BY PARTYNM", DgParty)
                End If
            Else
                If IsGARROLINAccountant Then
                    FillGridData(structY.Con, "SELECT PARTYNM,TYPE,PARTYPTY,GSTNO,PAREA,PCITY,ESRNO,VSRNO,ASRNO,GSRNO,SRNO FROM BALANCE WHERE TYPE = " & T_CUSTOMER & " OR TYPE = " & T_SUPPLIER & " OR VIEWCS = 'Y' ORDER BY PARTYNM", DgParty)
                ElseIf IsVelvetiaCall Then
                    FillGridData(structY.Con, "SELECT PARTYNM,TYPE,PARTYPTY,GSTNO,CLBAL,PAREA,PCITY,ESRNO,VSRNO,ASRNO,GSRNO,SRNO FROM BALANCE WHERE TYPE = " & T_CUSTOMER & " OR TYPE = " & T_SUPPLIER & " OR VIEWCS = 'Y' ORDER BY PARTYNM", DgParty)
                ElseIf IsGARROLINFlag Then
                    FillGridData(structY.Con, "SELECT PARTYNM,TYPE,PARTYPTY,GSTNO,CLBAL,PAREA,PCITY,ESRNO,VSRNO,ASRNO,GSRNO,SRNO FROM BALANCE ORDER BY PARTYNM", DgParty)
                Else
                    FillGridData(structY.Con, "SELECT PARTYNM,TYPE,PARTYPTY,GSTNO,CLBAL,PAREA,PCITY,SRNO FROM BALANCE ORDER BY PARTYNM", DgParty)
                End If
            End If
        Catch
        End Try
    End Sub
    Private Sub DgNew_KeyDown(sender As Object, e As KeyEventArgs) Handles DgNew.KeyDown
        Try
            ' Setting Handled stops the grid's own Enter behaviour of moving down, so Enter or F3
            ' only opens the party selection. F4 and F8 map to the other two grid actions.
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.F3 Then
                e.Handled = True
                BtnMEMod_Click(sender, e)
            ElseIf e.KeyCode = Keys.F4 Then
                BtnMERem_Click(sender, e)
            ElseIf e.KeyCode = Keys.F8 Then
                btnRemark_Click(sender, e)
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Closes the multi-entry panel and gives control back to the main list grid.
    ''' </summary>
    Private Sub BtnMEBack_Click(sender As Object, e As EventArgs) Handles BtnMEBack.Click
        PnlMNew.Visible = False
        PnlGrid.Enabled = True
        btnULed1.Visible = True
        DGrdLst.Focus()
    End Sub
    ''' <summary>
    ''' Opens the party form for a new party. The combo index is used as the party type only when a
    ''' category is chosen, so index 0 leaves PartyTypeID untouched.
    ''' </summary>
    Private Sub BtnPNew_Click(sender As Object, e As EventArgs) Handles BtnPNew.Click
        Party.CloseMe = False
        Party.InvFlag = True
        If cmbPcat.SelectedIndex > 0 Then
            Party.PartyTypeID = cmbPcat.SelectedIndex
        End If
        Party.Show()
    End Sub

    ''' <summary>
    ''' Opens the selected party for editing, passing its SRNO and TYPE from the hidden grid
    ''' columns. Nothing happens when no row is selected.
    ''' </summary>
    Private Sub BtnPMod_Click(sender As Object, e As EventArgs) Handles BtnPMod.Click
        If Not IsNothing(DgParty.CurrentRow) Then
            Party.CloseMe = False
            Party.InvFlag = True
            Party.PartyID = DgParty.CurrentRow.Cells(DgPSrNo.Name).Value
            Party.PartyTypeID = DgParty.CurrentRow.Cells(DgPType.Name).Value
            Party.Show()
        End If
    End Sub
    ''' <summary>
    ''' Opens the multiline editor on the current cell, whichever column it is in. Stored text holds
    ''' line breaks as the marker "&lt;\n&gt;", which is turned back into CRLF here.
    ''' </summary>
    Private Sub btnRemark_Click(sender As Object, e As EventArgs) Handles btnRemark.Click
        If DgNew.CurrentCell.Value <> "" Then
            TxtGRemarkE.Text = DgNew.CurrentCell.Value.Replace("<\n>", vbCrLf)
        Else
            TxtGRemarkE.Text = ""
        End If
        PnlViewRem.Visible = True
        PnlViewRem.BringToFront()
        TxtGRemarkE.Focus()
    End Sub
    Private Sub BtnRemBack_Click(sender As Object, e As EventArgs) Handles BtnRemBack.Click
        PnlViewRem.Visible = False
        PnlMNew.Enabled = True
        ' Reverses the conversion from btnRemark_Click so the cell keeps a single line. A text
        ' containing "<\n>" typed literally would come back as a line break next time.
        DgNew.CurrentCell.Value = TxtGRemarkE.Text.Replace(vbCrLf, "<\n>")
        DgNew.Focus()
    End Sub
    ''' <summary>
    ''' Runs only under the GARROLIN or Velvetia flag and needs a non-empty account serial in
    ''' txtASrno. The upload starts only after the user confirms.
    ''' </summary>
    Private Sub btnUL_Click(sender As Object, e As EventArgs) Handles btnUL.Click
        If IsGARROLINFlag Or IsVelvetiaCall Then
            Dim partyTitleY As String = xlblName.Text.Trim
            Dim srnoY As String = txtASrno.Text.Trim
            If srnoY <> "" Then
                If MsgBox("VALRILIO" & vbCrLf & "Would you like to upload file of '" & partyTitleY & "' with number '" & srnoY & "' ?", MsgBoxStyle.YesNo, "VALRILIO ACTIVATION") = MsgBoxResult.Yes Then
                    UploadActFile(srnoY, 2019)
                End If
            Else
                MsgBox("ACC SRNO NOT FOUND !")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same flow as btnUL_Click, but it reads the GST serial from txtGSrno and calls UploadGSTFile.
    ''' </summary>
    Private Sub btnUGST_Click(sender As Object, e As EventArgs) Handles btnUGST.Click
        If IsGARROLINFlag Or IsVelvetiaCall Then
            Dim partyTitleY As String = xlblName.Text.Trim
            Dim srnoY As String = txtGSrno.Text.Trim
            If srnoY <> "" Then
                If MsgBox("EASYGST" & vbCrLf & "Would you like to upload file of '" & partyTitleY & "' with number '" & srnoY & "' ?", MsgBoxStyle.YesNo, "EASYGST ACTIVATION") = MsgBoxResult.Yes Then
                    UploadGSTFile(srnoY, 2019)
                End If
            Else
                MsgBox("GST SOFTWARE SRNO NOT FOUND !")
            End If
        End If
    End Sub
End Class
End Namespace
