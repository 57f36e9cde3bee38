' Posts the balance lines for the grid's current row of the document identified by _documentCode
' and CurrentId, using BalanceTools.WriteAmountLine with an account, a side and an amount.
' Accounts come from grid columns Column31 and Column32, from database lookups built from
' StringTable fragments, and from fixed ImportModule account sets. Amounts come from grid cells,
' lookups, per-cycle fees and up to five promotion slots. The work runs in order: stored cost,
' extra and transfer lines; the main posting, chosen by the posting-mode record value and
' CurrentMode; then voucher handling for ModeSummary or AdminRole. Each stage has its own Try, so
' a failure ends only that stage.
Imports App.Forms
Imports DataEntry
Imports Localization

Namespace App
Partial Public Class DataEntryForm
    Inherits Form

    ''' <summary>
    ''' Needs DataGrid1.CurrentRow to be set. Reads form state: _documentCode, _cycle, CurrentId,
    ''' CurrentMode, ParentId, RecordValues and HighlightEmptySecond. Each WriteAmountLine call here
    ''' passes Choice12 as the third argument and either BackupPrefix or Choice13 as the second.
    ''' Below, these are called the BackupPrefix side and the Choice13 side. Most calls come in
    ''' pairs that put the same amount on opposite sides.
    ''' </summary>
    Private Sub RecalculateCurrentRow()
        Dim primaryAccount As Integer
        Dim secondaryAccount As Integer
        ' Val reads only the leading numeric part of the text, so "12abc" gives 12 and non-numeric
        ' text gives 0. The Double result is narrowed to Integer. These two reads sit outside
        ' every Try: a cell whose Value is Nothing throws at ToString, the error reaches the
        ' caller, and nothing is posted.
        primaryAccount = Val(DataGrid1.CurrentRow.Cells(GetColumn31.Name).Value.ToString)
        secondaryAccount = Val(DataGrid1.CurrentRow.Cells(GetColumn32.Name).Value.ToString)
        Dim entryKind As String
        ' Read before the CurrentId check. It is used only to choose the transfer direction at 87
        ' and 92 and the fee path at 138. It is compared with three StringTable values:
        ' CachedText1210, CachedText1434 and CachedText1437.
        entryKind = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt7249() & _documentCode & StringTable.GetString1046 & CurrentId, True)
        If CurrentId > 0 Then
            Try
                Dim entryType As Integer
                ' Lookup results are implicitly converted to the declared type. A result that
                ' cannot be converted throws, and the empty Catch at the end of this Try then
                ' skips the cost and extra lines. The transfer stage at 80 still runs.
                entryType = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt7250() & _documentCode & StringTable.GetString1046 & CurrentId, True)
                Dim costAmount As Double
                ' The zero defaults keep the test at 33 false in every mode except AdminRole and
                ' ModeSummary, so other modes post no cost lines.
                costAmount = 0
                Dim costAccount As Integer
                costAccount = 0
                Dim extraAccount As Integer
                extraAccount = 0
                Dim extraAmount As Double
                extraAmount = 0
                If CurrentMode = AdminRole Or CurrentMode = ModeSummary Then
                    costAmount = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt7251() & _documentCode & StringTable.GetString1046 & CurrentId, True)
                    costAccount = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt7252() & _documentCode & StringTable.GetString1046 & CurrentId, True)
                End If
                ' Both values must be positive. For any entryType other than 3, 4 or 5, no cost
                ' lines are written.
                If costAmount > 0 And costAccount > 0 Then
                    ' For type 3, AdminRole puts secondaryAccount on the BackupPrefix side and
                    ' costAccount on the Choice13 side, and ModeSummary swaps them. Types 4 and 5
                    ' reverse both of these. For example, type 3 in AdminRole with cost 200 writes
                    ' secondaryAccount BackupPrefix 200 and costAccount Choice13 200. Type 4 in
                    ' AdminRole writes secondaryAccount Choice13 200 and costAccount BackupPrefix
                    ' 200.
                    If entryType = 3 Then
                        If CurrentMode = AdminRole Then
                            BalanceTools.WriteAmountLine(secondaryAccount, BalanceTools.BackupPrefix, BalanceTools.Choice12, costAmount)
                            BalanceTools.WriteAmountLine(costAccount, BalanceTools.Choice13, BalanceTools.Choice12, costAmount)
                        ElseIf CurrentMode = ModeSummary Then
                            BalanceTools.WriteAmountLine(secondaryAccount, BalanceTools.Choice13, BalanceTools.Choice12, costAmount)
                            BalanceTools.WriteAmountLine(costAccount, BalanceTools.BackupPrefix, BalanceTools.Choice12, costAmount)
                        End If
                    ElseIf entryType = 4 Or entryType = 5 Then
                        If CurrentMode = ModeSummary Then
                            BalanceTools.WriteAmountLine(costAccount, BalanceTools.Choice13, BalanceTools.Choice12, costAmount)
                            BalanceTools.WriteAmountLine(secondaryAccount, BalanceTools.BackupPrefix, BalanceTools.Choice12, costAmount)
                        ElseIf CurrentMode = AdminRole Then
                            BalanceTools.WriteAmountLine(secondaryAccount, BalanceTools.Choice13, BalanceTools.Choice12, costAmount)
                            BalanceTools.WriteAmountLine(costAccount, BalanceTools.BackupPrefix, BalanceTools.Choice12, costAmount)
                            'luu gia von roi
                            Try
                                ' The linked-id lookup is keyed by CurrentId alone, without
                                ' _documentCode. The two statements run only for a positive id.
                                ' Their failures are swallowed, and the cost lines above stay
                                ' written.
                                Dim linkedId As Integer
                                linkedId = Val(DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt7253() & CurrentId, False))
                                If linkedId > 0 Then
                                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1260() & linkedId, False, True, StringTable.GetCaption())
                                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1268() & _documentCode & StringTable.StringAt7254() & CurrentId, False, True, StringTable.GetCaption())
                                End If
                            Catch
                            End Try
                        End If
                    End If
                End If
                ' Checked separately from the cost test, so type 5 can post both cost and extra
                ' lines. The sides follow the type 3 pattern: in AdminRole, secondaryAccount goes
                ' on the BackupPrefix side and extraAccount on the Choice13 side. In other modes
                ' the lookups run but nothing is written.
                If entryType = 5 Then
                    Try
                        extraAmount = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt7255() & _documentCode & StringTable.GetString1046 & CurrentId, True)
                        extraAccount = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt7256() & _documentCode & StringTable.GetString1046 & CurrentId, True)
                        If extraAmount > 0 And extraAccount > 0 Then
                            If CurrentMode = AdminRole Then
                                BalanceTools.WriteAmountLine(secondaryAccount, BalanceTools.BackupPrefix, BalanceTools.Choice12, extraAmount)
                                BalanceTools.WriteAmountLine(extraAccount, BalanceTools.Choice13, BalanceTools.Choice12, extraAmount)
                            ElseIf CurrentMode = ModeSummary Then
                                BalanceTools.WriteAmountLine(secondaryAccount, BalanceTools.Choice13, BalanceTools.Choice12, extraAmount)
                                BalanceTools.WriteAmountLine(extraAccount, BalanceTools.BackupPrefix, BalanceTools.Choice12, extraAmount)
                            End If
                        End If
                    Catch
                    End Try
                End If
            Catch
            End Try
            ' Kept outside the Try that starts at 18, so transfer lines are still posted after a
            ' failure in the cost or extra stage.
            Try
                Dim transferAmount As Double
                transferAmount = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt7257() & _documentCode & StringTable.GetString1046 & CurrentId, True)
                Dim fromAccount As Integer
                fromAccount = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt7258() & _documentCode & StringTable.GetString1046 & CurrentId, True)
                Dim toAccount As Integer
                toAccount = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt7259() & _documentCode & StringTable.GetString1046 & CurrentId, True)
                ' Forward direction (fromAccount on the BackupPrefix side, toAccount on the
                ' Choice13 side) applies in AdminRole and ModeSummary for any entryKind. It also
                ' applies in CategoryExpense with kind 1210 or 1434, and in CategoryTransfer with
                ' kind 1437. The ElseIf reverses the sides for the crossed pairs. For example,
                ' CategoryExpense with kind 1437 writes toAccount BackupPrefix and fromAccount
                ' Choice13. Any other mode and kind combination writes nothing, even though the
                ' three lookups ran.
                If CurrentMode = AdminRole Or CurrentMode = ModeSummary Or (CurrentMode = CategoryExpense And (entryKind = StringTable.CachedText1210 Or entryKind = StringTable.CachedText1434)) Or (CurrentMode = CategoryTransfer And entryKind = StringTable.CachedText1437) Then
                    If transferAmount > 0 And fromAccount > 0 And toAccount > 0 Then
                        BalanceTools.WriteAmountLine(fromAccount, BalanceTools.BackupPrefix, BalanceTools.Choice12, transferAmount)
                        BalanceTools.WriteAmountLine(toAccount, BalanceTools.Choice13, BalanceTools.Choice12, transferAmount)
                    End If
                ElseIf (CurrentMode = CategoryExpense And entryKind = StringTable.CachedText1437) Or (CurrentMode = CategoryTransfer And (entryKind = StringTable.CachedText1210 Or entryKind = StringTable.CachedText1434)) Then
                    If transferAmount > 0 And fromAccount > 0 And toAccount > 0 Then
                        BalanceTools.WriteAmountLine(toAccount, BalanceTools.BackupPrefix, BalanceTools.Choice12, transferAmount)
                        BalanceTools.WriteAmountLine(fromAccount, BalanceTools.Choice13, BalanceTools.Choice12, transferAmount)
                    End If
                End If
            Catch
            End Try
        End If
        ' The first branch is taken only when the posting-mode value equals GetString1018 and
        ' HighlightEmptySecond is False. Every other case, including HighlightEmptySecond True,
        ' takes the fee and promotion branch at 135.
        If RecordValues(ImportModule.PostingModeIndex) = StringTable.GetString1018 And HighlightEmptySecond = False Then
            Try
                ' Checked again because this stage lies outside the guard at 17.
                If CurrentId > 0 Then
                    If CurrentMode = ModeSummary Or CurrentMode = CategoryTransfer Then
                        ' Both lines use the TextColumn25 amount: secondaryAccount on the Choice13
                        ' side and primaryAccount on the BackupPrefix side. The non-return path at
                        ' 124 uses the opposite sides.
                        BalanceTools.WriteAmountLine(secondaryAccount, BalanceTools.Choice13, BalanceTools.Choice12, DataGrid1.CurrentRow.Cells(GetTextColumn25.Name).Value)
                        BalanceTools.WriteAmountLine(primaryAccount, BalanceTools.BackupPrefix, BalanceTools.Choice12, DataGrid1.CurrentRow.Cells(GetTextColumn25.Name).Value)
                    Else
                        Dim isReturn As Boolean
                        isReturn = False
                        If CurrentMode = AdminRole Then
                            ' The return lookup runs only in AdminRole. A result of 2 marks a
                            ' return. Every other mode, and every other result, takes the path at
                            ' 124.
                            isReturn = IIf(DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt7260 & CurrentId, True) = 2, True, False)
                        End If
                        If isReturn = True Then
                            ' For a return, secondaryAccount receives Column09 + Column27, for
                            ' example 100 + 5 = 105, instead of the TextColumn25 amount. The
                            ' components then go to AccountSet1 on the BackupPrefix side. If
                            ' Column30 = 2, one line is written for Combined from Column12.
                            ' Otherwise two lines are written: First from Column11 and Second from
                            ' Column10. Extra always gets Column13.
                            BalanceTools.WriteAmountLine(primaryAccount, BalanceTools.Choice13, BalanceTools.Choice12, DataGrid1.CurrentRow.Cells(GetTextColumn25.Name).Value)
                            BalanceTools.WriteAmountLine(secondaryAccount, BalanceTools.BackupPrefix, BalanceTools.Choice12, DataGrid1.CurrentRow.Cells(GetColumn09.Name).Value + DataGrid1.CurrentRow.Cells(GetColumn27.Name).Value)
                            If DataGrid1.CurrentRow.Cells(GetColumn30.Name).Value = 2 Then
                                BalanceTools.WriteAmountLine(ImportModule.AccountSet1Combined, BalanceTools.BackupPrefix, BalanceTools.Choice12, DataGrid1.CurrentRow.Cells(GetColumn12.Name).Value)
                            Else
                                BalanceTools.WriteAmountLine(ImportModule.AccountSet1First, BalanceTools.BackupPrefix, BalanceTools.Choice12, DataGrid1.CurrentRow.Cells(GetColumn11.Name).Value)
                                BalanceTools.WriteAmountLine(ImportModule.AccountSet1Second, BalanceTools.BackupPrefix, BalanceTools.Choice12, DataGrid1.CurrentRow.Cells(GetColumn10.Name).Value)
                            End If
                            BalanceTools.WriteAmountLine(ImportModule.AccountSet1Extra, BalanceTools.BackupPrefix, BalanceTools.Choice12, DataGrid1.CurrentRow.Cells(GetColumn13.Name).Value)
                        Else
                            BalanceTools.WriteAmountLine(primaryAccount, BalanceTools.Choice13, BalanceTools.Choice12, DataGrid1.CurrentRow.Cells(GetTextColumn25.Name).Value)
                            BalanceTools.WriteAmountLine(secondaryAccount, BalanceTools.BackupPrefix, BalanceTools.Choice12, DataGrid1.CurrentRow.Cells(GetTextColumn25.Name).Value)
                        End If
                    End If
                    'Tru phan cho ncc the
                    BalanceTools.WriteStatus(IIf(CurrentMode = ModeSummary Or CurrentMode = CategoryTransfer, BalanceTools.Choice75, BalanceTools.Choice74), CurrentId)
                End If
            Catch
                ' Shows the error and stops this stage. Lines already written in it are not undone
                ' here, and the voucher stages below still run.
                MsgBox(Err.Description, MsgBoxStyle.Critical, StringTable.StringAt7261)
            End Try
        Else
            Try
                If CurrentId > 0 Then
                    If CurrentMode = ModeSummary Or CurrentMode = CategoryTransfer Then
                        ' Only CategoryTransfer with kind 1210 or 1434 takes the fee path.
                        ' ModeSummary always goes to 161.
                        If CurrentMode = CategoryTransfer And (entryKind = StringTable.CachedText1210 Or entryKind = StringTable.CachedText1434) Then
                            Dim fee1, fee2, fee3, fee4 As Double
                            ' The four fees are looked up by _cycle and CurrentId. Val turns an
                            ' empty or non-numeric result into 0, so a missing fee adds nothing.
                            fee1 = Val(DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt7262() & _cycle & StringTable.StringAt7263 & CurrentId & StringTable.StringAt7264, False))
                            fee2 = Val(DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt7265() & _cycle & StringTable.StringAt7263 & CurrentId & StringTable.StringAt7264, False))
                            fee3 = Val(DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt7266() & _cycle & StringTable.StringAt7263 & CurrentId & StringTable.StringAt7264, False))
                            fee4 = Val(DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt7267() & _cycle & StringTable.StringAt7263 & CurrentId & StringTable.StringAt7264, False))
                            BalanceTools.WriteAmountLine(secondaryAccount, BalanceTools.Choice13, BalanceTools.Choice12, DataGrid1.CurrentRow.Cells(GetTextColumn25.Name).Value)
                            ' If the sum throws, the fallback at 151 posts Column09 plus the
                            ' fees, dropping Column27. Example: 100 + 5 + (1+2+3+4) = 115
                            ' normally, or 110 after the fallback.
                            Try
                                BalanceTools.WriteAmountLine(primaryAccount, BalanceTools.BackupPrefix, BalanceTools.Choice12, DataGrid1.CurrentRow.Cells(GetColumn09.Name).Value + DataGrid1.CurrentRow.Cells(GetColumn27.Name).Value + (fee1 + fee2 + fee3 + fee4))
                            Catch
                                BalanceTools.WriteAmountLine(primaryAccount, BalanceTools.BackupPrefix, BalanceTools.Choice12, DataGrid1.CurrentRow.Cells(GetColumn09.Name).Value + (fee1 + fee2 + fee3 + fee4))
                            End Try
                            ' Each fee is subtracted from one component: fee1 from Column12, fee2
                            ' from Column11, fee3 from Column10 and fee4 from Column13. For
                            ' example, with Column30 = 2, Column12 = 50 and fee1 = 1, Combined
                            ' gets 49. In that case fee2 and fee3 appear only in the
                            ' primaryAccount total at 149.
                            If DataGrid1.CurrentRow.Cells(GetColumn30.Name).Value = 2 Then
                                BalanceTools.WriteAmountLine(ImportModule.AccountSet2Combined, BalanceTools.BackupPrefix, BalanceTools.Choice12, DataGrid1.CurrentRow.Cells(GetColumn12.Name).Value - fee1)
                            Else
                                BalanceTools.WriteAmountLine(ImportModule.AccountSet2First, BalanceTools.BackupPrefix, BalanceTools.Choice12, DataGrid1.CurrentRow.Cells(GetColumn11.Name).Value - fee2)
                                BalanceTools.WriteAmountLine(ImportModule.AccountSet2Second, BalanceTools.BackupPrefix, BalanceTools.Choice12, DataGrid1.CurrentRow.Cells(GetColumn10.Name).Value - fee3)
                            End If
                            BalanceTools.WriteAmountLine(ImportModule.AccountSet2Extra, BalanceTools.BackupPrefix, BalanceTools.Choice12, DataGrid1.CurrentRow.Cells(GetColumn13.Name).Value - fee4)
                        Else
                            ' Same layout as the fee path, without fees. If the sum throws, the
                            ' fallback at 165 posts Column09 alone, so 100 + 5 becomes 100.
                            BalanceTools.WriteAmountLine(secondaryAccount, BalanceTools.Choice13, BalanceTools.Choice12, DataGrid1.CurrentRow.Cells(GetTextColumn25.Name).Value)
                            Try
                                BalanceTools.WriteAmountLine(primaryAccount, BalanceTools.BackupPrefix, BalanceTools.Choice12, DataGrid1.CurrentRow.Cells(GetColumn09.Name).Value + DataGrid1.CurrentRow.Cells(GetColumn27.Name).Value)
                            Catch
                                BalanceTools.WriteAmountLine(primaryAccount, BalanceTools.BackupPrefix, BalanceTools.Choice12, DataGrid1.CurrentRow.Cells(GetColumn09.Name).Value)
                            End Try
                            If DataGrid1.CurrentRow.Cells(GetColumn30.Name).Value = 2 Then
                                BalanceTools.WriteAmountLine(ImportModule.AccountSet2Combined, BalanceTools.BackupPrefix, BalanceTools.Choice12, DataGrid1.CurrentRow.Cells(GetColumn12.Name).Value)
                            Else
                                BalanceTools.WriteAmountLine(ImportModule.AccountSet2First, BalanceTools.BackupPrefix, BalanceTools.Choice12, DataGrid1.CurrentRow.Cells(GetColumn11.Name).Value)
                                BalanceTools.WriteAmountLine(ImportModule.AccountSet2Second, BalanceTools.BackupPrefix, BalanceTools.Choice12, DataGrid1.CurrentRow.Cells(GetColumn10.Name).Value)
                            End If
                            BalanceTools.WriteAmountLine(ImportModule.AccountSet2Extra, BalanceTools.BackupPrefix, BalanceTools.Choice12, DataGrid1.CurrentRow.Cells(GetColumn13.Name).Value)
                        End If
                        'CTKM
                        Try
                            ' Walks promotion slots 1 to 5. One Try wraps the whole loop, so an
                            ' exception in slot 2 skips slots 3 to 5 while keeping the lines
                            ' already written.
                            Dim promoId, promoIndex As Integer
                            promoId = 0
                            promoIndex = 1
                            Do While promoIndex <= 5
                                promoId = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt7268() & promoIndex & StringTable.GetString5757() & _documentCode & StringTable.GetString1046() & CurrentId, True)
                                If promoId > 0 Then
                                    Dim promoAccount As Integer
                                    ' The account lookup goes through DataConnection, while every
                                    ' other lookup here uses Db. A slot with no positive promoId
                                    ' is skipped.
                                    promoAccount = DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.GetStringSlot2485() & promoId, True)
                                    Dim promoAmount As Double
                                    promoAmount = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt7269() & promoIndex & StringTable.GetString5757() & _documentCode & StringTable.GetString1046() & CurrentId, True)
                                    ' A positive amount goes on the BackupPrefix side and a
                                    ' negative one on the Choice13 side as its absolute value; for
                                    ' example, -20 posts Choice13 20. If the slot's account is not
                                    ' positive, the same sign rule is applied to primaryAccount. A
                                    ' zero amount writes nothing.
                                    If promoAccount > 0 And promoAmount <> 0 Then
                                        If promoAmount > 0 Then
                                            BalanceTools.WriteAmountLine(promoAccount, BalanceTools.BackupPrefix, BalanceTools.Choice12, promoAmount)
                                        Else
                                            BalanceTools.WriteAmountLine(promoAccount, BalanceTools.Choice13, BalanceTools.Choice12, System.Math.Abs(promoAmount))
                                        End If
                                    Else
                                        If promoAmount <> 0 Then
                                            If promoAmount > 0 Then
                                                BalanceTools.WriteAmountLine(primaryAccount, BalanceTools.BackupPrefix, BalanceTools.Choice12, promoAmount)
                                            Else
                                                BalanceTools.WriteAmountLine(primaryAccount, BalanceTools.Choice13, BalanceTools.Choice12, System.Math.Abs(promoAmount))
                                            End If
                                        End If
                                    End If
                                End If
                                promoIndex = promoIndex + 1
                            Loop
                        Catch
                        End Try
                    Else
                        Dim isReturn As Boolean
                        isReturn = False
                        ' Outside ModeSummary and CategoryTransfer, the return test at 211 runs
                        ' only in AdminRole, as in the first branch.
                        If CurrentMode = AdminRole Then
                            isReturn = IIf(DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt7260 & CurrentId, True) = 2, True, False)
                        End If
                        If isReturn = True Then
                            ' For a return, every amount is written twice, once on each side.
                            ' Column09 goes to primaryAccount on the Choice13 side and to
                            ' secondaryAccount on the BackupPrefix side. Each component goes to
                            ' AccountSet3 on the Choice13 side and to AccountSet1 on the
                            ' BackupPrefix side. For example, Column11 = 30 gives AccountSet3First
                            ' Choice13 30 and AccountSet1First BackupPrefix 30. No fees,
                            ' promotions or TextColumn25 are used here.
                            BalanceTools.WriteAmountLine(primaryAccount, BalanceTools.Choice13, BalanceTools.Choice12, DataGrid1.CurrentRow.Cells(GetColumn09.Name).Value)
                            BalanceTools.WriteAmountLine(secondaryAccount, BalanceTools.BackupPrefix, BalanceTools.Choice12, DataGrid1.CurrentRow.Cells(GetColumn09.Name).Value)
                            If DataGrid1.CurrentRow.Cells(GetColumn30.Name).Value = 2 Then
                                BalanceTools.WriteAmountLine(ImportModule.AccountSet3Combined, BalanceTools.Choice13, BalanceTools.Choice12, DataGrid1.CurrentRow.Cells(GetColumn12.Name).Value)
                                BalanceTools.WriteAmountLine(ImportModule.AccountSet1Combined, BalanceTools.BackupPrefix, BalanceTools.Choice12, DataGrid1.CurrentRow.Cells(GetColumn12.Name).Value)
                            Else
                                BalanceTools.WriteAmountLine(ImportModule.AccountSet3First, BalanceTools.Choice13, BalanceTools.Choice12, DataGrid1.CurrentRow.Cells(GetColumn11.Name).Value)
                                BalanceTools.WriteAmountLine(ImportModule.AccountSet3Second, BalanceTools.Choice13, BalanceTools.Choice12, DataGrid1.CurrentRow.Cells(GetColumn10.Name).Value)
                                BalanceTools.WriteAmountLine(ImportModule.AccountSet1First, BalanceTools.BackupPrefix, BalanceTools.Choice12, DataGrid1.CurrentRow.Cells(GetColumn11.Name).Value)
                                BalanceTools.WriteAmountLine(ImportModule.AccountSet1Second, BalanceTools.BackupPrefix, BalanceTools.Choice12, DataGrid1.CurrentRow.Cells(GetColumn10.Name).Value)
                            End If
                            BalanceTools.WriteAmountLine(ImportModule.AccountSet3Extra, BalanceTools.Choice13, BalanceTools.Choice12, DataGrid1.CurrentRow.Cells(GetColumn13.Name).Value)
                            BalanceTools.WriteAmountLine(ImportModule.AccountSet1Extra, BalanceTools.BackupPrefix, BalanceTools.Choice12, DataGrid1.CurrentRow.Cells(GetColumn13.Name).Value)
                        Else
                            Dim fee1, fee2, fee3, fee4 As Double
                            fee1 = Val(DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt7262() & _cycle & StringTable.StringAt7263 & CurrentId & StringTable.StringAt7264, False))
                            fee2 = Val(DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt7265() & _cycle & StringTable.StringAt7263 & CurrentId & StringTable.StringAt7264, False))
                            fee3 = Val(DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt7266() & _cycle & StringTable.StringAt7263 & CurrentId & StringTable.StringAt7264, False))
                            fee4 = Val(DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt7267() & _cycle & StringTable.StringAt7263 & CurrentId & StringTable.StringAt7264, False))
                            ' The first pass sums the amounts of slots whose account lookup is
                            ' exactly 0, because these have no account of their own. Slots with an
                            ' account above 0 are posted one by one at 265, and slots with a
                            ' negative account appear in neither pass. For example, slot 1 with no
                            ' account and amount 10, plus slot 2 with account 500 and amount 7,
                            ' gives promoTotal 10.
                            Dim promoTotal As Double
                            promoTotal = 0
                            Try
                                Dim promoAccount, promoIndex As Integer
                                promoAccount = 0
                                promoIndex = 1
                                Do While promoIndex <= 5
                                    Dim promoId As Integer
                                    promoId = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt7268() & promoIndex & StringTable.GetString5757() & _documentCode & StringTable.GetString1046() & CurrentId, True)
                                    If promoId > 0 Then
                                        promoAccount = DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.GetStringSlot2485() & promoId, True)
                                        If promoAccount = 0 Then
                                            promoTotal += DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt7269() & promoIndex & StringTable.GetString5757() & _documentCode & StringTable.GetString1046() & CurrentId, True)
                                        End If
                                    End If
                                    promoIndex = promoIndex + 1
                                Loop
                            Catch
                            End Try
                            ' The primary total is Column09 + promoTotal + Column27 + fees. For
                            ' example, 100 + 10 + 5 + (1 + 2 + 3 + 4) = 125, posted on the
                            ' Choice13 side.
                            promoTotal += DataGrid1.CurrentRow.Cells(GetColumn27.Name).Value
                            BalanceTools.WriteAmountLine(primaryAccount, BalanceTools.Choice13, BalanceTools.Choice12, DataGrid1.CurrentRow.Cells(GetColumn09.Name).Value + promoTotal + (fee1 + fee2 + fee3 + fee4))
                            ' Same fee pairing as 153, but on the Choice13 side and into
                            ' AccountSet3, with Val applied to each cell value before subtracting.
                            If DataGrid1.CurrentRow.Cells(GetColumn30.Name).Value = 2 Then
                                BalanceTools.WriteAmountLine(ImportModule.AccountSet3Combined, BalanceTools.Choice13, BalanceTools.Choice12, Val(DataGrid1.CurrentRow.Cells(GetColumn12.Name).Value) - fee1)
                            Else
                                BalanceTools.WriteAmountLine(ImportModule.AccountSet3First, BalanceTools.Choice13, BalanceTools.Choice12, Val(DataGrid1.CurrentRow.Cells(GetColumn11.Name).Value) - fee2)
                                BalanceTools.WriteAmountLine(ImportModule.AccountSet3Second, BalanceTools.Choice13, BalanceTools.Choice12, Val(DataGrid1.CurrentRow.Cells(GetColumn10.Name).Value) - fee3)
                            End If
                            BalanceTools.WriteAmountLine(ImportModule.AccountSet3Extra, BalanceTools.Choice13, BalanceTools.Choice12, Val(DataGrid1.CurrentRow.Cells(GetColumn13.Name).Value) - fee4)
                            'Cong von bang ton dau tien
                            BalanceTools.WriteAmountLine(secondaryAccount, BalanceTools.BackupPrefix, BalanceTools.Choice12, DataGrid1.CurrentRow.Cells(GetTextColumn25.Name).Value)
                            'CTKM
                            Try
                                ' The second pass posts slots that have their own account.
                                ' promoTotal is reused as the amount for one slot, which is safe
                                ' because its sum was already used at 253. The signs are opposite
                                ' to the loop at 187: positive goes on the Choice13 side, and zero
                                ' or negative goes on the BackupPrefix side as its absolute value.
                                ' For example, 7 gives Choice13 7 and -7 gives BackupPrefix 7. A
                                ' zero amount writes a line with 0.
                                Dim promoAccount, promoIndex As Integer
                                promoAccount = 0
                                promoIndex = 1
                                Do While promoIndex <= 5
                                    Dim promoId As Integer
                                    promoId = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt7268() & promoIndex & StringTable.GetString5757() & _documentCode & StringTable.GetString1046() & CurrentId, True)
                                    If promoId > 0 Then
                                        promoAccount = DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.GetStringSlot2485() & promoId, True)
                                        If promoAccount > 0 Then
                                            promoTotal = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt7269() & promoIndex & StringTable.GetString5757() & _documentCode & StringTable.GetString1046() & CurrentId, True)
                                            If promoTotal > 0 Then
                                                BalanceTools.WriteAmountLine(promoAccount, BalanceTools.Choice13, BalanceTools.Choice12, promoTotal)
                                            Else
                                                BalanceTools.WriteAmountLine(promoAccount, BalanceTools.BackupPrefix, BalanceTools.Choice12, System.Math.Abs(promoTotal))
                                            End If
                                        End If
                                    End If
                                    promoIndex = promoIndex + 1
                                Loop
                            Catch
                            End Try
                        End If
                    End If
                    'Tru phan cho ncc the
                    BalanceTools.WriteStatus(IIf(CurrentMode = ModeSummary Or CurrentMode = CategoryTransfer, BalanceTools.Choice75, BalanceTools.Choice74), CurrentId)
                End If
            Catch
                MsgBox(Err.Description, MsgBoxStyle.Critical, StringTable.StringAt7261)
            End Try
        End If
        If CurrentMode = ModeSummary Then
            Try
                ' Not guarded by CurrentId. This stage relies on the voucher lookup returning a
                ' positive id. secondaryAccount is read again from the same Column32 cell as at
                ' 14.
                secondaryAccount = Val(DataGrid1.CurrentRow.Cells(GetColumn32.Name).Value.ToString)
                Dim voucherId As Integer
                voucherId = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt7270() & CurrentId, True)
                If voucherId > 0 Then
                    ' Lines are posted only when this check returns more than 0. The TextColumn25
                    ' amount goes from secondaryAccount (BackupPrefix side) to the voucher's
                    ' account (Choice13 side). Then WriteStatus with Choice61 and one more
                    ' statement are applied to voucherId.
                    If DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt7271() & voucherId, False) > 0 Then
                        Dim voucherAccount As Integer
                        voucherAccount = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt7272() & voucherId, True)
                        BalanceTools.WriteAmountLine(secondaryAccount, BalanceTools.BackupPrefix, BalanceTools.Choice12, DataGrid1.CurrentRow.Cells(GetTextColumn25.Name).Value)
                        BalanceTools.WriteAmountLine(voucherAccount, BalanceTools.Choice13, BalanceTools.Choice12, DataGrid1.CurrentRow.Cells(GetTextColumn25.Name).Value)
                        BalanceTools.WriteStatus(BalanceTools.Choice61, voucherId)
                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LazyString2189 & voucherId, True, True, StringTable.GetCaption())
                    End If
                    ' Runs for any positive voucherId, even when the check at 301 failed. The
                    ' ParentId link statement runs only when the LinkUpdateIndex value equals
                    ' GetString1018. Any failure in this stage is swallowed silently.
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt7273() & CurrentId, True, True, StringTable.GetCaption())
                    If RecordValues(ImportModule.LinkUpdateIndex) = StringTable.GetString1018 Then
                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt7274() & ParentId & StringTable.StringAt7275() & voucherId, True, True, StringTable.GetCaption())
                    End If
                End If
            Catch
            End Try
        End If
        If CurrentMode = AdminRole Then
            Try
                ' Mirrors the ModeSummary stage for AdminRole. The voucher lookup here also
                ' includes _documentCode, and the sides are swapped: the voucher's account is on
                ' the BackupPrefix side and secondaryAccount on the Choice13 side.
                secondaryAccount = Val(DataGrid1.CurrentRow.Cells(GetColumn32.Name).Value.ToString)
                Dim voucherId As Integer
                voucherId = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt7276() & _documentCode & StringTable.GetString1046() & CurrentId, True)
                If voucherId > 0 Then
                    If DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt7271() & voucherId, False) > 0 Then
                        Dim voucherAccount As Integer
                        voucherAccount = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt7272() & voucherId, True)
                        BalanceTools.WriteAmountLine(voucherAccount, BalanceTools.BackupPrefix, BalanceTools.Choice12, DataGrid1.CurrentRow.Cells(GetTextColumn25.Name).Value)
                        BalanceTools.WriteAmountLine(secondaryAccount, BalanceTools.Choice13, BalanceTools.Choice12, DataGrid1.CurrentRow.Cells(GetTextColumn25.Name).Value)
                        BalanceTools.WriteStatus(BalanceTools.Choice61, voucherId)
                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LazyString2189 & voucherId, True, True, StringTable.GetCaption())
                    End If
                    ' Uses the same CachedText1268 prefix as at 55, with StringAt7277 instead of
                    ' StringAt7254. It runs for any positive voucherId, whether or not the check
                    ' at 323 passed.
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1268() & _documentCode & StringTable.StringAt7277() & CurrentId, True, True, StringTable.GetCaption())
                    If RecordValues(ImportModule.LinkUpdateIndex) = StringTable.GetString1018 Then
                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt7274() & ParentId & StringTable.StringAt7275() & voucherId, True, True, StringTable.GetCaption())
                    End If
                End If
            Catch
            End Try
        End If
    End Sub
End Class
End Namespace
