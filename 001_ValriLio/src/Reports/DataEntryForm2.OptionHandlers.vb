' Event handlers for a report form. Radio buttons turn a period choice into start and end date
' strings, built from DataHelpers.RunCounter, combo-box indices and StringTable suffixes, or they
' reveal the date controls for manual entry. Two parallel picker flows let the user tick rows in
' DataGridView1 or DataGridView2 and filter those rows by text in the current column. The result
' shows in TextBox3 or GetLotDescTextBox as the single ticked value or as a count. Opening a
' picker disables its text box and shows a combo box in front, and the recount handler undoes
' this. The snu field is shared by both pickers' click handlers.
Imports App.Forms
Imports DataEntry
Imports Localization

Namespace Reports
Partial Public Class DataEntryForm2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Click toggle shared by TextBox3_Click and TextBox4_Click; both GotFocus handlers set it
    ''' True, so the next click on an empty box only clears it and the click after that reopens the
    ''' picker.
    ''' </summary>
    Dim snu As Boolean

    ''' <summary>
    ''' Both dates are computed only from SecondComboBox.SelectedIndex and RunCounter; FirstComboBox
    ''' is hidden whatever TenthChoice says.
    ''' </summary>
    Private Sub CapitChoice_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If TenthChoice.Checked Then SecondComboBox.Visible = True
        FirstComboBox.Visible = False
        ' Forces a valid index so the arithmetic below never works with -1.
        If SecondComboBox.SelectedIndex < 0 Then SecondComboBox.SelectedIndex = 0
        EndDate.Visible = False
        StartDate.Visible = False
        SubtitleLabel.Visible = False
        ' Because + binds tighter than &, the leading part is RunCounter plus 0 or 1, followed by
        ' a two-digit number: indices 0 to 8 give 04 to 12 in the same year, index 9 gives
        ' RunCounter+1 then 01, and index 11 gives RunCounter+1 then 03.
        EndDate.SetDateInShowFormat(
            DataHelpers.RunCounter + IIf(SecondComboBox.SelectedIndex > 8, 1, 0) &
            (SecondComboBox.SelectedIndex + IIf(SecondComboBox.SelectedIndex > 8, -8, 4)).ToString.PadLeft(2, "0"c) &
            StringTable.GetString4785,
            False)
        ' Index 10 (number 02, year RunCounter+1) picks LookupString17215 when that year is
        ' divisible by 4 and GetString4047 otherwise; indices 0, 2, 5 and 7 (04, 06, 09, 11) take
        ' StringAt6565; every other index takes LookupString17216.
        StartDate.SetDateInShowFormat(
            DataHelpers.RunCounter + IIf(SecondComboBox.SelectedIndex > 8, 1, 0) &
            (SecondComboBox.SelectedIndex + IIf(SecondComboBox.SelectedIndex > 8, -8, 4)).ToString.PadLeft(2, "0"c) &
            IIf(SecondComboBox.SelectedIndex = 10, IIf((DataHelpers.RunCounter + IIf(SecondComboBox.SelectedIndex > 8, 1, 0)) Mod 4 = 0,
                                                       StringTable.LookupString17215, StringTable.GetString4047),
                IIf(SecondComboBox.SelectedIndex = 0 Or SecondComboBox.SelectedIndex = 2 Or SecondComboBox.SelectedIndex = 5 Or
                    SecondComboBox.SelectedIndex = 7, StringTable.StringAt6565, StringTable.LookupString17216)),
            False)
    End Sub

    Private Sub Year_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If NinthChoice.Checked Then FirstComboBox.Visible = True
        SecondComboBox.Visible = False
        If FirstComboBox.SelectedIndex < 0 Then FirstComboBox.SelectedIndex = 0
        EndDate.Visible = False
        StartDate.Visible = False
        SubtitleLabel.Visible = False
        ' Only index 3 moves the year to RunCounter+1; indices 1, 2 and 3 each pick their own
        ' suffix, and index 0 falls through to GetString4023.
        EndDate.SetDateInShowFormat(
            DataHelpers.RunCounter + IIf(FirstComboBox.SelectedIndex = 3, 1, 0) &
            IIf(FirstComboBox.SelectedIndex = 1, StringTable.LookupString17217,
                IIf(FirstComboBox.SelectedIndex = 2, StringTable.LookupString17218,
                    IIf(FirstComboBox.SelectedIndex = 3, StringTable.LookupString17219, StringTable.GetString4023))),
            False)
        ' Same index mapping as EndDate but with a second set of suffixes, so each index yields a
        ' fixed pair of dates.
        StartDate.SetDateInShowFormat(
            DataHelpers.RunCounter + IIf(FirstComboBox.SelectedIndex = 3, 1, 0) &
            IIf(FirstComboBox.SelectedIndex = 1, StringTable.LookupString17220,
                IIf(FirstComboBox.SelectedIndex = 2, StringTable.LookupString17221,
                    IIf(FirstComboBox.SelectedIndex = 3, StringTable.ResourceString14359, StringTable.LookupString17222))),
            False)
    End Sub

    ''' <summary>
    ''' Fixed pair with no combo box: it matches the EndDate of FirstComboBox index 0 and the
    ''' StartDate of index 3 (RunCounter with GetString4023, RunCounter+1 with ResourceString14359).
    ''' </summary>
    Private Sub DayChoice_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        SecondComboBox.Visible = False
        FirstComboBox.Visible = False
        EndDate.Visible = False
        StartDate.Visible = False
        SubtitleLabel.Visible = False
        EndDate.SetDateInShowFormat(DataHelpers.RunCounter & StringTable.GetString4023, False)
        StartDate.SetDateInShowFormat(DataHelpers.RunCounter + 1 & StringTable.ResourceString14359, False)
    End Sub

    ''' <summary>
    ''' The only choice that shows the date controls and subtitle, and it keeps whatever dates the
    ''' other handlers last wrote.
    ''' </summary>
    Private Sub DateChoice_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        SecondComboBox.Visible = False
        FirstComboBox.Visible = False
        EndDate.Visible = True
        StartDate.Visible = True
        SubtitleLabel.Visible = True
        EndDate.Focus()
    End Sub

    Private Sub RadioButton11_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' SixthColumn hides only for FifthChoice and SeventhColumn only for ThirdChoice;
        ' EighthColumn and NinthColumn show for SixthChoice, ThirdChoice or FourthChoice.
        SixthColumn.Visible = IIf(FifthChoice.Checked, False, True)
        SeventhColumn.Visible = IIf(ThirdChoice.Checked, False, True)
        FirstCheckBox.Visible = IIf(SixthChoice.Checked Or FourthChoice.Checked, True, False)
        ' Same rule as CheckBox2_CheckedChanged, so hiding FirstCheckBox also hides SecondCheckBox
        ' even if FirstCheckBox stays checked.
        SecondCheckBox.Visible = FirstCheckBox.Visible And FirstCheckBox.Checked
        EighthColumn.Visible = IIf(SixthChoice.Checked Or ThirdChoice.Checked Or FourthChoice.Checked, True, False)
        NinthColumn.Visible = IIf(SixthChoice.Checked Or ThirdChoice.Checked Or FourthChoice.Checked, True, False)
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        SecondCheckBox.Visible = FirstCheckBox.Visible And FirstCheckBox.Checked
    End Sub

    ''' <summary>
    ''' Enter ticks the current row and closes the picker; any error, such as no current row, is
    ''' swallowed.
    ''' </summary>
    Private Sub DataGridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                e.Handled = True
                ' This text is overwritten at once by the recount below, which also counts the row
                ' ticked next.
                TextBox3.Text = DataGridView1.CurrentRow.Cells(DataGridView1_Column990.Name).Value
                DataGridView1.CurrentRow.Cells(DataGridView1_Column986.Name).Value = True
                RadioButton2_CheckedChanged(sender, e)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Recounts ticked rows in DataGridView1 and closes the picker opened by TextBox3_GotFocus.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim chk As Integer = 0
        Dim str As String = StringTable.DefaultString
        Dim nRow As Integer
        For nRow = 0 To DataGridView1.RowCount - 1
            If DataGridView1(DataGridView1_Column986.Name, nRow).Value = True Then
                ' With several ticked rows str ends up holding the last one, but it is only shown
                ' when exactly one is ticked.
                str = DataGridView1(DataGridView1_Column990.Name, nRow).Value.ToString.Trim
                chk += 1
            End If
        Next
        ' Three ticked rows give LookupString17223 followed by 3; none gives the empty default.
        If chk > 1 Then
            TextBox3.Text = StringTable.LookupString17223 & chk
        ElseIf chk > 0 Then
            TextBox3.Text = str
        Else
            TextBox3.Text = StringTable.DefaultString
        End If
        ' Reverses TextBox3_GotFocus: hides the overlay combo box and re-enables the text box.
        ComboBox7.Visible = False
        TextBox3.Enabled = True
        TextBox3.Focus()
    End Sub

    ''' <summary>
    ''' Opens the picker: the text box is disabled and focus moves to the grid, so typing goes to
    ''' DataGridView1 until the recount runs.
    ''' </summary>
    Private Sub TextBox3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        snu = True
        ComboBox7.Visible = True
        ComboBox7.BringToFront()
        TextBox3.Enabled = False
        DataGridView1.Focus()
    End Sub

    Private Sub TextBox3_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Label136.Visible = True
        ' A box that already shows a value never reopens the picker on click; Space in
        ' TextBox3_KeyDown still does.
        If TextBox3.Text.Trim = StringTable.DefaultString Then
            Try
                If Not snu Then
                    snu = True
                    TextBox3_GotFocus(sender, e)
                Else
                    snu = False
                End If
            Catch
            End Try
        End If
    End Sub

    Private Sub TextBox3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Space Then
            e.Handled = True
            TextBox3_GotFocus(sender, e)
        ElseIf e.KeyCode = Keys.Enter Then
            ' Enter is forwarded as a keystroke string through the project's SendKeys helper
            ' instead of being handled here.
            App.Forms2.FileHelper.Keyboard.SendKeys(StringTable.CachedText1446)
        End If
    End Sub

    ''' <summary>
    ''' Sets the tick on every row, including rows hidden by the filter, and does not update
    ''' TextBox3.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim nRow As Integer
        For nRow = 0 To DataGridView1.RowCount - 1
            DataGridView1(DataGridView1_Column986.Name, nRow).Value = CheckBox3.Checked
        Next
    End Sub

    ''' <summary>
    ''' Reloads DataGridView1 from a query string assembled around BalanceTools.Choice29 and
    ''' Choice38.
    ''' </summary>
    Private Sub admin_SetDataGridView3()
        Try
            DataHelpers.FillGrid(DataHelpers.Db.connectionString, StringTable.LookupString17224 & BalanceTools.Choice29 & StringTable.GetString1022 & BalanceTools.Choice38 & StringTable.LookupString17225,
                DataGridView1)
            ScreenScaler.ScaleGridColumns(DataGridView1, -1)
            ' When this setting matches, every visible column except index 0 is hidden. A column
            ' comes back only if SecondaryRows lists its upper-cased DataPropertyName with flag
            ' (2) True, and it takes display index (1). The Catch can leave the columns half
            ' configured.
            If ImportModule.RecordValues(ImportModule.CurrentKey) = StringTable.GetString1018 Then
                Dim iKols As Integer
                For iKols = 1 To DataGridView1.ColumnCount - 1
                    If DataGridView1.Columns(iKols).Visible = True Then
                        DataGridView1.Columns(iKols).Visible = False
                        Dim iRow As Integer
                        For iRow = 0 To ImportModule.SecondaryRows.Count - 1
                            If ImportModule.SecondaryRows.Item(iRow)(2) = True Then
                                If ImportModule.SecondaryRows.Item(iRow)(0) = UCase(DataGridView1.Columns(iKols).DataPropertyName) Then
                                    DataGridView1.Columns(iKols).DisplayIndex = ImportModule.SecondaryRows.Item(iRow)(1)
                                    DataGridView1.Columns(iKols).Visible = True
                                    Exit For
                                End If
                            End If
                        Next
                    End If
                Next
            End If
        Catch ex As Exception
            ' Any failure in loading, scaling or column setup is shown to the user and the grid
            ' keeps whatever state it reached.
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Filters DataGridView1 by case-insensitive substring match in the column of the current cell;
    ''' nothing happens without a current cell.
    ''' </summary>
    Private Sub admin_TxtEx(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not IsNothing(DataGridView1.CurrentCell) Then
            If Not TextBox1.Text.Trim = StringTable.DefaultString Then
                Dim iRow As Integer
                For iRow = 0 To DataGridView1.RowCount - 1
                    Try
                        ' A row whose cell has no value throws at ToString, and the empty Catch
                        ' leaves that row's visibility as it was.
                        DataGridView1.Rows(iRow).Visible =
                            IIf(
                                DataGridView1.Rows(iRow).Cells(DataGridView1.CurrentCell.ColumnIndex).Value.ToString _
                                    .ToUpper _
                                    .IndexOf(TextBox1.Text.ToUpper) > -1, True, False)
                    Catch
                    End Try
                Next
            Else
                ' An empty filter text only shows a message; CmdBut16_Click is what restores all
                ' rows.
                MsgBox(StringTable.LazyString1993)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clears the filter by making every row visible again.
    ''' </summary>
    Private Sub CmdBut16_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim iRow As Integer
        For iRow = 0 To DataGridView1.RowCount - 1
            Try
                DataGridView1.Rows(iRow).Visible = True
            Catch
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Same recount as RadioButton2_CheckedChanged, for DataGridView2 and GetLotDescTextBox with
    ''' LookupString17284 as the count prefix.
    ''' </summary>
    Private Sub RadioButton15_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim lCount As Integer = 0
        Dim str As String = StringTable.DefaultString
        Dim nRow As Integer
        For nRow = 0 To DataGridView2.RowCount - 1
            If DataGridView2(DataGridView2Column32.Name, nRow).Value = True Then
                str = DataGridView2(DataGridView2Column33.Name, nRow).Value.ToString.Trim
                lCount += 1
            End If
        Next
        If lCount > 1 Then
            GetLotDescTextBox.Text = StringTable.LookupString17284 & lCount
        ElseIf lCount > 0 Then
            GetLotDescTextBox.Text = str
        Else
            GetLotDescTextBox.Text = StringTable.DefaultString
        End If
        ComboBox8.Visible = False
        GetLotDescTextBox.Enabled = True
        GetLotDescTextBox.Focus()
    End Sub

    ''' <summary>
    ''' Same filter as admin_TxtEx, applied to DataGridView2 with TextBox5 as the search text.
    ''' </summary>
    Private Sub admin_TxtEx2(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not IsNothing(DataGridView2.CurrentCell) Then
            If Not TextBox5.Text.Trim = StringTable.DefaultString Then
                Dim iRow As Integer
                For iRow = 0 To DataGridView2.RowCount - 1
                    Try
                        DataGridView2.Rows(iRow).Visible =
                            IIf(
                                DataGridView2.Rows(iRow).Cells(DataGridView2.CurrentCell.ColumnIndex).Value.ToString _
                                    .ToUpper _
                                    .IndexOf(TextBox5.Text.ToUpper) > -1, True, False)
                    Catch
                    End Try
                Next
            Else
                MsgBox(StringTable.LazyString1993)
            End If
        End If
    End Sub

    Private Sub CmdBut17_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim iRow As Integer
        For iRow = 0 To DataGridView2.RowCount - 1
            Try
                DataGridView2.Rows(iRow).Visible = True
            Catch
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Unlike TextBox3_GotFocus this reloads the grid on every opening, so earlier ticks and
    ''' filters in DataGridView2 are discarded.
    ''' </summary>
    Private Sub TextBox4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        snu = True
        admin_SetDataGridKurash2()
        ComboBox8.Visible = True
        ComboBox8.BringToFront()
        GetLotDescTextBox.Enabled = False
        DataGridView2.Focus()
    End Sub

    ''' <summary>
    ''' Builds the query condition: the last HelpBox.HelpValues entry is added only when HelpBox has
    ''' text and FirstChoice is checked.
    ''' </summary>
    Private Sub admin_SetDataGridKurash2()
        Try
            Dim BBk As String = StringTable.DefaultString
            If Not HelpBox.Text.Trim = StringTable.DefaultString And FirstChoice.Checked Then
                ' An empty HelpValues array makes this index -1, and the exception ends up in the
                ' message box below.
                BBk = BBk & StringTable.LookupString17227 & HelpBox.HelpValues(HelpBox.HelpValues.Length - 1)
            End If
            ' The connector before LookupString17285 depends on whether a condition was already
            ' added, so the clause joins correctly in both cases.
            BBk += IIf(BBk.Trim = StringTable.DefaultString, StringTable.GetString1053, StringTable.GetString1052) & StringTable.LookupString17285
            DataHelpers.FillGrid(DataHelpers.Db.connectionString, StringTable.LookupString17286 & BBk & StringTable.QuerySuffix,
                DataGridView2)

            ' Preselects the first row's column 33 cell so keyboard selection starts at the top.
            If DataGridView2.RowCount > 0 Then DataGridView2(DataGridView2Column33.Name, 0).Selected = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub TextBox4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Space Then TextBox4_GotFocus(sender, e)
    End Sub

    ''' <summary>
    ''' Same toggle on snu as TextBox3_Click, but against GetLotDescTextBox's text.
    ''' </summary>
    Private Sub TextBox4_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If GetLotDescTextBox.Text.Trim = StringTable.DefaultString Then
                If Not snu Then
                    snu = True
                    TextBox4_GotFocus(sender, e)
                Else
                    snu = False
                End If
            End If
        Catch
        End Try
    End Sub

    Private Sub DataGridView2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                e.Handled = True
                ' Unlike DataGridView1_KeyDown this does not tick the row; the recount that
                ' follows overwrites this text from the existing ticks.
                GetLotDescTextBox.Text = DataGridView2.CurrentRow.Cells(DataGridView2Column33.Name).Value
                RadioButton15_CheckedChanged(sender, e)
            End If
        Catch
        End Try
    End Sub

    Private Sub DataGridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        DataHelpers.ProcessGridKey(sender, e.KeyCode)
    End Sub

    ''' <summary>
    ''' Ticks or unticks all rows, hidden ones included, and shows the count beside Label133 only
    ''' when ticking.
    ''' </summary>
    Private Sub CheckBox4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim chk As Integer = 0
        Dim nRow As Integer
        For nRow = 0 To DataGridView2.RowCount - 1
            DataGridView2(DataGridView2Column32.Name, nRow).Value = CheckBox4.Checked
            ' When checked this adds 1 per row, so a grid of 12 rows shows 12 in Label260.
            chk += IIf(CheckBox4.Checked, 1, 0)
        Next
        If CheckBox4.Checked Then
            Label260.Text = chk
            Label133.Visible = True
            Label260.Visible = True
        Else
            Label133.Visible = False
            Label260.Visible = False
        End If
    End Sub
End Class
End Namespace
