' Loads one record, picked by the grid's current row, from an OLE DB source into the form's
' controls, then refreshes the grid and the selected row's details. The read goes through the
' command and reader shared on DataHelpers.Db, and the Finally block closes both whether or not
' the read worked. Two key handlers sit alongside it. One starts an edit on Enter and toggles the
' row's select cell on Tab. The other passes any key to DataHelpers.ProcessShortcutKey.
Imports System.Data.OleDb
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports Microsoft.Office
Imports Microsoft.Office.Interop
Imports mySWTOOL.melraRel
Imports Localization
Imports App.Forms
Namespace DataEntry
Partial Public Class DataEntryForm3
    Inherits Form

    ''' <summary>
    ''' LoadRows and LoadSelectedRowDetails run after the Try block, so the grid and details are
    ''' refreshed even when the record could not be read.
    ''' </summary>
    Private Sub LoadSelectedRecord()

        Try
            ' If the grid has no current row, this throws. The outer Catch then shows the message,
            ' and the refresh at the end still runs.
            RecordId = CType(RecordsGrid.CurrentRow.Cells(GridColumnTen.Name).Value, Integer)
            ' The query is a StringTable entry with the id appended as text, so it returns
            ' whatever that statement selects for this one id.
            DataHelpers.Db.Command = New OleDbCommand(StringTable.LazyString21506 & RecordId, DataHelpers.Db.connectionString)
            DataHelpers.Db.Reader = DataHelpers.Db.Command.ExecuteReader
            ' Read is called once, so only the first returned row fills the form. HasRows is true
            ' for any non-empty result, whatever Read returned.
            DataHelpers.Db.Reader.Read()
            If DataHelpers.Db.Reader.HasRows Then
                ' RecordId is replaced by the id column's value from the row itself.
                RecordId = DataHelpers.Db.Reader(StringTable.IdColumnName)
                _selectedId = CType(DataHelpers.Db.Reader(StringTable.CachedString784), Integer)
                DateBox1.Text = SetDateInShowFormat(DataHelpers.Db.Reader(StringTable.Text6784))
                ' The column value is converted to an Integer index. An index outside the combo's
                ' items throws and jumps to the outer Catch, which leaves the later fields
                ' unchanged.
                TypeCombo.SelectedIndex = DataHelpers.Db.Reader(StringTable.CachedText1315)
                DetailBox01.Text = DataHelpers.Db.Reader(StringTable.StringAt6474).ToString
                DateBox2.Text = SetDateInShowFormat(DataHelpers.Db.Reader(StringTable.StringAt7220))
                DetailBox02.Text = DataHelpers.Db.Reader(StringTable.StringAt7221).ToString
                DateBox3.Text = SetDateInShowFormat(DataHelpers.Db.Reader(StringTable.StringAt6539))
                DateBox4.Text = SetDateInShowFormat(DataHelpers.Db.Reader(StringTable.LazyString21464))
                DetailBox03.Text = DataHelpers.Db.Reader(StringTable.CodeColumnName).ToString.Trim
                ' NoteText keeps the trimmed value for later use, and NoteLabel shows the same
                ' text.
                NoteText = DataHelpers.Db.Reader(StringTable.GetStringSlot2642).ToString.Trim
                NoteLabel.Text = NoteText
                DetailBox04.Text = DataHelpers.Db.Reader(StringTable.CachedString767).ToString
                DetailBox05.Text = DataHelpers.Db.Reader(StringTable.Text6791).ToString
                DetailBox06.Text = DataHelpers.Db.Reader(StringTable.CachedString732).ToString
                DetailBox07.Text = DataHelpers.Db.Reader(StringTable.LazyString21507).ToString
                DetailBox08.Text = DataHelpers.Db.Reader(StringTable.ExtraColumn1).ToString
                DetailBox09.Text = DataHelpers.Db.Reader(StringTable.ExtraColumn2).ToString
                DetailBox10.Text = DataHelpers.Db.Reader(StringTable.ExtraColumn3).ToString
                DetailBox11.Text = DataHelpers.Db.Reader(StringTable.GetStringSlot2476).ToString
                DetailBox12.Text = DataHelpers.Db.Reader(StringTable.GetString8640).ToString

                ' Each group of fields has its own empty Catch. A missing column or a failed
                ' conversion stops that group at the failing field, and the groups after it still
                ' load. Fields set before the failure keep their new values.
                Try
                    HelpBox05.SetHelpValue(DataHelpers.Db.Reader(StringTable.LocalizedText7616))
                    HelpBox04.SetHelpValue(DataHelpers.Db.Reader(StringTable.LocalizedText7617))
                    HelpBox03.SetHelpValue(DataHelpers.Db.Reader(StringTable.LocalizedText7618))
                    HelpBox02.SetHelpValue(DataHelpers.Db.Reader(StringTable.LocalizedText7619))
                    HelpBox01.SetHelpValue(DataHelpers.Db.Reader(StringTable.LocalizedText7620))
                    EditBox03.Text = DataHelpers.Db.Reader(StringTable.LocalizedText7621)
                    EditBox02.Text = DataHelpers.Db.Reader(StringTable.LocalizedText7622)
                    ValueBox1.Text = DataHelpers.Db.Reader(StringTable.LocalizedText7623)
                    ValueBox2.Text = DataHelpers.Db.Reader(StringTable.LocalizedText7624)
                    ValueBox3.Text = DataHelpers.Db.Reader(StringTable.LocalizedText7625)
                    EditBox23.Text = DataHelpers.Db.Reader(StringTable.LocalizedText7626)
                    EditBox22.Text = DataHelpers.Db.Reader(StringTable.LocalizedText7627)
                    EditBox21.Text = DataHelpers.Db.Reader(StringTable.LocalizedText7628)
                    EditBox20.Text = DataHelpers.Db.Reader(StringTable.LocalizedText7629)
                    EditBox19.Text = DataHelpers.Db.Reader(StringTable.LocalizedText7630)
                    ' With Object operands, + adds numbers and joins strings, so the result
                    ' depends on the column types. Values 2 and 3 give 5 when they are numeric and
                    ' 23 when they are text.
                    EditBox24.Text = DataHelpers.Db.Reader(StringTable.LocalizedText7626) + DataHelpers.Db.Reader(StringTable.LocalizedText7627) + DataHelpers.Db.Reader(StringTable.LocalizedText7628) + DataHelpers.Db.Reader(StringTable.LocalizedText7629) + DataHelpers.Db.Reader(StringTable.LocalizedText7630)
                    EditBox16.Text = DataHelpers.Db.Reader(StringTable.LocalizedText7631)
                    EditBox13.Text = DataHelpers.Db.Reader(StringTable.LocalizedText7632)
                    EditBox10.Text = DataHelpers.Db.Reader(StringTable.LocalizedText7633)
                    EditBox07.Text = DataHelpers.Db.Reader(StringTable.LocalizedText7634)
                    EditBox04.Text = DataHelpers.Db.Reader(StringTable.LocalizedText7635)
                    EditBox18.Text = DataHelpers.Db.Reader(StringTable.LocalizedText7636)
                    EditBox15.Text = DataHelpers.Db.Reader(StringTable.LocalizedText7637)
                    EditBox12.Text = DataHelpers.Db.Reader(StringTable.LocalizedText7638)
                    EditBox09.Text = DataHelpers.Db.Reader(StringTable.LocalizedText7639)
                    EditBox06.Text = DataHelpers.Db.Reader(StringTable.LocalizedText7640)
                    EditBox17.Text = DataHelpers.Db.Reader(StringTable.LocalizedText7641)
                    EditBox14.Text = DataHelpers.Db.Reader(StringTable.LocalizedText7642)
                    EditBox11.Text = DataHelpers.Db.Reader(StringTable.LocalizedText7643)
                    EditBox08.Text = DataHelpers.Db.Reader(StringTable.LocalizedText7644)
                    EditBox05.Text = DataHelpers.Db.Reader(StringTable.LocalizedText7645)
                    ' These indices come straight from the columns, so each value must lie within
                    ' its combo's item range, or the rest of this group is skipped.
                    ChoiceCombo1.SelectedIndex = DataHelpers.Db.Reader(StringTable.LocalizedText7650)
                    ChoiceCombo2.SelectedIndex = DataHelpers.Db.Reader(StringTable.LocalizedText7651)
                    ChoiceCombo3.SelectedIndex = DataHelpers.Db.Reader(StringTable.LocalizedText7652)
                    ChoiceCombo4.SelectedIndex = DataHelpers.Db.Reader(StringTable.LocalizedText7653)
                    ChoiceCombo5.SelectedIndex = DataHelpers.Db.Reader(StringTable.LocalizedText7654)
                Catch

                End Try

                Try
                    TextboxThree.Text = DataHelpers.Db.Reader(StringTable.LazyString21508).ToString
                    TextboxTwo.Text = DataHelpers.Db.Reader(StringTable.GetText15605).ToString
                    TextboxOne.Text = DataHelpers.Db.Reader(StringTable.LazyString21509).ToString
                Catch

                End Try
                Try
                    TextboxEight.Text = DataHelpers.Db.Reader(StringTable.StringAt6439).ToString.Trim
                    TextboxSeven.Text = DataHelpers.Db.Reader(StringTable.LocalizedText7613).ToString.Trim
                    TextboxTen.Text = DataHelpers.Db.Reader(StringTable.StringAt20475).ToString.Trim
                    ComboThree.Text = DataHelpers.Db.Reader(StringTable.StringAt20476).ToString.Trim
                    TextboxEleven.Text = DataHelpers.Db.Reader(StringTable.StringAt20477).ToString.Trim
                    ComboFour.Text = DataHelpers.Db.Reader(StringTable.StringAt20478).ToString.Trim
                    ComboFive.Text = DataHelpers.Db.Reader(StringTable.Text15946).ToString.Trim
                    TextboxNine.Text = DataHelpers.Db.Reader(StringTable.Text15933).ToString.Trim
                    ComboTwo.Text = DataHelpers.Db.Reader(StringTable.CachedString5494).ToString.Trim
                    TextboxSix.Text = DataHelpers.Db.Reader(StringTable.StringAt20479).ToString.Trim
                    ' The box is checked only when the trimmed column text exactly equals
                    ' StringTable.GetString1018. Any other value, including an empty one, leaves
                    ' it unchecked.
                    OptionCheck1.Checked = IIf(DataHelpers.Db.Reader(StringTable.StringAt20480).ToString.Trim = StringTable.GetString1018, True, False)
                Catch

                End Try
                ' This line sits outside any inner Try. A failure here goes to the outer Catch and
                ' skips the mode-dependent block below.
                InputBox1.Text = DataHelpers.Db.Reader(StringTable.LazyString21510).ToString.Trim
                ' In add mode, OptionCheck2 shows whether the column stored in _selectedId is 0.
                ' InputBox14 and InputBox15 repeat the code and note values shown in DetailBox03
                ' and NoteText. In every other mode the box is cleared.
                If CurrentMode = AddModeValue Then
                    OptionCheck2.Checked = IIf(DataHelpers.Db.Reader(StringTable.CachedString784) = 0, True, False)
                    InputBox14.Text = DataHelpers.Db.Reader(StringTable.CodeColumnName).ToString.Trim
                    InputBox15.Text = DataHelpers.Db.Reader(StringTable.GetStringSlot2642).ToString.Trim

                Else
                    OptionCheck2.Checked = False
                End If

            End If
        Catch ex As Exception
            ' Err holds the exception caught here. Its description becomes the message, and its
            ' source becomes the title of a critical message box.
            MsgBox(Err.Description, MsgBoxStyle.Critical,
                  Err.Source)
        Finally
            ' The shared command and reader are passed for closing, with Nothing for the third
            ' argument. This runs on success, on failure, and when no row came back.
            DataHelpers.CloseDbObjects(DataHelpers.Db.Command, DataHelpers.Db.Reader, Nothing)
        End Try
        ' The grid reload comes before the details load, so the details are taken from the
        ' refreshed grid.
        LoadRows()
        LoadSelectedRowDetails()
    End Sub


   
    ''' <summary>
    ''' Does nothing while the grid is empty. Enter is marked handled and forwarded to BeginEdit2
    ''' only while EditButton is enabled. Otherwise it falls through to normal handling.
    ''' </summary>
    Private Sub HandleKeyDown(ByVal da As System.Object, ByVal db As System.Windows.Forms.KeyEventArgs)
        If RecordsGrid.Rows.Count > 0 Then
            If db.KeyCode = Keys.Enter Then
                If Me.EditButton.Enabled Then
                    db.Handled = True
                    Me.BeginEdit2(da, db)
                End If

            ElseIf db.KeyCode = Keys.Tab Then
                ' Tab flips the current row's select cell, and is marked handled so the grid does
                ' not also act on the key.
                RecordsGrid.CurrentRow.Cells(Me.SelectColumn.Name).Value = Not RecordsGrid.CurrentRow.Cells(Me.SelectColumn.Name).Value
                db.Handled = True
            End If
        End If
    End Sub

  
    ''' <summary>
    ''' Only the sender and the key code are forwarded, so the modifier flags in the event arguments
    ''' are not passed on.
    ''' </summary>
    Private Sub ForwardKeyDown(ByVal da As System.Object, ByVal db As System.Windows.Forms.KeyEventArgs)
        DataHelpers.ProcessShortcutKey(da, db.KeyCode)
    End Sub
End Class
End Namespace
