Imports System.Data.OleDb
Imports Localization

Namespace App.Forms
Partial Public Class EntryForm2
    Inherits Form

    Private Sub FocusActiveGrid(sender As Object, e As EventArgs)
        If DetailedViewRadio.Checked Then 'Vista Detallada...
            If DetailGrid.RowCount = 0 Then
                DetailCodeTextBox.Focus()
            Else
                DetailGrid.Focus()
            End If
        Else 'Vista Normal...
            TypeComboBox.Focus()
        End If
    End Sub

    Private Sub ShowFirstPanel2(sender As Object, e As EventArgs)
        PanelToggleControl.Enabled = False
        FirstPopupPanel.BringToFront()
        FirstPopupPanel.Visible = True
        Me.ReferenceTextBox.Focus()
    End Sub

    Private Sub ShowSecondPanel2(sender As Object, e As EventArgs)
        PanelToggleControl.Enabled = False
        SecondPopupPanel.BringToFront()
        SecondPopupPanel.Visible = True
        GroupTextBox.Focus()
    End Sub

    Private Sub OnTabChanged(sender As Object, e As EventArgs)
        'Show/Hide -> Additional info only for foreign clients
        ForeignClientInfoPanel.Visible = IIf(ClientTypeComboBox.SelectedIndex = ClientTypeComboBox.Items.Count - 1, True, False)

        If ClientTypeComboBox.SelectedIndex = 2 And Not _firstFlag Then 'Detenidos
            If Not DetentionCheckBox.Checked Then TypeComboBox.SelectedIndex = 3 + IIf(DocumentType = BalanceTools.Choice35, 1, 0)
        End If

        If ClientTypeComboBox.SelectedIndex = 3 Then 'Factura especial
            DocumentTitleLabel.Text = StringTable.StringAt6369()
            GetQtyRatePanel.Enabled = False
            SpecialOptionsButton.Enabled = True
        Else
            DocumentTitleLabel.Text = StringTable.GetString857()
            GetQtyRatePanel.Enabled = True
            SpecialOptionsButton.Enabled = False
        End If
    End Sub

    Private Sub OnRefreshClick(sender As Object, e As EventArgs)
        RecalculateTotals()
    End Sub

    Private Sub LoadRecords(sender As Object, e As EventArgs)
        Try
            DataHelpers.DataConnection.Command = New OleDbCommand(StringTable.CachedString18432(), DataHelpers.DataConnection.Connection)
            DataHelpers.DataConnection.Reader = DataHelpers.DataConnection.Command.ExecuteReader()
            While DataHelpers.DataConnection.Reader.Read()
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1268() & _recordKey & StringTable.CachedString29283() & Val(DataHelpers.DataConnection.Reader(StringTable.FirstKeyField()).ToString()) & StringTable.ResolveString28779() & Val(DataHelpers.DataConnection.Reader(StringTable.SecondKeyField()).ToString()) & StringTable.CachedString29284() & DataHelpers.DataConnection.Reader(StringTable.TextField()).ToString().Replace("'", "''") & StringTable.ResourceString14193() & DataHelpers.DataConnection.Reader(StringTable.ValueField()), True, True, StringTable.EmptyText())
            End While
            DataHelpers.DataConnection.Command.Dispose()
            DataHelpers.DataConnection.Reader.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        Finally
            If DataHelpers.DataConnection.Reader IsNot Nothing AndAlso Not DataHelpers.DataConnection.Reader.IsClosed Then DataHelpers.DataConnection.Reader.Close()
            If DataHelpers.DataConnection.Command IsNot Nothing Then DataHelpers.DataConnection.Command.Dispose()
        End Try
    End Sub

    Private Sub OpenSelectedReport(sender As Object, e As EventArgs)
        Try
            If Not DataHelpers.ReportsEnabled Then
                MsgBox(StringTable.CachedString29285(), MsgBoxStyle.Information, StringTable.CachedText1229())
            Else
                Dim month As Integer = If(IsNothing(RecordsGrid.CurrentRow), 0, DateHelper.ParseMonth(CStr(RecordsGrid.CurrentRow.Cells(MonthColumn.Name).Value)))
                If month >= 1 And month <= 12 Then
                    If DocumentType = BalanceTools.Choice35 Then
                        If DataHelpers.ScoreGrid(month, 7) = 1 Then
                            MsgBox(StringTable.CachedString29286(), MsgBoxStyle.Information)
                            Return
                        End If
                    End If
                End If
                If DataHelpers.ConverterPath.Trim() = StringTable.EmptyText() Then DataHelpers.EnsureExecutablePath()
                If Not IsNothing(RecordsGrid.CurrentRow) Then
                    If DataHelpers.ConverterPath.Trim() <> StringTable.EmptyText() Then
                        Dim arguments As String = DataHelpers.PadLeftText(RecordsGrid.CurrentRow.Cells(NumberColumn.Name).Value.ToString().Trim(), 4, "0"c) & StringTable.CachedText1435() & DataHelpers.RunCounter & StringTable.CachedText1435() & RecordsGrid.CurrentRow.Cells(DocumentColumn.Name).Value.ToString().Replace(StringTable.GetString1155(), StringTable.CachedText1435()).Replace(StringTable.CachedText1457(), StringTable.EmptyText())
                        Shell(DataHelpers.ConverterPath & StringTable.CommandSeparator() & DataHelpers.WorkingPath & StringTable.GetString1043() & arguments & StringTable.CachedString29287(), AppWinStyle.NormalFocus, False, -1)
                    Else
                        MsgBox(StringTable.CachedString29288(), MsgBoxStyle.OkOnly)
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub ToggleAdvancedMode(sender As Object, e As EventArgs)
        If DetentionCheckBox.Checked Then
            'Detenidos
            FirstRateComboBox.Visible = True
            SecondRateComboBox.Visible = True
            DetentionField.Visible = True

            'Bloqueated
            UpperPanel.Enabled = False
            LowerPanel.Enabled = False
            TypeComboBox.Visible = False
            TypeCaption.Visible = False
            PriceCaption.Visible = False
            PriceField.Visible = False
            QuantityBox.Enabled = False
            UnitPriceBox.Enabled = False
            DiscountBox.Enabled = False
            EntryBox34.Enabled = False
            EntryBox33.Enabled = False
            EntryBox41.Enabled = False
            EntryBox40.Enabled = False

            'Ifta
            IftaCaption.Visible = True
            IftaField.Visible = True
        Else
            'Detenidos
            FirstRateComboBox.Visible = False
            SecondRateComboBox.Visible = False
            DetentionField.Visible = False

            'Desblobqueated           
            UpperPanel.Enabled = True
            LowerPanel.Enabled = True
            TypeComboBox.Visible = True
            TypeCaption.Visible = True
            PriceCaption.Visible = True
            PriceField.Visible = True
            QuantityBox.Enabled = True
            UnitPriceBox.Enabled = True
            DiscountBox.Enabled = True

            'Ifta
            IftaCaption.Visible = False
            IftaField.Visible = False

            'Turn off detention
            EntryBox34.Enabled = True
            EntryBox33.Enabled = True
            EntryBox41.Enabled = True
            EntryBox40.Enabled = True

            If TypeComboBox.SelectedIndex >= 3 + IIf(DocumentType = BalanceTools.Choice35, 1, 0) Then
                LowerPanel.Top = UpperPanel.Bottom + 1
            Else
                LowerPanel.Top = UpperPanel.Top
            End If
        End If
    End Sub

    Private Sub RefreshFieldValues(sender As Object, e As EventArgs)
        If ProductSearchBox.Text.Trim() <> StringTable.EmptyText() And Not _hasChanges Then
            If DocumentType = BalanceTools.Choice35 Then 'PRICES GROSSES OR GROSSED PRICES
                FirstRateComboBox.SelectedIndex = -1
                SecondRateComboBox.SelectedIndex = -1

                FirstRateComboBox.SelectedIndex = Val(DataHelpers.GetScalarValue(DataHelpers.DataConnection.Connection, StringTable.StringAt27910() & ProductSearchBox.HelpValues(ProductSearchBox.HelpValues.Length - 1), True)) - 1
                SecondRateComboBox.SelectedIndex = Val(DataHelpers.GetScalarValue(DataHelpers.DataConnection.Connection, StringTable.StringAt27911() & ProductSearchBox.HelpValues(ProductSearchBox.HelpValues.Length - 1), True)) - 1

                PriceTextBox.Text = Val(DataHelpers.GetScalarValue(DataHelpers.Db.connectionString, StringTable.CachedString29289() & ProductSearchBox.HelpValues(ProductSearchBox.HelpValues.Length - 1), True)) 'Gett price
            Else
                PriceTextBox.Text = Val(DataHelpers.GetScalarValue(DataHelpers.Db.connectionString, StringTable.CachedString29290() & ProductSearchBox.HelpValues(ProductSearchBox.HelpValues.Length - 1), True)) 'Gett price
            End If

            Try
                PriceTextBox.Text = Val(DataHelpers.GetScalarValue(DataHelpers.DataConnection.Connection, StringTable.StringAt12309() & IIf(DocumentType = BalanceTools.Choice33, StringTable.GetString9062(), StringTable.GetString9056()) & StringTable.CachedString29291() & ProductSearchBox.HelpValues(ProductSearchBox.HelpValues.Length - 1), True)) 'Gett price
            Catch ex As Exception

            End Try
        End If
    End Sub

End Class
End Namespace
