Imports App.Forms
Imports Localization
Imports mySWTOOL
Imports Reports

Namespace DataEntry
Partial Public Class ClearingEntryForm
    Inherits System.Windows.Forms.Form

    Private Function BuildReportText(ByVal rowIndex As Integer) As String
        Dim fields As New ArrayList
        Dim detailRows As New ArrayList
        Dim result As String = StringTable.EmptyString
        Dim section
        Dim blockHeight As Integer = 562
        Dim blockCount As Integer = 3
        Try
            DataHelpers.Db.Command = New OleDb.OleDbCommand(StringTable.GetString19890 & ItemsGrid(GetGridColumn25.Name, rowIndex).Value, DataHelpers.Db.connectionString)
            DataHelpers.Db.Reader = DataHelpers.Db.Command.ExecuteReader
            DataHelpers.Db.Reader.Read()

            If GetStatusCheckBox.Checked Then
                ReportHelpers.OutputBuffer = App.Forms2.FileHelper.FileSystem.ReadAllText(DataHelpers.TemplateFolder & StringTable.GetString19896 & IIf(GetFlagCheckBox.Checked, StringTable.FlagSuffixText, StringTable.EmptyString) & StringTable.CachedText1499)
            Else
                ReportHelpers.OutputBuffer = App.Forms2.FileHelper.FileSystem.ReadAllText(DataHelpers.TemplateFolder & StringTable.GetString19897)
            End If

            If result.Trim = StringTable.EmptyString Then
                result += ReportHelpers.OutputBuffer.Substring(0, ReportHelpers.OutputBuffer.IndexOf(StringTable.GetCachedString7872))
            Else
                result += StringTable.CachedText1528 & ReportHelpers.DefaultSlot & StringTable.CachedText1528 & ReportHelpers.OutputBuffer.Substring(ReportHelpers.OutputBuffer.IndexOf(StringTable.GetCachedString7949) + 6, ReportHelpers.OutputBuffer.IndexOf(StringTable.GetCachedString7872) - ReportHelpers.OutputBuffer.IndexOf(StringTable.GetCachedString7949) - 6)
            End If

            fields.Add(New Object() {StringTable.Text19460, RecordLoader.RowValues(RecordLoader.ColumnFive)})
            fields.Add(New Object() {StringTable.Text19461, RecordLoader.RowValues(RecordLoader.ColumnSix)})
            fields.Add(New Object() {StringTable.Text19462, RecordLoader.RowValues(RecordLoader.ColumnSeven)})
            fields.Add(New Object() {StringTable.GetString19898, RecordLoader.RowValues(RecordLoader.ColumnEleven)})
            fields.Add(New Object() {StringTable.StringAt19899, RecordLoader.RowValues(RecordLoader.ColumnTwelve)})
            fields.Add(New Object() {StringTable.StringAt19900, RecordLoader.RowValues(RecordLoader.ColumnThirteen)})
            fields.Add(New Object() {StringTable.StringAt19901, RecordLoader.RowValues(RecordLoader.ColumnFourteen)})
            fields.Add(New Object() {StringTable.StringAt19902, RecordLoader.RowValues(RecordLoader.ColumnFifteen)})
            fields.Add(New Object() {StringTable.CachedText1514, DataHelpers.SettingsStore(DataHelpers.CompanyNameKey)})
            fields.Add(New Object() {StringTable.Text19463, IIf(DataHelpers.SettingsStore(DataHelpers.AliasNameKey) = StringTable.EmptyString, StringTable.GetString5775, StringTable.AltCaptionText)})
            fields.Add(New Object() {StringTable.GetString5760, IIf(DataHelpers.SettingsStore(DataHelpers.AliasNameKey) = StringTable.EmptyString, DataHelpers.SettingsStore(DataHelpers.OwnerNameKey), DataHelpers.SettingsStore(DataHelpers.AliasNameKey))})
            fields.Add(New Object() {StringTable.GetString5761, DataHelpers.SettingsStore(DataHelpers.TaxIdKey)})
            fields.Add(New Object() {StringTable.GetString5770, StringTable.GetCachedString7952 & DataHelpers.SettingsStore(DataHelpers.AddressLine1Key) & IIf(DataHelpers.SettingsStore(DataHelpers.AddressLine1Key) <> StringTable.EmptyString, StringTable.GetString5772, StringTable.EmptyString) & DataHelpers.SettingsStore(DataHelpers.AddressLine2Key) _
                                   & IIf(DataHelpers.SettingsStore(DataHelpers.AddressLine1Key) <> StringTable.EmptyString Or DataHelpers.SettingsStore(DataHelpers.AddressLine2Key) <> StringTable.EmptyString, StringTable.LineBreakText, StringTable.EmptyString) & DataHelpers.SettingsStore(DataHelpers.AddressLine3Key) _
                                   & IIf(DataHelpers.SettingsStore(DataHelpers.AddressLine3Key) <> StringTable.EmptyString, StringTable.GetString5772, StringTable.EmptyString) & DataHelpers.SettingsStore(DataHelpers.CityKey) _
                                   & IIf(DataHelpers.SettingsStore(DataHelpers.PostCodeKey) <> StringTable.EmptyString, StringTable.GetCachedString7956, StringTable.EmptyString) & DataHelpers.SettingsStore(DataHelpers.PostCodeKey) _
                                   & StringTable.GetCachedString7953 & StringTable.LineBreakText _
                                   & IIf(DataHelpers.SettingsStore(DataHelpers.PhoneKey) <> StringTable.EmptyString, StringTable.Text19464 & DataHelpers.SettingsStore(DataHelpers.PhoneKey) & StringTable.GetCachedString7953 & IIf(DataHelpers.SettingsStore(DataHelpers.Phone2Key) <> StringTable.EmptyString, StringTable.GetString8679 & DataHelpers.SettingsStore(DataHelpers.Phone2Key) & StringTable.GetCachedString7953, StringTable.EmptyString) _
                                                                   & IIf(DataHelpers.SettingsStore(DataHelpers.FaxKey) <> StringTable.EmptyString, StringTable.Text19465 & DataHelpers.SettingsStore(DataHelpers.FaxKey) & StringTable.GetCachedString7953, StringTable.EmptyString), StringTable.EmptyString) _
                                   & IIf(DataHelpers.SettingsStore(DataHelpers.EmailKey) <> StringTable.EmptyString, ReportHelpers.Indent(0) & ReportHelpers.Indent(0) & StringTable.GetString8681 & DataHelpers.SettingsStore(DataHelpers.EmailKey) & StringTable.GetCachedString7953 _
                                                                   & IIf(DataHelpers.SettingsStore(DataHelpers.WebsiteKey) <> StringTable.EmptyString, ReportHelpers.Indent(0) & ReportHelpers.Indent(0) & StringTable.GetString8682 & DataHelpers.SettingsStore(DataHelpers.WebsiteKey) & StringTable.GetCachedString7953, StringTable.EmptyString), StringTable.EmptyString)})

            DataHelpers.DataConnection.Command = New OleDb.OleDbCommand(StringTable.AccountQueryPrefix & DataHelpers.Db.Reader(StringTable.LazyString2286), DataHelpers.DataConnection.Connection)
            DataHelpers.DataConnection.Reader = DataHelpers.DataConnection.Command.ExecuteReader
            DataHelpers.DataConnection.Reader.Read()

            fields.Add(New Object() {StringTable.FirstPartyCodeTag, IIf(DataHelpers.DataConnection.Reader(StringTable.GetString972).ToString.Trim <> StringTable.EmptyString, StringTable.CodePrefixText & DataHelpers.DataConnection.Reader(StringTable.GetString972), StringTable.EmptyString)})
            fields.Add(New Object() {StringTable.Text19466, DataHelpers.DataConnection.Reader(StringTable.GetStringSlot2415)})
            fields.Add(New Object() {StringTable.Text19467, DataHelpers.DataConnection.Reader(StringTable.GetStringSlot2418) _
                                             & IIf(DataHelpers.DataConnection.Reader(StringTable.GetStringSlot2418) <> StringTable.EmptyString, StringTable.SeparatorText, StringTable.EmptyString) _
                                             & DataHelpers.DataConnection.Reader(StringTable.GetStringSlot2419) & IIf(DataHelpers.DataConnection.Reader(StringTable.GetStringSlot2418) <> StringTable.EmptyString Or DataHelpers.DataConnection.Reader(StringTable.GetStringSlot2419) <> StringTable.EmptyString, StringTable.SeparatorText, StringTable.EmptyString) _
                                             & DataHelpers.DataConnection.Reader(StringTable.CityField) _
                                             & IIf(DataHelpers.DataConnection.Reader(StringTable.PostCodeField) <> StringTable.EmptyString, StringTable.GetString4732, StringTable.EmptyString) _
                                             & DataHelpers.DataConnection.Reader(StringTable.PostCodeField) _
                                             & IIf(DataHelpers.DataConnection.Reader(StringTable.PhoneField) <> StringTable.EmptyString, StringTable.GetString8912 & DataHelpers.DataConnection.Reader(StringTable.PhoneField), StringTable.EmptyString) _
                                             & IIf(DataHelpers.DataConnection.Reader(StringTable.GetCachedString7954) <> StringTable.EmptyString, StringTable.GetString8686 & DataHelpers.DataConnection.Reader(StringTable.GetCachedString7954), StringTable.EmptyString)})

            DataHelpers.CloseReader(DataHelpers.DataConnection.Command, DataHelpers.DataConnection.Reader, Nothing)
            DataHelpers.DataConnection.Command = New OleDb.OleDbCommand(StringTable.AccountQueryPrefix & DataHelpers.Db.Reader(StringTable.GetString14478), DataHelpers.DataConnection.Connection)
            DataHelpers.DataConnection.Reader = DataHelpers.DataConnection.Command.ExecuteReader
            DataHelpers.DataConnection.Reader.Read()

            fields.Add(New Object() {StringTable.SecondPartyCodeTag, DataHelpers.DataConnection.Reader(StringTable.GetString972)})
            fields.Add(New Object() {StringTable.Text19468, DataHelpers.DataConnection.Reader(StringTable.GetStringSlot2415)})
            fields.Add(New Object() {StringTable.Text19469, DataHelpers.DataConnection.Reader(StringTable.GetStringSlot2418) _
                                             & IIf(DataHelpers.DataConnection.Reader(StringTable.GetStringSlot2418) <> StringTable.EmptyString, StringTable.SeparatorText, StringTable.EmptyString) _
                                             & DataHelpers.DataConnection.Reader(StringTable.GetStringSlot2419) & IIf(DataHelpers.DataConnection.Reader(StringTable.GetStringSlot2418) <> StringTable.EmptyString Or DataHelpers.DataConnection.Reader(StringTable.GetStringSlot2419) <> StringTable.EmptyString, StringTable.SeparatorText, StringTable.EmptyString) _
                                             & DataHelpers.DataConnection.Reader(StringTable.CityField) _
                                             & IIf(DataHelpers.DataConnection.Reader(StringTable.PostCodeField) <> StringTable.EmptyString, StringTable.GetString4732, StringTable.EmptyString) _
                                             & DataHelpers.DataConnection.Reader(StringTable.PostCodeField) _
                                             & IIf(DataHelpers.DataConnection.Reader(StringTable.PhoneField) <> StringTable.EmptyString, StringTable.GetString8912 & DataHelpers.DataConnection.Reader(StringTable.PhoneField), StringTable.EmptyString) _
                                             & IIf(DataHelpers.DataConnection.Reader(StringTable.GetCachedString7954) <> StringTable.EmptyString, StringTable.GetString8686 & DataHelpers.DataConnection.Reader(StringTable.GetCachedString7954), StringTable.EmptyString)})

            DataHelpers.CloseReader(DataHelpers.DataConnection.Command, DataHelpers.DataConnection.Reader, Nothing)
            fields.Add(New Object() {StringTable.NumberTag, DataHelpers.Db.Reader(StringTable.Text19196)})
            fields.Add(New Object() {StringTable.StringAt19903, imsTools.ToolModule.SetDateInShowFormat(DataHelpers.Db.Reader(StringTable.GetString4673))})
            fields.Add(New Object() {StringTable.StringAt19904, DataHelpers.Db.Reader(StringTable.GetString19836)})
            fields.Add(New Object() {StringTable.GetString5816, DataHelpers.Db.Reader(StringTable.GetString13480)})
            fields.Add(New Object() {StringTable.CachedText1501, DataHelpers.Db.Reader(StringTable.CachedString725)})
            fields.Add(New Object() {StringTable.CachedText1502, imsTools.ToolModule.SetDateInShowFormat(DataHelpers.Db.Reader(StringTable.GetString14769))})

            Dim noteSuffix As String = StringTable.EmptyString
            If DataHelpers.Db.Reader(StringTable.GetString19620) > 0 And DataHelpers.Db.Reader(StringTable.GetString19617).ToString <> StringTable.GetString1018 Then
                noteSuffix = IIf(DataHelpers.Db.Reader(StringTable.CachedString767).ToString.Trim = StringTable.EmptyString, StringTable.EmptyString, StringTable.LineBreakText) & StringTable.StringAt19905 & DataHelpers.Db.Reader(StringTable.GetString19838).ToString.Trim & StringTable.StringAt19906 _
                     & imsTools.ToolModule.SetDateInShowFormat(DataHelpers.Db.Reader(StringTable.GetString19839).ToString) & StringTable.StringAt19907 & DataHelpers.Db.Reader(StringTable.GetString19840).ToString.Trim
            End If
            fields.Add(New Object() {StringTable.GetString5811, DataHelpers.Db.Reader(StringTable.CachedString767).ToString.Replace(StringTable.CachedText1528, StringTable.LineBreakText) & noteSuffix})
            fields.Add(New Object() {StringTable.GetString8918, ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.Text19197), StringTable.CachedText1486).Trim})

            Dim firstColumnTotal As Double = 0, secondColumnTotal As Double = 0, thirdColumnTotal As Double = 0, fourthColumnTotal As Double = 0, rowTotal As Double = 0

            If DataHelpers.Db.Reader(StringTable.GetString19617).ToString = StringTable.GetString1018 Then
                section = DataHelpers.ExtractSection(StringTable.GetCachedString8021, StringTable.GetCachedString8022, result)
                If Not IsNothing(section(1)) Then result = section(2) & section(3)
            Else
                section = DataHelpers.ExtractSection(StringTable.GetCachedString8019, StringTable.GetCachedString8020, result)
                If Not IsNothing(section(1)) Then result = section(2) & section(3)
            End If

            If GetFlagCheckBox.Checked Then
                If DataHelpers.Db.Reader(StringTable.GetString19617).ToString = StringTable.GetString1018 Then
                    section = DataHelpers.ExtractSection(StringTable.CopyStartMarkerA, StringTable.CopyEndMarkerA, result)
                    If Not IsNothing(section(1)) Then result = section(2) & section(3)
                Else
                    section = DataHelpers.ExtractSection(StringTable.CopyStartMarkerB, StringTable.CopyEndMarkerB, result)
                    If Not IsNothing(section(1)) Then result = section(2) & section(3)
                End If
            End If

            Dim rowNumber As Integer = 1

            Dim command As OleDb.OleDbCommand = New OleDb.OleDbCommand(StringTable.GetString19614 & DataHelpers.Db.Reader(StringTable.RecordIdField) & StringTable.StringAt19908, DataHelpers.Db.connectionString)
            Dim reader As OleDb.OleDbDataReader = command.ExecuteReader()

            While reader.Read
                Try
                    rowTotal = reader(StringTable.GetString14459) + reader(StringTable.GetString14460) + reader(StringTable.GetString14461) + reader(StringTable.GetString14462) + reader(StringTable.GetString14463)
                    detailRows.Add(New Object() {rowNumber & StringTable.CachedText1457, imsTools.ToolModule.SetDateInShowFormat(reader(StringTable.GetString3827).ToString) _
                                         , reader(StringTable.GetText3673).ToString _
                                         , ReportHelpers.FormatNumberValue(reader(StringTable.GetString19615), StringTable.CachedText1523).Trim _
                                         , ReportHelpers.FormatNumberValue(reader(StringTable.GetString19616), StringTable.CachedText1523).Trim _
                                         , ReportHelpers.FormatNumberValue(reader(StringTable.GetString14459), StringTable.CachedText1523).Trim _
                                         , ReportHelpers.FormatNumberValue(reader(StringTable.GetString14460), StringTable.CachedText1523).Trim _
                                         , ReportHelpers.FormatNumberValue(reader(StringTable.GetString14461), StringTable.CachedText1523).Trim _
                                         , ReportHelpers.FormatNumberValue(reader(StringTable.GetString14462), StringTable.CachedText1523).Trim _
                                         , ReportHelpers.FormatNumberValue(reader(StringTable.GetString14463), StringTable.CachedText1523).Trim _
                                         , ReportHelpers.FormatNumberValue(rowTotal, StringTable.CachedText1523).Trim _
                                         , ReportHelpers.FormatNumberValue(reader(StringTable.StringAt6503), StringTable.CachedText1523).Trim _
                                         , ReportHelpers.FormatNumberValue(reader(StringTable.CachedString732), StringTable.CachedText1523).Trim _
                                         , ReportHelpers.FormatNumberValue(reader(StringTable.StringAt6508), StringTable.CachedText1523).Trim})

                    fourthColumnTotal += reader(StringTable.StringAt6508)
                    thirdColumnTotal += reader(StringTable.CachedString732)
                    firstColumnTotal += reader(StringTable.GetString19615)
                    secondColumnTotal += reader(StringTable.GetString19616)
                    rowNumber += 1
                Catch
                    DataHelpers.CloseReader(command, reader, Nothing)
                    Throw
                End Try
            End While
            DataHelpers.CloseReader(command, reader, Nothing)

            Dim remainingRows As Integer = 22 - detailRows.Count
            If DataHelpers.Db.Reader(StringTable.GetString19617).ToString <> StringTable.GetString1018 Then
                remainingRows -= 3
            End If
            If GetStatusCheckBox.Checked Then
                remainingRows = 0
            End If

            Dim addressText As String = RecordLoader.RowValues(RecordLoader.ColumnEight).ToString.Replace(StringTable.CachedText1528, StringTable.SeparatorText)
            While addressText.IndexOf(StringTable.LineBreakText) > -1
                remainingRows -= 1
                addressText = addressText.Substring(addressText.IndexOf(StringTable.LineBreakText) + 4)
            End While

            For rowSlot As Integer = 1 To remainingRows
                Dim blankRow(13) As Object
                ReportHelpers.FillArrayRange(blankRow, ReportHelpers.Indent(0), 0)
                detailRows.Add(blankRow)
            Next

            fields.Add(New Object() {StringTable.DetailTableTag, New Object() {detailRows, StringTable.CachedText1500, StringTable.LookupString18671, StringTable.LookupString17193, StringTable.StringAt19909, StringTable.CachedString18400, StringTable.StringAt19910, StringTable.StringAt19911 _
                                                           , StringTable.StringAt19912, StringTable.StringAt19913, StringTable.StringAt19914, StringTable.StringAt19915, StringTable.RemarksHeader, StringTable.GetString5833, StringTable.LookupString18589}})
            If GetFlagCheckBox.Checked Then fields.Add(New Object() {StringTable.CopyDetailTableTag, New Object() {detailRows, StringTable.CachedText1500, StringTable.LookupString18671, StringTable.LookupString17193, StringTable.StringAt19909, StringTable.CachedString18400, StringTable.StringAt19910, StringTable.StringAt19911 _
                                                               , StringTable.StringAt19912, StringTable.StringAt19913, StringTable.StringAt19914, StringTable.StringAt19915, StringTable.RemarksHeader, StringTable.GetString5833, StringTable.LookupString18589}})

            fields.Add(New Object() {StringTable.StringAt19916, ReportHelpers.FormatNumberValue(firstColumnTotal, StringTable.CachedText1486).Trim})
            fields.Add(New Object() {StringTable.CachedString18407, ReportHelpers.FormatNumberValue(secondColumnTotal, StringTable.CachedText1486).Trim})
            fields.Add(New Object() {StringTable.StringAt19917, ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.GetString19619), StringTable.CachedText1486).Trim})
            fields.Add(New Object() {StringTable.StringAt19918, ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.GetString19620), StringTable.CachedText1486).Trim})
            fields.Add(New Object() {StringTable.StringAt19919, ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.GetString19621), StringTable.CachedText1486).Trim})
            fields.Add(New Object() {StringTable.StringAt19920, ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.GetString19622), StringTable.CachedText1486).Trim})
            fields.Add(New Object() {StringTable.StringAt19921, ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.GetString19623), StringTable.CachedText1486).Trim})
            rowTotal = DataHelpers.Db.Reader(StringTable.GetString19619) + DataHelpers.Db.Reader(StringTable.GetString19620) + DataHelpers.Db.Reader(StringTable.GetString19621) + DataHelpers.Db.Reader(StringTable.GetString19622) + DataHelpers.Db.Reader(StringTable.GetString19623)
            fields.Add(New Object() {StringTable.StringAt19922, ReportHelpers.FormatNumberValue(rowTotal, StringTable.CachedText1486).Trim})

            fields.Add(New Object() {StringTable.BalanceTag, ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.GetString19624), StringTable.CachedText1486).Trim})
            fields.Add(New Object() {StringTable.GetString5790, ReportHelpers.FormatNumberValue(thirdColumnTotal, StringTable.CachedText1486).Trim})
            fields.Add(New Object() {StringTable.LookupString18507, ReportHelpers.FormatNumberValue(fourthColumnTotal, StringTable.CachedText1486).Trim})
            fields.Add(New Object() {StringTable.CachedText1525, imsTools.ToolModule.ConvAmtInWord(DataHelpers.Db.Reader(StringTable.TotalAmountField))})
            fields.Add(New Object() {StringTable.StringAt19923, ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.Text19197) + rowTotal, StringTable.CachedText1486).Trim})

            fields.Add(New Object() {StringTable.StringAt19924, ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.GetString19837), StringTable.CachedText1486).Trim})
            fields.Add(New Object() {StringTable.StringAt19925, ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.Text19198), StringTable.StringAt19926).Trim})
            fields.Add(New Object() {StringTable.StringAt19927, ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.Text19195), StringTable.CachedText1486).Trim})

            fields.Add(New Object() {StringTable.GetString5812, RecordLoader.RowValues(RecordLoader.ColumnEight).ToString.Replace(StringTable.CachedText1528, StringTable.SeparatorText)})
            If ImportModule.RecordValues(ImportModule.LogoOptionIndex) > 0 Then
                fields.Add(New Object() {StringTable.GetCachedString8037, IIf(ImportModule.RecordValues(ImportModule.LogoOptionIndex) = 1, DataHelpers.TemplateFolder & StringTable.GetCachedString8038,
                                       IIf(ImportModule.RecordValues(ImportModule.LogoOptionIndex) = 2, DataHelpers.TemplateFolder & StringTable.GetCachedString8039,
                                       IIf(ImportModule.RecordValues(ImportModule.LogoOptionIndex) = 3, DataHelpers.TemplateFolder & StringTable.GetCachedString8040, ImportModule.RecordValues(ImportModule.CustomLogoIndex))))})
            Else
                If ImportModule.RecordValues(ImportModule.LogoOptionIndex) > 0 Then
                    fields.Add(New Object() {StringTable.GetCachedString8037, IIf(ImportModule.RecordValues(ImportModule.LogoOptionIndex) = 1, DataHelpers.TemplateFolder & StringTable.GetCachedString8038,
                                       IIf(ImportModule.RecordValues(ImportModule.LogoOptionIndex) = 2, DataHelpers.TemplateFolder & StringTable.GetCachedString8039,
                                       IIf(ImportModule.RecordValues(ImportModule.LogoOptionIndex) = 3, DataHelpers.TemplateFolder & StringTable.GetCachedString8040, ImportModule.RecordValues(ImportModule.CustomLogoIndex))))})
                Else
                    Try
                        blockHeight += 64 : blockCount -= 1 : section = DataHelpers.ExtractSection(StringTable.GetCachedString8041, StringTable.GetCachedString8042, result)
                        If Not IsNothing(section(1)) Then result = section(2) & section(3)
                    Catch
                    End Try
                End If
            End If

            Try
                If App.Forms2.FileHelper.FileSystem.FileExists(ImportModule.RecordValues(ImportModule.SignatureFileIndex)) Then
                    fields.Add(New Object() {StringTable.GetCachedString8043, ImportModule.RecordValues(ImportModule.SignatureFileIndex)})
                Else
                    blockHeight += 64 : blockCount -= 1 : section = DataHelpers.ExtractSection(StringTable.GetCachedString8044, StringTable.GetCachedString8045, result)
                    If Not IsNothing(section(1)) Then result = section(2) & section(3)
                End If

                section = DataHelpers.ExtractSection(StringTable.GetCachedString8046, StringTable.GetCachedString8047, result)
                If Not IsNothing(section(1)) Then
                    section(1) = section(1).Replace(StringTable.GetCachedString8048, StringTable.GetCachedString8049)
                    section(1) = section(1).Replace(StringTable.GetCachedString8050, StringTable.GetCachedString8051)
                    If blockCount > 1 Then section(1) = section(1).Replace(StringTable.GetCachedString8052, StringTable.GetCachedString8053 & blockCount & StringTable.LazyString1976) Else section(1) = section(1).Replace(StringTable.GetCachedString8052, StringTable.EmptyString)
                    section(1) = section(1).Replace(StringTable.GetCachedString8054, StringTable.GetCachedString8055 & blockHeight & StringTable.LazyString1976)

                    result = section(2) & section(1) & section(3)
                    If GetFlagCheckBox.Checked Then result = result.Replace(StringTable.GetCachedString8056, section(1))
                End If
            Catch
            End Try

            If ImportModule.RecordValues(ImportModule.LeadingLinesIndex) > 0 Then
                section = DataHelpers.ExtractSection(StringTable.GetCachedString8046, StringTable.GetCachedString8047, result)
                If Not IsNothing(section(2)) Then
                    Dim leadingBreaks As String = StringTable.EmptyString
                    For lineIndex As Integer = 1 To ImportModule.RecordValues(ImportModule.LeadingLinesIndex) : leadingBreaks += StringTable.LineBreakText : Next
                    result = leadingBreaks

                    result += section(2)
                    result += section(3)
                End If
            End If
        Catch
            Throw
        End Try

        result = ReportHelpers.RenderTableList(fields, result)
        Return result
    End Function

End Class
End Namespace
