' Handles the search box and the save action of the data entry form, then returns the user from
' the edit panel to the list. Typing in FindTextBox sets TitleText from the current grid column
' and the typed text, then calls RefreshResults(False); ResetSearch clears both and refreshes the
' same way. SaveRecords sends a batch of commands through DataHelpers.ExecuteNonQuery on
' ConnectionHolder2 and then a second batch on ConnectionHolder, each command built by joining
' control values with StringTable pieces and ending with _recordId. Whatever the outcome,
' SaveRecords finishes by calling ReturnToGrid.
Imports App.Forms
Imports Localization

Namespace App
Partial Public Class DataEntryForm2
    Inherits Form

    ''' <summary>
    ''' Runs on each change of the search text. No title is built until both text and a current
    ''' column exist, and an early exit also skips RefreshResults, so the previous title and results
    ''' stay on screen.
    ''' </summary>
    Private Sub OnSearchTextChanged(da As Object, db As EventArgs)
        ' Compared after Trim, so text made only of spaces is treated like the GetString0 value
        ' and stops here.
        If FindTextBox.Text.Trim = StringTable.GetString0 Then Exit Sub
        ' _currentColumn below zero means no grid column is selected, and Columns(-1) would throw.
        If _currentColumn < 0 Then Exit Sub
        ' The column Name is lowercased before matching, so the StringTable entries must equal the
        ' lowercase form. There are 36 cases: the entries StringAt12369 to StringAt12404 each pair
        ' with a prefix exactly 36 entries later.
        Select Case DanhSachBenhNhan.Columns(_currentColumn).Name.ToLower
            Case StringTable.StringAt12369
                ' Each case builds the title as its prefix, then the trimmed search text, then
                ' GetString3820. For example, a column matching StringAt12372 with the text " abc
                ' " gives StringAt12408 & "abc" & GetString3820.
                TitleText = StringTable.StringAt12405 & FindTextBox.Text.Trim & StringTable.GetString3820
            Case StringTable.StringAt12370
                TitleText = StringTable.StringAt12406 & FindTextBox.Text.Trim & StringTable.GetString3820
            Case StringTable.StringAt12371
                TitleText = StringTable.StringAt12407 & FindTextBox.Text.Trim & StringTable.GetString3820
            Case StringTable.StringAt12372
                TitleText = StringTable.StringAt12408 & FindTextBox.Text.Trim & StringTable.GetString3820
            Case StringTable.StringAt12373
                TitleText = StringTable.StringAt12409 & FindTextBox.Text.Trim & StringTable.GetString3820
            Case StringTable.StringAt12374
                TitleText = StringTable.StringAt12410 & FindTextBox.Text.Trim & StringTable.GetString3820
            Case StringTable.StringAt12375
                TitleText = StringTable.StringAt12411 & FindTextBox.Text.Trim & StringTable.GetString3820
            Case StringTable.StringAt12376
                TitleText = StringTable.StringAt12412 & FindTextBox.Text.Trim & StringTable.GetString3820
            Case StringTable.StringAt12377
                TitleText = StringTable.StringAt12413 & FindTextBox.Text.Trim & StringTable.GetString3820
            Case StringTable.StringAt12378
                TitleText = StringTable.StringAt12414 & FindTextBox.Text.Trim & StringTable.GetString3820
            Case StringTable.StringAt12379
                TitleText = StringTable.StringAt12415 & FindTextBox.Text.Trim & StringTable.GetString3820
            Case StringTable.StringAt12380
                TitleText = StringTable.StringAt12416 & FindTextBox.Text.Trim & StringTable.GetString3820
            Case StringTable.StringAt12381
                TitleText = StringTable.StringAt12417 & FindTextBox.Text.Trim & StringTable.GetString3820

            Case StringTable.StringAt12382
                TitleText = StringTable.StringAt12418 & FindTextBox.Text.Trim & StringTable.GetString3820
            Case StringTable.StringAt12383
                TitleText = StringTable.StringAt12419 & FindTextBox.Text.Trim & StringTable.GetString3820
            Case StringTable.StringAt12384
                TitleText = StringTable.StringAt12420 & FindTextBox.Text.Trim & StringTable.GetString3820
            Case StringTable.StringAt12385
                TitleText = StringTable.StringAt12421 & FindTextBox.Text.Trim & StringTable.GetString3820

            Case StringTable.StringAt12386
                TitleText = StringTable.StringAt12422 & FindTextBox.Text.Trim & StringTable.GetString3820
            Case StringTable.StringAt12387
                TitleText = StringTable.StringAt12423 & FindTextBox.Text.Trim & StringTable.GetString3820
            Case StringTable.StringAt12388
                TitleText = StringTable.StringAt12424 & FindTextBox.Text.Trim & StringTable.GetString3820
            Case StringTable.StringAt12389
                TitleText = StringTable.StringAt12425 & FindTextBox.Text.Trim & StringTable.GetString3820
            Case StringTable.StringAt12390
                TitleText = StringTable.StringAt12426 & FindTextBox.Text.Trim & StringTable.GetString3820
            Case StringTable.StringAt12391
                TitleText = StringTable.StringAt12427 & FindTextBox.Text.Trim & StringTable.GetString3820

            Case StringTable.StringAt12392
                TitleText = StringTable.StringAt12428 & FindTextBox.Text.Trim & StringTable.GetString3820
            Case StringTable.StringAt12393
                TitleText = StringTable.StringAt12429 & FindTextBox.Text.Trim & StringTable.GetString3820
            Case StringTable.StringAt12394
                TitleText = StringTable.StringAt12430 & FindTextBox.Text.Trim & StringTable.GetString3820
            Case StringTable.StringAt12395
                TitleText = StringTable.StringAt12431 & FindTextBox.Text.Trim & StringTable.GetString3820
            Case StringTable.StringAt12396
                TitleText = StringTable.StringAt12432 & FindTextBox.Text.Trim & StringTable.GetString3820
            Case StringTable.StringAt12397
                TitleText = StringTable.StringAt12433 & FindTextBox.Text.Trim & StringTable.GetString3820
            Case StringTable.StringAt12398
                TitleText = StringTable.StringAt12434 & FindTextBox.Text.Trim & StringTable.GetString3820
            Case StringTable.StringAt12399
                TitleText = StringTable.StringAt12435 & FindTextBox.Text.Trim & StringTable.GetString3820
            Case StringTable.StringAt12400
                TitleText = StringTable.StringAt12436 & FindTextBox.Text.Trim & StringTable.GetString3820
            Case StringTable.StringAt12401
                TitleText = StringTable.StringAt12437 & FindTextBox.Text.Trim & StringTable.GetString3820
            Case StringTable.StringAt12402
                TitleText = StringTable.StringAt12438 & FindTextBox.Text.Trim & StringTable.GetString3820
            Case StringTable.StringAt12403
                TitleText = StringTable.StringAt12439 & FindTextBox.Text.Trim & StringTable.GetString3820
            Case StringTable.StringAt12404
                TitleText = StringTable.StringAt12440 & FindTextBox.Text.Trim & StringTable.GetString3820
            ' A column that matches no entry still searches, but with the title reset to
            ' GetString0.
            Case Else
                TitleText = StringTable.GetString0
        End Select
        ' RefreshResults(False) is reached only after TitleText has been set, so the refresh
        ' always sees the new title.
        RefreshResults(False)
    End Sub

    ''' <summary>
    ''' Has the event-handler signature, so it can be wired to a control. It clears the box and the
    ''' title before refreshing, so the refresh runs with neither.
    ''' </summary>
    Private Sub ResetSearch(da As Object, db As EventArgs)
        FindTextBox.Text = StringTable.GetString0
        TitleText = StringTable.GetString0
        RefreshResults(False)
    End Sub

    ''' <summary>
    ''' Saves the edited record in two groups. Each command's text ends with _recordId, so every
    ''' call targets the record currently open. The first group's failures are caught with no
    ''' message and the second group still runs; a failure in the second group stops its remaining
    ''' calls and shows Err.Description.
    ''' </summary>
    Private Sub SaveRecords(da As Object, db As EventArgs)

        Try
            ' Eight commands on ConnectionHolder2. CodeBox.Text and MaskedTextBox1.Text go in
            ' untrimmed here, but the combined command at the end of the second group trims them.
            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt12441 & CodeBox.Text & StringTable.CachedText1460 & _recordId, False, True, StringTable.GetString0)
            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString1788 & MaskedTextBox1.Text & StringTable.CachedText1460 & _recordId, False, True, StringTable.GetString0)
            ' Writes both the visible text and the SelectedIndex of ComboBox4. A standard ComboBox
            ' gives -1 when nothing is selected, so that value can reach the command.
            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt12442 & ComboBox4.Text & StringTable.StringEntry10765 & ComboBox4.SelectedIndex & StringTable.GetString1046 & _recordId, False, True, StringTable.GetString0)
            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt12443 & ComboBox1.Text.Trim & StringTable.CachedText1460 & _recordId, False, True, StringTable.GetString0)
            ' MyTextbox32 is written here and again on the other connection in the second group,
            ' so any change to its handling must be made in both places.
            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt12444 & MyTextbox32.Text.Trim & StringTable.CachedText1460 & _recordId, False, True, StringTable.GetString0)
            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString1789 & TextField1.Text & StringTable.StringAt12445 & TextField2.Text & StringTable.StringAt12446 & CodeBox.Text & StringTable.CachedText1460 & _recordId, False, True, StringTable.GetString0)
            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt12447 & TextField3.Text & StringTable.StringAt12448 & TextField4.Text & StringTable.StringAt12446 & CodeBox.Text & StringTable.CachedText1460 & _recordId, False, True, StringTable.GetString0)
            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt12449 & TextField5.Text & StringTable.StringAt12450 & TextField6.Text & StringTable.StringAt12451 & TextField7.Text & StringTable.GetString1135 & _recordId, False, True, StringTable.GetString0)
        Catch

        End Try
        Try
            ' Main command on ConnectionHolder, carrying the text, number and date fields of the
            ' form. The five OptionCheck boxes add one piece each, in order: its own string when
            ' checked, otherwise GetString1155. For example, with only boxes 1 and 3 checked the
            ' pieces are CachedText1434, GetString1155, CachedText1436, GetString1155,
            ' GetString1155.
            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString1782 & TextField1.Text & StringTable.StringAt12452 & TextField2.Text & StringTable.StringAt12453 & TextField3.Text & StringTable.StringAt12454 & TextField4.Text & StringTable.StringAt12455 & TextField5.Text & StringTable.StringAt12450 & TextField6.Text.Trim & StringTable.StringAt12456 & TextField7.Text.Trim & StringTable.StringAt12457 & NumberField1.Value & StringTable.StringAt12458 & TextField8.Text & StringTable.StringAt12459 & NumberField2.Value & StringTable.StringAt12460 & DateField1.SetDateInSaveFormat & StringTable.StringAt12461 & TextField9.Text & StringTable.StringAt12462 & NumberField3.Value & StringTable.StringAt12463 & NumberField4.Value & StringTable.StringAt12464 & IIf(OptionCheck1.Checked, StringTable.CachedText1434, StringTable.GetString1155) & IIf(OptionCheck2.Checked, StringTable.CachedText1416, StringTable.GetString1155) & IIf(OptionCheck3.Checked, StringTable.CachedText1436, StringTable.GetString1155) & IIf(OptionCheck4.Checked, StringTable.CachedString700, StringTable.GetString1155) & IIf(OptionCheck5.Checked, StringTable.GetCachedString11417, StringTable.GetString1155) & StringTable.GetString1094 & StringTable.StringAt12465 & NumberField5.Value & StringTable.StringAt12466 & DateField2.SetDateInSaveFormat & StringTable.StringAt12467 & TextField10.Text & StringTable.StringAt12468 & NumberField6.Value & StringTable.StringAt12469 & NumberField7.Value & StringTable.GetString1076 & StringTable.StringAt12470 & NumberField8.Value & StringTable.StringAt12471 & DateField3.SetDateInSaveFormat & StringTable.StringAt12472 & TextField11.Text & StringTable.StringAt12473 & NumberField9.Value & StringTable.StringAt12474 & NumberField10.Value & StringTable.GetString1121 & _recordId, False, True, StringTable.GetString0)
            ' Each of the six GroupCheck boxes contributes GetString1018 when checked and
            ' GetString0 otherwise, with each value placed after its own label piece.
            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.StringAt12475 & IIf(GroupCheck1.Checked, StringTable.GetString1018, StringTable.GetString0) & StringTable.StringAt12476 & IIf(GroupCheck2.Checked, StringTable.GetString1018, StringTable.GetString0) & StringTable.StringAt12477 & IIf(GroupCheck3.Checked, StringTable.GetString1018, StringTable.GetString0) & StringTable.StringAt12478 & IIf(GroupCheck4.Checked, StringTable.GetString1018, StringTable.GetString0) & StringTable.StringAt12479 & IIf(GroupCheck5.Checked, StringTable.GetString1018, StringTable.GetString0) & StringTable.StringAt12480 & IIf(GroupCheck6.Checked, StringTable.GetString1018, StringTable.GetString0) & StringTable.GetString1135 & _recordId, False, True, StringTable.GetString0)
            ' IIf evaluates both branches and returns Object. When AmountCheck is cleared, 0 is
            ' written in place of MyTextbox36.Value, together with GetString1102 in place of
            ' GetString1018.
            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.StringAt12481 & IIf(AmountCheck.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.StringAt12482 & IIf(AmountCheck.Checked, MyTextbox36.Value, 0) & StringTable.GetString1121 & _recordId, False, True, StringTable.GetString0)
            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.StringAt12483 & MyTextbox31.Text.Trim & StringTable.GetString1778 & MyTextbox32.Text.Trim & StringTable.GetString1779 & MyTextbox30.Text.Trim & StringTable.GetString1135 & _recordId, False, True, StringTable.GetString0)
            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.StringAt12484 & MyTextbox37.Text & StringTable.LazyString2265 & MyTextbox38.Text & StringTable.GetString1135 & _recordId, False, True, StringTable.GetString0)
            ' This call and the combined command below pass True as the third argument, while
            ' every other call passes False.
            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.StringAt12485 & MyTextbox20.Text.Trim & StringTable.GetString1135 & _recordId, True, True, StringTable.GetString0)
            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString1787 & MyDate1.SetDateInSaveFormat & StringTable.CachedText1460 & _recordId, False, True, StringTable.GetString0)
            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.StringAt12486 & GstCloseDatePicker.SetDateInSaveFormat & StringTable.CachedText1460 & _recordId, False, True, StringTable.GetString0)
            Dim dc As String = StringTable.GetString0
            dc = StringTable.StringAt12487 & MyTextbox4.Text.Trim & StringTable.GetString1772 & AmountBox.Text.Trim & StringTable.GetString1773 & MyTextbox2.Text.Trim & StringTable.GetString1059
            dc &= StringTable.LazyString2239 & MyTextbox1.Text.Trim & StringTable.GetString1774 & CodeBox.Text.Trim & StringTable.GetString1775 & ComboBox1.Text.Trim & StringTable.GetString1776 & MyTextbox3.Text.Trim & StringTable.GetString1059
            dc &= StringTable.StringAt12488 & ComboBox2.Text & StringTable.LazyString2287 & MaskedTextBox1.Text.Trim & StringTable.GetString1059
            dc &= StringTable.StringAt12489 & ComboBox4.SelectedIndex & StringTable.LazyString2290 & ComboBox4.Text & StringTable.GetString1059
            dc &= StringTable.LazyString2247 & InputBox.Text & StringTable.LazyString2249 & MaskedTextBox2.Text & StringTable.GetString1059
            dc &= StringTable.GetString1121 & _recordId
            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.connectionString, dc, True, True, StringTable.GetString0)
            ' Reached only when every command in this group succeeded, so the list reloads and the
            ' confirmation appears only after a complete save.
            RefreshResults(False)
            MsgBox(StringTable.StringAt12490, MsgBoxStyle.Information, StringTable.GetString265)
        Catch
            ' Err.Description reports the exception from the first call that failed. The calls
            ' before it in this group have already run, and the ones after it are skipped.
            MsgBox(Err.Description)
        End Try
        ' Placed after the Try block, so the edit panel closes both after success and after the
        ' error message.
        ReturnToGrid(da, db)
    End Sub

    ''' <summary>
    ''' Hides the edit panel and ViewOlButton, then re-enables ListPanel and brings it to the front.
    ''' Focus moves to the grid last, because a disabled or hidden control cannot take focus.
    ''' </summary>
    Private Sub ReturnToGrid(da As Object, db As EventArgs)
        ViewOlButton.Visible = False
        EditPanel.Visible = False
        ListPanel.Enabled = True
        ListPanel.BringToFront()
        DanhSachBenhNhan.Focus()
    End Sub

End Class
End Namespace
