' Fills the form's controls from one database record, chosen by the id in the grid's current row.
' It builds a query from StringTable text, _documentCode and that id, and opens a reader on the
' shared DataHelpers.ConnectionHolder2. It reads the first row and, if one exists, copies its
' columns into text boxes, combos, check boxes, date fields and help boxes, branching on
' CurrentMode, HighlightEmptyFourth, HighlightEmptyThird and IncludeMatches. Most groups of
' assignments sit in their own empty Try/Catch, so a missing or unconvertible column abandons only
' that group and later groups still run. After the shared command and reader go to
' DataHelpers.ExecuteNonQuery, LoadRecords runs, _isBusy is cleared, and two controls take values
' gathered during the load.
Imports System.Data.OleDb
Imports mySWTOOL
Imports myGTOOL
Imports App.Forms
Imports Localization

Namespace App
    Partial Public Class DataEntryForm
        Inherits Form

        ''' <summary>
        ''' Loads the record whose id is in the grid's current row, using the reader stored on
        ''' ConnectionHolder2. If no row matches, every control keeps the text it already had.
        ''' </summary>
        Private Sub LoadRecordDetails()
            ' Some reads have no inner Try, for example at the first text box, the quantity box,
            ' the three controls after the masked box and the check box after _savedIndex. An
            ' exception there, or a missing current row, or a failed query, skips the rest of the
            ' load and lands in the Catch below. LoadRecords and the last three statements still
            ' run afterwards.
            Try
                ' CInt throws on a DBNull or non-numeric cell, which reaches the message box
                ' before any query is sent.
                CurrentId = CInt(DataGrid1.CurrentRow.Cells(GetColumn35.Name).Value)
                ' The query is the concatenation of two StringTable strings around _documentCode
                ' and the id. connectionString is passed where OleDbCommand's constructor expects
                ' an OleDbConnection, so it holds the connection object, and that connection must
                ' be open for ExecuteReader.
                DataHelpers.ConnectionHolder2.Command = New OleDbCommand(StringTable.GetCachedString2947() & _documentCode & StringTable.GetString1046() & CStr(CurrentId), DataHelpers.ConnectionHolder2.connectionString)
                ' The reader is stored on the shared holder, not in a local. Every later column
                ' read in this method goes through it, so it stays open until the closing call
                ' after the If block.
                DataHelpers.ConnectionHolder2.Reader = DataHelpers.ConnectionHolder2.Command.ExecuteReader()
                ' The Boolean that Read returns is ignored. The HasRows test below decides whether
                ' anything is loaded.
                DataHelpers.ConnectionHolder2.Reader.Read()
                If DataHelpers.ConnectionHolder2.Reader.HasRows Then
                    ' Set only when a row is found. It is cleared on every path at the end of the
                    ' method, after LoadRecords has run.
                    _isBusy = True
                    ' Replaces the id taken from the grid with the id stored in the row itself.
                    CurrentId = CInt(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.IdField()))
                    ' These four reads have no inner Try, so a DBNull in any of them skips the
                    ' whole load. Two of the same columns are read again later to fill
                    ' EntryHelpBox2 and EntryHelpBox3.
                    _comboIndex = CInt(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.StringAt6489()))
                    RecordId = CInt(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.CachedString784()))
                    HelpIndex = CInt(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.StringAt6494()))
                    Try
                        ' The stored date text is converted to display form. If the column is null
                        ' or the conversion fails, the error is swallowed and DatePicker1 keeps
                        ' its previous text.
                        DatePicker1.Text = imsTools.ToolModule.SetDateInShowFormat(CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.CachedString723())))
                    Catch
                    End Try
                    ' CStr on a DBNull throws InvalidCastException, and because this line has no
                    ' inner Try, that exception ends the load.
                    Textbox1.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.GetStringSlot2395()))
                    Try
                        ' DBNull.ToString() returns an empty string, so the ToString().Trim() form
                        ' used here tolerates null columns, where CStr would throw.
                        GetReferenceBox.Text = DataHelpers.ConnectionHolder2.Reader.Item(StringTable.GetStringSlot2394()).ToString().Trim()
                    Catch
                    End Try
                    ' In these two modes the record fills the year-style combo, the three radio
                    ' buttons, EntryHelpBox1 and the optional group below. In every other mode
                    ' only EntryCombo3 is set from the same mode column.
                    If CurrentMode = CategoryTransfer Or CurrentMode = CategoryExpense Then
                        Try
                            ' A stored 0 is replaced by DataHelpers.RunCounter. For example, 0
                            ' shows RunCounter's value in the combo, while 5 shows "5".
                            If DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7592()) = 0 Then
                                GetComboBox3.Text = CStr(DataHelpers.RunCounter)
                            Else
                                GetComboBox3.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7592()))
                            End If
                        Catch
                        End Try
                        ' The three radio buttons compare the same column against three different
                        ' StringTable constants. A value matching none of them leaves all three
                        ' unchecked. These lines are not in an inner Try.
                        EntryRadio1.Checked = IIf(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.GetStringSlot2370()) = StringTable.CachedText1210(), True, False)
                        EntryRadio2.Checked = IIf(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.GetStringSlot2370()) = StringTable.CachedText1437(), True, False)
                        GetModeRadio.Checked = IIf(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.GetStringSlot2370()) = StringTable.CachedText1434(), True, False)
                        ' ConfigureGrid is called as a plain method with Nothing for both sender
                        ' and e, so its body must not rely on either argument.
                        Dim sender As Object = Nothing
                        Dim e As EventArgs = Nothing
                        Call ConfigureGrid(sender, e)
                        ' The same column also sets EntryCombo3 in other modes and drives the
                        ' three-or-four test that chooses how EntryCombo6 is filled.
                        EntryHelpBox1.SetHelpValue(CInt(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.GetStringSlot2366())))
                        ' When HelpValues is set, its first five entries are joined with the
                        ' GetString1076 separator, and entry 1 is reformatted as a date. This sits
                        ' outside any inner Try, so an array shorter than five elements ends the
                        ' load.
                        If Not IsNothing(EntryHelpBox1.HelpValues) Then
                            EntryHelpBox1.Text = EntryHelpBox1.HelpValues(0) & StringTable.GetString1076() & imsTools.ToolModule.SetDateInShowFormat(EntryHelpBox1.HelpValues(1)) & StringTable.GetString1076() & EntryHelpBox1.HelpValues(2) & StringTable.GetString1076() & EntryHelpBox1.HelpValues(3) & StringTable.GetString1076() & EntryHelpBox1.HelpValues(4)
                        End If
                        Try
                            ' The box is checked only when the column's text equals YesValue. It
                            ' must be set before the next test, which reads it.
                            GetEnabledCheckBox.Checked = IIf(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7593()).ToString() = StringTable.YesValue(), True, False)
                        Catch
                        End Try
                        Try
                            ' Loads this group when _isDirty is already true or the box just set
                            ' above is checked.
                            If _isDirty Or GetEnabledCheckBox.Checked Then
                                EntryDate1.SetDateInShowFormat(CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.GetString4673())), False)
                                EntryTextbox1.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.StringAt6513()))
                                ' The column stores a one-based position. A stored 1 selects index
                                ' 0, and a stored 0 gives -1, which clears the selection. An
                                ' out-of-range value throws, is caught, and skips the two
                                ' assignments after it.
                                EntryCombo1.SelectedIndex = CInt(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.GetStringSlot2365()) - 1)
                                EntryCombo2.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.GetStringSlot2367()))
                                EntryTextbox2.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7594()))
                            End If
                        Catch
                        End Try
                    Else
                        Try
                            ' Uses the same one-based mapping as above. For example, a stored 3
                            ' selects the third item.
                            EntryCombo3.SelectedIndex = CInt(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.GetStringSlot2366()) - 1)
                        Catch
                        End Try
                    End If
                    Try
                        ' Reads the same column already stored in _comboIndex.
                        EntryHelpBox2.SetHelpValue(CInt(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.StringAt6489())))
                    Catch
                    End Try
                    ' Has no inner Try, but ToString() tolerates DBNull, so an empty column gives
                    ' an empty box.
                    GetQuantityTextbox.Text = DataHelpers.ConnectionHolder2.Reader.Item(StringTable.NumberField()).ToString().Trim()
                    Try
                        ' A positive id is looked up through the help box. Zero or a negative
                        ' value blanks the box to EmptyValue.
                        If DataHelpers.ConnectionHolder2.Reader.Item(StringTable.StringAt6494()) > 0 Then
                            EntryHelpBox3.SetHelpValue(CInt(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.StringAt6494())))
                        Else
                            EntryHelpBox3.Text = StringTable.EmptyValue()
                        End If
                    Catch
                    End Try
                    Try
                        ' EntryCombo4 takes the stored value directly as a zero-based index, while
                        ' EntryCombo5 subtracts 1. A stored 2 selects the third item in
                        ' EntryCombo4 but the second item in EntryCombo5.
                        EntryCombo4.SelectedIndex = CInt(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.CachedText1315()))
                        EntryCombo5.SelectedIndex = CInt(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.GetStringSlot2388()) - 1)
                        EntryHelpBox4.SetHelpValue(CInt(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7595())))
                        EntryTextbox3.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.StringAt6480()))
                        EntryTextbox4.Text = DataHelpers.ConnectionHolder2.Reader.Item(StringTable.GetStringSlot2516()).ToString()
                        EntryDate2.Text = imsTools.ToolModule.SetDateInShowFormat(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.GetStringSlot2518()).ToString())
                        ' When the mode column is 3 or 4, EntryCombo6 selects index 1 if the text
                        ' matches GetStringSlot2373 and index 0 otherwise. For any other mode
                        ' value the raw text is written to the combo.
                        If DataHelpers.ConnectionHolder2.Reader.Item(StringTable.GetStringSlot2366()) = 3 Or DataHelpers.ConnectionHolder2.Reader.Item(StringTable.GetStringSlot2366()) = 4 Then
                            EntryCombo6.SelectedIndex = CInt(IIf(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.GetStringSlot2368()).ToString() = StringTable.GetStringSlot2373(), 1, 0))
                        Else
                            EntryCombo6.Text = DataHelpers.ConnectionHolder2.Reader.Item(StringTable.GetStringSlot2368()).ToString()
                        End If
                    Catch
                    End Try
                    Try
                        ' The first CStr that meets a DBNull ends this block, and the controls
                        ' after it keep their prior text. The same ten assignments appear again
                        ' later; if a column or control changes, change both copies.
                        ' EntryTextbox10's value is copied to GetTotalTextbox2 at the end.
                        Textbox7.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.StringAt6445()))
                        Textbox6.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.GetStringSlot2464()))
                        EntryTextbox5.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.GetStringSlot2501()))
                        EntryTextbox6.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.ColumnName1()))
                        EntryTextbox7.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.ColumnName2()))
                        EntryTextbox8.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.ColumnName3()))
                        EntryTextbox9.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.GetStringSlot2476()))
                        EntryTextbox10.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.DecodedText3294()))
                        Textbox2.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.CachedString732()))
                        Textbox3.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.CachedString767()))
                    Catch
                    End Try
                    ' HighlightEmptyFourth is tested first and wins over HighlightEmptyThird.
                    ' Several columns go to different controls per branch. For example,
                    ' StringAt6471 is shown as raw text in GetTextBox1 under the third flag, but
                    ' as a formatted date in EntryDate3 in the default branch.
                    If HighlightEmptyFourth Then
                        Try
                            ' Only the two date controls are filled in this branch. They use the
                            ' control's own SetDateInShowFormat with False as the second argument.
                            GetEndDate.SetDateInShowFormat(CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.CachedText1306())), False)
                            GetStartDate.SetDateInShowFormat(CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.CachedText1305())), False)
                        Catch
                        End Try
                    ElseIf HighlightEmptyThird Then
                        Try
                            ' Raw column text fills ten boxes here, with no date conversion.
                            GetTextBox15.Text = DataHelpers.ConnectionHolder2.Reader.Item(StringTable.GetStringSlot2516()).ToString()
                            GetTextBox1.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.StringAt6471()))
                            GetTextBox20.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.StringAt6474()))
                            GetTextBox19.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.CachedText1306()))
                            GetTextBox2.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.CachedText1305()))
                            GetTextBox16.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.CachedText6136()))
                            GetTextBox21.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7596()))
                            GetTextBox18.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7597()))
                            GetTextBox17.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7598()))
                            GetTextBox3.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.GetStringSlot2423()))
                        Catch
                        End Try
                        Try
                            ' Kept in a separate Try so the code and name still load when a column
                            ' in the previous group is missing.
                            GetCodeBox.Text = DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7599()).ToString().Trim()
                            GetNameBox.Text = DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7600()).ToString().Trim()
                        Catch
                        End Try
                    Else
                        Try
                            ' Date columns in this branch go through SetDateInShowFormat before
                            ' display.
                            Textbox4.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.StringAt6474()))
                            EntryDate3.Text = imsTools.ToolModule.SetDateInShowFormat(CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.StringAt6471())))
                            Textbox5.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.CachedText1306()))
                            EntryDate4.Text = imsTools.ToolModule.SetDateInShowFormat(CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.CachedText1305())))
                            EntryTextbox11.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.StringAt6459()))
                            ' Copies EntryTextbox11 only after it has been set, so both boxes show
                            ' the same value.
                            GetTextBox23.Text = EntryTextbox11.Text
                            EntryDate5.Text = imsTools.ToolModule.SetDateInShowFormat(CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.StringAt6464())))
                            EntryTextbox12.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7596()))
                            EntryTextbox13.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7597()))
                            EntryDate6.Text = imsTools.ToolModule.SetDateInShowFormat(CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.CachedText6136())))
                        Catch
                        End Try
                    End If
                    Try
                        ' Checked only when the column's text equals GetString1018. The same
                        ' comparison is used for EntryCheckBox3 and GetActiveCheckBox2.
                        EntryCheckBox1.Checked = IIf(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.GetStringSlot2420()).ToString() = StringTable.GetString1018(), True, False)
                        EntryHelpBox5.SetHelpValue(CInt(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.GetStringSlot2425())))
                        EntryTextbox14.Text = DataHelpers.ConnectionHolder2.Reader.Item(StringTable.GetStringSlot2426()).ToString()
                        EntryCombo7.Text = DataHelpers.ConnectionHolder2.Reader.Item(StringTable.GetStringSlot2427()).ToString()
                        EntryTextbox15.Text = DataHelpers.ConnectionHolder2.Reader.Item(StringTable.GetStringSlot2428()).ToString()
                        EntryCombo8.Text = DataHelpers.ConnectionHolder2.Reader.Item(StringTable.GetStringSlot2430()).ToString()
                        EntryCombo9.Text = DataHelpers.ConnectionHolder2.Reader.Item(StringTable.GetStringSlot2429()).ToString()
                        EntryTextbox16.Text = DataHelpers.ConnectionHolder2.Reader.Item(StringTable.GetStringSlot2431()).ToString()
                        EntryCombo10.Text = DataHelpers.ConnectionHolder2.Reader.Item(StringTable.GetStringSlot2432()).ToString()
                        ' If any earlier line in this group throws, the masked box is not updated.
                        GetMaskedBox1.Text = DataHelpers.ConnectionHolder2.Reader.Item(StringTable.GetStringSlot2424()).ToString().Trim()
                    Catch
                    End Try
                    ' These three lines have no inner Try. A SelectedIndex outside EntryCombo12's
                    ' item range throws ArgumentOutOfRangeException, which abandons the rest of
                    ' the load, including LoadRecord.
                    EntryCombo11.Text = DataHelpers.ConnectionHolder2.Reader.Item(StringTable.GetStringSlot2417()).ToString()
                    EntryCombo12.SelectedIndex = CInt(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7601()))
                    EntryTextbox17.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.GetStringSlot2502()))
                    Try
                        EntryTextbox18.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.CachedString5406()))
                        EntryDate7.Text = imsTools.ToolModule.SetDateInShowFormat(CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7602())))
                    Catch
                    End Try
                    Try
                        ' Val reads the leading numeric part of the text, so "12abc" gives 12 and
                        ' an empty or null column gives 0. If the read fails, _savedIndex keeps
                        ' the value from an earlier call. It is applied to EntryCombo15 at the
                        ' very end of the method.
                        _savedIndex = CInt(Val(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.CachedText1406()).ToString()))
                    Catch
                    End Try
                    ' Not wrapped, so a null or non-numeric value stops the load here.
                    EntryCheckBox2.Checked = IIf(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.StringAt6533()) > 0, True, False)
                    Try
                        EntryTextbox19.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.CachedText1303()))
                        EntryTextbox20.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7603()))
                        ' The nested Try means a failure on the category combo does not undo the
                        ' two text boxes set just before it.
                        Try
                            GetCategoryCombo3.Text = DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7604()).ToString().Trim()
                        Catch
                        End Try
                    Catch
                    End Try
                    Try
                        ' Checked only for a stored 1. For example, a 2 leaves the box unchecked.
                        GetActiveCheckBox.Checked = IIf(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7605()) = 1, True, False)
                    Catch
                    End Try
                    Try
                        ' The four fields load only when RunCounter is 2020 or more. The note box
                        ' loads in either case, but it shares this Try, so a failure among the
                        ' four also skips it.
                        If Not (DataHelpers.RunCounter < 2020) Then
                            GetNameTextbox2.Text = DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7606()).ToString()
                            GetEntryTextbox.Text = DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7607()).ToString()
                            GetHelpBox2.SetHelpValue(CInt(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7608())))
                            GetSelectionCombo.Text = DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7609()).ToString().Trim()
                        End If
                        GetNoteTextbox.Text = DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7610()).ToString().Trim()
                    Catch
                    End Try
                    Try
                        ' Unlike the other groups, a failure here selects the first item rather
                        ' than leaving the combo unchanged.
                        GetCategoryCombo.SelectedIndex = CInt(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7611()))
                    Catch
                        GetCategoryCombo.SelectedIndex = 0
                    End Try
                    Try
                        EntryCheckBox3.Checked = IIf(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7612()) = StringTable.GetString1018(), True, False)
                    Catch
                    End Try
                    Try
                        EntryTextbox21.Text = DataHelpers.ConnectionHolder2.Reader.Item(StringTable.StringAt6439()).ToString()
                        EntryTextbox22.Text = DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7613()).ToString()
                    Catch
                    End Try
                    Try
                        ' Reads the same column that fills GetTextBox17 in the HighlightEmptyThird
                        ' branch.
                        GetTextbox6.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7598()))
                    Catch
                    End Try
                    Try
                        EntryTextbox23.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7614()))
                        EntryDate8.Text = imsTools.ToolModule.SetDateInShowFormat(CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7615())))
                    Catch
                    End Try
                    Try
                        ' Five help boxes are filled in order. The first failure stops both the
                        ' rest of them and every text box in this group.
                        GetHelpBox05.SetHelpValue(CInt(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7616())))
                        GetHelpBox04.SetHelpValue(CInt(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7617())))
                        GetHelpBox03.SetHelpValue(CInt(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7618())))
                        GetHelpBox02.SetHelpValue(CInt(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7619())))
                        GetHelpBox01.SetHelpValue(CInt(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7620())))
                        GetDetailTextbox12.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7621()))
                        GetTextbox11.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7622()))
                        GetTextbox10.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7623()))
                        GetTextbox9.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7624()))
                        GetTextbox8.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7625()))
                        GetTextBox07.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7626()))
                        GetTextBox06.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7627()))
                        GetTextBox05.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7628()))
                        GetTextBox04.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7629()))
                        GetTextBox03.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7630()))
                        ' Adds the five columns that also fill GetTextBox07 through GetTextBox03,
                        ' using late-bound +. Numeric columns 1, 2, 3, 4, 5 give "15", while
                        ' string columns would be joined as text. GetCountTextbox copies the
                        ' result at the end of this group.
                        GetTextBox08.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7626()) + DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7627()) + DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7628()) + DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7629()) + DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7630()))
                        GetTextbox25.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7631()))
                        GetDetailTextbox22.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7632()))
                        GetDetailTextbox19.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7633()))
                        GetDetailTextbox16.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7634()))
                        GetTextbox13.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7635()))
                        GetTextBox02.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7636()))
                        GetTextbox24.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7637()))
                        GetDetailTextbox21.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7638()))
                        GetDetailTextbox18.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7639()))
                        GetDetailTextbox15.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7640()))
                        GetTextbox26.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7641()))
                        GetDetailTextbox23.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7642()))
                        GetDetailTextbox20.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7643()))
                        GetDetailTextbox17.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7644()))
                        GetTextbox14.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7645()))
                        GetCountTextbox.Text = GetTextBox08.Text
                    Catch
                    End Try
                    Try
                        ' The stored value is one-based. Text "3" gives CDbl 3, minus 1, so index
                        ' 2. Empty text makes CDbl throw, and the error is ignored.
                        SortCombo.SelectedIndex = CInt(Val(CDbl(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7646()).ToString()) - 1))
                    Catch ex As Exception
                    End Try
                    Try
                        ' This ExecuteNonQuery overload takes the connection, a query and True,
                        ' and returns a value. The query embeds YesValue when CurrentMode is
                        ' AdminRole and NoValue otherwise, followed by the id. A result above 0
                        ' disables the controls and 0 or less enables them. If the call throws,
                        ' neither branch runs and the controls keep their previous enabled state.
                        LockLevel = CInt(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7647() & IIf(CurrentMode = AdminRole, StringTable.YesValue(), StringTable.NoValue()) & StringTable.StringAt7263() & CurrentId, True))
                        If LockLevel > 0 Then
                            SetControlsEnabled(False)
                        Else
                            SetControlsEnabled(True)
                        End If
                    Catch
                    End Try
                    Try
                        GetDescriptionTextbox.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7648()))
                        GetDefaultTextbox.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7649()))
                    Catch
                    End Try
                    Try
                        ' All five combos take the stored value directly as a zero-based index.
                        ' The first out-of-range value leaves the remaining combos unchanged.
                        GetSourceCombo.SelectedIndex = CInt(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7650()))
                        GetGroupCombo.SelectedIndex = CInt(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7651()))
                        GetSortCombo.SelectedIndex = CInt(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7652()))
                        GetFilterCombo.SelectedIndex = CInt(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7653()))
                        GetOwnerCombo.SelectedIndex = CInt(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7654()))
                    Catch ex As Exception
                    End Try
                    Try
                        GetNoteTextbox2.Text = DataHelpers.ConnectionHolder2.Reader.Item(StringTable.GetStringSlot2520()).ToString().Trim()
                    Catch
                    End Try
                    Try
                        GetWarningTextbox.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7655()))
                        GetErrorTextbox2.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7656()))
                        ' _amountA and _amountB hold the same two columns shown in GetInfoTextbox
                        ' and GetErrorTextbox2.
                        _amountA = CDbl(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7657()))
                        _amountB = CDbl(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7656()))
                        GetInfoTextbox.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7657()))
                        ' Reads GetInfoTextbox back through Value(), so this must come after its
                        ' text is set. GetErrorTextbox2 is editable only when that value is 0.
                        GetErrorTextbox2.Enabled = GetInfoTextbox.Value() = 0
                    Catch
                    End Try
                    Try
                        GetSecondaryHelpBox.SetHelpValue(CInt(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7658())))
                    Catch
                    End Try
                    Try
                        ' Positive ids are looked up and anything else blanks the box, the same
                        ' rule as EntryHelpBox3.
                        If DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7659()) > 0 Then
                            GetHelpBox1.SetHelpValue(CInt(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7659())))
                        Else
                            GetHelpBox1.Text = StringTable.EmptyValue()
                        End If
                    Catch
                    End Try
                    Try
                        ' This group runs only when IncludeMatches is set. GetComboBox5 uses the
                        ' same rule as GetComboBox3, where a stored 0 shows RunCounter.
                        If IncludeMatches Then
                            Try
                                If DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7592()) = 0 Then
                                    GetComboBox5.Text = CStr(DataHelpers.RunCounter)
                                Else
                                    GetComboBox5.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7592()))
                                End If
                            Catch
                            End Try
                            ' Uses the stored value directly as a zero-based index. A bad index
                            ' skips every field after it in this group.
                            EntryCombo13.SelectedIndex = CInt(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7660()))
                            EntryTextbox24.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7661()))
                            EntryDate9.Text = imsTools.ToolModule.SetDateInShowFormat(CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7662())))
                            EntryTextbox25.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7663()))
                            EntryCombo14.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7664()))
                            If DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7665()) > 0 Then
                                EntryHelpBox6.SetHelpValue(CInt(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7665())))
                            Else
                                EntryHelpBox6.Text = StringTable.EmptyValue()
                            End If
                            EntryTextbox26.Text = DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7666()).ToString()
                            EntryDate10.Text = imsTools.ToolModule.SetDateInShowFormat(CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7667())))
                        End If
                    Catch
                    End Try
                    Try
                        ' Hidden for every loaded record before the help box is filled.
                        EntryControl1.Visible = False
                        If DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7668()) > 0 Then
                            EntryHelpBox7.SetHelpValue(CInt(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7668())))
                        Else
                            EntryHelpBox7.Text = StringTable.EmptyValue()
                        End If
                    Catch
                    End Try
                    Try
                        EntryField1.Enabled = False
                        ' IIf evaluates both of its arguments. The box shows the stored number
                        ' when it is positive and EmptyValue otherwise, and it is always
                        ' read-only.
                        EntryField1.Text = CStr(IIf(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7669()) > 0, DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7669()), StringTable.EmptyValue()))
                    Catch
                    End Try
                    Try
                        GetAmountTextbox2.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7599()))
                        GetSearchTextbox.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7600()))
                    Catch
                    End Try
                    Try
                        ' Clears all the linked-record fields first, so a record with no link, or
                        ' a link whose row is missing, does not show the previous record's linked
                        ' values.
                        GetHelpBox.Text = StringTable.EmptyValue()
                        GetComboBox1.Text = StringTable.EmptyValue()
                        GetComboBox2.Text = StringTable.EmptyValue()
                        GetTextBox22.Text = StringTable.EmptyValue()
                        GetTextBox12.Text = StringTable.EmptyValue()
                        GetCheckBox1.Checked = IIf(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.CachedText1317()) > 0, True, False)
                        GetCheckBox2.Checked = False
                        GetCheckBox2.Visible = False
                        GetTextBox32.Text = StringTable.EmptyValue()
                        ' A positive link id triggers a second lookup. When the type column's Val
                        ' is 2, the first query runs and GetRadioButton1 is checked. Any other
                        ' value runs the second query, which also fills the two combos.
                        If DataHelpers.ConnectionHolder2.Reader.Item(StringTable.CachedText1317()) > 0 Then
                            If Val(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7670()).ToString()) = 2 Then
                                GetRadioButton1.Checked = True
                                ' Uses a local command and reader, so the shared
                                ' ConnectionHolder2.Reader stays on the main row for the reads
                                ' that follow.
                                Dim command As New OleDbCommand(CStr(StringTable.LazyString2191() & DataHelpers.ConnectionHolder2.Reader.Item(StringTable.CachedText1317())), DataHelpers.ConnectionHolder2.connectionString)
                                Dim reader As OleDbDataReader = command.ExecuteReader()
                                Try
                                    reader.Read()
                                    If reader.HasRows Then
                                        GetHelpBox.SetHelpValue(CInt(reader.Item(StringTable.CachedString793())))
                                        GetTextBox22.Text = CStr(reader.Item(StringTable.CachedString725()))
                                        GetTextBox12.Text = CStr(reader.Item(StringTable.CachedString730()))
                                        GetTextBox32.Text = reader.Item(StringTable.CachedString767()).ToString().Trim()
                                    End If
                                Finally
                                    ' The Finally disposes the command and closes the lookup
                                    ' reader even when a read throws. That exception then goes to
                                    ' this group's empty Catch.
                                    command.Dispose()
                                    reader.Close()
                                End Try
                            Else
                                GetRadioButton2.Checked = True
                                ' Built and cleaned up the same way as the first lookup, but with
                                ' a different query prefix.
                                Dim command2 As New OleDbCommand(CStr(StringTable.CachedText1248() & DataHelpers.ConnectionHolder2.Reader.Item(StringTable.CachedText1317())), DataHelpers.ConnectionHolder2.connectionString)
                                Dim reader2 As OleDbDataReader = command2.ExecuteReader()
                                Try
                                    reader2.Read()
                                    If reader2.HasRows Then
                                        GetHelpBox.SetHelpValue(CInt(reader2.Item(StringTable.CachedString793())))
                                        GetComboBox1.Text = CStr(reader2.Item(StringTable.CachedString763()))
                                        GetComboBox2.Text = CStr(reader2.Item(StringTable.CachedString765()))
                                        GetTextBox22.Text = CStr(reader2.Item(StringTable.CachedString725()))
                                        GetTextBox12.Text = CStr(reader2.Item(StringTable.CachedString730()))
                                        GetTextBox32.Text = reader2.Item(StringTable.CachedString767()).ToString().Trim()
                                    End If
                                Finally
                                    command2.Dispose()
                                    reader2.Close()
                                End Try
                            End If
                        End If
                    Catch
                    End Try
                    ' Not wrapped, so a DBNull here ends the load before LoadRecord runs. The
                    ' value is copied to GetTotalTextbox2 at the end.
                    EntryTextbox10.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.DecodedText3294()))
                    Try
                        GetActiveCheckBox2.Checked = IIf(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.LocalizedText7671()).ToString() = StringTable.GetString1018(), True, False)
                    Catch
                    End Try
                    Try
                        ' Same column-to-control mapping as the earlier ten-line block, so the two
                        ' copies must be kept in step.
                        Textbox7.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.StringAt6445()))
                        Textbox6.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.GetStringSlot2464()))
                        EntryTextbox5.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.GetStringSlot2501()))
                        EntryTextbox6.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.ColumnName1()))
                        EntryTextbox7.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.ColumnName2()))
                        EntryTextbox8.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.ColumnName3()))
                        EntryTextbox9.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.GetStringSlot2476()))
                        EntryTextbox10.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.DecodedText3294()))
                        Textbox2.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.CachedString732()))
                        Textbox3.Text = CStr(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.CachedString767()))
                    Catch
                    End Try
                    ' Called only when a row exists. It runs after all controls are filled and
                    ' before the last read and the handover of the shared reader.
                    LoadRecord()
                    Try
                        ' Passes False when the column's trimmed text differs from EmptyValue, and
                        ' True when it equals it.
                        SetControlsEnabled2(IIf(DataHelpers.ConnectionHolder2.Reader.Item(StringTable.GetStringSlot2647()).ToString().Trim() <> StringTable.EmptyValue(), False, True))
                    Catch
                    End Try
                End If
                ' Runs whether or not a row was found. After an error above, the Catch runs it.
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.Command, DataHelpers.ConnectionHolder2.Reader, Nothing)
            Catch
                ' Err holds the exception that reached this Catch, so its description and source
                ' become the message and title.
                MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
                Try
                    ' Repeats the reader handover from the Try, wrapped so that an error during it
                    ' cannot escape the method.
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.Command, DataHelpers.ConnectionHolder2.Reader, Nothing)
                Catch
                End Try
            End Try
            Try
                ' Runs on every path, including no grid row, no matching record or a failed query,
                ' and any error it raises is ignored.
                LoadRecords()
            Catch
            End Try
            ' Cleared only after LoadRecords, so LoadRecords still runs with _isBusy set when a
            ' row was loaded.
            _isBusy = False
            ' Applies the index read from the record, or an earlier value if that read failed or
            ' no row was found. A value outside EntryCombo15's range throws here, outside any Try.
            EntryCombo15.SelectedIndex = _savedIndex
            ' Takes EntryTextbox10's text, which comes from the loaded row when one was read and
            ' is otherwise the box's earlier text.
            GetTotalTextbox2.Text = EntryTextbox10.Text
        End Sub

    End Class
End Namespace
