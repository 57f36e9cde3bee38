' Shows goods lines from stored invoices in a grid and copies the ones the user ticks into the
' main form's current entry. Load sets up the layout and then calls LoadInvoiceRows, which walks
' each invoice, reads its detail lines and adds a row for every line whose ReadScalar check
' returns zero. BtnSelect_Click creates the main entry record if the main form has not created one
' yet. It then reads each ticked line from the database again and writes it through a series of
' RunCommand updates followed by ApplyAdjustment. Closing the form, by button, Escape or after
' selecting, re-enables the main form and refreshes its entries and totals.
Imports mySWTOOL.melraRel.ToolModule
Imports App.Forms
Imports Localization

Namespace DataEntry
Public Class GoodsDetailForm

	Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
		Me.Close()
	End Sub
	''' <summary>
	''' Runs on every close path, including the close at the end of BtnSelect_Click, so the main
	''' form refreshes after goods are copied. The main form is re-enabled and refreshed only while
	''' it is visible.
	''' </summary>
	Private Sub GoodsDetailForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
		If App.Forms2.MainForm.Instance.Visible Then
			App.Forms2.MainForm.Instance.Enabled = True
			App.Forms2.MainForm.Instance.RefreshEntries()
			App.Forms2.MainForm.Instance.RefreshTotals()
		End If
	End Sub

	''' <summary>
	''' Escape behaves like the Exit button and F5 behaves like the Select button, including both
	''' confirmation prompts.
	''' </summary>
	Private Sub GoodsDetailForm_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
		If e.KeyCode = Keys.Escape Then
			BtnExit_Click(sender, e)
		ElseIf e.KeyCode = Keys.F5 Then
			BtnSelect_Click(sender, e)
		End If
	End Sub

	Private Sub GoodsDetailForm_Load(sender As Object, e As EventArgs) Handles Me.Load
		' The form stays hidden while ArrangeChildForm and the column setup run.
		Me.Hide()
		DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)
		' Centres the form horizontally on the main form's width, for example (1000 / 2) - (600 /
		' 2) = 200. The "/" gives a Double, which is converted to the Integer Left.
		Me.Left = (App.Forms2.MainForm.Instance.Width / 2) - (Me.Width / 2)
		ScreenScaler.ScaleGridColumns(DgGoodsDet, -1)
		Me.DgJornyDate.HeaderText = RecordValues(JourneyDateKey)
		Me.DgJornyFrom.HeaderText = RecordValues(JourneyFromKey)
		Me.DgJornyTo.HeaderText = RecordValues(JourneyToKey)
		Me.DgJornyRno.HeaderText = RecordValues(JourneyRouteKey)
		' Val returns 0 for text that is not numeric, so no column is moved. A column moves to
		' display position 1 only when its header text differs from DefaultText.
		Select Case Val(RecordValues(ColumnOrderKey))
			Case 1
				If RecordValues(JourneyFromKey) <> StringTable.DefaultText() Then Me.DgJornyFrom.DisplayIndex = 1
			Case 2
				If RecordValues(JourneyToKey) <> StringTable.DefaultText() Then Me.DgJornyTo.DisplayIndex = 1
			Case 3
				If RecordValues(JourneyRouteKey) <> StringTable.DefaultText() Then Me.DgJornyRno.DisplayIndex = 1
		End Select
		LoadInvoiceRows()
	End Sub

	''' <summary>
	''' Public, so other code can reload the grid. Any rows still in the grid are cleared first.
	''' </summary>
	Public Sub LoadInvoiceRows()
		Dim cmd As OleDb.OleDbCommand = Nothing
		Dim DRdr As OleDb.OleDbDataReader = Nothing
		Try
            ' Holds the ReadScalar result for the current detail line. A non-zero value means the
            ' line is left out of the grid.
            Dim smItmSlNo As Integer = 0
			' rowi counts the rows completed so far. Because the grid is cleared first, it is also
			' the index of the row that Rows.Add creates next.
			Dim rowi As Integer = 0
            DgGoodsDet.Rows.Clear()
            With DataHelpers.Db
				' The outer invoice command and reader live in the shared DataHelpers.Db fields.
				' They stay open while each inner detail command opens its own reader.
				.Command = New OleDb.OleDbCommand(StringTable.LookupString23309(), .connectionString)
				.Reader = .Command.ExecuteReader
				Do While .Reader.Read
					' The inner query text is built by appending the invoice's serial-number field
					' directly to the SQL string.
					cmd = New OleDb.OleDbCommand(StringTable.StringAt7187() & BalanceTools.Choice80 & StringTable.StringAt7263() & .Reader(StringTable.SrNoField()), .connectionString)
					DRdr = cmd.ExecuteReader
					Do While DRdr.Read
						Try
                            ' Each detail line costs one extra database round trip for this check.
                            ' A line appears in the grid only when the returned value is zero.
                            smItmSlNo = DataHelpers.ReadScalar(.connectionString, StringTable.GetString8798() & BalanceTools.Choice81 & StringTable.LookupString23310() & DRdr(StringTable.SrNoField()), True)
                            If smItmSlNo = 0 Then
                                DgGoodsDet.Rows.Add(1)
                                DgGoodsDet.Rows(rowi).Cells(DgGSrNo.Name).Value = DRdr(StringTable.SrNoField())
                                DgGoodsDet.Rows(rowi).Cells(DgGGoods.Name).Value = DRdr(StringTable.GetStringSlot2440())
                                DgGoodsDet.Rows(rowi).Cells(DgGSelect.Name).Value = False
                                DgGoodsDet.Rows(rowi).Cells(DgInvId.Name).Value = .Reader(StringTable.SrNoField())
                                DgGoodsDet.Rows(rowi).Cells(DgPartyId.Name).Value = .Reader(StringTable.CachedString784())
                                ' The link value stored here is not read again by BtnSelect_Click,
                                ' which re-queries the line by its serial number.
                                DgGoodsDet.Rows(rowi).Cells(DgTLink.Name).Value = DRdr(StringTable.GetCachedString7853())
                                DgGoodsDet.Rows(rowi).Cells(DgInvNo.Name).Value = .Reader(StringTable.GetStringSlot2395())
                                ' Both dates are converted to display text by SetDateInShowFormat.
                                ' The grid therefore holds strings, and BtnSelect_Click writes the
                                ' invoice-date string into SQL.
                                DgGoodsDet.Rows(rowi).Cells(DgInvDate.Name).Value = ((SetDateInShowFormat(.Reader(StringTable.CachedString723()).ToString)))
                                DgGoodsDet.Rows(rowi).Cells(DgInvAmt.Name).Value = .Reader(StringTable.CachedString732())
                                DgGoodsDet.Rows(rowi).Cells(DgJornyDate.Name).Value = (SetDateInShowFormat(DRdr(StringTable.StringAt7105()).ToString))
                                DgGoodsDet.Rows(rowi).Cells(DgJornyFrom.Name).Value = DRdr(StringTable.GetCachedString7819())
                                DgGoodsDet.Rows(rowi).Cells(DgJornyTo.Name).Value = DRdr(StringTable.GetCachedString7820())
                                DgGoodsDet.Rows(rowi).Cells(DgJornyRno.Name).Value = DRdr(StringTable.GetCachedString7843())
                                DgGoodsDet.Rows(rowi).Cells(DgGName.Name).Value = DRdr(StringTable.CachedText6064())
                                DgGoodsDet.Rows(rowi).Cells(DgQty.Name).Value = DRdr(StringTable.GetString3955())
                                DgGoodsDet.Rows(rowi).Cells(DgRate.Name).Value = DRdr(StringTable.GetStringSlot2462())
                                DgGoodsDet.Rows(rowi).Cells(DgGTotal.Name).Value = DRdr(StringTable.GetStringSlot2463())
                                DgGoodsDet.Rows(rowi).Cells(DgDisc.Name).Value = DRdr(StringTable.GetStringSlot2464())
                                DgGoodsDet.Rows(rowi).Cells(DgGTaxable.Name).Value = DRdr(StringTable.CachedText6101())
                                rowi += 1
                            End If
                        Catch
                            ' If a line fails partway through, the half-filled row at rowi is
                            ' removed. rowi is not advanced, so the next line reuses that index.
                            ' The placeholder new row is never removed.
                            If rowi < DgGoodsDet.Rows.Count AndAlso Not DgGoodsDet.Rows(rowi).IsNewRow Then DgGoodsDet.Rows.RemoveAt(rowi)
                        End Try
					Loop
					DRdr.Close()
					cmd.Dispose()
				Loop
				.Reader.Close()
				.Command.Dispose()
			End With
		Catch
			' On any outer failure, both readers and commands are closed and the error is shown.
			' Rows added before the failure stay in the grid.
			If DRdr IsNot Nothing AndAlso Not DRdr.IsClosed Then DRdr.Close()
			If cmd IsNot Nothing Then cmd.Dispose()
			If DataHelpers.Db.Reader IsNot Nothing AndAlso Not DataHelpers.Db.Reader.IsClosed Then DataHelpers.Db.Reader.Close()
			If DataHelpers.Db.Command IsNot Nothing Then DataHelpers.Db.Command.Dispose()
			MsgBox(Err.Description, vbCritical)
		End Try
		' Select is enabled only when at least one row was loaded.
		BtnSelect.Enabled = IIf(DgGoodsDet.RowCount > 0, True, False)
		DgGoodsDet.Focus()

	End Sub

	Private Sub BtnSelect_Click(sender As Object, e As EventArgs) Handles BtnSelect.Click
		' The first prompt defaults to No. Both prompts must be answered Yes before anything is
		' written.
		If MsgBox("Are sure to Select: ", vbYesNo + vbDefaultButton2) = vbYes Then
			If MsgBox("This Will delete the obtained Goods" & vbCrLf & "Are you sure to delete the goods ?", vbYesNo) = vbYes Then
				Dim cmd As OleDb.OleDbCommand = Nothing
				Dim DRdr As OleDb.OleDbDataReader = Nothing
				Try
					Dim slEditId As Integer = 0
					With DataHelpers.Db
					' EntryCreated makes sure the main entry record is inserted only once per
					' entry. Single quotes in the entry name are doubled before it is placed in
					' the SQL text.
					If App.Forms2.MainForm.Instance.EntryCreated = False Then
						App.Forms2.MainForm.Instance.EntryId = DataHelpers.GetNextId(.connectionString, StringTable.CachedText1269(), -1)
						DataHelpers.RunCommand(.connectionString, StringTable.LookupString23312() & App.Forms2.MainForm.Instance.EntryId & StringTable.StringEntry10987() & DirectCast(App.Forms2.MainForm.Instance.EntryNameBox, TextBox).Text.Trim.Replace("'", "''") & StringTable.LookupString23313(), True, True, StringTable.DefaultText())
						App.Forms2.MainForm.Instance.EntryCreated = True
					End If
					For i As Integer = 0 To DgGoodsDet.RowCount - 1
						' Unticked rows are skipped. With loose typing, an empty cell compares as
						' False.
						If DgGoodsDet(DgGSelect.Name, i).Value = True Then
							' The selected line is read again from the database by its serial
							' number, so the values written come from the stored line, not from
							' the grid cells.
							cmd = New OleDb.OleDbCommand(StringTable.StringAt20333() & DgGoodsDet(DgGSrNo.Name, i).Value, .connectionString)
							DRdr = cmd.ExecuteReader
							Do While DRdr.Read
								Try
									Try
										' A positive link value looks up an existing record id. A
										' zero link, or any error during the lookup, leaves
										' slEditId at 0, which leads to a new record being
										' created.
										If DRdr(StringTable.GetCachedString7853()) > 0 Then
											slEditId = DataHelpers.ReadScalar(.connectionString, StringTable.LookupString23314() & DRdr(StringTable.GetCachedString7853()), True)
										Else
											slEditId = 0
										End If
									Catch
										slEditId = 0
									End Try
									If slEditId = 0 Then
										' A new record gets the next id. It is inserted with the
										' main EntryId and the line's serial number, then filled
										' with invoice date, invoice number and the goods text
										' fields.
										slEditId = DataHelpers.GetNextId(.connectionString, StringTable.NewEntryIdQuery(), -1)
										DataHelpers.RunCommand(.connectionString, StringTable.LookupString23315() & slEditId & StringTable.GetString1076() & BalanceTools.Choice81 & StringTable.GetString1076() & BalanceTools.Choice10 & StringTable.GetString1076() & App.Forms2.MainForm.Instance.EntryId & StringTable.GetString1076() & DgGoodsDet(DgGSrNo.Name, i).Value & StringTable.InsertClose(), True, True, StringTable.DefaultText())
										DataHelpers.RunCommand(.connectionString, StringTable.DetailUpdateStart() & DgGoodsDet(DgInvDate.Name, i).Value & StringTable.DetailInvNoPart() & EscapeQuotes(DgGoodsDet(DgInvNo.Name, i).Value) & StringTable.GetString1087() & DgGoodsDet(DgGSrNo.Name, i).Value & StringTable.GetString8800() & StringTable.GetString8581() & DRdr(StringTable.GoodsIdField()) & StringTable.DetailNamePart() & EscapeQuotes(DRdr(StringTable.CachedText6064()).ToString.Trim) & StringTable.DetailUnitPart() & EscapeQuotes(DRdr(StringTable.UnitField()).ToString) & StringTable.GetString1094() & StringTable.LocalizedText7717() & EscapeQuotes(DRdr(StringTable.CachedText6071()).ToString) & StringTable.LocalizedText7719() & DRdr(StringTable.GetStringSlot2502()) & StringTable.GetString1076() & StringTable.DetailNotePart() & EscapeQuotes(DRdr(StringTable.NoteField()).ToString) & StringTable.GetString8801() & StringTable.LookupString23316() & StringTable.GetString1100() & slEditId, True, True, StringTable.DefaultText())
									End If
									' This update and the two that follow run for both new and
									' existing records. They overwrite quantity, rate, totals, tax
									' and journey fields on record slEditId.
									DataHelpers.RunCommand(.connectionString, StringTable.LookupString23317() & DRdr(StringTable.GetString3955()) & StringTable.RatePart() & DRdr(StringTable.GetStringSlot2462()) & StringTable.TotalPart() & DRdr(StringTable.GetStringSlot2463()) & StringTable.TaxablePart() & DRdr(StringTable.CachedText6101()) & StringTable.GetString8816() & DRdr(StringTable.GetStringSlot2458()) & StringTable.TaxPart2() & DRdr(StringTable.GetStringSlot2460()) & StringTable.TaxPart3() & DRdr(StringTable.GetStringSlot2478()) & StringTable.GetString1100() & slEditId, False, True, StringTable.DefaultText())
									DataHelpers.RunCommand(.connectionString, StringTable.LocalizedText7759() & DRdr(StringTable.GetCachedString7837()) & StringTable.LocalizedText7760() & DRdr(StringTable.GetCachedString7838()) & StringTable.LocalizedText7761() & DRdr(StringTable.GetCachedString7839()) & StringTable.GetString1100() & slEditId, False, True, StringTable.DefaultText())
									DataHelpers.RunCommand(.connectionString, StringTable.LocalizedText7779() & EscapeQuotes(DRdr(StringTable.GetCachedString7819()).ToString.Trim) & StringTable.LocalizedText7780() & EscapeQuotes(DRdr(StringTable.GetCachedString7820()).ToString.Trim) & StringTable.LocalizedText7781() & EscapeQuotes(DRdr(StringTable.GetCachedString7843()).ToString.Trim) & StringTable.LocalizedText7782() & EscapeQuotes(DRdr(StringTable.GetCachedString7844()).ToString.Trim) & StringTable.LocalizedText7783() & EscapeQuotes(DRdr(StringTable.GetCachedString7845()).ToString.Trim) & StringTable.LocalizedText7784() & EscapeQuotes(DRdr(StringTable.GetCachedString7846()).ToString.Trim) & StringTable.LocalizedText7785() & EscapeQuotes(DRdr(StringTable.GetCachedString7847()).ToString.Trim) & StringTable.LocalizedText7786() & EscapeQuotes(DRdr(StringTable.GetCachedString7848()).ToString.Trim) & StringTable.LocalizedText7787() & DRdr(StringTable.GetCachedString7849()) & StringTable.LocalizedText7788() & DRdr(StringTable.GetCachedString7850()) & StringTable.LocalizedText7789() & DRdr(StringTable.GetCachedString7851()) & StringTable.LocalizedText7790() & DRdr(StringTable.GetCachedString7852()) & StringTable.LocalizedText7791() & DRdr(StringTable.StringAt7105()) & StringTable.LocalizedText7792() & DRdr(StringTable.StringAt7108()) & StringTable.GetString1107() & slEditId, False, True, StringTable.DefaultText())
									' Called once for each line copied, after the record updates.
									' It passes two fields of the stored line together with two
									' BalanceTools values.
									ApplyAdjustment(DRdr(StringTable.GetStringSlot2440()), DRdr(StringTable.GetString8814()), BalanceTools.Choice11, BalanceTools.Choice81, Nothing)
								Catch
									' A failure on one line is reported, and the loop goes on to
									' the next reader row and the next ticked row. Updates already
									' run for that line are not undone.
									MsgBox(Err.Description, vbCritical)
								End Try
							Loop
							' Closes this row's command and reader before the next ticked row
							' opens new ones.
							DataHelpers.CloseAll(cmd, DRdr, Nothing)
						End If
					Next
					End With
				Catch
					If DRdr IsNot Nothing AndAlso Not DRdr.IsClosed Then DRdr.Close()
					If cmd IsNot Nothing Then cmd.Dispose()
					MsgBox(Err.Description, vbCritical)
				End Try
				' The form closes even after an error. This still triggers the main form refresh
				' in FormClosing.
				BtnExit_Click(sender, e)
			End If
		End If
	End Sub

	''' <summary>
	''' Convert.ToString turns Nothing or DBNull into an empty string. Single quotes are doubled for
	''' SQL literals, for example O'Neil becomes O''Neil.
	''' </summary>
	Private Shared Function EscapeQuotes(ByVal value As Object) As String
		Return Convert.ToString(value).Replace("'", "''")
	End Function
End Class
End Namespace
