#Region "Imports"

Imports System.Data.OleDb
Imports myGTOOL
Imports Localization
Imports App.Forms
Imports Reports

#End Region
Namespace App
Partial Public Class ReportForm2
    Inherits System.Windows.Forms.Form

    Private _editMode%
    Public Mode%
    Public FooterText$
    Private _itemCount%
    Public _filterText$
    Private Sub InitGridColumns()
        If Not _gridInitialized Then
            myGTOOL.GridTool.GrdColAdd(DetailGrid, StringTable.GetString3929(), StringTable.GetString3929(), 290, True, True, False, True, True, False, 0, False)
            myGTOOL.GridTool.GrdColAdd(DetailGrid, StringTable.GetString3835(), StringTable.GetString3877(), 150, False, True, False, True, True, False, 1, False)
            myGTOOL.GridTool.GrdColAdd(DetailGrid, StringTable.GetStringSlot2502(), StringTable.GetText3566(), 100, False, True, False, True, True, False, 2, False)
            myGTOOL.GridTool.GrdColAdd(DetailGrid, StringTable.GetString3836(), StringTable.CachedString5471(), 120, False, True, False, True, True, False, 3, False)
            myGTOOL.GridTool.GrdColAdd(DetailGrid, StringTable.GetString3837(), StringTable.CachedString5472(), 120, False, True, False, True, True, False, 4, False)
            myGTOOL.GridTool.GrdColAdd(DetailGrid, StringTable.CachedText1283(), StringTable.CachedString5473(), 120, False, True, False, True, True, False, 5, False)
            myGTOOL.GridTool.GrdColAdd(DetailGrid, StringTable.GetString3838(), StringTable.CachedString5474(), 120, False, True, False, True, True, False, 6, False)
            myGTOOL.GridTool.GrdColAdd(DetailGrid, StringTable.CachedString5422(), StringTable.GetText3527(), 150, False, True, False, True, True, False, 7, False)
            If Not _isNewRecord Then
                myGTOOL.GridTool.GrdColAdd(DetailGrid, StringTable.GetString3847(), StringTable.GetString3936(), 225, False, True, False, True, True, False, 8, False)
                myGTOOL.GridTool.GrdColAdd(DetailGrid, StringTable.GetText3667(), StringTable.GetString3946(), 50, True, True, False, True, True, False, 9, False)
                myGTOOL.GridTool.GrdColAdd(DetailGrid, StringTable.CachedString5475(), StringTable.CachedString5476(), 50, True, True, False, True, True, False, 10, False)
                myGTOOL.GridTool.GrdColAdd(DetailGrid, StringTable.GetString3939(), StringTable.CachedString5477(), 50, True, True, False, True, True, False, 11, False)
            Else
                myGTOOL.GridTool.GrdColAdd(DetailGrid, StringTable.GetText3667(), StringTable.GetString3946(), 50, True, True, False, True, True, False, 8, False)
                myGTOOL.GridTool.GrdColAdd(DetailGrid, StringTable.CachedString5475(), StringTable.CachedString5476(), 50, True, True, False, True, True, False, 9, False)
                myGTOOL.GridTool.GrdColAdd(DetailGrid, StringTable.GetString3939(), StringTable.CachedString5477(), 50, True, True, False, True, True, False, 10, False)
            End If
            _gridInitialized = True
            Try
                DetailGrid.RowTemplate.Height = 25
                DetailGrid.ColumnHeadersHeight = 40
                DetailGrid.ColumnHeadersDefaultCellStyle.Font = New Font(StringTable.FontName(), 11)
                DetailGrid.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
                DetailGrid.DefaultCellStyle.Font = New Font(StringTable.FontName(), 11, FontStyle.Regular)
            Catch
            End Try
        End If
    End Sub
    Private Sub LoadRecord()
        _isDirty = False
        Try
            _command = New OleDbCommand(StringTable.CachedString5420() &
                _filterText &
                StringTable.GetString3948() & _categoryIndex, DataHelpers.ConnectionHolder2.connectionString)
            _dbReader = _command.ExecuteReader
            _dbReader.Read()
            If _dbReader.HasRows Then
                Try
                    _isDirty = CBool(IIf(_dbReader(StringTable.CachedString5478()).ToString.Trim = StringTable.GetString1018(), True, False))
                Catch
                End Try
                Select Case _dbReader(StringTable.CachedString5443()).ToString.Trim
                    Case StringTable.PrimaryKindCode()
                        Me.EighteenthLabel.Text = StringTable.CachedString5479()
                    Case StringTable.GetCachedString2703()
                        Me.EighteenthLabel.Text = StringTable.CachedString5480()
                    Case StringTable.DecodedText3104()
                        Me.EighteenthLabel.Text = StringTable.CachedString5481()
                    Case StringTable.DecodedText3107()
                        Me.EighteenthLabel.Text = StringTable.DecodedText3107()
                    Case StringTable.DecodedText3106()
                        Me.EighteenthLabel.Text = StringTable.CachedString5482()
                    Case StringTable.DecodedText3108()
                        Me.EighteenthLabel.Text = StringTable.DecodedText3108()
                    Case StringTable.GetString3809()
                        Me.EighteenthLabel.Text = StringTable.GetString3809()
                    Case StringTable.DecodedText3105()
                        Me.EighteenthLabel.Text = StringTable.DecodedText3105()
                    Case StringTable.DecodedText3109()
                        Me.EighteenthLabel.Text = StringTable.CachedString5483()
                End Select
                Select Case _dbReader(StringTable.CachedString5484()).ToString
                    Case StringTable.PrimaryKindCode() : Me.FirstKindRadio.Checked = True
                    Case StringTable.SecondaryKindCode() : Me.SecondKindRadio.Checked = True
                    Case StringTable.GetCachedString2703() : Me.ThirdKindRadio.Checked = True
                    Case Else : Me.FirstKindRadio.Checked = True
                End Select
                Me.FirstComboBox.Text = Nothing
                Me.FirstComboBox.Text = LookupCodeText(_dbReader(StringTable.CachedString5445()).ToString, True)
                Me.TypeIndexCombo.SelectedIndex = -1
                Me.TypeIndexCombo.SelectedIndex = Integer.Parse(_dbReader(StringTable.GetString3826()).ToString)
                Me.FirstPanel.Visible = False
                Try
                    Me.SeventeenthTextBox.Text = StringTable.EmptyText()
                    Me.FirstDate.Text = StringTable.EmptyText()
                    Me.MonthCombo.SelectedIndex = 0
                    Me.FirstPanel.Visible = False
                    Me.FirstPanel.Enabled = False
                    If Val(_dbReader(StringTable.GetString3841()).ToString) = 1 Or IsAlternate Then
                        Me.FirstPanel.Visible = True
                        Me.FirstPanel.Enabled = False
                        Me.SeventeenthTextBox.Text = _dbReader(StringTable.GetString3842()).ToString
                        Me.FirstDate.Text = DateTool.SetDateInShowFormat(_dbReader(StringTable.GetString3843()).ToString)
                        Me.MonthCombo.SelectedIndex = Me.MonthCombo.FindString(MonthName(CInt(_dbReader(StringTable.GetText3684())), False))
                    End If
                Catch
                End Try
                Try
                    Me.NoteTextbox.Text = _dbReader(StringTable.GetText3673()).ToString
                    Me.DatePicker.Text = DateTool.SetDateInShowFormat(_dbReader(StringTable.GetString3827()).ToString)
                    Me.SecondNoteTextbox.Text = _dbReader(StringTable.CachedString5485()).ToString
                    Me.SecondNoteDate.Text = DateTool.SetDateInShowFormat(_dbReader(StringTable.CachedString5486()).ToString)
                    Me.ThirdNoteTextbox.Text = _dbReader(StringTable.CachedString717()).ToString
                    Me.ThirdNoteDate.Text = DateTool.SetDateInShowFormat(_dbReader(StringTable.CachedText1407()).ToString)
                    Me.FlagRadio.Checked = False
                    If _dbReader(StringTable.GetString3831()).ToString = StringTable.CheckedFlagText() Then Me.FlagRadio.Checked = True
                    Me.FirstInfoTextbox.Text = _dbReader(StringTable.CachedString5487()).ToString
                    Me.SecondInfoTextbox.Text = _dbReader(StringTable.CachedString5488()).ToString
                    Me.ThirdInfoTextbox.Text = _dbReader(StringTable.CachedString5489()).ToString
                    Me.SecondComboBox.Text = _dbReader(StringTable.CachedString5490()).ToString
                    Me.FourthInfoTextbox.Text = _dbReader(StringTable.CachedString5467()).ToString
                    Me.StatusCombo.Text = _dbReader(StringTable.GetStringSlot2644()).ToString.Trim
                    Me.GroupCombo.Text = _dbReader(StringTable.GetStringSlot2388()).ToString
                    Me.DateTextbox.Text = _dbReader(StringTable.GetString3815()).ToString.Trim
                    Me.SupplierTextbox.Text = _dbReader(StringTable.GetString3816()).ToString.Trim
                    Me.ReferenceTextbox.Text = _dbReader(StringTable.GetStringSlot2616()).ToString.Trim
                    Me.RemarkTextbox.Text = _dbReader(StringTable.GetStringSlot2417()).ToString.Trim
                    Me.FirstExtraTextbox.Text = _dbReader(StringTable.GetString3817()).ToString.Trim
                    Me.SecondExtraTextbox.Text = _dbReader(StringTable.CachedString5491()).ToString.Trim
                    Me.ThirdExtraTextbox.Text = _dbReader(StringTable.CachedString5492()).ToString.Trim
                    Me.FourthExtraTextbox.Text = _dbReader(StringTable.CachedString5493()).ToString.Trim
                    Me.FifthExtraTextbox.Text = _dbReader(StringTable.CachedString5494()).ToString.Trim
                    Me.SixthExtraTextbox.Text = _dbReader(StringTable.CachedString5495()).ToString.Trim
                    Me.SeventeenthLabel.Text = _dbReader(StringTable.CachedString5447()).ToString.Trim

                Catch
                End Try

                Try
                    Me.PriceTextbox.Text = _dbReader(StringTable.GetString3828()).ToString
                    Me.DiscountTextbox.Text = _dbReader(StringTable.CachedString5450()).ToString
                    Me.SupplierCodeTextbox.Text = _dbReader(StringTable.GetString3835()).ToString
                    Me.FirstValueTextbox.Text = _dbReader(StringTable.GetString3853()).ToString
                    Me.SecondValueTextbox.Text = _dbReader(StringTable.GetString3854()).ToString
                    Me.ThirdValueTextbox.Text = _dbReader(StringTable.GetString3855()).ToString
                    Me.FourthValueTextbox.Text = _dbReader(StringTable.GetString3856()).ToString
                    Me.QuantityTextbox.Text = _dbReader(StringTable.GetString4822()).ToString
                    Me.AmountTextbox.Text = _dbReader(StringTable.GetString4823()).ToString
                    Me.CodeTextbox.Text = _dbReader(StringTable.GetString4824()).ToString
                    Me.ExtraCodeTextbox.Text = _dbReader(StringTable.GetString4825()).ToString
                    Me.UnitTextbox.Text = _dbReader(StringTable.CachedString5448())
                    Me.SummaryTextbox.Text = _dbReader(StringTable.GetString3832()).ToString
                Catch
                End Try
                Try
                    Me.FirstRateTextbox.Text = Val(_dbReader(StringTable.CachedString5496()).ToString)
                    Me.SecondRateTextbox.Text = Val(_dbReader(StringTable.CachedString5497()).ToString)
                Catch
                End Try
                Try
                    Me.ReasonTextbox.Text = Val(_dbReader(StringTable.GetString3850()).ToString)
                Catch
                End Try
                Try
                    Me.RateModeCombo.SelectedIndex = Val(_dbReader(StringTable.GetString3851()).ToString)
                    Me.RateValueTextbox.Text = Val(_dbReader(StringTable.GetString3852()).ToString)
                Catch
                End Try
                Try
                    Me.OptionCheckBox.Checked = CBool(IIf(_dbReader(StringTable.GetString3857()).ToString.Trim = StringTable.CachedText1437(), True, False))
                Catch
                End Try
                Try
                    If Val(_dbReader(StringTable.GetString3858()).ToString) = 0 Then
                        Me.GetCombo2.SelectedIndex = 0
                    Else : Me.GetCombo2.SelectedIndex = 1
                    End If
                Catch
                    Me.GetCombo2.SelectedIndex = 0
                End Try
                Try
                    If _isNewRecord Then _itemCount = Val(_dbReader(StringTable.CachedString5498()).ToString.Trim)
                Catch
                End Try
                If Not _isNewRecord Then
                    Try
                        If Val(_dbReader(StringTable.GetString3846())) = 1 Then
                            Me.SourceModeCombo.SelectedIndex = 1
                        ElseIf Val(_dbReader(StringTable.GetString3846())) = 2 Then
                            Me.SourceModeCombo.SelectedIndex = 2
                        Else : Me.SourceModeCombo.SelectedIndex = 0
                        End If
                        If Me.SourceModeCombo.SelectedIndex = 0 Then
                            Me.DetailKindCombo.SelectedIndex = 0
                        Else : Me.DetailKindCombo.Text = _dbReader(StringTable.GetString3847()).ToString.Trim
                        End If
                        _errorCount = Me.DetailKindCombo.SelectedIndex
                    Catch
                    End Try
                End If
                Try
                    Me.KindSlotCombo.SelectedIndex = ReportExporter.MapKindToSlot(Val(_dbReader(StringTable.CachedString5499()).ToString), IIf(_isNewRecord, StringTable.LazyString2147(), StringTable.GetString3807()))
                    Me.SlotCodeBox.Text = _dbReader(StringTable.CachedString5500()).ToString
                    Me.SlotIndexCombo.SelectedIndex = Val(_dbReader(StringTable.GetStringSlot2532()).ToString)
                    Me.FirstSlotTextbox.Text = _dbReader(StringTable.GetStringSlot2528()).ToString.Trim
                    Me.SecondSlotTextbox.Text = _dbReader(StringTable.GetStringSlot2524()).ToString.Trim
                    Me.ThirdSlotTextbox.Text = _dbReader(StringTable.GetStringSlot2534()).ToString.Trim
                    Me.SlotDate.Text = DateTool.SetDateInShowFormat(_dbReader(StringTable.GetStringSlot2536()).ToString)
                    Me.SlotValueTextbox.Text = Val(_dbReader(StringTable.GetStringSlot2525()).ToString)
                    Me.FourthSlotTextbox.Text = _dbReader(StringTable.GetStringSlot2538()).ToString.Trim
                    Me.FifthSlotTextbox.Text = _dbReader(StringTable.CachedString5406()).ToString.Trim
                    Me.SlotDisplayDate.Text = DateHelper.YyyyMmDdToDisplay(_dbReader(StringTable.CachedString5460()).ToString)
                Catch
                End Try
                Try
                    Me.GetCombo4.Text = AppUtils.GetLabel(CType(_dbReader(StringTable.GetStringSlot2312()), Integer), StringTable.EmptyText(), False, 0).ToUpper
                Catch
                End Try
                Try
                    Me.ConfirmCheckBox.Checked = False
                    If _isNewRecord Then
                        If Me.ThirdKindRadio.Checked Or Me.SecondComboBox.SelectedIndex = 4 Then Me.ConfirmCheckBox.Checked = CBool(IIf(Val(_dbReader(StringTable.CachedString5501()).ToString.Trim) = 1, True, False))
                    End If
                Catch
                End Try
                Try
                    Me.PatternBox.Text = _dbReader(StringTable.GetString3848()).ToString.Trim.Replace(StringTable.CachedString5502(), StringTable.GetString1059())
                Catch
                End Try
                Try
                    Me.LinkedCombo.Text = AppUtils.GetLabel(Val(_dbReader(StringTable.GetString3849())), StringTable.EmptyText(), False, 0)
                    If Not _editMode = 9 And Not _isNewRecord Then
                        If Me.SourceModeCombo.SelectedIndex = 1 And Me.LinkedCombo.SelectedIndex <= 0 Then
                            Me.LinkedCombo.SelectedIndex = Me.GetCombo4.SelectedIndex
                        End If
                    End If
                Catch
                End Try
                Try
                    If _editMode = 1 And Mode = 1 Then
                        Me.GetMonthBox.SelectedIndex = IIf(_dbReader(StringTable.DecodedText3245()).ToString = StringTable.GetString1018() Or _dbReader(StringTable.DecodedText3245()).ToString.ToUpper = StringTable.DecodedText3196().ToUpper, 1, 0)
                        Me.GetSelectedDate.Text = DateTool.SetDateInShowFormat(_dbReader(StringTable.GetString3860()).ToString)
                    End If
                Catch
                End Try
                Me.YearNoteTextbox.Text = StringTable.EmptyText()
                Me.YearDate.Text = StringTable.EmptyText()
                Me.YearCodeBox.Text = StringTable.EmptyText()
                If DataHelpers.currentPeriod >= 2021 Then
                    Try
                        Me.YearNoteTextbox.Text = _dbReader(StringTable.GetString3861()).ToString.Trim
                        Me.YearDate.Text = _dbReader(StringTable.GetString3862()).ToString.Trim
                        Me.YearCodeBox.Text = _dbReader(StringTable.GetString3863()).ToString.Trim
                    Catch
                    End Try
                End If
                Call DataHelpers.FillGrid(DataHelpers.ConnectionHolder2.connectionString, FooterText & StringTable.CachedString5423() & _categoryIndex, Me.DetailGrid)
                InitGridColumns()
            End If
            Call DataHelpers.ExecuteNonQuery(_command, _dbReader, Nothing)
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
            If _dbReader IsNot Nothing AndAlso Not _dbReader.IsClosed Then Call DataHelpers.ExecuteNonQuery(_command, _dbReader, Nothing)
        End Try
    End Sub
    Private Sub HandleFormLoad(ByVal sender As Object, ByVal e As EventArgs)

    End Sub
    Public Function GetAmountLimit(ByVal AdditionalPriceStr As String) As Integer
        Dim AdditionalPrice = 250000
        Try
            If DataHelpers.currentPeriod >= 2022 And AdditionalPriceStr.Trim <> StringTable.EmptyText() Then
                If DateTool.GetDateDifference(StringTable.CachedString5503(), AdditionalPriceStr, False) >= 0 Then
                    AdditionalPrice = 100000
                End If
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
        Return AdditionalPrice
    End Function
End Class
End Namespace
