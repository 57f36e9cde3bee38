' Handles the options form's panel switching and check box rules, and restores a table from an
' archived OleDb database into the main one. Each open button shows a panel, brings it to the
' front and moves focus into it. The matching close button hides it and gives focus, the menu bar
' or the action button back. Both restore paths ask for confirmation twice and open an archive
' connection. They run a prepared statement on the main database, then call ImportRecords and
' reload the records and the form's controls.
Imports App.Forms
Imports Localization

Namespace DataEntry
Partial Public Class OptionsForm
    Inherits Form

    Private Sub OnShowPanelClick(sender As Object, e As EventArgs)
        Panel12.Visible = True : Panel12.BringToFront()
        TextBox18.Focus()
    End Sub
    ''' <summary>
    ''' ContentPanel and ActionButton1 are kept opposite: the button is disabled while the panel is
    ''' shown and re-enabled when it is hidden.
    ''' </summary>
    Private Sub OnHidePanelClick(sender As Object, e As EventArgs)
        ContentPanel.Visible = False : ContentPanel.SendToBack()
        ActionButton1.Enabled = True : ActionButton1.BringToFront()
    End Sub
    Private Sub OnSwitchPanelClick(sender As Object, e As EventArgs)
        ActionButton1.Enabled = False
        ContentPanel.Visible = True : ContentPanel.BringToFront()
        ToggleCheckBox1.Focus()
    End Sub
    ''' <summary>
    ''' Hiding the combo resets it to index 0, so the combo needs at least one item or the
    ''' assignment throws.
    ''' </summary>
    Private Sub OnCheckboxChanged(sender As Object, e As EventArgs)
        SelectionComboBox3.Visible = OptionCheckBox7.Checked
        If OptionCheckBox7.Checked = False Then SelectionComboBox3.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' OptionCheckBox7 is only visible while OptionCheckBox3 is checked; its own checked state is
    ''' left as it was.
    ''' </summary>
    Private Sub OnSecondaryCheckChanged(sender As Object, e As EventArgs)
        OptionCheckBox7.Visible = OptionCheckBox3.Checked
    End Sub
    ''' <summary>
    ''' The list query is the prefix, the current code and a suffix joined together; the width array
    ''' is passed to FillComboBox as given.
    ''' </summary>
    Private Sub OnImportClick(sender As Object, e As EventArgs)
        GridListPanel.Visible = True : GridListPanel.BringToFront()
        DataHelpers.FillComboBox(DataHelpers.Accessor.Connection, StringTable.ListQueryPrefix() & DataHelpers.CurrentCode & StringTable.LazyString2124(), SelectionComboBox4, New Integer() {100, 10}, False)
        SelectionComboBox4.Focus()
    End Sub
    Private Sub OnCancelPanelClick(sender As Object, e As EventArgs)
        GridListPanel.Visible = False
        InputTextBox2.Focus()
    End Sub
    ''' <summary>
    ''' Copies every row of _Table from _oleConnector into FinalConnectorx, but only when the scalar
    ''' check on the destination gives 0; any other value skips the copy entirely. For each source
    ''' row it takes the next serial from the destination and creates a row keyed by that serial in
    ''' column _CN. It then writes each column by a separate statement that targets the row through
    ''' _CN and the serial.
    ''' </summary>
    Public Sub ImportRecords(_Table As String, _oleConnector As Data.OleDb.OleDbConnection, FinalConnectorx As Data.OleDb.OleDbConnection, Optional _CN As String = "SRNO")
        If Val(DataHelpers.GetScalar(FinalConnectorx, StringTable.GetString22481() & _Table, False)) = 0 Then
            Dim DC As New DataHelpers.DataAccessor
            DC.Command = New Data.OleDb.OleDbCommand("SELECT * FROM " & _Table, _oleConnector) : DC.Reader = DC.Command.ExecuteReader
            While DC.Reader.Read
                Dim Serials As Integer = DataHelpers.GetNextSerial(FinalConnectorx, _Table, -1)
                DataHelpers.ExecuteNonQuery(FinalConnectorx, "EASYEXEC." & _Table & ".[" & _CN & "]." & Serials & ".;", True, True, "")
                ' Two column names are skipped; field types are compared upper-cased, so the case
                ' of the type name does not matter. Columns whose type matches none of the four
                ' names are not copied.
                For i As Integer = 0 To DC.Reader.FieldCount - 1
                    If UCase(DC.Reader.GetName(i)) <> StringTable.GetText3667() And UCase(DC.Reader.GetName(i)) <> StringTable.KeyColumnName() Then
                        If UCase(DC.Reader.GetFieldType(i).ToString) = UCase(StringTable.GetString22484()) Or UCase(DC.Reader.GetFieldType(i).ToString) = UCase(StringTable.GetString22485()) Then
                            ' For the first two types the value goes through Val, so a non-numeric
                            ' or empty value is written as 0.
                            DataHelpers.ExecuteNonQuery(FinalConnectorx, StringTable.GetString22486() & _Table & StringTable.GetString22487() & DC.Reader.GetName(i) & StringTable.GetString22488() & Val(DC.Reader(i).ToString) & StringTable.GetString22489() & _CN & StringTable.LocalizedText7801() & Serials, False, True, "")
                        ElseIf UCase(DC.Reader.GetFieldType(i).ToString) = UCase(StringTable.GetString9124()) Then
                            DataHelpers.ExecuteNonQuery(FinalConnectorx, StringTable.GetString22486() & _Table & StringTable.GetString22487() & DC.Reader.GetName(i) & StringTable.GetString22490() & DC.Reader(i) & StringTable.GetString22491() & _CN & StringTable.LocalizedText7801() & Serials, False, True, "")
                        ElseIf UCase(DC.Reader.GetFieldType(i).ToString) = UCase(StringTable.GetString22492()) Then
                            ' Null values of this type are skipped, leaving whatever the
                            ' destination row got when it was created.
                            If Not IsDBNull(DC.Reader(i)) Then
                                DataHelpers.ExecuteNonQuery(FinalConnectorx, StringTable.GetString22486() & _Table & StringTable.GetString22487() & DC.Reader.GetName(i) & StringTable.GetString22493() & DC.Reader(i) & StringTable.GetString22494() & _CN & StringTable.LocalizedText7801() & Serials, False, True, "")
                            End If
                        End If
                    End If
                Next
            End While
            DC.Release(DC)
        End If
    End Sub
    ''' <summary>
    ''' The first prompt uses DefaultButton2, so pressing Enter answers No. The panel is closed
    ''' after the second Yes, whether or not the archive file was found.
    ''' </summary>
    Private Sub OnRestoreClick(sender As Object, e As EventArgs)
        If SelectionComboBox4.Text.Trim = "" Then MsgBox("LOGIN ID CANNOT BE EMPTY", vbInformation) : SelectionComboBox4.Focus() : Exit Sub
        If MsgBox(StringTable.GetString22496(), MsgBoxStyle.DefaultButton2 + vbYesNo) = vbYes Then
            If MsgBox(StringTable.GetString8796(), vbYesNo) = vbYes Then
                ' The code is read by Val from the 104th character of the selected text onward.
                ' For example, if the text from there is "17 ...", the archive folder is
                ' ArchiveRoot\17.
                Dim Code As Integer = Val(Mid(SelectionComboBox4.Text, 104))
                If My.Computer.FileSystem.FileExists(DataHelpers.ArchiveRoot & "\" & Code & "\" & DataHelpers.RunCounter & StringTable.GetCachedText12601()) Then
                    Dim _oleConnectoru As Data.OleDb.OleDbConnection = Nothing
                    _oleConnectoru = New Data.OleDb.OleDbConnection(StringTable.GetString1037() & DataHelpers.ArchiveRoot & "\" & Code & "\" & DataHelpers.RunCounter & StringTable.GetString1044() & StatusFiles.TitleText & StringTable.ConnectionSuffix()) : _oleConnectoru.Open()
                    ' This statement runs on the same database that ImportRecords checks before
                    ' copying, so it comes first.
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22497(), True, True, "")
                    ImportRecords(StringTable.ResourceString14293(), _oleConnectoru, DataHelpers.Db.connectionString, StringTable.KeyColumnName())
                    ImportModule.LoadRecords()
                    LoadSettingsIntoControls()
                    MsgBox("USER ACCOUNT HAS BEEN RESET", vbInformation)
                End If
                OnCancelPanelClick(sender, e)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Forwards only the key code to the shared navigation helper; the event is not marked handled
    ''' here.
    ''' </summary>
    Private Sub OnKeyDownDispatch(sender As Object, e As KeyEventArgs)
        DataHelpers.HandleKeyNavigation(sender, e.KeyCode)
    End Sub

    ''' <summary>
    ''' All eight dependent controls follow OptionCheckBox8: checking it enables them, unchecking
    ''' disables them.
    ''' </summary>
    Private Sub OnToggleGroupChanged(sender As Object, e As EventArgs)
        InputTextBox10.Enabled = OptionCheckBox8.Checked
        InputTextBox9.Enabled = OptionCheckBox8.Checked
        InputTextBox8.Enabled = OptionCheckBox8.Checked
        InputTextBox7.Enabled = OptionCheckBox8.Checked
        InputTextBox6.Enabled = OptionCheckBox8.Checked
        OptionCheckBox10.Enabled = OptionCheckBox8.Checked
        OptionCheckBox9.Enabled = OptionCheckBox8.Checked
        Textbox01.Enabled = OptionCheckBox8.Checked
    End Sub

    ''' <summary>
    ''' Hiding OptionCheckBox9 also unchecks it, so no hidden box stays checked.
    ''' </summary>
    Private Sub OnOptionVisibilityChanged(sender As Object, e As EventArgs)
        OptionCheckBox9.Visible = OptionCheckBox10.Checked
        If OptionCheckBox9.Visible = False Then OptionCheckBox9.Checked = False
    End Sub
    ''' <summary>
    ''' OptionCheckBox1 is set to checked on every change of OptionCheckBox13, whether it was
    ''' checked or unchecked.
    ''' </summary>
    Private Sub OnMasterCheckChanged(sender As Object, e As EventArgs)
        InputTextBox11.Enabled = OptionCheckBox13.Checked : OptionCheckBox1.Checked = True
    End Sub
    ''' <summary>
    ''' The menu bar is disabled while the edit panel is open, and OnCloseEditPanelClick enables it
    ''' again.
    ''' </summary>
    Private Sub OnOpenEditPanelClick(sender As Object, e As EventArgs)
        Me.MenuBar.Enabled = False
        Panel01.Visible = True : Panel01.BringToFront()
        PrimaryTextbox.Focus()
    End Sub
    Private Sub OnCloseEditPanelClick(sender As Object, e As EventArgs)
        Me.MenuBar.Enabled = True
        Panel01.Visible = False
        InputTextBox2.Focus()
    End Sub
    Private Sub OnEditKeyDown(sender As Object, e As KeyEventArgs)
        DataHelpers.HandleKeyNavigation(sender, e.KeyCode)
    End Sub
    Private Sub OnCloseDetailPanelClick(sender As Object, e As EventArgs)
        Me.MenuBar.Enabled = True
        Panel02.Visible = False
        InputTextBox2.Focus()
    End Sub
    Private Sub OnOpenDetailPanelClick(sender As Object, e As EventArgs)
        Me.MenuBar.Enabled = False
        Panel02.Visible = True : Panel02.BringToFront()
        ComboBox02.Focus()
    End Sub
    ''' <summary>
    ''' Labels are filled only when the current record's value is 0. Index 2 selects one label set
    ''' and any other index selects the other. The second set clears Textbox06.
    ''' </summary>
    Private Sub OnLoadFieldValues(sender As Object, e As EventArgs)
        If ImportModule.RecordValues(CInt(ImportModule.CurrentRecord)) = 0 Then
            If ComboBox02.SelectedIndex = 2 Then
                Textbox16.Text = "COMPANY NAME" : Textbox15.Text = "CONTATCT" : Textbox14.Text = "WEBSITE" : Textbox13.Text = "EMAIL" : Textbox12.Text = "ADDRESS" : Textbox11.Text = "CONTACT ON WHATSAPP" : Textbox10.Text = "CONTACT ON TELEGRAM" : Textbox09.Text = "CONTACT ON FACEBOOK" : Textbox08.Text = "SPECIAL NOTE" : Textbox06.Text = StringTable.GetString22508()
            Else
                Textbox16.Text = "NOTICE TITLE" : Textbox15.Text = "DATE" : Textbox14.Text = "NOTICE TYPE" : Textbox13.Text = "EXPIRED ON" : Textbox12.Text = "CREATED BY" : Textbox11.Text = "INTERVAL" : Textbox10.Text = "SPECIAL NOTE" : Textbox09.Text = "NOTE LOCATION" : Textbox08.Text = "PARENT" : Textbox06.Text = ""
            End If
            Textbox07.Text = "FOR ORIGIN HEADING AND SUBTITLE TO AVOID SAME KIND OF IMAGE HEADING, PLEASE USE EASY COMPRESSOR FOR IMAGE AND METADATA INJECTION"
        End If
    End Sub

    Private Sub OnGroupCheckChanged(sender As Object, e As EventArgs)
        FilterTextBox.Enabled = LogCheck.Checked : OptionCheckBox5.Enabled = LogCheck.Checked
        If LogCheck.Checked Then TimestampCheck.Checked = False
    End Sub

    ''' <summary>
    ''' VerboseCheck, EnableCheck, BackupCheck, TimestampCheck and LogCheck follow exclusion rules
    ''' across these handlers. Each handler unchecks the others only when its own box becomes
    ''' checked, so an uncheck set here does not lead to further unchecking.
    ''' </summary>
    Private Sub OnPrimaryCheckChanged(sender As Object, e As EventArgs)
        PathTextBox.Enabled = VerboseCheck.Checked : OptionCheckBox4.Enabled = VerboseCheck.Checked
        If VerboseCheck.Checked Then
            EnableCheck.Checked = False : BackupCheck.Checked = False
        End If
    End Sub

    Private Sub OnSecondaryExclusiveChanged(sender As Object, e As EventArgs)
        If EnableCheck.Checked Then
            VerboseCheck.Checked = False : BackupCheck.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Checking TimestampCheck clears BackupCheck and LogCheck, and checking LogCheck clears
    ''' TimestampCheck, so those two never stay checked together.
    ''' </summary>
    Private Sub OnTertiaryExclusiveChanged(sender As Object, e As EventArgs)
        If TimestampCheck.Checked Then
            BackupCheck.Checked = False : LogCheck.Checked = False
        End If
    End Sub

    Private Sub OnQuaternaryExclusiveChanged(sender As Object, e As EventArgs)
        If BackupCheck.Checked Then
            TimestampCheck.Checked = False : VerboseCheck.Checked = False : EnableCheck.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' The existence check repeats the one in TryRestoreBackup, and records and controls are
    ''' reloaded only when the restore returns True.
    ''' </summary>
    Private Sub OnDeleteBackupClick(sender As Object, e As EventArgs)
        If MsgBox(StringTable.GetString22509(),
            MsgBoxStyle.DefaultButton2 + vbYesNo) = vbYes Then
            If MsgBox(StringTable.GetString8796(), vbYesNo) = vbYes Then
                If My.Computer.FileSystem.FileExists(DataHelpers.PreviousBasePath & "\" & (DataHelpers.RunCounter - 1) & StringTable.GetCachedText12601()) Then

                    If TryRestoreBackup() Then
                        ImportModule.LoadRecords() : LoadSettingsIntoControls()
                        MsgBox(StringTable.GetString22510(), vbInformation)
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Restores from the folder for the previous run. For example, with RunCounter 5 it needs
    ''' PreviousBasePath\4 to exist and the file built from PreviousBasePath\4 plus the suffix. Any
    ''' exception is swallowed and the result stays False, and False is also returned when the
    ''' folder or file is missing.
    ''' </summary>
    Public Function TryRestoreBackup() As Boolean
        TryRestoreBackup = False
        Try
            If My.Computer.FileSystem.DirectoryExists(DataHelpers.PreviousBasePath & "\" & (DataHelpers.RunCounter - 1)) Then

                If My.Computer.FileSystem.FileExists(DataHelpers.PreviousBasePath & "\" & (DataHelpers.RunCounter - 1) & StringTable.GetCachedText12601()) Then
                    Dim _oleConnectoru As Data.OleDb.OleDbConnection = Nothing
                    _oleConnectoru = New Data.OleDb.OleDbConnection(StringTable.GetString1037() & DataHelpers.PreviousBasePath & "\" & (DataHelpers.RunCounter - 1) & StringTable.GetString1044() & StatusFiles.TitleText & StringTable.ConnectionSuffix()) : _oleConnectoru.Open()
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString22497(), True, True, "")
                    ImportRecords(StringTable.ResourceString14293(), _oleConnectoru, DataHelpers.Db.connectionString, StringTable.KeyColumnName())
                    ' The archive connection is closed only on the success path; an exception
                    ' before this line leaves it open.
                    _oleConnectoru.Close()
                    TryRestoreBackup = True
                End If
            End If
        Catch
        End Try

    End Function

    ''' <summary>
    ''' Values below 35 are reset to 35, so an entry of 20 becomes 35, while 35 and above pass
    ''' unchanged.
    ''' </summary>
    Private Sub OnValidateMinimumValue(sender As Object, e As EventArgs)
        If InputBox6.Value < 35 Then MsgBox("You cannot use less then 35 charactor.", MsgBoxStyle.OkOnly) : InputBox6.Text = 35
    End Sub
    Private Sub OnBrowseClick(sender As Object, e As EventArgs)
        Try
            Dim Dialog As New OpenFileDialog
            ' Cancelling the dialog leaves the current path untouched.
            If Dialog.ShowDialog <> DialogResult.Cancel Then
                Textbox1.Text = Dialog.FileName
            End If
        Catch : MsgBox(Err.Description, vbCritical)
        End Try
    End Sub
    ''' <summary>
    ''' Only the Delete key clears the path; other keys are left to the text box.
    ''' </summary>
    Private Sub OnPathKeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Delete Then
            Textbox1.Text = ""
        End If
    End Sub
    Private Sub OnBrowseAndLoadClick(sender As Object, e As EventArgs)
        Try
            Dim Dialog As New OpenFileDialog
            If Dialog.ShowDialog <> DialogResult.Cancel Then
                QrPathTextBox.Text = Dialog.FileName
                ' The picture is loaded and shown only when the chosen file still exists. A load
                ' failure, such as a file that is not an image, is shown through the Catch
                ' message.
                If QrPathTextBox.Text.Trim <> "" Then
                    If My.Computer.FileSystem.FileExists(QrPathTextBox.Text.Trim) Then
                        PictureBox1.Load(QrPathTextBox.Text.Trim)
                        PictureBox1.Visible = True
                    End If
                End If
            End If
        Catch : MsgBox(Err.Description, vbCritical)
        End Try
    End Sub
End Class
End Namespace
