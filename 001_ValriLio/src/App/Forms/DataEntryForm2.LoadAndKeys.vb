' Manages a data-entry form: loading it, handling its keyboard shortcuts, handling its closing,
' and filling single rows of RecordGrid from an OLE DB query. LoadForm builds the query prefix
' kept in mySQL4QTB and decides myG1ST from myCLM_FromAnothRCP, myCLM_FromAnothCP and restricted
' mode, then calls FillRow and shows the form. LoadRowData later reuses mySQL4QTB with a record
' number to read one record and write its fields into a new or the current grid row.
' HandleFunctionKeys maps keys to add, edit, delete, save, cancel and exit actions.
' myCLM_FromAnothRCP must be set before LoadForm runs, because it controls the buttons, columns,
' status text and which menu reopens on closing.
Imports mySWTOOL.melraRel
Imports System.Data.OleDb
Imports Localization

Namespace App.Forms
Partial Public Class DataEntryForm2
    Inherits System.Windows.Forms.Form

    Friend WithEvents TempCreditBalanceColumn As DataGridViewTextBoxColumn

    Friend WithEvents CityOkButton As Button

    Friend WithEvents AreaOkButton As Button

    Friend WithEvents RefreshListButton As Button
    ''' <summary>
    ''' Query prefix built in LoadForm; LoadRowData appends a connector and the record number from
    ''' column 28 to it.
    ''' </summary>
    Private mySQL4QTB As String

    ''' <summary>
    ''' When True, LoadForm hides the Add and Edit buttons, F2 and F3 are ignored, and closing
    ''' reopens SecondaryMenu instead of PrimaryMenu.
    ''' </summary>
    Public myCLM_FromAnothRCP As Boolean

    ''' <summary>
    ''' LoadForm appends this to myG1ST when it differs from the default string, or uses it as
    ''' myG1ST's whole value.
    ''' </summary>
    Public myCLM_FromAnothCP As String

    ''' <summary>
    ''' Closing reopens a menu only while this still equals the default string after trimming.
    ''' </summary>
    Private myG1ST As String = StringTable.DefaultString()
    ''' <summary>
    ''' The toolbar is shown again on every close, even when the menu-reopening conditions below are
    ''' not met.
    ''' </summary>
    Private Sub ShowSelectorOnClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
        App2.Forms2.MainForm.Instance.ToolbarPanel.Visible = True
        ' myG1ST starts as the default string and LoadForm may change it.
        If myG1ST.Trim = StringTable.DefaultString() Then
            ' Setting DataHelpers.SkipMenuReturn lets other code stop any menu from reopening.
            If DataHelpers.SkipMenuReturn = False Then
                If myCLM_FromAnothRCP = False Then
                    App2.Forms2.MainForm.Instance.PrimaryMenu.ShowDropDown()
                    App2.Forms2.MainForm.Instance.PrimaryMenuItem.Select()
                Else
                    App2.Forms2.MainForm.Instance.SecondaryMenu.ShowDropDown()
                    App2.Forms2.MainForm.Instance.SecondaryMenuItem.Select()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The ElseIf chain runs only the first matching branch. Alt+F7 is tested first, F4 without Alt
    ''' deletes a row, and Alt+F4 falls through to the Escape branch. VB's And binds tighter than
    ''' Or, so that test reads as Escape or (Alt and F4).
    ''' </summary>
    Private Sub HandleFunctionKeys(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.Alt = True And e.KeyCode = Keys.F7 Then
            ' In restricted mode, Alt+F7 does nothing.
            If DataHelpers.IsRestrictedMode = True Then

            Else
                ' Adds up the current cell's column over every row with Val, which reads
                ' non-numeric text as 0. For example, "12", "abc" and "3.5" give 15.5. If there is
                ' no current cell, the empty Catch swallows the exception and no message appears.
                Dim sumValue As Double = 0
                Dim myRowIdx As Integer = 0
                Try
                    For myRowIdx = 0 To RecordGrid.RowCount - 1
                        sumValue += Val(RecordGrid.Item(RecordGrid.CurrentCell.ColumnIndex, myRowIdx).Value)
                    Next
                    MsgBox(StringTable.LazyString2192 & RecordGrid.Columns(RecordGrid.CurrentCell.ColumnIndex).HeaderText & StringTable.CachedText1521 & sumValue)
                Catch
                End Try
            End If

        ElseIf e.KeyCode = Keys.F2 And Me.AddButton.Enabled = True And myCLM_FromAnothRCP = False Then
            ' F2 opens the editor only while AddButton is enabled and the form was not opened with
            ' myCLM_FromAnothRCP.
            ConfirmAndOpenEditor(sender, e)
        ElseIf e.KeyCode = Keys.F3 Then
            ' F3 also needs at least one grid row, so edit has a record to act on.
            If RecordGrid.Rows.Count > 0 And EditButton.Enabled = True And myCLM_FromAnothRCP = False Then
                OpenEditPanel(sender, e)
            End If
        ElseIf e.Alt = False And e.KeyCode = Keys.F4 Then
            If RecordGrid.CurrentRow IsNot Nothing Then
                ' The record number comes from column 28, the same column LoadRowData fills from
                ' the number field. It is kept in _recordId and shown, with column 01's value, in
                ' the confirmation prompt.
                _recordId = RecordGrid.CurrentRow.Cells(Me.GetGridTextColumn28.Name).Value
                If MsgBox(StringTable.ResolveString28754 & _recordId & StringTable.GetCachedString7956 & RecordGrid.CurrentRow.Cells(Me.GetGridTextColumn01.Name).Value & StringTable.ResolveString28755, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    ' The database command runs before the grid row is removed, so the grid
                    ' changes only after the call returns.
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString28332 & _recordId, True, True, StringTable.DefaultString())
                    _rowCount = RecordGrid.CurrentRow.Index
                    RecordGrid.Rows.RemoveAt(_rowCount)
                End If
            End If
        ElseIf e.KeyCode = Keys.F8 Then
            ' F8 and F9 act only while ItemGrid is enabled. ResetEntry sets it back to True.
            If Me.ItemGrid.Enabled = True Then
                SaveButton.PerformClick()
            End If
        ElseIf e.KeyCode = Keys.F9 Then
            If Me.ItemGrid.Enabled = True Then
                If Me.CancelButton.Visible = True Then
                    Me.CancelButton.PerformClick()
                End If
            End If
        ElseIf e.KeyCode = Keys.F10 Then
            If EntryPanel.Visible = True Then
                ' With the entry panel open, F10 saves. Otherwise it closes the form.
                SaveRecord(sender, e)
            Else
                ExitClick(sender, e)
            End If
        ElseIf e.KeyCode = Keys.Escape Or e.Alt = True And e.KeyCode = Keys.F4 Then
            ' The key is marked handled before either action. With the entry panel open, the entry
            ' is discarded instead of the form closing.
            e.Handled = True
            If EntryPanel.Visible = True Then
                ResetEntry(sender, e)
            Else
                If Me.ItemGrid.Enabled = True Then
                    ExitClick(sender, e)
                End If
            End If
        ElseIf e.Control = True And e.KeyCode = Keys.R And EntryPanel.Visible = True And AmountTextbox.Enabled = True Then
            ' Ctrl+R moves focus to the amount box, but only while the entry panel is open and the
            ' box is enabled.
            AmountTextbox.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Hides the form while it sets layout, fonts, combo lists, the query prefix and the grid
    ''' contents, then shows it and focuses RecordGrid.
    ''' </summary>
    Private Sub LoadForm(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Me.Hide()
            DataHelpers.ArrangeChildForm(Me, -1, -1, -1, False)
            '--------------------------------------------------檢查字型及設定--------------------------------------------------
            If DataHelpers.IsTouchMode = True Then
                ' A font or layout failure in touch mode is ignored, so loading continues with the
                ' designer defaults.
                Try
                    Me.RecordGrid.RowTemplate.Height = 25
                    Me.RecordGrid.ColumnHeadersDefaultCellStyle.Font = New Font(StringTable.FontFamilyName, 12, FontStyle.Bold)
                    Me.RecordGrid.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
                    Me.RecordGrid.DefaultCellStyle.Font = New Font(StringTable.FontFamilyName, 12, FontStyle.Regular)
                Catch
                End Try
            End If
            '--------------------------------------------------檢查字型及設定--------------------------------------------------
            Me.GetSecondaryHelpBox.DbSourcePath = DataHelpers.BasePath
            Me.GetPrimaryHelpBox.DbSourcePath = DataHelpers.BasePath
            '帶入主畫面欄位
            App2.Forms2.MainForm.Instance.CaptionLabel.Text = Me.StatusLabel.Text
            '清除全域變數
            ToolModule.ClearAllConditions()
            '設定Master Combo Search Properties
            ItemGrid.DbSourceFile = DataHelpers.CurrentPath & StringTable.GetString1020
            ItemGrid.DbPassword = StatusFiles.TitleText
            DataHelpers.FillComboBox(DataHelpers.Db.connectionString, AreaComboBox, StringTable.ComboSourceTable, StringTable.CodeFieldName)
            DataHelpers.FillComboBox(DataHelpers.Db.connectionString, CityComboBox, StringTable.ComboSourceTable, StringTable.StringEntry11021)

            ' Widens RecordGrid's columns by a factor of 1.4.
            ScreenScaler.ScaleGridColumns(Me.RecordGrid, 1.4)

            ' Reset on every load, so only restricted mode or myCLM_FromAnothCP can change it.
            ' That in turn decides whether closing reopens a menu.
            myG1ST = StringTable.DefaultString()
            ' The same touch-mode or extra-columns test decides whether LoadRowData fills columns
            ' 09 to 18.
            If DataHelpers.IsTouchMode = True Or DataHelpers.ShowExtraColumns = True Then
                Me.GetOptionsPanel.Visible = True
                Me.RecordGrid.Columns().Item(Me.GetGridTextColumn09.Index).Visible = True
                Me.RecordGrid.Columns().Item(Me.GetGridTextColumn10.Index).Visible = True
                Me.RecordGrid.Columns().Item(Me.GetGridTextColumn11.Index).Visible = True
                Me.RecordGrid.Columns().Item(Me.GetGridTextColumn12.Index).Visible = True
                Me.RecordGrid.Columns().Item(Me.GetGridTextColumn13.Index).Visible = True
                Me.RecordGrid.Columns().Item(Me.GetGridTextColumn14.Index).Visible = True
                Me.RecordGrid.Columns().Item(Me.GetGridTextColumn15.Index).Visible = True
                Me.RecordGrid.Columns().Item(Me.GetGridTextColumn16.Index).Visible = True
                Me.RecordGrid.Columns().Item(Me.GetGridTextColumn17.Index).Visible = True
                Me.RecordGrid.Columns().Item(Me.GetGridTextColumn18.Index).Visible = True
            End If
            If myCLM_FromAnothRCP = True Then
                If DataHelpers.IsRestrictedMode = True Then
                    ' Both branches build the same mySQL4QTB. Only restricted mode also sets
                    ' myG1ST.
                    Me.mySQL4QTB = StringTable.StringAt12309 & ToolModule.SetQryFld4Grid(RecordGrid) & StringTable.ResolveString28756
                    myG1ST = StringTable.CachedStringAt18902 & BalanceTools.Choice29
                Else
                    Me.mySQL4QTB = StringTable.StringAt12309 & ToolModule.SetQryFld4Grid(RecordGrid) & StringTable.ResolveString28756
                End If
                ' Example: in restricted mode with myCLM_FromAnothCP non-default, myG1ST becomes
                ' the restricted prefix, Choice29, GetString1052 and then myCLM_FromAnothCP.
                ' Outside restricted mode, myG1ST is myCLM_FromAnothCP alone.
                If myG1ST <> StringTable.DefaultString() And myCLM_FromAnothCP <> StringTable.DefaultString() Then
                    myG1ST &= StringTable.GetString1052 & myCLM_FromAnothCP
                ElseIf myCLM_FromAnothCP <> StringTable.DefaultString() Then
                    myG1ST = myCLM_FromAnothCP
                End If
                ' FillRow is called only after mySQL4QTB and myG1ST have their final values for
                ' this load.
                FillRow(True)
                ' Hiding these buttons matches the F2 and F3 guards that check myCLM_FromAnothRCP.
                AddButton.Visible = False
                EditButton.Visible = False
                ' Here + binds tighter than &, so RunCounter + 1 is added as a number. With
                ' RunCounter 4 the label reads 4, then 5.
                Me.StatusLabel.Text = StringTable.ResolveString28757 & DataHelpers.RunCounter & StringTable.CachedText1480 & DataHelpers.RunCounter + 1 & StringTable.TitleEndText

            Else
                If DataHelpers.IsRestrictedMode = True Then
                    Me.mySQL4QTB = StringTable.StringAt12309 & ToolModule.SetQryFld4Grid(RecordGrid) & StringTable.ResolveString28756
                    myG1ST = StringTable.CachedStringAt18902 & BalanceTools.Choice29
                Else
                    Me.mySQL4QTB = StringTable.StringAt12309 & ToolModule.SetQryFld4Grid(RecordGrid) & StringTable.ResolveString28756
                End If

                FillRow(True)
                Me.StatusLabel.Text = StringTable.ResolveString28758 & DataHelpers.RunCounter & StringTable.CachedText1480 & DataHelpers.RunCounter + 1 & StringTable.TitleEndText
                ' In this branch the summary and footer panels are hidden, along with the amount,
                ' split-amount, limit and temporary balance columns.
                Me.SummaryPanel.Visible = False
                Me.FooterPanel.Visible = False
                Me.RecordGrid.Columns().Item(Me.GetGridTextColumn05.Name).Visible = False
                Me.RecordGrid.Columns().Item(Me.GetGridTextColumn26.Name).Visible = False
                Me.RecordGrid.Columns().Item(Me.GetGridTextColumn27.Name).Visible = False
                Me.RecordGrid.Columns().Item(Me.GetGridTextColumn24.Name).Visible = False
                Me.RecordGrid.Columns().Item(Me.GetGridTextColumn25.Name).Visible = False
                Me.RecordGrid.Columns().Item(Me.GetGridTextColumn06.Name).Visible = False
                Me.RecordGrid.Columns().Item(Me.GetGridTextColumn29.Name).Visible = False
                Me.RecordGrid.Columns().Item(Me.CreditLimitColumn.Name).Visible = False
                Me.RecordGrid.Columns().Item(Me.GetGridTextColumn07.Name).Visible = False
                Me.RecordGrid.Columns().Item(Me.GetGridTextColumn08.Name).Visible = False
                Me.RecordGrid.Columns().Item(Me.TempDebitBalanceColumn.Name).Visible = False
                Me.RecordGrid.Columns().Item(Me.TempCreditBalanceColumn.Name).Visible = False

            End If
            ' Restricted mode hides OptionsPanel whichever branch ran above.
            If DataHelpers.IsRestrictedMode = True Then
                Me.OptionsPanel.Visible = False
            End If

            If DataHelpers.IsTouchMode = True Then
                Me.CloseButton.Visible = True
            End If
            ' 觸發Gotfocus事件
            MyBase.Show()
            Me.RecordGrid.Focus()
        Catch ex As Exception
            ' An exception before MyBase.Show leaves the form hidden after this message.
            MsgBox(Err.Description, vbInformation, Err.Source)
        End Try
    End Sub

    Private Sub ExitClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Returns from entry mode to browsing. The cleared _recordId, the enabled ItemGrid and the
    ''' hidden EntryPanel are the states the F8, F9, F10 and Escape handlers check.
    ''' </summary>
    Private Sub ResetEntry(sender As Object, e As EventArgs)
        _recordId = 0
        Me.ItemGrid.Enabled = True
        EntryPanel.Visible = False
        _isEditing = False
        Me.RecordGrid.Focus()
    End Sub

    ''' <summary>
    ''' Works in two modes. Given a reader, it copies that reader's current record into row aRow.
    ''' Given none, it runs its own query, adding a new row when not editing or using the current
    ''' row when editing.
    ''' </summary>
    Private Sub LoadRowData(Optional aRow As Integer = 0, Optional myOleDbDr As OleDbDataReader = Nothing)
        Dim myOleDbComm As OleDbCommand = Nothing
        ' Captures _recordId on entry. A new row gets this number in column 28 before the query
        ' runs.
        Dim myThisPMTNO_Val As Integer = _recordId
        Try
            If IsNothing(myOleDbDr) = True Then
                If _isEditing = False Then
                    Me.RecordGrid.Rows.Add(1)
                    ' Without a reader, aRow is overwritten, so a passed row index has no effect.
                    aRow = Me.RecordGrid.RowCount - 1
                    Me.RecordGrid(Me.GetGridTextColumn28.Name, aRow).Value = myThisPMTNO_Val
                Else
                    aRow = Me.RecordGrid.CurrentCell.RowIndex
                End If
                ' IndexOf > 0 picks GetString1079 only when the keyword appears after the first
                ' character. A keyword at position 0, or no keyword, selects LazyString2126.
                If mySQL4QTB.ToUpper.IndexOf(StringTable.QueryKeyword) > 0 Then
                    myOleDbComm = New OleDbCommand(mySQL4QTB & StringTable.GetString1079 & Me.RecordGrid(Me.GetGridTextColumn28.Name, aRow).Value, DataHelpers.Db.connectionString)
                Else
                    myOleDbComm = New OleDbCommand(mySQL4QTB & StringTable.LazyString2126 & Me.RecordGrid(Me.GetGridTextColumn28.Name, aRow).Value, DataHelpers.Db.connectionString)
                End If
                ' Read is called once, so only the first returned record is used.
                myOleDbDr = myOleDbComm.ExecuteReader
                myOleDbDr.Read()
            End If
            ' HasRows is false when the query returned nothing. The row then stays as it was,
            ' apart from column 28 set above for a new row.
            If myOleDbDr.HasRows = True Then
                Me.RecordGrid.Rows(aRow).Cells(Me.GetGridTextColumn28.Name).Value = myOleDbDr(StringTable.NumberFieldName)
                Me.RecordGrid.Rows(aRow).Cells(Me.GetGridTextColumn01.Name).Value = myOleDbDr(StringTable.NameFieldName)
                Me.RecordGrid.Rows(aRow).Cells(Me.GetGridTextColumn02.Name).Value = myOleDbDr(StringTable.RemarkFieldName)
                Me.RecordGrid.Rows(aRow).Cells(Me.GetGridTextColumn03.Name).Value = myOleDbDr(StringTable.CachedString14889)
                Me.RecordGrid.Rows(aRow).Cells(Me.GetGridTextColumn05.Name).Value = myOleDbDr(StringTable.AmountFieldName)
                Me.RecordGrid.Rows(aRow).Cells(Me.GetGridTextColumn07.Name).Value = myOleDbDr(StringTable.ResolveString28700)

                Me.RecordGrid.Rows(aRow).Cells(Me.GetGridTextColumn08.Name).Value = myOleDbDr(StringTable.ResolveString28702)
                ' Splits the signed amount into two non-negative columns. An amount of -250 puts 0
                ' in column 24 and 250 in column 25. An amount of 80 puts 80 in column 24 and 0 in
                ' column 25.
                Me.RecordGrid.Rows(aRow).Cells(Me.GetGridTextColumn24.Name).Value = Val(IIf(myOleDbDr(StringTable.AmountFieldName) > 0, myOleDbDr(StringTable.AmountFieldName), 0))
                Me.RecordGrid.Rows(aRow).Cells(Me.GetGridTextColumn25.Name).Value = Val(IIf(myOleDbDr(StringTable.AmountFieldName) < 0, -myOleDbDr(StringTable.AmountFieldName), 0))
                ' The field read into column 03 is split the same way, into columns 26 and 27.
                Me.RecordGrid.Rows(aRow).Cells(Me.GetGridTextColumn26.Name).Value = Val(IIf(myOleDbDr(StringTable.CachedString14889) > 0, myOleDbDr(StringTable.CachedString14889), 0))
                Me.RecordGrid.Rows(aRow).Cells(Me.GetGridTextColumn27.Name).Value = Val(IIf(myOleDbDr(StringTable.CachedString14889) < 0, -myOleDbDr(StringTable.CachedString14889), 0))
                Me.RecordGrid.Rows(aRow).Cells(Me.GetGridTextColumn19.Name).Value = myOleDbDr(StringTable.CachedString767)
                ' These optional fields sit in their own Try, so a missing field stops only this
                ' pair and the rest of the row still fills.
                Try
                    Me.RecordGrid.Rows(aRow).Cells(Me.GetGridTextColumn22.Name).Value = myOleDbDr(StringTable.ResourceString14177).ToString
                    Me.RecordGrid.Rows(aRow).Cells(Me.GetGridTextColumn23.Name).Value = myOleDbDr(StringTable.ResourceString14178).ToString
                Catch ex As Exception

                End Try
                Try
                    Me.RecordGrid.Rows(aRow).Cells(Me.GetGridTextColumn04.Name).Value = myOleDbDr(StringTable.LookupString28694).ToString
                    Me.RecordGrid.Rows(aRow).Cells(Me.GetGridTextColumn06.Name).Value = myOleDbDr(StringTable.ResolveString28698).ToString
                Catch ex As Exception

                End Try
                ' Code and city values are trimmed to match the trimmed entries used elsewhere.
                Me.RecordGrid.Rows(aRow).Cells(Me.GetGridTextColumn20.Name).Value = myOleDbDr(StringTable.CodeFieldName).ToString().Trim
                Me.RecordGrid.Rows(aRow).Cells(Me.GetGridTextColumn21.Name).Value = myOleDbDr(StringTable.StringEntry11021).ToString().Trim
                ' These columns are filled only under the same condition that makes them visible
                ' in LoadForm.
                If DataHelpers.IsTouchMode = True Or DataHelpers.ShowExtraColumns = True Then
                    Try
                        '帶出回復庫存所需資料
                        Me.RecordGrid.Rows(aRow).Cells(Me.GetGridTextColumn09.Name).Value = myOleDbDr(StringTable.CachedText1351).ToString().Trim
                        Me.RecordGrid.Rows(aRow).Cells(Me.GetGridTextColumn10.Name).Value = myOleDbDr(StringTable.ResolveString28704).ToString().Trim
                        Me.RecordGrid.Rows(aRow).Cells(Me.GetGridTextColumn12.Name).Value = myOleDbDr(StringTable.CachedText1355).ToString().Trim
                        Me.RecordGrid.Rows(aRow).Cells(Me.GetGridTextColumn13.Name).Value = myOleDbDr(StringTable.ResolveString28707).ToString().Trim
                        Me.RecordGrid.Rows(aRow).Cells(Me.GetGridTextColumn15.Name).Value = myOleDbDr(StringTable.CachedText1354).ToString().Trim
                        Me.RecordGrid.Rows(aRow).Cells(Me.GetGridTextColumn16.Name).Value = myOleDbDr(StringTable.ResolveString28710).ToString().Trim

                        Me.RecordGrid.Rows(aRow).Cells(Me.GetGridTextColumn11.Name).Value = myOleDbDr(StringTable.ResolveString28705).ToString().Trim
                        Me.RecordGrid.Rows(aRow).Cells(Me.GetGridTextColumn14.Name).Value = myOleDbDr(StringTable.ResolveString28708).ToString().Trim
                        Me.RecordGrid.Rows(aRow).Cells(Me.GetGridTextColumn17.Name).Value = myOleDbDr(StringTable.ResolveString28711).ToString().Trim
                        Me.RecordGrid.Rows(aRow).Cells(Me.GetGridTextColumn18.Name).Value = myOleDbDr(StringTable.ResolveString28713).ToString().Trim
                    Catch ex As Exception

                    End Try
                    ' Columns 10, 13 and 16 turn LightGreen when the text equals GetString1018,
                    ' MistyRose when it equals GetString1102, and White otherwise. A null cell
                    ' value throws on ToString, which skips the remaining checks in this block.
                    Try
                        '設定回庫存標示
                        If Me.RecordGrid.Rows(aRow).Cells(Me.GetGridTextColumn10.Name).Value.ToString().Trim = StringTable.GetString1018 Then
                            Me.RecordGrid.Rows(aRow).Cells(Me.GetGridTextColumn10.Name).Style.BackColor = Color.LightGreen
                        ElseIf Me.RecordGrid.Rows(aRow).Cells(Me.GetGridTextColumn10.Name).Value.ToString().Trim = StringTable.GetString1102 Then
                            Me.RecordGrid.Rows(aRow).Cells(Me.GetGridTextColumn10.Name).Style.BackColor = Color.MistyRose
                        Else
                            Me.RecordGrid.Rows(aRow).Cells(Me.GetGridTextColumn10.Name).Style.BackColor = Color.White
                        End If
                        If Me.RecordGrid.Rows(aRow).Cells(Me.GetGridTextColumn13.Name).Value.ToString().Trim = StringTable.GetString1018 Then
                            Me.RecordGrid.Rows(aRow).Cells(Me.GetGridTextColumn13.Name).Style.BackColor = Color.LightGreen
                        ElseIf Me.RecordGrid.Rows(aRow).Cells(Me.GetGridTextColumn13.Name).Value.ToString().Trim = StringTable.GetString1102 Then
                            Me.RecordGrid.Rows(aRow).Cells(Me.GetGridTextColumn13.Name).Style.BackColor = Color.MistyRose
                        Else
                            Me.RecordGrid.Rows(aRow).Cells(Me.GetGridTextColumn13.Name).Style.BackColor = Color.White
                        End If
                        If Me.RecordGrid.Rows(aRow).Cells(Me.GetGridTextColumn16.Name).Value.ToString().Trim = StringTable.GetString1018 Then
                            Me.RecordGrid.Rows(aRow).Cells(Me.GetGridTextColumn16.Name).Style.BackColor = Color.LightGreen
                        ElseIf Me.RecordGrid.Rows(aRow).Cells(Me.GetGridTextColumn16.Name).Value.ToString().Trim = StringTable.GetString1102 Then
                            Me.RecordGrid.Rows(aRow).Cells(Me.GetGridTextColumn16.Name).Style.BackColor = Color.MistyRose
                        Else
                            Me.RecordGrid.Rows(aRow).Cells(Me.GetGridTextColumn16.Name).Style.BackColor = Color.White
                        End If
                    Catch ex As Exception

                    End Try
                    ' Columns 11, 14 and 17 follow the same rule as above, except the first match
                    ' uses YellowGreen.
                    Try
                        '顯示回庫存標示
                        If Me.RecordGrid.Rows(aRow).Cells(Me.GetGridTextColumn11.Name).Value.ToString().Trim = StringTable.GetString1018 Then
                            Me.RecordGrid.Rows(aRow).Cells(Me.GetGridTextColumn11.Name).Style.BackColor = Color.YellowGreen
                        ElseIf Me.RecordGrid.Rows(aRow).Cells(Me.GetGridTextColumn11.Name).Value.ToString().Trim = StringTable.GetString1102 Then
                            Me.RecordGrid.Rows(aRow).Cells(Me.GetGridTextColumn11.Name).Style.BackColor = Color.MistyRose
                        Else
                            Me.RecordGrid.Rows(aRow).Cells(Me.GetGridTextColumn11.Name).Style.BackColor = Color.White
                        End If
                        If Me.RecordGrid.Rows(aRow).Cells(Me.GetGridTextColumn14.Name).Value.ToString().Trim = StringTable.GetString1018 Then
                            Me.RecordGrid.Rows(aRow).Cells(Me.GetGridTextColumn14.Name).Style.BackColor = Color.YellowGreen
                        ElseIf Me.RecordGrid.Rows(aRow).Cells(Me.GetGridTextColumn14.Name).Value.ToString().Trim = StringTable.GetString1102 Then
                            Me.RecordGrid.Rows(aRow).Cells(Me.GetGridTextColumn14.Name).Style.BackColor = Color.MistyRose
                        Else
                            Me.RecordGrid.Rows(aRow).Cells(Me.GetGridTextColumn14.Name).Style.BackColor = Color.White
                        End If
                        If Me.RecordGrid.Rows(aRow).Cells(Me.GetGridTextColumn17.Name).Value.ToString().Trim = StringTable.GetString1018 Then
                            Me.RecordGrid.Rows(aRow).Cells(Me.GetGridTextColumn17.Name).Style.BackColor = Color.YellowGreen
                        ElseIf Me.RecordGrid.Rows(aRow).Cells(Me.GetGridTextColumn17.Name).Value.ToString().Trim = StringTable.GetString1102 Then
                            Me.RecordGrid.Rows(aRow).Cells(Me.GetGridTextColumn17.Name).Style.BackColor = Color.MistyRose
                        Else
                            Me.RecordGrid.Rows(aRow).Cells(Me.GetGridTextColumn17.Name).Style.BackColor = Color.White
                        End If
                    Catch ex As Exception

                    End Try
                End If

            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbInformation, ex.Source)
        End Try
        ' Cleanup runs only when this method created its own command. A reader passed in by the
        ' caller is left for the caller to close. SelectCurrentRow runs both before and after the
        ' command and reader are released.
        If IsNothing(myOleDbComm) = False Then
            SelectCurrentRow()
            DataHelpers.ReleaseCommand(myOleDbComm, myOleDbDr, Nothing)
            SelectCurrentRow()
        End If

    End Sub

End Class
End Namespace
