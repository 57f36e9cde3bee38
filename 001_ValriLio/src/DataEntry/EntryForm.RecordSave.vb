Imports App.Forms
Imports Localization
Imports mySWTOOL.melraRel

Namespace DataEntry
Partial Public Class EntryForm
    Inherits System.Windows.Forms.Form

    Private Sub SaveRecordClick(ByVal ca As Object, ByVal cb As EventArgs)

        Try
            If CType(ProductHelpBox, TextBox).Text.Trim = StringTable.EmptyText Then
                MsgBox(StringTable.RequiredFieldMessage, MsgBoxStyle.Information)
                CType(ProductHelpBox, Control).Focus()
                Exit Sub
            End If

            If QuantityNumberBox.Value = 0 Then
                MsgBox(StringTable.LocalizedText7691, MsgBoxStyle.Information, StringTable.GetString1067)
                CType(QuantityNumberBox, Control).Focus()
                Exit Sub
            End If
            CurrentSequence = CType(ProductHelpBox.HelpValues(ProductHelpBox.HelpValues.Length - 1), Integer)

            Dim rowIndex As Integer
            Dim slipNumber As Integer
            Dim productName As String
            Dim quantity As Double
            Dim unitPrice As Double
            Dim discountRate As Double
            Dim remarks As String
            Dim deliveryDate As String
            Dim barcode As String
            Dim kind As String
            Dim sheetCount As String
            Dim supplyAmount As String
            Dim vat As String
            Dim issuePrice As String
            Dim buyer As String
            Dim issuer As String
            Dim completed As String

            Dim invoiceTotal As Double
            Dim collected As Double
            Dim cashReceiptAmount As Double
            Dim foreignAmount As Double

            Dim dueDateText, endDateText As String
            Dim helpValue As Integer
            '여기서부터 입력관련 변수의 값을 넣어준다.
            rowIndex = 0
            slipNumber = CInt(CurrentSequence)  '출고전표번호
            productName = CType(ProductHelpBox, TextBox).Text '상품명
            quantity = Me.QuantityNumberBox.Value  '수량
            unitPrice = Me.UnitPriceBox.Value  '단가
            discountRate = Me.DiscountRateBox.Value  '할인율
            remarks = CType(GetFilterBox, TextBox).Text.Trim '참고사항
            deliveryDate = CType(NinthTextBox, TextBox).Text '배송예정일자
            barcode = CStr(IIf(ImportModule.RecordValues(CInt(ImportModule.DateBarcodeIndex)) = StringTable.GetString1018, CType(StartDate, MaskedTextBox).Text, CType(EighthTextBox, TextBox).Text)) '바코드
            kind = CType(ShippingInput, TextBox).Text.Trim  '종류
            sheetCount = CType(TaxInput, TextBox).Text.Trim  '매수
            supplyAmount = CType(RegionInput, TextBox).Text.Trim  '포함공급가
            vat = CType(VendorInput, TextBox).Text.Trim  '부가세
            issuePrice = CType(QuantityInput, TextBox).Text.Trim   '발행가
            buyer = CType(CodeInput, TextBox).Text.Trim  '매입사
            issuer = CType(NameInput, TextBox).Text.Trim  '발행자
            completed = CType(TenthTextBox, TextBox).Text.Trim  '완료여부

            invoiceTotal = CDbl(CategoryInput.Value)  '계산서합계액
            collected = CDbl(DateInput.Value)  '수금액
            cashReceiptAmount = CDbl(NotesInput.Value)  '현금영수증금액
            foreignAmount = CDbl(DiscountInput.Value)  '해외금액

            dueDateText = CStr(IIf(DueDate.IsBlankDate(StringTable.EmptyText, False), StringTable.EmptyText, CType(DueDate, MaskedTextBox).Text))
            endDateText = CStr(IIf(EndDate.IsBlankDate(StringTable.EmptyText, False), StringTable.EmptyText, CType(EndDate, MaskedTextBox).Text))
            helpValue = 0
            If ImportModule.RecordValues(CInt(ImportModule.StockCheckIndex)) = StringTable.GetString1018 And AutoStart Then
                Try
                    helpValue = CType(ThirdHelpBox.HelpValues(ThirdHelpBox.HelpValues.Length - 1), Integer)
                    If helpValue > 0 Then
                        Dim remaining As Double  ''바코드의 미출고수량을 체크한다. 음수수량이 나오면 경고메세지
                        remaining = ComputeRemainingAmount(helpValue)
                        If _isLocked Then remaining += DetailGrid.CurrentRow.Cells(SkuColumn.Name).Value
                        remaining -= Me.QuantityNumberBox.Value
                        If remaining < 0 Then
                            If MsgBox(StringTable.GetString1059 & CType(ThirdHelpBox, TextBox).Text & StringTable.StringAt20451, MsgBoxStyle.YesNo + MsgBoxStyle.Information, CType(ProductHelpBox, TextBox).Text) = MsgBoxResult.Yes Then
                            Else
                                CType(QuantityNumberBox, Control).Focus()
                                Exit Sub
                            End If
                        End If
                    End If
                Catch stockError As Exception

                End Try
            End If

            If Not _isLocked Then
                DetailGrid.Rows.Add(1)
                rowIndex = DetailGrid.Rows.Count - 1
            Else
                rowIndex = DetailGrid.CurrentRow.Index
            End If
            DetailGrid(CostColumn.Name, rowIndex).Value = slipNumber '출고전표번호
            DetailGrid(IdColumn.Name, rowIndex).Value = productName
            DetailGrid(SkuColumn.Name, rowIndex).Value = quantity
            DetailGrid(DescriptionColumn.Name, rowIndex).Value = unitPrice
            DetailGrid(UnitColumn.Name, rowIndex).Value = discountRate
            DetailGrid(SellColumn.Name, rowIndex).Value = remarks
            DetailGrid(StockColumn.Name, rowIndex).Value = deliveryDate
            DetailGrid(ReorderColumn.Name, rowIndex).Value = barcode
            DetailGrid(LocationColumn.Name, rowIndex).Value = helpValue
            Try
                DetailGrid(BatchColumn.Name, rowIndex).Value = kind
                DetailGrid(ExpiryColumn.Name, rowIndex).Value = sheetCount
                DetailGrid(WeightColumn.Name, rowIndex).Value = supplyAmount
                DetailGrid(SizeColumn.Name, rowIndex).Value = vat
                DetailGrid(ColorColumn.Name, rowIndex).Value = issuePrice
                DetailGrid(BrandColumn.Name, rowIndex).Value = buyer
                DetailGrid(ModelColumn.Name, rowIndex).Value = issuer
                DetailGrid(SerialColumn.Name, rowIndex).Value = completed
                DetailGrid(StatusColumn.Name, rowIndex).Value = invoiceTotal
                DetailGrid(NoteColumn.Name, rowIndex).Value = collected
                DetailGrid(DueColumn.Name, rowIndex).Value = cashReceiptAmount
                DetailGrid(OwnerColumn.Name, rowIndex).Value = foreignAmount
                DetailGrid(TagColumn.Name, rowIndex).Value = dueDateText
                DetailGrid(TotalColumn.Name, rowIndex).Value = endDateText
            Catch columnError As Exception

            End Try

            Call RecalculateTotals2()
            If _isLocked Then
                CancelOrGoBack(ca, cb)
            Else
                BeginNewRecord2(ca, cb)
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information, StringTable.GetString1156)
        End Try
    End Sub
    Private Sub SaveRecordToDatabase(ByVal ca As Object, ByVal cb As EventArgs)
        Try
            If ValidateInput() Then
                If Not IsEditingRecord Then
                    CurrentParentId = DataHelpers.GetMaxNumber(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14286, -1)
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt20452 & CurrentParentId & StringTable.GetString1076 & IIf(AutoStart = False, 1, 0) & StringTable.StringAt20453, True, True, StringTable.GetString1077 & CurrentParentId)
                Else
                    Call LoadDetailRows(-1)
                End If

                Dim c1 As String
                c1 = StringTable.StringAt20454
                c1 &= StringTable.GetString8770 & GetStartDate.SetDateInSaveFormat & StringTable.StringAt20455 & EscapeSqlText(CType(GetRemarksBox, TextBox).Text.Trim) & StringTable.StringAt20456 & GetEndDate.SetDateInSaveFormat _
                        & StringTable.QuerySegmentA & EscapeSqlText(CType(GetQuantityBox, TextBox).Text.Trim) & StringTable.GetString1087 & FirstHelpValue & StringTable.GetString1076
                c1 &= StringTable.QuerySegmentB & EscapeSqlText(CType(GetHelpBox, TextBox).Text) & StringTable.StringAt7346 & GetHelpBox.HelpValues(2) & StringTable.StringAt7347 & EscapeSqlText(CType(GetNotesHelpBox, TextBox).Text) _
                        & StringTable.StringAt20457 & ReferenceNumber & StringTable.GetString1076
                c1 += StringTable.QuerySegmentC & DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString1144 & FirstHelpValue, True) & StringTable.GetString1094
                c1 += StringTable.QuerySegmentD & DataHelpers.GetScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString1145 & FirstHelpValue, True) & StringTable.GetString1094
                c1 &= StringTable.QuerySegmentE & EscapeSqlText(Me.GetTypeCombo.Text) & StringTable.StringAt20458 & EscapeSqlText(CType(GetReferenceBox, TextBox).Text.Trim) _
                        & StringTable.StringAt7362 & EscapeSqlText(CType(GetAmountBox, TextBox).Text) & StringTable.QuerySegmentF & Me.GetNameBox.Value & StringTable.GetString1076
                c1 &= StringTable.GetString1097 & EscapeSqlText(CType(Me.MemoBox, TextBox).Text.Trim) & StringTable.StringAt20459 & Me.TotalQuantityBox.Value _
                                    & StringTable.GetString1092 & Me.GetCodeBox.Value
                c1 &= StringTable.GetString1100 & CurrentParentId
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, c1, True, True, StringTable.EmptyText)
                '''''''완결체크. 다음 체크값에 따라 상품의 출고수량에 따라 자동으로 처리된다.!!!!!!!!!!!

                ''상세사항기록한다.
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt20460 & DocumentNumber _
                                      & StringTable.StringAt7345 & CType(FirstHelpBox, TextBox).Text & StringTable.GetString1107 & CurrentParentId, False, True, StringTable.EmptyText)

                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt20461 & EscapeSqlText(CType(FourthTextBox, TextBox).Text.Trim) _
                               & StringTable.StringAt20462 & EscapeSqlText(CType(ThirdTextBox, TextBox).Text.Trim) _
                               & StringTable.StringAt20463 & EscapeSqlText(CType(SixthTextBox, TextBox).Text.Trim) _
                               & StringTable.StringAt20464 & EscapeSqlText(SecondComboBox.Text.Trim) _
                               & StringTable.StringAt20465 & EscapeSqlText(CType(SeventhTextBox, TextBox).Text.Trim) _
                               & StringTable.StringAt20466 & EscapeSqlText(ThirdComboBox.Text.Trim) _
                               & StringTable.StringAt20467 & EscapeSqlText(FourthComboBox.Text.Trim) _
                               & StringTable.StringAt20468 & EscapeSqlText(CType(FifthTextBox, TextBox).Text.Trim) _
                               & StringTable.StringAt20469 & EscapeSqlText(FirstComboBox.Text.Trim) _
                               & StringTable.StringAt20470 & EscapeSqlText(CType(SecondTextBox, TextBox).Text.Trim) _
                               & StringTable.GetString1135 & CurrentParentId, False, True, StringTable.EmptyText)

                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt20471 & IIf(ThirdCheckBox.Checked, StringTable.GetString1018, StringTable.GetString1102) _
                                   & StringTable.CachedText1460 & CurrentParentId, False, True, StringTable.EmptyText)
                Call SaveRows()

                LoadRecordRow(0, Nothing)

                UpdateButtonStates2()
                ResetSearchState()
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information, StringTable.GetString1156)
        End Try
    End Sub
    Private Sub BeginNewRecord(ByVal ca As Object, ByVal cb As EventArgs)
        If DataHelpers.UseStockLimit Then
            If CurrentCount > DataHelpers.StockLimit Then
                MsgBox(StringTable.StringAt20472, MsgBoxStyle.Information)
                RecordGrid.Focus()
                Exit Sub
            End If
        End If
        Try
            Dim savedDocument As Integer
            savedDocument = DocumentNumber
            Call DataHelpers.ClearFormValues(Me, Nothing)
            SavedRowIndex = RecordGrid.RowCount  '이 프로젝트에서는 다음 빈 셀을 찾지 않는다.
            SavedColumnIndex = RecordGrid.Columns(GetNameColumn.Name).Index
            CurrentParentId = 0
            FirstHelpValue = 0
            GetAmountLabel.Text = StringTable.EmptyText
            GetStartDate.SetDateInShowFormat(DataHelpers.DefaultDate, False)
            If AutoStart Then
                CType(GetRemarksBox, TextBox).Text = Val(DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt20473, True)) + 1
                If ImportModule.RecordValues(CInt(ImportModule.NumberLengthIndex)) > 0 Then
                    CType(GetRemarksBox, TextBox).Text = DataHelpers.PadNumber(CType(GetRemarksBox, TextBox).Text, CInt(ImportModule.RecordValues(CInt(ImportModule.NumberLengthIndex))), "0"c)
                End If
            End If
            UpdateButtonStates()
            Me.TitleLabel.ForeColor = Color.DarkGreen
            IsEditingRecord = False    '출하자료 수정 상태이다.
            _isLocked = False
            Me.DetailGrid.Rows.Clear()
            ''transback에 의해 출고체크로 다녀온 상태이면 그대로 출고체크로 이동한다.
            If savedDocument > 0 Then
                DocumentNumber = savedDocument
            Else
                If AutoStart Then
                    DocumentNumber = CInt(ImportModule.RecordValues(CInt(ImportModule.NewSlipDocumentIndex)))
                Else
                    DocumentNumber = CInt(ImportModule.RecordValues(CInt(ImportModule.SlipDocumentIndex)))
                End If
            End If
            Me.FirstHelpBox.SetHelpValue(DocumentNumber)

            Me.EditPanel.Visible = True
            Me.EditPanel.BringToFront()
            CType(Me.ListPanel, Control).Enabled = False
            CType(GetStartDate, Control).Focus()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub
    Private Sub BeginEditRecord2(ByVal ca As Object, ByVal cb As EventArgs)
        Try
            IsEditingRecord = True    '신규거래처출하 수정상태
            Me.TitleLabel.ForeColor = Color.Maroon
            If Not IsNothing(RecordGrid.CurrentCell) Then
                SavedRowIndex = RecordGrid.CurrentCell.RowIndex
                SavedColumnIndex = RecordGrid.CurrentCell.ColumnIndex
            End If
            Me.EditPanel.Visible = True
            Me.PickListPanel.Enabled = False
            CType(ListToolbar, Control).Enabled = False
            Me.EditPanel.BringToFront()
            CType(Me.ListPanel, Control).Enabled = False  '타 작업은 모두 중지시킨다.
            LoadRecordFields() '상세사항을 보여준다.
            CType(GetStartDate, Control).Focus()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub
    Private Sub DeleteRecordClick(ByVal ca As Object, ByVal cb As EventArgs)
        '행삭제 이벤트이다.
        Try
            If MsgBox(StringTable.LocalizedText7586, MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, StringTable.CachedText1255) = MsgBoxResult.Yes Then

                If MsgBox(StringTable.CachedText1256, MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, StringTable.CachedText1255) = MsgBoxResult.Yes Then
                    CurrentParentId = CType(RecordGrid.CurrentRow.Cells(GetExpiryColumn.Name).Value, Integer)
                    LoadDetailRows(-1)
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt20474 & CurrentParentId, True, True, StringTable.EmptyText)

                    SavedRowIndex = RecordGrid.CurrentRow.Index
                    RecordGrid.Rows.RemoveAt(SavedRowIndex)
                    UpdateButtonStates2()
                End If
            End If
        Catch ex As Exception
            '''행이 하나도 없으면 버그가 발생하며, 일단 프로그램만 건너뛴다.
        End Try
        RecordGrid.Focus()
    End Sub
    Private Sub LoadRecordFields()
        ''출하 세부사항을 보여준다.
        Dim rowNumber As Integer
        rowNumber = 0
        Try

            CurrentParentId = CInt(RecordGrid.CurrentRow.Cells(GetExpiryColumn.Name).Value)
            DataHelpers.ConnectionHolder2.Command = New OleDb.OleDbCommand(StringTable.GetString8797 & CurrentParentId, DataHelpers.ConnectionHolder2.connectionString)
            DataHelpers.ConnectionHolder2.Reader = DataHelpers.ConnectionHolder2.Command.ExecuteReader
            DataHelpers.ConnectionHolder2.Reader.Read()
            If DataHelpers.ConnectionHolder2.Reader.HasRows Then
                CurrentParentId = DataHelpers.ConnectionHolder2.Reader.Item(StringTable.IdFieldName)
                FirstHelpValue = DataHelpers.ConnectionHolder2.Reader.Item(StringTable.CachedString784)
                CType(Me.GetStartDate, MaskedTextBox).Text = ToolModule.SetDateInShowFormat(CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.CachedString723)))
                CType(Me.GetRemarksBox, TextBox).Text = DataHelpers.ConnectionHolder2.Reader.Item(StringTable.CachedText1306)
                CType(Me.GetEndDate, MaskedTextBox).Text = ToolModule.SetDateInShowFormat(CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.Text6784)))
                CType(Me.GetQuantityBox, TextBox).Text = DataHelpers.ConnectionHolder2.Reader.Item(StringTable.StringAt6474)
                CType(Me.GetReferenceBox, TextBox).Text = DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7596)
                CType(Me.GetAmountBox, TextBox).Text = DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7597)
                CType(Me.GetNameBox, TextBox).Text = DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7598)
                GetHelpBox.SetHelpValue(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.CachedString784))
                If DataHelpers.ConnectionHolder2.Reader.Item(StringTable.StringAt6494) > 0 Then
                    GetNotesHelpBox.SetHelpValue(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.StringAt6494))
                Else
                    CType(Me.GetNotesHelpBox, TextBox).Text = StringTable.EmptyText
                End If
                If CType(Me.GetHelpBox, TextBox).Text.Trim <> StringTable.EmptyText Then
                    Me.GetAmountLabel.Text = Me.GetHelpBox.HelpValues(2)
                Else
                    Me.GetAmountLabel.Text = StringTable.EmptyText
                End If
                Me.GetTypeCombo.Text = DataHelpers.ConnectionHolder2.Reader.Item(StringTable.GetStringSlot2417).ToString
                CType(Me.MemoBox, TextBox).Text = DataHelpers.ConnectionHolder2.Reader.Item(StringTable.CachedString767)
                CType(Me.TotalQuantityBox, TextBox).Text = DataHelpers.ConnectionHolder2.Reader.Item(StringTable.Text6791)
                CType(Me.GetCodeBox, TextBox).Text = DataHelpers.ConnectionHolder2.Reader.Item(StringTable.CachedString732)
                Try
                    DocumentNumber = DataHelpers.ConnectionHolder2.Reader.Item(StringTable.StringAt6489)
                    If DocumentNumber > 0 Then
                        Me.FirstHelpBox.SetHelpValue(DocumentNumber)
                    Else
                        CType(Me.FirstHelpBox, TextBox).Text = StringTable.EmptyText
                    End If
                Catch

                End Try

                Try
                    CType(FourthTextBox, TextBox).Text = DataHelpers.ConnectionHolder2.Reader.Item(StringTable.StringAt6439).ToString.Trim
                    CType(ThirdTextBox, TextBox).Text = DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7613).ToString.Trim
                    CType(SixthTextBox, TextBox).Text = DataHelpers.ConnectionHolder2.Reader.Item(StringTable.StringAt20475).ToString.Trim
                    SecondComboBox.Text = DataHelpers.ConnectionHolder2.Reader.Item(StringTable.StringAt20476).ToString.Trim
                    CType(SeventhTextBox, TextBox).Text = DataHelpers.ConnectionHolder2.Reader.Item(StringTable.StringAt20477).ToString.Trim
                    ThirdComboBox.Text = DataHelpers.ConnectionHolder2.Reader.Item(StringTable.StringAt20478).ToString.Trim
                    FourthComboBox.Text = DataHelpers.ConnectionHolder2.Reader.Item(StringTable.Text15946).ToString.Trim
                    CType(FifthTextBox, TextBox).Text = DataHelpers.ConnectionHolder2.Reader.Item(StringTable.Text15933).ToString.Trim
                    FirstComboBox.Text = DataHelpers.ConnectionHolder2.Reader.Item(StringTable.CachedString5494).ToString.Trim
                    CType(SecondTextBox, TextBox).Text = DataHelpers.ConnectionHolder2.Reader.Item(StringTable.StringAt20479).ToString.Trim
                Catch

                End Try

                Try
                    Me.ThirdCheckBox.Checked = IIf(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.StringAt20480).ToString.Trim = StringTable.GetString1018, True, False)
                Catch

                End Try
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        Finally
            Call DataHelpers.ReleaseResources(DataHelpers.ConnectionHolder2.Command, DataHelpers.ConnectionHolder2.Reader, Nothing)
        End Try
        Call LoadRows()
        Call LoadCurrentRowIntoFields()
    End Sub

    Private Sub UpdateButtonStates(ByVal ca As Object, ByVal cb As DataGridViewCellEventArgs)
        Try
            CurrentParentId = CInt(RecordGrid.CurrentRow.Cells(GetExpiryColumn.Name).Value)
            If RecordGrid.CurrentRow.Cells(GetLocationColumn.Name).Value > 0 Then
                Me.EditButton.Enabled = False
                Me.FinishButton.Enabled = False  '완결
            Else
                Me.EditButton.Enabled = True
                Me.FinishButton.Enabled = True  '완결
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''datagridview 출력 배열에서 엔터를 눌리면 수정창에 데이테가 출력되도록 한다.
    Private Sub HandleGridKeyDown(ByVal ca As Object, ByVal cb As KeyEventArgs)
        If RecordGrid.Rows.Count > 0 Then
            If cb.KeyCode = Keys.Enter Then
                If Me.EditButton.Enabled Then
                    cb.Handled = True
                    BeginEditRecord2(ca, cb)  ''수정창을 출력시킨다.
                End If
            Else
                If cb.KeyCode = Keys.Tab Then
                    ''완결전표여부를 토글한다.
                    RecordGrid.CurrentRow.Cells(GetSelectColumn.Name).Value = Not RecordGrid.CurrentRow.Cells(GetSelectColumn.Name).Value
                    cb.Handled = True
                End If
            End If
        End If
    End Sub

    Private Sub RecordKeyDown(ByVal ca As Object, ByVal cb As KeyEventArgs)
        DataHelpers.HandleKeyNumbering(ca, CInt(cb.KeyCode))

    End Sub

    Private Sub RecalculateTotals2()
        '금액을 계산한다.
        Try

            Dim columnTotal As Double
            Dim quantityTotal As Double

            columnTotal = 0
            quantityTotal = 0
            For rowIndex As Integer = 0 To DetailGrid.RowCount - 1
                quantityTotal += DetailGrid(SkuColumn.Name, rowIndex).Value       '총수량
                columnTotal += DetailGrid(UnitColumn.Name, rowIndex).Value

            Next
            CType(TotalQuantityBox, TextBox).Text = quantityTotal '총수량
            CType(GetCodeBox, TextBox).Text = columnTotal

        Catch

        End Try

    End Sub
    Private Sub CancelOrGoBack(ByVal ca As Object, ByVal cb As EventArgs)

        ''취소버튼를 누르면 처리방식을 지운다
        If Me.EditPanel.Visible Then
            If MainPanel.Visible Then
                HideFilterPanel(ca, cb)
            Else
                If PickListPanel.Enabled Then     '매입처 출고리스트에서 선택하는 상태이면
                    PickListPanel.Enabled = False   '취소버튼이 초기화되지 않았으면 초기화시킨다.
                    CType(ListToolbar, Control).Enabled = True
                    DetailGrid.Focus()
                Else
                    '입력창일때
                    If FooterPanel.Visible Then
                        HideNotesPanel(ca, cb)
                    Else
                        Dim saveChanges As Boolean
                        saveChanges = True
                        saveChanges = IIf(MsgBox(StringTable.LocalizedText7672, MsgBoxStyle.YesNo) = MsgBoxResult.Yes, True, False)
                        If saveChanges Then
                            SaveRecordToDatabase(ca, cb)
                        Else

                            ResetSearchState()

                        End If
                    End If
                End If
            End If
        Else
            Close()
        End If

    End Sub

    Private Function EscapeSqlText(ByVal value As String) As String
        If value Is Nothing Then Return value
        Return value.Replace("'", "''")
    End Function
End Class
End Namespace
