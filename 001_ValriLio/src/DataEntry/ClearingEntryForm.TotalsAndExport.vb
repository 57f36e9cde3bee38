' Recalculates the form's totals from the detail grid, switches the form between grid-driven
' detail mode and manual entry, and builds report text from the checked item rows.
' RecalculateTotals is the shared step, called by the recalculate handler and by the price popup's
' reset button. In detail mode it overwrites five cost boxes from grid sums, so ToggleOptionFields
' locks and greys those boxes while that mode is on. The price popup is a round trip:
' OnShowPanelClicked copies the price out and OnResetClicked copies it back. TrySaveSelectedRows
' assembles text into the shared ReportHelpers.OutputBuffer.
Namespace DataEntry
Partial Public Class ClearingEntryForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every cell goes through Val, so blank or non-numeric text counts as 0 instead of throwing.
    ''' The sums start from zero on each call, so repeated calls do not accumulate.
    ''' </summary>
    Private Sub RecalculateTotals()
        Dim klm = 0
        Dim columnSums(10) As Double
        _totalAmount = 0

        For klm = 0 To DetailGrid.Rows.Count - 1
            columnSums(1) +=
                Val(DetailGrid.Item(GetGridColumn42.Name, klm).Value)
            columnSums(7) +=
                Val(DetailGrid.Item(GetGridColumn44.Name, klm).Value)
            columnSums(8) +=
                Val(DetailGrid.Item(GetGridColumn45.Name, klm).Value)
            columnSums(9) +=
                Val(DetailGrid.Item(GetGridColumn36.Name, klm).Value)
            _totalAmount +=
                   Val(DetailGrid.Item(GetGridColumn35.Name, klm).Value)

        Next
        ' The five cost boxes are overwritten with column sums only in detail mode. Otherwise they
        ' keep what the user typed, which is why ToggleOptionFields disables them while this box
        ' is checked.
        If DetailModeCheckBox.Checked = True Then
            For klm = 0 To DetailGrid.Rows.Count - 1
                columnSums(2) +=
                Val(DetailGrid.Item(GetGridColumn37.Name, klm).Value)
                columnSums(3) +=
                Val(DetailGrid.Item(GetGridColumn39.Name, klm).Value)
                columnSums(4) +=
                Val(DetailGrid.Item(GetGridColumn38.Name, klm).Value)
                columnSums(5) +=
                Val(DetailGrid.Item(GetGridColumn40.Name, klm).Value)
                columnSums(6) +=
                Val(DetailGrid.Item(GetGridColumn41.Name, klm).Value)

            Next
            TotalTextBox.Text = columnSums(2)
            QuantityTextBox.Text = columnSums(3)
            PriceTextBox.Text = columnSums(4)
            AmountTextBox.Text = columnSums(5)
            NoteTextBox.Text = columnSums(6)
        End If


        ' The subtotal adds the five boxes whether their values came from the grid or were typed
        ' in.
        SubtotalTextBox.Text = TotalTextBox.Value +
            QuantityTextBox.Value +
            PriceTextBox.Value +
            AmountTextBox.Value +
            NoteTextBox.Value

        GrossTotalTextBox.Text = columnSums(1)
        Try
            ' Scales the column 36 sum by gross over the column 35 total: sums of 50, 200 and 400
            ' give 50 * 200 / 400 = 25. When the column 35 total is zero, the box keeps its
            ' previous value. Math.Round with zero digits rounds halves to even, so 2.5 becomes 2.
            If _totalAmount <> 0 Then
                ThirdEntryTextBox.Text = Math.Round(columnSums(9) * GrossTotalTextBox.Value / _totalAmount, 0)
            End If
        Catch
        End Try
        ' Net reads ThirdEntryTextBox, so it must come after the proportional step above.
        NetTextBox.Text = ThirdEntryTextBox.Value - SubtotalTextBox.Value
        GetDetailsTextBox.Text = TargetTextBox.Value - GrossTotalTextBox.Value
        ' A positive net of 1000 at a rate of 5 gives 50. If net is positive but the rate is zero,
        ' the rate amount keeps its old value. A zero or negative net forces it to 0.
        If NetTextBox.Value > 0 Then
            If Not RateTextBox.Value = 0 Then
                RateAmountTextBox.Text = Math.Round(NetTextBox.Value * RateTextBox.Value / 100, 0)
            End If
        Else
            RateAmountTextBox.Text = 0

        End If


    End Sub

    ''' <summary>
    ''' Every visibility, enabled and colour setting is derived from the checkbox's current state,
    ''' so running this again simply reapplies the same layout.
    ''' </summary>
    Private Sub ToggleOptionFields(sender As Object, e As EventArgs)
        GetGridColumn37.Visible() = DetailModeCheckBox.Checked()
        GetGridColumn38.Visible() = DetailModeCheckBox.Checked()
        GetGridColumn39.Visible() = DetailModeCheckBox.Checked()
        GetGridColumn40.Visible() = DetailModeCheckBox.Checked()
        GetGridColumn41.Visible() = DetailModeCheckBox.Checked()
        GetGridColumn44.Visible() = DetailModeCheckBox.Checked()

        TotalTextBox.Enabled = Not DetailModeCheckBox.Checked()
        PopupPriceTextBox.Enabled = Not DetailModeCheckBox.Checked()
        QuantityTextBox.Enabled = Not DetailModeCheckBox.Checked()
        AmountTextBox.Enabled = Not DetailModeCheckBox.Checked()
        NoteTextBox.Enabled = Not DetailModeCheckBox.Checked()

        If DetailModeCheckBox.Checked() = True Then
            TotalTextBox.BackColor() = Color.Gainsboro()
            PopupPriceTextBox.BackColor() = Color.Gainsboro()
            QuantityTextBox.BackColor() = Color.Gainsboro()
            AmountTextBox.BackColor() = Color.Gainsboro()
            NoteTextBox.BackColor() = Color.Gainsboro()
        Else
            TotalTextBox.BackColor() = Color.White()
            PopupPriceTextBox.BackColor() = Color.White()
            QuantityTextBox.BackColor() = Color.White()
            AmountTextBox.BackColor() = Color.White()
            NoteTextBox.BackColor() = Color.White()
        End If
    End Sub

    Private Sub OnRecalculateRequested(sender As Object, e As EventArgs)
        RecalculateTotals()
    End Sub

    Private Sub OnKeyDownLogged(sender As Object, e As KeyEventArgs)
        App.Forms.DataHelpers.HandleKeyNavigation(sender, e.KeyCode)
    End Sub

    Private Sub OnRefreshClicked(sender As Object, e As EventArgs)
        LoadRows()
    End Sub

    ''' <summary>
    ''' Seeds the popup with the current price before showing it, so the user edits a copy that only
    ''' returns through OnResetClicked.
    ''' </summary>
    Private Sub OnShowPanelClicked(sender As Object, e As EventArgs)
        PopupPriceTextBox.Text = PriceTextBox.Value
        PricePopupPanel.BringToFront()
        PricePopupInput.Focus()
    End Sub

    ''' <summary>
    ''' Recalculates after copying the price back so subtotal, net and rate amount reflect it before
    ''' focus moves to quantity.
    ''' </summary>
    Private Sub OnResetClicked(sender As Object, e As EventArgs)
        PriceTextBox.Text = PopupPriceTextBox.Value
        Call RecalculateTotals()
        QuantityTextBox.Focus()
    End Sub

    Private Sub OnExportClicked(sender As Object, e As EventArgs)
        App.Forms.ReportHelpers.ShowReportForm(App.Forms.ReportHelpers.Slot49, Me, True, False, False)
    End Sub

    Public Function TrySaveSelectedRows() As Boolean
        Dim kq = Localization.StringTable.GetDefaultString()
        Dim daw = 0

        Dim klm = 0

        ' The shared buffer is reset before collection, so a run that returns False also leaves it
        ' reset.
        App.Forms.ReportHelpers.OutputBuffer = Localization.StringTable.GetDefaultString()
        For klm = 0 To ItemsGrid.RowCount - 1
            Try
                If CBool(ItemsGrid.Item(GetSelectColumn.Name, klm).Value) Then
                    ' daw records that an entry was already added, so DefaultSlot goes only
                    ' between entries: three checked rows give text, slot, text, slot, text.
                    If daw = 1 Then
                        kq += App.Forms.ReportHelpers.DefaultSlot
                    End If
                    daw = 1
                    kq += BuildReportText(klm)
                End If
            Catch
                MsgBox(Err.Description, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, Localization.StringTable.GetCachedString7870() & klm)
            End Try
        Next

        ' With no row checked, the user may fall back to the current row. Declining, or having no
        ' current row, clears the buffer and returns False.
        If daw = 0 Then
            If MsgBox(Localization.StringTable.GetString19895(), vbYesNo) = vbYes AndAlso ItemsGrid.CurrentRow IsNot Nothing Then
                kq &= BuildReportText(ItemsGrid.CurrentRow.Index)
            Else
                kq = Localization.StringTable.GetDefaultString()
                App.Forms.ReportHelpers.OutputBuffer = Localization.StringTable.GetDefaultString()
                Return False
            End If
        End If


        ' When the main form's append box is checked and the trimmed text differs from the default
        ' string, this appends CachedText1528 and the part of OutputBuffer starting at the
        ' GetCachedString7872 marker, then stores the result in OutputBuffer. Otherwise the buffer
        ' is left as reset, and True is still returned.
        If App.Forms2.MainForm.Instance.AppendSummaryCheckBox.Checked = True And kq.Trim() <> Localization.StringTable.GetDefaultString() Then
            kq += Localization.StringTable.CachedText1528() + App.Forms.ReportHelpers.OutputBuffer.Substring(App.Forms.ReportHelpers.OutputBuffer.IndexOf(Localization.StringTable.GetCachedString7872()))
            App.Forms.ReportHelpers.OutputBuffer = kq

        End If
        Return True

    End Function


End Class
End Namespace
