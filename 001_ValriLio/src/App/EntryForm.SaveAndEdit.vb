' Two event handlers on the entry form: one puts the form into a blank new-entry state, the other
' opens the selected grid row for editing. Each first checks permission flags in DataHelpers and
' stops with a message when the current Mode is not allowed. Each then shows EntryPanel and
' ActionPanel, hides ContentPanel and disables ListPanel so the grid cannot be used mid-entry. The
' add handler resets fields and seeds the record number and date. The edit handler loads the row
' through LoadRowDetails(-1). Runtime errors in either end up in a MsgBox showing Err.Description.
Imports System.Data.OleDb
Imports mySWTOOL.melraRel
Imports App.Forms
Imports Localization
Namespace App
Partial Public Class EntryForm
    Inherits Form

#Region "变量定义"
	Public HasHelpValue As Boolean

	Private Sub SaveClicked(ByVal sender As System.Object, ByVal e As System.EventArgs)
		' The discount limit is checked before anything else, so a failed check leaves
		' IsPendingEdit and the layout untouched.
		If( DataHelpers.LimitCheckEnabled ) Then
			If( _discountPercent > DataHelpers.MaxLimit ) Then

				MsgBox(StringTable.CachedText1219, vbInformation)
				RecordGrid.Focus()
				Exit Sub
			End If
		End If
		IsPendingEdit = True
		Try
			Dim si As String
			Dim sj As String
			' And/Or do not short-circuit, so both mode tests are always evaluated; GoTo Finish
			' skips every layout change below.
			If (Mode = BalanceTools.Choice01 And Not DataHelpers.AllowAddMode1) Or (Mode = BalanceTools.Choice02 And Not DataHelpers.AllowAddMode2) Then
				MsgBox(StringTable.CachedText1220, vbInformation)
				RecordGrid.Focus()
				GoTo Finish
			End If

			_editModeActive = False
			StylishButton4.Visible = False
			TitleLabel.Text = StringTable.CachedText1221
			If Not Me.EntryPanel.Visible Then
				Me.EntryPanel.Visible = True
				Me.EntryPanel.BringToFront()
			End If
			ContentPanel.Visible = False
			PanelOne.Visible = True
			Me.ActionPanel.Visible = True
			_isReadOnly = False
			' The record number and date are captured before the reset so they can be restored
			' afterwards depending on Mode.
			si = RecordNoTextBox.Text
			sj = EntryDateBox.Text

			DataHelpers.CenterPanel(Me, Me.EntryPanel)
			DataHelpers.CenterPanel(Me, ContentPanel)
			PictureBoxThree.Visible = False
			PictureBoxTwo.Visible = False
			PictureBoxFour.Visible = False
			PictureBoxFive.Visible = False
			PictureBoxSix.Visible = False
			PictureBoxSeven.Visible = False
			PictureBoxOne.Visible = False
			PictureBoxEight.Visible = False
			LabelEleven.Text = StringTable.CachedText1201
			Label3.Text = StringTable.CachedText1201
			' RowCount is one past the last row index; with 5 rows this stores 5, the position a
			' new row would take.
			_currentRowIndex = RecordGrid.RowCount
			_lastSelectedColumn = RecordGrid.Columns(OwnerColumn.Name).Index
			_pageIndex = 0
			CurrentCode = 0
			CurrentNumber = 0
			If (Mode = BalanceTools.Choice01) Then
				RecordNoTextBox.Text = si
				' In Choice01 the last-used date from TargetObject wins when it is non-empty;
				' otherwise the date captured above is kept.
				If DataHelpers.TargetObject(DataHelpers.LastDateKey) <> StringTable.EmptyText Then
					EntryDateBox.Text = DataHelpers.TargetObject(DataHelpers.LastDateKey)
				Else
					EntryDateBox.Text = sj
				End If
			Else
				RecordNoTextBox.Text = CStr(RecordNoTextBox.Tag)
				' The number and its pad width come from DataConnection for the current RecordId.
				NumberTextbox.Text = CStr(DataHelpers.QueryScalar(DataHelpers.DataConnection.connectionString, StringTable.CachedText1222 & CStr(RecordId), True))
				Dim dbl As Integer = CInt(DataHelpers.QueryScalar(DataHelpers.DataConnection.connectionString, StringTable.CachedText1223 & CStr(RecordId), True))
				Try
					' When the setting equals 2, all three values are re-queried from Db and
					' override the earlier ones; any failure here is swallowed, so the
					' DataConnection values stay.
					If DataHelpers.SettingsStore(DataHelpers.SettingKey) = 2 Then
						RecordNoTextBox.Text = CStr(DataHelpers.QueryScalar(DataHelpers.Db.connectionString, StringTable.CachedText1224 & CStr(RecordId), False))
						NumberTextbox.Text = CStr(DataHelpers.QueryScalar(DataHelpers.Db.connectionString, StringTable.CachedText1225 & CStr(RecordId), False))
						If NumberTextbox.Value = 0 Then NumberTextbox.Text = StringTable.EmptyText
						dbl = CInt(DataHelpers.QueryScalar(DataHelpers.Db.connectionString, StringTable.CachedText1226 & CStr(RecordId), False))
					End If
				Catch
				End Try

				' A positive width pads the number with '0' via PadNumber, starting at 1 when the
				' box holds zero.
				If dbl > 0 Then
					If NumberTextbox.Value = 0 Then
						Me.NumberTextbox.Text = DataHelpers.PadNumber(CStr(1), dbl, "0"c)
					Else

						Me.NumberTextbox.Text = DataHelpers.PadNumber(CStr(NumberTextbox.Value), dbl, "0"c)
					End If
				End If
				EntryDateBox.Text = sj
			End If
			ModeLabel.Text = StringTable.CachedString609
			' A date equal to CachedText1227 is replaced with the working date.
			If EntryDateBox.Text = StringTable.CachedText1227 Then
				EntryDateBox.SetDateInShowFormat(DataHelpers.WorkingDate, False)
			End If
			Me.ListPanel.Enabled = False
			Button5.Visible = False
			HasPrinted = False
			_initialized = False
			CheckBox12.Checked = False
			HelpBox1.Visible = False
			TextBox2.Visible = True
			StatusCode = 0

			' The numeric boxes get the integer 0 through implicit conversion; because of the
			' empty Catch, one failing assignment silently skips all the resets after it.
			Try
				HelpBox05.Text = StringTable.EmptyText
				HelpBox04.Text = StringTable.EmptyText
				HelpBox03.Text = StringTable.EmptyText
				HelpBox02.Text = StringTable.EmptyText
				HelpBox01.Text = StringTable.EmptyText
				SecondHelpBox.Text = StringTable.EmptyText
				DetailHelpBox.Text = StringTable.EmptyText
				TextBox30.Text = StringTable.EmptyText
				TextBox29.Text = StringTable.EmptyText
				TextBox28.Text = StringTable.EmptyText
				TextBox27.Text = StringTable.EmptyText
				TextBox26.Text = StringTable.EmptyText
				TextBox25.Text = StringTable.EmptyText
				CodeTextbox.Text = StringTable.EmptyText
				TextBox18.Text = 0
				TextBox15.Text = 0
				TextBox12.Text = 0
				TextBox09.Text = 0
				TextBox06.Text = 0
				EighthTextBox.Text = 0
				FirstNameTextbox.Text = 0
				LastNameTextbox.Text = 0
				MiddleNameTextbox.Text = 0
				TextBox17.Text = 0
				TextBox14.Text = 0
				TextBox11.Text = 0
				TextBox08.Text = 0
				TextBox05.Text = 0
				SeventhTextBox.Text = 0
				CityTextbox.Text = 0
				TextBox19.Text = 0
				TextBox16.Text = 0
				TextBox13.Text = 0
				TextBox10.Text = 0
				TextBox07.Text = 0
				NinthTextBox.Text = 0
				ZipTextbox.Text = 0
				TextBox04.Text = 0
				TextBox03.Text = 0
				TenthTextBox.Text = 0
				TextBox02.Text = 0
				TextBox01.Text = 0
				SecondCheckBox.Checked = False
				CheckBox1.Checked = False
				ComboBox1.SelectedIndex = 0
				DateBox1.Text = StringTable.EmptyText
				SavedRecordNumber = 0
				_userName = StringTable.EmptyText
			Catch
			End Try

			' A zero left in the number box after the reset is shown as empty text.
			If NumberTextbox.Value = 0 Then
				Me.NumberTextbox.Text = StringTable.EmptyText
			End If
			Try
				AddressTextbox.Text = StringTable.EmptyText
				CustomerTextbox.Text = StringTable.EmptyText
			Catch
			End Try

			' Only Choice02 centres the main and details panels, enables the option controls and
			' preselects RadioFirst.
			If Mode = BalanceTools.Choice02 Then
				DataHelpers.CenterPanel(Me, Me.PanelMain)
					DataHelpers.CenterPanel(Me, Me.DetailsPanel)
					OptionPanel.Enabled = True
					RadioFirst.Checked = True
					PanelSecond.Enabled = True
					StylishButtonOne.Visible = True
					StylishButtonTwo.Visible = True
				Else
					StylishButtonOne.Visible = False
					StylishButtonTwo.Visible = False
			End If
			RegionComboBox.Text = StringTable.CachedString586

			StylishButtonSelect.Visible = False

			' With HasHelpValue set, RecordId is read from TargetObject; a value CInt cannot
			' convert falls into the outer Catch.
			If HasHelpValue Then
				Me.RecordId = CInt( DataHelpers.TargetObject(DataHelpers.HelpValueKey) )
				HelpBox.SetHelpValue(Me.RecordId)
				Me.HelpBox.Focus()
			Else
				Me.EntryDateBox.Focus()
			End If

		Catch
					MsgBox( Err.Description, vbCritical, Err.Source )
		End Try
Finish:
	End Sub
	Private Sub BeginEditRow(ByVal sender As System.Object, ByVal e As System.EventArgs)
		If (Mode = BalanceTools.Choice01 And Not DataHelpers.AllowEditMode1) Or (Mode = BalanceTools.Choice02 And Not DataHelpers.AllowEditMode2) Then
			MsgBox(StringTable.CachedText1228, vbInformation, StringTable.CachedText1229)
			RecordGrid.Focus()
			Exit Sub
		End If
		Dim ir As Integer
		' The owner column is parsed as a month. For 1 to 12, a 1 in ScoreGrid (column 1 for
		' Choice01, 2 for Choice02) blocks editing. Months outside that range skip the check.
		ir = CInt(DateHelper.ParseMonth(CStr(RecordGrid.CurrentRow.Cells(OwnerColumn.Name).Value)))
		If (ir >= 1 And ir <= 12) Then
			If (Mode = BalanceTools.Choice01) Then
				If (DataHelpers.ScoreGrid(ir, 1) = 1) Then
					MsgBox(StringTable.CachedText1230, vbInformation)
					Exit Sub
				End If
			ElseIf (Mode = BalanceTools.Choice02) Then
				If (DataHelpers.ScoreGrid(ir, 2) = 1) Then
					MsgBox(StringTable.CachedText1230, vbInformation)
					Exit Sub
				End If
			End If
		End If
		Try
			' Only rows whose DgFLG value is at or below Choice04 may be edited; the comparison is
			' late-bound on the cell's Object value.
			If RecordGrid.CurrentRow.Cells(DgFLG.Name).Value <= BalanceTools.Choice04 Then
				TitleLabel.Text = StringTable.CachedText1231
				ContentPanel.Visible = False
				Me.ActionPanel.Visible = True
				Me._isReadOnly = False
				HasPrinted = True
				CheckBox12.Checked = False
				HelpBox1.Visible = False
				TextBox2.Visible = True
				StatusCode = 0
				' When no cell is current, the previously stored row and column indices are kept.
				If Not IsNothing(RecordGrid.CurrentCell) Then
					Me._currentRowIndex = RecordGrid.CurrentCell.RowIndex
					Me._lastSelectedColumn = RecordGrid.CurrentCell.ColumnIndex
				End If
				Me.EntryPanel.BringToFront()
				Me.EntryPanel.Visible = True
				PanelOne.Visible = True

				Me.ListPanel.Enabled = False
				Button5.Visible = False

				ButtonTwo.Text = StringTable.CachedText1232
				' LoadRowDetails(-1) fills the entry fields from the selected row before focus
				' moves.
				Me.LoadRowDetails(-1)

				' With FocusSecondary set, ActionPanel is disabled and the preview panel opens
				' instead of focusing the date box.
				If FocusSecondary Then
					Me.ActionPanel.Enabled = False
					Me.ShowPreviewPanel(sender, e)
				Else
					If (Mode = BalanceTools.Choice01) Then
						' In Choice01 the select button appears when any of the three feature
						' flags is set.
						StylishButtonSelect.Visible = DataHelpers.FeatureFlag1 Or DataHelpers.FeatureFlag2 Or DataHelpers.FeatureFlag3
					End If
					If RegionComboBox.Text.Trim = StringTable.EmptyText Then
						RegionComboBox.Text = StringTable.CachedString586
					End If
					EntryDateBox.Focus()
				End If
			Else
				MsgBox(StringTable.CachedText1233, vbCritical)
				RecordGrid.Focus()
				Exit Sub
			End If
		Catch
			MsgBox( Err.Description, vbCritical, Err.Source )
		End Try
	End Sub
#End Region

End Class
End Namespace
