' Builds the "credit not available" section of a summary grid and reacts to the detail filter
' combos on the same form. ITCNOTAvailDeshFillGrid appends a title row, then Part A with thirteen
' rows and Part B with seven rows. Each of those rows holds four tax totals summed from
' Mastertable under a month filter picked from cmbMonth. Each filter handler rebuilds one fragment
' field, such as PosStr or CategoryStr, and then calls FillGridDetails. The handlers do nothing
' while pnlGrid is hidden or CmdStr is blank.
Namespace ValriLio
Partial Public Class GSTR2B
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Appends rows to DgSummary without clearing it, so whatever is already in the grid stays
    ''' above the title row. Part A rows always come before Part B rows. Each data row costs four
    ''' SUM queries, one per tax column.
    ''' </summary>
    Public Sub ITCNOTAvailDeshFillGrid()
        Dim i As Integer = 0
        Dim Str As String = ""
        Dim DeshCGST As Decimal = 0
        Dim DeshSGST As Decimal = 0
        Dim DeshIGST As Decimal = 0
        Dim DeshCESS As Decimal = 0
        ' Overwritten for each grid row by the four SUM queries; all four are reassigned before a
        ' row is added, so no amount carries over from the previous row.
        Dim BalCGST As Decimal = 0
        Dim BalSGST As Decimal = 0
        Dim BalIGST As Decimal = 0
        Dim BalCESS As Decimal = 0
        Dim ADVISORY As String = ""
        Dim GSTRTableNo As String = ""
        Dim TypeStr As String = ""
        Dim GSTR3BNOTE As String = ""
        Dim CMonthCondGRID As String = ""

        ' Turns the month combo into a CMONTH filter shared by every query in both parts. Indexes
        ' 13 to 16 pick three CMONTH values each and 17 picks twelve. Any other index uses the
        ' Cmonth field alone, e.g. Cmonth 5 gives " AND CMONTH=5".
        Select Case cmbMonth.SelectedIndex
            Case 13
                CMonthCondGRID = " AND CMONTH IN (4,5,6)"

            Case 14
                CMonthCondGRID = " AND CMONTH IN (7,8,9)"

            Case 15
                CMonthCondGRID = " AND CMONTH IN (10,11,12)"
            Case 16
                CMonthCondGRID = " AND CMONTH IN (1,2,3)"
            Case 17
                ' When Tool.CurrYear is 2020 the list starts at 7, so CMONTH 4, 5 and 6 are left
                ' out of the all-months case.
                If Tool.CurrYear = 2020 Then
                    CMonthCondGRID = " AND CMONTH IN (7,8,9,10,11,12,1,2,3)"
                Else
                    CMonthCondGRID = " AND CMONTH IN (4,5,6,7,8,9,10,11,12,1,2,3)"
                End If
            Case Else
                CMonthCondGRID = " AND CMONTH=" & Cmonth
        End Select

TitleDATA:
        ' Any error while adding the title row is swallowed silently, and the method goes on to
        ' Part A.
        Try
            DgSummary.Rows.Add()
            ' Only TITLE is filled here; the row's other cells stay empty and take the row's
            ' SandyBrown and white default style.
            DgSummary.Item("TITLE", DgSummary.RowCount - 1).Value = "Credit which may not be availed under FORM GSTR-3B"
            DgSummary.Item("TITLE", DgSummary.RowCount - 1).Style.Font = New Font("Arial", 10, FontStyle.Bold)

            DgSummary.Rows(DgSummary.RowCount - 1).DefaultCellStyle.BackColor = Color.SandyBrown
            DgSummary.Rows(DgSummary.RowCount - 1).DefaultCellStyle.ForeColor = Color.White
        Catch
        End Try

PartDtitle:
        Try
            ' Heading row for Part A, with its label in SRNO and its name in TITLE, styled for the
            ' whole row through DefaultCellStyle.
            DgSummary.Rows.Add()
            DgSummary.Item("SRNO", DgSummary.RowCount - 1).Value = "Part A"
            DgSummary.Item("SRNO", DgSummary.RowCount - 1).Style.Font = New Font("Arial", 10, FontStyle.Bold)

            DgSummary.Item("TITLE", DgSummary.RowCount - 1).Value = "ITC Not Available"
            DgSummary.Item("TITLE", DgSummary.RowCount - 1).Style.Font = New Font("Arial", 10, FontStyle.Bold)

            DgSummary.Rows(DgSummary.RowCount - 1).DefaultCellStyle.BackColor = Color.PeachPuff
            DgSummary.Rows(DgSummary.RowCount - 1).DefaultCellStyle.ForeColor = Color.Black

            Dim WStr As String = ""
            Dim SubWStr As String = ""
            Dim MF As Integer = 0
            Dim SF As Integer = 0

SEQ:        'SEQUENCE 
            ' j from 0 to 12 yields thirteen rows in a fixed order: group heading rows at j 0, 5
            ' and 8, each followed by its detail rows. Every Case sets TypeStr and SubWStr, but
            ' only the heading Cases set ADVISORY, GSTRTableNo and GSTR3BNOTE.
            For j As Integer = 0 To 12
                ' Cleared on each pass so detail rows show blanks in the table, note and advisory
                ' columns; those blanks are also what picks them out for the grey styling below.
                ADVISORY = ""
                GSTR3BNOTE = ""
                GSTRTableNo = ""
                WStr = "" : SubWStr = ""
                Select Case j
                    Case 0
                        ' Str is left empty only on heading rows, and that emptiness is what later
                        ' bolds the TITLE cell.
                        Str = "" : TypeStr = "All other ITC - Supplies from registered persons other than reverse charge"
                        ADVISORY = " Such credit shall not be taken in FORM GSTR-3B"
                        GSTRTableNo = "I"
                        GSTR3BNOTE = "NA"
                        SubWStr = " AND MF=1 AND SF=1 "
                        MF = 2

                    Case 1
                        Str = " LBLTITLE='B2B'"
                        TypeStr = "B2B - Invoices"
                        SubWStr = " AND MF=1 AND SF=2 "

                    Case 2
                        Str = " LBLTITLE='CDNR' AND (CDTYPE='D' OR CDTYPE='Debit Note')"
                        TypeStr = "B2B - Debit notes"
                        SubWStr = " AND MF=1 AND SF=3 "

                    Case 3
                        Str = " LBLTITLE='B2BA'"
                        TypeStr = "B2B - Invoices (Amendment)"
                        SubWStr = " AND MF=1 AND SF=4 "

                    Case 4
                        Str = " LBLTITLE='CDNRA' AND (CDTYPE='D' OR CDTYPE='Debit Note')"
                        TypeStr = "B2B - Debit notes (Amendment)"
                        SubWStr = " AND MF=1 AND SF=5 "

                    Case 5
                        Str = "" : TypeStr = "Inward Supplies from ISD"
                        ADVISORY = " Such credit shall not be taken in FORM GSTR-3B"
                        GSTRTableNo = "II"
                        GSTR3BNOTE = "NA"
                        MF = 7
                        SubWStr = " AND MF=2 AND SF=1 "

                    Case 6
                        Str = " LBLTITLE='ISD'"
                        TypeStr = "ISD - Invoices"
                        SubWStr = " AND MF=2 AND SF=2 "

                    Case 7
                        Str = " LBLTITLE='ISDA'"
                        TypeStr = "ISD - Invoices (Amendment)"
                        SubWStr = " AND MF=2 AND SF=3 "

                    Case 8
                        Str = "" : TypeStr = "Inward Supplies liable for reverse charge"
                        ADVISORY = "These supplies shall be declared in Table 3.1(d) of FORM GSTR-3B for payment of tax.However, credit will not be available on the same."
                        GSTRTableNo = "III"
                        GSTR3BNOTE = "3.1(d)"
                        SubWStr = " AND MF=3 AND SF=1 "
                        MF = 10

                    Case 9
                        Str = " LBLTITLE='B2B'"
                        TypeStr = "B2B - Invoices"
                        SubWStr = " AND MF=3 AND SF=2 "

                    Case 10
                        Str = " LBLTITLE='CDNR' AND (CDTYPE='D' OR CDTYPE='Debit Note')"
                        TypeStr = "B2B - Debit notes"
                        SubWStr = " AND MF=3 AND SF=3 "

                    Case 11
                        Str = " LBLTITLE='B2BA'"
                        TypeStr = "B2B - Invoices (Amendment)"
                        SubWStr = " AND MF=3 AND SF=4 "

                    Case 12
                        Str = " LBLTITLE='CDNRA' AND (CDTYPE='D' OR CDTYPE='Debit Note')"
                        TypeStr = "B2B - Debit notes (Amendment)"
                        SubWStr = " AND MF=3 AND SF=5 "

                End Select


                ' Final filter for Part A, e.g. j 2 with cmbMonth index 14 gives " WHERE
                ' AVAILYNFLAG=2 AND AVAILPARTFLAG='A' AND CMONTH IN (7,8,9) AND MF=1 AND SF=3 ".
                WStr = " WHERE AVAILYNFLAG=2 AND AVAILPARTFLAG='A'" & CMonthCondGRID & SubWStr

                'MAIN QUERY
                BalIGST = Math.Round(Val(Tool.GetValue(Tool.structY.Con, "Select SUM(TOTALIGST) From " & Mastertable & WStr, True)), 2)
                ' Like the IGST query above, each column gets its own query with the same WHERE
                ' text. Val turns what Tool.GetValue returns into a number, and Math.Round keeps
                ' two decimals, e.g. 1234.567 becomes 1234.57.
                BalCGST = Math.Round(Val(Tool.GetValue(Tool.structY.Con, "Select SUM(TOTALCGST) From " & Mastertable & WStr, True)), 2)
                BalSGST = Math.Round(Val(Tool.GetValue(Tool.structY.Con, "Select SUM(TOTALSGST) From " & Mastertable & WStr, True)), 2)
                BalCESS = Math.Round(Val(Tool.GetValue(Tool.structY.Con, "Select SUM(TOTALCESS) From " & Mastertable & WStr, True)), 2)

                'DISPLAY DATA IN GRID
                DgSummary.Rows.Add(GSTRTableNo, TypeStr, GSTR3BNOTE, BalIGST, BalCGST, BalSGST, BalCESS, ADVISORY)

                ' The values added just above fill the grid's columns by position, so their order
                ' must match the column order: GSTRTableNo lands first and ADVISORY eighth. From
                ' here on, the new row is addressed as RowCount - 1.
                If Str = "" Then
                    DgSummary.Item("TITLE", DgSummary.RowCount - 1).Style.Font = New Font("Arial", 10, FontStyle.Bold)
                End If

                ' The GSTR3B cell is always bold. Each amount cell is bold only when its total is
                ' non-zero, so a zero sum shows in regular weight.
                DgSummary.Item("GSTR3B", DgSummary.RowCount - 1).Style.Font = New Font("Arial", 10, FontStyle.Bold)
                Dim TotalStyle As FontStyle = FontStyle.Regular

                TotalStyle = IIf(BalIGST <> 0, FontStyle.Bold, FontStyle.Regular)
                DgSummary.Item("IGST", DgSummary.RowCount - 1).Style.Font = New Font("Arial", 10, TotalStyle)

                TotalStyle = IIf(BalCGST <> 0, FontStyle.Bold, FontStyle.Regular)
                DgSummary.Item("CGST", DgSummary.RowCount - 1).Style.Font = New Font("Arial", 10, TotalStyle)

                TotalStyle = IIf(BalSGST <> 0, FontStyle.Bold, FontStyle.Regular)
                DgSummary.Item("SGST", DgSummary.RowCount - 1).Style.Font = New Font("Arial", 10, TotalStyle)

                TotalStyle = IIf(BalCESS <> 0, FontStyle.Bold, FontStyle.Regular)
                DgSummary.Item("CESS", DgSummary.RowCount - 1).Style.Font = New Font("Arial", 10, TotalStyle)

                DgSummary.Item("ADVISORY", DgSummary.RowCount - 1).Style.Font = New Font("Arial", 10, FontStyle.Regular)

                ' True only for detail rows, since every heading Case sets both a note and an
                ' advisory. Those rows get grey note and advisory cells and a regular-weight
                ' title.
                If GSTR3BNOTE = "" And ADVISORY = "" Then
                    DgSummary.Item("GSTR3B", DgSummary.RowCount - 1).Style.BackColor = Color.Gainsboro
                    DgSummary.Item("ADVISORY", DgSummary.RowCount - 1).Style.BackColor = Color.Gainsboro
                    DgSummary.Item("TITLE", DgSummary.RowCount - 1).Style.Font = New Font("Arial", 10, FontStyle.Regular)
                End If
                If GSTRTableNo = "I" Then
                    DgSummary.Rows(DgSummary.RowCount - 1).Height = 35
                ElseIf GSTRTableNo = "III" Then
                    DgSummary.Rows(DgSummary.RowCount - 1).Height = 40
                End If
            Next
        Catch ex As Exception
            ' A failure inside the Part A loop shows the error and abandons the remaining Part A
            ' rows, but Part B below still runs.
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try


' Part B repeats the Part A pattern with AVAILPARTFLAG 'B' and seven rows: one heading at j 0
' followed by six detail rows.
PartD:  'PART B (ITC REVERSAL)
        Try
            DgSummary.Rows.Add()
            DgSummary.Item("SRNO", DgSummary.RowCount - 1).Value = "Part B"
            DgSummary.Item("SRNO", DgSummary.RowCount - 1).Style.Font = New Font("Arial", 10, FontStyle.Bold)

            DgSummary.Item("TITLE", DgSummary.RowCount - 1).Value = "ITC Reversal"
            DgSummary.Item("TITLE", DgSummary.RowCount - 1).Style.Font = New Font("Arial", 10, FontStyle.Bold)

            DgSummary.Rows(DgSummary.RowCount - 1).DefaultCellStyle.BackColor = Color.PeachPuff
            DgSummary.Rows(DgSummary.RowCount - 1).DefaultCellStyle.ForeColor = Color.Black

            Dim WStr As String = ""
            Dim SubWStr As String = ""
            Dim MF1 As Integer = 0
            Dim SF1 As Integer = 0

PartDSeq:
            ' Only j 0 sets a note and an advisory, so rows 1 to 6 all take the grey styling.
            ' Unlike Part A, no row height is changed in this loop.
            For j As Integer = 0 To 6
                GSTR3BNOTE = "" : ADVISORY = "" : GSTRTableNo = ""
                WStr = "" : SubWStr = ""
                Select Case j
                    Case 0
                        Str = "" : TypeStr = "Others"
                        ADVISORY = "Credit shall be reversed under Table 4(B)(2) of FORM GSTR-3B."
                        GSTRTableNo = "I"
                        GSTR3BNOTE = "4(B)(2)"
                        SubWStr = " AND MF=1 AND SF=1 "
                        MF1 = 16

                    Case 1
                        Str = " LBLTITLE='CDNR'"
                        TypeStr = "B2B - Credit notes"
                        SubWStr = " AND MF=1 AND SF=2 "

                    Case 2
                        Str = " LBLTITLE='CDNRA'"
                        TypeStr = "B2B - Credit notes (Amendment)"
                        SubWStr = " AND MF=1 AND SF=3 "

                    Case 3
                        Str = " LBLTITLE='CDNR'"
                        TypeStr = "B2B - Credit notes (Reverse charge)"
                        SubWStr = " AND MF=1 AND SF=4 "

                    Case 4
                        Str = " LBLTITLE='CDNRA'"
                        TypeStr = "B2B - Credit notes (Reverse charge)(Amendment)"
                        SubWStr = " AND MF=1 AND SF=5 "

                    Case 5
                        Str = " LBLTITLE='ISD'"
                        TypeStr = "ISD - Credit notes"
                        SubWStr = " AND MF=1 AND SF=6 "

                    Case 6
                        Str = " LBLTITLE='ISDA'"
                        TypeStr = "ISD - Credit notes (Amendment)"
                        SubWStr = " AND MF=1 AND SF=7 "

                End Select

                ' Same shape as the Part A filter but with 'B', e.g. j 6 with Cmonth 9 gives "
                ' WHERE AVAILYNFLAG=2 AND AVAILPARTFLAG='B' AND CMONTH=9 AND MF=1 AND SF=7 ".
                WStr = " WHERE AVAILYNFLAG=2 AND AVAILPARTFLAG='B'" & CMonthCondGRID & SubWStr

                'MAIN QUERY
                BalIGST = Math.Round(Val(Tool.GetValue(Tool.structY.Con, "Select SUM(TOTALIGST) From " & Mastertable & WStr, True)), 2)
                ' As in Part A, each tax column is summed by its own query over the same WHERE
                ' text and rounded to two decimals.
                BalCGST = Math.Round(Val(Tool.GetValue(Tool.structY.Con, "Select SUM(TOTALCGST) From " & Mastertable & WStr, True)), 2)
                BalSGST = Math.Round(Val(Tool.GetValue(Tool.structY.Con, "Select SUM(TOTALSGST) From " & Mastertable & WStr, True)), 2)
                BalCESS = Math.Round(Val(Tool.GetValue(Tool.structY.Con, "Select SUM(TOTALCESS) From " & Mastertable & WStr, True)), 2)

                'DISPLAY DATA IN GRID
                DgSummary.Rows.Add(GSTRTableNo, TypeStr, GSTR3BNOTE, BalIGST, BalCGST, BalSGST, BalCESS, ADVISORY)

                If Str = "" Then
                    DgSummary.Item("TITLE", DgSummary.RowCount - 1).Style.Font = New Font("Arial", 10, FontStyle.Bold)
                End If

                DgSummary.Item("GSTR3B", DgSummary.RowCount - 1).Style.Font = New Font("Arial", 10, FontStyle.Bold)
                Dim TotalStyle As FontStyle = FontStyle.Regular

                TotalStyle = IIf(BalIGST <> 0, FontStyle.Bold, FontStyle.Regular)
                DgSummary.Item("IGST", DgSummary.RowCount - 1).Style.Font = New Font("Arial", 10, TotalStyle)

                TotalStyle = IIf(BalCGST <> 0, FontStyle.Bold, FontStyle.Regular)
                DgSummary.Item("CGST", DgSummary.RowCount - 1).Style.Font = New Font("Arial", 10, TotalStyle)

                TotalStyle = IIf(BalSGST <> 0, FontStyle.Bold, FontStyle.Regular)
                DgSummary.Item("SGST", DgSummary.RowCount - 1).Style.Font = New Font("Arial", 10, TotalStyle)

                TotalStyle = IIf(BalCESS <> 0, FontStyle.Bold, FontStyle.Regular)
                DgSummary.Item("CESS", DgSummary.RowCount - 1).Style.Font = New Font("Arial", 10, TotalStyle)

                DgSummary.Item("ADVISORY", DgSummary.RowCount - 1).Style.Font = New Font("Arial", 10, FontStyle.Regular)

                If GSTR3BNOTE = "" And ADVISORY = "" Then
                    DgSummary.Item("GSTR3B", DgSummary.RowCount - 1).Style.BackColor = Color.Gainsboro
                    DgSummary.Item("ADVISORY", DgSummary.RowCount - 1).Style.BackColor = Color.Gainsboro
                    DgSummary.Item("TITLE", DgSummary.RowCount - 1).Style.Font = New Font("Arial", 10, FontStyle.Regular)
                End If
            Next
        Catch ex As Exception
            ' An error here stops the rest of Part B and is reported the same way as in Part A.
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try

    End Sub
    ''' <summary>
    ''' Each filter handler below follows one shape. While pnlGrid is hidden it resets its text to
    ''' "All" and stops, and while CmdStr is blank it stops. Otherwise it sets its own fragment
    ''' field, empty for index 0, then calls FillGridDetails. Any exception is swallowed silently.
    ''' </summary>
    Private Sub CmbPos_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbPos.SelectedIndexChanged
        Try
            If pnlGrid.Visible = False Then CmbPos.Text = "All" : Exit Sub
            If CmdStr.Trim = "" Then Exit Sub
            If CmbPos.SelectedIndex > 0 Then
                ' Single quotes are doubled inside the literal, so a value A'B becomes "
                ' POS='A''B'".
                PosStr = " POS='" & CmbPos.Text.Replace("'", "''") & "'"
            Else
                PosStr = ""
            End If
            FillGridDetails()
        Catch
        End Try
    End Sub
    Private Sub CmbCategory_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbCategory.SelectedIndexChanged
        Try
            If pnlGrid.Visible = False Then CmbCategory.Text = "All" : Exit Sub
            If CmdStr.Trim = "" Then Exit Sub
            If CmbCategory.SelectedIndex > 0 Then
                ' Keeps the text from two characters past the first dash, e.g. "R - Regular" gives
                ' "Regular". With no dash, IndexOf returns -1 and the cut starts at index 1.
                CategoryStr = " BILLTYPE='" & CmbCategory.Text.Substring(CmbCategory.Text.IndexOf("-") + 2).Replace("'", "''") & "'"
            Else
                CategoryStr = ""
            End If
            FillGridDetails()
        Catch
        End Try
    End Sub
    Private Sub CmbRevCharge_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbRevCharge.SelectedIndexChanged
        Try
            If pnlGrid.Visible = False Then CmbRevCharge.Text = "All" : Exit Sub
            If CmdStr.Trim = "" Then Exit Sub
            If CmbRevCharge.SelectedIndex > 0 Then
                ' Index 1 maps to ISREVCHARGE=1, and any higher index maps to 0.
                RevchargeStr = " ISREVCHARGE=" & IIf(CmbRevCharge.SelectedIndex = 1, 1, 0)
            Else
                RevchargeStr = ""
            End If
            FillGridDetails()
        Catch
        End Try
    End Sub
    Private Sub cmbCDType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCDType.SelectedIndexChanged
        Try
            If pnlGrid.Visible = False Then cmbCDType.Text = "All" : Exit Sub
            If CmdStr.Trim = "" Then Exit Sub
            If cmbCDType.SelectedIndex > 0 Then
                ' Index 1 gives 'I', index 2 gives 'C', and any higher index gives 'D'.
                NotetypeStr = " CDTYPE='" & IIf(cmbCDType.SelectedIndex = 1, "I", IIf(cmbCDType.SelectedIndex = 2, "C", "D")) & "'"
            Else
                NotetypeStr = ""
            End If
            FillGridDetails()
        Catch
        End Try
    End Sub
    Private Sub CmbGSTRate_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbGSTRate.SelectedIndexChanged
        Try
            If pnlGrid.Visible = False Then CmbGSTRate.Text = "All" : Exit Sub
            If CmdStr.Trim = "" Then Exit Sub
            If CmbGSTRate.SelectedIndex > 0 Then
                ' Val reads only the leading number of the text, so "18%" yields " GSTRATE=18".
                ' Math.Round keeps at most two decimals.
                GSTrateStr = " GSTRATE=" & Math.Round(Val(CmbGSTRate.Text), 2)
            Else
                GSTrateStr = ""
            End If
            FillGridDetails()
        Catch
        End Try
    End Sub
    Private Sub CmbITC_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbITC.SelectedIndexChanged
        Try
            If pnlGrid.Visible = False Then CmbITC.Text = "All" : Exit Sub
            If CmdStr.Trim = "" Then Exit Sub
            If CmbITC.SelectedIndex > 0 Then
                ' Uses the shown text itself, with quotes doubled, as the ISITC value.
                ITCEligibleStr = " ISITC='" & CmbITC.Text.Replace("'", "''") & "'"
            Else
                ITCEligibleStr = ""
            End If
            FillGridDetails()
        Catch
        End Try
    End Sub
    Private Sub CmbAmend_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbAmend.SelectedIndexChanged
        Try
            If pnlGrid.Visible = False Then CmbAmend.Text = "All" : Exit Sub
            If CmdStr.Trim = "" Then Exit Sub
            If CmbAmend.SelectedIndex > 0 Then
                ' Index 1 gives ISAMEND=1 and any higher index ISAMEND=0; the trailing empty
                ' string adds nothing.
                AmendStr = " ISAMEND=" & IIf(CmbAmend.SelectedIndex = 1, 1, 0) & ""
            Else
                AmendStr = ""
            End If
            FillGridDetails()
        Catch
        End Try
    End Sub
    Private Sub TxtPartyHelp_Click(sender As Object, e As EventArgs) Handles TxtPartyHelp.Click
        ' xOutside is set before HelpBtn(1) runs, so the flag is already True during that call.
        xOutside = True
        Call HelpBtn(1)
    End Sub
End Class
End Namespace
