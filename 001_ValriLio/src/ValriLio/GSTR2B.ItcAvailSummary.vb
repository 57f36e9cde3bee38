' Builds a two-part input tax credit summary in DgSummary for the chosen month or period, and
' links keyboard handling between DgGrid and its search box. DeshGridHeader must run first: it
' resets DgSummary to eight named columns. ITCAvailDeshFillGrid then adds rows whose eight values
' land in those columns in order, and it styles cells by column name. For each Part A and Part B
' row, the fill step turns the month choice into a CMONTH filter, sums four tax columns from
' Mastertable through GetValue on structY.Con, and sets fonts and colours from the result.
' Characters typed in DgGrid are handed to DGrdForSearch with TxtSearch, and edits to TxtSearch
' call Check4Search on the grid's current column.
Option Explicit On
Namespace ValriLio
Partial Public Class GSTR2B
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' F8 in DgGrid calls the print handler directly, but only while BtnPrint is enabled. Marking
    ''' the key handled first stops the grid from also acting on it.
    ''' </summary>
    Private Sub DgGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles DgGrid.KeyDown
        If e.KeyCode = Keys.F8 And BtnPrint.Enabled = True Then
            e.Handled = True
            Call BtnPrint_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Each character typed while DgGrid has focus goes to DGrdForSearch along with TxtSearch.
    ''' </summary>
    Private Sub DgGrid_KeyPress(sender As Object, e As KeyPressEventArgs) Handles DgGrid.KeyPress
        DGrdForSearch(e.KeyChar, TxtSearch)
    End Sub
    ''' <summary>
    ''' Up, Down, PageDown (Keys.Next) and PageUp (Keys.Prior) send focus back to DgGrid, so later
    ''' navigation keys go to the grid rather than the text box.
    ''' </summary>
    Private Sub TxtSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtSearch.KeyDown
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Next Or e.KeyCode = Keys.Prior Then
            DgGrid.Focus()
        End If
    End Sub
    Private Sub TxtSearch_TextChanged(sender As Object, e As EventArgs) Handles TxtSearch.TextChanged
        ' The guard skips the search on an empty grid, where there is no current cell whose column
        ' could be read.
        If DgGrid.Rows.Count < 1 Then Exit Sub
        ' Check4Search receives the column index of the current cell, so selecting a cell in
        ' another column changes what it is given.
        Check4Search(DgGrid, DgGrid.CurrentCell.ColumnIndex, TxtSearch)
    End Sub
    Private Sub BtnPrint_Click(sender As Object, e As EventArgs) Handles BtnPrint.Click
    End Sub


    ''' <summary>
    ''' Rebuilds DgSummary's columns from scratch as SRNO, TITLE, GSTR3B, IGST, CGST, SGST, CESS and
    ''' ADVISORY. This order must match the eight values ITCAvailDeshFillGrid passes to Rows.Add.
    ''' </summary>
    Sub DeshGridHeader()
        ' DGW adds a flat 50 to every base width, so SRNO ends at 60, TITLE at 420, and IGST, CGST
        ' and SGST at 140 each.
        Dim BX As Integer = 0, DGW As Integer = 50
        DgSummary.Columns.Clear()
        ' BX rises by one after each call, numbering the columns 0 through 7 in the order added; a
        ' column inserted here shifts every later number by one.
        GrdColAdd(DgSummary, "SRNO", "Count", 10 + DGW, True, True, False, False, True, False, BX, True)
        BX = BX + 1
        GrdColAdd(DgSummary, "TITLE", "Heading", 370 + DGW, True, True, False, False, True, False, BX, True)
        BX = BX + 1
        GrdColAdd(DgSummary, "GSTR3B", "GSTR-3B table", 20 + DGW, True, True, False, False, True, False, BX, True)
        BX = BX + 1
        GrdColAdd(DgSummary, "IGST", "Integrated Tax", 90 + DGW, False, True, False, False, True, False, BX, True)
        BX = BX + 1
        GrdColAdd(DgSummary, "CGST", "Central Tax", 90 + DGW, False, True, False, False, True, False, BX, True)
        BX = BX + 1
        GrdColAdd(DgSummary, "SGST", "State/UT Tax", 90 + DGW, False, True, False, False, True, False, BX, True)
        BX = BX + 1
        GrdColAdd(DgSummary, "CESS", "Cess", 80 + DGW, True, True, False, False, True, False, BX, True)
        BX = BX + 1
        GrdColAdd(DgSummary, "ADVISORY", "Advisory", 360 + DGW, True, True, False, False, True, False, BX, True)
        Try
            ' Wrapping lets the long Advisory and Heading texts break inside the taller rows the
            ' fill step sets; any failure setting it is swallowed.
            DgSummary.RowsDefaultCellStyle.WrapMode = DataGridViewTriState.True
        Catch
        End Try
        ' These are defaults only: 28-high rows and 11-point Arial. The fill step overrides fonts
        ' per cell with 10-point Arial and raises heading rows to 40 or 55.
        DgSummary.RowTemplate.Height = 28
        DgSummary.ColumnHeadersHeight = 36
        DgSummary.ColumnHeadersDefaultCellStyle.Font = New Font("Arial", 11)
        DgSummary.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
        DgSummary.DefaultCellStyle.Font = New Font("Arial", 11)
    End Sub

    ''' <summary>
    ''' Only appends rows and never clears DgSummary, so calling it twice shows the report twice.
    ''' Part A and Part B run in separate Try blocks. An error partway through Part A stops the
    ''' remaining Part A rows, but Part B is still filled.
    ''' </summary>
    Sub ITCAvailDeshFillGrid()
        Dim BX As Integer = 0, WC As String = ""
        Dim MF As Double, SF As Integer
        Dim TI As Decimal = 0.0, TC As Decimal = 0.0, TS As Decimal = 0.0, TE As Decimal = 0.0
        Dim FontBig As FontStyle
        Dim TWC As String = ""
        Dim SF1, TMF1 As Integer, TSF As Integer
        Dim qryx As String = "", qryxx As String = ""
        Dim Head, WC0, WC1, WC2 As String, FromMST, ToMST As String
        Dim mndx As String
        ' Indexes 13 to 16 pick three-month groups and 17 a whole year; any other index uses the
        ' single month in Cmonth. For example, index 14 gives " AND CMONTH IN (7,8,9)", while
        ' index 3 with Cmonth 5 gives " AND CMONTH=5".
        Select Case cmbMonth.SelectedIndex
            Case 13
                mndx = " AND CMONTH IN (4,5,6)"
            Case 14
                mndx = " AND CMONTH IN (7,8,9)"
            Case 15
                mndx = " AND CMONTH IN (10,11,12)"
            Case 16
                mndx = " AND CMONTH IN (1,2,3)"
            Case 17
                ' When Tool.CurrYear equals the year tested here, the whole-year filter starts at
                ' month 7 and leaves out months 4, 5 and 6.
                If Tool.CurrYear = 2020 Then
                    mndx = " AND CMONTH IN (7,8,9,10,11,12,1,2,3)"
                Else
                    mndx = " AND CMONTH IN (4,5,6,7,8,9,10,11,12,1,2,3)"
                End If
            Case Else
                mndx = " AND CMONTH=" & Cmonth
        End Select
        'Part -A Heading
        Try
            ' Banner row with empty strings in every column except TITLE, drawn white on sandy
            ' brown. Errors here are ignored so the rest of the report still builds.
            DgSummary.Rows.Add("", "Credit which may be availed under FORM GSTR-3B", "", "", "", "", "", "")
            DgSummary("TITLE", DgSummary.RowCount - 1).Style.Font = New Font("Arial", 10, FontStyle.Bold)
            DgSummary.Rows(DgSummary.RowCount - 1).DefaultCellStyle.BackColor = Color.SandyBrown
            DgSummary.Rows(DgSummary.RowCount - 1).DefaultCellStyle.ForeColor = Color.White
        Catch
        End Try
        Try
            ' Part A title row: the label goes in SRNO and the heading in TITLE, the tax cells
            ' stay empty, and the row is 40 high.
            DgSummary.Rows.Add()
            DgSummary.Rows(DgSummary.RowCount - 1).Cells("SRNO").Value = "Part A"
            DgSummary("SRNO", DgSummary.RowCount - 1).Style.Font = New Font("Arial", 10, FontStyle.Bold)
            DgSummary.Rows(DgSummary.RowCount - 1).Cells("TITLE").Value = "ITC Available - Credit may be claimed in relevant headings in GSTR-3B"
            DgSummary("TITLE", DgSummary.RowCount - 1).Style.Font = New Font("Arial", 10, FontStyle.Bold)
            DgSummary.Rows(DgSummary.RowCount - 1).DefaultCellStyle.BackColor = Color.PeachPuff
            DgSummary.Rows(DgSummary.RowCount - 1).DefaultCellStyle.ForeColor = Color.Black
            DgSummary.Rows(DgSummary.RowCount - 1).Height = 40
            WC = ""
            TWC = ""
            MF = 1.0 : SF = 0 : TSF = 0
            ' Eighteen rows in four groups: indexes 0–4 use MF=1, 5–7 MF=2, 8–12 MF=3 and 13–17
            ' MF=4. Each group opens with an SF=1 row that also fills the Roman numeral, the
            ' GSTR-3B table and the advisory text; detail rows leave those blank.
            For BX = 0 To 17
                ' Clearing the row variables on every pass stops a group row's numeral, table and
                ' advisory from carrying into the detail rows after it.
                WC0 = "" : WC2 = "" : WC1 = "" : TWC = "" : WC = "" : MF = 0.0
                Select Case BX
                    Case 0 'Row-1
                        qryx = ""
                        Head = "All other ITC - Supplies from registered persons other than reverse charge"
                        WC2 = "If this is positive, credit may be availed under Table 4(A)(5) of FORM GSTR-3B.If this is negative, credit shall be reversed under Table 4(B)(2) of FORM GSTR-3B."
                        WC1 = "I"
                        WC0 = "4(A)(5)"
                        WC = " AND MF=1 AND SF=1 "
                        SF = 2
                    Case 1
                        ' An empty qryx marks a group row; only that emptiness is checked below,
                        ' to bold the title.
                        qryx = " LBLTITLE='B2B'"
                        Head = "B2B - Invoices"
                        WC = " AND MF=1 AND SF=2 "
                    Case 2
                        qryx = " LBLTITLE='CDNR' AND (CDTYPE='D' OR CDTYPE='Debit Note')"
                        Head = "B2B - Debit notes"
                        WC = " AND MF=1 AND SF=3 "
                    Case 3
                        qryx = " LBLTITLE='B2BA'"
                        Head = "B2B - Invoices (Amendment)"
                        WC = " AND MF=1 AND SF=4 "
                    Case 4
                        qryx = " LBLTITLE='CDNRA' AND (CDTYPE='D' OR CDTYPE='Debit Note')"
                        Head = "B2B - Debit notes (Amendment)"
                        WC = " AND MF=1 AND SF=5 "
                    Case 5
                        qryx = ""
                        Head = "Inward Supplies from ISD"
                        WC2 = "If this is positive, credit may be availed under Table 4(A)(4) of FORM GSTR-3B.If this is negative, credit shall be reversed under Table 4(B)(2) of FORM GSTR-3B."
                        WC1 = "II"
                        WC0 = "4(A)(4)"
                        SF = 7
                        WC = " AND MF=2 AND SF=1 "
                    Case 6
                        qryx = " LBLTITLE='ISD'"
                        Head = "ISD - Invoices"
                        WC = " AND MF=2 AND SF=2 "
                    Case 7
                        qryx = " LBLTITLE='ISDA'"
                        Head = "ISD - Invoices (Amendment)"
                        WC = " AND MF=2 AND SF=3 "
                    Case 8
                        qryx = ""
                        Head = "Inward Supplies liable for reverse charge"
                        WC2 = "These supplies shall be declared in Table 3.1(d) of FORM GSTR-3B for payment of tax.Credit may be availed under Table 4A(3) of FORM GSTR-3B on payment of tax."
                        WC1 = "III"
                        WC0 = "3.1(d) " & vbCrLf & "4(A)(3)"
                        SF = 10
                        WC = " AND MF=3 AND SF=1 "
                    Case 9
                        qryx = " LBLTITLE='B2B'"
                        Head = "B2B - Invoices"
                        WC = " AND MF=3 AND SF=2 "
                    Case 10
                        qryx = " LBLTITLE='CDNR' AND (CDTYPE='D' OR CDTYPE='Debit Note')"
                        Head = "B2B - Debit notes"
                        WC = " AND MF=3 AND SF=3 "
                    Case 11
                        qryx = " LBLTITLE='B2BA'"
                        Head = "B2B - Invoices (Amendment)"
                        WC = " AND MF=3 AND SF=4 "
                    Case 12
                        qryx = " LBLTITLE='CDNRA' AND (CDTYPE='D' OR CDTYPE='Debit Note')"
                        Head = "B2B - Debit notes (Amendment)"
                        WC = " AND MF=3 AND SF=5 "
                    Case 13
                        qryx = ""
                        Head = "Import of Goods"
                        WC2 = "If this is positive, credit may be availed under Table 4(A)(1) of FORM GSTR-3B.If this is negative, credit shall be reversed under Table 4(B)(2) of FORM GSTR-3B."
                        WC1 = "IV"
                        WC0 = "4(A)(1)"
                        SF = 15
                        WC = " AND MF=4 AND SF=1 "
                    Case 14
                        qryx = " LBLTITLE='IMPG'"
                        Head = "IMPG - Import of goods from overseas"
                        WC = " AND MF=4 AND SF=2 "
                    Case 15
                        qryx = " LBLTITLE='IMPG'"
                        Head = "IMPG (Amendment)"
                        WC = " AND MF=4 AND SF=3 "
                    Case 16
                        qryx = " LBLTITLE='IMPGSEZ'"
                        Head = "IMPGSEZ - Import of goods from SEZ"
                        WC = " AND MF=4 AND SF=4 "
                    Case 17
                        qryx = " LBLTITLE='IMPGSEZ'"
                        Head = "IMPGSEZ (Amendment)"
                        WC = " AND MF=4 AND SF=5 "
                End Select
                ' Each row's filter joins the availed flag, Part A, the month filter and the row's
                ' MF/SF pair. With Cmonth 5 and index 2 it reads " WHERE AVAILYNFLAG=1 AND
                ' AVAILPARTFLAG='A' AND CMONTH=5 AND MF=1 AND SF=3 ".
                TWC = " WHERE AVAILYNFLAG=1 AND AVAILPARTFLAG='A'" & mndx & WC
                ' Each row runs four separate SUM queries, one per tax column. Val turns each
                ' returned text into a Double, and Math.Round keeps two decimals before the result
                ' is stored as Decimal.
                TI = Math.Round(Val(GetValue(structY.Con, "Select SUM(TOTALIGST) From " & Mastertable & TWC, True)), 2)
                TC = Math.Round(Val(GetValue(structY.Con, "Select SUM(TOTALCGST) From " & Mastertable & TWC, True)), 2)
                TS = Math.Round(Val(GetValue(structY.Con, "Select SUM(TOTALSGST) From " & Mastertable & TWC, True)), 2)
                TE = Math.Round(Val(GetValue(structY.Con, "Select SUM(TOTALCESS) From " & Mastertable & TWC, True)), 2)
                ' Values go in column order: numeral, heading, GSTR-3B table, the four taxes, then
                ' the advisory.
                DgSummary.Rows.Add(WC1, Head, WC0, TI, TC, TS, TE, WC2)
                If qryx = "" Then DgSummary("TITLE", DgSummary.RowCount - 1).Style.Font = New Font("Arial", 10, FontStyle.Bold)
                DgSummary("GSTR3B", DgSummary.RowCount - 1).Style.Font = New Font("Arial", 10, FontStyle.Bold)
                FontBig = FontStyle.Regular
                ' Any non-zero amount, positive or negative, is drawn bold, while zero cells stay
                ' regular.
                FontBig = IIf(TI <> 0, FontStyle.Bold, FontStyle.Regular)
                DgSummary("IGST", DgSummary.RowCount - 1).Style.Font = New Font("Arial", 10, FontBig)
                FontBig = IIf(TC <> 0, FontStyle.Bold, FontStyle.Regular)
                DgSummary("CGST", DgSummary.RowCount - 1).Style.Font = New Font("Arial", 10, FontBig)
                FontBig = IIf(TS <> 0, FontStyle.Bold, FontStyle.Regular)
                DgSummary("SGST", DgSummary.RowCount - 1).Style.Font = New Font("Arial", 10, FontBig)
                FontBig = IIf(TE <> 0, FontStyle.Bold, FontStyle.Regular)
                DgSummary("CESS", DgSummary.RowCount - 1).Style.Font = New Font("Arial", 10, FontBig)
                DgSummary("ADVISORY", DgSummary.RowCount - 1).Style.Font = New Font("Arial", 10, FontStyle.Regular)
                ' Detail rows have neither a table reference nor an advisory, so those two cells
                ' turn Gainsboro grey and the title is set regular.
                If WC0 = "" And WC2 = "" Then
                    DgSummary("GSTR3B", DgSummary.RowCount - 1).Style.BackColor = Color.Gainsboro
                    DgSummary("ADVISORY", DgSummary.RowCount - 1).Style.BackColor = Color.Gainsboro
                    DgSummary("TITLE", DgSummary.RowCount - 1).Style.Font = New Font("Arial", 10, FontStyle.Regular)
                End If
                ' Group rows are raised to 55 so their wrapped advisory text fits.
                If WC1 = "I" Or WC1 = "II" Or WC1 = "III" Or WC1 = "IV" Then DgSummary.Rows(DgSummary.RowCount - 1).Height = 55
            Next
        Catch ex As Exception
            ' Err.Description and Err.Source report the exception that ended the Part A loop; rows
            ' already added stay in the grid.
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
        Try
            ' Part B's title row is built like Part A's. Its own Try lets it run even after a Part
            ' A failure.
            DgSummary.Rows.Add()
            DgSummary.Rows(DgSummary.RowCount - 1).Cells("SRNO").Value = "Part B"
            DgSummary("SRNO", DgSummary.RowCount - 1).Style.Font = New Font("Arial", 10, FontStyle.Bold)
            DgSummary.Rows(DgSummary.RowCount - 1).Cells("TITLE").Value = "ITC Reversal - Credit should be reversed in relevant headings in GSTR-3B"
            DgSummary("TITLE", DgSummary.RowCount - 1).Style.Font = New Font("Arial", 10, FontStyle.Bold)
            DgSummary.Rows(DgSummary.RowCount - 1).DefaultCellStyle.BackColor = Color.PeachPuff
            DgSummary.Rows(DgSummary.RowCount - 1).DefaultCellStyle.ForeColor = Color.Black
            DgSummary.Rows(DgSummary.RowCount - 1).Height = 40
            FromMST = "" : ToMST = ""
            SF1 = 0 : TMF1 = 0
            ' Seven rows in one group: index 0 is the summary row for table 4(B)(2), and indexes
            ' 1–6 are detail rows, with MF=1 throughout and SF running 1 to 7.
            For BX = 0 To 6
                WC0 = "" : WC2 = "" : WC1 = "" : ToMST = "" : FromMST = ""
                Select Case BX
                    Case 0 'Row-1
                        qryxx = ""
                        Head = "Others"
                        WC2 = "If this is positive, Credit shall be reversed under Table 4(B)(2) of FORM GSTR-3B.If this is negative, then credit may be reclaimed subject to reversal of the same on an earlier instance."
                        WC1 = "I"
                        WC0 = "4(B)(2)"
                        ' MF=1 SF=1 also appears in Part A; only the AVAILPARTFLAG='B' condition
                        ' below keeps the two sums apart.
                        FromMST = " AND MF=1 AND SF=1 "
                        SF1 = 21
                    Case 1
                        qryxx = " LBLTITLE='CDNR'"
                        Head = "B2B - Credit notes"
                        FromMST = " AND MF=1 AND SF=2 "
                    Case 2
                        qryxx = " LBLTITLE='CDNRA'"
                        Head = "B2B - Credit notes (Amendment)"
                        FromMST = " AND MF=1 AND SF=3 "
                    Case 3
                        qryxx = " LBLTITLE='CDNR'"
                        Head = "B2B - Credit notes (Reverse charge)"
                        FromMST = " AND MF=1 AND SF=4 "
                    Case 4
                        qryxx = " LBLTITLE='CDNRA'"
                        Head = "B2B - Credit notes (Reverse charge)(Amendment)"
                        FromMST = " AND MF=1 AND SF=5 "
                    Case 5
                        qryxx = " LBLTITLE='ISD'"
                        Head = "ISD - Credit notes"
                        FromMST = " AND MF=1 AND SF=6 "
                    Case 6
                        qryxx = " LBLTITLE='ISDA'"
                        Head = "ISD - Credit notes (Amendment)"
                        FromMST = " AND MF=1 AND SF=7 "
                End Select
                ' Same shape as Part A's filter, with B in place of A. Index 3 with month index 16
                ' gives " WHERE AVAILYNFLAG=1 AND AVAILPARTFLAG='B' AND CMONTH IN (1,2,3) AND MF=1
                ' AND SF=4 ".
                ToMST = " WHERE AVAILYNFLAG=1 AND AVAILPARTFLAG='B'" & mndx & FromMST
                TI = Math.Round(Val(GetValue(structY.Con, "Select SUM(TOTALIGST) From " & Mastertable & ToMST, True)), 2)
                TC = Math.Round(Val(GetValue(structY.Con, "Select SUM(TOTALCGST) From " & Mastertable & ToMST, True)), 2)
                TS = Math.Round(Val(GetValue(structY.Con, "Select SUM(TOTALSGST) From " & Mastertable & ToMST, True)), 2)
                TE = Math.Round(Val(GetValue(structY.Con, "Select SUM(TOTALCESS) From " & Mastertable & ToMST, True)), 2)
                DgSummary.Rows.Add((WC1), Head, WC0, TI, TC, TS, TE, WC2)
                If qryxx = "" Then DgSummary("TITLE", DgSummary.RowCount - 1).Style.Font = New Font("Arial", 10, FontStyle.Bold)
                DgSummary("GSTR3B", DgSummary.RowCount - 1).Style.Font = New Font("Arial", 10, FontStyle.Bold)
                FontBig = FontStyle.Regular
                FontBig = IIf(TI <> 0, FontStyle.Bold, FontStyle.Regular)
                DgSummary("IGST", DgSummary.RowCount - 1).Style.Font = New Font("Arial", 10, FontBig)
                FontBig = IIf(TC <> 0, FontStyle.Bold, FontStyle.Regular)
                DgSummary("CGST", DgSummary.RowCount - 1).Style.Font = New Font("Arial", 10, FontBig)
                FontBig = IIf(TS <> 0, FontStyle.Bold, FontStyle.Regular)
                DgSummary("SGST", DgSummary.RowCount - 1).Style.Font = New Font("Arial", 10, FontBig)
                FontBig = IIf(TE <> 0, FontStyle.Bold, FontStyle.Regular)
                DgSummary("CESS", DgSummary.RowCount - 1).Style.Font = New Font("Arial", 10, FontBig)
                DgSummary("ADVISORY", DgSummary.RowCount - 1).Style.Font = New Font("Arial", 10, FontStyle.Regular)
                If WC0 = "" And WC2 = "" Then
                    DgSummary("GSTR3B", DgSummary.RowCount - 1).Style.BackColor = Color.Gainsboro
                    DgSummary("ADVISORY", DgSummary.RowCount - 1).Style.BackColor = Color.Gainsboro
                    DgSummary("TITLE", DgSummary.RowCount - 1).Style.Font = New Font("Arial", 10, FontStyle.Regular)
                End If
                ' Only Part B's single group row, numbered I, is raised to 55.
                If WC1 = "I" Then DgSummary.Rows(DgSummary.RowCount - 1).Height = 55
            Next
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub

End Class
End Namespace
