' Exports a set of monthly report sections, chosen by check boxes, either into sheets of an Excel
' workbook opened from a template or into delimited text files, one file per section. Each section
' reads rows through OleDb readers and keeps only rows that pass IsMonthInRange. Many sections
' group detail rows by a key into small object arrays, write one sheet row or text line per group
' starting at row 7, and add into member summary arrays that WriteValuesToSheet puts on a summary
' sheet at the end. The distinct-value lists _allRows and _selectedRows are shared between the
' passes of a section, so each series or document is counted once within them. Excel is started at
' the top and is asked to quit in the Excel branch, in the text branch and in the error handler.
Imports System.Data.OleDb
Imports System.Math
Imports App.Forms
Imports Localization

Namespace Reports
Partial Public Class ExportForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the selected sections one after another in a fixed order: the sections gated by
    ''' FilterCheck7, 8, 6, 1, 2, 4 and 3. FilterCheck5 appears in every condition, so it switches
    ''' all of them on. The locals below (row cursor, grouping list, readers, file names) are shared
    ''' by all sections, so each section resets what it needs before use. An exception not caught
    ''' inside a section reaches the outer Catch, which reports it, closes the workbook without
    ''' saving and quits Excel, and every later section is skipped.
    ''' </summary>
    Private Sub ExportReport(sender As Object, e As EventArgs)
        ' Declared outside the Try so that the outer Catch can still close the workbook and quit
        ' this Excel instance after a failure anywhere in the export.
        Dim Xo_libro_comprobante As Microsoft.Office.Interop.Excel.Application = Nothing
        Dim Xo_work_comprobante As Microsoft.Office.Interop.Excel.Workbook = Nothing
        Try
            ' VP_Ordenp is the fragment appended to the count query and to the parent query.
            ' Sections one, two and three each set their own value before reading.
            Dim VP_Ordenp As String = StringTable.GetDefaultText()
            ' The Excel output path is the output folder, a fixed entry, the month combo's text
            ' and a suffix, so each selected month gets its own workbook file. Text mode reuses
            ' this variable at the end for whichever text file is shown.
            Dim nombre_reporte_comprobante As String = DataHelpers.OutputPath & StringTable.TextEntry17532() & MonthComboBox.Text & StringTable.GetFileSuffix()
            ' The template path under TemplatePath is only opened in Excel mode. The filled
            ' workbook is saved under nombre_reporte_comprobante, not back to this path.
            Dim VGITRNomC As String = DataHelpers.TemplatePath & StringTable.TextEntry17533()
            'objetos de Excel 
            Xo_libro_comprobante = New Microsoft.Office.Interop.Excel.ApplicationClass
            Xo_work_comprobante = Nothing
            Dim Xo_hoja As Microsoft.Office.Interop.Excel.Worksheet = Nothing
            ' VL_Fila is the row cursor. Each section resets it to 7 and adds one per written row.
            ' It also serves as the "anything written" test: a section that ends with VL_Fila
            ' still at 7 wrote no data rows, and in CSV mode its header-only file is deleted.
            Dim VL_Fila As Integer = 7
            Dim VL_fec_file As String = StringTable.GetDefaultText()
            ' VL_serieant holds the current parent row's series value. Section one writes it to
            ' the output and also uses it as the distinct key in _allRows.
            Dim VL_serieant As String = StringTable.GetDefaultText()
            Dim VL_numero As String = StringTable.GetDefaultText()
            'DATAREADER
            Dim Bus_NIF As OleDbCommand = Nothing
            ' One parent reader and command are reused by every query in turn. Each is closed and
            ' disposed before the variable is pointed at the next query.
            Dim Ract_NIF As OleDbDataReader = Nothing
            ' The child reader opened once per parent row to read that row's detail lines for
            ' grouping.
            Dim Bus_NIF_2 As OleDbCommand = Nothing
            Dim ract_nif_2 As OleDbDataReader = Nothing
            ' array_item is the grouping list. Each element is an Object array whose slot 0 holds
            ' a key and whose later slots hold sums or copied fields. The slot layout differs per
            ' section and is described where each section builds it.
            Dim array_item As New ArrayList
            'nombre de archivos
            Dim VL_NombreARCHIVO_If_Linea As String = DataHelpers.OutputPath & StringTable.TextEntry17534() & MonthComboBox.Text & StringTable.TextEntry17535()
            Dim VL_NombreARCHIVO_If_Corte As String = DataHelpers.OutputPath & StringTable.TextEntry17536() & MonthComboBox.Text & StringTable.TextEntry17537()
            Dim VL_NombreARCHIVO_If_Producto As String = DataHelpers.OutputPath & StringTable.TextEntry17538() & MonthComboBox.Text & StringTable.TextEntry17537()
            Dim VL_NombreARCHIVO_Pp_Corte As String = DataHelpers.OutputPath & StringTable.TextEntry17539() & MonthComboBox.Text & StringTable.TextEntry17537()
            Dim VL_NombreARCHIVO_Pp_Producto As String = DataHelpers.OutputPath & StringTable.TextEntry17540() & MonthComboBox.Text & StringTable.TextEntry17537()
            Dim VL_NombreARCHIVO_Pp_Bordador As String = DataHelpers.OutputPath & StringTable.TextEntry17541() & MonthComboBox.Text & StringTable.TextEntry17537()
            Dim VL_NombreARCHIVO_Dp_Corte As String = DataHelpers.OutputPath & StringTable.TextEntry17542() & MonthComboBox.Text & StringTable.TextEntry17537()
            Dim VL_NombreARCHIVO_Dp_Lin As String = DataHelpers.OutputPath & StringTable.TextEntry17543() & MonthComboBox.Text & StringTable.TextEntry17537()
            Dim VG_Dato_String As String = StringTable.GetDefaultText()
            ' VL_cont is the loop index for every group loop. After a search loop it also doubles
            ' as the position of the matching group, or equals the list count when nothing
            ' matched.
            Dim VL_cont As Integer = 0
            ' VL_Formato is the number format for all amount columns. The key column is formatted
            ' with GetString5799 instead.
            Dim VL_Formato As String = StringTable.CachedText1523()

            ' These summary arrays are class members and keep their contents between runs. Every
            ' section adds into them with +=, so each of the twelve goes through FillArrayRange
            ' here, before any section touches it, and WriteValuesToSheet reads them at the end.
            ReportHelpers.FillArrayRange(FirstRowValues, 0, 0)
            ReportHelpers.FillArrayRange(SecondRowValues, 0, 0)
            ReportHelpers.FillArrayRange(ThirdRowValues, 0, 0)
            ReportHelpers.FillArrayRange(_quarterTotalsC, 0, 0)
            ReportHelpers.FillArrayRange(_quarterTotalsD, 0, 0)
            ReportHelpers.FillArrayRange(FourthRowValues, 0, 0)
            ReportHelpers.FillArrayRange(EighthRowValues, 0, 0)
            ReportHelpers.FillArrayRange(NinthRowValues, 0, 0)
            ReportHelpers.FillArrayRange(FifthRowValuesA, 0, 0)
            ReportHelpers.FillArrayRange(FifthRowValuesB, 0, 0)
            ReportHelpers.FillArrayRange(SixthRowValues, 0, 0)
            ReportHelpers.FillArrayRange(SeventhRowValues, 0, 0)

            ' In section one, VL_codusu decides whether a detail row joins its group. True admits
            ' the row; it is recomputed for every detail row.
            Dim VL_codusu As Boolean = True

            ' Only Excel mode opens the template. In text mode Xo_work_comprobante stays Nothing,
            ' so every later use of the workbook or of Xo_hoja sits behind an ExcelRadio check.
            If Me.ExcelRadio.Checked = True Then
                Xo_libro_comprobante.Workbooks.Open(VGITRNomC)
                ' Item(1) picks the template because this freshly created Excel instance has no
                ' other workbook open.
                Xo_work_comprobante = Xo_libro_comprobante.Workbooks.Item(1)    'CARGAMOS EL LIBRO DE TRABAJO
                ' Writes the header cells on the first sheet. A failure here, such as a missing
                ' sheet name, is swallowed and the export continues. In that case Xo_hoja stays
                ' Nothing until a section selects its own sheet.
                Try
                    Xo_hoja = CType(Xo_work_comprobante.Worksheets(StringTable.TextEntry17544()), Microsoft.Office.Interop.Excel.Worksheet)
                    Xo_hoja.Cells(7, 2).value = DataHelpers.SettingsStore(DataHelpers.TitleIndex)
                    ' Cell (7,4) joins RunCounter, a separator and two characters of RunCounter +
                    ' 1. For example, a RunCounter of 1530 gives 1531, and Mid(…, 3, 2) takes
                    ' "31". The next line writes the same value again.
                    Xo_hoja.Cells(7, 4).value = DataHelpers.RunCounter & StringTable.CachedText1480() & Mid(DataHelpers.RunCounter + 1, 3, 2)
                    Xo_hoja.Cells(7, 4).value = DataHelpers.RunCounter & StringTable.CachedText1480() & Mid(DataHelpers.RunCounter + 1, 3, 2)
                    ' The combo position is shifted by one, so SelectedIndex 0 to 3 selects cases
                    ' 1 to 4. Any other position, including -1 for no selection (which gives 0),
                    ' leaves cell (7,5) as the template had it.
                    Select Case MonthComboBox.SelectedIndex + 1
                        Case 1
                            Xo_hoja.Cells(7, 5).value = StringTable.GetString10298()
                        Case 2
                            Xo_hoja.Cells(7, 5).value = StringTable.GetOptionText()
                        Case 3
                            Xo_hoja.Cells(7, 5).value = StringTable.GetString885()
                        Case 4
                            Xo_hoja.Cells(7, 5).value = StringTable.GetString886()
                    End Select
                Catch
                End Try

            End If
            ' Removes a file left by an earlier run. The Shell call at the end then only opens a
            ' file produced during this run.
            If My.Computer.FileSystem.FileExists(VL_NombreARCHIVO_If_Linea) Then My.Computer.FileSystem.DeleteFile(VL_NombreARCHIVO_If_Linea)

            ' Section one handles parent rows that have a series value. It runs two passes that
            ' write to the same sheet or file one after the other: a grouped pass over parent rows
            ' with their detail lines, then a flat pass over a second query.
            If FilterCheck5.Checked Or FilterCheck7.Checked Then
                Try
                    VL_Fila = 7
                    ' Both distinct lists start empty here and are kept across both passes. A
                    ' series or document counted in the first pass is therefore not counted again
                    ' in the second.
                    _allRows = New ArrayList
                    _selectedRows = New ArrayList
                    If Me.ExcelRadio.Checked = True Then
                        Xo_hoja = CType(Xo_work_comprobante.Worksheets(StringTable.TextEntry17545()), Microsoft.Office.Interop.Excel.Worksheet)
                    Else
                        ' Text mode overwrites the file (append False) with just the header line.
                        ' Every data line after it is appended with True.
                        My.Computer.FileSystem.WriteAllText(VL_NombreARCHIVO_If_Corte, StringTable.TextEntry17546(), False)
                    End If
                    VP_Ordenp = StringTable.TextEntry17547()
                    ' The progress maximum comes from a count query using the same order fragment
                    ' as the parent query. Val turns a non-numeric result into 0 before CInt, so a
                    ' failed count leaves a zero maximum rather than throwing.
                    My.Forms.ProgressForm.ProgressBar.Maximum = CInt(Val(DataHelpers.QueryScalar(DataHelpers.Db.connectionString, StringTable.TextEntry17548() & VP_Ordenp, True)))
                    My.Forms.ProgressForm.SetMessage(StringTable.StringEntry10783())

                    ' The parent query is built from a fixed head, the order fragment and a tail.
                    ' Sections two and three build it the same way with their own fragment.
                    Bus_NIF = New OleDbCommand(StringTable.TextEntry17549() & VP_Ordenp & StringTable.GetQueryTail(), DataHelpers.Db.connectionString)
                    Ract_NIF = Bus_NIF.ExecuteReader
                    While Ract_NIF.Read
                        Try
                            ' Rows outside the selected month range are skipped but still step the
                            ' progress bar below.
                            If Me.IsMonthInRange(CInt(Ract_NIF.Item(StringTable.StringAt7246()))) Then
                                ' The series comes from the row itself when column StringAt6533 is
                                ' positive and StringAt6439 differs from the default text.
                                ' Otherwise it is looked up by the CachedString784 column through
                                ' DataConnection, which is a different connection from the one the
                                ' readers use.
                                If Ract_NIF.Item(StringTable.StringAt6533()) > 0 And Ract_NIF.Item(StringTable.StringAt6439()).ToString.Trim <> StringTable.GetDefaultText() Then
                                    VL_serieant = Ract_NIF.Item(StringTable.LocalizedText7613())
                                Else
                                    VL_serieant = DataHelpers.QueryScalar(DataHelpers.DataConnection.connectionString, StringTable.CachedText1527() & Ract_NIF.Item(StringTable.CachedString784()), True)
                                End If
                                VL_numero = Me.FormatCode(Ract_NIF.Item(StringTable.GetStringSlot2417()))

                                ' Only parent rows whose series differs from the default text are
                                ' processed in this section. Section two takes the parent rows
                                ' where it does not.
                                If VL_serieant.Trim <> StringTable.GetDefaultText() Then
                                    VL_fec_file = StringTable.DecodedText3239()
                                    array_item = New ArrayList
                                    ' Opens the child query for this parent's detail lines, built
                                    ' around BalanceTools.PeriodTable and the parent's
                                    ' GetStringSlot2343 value. A new command and reader are
                                    ' created for every parent row while the parent reader stays
                                    ' open.
                                    Bus_NIF_2 = New OleDbCommand(StringTable.StringAt7187() & BalanceTools.PeriodTable & StringTable.StringAt7263() & Ract_NIF.Item(StringTable.GetStringSlot2343()) & StringTable.GetStringSlot2341(), DataHelpers.Db.connectionString)
                                    ract_nif_2 = Bus_NIF_2.ExecuteReader
                                    While ract_nif_2.Read
                                        ' When the parent's GetStringSlot2366 column is 3, a
                                        ' detail line is admitted only if its lookup does not
                                        ' return 1. For any other value every detail line is
                                        ' admitted. Section three runs the same lookup but keeps
                                        ' the lines where it returns 1.
                                        If Ract_NIF.Item(StringTable.GetStringSlot2366()) = 3 Then
                                            VL_codusu = IIf(DataHelpers.QueryScalar(DataHelpers.DataConnection.connectionString, StringTable.GetStringSlot2439() & ract_nif_2.Item(StringTable.GetLinkColumn()), True) = 1, False, True)
                                        Else
                                            VL_codusu = True
                                        End If
                                        If VL_codusu Then
                                            ' A Dim with bounds inside the loop allocates a fresh
                                            ' six-slot array on every pass. A new group therefore
                                            ' never shares storage with an earlier one.
                                            Dim VL_Arr_ipd(5) As Object
                                            ' Linear search for an existing group with the same
                                            ' key in slot 0. When nothing matches, the For loop
                                            ' runs to completion and leaves VL_cont equal to
                                            ' array_item.Count, which the next test uses as the
                                            ' "not found" signal. For example, with two groups a
                                            ' miss leaves VL_cont at 2; on an empty list the loop
                                            ' body never runs and VL_cont is 0.
                                            For VL_cont = 0 To array_item.Count - 1
                                                If ract_nif_2.Item(StringTable.GetStringSlot2502()) = array_item(VL_cont)(0) Then
                                                    VL_Arr_ipd = array_item(VL_cont)
                                                    Exit For
                                                End If
                                            Next
                                            ' Not found: stores the key, appends the new group and
                                            ' points VL_cont at it. The additions below then
                                            ' always update the right group, whether it is new or
                                            ' existing.
                                            If VL_cont = array_item.Count Then
                                                VL_Arr_ipd(0) = ract_nif_2.Item(StringTable.GetStringSlot2502())
                                                array_item.Add(VL_Arr_ipd)
                                                VL_cont = array_item.Count - 1
                                            End If
                                            ' Slots 1 to 5 add up five detail columns. For
                                            ' example, detail lines with keys K, M, K produce two
                                            ' groups, and K holds the sum of its two lines. The
                                            ' slots of a new group receive their first value from
                                            ' these additions.
                                            array_item(VL_cont)(1) += ract_nif_2.Item(StringTable.GetStringSlot2460())
                                            array_item(VL_cont)(2) += ract_nif_2.Item(StringTable.GetColumnA())
                                            array_item(VL_cont)(3) += ract_nif_2.Item(StringTable.GetColumnB())
                                            array_item(VL_cont)(4) += ract_nif_2.Item(StringTable.GetColumnC())
                                            array_item(VL_cont)(5) += ract_nif_2.Item(StringTable.GetStringSlot2476())
                                        End If
                                    End While
                                    ' Closing and disposing the child reader on every parent row
                                    ' releases it before the next parent row opens another.
                                    ract_nif_2.Close()
                                    Bus_NIF_2.Dispose()
                                    Try
                                        ' Parent-level amounts go to SecondRowValues when the type
                                        ' column equals GetTypeCode, and to FirstRowValues
                                        ' otherwise. Slot 4 is skipped when GetStringSlot2366 is
                                        ' 4. The GetString8875 addition has its own Try, so a
                                        ' missing or non-numeric value there still leaves the
                                        ' GetString5843 part added.
                                        If Ract_NIF.Item(StringTable.GetStringSlot2388()).ToString = StringTable.GetTypeCode() Then
                                            SecondRowValues(1) += Ract_NIF.Item(StringTable.GetColumnA())
                                            SecondRowValues(2) += Ract_NIF.Item(StringTable.GetColumnB())
                                            SecondRowValues(3) += Ract_NIF.Item(StringTable.GetColumnC())
                                            If Ract_NIF.Item(StringTable.GetStringSlot2366()) <> 4 Then
                                                SecondRowValues(4) += Ract_NIF.Item(StringTable.GetString5843())
                                                Try
                                                    SecondRowValues(4) += Ract_NIF.Item(StringTable.GetString8875())
                                                Catch
                                                End Try
                                            End If
                                        Else
                                            FirstRowValues(1) += Ract_NIF.Item(StringTable.GetColumnA())
                                            FirstRowValues(2) += Ract_NIF.Item(StringTable.GetColumnB())
                                            FirstRowValues(3) += Ract_NIF.Item(StringTable.GetColumnC())
                                            If Ract_NIF.Item(StringTable.GetStringSlot2366()) <> 4 Then
                                                FirstRowValues(4) += Ract_NIF.Item(StringTable.GetString5843())
                                                Try
                                                    FirstRowValues(4) += Ract_NIF.Item(StringTable.GetString8875())
                                                Catch
                                                End Try
                                            End If
                                        End If
                                    Catch ex As Exception

                                    End Try
                                    ' AccumulateMonthlyTotals is called once per processed parent
                                    ' row, after grouping and before writing. It receives the
                                    ' finished groups and the parent reader, still positioned on
                                    ' the current row.
                                    Me.AccumulateMonthlyTotals(array_item, Ract_NIF, Nothing)
                                    ' Writes one output row per group, repeating the parent's
                                    ' fields on each. A parent with three detail keys writes three
                                    ' rows. A parent whose detail lines were all filtered out
                                    ' writes no rows, but is still counted by the document test
                                    ' after this loop.
                                    For VL_cont = 0 To array_item.Count - 1
                                        Try
                                            ' Slot 7 counts distinct series values. The IndexOf
                                            ' test passes only for the first group of the first
                                            ' parent row carrying a given series, so a parent
                                            ' without groups never adds its series here.
                                            If _allRows.IndexOf(VL_serieant) = -1 Then
                                                If Ract_NIF.Item(StringTable.GetStringSlot2388()).ToString = StringTable.GetTypeCode() Then
                                                    SecondRowValues(7) += 1
                                                Else
                                                    FirstRowValues(7) += 1
                                                End If
                                                _allRows.Add(VL_serieant)
                                            End If
                                        Catch ex As Exception

                                        End Try

                                        ' Excel columns 2 to 14 for each group. The Try around
                                        ' columns 11 to 13 means a failure at 11 skips 12 and 13,
                                        ' but column 14 is still written.
                                        If Me.ExcelRadio.Checked = True Then
                                            'EXCEL
                                            Xo_hoja.Cells(VL_Fila, 2).value = VL_serieant
                                            Xo_hoja.Cells(VL_Fila, 3).value = Ract_NIF.Item(StringTable.GetStringSlot2395()).ToString
                                            Xo_hoja.Cells(VL_Fila, 4).value = Me.FormatDateText(Ract_NIF.Item(StringTable.CachedString723()).ToString)
                                            Xo_hoja.Cells(VL_Fila, 5).value = Ract_NIF.Item(StringTable.CachedString732())
                                            Xo_hoja.Cells(VL_Fila, 6).value = VL_numero
                                            Xo_hoja.Cells(VL_Fila, 7).value = IIf(Ract_NIF.Item(StringTable.GetStringSlot2388()).ToString = StringTable.GetTypeCode(), StringTable.GetString869(), StringTable.GetAltTypeText())
                                            Xo_hoja.Cells(VL_Fila, 8).value = VL_fec_file
                                            Xo_hoja.Cells(VL_Fila, 9).value = ReportHelpers.FormatNumberValue(array_item(VL_cont)(0), StringTable.GetString5799())
                                            Xo_hoja.Cells(VL_Fila, 10).value = ReportHelpers.FormatNumberValue(array_item(VL_cont)(1), VL_Formato).Trim
                                            Try
                                                Xo_hoja.Cells(VL_Fila, 11).value = ReportHelpers.FormatNumberValue(array_item(VL_cont)(2), VL_Formato).Trim
                                                Xo_hoja.Cells(VL_Fila, 12).value = ReportHelpers.FormatNumberValue(array_item(VL_cont)(3), VL_Formato).Trim
                                                Xo_hoja.Cells(VL_Fila, 13).value = ReportHelpers.FormatNumberValue(array_item(VL_cont)(4), VL_Formato).Trim
                                            Catch
                                            End Try

                                            Xo_hoja.Cells(VL_Fila, 14).value = ReportHelpers.FormatNumberValue(array_item(VL_cont)(5), VL_Formato).Trim
                                        Else
                                            'TXT
                                            VG_Dato_String = StringTable.GetString1076()
                                            VG_Dato_String &= VL_serieant & StringTable.GetString1076()
                                            VG_Dato_String &= Ract_NIF.Item(StringTable.GetStringSlot2395()).ToString & StringTable.GetString1076()
                                            VG_Dato_String &= Me.FormatDateText(Ract_NIF.Item(StringTable.CachedString723()).ToString) & StringTable.GetString1076()
                                            VG_Dato_String &= ReportHelpers.FormatNumberValue(Ract_NIF.Item(StringTable.CachedString732()).ToString, StringTable.CachedText1523()).Trim & StringTable.GetString1076()
                                            VG_Dato_String &= VL_numero & StringTable.GetString1076()
                                            VG_Dato_String += IIf(Ract_NIF.Item(StringTable.GetStringSlot2388()).ToString = StringTable.GetTypeCode(), StringTable.GetString869(), StringTable.GetAltTypeText()) & StringTable.GetString1076()
                                            VG_Dato_String &= VL_fec_file & StringTable.GetString1076()
                                            VG_Dato_String &= ReportHelpers.FormatNumberValue(array_item(VL_cont)(0), StringTable.GetString5799()) & StringTable.GetString1076()
                                            VG_Dato_String &= ReportHelpers.FormatNumberValue(array_item(VL_cont)(1), VL_Formato).Trim & StringTable.GetString1076()
                                            VG_Dato_String &= ReportHelpers.FormatNumberValue(array_item(VL_cont)(2), VL_Formato).Trim & StringTable.GetString1076()
                                            VG_Dato_String &= ReportHelpers.FormatNumberValue(array_item(VL_cont)(3), VL_Formato).Trim & StringTable.GetString1076()
                                            VG_Dato_String &= ReportHelpers.FormatNumberValue(array_item(VL_cont)(4), VL_Formato).Trim & StringTable.GetString1076()
                                            VG_Dato_String &= ReportHelpers.FormatNumberValue(array_item(VL_cont)(5), VL_Formato).Trim
                                            ' Each line is appended with its own WriteAllText
                                            ' call, which opens and closes the file for every
                                            ' line.
                                            My.Computer.FileSystem.WriteAllText(VL_NombreARCHIVO_If_Corte, VG_Dato_String & StringTable.CachedText1528(), True)
                                        End If
                                        ' The cursor advances for every group written, so the flat
                                        ' pass below continues after the last grouped row.
                                        VL_Fila += 1
                                        If Ract_NIF.Item(StringTable.GetStringSlot2388()).ToString = StringTable.GetTypeCode() Then
                                            ' Slot 5 sums group slot 1 over every written group,
                                            ' split by the same type test as the parent amounts.
                                            SecondRowValues(5) += array_item(VL_cont)(1)
                                        Else
                                            FirstRowValues(5) += array_item(VL_cont)(1)
                                        End If
                                    Next
                                    ' Slot 0 counts distinct documents (GetStringSlot2395). Slot 6
                                    ' adds the parent amount once per document, so a document
                                    ' appearing on several parent rows contributes its amount only
                                    ' on its first row.
                                    If _selectedRows.IndexOf(Ract_NIF.Item(StringTable.GetStringSlot2395()).ToString) = -1 Then
                                        If Ract_NIF.Item(StringTable.GetStringSlot2388()).ToString = StringTable.GetTypeCode() Then
                                            SecondRowValues(0) += 1
                                            SecondRowValues(6) += Ract_NIF.Item(StringTable.CachedString732())
                                        Else
                                            FirstRowValues(0) += 1
                                            FirstRowValues(6) += Ract_NIF.Item(StringTable.CachedString732())
                                        End If

                                        _selectedRows.Add(Ract_NIF.Item(StringTable.GetStringSlot2395()).ToString)
                                    End If
                                End If
                            End If
                            'Permitir que cierra el form
                            My.Forms.ProgressForm.StepProgress()
                        Catch ex As Exception
                        End Try

                    End While
                    Ract_NIF.Close()
                    Bus_NIF.Dispose()
                    ' The progress form is closed after the grouped pass. The flat pass below
                    ' reads without it.
                    My.Forms.ProgressForm.Close()
                Catch
                End Try
                ' Second pass of section one reads a flat query. Its rows are taken as they are,
                ' without child grouping. Each kept row becomes a 13-slot array, and the totals
                ' and output are produced after the reader is closed.
                Try
                    array_item = New ArrayList
                    Bus_NIF = New OleDbCommand(StringTable.TextEntry17550(), DataHelpers.Db.connectionString)
                    Ract_NIF = Bus_NIF.ExecuteReader
                    While Ract_NIF.Read

                        Try
                            If Me.IsMonthInRange(CInt(Ract_NIF.Item(StringTable.GetMonthColumn()))) Then
                                If Ract_NIF.Item(StringTable.StringAt6533()) > 0 And Ract_NIF.Item(StringTable.StringAt6439()).ToString.Trim <> StringTable.GetDefaultText() Then
                                    VL_serieant = Ract_NIF.Item(StringTable.LocalizedText7613())
                                Else
                                    VL_serieant = DataHelpers.QueryScalar(DataHelpers.DataConnection.connectionString, StringTable.CachedText1527() & Ract_NIF.Item(StringTable.CachedString784()), True)
                                End If
                                ' Same series rule as the grouped pass. Only rows with a series
                                ' that differs from the default text are kept.
                                If VL_serieant.Trim <> StringTable.GetDefaultText() Then
                                    VL_numero = Me.FormatCode(Ract_NIF.Item(StringTable.GetStringSlot2417()))
                                    ' A number that formats to the default text falls back to the
                                    ' configured default number from SettingsStore.
                                    If VL_numero.Trim = StringTable.GetDefaultText() Then VL_numero = Me.FormatCode(DataHelpers.SettingsStore(DataHelpers.DefaultNumberIndex))
                                    ' Slot layout: 0 key, 1 to 5 amount columns, 6 series, 7
                                    ' document, 8 month-column text (passed to FormatDateText for
                                    ' column 4), 9 document amount, 10 number, 11 type text, 12
                                    ' fixed text. The positions feed the same output columns as
                                    ' the grouped pass.
                                    Dim VL_Arr_PD(12) As Object
                                    VL_Arr_PD(0) = Ract_NIF.Item(StringTable.GetStringSlot2502())
                                    VL_Arr_PD(1) = Ract_NIF.Item(StringTable.CachedString732())
                                    VL_Arr_PD(2) = Ract_NIF.Item(StringTable.GetString3836())
                                    VL_Arr_PD(3) = Ract_NIF.Item(StringTable.GetString3837())
                                    VL_Arr_PD(4) = Ract_NIF.Item(StringTable.CachedText1283())
                                    VL_Arr_PD(5) = Ract_NIF.Item(StringTable.GetString4681())
                                    VL_Arr_PD(6) = VL_serieant
                                    VL_Arr_PD(7) = Ract_NIF.Item(StringTable.GetDocumentColumn()).ToString
                                    VL_Arr_PD(8) = Ract_NIF.Item(StringTable.GetMonthColumn()).ToString
                                    VL_Arr_PD(9) = Ract_NIF.Item(StringTable.GetString8640())
                                    VL_Arr_PD(10) = VL_numero
                                    VL_Arr_PD(11) = IIf(Ract_NIF.Item(StringTable.GetStringSlot2388()).ToString = StringTable.GetTypeCode(), StringTable.GetString869(), StringTable.GetAltTypeText())
                                    VL_Arr_PD(12) = StringTable.DecodedText3239()
                                    array_item.Add(VL_Arr_PD)
                                End If
                            End If
                        Catch ex As Exception

                        End Try

                    End While
                    Ract_NIF.Close()
                    Bus_NIF.Dispose()

                    ' The distinct tests use the lists filled by the grouped pass. A series or
                    ' document already seen there does not add again to slots 7, 0 and 6.
                    For VL_cont = 0 To array_item.Count - 1
                        Try
                            If _allRows.IndexOf(array_item(VL_cont)(6)) = -1 Then
                                ' Routing uses the stored type text. Comparing it with
                                ' GetString869 matches the GetTypeCode test of the grouped pass,
                                ' because slot 11 was set to GetString869 exactly when the type
                                ' column matched.
                                If array_item(VL_cont)(11) = StringTable.GetString869() Then
                                    SecondRowValues(7) += 1
                                Else
                                    FirstRowValues(7) += 1
                                End If
                                _allRows.Add(array_item(VL_cont)(6))
                            End If
                            If _selectedRows.IndexOf(array_item(VL_cont)(7)) = -1 Then
                                If array_item(VL_cont)(11) = StringTable.GetString869() Then
                                    SecondRowValues(0) += 1
                                    SecondRowValues(6) += array_item(VL_cont)(9)
                                Else
                                    FirstRowValues(0) += 1
                                    FirstRowValues(6) += array_item(VL_cont)(9)
                                End If
                                _selectedRows.Add(array_item(VL_cont)(7))
                            End If
                            ' Unlike the grouped pass, every row here adds directly to slots 1 to
                            ' 5: slots 1 to 4 from amount slots 2 to 5, and slot 5 from slot 1.
                            If array_item(VL_cont)(11) = StringTable.GetString869() Then
                                SecondRowValues(1) += array_item(VL_cont)(2)
                                SecondRowValues(2) += array_item(VL_cont)(3)
                                SecondRowValues(3) += array_item(VL_cont)(4)
                                SecondRowValues(4) += array_item(VL_cont)(5)
                                SecondRowValues(5) += array_item(VL_cont)(1)
                            Else
                                FirstRowValues(1) += array_item(VL_cont)(2)
                                FirstRowValues(2) += array_item(VL_cont)(3)
                                FirstRowValues(3) += array_item(VL_cont)(4)
                                FirstRowValues(4) += array_item(VL_cont)(5)
                                FirstRowValues(5) += array_item(VL_cont)(1)
                            End If
                        Catch ex As Exception

                        End Try
                        ' VL_Fila continues from where the grouped pass stopped, so these rows
                        ' follow the grouped rows on the same sheet or in the same file.
                        If Me.ExcelRadio.Checked = True Then
                            'EXCEL
                            Xo_hoja.Cells(VL_Fila, 2).value = array_item(VL_cont)(6)
                            Xo_hoja.Cells(VL_Fila, 3).value = array_item(VL_cont)(7)
                            Xo_hoja.Cells(VL_Fila, 4).value = Me.FormatDateText(array_item(VL_cont)(8))
                            Xo_hoja.Cells(VL_Fila, 5).value = array_item(VL_cont)(9)
                            Xo_hoja.Cells(VL_Fila, 6).value = array_item(VL_cont)(10)
                            Xo_hoja.Cells(VL_Fila, 7).value = array_item(VL_cont)(11)
                            Xo_hoja.Cells(VL_Fila, 8).value = array_item(VL_cont)(12)
                            Xo_hoja.Cells(VL_Fila, 9).value = ReportHelpers.FormatNumberValue(array_item(VL_cont)(0), StringTable.GetString5799())
                            Xo_hoja.Cells(VL_Fila, 10).value = ReportHelpers.FormatNumberValue(array_item(VL_cont)(1), VL_Formato).Trim
                            Try
                                Xo_hoja.Cells(VL_Fila, 11).value = ReportHelpers.FormatNumberValue(array_item(VL_cont)(2), VL_Formato).Trim
                                Xo_hoja.Cells(VL_Fila, 12).value = ReportHelpers.FormatNumberValue(array_item(VL_cont)(3), VL_Formato).Trim
                                Xo_hoja.Cells(VL_Fila, 13).value = ReportHelpers.FormatNumberValue(array_item(VL_cont)(4), VL_Formato).Trim
                            Catch
                            End Try
                            Xo_hoja.Cells(VL_Fila, 14).value = ReportHelpers.FormatNumberValue(array_item(VL_cont)(5), VL_Formato).Trim
                        Else
                            'TXT
                            VG_Dato_String = StringTable.GetString1076()
                            VG_Dato_String += array_item(VL_cont)(6) & StringTable.GetString1076()
                            VG_Dato_String += array_item(VL_cont)(7) & StringTable.GetString1076()
                            VG_Dato_String &= Me.FormatDateText(array_item(VL_cont)(8)) & StringTable.GetString1076()
                            VG_Dato_String &= ReportHelpers.FormatNumberValue(array_item(VL_cont)(9), StringTable.CachedText1523()).Trim & StringTable.GetString1076()
                            VG_Dato_String += array_item(VL_cont)(10) & StringTable.GetString1076()
                            VG_Dato_String += array_item(VL_cont)(11) & StringTable.GetString1076()
                            VG_Dato_String += array_item(VL_cont)(12) & StringTable.GetString1076()
                            VG_Dato_String &= ReportHelpers.FormatNumberValue(array_item(VL_cont)(0), StringTable.GetString5799()) & StringTable.GetString1076()
                            VG_Dato_String &= ReportHelpers.FormatNumberValue(array_item(VL_cont)(1), VL_Formato).Trim & StringTable.GetString1076()
                            VG_Dato_String &= ReportHelpers.FormatNumberValue(array_item(VL_cont)(2), VL_Formato).Trim & StringTable.GetString1076()
                            VG_Dato_String &= ReportHelpers.FormatNumberValue(array_item(VL_cont)(3), VL_Formato).Trim & StringTable.GetString1076()
                            VG_Dato_String &= ReportHelpers.FormatNumberValue(array_item(VL_cont)(4), VL_Formato).Trim & StringTable.GetString1076()
                            VG_Dato_String &= ReportHelpers.FormatNumberValue(array_item(VL_cont)(5), VL_Formato).Trim
                            My.Computer.FileSystem.WriteAllText(VL_NombreARCHIVO_If_Corte, VG_Dato_String & StringTable.CachedText1528(), True)
                        End If
                        VL_Fila += 1
                    Next
                Catch ex As Exception
                    ' Errors in the flat pass are shown to the user. The grouped pass's Try
                    ' swallows them silently.
                    MsgBox(Err.Description, MsgBoxStyle.Critical)
                End Try
                Try
                    ' If neither pass wrote a row, the header-only text file is removed. The
                    ' result display at the end then finds no file for this section.
                    If VL_Fila = 7 And Me.CsvRadio.Checked Then My.Computer.FileSystem.DeleteFile(VL_NombreARCHIVO_If_Corte)
                Catch
                End Try
            End If

            ' Section two handles parent rows whose series resolves to the default text, the rows
            ' section one left out. It has a grouped pass over detail lines and a flat pass from
            ' its own query, both written to the product file or sheet.
            If FilterCheck5.Checked Or FilterCheck8.Checked Then
                Try
                    VL_Fila = 7
                    ' Only the document list is reset. This section counts documents, not series.
                    _selectedRows = New ArrayList
                    If Me.ExcelRadio.Checked = True Then
                        Xo_hoja = CType(Xo_work_comprobante.Worksheets(StringTable.TextEntry17551()), Microsoft.Office.Interop.Excel.Worksheet)
                    Else
                        My.Computer.FileSystem.WriteAllText(VL_NombreARCHIVO_If_Producto, StringTable.TextEntry17552(), False)
                    End If
                    VP_Ordenp = StringTable.TextEntry17553()
                    My.Forms.ProgressForm.ProgressBar.Maximum = CInt(Val(DataHelpers.QueryScalar(DataHelpers.Db.connectionString, StringTable.TextEntry17548() & VP_Ordenp, True)))
                    My.Forms.ProgressForm.SetMessage(StringTable.TextEntry17554())
                    Bus_NIF = New OleDbCommand(StringTable.TextEntry17549() & VP_Ordenp & StringTable.GetQueryTail(), DataHelpers.Db.connectionString)
                    Ract_NIF = Bus_NIF.ExecuteReader
                    While Ract_NIF.Read
                        Try
                            If Me.IsMonthInRange(CInt(Ract_NIF.Item(StringTable.StringAt7246()))) Then
                                If Ract_NIF.Item(StringTable.StringAt6533()) > 0 And Ract_NIF.Item(StringTable.StringAt6439()).ToString.Trim <> StringTable.GetDefaultText() Then
                                    VL_serieant = Ract_NIF.Item(StringTable.LocalizedText7613())
                                Else
                                    VL_serieant = DataHelpers.QueryScalar(DataHelpers.DataConnection.connectionString, StringTable.CachedText1527() & Ract_NIF.Item(StringTable.CachedString784()), True)
                                End If
                                VL_numero = Me.FormatCode(Ract_NIF.Item(StringTable.GetStringSlot2417()))
                                If VL_serieant.Trim = StringTable.GetDefaultText() Then
                                    VL_serieant = Ract_NIF.Item(StringTable.GetSeriesColumn()).ToString.Trim
                                    ' Grouping as in section one, but with no lookup filter: every
                                    ' detail line joins its group. The same VL_cont "not found"
                                    ' signal is used.
                                    array_item = New ArrayList
                                    Bus_NIF_2 = New OleDbCommand(StringTable.StringAt7187() & BalanceTools.PeriodTable & StringTable.StringAt7263() & Ract_NIF.Item(StringTable.GetStringSlot2343()) & StringTable.GetStringSlot2341(), DataHelpers.Db.connectionString)
                                    ract_nif_2 = Bus_NIF_2.ExecuteReader
                                    While ract_nif_2.Read
                                        ' A fresh six-slot array per detail line, filled only when
                                        ' its key is new.
                                        Dim VL_Arr_PD(5) As Object
                                        For VL_cont = 0 To array_item.Count - 1
                                            If ract_nif_2.Item(StringTable.GetStringSlot2502()) = array_item(VL_cont)(0) Then
                                                VL_Arr_PD = array_item(VL_cont)
                                                Exit For
                                            End If
                                        Next
                                        If VL_cont = array_item.Count Then
                                            VL_Arr_PD(0) = ract_nif_2.Item(StringTable.GetStringSlot2502())
                                            array_item.Add(VL_Arr_PD)
                                            VL_cont = array_item.Count - 1
                                        End If
                                        array_item(VL_cont)(1) += ract_nif_2.Item(StringTable.GetStringSlot2460())
                                        array_item(VL_cont)(2) += ract_nif_2.Item(StringTable.GetColumnA())
                                        array_item(VL_cont)(3) += ract_nif_2.Item(StringTable.GetColumnB())
                                        array_item(VL_cont)(4) += ract_nif_2.Item(StringTable.GetColumnC())
                                        array_item(VL_cont)(5) += ract_nif_2.Item(StringTable.GetStringSlot2476())
                                    End While
                                    ract_nif_2.Close()
                                    Bus_NIF_2.Dispose()
                                    ' Called once per parent row after grouping, as in section
                                    ' one.
                                    Me.AccumulateMonthlyTotals(array_item, Ract_NIF, Nothing)

                                    ' ThirdRowValues slots 1 to 4 come from the group sums here.
                                    ' The Try keeps a bad value from stopping the output of that
                                    ' group.
                                    For VL_cont = 0 To array_item.Count - 1
                                        Try
                                            ThirdRowValues(1) += array_item(VL_cont)(2)
                                            ThirdRowValues(2) += array_item(VL_cont)(3)
                                            ThirdRowValues(3) += array_item(VL_cont)(4)
                                            ThirdRowValues(4) += array_item(VL_cont)(5)
                                        Catch
                                        End Try
                                        If Me.ExcelRadio.Checked = True Then
                                            'EXCEL
                                            Xo_hoja.Cells(VL_Fila, 2).value = Ract_NIF.Item(StringTable.GetStringSlot2395()).ToString
                                            Xo_hoja.Cells(VL_Fila, 3).value = Me.FormatDateText(Ract_NIF.Item(StringTable.CachedString723()).ToString)
                                            Xo_hoja.Cells(VL_Fila, 4).value = Ract_NIF.Item(StringTable.CachedString732())
                                            Xo_hoja.Cells(VL_Fila, 5).value = VL_numero
                                            ' Column 6's type text is decided by CachedText1315
                                            ' against GetTypeCode and chooses TextEntry17526 or
                                            ' TextEntry17527. Section one tested GetStringSlot2388
                                            ' and used other texts.
                                            Xo_hoja.Cells(VL_Fila, 6).value = IIf(Ract_NIF.Item(StringTable.CachedText1315()).ToString = StringTable.GetTypeCode(), StringTable.TextEntry17526(), StringTable.TextEntry17527())
                                            Xo_hoja.Cells(VL_Fila, 7).value = ReportHelpers.FormatNumberValue(array_item(VL_cont)(0), StringTable.GetString5799())
                                            Xo_hoja.Cells(VL_Fila, 8).value = ReportHelpers.FormatNumberValue(array_item(VL_cont)(1), VL_Formato).Trim
                                            Try
                                                Xo_hoja.Cells(VL_Fila, 9).value = ReportHelpers.FormatNumberValue(array_item(VL_cont)(2), VL_Formato).Trim
                                                Xo_hoja.Cells(VL_Fila, 10).value = ReportHelpers.FormatNumberValue(array_item(VL_cont)(3), VL_Formato).Trim
                                                Xo_hoja.Cells(VL_Fila, 11).value = ReportHelpers.FormatNumberValue(array_item(VL_cont)(4), VL_Formato).Trim
                                            Catch
                                            End Try
                                            Xo_hoja.Cells(VL_Fila, 12).value = ReportHelpers.FormatNumberValue(array_item(VL_cont)(5), VL_Formato).Trim
                                        Else
                                            'TXT
                                            VG_Dato_String = StringTable.GetString1076()
                                            VG_Dato_String &= Ract_NIF.Item(StringTable.GetStringSlot2395()).ToString & StringTable.GetString1076()
                                            VG_Dato_String &= Me.FormatDateText(Ract_NIF.Item(StringTable.CachedString723()).ToString) & StringTable.GetString1076()
                                            VG_Dato_String &= ReportHelpers.FormatNumberValue(Ract_NIF.Item(StringTable.CachedString732()).ToString, StringTable.CachedText1523()).Trim & StringTable.GetString1076()
                                            VG_Dato_String &= VL_numero & StringTable.GetString1076()
                                            VG_Dato_String += IIf(Ract_NIF.Item(StringTable.CachedText1315()).ToString = StringTable.GetTypeCode(), StringTable.TextEntry17526(), StringTable.TextEntry17527()) & StringTable.GetString1076()
                                            VG_Dato_String &= ReportHelpers.FormatNumberValue(array_item(VL_cont)(0), StringTable.GetString5799()) & StringTable.GetString1076()
                                            VG_Dato_String &= ReportHelpers.FormatNumberValue(array_item(VL_cont)(1), VL_Formato).Trim & StringTable.GetString1076()
                                            VG_Dato_String &= ReportHelpers.FormatNumberValue(array_item(VL_cont)(2), VL_Formato).Trim & StringTable.GetString1076()
                                            VG_Dato_String &= ReportHelpers.FormatNumberValue(array_item(VL_cont)(3), VL_Formato).Trim & StringTable.GetString1076()
                                            VG_Dato_String &= ReportHelpers.FormatNumberValue(array_item(VL_cont)(4), VL_Formato).Trim & StringTable.GetString1076()
                                            VG_Dato_String &= ReportHelpers.FormatNumberValue(array_item(VL_cont)(5), VL_Formato).Trim
                                            My.Computer.FileSystem.WriteAllText(VL_NombreARCHIVO_If_Producto, VG_Dato_String & StringTable.CachedText1528(), True)
                                        End If

                                        VL_Fila += 1
                                        ' Slot 5 adds group slot 1 after each row is written. It
                                        ' sits outside the Try, so it is added even when the slot
                                        ' 1 to 4 additions throw.
                                        ThirdRowValues(5) += array_item(VL_cont)(1)
                                    Next
                                    ' Distinct-document count in slot 0 and the once-per-document
                                    ' amount in slot 6, as in section one.
                                    If _selectedRows.IndexOf(Ract_NIF.Item(StringTable.GetStringSlot2395()).ToString) = -1 Then
                                        ThirdRowValues(0) += 1
                                        ThirdRowValues(6) += Ract_NIF.Item(StringTable.CachedString732())
                                        _selectedRows.Add(Ract_NIF.Item(StringTable.GetStringSlot2395()).ToString)
                                    End If
                                End If
                            End If

                            My.Forms.ProgressForm.StepProgress()
                        Catch ex As Exception

                        End Try

                    End While
                    Ract_NIF.Close()
                    Bus_NIF.Dispose()
                    My.Forms.ProgressForm.Close()
                    ' The flat pass resets _selectedRows, so document counting in slots 0 and 6
                    ' starts over for this pass. Totals are added while reading, and the 11-slot
                    ' rows are written after the reader is closed.
                    Try
                        _selectedRows = New ArrayList
                        array_item = New ArrayList
                        Bus_NIF = New OleDbCommand(StringTable.TextEntry17555(), DataHelpers.Db.connectionString)
                        Ract_NIF = Bus_NIF.ExecuteReader
                        While Ract_NIF.Read
                            Try
                                If Me.IsMonthInRange(CInt(Ract_NIF.Item(StringTable.GetMonthColumn()))) Then
                                    If Ract_NIF.Item(StringTable.StringAt6533()) > 0 And Ract_NIF.Item(StringTable.StringAt6439()).ToString.Trim <> StringTable.GetDefaultText() Then
                                        VL_serieant = Ract_NIF.Item(StringTable.LocalizedText7613())
                                    Else
                                        VL_serieant = DataHelpers.QueryScalar(DataHelpers.DataConnection.connectionString, StringTable.CachedText1527() & Ract_NIF.Item(StringTable.CachedString784()), True)
                                    End If
                                    If VL_serieant.Trim = StringTable.GetDefaultText() Then
                                        VL_serieant = Ract_NIF.Item(StringTable.GetSeriesColumn()).ToString.Trim
                                        VL_numero = Me.FormatCode(Ract_NIF.Item(StringTable.GetStringSlot2417()))
                                        If VL_numero.Trim = StringTable.GetDefaultText() Then VL_numero = Me.FormatCode(DataHelpers.SettingsStore(DataHelpers.DefaultNumberIndex))
                                        ' Slot layout: 0 key, 1 to 5 amounts, 6 document, 7 month
                                        ' text, 8 document amount, 9 number, 10 type text. There
                                        ' is one slot fewer than section one's flat rows because
                                        ' no series is stored.
                                        Dim VL_Arr_PD(10) As Object
                                        VL_Arr_PD(0) = Ract_NIF.Item(StringTable.GetStringSlot2502())
                                        VL_Arr_PD(1) = Ract_NIF.Item(StringTable.CachedString732())
                                        VL_Arr_PD(2) = Ract_NIF.Item(StringTable.GetString3836())
                                        VL_Arr_PD(3) = Ract_NIF.Item(StringTable.GetString3837())
                                        VL_Arr_PD(4) = Ract_NIF.Item(StringTable.CachedText1283())
                                        VL_Arr_PD(5) = Ract_NIF.Item(StringTable.GetString4681())
                                        VL_Arr_PD(6) = Ract_NIF.Item(StringTable.GetDocumentColumn()).ToString
                                        VL_Arr_PD(7) = Ract_NIF.Item(StringTable.GetMonthColumn()).ToString
                                        VL_Arr_PD(8) = Ract_NIF.Item(StringTable.GetString8640())
                                        VL_Arr_PD(9) = VL_numero
                                        VL_Arr_PD(10) = IIf(Ract_NIF.Item(StringTable.CachedText1315()).ToString = StringTable.GetTypeCode(), StringTable.TextEntry17526(), StringTable.TextEntry17527())
                                        array_item.Add(VL_Arr_PD)
                                        ' If any of these additions throws, the rest of that row's
                                        ' totals and its document count are skipped. The row is
                                        ' already in array_item, so it is still written.
                                        Try
                                            ThirdRowValues(1) += Ract_NIF.Item(StringTable.GetString3836())
                                            ThirdRowValues(2) += Ract_NIF.Item(StringTable.GetString3837())
                                            ThirdRowValues(3) += Ract_NIF.Item(StringTable.CachedText1283())
                                            ThirdRowValues(4) += Ract_NIF.Item(StringTable.GetString4681())
                                            ThirdRowValues(5) += Ract_NIF.Item(StringTable.CachedString732())
                                            If _selectedRows.IndexOf(Ract_NIF.Item(StringTable.GetDocumentColumn()).ToString) = -1 Then
                                                ThirdRowValues(0) += 1
                                                ThirdRowValues(6) += Ract_NIF.Item(StringTable.GetString8640())
                                                _selectedRows.Add(Ract_NIF.Item(StringTable.GetDocumentColumn()).ToString)
                                            End If
                                        Catch
                                        End Try
                                    End If
                                End If
                            Catch
                            End Try
                        End While
                        Ract_NIF.Close()
                        Bus_NIF.Dispose()
                        ' The flat rows are written after the grouped rows, continuing the shared
                        ' cursor.
                        For VL_cont = 0 To array_item.Count - 1
                            If Me.ExcelRadio.Checked = True Then
                                'EXCEL
                                Xo_hoja.Cells(VL_Fila, 2).value = array_item(VL_cont)(6)
                                Xo_hoja.Cells(VL_Fila, 3).value = Me.FormatDateText(array_item(VL_cont)(7))
                                Xo_hoja.Cells(VL_Fila, 4).value = array_item(VL_cont)(8)
                                Xo_hoja.Cells(VL_Fila, 5).value = array_item(VL_cont)(9)
                                Xo_hoja.Cells(VL_Fila, 6).value = array_item(VL_cont)(10)
                                Xo_hoja.Cells(VL_Fila, 7).value = ReportHelpers.FormatNumberValue(array_item(VL_cont)(0), StringTable.GetString5799())
                                Xo_hoja.Cells(VL_Fila, 8).value = ReportHelpers.FormatNumberValue(array_item(VL_cont)(1), VL_Formato).Trim
                                Try
                                    Xo_hoja.Cells(VL_Fila, 9).value = ReportHelpers.FormatNumberValue(array_item(VL_cont)(2), VL_Formato).Trim
                                    Xo_hoja.Cells(VL_Fila, 10).value = ReportHelpers.FormatNumberValue(array_item(VL_cont)(3), VL_Formato).Trim
                                    Xo_hoja.Cells(VL_Fila, 11).value = ReportHelpers.FormatNumberValue(array_item(VL_cont)(4), VL_Formato).Trim
                                Catch
                                End Try
                                Xo_hoja.Cells(VL_Fila, 12).value = ReportHelpers.FormatNumberValue(array_item(VL_cont)(5), VL_Formato).Trim
                            Else
                                'TXT
                                VG_Dato_String = StringTable.GetString1076()
                                VG_Dato_String += array_item(VL_cont)(6) & StringTable.GetString1076()
                                VG_Dato_String &= Me.FormatDateText(array_item(VL_cont)(7)) & StringTable.GetString1076()
                                VG_Dato_String &= ReportHelpers.FormatNumberValue(array_item(VL_cont)(8), StringTable.CachedText1523()).Trim & StringTable.GetString1076()
                                VG_Dato_String += array_item(VL_cont)(9) & StringTable.GetString1076()
                                VG_Dato_String += array_item(VL_cont)(10) & StringTable.GetString1076()
                                VG_Dato_String &= ReportHelpers.FormatNumberValue(array_item(VL_cont)(0), StringTable.GetString5799()) & StringTable.GetString1076()
                                VG_Dato_String &= ReportHelpers.FormatNumberValue(array_item(VL_cont)(1), VL_Formato).Trim & StringTable.GetString1076()
                                VG_Dato_String &= ReportHelpers.FormatNumberValue(array_item(VL_cont)(2), VL_Formato).Trim & StringTable.GetString1076()
                                VG_Dato_String &= ReportHelpers.FormatNumberValue(array_item(VL_cont)(3), VL_Formato).Trim & StringTable.GetString1076()
                                VG_Dato_String &= ReportHelpers.FormatNumberValue(array_item(VL_cont)(4), VL_Formato).Trim & StringTable.GetString1076()
                                VG_Dato_String &= ReportHelpers.FormatNumberValue(array_item(VL_cont)(5), VL_Formato).Trim
                                My.Computer.FileSystem.WriteAllText(VL_NombreARCHIVO_If_Producto, VG_Dato_String & StringTable.CachedText1528(), True)
                            End If
                            VL_Fila += 1
                        Next
                    Catch ex As Exception
                        ' Errors in the flat pass are shown. Errors in the grouped pass fall to
                        ' the outer Catch of this section and are silent.
                        MsgBox(Err.Description, MsgBoxStyle.Critical)
                    End Try
                    Try
                        ' Deletes the product text file when neither pass wrote a data row.
                        If VL_Fila = 7 And Me.CsvRadio.Checked Then My.Computer.FileSystem.DeleteFile(VL_NombreARCHIVO_If_Producto)
                    Catch
                    End Try
                Catch
                End Try
            End If

            ' Section three has one grouped pass over all parent rows in range, regardless of
            ' series. It keeps only detail lines whose lookup returns 1 and groups them into
            ' four-slot arrays: key, GetStringSlot2460 sum, GetColumnA sum and GetStringSlot2476
            ' sum.
            If FilterCheck5.Checked Or FilterCheck6.Checked Then
                Try
                    _selectedRows = New ArrayList
                    VL_Fila = 7
                    If Me.ExcelRadio.Checked = True Then
                        Xo_hoja = CType(Xo_work_comprobante.Worksheets(StringTable.TextEntry17556()), Microsoft.Office.Interop.Excel.Worksheet)
                    Else
                        My.Computer.FileSystem.WriteAllText(VL_NombreARCHIVO_Pp_Bordador, StringTable.TextEntry17557(), False)
                    End If
                    VP_Ordenp = StringTable.TextEntry17558()
                    My.Forms.ProgressForm.ProgressBar.Maximum = CInt(Val(DataHelpers.QueryScalar(DataHelpers.Db.connectionString, StringTable.TextEntry17548() & VP_Ordenp, True)))
                    My.Forms.ProgressForm.SetMessage(StringTable.TextEntry17559())
                    Bus_NIF = New OleDbCommand(StringTable.TextEntry17549() & VP_Ordenp & StringTable.GetQueryTail(), DataHelpers.Db.connectionString)
                    Ract_NIF = Bus_NIF.ExecuteReader
                    While Ract_NIF.Read
                        Try
                            If Me.IsMonthInRange(CInt(Ract_NIF.Item(StringTable.StringAt7246()))) Then
                                VL_numero = Me.FormatCode(Ract_NIF.Item(StringTable.GetStringSlot2417()))
                                array_item = New ArrayList
                                Bus_NIF_2 = New OleDbCommand(StringTable.StringAt7187() & BalanceTools.PeriodTable & StringTable.StringAt7263() & Ract_NIF.Item(StringTable.GetStringSlot2343()) & StringTable.GetStringSlot2341(), DataHelpers.Db.connectionString)
                                ract_nif_2 = Bus_NIF_2.ExecuteReader
                                While ract_nif_2.Read
                                    ' The lookup runs once per detail line through DataConnection,
                                    ' so a parent with many detail lines triggers that many extra
                                    ' queries.
                                    If DataHelpers.QueryScalar(DataHelpers.DataConnection.connectionString, StringTable.GetStringSlot2439() & ract_nif_2.Item(StringTable.GetLinkColumn()), True) = 1 Then
                                        ' A fresh four-slot array per kept line, with the same
                                        ' search and "not found" signal as section one.
                                        Dim VL_Arr_PD(3) As Object
                                        For VL_cont = 0 To array_item.Count - 1
                                            If ract_nif_2.Item(StringTable.GetStringSlot2502()) = array_item(VL_cont)(0) Then
                                                VL_Arr_PD = array_item(VL_cont)
                                                Exit For
                                            End If
                                        Next
                                        If VL_cont = array_item.Count Then
                                            VL_Arr_PD(0) = ract_nif_2.Item(StringTable.GetStringSlot2502())
                                            array_item.Add(VL_Arr_PD)
                                            VL_cont = array_item.Count - 1
                                        End If
                                        array_item(VL_cont)(1) += ract_nif_2.Item(StringTable.GetStringSlot2460())
                                        array_item(VL_cont)(2) += ract_nif_2.Item(StringTable.GetColumnA())
                                        array_item(VL_cont)(3) += ract_nif_2.Item(StringTable.GetStringSlot2476())
                                    End If
                                End While
                                ract_nif_2.Close()
                                Bus_NIF_2.Dispose()
                                ' Called once per parent row in range, even when no detail line
                                ' passed the lookup and the group list is empty.
                                Me.AccumulateMonthlyTotals(array_item, Ract_NIF, Nothing)

                                ' One output row per group, repeating the parent's document, date,
                                ' amount and number. Excel gets columns 2 to 9.
                                For VL_cont = 0 To array_item.Count - 1
                                    If Me.ExcelRadio.Checked = True Then
                                        'EXCEL
                                        Xo_hoja.Cells(VL_Fila, 2).value = Ract_NIF.Item(StringTable.GetStringSlot2395()).ToString
                                        Xo_hoja.Cells(VL_Fila, 3).value = Me.FormatDateText(Ract_NIF.Item(StringTable.CachedString723()).ToString)
                                        Xo_hoja.Cells(VL_Fila, 4).value = Ract_NIF.Item(StringTable.CachedString732())
                                        Xo_hoja.Cells(VL_Fila, 5).value = VL_numero
                                        Xo_hoja.Cells(VL_Fila, 6).value = ReportHelpers.FormatNumberValue(array_item(VL_cont)(0), StringTable.GetString5799())
                                        Xo_hoja.Cells(VL_Fila, 7).value = ReportHelpers.FormatNumberValue(array_item(VL_cont)(1), VL_Formato).Trim
                                        Try
                                            Xo_hoja.Cells(VL_Fila, 8).value = ReportHelpers.FormatNumberValue(array_item(VL_cont)(2), VL_Formato).Trim
                                        Catch
                                        End Try
                                        Xo_hoja.Cells(VL_Fila, 9).value = ReportHelpers.FormatNumberValue(array_item(VL_cont)(3), VL_Formato).Trim
                                    Else
                                        'TXT
                                        VG_Dato_String = StringTable.GetString1076()
                                        VG_Dato_String &= Ract_NIF.Item(StringTable.GetStringSlot2395()).ToString & StringTable.GetString1076()
                                        VG_Dato_String &= Me.FormatDateText(Ract_NIF.Item(StringTable.CachedString723()).ToString) & StringTable.GetString1076()
                                        VG_Dato_String &= ReportHelpers.FormatNumberValue(Ract_NIF.Item(StringTable.CachedString732()), StringTable.CachedText1523()).Trim & StringTable.GetString1076()
                                        VG_Dato_String &= VL_numero & StringTable.GetString1076()
                                        VG_Dato_String &= ReportHelpers.FormatNumberValue(array_item(VL_cont)(0), StringTable.GetString5799()) & StringTable.GetString1076()
                                        VG_Dato_String &= ReportHelpers.FormatNumberValue(array_item(VL_cont)(1), VL_Formato).Trim & StringTable.GetString1076()
                                        VG_Dato_String &= ReportHelpers.FormatNumberValue(array_item(VL_cont)(2), VL_Formato).Trim & StringTable.GetString1076()
                                        VG_Dato_String &= ReportHelpers.FormatNumberValue(array_item(VL_cont)(3), VL_Formato).Trim
                                        My.Computer.FileSystem.WriteAllText(VL_NombreARCHIVO_Pp_Bordador, VG_Dato_String & StringTable.CachedText1528(), True)
                                    End If

                                    VL_Fila += 1
                                    ' FourthRowValues slot 1 gets group slot 2 and slot 4 gets
                                    ' group slot 3; slots 2 and 3 are not touched in this section.
                                    ' Slot 5 is outside the Try, so it is added even if those
                                    ' additions throw.
                                    Try
                                        FourthRowValues(1) += array_item(VL_cont)(2)
                                        FourthRowValues(4) += array_item(VL_cont)(3)
                                    Catch
                                    End Try
                                    FourthRowValues(5) += array_item(VL_cont)(1)
                                Next
                                ' Counts distinct documents and adds the parent amount once per
                                ' document, as in the other grouped sections.
                                If _selectedRows.IndexOf(Ract_NIF.Item(StringTable.GetStringSlot2395()).ToString) = -1 Then
                                    FourthRowValues(0) += 1
                                    FourthRowValues(6) += Ract_NIF.Item(StringTable.CachedString732())
                                    _selectedRows.Add(Ract_NIF.Item(StringTable.GetStringSlot2395()).ToString)
                                End If
                            End If

                            My.Forms.ProgressForm.StepProgress()
                        Catch ex As Exception

                        End Try

                    End While
                    Ract_NIF.Close()
                    Bus_NIF.Dispose()
                    My.Forms.ProgressForm.Close()
                    Try
                        ' Removes the header-only file when this section wrote no rows in CSV
                        ' mode.
                        If VL_Fila = 7 And Me.CsvRadio.Checked Then My.Computer.FileSystem.DeleteFile(VL_NombreARCHIVO_Pp_Bordador)
                    Catch
                    End Try
                Catch
                End Try
            End If

            ' Section four hands the work to ExportRecords twice, with the same sheet and file.
            ' The first call uses LazyString2010, starts at row 7 and fills FifthRowValuesB. The
            ' second uses CachedString700, starts where the first ended and fills FifthRowValuesA.
            ' There is no local Try, so an exception from ExportRecords reaches the outer Catch
            ' and abandons the workbook.
            If FilterCheck5.Checked Or FilterCheck1.Checked Then
                _allRows = New ArrayList
                _selectedRows = New ArrayList
                If Me.ExcelRadio.Checked = True Then
                    Xo_hoja = CType(Xo_work_comprobante.Worksheets(StringTable.TextEntry17560()), Microsoft.Office.Interop.Excel.Worksheet)
                Else
                    My.Computer.FileSystem.WriteAllText(VL_NombreARCHIVO_Pp_Corte, StringTable.TextEntry17561(), False)
                End If
                ' The returned value is the next free row, so the second call's rows follow the
                ' first's. The second call's return value is not kept.
                VL_Fila = Me.ExportRecords(Xo_hoja, StringTable.LazyString2010(), VL_NombreARCHIVO_Pp_Corte, True, 7, VL_NombreARCHIVO_If_Linea, FifthRowValuesB)
                Me.ExportRecords(Xo_hoja, StringTable.CachedString700(), VL_NombreARCHIVO_Pp_Corte, True, VL_Fila, VL_NombreARCHIVO_If_Linea, FifthRowValuesA)
            End If

            ' Section five makes the same pair of ExportRecords calls into the product file with
            ' False instead of True, filling SeventhRowValues and then SixthRowValues. It also has
            ' no local Try.
            If FilterCheck5.Checked Or Me.FilterCheck2.Checked Then
                _allRows = New ArrayList
                _selectedRows = New ArrayList
                If Me.ExcelRadio.Checked = True Then
                    Xo_hoja = CType(Xo_work_comprobante.Worksheets(StringTable.TextEntry17562()), Microsoft.Office.Interop.Excel.Worksheet)
                Else
                    My.Computer.FileSystem.WriteAllText(VL_NombreARCHIVO_Pp_Producto, StringTable.TextEntry17563(), False)
                End If
                VL_Fila = Me.ExportRecords(Xo_hoja, StringTable.LazyString2010(), VL_NombreARCHIVO_Pp_Producto, False, 7, VL_NombreARCHIVO_If_Linea, SeventhRowValues)
                Me.ExportRecords(Xo_hoja, StringTable.CachedString700(), VL_NombreARCHIVO_Pp_Producto, False, VL_Fila, VL_NombreARCHIVO_If_Linea, SixthRowValues)
            End If

            ' Section six builds one total from four queries, derives two rounded amounts from it
            ' and a factor, and writes them against four fixed values on rows 7 to 10.
            If FilterCheck5.Checked Or Me.FilterCheck4.Checked Then
                Try
                    VL_Fila = 7
                    If Me.ExcelRadio.Checked = True Then
                        Xo_hoja = CType(Xo_work_comprobante.Worksheets(StringTable.TextEntry17564()), Microsoft.Office.Interop.Excel.Worksheet)
                    Else
                        My.Computer.FileSystem.WriteAllText(VL_NombreARCHIVO_Dp_Lin, StringTable.TextEntry17565(), False)
                    End If
                    ' The progress maximum is the sum of two count queries; the second is filtered
                    ' by MainForm.FilterValueA.
                    My.Forms.ProgressForm.ProgressBar.Maximum = CInt(Val(DataHelpers.QueryScalar(DataHelpers.Db.connectionString, StringTable.TextEntry17566(), True)))
                    My.Forms.ProgressForm.ProgressBar.Maximum += Val(DataHelpers.QueryScalar(DataHelpers.Db.connectionString, StringTable.TextEntry17434() & My.Forms.MainForm.FilterValueA, True))
                    My.Forms.ProgressForm.SetMessage(StringTable.TextEntry17567())
                    ' VL_Arr_Jmp slots: 0 is the factor read from ImportModule.RecordValues at
                    ' CurrentIndex, 1 is the running total, and 2 and 3 are the amounts derived
                    ' from both.
                    Dim VL_Arr_Jmp(3) As Object
                    VL_Arr_Jmp(0) = DataEntry.ImportModule.RecordValues(CInt(DataEntry.ImportModule.CurrentIndex))
                    ' Starting the total at 0.0 makes the late-bound += and -= below work in
                    ' Double.
                    VL_Arr_Jmp(1) = 0.0
                    Bus_NIF = New OleDbCommand(StringTable.TextEntry17568(), DataHelpers.Db.connectionString)
                    Ract_NIF = Bus_NIF.ExecuteReader
                    While Ract_NIF.Read
                        Try
                            If Me.IsMonthInRange(CInt(Ract_NIF.Item(StringTable.StringAt7246()))) Then
                                Try
                                    ' Adds GetStringSlot2501 and the five columns named
                                    ' GetColumnPrefix followed by 1 to 5. If one value throws, the
                                    ' Try stops the rest of that row's additions but keeps those
                                    ' already made.
                                    VL_Arr_Jmp(1) += Ract_NIF.Item(StringTable.GetStringSlot2501())
                                    For i As Integer = 1 To 5
                                        VL_Arr_Jmp(1) += Ract_NIF.Item(StringTable.GetColumnPrefix() & i)
                                    Next
                                Catch
                                End Try
                            End If
                            My.Forms.ProgressForm.StepProgress()
                        Catch
                        End Try
                    End While
                    Ract_NIF.Close()
                    Bus_NIF.Dispose()
                    ' The second query adds the same six columns under the same month test.
                    Bus_NIF = New OleDbCommand(StringTable.TextEntry17569(), DataHelpers.Db.connectionString)
                    Ract_NIF = Bus_NIF.ExecuteReader
                    While Ract_NIF.Read
                        Try
                            If Me.IsMonthInRange(CInt(Ract_NIF.Item(StringTable.StringAt7246()))) Then
                                Try
                                    VL_Arr_Jmp(1) += Ract_NIF.Item(StringTable.GetStringSlot2501())
                                    For i As Integer = 1 To 5
                                        VL_Arr_Jmp(1) += Ract_NIF.Item(StringTable.GetColumnPrefix() & i)
                                    Next
                                Catch
                                End Try
                            End If
                            My.Forms.ProgressForm.StepProgress()
                        Catch
                        End Try
                    End While
                    Ract_NIF.Close()
                    Bus_NIF.Dispose()
                    ' The third query subtracts the same six columns. The total ends up as the
                    ' first query's sum plus the second's, minus the third's, plus the fourth's.
                    Bus_NIF = New OleDbCommand(StringTable.TextEntry17570(), DataHelpers.Db.connectionString)
                    Ract_NIF = Bus_NIF.ExecuteReader
                    While Ract_NIF.Read
                        Try
                            If Me.IsMonthInRange(CInt(Ract_NIF.Item(StringTable.StringAt7246()))) Then
                                Try
                                    VL_Arr_Jmp(1) -= Ract_NIF.Item(StringTable.GetStringSlot2501())
                                    For i As Integer = 1 To 5
                                        VL_Arr_Jmp(1) -= Ract_NIF.Item(StringTable.GetColumnPrefix() & i)
                                    Next
                                Catch
                                End Try
                            End If
                            My.Forms.ProgressForm.StepProgress()
                        Catch
                        End Try
                    End While
                    Ract_NIF.Close()
                    Bus_NIF.Dispose()
                    ' The fourth query is filtered by MainForm.FilterValueA, adds only
                    ' CachedString732 and is tested on GetMonthColumn instead of StringAt7246.
                    Bus_NIF = New OleDbCommand(StringTable.TextEntry17436() & My.Forms.MainForm.FilterValueA & StringTable.TextEntry17437(), DataHelpers.Db.connectionString)
                    Ract_NIF = Bus_NIF.ExecuteReader
                    While Ract_NIF.Read
                        Try
                            If Me.IsMonthInRange(CInt(Ract_NIF.Item(StringTable.GetMonthColumn()))) Then
                                Try
                                    VL_Arr_Jmp(1) += Ract_NIF.Item(StringTable.CachedString732())
                                Catch
                                End Try
                            End If
                            My.Forms.ProgressForm.StepProgress()
                        Catch
                        End Try
                    End While
                    Ract_NIF.Close()
                    Bus_NIF.Dispose()
                    ' Both amounts are total × factor / 200, rounded to two decimals. For example,
                    ' a total of 1000 with a factor of 5 gives 25 in each. Math.Round's default
                    ' rounds midpoints to even.
                    VL_Arr_Jmp(2) = Math.Round(VL_Arr_Jmp(1) * VL_Arr_Jmp(0) / 200, 2)
                    VL_Arr_Jmp(3) = Math.Round(VL_Arr_Jmp(1) * VL_Arr_Jmp(0) / 200, 2)
                    My.Forms.ProgressForm.Close()
                    Dim VLSumaJmp As Double = 0
                    ' Produces four output rows for the fixed values 0, 1, 2 and 5. In CSV mode
                    ' the row whose value equals the factor carries the total and the two amounts;
                    ' the other rows carry only their value and empty fields. For example, with a
                    ' factor of 2 the third line holds the amounts.
                    For VG_conteoindice As Integer = 1 To 4
                        If Me.CsvRadio.Checked = True Then
                            VLSumaJmp = IIf(VG_conteoindice = 1, 0, IIf(VG_conteoindice = 2, 1, IIf(VG_conteoindice = 3, 2, 5)))
                            If VLSumaJmp = VL_Arr_Jmp(0) Then
                                VG_Dato_String = StringTable.GetString1076()
                                VG_Dato_String += VL_Arr_Jmp(0) & StringTable.GetString1076()
                                VG_Dato_String &= ReportHelpers.FormatNumberValue(VL_Arr_Jmp(1).ToString, VL_Formato).Trim & StringTable.GetString1076()
                                VG_Dato_String &= ReportHelpers.FormatNumberValue(VL_Arr_Jmp(2).ToString, VL_Formato).Trim & StringTable.GetString1076()
                                VG_Dato_String &= ReportHelpers.FormatNumberValue(VL_Arr_Jmp(3).ToString, VL_Formato).Trim
                            Else
                                VG_Dato_String = StringTable.GetString1076()
                                VG_Dato_String &= VLSumaJmp & StringTable.GetString1076()
                                VG_Dato_String &= StringTable.GetString1076()
                                VG_Dato_String &= StringTable.GetString1076()
                                ' Both branches build the line from the separator, so the line
                                ' written below is never Nothing.
                                If VG_Dato_String Is Nothing Then
                                    VG_Dato_String = StringTable.GetDefaultText()
                                End If
                            End If

                            My.Computer.FileSystem.WriteAllText(VL_NombreARCHIVO_Dp_Lin, VG_Dato_String & StringTable.CachedText1528(), True)
                        Else
                            ' Without CsvRadio, the value is read from column 2 of rows 7 to 10 of
                            ' the selected sheet instead of the fixed list, and columns 3 to 5 are
                            ' filled only on the matching row. EighthRowValues is added to only in
                            ' this branch.
                            VLSumaJmp = Xo_hoja.Cells(VL_Fila, 2).value
                            If VLSumaJmp = VL_Arr_Jmp(0) Then
                                EighthRowValues(1) += VL_Arr_Jmp(1)
                                EighthRowValues(2) += VL_Arr_Jmp(2)
                                EighthRowValues(3) += VL_Arr_Jmp(3)
                                If Me.ExcelRadio.Checked = True Then
                                    Xo_hoja.Cells(VL_Fila, 3).value = VL_Arr_Jmp(1)
                                    Try
                                        Xo_hoja.Cells(VL_Fila, 4).value = VL_Arr_Jmp(2)
                                        Xo_hoja.Cells(VL_Fila, 5).value = VL_Arr_Jmp(3)
                                    Catch
                                    End Try
                                End If
                            End If
                        End If
                        ' The cursor advances once per value, keeping the four rows 7 to 10
                        ' aligned with the four values.
                        VL_Fila += 1
                    Next

                Catch
                End Try
            End If

            ' Section seven reads rows filtered by MainForm.FilterValueB and groups them by the
            ' pair (formatted lookup code, key). All groups are written after the reader is
            ' closed.
            If FilterCheck5.Checked Or Me.FilterCheck3.Checked Then
                Try
                    VL_Fila = 7
                    If Me.ExcelRadio.Checked = True Then
                        Xo_hoja = CType(Xo_work_comprobante.Worksheets(StringTable.TextEntry17571()), Microsoft.Office.Interop.Excel.Worksheet)
                    Else
                        My.Computer.FileSystem.WriteAllText(VL_NombreARCHIVO_Dp_Corte, StringTable.TextEntry17572(), False)
                    End If
                    My.Forms.ProgressForm.ProgressBar.Maximum = CInt(Val(DataHelpers.QueryScalar(DataHelpers.Db.connectionString, StringTable.TextEntry17434() & My.Forms.MainForm.FilterValueB & StringTable.TextEntry17573(), True)))
                    My.Forms.ProgressForm.SetMessage(StringTable.TextEntry17574())
                    array_item = New ArrayList
                    Bus_NIF = New OleDbCommand(StringTable.TextEntry17436() & My.Forms.MainForm.FilterValueB & StringTable.TextEntry17575(), DataHelpers.Db.connectionString)
                    Ract_NIF = Bus_NIF.ExecuteReader
                    While Ract_NIF.Read
                        Try
                            If Me.IsMonthInRange(CInt(Ract_NIF.Item(StringTable.GetMonthColumn()))) Then
                                Dim VL_arr_ipd(8) As Object
                                ' Slot 3 holds the code from a per-row lookup on LazyString2009,
                                ' passed through FormatCode. Slot 4 holds the type text chosen by
                                ' CachedText1315 equal to 2, a numeric test here, whereas section
                                ' two compares the same column as text with GetTypeCode.
                                VL_arr_ipd(3) = Me.FormatCode(DataHelpers.QueryScalar(DataHelpers.DataConnection.connectionString, StringTable.GetLookupQuery() & Ract_NIF.Item(StringTable.LazyString2009()), True))
                                VL_arr_ipd(4) = IIf(Ract_NIF.Item(StringTable.CachedText1315()) = 2, StringTable.TextEntry17526(), StringTable.TextEntry17527())

                                ' A group matches only when both code and key agree. The candidate
                                ' array is built before the search and replaced by the existing
                                ' group when one is found, so a group keeps the type text of its
                                ' first row.
                                For VL_cont = 0 To array_item.Count - 1
                                    If VL_arr_ipd(3) = array_item(VL_cont)(3) And Ract_NIF.Item(StringTable.GetStringSlot2502()) = array_item(VL_cont)(0) Then
                                        VL_arr_ipd = array_item(VL_cont)
                                        Exit For
                                    End If
                                Next
                                ' Same "not found" signal as the other groupings: VL_cont equals
                                ' the count only when the search loop ran to completion.
                                If VL_cont = array_item.Count Then
                                    VL_arr_ipd(0) = Ract_NIF.Item(StringTable.GetStringSlot2502())
                                    array_item.Add(VL_arr_ipd)
                                    VL_cont = array_item.Count - 1
                                End If
                                ' Slots 1, 2, 5, 6 and 7 sum five amount columns. Slots 3 and 4
                                ' hold the code and the type text, so the amounts skip them.
                                array_item(VL_cont)(1) += Ract_NIF.Item(StringTable.CachedString732())
                                array_item(VL_cont)(2) += Ract_NIF.Item(StringTable.GetString3836())
                                array_item(VL_cont)(5) += Ract_NIF.Item(StringTable.GetString3837())
                                array_item(VL_cont)(6) += Ract_NIF.Item(StringTable.CachedText1283())
                                array_item(VL_cont)(7) += Ract_NIF.Item(StringTable.GetString4681())
                            End If
                            My.Forms.ProgressForm.StepProgress()
                        Catch
                        End Try
                    End While
                    Ract_NIF.Close()
                    Bus_NIF.Dispose()
                    Dim VL_arr_producto As New ArrayList
                    For VL_cont = 0 To array_item.Count - 1
                        ' NinthRowValues slot 0 counts distinct codes, not groups: two keys under
                        ' one code count once. Slots 1 to 5 sum the group amounts over every
                        ' group.
                        If VL_arr_producto.IndexOf(array_item(VL_cont)(3)) = -1 Then
                            NinthRowValues(0) += 1
                            VL_arr_producto.Add(array_item(VL_cont)(3))
                        End If
                        NinthRowValues(1) += array_item(VL_cont)(2)
                        NinthRowValues(2) += array_item(VL_cont)(5)
                        NinthRowValues(3) += array_item(VL_cont)(6)
                        NinthRowValues(4) += array_item(VL_cont)(7)
                        NinthRowValues(5) += array_item(VL_cont)(1)

                        ' Excel receives raw values, while text mode formats them. The Excel
                        ' column order is code, type text, key, then the amounts.
                        If Me.ExcelRadio.Checked = True Then
                            'EXCEL
                            Xo_hoja.Cells(VL_Fila, 2).value = array_item(VL_cont)(3)
                            Xo_hoja.Cells(VL_Fila, 3).value = array_item(VL_cont)(4)
                            Xo_hoja.Cells(VL_Fila, 4).value = array_item(VL_cont)(0)
                            Xo_hoja.Cells(VL_Fila, 5).value = array_item(VL_cont)(1)
                            Try
                                Xo_hoja.Cells(VL_Fila, 6).value = array_item(VL_cont)(2)
                                Xo_hoja.Cells(VL_Fila, 7).value = array_item(VL_cont)(5)
                                Xo_hoja.Cells(VL_Fila, 8).value = array_item(VL_cont)(6)
                            Catch
                            End Try
                            Xo_hoja.Cells(VL_Fila, 9).value = array_item(VL_cont)(7)
                        Else
                            'TXT
                            VG_Dato_String = StringTable.GetString1076()
                            VG_Dato_String += array_item(VL_cont)(3) & StringTable.GetString1076()
                            VG_Dato_String += array_item(VL_cont)(4) & StringTable.GetString1076()
                            VG_Dato_String &= ReportHelpers.FormatNumberValue(array_item(VL_cont)(0), StringTable.GetString5799()).Trim & StringTable.GetString1076()
                            VG_Dato_String &= ReportHelpers.FormatNumberValue(array_item(VL_cont)(1), VL_Formato).Trim & StringTable.GetString1076()
                            VG_Dato_String &= ReportHelpers.FormatNumberValue(array_item(VL_cont)(2), VL_Formato).Trim & StringTable.GetString1076()
                            VG_Dato_String &= ReportHelpers.FormatNumberValue(array_item(VL_cont)(5), VL_Formato).Trim & StringTable.GetString1076()
                            VG_Dato_String &= ReportHelpers.FormatNumberValue(array_item(VL_cont)(6), VL_Formato).Trim & StringTable.GetString1076()
                            VG_Dato_String &= ReportHelpers.FormatNumberValue(array_item(VL_cont)(7), VL_Formato).Trim
                            My.Computer.FileSystem.WriteAllText(VL_NombreARCHIVO_Dp_Corte, VG_Dato_String & StringTable.CachedText1528(), True)
                        End If
                        VL_Fila += 1
                    Next
                    ' In this section the progress form is closed only after all rows have been
                    ' written.
                    My.Forms.ProgressForm.Close()
                    Try
                        If VL_Fila = 7 And Me.CsvRadio.Checked Then My.Computer.FileSystem.DeleteFile(VL_NombreARCHIVO_Dp_Corte)
                    Catch
                    End Try
                Catch
                End Try
            End If

            ' Final Excel steps. The summary sheet receives the summary arrays through
            ' WriteValuesToSheet, and a failure there is swallowed so the workbook is still saved.
            If Me.ExcelRadio.Checked = True Then
                Try
                    Me.WriteValuesToSheet(CType(Xo_work_comprobante.Worksheets(StringTable.TextEntry17576()), Microsoft.Office.Interop.Excel.Worksheet))
                Catch
                End Try

                Try
                    ' An existing output file is deleted first so that SaveAs writes to a free
                    ' path. SaveAs is called on whichever sheet was selected last.
                    If My.Computer.FileSystem.FileExists(nombre_reporte_comprobante) Then My.Computer.FileSystem.DeleteFile(nombre_reporte_comprobante)
                    Xo_hoja.SaveAs(nombre_reporte_comprobante)
                Catch
                    MsgBox(Err.Description, MsgBoxStyle.Critical)
                End Try
                Try
                    ' Closes the workbook, then quits Excel. Errors are ignored so that the method
                    ' still reaches the result display.
                    CType(Xo_work_comprobante, Microsoft.Office.Interop.Excel._Workbook).Close()
                    CType(Xo_libro_comprobante, Microsoft.Office.Interop.Excel._Application).Quit()
                Catch
                End Try

            Else
                'TXT
                If FilterCheck5.Checked Or FilterCheck7.Checked Then
                    ' Text mode can show only one file. The first checked section in this chain
                    ' wins, and FilterCheck5 selects section one's file even when other sections
                    ' ran.
                    nombre_reporte_comprobante = VL_NombreARCHIVO_If_Corte
                ElseIf FilterCheck8.Checked Then
                    nombre_reporte_comprobante = VL_NombreARCHIVO_If_Producto
                ElseIf FilterCheck6.Checked Then
                    nombre_reporte_comprobante = VL_NombreARCHIVO_Pp_Bordador
                ElseIf FilterCheck1.Checked Then
                    nombre_reporte_comprobante = VL_NombreARCHIVO_Pp_Corte
                ElseIf Me.FilterCheck2.Checked Then
                    nombre_reporte_comprobante = VL_NombreARCHIVO_Pp_Producto
                ElseIf Me.FilterCheck3.Checked Then
                    nombre_reporte_comprobante = VL_NombreARCHIVO_Dp_Corte
                ElseIf Me.FilterCheck4.Checked Then
                    nombre_reporte_comprobante = VL_NombreARCHIVO_Dp_Lin
                End If
                Try
                    ' Excel was started at the top even in text mode, so it is quit here too.
                    CType(Xo_libro_comprobante, Microsoft.Office.Interop.Excel._Application).Quit()
                Catch
                End Try
            End If

            ' The chosen path and a timestamp are shown only when the file exists. ViewPanel is
            ' made visible in both cases, so an empty result shows the panel with its labels left
            ' as they were.
            If My.Computer.FileSystem.FileExists(nombre_reporte_comprobante) Then
                DateLabel.Text = nombre_reporte_comprobante
                FileDateLabel.Text = StringTable.TextEntry17441() & Format(Now.Date, StringTable.CachedString721()) & StringTable.GetString1155() & Now.ToShortTimeString
                Me.ViewPanel.Visible = True
            Else
                Me.ViewPanel.Visible = True
            End If
            ' Runs a command made from GetStringSlot2543 and the path, with normal focus. Because
            ' the file was deleted at the start, it exists here only if it was written during this
            ' run.
            If My.Computer.FileSystem.FileExists(VL_NombreARCHIVO_If_Linea) Then Shell(StringTable.GetStringSlot2543() & VL_NombreARCHIVO_If_Linea, AppWinStyle.NormalFocus)

        Catch
            ' Any uncaught error ends the export. The message is shown, the workbook is closed
            ' without saving (False) and Excel is quit, each in its own Try so a failure in one
            ' does not skip the other. Text files already written stay on disk, and the result
            ' panel is not updated on this path.
            MsgBox(Err.Description, MsgBoxStyle.Critical)
            Try
                If Xo_work_comprobante IsNot Nothing Then CType(Xo_work_comprobante, Microsoft.Office.Interop.Excel._Workbook).Close(False)
            Catch
            End Try
            Try
                If Xo_libro_comprobante IsNot Nothing Then CType(Xo_libro_comprobante, Microsoft.Office.Interop.Excel._Application).Quit()
            Catch
            End Try
        End Try

    End Sub

End Class
End Namespace
