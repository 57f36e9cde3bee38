' Runs whichever report or export is currently selected on the editor form, writes its output to a
' file and shows the result. It first stores the page length and shows the busy label and progress
' bar, then resets the shared ReportHelpers buffer, page number and line count. A Select Case on
' ReportHelpers.CurrentReportType then sets ReportHelpers.PrefixText, which later serves as the
' output file name, and calls the matching method on another form. The buffer then gets marker
' substitution, PrefixText gets a mode-dependent suffix, and the file is saved and, in HTML mode,
' opened in the browser. The busy UI is torn down at the end.
Imports DataEntry
Imports Localization

Namespace App.Forms
    Partial Public Class EditorForm
        Inherits Form

        ''' <summary>
        ''' Click-style handler that drives the whole run. Several branches stop early through Exit
        ''' Sub when a form's PrepareReport returns False. Those exits hide only the label and
        ''' progress bar, so the saving step, the browser step and the final panel reset below never
        ''' run for them.
        ''' </summary>
        Private Sub RunSelectedAction(sender As Object, e As EventArgs)
            ' A page length of 0 is treated as unset and 75 is written in its place. The next line
            ' reads Value back into ReportHelpers.MaxLinesPerPage, which the report methods called
            ' below can read.
            LinesPerPageBox.Text = IIf(LinesPerPageBox.Value = 0, 75, LinesPerPageBox.Value)
            ReportHelpers.MaxLinesPerPage = LinesPerPageBox.Value
            ' Settings are saved before any report code runs, so this happens even for runs that
            ' later exit early or throw.
            SaveSettings()
            ' The label is brought to the front and repainted with Refresh, which draws it at
            ' once. The report work that follows runs on this same thread, so without the forced
            ' repaint the label would not appear until the handler returns.
            GetModeLabel.BringToFront()
            GetModeLabel.Visible = True
            GetModeLabel.Refresh()
            ReportHelpers.MaxLinesPerPage = LinesPerPageBox.Value
            ' Preview selects IsEnabled = True and plain text selects False. When neither radio is
            ' checked, IsEnabled keeps its previous value.
            If PreviewModeRadio.Checked Then
                IsEnabled = True
            ElseIf PlainTextRadio.Checked Then
                IsEnabled = False
            End If
            ' The output folder is created if missing. Any failure is swallowed, so the run goes
            ' on, and a later save into a missing folder is left to fail inside its own Try.
            Try
                If Not My.Computer.FileSystem.DirectoryExists(DataHelpers.OutputFolder) Then My.Computer.FileSystem.CreateDirectory(DataHelpers.OutputFolder)
            Catch
            End Try
            ' The progress bar starts visible at 1 and is driven no further by this method until
            ' the final reset.
            GetLoadProgress.Visible = True
            GetLoadProgress.Value = 1
            ' The shared output state is reset before every run so the new report does not carry
            ' over the buffer, page count or line count the previous run left.
            ReportHelpers.OutputBuffer = StringTable.DefaultText()
            ReportHelpers.PageNumber = 1
            ReportHelpers.LineCount = 0
            ' An exception thrown by any report branch lands in the handler that shows a message
            ' box. Execution then continues to the suffix and save steps with whatever the buffer
            ' holds.
            Try
                ' Each branch usually assigns PrefixText first and then calls a form's report
                ' method. The branches that only call PrepareReport do not assign PrefixText in
                ' this method.
                Select Case ReportHelpers.CurrentReportType
                    Case ReportHelpers.Slot59
                        ReportHelpers.PrefixText = StringTable.LazyStringAt31991()
                        My.Forms.LedgerForm.PrintLedger()
                    Case ReportHelpers.Slot57
                        ReportHelpers.PrefixText = StringTable.LazyStringAt31992()
                        My.Forms.TrialBalanceForm.PrintReport()
                    Case ReportHelpers.Slot55
                        ReportHelpers.PrefixText = StringTable.LazyStringAt31993()
                        My.Forms.BalanceSheetForm.PrintReport()
                    Case ReportHelpers.Slot54
                        ReportHelpers.PrefixText = StringTable.LazyStringAt31994()
                        My.Forms.StockForm.PrintSummary()
                    Case ReportHelpers.Slot60
                        ReportHelpers.PrefixText = StringTable.LazyStringAt31995()
                        My.Forms.StockForm.PrintDetail()
                    Case ReportHelpers.Slot52
                        ReportHelpers.PrefixText = StringTable.GetCaptionText()
                        My.Forms.CashBookForm.PrintReport()
                    Case ReportHelpers.Slot50
                        ReportHelpers.PrefixText = StringTable.LazyStringAt31996()
                        My.Forms.BankBookForm.PrintReport()
                    Case ReportHelpers.Slot49
                        ReportHelpers.PrefixText = StringTable.LazyStringAt31997()
                        My.Forms.DayBookForm.PrintReport()
                    Case ReportHelpers.Slot48
                        ReportHelpers.PrefixText = StringTable.LazyStringAt31998()
                        My.Forms.SalesRegisterForm.PrintReport()
                    Case ReportHelpers.Slot53
                        ReportHelpers.PrefixText = StringTable.LazyStringAt31999()
                        AgingReport.SaveSnapshot()
                    Case ReportHelpers.Slot47
                        ReportHelpers.PrefixText = StringTable.LazyStringAt32000()
                        My.Forms.PurchaseRegisterForm.PrintReport()
                    Case ReportHelpers.Slot46
                        ' When PrepareReport returns False, the busy label and progress bar are
                        ' hidden and the handler exits before any file is written. The same
                        ' pattern repeats for every PrepareReport branch below.
                        If Not My.Forms.OutstandingForm.PrepareReport() Then
                            GetModeLabel.SendToBack()
                            GetModeLabel.Visible = False
                            GetLoadProgress.Visible = False
                            Exit Sub
                        End If
                    Case ReportHelpers.Slot45
                        If My.Forms.ReceivablesForm.PrepareReport() = False Then
                            GetModeLabel.SendToBack()
                            GetModeLabel.Visible = False
                            GetLoadProgress.Visible = False
                            Exit Sub
                        End If
                    ' Two report types share the payables report. Which one is active is left for
                    ' PayablesForm to read, if it needs to.
                    Case ReportHelpers.Slot44, ReportHelpers.Slot58
                        If Not My.Forms.PayablesForm.PrepareReport() Then
                            GetModeLabel.SendToBack()
                            GetModeLabel.Visible = False
                            GetLoadProgress.Visible = False
                            Exit Sub
                        End If
                    Case ReportHelpers.Slot43
                        ' This is the only PrepareReport branch that sets PrefixText before
                        ' calling it. The name is therefore already in place for the save step
                        ' when preparation succeeds.
                        ReportHelpers.PrefixText = StringTable.LazyStringAt32001()
                        If My.Forms.ProfitLossForm.PrepareReport() = False Then
                            GetModeLabel.SendToBack()
                            GetModeLabel.Visible = False
                            GetLoadProgress.Visible = False
                            Exit Sub
                        End If
                    Case ReportHelpers.Slot41
                        ' Checking HtmlModeRadio here forces HTML output for this report. That
                        ' choice picks the suffix appended to PrefixText after the Select and
                        ' enables the browser step at the end.
                        HtmlModeRadio.Checked = True
                        ReportHelpers.PrefixText = StringTable.LazyStringAt32002()
                        My.Forms.VoucherListForm.PrintReport()
                    Case ReportHelpers.Slot42
                        HtmlModeRadio.Checked = True
                        ReportHelpers.PrefixText = StringTable.LazyStringAt32003()
                        My.Forms.InvoiceListForm.PrintReport()
                    Case ReportHelpers.Slot40
                        ' With "all sections" checked, each of the nine section boxes is ticked
                        ' and ToggleSection(True) is called after each one. KeepExistingFile is
                        ' then set, so the save step writes only when no file of that name exists
                        ' yet. Nothing in this method sets KeepExistingFile back to False.
                        If My.Forms.OptionsReportForm.AllSectionsCheck.Checked Then
                            ReportHelpers.PrefixText = StringTable.LazyStringAt32004()
                            My.Forms.OptionsReportForm.SectionCheck1.Checked = True
                            My.Forms.OptionsReportForm.ToggleSection(True)
                            My.Forms.OptionsReportForm.SectionCheck2.Checked = True
                            My.Forms.OptionsReportForm.ToggleSection(True)
                            My.Forms.OptionsReportForm.SectionCheck3.Checked = True
                            My.Forms.OptionsReportForm.ToggleSection(True)
                            My.Forms.OptionsReportForm.SectionCheck4.Checked = True
                            My.Forms.OptionsReportForm.ToggleSection(True)
                            My.Forms.OptionsReportForm.SectionCheck5.Checked = True
                            My.Forms.OptionsReportForm.ToggleSection(True)
                            My.Forms.OptionsReportForm.SectionCheck6.Checked = True
                            My.Forms.OptionsReportForm.ToggleSection(True)
                            My.Forms.OptionsReportForm.SectionCheck7.Checked = True
                            My.Forms.OptionsReportForm.ToggleSection(True)
                            My.Forms.OptionsReportForm.SectionCheck8.Checked = True
                            My.Forms.OptionsReportForm.ToggleSection(True)
                            My.Forms.OptionsReportForm.SectionCheck9.Checked = True
                            My.Forms.OptionsReportForm.ToggleSection(True)
                            My.Forms.OptionsReportForm.AllSectionsCheck.Checked = True
                            KeepExistingFile = True
                        Else
                            ' With "all sections" unchecked, a different name is used and
                            ' ToggleSection(False) is called once, leaving the individual section
                            ' boxes as the user set them.
                            ReportHelpers.PrefixText = StringTable.CachedStringAt18988()
                            My.Forms.OptionsReportForm.ToggleSection(False)
                        End If
                    Case ReportHelpers.Slot39
                        If Not My.Forms.TaxSummaryForm.PrepareReport() Then
                            GetModeLabel.SendToBack()
                            GetModeLabel.Visible = False
                            GetLoadProgress.Visible = False
                            Exit Sub
                        End If
                    Case ReportHelpers.Slot38
                        If Not My.Forms.AuditTrailForm.PrepareReport() Then
                            GetModeLabel.SendToBack()
                            GetModeLabel.Visible = False
                            GetLoadProgress.Visible = False
                            Exit Sub
                        End If
                    Case ReportHelpers.Slot36
                        If Not My.Forms.DocumentExportForm.PrepareReport() Then
                            GetModeLabel.SendToBack()
                            GetModeLabel.Visible = False
                            GetLoadProgress.Visible = False
                            Exit Sub
                        End If
                    Case ReportHelpers.Slot37
                        If My.Forms.ReminderForm.PrepareReport() = False Then
                            GetModeLabel.SendToBack()
                            GetModeLabel.Visible = False
                            GetLoadProgress.Visible = False
                            Exit Sub
                        End If
                    Case ReportHelpers.Slot33
                        ' The name is built from three parts, and the middle part depends on
                        ' whether StockForm.ViewMode equals Choice33. IIf evaluates both string
                        ' calls before choosing one.
                        ReportHelpers.PrefixText = StringTable.GetPrefixStart() & IIf(My.Forms.StockForm.ViewMode = BalanceTools.Choice33, StringTable.LazyStringAt32005(), StringTable.CachedText1276()) & StringTable.GetCachedString11331()
                        My.Forms.StockForm.PrintByMode()
                    Case ReportHelpers.Slot34
                        ReportHelpers.PrefixText = StringTable.LazyStringAt32006()
                        ' ViewMode is forced to Choice35 before PrintFiltered runs. The form keeps
                        ' that mode after the run, so a later Slot33 run would take the
                        ' non-Choice33 middle part unless the mode is changed again.
                        My.Forms.StockForm.ViewMode = CInt(BalanceTools.Choice35)
                        My.Forms.StockForm.PrintFiltered()
                    Case ReportHelpers.Slot31
                        HtmlModeRadio.Checked = True
                        ReportHelpers.PrefixText = StringTable.LazyStringAt32007()
                        If My.Forms.LabelPrintForm.PrepareReport() = False Then
                            GetModeLabel.SendToBack()
                            GetModeLabel.Visible = False
                            GetLoadProgress.Visible = False
                            Exit Sub
                        End If
                    Case ReportHelpers.Slot30
                        HtmlModeRadio.Checked = True
                        ReportHelpers.PrefixText = StringTable.LazyStringAt32008()
                        My.Forms.ItemListForm.PrintReport()
                    Case ReportHelpers.Slot29
                        HtmlModeRadio.Checked = True
                        ReportHelpers.PrefixText = StringTable.LazyStringAt32009()
                        ReportBuilder.RunReport()
                    Case ReportHelpers.Slot28
                        HtmlModeRadio.Checked = True
                        ReportHelpers.PrefixText = StringTable.LazyStringAt32010()
                        My.Forms.PartyListForm.PrintReport()
                    Case ReportHelpers.Slot56
                        HtmlModeRadio.Checked = True
                        ReportHelpers.PrefixText = StringTable.LazyStringAt32011()
                        My.Forms.AddressBookForm.PrintReport()
                    Case ReportHelpers.Slot27
                        ReportHelpers.PrefixText = StringTable.LazyStringAt32012()
                        HtmlModeRadio.Checked = True
                        My.Forms.StatementForm.PrintStatement(True)
                    Case ReportHelpers.Slot2
                        HtmlModeRadio.Checked = True
                        ReportHelpers.PrefixText = StringTable.LazyStringAt32013()
                        ' For notes, nothing is printed. OutputBuffer is replaced outright with
                        ' the notes text, discarding the empty buffer set up before the Select.
                        ReportHelpers.OutputBuffer = My.Forms.NotesForm.GetNotesText()
                    Case ReportHelpers.TaggedFormSlot
                        ReportHelpers.PrefixText = StringTable.CachedText1464()
                        ' The template to load is read from TemplateForm.Tag, converted with CStr.
                        My.Forms.TemplateForm.LoadTemplate(CStr(My.Forms.TemplateForm.Tag))
                    Case ReportHelpers.Slot21
                        ' Choice01 on TemplateForm.PrintMode selects the first name and any other
                        ' mode the second. The receipt branch below follows the same rule using
                        ' ReceiptForm.PrintMode.
                        ReportHelpers.PrefixText = IIf(My.Forms.TemplateForm.PrintMode = BalanceTools.Choice01, StringTable.LazyStringAt32014(), StringTable.LazyStringAt32015())
                        My.Forms.TemplateForm.PrintReport()
                    Case ReportHelpers.Slot20
                        ReportHelpers.PrefixText = IIf(My.Forms.ReceiptForm.PrintMode = BalanceTools.Choice01, StringTable.LazyStringAt32016(), StringTable.LazyStringAt32017())
                        My.Forms.ReceiptForm.PrintReport()
                    ' Document output first stores two yes/no flags in the database, each inside
                    ' its own Try, so a failing header update neither blocks the previous-balance
                    ' update nor stops the export. The header flag is written only when
                    ' HeaderOptionCheck is ticked and RecordValues(ModeIndex) is not 38.
                    Case ReportHelpers.Slot4, ReportHelpers.Slot61
                        Try
                            If My.Forms.DocumentExportForm.HeaderOptionCheck.Checked Then
                                If ImportModule.RecordValues(ImportModule.ModeIndex) <> 38 Then
                                    ' The checkbox picks one of two StringTable values. That value
                                    ' is kept in DataHelpers.TargetObject and also inserted into
                                    ' the statement text on the next line.
                                    DataHelpers.TargetObject(DataHelpers.HeaderFlagIndex) = IIf(GetHfPgUnitPrnCheckBox.Checked, StringTable.GetString1018(), StringTable.GetString1102())
                                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LazyStringAt32018() & DataHelpers.TargetObject(DataHelpers.HeaderFlagIndex) & StringTable.GetString1059(), False, True, StringTable.DefaultText())
                                End If
                            End If
                        Catch
                        End Try
                        Try
                            DataHelpers.TargetObject(DataHelpers.PrevBalanceFlagIndex) = IIf(GetPrevBalCheckBox.Checked, StringTable.GetString1018(), StringTable.GetString1102())
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LazyStringAt32019() & DataHelpers.TargetObject(DataHelpers.PrevBalanceFlagIndex) & StringTable.GetString1059(), False, True, StringTable.DefaultText())
                        Catch
                        End Try

                        ' The name is stamped with the current date and time. The parts are joined
                        ' by CachedText1435 without zero padding, so month 3 and minute 5 appear
                        ' as "3" and "5", not "03" and "05".
                        ReportHelpers.PrefixText = StringTable.LazyStringAt32020() & Now.Year & StringTable.CachedText1435() & Now.Month & StringTable.CachedText1435() & Now.Day & StringTable.CachedText1435() & Now.Hour & StringTable.CachedText1435() & Now.Minute & StringTable.CachedText1435() & Now.Second

                        ' Three exclusive routes are tried in order. A visible DocumentExportForm
                        ' exports, and a False result aborts the run. Otherwise a visible
                        ' AttachmentForm exports an attachment under its own name. Otherwise the
                        ' radios choose between Word export and building a statement.
                        If My.Forms.DocumentExportForm.Visible Then
                            If My.Forms.DocumentExportForm.ExportDocument(True) = False Then
                                GetModeLabel.SendToBack()
                                GetModeLabel.Visible = False
                                GetLoadProgress.Visible = False
                                Exit Sub
                            End If
                        ElseIf My.Forms.AttachmentForm.Visible Then
                            ReportHelpers.PrefixText = StringTable.LazyStringAt32021()
                            My.Forms.DocumentExportForm.ExportAttachment(True)
                        Else
                            If CheckRadio.Checked Or SecondCheckRadio.Checked Then
                                ' Merging is requested only when MergeDocuments is set, the report
                                ' type is Slot4 rather than Slot61, and SecondCheckRadio is
                                ' checked. In every other Word case the third argument is False.
                                If MergeDocuments And ReportHelpers.CurrentReportType = ReportHelpers.Slot4 And SecondCheckRadio.Checked Then
                                    WordDocumentState.RunWordExport(True, SecondCheckRadio.Checked, True)
                                Else
                                    WordDocumentState.RunWordExport(True, SecondCheckRadio.Checked, False)
                                End If
                            Else
                                My.Forms.StatementForm.BuildStatement(True)
                            End If
                        End If
                    Case ReportHelpers.Slot5
                        ReportHelpers.PrefixText = StringTable.LazyStringAt32022()
                        My.Forms.ChartOfAccountsForm.PrintReport()
                    Case ReportHelpers.Slot6
                        ' The name depends on whether AgeingForm's current view equals its
                        ' SummaryView value.
                        ReportHelpers.PrefixText = IIf(My.Forms.AgeingForm.CurrentView = My.Forms.AgeingForm.SummaryView, StringTable.GetString11727(), StringTable.CachedString793())
                        My.Forms.AgeingForm.PrintReport()
                    Case ReportHelpers.Slot8
                        ReportHelpers.PrefixText = StringTable.LazyStringAt32023()
                        My.Forms.GroupReportForm.PrintSummary()
                    Case ReportHelpers.Slot7
                        ReportHelpers.PrefixText = StringTable.LazyStringAt32024()
                        My.Forms.GroupReportForm.PrintDetail()
                    Case ReportHelpers.Slot9
                        ReportHelpers.PrefixText = StringTable.LookupString28653()
                        ' When the account picker is open, the opening and closing options are
                        ' cleared and the ledger is printed for the picked account. Otherwise -1
                        ' is passed, and how the ledger form treats -1 is decided there.
                        If My.Forms.AccountPickerForm.Visible Then
                            My.Forms.LedgerForm.IncludeOpeningCheck.Checked = False
                            My.Forms.LedgerForm.IncludeClosingCheck.Checked = False
                            My.Forms.LedgerForm.PrintLedgerFor(My.Forms.AccountPickerForm.SelectedAccountId)
                        Else
                            My.Forms.LedgerForm.PrintLedgerFor(-1)
                        End If
                    Case ReportHelpers.Slot10
                        ' This uses the same Choice33 name rule as the stock branch above, but
                        ' without the GetPrefixStart part in front.
                        ReportHelpers.PrefixText = IIf(My.Forms.InventoryForm.ViewMode = BalanceTools.Choice33, StringTable.LazyStringAt32005(), StringTable.CachedText1276()) & StringTable.GetCachedString11331()
                        My.Forms.InventoryForm.PrintByMode()
                    Case ReportHelpers.Slot11
                        ReportHelpers.PrefixText = StringTable.LazyStringAt32025()
                        ' As in the stock branch, the view mode is forced to Choice35 before
                        ' printing and stays set afterwards.
                        My.Forms.InventoryForm.ViewMode = CInt(BalanceTools.Choice35)
                        My.Forms.InventoryForm.PrintReport()
                    Case ReportHelpers.Slot12
                        ReportHelpers.PrefixText = IIf(My.Forms.PriceListForm.ViewMode = BalanceTools.Choice33, StringTable.LazyStringAt32005(), StringTable.CachedText1276()) & StringTable.LazyStringAt32026()
                        My.Forms.PriceListForm.PrintReport()
                    Case ReportHelpers.Slot13
                        ReportHelpers.PrefixText = IIf(My.Forms.BudgetForm.ViewMode = BalanceTools.Choice33, StringTable.LazyStringAt32005(), StringTable.CachedText1276()) & StringTable.LazyStringAt32027()
                        My.Forms.BudgetForm.PrintReport()
                    Case ReportHelpers.Slot14
                        ' A three-way choice on InterestForm.CalcMode: SimpleMode gets the first
                        ' text, CompoundMode the second, and any other value the third.
                        ReportHelpers.PrefixText = IIf(My.Forms.InterestForm.CalcMode = My.Forms.InterestForm.SimpleMode, StringTable.FirstChoiceText(), IIf(My.Forms.InterestForm.CalcMode = My.Forms.InterestForm.CompoundMode, StringTable.SecondChoiceText(), StringTable.ThirdChoiceText()))
                        My.Forms.InterestForm.PrintReport()
                    Case ReportHelpers.Slot15
                        ReportHelpers.PrefixText = StringTable.LazyStringAt32028()
                        My.Forms.DepreciationForm.PrintReport()
                    Case ReportHelpers.Slot16
                        ReportHelpers.PrefixText = StringTable.LazyStringAt32029()
                        My.Forms.PayrollForm.PrintReport()
                    Case ReportHelpers.Slot17
                        ReportHelpers.PrefixText = StringTable.LazyStringAt32030()
                        My.Forms.AttendanceForm.PrintReport()
                    Case ReportHelpers.Slot18
                        ReportHelpers.PrefixText = StringTable.LazyStringAt32031()
                        My.Forms.ChequeRegisterForm.PrintReport()
                    Case ReportHelpers.AuxiliarySlot
                        ReportHelpers.PrefixText = StringTable.LazyStringAt32032()
                        My.Forms.ReconciliationForm.PrintReport()
                    Case ReportHelpers.Slot22
                        ReportHelpers.PrefixText = StringTable.LazyStringAt32033()
                        My.Forms.ContactsForm.PrintReport()
                    Case ReportHelpers.Slot23
                        HtmlModeRadio.Checked = True
                        ReportHelpers.PrefixText = StringTable.LazyStringAt32034()
                        My.Forms.SummaryForm.PrintReport()
                    Case ReportHelpers.Slot11
                        ReportHelpers.PrefixText = StringTable.LazyStringAt32025()
                        My.Forms.InventoryForm.PrintReport()
                    ' These last three types all call InventoryForm.PrintReport in HTML mode and
                    ' differ only in the file name. They do not set ViewMode, so the form prints
                    ' in whatever mode it already holds.
                    Case ReportHelpers.Slot24
                        ReportHelpers.PrefixText = StringTable.LazyStringAt32035()
                        HtmlModeRadio.Checked = True
                        My.Forms.InventoryForm.PrintReport()
                    Case ReportHelpers.Slot25
                        ReportHelpers.PrefixText = StringTable.LazyStringAt32036()
                        HtmlModeRadio.Checked = True
                        My.Forms.InventoryForm.PrintReport()
                    Case ReportHelpers.Slot26
                        ReportHelpers.PrefixText = StringTable.LazyStringAt32037()
                        HtmlModeRadio.Checked = True
                        My.Forms.InventoryForm.PrintReport()
                End Select
                ' Post-processing looks for a marker string in the buffer. An exception here is
                ' swallowed on its own, so it does not reach the message box, and saving still
                ' proceeds.
                Try
                    If ReportHelpers.OutputBuffer.IndexOf(StringTable.GetCachedString8034()) > -1 Then
                        Dim fileFound As Boolean = False
                        ' The marker is replaced with the path from RecordValues(PathIndex) only
                        ' when that path is non-empty and the file exists there.
                        If ImportModule.RecordValues(ImportModule.PathIndex) <> StringTable.DefaultText() Then
                            If My.Computer.FileSystem.FileExists(ImportModule.RecordValues(ImportModule.PathIndex)) Then fileFound = True
                        End If
                        If fileFound Then
                            ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.GetCachedString8034(), ImportModule.RecordValues(ImportModule.PathIndex))
                        Else
                            ' Without a usable file, the buffer is split around two other marker
                            ' strings. When element 1 of the result is not Nothing, the buffer is
                            ' rebuilt from elements 2 and 3 alone, dropping whatever the split
                            ' placed in the other elements.
                            Dim parts() As Object = DataHelpers.SplitByMarkers(StringTable.GetCachedString8035(), StringTable.GetCachedString8036(), ReportHelpers.OutputBuffer)
                            If Not IsNothing(parts(1)) Then ReportHelpers.OutputBuffer = parts(2) & parts(3)
                        End If
                    End If
                Catch ex As Exception

                End Try
            Catch ex As Exception
                ' The error text is shown with PrefixText in the title, so the user can tell which
                ' report failed. The method does not stop here.
                MsgBox(Err.Description, MsgBoxStyle.Critical, StringTable.LazyStringAt32038() & ReportHelpers.PrefixText)
            End Try


            ' The suffix is appended only when PrefixText does not already contain CachedText1457,
            ' so a name that already carries it is left as is. The first checked radio decides the
            ' suffix, in the order HTML, CheckRadio, SecondCheckRadio, and otherwise a default.
            ReportHelpers.PrefixText &= IIf(ReportHelpers.PrefixText.IndexOf(StringTable.CachedText1457()) = -1,
                          IIf(HtmlModeRadio.Checked,
                              StringTable.GetString5849(),
                              IIf(CheckRadio.Checked,
                                  StringTable.LookupString15225(),
                                  IIf(SecondCheckRadio.Checked,
                                      StringTable.GetCachedString2906(),
                                      StringTable.LazyStringAt32039()))), StringTable.DefaultText())
            ' A blank or whitespace-only output folder falls back to DataHelpers.ArchiveRoot. This
            ' happens only after the folder-creation attempt made at the start of the run.
            If DataHelpers.OutputFolder.Trim() = StringTable.DefaultText() Then DataHelpers.OutputFolder = DataHelpers.ArchiveRoot


            ' No text file is saved when either Word-style radio is checked. Those runs leave
            ' their output to the Word export call made in the document branch.
            If Not (CheckRadio.Checked Or SecondCheckRadio.Checked) Then

                Try


                    ' With KeepExistingFile set, an existing file at OutputFolder, GetString1043
                    ' and PrefixText joined together is left untouched, and nothing is written.
                    If KeepExistingFile Then

                        If Not My.Computer.FileSystem.FileExists(DataHelpers.OutputFolder & StringTable.GetString1043() & ReportHelpers.PrefixText) Then
                            ' When the first save returns False, the HTML suffix inside the name
                            ' is swapped for LazyStringAt32040 and the save is tried once more.
                            ' The second result is not checked, and the changed name stays in
                            ' PrefixText for the browser step.
                            If (Not SaveTextFile(DataHelpers.OutputFolder, ReportHelpers.PrefixText, StringTable.DefaultText())) Then
                                ReportHelpers.PrefixText = ReportHelpers.PrefixText.Replace(StringTable.GetString5849(), StringTable.LazyStringAt32040())
                                SaveTextFile(DataHelpers.OutputFolder, ReportHelpers.PrefixText, StringTable.DefaultText())
                            End If

                        End If

                    Else
                        ' This is the same save-and-retry sequence, used when existing files may
                        ' be overwritten.
                        If (Not SaveTextFile(DataHelpers.OutputFolder, ReportHelpers.PrefixText, StringTable.DefaultText())) Then
                            ReportHelpers.PrefixText = ReportHelpers.PrefixText.Replace(StringTable.GetString5849(), StringTable.LazyStringAt32040())
                            SaveTextFile(DataHelpers.OutputFolder, ReportHelpers.PrefixText, StringTable.DefaultText())

                        End If

                    End If
                Catch
                End Try
            End If

            If HtmlModeRadio.Checked Then
                ' The name is uppercased before the existence check. This assumes the file system
                ' compares names without regard to case, which holds for the usual Windows file
                ' systems.
                ReportHelpers.PrefixText = UCase(ReportHelpers.PrefixText)
                ' The browser opens the file only when the name contains one of two strings and
                ' the file actually exists. Otherwise the browser is hidden and the form switches
                ' back to plain text, undoing any HTML mode forced by a branch above.
                If Not ReportHelpers.PrefixText.IndexOf(StringTable.CachedText1499()) = -1 Or
                    Not ReportHelpers.PrefixText.IndexOf(StringTable.LazyStringAt32041()) = -1 Then

                    If My.Computer.FileSystem.FileExists(DataHelpers.OutputFolder & StringTable.GetString1043() & ReportHelpers.PrefixText) Then
                        BrowserView.Navigate(DataHelpers.OutputFolder & StringTable.GetString1043() & ReportHelpers.PrefixText)
                    End If
                Else
                    BrowserHost.Visible = False
                    IsEnabled = False
                    PlainTextRadio.Checked = True
                End If
            End If

            ' Setting the bar to its maximum and then to 0 leaves it empty and hidden, ready for
            ' the next run.
            GetLoadProgress.Visible = False
            GetLoadProgress.Value = GetLoadProgress.Maximum
            GetLoadProgress.Value = 0
            GetLoadProgress.SendToBack()
            GetModeLabel.Visible = False
            ' The text host is always shown at the end, even just after a browser navigation. The
            ' browser host is hidden on both routes.
            SecondOptionPanel.Visible = False
            BrowserHost.Visible = False
            TextHost.Visible = True
            TextHost.BringToFront()
            ' In the Word-style modes these option controls stay hidden after the run.
            If CheckRadio.Checked Or SecondCheckRadio.Checked Then
                GetOptionEight.Visible = False
                ClickRadio.Visible = False
                GetModeCombo.Visible = False
            End If
            ' The file-type list is refreshed last, after any file written above already exists,
            ' and focus returns to GetOptionSeven.
            PopulateFileTypeList()
            GetOptionSeven.Focus()
        End Sub

    End Class
End Namespace
