' Adds one formatted row to the DgMain grid from a source array. It also keeps one bold font that
' is shared by every row that needs it. AppendFormattedRow writes a row only when a static Math
' method, named by a string-table entry, returns a value above zero for the row's amount. It
' either appends a new grid row or fills the existing row at the caller's cursor, aAI. Into that
' row it writes indented text, type-dependent content, colours, a signed and formatted amount, and
' the row's key, type and id. The bold font is created on first use and released when the form
' raises Disposed.
Imports System.Reflection
Imports Localization

Namespace App.Forms
Partial Public Class ReportForm3
    Inherits Form

    ''' <summary>
    ''' The cached bold font. It stays Nothing until GetBoldRowFont first needs it and is reset to
    ''' Nothing after disposal.
    ''' </summary>
    Private mBoldRowFont As Font

    ''' <summary>
    ''' Derives the bold font from the grid's default row font the first time it is called, then
    ''' returns that same instance on every later call. All bold cells share one Font object, so no
    ''' caller should dispose it.
    ''' </summary>
    Private Function GetBoldRowFont() As Font
        If mBoldRowFont Is Nothing Then mBoldRowFont = New Font(DgMain.RowsDefaultCellStyle.Font, FontStyle.Bold)
        Return mBoldRowFont
    End Function

    ''' <summary>
    ''' Runs on the form's Disposed event and frees the shared font's GDI resources. Resetting the
    ''' field lets a later GetBoldRowFont call build a fresh font instead of handing out a disposed
    ''' one.
    ''' </summary>
    Private Sub ReleaseBoldRowFont(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Disposed
        If mBoldRowFont IsNot Nothing Then mBoldRowFont.Dispose() : mBoldRowFont = Nothing
    End Sub

    ''' <summary>
    ''' aarr holds one source record, read at AmountIndex, TypeIndex, KeyIndex, CodeIndex and
    ''' SideIndex. aAI is a ByRef row cursor that the caller passes back in for the next row.
    ''' aLevels sets the indentation depth. aDtl chooses between two variants of the amount column
    ''' name.
    ''' </summary>
    Private Sub AppendFormattedRow(ByRef aarr As Array, ByVal aId As Integer, ByVal aName As String, ByVal aIsNewRow As Boolean, ByRef aAI As Integer, ByVal aLevels As Integer, Optional ByVal aDtl As Boolean = False)
        With Me
            ' Calls the Math method through reflection with the amount as its only argument. When
            ' the result is not above zero, the method adds no row, writes nothing and leaves aAI
            ' unchanged.
            If GetType(Math).InvokeMember(StringTable.CachedText1280(), BindingFlags.InvokeMethod Or BindingFlags.Public Or BindingFlags.Static, Nothing, Nothing, New Object() {aarr(AmountIndex)}) > 0.0 Then
                Dim lAI As Integer = 0
                Dim lCell As Object
                ' Appends a row when the caller asks for a new one or the cursor is past the last
                ' row. Example: RowCount is 5 and aAI is 5, so 5 > 4 and a row is added. RowCount
                ' becomes 6, lAI is 5, and because aAI >= 5 it becomes 6, one past the row just
                ' written.
                If aIsNewRow Or aAI > .DgMain.RowCount - 1 Then
                    .DgMain.Rows.Add(1)
                    lAI = .DgMain.RowCount - 1
                    If aAI >= .DgMain.RowCount - 1 Then aAI = lAI + 1
                Else
                    ' Reuses an existing row. The row written is the one aAI pointed at, and the
                    ' cursor then moves on by one. Example: aAI 3 fills row 3 and returns 4.
                    aAI += 1
                    lAI = aAI - 1
                End If
                ' Resets the text cell before anything is appended to it: aLevels spaces, or the
                ' default text when aLevels is not positive. Whether aName equals a string-table
                ' value decides which of two column names this and the later lookups use.
                If aLevels > 0 Then
                    lCell = CallByName(.DgMain, StringTable.GetStringSlot2363(), CallType.Get, IIf(aName = StringTable.LazyString2010(), StringTable.StringAt32817(), StringTable.StringAt32819()), lAI)
                    CallByName(lCell, StringTable.GetString5886(), CallType.Let, Space(aLevels))
                Else
                    lCell = CallByName(.DgMain, StringTable.GetStringSlot2363(), CallType.Get, IIf(aName = StringTable.LazyString2010(), StringTable.StringAt32817(), StringTable.StringAt32819()), lAI)
                    CallByName(lCell, StringTable.GetString5886(), CallType.Let, StringTable.DefaultText())
                End If
                ' Type 0 appends the key itself to the text cell. Types 1 and 2 append the result
                ' of a DataHelpers.ExecuteNonQuery call whose command is a string-table prefix
                ' followed by the key; the two types use different prefixes. Any other type leaves
                ' only the indentation.
                Select Case aarr(TypeIndex)
                    Case 0
                        lCell = CallByName(.DgMain, StringTable.GetStringSlot2363(), CallType.Get, IIf(aName = StringTable.LazyString2010(), StringTable.StringAt32817(), StringTable.StringAt32819()), lAI)
                        CallByName(lCell, StringTable.GetString5886(), CallType.Let, CallByName(lCell, StringTable.GetString5886(), CallType.Get) + aarr(KeyIndex))
                    Case 1
                        lCell = CallByName(.DgMain, StringTable.GetStringSlot2363(), CallType.Get, IIf(aName = StringTable.LazyString2010(), StringTable.StringAt32817(), StringTable.StringAt32819()), lAI)
                        CallByName(lCell, StringTable.GetString5886(), CallType.Let, CallByName(lCell, StringTable.GetString5886(), CallType.Get) + DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.MainConnection, CType(StringTable.ResourceString14174() & aarr(KeyIndex), String), True))
                        ' The colour depends on the code length: 2 gives Blue, 3 gives DarkViolet
                        ' and 4 gives DarkCyan. Each colour goes on both the text cell and the
                        ' amount cell. Any other length keeps the existing colour, but the row is
                        ' still made bold below.
                        If Len(aarr(CodeIndex)) = 2 Then
                            lCell = CallByName(.DgMain, StringTable.GetStringSlot2363(), CallType.Get, IIf(aName = StringTable.LazyString2010(), StringTable.StringAt32817(), StringTable.StringAt32819()), lAI)
                            CallByName(CallByName(lCell, StringTable.StringAt32953(), CallType.Get), StringTable.StringAt32954(), CallType.Let, Color.Blue)
                            ' The amount column's name is a base name followed by the default text
                            ' or the suffix text, chosen by aDtl. This picks which of the two
                            ' amount column variants receives the style.
                            lCell = CallByName(.DgMain, StringTable.GetStringSlot2363(), CallType.Get, IIf(aName = StringTable.LazyString2010(), StringTable.StringAt32818(), StringTable.StringAt32820()) & IIf(aDtl, StringTable.DefaultText(), StringTable.SuffixText()), lAI)
                            CallByName(CallByName(lCell, StringTable.StringAt32953(), CallType.Get), StringTable.StringAt32954(), CallType.Let, Color.Blue)
                        ElseIf Len(aarr(CodeIndex)) = 3 Then
                            lCell = CallByName(.DgMain, StringTable.GetStringSlot2363(), CallType.Get, IIf(aName = StringTable.LazyString2010(), StringTable.StringAt32817(), StringTable.StringAt32819()), lAI)
                            CallByName(CallByName(lCell, StringTable.StringAt32953(), CallType.Get), StringTable.StringAt32954(), CallType.Let, Color.DarkViolet)
                            lCell = CallByName(.DgMain, StringTable.GetStringSlot2363(), CallType.Get, IIf(aName = StringTable.LazyString2010(), StringTable.StringAt32818(), StringTable.StringAt32820()) & IIf(aDtl, StringTable.DefaultText(), StringTable.SuffixText()), lAI)
                            CallByName(CallByName(lCell, StringTable.StringAt32953(), CallType.Get), StringTable.StringAt32954(), CallType.Let, Color.DarkViolet)
                        ElseIf Len(aarr(CodeIndex)) = 4 Then
                            lCell = CallByName(.DgMain, StringTable.GetStringSlot2363(), CallType.Get, IIf(aName = StringTable.LazyString2010(), StringTable.StringAt32817(), StringTable.StringAt32819()), lAI)
                            CallByName(CallByName(lCell, StringTable.StringAt32953(), CallType.Get), StringTable.StringAt32954(), CallType.Let, Color.DarkCyan)
                            lCell = CallByName(.DgMain, StringTable.GetStringSlot2363(), CallType.Get, IIf(aName = StringTable.LazyString2010(), StringTable.StringAt32818(), StringTable.StringAt32820()) & IIf(aDtl, StringTable.DefaultText(), StringTable.SuffixText()), lAI)
                            CallByName(CallByName(lCell, StringTable.StringAt32953(), CallType.Get), StringTable.StringAt32954(), CallType.Let, Color.DarkCyan)
                        End If
                        ' Bolding is applied only to type 1 rows, on both the text cell and the
                        ' amount cell. Every such cell uses the one cached font.
                        lCell = CallByName(.DgMain, StringTable.GetStringSlot2363(), CallType.Get, IIf(aName = StringTable.LazyString2010(), StringTable.StringAt32817(), StringTable.StringAt32819()), lAI)
                        CallByName(CallByName(lCell, StringTable.StringAt32953(), CallType.Get), StringTable.StringAt32955(), CallType.Let, GetBoldRowFont())
                        lCell = CallByName(.DgMain, StringTable.GetStringSlot2363(), CallType.Get, IIf(aName = StringTable.LazyString2010(), StringTable.StringAt32818(), StringTable.StringAt32820()) & IIf(aDtl, StringTable.DefaultText(), StringTable.SuffixText()), lAI)
                        CallByName(CallByName(lCell, StringTable.StringAt32953(), CallType.Get), StringTable.StringAt32955(), CallType.Let, GetBoldRowFont())
                    Case 2
                        lCell = CallByName(.DgMain, StringTable.GetStringSlot2363(), CallType.Get, IIf(aName = StringTable.LazyString2010(), StringTable.StringAt32817(), StringTable.StringAt32819()), lAI)
                        CallByName(lCell, StringTable.GetString5886(), CallType.Let, CallByName(lCell, StringTable.GetString5886(), CallType.Get) + DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.MainConnection, CType(StringTable.QueryPrefix() & aarr(KeyIndex), String), True))
                End Select
                ' The sign of the amount depends on the mode. In StandardMode it is negated when
                ' the side equals BackupPrefix. In any other mode it is negated unless the side
                ' equals Choice13. The trailing padding is aLevels spaces, minus 3 once aLevels
                ' reaches 3. Example: aLevels 5 gives 2 spaces, aLevels 3 gives 0 and aLevels 2
                ' gives 2.
                If CurrentMode = StandardMode Then
                    If aarr(SideIndex) = BalanceTools.BackupPrefix Then
                        lCell = CallByName(.DgMain, StringTable.GetStringSlot2363(), CallType.Get, StringTable.StringAt32818() & IIf(aDtl, StringTable.DefaultText(), StringTable.SuffixText()), lAI)
                        CallByName(lCell, StringTable.GetString5886(), CallType.Let, ReportHelpers.FormatNumberValue(-aarr(AmountIndex), StringTable.CachedText1523()) & Space(aLevels + IIf(aLevels >= 3, -3, 0)))
                    Else
                        lCell = CallByName(.DgMain, StringTable.GetStringSlot2363(), CallType.Get, IIf(aName = StringTable.LazyString2010(), StringTable.StringAt32818(), StringTable.StringAt32820()) & IIf(aDtl, StringTable.DefaultText(), StringTable.SuffixText()), lAI)
                        CallByName(lCell, StringTable.GetString5886(), CallType.Let, ReportHelpers.FormatNumberValue(aarr(AmountIndex), StringTable.CachedText1523()) & Space(aLevels + IIf(aLevels >= 3, -3, 0)))
                    End If
                Else
                    If aarr(SideIndex) = BalanceTools.Choice13 Then
                        lCell = CallByName(.DgMain, StringTable.GetStringSlot2363(), CallType.Get, StringTable.StringAt32818() & IIf(aDtl, StringTable.DefaultText(), StringTable.SuffixText()), lAI)
                        CallByName(lCell, StringTable.GetString5886(), CallType.Let, ReportHelpers.FormatNumberValue(aarr(AmountIndex), StringTable.CachedText1523()) & Space(aLevels + IIf(aLevels >= 3, -3, 0)))
                    Else
                        lCell = CallByName(.DgMain, StringTable.GetStringSlot2363(), CallType.Get, IIf(aName = StringTable.LazyString2010(), StringTable.StringAt32818(), StringTable.StringAt32820()) & IIf(aDtl, StringTable.DefaultText(), StringTable.SuffixText()), lAI)
                        CallByName(lCell, StringTable.GetString5886(), CallType.Let, ReportHelpers.FormatNumberValue(-aarr(AmountIndex), StringTable.CachedText1523()) & Space(aLevels + IIf(aLevels >= 3, -3, 0)))
                    End If
                    ' Runs only outside StandardMode. For three specific keys taken from
                    ' DataHelpers.TargetObject, it rewrites two substrings of the text cell with
                    ' replacements chosen by the row's side. The empty Catch discards any failure
                    ' in this block, so the key, type and id columns below are still written.
                    Try
                        Dim lAcNme As String = StringTable.DefaultText()
                        Select Case aarr(KeyIndex)
                            Case DataHelpers.TargetObject(DataHelpers.FirstKeyIndex)
                                lCell = CallByName(.DgMain, StringTable.GetStringSlot2363(), CallType.Get, IIf(aName = StringTable.LazyString2010(), StringTable.StringAt32817(), StringTable.StringAt32819()), lAI)
                                ' Trimming removes the aLevels indentation written earlier, so the
                                ' rewritten text is stored without it.
                                lAcNme = CallByName(lCell, StringTable.GetString5886(), CallType.Get).ToString.Trim
                                ' Both replacements use binary comparison, so they are
                                ' case-sensitive. When a searched substring is not present, the
                                ' text passes through unchanged.
                                lAcNme = Replace(lAcNme, StringTable.StringAt32956(), CType(IIf(aarr(SideIndex) = BalanceTools.BackupPrefix, StringTable.StringAt32957(), StringTable.StringAt32958()), String), , , CompareMethod.Binary)
                                lAcNme = Replace(lAcNme, StringTable.StringAt32959(), CType(IIf(aarr(SideIndex) = BalanceTools.BackupPrefix, StringTable.StringAt32960(), StringTable.StringAt32961()), String), , , CompareMethod.Binary)
                                lCell = CallByName(.DgMain, StringTable.GetStringSlot2363(), CallType.Get, IIf(aName = StringTable.LazyString2010(), StringTable.StringAt32817(), StringTable.StringAt32819()), lAI)
                                CallByName(lCell, StringTable.GetString5886(), CallType.Let, lAcNme)
                            Case DataHelpers.TargetObject(DataHelpers.SecondKeyIndex)
                                lCell = CallByName(.DgMain, StringTable.GetStringSlot2363(), CallType.Get, IIf(aName = StringTable.LazyString2010(), StringTable.StringAt32817(), StringTable.StringAt32819()), lAI)
                                lAcNme = CallByName(lCell, StringTable.GetString5886(), CallType.Get).ToString.Trim
                                ' For this key, the replacement text is chosen by comparing the
                                ' side with Choice13 rather than BackupPrefix.
                                lAcNme = Replace(lAcNme, StringTable.StringAt32962(), CType(IIf(aarr(SideIndex) = BalanceTools.Choice13, StringTable.StringAt32963(), StringTable.StringAt32964()), String), , , CompareMethod.Binary)
                                lAcNme = Replace(lAcNme, StringTable.StringAt32965(), CType(IIf(aarr(SideIndex) = BalanceTools.Choice13, StringTable.StringAt32966(), StringTable.StringAt32967()), String), , , CompareMethod.Binary)
                                lCell = CallByName(.DgMain, StringTable.GetStringSlot2363(), CallType.Get, IIf(aName = StringTable.LazyString2010(), StringTable.StringAt32817(), StringTable.StringAt32819()), lAI)
                                CallByName(lCell, StringTable.GetString5886(), CallType.Let, lAcNme)
                            Case DataHelpers.TargetObject(DataHelpers.ThirdKeyIndex)
                                lCell = CallByName(.DgMain, StringTable.GetStringSlot2363(), CallType.Get, IIf(aName = StringTable.LazyString2010(), StringTable.StringAt32817(), StringTable.StringAt32819()), lAI)
                                ' This value is not trimmed, so the row's indentation survives the
                                ' rewrite.
                                lAcNme = CallByName(lCell, StringTable.GetString5886(), CallType.Get)
                                lAcNme = Replace(lAcNme, StringTable.StringAt32968(), CType(IIf(aarr(SideIndex) = BalanceTools.BackupPrefix, StringTable.StringAt32969(), StringTable.StringAt32970()), String), , , CompareMethod.Binary)
                                lAcNme = Replace(lAcNme, StringTable.StringAt32971(), CType(IIf(aarr(SideIndex) = BalanceTools.BackupPrefix, StringTable.StringAt32972(), StringTable.StringAt32973()), String), , , CompareMethod.Binary)
                                lCell = CallByName(.DgMain, StringTable.GetStringSlot2363(), CallType.Get, IIf(aName = StringTable.LazyString2010(), StringTable.StringAt32817(), StringTable.StringAt32819()), lAI)
                                CallByName(lCell, StringTable.GetString5886(), CallType.Let, lAcNme)
                        End Select
                    Catch : End Try
                End If
                ' Records the key, type and aId in three further columns of the same row, again
                ' picking the column names by aName. Other code can then identify the row without
                ' parsing its display text.
                lCell = CallByName(.DgMain, StringTable.GetStringSlot2363(), CallType.Get, IIf(aName = StringTable.LazyString2010(), StringTable.StringAt32822(), StringTable.StringAt32824()), lAI)
                CallByName(lCell, StringTable.GetString5886(), CallType.Let, aarr(KeyIndex))
                lCell = CallByName(.DgMain, StringTable.GetStringSlot2363(), CallType.Get, IIf(aName = StringTable.LazyString2010(), StringTable.StringAt32887(), StringTable.StringAt32891()), lAI)
                CallByName(lCell, StringTable.GetString5886(), CallType.Let, aarr(TypeIndex))
                lCell = CallByName(.DgMain, StringTable.GetStringSlot2363(), CallType.Get, IIf(aName = StringTable.LazyString2010(), StringTable.StringAt32889(), StringTable.StringAt32893()), lAI)
                CallByName(lCell, StringTable.GetString5886(), CallType.Let, aId)
            End If
        End With
    End Sub

End Class
End Namespace
