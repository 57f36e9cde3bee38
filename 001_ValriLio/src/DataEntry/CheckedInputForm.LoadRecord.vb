' Loads one database record into the form's input controls when a grid cell is clicked. The method
' builds a query from the numeric value in the current row's cell of the secondary column and
' reads the first row of the result. It then picks one of four branches by comparing the class
' field FilterText with string-table values. Each branch copies the same source columns into its
' own set of check boxes and text boxes. Two branches also refill the class arrays _defaultValues
' and _initialValues, and one branch tells the main form which record was chosen. The reader is
' handed to DataHelpers.CloseReader afterwards.
Imports System.Data.OleDb
Imports App.Forms
Imports Localization
Imports MessagingToolkit.Barcode


Namespace DataEntry
Partial Public Class CheckedInputForm
    Inherits Form

    ''' <summary>
    ''' The body reads ItemsGrid.CurrentRow and never uses cbx or e, so the record loaded is
    ''' whichever row is current when the event fires, not necessarily the row whose cell was
    ''' clicked. It runs against the shared DbSession connection, which must already be open because
    ''' ExecuteReader throws on a closed OleDb connection.
    ''' </summary>
    Private Sub LoadRecordOnCellClick(ByVal cbx As Object, ByVal e As DataGridViewCellEventArgs)
        ' With no current row, for example an empty grid or one with no selection, the handler
        ' returns before any query runs and the form keeps showing its current values.
        If IsNothing(ItemsGrid.CurrentRow) Then Exit Sub
        Try
            ' Val keeps only the leading numeric part of the cell value before the command text is
            ' built. So "42" and "42 abc" both append 42, and text with no leading digits appends
            ' 0. Cells(name) throws ArgumentException if the grid has no column with the name from
            ' GetSecondaryColumn, and the outer Catch reports it.
            Dim sqlcomm As New OleDbCommand(StringTable.StringEntry10879() & Val(ItemsGrid.CurrentRow.Cells(GetSecondaryColumn.Name).Value), DataHelpers.DbSession.Connection)
            Dim sqlreader As OleDbDataReader = sqlcomm.ExecuteReader
            ' Read moves to the first row only, so if the query returns several rows every row
            ' after the first is ignored. HasRows is tested after Read, but it reports whether the
            ' result has any rows, not where the cursor is. With no rows, no control is touched
            ' and the previous record stays on screen.
            sqlreader.Read()
            If sqlreader.HasRows Then
                ' Any error while reading a column or setting a control lands in the Catch below,
                ' which reports it. Fields set before the failing column show the new record, later ones
                ' still show the previous record, and the close call after End If still runs.
                Try
                    ' The name column is trimmed only here. The comparisons that set the copy
                    ' button and reset button read the same column again without Trim, so they
                    ' match on the stored text exactly, including any surrounding spaces.
                    NameTextbox.Text = sqlreader(StringTable.StringEntry10880()).ToString.Trim()
                    ' The branches are tried in order, and FilterText must equal a string-table
                    ' value exactly to select one. Every branch uses the same scheme: a flag
                    ' column sets a check box, and the column that follows it sets the paired text
                    ' box. Columns that no branch reads are simply left unused.
                    If FilterText = StringTable.PrimaryModeString() Then
                        ' A check box is ticked only when the flag column's text equals
                        ' GetString1018 exactly. Any other text is unticked, and so is a DBNull,
                        ' whose ToString gives an empty string. The flag read through
                        ' GetString3837 pairs with value column StringEntry10889; that pairing
                        ' recurs in every branch below.
                        GetCheckBox19.Checked = IIf(sqlreader(StringTable.StringEntry10881()).ToString = StringTable.GetString1018(), True, False)
                        GetTextBox20.Text = sqlreader(StringTable.StringEntry10882()).ToString
                        GetCheckBox08.Checked = IIf(sqlreader(StringTable.StringEntry10902()).ToString = StringTable.GetString1018(), True, False)
                        GetTextBox09.Text = sqlreader(StringTable.StringEntry10903()).ToString
                        GetCheckBox13.Checked = IIf(sqlreader(StringTable.StringEntry10883()).ToString = StringTable.GetString1018(), True, False)
                        GetTextBox14.Text = sqlreader(StringTable.StringEntry10884()).ToString
                        GetCheckBox18.Checked = IIf(sqlreader(StringTable.StringEntry10885()).ToString = StringTable.GetString1018(), True, False)
                        GetTextBox19.Text = sqlreader(StringTable.StringEntry10886()).ToString
                        GetCheckBox17.Checked = IIf(sqlreader(StringTable.StringEntry10887()).ToString = StringTable.GetString1018(), True, False)
                        GetTextBox18.Text = sqlreader(StringTable.StringEntry10888()).ToString
                        GetCheckBox12.Checked = IIf(sqlreader(StringTable.GetString3837()).ToString = StringTable.GetString1018(), True, False)
                        GetTextBox13.Text = sqlreader(StringTable.StringEntry10889()).ToString
                        GetCheckBox14.Checked = IIf(sqlreader(StringTable.StringEntry10890()).ToString = StringTable.GetString1018(), True, False)
                        GetTextBox15.Text = sqlreader(StringTable.StringEntry10891()).ToString
                        GetCheckBox11.Checked = IIf(sqlreader(StringTable.StringEntry10892()).ToString = StringTable.GetString1018(), True, False)
                        GetTextBox12.Text = sqlreader(StringTable.StringEntry10893()).ToString
                        GetCheckBox15.Checked = IIf(sqlreader(StringTable.StringEntry10894()).ToString = StringTable.GetString1018(), True, False)
                        GetTextBox16.Text = sqlreader(StringTable.StringEntry10895()).ToString
                        GetCheckBox16.Checked = IIf(sqlreader(StringTable.StringEntry10896()).ToString = StringTable.GetString1018(), True, False)
                        GetTextBox17.Text = sqlreader(StringTable.StringEntry10897()).ToString
                        GetCheckBox10.Checked = IIf(sqlreader(StringTable.StringEntry10898()).ToString = StringTable.GetString1018(), True, False)
                        GetTextBox11.Text = sqlreader(StringTable.StringEntry10899()).ToString
                        GetCheckBox09.Checked = IIf(sqlreader(StringTable.StringEntry10900()).ToString = StringTable.GetString1018(), True, False)
                        GetTextBox10.Text = sqlreader(StringTable.StringEntry10901()).ToString
                        GetGroupCheck.Checked = IIf(sqlreader(StringTable.StringEntry10904()).ToString = StringTable.GetString1018(), True, False)
                        GetGroupTextBox.Text = sqlreader(StringTable.StringEntry10905()).ToString
                        GetOpStockCheck.Checked = IIf(sqlreader(StringTable.StringEntry10906()).ToString = StringTable.GetString1018(), True, False)
                        GetOpStockTextBox.Text = sqlreader(StringTable.StringEntry10907()).ToString
                        ' Every branch fills the Retry and Domain text boxes from the same two
                        ' columns, so these two controls always reflect the latest loaded record
                        ' whichever mode is active.
                        RetryTextbox.Text = sqlreader(StringTable.StringEntry10939()).ToString
                        DomainTextbox.Text = sqlreader(StringTable.StringEntry10940()).ToString
                        ' Both outcomes set the copy button's visibility and the reset button's
                        ' enabled state explicitly. Because of that, the state left by a
                        ' previously loaded record never carries over to this one.
                        If sqlreader(StringTable.StringEntry10880()).ToString = StringTable.GetString23660() Then
                            GetCopyDefXlButton.Visible = True
                            ResetButton.Enabled = False
                        Else
                            GetCopyDefXlButton.Visible = False
                            ResetButton.Enabled = True
                        End If
                    ElseIf FilterText = StringTable.CachedString700() Or FilterText = StringTable.CachedText1437() Then
                        GetItemCheckBox2.Checked = IIf(sqlreader(StringTable.StringEntry10881()).ToString = StringTable.GetString1018(), True, False)
                        GetItemTextBox2.Text = sqlreader(StringTable.StringEntry10882()).ToString
                        GetSexdecimalCheckBox.Checked = IIf(sqlreader(StringTable.StringEntry10883()).ToString = StringTable.GetString1018(), True, False)
                        GetSexdecimalTextbox.Text = sqlreader(StringTable.StringEntry10884()).ToString
                        GetItemCheckBox1.Checked = IIf(sqlreader(StringTable.StringEntry10885()).ToString = StringTable.GetString1018(), True, False)
                        GetItemTextBox1.Text = sqlreader(StringTable.StringEntry10886()).ToString
                        GetTrailingCheckBox.Checked = IIf(sqlreader(StringTable.StringEntry10887()).ToString = StringTable.GetString1018(), True, False)
                        GetTrailingTextbox.Text = sqlreader(StringTable.StringEntry10888()).ToString
                        GetQuindecimalCheckBox.Checked = IIf(sqlreader(StringTable.GetString3837()).ToString = StringTable.GetString1018(), True, False)
                        GetQuindecimalTextbox.Text = sqlreader(StringTable.StringEntry10889()).ToString
                        GetSeptendecimalCheckBox.Checked = IIf(sqlreader(StringTable.StringEntry10890()).ToString = StringTable.GetString1018(), True, False)
                        GetSeptendecimalTextbox.Text = sqlreader(StringTable.StringEntry10891()).ToString
                        GetQuattuordecimalCheckBox.Checked = IIf(sqlreader(StringTable.StringEntry10892()).ToString = StringTable.GetString1018(), True, False)
                        GetQuattuordecimalTextbox.Text = sqlreader(StringTable.StringEntry10893()).ToString
                        GetOctodecimalCheckBox.Checked = IIf(sqlreader(StringTable.StringEntry10894()).ToString = StringTable.GetString1018(), True, False)
                        GetOctodecimalTextbox.Text = sqlreader(StringTable.StringEntry10895()).ToString
                        GetNovemdecimalCheckBox.Checked = IIf(sqlreader(StringTable.StringEntry10896()).ToString = StringTable.GetString1018(), True, False)
                        GetNovemdecimalTextbox.Text = sqlreader(StringTable.StringEntry10897()).ToString
                        GetTridecimalCheckBox.Checked = IIf(sqlreader(StringTable.StringEntry10898()).ToString = StringTable.GetString1018(), True, False)
                        GetTridecimalTextbox.Text = sqlreader(StringTable.StringEntry10899()).ToString
                        GetVigesimalCheckBox.Checked = IIf(sqlreader(StringTable.StringEntry10900()).ToString = StringTable.GetString1018(), True, False)
                        GetVigesimalTextbox.Text = sqlreader(StringTable.StringEntry10901()).ToString
                        GetDuodecimalCheckBox.Checked = IIf(sqlreader(StringTable.StringEntry10902()).ToString = StringTable.GetString1018(), True, False)
                        GetDuodecimalTextbox.Text = sqlreader(StringTable.StringEntry10903()).ToString
                        GetNonaryCheckBox.Checked = IIf(sqlreader(StringTable.StringEntry10904()).ToString = StringTable.GetString1018(), True, False)
                        GetNonaryTextbox.Text = sqlreader(StringTable.StringEntry10905()).ToString
                        GetUndecimalCheckBox.Checked = IIf(sqlreader(StringTable.StringEntry10906()).ToString = StringTable.GetString1018(), True, False)
                        GetUndecimalTextbox.Text = sqlreader(StringTable.StringEntry10907()).ToString
                        GetDecimalCheckBox.Checked = IIf(sqlreader(StringTable.StringEntry10908()).ToString = StringTable.GetString1018(), True, False)
                        GetDecimalTextbox.Text = sqlreader(StringTable.StringEntry10909()).ToString
                        GetOctonaryCheckBox.Checked = IIf(sqlreader(StringTable.StringEntry10910()).ToString = StringTable.GetString1018(), True, False)
                        GetOctonaryTextbox.Text = sqlreader(StringTable.StringEntry10911()).ToString
                        GetSeptenaryCheckBox.Checked = IIf(sqlreader(StringTable.StringEntry10912()).ToString = StringTable.GetString1018(), True, False)
                        GetSeptenaryTextbox.Text = sqlreader(StringTable.StringEntry10913()).ToString
                        GetOpenBalCheck.Checked = IIf(sqlreader(StringTable.StringEntry10914()).ToString = StringTable.GetString1018(), True, False)
                        GetOpenBalTextBox.Text = sqlreader(StringTable.StringEntry10915()).ToString
                        RetryTextbox.Text = sqlreader(StringTable.StringEntry10939()).ToString
                        DomainTextbox.Text = sqlreader(StringTable.StringEntry10940()).ToString

                        ' The copy button is shown and reset disabled when the raw name matches
                        ' either of two string-table values; any other name reverses both.
                        If sqlreader(StringTable.StringEntry10880()).ToString = StringTable.GetString23661() Or sqlreader(StringTable.StringEntry10880()).ToString = StringTable.GetString23662() Then
                            GetCopyDefXlButton.Visible = True
                            ResetButton.Enabled = False
                        Else
                            GetCopyDefXlButton.Visible = False
                            ResetButton.Enabled = True
                        End If
                    ElseIf FilterText = StringTable.CachedText6210() Or FilterText = StringTable.StringEntry10868() Then
                        GetCheckBox06.Checked = IIf(sqlreader(StringTable.StringEntry10881()).ToString = StringTable.GetString1018(), True, False)
                        GetTextBox07.Text = sqlreader(StringTable.StringEntry10882()).ToString
                        GetCheckBox07.Checked = IIf(sqlreader(StringTable.StringEntry10885()).ToString = StringTable.GetString1018(), True, False)
                        GetTextBox08.Text = sqlreader(StringTable.StringEntry10886()).ToString
                        GetCheckBox05.Checked = IIf(sqlreader(StringTable.StringEntry10887()).ToString = StringTable.GetString1018(), True, False)
                        GetTextBox06.Text = sqlreader(StringTable.StringEntry10888()).ToString
                        GetItemCheckBox21.Checked = IIf(sqlreader(StringTable.StringEntry10883()).ToString = StringTable.GetString1018(), True, False)
                        GetTextBox01.Text = sqlreader(StringTable.StringEntry10884()).ToString
                        GetCheckBox04.Checked = IIf(sqlreader(StringTable.StringEntry10890()).ToString = StringTable.GetString1018(), True, False)
                        GetTextBox05.Text = sqlreader(StringTable.StringEntry10891()).ToString
                        GetItemCheckBox18.Checked = IIf(sqlreader(StringTable.StringEntry10894()).ToString = StringTable.GetString1018(), True, False)
                        GetItemTextBox18.Text = sqlreader(StringTable.StringEntry10895()).ToString
                        GetItemCheckBox17.Checked = IIf(sqlreader(StringTable.StringEntry10896()).ToString = StringTable.GetString1018(), True, False)
                        GetItemTextBox17.Text = sqlreader(StringTable.StringEntry10897()).ToString
                        GetItemCheckBox19.Checked = IIf(sqlreader(StringTable.StringEntry10898()).ToString = StringTable.GetString1018(), True, False)
                        GetItemTextBox19.Text = sqlreader(StringTable.StringEntry10899()).ToString
                        GetItemCheckBox13.Checked = IIf(sqlreader(StringTable.GetString3837()).ToString = StringTable.GetString1018(), True, False)
                        GetItemTextBox13.Text = sqlreader(StringTable.StringEntry10889()).ToString
                        GetItemCheckBox9.Checked = IIf(sqlreader(StringTable.StringEntry10892()).ToString = StringTable.GetString1018(), True, False)
                        GetItemTextBox9.Text = sqlreader(StringTable.StringEntry10893()).ToString
                        GetItemCheckBox16.Checked = IIf(sqlreader(StringTable.StringEntry10900()).ToString = StringTable.GetString1018(), True, False)
                        GetItemTextBox16.Text = sqlreader(StringTable.StringEntry10901()).ToString
                        GetItemCheckBox10.Checked = IIf(sqlreader(StringTable.StringEntry10902()).ToString = StringTable.GetString1018(), True, False)
                        GetItemTextBox10.Text = sqlreader(StringTable.StringEntry10903()).ToString
                        GetCheckBox02.Checked = IIf(sqlreader(StringTable.StringEntry10904()).ToString = StringTable.GetString1018(), True, False)
                        GetTextBox03.Text = sqlreader(StringTable.StringEntry10905()).ToString
                        GetItemCheckBox20.Checked = IIf(sqlreader(StringTable.StringEntry10906()).ToString = StringTable.GetString1018(), True, False)
                        GetItemTextBox20.Text = sqlreader(StringTable.StringEntry10907()).ToString
                        GetCheckBox01.Checked = IIf(sqlreader(StringTable.StringEntry10908()).ToString = StringTable.GetString1018(), True, False)
                        GetTextBox02.Text = sqlreader(StringTable.StringEntry10909()).ToString
                        GetCheckBox03.Checked = IIf(sqlreader(StringTable.StringEntry10910()).ToString = StringTable.GetString1018(), True, False)
                        GetTextBox04.Text = sqlreader(StringTable.StringEntry10911()).ToString
                        GetItemCheckBox11.Checked = IIf(sqlreader(StringTable.StringEntry10912()).ToString = StringTable.GetString1018(), True, False)
                        GetItemTextBox11.Text = sqlreader(StringTable.StringEntry10913()).ToString
                        GetItemCheckBox12.Checked = IIf(sqlreader(StringTable.StringEntry10914()).ToString = StringTable.GetString1018(), True, False)
                        GetItemTextBox12.Text = sqlreader(StringTable.StringEntry10915()).ToString
                        GetItemCheckBox15.Checked = IIf(sqlreader(StringTable.StringEntry10923()).ToString = StringTable.GetString1018(), True, False)
                        GetItemTextBox15.Text = sqlreader(StringTable.StringEntry10924()).ToString
                        GetItemCheckBox14.Checked = IIf(sqlreader(StringTable.StringEntry10925()).ToString = StringTable.GetString1018(), True, False)
                        GetItemTextBox14.Text = sqlreader(StringTable.StringEntry10926()).ToString
                        GetItemCheckBox8.Checked = IIf(sqlreader(StringTable.StringEntry10927()).ToString = StringTable.GetString1018(), True, False)
                        GetItemTextBox8.Text = sqlreader(StringTable.StringEntry10928()).ToString
                        GetItemCheckBox7.Checked = IIf(sqlreader(StringTable.StringEntry10929()).ToString = StringTable.GetString1018(), True, False)
                        GetItemTextBox7.Text = sqlreader(StringTable.StringEntry10930()).ToString
                        GetItemCheckBox3.Checked = IIf(sqlreader(StringTable.StringEntry10931()).ToString = StringTable.GetString1018(), True, False)
                        GetItemTextBox3.Text = sqlreader(StringTable.StringEntry10932()).ToString
                        GetItemCheckBox6.Checked = IIf(sqlreader(StringTable.StringEntry10933()).ToString = StringTable.GetString1018(), True, False)
                        GetItemTextBox6.Text = sqlreader(StringTable.StringEntry10934()).ToString
                        GetItemCheckBox5.Checked = IIf(sqlreader(StringTable.StringEntry10935()).ToString = StringTable.GetString1018(), True, False)
                        GetItemTextBox5.Text = sqlreader(StringTable.StringEntry10936()).ToString
                        GetItemCheckBox4.Checked = IIf(sqlreader(StringTable.StringEntry10937()).ToString = StringTable.GetString1018(), True, False)
                        GetItemTextBox4.Text = sqlreader(StringTable.StringEntry10938()).ToString
                        RetryTextbox.Text = sqlreader(StringTable.StringEntry10939()).ToString
                        DomainTextbox.Text = sqlreader(StringTable.StringEntry10940()).ToString
                        ' Only indices 1 to 7 are written here, from StringEntry10916 to
                        ' StringEntry10922 in order; index 0 is never set by this method. The
                        ' array needs an upper bound of at least 7. Otherwise the assignment
                        ' throws into the inner Catch after every control in this branch has
                        ' already been filled.
                        _defaultValues(1) = sqlreader(StringTable.StringEntry10916()).ToString
                        _defaultValues(2) = sqlreader(StringTable.StringEntry10917()).ToString
                        _defaultValues(3) = sqlreader(StringTable.StringEntry10918()).ToString
                        _defaultValues(4) = sqlreader(StringTable.StringEntry10919()).ToString
                        _defaultValues(5) = sqlreader(StringTable.StringEntry10920()).ToString
                        _defaultValues(6) = sqlreader(StringTable.StringEntry10921()).ToString
                        _defaultValues(7) = sqlreader(StringTable.StringEntry10922()).ToString
                        ' SelectRecord runs last in the branch, so it is reached only when every
                        ' assignment before it succeeded. CInt throws on a DBNull id and rounds a
                        ' fractional one; 2.5 becomes 2 under banker's rounding. It goes through
                        ' MainForm.GetInstance() rather than a reference held by this form.
                        Global.App.Forms2.MainForm.GetInstance().SelectRecord(CInt(sqlreader(StringTable.IdFieldString())))
                    Else
                        EnableCheckBox.Checked = IIf(sqlreader(StringTable.StringEntry10881()).ToString = StringTable.GetString1018(), True, False)
                        ShowCheckBox.Checked = IIf(sqlreader(StringTable.StringEntry10885()).ToString = StringTable.GetString1018(), True, False)
                        SecureCheckBox.Checked = IIf(sqlreader(StringTable.StringEntry10887()).ToString = StringTable.GetString1018(), True, False)
                        LoggingCheckBox.Checked = IIf(sqlreader(StringTable.StringEntry10883()).ToString = StringTable.GetString1018(), True, False)
                        RememberCheckBox.Checked = IIf(sqlreader(StringTable.GetString3837()).ToString = StringTable.GetString1018(), True, False)
                        AutoConnectCheckBox.Checked = IIf(sqlreader(StringTable.StringEntry10890()).ToString = StringTable.GetString1018(), True, False)
                        GetQuaternaryCheckBox.Checked = IIf(sqlreader(StringTable.StringEntry10892()).ToString = StringTable.GetString1018(), True, False)
                        GetTertiaryCheckBox.Checked = IIf(sqlreader(StringTable.StringEntry10894()).ToString = StringTable.GetString1018(), True, False)
                        GetSecondaryCheckBox.Checked = IIf(sqlreader(StringTable.StringEntry10896()).ToString = StringTable.GetString1018(), True, False)
                        GetPrimaryCheckBox.Checked = IIf(sqlreader(StringTable.StringEntry10898()).ToString = StringTable.GetString1018(), True, False)

                        ' The text boxes are set after all the check boxes in this branch. If a
                        ' text column fails to read, every check box already shows the new record
                        ' while the text boxes keep the old one.
                        PathTextbox.Text = sqlreader(StringTable.StringEntry10882()).ToString
                        HostTextbox.Text = sqlreader(StringTable.StringEntry10886()).ToString
                        PortTextbox.Text = sqlreader(StringTable.StringEntry10888()).ToString
                        UserTextbox.Text = sqlreader(StringTable.StringEntry10884()).ToString
                        PasswordTextbox.Text = sqlreader(StringTable.StringEntry10889()).ToString
                        TimeoutTextbox.Text = sqlreader(StringTable.StringEntry10891()).ToString
                        GetQuaternaryTextbox.Text = sqlreader(StringTable.StringEntry10893()).ToString
                        GetTertiaryTextbox.Text = sqlreader(StringTable.StringEntry10895()).ToString
                        GetSecondaryTextbox.Text = sqlreader(StringTable.StringEntry10897()).ToString
                        GetPrimaryTextbox.Text = sqlreader(StringTable.StringEntry10899()).ToString
                        RetryTextbox.Text = sqlreader(StringTable.StringEntry10939()).ToString
                        DomainTextbox.Text = sqlreader(StringTable.StringEntry10940()).ToString

                        ' This branch fills _defaultValues from the same seven columns as the
                        ' third branch, then fills _initialValues from seven further columns. It
                        ' is the only branch that writes _initialValues, and again index 0 is left
                        ' as it was.
                        _defaultValues(1) = sqlreader(StringTable.StringEntry10916()).ToString
                        _defaultValues(2) = sqlreader(StringTable.StringEntry10917()).ToString
                        _defaultValues(3) = sqlreader(StringTable.StringEntry10918()).ToString
                        _defaultValues(4) = sqlreader(StringTable.StringEntry10919()).ToString
                        _defaultValues(5) = sqlreader(StringTable.StringEntry10920()).ToString
                        _defaultValues(6) = sqlreader(StringTable.StringEntry10921()).ToString
                        _defaultValues(7) = sqlreader(StringTable.StringEntry10922()).ToString
                        _initialValues(1) = sqlreader(StringTable.GetString23663()).ToString
                        _initialValues(2) = sqlreader(StringTable.GetString23664()).ToString
                        _initialValues(3) = sqlreader(StringTable.GetString23665()).ToString
                        _initialValues(4) = sqlreader(StringTable.GetString23666()).ToString
                        _initialValues(5) = sqlreader(StringTable.GetString23667()).ToString
                        _initialValues(6) = sqlreader(StringTable.GetString23668()).ToString
                        _initialValues(7) = sqlreader(StringTable.GetString23669()).ToString
                        ' These two pairs come after the array fills. If an array index is out of
                        ' range, the inner Catch stops the method before these four controls
                        ' receive the new record's values.
                        GetQuinaryCheckBox.Checked = IIf(sqlreader(StringTable.StringEntry10900()).ToString = StringTable.GetString1018(), True, False)
                        GetQuinaryTextbox.Text = sqlreader(StringTable.StringEntry10901()).ToString
                        GetPrimaryToggle.Checked = IIf(sqlreader(StringTable.StringEntry10902()).ToString = StringTable.GetString1018(), True, False)
                        GetSenaryTextbox.Text = sqlreader(StringTable.StringEntry10903()).ToString

                    End If
                Catch ex As Exception
                    ' Only the exception's Message is shown. The message box is modal, so the
                    ' reader stays open while the box is on screen and until the user dismisses
                    ' it.
                    MessageBox.Show(ex.Message)
                End Try
            End If
            ' This line is reached only if ExecuteReader and the filling block finish without an
            ' uncaught error. An error thrown by the command itself goes to the outer Catch, which
            ' reports it, and skips this close call.
            Dim sqlconn As OleDbConnection = Nothing
            ' The connection argument is a fresh local set to Nothing, so CloseReader receives no
            ' connection object here. The shared DbSession connection is not passed to it,
            ' whatever that helper does with the argument.
            DataHelpers.CloseReader(sqlcomm, sqlreader, sqlconn)
        Catch ex As Exception
            ' Besides command and query errors, this Catch also receives a missing grid column, a
            ' failing Read, and any exception thrown by CloseReader itself. In each case the user
            ' sees the message and the handler returns normally, so the grid click event does not
            ' propagate the error.
            MessageBox.Show(ex.Message)
        End Try
    End Sub

End Class
End Namespace
