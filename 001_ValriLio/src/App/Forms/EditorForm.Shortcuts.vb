' Keyboard shortcuts and control-state refresh for the editor form. One handler starts a process
' through Shell on Alt+K and closes the preview dialog on Escape. Another gives the search text
' box find (Ctrl+F), find-next (F3) and go-to-line (Alt+L), keeping the last match offset in
' _findPosition between key presses so F3 continues from where Ctrl+F stopped. RefreshMenuState
' sets the total label caption from ReportHelpers.CurrentReportType. For two report types, while
' the delivery or import-product form is visible, it copies stored record values into check boxes,
' text boxes and the two selection combos. SyncCaptionText mirrors one text box into a label.
Imports App.Forms2
Imports DataEntry
Imports Localization

Namespace App.Forms
Partial Public Class EditorForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Character offset of the current match in searchSourceTextBox. Ctrl+F sets it, F3 reads and
    ''' advances it, and a miss leaves -1 until the result block resets it to 0.
    ''' </summary>
    Dim _findPosition As Integer

    ''' <summary>
    ''' Handles two independent keys. Alt+K runs the command from the string table and discards any
    ''' exception Shell raises, so a launch failure is silent. Escape closes the preview dialog.
    ''' </summary>
    Private Sub HandleShortcutKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' In VB, = binds tighter than And, so this reads as e.Alt And (e.KeyCode = Keys.K); both
        ' must hold.
        If e.Alt And e.KeyCode = Keys.K Then
            Try
                Shell(StringTable.LazyStringAt32060(), AppWinStyle.NormalFocus)
            Catch ex As Exception
            End Try
        ElseIf e.KeyCode = Keys.Escape Then
            GetPreviewDialog.Close()
        End If
    End Sub

    ''' <summary>
    ''' Handles three shortcuts. Ctrl+F prompts for text and searches from the start, F3 repeats the
    ''' search after the last match, and Alt+L moves the caret to the start of a typed line number.
    ''' The two search keys set searchKeyPress so the shared block at the end selects the match or
    ''' reports a miss; Alt+L does its own caret move and skips that block.
    ''' </summary>
    Private Sub HandleSearchKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' Set only by the search branches, so go-to-line bypasses the found/not-found handling
        ' below.
        Dim searchKeyPress As Boolean = False
        Dim changeKeyNewText As Boolean = False
        If e.Control And e.KeyCode = Keys.F Then
            searchKeyPress = True
            changeKeyNewText = True
            ' A fresh search always starts at offset 0, whatever F3 had reached.
            _findPosition = 0

            ' When the last search text still equals the default string, the prompt opens with the
            ' default; otherwise it is prefilled with the previous search text so the user can
            ' edit it.
            If _findText = StringTable.GetDefaultString() Then
                _findText = Interaction.InputBox(StringTable.LazyStringAt32061(), StringTable.LookupString15208(), StringTable.GetDefaultString())
            Else
                _findText = Interaction.InputBox(StringTable.LazyStringAt32061(), StringTable.LookupString15208(), _findText)
            End If

            ' Find returns the match start or -1. The result feeds the shared selection block, and
            ' it is also the base that the next F3 adds the text length to.
            _findPosition = Me.searchSourceTextBox.Find(_findText, _findPosition, RichTextBoxFinds.None)

        ElseIf e.KeyCode = Keys.F3 Then
            searchKeyPress = True
            ' Advances past the current match so F3 finds the next one. After a miss the position
            ' is reset to 0. With a 3-character search text the next F3 then starts at 3.
            _findPosition = _findPosition + _findText.Length
            ' RichTextBox.Find throws when the start lies beyond the text length. The Catch then
            ' treats it as not found.
            Try
                If _findPosition > -1 Then
                    _findPosition = Me.searchSourceTextBox.Find(_findText, _findPosition, RichTextBoxFinds.None)
                End If
            Catch ex As Exception
                _findPosition = -1
            End Try
        ElseIf e.Alt And e.KeyCode = Keys.L Then
            ' _currentPage holds the last line number entered. While it is 0 the prompt starts
            ' from the default string; otherwise it shows that number.
            If _currentPage = 0 Then
                _currentPage = 0
                _currentPage = Val(Interaction.InputBox(StringTable.LazyStringAt32062(), StringTable.LazyStringAt32063(), StringTable.GetDefaultString()))
            Else
                ' Val turns the reply into a number. An empty reply or text gives 0, which the
                ' range check below treats as out of range.
                _currentPage = Val(Interaction.InputBox(StringTable.LazyStringAt32062(), StringTable.LazyStringAt32063(), CStr(_currentPage)))
            End If


            ' iGo walks the lines before the target, and aCountLength accumulates their character
            ' offset.
            Dim iGo As Integer = 0
            Dim aCountLength As Integer = 0


            ' Line numbers are 1-based. Input outside 1 to Lines.Length, including 0 from Val
            ' on non-numeric text, leaves the caret at offset 0.
            If _currentPage > 0 And _currentPage <= Me.searchSourceTextBox.Lines.Length Then
                Do Until iGo = _currentPage - 1
                    aCountLength = aCountLength + Me.searchSourceTextBox.Lines(iGo).Length + 1
                    iGo = iGo + 1
                Loop
            End If
            ' A zero-length selection only places the caret at the computed offset.
            Me.searchSourceTextBox.Select(aCountLength, 0)
        End If

        ' Shared outcome for Ctrl+F and F3.
        If searchKeyPress = True Then
            ' A failed F3 or Ctrl+F shows the message and moves the caret to the start with
            ' nothing selected.
            If _findPosition <= -1 Then
                _findPosition = 0
                MsgBox(StringTable.LazyStringAt32064())
                Me.searchSourceTextBox.Select(_findPosition, 0)
            Else
                ' On success the whole match is selected, starting at the match offset and
                ' spanning the search text's length.
                Me.searchSourceTextBox.Select(IIf(_findPosition <= -1, 0, _findPosition), _findText.Length)

            End If
        End If

    End Sub

    ''' <summary>
    ''' Copies txtPassword's text into GetPageLabel each time the handler fires, so the label always
    ''' shows the box's current text.
    ''' </summary>
    Private Sub SyncCaptionText(ByVal sender As Object, ByVal e As System.EventArgs)
        GetPageLabel.Text = txtPassword.Text
    End Sub

    ''' <summary>
    ''' Shows GetTotalLabel and hides SecondOptionPanel first, then chooses the label caption by
    ''' report type. For Slot4 and Slot61, when the delivery or import-product form is visible, it
    ''' loads the option controls from ImportModule.RecordValues and DataHelpers.TargetObject and
    ''' counts the selected grid rows. Report types not listed keep whatever caption the label
    ''' already had, though it is still made visible.
    ''' </summary>
    Public Sub RefreshMenuState()

        GetTotalLabel.Visible = True
        SecondOptionPanel.Visible = False
        ' Each Case sets only the caption except Slot4/Slot61, which also fill the option
        ' controls.
        Select Case ReportHelpers.CurrentReportType
            Case ReportHelpers.Slot55
                GetTotalLabel.Text = StringTable.LazyStringAt32065()
            Case ReportHelpers.Slot54
                GetTotalLabel.Text = StringTable.LookupString18641()
            Case ReportHelpers.Slot52
                GetTotalLabel.Text = StringTable.GetText30098()
            Case ReportHelpers.Slot4, ReportHelpers.Slot61
                GetTotalLabel.Text = StringTable.GetCachedString2930()
                ' The option controls are filled only while one of the two source forms is shown.
                ' Otherwise only the caption changes.
                If (MainForm.DeliveryForm.Visible Or MainForm.ImportProductForm.Visible) Then
                    GetHfPgUnitPrnCheckBox.Checked = IIf(DataHelpers.TargetObject(DataHelpers.HfPgUnitPrnKey) = StringTable.GetString1018(), True, False)
                    FifthOptionCheck.Checked = IIf(ImportModule.RecordValues(ImportModule.FifthOptionIndex) = StringTable.GetString1018(), True, False)
                    FourthOptionCheck.Checked = IIf(ImportModule.RecordValues(ImportModule.FourthOptionIndex) = StringTable.GetString1018(), True, False)
                    ThirdOptionCheck.Checked = IIf(ImportModule.RecordValues(ImportModule.ThirdOptionIndex) = StringTable.GetString1018(), True, False)
                    FourteenthOptionCheck.Checked = IIf(ImportModule.RecordValues(ImportModule.FourteenthOptionIndex) = StringTable.GetString1018(), True, False)


                    ' SixthInputBox is cast to TextBox so its Text can be set from the stored
                    ' record value.
                    CType(SixthInputBox, TextBox).Text = ImportModule.RecordValues(ImportModule.SixthInputIndex)

                    SixthOptionCheck.Checked = IIf(ImportModule.RecordValues(ImportModule.SixthOptionIndex) = StringTable.GetString1018(), True, False)
                    TenthOptionCheck.Checked = IIf(ImportModule.RecordValues(ImportModule.TenthOptionIndex) = 1, True, False)
                    SeventhOptionCheck.Checked = IIf(ImportModule.RecordValues(ImportModule.SeventhOptionIndex) = 1, True, False)
                    NinthOptionCheck.Checked = IIf(ImportModule.RecordValues(ImportModule.NinthOptionIndex) = 1, True, False)
                    EleventhOptionCheck.Checked = IIf(ImportModule.RecordValues(ImportModule.EleventhOptionIndex) = 1, True, False)
                    GetPrevBalCheckBox.Checked = IIf(DataHelpers.TargetObject(DataHelpers.PrevBalKey) = StringTable.GetString1018(), True, False)

                    ' The panel and both selection combos are used only in the delivery form's
                    ' FirstMode or SecondMode.
                    If (MainForm.DeliveryForm.CurrentMode = MainForm.DeliveryForm.FirstMode Or MainForm.DeliveryForm.CurrentMode = MainForm.DeliveryForm.SecondMode) Then
                        SecondOptionPanel.Visible = True
                        ' Discount types 7 to 38, except 10 and 11, all select combo index 16 and
                        ' name a specific entry in SecondSelectionCombo. Inside that range only 9
                        ' has no branch of its own, so type 9 falls to the Else below.
                        If (ImportModule.RecordValues(ImportModule.DiscountTypeIndex) >= 7 And ImportModule.RecordValues(ImportModule.DiscountTypeIndex) <= 38 And ImportModule.RecordValues(ImportModule.DiscountTypeIndex) <> 11 And ImportModule.RecordValues(ImportModule.DiscountTypeIndex) <> 10) Then
                            SelectionCombo.SelectedIndex = 16
                            If ImportModule.RecordValues(ImportModule.DiscountTypeIndex) = 7 Then
                                SecondSelectionCombo.Text = StringTable.StringValue21867()
                            ElseIf ImportModule.RecordValues(ImportModule.DiscountTypeIndex) = 8 Then
                                SecondSelectionCombo.Text = StringTable.StringValue21868()
                            ElseIf ImportModule.RecordValues(ImportModule.DiscountTypeIndex) = 12 Then
                                SecondSelectionCombo.Text = StringTable.GetCachedString7905()
                            ElseIf ImportModule.RecordValues(ImportModule.DiscountTypeIndex) = 13 Then
                                SecondSelectionCombo.Text = StringTable.GetCachedString7926()
                            ElseIf ImportModule.RecordValues(ImportModule.DiscountTypeIndex) = 14 Then
                                SecondSelectionCombo.Text = StringTable.GetCachedString7927()
                            ElseIf ImportModule.RecordValues(ImportModule.DiscountTypeIndex) = 15 Then
                                SecondSelectionCombo.Text = StringTable.GetCachedString7928()
                            ElseIf ImportModule.RecordValues(ImportModule.DiscountTypeIndex) = 16 Then
                                SecondSelectionCombo.Text = StringTable.GetCachedString7929()
                            ElseIf ImportModule.RecordValues(ImportModule.DiscountTypeIndex) = 17 Then
                                SecondSelectionCombo.Text = StringTable.GetCachedString7930()
                            ElseIf ImportModule.RecordValues(ImportModule.DiscountTypeIndex) = 18 Then
                                SecondSelectionCombo.Text = StringTable.GetCachedString7931()
                            ElseIf ImportModule.RecordValues(ImportModule.DiscountTypeIndex) = 19 Then
                                SecondSelectionCombo.Text = StringTable.GetCachedString7914()
                            ElseIf ImportModule.RecordValues(ImportModule.DiscountTypeIndex) = 20 Then
                                SecondSelectionCombo.Text = StringTable.GetCachedString7916()
                            ElseIf ImportModule.RecordValues(ImportModule.DiscountTypeIndex) = 21 Then
                                SecondSelectionCombo.Text = StringTable.GetCachedString7915()
                            ElseIf ImportModule.RecordValues(ImportModule.DiscountTypeIndex) = 22 Then
                                SecondSelectionCombo.Text = StringTable.GetCachedString7932()
                            ElseIf ImportModule.RecordValues(ImportModule.DiscountTypeIndex) = 23 Then
                                SecondSelectionCombo.Text = StringTable.GetCachedString7906()
                            ElseIf ImportModule.RecordValues(ImportModule.DiscountTypeIndex) = 24 Then
                                SecondSelectionCombo.Text = StringTable.GetCachedString7907()
                            ElseIf ImportModule.RecordValues(ImportModule.DiscountTypeIndex) = 25 Then
                                SecondSelectionCombo.Text = StringTable.GetCachedString7908()
                            ElseIf ImportModule.RecordValues(ImportModule.DiscountTypeIndex) = 26 Then
                                SecondSelectionCombo.Text = StringTable.GetCachedString7910()
                            ElseIf ImportModule.RecordValues(ImportModule.DiscountTypeIndex) = 27 Then
                                SecondSelectionCombo.Text = StringTable.GetCachedString7911()
                            ElseIf ImportModule.RecordValues(ImportModule.DiscountTypeIndex) = 28 Then
                                SecondSelectionCombo.Text = StringTable.GetCachedString7933()
                            ElseIf ImportModule.RecordValues(ImportModule.DiscountTypeIndex) = 29 Then
                                SecondSelectionCombo.Text = StringTable.GetCachedString7912()
                            ElseIf ImportModule.RecordValues(ImportModule.DiscountTypeIndex) = 30 Then
                                SecondSelectionCombo.Text = StringTable.GetCachedString7918()
                            ElseIf ImportModule.RecordValues(ImportModule.DiscountTypeIndex) = 31 Then
                                SecondSelectionCombo.Text = StringTable.GetCachedString7920()
                            ElseIf ImportModule.RecordValues(ImportModule.DiscountTypeIndex) = 32 Then
                                SecondSelectionCombo.Text = StringTable.GetCachedString7934()
                            ElseIf ImportModule.RecordValues(ImportModule.DiscountTypeIndex) = 33 Then
                                SecondSelectionCombo.Text = StringTable.GetCachedString7922()
                            ElseIf ImportModule.RecordValues(ImportModule.DiscountTypeIndex) = 34 Then
                                SecondSelectionCombo.Text = StringTable.GetCachedString7935()
                            ElseIf ImportModule.RecordValues(ImportModule.DiscountTypeIndex) = 35 Then
                                SecondSelectionCombo.Text = StringTable.GetCachedString7924()
                            ElseIf ImportModule.RecordValues(ImportModule.DiscountTypeIndex) = 36 Then
                                SecondSelectionCombo.Text = StringTable.GetCachedString7917()
                            ElseIf ImportModule.RecordValues(ImportModule.DiscountTypeIndex) = 37 Then
                                SecondSelectionCombo.Text = StringTable.GetCachedString7936()
                            ElseIf ImportModule.RecordValues(ImportModule.DiscountTypeIndex) = 38 Then
                                SecondSelectionCombo.Text = StringTable.GetCachedString7909()
                            Else
                                ' Reached only for type 9. The stored discount name goes into
                                ' SeventhInputBox, and the second combo shows the formula entry.
                                CType(SeventhInputBox, TextBox).Text = ImportModule.RecordValues(ImportModule.DiscountNameIndex)
                                SecondSelectionCombo.Text = StringTable.getFormula()
                            End If
                        Else
                            ' Types outside 7–38, or exactly 10 or 11, clear SeventhInputBox and
                            ' choose the combo index from the grid row's action value and the
                            ' discount fields.
                            CType(SeventhInputBox, TextBox).Text = StringTable.GetDefaultString()
                            ' The action value comes from the current row of the import-product
                            ' grid when that form is visible, otherwise from the delivery grid.
                            ' With no current row it stays 0 and takes the Case Else path.
                            Dim iss As Integer = 0
                            If (MainForm.ImportProductForm.Visible) Then
                                If MainForm.ImportProductForm.GoodsGrid.CurrentRow IsNot Nothing Then iss = MainForm.ImportProductForm.GoodsGrid.CurrentRow.Cells(MainForm.ImportProductForm.MeanAction.Name).Value
                            Else
                                If MainForm.DeliveryForm.DgvGoods.CurrentRow IsNot Nothing Then iss = MainForm.DeliveryForm.DgvGoods.CurrentRow.Cells(MainForm.DeliveryForm.ActionType.Name).Value
                            End If
                            ' Action 2 picks index 5 or 4 by the percent flag, and actions 3 and 4
                            ' both pick 6. Any other action maps the discount type through one of
                            ' two tables.
                            Select Case iss
                                Case 2
                                    If (ImportModule.RecordValues(ImportModule.DiscountPercentIndex) = 1) Then
                                        SelectionCombo.SelectedIndex = 5
                                    Else
                                        SelectionCombo.SelectedIndex = 4
                                    End If
                                Case 3, 4
                                    SelectionCombo.SelectedIndex = 6
                                Case Else
                                    If (ImportModule.RecordValues(ImportModule.DiscountPercentIndex) = 1) Then
                                        Select Case ImportModule.RecordValues(ImportModule.DiscountTypeIndex)
                                            Case 1
                                                SelectionCombo.SelectedIndex = 3
                                            Case 2
                                                SelectionCombo.SelectedIndex = 8
                                            Case 3
                                                SelectionCombo.SelectedIndex = 9
                                            Case 4
                                                SelectionCombo.SelectedIndex = 12
                                            Case 5
                                                SelectionCombo.SelectedIndex = 13
                                            Case 6
                                                SelectionCombo.SelectedIndex = 10
                                            Case 10
                                                SelectionCombo.SelectedIndex = 14
                                            Case 11
                                                SelectionCombo.SelectedIndex = 15
                                            Case Else
                                                SelectionCombo.SelectedIndex = 2
                                        End Select
                                    Else
                                        Select Case ImportModule.RecordValues(ImportModule.DiscountTypeIndex)
                                            Case 1
                                                SelectionCombo.SelectedIndex = 1
                                            Case 2
                                                SelectionCombo.SelectedIndex = 7
                                            Case 3
                                                SelectionCombo.SelectedIndex = 9
                                            Case 4
                                                SelectionCombo.SelectedIndex = 12
                                            Case 5
                                                SelectionCombo.SelectedIndex = 13
                                            Case 6
                                                SelectionCombo.SelectedIndex = 10
                                            Case 10
                                                SelectionCombo.SelectedIndex = 14
                                            Case 11
                                                SelectionCombo.SelectedIndex = 15
                                            Case Else
                                                SelectionCombo.SelectedIndex = 0
                                        End Select
                                    End If

                            End Select

                        End If
                        ' The following overrides run in order after the type-based choice, so a
                        ' later one wins. With price fields in use the combo is fixed at index 3
                        ' and locked.
                        If (MainForm.DeliveryForm.UsePriceFields) Then
                            SelectionCombo.SelectedIndex = 3
                            SelectionCombo.Enabled = False
                        End If
                        ' With per-5 pricing checked, types 25, 26 and 38 only change the second
                        ' combo's text. Any other type resets the first combo to 11 or 10 by the
                        ' percent flag. TwelfthOptionCheck then mirrors the delivery form's per-5
                        ' discount box and is locked.
                        If (MainForm.DeliveryForm.UsePricePer5.Checked) Then
                            If ImportModule.RecordValues(ImportModule.DiscountTypeIndex) = 25 Then
                                SecondSelectionCombo.Text = StringTable.GetCachedString7908()
                            ElseIf ImportModule.RecordValues(ImportModule.DiscountTypeIndex) = 26 Then
                                SecondSelectionCombo.Text = StringTable.GetCachedString7910()
                            ElseIf ImportModule.RecordValues(ImportModule.DiscountTypeIndex) = 38 Then
                                SecondSelectionCombo.Text = StringTable.GetCachedString7909()
                            Else
                                SelectionCombo.SelectedIndex = IIf(ImportModule.RecordValues(ImportModule.DiscountPercentIndex) = 1, 11, 10)
                            End If
                            TwelfthOptionCheck.Checked = MainForm.DeliveryForm.DiscountPer5Check.Checked

                            TwelfthOptionCheck.Enabled = False

                        Else
                            ' Without per-5 pricing the twelfth option is cleared as well as
                            ' hidden, so it cannot carry a stale checked state.
                            TwelfthOptionCheck.Checked = False
                            TwelfthOptionCheck.Visible = False
                        End If
                        ' Barcode mode runs last and overrides everything above. It forces index
                        ' 16 with a fixed second entry, locks both combos and shows the eighth
                        ' option with its own caption.
                        If (MainForm.DeliveryForm.UseBarcode) Then
                            SelectionCombo.SelectedIndex = 16
                            SecondSelectionCombo.Text = StringTable.GetCachedString7907()
                            SelectionCombo.Enabled = False
                            SecondSelectionCombo.Enabled = False
                            EighthOptionCheck.Text = StringTable.LazyStringAt32066()
                            EighthOptionCheck.Visible = True

                        End If
                    End If

                    ' Counts grid rows whose selection column converts to True, using the
                    ' import-product grid when visible, otherwise the delivery grid. This runs
                    ' whether or not the delivery form is in FirstMode or SecondMode.
                    Dim total As Integer = 0
                    If (MainForm.ImportProductForm.Visible) Then
                        For i As Integer = 0 To MainForm.ImportProductForm.GoodsGrid.RowCount - 1
                            If (MainForm.ImportProductForm.GoodsGrid(MainForm.ImportProductForm.SelectedRowColumn.Name, i).Value) Then
                                total = total + 1
                            End If
                        Next
                    Else
                        For i As Integer = 0 To MainForm.DeliveryForm.DgvGoods.RowCount - 1
                            If (MainForm.DeliveryForm.DgvGoods(MainForm.DeliveryForm.SelectedRowColumn.Name, i).Value) Then
                                total = total + 1
                            End If
                        Next
                    End If


                    ' The integer count is implicitly converted to text for the status label.
                    NinthStatusLabel.Text = total
                End If
            ' The remaining report types set only the caption, with a different string per type.
            Case ReportHelpers.Slot27
                GetTotalLabel.Text = StringTable.LazyStringAt32012()
            Case ReportHelpers.Slot1
                GetTotalLabel.Text = StringTable.LazyStringAt32067()
            Case ReportHelpers.Slot48
                GetTotalLabel.Text = StringTable.GetText29855()
            Case ReportHelpers.Slot49
                GetTotalLabel.Text = StringTable.GetText29857()
            Case ReportHelpers.Slot50
                GetTotalLabel.Text = StringTable.GetText29859()
        End Select

    End Sub
End Class
End Namespace
