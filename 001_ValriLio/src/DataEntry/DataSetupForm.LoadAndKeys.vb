' Handles this form's keyboard shortcuts, its load-time setup and the way out of the form. The
' KeyDown handler maps function keys to record actions only when the matching panel is visible
' and, for most keys, the matching button is enabled. Load keeps the form hidden while it scales
' the form and sets the period label. It then picks one of three configuration branches for
' pictureBox1 and the optional buttons, configures combos, grids and lookup panels, fills the list
' and only then shows the form. CloseOrReturn is shared by Alt+F4, F10 and Escape to step back
' from the entry panel, from a later page, or out to the dashboard.
Imports mySWTOOL.melraRel
Imports mySWTOOL
Imports App
Imports App.Forms
Imports App.Forms2
Imports Localization

Namespace DataEntry
Partial Public Class DataSetupForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents dgDetail As DataGridViewTextBoxColumn
    Friend WithEvents txtDetail As mySWTOOL.melraRel.myTextbox1.MyTextbox

#Region "Main Form Resposiblities"

	''' <summary>
	''' Branches are tested in order and the first match wins, so Alt+F4 is caught before plain F4
	''' and steps back instead of deleting a record.
	''' </summary>
	Private Sub DataSetupForm_KeyDown(ByVal co As Object, ByVal cp As KeyEventArgs) Handles Me.KeyDown

		If cp.Alt = True And cp.KeyCode = Keys.F4 Then
			cp.Handled = True
			CloseOrReturn(co, cp)


		ElseIf cp.KeyCode = Keys.F1 Then

			Dim ctrlnam1 As String
			' Comparing full type names means only exact MyTextbox, TextBox or ComboBox instances
			' open the help dialog; subclasses have other names and are skipped.
			ctrlnam1 = ActiveControl.GetType.ToString

			If ctrlnam1 = GetType(myTextbox1.MyTextbox).ToString Or ctrlnam1 = GetType(TextBox).ToString Or ctrlnam1 = GetType(ComboBox).ToString Then

				Dim ctrlnam As String
				ctrlnam = ActiveControl.Name

				' The total box gets the primary help id and its own captions; every other edit
				' control gets the secondary id with empty captions.
				If ctrlnam = TotalBox.Name Then
					DataHelpers.ShowEditDialog(ActiveControl, MainForm.DialogSettings.HelpIdPrimary, StringTable.GetString19656, StringTable.StringAt24190, ActiveMdiChild, Nothing)
				Else
					DataHelpers.ShowEditDialog(ActiveControl, MainForm.DialogSettings.HelpIdSecondary, StringTable.EmptyText, StringTable.EmptyText, ActiveMdiChild, Nothing)
				End If
			End If

		ElseIf cp.KeyCode = Keys.F11 And ItemsPanel.Visible = True Then
			' F11 is swallowed while the list panel is shown.
			Exit Sub

		ElseIf cp.KeyCode = Keys.F2 And ConfirmButton.Enabled = True And ItemsPanel.Visible = True Then
			NewRecord(co, cp)

		ElseIf cp.KeyCode = Keys.F3 Then
			' F3 and F4 need at least one grid row so that edit and delete act on an existing
			' record.
			If ItemsView.Rows.Count > 0 And ResetButton.Enabled = True And ItemsPanel.Visible = True Then
				EditRecord(co, cp)
			End If


		ElseIf cp.KeyCode = Keys.F4 Then
			If ItemsView.Rows.Count > 0 And CloseButton.Enabled = True And ItemsPanel.Visible = True Then
				DeleteRecord(co, cp)
			End If

		ElseIf cp.KeyCode = Keys.F5 And ItemsPanel.Visible = True Then
			If ExitButton.Enabled = True Then
				ViewRecord(co, cp)
			End If

		ElseIf cp.KeyCode = Keys.F6 Then
			' F6 toggles: from the entry panel it returns to the list when ConfirmLeave returns
			' False, otherwise it opens the report if ReportButton is enabled.
			If MainPanel.Visible = True Then
				If Not DataHelpers.ConfirmLeave(CancelButton) Then
					ResetToListView(co, cp)
				End If
			Else
				If ReportButton.Enabled = True Then
					ShowReport(co, cp)
				End If
			End If

		ElseIf cp.KeyCode = Keys.F7 And ItemsPanel.Visible = True Then
			If SummaryButton.Enabled = True Then
				ShowSummary(co, cp)
			End If

		ElseIf cp.KeyCode = Keys.F8 Then
			If AddButton.Enabled = True Then
				AddButton.PerformClick()
			End If

		ElseIf cp.KeyCode = Keys.F9 Then
			' GetFirstCheckBox is made visible before RemoveButton is clicked, so the click
			' handler runs with it shown.
			GetFirstCheckBox.Visible = True
			RemoveButton.PerformClick()

		ElseIf cp.KeyCode = Keys.F10 Then
			' F10 steps back by priority: the list closes or pages back, the search panel closes,
			' and the entry panel saves unless ConfirmLeave returns True.
			If ItemsPanel.Visible = True Then
				CloseOrReturn(co, cp)
			ElseIf SearchPanel.Visible = True Then
				CloseSearchPanel(co, cp)
			Else
				If MainPanel.Visible = True Then
					If Not DataHelpers.ConfirmLeave(CancelButton) Then
						OnSaveClick(co, cp)
					End If
				End If
			End If

		ElseIf cp.KeyCode = Keys.Escape Or (cp.Alt = True And cp.KeyCode = Keys.F4) Then
			cp.Handled = True

			' Escape closes the innermost open layer first: side panel, search panel, entry panel,
			' the edit panel within the list, and only then the form.
			If GetSidePanel.Visible = True Then
				CloseSidePanel(co, cp)
			ElseIf SearchPanel.Visible = True Then
				CloseSearchPanel(co, cp)
			ElseIf MainPanel.Visible = True Then
				If Not DataHelpers.ConfirmLeave(CancelButton) Then
					ResetToListView(co, cp)
				End If
			ElseIf ItemsPanel.Visible = True Then
				If EditPanel.Visible = True Then
					CancelEdit(co, cp)
				Else
					CloseOrReturn(co, cp)
				End If
			End If
		End If
	End Sub

	Private Sub StoreSelectedId(ByVal co As Object, ByVal cp As DataGridViewCellEventArgs)

		' Copies the id cell of the current row into the shared DataHelpers.SelectedRecordId; it
		' needs a current row to exist.
		DataHelpers.SelectedRecordId = ItemsView.CurrentRow.Cells(IdColumn.Name).Value
	End Sub

	Private Sub OnGridCellMouse(ByVal co As Object, ByVal cp As DataGridViewCellMouseEventArgs)
		' A negative RowIndex means a header was clicked, which is ignored.
		If cp.RowIndex >= 0 And BrowseButton.Enabled = True Then
			OnRowSelected(co, cp)
		End If
	End Sub



	Private Sub DataSetupForm_Load(ByVal co As Object, ByVal cp As EventArgs) Handles MyBase.Load


		Try
			Me.Hide()
			ScreenScaler.ScaleForm(Me, True)

			Me.Left = 0
			Me.Top = 0

			' Appends the third and fourth characters of the next counter value, e.g. RunCounter
			' 2023 gives 2024 and Mid returns "24".
			lblFinYear.Text = StringTable.StringAt24191 & DataHelpers.RunCounter & StringTable.CachedText1480 & Mid(DataHelpers.RunCounter + 1, 3, 2)

			If FeatureFlags.IsActive = True Then


				Dim BOYR As String
				BOYR = StringTable.StringAt24192
				' Above 2024 the text comes from PendingItems by offset, e.g. 2026 reads index 1;
				' otherwise it is set to the compared string, so pictureBox1 is shown.
				If DataHelpers.RunCounter > 2024 Then
					BOYR = UpdateService2.PendingItems(DataHelpers.RunCounter - 2025)
				Else
					BOYR = StringTable.GetCachedString2874
				End If
				If BOYR = StringTable.GetCachedString2874 Then
					pictureBox1.Visible = True
					pictureBox1.BringToFront()
				End If
				' Each optional button is enabled only when its limit is positive; zero or less
				' disables it.
				OptionalButton1.Enabled = IIf(FeatureFlags.PrimaryLimit > 0, True, False)
				OptionalButton2.Enabled = IIf(FeatureFlags.SecondaryLimit > 0, True, False)

			ElseIf UpdateService2.SilentMode = True Then

				Dim BOY As String
				BOY = StringTable.StringAt24192
				If DataHelpers.RunCounter > 2024 Then
					BOY = UpdateService2.PendingItems(DataHelpers.RunCounter - 2024)
				Else
					BOY = UpdateService2.PendingItems(0)
				End If
				If BOY = StringTable.GetCachedString2874 Then
					pictureBox1.Visible = True
					pictureBox1.BringToFront()
				End If
				OptionalButton1.Enabled = IIf(UpdateService2.RetryCount > 0, True, False)
				OptionalButton2.Enabled = IIf(UpdateService2.MaxAttempts > 0, True, False)


			Else
				' Counters outside 2019 to 2024 match no case and leave pictureBox1 as designed.
				Select Case DataHelpers.RunCounter
					Case 2024
						pictureBox1.Visible = IIf(DataHelpers.ClosedYear2024, True, False)

					Case 2023
						pictureBox1.Visible = IIf(DataHelpers.ClosedYear2023, True, False)

					Case 2022
						pictureBox1.Visible = IIf(DataHelpers.ClosedYear2022, True, False)

					Case 2021
						pictureBox1.Visible = IIf(DataHelpers.ClosedYear2021, True, False)

					Case 2020
						pictureBox1.Visible = IIf(DataHelpers.ClosedYear2020, True, False)

					Case 2019
						pictureBox1.Visible = IIf(DataHelpers.ClosedYear2019, True, False)

				End Select

				' Any of these three status texts disables both optional buttons; other texts
				' leave them as they are.
				If StatusFiles.PrimaryText = StringTable.CachedText1437 Or StatusFiles.PrimaryText = StringTable.GetString3807 Or StatusFiles.PrimaryText = StringTable.LazyString2010 Then
					OptionalButton1.Enabled = False
					OptionalButton2.Enabled = False
				End If

			End If

			DataHelpers.SetComboMode(QuantityCombo, DataHelpers.ListComboMode)

			DataHelpers.SetComboMode(ProductCombo, DataHelpers.EntryComboMode)

			DataHelpers.SetComboMode(GetSelectorCombo, DataHelpers.ListComboMode)

			DataHelpers.SetComboMode(SelectorCombo2, DataHelpers.EntryComboMode)

			_baseQuery = StringTable.StringAt24193

			ItemsPanel.DbSourceFile = DataHelpers.ArchiveRoot & StringTable.GetString23889
			ItemsPanel.DbPassword = StatusFiles.TitleText

			ScreenScaler.ScaleGridColumns(ItemsView, -1)

			LookupListPanel.BlankRowAdd = True
			LookupListPanel.DbSourcePath = DataHelpers.ArchiveRoot
			LookupListPanel.DbCondition = StringTable.StringAt24194 & 1 & StringTable.StringAt24195
			' Names, widths and headers line up by position, five entries each; the id column gets
			' width 1 so it stays in the grid but is effectively hidden.
			LookupListPanel.DbFieldNames = New String() {StringTable.FieldCode, StringTable.FieldName1, StringTable.FieldName2, StringTable.CachedText1478, StringTable.FieldId}
			LookupListPanel.DbFieldWidth = New Integer() {CInt(100 * DataHelpers.ScaleFactor), CInt(100 * DataHelpers.ScaleFactor), CInt(100 * DataHelpers.ScaleFactor), CInt(100 * DataHelpers.ScaleFactor), 1}
			LookupListPanel.DbGridHeadText = New String() {StringTable.StringAt7212, StringTable.FieldName1, StringTable.FieldName2, StringTable.GetString5774, StringTable.FieldId}

			GroupListPanel.DbSourcePath = DataHelpers.ArchiveRoot
			GroupListPanel.DbFieldNames = New String() {StringTable.FieldCode, StringTable.CachedString767, StringTable.FieldId}
			GroupListPanel.DbFieldWidth = New Integer() {CInt(250 * DataHelpers.ScaleFactor), CInt(250 * DataHelpers.ScaleFactor), 1}
			GroupListPanel.DbGridHeadText = New String() {StringTable.LookupString16961, StringTable.CachedString767, StringTable.FieldId}


			DataHelpers.LoadComboItems(FilterCombo1)
			DataHelpers.LoadComboItems(FilterCombo2)
			DefaultOption.Checked = True
			' LoadList runs before Show so the grid is already filled when the form appears.
			LoadList()
			MyBase.Show()

			' Read-only mode hides every button that adds, changes or removes data.
			If DataHelpers.ReadOnlyMode = True Then

				ConfirmButton.Visible = False
				ResetButton.Visible = False
				CloseButton.Visible = False
				AddButton.Visible = False
				RemoveButton.Visible = False
				ActionButton1.Visible = False
				ActionButton2.Visible = False
				ActionButton3.Visible = False
				ActionButton4.Visible = False
				ActionButton5.Visible = False

			End If

			ItemsView.Focus()
			' Its own empty Try keeps a failure in selecting the first cell from reaching the
			' outer message box.
			Try
				If ItemsView.RowCount > 0 Then
					ItemsView.Item(0, 0).Selected = True
				End If
			Catch
			End Try

		Catch
			' A failure anywhere above skips the remaining setup steps and reports the error's
			' description and source.
			MsgBox(Err.Description, MsgBoxStyle.Information, Err.Source)
		End Try

		' Runs even if setup failed, showing both optional buttons whenever PrimaryLimit is
		' positive; errors here are ignored.
		Try
			If FeatureFlags.PrimaryLimit > 0 Then
				OptionalButton1.Visible = True
				OptionalButton2.Visible = True
			End If
		Catch
		End Try

	End Sub

#End Region

#Region "Data Grid View"

	Private Sub ItemsViewKeyDown(ByVal co As Object, ByVal cp As KeyEventArgs)
		' Enter acts like choosing the current row while ResetButton is enabled; Handled keeps the
		' grid from moving to the next row.
		If cp.KeyCode = Keys.Enter And ResetButton.Enabled = True Then
			cp.Handled = True
			OnRowSelected(co, cp)
		End If
	End Sub

#End Region

#Region "Else Region"

	Private Sub CloseOrReturn(ByVal co As Object, ByVal cp As EventArgs)
		If MainPanel.Visible = True Then
			ResetToListView(co, cp)
		Else
			' On the list, a PageNumber above zero pages back; only on the first page does the
			' form close and the dashboard reappear.
			If PageNumber > 0 Then
				PreviousPage(co, cp)
			Else
				Close()
				MainForm.Dashboard.Show()
			End If
		End If

	End Sub
#End Region


End Class
End Namespace
