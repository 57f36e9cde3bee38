' Builds the full column set of ResultGrid in one pass and chooses which columns appear from
' _isNewRecord, Mode, IsCompact and DataHelpers.RunCounter. Each column goes through GrdColAdd
' with a running position counter. Some columns are then restyled by looking them up under the
' name just passed in, so every style line has to come after the add it refers to. After the data
' columns, a check-box column is appended but displayed first, and then row height, header height
' and fonts are set. The _columnsBuilt flag makes this happen once per form, so the settings it
' reads must be in place before the first call.
Imports App.Forms
Imports Localization
Imports myGTOOL.GridTool

Namespace App
Partial Public Class ReportForm2
    Inherits Form

    '21/07/2023 Thêm : Hàm chung tạo Form và gridview
#Region "GridView"

    'truyền vào biến Kiểm tra form đã tạo chưa được
    ''' <summary>
    ''' Runs only once per form instance because of the _columnsBuilt guard. Changing Mode,
    ''' _isNewRecord or IsCompact after the first call does not rebuild the columns, so set all
    ''' three before calling.
    ''' </summary>
    Private Sub BuildColumns()
        ' The flag is set only after every column has been added. If any call before that point
        ' throws, the flag stays False, and a later call starts over at position 0 while the
        ' columns already added remain in ResultGrid.
        If _columnsBuilt = False Then
            ' colIndex is passed to each GrdColAdd and bumped right after, so columns get
            ' consecutive positions whichever branches run. For example, an existing record in
            ' Mode 1, not compact, with RunCounter 2024 fills positions 0 to 5 and leaves colIndex
            ' at 6 before the address column. A new record reaches only 1 at that point.
            Dim colIndex As Integer = 0
            ' Declared here but created only at the end, after all data columns exist.
            Dim checkColumn As DataGridViewCheckBoxColumn
            'ngay cấp hoặc ngày hs
            GrdColAdd(ResultGrid, StringTable.GetText3662(), StringTable.GetString3865(), 30, True, False, False, False, False, True, colIndex, False)
            colIndex += 1
            ' Every column in this block exists only for existing records; a new record goes
            ' straight to the next unconditional column.
            If _isNewRecord = False Then
                'ngay trả kết qua
                GrdColAdd(ResultGrid, StringTable.GetString3913(), StringTable.CachedString5437(), 65, True, If(IsCompact, False, True), False, True, True, False, colIndex, False)
                ' The column is found by the name given to GrdColAdd on the previous line, so
                ' these two style lines must stay after that call.
                ResultGrid.Columns(StringTable.GetString3913()).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                ResultGrid.Columns(StringTable.GetString3913()).DefaultCellStyle.BackColor = Color.Beige
                colIndex += 1
                'Tên người nộp hồ sơ
                GrdColAdd(ResultGrid, StringTable.GetString3915(), StringTable.GetString3916(), 80, True, True, False, True, True, False, colIndex, False)
                colIndex += 1
                ' Needs both RunCounter of at least 2024 and a non-compact view. With RunCounter
                ' 2023 or IsCompact True this column is absent, and every later column sits one
                ' position earlier.
                If DataHelpers.RunCounter >= 2024 And IsCompact = False Then
                    GrdColAdd(ResultGrid, StringTable.GetString3917(), StringTable.CachedString5438(), 60, True, True, False, True, True, False, colIndex, False)
                    ResultGrid.Columns(StringTable.GetString3917()).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    colIndex += 1
                End If
                ' 'Tên chủ hộ'tên chủ hộ, giấy chứng nhận trao cho chủ hộ đang giải quyết
                If Mode = 1 Then
                    ' The header text depends on IsCompact but the column name does not, so name
                    ' lookups work in both views. Both columns in this block are given back
                    ' colours again near the end, which relies on this block running under the
                    ' same conditions.
                    GrdColAdd(ResultGrid, StringTable.GetString3902(), If(IsCompact, StringTable.GetString4687(), StringTable.CachedString5439()), 80, True, True, False, True, True, False, colIndex, False) 'Tên chủ hộ
                    colIndex += 1
                    GrdColAdd(ResultGrid, StringTable.GetString3904(), StringTable.GetString4706(), 85, True, True, False, True, True, False, colIndex, False) 'Giấy chứng nhận trao cho
                    colIndex += 1
                End If
            End If
            ' 'bỏ cột địa chỉ là số nhà, số  nhà bên cột thửa đất mới đủ ko sợ khác chứ ta
            GrdColAdd(ResultGrid, StringTable.GetText3668(), StringTable.GetString3868(), 70, True, _isNewRecord, False, False, True, False, colIndex, False)
            colIndex += 1
            ' Only new records get this extra column. Its alignment is set after colIndex is
            ' bumped, which has no effect on the result because the lookup is by name, not
            ' position.
            If _isNewRecord = True Then '16/9/23
                GrdColAdd(ResultGrid, StringTable.CachedString5440(), StringTable.CachedString5441(), 40, True, True, False, False, True, False, colIndex, False)
                colIndex += 1
                ResultGrid.Columns(StringTable.CachedString5440()).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            End If
            ' Both branches add the same column under the same name and header and differ only in
            ' the sixth argument: False when RunCounter is 2017, _isNewRecord otherwise. Because
            ' the column exists either way, the alignment set near the end can look it up without
            ' a condition.
            If DataHelpers.RunCounter = 2017 Then 'Tên xã, thôn
                GrdColAdd(ResultGrid, StringTable.CachedString5442(), StringTable.GetString5121(), 30, True, False, False, True, True, False, colIndex, False)
                colIndex += 1
            Else
                GrdColAdd(ResultGrid, StringTable.CachedString5442(), StringTable.GetString5121(), 30, True, _isNewRecord, False, True, True, False, colIndex, False)
                colIndex += 1
            End If
            ' This and the next column share the header text GetString3874 but have different
            ' names, so lookups by name still tell them apart. From here on, columns are added in
            ' every mode unless a check says otherwise.
            GrdColAdd(ResultGrid, StringTable.GetString3827(), StringTable.GetString3874(), 100, True, False, False, True, True, False, colIndex, False) 'Số thửa
            colIndex += 1
            GrdColAdd(ResultGrid, StringTable.GetString3875(), StringTable.GetString3874(), 100, True, True, False, True, True, False, colIndex, False) 'Số tờ
            colIndex += 1
            GrdColAdd(ResultGrid, StringTable.GetText3673(), StringTable.GetString3876(), 120, True, True, False, True, True, False, colIndex, False) 'Diện tích
            colIndex += 1
            GrdColAdd(ResultGrid, StringTable.GetString3815(), StringTable.DetailHeaderText(), 230, True, True, False, True, True, False, colIndex, False)
            colIndex += 1
            GrdColAdd(ResultGrid, StringTable.GetStringSlot2616(), StringTable.PreviousBookHeaderText(), 170, True, True, False, True, True, False, colIndex, False) 'Tên sổ cấp trước hỗ trợ
            colIndex += 1
            GrdColAdd(ResultGrid, StringTable.CachedString5443(), StringTable.GetCachedString2741(), 70, True, True, False, True, True, False, colIndex, False) 'Số phát hành
            colIndex += 1
            GrdColAdd(ResultGrid, StringTable.GetStringSlot2644(), StringTable.CachedString5444(), 120, True, True, False, True, True, False, colIndex, False) 'Vào sổ cấp GCN
            colIndex += 1
            GrdColAdd(ResultGrid, StringTable.CachedString5445(), StringTable.GetString951(), 55, True, True, False, True, True, False, colIndex, False) 'Lần cấp
            ResultGrid.Columns(StringTable.CachedString5445()).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            colIndex += 1
            ' Two more columns only for existing records; for a new record every later column sits
            ' two positions earlier than it would otherwise.
            If _isNewRecord = False Then
                GrdColAdd(ResultGrid, StringTable.GetString3846(), StringTable.CachedString5446(), 70, True, True, False, True, True, False, colIndex, False) '"NgayChinhLy"
                colIndex += 1
                GrdColAdd(ResultGrid, StringTable.GetString3848(), StringTable.DecodedText3163(), 110, True, True, False, True, True, False, colIndex, False) '"MaqlyCLy"
                colIndex += 1
            End If
            ' This column and those after it, up to the one named by GetString3852, pass False as
            ' the fifth argument, unlike the columns before them. The next call returns to True.
            GrdColAdd(ResultGrid, StringTable.GetString3828(), StringTable.GetText3527(), 150, False, True, False, True, True, False, colIndex, False)
            colIndex += 1
            GrdColAdd(ResultGrid, StringTable.GetString3835(), StringTable.GetString3877(), 150, False, True, False, True, True, False, colIndex, False)  'Tên sổ cũ
            colIndex += 1
            GrdColAdd(ResultGrid, StringTable.GetString4824(), StringTable.RepresentativeNameHeaderText(), 140, False, True, False, True, True, False, colIndex, False)  'Họ tên người đại diện theo pháp luật
            colIndex += 1
            GrdColAdd(ResultGrid, StringTable.GetString4823(), StringTable.RepresentativeGenderHeaderText(), 140, False, True, False, True, True, False, colIndex, False)  'Giới tính người đại diện
            colIndex += 1
            GrdColAdd(ResultGrid, StringTable.GetString4822(), StringTable.RepresentativeBirthYearHeaderText(), 140, False, True, False, True, True, False, colIndex, False)  'Năm sinh người đại diện
            colIndex += 1
            GrdColAdd(ResultGrid, StringTable.GetString4825(), StringTable.GetStringSlot2476(), 130, False, True, False, True, True, False, colIndex, False)  'Số giấy tờ pháp nhân người đại diện
            colIndex += 1
            GrdColAdd(ResultGrid, StringTable.CachedString5447(), StringTable.GetString3879(), 30, False, True, False, True, True, False, colIndex, False) '"BTKhac1"
            colIndex += 1
            ' The only column in this run that also passes False in the sixth position.
            GrdColAdd(ResultGrid, StringTable.CachedString5448(), StringTable.CachedString5449(), 100, False, False, False, True, True, False, colIndex, False) '"IDSoTheoDoi"
            colIndex += 1
            GrdColAdd(ResultGrid, StringTable.CachedString5450(), StringTable.GetString802(), 70, False, True, False, True, True, False, colIndex, False) '"DoiTuongThuaDat"
            colIndex += 1
            GrdColAdd(ResultGrid, StringTable.GetString3850(), StringTable.GetString3880(), 100, False, True, False, True, True, False, colIndex, False) '"SoNhaKhac1"
            colIndex += 1
            GrdColAdd(ResultGrid, StringTable.GetString3852(), StringTable.GetString3881(), 80, False, True, False, True, True, False, colIndex, False) '"IDInPhoi"
            colIndex += 1
            GrdColAdd(ResultGrid, StringTable.GetStringSlot2388(), StringTable.GetString857(), 80, True, True, False, True, True, False, colIndex, False) '"IDHSCty"
            colIndex += 1
            GrdColAdd(ResultGrid, StringTable.GetStringSlot2312(), StringTable.CachedString5451(), 35, True, True, False, True, True, False, colIndex, False) '"TamHoan"
            colIndex += 1
            ' Added only for existing records, shifting later positions by one.
            If _isNewRecord = False Then
                GrdColAdd(ResultGrid, StringTable.GetString3849(), StringTable.DecodedText3169(), 70, True, True, False, True, True, False, colIndex, False) '"n"
                colIndex += 1
            End If
            GrdColAdd(ResultGrid, StringTable.GetString3884(), StringTable.GetString3885(), 100, True, True, False, True, True, False, colIndex, False) '"NgayCapSH"
            colIndex += 1
            GrdColAdd(ResultGrid, StringTable.CachedString5452(), StringTable.CachedString5453(), 70, True, True, False, True, True, False, colIndex, False) '"MSSoTheoDoi"
            colIndex += 1
            GrdColAdd(ResultGrid, StringTable.GetString3841(), StringTable.GetString3888(), 30, True, True, False, True, True, False, colIndex, False) '"SoPhatHanh"
            colIndex += 1
            GrdColAdd(ResultGrid, StringTable.GetText3684(), StringTable.CachedString5454(), 30, True, True, False, True, True, False, colIndex, False) '"LoaiTaiSan"
            colIndex += 1
            GrdColAdd(ResultGrid, StringTable.GetText3683(), StringTable.GetString3895(), 40, True, True, False, True, True, False, colIndex, False) '"TKSo"
            colIndex += 1
            GrdColAdd(ResultGrid, StringTable.GetText3663(), StringTable.CachedString5455(), 40, True, True, False, True, True, False, colIndex, False) '"TKTrang"
            colIndex += 1
            ' This column and the next two pass False in the sixth position. The first two share
            ' the header text CachedString5456 under different names.
            GrdColAdd(ResultGrid, StringTable.GetString3843(), StringTable.CachedString5456(), 100, True, False, False, True, True, False, colIndex, False) '"So_GiayCK"
            colIndex += 1
            GrdColAdd(ResultGrid, StringTable.CachedString5457(), StringTable.CachedString5456(), 100, True, False, False, True, True, False, colIndex, False) '"So_GiayCK1"
            colIndex += 1
            GrdColAdd(ResultGrid, StringTable.GetString3842(), StringTable.CachedString5458(), 100, True, False, False, True, True, False, colIndex, False) '"ChuKy"
            colIndex += 1
            ''''''''''''''''''' từ đây để thêm gia hang
            If Mode = 1 Then
                GrdColAdd(ResultGrid, StringTable.DecodedText3245(), StringTable.DecodedText3140(), 50, False, True, False, False, True, False, colIndex, False)
                colIndex += 1
                GrdColAdd(ResultGrid, StringTable.GetText3665(), StringTable.GetString3901(), 100, False, True, False, False, True, False, colIndex, False)
                colIndex += 1
                If _isNewRecord Then
                    GrdColAdd(ResultGrid, StringTable.CachedString5400(), StringTable.CachedString5459(), 100, False, True, False, False, True, False, colIndex, False)
                    colIndex += 1
                End If
            ElseIf _isNewRecord Then
                GrdColAdd(ResultGrid, StringTable.DecodedText3245(), StringTable.DecodedText3140(), 50, False, True, False, False, True, False, colIndex, False)
                colIndex += 1
                GrdColAdd(ResultGrid, StringTable.GetText3665(), StringTable.GetString3901(), 100, False, True, False, False, True, False, colIndex, False)
                colIndex += 1
                GrdColAdd(ResultGrid, StringTable.CachedString5400(), StringTable.CachedString5459(), 100, False, True, False, False, True, False, colIndex, False)
                colIndex += 1
            End If
            ' Both branches add columns named CachedString5406, CachedString5460, CachedString5462
            ' and CachedString5463 in that order, so name lookups find them either way. Only the
            ' second branch can insert version-dependent columns before the last of the four.
            If DataHelpers.RunCounter = 2017 Then
                ' The 2017 branch passes False in the sixth position for all four columns, where
                ' the other branch passes True for the first, third and fourth.
                GrdColAdd(ResultGrid, StringTable.CachedString5406(), StringTable.CachedString5406(), 100, False, False, False, False, True, False, colIndex, False)
                colIndex += 1
                GrdColAdd(ResultGrid, StringTable.CachedString5460(), StringTable.CachedString5461(), 100, True, False, False, True, True, False, colIndex, False) 'sogxn
                colIndex += 1
                GrdColAdd(ResultGrid, StringTable.CachedString5462(), StringTable.CachedString5461(), 100, True, False, False, True, True, False, colIndex, False) 'so kt
                colIndex += 1
                GrdColAdd(ResultGrid, StringTable.CachedString5463(), StringTable.CachedString5463(), 50, True, False, False, True, True, False, colIndex, False) 'ngay ky
                colIndex += 1
            Else
                GrdColAdd(ResultGrid, StringTable.CachedString5406(), StringTable.CachedString5406(), 100, False, True, False, False, True, False, colIndex, False)
                colIndex += 1
                GrdColAdd(ResultGrid, StringTable.CachedString5460(), StringTable.CachedString5461(), 100, True, False, False, True, True, False, colIndex, False) 'sogxn
                colIndex += 1
                GrdColAdd(ResultGrid, StringTable.CachedString5462(), StringTable.CachedString5461(), 100, True, True, False, True, True, False, colIndex, False) 'sogxn
                colIndex += 1
                ' Reached only when RunCounter is not 2017, and it needs at least 2020 plus a new
                ' record. With 2020 and a new record, two columns are added here. With 2021 or
                ' later, the next check adds six more, so the closing column of this branch moves
                ' eight positions further right.
                If DataHelpers.RunCounter >= 2020 And _isNewRecord Then
                    GrdColAdd(ResultGrid, StringTable.GetString3896(), StringTable.GetString3897(), 60, True, True, False, True, True, False, colIndex, False) 'ngay cap GCN
                    colIndex += 1
                    GrdColAdd(ResultGrid, StringTable.GetString3898(), StringTable.GetString3899(), 75, True, True, False, True, True, False, colIndex, False) 'so gcn
                    colIndex += 1
                    ' These alignments come after both adds, since each lookup needs its column to
                    ' exist already.
                    ResultGrid.Columns(StringTable.GetString3896()).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    ResultGrid.Columns(StringTable.GetString3898()).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                End If
                ' Both operands are evaluated because And does not short-circuit. A RunCounter of
                ' 2021 with an existing record adds nothing here.
                If DataHelpers.RunCounter >= 2021 And _isNewRecord Then
                    GrdColAdd(ResultGrid, StringTable.GetString3861(), StringTable.GetStringSlot2647(), 110, True, True, False, True, True, False, colIndex, False) '"IDLichSuTD,
                    colIndex += 1
                    GrdColAdd(ResultGrid, StringTable.GetString3862(), StringTable.GetStringSlot2650(), 75, True, True, False, True, True, False, colIndex, False) '"IDLichSuTD,
                    colIndex += 1
                    GrdColAdd(ResultGrid, StringTable.GetString3863(), StringTable.CachedString5464(), 100, True, True, False, True, True, False, colIndex, False) '"ThanhToanThueDat,
                    colIndex += 1
                    GrdColAdd(ResultGrid, StringTable.CachedString717(), StringTable.CachedString5465(), 110, True, True, False, True, True, False, colIndex, False) '"DonViTa,
                    colIndex += 1
                    GrdColAdd(ResultGrid, StringTable.GetString4922(), StringTable.CachedString5466(), 75, True, True, False, True, True, False, colIndex, False) '"LoaiGiayToDuoc,
                    colIndex += 1
                    GrdColAdd(ResultGrid, StringTable.CachedString5467(), StringTable.CachedString5468(), 100, True, True, False, True, True, False, colIndex, False) '"LoaiGiayToDuoc,
                    colIndex += 1
                End If
                ' Same name and header as the last column of the 2017 branch, placed after any
                ' version-dependent columns above it.
                GrdColAdd(ResultGrid, StringTable.CachedString5463(), StringTable.CachedString5463(), 50, True, True, False, True, True, False, colIndex, False) 'ngay ky
                colIndex += 1
            End If
            ' Added in every mode; its name and header text are the same string.
            GrdColAdd(ResultGrid, StringTable.GetText3667(), StringTable.GetText3667(), 50, True, True, False, True, True, False, colIndex, False) 'ngay ky
            colIndex += 1

            ''2 cột sơ sánh để kiểm tra dữ liệu đã in lên sổ đối chiếu với dữ liệu quản lý
            If _isNewRecord = False And Mode = 1 Then
                GrdColAdd(ResultGrid, StringTable.OldChangeCodeColumnName(), StringTable.CachedString5469(), 120, True, True, False, True, True, False, colIndex, False) 'Ma BD Cũ
                colIndex += 1
                GrdColAdd(ResultGrid, StringTable.GetString3906(), StringTable.GetString3907(), 60, True, True, False, True, True, False, colIndex, False) '"ThamChieuCu,
                colIndex += 1
                GrdColAdd(ResultGrid, StringTable.GetString3908(), StringTable.CachedString5470(), 150, True, If(IsCompact, False, True), False, True, True, False, colIndex, False) '"HoTenNguoiNo"
                colIndex += 1
                GrdColAdd(ResultGrid, StringTable.GetString3858(), StringTable.GetString3910(), 60, True, True, False, True, True, False, colIndex, False) '"ThamChieuMoi,
                colIndex += 1
                GrdColAdd(ResultGrid, StringTable.GetString3911(), StringTable.GetString3912(), 100, True, If(IsCompact, False, True), False, True, True, False, colIndex, False) '"HoTenNhan
                colIndex += 1
                ' This and the next column share the header text GetString3922 and differ only in
                ' the sixth argument.
                GrdColAdd(ResultGrid, StringTable.GetString3921(), StringTable.GetString3922(), 100, True, False, False, True, True, False, colIndex, False) '"HoTenNguoiNo"
                colIndex += 1
                GrdColAdd(ResultGrid, StringTable.GetString3923(), StringTable.GetString3922(), 100, True, True, False, True, True, False, colIndex, False) '"HoTenNguoiNo"
                colIndex += 1
                GrdColAdd(ResultGrid, StringTable.GetString3924(), StringTable.GetString3925(), 100, True, True, False, True, True, False, colIndex, False) '"NgayChuyenBaoHiem"
                colIndex += 1
                GrdColAdd(ResultGrid, StringTable.GetString3926(), StringTable.GetString3927(), 100, True, True, False, True, True, False, colIndex, False) '"NgayNhanBaoHiem"
                colIndex += 1
                ' Styling waits until all nine columns of this block are added. The last two lines
                ' reach back to columns added in the first block, not in this one.
                ResultGrid.Columns(StringTable.GetString3906()).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                ResultGrid.Columns(StringTable.GetString3911()).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                ResultGrid.Columns(StringTable.OldChangeCodeColumnName()).DefaultCellStyle.BackColor = Color.LightCyan
                ResultGrid.Columns(StringTable.GetString3902()).DefaultCellStyle.BackColor = Color.LightYellow '255, 255, 224
                ResultGrid.Columns(StringTable.GetString3904()).DefaultCellStyle.BackColor = Color.WhiteSmoke
            End If
            ' Built directly instead of through GrdColAdd. It is appended last in the collection,
            ' but DisplayIndex 0 shows it at the left edge, and ReadOnly False keeps it editable.
            ' It reuses the name and header strings of the first column added.
            checkColumn = New DataGridViewCheckBoxColumn
            checkColumn.Name = StringTable.GetText3662()
            checkColumn.HeaderText = StringTable.GetString3865()
            checkColumn.DisplayIndex = 0
            checkColumn.Width = 30
            checkColumn.ReadOnly = False
            ResultGrid.Columns.Add(checkColumn)
            ' The CachedString5442 column is added on both RunCounter paths, so this lookup
            ' succeeds in every mode.
            ResultGrid.Columns(StringTable.CachedString5442()).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            ' Set before the appearance settings below, so an exception there still leaves the
            ' build marked as done.
            _columnsBuilt = True
            ' Any exception from the appearance settings is discarded, and the method returns with
            ' the columns in place.
            Try 'set lại dữ liệu hiển thị cho gridview ok 21/5/2017
                ' Rows are 25 pixels tall and headers 40. Header and cell fonts both use
                ' GridFontName at 11 points, and the cell font is explicitly Regular.
                ResultGrid.RowTemplate.Height = 25
                ResultGrid.ColumnHeadersHeight = 40
                ResultGrid.ColumnHeadersDefaultCellStyle.Font = New Font(StringTable.GridFontName(), 11)
                ResultGrid.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
                ResultGrid.DefaultCellStyle.Font = New Font(StringTable.GridFontName(), 11, FontStyle.Regular)
            Catch ex As Exception
            End Try
        End If
    End Sub

#End Region

End Class

End Namespace
