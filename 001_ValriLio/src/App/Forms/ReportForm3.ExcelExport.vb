' Exports the rows of the DgMain grid to an Excel workbook opened from a template, saves it to the
' output folder, then hands off to either DataHelpers.EnsureDocumentPath or an external tool.
' ExportToExcel uses the radio buttons three ways: they pick the template, the layout of the title
' and label rows, and which grid columns are copied and whether they are turned into numbers.
' Every cell write goes through CallByName on the cell's Range object, with the property name
' taken from the string table. SyncControlVisibility ties the visibility of DtTo to ChkUptoDate.
Namespace App.Forms
Partial Public Class ReportForm3
    Inherits Form

    ''' <summary>
    ''' ModeOptionA, ModeOptionB and ModeOptionC are the values that ExportToExcel's Select Case
    ''' compares against CurrentMode to choose the title block. The Case tests run in order and the
    ''' first match wins. If none matches, no title or label row is written and grid data starts on
    ''' row 3.
    ''' </summary>
    Public ReadOnly ModeOptionA As Object
    Public ReadOnly ModeOptionB As Object
    Public ReadOnly ModeOptionC As Object
    ''' <summary>
    ''' Builds the sheet top-down using rowIndex as a cursor that only moves forward. With
    ''' RdStdSingle unchecked and a matching mode, the layout is: row 2 header, row 3 title, row 5
    ''' column labels, data from row 6. With RdStdSingle checked, the label row is skipped, so data
    ''' starts on row 5.
    ''' </summary>
    Private Sub ExportToExcel(sender As Object, e As EventArgs)
        Try
            ' Starts a separate Excel instance through COM interop. Quit is called only at the end
            ' of the Try block.
            Dim excelApp As New Microsoft.Office.Interop.Excel.Application
            Dim workbook As Microsoft.Office.Interop.Excel.Workbook
            Dim sheet As Microsoft.Office.Interop.Excel.Worksheet
            Dim rowIndex As Integer = 3
            Dim gridRow As Integer = 0
            ' Summary is tested before RdStdSingle, so if both were checked the summary template
            ' would be used. The fallback template covers every other state.
            If Me.SummaryRadioButton.Checked = True Then
                excelApp.Workbooks.Open(DataHelpers.TemplateFolder & Localization.StringTable.StringAt32978())
            ElseIf Me.RdStdSingle.Checked = True Then
                excelApp.Workbooks.Open(DataHelpers.TemplateFolder & Localization.StringTable.StringAt32979())
            Else
                excelApp.Workbooks.Open(DataHelpers.TemplateFolder & Localization.StringTable.StringAt32980())
            End If
            ' Excel collections are 1-based. The template is the only workbook opened in this new
            ' instance, so it is Workbooks(1), and its first sheet receives all output.
            workbook = excelApp.Workbooks(1)
            sheet = workbook.Worksheets(1)
            rowIndex = 2
            ' CallType.Let sets the property named by LazyString2007 on the cell, late-bound at
            ' run time. The value written here comes from DataHelpers.SettingsStore under
            ' SettingsKey.
            CallByName(sheet.Cells(rowIndex, Localization.StringTable.CellColumnText()), Localization.StringTable.LazyString2007(), CallType.Let, DataHelpers.SettingsStore(DataHelpers.SettingsKey))
            ' The target column follows the same priority as the template choice, but with
            ' RdStdSingle tested first here. The text is built by joining a prefix, RunCounter, a
            ' separator, and characters 3–4 of RunCounter's text plus one. For example, RunCounter
            ' 1234 gives "34", which becomes 35. If that text is shorter than three characters,
            ' Mid returns an empty string and CDbl throws, ending the export in the Catch block.
            CallByName(sheet.Cells(rowIndex, IIf(Me.RdStdSingle.Checked = True, Localization.StringTable.CachedString700(), IIf(Me.SummaryRadioButton.Checked = True, Localization.StringTable.LazyString2010(), Localization.StringTable.CachedText1208()))), Localization.StringTable.LazyString2007(), CallType.Let, Localization.StringTable.LookupString28647() & CStr(DataHelpers.RunCounter) & Localization.StringTable.CachedText1480() & CStr(CDbl(Mid(CStr(DataHelpers.RunCounter), 3, 2)) + 1))
            rowIndex = rowIndex + 1

            Select Case CurrentMode
                Case ModeOptionA
                    ' The title goes on row 3. The cursor then jumps two rows, leaving row 4
                    ' empty.
                    CallByName(sheet.Cells(rowIndex, Localization.StringTable.CachedText1436()), Localization.StringTable.LazyString2007(), CallType.Let, Localization.StringTable.ReportTitleText1())
                    rowIndex = rowIndex + 2
                    ' The label row is written only when RdStdSingle is unchecked. Summary fills
                    ' three label cells; the other layout fills five, one per column that the
                    ' detail loop can write.
                    If Me.RdStdSingle.Checked = False Then
                        CallByName(sheet.Cells(rowIndex, Localization.StringTable.CachedText1436()), Localization.StringTable.LazyString2007(), CallType.Let, Localization.StringTable.TextEntry17521())
                        If Me.SummaryRadioButton.Checked = True Then
                            CallByName(sheet.Cells(rowIndex, Localization.StringTable.CellColumnText()), Localization.StringTable.LazyString2007(), CallType.Let, Localization.StringTable.CachedString732())
                            CallByName(sheet.Cells(rowIndex, Localization.StringTable.CachedString700()), Localization.StringTable.LazyString2007(), CallType.Let, Localization.StringTable.TextEntry17522())
                            CallByName(sheet.Cells(rowIndex, Localization.StringTable.LazyString2010()), Localization.StringTable.LazyString2007(), CallType.Let, Localization.StringTable.CachedString732())
                        Else
                            CallByName(sheet.Cells(rowIndex, Localization.StringTable.CellColumnText()), Localization.StringTable.LazyString2007(), CallType.Let, Localization.StringTable.CachedString732())
                            CallByName(sheet.Cells(rowIndex, Localization.StringTable.CachedString700()), Localization.StringTable.LazyString2007(), CallType.Let, Localization.StringTable.CachedString732())
                            CallByName(sheet.Cells(rowIndex, Localization.StringTable.LazyString2010()), Localization.StringTable.LazyString2007(), CallType.Let, Localization.StringTable.TextEntry17522())
                            CallByName(sheet.Cells(rowIndex, Localization.StringTable.CachedText1434()), Localization.StringTable.LazyString2007(), CallType.Let, Localization.StringTable.CachedString732())
                            CallByName(sheet.Cells(rowIndex, Localization.StringTable.CachedText1208()), Localization.StringTable.LazyString2007(), CallType.Let, Localization.StringTable.CachedString732())
                        End If
                        rowIndex = rowIndex + 1
                    End If
                Case ModeOptionB
                    ' Same layout as ModeOptionA, with different title and label texts.
                    CallByName(sheet.Cells(rowIndex, Localization.StringTable.CachedText1436()), Localization.StringTable.LazyString2007(), CallType.Let, Localization.StringTable.LoadString31099())
                    rowIndex = rowIndex + 2
                    If Me.RdStdSingle.Checked = False Then
                        CallByName(sheet.Cells(rowIndex, Localization.StringTable.CachedText1436()), Localization.StringTable.LazyString2007(), CallType.Let, Localization.StringTable.ReportHeaderText2())
                        If Me.SummaryRadioButton.Checked = True Then
                            CallByName(sheet.Cells(rowIndex, Localization.StringTable.CellColumnText()), Localization.StringTable.LazyString2007(), CallType.Let, Localization.StringTable.CachedString732())
                            CallByName(sheet.Cells(rowIndex, Localization.StringTable.CachedString700()), Localization.StringTable.LazyString2007(), CallType.Let, Localization.StringTable.ReportCaptionText2())
                            CallByName(sheet.Cells(rowIndex, Localization.StringTable.LazyString2010()), Localization.StringTable.LazyString2007(), CallType.Let, Localization.StringTable.CachedString732())
                        Else
                            CallByName(sheet.Cells(rowIndex, Localization.StringTable.CellColumnText()), Localization.StringTable.LazyString2007(), CallType.Let, Localization.StringTable.CachedString732())
                            CallByName(sheet.Cells(rowIndex, Localization.StringTable.CachedString700()), Localization.StringTable.LazyString2007(), CallType.Let, Localization.StringTable.CachedString732())
                            CallByName(sheet.Cells(rowIndex, Localization.StringTable.LazyString2010()), Localization.StringTable.LazyString2007(), CallType.Let, Localization.StringTable.ReportCaptionText2())
                            CallByName(sheet.Cells(rowIndex, Localization.StringTable.CachedText1434()), Localization.StringTable.LazyString2007(), CallType.Let, Localization.StringTable.CachedString732())
                            CallByName(sheet.Cells(rowIndex, Localization.StringTable.CachedText1208()), Localization.StringTable.LazyString2007(), CallType.Let, Localization.StringTable.CachedString732())
                        End If
                        rowIndex = rowIndex + 1
                    End If
                Case ModeOptionC
                    ' Same layout as ModeOptionA, with different title and label texts.
                    CallByName(sheet.Cells(rowIndex, Localization.StringTable.CachedText1436()), Localization.StringTable.LazyString2007(), CallType.Let, Localization.StringTable.ReportTitleText3())
                    rowIndex = rowIndex + 2
                    If Me.RdStdSingle.Checked = False Then
                        CallByName(sheet.Cells(rowIndex, Localization.StringTable.CachedText1436()), Localization.StringTable.LazyString2007(), CallType.Let, Localization.StringTable.StringAt32951())
                        If Me.SummaryRadioButton.Checked = True Then
                            CallByName(sheet.Cells(rowIndex, Localization.StringTable.CellColumnText()), Localization.StringTable.LazyString2007(), CallType.Let, Localization.StringTable.CachedString732())
                            CallByName(sheet.Cells(rowIndex, Localization.StringTable.CachedString700()), Localization.StringTable.LazyString2007(), CallType.Let, Localization.StringTable.LoadString31097())
                            CallByName(sheet.Cells(rowIndex, Localization.StringTable.LazyString2010()), Localization.StringTable.LazyString2007(), CallType.Let, Localization.StringTable.CachedString732())
                        Else
                            CallByName(sheet.Cells(rowIndex, Localization.StringTable.CellColumnText()), Localization.StringTable.LazyString2007(), CallType.Let, Localization.StringTable.CachedString732())
                            CallByName(sheet.Cells(rowIndex, Localization.StringTable.CachedString700()), Localization.StringTable.LazyString2007(), CallType.Let, Localization.StringTable.CachedString732())
                            CallByName(sheet.Cells(rowIndex, Localization.StringTable.LazyString2010()), Localization.StringTable.LazyString2007(), CallType.Let, Localization.StringTable.LoadString31097())
                            CallByName(sheet.Cells(rowIndex, Localization.StringTable.CachedText1434()), Localization.StringTable.LazyString2007(), CallType.Let, Localization.StringTable.CachedString732())
                            CallByName(sheet.Cells(rowIndex, Localization.StringTable.CachedText1208()), Localization.StringTable.LazyString2007(), CallType.Let, Localization.StringTable.CachedString732())
                        End If
                        rowIndex = rowIndex + 1
                    End If
            End Select

            ' Writes one sheet row per grid row, in grid order, with columns looked up by name
            ' from the string table.
            For gridRow = 0 To Me.DgMain.RowCount - 1
                ' Summary copies four grid values exactly as the grid holds them, with no
                ' conversion or empty check.
                If Me.SummaryRadioButton.Checked = True Then
                    CallByName(sheet.Cells(rowIndex, Localization.StringTable.CachedText1436()), Localization.StringTable.LazyString2007(), CallType.Let, Me.DgMain.Item(Localization.StringTable.StringAt32817(), gridRow).Value)
                    CallByName(sheet.Cells(rowIndex, Localization.StringTable.CellColumnText()), Localization.StringTable.LazyString2007(), CallType.Let, Me.DgMain.Item(Localization.StringTable.StringAt32818(), gridRow).Value)
                    CallByName(sheet.Cells(rowIndex, Localization.StringTable.CachedString700()), Localization.StringTable.LazyString2007(), CallType.Let, Me.DgMain.Item(Localization.StringTable.StringAt32819(), gridRow).Value)
                    CallByName(sheet.Cells(rowIndex, Localization.StringTable.LazyString2010()), Localization.StringTable.LazyString2007(), CallType.Let, Me.DgMain.Item(Localization.StringTable.StringAt32820(), gridRow).Value)
                Else
                    CallByName(sheet.Cells(rowIndex, Localization.StringTable.CachedText1436()), Localization.StringTable.LazyString2007(), CallType.Let, Me.DgMain.Item(Localization.StringTable.StringAt32817(), gridRow).Value)
                    ' Numeric columns are written only when the grid value has a length above
                    ' zero; Len of Nothing is 0. A skipped cell keeps whatever the template
                    ' already had there. Val reads the leading number after Trim, so "  12.5kg"
                    ' becomes 12.5 and text with no leading digits becomes 0.
                    If Len(Me.DgMain.Item(Localization.StringTable.StringAt32818(), gridRow).Value) > 0 Then
                        CallByName(sheet.Cells(rowIndex, Localization.StringTable.CellColumnText()), Localization.StringTable.LazyString2007(), CallType.Let, Val(Trim(Me.DgMain.Item(Localization.StringTable.StringAt32818(), gridRow).Value)))
                    End If
                    If Len(Me.DgMain.Item(Localization.StringTable.StringAt32885(), gridRow).Value) > 0 Then
                        CallByName(sheet.Cells(rowIndex, Localization.StringTable.CachedString700()), Localization.StringTable.LazyString2007(), CallType.Let, Val(Trim(Me.DgMain.Item(Localization.StringTable.StringAt32885(), gridRow).Value)))
                    End If
                    ' DetailRadioButton adds three more columns. In the third layout with Detail
                    ' unchecked, only the first three columns are filled.
                    If Me.DetailRadioButton.Checked = True Then
                        CallByName(sheet.Cells(rowIndex, Localization.StringTable.LazyString2010()), Localization.StringTable.LazyString2007(), CallType.Let, Me.DgMain.Item(Localization.StringTable.StringAt32819(), gridRow).Value)
                        If Len(Me.DgMain.Item(Localization.StringTable.StringAt32820(), gridRow).Value) > 0 Then
                            CallByName(sheet.Cells(rowIndex, Localization.StringTable.CachedText1434()), Localization.StringTable.LazyString2007(), CallType.Let, Val(Trim(Me.DgMain.Item(Localization.StringTable.StringAt32820(), gridRow).Value)))
                        End If
                        If Len(Me.DgMain.Item(Localization.StringTable.GridColumnText6(), gridRow).Value) > 0 Then
                            CallByName(sheet.Cells(rowIndex, Localization.StringTable.CachedText1208()), Localization.StringTable.LazyString2007(), CallType.Let, Val(Trim(Me.DgMain.Item(Localization.StringTable.GridColumnText6(), gridRow).Value)))
                        End If
                    End If
                End If
                ' Advances one row per grid row, so output row = first data row + gridRow.
                rowIndex = rowIndex + 1
            Next
            ' Removes any earlier export first, so SaveAs does not run into an existing file at
            ' that path.
            If My.Computer.FileSystem.FileExists(DataHelpers.OutputFolder & Localization.StringTable.StringAt32869()) Then
                My.Computer.FileSystem.DeleteFile(DataHelpers.OutputFolder & Localization.StringTable.StringAt32869())
            End If
            sheet.SaveAs(DataHelpers.OutputFolder & Localization.StringTable.StringAt32869())
            ' The workbook is closed and Excel quit only after saving, so the file on disk is
            ' final before any tool is started.
            workbook.Close()
            excelApp.Quit()
            ' These two tests are on AltToolPath with spaces trimmed. The second is checked after
            ' EnsureDocumentPath returns, so it sees whatever AltToolPath holds at that point.
            If DataHelpers.AltToolPath.Trim = Localization.StringTable.ToolPathDefault() Then
                DataHelpers.EnsureDocumentPath()
            End If
            If DataHelpers.AltToolPath.Trim <> Localization.StringTable.ToolPathDefault() Then
                ' Starts the external tool with focus. Its argument is built from OutputFolder and
                ' StringAt32870, a different table entry from the StringAt32869 used for saving.
                Shell(DataHelpers.AltToolPath & Localization.StringTable.ToolArgumentText() & DataHelpers.OutputFolder & Localization.StringTable.StringAt32870(), AppWinStyle.NormalFocus)
            End If
        Catch ex As Exception
            ' Inside a Catch, VB fills Err from the caught exception, so this shows that
            ' exception's message. Any failure, from opening the template to starting the tool,
            ' ends up here.
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' DtTo is shown exactly when ChkUptoDate is checked and hidden otherwise.
    ''' </summary>
    Private Sub SyncControlVisibility(sender As Object, e As EventArgs)
        Me.DtTo.Visible = Me.ChkUptoDate.Checked
    End Sub
End Class
End Namespace
