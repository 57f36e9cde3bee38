' Fills the controls of DataEntryForm3 with values fetched by key through
' DataHelpers.TargetObject, and ClosePending decides which set of controls is filled. When
' ClosePending is true, four guarded groups restore radio choices, text fields, account combos and
' closing-stock fields, and ManualCheck decides whether four manual-entry controls are shown.
' Otherwise one long guarded block restores the general entry fields, combo tags and selections,
' then refreshes the tool paths and shows them in labels. Most combo selections go through
' DataHelpers.FindItemIndex, whose result becomes SelectedIndex, while two combos take a stored
' index directly.
Namespace App.Forms
Partial Public Class DataEntryForm3
    Inherits Form

    ''' <summary>
    ''' Reads only: it takes values from DataHelpers and writes them to controls, except for the
    ''' DataHelpers.RefreshPaths call in the second branch. The stored values reach Boolean, String
    ''' and Integer properties by implicit conversion, so a value that cannot convert throws and
    ''' ends its guarded group.
    ''' </summary>
    Private Sub RestoreControlValues()
        ' ComboBox05 is only given a stored index in the non-closing branch. It is cleared first,
        ' so on the closing path, or when that branch fails before reaching it, it shows no
        ' selection rather than a stale one.
        ComboBox05.SelectedIndex = -1
        ' Each group below has its own Try. A failure skips the rest of its group, and the later
        ' groups still run.
        If ClosePending Then
            Try
                RadioButton01.Checked = DataHelpers.TargetObject(DataHelpers.RadioButton01Key)
                ' The second radio is derived from the first instead of read from storage, so
                ' exactly one of the pair ends up checked.
                RadioButton02.Checked = Not RadioButton01.Checked
                TextBox05.Text = DataHelpers.TargetObject(DataHelpers.TextBox05Key)
                TextBox04.Text = DataHelpers.TargetObject(DataHelpers.TextBox04Key)
                TextBox03.Text = DataHelpers.TargetObject(DataHelpers.FallbackText)
                ' If FindItemIndex yields -1, the WinForms combo simply shows no selection. Any
                ' other value outside the item range throws and skips the rest of this group.
                With ComboBox04 : .SelectedIndex = DataHelpers.FindItemIndex(ComboBox04, DataHelpers.TargetObject(DataHelpers.ComboBox04Key), 80, -1) : End With
                With ComboBox01 : .SelectedIndex = DataHelpers.FindItemIndex(ComboBox01, DataHelpers.TargetObject(DataHelpers.ComboBox01Key), 80, -1) : End With
                With ComboBox03 : .SelectedIndex = DataHelpers.FindItemIndex(ComboBox03, DataHelpers.TargetObject(DataHelpers.ComboBox03Key), 80, -1) : End With
                With ComboBox02 : .SelectedIndex = DataHelpers.FindItemIndex(ComboBox02, DataHelpers.TargetObject(DataHelpers.ComboBox02Key), 80, -1) : End With
            Catch
                ' Only this group and the closing-stock group report their failure. The two groups
                ' below swallow errors silently, so their controls keep whatever they held before.
                MsgBox(Err.Description, MsgBoxStyle.Critical)
            End Try
            Try
                ' Any conversion failure here leaves this text box and every later box in this
                ' group unchanged, with no message.
                TextBox06.Text = DataHelpers.TargetObject(DataHelpers.TextBox06Key)
                TextBox07.Text = DataHelpers.TargetObject(DataHelpers.TextBox07Key)
                TextBox09.Text = DataHelpers.TargetObject(DataHelpers.TextBox09Key)
                TextBox08.Text = DataHelpers.TargetObject(DataHelpers.TextBox08Key)
                AssetTextBox.Text = DataHelpers.TargetObject(DataHelpers.AssetKey)
                TextBox10.Text = DataHelpers.TargetObject(DataHelpers.TextBox10Key)
            Catch

            End Try
            Try
                ' The total, price and balance fields are restored together. A failure on the
                ' first leaves all three unfilled.
                TotalTextBox.Text = DataHelpers.TargetObject(DataHelpers.TotalKey)
                PriceTextBox.Text = DataHelpers.TargetObject(DataHelpers.PriceKey)
                BalanceTextBox.Text = DataHelpers.TargetObject(DataHelpers.BalanceKey)
            Catch

            End Try
            ' These six lines sit outside every Try. An exception here leaves the method, and the
            ' closing-stock group below never runs.
            DeleteJournalCheck.Checked = DataHelpers.TargetObject(DataHelpers.DeleteJournalKey)
            ManualCheck.Checked = DataHelpers.TargetObject(DataHelpers.ManualKey)
            ' The IIf only mirrors ManualCheck.Checked. Labels 07 and 05 and text boxes 04 and 03,
            ' filled in the first group, are shown only in manual mode.
            Label07.Visible = IIf(ManualCheck.Checked, True, False)
            TextBox04.Visible = IIf(ManualCheck.Checked, True, False)
            Label05.Visible = IIf(ManualCheck.Checked, True, False)
            TextBox03.Visible = IIf(ManualCheck.Checked, True, False)
            Try
                ' The closing-stock group and closing balance run last, so the ManualCheck
                ' visibility is already applied when they are restored.
                With GroupClosingStockCombo : .SelectedIndex = DataHelpers.FindItemIndex(GroupClosingStockCombo, DataHelpers.TargetObject(DataHelpers.GroupClosingStockKey), 80, -1) : End With
                With ClosingStockAccountCombo : .SelectedIndex = DataHelpers.FindItemIndex(ClosingStockAccountCombo, DataHelpers.TargetObject(DataHelpers.ClosingStockAccountKey), 80, -1) : End With
                ClosingBalanceTextBox.Text = DataHelpers.TargetObject(DataHelpers.ClosingBalanceKey)

            Catch
                MsgBox(Err.Description, MsgBoxStyle.Critical)
            End Try
        Else
            ' The whole branch shares one Try. The first failing line skips every line after it,
            ' including the path refresh and bill fields, and shows the error once.
            Try
                ' The entry date comes from the main form's current work date, not from stored
                ' data.
                EntryDate.Text = Global.App.Forms2.MainForm.Instance.WorkDate.Text
                InputBox01.Text = DataHelpers.TargetObject(DataHelpers.InputBox01Key)
                InputBox02.Text = DataHelpers.TargetObject(DataHelpers.InputBox02Key)
                ' Each Tag keeps the raw stored value even when it matches no list item. The Tags
                ' are set before any SelectedIndex assignment below runs.
                OptionSelector01.Tag = DataHelpers.TargetObject(DataHelpers.OptionSelector01Key)
                OptionSelector02.Tag = DataHelpers.TargetObject(DataHelpers.OptionSelector02Key)
                OptionSelector03.Tag = DataHelpers.TargetObject(DataHelpers.OptionSelector03Key)
                OptionSelector04.Tag = DataHelpers.TargetObject(DataHelpers.OptionSelector04Key)

                OptionSelector05.Tag = DataHelpers.TargetObject(DataHelpers.OptionSelector05Key)
                SecondaryComboBox.Tag = DataHelpers.TargetObject(DataHelpers.SecondaryComboBoxKey)
                ' Each selector is looked up with the same key its Tag was given above, so Tag and
                ' selection come from one stored value.
                With OptionSelector01 : .SelectedIndex = DataHelpers.FindItemIndex(OptionSelector01, DataHelpers.TargetObject(DataHelpers.OptionSelector01Key), 80, -1) : End With
                With OptionSelector02 : .SelectedIndex = DataHelpers.FindItemIndex(OptionSelector02, DataHelpers.TargetObject(DataHelpers.OptionSelector02Key), 80, -1) : End With
                With OptionSelector03 : .SelectedIndex = DataHelpers.FindItemIndex(OptionSelector03, DataHelpers.TargetObject(DataHelpers.OptionSelector03Key), 80, -1) : End With
                With OptionSelector04 : .SelectedIndex = DataHelpers.FindItemIndex(OptionSelector04, DataHelpers.TargetObject(DataHelpers.OptionSelector04Key), 80, -1) : End With
                With OptionSelector05 : .SelectedIndex = DataHelpers.FindItemIndex(OptionSelector05, DataHelpers.TargetObject(DataHelpers.OptionSelector05Key), 80, -1) : End With
                With SecondaryComboBox : .SelectedIndex = DataHelpers.FindItemIndex(SecondaryComboBox, DataHelpers.TargetObject(DataHelpers.SecondaryComboBoxKey), 80, -1) : End With
                InputBox03.Text = DataHelpers.TargetObject(DataHelpers.InputBox03Key)
                InputBox04.Text = DataHelpers.TargetObject(DataHelpers.InputBox04Key)
                TextBox11.Text = DataHelpers.TargetObject(DataHelpers.TextBox11Key)
                TextBox12.Text = DataHelpers.TargetObject(DataHelpers.TextBox12Key)
                InputBox05.Text = DataHelpers.TargetObject(DataHelpers.InputBox05Key)
                InputBox06.Text = DataHelpers.TargetObject(DataHelpers.InputBox06Key)
                InputBox07.Text = DataHelpers.TargetObject(DataHelpers.InputBox07Key)
                InputBox08.Text = DataHelpers.TargetObject(DataHelpers.InputBox08Key)
                InputBox09.Text = DataHelpers.TargetObject(DataHelpers.InputBox09Key)
                InputBox10.Text = DataHelpers.TargetObject(DataHelpers.InputBox10Key)
                InputBox11.Text = DataHelpers.TargetObject(DataHelpers.InputBox11Key)
                InputBox12.Text = DataHelpers.TargetObject(DataHelpers.InputBox12Key)
                InputBox172.Text = DataHelpers.TargetObject(DataHelpers.InputBox172Key)
                InputBox162.Text = DataHelpers.TargetObject(DataHelpers.BlankObject)
                InputBox152.Text = DataHelpers.TargetObject(DataHelpers.InputBox152Key)
                InputBox142.Text = DataHelpers.TargetObject(DataHelpers.InputBox142Key)
                InputBox132.Text = DataHelpers.TargetObject(DataHelpers.InputBox132Key)
                InputBox4.Text = DataHelpers.TargetObject(DataHelpers.MainForm)
                InputBox3.Text = DataHelpers.TargetObject(DataHelpers.InputBox3Key)
                InputBox2.Text = DataHelpers.TargetObject(DataHelpers.InputBox2Key)
                InputBox192.Text = DataHelpers.TargetObject(DataHelpers.InputBox192Key)
                InputBox182.Text = DataHelpers.TargetObject(DataHelpers.InputBox182Key)
                InputBox6.Text = DataHelpers.TargetObject(DataHelpers.InputBox6Key)
                InputBox5.Text = DataHelpers.TargetObject(DataHelpers.InputBox5Key)
                InputBox7.Text = DataHelpers.TargetObject(DataHelpers.InputBox7Key)
                InputBox15.Text = DataHelpers.TargetObject(DataHelpers.InputBox15Key)
                InputBox17.Text = DataHelpers.TargetObject(DataHelpers.InputBox17Key)
                InputBox16.Text = DataHelpers.TargetObject(DataHelpers.InputBox16Key)
                ' As with the first radio pair, OptionRadio2 is the complement of OptionRadio1, so
                ' the pair never ends up both checked or both clear.
                OptionRadio1.Checked = DataHelpers.TargetObject(DataHelpers.OptionRadio1Key)
                OptionRadio2.Checked = Not OptionRadio1.Checked
                InputBox14.Text = DataHelpers.TargetObject(DataHelpers.InputBox14Key)
                InputBox13.Text = DataHelpers.TargetObject(DataHelpers.InputBox13Key)
                InputBox122.Text = DataHelpers.TargetObject(DataHelpers.InputBox122Key)
                InputBox112.Text = DataHelpers.TargetObject(DataHelpers.InputBox112Key)
                InputBox102.Text = DataHelpers.TargetObject(DataHelpers.InputBox102Key)
                InputBox9.Text = DataHelpers.TargetObject(DataHelpers.InputBox9Key)
                InputBox8.Text = DataHelpers.TargetObject(DataHelpers.InputBox8Key)
                PrimaryTextbox.Text = DataHelpers.TargetObject(DataHelpers.PrimaryTextboxKey)
                SecondaryTextbox.Text = DataHelpers.TargetObject(DataHelpers.SecondaryTextboxKey)
                InputBox18.Text = DataHelpers.TargetObject(DataHelpers.DateKey)
                InputBox19.Text = DataHelpers.TargetObject(DataHelpers.InputBox19Key)
                QuaternaryTextbox.Text = DataHelpers.TargetObject(DataHelpers.QuaternaryTextboxKey)
                TertiaryTextbox.Text = DataHelpers.TargetObject(DataHelpers.TertiaryTextboxKey)
                ' The stored value is used as an index directly, with no FindItemIndex lookup. For
                ' example, with 3 items a stored 5 throws ArgumentOutOfRangeException, the message
                ' box appears, and every control from here down keeps its old value.
                PrimaryComboBox.SelectedIndex = DataHelpers.TargetObject(DataHelpers.PrimaryComboBoxKey)
                DateValue.Text = DataHelpers.TargetObject(DataHelpers.DateValueKey)

                ' These combos go back to FindItemIndex matching, so a value absent from the list
                ' gives the lookup's result rather than an out-of-range error.
                With QuaternaryComboBox : .SelectedIndex = DataHelpers.FindItemIndex(QuaternaryComboBox, DataHelpers.TargetObject(DataHelpers.QuaternaryComboBoxKey), 80, -1) : End With
                With ComboBox06 : .SelectedIndex = DataHelpers.FindItemIndex(ComboBox06, DataHelpers.TargetObject(DataHelpers.ComboBox06Key), 80, -1) : End With
                With ComboBox07 : .SelectedIndex = DataHelpers.FindItemIndex(ComboBox07, DataHelpers.TargetObject(DataHelpers.ComboBox07Key), 80, -1) : End With
                TextBox13.Text = DataHelpers.TargetObject(DataHelpers.TextBox13Key)
                TextBox14.Text = DataHelpers.TargetObject(DataHelpers.TextBox14Key)
                TextBox15.Text = DataHelpers.TargetObject(DataHelpers.DefaultMarker)
                With ComboBox08 : .SelectedIndex = DataHelpers.FindItemIndex(ComboBox08, DataHelpers.TargetObject(DataHelpers.ComboBox08Key), 80, -1) : End With
                With ComboBox09 : .SelectedIndex = DataHelpers.FindItemIndex(ComboBox09, DataHelpers.TargetObject(DataHelpers.ComboBox09Key), 80, -1) : End With
                With ComboBox10 : .SelectedIndex = DataHelpers.FindItemIndex(ComboBox10, DataHelpers.TargetObject(DataHelpers.ComboBox10Key), 80, -1) : End With
                CheckBox02.Checked = DataHelpers.TargetObject(DataHelpers.CheckBox02Key)
                TextBox16.Text = DataHelpers.TargetObject(DataHelpers.TextBox16Key)
                ' ComboBox05 takes a stored index directly, like PrimaryComboBox. An index outside
                ' -1 to Count-1 throws and skips the remaining fields.
                ComboBox05.SelectedIndex = DataHelpers.TargetObject(DataHelpers.ComboBox05Key)
                TextBox02.Text = DataHelpers.TargetObject(DataHelpers.TextBox02Key)
                TextBox17.Text = DataHelpers.TargetObject(DataHelpers.TextBox17Key)
                ' The paths are refreshed before the four labels read them, so the labels show
                ' current values rather than those from an earlier refresh.
                DataHelpers.RefreshPaths()
                ConverterPathLabel.Text = DataHelpers.ConverterPath
                AltToolPathLabel.Text = DataHelpers.AltToolPath
                ToolPathLabel.Text = DataHelpers.ToolPath
                Label04.Text = DataHelpers.ExtraToolPath
                ' Checked only when the stored value equals 1. A stored 2, for instance, leaves it
                ' clear, whereas NotDeclaredCheck below takes the converted value directly, where
                ' any non-zero number counts as true.
                CheckBox01.Checked = IIf(DataHelpers.TargetObject(DataHelpers.CheckBox01Key) = 1, True, False)
                With ImportAccountCombo : .SelectedIndex = DataHelpers.FindItemIndex(ImportAccountCombo, DataHelpers.TargetObject(DataHelpers.ImportAccountKey), 80, -1) : End With
                ' ClubInvoiceCheck uses the same equals-1 test as CheckBox01.
                ClubInvoiceCheck.Checked = IIf(DataHelpers.TargetObject(DataHelpers.ClubInvoiceKey) = 1, True, False)
                NotDeclaredCheck.Checked = DataHelpers.TargetObject(DataHelpers.NotDeclaredKey)
                BillPrefixTextBox.Text = DataHelpers.TargetObject(DataHelpers.BillPrefixKey)

                BillPostfixTextBox.Text = DataHelpers.TargetObject(DataHelpers.BillPostfixKey)

                ' Last in the block, so any earlier failure leaves this checkbox and both bill
                ' affix fields unchanged.
                CustomerBillCheck.Checked = DataHelpers.TargetObject(DataHelpers.CustomerBillKey)

            Catch ex As Exception
                ' Err.Description carries the same message as ex, so the user sees the first error
                ' that stopped the block.
                MsgBox(Err.Description, MsgBoxStyle.Critical)
            End Try
        End If
    End Sub

End Class
End Namespace
