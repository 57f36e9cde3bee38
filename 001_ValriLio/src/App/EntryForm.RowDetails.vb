' Fills the entry form from one row of MainGrid and from the database record that row points to.
' LoadRowDetails first copies grid cells into text boxes and combos. It then runs one query keyed
' on that row's offset cell, reads a single record and sets fields, checkboxes, help boxes and
' radio groups from its columns, with some groups depending on Mode and on the three DataHelpers
' connection flags. When any of those flags is set, a second phase resets the indicator pictures
' and checkboxes, and in Choice01 mode queries the two connections held by TextFormatter to decide
' which indicators show and what markers go onto SixthLabel. Form fields (_pageIndex, CurrentCode,
' StatusCode, SavedRecordNumber, _userName, _currentMode) and the shared DataHelpers.Db command
' and reader carry state between the steps, and the reader is closed before the second phase
' starts.
Imports App
Imports System.Data.OleDb
Imports System.Runtime.InteropServices
Imports mySWTOOL.melraRel
Imports MessagingToolkit.QRCode
Imports MessagingToolkit.QRCode.Codec
Imports gtool = myGTOOL.imsTools
Imports sbt = mySWTOOL.melraRel
Imports System.Management
Imports Microsoft.VisualBasic.CompilerServices
Imports App.Forms
Imports Localization

Namespace App
Partial Class EntryForm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Loads grid row idx, or the current row when idx is left at -1, into the form. Most groups of
    ''' assignments sit in their own empty Try, so a failing column only stops the rest of its group
    ''' and those controls keep the previous row's values. Anything else that throws reaches the
    ''' outer handler, which shows a message box and skips every later step except the final
    ''' OnFormShown call.
    ''' </summary>
    Private Sub LoadRowDetails(Optional ByVal idx As Integer = -1)
        ' Holds the linked id from both lookups in the second phase; the second lookup overwrites
        ' the first.
        Dim linkedId As Integer = 0

        ' SixthLabel is reset here because the second phase appends markers with &=. Without the
        ' reset, markers from earlier rows would pile up.
        SixthLabel.Text = StringTable.GetText()
        ' Starts out True and is cleared only when the status lookup in the Choice02 branch
        ' returns the matching text.
        IsPendingEdit = True

        Try

            ' With no explicit index the grid's current row is used. If CurrentRow is Nothing this
            ' throws into the outer handler, and only OnFormShown still runs.
            If idx = -1 Then
                idx = MainGrid.CurrentRow.Index
            End If

            ' _pageIndex is appended to the record query below. A DBNull or non-numeric cell makes
            ' CInt throw, and then nothing further is loaded.
            _pageIndex = CInt(MainGrid.Rows(idx).Cells(OffsetColumn.Name).Value)
            ' CurrentCode decides below whether rank and region are copied, and it is appended to
            ' the status and code lookups in both phases.
            CurrentCode = CInt(MainGrid.Rows(idx).Cells(DgPARTYID.Name).Value)
            CurrentNumber = CInt(MainGrid.Rows(idx).Cells(CapacityColumn.Name).Value)

            ' A throw anywhere in this block skips the remaining grid copies and the
            ' LevelTextbox_Changed call, and the record is still queried afterwards.
            Try
                OwnerBox.Text = MainGrid.Rows(idx).Cells(OwnerColumn.Name).Value
                AliasBox.Text = MainGrid.Rows(idx).Cells(AliasColumn.Name).Value
                TotalTextbox.Text = MainGrid.Rows(idx).Cells(TotalColumn.Name).Value
                ' TextBox2 is reset first so a row whose CurrentCode is 0 or less does not show
                ' the previous row's rank.
                TextBox2.Text = StringTable.GetText()
                If CurrentCode > 0 Then
                    TextBox2.Text = MainGrid.Rows(idx).Cells(RankColumn.Name).Value
                    CurrentText = MainGrid.Rows(idx).Cells(RegionColumn.Name).Value
                End If

                ' A missing or DBNull level shows StringTable.GetText(). Otherwise the cell value
                ' goes through a Math method called by name via late binding, and its result is
                ' turned into the text.
                LevelTextbox.Text = If(MainGrid.Rows(idx).Cells(LevelColumn.Name).Value Is Nothing OrElse IsDBNull(MainGrid.Rows(idx).Cells(LevelColumn.Name).Value), StringTable.GetText(), CStr(NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.CachedText1280(), New Object() {MainGrid.Rows(idx).Cells(LevelColumn.Name).Value}, Nothing, Nothing, Nothing)))
                ' Convert.ToString yields an empty string for null or DBNull, so this line does
                ' not leave the Try when the cell is empty, unlike the direct assignments around
                ' it.
                RatingTextbox.Text = Convert.ToString(MainGrid.Rows(idx).Cells(RatingColumn.Name).Value)
                ' Only Choice01 mode fills GroupTextbox. In other modes it keeps whatever it held
                ' before.
                If Mode = BalanceTools.Choice01 Then GroupTextbox.Text = MainGrid.Rows(idx).Cells(GroupColumn.Name).Value.ToString
                SecondComboBox.Text = MainGrid.Rows(idx).Cells(WeightColumn.Name).Value
                FirstComboBox.Text = MainGrid.Rows(idx).Cells(ScoreColumn.Name).Value
                ' The cell holds a 1-based position. A value of 3 selects index 2, and 0 gives
                ' index -1, which clears the selection. A negative value leaves the combo
                ' unchanged.
                If MainGrid.Rows(idx).Cells(TimeoutColumn.Name).Value > -1 Then TimeoutComboBox.SelectedIndex = MainGrid.Rows(idx).Cells(TimeoutColumn.Name).Value - 1

                ' The Changed handler is run by hand, with no event args, so that whatever depends
                ' on the level text is refreshed once all grid values are in place.
                LevelTextbox_Changed(LevelTextbox, Nothing)

            Catch ex As Exception

            End Try


            ' Both values are reset before the query so that a missing record, or a failure before
            ' they are read, leaves 0 and the reset text instead of the previous row's values.
            SavedRecordNumber = 0
            _userName = StringTable.GetText()

            ' The command goes into the shared DataHelpers.Db slot so that CloseReader can release
            ' it once all columns are read. The object named connectionString is passed here as
            ' the command's connection.
            DataHelpers.Db.Command = New OleDbCommand(StringTable.CachedText1248() & CStr(_pageIndex), DataHelpers.Db.connectionString)
            DataHelpers.Db.Reader = DataHelpers.Db.Command.ExecuteReader
            ' Read is called once, so only the first record of the result is used. When the query
            ' returns nothing, HasRows is False and the whole record block is skipped.
            DataHelpers.Db.Reader.Read()
            If DataHelpers.Db.Reader.HasRows Then

                Try
                    ' Only Choice02 mode loads the main record fields and the status lookup. Every
                    ' other mode just hides both stylish buttons and leaves those fields as they
                    ' were.
                    If Mode = BalanceTools.Choice02 Then
                        ' Val turns the column text into a number, and empty or non-numeric text
                        ' becomes 0. A value of 1 selects RadioSecond and 2 selects RadioThird,
                        ' and both lock PanelSecond. Any other value, for example 0, selects
                        ' RadioFirst and unlocks the panel and StylishButtonTwo.
                        If Val(DataHelpers.Db.Reader(StringTable.CachedText1281()).ToString) = 1 Then
                            RadioSecond.Checked = True
                            StylishButtonTwo.Visible = False
                            PanelSecond.Enabled = False
                        ElseIf Val(DataHelpers.Db.Reader(StringTable.CachedText1281()).ToString) = 2 Then
                            RadioThird.Checked = True
                            StylishButtonTwo.Visible = False
                            PanelSecond.Enabled = False
                        Else
                            RadioFirst.Checked = True
                            StylishButtonTwo.Visible = True
                            PanelSecond.Enabled = True
                        End If

                        ' StylishButtonOne is hidden only when this column equals GetString1018
                        ' and RadioFirst is checked. In every other combination it stays visible.
                        StylishButtonOne.Visible = IIf(DataHelpers.Db.Reader(StringTable.CachedText1282()).ToString = StringTable.GetString1018() And RadioFirst.Checked, False, True)
                        ' The level can be edited only while RadioFirst is selected, which happens
                        ' when the column above is neither 1 nor 2.
                        LevelTextbox.Enabled = IIf(RadioFirst.Checked, True, False)

                        InputTextSeven.Text = DataHelpers.Db.Reader(StringTable.CachedText1283()).ToString
                        InputTextSix.Text = DataHelpers.Db.Reader(StringTable.CachedText1284()).ToString
                        InputTextNine.Text = DataHelpers.Db.Reader(StringTable.CachedText1285()).ToString
                        InputTextTen.Text = DataHelpers.Db.Reader(StringTable.CachedText1286()).ToString
                        InputTextEight.Text = DataHelpers.Db.Reader(StringTable.CachedText1287()).ToString
                        InputTextThree.Text = DataHelpers.Db.Reader(StringTable.CachedText1288()).ToString
                        InputTextFour.Text = DataHelpers.Db.Reader(StringTable.CachedText1289()).ToString
                        InputTextFive.Text = DataHelpers.Db.Reader(StringTable.CachedText1290()).ToString

                        ' Every help box gets its text reset before a value is pushed into it, so
                        ' a row whose value is 0 does not show leftover text.
                        HelpBoxThree.Text = StringTable.GetText()
                        HelpBoxSix.Text = StringTable.GetText()
                        HelpBoxFive.Text = StringTable.GetText()
                        HelpBoxFour.Text = StringTable.GetText()
                        HelpBoxOne.Text = StringTable.GetText()
                        HelpBoxTwo.Text = StringTable.GetText()
                        HelpBoxSeven.Text = StringTable.GetText()

                        ' CInt(Val(...)) turns the column text into a whole number. "7" gives 7,
                        ' "" gives 0, "12ab" gives 12, and "3.5" gives 4 because CInt rounds
                        ' halves to even.
                        HelpBoxThree.SetHelpValue(CInt(Val(DataHelpers.Db.Reader(StringTable.CachedText1291()).ToString)))
                        HelpBoxSix.SetHelpValue(CInt(Val(DataHelpers.Db.Reader(StringTable.CachedText1292()).ToString)))
                        HelpBoxFive.SetHelpValue(CInt(Val(DataHelpers.Db.Reader(StringTable.CachedText1293()).ToString)))
                        HelpBoxFour.SetHelpValue(CInt(Val(DataHelpers.Db.Reader(StringTable.CachedText1294()).ToString)))
                        HelpBoxOne.SetHelpValue(CInt(Val(DataHelpers.Db.Reader(StringTable.CachedText1295()).ToString)))
                        HelpBoxTwo.SetHelpValue(CInt(Val(DataHelpers.Db.Reader(StringTable.CachedText1296()).ToString)))
                        InputTextEleven.Text = DataHelpers.Db.Reader(StringTable.CachedText1297()).ToString
                        HelpBoxSeven.SetHelpValue(CInt(Val(DataHelpers.Db.Reader(StringTable.CachedText1298()).ToString)))
                        InputTextTwelve.Text = DataHelpers.Db.Reader(StringTable.CachedText1299()).ToString
                        InputTextThirteen.Text = DataHelpers.Db.Reader(StringTable.CachedText1300()).ToString
                        ComboSelect.Text = DataHelpers.Db.Reader(StringTable.CachedText1301()).ToString

                        ' The note has its own Try so that a missing note column does not stop the
                        ' remaining fields. NoteCheckBox is ticked whenever the trimmed note
                        ' differs from StringTable.GetText().
                        Try
                            NoteField.Text = DataHelpers.Db.Reader(StringTable.CachedText1302()).ToString
                            NoteCheckBox.Checked = IIf(NoteField.Text.Trim = StringTable.GetText(), False, True)
                        Catch ex As Exception

                        End Try

                        ' These two fields each have their own Try for the same reason, so one
                        ' missing column does not block the other.
                        Try
                            InputTextFourteen.Text = DataHelpers.Db.Reader(StringTable.CachedText1303()).ToString
                        Catch ex As Exception

                        End Try

                        Try
                            InputTextFifteen.Text = DataHelpers.Db.Reader(StringTable.CachedText1304()).ToString
                        Catch ex As Exception

                        End Try

                        ' OptionCheck mirrors the same column that decides StylishButtonOne's
                        ' visibility above.
                        OptionCheck.Checked = IIf(DataHelpers.Db.Reader(StringTable.CachedText1282()).ToString = StringTable.GetString1018(), True, False)
                        ' DateValue receives the raw column text, and the second argument is
                        ' False, as for DateBox1 further down.
                        DateValue.SetDateInShowFormat(DataHelpers.Db.Reader(StringTable.CachedText1305()).ToString, False)
                        InputTextTwo.Text = DataHelpers.Db.Reader(StringTable.CachedText1306()).ToString
                        ModifiedTextbox.Text = DataHelpers.Db.Reader(StringTable.CachedText1307()).ToString
                        InputTextOne.Text = DataHelpers.Db.Reader(StringTable.CachedText1308()).ToString

                        Try
                            ' The status is looked up by CurrentCode. A matching result clears
                            ' IsPendingEdit and shows one status text, and any other result shows
                            ' the other text. If the lookup throws, IsPendingEdit stays True and
                            ' StatusLabel keeps its previous text.
                            If DataHelpers.GetData(DataHelpers.Db.connectionString, StringTable.CachedText1309() & CStr(CurrentCode), False) = StringTable.CachedText1310() Then
                                IsPendingEdit = False
                                StatusLabel.Text = StringTable.CachedText1311()
                            Else
                                StatusLabel.Text = StringTable.CachedText1312()
                            End If
                        Catch ex As Exception

                        End Try
                    Else
                        ' Outside Choice02 both stylish buttons are hidden and none of the record
                        ' fields above are refreshed.
                        StylishButtonOne.Visible = False
                        StylishButtonTwo.Visible = False
                    End If
                Catch ex As Exception

                End Try

                ' From here on the columns are read in every mode, each group in its own Try.
                Try
                    DetailCheckBox.Checked = IIf(DataHelpers.Db.Reader(StringTable.CachedText1313()).ToString = StringTable.GetString1018(), True, False)
                Catch ex As Exception

                End Try

                Try
                    ' Both indexes come from CInt(Val(trimmed text)). An index past the item count
                    ' throws, which also skips SecondIndexCombo when the first combo fails.
                    FirstIndexCombo.SelectedIndex = CInt(Val(DataHelpers.Db.Reader(StringTable.CachedText1314()).ToString.Trim))
                    SecondIndexCombo.SelectedIndex = CInt(Val(DataHelpers.Db.Reader(StringTable.CachedText1315()).ToString.Trim))
                Catch ex As Exception

                End Try

                Try
                    CheckBox2.Checked = IIf(DataHelpers.Db.Reader(StringTable.CachedText1316()).ToString = StringTable.GetString1018(), True, False)
                Catch ex As Exception

                End Try

                ' CheckBox12 is cleared first and is ticked only after a positive StatusCode has
                ' been pushed into HelpBox1 without error.
                CheckBox12.Checked = False
                Try
                    ' A DBNull status makes CInt throw, and the handler sets StatusCode to 0. The
                    ' handler also resets a positive StatusCode to 0 when the HelpBox1 step fails.
                    StatusCode = CInt(DataHelpers.Db.Reader(StringTable.CachedText1317()))
                    If StatusCode > 0 Then
                        HelpBox1.SetHelpValue(CInt(DataHelpers.Db.Reader(StringTable.CachedString778())))
                        CheckBox12.Checked = True
                    End If
                Catch ex As Exception
                    StatusCode = 0
                End Try

                Try
                    ComboBox12.SelectedIndex = CInt(Val(DataHelpers.Db.Reader(StringTable.CachedText1318()).ToString.Trim))
                Catch ex As Exception

                End Try

                ' Or evaluates all three flags, and the block runs when any one of them is True.
                If DataHelpers.ketnoi_onhang Or DataHelpers.ketnoi_SG Or DataHelpers.ketnoi_BO Then

                    Try
                        ' RegionComboBox is filled from the grid's target cell, not from the
                        ' record.
                        RegionComboBox.Text = MainGrid.Rows(idx).Cells(TargetColumn.Name).Value
                    Catch ex As Exception

                    End Try

                    Try
                        ' SearchTextbox gets the numeric form of the column. "0012" shows as "12",
                        ' "" shows as "0" and "5ab" shows as "5".
                        SearchTextbox.Text = CStr(Val(DataHelpers.Db.Reader(StringTable.CachedText1319()).ToString))
                    Catch ex As Exception

                    End Try

                    Try
                        ' Each object is converted to Boolean, and a DBNull leaves its box
                        ' unchecked. Everything after a failing assignment in this Try keeps the
                        ' previous row's value.
                        Option2.Checked = Not IsDBNull(DataHelpers.Db.Reader(StringTable.CachedText1320())) AndAlso CBool(DataHelpers.Db.Reader(StringTable.CachedText1320()))
                        CheckBoxSix.Checked = Not IsDBNull(DataHelpers.Db.Reader(StringTable.CachedText1321())) AndAlso CBool(DataHelpers.Db.Reader(StringTable.CachedText1321()))
                        CheckBoxFour.Checked = Not IsDBNull(DataHelpers.Db.Reader(StringTable.CachedText1322())) AndAlso CBool(DataHelpers.Db.Reader(StringTable.CachedText1322()))
                        CheckBoxThree.Checked = Not IsDBNull(DataHelpers.Db.Reader(StringTable.CachedText1323())) AndAlso CBool(DataHelpers.Db.Reader(StringTable.CachedText1323()))
                        Option9.Checked = Not IsDBNull(DataHelpers.Db.Reader(StringTable.CachedText1324())) AndAlso CBool(DataHelpers.Db.Reader(StringTable.CachedText1324()))
                        Option7.Checked = Not IsDBNull(DataHelpers.Db.Reader(StringTable.CachedText1325())) AndAlso CBool(DataHelpers.Db.Reader(StringTable.CachedText1325()))
                        Option6.Checked = Not IsDBNull(DataHelpers.Db.Reader(StringTable.CachedText1326())) AndAlso CBool(DataHelpers.Db.Reader(StringTable.CachedText1326()))
                        CheckBoxTwo.Checked = Not IsDBNull(DataHelpers.Db.Reader(StringTable.CachedText1327())) AndAlso CBool(DataHelpers.Db.Reader(StringTable.CachedText1327()))
                        Flag17.Checked = Not IsDBNull(DataHelpers.Db.Reader(StringTable.CachedText1328())) AndAlso CBool(DataHelpers.Db.Reader(StringTable.CachedText1328()))
                        Option8.Checked = Not IsDBNull(DataHelpers.Db.Reader(StringTable.CachedString422())) AndAlso CBool(DataHelpers.Db.Reader(StringTable.CachedString422()))
                        CheckBoxFive.Checked = Not IsDBNull(DataHelpers.Db.Reader(StringTable.CachedString376())) AndAlso CBool(DataHelpers.Db.Reader(StringTable.CachedString376()))
                    Catch ex As Exception

                    End Try

                    Try
                        ' These assignments convert the reader objects directly. A DBNull column
                        ' throws at that point, and every control after it in this block keeps the
                        ' previous row's value.
                        Option3.Checked = DataHelpers.Db.Reader(StringTable.CachedText1329())
                        Flag16.Checked = DataHelpers.Db.Reader(StringTable.CachedText1330())
                        Flag14.Checked = DataHelpers.Db.Reader(StringTable.CachedText1331())
                        Flag13.Checked = DataHelpers.Db.Reader(StringTable.CachedText1332())
                        Flag11.Checked = DataHelpers.Db.Reader(StringTable.CachedText1333())
                        Flag9.Checked = DataHelpers.Db.Reader(StringTable.CachedText1334())
                        Flag8.Checked = DataHelpers.Db.Reader(StringTable.CachedText1335())
                        Flag12.Checked = DataHelpers.Db.Reader(StringTable.CachedText1336())
                        Flag7.Checked = DataHelpers.Db.Reader(StringTable.CachedText1337())
                        Flag10.Checked = DataHelpers.Db.Reader(StringTable.CachedText1338())
                        Flag15.Checked = DataHelpers.Db.Reader(StringTable.CachedText1339())
                        Option5.Checked = DataHelpers.Db.Reader(StringTable.CachedText1340())
                        Flag6.Checked = DataHelpers.Db.Reader(StringTable.CachedText1341())
                        Flag5.Checked = DataHelpers.Db.Reader(StringTable.CachedText1342())
                        Flag4.Checked = DataHelpers.Db.Reader(StringTable.CachedText1343())
                        AuxTextbox.Text = DataHelpers.Db.Reader(StringTable.CachedText1344())
                        Option4.Checked = DataHelpers.Db.Reader(StringTable.CachedText1345())
                        Flag3.Checked = DataHelpers.Db.Reader(StringTable.CachedText1346())
                        Flag2.Checked = DataHelpers.Db.Reader(StringTable.CachedText1347())
                        Flag1.Checked = DataHelpers.Db.Reader(StringTable.CachedText1348())
                        SearchCombo.Text = DataHelpers.Db.Reader(StringTable.CachedText1349())
                        MainToggle.Checked = DataHelpers.Db.Reader(StringTable.CachedString199())
                        ' EntryTextbox receives the same column as SearchTextbox, but as raw text
                        ' and not through Val.
                        EntryTextbox.Text = DataHelpers.Db.Reader(StringTable.CachedText1319())
                        Option1.Checked = DataHelpers.Db.Reader(StringTable.CachedString449())
                        TextBoxOne.Text = DataHelpers.Db.Reader(StringTable.CachedText1350())
                        FilterCombo.Text = DataHelpers.Db.Reader(StringTable.CachedString748())
                    Catch ex As Exception

                    End Try

                    Try
                        ' Each box is ticked only when its column's text equals GetString1018, and
                        ' TextBoxThree takes its column's text as is.
                        CheckBoxSeventeen.Checked = IIf(DataHelpers.Db.Reader(StringTable.CachedString705()).ToString = StringTable.GetString1018(), True, False)
                        CheckBoxSixteen.Checked = IIf(DataHelpers.Db.Reader(StringTable.CachedString708()).ToString = StringTable.GetString1018(), True, False)
                        EnableCheckBox.Checked = IIf(DataHelpers.Db.Reader(StringTable.CachedString711()).ToString = StringTable.GetString1018(), True, False)
                        TextBoxThree.Text = DataHelpers.Db.Reader(StringTable.CachedString770()).ToString
                    Catch ex As Exception

                    End Try

                    Try
                        ' The two name fields sit in a nested Try so that a missing name column
                        ' does not stop the radio groups that follow.
                        FirstTextBox.Text = DataHelpers.Db.Reader(StringTable.CachedText1351()).ToString.Trim
                        SecondTextBox.Text = DataHelpers.Db.Reader(StringTable.CachedText1352()).ToString.Trim
                        ThirdTextBox.Text = DataHelpers.Db.Reader(StringTable.CachedText1353()).ToString.Trim
                        Try
                            PrimaryNameTextbox.Text = DataHelpers.Db.Reader(StringTable.CachedText1354()).ToString.Trim
                            SecondaryNameTextbox.Text = DataHelpers.Db.Reader(StringTable.CachedText1355()).ToString.Trim
                        Catch ex As Exception

                        End Try

                        ' The trimmed text picks one of three buttons: 1208 selects First, 1209
                        ' selects Third and 1210 selects Second. Any other value unchecks all
                        ' three.
                        Dim choiceText As String = DataHelpers.Db.Reader(StringTable.CachedText1356()).ToString.Trim
                        Select Case choiceText
                            Case StringTable.CachedText1208()
                                FirstRadioButton.Checked = True
                            Case StringTable.CachedText1209()
                                ThirdRadioButton.Checked = True
                            Case StringTable.CachedText1210()
                                SecondRadioButton.Checked = True
                            Case Else
                                FirstRadioButton.Checked = False
                                ThirdRadioButton.Checked = False
                                SecondRadioButton.Checked = False
                        End Select

                        ' The second group works the same way with a fourth value, 1211, which
                        ' selects RadioButton1. An unmatched value unchecks all four buttons.
                        Dim optionText As String = DataHelpers.Db.Reader(StringTable.CachedText1357()).ToString.Trim
                        Select Case optionText
                            Case StringTable.CachedText1208()
                                FourthRadioButton.Checked = True
                            Case StringTable.CachedText1209()
                                SixthRadioButton.Checked = True
                            Case StringTable.CachedText1210()
                                FifthRadioButton.Checked = True
                            Case StringTable.CachedText1211()
                                RadioButton1.Checked = True
                            Case Else
                                FourthRadioButton.Checked = False
                                SixthRadioButton.Checked = False
                                FifthRadioButton.Checked = False
                                RadioButton1.Checked = False
                        End Select
                    Catch ex As Exception

                    End Try

                    Try
                        FirstCheckBox.Checked = IIf(DataHelpers.Db.Reader(StringTable.CachedString702()).ToString.Trim = StringTable.GetString1018(), True, False)
                        ' _currentMode keeps the trimmed column text for use by other members of
                        ' the form.
                        _currentMode = DataHelpers.Db.Reader(StringTable.CachedString714()).ToString.Trim
                    Catch ex As Exception

                    End Try

                    Try
                        ' This box is ticked when the trimmed column differs from
                        ' StringTable.GetText(), and its color follows. While it is ticked,
                        ' FourthButton and TenthButton are disabled. The same column later becomes
                        ' _userName.
                        SecondCheckBox.Checked = IIf(DataHelpers.Db.Reader(StringTable.CachedString717()).ToString.Trim <> StringTable.GetText(), True, False)
                        SecondCheckBox.BackColor = IIf(SecondCheckBox.Checked, Color.Green, Color.AliceBlue)
                        If SecondCheckBox.Checked Then
                            FourthButton.Enabled = False
                            TenthButton.Enabled = False
                        Else
                            FourthButton.Enabled = True
                            TenthButton.Enabled = True
                        End If

                        ' These help boxes are reset so that only positive values pushed below
                        ' show anything.
                        HelpBox05.Text = StringTable.GetText()
                        HelpBox04.Text = StringTable.GetText()
                        HelpBox03.Text = StringTable.GetText()
                        HelpBox02.Text = StringTable.GetText()
                        HelpBox01.Text = StringTable.GetText()
                        SecondHelpBox.Text = StringTable.GetText()
                        HelpBox.Text = StringTable.GetText()

                        Try
                            ' Each comparison runs on the raw reader object. A value of 0 or less
                            ' leaves the box at its reset text. A DBNull throws, which skips that
                            ' box and every later one in this list.
                            If DataHelpers.Db.Reader(StringTable.CachedText1358()) > 0 Then HelpBox05.SetHelpValue(CInt(DataHelpers.Db.Reader(StringTable.CachedText1358())))
                            If DataHelpers.Db.Reader(StringTable.CachedText1359()) > 0 Then HelpBox04.SetHelpValue(CInt(DataHelpers.Db.Reader(StringTable.CachedText1359())))
                            If DataHelpers.Db.Reader(StringTable.CachedText1360()) > 0 Then HelpBox03.SetHelpValue(CInt(DataHelpers.Db.Reader(StringTable.CachedText1360())))
                            If DataHelpers.Db.Reader(StringTable.CachedText1361()) > 0 Then HelpBox02.SetHelpValue(CInt(DataHelpers.Db.Reader(StringTable.CachedText1361())))
                            If DataHelpers.Db.Reader(StringTable.CachedText1362()) > 0 Then HelpBox01.SetHelpValue(CInt(DataHelpers.Db.Reader(StringTable.CachedText1362())))
                            If DataHelpers.Db.Reader(StringTable.CachedText1363()) > 0 Then SecondHelpBox.SetHelpValue(CInt(DataHelpers.Db.Reader(StringTable.CachedText1363())))
                            If DataHelpers.Db.Reader(StringTable.CachedText1364()) > 0 Then HelpBox.SetHelpValue(CInt(DataHelpers.Db.Reader(StringTable.CachedText1364())))
                        Catch ex As Exception

                        End Try

                        Try
                            ' ToString gives an empty string for DBNull, so these text fields only
                            ' stop on a column that is missing from the result.
                            TextBox18.Text = DataHelpers.Db.Reader(StringTable.CachedText1365()).ToString
                            TextBox17.Text = DataHelpers.Db.Reader(StringTable.CachedText1366()).ToString
                            TextBox19.Text = DataHelpers.Db.Reader(StringTable.CachedText1367()).ToString
                            TextBox30.Text = DataHelpers.Db.Reader(StringTable.CachedText1368()).ToString
                            TextBox15.Text = DataHelpers.Db.Reader(StringTable.CachedText1369()).ToString
                            TextBox14.Text = DataHelpers.Db.Reader(StringTable.CachedText1370()).ToString
                            TextBox16.Text = DataHelpers.Db.Reader(StringTable.CachedText1371()).ToString
                            TextBox29.Text = DataHelpers.Db.Reader(StringTable.CachedText1372()).ToString
                            TextBox12.Text = DataHelpers.Db.Reader(StringTable.CachedText1373()).ToString
                            TextBox11.Text = DataHelpers.Db.Reader(StringTable.CachedText1374()).ToString
                            TextBox13.Text = DataHelpers.Db.Reader(StringTable.CachedText1375()).ToString
                            TextBox28.Text = DataHelpers.Db.Reader(StringTable.CachedText1376()).ToString
                            TextBox09.Text = DataHelpers.Db.Reader(StringTable.CachedText1377()).ToString
                            TextBox08.Text = DataHelpers.Db.Reader(StringTable.CachedText1378()).ToString
                            TextBox10.Text = DataHelpers.Db.Reader(StringTable.CachedText1379()).ToString
                            TextBox27.Text = DataHelpers.Db.Reader(StringTable.CachedText1380()).ToString
                            TextBox06.Text = DataHelpers.Db.Reader(StringTable.CachedText1381()).ToString
                            TextBox05.Text = DataHelpers.Db.Reader(StringTable.CachedText1382()).ToString
                            TextBox07.Text = DataHelpers.Db.Reader(StringTable.CachedText1383()).ToString
                            TextBox26.Text = DataHelpers.Db.Reader(StringTable.CachedText1384()).ToString
                            EighthTextBox.Text = DataHelpers.Db.Reader(StringTable.CachedText1385()).ToString
                            SeventhTextBox.Text = DataHelpers.Db.Reader(StringTable.CachedText1386()).ToString
                            NinthTextBox.Text = DataHelpers.Db.Reader(StringTable.CachedText1387()).ToString
                            TextBox25.Text = DataHelpers.Db.Reader(StringTable.CachedText1388()).ToString
                            TextBox04.Text = DataHelpers.Db.Reader(StringTable.CachedText1389()).ToString
                            TextBox03.Text = DataHelpers.Db.Reader(StringTable.GetString801()).ToString
                            SixthTextBox.Text = DataHelpers.Db.Reader(StringTable.CachedText1389()).ToString
                            FourthTextBox.Text = DataHelpers.Db.Reader(StringTable.CachedText1390()).ToString
                            FifthTextBox.Text = DataHelpers.Db.Reader(StringTable.CachedText1391()).ToString
                            TenthTextBox.Text = DataHelpers.Db.Reader(StringTable.CachedText1392()).ToString
                            TextBox02.Text = DataHelpers.Db.Reader(StringTable.CachedText1393()).ToString
                            TextBox01.Text = DataHelpers.Db.Reader(StringTable.CachedText1394()).ToString
                            TextBox24.Text = DataHelpers.Db.Reader(StringTable.CachedText1395()).ToString
                            TextBox23.Text = DataHelpers.Db.Reader(StringTable.CachedText1396()).ToString
                            TextBox22.Text = DataHelpers.Db.Reader(StringTable.CachedText1397()).ToString
                            TextBox21.Text = DataHelpers.Db.Reader(StringTable.CachedText1398()).ToString
                            TextBox20.Text = DataHelpers.Db.Reader(StringTable.CachedText1399()).ToString
                        Catch ex As Exception

                        End Try

                        Try
                            ' These assignments do not go through ToString, so a DBNull column
                            ' throws and the name and address fields after it are left unchanged.
                            FirstNameTextbox.Text = DataHelpers.Db.Reader(StringTable.CachedText1400())
                            CityTextbox.Text = DataHelpers.Db.Reader(StringTable.CachedText1401())
                            ZipTextbox.Text = DataHelpers.Db.Reader(StringTable.CachedText1402())
                            CodeTextbox.Text = DataHelpers.Db.Reader(StringTable.CachedText1403())
                            LastNameTextbox.Text = DataHelpers.Db.Reader(StringTable.CachedText1404())
                            MiddleNameTextbox.Text = DataHelpers.Db.Reader(StringTable.CachedText1405())
                        Catch ex As Exception

                        End Try

                        Try
                            ' Whatever fails in this block, the handler puts ComboBox1 back to
                            ' index 0, even when ComboBox1 was set correctly and the CheckBox1 or
                            ' date step threw afterwards.
                            ComboBox1.SelectedIndex = CInt(DataHelpers.Db.Reader(StringTable.CachedText1406()))
                            ' CheckBox1 is ticked only when the column compares equal to the
                            ' number 1.
                            CheckBox1.Checked = IIf(DataHelpers.Db.Reader(StringTable.GetString798()) = 1, True, False)
                            DateBox1.SetDateInShowFormat(CStr(DataHelpers.Db.Reader(StringTable.CachedText1407())), False)
                        Catch ex As Exception
                            ComboBox1.SelectedIndex = 0
                        End Try

                        ' CInt on empty or non-numeric text throws into the enclosing handler.
                        ' SavedRecordNumber then stays 0 from the reset, and _userName and
                        ' RecordNameLabel are not updated.
                        SavedRecordNumber = CInt(DataHelpers.Db.Reader(StringTable.CachedText1408()).ToString.Trim)
                        _userName = DataHelpers.Db.Reader(StringTable.CachedString717()).ToString.Trim
                        ' RecordNameLabel comes from a separate lookup keyed on the record number
                        ' that was just read.
                        RecordNameLabel.Text = DataHelpers.GetData(DataHelpers.Db.connectionString, StringTable.GetString1150() & CStr(SavedRecordNumber), True)
                    Catch ex As Exception

                    End Try

                End If

            End If


            ' The shared command and reader are released here, before the second phase runs its
            ' own GetData lookups. This point is reached only when every step above either
            ' succeeded or was caught by its own Try.
            DataHelpers.CloseReader(DataHelpers.Db.Command, DataHelpers.Db.Reader, Nothing)

            If DataHelpers.ketnoi_onhang Or DataHelpers.ketnoi_SG Or DataHelpers.ketnoi_BO Then

                ' All indicators are hidden and all related checkboxes cleared, so afterwards only
                ' rights confirmed below are shown or ticked.
                PictureBoxThree.Visible = False
                PictureBoxTwo.Visible = False
                PictureBoxFour.Visible = False
                PictureBoxFive.Visible = False
                PictureBoxSix.Visible = False
                PictureBoxSeven.Visible = False
                PictureBoxOne.Visible = False
                PictureBoxEight.Visible = False

                CheckBoxFifteen.Checked = False
                CheckBoxThirteen.Checked = False
                CheckBoxTwelve.Checked = False
                CheckBoxEleven.Checked = False
                CheckBoxNine.Checked = False
                CheckBoxEight.Checked = False
                CheckBoxSeven.Checked = False
                CheckBoxFourteen.Checked = False

                ' The placeholder text 1201 set here is compared against later: it decides whether
                ' CheckBoxSeventeen is enabled, and with a RunCounter of 2019 the name fields
                ' decide CheckBoxSixteen.
                LabelEleven.Text = StringTable.CachedText1201()
                Label3.Text = StringTable.CachedText1201()
                Label5.Text = StringTable.CachedText1201()
                LabelFourteen.Text = StringTable.CachedText1201()
                CounterLabel.Text = StringTable.GetText()
                ReferenceLabel.Text = StringTable.GetText()

                ' The parentheses mean ketnoi_onhang alone never enters this block. Entry needs
                ' ketnoi_SG or ketnoi_BO together with Choice01 mode.
                If (DataHelpers.ketnoi_SG Or DataHelpers.ketnoi_BO) And Mode = BalanceTools.Choice01 Then
                    ' The three codes are stored in shared TextFormatter fields, so other code
                    ' reading them sees this row's values. The third code is kept without
                    ' trimming.
                    TextFormatter.FirstCode = DataHelpers.GetData(DataHelpers.DataConnection.connectionString, StringTable.CachedText1409() & CStr(CurrentCode), False).ToString.Trim
                    TextFormatter.SecondCode = DataHelpers.GetData(DataHelpers.DataConnection.connectionString, StringTable.CachedText1410() & CStr(CurrentCode), False).ToString.Trim
                    TextFormatter.ThirdCode = DataHelpers.GetData(DataHelpers.DataConnection.connectionString, StringTable.CachedText1411() & CStr(CurrentCode), False)
                    Label3.Text = DataHelpers.GetData(DataHelpers.DataConnection.connectionString, StringTable.CachedText1412() & CStr(CurrentCode), False).ToString.Trim
                    Label5.Text = DataHelpers.GetData(DataHelpers.DataConnection.connectionString, StringTable.CachedText1413() & CStr(CurrentCode), False).ToString.Trim
                    ' Each name field is filled from its label only when the field's trimmed text
                    ' equals StringTable.GetText(), so names read from the record take precedence.
                    PrimaryNameTextbox.Text = IIf(PrimaryNameTextbox.Text.Trim = StringTable.GetText(), Label3.Text, PrimaryNameTextbox.Text)
                    SecondaryNameTextbox.Text = IIf(SecondaryNameTextbox.Text.Trim = StringTable.GetText(), Label5.Text, SecondaryNameTextbox.Text)

                    ' When FirstDb is not open, none of the seven rights are looked up, so their
                    ' indicators stay hidden and LabelEleven keeps the placeholder.
                    If TextFormatter.FirstDb.connectionString.State = ConnectionState.Open Then
                        Dim hasRight1 As Boolean = False
                        Dim hasRight2 As Boolean = False
                        Dim hasRight3 As Boolean = False
                        Dim hasRight4 As Boolean = False
                        Dim hasRight5 As Boolean = False
                        Dim hasRight6 As Boolean = False
                        Dim hasRight7 As Boolean = False

                        If Val(TextFormatter.FirstCode) > 0 Then
                            ' Codes above 10000 are reduced by 10000 before use. "10025" becomes
                            ' "25", while "9000" and "10000" stay as they are.
                            If CDbl(TextFormatter.FirstCode) > 10000 Then TextFormatter.FirstCode = CStr(CDbl(TextFormatter.FirstCode) - 10000)
                            LabelEleven.Text = TextFormatter.FirstCode
                            ' When the status text equals 1416, CounterLabel turns red on white
                            ' and no rights are looked up. Otherwise it is cyan on black and the
                            ' seven rights are queried.
                            Dim statusText As String = DataHelpers.GetData(TextFormatter.FirstDb.connectionString, StringTable.CachedText1414() & TextFormatter.FirstCode & StringTable.GetString1059(), True).ToString
                            CounterLabel.Text = DataHelpers.GetData(TextFormatter.FirstDb.connectionString, StringTable.CachedText1415() & TextFormatter.FirstCode & StringTable.GetString1059(), True).ToString.Trim
                            CounterLabel.BackColor = IIf(statusText <> StringTable.CachedText1416(), Color.Cyan, Color.Red)
                            CounterLabel.ForeColor = IIf(statusText <> StringTable.CachedText1416(), Color.Black, Color.White)

                            Try
                                If statusText <> StringTable.CachedText1416() Then
                                    ' Each right is True only when its lookup text equals
                                    ' GetString1018. If one lookup throws, that right and the ones
                                    ' after it stay False.
                                    hasRight1 = DataHelpers.GetData(TextFormatter.FirstDb.connectionString, StringTable.CachedText1417() & TextFormatter.FirstCode & StringTable.CachedText1418(), True).ToString = StringTable.GetString1018()
                                    hasRight2 = DataHelpers.GetData(TextFormatter.FirstDb.connectionString, StringTable.CachedText1419() & TextFormatter.FirstCode & StringTable.CachedText1418(), True).ToString = StringTable.GetString1018()
                                    hasRight3 = DataHelpers.GetData(TextFormatter.FirstDb.connectionString, StringTable.CachedText1420() & TextFormatter.FirstCode & StringTable.CachedText1418(), True).ToString = StringTable.GetString1018()
                                    hasRight4 = DataHelpers.GetData(TextFormatter.FirstDb.connectionString, StringTable.CachedText1421() & TextFormatter.FirstCode & StringTable.CachedText1418(), True).ToString = StringTable.GetString1018()
                                    hasRight5 = DataHelpers.GetData(TextFormatter.FirstDb.connectionString, StringTable.CachedText1422() & TextFormatter.FirstCode & StringTable.CachedText1418(), True).ToString = StringTable.GetString1018()
                                    hasRight6 = DataHelpers.GetData(TextFormatter.FirstDb.connectionString, StringTable.CachedText1423() & TextFormatter.FirstCode & StringTable.CachedText1418(), True).ToString = StringTable.GetString1018()
                                    hasRight7 = DataHelpers.GetData(TextFormatter.FirstDb.connectionString, StringTable.CachedText1424() & TextFormatter.FirstCode & StringTable.CachedText1418(), True).ToString = StringTable.GetString1018()
                                End If
                            Catch ex As Exception

                            End Try

                            ' Each checkbox is ticked only when its right holds and either of its
                            ' two record flags is set. For example, hasRight1 True with Flag16 set
                            ' ticks CheckBoxFifteen even if CheckBoxSix is clear. Nothing is
                            ' unticked here because all were cleared above.
                            If hasRight1 And (CheckBoxSix.Checked Or Flag16.Checked) Then CheckBoxFifteen.Checked = True
                            If hasRight2 And (CheckBoxFour.Checked Or Flag14.Checked) Then CheckBoxThirteen.Checked = True
                            If hasRight3 And (CheckBoxThree.Checked Or Flag13.Checked) Then CheckBoxTwelve.Checked = True
                            If hasRight4 And (Option9.Checked Or Flag11.Checked) Then CheckBoxEleven.Checked = True
                            If hasRight5 And (Option7.Checked Or Flag9.Checked) Then CheckBoxNine.Checked = True
                            If hasRight6 And (Option6.Checked Or Flag8.Checked) Then CheckBoxEight.Checked = True
                            If hasRight7 And (Flag17.Checked Or Flag7.Checked) Then CheckBoxSeven.Checked = True

                            ' The pictures follow the rights alone, whatever the record flags are.
                            PictureBoxThree.Visible = hasRight1
                            PictureBoxTwo.Visible = hasRight2
                            PictureBoxFour.Visible = hasRight3
                            PictureBoxFive.Visible = hasRight4
                            PictureBoxSix.Visible = hasRight5
                            PictureBoxSeven.Visible = hasRight6
                            PictureBoxOne.Visible = hasRight7

                            Try
                                ' The seven rights are then overwritten with the linked record's
                                ' values. The pictures and checkboxes already set reflect the
                                ' first set of rights, and SixthLabel reflects this second set.
                                linkedId = CInt(DataHelpers.GetData(TextFormatter.FirstDb.connectionString, StringTable.CachedText1425() & TextFormatter.FirstCode & StringTable.CachedText1426(), True))
                                If linkedId > 0 Then
                                    hasRight1 = DataHelpers.GetData(TextFormatter.FirstDb.connectionString, StringTable.CachedText1427() & CStr(linkedId), True).ToString = StringTable.GetString1018()
                                    hasRight2 = DataHelpers.GetData(TextFormatter.FirstDb.connectionString, StringTable.CachedText1428() & CStr(linkedId), True).ToString = StringTable.GetString1018()
                                    hasRight3 = DataHelpers.GetData(TextFormatter.FirstDb.connectionString, StringTable.CachedText1429() & CStr(linkedId), True).ToString = StringTable.GetString1018()
                                    hasRight4 = DataHelpers.GetData(TextFormatter.FirstDb.connectionString, StringTable.CachedText1430() & CStr(linkedId), True).ToString = StringTable.GetString1018()
                                    hasRight5 = DataHelpers.GetData(TextFormatter.FirstDb.connectionString, StringTable.CachedText1431() & CStr(linkedId), True).ToString = StringTable.GetString1018()
                                    hasRight6 = DataHelpers.GetData(TextFormatter.FirstDb.connectionString, StringTable.CachedText1432() & CStr(linkedId), True).ToString = StringTable.GetString1018()
                                    hasRight7 = DataHelpers.GetData(TextFormatter.FirstDb.connectionString, StringTable.CachedText1433() & CStr(linkedId), True).ToString = StringTable.GetString1018()

                                    ' One marker per right is appended in a fixed order, with 1435
                                    ' standing in for any right that is False. With only the first
                                    ' right True, the label gains 1434 followed by six copies of
                                    ' 1435.
                                    If hasRight1 Then
                                        SixthLabel.Text &= StringTable.CachedText1434()
                                    Else
                                        SixthLabel.Text &= StringTable.CachedText1435()
                                    End If
                                    If hasRight2 Then
                                        SixthLabel.Text &= StringTable.CachedText1416()
                                    Else
                                        SixthLabel.Text &= StringTable.CachedText1435()
                                    End If
                                    If hasRight3 Then
                                        SixthLabel.Text &= StringTable.CachedText1436()
                                    Else
                                        SixthLabel.Text &= StringTable.CachedText1435()
                                    End If
                                    If hasRight4 Then
                                        SixthLabel.Text &= StringTable.CachedText1437()
                                    Else
                                        SixthLabel.Text &= StringTable.CachedText1435()
                                    End If
                                    If hasRight5 Then
                                        SixthLabel.Text &= StringTable.CachedText1438()
                                    Else
                                        SixthLabel.Text &= StringTable.CachedText1435()
                                    End If
                                    If hasRight6 Then
                                        SixthLabel.Text &= StringTable.CachedString700()
                                    Else
                                        SixthLabel.Text &= StringTable.CachedText1435()
                                    End If
                                    If hasRight7 Then
                                        SixthLabel.Text &= StringTable.CachedString179()
                                    Else
                                        SixthLabel.Text &= StringTable.CachedText1435()
                                    End If
                                Else
                                    ' With no linked id, the label's whole text is replaced
                                    ' instead of appended to.
                                    SixthLabel.Text = StringTable.CachedText1439()
                                End If
                            Catch ex As Exception

                            End Try
                        End If
                    End If

                    ' The second connection has its own Try so that its failures do not prevent
                    ' the final enabling checks below.
                    Try
                        If TextFormatter.SecondDb.connectionString.State = ConnectionState.Open Then
                            Dim hasRight8 As Boolean = False
                            ' SecondCode is used as it is, without the 10000 adjustment made to
                            ' the first code.
                            If Val(TextFormatter.SecondCode) > 0 Then
                                LabelFourteen.Text = TextFormatter.SecondCode
                                Dim secondStatus As String = DataHelpers.GetData(TextFormatter.SecondDb.connectionString, StringTable.CachedText1414() & TextFormatter.SecondCode & StringTable.GetString1059(), True).ToString
                                ReferenceLabel.Text = DataHelpers.GetData(TextFormatter.SecondDb.connectionString, StringTable.CachedText1415() & TextFormatter.SecondCode & StringTable.GetString1059(), True).ToString.Trim
                                ReferenceLabel.BackColor = IIf(secondStatus <> StringTable.CachedText1416(), Color.YellowGreen, Color.Red)
                                ReferenceLabel.ForeColor = IIf(secondStatus <> StringTable.CachedText1416(), Color.Black, Color.White)
                                ' Only one right is checked on this connection, and only when the
                                ' status differs from 1416. ReferenceLabel turns yellow-green or
                                ' red following the same rule as CounterLabel.
                                If secondStatus <> StringTable.CachedText1416() Then hasRight8 = DataHelpers.GetData(TextFormatter.SecondDb.connectionString, StringTable.CachedText1440() & TextFormatter.SecondCode & StringTable.CachedText1441(), True).ToString = StringTable.GetString1018()
                                If hasRight8 And (CheckBoxFive.Checked Or Flag15.Checked) Then CheckBoxFourteen.Checked = True
                                PictureBoxEight.Visible = hasRight8

                                Try
                                    ' linkedId is reused here. A positive id appends one marker,
                                    ' 1442 or 1435, and when the id is not positive nothing is
                                    ' appended, unlike the first connection.
                                    linkedId = CInt(DataHelpers.GetData(TextFormatter.SecondDb.connectionString, StringTable.CachedText1425() & TextFormatter.SecondCode & StringTable.CachedText1426(), True))
                                    If linkedId > 0 Then
                                        hasRight8 = DataHelpers.GetData(TextFormatter.SecondDb.connectionString, StringTable.CachedText1427() & CStr(linkedId), True).ToString = StringTable.GetString1018()
                                        If hasRight8 Then
                                            SixthLabel.Text &= StringTable.CachedText1442()
                                        Else
                                            SixthLabel.Text &= StringTable.CachedText1435()
                                        End If
                                    End If
                                Catch ex As Exception

                                End Try
                            End If
                        End If
                    Catch ex As Exception

                    End Try
                End If

                ' Only when RunCounter equals 2019 does CheckBoxSixteen's enabled state follow
                ' whether PrimaryNameTextbox still holds the placeholder. Otherwise that box is
                ' left as it was.
                If DataHelpers.RunCounter = 2019 Then
                    If PrimaryNameTextbox.Text = StringTable.CachedText1201() Then
                        CheckBoxSixteen.Enabled = False
                    Else
                        CheckBoxSixteen.Enabled = True
                    End If
                End If

                ' CheckBoxSeventeen is enabled only once LabelEleven has moved off the
                ' placeholder, which needs a positive first code on an open FirstDb.
                If LabelEleven.Text = StringTable.CachedText1201() Then
                    CheckBoxSeventeen.Enabled = False
                Else
                    CheckBoxSeventeen.Enabled = True
                End If

            End If

        Catch ex As Exception
            ' The message comes from the Err object, and the steps after the failing line are
            ' skipped.
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try

        Try
            ' OnFormShown runs after every load, including a failed one, with Nothing for both
            ' arguments, and any error it raises is ignored.
            OnFormShown(Nothing, Nothing)
        Catch ex As Exception
        End Try
    End Sub

End Class
End Namespace
