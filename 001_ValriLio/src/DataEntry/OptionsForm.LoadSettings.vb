' Copies one stored settings record into the options form's controls, in a single method that only
' reads shared state apart from three writes back into ImportModule.RecordValues. Most values come
' from that indexed store. ImportModule.PrimaryRows and SecondaryRows fill fixed groups of
' controls row by row, ImportModule's Segment fields fill several text boxes, and
' App.Forms.DataHelpers supplies keyed values through TargetObject and a few properties. Most
' check boxes are on when a value equals one string-table entry, while some flags compare with 1
' or convert directly, so each control's test must match how its value was saved. The large first
' block shares one empty Catch, so the first bad value silently skips every later control in it,
' while the tail wraps most assignments in their own Try. The combo boxes must already hold their
' items when this runs, because stored positions and item lookups are applied to them.
Imports myFileIO = App.Forms2.FileHelper.FileSystem

Namespace DataEntry
Partial Public Class OptionsForm
    Inherits Form

    ''' <summary>
    ''' Takes no arguments and returns nothing; all input comes from module-level state, so that
    ''' state must be loaded before the call. Apart from the few resets below, nothing is cleared
    ''' first, so any control a step does not reach keeps what it showed before. This matters when
    ''' the form is reused for another record.
    ''' </summary>
    Private Sub LoadSettingsIntoControls()
        ' Hidden first so that picture box 1 becomes visible only when the QR path check further
        ' down finds an existing file; every other path through the method leaves it hidden.
        GetPictureBox1.Visible = False

        ' Everything up to the matching Catch shares one empty handler. The first exception, such
        ' as an out-of-range SelectedIndex or a failed late-bound conversion, silently jumps past
        ' all remaining assignments in this block. The order of these lines therefore decides
        ' which controls are skipped when a stored value is bad.
        Try
            ' Stored values are Objects and become strings through late-bound conversion, so
            ' numbers appear in their default string form.
            CType(GetEntryTextBox1, TextBox).Text = ImportModule.RecordValues(ImportModule.EntryText1Index)
            CType(GetEntryTextBox2, TextBox).Text = ImportModule.RecordValues(ImportModule.EntryText2Index)
            CType(GetEntryTextBox3, TextBox).Text = ImportModule.RecordValues(ImportModule.EntryText3Index)
            ' SelectedIndex takes the stored value as a position in the item list. WinForms throws
            ' for a value below -1 or at or beyond the item count, which ends the whole block
            ' here. For example, with three items the value 3 throws, while -1 clears the
            ' selection.
            GetEntryComboBox1.SelectedIndex = ImportModule.RecordValues(ImportModule.EntryCombo1Index)
            CType(GetEntryTextBox4, TextBox).Text = ImportModule.RecordValues(ImportModule.EntryText4Index)
            CType(GetEntryTextBox5, TextBox).Text = ImportModule.RecordValues(ImportModule.EntryText5Index)
            CType(GetEntryTextBox6, TextBox).Text = ImportModule.RecordValues(ImportModule.EntryText6Index)
            CType(GetEntryTextBox7, TextBox).Text = ImportModule.RecordValues(ImportModule.EntryText7Index)
            CType(GetEntryTextBox8, TextBox).Text = ImportModule.RecordValues(ImportModule.EntryText8Index)
            CType(GetEntryTextBox9, TextBox).Text = ImportModule.RecordValues(ImportModule.EntryText9Index)
            CType(GetEntryTextBox10, TextBox).Text = ImportModule.RecordValues(ImportModule.EntryText10Index)
            CType(GetEntryTextBox11, TextBox).Text = ImportModule.RecordValues(ImportModule.EntryText11Index)
            GetEntryComboBox2.SelectedIndex = ImportModule.RecordValues(ImportModule.EntryCombo2Index)


            CType(GetEntryTextBox12, TextBox).Text = ImportModule.RecordValues(ImportModule.EntryText12Index)
            CType(GetEntryTextBox13, TextBox).Text = ImportModule.RecordValues(ImportModule.EntryText13Index)
            CType(GetEntryTextBox14, TextBox).Text = ImportModule.RecordValues(ImportModule.EntryText14Index)
            CType(GetEntryTextBox15, TextBox).Text = ImportModule.RecordValues(ImportModule.EntryText15Index)
            CType(GetEntryTextBox16, TextBox).Text = ImportModule.RecordValues(ImportModule.EntryText16Index)

            ' Reset so that this check box reflects only the current record: it is switched on
            ' further down only when text box 16's Value is positive, and otherwise stays false.
            GetEntryCheckBox1.Checked = False
            ' The key lookup has its own empty Catch, so a missing or failing key leaves the QR
            ' path box with its earlier text, and the image check below then runs on that text.
            Try : CType(GetQrPathTextBox, TextBox).Text = App.Forms.DataHelpers.TargetObject(App.Forms.DataHelpers.QrPathKey) : Catch : End Try
            ' The trimmed path is used for the comparison, the existence test and the load, so
            ' leading or trailing spaces in the stored path do not stop the image from showing.
            If CType(GetQrPathTextBox, TextBox).Text.Trim <> Localization.StringTable.EmptyText Then
                If myFileIO.FileExists(CType(GetQrPathTextBox, TextBox).Text.Trim) Then
                    ' PictureBox.Load reads the file synchronously. If the file exists but is not
                    ' a readable image, the exception reaches the outer Catch and every later
                    ' assignment in the block is skipped.
                    GetPictureBox1.Load(CType(GetQrPathTextBox, TextBox).Text.Trim)
                    GetPictureBox1.Visible = True
                End If
            End If
            ' Reads the Value of text box 16, whose text was filled a few lines up, so this test
            ' depends on that earlier assignment; zero or a negative value leaves the box
            ' unchecked.
            If GetEntryTextBox16.Value > 0 Then GetEntryCheckBox1.Checked = True

            ' Follows the same load pattern as the QR image. Picture box 2 is not hidden at the
            ' start of the method, so a blank or missing path leaves it with whatever visibility
            ' it already had.
            CType(GetImagePathTextBox, TextBox).Text = ImportModule.RecordValues(ImportModule.ImagePathIndex)
            If CType(GetImagePathTextBox, TextBox).Text.Trim <> Localization.StringTable.EmptyText Then
                If myFileIO.FileExists(CType(GetImagePathTextBox, TextBox).Text.Trim) Then
                    GetPictureBox2.Load(CType(GetImagePathTextBox, TextBox).Text.Trim)
                    GetPictureBox2.Visible = True
                End If
            End If

            ' The raw stored value is kept in each list combo's Tag before the lookup, so it is
            ' available whatever index the lookup returns.
            GetListComboBox1.Tag = ImportModule.RecordValues(ImportModule.ListCombo1Index)
            GetListComboBox2.Tag = ImportModule.RecordValues(ImportModule.ListCombo2Index)
            GetListComboBox3.Tag = ImportModule.RecordValues(ImportModule.ListCombo3Index)
            GetListComboBox4.Tag = ImportModule.RecordValues(ImportModule.ListCombo4Index)

            ' The index comes from App.Forms.DataHelpers.FindItemIndex, given the combo and the
            ' stored value. Every list-combo lookup in this method passes the same trailing
            ' arguments, 80 and -1, so a change to them has to be made at each call.
            GetListComboBox1.SelectedIndex = App.Forms.DataHelpers.FindItemIndex(GetListComboBox1, ImportModule.RecordValues(ImportModule.ListCombo1Index), 80, -1)
            GetListComboBox2.SelectedIndex = App.Forms.DataHelpers.FindItemIndex(GetListComboBox2, ImportModule.RecordValues(ImportModule.ListCombo2Index), 80, -1)
            GetListComboBox3.SelectedIndex = App.Forms.DataHelpers.FindItemIndex(GetListComboBox3, ImportModule.RecordValues(ImportModule.ListCombo3Index), 80, -1)
            GetListComboBox4.SelectedIndex = App.Forms.DataHelpers.FindItemIndex(GetListComboBox4, ImportModule.RecordValues(ImportModule.ListCombo4Index), 80, -1)
            ' Combo 5 follows the same Tag-then-lookup order as combos 1 to 4, only written as an
            ' adjacent pair.
            GetListComboBox5.Tag = ImportModule.RecordValues(ImportModule.ListCombo5Index)
            GetListComboBox5.SelectedIndex = App.Forms.DataHelpers.FindItemIndex(GetListComboBox5, ImportModule.RecordValues(ImportModule.ListCombo5Index), 80, -1)

            CType(GetEntryTextBox17, TextBox).Text = ImportModule.RecordValues(ImportModule.EntryText17Index)

            GetEntryComboBox3.SelectedIndex = ImportModule.RecordValues(ImportModule.EntryCombo3Index)

            ' Most check boxes in this method are on only when the stored value equals the
            ' string-table entry GetString1018; any other value gives false. IIf evaluates both
            ' branches and returns Object, which late binding then converts to Boolean.
            GetEntryCheckBox2.Checked = IIf(ImportModule.RecordValues(ImportModule.EntryCheck2Index) = Localization.StringTable.GetString1018, True, False)

            ' Forced on here, but GetCheckBox04 is assigned again from CheckBox04Index further
            ' down. The stored value decides its final state whenever execution reaches that later
            ' assignment; if the block aborts in between, the box stays on.
            GetCheckBox04.Checked = True
            ' Unlike the string comparisons, this flag is on only when the stored value equals the
            ' number 1. It decides whether the dependent combos below are restored or cleared.
            GetEntryCheckBox3.Checked = IIf(ImportModule.RecordValues(ImportModule.EntryCheck3Index) = 1, True, False)

            ' When the flag is on, list combos 6 and 7 and selection combo 4 are restored with the
            ' same Tag-and-lookup pattern used for the other list combos.
            If GetEntryCheckBox3.Checked Then
                GetListComboBox6.Tag = ImportModule.RecordValues(ImportModule.ListCombo6Index)
                GetListComboBox6.SelectedIndex = App.Forms.DataHelpers.FindItemIndex(GetListComboBox6, ImportModule.RecordValues(ImportModule.ListCombo6Index), 80, -1)
                GetListComboBox7.Tag = ImportModule.RecordValues(ImportModule.ListCombo7Index)
                GetListComboBox7.SelectedIndex = App.Forms.DataHelpers.FindItemIndex(GetListComboBox7, ImportModule.RecordValues(ImportModule.ListCombo7Index), 80, -1)

                get_SelectionComboBox4.Tag = ImportModule.RecordValues(ImportModule.SettingCombo4Index)
                get_SelectionComboBox4.SelectedIndex = App.Forms.DataHelpers.FindItemIndex(get_SelectionComboBox4, ImportModule.RecordValues(ImportModule.SettingCombo4Index), 80, -1)
            Else
                ' When the flag is off, the two list combos are cleared (Tag 0, no selection) and
                ' their stored values are zeroed in RecordValues itself, so anything reading the
                ' shared record afterwards sees 0 instead of the earlier choice. Selection combo 4
                ' is not touched in this branch and keeps its previous state.
                GetListComboBox6.Tag = 0 : GetListComboBox6.SelectedIndex = -1
                GetListComboBox7.Tag = 0 : GetListComboBox7.SelectedIndex = -1

                ImportModule.RecordValues(ImportModule.ListCombo6Index) = 0
                ImportModule.RecordValues(ImportModule.ListCombo7Index) = 0
            End If

            ' Entry combos 4 to 7 take their stored positions directly, so each throws on an
            ' out-of-range position and ends the block.
            GetEntryComboBox4.SelectedIndex = ImportModule.RecordValues(ImportModule.EntryCombo4Index)

            ' These three check boxes take the stored value directly and rely on late-bound
            ' conversion to Boolean. Numbers and numeric text count as true when nonzero, the
            ' words True and False convert by name, and other text throws and ends the block.
            GetEntryCheckBox4.Checked = ImportModule.RecordValues(ImportModule.EntryCheck4Index)
            GetEntryCheckBox5.Checked = ImportModule.RecordValues(ImportModule.EntryCheck5Index)
            GetEntryCheckBox6.Checked = ImportModule.RecordValues(ImportModule.EntryCheck6Index)

            GetEntryComboBox5.SelectedIndex = ImportModule.RecordValues(ImportModule.EntryCombo5Index)

            ' Value 1 selects radio button 1; any other value, 0 included, selects radio button 2.
            ' Only the chosen button is set, so the other is cleared only if both share a
            ' container, where checking one unchecks the other.
            If ImportModule.RecordValues(ImportModule.EntryRadioIndex) = 1 Then : GetEntryRadioButton1.Checked = True : Else : GetEntryRadioButton2.Checked = True : End If

            ' Check boxes 7 to 11 use the numeric test against 1 instead of the string-table
            ' comparison, so each flag must be stored in the form its test expects.
            GetEntryCheckBox7.Checked = IIf(ImportModule.RecordValues(ImportModule.EntryCheck7Index) = 1, True, False)
            GetEntryComboBox6.SelectedIndex = ImportModule.RecordValues(ImportModule.EntryCombo6Index)
            GetEntryComboBox7.SelectedIndex = ImportModule.RecordValues(ImportModule.EntryCombo7Index)
            GetEntryCheckBox8.Checked = IIf(ImportModule.RecordValues(ImportModule.EntryCheck8Index) = 1, True, False)
            GetEntryCheckBox9.Checked = IIf(ImportModule.RecordValues(ImportModule.EntryCheck9Index) = 1, True, False)
            GetEntryCheckBox10.Checked = IIf(ImportModule.RecordValues(ImportModule.EntryCheck10Index) = 1, True, False)
            GetEntryCheckBox11.Checked = IIf(ImportModule.RecordValues(ImportModule.EntryCheck11Index) = 1, True, False)

            ' Combo 5 and the radio pair are assigned again from the same indexes as above, and
            ' this later assignment sets their final state. Any change to how they are loaded has
            ' to be made in both places.
            GetEntryComboBox5.SelectedIndex = ImportModule.RecordValues(ImportModule.EntryCombo5Index)

            If ImportModule.RecordValues(ImportModule.EntryRadioIndex) = 1 Then : GetEntryRadioButton1.Checked = True : Else : GetEntryRadioButton2.Checked = True : End If

            GetEntryCheckBox12.Checked = IIf(ImportModule.RecordValues(ImportModule.EntryCheck12Index) = Localization.StringTable.GetString1018, True, False)
            GetEntryCheckBox13.Checked = IIf(ImportModule.RecordValues(ImportModule.EntryCheck13Index) = Localization.StringTable.GetString1018, True, False)

            GetEntryCheckBox14.Checked = IIf(ImportModule.RecordValues(ImportModule.EntryCheck14Index) = Localization.StringTable.GetString1018, True, False)
            GetCheckBox72.Checked = IIf(ImportModule.RecordValues(ImportModule.CheckBox72Index) = Localization.StringTable.GetString1018, True, False)
            GetCheckBox1.Checked = IIf(ImportModule.RecordValues(ImportModule.CheckBox1Index) = Localization.StringTable.GetString1018, True, False)
            GetKeyedCheckBox1.Checked = IIf(ImportModule.RecordValues(ImportModule.KeyedCheckBox1Index) = Localization.StringTable.GetString1018, True, False)

            CType(GetInputBox1, TextBox).Text = ImportModule.RecordValues(ImportModule.InputBox1Index)
            CType(GetInputBox2, TextBox).Text = ImportModule.RecordValues(ImportModule.InputBox2Index)

            GetCheckBox2.Checked = IIf(ImportModule.RecordValues(ImportModule.CheckBox2Index) = Localization.StringTable.GetString1018, True, False)
            ' Each help box receives a value only when its stored value is above zero; zero or a
            ' negative value leaves the box as it was rather than clearing it. A stored value that
            ' cannot be compared with a number throws and ends the block.
            If ImportModule.RecordValues(ImportModule.HelpBox5Index) > 0 Then GetHelpBox5.SetHelpValue(ImportModule.RecordValues(ImportModule.HelpBox5Index))
            If ImportModule.RecordValues(ImportModule.HelpBox4Index) > 0 Then GetHelpBox4.SetHelpValue(ImportModule.RecordValues(ImportModule.HelpBox4Index))
            If ImportModule.RecordValues(ImportModule.HelpBox3Index) > 0 Then GetHelpBox3.SetHelpValue(ImportModule.RecordValues(ImportModule.HelpBox3Index))
            If ImportModule.RecordValues(ImportModule.HelpBox2Index) > 0 Then GetHelpBox2.SetHelpValue(ImportModule.RecordValues(ImportModule.HelpBox2Index))
            If ImportModule.RecordValues(ImportModule.HelpBox1Index) > 0 Then GetHelpBox1.SetHelpValue(ImportModule.RecordValues(ImportModule.HelpBox1Index))

            GetToggleCheckBox1.Checked = IIf(ImportModule.RecordValues(ImportModule.ToggleCheckBox1Index) = Localization.StringTable.GetString1018, True, False)
            CType(GetInputBox5, TextBox).Text = ImportModule.RecordValues(ImportModule.InputBox5Index)
            CType(GetInputBox4, TextBox).Text = ImportModule.RecordValues(ImportModule.InputBox4Index)
            CType(GetInputBox3, TextBox).Text = ImportModule.RecordValues(ImportModule.InputBox3Index)

            GetKeyedCheckBox2.Checked = IIf(ImportModule.RecordValues(ImportModule.KeyedCheckBox2Index) = Localization.StringTable.GetString1018, True, False)
            GetCheckBox3.Checked = IIf(ImportModule.RecordValues(ImportModule.CheckBox3Index) = Localization.StringTable.GetString1018, True, False)


            ' The stored value is raised to at least 35 in RecordValues itself before it is shown,
            ' so the shared record changes too: 20 becomes 35, and 40 stays 40. The inner Try lets
            ' a value that cannot be compared with a number skip the clamp, and that raw value is
            ' still displayed on the next line.
            Try
                If ImportModule.RecordValues(ImportModule.InputBox6Index) < 35 Then ImportModule.RecordValues(ImportModule.InputBox6Index) = 35
            Catch : End Try
            CType(GetInputBox6, TextBox).Text = ImportModule.RecordValues(ImportModule.InputBox6Index)
            GetCheckBox5.Checked = IIf(ImportModule.RecordValues(ImportModule.CheckBox5Index) = Localization.StringTable.GetString1018, True, False)

            GetCheckBox4.Checked = IIf(ImportModule.RecordValues(ImportModule.CheckBox4Index) = Localization.StringTable.GetString1018, True, False)
            GetCheckBox6.Checked = IIf(ImportModule.RecordValues(ImportModule.CheckBox6Index) = Localization.StringTable.GetString1018, True, False)

            CType(GetInputBox7, TextBox).Text = ImportModule.RecordValues(ImportModule.InputBox7Index)
            GetToggleCheckBox4.Checked = IIf(ImportModule.RecordValues(ImportModule.ToggleCheckBox4Index) = Localization.StringTable.GetString1018, True, False)
            GetToggleCheckBox3.Checked = IIf(ImportModule.RecordValues(ImportModule.ToggleCheckBox3Index) = Localization.StringTable.GetString1018, True, False)


            CType(GetInputBox9, TextBox).Text = ImportModule.RecordValues(ImportModule.InputBox9Index)
            CType(GetInputBox8, TextBox).Text = ImportModule.RecordValues(ImportModule.InputBox8Index)
            CType(GetInputBox11, TextBox).Text = ImportModule.RecordValues(ImportModule.InputBox11Index)

            CType(GetInputBox10, TextBox).Text = ImportModule.RecordValues(ImportModule.InputBox10Index)

            GetCheckBox7.Checked = IIf(ImportModule.RecordValues(ImportModule.CheckBox7Index) = Localization.StringTable.GetString1018, True, False)
            CType(GetInputBox12, TextBox).Text = ImportModule.RecordValues(ImportModule.InputBox12Index)

            GetCheckBox9.Checked = IIf(ImportModule.RecordValues(ImportModule.CheckBox9Index) = Localization.StringTable.GetString1018, True, False)

            GetToggleCheckBox5.Checked = IIf(ImportModule.RecordValues(ImportModule.ToggleCheckBox5Index) = Localization.StringTable.GetString1018, True, False)
            CType(GetInputBox13, TextBox).Text = ImportModule.RecordValues(ImportModule.InputBox13Index)

            GetCheckBox8.Checked = IIf(ImportModule.RecordValues(ImportModule.CheckBox8Index) = Localization.StringTable.GetString1018, True, False)

            get_SettingCheckBox2.Checked = IIf(ImportModule.RecordValues(ImportModule.SettingCheckBox2Index) = Localization.StringTable.GetString1018, True, False)
            get_SettingCheckBox5.Checked = IIf(ImportModule.RecordValues(ImportModule.SettingCheckBox5Index) = Localization.StringTable.GetString1018, True, False)

            get_SettingCheckBox4.Checked = IIf(ImportModule.RecordValues(ImportModule.SettingCheckBox4Index) = Localization.StringTable.GetString1018, True, False)
            CType(get_InputTextBox3, TextBox).Text = ImportModule.RecordValues(ImportModule.SettingText3Index)

            CType(get_InputTextBox2, TextBox).Text = ImportModule.RecordValues(ImportModule.SettingText2Index)
            CType(get_InputTextBox4, TextBox).Text = ImportModule.RecordValues(ImportModule.SettingText4Index)

            ' Wrapped on its own so that a failing comparison for this one check box does not end
            ' the outer block.
            Try
                get_SettingCheckBox3.Checked = IIf(ImportModule.RecordValues(ImportModule.SettingCheckBox3Index) = Localization.StringTable.GetString1018, True, False)
            Catch : End Try
            CType(get_InputTextBox1, TextBox).Text = ImportModule.RecordValues(ImportModule.SettingText1Index)

            ' Val reads the leading number of the stored text and returns 0 when there is none.
            ' For example, 2abc selects index 2, and text with no leading digits selects the first
            ' item. The resulting index must still lie within the item list.
            get_SelectionComboBox1.SelectedIndex = Val(ImportModule.RecordValues(ImportModule.SettingCombo1Index))

            get_SettingCheckBox7.Checked = IIf(ImportModule.RecordValues(ImportModule.SettingCheckBox7Index) = Localization.StringTable.GetString1018, True, False)

            get_SettingCheckBox6.Checked = IIf(ImportModule.RecordValues(ImportModule.SettingCheckBox6Index) = Localization.StringTable.GetString1018, True, False)
            get_SettingCheckBox8.Checked = IIf(ImportModule.RecordValues(ImportModule.SettingCheckBox8Index) = Localization.StringTable.GetString1018, True, False)

            get_SelectionComboBox3.SelectedIndex = ImportModule.RecordValues(ImportModule.SettingCombo3Index)
            get_SelectionComboBox2.SelectedIndex = ImportModule.RecordValues(ImportModule.SettingCombo2Index)

            CType(get_InputTextBox5, TextBox).Text = ImportModule.RecordValues(ImportModule.SettingText5Index)
            CType(get_InputTextBox7, TextBox).Text = ImportModule.RecordValues(ImportModule.SettingText7Index)
            CType(get_InputTextBox6, TextBox).Text = ImportModule.RecordValues(ImportModule.SettingText6Index)

            ' Inverted test: this check box is on for every stored value except the string-table
            ' entry GetString1102.
            get_SettingCheckBox13.Checked = IIf(ImportModule.RecordValues(ImportModule.SettingCheckBox13Index) = Localization.StringTable.GetString1102, False, True)

            get_SettingCheckBox12.Checked = IIf(ImportModule.RecordValues(ImportModule.SettingCheckBox12Index) = Localization.StringTable.GetString1018, True, False)

            get_SettingCheckBox11.Checked = IIf(ImportModule.RecordValues(ImportModule.SettingCheckBox11Index) = Localization.StringTable.GetString1018, True, False)
            get_SettingCheckBox10.Checked = IIf(ImportModule.RecordValues(ImportModule.SettingCheckBox10Index) = Localization.StringTable.GetString1018, True, False)
            get_SettingCheckBox9.Checked = IIf(ImportModule.RecordValues(ImportModule.SettingCheckBox9Index) = Localization.StringTable.GetString1018, True, False)
            get_SettingCheckBox14.Checked = IIf(ImportModule.RecordValues(ImportModule.SettingCheckBox14Index) = Localization.StringTable.GetString1018, True, False)
            get_SettingCheckBox15.Checked = IIf(ImportModule.RecordValues(ImportModule.SettingCheckBox15Index) = Localization.StringTable.GetString1018, True, False)

            CType(get_InputTextBox9, TextBox).Text = ImportModule.RecordValues(ImportModule.SettingText9Index)
            CType(get_InputTextBox8, TextBox).Text = ImportModule.RecordValues(ImportModule.SettingText8Index)
            CType(get_InputTextBox10, TextBox).Text = ImportModule.RecordValues(ImportModule.SettingText10Index)

            ' Both radio buttons are computed from the same stored value, so exactly one ends up
            ' checked: 1 selects button 1 and anything else selects button 2. Button 2 is assigned
            ' first, so button 1's assignment is the last one made.
            get_ChoiceRadioButton2.Checked = IIf(ImportModule.RecordValues(ImportModule.ChoiceRadioIndex) <> 1, True, False)
            get_ChoiceRadioButton1.Checked = IIf(ImportModule.RecordValues(ImportModule.ChoiceRadioIndex) = 1, True, False)


            ' Selection combo 5 gets only the lookup; unlike the list combos, its Tag is not set
            ' here.
            get_SelectionComboBox5.SelectedIndex = App.Forms.DataHelpers.FindItemIndex(get_SelectionComboBox5, ImportModule.RecordValues(ImportModule.SettingCombo5Index), 80, -1)

            GetSecondaryOption.Checked = IIf(ImportModule.RecordValues(ImportModule.SecondaryOptionIndex) = Localization.StringTable.GetString1018, True, False)
            GetPrimaryOption.Checked = IIf(ImportModule.RecordValues(ImportModule.PrimaryOptionIndex) = Localization.StringTable.GetString1018, True, False)
            CType(get_InputTextBox12, TextBox).Text = ImportModule.RecordValues(ImportModule.SettingText12Index)
            CType(get_InputTextBox11, TextBox).Text = ImportModule.RecordValues(ImportModule.SettingText11Index)


            GetOption9.Checked = IIf(ImportModule.RecordValues(ImportModule.Option9Index) = Localization.StringTable.GetString1018, True, False)
            GetOption11.Checked = IIf(ImportModule.RecordValues(ImportModule.Option11Index) = Localization.StringTable.GetString1018, True, False)
            GetOption10.Checked = IIf(ImportModule.RecordValues(ImportModule.Option10Index) = Localization.StringTable.GetString1018, True, False)
            GetOption12.Checked = IIf(ImportModule.RecordValues(ImportModule.Option12Index) = Localization.StringTable.GetString1018, True, False)
            ' Help box 13 receives its stored value only when Option 12 passes the same
            ' comparison. Otherwise its text is replaced with StringTable.EmptyText, so a value
            ' left from an earlier record does not remain.
            If ImportModule.RecordValues(ImportModule.Option12Index) = Localization.StringTable.GetString1018 Then
                GetHelpBox13.SetHelpValue(ImportModule.RecordValues(ImportModule.HelpBox13Index))
            Else
                CType(GetHelpBox13, TextBox).Text = Localization.StringTable.EmptyText
            End If

            GetOption13.Checked = IIf(ImportModule.RecordValues(ImportModule.Option13Index) = Localization.StringTable.GetString1018, True, False)
            ' Option 14 comes from ImportModule.IsEnabled, not from the record store.
            GetOption14.Checked = ImportModule.IsEnabled
            ' This Try covers Option 15 and the font. A size that does not convert, or that the
            ' Font constructor rejects, skips the caption update and continues at Option 16, while
            ' Option 15 has already been set.
            Try
                GetOption15.Checked = IIf(ImportModule.RecordValues(ImportModule.Option15Index) = Localization.StringTable.GetString1018, True, False)

                ' The style starts as Regular and adds one flag per position in the stored style
                ' text: the first character gives Bold, the second Italic and the third Underline,
                ' each compared with its own string-table entry. The flags are distinct bits added
                ' at most once, so the sum equals a bitwise Or. For example, when all three match,
                ' Bold 1 + Italic 2 + Underline 4 = 7.
                Dim Xstlye As FontStyle = FontStyle.Regular
                If Len(ImportModule.RecordValues(ImportModule.FontStyleIndex)) > 0 Then
                    Xstlye += IIf(Mid(ImportModule.RecordValues(ImportModule.FontStyleIndex), 1, 1) = Localization.StringTable.LookupString16920, FontStyle.Bold, 0)
                    Xstlye += IIf(Mid(ImportModule.RecordValues(ImportModule.FontStyleIndex), 2, 1) = Localization.StringTable.GetCachedString11417, FontStyle.Italic, 0)
                    Xstlye += IIf(Mid(ImportModule.RecordValues(ImportModule.FontStyleIndex), 3, 1) = Localization.StringTable.LookupString16922, FontStyle.Underline, 0)
                End If

                ' The font is built in points with character set 0 from the stored name and size;
                ' the size passes through late-bound conversion to Single.
                GetFontDialog1.Font = New Font(ImportModule.RecordValues(ImportModule.FontNameIndex).ToString, ImportModule.RecordValues(ImportModule.FontSizeIndex), Xstlye, GraphicsUnit.Point, 0)

                ' The caption shows the raw stored name, size and style text joined by the
                ' GetString1076 entry, not the properties of the font actually built.
                GetCaption4.Text = ImportModule.RecordValues(ImportModule.FontNameIndex) & Localization.StringTable.GetString1076 & ImportModule.RecordValues(ImportModule.FontSizeIndex) & Localization.StringTable.GetString1076 & ImportModule.RecordValues(ImportModule.FontStyleIndex)

            Catch : End Try

            GetOption16.Checked = IIf(ImportModule.RecordValues(ImportModule.Option16Index) = Localization.StringTable.GetString1018, True, False)
            GetOption17.Checked = IIf(ImportModule.RecordValues(ImportModule.Option17Index) = Localization.StringTable.GetString1018, True, False)

            GetOption18.Checked = IIf(ImportModule.RecordValues(ImportModule.Option18Index) = Localization.StringTable.GetString1018, True, False)

            CType(GetTextBox18, TextBox).Text = ImportModule.RecordValues(ImportModule.TextBox18Index)
            CType(GetTextBox16, TextBox).Text = ImportModule.RecordValues(ImportModule.TextBox16Index)
            CType(GetTextBox14, TextBox).Text = ImportModule.RecordValues(ImportModule.TextBox14Index)
            CType(GetTextBox12, TextBox).Text = ImportModule.RecordValues(ImportModule.TextBox12Index)
            CType(GetTextBox10, TextBox).Text = ImportModule.RecordValues(ImportModule.TextBox10Index)
            CType(GetTextBox08, TextBox).Text = ImportModule.RecordValues(ImportModule.TextBox08Index)
            CType(GetTextBox06, TextBox).Text = ImportModule.RecordValues(ImportModule.TextBox06Index)
            CType(GetTextBox04, TextBox).Text = ImportModule.RecordValues(ImportModule.TextBox04Index)
            CType(GetTextBox02, TextBox).Text = ImportModule.RecordValues(ImportModule.TextBox02Index)
            CType(GetValueBox19, TextBox).Text = ImportModule.RecordValues(ImportModule.ValueBox19Index)

            CType(GetTextBox24, TextBox).Text = ImportModule.RecordValues(ImportModule.TextBox24Index)
            CType(GetTextBox23, TextBox).Text = ImportModule.RecordValues(ImportModule.TextBox23Index)
            CType(GetTextBox22, TextBox).Text = ImportModule.RecordValues(ImportModule.TextBox22Index)

            CType(GetTextBox51, TextBox).Text = ImportModule.RecordValues(ImportModule.TextBox51Index)
            CType(GetTextBox50, TextBox).Text = ImportModule.RecordValues(ImportModule.TextBox50Index)
            CType(GetTextBox49, TextBox).Text = ImportModule.RecordValues(ImportModule.TextBox49Index)
            CType(GetTextBox48, TextBox).Text = ImportModule.RecordValues(ImportModule.TextBox48Index)
            CType(GetTextBox47, TextBox).Text = ImportModule.RecordValues(ImportModule.TextBox47Index)
            CType(GetTextBox46, TextBox).Text = ImportModule.RecordValues(ImportModule.TextBox46Index)
            CType(GetTextBox53, TextBox).Text = ImportModule.RecordValues(ImportModule.TextBox53Index)
            CType(GetTextBox52, TextBox).Text = ImportModule.RecordValues(ImportModule.TextBox52Index)
            CType(GetTextBox57, TextBox).Text = ImportModule.RecordValues(ImportModule.TextBox57Index)
            CType(GetTextBox56, TextBox).Text = ImportModule.RecordValues(ImportModule.TextBox56Index)
            CType(GetTextBox55, TextBox).Text = ImportModule.RecordValues(ImportModule.TextBox55Index)
            CType(GetTextBox54, TextBox).Text = ImportModule.RecordValues(ImportModule.TextBox54Index)
            CType(GetTextBox35, TextBox).Text = ImportModule.RecordValues(ImportModule.TextBox35Index)
            CType(GetTextBox33, TextBox).Text = ImportModule.RecordValues(ImportModule.TextBox33Index)

            GetOptionCheckBox2.Checked = IIf(ImportModule.RecordValues(ImportModule.OptionCheckBox2Index) = Localization.StringTable.GetString1018, True, False)
            GetOptionCheckBox1.Checked = IIf(ImportModule.RecordValues(ImportModule.OptionCheckBox1Index) = Localization.StringTable.GetString1018, True, False)
            CType(GetTextBox59, TextBox).Text = ImportModule.RecordValues(ImportModule.TextBox59Index)

            ' One counter serves both row loops below.
            Dim tmp As Integer = 0
            Try
                ' Option 8 shares a Try with the primary-row loop, so an exception here skips all
                ' of the rows.
                GetOption8.Checked = IIf(ImportModule.RecordValues(ImportModule.Option8Index) = Localization.StringTable.GetString1018, True, False)

                ' Each of the first seven PrimaryRows fills a fixed group of controls: column 2
                ' drives a check box, columns 1, 3 and 4 go to text boxes, and column 0 is not
                ' read. Rows past index 6 match no Case and are ignored, and when fewer rows exist
                ' the remaining groups keep their earlier contents. A failing row ends the loop
                ' and leaves later groups untouched, but the outer block continues.
                For tmp = 0 To ImportModule.PrimaryRows.Count - 1
                    ' The row-to-control mapping does not follow control numbering; for example,
                    ' row 3 goes to Option 2 and row 5 to Option 1. Reordering rows in the source
                    ' therefore changes which controls receive them.
                    Select Case tmp
                        Case 0
                            ' Column 2 is assigned straight to Checked, so it must convert to
                            ' Boolean under the same late-bound rules as the direct check boxes
                            ' above.
                            GetOption5.Checked = ImportModule.PrimaryRows(tmp)(2)
                            CType(GetValueBox18, TextBox).Text = ImportModule.PrimaryRows(tmp)(1)
                            CType(GetValueBox11, TextBox).Text = ImportModule.PrimaryRows(tmp)(3)
                            CType(GetValueBox4, TextBox).Text = ImportModule.PrimaryRows(tmp)(4)
                        Case 1
                            GetOption7.Checked = ImportModule.PrimaryRows(tmp)(2)
                            CType(GetValueBox17, TextBox).Text = ImportModule.PrimaryRows(tmp)(1)
                            CType(GetValueBox10, TextBox).Text = ImportModule.PrimaryRows(tmp)(3)
                            CType(GetValueBox3, TextBox).Text = ImportModule.PrimaryRows(tmp)(4)
                        Case 2
                            GetOption6.Checked = ImportModule.PrimaryRows(tmp)(2)
                            CType(GetValueBox16, TextBox).Text = ImportModule.PrimaryRows(tmp)(1)
                            CType(GetValueBox9, TextBox).Text = ImportModule.PrimaryRows(tmp)(3)
                            CType(GetValueBox2, TextBox).Text = ImportModule.PrimaryRows(tmp)(4)
                        Case 3
                            GetOption2.Checked = ImportModule.PrimaryRows(tmp)(2)
                            CType(GetValueBox15, TextBox).Text = ImportModule.PrimaryRows(tmp)(1)
                            CType(GetValueBox8, TextBox).Text = ImportModule.PrimaryRows(tmp)(3)
                            CType(GetValueBox1, TextBox).Text = ImportModule.PrimaryRows(tmp)(4)
                        Case 4
                            GetOption4.Checked = ImportModule.PrimaryRows(tmp)(2)
                            CType(GetValueBox14, TextBox).Text = ImportModule.PrimaryRows(tmp)(1)
                            CType(GetValueBox7, TextBox).Text = ImportModule.PrimaryRows(tmp)(3)
                            CType(GetWebTextbox, TextBox).Text = ImportModule.PrimaryRows(tmp)(4)
                        Case 5
                            GetOption1.Checked = ImportModule.PrimaryRows(tmp)(2)
                            CType(GetValueBox12, TextBox).Text = ImportModule.PrimaryRows(tmp)(1)
                            CType(GetValueBox6, TextBox).Text = ImportModule.PrimaryRows(tmp)(3)
                            CType(GetPhoneTextbox, TextBox).Text = ImportModule.PrimaryRows(tmp)(4)
                        Case 6
                            GetOption3.Checked = ImportModule.PrimaryRows(tmp)(2)
                            CType(GetValueBox13, TextBox).Text = ImportModule.PrimaryRows(tmp)(1)
                            CType(GetValueBox5, TextBox).Text = ImportModule.PrimaryRows(tmp)(3)
                            CType(GetFaxTextbox, TextBox).Text = ImportModule.PrimaryRows(tmp)(4)
                    End Select
                Next

            Catch : End Try
            Try
                GetActiveCheckBox.Checked = IIf(ImportModule.RecordValues(ImportModule.ActiveCheckIndex) = Localization.StringTable.GetString1018, True, False)

                ' SecondaryRows uses the same column layout for up to eight rows, indexes 0 to 7.
                ' Extra rows are ignored, and missing ones leave their controls as they were.
                For tmp = 0 To ImportModule.SecondaryRows.Count - 1
                    Select Case tmp
                        Case 0
                            GetHoldCheckBox.Checked = ImportModule.SecondaryRows(tmp)(2)
                            CType(GetTargetTextbox, TextBox).Text = ImportModule.SecondaryRows(tmp)(1)
                            CType(GetTaxTextbox, TextBox).Text = ImportModule.SecondaryRows(tmp)(3)
                            CType(GetReferenceTextbox, TextBox).Text = ImportModule.SecondaryRows(tmp)(4)
                        Case 1
                            GetArchiveCheckBox.Checked = ImportModule.SecondaryRows(tmp)(2)
                            CType(GetReasonTextbox, TextBox).Text = ImportModule.SecondaryRows(tmp)(1)
                            CType(GetDiscountTextbox, TextBox).Text = ImportModule.SecondaryRows(tmp)(3)
                            CType(GetStateTextbox, TextBox).Text = ImportModule.SecondaryRows(tmp)(4)
                        Case 2
                            GetPrintCheckBox.Checked = ImportModule.SecondaryRows(tmp)(2)
                            CType(GetSourceTextbox, TextBox).Text = ImportModule.SecondaryRows(tmp)(1)
                            CType(GetTotalTextbox, TextBox).Text = ImportModule.SecondaryRows(tmp)(3)
                            CType(GetOwnerTextbox, TextBox).Text = ImportModule.SecondaryRows(tmp)(4)
                        Case 3
                            GetSendCheckBox.Checked = ImportModule.SecondaryRows(tmp)(2)
                            CType(GetSignatureTextbox, TextBox).Text = ImportModule.SecondaryRows(tmp)(1)
                            CType(GetRateTextbox, TextBox).Text = ImportModule.SecondaryRows(tmp)(3)
                            CType(GetDateTextbox, TextBox).Text = ImportModule.SecondaryRows(tmp)(4)
                        Case 4
                            GetExportCheckBox.Checked = ImportModule.SecondaryRows(tmp)(2)
                            CType(GetEmailTextbox, TextBox).Text = ImportModule.SecondaryRows(tmp)(1)
                            CType(GetUnitTextbox, TextBox).Text = ImportModule.SecondaryRows(tmp)(3)
                            CType(GetNotesTextbox, TextBox).Text = ImportModule.SecondaryRows(tmp)(4)
                        Case 5
                            GetReviewCheckBox.Checked = ImportModule.SecondaryRows(tmp)(2)
                            CType(GetRemarkTextbox, TextBox).Text = ImportModule.SecondaryRows(tmp)(1)
                            CType(GetQuantityTextbox, TextBox).Text = ImportModule.SecondaryRows(tmp)(3)
                            CType(GetCodeTextbox, TextBox).Text = ImportModule.SecondaryRows(tmp)(4)
                        Case 6
                            GetLockCheckBox.Checked = ImportModule.SecondaryRows(tmp)(2)
                            CType(GetContactTextbox, TextBox).Text = ImportModule.SecondaryRows(tmp)(1)
                            CType(GetAmountTextbox, TextBox).Text = ImportModule.SecondaryRows(tmp)(3)
                            CType(GetDescriptionTextbox, TextBox).Text = ImportModule.SecondaryRows(tmp)(4)
                        Case 7
                            GetApproveCheckBox.Checked = ImportModule.SecondaryRows(tmp)(2)
                            CType(GetBalanceTextbox, TextBox).Text = ImportModule.SecondaryRows(tmp)(1)
                            CType(GetNameFieldTextbox, TextBox).Text = ImportModule.SecondaryRows(tmp)(3)
                            CType(GetTitleTextbox, TextBox).Text = ImportModule.SecondaryRows(tmp)(4)
                    End Select
                Next
            Catch : End Try

            GetOptionCheckBox3.Checked = IIf(ImportModule.RecordValues(ImportModule.OptionCheckBox3Index) = Localization.StringTable.GetString1018, True, False)
            GetSelectionComboBox1.Tag = ImportModule.RecordValues(ImportModule.SelectionCombo1Index)
            ' Selection combo 1 keeps its raw value in Tag and selects through FindItemIndex,
            ' while selection combo 2 on the next line takes its stored value directly as a
            ' position.
            GetSelectionComboBox1.SelectedIndex = App.Forms.DataHelpers.FindItemIndex(GetSelectionComboBox1, ImportModule.RecordValues(ImportModule.SelectionCombo1Index), 80, -1)
            GetSelectionComboBox2.SelectedIndex = ImportModule.RecordValues(ImportModule.SelectionCombo2Index)
            CType(GetInputTextBox5, TextBox).Text = ImportModule.RecordValues(ImportModule.InputTextBox5Index)
            CType(GetInputTextBox4, TextBox).Text = ImportModule.RecordValues(ImportModule.InputTextBox4Index)
            CType(GetInputTextBox3, TextBox).Text = ImportModule.RecordValues(ImportModule.InputTextBox3Index)
            CType(GetInputTextBox2, TextBox).Text = ImportModule.RecordValues(ImportModule.InputTextBox2Index)

            GetOptionCheckBox5.Checked = IIf(ImportModule.RecordValues(ImportModule.OptionCheckBox5Index) = Localization.StringTable.GetString1018, True, False)
            GetOptionCheckBox4.Checked = IIf(ImportModule.RecordValues(ImportModule.OptionCheckBox4Index) = Localization.StringTable.GetString1018, True, False)
            GetOptionCheckBox6.Checked = IIf(ImportModule.RecordValues(ImportModule.OptionCheckBox6Index) = Localization.StringTable.GetString1018, True, False)
            ' One stored value drives two controls: option check box 7 is on when Val of the value
            ' is above 0, and the same number becomes the selected position in selection combo 3.
            ' For example, 2 checks the box and selects the third item, while 0 or text without
            ' leading digits clears the box and selects the first item.
            GetOptionCheckBox7.Checked = IIf(Val(ImportModule.RecordValues(ImportModule.SelectionCombo3Index)) > 0, True, False)
            GetSelectionComboBox3.SelectedIndex = Val(ImportModule.RecordValues(ImportModule.SelectionCombo3Index))
            GetOptionCheckBox8.Checked = IIf(ImportModule.RecordValues(ImportModule.OptionCheckBox8Index) = Localization.StringTable.GetString1018, True, False)

            CType(GetInputTextBox9, TextBox).Text = ImportModule.RecordValues(ImportModule.InputTextBox9Index)
            CType(GetInputTextBox8, TextBox).Text = ImportModule.RecordValues(ImportModule.InputTextBox8Index)
            CType(GetInputTextBox7, TextBox).Text = ImportModule.RecordValues(ImportModule.InputTextBox7Index)
            CType(GetInputTextBox6, TextBox).Text = ImportModule.RecordValues(ImportModule.InputTextBox6Index)
            CType(GetInputTextBox10, TextBox).Text = ImportModule.RecordValues(ImportModule.InputTextBox10Index)
            GetOptionCheckBox10.Checked = IIf(ImportModule.RecordValues(ImportModule.OptionCheckBox10Index) = Localization.StringTable.GetString1018, True, False)
            GetOptionCheckBox9.Checked = IIf(ImportModule.RecordValues(ImportModule.OptionCheckBox9Index) = Localization.StringTable.GetString1018, True, False)
            GetOptionCheckBox12.Checked = IIf(ImportModule.RecordValues(ImportModule.OptionCheckBox12Index) = Localization.StringTable.GetString1018, True, False)
            GetOptionCheckBox11.Checked = IIf(ImportModule.RecordValues(ImportModule.OptionCheckBox11Index) = Localization.StringTable.GetString1018, True, False)
            GetOptionCheckBox13.Checked = IIf(ImportModule.RecordValues(ImportModule.OptionCheckBox13Index) = Localization.StringTable.GetString1018, True, False)

            CType(GetInputTextBox11, TextBox).Text = ImportModule.RecordValues(ImportModule.InputTextBox11Index)

            GetCheckBox02.Checked = IIf(ImportModule.RecordValues(ImportModule.CheckBox02Index) = Localization.StringTable.GetString1018, True, False)
            GetCheckBox01.Checked = IIf(ImportModule.RecordValues(ImportModule.CheckBox01Index) = Localization.StringTable.GetString1018, True, False)
            GetOptionCheckBox14.Checked = IIf(ImportModule.RecordValues(ImportModule.OptionCheckBox14Index) = Localization.StringTable.GetString1018, True, False)

            ' These four controls are filled from ImportModule's Segment fields instead of the
            ' record store. The combo receives Text rather than SelectedIndex, so no position is
            ' looked up.
            CType(GetTextbox03, TextBox).Text = ImportModule.Segment4
            CType(GetFieldTextbox02, TextBox).Text = ImportModule.Segment3
            CType(GetFieldTextbox04, TextBox).Text = ImportModule.Segment2
            GetComboBox01.Text = ImportModule.Segment1

            CType(GetTextbox05, TextBox).Text = ImportModule.RecordValues(ImportModule.FieldText05Index)

            CType(GetTextbox01, TextBox).Text = ImportModule.RecordValues(ImportModule.FieldText01Index)

            ' This assignment replaces the forced true given to check box 04 earlier in the
            ' method.
            GetCheckBox04.Checked = IIf(ImportModule.RecordValues(ImportModule.CheckBox04Index) = Localization.StringTable.GetString1018, True, False)
            GetCheckBox03.Checked = IIf(ImportModule.RecordValues(ImportModule.CheckBox03Index) = Localization.StringTable.GetString1018, True, False)

            ' ComboBox02Index is read here for the selection and again after the outer block,
            ' where a value above 0 also fills the language and theme boxes.
            GetComboBox02.SelectedIndex = Val(ImportModule.RecordValues(ImportModule.ComboBox02Index))
            CType(GetFieldTextbox16, TextBox).Text = ImportModule.RecordValues(ImportModule.FieldText16Index)
            CType(GetTextbox15, TextBox).Text = ImportModule.RecordValues(ImportModule.FieldText15Index)
            CType(GetFieldTextbox14, TextBox).Text = ImportModule.RecordValues(ImportModule.FieldText14Index)

            CType(GetTextbox13, TextBox).Text = ImportModule.RecordValues(ImportModule.FieldText13Index)
            CType(GetFieldTextbox12, TextBox).Text = ImportModule.RecordValues(ImportModule.FieldText12Index)
            CType(GetTextbox11, TextBox).Text = ImportModule.RecordValues(ImportModule.FieldText11Index)
            CType(GetFieldTextbox10, TextBox).Text = ImportModule.RecordValues(ImportModule.FieldText10Index)
            CType(GetTextbox09, TextBox).Text = ImportModule.RecordValues(ImportModule.FieldText09Index)
            CType(GetTextbox07, TextBox).Text = ImportModule.RecordValues(ImportModule.FieldText07Index)
            CType(GetFieldTextbox08, TextBox).Text = ImportModule.RecordValues(ImportModule.FieldText08Index)
            CType(GetFieldTextbox06, TextBox).Text = ImportModule.RecordValues(ImportModule.FieldText06Index)

            GetCheckBox05.Checked = IIf(ImportModule.RecordValues(ImportModule.CheckBox05Index) = Localization.StringTable.GetString1018, True, False)
            GetCheckBox07.Checked = IIf(ImportModule.RecordValues(ImportModule.CheckBox07Index) = Localization.StringTable.GetString1018, True, False)
            GetCheckBox06.Checked = IIf(ImportModule.RecordValues(ImportModule.CheckBox06Index) = Localization.StringTable.GetString1018, True, False)

            GetComboBox03.SelectedIndex = Val(ImportModule.RecordValues(ImportModule.ComboBox03Index))

            CType(GetTextbox17, TextBox).Text = ImportModule.RecordValues(ImportModule.FieldText17Index)
            GetEnableCheck.Checked = IIf(ImportModule.RecordValues(ImportModule.EnableIndex) = Localization.StringTable.GetString1018, True, False)
            GetShowHelpCheck.Checked = IIf(ImportModule.RecordValues(ImportModule.ShowHelpIndex) = Localization.StringTable.GetString1018, True, False)

            GetAutoSaveCheck.Checked = IIf(ImportModule.RecordValues(ImportModule.AutoSaveIndex) = Localization.StringTable.GetString1018, True, False)
            GetLogCheck.Checked = IIf(ImportModule.RecordValues(ImportModule.LogIndex) = Localization.StringTable.GetString1018, True, False)


            CType(GetFilterTextBox, TextBox).Text = ImportModule.RecordValues(ImportModule.FilterIndex)
            GetVerboseCheck.Checked = IIf(ImportModule.RecordValues(ImportModule.VerboseIndex) = Localization.StringTable.GetString1018, True, False)
            CType(GetPathTextBox, TextBox).Text = ImportModule.RecordValues(ImportModule.PathIndex)
            GetRetryCheck.Checked = IIf(ImportModule.RecordValues(ImportModule.RetryIndex) = Localization.StringTable.GetString1018, True, False)
            GetCompactCheck.Checked = IIf(ImportModule.RecordValues(ImportModule.CompactIndex) = Localization.StringTable.GetString1018, True, False)
            ' Every occurrence of one string-table entry in the comment text is replaced by
            ' another before display. ToString on a Nothing value throws, which ends the block.
            GetCommentTextBox.Text = ImportModule.RecordValues(ImportModule.CommentIndex).ToString.Replace(Localization.StringTable.CachedString5502, Localization.StringTable.GetString1059)
            GetReadOnlyCheck.Checked = IIf(ImportModule.RecordValues(ImportModule.ReadOnlyIndex) = Localization.StringTable.GetString1018, True, False)
            CType(GetNameTextBox, TextBox).Text = ImportModule.RecordValues(ImportModule.NameIndex)
            GetConfirmCheck.Checked = IIf(ImportModule.RecordValues(ImportModule.ConfirmIndex) = Localization.StringTable.GetString1018, True, False)


            ' A single stored mode value drives two check boxes: 1 checks only the timestamp box,
            ' 2 checks only the backup box, and any other value clears both.
            GetTimestampCheck.Checked = IIf(ImportModule.RecordValues(ImportModule.TimestampModeIndex) = 1, True, False)
            GetBackupCheck.Checked = IIf(ImportModule.RecordValues(ImportModule.TimestampModeIndex) = 2, True, False)

            CType(GetSearchTextBox, TextBox).Text = ImportModule.RecordValues(ImportModule.SearchIndex)

            GetLoopCheck.Checked = IIf(ImportModule.RecordValues(ImportModule.LoopIndex) = Localization.StringTable.GetString1018, True, False)
            GetSilentCheck.Checked = IIf(ImportModule.RecordValues(ImportModule.SilentIndex) = Localization.StringTable.GetString1018, True, False)
        Catch
        End Try

        ' Outside the big block and in its own Try, so the help box is loaded even when the block
        ' above was cut short, and a failure here does not stop the lines that follow.
        Try
            GetHelpBox.SetHelpValue(ImportModule.RecordValues(ImportModule.HelpBoxIndex))
        Catch
        End Try

        ' The assignments from here through the cache check box have no Try of their own. An
        ' exception in any of them leaves the method, reaches the caller, and skips every later
        ' assignment.
        CType(GetTagTextBox, TextBox).Text = ImportModule.RecordValues(ImportModule.TagIndex)
        CType(GetLimitTextBox, TextBox).Text = ImportModule.RecordValues(ImportModule.LimitIndex)
        CType(GetOutputTextBox, TextBox).Text = ImportModule.RecordValues(ImportModule.OutputIndex)

        CType(GetSuffixTextBox, TextBox).Text = ImportModule.RecordValues(ImportModule.SuffixIndex)
        CType(GetPrefixTextBox, TextBox).Text = ImportModule.RecordValues(ImportModule.PrefixIndex)
        GetTrimCheck.Checked = IIf(ImportModule.RecordValues(ImportModule.TrimIndex) = Localization.StringTable.GetString1018, True, False)

        GetDebugCheck.Checked = IIf(ImportModule.RecordValues(ImportModule.DebugIndex) = Localization.StringTable.GetString1018, True, False)
        GetWrapCheck.Checked = IIf(ImportModule.RecordValues(ImportModule.WrapIndex) = Localization.StringTable.GetString1018, True, False)

        CType(GetServerTextBox, TextBox).Text = ImportModule.RecordValues(ImportModule.ServerIndex)
        CType(GetIndexTextBox, TextBox).Text = ImportModule.RecordValues(ImportModule.IndexTextIndex)
        GetSecureCheck.Checked = IIf(ImportModule.RecordValues(ImportModule.SecureIndex) = Localization.StringTable.GetString1018, True, False)
        GetProxyCheck.Checked = IIf(ImportModule.RecordValues(ImportModule.ProxyIndex) = Localization.StringTable.GetString1018, True, False)
        GetCacheCheck.Checked = IIf(ImportModule.RecordValues(ImportModule.CacheIndex) = Localization.StringTable.GetString1018, True, False)
        ' When Val of the stored ComboBox02 value is above 0, the language and theme boxes receive
        ' copies of the limit and output values already shown above; otherwise they keep their
        ' previous text.
        If Val(ImportModule.RecordValues(ImportModule.ComboBox02Index)) > 0 Then
            CType(GetLanguageTextBox, TextBox).Text = ImportModule.RecordValues(ImportModule.LimitIndex)
            CType(GetThemeTextBox, TextBox).Text = ImportModule.RecordValues(ImportModule.OutputIndex)
        End If

        ' From here on each value sits in its own empty Try, so one bad value affects only its own
        ' control.
        Try
            GetUpdateCheck.Checked = IIf(ImportModule.RecordValues(ImportModule.UpdateIndex) = Localization.StringTable.GetString1018, True, False)
        Catch
        End Try

        Try
            CType(GetExportTextBox, TextBox).Text = ImportModule.RecordValues(ImportModule.ExportIndex)
        Catch
        End Try

        Try
            GetRememberCheck.Checked = IIf(ImportModule.RecordValues(ImportModule.RememberIndex) = Localization.StringTable.GetString1018, True, False)
        Catch
        End Try

        Try
            GetCheckBox12.Checked = IIf(ImportModule.RecordValues(ImportModule.CheckBox12Index) = Localization.StringTable.GetString1018, True, False)
        Catch
        End Try

        Try
            CType(GetTextbox1, TextBox).Text = ImportModule.RecordValues(ImportModule.Textbox1Index)
        Catch
        End Try

        Try
            ' Both check boxes search the same stored text, and each is on when its own
            ' string-table entry occurs anywhere in it, so both can be on at once. String.IndexOf
            ' with a string argument compares using the current culture. A Nothing value throws
            ' and leaves both boxes unchanged.
            GetCheckBox22.Checked = IIf(ImportModule.RecordValues(ImportModule.FlagListIndex).ToString.IndexOf(Localization.StringTable.CachedText1210) > -1, True, False)
            GetCheckBox32.Checked = IIf(ImportModule.RecordValues(ImportModule.FlagListIndex).ToString.IndexOf(Localization.StringTable.CachedText1437) > -1, True, False)
        Catch
        End Try

        Try
            ' These two come from DataHelpers properties rather than the record store.
            CType(GetTextbox3, TextBox).Text = App.Forms.DataHelpers.FirstValueText
            CType(GetTextbox2, TextBox).Text = App.Forms.DataHelpers.SecondValueText

        Catch
        End Try

        Try
            ' The keyed value selects one of four radio buttons: 1 gives button 3, 2 gives button
            ' 2, 4 gives button 1, and every other value, 0 and 3 included, gives button 4. A
            ' value that cannot be compared with a number throws and leaves all four unchanged.
            Select Case App.Forms.DataHelpers.TargetObject(App.Forms.DataHelpers.RadioChoiceKey)
                Case 1
                    GetRadioButton3.Checked = True
                Case 2
                    GetRadioButton2.Checked = True
                Case 4
                    GetRadioButton1.Checked = True
                Case Else
                    GetRadioButton4.Checked = True
            End Select

        Catch
        End Try

        Try
            ' Keyed flags from TargetObject use the numeric test against 1 here, not the
            ' string-table entry used by the record-based check boxes.
            GetCheckBox42.Checked = IIf(App.Forms.DataHelpers.TargetObject(App.Forms.DataHelpers.CheckBox42Key) = 1, True, False)
        Catch
        End Try

        Try
            GetCheckBox62.Checked = IIf(App.Forms.DataHelpers.TargetObject(App.Forms.DataHelpers.CheckBox62Key) = 1, True, False)
            GetCheckBox52.Checked = IIf(App.Forms.DataHelpers.TargetObject(App.Forms.DataHelpers.CheckBox52Key) = 1, True, False)
        Catch
        End Try

        Try
            ' Segments 5 to 11 fill six text boxes and one combo's Text in this fixed order; an
            ' exception on one skips the rest of the group.
            CType(GetTextbox7, TextBox).Text = ImportModule.Segment5
            CType(GetTextbox8, TextBox).Text = ImportModule.Segment6
            CType(GetTextbox9, TextBox).Text = ImportModule.Segment7
            CType(GetTextbox5, TextBox).Text = ImportModule.Segment8
            CType(GetTextbox4, TextBox).Text = ImportModule.Segment9
            CType(GetTextbox6, TextBox).Text = ImportModule.Segment10
            GetComboBox1.Text = ImportModule.Segment11

        Catch
        End Try

        Try
            ' Assigned directly from a DataHelpers property, so the value goes through conversion
            ' to Boolean.
            GetCheckBox82.Checked = App.Forms.DataHelpers.FirstFlag
        Catch
        End Try

        Try
            GetCheckBox92.Checked = App.Forms.DataHelpers.SecondFlag
        Catch
        End Try

        Try
            ' Keyed help values are applied only when above zero, as with the record-based help
            ' boxes; zero leaves each box unchanged.
            If App.Forms.DataHelpers.TargetObject(App.Forms.DataHelpers.HelpBox22Key) > 0 Then GetHelpBox22.SetHelpValue(App.Forms.DataHelpers.TargetObject(App.Forms.DataHelpers.HelpBox22Key))
            If App.Forms.DataHelpers.TargetObject(App.Forms.DataHelpers.HelpBox12Key) > 0 Then GetHelpBox12.SetHelpValue(App.Forms.DataHelpers.TargetObject(App.Forms.DataHelpers.HelpBox12Key))
        Catch
        End Try

        Try
            CType(GetTextbox102, TextBox).Text = App.Forms.DataHelpers.TargetObject(App.Forms.DataHelpers.Textbox102Key)
        Catch
        End Try

        Try
            GetCheckBox10.Checked = IIf(App.Forms.DataHelpers.TargetObject(App.Forms.DataHelpers.CheckBox10Key) = Localization.StringTable.GetString1018, True, False)
        Catch
        End Try

        Try
            GetCheckBox11.Checked = IIf(App.Forms.DataHelpers.TargetObject(App.Forms.DataHelpers.CheckBox11Key) = Localization.StringTable.GetString1018, True, False)
        Catch
        End Try

        Try
            ' The keyed value is used as a position. Outside the item range the assignment throws,
            ' and the combo keeps its current selection.
            GetComboBox2.SelectedIndex = App.Forms.DataHelpers.TargetObject(App.Forms.DataHelpers.ComboBox2Key)
        Catch
        End Try

        Try
            ' Check box 122 is shown and loaded only when RunCounter is at least 2023. Below that
            ' it is hidden, and its Checked state is left as it was.
            If App.Forms.DataHelpers.RunCounter >= 2023 Then
                GetCheckBox122.Visible = True
                GetCheckBox122.Checked = IIf(App.Forms.DataHelpers.TargetObject(App.Forms.DataHelpers.CheckBox122Key) = Localization.StringTable.GetString1018, True, False)
            Else
                GetCheckBox122.Visible = False
            End If
        Catch
        End Try

        Try
            ' The remaining keyed check boxes use the string-table comparison and are each
            ' isolated, so a failing key affects only its own box.
            GetCheckBox13.Checked = IIf(App.Forms.DataHelpers.TargetObject(App.Forms.DataHelpers.CheckBox13Key) = Localization.StringTable.GetString1018, True, False)
        Catch
        End Try

        Try
            GetCustEwbCheckBox.Checked = IIf(App.Forms.DataHelpers.TargetObject(App.Forms.DataHelpers.CustEwbKey) = Localization.StringTable.GetString1018, True, False)
        Catch
        End Try

        Try
            GetSpTax40CheckBox.Checked = IIf(App.Forms.DataHelpers.TargetObject(App.Forms.DataHelpers.SpTax40Key) = Localization.StringTable.GetString1018, True, False)
        Catch
        End Try

    End Sub

End Class
End Namespace
