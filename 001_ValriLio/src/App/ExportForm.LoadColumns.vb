' Fills the second grid on the export form with detail rows for the row selected in the main grid,
' then sets up that grid's columns for the kind of record shown. It first empties the second
' grid's columns and reads the selected row's key into the form-level _currentIndex. It then picks
' a query prefix and a column list from the form's MtypeProcess value and, in three of the four
' modes, from a type value read from the same selected row. DataHelpers.FillGrid loads the rows,
' and a run of DataHelpers.AddColumn calls, numbered by a running counter, sets up the columns
' afterwards. Any failure ends in a message box.
Imports App.Forms
Imports Localization

Namespace App
Partial Public Class ExportForm
    Inherits Form


    ''' <summary>
    ''' Rebuilds SecondGrid from MainGrid's current row. Data comes first and column setup second:
    ''' FillGrid runs before any AddColumn call, and the AddColumn calls depend on the grid having
    ''' columns after the fill. Nothing is returned. The visible result is SecondGrid's contents,
    ''' plus _currentIndex, which stays set for other members of the form to read. If no row is
    ''' selected, the key is not positive, or no branch matches, the grid is left with its columns
    ''' cleared and nothing reloaded.
    ''' </summary>
    Private Sub LoadColumns()
        ' The outer Try covers the whole rebuild. A failure in FillGrid, in any AddColumn call or
        ' in a late-bound comparison is reported to the user instead of being raised to the
        ' caller. Column setup that finished before the failure stays in place.
        Try
            ' Running position handed to each AddColumn call. It starts at 0 on every call to this
            ' method and goes up by one after each column except the last in a branch, so a branch
            ' that adds n columns passes 0 through n-1. For example, the browse branch adds 9
            ' columns with values 0 to 8. Only one branch runs per call, so the counter never
            ' carries from one column list to another.
            Dim stt As Integer = 0
            ' Columns are cleared before the key is read and before any branch is chosen. Every
            ' exit path, including a zero key, an unmatched type or an error, therefore starts
            ' from a grid without the previous call's columns.
            SecondGrid.Columns.Clear()
            ' The inner Try guards only the key read, so a missing row or an unconvertible value
            ' falls back to 0 instead of reaching the outer message box.
            Try
                ' CInt converts the cell value using Visual Basic rules. A string "7" becomes 7,
                ' and 3.5 becomes 4 while 2.5 becomes 2 (banker's rounding). A DBNull value makes
                ' CInt throw, and so does a Nothing CurrentRow when no row is selected. Both cases
                ' land in the Catch below.
                _currentIndex = CInt(MainGrid.CurrentRow.Cells(StringTable.GetString13583()).Value)
            Catch ex As Exception
                ' A key of 0 acts as the "nothing selected" marker. The guard that follows treats
                ' it the same as a negative key and skips all loading.
                _currentIndex = 0
            End Try

            ' Only positive keys load anything. Zero, negative values and the fallback from a
            ' failed read leave SecondGrid with its columns cleared and nothing reloaded. Reaching
            ' this point with a positive key also means CurrentRow could be read, which the later
            ' type-cell reads depend on.
            If _currentIndex > 0 Then
                ' MtypeProcess selects one of four layouts. Any other value matches no Case, so
                ' the method ends with the grid's columns cleared and no query run.
                Select Case MtypeProcess
                    ' Browse mode is the only mode that ignores the row's type cell. It always
                    ' uses the same query prefix and the same nine columns.
                    Case ModeBrowse
                        ' The query text is a prefix from StringTable joined to the integer key.
                        ' Because _currentIndex is an Integer, the appended part is always plain
                        ' digits, such as "42" for key 42. FillGrid receives the shared main
                        ' connection and fills SecondGrid itself.
                        Call DataHelpers.FillGrid(DataHelpers.ConnectionHolder3.MainConnection, StringTable.GetString13584() & _currentIndex, SecondGrid)
                        ' Column setup runs only when FillGrid left the grid with at least one
                        ' column. Otherwise every AddColumn call in this branch is skipped and stt
                        ' stays 0.
                        If SecondGrid.ColumnCount > 0 Then
                            ' Each AddColumn call takes the grid, two StringTable keys, a number,
                            ' five Booleans, the running stt position and a final False. In this
                            ' branch the first five calls pass True as the first Boolean.
                            Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13585(), StringTable.GetString13586(), 80, True, True, False, True, True, False, stt, False)
                            stt = stt + 1
                            Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13587(), StringTable.GetString13588(), 80, True, True, False, True, True, False, stt, False)
                            stt = stt + 1
                            Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13589(), StringTable.GetString13590(), 80, True, True, False, True, True, False, stt, False)
                            stt = stt + 1
                            Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13591(), StringTable.GetString13592(), 110, True, True, False, True, True, False, stt, False)
                            stt = stt + 1
                            Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13593(), StringTable.GetString13594(), 80, True, True, False, True, True, False, stt, False)
                            stt = stt + 1
                            ' From here the first Boolean switches to False for three calls and
                            ' the number rises to 100. These calls get stt values 5, 6 and 7.
                            Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13595(), StringTable.GetString13596(), 100, False, True, False, True, True, False, stt, False)
                            stt = stt + 1
                            Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13597(), StringTable.GetString13598(), 100, False, True, False, True, True, False, stt, False)
                            stt = stt + 1
                            Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13599(), StringTable.GetString13600(), 100, False, True, False, True, True, False, stt, False)
                            stt = stt + 1
                            ' The closing call uses the 13601/3946 key pair with the number 50,
                            ' which every branch in this method also ends with. Here alone its
                            ' fourth Boolean is False; every other branch passes True in that
                            ' position. It receives stt 8, the highest value in this branch.
                            Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13601(), StringTable.GetString3946(), 50, False, False, False, False, True, False, stt, False)
                        End If
                    ' Detail mode reads the row's type cell but has only two outcomes: one
                    ' specific value, or everything else through the Else. Every positive key in
                    ' this mode therefore runs a query.
                    Case DetailModeValue
                        ' The type is read from the same current row as the key, as an untyped
                        ' Object. The comparisons below are therefore late-bound.
                        Dim TTXL As Object = MainGrid.CurrentRow.Cells(StringTable.GetString13602()).Value
                        ' When the cell holds a string, this comparison follows the file's Option
                        ' Compare setting for case sensitivity. Only an exact match of the 13603
                        ' value takes this branch; all other values use the Else.
                        If TTXL = StringTable.GetString13603() Then
                            ' This branch uses prefix 13604, and the Else below uses 13613. Each
                            ' builds its query the same way, by appending the key's digits.
                            Call DataHelpers.FillGrid(DataHelpers.ConnectionHolder3.MainConnection, StringTable.GetString13604() & _currentIndex, SecondGrid)
                            If SecondGrid.ColumnCount > 0 Then
                                ' The detail layouts start with the 13585/13605 pair, which every
                                ' Edit and Refresh branch also uses as its first column. Browse
                                ' mode uses a different second key with 13585.
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13585(), StringTable.GetString13605(), 110, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13587(), StringTable.GetString13606(), 100, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13589(), StringTable.GetString13607(), 80, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13595(), StringTable.GetString13608(), 110, False, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13597(), StringTable.GetString13609(), 110, False, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13610(), StringTable.GetString13611(), 110, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                ' The 13591 column here uses GetCachedString2873 as its second
                                ' key. The pair before the closing column, 13593/13612, gets stt
                                ' 7. The closing 13601 column then gets 8.
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13591(), StringTable.GetCachedString2873(), 110, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13593(), StringTable.GetString13612(), 100, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13601(), StringTable.GetString3946(), 50, False, False, False, True, True, False, stt, False)
                            End If
                        Else
                            ' Fallback for every type value other than the one tested above. It
                            ' loads through prefix 13613 and adds nine columns, like the matching
                            ' branch.
                            Call DataHelpers.FillGrid(DataHelpers.ConnectionHolder3.MainConnection, StringTable.GetString13613() & _currentIndex, SecondGrid)
                            If SecondGrid.ColumnCount > 0 Then
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13585(), StringTable.GetString13605(), 110, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                ' This layout differs from the matching branch in two places: this
                                ' second call uses GetText3659 instead of GetString13606, and its
                                ' sixth call uses the 13599/13614 pair instead of 13610/13611.
                                ' Column order and stt values otherwise line up position for
                                ' position.
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13587(), StringTable.GetText3659(), 100, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13589(), StringTable.GetString13607(), 80, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13595(), StringTable.GetString13608(), 110, False, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13597(), StringTable.GetString13609(), 110, False, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13599(), StringTable.GetString13614(), 110, False, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13591(), StringTable.GetCachedString2873(), 110, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13593(), StringTable.GetString13612(), 100, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13601(), StringTable.GetString3946(), 50, False, False, False, True, True, False, stt, False)
                            End If
                        End If
                    ' Edit mode compares the row's type against several groups of values in an
                    ' ElseIf chain. The first matching test wins, and a value that matches none of
                    ' them runs no query at all.
                    Case ModeEdit
                        ' Dim TTXL appears in several Case blocks. Each Case is its own scope, so
                        ' these are separate variables and no value crosses between modes.
                        Dim TTXL As Object = MainGrid.CurrentRow.Cells(StringTable.GetString13602()).Value
                        ' Two type values share this layout. OrElse stops at the first match, so
                        ' the second comparison runs only when the first fails.
                        If TTXL = StringTable.GetString13615() OrElse TTXL = StringTable.GetString13616() Then
                            ' Prefix 13617 is used only by this branch. The ten columns that
                            ' follow get stt 0 through 9.
                            Call DataHelpers.FillGrid(DataHelpers.ConnectionHolder3.MainConnection, StringTable.GetString13617() & _currentIndex, SecondGrid)
                            If SecondGrid.ColumnCount > 0 Then
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13585(), StringTable.GetString13605(), 110, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13587(), StringTable.GetString13618(), 100, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13589(), StringTable.GetString13619(), 80, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                ' The 13591/13620 pair sits in the fourth position here, with stt
                                ' 3. The branch for the four type values further down repeats the
                                ' same first four pairs in the same order.
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13591(), StringTable.GetString13620(), 110, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13595(), StringTable.GetString13621(), 110, False, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13597(), StringTable.GetString13622(), 110, False, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13599(), StringTable.GetString13623(), 110, False, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                ' In this branch key 13593 takes GetCachedString2873 and key 13610
                                ' takes 13612. These are the same two second keys other branches
                                ' pair with 13591 and 13593, so the first key decides the column
                                ' and the second key varies with the layout.
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13593(), StringTable.GetCachedString2873(), 110, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13610(), StringTable.GetString13612(), 100, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13601(), StringTable.GetString3946(), 50, False, False, False, True, True, False, stt, False)
                            End If
                        ElseIf TTXL = StringTable.GetString13624() OrElse TTXL = StringTable.GetString13625() OrElse TTXL = StringTable.GetString13626() Then
                            ' Three type values share prefix 13627. Refresh mode reuses that
                            ' prefix for its first type below but sets up a different column list
                            ' after the fill.
                            Call DataHelpers.FillGrid(DataHelpers.ConnectionHolder3.MainConnection, StringTable.GetString13627() & _currentIndex, SecondGrid)
                            If SecondGrid.ColumnCount > 0 Then
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13585(), StringTable.GetString13605(), 110, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13587(), StringTable.GetString13618(), 100, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                ' After two leading columns, this layout moves straight to two
                                ' calls whose first Boolean is False, with stt 2 and 3. The 13589
                                ' and 13591 keys follow at stt 4 and 5.
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13595(), StringTable.GetString13628(), 110, False, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13597(), StringTable.GetString13629(), 110, False, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13589(), StringTable.GetCachedString2873(), 100, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13591(), StringTable.GetString13612(), 100, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                ' This branch has seven columns in all, so the closing column gets
                                ' stt 6.
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13601(), StringTable.GetString3946(), 50, False, False, False, True, True, False, stt, False)
                            End If
                        ElseIf TTXL = StringTable.GetString13630() Then
                            ' Single-value branch with prefix 13631. It sets up six columns, the
                            ' fewest of any layout in this method.
                            Call DataHelpers.FillGrid(DataHelpers.ConnectionHolder3.MainConnection, StringTable.GetString13631() & _currentIndex, SecondGrid)
                            If SecondGrid.ColumnCount > 0 Then
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13585(), StringTable.GetString13605(), 110, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13587(), StringTable.GetString13618(), 100, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                ' Only one call in this layout passes False as the first Boolean.
                                ' The 13595 key takes GetString13632 at stt 2.
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13595(), StringTable.GetString13632(), 110, False, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13589(), StringTable.GetCachedString2873(), 100, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13591(), StringTable.GetString13612(), 100, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                ' The closing column gets stt 5 here, which is one less than the
                                ' column count as in every branch.
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13601(), StringTable.GetString3946(), 50, False, False, False, True, True, False, stt, False)
                            End If
                        ElseIf TTXL = StringTable.GetString13633() OrElse TTXL = StringTable.GetString13634() OrElse TTXL = StringTable.GetString13635() OrElse TTXL = StringTable.GetString13636() Then
                            ' Four type values share this eight-column layout, joined with OrElse,
                            ' so evaluation stops at the first match. Prefix 13637 is used only by
                            ' this branch.
                            Call DataHelpers.FillGrid(DataHelpers.ConnectionHolder3.MainConnection, StringTable.GetString13637() & _currentIndex, SecondGrid)
                            If SecondGrid.ColumnCount > 0 Then
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13585(), StringTable.GetString13605(), 110, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13587(), StringTable.GetString13618(), 100, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13589(), StringTable.GetString13619(), 80, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13591(), StringTable.GetString13620(), 110, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                ' This is the only call in this layout whose first Boolean is
                                ' False. It gets stt 4, between the four leading columns and the
                                ' trailing pairs.
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13595(), StringTable.GetString13638(), 110, False, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13593(), StringTable.GetCachedString2873(), 110, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13610(), StringTable.GetString13612(), 100, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13601(), StringTable.GetString3946(), 50, False, False, False, True, True, False, stt, False)
                            End If
                        ElseIf TTXL = StringTable.GetString13639() Then
                            ' Single-value branch with the largest Edit layout but one: seventeen
                            ' columns, stt 0 through 16. The 13674/13675 branch below repeats this
                            ' list with two extra calls inserted.
                            Call DataHelpers.FillGrid(DataHelpers.ConnectionHolder3.MainConnection, StringTable.GetString13640() & _currentIndex, SecondGrid)
                            If SecondGrid.ColumnCount > 0 Then
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13585(), StringTable.GetString13605(), 110, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                ' The 13587/13641 pair gets stt 1 here. In the 13674/13675 layout
                                ' the same pair gets stt 2, because an extra column is inserted
                                ' before it.
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13587(), StringTable.GetString13641(), 80, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13589(), StringTable.GetString13642(), 110, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13591(), StringTable.GetString13643(), 110, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13593(), StringTable.GetString13644(), 110, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13610(), StringTable.GetString13645(), 110, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13646(), StringTable.GetString13647(), 110, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                ' The False-first-Boolean group starts here with the 13595 key and
                                ' CachedText6067, at stt 7. It runs through the 13656/13657 call
                                ' at stt 13.
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13595(), StringTable.CachedText6067(), 100, False, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13597(), StringTable.GetString13648(), 100, False, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13599(), StringTable.GetString13649(), 100, False, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13650(), StringTable.GetString13651(), 100, False, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13652(), StringTable.GetString13653(), 100, False, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13654(), StringTable.GetString13655(), 100, False, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13656(), StringTable.GetString13657(), 100, False, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                ' The 13658 and 13659 keys take the 2873/13612 second keys that
                                ' earlier branches pair with 13591 and 13593. They get stt 14 and
                                ' 15, and the closing column gets 16.
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13658(), StringTable.GetCachedString2873(), 100, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13659(), StringTable.GetString13612(), 100, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13601(), StringTable.GetString3946(), 50, False, False, False, True, True, False, stt, False)
                            End If
                        ElseIf TTXL = StringTable.GetString13660() Then
                            ' Prefix 13661 is shared with the 13685 branch further down. Both run
                            ' the same query text for a given key, but each sets up its own
                            ' thirteen columns.
                            Call DataHelpers.FillGrid(DataHelpers.ConnectionHolder3.MainConnection, StringTable.GetString13661() & _currentIndex, SecondGrid)
                            If SecondGrid.ColumnCount > 0 Then
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13585(), StringTable.GetString13605(), 110, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13587(), StringTable.GetString13662(), 90, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13589(), StringTable.GetString13663(), 80, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13591(), StringTable.GetString13664(), 110, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                ' The 13642 and 13643 second keys appear here one position later
                                ' than in the 13639 layout, because this branch adds the
                                ' 13589/13663 and 13591/13664 pairs first.
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13593(), StringTable.GetString13642(), 110, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13610(), StringTable.GetString13643(), 110, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13595(), StringTable.GetString13665(), 100, False, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13597(), StringTable.GetString13666(), 100, False, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13599(), StringTable.GetString13667(), 100, False, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13650(), StringTable.GetString13668(), 100, False, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                ' The 13646 key takes GetCachedString2873 here at stt 10. In the
                                ' 13639 layout the same first key is paired with GetString13647
                                ' instead.
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13646(), StringTable.GetCachedString2873(), 110, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13658(), StringTable.GetString13612(), 100, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13601(), StringTable.GetString3946(), 50, False, False, False, True, True, False, stt, False)
                            End If
                        ElseIf TTXL = StringTable.GetString13669() Then
                            ' Prefix 13670 is shared with Refresh mode's 13704 branch, which sets
                            ' up its own eight columns. This branch also has eight, with stt 0
                            ' through 7.
                            Call DataHelpers.FillGrid(DataHelpers.ConnectionHolder3.MainConnection, StringTable.GetString13670() & _currentIndex, SecondGrid)
                            If SecondGrid.ColumnCount > 0 Then
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13585(), StringTable.GetString13605(), 110, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                ' GetExtraHeader1 supplies the second key for 13587 here and in
                                ' the 13681 branch. Refresh mode uses GetExtraHeader2 in that
                                ' position.
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13587(), StringTable.GetExtraHeader1(), 100, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13589(), StringTable.GetString13671(), 80, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13595(), StringTable.GetString13672(), 110, False, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13597(), StringTable.GetString13673(), 110, False, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13591(), StringTable.GetCachedString2873(), 110, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13593(), StringTable.GetString13612(), 110, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13601(), StringTable.GetString3946(), 50, False, False, False, True, True, False, stt, False)
                            End If
                        ElseIf TTXL = StringTable.GetString13674() OrElse TTXL = StringTable.GetString13675() Then
                            ' Two type values share this nineteen-column layout, the largest in
                            ' the method, with stt 0 through 18. It is the 13639 layout with the
                            ' 13677/13678 pair added second and the 13679/13680 pair added
                            ' twelfth.
                            Call DataHelpers.FillGrid(DataHelpers.ConnectionHolder3.MainConnection, StringTable.GetString13676() & _currentIndex, SecondGrid)
                            If SecondGrid.ColumnCount > 0 Then
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13585(), StringTable.GetString13605(), 110, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                ' This inserted column takes stt 1, so every column after it is
                                ' numbered one higher than its counterpart in the 13639 layout.
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13677(), StringTable.GetString13678(), 80, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13587(), StringTable.GetString13641(), 80, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13589(), StringTable.GetString13642(), 110, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13591(), StringTable.GetString13643(), 110, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13593(), StringTable.GetString13644(), 110, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13610(), StringTable.GetString13645(), 110, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13646(), StringTable.GetString13647(), 110, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13595(), StringTable.CachedText6067(), 100, False, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13597(), StringTable.GetString13648(), 100, False, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13599(), StringTable.GetString13649(), 100, False, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                ' The second inserted column, with stt 11. Columns after it are
                                ' numbered two higher than in the 13639 layout; for example, the
                                ' 13650 column gets 12 instead of 10.
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13679(), StringTable.GetString13680(), 100, False, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13650(), StringTable.GetString13651(), 100, False, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13652(), StringTable.GetString13653(), 100, False, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13654(), StringTable.GetString13655(), 100, False, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13656(), StringTable.GetString13657(), 100, False, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13658(), StringTable.GetCachedString2873(), 100, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13659(), StringTable.GetString13612(), 100, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                ' The closing column gets stt 18 here, compared with 16 in the
                                ' 13639 layout, because of the two inserted calls.
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13601(), StringTable.GetString3946(), 50, False, False, False, True, True, False, stt, False)
                            End If
                        ElseIf TTXL = StringTable.GetString13681() Then
                            ' Single-value branch with prefix 13682 and nine columns. It shares
                            ' the GetExtraHeader1 and 13671 second keys with the 13669 branch.
                            Call DataHelpers.FillGrid(DataHelpers.ConnectionHolder3.MainConnection, StringTable.GetString13682() & _currentIndex, SecondGrid)
                            If SecondGrid.ColumnCount > 0 Then
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13585(), StringTable.GetString13605(), 110, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13587(), StringTable.GetExtraHeader1(), 100, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                ' The 13610 key is paired with 13678 here, the second key the
                                ' 13674/13675 layout pairs with 13677. This places it at stt 2,
                                ' before the 13589 column.
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13610(), StringTable.GetString13678(), 80, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13589(), StringTable.GetString13671(), 80, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13595(), StringTable.GetString13683(), 110, False, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13597(), StringTable.GetString13684(), 110, False, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                ' Same trailing pattern as most branches: 2873 and 13612 as second
                                ' keys, then the closing column. In this branch they get stt 6, 7
                                ' and 8.
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13591(), StringTable.GetCachedString2873(), 110, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13593(), StringTable.GetString13612(), 110, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13601(), StringTable.GetString3946(), 50, False, False, False, True, True, False, stt, False)
                            End If
                        ElseIf TTXL = StringTable.GetString13685() Then
                            ' This branch reuses prefix 13661 from the 13660 branch, so both load
                            ' the same query for a given key. The columns that follow differ in
                            ' most second keys, starting with 13618 at stt 1.
                            Call DataHelpers.FillGrid(DataHelpers.ConnectionHolder3.MainConnection, StringTable.GetString13661() & _currentIndex, SecondGrid)
                            If SecondGrid.ColumnCount > 0 Then
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13585(), StringTable.GetString13605(), 110, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13587(), StringTable.GetString13618(), 80, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13589(), StringTable.GetString13611(), 110, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13591(), StringTable.GetString13686(), 110, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                ' Text6997 supplies the second key for 13593 here, at stt 4. No
                                ' other call in this method uses it.
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13593(), StringTable.Text6997(), 110, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13610(), StringTable.GetString13687(), 110, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13595(), StringTable.GetString13688(), 100, False, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13597(), StringTable.GetString13689(), 100, False, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13599(), StringTable.GetString13690(), 100, False, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13650(), StringTable.GetString13691(), 100, False, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13646(), StringTable.GetCachedString2873(), 100, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13658(), StringTable.GetString13612(), 100, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                ' The closing column gets stt 12, matching the thirteen columns of
                                ' this layout. The ElseIf chain has no Else, so type values not
                                ' listed in Edit mode stop after the Clear.
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13601(), StringTable.GetString3946(), 50, False, False, False, True, True, False, stt, False)
                            End If
                        End If
                    ' Refresh mode also branches on the row's type cell with an ElseIf chain and
                    ' no Else. An unlisted type runs no query.
                    Case ModeRefresh
                        Dim TTXL As Object = MainGrid.CurrentRow.Cells(StringTable.GetString13602()).Value
                        ' Only an exact match of 13692 takes this branch. Its query prefix, 13627,
                        ' is the same one Edit mode uses for three of its type values.
                        If TTXL = StringTable.GetString13692() Then
                            Call DataHelpers.FillGrid(DataHelpers.ConnectionHolder3.MainConnection, StringTable.GetString13627() & _currentIndex, SecondGrid)
                            If SecondGrid.ColumnCount > 0 Then
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13585(), StringTable.GetString13605(), 110, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                ' Despite the shared prefix, this layout has seven columns with
                                ' its own second keys, starting with 13693 at stt 1.
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13587(), StringTable.GetString13693(), 80, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13595(), StringTable.GetString13694(), 100, False, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13597(), StringTable.GetString13695(), 100, False, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13589(), StringTable.GetCachedString2873(), 80, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13591(), StringTable.GetString13612(), 100, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                ' Closing column for this layout, at stt 6.
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13601(), StringTable.GetString3946(), 50, False, False, False, True, True, False, stt, False)
                            End If
                        ElseIf TTXL = StringTable.GetString13696() Then
                            ' Single-value branch with prefix 13697, used only here. It sets up
                            ' ten columns, stt 0 through 9.
                            Call DataHelpers.FillGrid(DataHelpers.ConnectionHolder3.MainConnection, StringTable.GetString13697() & _currentIndex, SecondGrid)
                            If SecondGrid.ColumnCount > 0 Then
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13585(), StringTable.GetString13605(), 110, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13587(), StringTable.GetString13698(), 80, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13589(), StringTable.GetString13699(), 80, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13595(), StringTable.GetString13700(), 100, False, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13597(), StringTable.GetString13701(), 100, False, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13599(), StringTable.GetString13702(), 100, False, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                ' The last of four False-first-Boolean calls in this layout, at
                                ' stt 6. Three True calls follow, with the closing column at stt
                                ' 9.
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13650(), StringTable.GetString13703(), 100, False, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13591(), StringTable.GetCachedString2873(), 100, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13593(), StringTable.GetString13612(), 100, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13601(), StringTable.GetString3946(), 50, False, False, False, True, True, False, stt, False)
                            End If
                        ElseIf TTXL = StringTable.GetString13704() Then
                            ' Reuses prefix 13670 from Edit mode's 13669 branch, so the same query
                            ' runs for a given key, followed by this branch's eight columns.
                            Call DataHelpers.FillGrid(DataHelpers.ConnectionHolder3.MainConnection, StringTable.GetString13670() & _currentIndex, SecondGrid)
                            If SecondGrid.ColumnCount > 0 Then
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13585(), StringTable.GetString13605(), 110, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                ' GetExtraHeader2 and GetString3885 are the second keys for the
                                ' 13587 and 13589 columns here. The 13707 branch below uses the
                                ' same two second keys, but pairs 3885 with the 13610 key instead.
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13587(), StringTable.GetExtraHeader2(), 80, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13589(), StringTable.GetString3885(), 80, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13595(), StringTable.GetString13705(), 100, False, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13597(), StringTable.GetString13706(), 100, False, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13591(), StringTable.GetCachedString2873(), 100, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13593(), StringTable.GetString13612(), 100, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13601(), StringTable.GetString3946(), 50, False, False, False, True, True, False, stt, False)
                            End If
                        ElseIf TTXL = StringTable.GetString13707() Then
                            ' Prefix 13708 appears only in this branch. Like the 13704 branch it
                            ' adds eight columns, but with one more True-first-Boolean column and
                            ' one fewer False one.
                            Call DataHelpers.FillGrid(DataHelpers.ConnectionHolder3.MainConnection, StringTable.GetString13708() & _currentIndex, SecondGrid)
                            If SecondGrid.ColumnCount > 0 Then
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13585(), StringTable.GetString13605(), 110, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13587(), StringTable.GetExtraHeader2(), 80, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13589(), StringTable.GetString13709(), 80, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                ' Here GetString3885 is paired with key 13610 at stt 3. That
                                ' pushes the single False-first-Boolean call to stt 4.
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13610(), StringTable.GetString3885(), 80, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13595(), StringTable.GetString13710(), 100, False, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13591(), StringTable.GetCachedString2873(), 100, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13593(), StringTable.GetString13612(), 100, True, True, False, True, True, False, stt, False)
                                stt = stt + 1
                                ' Closing column of the last Refresh layout, at stt 7. If the type
                                ' matched none of the four Refresh values, no query or column
                                ' setup ran and the grid has no columns.
                                Call DataHelpers.AddColumn(SecondGrid, StringTable.GetString13601(), StringTable.GetString3946(), 50, False, False, False, True, True, False, stt, False)
                            End If

                        End If
                End Select
            End If


        Catch ex As Exception
            ' Only the exception's message is shown. The method then returns normally, and any
            ' columns added before the failure remain in SecondGrid. _currentIndex keeps whatever
            ' value it was given earlier in this call.
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try
    End Sub

End Class
End Namespace
