' Builds a two-level statistics table by adding up the detail rows of a master table, first by
' category and then by sub-category. The method first builds a skeleton of zeroed group rows. It
' then reads the master records that match a condition and queries each record's detail rows,
' ordered by the category column. For each detail row it adds record counts, line counts and
' rounded amounts to the category row and to the sub-row picked by the master record's
' sub-category column. IsDetailMode sets the number of groups, which category column is read,
' where the label goes, and an extra filter. A progress bar from Cb() is sized by a count query,
' stepped once per master row and hidden at the end.
Imports System.Data.OleDb
Imports System.Security.Cryptography
Imports System.Net.Mail
Imports Microsoft.Office.Interop
Imports System.Windows.Forms.ListView
Imports MessagingToolkit.Barcode
Imports MessagingToolkit.QRCode.Codec
Imports MessagingToolkit.QRCode.Codec.Data
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports Localization
Imports App.Forms

Namespace App
Partial Public Class RecordEntryForm
    Inherits System.Windows.Forms.Form

#Region "明細總表"
    ''' <summary>
    ''' Returns an ArrayList of Object arrays, one per category. Slots 1 to 7 and 13 hold totals,
    ''' slot 8 holds the sub-row array, and the label sits in slot 12 in detail mode or slot 0
    ''' otherwise. The caller's condition is appended after the table name in both queries. If an
    ''' exception occurs, it is swallowed, and whatever totals were built up to that point are
    ''' returned.
    ''' </summary>
    Public Function BuildStatisticsRows(ByVal masterTable As String, ByVal detailTable As String, ByVal condition As String) As ArrayList

        Dim isFound As Boolean = False
        Dim rowIndex As Integer = 0
        Dim columnIndex As Integer = 0
        Dim separator As String = StringTable.GetString1155()

        Dim items As ArrayList = New ArrayList

        Dim masterCommand As OleDbCommand
        Dim masterReader As OleDbDataReader

        Dim detailCommand As OleDbCommand
        Dim detailReader As OleDbDataReader

        Dim rows As ArrayList = New ArrayList

        Dim loopState, categoryIndex As Object

        ' Builds 5 groups when IsDetailMode is set and 11 otherwise. Their order must match the
        ' groupIndex mapping in the read loop below, because rows are later addressed by position.
        For categoryIndex = 0 To IIf(IsDetailMode, 4, 10) Step 1
            ' Each row is sized by _currentStep, so _currentStep must be at least 13 for slots 12
            ' and 13 to exist.
            Dim categoryRow(_currentStep) As Object
            Select Case IsDetailMode
                Case True
                    Select Case categoryIndex
                        Case 0
                            categoryRow(12) = StringTable.DecodedText3186()
                        Case 1
                            categoryRow(12) = StringTable.DecodedText3187()
                        Case 2
                            categoryRow(12) = StringTable.DecodedText3188()
                        Case 3
                            categoryRow(12) = StringTable.DecodedText3085()
                        Case 4
                            categoryRow(12) = StringTable.DecodedText3058()
                    End Select
                Case Else
                    Select Case categoryIndex
                        Case 0
                            categoryRow(0) = StringTable.CategoryLabel0()
                        Case 1
                            categoryRow(0) = StringTable.GetString4041()
                        Case 2
                            categoryRow(0) = StringTable.GetString4042()
                        Case 3
                            categoryRow(0) = StringTable.GetString4043()
                        Case 4
                            categoryRow(0) = StringTable.GetString4044()
                        Case 5
                            categoryRow(0) = StringTable.GetString4045()
                        Case 6
                            categoryRow(0) = StringTable.GetString4046()
                        Case 7
                            categoryRow(0) = StringTable.GetString4047()
                        Case 8
                            categoryRow(0) = StringTable.CategoryLabel8()
                        Case 9
                            categoryRow(0) = StringTable.CategoryLabel9()
                        Case 10
                            categoryRow(0) = StringTable.CategoryLabel10()
                    End Select
            End Select
            ' Slot 13 counts master records that have lines in the group, and slot 1 counts the
            ' detail lines. Slots 2 to 7 are running sums. They start at 0 so the later += calls
            ' add to a number rather than Nothing.
            categoryRow(13) = 0
            categoryRow(1) = 0
            categoryRow(2) = 0
            categoryRow(3) = 0
            categoryRow(4) = 0
            categoryRow(5) = 0
            categoryRow(6) = 0
            categoryRow(7) = 0
            ' One sub-row per sub-category, sized by _currentView. The sub-category mapping below
            ' produces indexes 0 to 10, so _currentView needs to be at least 10.
            Dim subRows(_currentView) As Object
            For subIndex As Integer = 0 To _currentView Step 1
                ' Sub-rows use the same slot layout for totals but keep their label in slot 9.
                Dim subRow(_currentStep) As Object
                Select Case subIndex
                    Case 0
                        subRow(9) = StringTable.SubCategoryLabel0()
                    Case 1
                        subRow(9) = StringTable.GetCachedString2703()
                    Case 2
                        subRow(9) = StringTable.DecodedText3104()
                    Case 3
                        subRow(9) = StringTable.GetStringSlot2375()
                    Case 4
                        subRow(9) = StringTable.GetStringSlot2374()
                    Case 5
                        subRow(9) = StringTable.DecodedText3103()
                    Case 6
                        subRow(9) = StringTable.DecodedText3105()
                    Case 7
                        subRow(9) = StringTable.DecodedText3107()
                    Case 8
                        subRow(9) = StringTable.DecodedText3106()
                    Case 9
                        subRow(9) = StringTable.DecodedText3108()
                    Case 10
                        subRow(9) = StringTable.DecodedText3109()
                End Select
                subRow(13) = 0
                subRow(1) = 0
                subRow(2) = 0
                subRow(3) = 0
                subRow(4) = 0
                subRow(5) = 0
                subRow(6) = 0
                subRow(7) = 0
                subRows(subIndex) = subRow
            Next
                ' Slot 8 of the category row holds the whole sub-row array, so later code reaches
                ' a sub-total through rows(group)(8)(sub)(slot).
                categoryRow(8) = subRows
                rows.Add(categoryRow)
        Next
        ' The extra filter is added after the skeleton is built, so it only narrows the master
        ' rows counted and read.
        If IsDetailMode Then
            condition += StringTable.DetailModeFilter()
        End If
        Cb().Step = 1
        ' The count query uses the same table, separator and condition as the master select below.
        ' This keeps the bar's Maximum in line with the number of PerformStep calls in the loop.
        Cb().Maximum = CInt(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CountQueryPrefix() & masterTable & StringTable.GetString1155() & condition, True))
        Cb().Visible = True
        Cb().BringToFront()
        Try
            ' The master select reuses the same condition with a suffix appended. Each row it
            ' returns triggers one detail query.
            masterCommand = New OleDbCommand(StringTable.SelectQueryPrefix() + masterTable + StringTable.GetString1155() + condition + StringTable.SelectQuerySuffix(), DataHelpers.ConnectionHolder2.connectionString)
            masterReader = masterCommand.ExecuteReader
            Dim recordId As Integer = 0
            Dim groupIndex As Integer = 0
            Dim previousId As String = StringTable.EmptyText()
            Dim previousCategory As String = StringTable.EmptyText()
            Dim previousRecord As String = StringTable.EmptyText()
            While masterReader.Read
                Cb().PerformStep()
                Cb().Update()
                ' The record id must parse as an integer, because it is inserted into the detail
                ' query's key filter as digits.
                recordId = CInt(masterReader(StringTable.GetText3667()).ToString.Trim)
                ' previousId is reset for each master record, so the first detail line of every
                ' record counts as a new record for its category.
                previousId = StringTable.EmptyText()
                ' Detail lines are ordered by the category column in use. Equal categories
                ' therefore arrive together, and a change of category marks a new group within the
                ' record.
                detailCommand = New OleDbCommand((StringTable.GetCachedString2947()) + detailTable + StringTable.DetailKeyFilter() + CStr(recordId) + StringTable.DetailOrderPrefix() & IIf(IsDetailMode, StringTable.GetString3847(), StringTable.GetStringSlot2502()) & StringTable.EmptyText(), DataHelpers.ConnectionHolder2.connectionString)
                detailReader = detailCommand.ExecuteReader
                While detailReader.Read

                    If IsDetailMode Then
                        ' The category text picks the group. The EmptyText value maps to group 4,
                        ' and any other text skips the line completely, including its sums.
                        Select Case detailReader(StringTable.GetString3847()).ToString
                            Case StringTable.DecodedText3186()
                                groupIndex = 0
                            Case StringTable.DecodedText3187()
                                groupIndex = 1
                            Case StringTable.DecodedText3188()
                                groupIndex = 2
                            Case StringTable.DecodedText3085()
                                groupIndex = 3
                            Case StringTable.EmptyText()
                                groupIndex = 4
                            Case Else
                                Continue While
                        End Select

                        ' This counts records rather than lines. For example, if record 7 has
                        ' lines A, A, B, then the first A adds 1 because previousId is still
                        ' reset, the second A adds nothing, and B adds 1 because the category
                        ' changed. Group A ends with 1 record and 2 lines, and group B with 1 and
                        ' 1.
                        If previousId = StringTable.EmptyText() Or (previousId <> StringTable.EmptyText() And previousCategory <> detailReader(StringTable.GetString3847()).ToString) Then
                            rows(groupIndex)(13) += 1
                        End If
                        rows(groupIndex)(1) += 1

                        ' The label set in the skeleton is overwritten with the category text
                        ' actually read, so group 4 ends up carrying the EmptyText value.
                        rows(groupIndex)(12) = detailReader(StringTable.GetString3847()).ToString

                    Else
                        ' In the non-detail path the category comes from a different column, and
                        ' all 11 labels are matched in the same order as the skeleton.
                        Select Case detailReader(StringTable.GetStringSlot2502()).ToString
                            Case StringTable.CategoryLabel0()
                                groupIndex = 0
                            Case StringTable.GetString4041()
                                groupIndex = 1
                            Case StringTable.GetString4042()
                                groupIndex = 2
                            Case StringTable.GetString4043()
                                groupIndex = 3
                            Case StringTable.GetString4044()
                                groupIndex = 4
                            Case StringTable.GetString4045()
                                groupIndex = 5
                            Case StringTable.GetString4046()
                                groupIndex = 6
                            Case StringTable.GetString4047()
                                groupIndex = 7
                            Case StringTable.CategoryLabel8()
                                groupIndex = 8
                            Case StringTable.CategoryLabel9()
                                groupIndex = 9
                            Case StringTable.CategoryLabel10()
                                groupIndex = 10
                            Case Else
                                Continue While
                        End Select

                        rows(groupIndex)(1) += 1

                        ' This uses the same record-count rule as the detail path: it counts the
                        ' first line of a record, or the first line after a category change.
                        If previousId = StringTable.EmptyText() Or previousCategory <> detailReader(StringTable.GetStringSlot2502()).ToString Then
                            rows(groupIndex)(13) += 1
                        End If

                    End If

                    Dim field4Name As String
                    Dim field5Name As String
                    Dim field6Name As String
                    Dim field7Name As String
                    ' In detail mode, a master record whose flag column equals 1 takes amounts 4
                    ' to 7 from an alternate set of detail columns. All other records use the
                    ' default set.
                    If IsDetailMode And CDbl(Val(masterReader(StringTable.GetString3846()).ToString)) = 1 Then
                        field4Name = StringTable.GetString3853()
                        field5Name = StringTable.GetString3854()
                        field6Name = StringTable.GetString3855()
                        field7Name = StringTable.GetString3856()
                    Else
                        field4Name = StringTable.GetString3836()
                        field5Name = StringTable.GetString3837()
                        field6Name = StringTable.CachedText1283()
                        field7Name = StringTable.GetString3838()
                    End If
                    ' Each amount is rounded to 2 decimals with the _四捨五入 rounding type before it
                    ' is added. The totals are therefore sums of rounded values, not a rounded
                    ' sum.
                    rows(groupIndex)(2) += myGTOOL.NumTool.GetRoundedVal(detailReader(StringTable.GetString3935()), 2, myGTOOL.NumTool.RoundType._四捨五入)
                    rows(groupIndex)(3) += myGTOOL.NumTool.GetRoundedVal(detailReader(StringTable.GetString3835()), 2, myGTOOL.NumTool.RoundType._四捨五入)
                    rows(groupIndex)(4) += myGTOOL.NumTool.GetRoundedVal(detailReader(field4Name), 2, myGTOOL.NumTool.RoundType._四捨五入)
                    rows(groupIndex)(5) += myGTOOL.NumTool.GetRoundedVal(detailReader(field5Name), 2, myGTOOL.NumTool.RoundType._四捨五入)
                    rows(groupIndex)(6) += myGTOOL.NumTool.GetRoundedVal(detailReader(field6Name), 2, myGTOOL.NumTool.RoundType._四捨五入)
                    rows(groupIndex)(7) += myGTOOL.NumTool.GetRoundedVal(detailReader(field7Name), 2, myGTOOL.NumTool.RoundType._四捨五入)
                    ' If the master's sub-category text matches none of the cases, it stays 0, so
                    ' unmatched records are counted under the first sub-row.
                    Dim subCategory As Integer = 0
                    Select Case masterReader(StringTable.GetString3826()).ToString
                        Case StringTable.SubCategoryLabel0()
                            subCategory = 0
                        Case StringTable.DecodedText3103()
                            subCategory = 5
                        Case StringTable.GetCachedString2703()
                            subCategory = 1
                        Case StringTable.DecodedText3104()
                            subCategory = 2
                        Case StringTable.DecodedText3107()
                            subCategory = 7
                        Case StringTable.DecodedText3106()
                            subCategory = 8
                        Case StringTable.DecodedText3108()
                            subCategory = 9
                        Case StringTable.DecodedText3105()
                            subCategory = 6
                        Case StringTable.GetStringSlot2375()
                            subCategory = 3
                        Case StringTable.GetStringSlot2374()
                            subCategory = 4
                        Case StringTable.DecodedText3109()
                            subCategory = 10
                    End Select
                    If IsDetailMode Then
                        ' previousRecord is not reset for each master record. It differs from the
                        ' current id on the first line of each new record, so the sub-row record
                        ' count goes up once per record and again at each category change within
                        ' it.
                        If previousRecord = StringTable.EmptyText() Or previousRecord <> masterReader(StringTable.GetText3667()).ToString Or _
                        (previousId <> StringTable.EmptyText() And previousCategory <> detailReader(StringTable.GetString3847()).ToString) Then
                            rows(groupIndex)(8)(subCategory)(13) += 1
                        End If
                    Else
                        ' This is the non-detail version of the same rule. The category-change
                        ' test here does not also require previousId to be set.
                        If previousRecord = StringTable.EmptyText() Or previousRecord <> masterReader(StringTable.GetText3667()).ToString Or _
                        previousCategory <> detailReader(StringTable.GetStringSlot2502()).ToString Then
                            rows(groupIndex)(8)(subCategory)(13) += 1
                        End If
                    End If

                    ' The sub-row line count and sums mirror the category-level totals, so the
                    ' sub-rows of a group add up to the group's totals for slots 1 to 7.
                    rows(groupIndex)(8)(subCategory)(1) += 1
                    rows(groupIndex)(8)(subCategory)(2) += myGTOOL.NumTool.GetRoundedVal(detailReader(StringTable.GetString3935()), 2, myGTOOL.NumTool.RoundType._四捨五入)
                    rows(groupIndex)(8)(subCategory)(3) += myGTOOL.NumTool.GetRoundedVal(detailReader(StringTable.GetString3835()), 2, myGTOOL.NumTool.RoundType._四捨五入)
                    rows(groupIndex)(8)(subCategory)(4) += myGTOOL.NumTool.GetRoundedVal(detailReader(field4Name), 2, myGTOOL.NumTool.RoundType._四捨五入)
                    rows(groupIndex)(8)(subCategory)(5) += myGTOOL.NumTool.GetRoundedVal(detailReader(field5Name), 2, myGTOOL.NumTool.RoundType._四捨五入)
                    rows(groupIndex)(8)(subCategory)(6) += myGTOOL.NumTool.GetRoundedVal(detailReader(field6Name), 2, myGTOOL.NumTool.RoundType._四捨五入)
                    rows(groupIndex)(8)(subCategory)(7) += myGTOOL.NumTool.GetRoundedVal(detailReader(field7Name), 2, myGTOOL.NumTool.RoundType._四捨五入)

                    ' These three values are updated only after the line has been counted. The
                    ' next line's record and category tests compare against them.
                    previousId = masterReader(StringTable.GetText3667()).ToString
                    If IsDetailMode Then
                        previousCategory = detailReader(StringTable.GetString3847()).ToString
                    Else
                        previousCategory = detailReader(StringTable.GetStringSlot2502()).ToString
                    End If
                    previousRecord = masterReader(StringTable.GetText3667()).ToString
                End While
                ' Each detail command and reader is closed before the next master row starts a new
                ' detail query.
                DataHelpers.CloseCommand(detailCommand, detailReader, Nothing)
            End While
            DataHelpers.CloseCommand(masterCommand, masterReader, Nothing)
        Catch
            If detailReader IsNot Nothing AndAlso Not detailReader.IsClosed Then detailReader.Close()
            If masterReader IsNot Nothing AndAlso Not masterReader.IsClosed Then masterReader.Close()
            If detailCommand IsNot Nothing Then detailCommand.Dispose()
            If masterCommand IsNot Nothing Then masterCommand.Dispose()
        End Try
        ' The progress bar is reset and hidden whether or not the loop completed.
        Cb().Value = 0
        Cb().Visible = False
        Return rows
    End Function
#End Region

End Class
End Namespace
