' Fills a copy of an Excel workbook template with one block of rows per record in Records, adds a
' grand-total row, and saves the result as a workbook copy and as a PDF. BuildExcelReport drives
' Excel through COM, and sets most cell properties by name with CallByName, using names taken from
' StringTable. When pZero is True, each record block also gets rows read from a database query
' that runs after CalculateReport has been called for that record. The form's progress bar pgb1
' tracks both passes over the records. The Excel instance is started and shut down inside the same
' call.
Imports System.Data.OleDb
Imports System.Drawing.Color
Imports System.IO
Imports myGTOOL.NumTool
Imports mySWTOOL
Imports Excel = Microsoft.Office.Interop.Excel
Imports Localization
Imports App.Forms

Namespace App
Partial Public Class RecordEntryForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns v_Full_File_Path after the copy is saved, or Nothing if the template cannot be
    ''' opened. pZero switches each record block to the extra database rows, changes the column
    ''' sizing, and, when currentPeriod is at least 2021, widens the merged header and total ranges
    ''' to column GetText3650.
    ''' </summary>
    Private Function BuildExcelReport(Optional ByVal pZero As Boolean = False) As String
        Dim V_filename As String = StringTable.BlankText()
        Dim V_ReportName As String = StringTable.BlankText()
        Dim APP As Excel.Application = Nothing
        Dim WKBOOKS As Excel.Workbooks = Nothing
        Dim WKS As Excel.Worksheet = Nothing
        Dim WKB As Excel.Workbook = Nothing
        Dim v_Full_File_Path As String = StringTable.BlankText()
        Dim V_ReportItemCount As Integer = 0
        Dim V_ReportPassword As String = StringTable.BlankText()
        Dim V_ReportPIN As String = StringTable.BlankText()
        Try
            V_filename = StringTable.TemplateFileName()
            ' A missing template only shows a message and does not stop the method; the Open call
            ' further down then fails and takes the early exit.
            If Not My.Computer.FileSystem.FileExists(DataHelpers.TemplateFolder & StringTable.GetString1043() & V_filename) Then
                MsgBox(StringTable.TemplateMissingText() & DataHelpers.TemplateFolder & StringTable.GetString1043() & V_filename, vbInformation)
            End If
        Catch ex As Exception

        End Try


        '///////////////////////// ~~~ Start Create Excel File ~~~ //////////////////////////////////////////
        Try
            '/////////////////////////// Starting New Excel ////////////////////////////////////
            APP = New Excel.Application
            WKBOOKS = APP.Workbooks
            ' Opening the template file directly keeps it unchanged on disk, because the workbook
            ' is closed at the end without saving and only a copy is written.
            WKB = WKBOOKS.Open(DataHelpers.TemplateFolder & StringTable.GetString1043() & V_filename)
        Catch ex As Exception
            ' This is the only early exit. Excel is quit so no hidden instance is left running,
            ' and the function returns the default Nothing.
            MsgBox(Err.Description, vbInformation)
            If APP IsNot Nothing Then APP.Quit()
            Exit Function
        End Try
        '///////////////////////// ~~~ Start Edit Excel Header ~~~ //////////////////////////////////////////
        Dim arrayColumnList() As String = {StringTable.CachedText1436(), StringTable.ColumnName2(), StringTable.CachedString700(), StringTable.LazyString2010(), StringTable.CachedText1434(), StringTable.CachedText1208(), StringTable.ColumnName7(), StringTable.ColumnName8(), StringTable.GetString3807(), StringTable.ColumnName10(), StringTable.ColumnName10()}
        Dim vHo As Boolean = True

        Try
            ' The main sheet is looked up by name, and the second sheet gets the property named by
            ' VisiblePropertyName set to False. If the lookup fails, the exception is swallowed
            ' and WKS stays Nothing, so every later cell write also fails inside its own Try.
            WKS = WKB.Worksheets(StringTable.MainSheetName())
            CallByName(WKB.Worksheets(StringTable.HiddenSheetName()), StringTable.VisiblePropertyName(), CallType.Let, False)
            ' CheckCompatibility = False stops Excel's compatibility checker from running when the
            ' copy is saved.
            WKB.CheckCompatibility = False

        Catch ex As Exception

        End Try
        Dim IndexRowNumReport As Integer = 0
        Dim ArrItem = Records
        Dim ExcludeItemArray As New ArrayList



        ' Row 3 is the last row used by the template heading, so the first record block starts at
        ' row 4. The loop at the bottom that draws borders also starts at row 4.
        Dim vRowNum As Integer = 3
        Dim vColumnNum As Integer = 1
        Dim vColumnIndex As String = StringTable.BlankText()
        Dim vStepColumnIndexExport As Integer = 1
        Dim vStepGrandTotal As String = StringTable.BlankText()
        Dim LoopCELHEAD As Integer = 0
        vColumnNum = 1
        Dim v_ShopSalename As String = StringTable.BlankText()
        ' The match ignores case and accepts either of two strings. Both put the GetString4017
        ' text into the title, and any other seller name is used as typed.
        If cmbSeller.Text.ToUpper = StringTable.GetString4017().ToUpper Or cmbSeller.Text.ToUpper = StringTable.AllSellersText().ToUpper Then
            v_ShopSalename = StringTable.GetString4017()
        Else
            v_ShopSalename = cmbSeller.Text
        End If
        CallByName(WKS.Cells(1, StringTable.CachedText1436()), StringTable.GetCachedString2987(), CallType.Let, StringTable.TitlePrefixText() & v_ShopSalename)
        Dim vCell As Object
        Try
            vCell = WKS.Cells(1, StringTable.CachedText1436())
            ' The cell's current text is read back and the period is appended to it. Mid takes
            ' characters 3 and 4 of currentPeriod + 1. For example, a currentPeriod of 1234 gives
            ' "1235", and Mid returns "35".
            CallByName(vCell, StringTable.GetCachedString2987(), CallType.Let, CallByName(vCell, StringTable.GetCachedString2987(), CallType.Get) + (StringTable.PeriodPrefixText() & DataHelpers.currentPeriod.ToString() & StringTable.CachedText1480() & Mid(DataHelpers.currentPeriod + 1, 3, 2) & StringTable.GetStringSlot2359()))
        Catch ex As Exception

        End Try
        '///////////////////////// ~~~ End Edit Excel Header ~~~ //////////////////////////////////////////

        '///////////////////////// ~~~ Insert Excel Items ~~~ //////////////////////////////////////////
        Try
            ' Progress bar calls are wrapped in Try so a UI failure cannot stop the export.
            ' Maximum equals the record count because PerformStep runs once per record, including
            ' skipped ones.
            pgb1.Visible = True
            pgb1.Step = 1
            pgb1.Maximum = ArrItem.Count
            pgb1.BringToFront()
            pgb1.Value = 0
        Catch ex As Exception

        End Try
        ' vRowNum always points at the last row written. Each block moves it forward before
        ' writing, so the blocks stack with no overlap.
        For I As Integer = 0 To ArrItem.Count - 1
            Try
                pgb1.PerformStep()
                pgb1.Update()
            Catch ex As Exception

            End Try
            ' A record whose fields 2 and 3 are both zero gets no rows at all. It is still counted
            ' in the grand total further down.
            If ((ArrItem(I)(2) = 0 And ArrItem(I)(3) = 0)) Then
                Continue For
            End If
            '///////////////////////// ~~~ Start Insert Excel Items ~~~ //////////////////////////////////////////
            vRowNum = vRowNum + 1
            Try
                ' The record's field 12 goes into column 1 of the header row with a text suffix
                ' added. The header row is then bolded, resized and merged across the report
                ' width.
                vColumnIndex = AppUtils.GetColumnLetter(vColumnNum)
                CallByName(WKS.Cells(vRowNum, vColumnIndex), StringTable.GetCachedString2987(), CallType.Let, ArrItem(I)(12) & StringTable.ItemCodeSuffixText())
                WKS.Range(vColumnIndex & vRowNum, vColumnIndex & vRowNum).Interior.Color = RGB(250, 253, 209)
                WKS.Range(vColumnIndex & vRowNum, vColumnIndex & vRowNum).Font.Color = RGB(228, 109, 10)
                ' The wider merge to GetText3650 only applies when both conditions hold. A
                ' currentPeriod of 2021 or more with pZero False still uses the narrower
                ' ColumnName10 range.
                If DataHelpers.currentPeriod >= 2021 And pZero Then
                    WKS.Range(StringTable.CachedText1436() & vRowNum, StringTable.GetText3650() & vRowNum).Font.Bold = True
                    WKS.Range(StringTable.CachedText1436() & vRowNum, StringTable.GetText3650() & vRowNum).Font.Size = StringTable.ItemFontSize()
                    WKS.Range(StringTable.CachedText1436() & vRowNum, StringTable.GetText3650() & vRowNum).Merge()
                    WKS.Range(StringTable.CachedText1436() & vRowNum, StringTable.GetText3650() & vRowNum).RowHeight = StringTable.ItemRowHeight()
                Else
                    WKS.Range(StringTable.CachedText1436() & vRowNum, StringTable.ColumnName10() & vRowNum).Font.Bold = True
                    WKS.Range(StringTable.CachedText1436() & vRowNum, StringTable.ColumnName10() & vRowNum).Font.Size = StringTable.ItemFontSize()
                    WKS.Range(StringTable.CachedText1436() & vRowNum, StringTable.ColumnName10() & vRowNum).Merge()
                    WKS.Range(StringTable.CachedText1436() & vRowNum, StringTable.ColumnName10() & vRowNum).RowHeight = StringTable.ItemRowHeight()
                End If
            Catch ex As Exception

            End Try
            '///////////////////////// ~~~ End of Insert Excel Items ~~~ //////////////////////////////////////////

            '///////////////////////// ~~~ Start Insert Item More Data ~~~ /////////////////////////////////////////////////////////
            vRowNum = vRowNum + 1
            ' vStepColumnIndexExport, vStepGrandTotal and vItemCount are reset for each record but
            ' are not read anywhere in this method.
            vStepColumnIndexExport = 1
            vStepGrandTotal = StringTable.BlankText()
            Dim vItemCount As Integer = 0

            Try
                ' Column trace for the detail row, starting from vColumnNum = 1: label in column
                ' 1, field 13 in column 2, field 1 in column 3. A jump of 3 skips columns 4 and 5.
                ' Fields 2 to 7 then fill columns 6 to 11, which leaves vColumnNum at 12.
                vColumnIndex = AppUtils.GetColumnLetter(vColumnNum)
                CallByName(WKS.Cells(vRowNum, vColumnIndex), StringTable.GetCachedString2987(), CallType.Let, StringTable.DetailLabelText())
                vColumnNum = vColumnNum + 1
                vColumnIndex = AppUtils.GetColumnLetter(vColumnNum)
                CallByName(WKS.Cells(vRowNum, vColumnIndex), StringTable.CellValueName(), CallType.Let, ArrItem(I)(13))
                vColumnNum = vColumnNum + 1
                vColumnIndex = AppUtils.GetColumnLetter(vColumnNum)
                CallByName(WKS.Cells(vRowNum, vColumnIndex), StringTable.CellValueName(), CallType.Let, ArrItem(I)(1))
                ' Adding 3 instead of 1 leaves columns 4 and 5 of the detail row empty.
                vColumnNum = vColumnNum + 3
                vColumnIndex = AppUtils.GetColumnLetter(vColumnNum)
                CallByName(WKS.Cells(vRowNum, vColumnIndex), StringTable.CellValueName(), CallType.Let, ArrItem(I)(2))
                vColumnNum = vColumnNum + 1
                vColumnIndex = AppUtils.GetColumnLetter(vColumnNum)
                CallByName(WKS.Cells(vRowNum, vColumnIndex), StringTable.CellValueName(), CallType.Let, ArrItem(I)(3))
                vColumnNum = vColumnNum + 1
                vColumnIndex = AppUtils.GetColumnLetter(vColumnNum)
                CallByName(WKS.Cells(vRowNum, vColumnIndex), StringTable.CellValueName(), CallType.Let, ArrItem(I)(4))
                vColumnNum = vColumnNum + 1
                vColumnIndex = AppUtils.GetColumnLetter(vColumnNum)
                CallByName(WKS.Cells(vRowNum, vColumnIndex), StringTable.CellValueName(), CallType.Let, ArrItem(I)(5))
                vColumnNum = vColumnNum + 1
                vColumnIndex = AppUtils.GetColumnLetter(vColumnNum)
                CallByName(WKS.Cells(vRowNum, vColumnIndex), StringTable.CellValueName(), CallType.Let, ArrItem(I)(6))
                vColumnNum = vColumnNum + 1
                vColumnIndex = AppUtils.GetColumnLetter(vColumnNum)
                CallByName(WKS.Cells(vRowNum, vColumnIndex), StringTable.CellValueName(), CallType.Let, ArrItem(I)(7))
                vColumnNum = vColumnNum + 1
                Try
                    ' The detail row is shaded across the narrower ColumnName10 range whatever the
                    ' period, unlike the header row above.
                    WKS.Range(StringTable.CachedText1436() & vRowNum, StringTable.ColumnName10() & vRowNum).Interior.Color = RGB(232, 254, 251)
                    WKS.Range(StringTable.CachedText1436() & vRowNum, StringTable.ColumnName10() & vRowNum).Font.Color = Color.Black
                Catch ex As Exception

                End Try

                ' This increment is inside the Try, so the spacer row is only reserved when every
                ' write above succeeded. For the first record the header is row 4, the detail row
                ' 5, and the spacer row 6.
                vRowNum = vRowNum + 1
            Catch ex As Exception

            End Try
            '///////////////////////// ~~~ End of Insert Item More Data ~~~ //////////////////////////////////////////
            '///////////////////////// ~~~ Start Insert Blank Row ~~~ //////////////////////////////////////////
            Try
                ' The spacer row gets a fixed small height. It is merged across the report width
                ' only when IsDetailMode is False.
                WKS.Range(StringTable.CachedText1436() & vRowNum, StringTable.ColumnName10() & vRowNum).RowHeight = StringTable.SpacerRowHeight()
                If Not IsDetailMode Then
                    WKS.Range(StringTable.CachedText1436() & vRowNum, StringTable.ColumnName10() & vRowNum).Merge()
                End If
            Catch ex As Exception

            End Try
            '///////////////////////// ~~~ End of Insert Blank Row ~~~ //////////////////////////////////////////

            '///////////////////////// ~~~ Start Create Columns Width ~~~ //////////////////////////////////////////
            If Not pZero Then
                ' The AutoFit calls run inside the record loop, so they repeat for every record.
                ' Extra columns are fitted only when currentPeriod is 2021 or more.
                Try
                    CallByName(WKS.Columns(StringTable.LazyString2010(), Reflection.Missing.Value), StringTable.AutoFitName(), CallType.Let, True)
                    CallByName(WKS.Columns(StringTable.CachedText1434(), Reflection.Missing.Value), StringTable.AutoFitName(), CallType.Let, True)
                Catch ex As Exception

                End Try
                Try
                    If (DataHelpers.currentPeriod >= 2021) Then
                        CallByName(WKS.Columns(StringTable.CachedText1209(), Reflection.Missing.Value), StringTable.AutoFitName(), CallType.Let, True)
                        CallByName(WKS.Columns(StringTable.GetText3650(), Reflection.Missing.Value), StringTable.AutoFitName(), CallType.Let, True)
                    End If
                Catch ex As Exception

                End Try

            Else
                ' In pZero mode the same two columns get AutoFit set to False instead of being
                ' fitted.
                Try
                    CallByName(WKS.Columns(StringTable.LazyString2010(), Reflection.Missing.Value), StringTable.AutoFitName(), CallType.Let, False)
                    CallByName(WKS.Columns(StringTable.CachedText1434(), Reflection.Missing.Value), StringTable.AutoFitName(), CallType.Let, False)
                    '//////////////////////////// ~~~ End of Create Columns Width ~~~ /////////////////////////////////////////////////////////
                Catch ex As Exception

                End Try

                ' One more row is skipped, so the database rows start one row below the spacer
                ' row. With the example above, the first database row is row 7.
                vRowNum = vRowNum + 1
                Try
                    ' CalculateReport is called once per record, before the detail query, with
                    ' field 12 as the item argument. The separator and DetailText are appended to
                    ' _amountInWords only when DetailText is not blank.
                    CalculateReport(CustomerName, _amountInWords & IIf(DetailText = StringTable.BlankText(), StringTable.BlankText(), StringTable.GetString1052() & DetailText), 0, ArrItem(I)(12), Nothing)
                    Try
                        ' _command and _oleDbReader are class fields, not locals. They are reused
                        ' for each record and released in the Finally below.
                        _command = New OleDbCommand(StringTable.DetailQueryText(), DataHelpers.ConnectionHolder2.connectionString)
                        _oleDbReader = _command.ExecuteReader
                        While _oleDbReader.Read
                            ' Each database row starts at column 4 and fills columns 4 to 11. The
                            ' first two values are text, and their source fields depend on whether
                            ' currentPeriod is at least 2021.
                            vColumnNum = 4
                            vColumnIndex = AppUtils.GetColumnLetter(vColumnNum)
                            If DataHelpers.currentPeriod >= 2021 Then
                                CallByName(WKS.Cells(vRowNum, vColumnIndex), StringTable.GetCachedString2987(), CallType.Let, _oleDbReader(StringTable.DetailField1()).ToString)
                            Else
                                CallByName(WKS.Cells(vRowNum, vColumnIndex), StringTable.GetCachedString2987(), CallType.Let, _oleDbReader(StringTable.DetailField2()).ToString)
                            End If

                            vColumnNum = vColumnNum + 1
                            vColumnIndex = AppUtils.GetColumnLetter(vColumnNum)
                            If DataHelpers.currentPeriod >= 2021 Then
                                CallByName(WKS.Cells(vRowNum, vColumnIndex), StringTable.GetCachedString2987(), CallType.Let, _oleDbReader(StringTable.DetailField3()).ToString)
                            Else
                                CallByName(WKS.Cells(vRowNum, vColumnIndex), StringTable.GetCachedString2987(), CallType.Let, _oleDbReader(StringTable.DetailField4()).ToString)
                            End If
                            vColumnNum = vColumnNum + 1
                            vColumnIndex = AppUtils.GetColumnLetter(vColumnNum)
                            ' Val turns each numeric field into a Double, so these cells receive
                            ' numbers rather than text. Text that does not start with a number
                            ' becomes 0.
                            CallByName(WKS.Cells(vRowNum, vColumnIndex), StringTable.GetCachedString2987(), CallType.Let, Val(_oleDbReader.Item(StringTable.DetailField5())))

                            vColumnNum = vColumnNum + 1
                            vColumnIndex = AppUtils.GetColumnLetter(vColumnNum)
                            CallByName(WKS.Cells(vRowNum, vColumnIndex), StringTable.GetCachedString2987(), CallType.Let, Val(_oleDbReader.Item(StringTable.DetailField6())))
                            '///////////////////////////////////////////////////////
                            vColumnNum = vColumnNum + 1
                            vColumnIndex = AppUtils.GetColumnLetter(vColumnNum)
                            CallByName(WKS.Cells(vRowNum, vColumnIndex), StringTable.GetCachedString2987(), CallType.Let, Val(_oleDbReader.Item(StringTable.DetailField7())))
                            vColumnNum = vColumnNum + 1
                            vColumnIndex = AppUtils.GetColumnLetter(vColumnNum)
                            CallByName(WKS.Cells(vRowNum, vColumnIndex), StringTable.GetCachedString2987(), CallType.Let, Val(_oleDbReader.Item(StringTable.DetailField8())))
                            '///////////////////////////////////////////////////////
                            vColumnNum = vColumnNum + 1
                            vColumnIndex = AppUtils.GetColumnLetter(vColumnNum)
                            CallByName(WKS.Cells(vRowNum, vColumnIndex), StringTable.GetCachedString2987(), CallType.Let, Val(_oleDbReader.Item(StringTable.DetailField9())))
                            vColumnNum = vColumnNum + 1
                            vColumnIndex = AppUtils.GetColumnLetter(vColumnNum)
                            CallByName(WKS.Cells(vRowNum, vColumnIndex), StringTable.GetCachedString2987(), CallType.Let, Val(_oleDbReader.Item(StringTable.DetailField10())))
                            Try
                                ' When currentPeriod is 2021 or more, columns 12 and 13 get the
                                ' trimmed DetailField2 and DetailField4 values. Those are the
                                ' fields used in columns 4 and 5 in the other case. The font color
                                ' is applied to the matching wider or narrower range.
                                If (DataHelpers.currentPeriod >= 2021) Then
                                    vColumnNum = vColumnNum + 1
                                    vColumnIndex = AppUtils.GetColumnLetter(vColumnNum)
                                    CallByName(WKS.Cells(vRowNum, vColumnIndex), StringTable.GetCachedString2987(), CallType.Let, _oleDbReader.Item(StringTable.DetailField2()).ToString.Trim)
                                    vColumnNum = vColumnNum + 1
                                    vColumnIndex = AppUtils.GetColumnLetter(vColumnNum)
                                    CallByName(WKS.Cells(vRowNum, vColumnIndex), StringTable.GetCachedString2987(), CallType.Let, _oleDbReader.Item(StringTable.DetailField4()).ToString.Trim)
                                    Try
                                        WKS.Range(StringTable.CachedText1436() & vRowNum, StringTable.GetText3650() & vRowNum).Font.Color = RGB(79, 98, 40)
                                    Catch ex As Exception

                                    End Try


                                Else
                                    WKS.Range(StringTable.CachedText1436() & vRowNum, StringTable.ColumnName10() & vRowNum).Font.Color = RGB(79, 98, 40)

                                End If
                            Catch ex As Exception

                            End Try
                            ' Each database row moves vRowNum forward. After the last record,
                            ' vRowNum is either the last database row or the last spacer row.
                            vRowNum = vRowNum + 1
                        End While

                    Catch ex As Exception

                    Finally
                        ' Closing the reader before disposing the command releases the
                        ' connection's open reader, so the next record's query can run on the same
                        ' connection.
                        If _oleDbReader IsNot Nothing Then _oleDbReader.Close()
                        If _command IsNot Nothing Then _command.Dispose()
                    End Try
                Catch ex As Exception

                End Try


            End If

            ' vColumnNum must go back to 1 so the next record's header and detail rows start in
            ' column 1. The pZero branch leaves it at 11 or 13.
            vColumnNum = 1
            vColumnIndex = StringTable.BlankText()
            ExcludeItemArray.Clear()
        Next '///////////////////////// ~~~ End Loop Find Items ~~~ //////////////////////////////////////////
        '/////////////////////////~~~ End of Insert Excel Items ~~~ //////////////////////////////////////////

        '/////////////////////////~~~ Start Loop Insert Details to Excel ~~~ //////////////////////////////////////////
        Dim vStepColumn As Integer = 0
        Dim IePickedNum As Integer = 0
        Dim vStepColumnIndexLoop As String = StringTable.BlankText()
        '///////// Begin Generate Items
        For Q As Integer = 4 To vRowNum
            vStepColumn = 1

            ' Do Loop Until tests after the increment, so columns 1 through 13 get a grey border
            ' on every row from 4 to vRowNum. Spacer rows and database rows are included.
            Do
                Try
                    vStepColumnIndexLoop = AppUtils.GetColumnLetter(vStepColumn)
                    WKS.Range(vStepColumnIndexLoop & Q, vStepColumnIndexLoop & Q).Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeBottom).Color = RGB(191, 191, 191)
                    WKS.Range(vStepColumnIndexLoop & Q, vStepColumnIndexLoop & Q).Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeTop).Color = RGB(191, 191, 191)
                    WKS.Range(vStepColumnIndexLoop & Q, vStepColumnIndexLoop & Q).Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeLeft).Color = RGB(191, 191, 191)
                    WKS.Range(vStepColumnIndexLoop & Q, vStepColumnIndexLoop & Q).Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeRight).Color = RGB(191, 191, 191)
                Catch ex As Exception

                End Try
                vStepColumn = vStepColumn + 1
            Loop Until vStepColumn >= 14
        Next
        ' The grand-total row sits directly below the last row that received a border.
        vRowNum = vRowNum + 1
        Try
            pgb1.Value = 0
            pgb1.Visible = True
            pgb1.Step = 1
            ' Maximum is one less than the record count while PerformStep runs once per record.
            ' The bar simply stops at its maximum on the last step.
            pgb1.Maximum = ArrItem.Count - 1
            pgb1.BringToFront()
        Catch ex As Exception

        End Try
        Try
            ' All records are summed here, including those skipped above because fields 2 and 3
            ' were zero.
            For I As Integer = 0 To ArrItem.Count - 1
                Try
                    pgb1.PerformStep()
                    pgb1.Update()
                Catch ex As Exception

                End Try

                vCell = WKS.Cells(vRowNum, StringTable.CachedText1208())
                ' Each total cell is read back, and the record's field is rounded to 2 places with
                ' NumTool before being added. Fields 2 to 7 accumulate in the six total columns,
                ' so the cells hold running sums across all records.
                CallByName(vCell, StringTable.CellValueName(), CallType.Let, CallByName(vCell, StringTable.CellValueName(), CallType.Get) + myGTOOL.NumTool.GetRoundedVal(ArrItem.Item(I).Item(2), 2, myGTOOL.NumTool.RoundType.xRound))
                vCell = WKS.Cells(vRowNum, StringTable.ColumnName7())
                CallByName(vCell, StringTable.CellValueName(), CallType.Let, CallByName(vCell, StringTable.CellValueName(), CallType.Get) + myGTOOL.NumTool.GetRoundedVal(ArrItem.Item(I).Item(3), 2, myGTOOL.NumTool.RoundType.xRound))
                vCell = WKS.Cells(vRowNum, StringTable.ColumnName8())
                CallByName(vCell, StringTable.CellValueName(), CallType.Let, CallByName(vCell, StringTable.CellValueName(), CallType.Get) + myGTOOL.NumTool.GetRoundedVal(ArrItem.Item(I).Item(4), 2, myGTOOL.NumTool.RoundType.xRound))
                vCell = WKS.Cells(vRowNum, StringTable.GetString3807())
                CallByName(vCell, StringTable.CellValueName(), CallType.Let, CallByName(vCell, StringTable.CellValueName(), CallType.Get) + myGTOOL.NumTool.GetRoundedVal(ArrItem.Item(I).Item(5), 2, myGTOOL.NumTool.RoundType.xRound))
                vCell = WKS.Cells(vRowNum, StringTable.ColumnName9())
                CallByName(vCell, StringTable.CellValueName(), CallType.Let, CallByName(vCell, StringTable.CellValueName(), CallType.Get) + myGTOOL.NumTool.GetRoundedVal(ArrItem.Item(I).Item(6), 2, myGTOOL.NumTool.RoundType.xRound))
                vCell = WKS.Cells(vRowNum, StringTable.ColumnName10())
                CallByName(vCell, StringTable.CellValueName(), CallType.Let, CallByName(vCell, StringTable.CellValueName(), CallType.Get) + myGTOOL.NumTool.GetRoundedVal(ArrItem.Item(I).Item(7), 2, myGTOOL.NumTool.RoundType.xRound))
            Next
            Try
                ' The total row gets the same grey borders as the rows above, for columns 1
                ' through 13.
                vStepColumn = 1
                Do
                    Try
                        vStepColumnIndexLoop = AppUtils.GetColumnLetter(vStepColumn)
                        WKS.Range(vStepColumnIndexLoop & vRowNum, vStepColumnIndexLoop & vRowNum).Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeBottom).Color = RGB(191, 191, 191)
                        WKS.Range(vStepColumnIndexLoop & vRowNum, vStepColumnIndexLoop & vRowNum).Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeTop).Color = RGB(191, 191, 191)
                        WKS.Range(vStepColumnIndexLoop & vRowNum, vStepColumnIndexLoop & vRowNum).Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeLeft).Color = RGB(191, 191, 191)
                        WKS.Range(vStepColumnIndexLoop & vRowNum, vStepColumnIndexLoop & vRowNum).Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeRight).Color = RGB(191, 191, 191)
                    Catch ex As Exception

                    End Try
                    vStepColumn = vStepColumn + 1
                Loop Until vStepColumn >= 14

                ' The total row is styled and its label is written into a merged range. The width
                ' follows the same currentPeriod and pZero rule as the header rows.
                If DataHelpers.currentPeriod >= 2021 And pZero Then

                    WKS.Range(StringTable.CachedText1436() & vRowNum, StringTable.GetText3650() & vRowNum).Font.Color = System.Drawing.ColorTranslator.ToOle(Color.DarkBlue)
                    WKS.Range(StringTable.CachedText1436() & vRowNum, StringTable.GetText3650() & vRowNum).Interior.Color = System.Drawing.ColorTranslator.ToOle(Color.LightBlue)
                    WKS.Range(StringTable.CachedText1436() & vRowNum, StringTable.GetText3650() & vRowNum).Font.Size = StringTable.TotalFontSize()
                    WKS.Range(StringTable.LazyString2010() & vRowNum, StringTable.CachedText1434() & vRowNum).Merge()
                    WKS.Range(StringTable.LazyString2010() & vRowNum, StringTable.CachedText1434() & vRowNum).Value(Reflection.Missing.Value) = StringTable.GrandTotalText()
                    WKS.Range(StringTable.CachedText1436() & vRowNum, StringTable.GetText3650() & vRowNum).RowHeight = StringTable.ItemRowHeight()
                Else
                    WKS.Range(StringTable.CachedText1436() & vRowNum, StringTable.ColumnName10() & vRowNum).Font.Color = System.Drawing.ColorTranslator.ToOle(Color.DarkBlue)
                    WKS.Range(StringTable.CachedText1436() & vRowNum, StringTable.ColumnName10() & vRowNum).Interior.Color = System.Drawing.ColorTranslator.ToOle(Color.LightBlue)
                    WKS.Range(StringTable.CachedText1436() & vRowNum, StringTable.ColumnName10() & vRowNum).Font.Size = StringTable.TotalFontSize()
                    WKS.Range(StringTable.LazyString2010() & vRowNum, StringTable.CachedText1434() & vRowNum).Merge()
                    ' In this branch the label is written to the first cell of the merged range.
                    ' The other branch writes it to the whole range.
                    WKS.Range(StringTable.LazyString2010() & vRowNum, StringTable.LazyString2010() & vRowNum).Value(Reflection.Missing.Value) = StringTable.GrandTotalText()
                    WKS.Range(StringTable.CachedText1436() & vRowNum, StringTable.ColumnName10() & vRowNum).RowHeight = StringTable.ItemRowHeight()
                End If
            Catch ex As Exception

            End Try
        Catch ex As Exception

        End Try
        '/////////////////////////~~~ End of Loop Insert Details to Excel ~~~ //////////////////////////////////////////
        '////////////////////////~~~ Initial Process Bar ~~~ //////////////////////////////////////////
        Try
            ' The bar is hidden before saving because the save and PDF export can take noticeable
            ' time with no further progress steps.
            pgb1.Value = 0
            pgb1.Visible = False
        Catch ex As Exception

        End Try

        '/////////////////////////~~~ Save Excel ~~~ //////////////////////////////////////////
        WKB.SaveCopyAs(v_Full_File_Path)
        ' SaveCopyAs writes the filled workbook to v_Full_File_Path but leaves the opened template
        ' file unchanged.
        Try
            Dim vPathSave As String = StringTable.BlankText()
            ' The PDF path is the workbook path with either of two workbook extensions swapped for
            ' the GetCachedString2906 text. A path with neither extension keeps its name, and the
            ' export then targets that same path.
            vPathSave = v_Full_File_Path.Replace(StringTable.WorkbookExtension1(), StringTable.GetCachedString2906()).Replace(StringTable.WorkbookExtension2(), StringTable.GetCachedString2906())
            ' A failed PDF export is swallowed, so the method still closes Excel and returns the
            ' workbook path.
            WKB.ExportAsFixedFormat(Microsoft.Office.Interop.Excel.XlFixedFormatType.xlTypePDF, vPathSave)
        Catch ex As Exception

        End Try

        '/////////////////////////~~~ End of Save Excel ~~~ //////////////////////////////////////////
        WKB.Close(False)
        ' Closing WKB with False discards the edits in the opened template, so the template stays
        ' unchanged for the next run. Quitting the application ends the Excel instance started at
        ' the top.
        WKBOOKS.Close()
        APP.Quit()
        ' The returned value is the path passed to SaveCopyAs. The PDF path is not returned.
        Return v_Full_File_Path
    End Function
End Class
End Namespace
