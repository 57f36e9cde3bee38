' Drives a drill-down view over a tree of report items, where each item is read through the Kind,
' Id and Amount keys and may hold a child list under ChildrenKey. PopulateGrid fills the detail
' grid with one level's children and a styled total row, and it pushes {list, index, selectedRow}
' onto History. On Enter, HandleKeyDown reads the top History entry to find the list on screen and
' drills into the chosen row. OnBackClicked pops History and redraws the previous level without
' pushing it again. A kind-2 item instead passes its id to the object returned by MainForm.BF()
' and shows it.
Imports Localization

Namespace App.Forms
Partial Public Class ReportForm3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These keys index every item dictionary-style; ChildrenKey is used the same way alongside
    ''' them.
    ''' </summary>
    Private ReadOnly AmountKey As Object
    Private ReadOnly KindKey As Object
    Private ReadOnly IdKey As Object

    ''' <summary>
    ''' Because items is ByRef, a successful drill-down leaves the caller's variable pointing at the
    ''' child list. An index past the end does nothing.
    ''' </summary>
    Private Sub PopulateGrid(ByRef items As ArrayList, ByVal index As Integer, Optional ByVal selectedRow As Integer = 0, Optional ByVal addToHistory As Boolean = True)
        If index < items.Count Then
            ' Only kind 1 opens a child level and kind 2 opens another form; any other kind is
            ' ignored.
            If items(index)(KindKey) = 1 Then
                If ReportHelpers.GetTypeLabel(items(index)(ChildrenKey)) = StringTable.CachedText1436() Then
                    If CallByName(items(index)(ChildrenKey), StringTable.GetString823(), CallType.Get) > 0 Then
                        Dim rowIndex As Integer = 0
                        Dim i As Integer = 0
                        Dim hasAmount As Boolean = False
                        Dim groupId As Integer
                        Dim total As Double = 0
                        ' The entry is pushed before items is reassigned, so it records the parent
                        ' list and the index of the item being opened.
                        If addToHistory Then History.Add(New Object() {items, index, selectedRow})
                        groupId = items(index)(IdKey)
                        ' The total shown is the parent's own amount, not a sum of the rows. It
                        ' stays 0 if CurrentMode matches none of the three modes.
                        Select Case CurrentMode
                            Case FirstMode
                                total = items(index)(AmountKey)
                            Case SecondMode
                                total = items(index)(AmountKey)
                            Case ThirdMode
                                total = items(index)(AmountKey)
                        End Select
                        items = items(index)(ChildrenKey)
                        GetDgDetail().Rows.Clear()

                        GetDgDetail().AlternatingRowsDefaultCellStyle = Nothing

                        GetLblDetText().Text = DataHelpers.GetScalarValue(DataHelpers.ConnectionHolder.Connection, StringTable.ResourceString14174() & groupId, True)

                        ' hasAmount is not reset on each pass; with an unmatched mode it stays
                        ' False, so no rows are added.
                        For i = 0 To items.Count - 1
                            Select Case CurrentMode
                                Case FirstMode
                                    hasAmount = Math.Abs(items(i)(AmountKey)) > 0
                                Case SecondMode
                                    hasAmount = Math.Abs(items(i)(AmountKey)) > 0
                                Case ThirdMode
                                    hasAmount = Math.Abs(items(i)(AmountKey)) > 0
                            End Select

                            ' Zero-amount children are skipped. For amounts [5, 0, -3], only
                            ' children 0 and 2 get rows.
                            If hasAmount Then
                                GetDgDetail().Rows.Add(1)

                                rowIndex = GetDgDetail().RowCount - 1

                                ' The name column shows the raw id for kind 0 and runs a scalar
                                ' query on the id for kinds 1 and 2.
                                Select Case items(i)(KindKey)
                                    Case 0
                                        GetDgDetail().Item(StringTable.StringAt32879(), rowIndex).Value = items(i)(IdKey)
                                    Case 1
                                        GetDgDetail().Item(StringTable.StringAt32879(), rowIndex).Value = DataHelpers.GetScalarValue(DataHelpers.ConnectionHolder.Connection, StringTable.ResourceString14174() & items(i)(IdKey), True)
                                    Case 2
                                        GetDgDetail().Item(StringTable.StringAt32879(), rowIndex).Value = DataHelpers.GetScalarValue(DataHelpers.ConnectionHolder.Connection, StringTable.SecondaryQueryText() & items(i)(IdKey), True)
                                End Select

                                Select Case CurrentMode
                                    Case FirstMode
                                        ' The amount is shown as its absolute value with a suffix
                                        ' chosen by sign. For example, -3 is formatted as 3 with
                                        ' the second suffix.
                                        GetDgDetail().Item(StringTable.StringAt32880(), rowIndex).Value = ReportHelpers.FormatNumberValue(Math.Abs(items(i)(AmountKey)), StringTable.CachedText1523()) + IIf(items(i)(AmountKey) > 0, StringTable.LookupString28621(), StringTable.LookupString28622())
                                    Case SecondMode
                                        GetDgDetail().Item(StringTable.StringAt32880(), rowIndex).Value = ReportHelpers.FormatNumberValue(Math.Abs(items(i)(AmountKey)), StringTable.CachedText1523()) + IIf(items(i)(AmountKey) > 0, StringTable.LookupString28621(), StringTable.LookupString28622())
                                    Case ThirdMode
                                        GetDgDetail().Item(StringTable.StringAt32880(), rowIndex).Value = ReportHelpers.FormatNumberValue(Math.Abs(items(i)(AmountKey)), StringTable.CachedText1523()) + IIf(items(i)(AmountKey) > 0, StringTable.LookupString28621(), StringTable.LookupString28622())
                                End Select

                                GetDgDetail().Item(StringTable.CachedString18316(), rowIndex).Value = items(i)(IdKey)
                                GetDgDetail().Item(StringTable.StringAt32881(), rowIndex).Value = items(i)(KindKey)
                                ' This stores the child's position in the list rather than the
                                ' grid row, so Enter still finds child 2 when it sits on grid row
                                ' 1.
                                GetDgDetail().Item(StringTable.StringAt32883(), rowIndex).Value = i
                            End If
                        Next


                        ' The total row appears only when there are at least two data rows. It
                        ' never gets the index cell, so Enter ignores it.
                        If GetDgDetail().RowCount > 1 Then
                            GetDgDetail().Rows.Add(1)

                            rowIndex = GetDgDetail().RowCount - 1

                            GetDgDetail().Rows(rowIndex).DefaultCellStyle.BackColor = Color.Gainsboro
                            GetDgDetail().Rows(rowIndex).DefaultCellStyle.ForeColor = Color.Maroon
                            GetDgDetail().Rows(rowIndex).DefaultCellStyle.Font = New System.Drawing.Font(GetDgDetail().RowsDefaultCellStyle.Font, FontStyle.Bold)


                            ' The height follows display scaling; a ScaleFactor of 1.5 gives a
                            ' minimum of 30.
                            GetDgDetail().Rows(rowIndex).MinimumHeight = (CInt(20 * DataHelpers.ScaleFactor))


                            GetDgDetail().Item(StringTable.StringAt32879(), rowIndex).Value = StringTable.TotalLabelText()
                            GetDgDetail().Item(StringTable.StringAt32880(), rowIndex).Value = ReportHelpers.FormatNumberValue(Math.Abs(total), StringTable.CachedText1523()) + IIf(total > 0, StringTable.LookupString28621(), StringTable.LookupString28622())
                        End If


                        If GetDgDetail().RowCount > 0 Then
                            GetPnlDetail().BringToFront()

                            GetPnlDetail().Visible = True
                            Me.GetPnlGrid().Enabled = False

                            ' An out-of-range selectedRow falls back to row 0, for example when
                            ' the restored level now has fewer rows.
                            GetDgDetail().Item(StringTable.StringAt32879(), IIf(selectedRow < GetDgDetail().RowCount, selectedRow, 0)).Selected = True
                            GetDgDetail().Focus()
                        End If

                    End If
                End If
            ElseIf items(index)(KindKey) = 2 Then
                ' This form is disabled while the other form is shown.
                Me.Enabled = False
                Global.App.Forms2.MainForm.BF().adtk = Global.App.Forms2.MainForm.BF().adtm
                Global.App.Forms2.MainForm.BF().adtr = items(index)(IdKey)
                Global.App.Forms2.MainForm.BF().Show()
            End If

        End If
    End Sub

    Private Sub OnBackClicked(ByVal sender As Object, ByVal e As EventArgs)
        Dim lastIndex As Integer = History.Count - 1
        ' Going back needs at least two entries. With [A, B], B is removed and A's level is
        ' redrawn with B's saved row selected.
        If lastIndex > 0 Then
            Dim parentItems As ArrayList
            Dim parentIndex As Integer = 0
            Dim selectedRow As Integer = 0

            selectedRow = History(lastIndex)(2)
            History.RemoveAt(lastIndex)

            lastIndex = lastIndex - 1

            parentItems = History(lastIndex)(0)
            parentIndex = History(lastIndex)(1)

            ' addToHistory is False because A's entry is still on the stack.
            Me.PopulateGrid(parentItems, parentIndex, selectedRow, False)
        Else
            ' With one entry or none, the detail panel closes and control returns to the main
            ' grid, and History is left as it is.
            GetPnlDetail().Visible = False
            Me.GetPnlGrid().Enabled = True
            Me.GetDgMain().Focus()
        End If
    End Sub

    Private Sub HandleKeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            Try
                ' Rows with no index value, such as the total row, are not drillable.
                If Not IsNothing(GetDgDetail().CurrentRow) AndAlso Not IsNothing(GetDgDetail().CurrentRow.Cells(StringTable.StringAt32883()).Value) Then
                    Dim childItems As ArrayList
                    Dim itemIndex As Integer = 0
                    Dim parentIndex As Integer = 0

                    itemIndex = GetDgDetail().CurrentRow.Cells(StringTable.StringAt32883()).Value

                    ' The top entry's list and index identify the item whose children are
                    ' currently displayed.
                    parentIndex = History.Item(History.Count - 1)(1)
                    childItems = History.Item(History.Count - 1)(0)(parentIndex)(ChildrenKey)

                    ' The current grid row becomes the new entry's selectedRow, which
                    ' OnBackClicked restores when returning.
                    Me.PopulateGrid(childItems, itemIndex, GetDgDetail().CurrentRow.Index)

                    e.Handled = True
                End If
            Catch ex As Exception
                ' Any failure during the drill-down is reported in a message box instead of
                ' propagating.
                MsgBox(Err.Description, MsgBoxStyle.Critical)
            End Try
        End If
    End Sub

End Class
End Namespace
