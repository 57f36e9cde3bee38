' Event handlers for an entry form that switch between an entry panel, a second panel and an
' editor panel, keep dependent numeric fields in step, and prefill lookup fields from a database
' row. ImportData closes both data holders' connections, reopens them against a path built from
' the mode code, and refills FilterComboBox. CloseEditor closes what ImportData opened. OpenEditor
' and CloseEditor must be paired, since only CloseEditor re-enables EntryGrid. The calculation
' handlers feed each other, and ShowPreviousPanel copies StartTextBox or NetTextBox back into
' NoteTextBox, the value RecalculateTotals divides.
Imports System.Data.OleDb
Imports App.Forms
Imports Localization

Namespace App
Partial Public Class EntryForm2
    Inherits Form

    Private Sub ImportData(ByVal sender As Object, ByVal e As EventArgs)
        ' Mid takes the combo text from its 104th character on, and Val reads the leading number
        ' there. Text with no digits at that position, or shorter text, gives 0.
        Dim code As Integer = Val(Mid(ModeComboBox.Text, 104))
        ' Both connections are closed first so the Open calls below start from a closed state. The
        ' IsNothing checks cover the case where no connection has been created yet.
        If Not IsNothing(_primaryData.Connection) Then
            If _primaryData.Connection.State = ConnectionState.Open Then
                _primaryData.Connection.Close()
            End If
        End If

        If Not IsNothing(_secondaryData.Connection) Then
            If _secondaryData.Connection.State = ConnectionState.Open Then
                _secondaryData.Connection.Close()
            End If
        End If
        Dim databaseName As String = DataHelpers.BuildIndexKey(code, -1, -1, -1, -1)
        ' _isAutoSave stays True unless the built path equals DataHelpers.BasePath. In that case
        ' _primaryData is not reopened, FillComboBox reads through DataHelpers.DataConnection
        ' instead, and CloseEditor skips _primaryData.
        _isAutoSave = True
        If Forms2.FileHelper.FileSystem.FileExists(databaseName & StringTable.GetStringSlot2319()) Then
            If databaseName = DataHelpers.BasePath Then
                _isAutoSave = False
            Else
                _primaryData.Open(StringTable.GetString1037() & databaseName & StringTable.GetStringSlot2320() & StatusFiles.TitleText)
            End If
            Try
                ' A scalar result of 2 adds the code as an extra path segment. Any other result,
                ' or an exception from the query, opens the path without it.
                If DataHelpers.ExecuteScalarValue(DataHelpers.Accessor.Connection, StringTable.GetStringSlot2321() & code, False) = 2 Then
                    _secondaryData.Open(StringTable.GetString1037() & databaseName & StringTable.GetString1043() & code & StringTable.GetString1043() & DataHelpers.RunCounter & StringTable.GetString1044() & StatusFiles.TitleText)
                Else
                    _secondaryData.Open(StringTable.GetString1037() & databaseName & StringTable.GetString1043() & DataHelpers.RunCounter & StringTable.GetString1044() & StatusFiles.TitleText)
                End If
            Catch
                _secondaryData.Open(StringTable.GetString1037() & databaseName & StringTable.GetString1043() & DataHelpers.RunCounter & StringTable.GetString1044() & StatusFiles.TitleText)
            End Try
            DataHelpers.FillComboBox(IIf(_isAutoSave, _primaryData.Connection, DataHelpers.DataConnection.Connection), StringTable.GetStringSlot2322(), FilterComboBox, {100, 10}, False)
        Else
            ' When the file is missing, neither connection is reopened, so both stay closed after
            ' this handler.
            MsgBox(StringTable.GetStringSlot2323(), MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub CloseEditor(ByVal sender As Object, ByVal e As EventArgs)
        ' _primaryData is closed only when ImportData reopened it, that is when _isAutoSave is
        ' True.
        If _primaryData.Connection.State = ConnectionState.Open Then
            If _isAutoSave = True Then
                _primaryData.Connection.Close()
            End If
        End If

        If _secondaryData.Connection.State = ConnectionState.Open Then
            _secondaryData.Connection.Close()
        End If

        ThirdPanel.Visible = False
        EntryGrid.Enabled = True
        EntryGrid.Focus()
    End Sub

    Private Sub OpenEditor(ByVal sender As Object, ByVal e As EventArgs)
        ThirdPanel.BringToFront()
        ThirdPanel.Visible = True
        ThirdPanel.Enabled = True
        ThirdPanel.Focus()
        ' The grid stays disabled while ThirdPanel is shown.
        EntryGrid.Enabled = False
        ModeComboBox.Focus()
    End Sub

    Private Sub RecalculateTotals(ByVal sender As Object, ByVal e As EventArgs)
        NameTextBox2.Text = Textbox2.Value()
        ' For example, 500 and 4 give 125, and the product on the next line gives 500 again. A
        ' zero in Textbox2 gives a code of 0.
        If Textbox2.Value() <> 0 Then
            CodeTextBox2.Text = (NoteTextBox.Value()) / (Textbox2.Value())
        Else
            CodeTextBox2.Text = 0
        End If
        AddressTextBox.Text = ((NameTextBox2.Value()) * (CodeTextBox2.Value()))
    End Sub

    Private Sub RecalculateSubtotal(ByVal sender As Object, ByVal e As EventArgs)
        ' The product is computed here and then overwritten by RecalculateTotals. That call
        ' rebuilds NameTextBox2 and CodeTextBox2 from Textbox2 and NoteTextBox first.
        AddressTextBox.Text = ((NameTextBox2.Value()) * (CodeTextBox2.Value()))
        RecalculateTotals()
    End Sub

    Private Sub ShowNextPanel(ByVal sender As Object, ByVal e As EventArgs)
        EntryPanel.Visible = False
        MainPanel2.Visible = True
        MainPanel2.BringToFront()
        ' Focus lands on the first field of the chosen option. B goes to TotalTextBox2, C goes to
        ' GrossTextBox, and anything else falls back to OptionARadio.
        If OptionBRadio.Checked = True Then
            TotalTextBox2.Focus()
        ElseIf OptionCRadio.Checked = True Then
            GrossTextBox.Focus()
        Else
            OptionARadio.Focus()
        End If
    End Sub

    Private Sub LookupRecord(ByVal sender As Object, ByVal e As EventArgs)
        FooterPanel.Visible = OptionBRadio.Checked
        SecondDetailPanel.Visible = OptionCRadio.Checked
        Try
            ' The lookup runs only outside edit mode and only when ValueTextbox is non-blank. It
            ' queries by CurrentId and reads at most the first row.
            If Not IsEditMode Then
                If ValueTextbox.Text.Trim <> StringTable.BlankText() Then
                    DataHelpers.DataConnection.Command = New OleDbCommand(StringTable.QueryByIdPrefix() & CurrentId, DataHelpers.DataConnection.Connection)
                    DataHelpers.DataConnection.Reader = DataHelpers.DataConnection.Command.ExecuteReader()
                    DataHelpers.DataConnection.Reader.Read()
                    If DataHelpers.DataConnection.Reader.HasRows Then
                        ' Fields are filled only when the flag column is 1 and the selected
                        ' option's own column is also 1. Otherwise the text boxes keep their
                        ' current values.
                        If DataHelpers.DataConnection.Reader(StringTable.FlagColumnName()) = 1 Then
                            If (OptionBRadio.Checked And Val(DataHelpers.DataConnection.Reader(StringTable.CachedText1284()).ToString) = 1) Then
                                OptionBLookupBox.Text = DataHelpers.DataConnection.Reader(StringTable.FirstValueColumn()).ToString
                                LimitTextBox2.Text = DataHelpers.DataConnection.Reader(StringTable.SecondValueColumn()).ToString
                            ElseIf (OptionCRadio.Checked And Val(DataHelpers.DataConnection.Reader(StringTable.CachedText1299()).ToString) = 1) Then
                                OptionCLookupBox.Text = DataHelpers.DataConnection.Reader(StringTable.ThirdValueColumn()).ToString
                                PercentTextBox.Text = DataHelpers.DataConnection.Reader(StringTable.CachedText1303()).ToString
                            End If
                        End If
                    End If
                    DataHelpers.CloseResources(DataHelpers.DataConnection.Command, DataHelpers.DataConnection.Reader, Nothing)
                End If
            End If
        Catch
            ' Any exception is swallowed after the command and reader are closed, so a failed
            ' lookup leaves the fields untouched.
            DataHelpers.CloseResources(DataHelpers.DataConnection.Command, DataHelpers.DataConnection.Reader, Nothing)
        End Try
    End Sub

    Private Sub HandleKeyDown3(ByVal sender As Object, ByVal e As KeyEventArgs)
        DataHelpers.HandleNavigationKey(sender, e.KeyCode)
    End Sub

    Private Sub UpdateBalance(ByVal sender As Object, ByVal e As EventArgs)
        ' For example, Total 1000, Limit 200, Advance 100, Deduction 50, Summary 0, Reference 30
        ' and Comment 20 give 1000-200-100-50-0+30+20 = 700.
        StartTextBox.Text = ((TotalTextBox2.Value()) - (LimitTextBox2.Value()) - (AdvanceTextBox.Value()) - DeductionTextBox.Value() - SummaryTextBox.Value()) + (ReferenceTextBox2.Value()) + (CommentTextBox.Value())
        If OptionBRadio.Checked = True Then
            If IsEditMode = False Then
                ' Each help box is set only while it is blank and its amount is positive, so an
                ' existing entry is never overwritten. This applies only to option B outside edit
                ' mode.
                If (LimitTextBox2.Value() > 0 And DateHelpBox.Text.Trim = StringTable.BlankText()) Then
                    DateHelpBox.SetHelpValue(DataHelpers.TargetObject(DataHelpers.FirstHelpKey))
                End If

                If AdvanceTextBox.Value() > 0 And LimitHelpBox.Text.Trim = StringTable.BlankText() Then
                    LimitHelpBox.SetHelpValue(DataHelpers.TargetObject(DataHelpers.SecondHelpKey))
                End If

                If DeductionTextBox.Value() > 0 And EndHelpBox.Text.Trim = StringTable.BlankText() Then
                    EndHelpBox.SetHelpValue(DataHelpers.TargetObject(DataHelpers.ThirdHelpKey))
                End If
            End If
        End If

    End Sub

    Private Sub CalculateDiscount(ByVal sender As Object, ByVal e As EventArgs)
        ' For example, Gross 2000 and Percent 12.5 give a discount of 250 and a net of 1750. With
        ' a percent of 0 or less, DiscountTextBox keeps whatever it already held, and Net is
        ' computed from that.
        If PercentTextBox.Value() > 0 Then
            DiscountTextBox.Text = Math.Round(GrossTextBox.Value() * PercentTextBox.Value() / 100, 0)
        End If
        NetTextBox.Text = GrossTextBox.Value() - DiscountTextBox.Value()
    End Sub

    Private Sub ShowPreviousPanel(ByVal sender As Object, ByVal e As EventArgs)
        MainPanel2.Visible = False
        EntryPanel.Visible = True
        EntryPanel.BringToFront()
        ' Only option A lets NoteTextBox be typed into. Otherwise it is locked and filled from
        ' StartTextBox for option B, or from NetTextBox in every other case.
        If OptionARadio.Checked = True Then
            NoteTextBox.Enabled = True
        Else
            NoteTextBox.Enabled = False
            NoteTextBox.Text = IIf(OptionBRadio.Checked, StartTextBox.Value(), NetTextBox.Value())
        End If
        ReferenceTextBox.Focus()
    End Sub

End Class
End Namespace
