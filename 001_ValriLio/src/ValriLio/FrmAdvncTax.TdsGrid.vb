' Loads the TDSDET rows for the current assessment year and company into the dg1 grid and adds up
' their paid-amount and tax columns. It can also take a tax total directly from the database. The
' shared Tflag value chooses which rows are queried, which columns are filled and which column is
' summed, and CurrYear switches on the year-dependent columns and the head-of-income filter.
' TDSFillGrid and ATAXShowrecord open and close their command and reader through the shared
' structCQ connection structure. The remaining handlers toggle the Mark checkbox, clear search
' boxes on navigation keys, switch panels, delete dg2 rows from TDSDET and show or hide controls
' depending on whether a grid has rows.
Imports System.Data.OleDb
Imports mySWTOOL.melraRel.ToolModule

Namespace ValriLio
Partial Public Class FrmAdvncTax
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the tax total rounded to two places. For Tflag 2 or 7 from 2019 on, with a head of
    ''' income chosen (index above 0), it sums a3 over all TDSDET rows of that year, company and
    ''' type, so the chosen head does not narrow the sum. Otherwise it adds a4 (Tflag 1) or a3
    ''' (Tflag 2, 3, 7) from every dg1 row. Any other Tflag gives 0.
    ''' </summary>
    Private Function CalTDSval() As Double
        CalTDSval = 0
        ' r stays True unless the database sum was taken, so the grid loop below runs only as the
        ' fallback.
        Dim r As Boolean = True
        If CurrYear >= 2019 And (Tflag = 2 Or Tflag = 7) Then
            If CboFHeadInc.SelectedIndex > 0 Then
                CalTDSval = Val(GetValue(structCQ.Con, "SELECT SUM(a3) FROM TDSDET WHERE CYEAR=" & AssYear & " AND ASSID=" & CompanyID & " AND type=" & Tflag, False))
                r = False
            End If
        End If

        If r = True Then
            For i = 0 To dg1.Rows.Count - 1
                If Tflag = 1 Then
                    CalTDSval = CalTDSval + Val(dg1.Rows(i).Cells("a4").Value)
                ElseIf Tflag = 2 Or Tflag = 3 Or Tflag = 7 Then
                    CalTDSval = CalTDSval + Val(dg1.Rows(i).Cells("a3").Value)
                End If
            Next
        End If

        ' Example: grid a3 values of 10.126 and 5 add to 15.126, which is returned as 15.13.
        Return Math.Round(CalTDSval, 2)

    End Function

    ''' <summary>
    ''' Rebuilds dg1 from TDSDET. A non-empty RetQueryStr replaces the built query entirely. Each
    ''' reader row becomes one grid row, and the running totals end up in lblDGtottds and lblTotPay.
    ''' On any error the reader is closed and a message is shown, and dg1 takes focus either way.
    ''' </summary>
    Public Sub TDSFillGrid()
        Try '_____________________________________________________TDS/TCS FILLGRID
            Dim a1Tot As Double = 0, TDSTot As Double = 0
            If CurrYear >= 2019 And (Tflag = 7 Or Tflag = 2) Then
                ' A blank head-of-income box maps to HEADINC 0, so rows saved without a head
                ' appear only when no head is picked.
                If CboFHeadInc.Text.Trim = "" Then
                    cmdstr = "select * from TDSDET where CYEAR=" & AssYear & " AND ASSID=" & CompanyID & " AND type=" & Tflag & " AND HEADINC=" & 0 & " ORDER BY TABID"
                Else
                    cmdstr = "select * from TDSDET where CYEAR=" & AssYear & " AND ASSID=" & CompanyID & " AND type=" & Tflag & " AND HEADINC=" & CboFHeadInc.SelectedIndex &
                     " ORDER BY TABID"
                End If
            Else
                cmdstr = "select * from TDSDET where CYEAR=" & AssYear & " AND ASSID=" & CompanyID & " AND type=" & Tflag & " ORDER BY TABID"
            End If

            ' Emptying the grid also unticks select-all; any exception raised while unticking it
            ' is ignored.
            If dg1.Rows.Count > 0 Then
                dg1.Rows.Clear() : dg1.RowCount = 0
                Try : chkSelectAll.Checked = False : Catch : End Try
            End If
            If RetQueryStr = "" Then
                structCQ.Cmd = New OleDbCommand(cmdstr, structCQ.Con)
            Else
                structCQ.Cmd = New OleDbCommand(RetQueryStr, structCQ.Con)
            End If
            structCQ.Dr = structCQ.Cmd.ExecuteReader
            ' i always points at the row just added, because the grid was emptied above and each
            ' loop pass adds exactly one row.
            i = 0
            While structCQ.Dr.Read = True
                dg1.Rows.Add(1)
                dg1.Rows(i).Cells("Mark").Value = False
                dg1.Rows(i).Cells("nm").Value = structCQ.Dr.Item("name")
                If Tflag = 7 Then
                    dg1.Rows(i).Cells("tan").Value = structCQ.Dr.Item("tan")
                Else
                    dg1.Rows(i).Cells("tan").Value = structCQ.Dr.Item("tan")
                End If
                If Tflag = 1 Then 'TDS-I&II 194A
                    dg1.Rows(i).Cells("a1").Value = structCQ.Dr.Item("a1")
                    dg1.Rows(i).Cells("a2").Value = structCQ.Dr.Item("a2")
                    dg1.Rows(i).Cells("a3").Value = structCQ.Dr.Item("a3")
                    dg1.Rows(i).Cells("a4").Value = structCQ.Dr.Item("a4")
                    dg1.Rows(i).Cells("a5").Value = structCQ.Dr.Item("a5")
                    ' Rows with a negative a4 are drawn in rose and maroon, and their negative
                    ' value still lowers TDSTot below.
                    If structCQ.Dr.Item("a4") < 0 Then
                        dg1.Rows(i).DefaultCellStyle.BackColor = Color.MistyRose
                        dg1.Rows(i).DefaultCellStyle.ForeColor = Color.Maroon
                    End If
                    TDSTot = TDSTot + structCQ.Dr.Item("a4")
                    a1Tot = a1Tot + structCQ.Dr.Item("a1")
                    Try
                        ' A date that cannot be read or formatted leaves the dtpay cell empty
                        ' instead of aborting the whole load.
                        dg1.Rows(i).Cells("dtpay").Value = SetDateInShowFormat(structCQ.Dr.Item("dtpay1").ToString)
                    Catch : End Try
                ElseIf Tflag = 2 Or Tflag = 3 Or Tflag = 7 Then 'TDS II & TCS III
                    Try
                        ' Brought-forward rows (IsBF "Y") get an azure background; any error
                        ' reading IsBF leaves the default colour.
                        If structCQ.Dr.Item("IsBF").ToString = "Y" Then
                            dg1.Rows(i).DefaultCellStyle.BackColor = Color.Azure
                        End If
                    Catch : End Try

                    dg1.Rows(i).Cells("sec").Value = structCQ.Dr.Item("ct").ToString
                    dg1.Rows(i).Cells("dtpay").Value = SetDateInShowFormat(structCQ.Dr.Item("dtpay1").ToString)
                    dg1.Rows(i).Cells("a1").Value = structCQ.Dr.Item("a1")
                    dg1.Rows(i).Cells("a2").Value = structCQ.Dr.Item("a2")
                    dg1.Rows(i).Cells("a3").Value = structCQ.Dr.Item("a3")
                    ' Set after the azure colour, so a negative a3 shows rose even on a
                    ' brought-forward row.
                    If structCQ.Dr.Item("a3") < 0 Then
                        dg1.Rows(i).DefaultCellStyle.BackColor = Color.MistyRose
                    End If
                    Try
                        If CurrYear >= 2018 Then
                            ' And binds tighter than Or, so this reads as Tflag 2 or 7 in any year
                            ' from 2018, or Tflag 3 only from 2023 on.
                            If Tflag = 2 Or Tflag = 7 Or CurrYear >= 2023 And Tflag = 3 Then
                                dg1.Rows(i).Cells("a4").Value = structCQ.Dr.Item("a4")
                                dg1.Rows(i).Cells("a5").Value = structCQ.Dr.Item("a5")
                                dg1.Rows(i).Cells("SPAN").Value = structCQ.Dr.Item("SPAN")
                            End If
                        End If
                    Catch : End Try
                    Try
                        If CurrYear >= 2019 Then
                            If Tflag = 2 Or Tflag = 7 Then
                                ' HEADINC codes 1 to 9 and the two named constants map to display
                                ' text; any other value leaves hoi blank.
                                Select Case structCQ.Dr.Item("HEADINC")
                                    Case 1
                                        dg1.Rows(i).Cells("hoi").Value = "Business & Profession"
                                    Case 2
                                        dg1.Rows(i).Cells("hoi").Value = "House Property"
                                    Case 3
                                        dg1.Rows(i).Cells("hoi").Value = "Other Source"
                                    Case 4
                                        dg1.Rows(i).Cells("hoi").Value = "Exempt Income"
                                    Case 5
                                        dg1.Rows(i).Cells("hoi").Value = "Capital Gain"
                                    Case 6
                                        dg1.Rows(i).Cells("hoi").Value = "Schedule AI"
                                    Case 7
                                        dg1.Rows(i).Cells("hoi").Value = "Schedule IE-1"
                                    Case 8
                                        dg1.Rows(i).Cells("hoi").Value = "Schedule IE-2"
                                    Case 9
                                        dg1.Rows(i).Cells("hoi").Value = "Schedule IE-3"
                                    Case TDS16_NEG
                                        dg1.Rows(i).Cells("hoi").Value = "Schedule IE-4"
                                    Case TDS16A_NEG
                                        dg1.Rows(i).Cells("hoi").Value = "Schedule VC"
                                End Select
                            End If
                        End If
                    Catch : End Try

                    ' Example: rows with a3 of 500 and -200 and a1 of 5000 and 2000 end with
                    ' lblDGtottds at 300 and lblTotPay at 7000.
                    TDSTot = TDSTot + structCQ.Dr.Item("a3")
                    a1Tot = a1Tot + structCQ.Dr.Item("a1")

                End If

                ' The id cell keeps tabid as the row's key, in the same way that dg2's removal
                ' handler reads its id cell to build its DELETE.
                dg1.Rows(i).Cells("id").Value = structCQ.Dr.Item("tabid")
                dg1.Rows(i).Cells("tcn").Value = structCQ.Dr.Item("tcn").ToString
                Try
                    ' If ToString produced an empty string, the raw value is tried once more; any
                    ' error is ignored.
                    If dg1.Rows(i).Cells("tcn").Value = "" Then dg1.Rows(i).Cells("tcn").Value = structCQ.Dr.Item("tcn")
                Catch : End Try
                i += 1
            End While

            lblDGtottds.Text = Math.Round(TDSTot, 2)
            lblTotPay.Text = Math.Round(a1Tot, 2)
            ' The imputed label reads SelfInt for Tflag 1 and SelfPenl for Tflag 2 or 3; other
            ' Tflag values leave it as it was.
            If Tflag = 1 Then
                LblTotImpTDS.Text = GetValue(structCQ.Con, "SELECT SelfInt FROM ATAX WHERE CYEAR=" & AssYear & " AND ASSID=" & CompanyID, True)
            ElseIf Tflag = 2 Or Tflag = 3 Then
                LblTotImpTDS.Text = GetValue(structCQ.Con, "SELECT SelfPenl FROM ATAX WHERE CYEAR=" & AssYear & " AND ASSID=" & CompanyID, True)
            End If

            structCQ.Cmd.Dispose()
            structCQ.Dr.Close()
        Catch EX As Exception
            ' The reader is closed here because the connection is shared, and a reader left open
            ' would block the next command run on it.
            If structCQ.Dr IsNot Nothing AndAlso Not structCQ.Dr.IsClosed Then structCQ.Dr.Close()
            MsgBox("FILLGRID ERROR : " & Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try

        dg1.Focus()
    End Sub

    ''' <summary>
    ''' Enables the dg1 remove buttons and shows its search box and total labels only when dg1 has
    ''' rows, scrolling it back to the top; with no rows they are disabled or hidden so nothing acts
    ''' on an empty grid.
    ''' </summary>
    Private Sub DisableBTN()
        If dg1.Rows.Count > 0 Then
            dg1.FirstDisplayedScrollingRowIndex = 0
            btnremov1.Enabled = True
            btnRemoveAll.Enabled = True
            Label38.Visible = True
            TxtSearch1.Visible = True
            Label37.Visible = True
            lblDGtottds.Visible = True
            dg1.Focus()
        Else
            btnremov1.Enabled = False
            btnRemoveAll.Enabled = False
            Label38.Visible = False
            TxtSearch1.Visible = False
            Label37.Visible = False
            lblDGtottds.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Does the same for dg2 with its remove button, label and search box.
    ''' </summary>
    Private Sub DisableBTN1()
        If dg2.Rows.Count > 0 Then
            dg2.FirstDisplayedScrollingRowIndex = 0
            btnremov2.Enabled = True
            Label34.Visible = True
            TxtSearch.Visible = True
        Else
            btnremov2.Enabled = False
            Label34.Visible = False
            TxtSearch.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' While the main panel is showing and IsITOnline is False, the first press only hides the
    ''' panel and re-enables year selection; any other press closes the form.
    ''' </summary>
    Private Sub btnExitM_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnExitM.Click
        If pnlMain.Visible = True And Me.IsITOnline = False Then
            pnlMain.Visible = False
            cboAssYear.Enabled = True
            btnProceedAY.Enabled = True
            cboAssYear.Focus()
            Exit Sub
        End If

        Me.Close()
    End Sub

    ''' <summary>
    ''' Tflag is set to 4 before the panel opens, so later removals in this panel take the Tflag 4
    ''' branch and recompute through GetUptoTax.
    ''' </summary>
    Private Sub btnTadvTxF5_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTadvTxF5.Click
        Tflag = 4
        SATVisibleLBL(True)
        GetUptoTax()
        pnlAdvTxPad.Visible = True
        pnlAdvTxPad.BringToFront()
        pnlEntry.Visible = False
        dg2.Columns("Pad4").Visible = False
        SATFillGrid()
    End Sub

    Private Sub btnexit2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnexit2.Click
        pnlAdvTxPad.Visible = False
        pnlEntry.BringToFront()
        pnlEntry.Visible = True
        ' For Tflag 5 the label is reloaded from the sum of a1 over type 5 rows. CalTotSAT is
        ' copied into txtpSATF7 only when it is positive; a result of -50, for example, shows as
        ' 0. Tflag 4 does nothing more here.
        If Tflag = 5 Then
            lblU156.Text = Val(GetValue(structCQ.Con, "SELECT SUM(a1) FROM TDSDET WHERE CYEAR=" & AssYear & " AND ASSID=" & CompanyID & " AND type=" & 5, True))
            If CalTotSAT() > 0 Then
                txtpSATF7.Text = CalTotSAT()
            Else
                txtpSATF7.Text = 0
            End If

            txtpSATF7.Focus()
        ElseIf Tflag = 4 Then

        End If
    End Sub

    Private Sub btnremov2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnremov2.Click
        Try
            If dg2.RowCount < 1 Then Exit Sub
            ' Needs two confirmations; on the first, No is the default button, so pressing Enter
            ' does not delete.
            If MsgBox("DO YOU WISH TO REMOVE RECORD ? ", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Information + MsgBoxStyle.YesNo, "Delete Message") = MsgBoxResult.Yes Then
                If MsgBox("ARE YOU SURE ? ", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Delete Message") <> MsgBoxResult.Yes Then Exit Sub

                Tabid = dg2.CurrentRow.Cells("id").Value

                ' The record is deleted from TDSDET by tabid before the grid row is touched.
                DBQuery(structCQ.Con, "DELETE FROM TDSDET WHERE tabid = " & Tabid, True, True, "")

                If Tflag = 5 Then
                    ' For Tflag 5 the removed row's amt is subtracted from the shown total (for
                    ' example 1000 - 250 = 750) and copied to lblTotTx. For Tflag 4 the total is
                    ' recomputed by GetUptoTax instead.
                    lblU156.Text = Val(lblU156.Text) - Val(dg2.Rows(dg2.CurrentCell.RowIndex).Cells("amt").Value)
                    lblTotTx.Text = lblU156.Text
                ElseIf Tflag = 4 Then
                    GetUptoTax()
                End If

                ' The grid row is removed only after the label update, because that update still
                ' reads amt from this row.
                dg2.Rows.RemoveAt(dg2.CurrentCell.RowIndex)
                DisableBTN1() '11-feb-2017
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the tax boxes and the clubbing flags from the first ATAX row for the year and company,
    ''' then calls UpdtAdvanceTaxORange. The two Try blocks are independent, so a failed field stops
    ''' only the rest of its own group.
    ''' </summary>
    Public Sub ATAXShowrecord()
        Try
            structCQ.Cmd = New OleDbCommand("SELECT * FROM atax WHERE CYEAR=" & AssYear & " AND ASSID=" & CompanyID, structCQ.Con)
            structCQ.Dr = structCQ.Cmd.ExecuteReader : structCQ.Dr.Read()

            ' HasRows is checked after Read, because reading Item with no current row would throw.
            If structCQ.Dr.HasRows Then
                Try
                    txtT16.Text = structCQ.Dr.Item("tds16")
                    txtT16A.Text = structCQ.Dr.Item("tds16a")
                    txtT27D.Text = structCQ.Dr.Item("tcs27d")
                    lblTotTds.Text = structCQ.Dr.Item("tottds")
                    lblUtot.Text = structCQ.Dr.Item("uTotAtx")
                    lblTotTx.Text = lblUtot.Text
                    txtpSATF7.Text = structCQ.Dr.Item("presat")
                Catch : End Try

                Try
                    txtT26QB.Text = structCQ.Dr.Item("TDS26QB").ToString
                    IsClubbed16 = structCQ.Dr.Item("IsClubbed16")
                    IsClubbed16A = structCQ.Dr.Item("IsClubbed16A")
                    IsClubbed27D = structCQ.Dr.Item("IsClubbed27D")
                    IsClubbed26QB = structCQ.Dr.Item("IsClubbed26QB")
                Catch : End Try
            End If

            structCQ.Dr.Close()
            structCQ.Cmd.Dispose()

            UpdtAdvanceTaxORange()
            txtT16.Focus()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub

    Private Sub dg1_CellEnter(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dg1.CellEnter
        ClearSearchTB(e, TxtSearch, TxtSearch1)
    End Sub

    Private Sub dg1_CellMouseClick(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs) Handles dg1.CellMouseClick
        If e.RowIndex < 0 Then Exit Sub

        ' A single click toggles Mark only in column 0; a click on a header row (index below 0) is
        ' ignored.
        If e.ColumnIndex = 0 Then
            If dg1.Rows(e.RowIndex).Cells("Mark").Value = False Then _
                dg1.Rows(e.RowIndex).Cells("Mark").Value = True _
            Else dg1.Rows(e.RowIndex).Cells("Mark").Value = False
        End If
    End Sub

    Private Sub dg1_CellMouseDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs) Handles dg1.CellMouseDoubleClick
        If e.RowIndex < 0 Then Exit Sub

        ' A double-click toggles Mark from any column.
        If dg1.Rows(e.RowIndex).Cells("Mark").Value = False Then _
            dg1.Rows(e.RowIndex).Cells("Mark").Value = True _
        Else dg1.Rows(e.RowIndex).Cells("Mark").Value = False
    End Sub

    Private Sub Dg1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles dg1.KeyDown
        ' Navigation keys clear TxtSearch1 so that a typed search starts afresh, while Space on
        ' column 0 toggles Mark on the current row.
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.PageUp Then
            TxtSearch1.Text = ""
        Else
            If Not IsNothing(dg1.CurrentCell) Then
                If e.KeyCode = Keys.Space And dg1.CurrentCell.ColumnIndex = 0 Then
                    If dg1.Rows.Item(dg1.CurrentRow.Index).Cells("Mark").Value = False Then _
                                    dg1.Rows.Item(dg1.CurrentRow.Index).Cells("Mark").Value = True _
                                Else dg1.Rows.Item(dg1.CurrentRow.Index).Cells("Mark").Value = False
                End If
            End If
        End If
    End Sub

    Private Sub Dg2_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles dg2.KeyDown
        ' dg2 only clears its TxtSearch box on navigation keys and has no Mark toggling.
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.PageUp Then TxtSearch.Text = ""
    End Sub
End Class
End Namespace
