' Drives a report search form: on load it hides itself, points its list panels and lookup box at
' data files, fills the grids and shows the form again. Keyboard handlers and radio buttons steer
' it, and HandleBackNavigation closes whichever panel is open before the form itself.
' BuildFilterDescription reads the same controls and turns the chosen filters into one text,
' storing both dates in _filterTexts as it goes. AddAmountRows appends a balancing row and a total
' row to ResultGrid from a two-slot amounts array.
Imports App.Forms
Imports DataEntry
Imports Localization.StringTable

Namespace Reports
Partial Public Class SearchForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents BatchQtyColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BatchDestinationNoColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BatchInvoiceNoColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BatchGoodsColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BatchSerialColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BatchCaption As System.Windows.Forms.Label
    Friend WithEvents BatchLabel As System.Windows.Forms.Label
    Friend WithEvents PrintDateCheck As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Runs as the form closes and hands input back to the main form: its lookup panel is shown,
    ''' the lookup combo box drops down and the lookup button gets the focus.
    ''' </summary>
    Private Sub RestoreLookupFocus(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
        App.Forms2.MainForm.Instance.LookupPanel.Visible = True
        App.Forms2.MainForm.Instance.LookupComboBox.ShowDropDown()
        App.Forms2.MainForm.Instance.LookupButton.Select()
    End Sub

    ''' <summary>
    ''' F8 acts as the cancel button and F10 opens the report. Escape or Alt+F4 is marked handled
    ''' and goes through HandleBackNavigation, so an open panel closes before the form does.
    ''' </summary>
    Private Sub HandleShortcutKeys(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.F8 Then
            CancelButton.PerformClick()
        ElseIf e.KeyCode = Keys.F10 Then
            OnOpenReportClick(sender, e)
        ElseIf e.KeyCode = Keys.Escape Or (e.Alt And e.KeyCode = Keys.F4) Then
            e.Handled = True
            HandleBackNavigation(sender, e)
        End If
    End Sub

    Private Sub OnFormLoad(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

            ' The form stays hidden while it is set up and is shown again only at the end of this
            ' Try block; if a step throws, the message box appears and that Show call is never
            ' reached.
            Me.Hide()


            DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)

            ConsignmentListPanel.DbSourceFile = DataHelpers.CurrentPath & StringAt7164()
            ScreenScaler.ScaleGridColumns(ConsignmentGrid, -1)


            ' RunSearch runs before the custom-field headers below are set, so those header and
            ' visibility settings are applied last.
            RunSearch()


            ConsignmentGrid.Columns(StringAt7096()).HeaderText = ImportModule.RecordValues(ImportModule.CustomField1Key)
            ConsignmentGrid.Columns(StringAt7102()).HeaderText = ImportModule.RecordValues(ImportModule.CustomField2Key)

            ' A custom field with no configured caption hides its column; for example, an empty
            ' CustomField2 caption hides the StringAt7102 column.
            ConsignmentGrid.Columns(StringAt7096()).Visible = IIf(ImportModule.RecordValues(ImportModule.CustomField1Key) = EmptyText(), False, True)
            ConsignmentGrid.Columns(StringAt7102()).Visible = IIf(ImportModule.RecordValues(ImportModule.CustomField2Key) = EmptyText(), False, True)

            BatchLabel.Text = ImportModule.RecordValues(ImportModule.CustomField1Key)


            ScreenScaler.ScaleGridColumns(ResultGrid, -1)


            GridPanel.DbSourceFile = DataHelpers.CurrentPath & GetCachedText12601()
            HeaderListPanel.DbSourceFile = DataHelpers.CurrentPath & GetString1020()


            LoadGridData()


            HelpBox.DbSourcePath = DataHelpers.BasePath


            ' The layout mode picks one of two help-box layouts. Within each branch the names,
            ' widths and header texts must have the same length: ten entries in the first branch
            ' and nine in the second.
            If ImportModule.RecordValues(ImportModule.LayoutModeKey) = GetString1018() Then

                HelpBox.DbFieldNames = New String() {FieldText1(), StringAt6581(), FieldText2(), GetString4094(), GetStringSlot2474(), FieldText3(), FieldText4(), FieldText5(), FieldText6(), FieldText7()}


                ' Widths are multiplied by ScaleFactor and truncated by CInt, so 140 at a factor
                ' of 1.25 becomes 175. The literal 1 entries are not scaled and give columns one
                ' pixel wide.
                HelpBox.DbFieldWidth = New Integer() {CInt(140 * DataHelpers.ScaleFactor), CInt(60 * DataHelpers.ScaleFactor), CInt(60 * DataHelpers.ScaleFactor), CInt(50 * DataHelpers.ScaleFactor), CInt(50 * DataHelpers.ScaleFactor), CInt(50 * DataHelpers.ScaleFactor), CInt(100 * DataHelpers.ScaleFactor), 1, 1, CInt(15 * DataHelpers.ScaleFactor)}


                HelpBox.DbGridHeadText = New String() {CachedString15135(), LookupString17161(), HeaderText1(), StringAt7214(), LookupString17162(), FieldText5(), FieldText4(), FieldText5(), FieldText6(), FieldText7()}
            Else


                HelpBox.DbFieldNames = New String() {FieldText1(), FieldText2(), FieldText3(), GetString4094(), GetStringSlot2474(), FieldText4(), FieldText5(), FieldText6(), FieldText7()}


                ' Here the last three columns get the unscaled width of 1, and the first column is
                ' widened to 350.
                HelpBox.DbFieldWidth = New Integer() {CInt(350 * DataHelpers.ScaleFactor), CInt(75 * DataHelpers.ScaleFactor), CInt(80 * DataHelpers.ScaleFactor), CInt(50 * DataHelpers.ScaleFactor), CInt(50 * DataHelpers.ScaleFactor), CInt(100 * DataHelpers.ScaleFactor), 1, 1, 1}


                HelpBox.DbGridHeadText = New String() {CachedString15135(), HeaderText1(), FieldText5(), StringAt7214(), LookupString17162(), FieldText4(), FieldText5(), FieldText6(), FieldText7()}
            End If


            EndDate.Text = DateHelper.FormatDate(DataHelpers.PeriodStart, True)
            StartDate.Text = DateHelper.FormatDate(DataHelpers.PeriodEnd, True)


            CustomField1Column.HeaderText = ImportModule.RecordValues(ImportModule.CustomField1Key)
            CustomField2Column.HeaderText = ImportModule.RecordValues(ImportModule.CustomField2Key)


            CustomField1Column.Visible = IIf(ImportModule.RecordValues(ImportModule.CustomField1Key) = EmptyText(), False, True)
            CustomField2Column.Visible = IIf(ImportModule.RecordValues(ImportModule.CustomField2Key) = EmptyText(), False, True)


            ' The main form's caption shows this form's title text.
            App.Forms2.MainForm.Instance.CaptionLabel.Text = TitleLabel.Text

            For columnIndex As Integer = 0 To ResultGrid.ColumnCount - 1
                ' Sorting is turned off on every result column, so clicking a header cannot
                ' reorder the rows that AddAmountRows appends in sequence.
                ResultGrid.Columns(columnIndex).SortMode = DataGridViewColumnSortMode.NotSortable
            Next

            MyBase.Show()

            SecondRadioButton.Focus()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Checks run in a fixed order: the consignment list, then the header list, then the grid
    ''' panel. Only the first visible panel is handled, and the form closes only when none of them
    ''' is showing.
    ''' </summary>
    Private Sub HandleBackNavigation(ByVal sender As Object, ByVal e As System.EventArgs)
        If ConsignmentListPanel.Visible = True Then
            UpdateSecondSelectionText(sender, e)
        ElseIf HeaderListPanel.Visible = True Then
            UpdateSelectionText(sender, e)
        ElseIf GridPanel.Visible = True Then
            ' Hiding the grid panel brings the toolbar back to the front and returns focus to
            ' ConfirmButton.
            GridPanel.Visible = False
            ToolbarPanel.Visible = True
            ToolbarPanel.BringToFront()
            ConfirmButton.Focus()
        Else
            Close()
        End If

    End Sub

    Private Sub OnResetClick(ByVal sender As Object, ByVal e As System.EventArgs)
        PopulateGrid()
    End Sub

    Private Sub OnOpenReportClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try

            ' The report id comes from ReportHelpers.Slot57, and the form passes itself as the
            ' owner of the report form.
            Dim reportId As Integer = ReportHelpers.Slot57

            ReportHelpers.ShowReportForm(reportId, Me, True, False, False)

        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub ForwardKeyToHandler(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        ' Only the key code, as an Integer, is passed on together with the sender.
        DataHelpers.HandleKeyNavigation(sender, CInt(e.KeyCode))
    End Sub

    Private Sub OnSaveCheckChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The help box can be used only while FirstRadioButton is checked.
        HelpBox.Enabled = FirstRadioButton.Checked
    End Sub

    Private Sub OnPrintCheckChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Both second-filter controls follow EleventhRadioButton, so they are enabled and disabled
        ' together.
        SecondFilterBox.Enabled = EleventhRadioButton.Checked
        SecondFilterHelpBox.Enabled = EleventhRadioButton.Checked

    End Sub

    ''' <summary>
    ''' Each filter part adds a clause to the text. The first clause starts with GetString1053 and
    ''' every later one with GetString1052, and a list clause ends with ClosingText.
    ''' </summary>
    Private Function BuildFilterDescription() As String

        Dim description As String = EmptyText()

        If FirstRadioButton.Checked Then

            ' Entries are read from index 1 upward, so a length of 1 or less adds nothing; index 0
            ' is never read.
            If HelpBox.HelpIDArr.Length > 1 Then
                description += IIf(description.Trim = EmptyText(), GetString1053(), GetString1052()) & LookupString17163()

                For i As Integer = 1 To HelpBox.HelpIDArr.Length - 1

                    ' GetString1076 goes between items but not after the last one. With HelpIDArr
                    ' of length 4, items 1 and 2 get a separator and item 3 does not.
                    description += HelpBox.HelpIDArr(i).ToString & IIf(i < HelpBox.HelpIDArr.Length - 1, GetString1076(), EmptyText())
                Next

                description += ClosingText()
            End If
        End If

        If EleventhRadioButton.Checked Then

            Try
                ' Slot 0 is a placeholder. Each checked row grows the array by one, so three
                ' checked rows give a length of 4 and values in slots 1 to 3.
                Dim selectedCodes(0) As Object
                Dim codeCount As Integer = 1

                For i As Integer = 0 To SecondSelectionGrid.RowCount - 1
                    If SecondSelectionGrid.Item(SecondSelectColumn.Name, i).Value Then


                        ReDim Preserve selectedCodes(codeCount)


                        selectedCodes(codeCount) = SecondSelectionGrid.Item(SecondCodeColumn.Name, i).Value


                        codeCount += 1
                    End If
                Next


                ' A length above 1 means at least one row was checked. Any exception in this block
                ' ends it silently, keeping whatever text was already added.
                If selectedCodes.Length > 1 Then

                    description += IIf(description.Trim = EmptyText(), GetString1053(), GetString1052()) & LookupString17164()


                    For i As Integer = 1 To selectedCodes.Length - 1

                        description += selectedCodes(i).ToString & IIf(i < selectedCodes.Length - 1, GetString1076(), EmptyText())
                    Next

                    description += ClosingText()
                End If
            Catch

            End Try
        End If

        ' Both dates are written into the shared _filterTexts array here as a side effect, whether
        ' or not a date clause is added.
        _filterTexts(1) = EndDate.SetDateInSaveFormat()
        _filterTexts(2) = StartDate.SetDateInSaveFormat()

        If _filterTexts(1) <> EmptyText() Or _filterTexts(2) <> EmptyText() Then
            description += IIf(description.Trim = EmptyText(), GetString1053(), GetString1052())

            If _filterTexts(1) <> EmptyText() And _filterTexts(2) <> EmptyText() Then
                ' Val turns each saved-format date into a number before it is appended. With both
                ' dates set, one clause holds both; with one date set, a different label string is
                ' used for each side.
                description += LookupString17165() & Val(_filterTexts(1)) & LookupString17166() & Val(_filterTexts(2))
            ElseIf _filterTexts(1) <> EmptyText() Then
                description += LookupString17165() & Val(_filterTexts(1))
            ElseIf _filterTexts(2) <> EmptyText() Then
                description += LookupString17167() & Val(_filterTexts(2))
            End If
        End If


        Try
            ' Selected consignment numbers are listed only when the filter text box holds
            ' something other than blanks, and each number is wrapped in GetString1059 on both
            ' sides.
            If ConsignmentFilterTextBox.Text.Trim <> EmptyText() Then

                Dim selectedNumbers(0) As Object
                Dim numberCount As Integer = 1

                For i As Integer = 0 To ConsignmentGrid.RowCount - 1
                    If ConsignmentGrid.Item(ConsignmentSelectColumn.Name, i).Value Then

                        ReDim Preserve selectedNumbers(numberCount)

                        selectedNumbers(numberCount) = ConsignmentGrid.Item(ConsignmentNoColumn.Name, i).Value

                        numberCount += 1
                    End If
                Next

                If selectedNumbers.Length > 1 Then
                    description += IIf(description.Trim = EmptyText(), GetString1053(), GetString1052()) & LookupString17168()

                    For i As Integer = 1 To selectedNumbers.Length - 1

                        description += GetString1059() + selectedNumbers(i).ToString + GetString1059() & IIf(i < selectedNumbers.Length - 1, GetString1076(), EmptyText())
                    Next
                    description += ClosingText()
                End If
            End If
        Catch

        End Try


        ' When SixthRadioButton is not checked the connector is always added, but label text
        ' follows only when Third, Fifth or Fourth is checked, in that order of precedence.
        If Not SixthRadioButton.Checked Then

            description += IIf(description.Trim = EmptyText(), GetString1053(), GetString1052())

            If ThirdRadioButton.Checked Then
                description += LookupString17169()
            ElseIf FifthRadioButton.Checked Then
                description += LookupString17170()
            ElseIf FourthRadioButton.Checked Then
                description += LookupString17171()
            End If
        End If

        ' Status parts are gathered separately, joined by GetCachedString2909 from the second part
        ' on, and then added as one clause wrapped in OptionsText and ClosingText.
        Dim statusText As String = EmptyText()

        If LockCheckBox.Checked Then
            statusText += LookupString17172() & BalanceTools.Choice87
        End If

        If ArchiveCheckBox.Checked Then
            statusText += IIf(statusText.Trim = EmptyText(), EmptyText(), GetCachedString2909()) & LookupString17172() & BalanceTools.Choice80
        End If

        If ExportCheckBox.Checked Then
            statusText += IIf(statusText.Trim = EmptyText(), EmptyText(), GetCachedString2909()) & LookupString17172() & BalanceTools.Choice81
        End If


        If ActiveCheckBox.Checked Then
            statusText += IIf(statusText.Trim = EmptyText(), EmptyText(), GetCachedString2909()) & LookupString17172() & BalanceTools.Choice79
        End If

        If PrintCheckBox.Checked Then
            statusText += IIf(statusText.Trim = EmptyText(), EmptyText(), GetCachedString2909()) & LookupString17172() & BalanceTools.Choice82
        End If


        If ReportCheckBox.Checked Then
            statusText += IIf(statusText.Trim = EmptyText(), EmptyText(), GetCachedString2909()) & LookupString17172() & BalanceTools.Choice83
        End If


        If StatusCheckBox7.Checked Then
            statusText += IIf(statusText.Trim = EmptyText(), EmptyText(), GetCachedString2909()) & LookupString17172() & BalanceTools.Choice90
        End If


        If StatusCheckBox8.Checked Then
            statusText += IIf(statusText.Trim = EmptyText(), EmptyText(), GetCachedString2909()) & LookupString17172() & BalanceTools.Choice91
        End If


        If statusText.Trim <> EmptyText() Then
            description += IIf(description.Trim = EmptyText(), GetString1053(), GetString1052()) & OptionsText() & statusText & ClosingText()
        End If

        Return description
    End Function


    ''' <summary>
    ''' Only slots 1 and 2 of amounts are read. When both are zero, no rows are added.
    ''' </summary>
    Private Sub AddAmountRows(ByVal caption As String, ByRef amounts() As Double)
        Try
            If amounts(1) <> 0 Or amounts(2) <> 0 Then

                Dim rowIndex As Integer = 0

                ' The smaller side is raised by the difference, and the difference is shown on
                ' that side's column. For amounts of 30 and 50, a row shows 20 under
                ' FirstAmountColumn, slot 1 becomes 50, and the total row shows 50 in both
                ' columns.
                If amounts(1) < amounts(2) Then

                    ResultGrid.Rows.Add(1)
                    rowIndex = ResultGrid.RowCount - 1

                    ResultGrid.Item(CustomField1Column.Name, rowIndex).Value = LookupString17173()
                    ResultGrid.Item(FirstAmountColumn.Name, rowIndex).Value = ReportHelpers.FormatNumberValue(amounts(2) - amounts(1), CachedText1523()).Trim

                    amounts(1) += amounts(2) - amounts(1)
                ElseIf amounts(1) > amounts(2) Then

                    ResultGrid.Rows.Add(1)
                    rowIndex = ResultGrid.RowCount - 1

                    ResultGrid.Item(CustomField1Column.Name, rowIndex).Value = LookupString17173()
                    ResultGrid.Item(SecondAmountColumn.Name, rowIndex).Value = ReportHelpers.FormatNumberValue(amounts(1) - amounts(2), CachedText1523()).Trim

                    amounts(2) += amounts(1) - amounts(2)
                End If

                ResultGrid.Rows.Add(1)
                rowIndex = ResultGrid.RowCount - 1

                ' The total row is shaded Gainsboro and always comes after any difference row.
                ResultGrid.Rows.Item(rowIndex).DefaultCellStyle.BackColor = Color.Gainsboro
                ResultGrid.Item(CustomField1Column.Name, rowIndex).Value = TotalText()
                ResultGrid.Item(FirstAmountColumn.Name, rowIndex).Value = ReportHelpers.FormatNumberValue(amounts(1), CachedText1523()).Trim
                ResultGrid.Item(SecondAmountColumn.Name, rowIndex).Value = ReportHelpers.FormatNumberValue(amounts(2), CachedText1523()).Trim
            End If

            ' This call runs whether or not rows were added. Because the array is passed ByRef,
            ' the caller sees the adjusted amounts and whatever this call does to them.
            ReportHelpers.FillArrayRange(amounts, 0, 0)
        Catch ex As Exception

            MsgBox(Err.Description)
        End Try
    End Sub


End Class
End Namespace
