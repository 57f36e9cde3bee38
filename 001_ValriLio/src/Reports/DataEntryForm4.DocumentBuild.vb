' Builds an HTML document for one grid row of the data entry form. It fetches the master record
' keyed by that row's cell and loads a template file. It then gathers tag/value pairs from the
' master record, from RecordLoader.RowValues, from DataHelpers.SettingsStore, from two lookups
' keyed by master fields, and from ImportModule.RecordValues. It cuts optional sections out of the
' template and writes computed layout numbers into it, then hands the pairs and the template to
' ReportHelpers.RenderTableList. The command and reader fields on DataHelpers.Db and
' DataHelpers.DataConnection, and ReportHelpers.OutputBuffer, are reassigned during the call, so
' other code relying on them at the same time sees them replaced.
Imports App.Forms
Imports DataEntry
Imports Localization
Imports mySWTOOL.melraRel

Namespace Reports
    Partial Public Class DataEntryForm4
        Inherits Form

        ''' <summary>
        ''' Returns the rendered text for the given grid row; an error anywhere in the gathering
        ''' phase is swallowed, and whatever pairs and template text exist at that moment are still
        ''' rendered.
        ''' </summary>
        Private Function BuildDocument(ByVal row As Integer) As String
            ' Each entry is a two-element Object array of tag then value; entries are appended in
            ' a fixed order and consumed only by RenderTableList at the end.
            Dim values As New ArrayList
            ' Accumulates the template text; every later section removal and the final render
            ' operate on this variable.
            Dim html As String = StringTable.EmptyText
            ' Any failure inside jumps to the Catch, which only closes the secondary reader, so
            ' execution continues to the render call with partial data.
            Try
                'The master doc information
                DataHelpers.Db.command = New OleDb.OleDbCommand(StringTable.Text19400 & GetGrid()(GetColumn51().Name, row).Value, DataHelpers.Db.connectionString)
                ' The query text is Text19400 with the row's column51 cell value appended
                ' directly, so the cell value becomes part of the SQL command.
                DataHelpers.Db.reader = DataHelpers.Db.command.ExecuteReader()
                ' The result of Read is not checked; if the query returns no row, the first field
                ' access on this reader throws and control goes to the outer Catch.
                DataHelpers.Db.reader.Read()

                ' The template is stored in the shared OutputBuffer rather than a local, and the
                ' slices below are taken from that buffer.
                ReportHelpers.OutputBuffer = My.Computer.FileSystem.ReadAllText(DataHelpers.AppFolder + StringTable.Text19459) 'Read the indications text of that medicament
                ' Chooses between taking the template's leading part and appending a slice framed
                ' by separators and the default slot.
                If html.Trim = StringTable.EmptyText Then
                    ' Keeps everything before the first occurrence of the GetCachedString7872
                    ' marker; if the marker is absent, IndexOf returns -1, Substring throws and
                    ' the outer Catch takes over.
                    html += ReportHelpers.OutputBuffer.Substring(0, ReportHelpers.OutputBuffer.IndexOf(StringTable.GetCachedString7872))
                Else
                    ' Starts six characters after the GetCachedString7949 marker and subtracts the
                    ' same six from the length, so the slice ends just before the
                    ' GetCachedString7872 marker; for markers found at 10 and 50 the slice starts
                    ' at 16 with length 34.
                    html += StringTable.CachedText1528 & ReportHelpers.DefaultSlot & StringTable.CachedText1528 & ReportHelpers.OutputBuffer.Substring(ReportHelpers.OutputBuffer.IndexOf(StringTable.GetCachedString7949) + 6, ReportHelpers.OutputBuffer.IndexOf(StringTable.GetCachedString7872) -
                    ReportHelpers.OutputBuffer.IndexOf(StringTable.GetCachedString7949) - 6)
                End If
                'Number/Female drop-down
                values.Add(New Object() {StringTable.Text19460, RecordLoader.RowValues(RecordLoader.ColumnOne)})
                'Number/Male drop-down
                values.Add(New Object() {StringTable.Text19461, RecordLoader.RowValues(RecordLoader.ColumnTwo)})
                'Vehicle drop-down
                values.Add(New Object() {StringTable.Text19462, RecordLoader.RowValues(RecordLoader.ColumnThree)})
                'Presentation size
                values.Add(New Object() {StringTable.CachedText1514, DataHelpers.SettingsStore(DataHelpers.PresentationSizeIndex)})
                'Mexican Presentation
                values.Add(New Object() {StringTable.Text19463, IIf(DataHelpers.SettingsStore(DataHelpers.PresentationIndex) = StringTable.EmptyText, StringTable.GetString5775, StringTable.AlternateText)})
                'Presentation description
                values.Add(New Object() {StringTable.GetString5760, IIf(DataHelpers.SettingsStore(DataHelpers.PresentationIndex) = StringTable.EmptyText, DataHelpers.SettingsStore(DataHelpers.PresentationDescriptionIndex), DataHelpers.SettingsStore(DataHelpers.PresentationIndex))})
                'Number of active substances
                values.Add(New Object() {StringTable.GetString5761, DataHelpers.SettingsStore(DataHelpers.SubstanceCountIndex)})
                'Active Substance Test
                values.Add(New Object() {StringTable.GetString5770, StringTable.GetCachedString7952 & DataHelpers.SettingsStore(DataHelpers.SubstanceIndex1) &
                    IIf(DataHelpers.SettingsStore(DataHelpers.SubstanceIndex1) <> StringTable.EmptyText, StringTable.GetString5772, StringTable.EmptyText) &
                    DataHelpers.SettingsStore(DataHelpers.SubstanceIndex2) &
                    IIf(DataHelpers.SettingsStore(DataHelpers.SubstanceIndex1) <> StringTable.EmptyText Or DataHelpers.SettingsStore(DataHelpers.SubstanceIndex2) <> StringTable.EmptyText, StringTable.SeparatorText, StringTable.EmptyText) &
                    DataHelpers.SettingsStore(DataHelpers.SubstanceIndex3) &
                    IIf(DataHelpers.SettingsStore(DataHelpers.SubstanceIndex3) <> StringTable.EmptyText, StringTable.GetString5772, StringTable.EmptyText) &
                    DataHelpers.SettingsStore(DataHelpers.SubstanceIndex4) &
                    IIf(DataHelpers.SettingsStore(DataHelpers.SubstanceIndex5) <> StringTable.EmptyText, StringTable.GetCachedString7956, StringTable.EmptyText) &
                    DataHelpers.SettingsStore(DataHelpers.SubstanceIndex5) & StringTable.GetCachedString7953 & StringTable.SeparatorText &
                    IIf(DataHelpers.SettingsStore(DataHelpers.NoteIndex1) <> StringTable.EmptyText, StringTable.Text19464 & DataHelpers.SettingsStore(DataHelpers.NoteIndex1) & StringTable.GetCachedString7953 &
                        IIf(DataHelpers.SettingsStore(DataHelpers.NoteIndex2) <> StringTable.EmptyText, StringTable.GetString8679 & DataHelpers.SettingsStore(DataHelpers.NoteIndex2) & StringTable.GetCachedString7953, StringTable.EmptyText) &
                        IIf(DataHelpers.SettingsStore(DataHelpers.NoteIndex3) <> StringTable.EmptyText, StringTable.Text19465 & DataHelpers.SettingsStore(DataHelpers.NoteIndex3) & StringTable.GetCachedString7953, StringTable.EmptyText), StringTable.EmptyText) &
                    IIf(DataHelpers.SettingsStore(DataHelpers.WarningIndex1) <> StringTable.EmptyText, ReportHelpers.Indent(0) + ReportHelpers.Indent(0) + StringTable.GetString8681 & DataHelpers.SettingsStore(DataHelpers.WarningIndex1) & StringTable.GetCachedString7953 &
                        IIf(DataHelpers.SettingsStore(DataHelpers.WarningIndex2) <> StringTable.EmptyText, ReportHelpers.Indent(0) + ReportHelpers.Indent(0) + StringTable.GetString8682 & DataHelpers.SettingsStore(DataHelpers.WarningIndex2) & StringTable.GetCachedString7953, StringTable.EmptyText), StringTable.EmptyText)})

                'It gets the information into the pharmaceutical form
                DataHelpers.DataConnection.command = New OleDb.OleDbCommand(StringTable.SelectCommandText & DataHelpers.Db.reader(StringTable.LazyString2286), DataHelpers.DataConnection.connectionString)
                ' Opens the pharmaceutical form lookup keyed by the master record's LazyString2286
                ' field; the master reader must still be positioned on its row here.
                DataHelpers.DataConnection.reader = DataHelpers.DataConnection.command.ExecuteReader()
                ' As with the master query, Read is not checked, so a missing lookup row surfaces
                ' as an exception on the next field access.
                DataHelpers.DataConnection.reader.Read()

                'Pharmaceutical form test
                values.Add(New Object() {StringTable.FormTagText, IIf(DataHelpers.DataConnection.reader(StringTable.GetString972).ToString.Trim <> StringTable.EmptyText, StringTable.FormPrefixText & DataHelpers.DataConnection.reader(StringTable.GetString972), StringTable.EmptyText)})
                'Gift test
                values.Add(New Object() {StringTable.Text19466, DataHelpers.DataConnection.reader(StringTable.GetStringSlot2415)})
                'Administration route test
                values.Add(New Object() {StringTable.Text19467, DataHelpers.DataConnection.reader(StringTable.GetStringSlot2418) &
                    IIf(DataHelpers.DataConnection.reader(StringTable.GetStringSlot2418) <> StringTable.EmptyText, StringTable.JoinText, StringTable.EmptyText) &
                    DataHelpers.DataConnection.reader(StringTable.GetStringSlot2419) &
                    IIf(DataHelpers.DataConnection.reader(StringTable.GetStringSlot2418) <> StringTable.EmptyText Or DataHelpers.DataConnection.reader(StringTable.GetStringSlot2419) <> StringTable.EmptyText, StringTable.JoinText, StringTable.EmptyText) &
                    DataHelpers.DataConnection.reader(StringTable.RouteColumnText3) &
                    IIf(DataHelpers.DataConnection.reader(StringTable.RouteColumnText4) <> StringTable.EmptyText, StringTable.GetString4732, StringTable.EmptyText) &
                    DataHelpers.DataConnection.reader(StringTable.RouteColumnText4) &
                    IIf(DataHelpers.DataConnection.reader(StringTable.RouteColumnText5) <> StringTable.EmptyText, StringTable.GetString8912 & DataHelpers.DataConnection.reader(StringTable.RouteColumnText5), StringTable.EmptyText) &
                    IIf(DataHelpers.DataConnection.reader(StringTable.GetCachedString7954) <> StringTable.EmptyText, StringTable.GetString8686 & DataHelpers.DataConnection.reader(StringTable.GetCachedString7954), StringTable.EmptyText)})
                'Approved costs
                values.Add(New Object() {StringTable.CostTagText, DataHelpers.Db.reader(StringTable.CachedString5494) & IIf(DataHelpers.Db.reader(StringTable.CachedString5494).ToString.Trim = StringTable.EmptyText, StringTable.EmptyText, StringTable.CostPrefixText + DataHelpers.LookupValue(DataHelpers.Db.reader(StringTable.CachedString5494)) + StringTable.CostSuffixText)})

                'It obtains the information of the tag presentation
                DataHelpers.CloseReader(DataHelpers.DataConnection.command, DataHelpers.DataConnection.reader, Nothing)
                ' Reuses the DataConnection fields for the presentation lookup keyed by the
                ' master's GetString14478 field; the previous reader was closed just before so the
                ' command can be replaced.
                DataHelpers.DataConnection.command = New OleDb.OleDbCommand(StringTable.SelectCommandText & DataHelpers.Db.reader(StringTable.GetString14478), DataHelpers.DataConnection.connectionString)
                ' The route and gift tags below use the same field names as the form lookup but
                ' read them from this second result set.
                DataHelpers.DataConnection.reader = DataHelpers.DataConnection.command.ExecuteReader()
                ' Advances to the first row; the same unchecked-read behaviour applies as for the
                ' earlier lookups.
                DataHelpers.DataConnection.reader.Read()

                'Presentation tag test
                values.Add(New Object() {StringTable.PresentationTagText, DataHelpers.DataConnection.reader(StringTable.GetString972)})
                'Gift test
                values.Add(New Object() {StringTable.Text19468, DataHelpers.DataConnection.reader(StringTable.GetStringSlot2415)})
                'Administration route test
                values.Add(New Object() {StringTable.Text19469, DataHelpers.DataConnection.reader(StringTable.GetStringSlot2418) &
                    IIf(DataHelpers.DataConnection.reader(StringTable.GetStringSlot2418) <> StringTable.EmptyText, StringTable.JoinText, StringTable.EmptyText) &
                    DataHelpers.DataConnection.reader(StringTable.GetStringSlot2419) &
                    IIf(DataHelpers.DataConnection.reader(StringTable.GetStringSlot2418) <> StringTable.EmptyText Or DataHelpers.DataConnection.reader(StringTable.GetStringSlot2419) <> StringTable.EmptyText, StringTable.JoinText, StringTable.EmptyText) &
                    DataHelpers.DataConnection.reader(StringTable.RouteColumnText3) &
                    IIf(DataHelpers.DataConnection.reader(StringTable.RouteColumnText4) <> StringTable.EmptyText, StringTable.GetString4732, StringTable.EmptyText) &
                    DataHelpers.DataConnection.reader(StringTable.RouteColumnText4) &
                    IIf(DataHelpers.DataConnection.reader(StringTable.RouteColumnText5) <> StringTable.EmptyText, StringTable.GetString8912 & DataHelpers.DataConnection.reader(StringTable.RouteColumnText5), StringTable.EmptyText) &
                    IIf(DataHelpers.DataConnection.reader(StringTable.GetCachedString7954) <> StringTable.EmptyText, StringTable.GetString8686 & DataHelpers.DataConnection.reader(StringTable.GetCachedString7954), StringTable.EmptyText)})

                ' Closes the presentation reader; the remaining fields all come from the master
                ' reader, which stays open for the rest of the method.
                DataHelpers.CloseReader(DataHelpers.DataConnection.command, DataHelpers.DataConnection.reader, Nothing)
                'Number of module
                values.Add(New Object() {StringTable.Text19470, DataHelpers.Db.reader(StringTable.Text19402)})
                ' Dates from the master record pass through SetDateInShowFormat before being
                ' stored, unlike the plain numeric and text fields around them.
                values.Add(New Object() {StringTable.Text19471, ToolModule.SetDateInShowFormat(DataHelpers.Db.reader(StringTable.Text19401))}) 'Approval date
                'Initial entry date
                values.Add(New Object() {StringTable.GetString5784, DataHelpers.Db.reader(StringTable.GetText3673)})
                ' Same display conversion as the approval date; the initial entry date above is
                ' stored as read, without conversion.
                values.Add(New Object() {StringTable.GetString5785, ToolModule.SetDateInShowFormat(DataHelpers.Db.reader(StringTable.GetString3827))}) 'Review date
                'Form of mapping (indicators or study results)
                values.Add(New Object() {StringTable.Text19472, IIf(DataHelpers.Db.reader(StringTable.CachedText1315) = 2, StringTable.TextEntry17526, StringTable.TextEntry17527)})
                'Number
                values.Add(New Object() {StringTable.Text19473, DataHelpers.Db.reader(StringTable.Text19403)})
                'Name
                values.Add(New Object() {StringTable.Text19474, DataHelpers.Db.reader(StringTable.Text19406)})
                'Consecutive number
                values.Add(New Object() {StringTable.Text19475, DataHelpers.Db.reader(StringTable.Text19417)})
                'Number of expedient
                values.Add(New Object() {StringTable.Text19476, DataHelpers.Db.reader(StringTable.Text19404)})
                'Expiration date of the file
                values.Add(New Object() {StringTable.Text19477, ToolModule.SetDateInShowFormat(DataHelpers.Db.reader(StringTable.Text19405))})
                'Serial number of presentation
                values.Add(New Object() {StringTable.Text19478, DataHelpers.Db.reader(StringTable.StringAt6459)})
                'Approval Date of Pharmaceutical Presentation
                values.Add(New Object() {StringTable.GetCachedString8148, ToolModule.SetDateInShowFormat(DataHelpers.Db.reader(StringTable.StringAt6464))})
                'Specific administration test
                values.Add(New Object() {StringTable.GetString5811, DataHelpers.Db.reader(StringTable.CachedString767).ToString.Replace(StringTable.CachedText1528, StringTable.JoinText)})
                'Instructions for indications
                values.Add(New Object() {StringTable.GetString5812, RecordLoader.RowValues(RecordLoader.ColumnFour).ToString.Replace(StringTable.CachedText1528, StringTable.JoinText)})


                'It gets the composition information based on the source of the active ingredients
                Dim parts As Object = Nothing
                ' Selects how the excipient amount is obtained: when ColumnTen equals
                ' GetString1018 it is a single master column, otherwise it is the combination of
                ' three columns.
                If RecordLoader.RowValues(RecordLoader.ColumnTen) = StringTable.GetString1018 Then
                    ' Every composition value is formatted with FormatNumberValue using the same
                    ' CachedText1486 format argument.
                    values.Add(New Object() {StringTable.Text19479, ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.Text19407), StringTable.CachedText1486)}) 'Active ingredient
                    ' Single-column excipient amount used in this branch.
                    values.Add(New Object() {StringTable.ExcipientTagText, ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.CachedText1390), StringTable.CachedText1486)}) 'Excipients or vehicle
                    ' The total and units values are identical in both branches; only the
                    ' excipient entry differs.
                    values.Add(New Object() {StringTable.Text19480, ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.Text19408), StringTable.CachedText1486)}) 'Total substance
                    ' Last composition entry of this branch.
                    values.Add(New Object() {StringTable.Text19481, ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.CachedString732), StringTable.CachedText1486)}) 'Quantity of substances that make a unit

                Else
                    ' Active ingredient entry, same as in the first branch.
                    values.Add(New Object() {StringTable.Text19479, ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.Text19407), StringTable.CachedText1486)}) 'Active ingredient
                    ' The three excipient columns are joined with + on late-bound Objects, which
                    ' adds them numerically when the fields hold numbers, before the sum is
                    ' formatted.
                    values.Add(New Object() {StringTable.ExcipientTagText, ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.ExcipientColumnText1) + DataHelpers.Db.reader(StringTable.ExcipientColumnText2) + DataHelpers.Db.reader(StringTable.ExcipientColumnText3), StringTable.CachedText1486)}) 'Excipients or vehicle
                    ' Same total substance entry as the first branch.
                    values.Add(New Object() {StringTable.Text19480, ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.Text19408), StringTable.CachedText1486)}) 'Total substance
                    ' Same units entry as the first branch.
                    values.Add(New Object() {StringTable.Text19481, ReportHelpers.FormatNumberValue(DataHelpers.Db.reader(StringTable.CachedString732), StringTable.CachedText1486)}) 'Quantity of substances that make a unit
                End If

                'It gets the HTML for the table
                parts = DataHelpers.SplitTemplate(StringTable.Text19482, StringTable.Text19483, html)
                ' SplitTemplate yields the marked section in parts(1) and the text before and
                ' after it in parts(2) and parts(3); rebuilding from parts(2) and parts(3) removes
                ' the section between Text19482 and Text19483 from the template.
                If Not IsNothing(parts(1)) Then html = parts(2) & parts(3)

                ' Base vertical position for the block positioned later; each optional row that is
                ' dropped below adds 64 to it.
                Dim topPosition As Integer = 562
                ' Number of optional rows assumed present; each dropped row subtracts one. With
                ' both the category image and the checklist missing, the values become 690 and 1.
                Dim rowCount As Integer = 3
                ' A positive category picks an image: 1, 2 and 3 map to fixed files under
                ' AppFolder, and any other positive value uses the path stored at ImagePathIndex.
                ' IIf evaluates all of its branches, so every path string is built each time.
                If ImportModule.RecordValues(ImportModule.CategoryIndex) > 0 Then
                    'Adds a little symbol the Schedule number A, B, or C
                    values.Add(New Object() {StringTable.GetCachedString8037, IIf(ImportModule.RecordValues(ImportModule.CategoryIndex) = 1, DataHelpers.AppFolder + StringTable.GetCachedString8038, IIf(ImportModule.RecordValues(ImportModule.CategoryIndex) = 2, DataHelpers.AppFolder + StringTable.GetCachedString8039, IIf(ImportModule.RecordValues(ImportModule.CategoryIndex) = 3, DataHelpers.AppFolder + StringTable.GetCachedString8040, ImportModule.RecordValues(ImportModule.ImagePathIndex))))})
                Else
                    If ImportModule.RecordValues(ImportModule.CategoryIndex) > 0 Then
                        values.Add(New Object() {StringTable.GetCachedString8037, IIf(ImportModule.RecordValues(ImportModule.CategoryIndex) = 1, DataHelpers.AppFolder + StringTable.GetCachedString8038, IIf(ImportModule.RecordValues(ImportModule.CategoryIndex) = 2, DataHelpers.AppFolder + StringTable.GetCachedString8039, IIf(ImportModule.RecordValues(ImportModule.CategoryIndex) = 3, DataHelpers.AppFolder + StringTable.GetCachedString8040, ImportModule.RecordValues(ImportModule.ImagePathIndex))))})
                    Else
                        ' Errors while dropping the category row are swallowed, but the two
                        ' counters are already adjusted before SplitTemplate runs, so they change
                        ' even if the template edit fails.
                        Try
                            ' One row height of 64 moves the later block down.
                            topPosition += 64
                            ' One fewer optional row for the row-count attribute written later.
                            rowCount -= 1
                            ' Finds the section between GetCachedString8041 and
                            ' GetCachedString8042 reserved for the category image.
                            parts = DataHelpers.SplitTemplate(StringTable.GetCachedString8041, StringTable.GetCachedString8042, html)
                            ' Removes that section when it was found; parts(1) is Nothing when the
                            ' markers are absent, leaving html unchanged.
                            If Not IsNothing(parts(1)) Then html = parts(2) & parts(3)
                        Catch
                        End Try
                    End If
                End If

                ' The checklist handling and the layout update share one Try, so a failure in
                ' either leaves html as it was at that point and skips the rest of this block.
                Try
                    ' The decision rests on the stored value being a path to an existing file;
                    ' anything else, including an empty value, counts as missing.
                    If My.Computer.FileSystem.FileExists(ImportModule.RecordValues(ImportModule.ChecklistIndex)) Then
                        ' Only the path is stored; the file itself is not opened here.
                        values.Add(New Object() {StringTable.GetCachedString8043, ImportModule.RecordValues(ImportModule.ChecklistIndex)})
                    Else
                        ' Same 64-unit shift as for a missing category image, applied before the
                        ' template edit.
                        topPosition += 64
                        ' Decrement that mirrors the one for the category row, so rowCount ends at
                        ' 1, 2 or 3.
                        rowCount -= 1
                        ' Locates the checklist section between GetCachedString8044 and
                        ' GetCachedString8045.
                        parts = DataHelpers.SplitTemplate(StringTable.GetCachedString8044, StringTable.GetCachedString8045, html)
                        ' Drops that section when present.
                        If Not IsNothing(parts(1)) Then html = parts(2) & parts(3)
                    End If

                    ' Must run after both optional-row decisions, because rowCount and topPosition
                    ' are written into this section.
                    parts = DataHelpers.SplitTemplate(StringTable.GetCachedString8046, StringTable.GetCachedString8047, html)
                    ' When the markers are missing, the layout values are not written anywhere.
                    If Not IsNothing(parts(1)) Then
                        ' Invokes the member named by MemberNameText on the section string
                        ' late-bound with two arguments, and the result replaces the section text;
                        ' the next three calls repeat this pattern.
                        parts(1) = CallByName(parts(1), StringTable.MemberNameText, CallType.Get, StringTable.GetCachedString8048, StringTable.GetCachedString8049)
                        ' Second call of the same member with the GetCachedString8050 and
                        ' GetCachedString8051 pair.
                        parts(1) = CallByName(parts(1), StringTable.MemberNameText, CallType.Get, StringTable.GetCachedString8050, StringTable.GetCachedString8051)
                        ' With two or three rows, the rowCount value is placed between
                        ' GetCachedString8053 and LazyString1976; with one row, the
                        ' GetCachedString8052 argument is paired with EmptyText.
                        If rowCount > 1 Then parts(1) = CallByName(parts(1), StringTable.MemberNameText, CallType.Get, StringTable.GetCachedString8052, StringTable.GetCachedString8053 & rowCount & StringTable.LazyString1976) Else parts(1) = CallByName(parts(1), StringTable.MemberNameText, CallType.Get, StringTable.GetCachedString8052, StringTable.EmptyText)
                        ' The final topPosition, 562 plus 64 per dropped row, is placed between
                        ' GetCachedString8055 and LazyString1976.
                        parts(1) = CallByName(parts(1), StringTable.MemberNameText, CallType.Get, StringTable.GetCachedString8054, StringTable.GetCachedString8055 & topPosition & StringTable.LazyString1976)
                        ' Puts the edited section back between the text that preceded and followed
                        ' it.
                        html = parts(2) & parts(1) & parts(3)
                    End If
                Catch
                End Try

                ' A positive line count prefixes the template with that many separators.
                If ImportModule.RecordValues(ImportModule.LineCountIndex) > 0 Then
                    ' Splits on the same markers as the layout section edited above.
                    parts = DataHelpers.SplitTemplate(StringTable.GetCachedString8046, StringTable.GetCachedString8047, html)
                    ' This test checks parts(2), the text before the section, rather than
                    ' parts(1).
                    If Not IsNothing(parts(2)) Then
                        ' Builds the prefix by repeated concatenation, one SeparatorText per
                        ' counted line.
                        Dim padding As String = StringTable.EmptyText
                        ' The count is converted with CInt, so a fractional stored value is
                        ' rounded before looping; a count of 3 yields three separators.
                        For index As Integer = 1 To CInt(ImportModule.RecordValues(ImportModule.LineCountIndex))
                            ' Appends one separator for each iteration of the loop.
                            padding += StringTable.SeparatorText
                        Next
                        ' The rebuilt html starts with the padding alone.
                        html = padding
                        ' Appends the text that preceded the marked section.
                        html += parts(2)
                        ' Appends the text that followed it; parts(1) is not included in the
                        ' rebuilt html.
                        html += parts(3)
                    End If
                End If
            Catch
                ' Only the DataConnection reader is closed, and only when it exists and is still
                ' open, so a failure after it was already closed does not close it twice.
                If DataHelpers.DataConnection.reader IsNot Nothing AndAlso Not DataHelpers.DataConnection.reader.IsClosed Then DataHelpers.CloseReader(DataHelpers.DataConnection.command, DataHelpers.DataConnection.reader, Nothing)
            End Try

            ' Runs after the Try whether or not an error occurred, combining the collected pairs
            ' with the template text.
            html = ReportHelpers.RenderTableList(values, html)
            ' Returns the rendered text; callers get output even when some lookups failed.
            Return html
        End Function


    End Class
End Namespace
