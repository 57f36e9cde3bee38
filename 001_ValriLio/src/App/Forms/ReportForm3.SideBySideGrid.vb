' Builds the report grid from two ArrayLists of rows, each of which may hold a nested child list,
' and lets the user drill into a row with Enter. PopulateGrid lays out the columns for one of
' three view modes, then runs FillTree over the left and right lists. FillTree writes each row
' through AppendFormattedRow, recurses into children and steps ProgressForm as it goes. Totals go
' into a bold maroon row after each section or, in the two-column modes, into one shared row.
' PopulateGrid stores both lists in _detailRows and _debitRows, and OnGridKeyDown reads them back,
' so the grid must be populated before Enter can be handled.
Imports Localization

Namespace App.Forms
Partial Public Class ReportForm3
    Inherits Form

    ''' <summary>
    ''' Key used to look up each row's nested child list; FillTree recurses only when the value
    ''' under this key has the expected type label.
    ''' </summary>
    Private ReadOnly ChildrenKey As Object

    ''' <summary>
    ''' Walks one row list depth-first and appends each row to the grid; rowIndex is ByRef so the
    ''' row position AppendFormattedRow advances is carried across recursive calls.
    ''' </summary>
    Private Sub FillTree(ByRef rows As ArrayList, caption As String, isLeftSide As Boolean, ByRef rowIndex As Integer, sideBySide As Boolean, indent As Integer, expandChildren As Boolean, Optional parentIndex As Integer = 0)
        Dim i As Integer = 0
        For i = 0 To rows.Count - 1
            ' Top-level rows pass their own position, and nested rows pass their parent's
            ' position. For example, with rows [A, B] where B holds [B1, B2], A gets 0 and B, B1
            ' and B2 all get 1, with B1 and B2 indented by 6.
            AppendFormattedRow(rows(i), IIf(indent = 0, i, parentIndex), caption, isLeftSide, rowIndex, indent, sideBySide)
            If expandChildren Then
                If ReportHelpers.GetTypeLabel(rows(i)(ChildrenKey)) = StringTable.CachedText1436() Then
                    ' Each nesting level adds 6 to the indent and always passes sideBySide as
                    ' True, whatever the caller gave.
                    FillTree(rows(i)(ChildrenKey), caption, isLeftSide, rowIndex, True, indent + 6, expandChildren, i)
                End If
            End If
            ' Stepped once per row at every depth, so nested rows also advance the bar, not just
            ' the top-level rows counted in Maximum.
            ProgressForm.StepProgress()
        Next
    End Sub

    ''' <summary>
    ''' Clears and rebuilds the main grid from scratch. viewMode 1 stacks both lists in one column,
    ''' 2 shows them side by side, and any other value shows them side by side with the extra amount
    ''' columns.
    ''' </summary>
    Private Sub PopulateGrid(ByRef leftRows As ArrayList, ByRef rightRows As ArrayList, ByRef leftTotal As Double, ByRef rightTotal As Double, viewMode As Integer)
        GetDgMain().Rows.Clear()
        Dim rowIndex As Integer = 0
        Dim sideBySide As Boolean = False
        ' Kept so OnGridKeyDown can later pick the list that matches the clicked side.
        _detailRows = leftRows
        _debitRows = rightRows

        GetDgMain().ColumnHeadersVisible = True

        ' Widths are design pixels scaled by ScaleFactor; with a factor of 1.5, 110 becomes 165.
        GetDgDebAmtColumn().Width = 110 * DataHelpers.ScaleFactor
        GetDgCredAmtColumn().Width = 110 * DataHelpers.ScaleFactor
        ' Both description headers follow CurrentMode; a mode outside the three cases leaves the
        ' existing header text in place.
        Select Case CurrentMode
            Case FirstMode
                GetDgDebDesColumn().HeaderText = DataHelpers.TargetObject(DataHelpers.Mode1LeftCaption)
                GetDgCredDesColumn().HeaderText = DataHelpers.TargetObject(DataHelpers.Mode1RightCaption)
            Case SecondMode
                GetDgDebDesColumn().HeaderText = DataHelpers.TargetObject(DataHelpers.Mode2LeftCaption)
                GetDgCredDesColumn().HeaderText = DataHelpers.TargetObject(DataHelpers.Mode2RightCaption)
            Case ThirdMode
                GetDgDebDesColumn().HeaderText = DataHelpers.TargetObject(DataHelpers.Mode3LeftCaption)
                GetDgCredDesColumn().HeaderText = DataHelpers.TargetObject(DataHelpers.Mode3RightCaption)
        End Select

        ' Single-column layout: headers are hidden because each section gets its own caption row,
        ' and all credit-side columns are hidden.
        If viewMode = 1 Then
            sideBySide = False
            GetDgMain().ColumnHeadersVisible = False

            GetDgDebDesColumn().Width = 560 * DataHelpers.ScaleFactor
            GetDgDebAmt1Column().Visible = True
            GetDgDebAmtColumn().Visible = True
            GetDgCredAmtColumn().Visible = False
            GetDgCredDesColumn().Visible = False
            GetDgCredAmt1Column().Visible = False

        ElseIf viewMode = 2 Then
            ' Only this layout sets sideBySide, which later selects the column-name variant for
            ' the total cells.
            sideBySide = True

            GetDgDebDesColumn().Width = 270 * DataHelpers.ScaleFactor
            GetDgDebAmtColumn().Visible = True
            GetDgDebAmt1Column().Visible = False
            GetDgCredDesColumn().Visible = True
            GetDgCredDesColumn().Width = 270 * DataHelpers.ScaleFactor
            GetDgCredAmtColumn().Visible = True
            GetDgCredAmt1Column().Visible = False
        Else

            ' Narrower description columns leave room for both amount columns on each side.
            GetDgDebDesColumn().Width = 170 * DataHelpers.ScaleFactor
            GetDgDebAmtColumn().Visible = True
            GetDgDebAmt1Column().Visible = True
            GetDgCredDesColumn().Visible = True
            GetDgCredDesColumn().Width = 170 * DataHelpers.ScaleFactor
            GetDgCredAmtColumn().Visible = True
            GetDgCredAmt1Column().Visible = True
        End If

        ' Detail sequence: left caption row, left rows, left total, then a blank spacer, the right
        ' caption row, right rows and right total, all in the left-hand columns.
        If viewMode = 1 Then 'detail
            GetDgMain().Rows.Add(1)
            rowIndex = GetDgMain().RowCount - 1
            Select Case CurrentMode
                Case FirstMode
                    GetDgMain().Item(StringTable.StringAt32817(), rowIndex).Value = DataHelpers.TargetObject(DataHelpers.Mode1LeftCaption)
                Case SecondMode
                    GetDgMain().Item(StringTable.StringAt32817(), rowIndex).Value = DataHelpers.TargetObject(DataHelpers.Mode2LeftCaption)
                Case ThirdMode
                    GetDgMain().Item(StringTable.StringAt32817(), rowIndex).Value = DataHelpers.TargetObject(DataHelpers.Mode3LeftCaption)
            End Select
            GetDgMain().Rows(rowIndex).DefaultCellStyle.BackColor = Color.Gainsboro
            GetDgMain().Rows(rowIndex).DefaultCellStyle.Font = New Font(GetDgMain().RowsDefaultCellStyle.Font, FontStyle.Bold)
            GetDgMain().Rows(rowIndex).MinimumHeight = 20 * DataHelpers.ScaleFactor

            ProgressForm.GetProgressBar().Value = 0
            ProgressForm.GetProgressBar().Maximum = leftRows.Count
            ProgressForm.ShowProgress(StringTable.PrimaryText())
            ' Passing the literal 0 to the ByRef rowIndex gives FillTree a fresh counter, so the
            ' local rowIndex here is unaffected.
            FillTree(leftRows, StringTable.LazyString2010(), True, 0, sideBySide, 0, True)

            If GetDgMain().RowCount > 0 Then
                GetDgMain().Rows.Add(1)
                rowIndex = GetDgMain().RowCount - 1
                GetDgMain().Rows(rowIndex).DefaultCellStyle.BackColor = Color.Gainsboro
                GetDgMain().Rows(rowIndex).DefaultCellStyle.ForeColor = Color.Maroon
                GetDgMain().Rows(rowIndex).DefaultCellStyle.Font = New Font(GetDgMain().RowsDefaultCellStyle.Font, FontStyle.Bold)
                GetDgMain().Rows(rowIndex).MinimumHeight = 20 * DataHelpers.ScaleFactor

                ' Sets a property on a grid cell by name. The column name is a fixed prefix plus
                ' one of two suffixes chosen by sideBySide, and the total is shown as an absolute
                ' value.
                CallByName(CallByName(GetDgMain(), StringTable.GetStringSlot2363(), CallType.Get, StringTable.StringAt32818() & IIf(sideBySide, StringTable.PrimaryText(), StringTable.AlternateText()), rowIndex), StringTable.GetString5886(), CallType.Let, ReportHelpers.FormatNumberValue(Math.Abs(leftTotal), StringTable.CachedText1523()))
            End If


            ' Adds two rows but captions only the last, so the first stays empty as a separator
            ' between the sections.
            GetDgMain().Rows.Add(2)
            rowIndex = GetDgMain().RowCount - 1
            Select Case CurrentMode
                Case FirstMode
                    GetDgMain().Item(StringTable.StringAt32817(), rowIndex).Value = DataHelpers.TargetObject(DataHelpers.Mode1RightCaption)
                Case SecondMode
                    GetDgMain().Item(StringTable.StringAt32817(), rowIndex).Value = DataHelpers.TargetObject(DataHelpers.Mode2RightCaption)
                Case ThirdMode
                    GetDgMain().Item(StringTable.StringAt32817(), rowIndex).Value = DataHelpers.TargetObject(DataHelpers.Mode3RightCaption)
            End Select

            GetDgMain().Rows(rowIndex).DefaultCellStyle.BackColor = Color.Gainsboro
            GetDgMain().Rows(rowIndex).DefaultCellStyle.Font = New Font(GetDgMain().RowsDefaultCellStyle.Font, FontStyle.Bold)
            GetDgMain().Rows(rowIndex).MinimumHeight = 20 * DataHelpers.ScaleFactor

            ProgressForm.GetProgressBar().Value = 0
            ProgressForm.GetProgressBar().Maximum = rightRows.Count
            Dim startRowCount As Integer = 0
            startRowCount = GetDgMain().RowCount
            ' Passes isLeftSide True so the right-hand list also lands in the left-hand columns
            ' under its own caption.
            FillTree(rightRows, StringTable.LazyString2010(), True, 0, sideBySide, 0, True)

            If GetDgMain().RowCount > 0 Then
                GetDgMain().Rows.Add(1)
                rowIndex = GetDgMain().RowCount - 1
                GetDgMain().Rows(rowIndex).DefaultCellStyle.BackColor = Color.Gainsboro
                GetDgMain().Rows(rowIndex).DefaultCellStyle.ForeColor = Color.Maroon
                GetDgMain().Rows(rowIndex).DefaultCellStyle.Font = New Font(GetDgMain().RowsDefaultCellStyle.Font, FontStyle.Bold)
                GetDgMain().Rows(rowIndex).MinimumHeight = 20 * DataHelpers.ScaleFactor

                CallByName(CallByName(GetDgMain(), StringTable.GetStringSlot2363(), CallType.Get, StringTable.StringAt32818() & IIf(sideBySide, StringTable.PrimaryText(), StringTable.AlternateText()), rowIndex), StringTable.GetString5886(), CallType.Let, ReportHelpers.FormatNumberValue(Math.Abs(rightTotal), StringTable.CachedText1523()))
            End If
            ProgressForm.Close()
        Else

            ProgressForm.GetProgressBar().Value = 0
            ProgressForm.GetProgressBar().Maximum = leftRows.Count
            ProgressForm.ShowProgress(StringTable.PrimaryText())
            ' Children are expanded only for viewMode 3; viewMode 2 shows top-level rows only.
            FillTree(leftRows, StringTable.LazyString2010(), True, 0, sideBySide, 0, IIf(viewMode = 3, True, False))

            ProgressForm.GetProgressBar().Value = 0
            ProgressForm.GetProgressBar().Maximum = rightRows.Count
            ' The local rowIndex is still 0 here, so the right-side fill starts its counter at 0
            ' just as the left fill did.
            FillTree(rightRows, StringTable.CachedString700(), False, rowIndex, sideBySide, 0, IIf(viewMode = 3, True, False))


            If GetDgMain().RowCount > 0 Then
                GetDgMain().Rows.Add(1)
                rowIndex = GetDgMain().RowCount - 1
                GetDgMain().Rows(rowIndex).DefaultCellStyle.BackColor = Color.Gainsboro
                GetDgMain().Rows(rowIndex).DefaultCellStyle.ForeColor = Color.Maroon
                GetDgMain().Rows(rowIndex).DefaultCellStyle.Font = New Font(GetDgMain().RowsDefaultCellStyle.Font, FontStyle.Bold)
                GetDgMain().Rows(rowIndex).MinimumHeight = 20 * DataHelpers.ScaleFactor
                ' Both totals share one row, the left total under the first column prefix and the
                ' right total under the second, each as an absolute value.
                CallByName(CallByName(GetDgMain(), StringTable.GetStringSlot2363(), CallType.Get, StringTable.StringAt32818() & IIf(sideBySide, StringTable.PrimaryText(), StringTable.AlternateText()), rowIndex), StringTable.GetString5886(), CallType.Let, ReportHelpers.FormatNumberValue(Math.Abs(leftTotal), StringTable.CachedText1523()))
                CallByName(CallByName(GetDgMain(), StringTable.GetStringSlot2363(), CallType.Get, StringTable.StringAt32820() & IIf(sideBySide, StringTable.PrimaryText(), StringTable.AlternateText()), rowIndex), StringTable.GetString5886(), CallType.Let, ReportHelpers.FormatNumberValue(Math.Abs(rightTotal), StringTable.CachedText1523()))
            End If
            ProgressForm.Close()
        End If
    End Sub

    ''' <summary>
    ''' On Enter, opens a voucher when the current row is a leaf of type 2, otherwise drills into
    ''' that row's group and reselects the matching record.
    ''' </summary>
    Private Sub OnGridKeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            Try
                If Not IsNothing(GetDgMain().CurrentRow) Then


                    Dim sourceRows As ArrayList

                    Dim groupId As Integer = 0
                    Dim nodeType As Integer = 0
                    Dim recordId As Integer = 0


                    ' Starts a new navigation history on every drill-down.
                    History = New ArrayList

                    ' Cells left of the credit description column belong to the left list, and the
                    ' rest belong to the right list, each with its own id, group and type cells.
                    If GetDgMain().CurrentCell.ColumnIndex < GetDgCredDesColumn().Index Then
                        ' Val turns a blank or non-numeric id into 0 instead of throwing.
                        recordId = Val(GetDgMain().CurrentRow.Cells(StringTable.StringAt32974()).Value)
                        groupId = GetDgMain().CurrentRow.Cells(StringTable.StringAt32889()).Value
                        nodeType = GetDgMain().CurrentRow.Cells(StringTable.StringAt32887()).Value
                        ' Shallow copy: the list object passed on is separate from the stored one,
                        ' but both share the same row objects.
                        sourceRows = _detailRows.Clone
                    Else
                        recordId = Val(GetDgMain().CurrentRow.Cells(StringTable.StringAt32975()).Value)
                        groupId = GetDgMain().CurrentRow.Cells(StringTable.StringAt32893()).Value
                        nodeType = GetDgMain().CurrentRow.Cells(StringTable.StringAt32891()).Value
                        sourceRows = _debitRows.Clone
                    End If

                    If nodeType = 2 Then

                        ' Disables this form while VoucherForm is shown non-modally, so the report
                        ' cannot be used in the meantime.
                        Me.Enabled = False

                        VoucherForm.CurrentMode = VoucherForm.LookupMode
                        VoucherForm.VoucherId = recordId
                        VoucherForm.Show()
                    Else
                        ' Rebuilds the view for the chosen group, then scans the detail grid for
                        ' the first row whose id cell equals recordId and selects it. If no row
                        ' matches, nothing is selected.
                        PopulateGrid(sourceRows, groupId, 0, True)
                        Dim rowNo As Integer = 0
                        For rowNo = 0 To GetDgDetail().RowCount - 1
                            If recordId = GetDgDetail().Item(StringTable.CachedString18316(), rowNo).Value Then
                                GetDgDetail().Item(StringTable.StringAt32879(), rowNo).Selected = True
                                Exit For
                            End If
                        Next
                    End If

                    ' Marks the key handled so the grid does not also run its default Enter
                    ' behaviour.
                    e.Handled = True

                End If
                Exit Sub
            Catch ex As Exception
                ' Any failure while reading cells or opening forms is reported in a message box
                ' rather than thrown.
                MsgBox(Err.Description, vbCritical)
            End Try
        End If
    End Sub


End Class
End Namespace
