Imports System.Data.OleDb
Imports mySWTOOL.melraRel
Imports Localization
Imports App.Forms

Namespace DataEntry
Partial Public Class DataEntryForm2
    Inherits Form

#Region "選擇委託單位"
    Private Sub RefreshDetailLabels()
        If HelpLookupActive Then
            Try
                '委託單位是否存在通訊錄
                ButtonPanel.Visible = False
                CodeTextBox.Enabled = True
                CodeTextBox.BackColor = Color.White
                PhoneLabel.Text = StringTable.DefaultText()
                AddressLabel.Text = StringTable.DefaultText()
                NameLabel.Text = StringTable.DefaultText()
                CodeLabel2.Text = StringTable.DefaultText()
                StatusLabel.Text = StringTable.DefaultText()
                TotalLabel2.Text = StringTable.DefaultText()
                DateLabel2.Text = StringTable.DefaultText()
                NoteLabel.Text = StringTable.DefaultText()
                SubtitleLabel.Text = StringTable.DefaultText()
                TitleLabel2.Text = StringTable.DefaultText()

                Dim cn As OleDbConnection

                If CType(TxtGroup, TextBox).Text.Trim <> StringTable.DefaultText() Then
                    '查詢公司有無存在於郵局資料庫?
                    Dim cmd As OleDbCommand = New OleDbCommand(StringTable.GetString8862() & TxtGroup.HelpIDArr(TxtGroup.HelpIDArr.Length - 1), DataHelpers.ConnectionHolder.connectionString)
                    Dim dr As OleDbDataReader = cmd.ExecuteReader()

                    dr.Read()
                    If dr.HasRows = True Then
                        ButtonPanel.Visible = True
                        CodeTextBox.Enabled = False
                        CodeTextBox.BackColor = Color.Gainsboro

                        PhoneLabel.Text = dr(StringTable.StringAt7291()).ToString.Trim  '公司名稱
                        AddressLabel.Text = dr(StringTable.StringAt7292()).ToString.Trim  '部門名稱
                        NameLabel.Text = dr(StringTable.StringAt7293()).ToString.Trim  '分機
                        '委託人
                        CodeLabel2.Text = dr(StringTable.StringAt7294()).ToString.Trim
                        StatusLabel.Text = dr(StringTable.StringAt7295()).ToString.Trim
                        TotalLabel2.Text = dr(StringTable.StringAt7296()).ToString.Trim
                        DateLabel2.Text = dr(StringTable.StringAt7297()).ToString.Trim
                        NoteLabel.Text = dr(StringTable.StringAt7298()).ToString.Trim
                        SubtitleLabel.Text = dr(StringTable.StringAt7299()).ToString.Trim
                        '發票寄發室
                        TitleLabel2.Text = dr(StringTable.StringAt7300()).ToString.Trim
                    End If

                    cn = Nothing
                    DataHelpers.DisposeCommand(cmd, dr, cn)

                ElseIf CType(HelpBox2, TextBox).Text.Trim <> StringTable.DefaultText() Then
                    '查詢公司有無存在於通訊錄?
                    Dim tempClientCode As Integer = DataHelpers.QueryValue(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString8840() & HelpBox2.HelpValues(HelpBox2.HelpValues.Length - 1), False)

                    If tempClientCode > 0 Then
                        Dim cmd As OleDbCommand = New OleDbCommand(StringTable.GetString8862() & tempClientCode, DataHelpers.ConnectionHolder.connectionString)
                        Dim dr As OleDbDataReader = cmd.ExecuteReader()
                        dr.Read()
                        If dr.HasRows = True Then
                            ButtonPanel.Visible = True
                            CodeTextBox.Enabled = False
                            CodeTextBox.BackColor = Color.Gainsboro

                            PhoneLabel.Text = dr(StringTable.StringAt7291()).ToString.Trim  '公司名稱
                            AddressLabel.Text = dr(StringTable.StringAt7292()).ToString.Trim  '部門名稱
                            NameLabel.Text = dr(StringTable.StringAt7293()).ToString.Trim  '分機
                            '委託人
                            CodeLabel2.Text = dr(StringTable.StringAt7294()).ToString.Trim
                            StatusLabel.Text = dr(StringTable.StringAt7295()).ToString.Trim
                            TotalLabel2.Text = dr(StringTable.StringAt7296()).ToString.Trim
                            DateLabel2.Text = dr(StringTable.StringAt7297()).ToString.Trim
                            NoteLabel.Text = dr(StringTable.StringAt7298()).ToString.Trim
                            SubtitleLabel.Text = dr(StringTable.StringAt7299()).ToString.Trim
                            '發票寄發室
                            TitleLabel2.Text = dr(StringTable.StringAt7300()).ToString.Trim
                        End If
                        cn = Nothing
                        DataHelpers.DisposeCommand(cmd, dr, cn)

                        TxtGroup.SetHelpValue(tempClientCode)
                    End If
                End If
            Catch ex As Exception
                MsgBox(Err.Description)
            End Try
            PhoneLabel.Visible = IIf(PhoneLabel.Text <> StringTable.DefaultText(), True, False)
            AddressLabel.Visible = IIf(AddressLabel.Text <> StringTable.DefaultText(), True, False)
            NameLabel.Visible = IIf(NameLabel.Text <> StringTable.DefaultText(), True, False)
            CodeLabel2.Visible = IIf(CodeLabel2.Text <> StringTable.DefaultText(), True, False)
            StatusLabel.Visible = IIf(StatusLabel.Text <> StringTable.DefaultText(), True, False)
            TotalLabel2.Visible = IIf(TotalLabel2.Text <> StringTable.DefaultText(), True, False)
            DateLabel2.Visible = IIf(DateLabel2.Text <> StringTable.DefaultText(), True, False)
            NoteLabel.Visible = IIf(NoteLabel.Text <> StringTable.DefaultText(), True, False)
            SubtitleLabel.Visible = IIf(SubtitleLabel.Text <> StringTable.DefaultText(), True, False)
            TitleLabel2.Visible = IIf(TitleLabel2.Text <> StringTable.DefaultText(), True, False)

            LocationTextBox.Visible = IIf(PhoneLabel.Text <> StringTable.DefaultText(), True, False)
            ContactTextBox.Visible = IIf(AddressLabel.Text <> StringTable.DefaultText(), True, False)
            SupplierTextBox.Visible = IIf(NameLabel.Text <> StringTable.DefaultText(), True, False)

            ReferenceTextBox.Visible = IIf(CodeLabel2.Text <> StringTable.DefaultText(), True, False)
            RemarksTextBox.Visible = IIf(StatusLabel.Text <> StringTable.DefaultText(), True, False)
            NotesTextBox.Visible = IIf(TotalLabel2.Text <> StringTable.DefaultText(), True, False)
            ShippingTextBox.Visible = IIf(DateLabel2.Text <> StringTable.DefaultText(), True, False)
            DiscountTextBox.Visible = IIf(NoteLabel.Text <> StringTable.DefaultText(), True, False)
            TaxTextBox.Visible = IIf(SubtitleLabel.Text <> StringTable.DefaultText(), True, False)

            RateTextBox.Visible = IIf(TitleLabel2.Text <> StringTable.DefaultText(), True, False)

            LocationTextBox.DecimalsPlaces = CodeTextBox.DecimalsPlaces
            ContactTextBox.DecimalsPlaces = CodeTextBox.DecimalsPlaces
            SupplierTextBox.DecimalsPlaces = CodeTextBox.DecimalsPlaces
            ReferenceTextBox.DecimalsPlaces = CodeTextBox.DecimalsPlaces
            RemarksTextBox.DecimalsPlaces = CodeTextBox.DecimalsPlaces
            NotesTextBox.DecimalsPlaces = CodeTextBox.DecimalsPlaces
            ShippingTextBox.DecimalsPlaces = CodeTextBox.DecimalsPlaces
            DiscountTextBox.DecimalsPlaces = CodeTextBox.DecimalsPlaces
            TaxTextBox.DecimalsPlaces = CodeTextBox.DecimalsPlaces  '總計
            RateTextBox.DecimalsPlaces = CodeTextBox.DecimalsPlaces
        End If
    End Sub

    Private Sub UpdateTotalText(sender As Object, e As EventArgs)

        CodeTextBox.Text = LocationTextBox.Value + ContactTextBox.Value + SupplierTextBox.Value + ReferenceTextBox.Value + RemarksTextBox.Value + NotesTextBox.Value + ShippingTextBox.Value + DiscountTextBox.Value + TaxTextBox.Value + RateTextBox.Value

    End Sub

#End Region

#Region "新增項目"
    Private Sub OnAddClicked(sender As Object, e As EventArgs)
        ReferenceBox.DecimalsPlaces = CodeTextBox.DecimalsPlaces
        SearchBox.DecimalsPlaces = CodeTextBox.DecimalsPlaces
        EntryPanel.Enabled = False
        MainPanel.Visible = True
        MainPanel.BringToFront()
        If Not _isDirty Then
            '非新增郵寄資料
            ClearInputFields(sender, e)
        Else
            '新增郵寄資料 (From Form_Ai432)
            ItemsGrid.Focus()

        End If

    End Sub
#End Region

#Region "新增"
    Private Sub ClearInputFields(sender As Object, e As EventArgs)
        '新增
        _isEditMode = False
        NotesBox.Text = StringTable.DefaultText()
        ReferenceBox.Text = StringTable.DefaultText()
        DueBox.Text = StringTable.DefaultText()
        AmountBox.Text = StringTable.DefaultText()
        AccountBox.Text = StringTable.DefaultText()
        PayeeBox.Text = StringTable.DefaultText()
        StartDate.Text = StringTable.DefaultText()
        DetailsPanel.Enabled = False
        FooterPanel.Enabled = True
        NotesBox.Focus()
    End Sub

#Region "修改"
    Private Sub OnEditClicked(sender As Object, e As EventArgs)
        '修改
        _isEditMode = True
        DetailsPanel.Enabled = False
        FooterPanel.Enabled = True
        NotesBox.Focus()
    End Sub
#End Region
#End Region
#Region "刪除"
    Private Sub OnDeleteClicked(sender As Object, e As EventArgs)
        Try
            If MsgBox(StringTable.GetString8944(), MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2, StringTable.CachedText1255()) = MsgBoxResult.Yes Then
                Dim qSave As Boolean = True

                If ItemsGrid.CurrentRow.Cells(SerialColumn.Name).Value > 0 Then
                    If DataHelpers.QueryValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8945() & ItemsGrid.CurrentRow.Cells(SerialColumn.Name).Value, False) > 0 Then
                        qSave = False
                        MsgBox(StringTable.GetString8946(), MsgBoxStyle.Critical)
                    End If
                End If

                If qSave Then
                    If MsgBox(StringTable.GetString8947(), MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2, StringTable.CachedText1255()) = MsgBoxResult.Yes Then
                        '刪除DataGridView 1的目前選擇Row
                        ItemsGrid.Rows.RemoveAt(ItemsGrid.CurrentRow.Index)
                        UpdateButtonStates()
                    End If
                End If

            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
#End Region

#Region "確定"
    Private Sub ExitEditMode()
        DetailsPanel.Enabled = True
        FooterPanel.Enabled = False
        ItemsGrid.Focus()
    End Sub
    Private Sub OnSaveClicked(sender As Object, e As EventArgs)
        If NotesBox.Text.Trim = StringTable.DefaultText() Then
            MsgBox(StringTable.GetString8948(), MsgBoxStyle.Information)
            NotesBox.Focus()
        ElseIf ReferenceBox.Value = 0 Then
            MsgBox(StringTable.GetString8950(), MsgBoxStyle.Information)
            ReferenceBox.Focus()
        Else
            Dim rowIndex As Integer = 0
            Dim strProjectNo As Integer = _currentRecordId
            Dim strName As String = NotesBox.Text.Trim
            Dim dblPrice As Double = ReferenceBox.Value
            Dim intPieces As Double = PayeeBox.Value
            Dim strMinutes As String = DueBox.Text.Trim
            Dim strPublicOrPrivate As String = AmountBox.Text.Trim
            Dim strCriminalOrCivil As String = AccountBox.Text.Trim
            Dim strExpectedDate As String = StringTable.DefaultText()
            If StartDate.IsBlankDate(StringTable.DefaultText(), False) = False Then
                strExpectedDate = StartDate.Text
            End If
            Dim intProcessed As Integer = 0


            If _isEditMode Then
                Dim dblCurrentPrice As Double = Val(DataHelpers.QueryValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8952() & ItemsGrid.CurrentRow.Cells(SerialColumn.Name).Value, False))
                If ReferenceBox.Value < dblCurrentPrice Then
                    MsgBox(StringTable.LazyString21376(), MsgBoxStyle.Critical)
                    ReferenceBox.Focus()
                    Exit Sub
                End If
            End If

            If Not _isEditMode Then
                ItemsGrid.Rows.Add(1)
                rowIndex = ItemsGrid.Rows.Count - 1
                ItemsGrid(SerialColumn.Name, rowIndex).Value = 0
                ItemsGrid(TotalColumn.Name, rowIndex).Value = 0
                ItemsGrid(DiscountColumn.Name, rowIndex).Value = dblPrice
            Else
                rowIndex = ItemsGrid.CurrentRow.Index
            End If
            ItemsGrid(ExpiryColumn.Name, rowIndex).Value = intProcessed
            ItemsGrid(LocationColumn.Name, rowIndex).Value = strProjectNo
            ItemsGrid(QuantityColumn.Name, rowIndex).Value = strName
            ItemsGrid(PriceColumn.Name, rowIndex).Value = dblPrice
            ItemsGrid(CodeColumn.Name, rowIndex).Value = intPieces
            ItemsGrid(TaxColumn.Name, rowIndex).Value = strMinutes
            ItemsGrid(UnitColumn.Name, rowIndex).Value = strPublicOrPrivate
            ItemsGrid(DescriptionColumn.Name, rowIndex).Value = strCriminalOrCivil
            ItemsGrid(BatchColumn.Name, rowIndex).Value = strExpectedDate
            UpdateButtonStates()
            If _isEditMode Then
                ExitEditMode()
            Else
                ClearInputFields(sender, e)
            End If
        End If

    End Sub
#End Region

#Region "讀取資料庫項目"
    Private Sub LoadRows2()
        Try

            ItemsGrid.Rows.Clear()
            If _currentRecordId > 0 Then


                Dim cmd As OleDbCommand = New OleDbCommand(StringTable.GetString8954() & _currentRecordId & StringTable.GetString8955(), DataHelpers.ConnectionHolder2.connectionString)
                Dim dr As OleDbDataReader = cmd.ExecuteReader()
                Try
                While dr.Read()

                    '將資料輸入dg1
                    ItemsGrid(LocationColumn.Name, ItemsGrid.RowCount - 1).Value = dr(StringTable.CachedText1355())
                    ItemsGrid(ExpiryColumn.Name, ItemsGrid.RowCount - 1).Value = dr(StringTable.Text6964())
                    ItemsGrid(SerialColumn.Name, ItemsGrid.RowCount - 1).Value = dr(StringTable.KeyFieldText())
                    ItemsGrid(QuantityColumn.Name, ItemsGrid.RowCount - 1).Value = dr(StringTable.Text6942()).ToString.Trim
                    ItemsGrid(PriceColumn.Name, ItemsGrid.RowCount - 1).Value = dr(StringTable.Text6945())
                    ItemsGrid(TotalColumn.Name, ItemsGrid.RowCount - 1).Value = dr(StringTable.StringAt7140())
                    ItemsGrid(DiscountColumn.Name, ItemsGrid.RowCount - 1).Value = dr(StringTable.DiscountFieldText())
                    ItemsGrid(CodeColumn.Name, ItemsGrid.RowCount - 1).Value = dr(StringTable.Text6958())
                    ItemsGrid(TaxColumn.Name, ItemsGrid.RowCount - 1).Value = dr(StringTable.GetString4654()).ToString.Trim
                    ItemsGrid(UnitColumn.Name, ItemsGrid.RowCount - 1).Value = dr(StringTable.Text6952()).ToString.Trim
                    ItemsGrid(DescriptionColumn.Name, ItemsGrid.RowCount - 1).Value = dr(StringTable.Text6955()).ToString.Trim
                    ItemsGrid(BatchColumn.Name, ItemsGrid.RowCount - 1).Value = ToolModule.SetDateInShowFormat(dr(StringTable.StringAt7186()).ToString)
                    ItemsGrid.Rows.Add(1)
                End While
                Finally
                Dim cn As OleDbConnection = Nothing
                DataHelpers.DisposeCommand(cmd, dr, cn)
                End Try
            End If

        Catch ex As Exception

        End Try
        UpdateButtonStates()
    End Sub
#End Region

    Private Sub UpdateButtonStates()
        'DataGridView 1 總價計算
        RecalculateTotal()
        If ItemsGrid.RowCount = 0 Then
            '不能修改及刪除
            AddButton2.Enabled = False
            PrintButton2.Enabled = False
            '可以保存郵局項目
            CodeTextBox.Enabled = True
            CancelButton2.Focus()
        Else
            '保存郵局項目
            AddButton2.Enabled = True
            PrintButton2.Enabled = True
            CodeTextBox.Enabled = False
            ItemsGrid.Focus()

        End If
    End Sub

    Private Function ProcessRecordsById(iProjectS_No As Integer) As Boolean
        Dim blnIsDataExist As Boolean = False
        Try
            Try
                'Delete Start

                Dim cmd As OleDbCommand = New OleDbCommand(StringTable.GetString8958() & iProjectS_No & StringTable.GetString8959(), DataHelpers.ConnectionHolder2.connectionString)
                Dim dr As OleDbDataReader = cmd.ExecuteReader()

                'delete 1
                While dr.Read()
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8957() & dr(StringTable.KeyFieldText()), True, True, StringTable.DefaultText())
                End While
                Dim cn As OleDbConnection = Nothing
                DataHelpers.DisposeCommand(cmd, dr, cn)

            Catch ex As Exception
                MsgBox(Err.Description)
            End Try
        Catch ex As Exception
        End Try
        Return blnIsDataExist
    End Function

    Private Function SaveAllRows() As Boolean 'DG1_DATA_RE_UPDATE()
        Dim qSuccess As Boolean = False
        Try
            Dim recordId As Integer = 0
            Dim intIndex As Integer = 0
            Dim intMaxIndex As Integer = ItemsGrid.RowCount - 1
            For intIndex = 0 To intMaxIndex
                Try
                    recordId = ItemsGrid(SerialColumn.Name, intIndex).Value
                    If recordId = 0 Then
                        recordId = DataHelpers.GetNextId(DataHelpers.ConnectionHolder2.connectionString, StringTable.Text6931(), -1)
                    End If
                    '先刪除現存資料.
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8962() & recordId & StringTable.GetString1076() & _currentRecordId & StringTable.GetString8963(), False, True, StringTable.GetString1077() & recordId)

                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString21377() & EntryDate.SetDateInSaveFormat() & StringTable.StringAt20378() & _currentIndex & StringTable.GetString8969() & HelpBox2.Text.Trim().Replace("'", "''") & StringTable.GetString8970() & Convert.ToString(ItemsGrid(QuantityColumn.Name, intIndex).Value).Replace("'", "''") & StringTable.GetString8971() & ItemsGrid(PriceColumn.Name, intIndex).Value & StringTable.GetString8972() & ItemsGrid(TotalColumn.Name, intIndex).Value & StringTable.GetString8973() & ItemsGrid(DiscountColumn.Name, intIndex).Value & StringTable.GetString8974() & ItemsGrid(CodeColumn.Name, intIndex).Value & StringTable.GetString8975() & Convert.ToString(ItemsGrid(TaxColumn.Name, intIndex).Value).Replace("'", "''") & StringTable.GetString8976() & Convert.ToString(ItemsGrid(UnitColumn.Name, intIndex).Value).Replace("'", "''") & StringTable.GetString8977() & Convert.ToString(ItemsGrid(DescriptionColumn.Name, intIndex).Value).Replace("'", "''") & StringTable.CachedText1460() & recordId, False, True, StringTable.DefaultText())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8978() & ToolModule.SetDateInSaveFormat(ItemsGrid(BatchColumn.Name, intIndex).Value) & StringTable.CachedText1460() & recordId, False, True, StringTable.DefaultText())

                Catch ex As Exception
                    MsgBox(Err.Description)
                End Try

            Next
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
        Return qSuccess
    End Function

    Private Sub RecalculateTotal()
        Try
            Dim rowIndex As Integer = 0
            Dim intAmount As Double = 0
            Dim intMaxIndex As Integer = ItemsGrid.RowCount - 1
            For rowIndex = 0 To intMaxIndex
                intAmount += Val(ItemsGrid(PriceColumn.Name, rowIndex).Value)
            Next
            SearchBox.Text = intAmount
        Catch ex As Exception
        End Try

    End Sub

    Private Sub OnRowSelected(sender As Object, e As DataGridViewCellEventArgs)
        Try
            If Not IsNothing(ItemsGrid.CurrentRow) Then
                NotesBox.Text = ItemsGrid.CurrentRow.Cells(QuantityColumn.Name).Value
                ReferenceBox.Text = ItemsGrid.CurrentRow.Cells(PriceColumn.Name).Value
                DueBox.Text = ItemsGrid.CurrentRow.Cells(TaxColumn.Name).Value
                AmountBox.Text = ItemsGrid.CurrentRow.Cells(UnitColumn.Name).Value
                AccountBox.Text = ItemsGrid.CurrentRow.Cells(DescriptionColumn.Name).Value
                PayeeBox.Text = ItemsGrid.CurrentRow.Cells(CodeColumn.Name).Value
                StartDate.Text = ItemsGrid.CurrentRow.Cells(BatchColumn.Name).Value
            End If
        Catch ex As Exception
        End Try
    End Sub

End Class
End Namespace
