' Fills an Excel report from a template and, separately, drives a web page through Selenium.
' ExportReportToExcel copies the template workbook into the output folder and opens the copy
' through Excel COM interop. It then sets named embedded controls from DataHelpers.SettingsStore
' and writes one worksheet row per record from LoadRecords, which expands each matching database
' id through LoadDetailRows. The same values are collected as delimited text into a side file, and
' Excel is always saved, closed and quit in the Finally block. EnterElementText and
' SelectDropdownOption build an XPath from class name, column index, row index and tag, then type
' into or pick from the element found through the shared BrowserSession.Driver.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports OpenQA.Selenium
Imports OpenQA.Selenium.Support.UI
Imports App.Forms
Imports DataEntry
Imports Localization

Namespace Reports
    Partial Module ReportExporter

        Public Const HeaderRow As Integer = 4

        ''' <summary>
        ''' Returns the path of the filled copy, or an empty string only when Excel or the workbook
        ''' cannot be opened; any later failure still returns the path. pSelected is passed straight
        ''' to LoadRecords to limit the export to selected records.
        ''' </summary>
        Function ExportReportToExcel(Optional ByVal pSelected As Boolean = False) As String

            Dim vExcelFileTemplateName As String = StringTable.EmptyText()
            Dim vExcelFileTempName As String = StringTable.EmptyText()
            Dim oExcel As Excel.Application = Nothing
            Dim oBooks As Excel.Workbooks = Nothing
            Dim oSheet As Excel.Worksheet = Nothing
            Dim oBook As Excel.Workbook = Nothing
            Dim vLin As Integer
            Dim vExcelSheetName As String = StringTable.EmptyText()
            Dim vList As ArrayList = Nothing
            Dim vRow As Object = Nothing
            Dim vSQL As String = StringTable.EmptyText()
            Dim vFormaName As String = StringTable.EmptyText()
            Dim vESTPM7Generic As String = StringTable.EmptyText()
            Dim vForma As String = StringTable.EmptyText()
            Dim vReadOnly As String = StringTable.EmptyText()
            Dim vSelection As String = StringTable.EmptyText()
            Dim vSelectState As String = StringTable.EmptyText()
            Dim vColumn As String = StringTable.EmptyText()
            Dim vSQLWhereUser As String = StringTable.EmptyText()
            Dim vText As String = StringTable.EmptyText()


            Try

                ' Failures while preparing the file are swallowed. A missing template only shows a
                ' message and does not stop the export, so a failed copy surfaces later when Open
                ' throws.
                Try
                    If Not My.Computer.FileSystem.DirectoryExists(DataHelpers.TemplateFolder) Then
                        My.Computer.FileSystem.CreateDirectory(DataHelpers.TemplateFolder)
                    End If

                    vExcelFileTemplateName = StringTable.GetText16411()
                    If Not My.Computer.FileSystem.FileExists(DataHelpers.TemplateFolder & StringTable.GetString1043() & vExcelFileTemplateName) Then
                        MsgBox(String.Concat(StringTable.TemplateMissingText(), DataHelpers.TemplateFolder, StringTable.GetString1043(), vExcelFileTemplateName), MsgBoxStyle.Information)
                    End If

                    vExcelFileTempName = DataHelpers.OutputFolder & StringTable.GetString1043() & vExcelFileTemplateName
                    ' The old copy is deleted first so each export starts from an unmodified
                    ' template rather than last run's data.
                    If My.Computer.FileSystem.FileExists(vExcelFileTempName) Then My.Computer.FileSystem.DeleteFile(vExcelFileTempName)
                    If Not My.Computer.FileSystem.FileExists(vExcelFileTempName) Then
                        My.Computer.FileSystem.CopyFile(DataHelpers.TemplateFolder & StringTable.GetString1043() & vExcelFileTemplateName, vExcelFileTempName)
                    End If

                Catch
                End Try


                Try
                    ' A new Excel instance is started for every export. On failure the function
                    ' returns empty, but the Finally block still runs and quits Excel if it was
                    ' created.
                    oExcel = New Excel.ApplicationClass
                    oBooks = oExcel.Workbooks
                    oBook = oBooks.Open(vExcelFileTempName)
                Catch ex As Exception
                    MsgBox(Err.Description, MsgBoxStyle.Information)
                    ExportReportToExcel = StringTable.EmptyText()
                    Exit Function
                End Try


                Try

                    vExcelSheetName = StringTable.GetText16412()
                    vText = StringTable.GetText16413()

                    ' Append is False here, so this first write truncates the side file. The row
                    ' text built in the loop is appended to it later, so this call must come
                    ' first.
                    My.Computer.FileSystem.WriteAllText(DataHelpers.OutputFolder & StringTable.GetText16388() & vExcelSheetName & StringTable.GetCachedString2867(), vText, False)


                    vColumn = StringTable.EmptyText()

                    ' The worksheet is looked up by name. If the template lacks it, the exception
                    ' lands in the Catch below, and the Finally block still saves the workbook.
                    oSheet = CType(oBook.Worksheets(vExcelSheetName), Excel.Worksheet)

                    ' Turning off the compatibility check keeps Excel from raising its
                    ' compatibility dialog when the workbook is saved below.
                    oBook.CheckCompatibility = False
                    Try
                        ' Each embedded control is matched by its name, uppercased and trimmed,
                        ' and its Value is set through late binding from a settings entry.
                        ' Controls that match no case are left unchanged. The inner Try means one
                        ' failing control does not stop the rest.
                        For Each oOleObject As Excel.OLEObject In oSheet.OLEObjects
                            Try
                                Select Case oOleObject.Name.ToUpper.Trim
                                    Case StringTable.GetText16389().ToUpper.Trim
                                        CallByName(oOleObject.Object, StringTable.ValueText(), CallType.Let, DataHelpers.SettingsStore(DataHelpers.StoreNameKey))
                                    Case StringTable.GetText16390().ToUpper.Trim, StringTable.GetText16391().ToUpper
                                        CallByName(oOleObject.Object, StringTable.ValueText(), CallType.Let, DataHelpers.SettingsStore(DataHelpers.UserKey))
                                    Case StringTable.GetText16392().ToUpper.Trim
                                        CallByName(oOleObject.Object, StringTable.ValueText(), CallType.Let, DataHelpers.SettingsStore(DataHelpers.ProductNameKey))
                                    Case StringTable.GetText16393().ToUpper.Trim
                                        CallByName(oOleObject.Object, StringTable.ValueText(), CallType.Let, DataHelpers.SettingsStore(DataHelpers.ProductCodeKey))
                                    Case StringTable.GetText16394().ToUpper.Trim, StringTable.LazyString2107().ToUpper.Trim
                                        ' Here the value is itself read from a property of the
                                        ' settings entry via a late-bound Get before being
                                        ' assigned.
                                        CallByName(oOleObject.Object, StringTable.ValueText(), CallType.Let, CallByName(DataHelpers.SettingsStore(DataHelpers.StoreIdKey), StringTable.GetCachedString2859(), CallType.Get))
                                    Case Else
                                End Select
                            Catch ex As Exception

                            End Try
                        Next
                    Catch
                    End Try

                    ' Passing -1 applies no id filter, so only pSelected narrows the records.
                    vList = LoadRecords(-1, pSelected)

                    ' Data rows start at worksheet row 4, the same value as HeaderRow; rows above
                    ' it are not touched by this loop.
                    vLin = 4

                    ' Each record is indexed by the column constants plus the raw positions 11 and
                    ' 13, giving ten cells per row, each set through a late-bound property call.
                    For i = 0 To vList.Count - 1

                        Try
                            CallByName(oSheet.Cells(vLin, StringTable.CachedText1436()), StringTable.GetCachedString2987(), CallType.Let, vList(i)(ColumnLabel))
                            CallByName(oSheet.Cells(vLin, StringTable.SecondColumnText()), StringTable.GetCachedString2987(), CallType.Let, vList(i)(AmountColumn))
                            ' Maps the remark value to display text. For example, a remark equal
                            ' to the first code gives the first text, one equal to the second code
                            ' gives the other, and anything else gives an empty cell.
                            vFormaName = IIf(vList(i)(ColumnRemark) = StringTable.LazyString2147(), StringTable.GetText16397(), IIf(vList(i)(ColumnRemark) = StringTable.CachedText1438(), StringTable.DecodedText3239(), StringTable.EmptyText()))
                            CallByName(oSheet.Cells(vLin, StringTable.CachedString700()), StringTable.GetCachedString2987(), CallType.Let, vFormaName)
                            CallByName(oSheet.Cells(vLin, StringTable.LazyString2010()), StringTable.GetCachedString2987(), CallType.Let, vList(i)(ColumnOwner))
                            CallByName(oSheet.Cells(vLin, StringTable.CachedText1434()), StringTable.GetCachedString2987(), CallType.Let, vList(i)(ColumnUnit))
                            CallByName(oSheet.Cells(vLin, StringTable.CachedText1208()), StringTable.GetCachedString2987(), CallType.Let, vList(i)(ColumnValue))
                            CallByName(oSheet.Cells(vLin, StringTable.SeventhColumnText()), StringTable.GetCachedString2987(), CallType.Let, vList(i)(11))
                            CallByName(oSheet.Cells(vLin, StringTable.EighthColumnText()), StringTable.GetCachedString2987(), CallType.Let, vList(i)(13))
                            CallByName(oSheet.Cells(vLin, StringTable.GetString3807()), StringTable.GetCachedString2987(), CallType.Let, vList(i)(NoteColumn))
                            CallByName(oSheet.Cells(vLin, StringTable.TenthColumnText()), StringTable.GetCachedString2987(), CallType.Let, vList(i)(ColumnGroup))

                            ' The same ten values are joined with a separator and closed with a
                            ' terminator string. They are held in memory and written once after
                            ' the loop.
                            vColumn += vList(i)(ColumnLabel) & StringTable.GetString1076() &
                                       vList(i)(AmountColumn) & StringTable.GetString1076() &
                                       vFormaName & StringTable.GetString1076() &
                                       vList(i)(ColumnOwner) & StringTable.GetString1076() &
                                       vList(i)(ColumnUnit) & StringTable.GetString1076() &
                                       vList(i)(ColumnValue) & StringTable.GetString1076() &
                                       vList(i)(11) & StringTable.GetString1076() &
                                       vList(i)(13) & StringTable.GetString1076() &
                                       vList(i)(NoteColumn) & StringTable.GetString1076() &
                                       vList(i)(ColumnGroup) & StringTable.CachedText1528()

                        Catch
                        End Try
                        ' vLin advances even when the row's Try failed, so a bad record leaves a
                        ' blank or partly filled row instead of shifting later records up.
                        vLin += 1
                    Next

                    ' Append is True, so the row text lands after the header text written before
                    ' the loop.
                    My.Computer.FileSystem.WriteAllText(DataHelpers.OutputFolder & StringTable.GetText16388() & vExcelSheetName & StringTable.GetCachedString2867(), vColumn, True)

                Catch ex As Exception
                    ' Reports the error but does not rethrow, so the Finally block still saves
                    ' whatever rows were already written.
                    MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
                End Try

            Catch

            Finally

                ' Saving before Close(False) keeps the written data while suppressing Excel's save
                ' prompt. Closing the Workbooks collection and quitting releases the instance
                ' started above.
                If Not IsNothing(oBook) Then
                    oBook.Save()
                    oBook.Close(False)
                    oBooks.Close()
                End If

                If Not IsNothing(oExcel) Then
                    oExcel.Quit()
                End If

            End Try

            ' Reached after the Finally block on every path except the early exit when opening
            ' fails.
            ExportReportToExcel = vExcelFileTempName

        End Function
        ''' <summary>
        ''' Builds one query from text pieces and, for each row it returns, appends the detail rows
        ''' of that row's id. Errors are swallowed, so callers always get a list, possibly partial
        ''' or empty, never Nothing.
        ''' </summary>
        Function LoadRecords(Optional pId As Integer = -1, Optional pSelected As Boolean = False) As ArrayList

            LoadRecords = New ArrayList
            Dim vDR As OleDbDataReader = Nothing
            Dim vCmd As OleDbCommand = Nothing
            Dim vCon As OleDbConnection = Nothing
            Dim vSQL As String = StringTable.EmptyText()
            Dim vSQLWhere As String = StringTable.EmptyText()
            Dim vSQLWhereUser As String = StringTable.EmptyText()

            Try

                vSQL = StringTable.GetText3630()
                vSQLWhere = StringTable.GetText3631()

                ' Only an explicit id adds an id condition. For example, pId = 5 yields the
                ' condition text followed by "5".
                If pId <> -1 Then vSQLWhereUser = StringTable.GetText3782() & pId

                If pSelected Then
                    ' With pSelected, the selected filter is appended when the condition already
                    ' contains the marker text. Otherwise it replaces the condition, so an id
                    ' condition without the marker is dropped.
                    If vSQLWhereUser.IndexOf(StringTable.SelectedFilterText()) >= 0 Then
                        vSQLWhereUser &= StringTable.GetText16368()
                    Else
                        vSQLWhereUser = StringTable.GetText16369()
                    End If
                End If

                ' The query is the prefix, the SQL body, a joiner, the optional user condition and
                ' a closing piece, concatenated in that order.
                vCmd = New OleDbCommand(StringTable.CachedString5420() & vSQL & StringTable.GetString1155() & vSQLWhereUser & StringTable.GetText16414(), DataHelpers.ConnectionHolder2.connectionString)

                vDR = vCmd.ExecuteReader()
                Dim vArray As ArrayList
                While vDR.Read
                    ' The id column is converted with CInt. A value that cannot be converted
                    ' throws into the empty Catch and ends the read loop with the records gathered
                    ' so far.
                    vArray = LoadDetailRows(CInt(vDR(StringTable.CachedString5463())), False, False, 0)
                    LoadRecords.AddRange(vArray)
                End While

            Catch
            Finally
                ' Cleanup runs only when a reader was created. If the command fails before
                ' ExecuteReader returns, nothing is closed here.
                If Not IsNothing(vDR) Then DataHelpers.CloseReader(vCmd, vDR, vCon)
            End Try

        End Function
        ''' <summary>
        ''' Sets a column's tooltip to one of two texts depending on pVisible, and its cell format.
        ''' An unknown column name throws and is silently ignored.
        ''' </summary>
        Sub SetColumnTooltip(ByRef pInput As System.Windows.Forms.DataGridView, pColumn As String, Optional pVisible As Boolean = True, Optional pFormat As String = "")

            Try

                pInput.Columns(pColumn).ToolTipText = IIf(pVisible, StringTable.ValueText(), StringTable.GetString5866())
                pInput.Columns(pColumn).DefaultCellStyle.Format = pFormat

            Catch
            End Try

        End Sub
        ''' <summary>
        ''' Types obj into the element at column index and row fila. The XPath has three shapes:
        ''' inside a parent element id, class only, or the iframe form when pNumIFrame is not -1.
        ''' </summary>
        Sub EnterElementText(pNomClass As String, index As Integer, fila As Integer, obj As Object, Optional pInputText As String = "input", Optional pNumIFrame As Integer = -1, Optional pParentElementId As String = "")

            '-pNomClass: Se utiliza para buscar el elemento web
            '-index:     Indica al indice de la columna de clases
            '-fila:      Indica el indice de la fila
            '-obj:       Valor que queremos inyectar al elemento web
            '-pInputText: "input, button, a, div, table, selec ..."
            '-pNumIFrame: En webs que tienen subtabs utilizan iframe para mostrar el contenido, si el contenido
            '             que queremos modificar está en uno de los hijos indicar cual.

            Try
                Dim vElement As IWebElement

                If pNumIFrame = -1 Then
                    If pParentElementId <> StringTable.EmptyText() Then
                        vElement = BrowserSession.Driver.FindElementByXPath(StringTable.GetText16415() & pNomClass & StringTable.CachedString9693() & pParentElementId & StringTable.GetText16416() & index & StringTable.GetText16417() & fila & StringTable.GetText16418() & pInputText)
                    Else
                        vElement = BrowserSession.Driver.FindElementByXPath(StringTable.GetText16419() & pNomClass & StringTable.GetText16416() & index & StringTable.GetText16417() & fila & StringTable.GetText16418() & pInputText)
                    End If
                Else
                    ' In the iframe form the first lookup's result is replaced by the second. The
                    ' first must still find an element, because a miss throws into the empty Catch
                    ' and nothing is typed.
                    vElement = BrowserSession.Driver.FindElementByXPath(StringTable.GetText16420() & pNumIFrame & StringTable.GetText16421() & index & StringTable.GetText16417() & fila & StringTable.GetText16418() & pInputText)
                    vElement = BrowserSession.Driver.FindElementByXPath(StringTable.GetText16422() & index & StringTable.GetText16417() & fila & StringTable.GetText16418() & pInputText)
                End If
                ' Only when the tag text equals this value is the field cleared. Otherwise
                ' SendKeys adds to whatever text is already there.
                If pInputText = StringTable.GetCachedString2967() Then vElement.Clear()
                ' Every failure, including an element that is not found, is swallowed, so the
                ' caller cannot tell whether the value was entered.
                vElement.SendKeys(obj)

                Exit Sub
            Catch
            End Try

        End Sub
        ''' <summary>
        ''' Chooses an option in a drop-down located with the same three XPath shapes as
        ''' EnterElementText. pBy picks value, visible text or index; any other pBy leaves the
        ''' drop-down unchanged.
        ''' </summary>
        Sub SelectDropdownOption(pNomClass As String, index As Integer, fila As Integer, obj As Object, Optional pCombo As String = "select", Optional pNumIFrame As Integer = -1, Optional pParentElementId As String = "", Optional pBy As Integer = 0)

            '-pNomClass: Se utiliza para buscar el elemento web
            '-index:     Indica al indice de la columna de clases
            '-fila:      Indica el indice de la fila
            '-obj:       Valor que queremos inyectar al elemento web
            '-pCombo: "input, button, a, div, table, selec ..."
            '-pNumIFrame: En webs que tienen subtabs utilizan iframe para mostrar el contenido, si el contenido
            '             que queremos modificar está en uno de los hijos indicar cual.
            '-pBy: Indica que tipo de atributo utilizar para la selección del combo. 0-Value, 1-Text, 2-Index

            Try
                Dim vSelect As SelectElement

                If pNumIFrame = -1 Then
                    If pParentElementId <> StringTable.EmptyText() Then
                        vSelect = New SelectElement(BrowserSession.Driver.FindElementByXPath(StringTable.GetText16415() & pNomClass & StringTable.CachedString9693() & pParentElementId & StringTable.GetText16416() & index & StringTable.GetText16417() & fila & StringTable.GetText16418() & pCombo))
                    Else
                        vSelect = New SelectElement(BrowserSession.Driver.FindElementByXPath(StringTable.GetText16419() & pNomClass & StringTable.GetText16416() & index & StringTable.GetText16417() & fila & StringTable.GetText16418() & pCombo))
                    End If
                Else
                    ' As in EnterElementText, the first iframe lookup must succeed even though its
                    ' SelectElement is discarded for the second.
                    vSelect = New SelectElement(BrowserSession.Driver.FindElementByXPath(StringTable.GetText16420() & pNumIFrame & StringTable.GetText16421() & index & StringTable.GetText16417() & fila & StringTable.GetText16418() & pCombo))
                    vSelect = New SelectElement(BrowserSession.Driver.FindElementByXPath(StringTable.GetText16422() & index & StringTable.GetText16417() & fila & StringTable.GetText16418() & pCombo))
                End If

                ' SelectElement throws if the found element is not a select, and Select calls
                ' throw when no option matches. Both end in the empty Catch without any signal to
                ' the caller.
                If pBy = 0 Then
                    vSelect.SelectByValue(obj)
                ElseIf pBy = 1 Then
                    vSelect.SelectByText(obj)
                ElseIf pBy = 2 Then
                    ' For index selection obj must convert with CInt. For example, "2" picks the
                    ' third option, since the index counts from zero.
                    vSelect.SelectByIndex(CInt(obj))
                End If
                Exit Sub
            Catch
            End Try

        End Sub

    End Module
End Namespace
