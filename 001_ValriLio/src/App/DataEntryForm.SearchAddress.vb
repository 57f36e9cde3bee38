Namespace App
    Partial Public Class DataEntryForm
        Inherits System.Windows.Forms.Form

        Private Sub RecalculateGrid(sender As Object, e As EventArgs)

            Me.RefreshGrid(-1)

            Try

                For rowIndex As Integer = 0 To Me.DataGrid1.RowCount - 1
                    Try
                        If Me.DataGrid1(Localization.StringTable.CachedString733(), rowIndex).Value > 0 Then
                            Me.DataGrid1(Localization.StringTable.StringAt6463(), rowIndex).Value = Global.DataEntry.ImportModule.CountDaysBetween(Me.DataGrid1(Localization.StringTable.GetString9041(), rowIndex).Value, DirectCast(Me.GetDatePicker, MaskedTextBox).Text, False)
                            Me.DataGrid1(Localization.StringTable.StringAt6542(), rowIndex).Value = Format(Me.CalculateAccruedAmount(Me.DataGrid1(Localization.StringTable.CachedString733(), rowIndex).Value, Val(Me.DataGrid1(Localization.StringTable.StringAt6505(), rowIndex).Value), Val(Me.DataGrid1(Localization.StringTable.StringAt6509(), rowIndex).Value), Val(Me.DataGrid1(Localization.StringTable.StringAt6466(), rowIndex).Value), Val(Me.DataGrid1(Localization.StringTable.StringAt6541(), rowIndex).Value), Val(Me.DataGrid1(Localization.StringTable.CachedString773(), rowIndex).Value)), Localization.StringTable.GetString1019())
                        End If


                    Catch

                    End Try
                Next
                If Me.GetColumn53.Visible = False Then
                    Me.GetColumn53.Visible = True

                End If

            Catch
            End Try
        End Sub

        Private Sub ShowPanelAndFocus(sender As Object, e As EventArgs)
            Me.GetDetailPanel2.Visible = True
            Me.GetDetailPanel2.BringToFront()
            CType(Me.GetAmountBox, Control).Focus()
        End Sub

        Private Sub SyncAddressFields(sender As Object, e As EventArgs)
            If Me.GetConfirmCheckBox.Checked = True Then
                CType(Me.Textbox9, TextBox).Text = Localization.StringTable.DefaultText()
                CType(Me.TextBox032, TextBox).Text = Localization.StringTable.DefaultText()
                Me.GetRadioButton5.Checked = True
                CType(Me.Textbox9, Control).Enabled = False

            Else
                CType(Me.Textbox9, Control).Enabled = True

            End If
        End Sub

        Private Sub RunSearch(sender As Object, e As EventArgs)
            Dim existingCount As Integer = Val(Forms.DataHelpers.ExecuteScalar(Forms.DataHelpers.ConnectionHolder.Connection, Localization.StringTable.GetString9042() & Me.RecordId, False))
            Dim flagsSet As Boolean = Global.DataEntry.ImportModule.RecordValues(Global.DataEntry.ImportModule.FirstFlagIndex) = Localization.StringTable.GetString1018() And Global.DataEntry.ImportModule.RecordValues(Global.DataEntry.ImportModule.SecondFlagIndex) = Localization.StringTable.GetString1018() And existingCount > 0
            Dim isEmpty As Boolean
            If flagsSet = True Then
                isEmpty = CType(Me.HelpBox, TextBox).Text.Trim() = Localization.StringTable.EmptyText()
                If isEmpty = True Then
                    Forms.DataHelpers.FillGrid(Forms.DataHelpers.ConnectionHolder.Connection, Localization.StringTable.GetString9043(), Me.GetEntryGrid)
                Else
                    Forms.DataHelpers.FillGrid(Forms.DataHelpers.ConnectionHolder.Connection, Localization.StringTable.GetString9044() & Me.HelpBox.HelpValues(Me.HelpBox.HelpValues.Length - 1) & Localization.StringTable.GetString9045(), Me.GetEntryGrid)
                End If
            Else
                Dim isEmptyText As Boolean = CType(Me.HelpBox, TextBox).Text.Trim() = Localization.StringTable.EmptyText()
                If isEmptyText = True Then
                    Forms.DataHelpers.FillGrid(Forms.DataHelpers.ConnectionHolder.Connection, Localization.StringTable.StringAt7165(), Me.GetEntryGrid)
                Else
                    Forms.DataHelpers.FillGrid(Forms.DataHelpers.ConnectionHolder.Connection, Localization.StringTable.GetString9044() & Me.HelpBox.HelpValues(Me.HelpBox.HelpValues.Length - 1) & Localization.StringTable.LazyString2124(), Me.GetEntryGrid)
                End If

            End If
            Dim hasCount As Boolean = Me._recordCount > 0
            If hasCount Then
                Forms.DataHelpers.SelectMatchingRow(Me.GetEntryGrid, Me.GetEntryGrid.Columns(Me.GetItemColumn.Name).Index, Me.GetEntryGrid.Columns(Me.GetRemarkColumn.Name).Index, Me._recordCount)
            Else

                If Me.GetEntryGrid.RowCount > 0 Then
                    Me.GetEntryGrid(Me.GetItemColumn.Name, 0).Selected = True
                End If
            End If
            CType(Me.GetItemsPanel, Control).Visible = True
            CType(Me.GetItemsPanel, Control).BringToFront()
            Me.GetNotesTextbox.Text = Localization.StringTable.EmptyText()
            CType(Me.EntryPanel, Control).Enabled = False
            Me.GetEntryGrid.Focus()
        End Sub

        Private Sub SearchKeyDown(sender As Object, e As KeyEventArgs)
            If e.KeyCode = Keys.Space Then
                Me.RunSearch(sender, e)

            End If
        End Sub

        Private Sub SearchToggleClick(sender As Object, e As EventArgs)
            Try
                If DirectCast(Me.GetAmountTextbox, TextBox).Text.Trim() = Localization.StringTable.EmptyText() Then
                    If Me.IsEntryPanelOpen = False Then
                        Me.RunSearch(sender, e)
                        Me.IsEntryPanelOpen = True
                    Else
                        Me.IsEntryPanelOpen = False
                    End If

                End If
            Catch

            End Try
        End Sub
    End Class
End Namespace
