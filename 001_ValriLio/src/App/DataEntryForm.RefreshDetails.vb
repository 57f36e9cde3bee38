' RefreshDetails fills the form's detail controls from the row selected in DataGrid2 and from one
' database record whose key is that row's sequence value, held in NextSequence. When
' HighlightEmptyFourth is set, it reads a single record and copies its columns into the export
' fields, then moves focus to NgayXuat. Otherwise it first copies grid cells into the detail
' controls. It then reads a second record and overlays or extends those fields. Which fields it
' touches depends on CurrentMode, form flags such as _isReady, HideDetails and _discountByAmount,
' and entries of ImportModule.RecordValues. Along the way it sets shared state that other methods
' read: NextSequence, _recordCount, _focusOnMatch, SelectedRecordId and SelectedAmount.
Imports System.Data.OleDb
Imports App.Forms
Imports DataEntry
Imports Localization

Namespace App
Partial Public Class DataEntryForm
    Inherits Form

    ''' <summary>
    ''' Expects DataGrid2.CurrentRow to be set. Without a current row, the first branch fails
    ''' silently inside its inner Try and still focuses NgayXuat. The second branch instead ends in
    ''' the outer message box before any control is filled.
    ''' </summary>
    Private Sub RefreshDetails()
        ' Reset on every call. Only one later step can set it True, so after this method returns
        ' it reflects the current record alone.
        _focusOnMatch = False

        ' DocSo and InputTextbox are cleared up front because later code fills them only when the
        ' grid cell has text. Without this, a row with an empty cell would keep the previous row's
        ' values.
        DocSo.Text = StringTable.EmptyText
        InputTextbox.Text = StringTable.EmptyText

        Try
            If HighlightEmptyFourth Then 'Gán giá trị trong thùng rác
                Try
                    ' The key comes from the grid cell and is appended directly to the query text
                    ' on the next line, so the query matches whatever that cell holds.
                    NextSequence = DataGrid2.CurrentRow.Cells(StringTable.CachedText6110).Value
                    Dim dmThungRac As New OleDbCommand(BaseQuery & StringTable.GetString1079 & NextSequence, DataHelpers.ConnectionHolder2.connectionString)
                    ' Read is called before HasRows is checked. If there are no rows, HasRows is
                    ' False and no control is changed, so the fields keep their earlier text.
                    Dim mThungRac As OleDbDataReader = dmThungRac.ExecuteReader
                    mThungRac.Read()
                    If mThungRac.HasRows Then
                        NgayXuat.SetDateInShowFormat(mThungRac(StringTable.CachedString723).ToString, False)
                        SoXuat.Text = mThungRac(StringTable.CachedText6064).ToString
                        ThangXuat.Text = mThungRac(StringTable.StringAt7103).ToString
                        Nam.Text = mThungRac(StringTable.YearField).ToString
                        NgayUyQuyen.Text = mThungRac(StringTable.CachedText6071).ToString
                        CanBoXuatGao.Text = mThungRac(StringTable.GetStringSlot2502).ToString
                        GetDiscountTextbox.Text = mThungRac(StringTable.GetCachedString7819).ToString
                        GetTotalTextbox.Text = mThungRac(StringTable.GetCachedString7820).ToString
                        GiaoBangSo.Text = mThungRac(StringTable.GetStringSlot2480).ToString
                        GiaoBangChu.Text = mThungRac(StringTable.GetStringSlot2463).ToString
                        Kho.Text = mThungRac(StringTable.CachedText6089).ToString
                        LoaiGao.Text = mThungRac(StringTable.CachedText6086).ToString
                        CheDo.Text = mThungRac(StringTable.CachedText6092).ToString
                        MaVuxuat.Text = mThungRac(StringTable.ExportCodeField).ToString
                        MaVuNhap.Text = mThungRac(StringTable.ImportCodeField).ToString
                        MaNoi.Text = mThungRac(StringTable.InternalCodeField).ToString
                        GetTaxTextbox.Text = mThungRac(StringTable.CachedString767).ToString
                    End If
                    Call DataHelpers.CloseResources(dmThungRac, mThungRac, Nothing)
                Catch

                End Try
                ' Runs whether or not the record loaded, because every failure in the block above
                ' is absorbed by the empty Catch.
                NgayXuat.Focus()

            Else
                ' The grid values are assigned without explicit conversion. A cell whose value
                ' can't convert to the target type raises an error here, which the outer Catch
                ' reports.
                NextSequence = DataGrid2.CurrentRow.Cells(GetTextColumn1.Name).Value
                _recordCount = DataGrid2.CurrentRow.Cells(GridColumn2.Name).Value
                GetAmountTextbox.Text = DataGrid2.CurrentRow.Cells(GridColumn3.Name).Value
                Try
                    ' The scalar lookup picks GetRadioButton5 when it equals CachedText1442 and
                    ' GetRadioButton4 otherwise. If the lookup throws, neither button is touched.
                    If DataHelpers.GetScalarValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetCachedString7821 & NextSequence, False) = StringTable.CachedText1442 Then
                        GetRadioButton5.Checked = True
                    Else
                        GetRadioButton4.Checked = True
                    End If
                Catch
                End Try
                Textbox8.Text = DataGrid2.CurrentRow.Cells(GridColumn4.Name).Value
                Textbox9.Text = DataGrid2.CurrentRow.Cells(GridColumn5.Name).Value
                DetailBox3.Text = DataGrid2.CurrentRow.Cells(GridColumn6.Name).Value
                Textbox10.Text = DataGrid2.CurrentRow.Cells(GridColumn7.Name).Value
                DetailBox5.Text = DataGrid2.CurrentRow.Cells(GridColumn8.Name).Value
                DetailBox6.Text = DataGrid2.CurrentRow.Cells(GridColumn9.Name).Value
                ' The stored value is one-based while SelectedIndex is zero-based. For example, a
                ' cell value of 3 selects index 2, and a value of 0 gives -1, which clears the
                ' selection.
                DetailCombo.SelectedIndex = DataGrid2.CurrentRow.Cells(GridColumn10.Name).Value - 1
                DetailBox8.Text = DataGrid2.CurrentRow.Cells(GridColumn11.Name).Value
                DetailBox9.Text = DataGrid2.CurrentRow.Cells(GridColumn12.Name).Value
                DetailBox10.Text = DataGrid2.CurrentRow.Cells(GridColumn13.Name).Value
                DetailBox11.Text = DataGrid2.CurrentRow.Cells(GridColumn14.Name).Value
                SoThung.Text = DataGrid2.CurrentRow.Cells(GridColumn15.Name).Value
                KhoiLuongCa.Text = DataGrid2.CurrentRow.Cells(GridColumn16.Name).Value
                KhauTru.Text = DataGrid2.CurrentRow.Cells(GridColumn17.Name).Value
                GiaDonVi.Text = DataGrid2.CurrentRow.Cells(GridColumn18.Name).Value
                GiaoBangSoNhapTayDV1.Text = DataGrid2.CurrentRow.Cells(GridColumn19.Name).Value
                ThanhTien.Text = DataGrid2.CurrentRow.Cells(GridColumn20.Name).Value
                GiaoBangChuNhapTayDV1.Text = DataGrid2.CurrentRow.Cells(GridColumn21.Name).Value
                DetailBox19.Text = DataGrid2.CurrentRow.Cells(GridColumn22.Name).Value

                Try
                    ' Uses And, not AndAlso, so both sides are evaluated. A cell that is empty or
                    ' equal to CachedText1528 leaves DocSo and InputTextbox cleared. A Nothing
                    ' cell value throws on ToString and is absorbed here.
                    If DataGrid2.CurrentRow.Cells(GridColumn23.Name).Value.ToString.Trim <> StringTable.EmptyText And DataGrid2.CurrentRow.Cells(GridColumn23.Name).Value.ToString.Trim <> StringTable.CachedText1528 Then
                        If DataGrid2.CurrentRow.Cells(GridColumn23.Name).Value.ToString.Trim.IndexOf(StringTable.CachedText1528) >= 0 Then
                            ' The split is on vbCr and the parts are trimmed. For example, "12" &
                            ' vbCrLf & "34" splits into "12" and vbLf & "34", and Trim drops the
                            ' line feed, so DocSo gets "12" and InputTextbox gets "34".
                            Dim tach() As String = DataGrid2.CurrentRow.Cells(GridColumn23.Name).Value.ToString.Trim.Split(vbCr)
                            Try
                                DocSo.Text = tach(0).Trim
                                ' With only one part, tach(1) throws and is absorbed. DocSo keeps
                                ' the first part and InputTextbox stays empty.
                                InputTextbox.Text = tach(1).Trim
                            Catch
                            End Try
                        Else
                            DocSo.Text = DataGrid2.CurrentRow.Cells(GridColumn23.Name).Value.ToString.Trim
                        End If
                    End If
                Catch
                End Try
                ' The command is created outside the Try, and the reader starts as Nothing, so the
                ' Finally block can tell whether ExecuteReader ever succeeded and release the
                ' right objects.
                Dim dmPhieuCan As New OleDbCommand(BaseQuery & StringTable.GetCachedString7822 & NextSequence, DataHelpers.ConnectionHolder2.connectionString)
                Dim mPhieuCan As OleDbDataReader = Nothing
                Try 'Gán giá trị trong phiếu cân
                    mPhieuCan = dmPhieuCan.ExecuteReader
                    mPhieuCan.Read()
                    If mPhieuCan.HasRows Then
                        Try
                            ' The column values go to Text through implicit conversion. A DBNull
                            ' value throws, and the rest of this small Try is skipped, so
                            ' GetTextBox09 keeps its old text when the first assignment fails.
                            GetRemarksBox.Text = mPhieuCan(StringTable.GetStringSlot2480)
                            GetTextBox09.Text = mPhieuCan(StringTable.StringAt7100)
                        Catch

                        End Try
                        Try
                            ' And binds tighter than Or. The condition is therefore AdminRole
                            ' alone, or else (DM or GetModeRadio checked) together with
                            ' (CategoryTransfer or CategoryExpense).
                            If CurrentMode = AdminRole Or (DM.Checked Or GetModeRadio.Checked) And (CurrentMode = CategoryTransfer Or CurrentMode = CategoryExpense) Then
                                ' Like the grid value at the detail combo, this column is
                                ' one-based and is shifted down by one for SelectedIndex.
                                FilterCombo.SelectedIndex = mPhieuCan(StringTable.GetCachedString7823) - 1
                            End If
                        Catch
                        End Try
                        Try
                            NotesTextbox.Text = mPhieuCan(StringTable.GetCachedString7824)
                            AddressTextbox.Text = mPhieuCan(StringTable.GetCachedString7825)
                            PhoneTextbox.Text = mPhieuCan(StringTable.GetCachedString7826)
                            EmailTextbox.Text = mPhieuCan(StringTable.GetCachedString7827)
                        Catch

                        End Try
                        ' This check has no Try of its own. A DBNull or non-numeric value jumps to
                        ' the Catch that shows the message box, and every later step for this
                        ' record is skipped.
                        If mPhieuCan(StringTable.CachedText6226) > 0 Then
                            HelpBox.SetHelpValue(mPhieuCan(StringTable.CachedText6226))
                        Else
                            HelpBox.Text = StringTable.EmptyText
                        End If
                        Try
                            ' Unlike FilterCombo, this index is used as stored, with no shift.
                            GetTypeCombo.SelectedIndex = mPhieuCan(StringTable.CachedText1406)
                            GetListTextbox.Text = mPhieuCan(StringTable.GetCachedString7828)
                        Catch
                        End Try
                        Try
                            GetHintTextbox.Text = mPhieuCan(StringTable.GetCachedString7829).ToString
                            If IncludeMatches Then
                                GetTextBox52.Text = mPhieuCan(StringTable.GetCachedString7830)
                                ' The label is built from XDiaChiCuaNhaThau and BienSoXeNhaThau as
                                ' they currently stand, because this method never assigns those
                                ' controls.
                                If XNhaThau.Text.Trim <> StringTable.EmptyText Then
                                    GetButton32.Visible = True
                                    GetLabel165.Text = StringTable.GetCachedString7831 & XDiaChiCuaNhaThau.Text & StringTable.GetCachedString7832 & BienSoXeNhaThau.Text
                                Else
                                    GetLabel165.Text = StringTable.EmptyText
                                    GetButton32.Visible = False
                                End If
                            End If
                        Catch

                        End Try
                        If _isReady Then

                            ' When the form is ready and either box holds a qualifying value,
                            ' these database values overwrite the grid values copied into the same
                            ' controls earlier. The grid copy must come first for this override to
                            ' win.
                            If GetInfoTextbox.Value > 0 Or GetErrorTextbox2.Value <> 0 Then
                                SoThung.Text = mPhieuCan(StringTable.GetCachedString7833) 'Gán giá trị trong bảng cân
                                KhoiLuongCa.Text = mPhieuCan(StringTable.GetCachedString7834)
                                KhauTru.Text = mPhieuCan(StringTable.GetCachedString7835)
                                GiaDonVi.Text = mPhieuCan(StringTable.GetCachedString7836)
                                ThanhTien.Text = mPhieuCan(StringTable.GetCachedString7837)
                                GiaoBangSoNhapTayDV1.Text = mPhieuCan(StringTable.GetCachedString7838)
                                GiaoBangChuNhapTayDV1.Text = mPhieuCan(StringTable.GetCachedString7839)
                            End If
                        End If
                        If HideDetails Then 'Gán giá trị trong bảng hàng hóa
                            Try
                                ' All twelve entries and RecalculateTotals3 share one Try. The
                                ' totals are recomputed only if every assignment succeeds, while
                                ' LoadRecordDetails2 runs in this branch either way.
                                GetEntry15.Text = mPhieuCan(StringTable.StringAt7291).ToString.Trim
                                GetEntry14.Text = mPhieuCan(StringTable.StringAt7292).ToString.Trim
                                GetEntry13.Text = mPhieuCan(StringTable.StringAt7293).ToString.Trim
                                GetEntry12.Text = mPhieuCan(StringTable.StringAt7294).ToString.Trim
                                GetEntry11.Text = mPhieuCan(StringTable.StringAt7295).ToString.Trim
                                GetEntry10.Text = mPhieuCan(StringTable.StringAt7296).ToString.Trim
                                GetEntry9.Text = mPhieuCan(StringTable.StringAt7297).ToString.Trim
                                GetEntry8.Text = mPhieuCan(StringTable.StringAt7298).ToString.Trim
                                GetEntry7.Text = mPhieuCan(StringTable.StringAt7299).ToString.Trim
                                GetEntry6.Text = mPhieuCan(StringTable.StringAt7300).ToString.Trim
                                GetEntry5.Text = mPhieuCan(StringTable.GetCachedString7840).ToString.Trim
                                GetEntry4.Text = mPhieuCan(StringTable.GetCachedString7841).ToString.Trim
                                Call RecalculateTotals3()
                            Catch

                            End Try
                            Call LoadRecordDetails2()

                        ElseIf ImportModule.RecordValues(ImportModule.AmountFlagIndex) = StringTable.GetString1018 Or Val(mPhieuCan(StringTable.GetCachedString7841).ToString.Trim) <> 0 Then
                            ' This branch runs when the amount flag equals GetString1018 or the
                            ' GetCachedString7841 column is nonzero. Val reads only the leading
                            ' number, so "2.5 x" counts as 2.5.
                            GetTextBox122.Text = mPhieuCan(StringTable.GetCachedString7840).ToString.Trim
                            GetTextBox14.Text = mPhieuCan(StringTable.GetCachedString7841).ToString.Trim
                            GetTextBox13.Text = mPhieuCan(StringTable.GetCachedString7842).ToString.Trim
                            If Val(mPhieuCan(StringTable.GetCachedString7841).ToString.Trim) <> 0 And Val(mPhieuCan(StringTable.GetCachedString7841).ToString.Trim) <> 1 And ImportModule.RecordValues(ImportModule.AmountFlagIndex) <> StringTable.GetString1018 Then
                                ' Set only when the value is neither 0 nor 1 and the amount flag
                                ' isn't GetString1018. For example, "3" sets it, while "1" leaves
                                ' it False from the reset at the top.
                                _focusOnMatch = True
                            End If
                        ElseIf ImportModule.RecordValues(ImportModule.TypeIndex) = 16 Or ImportModule.RecordValues(ImportModule.TypeIndex) = 17 Or ImportModule.RecordValues(ImportModule.TypeIndex) = 38 Then
                            ' Reached only when neither earlier condition holds and the type entry
                            ' is 16, 17 or 38.
                            GetTextBox42.Text = mPhieuCan(StringTable.GetCachedString7840).ToString.Trim
                        End If
                        Try
                            ' One Try covers this whole block. A failing assignment skips every
                            ' later line in it, including the two dates, the GetPanel14 copies and
                            ' the HighlightEmptySecond label.
                            GetTextBox11.Text = mPhieuCan(StringTable.GetCachedString7819).ToString.Trim
                            GetTextBox10.Text = mPhieuCan(StringTable.GetCachedString7820).ToString.Trim
                            GetTextBox092.Text = mPhieuCan(StringTable.GetCachedString7843).ToString.Trim
                            GetTextBox082.Text = mPhieuCan(StringTable.GetCachedString7844).ToString.Trim
                            GetTextBox032.Text = mPhieuCan(StringTable.GetCachedString7845).ToString.Trim
                            GetTextBox022.Text = mPhieuCan(StringTable.GetCachedString7846).ToString.Trim
                            SoPhieuXuatRieng.Text = mPhieuCan(StringTable.GetCachedString7847).ToString.Trim
                            NamPhieuXuatRieng.Text = mPhieuCan(StringTable.GetCachedString7848).ToString.Trim
                            GetTextBox072.Text = mPhieuCan(StringTable.GetCachedString7849).ToString.Trim
                            GetTextBox062.Text = mPhieuCan(StringTable.GetCachedString7850).ToString.Trim
                            GetTextBox052.Text = mPhieuCan(StringTable.GetCachedString7851).ToString.Trim
                            GetTextBox042.Text = mPhieuCan(StringTable.GetCachedString7852).ToString.Trim

                            NgayNhap1.SetDateInShowFormat(mPhieuCan(StringTable.StringAt7105).ToString.Trim, False)
                            NgayXuat1.SetDateInShowFormat(mPhieuCan(StringTable.StringAt7108).ToString.Trim, False)

                            If GetPanel14.Visible = True Then
                                ' Depends on the order above: NgayNhap1 and NgayXuat1 must already
                                ' hold this record's dates before they are copied into the
                                ' pickers.
                                GetDatePicker2.Text = NgayNhap1.Text
                                ' For type 38, GetTextBox11's text goes to GetTextBox110 and
                                ' GetDatePicker1 is left unchanged. Every other type copies the
                                ' export date instead.
                                If ImportModule.RecordValues(ImportModule.TypeIndex) = 38 Then
                                    GetTextBox110.Text = GetTextBox11.Text.Trim
                                Else
                                    GetDatePicker1.Text = NgayXuat1.Text
                                End If
                            End If
                            If HighlightEmptySecond Then ' Gán giá trị trong nội bộ
                                Try
                                    ' A second lookup runs only in ModeSummary with a positive
                                    ' key. If the column read throws, the label keeps its previous
                                    ' visibility.
                                    If CurrentMode = ModeSummary And mPhieuCan(StringTable.GetCachedString7853) > 0 Then
                                        GetLabel17.Visible = True
                                        GetLabel17.Text = StringTable.GetCachedString7854 & DataHelpers.GetScalarValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetCachedString7855 & mPhieuCan(StringTable.GetCachedString7853), False)
                                    Else
                                        GetLabel17.Visible = False
                                    End If
                                Catch

                                End Try
                            End If
                        Catch

                        End Try
                        Try
                            GetTextBox4.Text = mPhieuCan(StringTable.GetCachedString7856).ToString

                            ' This lookup uses ConnectionHolder rather than ConnectionHolder2, so
                            ' it reads from a different connection than the other queries here.
                            If DataHelpers.GetScalarValue(DataHelpers.ConnectionHolder.connectionString, StringTable.StringAt7283 & mPhieuCan(StringTable.GetStringSlot2440), False) = StringTable.GetString1018 Then
                                If mPhieuCan(StringTable.StringAt7281) = StringTable.GetString1018 Then
                                    If CurrentMode = ModeSummary Then
                                        GetLabel5.Text = StringTable.CachedText6207
                                        GetTextBox4.Visible = True
                                        GetLabel5.Visible = True
                                    Else
                                        GetTextBox4.Visible = False
                                        GetLabel5.Visible = False
                                    End If
                                Else
                                    ' In the non-admin case nothing is assigned, so GetTextBox4
                                    ' and GetLabel5 keep the visibility left by the previous
                                    ' record.
                                    If CurrentMode = AdminRole Then
                                        GetLabel5.Text = StringTable.GetCachedString7857
                                        GetTextBox4.Visible = True
                                        GetLabel5.Visible = True
                                    End If
                                End If
                            Else
                                GetTextBox4.Visible = False
                                GetLabel5.Visible = False
                            End If

                        Catch

                        End Try
                        ' ReloadGrid and LoadRows run while mPhieuCan is still open. It is closed
                        ' only when this block ends.
                        If DataHelpers.TargetObject(DataHelpers.SettingKey) = StringTable.GetString1018 And CurrentMode = ModeSummary Then
                            ' Runs only when the setting equals GetString1018 and the mode is
                            ' ModeSummary.
                            ReloadGrid()
                        End If

                        If ImportModule.RecordValues(ImportModule.RowsFlagIndex) = StringTable.GetString1018 And (CurrentMode = AdminRole Or CurrentMode = ModeSummary) Then
                            ' Runs only when the rows flag equals GetString1018 and the mode is
                            ' AdminRole or ModeSummary.
                            LoadRows()
                        End If
                        Try
                            If _discountByAmount Then
                                GetTextBox142.Text = mPhieuCan(StringTable.GetCachedString7858)
                                GetTextBox132.Text = mPhieuCan(StringTable.GetCachedString7830)
                            Else
                                ' The integer 0 is converted to the text "0", so both boxes show a
                                ' zero rather than staying blank.
                                GetTextBox142.Text = 0
                                GetTextBox132.Text = 0
                            End If
                        Catch

                        End Try
                        Try
                            If CurrentMode = ModeSummary Then
                                ' Only ModeSummary fills these boxes. In other modes they keep
                                ' whatever they showed before.
                                GetTextBox152.Text = mPhieuCan(StringTable.LocalizedText7800)
                                GetTextBox172.Text = mPhieuCan(StringTable.GetCachedString7859)
                                GetTextBox162.Text = mPhieuCan(StringTable.GetCachedString7860)
                            End If
                        Catch

                        End Try
                        If HighlightEmptyThird And (ImportModule.RecordValues(ImportModule.DecisionIndex) = 2 Or ImportModule.RecordValues(ImportModule.DecisionIndex) = 3) Then
                            ' Uses the same column as GetRemarksBox above, and only when the
                            ' decision entry is 2 or 3.
                            SoQuyetDinhThuHoach.Text = mPhieuCan(StringTable.GetStringSlot2480).ToString
                        End If

                        If ImportModule.RecordValues(ImportModule.AuthorizationIndex) = StringTable.GetString1018 Then  'Giấy ủy nhiệm lên xe
                            ' ToString turns DBNull into an empty string, so this step doesn't
                            ' throw on a null column. The else path rewrites GetTextBox09 with the
                            ' same column read earlier.
                            SoGiayUyNhiemLenXe2.Text = mPhieuCan(StringTable.StringAt7100).ToString
                        Else
                            GetTextBox09.Text = mPhieuCan(StringTable.StringAt7100).ToString
                        End If
                        Try
                            If _isApproved Then
                                ' Cleared first so that, if reading SelectedRecordId fails, the
                                ' box stays empty instead of showing the previous record's
                                ' keyword.
                                GetKeywordBox.Text = StringTable.EmptyText
                                SelectedRecordId = mPhieuCan(StringTable.GetStringSlot2479)
                                GetKeywordBox.Text = mPhieuCan(StringTable.GetStringSlot2480).ToString
                                ' SelectedAmount comes from a further lookup keyed by the id just
                                ' read, so it is only as current as SelectedRecordId.
                                SelectedAmount = DataHelpers.GetScalarValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetCachedString7861 & SelectedRecordId, False)
                            End If
                        Catch

                        End Try
                        Try
                            GetCodeTextbox2.Text = mPhieuCan(StringTable.GetStringSlot2453).ToString
                        Catch

                        End Try
                        Try
                            ' IIf evaluates both branches and returns an Object. Checked becomes
                            ' True only when the column text equals GetString1018.
                            GetConfirmCheckBox.Checked = IIf(mPhieuCan(StringTable.GetCachedString7862).ToString = StringTable.GetString1018, True, False)
                        Catch

                        End Try
                        Try
                            GetEditorTextbox.Text = mPhieuCan(StringTable.GetCachedString7863).ToString
                        Catch

                        End Try
                    End If
                Catch
                    ' Reports any failure that was not absorbed in the record stage. The Finally
                    ' block below still runs afterward.
                    MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
                Finally
                    ' If ExecuteReader threw, there is no reader to close, so only the command is
                    ' disposed.
                    If mPhieuCan IsNot Nothing Then
                        Call DataHelpers.CloseResources(dmPhieuCan, mPhieuCan, Nothing)
                    Else
                        dmPhieuCan.Dispose()
                    End If
                End Try
            End If
        Catch
            ' Catches failures outside the record stage, such as reading grid cells when there is
            ' no current row in the second branch.
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try

    End Sub
End Class
End Namespace
