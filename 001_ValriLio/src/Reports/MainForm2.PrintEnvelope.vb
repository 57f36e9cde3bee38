' Builds one Word document from a template: it fills template placeholders with database fields
' and stored settings, once per ticked row in the grid, saves the result to the output folder,
' then opens it with an external program. The template comes from one of four fixed names or, for
' any other choice, from a database lookup. The Word objects are kept in the form's _wordApp,
' _wordDocuments and _wordDocument fields. The database command and reader are the shared
' DataHelpers.DataConnection ones. The steps run in a fixed order: open the template, merge every
' row, save, close, then launch.
Imports App.Forms
Imports Localization

Namespace Reports
Partial Public Class MainForm2
    Inherits Form

    Private Function ExportToWord()
        ' Declared outside the Try so the save and launch steps after it still have the path when
        ' the merge fails partway.
        Dim outputPath As String = StringTable.DefaultText()
        Try
            Dim templateName As String = StringTable.DefaultText(), templatePath As String = StringTable.DefaultText()
            templatePath = DataHelpers.DataFolder & StringTable.CachedString18332() & templateName
            outputPath = DataHelpers.OutputFolder
            ' Indexes 0 to 3 pick fixed template file names under the data folder; any other
            ' index, including -1 for no selection, reads the name from the database.
            Select Case cboTemplate.SelectedIndex
                Case 0
                    templateName = StringTable.CachedString18333()
                Case 1
                    templateName = StringTable.CachedString18334()
                Case 2
                    templateName = StringTable.CachedString18335()
                Case 3
                    templateName = StringTable.CachedString18336()
                Case Else
                    templatePath = DataHelpers.CustomTemplateFolder
                    ' The query gets the numeric value of the code text after SafeSubstring; Val
                    ' reads leading digits only, so "12abc" gives 12 and text with no leading
                    ' digits gives 0.
                    templateName = DataHelpers.LookupScalar(DataHelpers.Accessor.Connection, StringTable.CachedString18337() & Val(ReportHelpers.SafeSubstring(txtTemplateCode.Text, 80, 0).Trim), True)
            End Select
            templatePath = templatePath & StringTable.GetString1043() & templateName
            ' The output file takes the template's file name, so each template has a single output
            ' file that is replaced on every run.
            outputPath = outputPath & StringTable.GetString1043() & templateName
            _wordApp = New Microsoft.Office.Interop.Word.ApplicationClass
            _wordDocuments = _wordApp.Documents
            _wordDocument = _wordDocuments.Open(templatePath)
            If chkUseText.Checked Then
                ' Plain-text mode replaces the whole document with the body text and skips the
                ' per-row merge, so grid selections have no effect.
                _wordDocument.Range.Text = txtBody.Text.Trim
            Else
                ' Copies the unfilled template to the clipboard before any replacement, so every
                ' later page can paste a copy that still holds its placeholders.
                _wordDocument.Range.Copy()
                Dim i As Integer = 0, pageCount As Integer = 0
                For i = 0 To dgvList.RowCount - 1 Step 1
                    ' A grid row is merged only if its selection cell is ticked; pageCount counts
                    ' the rows merged so far.
                    If dgvList.Item(colSelected.Name, i).Value Then
                        ' Each value starts as DefaultText, so a field whose checkbox is off, or
                        ' that is never read because the query failed, is written as DefaultText.
                        ' The inputter value comes from the note box and is the same on every
                        ' page.
                        Dim sCode As String = StringTable.DefaultText(), sAgentCode As String = StringTable.DefaultText(), sOrderID As String = StringTable.DefaultText(), sCompanyShortCode As String = StringTable.DefaultText(),
                            sAgentName As String = StringTable.DefaultText(), sAgentNameChi As String = StringTable.DefaultText(), sAgentCompanyChi As String = StringTable.DefaultText(), sInputtor As String = txtNote.Text.Trim,
                            sReceiver As String = StringTable.DefaultText(), sReceiverName As String = StringTable.DefaultText(), sReceiverTitle As String = StringTable.DefaultText(), sAgentSalute As String = StringTable.DefaultText(),
                            sReceiverAdd As String = StringTable.DefaultText(), sReceiverTel As String = StringTable.DefaultText(), sAdd As String = StringTable.DefaultText(), sSubject As String = StringTable.DefaultText()
                        Try
                            ' Fetches the one record for this row by appending the row's id cell
                            ' to the select text.
                            DataHelpers.DataConnection.Command = New OleDb.OleDbCommand(StringTable.SelectQueryText() & dgvList.Item(colId.Name, i).Value, DataHelpers.DataConnection.Connection)
                            DataHelpers.DataConnection.Reader = DataHelpers.DataConnection.Command.ExecuteReader
                            ' The result of Read is not checked; if no record matches, the next
                            ' field access throws, and the Catch below leaves the remaining values
                            ' as they were.
                            DataHelpers.DataConnection.Reader.Read()
                            If chkColumn1.Checked Then sCode = DataHelpers.DataConnection.Reader(StringTable.ColumnKey1())
                            If chkColumn2.Checked Then sAgentCode = DataHelpers.DataConnection.Reader(StringTable.GetString972())
                            If chkColumn3.Checked Then sAgentName = DataHelpers.DataConnection.Reader(StringTable.LazyString2236())
                            ' The bracketed part is added only when both fields are non-empty. For
                            ' example, values "A" and "B" give PrefixText & "B" & SuffixText, then
                            ' GetString1155 & "A". If the first is empty, only GetString1155 and
                            ' the empty field remain. IIf evaluates both branches, so both fields
                            ' are always read.
                            If chkColumn4.Checked Then sCompanyShortCode = IIf(DataHelpers.DataConnection.Reader(StringTable.ColumnKey2()).ToString.Trim <> StringTable.DefaultText() And DataHelpers.DataConnection.Reader(StringTable.LazyString2242()).ToString.Trim <> StringTable.DefaultText(), StringTable.PrefixText() & DataHelpers.DataConnection.Reader(StringTable.LazyString2242()) & StringTable.SuffixText(), StringTable.DefaultText()) & StringTable.GetString1155() & DataHelpers.DataConnection.Reader(StringTable.ColumnKey2())
                            ' JoinText goes between the parts only when both the existing text and
                            ' the new field are non-empty, so no separator is left hanging at
                            ' either end.
                            If chkColumn5.Checked Then sCompanyShortCode += IIf(sCompanyShortCode.Trim <> StringTable.DefaultText() And DataHelpers.DataConnection.Reader(StringTable.CachedText1478()).ToString.Trim <> StringTable.DefaultText(), StringTable.JoinText(), StringTable.DefaultText()) + DataHelpers.DataConnection.Reader(StringTable.CachedText1478()).ToString.Trim
                            If chkColumn6.Checked Then sAgentNameChi = DataHelpers.DataConnection.Reader(StringTable.ColumnKey3()).ToString.Trim
                            If chkColumn7.Checked Then sAgentCompanyChi = DataHelpers.DataConnection.Reader(StringTable.LazyString2286()).ToString.Trim
                            ' The next three lines join three field pairs. GetString9136 goes
                            ' between parts only after a non-empty part. The third pair adds its
                            ' second field, with CachedText1480 in front, only when both of its
                            ' fields are non-empty.
                            If chkColumn8.Checked Then sOrderID = Trim(DataHelpers.DataConnection.Reader(StringTable.ColumnKey4()).ToString.Trim & StringTable.GetString1155() & DataHelpers.DataConnection.Reader(StringTable.ColumnKey5()).ToString.Trim)
                            If chkColumn8.Checked Then sOrderID += IIf(sOrderID.Trim <> StringTable.DefaultText(), StringTable.GetString9136(), StringTable.DefaultText()) + Trim(DataHelpers.DataConnection.Reader(StringTable.ColumnKey6()).ToString.Trim & StringTable.GetString1155() & DataHelpers.DataConnection.Reader(StringTable.ColumnKey7()).ToString.Trim)
                            If chkColumn8.Checked Then sOrderID += IIf(sOrderID.Trim <> StringTable.DefaultText(), StringTable.GetString9136(), StringTable.DefaultText()) + Trim(DataHelpers.DataConnection.Reader(StringTable.ColumnKey8()).ToString.Trim & StringTable.GetString1155() & IIf(DataHelpers.DataConnection.Reader(StringTable.ColumnKey8()).ToString.Trim <> StringTable.DefaultText() And DataHelpers.DataConnection.Reader(StringTable.ColumnKey9()).ToString.Trim <> StringTable.DefaultText(), StringTable.CachedText1480() & DataHelpers.DataConnection.Reader(StringTable.ColumnKey9()).ToString, StringTable.DefaultText()))
                            ' The receiver values below are read whatever the checkboxes say.
                            sReceiver = Trim(DataHelpers.DataConnection.Reader(StringTable.ColumnKey4()).ToString.Trim & StringTable.GetString1155() & DataHelpers.DataConnection.Reader(StringTable.ColumnKey5()).ToString.Trim)
                            sReceiverName = DataHelpers.DataConnection.Reader(StringTable.ColumnKey6()).ToString.Trim
                            sReceiverTitle = DataHelpers.DataConnection.Reader(StringTable.ColumnKey7()).ToString.Trim
                            sAgentSalute = DataHelpers.DataConnection.Reader(StringTable.ColumnKey8()).ToString.Trim
                            sReceiverAdd = DataHelpers.DataConnection.Reader(StringTable.ColumnKey9()).ToString
                            sReceiverTel = DataHelpers.DataConnection.Reader(StringTable.ColumnKey10()).ToString
                            sAdd = IIf(DataHelpers.DataConnection.Reader(StringTable.ColumnKey2()).ToString.Trim <> StringTable.DefaultText() And DataHelpers.DataConnection.Reader(StringTable.LazyString2242()).ToString.Trim <> StringTable.DefaultText(), StringTable.PrefixText() & DataHelpers.DataConnection.Reader(StringTable.LazyString2242()) & StringTable.SuffixText(), StringTable.DefaultText()) & StringTable.GetString1155() & DataHelpers.DataConnection.Reader(StringTable.ColumnKey2())
                            sSubject = DataHelpers.DataConnection.Reader(StringTable.CachedText1478()).ToString.Trim
                            DataHelpers.DataConnection.Command.Dispose()
                            ' Closing here and in the Catch keeps the shared reader from staying
                            ' open into the next row's query.
                            DataHelpers.DataConnection.Reader.Close()
                        Catch
                            If DataHelpers.DataConnection.Reader IsNot Nothing AndAlso Not DataHelpers.DataConnection.Reader.IsClosed Then DataHelpers.DataConnection.Reader.Close()
                        End Try
                        Try
                            ' On the first merged row the template's own content becomes the page,
                            ' so nothing is pasted.
                            If pageCount = 0 Then
                                _wordDocument.Range.InsertParagraphBefore()
                            Else
                                Try
                                    ' Adds two empty paragraphs at the end, then puts a page break
                                    ' at the end of the third-to-last paragraph, so the new page
                                    ' starts after the previous page's content.
                                    _wordDocument.Range.InsertParagraphAfter()
                                    _wordDocument.Range.InsertParagraphAfter()
                                    Dim breakRange As Microsoft.Office.Interop.Word.Range = _wordDocument.Range.Paragraphs(_wordDocument.Range.Paragraphs.Count - 2).Range
                                    breakRange.Collapse(Microsoft.Office.Interop.Word.WdCollapseDirection.wdCollapseEnd)
                                    breakRange.InsertBreak(Microsoft.Office.Interop.Word.WdBreakType.wdPageBreak)
                                Catch
                                End Try
                                Try
                                    _wordDocument.Range.InsertParagraphAfter()
                                    ' Pastes the clipboard template into the second-to-last
                                    ' paragraph, giving the new page fresh placeholders. Paste or
                                    ' break errors are swallowed, so the replacements below still
                                    ' run.
                                    _wordDocument.Range.Paragraphs(_wordDocument.Range.Paragraphs.Count - 1).Range.Paste()
                                Catch
                                End Try
                            End If
                            ' Each call searches the whole document and replaces every match; the
                            ' final argument 2 is wdReplaceAll. This gives a per-page result only
                            ' because earlier pages have no placeholders left. Any placeholder a
                            ' page keeps is filled by a later row's values.
                            _wordDocument.Range.Find.Execute(StringTable.CachedString18338(), , , , , , , , , sCode, 2)
                            _wordDocument.Range.Find.Execute(StringTable.MarkerText1(), , , , , , , , , sAgentCode, 2)
                            _wordDocument.Range.Find.Execute(StringTable.GetCachedString8138(), , , , , , , , , sAgentName, 2)
                            _wordDocument.Range.Find.Execute(StringTable.MarkerText2(), , , , , , , , , sAgentCompanyChi, 2)
                            _wordDocument.Range.Find.Execute(StringTable.CachedString18339(), , , , , , , , , sCompanyShortCode, 2)
                            _wordDocument.Range.Find.Execute(StringTable.CachedString18340(), , , , , , , , , sAgentNameChi, 2)
                            _wordDocument.Range.Find.Execute(StringTable.CachedString18341(), , , , , , , , , sOrderID, 2)
                            _wordDocument.Range.Find.Execute(StringTable.CachedString18342(), , , , , , , , , sInputtor, 2)
                            _wordDocument.Range.Find.Execute(StringTable.CachedText1546(), , , , , , , , , sReceiver, 2)
                            _wordDocument.Range.Find.Execute(StringTable.CachedText1547(), , , , , , , , , sReceiverName, 2)
                            _wordDocument.Range.Find.Execute(StringTable.CachedText1548(), , , , , , , , , sReceiverTitle, 2)
                            _wordDocument.Range.Find.Execute(StringTable.CachedString18343(), , , , , , , , , sAgentSalute, 2)
                            _wordDocument.Range.Find.Execute(StringTable.CachedString18344(), , , , , , , , , sReceiverAdd, 2)
                            _wordDocument.Range.Find.Execute(StringTable.CachedString18345(), , , , , , , , , sReceiverTel, 2)
                            _wordDocument.Range.Find.Execute(StringTable.CachedString18346(), , , , , , , , , sAdd, 2)
                            _wordDocument.Range.Find.Execute(StringTable.CachedString18347(), , , , , , , , , sSubject, 2)
                            ' These placeholders are filled from stored settings, so every page
                            ' gets the same values.
                            _wordDocument.Range.Find.Execute(StringTable.CachedText1514(), , , , , , , , , DataHelpers.SettingsStore(DataHelpers.SettingKey1), 2)
                            _wordDocument.Range.Find.Execute(StringTable.CachedString18348(), , , , , , , , , DataHelpers.SettingsStore(DataHelpers.SettingKey2), 2)
                            _wordDocument.Range.Find.Execute(StringTable.CachedString18349(), , , , , , , , , DataHelpers.SettingsStore(DataHelpers.SettingKey3), 2)
                            _wordDocument.Range.Find.Execute(StringTable.CachedString18350(), , , , , , , , , DataHelpers.SettingsStore(DataHelpers.SettingKey4), 2)
                            _wordDocument.Range.Find.Execute(StringTable.CachedString18351(), , , , , , , , , DataHelpers.SettingsStore(DataHelpers.SettingKey5), 2)
                            _wordDocument.Range.Find.Execute(StringTable.CachedString18352(), , , , , , , , , DataHelpers.SettingsStore(DataHelpers.SettingKey6), 2)
                            _wordDocument.Range.Find.Execute(StringTable.CachedString18353(), , , , , , , , , DataHelpers.SettingsStore(DataHelpers.SettingKey7), 2)
                            _wordDocument.Range.Find.Execute(StringTable.CachedString18354(), , , , , , , , , DataHelpers.SettingsStore(DataHelpers.SettingKey8), 2)
                            _wordDocument.Range.Find.Execute(StringTable.CachedString18355(), , , , , , , , , DataHelpers.SettingsStore(DataHelpers.SettingKey9), 2)
                            _wordDocument.Range.Find.Execute(StringTable.CachedString18356(), , , , , , , , , DataHelpers.SettingsStore(DataHelpers.SettingKey10), 2)
                            _wordDocument.Range.Find.Execute(StringTable.CachedString18357(), , , , , , , , , DataHelpers.SettingsStore(DataHelpers.SettingKey11), 2)
                            _wordDocument.Range.Find.Execute(StringTable.CachedString18358(), , , , , , , , , DataHelpers.SettingsStore(DataHelpers.SettingKey12), 2)
                        Catch
                        End Try
                        ' Counts the row even if its query or replacements failed, so it still
                        ' gets its own page.
                        pageCount += 1
                    End If
                Next
                ' With no ticked rows, the template content is overwritten with DefaultText
                ' instead of being saved with its placeholders.
                If pageCount = 0 Then _wordDocument.Range.Text = StringTable.DefaultText()
            End If
        Catch
            ' Errors are only reported; the save step still runs, so a partly merged document can
            ' be saved.
            MsgBox(Err.Description)
        End Try
        Try
            ' Any file left by an earlier run is deleted before SaveAs writes the new document.
            If My.Computer.FileSystem.FileExists(outputPath) Then My.Computer.FileSystem.DeleteFile(outputPath)
            ' If the template never opened, this call fails and the Catch returns before the
            ' launch step.
            _wordDocument.SaveAs(outputPath)
            _wordDocument.Close()
            _wordDocument = Nothing
        Catch
            MsgBox(Err.Description)
            ' Both exits return True, so a caller cannot tell from the result whether the save
            ' worked.
            Return True
        End Try
        Try
            ' A blank converter path gets one attempt at being filled, then is checked again.
            If DataHelpers.ConverterPath.Trim = StringTable.DefaultText() Then DataHelpers.EnsureExecutablePath()
            If DataHelpers.ConverterPath.Trim <> StringTable.DefaultText() Then
                ' Launches the converter with focus and the output path embedded in its arguments;
                ' launch errors are swallowed.
                Shell(DataHelpers.ConverterPath & StringTable.ShellArgText() & outputPath & StringTable.LazyString1976(), AppWinStyle.NormalFocus)
            Else
                ' With no converter available, the user is shown the saved file's path instead.
                MsgBox(outputPath & StringTable.CachedString18359(), MsgBoxStyle.Information)
            End If
        Catch
        End Try
        Return True
    End Function
End Class
End Namespace
