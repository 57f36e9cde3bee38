' Builds a stock-style Excel report from the grouped records already loaded into the form, using
' the Excel interop library. A workbook is opened from the template folder and its report sheet is
' filled: each group gets a header row, then one row per product, then an optional subtotal row
' and a spacer row. In ChiTietTungNg mode, detail rows read from the database follow each group.
' Borders and a totals row are added last. A copy is saved to the output folder, a fixed-format
' export is attempted beside it, and the Excel process is always quit in the Finally block.
Imports System.Data.OleDb
Imports myGTOOL.NumTool
Imports Microsoft.Office.Interop
Imports App.Forms
Imports Localization

Namespace App
Partial Public Class ReportForm2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the path of the saved workbook copy, which is built from the output folder and the
    ''' template file name. ChiTietTungNg switches on per-group database detail rows, shows the
    ''' columns that are otherwise hidden, and, when DataHelpers.RunCounter is 2021 or more, widens
    ''' group and total rows to the column named by GetText3650. Errors in the outer Try are not
    ''' caught here; they reach the caller after Excel has been quit.
    ''' </summary>
    Private Function CreateWorkbookReport(Optional ChiTietTungNg As Boolean = False) As String
        Dim TempName As String = StringTable.BlankText()
        Dim MauGoc As String = StringTable.BlankText()

        Dim ExcelApp As Microsoft.Office.Interop.Excel.Application = Nothing
        Dim ExcelBooks As Excel.Workbooks = Nothing
        Dim ExcelSheet As Excel.Worksheet = Nothing
        Dim ExcelBook As Excel.Workbook = Nothing

        Dim Temp As String = StringTable.BlankText()
        Dim CountSheet As Integer = 0
        Dim NameMauScan As String = StringTable.BlankText()
        Dim TruyenThongBao As String = StringTable.BlankText()

        Try
            TempName = StringTable.ReportTemplateFile()
            ' Temp is the output path that is saved to and returned. It shares its file name with
            ' the template but uses DataHelpers.OutputFolder instead of TemplateFolder.
            Temp = DataHelpers.OutputFolder & StringTable.GetString1043() & TempName
            ' A missing template only produces a message here and execution continues. The Open
            ' call below then fails, and its own handler reports the error.
            If Not My.Computer.FileSystem.FileExists(DataHelpers.TemplateFolder & StringTable.GetString1043() & TempName) Then
                MsgBox(StringTable.TemplateMissingMessage() & DataHelpers.TemplateFolder & StringTable.GetString1043() & TempName, vbInformation)
            End If
        Catch
        End Try

        Try
        ' Open failures are shown with Err.Description and swallowed. ExcelBook stays Nothing, so
        ' the first later workbook access that is not wrapped in a Try throws out to the caller,
        ' after the Finally block has run.
        Try
            ExcelApp = New Excel.Application()
            ExcelBooks = ExcelApp.Workbooks
            ExcelBook = ExcelBooks.Open(DataHelpers.TemplateFolder & StringTable.GetString1043() & TempName)
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information)
        End Try

        Dim LIST_TitleTonKhoSP As String() = New String() {
                                                          StringTable.CachedText1436(),
                                                          StringTable.ReportColumn2(),
                                                          StringTable.CachedString700(),
                                                          StringTable.LazyString2010(),
                                                          StringTable.CachedText1434(),
                                                          StringTable.CachedText1208(),
                                                          StringTable.ReportColumn7(),
                                                          StringTable.ReportColumn8(),
                                                          StringTable.GetString3807(),
                                                          StringTable.ReportColumn10(),
                                                          StringTable.ReportColumn11()}
        Dim FirstSheet As Boolean = True

        Try
            ' Makes the report sheet visible and hides the other sheet by setting the property
            ' named by SheetVisibleProperty through late binding. CheckCompatibility = False stops
            ' Excel's compatibility checker from interrupting the save. Any failure here leaves
            ' ExcelSheet as Nothing.
            CallByName(ExcelBook.Worksheets(StringTable.ReportSheetName()), StringTable.SheetVisibleProperty(), CallType.Let, True)
            CallByName(ExcelBook.Worksheets(StringTable.OtherSheetName()), StringTable.SheetVisibleProperty(), CallType.Let, False)
            ExcelSheet = ExcelBook.Worksheets(StringTable.ReportSheetName())
            ExcelBook.CheckCompatibility = False
        Catch
        End Try

        Dim StartDataAtRow As Integer = 0
        ' ListData refers to the same ArrayList as _loadedRecords. Each entry is a group record
        ' indexed by position: (0) or (12) is the group key, (8) is the group's product
        ' collection, and (1)-(7) and (13) are written as values.
        Dim ListData As ArrayList = _loadedRecords
        Dim SanPhamTrongNganhHang As New ArrayList
        ' Rows up to 3 are left to the template. RowCount is incremented before each group header
        ' is written, so the first header lands on row 4, which is also where the border pass
        ' starts.
        Dim RowCount As Integer = 3
        Dim ColumnCount As Integer = 1
        Dim LetterCount As String = StringTable.BlankText()
        Dim SanPhamColumnCount As Integer = 1
        Dim TempLetterCount As String = StringTable.BlankText()
        Dim SanPhamRowCount As Integer = 0
        ColumnCount = 1

        Dim DonVi As String = StringTable.BlankText()
        ' The comparison ignores case. If the selector text matches either GetString4017 or
        ' UnitAliasText, it is normalized to the GetString4017 text; otherwise it is used as
        ' typed.
        If UnitSelector.Text.ToUpper() = StringTable.GetString4017().ToUpper() Or UnitSelector.Text.ToUpper() = StringTable.UnitAliasText().ToUpper() Then
            DonVi = StringTable.GetString4017()
        Else
            DonVi = UnitSelector.Text
        End If

        ' The title cell in row 1 gets one of two prefixes depending on UseUnitFilter, followed by
        ' the unit text.
        If UseUnitFilter Then
            CallByName(ExcelSheet.Cells(1, StringTable.CachedText1436()), StringTable.GetCachedString2987(), CallType.Let, StringTable.GetString5705() & DonVi)
        Else
            CallByName(ExcelSheet.Cells(1, StringTable.CachedText1436()), StringTable.GetCachedString2987(), CallType.Let, StringTable.GetString5706() & DonVi)
        End If

        Dim BorderColumn As Integer
        Dim TempStartRow As Integer
        Dim TempLetter As String
        Dim CellRef As Object

        Try
            CellRef = ExcelSheet.Cells(1, StringTable.CachedText1436())
            ' Reads the title cell back and appends a period suffix to it. The suffix is made from
            ' RunCounter and two characters of RunCounter + 1. For example, with RunCounter =
            ' 1234, CStr(1235) is "1235" and Mid(..., 3, 2) gives "35".
            CallByName(CellRef, StringTable.GetCachedString2987(), CallType.Let, CallByName(CellRef, StringTable.GetCachedString2987(), CallType.Get) + (StringTable.PeriodCaption() & DataHelpers.RunCounter.ToString() & StringTable.CachedText1480() & Mid(CStr(DataHelpers.RunCounter + 1), 3, 2) & StringTable.GetStringSlot2359()))
        Catch
        End Try

        Try
            ReportProgressBar.Visible = True
            ReportProgressBar.Step = 1
            ' The bar steps once for every record, including records skipped below, so it reaches
            ' Maximum after the last record.
            ReportProgressBar.Maximum = ListData.Count
            ReportProgressBar.BringToFront()
            ReportProgressBar.Value = 0
        Catch
        End Try

        '1. Load Data
        For rowIndex As Integer = 0 To ListData.Count - 1

            Try
                ReportProgressBar.PerformStep()
                ReportProgressBar.Update()
            Catch
            End Try

            ' A group whose values (2) and (3) are both zero produces no rows at all. Its products
            ' are not added, and the jump to skip also bypasses the ColumnCount and list reset at
            ' the end of the loop body. That reset is not needed here, because nothing was changed
            ' for this group.
            If ListData(rowIndex)(2) = 0 And ListData(rowIndex)(3) = 0 Then GoTo skip

            RowCount += 1

            Try
                LetterCount = CStr(AppUtils.GetColumnLetter(ColumnCount))
                ' The header label uses the group key that matches the filter mode: field (12)
                ' with UseUnitFilter, field (0) without it. The same key is passed to BuildReport
                ' for detail rows.
                If UseUnitFilter Then
                    CallByName(ExcelSheet.Cells(RowCount, LetterCount), StringTable.GetCachedString2987(), CallType.Let, ListData(rowIndex)(12) & StringTable.GroupCodeSuffix())
                Else
                    CallByName(ExcelSheet.Cells(RowCount, LetterCount), StringTable.GetCachedString2987(), CallType.Let, ListData(rowIndex)(0) & StringTable.GroupNameSuffix())
                End If

                ExcelSheet.Range(LetterCount & CStr(RowCount), LetterCount & CStr(RowCount)).Interior.Color = RGB(250, 253, 209)
                ExcelSheet.Range(LetterCount & CStr(RowCount), LetterCount & CStr(RowCount)).Font.Color = RGB(228, 109, 10)

                ' The header is merged across the full row. The range ends at the GetText3650
                ' column when RunCounter is 2021 or more and ChiTietTungNg is set, because detail
                ' rows then fill two extra columns; otherwise it ends at the ReportColumn11
                ' column.
                If DataHelpers.RunCounter >= 2021 And ChiTietTungNg Then
                    ExcelSheet.Range(StringTable.CachedText1436() & CStr(RowCount), StringTable.GetText3650() & CStr(RowCount)).Font.Bold = True
                    ExcelSheet.Range(StringTable.CachedText1436() & CStr(RowCount), StringTable.GetText3650() & CStr(RowCount)).Font.Size = StringTable.GroupFontSize()
                    ExcelSheet.Range(StringTable.CachedText1436() & CStr(RowCount), StringTable.GetText3650() & CStr(RowCount)).Merge()
                    ExcelSheet.Range(StringTable.CachedText1436() & CStr(RowCount), StringTable.GetText3650() & CStr(RowCount)).RowHeight = StringTable.HeaderRowHeight()
                Else
                    ExcelSheet.Range(StringTable.CachedText1436() & CStr(RowCount), StringTable.ReportColumn11() & CStr(RowCount)).Font.Bold = True
                    ExcelSheet.Range(StringTable.CachedText1436() & CStr(RowCount), StringTable.ReportColumn11() & CStr(RowCount)).Font.Size = StringTable.GroupFontSize()
                    ExcelSheet.Range(StringTable.CachedText1436() & CStr(RowCount), StringTable.ReportColumn11() & CStr(RowCount)).Merge()
                    ExcelSheet.Range(StringTable.CachedText1436() & CStr(RowCount), StringTable.ReportColumn11() & CStr(RowCount)).RowHeight = StringTable.HeaderRowHeight()
                End If
            Catch
            End Try

            ' The group's product collection is copied into the list used for this group only. The
            ' list is cleared at the end of the group, so products never carry over to the next
            ' group.
            SanPhamTrongNganhHang.AddRange(ListData(rowIndex)(8))

            ' Product rows start on the row after the header. SanPhamRowCount keeps that first row
            ' so the colouring loop can repaint every product row written so far.
            RowCount += 1
            SanPhamRowCount = RowCount

            For Sanpham As Integer = 0 To SanPhamTrongNganhHang.Count - 1

                ' As with groups, a product whose values (2) and (3) are both zero gets no row,
                ' and RowCount is not advanced for it.
                If SanPhamTrongNganhHang(Sanpham)(2) = 0 And SanPhamTrongNganhHang(Sanpham)(3) = 0 Then GoTo skip22

                ' Product fields are placed by a moving column counter. Starting at 1, the fields
                ' (9), (13) and (1) go to columns 1-3, then the counter jumps by 3. Fields (2)-(7)
                ' go to columns 6-11, and columns 4 and 5 stay empty; detail rows use those two
                ' columns. Changing any step shifts every later column.
                TempLetterCount = CStr(AppUtils.GetColumnLetter(SanPhamColumnCount))
                CallByName(ExcelSheet.Cells(RowCount, TempLetterCount), StringTable.CellDataProperty(), CallType.Let, SanPhamTrongNganhHang(Sanpham)(9))
                SanPhamColumnCount += 1

                TempLetterCount = CStr(AppUtils.GetColumnLetter(SanPhamColumnCount))
                CallByName(ExcelSheet.Cells(RowCount, TempLetterCount), StringTable.CellDataProperty(), CallType.Let, SanPhamTrongNganhHang(Sanpham)(13))
                SanPhamColumnCount += 1

                TempLetterCount = CStr(AppUtils.GetColumnLetter(SanPhamColumnCount))
                CallByName(ExcelSheet.Cells(RowCount, TempLetterCount), StringTable.CellDataProperty(), CallType.Let, SanPhamTrongNganhHang(Sanpham)(1))
                SanPhamColumnCount += 3

                TempLetterCount = CStr(AppUtils.GetColumnLetter(SanPhamColumnCount))
                CallByName(ExcelSheet.Cells(RowCount, TempLetterCount), StringTable.CellDataProperty(), CallType.Let, SanPhamTrongNganhHang(Sanpham)(2))
                SanPhamColumnCount += 1

                TempLetterCount = CStr(AppUtils.GetColumnLetter(SanPhamColumnCount))
                CallByName(ExcelSheet.Cells(RowCount, TempLetterCount), StringTable.CellDataProperty(), CallType.Let, SanPhamTrongNganhHang(Sanpham)(3))
                SanPhamColumnCount += 1

                TempLetterCount = CStr(AppUtils.GetColumnLetter(SanPhamColumnCount))
                CallByName(ExcelSheet.Cells(RowCount, TempLetterCount), StringTable.CellDataProperty(), CallType.Let, SanPhamTrongNganhHang(Sanpham)(4))
                SanPhamColumnCount += 1

                TempLetterCount = CStr(AppUtils.GetColumnLetter(SanPhamColumnCount))
                CallByName(ExcelSheet.Cells(RowCount, TempLetterCount), StringTable.CellDataProperty(), CallType.Let, SanPhamTrongNganhHang(Sanpham)(5))
                SanPhamColumnCount += 1

                TempLetterCount = CStr(AppUtils.GetColumnLetter(SanPhamColumnCount))
                CallByName(ExcelSheet.Cells(RowCount, TempLetterCount), StringTable.CellDataProperty(), CallType.Let, SanPhamTrongNganhHang(Sanpham)(6))
                SanPhamColumnCount += 1

                TempLetterCount = CStr(AppUtils.GetColumnLetter(SanPhamColumnCount))
                CallByName(ExcelSheet.Cells(RowCount, TempLetterCount), StringTable.CellDataProperty(), CallType.Let, SanPhamTrongNganhHang(Sanpham)(7))
                SanPhamColumnCount += 1

                Dim ColorColumn As Integer = 0
                Dim ColorRow As Integer = 0
                ' Colours columns 1-13 blue on every row from the first product row to the current
                ' one. After the last product, the whole product block of the group is blue. Any
                ' cell that fails to format is skipped individually.
                For ColorRow = SanPhamRowCount To RowCount
                    For ColorColumn = 1 To 13
                        Try
                            TempLetterCount = CStr(AppUtils.GetColumnLetter(ColorColumn))
                            Dim FontColor As Color = Color.Blue
                            ExcelSheet.Range(TempLetterCount & CStr(ColorRow), TempLetterCount & CStr(ColorRow)).Font.Color = ColorTranslator.ToOle(FontColor)
                        Catch
                        End Try
                    Next
                Next

                ' Resets the column counter and moves to the next row. Both steps are needed,
                ' because the next product is again written from column 1.
                SanPhamColumnCount = 1
                TempLetterCount = StringTable.BlankText()
                RowCount += 1
skip22:
            Next

            ' CountGroup counts the products whose field (1) is numerically greater than zero; Val
            ' gives 0 for text that is not a number. The item count is read through the property
            ' named by GetString5707. A failure on one item only skips that item.
            Dim CountGroup As Integer = 0
            Try
                For ItemIndex As Integer = 0 To CallByName(ListData(rowIndex)(8), StringTable.GetString5707(), CallType.Get) - 1
                    Try
                        If Val(ListData(rowIndex)(8)(ItemIndex)(1).ToString()) > 0 Then CountGroup += 1
                    Catch
                    End Try
                Next
            Catch ex As Exception
            End Try

            Try
                ' A subtotal row is written only when more than one product counted above. It uses
                ' the same column pattern as product rows: the caption goes in column 1, group
                ' fields (13) and (1) in columns 2-3, and fields (2)-(7) in columns 6-11.
                If CountGroup > 1 Then
                    LetterCount = CStr(AppUtils.GetColumnLetter(ColumnCount))
                    CallByName(ExcelSheet.Cells(RowCount, LetterCount), StringTable.GetCachedString2987(), CallType.Let, StringTable.SubtotalCaption())
                    ColumnCount += 1

                    LetterCount = CStr(AppUtils.GetColumnLetter(ColumnCount))
                    CallByName(ExcelSheet.Cells(RowCount, LetterCount), StringTable.CellDataProperty(), CallType.Let, ListData(rowIndex)(13))
                    ColumnCount += 1

                    LetterCount = CStr(AppUtils.GetColumnLetter(ColumnCount))
                    CallByName(ExcelSheet.Cells(RowCount, LetterCount), StringTable.CellDataProperty(), CallType.Let, ListData(rowIndex)(1))
                    ColumnCount += 3

                    LetterCount = CStr(AppUtils.GetColumnLetter(ColumnCount))
                    CallByName(ExcelSheet.Cells(RowCount, LetterCount), StringTable.CellDataProperty(), CallType.Let, ListData(rowIndex)(2))
                    ColumnCount += 1

                    LetterCount = CStr(AppUtils.GetColumnLetter(ColumnCount))
                    CallByName(ExcelSheet.Cells(RowCount, LetterCount), StringTable.CellDataProperty(), CallType.Let, ListData(rowIndex)(3))
                    ColumnCount += 1

                    LetterCount = CStr(AppUtils.GetColumnLetter(ColumnCount))
                    CallByName(ExcelSheet.Cells(RowCount, LetterCount), StringTable.CellDataProperty(), CallType.Let, ListData(rowIndex)(4))
                    ColumnCount += 1

                    LetterCount = CStr(AppUtils.GetColumnLetter(ColumnCount))
                    CallByName(ExcelSheet.Cells(RowCount, LetterCount), StringTable.CellDataProperty(), CallType.Let, ListData(rowIndex)(5))
                    ColumnCount += 1

                    LetterCount = CStr(AppUtils.GetColumnLetter(ColumnCount))
                    CallByName(ExcelSheet.Cells(RowCount, LetterCount), StringTable.CellDataProperty(), CallType.Let, ListData(rowIndex)(6))
                    ColumnCount += 1

                    LetterCount = CStr(AppUtils.GetColumnLetter(ColumnCount))
                    CallByName(ExcelSheet.Cells(RowCount, LetterCount), StringTable.CellDataProperty(), CallType.Let, ListData(rowIndex)(7))
                    ColumnCount += 1

                    Try
                        ExcelSheet.Range(StringTable.CachedText1436() & CStr(RowCount), StringTable.ReportColumn11() & CStr(RowCount)).Interior.Color = RGB(232, 254, 251)
                        ExcelSheet.Range(StringTable.CachedText1436() & CStr(RowCount), StringTable.ReportColumn11() & CStr(RowCount)).Font.Color = ColorTranslator.ToOle(Color.Black)
                    Catch
                    End Try

                    ' The subtotal takes a row of its own. After this step, RowCount points at the
                    ' row that is used as the group's spacer below.
                    RowCount += 1
                End If
            Catch
            End Try

            Try
                ' The row after the group's last written row is given the group-end height and
                ' becomes a spacer. It is merged only without the unit filter. Example: a header
                ' on row 4, products on rows 5-6 and a subtotal on row 7 give a spacer on row 8,
                ' and the next header lands on row 9.
                ExcelSheet.Range(StringTable.CachedText1436() & CStr(RowCount), StringTable.ReportColumn11() & CStr(RowCount)).RowHeight = StringTable.GroupEndRowHeight()
                If Not UseUnitFilter Then ExcelSheet.Range(StringTable.CachedText1436() & CStr(RowCount), StringTable.ReportColumn11() & CStr(RowCount)).Merge()
            Catch
            End Try

            ' Hides or shows columns on every group that is written. The result depends only on
            ' ChiTietTungNg and RunCounter, so repeating it per group gives the same sheet.
            If Not ChiTietTungNg Then
                Try
                    CallByName(ExcelSheet.Columns(StringTable.LazyString2010()), StringTable.ColumnHiddenProperty(), CallType.Let, True)
                    CallByName(ExcelSheet.Columns(StringTable.CachedText1434()), StringTable.ColumnHiddenProperty(), CallType.Let, True)
                Catch
                End Try

                Try
                    ' The two extra columns, which are filled only by detail rows when RunCounter
                    ' is 2021 or more, are hidden as well when detail rows are off.
                    If DataHelpers.RunCounter >= 2021 Then
                        CallByName(ExcelSheet.Columns(StringTable.CachedText1209()), StringTable.ColumnHiddenProperty(), CallType.Let, True)
                        CallByName(ExcelSheet.Columns(StringTable.GetText3650()), StringTable.ColumnHiddenProperty(), CallType.Let, True)
                    End If
                Catch
                End Try
            Else
                Try
                    CallByName(ExcelSheet.Columns(StringTable.LazyString2010()), StringTable.ColumnHiddenProperty(), CallType.Let, False)
                    CallByName(ExcelSheet.Columns(StringTable.CachedText1434()), StringTable.ColumnHiddenProperty(), CallType.Let, False)
                Catch
                End Try

                ' Skips past the spacer row, so detail rows start one row below it and the spacer
                ' stays empty.
                RowCount += 1

                ' BuildReport runs first with this group's key, which is field (12) under the unit
                ' filter and field (0) otherwise. After it, DetailQuery is executed through the
                ' class fields _command and _dbReader. Any failure ends the detail rows for this
                ' group silently.
                Try
                    If UseUnitFilter Then
                        BuildReport(_filterText, Subcategory & StringTable.GetString5708(), 0, CStr(ListData(rowIndex)(12)), Nothing, StringTable.BlankText())
                    Else
                        BuildReport(_filterText, Subcategory & StringTable.GetString5708(), CInt(ListData(rowIndex)(0)), StringTable.BlankText(), Nothing, StringTable.BlankText())
                    End If

                    Try
                        _command = New OleDbCommand(StringTable.DetailQuery(), DataHelpers.Db.connectionString)
                        _dbReader = _command.ExecuteReader()
                        While _dbReader.Read()
                            ' Each detail row restarts at column 4. Fields 1 and 2 are written as
                            ' text in columns 4-5, and fields 3-8 are written through Val in
                            ' columns 6-11. This lines them up under the product value columns.
                            ColumnCount = 4
                            LetterCount = CStr(AppUtils.GetColumnLetter(ColumnCount))
                            CallByName(ExcelSheet.Cells(RowCount, LetterCount), StringTable.GetCachedString2987(), CallType.Let, _dbReader(StringTable.DetailField1()).ToString())
                            ColumnCount += 1

                            LetterCount = CStr(AppUtils.GetColumnLetter(ColumnCount))
                            CallByName(ExcelSheet.Cells(RowCount, LetterCount), StringTable.GetCachedString2987(), CallType.Let, _dbReader(StringTable.DetailField2()).ToString())
                            ColumnCount += 1

                            LetterCount = CStr(AppUtils.GetColumnLetter(ColumnCount))
                            CallByName(ExcelSheet.Cells(RowCount, LetterCount), StringTable.GetCachedString2987(), CallType.Let, Val(_dbReader(StringTable.DetailField3())))
                            ColumnCount += 1

                            LetterCount = CStr(AppUtils.GetColumnLetter(ColumnCount))
                            CallByName(ExcelSheet.Cells(RowCount, LetterCount), StringTable.GetCachedString2987(), CallType.Let, Val(_dbReader(StringTable.DetailField4())))
                            ColumnCount += 1

                            LetterCount = CStr(AppUtils.GetColumnLetter(ColumnCount))
                            CallByName(ExcelSheet.Cells(RowCount, LetterCount), StringTable.GetCachedString2987(), CallType.Let, Val(_dbReader(StringTable.DetailField5())))
                            ColumnCount += 1

                            LetterCount = CStr(AppUtils.GetColumnLetter(ColumnCount))
                            CallByName(ExcelSheet.Cells(RowCount, LetterCount), StringTable.GetCachedString2987(), CallType.Let, Val(_dbReader(StringTable.DetailField6())))
                            ColumnCount += 1

                            LetterCount = CStr(AppUtils.GetColumnLetter(ColumnCount))
                            CallByName(ExcelSheet.Cells(RowCount, LetterCount), StringTable.GetCachedString2987(), CallType.Let, Val(_dbReader(StringTable.DetailField7())))
                            ColumnCount += 1

                            LetterCount = CStr(AppUtils.GetColumnLetter(ColumnCount))
                            CallByName(ExcelSheet.Cells(RowCount, LetterCount), StringTable.GetCachedString2987(), CallType.Let, Val(_dbReader(StringTable.DetailField8())))

                            Try
                                ' When RunCounter is 2021 or more, fields 9 and 10 are trimmed and
                                ' written to columns 12 and 13. The font colour then covers up to
                                ' the GetText3650 column instead of ReportColumn11, matching that
                                ' wider row.
                                If DataHelpers.RunCounter >= 2021 Then
                                    ColumnCount += 1
                                    LetterCount = CStr(AppUtils.GetColumnLetter(ColumnCount))
                                    CallByName(ExcelSheet.Cells(RowCount, LetterCount), StringTable.GetCachedString2987(), CallType.Let, _dbReader(StringTable.DetailField9()).ToString().Trim())
                                    ColumnCount += 1
                                    LetterCount = CStr(AppUtils.GetColumnLetter(ColumnCount))
                                    CallByName(ExcelSheet.Cells(RowCount, LetterCount), StringTable.GetCachedString2987(), CallType.Let, _dbReader(StringTable.DetailField10()).ToString().Trim())

                                    Try
                                        ExcelSheet.Range(StringTable.CachedText1436() & CStr(RowCount), StringTable.GetText3650() & CStr(RowCount)).Font.Color = RGB(79, 98, 40)
                                    Catch
                                    End Try
                                Else
                                    ExcelSheet.Range(StringTable.CachedText1436() & CStr(RowCount), StringTable.ReportColumn11() & CStr(RowCount)).Font.Color = RGB(79, 98, 40)
                                End If
                            Catch
                            End Try

                            ' One sheet row per reader row. When the loop ends, RowCount is the
                            ' first free row after the group's details, and the next group header
                            ' goes after that.
                            RowCount += 1
                        End While
                    Catch
                    End Try
                Catch
                End Try
            End If

            ' Resets the column counter and empties the product list before the next group. The
            ' subtotal and detail code move ColumnCount, so the next header needs this reset.
            ColumnCount = 1
            LetterCount = StringTable.BlankText()
            SanPhamTrongNganhHang.Clear()
skip:
        Next

        BorderColumn = 0
        TempStartRow = 0
        TempLetter = StringTable.BlankText()

        ' Draws grey borders on every cell in columns 1-13 from row 4 through RowCount. That
        ' includes the current RowCount row, which is empty at this point.
        For BorderRow As Integer = 4 To RowCount
            For BorderColumn = 1 To 13
                Try
                    TempLetter = CStr(AppUtils.GetColumnLetter(BorderColumn))
                    ExcelSheet.Range(TempLetter & CStr(BorderRow), TempLetter & CStr(BorderRow)).Borders(Excel.XlBordersIndex.xlEdgeBottom).Color = RGB(191, 191, 191)
                    ExcelSheet.Range(TempLetter & CStr(BorderRow), TempLetter & CStr(BorderRow)).Borders(Excel.XlBordersIndex.xlEdgeTop).Color = RGB(191, 191, 191)
                    ExcelSheet.Range(TempLetter & CStr(BorderRow), TempLetter & CStr(BorderRow)).Borders(Excel.XlBordersIndex.xlEdgeLeft).Color = RGB(191, 191, 191)
                    ExcelSheet.Range(TempLetter & CStr(BorderRow), TempLetter & CStr(BorderRow)).Borders(Excel.XlBordersIndex.xlEdgeRight).Color = RGB(191, 191, 191)
                Catch
                End Try
            Next
        Next

        ' The totals row is placed one row below the bordered block.
        RowCount += 1

        Try
            ReportProgressBar.Value = 0
            ReportProgressBar.Visible = True
            ReportProgressBar.Step = 1
            ReportProgressBar.Maximum = ListData.Count - 1
            ReportProgressBar.BringToFront()
        Catch
        End Try

        Try

            ' Sums fields (2)-(7) of every group record into six cells of the totals row. Each
            ' cell's current value is read, the value from GetRoundedVal with 2 and
            ' RoundType.regular is added, and the result is written back. The cells start empty,
            ' so for two records holding 3 and 4 in field (2), the cell ends at 7. Records skipped
            ' above are still included.
            For rowIndex1 As Integer = 0 To ListData.Count - 1

                Try
                    ReportProgressBar.PerformStep()
                    ReportProgressBar.Update()
                Catch
                End Try

                CellRef = ExcelSheet.Cells(RowCount, StringTable.CachedText1208())
                CallByName(CellRef, StringTable.CellDataProperty(), CallType.Let, CallByName(CellRef, StringTable.CellDataProperty(), CallType.Get) + GetRoundedVal(ListData(rowIndex1)(2), 2, RoundType.regular))

                CellRef = ExcelSheet.Cells(RowCount, StringTable.ReportColumn7())
                CallByName(CellRef, StringTable.CellDataProperty(), CallType.Let, CallByName(CellRef, StringTable.CellDataProperty(), CallType.Get) + GetRoundedVal(ListData(rowIndex1)(3), 2, RoundType.regular))

                CellRef = ExcelSheet.Cells(RowCount, StringTable.ReportColumn8())
                CallByName(CellRef, StringTable.CellDataProperty(), CallType.Let, CallByName(CellRef, StringTable.CellDataProperty(), CallType.Get) + GetRoundedVal(ListData(rowIndex1)(4), 2, RoundType.regular))

                CellRef = ExcelSheet.Cells(RowCount, StringTable.GetString3807())
                CallByName(CellRef, StringTable.CellDataProperty(), CallType.Let, CallByName(CellRef, StringTable.CellDataProperty(), CallType.Get) + GetRoundedVal(ListData(rowIndex1)(5), 2, RoundType.regular))

                CellRef = ExcelSheet.Cells(RowCount, StringTable.ReportColumn10())
                CallByName(CellRef, StringTable.CellDataProperty(), CallType.Let, CallByName(CellRef, StringTable.CellDataProperty(), CallType.Get) + GetRoundedVal(ListData(rowIndex1)(6), 2, RoundType.regular))

                CellRef = ExcelSheet.Cells(RowCount, StringTable.GetString5709())
                CallByName(CellRef, StringTable.CellDataProperty(), CallType.Let, CallByName(CellRef, StringTable.CellDataProperty(), CallType.Get) + GetRoundedVal(ListData(rowIndex1)(7), 2, RoundType.regular))

            Next

            Try
                For BorderColumn = 1 To 13
                    Try
                        TempLetter = CStr(AppUtils.GetColumnLetter(BorderColumn))
                        ExcelSheet.Range(TempLetter & CStr(RowCount), TempLetter & CStr(RowCount)).Borders(Excel.XlBordersIndex.xlEdgeBottom).Color = RGB(191, 191, 191)
                        ExcelSheet.Range(TempLetter & CStr(RowCount), TempLetter & CStr(RowCount)).Borders(Excel.XlBordersIndex.xlEdgeTop).Color = RGB(191, 191, 191)
                        ExcelSheet.Range(TempLetter & CStr(RowCount), TempLetter & CStr(RowCount)).Borders(Excel.XlBordersIndex.xlEdgeLeft).Color = RGB(191, 191, 191)
                        ExcelSheet.Range(TempLetter & CStr(RowCount), TempLetter & CStr(RowCount)).Borders(Excel.XlBordersIndex.xlEdgeRight).Color = RGB(191, 191, 191)
                    Catch
                    End Try
                Next

                ' Styles the totals row using the same width rule as the group headers. The label
                ' is written into the merged cells from the LazyString2010 column to the
                ' CachedText1434 column.
                If DataHelpers.RunCounter >= 2021 And ChiTietTungNg Then
                    ExcelSheet.Range(StringTable.CachedText1436() & CStr(RowCount), StringTable.GetText3650() & CStr(RowCount)).Font.Color = ColorTranslator.ToOle(Color.DarkBlue)
                    ExcelSheet.Range(StringTable.CachedText1436() & CStr(RowCount), StringTable.GetText3650() & CStr(RowCount)).Interior.Color = ColorTranslator.ToOle(Color.LightBlue)
                    ExcelSheet.Range(StringTable.CachedText1436() & CStr(RowCount), StringTable.GetText3650() & CStr(RowCount)).Font.Size = StringTable.TotalFontSize()

                    ExcelSheet.Range(StringTable.LazyString2010() & CStr(RowCount), StringTable.CachedText1434() & CStr(RowCount)).Merge()
                    ExcelSheet.Range(StringTable.LazyString2010() & CStr(RowCount), StringTable.CachedText1434() & CStr(RowCount)).Value = StringTable.TotalCaption()
                    ExcelSheet.Range(StringTable.CachedText1436() & CStr(RowCount), StringTable.GetText3650() & CStr(RowCount)).RowHeight = StringTable.HeaderRowHeight()
                Else
                    ExcelSheet.Range(StringTable.CachedText1436() & CStr(RowCount), StringTable.ReportColumn11() & CStr(RowCount)).Font.Color = ColorTranslator.ToOle(Color.DarkBlue)
                    ExcelSheet.Range(StringTable.CachedText1436() & CStr(RowCount), StringTable.ReportColumn11() & CStr(RowCount)).Interior.Color = ColorTranslator.ToOle(Color.LightBlue)
                    ExcelSheet.Range(StringTable.CachedText1436() & CStr(RowCount), StringTable.ReportColumn11() & CStr(RowCount)).Font.Size = StringTable.TotalFontSize()

                    ExcelSheet.Range(StringTable.LazyString2010() & CStr(RowCount), StringTable.CachedText1434() & CStr(RowCount)).Merge()
                    ExcelSheet.Range(StringTable.LazyString2010() & CStr(RowCount), StringTable.CachedText1434() & CStr(RowCount)).Value = StringTable.TotalCaption()
                    ExcelSheet.Range(StringTable.CachedText1436() & CStr(RowCount), StringTable.ReportColumn11() & CStr(RowCount)).RowHeight = StringTable.HeaderRowHeight()
                End If
            Catch
            End Try

        Catch

        End Try


        Try
            ReportProgressBar.Value = 0
            ReportProgressBar.Visible = False
        Catch
        End Try

        'Save document
        ExcelBook.SaveCopyAs(Temp)
        Try
            Dim DestinationFolder As String = StringTable.BlankText()

            ' The export path is Temp with either workbook extension replaced by the text from
            ' GetCachedString2906. A failed export is ignored, and the workbook copy is still
            ' returned.
            DestinationFolder = Temp.Replace(StringTable.WorkbookExtension(), StringTable.GetCachedString2906()).Replace(StringTable.AlternateWorkbookExtension(), StringTable.GetCachedString2906())

            ExcelBook.ExportAsFixedFormat(Excel.XlFixedFormatType.xlTypePDF, DestinationFolder)
        Catch
        End Try

        ' Closes without saving, so the edits reach disk only through the copy above.
        ExcelBook.Close(False)
        ExcelBooks.Close()

        Return Temp
        Finally
            ' Runs even on Return and when an exception escapes. DisplayAlerts is turned off so
            ' that Quit does not stop on a prompt, and the Excel process does not stay open.
            If ExcelApp IsNot Nothing Then
                ExcelApp.DisplayAlerts = False
                ExcelApp.Quit()
            End If
        End Try

    End Function

End Class
End Namespace
