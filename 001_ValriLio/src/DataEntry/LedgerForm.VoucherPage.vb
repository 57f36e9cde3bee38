' Builds the text of a report for one row of LedgerGrid by loading a template file, collecting
' key/value pairs in a list and passing them to ReportHelpers.RenderTableList, which fills the
' template. It first runs a command on the Db connection using the row's id, then reads that row's
' record from Db and, using one of its fields, a linked record from DataConnection. Both readers
' live in shared DataHelpers fields and are closed in the Finally block. Image sections of the
' template are removed or resized according to ImportModule settings. The single item row is
' padded with blank rows so the table keeps a steady height, and on error a message box shows the
' description and the text built so far is returned.
Imports App.Forms

Namespace DataEntry
Partial Public Class LedgerForm
    Inherits Form


    ''' <summary>
    ''' Returns the finished report text for the grid row at rowIndex. Every value comes from the
    ''' two readers, the SettingsStore and ImportModule.RecordValues, and all of it is merged into
    ''' the template in one RenderTableList call near the end.
    ''' </summary>
    Private Function BuildReport(rowIndex As Integer) As String
        ' Holds the template text while optional sections are cut out or resized, and becomes the
        ' rendered result. If anything throws, it is returned in whatever state it had reached.
        Dim report As String = Localization.StringTable.BlankText
        ' Only one item row is built, so the serial number stays 1.
        Dim serialNo As Integer = 1
        Try


            ' This command runs before the reader below is opened on the same connection string,
            ' and it is keyed by the same id cell of the selected row.
            DataHelpers.ExecuteCommand(DataHelpers.Db.connectionString, Localization.StringTable.StringAt20059() & LedgerGrid(IdColumn.Name, rowIndex).Value, True, True, Localization.StringTable.BlankText())
            DataHelpers.Db.command = New OleDb.OleDbCommand(Localization.StringTable.StringAt20604() & LedgerGrid(IdColumn.Name, rowIndex).Value, DataHelpers.Db.connectionString)
            DataHelpers.Db.reader = DataHelpers.Db.command.ExecuteReader
            ' Only the first matching record is read. The next query depends on a field of it, so
            ' this Read must come before the DataConnection command is built.
            DataHelpers.Db.reader.Read()
            ' The second lookup appends a field value from the first record to QueryText. The
            ' DataConnection reader therefore supplies the linked record's details used further
            ' down.
            DataHelpers.DataConnection.command = New OleDb.OleDbCommand(Localization.StringTable.QueryText & DataHelpers.Db.reader(Localization.StringTable.CachedString784), DataHelpers.DataConnection.connectionString)
            DataHelpers.DataConnection.reader = DataHelpers.DataConnection.command.ExecuteReader
            DataHelpers.DataConnection.reader.Read()
            ' Each entry in fields is a two-element array {key, value} that RenderTableList
            ' matches against the template. rows collects the item table's row arrays.
            Dim fields As New ArrayList
            Dim rows As New ArrayList
            Dim templateName As String = Localization.StringTable.StringAt20611()
            ' The template is loaded into the shared ReportHelpers.OutputBuffer from a path under
            ' DataHelpers.AppPath.
            ReportHelpers.OutputBuffer = My.Computer.FileSystem.ReadAllText(DataHelpers.AppPath & Localization.StringTable.GetCachedString7939() & templateName)
            ' The first branch keeps the template up to the end marker. The other branch appends a
            ' separator, DefaultSlot and only the slice between the start marker (skipping six
            ' characters past it) and the end marker.
            If report.Trim = Localization.StringTable.BlankText Then
                report &= ReportHelpers.OutputBuffer.Substring(0, ReportHelpers.OutputBuffer.IndexOf(Localization.StringTable.GetCachedString7872))
            Else
                report += Localization.StringTable.CachedText1528 & ReportHelpers.DefaultSlot & Localization.StringTable.CachedText1528 &
                    ReportHelpers.OutputBuffer.Substring(ReportHelpers.OutputBuffer.IndexOf(Localization.StringTable.GetCachedString7949) + 6, ReportHelpers.OutputBuffer.IndexOf(Localization.StringTable.GetCachedString7872) - ReportHelpers.OutputBuffer.IndexOf(Localization.StringTable.GetCachedString7949) - 6)
            End If
            fields.Add(New Object() {Localization.StringTable.CachedText1514(), DataHelpers.SettingsStore(DataHelpers.NameKey)})
            ' Each address part is followed by a separator only when that part is non-empty, so
            ' blank settings leave no stray separators. The second registration number is only
            ' added inside the branch where the first one is present.
            fields.Add(New Object() {Localization.StringTable.GetString5770() _
                         , Localization.StringTable.GetCachedString7952() & DataHelpers.SettingsStore(DataHelpers.Address1Key) _
                         & IIf(DataHelpers.SettingsStore(DataHelpers.Address1Key) <> Localization.StringTable.BlankText(), Localization.StringTable.GetString5772(), Localization.StringTable.BlankText()) _
                         & DataHelpers.SettingsStore(DataHelpers.Address2Key) _
                         & IIf((DataHelpers.SettingsStore(DataHelpers.Address1Key) <> Localization.StringTable.BlankText() Or DataHelpers.SettingsStore(DataHelpers.Address2Key) <> Localization.StringTable.BlankText()), Localization.StringTable.BreakText(), Localization.StringTable.BlankText()) _
                         & DataHelpers.SettingsStore(DataHelpers.Address3Key) _
                         & IIf(DataHelpers.SettingsStore(DataHelpers.Address3Key) <> Localization.StringTable.BlankText(), Localization.StringTable.GetString5772(), Localization.StringTable.BlankText()) _
                         & DataHelpers.SettingsStore(DataHelpers.CityKey) _
                         & IIf(DataHelpers.SettingsStore(DataHelpers.PinKey) <> Localization.StringTable.BlankText(), Localization.StringTable.GetCachedString7956(), Localization.StringTable.BlankText()) & DataHelpers.SettingsStore(DataHelpers.PinKey) _
                         & Localization.StringTable.GetCachedString7953() _
                         & Localization.StringTable.BreakText() _
                         & IIf(DataHelpers.SettingsStore(DataHelpers.PhoneKey) <> Localization.StringTable.BlankText(), Localization.StringTable.Text19464() & DataHelpers.SettingsStore(DataHelpers.PhoneKey) & Localization.StringTable.GetCachedString7953(), Localization.StringTable.BlankText()) _
                         & IIf(DataHelpers.SettingsStore(DataHelpers.MobileKey) <> Localization.StringTable.BlankText(), Localization.StringTable.GetString8679() & DataHelpers.SettingsStore(DataHelpers.MobileKey) & Localization.StringTable.GetCachedString7953(), Localization.StringTable.BlankText()) _
                         & IIf(DataHelpers.SettingsStore(DataHelpers.EmailKey) <> Localization.StringTable.BlankText(), Localization.StringTable.Text19465() & DataHelpers.SettingsStore(DataHelpers.EmailKey) & Localization.StringTable.GetCachedString7953(), Localization.StringTable.BlankText()) _
                         & IIf(DataHelpers.SettingsStore(DataHelpers.RegNoKey) <> Localization.StringTable.BlankText(),
                               ReportHelpers.Indent(0) & ReportHelpers.Indent(0) & Localization.StringTable.GetString8681() & DataHelpers.SettingsStore(DataHelpers.RegNoKey) & Localization.StringTable.GetCachedString7953() & IIf(DataHelpers.SettingsStore(DataHelpers.RegNo2Key) <> Localization.StringTable.BlankText(), ReportHelpers.Indent(0) & ReportHelpers.Indent(0) & Localization.StringTable.GetString8682() & DataHelpers.SettingsStore(DataHelpers.RegNo2Key) & Localization.StringTable.GetCachedString7953(), Localization.StringTable.BlankText()),
                               Localization.StringTable.BlankText()) _
                         })

            fields.Add(New Object() {Localization.StringTable.GetString5760(), DataHelpers.SettingsStore(DataHelpers.InfoKey1)})
            fields.Add(New Object() {Localization.StringTable.GetString5761(), DataHelpers.SettingsStore(DataHelpers.InfoKey2)})
            ' When LegacyValue equals DebitMode, the value gets an extra leading text and four
            ' indent units before the fixed suffix.
            fields.Add(New Object() {Localization.StringTable.StringAt20612(),
                                 IIf(LegacyValue = DebitMode, Localization.StringTable.StringAt20613 & ReportHelpers.Indent(4), Localization.StringTable.BlankText) & Localization.StringTable.StringAt20614})
            ' Holds the array returned by ExtractSection. Index 2 is the text before the marked
            ' block, 1 the block itself and 3 the text after it, as the recombinations below use
            ' them.
            Dim section As Object

            ' Layout figures for the image area. Each missing image adds 64 to the width and
            ' removes one column. With no logo and no second image the width becomes 562+64+64 =
            ' 690 and the count 3-1-1 = 1.
            Dim imageWidth As Integer = 562
            Dim columnCount As Integer = 3
            ' Modes 1, 2 and 3 pick one of three fixed files under AppPath. Any other positive
            ' mode uses the path stored under ImagePathKey.
            If ImportModule.RecordValues(ImportModule.ImageModeKey) > 0 Then
                fields.Add(New Object() {Localization.StringTable.GetCachedString8037,
                                     IIf(ImportModule.RecordValues(ImportModule.ImageModeKey) = 1, DataHelpers.AppPath & Localization.StringTable.GetCachedString8038,
                                        IIf(ImportModule.RecordValues(ImportModule.ImageModeKey) = 2, DataHelpers.AppPath & Localization.StringTable.GetCachedString8039,
                                          IIf(ImportModule.RecordValues(ImportModule.ImageModeKey) = 3, DataHelpers.AppPath & Localization.StringTable.GetCachedString8040, ImportModule.RecordValues(ImportModule.ImagePathKey)
                                    )))})
            Else
                If ImportModule.RecordValues(ImportModule.ImageModeKey) > 0 Then
                    fields.Add(New Object() {Localization.StringTable.GetCachedString8037,
                                         IIf(ImportModule.RecordValues(ImportModule.ImageModeKey) = 1, DataHelpers.AppPath & Localization.StringTable.GetCachedString8038,
                                        IIf(ImportModule.RecordValues(ImportModule.ImageModeKey) = 2, DataHelpers.AppPath & Localization.StringTable.GetCachedString8039,
                                          IIf(ImportModule.RecordValues(ImportModule.ImageModeKey) = 3, DataHelpers.AppPath & Localization.StringTable.GetCachedString8040, ImportModule.RecordValues(ImportModule.ImagePathKey)
                                    )))})
                Else
                    ' When no image mode is set, the first image's template block is cut out and
                    ' the layout widens. A failure here is ignored and the report keeps its block.
                    Try

                        imageWidth += 64
                        columnCount -= 1
                        section = DataHelpers.ExtractSection(Localization.StringTable.GetCachedString8041, Localization.StringTable.GetCachedString8042, report)
                        ' The cut only happens when the marked block was found, so a template
                        ' without these markers passes through unchanged.
                        If Not IsNothing(section(1)) Then
                            report = section(2) & section(3)
                        End If
                    Catch
                    End Try
                End If
            End If
            ' Any failure in this image handling is swallowed, leaving the report as it was before
            ' the failing step.
            Try
                ' The second image is included only if its stored path points to an existing file.
                ' Otherwise its template block is removed and the layout widens as above.
                If My.Computer.FileSystem.FileExists(ImportModule.RecordValues(ImportModule.Image2PathKey)) Then
                    fields.Add(New Object() {Localization.StringTable.GetCachedString8043, ImportModule.RecordValues(ImportModule.Image2PathKey)})
                Else
                    imageWidth += 64
                    columnCount -= 1
                    section = DataHelpers.ExtractSection(Localization.StringTable.GetCachedString8044, Localization.StringTable.GetCachedString8045, report)
                    If Not IsNothing(section(1)) Then
                        report = section(2) & section(3)
                    End If
                End If
                ' This marked block carries layout attributes. Its text is rewritten by late-bound
                ' calls of the method named by MethodNameText, each taking a search and a
                ' replacement string.
                section = DataHelpers.ExtractSection(Localization.StringTable.GetCachedString8046, Localization.StringTable.GetCachedString8047, report)
                If Not IsNothing(section(1)) Then
                    section(1) = CallByName(section(1), Localization.StringTable.MethodNameText, CallType.Get, Localization.StringTable.GetCachedString8048, Localization.StringTable.GetCachedString8049)
                    section(1) = CallByName(section(1), Localization.StringTable.MethodNameText, CallType.Get, Localization.StringTable.GetCachedString8050, Localization.StringTable.GetCachedString8051)
                    ' The column count is written into the block only when it is above 1. With one
                    ' column that setting is replaced by blank text.
                    If columnCount > 1 Then
                        section(1) = CallByName(section(1), Localization.StringTable.MethodNameText, CallType.Get, Localization.StringTable.GetCachedString8052, Localization.StringTable.GetCachedString8053 & columnCount & Localization.StringTable.LazyString1976())
                    Else
                        section(1) = CallByName(section(1), Localization.StringTable.MethodNameText, CallType.Get, Localization.StringTable.GetCachedString8052, Localization.StringTable.BlankText)
                    End If
                    ' The final image width, for example 626 when only one image is missing, is
                    ' inserted between two fixed strings.
                    section(1) = CallByName(section(1), Localization.StringTable.MethodNameText, CallType.Get, Localization.StringTable.GetCachedString8054, Localization.StringTable.GetCachedString8055 & imageWidth & Localization.StringTable.LazyString1976)
                    ' The rewritten block is put back between the text before and after it.
                    report = section(2) & section(1) & section(3)
                End If
            Catch

            End Try
            fields.Add(New Object() {Localization.StringTable.GetString5784, DataHelpers.Db.reader(Localization.StringTable.FieldKey1)})
            ' The date field is shown through DateBox.SetDateInShowFormat rather than as the raw
            ' value.
            fields.Add(New Object() {Localization.StringTable.GetString5785,
                                 DateBox.SetDateInShowFormat(DataHelpers.Db.reader(Localization.StringTable.FieldKey2()), True)})
            Dim addressText As String
            ' Builds the party details from the linked record: two fields joined by a separator,
            ' then further fields, and finally a code together with the value
            ' DataHelpers.LookupValue gives for it.
            addressText = DataHelpers.DataConnection.reader(Localization.StringTable.GetStringSlot2418) _
                & Localization.StringTable.SeparatorText _
                & DataHelpers.DataConnection.reader(Localization.StringTable.GetStringSlot2419) _
                & Localization.StringTable.BreakText _
                & DataHelpers.DataConnection.reader(Localization.StringTable.FieldKey3) _
                & Localization.StringTable.GetString4732 _
                & DataHelpers.DataConnection.reader(Localization.StringTable.FieldKey4) _
                & Localization.StringTable.GetString8688 _
                & DataHelpers.DataConnection.reader(Localization.StringTable.FieldKey5).ToString _
                & Localization.StringTable.SeparatorText2 _
                & DataHelpers.LookupValue(DataHelpers.DataConnection.reader(Localization.StringTable.FieldKey5)) _
                & Localization.StringTable.ClosingText
            Dim extraText As String
            extraText = DataHelpers.DataConnection.reader(Localization.StringTable.GetString972).ToString()
            ' When this Db field is positive, the three party fields come from the ledger record
            ' itself and the second one is left blank. Otherwise they come from the linked record,
            ' using addressText and extraText.
            If DataHelpers.Db.reader(Localization.StringTable.StringAt6533) > 0 Then
                fields.Add(New Object() {Localization.StringTable.GetString5776, DataHelpers.Db.reader(Localization.StringTable.StringAt6439).ToString})
                fields.Add(New Object() {Localization.StringTable.GetString5777(), Localization.StringTable.BlankText})
                fields.Add(New Object() {Localization.StringTable.MarkerKey1(), DataHelpers.Db.reader(Localization.StringTable.LocalizedText7613).ToString})
            Else
                fields.Add(New Object() {Localization.StringTable.GetString5776, DataHelpers.DataConnection.reader(Localization.StringTable.GetStringSlot2415)})
                fields.Add(New Object() {Localization.StringTable.GetString5777(), addressText})
                fields.Add(New Object() {Localization.StringTable.MarkerKey1(), extraText})
            End If
            ' One item row has 13 slots, indices 0 to 12, matching the 13 column keys passed with
            ' the table below.
            Dim row(12) As Object
            row(0) = serialNo
            row(1) = DataHelpers.Db.reader(Localization.StringTable.GetString8641).ToString
            row(2) = Localization.StringTable.BlankText
            row(3) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(Localization.StringTable.CachedString732), Localization.StringTable.CachedStringAt18892).Trim
            ' A value of 2 in this field puts the whole amount and its companion figure in slots 8
            ' and 9. Any other value halves the amount into slots 4 and 6, each with its own
            ' figure. For example, 18 becomes 9 and 9.
            If DataHelpers.Db.reader(Localization.StringTable.CachedText1315) = 2 Then
                row(4) = Localization.StringTable.BlankText()
                row(5) = Localization.StringTable.BlankText()
                row(6) = Localization.StringTable.BlankText()
                row(7) = Localization.StringTable.BlankText()
                row(8) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(Localization.StringTable.GetStringSlot2502), Localization.StringTable.GetString5828)
                row(9) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(Localization.StringTable.GetString3836), Localization.StringTable.CachedText1523)
            Else
                row(4) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(Localization.StringTable.GetStringSlot2502) / 2, Localization.StringTable.GetString5828)
                row(5) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(Localization.StringTable.GetString3837), Localization.StringTable.CachedText1523)
                row(6) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(Localization.StringTable.GetStringSlot2502) / 2, Localization.StringTable.GetString5828)
                row(7) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(Localization.StringTable.CachedText1283), Localization.StringTable.CachedText1523)
                row(8) = Localization.StringTable.BlankText()
                row(9) = Localization.StringTable.BlankText()
            End If
            row(10) = Localization.StringTable.BlankText
            ' The figure is shown only when it is positive. Zero or a negative value leaves the
            ' cell blank.
            If DataHelpers.Db.reader(Localization.StringTable.GetString4681) > 0 Then
                row(11) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(Localization.StringTable.GetString4681), Localization.StringTable.CachedText1523)
            Else
                row(11) = Localization.StringTable.BlankText
            End If
            row(12) = ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(Localization.StringTable.GetString8640), Localization.StringTable.CachedText1523)
            rows.Add(row)
            ' The table starts with room for 15 rows. Every line break after the first one,
            ' counted over the item descriptions and the narration, shrinks this by one, down to a
            ' floor of 1.
            Dim blankRows As Integer = 15
            Dim lineText As String = Localization.StringTable.BlankText
            Dim lineCount As Integer = 0
            For i As Integer = 0 To rows.Count - 1
                lineText = rows(i)(1).ToString.ToLower
                ' Each break marker found increments lineCount, and the text advances four
                ' characters past where that marker starts. For example, three breaks give
                ' lineCount 1, 2, 3 and leave blankRows at 13.
                While lineText.IndexOf(Localization.StringTable.BreakText) > -1
                    lineCount += 1
                    If lineCount >= 2 And blankRows > 1 Then blankRows -= 1
                    lineText = lineText.Substring(lineText.IndexOf(Localization.StringTable.BreakText) + 4)
                End While
            Next
            ' The narration gets the same substitution used for its output field further down, so
            ' the lines counted here match the lines printed.
            lineText = DataHelpers.Db.reader(Localization.StringTable.FieldKey6).ToString.Replace(Localization.StringTable.CachedText1528(), Localization.StringTable.BreakText)
            While lineText.IndexOf(Localization.StringTable.BreakText) > -1
                lineCount += 1
                If lineCount >= 2 And blankRows > 1 Then blankRows -= 1
                lineText = lineText.Substring(lineText.IndexOf(Localization.StringTable.BreakText) + 4)
            End While
            ' Pads the table from the current row count up to blankRows inclusive. With one data
            ' row and blankRows 13, that adds 13 blank rows, 14 in all.
            For i As Integer = rows.Count To blankRows
                ' ReDim allocates a new array each pass, so the data row already stored in rows is
                ' not overwritten by the blank fill.
                ReDim row(12)
                ReportHelpers.FillArrayRange(row, Localization.StringTable.BlankText(), 0)
                rows.Add(row)
            Next

            ' The table field pairs its key with an array whose first element is the row list. The
            ' remaining elements are the column keys, in the same order as the row slots.
            fields.Add(New Object() {Localization.StringTable.MarkerKey2() _
                                 , New Object() {rows _
                                                 , Localization.StringTable.CachedText1500 _
                                                 , Localization.StringTable.GetString5822 _
                                                 , Localization.StringTable.GetString5823 _
                                                 , Localization.StringTable.GetString5833 _
                                                 , Localization.StringTable.GetString5831 _
                                                 , Localization.StringTable.MarkerKey3 _
                                                 , Localization.StringTable.MarkerKey4 _
                                                 , Localization.StringTable.MarkerKey5 _
                                                 , Localization.StringTable.MarkerKey6 _
                                                 , Localization.StringTable.MarkerKey7 _
                                                 , Localization.StringTable.StringAt20615 _
                                                 , Localization.StringTable.StringAt20616 _
                                                 , Localization.StringTable.StringAt20065 _
                                                 }})
            fields.Add(New Object() {Localization.StringTable.GetString5790 _
                                 , ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(Localization.StringTable.CachedString732), Localization.StringTable.CachedText1523)})

            ' Totals follow the same rule as the item row. A value of 2 fills only the third
            ' total, while any other value fills the first two and blanks the third.
            If DataHelpers.Db.reader(Localization.StringTable.CachedText1315) = 2 Then
                fields.Add(New Object() {Localization.StringTable.MarkerKey8, Localization.StringTable.BlankText})
                fields.Add(New Object() {Localization.StringTable.MarkerKey9, Localization.StringTable.BlankText})
                fields.Add(New Object() {Localization.StringTable.MarkerKey10, ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(Localization.StringTable.GetString3836), Localization.StringTable.CachedText1523)})
            Else
                fields.Add(New Object() {Localization.StringTable.MarkerKey8, ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(Localization.StringTable.GetString3837), Localization.StringTable.CachedText1523)})
                fields.Add(New Object() {Localization.StringTable.MarkerKey9, ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(Localization.StringTable.CachedText1283), Localization.StringTable.CachedText1523)})
                fields.Add(New Object() {Localization.StringTable.MarkerKey10, Localization.StringTable.BlankText})
            End If

            If DataHelpers.Db.reader(Localization.StringTable.GetString4681) > 0 Then
                fields.Add(New Object() {Localization.StringTable.LookupString18498, ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(Localization.StringTable.GetString4681), Localization.StringTable.CachedText1523)})
            Else
                fields.Add(New Object() {Localization.StringTable.LookupString18498, Localization.StringTable.BlankText})
            End If
            fields.Add(New Object() {Localization.StringTable.StringAt20065, ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(Localization.StringTable.GetString8640), Localization.StringTable.CachedText1523)})
            ' The same amount shown as a figure above is also passed to
            ' mySWTOOL.melraRel.ConvAmtInWord for the text version.
            fields.Add(New Object() {Localization.StringTable.CachedText1525(), mySWTOOL.melraRel.ConvAmtInWord(DataHelpers.Db.reader(Localization.StringTable.GetString8640))})
            ' The summary line includes the extra labelled figure only when that field is
            ' positive. Both forms end with the separator and the formatted amount.
            If DataHelpers.Db.reader(Localization.StringTable.GetStringSlot2512) > 0 Then
                fields.Add(New Object() {Localization.StringTable.CachedText1526, Localization.StringTable.StringAt20617() _
                                     & ReportHelpers.FormatNumberValue(Val(DataHelpers.Db.reader(Localization.StringTable.StringAt20606).ToString), Localization.StringTable.GetString5799) _
                                     & Localization.StringTable.StringAt20618 _
                                     & ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(Localization.StringTable.GetStringSlot2512), Localization.StringTable.GetString5799) _
                                     & Localization.StringTable.SeparatorText _
                                     & ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(Localization.StringTable.GetString8640), Localization.StringTable.CachedText1523)
                                     })
            Else
                fields.Add(New Object() {Localization.StringTable.CachedText1526, Localization.StringTable.StringAt20617 _
                                     & ReportHelpers.FormatNumberValue(Val(DataHelpers.Db.reader(Localization.StringTable.StringAt20606).ToString), Localization.StringTable.GetString5799) _
                                     & Localization.StringTable.SeparatorText _
                                     & ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(Localization.StringTable.GetString8640), Localization.StringTable.CachedText1523)
                                     })
            End If

            ' Narration separators are replaced with BreakText, in the same way the line count
            ' above was taken.
            fields.Add(New Object() {Localization.StringTable.GetString5811, DataHelpers.Db.reader(Localization.StringTable.FieldKey6).ToString.Replace(Localization.StringTable.CachedText1528(), Localization.StringTable.BreakText)})

            ' All collected fields, including the table, are merged into the prepared template in
            ' one call. Its result replaces the working text.
            report = ReportHelpers.RenderTableList(fields, report)

        Catch
            ' Errors are reported to the user and not rethrown, so callers always get a string
            ' back.
            MsgBox(Err.Description)
        Finally
            ' Each reader is closed in its own Try, so a failure closing the DataConnection reader
            ' does not stop the Db reader from being closed.
            Try
                DataHelpers.CloseReader(DataHelpers.DataConnection.command, DataHelpers.DataConnection.reader, Nothing)
            Catch
            End Try
            Try
                DataHelpers.CloseReader(DataHelpers.Db.command, DataHelpers.Db.reader, Nothing)
            Catch
            End Try
        End Try
        ' On success this is the rendered report. After an error it is the partly prepared
        ' template or the starting blank text.
        Return report
    End Function

End Class
End Namespace
