' Produces the printout of the voucher keyed by one RecordsGrid row, in one of two forms chosen by
' My.Forms.PrintSetupForm.TemplateOption: a section cut from a report file and filled by
' ReportHelpers.RenderTableList from a list of keyed values and tables, or a 78-column text page
' written line by line through ReportHelpers.AppendToBuffer. The voucher row is read into the
' DataHelpers.Db reader slot and the party row into the DataHelpers.DataConnection slot. Both stay
' open while item lines are read through a local reader, because every later step reads fields
' from them. Both slots are closed at the end of the Try, or in the Catch if still open after the
' error has been shown.
Imports System.Data.OleDb
Imports Localization
Imports mySWTOOL.melraRel

Namespace App.Forms
    Partial Public Class EntryForm2
        Inherits System.Windows.Forms.Form

        ''' <summary>
        ''' rowIndex picks the RecordsGrid row whose cell in the GetSrNoColumn column keys the first
        ''' three queries. printHeader decides whether the company name and address are printed or
        ''' replaced by blank spacing. In template mode the return value is the rendered template.
        ''' In text mode the page goes out through AppendToBuffer, and result is reused for each
        ''' line as it is built.
        ''' </summary>
        Private Function BuildReport(ByVal printHeader As Boolean, ByVal rowIndex As Integer) As String
            ' result stays empty if the work fails before the template section is cut, and that
            ' empty string is what is returned.
            Dim result As String = StringTable.EmptyText
            ' serial numbers the item lines from 1 and is later reused as a row index. totalQty
            ' and totalPacks add up item quantity and packs for the totals row. lineCount counts
            ' rendered item and summary lines so the page can be padded to a fixed height. cellSep
            ' holds the separator placed before each item in the template cells.
            Dim periodId As Integer, voucherId As Integer, serial As Integer, totalQty As Double = 0, totalPacks As Double = 0, lineCount As Integer = 0, cellSep As String = StringTable.EmptyText
            ' The tax and duty rates start at zero and only grow, each keeping the highest rate
            ' seen on any item, and are shown next to the tax labels in the summary. isSpecialType
            ' is set once the voucher's type field reads 4. It switches the file choice, the party
            ' address layout, the item columns and the padding height.
            Dim taxRate1 As Double, taxRate2 As Double, taxRate3 As Double, taxRate4 As Double, dutyRate1 As Double, taxRate5 As Double, isSpecialType As Boolean = False
            ' amountFormat is fixed once and used for every money figure in both layouts; IIf
            ' evaluates both format strings before choosing one.
            Dim amountFormat As String = IIf(DataHelpers.TargetObject(DataHelpers.UseAltFormatKey), StringTable.GetString5835, StringTable.CachedText1523)
            serial = 1
            totalQty = 0
            totalPacks = 0
            Try
                serial = 1
                totalQty = 0
                totalPacks = 0
                ' ExecuteSql runs on DataHelpers.Db.Connection before the header query built from
                ' the same key, so whatever it changes is in place when the header row is read.
                ' The cell value is appended to the command text as it stands, with no parameter.
                DataHelpers.ExecuteSql(DataHelpers.Db.Connection, StringTable.CachedString29167 & RecordsGrid(GetSrNoColumn.Name, rowIndex).Value, True, True, StringTable.EmptyText)
                ' The header command and reader are stored in the DataHelpers.Db slots. Every
                ' later step reads voucher fields from there, and they stay open until the end of
                ' the Try or the Catch.
                DataHelpers.Db.Command = New OleDbCommand(StringTable.CachedString29168 & RecordsGrid(GetSrNoColumn.Name, rowIndex).Value, DataHelpers.Db.Connection)
                DataHelpers.Db.Reader = DataHelpers.Db.Command.ExecuteReader()
                ' A single Read positions the reader on the first matching row. When no row
                ' matches, the first field read below throws because the reader has no current
                ' row. The outer Catch then shows the error with result still empty.
                DataHelpers.Db.Reader.Read()
                ' The party query needs the header reader already positioned, since its key is the
                ' header field CachedString784. It runs on DataHelpers.DataConnection.Connection
                ' and leaves its reader in the DataConnection slot.
                DataHelpers.DataConnection.Command = New OleDbCommand(StringTable.PartyLookupSql & DataHelpers.Db.Reader(StringTable.CachedString784), DataHelpers.DataConnection.Connection)
                DataHelpers.DataConnection.Reader = DataHelpers.DataConnection.Command.ExecuteReader()
                ' As with the header, one Read is made; a missing party row makes the first party
                ' field read throw into the outer Catch.
                DataHelpers.DataConnection.Reader.Read()
                ' dueDays is the difference that ToolModule.GetDateDifference reports between the
                ' header's DateColumn and StringAt7231 fields. The template shows it only when it
                ' is above zero, while the text page prints any nonzero value.
                Dim dueDays As Double = ToolModule.GetDateDifference(CStr(DataHelpers.Db.Reader(StringTable.DateColumn)), CStr(DataHelpers.Db.Reader(StringTable.StringAt7231)), True)
                ' billKind is a single scalar looked up with the same grid key. Whether it equals
                ' GetString1018 selects the report file, the item tag column, the text column
                ' heading, the item name width and the tax layout of the template summary.
                Dim billKind As String = CStr(DataHelpers.GetScalar(DataHelpers.Db.Connection, StringTable.CachedString29130 & RecordsGrid(GetSrNoColumn.Name, rowIndex).Value, True))
                ' Val of the field's text turns a blank or non-numeric value into 0 instead of
                ' failing, so only a field reading 4 sets isSpecialType. The same Val test drives
                ' the title choice in both layouts.
                If Val(DataHelpers.Db.Reader(StringTable.GetStringSlot2366).ToString) = 4 Then isSpecialType = True
                ' These defaults label the fourth and fifth separate tax rows of the template
                ' summary; template mode replaces both.
                Dim extraLabel1 As String = StringTable.CachedString14961, extraLabel2 As String = StringTable.LazyString26030
                ' Template mode needs both the setting and the folder, and And evaluates
                ' DirectoryExists even when the setting is off. The test covers the folder only,
                ' so a missing file inside it makes ReadAllText throw into the outer Catch.
                If DataHelpers.TargetObject(DataHelpers.UseTemplateKey) And My.Computer.FileSystem.DirectoryExists(DataHelpers.TemplateFolder) Then
                    ' ReportHelpers.OutputBuffer keeps the whole file text, and only its marked
                    ' section becomes result.
                    ReportHelpers.OutputBuffer = My.Computer.FileSystem.ReadAllText(DataHelpers.TemplateFolder & StringTable.CachedString29169)
                    extraLabel1 = StringTable.CachedString29170
                    extraLabel2 = StringTable.CachedString29171
                Else
                    ' Without the template folder the file comes from ReportFolder: isSpecialType
                    ' is tested first, then billKind equal to GetString1018, then the default file
                    ' applies. For example a type 4 voucher uses CachedString29172 whatever
                    ' billKind is.
                    If isSpecialType Then ReportHelpers.OutputBuffer = My.Computer.FileSystem.ReadAllText(DataHelpers.ReportFolder & StringTable.CachedString29172) Else If billKind = StringTable.GetString1018 Then ReportHelpers.OutputBuffer = My.Computer.FileSystem.ReadAllText(DataHelpers.ReportFolder & StringTable.CachedString29173) Else ReportHelpers.OutputBuffer = My.Computer.FileSystem.ReadAllText(DataHelpers.ReportFolder & StringTable.CachedString29164)
                End If
                ' The section starts 6 characters after the index of GetCachedString7949 and ends
                ' just before GetCachedString7872. For example, with the first at index 10 and the
                ' second at 50, Substring starts at 16 and takes 50 - 10 - 6 = 34 characters,
                ' covering indexes 16 to 49. A missing end marker makes the length negative, so
                ' Substring throws into the outer Catch with result still empty.
                result = ReportHelpers.OutputBuffer.Substring(ReportHelpers.OutputBuffer.IndexOf(StringTable.GetCachedString7949) + 6, ReportHelpers.OutputBuffer.IndexOf(StringTable.GetCachedString7872) - ReportHelpers.OutputBuffer.IndexOf(StringTable.GetCachedString7949) - 6)
                ' The TemplateOption checkbox on the default instance of PrintSetupForm picks the
                ' layout, and its state at the moment BuildReport runs is what counts.
                If My.Forms.PrintSetupForm.TemplateOption.Checked Then
                    ' Each fields entry is an Object array holding a key and a value. A value that
                    ' is itself an Object array carries an ArrayList of rows followed by the
                    ' column keys. That is how the item, registration and summary tables are
                    ' passed to RenderTableList.
                    Dim fields As New ArrayList, summaryRows As New ArrayList, items As New ArrayList
                    ' When printHeader is False the name is replaced by Indent(0), so the key
                    ' still has a value and the header area keeps that spacing text.
                    fields.Add(New Object() {StringTable.CachedText1514, IIf(printHeader, DataHelpers.SettingsStore(DataHelpers.NameKey), ReportHelpers.Indent(0))})
                    ' Phone text appears only when PhoneKey1 is set, and PhoneKey2 is added only
                    ' inside that case. The mail part follows the same rule with MailKey1 and
                    ' MailKey2. For example, PhoneKey1 empty with PhoneKey2 set shows no phone
                    ' text at all.
                    fields.Add(New Object() {StringTable.GetString5770, IIf(printHeader, StringTable.GetCachedString7952 & DataHelpers.SettingsStore(DataHelpers.AddressKey1) & StringTable.GetString5772 & DataHelpers.SettingsStore(DataHelpers.AddressKey2) & StringTable.LineBreakTag & DataHelpers.SettingsStore(DataHelpers.AddressKey3) & StringTable.GetString5772 & DataHelpers.SettingsStore(DataHelpers.AddressKey4) & StringTable.GetCachedString7956 & DataHelpers.SettingsStore(DataHelpers.AddressKey5) & StringTable.GetCachedString7953 & StringTable.LineBreakTag & IIf(DataHelpers.SettingsStore(DataHelpers.PhoneKey1) <> StringTable.EmptyText, StringTable.Text19464 & DataHelpers.SettingsStore(DataHelpers.PhoneKey1) & StringTable.GetCachedString7953 & IIf(DataHelpers.SettingsStore(DataHelpers.PhoneKey2) <> StringTable.EmptyText, StringTable.Text19465 & DataHelpers.SettingsStore(DataHelpers.PhoneKey2) & StringTable.GetCachedString7953, StringTable.EmptyText), StringTable.EmptyText) & IIf(DataHelpers.SettingsStore(DataHelpers.MailKey1) <> StringTable.EmptyText, ReportHelpers.Indent(0) & ReportHelpers.Indent(0) & StringTable.CachedString29174 & DataHelpers.SettingsStore(DataHelpers.MailKey1) & StringTable.GetCachedString7953 & IIf(DataHelpers.SettingsStore(DataHelpers.MailKey2) <> StringTable.EmptyText, ReportHelpers.Indent(0) & ReportHelpers.Indent(0) & StringTable.CachedString29175 & DataHelpers.SettingsStore(DataHelpers.MailKey2) & StringTable.GetCachedString7953, StringTable.EmptyText), StringTable.EmptyText), ReportHelpers.Indent(0))})
                    ' The title follows the type field. Values 1 to 4 each give a fixed caption
                    ' plus Indent(2) spacing and GetCachedString8003, and 5 gives
                    ' GetCachedString8003 alone. Any other value uses the StringAt6480 field, or
                    ' GetCachedString8003 when that field is blank.
                    Select Case Val(DataHelpers.Db.Reader(StringTable.GetStringSlot2366).ToString)
                        Case 1
                            fields.Add(New Object() {StringTable.GetString5783, StringTable.CachedString29176 & ReportHelpers.Indent(2) & StringTable.GetCachedString8003})
                        Case 2
                            fields.Add(New Object() {StringTable.GetString5783, StringTable.CachedString29177 & ReportHelpers.Indent(2) & StringTable.GetCachedString8003})
                        Case 3
                            fields.Add(New Object() {StringTable.GetString5783, StringTable.CachedString29178 & ReportHelpers.Indent(2) & StringTable.GetCachedString8003})
                        Case 4
                            fields.Add(New Object() {StringTable.GetString5783, StringTable.CachedString29179 & ReportHelpers.Indent(2) & StringTable.GetCachedString8003})
                        Case 5
                            fields.Add(New Object() {StringTable.GetString5783, StringTable.GetCachedString8003})
                        Case Else
                            fields.Add(New Object() {StringTable.GetString5783, IIf(DataHelpers.Db.Reader(StringTable.StringAt6480).ToString.Trim = StringTable.EmptyText, StringTable.GetCachedString8003, DataHelpers.Db.Reader(StringTable.StringAt6480))})
                    End Select
                    ' A logo mode above zero passes a path: modes 1 to 3 pick a file under
                    ' ReportFolder, and any higher mode uses the LogoPathKey setting as given.
                    If DataHelpers.TargetObject(DataHelpers.LogoModeKey) > 0 Then
                        fields.Add(New Object() {StringTable.GetCachedString8037, IIf(DataHelpers.TargetObject(DataHelpers.LogoModeKey) = 1, DataHelpers.ReportFolder & StringTable.GetCachedString8038, IIf(DataHelpers.TargetObject(DataHelpers.LogoModeKey) = 2, DataHelpers.ReportFolder & StringTable.GetCachedString8039, IIf(DataHelpers.TargetObject(DataHelpers.LogoModeKey) = 3, DataHelpers.ReportFolder & StringTable.GetCachedString8040, DataHelpers.TargetObject(DataHelpers.LogoPathKey))))})
                    Else
                        ' With no logo mode, markup around the logo is removed from result. From
                        ' the way the pieces are joined, parts(2) and parts(3) are the text before
                        ' and after the marked span and parts(1) is the span itself, which is
                        ' Nothing when the markers are absent. The first two spans are dropped
                        ' whole.
                        Try
                            ' A failure anywhere in this block is discarded by the empty Catch, so
                            ' result keeps whatever the last completed step made of it.
                            Dim parts As Object = DataHelpers.SplitAtMarkers(StringTable.GetCachedString8041, StringTable.GetCachedString8042, result)
                            If Not IsNothing(parts(1)) Then result = parts(2) & parts(3)
                            parts = DataHelpers.SplitAtMarkers(StringTable.GetCachedString8044, StringTable.GetCachedString8045, result)
                            If Not IsNothing(parts(1)) Then result = parts(2) & parts(3)
                            ' The third span is kept but rewritten by four late-bound calls to the
                            ' method named by TextMethodName. Each call works on the output of the
                            ' one before, and the last two pass an empty second argument.
                            parts = DataHelpers.SplitAtMarkers(StringTable.CachedString29180, StringTable.CachedString29181, result)
                            If Not IsNothing(parts(1)) Then
                                parts(1) = CallByName(parts(1), StringTable.TextMethodName, CallType.Get, StringTable.GetCachedString8048, StringTable.GetCachedString8049)
                                parts(1) = CallByName(parts(1), StringTable.TextMethodName, CallType.Get, StringTable.GetCachedString8050, StringTable.GetCachedString8051)
                                parts(1) = CallByName(parts(1), StringTable.TextMethodName, CallType.Get, StringTable.GetCachedString8052, StringTable.EmptyText)
                                parts(1) = CallByName(parts(1), StringTable.TextMethodName, CallType.Get, StringTable.CachedString29182, StringTable.EmptyText)
                                result = parts(2) & parts(1) & parts(3)
                            End If
                        Catch
                        End Try
                    End If
                    ' Both extra party values are scalars keyed by the header's party field and
                    ' read on the party connection. partyInfo2 is used again as a field of its own
                    ' for special-type vouchers.
                    Dim partyInfo1 As String = CStr(DataHelpers.GetScalar(DataHelpers.DataConnection.Connection, StringTable.CachedString29183 & DataHelpers.Db.Reader(StringTable.CachedString784), True)), partyInfo2 As String = CStr(DataHelpers.GetScalar(DataHelpers.DataConnection.Connection, StringTable.PartyExtraSql & DataHelpers.Db.Reader(StringTable.CachedString784), True))
                    ' Each value gets its prefix only when it is not blank, so two blank values
                    ' leave the field empty.
                    fields.Add(New Object() {StringTable.CachedString29184, IIf(partyInfo1.Trim <> StringTable.EmptyText, StringTable.CachedString29185 & partyInfo1, StringTable.EmptyText) & IIf(partyInfo2.Trim <> StringTable.EmptyText, StringTable.CachedString29186 & partyInfo2, StringTable.EmptyText)})
                    fields.Add(New Object() {StringTable.GetString5776, DataHelpers.DataConnection.Reader(StringTable.GetStringSlot2415)})
                    ' Special-type vouchers show the party address without the PartyColumn6 and
                    ' GetCachedString7954 line, which the other branch adds when PartyColumn6 is
                    ' not empty.
                    If isSpecialType Then
                        fields.Add(New Object() {StringTable.GetString5777, DataHelpers.DataConnection.Reader(StringTable.GetStringSlot2418) & StringTable.ListSeparator & DataHelpers.DataConnection.Reader(StringTable.GetStringSlot2419) & StringTable.ListSeparator & DataHelpers.DataConnection.Reader(StringTable.PartyColumn3) & StringTable.LineBreakTag & DataHelpers.DataConnection.Reader(StringTable.PartyColumn4) & StringTable.GetString4732 & DataHelpers.DataConnection.Reader(StringTable.PartyColumn5)})
                    Else
                        fields.Add(New Object() {StringTable.GetString5777, DataHelpers.DataConnection.Reader(StringTable.GetStringSlot2418) & StringTable.ListSeparator & DataHelpers.DataConnection.Reader(StringTable.GetStringSlot2419) & StringTable.ListSeparator & DataHelpers.DataConnection.Reader(StringTable.PartyColumn3) & StringTable.LineBreakTag & DataHelpers.DataConnection.Reader(StringTable.PartyColumn4) & StringTable.GetString4732 & DataHelpers.DataConnection.Reader(StringTable.PartyColumn5) & StringTable.LineBreakTag & IIf(DataHelpers.DataConnection.Reader(StringTable.PartyColumn6) <> StringTable.EmptyText, StringTable.GetCachedString7951 & DataHelpers.DataConnection.Reader(StringTable.PartyColumn6) & IIf(DataHelpers.DataConnection.Reader(StringTable.GetCachedString7954) <> StringTable.EmptyText, StringTable.GetString8686 & DataHelpers.DataConnection.Reader(StringTable.GetCachedString7954), StringTable.EmptyText), StringTable.EmptyText)})
                    End If
                    ' Reading a column name the header query lacks makes OleDbDataReader throw.
                    ' The Catch then falls back to GetCachedString7866, the same field used when
                    ' CachedString29187 is blank.
                    Try
                        If DataHelpers.Db.Reader(StringTable.CachedString29187).ToString.Trim <> StringTable.EmptyText Then fields.Add(New Object() {StringTable.GetString5784, DataHelpers.Db.Reader(StringTable.CachedString29187)}) Else fields.Add(New Object() {StringTable.GetString5784, DataHelpers.Db.Reader(StringTable.GetCachedString7866)})
                    Catch
                        fields.Add(New Object() {StringTable.GetString5784, DataHelpers.Db.Reader(StringTable.GetCachedString7866)})
                    End Try
                    Dim dateText As String = StringTable.EmptyText
                    ' Template mode spells the day as a number with a suffix, followed by the full
                    ' month name and the year; otherwise ReportDateBox.SetDateInShowFormat formats
                    ' the date.
                    If DataHelpers.TargetObject(DataHelpers.UseTemplateKey) Then
                        ' Val drops a leading zero, so characters 7-8 of "05" become "5" before
                        ' the suffix is added. The suffix depends on the last digit: 1, 2 and
                        ' 3 each have their own, and every other digit, or a day from 11 to 13,
                        ' takes GetCachedString8079.
                        ' For example, day 23 ends in 3.
                        Dim dayText As String = Val(Mid(CStr(DataHelpers.Db.Reader(StringTable.DateColumn)), 7, 2)), lastDigit As String = IIf(Val(dayText) >= 11 And Val(dayText) <= 13, "0", Mid(dayText, dayText.ToString.Length))
                        Select Case lastDigit
                            Case 1
                                dayText += StringTable.GetCachedString8076
                            Case 2
                                dayText += StringTable.GetCachedString8077
                            Case 3
                                dayText += StringTable.GetCachedString8078
                            Case Else
                                dayText += StringTable.GetCachedString8079
                        End Select
                        ' The parts are the suffixed day, GetString1155, the full month name from
                        ' MonthName with abbreviation off, GetString1155, and the first four
                        ' characters of the date text. Day and year are cut by position, so the
                        ' stored date text must keep the year in characters 1 to 4 and the day in
                        ' 7 and 8. For example, a day of 05 gives dayText 5 with the
                        ' GetCachedString8079 suffix.
                        dateText = dayText & StringTable.GetString1155 & MonthName(ToolModule.GetMon(CStr(DataHelpers.Db.Reader(StringTable.DateColumn)), True), False) & StringTable.GetString1155 & Mid(CStr(DataHelpers.Db.Reader(StringTable.DateColumn)), 1, 4)
                    Else
                        ' Outside template mode the date is formatted the same way as the other
                        ' dates below.
                        dateText = ReportDateBox.SetDateInShowFormat(CStr(DataHelpers.Db.Reader(StringTable.DateColumn)), True)
                    End If
                    fields.Add(New Object() {StringTable.GetString5785, dateText})
                    ' The voucher's reference numbers and dates follow; each number is taken raw
                    ' from the header and each date goes through SetDateInShowFormat.
                    fields.Add(New Object() {StringTable.GetString5786, DataHelpers.Db.Reader(StringTable.StringAt7235)})
                    fields.Add(New Object() {StringTable.GetString5787, ReportDateBox.SetDateInShowFormat(CStr(DataHelpers.Db.Reader(StringTable.StringAt7234)), True)})
                    fields.Add(New Object() {StringTable.GetCachedString8136, DataHelpers.Db.Reader(StringTable.StringAt7233)})
                    fields.Add(New Object() {StringTable.GetCachedString8137, ReportDateBox.SetDateInShowFormat(CStr(DataHelpers.Db.Reader(StringTable.StringAt7232)), True)})
                    fields.Add(New Object() {StringTable.CachedString29188, DataHelpers.Db.Reader(StringTable.CachedString29090)})
                    fields.Add(New Object() {StringTable.CachedString29189, DataHelpers.Db.Reader(StringTable.CachedString29091)})
                    ' Only a positive dueDays is shown, followed by GetCachedString8146. Zero or a
                    ' negative count shows CachedString29190 instead, so 0 and -3 look the same.
                    fields.Add(New Object() {StringTable.GetCachedString8145, IIf(dueDays > 0, dueDays & StringTable.GetCachedString8146, StringTable.CachedString29190)})
                    ' Column headings and the seven terms lines come straight from TargetObject
                    ' settings with no cleaning, unlike the text layout, which cleans terms 1 to
                    ' 5.
                    fields.Add(New Object() {StringTable.CachedString29191, DataHelpers.TargetObject(DataHelpers.ColumnKey1)})
                    fields.Add(New Object() {StringTable.CachedString29192, DataHelpers.TargetObject(DataHelpers.ColumnKey2)})
                    fields.Add(New Object() {StringTable.CachedString29193, DataHelpers.TargetObject(DataHelpers.ColumnKey3)})
                    fields.Add(New Object() {StringTable.TermsTag1, DataHelpers.TargetObject(DataHelpers.TermsKey1)})
                    fields.Add(New Object() {StringTable.TermsTag2, DataHelpers.TargetObject(DataHelpers.TermsKey2)})
                    fields.Add(New Object() {StringTable.TermsTag3, DataHelpers.TargetObject(DataHelpers.TermsKey3)})
                    fields.Add(New Object() {StringTable.TermsTag4, DataHelpers.TargetObject(DataHelpers.TermsKey4)})
                    fields.Add(New Object() {StringTable.TermsTag5, DataHelpers.TargetObject(DataHelpers.TermsKey5)})
                    fields.Add(New Object() {StringTable.TermsTag6, DataHelpers.TargetObject(DataHelpers.TermsKey6)})
                    fields.Add(New Object() {StringTable.TermsTag7, DataHelpers.TargetObject(DataHelpers.TermsKey7)})
                    ' Special-type vouchers get two more keys: the party's GetCachedString7954
                    ' field and partyInfo2.
                    If isSpecialType Then
                        fields.Add(New Object() {StringTable.CachedString29194, DataHelpers.DataConnection.Reader(StringTable.GetCachedString7954)})
                        fields.Add(New Object() {StringTable.CachedString29195, partyInfo2})
                    End If
                    ' regLabel, regNo and regDate are scratch values reused by all three
                    ' registration blocks.
                    Dim regLabel As String = StringTable.EmptyText, regNo As String = StringTable.EmptyText, regDate As String = StringTable.EmptyText
                    summaryRows = New ArrayList
                    ' The registration table has one row of twelve cells, four per registration
                    ' number: label, number, separator text and date. A number that is not set
                    ' leaves its four cells empty, so the later groups keep their positions.
                    summaryRows.Add(New Object() {StringTable.EmptyText, StringTable.EmptyText, StringTable.EmptyText, StringTable.EmptyText, StringTable.EmptyText, StringTable.EmptyText, StringTable.EmptyText, StringTable.EmptyText, StringTable.EmptyText, StringTable.EmptyText, StringTable.EmptyText, StringTable.EmptyText})
                    If DataHelpers.SettingsStore(DataHelpers.RegNoKey1) <> StringTable.EmptyText Then
                        regLabel = StringTable.StringAt24000
                        regNo = CStr(DataHelpers.SettingsStore(DataHelpers.RegNoKey1))
                        regDate = ReportDateBox.SetDateInShowFormat(CStr(DataHelpers.SettingsStore(DataHelpers.RegDateKey1)), True)
                        summaryRows(0)(0) = regLabel
                        summaryRows(0)(1) = regNo
                        ' The separator cell is filled only when the formatted date is not empty.
                        ' A number with no date therefore shows label and number followed by two
                        ' empty cells.
                        summaryRows(0)(2) = IIf(regDate <> StringTable.EmptyText, StringTable.CachedString29196, StringTable.EmptyText)
                        summaryRows(0)(3) = regDate
                    End If
                    If DataHelpers.SettingsStore(DataHelpers.RegNoKey2) <> StringTable.EmptyText Then
                        regLabel = StringTable.GetCachedString26624
                        regNo = CStr(DataHelpers.SettingsStore(DataHelpers.RegNoKey2))
                        regDate = ReportDateBox.SetDateInShowFormat(CStr(DataHelpers.SettingsStore(DataHelpers.RegDateKey2)), True)
                        summaryRows(0)(4) = regLabel
                        summaryRows(0)(5) = regNo
                        summaryRows(0)(6) = IIf(regDate <> StringTable.EmptyText, StringTable.CachedString29196, StringTable.EmptyText)
                        summaryRows(0)(7) = regDate
                    End If
                    If DataHelpers.SettingsStore(DataHelpers.RegNoKey3) <> StringTable.EmptyText Then
                        regLabel = StringTable.CachedString29197
                        regNo = CStr(DataHelpers.SettingsStore(DataHelpers.RegNoKey3))
                        regDate = ReportDateBox.SetDateInShowFormat(CStr(DataHelpers.SettingsStore(DataHelpers.RegDateKey3)), True)
                        summaryRows(0)(8) = regLabel
                        summaryRows(0)(9) = regNo
                        summaryRows(0)(10) = IIf(regDate <> StringTable.EmptyText, StringTable.CachedString29196, StringTable.EmptyText)
                        summaryRows(0)(11) = regDate
                    End If
                    ' The twelve column keys follow the rows, in the same order as the cells
                    ' filled above.
                    fields.Add(New Object() {StringTable.CachedString29198, New Object() {summaryRows, StringTable.CachedString29199, StringTable.LookupString18575, StringTable.StringAt19915, StringTable.LookupString18573, StringTable.CachedString29200, StringTable.CachedString29201, StringTable.StringAt19910, StringTable.GetString19898, StringTable.CachedString29202, StringTable.Text19470, StringTable.CachedString29203, StringTable.Text19471}})
                    ' Text19466 is given an empty value, which clears its slot in the template.
                    fields.Add(New Object() {StringTable.Text19466, StringTable.EmptyText})
                    ' The net amount is given twice: once in words through
                    ' ToolModule.ConvAmtInWord and once formatted with amountFormat.
                    fields.Add(New Object() {StringTable.CachedText1525, ToolModule.ConvAmtInWord(CDbl(DataHelpers.Db.Reader(StringTable.NetAmountColumn)))})
                    fields.Add(New Object() {StringTable.CachedText1526, ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.NetAmountColumn), amountFormat)})
                    ' Item lines are read only when the header field LookupString15170 equals 2;
                    ' any other value gives a single placeholder row.
                    If DataHelpers.Db.Reader(StringTable.LookupString15170) = 2 Then
                        ' The item table has exactly one row of eight strings. Every item appends
                        ' its text to each of the eight cells, so all items end up stacked inside
                        ' one row, separated by cellSep. The line breaks added per item keep the
                        ' cells lined up line for line.
                        If items.Count = 0 Then items.Add(New String() {StringTable.EmptyText, StringTable.EmptyText, StringTable.EmptyText, StringTable.EmptyText, StringTable.EmptyText, StringTable.EmptyText, StringTable.EmptyText, StringTable.EmptyText})
                        Dim itemTag As String = StringTable.EmptyText
                        ' The item query joins the period from BalanceTools.Choice81 and the
                        ' header's VoucherIdColumn into the command text by concatenation.
                        periodId = CInt(BalanceTools.Choice81)
                        voucherId = CInt(DataHelpers.Db.Reader(StringTable.VoucherIdColumn))
                        Dim itemDesc As String = StringTable.EmptyText, itemNote As String = StringTable.EmptyText, descText As String = StringTable.EmptyText
                        ' The item reader runs on DataHelpers.Db.Connection while the header
                        ' reader on that connection is still open. It is a local reader, so it is
                        ' closed here rather than with the shared slots.
                        Dim itemCmd As OleDbCommand = New OleDbCommand(StringTable.CachedString14901 & periodId & StringTable.ItemQueryJoin & voucherId & StringTable.CachedText1495, DataHelpers.Db.Connection), itemReader As OleDbDataReader = itemCmd.ExecuteReader
                        Do While itemReader.Read
                            ' A failure anywhere in one item closes the item reader and passes
                            ' the error on to the outer Catch, which reports it.
                            Try
                                ' Two lookups per item on the party connection, keyed by the item
                                ' field GetStringSlot2440, give a description and a note. descText
                                ' keeps the trimmed description before anything is appended, so
                                ' later steps can tell whether the base description was blank.
                                itemDesc = CStr(DataHelpers.GetScalar(DataHelpers.DataConnection.Connection, StringTable.CachedString29204 & itemReader(StringTable.GetStringSlot2440), True))
                                itemNote = CStr(DataHelpers.GetScalar(DataHelpers.DataConnection.Connection, StringTable.CachedString29205 & itemReader(StringTable.GetStringSlot2440), True))
                                descText = itemDesc.Trim
                                ' The extra text under the item name is built from the
                                ' description, then (for non-special items) the GetStringSlot2388
                                ' field, then the note. Each part is preceded by LineBreakTag only
                                ' when it is not blank. For example, description A, a blank
                                ' GetStringSlot2388 field and note N give A, LineBreakTag, N.
                                If isSpecialType Then
                                    itemDesc = itemDesc & IIf(itemNote.Trim = StringTable.EmptyText, StringTable.EmptyText, StringTable.LineBreakTag) & itemNote
                                Else
                                    itemDesc = itemDesc & IIf(itemReader(StringTable.GetStringSlot2388).ToString.Trim = StringTable.EmptyText, StringTable.EmptyText, StringTable.LineBreakTag) & itemReader(StringTable.GetStringSlot2388).ToString
                                    itemDesc = itemDesc & IIf(itemNote.Trim = StringTable.EmptyText, StringTable.EmptyText, StringTable.LineBreakTag) & itemNote
                                End If
                                ' Only when billKind equals GetString1018 does the item get a tag
                                ' from StringAt6487. Values 2, 3 and 5 each have their own string,
                                ' 6 and 7 share ChargeColumn2, and any other value gives
                                ' GetString1155. For other bill kinds itemTag stays empty.
                                If billKind = StringTable.GetString1018 Then itemTag = IIf(itemReader(StringTable.StringAt6487) = 2, StringTable.CachedText1442, IIf(itemReader(StringTable.StringAt6487) = 3, StringTable.CachedString700, IIf(itemReader(StringTable.StringAt6487) = 5, StringTable.CachedText1437, IIf(itemReader(StringTable.StringAt6487) = 6, StringTable.ChargeColumn2, IIf(itemReader(StringTable.StringAt6487) = 7, StringTable.ChargeColumn2, StringTable.GetString1155)))))
                                ' The separator placed before each item starts with
                                ' CachedText1528, and from the second item on it is prefixed with
                                ' CachedString29207. serial is 1 for the first item.
                                cellSep = IIf(serial > 1, StringTable.CachedString29207, StringTable.EmptyText) + StringTable.CachedText1528
                                ' Column 0 gets the item number followed by CachedText1457.
                                items(0)(0) &= cellSep & serial & StringTable.CachedText1457
                                ' Column 1 holds the item name field GetStringSlot2446, then the
                                ' extra text when that is not blank. A LineBreakTag goes between
                                ' them only when the base description was not blank. When it was
                                ' blank, the extra text already begins with a break from the step
                                ' above, so no second break is added.
                                items(0)(1) &= cellSep & itemReader(StringTable.GetStringSlot2446) & IIf(itemDesc.Trim = StringTable.EmptyText, StringTable.EmptyText, IIf(descText <> StringTable.EmptyText, StringTable.LineBreakTag & itemDesc, itemDesc))
                                items(0)(2) &= cellSep & itemReader(StringTable.CachedString29206)
                                ' Packs appear only when above zero; zero or a negative value
                                ' leaves this item's cell empty, though totalPacks still adds the
                                ' value.
                                items(0)(3) &= cellSep & IIf(itemReader(StringTable.GetString823) > 0, itemReader(StringTable.GetString823), StringTable.EmptyText)
                                ' Column 4 shows the GetStringSlot2388 text for special-type
                                ' vouchers and, for the others, the quantity formatted with
                                ' CachedStringAt18892.
                                If isSpecialType Then
                                    items(0)(4) &= cellSep & itemReader(StringTable.GetStringSlot2388)
                                Else
                                    items(0)(4) &= cellSep & ReportHelpers.FormatNumberValue(itemReader(StringTable.GetStringSlot2452), StringTable.CachedStringAt18892)
                                End If
                                ' When StringAt6487 is above 1 and GetStringSlot2456 is 1, rate
                                ' and amount come from the GetStringSlot2458 and GetStringSlot2460
                                ' fields. Otherwise the rate is CachedText6073 and the amount is
                                ' quantity times that rate, for example 4 times 2.5 giving 10
                                ' before formatting.
                                If itemReader(StringTable.StringAt6487) > 1 And itemReader(StringTable.GetStringSlot2456) = 1 Then
                                    items(0)(5) &= cellSep & ReportHelpers.FormatNumberValue(itemReader(StringTable.GetStringSlot2458), StringTable.GetString5828)
                                    items(0)(6) &= cellSep & ReportHelpers.FormatNumberValue(itemReader(StringTable.GetStringSlot2460), amountFormat)
                                Else
                                    items(0)(5) &= cellSep & ReportHelpers.FormatNumberValue(itemReader(StringTable.CachedText6073), StringTable.GetString5828)
                                    items(0)(6) &= cellSep & ReportHelpers.FormatNumberValue(itemReader(StringTable.GetStringSlot2452) * itemReader(StringTable.CachedText6073), amountFormat)
                                End If
                                ' Column 7 carries the tag chosen above.
                                items(0)(7) &= cellSep & itemTag
                                ' Reading or converting a rate can fail, for example on a missing
                                ' column or a value CDbl cannot convert. The empty Catch keeps the
                                ' rates found so far and lets the item finish.
                                Try
                                    ' Each rate keeps the highest item rate: two items at 9
                                    ' each show 9 in the rate labels at 244-272. The five tax
                                    ' rates are taken when CachedText1315 is 5, 6 or 7. The duty
                                    ' rate is taken when it is 2, 3, 6 or 7.
                                    If itemReader(StringTable.CachedText1315) = 5 Or itemReader(StringTable.CachedText1315) = 6 Or itemReader(StringTable.CachedText1315) = 7 Then
                                        taxRate1 = Math.Max(taxRate1, CDbl(itemReader(StringTable.CachedText1395)))
                                        taxRate2 = Math.Max(taxRate2, CDbl(itemReader(StringTable.CachedString14957)))
                                        taxRate3 = Math.Max(taxRate3, CDbl(itemReader(StringTable.CachedString14959)))
                                        taxRate4 = Math.Max(taxRate4, CDbl(itemReader(StringTable.CachedString14961)))
                                        taxRate5 = Math.Max(taxRate5, CDbl(itemReader(StringTable.CachedString29208)))
                                    End If
                                    If itemReader(StringTable.CachedText1315) = 2 Or itemReader(StringTable.CachedText1315) = 3 Or itemReader(StringTable.CachedText1315) = 6 Or itemReader(StringTable.CachedText1315) = 7 Then
                                        dutyRate1 = Math.Max(dutyRate1, CDbl(itemReader(StringTable.CachedText1398)))
                                    End If
                                Catch
                                End Try
                                ' After the item is written, cellSep is rebuilt to hold one
                                ' LineBreakTag for each extra line the name column gained. For
                                ' non-special items that means one for GetStringSlot2388 text and
                                ' one for a note; for special items, one for a note. It is used
                                ' only by the loop below, and the next item rebuilds it first.
                                If Not isSpecialType Then cellSep = IIf(itemReader(StringTable.GetStringSlot2388).ToString.Trim = StringTable.EmptyText, StringTable.EmptyText, StringTable.LineBreakTag) & IIf(itemNote.Trim = StringTable.EmptyText, StringTable.EmptyText, StringTable.LineBreakTag) Else cellSep = IIf(itemNote.Trim = StringTable.EmptyText, StringTable.EmptyText, StringTable.LineBreakTag)
                                ' lineCount adds one line for the item, plus one each for
                                ' GetStringSlot2388 text (non-special only), a note and non-blank
                                ' extra text. For example, a non-special item with a description
                                ' and a note but a blank GetStringSlot2388 adds 1 + 0 + 1 + 1, or
                                ' 3.
                                lineCount += 1
                                If Not isSpecialType Then lineCount += IIf(itemReader(StringTable.GetStringSlot2388).ToString.Trim = StringTable.EmptyText, 0, 1)
                                lineCount += IIf(itemNote.ToString.Trim = StringTable.EmptyText, 0, 1)
                                lineCount += IIf(itemDesc.ToString.Trim = StringTable.EmptyText, 0, 1)
                                ' A non-blank base description means column 1 shows the name and
                                ' the extra text on separate lines, so one more break is added for
                                ' that line. For example, name, description and note take three
                                ' lines in column 1, and the other columns get two breaks to
                                ' match.
                                If descText <> StringTable.EmptyText Then cellSep += IIf(itemDesc.Trim = StringTable.EmptyText, StringTable.EmptyText, StringTable.LineBreakTag)
                                ' Every column except 1 receives the breaks, since column 1
                                ' already holds those lines; this keeps the next item level across
                                ' all cells. The column count is read late-bound from items(0)
                                ' through the member named by GetString5707.
                                For col As Integer = 0 To CallByName(items(0), StringTable.GetString5707, CallType.Get) - 1
                                    If col <> 1 Then items(0)(col) &= cellSep
                                Next
                                ' The totals add the quantity and packs of every item read,
                                ' whatever the cells showed. serial then moves on to the next
                                ' number.
                                totalQty += itemReader(StringTable.GetStringSlot2452)
                                totalPacks += itemReader(StringTable.GetString823)
                                serial += 1
                            Catch
                                DataHelpers.CloseReader(itemCmd, itemReader, Nothing)
                                Throw
                            End Try
                        Loop
                        ' The item reader is closed after the last row; on a failure, the Catch
                        ' inside the loop closes it instead.
                        DataHelpers.CloseReader(itemCmd, itemReader, Nothing)
                    Else
                        ' Vouchers without item lines still need an items(0) row, because the
                        ' padding loop and the table entry below index it.
                        items.Add(New Object() {ReportHelpers.Indent(0), StringTable.EmptyText, StringTable.EmptyText, StringTable.EmptyText, StringTable.EmptyText, StringTable.EmptyText, StringTable.EmptyText, StringTable.EmptyText})
                    End If
                    ' summaryRows is started again for the totals block, whose rows have five
                    ' cells: text, packs, caption or quantity, rate text and amount.
                    summaryRows = New ArrayList
                    ' The first row joins the RemarksColumn field with GetString14519 on a new
                    ' line when that is not blank. For non-special vouchers it then shows packs
                    ' (blank when zero) and the total quantity; special vouchers get blanks there.
                    ' The CachedString29209 caption and the CachedString29103 amount follow.
                    If Not isSpecialType Then summaryRows.Add(New Object() {DataHelpers.Db.Reader(StringTable.RemarksColumn) & IIf(DataHelpers.Db.Reader(StringTable.GetString14519).ToString.Trim = StringTable.EmptyText, StringTable.EmptyText, StringTable.LineBreakTag & DataHelpers.Db.Reader(StringTable.GetString14519)), IIf(totalPacks = 0, StringTable.EmptyText, totalPacks), ReportHelpers.FormatNumberValue(totalQty, StringTable.CachedStringAt18892), StringTable.CachedString29209, ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString29103), amountFormat)}) Else summaryRows.Add(New Object() {DataHelpers.Db.Reader(StringTable.RemarksColumn) & IIf(DataHelpers.Db.Reader(StringTable.GetString14519).ToString.Trim = StringTable.EmptyText, StringTable.EmptyText, StringTable.LineBreakTag & DataHelpers.Db.Reader(StringTable.GetString14519)), StringTable.EmptyText, StringTable.EmptyText, StringTable.CachedString29209, ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString29103), amountFormat)})
                    ' Adjustment rows appear when CachedString29104 is above zero or
                    ' CachedString29105 is nonzero. The first row shows that rate and amount, and
                    ' the second shows CachedString29103 plus CachedString29105, for example 1000
                    ' plus -0.4 giving 999.6.
                    If DataHelpers.Db.Reader(StringTable.CachedString29104) > 0 Or DataHelpers.Db.Reader(StringTable.CachedString29105) <> 0 Then
                        summaryRows.Add(New Object() {StringTable.EmptyText, StringTable.EmptyText, StringTable.GetString802, ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString29104), StringTable.CachedString29210), ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString29105), amountFormat)})
                        summaryRows.Add(New Object() {StringTable.EmptyText, StringTable.EmptyText, StringTable.CachedString29211, StringTable.SubtotalCaption, ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString29103) + DataHelpers.Db.Reader(StringTable.CachedString29105), amountFormat)})
                    End If
                    ' For billKind equal to GetString1018, the tax rows depend only on
                    ' _appendMode; other bill kinds choose by the header's StringAt6487 below.
                    If billKind = StringTable.GetString1018 Then
                        If _appendMode Then
                            ' _appendMode folds the five taxes into one row whose amount is their
                            ' sum. The rate text is CachedString14846 plus CachedString14854 plus
                            ' CachedString14860, plus CachedString14850 and CachedString14839
                            ' taken as a percentage of CachedString14846. For example, 5, 0, 0, 10
                            ' and 0 give 5 + 10 × 5 / 100, which is 5.5.
                            If DataHelpers.Db.Reader(StringTable.CachedString14848) + DataHelpers.Db.Reader(StringTable.CachedString14852) + DataHelpers.Db.Reader(StringTable.CachedString14841) + DataHelpers.Db.Reader(StringTable.CachedString14856) + DataHelpers.Db.Reader(StringTable.CachedString14862) > 0 Then summaryRows.Add(New Object() {StringTable.EmptyText, StringTable.EmptyText, StringTable.StringAt27852 & IIf(taxRate1 > 0, StringTable.RateOpenText & taxRate1 & StringTable.RateCloseText, StringTable.EmptyText), ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString14846) + DataHelpers.Db.Reader(StringTable.CachedString14854) + DataHelpers.Db.Reader(StringTable.CachedString14860) + (DataHelpers.Db.Reader(StringTable.CachedString14850) + DataHelpers.Db.Reader(StringTable.CachedString14839)) * DataHelpers.Db.Reader(StringTable.CachedString14846) / 100, StringTable.CachedString29210).Trim, ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString14848) + DataHelpers.Db.Reader(StringTable.CachedString14852) + DataHelpers.Db.Reader(StringTable.CachedString14841) + DataHelpers.Db.Reader(StringTable.CachedString14856) + DataHelpers.Db.Reader(StringTable.CachedString14862), amountFormat)})
                            ' When that sum is above zero, a total row follows: CachedString29103
                            ' plus CachedString29105 plus all five taxes, wrapped in
                            ' GetCachedString7952 and GetCachedString7953.
                            If DataHelpers.Db.Reader(StringTable.CachedString14848) + DataHelpers.Db.Reader(StringTable.CachedString14852) + DataHelpers.Db.Reader(StringTable.CachedString14841) + DataHelpers.Db.Reader(StringTable.CachedString14856) + DataHelpers.Db.Reader(StringTable.CachedString14862) > 0 Then summaryRows.Add(New Object() {StringTable.EmptyText, StringTable.EmptyText, StringTable.EmptyText, StringTable.CachedStringAt19025, StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString29103) + DataHelpers.Db.Reader(StringTable.CachedString29105) + DataHelpers.Db.Reader(StringTable.CachedString14848) + DataHelpers.Db.Reader(StringTable.CachedString14852) + DataHelpers.Db.Reader(StringTable.CachedString14841) + DataHelpers.Db.Reader(StringTable.CachedString14856) + DataHelpers.Db.Reader(StringTable.CachedString14862), amountFormat) & StringTable.GetCachedString7953})
                            ' Both duty amounts are folded into one row as well, labelled with
                            ' dutyRate1 when that is above zero.
                            If DataHelpers.Db.Reader(StringTable.CachedString29097) + DataHelpers.Db.Reader(StringTable.CachedString29095) > 0 Then summaryRows.Add(New Object() {StringTable.EmptyText, StringTable.EmptyText, StringTable.StringAt27850 & IIf(dutyRate1 > 0, StringTable.RateOpenText & dutyRate1 & StringTable.RateCloseText, StringTable.EmptyText), StringTable.EmptyText, ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString29097) + DataHelpers.Db.Reader(StringTable.CachedString29095), amountFormat)})
                        Else
                            ' Without _appendMode each tax gets its own row. The label carries the
                            ' highest item rate from the loop between RateOpenText and
                            ' RateCloseText. The rate cell shows the header rate after
                            ' StringAt7183 only when that rate is above zero, so a row can show an
                            ' amount with an empty rate cell.
                            If DataHelpers.Db.Reader(StringTable.CachedString14848) > 0 Then summaryRows.Add(New Object() {StringTable.EmptyText, StringTable.EmptyText, StringTable.StringAt27852 & IIf(taxRate1 > 0, StringTable.RateOpenText & taxRate1 & StringTable.RateCloseText, StringTable.EmptyText), IIf(DataHelpers.Db.Reader(StringTable.CachedString14846) > 0, StringTable.StringAt7183 & ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString14846), StringTable.CachedString29212), StringTable.EmptyText), ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString14848), amountFormat)})
                            If DataHelpers.Db.Reader(StringTable.CachedString14852) > 0 Then summaryRows.Add(New Object() {StringTable.EmptyText, StringTable.EmptyText, StringTable.CachedString29213 & IIf(taxRate2 > 0, StringTable.RateOpenText & taxRate2 & StringTable.RateCloseText, StringTable.EmptyText), IIf(DataHelpers.Db.Reader(StringTable.CachedString14850) > 0, StringTable.StringAt7183 & ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString14850), StringTable.CachedString29212), StringTable.EmptyText), ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString14852), amountFormat)})
                            If DataHelpers.Db.Reader(StringTable.CachedString29214) > 0 Then summaryRows.Add(New Object() {StringTable.EmptyText, StringTable.EmptyText, StringTable.CachedString14959 & IIf(taxRate3 > 0, StringTable.RateOpenText & taxRate3 & StringTable.RateCloseText, StringTable.EmptyText), IIf(DataHelpers.Db.Reader(StringTable.CachedString14839) > 0, StringTable.StringAt7183 & ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString14839), StringTable.CachedString29212), StringTable.EmptyText), ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString29214), amountFormat)})
                            ' The fourth and fifth taxes are tested with <> 0, so negative amounts
                            ' print as well; their labels are extraLabel1 and extraLabel2.
                            If DataHelpers.Db.Reader(StringTable.CachedString14856) <> 0 Then summaryRows.Add(New Object() {StringTable.EmptyText, StringTable.EmptyText, extraLabel1 & IIf(taxRate4 > 0, StringTable.RateOpenText & taxRate4 & StringTable.RateCloseText, StringTable.EmptyText), IIf(DataHelpers.Db.Reader(StringTable.CachedString14854) > 0, StringTable.StringAt7183 & ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString14854), StringTable.CachedString29212), StringTable.EmptyText), ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString14856), amountFormat)})
                            If DataHelpers.Db.Reader(StringTable.CachedString14862) <> 0 Then summaryRows.Add(New Object() {StringTable.EmptyText, StringTable.EmptyText, extraLabel2 & IIf(taxRate5 > 0, StringTable.RateOpenText & taxRate5 & StringTable.RateCloseText, StringTable.EmptyText), IIf(DataHelpers.Db.Reader(StringTable.CachedString14860) > 0, StringTable.StringAt7183 & ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString14860), StringTable.CachedString29212), StringTable.EmptyText), ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString14862), amountFormat)})
                            ' The total row here repeats the total used in _appendMode.
                            If DataHelpers.Db.Reader(StringTable.CachedString14848) + DataHelpers.Db.Reader(StringTable.CachedString14852) + DataHelpers.Db.Reader(StringTable.CachedString14841) + DataHelpers.Db.Reader(StringTable.CachedString14856) + DataHelpers.Db.Reader(StringTable.CachedString14862) > 0 Then summaryRows.Add(New Object() {StringTable.EmptyText, StringTable.EmptyText, StringTable.EmptyText, StringTable.CachedString29215, StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString29103) + DataHelpers.Db.Reader(StringTable.CachedString29105) + DataHelpers.Db.Reader(StringTable.CachedString14848) + DataHelpers.Db.Reader(StringTable.CachedString14852) + DataHelpers.Db.Reader(StringTable.CachedString14841) + DataHelpers.Db.Reader(StringTable.CachedString14856) + DataHelpers.Db.Reader(StringTable.CachedString14862), amountFormat) & StringTable.GetCachedString7953})
                            ' Both duty rows use dutyRate1 in the label, and each prints when its
                            ' own amount is above zero.
                            If DataHelpers.Db.Reader(StringTable.CachedString29097) > 0 Then summaryRows.Add(New Object() {StringTable.EmptyText, StringTable.EmptyText, StringTable.StringAt27850 & IIf(dutyRate1 > 0, StringTable.RateOpenText & dutyRate1 & StringTable.RateCloseText, StringTable.EmptyText), IIf(DataHelpers.Db.Reader(StringTable.CachedString29096) > 0, StringTable.StringAt7183 & ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString29096), StringTable.CachedString29212), StringTable.EmptyText), ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString29097), amountFormat)})
                            If DataHelpers.Db.Reader(StringTable.CachedString29095) > 0 Then summaryRows.Add(New Object() {StringTable.EmptyText, StringTable.EmptyText, StringTable.CachedString29216 & IIf(dutyRate1 > 0, StringTable.RateOpenText & dutyRate1 & StringTable.RateCloseText, StringTable.EmptyText), IIf(DataHelpers.Db.Reader(StringTable.CachedString29094) > 0, StringTable.StringAt7183 & ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString29094), StringTable.CachedString29212), StringTable.EmptyText), ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString29095), amountFormat)})
                        End If
                    Else
                        ' Other bill kinds choose their rows by the header's StringAt6487.
                        Select Case DataHelpers.Db.Reader(StringTable.StringAt6487)
                            Case 5, 6, 7
                                ' Types 5, 6 and 7 add tax rows only when GetStringSlot2456 is not
                                ' 1.
                                If DataHelpers.Db.Reader(StringTable.GetStringSlot2456) <> 1 Then
                                    If _appendMode Then
                                        ' This is the same combined row as in the GetString1018
                                        ' branch, with StringAt7183 placed before the rate text.
                                        If DataHelpers.Db.Reader(StringTable.CachedString14848) + DataHelpers.Db.Reader(StringTable.CachedString14852) + DataHelpers.Db.Reader(StringTable.CachedString14841) + DataHelpers.Db.Reader(StringTable.CachedString14856) + DataHelpers.Db.Reader(StringTable.CachedString14862) > 0 Then summaryRows.Add(New Object() {StringTable.EmptyText, StringTable.EmptyText, StringTable.StringAt27852 & IIf(taxRate1 > 0, StringTable.RateOpenText & taxRate1 & StringTable.RateCloseText, StringTable.EmptyText), StringTable.StringAt7183 & ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString14846) + DataHelpers.Db.Reader(StringTable.CachedString14854) + DataHelpers.Db.Reader(StringTable.CachedString14860) + (DataHelpers.Db.Reader(StringTable.CachedString14850) + DataHelpers.Db.Reader(StringTable.CachedString14839)) * DataHelpers.Db.Reader(StringTable.CachedString14846) / 100, StringTable.CachedString29212), ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString14848) + DataHelpers.Db.Reader(StringTable.CachedString14852) + DataHelpers.Db.Reader(StringTable.CachedString14841) + DataHelpers.Db.Reader(StringTable.CachedString14856) + DataHelpers.Db.Reader(StringTable.CachedString14862), amountFormat)})
                                        ' The total and duty rows follow only for types 6 and 7;
                                        ' type 5 stops after the tax row.
                                        If DataHelpers.Db.Reader(StringTable.StringAt6487) >= 6 Then
                                            If DataHelpers.Db.Reader(StringTable.CachedString14848) + DataHelpers.Db.Reader(StringTable.CachedString14852) + DataHelpers.Db.Reader(StringTable.CachedString14841) + DataHelpers.Db.Reader(StringTable.CachedString14856) + DataHelpers.Db.Reader(StringTable.CachedString14862) > 0 Then summaryRows.Add(New Object() {StringTable.EmptyText, StringTable.EmptyText, StringTable.EmptyText, StringTable.CachedStringAt19025, StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString29103) + DataHelpers.Db.Reader(StringTable.CachedString29105) + DataHelpers.Db.Reader(StringTable.CachedString14848) + DataHelpers.Db.Reader(StringTable.CachedString14852) + DataHelpers.Db.Reader(StringTable.CachedString14841) + DataHelpers.Db.Reader(StringTable.CachedString14856) + DataHelpers.Db.Reader(StringTable.CachedString14862), amountFormat) & StringTable.GetCachedString7953})
                                            ' The combined duty row needs both the summed rates
                                            ' and the summed amounts to be above zero.
                                            If DataHelpers.Db.Reader(StringTable.CachedString29096) + DataHelpers.Db.Reader(StringTable.CachedString29094) > 0 And DataHelpers.Db.Reader(StringTable.CachedString29097) + DataHelpers.Db.Reader(StringTable.CachedString29095) > 0 Then summaryRows.Add(New Object() {StringTable.EmptyText, StringTable.EmptyText, IIf(billKind = StringTable.GetString1018, StringTable.StringAt27850 & IIf(dutyRate1 > 0, StringTable.RateOpenText & dutyRate1 & StringTable.RateCloseText, StringTable.EmptyText), IIf(DataHelpers.Db.Reader(StringTable.StringAt6487) = 3 Or DataHelpers.Db.Reader(StringTable.StringAt6487) = 7, StringTable.CachedString29217, StringTable.CachedString29218)), StringTable.StringAt7183 & ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString29096) + DataHelpers.Db.Reader(StringTable.CachedString29094), StringTable.CachedString29212), ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString29097) + DataHelpers.Db.Reader(StringTable.CachedString29095), amountFormat)})
                                        End If
                                    Else
                                        ' Unlike the GetString1018 branch, each separate row here
                                        ' also needs its header rate above zero; an amount with a
                                        ' zero rate leaves the row out.
                                        If DataHelpers.Db.Reader(StringTable.CachedString14846) > 0 And DataHelpers.Db.Reader(StringTable.CachedString14848) > 0 Then summaryRows.Add(New Object() {StringTable.EmptyText, StringTable.EmptyText, StringTable.StringAt27852 & IIf(taxRate1 > 0, StringTable.RateOpenText & taxRate1 & StringTable.RateCloseText, StringTable.EmptyText), StringTable.StringAt7183 & ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString14846), StringTable.CachedString29212), ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString14848), amountFormat)})
                                        If DataHelpers.Db.Reader(StringTable.CachedString14850) > 0 And DataHelpers.Db.Reader(StringTable.CachedString14852) > 0 Then summaryRows.Add(New Object() {StringTable.EmptyText, StringTable.EmptyText, StringTable.CachedString29213 & IIf(taxRate2 > 0, StringTable.RateOpenText & taxRate2 & StringTable.RateCloseText, StringTable.EmptyText), StringTable.StringAt7183 & ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString14850), StringTable.CachedString29212), ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString14852), amountFormat)})
                                        If DataHelpers.Db.Reader(StringTable.CachedString29219) > 0 And DataHelpers.Db.Reader(StringTable.CachedString29214) > 0 Then summaryRows.Add(New Object() {StringTable.EmptyText, StringTable.EmptyText, StringTable.CachedString14959 & IIf(taxRate3 > 0, StringTable.RateOpenText & taxRate3 & StringTable.RateCloseText, StringTable.EmptyText), StringTable.StringAt7183 & ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString29219), StringTable.CachedString29212), ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString29214), amountFormat)})
                                        If DataHelpers.Db.Reader(StringTable.CachedString29220) > 0 And DataHelpers.Db.Reader(StringTable.CachedString14856) <> 0 Then summaryRows.Add(New Object() {StringTable.EmptyText, StringTable.EmptyText, extraLabel1 & IIf(taxRate4 > 0, StringTable.RateOpenText & taxRate4 & StringTable.RateCloseText, StringTable.EmptyText), StringTable.StringAt7183 & ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString14854), StringTable.CachedString29212), ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString14856), amountFormat)})
                                        If DataHelpers.Db.Reader(StringTable.CachedString14860) > 0 And DataHelpers.Db.Reader(StringTable.CachedString14862) <> 0 Then summaryRows.Add(New Object() {StringTable.EmptyText, StringTable.EmptyText, extraLabel2 & IIf(taxRate5 > 0, StringTable.RateOpenText & taxRate5 & StringTable.RateCloseText, StringTable.EmptyText), StringTable.StringAt7183 & ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString14860), StringTable.CachedString29212), ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString14862), amountFormat)})
                                        If DataHelpers.Db.Reader(StringTable.StringAt6487) >= 6 Then
                                            If DataHelpers.Db.Reader(StringTable.CachedString14848) + DataHelpers.Db.Reader(StringTable.CachedString14852) + DataHelpers.Db.Reader(StringTable.CachedString14841) + DataHelpers.Db.Reader(StringTable.CachedString14856) + DataHelpers.Db.Reader(StringTable.CachedString14862) > 0 Then summaryRows.Add(New Object() {StringTable.EmptyText, StringTable.EmptyText, StringTable.EmptyText, StringTable.CachedString29215, StringTable.GetCachedString7952 & ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString29103) + DataHelpers.Db.Reader(StringTable.CachedString29105) + DataHelpers.Db.Reader(StringTable.CachedString14848) + DataHelpers.Db.Reader(StringTable.CachedString14852) + DataHelpers.Db.Reader(StringTable.CachedString14841) + DataHelpers.Db.Reader(StringTable.CachedString14856) + DataHelpers.Db.Reader(StringTable.CachedString14862), amountFormat) & StringTable.GetCachedString7953})
                                            If DataHelpers.Db.Reader(StringTable.CachedString29096) > 0 And DataHelpers.Db.Reader(StringTable.CachedString29097) > 0 Then summaryRows.Add(New Object() {StringTable.EmptyText, StringTable.EmptyText, IIf(billKind = StringTable.GetString1018, StringTable.StringAt27850 & IIf(dutyRate1 > 0, StringTable.RateOpenText & dutyRate1 & StringTable.RateCloseText, StringTable.EmptyText), IIf(DataHelpers.Db.Reader(StringTable.StringAt6487) = 3 Or DataHelpers.Db.Reader(StringTable.StringAt6487) = 7, StringTable.CachedString29217, StringTable.CachedString29218)), StringTable.StringAt7183 & ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString29096), StringTable.CachedString29212), ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString29097), amountFormat)})
                                            If DataHelpers.Db.Reader(StringTable.CachedString29094) > 0 And DataHelpers.Db.Reader(StringTable.CachedString29095) > 0 Then summaryRows.Add(New Object() {StringTable.EmptyText, StringTable.EmptyText, StringTable.CachedString29216 & IIf(dutyRate1 > 0, StringTable.RateOpenText & dutyRate1 & StringTable.RateCloseText, StringTable.EmptyText), StringTable.StringAt7183 & ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString29094), StringTable.CachedString29212), ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString29095), amountFormat)})
                                        End If
                                    End If
                                End If
                            ' Type 4 gets a single caption row with no amounts.
                            Case 4
                                summaryRows.Add(New Object() {StringTable.EmptyText, StringTable.EmptyText, StringTable.CachedString29221, StringTable.EmptyText, StringTable.EmptyText})
                            Case Else
                                ' The remaining types show duty rows only, when GetStringSlot2456
                                ' is not 1 and both rate and amount are above zero, with rates
                                ' formatted by CachedString29210.
                                If DataHelpers.Db.Reader(StringTable.GetStringSlot2456) <> 1 Then
                                    If DataHelpers.Db.Reader(StringTable.CachedString29096) > 0 And DataHelpers.Db.Reader(StringTable.CachedString29097) > 0 Then summaryRows.Add(New Object() {StringTable.EmptyText, StringTable.EmptyText, IIf(DataHelpers.Db.Reader(StringTable.StringAt6487) = 3, StringTable.CachedString29217, StringTable.CachedString29218), ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString29096), StringTable.CachedString29210), ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString29097), amountFormat)})
                                    If DataHelpers.Db.Reader(StringTable.CachedString29094) > 0 And DataHelpers.Db.Reader(StringTable.CachedString29095) > 0 Then summaryRows.Add(New Object() {StringTable.EmptyText, StringTable.EmptyText, StringTable.CachedString29216, ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString29094), StringTable.CachedString29210), ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString29095), amountFormat)})
                                End If
                        End Select
                    End If
                    ' Each of the five charge fields adds a row when nonzero, of either sign,
                    ' labelled from the matching TargetObject setting; the second charge uses
                    ' DataHelpers.BlankObject as its key.
                    If DataHelpers.Db.Reader(StringTable.CachedText1436) <> 0 Then summaryRows.Add(New Object() {StringTable.EmptyText, StringTable.EmptyText, DataHelpers.TargetObject(DataHelpers.ChargeKey1), StringTable.EmptyText, ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedText1436), amountFormat)})
                    If DataHelpers.Db.Reader(StringTable.ChargeColumn2) <> 0 Then summaryRows.Add(New Object() {StringTable.EmptyText, StringTable.EmptyText, DataHelpers.TargetObject(DataHelpers.BlankObject), StringTable.EmptyText, ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.ChargeColumn2), amountFormat)})
                    If DataHelpers.Db.Reader(StringTable.CachedString700) <> 0 Then summaryRows.Add(New Object() {StringTable.EmptyText, StringTable.EmptyText, DataHelpers.TargetObject(DataHelpers.ChargeKey3), StringTable.EmptyText, ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString700), amountFormat)})
                    If DataHelpers.Db.Reader(StringTable.LazyString2010) <> 0 Then summaryRows.Add(New Object() {StringTable.EmptyText, StringTable.EmptyText, DataHelpers.TargetObject(DataHelpers.ChargeKey4), StringTable.EmptyText, ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.LazyString2010), amountFormat)})
                    If DataHelpers.Db.Reader(StringTable.CachedText1434) <> 0 Then summaryRows.Add(New Object() {StringTable.EmptyText, StringTable.EmptyText, DataHelpers.TargetObject(DataHelpers.ChargeKey5), StringTable.EmptyText, ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedText1434), amountFormat)})
                    ' The five deduction fields are summed and shown as minus the absolute value.
                    ' So 10 and -3 give -7, and a sum of -7 also gives -7.
                    If DataHelpers.Db.Reader(StringTable.GetCachedString2997) + DataHelpers.Db.Reader(StringTable.CachedString14825) + DataHelpers.Db.Reader(StringTable.CachedString14827) + DataHelpers.Db.Reader(StringTable.DeductionColumn4) + DataHelpers.Db.Reader(StringTable.CachedString14830) <> 0 Then summaryRows.Add(New Object() {StringTable.EmptyText, StringTable.EmptyText, StringTable.DiscountCaption, StringTable.EmptyText, ReportHelpers.FormatNumberValue(-Math.Abs(DataHelpers.Db.Reader(StringTable.GetCachedString2997) + DataHelpers.Db.Reader(StringTable.CachedString14825) + DataHelpers.Db.Reader(StringTable.CachedString14827) + DataHelpers.Db.Reader(StringTable.DeductionColumn4) + DataHelpers.Db.Reader(StringTable.CachedString14830)), amountFormat)})
                    ' The GetStringSlot2512 row has its caption in the fourth cell rather than the
                    ' third.
                    If DataHelpers.Db.Reader(StringTable.GetStringSlot2512) <> 0 Then summaryRows.Add(New Object() {StringTable.EmptyText, StringTable.EmptyText, StringTable.EmptyText, StringTable.Text6727, ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.GetStringSlot2512), amountFormat)})
                    ' summaryCols holds five strings, one per summary column, and each collects
                    ' that column from every row. serial is reset to 0 and reused as the row
                    ' index.
                    Dim summaryCols(4) As String, lastRow As Integer = summaryRows.Count - 1
                    serial = 0
                    While serial <= lastRow
                        ' Rows after the first are preceded by LineBreakTag, so rows a, b and c
                        ' give a, break, b, break, c. The strings start as Nothing, which & treats
                        ' as empty.
                        summaryCols(0) &= IIf(serial = 0, StringTable.EmptyText, StringTable.LineBreakTag) & summaryRows(serial)(0)
                        summaryCols(1) &= IIf(serial = 0, StringTable.EmptyText, StringTable.LineBreakTag) & summaryRows(serial)(1)
                        summaryCols(2) &= IIf(serial = 0, StringTable.EmptyText, StringTable.LineBreakTag) & summaryRows(serial)(2)
                        summaryCols(3) &= IIf(serial = 0, StringTable.EmptyText, StringTable.LineBreakTag) & summaryRows(serial)(3)
                        summaryCols(4) &= IIf(serial = 0, StringTable.EmptyText, StringTable.LineBreakTag) & summaryRows(serial)(4)
                        serial += 1
                    End While
                    ' Summary rows count toward the page height together with the item lines.
                    lineCount += summaryRows.Count
                    ' Each pass appends CachedString29222 to every item cell, padding toward 20
                    ' lines for special vouchers and 30 for the rest. The loop runs limit minus
                    ' lineCount plus one times. For example, lineCount 12 with limit 30 gives 19
                    ' passes, and a lineCount above the limit gives none.
                    For pad As Integer = 0 To IIf(isSpecialType, 20, 30) - lineCount
                        For col As Integer = 0 To CallByName(items(0), StringTable.GetString5707, CallType.Get) - 1
                            items(0)(col) &= StringTable.CachedString29222
                        Next
                    Next
                    ' The item table goes in under ItemsTableKey, with its eight column keys in
                    ' cell order.
                    fields.Add(New Object() {StringTable.ItemsTableKey, New Object() {items, StringTable.CachedText1500, StringTable.GetString5822, StringTable.CachedString29223, StringTable.CachedString29224, StringTable.GetString5824, StringTable.GetString5827, StringTable.CachedText1506, StringTable.CachedString29225}})
                    ' Template mode does not pass the summary as a table; instead, selected
                    ' amounts are written straight into result by placeholder replacement.
                    If DataHelpers.TargetObject(DataHelpers.UseTemplateKey) Then
                        Dim extraTotal As Double = 0
                        For serial = 0 To summaryRows.Count - 1
                            ' Rows with an empty third cell are recognised by the caption in their
                            ' fourth cell, and the others by the label in their third. Only the
                            ' row text is lower-cased, so a pattern string containing upper-case
                            ' letters cannot match.
                            If summaryRows(serial)(2) = StringTable.EmptyText Then
                                If summaryRows(serial)(3).ToString.ToLower.IndexOf(StringTable.CachedString29226) > -1 Then
                                    ' The first caption pattern fills GetString5811 with the row's
                                    ' remarks cell and CachedString18411 with its amount.
                                    result = result.Replace(StringTable.GetString5811, summaryRows(serial)(0).ToString)
                                    result = result.Replace(StringTable.CachedString18411, summaryRows(serial)(4).ToString)
                                ElseIf summaryRows(serial)(3).ToString.ToLower.IndexOf(StringTable.LookupString23492) > -1 Then
                                    ' The second caption pattern fills CachedText1526 with the
                                    ' row's amount.
                                    result = result.Replace(StringTable.CachedText1526, summaryRows(serial)(4).ToString)
                                End If
                            Else
                                ' Each matched label sets one placeholder to the formatted amount
                                ' and adds it into extraTotal. Replace changes every occurrence,
                                ' so if two rows match the same group, only the first amount lands
                                ' in result, yet both are added into extraTotal.
                                If summaryRows(serial)(2).ToString.ToLower.IndexOf(StringTable.CachedString29227) > -1 Then
                                    result = result.Replace(StringTable.CachedString29228, summaryRows(serial)(4).ToString)
                                    ' Val reads the leading number of the formatted text; for
                                    ' example, 250.00 adds 250.
                                    extraTotal += Val(summaryRows(serial)(4).ToString)
                                ElseIf summaryRows(serial)(2).ToString.ToLower.IndexOf(StringTable.CachedString29229) > -1 Or summaryRows(serial)(2).ToString.ToLower.IndexOf(StringTable.CachedString29230) > -1 Then
                                    result = result.Replace(StringTable.CachedString29231, summaryRows(serial)(4).ToString)
                                    extraTotal += Val(summaryRows(serial)(4).ToString)
                                ElseIf summaryRows(serial)(2).ToString.ToLower.IndexOf(StringTable.CachedString29232) > -1 Or summaryRows(serial)(2).ToString.ToLower.IndexOf(StringTable.CachedString29233) > -1 Then
                                    result = result.Replace(StringTable.CachedString29234, summaryRows(serial)(4).ToString)
                                    extraTotal += Val(summaryRows(serial)(4).ToString)
                                End If
                            End If
                        Next
                        ' The sum of the matched amounts replaces LookupString18499, formatted
                        ' with amountFormat.
                        result = result.Replace(StringTable.LookupString18499, ReportHelpers.FormatNumberValue(extraTotal.ToString, amountFormat))
                        ' Text19470, which is also a column key of the registration table, is
                        ' replaced directly by the RegNoKey3 setting.
                        result = result.Replace(StringTable.Text19470, CStr(DataHelpers.SettingsStore(DataHelpers.RegNoKey3)))
                    Else
                        ' Outside template mode, the joined columns become a one-row table under
                        ' CachedString29235 with five column keys.
                        summaryRows = New ArrayList
                        summaryRows.Add(summaryCols)
                        fields.Add(New Object() {StringTable.CachedString29235, New Object() {summaryRows, StringTable.GetString5811, StringTable.CachedString29236, StringTable.GetString5834, StringTable.CachedStringAt19029, StringTable.CachedString18411}})
                    End If
                    ' RenderTableList fills result from all collected fields; any replacements
                    ' made on result above have already happened by then.
                    result = ReportHelpers.RenderTableList(fields, result)
                Else
                    ' The text layout writes every line to AppendToBuffer with Handle, and result
                    ' is reused as the line being built.
                    If printHeader Then
                        ' When both centring codes are set, the name is centred in 39 columns
                        ' between them. Otherwise it is centred in 78 columns in bold, after a
                        ' GetString1155.
                        If ReportHelpers.CenterOnCode <> StringTable.EmptyText And ReportHelpers.CenterOffCode <> StringTable.EmptyText Then
                            ReportHelpers.AppendToBuffer(Handle, ReportHelpers.CenterOnCode & DataHelpers.CenterText(CStr(DataHelpers.SettingsStore(DataHelpers.NameKey)), 39) & ReportHelpers.CenterOffCode)
                        Else
                            ReportHelpers.AppendToBuffer(Handle, StringTable.GetString1155 & ReportHelpers.BoldOnCode & DataHelpers.CenterText(CStr(DataHelpers.SettingsStore(DataHelpers.NameKey)), 78) & ReportHelpers.BoldOffCode)
                        End If
                        ' Address lines are cleaned and centred in 78 columns in wide print.
                        ' AddressKey2 prints only when set, and AddressKey4 and AddressKey5 share
                        ' one line joined by CachedText1521.
                        ReportHelpers.AppendToBuffer(Handle, ReportHelpers.WideOnCode & DataHelpers.CenterText(DataHelpers.CleanText(CStr(DataHelpers.SettingsStore(DataHelpers.AddressKey1))), 78) & ReportHelpers.WideOffCode)
                        If DataHelpers.SettingsStore(DataHelpers.AddressKey2) <> StringTable.EmptyText Then ReportHelpers.AppendToBuffer(Handle, ReportHelpers.WideOnCode & DataHelpers.CenterText(DataHelpers.CleanText(CStr(DataHelpers.SettingsStore(DataHelpers.AddressKey2))), 78) & ReportHelpers.WideOffCode)
                        ReportHelpers.AppendToBuffer(Handle, ReportHelpers.WideOnCode & DataHelpers.CenterText(DataHelpers.CleanText(CStr(DataHelpers.SettingsStore(DataHelpers.AddressKey4))) & StringTable.CachedText1521 & DataHelpers.CleanText(CStr(DataHelpers.SettingsStore(DataHelpers.AddressKey5))), 78) & ReportHelpers.WideOffCode)
                        ' The phone line appears only when PhoneKey1 is set; PhoneKey2 is appended
                        ' after CachedString29237 when it is set as well.
                        If DataHelpers.SettingsStore(DataHelpers.PhoneKey1) <> StringTable.EmptyText Then
                            result = StringTable.GetCachedString7951 & DataHelpers.CleanText(CStr(DataHelpers.SettingsStore(DataHelpers.PhoneKey1)))
                            If DataHelpers.SettingsStore(DataHelpers.PhoneKey2) <> StringTable.EmptyText Then result += StringTable.CachedString29237 & DataHelpers.CleanText(CStr(DataHelpers.SettingsStore(DataHelpers.PhoneKey2)))
                            ReportHelpers.AppendToBuffer(Handle, DataHelpers.CenterText(result, 78))
                        End If
                        ReportHelpers.AppendToBuffer(Handle, StringTable.GetString1155)
                    Else
                        ' Without the header, seven GetString1155 lines take its place.
                        For blankIndex As Integer = 1 To 7
                            ReportHelpers.AppendToBuffer(Handle, StringTable.GetString1155)
                        Next
                    End If
                    ' The title follows the template choice for types 1 to 4. Type 5, however,
                    ' falls under Case Else here and shows the StringAt6480 field, or
                    ' GetCachedString8003 when that is blank.
                    Select Case Val(DataHelpers.Db.Reader(StringTable.GetStringSlot2366).ToString)
                        Case 1
                            ReportHelpers.AppendToBuffer(Handle, ReportHelpers.BoldOnCode & DataHelpers.CenterText(StringTable.CachedString29238, 78) & ReportHelpers.BoldOffCode)
                        Case 2
                            ReportHelpers.AppendToBuffer(Handle, ReportHelpers.BoldOnCode & DataHelpers.CenterText(StringTable.CachedString29239, 78) & ReportHelpers.BoldOffCode)
                        Case 3
                            ReportHelpers.AppendToBuffer(Handle, ReportHelpers.BoldOnCode & DataHelpers.CenterText(StringTable.CachedString29240, 78) & ReportHelpers.BoldOffCode)
                        Case 4
                            ReportHelpers.AppendToBuffer(Handle, ReportHelpers.BoldOnCode & DataHelpers.CenterText(StringTable.GetCachedString8003, 78) & ReportHelpers.BoldOffCode)
                        Case Else
                            ReportHelpers.AppendToBuffer(Handle, ReportHelpers.BoldOnCode & DataHelpers.CenterText(CStr(IIf(DataHelpers.Db.Reader(StringTable.StringAt6480).ToString.Trim = StringTable.EmptyText, StringTable.GetCachedString8003, DataHelpers.Db.Reader(StringTable.StringAt6480))), 78) & ReportHelpers.BoldOffCode)
                    End Select
                    ReportHelpers.AppendToBuffer(Handle, StringTable.CachedString29241)
                    ' In the voucher block the party side is padded to 35 characters (36 for the
                    ' first line's caption), followed by fixed captions and values on the right.
                    ' Right-hand numbers are padded to 12 before their date.
                    result = DataHelpers.PadRightText(StringTable.CachedString29242, 36, " "c)
                    result += StringTable.CachedString29243
                    result += StringTable.CachedString29244 & DataHelpers.PadRightText(CStr(DataHelpers.Db.Reader(StringTable.GetCachedString7866)), 12, " "c)
                    result += StringTable.CachedString29245 & ReportDateBox.SetDateInShowFormat(CStr(DataHelpers.Db.Reader(StringTable.DateColumn)), True)
                    ReportHelpers.AppendToBuffer(Handle, result)
                    ' The party name is printed in bold.
                    result = ReportHelpers.BoldOnCode & DataHelpers.PadRightText(CStr(DataHelpers.DataConnection.Reader(StringTable.GetStringSlot2415)), 35, " "c) & ReportHelpers.BoldOffCode
                    result += StringTable.CachedString29246
                    result += StringTable.CachedString29247 & DataHelpers.PadRightText(CStr(DataHelpers.Db.Reader(StringTable.StringAt7235)), 12, " "c)
                    result += StringTable.CachedString29245 & ReportDateBox.SetDateInShowFormat(CStr(DataHelpers.Db.Reader(StringTable.StringAt7234)), True)
                    ReportHelpers.AppendToBuffer(Handle, result)
                    result = DataHelpers.PadRightText(DataHelpers.CleanText(CStr(DataHelpers.DataConnection.Reader(StringTable.CachedText1473))), 35, " "c)
                    result += StringTable.CachedString29246
                    result += StringTable.CachedString29248 & DataHelpers.PadRightText(CStr(DataHelpers.Db.Reader(StringTable.StringAt7233)), 12, " "c)
                    result += StringTable.CachedString29245 & ReportDateBox.SetDateInShowFormat(CStr(DataHelpers.Db.Reader(StringTable.StringAt7232)), True)
                    ReportHelpers.AppendToBuffer(Handle, result)
                    result = DataHelpers.PadRightText(DataHelpers.CleanText(CStr(DataHelpers.DataConnection.Reader(StringTable.CachedText1475))), 35, " "c)
                    result += StringTable.CachedString29246
                    result += StringTable.CachedString29249 + DataHelpers.Db.Reader(StringTable.CachedString29090)
                    ReportHelpers.AppendToBuffer(Handle, result)
                    result = DataHelpers.PadRightText(DataHelpers.CleanText(CStr(DataHelpers.DataConnection.Reader(StringTable.PartyColumn7))), 35, " "c)
                    result += StringTable.CachedString29246
                    result += StringTable.CachedString29250 + DataHelpers.Db.Reader(StringTable.CachedString29091)
                    ReportHelpers.AppendToBuffer(Handle, result)
                    ' PartyColumn8 and CachedString672 share a line, joined by GetString4732 and
                    ' then padded to 35.
                    result = DataHelpers.PadRightText(DataHelpers.CleanText(CStr(DataHelpers.DataConnection.Reader(StringTable.PartyColumn8))) & StringTable.GetString4732 & DataHelpers.CleanText(CStr(DataHelpers.DataConnection.Reader(StringTable.CachedString672))), 35, " "c)
                    result += StringTable.CachedString29246
                    ' Any nonzero dueDays prints, negatives included, formatted with
                    ' CachedString29252 and followed by CachedString29253; zero prints
                    ' CachedString29190.
                    result += StringTable.CachedString29251 + IIf(dueDays <> 0, ReportHelpers.FormatNumberValue(dueDays, StringTable.CachedString29252) & StringTable.CachedString29253, StringTable.CachedString29190)
                    ReportHelpers.AppendToBuffer(Handle, result)
                    ' This extra party line is printed only when the StringEntry11026 field is not
                    ' empty, with the GetCachedString7954 field on the right.
                    If DataHelpers.DataConnection.Reader(StringTable.StringEntry11026) <> StringTable.EmptyText Then
                        result = DataHelpers.PadRightText(StringTable.GetCachedString7951 & DataHelpers.CleanText(CStr(DataHelpers.DataConnection.Reader(StringTable.StringEntry11026))), 35, " "c)
                        result += StringTable.CachedString29246
                        result += StringTable.CachedString29254 & DataHelpers.CleanText(CStr(DataHelpers.DataConnection.Reader(StringTable.GetCachedString7954)))
                        ReportHelpers.AppendToBuffer(Handle, result)
                    End If
                    ReportHelpers.AppendToBuffer(Handle, DataHelpers.RepeatToWidth(StringTable.GetStringSlot2567, 78))
                    ' The heading line's leading and closing text depend on billKind. The three
                    ' configured headings are right-aligned in widths 5, 8 and 9.
                    If billKind = StringTable.GetString1018 Then
                        result = StringTable.CachedString29255 & DataHelpers.PadLeftText(CStr(DataHelpers.TargetObject(DataHelpers.ColumnKey1)), 5, " "c) & StringTable.GetString1155 & DataHelpers.PadLeftText(CStr(DataHelpers.TargetObject(DataHelpers.ColumnKey2)), 8, " "c) & StringTable.GetString1155 & DataHelpers.PadLeftText(DataHelpers.CleanText(CStr(DataHelpers.TargetObject(DataHelpers.ColumnKey3))), 9, " "c) & StringTable.CachedString29256
                    Else
                        result = StringTable.CachedString29257 & DataHelpers.PadLeftText(CStr(DataHelpers.TargetObject(DataHelpers.ColumnKey1)), 5, " "c) & StringTable.GetString1155 & DataHelpers.PadLeftText(CStr(DataHelpers.TargetObject(DataHelpers.ColumnKey2)), 8, " "c) & StringTable.GetString1155 & DataHelpers.PadLeftText(DataHelpers.CleanText(CStr(DataHelpers.TargetObject(DataHelpers.ColumnKey3))), 9, " "c) & StringTable.CachedString29258
                    End If
                    ReportHelpers.AppendToBuffer(Handle, result)
                    ReportHelpers.AppendToBuffer(Handle, DataHelpers.RepeatToWidth(StringTable.GetStringSlot2567, 78))
                    ReportHelpers.AppendToBuffer(Handle, DataHelpers.RepeatToWidth(StringTable.GetString1155, 78))
                    ' Item lines for the text layout use the same query as the template branch.
                    ' serial is still 1 here because only the template branch changes it.
                    If DataHelpers.Db.Reader(StringTable.LookupString15170) = 2 Then
                        periodId = CInt(BalanceTools.Choice81)
                        voucherId = CInt(DataHelpers.Db.Reader(StringTable.VoucherIdColumn))
                        Dim lineText1 As String = StringTable.EmptyText, lineText2 As String = StringTable.EmptyText
                        Dim lineCmd As OleDbCommand = New OleDbCommand(StringTable.CachedString14901 & periodId & StringTable.ItemQueryJoin & voucherId & StringTable.CachedText1495, DataHelpers.Db.Connection), lineReader As OleDbDataReader = lineCmd.ExecuteReader
                        Do While lineReader.Read
                            Try
                                ' Each item line holds number, name, unit, packs, quantity, rate,
                                ' an optional tag and the amount, separated by single spaces.
                                result = ReportHelpers.FormatNumberValue(serial, StringTable.GetStringSlot2489) & StringTable.CachedText1457
                                result += Space(1)
                                ' The name is one character narrower when billKind is
                                ' GetString1018, which is also the case in which a tag follows the
                                ' rate.
                                result += DataHelpers.PadRightText(CStr(lineReader(StringTable.LookupString18744)), IIf(billKind = StringTable.GetString1018, 24, 25), " "c)
                                result += Space(1)
                                result += DataHelpers.PadRightText(CStr(lineReader(StringTable.CachedString29206)), 5, " "c)
                                result += Space(1)
                                ' Zero packs leave five spaces so the later columns keep their
                                ' place.
                                If lineReader(StringTable.GetString823) <> 0 Then result += ReportHelpers.FormatNumberValue(lineReader(StringTable.GetString823), StringTable.LookupString15360) Else result += Space(5)
                                result += Space(1)
                                result += ReportHelpers.FormatNumberValue(lineReader(StringTable.GetStringSlot2452), StringTable.CachedStringAt18892)
                                result += Space(1)
                                result += ReportHelpers.FormatNumberValue(lineReader(StringTable.CachedText6073), StringTable.GetString5828)
                                ' The tag uses the same StringAt6487 mapping as the template's
                                ' item column.
                                If billKind = StringTable.GetString1018 Then result += IIf(lineReader(StringTable.StringAt6487) = 2, StringTable.CachedText1442, IIf(lineReader(StringTable.StringAt6487) = 3, StringTable.CachedString700, IIf(lineReader(StringTable.StringAt6487) = 5, StringTable.CachedText1437, IIf(lineReader(StringTable.StringAt6487) = 6, StringTable.ChargeColumn2, IIf(lineReader(StringTable.StringAt6487) = 7, StringTable.ChargeColumn2, StringTable.GetString1155)))))
                                result += Space(1)
                                ' Here the amount is always quantity times CachedText6073, unlike
                                ' the template, which switches to GetStringSlot2460 for some
                                ' items.
                                result += ReportHelpers.FormatNumberValue(lineReader(StringTable.GetStringSlot2452) * lineReader(StringTable.CachedText6073), amountFormat)
                                totalQty += lineReader(StringTable.GetStringSlot2452)
                                totalPacks += lineReader(StringTable.GetString823)
                                serial += 1
                                ' The main item line is written before the two lookups; lineCount
                                ' grows only for the indented lines that follow.
                                ReportHelpers.AppendToBuffer(Handle, result)
                                ' Up to four lines follow, each indented four spaces: the
                                ' description lookup, the GetStringSlot2388 text, the
                                ' CachedString14938 text and the note lookup. Each is printed only
                                ' when not empty, and each is counted in lineCount.
                                lineText1 = CStr(DataHelpers.GetScalar(DataHelpers.DataConnection.Connection, StringTable.CachedString29204 & lineReader(StringTable.GetStringSlot2440), True))
                                lineText2 = CStr(DataHelpers.GetScalar(DataHelpers.DataConnection.Connection, StringTable.CachedString29205 & lineReader(StringTable.GetStringSlot2440), True))
                                If lineText1 <> StringTable.EmptyText Then
                                    result = Space(4)
                                    result += lineText1
                                    ReportHelpers.AppendToBuffer(Handle, result)
                                    lineCount += 1
                                End If
                                If lineReader(StringTable.GetStringSlot2388).ToString.Trim <> StringTable.EmptyText Then
                                    ReportHelpers.AppendToBuffer(Handle, Space(4) & lineReader(StringTable.GetStringSlot2388).ToString.Trim)
                                    lineCount += 1
                                End If
                                If lineReader(StringTable.CachedString14938).ToString.Trim <> StringTable.EmptyText Then
                                    ReportHelpers.AppendToBuffer(Handle, Space(4) & lineReader(StringTable.CachedString14938).ToString.Trim)
                                    lineCount += 1
                                End If
                                If lineText2 <> StringTable.EmptyText Then
                                    result = Space(4)
                                    result += lineText2
                                    ReportHelpers.AppendToBuffer(Handle, result)
                                    lineCount += 1
                                End If
                            Catch
                                ' A failure in one item closes the item reader and rethrows to the
                                ' outer Catch, which shows the message.
                                DataHelpers.CloseReader(lineCmd, lineReader, Nothing)
                                Throw
                            End Try
                        Loop
                        DataHelpers.CloseReader(lineCmd, lineReader, Nothing)
                    End If
                    ' extraLines counts the footer lines still to come, so the padding can leave
                    ' room for them; hasExtras selects the longer totals line.
                    Dim extraLines As Integer = 0, hasExtras As Boolean = False, roundLine As String = StringTable.EmptyText
                    ' The adjustment block holds two lines in one string, joined by
                    ' CachedText1528, and adds one to extraLines.
                    If DataHelpers.Db.Reader(StringTable.CachedString29104) > 0 Or DataHelpers.Db.Reader(StringTable.CachedString29105) <> 0 Then
                        ' Footer amount lines start after 47 spaces.
                        result = Space(47)
                        result += StringTable.GetString802
                        result += ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString29104), StringTable.CachedString29259)
                        result += Space(1)
                        result += ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString29105), amountFormat)
                        result += StringTable.CachedText1528 & Space(47)
                        result += StringTable.CachedString29260
                        result += Space(1)
                        result += ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString29103) + DataHelpers.Db.Reader(StringTable.CachedString29105), amountFormat)
                        roundLine = result
                        extraLines += 1
                        hasExtras = True
                    End If
                    Dim taxLine1 As String = StringTable.EmptyText, taxLine2 As String = StringTable.EmptyText, taxLine3 As String = StringTable.EmptyText, taxLine4 As String = StringTable.EmptyText, taxLine5 As String = StringTable.EmptyText
                    ' The text footer picks its tax lines by StringAt6487 alone, with no billKind
                    ' test, so a GetString1018 voucher can get different tax lines here than in
                    ' the template summary.
                    Select Case DataHelpers.Db.Reader(StringTable.StringAt6487)
                        Case 5, 6, 7
                            taxLine1 = StringTable.EmptyText
                            If DataHelpers.Db.Reader(StringTable.GetStringSlot2456) <> 1 Then
                                If _appendMode Then
                                    ' Combined mode builds a single tax line in taxLine2, using
                                    ' the same rate formula as the template.
                                    If DataHelpers.Db.Reader(StringTable.CachedString14848) + DataHelpers.Db.Reader(StringTable.CachedString14852) + DataHelpers.Db.Reader(StringTable.CachedString14841) + DataHelpers.Db.Reader(StringTable.CachedString14856) + DataHelpers.Db.Reader(StringTable.CachedString14862) > 0 Then
                                        result = Space(47)
                                        result += StringTable.CachedString29261
                                        result += ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString14846) + DataHelpers.Db.Reader(StringTable.CachedString14854) + DataHelpers.Db.Reader(StringTable.CachedString14860) + (DataHelpers.Db.Reader(StringTable.CachedString14850) + DataHelpers.Db.Reader(StringTable.CachedString14839)) * DataHelpers.Db.Reader(StringTable.CachedString14846) / 100, StringTable.CachedString29259)
                                        result += Space(1)
                                        result += ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString14848) + DataHelpers.Db.Reader(StringTable.CachedString14852) + DataHelpers.Db.Reader(StringTable.CachedString14841) + DataHelpers.Db.Reader(StringTable.CachedString14856) + DataHelpers.Db.Reader(StringTable.CachedString14862), amountFormat)
                                        taxLine2 = result
                                        extraLines += 1
                                        hasExtras = True
                                    End If
                                    ' For types 6 and 7, a total line is appended to taxLine2 and
                                    ' a combined duty line goes to taxLine3.
                                    If DataHelpers.Db.Reader(StringTable.StringAt6487) >= 6 Then
                                        If DataHelpers.Db.Reader(StringTable.CachedString14848) + DataHelpers.Db.Reader(StringTable.CachedString14852) + DataHelpers.Db.Reader(StringTable.CachedString14841) + DataHelpers.Db.Reader(StringTable.CachedString14856) + DataHelpers.Db.Reader(StringTable.CachedString14862) > 0 Then
                                            result = Space(47)
                                            result += StringTable.CachedString29262
                                            result += Space(1)
                                            result += ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString29103) + DataHelpers.Db.Reader(StringTable.CachedString29105) + DataHelpers.Db.Reader(StringTable.CachedString14848) + DataHelpers.Db.Reader(StringTable.CachedString14852) + DataHelpers.Db.Reader(StringTable.CachedString14841) + DataHelpers.Db.Reader(StringTable.CachedString14856) + DataHelpers.Db.Reader(StringTable.CachedString14862), amountFormat)
                                            taxLine2 += StringTable.CachedText1528 & result
                                        End If
                                        If DataHelpers.Db.Reader(StringTable.CachedString29096) + DataHelpers.Db.Reader(StringTable.CachedString29094) > 0 And DataHelpers.Db.Reader(StringTable.CachedString29097) + DataHelpers.Db.Reader(StringTable.CachedString29095) > 0 Then
                                            result = Space(47)
                                            result += IIf(DataHelpers.Db.Reader(StringTable.StringAt6487) = 3 Or DataHelpers.Db.Reader(StringTable.StringAt6487) = 7, StringTable.CachedString29263, StringTable.CachedString29264)
                                            result += ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString29096) + DataHelpers.Db.Reader(StringTable.CachedString29094), StringTable.CachedString29259)
                                            result += Space(1)
                                            result += ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString29097) + DataHelpers.Db.Reader(StringTable.CachedString29095), amountFormat)
                                            taxLine3 = result
                                            extraLines += 1
                                            hasExtras = True
                                        End If
                                    End If
                                Else
                                    ' Separate mode places the CachedString14848 amount line in
                                    ' taxLine2, CachedString14852 in taxLine1, CachedString29214
                                    ' in taxLine3, CachedString14856 in taxLine4 and
                                    ' CachedString14862 in taxLine5.
                                    If DataHelpers.Db.Reader(StringTable.CachedString14846) > 0 And DataHelpers.Db.Reader(StringTable.CachedString14848) > 0 Then
                                        result = Space(47)
                                        result += StringTable.CachedString29261
                                        result += ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString14846), StringTable.CachedString29259)
                                        result += Space(1)
                                        result += ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString14848), amountFormat)
                                        taxLine2 = result
                                        extraLines += 1
                                        hasExtras = True
                                    End If
                                    If DataHelpers.Db.Reader(StringTable.CachedString14850) > 0 And DataHelpers.Db.Reader(StringTable.CachedString14852) > 0 Then
                                        result = Space(47)
                                        result += StringTable.CachedString29265
                                        result += ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString14850), StringTable.CachedString29259)
                                        result += Space(1)
                                        result += ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString14852), amountFormat)
                                        taxLine1 = result
                                        extraLines += 1
                                        hasExtras = True
                                    End If
                                    If DataHelpers.Db.Reader(StringTable.CachedString29219) > 0 And DataHelpers.Db.Reader(StringTable.CachedString29214) > 0 Then
                                        result = Space(47)
                                        result += StringTable.CachedString29266
                                        result += ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString29219), StringTable.CachedString29259)
                                        result += Space(1)
                                        result += ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString29214), amountFormat)
                                        taxLine3 = result
                                        extraLines += 1
                                        hasExtras = True
                                    End If
                                    If DataHelpers.Db.Reader(StringTable.CachedString14856) <> 0 Then
                                        result = Space(47)
                                        result += StringTable.CachedString29267
                                        result += ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString14854), StringTable.CachedString29259)
                                        result += Space(1)
                                        result += ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString14856), amountFormat)
                                        taxLine4 = result
                                        extraLines += 1
                                        hasExtras = True
                                    End If
                                    If DataHelpers.Db.Reader(StringTable.CachedString14862) <> 0 Then
                                        result = Space(47)
                                        result += StringTable.CachedString29268
                                        result += ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString14860), StringTable.CachedString29259)
                                        result += Space(1)
                                        result += ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString14862), amountFormat)
                                        taxLine5 = result
                                        extraLines += 1
                                        hasExtras = True
                                    End If
                                    ' For types 6 and 7, the tax sum, total and duty lines are
                                    ' appended to taxLine3 after CachedText1528. If taxLine3 was
                                    ' still empty, the text then starts with CachedText1528.
                                    If DataHelpers.Db.Reader(StringTable.StringAt6487) >= 6 Then
                                        If DataHelpers.Db.Reader(StringTable.CachedString14848) + DataHelpers.Db.Reader(StringTable.CachedString14852) + DataHelpers.Db.Reader(StringTable.CachedString14841) + DataHelpers.Db.Reader(StringTable.CachedString14856) + DataHelpers.Db.Reader(StringTable.CachedString14862) > 0 Then
                                            result = Space(47)
                                            result += StringTable.CachedString29269
                                            result += ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString14848) + DataHelpers.Db.Reader(StringTable.CachedString14852) + DataHelpers.Db.Reader(StringTable.CachedString14841) + DataHelpers.Db.Reader(StringTable.CachedString14856) + DataHelpers.Db.Reader(StringTable.CachedString14862), amountFormat)
                                            result += StringTable.CachedText1528 & Space(47)
                                            result += StringTable.CachedString29262
                                            result += Space(1)
                                            result += ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString29103) + DataHelpers.Db.Reader(StringTable.CachedString29105) + DataHelpers.Db.Reader(StringTable.CachedString14848) + DataHelpers.Db.Reader(StringTable.CachedString14852) + DataHelpers.Db.Reader(StringTable.CachedString14841) + DataHelpers.Db.Reader(StringTable.CachedString14856) + DataHelpers.Db.Reader(StringTable.CachedString14862), amountFormat)
                                            taxLine3 += StringTable.CachedText1528 & result
                                        End If
                                        If DataHelpers.Db.Reader(StringTable.CachedString29096) > 0 And DataHelpers.Db.Reader(StringTable.CachedString29097) > 0 Then
                                            result = Space(47)
                                            result += IIf(DataHelpers.Db.Reader(StringTable.StringAt6487) = 3 Or DataHelpers.Db.Reader(StringTable.StringAt6487) = 7, StringTable.CachedString29263, StringTable.CachedString29264)
                                            result += ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString29096), StringTable.CachedString29259)
                                            result += Space(1)
                                            result += ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString29097), amountFormat)
                                            taxLine3 += StringTable.CachedText1528 & result
                                            extraLines += 1
                                            hasExtras = True
                                        End If
                                        If DataHelpers.Db.Reader(StringTable.CachedString29094) > 0 And DataHelpers.Db.Reader(StringTable.CachedString29095) > 0 Then
                                            result = Space(47)
                                            result += StringTable.CachedString29270
                                            result += ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString29094), StringTable.CachedString29259)
                                            result += Space(1)
                                            result += ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString29095), amountFormat)
                                            taxLine3 += StringTable.CachedText1528 & result
                                            extraLines += 1
                                            hasExtras = True
                                        End If
                                    Else
                                        ' Type 5 appends only the tax sum line.
                                        If DataHelpers.Db.Reader(StringTable.CachedString14848) + DataHelpers.Db.Reader(StringTable.CachedString14852) + DataHelpers.Db.Reader(StringTable.CachedString14841) + DataHelpers.Db.Reader(StringTable.CachedString14856) + DataHelpers.Db.Reader(StringTable.CachedString14862) > 0 Then
                                            result = Space(47)
                                            result += StringTable.CachedString29269
                                            result += ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString14848) + DataHelpers.Db.Reader(StringTable.CachedString14852) + DataHelpers.Db.Reader(StringTable.CachedString14841) + DataHelpers.Db.Reader(StringTable.CachedString14856) + DataHelpers.Db.Reader(StringTable.CachedString14862), amountFormat)
                                            taxLine3 += StringTable.CachedText1528 & result
                                        End If
                                    End If
                                End If
                            End If
                        ' Type 4 has one fixed line, indented 20 spaces.
                        Case 4
                            result = Space(20)
                            result += StringTable.CachedString29271
                            taxLine2 = result
                            extraLines += 1
                            hasExtras = True
                        Case Else
                            ' Other types get duty lines in taxLine2 and taxLine1 when
                            ' GetStringSlot2456 is not 1.
                            If DataHelpers.Db.Reader(StringTable.GetStringSlot2456) <> 1 Then
                                If DataHelpers.Db.Reader(StringTable.CachedString29096) > 0 And DataHelpers.Db.Reader(StringTable.CachedString29097) > 0 Then
                                    result = Space(47)
                                    result += IIf(DataHelpers.Db.Reader(StringTable.StringAt6487) = 3, StringTable.CachedString29263, StringTable.CachedString29264)
                                    result += ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString29096), StringTable.CachedString29259)
                                    result += Space(1)
                                    result += ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString29097), amountFormat)
                                    taxLine2 = result
                                    extraLines += 1
                                    hasExtras = True
                                End If
                                If DataHelpers.Db.Reader(StringTable.CachedString29094) > 0 And DataHelpers.Db.Reader(StringTable.CachedString29095) > 0 Then
                                    result = Space(47)
                                    result += StringTable.CachedString29270
                                    result += ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString29094), StringTable.CachedString29259)
                                    result += Space(1)
                                    result += ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString29095), amountFormat)
                                    taxLine1 = result
                                    extraLines += 1
                                    hasExtras = True
                                End If
                            End If
                    End Select
                    Dim chargeLine1 As String = StringTable.EmptyText, chargeLine2 As String = StringTable.EmptyText, chargeLine3 As String = StringTable.EmptyText, chargeLine4 As String = StringTable.EmptyText, chargeLine5 As String = StringTable.EmptyText
                    ' Each nonzero charge gets a line: 45 spaces, its cleaned label right-aligned
                    ' in 17 characters, CachedText1521, then the amount.
                    If DataHelpers.Db.Reader(StringTable.CachedText1436) <> 0 Then
                        result = Space(45)
                        result += DataHelpers.PadLeftText(DataHelpers.CleanText(CStr(DataHelpers.TargetObject(DataHelpers.ChargeKey1))), 17, " "c)
                        result += StringTable.CachedText1521
                        result += ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedText1436), amountFormat)
                        chargeLine1 = result
                        extraLines += 1
                        hasExtras = True
                    End If
                    If DataHelpers.Db.Reader(StringTable.ChargeColumn2) <> 0 Then
                        result = Space(45)
                        result += DataHelpers.PadLeftText(DataHelpers.CleanText(CStr(DataHelpers.TargetObject(DataHelpers.BlankObject))), 17, " "c)
                        result += StringTable.CachedText1521
                        result += ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.ChargeColumn2), amountFormat)
                        chargeLine2 = result
                        extraLines += 1
                        hasExtras = True
                    End If
                    If DataHelpers.Db.Reader(StringTable.CachedString700) <> 0 Then
                        result = Space(45)
                        result += DataHelpers.PadLeftText(DataHelpers.CleanText(CStr(DataHelpers.TargetObject(DataHelpers.ChargeKey3))), 17, " "c)
                        result += StringTable.CachedText1521
                        result += ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString700), amountFormat)
                        chargeLine3 = result
                        extraLines += 1
                        hasExtras = True
                    End If
                    If DataHelpers.Db.Reader(StringTable.LazyString2010) <> 0 Then
                        result = Space(45)
                        result += DataHelpers.PadLeftText(DataHelpers.CleanText(CStr(DataHelpers.TargetObject(DataHelpers.ChargeKey4))), 17, " "c)
                        result += StringTable.CachedText1521
                        result += ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.LazyString2010), amountFormat)
                        chargeLine4 = result
                        extraLines += 1
                        hasExtras = True
                    End If
                    If DataHelpers.Db.Reader(StringTable.CachedText1434) <> 0 Then
                        result = Space(45)
                        result += DataHelpers.PadLeftText(DataHelpers.CleanText(CStr(DataHelpers.TargetObject(DataHelpers.ChargeKey5))), 17, " "c)
                        result += StringTable.CachedText1521
                        result += ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedText1434), amountFormat)
                        chargeLine5 = result
                        extraLines += 1
                        hasExtras = True
                    End If
                    Dim discountLine As String = StringTable.EmptyText
                    ' The discount line uses the same minus-absolute-value rule as the template
                    ' summary.
                    If DataHelpers.Db.Reader(StringTable.GetCachedString2997) + DataHelpers.Db.Reader(StringTable.CachedString14825) + DataHelpers.Db.Reader(StringTable.CachedString14827) + DataHelpers.Db.Reader(StringTable.DeductionColumn4) + DataHelpers.Db.Reader(StringTable.CachedString14830) <> 0 Then
                        result = Space(45)
                        result += DataHelpers.PadLeftText(StringTable.DiscountCaption, 17, " "c)
                        result += StringTable.CachedText1521
                        result += ReportHelpers.FormatNumberValue(-Math.Abs(DataHelpers.Db.Reader(StringTable.GetCachedString2997) + DataHelpers.Db.Reader(StringTable.CachedString14825) + DataHelpers.Db.Reader(StringTable.CachedString14827) + DataHelpers.Db.Reader(StringTable.DeductionColumn4) + DataHelpers.Db.Reader(StringTable.CachedString14830)), amountFormat)
                        discountLine = result
                        extraLines += 1
                        hasExtras = True
                    End If
                    Dim netLine As String = StringTable.EmptyText
                    ' The net line starts after 54 spaces.
                    If DataHelpers.Db.Reader(StringTable.GetStringSlot2512) <> 0 Then
                        result = Space(54)
                        result += StringTable.CachedString29272
                        result += Space(1)
                        result += ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.GetStringSlot2512), amountFormat)
                        netLine = result
                        extraLines += 1
                        hasExtras = True
                    End If
                    ' This pads the text page with 78-space lines until lineCount reaches 23 minus
                    ' extraLines. extraLines counts the adjustment, tax, charge, discount and net
                    ' lines. For example, lineCount 5 with extraLines 3 adds 15 blank lines.
                    ' Nothing is added when lineCount is already at or over that figure.
                    While lineCount < 23 - extraLines
                        ReportHelpers.AppendToBuffer(Handle, Space(78))
                        lineCount += 1
                    End While
                    ' After the padding, the RemarksColumn text is printed.
                    ReportHelpers.AppendToBuffer(Handle, CStr(DataHelpers.Db.Reader(StringTable.RemarksColumn)))
                    ' When there are footer lines, GetString14519 is padded to 37 and followed by
                    ' packs, quantity and the CachedString29103 amount; zero packs or quantity
                    ' keep their width with 7 or 10 spaces. Without footer lines, only
                    ' GetString14519 is printed.
                    If hasExtras Then
                        result = DataHelpers.PadRightText(CStr(DataHelpers.Db.Reader(StringTable.GetString14519)), 37, " "c)
                        result += IIf(totalPacks <> 0, ReportHelpers.FormatNumberValue(totalPacks, StringTable.CachedString29273), Space(7))
                        result += IIf(totalQty <> 0, ReportHelpers.FormatNumberValue(totalQty, StringTable.CachedString29274), Space(10))
                        result += StringTable.CachedString29275 & ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.CachedString29103), amountFormat)
                        ReportHelpers.AppendToBuffer(Handle, result)
                    Else
                        ReportHelpers.AppendToBuffer(Handle, CStr(DataHelpers.Db.Reader(StringTable.GetString14519)))
                    End If
                    ' The adjustment lines come first, followed by a CachedText1480 rule when
                    ' ResolveString28985 is above zero.
                    If roundLine <> StringTable.EmptyText Then
                        ReportHelpers.AppendToBuffer(Handle, roundLine)
                        If DataHelpers.Db.Reader(StringTable.ResolveString28985) > 0 Then ReportHelpers.AppendToBuffer(Handle, DataHelpers.RepeatToWidth(StringTable.CachedText1480, 78))
                    End If
                    ' Tax lines print in the order taxLine2, taxLine4, taxLine5, taxLine1,
                    ' taxLine3. In separate mode, therefore, the CachedString14852 line held in
                    ' taxLine1 prints after the fourth and fifth taxes.
                    If taxLine2 <> StringTable.EmptyText Then ReportHelpers.AppendToBuffer(Handle, taxLine2)
                    If taxLine4 <> StringTable.EmptyText Then ReportHelpers.AppendToBuffer(Handle, taxLine4)
                    If taxLine5 <> StringTable.EmptyText Then ReportHelpers.AppendToBuffer(Handle, taxLine5)
                    If taxLine1 <> StringTable.EmptyText Then ReportHelpers.AppendToBuffer(Handle, taxLine1)
                    If taxLine3 <> StringTable.EmptyText Then ReportHelpers.AppendToBuffer(Handle, taxLine3)
                    ' Charges, discount and net follow in a fixed order.
                    If chargeLine1 <> StringTable.EmptyText Then ReportHelpers.AppendToBuffer(Handle, chargeLine1)
                    If chargeLine2 <> StringTable.EmptyText Then ReportHelpers.AppendToBuffer(Handle, chargeLine2)
                    If chargeLine3 <> StringTable.EmptyText Then ReportHelpers.AppendToBuffer(Handle, chargeLine3)
                    If chargeLine4 <> StringTable.EmptyText Then ReportHelpers.AppendToBuffer(Handle, chargeLine4)
                    If chargeLine5 <> StringTable.EmptyText Then ReportHelpers.AppendToBuffer(Handle, chargeLine5)
                    If discountLine <> StringTable.EmptyText Then ReportHelpers.AppendToBuffer(Handle, discountLine)
                    If netLine <> StringTable.EmptyText Then ReportHelpers.AppendToBuffer(Handle, netLine)
                    ReportHelpers.AppendToBuffer(Handle, DataHelpers.RepeatToWidth(StringTable.CachedText1480, 78))
                    ' Amount in words longer than 57 characters is split. The first 55 go on one
                    ' line followed by CachedText1480, and the rest, from character 56, starts the
                    ' next line after CachedText1480; for example, 70 characters split into 55 and
                    ' 15. Text of 57 characters or fewer leaves a 78-space line, then the words
                    ' padded to 57 with the amount after CachedString29276.
                    result = ToolModule.ConvAmtInWord(CDbl(DataHelpers.Db.Reader(StringTable.NetAmountColumn)))
                    If Len(result) > 57 Then ReportHelpers.AppendToBuffer(Handle, ReportHelpers.SafeSubstring(result, 1, 55) & StringTable.CachedText1480) Else ReportHelpers.AppendToBuffer(Handle, Space(78))
                    If Len(result) > 57 Then
                        result = DataHelpers.PadRightText(StringTable.CachedText1480 & ReportHelpers.SafeSubstring(result, 56, Len(result)), 57, " "c)
                        result += StringTable.CachedString29276 & ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.NetAmountColumn), amountFormat)
                    Else
                        result = DataHelpers.PadRightText(result, 57, " "c)
                        result += StringTable.CachedString29276 & ReportHelpers.FormatNumberValue(DataHelpers.Db.Reader(StringTable.NetAmountColumn), amountFormat)
                    End If
                    ReportHelpers.AppendToBuffer(Handle, result)
                    ReportHelpers.AppendToBuffer(Handle, DataHelpers.RepeatToWidth(StringTable.CachedText1480, 78))
                    ReportHelpers.AppendToBuffer(Handle, StringTable.GetString22757 & Space(48) & StringTable.CachedString29277)
                    ' Terms 1 to 5 are cleaned before printing, while terms 6 and 7 print as
                    ' stored; empty terms are skipped.
                    If DataHelpers.TargetObject(DataHelpers.TermsKey1) <> StringTable.EmptyText Then ReportHelpers.AppendToBuffer(Handle, DataHelpers.CleanText(CStr(DataHelpers.TargetObject(DataHelpers.TermsKey1))))
                    If DataHelpers.TargetObject(DataHelpers.TermsKey2) <> StringTable.EmptyText Then ReportHelpers.AppendToBuffer(Handle, DataHelpers.CleanText(CStr(DataHelpers.TargetObject(DataHelpers.TermsKey2))))
                    If DataHelpers.TargetObject(DataHelpers.TermsKey3) <> StringTable.EmptyText Then ReportHelpers.AppendToBuffer(Handle, DataHelpers.CleanText(CStr(DataHelpers.TargetObject(DataHelpers.TermsKey3))))
                    If DataHelpers.TargetObject(DataHelpers.TermsKey4) <> StringTable.EmptyText Then ReportHelpers.AppendToBuffer(Handle, DataHelpers.CleanText(CStr(DataHelpers.TargetObject(DataHelpers.TermsKey4))))
                    If DataHelpers.TargetObject(DataHelpers.TermsKey5) <> StringTable.EmptyText Then ReportHelpers.AppendToBuffer(Handle, DataHelpers.CleanText(CStr(DataHelpers.TargetObject(DataHelpers.TermsKey5))))
                    If DataHelpers.TargetObject(DataHelpers.TermsKey6) <> StringTable.EmptyText Then ReportHelpers.AppendToBuffer(Handle, CStr(DataHelpers.TargetObject(DataHelpers.TermsKey6)))
                    If DataHelpers.TargetObject(DataHelpers.TermsKey7) <> StringTable.EmptyText Then ReportHelpers.AppendToBuffer(Handle, CStr(DataHelpers.TargetObject(DataHelpers.TermsKey7)))
                    ReportHelpers.AppendToBuffer(Handle, StringTable.GetString1155)
                    ReportHelpers.AppendToBuffer(Handle, StringTable.GetString1155)
                    ' When RunCounter is above 2005, the signature line starts with the first
                    ' registration number and its date, or with 40 spaces when none is set.
                    If DataHelpers.RunCounter > 2005 Then
                        If DataHelpers.SettingsStore(DataHelpers.RegNoKey1) <> StringTable.EmptyText Then
                            result = StringTable.CachedString29278 & DataHelpers.CleanText(CStr(DataHelpers.SettingsStore(DataHelpers.RegNoKey1)))
                            result += StringTable.CachedString29279 & ReportDateBox.SetDateInShowFormat(CStr(DataHelpers.SettingsStore(DataHelpers.RegDateKey1)), True)
                        Else
                            result = Space(40)
                        End If
                    End If
                    ' The signature line is the left text padded to 38, followed by
                    ' LookupString15362 and the company name right-aligned in 40, making 78
                    ' columns.
                    result = DataHelpers.PadRightText(DataHelpers.CleanText(result), 38, " "c) & DataHelpers.PadLeftText(StringTable.LookupString15362 & DataHelpers.CleanText(CStr(DataHelpers.SettingsStore(DataHelpers.NameKey))), 40, " "c)
                    ReportHelpers.AppendToBuffer(Handle, result)
                    ' The second registration number prints when set; otherwise a GetString1155
                    ' line is printed.
                    If DataHelpers.SettingsStore(DataHelpers.RegNoKey2) <> StringTable.EmptyText Then
                        result = StringTable.CachedString29280 & DataHelpers.CleanText(CStr(DataHelpers.SettingsStore(DataHelpers.RegNoKey2)))
                        result += StringTable.CachedString29279 & ReportDateBox.SetDateInShowFormat(CStr(DataHelpers.SettingsStore(DataHelpers.RegDateKey2)), True)
                        ReportHelpers.AppendToBuffer(Handle, DataHelpers.PadRightText(result, 78, " "c))
                    Else
                        ReportHelpers.AppendToBuffer(Handle, StringTable.GetString1155)
                    End If
                    ' The third registration number is printed only for type 3 vouchers.
                    If Val(DataHelpers.Db.Reader(StringTable.GetStringSlot2366).ToString) = 3 Then
                        If DataHelpers.SettingsStore(DataHelpers.RegNoKey3) <> StringTable.EmptyText Then
                            result = StringTable.CachedString29281 & DataHelpers.CleanText(CStr(DataHelpers.SettingsStore(DataHelpers.RegNoKey3)))
                            result += StringTable.CachedString29279 & ReportDateBox.SetDateInShowFormat(CStr(DataHelpers.SettingsStore(DataHelpers.RegDateKey3)), True)
                            ReportHelpers.AppendToBuffer(Handle, DataHelpers.PadRightText(result, 78, " "c))
                        Else
                            ReportHelpers.AppendToBuffer(Handle, StringTable.GetString1155)
                        End If
                    End If
                    ReportHelpers.AppendToBuffer(Handle, StringTable.GetString1155)
                    ReportHelpers.AppendToBuffer(Handle, StringTable.GetString1155)
                    ReportHelpers.AppendToBuffer(Handle, DataHelpers.RepeatToWidth(StringTable.CachedText1480, 78))
                    ReportHelpers.AppendToBuffer(Handle, StringTable.CachedString29282)
                    ' The page ends with the form feed character followed by GetString1155.
                    ReportHelpers.AppendToBuffer(Handle, CStr(ReportHelpers.FormFeedChar + StringTable.GetString1155))
                End If
                ' Normal completion closes the party reader first, then the header reader.
                DataHelpers.CloseReader(DataHelpers.DataConnection.Command, DataHelpers.DataConnection.Reader, Nothing)
                DataHelpers.CloseReader(DataHelpers.Db.Command, DataHelpers.Db.Reader, Nothing)
            Catch ex As Exception
                ' The message shows Err.Description, with GetCachedString7870 and the row index as
                ' its title.
                MsgBox(Err.Description, MsgBoxStyle.Critical, StringTable.GetCachedString7870 & rowIndex)
                ' Each reader is closed only if it exists and is still open, since a failure may
                ' come before a reader is created or after the normal path has closed it.
                If DataHelpers.DataConnection.Reader IsNot Nothing AndAlso Not DataHelpers.DataConnection.Reader.IsClosed Then DataHelpers.CloseReader(DataHelpers.DataConnection.Command, DataHelpers.DataConnection.Reader, Nothing)
                If DataHelpers.Db.Reader IsNot Nothing AndAlso Not DataHelpers.Db.Reader.IsClosed Then DataHelpers.CloseReader(DataHelpers.Db.Command, DataHelpers.Db.Reader, Nothing)
            End Try
            ' result is returned in every case: the rendered template, the last text line built,
            ' or whatever it held when an error occurred. It is empty if the failure came before
            ' the template section was cut.
            Return result
        End Function
    End Class
End Namespace
