' Builds a debit/credit report into ReportGrid from database readers, or passes the same choices
' to a BuildReport overload when showData is off. Three radio buttons choose the layout and which
' queries run. One path collects debit-side and credit-side entries into two ArrayLists through
' RecordOrder, then lays them out side by side with optional group headers and subtotals. The
' other path writes each reader row straight into a single description column with its debit and
' credit amounts. Db.Command and Db.Reader are opened inside each branch and must be passed to
' CloseData before a later query reuses them; the Catch block closes a reader left open by a
' failure.
Imports mySWTOOL
Imports myGTOOL
Imports Localization

Namespace App.Forms
    Partial Public Class ReportForm7
        Inherits Form

        ''' <summary>
        ''' Reads the form's options, runs one query branch and fills ReportGrid, or passes the
        ''' choices to the BuildReport overloads when showData is off. Any exception is shown in a
        ''' message box and does not propagate to the caller.
        ''' </summary>
        Public Sub BuildReport()
            Try
                ' Each radio pair is reduced to 1 (first option checked) or 2 (otherwise), and the
                ' branches below test only these numbers. Debit/credit side-by-side mode needs
                ' oDebit = 2 and oCredit = 1 together.
                Dim oDebit As Integer = CInt(IIf(TotallingRadio.Checked, 1, 2))
                Dim oCredit As Integer = CInt(IIf(AccountFormRadio.Checked, 1, 2))
                Dim oType As Integer = CInt(IIf(RadioWholeAccount.Checked, 1, 2))
                ' gDebit/gCredit and tDebit/tCredit start at zero and are handed to RecordOrder on
                ' every row. They are later printed in the grand-total row, so they must hold
                ' their final values by the time the reader loop ends.
                Dim gDebit, gCredit, tDebit, tCredit As Double
                ' Each list entry is a String array: index 0 a marker, index 1 a group name,
                ' caption or ledger id, index 2 the marker on headers or "0" on subtotals, index 3
                ' the amount, and index 4 a second amount only when showCustomers is set.
                Dim P_Debit, P_Credit As New ArrayList
                Dim pGID, cGID As Integer
                ' -1 means no group has been seen yet, so the first header row read never tries to
                ' close a previous group.
                pGID = -1 : cGID = -1
                Dim cFROM, pFROM As Integer
                cFROM = 0 : pFROM = 0
                ' cLevel/pLevel (debit) and cLevel2/pLevel2 (credit) accumulate group subtotals.
                ' dLevel/dLevel2 count how many rows the current group has received, and a
                ' subtotal is only written when that count exceeds 1.
                Dim cLevel, pLevel As Double
                Dim dLevel As Integer = 0
                Dim cLevel2, pLevel2 As Double
                Dim dLevel2 As Integer = 0
                Dim iLoop As Integer
                ' The filter suffix is appended to several query strings below, so its text
                ' changes with GroupCheckBox whichever branch runs.
                Dim OnlyHO As String = CStr(StringTable.FilterPrefix() & IIf(GroupCheckBox.Checked, StringTable.StringAt32829(), StringTable.FilterAll()))
                Dim j As Integer = 0
                ' Runs only for the second oType option, with the DateTo value converted to
                ' Double, and before any query in either branch is executed.
                If oType = 2 Then ProcessRecords(CDbl(DateTo.SetDateInSaveFormat()))
                ' Side-by-side mode: debit entries and credit entries fill separate lists and are
                ' only joined into grid rows afterwards, so the two columns can have different
                ' lengths.
                If oDebit = 2 And oCredit = 1 Then
                    gDebit = 0 : gCredit = 0
                    tDebit = 0 : tCredit = 0
                    ' Grouped reading: a header entry is inserted each time the group id changes.
                    ' Positive-balance rows are tracked against the debit group column and
                    ' negative-balance rows against the credit group column.
                    If GroupCheckBox.Checked Then
                        Db.Command = New OleDb.OleDbCommand(StringTable.StringAt32830() & OnlyHO, Db.connectionString)
                        Db.Reader = Db.Command.ExecuteReader
                        While Db.Reader.Read
                            ' A new debit group starts only on a positive-balance row whose debit
                            ' group id differs from pGID. Zero-balance rows never open a group on
                            ' either side and are counted by neither dLevel nor dLevel2.
                            If pGID <> Db.Reader(StringTable.ResourceString14175()) And Db.Reader(StringTable.BalanceColumn()) > 0 Then
                                ' Before opening the new header, the previous debit group gets a
                                ' subtotal entry, but only if it held more than one row.
                                If pGID > -1 Then
                                    cLevel = 0 : pLevel = 0
                                    If dLevel > 1 Then
                                        ' Sums from the entry after the header to the end of the
                                        ' list, so the header's -1 placeholders are excluded.
                                        ' Example: header at index 4 (pFROM = 4), members with
                                        ' 100, 0 and 50 at indexes 5 to 7 give cLevel = 150, and
                                        ' the subtotal is appended at index 8.
                                        For j = pFROM + 1 To P_Debit.Count - 1
                                            cLevel = cLevel + P_Debit(j)(3)
                                            If showCustomers Then pLevel = pLevel + P_Debit(j)(4)
                                        Next
                                        If showCustomers Then
                                            ' The subtotal's index 2 is "0" rather than the
                                            ' marker. The rendering step uses this to tell
                                            ' subtotals, whose amounts are printed, from headers,
                                            ' whose amounts are not.
                                            P_Debit.Add(New String() {StringTable.EmptyMarker(), StringTable.TotalCaption(), 0, cLevel, pLevel})
                                        Else
                                            P_Debit.Add(New String() {StringTable.EmptyMarker(), Space(5) & StringTable.TotalCaption(), 0, cLevel})
                                        End If
                                    End If
                                End If
                                If showCustomers Then
                                    ' Header entries carry -1 amounts instead of 0, so the
                                    ' zero-entry removal during rendering never drops a header.
                                    P_Debit.Add(New String() {StringTable.EmptyMarker(), Db.Reader(StringTable.ResourceString14177()).ToString.Trim, StringTable.EmptyMarker(), -1, -1})
                                Else
                                    P_Debit.Add(New String() {StringTable.EmptyMarker(), Db.Reader(StringTable.ResourceString14177()).ToString.Trim, StringTable.EmptyMarker(), -1})
                                End If
                                pGID = CInt(Db.Reader(StringTable.ResourceString14175()))
                                ' pFROM records the header's list index so that the next subtotal
                                ' sums only the entries added after it.
                                pFROM = P_Debit.Count - 1
                                dLevel = 0
                            ElseIf cGID <> Db.Reader(StringTable.ResourceString14176()) And Db.Reader(StringTable.BalanceColumn()) < 0 Then
                                If cGID > -1 Then
                                    cLevel2 = 0 : pLevel2 = 0
                                    If dLevel2 > 1 Then
                                        For j = cFROM + 1 To P_Credit.Count - 1
                                            cLevel2 = cLevel2 + P_Credit(j)(3)
                                            If showCustomers Then pLevel2 = pLevel2 + P_Credit(j)(4)
                                        Next
                                        If showCustomers Then
                                            P_Credit.Add(New String() {StringTable.EmptyMarker(), StringTable.TotalCaption(), 0, cLevel2, pLevel2})
                                        Else
                                            P_Credit.Add(New String() {StringTable.EmptyMarker(), Space(5) & StringTable.TotalCaption(), 0, cLevel2})
                                        End If
                                    End If
                                End If
                                If showCustomers Then
                                    P_Credit.Add(New String() {StringTable.EmptyMarker(), Db.Reader(StringTable.ResourceString14178()).ToString.Trim, StringTable.EmptyMarker(), -1, -1})
                                Else
                                    P_Credit.Add(New String() {StringTable.EmptyMarker(), Db.Reader(StringTable.ResourceString14178()).ToString.Trim, StringTable.EmptyMarker(), -1})
                                End If
                                cGID = CInt(Db.Reader(StringTable.ResourceString14176()))
                                cFROM = P_Credit.Count - 1
                                dLevel2 = 0
                            End If
                            ' RecordOrder receives both lists and all running totals for every
                            ' reader row, including rows that just produced a header, so the
                            ' entries it adds land after the current header.
                            RecordOrder(P_Debit, P_Credit, gDebit, gCredit, oType, tDebit, tCredit)
                            ' Counted after RecordOrder and after any header reset, so the first
                            ' row of a group leaves dLevel at 1. A single-member group therefore
                            ' never gets a subtotal.
                            If Db.Reader(StringTable.BalanceColumn()) > 0 Then dLevel = dLevel + 1
                            If Db.Reader(StringTable.BalanceColumn()) < 0 Then dLevel2 = dLevel2 + 1
                        End While
                        ' The reader is closed before the trailing subtotals because those only
                        ' read the lists. The last group of each side is never followed by a group
                        ' change, so it is closed here.
                        CloseData(Db.Command, Db.Reader, Nothing)
                        ' Same subtotal rule as inside the loop, applied to the final debit group.
                        ' The credit block below does the same for the final credit group.
                        If dLevel > 1 Then
                            cLevel = 0 : pLevel = 0
                            For j = pFROM + 1 To P_Debit.Count - 1
                                cLevel = cLevel + P_Debit(j)(3)
                                If showCustomers Then pLevel = pLevel + P_Debit(j)(4)
                            Next
                            If showCustomers Then
                                P_Debit.Add(New String() {StringTable.EmptyMarker(), StringTable.TotalCaption(), 0, cLevel, pLevel})
                            Else
                                P_Debit.Add(New String() {StringTable.EmptyMarker(), Space(5) & StringTable.TotalCaption(), 0, cLevel})
                            End If
                        End If
                        If dLevel2 > 1 Then
                            cLevel2 = 0 : pLevel2 = 0
                            For j = cFROM + 1 To P_Credit.Count - 1
                                cLevel2 = cLevel2 + P_Credit(j)(3)
                                If showCustomers Then pLevel2 = pLevel2 + P_Credit(j)(4)
                            Next
                            If showCustomers Then
                                P_Credit.Add(New String() {StringTable.EmptyMarker(), StringTable.TotalCaption(), 0, cLevel2, pLevel2})
                            Else
                                P_Credit.Add(New String() {StringTable.EmptyMarker(), Space(5) & StringTable.TotalCaption(), 0, cLevel2})
                            End If
                        End If
                    Else
                        ' Ungrouped reading: every row goes to RecordOrder with no headers or
                        ' subtotals, so both lists hold only the entries it produced.
                        Db.Command = New OleDb.OleDbCommand(StringTable.StringAt32831(), Db.connectionString)
                        Db.Reader = Db.Command.ExecuteReader
                        While Db.Reader.Read
                            RecordOrder(P_Debit, P_Credit, gDebit, gCredit, oType, tDebit, tCredit)
                        End While
                        CloseData(Db.Command, Db.Reader, Nothing)
                    End If
                    ' Side-by-side grid layout: both description/amount column pairs are shown,
                    ' each description column at 280 times the resolution multiplier.
                    If showData Then
                        j = 0
                        ReportGrid.Rows.Clear()
                        DebitDescColumn.Width = 280 * cResolutionMultiplier
                        DebitAmountColumn.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
                        CreditDescColumn.Visible = True
                        CreditDescColumn.Width = 280 * cResolutionMultiplier
                        CreditAmountColumn.Visible = True
                        CreditAmountColumn.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
                        ' With the second amount column shown, each description column is shrunk
                        ' by the width of its amount column to make room.
                        If showCustomers Then
                            Dim q As DataGridViewColumn
                            q = ReportGrid.Columns(StringTable.StringAt32817())
                            q.Width = q.Width - DebitAmountColumn.Width
                            q = ReportGrid.Columns(StringTable.StringAt32819())
                            q.Width = q.Width - CreditAmountColumn.Width
                        End If
                        ' nr is fixed before any zero entries are removed, so the loop drops its
                        ' last added row and stops once both lists have run out.
                        Dim nr As Integer = Math.Max(P_Debit.Count, P_Credit.Count)
                        iLoop = 0
                        If nr > 0 Then
                            ' Each pass adds one grid row and fills its debit half from
                            ' P_Debit(iLoop) and its credit half from P_Credit(iLoop). Entries
                            ' removed inside the loop shift later entries down into the current
                            ' index.
                            For iLoop = 0 To nr - 1
                                ReportGrid.Rows.Add(1) : j = ReportGrid.RowCount - 1
                                ' Removes every consecutive zero entry at this index until a
                                ' non-zero one moves into position or the list runs out. With
                                ' showCustomers, an entry is removed only when both amounts are
                                ' zero.
                                If P_Debit.Count - 1 >= iLoop Then
                                    If showCustomers Then
                                        If P_Debit(iLoop)(3) = 0 And P_Debit(iLoop)(4) = 0 Then
                                            Do Until P_Debit.Count - 1 < iLoop
                                                If P_Debit(iLoop)(3) = 0 And P_Debit(iLoop)(4) = 0 Then
                                                    P_Debit.RemoveAt(iLoop)
                                                Else
                                                    Exit Do
                                                End If
                                            Loop
                                        End If
                                    Else
                                        If P_Debit(iLoop)(3) = 0 Then
                                            Do Until P_Debit.Count - 1 < iLoop
                                                If P_Debit(iLoop)(3) = 0 Then
                                                    P_Debit.RemoveAt(iLoop)
                                                Else
                                                    Exit Do
                                                End If
                                            Loop
                                        End If
                                    End If
                                End If
                                ' Grouped rendering: a numeric index 1 is a ledger id whose name
                                ' is looked up and indented. Any other text is a header or
                                ' subtotal caption, which is drawn bold on a WhiteSmoke
                                ' background.
                                If P_Debit.Count - 1 >= iLoop Then
                                    If GroupCheckBox.Checked Then
                                        If IsNumeric(P_Debit(iLoop)(1)) Then
                                            ReportGrid.Item(StringTable.StringAt32817(), j).Value = Space(5) + Get_Single_Result(DataConnection.connectionString, StringTable.LedgerNameQuery() & P_Debit(iLoop)(1), True)
                                        Else
                                            ReportGrid.Item(StringTable.StringAt32817(), j).Value = P_Debit(iLoop)(1)
                                            ReportGrid.Item(StringTable.StringAt32817(), j).Style.Font = New Font(StringTable.FontName(), ReportGrid.RowsDefaultCellStyle.Font.Size, FontStyle.Bold)
                                            ReportGrid.Item(StringTable.StringAt32818(), j).Style.Font = New Font(StringTable.FontName(), ReportGrid.RowsDefaultCellStyle.Font.Size, FontStyle.Bold)
                                            If showCustomers Then ReportGrid.Item(StringTable.StringAt32825(), j).Style.Font = New Font(StringTable.FontName(), ReportGrid.RowsDefaultCellStyle.Font.Size, FontStyle.Bold)
                                            ReportGrid.Item(StringTable.StringAt32817(), j).Style.BackColor = Color.WhiteSmoke
                                            ReportGrid.Item(StringTable.StringAt32818(), j).Style.BackColor = Color.WhiteSmoke
                                            If showCustomers Then ReportGrid.Item(StringTable.StringAt32825(), j).Style.BackColor = Color.WhiteSmoke
                                        End If
                                        ' Amounts are printed only when index 2 is not the marker.
                                        ' Group headers are left without figures, while subtotals,
                                        ' whose index 2 is "0", show their sums.
                                        If IsNumeric(P_Debit(iLoop)(3)) And P_Debit(iLoop)(2).ToString() <> StringTable.EmptyMarker() Then ReportGrid.Item(StringTable.StringAt32818(), j).Value = ReportHelpers.FormatNumberValue(P_Debit(iLoop)(3), StringTable.CachedText1523())
                                        If showCustomers Then If IsNumeric(P_Debit(iLoop)(4)) And P_Debit(iLoop)(2).ToString() <> StringTable.EmptyMarker() Then ReportGrid.Item(StringTable.StringAt32825(), j).Value = ReportHelpers.FormatNumberValue(P_Debit(iLoop)(4), StringTable.CachedText1523())
                                        ' The raw index-1 value, whether ledger id or caption, is
                                        ' also stored in a separate column alongside the displayed
                                        ' name.
                                        ReportGrid.Item(StringTable.StringAt32822(), j).Value = P_Debit(iLoop)(1)
                                    Else
                                        ' Ungrouped rendering fills the debit half only for
                                        ' positive amounts. An entry with only negative amounts
                                        ' leaves the debit half of the row blank.
                                        If showCustomers Then
                                            If P_Debit(iLoop)(3) > 0 Or P_Debit(iLoop)(4) > 0 Then
                                                ReportGrid.Item(StringTable.StringAt32817(), j).Value = Get_Single_Result(DataConnection.connectionString, StringTable.LedgerNameQuery() & P_Debit(iLoop)(1), True)
                                                ReportGrid.Item(StringTable.StringAt32818(), j).Value = ReportHelpers.FormatNumberValue(P_Debit(iLoop)(3), StringTable.CachedText1523())
                                                ReportGrid.Item(StringTable.StringAt32825(), j).Value = ReportHelpers.FormatNumberValue(P_Debit(iLoop)(4), StringTable.CachedText1523())
                                                ReportGrid.Item(StringTable.StringAt32822(), j).Value = P_Debit(iLoop)(1)
                                            End If
                                        Else
                                            If P_Debit(iLoop)(3) > 0 Then
                                                ReportGrid.Item(StringTable.StringAt32817(), j).Value = Get_Single_Result(DataConnection.connectionString, StringTable.LedgerNameQuery() & P_Debit(iLoop)(1), True)
                                                ReportGrid.Item(StringTable.StringAt32818(), j).Value = ReportHelpers.FormatNumberValue(P_Debit(iLoop)(3), StringTable.CachedText1523())
                                                ReportGrid.Item(StringTable.StringAt32822(), j).Value = P_Debit(iLoop)(1)
                                            End If
                                        End If
                                    End If
                                End If
                                ' Zero entries in P_Credit are removed in the same way as for the
                                ' debit list, but here it happens unconditionally, before the
                                ' exhaustion check below.
                                If showCustomers Then
                                    If P_Credit.Count - 1 >= iLoop Then
                                        Do Until P_Credit.Count - 1 < iLoop
                                            If P_Credit(iLoop)(3) = 0 And P_Credit(iLoop)(4) = 0 Then
                                                P_Credit.RemoveAt(iLoop)
                                            Else
                                                Exit Do
                                            End If
                                        Loop
                                    End If
                                Else
                                    If P_Credit.Count - 1 >= iLoop Then
                                        Do Until P_Credit.Count - 1 < iLoop
                                            If P_Credit(iLoop)(3) = 0 Then
                                                P_Credit.RemoveAt(iLoop)
                                            Else
                                                Exit Do
                                            End If
                                        Loop
                                    End If
                                End If
                                ' When both lists have run out at this index, the row added at the
                                ' top of this pass is empty. It is removed and the loop ends.
                                ' Example: 5 debit and 3 credit entries give nr = 5; if debit
                                ' entries 3 and 4 are both zero, the list shrinks to 3 at iLoop 3
                                ' and the row is dropped.
                                If P_Debit.Count - 1 < iLoop And P_Credit.Count - 1 < iLoop Then
                                    ReportGrid.Rows.RemoveAt(j)
                                    Exit For
                                End If
                                ' Credit half, rendered like the debit half. In ungrouped mode,
                                ' however, the name and amount are written without a
                                ' greater-than-zero test.
                                If P_Credit.Count - 1 >= iLoop Then
                                    If GroupCheckBox.Checked Then
                                        If IsNumeric(P_Credit(iLoop)(1)) Then
                                            ReportGrid.Item(StringTable.StringAt32819(), j).Value = Space(5) + Get_Single_Result(DataConnection.connectionString, StringTable.LedgerNameQuery() & P_Credit(iLoop)(1), True)
                                        Else
                                            ReportGrid.Item(StringTable.StringAt32819(), j).Value = P_Credit(iLoop)(1)
                                            ReportGrid.Item(StringTable.StringAt32819(), j).Style.Font = New Font(StringTable.FontName(), ReportGrid.RowsDefaultCellStyle.Font.Size, FontStyle.Bold)
                                            ReportGrid.Item(StringTable.StringAt32820(), j).Style.Font = New Font(StringTable.FontName(), ReportGrid.RowsDefaultCellStyle.Font.Size, FontStyle.Bold)
                                            If showCustomers Then ReportGrid.Item(StringTable.StringAt32827(), j).Style.Font = New Font(StringTable.FontName(), ReportGrid.RowsDefaultCellStyle.Font.Size, FontStyle.Bold)
                                            ReportGrid.Item(StringTable.StringAt32819(), j).Style.BackColor = Color.WhiteSmoke
                                            ReportGrid.Item(StringTable.StringAt32820(), j).Style.BackColor = Color.WhiteSmoke
                                            If showCustomers Then ReportGrid.Item(StringTable.StringAt32827(), j).Style.BackColor = Color.WhiteSmoke
                                        End If
                                        If IsNumeric(P_Credit(iLoop)(3)) And P_Credit(iLoop)(2).ToString() <> StringTable.EmptyMarker() Then ReportGrid.Item(StringTable.StringAt32820(), j).Value = ReportHelpers.FormatNumberValue(P_Credit(iLoop)(3), StringTable.CachedText1523())
                                        If showCustomers Then If IsNumeric(P_Credit(iLoop)(4)) And P_Credit(iLoop)(2).ToString() <> StringTable.EmptyMarker() Then ReportGrid.Item(StringTable.StringAt32827(), j).Value = ReportHelpers.FormatNumberValue(P_Credit(iLoop)(4), StringTable.CachedText1523())
                                    Else
                                        ReportGrid.Item(StringTable.StringAt32819(), j).Value = Get_Single_Result(DataConnection.connectionString, StringTable.LedgerNameQuery() & P_Credit(iLoop)(1), True)
                                        ReportGrid.Item(StringTable.StringAt32820(), j).Value = ReportHelpers.FormatNumberValue(P_Credit(iLoop)(3), StringTable.CachedText1523())
                                        If showCustomers Then ReportGrid.Item(StringTable.StringAt32827(), j).Value = ReportHelpers.FormatNumberValue(P_Credit(iLoop)(4), StringTable.CachedText1523())
                                        ReportGrid.Item(StringTable.StringAt32824(), j).Value = P_Credit(iLoop)(1)
                                    End If
                                End If
                            Next
                            ' A grand-total row is added only when at least one data row survived.
                            ' Its figures come from the running totals, not from summing the grid.
                            If ReportGrid.RowCount > 0 Then
                                ReportGrid.Rows.Add(1) : j = ReportGrid.RowCount - 1
                                ReportGrid.Rows(j).DefaultCellStyle.BackColor = Color.Maroon
                                ReportGrid.Rows(j).DefaultCellStyle.ForeColor = Color.White
                                ReportGrid.Rows(j).DefaultCellStyle.Font = New Font(StringTable.FontName(), ReportGrid.RowsDefaultCellStyle.Font.Size, FontStyle.Bold)
                                ReportGrid.Item(StringTable.StringAt32817(), j).Value = StringTable.TotalCaption()
                                ' Grand totals use a different format string from the per-entry
                                ' amounts.
                                ReportGrid.Item(StringTable.StringAt32818(), j).Value = ReportHelpers.FormatNumberValue(gDebit, StringTable.CachedString18257())
                                ReportGrid.Item(StringTable.StringAt32819(), j).Value = StringTable.TotalCaption()
                                ReportGrid.Item(StringTable.StringAt32820(), j).Value = ReportHelpers.FormatNumberValue(gCredit, StringTable.CachedString18257())
                                If showCustomers Then
                                    ReportGrid.Item(StringTable.StringAt32825(), j).Value = ReportHelpers.FormatNumberValue(tDebit, StringTable.CachedString18257())
                                    ReportGrid.Item(StringTable.StringAt32827(), j).Value = ReportHelpers.FormatNumberValue(tCredit, StringTable.CachedString18257())
                                End If
                            End If
                        End If
                    Else
                        ' With showData off, the collected lists and totals are handed to the
                        ' overload instead of the grid. oType 1 becomes True.
                        BuildReport(P_Debit, P_Credit, gDebit, gCredit, DateTo.SetDateInSaveFormat(), CBool(IIf(oType = 1, True, False)), tDebit, tCredit)
                    End If
                Else
                    ' Single-column layout: one description column at double width (560), with the
                    ' credit description hidden and the two amount columns headed for debit and
                    ' credit.
                    If showData Then
                        j = 0
                        ReportGrid.Rows.Clear()
                        DebitDescColumn.HeaderText = StringTable.GetString942()
                        DebitDescColumn.Width = 560 * cResolutionMultiplier
                        DebitAmountColumn.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
                        CreditDescColumn.Visible = False
                        DebitAmountColumn.HeaderText = StringTable.CachedString15091()
                        CreditAmountColumn.HeaderText = StringTable.StringAt6412()
                        CreditAmountColumn.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
                        ' oType and oDebit pick one of four query sets, each giving a grand debit
                        ' total, a grand credit total and the row query. oCredit plays no part in
                        ' this choice.
                        Select Case oType
                            Case 1
                                Select Case oDebit
                                    Case 1
                                        gDebit = Get_Single_Result(Db.connectionString, StringTable.StringAt32832(), True)
                                        gCredit = Get_Single_Result(Db.connectionString, StringTable.StringAt32833(), True)
                                        Db.Command = New OleDb.OleDbCommand(StringTable.StringAt32834() & OnlyHO, Db.connectionString)
                                    Case Else
                                        gDebit = Get_Single_Result(Db.connectionString, StringTable.StringAt32835(), True)
                                        gCredit = Get_Single_Result(Db.connectionString, StringTable.StringAt32836(), True)
                                        Db.Command = New OleDb.OleDbCommand(StringTable.StringAt32837() & OnlyHO, Db.connectionString)
                                End Select
                            Case Else
                                Select Case oDebit
                                    Case 1
                                        gDebit = Get_Single_Result(Db.connectionString, StringTable.StringAt32838(), True)
                                        gCredit = Get_Single_Result(Db.connectionString, StringTable.StringAt32839(), True)
                                        Db.Command = New OleDb.OleDbCommand(StringTable.StringAt32840() & OnlyHO, Db.connectionString)
                                    Case Else
                                        gDebit = Get_Single_Result(Db.connectionString, StringTable.StringAt32841(), True)
                                        gCredit = Get_Single_Result(Db.connectionString, StringTable.StringAt32842(), True)
                                        Db.Command = New OleDb.OleDbCommand(StringTable.StringAt32843() & OnlyHO, Db.connectionString)
                                End Select
                        End Select
                        ' Here each reader row is written straight into the grid. Group subtotals
                        ' are computed from the grid cells already added, not from a list.
                        Db.Reader = Db.Command.ExecuteReader
                        While Db.Reader.Read
                            ' Errors raised while checking for or adding a group header are
                            ' ignored, and the detail row below is still added for this reader
                            ' row.
                            Try
                                If GroupCheckBox.Checked Then
                                    ' A header is added when pGID matches neither group id column.
                                    ' The first column's name is used if it changed, otherwise the
                                    ' second, and pGID takes the matching id.
                                    If pGID <> Db.Reader(StringTable.ResourceString14175()) And pGID <> Db.Reader(StringTable.ResourceString14176()) Then
                                        If pGID > -1 Then
                                            cLevel = 0
                                            cLevel2 = 0
                                            If dLevel > 1 Then
                                                ' Sums the two amount columns from the row after the
                                                ' last header to the current last row. Val converts
                                                ' each cell value back to a number.
                                                For j = pFROM + 1 To ReportGrid.RowCount - 1
                                                    cLevel = cLevel + Val(ReportGrid.Item(StringTable.StringAt32818(), j).Value)
                                                    cLevel2 = cLevel2 + Val(ReportGrid.Item(StringTable.StringAt32820(), j).Value)
                                                Next
                                                ReportGrid.Rows.Add(1) : j = ReportGrid.RowCount - 1
                                                ReportGrid.Item(StringTable.StringAt32817(), j).Value = Space(5) & StringTable.TotalCaption()
                                                ReportGrid.Item(StringTable.StringAt32818(), j).Value = ReportHelpers.FormatNumberValue(cLevel, StringTable.CachedText1523())
                                                ReportGrid.Item(StringTable.StringAt32820(), j).Value = ReportHelpers.FormatNumberValue(cLevel2, StringTable.CachedText1523())
                                                ReportGrid.Rows(j).DefaultCellStyle.Font = New Font(StringTable.FontName(), ReportGrid.RowsDefaultCellStyle.Font.Size, FontStyle.Bold)
                                            End If
                                        End If
                                        ' The header row is bold on WhiteSmoke, and its hidden
                                        ' column is set to 0. pFROM then points at it, so the next
                                        ' subtotal starts below it.
                                        ReportGrid.Rows.Add(1) : j = ReportGrid.RowCount - 1
                                        If pGID <> Db.Reader(StringTable.ResourceString14175()) Then
                                            ReportGrid.Item(StringTable.StringAt32817(), j).Value = Db.Reader(StringTable.ResourceString14177()).ToString.Trim
                                            pGID = CInt(Db.Reader(StringTable.ResourceString14175()))
                                        Else
                                            ReportGrid.Item(StringTable.StringAt32817(), j).Value = Db.Reader(StringTable.ResourceString14178()).ToString.Trim
                                            pGID = CInt(Db.Reader(StringTable.ResourceString14176()))
                                        End If
                                        ReportGrid.Item(StringTable.StringAt32822(), j).Value = 0
                                        ReportGrid.Rows(j).DefaultCellStyle.Font = New Font(StringTable.FontName(), ReportGrid.RowsDefaultCellStyle.Font.Size, FontStyle.Bold)
                                        ReportGrid.Rows(j).DefaultCellStyle.BackColor = Color.WhiteSmoke
                                        pFROM = ReportGrid.RowCount - 1
                                        dLevel = 0
                                    End If
                                End If
                            Catch
                            End Try
                            ' One detail row per reader row. In grouped mode it is indented and
                            ' counted in dLevel, and its name is looked up from the ledger id
                            ' column.
                            ReportGrid.Rows.Add(1) : j = ReportGrid.RowCount - 1
                            If GroupCheckBox.Checked Then
                                dLevel = dLevel + 1
                                ReportGrid.Item(StringTable.StringAt32817(), j).Value = Space(5) + Get_Single_Result(DataConnection.connectionString, StringTable.LedgerNameQuery() & Db.Reader(StringTable.LedgerIdColumn()), True)
                            Else
                                ReportGrid.Item(StringTable.StringAt32817(), j).Value = Get_Single_Result(DataConnection.connectionString, StringTable.LedgerNameQuery() & Db.Reader(StringTable.LedgerIdColumn()), True)
                            End If
                            ' Totalling mode shows movement columns plus the opening value on the
                            ' side its sign selects. Example: opening -50, debit 200 and credit
                            ' 120 give debit 200 and credit 170.
                            If oDebit = 1 Then
                                If oType = 1 Then
                                    ReportGrid.Item(StringTable.StringAt32818(), j).Value = ReportHelpers.FormatNumberValue(Db.Reader(StringTable.GetString14470()) + IIf(Db.Reader(StringTable.ResourceString14267()) > 0, Db.Reader(StringTable.ResourceString14267()), 0), StringTable.CachedText1523())
                                    ReportGrid.Item(StringTable.StringAt32820(), j).Value = ReportHelpers.FormatNumberValue(Db.Reader(StringTable.GetString14472()) + IIf(Db.Reader(StringTable.ResourceString14267()) < 0, Math.Abs(Db.Reader(StringTable.ResourceString14267())), 0), StringTable.CachedText1523())
                                Else
                                    ReportGrid.Item(StringTable.StringAt32818(), j).Value = ReportHelpers.FormatNumberValue(Db.Reader(StringTable.StringAt32844()) + IIf(Db.Reader(StringTable.ResourceString14267()) > 0, Db.Reader(StringTable.ResourceString14267()), 0), StringTable.CachedText1523())
                                    ReportGrid.Item(StringTable.StringAt32820(), j).Value = ReportHelpers.FormatNumberValue(Db.Reader(StringTable.StringAt32845()) + IIf(Db.Reader(StringTable.ResourceString14267()) < 0, Math.Abs(Db.Reader(StringTable.ResourceString14267())), 0), StringTable.CachedText1523())
                                End If
                            Else
                                ' Balance mode puts a single figure on one side by sign. A zero
                                ' balance falls to the credit side as a formatted 0, and the
                                ' opposite cell gets the fixed placeholder text.
                                If oType = 1 Then
                                    If Db.Reader(StringTable.GetString14474()) > 0.0 Then
                                        ReportGrid.Item(StringTable.StringAt32818(), j).Value = ReportHelpers.FormatNumberValue(Db.Reader(StringTable.GetString14474()), StringTable.CachedText1523())
                                        ReportGrid.Item(StringTable.StringAt32820(), j).Value = StringTable.CachedText1480()
                                    Else
                                        ReportGrid.Item(StringTable.StringAt32818(), j).Value = StringTable.CachedText1480()
                                        ReportGrid.Item(StringTable.StringAt32820(), j).Value = ReportHelpers.FormatNumberValue(Math.Abs(Db.Reader(StringTable.GetString14474())), StringTable.CachedText1523())
                                    End If
                                Else
                                    ' Example: opening 100, debit 30 and credit 180 give nBalance
                                    ' -50, so the debit cell gets the placeholder and the credit
                                    ' cell shows 50.
                                    Dim nBalance As Double = Db.Reader(StringTable.ResourceString14267()) + Db.Reader(StringTable.StringAt32844()) - Db.Reader(StringTable.StringAt32845())
                                    If nBalance > 0 Then
                                        ReportGrid.Item(StringTable.StringAt32818(), j).Value = ReportHelpers.FormatNumberValue(nBalance, StringTable.CachedText1523())
                                        ReportGrid.Item(StringTable.StringAt32820(), j).Value = StringTable.CachedText1480()
                                    Else
                                        ReportGrid.Item(StringTable.StringAt32818(), j).Value = StringTable.CachedText1480()
                                        ReportGrid.Item(StringTable.StringAt32820(), j).Value = ReportHelpers.FormatNumberValue(Math.Abs(nBalance), StringTable.CachedText1523())
                                    End If
                                End If
                            End If
                        End While
                        CloseData(Db.Command, Db.Reader, Nothing)
                        ' The last group is never followed by a header change, so its subtotal is
                        ' added after the reader is closed. As in the loop, it needs more than one
                        ' detail row.
                        If GroupCheckBox.Checked And dLevel > 1 Then
                            cLevel = 0
                            cLevel2 = 0
                            For j = pFROM + 1 To ReportGrid.RowCount - 1
                                cLevel = cLevel + Val(Trim(CStr(ReportGrid.Item(StringTable.StringAt32818(), j).Value)))
                                cLevel2 = cLevel2 + Val(Trim(CStr(ReportGrid.Item(StringTable.StringAt32820(), j).Value)))
                            Next
                            ReportGrid.Rows.Add(1) : j = ReportGrid.RowCount - 1
                            ReportGrid.Item(StringTable.StringAt32817(), j).Value = Space(5) & StringTable.TotalCaption()
                            ReportGrid.Item(StringTable.StringAt32818(), j).Value = ReportHelpers.FormatNumberValue(cLevel, StringTable.CachedText1523())
                            ReportGrid.Item(StringTable.StringAt32820(), j).Value = ReportHelpers.FormatNumberValue(cLevel2, StringTable.CachedText1523())
                            ReportGrid.Rows(j).DefaultCellStyle.Font = New Font(StringTable.FontName(), ReportGrid.RowsDefaultCellStyle.Font.Size, FontStyle.Bold)
                        End If
                        ' Grand-total row in maroon with the totals fetched before the loop,
                        ' formatted like the line amounts in this layout.
                        If ReportGrid.RowCount > 0 Then
                            ReportGrid.Rows.Add(1) : j = ReportGrid.RowCount - 1
                            ReportGrid.Rows(j).DefaultCellStyle.BackColor = Color.Maroon
                            ReportGrid.Rows(j).DefaultCellStyle.ForeColor = Color.White
                            ReportGrid.Rows(j).DefaultCellStyle.Font = New Font(StringTable.FontName(), ReportGrid.RowsDefaultCellStyle.Font.Size, FontStyle.Bold)
                            ReportGrid.Item(StringTable.StringAt32817(), j).Value = StringTable.TotalCaption()
                            ReportGrid.Item(StringTable.StringAt32818(), j).Value = ReportHelpers.FormatNumberValue(gDebit, StringTable.CachedText1523())
                            ReportGrid.Item(StringTable.StringAt32820(), j).Value = ReportHelpers.FormatNumberValue(gCredit, StringTable.CachedText1523())
                        End If
                    Else
                        ' With showData off, the form handle, the three option numbers, the date,
                        ' oType 1 as True, and the filter suffix are passed to the other overload.
                        BuildReport(Me.Handle, oType, oDebit, oCredit, DateTo.SetDateInSaveFormat(), IIf(oType = 1, True, False), OnlyHO)
                    End If
                End If
            Catch
                ' If the failure left the reader open, it is closed here, so the next report run
                ' can open a new command and reader.
                MsgBox(Err.Description, MsgBoxStyle.Critical)
                If Db.Reader IsNot Nothing AndAlso Not Db.Reader.IsClosed Then CloseData(Db.Command, Db.Reader, Nothing)
            End Try
        End Sub
    End Class
End Namespace
