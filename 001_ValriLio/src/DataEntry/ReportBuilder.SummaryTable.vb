' Builds report text in two ways: BuildSummary turns a list of indexable rows into a rendered
' table with column totals, and BuildReport appends a block of rows filled from stored settings
' and main-form controls to the shared ReportHelpers.OutputBuffer. BuildSummary picks one of three
' layouts. It reads a template file whose name contains the layout number, collects label/value
' pairs into a list, and passes that list with the template to ReportHelpers.RenderTableList.
' BuildReport only appends, so anything already in OutputBuffer stays in front of its output.
' Failures in BuildSummary are swallowed and yield the default string, while failures in
' BuildReport raise a message box.
Imports App.Forms
Imports Localization

Namespace DataEntry
Partial Module ReportBuilder

    ''' <summary>
    ''' No return type is declared, so the function returns Object and reads row cells through late
    ''' binding. Any layout value other than 1 or 2 takes the last branch. That value still goes
    ''' into the template file name, so layout 5 reads a file built with 5.
    ''' </summary>
    Private Function BuildSummary(ByVal number As Int32, ByVal title As String, ByVal rows As ArrayList, Optional ByVal layout As Int32 = 1)
        ' This default is what comes back when rows is empty or any later step throws. A throw can
        ' come from a missing template file, a row shorter than the highest column read, or a cell
        ' that won't convert to Double.
        Dim result As String = StringTable.GetDefaultString
        Try
            ' If rows is Nothing, Count throws, the exception is caught, and the default string is
            ' returned.
            If rows.Count > 0 Then
                Dim items As New ArrayList
                ' The array has nine slots (0 to 8), and slot 0 is never used. Each branch fills
                ' only some of slots 1 to 8, and the unfilled ones stay 0 yet are still emitted in
                ' the shared tail. For example, layout 1 fills only slots 1 and 2, so the totals
                ' for slots 4 to 8 are rendered as 0.
                Dim totals(8) As Double
                ' The path is the data folder, a fixed string, the layout number and a second
                ' fixed string, so layout 2 puts "2" between the two strings.
                Dim template As String = My.Computer.FileSystem.ReadAllText(DataHelpers.DataFolder & StringTable.GetString22635 & layout & StringTable.GetString5849)
                ' Each item is a two-element array holding a label and its value, and the list
                ' keeps the order in which items are added.
                items.Add({StringTable.GetString22636, number})
                items.Add({StringTable.GetString22637, title})
                If layout = 1 Then
                    ' The value of this item is a nested array whose first element is the row list
                    ' itself, followed by the column headings: five headings for this layout.
                    items.Add({StringTable.GetString22638, {rows, StringTable.CachedStringAt19097, StringTable.CachedStringAt18917, StringTable.GetString5824, StringTable.GetString5827, StringTable.GetString5829}})
                    For index = 0 To rows.Count - 1
                        ' Each cell is added into a Double, so a row whose column 2 holds 3.5 and
                        ' column 4 holds 1 adds 3.5 to slot 1 and 1 to slot 2.
                        totals(1) += rows(index)(2)
                        totals(2) += rows(index)(4)
                    Next
                    items.Add({StringTable.GetString5834, totals(1)})
                    items.Add({StringTable.GetString5788, totals(2)})
                ElseIf layout = 2 Then
                    ' This layout passes seventeen headings after the row list.
                    items.Add({StringTable.GetString22638, {rows, StringTable.GetString22639, StringTable.CachedStringAt19097, StringTable.GetString22640, StringTable.CachedStringAt18917, StringTable.GetString5824, StringTable.GetString5827, StringTable.GetString5829, StringTable.GetString5830, StringTable.GetString5833, StringTable.LookupString18582, StringTable.GetColumnTitle1, StringTable.GetColumnTitle2, StringTable.GetString5831, StringTable.GetColumnTitle3, StringTable.GetColumnTitle4, StringTable.GetColumnTitle5, StringTable.GetString22641}})
                    For index = 0 To rows.Count - 1
                        ' Rows in this layout must have at least seventeen elements, because
                        ' column 16 is read.
                        totals(1) += rows(index)(4)
                        totals(2) += rows(index)(6)
                        totals(3) += rows(index)(7)
                        totals(4) += rows(index)(8)
                        totals(5) += rows(index)(11)
                        totals(6) += rows(index)(13)
                        totals(7) += rows(index)(15)
                        totals(8) += rows(index)(16)
                    Next
                    ' Only this layout emits slots 1, 2 and 3 before the shared tail.
                    items.Add({StringTable.GetString5834, totals(1)})
                    items.Add({StringTable.GetString5788, totals(2)})
                    items.Add({StringTable.GetString5789, totals(3)})
                Else
                    items.Add({StringTable.GetString22638, {rows, StringTable.GetString22639, StringTable.CachedStringAt19097, StringTable.GetString22640, StringTable.LookupString17195, StringTable.LookupString18582, StringTable.GetString5833, StringTable.GetColumnTitle2, StringTable.GetColumnTitle3, StringTable.GetColumnTitle5, StringTable.GetString22642, StringTable.GetString22641}})
                    For index = 0 To rows.Count - 1
                        ' This layout needs at least eleven elements per row, because column 10 is
                        ' read. It maps columns to slots differently from layout 2: slot 3 takes
                        ' column 9 here but column 7 there, and slot 4 takes column 5 here but
                        ' column 8 there.
                        totals(3) += rows(index)(9)
                        totals(4) += rows(index)(5)
                        totals(5) += rows(index)(6)
                        totals(6) += rows(index)(7)
                        totals(7) += rows(index)(8)
                        totals(8) += rows(index)(10)
                    Next
                    ' Here slot 3 is emitted under a different label than in layout 2, and slots 1
                    ' and 2 are not emitted at all.
                    items.Add({StringTable.GetString22643, totals(3)})
                End If
                ' This tail runs for every layout, emitting slots 4 to 8 in the same order.
                items.Add({StringTable.GetString5790, totals(4)})
                items.Add({StringTable.GetTotalLabel1, totals(5)})
                items.Add({StringTable.GetTotalLabel2, totals(6)})
                items.Add({StringTable.GetTotalLabel3, totals(7)})
                items.Add({StringTable.GetString22641, totals(8)})
                ' Rendering happens only for a non-empty row list, and the template is read before
                ' any item is built.
                result = ReportHelpers.RenderTableList(items, template)
            End If
        Catch ex As Exception
        End Try
        Return result
    End Function
    ''' <summary>
    ''' Output order is the order of the appends below. A failure partway leaves the earlier appends
    ''' in OutputBuffer, because nothing is rolled back.
    ''' </summary>
    Sub BuildReport()
        Try
            ' The two coloured blocks differ only in their fourth argument (1, then 0), with a
            ' fixed string between them.
            ReportHelpers.OutputBuffer &= ReportHelpers.BuildColoredBlock(StringTable.GetString22644, 690, -1, 1, StringTable.GetString22568)
            ReportHelpers.OutputBuffer &= StringTable.GetString22645 & ReportHelpers.BuildColoredBlock(StringTable.GetString22644, 690, -1, 0, StringTable.GetString22568)
            ' Each settings row starts with GetString5837 and ends with GetString5844. In between
            ' it has pairs of BuildTagOption, a value and BuildFlagSuffix. In every pair of these
            ' rows, BuildTagOption's eighth argument matches BuildFlagSuffix's fifth, True only
            ' for the pairs that pass 27 or, here, 55.
            ReportHelpers.OutputBuffer += StringTable.GetString5837 + BuildTagOption(55, 2, 0, StringTable.GetCellStyle, 3, StringTable.LookupString16869, StringTable.GetDefaultString, True, False, False, 2, 0) + DataHelpers.SettingsStore(DataHelpers.CompanyNameKey) + BuildFlagSuffix(True, True, False, False, True) + BuildTagOption(17, 0, 0, StringTable.GetCellStyle, 2, StringTable.LookupString16869, StringTable.GetDefaultString, False, False, False, 20, 0) + StringTable.GetString22646 + BuildFlagSuffix(True, True, False, False, False) + BuildTagOption(27, 0, 0, StringTable.GetCellStyle, 2, StringTable.LookupString16869, StringTable.GetDefaultString, True, False, False, 4, 0) + DataHelpers.SettingsStore(DataHelpers.CompanyCodeKey) + BuildFlagSuffix(True, True, False, False, True) + StringTable.GetString5844
            ReportHelpers.OutputBuffer += StringTable.GetString5837 + BuildTagOption(55, 2, 0, StringTable.GetCellStyle, 2, StringTable.LookupString16869, StringTable.GetDefaultString, False, False, False, 2, 0) + StringTable.GetDefaultString + BuildFlagSuffix(True, True, False, False, False) + BuildTagOption(17, 0, 0, StringTable.GetCellStyle, 2, StringTable.LookupString16869, StringTable.GetDefaultString, False, False, False, 2, 0) + StringTable.GetString22647 + BuildFlagSuffix(True, True, False, False, False) + BuildTagOption(27, 0, 0, StringTable.GetCellStyle, 2, StringTable.LookupString16869, StringTable.GetDefaultString, True, False, False, 0, 0) + DataHelpers.SettingsStore(DataHelpers.RegistrationKey) + BuildFlagSuffix(True, True, False, False, True) + StringTable.GetString5844
            ReportHelpers.OutputBuffer += StringTable.GetString5837 + BuildTagOption(2, 0, 0, StringTable.GetCellStyle, 2, StringTable.LookupString16869, StringTable.GetDefaultString, False, False, False, 0, 0) + ReportHelpers.Indent(0) + BuildFlagSuffix(True, True, False, False, False) + BuildTagOption(53, 0, 0, StringTable.GetCellStyle, 2, StringTable.LookupString16869, StringTable.GetDefaultString, False, False, False, 2, 0) + DataHelpers.SettingsStore(DataHelpers.AddressKey) + BuildFlagSuffix(True, True, False, False, False) + BuildTagOption(17, 0, 0, StringTable.GetCellStyle, 2, StringTable.LookupString16869, StringTable.GetDefaultString, False, False, False, 2, 0) + StringTable.GetCachedString2873 + BuildFlagSuffix(True, True, False, False, False) + BuildTagOption(27, 0, 0, StringTable.GetCellStyle, 2, StringTable.LookupString16869, StringTable.GetDefaultString, True, False, False, 0, 0) + DataHelpers.SettingsStore(DataHelpers.PhoneKey) + BuildFlagSuffix(True, True, False, False, True) + StringTable.GetString5844
            ' The value in the last cell is read live from the period text box, not from the
            ' settings store.
            ReportHelpers.OutputBuffer += StringTable.GetString5837 + BuildTagOption(2, 0, 0, StringTable.GetCellStyle, 2, StringTable.LookupString16869, StringTable.GetDefaultString, False, False, False, 0, 0) + ReportHelpers.Indent(0) + BuildFlagSuffix(True, True, False, False, False) + BuildTagOption(53, 0, 0, StringTable.GetCellStyle, 2, StringTable.LookupString16869, StringTable.GetDefaultString, False, False, False, 2, 0) + DataHelpers.SettingsStore(DataHelpers.ManagerKey) + BuildFlagSuffix(True, True, False, False, False) + BuildTagOption(17, 0, 0, StringTable.GetCellStyle, 2, StringTable.LookupString16869, StringTable.GetDefaultString, False, False, False, 2, 0) + StringTable.GetString892 + BuildFlagSuffix(True, True, False, False, False) + BuildTagOption(27, 0, 0, StringTable.GetCellStyle, 2, StringTable.LookupString16869, StringTable.GetDefaultString, True, False, False, 0, 0) + My.Forms.MainForm.PeriodTextBox.Text + BuildFlagSuffix(True, True, False, False, True) + StringTable.GetString5844
            ' The last cell shows RunCounter, a separator string and RunCounter plus one, so a
            ' counter of 7 gives "7", the separator, then "8".
            ReportHelpers.OutputBuffer += StringTable.GetString5837 + BuildTagOption(2, 0, 0, StringTable.GetCellStyle, 2, StringTable.LookupString16869, StringTable.GetDefaultString, False, False, False, 0, 0) + ReportHelpers.Indent(0) + BuildFlagSuffix(True, True, False, False, False) + BuildTagOption(53, 0, 0, StringTable.GetCellStyle, 2, StringTable.LookupString16869, StringTable.GetDefaultString, False, False, False, 2, 0) + DataHelpers.SettingsStore(DataHelpers.FiscalYearKey) + BuildFlagSuffix(True, True, False, False, False) + BuildTagOption(17, 0, 0, StringTable.GetCellStyle, 2, StringTable.LookupString16869, StringTable.GetDefaultString, False, False, False, 2, 0) + StringTable.GetString22648 + BuildFlagSuffix(True, True, False, False, False) + BuildTagOption(27, 0, 0, StringTable.GetCellStyle, 2, StringTable.LookupString16869, StringTable.GetDefaultString, True, False, False, 0, 0) + DataHelpers.RunCounter.ToString + StringTable.CachedText1480 + (DataHelpers.RunCounter + 1).ToString + BuildFlagSuffix(True, True, False, False, True) + StringTable.GetString5844
            ' The street number and its leading string are added only when the stored number
            ' differs from the default string. Otherwise only the street, GetString8740 and the
            ' city appear. IIf evaluates both branches, so the concatenation with the number is
            ' built either way.
            ReportHelpers.OutputBuffer += StringTable.GetString5837 + BuildTagOption(2, 0, 0, StringTable.GetCellStyle, 2, StringTable.LookupString16869, StringTable.GetDefaultString, False, False, False, 0, 0) + ReportHelpers.Indent(0) + BuildFlagSuffix(True, True, False, False, False) + BuildTagOption(53, 0, 0, StringTable.GetCellStyle, 2, StringTable.LookupString16869, StringTable.GetDefaultString, False, False, False, 2, 0) + DataHelpers.SettingsStore(DataHelpers.StreetKey) & IIf(CStr(DataHelpers.SettingsStore(DataHelpers.StreetNumberKey)) = StringTable.GetDefaultString, StringTable.GetDefaultString, StringTable.GetCachedString7956 & DataHelpers.SettingsStore(DataHelpers.StreetNumberKey)) & StringTable.GetString8740 & DataHelpers.SettingsStore(DataHelpers.CityKey) & BuildFlagSuffix(True, True, False, False, False) + BuildTagOption(17, 0, 0, StringTable.GetCellStyle, 2, StringTable.LookupString16869, StringTable.GetDefaultString, False, False, False, 2, 0) + StringTable.GetHeaderLabel + BuildFlagSuffix(True, True, False, False, False) + BuildTagOption(27, 0, 0, StringTable.GetCellStyle, 2, StringTable.LookupString16869, StringTable.GetDefaultString, True, False, False, 0, 0) + DataHelpers.SettingsStore(DataHelpers.PostalCodeKey).ToString + BuildFlagSuffix(True, True, False, False, True) + StringTable.GetString5844
            ReportHelpers.OutputBuffer &= ReportHelpers.BlankMarkup()
            ReportHelpers.OutputBuffer &= StringTable.GetString22649
            ReportHelpers.OutputBuffer &= ReportHelpers.BlankMarkup()
            ReportHelpers.OutputBuffer &= StringTable.GetString22650
            ' This repeats the coloured block with fourth argument 0 that was appended after
            ' GetString22645.
            ReportHelpers.OutputBuffer &= ReportHelpers.BuildColoredBlock(StringTable.GetString22644, 690, -1, 0, StringTable.GetString22568)
            ' The nested IIf picks the label by checking the first option button, then the second,
            ' and otherwise falls back to GetPeriodLabel. The period text is upper-cased before it
            ' is appended.
            ReportHelpers.OutputBuffer += StringTable.GetString5837 + BuildTagOption(100, 2, 0, StringTable.CachedString700, 3, StringTable.LookupString16869, StringTable.GetString22651, True, True, False, 0, 0) + IIf(My.Forms.MainForm.FirstOptionButton.Checked, StringTable.CachedString18225, IIf(My.Forms.MainForm.SecondOptionButton.Checked, StringTable.GetString22652, StringTable.GetPeriodLabel)) & StringTable.GetString22653 & My.Forms.MainForm.PeriodTextBox.Text.ToUpper & (BuildFlagSuffix(True, True, False, True, True) & StringTable.GetString22654)
            ReportHelpers.OutputBuffer += StringTable.GetString5837 + BuildTagOption(100, 2, 0, StringTable.CachedText1438, 2, StringTable.LookupString16869, StringTable.GetDefaultString, False, False, False, 0, 0) + StringTable.GetString22655 + BuildFlagSuffix(True, True, False, False, False) + StringTable.GetString22654
            ReportHelpers.OutputBuffer &= ReportHelpers.BlankMarkup()
        Catch ex As Exception
            ' The message shows Err.Description for the caught exception, and OutputBuffer keeps
            ' whatever was appended before the failure.
            MsgBox(StringTable.GetString22656 & Err.Description, vbCritical)
        End Try
    End Sub
End Module
End Namespace
