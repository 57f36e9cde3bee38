' Builds the text of a printable report for one row of the record grid by loading a template file,
' cutting optional sections out of it and collecting values for its placeholders. BuildReportText
' reads the selected record through the shared Db reader and a related record through the shared
' DataConnection reader. It accumulates placeholder/value pairs in an ArrayList while trimming the
' template string with DataHelpers.ExtractSection. Line items and charges are gathered into a
' nested table, and an optional summary table is built when the loaded template asks for one.
' ReportHelpers.RenderTableList finally merges all pairs into the trimmed template. The template,
' header layout and columns depend on the form's current mode, on the ComboOne format index and,
' in places, on the main form's FormatCombo index.
Imports System.Data.OleDb
Imports App.Forms
Imports App.Forms.DataHelpers
Imports DataEntry.ImportModule
Imports Localization
Imports mySWTOOL.melraRel

Namespace DataEntry

    Partial Public Class DataEntryForm3
        Inherits Form

        ''' <summary>
        ''' Returns the filled report for the grid row at rowIndex. Each entry of fields is an
        ''' Object array whose element 0 names a placeholder and whose element 1 holds its value;
        ''' table placeholders carry a nested array of rows plus column headings instead. Sections
        ''' are removed by joining ExtractSection's elements 2 and 3, which the code treats as the
        ''' text before and after the marked span, with element 1 as the span itself. Every step
        ''' runs inside one Try with an empty Catch, so a failure stops collection, but rendering at
        ''' the end still runs with the pairs gathered so far.
        ''' </summary>
        Private Function BuildReportText(rowIndex As Integer) As String
            Dim fields As New ArrayList()
            ' Rows of the item table: line items, charge rows and blank padding rows, in that
            ' order. The whole list becomes one field value near the end.
            Dim itemRows As New ArrayList()
            ' Becomes the trimmed template text that is finally rendered; it starts with no
            ' template content.
            Dim result As String = StringTable.EmptyText
            Try
                Dim recordId As Integer
                Dim serialNo As Integer
                ' quantityTotal sums the item quantities for the total-quantity placeholder, and
                ' serialNo numbers the item rows starting at 1.
                Dim quantityTotal As Double = 0
                serialNo = 1
                ' Queries the main record by appending the GridColumnTen cell of the requested row
                ' to the query text. The command and reader are stored on the shared Db object,
                ' and nearly every later step reads columns from Db.Reader, so the reader must
                ' stay on this row until the method ends.
                Db.Command = New OleDbCommand(StringTable.LazyString21506 & RecordGrid(GridColumnTen.Name, rowIndex).Value, Db.connectionString)
                Db.Reader = Db.Command.ExecuteReader()
                ' The return value of Read is not checked. When no row comes back, the first
                ' column access throws and the outer empty Catch ends the build, so rendering
                ' receives an empty field list and an empty result.
                Db.Reader.Read()
                ' Loads the related record, keyed by the main record's CachedString784 column,
                ' into the shared DataConnection reader. Its columns feed the party block and the
                ' GetString5776 field; when that key is 0, those steps use the main record or
                ' leave the field blank instead.
                DataConnection.Command = New OleDbCommand(StringTable.TextEntry01 & Db.Reader(StringTable.CachedString784), DataConnection.connectionString)
                DataConnection.Reader = DataConnection.Command.ExecuteReader()
                DataConnection.Reader.Read()
                Dim formatIndex As Integer = ComboOne.SelectedIndex
                ' useShortFormat holds only in EditState or AdjustmentMode with format index 3 or
                ' 4. For example, EditState with index 4 gives True, while AddModeValue with index
                ' 3 gives False and falls through to the longer templates. IIf and the
                ' non-short-circuit Or and And evaluate every operand, which does no harm here
                ' because all operands are plain comparisons.
                Dim useShortFormat As Boolean = IIf((CurrentMode = EditState Or CurrentMode = AdjustmentMode) And (formatIndex = 3 Or formatIndex = 4), True, False)
                If useShortFormat = True Then
                    ' The short layout comes from a single template file under AppFolder. Its
                    ' first four fields are filled at once from the target object, two caption
                    ' values and the amount in the GetString8640 column formatted with
                    ' CachedText1523.
                    ReportHelpers.OutputBuffer = My.Computer.FileSystem.ReadAllText(AppFolder & StringTable.LazyString21521)
                    fields.Add(New Object() {StringTable.LazyString21522, TargetObject(TargetKey01)})
                    fields.Add(New Object() {StringTable.LazyString21523, RecordValues(ItemFieldCaption01)})
                    fields.Add(New Object() {StringTable.LazyString21524, RecordValues(ItemFieldCaption02)})
                    fields.Add(New Object() {StringTable.GetString5804, ReportHelpers.FormatNumberValue(Db.Reader(StringTable.GetString8640), StringTable.CachedText1523)})
                    Dim sectionParts As Object = Nothing
                    ' Index 3 and index 4 share one short template file but each cuts a different
                    ' section from it, so they print different blocks.
                    If formatIndex = 3 Then
                        sectionParts = DataHelpers.ExtractSection(StringTable.LazyString21525, StringTable.LazyString21526, ReportHelpers.OutputBuffer)
                    Else
                        sectionParts = DataHelpers.ExtractSection(StringTable.LazyString21527, StringTable.LazyString21528, ReportHelpers.OutputBuffer)
                    End If
                    ' The section is removed only when ExtractSection returns text before it;
                    ' otherwise the buffer keeps the full template.
                    If Not IsNothing(sectionParts(2)) Then ReportHelpers.OutputBuffer = sectionParts(2) & sectionParts(3)
                Else
                    ' The longer layouts pick one of three template files by format index: 1 or 3,
                    ' 2, and any other index. Each has an add-mode and a non-add-mode variant,
                    ' chosen by appending a different name to the same AppFolder and
                    ' GetCachedString7939 prefix.
                    If formatIndex = 1 Or formatIndex = 3 Then
                        ReportHelpers.OutputBuffer = My.Computer.FileSystem.ReadAllText(AppFolder & StringTable.GetCachedString7939 & IIf(CurrentMode = AddModeValue, StringTable.LazyString21529, StringTable.LazyString21530))
                        If CurrentMode = AddModeValue Then
                            ' In add mode, whether the LazyString21531 section is found decides
                            ' whether anything is cut. Index 3 then drops that section. Index 1
                            ' instead extracts the LazyString21533 section from the same
                            ' unmodified buffer and drops only that one, so the two indexes lose
                            ' different blocks.
                            Dim templateParts() As Object = DataHelpers.ExtractSection(StringTable.LazyString21531, StringTable.LazyString21532, ReportHelpers.OutputBuffer)
                            If Not IsNothing(templateParts(2)) Then
                                If formatIndex = 3 Then
                                    ReportHelpers.OutputBuffer = templateParts(2) & templateParts(3)
                                Else
                                    templateParts = DataHelpers.ExtractSection(StringTable.LazyString21533, StringTable.LazyString21534, ReportHelpers.OutputBuffer)
                                    ReportHelpers.OutputBuffer = templateParts(2) & templateParts(3)
                                End If
                            End If
                        End If
                    ElseIf formatIndex = 2 Then
                        ReportHelpers.OutputBuffer = My.Computer.FileSystem.ReadAllText(AppFolder & StringTable.GetCachedString7939 & IIf(CurrentMode = AddModeValue, StringTable.LazyString21535, StringTable.LazyString21536))
                    Else
                        ReportHelpers.OutputBuffer = My.Computer.FileSystem.ReadAllText(AppFolder & StringTable.GetCachedString7939 & IIf(CurrentMode = AddModeValue, StringTable.LazyString21537, StringTable.LazyString21538))
                    End If
                End If
                ' When result holds no text, it receives the template up to the
                ' GetCachedString7872 marker, and everything after that marker is left out of the
                ' report. If the marker is absent, IndexOf gives -1, Substring throws, and the
                ' outer Catch ends the build with result still empty.
                If result.Trim = StringTable.EmptyText Then
                    result = result + ReportHelpers.OutputBuffer.Substring(0, ReportHelpers.OutputBuffer.IndexOf(StringTable.GetCachedString7872))
                Else
                    ' Otherwise it appends a separator, the default slot, another separator and
                    ' the template text starting 6 characters past the start of
                    ' GetCachedString7949, up to GetCachedString7872.
                    result += StringTable.CachedText1528 & ReportHelpers.DefaultSlot & StringTable.CachedText1528 & ReportHelpers.OutputBuffer.Substring(ReportHelpers.OutputBuffer.IndexOf(StringTable.GetCachedString7949) + 6, ReportHelpers.OutputBuffer.IndexOf(StringTable.GetCachedString7872) - ReportHelpers.OutputBuffer.IndexOf(StringTable.GetCachedString7949) - 6)
                End If
                ' Add-mode only. When the TextEntry14 section exists, it is removed if TargetKey02
                ' is empty; otherwise the TargetKey02 value is supplied for the TextEntry16
                ' placeholder. The inner Try lets templates without that section pass unchanged.
                If CurrentMode = AddModeValue Then
                    Try
                        Dim optionalParts As Object = Nothing
                        optionalParts = DataHelpers.ExtractSection(StringTable.TextEntry14, StringTable.TextEntry15, result)
                        If Not IsNothing(optionalParts(1)) Then
                            If TargetObject(TargetKey02) = StringTable.EmptyText Then
                                result = optionalParts(2) & optionalParts(3)
                            Else
                                fields.Add(New Object() {StringTable.TextEntry16, TargetObject(TargetKey02)})
                            End If
                        End If
                    Catch
                    End Try
                    ' Supplies an upper-cased value chosen by report type: RecordKey01 when
                    ' CurrentReportType equals Slot58, otherwise RecordKey02. IIf evaluates both
                    ' arms, so both record values are read whichever one is chosen.
                    fields.Add(New Object() {StringTable.LazyString21539, UCase(IIf(ReportHelpers.CurrentReportType = ReportHelpers.Slot58, RecordValues(RecordKey01), RecordValues(RecordKey02)))})
                End If
                ' lookupText is fetched here but placed later in the TextEntry13 field, sometimes
                ' together with a second lookup on the same related key.
                Dim lookupText As String = DataHelpers.LookupScalar(DataConnection.connectionString, StringTable.CachedText1527 & Db.Reader(StringTable.CachedString784), True)
                ' These three settings values are supplied for every layout, before the
                ' layout-specific heading is built.
                fields.Add(New Object() {StringTable.CachedText1514, SettingsStore(SettingKey01)})
                fields.Add(New Object() {StringTable.GetString5760, SettingsStore(SettingKey02)})
                fields.Add(New Object() {StringTable.GetString5761, SettingsStore(SettingKey03)})
                ' headerText and contactText are built in one of three nearly identical branches.
                ' The short-format and index 2 branches join the SettingKey07 part with
                ' TextEntry02 and add a SettingKey14 line. The remaining formats join every part
                ' with GetString1076 and add no SettingKey14 line.
                Dim headerText, contactText As String
                headerText = StringTable.EmptyText
                contactText = StringTable.EmptyText
                If useShortFormat = True Then
                    If SettingsStore(SettingKey04) <> StringTable.EmptyText Then
                        ' Each contact part gets a leading separator only when contactText already
                        ' holds text, so the first non-empty setting never starts with one.
                        ' Example: with only SettingKey05 and SettingKey08 set, contactText
                        ' becomes the SettingKey05 part, one separator, then the SettingKey08
                        ' part. Every part after the SettingKey04 one also carries two Indent(0)
                        ' strings before its label.
                        contactText += IIf(contactText <> StringTable.EmptyText, StringTable.GetString1076, StringTable.EmptyText) & StringTable.GetCachedString7951 & StringTable.GetCachedString7952 & SettingsStore(SettingKey04) & StringTable.GetCachedString7953
                    End If
                    If SettingsStore(SettingKey05) <> StringTable.EmptyText Then
                        contactText += IIf(contactText <> StringTable.EmptyText, StringTable.GetString1076, StringTable.EmptyText) & ReportHelpers.Indent(0) & ReportHelpers.Indent(0) & StringTable.GetCachedString7955 & StringTable.GetCachedString7952 & SettingsStore(SettingKey05) & StringTable.GetCachedString7953
                    End If
                    If SettingsStore(SettingKey06) <> StringTable.EmptyText Then
                        contactText += IIf(contactText <> StringTable.EmptyText, StringTable.GetString1076, StringTable.EmptyText) & ReportHelpers.Indent(0) & ReportHelpers.Indent(0) & StringTable.GetCachedString7969 & StringTable.GetCachedString7952 & SettingsStore(SettingKey06) & StringTable.GetCachedString7953
                    End If
                    If SettingsStore(SettingKey07) <> StringTable.EmptyText Then
                        contactText += IIf(contactText <> StringTable.EmptyText, StringTable.TextEntry02, StringTable.EmptyText) & ReportHelpers.Indent(0) & ReportHelpers.Indent(0) & StringTable.StringAt20503 & StringTable.GetCachedString7952 & SettingsStore(SettingKey07) & StringTable.GetCachedString7953
                    End If
                    If SettingsStore(SettingKey08) <> StringTable.EmptyText Then
                        contactText += IIf(contactText <> StringTable.EmptyText, StringTable.GetString1076, StringTable.EmptyText) & ReportHelpers.Indent(0) & ReportHelpers.Indent(0) & StringTable.GetCachedString7973 & StringTable.GetCachedString7952 & SettingsStore(SettingKey08) & StringTable.GetCachedString7953
                    End If
                    ' The address heading opens with the GetCachedString7952 prefix and closes
                    ' with GetCachedString7953, and separators appear only beside non-empty
                    ' settings. SettingKey09 is followed by GetString5772 and a TextEntry03 break,
                    ' then SettingKey10. A further TextEntry03 is added if either of those was
                    ' set, followed by SettingKey11, SettingKey12 and, behind GetCachedString7956,
                    ' SettingKey13.
                    headerText = StringTable.GetCachedString7952 & SettingsStore(SettingKey09) & IIf(SettingsStore(SettingKey09) <> StringTable.EmptyText, StringTable.GetString5772, StringTable.EmptyText)
                    headerText += IIf(SettingsStore(SettingKey09) <> StringTable.EmptyText, StringTable.TextEntry03, StringTable.EmptyText) & SettingsStore(SettingKey10)
                    headerText += IIf(SettingsStore(SettingKey09) <> StringTable.EmptyText Or SettingsStore(SettingKey10) <> StringTable.EmptyText, StringTable.TextEntry03, StringTable.EmptyText) & SettingsStore(SettingKey11) & IIf(SettingsStore(SettingKey11) <> StringTable.EmptyText, StringTable.GetString5772, StringTable.EmptyText) & SettingsStore(SettingKey12) & IIf(SettingsStore(SettingKey13) <> StringTable.EmptyText, StringTable.GetCachedString7956, StringTable.EmptyText) & SettingsStore(SettingKey13) & StringTable.GetCachedString7953
                    ' The contact line is added after a TextEntry03 break only when its trimmed
                    ' text is not blank.
                    headerText += IIf(contactText.Trim <> StringTable.EmptyText, StringTable.TextEntry03 + contactText, StringTable.EmptyText)
                    Try
                        ' The SettingKey14 part, wrapped in LazyString21540 and
                        ' GetCachedString7953, is added only when that setting has a value. Any
                        ' failure while reading it is ignored and leaves the heading as it was.
                        headerText += IIf(headerText <> StringTable.EmptyText, StringTable.TextEntry03, StringTable.EmptyText) & IIf(SettingsStore(SettingKey14) <> StringTable.EmptyText, StringTable.LazyString21540 & SettingsStore(SettingKey14) & StringTable.GetCachedString7953, StringTable.EmptyText)
                    Catch
                    End Try
                ElseIf formatIndex = 2 Then
                    ' Builds the same contact and heading text as the short-format branch,
                    ' including the TextEntry02 join before SettingKey07 and the SettingKey14
                    ' line.
                    If SettingsStore(SettingKey04) <> StringTable.EmptyText Then
                        contactText += IIf(contactText <> StringTable.EmptyText, StringTable.GetString1076, StringTable.EmptyText) & StringTable.GetCachedString7951 & StringTable.GetCachedString7952 & SettingsStore(SettingKey04) & StringTable.GetCachedString7953
                    End If
                    If SettingsStore(SettingKey05) <> StringTable.EmptyText Then
                        contactText += IIf(contactText <> StringTable.EmptyText, StringTable.GetString1076, StringTable.EmptyText) & ReportHelpers.Indent(0) & ReportHelpers.Indent(0) & StringTable.GetCachedString7955 & StringTable.GetCachedString7952 & SettingsStore(SettingKey05) & StringTable.GetCachedString7953
                    End If
                    If SettingsStore(SettingKey06) <> StringTable.EmptyText Then
                        contactText += IIf(contactText <> StringTable.EmptyText, StringTable.GetString1076, StringTable.EmptyText) & ReportHelpers.Indent(0) & ReportHelpers.Indent(0) & StringTable.GetCachedString7969 & StringTable.GetCachedString7952 & SettingsStore(SettingKey06) & StringTable.GetCachedString7953
                    End If
                    If SettingsStore(SettingKey07) <> StringTable.EmptyText Then
                        contactText += IIf(contactText <> StringTable.EmptyText, StringTable.TextEntry02, StringTable.EmptyText) & ReportHelpers.Indent(0) & ReportHelpers.Indent(0) & StringTable.StringAt20503 & StringTable.GetCachedString7952 & SettingsStore(SettingKey07) & StringTable.GetCachedString7953
                    End If
                    If SettingsStore(SettingKey08) <> StringTable.EmptyText Then
                        contactText += IIf(contactText <> StringTable.EmptyText, StringTable.GetString1076, StringTable.EmptyText) & ReportHelpers.Indent(0) & ReportHelpers.Indent(0) & StringTable.GetCachedString7973 & StringTable.GetCachedString7952 & SettingsStore(SettingKey08) & StringTable.GetCachedString7953
                    End If
                    headerText = StringTable.GetCachedString7952 & SettingsStore(SettingKey09) & IIf(SettingsStore(SettingKey09) <> StringTable.EmptyText, StringTable.GetString5772, StringTable.EmptyText)
                    headerText += IIf(SettingsStore(SettingKey09) <> StringTable.EmptyText, StringTable.TextEntry03, StringTable.EmptyText) & SettingsStore(SettingKey10)
                    headerText += IIf(SettingsStore(SettingKey09) <> StringTable.EmptyText Or SettingsStore(SettingKey10) <> StringTable.EmptyText, StringTable.TextEntry03, StringTable.EmptyText) & SettingsStore(SettingKey11) & IIf(SettingsStore(SettingKey11) <> StringTable.EmptyText, StringTable.GetString5772, StringTable.EmptyText) & SettingsStore(SettingKey12) & IIf(SettingsStore(SettingKey13) <> StringTable.EmptyText, StringTable.GetCachedString7956, StringTable.EmptyText) & SettingsStore(SettingKey13) & StringTable.GetCachedString7953
                    headerText += IIf(contactText.Trim <> StringTable.EmptyText, StringTable.TextEntry03 + contactText, StringTable.EmptyText)
                    Try
                        headerText += IIf(headerText <> StringTable.EmptyText, StringTable.TextEntry03, StringTable.EmptyText) & IIf(SettingsStore(SettingKey14) <> StringTable.EmptyText, StringTable.LazyString21540 & SettingsStore(SettingKey14) & StringTable.GetCachedString7953, StringTable.EmptyText)
                    Catch
                    End Try
                Else
                    ' The remaining formats use the same parts, except that SettingKey07 is joined
                    ' with GetString1076 like the others and no SettingKey14 part is added.
                    If SettingsStore(SettingKey04) <> StringTable.EmptyText Then
                        contactText += IIf(contactText <> StringTable.EmptyText, StringTable.GetString1076, StringTable.EmptyText) & StringTable.GetCachedString7951 & StringTable.GetCachedString7952 & SettingsStore(SettingKey04) & StringTable.GetCachedString7953
                    End If
                    If SettingsStore(SettingKey05) <> StringTable.EmptyText Then
                        contactText += IIf(contactText <> StringTable.EmptyText, StringTable.GetString1076, StringTable.EmptyText) & ReportHelpers.Indent(0) & ReportHelpers.Indent(0) & StringTable.GetCachedString7955 & StringTable.GetCachedString7952 & SettingsStore(SettingKey05) & StringTable.GetCachedString7953
                    End If
                    If SettingsStore(SettingKey06) <> StringTable.EmptyText Then
                        contactText += IIf(contactText <> StringTable.EmptyText, StringTable.GetString1076, StringTable.EmptyText) & ReportHelpers.Indent(0) & ReportHelpers.Indent(0) & StringTable.GetCachedString7969 & StringTable.GetCachedString7952 & SettingsStore(SettingKey06) & StringTable.GetCachedString7953
                    End If
                    If SettingsStore(SettingKey07) <> StringTable.EmptyText Then
                        contactText += IIf(contactText <> StringTable.EmptyText, StringTable.GetString1076, StringTable.EmptyText) & ReportHelpers.Indent(0) & ReportHelpers.Indent(0) & StringTable.StringAt20503 & StringTable.GetCachedString7952 & SettingsStore(SettingKey07) & StringTable.GetCachedString7953
                    End If
                    If SettingsStore(SettingKey08) <> StringTable.EmptyText Then
                        contactText += IIf(contactText <> StringTable.EmptyText, StringTable.GetString1076, StringTable.EmptyText) & ReportHelpers.Indent(0) & ReportHelpers.Indent(0) & StringTable.GetCachedString7973 & StringTable.GetCachedString7952 & SettingsStore(SettingKey08) & StringTable.GetCachedString7953
                    End If
                    headerText = StringTable.GetCachedString7952 & SettingsStore(SettingKey09) & IIf(SettingsStore(SettingKey09) <> StringTable.EmptyText, StringTable.GetString5772, StringTable.EmptyText)
                    headerText += IIf(SettingsStore(SettingKey09) <> StringTable.EmptyText, StringTable.TextEntry03, StringTable.EmptyText) & SettingsStore(SettingKey10)
                    headerText += IIf(SettingsStore(SettingKey09) <> StringTable.EmptyText Or SettingsStore(SettingKey10) <> StringTable.EmptyText, StringTable.TextEntry03, StringTable.EmptyText) & SettingsStore(SettingKey11) & IIf(SettingsStore(SettingKey11) <> StringTable.EmptyText, StringTable.GetString5772, StringTable.EmptyText) & SettingsStore(SettingKey12) & IIf(SettingsStore(SettingKey13) <> StringTable.EmptyText, StringTable.GetCachedString7956, StringTable.EmptyText) & SettingsStore(SettingKey13) & StringTable.GetCachedString7953
                    headerText += IIf(contactText.Trim <> StringTable.EmptyText, StringTable.TextEntry03 + contactText, StringTable.EmptyText)
                End If
                ' Supplies the heading under GetString5770. For the short format and index 2,
                ' headerText is later rebuilt and supplied under other placeholders.
                fields.Add(New Object() {StringTable.GetString5770, headerText})
                ' When TargetKey03 equals GetString1018, a second lookup on the same related key
                ' is appended after LazyString21541. Each piece is added only when its trimmed
                ' text is non-empty, and the first piece is prefixed with TextEntry04.
                If TargetObject(TargetKey03) = StringTable.GetString1018 Then
                    Dim extraText As String = DataHelpers.LookupScalar(DataConnection.connectionString, StringTable.StringAt7390 & Db.Reader(StringTable.CachedString784), True)
                    fields.Add(New Object() {StringTable.TextEntry13, IIf(lookupText.Trim <> StringTable.EmptyText, StringTable.TextEntry04, StringTable.EmptyText) & lookupText.Trim & IIf(extraText.Trim <> StringTable.EmptyText, StringTable.LazyString21541 + extraText, StringTable.EmptyText)})
                Else
                    fields.Add(New Object() {StringTable.TextEntry13, IIf(lookupText.Trim <> StringTable.EmptyText, StringTable.TextEntry04, StringTable.EmptyText) & lookupText.Trim})
                End If
                ' With a related key of 0, this value is taken from the main record's TextEntry12
                ' column instead of the related record's GetStringSlot2415 column.
                If Db.Reader(StringTable.CachedString784) = 0 Then
                    fields.Add(New Object() {StringTable.GetString5776, Db.Reader(StringTable.TextEntry12)})
                Else
                    fields.Add(New Object() {StringTable.GetString5776, DataConnection.Reader(StringTable.GetStringSlot2415)})
                End If
                fields.Add(New Object() {StringTable.GetCachedString7994, RecordValues(RecordKey11)})
                fields.Add(New Object() {StringTable.GetCachedString7996, RecordValues(RecordKey12)})
                Dim partyText As String = StringTable.EmptyText
                ' The party block is supplied blank when the related key is 0; otherwise it is
                ' assembled from the related record's columns.
                If Db.Reader(StringTable.CachedString784) = 0 Then
                    fields.Add(New Object() {StringTable.GetString5777, StringTable.EmptyText})
                Else
                    Try
                        ' The two name parts are split onto separate lines with TextEntry03 only
                        ' when both are present and their trimmed lengths add up to more than 45.
                        ' For example, 30 and 20 characters give 50 and a line break, while 30 and
                        ' 10 give 40 and the GetString5772 join. And does not short-circuit, so
                        ' the length test is always evaluated.
                        If DataConnection.Reader(StringTable.TextEntry05).ToString.Trim <> StringTable.EmptyText And DataConnection.Reader(StringTable.GetStringSlot2418).ToString.Trim <> StringTable.EmptyText And (DataConnection.Reader(StringTable.TextEntry05).ToString.Trim + DataConnection.Reader(StringTable.GetStringSlot2418).ToString.Trim).Length > 45 Then
                            partyText = DataConnection.Reader(StringTable.TextEntry05).ToString.Trim & IIf(DataConnection.Reader(StringTable.TextEntry05).ToString.Trim <> StringTable.EmptyText, StringTable.TextEntry03, StringTable.EmptyText) & DataConnection.Reader(StringTable.GetStringSlot2418).ToString.Trim
                        Else
                            partyText = DataConnection.Reader(StringTable.TextEntry05).ToString.Trim & IIf(DataConnection.Reader(StringTable.TextEntry05).ToString.Trim <> StringTable.EmptyText, StringTable.GetString5772, StringTable.EmptyText) & DataConnection.Reader(StringTable.GetStringSlot2418).ToString.Trim
                        End If
                    Catch
                        ' If reading either column fails, the GetString5772 join is attempted
                        ' again. A second failure here escapes to the outer handler and ends the
                        ' build.
                        partyText = DataConnection.Reader(StringTable.TextEntry05).ToString.Trim & IIf(DataConnection.Reader(StringTable.TextEntry05).ToString.Trim <> StringTable.EmptyText, StringTable.GetString5772, StringTable.EmptyText) & DataConnection.Reader(StringTable.GetStringSlot2418).ToString.Trim
                    End Try
                    ' Each further line is preceded by TextEntry02 whenever partyText already has
                    ' text. GetStringSlot2419 is added untrimmed, and TextEntry07 and TextEntry08
                    ' are joined with GetCachedString7956 only when TextEntry08 is not empty.
                    partyText += IIf(partyText <> StringTable.EmptyText, StringTable.TextEntry02, StringTable.EmptyText) & DataConnection.Reader(StringTable.GetStringSlot2419) & IIf(DataConnection.Reader(StringTable.GetStringSlot2419).ToString.Trim <> StringTable.EmptyText, StringTable.GetString5772, StringTable.EmptyText) & DataConnection.Reader(StringTable.TextEntry06).ToString.Trim
                    partyText += IIf(partyText <> StringTable.EmptyText, StringTable.TextEntry02, StringTable.EmptyText) & DataConnection.Reader(StringTable.TextEntry07) & IIf(DataConnection.Reader(StringTable.TextEntry08) <> StringTable.EmptyText, StringTable.GetCachedString7956, StringTable.EmptyText) & DataConnection.Reader(StringTable.TextEntry08)
                    ' Main form format indexes 10 and 11 put the TextEntry09 value on the same
                    ' line after Indent(3); all other indexes start it on a new TextEntry02 line.
                    ' When that value is non-blank, DataHelpers.LookupValue of it is appended
                    ' between TextEntry10 and TextEntry11.
                    If MainForm.FormatCombo.SelectedIndex = 10 Or MainForm.FormatCombo.SelectedIndex = 11 Then
                        partyText += ReportHelpers.Indent(3) & DataConnection.Reader(StringTable.TextEntry09).ToString & IIf(DataConnection.Reader(StringTable.TextEntry09).ToString.Trim = StringTable.EmptyText, StringTable.EmptyText, StringTable.TextEntry10 & DataHelpers.LookupValue(DataConnection.Reader(StringTable.TextEntry09)) & StringTable.TextEntry11)
                    Else
                        partyText += IIf(partyText <> StringTable.EmptyText, StringTable.TextEntry02, StringTable.EmptyText) & DataConnection.Reader(StringTable.TextEntry09).ToString & IIf(DataConnection.Reader(StringTable.TextEntry09).ToString.Trim = StringTable.EmptyText, StringTable.EmptyText, StringTable.TextEntry10 & DataHelpers.LookupValue(DataConnection.Reader(StringTable.TextEntry09)) & StringTable.TextEntry11)
                    End If
                    Try
                        ' Format index 6 adds the LazyString2293 column on its own line. The Try
                        ' keeps the party block intact when reading that column fails.
                        If MainForm.FormatCombo.SelectedIndex = 6 Then
                            partyText += IIf(DataConnection.Reader(StringTable.LazyString2293).ToString.Trim <> StringTable.EmptyText, StringTable.TextEntry02, StringTable.EmptyText) + DataConnection.Reader(StringTable.LazyString2293).ToString
                        End If
                    Catch
                    End Try
                    fields.Add(New Object() {StringTable.GetString5777, partyText})
                End If
                fields.Add(New Object() {StringTable.GetCachedString8144, Db.Reader(StringTable.StringAt7221)})
                ' Dates pass through the date boxes' SetDateInShowFormat with True, while the
                ' StringAt7221 and StringAt7235 values go in as read.
                fields.Add(New Object() {StringTable.LazyString21542, ReportDateBox.SetDateInShowFormat(Db.Reader(StringTable.StringAt7220), True)})
                fields.Add(New Object() {StringTable.GetString5786, Db.Reader(StringTable.StringAt7235)})
                fields.Add(New Object() {StringTable.GetString5787, EntryDateBox.SetDateInShowFormat(Db.Reader(StringTable.Text6784), True)})
                ' Only format index 0 supplies the StringAt6539 date.
                If formatIndex = 0 Then
                    fields.Add(New Object() {StringTable.LazyString21543, EntryDateBox.SetDateInShowFormat(Db.Reader(StringTable.StringAt6539), True)})
                End If
                fields.Add(New Object() {StringTable.LazyString21544, EntryDateBox.SetDateInShowFormat(Db.Reader(StringTable.LazyString21464), True)})
                ' layoutWidth and columnCount size the picture section. Each picture left out
                ' below adds 64 to the width and removes one column; with both left out, 562
                ' becomes 690 and 3 becomes 1.
                Dim layoutWidth As Integer = 562
                Dim columnCount As Integer = 3
                Try
                    ' When the result contains the GetCachedString8057 marker, one of two section
                    ' pairs is removed depending on TargetKey03, and the SettingKey14 value is
                    ' supplied. The Try lets a template without the expected markers pass
                    ' unchanged.
                    If result.IndexOf(StringTable.GetCachedString8057) > -1 Then
                        Dim parts = Nothing
                        If TargetObject(TargetKey03) = StringTable.GetString1018 Then
                            parts = DataHelpers.ExtractSection(StringTable.GetCachedString8058, StringTable.GetCachedString8059, result)
                        Else
                            parts = DataHelpers.ExtractSection(StringTable.GetCachedString8060, StringTable.GetCachedString8061, result)
                        End If
                        If Not IsNothing(parts(2)) Then result = parts(2) & parts(3)
                        fields.Add(New Object() {StringTable.GetCachedString8062, SettingsStore(SettingKey14)})
                    End If
                Catch
                End Try
                Dim commonRate As Double = 0.0
                Try
                    ' Labels the copy by mode: GetString14551 in AdjustmentMode, CachedString18223
                    ' in EditState, and nothing otherwise. The nested IIf evaluates all three
                    ' values before choosing one.
                    fields.Add(New Object() {StringTable.LazyString21545, IIf(CurrentMode = AdjustmentMode, StringTable.GetString14551, IIf(CurrentMode = EditState, StringTable.CachedString18223, StringTable.EmptyText))})
                    ' In these four multi-line columns, every CachedText1528 is replaced with
                    ' TextEntry02. They share one Try, so a failure on one column skips the
                    ' columns after it.
                    fields.Add(New Object() {StringTable.LazyString21546, Db.Reader(StringTable.LazyString21508).ToString.Replace(StringTable.CachedText1528, StringTable.TextEntry02)})
                    fields.Add(New Object() {StringTable.LazyString21547, Db.Reader(StringTable.GetText15605).ToString.Replace(StringTable.CachedText1528, StringTable.TextEntry02)})
                    fields.Add(New Object() {StringTable.LazyString21548, Db.Reader(StringTable.LazyString21509).ToString.Replace(StringTable.CachedText1528, StringTable.TextEntry02)})
                    fields.Add(New Object() {StringTable.LazyString21549, Db.Reader(StringTable.LazyString21510).ToString.Replace(StringTable.CachedText1528, StringTable.TextEntry02)})
                Catch
                End Try
                ' In add mode, each of these four record columns whose trimmed text is blank has
                ' its own template section removed. The same columns supply the value and date
                ' fields placed above.
                If CurrentMode = AddModeValue Then
                    If Db.Reader(StringTable.StringAt7235).ToString.Trim = StringTable.EmptyText Then
                        Dim parts = DataHelpers.ExtractSection(StringTable.LazyString21550, StringTable.LazyString21551, result)
                        If Not IsNothing(parts(2)) Then result = parts(2) & parts(3)
                    End If
                    If Db.Reader(StringTable.Text6784).ToString.Trim = StringTable.EmptyText Then
                        Dim parts = DataHelpers.ExtractSection(StringTable.LazyString21552, StringTable.LazyString21553, result)
                        If Not IsNothing(parts(2)) Then result = parts(2) & parts(3)
                    End If
                    If Db.Reader(StringTable.StringAt6539).ToString.Trim = StringTable.EmptyText Then
                        Dim parts = DataHelpers.ExtractSection(StringTable.LazyString21554, StringTable.LazyString21555, result)
                        If Not IsNothing(parts(2)) Then result = parts(2) & parts(3)
                    End If
                    If Db.Reader(StringTable.LazyString21464).ToString.Trim = StringTable.EmptyText Then
                        Dim parts = DataHelpers.ExtractSection(StringTable.LazyString21556, StringTable.LazyString21557, result)
                        If Not IsNothing(parts(2)) Then result = parts(2) & parts(3)
                    End If
                End If
                ' A positive RecordKey03 selects a picture: 1, 2 and 3 pick fixed files under
                ' AppFolder, and any other positive value uses the path stored in RecordKey04. The
                ' nested IIf evaluates every arm, so RecordKey04 is read even for 1 to 3.
                If RecordValues(RecordKey03) > 0 Then
                    fields.Add(New Object() {StringTable.GetCachedString8037, IIf(RecordValues(RecordKey03) = 1, AppFolder & StringTable.GetCachedString8038, (IIf(RecordValues(RecordKey03) = 2, AppFolder & StringTable.GetCachedString8039, IIf(RecordValues(RecordKey03) = 3, AppFolder & StringTable.GetCachedString8040, RecordValues(RecordKey04)))))})
                Else
                    If RecordValues(RecordKey03) > 0 Then
                        fields.Add(New Object() {StringTable.GetCachedString8037, IIf(RecordValues(RecordKey03) = 1, AppFolder & StringTable.GetCachedString8038, (IIf(RecordValues(RecordKey03) = 2, AppFolder & StringTable.GetCachedString8039, IIf(RecordValues(RecordKey03) = 3, AppFolder & StringTable.GetCachedString8040, RecordValues(RecordKey04)))))})
                    Else
                        ' When no picture is selected, the layout is widened by 64, one column is
                        ' dropped, and the GetCachedString8041 section is removed if found.
                        Try
                            layoutWidth += 64
                            columnCount -= 1
                            Dim parts = DataHelpers.ExtractSection(StringTable.GetCachedString8041, StringTable.GetCachedString8042, result)
                            If Not IsNothing(parts(1)) Then result = parts(2) & parts(3)
                        Catch
                        End Try
                    End If
                End If
                Try
                    ' The RecordKey05 picture is supplied only if its path names an existing file.
                    ' Otherwise the layout changes by the same 64 and one column, and its
                    ' GetCachedString8044 section is removed.
                    If My.Computer.FileSystem.FileExists(RecordValues(RecordKey05)) = True Then
                        fields.Add(New Object() {StringTable.GetCachedString8043, RecordValues(RecordKey05)})
                    Else
                        layoutWidth += 64
                        columnCount -= 1
                        Dim parts = DataHelpers.ExtractSection(StringTable.GetCachedString8044, StringTable.GetCachedString8045, result)
                        If Not IsNothing(parts(1)) Then result = parts(2) & parts(3)
                    End If
                    ' Edits the picture section itself: two fixed substitutions are made, then the
                    ' column-count and width placeholders are filled.
                    Dim pictureParts = DataHelpers.ExtractSection(StringTable.GetCachedString8046, StringTable.GetCachedString8047, result)
                    If Not IsNothing(pictureParts(1)) Then
                        pictureParts(1) = pictureParts(1).Replace(StringTable.GetCachedString8048, StringTable.GetCachedString8049).Replace(StringTable.GetCachedString8050, StringTable.GetCachedString8051)
                        ' Example: with one picture left out, columnCount is 2 and layoutWidth
                        ' 626, so GetCachedString8052 becomes GetCachedString8053, 2 and
                        ' LazyString1976, and the width placeholder carries 626. With both left
                        ' out, the count is 1 and its placeholder is simply removed.
                        If columnCount > 1 Then
                            pictureParts(1) = pictureParts(1).Replace(StringTable.GetCachedString8052, StringTable.GetCachedString8053 & columnCount & StringTable.LazyString1976)
                        Else
                            pictureParts(1) = pictureParts(1).Replace(StringTable.GetCachedString8052, StringTable.EmptyText)
                        End If
                        pictureParts(1) = pictureParts(1).Replace(StringTable.GetCachedString8054, StringTable.GetCachedString8055 & layoutWidth & StringTable.LazyString1976)
                        ' Rebuilds the result as the text before, the edited section and the text
                        ' after.
                        result = pictureParts(2) & pictureParts(1) & pictureParts(3)
                    End If
                Catch
                End Try
                ' recordId is an Integer taken from the TextEntry20 column, so only a number is
                ' appended to the item query.
                recordId = Db.Reader(StringTable.TextEntry20)
                Dim extraLines As Integer = 0
                Dim maxDecimals As Integer = 0
                Dim decimals As Integer = 0
                Dim quantityText As String = StringTable.EmptyText
                Dim itemCommand As New OleDbCommand(StringTable.LazyString21558 & recordId & StringTable.CachedText1495, Db.connectionString)
                Dim itemReader As OleDbDataReader = itemCommand.ExecuteReader()
                ' Each line item is processed in its own Try. If a step fails, the rest of that
                ' item is skipped and serialNo is not advanced, so the next item reuses the
                ' number.
                Do While itemReader.Read()
                    Try
                        ' maxDecimals keeps the largest decimal count seen so far, and any item
                        ' with decimals is formatted with that running maximum. Example: items
                        ' needing 0, 2 and 1 decimals are formatted with TextEntry19, then with
                        ' two CachedText1466 repeats, then again with two, because the maximum is
                        ' already 2.
                        decimals = DataHelpers.LookupScalar(DataConnection.connectionString, StringTable.GetString8695 & itemReader(StringTable.GetStringSlot2440), False)
                        If maxDecimals < decimals Then maxDecimals = decimals
                        If decimals > 0 Then
                            quantityText = ReportHelpers.FormatNumberValue(itemReader(StringTable.GetStringSlot2452), StringTable.TextEntry18 & DataHelpers.RepeatText(StringTable.CachedText1466, maxDecimals))
                        Else
                            quantityText = ReportHelpers.FormatNumberValue(itemReader(StringTable.GetStringSlot2452), StringTable.TextEntry19)
                        End If
                        ' A non-blank CachedString767 value is added after a TextEntry03 break
                        ' below the description, with CachedText1528 and TextEntry17 both replaced
                        ' by TextEntry03.
                        Dim descriptionText As String = itemReader(StringTable.GetStringSlot2446).ToString.Trim
                        Dim attributeText As String = StringTable.EmptyText
                        If itemReader(StringTable.CachedString767).ToString.Trim <> StringTable.EmptyText Then
                            descriptionText = descriptionText & StringTable.TextEntry03 & itemReader(StringTable.CachedString767).ToString.Replace(StringTable.CachedText1528, StringTable.TextEntry03).Replace(StringTable.TextEntry17, StringTable.TextEntry03)
                        End If
                        ' The short format keeps the two caption attributes as separate columns.
                        ' The longer formats fold all captioned attributes into the description
                        ' and use the TextEntry21 and formatted StringAt6539 columns instead, with
                        ' StringEntry11064 as the last amount.
                        If useShortFormat = True Then
                            itemRows.Add(New Object() {serialNo & StringTable.CachedText1457, descriptionText, itemReader(StringTable.GetCachedString7819).ToString.Trim, itemReader(StringTable.GetCachedString7820).ToString.Trim, quantityText, itemReader(StringTable.GetString8697).ToString.Trim, ReportHelpers.FormatNumberValue(itemReader(StringTable.CachedText6073), StringTable.GetString5828), ReportHelpers.FormatNumberValue(itemReader(StringTable.GetStringSlot2463), StringTable.GetString5828), ReportHelpers.FormatNumberValue(itemReader(StringTable.GetStringSlot2502), StringTable.GetString5799)})
                        Else
                            Try
                                attributeText = StringTable.EmptyText
                                ' Each of the fourteen captions contributes only when the caption
                                ' is set and the item has a value. The first eight test for
                                ' non-blank text, the next four for a non-zero Val, and the last
                                ' two for a non-blank date, shown through SetDateInShowFormat. The
                                ' first part ends with GetString1155, and later parts are preceded
                                ' by TextEntry03 once text exists.
                                If RecordValues(ItemFieldCaption01) <> StringTable.EmptyText And itemReader(StringTable.GetCachedString7819).ToString.Trim <> StringTable.EmptyText Then
                                    attributeText += RecordValues(ItemFieldCaption01) & StringTable.CachedText1521 & itemReader(StringTable.GetCachedString7819) & StringTable.GetString1155
                                End If
                                If RecordValues(ItemFieldCaption02) <> StringTable.EmptyText And itemReader(StringTable.GetCachedString7820).ToString.Trim <> StringTable.EmptyText Then
                                    attributeText += IIf(attributeText.Trim <> StringTable.EmptyText, StringTable.TextEntry03, StringTable.EmptyText) + RecordValues(ItemFieldCaption02) & StringTable.CachedText1521 & itemReader(StringTable.GetCachedString7820)
                                End If
                                If RecordValues(ItemFieldCaption03) <> StringTable.EmptyText And itemReader(StringTable.GetCachedString7843).ToString.Trim <> StringTable.EmptyText Then
                                    attributeText += IIf(attributeText.Trim <> StringTable.EmptyText, StringTable.TextEntry03, StringTable.EmptyText) + RecordValues(ItemFieldCaption03) & StringTable.CachedText1521 & itemReader(StringTable.GetCachedString7843)
                                End If
                                If RecordValues(ItemFieldCaption04) <> StringTable.EmptyText And itemReader(StringTable.GetCachedString7844).ToString.Trim <> StringTable.EmptyText Then
                                    attributeText += IIf(attributeText.Trim <> StringTable.EmptyText, StringTable.TextEntry03, StringTable.EmptyText) + RecordValues(ItemFieldCaption04) & StringTable.CachedText1521 & itemReader(StringTable.GetCachedString7844)
                                End If
                                If RecordValues(ItemFieldCaption05) <> StringTable.EmptyText And itemReader(StringTable.GetCachedString7845).ToString.Trim <> StringTable.EmptyText Then
                                    attributeText += IIf(attributeText.Trim <> StringTable.EmptyText, StringTable.TextEntry03, StringTable.EmptyText) + RecordValues(ItemFieldCaption05) & StringTable.CachedText1521 & itemReader(StringTable.GetCachedString7845)
                                End If
                                If RecordValues(ItemFieldCaption06) <> StringTable.EmptyText And itemReader(StringTable.GetCachedString7846).ToString.Trim <> StringTable.EmptyText Then
                                    attributeText += IIf(attributeText.Trim <> StringTable.EmptyText, StringTable.TextEntry03, StringTable.EmptyText) + RecordValues(ItemFieldCaption06) & StringTable.CachedText1521 & itemReader(StringTable.GetCachedString7846)
                                End If
                                If RecordValues(ItemFieldCaption07) <> StringTable.EmptyText And itemReader(StringTable.GetCachedString7847).ToString.Trim <> StringTable.EmptyText Then
                                    attributeText += IIf(attributeText.Trim <> StringTable.EmptyText, StringTable.TextEntry03, StringTable.EmptyText) + RecordValues(ItemFieldCaption07) & StringTable.CachedText1521 & itemReader(StringTable.GetCachedString7847)
                                End If
                                If RecordValues(ItemFieldCaption08) <> StringTable.EmptyText And itemReader(StringTable.GetCachedString7848).ToString.Trim <> StringTable.EmptyText Then
                                    attributeText += IIf(attributeText.Trim <> StringTable.EmptyText, StringTable.TextEntry03, StringTable.EmptyText) + RecordValues(ItemFieldCaption08) & StringTable.CachedText1521 & itemReader(StringTable.GetCachedString7848)
                                End If
                                If RecordValues(ItemFieldCaption09) <> StringTable.EmptyText And Val(itemReader(StringTable.GetCachedString7849).ToString.Trim) <> 0 Then
                                    attributeText += IIf(attributeText.Trim <> StringTable.EmptyText, StringTable.TextEntry03, StringTable.EmptyText) + RecordValues(ItemFieldCaption09) & StringTable.CachedText1521 & itemReader(StringTable.GetCachedString7849)
                                End If
                                If RecordValues(ItemFieldCaption10) <> StringTable.EmptyText And Val(itemReader(StringTable.GetCachedString7850).ToString.Trim) <> 0 Then
                                    attributeText += IIf(attributeText.Trim <> StringTable.EmptyText, StringTable.TextEntry03, StringTable.EmptyText) + RecordValues(ItemFieldCaption10) & StringTable.CachedText1521 & itemReader(StringTable.GetCachedString7850)
                                End If
                                If RecordValues(ItemFieldCaption11) <> StringTable.EmptyText And Val(itemReader(StringTable.GetCachedString7851).ToString.Trim) <> 0 Then
                                    attributeText += IIf(attributeText.Trim <> StringTable.EmptyText, StringTable.TextEntry03, StringTable.EmptyText) + RecordValues(ItemFieldCaption11) & StringTable.CachedText1521 & itemReader(StringTable.GetCachedString7851)
                                End If
                                If RecordValues(ItemFieldCaption12) <> StringTable.EmptyText And Val(itemReader(StringTable.GetCachedString7852).ToString.Trim) <> 0 Then
                                    attributeText += IIf(attributeText.Trim <> StringTable.EmptyText, StringTable.TextEntry03, StringTable.EmptyText) + RecordValues(ItemFieldCaption12) & StringTable.CachedText1521 & itemReader(StringTable.GetCachedString7852)
                                End If
                                If RecordValues(ItemFieldCaption13) <> StringTable.EmptyText And IsBlankDate(itemReader(StringTable.StringAt7105).ToString.Trim, False) = False Then
                                    attributeText += IIf(attributeText.Trim <> StringTable.EmptyText, StringTable.TextEntry03, StringTable.EmptyText) + RecordValues(ItemFieldCaption13) & StringTable.CachedText1521 & SetDateInShowFormat(itemReader(StringTable.StringAt7105))
                                End If
                                If RecordValues(ItemFieldCaption14) <> StringTable.EmptyText And IsBlankDate(itemReader(StringTable.StringAt7108).ToString.Trim, False) = False Then
                                    attributeText += IIf(attributeText.Trim <> StringTable.EmptyText, StringTable.TextEntry03, StringTable.EmptyText) + RecordValues(ItemFieldCaption14) & StringTable.CachedText1521 & SetDateInShowFormat(itemReader(StringTable.StringAt7108))
                                End If
                                ' The attributes are joined to the description with TextEntry02
                                ' unless the description is blank. Attribute text that is blank or
                                ' consists only of CachedText1528 is dropped.
                                If attributeText.Trim <> StringTable.EmptyText And attributeText.Trim <> StringTable.CachedText1528 Then descriptionText += IIf(descriptionText.Trim = StringTable.EmptyText, StringTable.EmptyText, StringTable.TextEntry02) + attributeText
                            Catch
                            End Try
                            ' Counts the '<' characters in the description as extra printed lines,
                            ' and these reduce the padding below. Example: a description with two
                            ' '<' splits into three pieces and adds 2.
                            extraLines += descriptionText.Split("<"c).Length() - 1
                            itemRows.Add(New Object() {serialNo & StringTable.CachedText1457, descriptionText, itemReader(StringTable.TextEntry21).ToString.Trim, SetDateInShowFormat(itemReader(StringTable.StringAt6539).ToString.Trim), quantityText, itemReader(StringTable.GetString8697).ToString.Trim, ReportHelpers.FormatNumberValue(itemReader(StringTable.CachedText6073), StringTable.GetString5828), ReportHelpers.FormatNumberValue(itemReader(StringTable.GetStringSlot2463), StringTable.GetString5828), ReportHelpers.FormatNumberValue(itemReader(StringTable.StringEntry11064), StringTable.GetString5799)})
                        End If
                        Try
                            ' commonRate records one rate shared by all items, or -1 once two
                            ' different positive rates are seen. Example: rates 5, 5, 0 leave 5,
                            ' because a zero rate never changes a set value. Rates 5 then 12 give
                            ' -1, which stays, since no later rate equals it. Only a positive
                            ' commonRate is printed in the summary labels.
                            If commonRate = 0 Or commonRate = itemReader(StringTable.GetStringSlot2502) Then
                                commonRate = itemReader(StringTable.GetStringSlot2502)
                            ElseIf itemReader(StringTable.GetStringSlot2502) > 0 Then
                                commonRate = -1
                            End If
                        Catch
                        End Try
                        ' quantityTotal feeds the GetString5834 placeholder once the loop ends.
                        quantityTotal += itemReader(StringTable.GetStringSlot2452)
                        serialNo += 1
                    Catch
                    End Try
                Loop
                ' Only the item reader is closed here; the shared Db reader is still read from in
                ' the charge and summary steps below.
                DataHelpers.CloseReader(itemCommand, itemReader, Nothing)
                Dim otherCharges As Double = 0
                Dim itemCharges As Double = 0
                Dim chargeCount As Integer = 0
                Try
                    ' The five charge slots get their column names by appending 1 to 5 to each
                    ' base name. A slot goes into the item table only when its GetStringSlot2491
                    ' value and its GetStringSlot2484 key are positive and its TextEntry22 amount
                    ' is non-zero; those amounts add up in itemCharges.
                    For chargeIndex = 1 To 5
                        If Db.Reader(StringTable.GetStringSlot2491 & chargeIndex) > 0 Then
                            If Db.Reader(StringTable.GetStringSlot2484 & chargeIndex) > 0 Then
                                If Db.Reader(StringTable.TextEntry22 & chargeIndex) <> 0 Then
                                    ' Charge rows start as empty strings, with the looked-up
                                    ' description, a second lookup value and two formatted amounts
                                    ' set at positions 1, 2, 7 and 8.
                                    Dim chargeRow(9) As Object
                                    ReportHelpers.FillArrayRange(chargeRow, StringTable.EmptyText, 0)
                                    chargeRow(1) = StringTable.GetString5801 & DataHelpers.LookupScalar(DataConnection.connectionString, StringTable.TextEntry23 & Db.Reader(StringTable.GetStringSlot2484 & chargeIndex), True) & StringTable.TextEntry25
                                    chargeRow(2) = DataHelpers.LookupScalar(DataConnection.connectionString, StringTable.TextEntry24 & Db.Reader(StringTable.GetStringSlot2484 & chargeIndex), False)
                                    chargeRow(7) = ReportHelpers.FormatNumberValue(Db.Reader(StringTable.TextEntry22 & chargeIndex), StringTable.CachedText1523).Trim
                                    chargeRow(8) = ReportHelpers.FormatNumberValue(Db.Reader(StringTable.GetStringSlot2491 & chargeIndex), StringTable.GetString5828)
                                    itemRows.Add(chargeRow)
                                    itemCharges += Db.Reader(StringTable.TextEntry22 & chargeIndex)
                                End If
                            End If
                        End If
                    Next
                Catch
                End Try
                Dim summaryRows As New ArrayList()
                ' The summary table is considered only when OutputBuffer, the template as loaded
                ' rather than the trimmed result, contains the TextEntry26 marker. It is filled
                ' only when the GetString8640 amount exceeds the CachedString732 amount.
                If ReportHelpers.OutputBuffer.IndexOf(StringTable.TextEntry26) > -1 Then
                    If Db.Reader(StringTable.GetString8640) > Db.Reader(StringTable.CachedString732) Then
                        Dim summaryRow(1) As Object
                        If Db.Reader(StringTable.TextEntry30) > 0 Then
                            ' The rate appears in these labels only when commonRate is positive,
                            ' and the next two labels show half of it rounded to two places.
                            ' Example: commonRate 18 gives 18 here and 9 on the next two labels;
                            ' 12.5 gives 6.25.
                            summaryRow = New Object() {StringTable.LazyString21559 & IIf(commonRate > 0, StringTable.TextEntry27 & commonRate & StringTable.TextEntry28, StringTable.EmptyText), StringTable.TextEntry29 & ReportHelpers.FormatNumberValue(Db.Reader(StringTable.TextEntry30), StringTable.CachedText1523) & StringTable.GetCachedString8031}
                            summaryRows.Add(summaryRow)
                        End If
                        If Db.Reader(StringTable.TextEntry31) > 0 Then
                            summaryRow = New Object() {StringTable.LazyString21560 & IIf(commonRate > 0, StringTable.TextEntry27 & Math.Round(commonRate / 2, 2) & StringTable.TextEntry28, StringTable.EmptyText), StringTable.TextEntry29 & ReportHelpers.FormatNumberValue(Db.Reader(StringTable.TextEntry31), StringTable.CachedText1523) & StringTable.GetCachedString8031}
                            summaryRows.Add(summaryRow)
                        End If
                        If Db.Reader(StringTable.TextEntry32) > 0 Then
                            summaryRow = New Object() {StringTable.LazyString21561 & IIf(commonRate > 0, StringTable.TextEntry27 & Math.Round(commonRate / 2, 2) & StringTable.TextEntry28, StringTable.EmptyText), StringTable.TextEntry29 & ReportHelpers.FormatNumberValue(Db.Reader(StringTable.TextEntry32), StringTable.CachedText1523) & StringTable.GetCachedString8031}
                            summaryRows.Add(summaryRow)
                        End If
                        If Db.Reader(StringTable.GetStringSlot2476) > 0 Then
                            ' For this row, the column name itself serves as the label.
                            summaryRow = New Object() {StringTable.GetStringSlot2476, StringTable.TextEntry29 & ReportHelpers.FormatNumberValue(Db.Reader(StringTable.GetStringSlot2476), StringTable.CachedText1523) & StringTable.GetCachedString8031}
                            summaryRows.Add(summaryRow)
                        End If
                        Try
                            ' Slots whose GetStringSlot2491 value is 0 complement those placed in
                            ' the item table: they appear as summary rows, and their amounts add
                            ' up in otherCharges, which is reset first.
                            chargeCount = 0
                            otherCharges = 0
                            For chargeIndex = 1 To 5
                                If Db.Reader(StringTable.GetStringSlot2491 & chargeIndex) = 0 Then
                                    If Db.Reader(StringTable.GetStringSlot2484 & chargeIndex) > 0 Then
                                        If Db.Reader(StringTable.TextEntry22 & chargeIndex) <> 0 Then
                                            summaryRow = New Object() {DataHelpers.LookupScalar(DataConnection.connectionString, StringTable.TextEntry23 & Db.Reader(StringTable.GetStringSlot2484 & chargeIndex), True), StringTable.TextEntry29 & ReportHelpers.FormatNumberValue(Db.Reader(StringTable.TextEntry22 & chargeIndex), StringTable.CachedText1523) & StringTable.GetCachedString8031}
                                            summaryRows.Add(summaryRow)
                                            otherCharges += Db.Reader(StringTable.TextEntry22 & chargeIndex)
                                        End If
                                    End If
                                End If
                            Next
                        Catch
                        End Try
                        ' The GetString8640 total row is followed by a row holding the same amount
                        ' in words from ConvAmtInWord, with an empty second cell.
                        If Db.Reader(StringTable.GetString8640) > 0 Then
                            summaryRow = New Object() {StringTable.LazyString21562, StringTable.TextEntry29 + ReportHelpers.FormatNumberValue(Db.Reader(StringTable.GetString8640), StringTable.CachedText1523) + StringTable.GetCachedString8031}
                            summaryRows.Add(summaryRow)
                            summaryRow = New Object() {StringTable.LazyString21563 & ConvAmtInWord(Db.Reader(StringTable.GetString8640)) & StringTable.GetString5802, StringTable.EmptyText}
                            summaryRows.Add(summaryRow)
                        End If
                        ' The summary field's value is a nested array holding the row list
                        ' followed by two column headings.
                        fields.Add(New Object() {StringTable.TextEntry26, New Object() {summaryRows, StringTable.GetString5800, StringTable.GetString5804}})
                    End If
                    ' With no summary rows, either because the amount test failed or because every
                    ' value was zero, the TextEntry33 section is cut from the result.
                    If summaryRows.Count = 0 Then
                        Dim parts = DataHelpers.ExtractSection(StringTable.TextEntry33, StringTable.TextEntry34, result)
                        If Not IsNothing(parts(1)) Then result = parts(2) & parts(3)
                    End If
                Else
                    ' Without a summary marker, otherCharges sums the TextEntry22 amounts of all
                    ' five slots before any filtering. Slots whose GetStringSlot2491 value is 0
                    ' are shown as decorated rows in the item table instead.
                    Try
                        chargeCount = 0
                        For chargeIndex = 1 To 5
                            otherCharges += Db.Reader(StringTable.TextEntry22 & chargeIndex)
                            If Db.Reader(StringTable.GetStringSlot2491 & chargeIndex) = 0 Then
                                If Db.Reader(StringTable.GetStringSlot2484 & chargeIndex) > 0 Then
                                    If Db.Reader(StringTable.TextEntry22 & chargeIndex) <> 0 Then
                                        Dim chargeRow(9) As Object
                                        ReportHelpers.FillArrayRange(chargeRow, StringTable.EmptyText, 0)
                                        chargeRow(1) = StringTable.TextEntry35 & DataHelpers.LookupScalar(DataConnection.connectionString, StringTable.TextEntry23 & Db.Reader(StringTable.GetStringSlot2484 & chargeIndex), True) & StringTable.TextEntry36
                                        chargeRow(7) = StringTable.TextEntry29 & ReportHelpers.FormatNumberValue(Db.Reader(StringTable.TextEntry22 & chargeIndex), StringTable.CachedText1523).Trim & StringTable.GetCachedString8031
                                        itemRows.Add(chargeRow)
                                    End If
                                End If
                            End If
                        Next
                    Catch
                    End Try
                End If
                If formatIndex <> 2 And formatIndex <> 1 Then
                    ' The item table is padded toward a fixed height of 20 rows, less summary
                    ' and extra lines. The loop bound is read once, from itemRows.Count before
                    ' any blank row is added. Example: 5 item rows, 3 summary rows and 2 extra
                    ' lines give lastRow 15. The loop runs 5 to 15 and adds 11 blank rows.
                    ' When lastRow is below the row count, nothing is added.
                    Dim lastRow As Integer = 20 - summaryRows.Count - extraLines
                    For rowCounter = itemRows.Count To lastRow
                        ' Padding rows have nine cells filled with Indent(0), the same count as
                        ' the item table's column headings.
                        Dim blankRow(8) As Object
                        ReportHelpers.FillArrayRange(blankRow, ReportHelpers.Indent(0), 0)
                        itemRows.Add(blankRow)
                    Next
                End If
                ' The item table field pairs itemRows with nine column headings, in the same order
                ' as the values in each item row.
                fields.Add(New Object() {StringTable.TextEntry37, New Object() {itemRows, StringTable.CachedText1500, StringTable.GetString5822, StringTable.GetString5823, StringTable.LazyString21543, StringTable.GetString5824, StringTable.GetString5826, StringTable.GetString5827, StringTable.GetString5833, StringTable.GetString8720}})
                If maxDecimals > 0 Then
                    ' The total quantity uses the same decimal pattern as the item with the most
                    ' decimals; with maxDecimals 0, the TextEntry19 pattern applies.
                    result = result.Replace(StringTable.GetString5834, ReportHelpers.FormatNumberValue(quantityTotal, StringTable.TextEntry18 & DataHelpers.RepeatText(StringTable.CachedText1466, maxDecimals)))
                Else
                    result = result.Replace(StringTable.GetString5834, ReportHelpers.FormatNumberValue(quantityTotal, StringTable.TextEntry19))
                End If
                ' The GetString5790 placeholder receives the CachedString732 amount plus
                ' otherCharges for format index 0, and plus itemCharges otherwise. Example: amount
                ' 1000, otherCharges 50 and itemCharges 20 give 1050 for index 0 and 1020 for
                ' every other index.
                result = result.Replace(StringTable.GetString5790, ReportHelpers.FormatNumberValue(Db.Reader(StringTable.CachedString732) + IIf(formatIndex = 0, otherCharges, itemCharges), StringTable.CachedText1523))
                fields.Add(New Object() {StringTable.GetString5811, Db.Reader(StringTable.GetString8721).ToString.Replace(StringTable.CachedText1528, StringTable.TextEntry03)})
                ' The record value that decides the decoration depends on mode: RecordKey06 in add
                ' mode, RecordKey07 otherwise. When it equals GetString1018, the text is wrapped
                ' in LazyString21564 and GetCachedString7946.
                If RecordValues(IIf(CurrentMode = AddModeValue, RecordKey06, RecordKey07)) = StringTable.GetString1018 Then
                    fields.Add(New Object() {StringTable.GetString5812, StringTable.LazyString21564 + Db.Reader(StringTable.LazyString21507).ToString.Replace(StringTable.CachedText1528, StringTable.TextEntry03) + StringTable.GetCachedString7946})
                Else
                    fields.Add(New Object() {StringTable.GetString5812, Db.Reader(StringTable.LazyString21507).ToString.Replace(StringTable.CachedText1528, StringTable.TextEntry03)})
                End If
                ' When the mode-selected value equals GetString1018 and RecordKey10 is positive,
                ' the picture section is cut and that many TextEntry03 breaks are placed before
                ' the rest. Example: a RecordKey10 of 3 prepends three breaks. This discards the
                ' picture section edited earlier.
                If IIf(CurrentMode = AddModeValue, RecordValues(RecordKey08), RecordValues(RecordKey09)) = StringTable.GetString1018 Then
                    If RecordValues(RecordKey10) > 0 Then
                        Dim parts = DataHelpers.ExtractSection(StringTable.GetCachedString8046, StringTable.GetCachedString8047, result)
                        If Not IsNothing(parts(2)) Then
                            Dim padding As String = StringTable.EmptyText
                            For padIndex As Integer = 1 To RecordValues(RecordKey10)
                                padding += StringTable.TextEntry03
                            Next
                            result = padding
                            result += parts(2)
                            result += parts(3)
                        End If
                    End If
                End If
                ' The short format and index 2 receive a second set of fields: a compact heading
                ' from SettingKey09 to SettingKey15, another from SettingKey16 to SettingKey21, a
                ' record-based block, and further settings and record values.
                If formatIndex = 2 Or useShortFormat = True Then
                    headerText = SettingsStore(SettingKey09) & IIf(SettingsStore(SettingKey09) <> StringTable.EmptyText, StringTable.GetString5772, StringTable.EmptyText) & SettingsStore(SettingKey10)
                    headerText += IIf(SettingsStore(SettingKey09) <> StringTable.EmptyText Or SettingsStore(SettingKey10) <> StringTable.EmptyText, StringTable.TextEntry03, StringTable.EmptyText) & SettingsStore(SettingKey11) & IIf(SettingsStore(SettingKey11) <> StringTable.EmptyText, StringTable.TextEntry03, StringTable.EmptyText) & SettingsStore(SettingKey12) & IIf(SettingsStore(SettingKey13) <> StringTable.EmptyText, StringTable.GetCachedString7956, StringTable.EmptyText) & SettingsStore(SettingKey13)
                    headerText += IIf(SettingsStore(SettingKey15) <> StringTable.EmptyText, StringTable.GetString1155, StringTable.EmptyText) & SettingsStore(SettingKey15)
                    ' SettingKey07 is added after StringAt20504 only when the heading already has
                    ' text and the setting is not blank.
                    headerText += IIf(headerText.Trim <> StringTable.EmptyText And Trim(SettingsStore(SettingKey07)) <> StringTable.EmptyText, StringTable.StringAt20504 & SettingsStore(SettingKey07), StringTable.EmptyText)
                    fields.Add(New Object() {StringTable.LazyString21565, headerText})
                    headerText = SettingsStore(SettingKey16) & IIf(SettingsStore(SettingKey16) <> StringTable.EmptyText, StringTable.GetString5772, StringTable.EmptyText) & SettingsStore(SettingKey17)
                    headerText += IIf(SettingsStore(SettingKey16) <> StringTable.EmptyText Or SettingsStore(SettingKey17) <> StringTable.EmptyText, StringTable.TextEntry03, StringTable.EmptyText) & SettingsStore(SettingKey18) & IIf(SettingsStore(SettingKey18) <> StringTable.EmptyText, StringTable.TextEntry03, StringTable.EmptyText) & SettingsStore(SettingKey19) & IIf(SettingsStore(SettingKey20) <> StringTable.EmptyText, StringTable.GetCachedString7956, StringTable.EmptyText) & SettingsStore(SettingKey20)
                    headerText += IIf(SettingsStore(SettingKey21) <> StringTable.EmptyText, StringTable.GetString1155, StringTable.EmptyText) & SettingsStore(SettingKey21)
                    fields.Add(New Object() {StringTable.GetCachedString7957, headerText})
                    Try
                        ' When the main record's StringAt20480 column differs from GetString1018,
                        ' the three StringAt2050x fields come from the record's own columns.
                        ' Otherwise the first two settings are used, and StringAt20506 receives
                        ' the SettingKey16 to SettingKey21 heading built just above.
                        If Db.Reader(StringTable.StringAt20480) <> StringTable.GetString1018 Then
                            headerText = Db.Reader(StringTable.StringAt20475).ToString.Trim & IIf(Db.Reader(StringTable.StringAt20475).ToString.Trim <> StringTable.EmptyText, StringTable.GetString5772, StringTable.EmptyText) & Db.Reader(StringTable.StringAt20476).ToString.Trim
                            ' The short format joins these address parts with GetString1076 and
                            ' uses LazyString21566 before StringAt20479. Index 2 uses TextEntry03
                            ' breaks and StringAt20504 instead.
                            If useShortFormat = True Then
                                headerText += IIf(Db.Reader(StringTable.StringAt20475).ToString.Trim <> StringTable.EmptyText Or Db.Reader(StringTable.StringAt20476).ToString.Trim <> StringTable.EmptyText, StringTable.GetString1076, StringTable.EmptyText) & Db.Reader(StringTable.StringAt20477).ToString.Trim & IIf(Db.Reader(StringTable.StringAt20477).ToString.Trim <> StringTable.EmptyText And Db.Reader(StringTable.StringAt20478).ToString.Trim <> StringTable.EmptyText, StringTable.GetString5772, StringTable.EmptyText) & Db.Reader(StringTable.StringAt20478).ToString.Trim & IIf(Db.Reader(StringTable.StringAt20478).ToString.Trim <> StringTable.EmptyText, StringTable.GetString1076, StringTable.EmptyText) & Db.Reader(StringTable.Text15946).ToString.Trim & IIf(Db.Reader(StringTable.Text15933).ToString.Trim <> StringTable.EmptyText, StringTable.GetCachedString7956, StringTable.EmptyText) & Db.Reader(StringTable.Text15933).ToString.Trim
                                headerText += IIf(Db.Reader(StringTable.CachedString5494).ToString.Trim <> StringTable.EmptyText, StringTable.GetString1155, StringTable.EmptyText) & Db.Reader(StringTable.CachedString5494).ToString.Trim
                                headerText += IIf(headerText.Trim <> StringTable.EmptyText And Db.Reader(StringTable.StringAt20479).ToString.Trim <> StringTable.EmptyText, StringTable.LazyString21566 + Db.Reader(StringTable.StringAt20479).ToString.Trim, StringTable.EmptyText)
                            Else
                                headerText += IIf(Db.Reader(StringTable.StringAt20475).ToString.Trim <> StringTable.EmptyText Or Db.Reader(StringTable.StringAt20476).ToString.Trim <> StringTable.EmptyText, StringTable.TextEntry03, StringTable.EmptyText) & Db.Reader(StringTable.StringAt20477).ToString.Trim & IIf(Db.Reader(StringTable.StringAt20477).ToString.Trim <> StringTable.EmptyText And Db.Reader(StringTable.StringAt20478).ToString.Trim <> StringTable.EmptyText, StringTable.GetString5772, StringTable.EmptyText) & Db.Reader(StringTable.StringAt20478).ToString.Trim & IIf(Db.Reader(StringTable.StringAt20478).ToString.Trim <> StringTable.EmptyText, StringTable.TextEntry03, StringTable.EmptyText) & Db.Reader(StringTable.Text15946).ToString.Trim & IIf(Db.Reader(StringTable.Text15933).ToString.Trim <> StringTable.EmptyText, StringTable.GetCachedString7956, StringTable.EmptyText) & Db.Reader(StringTable.Text15933).ToString.Trim
                                headerText += IIf(Db.Reader(StringTable.CachedString5494).ToString.Trim <> StringTable.EmptyText, StringTable.GetString1155, StringTable.EmptyText) & Db.Reader(StringTable.CachedString5494).ToString.Trim
                                headerText += IIf(headerText.Trim <> StringTable.EmptyText And Db.Reader(StringTable.StringAt20479).ToString.Trim <> StringTable.EmptyText, StringTable.StringAt20504 & Db.Reader(StringTable.StringAt20479).ToString.Trim, StringTable.EmptyText)
                            End If
                            fields.Add(New Object() {StringTable.StringAt20505, Db.Reader(StringTable.StringAt6439).ToString.Trim})
                            fields.Add(New Object() {StringTable.StringAt20506, headerText})
                            fields.Add(New Object() {StringTable.StringAt20507, Db.Reader(StringTable.LocalizedText7613).ToString.Trim})
                        Else
                            fields.Add(New Object() {StringTable.StringAt20505, SettingsStore(SettingKey01)})
                            fields.Add(New Object() {StringTable.StringAt20506, headerText})
                            fields.Add(New Object() {StringTable.StringAt20507, SettingsStore(SettingKey02)})
                        End If
                    Catch
                    End Try
                    fields.Add(New Object() {StringTable.GetCachedString8138, SettingsStore(SettingKey22)})
                    fields.Add(New Object() {StringTable.LazyString21567, SettingsStore(SettingKey23)})
                    fields.Add(New Object() {StringTable.LazyString21568, SettingsStore(SettingKey24)})
                    ' Supplies the amount from the main record's TextEntry38 column in words.
                    fields.Add(New Object() {StringTable.CachedText1525, ConvAmtInWord(Db.Reader(StringTable.TextEntry38))})
                    ' Each optional setting is added with its own prefix, or wrapped between
                    ' LazyString21573 and LazyString21574, only when its trimmed value is not
                    ' blank.
                    fields.Add(New Object() {StringTable.LazyString21569, SettingsStore(SettingKey25) & IIf(Trim(SettingsStore(SettingKey05)) <> StringTable.EmptyText, StringTable.LazyString21570 & SettingsStore(SettingKey05), StringTable.EmptyText) & IIf(Trim(SettingsStore(SettingKey04)) <> StringTable.EmptyText, StringTable.LazyString21571 & SettingsStore(SettingKey04), StringTable.EmptyText)})
                    fields.Add(New Object() {StringTable.LazyString21572, IIf(Trim(SettingsStore(SettingKey25)) <> StringTable.EmptyText, StringTable.LazyString21573 & SettingsStore(SettingKey25) & StringTable.LazyString21574, StringTable.EmptyText)})
                    fields.Add(New Object() {StringTable.LazyString21575, IIf(Trim(SettingsStore(SettingKey26)) <> StringTable.EmptyText, StringTable.LazyString21576 & SettingsStore(SettingKey26), StringTable.EmptyText)})
                    fields.Add(New Object() {StringTable.LazyString21577, IIf(Trim(SettingsStore(SettingKey27)) <> StringTable.EmptyText, StringTable.LazyString21573 & SettingsStore(SettingKey27) & StringTable.LazyString21574, StringTable.EmptyText)})
                    fields.Add(New Object() {StringTable.LazyString21578, SettingsStore(SettingKey28)})
                    fields.Add(New Object() {StringTable.TextEntry39, RecordValues(RecordKey13)})
                    fields.Add(New Object() {StringTable.CachedText1511, RecordValues(RecordKey14)})
                    fields.Add(New Object() {StringTable.TextEntry40, Segment4})
                    fields.Add(New Object() {StringTable.CachedText1513, RecordValues(RecordKey15)})
                    fields.Add(New Object() {StringTable.GetString5817, RecordValues(RecordKey16)})
                End If
            Catch
            End Try
            ' Rendering runs outside the Try, so it always merges the collected pairs into the
            ' trimmed template, even after a failure above.
            result = ReportHelpers.RenderTableList(fields, result)
            Return result
        End Function

    End Class

End Namespace
