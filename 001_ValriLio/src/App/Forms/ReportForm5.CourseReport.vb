' Builds a per-course ledger report from an HTML-style text template and leaves the finished text
' in ReportHelpers.OutputBuffer. Nothing happens when the template file is missing. For each
' course in courseList, BuildReport reads the opening balance, optional imported rows from other
' data folders and the local transactions. It keeps running debit and credit totals in a
' per-course totals array and renders a section from part 1 of the split template. Staff entries
' collected through the ByRef staffList get page numbers and are rendered as a final table, or
' that block is stripped when the list stays empty.
Imports Localization
Imports mySWTOOL.melraRel
Imports System.Data.OleDb
Imports Microsoft.VisualBasic.CompilerServices

Namespace App.Forms
Partial Public Class ReportForm5
	Inherits Form

	''' <summary>
	''' courseList, options, dateRange, staffList and layoutSettings are all read late-bound, so
	''' index and property access resolve at run time. options(2) adds notes, options(3) picks the
	''' sort order, options(4) gives each course its own page and options(5) collects staff rows.
	''' layoutSettings(1) and (2) are column widths, and layoutSettings(3) feeds the number format.
	''' </summary>
	Private Sub BuildReport(
			ByVal courseList As Object,
			ByVal options As Object,
			ByVal dateRange As Object,
			ByRef staffList As Object,
			ByVal layoutSettings As Object
		)
		If My.Computer.FileSystem.FileExists(DataHelpers.TemplatePath & StringTable.StringAt32424) Then
			' The array is sized from a late-bound property of dateRange, but only indices 1 and 2
			' are filled (start and end in save format).
			Dim savedDates(CallByName(dateRange, StringTable.GetString5707, CallType.Get)) As String
			Dim orderClause As String = Me.BuildOrderClause(options(3))
			Dim statusValue, courseId, totals, balance As Object
			Dim courseCommand As System.Data.OleDb.OleDbCommand
			Dim courseReader As System.Data.OleDb.OleDbDataReader
			Dim sectionItems As New System.Collections.ArrayList
			Dim rowItems As New System.Collections.ArrayList
			' tableHeader has one slot more than detailRow (seven against six). Slots 1 to 6 hold
			' column labels and slot 0 later receives the row list for the current course.
			Dim detailRow(5), templateParts(), tableHeader(detailRow.Length) As Object 'array for Jiaoshi Detials
			Dim reportText, sectionText, bodyText, numberFormat, startDateText As String
			Dim lineCount As Integer
			reportText = StringTable.DefaultText
			sectionText = StringTable.DefaultText
			bodyText = StringTable.DefaultText
			numberFormat = DataHelpers.BuildNumberFormat(StringTable.CachedText1466, layoutSettings(3)) & StringTable.FormatSuffix
			lineCount = 0
			startDateText = StringTable.DefaultText
			reportText = My.Computer.FileSystem.ReadAllText(DataHelpers.TemplatePath & StringTable.StringAt32424)
			If chkNoDateRange.Checked = False Then
				' The date placeholder is filled only when the no-date-range box is unchecked.
				' Each bound is added only if its masked box is not blank, so an open end leaves
				' just the other bound.
				reportText = reportText.Replace(StringTable.GetCachedString8129, IIf(Not txtDateFrom.IsBlankDate(StringTable.DefaultText, False), StringTable.GetCachedString8130 & DirectCast(txtDateFrom, MaskedTextBox).Text, StringTable.DefaultText) _
								& IIf(Not txtDateTo.IsBlankDate(StringTable.DefaultText, False), StringTable.StringAt32425 & DirectCast(txtDateTo, MaskedTextBox).Text, StringTable.DefaultText))
			End If
			' The classroom items are rendered into the whole template before it is split, so the
			' split parts already carry them.
			My.Forms.VirtualClassForm.LoadClassroomItems(sectionItems, StringTable.GetText29890, chkClassOption1.Checked, StringTable.DefaultText, chkClassOption3.Checked, chkClassOption2.Checked)
			reportText = ReportHelpers.RenderTableList(sectionItems, reportText)
			' Part 1 is the inner template rendered once per course. Parts 2 and 3 are the text
			' before and after it, and they wrap the accumulated body at the end.
			templateParts = DataHelpers.SplitTemplate(StringTable.StringAt32426, StringTable.StringAt32427, reportText)
			savedDates(1) = SetDateInSaveFormat(dateRange(1))
			savedDates(2) = SetDateInSaveFormat(dateRange(2))
			tableHeader(1) = StringTable.LookupString17194()
			tableHeader(2) = StringTable.StringAt32428()
			tableHeader(3) = StringTable.GetString5822()
			tableHeader(4) = StringTable.LazyStringAt32209()
			tableHeader(5) = StringTable.LazyStringAt32210()
			tableHeader(6) = StringTable.LazyStringAt32274()
			' courseList is treated as 1-based: index 0 is skipped and the loop stops one below
			' the late-bound count.
			For courseIndex As Integer = 1 To CallByName(courseList, StringTable.GetString5707, CallType.Get) - 1
				sectionItems = New System.Collections.ArrayList
				rowItems = New System.Collections.ArrayList
				' A fresh five-slot totals array per course holds the running debit and credit
				' sums read through the _optionKey fields. Totals never carry over from one course
				' to the next.
				totals = New Object(4) {}
				totals(_optionKeyOne) = 0.0
				totals(_optionKeyTwo) = 0.0
				totals(_optionKeyThree) = 0.0
				totals(_optionKeyFour) = 0.0

				' The course query is built by appending the list entry and the order clause from
				' BuildOrderClause to a fixed query prefix.
				courseCommand = New System.Data.OleDb.OleDbCommand(StringTable.StringAt32429 & courseList(courseIndex) & orderClause, DataHelpers.Db.connectionString)
				courseReader = courseCommand.ExecuteReader
				While courseReader.Read
					Try
						sectionItems = New System.Collections.ArrayList
						rowItems = New System.Collections.ArrayList
						courseId = courseReader(StringTable.CourseIdField)
						statusValue = courseReader(StringTable.StatusField)
						Dim detailText As String = StringTable.DefaultText
						' The detail lookup runs only when one of the three detail boxes is
						' ticked. Any error in it is swallowed, so the course is still listed with
						' whatever detailText was built before the failure.
						If (chkShowDetails.Checked Or chkShowSeries.Checked Or chkShowHours.Checked) Then
							Dim detailCommand As OleDbCommand = Nothing
							Dim detailReader As OleDbDataReader = Nothing
							Try
								detailCommand = New System.Data.OleDb.OleDbCommand(StringTable.DetailQuery & courseId, DataHelpers.DataConnection.connectionString)
								detailReader = detailCommand.ExecuteReader
								detailReader.Read()
								If chkShowDetails.Checked Then
									' Each piece is added only when its field is non-empty, and a
									' separator is put between pieces only when text already
									' exists, so empty fields leave no stray separators.
									detailText = detailReader(StringTable.DetailFieldA).ToString.Trim & IIf(detailReader(StringTable.DetailFieldA).ToString.Trim <> StringTable.DefaultText, StringTable.GetString5772, StringTable.DefaultText) & detailReader(StringTable.GetStringSlot2418).ToString.Trim
									detailText += IIf(detailText <> StringTable.DefaultText And (detailReader(StringTable.GetStringSlot2419).ToString.Trim <> StringTable.DefaultText Or detailReader(StringTable.DetailFieldB).ToString.Trim <> StringTable.DefaultText), StringTable.GetString1076, StringTable.DefaultText) & detailReader(StringTable.GetStringSlot2419) & IIf(detailReader(StringTable.GetStringSlot2419).ToString.Trim <> StringTable.DefaultText, StringTable.GetString5772, StringTable.DefaultText) & detailReader(StringTable.DetailFieldB).ToString.Trim
									detailText += IIf(detailText = StringTable.DefaultText, StringTable.DefaultText, StringTable.GetString1076) & detailReader(StringTable.DetailFieldC) & IIf(detailReader(StringTable.DetailFieldD) <> StringTable.DefaultText, StringTable.GetCachedString7956, StringTable.DefaultText) & detailReader(StringTable.DetailFieldD)
									detailText += IIf(detailText = StringTable.DefaultText, StringTable.DefaultText, StringTable.GetString1076) & detailReader(StringTable.DetailFieldE).ToString
									detailText += IIf(detailText = StringTable.DefaultText, StringTable.DefaultText, StringTable.GetString1076) + IIf(detailReader(StringTable.DetailFieldF) <> StringTable.DefaultText, StringTable.GetCachedString7951 & detailReader(StringTable.DetailFieldF), StringTable.DefaultText) & IIf(detailReader(StringTable.GetCachedString7954) <> StringTable.DefaultText, StringTable.GetString8686 & detailReader(StringTable.GetCachedString7954), StringTable.DefaultText)
								End If
								If chkShowSeries.Checked Then
									' When the series box is ticked, the hours text is appended
									' after the series with a different separator than when hours
									' appear alone.
									detailText += IIf(detailText <> StringTable.DefaultText And detailReader(StringTable.LazyString2248).ToString.Trim <> StringTable.DefaultText, StringTable.Separator, StringTable.DefaultText) & IIf(detailReader(StringTable.LazyString2248).ToString.Trim = StringTable.DefaultText, StringTable.DefaultText, StringTable.GetString11606 & detailReader(StringTable.LazyString2248).ToString)
									If chkShowHours.Checked Then
										detailText += IIf(detailText <> StringTable.DefaultText And detailReader(StringTable.GetString972).ToString.Trim <> StringTable.DefaultText, StringTable.GetString5772, StringTable.DefaultText) & IIf(detailReader(StringTable.GetString972).ToString.Trim = StringTable.DefaultText, StringTable.DefaultText, StringTable.LabelPrefix & detailReader(StringTable.GetString972).ToString)
									End If
								Else
									If chkShowHours.Checked Then
										detailText += IIf(detailText <> StringTable.DefaultText And detailReader(StringTable.GetString972).ToString.Trim <> StringTable.DefaultText, StringTable.Separator, StringTable.DefaultText) & IIf(detailReader(StringTable.GetString972).ToString.Trim = StringTable.DefaultText, StringTable.DefaultText, StringTable.LabelPrefix & detailReader(StringTable.GetString972).ToString)
									End If
								End If
							Catch
							Finally
								If detailReader IsNot Nothing Then detailReader.Close()
								If detailCommand IsNot Nothing Then detailCommand.Dispose()
							End Try
						Else
						End If
						' The course heading is the name field, followed by a separator and the
						' detail text only when the trimmed detail is non-empty.
						sectionItems.Add(New Object() {StringTable.StringAt32430, courseReader(StringTable.CourseNameField) & IIf(detailText.Trim <> StringTable.DefaultText, StringTable.Separator & detailText, StringTable.DefaultText)})

						' Each staff entry has three looked-up values padded to 35, 20 and 15
						' characters. Its page slot is the current PageCounter when courses get
						' their own pages, otherwise -99, which is resolved after the course loop.
						If options(5) Then Call CallByName(staffList, StringTable.AddMemberName, CallType.Method, New Object() {New Object() {DataHelpers.PadText(DataHelpers.LookupScalar(DataHelpers.DataConnection.connectionString, StringTable.NameQuery & courseId, True), 35, " "c), DataHelpers.PadText(DataHelpers.LookupScalar(DataHelpers.DataConnection.connectionString, StringTable.StringAt32418 & courseId, True), 20, " "c), DataHelpers.PadText(DataHelpers.LookupScalar(DataHelpers.DataConnection.connectionString, StringTable.StringAt32419 & courseId, True), 15, " "c), IIf(options(4), ReportHelpers.PageCounter, -99)}})
						' When the start date is blank or equals the period start, the stored
						' balance field and a looked-up start date are used. Otherwise the opening
						' balance is computed as of savedDates(1), and that date is shown.
						If dateRange(1) = DateHelper.FormatDate(DataHelpers.PeriodStart, True) Or DateHelper.IsBlankDateValue(dateRange(1)) Then
							balance = courseReader(StringTable.ResourceString14267)
							startDateText = DataHelpers.LookupScalar(DataHelpers.Db.connectionString, StringTable.LookupString28428 & courseId, False)
							startDateText = txtDateFrom.SetDateInShowFormat(startDateText, True)
						Else
							balance = My.Forms.OpeningBalanceForm.GetOpeningBalance(savedDates(1), courseId, False)
							startDateText = txtDateFrom.SetDateInShowFormat(savedDates(1), True)
						End If
						Dim importedRows As System.Collections.ArrayList
						importedRows = New System.Collections.ArrayList
						Dim importedAmounts As New System.Collections.ArrayList
						Dim importFolder As String = StringTable.DefaultText
						If chkIncludeImported.Checked = True Then
							Try
								' Imports are read only when the stored setting is positive. Each
								' row of the source query names a folder, and an error in one
								' folder shows a message and moves on to the next.
								If DataHelpers.SettingsStore(DataHelpers.ImportSettingKey) > 0 Then
									DataHelpers.Accessor.Command = New System.Data.OleDb.OleDbCommand(StringTable.GetCachedText12605 & DataHelpers.CurrentUnitId & StringTable.GetCachedText12606 & DataHelpers.SettingsStore(DataHelpers.ImportSettingKey), DataHelpers.Accessor.connectionString)
									DataHelpers.Accessor.Reader = DataHelpers.Accessor.Command.ExecuteReader()
									While DataHelpers.Accessor.Reader.Read
										Try
											importFolder = DataHelpers.BasePath & StringTable.GetString1043 & DataHelpers.Accessor.Reader(StringTable.GetStringSlot2343)
											If My.Computer.FileSystem.FileExists(DataHelpers.BasePath & StringTable.GetStringSlot2319) Then
												Dim localAccessor As New DataHelpers.DataAccessor
												Dim importedCourseId As Integer = 0
												localAccessor.Open(StringTable.GetString1037 & DataHelpers.BasePath & StringTable.GetStringSlot2320 & StatusFiles.TitleText)
												Try
												' Assigning courseId to an Integer converts it. Ids
												' that are not positive skip the remote lookup.
												importedCourseId = courseId
												If importedCourseId > 0 Then
													If My.Computer.FileSystem.FileExists(importFolder & StringTable.GetString1043 & DataHelpers.RunCounter & StringTable.GetCachedText12601) Then
														Dim remoteAccessor As New DataHelpers.DataAccessor
														remoteAccessor.Open(StringTable.GetString1037 & importFolder & StringTable.GetString1043 & DataHelpers.RunCounter & StringTable.GetString1044 & StatusFiles.TitleText)
														Try
															' Both the scalar lookup and the rows summed below
															' go into balance before the opening-balance row is
															' built, so the opening row already includes
															' imported amounts.
															balance += DataHelpers.LookupScalar(remoteAccessor.connectionString, StringTable.StringAt32431 & importedCourseId, True)
															remoteAccessor.Command = New System.Data.OleDb.OleDbCommand(StringTable.StringAt32432 & importedCourseId & StringTable.StringAt32433 & Val(savedDates(1)) & StringTable.GetStringSlot2341, remoteAccessor.connectionString)
															remoteAccessor.Reader = remoteAccessor.Command.ExecuteReader
															While remoteAccessor.Reader.Read
																balance += remoteAccessor.Reader(StringTable.CachedString732)
															End While
															DataHelpers.CloseReader(remoteAccessor.Command, remoteAccessor.Reader, Nothing)
														Catch
														End Try
														Try
															remoteAccessor.Command = New System.Data.OleDb.OleDbCommand(StringTable.StringAt32432 & importedCourseId & StringTable.LookupString17166 & Val(savedDates(2)) & StringTable.GetStringSlot2341, remoteAccessor.connectionString)
															remoteAccessor.Reader = remoteAccessor.Command.ExecuteReader
															While remoteAccessor.Reader.Read
																' The end-date query can return rows before the
																' start date. Those are skipped here because the
																' earlier query has already added their amounts to
																' balance.
																If Val(remoteAccessor.Reader(StringTable.DateField)) >= Val(savedDates(1)) Then
																	' ReDim without Preserve makes a new empty array of
																	' the same size. Each stored row is therefore a
																	' distinct object; reusing one array would make
																	' every entry in the list show the last row.
																	ReDim detailRow(detailRow.Length - 1)
																	detailRow(0) = SetDateInShowFormat(remoteAccessor.Reader(StringTable.DateField))
																	detailRow(1) = DataHelpers.PadText(remoteAccessor.Reader(StringTable.CachedStringAt18914), layoutSettings(2), " "c).Trim
																	detailRow(2) = DataHelpers.PadText(DataHelpers.LookupScalar(localAccessor.connectionString, StringTable.NameQuery & remoteAccessor.Reader(StringTable.ResourceString14245), True), layoutSettings(1), " "c)
																	If options(2) And remoteAccessor.Reader(StringTable.NoteField).ToString.Trim <> StringTable.DefaultText Then
																		detailRow(2) &= StringTable.StringAt32434 & remoteAccessor.Reader(StringTable.NoteField).ToString.Replace(StringTable.CachedText1528, StringTable.ReplacementText).Trim & StringTable.LazyStringAt32312
																		lineCount += 1
																	End If
																	' Positive amounts go in column 3 and negative ones
																	' in column 4. A zero amount fills neither, so both
																	' stay Nothing in the fresh array.
																	If remoteAccessor.Reader(StringTable.AmountField) > 0 Then
																		detailRow(3) = ReportHelpers.FormatNumberValue(Math.Abs(remoteAccessor.Reader(StringTable.AmountField)), numberFormat)
																		detailRow(4) = StringTable.CachedText1480
																	ElseIf remoteAccessor.Reader(StringTable.AmountField) < 0 Then
																		detailRow(3) = StringTable.CachedText1480
																		detailRow(4) = ReportHelpers.FormatNumberValue(Math.Abs(remoteAccessor.Reader(StringTable.AmountField)), numberFormat)
																	End If
																	' This running balance is provisional, because
																	' imported amounts are not yet in totals. Column 5
																	' is overwritten when the imported rows are appended
																	' after the local ones.
																	detailRow(5) = ReportHelpers.FormatNumberValue(Math.Abs(totals(_optionKeyOne) - totals(_optionKeyTwo)), numberFormat) & IIf(totals(_optionKeyOne) - totals(_optionKeyTwo) > 0, StringTable.LookupString28639, StringTable.LookupString28640)
																	importedRows.Add(detailRow)
																	' Amounts are kept in a parallel list whose indices
																	' match importedRows, so the later loop can update
																	' totals in the same order.
																	importedAmounts.Add(remoteAccessor.Reader(StringTable.AmountField))
																End If
															End While
														Catch
														End Try
														remoteAccessor.Close(remoteAccessor)
													End If
												End If
												Finally
													localAccessor.Close(localAccessor)
												End Try
											End If
										Catch
											MsgBox(Err.Description)
										End Try
									End While
									DataHelpers.CloseReader(DataHelpers.Accessor.Command, DataHelpers.Accessor.Reader, Nothing)
								End If
							Catch
								MsgBox(Err.Description)
							End Try
						End If

						' A zero balance produces no opening row, and totals stay at 0.0 until the
						' first transaction.
						If balance <> 0 Then
							ReDim detailRow(detailRow.Length - 1)
							detailRow(0) = startDateText
							detailRow(1) = StringTable.DefaultText
							detailRow(2) = StringTable.StringAt32435
							' The opening balance seeds totals. For example, a balance of -250
							' puts 250 in column 4 and adds 250 to the credit-side total.
							If balance > 0 Then
								detailRow(3) = ReportHelpers.FormatNumberValue(Math.Abs(balance), numberFormat)
								detailRow(4) = StringTable.CachedText1480
								totals(_optionKeyOne) += Math.Abs(balance)
							ElseIf balance < 0 Then
								detailRow(3) = StringTable.CachedText1480
								detailRow(4) = ReportHelpers.FormatNumberValue(Math.Abs(balance), numberFormat)
								totals(_optionKeyTwo) += Math.Abs(balance)
							End If
							' The running balance is the absolute difference of the two totals
							' with a side suffix. For example, 150 against 40 shows 110 with
							' LookupString28639, and 40 against 150 shows 110 with
							' LookupString28640. Equal totals show 0 with the second suffix.
							detailRow(5) = ReportHelpers.FormatNumberValue(Math.Abs(totals(_optionKeyOne) - totals(_optionKeyTwo)), numberFormat) & IIf(totals(_optionKeyOne) - totals(_optionKeyTwo) > 0, StringTable.LookupString28639, StringTable.LookupString28640)
							rowItems.Add(detailRow)
						End If

						' Local transactions are queried up to the end date and filtered to the
						' start date in code, as for imported rows. A failing row shows a message
						' and the loop continues with the next one.
						DataHelpers.Db.Command = New System.Data.OleDb.OleDbCommand(StringTable.StringAt32432 & courseId & StringTable.LookupString17166 & Val(savedDates(2)) & StringTable.StringAt32436, DataHelpers.Db.connectionString)
						DataHelpers.Db.Reader = DataHelpers.Db.Command.ExecuteReader
						While DataHelpers.Db.Reader.Read
							Try
								If Val(DataHelpers.Db.Reader(StringTable.DateField)) >= Val(savedDates(1)) Then
									ReDim detailRow(detailRow.Length - 1)
									detailRow(0) = SetDateInShowFormat(DataHelpers.Db.Reader(StringTable.DateField))
									detailRow(1) = DataHelpers.PadText(DataHelpers.Db.Reader(StringTable.CachedStringAt18914), layoutSettings(2), " "c).Trim
									detailRow(2) = DataHelpers.PadText(DataHelpers.LookupScalar(DataHelpers.DataConnection.connectionString, StringTable.NameQuery & DataHelpers.Db.Reader(StringTable.ResourceString14245), True), layoutSettings(1), " "c)
									' A note makes the row take an extra printed line, which is
									' counted toward the 72-line page break.
									If options(2) And DataHelpers.Db.Reader(StringTable.NoteField).ToString.Trim <> StringTable.DefaultText Then
										detailRow(2) &= StringTable.StringAt32434 & DataHelpers.Db.Reader(StringTable.NoteField).ToString.Replace(StringTable.CachedText1528, StringTable.ReplacementText).Trim & StringTable.LazyStringAt32312
										lineCount += 1
									End If
									If DataHelpers.Db.Reader(StringTable.AmountField) > 0 Then
										detailRow(3) = ReportHelpers.FormatNumberValue(Math.Abs(DataHelpers.Db.Reader(StringTable.AmountField)), numberFormat)
										detailRow(4) = StringTable.CachedText1480
										totals(_optionKeyOne) += Math.Abs(DataHelpers.Db.Reader(StringTable.AmountField))
									ElseIf DataHelpers.Db.Reader(StringTable.AmountField) < 0 Then
										detailRow(3) = StringTable.CachedText1480
										detailRow(4) = ReportHelpers.FormatNumberValue(Math.Abs(DataHelpers.Db.Reader(StringTable.AmountField)), numberFormat)
										totals(_optionKeyTwo) += Math.Abs(DataHelpers.Db.Reader(StringTable.AmountField))
									End If
									detailRow(5) = ReportHelpers.FormatNumberValue(Math.Abs(totals(_optionKeyOne) - totals(_optionKeyTwo)), numberFormat) & IIf(totals(_optionKeyOne) - totals(_optionKeyTwo) > 0, StringTable.LookupString28639, StringTable.LookupString28640)
									rowItems.Add(detailRow)
								End If
							Catch
								MsgBox(Err.Description)
							End Try
						End While
						DataHelpers.CloseReader(DataHelpers.Db.Command, DataHelpers.Db.Reader, Nothing)

						Try
							' Imported rows are appended after the local rows, and their amounts
							' are added to the shared totals here to give their running
							' balances. The loop is in one Try, so the first failure silently
							' drops the remaining imported rows.
							For rowIndex As Integer = 0 To importedRows.Count - 1
								If importedAmounts(rowIndex) > 0 Then
									totals(_optionKeyOne) += Math.Abs(importedAmounts(rowIndex))
								ElseIf importedAmounts(rowIndex) < 0 Then
									totals(_optionKeyTwo) += Math.Abs(importedAmounts(rowIndex))
								End If
								importedRows(rowIndex)(5) = ReportHelpers.FormatNumberValue(Math.Abs(totals(_optionKeyOne) - totals(_optionKeyTwo)), numberFormat) & IIf(totals(_optionKeyOne) - totals(_optionKeyTwo) > 0, StringTable.LookupString28639, StringTable.LookupString28640)
								' What is added is the value of a late-bound property read from
								' the row, not the row array itself.
								rowItems.Add(CallByName(importedRows(rowIndex), StringTable.StringAt32437, CallType.Get))
							Next
						Catch
						End Try

						' Clone is shallow, so each course's section keeps its own header array
						' while sharing the current rowItems list. The closing row added below
						' still reaches this table.
						tableHeader(0) = rowItems
						sectionItems.Add(New Object() {StringTable.StringAt32438, tableHeader.Clone})

						' The closing row posts the difference on the side opposite the larger
						' total. For example, 150 against 40 puts 110 in column 4, as a balancing
						' entry.
						If totals(_optionKeyOne) > 0 Or totals(_optionKeyTwo) > 0 Then
							ReDim detailRow(detailRow.Length - 1)
							detailRow(0) = StringTable.DefaultText
							detailRow(1) = StringTable.DefaultText
							detailRow(2) = StringTable.StringAt32439
							If totals(_optionKeyOne) > totals(_optionKeyTwo) Then
								detailRow(3) = StringTable.CachedText1480
								detailRow(4) = ReportHelpers.FormatNumberValue(Math.Abs(totals(_optionKeyOne) - totals(_optionKeyTwo)), numberFormat)
							Else
								detailRow(3) = ReportHelpers.FormatNumberValue(Math.Abs(totals(_optionKeyOne) - totals(_optionKeyTwo)), numberFormat)
								detailRow(4) = StringTable.CachedText1480
							End If
							detailRow(5) = ReportHelpers.FormatNumberValue(Math.Abs(totals(_optionKeyOne) - totals(_optionKeyTwo)), numberFormat) & IIf(totals(_optionKeyOne) - totals(_optionKeyTwo) > 0, StringTable.LookupString28639, StringTable.LookupString28640)
							rowItems.Add(detailRow)
						End If
						' Each section counts its table rows plus four fixed lines. Note lines
						' were already counted as rows were built.
						lineCount += rowItems.Count + 4
						rowItems = New System.Collections.ArrayList
						' The summary row reuses rowItems as a new list. Its first two cells apply
						' the same late-bound Math method to both totals, and the third repeats
						' the signed difference.
						rowItems.Add(New Object() {ReportHelpers.FormatNumberValue(NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.LookupString28637, New Object() {totals(_optionKeyOne), totals(_optionKeyTwo)}, Nothing, Nothing, Nothing), numberFormat), ReportHelpers.FormatNumberValue(NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.LookupString28637, New Object() {totals(_optionKeyOne), totals(_optionKeyTwo)}, Nothing, Nothing, Nothing), numberFormat), ReportHelpers.FormatNumberValue(Math.Abs(totals(_optionKeyOne) - totals(_optionKeyTwo)), numberFormat) & IIf(totals(_optionKeyOne) - totals(_optionKeyTwo) > 0, StringTable.LookupString28639, StringTable.LookupString28640)})
						sectionItems.Add(New Object() {StringTable.CachedText1524, New Object() {rowItems, StringTable.LazyStringAt32314, StringTable.LazyStringAt32315, StringTable.LazyStringAt32316}})
						sectionText = ReportHelpers.RenderTableList(sectionItems, templateParts(1))
						' In per-page mode every course gets its own copy of the leading template
						' part, and a page separator goes between courses but not after the last
						' one.
						If options(4) Then
							bodyText += templateParts(2) & sectionText
							If courseIndex < CallByName(courseList, StringTable.Text30762, CallType.Get) - 1 Then bodyText += ReportHelpers.DefaultSlot
							ReportHelpers.PageCounter += 1
						Else
							bodyText += sectionText
						End If
					Catch 'when error, does not inclide in the job
					End Try
				End While
				' Any error inside a course record skips that record's section entirely, but the
				' reader is still closed here.
				DataHelpers.CloseReader(courseCommand, courseReader, Nothing)
				If CallByName(staffList, StringTable.GetString823, CallType.Get) > 0 Then
					If options(5) And Not options(4) Then '-----PRint teacher admin staff for each loop if not arrangement by chinese
						' Page breaks are estimated per course from the line count. Above 72 lines
						' the page counter advances and the count restarts at zero without
						' carrying the remainder; for example, 80 lines become page plus one and a
						' count of 0.
						If lineCount > 72 Then
							lineCount = 0
							ReportHelpers.PageCounter += 1
						End If
						' Staff rows added without page numbering carry -99 at 102. Every
						' trailing placeholder from this entry gets the current page here.
						Dim staffIndex As Integer = CallByName(staffList, StringTable.GetText3515, CallType.Get) - 1
						While staffIndex >= 0 AndAlso staffList(staffIndex)(3) = -99
							staffList(staffIndex)(3) = ReportHelpers.PageCounter 'This means that it is not split page, need to apend page no
							staffIndex -= 1
						End While
					End If
				End If
			Next
			' In per-page mode the body already holds the leading part for each course, so only
			' the trailing part is added. Otherwise the body is wrapped once, with a separator
			' before the staff table when staff rows exist.
			If options(4) Then
				bodyText += templateParts(3)
				reportText = bodyText
			Else
				reportText = templateParts(2) & bodyText & IIf(CallByName(staffList, StringTable.GetString823, CallType.Get) > 0, ReportHelpers.DefaultSlot, StringTable.DefaultText) & templateParts(3)
			End If

			' With staff rows, the staff table is rendered into the assembled report under four
			' column labels. Without them, the text between the second marker pair is cut out,
			' keeping only parts 2 and 3.
			If CallByName(staffList, StringTable.GetString823, CallType.Get) > 0 Then
				rowItems = New System.Collections.ArrayList
				rowItems.Add(New Object() {StringTable.StringAt32440, New Object() {staffList, StringTable.LookupString18591, StringTable.StringAt32441, StringTable.StringAt32442, StringTable.StringAt32443}})
				reportText = ReportHelpers.RenderTableList(rowItems, reportText)
			Else
				templateParts = DataHelpers.SplitTemplate(StringTable.StringAt32444, StringTable.StringAt32445, reportText)
				reportText = templateParts(2) & templateParts(3)
			End If
			' The result is handed over only through this shared buffer, so callers must read
			' OutputBuffer after BuildReport returns.
			ReportHelpers.OutputBuffer = reportText
		End If
	End Sub
End Class
End Namespace
