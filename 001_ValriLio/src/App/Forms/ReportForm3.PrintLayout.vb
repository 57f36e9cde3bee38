' Builds a report from the form's data in one of two ways: it fills a template file with values
' taken from the main grid, or it writes fixed-width text lines, page by page, into the caller's
' output buffer. BuildReport chooses the way from the first settings checkbox, then chooses the
' layout from printType: 3, 2, or any other value. The template path builds a list of key/value
' items and passes it to ExpandTemplate, and the result replaces ReportHelpers.OutputBuffer. The
' text path shares one header array, a per-page line counter and a page number across its page
' breaks.
Imports Localization
Imports Microsoft.VisualBasic.CompilerServices

Namespace App.Forms
Partial Public Class ReportForm3
	Inherits Form

	''' <summary>
	''' Parameters are untyped, so every use is late bound. output receives the text lines.
	''' levelCount sets the name width only for printType 3. leftRows and rightRows are the row
	''' lists for the two halves. leftTotal and rightTotal are printed under the two halves.
	''' reportMode decides signs and which column counts as zero. Headers and template titles select
	''' on the CurrentMode field instead, so the two can differ. The return value is the printed
	''' line width.
	''' </summary>
	Public Function BuildReport(output, printType, levelCount, leftRows, rightRows, leftTotal, rightTotal, reportMode)
		' Only slots 1 and 2 are used, for the left and right line lists that AppendTreeNodes
		' fills in printType 3; slot 0 stays empty.
		Dim columns(2)
		Dim i, headerLine, footerLine, nameWidth, header, rowText, lineCount, pageNo
		' Stays 0 on the template path because only the text branches assign it, so callers get 0
		' back there.
		Dim lineWidth As Double = 0
		Dim nodeIndex As Integer
		Dim blankState

		rowText = StringTable.StringAt0()
		' Counts lines already written on the current page. It starts at 1 and is compared with 58
		' (two-column layouts) or 75 (single list) to force a page break.
		lineCount = 1
		pageNo = 1
		' Indexes 1 to 8 hold the page header lines, and index 0 is never set. The same array is
		' written again by WriteNestedItems at the top of every new page.
		header = New Object(8) {}

		' A checked box sends the report through a template file; an unchecked box produces plain
		' text lines in output.
		If _M_Setting.CheckBox1.Checked = True Then
			If printType = 3 Then
				' Loads the template text first, because ExpandTemplate at the end of this branch
				' takes the buffer as its input and its result overwrites it.
				ReportHelpers.OutputBuffer = My.Computer.FileSystem.ReadAllText(DataHelpers.TemplatePath & StringTable.StringAt32937())
				Dim templateItems As ArrayList = New ArrayList
				Dim rows As ArrayList = New ArrayList
				Dim rowData(5)
				' Sized from rowData: rowData(5) has 6 elements, so tableData has slots 0 to 6.
				' Slot 0 later receives the row list, and slots 1 to 6 receive the six column
				' entries.
				Dim tableData(rowData.Length)
				tableData(1) = StringTable.StringAt32938()
				tableData(2) = StringTable.StringAt32939()
				tableData(3) = StringTable.StringAt32940()
				tableData(4) = StringTable.StringAt32941()
				tableData(5) = StringTable.StringAt32942()
				tableData(6) = StringTable.StringAt32943()

				' If CurrentMode matches none of the three modes, no title or mode items are added
				' and only the table item reaches the template.
				Select Case CurrentMode
					Case ReportModeA
						Call ReportTemplateForm.AddTitleItems(templateItems, DataHelpers.TargetObject(DataHelpers.ModeATitleKey), True, StringTable.StringAt0(), False, False)
						Call templateItems.Add(New Object() {StringTable.StringAt32944(), DataHelpers.TargetObject(DataHelpers.ModeAFirstKey)})
						Call templateItems.Add(New Object() {StringTable.StringAt8381(), DataHelpers.TargetObject(DataHelpers.ModeASecondKey)})
					Case ReportModeB
						Call ReportTemplateForm.AddTitleItems(templateItems, DataHelpers.TargetObject(DataHelpers.ModeBTitleKey), True, StringTable.StringAt0(), False, False)
						Call templateItems.Add(New Object() {StringTable.StringAt32944(), DataHelpers.TargetObject(DataHelpers.ModeBFirstKey)})
						Call templateItems.Add(New Object() {StringTable.StringAt8381(), DataHelpers.TargetObject(DataHelpers.ModeBSecondKey)})
					Case ReportModeC
						Call ReportTemplateForm.AddTitleItems(templateItems, DataHelpers.TargetObject(DataHelpers.ModeCTitleKey), True, StringTable.StringAt0(), False, False)
						Call templateItems.Add(New Object() {StringTable.StringAt32944(), DataHelpers.TargetObject(DataHelpers.ModeCFirstKey)})
						Call templateItems.Add(New Object() {StringTable.StringAt8381(), DataHelpers.TargetObject(DataHelpers.ModeCSecondKey)})
				End Select
				For i = 0 To GetDgMain().RowCount - 1 Step 1
					' ReDim without Preserve allocates a new array on each pass. Each entry added
					' to rows is therefore a separate array; refilling one shared array would
					' leave every row equal to the last one. The second ReDim gives 8 slots: six
					' text cells and two raw values.
					ReDim rowData(rowData.Length - 1)
					ReDim rowData(7)

					' A missing cell becomes the StringAt0 entry. Otherwise Replace, starting at
					' position 1, swaps every occurrence of the GetString1155 text for Indent(1).
					' Later cells follow the same rule.
					If IsNothing(GetDgMain().Item(StringTable.StringAt32817(), CInt(i)).Value) Then rowData(0) = StringTable.StringAt0() Else rowData(0) = Replace(GetDgMain().Item(StringTable.StringAt32817(), CInt(i)).Value, StringTable.GetString1155(), ReportHelpers.Indent(1), 1)
					If IsNothing(GetDgMain().Item(StringTable.StringAt32818(), CInt(i)).Value) Then rowData(1) = StringTable.StringAt0() Else rowData(1) = Replace(GetDgMain().Item(StringTable.StringAt32818(), CInt(i)).Value, StringTable.GetString1155(), ReportHelpers.Indent(1), 1)
					If IsNothing(GetDgMain().Item(StringTable.StringAt32885(), CInt(i)).Value) Then rowData(2) = StringTable.StringAt0() Else rowData(2) = Replace(GetDgMain().Item(StringTable.StringAt32885(), CInt(i)).Value, StringTable.GetString1155(), ReportHelpers.Indent(1), 1)
					If IsNothing(GetDgMain().Item(StringTable.StringAt32819(), CInt(i)).Value) Then rowData(3) = StringTable.StringAt0() Else rowData(3) = Replace(GetDgMain().Item(StringTable.StringAt32819(), CInt(i)).Value, StringTable.GetString1155(), ReportHelpers.Indent(1), 1)
					If IsNothing(GetDgMain().Item(StringTable.StringAt32820(), CInt(i)).Value) Then rowData(4) = StringTable.StringAt0() Else rowData(4) = Replace(GetDgMain().Item(StringTable.StringAt32820(), CInt(i)).Value, StringTable.GetString1155(), ReportHelpers.Indent(1), 1)
					If IsNothing(GetDgMain().Item(StringTable.StringAt32890(), CInt(i)).Value) Then rowData(5) = StringTable.StringAt0() Else rowData(5) = Replace(GetDgMain().Item(StringTable.StringAt32890(), CInt(i)).Value, StringTable.GetString1155(), ReportHelpers.Indent(1), 1)
					' The last two values are copied as they are, with no null check or text
					' replacement.
					rowData(6) = GetDgMain().Item(StringTable.StringAt32887(), CInt(i)).Value
					rowData(7) = GetDgMain().Item(StringTable.StringAt32891(), CInt(i)).Value
					rows.Add(rowData)
				Next i
				tableData(0) = rows
				' Clone copies only the outer array, so the template item and tableData share the
				' same rows list.
				templateItems.Add(New Object() {StringTable.StringAt32945(), tableData.Clone})
				rows = New ArrayList
				' Each template item is an Object pair of a key and its value; ExpandTemplate
				' merges them into the loaded template text.
				ReportHelpers.OutputBuffer = ExpandTemplate(templateItems, ReportHelpers.OutputBuffer, False)
			ElseIf printType = 2 Then
				' Uses a different template with four text columns plus two raw values, and
				' indents with Indent(2) instead of Indent(1).
				ReportHelpers.OutputBuffer = My.Computer.FileSystem.ReadAllText(DataHelpers.TemplatePath & StringTable.StringAt32946())
				Dim templateItems As ArrayList = New ArrayList
				Dim rows As ArrayList = New ArrayList
				Dim rowData(3)
				Dim tableData(rowData.Length)
				tableData(1) = StringTable.StringAt32938()
				tableData(2) = StringTable.StringAt32940()
				tableData(3) = StringTable.StringAt32941()
				tableData(4) = StringTable.StringAt32943()

				Select Case CurrentMode
					Case ReportModeA
						Call ReportTemplateForm.AddTitleItems(templateItems, DataHelpers.TargetObject(DataHelpers.ModeATitleKey), True, StringTable.StringAt0(), False, False)
						Call templateItems.Add(New Object() {StringTable.StringAt32944(), DataHelpers.TargetObject(DataHelpers.ModeAFirstKey)})
						Call templateItems.Add(New Object() {StringTable.StringAt8381(), DataHelpers.TargetObject(DataHelpers.ModeASecondKey)})
					Case ReportModeB
						Call ReportTemplateForm.AddTitleItems(templateItems, DataHelpers.TargetObject(DataHelpers.ModeBTitleKey), True, StringTable.StringAt0(), False, False)
						Call templateItems.Add(New Object() {StringTable.StringAt32944(), DataHelpers.TargetObject(DataHelpers.ModeBFirstKey)})
						Call templateItems.Add(New Object() {StringTable.StringAt8381(), DataHelpers.TargetObject(DataHelpers.ModeBSecondKey)})
					Case ReportModeC
						Call ReportTemplateForm.AddTitleItems(templateItems, DataHelpers.TargetObject(DataHelpers.ModeCTitleKey), True, StringTable.StringAt0(), False, False)
						Call templateItems.Add(New Object() {StringTable.StringAt32944(), DataHelpers.TargetObject(DataHelpers.ModeCFirstKey)})
						Call templateItems.Add(New Object() {StringTable.StringAt8381(), DataHelpers.TargetObject(DataHelpers.ModeCSecondKey)})
				End Select
				For i = 0 To GetDgMain().RowCount - 1 Step 1
					' Six slots here: four text cells and two raw values, again as a fresh array
					' per row.
					ReDim rowData(rowData.Length - 1)
					ReDim rowData(5)

					If IsNothing(GetDgMain().Item(StringTable.StringAt32817(), CInt(i)).Value) Then rowData(0) = StringTable.StringAt0() Else rowData(0) = Replace(GetDgMain().Item(StringTable.StringAt32817(), CInt(i)).Value, StringTable.GetString1155(), ReportHelpers.Indent(2), 1)
					If IsNothing(GetDgMain().Item(StringTable.StringAt32818(), CInt(i)).Value) Then rowData(1) = StringTable.StringAt0() Else rowData(1) = Replace(GetDgMain().Item(StringTable.StringAt32818(), CInt(i)).Value, StringTable.GetString1155(), ReportHelpers.Indent(2), 1)
					If IsNothing(GetDgMain().Item(StringTable.StringAt32819(), CInt(i)).Value) Then rowData(2) = StringTable.StringAt0() Else rowData(2) = Replace(GetDgMain().Item(StringTable.StringAt32819(), CInt(i)).Value, StringTable.GetString1155(), ReportHelpers.Indent(2), 1)
					If IsNothing(GetDgMain().Item(StringTable.StringAt32820(), CInt(i)).Value) Then rowData(3) = StringTable.StringAt0() Else rowData(3) = Replace(GetDgMain().Item(StringTable.StringAt32820(), CInt(i)).Value, StringTable.GetString1155(), ReportHelpers.Indent(2), 1)
					rowData(4) = GetDgMain().Item(StringTable.StringAt32887(), CInt(i)).Value
					rowData(5) = GetDgMain().Item(StringTable.StringAt32891(), CInt(i)).Value
					rows.Add(rowData)
				Next i
				tableData(0) = rows
				templateItems.Add(New Object() {StringTable.StringAt32945(), tableData.Clone})
				rows = New ArrayList
				ReportHelpers.OutputBuffer = ExpandTemplate(templateItems, ReportHelpers.OutputBuffer, False)
			Else
				' Any other printType uses a third template with three text columns and one raw
				' value, and adds only the title item for the mode.
				ReportHelpers.OutputBuffer = My.Computer.FileSystem.ReadAllText(DataHelpers.TemplatePath & StringTable.StringAt32947())
				Dim templateItems As ArrayList = New ArrayList
				Dim rows As ArrayList = New ArrayList
				Dim rowData(2)
				Dim tableData(rowData.Length)
				tableData(1) = StringTable.StringAt32496()
				tableData(2) = StringTable.StringAt32948()
				tableData(3) = StringTable.StringAt32949()

				Select Case CurrentMode
					Case ReportModeA
						Call ReportTemplateForm.AddTitleItems(templateItems, DataHelpers.TargetObject(DataHelpers.ModeATitleKey), True, StringTable.StringAt0(), False, False)
					Case ReportModeB
						Call ReportTemplateForm.AddTitleItems(templateItems, DataHelpers.TargetObject(DataHelpers.ModeBTitleKey), True, StringTable.StringAt0(), False, False)
					Case ReportModeC
						Call ReportTemplateForm.AddTitleItems(templateItems, DataHelpers.TargetObject(DataHelpers.ModeCTitleKey), True, StringTable.StringAt0(), False, False)
				End Select
				For i = 0 To GetDgMain().RowCount - 1 Step 1
					ReDim rowData(rowData.Length - 1)
					ReDim rowData(3)

					If IsNothing(GetDgMain().Item(StringTable.StringAt32817(), CInt(i)).Value) Then rowData(0) = StringTable.StringAt0() Else rowData(0) = Replace(GetDgMain().Item(StringTable.StringAt32817(), CInt(i)).Value, StringTable.GetString1155(), ReportHelpers.Indent(2), 1)
					If IsNothing(GetDgMain().Item(StringTable.StringAt32818(), CInt(i)).Value) Then rowData(1) = StringTable.StringAt0() Else rowData(1) = Replace(GetDgMain().Item(StringTable.StringAt32818(), CInt(i)).Value, StringTable.GetString1155(), ReportHelpers.Indent(2), 1)
					If IsNothing(GetDgMain().Item(StringTable.StringAt32885(), CInt(i)).Value) Then rowData(2) = StringTable.StringAt0() Else rowData(2) = Replace(GetDgMain().Item(StringTable.StringAt32885(), CInt(i)).Value, StringTable.GetString1155(), ReportHelpers.Indent(2), 1)
					rowData(3) = GetDgMain().Item(StringTable.StringAt32887(), CInt(i)).Value
					rows.Add(rowData)
				Next i
				tableData(0) = rows
				templateItems.Add(New Object() {StringTable.StringAt32945(), tableData.Clone})
				rows = New ArrayList
				ReportHelpers.OutputBuffer = ExpandTemplate(templateItems, ReportHelpers.OutputBuffer, False)
			End If
		Else
			If printType = 3 Then
				' The name column widens with depth: 36 + 3n + 3n - 3 + 11 = 44 + 6n. For example,
				' levelCount 2 gives 56.
				nameWidth = 36 + levelCount * 3 + levelCount * 3 - 3 + 11
				headerLine = DataHelpers.RepeatText(StringTable.CachedText1480(), nameWidth)
				headerLine = headerLine + StringTable.CachedString570()
				headerLine = headerLine + DataHelpers.RepeatText(StringTable.CachedText1480(), 11)
				headerLine = headerLine + StringTable.StringAt32950() + headerLine
				footerLine = DataHelpers.RepeatText(StringTable.CachedText1480(), nameWidth)
				footerLine = footerLine + StringTable.CachedString570()
				footerLine = footerLine + DataHelpers.RepeatText(StringTable.CachedText1480(), 11)
				footerLine = footerLine + StringTable.StringAt32950() + footerLine
				' This width centres every header line and is the value returned.
				lineWidth = Len(headerLine)
				' When both the title prefix and the title suffix differ from the StringAt0 entry,
				' the title is centred in half the width and wrapped in them. Otherwise it is
				' centred across the full width.
				If ReportHelpers.TitlePrefix <> StringTable.StringAt0() And ReportHelpers.TitleSuffix <> StringTable.StringAt0() Then
					header(1) = ReportHelpers.HeaderPrefix & ReportHelpers.TitlePrefix & DataHelpers.CenterText(DataHelpers.FormatTitle(DataHelpers.GetSettingText(DataHelpers.SettingsStore(DataHelpers.HeaderKey1))), CInt(lineWidth / 2)) & ReportHelpers.TitleSuffix & ReportHelpers.HeaderSuffix
				Else
					header(1) = ReportHelpers.HeaderPrefix & DataHelpers.CenterText(DataHelpers.FormatTitle(DataHelpers.GetSettingText(DataHelpers.SettingsStore(DataHelpers.HeaderKey1))), CInt(lineWidth)) & ReportHelpers.HeaderSuffix
				End If
				header(2) = DataHelpers.CenterText(DataHelpers.GetSettingText(DataHelpers.SettingsStore(DataHelpers.HeaderKey2)), CInt(lineWidth))
				header(3) = DataHelpers.CenterText(DataHelpers.GetSettingText(DataHelpers.SettingsStore(DataHelpers.HeaderKey3)) & StringTable.GetString5772() & DataHelpers.GetSettingText(DataHelpers.SettingsStore(DataHelpers.HeaderKey4)), CInt(lineWidth))
				header(4) = DataHelpers.CenterText(DataHelpers.GetSettingText(DataHelpers.SettingsStore(DataHelpers.HeaderKey5)) & StringTable.GetString8683() & DataHelpers.GetSettingText(DataHelpers.SettingsStore(DataHelpers.HeaderKey6)), CInt(lineWidth))
				header(5) = DataHelpers.CenterText(StringTable.GetString1155(), CInt(lineWidth))
				Select Case CurrentMode
					Case ReportModeA
						' header(8) puts one text at the left edge and one at the right edge. The
						' spaces between them are Len(headerLine) minus a fixed count per mode
						' (11, 13 or 17), and Space throws if that count is larger than the line.
						header(6) = ReportHelpers.HeaderPrefix & DataHelpers.CenterText(StringTable.StringAt29511(), Len(headerLine)) & ReportHelpers.HeaderSuffix
						header(8) = StringTable.TextEntry17521() & Space(Len(headerLine) - 11) & StringTable.TextEntry17522()
					Case ReportModeB
						header(6) = ReportHelpers.HeaderPrefix & DataHelpers.CenterText(StringTable.LoadString31099(), Len(headerLine)) & ReportHelpers.HeaderSuffix
						header(8) = StringTable.StringAt29754() & Space(Len(headerLine) - 13) & StringTable.StringAt29756()
					Case ReportModeC
						header(6) = ReportHelpers.HeaderPrefix & DataHelpers.CenterText(StringTable.StringAt29507(), Len(headerLine)) & ReportHelpers.HeaderSuffix
						header(8) = StringTable.StringAt32951() & Space(Len(headerLine) - 17) & StringTable.LoadString31097()
				End Select
				' The period line is the formatted start and end dates with the
				' GetCachedString7956 text between them.
				header(7) = DataHelpers.CenterText(DataHelpers.FormatDate(DataHelpers.PeriodStart, True) & StringTable.GetCachedString7956() & DataHelpers.FormatDate(DataHelpers.PeriodEnd, True), Len(headerLine))

				' Each side starts as a one-element array. The print loop begins at i = 1, so
				' element 0 is never printed.
				columns(1) = New Object(0) {}
				columns(2) = New Object(0) {}
				' Reset before each call so that each side's nodes start from index 0, whatever
				' the previous call left in nodeIndex.
				nodeIndex = 0
				' Runs only when the property named by GetString823 on leftRows is above zero, and
				' leftRows must then convert to an ArrayList. The last flag is True for the left
				' side when reportMode is ModeC and False otherwise; the right side gets the
				' opposite value.
				If CallByName(leftRows, StringTable.GetString823(), CallType.Get) > 0 Then AppendTreeNodes(CType(leftRows, ArrayList), nodeIndex, columns(1), CInt(levelCount), 3, IIf(reportMode = ReportModeC, True, False))
				nodeIndex = 0
				If CallByName(rightRows, StringTable.GetString823(), CallType.Get) > 0 Then AppendTreeNodes(CType(rightRows, ArrayList), nodeIndex, columns(2), CInt(levelCount), 3, IIf(reportMode = ReportModeC, False, True))
				' Calls a Math member named by a string entry, through late binding, on the two
				' sides' StringAt4251 property values. The result bounds the row loop below.
				Dim maxRows As Object = NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.LookupString28637(), New Object() {CallByName(columns(1), StringTable.StringAt4251(), CallType.Get), CallByName(columns(2), StringTable.StringAt4251(), CallType.Get)}, Nothing, Nothing, Nothing)
				' When the result is not above zero, nothing is written: no header, no rules, no
				' totals.
				If maxRows > 0 Then
					ReportHelpers.WriteNestedItems(header, lineCount)
					ReportHelpers.AppendToBuffer(output, headerLine)
					lineCount += 1
					' When one side has run out of lines, a blank field (nameWidth spaces, the
					' CachedText1474 separator and 11 spaces) keeps the other side in its column.
					For i = 1 To maxRows - 1
						If CallByName(columns(1), StringTable.StringAt4251(), CallType.Get) - 1 >= i Then
							rowText = columns(1)(i)
						Else
							rowText = Space(nameWidth)
							rowText = rowText + StringTable.CachedText1474()
							rowText = rowText + Space(11)
						End If
						' This text always separates the left half from the right half of a row.
						rowText = rowText + StringTable.CachedString29243()
						If CallByName(columns(2), StringTable.StringAt4251(), CallType.Get) - 1 >= i Then
							rowText = rowText + columns(2)(i)
						Else
							rowText = rowText + Space(nameWidth)
							rowText = rowText + StringTable.CachedText1474()
							rowText = rowText + Space(11)
						End If
						ReportHelpers.AppendToBuffer(output, rowText)
						lineCount += 1
						' A row that takes lineCount past 58 closes the page: a footer rule, a
						' page label with pageNo, and a form feed. The counter then resets to 1,
						' the page number goes up, and the header and rule are written again
						' before the next row.
						If lineCount > 58 Then
							ReportHelpers.AppendToBuffer(output, footerLine)
							ReportHelpers.AppendToBuffer(output, StringTable.CachedText1465() & ReportHelpers.FormatNumberValue(pageNo, StringTable.GetStringSlot2489()))
							ReportHelpers.AppendToBuffer(output, ReportHelpers.FormFeedChar)
							lineCount = 1
							pageNo += 1
							ReportHelpers.AppendToBuffer(output, StringTable.GetString1155())
							ReportHelpers.WriteNestedItems(header, lineCount)
							ReportHelpers.AppendToBuffer(output, headerLine)
							lineCount += 1
						End If
					Next
					' After the last row come a footer rule, a totals line and a closing rule,
					' each of which counts toward lineCount.
					ReportHelpers.AppendToBuffer(output, footerLine)
					lineCount += 1
					rowText = Space(nameWidth - 1)
					' Each total is passed through a Math member named by a string entry and then
					' formatted with the CachedText1523 format. The total sits after nameWidth - 1
					' spaces on its side.
					rowText = rowText + ReportHelpers.FormatNumberValue(NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.CachedText1280(), New Object() {leftTotal}, Nothing, Nothing, Nothing), StringTable.CachedText1523())
					rowText = rowText + StringTable.GetString8683()
					rowText = rowText + Space(nameWidth - 1)
					rowText = rowText + ReportHelpers.FormatNumberValue(NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.CachedText1280(), New Object() {rightTotal}, Nothing, Nothing, Nothing), StringTable.CachedText1523())
					ReportHelpers.AppendToBuffer(output, rowText)
					lineCount += 1
					ReportHelpers.AppendToBuffer(output, DataHelpers.RepeatText(StringTable.CachedText1480(), Len(footerLine)))
					lineCount += 1
					' A page label is added at the end only when the report ran past one page.
					If pageNo > 1 Then ReportHelpers.AppendToBuffer(output, StringTable.CachedText1465() & ReportHelpers.FormatNumberValue(pageNo, StringTable.GetStringSlot2489()))
				End If
			ElseIf printType = 2 Then
				' printType 2 uses fixed widths of 35 and 13 whatever levelCount is, and reads the
				' row lists directly instead of through AppendTreeNodes.
				headerLine = DataHelpers.RepeatText(StringTable.CachedText1480(), 35)
				headerLine = headerLine + StringTable.CachedString570()
				headerLine = headerLine + DataHelpers.RepeatText(StringTable.CachedText1480(), 13)
				headerLine = headerLine + StringTable.CachedString570() + headerLine
				footerLine = DataHelpers.RepeatText(StringTable.CachedText1480(), 35)
				footerLine = footerLine + StringTable.CachedString570()
				footerLine = footerLine + DataHelpers.RepeatText(StringTable.CachedText1480(), 13)
				footerLine = footerLine + StringTable.CachedString570() + footerLine
				lineWidth = Len(headerLine)
				If ReportHelpers.TitlePrefix <> StringTable.StringAt0() And ReportHelpers.TitleSuffix <> StringTable.StringAt0() Then
					header(1) = ReportHelpers.HeaderPrefix & ReportHelpers.TitlePrefix & DataHelpers.CenterText(DataHelpers.FormatTitle(DataHelpers.GetSettingText(DataHelpers.SettingsStore(DataHelpers.HeaderKey1))), CInt(lineWidth / 2)) & ReportHelpers.TitleSuffix & ReportHelpers.HeaderSuffix
				Else
					header(1) = ReportHelpers.HeaderPrefix & DataHelpers.CenterText(DataHelpers.FormatTitle(DataHelpers.GetSettingText(DataHelpers.SettingsStore(DataHelpers.HeaderKey1))), CInt(lineWidth)) & ReportHelpers.HeaderSuffix
				End If
				header(2) = DataHelpers.CenterText(DataHelpers.GetSettingText(DataHelpers.SettingsStore(DataHelpers.HeaderKey2)), CInt(lineWidth))
				header(3) = DataHelpers.CenterText(DataHelpers.GetSettingText(DataHelpers.SettingsStore(DataHelpers.HeaderKey3)) & StringTable.GetString5772() & DataHelpers.GetSettingText(DataHelpers.SettingsStore(DataHelpers.HeaderKey4)), CInt(lineWidth))
				header(4) = DataHelpers.CenterText(DataHelpers.GetSettingText(DataHelpers.SettingsStore(DataHelpers.HeaderKey5)) & StringTable.GetString1155() & DataHelpers.GetSettingText(DataHelpers.SettingsStore(DataHelpers.HeaderKey6)), CInt(lineWidth))
				header(5) = DataHelpers.CenterText(StringTable.GetString1155(), CInt(lineWidth))
				Select Case CurrentMode
					Case ReportModeA
						header(6) = ReportHelpers.HeaderPrefix & DataHelpers.CenterText(StringTable.StringAt29511(), Len(headerLine)) & ReportHelpers.HeaderSuffix
						header(8) = StringTable.TextEntry17521() & Space(Len(headerLine) - 11) & StringTable.TextEntry17522()
					Case ReportModeB
						header(6) = ReportHelpers.HeaderPrefix & DataHelpers.CenterText(StringTable.LoadString31099(), Len(headerLine)) & ReportHelpers.HeaderSuffix
						header(8) = StringTable.StringAt29754() & Space(Len(headerLine) - 13) & StringTable.StringAt29756()
					Case ReportModeC
						header(6) = ReportHelpers.HeaderPrefix & DataHelpers.CenterText(StringTable.StringAt29507(), Len(headerLine)) & ReportHelpers.HeaderSuffix
						header(8) = StringTable.StringAt32951() & Space(Len(headerLine) - 17) & StringTable.LoadString31097()
				End Select
				header(7) = DataHelpers.CenterText(DataHelpers.FormatDate(DataHelpers.PeriodStart, True) & StringTable.GetCachedString7956() & DataHelpers.FormatDate(DataHelpers.PeriodEnd, True), Len(headerLine))

				' Here the bound comes from the two lists' GetString823 property values, not from
				' prebuilt line arrays, so the loop at 266 starts at 0.
				Dim maxRows As Object = NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.LookupString28637(), New Object() {CallByName(leftRows, StringTable.GetString823(), CallType.Get), CallByName(rightRows, StringTable.GetString823(), CallType.Get)}, Nothing, Nothing, Nothing)
				If maxRows > 0 Then
					ReportHelpers.WriteNestedItems(header, lineCount)
					ReportHelpers.AppendToBuffer(output, headerLine)
					lineCount += 1
					For i = 0 To maxRows - 1
						' Set to 0 for each row. It becomes 1 when the left half is blank and 2
						' when both halves are blank, and 2 suppresses the row.
						blankState = 0.0
						rowText = StringTable.StringAt0()
						' Row i is passed to the method named by LookupString28623 for as long as
						' it reads as zero. The loop ends only once that call changes row i or the
						' list size, or a nonzero row appears. IIf evaluates both arms, so every
						' row must have ColumnAmount and ColumnDebit whatever the mode.
						While CallByName(leftRows, StringTable.GetString823(), CallType.Get) - 1 >= i
							If IIf(reportMode = ReportModeC, leftRows(i)(ColumnAmount) = 0.0, leftRows(i)(ColumnDebit) = 0.0) Then
								CallByName(leftRows, StringTable.LookupString28623(), CallType.Method, i)
							Else
								Exit While
							End If
						End While
						If CallByName(leftRows, StringTable.GetString823(), CallType.Get) - 1 >= i Then
							If IIf(reportMode = ReportModeC, leftRows(i)(ColumnAmount) <> 0.0, leftRows(i)(ColumnDebit) <> 0.0) Then
								' Kind 0 prints the stored name. Kinds 1 and 2 look the name up in
								' the connection's lookup table under different prefixes. Each
								' name is padded to 35 characters.
								Select Case leftRows(i)(ColumnKind)
									Case 0
										rowText = DataHelpers.PadText(leftRows(i)(ColumnName), 35, " "c)
									Case 1
										rowText = DataHelpers.PadText(DataHelpers.LookupName(DataHelpers.DataConnection.LookupTable, StringTable.ResourceString14174() & leftRows(i)(ColumnName), True), 35, " "c)
									Case 2
										rowText = DataHelpers.PadText(DataHelpers.LookupName(DataHelpers.DataConnection.LookupTable, StringTable.StringAt1582() & leftRows(i)(ColumnName), True), 35, " "c)
								End Select
								rowText = rowText + StringTable.CachedText1474()
								' ModeC negates left amounts and leaves right amounts unchanged;
								' other modes do the reverse. For example, a left Amount of -250
								' in ModeC is formatted from 250.
								If reportMode = ReportModeC Then
									rowText = rowText + ReportHelpers.FormatNumberValue(-leftRows(i)(ColumnAmount), StringTable.CachedText1523())
								Else
									rowText = rowText + ReportHelpers.FormatNumberValue(leftRows(i)(ColumnAmount), StringTable.CachedText1523())
								End If
							Else
								blankState = 1
								rowText = Space(35)
								rowText = rowText + StringTable.CachedText1474()
								rowText = rowText + Space(13)
							End If
						Else
							blankState = 1
							rowText = Space(35)
							rowText = rowText + StringTable.CachedText1474()
							rowText = rowText + Space(13)
						End If
						rowText = rowText + StringTable.CachedText1474()
						' Same pruning as on the left, but outside ModeC the zero test uses
						' ColumnCredit, and IIf again reads both columns.
						While CallByName(rightRows, StringTable.GetString823(), CallType.Get) - 1 >= i
							If IIf(reportMode = ReportModeC, rightRows(i)(ColumnAmount) = 0.0, rightRows(i)(ColumnCredit) = 0.0) Then
								CallByName(rightRows, StringTable.LookupString28623(), CallType.Method, i)
							Else
								Exit While
							End If
						End While
						If CallByName(rightRows, StringTable.GetString823(), CallType.Get) - 1 >= i Then
							Select Case rightRows(i)(ColumnKind)
								Case 0
									rowText = rowText + DataHelpers.PadText(rightRows(i)(ColumnName), 35, " "c)
								Case 1
									rowText = rowText + DataHelpers.PadText(DataHelpers.LookupName(DataHelpers.DataConnection.LookupTable, StringTable.ResourceString14174() & rightRows(i)(ColumnName), True), 35, " "c)
								Case 2
									rowText = rowText + DataHelpers.PadText(DataHelpers.LookupName(DataHelpers.DataConnection.LookupTable, StringTable.StringAt1582() & rightRows(i)(ColumnName), True), 35, " "c)
							End Select
							rowText = rowText + StringTable.CachedText1474()
							If reportMode = ReportModeC Then
								rowText = rowText + ReportHelpers.FormatNumberValue(rightRows(i)(ColumnAmount), StringTable.CachedText1523())
							Else
								rowText = rowText + ReportHelpers.FormatNumberValue(-rightRows(i)(ColumnAmount), StringTable.CachedText1523())
							End If
						Else
							' Changes 1 to 2 only when the left half was already blank. A blank
							' right half beside a filled left half sets 0, so that row still
							' prints.
							blankState = IIf(blankState = 1, 2, 0.0)
							rowText = rowText + Space(35)
							rowText = rowText + StringTable.CachedText1474()
							rowText = rowText + Space(13)
						End If
						' Suppressed rows add nothing to lineCount, so they do not use up page
						' space. The page check below still runs for them.
						If blankState <> 2 Then
							ReportHelpers.AppendToBuffer(output, rowText)
							lineCount += 1
						End If
						If lineCount > 58 Then
							ReportHelpers.AppendToBuffer(output, footerLine)
							ReportHelpers.AppendToBuffer(output, StringTable.CachedText1465() & ReportHelpers.FormatNumberValue(pageNo, StringTable.GetStringSlot2489()))
							ReportHelpers.AppendToBuffer(output, ReportHelpers.FormFeedChar)
							lineCount = 1
							pageNo += 1
							ReportHelpers.AppendToBuffer(output, StringTable.GetString1155())
							ReportHelpers.WriteNestedItems(header, lineCount)
							ReportHelpers.AppendToBuffer(output, headerLine)
							lineCount += 1
						End If
					Next
					ReportHelpers.AppendToBuffer(output, footerLine)
					lineCount += 1
					rowText = Space(35)
					' The totals use the CachedString18257 format here, not the CachedText1523
					' format of printType 3, and follow 35 spaces on each side.
					rowText = rowText + ReportHelpers.FormatNumberValue(NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.CachedText1280(), New Object() {leftTotal}, Nothing, Nothing, Nothing), StringTable.CachedString18257())
					rowText = rowText + StringTable.GetString1155()
					rowText = rowText + Space(35)
					rowText = rowText + ReportHelpers.FormatNumberValue(NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.CachedText1280(), New Object() {rightTotal}, Nothing, Nothing, Nothing), StringTable.CachedString18257())
					ReportHelpers.AppendToBuffer(output, rowText)
					lineCount += 1
					ReportHelpers.AppendToBuffer(output, DataHelpers.RepeatText(StringTable.CachedText1480(), Len(footerLine)))
					lineCount += 1
					If pageNo > 1 Then ReportHelpers.AppendToBuffer(output, StringTable.CachedText1465() & ReportHelpers.FormatNumberValue(pageNo, StringTable.GetStringSlot2489()))
				End If
			Else
				' Single-list layout. One rule serves as both separator and page rule, and
				' header(8) is set to the StringAt0 entry.
				headerLine = DataHelpers.RepeatText(StringTable.CachedText1480(), 77)
				lineWidth = Len(headerLine)
				If ReportHelpers.TitlePrefix <> StringTable.StringAt0() And ReportHelpers.TitleSuffix <> StringTable.StringAt0() Then
					' For example, a 77-character lineWidth gives CInt(38.5) = 38, because CInt
					' rounds halves to the even integer.
					header(1) = ReportHelpers.HeaderPrefix & ReportHelpers.TitlePrefix & DataHelpers.CenterText(DataHelpers.FormatTitle(DataHelpers.GetSettingText(DataHelpers.SettingsStore(DataHelpers.HeaderKey1))), CInt(lineWidth / 2)) & ReportHelpers.TitleSuffix & ReportHelpers.HeaderSuffix
				Else
					header(1) = ReportHelpers.HeaderPrefix & DataHelpers.CenterText(DataHelpers.FormatTitle(DataHelpers.GetSettingText(DataHelpers.SettingsStore(DataHelpers.HeaderKey1))), CInt(lineWidth)) & ReportHelpers.HeaderSuffix
				End If
				header(2) = DataHelpers.CenterText(DataHelpers.GetSettingText(DataHelpers.SettingsStore(DataHelpers.HeaderKey2)), CInt(lineWidth))
				header(3) = DataHelpers.CenterText(DataHelpers.GetSettingText(DataHelpers.SettingsStore(DataHelpers.HeaderKey3)) & StringTable.GetString5772() & DataHelpers.GetSettingText(DataHelpers.SettingsStore(DataHelpers.HeaderKey4)), CInt(lineWidth))
				header(4) = DataHelpers.CenterText(DataHelpers.GetSettingText(DataHelpers.SettingsStore(DataHelpers.HeaderKey5)) & StringTable.GetString1155() & DataHelpers.GetSettingText(DataHelpers.SettingsStore(DataHelpers.HeaderKey6)), CInt(lineWidth))
				header(5) = DataHelpers.CenterText(StringTable.GetString1155(), CInt(lineWidth))
				Select Case CurrentMode
					Case ReportModeA
						header(6) = ReportHelpers.HeaderPrefix & DataHelpers.CenterText(StringTable.StringAt29511(), Len(headerLine)) & ReportHelpers.HeaderSuffix
					Case ReportModeB
						header(6) = ReportHelpers.HeaderPrefix & DataHelpers.CenterText(StringTable.LoadString31099(), Len(headerLine)) & ReportHelpers.HeaderSuffix
					Case ReportModeC
						header(6) = ReportHelpers.HeaderPrefix & DataHelpers.CenterText(StringTable.StringAt29507(), Len(headerLine)) & ReportHelpers.HeaderSuffix
				End Select
				header(7) = DataHelpers.CenterText(DataHelpers.FormatDate(DataHelpers.PeriodStart, True) & StringTable.GetCachedString7956() & DataHelpers.FormatDate(DataHelpers.PeriodEnd, True), Len(headerLine))
				header(8) = StringTable.StringAt0()
				' Only leftRows is printed in this layout. rightRows and both totals are not used.
				If CallByName(leftRows, StringTable.GetString823(), CallType.Get) > 0 Then
					ReportHelpers.WriteNestedItems(header, lineCount)
					For i = 0 To CallByName(leftRows, StringTable.GetString823(), CallType.Get) - 1
						' Each row's ColumnLineText is padded with spaces to the rule's length, so
						' every line has the same width.
						ReportHelpers.AppendToBuffer(output, DataHelpers.PadText(leftRows(i)(ColumnLineText), Len(headerLine), " "c))
						lineCount += 1
						' This layout allows up to 75 lines per page before it writes the rule, a
						' page label and a form feed, then starts a new page with the header.
						If lineCount > 75 Then
							ReportHelpers.AppendToBuffer(output, headerLine)
							ReportHelpers.AppendToBuffer(output, StringTable.CachedText1465() & ReportHelpers.FormatNumberValue(pageNo, StringTable.GetStringSlot2489()))
							ReportHelpers.AppendToBuffer(output, ReportHelpers.FormFeedChar)
							lineCount = 1
							pageNo += 1
							ReportHelpers.AppendToBuffer(output, StringTable.GetString1155())
							ReportHelpers.WriteNestedItems(header, lineCount)
							ReportHelpers.AppendToBuffer(output, headerLine)
							lineCount += 1
						End If
					Next
					' As in the other layouts, a final page label appears only when more than one
					' page was written.
					If pageNo > 1 Then ReportHelpers.AppendToBuffer(output, StringTable.CachedText1465() & ReportHelpers.FormatNumberValue(pageNo, StringTable.GetStringSlot2489()))
				End If
			End If
		End If
		' Returns 0 from the template path and Len(headerLine) from the text paths, even when no
		' rows were printed.
		Return lineWidth
	End Function

End Class
End Namespace
