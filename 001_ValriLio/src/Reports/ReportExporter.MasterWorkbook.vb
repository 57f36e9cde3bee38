' Builds a settings workbook for the export by copying a seed Excel file from the seed directory
' into the copy directory, replacing any earlier copy. It then opens the copy in a new Excel
' instance and sets named controls on one worksheet from DataHelpers.SettingsStore. It writes one
' sheet row for each child field of each row returned by LoadRows. A delimited text file is
' written in parallel: a fixed header overwrites it first, then one record is appended for each
' field, in the same order as the sheet rows. The Finally block saves, closes and quits Excel once
' opened, and the path of the copied workbook is returned.
Imports Newtonsoft.Json
Imports System.IO
Imports App.Forms
Imports Localization
Imports Excel = Microsoft.Office.Interop.Excel

Namespace Reports
    Partial Module ReportExporter

        ''' <summary>
        ''' AllView and index are passed through to LoadRows with -1 as the first argument. Returns
        ''' the copied workbook path, or the default text when the copy or open stage fails.
        ''' </summary>
        Public Function ExportWorkbook(Optional ByVal AllView As Boolean = False, Optional index As Integer = 0) As String
            Dim KeyWord As String = StringTable.GetDefaultText()
            Dim SetupTempletFileName As String = StringTable.GetDefaultText()
            ' The Excel objects are declared outside the Try blocks so that the Finally block can
            ' save and release them.
            Dim appExcel = CType(Nothing, Excel.Application)
            Dim allworkbook = CType(Nothing, Excel.Workbooks)
            Dim wksheetSetting = CType(Nothing, Excel.Worksheet)
            Dim wbSetting = CType(Nothing, Excel.Workbook)
            Dim d_SetupTempletFileName As String = StringTable.GetDefaultText()
            Dim gcevvvSheet_InidName As String = StringTable.GetDefaultText()
            Dim returnRows = CType(Nothing, ArrayList)
            Dim onefield = CType(Nothing, Object)
            Dim UserInFile As String = StringTable.GetDefaultText()
            Dim gcevvvAllFields As String = StringTable.GetDefaultText()
            Dim filedsplite As String = StringTable.GetDefaultText()
            Dim ignoreCopyieldStr As String = StringTable.GetDefaultText()
            Dim CompanyTitle As String = StringTable.GetDefaultText()
            Dim ddlLabelName As String = StringTable.GetDefaultText()
            Dim gcevvvTitle As String = StringTable.GetDefaultText()
            Dim gcevvvmNumFomat As String = StringTable.GetDefaultText()
            Dim gcevvvmBisunit As String = StringTable.GetDefaultText()
            Try
                Try
                    ' Creates the seed directory when absent, so the existence check and the copy
                    ' below work against a real folder.
                    If Not App.Forms2.FileHelper.FileSystem.DirectoryExists(DataHelpers.SeedDirectory) Then
                        App.Forms2.FileHelper.FileSystem.CreateDirectory(DataHelpers.SeedDirectory)
                    End If
                    KeyWord = StringTable.GetText16408()  '抓取設定檔檔案(對應的連線DB)
                    If Not App.Forms2.FileHelper.FileSystem.FileExists(DataHelpers.SeedDirectory & StringTable.GetString1043() & KeyWord) Then
                        ' Only informs the user and does not stop. The copy below then fails,
                        ' and its error is shown before returning.
                        MsgBox(StringTable.GetMissingFileMessage() & DataHelpers.SeedDirectory & StringTable.GetString1043() & KeyWord, MsgBoxStyle.Information)
                    End If
                    SetupTempletFileName = DataHelpers.CopyDirectory & StringTable.GetString1043() & KeyWord
                    If App.Forms2.FileHelper.FileSystem.FileExists(SetupTempletFileName) Then  '這一份設定檔為個人電腦特用 所以要刪除之再重新複製一份
                        ' Deleting first means every export starts from a fresh copy of the seed
                        ' template, and CopyFile never meets an existing target.
                        App.Forms2.FileHelper.FileSystem.DeleteFile(SetupTempletFileName)
                    End If
                    If Not App.Forms2.FileHelper.FileSystem.FileExists(SetupTempletFileName) Then '如果沒有檔案則複製
                        App.Forms2.FileHelper.FileSystem.CopyFile(DataHelpers.SeedDirectory & StringTable.GetString1043() & KeyWord, SetupTempletFileName)
                    End If
                Catch ex As Exception
                    ' Returning here still runs the outer Finally, but no workbook or Excel
                    ' instance exists yet, so nothing is closed.
                    MsgBox(Err.Description, MsgBoxStyle.Information)
                    Return StringTable.GetDefaultText()
                End Try

                Try
                    ' Starts an Excel process. If Open then fails, appExcel is already set, so the
                    ' Finally block still quits it.
                    appExcel = New Excel.Application
                    allworkbook = appExcel.Workbooks
                    wbSetting = allworkbook.Open(SetupTempletFileName)
                Catch ex As Exception
                    MsgBox(Err.Description, MsgBoxStyle.Information)
                    Return StringTable.GetDefaultText()
                End Try

                Try
                    gcevvvSheet_InidName = StringTable.GetText16386()
                    UserInFile = StringTable.GetText16409()

                    App.Forms2.FileHelper.FileSystem.WriteAllText(DataHelpers.CopyDirectory & StringTable.GetText16410() & gcevvvSheet_InidName & StringTable.GetCachedString2867(), UserInFile, False)
                    gcevvvAllFields = StringTable.GetDefaultText()
                    wksheetSetting = wbSetting.Worksheets(gcevvvSheet_InidName)
                    ' Turns off Excel's compatibility check so that Save does not stop on that
                    ' dialog.
                    wbSetting.CheckCompatibility = False
                    Dim oleo = CType(Nothing, Excel.OLEObject)
                    Try
                        ' Controls are matched by trimmed, upper-cased name; unmatched controls
                        ' are skipped. An error on one control is swallowed so the rest are still
                        ' set, and an error enumerating them is swallowed too.
                        For Each oleo In wksheetSetting.OLEObjects()
                            Try
                                With oleo
                                    Select Case oleo.Name.ToUpper.Trim
                                        Case StringTable.GetText16389().ToUpper.Trim
                                            ' Sets the property named by GetObjectPropertyName on
                                            ' the control's underlying object through late
                                            ' binding.
                                            CallByName(.Object, StringTable.GetObjectPropertyName(), CallType.Let, DataHelpers.SettingsStore(DataHelpers.PreviousNameIndex))
                                        Case StringTable.GetText16390().ToUpper.Trim
                                            CallByName(.Object, StringTable.GetObjectPropertyName(), CallType.Let, DataHelpers.SettingsStore(DataHelpers.HiddenIndex))
                                        Case StringTable.GetText16392().ToUpper.Trim
                                            CallByName(.Object, StringTable.GetObjectPropertyName(), CallType.Let, DataHelpers.SettingsStore(DataHelpers.LockedIndex))
                                        Case StringTable.GetText16393().ToUpper.Trim
                                            CallByName(.Object, StringTable.GetObjectPropertyName(), CallType.Let, DataHelpers.SettingsStore(DataHelpers.ProtectionIndex))
                                        Case StringTable.GetText16394().ToUpper.Trim
                                            CallByName(.Object, StringTable.GetObjectPropertyName(), CallType.Let, DataHelpers.SettingsStore(DataHelpers.FormulaHiddenIndex))
                                    End Select
                                End With
                            Catch
                            End Try
                        Next
                    Catch
                    End Try
                    returnRows = LoadRows(-1, AllView, index)
                    ' accfieldLen is the sheet row and starts at 4, so the template's first three
                    ' rows are left as they are. Example: a row with 2 children fills rows 4 and
                    ' 5; a next row with 3 fills rows 6, 7 and 8.
                    Dim accfieldLen As Integer = 4
                    For i As Integer = 0 To returnRows.Count - 1
                        Try
                            ' If either conversion fails, the label and format keep the values
                            ' from the previous row, or the default text for the first row.
                            ddlLabelName = GetFooterLabel(CInt(returnRows(i)(AmountColumn)))
                            gcevvvmNumFomat = CStr(returnRows(i)(ColumnValue))
                        Catch
                        End Try
                        ' The child count is read late-bound through the property named by
                        ' GetString823. A count of 0 writes no sheet rows for that row.
                        For j As Integer = 0 To CInt(CallByName(returnRows(i)(ChildrenIndex), StringTable.GetString823(), CallType.Get) - 1)
                            onefield = returnRows(i)(ChildrenIndex)(j)
                            ' Seven cells are written in the same sheet row. Only onefield(3)
                            ' differs between children; the other values repeat for every child of
                            ' the row.
                            CallByName(wksheetSetting.Cells(accfieldLen, StringTable.CachedText1436()), StringTable.GetCellPropertyName(), CallType.Let, returnRows(i)(ColumnOwner))
                            CallByName(wksheetSetting.Cells(accfieldLen, StringTable.GetColumnKeyB()), StringTable.GetCellPropertyName(), CallType.Let, returnRows(i)(11))
                            CallByName(wksheetSetting.Cells(accfieldLen, StringTable.CachedString700()), StringTable.GetCellPropertyName(), CallType.Let, ddlLabelName)
                            CallByName(wksheetSetting.Cells(accfieldLen, StringTable.LazyString2010()), StringTable.GetCellPropertyName(), CallType.Let, returnRows(i)(13))
                            CallByName(wksheetSetting.Cells(accfieldLen, StringTable.CachedText1434()), StringTable.GetCellPropertyName(), CallType.Let, onefield(3))
                            CallByName(wksheetSetting.Cells(accfieldLen, StringTable.CachedText1208()), StringTable.GetCellPropertyName(), CallType.Let, returnRows(i)(ColumnUnit))
                            CallByName(wksheetSetting.Cells(accfieldLen, StringTable.GetColumnKeyG()), StringTable.GetCellPropertyName(), CallType.Let, gcevvvmNumFomat)
                            Try
                                ' Holds the same seven values joined by the GetString1076
                                ' separator and ended by CachedText1528. If building this record
                                ' fails, the sheet row is already written but the text file gets
                                ' no record for it.
                                gcevvvAllFields = gcevvvAllFields + (returnRows(i)(ColumnOwner) & StringTable.GetString1076() & returnRows(i)(11) & StringTable.GetString1076() & ddlLabelName & StringTable.GetString1076() & returnRows(i)(13) & StringTable.GetString1076() & onefield(3) & StringTable.GetString1076() & returnRows(i)(ColumnUnit) & StringTable.GetString1076() & gcevvvmNumFomat & StringTable.CachedText1528())
                            Catch
                            End Try
                            accfieldLen += 1
                        Next
                    Next
                    App.Forms2.FileHelper.FileSystem.WriteAllText(DataHelpers.CopyDirectory & StringTable.GetText16410() & gcevvvSheet_InidName & StringTable.GetCachedString2867(), gcevvvAllFields, True)
                Catch ex As Exception
                    ' After this message the method still reaches Finally and returns the workbook
                    ' path.
                    MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
                End Try
            Catch
            Finally
                ' Save writes into the copied file, so Close with SaveChanges False does not
                ' prompt again. If Save fails, the changes are discarded at Close.
                If Not IsNothing(wbSetting) Then
                    Try
                        wbSetting.Save()
                    Catch ex As Exception
                        MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
                    End Try
                    wbSetting.Close(SaveChanges:=False)
                    ' Closes every workbook still open in this Excel instance's collection before
                    ' Quit.
                    allworkbook.Close()
                End If
                If Not IsNothing(appExcel) Then
                    appExcel.Quit()
                End If
            End Try
            Return SetupTempletFileName
        End Function

    End Module
End Namespace
