' Keeps a data entry form's totals in step with its line-item grid and typed values, and handles
' the panel, grid-key, delete and report buttons around it. Recalculate does the core work: in
' mode 0 it sums grid rows into the header boxes, and in other modes it derives tax splits from a
' taxable amount and rate; both paths then compute the derived amounts, rounding and grand total.
' OnModeChanged and OnNewRowClick change visibility or enabled state first and then call
' Recalculate, so the figures match the new layout. BuildSelectionText joins the documents for
' checked list rows and shares its output through ReportHelpers.OutputBuffer.
Imports mySWTOOL.melraRel
Imports App.Forms
Imports Localization

Namespace Reports
Partial Public Class DataEntryForm4
    Inherits Form

    ''' <summary>
    ''' The whole body runs inside a Try with an empty Catch, so a value that fails numeric
    ''' conversion stops the recalculation partway and leaves earlier boxes updated and later ones
    ''' unchanged.
    ''' </summary>
    Public Sub Recalculate()
        Try
            ' Mode index 0 takes the header totals from the grid rows, while any other index
            ' derives them from the typed amounts and tax rate.
            If Me.GetModeComboBox().SelectedIndex = 0 Then
                Dim sum07 As Double = 0
                Dim sum03 As Double = 0
                Dim sum05 As Double = 0
                Dim sum06 As Double = 0
                Dim sum09 As Double = 0
                Dim sum10 As Double = 0
                Dim sum11 As Double = 0
                Dim sum12 As Double = 0
                Dim sum13 As Double = 0
                Dim sum14 As Double = 0
                Dim taxSum As Double = 0
                ' The loop stops at RowCount - 2, so the last grid row is never summed; with
                ' RowCount 4 it reads rows 0 to 2, and with a single row every sum stays 0.
                For row As Integer = 0 To Me.GetGrid2().RowCount - 2
                    sum03 += Me.GetGrid2().Item(Me.GetColumn03().Name, row).Value
                    sum05 += Me.GetGrid2().Item(Me.GetColumn05().Name, row).Value
                    sum06 += Me.GetGrid2().Item(Me.GetColumn06().Name, row).Value
                    sum09 += Me.GetGrid2().Item(Me.GetColumn09().Name, row).Value
                    sum10 += Me.GetGrid2().Item(Me.GetColumn10().Name, row).Value
                    sum11 += Me.GetGrid2().Item(Me.GetColumn11().Name, row).Value
                    sum12 += Me.GetGrid2().Item(Me.GetColumn12().Name, row).Value
                    sum13 += Me.GetGrid2().Item(Me.GetColumn13().Name, row).Value
                    sum14 += Me.GetGrid2().Item(Me.GetColumn14().Name, row).Value
                    sum07 += Me.GetGrid2().Item(Me.GetColumn07().Name, row).Value
                    ' The per-row tax sum adds the same three columns as sum09, sum10 and sum11,
                    ' so the result equals their combined total.
                    taxSum += Me.GetGrid2().Item(Me.GetColumn09().Name, row).Value + Me.GetGrid2().Item(Me.GetColumn10().Name, row).Value + Me.GetGrid2().Item(Me.GetColumn11().Name, row).Value
                Next
                Me.GetMyTextBox8().Text = sum03
                Me.GetMyTextBox9().Text = sum05
                Me.GetTaxableTextBox().Text = sum06
                Me.GetHalfTaxTextBox2().Text = sum09
                Me.GetHalfTaxTextBox1().Text = sum10
                Me.GetFullTaxTextBox().Text = sum11
                ' The Then branch is empty, so when MyTextBox7 is zero and CodeTextBox is
                ' non-zero, the unit, price and quantity boxes keep their current values and do
                ' not take the grid sums.
                If (Me.GetMyTextBox7().Value() = 0 And Me.GetCodeTextBox().Value() <> 0) Then
                Else
                    Me.GetUnitTextBox().Text = sum12
                    Me.GetPriceTextBox().Text = sum13
                    Me.GetQuantityTextBox().Text = sum14
                End If
                ' This value is replaced two lines later by the sum of the three tax boxes, as
                ' read back through Value().
                Me.GetMyTextBox6().Text = taxSum
                Me.GetCodeTextBox().Text = sum07
                Me.GetMyTextBox6().Text = Me.GetFullTaxTextBox().Value() + Me.GetHalfTaxTextBox1().Value() + Me.GetHalfTaxTextBox2().Value()
                Me.GetTotalTextBox().Text = Me.GetTaxableTextBox().Value() + Me.GetMyTextBox6().Value()
                ' A zero amount leaves QuantityTextBox2 open for manual entry; any other amount
                ' locks it and fills it with that percentage of a base value.
                If Me.GetAmountTextBox().Value() = 0 Then
                    Me.GetQuantityTextBox2().Enabled = True
                Else
                    Me.GetQuantityTextBox2().Enabled = False
                    ' The row field decides the base: CommentTextBox when it matches the string
                    ' table entry, otherwise MyTextBox8. For example, a base of 2500 at an amount
                    ' of 4 gives 2500*4/100 = 100, rounded to whole units.
                    If RecordLoader.RowValues(RecordLoader.ColumnTen) = StringTable.GetString1018() Then
                        Me.GetQuantityTextBox2().Text = Math.Round(Me.GetCommentTextBox().Value() * Me.GetAmountTextBox().Value() / 100, 0)
                    Else
                        Me.GetQuantityTextBox2().Text = Math.Round(Me.GetMyTextBox8().Value() * Me.GetAmountTextBox().Value() / 100, 0)
                    End If
                End If
            Else
                ' Outside mode 0 the taxable amount is MyTextBox8 minus MyTextBox9, so 1000 - 100
                ' gives 900.
                Me.GetTaxableTextBox().Text = Me.GetMyTextBox8().Value() - Me.GetMyTextBox9().Value()
                ' At a zero rate the tax boxes keep whatever is in them; the enabling logic
                ' further down lets the user type them in that case when the mode is 1.
                If Me.GetTaxRateTextBox().Value() > 0 Then
                    ' Tax type index 2 puts the whole tax in the full box. Any other index splits
                    ' it equally into two half boxes by dividing by 200. For example, 900 at 18
                    ' gives 162 in the full box, or 81 in each half box.
                    If Me.GetTaxTypeComboBox().SelectedIndex = 2 Then
                        Me.GetFullTaxTextBox().Text = Math.Round(Me.GetTaxableTextBox().Value() * Me.GetTaxRateTextBox().Value() / 100, Me.GetFullTaxTextBox().DecimalsPlaces)
                        Me.GetHalfTaxTextBox1().Text = StringTable.DefaultText()
                        Me.GetHalfTaxTextBox2().Text = StringTable.DefaultText()
                    Else
                        Me.GetFullTaxTextBox().Text = StringTable.DefaultText()
                        Me.GetHalfTaxTextBox1().Text = Math.Round(Me.GetTaxableTextBox().Value() * Me.GetTaxRateTextBox().Value() / 200, Me.GetHalfTaxTextBox1().DecimalsPlaces)
                        Me.GetHalfTaxTextBox2().Text = Math.Round(Me.GetTaxableTextBox().Value() * Me.GetTaxRateTextBox().Value() / 200, Me.GetHalfTaxTextBox2().DecimalsPlaces)
                    End If
                End If

                Me.GetMyTextBox6().Text = Me.GetFullTaxTextBox().Value() + Me.GetHalfTaxTextBox1().Value() + Me.GetHalfTaxTextBox2().Value()
                Me.GetTotalTextBox().Text = Me.GetTaxableTextBox().Value() + Me.GetMyTextBox6().Value()
                ' CodeTextBox is recomputed only when MyTextBox7 is non-zero, as that percentage
                ' of the taxable amount; for example, 900 at 2 gives 18. At zero it keeps its
                ' current value.
                If Not Me.GetMyTextBox7().Value() = 0 Then Me.GetCodeTextBox().Text = Math.Round(Me.GetTaxableTextBox().Value() * Me.GetMyTextBox7().Value() / 100, Me.GetCodeTextBox().DecimalsPlaces)
                ' The same full-or-split rule is applied to CodeTextBox using the tax rate. For
                ' example, 18 at 18 gives 3.24 in QuantityTextBox, or 1.62 each in the price and
                ' unit boxes.
                If Me.GetTaxTypeComboBox().SelectedIndex = 2 Then
                    Me.GetQuantityTextBox().Text = Math.Round(Me.GetCodeTextBox().Value() * Me.GetTaxRateTextBox().Value() / 100, Me.GetQuantityTextBox().DecimalsPlaces)
                    Me.GetPriceTextBox().Text = StringTable.DefaultText()
                    Me.GetUnitTextBox().Text = StringTable.DefaultText()
                Else
                    Me.GetQuantityTextBox().Text = StringTable.DefaultText()
                    Me.GetPriceTextBox().Text = Math.Round(Me.GetCodeTextBox().Value() * Me.GetTaxRateTextBox().Value() / 200, Me.GetPriceTextBox().DecimalsPlaces)
                    Me.GetUnitTextBox().Text = Math.Round(Me.GetCodeTextBox().Value() * Me.GetTaxRateTextBox().Value() / 200, Me.GetUnitTextBox().DecimalsPlaces)
                End If
                Me.GetReasonTextBox().Text = Me.GetCommentTextBox().Value() + Me.GetCountTextBox().Value() + Me.GetSearchTextBox().Value()
                If Me.GetAmountTextBox().Value() = 0 Then
                    Me.GetQuantityTextBox2().Enabled = True
                Else
                    Me.GetQuantityTextBox2().Enabled = False
                    ' In this mode the base for QuantityTextBox2 is always CommentTextBox, unlike
                    ' mode 0, where a row field chooses the base.
                    Me.GetQuantityTextBox2().Text = Math.Round(Me.GetCommentTextBox().Value() * Me.GetAmountTextBox().Value() / 100, 0)
                End If
            End If
            ' From here both modes share the same steps. NameTextBox is the taxable amount net of
            ' the CodeTextBox deduction.
            Me.GetNameTextBox().Text = Me.GetTaxableTextBox().Value() - Me.GetCodeTextBox().Value()
            If Me.GetTaxTypeComboBox().SelectedIndex = 2 Then
                ' The full tax box is editable only in mode 1 with a zero rate, which is the one
                ' case where nothing above computes it.
                Me.GetFullTaxTextBox().Enabled = Me.GetModeComboBox().SelectedIndex = 1 And Me.GetTaxRateTextBox().Value() = 0
                Me.GetHalfTaxTextBox1().Enabled = False : Me.GetHalfTaxTextBox2().Enabled = False
                ' Under tax type 2 the whole MyTextBox5 * Weight / 100 goes to ReferenceTextBox,
                ' the two split boxes are cleared, and MyTextBox4 copies the single amount.
                Me.GetReferenceTextBox().Text = Math.Round(Me.GetMyTextBox5().Value() * Me.GetWeightTextBox().Value() / 100, Me.GetReferenceTextBox().DecimalsPlaces)
                Me.GetLotTextBox().Text = StringTable.DefaultText()
                Me.GetBatchTextBox().Text = StringTable.DefaultText()
                Me.GetMyTextBox4().Text = Me.GetReferenceTextBox().Value()
            Else
                Me.GetFullTaxTextBox().Enabled = False
                Me.GetHalfTaxTextBox1().Enabled = Me.GetModeComboBox().SelectedIndex = 1 And Me.GetTaxRateTextBox().Value() = 0
                Me.GetHalfTaxTextBox2().Enabled = Me.GetModeComboBox().SelectedIndex = 1 And Me.GetTaxRateTextBox().Value() = 0
                Me.GetReferenceTextBox().Text = StringTable.DefaultText()
                ' For other tax types the same product is halved into the lot and batch boxes, and
                ' MyTextBox4 holds their rounded sum.
                Me.GetLotTextBox().Text = Math.Round(Me.GetMyTextBox5().Value() * Me.GetWeightTextBox().Value() / 200, Me.GetLotTextBox().DecimalsPlaces)
                Me.GetBatchTextBox().Text = Math.Round(Me.GetMyTextBox5().Value() * Me.GetWeightTextBox().Value() / 200, Me.GetBatchTextBox().DecimalsPlaces)
                Me.GetMyTextBox4().Text = Math.Round(Me.GetLotTextBox().Value() + Me.GetBatchTextBox().Value(), Me.GetMyTextBox4().DecimalsPlaces)
            End If
            ' Each of these three lines nets a tax box against its matching deduction box and adds
            ' its weight-based box. For example, a full tax of 162, a quantity of 3.24 and a
            ' reference of 5 give 163.76.
            Me.GetDescriptionTextBox().Text = Me.GetFullTaxTextBox().Value() - Me.GetQuantityTextBox().Value() + Me.GetReferenceTextBox().Value()
            Me.GetSupplierTextBox().Text = Me.GetHalfTaxTextBox1().Value() - Me.GetPriceTextBox().Value() + Me.GetLotTextBox().Value()
            Me.GetRemarkTextBox().Text = Me.GetHalfTaxTextBox2().Value() - Me.GetUnitTextBox().Value() + Me.GetBatchTextBox().Value()
            Dim total As Double = 0
            total += Me.GetNameTextBox().Value()
            total += Me.GetMyTextBox5().Value()
            total += Me.GetDescriptionTextBox().Value() + Me.GetSupplierTextBox().Value() + Me.GetRemarkTextBox().Value()
            ' Rounding index 4 lets the user type the adjustment. Every other index computes it
            ' from the running total with ApplyRounding and writes it into the box, which is then
            ' locked.
            If Me.GetRoundingComboBox().SelectedIndex = 4 Then
                Me.GetRoundingTextBox().Enabled = True
            Else
                Me.GetRoundingTextBox().Enabled = False
                Me.GetRoundingTextBox().Text = ToolModule.ConvTextToDecimal(Me.ApplyRounding(total, Me.GetRoundingComboBox().SelectedIndex), Me.GetRoundingTextBox().DecimalsPlaces, False, False)
            End If
            ' The adjustment is added after it has been set, so the grand total is the running
            ' total plus either the typed or the computed rounding.
            total += Me.GetRoundingTextBox().Value()
            Me.GetGrandTotalTextBox().Text = ToolModule.ConvTextToDecimal(total, Me.GetGrandTotalTextBox().DecimalsPlaces, False, False)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The content and tool panels swap only when the row field matches the string table entry; the
    ''' totals panel is hidden only in mode 1.
    ''' </summary>
    Private Sub OnModeChanged(ByVal sender As Object, ByVal e As EventArgs)
        If RecordLoader.RowValues(RecordLoader.ColumnTen) = StringTable.GetString1018() Then
            Me.GetContentPanel().Visible = IIf(Me.GetModeComboBox().SelectedIndex = 1, True, False) : Me.GetToolPanel().Visible = IIf(Me.GetModeComboBox().SelectedIndex = 0, True, False)
        End If
        Me.GetTotalsPanel().Visible = IIf(Me.GetModeComboBox().SelectedIndex = 1, False, True)
        ' In this single-line If, each colon-separated statement up to Else belongs to Then. Mode
        ' 0 locks MyTextBox8 and MyTextBox9, which it fills from grid sums, and hides the tax rate
        ' and forces it to 0. Other modes unlock and show them again.
        If Me.GetModeComboBox().SelectedIndex = 0 Then Me.GetMyTextBox8().Enabled = False : Me.GetMyTextBox9().Enabled = False : Me.GetTaxRateTextBox().Visible = False : Me.GetTaxRateLabel().Visible = False : Me.GetTaxRateTextBox().Text = 0 Else Me.GetMyTextBox8().Enabled = True : Me.GetMyTextBox9().Enabled = True : Me.GetTaxRateTextBox().Visible = True : Me.GetTaxRateLabel().Visible = True
        Me.Recalculate()
    End Sub

    Private Sub OnSettingsChanged(ByVal sender As Object, ByVal e As EventArgs)
        Me.LoadLinkedDetails()
    End Sub

    Private Sub OnResetRequested(ByVal sender As Object, ByVal e As EventArgs)
        Me.RefreshDetails()
    End Sub

    ''' <summary>
    ''' The grid panel is closed only after totals are refreshed. The first and second boxes and the
    ''' reset and refresh buttons are re-enabled only when the grid has at most one row.
    ''' </summary>
    Private Sub OnNewRowClick(ByVal sender As Object, ByVal e As EventArgs)
        Me.Recalculate()
        If Me.GetGrid2().RowCount <= 1 Then Me.GetFirstTextBox().Enabled = True : Me.GetSecondTextBox().Enabled = True : Me.GetResetButton().Enabled = True : Me.GetRefreshButton().Enabled = True
        Me.GetPanel2().Visible = False : Me.GetMainPanel().Enabled = True : Me.GetMyTextBox7().Focus()
    End Sub

    Private Sub OnPanelOpened(ByVal sender As Object, ByVal e As EventArgs)
        ' This is the opposite of OnNewRowClick: the grid panel is shown in front and the main
        ' panel is disabled until that panel closes.
        Me.GetPanel2().Visible = True : Me.GetPanel2().BringToFront() : Me.GetMainPanel().Enabled = False : Me.GetGrid2().Focus()
    End Sub

    Private Sub OnGridKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If Me.GetGrid2().Rows.Count > 0 Then
            Try
                ' Marking Enter as handled stops the grid's default Enter handling, and the key is
                ' routed to EditCurrentCell instead. Any error raised there is ignored.
                If e.KeyCode = Keys.Enter Then e.Handled = True : EditCurrentCell()
            Catch ex As Exception

            End Try
        End If
    End Sub

    Private Sub EditCurrentCell()
        ' The auto-advance flag is set on every Enter press before the column is checked.
        Me._autoAdvanceEnabled = True
        ' Only the code column opens the lookup panel. In any other column the grid gets focus and
        ' a fixed keystroke string is sent to it.
        If Me.GetGrid2().CurrentCell.ColumnIndex = Me.GetCodeColumn().Index Then
            Me.GetPanel1().Visible = True : Me.GetPanel1().BringToFront()
            ' A positive Column24 value selects the matching lookup row through
            ' DataHelpers.SelectMatchingRow. The grid is then reassigned through SetGrid1.
            If Me.GetGrid2().CurrentRow.Cells(Me.GetColumn24().Name).Value > 0 Then
                Dim lookupGrid As DataGridView = Me.GetGrid1()
                DataHelpers.SelectMatchingRow(lookupGrid, Me.GetGrid1().Columns(Me.GetColumn1().Name).Index, Me.GetGrid1().Columns(Me.GetColumn6().Name).Index, Me.GetGrid2().CurrentRow.Cells(Me.GetColumn24().Name).Value)
                Me.SetGrid1(lookupGrid)
            Else
                If Me.GetGrid1().RowCount > 0 Then
                    If Me.GetGrid2().CurrentRow.Index = Me.GetGrid2().RowCount - 1 Then
                        ' Adding a row raises RowCount by one, so RowCount - 2 points back at the
                        ' row that was last before the addition, and its code cell is selected.
                        Me.GetGrid2().Rows.Add(1)
                        Me.GetGrid2().Item(Me.GetCodeColumn().Name, Me.GetGrid2().RowCount - 2).Selected = True
                    Else
                        Me.GetGrid1().Item(Me.GetColumn1().Name, 0).Selected = True
                    End If
                End If

            End If
            Me.GetGrid1().Focus()
        Else
            Me.GetGrid2().Focus()
            SendKeys.Send(StringTable.CachedText1446())
        End If
    End Sub

    Private Sub OnDeleteClick(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Me.GetGrid2().Focus()
            ' Deletion needs two Yes answers, and both prompts default to No through
            ' DefaultButton2. UpdateButtonStates runs only after a row is actually removed.
            If (MsgBox(StringTable.LocalizedText7586(), MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, StringTable.CachedText1255())) = MsgBoxResult.Yes Then
                If (MsgBox(StringTable.CachedText1256(), MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, StringTable.CachedText1255())) = MsgBoxResult.Yes Then
                    Me.GetGrid2().Rows.RemoveAt(Me.GetGrid2().CurrentRow.Index)
                    Me.UpdateButtonStates()
                End If
            End If
        Catch ex As Exception
        End Try
        ' Focus returns to the grid whether or not the delete succeeded or raised an error.
        Me.GetGrid2().Focus()
    End Sub

    Private Sub OnExitClick(ByVal sender As Object, ByVal e As EventArgs)
        Me.Close()
    End Sub

    Private Sub OnCancelClick(ByVal sender As Object, ByVal e As EventArgs)
        ' Cancel and Close both just rerun RunSearch.
        Me.RunSearch()
    End Sub

    Private Sub OnOpenDetailClick(ByVal sender As Object, ByVal e As EventArgs)
        Me.Hide()
        ' The form hides itself and marks the viewer as opened from here. The viewer is shown
        ' before its options and dates are set, and the last help value is passed as the account.
        My.Forms.ReportViewerForm.OpenedFromDetail = True : My.Forms.ReportViewerForm.SourceFormId = My.Forms.ReportViewerForm.DefaultSourceFormId
        My.Forms.ReportViewerForm.Show() : My.Forms.ReportViewerForm.GetDateRangeOption().Checked = True : My.Forms.ReportViewerForm.GetAccountOption().Checked = True : My.Forms.ReportViewerForm.GetFromDate().Text = Me.GetStartDate().Text
        My.Forms.ReportViewerForm.GetToDate().Text = Me.GetEndDate().Text : My.Forms.ReportViewerForm.GetAccountHelpBox().SetHelpValue(Me.GetHelpBox1().HelpValues(Me.GetHelpBox1().HelpValues.Length - 1))
        My.Forms.ReportViewerForm.GetDetailOption().Checked = True : My.Forms.ReportViewerForm.ShowReport(sender, e)
    End Sub

    Private Sub OnDetailCancelClick(ByVal sender As Object, ByVal e As EventArgs)
        Me.GetFooterPanel().Visible = False : Me.GetListPanel().Enabled = True : Me.GetListGrid().Focus()
    End Sub

    Private Sub OnCloseClick(ByVal sender As Object, ByVal e As EventArgs)
        Me.RunSearch()
    End Sub

    Private Sub OnDetailOpenClick(ByVal sender As Object, ByVal e As EventArgs)
        ' Category index 1 opens the footer panel, seeding both dates from the same list column
        ' and the help box from another column. Any other category opens the report form through
        ' slot 48.
        If (Me.GetCategoryComboBox().SelectedIndex = 1) Then
            Me.GetListPanel().Enabled = False : Me.GetFooterPanel().Visible = True : Me.GetFooterPanel().BringToFront()
            Me.GetStartDate().Text = Me.GetListGrid().CurrentRow.Cells(StringTable.LazyString1949()).Value : Me.GetEndDate().Text = Me.GetListGrid().CurrentRow.Cells(StringTable.LazyString1949()).Value
            Me.GetHelpBox1().SetHelpValue(Me.GetListGrid().CurrentRow.Cells(StringTable.StringAt6493()).Value) : Me.GetStartDate().Focus()
        Else
            ReportHelpers.ShowReportForm(ReportHelpers.Slot48, Me, True, False, False)
        End If
    End Sub

    ''' <summary>
    ''' The function returns False only when nothing is checked and the user declines to use the
    ''' current row; in that case both the text and the shared buffer are cleared.
    ''' </summary>
    Public Function BuildSelectionText() As Boolean
        Dim selectionText As String = StringTable.DefaultText()
        Dim selectedCount As Integer = 0
        ReportHelpers.OutputBuffer = StringTable.DefaultText()
        For row As Integer = 0 To Me.GetListGrid().RowCount - 1
            Try
                If Me.GetListGrid().Item(Me.GetCheckBoxColumn29().Name, row).Value Then
                    ' The counter cycles 1, 2, 1, 2 and so on. DefaultSlot is inserted before the
                    ' 3rd, 5th, 7th and later checked rows, which splits the output into pairs.
                    If selectedCount = 2 Then
                        selectedCount = 1
                        selectionText += ReportHelpers.DefaultSlot
                    Else
                        selectedCount += 1
                    End If
                    selectionText &= Me.BuildDocument(row)
                End If
            Catch ex As Exception
                ' A failing row reports its index and the loop moves on to the next row.
                MsgBox(Err.Description, MsgBoxStyle.Critical, StringTable.GetCachedString7870() & row)
            End Try
        Next
        If selectedCount = 0 Then
            If MsgBox(StringTable.Text19458(), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ' After a Yes with no current row, the text stays empty and the function still
                ' returns True.
                If Me.GetListGrid().CurrentRow IsNot Nothing Then selectionText &= Me.BuildDocument(Me.GetListGrid().CurrentRow.Index)
            Else
                selectionText = StringTable.DefaultText()
                ReportHelpers.OutputBuffer = StringTable.DefaultText()
                Return False
            End If
        End If
        If My.Forms.PrintSettingsForm.GetAppendSummaryCheckBox().Checked And selectionText.Trim() <> StringTable.DefaultText() Then
            ' When the summary option is on and text exists, the part of OutputBuffer starting at
            ' a marker string is appended, and the combined text replaces the buffer.
            selectionText = selectionText & StringTable.CachedText1528() & ReportHelpers.OutputBuffer.Substring(ReportHelpers.OutputBuffer.IndexOf(StringTable.GetCachedString7872()))
            ReportHelpers.OutputBuffer = selectionText
        End If
        Return True
    End Function

End Class
End Namespace
