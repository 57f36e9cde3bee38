' Builds the printable text for one grid row's record. It loads a template file, cuts out or fills
' in marked sections of it, and passes the result with a list of label-value entries to
' ReportHelpers.RenderTableList. The header record comes through DataHelpers.ConnectionHolder2 and
' a related record through DataHelpers.ConnectionHolder. Both shared readers stay open and are
' read throughout. Line records are read in a loop into row arrays that feed table entries in the
' field list, and running totals fill placeholders afterwards. Form state such as _isDirty,
' IsNavigating, HideDetails, two check boxes and RecordValues decides which template is loaded and
' which sections survive.
Imports App.Forms
Imports DataEntry.ImportModule
Imports Localization
Imports mySWTOOL.melraRel

Namespace App
Partial Public Class DataEntryForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the finished text for the record shown in DataGrid1 at rowIndex. The whole body runs
    ''' inside one Try whose Catch is empty, so any failure silently stops further building.
    ''' RenderTableList at the end still runs on whatever reportText and fieldList hold at that
    ''' point.
    ''' </summary>
    Private Function BuildReport(ByVal rowIndex As Integer) As String
        ' fieldList holds the entries handed to RenderTableList. Most are two-element arrays of a
        ' label and its value. Table entries are different: their second element is an array of
        ' rowList followed by column labels. rowList holds one Object array per printed line,
        ' group heading or padding row.
        Dim fieldList As New ArrayList, rowList As New ArrayList
        ' reportText starts as Text0 and later becomes a slice of the template. Every later
        ' section removal and placeholder replacement works on this copy, not on the shared
        ' buffer.
        Dim reportText As String = StringTable.Text0
        Try
            Dim sectionType, recordId, lineNumber As Integer
            ' totalAmount sums the amount column of every line whose addition succeeds, and it
            ' fills the total placeholder after the loop.
            Dim totalAmount As Double = 0
            ' lineNumber numbers the printed lines from 1. It is advanced only after a line's
            ' amount has been added to totalAmount.
            lineNumber = 1
            ' Looks up the header record using the value in the GetColumn35 cell of the requested
            ' row, appended to the query text. ConnectionHolder2's shared command and reader are
            ' replaced by this one.
            DataHelpers.ConnectionHolder2.Command = New OleDb.OleDbCommand(StringTable.GetString8666 & DataGrid1(GetColumn35.Name, rowIndex).Value, DataHelpers.ConnectionHolder2.connectionString)
            DataHelpers.ConnectionHolder2.Reader = DataHelpers.ConnectionHolder2.Command.ExecuteReader
            ' The result of Read is not checked. When no row matches, the first column access
            ' throws and the outer Catch ends the build early.
            DataHelpers.ConnectionHolder2.Reader.Read()
            ' A second record is looked up through ConnectionHolder, keyed by the header's
            ' CachedString784 column. Its reader supplies the customer fields further down, so it
            ' too must stay positioned on its row.
            DataHelpers.ConnectionHolder.Command = New OleDb.OleDbCommand(StringTable.Text1570 & DataHelpers.ConnectionHolder2.Reader(StringTable.CachedString784), DataHelpers.ConnectionHolder.Connection)
            DataHelpers.ConnectionHolder.Reader = DataHelpers.ConnectionHolder.Command.ExecuteReader
            DataHelpers.ConnectionHolder.Reader.Read()
            ' The template depends on the mode. _isDirty loads one file. The check-box mode
            ' outside navigation loads a second, whose name gains Text100 when GetCheckBox4 is
            ' ticked. Every other case loads a third. The text lands in the shared
            ' ReportHelpers.OutputBuffer.
            If _isDirty Then
                Try
                    ' _registryValue is read from the registry only while it trims to Text0, so
                    ' the read happens once per form instance. If the value then differs from
                    ' Text7087, Text7087 is written to the same key and value name. Errors here
                    ' are swallowed so that the template load still runs.
                    If _registryValue.Trim = StringTable.Text0 Then _registryValue = Microsoft.Win32.Registry.GetValue(StringTable.GetString8667, StringTable.GetString8668, StringTable.GetString8669)
                    If _registryValue <> StringTable.Text7087 Then Microsoft.Win32.Registry.SetValue(StringTable.GetString8667, StringTable.GetString8668, StringTable.Text7087)
                Catch : End Try
                ' OutputBuffer is overwritten on every call, so the block removals made below
                ' during one build never carry into the next.
                ReportHelpers.OutputBuffer = Forms2.FileHelper.FileSystem.ReadAllText(DataHelpers.DataFolder & StringTable.GetString8670)
            Else
                If GetCheckBox3.Checked And Not IsNavigating Then
                    ' The file name is built from three parts either way; only the middle part
                    ' changes with GetCheckBox4.
                    ReportHelpers.OutputBuffer = Forms2.FileHelper.FileSystem.ReadAllText(DataHelpers.DataFolder & StringTable.GetString8671 & IIf(GetCheckBox4.Checked, StringTable.Text100, StringTable.Text0) & StringTable.CachedText1499)
                Else
                    ReportHelpers.OutputBuffer = Forms2.FileHelper.FileSystem.ReadAllText(DataHelpers.DataFolder & StringTable.GetString8672)
                End If
            End If
            ' section is typed Object so it can hold the arrays ExtractSection returns and be
            ' indexed late-bound in every removal below.
            Dim accountText, addressText, contactText As String, section As Object
            Try
                ' hasImage becomes True only when Field243 differs from Text0 and names a file
                ' that exists. A missing file leaves it False, and so does any failure, since the
                ' Catch is empty.
                Dim hasImage As Boolean = False : If RecordValues(Field243) <> StringTable.Text0 Then If Forms2.FileHelper.FileSystem.FileExists(RecordValues(Field243)) Then hasImage = True
                If hasImage Then
                    fieldList.Add(New Object() {StringTable.GetCachedString8034, RecordValues(Field243)})
                Else
                    Dim part As Object()
                    ' Without an image, two marked blocks are cut from the template. The code
                    ' treats element 1 of ExtractSection's array as the block, testing it against
                    ' Nothing before acting, and elements 2 and 3 as the text around it. Joining 2
                    ' and 3 therefore drops the block. The same pattern recurs throughout the
                    ' method.
                    part = DataHelpers.ExtractSection(StringTable.GetCachedString8035, StringTable.GetCachedString8036, ReportHelpers.OutputBuffer) : If Not IsNothing(part(1)) Then ReportHelpers.OutputBuffer = part(2) & part(3)
                    ' Both removals act on OutputBuffer before the slice into reportText is taken,
                    ' so they affect whichever slice the mode selects.
                    part = DataHelpers.ExtractSection(StringTable.GetString8673, StringTable.GetString8674, ReportHelpers.OutputBuffer) : If Not IsNothing(part(1)) Then ReportHelpers.OutputBuffer = part(2) & part(3)
                End If
            Catch : End Try
            ' Placeholder GetString5783 is filled with Field219 everywhere in the template.
            ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.GetString5783, RecordValues(Field219))
            ' Field126 is read as up to three single characters. Mid returns an empty string past
            ' the end, so a two-character value yields an empty char3.
            If RecordValues(Field126) <> StringTable.Text0 Then
                Dim char1 As String = Mid(RecordValues(Field126), 1, 1)
                Dim char2 As String = Mid(RecordValues(Field126), 2, 1)
                Dim char3 As String = Mid(RecordValues(Field126), 3, 1)
                ' forwardText wraps each character in GetCachedString7940 and GetString5209 in the
                ' order 1, 2, 3. Any position whose trimmed character equals Text0 is skipped. For
                ' XYZ it holds the X piece, then Y, then Z.
                Dim forwardText As String = IIf(char1.Trim = StringTable.Text0, StringTable.Text0, StringTable.GetCachedString7940 & char1 & StringTable.GetString5209()) &
                                    IIf(char2.Trim = StringTable.Text0, StringTable.Text0, StringTable.GetCachedString7940 & char2 & StringTable.GetString5209()) &
                                    IIf(char3.Trim = StringTable.Text0, StringTable.Text0, StringTable.GetCachedString7940 & char3 & StringTable.GetString5209())
                ' reverseText uses GetCachedString7941 and the order 3, 2, 1, so XYZ gives the Z
                ' piece first. Both runs are placed side by side in the replacement below,
                ' separated by CachedText1514.
                Dim reverseText As String = IIf(char3.Trim = StringTable.Text0, StringTable.Text0, StringTable.GetCachedString7941 & char3 & StringTable.GetString5209()) &
                                    IIf(char2.Trim = StringTable.Text0, StringTable.Text0, StringTable.GetCachedString7941 & char2 & StringTable.GetString5209()) &
                                    IIf(char1.Trim = StringTable.Text0, StringTable.Text0, StringTable.GetCachedString7941 & char1 & StringTable.GetString5209())
                ' With Field126 set, placeholder GetString8675 is replaced by a composite of
                ' Field125, Field124 and both character runs.
                ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.GetString8675,
                                        StringTable.GetCachedString7943 & RecordValues(Field125) & StringTable.GetString8676 & RecordValues(Field124) & StringTable.GetCachedString7945 & forwardText & StringTable.CachedText1514 & reverseText & StringTable.GetCachedString7946)
            ElseIf RecordValues(Field125) <> StringTable.Text0 Then
                ' When only Field125 is set, a different placeholder, GetCachedString7942, gets a
                ' shorter composite of Field125 and Field124. With neither field set, both
                ' placeholders stay in the text.
                ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.GetCachedString7942,
                                        StringTable.GetCachedString7943 & RecordValues(Field125) & StringTable.GetString8677 & RecordValues(Field124) & StringTable.GetCachedString7948)
            End If
            ' The first branch copies the buffer up to, but not including, the first
            ' GetCachedString7872 marker. The other appends separators around
            ' ReportHelpers.DefaultSlot, then the text from six characters past the
            ' GetCachedString7949 marker up to that end marker. With 7949 at index 10 and 7872 at
            ' index 50, Substring starts at 16 and takes 34 characters. A missing end marker gives
            ' IndexOf -1, which makes Mid or Substring throw into the outer Catch.
            If reportText.Trim = StringTable.Text0 Then reportText &= Mid(ReportHelpers.OutputBuffer, 1, ReportHelpers.OutputBuffer.IndexOf(StringTable.GetCachedString7872)) Else reportText &= StringTable.CachedText1528 & ReportHelpers.DefaultSlot & StringTable.CachedText1528 & ReportHelpers.OutputBuffer.Substring(ReportHelpers.OutputBuffer.IndexOf(StringTable.GetCachedString7949) + 6, ReportHelpers.OutputBuffer.IndexOf(StringTable.GetCachedString7872) - ReportHelpers.OutputBuffer.IndexOf(StringTable.GetCachedString7949) - 6)
            ' accountText comes from a scalar lookup keyed by the same header column used for the
            ' second record. It is added with the GetString8684 prefix only when it is not blank.
            accountText = DataHelpers.LookupScalar(DataHelpers.ConnectionHolder.Connection, StringTable.CachedText1527 & DataHelpers.ConnectionHolder2.Reader(StringTable.CachedString784), True)
            ' Three settings values pass straight through as fields, with no blank check.
            fieldList.Add(New Object() {StringTable.CachedText1514, DataHelpers.SettingsStore(DataHelpers.InfoKey1)})
            fieldList.Add(New Object() {StringTable.GetString5760, DataHelpers.SettingsStore(DataHelpers.InfoKey2)})
            fieldList.Add(New Object() {StringTable.GetString5761, DataHelpers.SettingsStore(DataHelpers.InfoKey3)})
            addressText = StringTable.Text0
            ' contactText is built in two halves. The first appears only when InfoKey4 is set, and
            ' InfoKey5 and InfoKey6 are considered only inside it. The second appears only when
            ' InfoKey7 is set, indented twice with Indent(0), with InfoKey8 only inside it. So
            ' InfoKey5 without InfoKey4 is never printed.
            contactText = IIf(DataHelpers.SettingsStore(DataHelpers.InfoKey4) <> StringTable.Text0, StringTable.GetString8678 & DataHelpers.SettingsStore(DataHelpers.InfoKey4) & StringTable.GetCachedString7953 & IIf(DataHelpers.SettingsStore(DataHelpers.InfoKey5) <> StringTable.Text0, StringTable.GetString8679 & DataHelpers.SettingsStore(DataHelpers.InfoKey5) & StringTable.GetCachedString7953, StringTable.Text0) & IIf(DataHelpers.SettingsStore(DataHelpers.InfoKey6) <> StringTable.Text0, StringTable.GetString8680 & DataHelpers.SettingsStore(DataHelpers.InfoKey6) & StringTable.GetCachedString7953, StringTable.Text0), StringTable.Text0) &
                    IIf(DataHelpers.SettingsStore(DataHelpers.InfoKey7) <> StringTable.Text0, ReportHelpers.Indent(0) & ReportHelpers.Indent(0) & StringTable.GetString8681 & DataHelpers.SettingsStore(DataHelpers.InfoKey7) & StringTable.GetCachedString7953 & IIf(DataHelpers.SettingsStore(DataHelpers.InfoKey8) <> StringTable.Text0, ReportHelpers.Indent(0) & ReportHelpers.Indent(0) & StringTable.GetString8682 & DataHelpers.SettingsStore(DataHelpers.InfoKey8) & StringTable.GetCachedString7953, StringTable.Text0), StringTable.Text0)
            ' addressText joins InfoKey9 to InfoKey13. GetString5772 follows InfoKey9 and
            ' InfoKey11 only when those are set. A Text1583 separator follows when InfoKey9 or
            ' InfoKey10 is set, and GetCachedString7956 precedes InfoKey13 only when it is set.
            ' The leading GetCachedString7952 and trailing GetCachedString7953 are always present,
            ' even when every key is blank.
            addressText = StringTable.GetCachedString7952 & DataHelpers.SettingsStore(DataHelpers.InfoKey9) & IIf(DataHelpers.SettingsStore(DataHelpers.InfoKey9) <> StringTable.Text0, StringTable.GetString5772, StringTable.Text0) & DataHelpers.SettingsStore(DataHelpers.InfoKey10) &
                    IIf(DataHelpers.SettingsStore(DataHelpers.InfoKey9) <> StringTable.Text0 Or DataHelpers.SettingsStore(DataHelpers.InfoKey10) <> StringTable.Text0, StringTable.Text1583, StringTable.Text0) & DataHelpers.SettingsStore(DataHelpers.InfoKey11) &
                    IIf(DataHelpers.SettingsStore(DataHelpers.InfoKey11) <> StringTable.Text0, StringTable.GetString5772, StringTable.Text0) & DataHelpers.SettingsStore(DataHelpers.InfoKey12) & IIf(DataHelpers.SettingsStore(DataHelpers.InfoKey13) <> StringTable.Text0, StringTable.GetCachedString7956, StringTable.Text0) & DataHelpers.SettingsStore(DataHelpers.InfoKey13) & StringTable.GetCachedString7953
            ' The contact lines follow the address after a Text1583 separator, but only when
            ' contactText does not trim to Text0.
            addressText &= IIf(contactText.Trim <> StringTable.Text0, StringTable.Text1583 & contactText, StringTable.Text0)
            ' InfoKey14 is added only when set. It is preceded by GetString1076 and, when
            ' InfoKey15 is also set, by InfoKey15 and GetString8683.
            addressText &= IIf(DataHelpers.SettingsStore(DataHelpers.InfoKey14) = StringTable.Text0, StringTable.Text0, StringTable.GetString1076 & IIf(DataHelpers.SettingsStore(DataHelpers.InfoKey15) <> StringTable.Text0, DataHelpers.SettingsStore(DataHelpers.InfoKey15) & StringTable.GetString8683, StringTable.Text0) & DataHelpers.SettingsStore(DataHelpers.InfoKey14))
            fieldList.Add(New Object() {StringTable.GetString5770, addressText})
            fieldList.Add(New Object() {StringTable.Text8235, IIf(accountText.ToString.Trim <> StringTable.Text0, StringTable.GetString8684 & accountText, StringTable.Text0)})
            ' This and the customer fields below read the second reader opened above, which is
            ' left open for that reason.
            fieldList.Add(New Object() {StringTable.GetString5776, DataHelpers.ConnectionHolder.Reader(StringTable.GetStringSlot2415)})
            ' In _isDirty mode the customer entry joins columns from the second reader. A Text1569
            ' separator follows GetStringSlot2418 when it is set, and follows GetStringSlot2419
            ' when either is set. Three optional columns are then appended, each with its own
            ' label, only when not Text0.
            If _isDirty Then
                fieldList.Add(New Object() {StringTable.GetString5777,
                    DataHelpers.ConnectionHolder.Reader(StringTable.GetStringSlot2418) &
                    IIf(DataHelpers.ConnectionHolder.Reader(StringTable.GetStringSlot2418) <> StringTable.Text0, StringTable.Text1569, StringTable.Text0) &
                    DataHelpers.ConnectionHolder.Reader(StringTable.GetStringSlot2419) & IIf(DataHelpers.ConnectionHolder.Reader(StringTable.GetStringSlot2418) <> StringTable.Text0 Or DataHelpers.ConnectionHolder.Reader(StringTable.GetStringSlot2419) <> StringTable.Text0, StringTable.Text1569, StringTable.Text0) &
                    DataHelpers.ConnectionHolder.Reader(StringTable.Text1575) & IIf(DataHelpers.ConnectionHolder.Reader(StringTable.Text1576) <> StringTable.Text0, StringTable.Text0, StringTable.Text0) & DataHelpers.ConnectionHolder.Reader(StringTable.Text1576) &
                    IIf(DataHelpers.ConnectionHolder.Reader(StringTable.Text1765) <> StringTable.Text0, StringTable.GetString8685 & DataHelpers.ConnectionHolder.Reader(StringTable.Text1765), StringTable.Text0) &
                    IIf(DataHelpers.ConnectionHolder.Reader(StringTable.GetCachedString7954) <> StringTable.Text0, StringTable.GetString8686 & DataHelpers.ConnectionHolder.Reader(StringTable.GetCachedString7954), StringTable.Text0) &
                    IIf(DataHelpers.ConnectionHolder.Reader(StringTable.Text1764) <> StringTable.Text0, StringTable.GetString8687 & DataHelpers.ConnectionHolder.Reader(StringTable.Text1764), StringTable.Text0)})
            Else
                ' Outside _isDirty mode the entry also starts with Text1571. After GetString8688
                ' it adds the Text1578 value, with its LookupValue result wrapped in Text1580 and
                ' Text194. IIf evaluates both branches, so LookupValue is called even when
                ' Text1578 is blank.
                Dim customerText As String = DataHelpers.ConnectionHolder.Reader(StringTable.Text1571).ToString.Trim & IIf(DataHelpers.ConnectionHolder.Reader(StringTable.Text1571).ToString.Trim <> StringTable.Text0, StringTable.GetString5772, StringTable.Text0) &
                DataHelpers.ConnectionHolder.Reader(StringTable.GetStringSlot2418) & IIf(DataHelpers.ConnectionHolder.Reader(StringTable.GetStringSlot2418) <> StringTable.Text0, StringTable.Text1569, StringTable.Text0) &
                DataHelpers.ConnectionHolder.Reader(StringTable.GetStringSlot2419) & IIf(DataHelpers.ConnectionHolder.Reader(StringTable.GetStringSlot2418) <> StringTable.Text0 Or DataHelpers.ConnectionHolder.Reader(StringTable.GetStringSlot2419) <> StringTable.Text0, StringTable.Text1569, StringTable.Text0) &
                DataHelpers.ConnectionHolder.Reader(StringTable.Text1575) & IIf(DataHelpers.ConnectionHolder.Reader(StringTable.Text1576) <> StringTable.Text0, StringTable.Text0, StringTable.Text0) & DataHelpers.ConnectionHolder.Reader(StringTable.Text1576) & StringTable.GetString8688 & DataHelpers.ConnectionHolder.Reader(StringTable.Text1578).ToString &
                IIf(DataHelpers.ConnectionHolder.Reader(StringTable.Text1578).ToString.Trim = StringTable.Text0, StringTable.Text0, StringTable.Text1580 & DataHelpers.LookupValue(DataHelpers.ConnectionHolder.Reader(StringTable.Text1578)) & StringTable.Text194) &
                IIf(DataHelpers.ConnectionHolder.Reader(StringTable.Text1765) <> StringTable.Text0, StringTable.GetString8689 & DataHelpers.ConnectionHolder.Reader(StringTable.Text1765), StringTable.Text0) &
                IIf(DataHelpers.ConnectionHolder.Reader(StringTable.GetCachedString7954) <> StringTable.Text0, StringTable.GetString8686 & DataHelpers.ConnectionHolder.Reader(StringTable.GetCachedString7954), StringTable.Text0)
                Try
                    ' When the header's GetStringSlot2420 column equals GetString1102,
                    ' customerText is rebuilt entirely from header columns. Any failure here, such
                    ' as a column name the reader lacks, keeps the version built above.
                    If DataHelpers.ConnectionHolder2.Reader(StringTable.GetStringSlot2420).ToString = StringTable.GetString1102 Then
                        ' The rebuild calls LookupValue on GetStringSlot2432 whether or not it is
                        ' blank, since IIf evaluates both branches. The lookup text is kept only
                        ' when the column is not blank.
                        customerText = DataHelpers.ConnectionHolder2.Reader(StringTable.GetStringSlot2426) & StringTable.GetString1155 & DataHelpers.ConnectionHolder2.Reader(StringTable.GetStringSlot2427) & StringTable.Text1569 & DataHelpers.ConnectionHolder2.Reader(StringTable.GetStringSlot2428) & StringTable.GetString1155 & DataHelpers.ConnectionHolder2.Reader(StringTable.GetStringSlot2430) & StringTable.Text1583 & DataHelpers.ConnectionHolder2.Reader(StringTable.GetStringSlot2429) &
                            IIf(DataHelpers.ConnectionHolder2.Reader(StringTable.GetStringSlot2429).ToString.Trim <> StringTable.Text0, StringTable.GetString4732, StringTable.Text0) & DataHelpers.ConnectionHolder2.Reader(StringTable.GetStringSlot2431) & StringTable.Text1583 & DataHelpers.ConnectionHolder2.Reader(StringTable.GetStringSlot2432).ToString &
                            IIf(DataHelpers.ConnectionHolder2.Reader(StringTable.GetStringSlot2432).ToString.Trim <> StringTable.Text0, StringTable.Text1580 & DataHelpers.LookupValue(DataHelpers.ConnectionHolder2.Reader(StringTable.GetStringSlot2432)) & StringTable.Text194, StringTable.Text0)
                    End If
                Catch : End Try
                ' Whichever customer text was built goes under the same GetString5777 label used
                ' in _isDirty mode.
                fieldList.Add(New Object() {StringTable.GetString5777, customerText})
            End If
            ' Three number-and-date pairs from the header follow. Each date passes through
            ' DatePicker1.SetDateInShowFormat with True before being stored.
            fieldList.Add(New Object() {StringTable.GetString5784, DataHelpers.ConnectionHolder2.Reader(StringTable.GetCachedString7866)})
            fieldList.Add(New Object() {StringTable.GetString5785, DatePicker1.SetDateInShowFormat(DataHelpers.ConnectionHolder2.Reader(StringTable.Text398), True)})
            fieldList.Add(New Object() {StringTable.GetString5786, DataHelpers.ConnectionHolder2.Reader(StringTable.StringAt7235)})
            fieldList.Add(New Object() {StringTable.GetString5787, DatePicker1.SetDateInShowFormat(DataHelpers.ConnectionHolder2.Reader(StringTable.StringAt7234), True)})
            fieldList.Add(New Object() {StringTable.GetCachedString8136, DataHelpers.ConnectionHolder2.Reader(StringTable.StringAt7233)})
            fieldList.Add(New Object() {StringTable.GetCachedString8137, DatePicker1.SetDateInShowFormat(DataHelpers.ConnectionHolder2.Reader(StringTable.StringAt7232), True)})
            ' The GetStringSlot2417 value gets its LookupValue result, wrapped in Text311 and
            ' Text194, only when it is not blank. As with the other IIf calls, LookupValue runs
            ' either way.
            fieldList.Add(New Object() {StringTable.Text8234, DataHelpers.ConnectionHolder2.Reader(StringTable.GetStringSlot2417) &
                IIf(DataHelpers.ConnectionHolder2.Reader(StringTable.GetStringSlot2417).ToString.Trim = StringTable.Text0, StringTable.Text0, StringTable.Text311 & DataHelpers.LookupValue(DataHelpers.ConnectionHolder2.Reader(StringTable.GetStringSlot2417)) & StringTable.Text194)})
            ' Each of these labels falls back to a stock string when its RecordValues entry equals
            ' Text0. Field170, just below, has no fallback.
            fieldList.Add(New Object() {StringTable.GetCachedString7993, IIf(RecordValues(Field57) = StringTable.Text0, StringTable.GetString5840, RecordValues(Field57))})
            fieldList.Add(New Object() {StringTable.GetCachedString7994, IIf(RecordValues(Field71) = StringTable.Text0, StringTable.GetCachedString7995, RecordValues(Field71))})
            fieldList.Add(New Object() {StringTable.GetCachedString7996, IIf(RecordValues(Field72) = StringTable.Text0, StringTable.CachedString5306, RecordValues(Field72))})
            fieldList.Add(New Object() {StringTable.GetCachedString7981, IIf(RecordValues(Field222) = StringTable.Text0, StringTable.GetCachedString7982, RecordValues(Field222))})
            fieldList.Add(New Object() {StringTable.GetCachedString7979, IIf(RecordValues(Field167) = StringTable.Text0, StringTable.GetCachedString7980, RecordValues(Field167))})
            fieldList.Add(New Object() {StringTable.GetCachedString7983, IIf(RecordValues(Field168) = StringTable.Text0, StringTable.GetCachedString7984, RecordValues(Field168))})
            fieldList.Add(New Object() {StringTable.GetCachedString7985, IIf(RecordValues(Field169) = StringTable.Text0, StringTable.GetCachedString7986, RecordValues(Field169))})
            fieldList.Add(New Object() {StringTable.GetCachedString7987, RecordValues(Field170)})
            ' When Field67 equals GetString1102 and Field68 equals GetString1018, this entry shows
            ' Field59, otherwise Field58. The same condition in the line loop chooses which column
            ' fills firstValue.
            fieldList.Add(New Object() {StringTable.GetCachedString7997, IIf(RecordValues(Field67) = StringTable.GetString1102 And RecordValues(Field68) = StringTable.GetString1018, RecordValues(Field59), RecordValues(Field58))})
            fieldList.Add(New Object() {StringTable.GetCachedString7998, RecordValues(Field59)})
            fieldList.Add(New Object() {StringTable.Text8230, DataHelpers.ConnectionHolder2.Reader(StringTable.LocalizedText7596)})
            fieldList.Add(New Object() {StringTable.Text8231, DataHelpers.ConnectionHolder2.Reader(StringTable.LocalizedText7597)})
            ' This date goes through ReportDatePicker rather than DatePicker1.
            fieldList.Add(New Object() {StringTable.Text8233, ReportDatePicker.SetDateInShowFormat(DataHelpers.ConnectionHolder2.Reader(StringTable.CachedText6136), True)})
            ' The value is shown only when Val of its text is above zero, so 0, negative numbers
            ' and non-numeric text all give Text0. If reading it throws, the Catch adds the entry
            ' with Text0 instead. The label is therefore present exactly once either way.
            Try
                fieldList.Add(New Object() {StringTable.Text8232, IIf(Val(DataHelpers.ConnectionHolder2.Reader(StringTable.LocalizedText7598).ToString) > 0, DataHelpers.ConnectionHolder2.Reader(StringTable.LocalizedText7598).ToString, StringTable.Text0)})
            Catch : fieldList.Add(New Object() {StringTable.Text8232, StringTable.Text0}) : End Try
            ' While navigating, Field4 to Field10 are joined into one entry, with a Text1569
            ' separator only once text has been gathered. Outside navigation the same label is
            ' added with Text0, so the renderer always receives it.
            If IsNavigating Then
                Dim extraText As String = RecordValues(Field4)
                Try
                    extraText = RecordValues(Field4)
                    If RecordValues(Field5) <> StringTable.Text0 Then extraText &= IIf(extraText.Trim <> StringTable.Text0, StringTable.Text1569, StringTable.Text0) & RecordValues(Field5)
                    If RecordValues(Field6) <> StringTable.Text0 Then extraText &= IIf(extraText.Trim <> StringTable.Text0, StringTable.Text1569, StringTable.Text0) & RecordValues(Field6)
                    If RecordValues(Field7) <> StringTable.Text0 Then extraText &= IIf(extraText.Trim <> StringTable.Text0, StringTable.Text1569, StringTable.Text0) & RecordValues(Field7)
                    If RecordValues(Field8) <> StringTable.Text0 Then extraText &= IIf(extraText.Trim <> StringTable.Text0, StringTable.Text1569, StringTable.Text0) & RecordValues(Field8)
                    If RecordValues(Field9) <> StringTable.Text0 Then extraText &= IIf(extraText.Trim <> StringTable.Text0, StringTable.Text1569, StringTable.Text0) & RecordValues(Field9)
                    If RecordValues(Field10) <> StringTable.Text0 Then extraText &= IIf(extraText.Trim <> StringTable.Text0, StringTable.Text1569, StringTable.Text0) & RecordValues(Field10)
                    ' When Field73 equals GetString1018, the joined text is discarded and rebuilt
                    ' as a numbered list. The loop relies on Field4 to Field10 being consecutive
                    ' indices and numbers only values not equal to Text0. With Field4 and Field6
                    ' set and Field5 blank, the items are numbered 1 and 2.
                    If RecordValues(Field73) = StringTable.GetString1018 Then
                        extraText = StringTable.Text0
                        Dim itemNumber As Integer = 1
                        For fieldIndex As Integer = Field4 To Field10
                            If RecordValues(fieldIndex) <> StringTable.Text0 Then
                                extraText &= IIf(extraText.Trim <> StringTable.Text0, StringTable.Text1569, StringTable.Text0) & StringTable.Text311 & itemNumber & StringTable.Text194 & RecordValues(fieldIndex) : itemNumber += 1
                            End If
                        Next
                    End If
                Catch : End Try
                fieldList.Add(New Object() {StringTable.GetString5812, extraText})
            Else
                fieldList.Add(New Object() {StringTable.GetString5812, StringTable.Text0})
            End If
            ' Unless Field63 equals GetString1018, the block between Text8217 and Text8218 is cut
            ' from reportText. Otherwise a remark entry is added instead.
            If RecordValues(Field63) <> StringTable.GetString1018 Then
                Dim block As Object() = DataHelpers.ExtractSection(StringTable.Text8217, StringTable.Text8218, reportText)
                If Not IsNothing(block(1)) Then reportText = block(2) & block(3)
            Else
                ' The remark column is assigned straight to a String, so a null value throws and
                ' the outer Catch ends the build.
                Dim remarkText As String = DataHelpers.ConnectionHolder2.Reader(StringTable.StringAt6469)
                If remarkText.Trim <> StringTable.Text0 Then
                    ' The name looked up through the header's StringAt6494 column is appended
                    ' after Indent(5) and GetString8690, only when both the remark and the name
                    ' are not blank.
                    Dim remarkName As String = DataHelpers.LookupScalar(DataHelpers.ConnectionHolder.Connection, StringTable.CachedText1527 & DataHelpers.ConnectionHolder2.Reader(StringTable.StringAt6494), True)
                    If remarkName <> StringTable.Text0 Then remarkText &= ReportHelpers.Indent(5) & StringTable.GetString8690 & remarkName & StringTable.Text194
                End If
                fieldList.Add(New Object() {StringTable.Text8220, remarkText})
            End If
            ' Field66 falls back to GetString837 when it equals Text0.
            fieldList.Add(New Object() {StringTable.Text8221, IIf(RecordValues(Field66) = StringTable.Text0, StringTable.GetString837, RecordValues(Field66))})
            ' columnWidth and columnCount start at 562 and 3. Each missing picture below adds 64
            ' to the width and removes one column. With Field12 at zero or below and no file at
            ' Field18, the result is 690 and 1, and the column-count text is then cleared.
            Dim columnWidth As Integer = 562, columnCount As Integer = 3
            fieldList.Add(New Object() {StringTable.GetString5816, RecordValues(Field13)})
            fieldList.Add(New Object() {StringTable.CachedText1513, RecordValues(Field14)})
            fieldList.Add(New Object() {StringTable.GetString5817, RecordValues(Field15)})
            ' Field12 chooses the picture. Values 1, 2 and 3 pick fixed files in
            ' DataHelpers.DataFolder, and any larger value uses the path in Field11. IIf evaluates
            ' every branch, so all candidate paths are built whatever the value.
            If RecordValues(Field12) > 0 Then
                fieldList.Add(New Object() {StringTable.GetCachedString8037, IIf(RecordValues(Field12) = 1, DataHelpers.DataFolder & StringTable.GetCachedString8038, IIf(RecordValues(Field12) = 2, DataHelpers.DataFolder & StringTable.GetCachedString8039, IIf(RecordValues(Field12) = 3, DataHelpers.DataFolder & StringTable.GetCachedString8040, RecordValues(Field11))))})
            Else
                If RecordValues(Field12) > 0 Then
                    fieldList.Add(New Object() {StringTable.GetCachedString8037, IIf(RecordValues(Field12) = 1, DataHelpers.DataFolder & StringTable.GetCachedString8038, IIf(RecordValues(Field12) = 2, DataHelpers.DataFolder & StringTable.GetCachedString8039, IIf(RecordValues(Field12) = 3, DataHelpers.DataFolder & StringTable.GetCachedString8040, RecordValues(Field11))))})
                Else
                    ' With no picture, the column is widened and its block, between
                    ' GetCachedString8041 and GetCachedString8042, is removed from reportText.
                    Try
                        columnWidth += 64 : columnCount -= 1
                        section = DataHelpers.ExtractSection(StringTable.GetCachedString8041, StringTable.GetCachedString8042, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                    Catch : End Try
                End If
            End If
            Try
                ' The second picture is used only if the file at Field18 exists. Otherwise its
                ' block is cut, and the width and count are adjusted the same way.
                If Forms2.FileHelper.FileSystem.FileExists(RecordValues(Field18)) Then
                    fieldList.Add(New Object() {StringTable.GetCachedString8043, RecordValues(Field18)})
                Else
                    columnWidth += 64 : columnCount -= 1
                    section = DataHelpers.ExtractSection(StringTable.GetCachedString8044, StringTable.GetCachedString8045, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                End If
                ' The block between GetCachedString8046 and GetCachedString8047 is edited and
                ' kept. The member named by Text1568 is called on its text by late binding, four
                ' times, each time with two string arguments. Each result replaces the block text.
                section = DataHelpers.ExtractSection(StringTable.GetCachedString8046, StringTable.GetCachedString8047, reportText)
                If Not IsNothing(section(1)) Then
                    section(1) = CallByName(section(1), StringTable.Text1568, CallType.Get, StringTable.GetString8691, StringTable.GetString8692)
                    section(1) = CallByName(section(1), StringTable.Text1568, CallType.Get, StringTable.GetString8693, StringTable.GetString8694)
                    ' The column-count setting is written only when more than one column remains;
                    ' with one column it is set from Text0. The width is always written from the
                    ' final columnWidth, for example 626 when one picture is missing.
                    If columnCount > 1 Then
                        section(1) = CallByName(section(1), StringTable.Text1568, CallType.Get, StringTable.GetCachedString8052, StringTable.GetCachedString8053 & columnCount & StringTable.LazyString1976)
                    Else
                        section(1) = CallByName(section(1), StringTable.Text1568, CallType.Get, StringTable.GetCachedString8052, StringTable.Text0)
                    End If
                    section(1) = CallByName(section(1), StringTable.Text1568, CallType.Get, StringTable.GetCachedString8054, StringTable.GetCachedString8055 & columnWidth & StringTable.LazyString1976)
                    ' Unlike the removals elsewhere, the edited block is put back in place. Every
                    ' GetCachedString8056 placeholder is then replaced by a copy of it.
                    reportText = section(2) & section(1) & section(3)
                    reportText = reportText.Replace(StringTable.GetCachedString8056, section(1))
                End If
            Catch : End Try
            ' Exactly one of two blocks is removed. The GetCachedString8066 block goes when
            ' Field199 equals GetString1018 and Field17 is 0; the GetCachedString8072 block goes
            ' in every other case.
            If RecordValues(Field199) = StringTable.GetString1018 And RecordValues(Field17) = 0 Then
                If RecordValues(Field17) = 0 Then
                    section = DataHelpers.ExtractSection(StringTable.GetCachedString8066, StringTable.GetCachedString8067, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                End If
            Else
                section = DataHelpers.ExtractSection(StringTable.GetCachedString8072, StringTable.GetCachedString8073, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
            End If
            ' sectionType comes from BalanceTools.Choice81 and recordId from the header's Text84
            ' column. Together they key the line query below.
            sectionType = BalanceTools.Choice81
            recordId = DataHelpers.ConnectionHolder2.Reader(StringTable.Text84)
            ' These are per-line working values. maxDecimals tracks the largest amount decimals
            ' for the total's format, and debitTotal and creditTotal feed optional totals.
            ' lastGroupId starts at -1, so the first line with a positive group id opens a new
            ' group.
            Dim amountDecimals As Integer = 0, quantityDecimals As Integer = 0, amountText As String = StringTable.Text0, maxDecimals As Integer = 0, noteText As String = StringTable.Text0, debitTotal As Double = 0, creditTotal As Double = 0, lastGroupId As Integer = -1
            ' extraValues has twelve slots, 0 to 11; rows use slots 1 to 11. FillArrayRange resets
            ' the slots to Text0 before each line.
            Dim extraValues(11) As String : ReportHelpers.FillArrayRange(CObj(extraValues), StringTable.Text0, 0)
            ' The query ends with Text8246 under HideDetails and CachedText1495 otherwise. It runs
            ' on its own command and reader, which the Finally after the loop disposes.
            Dim lineCommand As New OleDb.OleDbCommand(StringTable.Text8257 & sectionType & StringTable.Text8258 & recordId & IIf(HideDetails, StringTable.Text8246, StringTable.CachedText1495), DataHelpers.ConnectionHolder2.connectionString)
            ' The reader is opened before the Try, so a failing query goes straight to the outer
            ' Catch with no rows collected.
            Dim lineReader As OleDb.OleDbDataReader = lineCommand.ExecuteReader
            Try
            While lineReader.Read
                ' Each line costs two scalar lookups keyed by its GetStringSlot2440 column. They
                ' give the decimal counts used for its amount and its quantity.
                amountDecimals = DataHelpers.LookupScalar(DataHelpers.ConnectionHolder.Connection, StringTable.GetString8695 & lineReader(StringTable.GetStringSlot2440), False) : quantityDecimals = DataHelpers.LookupScalar(DataHelpers.ConnectionHolder.Connection, StringTable.GetString8696 & lineReader(StringTable.GetStringSlot2440), False)
                Try
                    If HideDetails Then
                        ' A group heading row is inserted when the line's group id is above zero
                        ' and differs from the last one headed. Lines with id 0 do not reset
                        ' lastGroupId, so ids 5, 0, 5 give one heading, while 5, 7, 5 give three.
                        If lineReader(StringTable.CachedText6226) > 0 And (lastGroupId = -1 Or lastGroupId <> lineReader(StringTable.CachedText6226)) Then
                            Dim groupReader As OleDb.OleDbDataReader, groupCommand As OleDb.OleDbCommand
                            ' The group is read with its own command and reader on
                            ' ConnectionHolder's connection and released through DisposeAll before
                            ' the next line.
                            groupCommand = New OleDb.OleDbCommand(StringTable.Text8264 & lineReader(StringTable.CachedText6226), DataHelpers.ConnectionHolder.Connection) : groupReader = groupCommand.ExecuteReader : groupReader.Read()
                            ' The heading row puts the upper-cased group name second. The group's
                            ' ten values, each wrapped in GetCachedString7952 and
                            ' GetCachedString7953, sit at positions 9 to 18, where line rows carry
                            ' extraValues 1 to 10. No row is added when the group query returns
                            ' nothing, but lastGroupId is still updated.
                            If groupReader.HasRows Then rowList.Add(New Object() {StringTable.Text0, StringTable.GetCachedString7977 & groupReader(StringTable.CachedText6064).ToString.ToUpper.Trim & StringTable.GetCachedString7978,
                                                                    StringTable.Text0, StringTable.Text0, StringTable.Text0, StringTable.Text0, StringTable.Text0, StringTable.Text0, StringTable.Text0,
                                                                   StringTable.GetCachedString7952 & groupReader(StringTable.StringAt7291).ToString.Trim & StringTable.GetCachedString7953, StringTable.GetCachedString7952 & groupReader(StringTable.StringAt7292).ToString.Trim & StringTable.GetCachedString7953, StringTable.GetCachedString7952 & groupReader(StringTable.StringAt7293).ToString.Trim & StringTable.GetCachedString7953, StringTable.GetCachedString7952 & groupReader(StringTable.StringAt7294).ToString.Trim & StringTable.GetCachedString7953, StringTable.GetCachedString7952 & groupReader(StringTable.StringAt7295).ToString.Trim & StringTable.GetCachedString7953, StringTable.GetCachedString7952 & groupReader(StringTable.StringAt7296).ToString.Trim & StringTable.GetCachedString7953, StringTable.GetCachedString7952 & groupReader(StringTable.StringAt7297).ToString.Trim & StringTable.GetCachedString7953, StringTable.GetCachedString7952 & groupReader(StringTable.StringAt7298).ToString.Trim & StringTable.GetCachedString7953, StringTable.GetCachedString7952 & groupReader(StringTable.StringAt7299).ToString.Trim & StringTable.GetCachedString7953, StringTable.GetCachedString7952 & groupReader(StringTable.StringAt7300).ToString.Trim & StringTable.GetCachedString7953,
                                                                 StringTable.Text0})
                            DataHelpers.DisposeAll(groupCommand, groupReader, Nothing) : lastGroupId = lineReader(StringTable.CachedText6226)
                        End If
                        ' With HideDetails, each of the ten line values is copied only when above
                        ' zero, otherwise Text0. Slot 11 takes GetCachedString7840 as it is.
                        ' Because the array was cleared first, an exception partway leaves the
                        ' remaining slots at Text0.
                        ReportHelpers.FillArrayRange(CObj(extraValues), StringTable.Text0, 0) : If lineReader(StringTable.StringAt7291) > 0 Then extraValues(1) = lineReader(StringTable.StringAt7291) Else extraValues(1) = StringTable.Text0
                        If lineReader(StringTable.StringAt7292) > 0 Then extraValues(2) = lineReader(StringTable.StringAt7292) Else extraValues(2) = StringTable.Text0
                        If lineReader(StringTable.StringAt7293) > 0 Then extraValues(3) = lineReader(StringTable.StringAt7293) Else extraValues(3) = StringTable.Text0
                        If lineReader(StringTable.StringAt7294) > 0 Then extraValues(4) = lineReader(StringTable.StringAt7294) Else extraValues(4) = StringTable.Text0
                        If lineReader(StringTable.StringAt7295) > 0 Then extraValues(5) = lineReader(StringTable.StringAt7295) Else extraValues(5) = StringTable.Text0
                        If lineReader(StringTable.StringAt7296) > 0 Then extraValues(6) = lineReader(StringTable.StringAt7296) Else extraValues(6) = StringTable.Text0
                        If lineReader(StringTable.StringAt7297) > 0 Then extraValues(7) = lineReader(StringTable.StringAt7297) Else extraValues(7) = StringTable.Text0
                        If lineReader(StringTable.StringAt7298) > 0 Then extraValues(8) = lineReader(StringTable.StringAt7298) Else extraValues(8) = StringTable.Text0
                        If lineReader(StringTable.StringAt7299) > 0 Then extraValues(9) = lineReader(StringTable.StringAt7299) Else extraValues(9) = StringTable.Text0
                        If lineReader(StringTable.StringAt7300) > 0 Then extraValues(10) = lineReader(StringTable.StringAt7300) Else extraValues(10) = StringTable.Text0
                        extraValues(11) = lineReader(StringTable.GetCachedString7840)
                    Else
                        ' Without HideDetails the slots stay at Text0, so every row carries blank
                        ' extra columns.
                        ReportHelpers.FillArrayRange(CObj(extraValues), StringTable.Text0, 0)
                    End If
                Catch : End Try
                ' With decimals, the amount format is Text8269 followed by CachedText1466 repeated
                ' once per decimal; a line with 2 decimals gets two repeats. With 0 decimals,
                ' GetString5825 is used.
                If amountDecimals > 0 Then amountText = ReportHelpers.FormatNumberValue(lineReader(StringTable.GetStringSlot2452), StringTable.Text8269 & DataHelpers.RepeatString(StringTable.CachedText1466, amountDecimals)).Trim Else amountText = ReportHelpers.FormatNumberValue(lineReader(StringTable.GetStringSlot2452), StringTable.GetString5825).Trim
                ' maxDecimals keeps the largest count seen, so the total shows as many decimals as
                ' the most precise line.
                If maxDecimals < amountDecimals Then maxDecimals = amountDecimals
                ' The note starts from the line's note column, with Text1914 replaced by Text1583.
                noteText = lineReader(StringTable.CachedString767).ToString.Replace(StringTable.Text1914, StringTable.Text1583)
                Try
                    Dim detailText As String = StringTable.Text0
                    Dim dateText As String
                    ' Twelve optional details follow, each printed only when its label field in
                    ' RecordValues is set and the line value is present. Field141 to Field148 test
                    ' for non-blank text; Field149 to Field152 test for a Val other than zero. The
                    ' first detail has GetString1155 after it, and each later one is preceded by
                    ' Text1583 once text has been gathered.
                    If RecordValues(Field141) <> StringTable.Text0 And lineReader(StringTable.GetCachedString7819).ToString.Trim <> StringTable.Text0 Then detailText &= RecordValues(Field141) & StringTable.GetString8683 & lineReader(StringTable.GetCachedString7819) & StringTable.GetString1155
                    If RecordValues(Field142) <> StringTable.Text0 And lineReader(StringTable.GetCachedString7820).ToString.Trim <> StringTable.Text0 Then detailText &= IIf(detailText.Trim <> StringTable.Text0, StringTable.Text1583, StringTable.Text0) + RecordValues(Field142) & StringTable.GetString8683 & lineReader(StringTable.GetCachedString7820)
                    If RecordValues(Field143) <> StringTable.Text0 And lineReader(StringTable.GetCachedString7843).ToString.Trim <> StringTable.Text0 Then detailText &= IIf(detailText.Trim <> StringTable.Text0, StringTable.Text1583, StringTable.Text0) + RecordValues(Field143) & StringTable.GetString8683 & lineReader(StringTable.GetCachedString7843)
                    If RecordValues(Field144) <> StringTable.Text0 And lineReader(StringTable.GetCachedString7844).ToString.Trim <> StringTable.Text0 Then detailText &= IIf(detailText.Trim <> StringTable.Text0, StringTable.Text1583, StringTable.Text0) + RecordValues(Field144) & StringTable.GetString8683 & lineReader(StringTable.GetCachedString7844)
                    If RecordValues(Field145) <> StringTable.Text0 And lineReader(StringTable.GetCachedString7845).ToString.Trim <> StringTable.Text0 Then detailText &= IIf(detailText.Trim <> StringTable.Text0, StringTable.Text1583, StringTable.Text0) + RecordValues(Field145) & StringTable.GetString8683 & lineReader(StringTable.GetCachedString7845)
                    If RecordValues(Field146) <> StringTable.Text0 And lineReader(StringTable.GetCachedString7846).ToString.Trim <> StringTable.Text0 Then detailText &= IIf(detailText.Trim <> StringTable.Text0, StringTable.Text1583, StringTable.Text0) + RecordValues(Field146) & StringTable.GetString8683 & lineReader(StringTable.GetCachedString7846)
                    If RecordValues(Field147) <> StringTable.Text0 And lineReader(StringTable.GetCachedString7847).ToString.Trim <> StringTable.Text0 Then detailText &= IIf(detailText.Trim <> StringTable.Text0, StringTable.Text1583, StringTable.Text0) + RecordValues(Field147) & StringTable.GetString8683 & lineReader(StringTable.GetCachedString7847)
                    If RecordValues(Field148) <> StringTable.Text0 And lineReader(StringTable.GetCachedString7848).ToString.Trim <> StringTable.Text0 Then detailText &= IIf(detailText.Trim <> StringTable.Text0, StringTable.Text1583, StringTable.Text0) + RecordValues(Field148) & StringTable.GetString8683 & lineReader(StringTable.GetCachedString7848)
                    If RecordValues(Field149) <> StringTable.Text0 And Val(lineReader(StringTable.GetCachedString7849).ToString.Trim) <> 0 Then detailText &= IIf(detailText.Trim <> StringTable.Text0, StringTable.Text1583, StringTable.Text0) + RecordValues(Field149) & StringTable.GetString8683 & lineReader(StringTable.GetCachedString7849)
                    If RecordValues(Field150) <> StringTable.Text0 And Val(lineReader(StringTable.GetCachedString7850).ToString.Trim) <> 0 Then detailText &= IIf(detailText.Trim <> StringTable.Text0, StringTable.Text1583, StringTable.Text0) + RecordValues(Field150) & StringTable.GetString8683 & lineReader(StringTable.GetCachedString7850)
                    If RecordValues(Field151) <> StringTable.Text0 And Val(lineReader(StringTable.GetCachedString7851).ToString.Trim) <> 0 Then detailText &= IIf(detailText.Trim <> StringTable.Text0, StringTable.Text1583, StringTable.Text0) + RecordValues(Field151) & StringTable.GetString8683 & lineReader(StringTable.GetCachedString7851)
                    If RecordValues(Field152) <> StringTable.Text0 And Val(lineReader(StringTable.GetCachedString7852).ToString.Trim) <> 0 Then detailText &= IIf(detailText.Trim <> StringTable.Text0, StringTable.Text1583, StringTable.Text0) + RecordValues(Field152) & StringTable.GetString8683 & lineReader(StringTable.GetCachedString7852)
                    ' The two dates are shown only when their label is set and
                    ' ToolModule.IsBlankDate returns False for the trimmed value. They are
                    ' formatted through ToolModule.SetDateInShowFormat.
                    dateText = lineReader(StringTable.StringAt7105).ToString.Trim
                    If RecordValues(Field153) <> StringTable.Text0 And Not ToolModule.IsBlankDate(dateText, False) Then detailText &= IIf(detailText.Trim <> StringTable.Text0, StringTable.Text1583, StringTable.Text0) + RecordValues(Field153) & StringTable.GetString8683 & ToolModule.SetDateInShowFormat(lineReader(StringTable.StringAt7105))
                    dateText = lineReader(StringTable.StringAt7108).ToString.Trim
                    If RecordValues(Field154) <> StringTable.Text0 And Not ToolModule.IsBlankDate(dateText, False) Then detailText &= IIf(detailText.Trim <> StringTable.Text0, StringTable.Text1583, StringTable.Text0) + RecordValues(Field154) & StringTable.GetString8683 & ToolModule.SetDateInShowFormat(lineReader(StringTable.StringAt7108))
                    ' Details join the note after Text1569 when the note already holds text. An
                    ' exception in any detail drops all details for this line, since this append
                    ' sits in the same Try.
                    If detailText.Trim <> StringTable.Text0 Then noteText &= IIf(noteText.Trim = StringTable.Text0, StringTable.Text0, StringTable.Text1569) & detailText
                Catch : End Try
                ' When Field161 equals GetString1018, a sub-query keyed by the line's Text84 id
                ' lists sub rows. Their text is added to the note.
                If RecordValues(Field161) = StringTable.GetString1018 Then
                    Try
                        Dim subText As String = StringTable.Text0
                        ' The sub reader is opened before its inner Try, so a failing sub-query
                        ' lands in the enclosing Catch, and the line keeps its note without sub
                        ' text.
                        Dim subCommand As OleDb.OleDbCommand = New OleDb.OleDbCommand(StringTable.Text8280 & lineReader(StringTable.Text84) & StringTable.Text8281, DataHelpers.ConnectionHolder2.connectionString), subReader As OleDb.OleDbDataReader = subCommand.ExecuteReader
                        Try
                        Do While subReader.Read
                            ' Each sub row starts with its Text6942 value labelled by Field179 and
                            ' its Text6945 value labelled by Field57, the latter wrapped in
                            ' Text1580 and Text194. Up to four further labelled values follow.
                            subText &= IIf(subText.Trim <> StringTable.Text0, StringTable.Text1583, StringTable.Text0) & RecordValues(Field179) & StringTable.GetString8683 & subReader(StringTable.Text6942).ToString.Trim & StringTable.Text1580 & RecordValues(Field57) & StringTable.GetString8683 & subReader(StringTable.Text6945).ToString.Trim & StringTable.Text194
                            If RecordValues(Field174) <> StringTable.Text0 And subReader(StringTable.GetString4654).ToString.Trim <> StringTable.Text0 Then subText &= IIf(subText.Trim <> StringTable.Text0, StringTable.Text1583, StringTable.Text0) + RecordValues(Field174) & StringTable.GetString8683 & subReader(StringTable.GetString4654).ToString.Trim
                            If RecordValues(Field175) <> StringTable.Text0 And subReader(StringTable.Text6952).ToString.Trim <> StringTable.Text0 Then subText &= IIf(subText.Trim <> StringTable.Text0, StringTable.Text1583, StringTable.Text0) + RecordValues(Field175) & StringTable.GetString8683 & subReader(StringTable.Text6952).ToString.Trim
                            If RecordValues(Field176) <> StringTable.Text0 And subReader(StringTable.Text6955).ToString.Trim <> StringTable.Text0 Then subText &= IIf(subText.Trim <> StringTable.Text0, StringTable.Text1583, StringTable.Text0) + RecordValues(Field176) & StringTable.GetString8683 & subReader(StringTable.Text6955).ToString.Trim
                            If RecordValues(Field177) <> StringTable.Text0 And subReader(StringTable.Text6958) <> 0 Then subText &= IIf(subText.Trim <> StringTable.Text0, StringTable.Text1583, StringTable.Text0) + RecordValues(Field177) & StringTable.GetString8683 & subReader(StringTable.Text6958).ToString.Trim
                        Loop
                        Finally
                            ' The sub command and reader are released even if a row throws. The
                            ' exception then reaches the enclosing Catch, the append below is
                            ' skipped, and none of the sub text is kept.
                            subCommand.Dispose() : subReader.Close()
                        End Try
                        ' A trailing Text1569 always follows the sub text. A leading Text1569 is
                        ' added only when the note already holds text.
                        If subText.Trim <> StringTable.Text0 Then noteText &= IIf(noteText.Trim = StringTable.Text0, StringTable.Text0, StringTable.Text1569) & subText & StringTable.Text1569
                    Catch : End Try
                End If
                ' By default the description is the line text, then Text1583 and the note when the
                ' note is not blank.
                Dim lineDescription As String = lineReader(StringTable.GetStringSlot2446).ToString & IIf(noteText.Trim = StringTable.Text0, StringTable.Text0, StringTable.Text1583) & noteText
                Try
                    ' When Field172 equals GetString1018, the order flips: the note comes first,
                    ' then the trimmed line text, with CachedText1528 replaced by Text1583 in
                    ' both. The separator is left out when the note trims to Text0 or to
                    ' CachedText1528.
                    If RecordValues(Field172) = StringTable.GetString1018 Then
                        lineDescription = noteText.Replace(StringTable.CachedText1528, StringTable.Text1583) & IIf(noteText.Trim = StringTable.Text0 Or noteText.Trim = StringTable.CachedText1528, StringTable.Text0, StringTable.Text1583) & lineReader(StringTable.GetStringSlot2446).ToString.Trim.Replace(StringTable.CachedText1528, StringTable.Text1583)
                    End If
                Catch : End Try
                ' Row positions 5 and 8 are filled only when Field67 or Field68 equals
                ' GetString1018; otherwise the rows built in the Else branch carry Text0 there.
                If RecordValues(Field67) = StringTable.GetString1018 Or RecordValues(Field68) = StringTable.GetString1018 Then
                    Dim firstValue As String = StringTable.Text0, secondValue As String = StringTable.Text0
                    ' firstValue comes from Text8287 when Field67 equals GetString1102 and Field68
                    ' equals GetString1018, otherwise from Text8261. In the first case secondValue
                    ' reads the same column, so both positions show the same value.
                    If RecordValues(Field67) = StringTable.GetString1102 And RecordValues(Field68) = StringTable.GetString1018 Then
                        firstValue = lineReader(StringTable.Text8287).ToString.Trim
                    Else
                        firstValue = lineReader(StringTable.Text8261).ToString.Trim
                    End If
                    ' debitTotal grows by firstValue when Field164 or Field165 equals
                    ' GetString1018 and the text is numeric. creditTotal grows by secondValue only
                    ' with Field165 set. Non-numeric values are still shown but not counted.
                    If (RecordValues(Field164) = StringTable.GetString1018 Or RecordValues(Field165) = StringTable.GetString1018) And IsNumeric(firstValue) Then debitTotal += Val(firstValue)
                    If RecordValues(Field68) = StringTable.GetString1018 Then
                        secondValue = lineReader(StringTable.Text8287).ToString.Trim
                        If RecordValues(Field165) = StringTable.GetString1018 And IsNumeric(secondValue) Then creditTotal += Val(secondValue)
                    End If
                    ' Each row has 21 positions: the number with CachedText1457, description,
                    ' amount, quantity, price, firstValue, two text columns, secondValue,
                    ' extraValues 1 to 11, and a formatted GetStringSlot2502 value. When
                    ' GetStringSlot2456 equals 1, quantity and price come from GetStringSlot2458
                    ' and GetStringSlot2460; otherwise from CachedText6073 and GetStringSlot2463.
                    If lineReader(StringTable.GetStringSlot2456) = 1 Then rowList.Add(New Object() {lineNumber & StringTable.CachedText1457, lineDescription, amountText, ReportHelpers.FormatNumberValue(lineReader(StringTable.GetStringSlot2458), StringTable.Text8285 & DataHelpers.RepeatString(StringTable.CachedText1466, quantityDecimals)), ReportHelpers.FormatNumberValue(lineReader(StringTable.GetStringSlot2460), StringTable.GetString5828),
                                                                       firstValue, lineReader(StringTable.Text201).ToString.Trim, lineReader(StringTable.GetString8697).ToString.Trim, secondValue,
                                                                       extraValues(1), extraValues(2), extraValues(3), extraValues(4), extraValues(5), extraValues(6), extraValues(7), extraValues(8), extraValues(9), extraValues(10), extraValues(11),
                                                                       ReportHelpers.FormatNumberValue(lineReader(StringTable.GetStringSlot2502), StringTable.GetString5799)}) _
                Else rowList.Add(New Object() {lineNumber & StringTable.CachedText1457, lineDescription, amountText, ReportHelpers.FormatNumberValue(lineReader(StringTable.CachedText6073), StringTable.Text8285 & DataHelpers.RepeatString(StringTable.CachedText1466, quantityDecimals)), ReportHelpers.FormatNumberValue(lineReader(StringTable.GetStringSlot2463), StringTable.GetString5828),
                                                                       firstValue, lineReader(StringTable.Text201).ToString.Trim, lineReader(StringTable.GetString8697).ToString.Trim, secondValue,
                                                                       extraValues(1), extraValues(2), extraValues(3), extraValues(4), extraValues(5), extraValues(6), extraValues(7), extraValues(8), extraValues(9), extraValues(10), extraValues(11),
                                                                       ReportHelpers.FormatNumberValue(lineReader(StringTable.GetStringSlot2502), StringTable.GetString5799)})
                Else
                    ' Same 21-position shape and the same column choice, with the two value
                    ' positions set to Text0.
                    If lineReader(StringTable.GetStringSlot2456) = 1 Then rowList.Add(New Object() {lineNumber & StringTable.CachedText1457, lineDescription, amountText, ReportHelpers.FormatNumberValue(lineReader(StringTable.GetStringSlot2458), StringTable.Text8285 & DataHelpers.RepeatString(StringTable.CachedText1466, quantityDecimals)), ReportHelpers.FormatNumberValue(lineReader(StringTable.GetStringSlot2460), StringTable.GetString5828),
                                                                          StringTable.Text0, lineReader(StringTable.Text201).ToString.Trim, lineReader(StringTable.GetString8697).ToString.Trim, StringTable.Text0,
                                                                          extraValues(1), extraValues(2), extraValues(3), extraValues(4), extraValues(5), extraValues(6), extraValues(7), extraValues(8), extraValues(9), extraValues(10), extraValues(11),
                                                                          ReportHelpers.FormatNumberValue(lineReader(StringTable.GetStringSlot2502), StringTable.GetString5799)}) _
                Else rowList.Add(New Object() {lineNumber & StringTable.CachedText1457, lineDescription, amountText, ReportHelpers.FormatNumberValue(lineReader(StringTable.CachedText6073), StringTable.Text8285 & DataHelpers.RepeatString(StringTable.CachedText1466, quantityDecimals)), ReportHelpers.FormatNumberValue(lineReader(StringTable.GetStringSlot2463), StringTable.GetString5828),
                                                                       StringTable.Text0, lineReader(StringTable.Text201).ToString.Trim, lineReader(StringTable.GetString8697).ToString.Trim, StringTable.Text0,
                                                                       extraValues(1), extraValues(2), extraValues(3), extraValues(4), extraValues(5), extraValues(6), extraValues(7), extraValues(8), extraValues(9), extraValues(10), extraValues(11),
                                                                       ReportHelpers.FormatNumberValue(lineReader(StringTable.GetStringSlot2502), StringTable.GetString5799)})
                End If
                Try
                    ' The amount is added before the line number advances. If the addition throws,
                    ' the number stays put and the next line reuses it, although this line's row
                    ' is already in rowList.
                    totalAmount += lineReader(StringTable.GetStringSlot2452) : lineNumber += 1
                Catch : End Try
            End While
            Finally
                ' The line command and reader are disposed whether the loop ends normally or
                ' through an exception.
                DataHelpers.DisposeAll(lineCommand, lineReader, Nothing)
            End Try
            ' rowLimit sets how far the padding loop runs. By default it is RowCountBox's value
            ' minus the rows already present. _isDirty forces 18 and the check-box mode outside
            ' navigation forces 7, the later setting winning when both apply.
            Dim rowLimit As Integer = Forms2.MainForm.Instance.RowCountBox.Value - rowList.Count
            If _isDirty Then rowLimit = 18
            If GetCheckBox3.Checked And Not IsNavigating Then
                rowLimit = 7
                ' With GetCheckBox4 ticked, column blocks are cut from reportText to fit the mode.
                ' HideDetails removes all ten pairs from GetString8698 to GetString8717. Otherwise
                ' the GetString8718 block goes, and the choice follows Field35, Field67 and
                ' Field68.
                If GetCheckBox4.Checked Then
                    If HideDetails Then
                        section = DataHelpers.ExtractSection(StringTable.GetString8698, StringTable.GetString8699, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                        section = DataHelpers.ExtractSection(StringTable.GetString8700, StringTable.GetString8701, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                        section = DataHelpers.ExtractSection(StringTable.GetString8702, StringTable.GetString8703, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                        section = DataHelpers.ExtractSection(StringTable.GetString8704, StringTable.GetString8705, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                        section = DataHelpers.ExtractSection(StringTable.GetString8706, StringTable.GetString8707, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                        section = DataHelpers.ExtractSection(StringTable.GetString8708, StringTable.GetString8709, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                        section = DataHelpers.ExtractSection(StringTable.GetString8710, StringTable.GetString8711, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                        section = DataHelpers.ExtractSection(StringTable.GetString8712, StringTable.GetString8713, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                        section = DataHelpers.ExtractSection(StringTable.GetString8714, StringTable.GetString8715, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                        section = DataHelpers.ExtractSection(StringTable.GetString8716, StringTable.GetString8717, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                    Else
                        section = DataHelpers.ExtractSection(StringTable.GetString8718, StringTable.GetString8719, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                        ' With Field35 equal to 1, blocks 8698, 8700, 8702, 8714 and 8716 go, and
                        ' exactly one of 8704, 8706 and 8708 survives. 8708 survives when Field67
                        ' and Field68 both equal GetString1018, 8706 when one does, and 8704 when
                        ' neither.
                        If RecordValues(Field35) = 1 Then
                            section = DataHelpers.ExtractSection(StringTable.GetString8698, StringTable.GetString8699, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                            section = DataHelpers.ExtractSection(StringTable.GetString8700, StringTable.GetString8701, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                            section = DataHelpers.ExtractSection(StringTable.GetString8702, StringTable.GetString8703, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                            section = DataHelpers.ExtractSection(StringTable.GetString8714, StringTable.GetString8715, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                            section = DataHelpers.ExtractSection(StringTable.GetString8716, StringTable.GetString8717, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                            If RecordValues(Field67) = StringTable.GetString1018 And RecordValues(Field68) = StringTable.GetString1018 Then
                                section = DataHelpers.ExtractSection(StringTable.GetString8704, StringTable.GetString8705, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                                section = DataHelpers.ExtractSection(StringTable.GetString8706, StringTable.GetString8707, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                            Else
                                section = DataHelpers.ExtractSection(StringTable.GetString8708, StringTable.GetString8709, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                                If RecordValues(Field67) = StringTable.GetString1018 Or RecordValues(Field68) = StringTable.GetString1018 Then
                                    section = DataHelpers.ExtractSection(StringTable.GetString8704, StringTable.GetString8705, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                                Else
                                    section = DataHelpers.ExtractSection(StringTable.GetString8706, StringTable.GetString8707, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                                End If
                            End If
                        Else
                            ' With Field35 not 1, blocks 8704, 8706, 8708 and 8716 go, and exactly
                            ' one of 8698, 8700, 8702 and 8714 survives. 8702 survives when
                            ' Field67 and Field68 both equal GetString1018, 8700 when one does,
                            ' and 8714 when neither.
                            section = DataHelpers.ExtractSection(StringTable.GetString8704, StringTable.GetString8705, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                            section = DataHelpers.ExtractSection(StringTable.GetString8706, StringTable.GetString8707, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                            section = DataHelpers.ExtractSection(StringTable.GetString8708, StringTable.GetString8709, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                            section = DataHelpers.ExtractSection(StringTable.GetString8716, StringTable.GetString8717, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                            If RecordValues(Field67) = StringTable.GetString1018 And RecordValues(Field68) = StringTable.GetString1018 Then
                                section = DataHelpers.ExtractSection(StringTable.GetString8698, StringTable.GetString8699, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                                section = DataHelpers.ExtractSection(StringTable.GetString8700, StringTable.GetString8701, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                                section = DataHelpers.ExtractSection(StringTable.GetString8714, StringTable.GetString8715, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                            Else
                                section = DataHelpers.ExtractSection(StringTable.GetString8702, StringTable.GetString8703, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                                If RecordValues(Field67) = StringTable.GetString1018 Or RecordValues(Field68) = StringTable.GetString1018 Then
                                    section = DataHelpers.ExtractSection(StringTable.GetString8698, StringTable.GetString8699, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                                    section = DataHelpers.ExtractSection(StringTable.GetString8714, StringTable.GetString8715, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                                Else
                                    section = DataHelpers.ExtractSection(StringTable.GetString8698, StringTable.GetString8699, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                                    section = DataHelpers.ExtractSection(StringTable.GetString8700, StringTable.GetString8701, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                                End If
                            End If
                        End If
                    End If
                    ' This entry holds a reference to rowList, not a copy, so the padding rows
                    ' added below also appear in it. It carries twenty column labels, one fewer
                    ' than the later table entries, which end with GetString8720.
                    fieldList.Add(New Object() {StringTable.Text8398, New Object() {rowList, StringTable.CachedText1500, StringTable.GetString5822, StringTable.GetString5824, StringTable.GetString5827, StringTable.GetString5833, StringTable.Text8383, StringTable.GetString5823, StringTable.GetString5826, StringTable.Text8384,
                                                                StringTable.Text8385, StringTable.Text8386, StringTable.Text8387, StringTable.Text8388, StringTable.Text8389, StringTable.Text8390, StringTable.Text8391, StringTable.Text8392, StringTable.Text8393, StringTable.Text8394, StringTable.Text8395}})
                End If
            End If
            ' Padding runs from the current row count up to rowLimit inclusive, with the bounds
            ' fixed on entry. For example, 5 rows and a limit of 7 add three empty rows, giving 8.
            ' When the count already exceeds the limit, nothing is added.
            For padIndex = rowList.Count To rowLimit
                ' Each padding row has 21 positions, matching line rows, filled through
                ' FillArrayRange with Indent(0).
                Dim emptyRow(20) As Object : ReportHelpers.FillArrayRange(CObj(emptyRow), ReportHelpers.Indent(0), 0)
                rowList.Add(emptyRow)
            Next
            ' The Text8398 table is added here only in _isDirty mode. Text8397 is added on every
            ' run that reaches this point, and both share the same rowList.
            If _isDirty Then fieldList.Add(New Object() {StringTable.Text8398, New Object() {rowList, StringTable.CachedText1500, StringTable.GetString5822, StringTable.GetString5824, StringTable.GetString5827, StringTable.GetString5833, StringTable.Text8383, StringTable.GetString5823, StringTable.GetString5826, StringTable.Text8384, StringTable.Text8385, StringTable.Text8386, StringTable.Text8387, StringTable.Text8388, StringTable.Text8389, StringTable.Text8390, StringTable.Text8391, StringTable.Text8392, StringTable.Text8393, StringTable.Text8394, StringTable.Text8395, StringTable.GetString8720}})
            fieldList.Add(New Object() {StringTable.Text8397, New Object() {rowList, StringTable.CachedText1500, StringTable.GetString5822, StringTable.GetString5824, StringTable.GetString5827, StringTable.GetString5833, StringTable.Text8383, StringTable.GetString5823, StringTable.GetString5826, StringTable.Text8384, StringTable.Text8385, StringTable.Text8386, StringTable.Text8387, StringTable.Text8388, StringTable.Text8389, StringTable.Text8390, StringTable.Text8391, StringTable.Text8392, StringTable.Text8393, StringTable.Text8394, StringTable.Text8395, StringTable.GetString8720}})
            ' Placeholder GetString5834 takes totalAmount with as many decimal digits as
            ' maxDecimals, or the Text8297 format when no line had decimals.
            If maxDecimals > 0 Then reportText = reportText.Replace(StringTable.GetString5834, ReportHelpers.FormatNumberValue(CObj(totalAmount), StringTable.Text8269 & DataHelpers.RepeatString(StringTable.CachedText1466, maxDecimals))) Else reportText = reportText.Replace(StringTable.GetString5834, ReportHelpers.FormatNumberValue(CObj(totalAmount), StringTable.Text8297))
            ' GetString5790 takes the header's StringAt6445 value in the CachedText1523 format.
            reportText = reportText.Replace(StringTable.GetString5790, ReportHelpers.FormatNumberValue(DataHelpers.ConnectionHolder2.Reader(StringTable.StringAt6445), StringTable.CachedText1523))
            ' The debit and credit placeholders are filled only for totals above zero. A zero or
            ' negative total clears the placeholder with Text0.
            If debitTotal > 0 Then reportText = reportText.Replace(StringTable.Text8295, ReportHelpers.FormatNumberValue(debitTotal, StringTable.Text8297).Trim) Else reportText = reportText.Replace(StringTable.Text8295, StringTable.Text0)
            If creditTotal > 0 Then reportText = reportText.Replace(StringTable.Text8298, ReportHelpers.FormatNumberValue(creditTotal, StringTable.Text8297).Trim) Else reportText = reportText.Replace(StringTable.Text8298, StringTable.Text0)
            ' The header reader opened at the start is still read here, which is why it stays open
            ' through the line loop.
            reportText = reportText.Replace(StringTable.GetString5811, DataHelpers.ConnectionHolder2.Reader(StringTable.GetString8721))
            fieldList.Add(New Object() {StringTable.Text8466, RecordValues(Field200)})
            ' A second round of cuts covers the GetString8722 to GetString8737 blocks. In the
            ' check-box mode outside navigation, HideDetails removes the six pairs from 8722 to
            ' 8733 and the six from 8706 to 8717.
            If GetCheckBox3.Checked And Not IsNavigating Then
                If HideDetails Then
                    section = DataHelpers.ExtractSection(StringTable.GetString8722, StringTable.GetString8723, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                    section = DataHelpers.ExtractSection(StringTable.GetString8724, StringTable.GetString8725, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                    section = DataHelpers.ExtractSection(StringTable.GetString8726, StringTable.GetString8727, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                    section = DataHelpers.ExtractSection(StringTable.GetString8728, StringTable.GetString8729, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                    section = DataHelpers.ExtractSection(StringTable.GetString8730, StringTable.GetString8731, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                    section = DataHelpers.ExtractSection(StringTable.GetString8732, StringTable.GetString8733, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                    section = DataHelpers.ExtractSection(StringTable.GetString8706, StringTable.GetString8707, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                    section = DataHelpers.ExtractSection(StringTable.GetString8708, StringTable.GetString8709, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                    section = DataHelpers.ExtractSection(StringTable.GetString8710, StringTable.GetString8711, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                    section = DataHelpers.ExtractSection(StringTable.GetString8712, StringTable.GetString8713, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                    section = DataHelpers.ExtractSection(StringTable.GetString8714, StringTable.GetString8715, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                    section = DataHelpers.ExtractSection(StringTable.GetString8716, StringTable.GetString8717, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                Else
                    ' Otherwise the 8734 and 8718 blocks go first.
                    section = DataHelpers.ExtractSection(StringTable.GetString8734, StringTable.GetString8735, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                    section = DataHelpers.ExtractSection(StringTable.GetString8718, StringTable.GetString8719, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                    ' With Field35 equal to 1, blocks 8722, 8724, 8726, 8710 and 8712 go, and
                    ' exactly one of 8728, 8730 and 8732 survives. 8732 survives when Field67 and
                    ' Field68 both equal GetString1018, 8730 when one does, and 8728 when neither.
                    If RecordValues(Field35) = 1 Then
                        section = DataHelpers.ExtractSection(StringTable.GetString8722, StringTable.GetString8723, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                        section = DataHelpers.ExtractSection(StringTable.GetString8724, StringTable.GetString8725, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                        section = DataHelpers.ExtractSection(StringTable.GetString8726, StringTable.GetString8727, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                        section = DataHelpers.ExtractSection(StringTable.GetString8710, StringTable.GetString8711, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                        section = DataHelpers.ExtractSection(StringTable.GetString8712, StringTable.GetString8713, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                        ' And binds tighter than Or, so this test reads as Field67 and Field68
                        ' both equal to GetString1018, or IsNavigating.
                        If RecordValues(Field67) = StringTable.GetString1018 And RecordValues(Field68) = StringTable.GetString1018 Or IsNavigating Then
                            If IsNavigating Then section = DataHelpers.ExtractSection(StringTable.GetString8730, StringTable.GetString8731, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                            section = DataHelpers.ExtractSection(StringTable.GetString8728, StringTable.GetString8729, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                            section = DataHelpers.ExtractSection(StringTable.GetString8730, StringTable.GetString8731, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                        Else
                            section = DataHelpers.ExtractSection(StringTable.GetString8732, StringTable.GetString8733, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                            If RecordValues(Field67) = StringTable.GetString1018 Or RecordValues(Field68) = StringTable.GetString1018 Then
                                section = DataHelpers.ExtractSection(StringTable.GetString8728, StringTable.GetString8729, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                            Else
                                section = DataHelpers.ExtractSection(StringTable.GetString8730, StringTable.GetString8731, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                            End If
                        End If
                    Else
                        ' With Field35 not 1, blocks 8728, 8730, 8732 and 8712 go, and exactly one
                        ' of 8722, 8724, 8726 and 8710 survives. 8726 survives when both fields
                        ' equal GetString1018, 8724 when one does, and 8710 when neither.
                        section = DataHelpers.ExtractSection(StringTable.GetString8728, StringTable.GetString8729, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                        section = DataHelpers.ExtractSection(StringTable.GetString8730, StringTable.GetString8731, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                        section = DataHelpers.ExtractSection(StringTable.GetString8732, StringTable.GetString8733, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                        section = DataHelpers.ExtractSection(StringTable.GetString8712, StringTable.GetString8713, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                        ' As in the Field35 branch above, And groups first, so the test is both
                        ' fields set, or IsNavigating.
                        If RecordValues(Field67) = StringTable.GetString1018 And RecordValues(Field68) = StringTable.GetString1018 Or IsNavigating Then
                            If IsNavigating Then section = DataHelpers.ExtractSection(StringTable.GetString8724, StringTable.GetString8725, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                            section = DataHelpers.ExtractSection(StringTable.GetString8722, StringTable.GetString8723, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                            section = DataHelpers.ExtractSection(StringTable.GetString8724, StringTable.GetString8725, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                            section = DataHelpers.ExtractSection(StringTable.GetString8710, StringTable.GetString8711, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                        Else
                            section = DataHelpers.ExtractSection(StringTable.GetString8726, StringTable.GetString8727, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                            If RecordValues(Field67) = StringTable.GetString1018 Or RecordValues(Field68) = StringTable.GetString1018 Then
                                section = DataHelpers.ExtractSection(StringTable.GetString8722, StringTable.GetString8723, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                                section = DataHelpers.ExtractSection(StringTable.GetString8710, StringTable.GetString8711, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                            Else
                                section = DataHelpers.ExtractSection(StringTable.GetString8722, StringTable.GetString8723, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                                section = DataHelpers.ExtractSection(StringTable.GetString8724, StringTable.GetString8725, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                            End If
                        End If
                    End If
                End If
            Else
                ' Outside the check-box mode, HideDetails or navigation removes all six pairs from
                ' 8722 to 8733.
                If HideDetails Or IsNavigating Then
                    section = DataHelpers.ExtractSection(StringTable.GetString8722, StringTable.GetString8723, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                    section = DataHelpers.ExtractSection(StringTable.GetString8724, StringTable.GetString8725, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                    section = DataHelpers.ExtractSection(StringTable.GetString8726, StringTable.GetString8727, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                    section = DataHelpers.ExtractSection(StringTable.GetString8728, StringTable.GetString8729, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                    section = DataHelpers.ExtractSection(StringTable.GetString8730, StringTable.GetString8731, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                    section = DataHelpers.ExtractSection(StringTable.GetString8732, StringTable.GetString8733, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                Else
                    ' Otherwise 8734 goes. With Field35 equal to 1, 8722 and 8724 go, and 8730
                    ' survives when Field67 or Field68 equals GetString1018, 8728 when neither.
                    ' With any other Field35, 8728 and 8730 go, and 8724 survives when either is
                    ' set, 8722 when neither.
                    section = DataHelpers.ExtractSection(StringTable.GetString8734, StringTable.GetString8735, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                    If RecordValues(Field35) = 1 Then
                        section = DataHelpers.ExtractSection(StringTable.GetString8722, StringTable.GetString8723, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                        section = DataHelpers.ExtractSection(StringTable.GetString8724, StringTable.GetString8725, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                        If RecordValues(Field67) = StringTable.GetString1018 Or RecordValues(Field68) = StringTable.GetString1018 Then
                            section = DataHelpers.ExtractSection(StringTable.GetString8728, StringTable.GetString8729, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                        Else
                            section = DataHelpers.ExtractSection(StringTable.GetString8730, StringTable.GetString8731, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                        End If
                    Else
                        section = DataHelpers.ExtractSection(StringTable.GetString8728, StringTable.GetString8729, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                        section = DataHelpers.ExtractSection(StringTable.GetString8730, StringTable.GetString8731, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                        If RecordValues(Field67) = StringTable.GetString1018 Or RecordValues(Field68) = StringTable.GetString1018 Then
                            section = DataHelpers.ExtractSection(StringTable.GetString8722, StringTable.GetString8723, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                        Else
                            section = DataHelpers.ExtractSection(StringTable.GetString8724, StringTable.GetString8725, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
                        End If
                    End If
                End If
            End If
            ' Navigation decides the last pair: the GetString8736 block is removed when not
            ' navigating, and the GetString8734 block when navigating.
            If Not IsNavigating Then
                section = DataHelpers.ExtractSection(StringTable.GetString8736, StringTable.GetString8737, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
            Else
                section = DataHelpers.ExtractSection(StringTable.GetString8734, StringTable.GetString8735, reportText) : If Not IsNothing(section(1)) Then reportText = section(2) & section(3)
            End If
            ' With Field17 above zero, the GetCachedString8046 block is dropped and Text1583
            ' copies are put in front. A Field17 of 3 gives three copies. The test is on element
            ' 2, so this runs whenever ExtractSection returns text before the block.
            If RecordValues(Field17) > 0 Then
                section = DataHelpers.ExtractSection(StringTable.GetCachedString8046, StringTable.GetCachedString8047, reportText)
                If Not IsNothing(section(2)) Then
                    ' The loop appends one Text1583 per unit of Field17. The rebuilt string then
                    ' replaces everything reportText held.
                    Dim indentText As String = StringTable.Text0 : For indentIndex As Integer = 1 To RecordValues(Field17) : indentText &= StringTable.Text1583 : Next : reportText = indentText : reportText &= section(2) : reportText &= section(3)
                End If
            End If
        Catch : End Try
        ' Runs even when the Try above failed, merging fieldList into whatever reportText holds.
        ' An early failure therefore yields a partly filled template, or the starting Text0 value
        ' if the slice was never taken.
        reportText = ReportHelpers.RenderTableList(fieldList, reportText)
        Return reportText
    End Function
End Class
End Namespace
