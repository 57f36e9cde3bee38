' Handles keyboard, checkbox and combo events for the bill entry grid and its editing fields, and
' turns checked grid rows into report text. The mode handler and the database lookup both decide
' whether the unit quantity and price fields are shown. The lookup and the view change both end by
' calling RecalculateAmounts. SaveCheckedRows joins the BuildReport output of the selected rows.
' When saving to file, it appends part of the exchange file text and stores the result in
' ReportHelpers.OutputBuffer.
Imports System.Data.OleDb
Imports App.Forms
Imports Localization

Namespace DataEntry
Partial Public Class BillEntryForm
    Inherits System.Windows.Forms.Form

    Private Sub OnRowKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If EntriesGrid.Rows.Count > 0 Then
            ' Enter is consumed only while AddRowButton is enabled, and then runs
            ' GridSelectionChanged; otherwise the key passes through to the grid.
            If e.KeyCode = Keys.Enter Then
                If AddRowButton.Enabled = True Then
                    e.Handled = True
                    GridSelectionChanged(sender, e)
                End If
            ElseIf e.KeyCode = Keys.Tab Then
                ' Tab flips the current row's selection cell and is marked handled, so focus stays
                ' on the row instead of moving on.
                EntriesGrid.CurrentRow.Cells(SelectColumn.Name).Value = Not EntriesGrid.CurrentRow.Cells(SelectColumn.Name).Value
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub OnModeCheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If UnitCheckBox.Checked Then
            UnitLabel.Visible = True
            UnitQuantityBox.Visible = True
            UnitPriceLabel.Visible = True
            UnitPriceBox.Visible = True
        Else
            ' Quantity and price are zeroed before being hidden, so no stale amounts remain in
            ' fields the user can no longer see.
            UnitQuantityBox.Text = 0
            UnitPriceBox.Text = 0
            UnitLabel.Visible = False
            UnitQuantityBox.Visible = False
            UnitPriceLabel.Visible = False
            UnitPriceBox.Visible = False
        End If

        If SerialCheckBox.Checked Then
            CodeBox.Visible = False
            SerialPanel.Visible = True
            TotalBox.Enabled = True
            NumberBox.Text = 18
            NumberBox.Enabled = True
            BalanceBox.Enabled = True
        Else
            CodeBox.Visible = True
            SerialPanel.Visible = False
            ' Outside serial mode the total is editable only when AddCheckBox is checked, and the
            ' same flag supplies the trailing 1 or 0 of the code box condition.
            TotalBox.Enabled = IIf(AddCheckBox.Checked, True, False)
            CodeBox.ReadOnly = True
            CodeBox.Text = StringTable.GetDefaultString()
            CodeBox.DbCondition = StringTable.CachedStringAt18831() & IIf(AddCheckBox.Checked, 1, 0)
            NumberBox.Enabled = False
            BalanceBox.Enabled = False
        End If


    End Sub

    Private Sub OnViewSelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The service panel is shown only for the first view entry, index 0.
        ServicePanel.Visible = IIf(ViewComboBox.SelectedIndex = 0, True, False)
        RecalculateAmounts()
    End Sub

    Private Sub UpdateTotal(ByVal sender As Object, ByVal e As System.EventArgs)
        ' For example, a quantity of 3 and a price of 2.5 give a total of 7.5.
        TotalBox.Text = UnitQuantityBox.Value() * UnitPriceBox.Value()
    End Sub

    Private Sub LoadRecordFromDatabase(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The lookup runs only in unit or add mode and only when the code box holds a non-default
        ' code; the query key is the last element of HelpValues.
        If UnitCheckBox.Checked Or AddCheckBox.Checked Then

            Try
                If CodeBox.Text.Trim <> StringTable.GetDefaultString() Then

                    Dim Cmd As New OleDbCommand(StringTable.GetString8842() & CodeBox.HelpValues(CodeBox.HelpValues.Length - 1), DataHelpers.ConnectionHolder.Connection)
                    Using Findrec As OleDbDataReader = Cmd.ExecuteReader
                    Findrec.Read()


                    If Findrec.HasRows Then
                        'Ilość po przecinku
                        UnitQuantityBox.DecimalsPlaces = Findrec(StringTable.GetString8843())
                        UnitPriceBox.DecimalsPlaces = Findrec(StringTable.GetString8848())

                        ' A positive value here hides quantity and price and fixes the quantity at
                        ' 1.
                        If Findrec(StringTable.GetString9046()) > 0 Then
                            UnitLabel.Visible = False
                            UnitQuantityBox.Visible = False
                            UnitQuantityBox.Text = 1
                            UnitPriceLabel.Visible = False
                            UnitPriceBox.Visible = False
                        Else
                            UnitLabel.Visible = True
                            UnitQuantityBox.Visible = True
                            UnitPriceLabel.Visible = True
                            UnitPriceBox.Visible = True
                        End If
                        ' The balance is copied from the record only when this column matches the
                        ' reference string; any other value shows 0.
                        If Findrec(StringTable.GetString8850()).ToString = StringTable.GetString1018() Then
                            BalanceBox.Text = Findrec(StringTable.GetStringSlot2474()).ToString
                        Else
                            BalanceBox.Text = 0
                        End If
                        ' In browse mode the number field keeps its value instead of being
                        ' refilled from the lookup.
                        If Not _isBrowseMode Then NumberBox.Text = DataHelpers.LookupValue(CInt(Findrec(StringTable.GetSequenceKey())), DateField.SetDateInSaveFormat())
                        RecalculateAmounts()
                    End If
                    End Using
                End If
            Catch
            End Try
        End If
    End Sub

    Public Function SaveCheckedRows() As Object
        Dim Bufor As String = StringTable.GetDefaultString()

        ' The exchange file text is preloaded here because the tail appended at the end is cut
        ' from this buffer.
        If My.Forms.MainForm.SaveToFileCheckBox.Checked Then
            ReportHelpers.OutputBuffer = My.Computer.FileSystem.ReadAllText(DataHelpers.ExchangePath & StringTable.StringAt20057())
        End If
        ' jest stays 0 unless some row is checked. A row that throws is reported with its index
        ' and skipped, and the loop goes on.
        Dim jest As Integer
        For i As Integer = 0 To EntriesGrid.RowCount - 1
            Try
                If EntriesGrid.Item(SelectColumn.Name, i).Value Then
                    jest = 1
                    Bufor = Bufor & BuildReport(i)


                End If
            Catch ex As Exception
                MsgBox(Err.Description, MsgBoxStyle.Critical, StringTable.GetCachedString7870() & i)
            End Try
        Next
        ' With no checked rows the user may report the current row instead; declining clears both
        ' buffers and returns False.
        If jest = 0 Then
            If MsgBox(StringTable.StringAt20058(), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Bufor = Bufor & BuildReport(EntriesGrid.CurrentRow.Index)
            Else
                ReportHelpers.OutputBuffer = StringTable.GetDefaultString()
                Bufor = StringTable.GetDefaultString()
                Return False
            End If
        End If
        If My.Forms.MainForm.SaveToFileCheckBox.Checked And Bufor.Trim <> StringTable.GetDefaultString() Then
            ' A separator is appended, followed by the exchange text from the marker onward. In
            ' every other case the function returns True, even when nothing was written.
            Bufor = Bufor & StringTable.CachedText1528() & ReportHelpers.OutputBuffer.Substring(ReportHelpers.OutputBuffer.IndexOf(StringTable.GetCachedString7872()))
            ReportHelpers.OutputBuffer = Bufor
        End If
        Return True
    End Function
End Class
End Namespace
