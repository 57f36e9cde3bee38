Imports App.Forms
Imports Localization
Imports mySWTOOL.melraRel

Namespace DataEntry
    Partial Public Class EntryForm
        Inherits Form

        Private Function BuildDocument(ByVal rowIndex As Integer) As String
            Dim fields As New ArrayList
            Dim rows As New ArrayList
            Dim result As String = StringTable.EmptyText
            Try
                Dim docKind, recordId, lineNo As Integer
                Dim total As Double = 0
                lineNo = 1
                DataHelpers.Db.Command = New OleDb.OleDbCommand(StringTable.HeaderQuery & Me.ResultGrid(Me.GetExpiryColumn.Name, rowIndex).Value, DataHelpers.Db.connectionString)
                DataHelpers.Db.Reader = DataHelpers.Db.Command.ExecuteReader
                DataHelpers.Db.Reader.Read()

                DataHelpers.DataConnection.Command = New OleDb.OleDbCommand(StringTable.ContactQuery & DataHelpers.Db.Reader(StringTable.CachedString784), DataHelpers.DataConnection.connectionString)
                DataHelpers.DataConnection.Reader = DataHelpers.DataConnection.Command.ExecuteReader
                DataHelpers.DataConnection.Reader.Read()
                If IsDirty Then
                    ReportHelpers.OutputBuffer = My.Computer.FileSystem.ReadAllText(DataHelpers.TemplateFolder + StringTable.GetString8670)
                Else
                    If Me.FirstCheckBox.Checked Then
                        ReportHelpers.OutputBuffer = My.Computer.FileSystem.ReadAllText(DataHelpers.TemplateFolder & StringTable.GetString8671 & IIf(Me.SecondCheckBox.Checked, StringTable.VariantSuffix, StringTable.EmptyText) & StringTable.CachedText1499)
                    Else
                        ReportHelpers.OutputBuffer = My.Computer.FileSystem.ReadAllText(DataHelpers.TemplateFolder + StringTable.StringAt20502)
                    End If
                End If

                Dim departmentText, addressText, contactText, personText As String
                Dim parts As Object
                Dim cellWidth, spanCount, maxDecimals, decimals As Integer
                Dim qtyText As String
                Dim priceDecimals As Integer
                Dim specText, descText As String
                Dim detailCommand As OleDb.OleDbCommand
                Dim detailReader As OleDb.OleDbDataReader
                Dim blankRows As Integer
                Dim cellText As String
                Dim lineCount As Integer
                Dim hasExtraFile As Boolean
                Try
                    hasExtraFile = False
                    If ImportModule.RecordValues(ImportModule.ExtraFileIndex) <> StringTable.EmptyText Then
                        If My.Computer.FileSystem.FileExists(ImportModule.RecordValues(ImportModule.ExtraFileIndex)) Then hasExtraFile = True
                    End If
                    If hasExtraFile = True Then
                        fields.Add(New Object() {StringTable.GetCachedString8034, ImportModule.RecordValues(ImportModule.ExtraFileIndex)})
                    Else
                        Dim split() As Object
                        split = DataHelpers.SplitAtMarkers(StringTable.GetCachedString8035, StringTable.GetCachedString8036, ReportHelpers.OutputBuffer)
                        If Not IsNothing(split(1)) Then
                            ReportHelpers.OutputBuffer = split(2) & split(3)
                        End If
                    End If
                Catch : End Try
                ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.GetString5783, ImportModule.RecordValues(ImportModule.TitleIndex))
                If result.Trim = StringTable.EmptyText Then
                    result &= ReportHelpers.OutputBuffer.Substring(0, ReportHelpers.OutputBuffer.IndexOf(StringTable.GetCachedString7872))
                Else
                    result += StringTable.CachedText1528 & ReportHelpers.DefaultSlot & StringTable.CachedText1528 & ReportHelpers.OutputBuffer.Substring(ReportHelpers.OutputBuffer.IndexOf(StringTable.GetCachedString7949) + 6, ReportHelpers.OutputBuffer.IndexOf(StringTable.GetCachedString7872) - ReportHelpers.OutputBuffer.IndexOf(StringTable.GetCachedString7949) - 6)
                End If
                departmentText = DataHelpers.QueryScalar(DataHelpers.DataConnection.connectionString, StringTable.CachedText1527 & DataHelpers.Db.Reader(StringTable.CachedString784), True)
                fields.Add(New Object() {StringTable.CachedText1514, DataHelpers.SettingsStore(DataHelpers.HeaderLine1Index)})
                fields.Add(New Object() {StringTable.GetString5760, DataHelpers.SettingsStore(DataHelpers.HeaderLine2Index)})
                fields.Add(New Object() {StringTable.GetString5761, DataHelpers.SettingsStore(DataHelpers.HeaderLine3Index)})
                addressText = StringTable.EmptyText
                contactText = StringTable.EmptyText
                If DataHelpers.SettingsStore(DataHelpers.ContactItem1Index) <> StringTable.EmptyText Then
                    contactText += IIf(contactText <> StringTable.EmptyText, StringTable.GetString1076, StringTable.EmptyText) & StringTable.GetCachedString7951 & StringTable.GetCachedString7952 & DataHelpers.SettingsStore(DataHelpers.ContactItem1Index) & StringTable.GetCachedString7953
                End If
                If DataHelpers.SettingsStore(DataHelpers.ContactItem2Index) <> StringTable.EmptyText Then
                    contactText += IIf(contactText <> StringTable.EmptyText, StringTable.GetString1076, StringTable.EmptyText) & ReportHelpers.Indent(0) & ReportHelpers.Indent(0) & StringTable.GetCachedString7955 & StringTable.GetCachedString7952 & DataHelpers.SettingsStore(DataHelpers.ContactItem2Index) & StringTable.GetCachedString7953
                End If
                If DataHelpers.SettingsStore(DataHelpers.ContactItem3Index) <> StringTable.EmptyText Then
                    contactText += IIf(contactText <> StringTable.EmptyText, StringTable.GetString1076, StringTable.EmptyText) & ReportHelpers.Indent(0) & ReportHelpers.Indent(0) & StringTable.GetCachedString7969 & StringTable.GetCachedString7952 & DataHelpers.SettingsStore(DataHelpers.ContactItem3Index) & StringTable.GetCachedString7953
                End If
                If DataHelpers.SettingsStore(DataHelpers.ContactItem4Index) <> StringTable.EmptyText Then
                    contactText += IIf(contactText <> StringTable.EmptyText, StringTable.GetString1076, StringTable.EmptyText) & ReportHelpers.Indent(0) & ReportHelpers.Indent(0) & StringTable.StringAt20503 & StringTable.GetCachedString7952 & DataHelpers.SettingsStore(DataHelpers.ContactItem4Index) & StringTable.GetCachedString7953
                End If
                If DataHelpers.SettingsStore(DataHelpers.ContactItem5Index) <> StringTable.EmptyText Then
                    contactText += IIf(contactText <> StringTable.EmptyText, StringTable.GetString1076, StringTable.EmptyText) & ReportHelpers.Indent(0) & ReportHelpers.Indent(0) & StringTable.GetCachedString7973 & StringTable.GetCachedString7952 & DataHelpers.SettingsStore(DataHelpers.ContactItem5Index) & StringTable.GetCachedString7953
                End If
                addressText = StringTable.GetCachedString7952 & DataHelpers.SettingsStore(DataHelpers.AddressPart1Index) & IIf(DataHelpers.SettingsStore(DataHelpers.AddressPart1Index) <> StringTable.EmptyText, StringTable.GetString5772, StringTable.EmptyText) & DataHelpers.SettingsStore(DataHelpers.AddressPart2Index)
                addressText += IIf(DataHelpers.SettingsStore(DataHelpers.AddressPart1Index) <> StringTable.EmptyText Or DataHelpers.SettingsStore(DataHelpers.AddressPart2Index) <> StringTable.EmptyText, StringTable.BreakText, StringTable.EmptyText) & DataHelpers.SettingsStore(DataHelpers.AddressPart3Index) & IIf(DataHelpers.SettingsStore(DataHelpers.AddressPart3Index) <> StringTable.EmptyText, StringTable.GetString5772, StringTable.EmptyText) & DataHelpers.SettingsStore(DataHelpers.AddressPart4Index) & IIf(DataHelpers.SettingsStore(DataHelpers.AddressPart5Index) <> StringTable.EmptyText, StringTable.GetCachedString7956, StringTable.EmptyText) & DataHelpers.SettingsStore(DataHelpers.AddressPart5Index) & StringTable.GetCachedString7953
                addressText += IIf(contactText.Trim <> StringTable.EmptyText, StringTable.BreakText + contactText, StringTable.EmptyText)
                fields.Add(New Object() {StringTable.GetString5770, addressText})
                personText = StringTable.EmptyText
                Try
                    If DataHelpers.DataConnection.Reader(StringTable.ContactColumn1).ToString.Trim <> StringTable.EmptyText And DataHelpers.DataConnection.Reader(StringTable.GetStringSlot2418).ToString.Trim <> StringTable.EmptyText And (DataHelpers.DataConnection.Reader(StringTable.ContactColumn1).ToString.Trim + DataHelpers.DataConnection.Reader(StringTable.GetStringSlot2418).ToString.Trim).Length > 45 Then
                        personText = DataHelpers.DataConnection.Reader(StringTable.ContactColumn1).ToString.Trim & IIf(DataHelpers.DataConnection.Reader(StringTable.ContactColumn1).ToString.Trim <> StringTable.EmptyText, StringTable.BreakText, StringTable.EmptyText) & DataHelpers.DataConnection.Reader(StringTable.GetStringSlot2418).ToString.Trim
                    Else
                        personText = DataHelpers.DataConnection.Reader(StringTable.ContactColumn1).ToString.Trim & IIf(DataHelpers.DataConnection.Reader(StringTable.ContactColumn1).ToString.Trim <> StringTable.EmptyText, StringTable.GetString5772, StringTable.EmptyText) & DataHelpers.DataConnection.Reader(StringTable.GetStringSlot2418).ToString.Trim
                    End If
                Catch
                    personText = DataHelpers.DataConnection.Reader(StringTable.ContactColumn1).ToString.Trim & IIf(DataHelpers.DataConnection.Reader(StringTable.ContactColumn1).ToString.Trim <> StringTable.EmptyText, StringTable.GetString5772, StringTable.EmptyText) & DataHelpers.DataConnection.Reader(StringTable.GetStringSlot2418).ToString.Trim
                End Try
                personText += IIf(personText <> StringTable.EmptyText, StringTable.JoinText, StringTable.EmptyText) & DataHelpers.DataConnection.Reader(StringTable.GetStringSlot2419) & IIf(DataHelpers.DataConnection.Reader(StringTable.GetStringSlot2419).ToString.Trim <> StringTable.EmptyText, StringTable.GetString5772, StringTable.EmptyText) & DataHelpers.DataConnection.Reader(StringTable.ContactColumn2).ToString.Trim
                personText += IIf(personText <> StringTable.EmptyText, StringTable.JoinText, StringTable.EmptyText) & DataHelpers.DataConnection.Reader(StringTable.ContactColumn3) & IIf(DataHelpers.DataConnection.Reader(StringTable.ContactColumn4).ToString <> StringTable.EmptyText, StringTable.GetCachedString7956, StringTable.EmptyText) & DataHelpers.DataConnection.Reader(StringTable.ContactColumn4)
                If My.Forms.MainForm.DocumentTypeCombo.SelectedIndex = 10 Or My.Forms.MainForm.DocumentTypeCombo.SelectedIndex = 11 Then
                    personText += ReportHelpers.Indent(3) & DataHelpers.DataConnection.Reader(StringTable.ContactColumn5).ToString & IIf(DataHelpers.DataConnection.Reader(StringTable.ContactColumn5).ToString.Trim = StringTable.EmptyText, StringTable.EmptyText, StringTable.ContactPrefix & DataHelpers.LookupValue(DataHelpers.DataConnection.Reader(StringTable.ContactColumn5)) & StringTable.CloseText)
                Else
                    personText += IIf(personText <> StringTable.EmptyText, StringTable.JoinText, StringTable.EmptyText) & DataHelpers.DataConnection.Reader(StringTable.ContactColumn5).ToString & IIf(DataHelpers.DataConnection.Reader(StringTable.ContactColumn5).ToString.Trim = StringTable.EmptyText, StringTable.EmptyText, StringTable.ContactPrefix & DataHelpers.LookupValue(DataHelpers.DataConnection.Reader(StringTable.ContactColumn5)) & StringTable.CloseText)
                End If
                fields.Add(New Object() {StringTable.TemplateKey01, departmentText})
                fields.Add(New Object() {StringTable.GetString5776, DataHelpers.DataConnection.Reader(StringTable.GetStringSlot2415)})
                fields.Add(New Object() {StringTable.GetString5777, personText})
                fields.Add(New Object() {StringTable.TemplateKey02, DataHelpers.Db.Reader(StringTable.LocalizedText7596)})
                fields.Add(New Object() {StringTable.TemplateKey03, DataHelpers.Db.Reader(StringTable.LocalizedText7597)})
                fields.Add(New Object() {StringTable.TemplateKey04, IIf(Val(DataHelpers.Db.Reader(StringTable.LocalizedText7598).ToString) > 0, DataHelpers.Db.Reader(StringTable.LocalizedText7598).ToString, StringTable.EmptyText)})
                fields.Add(New Object() {StringTable.TemplateKey05, Me.GetStartDate.SetDateInShowFormat(DataHelpers.Db.Reader(StringTable.DateColumn), True)})
                fields.Add(New Object() {StringTable.TemplateKey06, DataHelpers.Db.Reader(StringTable.GetStringSlot2417) & IIf(DataHelpers.Db.Reader(StringTable.GetStringSlot2417).ToString.Trim = StringTable.EmptyText, StringTable.EmptyText, StringTable.CodePrefix & DataHelpers.LookupValue(DataHelpers.Db.Reader(StringTable.GetStringSlot2417)) & StringTable.CloseText)})
                fields.Add(New Object() {StringTable.GetCachedString8136, DataHelpers.Db.Reader(StringTable.CachedText1306)})
                fields.Add(New Object() {StringTable.GetCachedString8137, Me.GetStartDate.SetDateInShowFormat(DataHelpers.Db.Reader(StringTable.DateColumn), True)})
                fields.Add(New Object() {StringTable.GetString5786, DataHelpers.Db.Reader(StringTable.StringAt7235)})
                fields.Add(New Object() {StringTable.GetString5787, Me.GetEndDate.SetDateInShowFormat(DataHelpers.Db.Reader(StringTable.Text6784), True)})
                fields.Add(New Object() {StringTable.TemplateKey06, DataHelpers.Db.Reader(StringTable.GetStringSlot2417) & IIf(DataHelpers.Db.Reader(StringTable.GetStringSlot2417).ToString.Trim = StringTable.EmptyText, StringTable.EmptyText, StringTable.CodePrefix & DataHelpers.LookupValue(DataHelpers.Db.Reader(StringTable.GetStringSlot2417)) & StringTable.CloseText)})
                fields.Add(New Object() {StringTable.GetCachedString7993, IIf(ImportModule.RecordValues(ImportModule.Caption1Index) = StringTable.EmptyText, StringTable.GetString5840, ImportModule.RecordValues(ImportModule.Caption1Index))})
                fields.Add(New Object() {StringTable.GetCachedString7994, IIf(ImportModule.RecordValues(ImportModule.Caption2Index) = StringTable.EmptyText, StringTable.GetCachedString7995, ImportModule.RecordValues(ImportModule.Caption2Index))})
                fields.Add(New Object() {StringTable.GetCachedString7996, IIf(ImportModule.RecordValues(ImportModule.Caption3Index) = StringTable.EmptyText, StringTable.CachedString5306, ImportModule.RecordValues(ImportModule.Caption3Index))})
                fields.Add(New Object() {StringTable.GetCachedString7979, IIf(ImportModule.RecordValues(ImportModule.Caption4Index) = StringTable.EmptyText, StringTable.GetCachedString7980, ImportModule.RecordValues(ImportModule.Caption4Index))})
                fields.Add(New Object() {StringTable.GetCachedString7983, IIf(ImportModule.RecordValues(ImportModule.Caption5Index) = StringTable.EmptyText, StringTable.GetCachedString7984, ImportModule.RecordValues(ImportModule.Caption5Index))})
                fields.Add(New Object() {StringTable.GetCachedString7985, IIf(ImportModule.RecordValues(ImportModule.Caption6Index) = StringTable.EmptyText, StringTable.GetCachedString7986, ImportModule.RecordValues(ImportModule.Caption6Index))})
                fields.Add(New Object() {StringTable.GetCachedString7987, ImportModule.RecordValues(ImportModule.Caption7Index)})
                Dim sumA As Double = 0, sumB As Double = 0
                fields.Add(New Object() {StringTable.GetCachedString7997, IIf(ImportModule.RecordValues(ImportModule.ShowColumn1Index) = StringTable.GetString1102 And ImportModule.RecordValues(ImportModule.ShowColumn2Index) = StringTable.GetString1018, ImportModule.RecordValues(ImportModule.Caption8Index), ImportModule.RecordValues(ImportModule.Caption9Index))})
                fields.Add(New Object() {StringTable.GetCachedString7998, ImportModule.RecordValues(ImportModule.Caption8Index)})
                cellWidth = 562
                spanCount = 3
                Dim char1, char2, char3, forwardText, reverseText As String
                If ImportModule.RecordValues(ImportModule.StampCodeIndex) <> StringTable.EmptyText Then
                    char1 = Mid(ImportModule.RecordValues(ImportModule.StampCodeIndex), 1, 1)
                    char2 = Mid(ImportModule.RecordValues(ImportModule.StampCodeIndex), 2, 1)
                    char3 = Mid(ImportModule.RecordValues(ImportModule.StampCodeIndex), 3, 1)
                    forwardText = IIf(char1.Trim = StringTable.EmptyText, StringTable.EmptyText, StringTable.GetCachedString7940 + char1 + StringTable.GetString5209) & IIf(char2.Trim = StringTable.EmptyText, StringTable.EmptyText, StringTable.GetCachedString7940 + char2 + StringTable.GetString5209) & IIf(char3.Trim = StringTable.EmptyText, StringTable.EmptyText, StringTable.GetCachedString7940 + char3 + StringTable.GetString5209)
                    reverseText = IIf(char3.Trim = StringTable.EmptyText, StringTable.EmptyText, StringTable.GetCachedString7941 + char3 + StringTable.GetString5209) & IIf(char2.Trim = StringTable.EmptyText, StringTable.EmptyText, StringTable.GetCachedString7941 + char2 + StringTable.GetString5209) & IIf(char1.Trim = StringTable.EmptyText, StringTable.EmptyText, StringTable.GetCachedString7941 + char1 + StringTable.GetString5209)
                    ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.GetCachedString7942, StringTable.GetCachedString7943 & ImportModule.RecordValues(ImportModule.StampTextIndex) & StringTable.GetCachedString7944 & ImportModule.RecordValues(ImportModule.StampSubTextIndex) & StringTable.GetCachedString7945 & forwardText & StringTable.CachedText1514 & reverseText & StringTable.GetCachedString7946)
                Else
                    If ImportModule.RecordValues(ImportModule.StampTextIndex) <> StringTable.EmptyText Then
                        ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer.Replace(StringTable.GetCachedString7942, StringTable.GetCachedString7943 & ImportModule.RecordValues(ImportModule.StampTextIndex) & StringTable.GetCachedString7947 & ImportModule.RecordValues(ImportModule.StampSubTextIndex) & StringTable.GetCachedString7948)
                    End If
                End If
                Dim noteText, noteName As String
                If ImportModule.RecordValues(ImportModule.ShowNoteIndex) <> StringTable.GetString1018 Then
                    parts = DataHelpers.SplitAtMarkers(StringTable.TemplateKey07, StringTable.TemplateKey08, result)
                    If Not IsNothing(parts(1)) Then
                        result = parts(2) & parts(3)
                    End If
                Else
                    noteText = DataHelpers.Db.Reader(StringTable.StringAt6469).ToString
                    If noteText.Trim <> StringTable.EmptyText Then
                        noteName = DataHelpers.QueryScalar(DataHelpers.DataConnection.connectionString, StringTable.CachedText1527 & DataHelpers.Db.Reader(StringTable.StringAt6494), True)
                        If noteName <> StringTable.EmptyText Then
                            noteText = noteText & ReportHelpers.Indent(5) & StringTable.NoteLabel & noteName & StringTable.CloseText
                        End If
                    End If
                    fields.Add(New Object() {StringTable.TemplateKey09, noteText})
                End If
                fields.Add(New Object() {StringTable.TemplateKey10, IIf(ImportModule.RecordValues(ImportModule.Caption10Index) = StringTable.EmptyText, StringTable.GetString837, ImportModule.RecordValues(ImportModule.Caption10Index))})
                Try
                    If DataHelpers.Db.Reader(StringTable.StringAt20480) <> StringTable.GetString1018 Then
                        addressText = DataHelpers.Db.Reader(StringTable.StringAt20475).ToString.Trim & IIf(DataHelpers.Db.Reader(StringTable.StringAt20475).ToString.Trim <> StringTable.EmptyText, StringTable.GetString5772, StringTable.EmptyText) & DataHelpers.Db.Reader(StringTable.StringAt20476).ToString.Trim
                        addressText += IIf(DataHelpers.Db.Reader(StringTable.StringAt20475).ToString.Trim <> StringTable.EmptyText Or DataHelpers.Db.Reader(StringTable.StringAt20476).ToString.Trim <> StringTable.EmptyText, StringTable.BreakText, StringTable.EmptyText) & DataHelpers.Db.Reader(StringTable.StringAt20477).ToString.Trim &
                            IIf(DataHelpers.Db.Reader(StringTable.StringAt20477).ToString.Trim <> StringTable.EmptyText And DataHelpers.Db.Reader(StringTable.StringAt20478).ToString.Trim <> StringTable.EmptyText, StringTable.GetString5772, StringTable.EmptyText) & DataHelpers.Db.Reader(StringTable.StringAt20478).ToString.Trim &
                            IIf(DataHelpers.Db.Reader(StringTable.StringAt20478).ToString.Trim <> StringTable.EmptyText, StringTable.BreakText, StringTable.EmptyText) & DataHelpers.Db.Reader(StringTable.Text15946).ToString.Trim &
                            IIf(DataHelpers.Db.Reader(StringTable.Text15933).ToString.Trim <> StringTable.EmptyText, StringTable.GetCachedString7956, StringTable.EmptyText) & DataHelpers.Db.Reader(StringTable.Text15933).ToString.Trim
                        addressText += IIf(DataHelpers.Db.Reader(StringTable.CachedString5494).ToString.Trim <> StringTable.EmptyText, StringTable.GetString1155, StringTable.EmptyText) & DataHelpers.Db.Reader(StringTable.CachedString5494).ToString.Trim
                        addressText += IIf(addressText.Trim <> StringTable.EmptyText And DataHelpers.Db.Reader(StringTable.StringAt20479).ToString.Trim <> StringTable.EmptyText, StringTable.StringAt20504 + DataHelpers.Db.Reader(StringTable.StringAt20479).ToString.Trim, StringTable.EmptyText)

                        fields.Add(New Object() {StringTable.StringAt20505, DataHelpers.Db.Reader(StringTable.StringAt6439).ToString.Trim})
                        fields.Add(New Object() {StringTable.StringAt20506, addressText})
                        fields.Add(New Object() {StringTable.StringAt20507, DataHelpers.Db.Reader(StringTable.LocalizedText7613).ToString.Trim})
                    Else
                        fields.Add(New Object() {StringTable.StringAt20505, DataHelpers.DataConnection.Reader(StringTable.GetStringSlot2415)})
                        fields.Add(New Object() {StringTable.StringAt20506, personText})
                        fields.Add(New Object() {StringTable.StringAt20507, departmentText})
                    End If
                Catch : End Try

                If IsDirty = False Then
                    If ImportModule.RecordValues(ImportModule.LogoChoiceIndex) > 0 Then
                        fields.Add(New Object() {StringTable.GetCachedString8037, IIf(ImportModule.RecordValues(ImportModule.LogoChoiceIndex) = 1, DataHelpers.TemplateFolder + StringTable.GetCachedString8038, IIf(ImportModule.RecordValues(ImportModule.LogoChoiceIndex) = 2, DataHelpers.TemplateFolder + StringTable.GetCachedString8039, IIf(ImportModule.RecordValues(ImportModule.LogoChoiceIndex) = 3, DataHelpers.TemplateFolder + StringTable.GetCachedString8040, ImportModule.RecordValues(ImportModule.LogoPathIndex))))})
                    Else
                        Try
                            cellWidth += 64 : spanCount -= 1
                            parts = DataHelpers.SplitAtMarkers(StringTable.GetCachedString8041, StringTable.GetCachedString8042, result)
                            If Not IsNothing(parts(1)) Then
                                result = parts(2) & parts(3)
                            End If
                        Catch : End Try
                    End If
                    Try
                        If My.Computer.FileSystem.FileExists(ImportModule.RecordValues(ImportModule.SignaturePathIndex)) Then
                            fields.Add(New Object() {StringTable.GetCachedString8043, ImportModule.RecordValues(ImportModule.SignaturePathIndex)})
                        Else
                            cellWidth += 64 : spanCount -= 1
                            parts = DataHelpers.SplitAtMarkers(StringTable.GetCachedString8044, StringTable.GetCachedString8045, result)
                            If Not IsNothing(parts(1)) Then
                                result = parts(2) & parts(3)
                            End If
                        End If
                        parts = DataHelpers.SplitAtMarkers(StringTable.GetCachedString8046, StringTable.GetCachedString8047, result)
                        If Not IsNothing(parts(1)) Then
                            parts(1) = CallByName(parts(1), StringTable.MemberNameText, CallType.Method, StringTable.GetCachedString8048, StringTable.GetCachedString8049)
                            parts(1) = CallByName(parts(1), StringTable.MemberNameText, CallType.Method, StringTable.GetCachedString8050, StringTable.GetCachedString8051)
                            If spanCount > 1 Then
                                parts(1) = CallByName(parts(1), StringTable.MemberNameText, CallType.Method, StringTable.GetCachedString8052, StringTable.GetCachedString8053 & spanCount & StringTable.LazyString1976)
                            Else
                                parts(1) = CallByName(parts(1), StringTable.MemberNameText, CallType.Method, StringTable.GetCachedString8052, StringTable.EmptyText)
                            End If
                            parts(1) = CallByName(parts(1), StringTable.MemberNameText, CallType.Method, StringTable.GetCachedString8054, StringTable.GetCachedString8055 & cellWidth & StringTable.LazyString1976)
                            result = parts(2) & parts(1) & parts(3)
                            result = result.Replace(StringTable.GetCachedString8056, parts(1))
                        End If
                    Catch : End Try
                Else
                    parts = DataHelpers.SplitAtMarkers(StringTable.GetCachedString8046, StringTable.GetCachedString8047, result)
                    result = parts(2) & parts(1) & parts(3)
                    result = result.Replace(StringTable.GetCachedString8056, parts(1))
                End If
                If ImportModule.RecordValues(ImportModule.OptionFlagIndex) = StringTable.GetString1018 And ImportModule.RecordValues(ImportModule.PaddingLinesIndex) = 0 Then
                    If ImportModule.RecordValues(ImportModule.PaddingLinesIndex) = 0 Then
                        parts = DataHelpers.SplitAtMarkers(StringTable.GetCachedString8066, StringTable.GetCachedString8067, result)
                        If Not IsNothing(parts(1)) Then
                            result = parts(2) & parts(3)
                        End If
                    End If
                Else
                    parts = DataHelpers.SplitAtMarkers(StringTable.GetCachedString8072, StringTable.GetCachedString8073, result)
                    If Not IsNothing(parts(1)) Then
                        result = parts(2) & parts(3)
                    End If
                End If
                docKind = Me._documentKind
                recordId = DataHelpers.Db.Reader(StringTable.IdColumn)
                maxDecimals = 0 : decimals = 0 : qtyText = StringTable.EmptyText : priceDecimals = 0 : specText = StringTable.EmptyText : descText = StringTable.EmptyText
                detailCommand = New OleDb.OleDbCommand(StringTable.DetailQueryStart & docKind & StringTable.DetailQueryMiddle & recordId & StringTable.CachedText1495, DataHelpers.Db.connectionString)
                detailReader = detailCommand.ExecuteReader
                Dim extraNote, valueA, valueB, extras As String
                Do While detailReader.Read
                    Try
                        decimals = DataHelpers.QueryScalar(DataHelpers.DataConnection.connectionString, StringTable.GetString8695 & detailReader(StringTable.GetStringSlot2440), False)
                        If maxDecimals < decimals Then maxDecimals = decimals
                        If decimals > 0 Then
                            qtyText = ReportHelpers.FormatNumberValue(detailReader(StringTable.GetStringSlot2452), StringTable.DecimalFormatPrefix + DataHelpers.RepeatText(StringTable.CachedText1466, maxDecimals))
                        Else
                            qtyText = ReportHelpers.FormatNumberValue(detailReader(StringTable.GetStringSlot2452), StringTable.NumberFormat)
                        End If
                        priceDecimals = DataHelpers.QueryScalar(DataHelpers.DataConnection.connectionString, StringTable.GetString8696 & detailReader(StringTable.GetStringSlot2440), False)
                        extraNote = StringTable.EmptyText
                        If My.Forms.MainForm.IncludeNotesCheck.Checked Then
                            extraNote = DataHelpers.QueryScalar(DataHelpers.DataConnection.connectionString, StringTable.NoteQueryStart & detailReader(StringTable.GetStringSlot2440) & StringTable.NoteQueryEnd, True)
                        End If
                        specText = detailReader(StringTable.CachedString767).ToString.Replace(StringTable.RawBreakText, StringTable.BreakText).Trim
                        descText = detailReader(StringTable.GetStringSlot2446).ToString.Replace(StringTable.CachedText1528, StringTable.BreakText) & IIf(specText.Trim = StringTable.EmptyText Or specText.Trim = StringTable.CachedText1528, StringTable.EmptyText, StringTable.BreakText + specText.Replace(StringTable.CachedText1528, StringTable.BreakText))
                        Try
                            If ImportModule.RecordValues(ImportModule.SwapOrderIndex) = StringTable.GetString1018 And specText <> StringTable.EmptyText Then
                                descText = specText.Replace(StringTable.CachedText1528, StringTable.BreakText) & IIf(specText.Trim = StringTable.EmptyText Or specText.Trim = StringTable.CachedText1528, StringTable.EmptyText, StringTable.BreakText) & detailReader(StringTable.GetStringSlot2446).ToString.Trim.Replace(StringTable.CachedText1528, StringTable.BreakText)
                            End If
                        Catch : End Try
                        Try
                            extras = StringTable.EmptyText
                            If ImportModule.RecordValues(ImportModule.ExtraLabel1Index) <> StringTable.EmptyText And detailReader(StringTable.GetCachedString7819).ToString.Trim <> StringTable.EmptyText Then
                                extras += ImportModule.RecordValues(ImportModule.ExtraLabel1Index) & StringTable.CachedText1521 & detailReader(StringTable.GetCachedString7819) & StringTable.GetString1155
                            End If
                            If ImportModule.RecordValues(ImportModule.ExtraLabel2Index) <> StringTable.EmptyText And detailReader(StringTable.GetCachedString7820).ToString.Trim <> StringTable.EmptyText Then
                                extras += IIf(extras.Trim <> StringTable.EmptyText, StringTable.BreakText, StringTable.EmptyText) + ImportModule.RecordValues(ImportModule.ExtraLabel2Index) & StringTable.CachedText1521 & detailReader(StringTable.GetCachedString7820)
                            End If
                            If ImportModule.RecordValues(ImportModule.ExtraLabel3Index) <> StringTable.EmptyText And detailReader(StringTable.GetCachedString7843).ToString.Trim <> StringTable.EmptyText Then
                                extras += IIf(extras.Trim <> StringTable.EmptyText, StringTable.BreakText, StringTable.EmptyText) + ImportModule.RecordValues(ImportModule.ExtraLabel3Index) & StringTable.CachedText1521 & detailReader(StringTable.GetCachedString7843)
                            End If
                            If ImportModule.RecordValues(ImportModule.ExtraLabel4Index) <> StringTable.EmptyText And detailReader(StringTable.GetCachedString7844).ToString.Trim <> StringTable.EmptyText Then
                                extras += IIf(extras.Trim <> StringTable.EmptyText, StringTable.BreakText, StringTable.EmptyText) + ImportModule.RecordValues(ImportModule.ExtraLabel4Index) & StringTable.CachedText1521 & detailReader(StringTable.GetCachedString7844)
                            End If
                            If ImportModule.RecordValues(ImportModule.ExtraLabel5Index) <> StringTable.EmptyText And detailReader(StringTable.GetCachedString7845).ToString.Trim <> StringTable.EmptyText Then
                                extras += IIf(extras.Trim <> StringTable.EmptyText, StringTable.BreakText, StringTable.EmptyText) + ImportModule.RecordValues(ImportModule.ExtraLabel5Index) & StringTable.CachedText1521 & detailReader(StringTable.GetCachedString7845)
                            End If
                            If ImportModule.RecordValues(ImportModule.ExtraLabel6Index) <> StringTable.EmptyText And detailReader(StringTable.GetCachedString7846).ToString.Trim <> StringTable.EmptyText Then
                                extras += IIf(extras.Trim <> StringTable.EmptyText, StringTable.BreakText, StringTable.EmptyText) + ImportModule.RecordValues(ImportModule.ExtraLabel6Index) & StringTable.CachedText1521 & detailReader(StringTable.GetCachedString7846)
                            End If
                            If ImportModule.RecordValues(ImportModule.ExtraLabel7Index) <> StringTable.EmptyText And detailReader(StringTable.GetCachedString7847).ToString.Trim <> StringTable.EmptyText Then
                                extras += IIf(extras.Trim <> StringTable.EmptyText, StringTable.BreakText, StringTable.EmptyText) + ImportModule.RecordValues(ImportModule.ExtraLabel7Index) & StringTable.CachedText1521 & detailReader(StringTable.GetCachedString7847)
                            End If
                            If ImportModule.RecordValues(ImportModule.ExtraLabel8Index) <> StringTable.EmptyText And detailReader(StringTable.GetCachedString7848).ToString.Trim <> StringTable.EmptyText Then
                                extras += IIf(extras.Trim <> StringTable.EmptyText, StringTable.BreakText, StringTable.EmptyText) + ImportModule.RecordValues(ImportModule.ExtraLabel8Index) & StringTable.CachedText1521 & detailReader(StringTable.GetCachedString7848)
                            End If
                            If ImportModule.RecordValues(ImportModule.ExtraLabel9Index) <> StringTable.EmptyText And Val(detailReader(StringTable.GetCachedString7849).ToString.Trim) <> 0 Then
                                extras += IIf(extras.Trim <> StringTable.EmptyText, StringTable.BreakText, StringTable.EmptyText) + ImportModule.RecordValues(ImportModule.ExtraLabel9Index) & StringTable.CachedText1521 & detailReader(StringTable.GetCachedString7849)
                            End If
                            If ImportModule.RecordValues(ImportModule.ExtraLabel10Index) <> StringTable.EmptyText And Val(detailReader(StringTable.GetCachedString7850).ToString.Trim) <> 0 Then
                                extras += IIf(extras.Trim <> StringTable.EmptyText, StringTable.BreakText, StringTable.EmptyText) + ImportModule.RecordValues(ImportModule.ExtraLabel10Index) & StringTable.CachedText1521 & detailReader(StringTable.GetCachedString7850)
                            End If
                            If ImportModule.RecordValues(ImportModule.ExtraLabel11Index) <> StringTable.EmptyText And Val(detailReader(StringTable.GetCachedString7851).ToString.Trim) <> 0 Then
                                extras += IIf(extras.Trim <> StringTable.EmptyText, StringTable.BreakText, StringTable.EmptyText) + ImportModule.RecordValues(ImportModule.ExtraLabel11Index) & StringTable.CachedText1521 & detailReader(StringTable.GetCachedString7851)
                            End If
                            If ImportModule.RecordValues(ImportModule.ExtraLabel12Index) <> StringTable.EmptyText And Val(detailReader(StringTable.GetCachedString7852).ToString.Trim) <> 0 Then
                                extras += IIf(extras.Trim <> StringTable.EmptyText, StringTable.BreakText, StringTable.EmptyText) + ImportModule.RecordValues(ImportModule.ExtraLabel12Index) & StringTable.CachedText1521 & detailReader(StringTable.GetCachedString7852)
                            End If
                            If ImportModule.RecordValues(ImportModule.ExtraLabel13Index) <> StringTable.EmptyText And Not ToolModule.IsBlankDate(detailReader(StringTable.StringAt7105).ToString.Trim, False) Then
                                extras += IIf(extras.Trim <> StringTable.EmptyText, StringTable.BreakText, StringTable.EmptyText) + ImportModule.RecordValues(ImportModule.ExtraLabel13Index) & StringTable.CachedText1521 & ToolModule.SetDateInShowFormat(detailReader(StringTable.StringAt7105))
                            End If
                            If ImportModule.RecordValues(ImportModule.ExtraLabel14Index) <> StringTable.EmptyText And Not ToolModule.IsBlankDate(detailReader(StringTable.StringAt7108).ToString.Trim, False) Then
                                extras += IIf(extras.Trim <> StringTable.EmptyText, StringTable.BreakText, StringTable.EmptyText) + ImportModule.RecordValues(ImportModule.ExtraLabel14Index) & StringTable.CachedText1521 & ToolModule.SetDateInShowFormat(detailReader(StringTable.StringAt7108))
                            End If

                            If extras.Trim <> StringTable.EmptyText Or specText.Trim <> StringTable.CachedText1528 Then
                                descText += IIf(descText.Trim = StringTable.EmptyText, StringTable.EmptyText, StringTable.JoinText) + extras.Replace(StringTable.CachedText1528, StringTable.BreakText)
                            End If
                        Catch
                        End Try
                        valueA = IIf(ImportModule.RecordValues(ImportModule.ShowColumn1Index) = StringTable.GetString1018, detailReader(StringTable.DetailColumn1).ToString.Trim, StringTable.EmptyText)
                        valueB = IIf(ImportModule.RecordValues(ImportModule.ShowColumn2Index) = StringTable.GetString1018, detailReader(StringTable.DetailColumn2).ToString.Trim, StringTable.EmptyText)
                        rows.Add(New Object() {lineNo & StringTable.CachedText1457, descText & IIf(extraNote.Trim <> StringTable.EmptyText, StringTable.BreakText + extraNote, StringTable.EmptyText), qtyText,
                            detailReader(StringTable.GetString8697).ToString.Trim, ReportHelpers.FormatNumberValue(detailReader(StringTable.CachedText6073), StringTable.PriceFormatPrefix + DataHelpers.RepeatText(StringTable.CachedText1466, priceDecimals)), ReportHelpers.FormatNumberValue(detailReader(StringTable.GetStringSlot2463), StringTable.CachedString18220), detailReader(StringTable.DetailColumn3).ToString.Trim, valueA, valueB})
                        If ImportModule.RecordValues(ImportModule.SumColumn1Index) = StringTable.GetString1018 And IsNumeric(valueA) Then
                            sumA += Val(valueA)
                        End If
                        If ImportModule.RecordValues(ImportModule.SumColumn2Index) = StringTable.GetString1018 And IsNumeric(valueB) Then
                            sumB += Val(valueB)
                        End If
                        total += detailReader(StringTable.GetStringSlot2452)
                        lineNo += 1
                    Catch : End Try
                Loop
                DataHelpers.CloseResources(detailCommand, detailReader, Nothing)

                blankRows = 20 - rows.Count
                If Me.FirstCheckBox.Checked Then
                    blankRows = 7
                    parts = DataHelpers.SplitAtMarkers(StringTable.GetString8734, StringTable.GetString8735, result)
                    If Not IsNothing(parts(1)) Then
                        result = parts(2) & parts(3)
                    End If
                    parts = DataHelpers.SplitAtMarkers(StringTable.GetString8718, StringTable.GetString8719, result)
                    If Not IsNothing(parts(1)) Then
                        result = parts(2) & parts(3)
                    End If
                    If Me.SecondCheckBox.Checked Then
                        If ImportModule.RecordValues(ImportModule.LayoutModeIndex) = 1 Then
                            parts = DataHelpers.SplitAtMarkers(StringTable.GetString8698, StringTable.GetString8699, result)
                            If Not IsNothing(parts(1)) Then
                                result = parts(2) & parts(3)
                            End If
                            parts = DataHelpers.SplitAtMarkers(StringTable.GetString8700, StringTable.GetString8701, result)
                            If Not IsNothing(parts(1)) Then
                                result = parts(2) & parts(3)
                            End If
                            parts = DataHelpers.SplitAtMarkers(StringTable.GetString8702, StringTable.GetString8703, result)
                            If Not IsNothing(parts(1)) Then
                                result = parts(2) & parts(3)
                            End If
                            parts = DataHelpers.SplitAtMarkers(StringTable.GetString8714, StringTable.GetString8715, result)
                            If Not IsNothing(parts(1)) Then
                                result = parts(2) & parts(3)
                            End If
                            parts = DataHelpers.SplitAtMarkers(StringTable.GetString8716, StringTable.GetString8717, result)
                            If Not IsNothing(parts(1)) Then
                                result = parts(2) & parts(3)
                            End If
                            If ImportModule.RecordValues(ImportModule.ShowColumn1Index) = StringTable.GetString1018 And ImportModule.RecordValues(ImportModule.ShowColumn2Index) = StringTable.GetString1018 Then
                                parts = DataHelpers.SplitAtMarkers(StringTable.GetString8704, StringTable.GetString8705, result)
                                If Not IsNothing(parts(1)) Then
                                    result = parts(2) & parts(3)
                                End If
                                parts = DataHelpers.SplitAtMarkers(StringTable.GetString8706, StringTable.GetString8707, result)
                                If Not IsNothing(parts(1)) Then
                                    result = parts(2) & parts(3)
                                End If
                            Else
                                parts = DataHelpers.SplitAtMarkers(StringTable.GetString8708, StringTable.GetString8709, result)
                                If Not IsNothing(parts(1)) Then
                                    result = parts(2) & parts(3)
                                End If
                                If ImportModule.RecordValues(ImportModule.ShowColumn1Index) = StringTable.GetString1018 Or ImportModule.RecordValues(ImportModule.ShowColumn2Index) = StringTable.GetString1018 Then
                                    parts = DataHelpers.SplitAtMarkers(StringTable.GetString8704, StringTable.GetString8705, result)
                                    If Not IsNothing(parts(1)) Then
                                        result = parts(2) & parts(3)
                                    End If
                                Else
                                    parts = DataHelpers.SplitAtMarkers(StringTable.GetString8706, StringTable.GetString8707, result)
                                    If Not IsNothing(parts(1)) Then
                                        result = parts(2) & parts(3)
                                    End If
                                End If
                            End If
                        Else
                            parts = DataHelpers.SplitAtMarkers(StringTable.GetString8704, StringTable.GetString8705, result)
                            If Not IsNothing(parts(1)) Then
                                result = parts(2) & parts(3)
                            End If
                            parts = DataHelpers.SplitAtMarkers(StringTable.GetString8706, StringTable.GetString8707, result)
                            If Not IsNothing(parts(1)) Then
                                result = parts(2) & parts(3)
                            End If
                            parts = DataHelpers.SplitAtMarkers(StringTable.GetString8708, StringTable.GetString8709, result)
                            If Not IsNothing(parts(1)) Then
                                result = parts(2) & parts(3)
                            End If
                            parts = DataHelpers.SplitAtMarkers(StringTable.GetString8714, StringTable.GetString8715, result)
                            If Not IsNothing(parts(1)) Then
                                result = parts(2) & parts(3)
                            End If
                            parts = DataHelpers.SplitAtMarkers(StringTable.GetString8716, StringTable.GetString8717, result)
                            If Not IsNothing(parts(1)) Then
                                result = parts(2) & parts(3)
                            End If
                            If ImportModule.RecordValues(ImportModule.ShowColumn1Index) = StringTable.GetString1018 And ImportModule.RecordValues(ImportModule.ShowColumn2Index) = StringTable.GetString1018 Then
                                parts = DataHelpers.SplitAtMarkers(StringTable.GetString8698, StringTable.GetString8699, result)
                                If Not IsNothing(parts(1)) Then
                                    result = parts(2) & parts(3)
                                End If
                                parts = DataHelpers.SplitAtMarkers(StringTable.GetString8700, StringTable.GetString8701, result)
                                If Not IsNothing(parts(1)) Then
                                    result = parts(2) & parts(3)
                                End If
                            Else
                                parts = DataHelpers.SplitAtMarkers(StringTable.GetString8702, StringTable.GetString8703, result)
                                If Not IsNothing(parts(1)) Then
                                    result = parts(2) & parts(3)
                                End If
                                If ImportModule.RecordValues(ImportModule.ShowColumn1Index) = StringTable.GetString1018 Or ImportModule.RecordValues(ImportModule.ShowColumn2Index) = StringTable.GetString1018 Then
                                    parts = DataHelpers.SplitAtMarkers(StringTable.GetString8698, StringTable.GetString8699, result)
                                    If Not IsNothing(parts(1)) Then
                                        result = parts(2) & parts(3)
                                    End If
                                Else
                                    parts = DataHelpers.SplitAtMarkers(StringTable.GetString8700, StringTable.GetString8701, result)
                                    If Not IsNothing(parts(1)) Then
                                        result = parts(2) & parts(3)
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
                cellText = StringTable.EmptyText
                lineCount = 0
                For rowNo As Integer = 0 To rows.Count - 1
                    cellText = rows(rowNo)(1).ToString.ToLower
                    Do While cellText.IndexOf(StringTable.BreakText) > -1
                        lineCount += 1
                        cellText = cellText.Substring(cellText.IndexOf(StringTable.BreakText) + 4)
                    Loop
                Next
                blankRows -= lineCount
                For rowNo As Integer = rows.Count To blankRows
                    Dim blankRow(9) As Object
                    ReportHelpers.FillArrayRange(blankRow, ReportHelpers.Indent(0), 0)
                    rows.Add(blankRow)
                Next
                fields.Add(New Object() {StringTable.TemplateKey11, New Object() {rows, StringTable.CachedText1500, StringTable.GetString5822, StringTable.GetString5824, StringTable.GetString5826, StringTable.GetString5827, StringTable.GetString5833, StringTable.GetString5823, StringTable.TableSetting1, StringTable.TableSetting2}})
                If Me.SecondCheckBox.Checked Or IsDirty Then
                    fields.Add(New Object() {StringTable.TemplateKey12, New Object() {rows, StringTable.CachedText1500, StringTable.GetString5822, StringTable.GetString5824, StringTable.GetString5826, StringTable.GetString5827, StringTable.GetString5833, StringTable.GetString5823, StringTable.TableSetting1, StringTable.TableSetting2}})
                End If
                If sumA > 0 Then
                    result = result.Replace(StringTable.TemplateKey13, ReportHelpers.FormatNumberValue(sumA, StringTable.NumberFormat).Trim)
                Else
                    result = result.Replace(StringTable.TemplateKey13, StringTable.EmptyText)
                End If
                If sumB > 0 Then
                    result = result.Replace(StringTable.TemplateKey14, ReportHelpers.FormatNumberValue(sumB, StringTable.NumberFormat).Trim)
                Else
                    result = result.Replace(StringTable.TemplateKey14, StringTable.EmptyText)
                End If
                If maxDecimals > 0 Then
                    result = result.Replace(StringTable.GetString5834, ReportHelpers.FormatNumberValue(total, StringTable.DecimalFormatPrefix + DataHelpers.RepeatText(StringTable.CachedText1466, maxDecimals)))
                Else
                    result = result.Replace(StringTable.GetString5834, ReportHelpers.FormatNumberValue(total, StringTable.NumberFormat))
                End If
                result = result.Replace(StringTable.GetString5790, ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString732), StringTable.CachedText1523))
                fields.Add(New Object() {StringTable.GetString5811, DataHelpers.Db.Reader(StringTable.GetString8721)})
                If ImportModule.RecordValues(ImportModule.LayoutModeIndex) = 1 Then
                    parts = DataHelpers.SplitAtMarkers(StringTable.GetString8722, StringTable.GetString8723, result)
                    If Not IsNothing(parts(1)) Then
                        result = parts(2) & parts(3)
                    End If
                    parts = DataHelpers.SplitAtMarkers(StringTable.GetString8724, StringTable.GetString8725, result)
                    If Not IsNothing(parts(1)) Then
                        result = parts(2) & parts(3)
                    End If
                    parts = DataHelpers.SplitAtMarkers(StringTable.GetString8726, StringTable.GetString8727, result)
                    If Not IsNothing(parts(1)) Then
                        result = parts(2) & parts(3)
                    End If
                    parts = DataHelpers.SplitAtMarkers(StringTable.GetString8710, StringTable.GetString8711, result)
                    If Not IsNothing(parts(1)) Then
                        result = parts(2) & parts(3)
                    End If
                    parts = DataHelpers.SplitAtMarkers(StringTable.GetString8712, StringTable.GetString8713, result)
                    If Not IsNothing(parts(1)) Then
                        result = parts(2) & parts(3)
                    End If
                    If ImportModule.RecordValues(ImportModule.ShowColumn1Index) = StringTable.GetString1018 And ImportModule.RecordValues(ImportModule.ShowColumn2Index) = StringTable.GetString1018 Then
                        parts = DataHelpers.SplitAtMarkers(StringTable.GetString8728, StringTable.GetString8729, result)
                        If Not IsNothing(parts(1)) Then
                            result = parts(2) & parts(3)
                        End If
                        parts = DataHelpers.SplitAtMarkers(StringTable.GetString8730, StringTable.GetString8731, result)
                        If Not IsNothing(parts(1)) Then
                            result = parts(2) & parts(3)
                        End If
                    Else
                        parts = DataHelpers.SplitAtMarkers(StringTable.GetString8732, StringTable.GetString8733, result)
                        If Not IsNothing(parts(1)) Then
                            result = parts(2) & parts(3)
                        End If
                        If ImportModule.RecordValues(ImportModule.ShowColumn1Index) = StringTable.GetString1018 Or ImportModule.RecordValues(ImportModule.ShowColumn2Index) = StringTable.GetString1018 Then
                            parts = DataHelpers.SplitAtMarkers(StringTable.GetString8728, StringTable.GetString8729, result)
                            If Not IsNothing(parts(1)) Then
                                result = parts(2) & parts(3)
                            End If
                        Else
                            parts = DataHelpers.SplitAtMarkers(StringTable.GetString8730, StringTable.GetString8731, result)
                            If Not IsNothing(parts(1)) Then
                                result = parts(2) & parts(3)
                            End If
                        End If
                    End If
                Else
                    parts = DataHelpers.SplitAtMarkers(StringTable.GetString8728, StringTable.GetString8729, result)
                    If Not IsNothing(parts(1)) Then
                        result = parts(2) & parts(3)
                    End If
                    parts = DataHelpers.SplitAtMarkers(StringTable.GetString8730, StringTable.GetString8731, result)
                    If Not IsNothing(parts(1)) Then
                        result = parts(2) & parts(3)
                    End If
                    parts = DataHelpers.SplitAtMarkers(StringTable.GetString8732, StringTable.GetString8733, result)
                    If Not IsNothing(parts(1)) Then
                        result = parts(2) & parts(3)
                    End If
                    parts = DataHelpers.SplitAtMarkers(StringTable.GetString8712, StringTable.GetString8713, result)
                    If Not IsNothing(parts(1)) Then
                        result = parts(2) & parts(3)
                    End If
                    parts = DataHelpers.SplitAtMarkers(StringTable.GetString8710, StringTable.GetString8711, result)
                    If Not IsNothing(parts(1)) Then
                        result = parts(2) & parts(3)
                    End If
                    If ImportModule.RecordValues(ImportModule.ShowColumn1Index) = StringTable.GetString1018 And ImportModule.RecordValues(ImportModule.ShowColumn2Index) = StringTable.GetString1018 Then
                        parts = DataHelpers.SplitAtMarkers(StringTable.GetString8722, StringTable.GetString8723, result)
                        If Not IsNothing(parts(1)) Then
                            result = parts(2) & parts(3)
                        End If
                        parts = DataHelpers.SplitAtMarkers(StringTable.GetString8724, StringTable.GetString8725, result)
                        If Not IsNothing(parts(1)) Then
                            result = parts(2) & parts(3)
                        End If
                    Else
                        parts = DataHelpers.SplitAtMarkers(StringTable.GetString8726, StringTable.GetString8727, result)
                        If Not IsNothing(parts(1)) Then
                            result = parts(2) & parts(3)
                        End If
                        If ImportModule.RecordValues(ImportModule.ShowColumn1Index) = StringTable.GetString1018 Or ImportModule.RecordValues(ImportModule.ShowColumn2Index) = StringTable.GetString1018 Then
                            parts = DataHelpers.SplitAtMarkers(StringTable.GetString8722, StringTable.GetString8723, result)
                            If Not IsNothing(parts(1)) Then
                                result = parts(2) & parts(3)
                            End If
                        Else
                            parts = DataHelpers.SplitAtMarkers(StringTable.GetString8724, StringTable.GetString8725, result)
                            If Not IsNothing(parts(1)) Then
                                result = parts(2) & parts(3)
                            End If
                        End If
                    End If
                End If
                Try
                    addressText = StringTable.EmptyText
                    addressText = DataHelpers.Db.Reader(StringTable.StringAt20475).ToString.Trim & IIf(DataHelpers.Db.Reader(StringTable.StringAt20475).ToString.Trim <> StringTable.EmptyText, StringTable.GetString5772, StringTable.EmptyText) & DataHelpers.Db.Reader(StringTable.StringAt20476).ToString.Trim
                    addressText += IIf(DataHelpers.Db.Reader(StringTable.StringAt20475).ToString.Trim <> StringTable.EmptyText Or DataHelpers.Db.Reader(StringTable.StringAt20476).ToString.Trim <> StringTable.EmptyText, StringTable.BreakText, StringTable.EmptyText) & DataHelpers.Db.Reader(StringTable.StringAt20477).ToString.Trim &
                        IIf(DataHelpers.Db.Reader(StringTable.StringAt20477).ToString.Trim <> StringTable.EmptyText And DataHelpers.Db.Reader(StringTable.StringAt20478).ToString.Trim <> StringTable.EmptyText, StringTable.GetString5772, StringTable.EmptyText) & DataHelpers.Db.Reader(StringTable.StringAt20478).ToString.Trim &
                        IIf(DataHelpers.Db.Reader(StringTable.StringAt20478).ToString.Trim <> StringTable.EmptyText, StringTable.BreakText, StringTable.EmptyText) & DataHelpers.Db.Reader(StringTable.Text15946).ToString.Trim &
                        IIf(DataHelpers.Db.Reader(StringTable.Text15933).ToString.Trim <> StringTable.EmptyText, StringTable.GetCachedString7956, StringTable.EmptyText) & DataHelpers.Db.Reader(StringTable.Text15933).ToString.Trim
                    addressText += IIf(DataHelpers.Db.Reader(StringTable.CachedString5494).ToString.Trim <> StringTable.EmptyText, StringTable.GetString1155, StringTable.EmptyText) & DataHelpers.Db.Reader(StringTable.CachedString5494).ToString.Trim
                    addressText += IIf(addressText.Trim <> StringTable.EmptyText And DataHelpers.Db.Reader(StringTable.StringAt20479).ToString.Trim <> StringTable.EmptyText, StringTable.StringAt20504 + DataHelpers.Db.Reader(StringTable.StringAt20479).ToString.Trim, StringTable.EmptyText)

                    fields.Add(New Object() {StringTable.StringAt20505, DataHelpers.Db.Reader(StringTable.StringAt6439).ToString.Trim})
                    fields.Add(New Object() {StringTable.StringAt20506, addressText})
                    fields.Add(New Object() {StringTable.StringAt20507, DataHelpers.Db.Reader(StringTable.LocalizedText7613).ToString.Trim})
                Catch
                End Try

                If ImportModule.RecordValues(ImportModule.PaddingLinesIndex) > 0 Then
                    parts = DataHelpers.SplitAtMarkers(StringTable.GetCachedString8046, StringTable.GetCachedString8047, result)
                    If Not IsNothing(parts(2)) Then
                        Dim padding As String = StringTable.EmptyText
                        For padIndex As Integer = 1 To ImportModule.RecordValues(ImportModule.PaddingLinesIndex)
                            padding += StringTable.BreakText
                        Next
                        result = padding
                        result += parts(2)
                        result += parts(3)
                    End If
                End If

                Try
                    addressText = StringTable.EmptyText
                    addressText = DataHelpers.Db.Reader(StringTable.StringAt20475).ToString.Trim & IIf(DataHelpers.Db.Reader(StringTable.StringAt20475).ToString.Trim <> StringTable.EmptyText, StringTable.GetString5772, StringTable.EmptyText) & DataHelpers.Db.Reader(StringTable.StringAt20476).ToString.Trim
                    addressText += IIf(DataHelpers.Db.Reader(StringTable.StringAt20475).ToString.Trim <> StringTable.EmptyText Or DataHelpers.Db.Reader(StringTable.StringAt20476).ToString.Trim <> StringTable.EmptyText, StringTable.BreakText, StringTable.EmptyText) & DataHelpers.Db.Reader(StringTable.StringAt20477).ToString.Trim &
                        IIf(DataHelpers.Db.Reader(StringTable.StringAt20477).ToString.Trim <> StringTable.EmptyText And DataHelpers.Db.Reader(StringTable.StringAt20478).ToString.Trim <> StringTable.EmptyText, StringTable.GetString5772, StringTable.EmptyText) & DataHelpers.Db.Reader(StringTable.StringAt20478).ToString.Trim &
                        IIf(DataHelpers.Db.Reader(StringTable.StringAt20478).ToString.Trim <> StringTable.EmptyText, StringTable.BreakText, StringTable.EmptyText) & DataHelpers.Db.Reader(StringTable.Text15946).ToString.Trim &
                        IIf(DataHelpers.Db.Reader(StringTable.Text15933).ToString.Trim <> StringTable.EmptyText, StringTable.GetCachedString7956, StringTable.EmptyText) & DataHelpers.Db.Reader(StringTable.Text15933).ToString.Trim
                    addressText += IIf(DataHelpers.Db.Reader(StringTable.CachedString5494).ToString.Trim <> StringTable.EmptyText, StringTable.GetString1155, StringTable.EmptyText) & DataHelpers.Db.Reader(StringTable.CachedString5494).ToString.Trim
                    addressText += IIf(addressText.Trim <> StringTable.EmptyText And DataHelpers.Db.Reader(StringTable.StringAt20479).ToString.Trim <> StringTable.EmptyText, StringTable.StringAt20504 + DataHelpers.Db.Reader(StringTable.StringAt20479).ToString.Trim, StringTable.EmptyText)

                    fields.Add(New Object() {StringTable.StringAt20505, IIf(DataHelpers.Db.Reader(StringTable.StringAt6439).ToString.Trim <> StringTable.EmptyText, StringTable.StringAt20508, StringTable.EmptyText) & DataHelpers.Db.Reader(StringTable.StringAt6439).ToString.Trim})
                    fields.Add(New Object() {StringTable.StringAt20506, addressText})
                    fields.Add(New Object() {StringTable.StringAt20507, DataHelpers.Db.Reader(StringTable.LocalizedText7613).ToString.Trim})
                Catch : End Try
            Catch
                Throw
            End Try
            result = ReportHelpers.RenderTableList(fields, result)
            Return result
        End Function

    End Class
End Namespace
