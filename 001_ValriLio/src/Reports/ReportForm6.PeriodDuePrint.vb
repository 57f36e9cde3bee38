' Drives a report form's period selection and its export. The event handlers choose which period
' controls are visible. For month, quarter and year choices they also fill the hidden start and
' end boxes ADt_MMMYYBERMIA and ADtto_MMMYYBERMIA from DataHelpers.RunCounter joined to fixed text
' pieces; the custom choice shows those boxes so dates can be typed instead. ExportReport builds a
' filter description from the checked options and dates, loads a template into
' ReportHelpers.OutputBuffer, and runs BuildReport on the current database, then again on the
' previous run's database when that option is checked. It finishes by handing the collected lists
' and totals to BuildReportText, whose result becomes the final OutputBuffer.
Imports App.Forms
Imports Localization

Namespace Reports
Partial Public Class ReportForm6
    Inherits Form

    Private Sub OnPeriodTypeChanged(sender As Object, e As EventArgs)
        ' The year option is shown only for period indexes 1, 2, 4 and 5 and is hidden for every
        ' other index.
        YearOptionControl.Visible = IIf(CbABERMIAYY.SelectedIndex = 1 Or CbABERMIAYY.SelectedIndex = 2 Or _
                                   CbABERMIAYY.SelectedIndex = 4 Or CbABERMIAYY.SelectedIndex = 5, True, False)
        ' The split option is changed only in mode 0 or ExpectedMode; in any other mode its
        ' visibility and check state are left as they were.
        If CurrentMode = 0 Or CurrentMode = ExpectedMode Then
            ChkSplitOption.Visible = IIf(CbABERMIAYY.SelectedIndex = 1, True, False)
            ' Clearing the check whenever index 1 is not selected means a hidden split option can
            ' never stay checked.
            If Not CbABERMIAYY.SelectedIndex = 1 Then
                ChkSplitOption.Checked = False
            End If
        End If
    End Sub

    Private Sub ApplyMonthPeriod(sender As Object, e As EventArgs)
        ' The month list is shown only while the month check box is checked, but the quarter list
        ' is always hidden here.
        If ChABERMIAMON.Checked Then
            Cb_MMMYYBERMIA.Visible = True
        End If
        Cb_kkMMBERMSN.Visible = False
        ' With no selection, index -1 would give month 3 (-1 + 4) with no carry, so the list is
        ' forced to its first entry first.
        If Cb_MMMYYBERMIA.SelectedIndex < 0 Then
            Cb_MMMYYBERMIA.SelectedIndex = 0
        End If
        ADt_MMMYYBERMIA.Visible = False
        ADtto_MMMYYBERMIA.Visible = False
        LbB_RangeBERMIA.Visible = False
        ' Index 0 to 8 map to months 4 to 12 (index + 4), and index 9 to 11 map to months 1 to 3
        ' (index - 8), with one added to RunCounter. For example, index 9 gives RunCounter + 1
        ' followed by "01". The result is padded to two digits before the fixed suffix.
        ADt_MMMYYBERMIA.SetDateInShowFormat(DataHelpers.RunCounter + IIf(Cb_MMMYYBERMIA.SelectedIndex > 8, 1, 0) & _
                        (Cb_MMMYYBERMIA.SelectedIndex + IIf(Cb_MMMYYBERMIA.SelectedIndex > 8, -8, 4)).ToString.PadLeft(2, "0") & _
                        StringTable.GetString4785, False)
        ' The end suffix depends on the month. Index 10 (month 2) picks between two texts by
        ' whether the prefix number is divisible by 4. Index 0, 2, 5 and 7 (months 4, 6, 9 and 11)
        ' share one text, and all other months use another.
        ADtto_MMMYYBERMIA.SetDateInShowFormat(DataHelpers.RunCounter + IIf(Cb_MMMYYBERMIA.SelectedIndex > 8, 1, 0) & _
                        (Cb_MMMYYBERMIA.SelectedIndex + IIf(Cb_MMMYYBERMIA.SelectedIndex > 8, -8, 4)).ToString.PadLeft(2, "0") & _
                        IIf(Cb_MMMYYBERMIA.SelectedIndex = 10, IIf((DataHelpers.RunCounter + IIf(Cb_MMMYYBERMIA.SelectedIndex > 8, 1, 0)) Mod 4 = 0, _
                            StringTable.LookupString17215, StringTable.GetString4047), IIf(Cb_MMMYYBERMIA.SelectedIndex = 0 Or Cb_MMMYYBERMIA.SelectedIndex = 2 Or _
                                                       Cb_MMMYYBERMIA.SelectedIndex = 5 Or Cb_MMMYYBERMIA.SelectedIndex = 7, StringTable.StringAt6565, StringTable.LookupString17216)), _
                                                       False)
    End Sub

    Private Sub ApplyQuarterPeriod(sender As Object, e As EventArgs)
        If ChABERMSN.Checked Then
            Cb_kkMMBERMSN.Visible = True
        End If
        Cb_MMMYYBERMIA.Visible = False
        If Cb_kkMMBERMSN.SelectedIndex < 0 Then
            Cb_kkMMBERMSN.SelectedIndex = 0
        End If
        ADt_MMMYYBERMIA.Visible = False
        ADtto_MMMYYBERMIA.Visible = False
        LbB_RangeBERMIA.Visible = False
        ' Index 3 is the only quarter whose prefix is RunCounter + 1; index 0 and any unlisted
        ' index fall through to the last text in each chain.
        ADt_MMMYYBERMIA.SetDateInShowFormat(DataHelpers.RunCounter + IIf(Cb_kkMMBERMSN.SelectedIndex = 3, 1, 0) & _
                        IIf(Cb_kkMMBERMSN.SelectedIndex = 1, StringTable.LookupString17217, IIf(Cb_kkMMBERMSN.SelectedIndex = 2, StringTable.LookupString17218, IIf(Cb_kkMMBERMSN.SelectedIndex = 3, StringTable.LookupString17219, StringTable.GetString4023))) _
                        , False)
        ADtto_MMMYYBERMIA.SetDateInShowFormat(DataHelpers.RunCounter + IIf(Cb_kkMMBERMSN.SelectedIndex = 3, 1, 0) & _
                        IIf(Cb_kkMMBERMSN.SelectedIndex = 1, StringTable.LookupString17220, IIf(Cb_kkMMBERMSN.SelectedIndex = 2, StringTable.LookupString17221, IIf(Cb_kkMMBERMSN.SelectedIndex = 3, StringTable.ResourceString14359, StringTable.LookupString17222))), _
                        False)
    End Sub

    Private Sub ApplyYearPeriod(sender As Object, e As EventArgs)
        Cb_MMMYYBERMIA.Visible = False
        Cb_kkMMBERMSN.Visible = False
        ADt_MMMYYBERMIA.Visible = False
        ADtto_MMMYYBERMIA.Visible = False
        LbB_RangeBERMIA.Visible = False
        ' The start text matches quarter index 0 and the end text with RunCounter + 1 matches
        ' quarter index 3, so the year spans those two quarters.
        ADt_MMMYYBERMIA.SetDateInShowFormat(DataHelpers.RunCounter & StringTable.GetString4023, False)
        ADtto_MMMYYBERMIA.SetDateInShowFormat(DataHelpers.RunCounter + 1 & StringTable.ResourceString14359, False)
    End Sub

    Private Sub ShowCustomDates(sender As Object, e As EventArgs)
        Cb_MMMYYBERMIA.Visible = False
        Cb_kkMMBERMSN.Visible = False
        ' Only the custom choice makes the date boxes and range label visible; the other period
        ' handlers hide them and fill them in code.
        ADt_MMMYYBERMIA.Visible = True
        ADtto_MMMYYBERMIA.Visible = True
        LbB_RangeBERMIA.Visible = True
        ADt_MMMYYBERMIA.Focus()
    End Sub

    Private Sub HandleKeyDown(sender As Object, e As KeyEventArgs)
        DataHelpers.HandleKeyNavigation(sender, e.KeyCode)
    End Sub

    Private Sub UpdateOptionControls(sender As Object, e As EventArgs)
        ' Both name controls always follow the check box, so they are shown and hidden together.
        AbtNBERMSNBLG.Visible = ChkShowNameFields.Checked
        LbB_BlgNameNG.Visible = ChkShowNameFields.Checked
    End Sub

    ''' <summary>
    ''' rows, items and totals are passed ByRef, and all three are replaced with new, empty
    ''' containers before returning, so the caller's variables are reset whether rendering succeeded
    ''' or not.
    ''' </summary>
    Private Function BuildReportText(ByRef rows As ArrayList, ByRef items As ArrayList, ByRef totals() As Double, title As String) As String
        Dim result As String = StringTable.EmptyText
        Try
            ' With no rows nothing is rendered, the result stays empty, and the replacements below
            ' are skipped.
            If rows.Count > 0 Then
                ' The first entry is the rows list itself, followed by the column texts; this
                ' array becomes the table entry added to items.
                Dim columns As Object() = New Object() {rows, StringTable.GetString8914, StringTable.GetString8915, StringTable.GetString8916, StringTable.GetString8917, StringTable.GetString8918, StringTable.GetString8919, StringTable.LookupString18648, StringTable.GetCachedString8148, StringTable.LookupString18649}
                items.Add(New Object() {StringTable.TableHeaderKey, columns})
                ' totals holds exactly four values (indexes 0 to 3), and each one is added as its
                ' own labelled item after the table entry.
                items.Add(New Object() {StringTable.GetString8920, totals(0)})
                items.Add(New Object() {StringTable.GetString8921, totals(1)})
                items.Add(New Object() {StringTable.GetString8922, totals(2)})
                items.Add(New Object() {StringTable.LookupString18650, totals(3)})
                result = ReportHelpers.RenderTableList(items, title)
            End If

            ' Each marker text is removed from the rendered output in turn; the replacements run
            ' only on a non-empty result.
            If Not result = StringTable.EmptyText Then
                result = result.Replace(StringTable.GetCachedString8046, StringTable.EmptyText)

                result = result.Replace(StringTable.GetCachedString8047, StringTable.EmptyText)

                result = result.Replace(StringTable.GetCachedString8041, StringTable.EmptyText)

                result = result.Replace(StringTable.GetCachedString8042, StringTable.EmptyText)

                result = result.Replace(StringTable.GetCachedString8044, StringTable.EmptyText)

                result = result.Replace(StringTable.GetCachedString8045, StringTable.EmptyText)

                result = result.Replace(StringTable.GetString5820, StringTable.EmptyText)

                result = result.Replace(StringTable.GetString5821, StringTable.EmptyText)
            End If

        Catch

        End Try
        items = New ArrayList
        rows = New ArrayList
        ' New Double(3) creates four zeros, matching the four totals read above.
        totals = New Double(3) {}
        Return result
    End Function


    Public Function ExportReport() As Boolean
        Dim reportText As String = StringTable.EmptyText
        ' Clearing the buffer first means a failure before the template is loaded leaves it empty
        ' rather than holding an earlier export.
        ReportHelpers.OutputBuffer = StringTable.EmptyText
        Dim rowList As New ArrayList
        Dim itemList As New ArrayList
        Dim tempText As String = StringTable.EmptyText
        Dim extraText As String = StringTable.EmptyText

        Try
            Dim filterText As String = StringTable.EmptyText
            Dim noteText As String = StringTable.EmptyText

            Dim totals() As Double = New Double(3) {}

            If ChABERMSNTEG.Checked Then
                filterText += StringTable.LookupString18651 & AbBERMNTEG.HelpValues(AbBERMNTEG.HelpValues.Length - 1)
            End If

            If ChBERMSNBLG.Checked Then
                ' Slot 0 stays unused, so names are stored from index 1, and each selected row
                ' grows the array by one through ReDim Preserve.
                Dim selectedNames As Object() = New Object(0) {}
                Try
                    Dim nextIndex As Integer = 1
                    For rowIndex As Integer = 0 To DGV_BighanaKiris.RowCount - 1
                        ' A failure while collecting or appending names is passed to the outer
                        ' handler, so the export stops.
                        If DGV_BighanaKiris(ChBlgSec.Name, rowIndex).Value Then
                            ReDim Preserve selectedNames(nextIndex)
                            selectedNames(nextIndex) = DGV_BighanaKiris(TxtBlgName.Name, rowIndex).Value
                            nextIndex += 1
                        End If
                    Next

                    ' A length above 1 means at least one name was selected. The separator goes
                    ' between names only; for example, two names give length 3 and produce name1,
                    ' separator, name2, then the closing text.
                    If selectedNames.Length > 1 Then
                        filterText += StringTable.LookupString18652
                        For nameIndex As Integer = 1 To selectedNames.Length - 1
                            filterText += selectedNames(nameIndex).ToString & IIf(nameIndex < selectedNames.Length - 1, StringTable.GetString1076, StringTable.EmptyText)
                        Next
                        filterText += StringTable.ClosingText
                    End If
                Catch
                    Throw
                End Try
            End If

            ' Each date adds its label and saved-format value only when the box is not blank.
            If Not ADt_YYBERMSN.IsBlankDate Then
                filterText += StringTable.CachedString18230 & ADt_YYBERMSN.SetDateInSaveFormat
            End If

            If Not ADt_EndDateFilter.IsBlankDate Then
                filterText += StringTable.CachedString18231 & ADt_EndDateFilter.SetDateInSaveFormat
            End If

            If Not ADt_TaxBerim.IsBlankDate Then
                filterText += StringTable.StringAt7240 & ADt_TaxBerim.SetDateInSaveFormat
            End If

            If Not ADt_EntCrtDt.IsBlankDate Then
                filterText += StringTable.LookupString18653 & ADt_EntCrtDt.SetDateInSaveFormat
            End If

            ReportHelpers.OutputBuffer = App.Forms2.FileHelper.FileSystem.ReadAllText(DataHelpers.TemplateFolder & StringTable.LookupString18654)
            ' The template is first read from the template folder and then passed through
            ' ApplyTemplateRow with row 4.
            ReportHelpers.OutputBuffer = ReportHelpers.ApplyTemplateRow(ReportHelpers.OutputBuffer, 4)

            Try
                Dim templateFound As Boolean = False
                ' The marker is replaced with the current slot's record value only when that value
                ' is non-empty and names an existing file.
                If Not DataEntry.ImportModule.RecordValues(DataEntry.ImportModule.CurrentSlot) = StringTable.EmptyText Then
                    If App.Forms2.FileHelper.FileSystem.FileExists(DataEntry.ImportModule.RecordValues(DataEntry.ImportModule.CurrentSlot)) Then templateFound = True
                End If

                If templateFound Then
                    ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.GetCachedString8034, DataEntry.ImportModule.RecordValues(DataEntry.ImportModule.CurrentSlot))
                Else
                    ' Otherwise the output keeps only parts 2 and 3 of the extracted section, and
                    ' only when part 1 is not Nothing; any failure here is ignored and the
                    ' template stays as loaded.
                    Dim sectionParts = DataHelpers.ExtractSection(StringTable.GetCachedString8035, StringTable.GetCachedString8036, ReportHelpers.OutputBuffer)
                    If Not IsNothing(sectionParts(1)) Then
                        ReportHelpers.OutputBuffer = sectionParts(2) & sectionParts(3)
                    End If
                End If
            Catch

            End Try

            Dim previousFilter As String = StringTable.EmptyText
            Dim previousConnection As OleDb.OleDbConnection = Nothing

            Try
                If ChBermFzNGTB.Checked Then
                    ' The - binds before the &, so a RunCounter of 5 looks for a file built with
                    ' 4. If the file is missing or opening fails, the export continues without the
                    ' previous connection.
                    If App.Forms2.FileHelper.FileSystem.FileExists(DataHelpers.PreviousBasePath & StringTable.GetString1043 & DataHelpers.RunCounter - 1 & StringTable.GetString1020) Then
                        previousConnection = New OleDb.OleDbConnection(StringTable.LazyString1955 & DataHelpers.PreviousBasePath & StringTable.GetString1043 & DataHelpers.RunCounter - 1 & StringTable.LazyString1956 & StatusFiles.TitleText & StringTable.ConnectionTail)
                        previousConnection.Open()
                    End If
                End If
            Catch

            End Try

            ' reportText is passed in and reassigned on each call, so the second pass receives the
            ' first pass's text.
            reportText = BuildReport(rowList, itemList, totals, filterText, DataHelpers.Db.connectionString, reportText, previousFilter, previousConnection)

            If ChBermFzNGTB.Checked Then
                ' The previous-run filter text is added to the description only when it is not
                ' blank after trimming.
                filterText += IIf(Not previousFilter.Trim = StringTable.EmptyText, StringTable.LookupString18607 & previousFilter & StringTable.ClosingText, StringTable.EmptyText)
                reportText = BuildReport(rowList, itemList, totals, filterText, previousConnection, reportText, StringTable.EmptyText)
            End If

            If previousConnection IsNot Nothing Then previousConnection.Dispose()

            ReportHelpers.OutputBuffer = BuildReportText(itemList, rowList, totals, reportText)
        Catch ex As Exception
            ' Any failure in the export shows the error text and returns False; OutputBuffer keeps
            ' whatever it held at that point.
            MsgBox(Err.Description)
            Return False
        End Try
        ' Returns True when the export completes.
        Return True
    End Function
End Class
End Namespace
