Imports App.Forms
Imports Localization

Namespace DataEntry
Partial Public Class ConfigurationForm
    Inherits Form

    Private Sub LoadSelectedRow() 'lấy thông tin sản phẩm
        Try
            _currentRecordId = CInt(ResultsGrid.CurrentRow.Cells(GetColumn7.Name).Value)
            ImportLabel.Text = CStr(ResultsGrid.CurrentRow.Cells(FieldColumn1.Name).Value)
            CountLabel.Text = CStr(ResultsGrid.CurrentRow.Cells(FieldColumn2.Name).Value)
            PathTextBox.Text = CStr(ResultsGrid.CurrentRow.Cells(FieldColumn3.Name).Value)
            ValueTextBox.Text = CStr(ResultsGrid.CurrentRow.Cells(FieldColumn4.Name).Value)
            OwnerTextBox.Text = CStr(ResultsGrid.CurrentRow.Cells(FieldColumn5.Name).Value)
            UnitTextBox.Text = CStr(ResultsGrid.CurrentRow.Cells(GetColumn5.Name).Value)
            CodeTextBox.Text = CStr(ResultsGrid.CurrentRow.Cells(FieldColumn6.Name).Value)
            ReferenceTextBox.Text = CStr(ResultsGrid.CurrentRow.Cells(FieldColumn7.Name).Value)
            ExtraTextBox.Text = CStr(ResultsGrid.CurrentRow.Cells(FieldColumn8.Name).Value)
            TitleTextBox.Text = CStr(Math.Round(ResultsGrid.CurrentRow.Cells(FieldColumn9.Name).Value))
            SizeTextBox.Text = CStr(Math.Round(ResultsGrid.CurrentRow.Cells(FieldColumn10.Name).Value))
            DateTextBox.Text = CStr(Math.Round(ResultsGrid.CurrentRow.Cells(FieldColumn11.Name).Value))
            TagTextBox.Text = CStr(Math.Round(ResultsGrid.CurrentRow.Cells(FieldColumn12.Name).Value))
            NotesTextBox.Text = CStr(Math.Round(ResultsGrid.CurrentRow.Cells(FieldColumn13.Name).Value))
            StatusTextBox.Text = CStr(ResultsGrid.CurrentRow.Cells(FieldColumn14.Name).Value)
            GetInput1.Text = CStr(ResultsGrid.CurrentRow.Cells(FieldColumn15.Name).Value)
            GetInput2.Text = CStr(ResultsGrid.CurrentRow.Cells(FieldColumn16.Name).Value)
            GetInput5.Text = CStr(ResultsGrid.CurrentRow.Cells(FieldColumn17.Name).Value)
            GetInput6.Text = CStr(ResultsGrid.CurrentRow.Cells(FieldColumn18.Name).Value)
            GetInput3.Text = CStr(ResultsGrid.CurrentRow.Cells(GetColumn2.Name).Value)
            GetInput4.Text = CStr(ResultsGrid.CurrentRow.Cells(GetColumn1.Name).Value)
            GetInput7.Text = CStr(ResultsGrid.CurrentRow.Cells(GetColumn3.Name).Value)
            GetInput8.Text = CStr(ResultsGrid.CurrentRow.Cells(GetColumn4.Name).Value)
            LoadRecord()
        Catch ex As Exception
            MsgBox(Err.Description, vbCritical, Err.Source)
        End Try
    End Sub 'lấy thông tin sản phẩm
    Private Sub OnCellContentClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
        Try
            If e.ColumnIndex = MarkColumn.Index Then
                If DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt23153() & (Not ResultsGrid.CurrentRow.Cells(MarkColumn.Name).Value) & StringTable.GetString1046() & ResultsGrid.CurrentRow.Cells(GetColumn7.Name).Value, True, True, StringTable.DefaultText()) Then
                    ResultsGrid.CurrentRow.Cells(MarkColumn.Name).Value = Not ResultsGrid.CurrentRow.Cells(MarkColumn.Name).Value
                End If
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub OnGridKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If ResultsGrid.Rows.Count > 0 Then
            If e.KeyCode = Keys.Enter Then
                If ResetButton.Enabled = True Then
                    e.Handled = True
                    HandleEditRecord(sender, e)
                End If
            ElseIf e.KeyCode = Keys.Space And MarkColumn.Visible = True Then
                If DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt23153() & (Not ResultsGrid.CurrentRow.Cells(MarkColumn.Name).Value) & StringTable.GetString1046() & ResultsGrid.CurrentRow.Cells(GetColumn7.Name).Value, True, True, StringTable.DefaultText()) Then
                    ResultsGrid.CurrentRow.Cells(MarkColumn.Name).Value = Not ResultsGrid.CurrentRow.Cells(MarkColumn.Name).Value
                End If
            End If
        End If
    End Sub
    Private Sub RecalculateTotal(ByVal sender As Object, ByVal e As EventArgs)
        CodeTextBox.Text = Math.Round(TitleTextBox.Value * PathTextBox.Value, 2)
    End Sub
    Private Sub RecalculatePrice(ByVal sender As Object, ByVal e As EventArgs)
        ReferenceTextBox.Text = Math.Round(StatusTextBox.Value * ValueTextBox.Value, 2)
    End Sub
    Private Sub RecalculateTax(ByVal sender As Object, ByVal e As EventArgs)
        ExtraTextBox.Text = Math.Round(StatusTextBox.Value * OwnerTextBox.Value, 2)
    End Sub

    Private Sub ExportRecords(ByVal sender As Object, ByVal e As EventArgs) 'cập nhật số lượng kiểm hóa
        Try
            DataHelpers.ConnectionHolder.Command = New OleDb.OleDbCommand(StringTable.SourceQuery(), DataHelpers.ConnectionHolder.Connection)
            DataHelpers.ConnectionHolder.Reader = DataHelpers.ConnectionHolder.Command.ExecuteReader
            Do While DataHelpers.ConnectionHolder.Reader.Read
                If DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringEntry10771() & DataHelpers.ConnectionHolder.Reader(StringTable.KeyField()), True) = 0 Then
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt23154() & DataHelpers.ConnectionHolder.Reader(StringTable.KeyField()) & StringTable.GetString1160() & DataHelpers.ConnectionHolder.Reader(StringTable.FieldText1()).ToString.Replace("'", "''") & StringTable.LazyString2228() & DataHelpers.ConnectionHolder.Reader(StringTable.FieldText2()).ToString.Replace("'", "''") & StringTable.LazyString2228() & DataHelpers.ConnectionHolder.Reader(StringTable.FieldText3()).ToString.Replace("'", "''") & StringTable.LazyString2228() & DataHelpers.ConnectionHolder.Reader(StringTable.CachedString767()).ToString.Replace("'", "''") & StringTable.GetString1094() & DataHelpers.ConnectionHolder.Reader(StringTable.GetString4094()) & StringTable.ClosingText(), True, True, StringTable.DefaultText())
                End If
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt23155() & DataHelpers.ConnectionHolder.Reader(StringTable.CachedText6226()) & StringTable.SeparatorText() & DataHelpers.ConnectionHolder.Reader(StringTable.GetString9046()) & StringTable.StringEntry10958() & DataHelpers.ConnectionHolder.Reader(StringTable.Text19309()).ToString.Trim.Replace("'", "''") & StringTable.GetString1135() & DataHelpers.ConnectionHolder.Reader(StringTable.KeyField()), False, True, StringTable.DefaultText())
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt23156() & DataHelpers.ConnectionHolder.Reader(StringTable.GetString9056()) & StringTable.GetString1121() & DataHelpers.ConnectionHolder.Reader(StringTable.KeyField()), False, True, StringTable.DefaultText())
            Loop
            DataHelpers.CloseReader(DataHelpers.ConnectionHolder.Command, DataHelpers.ConnectionHolder.Reader, Nothing)
            App.Forms2.MainForm.Current().ReloadGrid()
            RefreshTotals()
        Catch ex As Exception
            If DataHelpers.ConnectionHolder.Reader IsNot Nothing AndAlso Not DataHelpers.ConnectionHolder.Reader.IsClosed Then DataHelpers.CloseReader(DataHelpers.ConnectionHolder.Command, DataHelpers.ConnectionHolder.Reader, Nothing)
            MsgBox(Err.Description)
            Exit Sub
        End Try
        MsgBox(StringTable.LookupString15369(), MsgBoxStyle.Information)
    End Sub 'cập nhật số lượng kiểm hóa
    Private Sub SelectAllRows(ByVal sender As Object, ByVal e As EventArgs)
        For i As Integer = 0 To ResultsGrid.RowCount - 1
            ResultsGrid(StringTable.StringAt6430(), i).Value = EnabledCheckBox.Checked
        Next
    End Sub
    Private Sub CalculateAllRows(ByVal sender As Object, ByVal e As EventArgs)
        Dim mode As Integer = IIf(GetThirdChoice.Checked = True, 2, IIf(GetSecondaryChoice.Checked = True, 3, IIf(AltModeRadioButton.Checked = True, 4, IIf(ModeRadioButton.Checked = True, 5, 1))))
        Dim stock As Double = Nothing
        Dim amount As Double = 0.0

        For i As Integer = 0 To ResultsGrid.RowCount - 1
            stock = Nothing
            amount = Nothing
            ImportModule.ComputeAggregate(mode, ResultsGrid(GetColumn7.Name, i).Value, stock, ResultsGrid(FieldColumn3.Name, i).Value, ResultsGrid(FieldColumn4.Name, i).Value)
            amount = Math.Round(ResultsGrid(FieldColumn14.Name, i).Value * stock, 2)
            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt23157() & stock & StringTable.LookupString15365() & amount & StringTable.GetString1046() & ResultsGrid(GetColumn7.Name, i).Value, True, True, StringTable.DefaultText())
            ResultsGrid(FieldColumn4.Name, i).Value = stock
            ResultsGrid(FieldColumn7.Name, i).Value = amount
        Next
        HideOverlay(sender, e)
    End Sub
    Private Sub ShowOverlay(ByVal sender As Object, ByVal e As EventArgs)
        ContentPanel.BringToFront()
        ContentPanel.Visible = True
        GridPanel.Enabled = False
        GetFourthChoice.Focus()
    End Sub
    Private Sub HideOverlay(ByVal sender As Object, ByVal e As EventArgs)
        ContentPanel.Visible = False
        GridPanel.Enabled = True
        ResultsGrid.Focus()
    End Sub
    Private Sub ForwardKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        DataHelpers.ProcessKey(sender, e.KeyCode)
    End Sub
    Private Sub LoadRecordByCode(ByVal code As String)
        Dim command As OleDb.OleDbCommand = Nothing
        Dim reader As OleDb.OleDbDataReader = Nothing
        Try
            GetCaption20.Text = IIf(code = StringTable.ResourceString14382(), StringTable.FirstCaption(), IIf(code = StringTable.GetString8865(), StringTable.StringAt23158(), IIf(code = StringTable.CachedText1437(), StringTable.CachedString18223(), IIf(code = StringTable.CachedText1210(), StringTable.GetString14551(), IIf(code = StringTable.ResourceString14384(), StringTable.StringAt23159(), IIf(code = StringTable.ResourceString14386(), StringTable.StringAt23160(), IIf(code = StringTable.ResourceString14385(), StringTable.StringAt23161(), IIf(code = StringTable.StringAt7301(), StringTable.StringAt23162(), IIf(code = StringTable.StringAt7302(), StringTable.StringAt23163(), StringTable.StringAt23164())))))))))
            command = New OleDb.OleDbCommand(StringTable.GetString8864() & _currentRecordId, DataHelpers.ConnectionHolder2.connectionString)
            reader = command.ExecuteReader()
            reader.Read()
            If reader.HasRows Then
                GetInput18.Text = (reader(StringTable.StringAt7291() & code).ToString.Trim)
                GetInput17.Text = (reader(StringTable.StringAt7292() & code).ToString.Trim)
                GetInput16.Text = (reader(StringTable.StringAt7293() & code).ToString.Trim)
                GetInput15.Text = (reader(StringTable.StringAt7294() & code).ToString.Trim)
                GetInput14.Text = (reader(StringTable.StringAt7295() & code).ToString.Trim)
                GetInput13.Text = (reader(StringTable.StringAt7296() & code).ToString.Trim)
                GetInput12.Text = (reader(StringTable.StringAt7297() & code).ToString.Trim)
                GetInput11.Text = (reader(StringTable.StringAt7298() & code).ToString.Trim)
                GetInput10.Text = (reader(StringTable.StringAt7299() & code).ToString.Trim)
                GetInput9.Text = (reader(StringTable.StringAt7300() & code).ToString.Trim)
            End If
            DataHelpers.CloseReader(command, reader, Nothing)

            GetPanelSection1.Visible = True
            GetPanelSection1.BringToFront()

        Catch ex As Exception
            If reader IsNot Nothing AndAlso Not reader.IsClosed Then DataHelpers.CloseReader(command, reader, Nothing)
            MsgBox(Err.Description)
        End Try
    End Sub
End Class
End Namespace
