' Loads, edits and saves one record per unit and year, and imports rows from the Accessor source
' into the ConnectionHolder3 store. On load, the form looks up an id for CurrentYear and UnitId
' and a period id for RunCounter, and creates whichever is missing. Each new id comes from
' GetNextId and is confirmed afterwards with CommitNextId under the same key. LoadRecord fills the
' detail panel and keeps _currentStep, which every statement in SaveReservation appends as its
' last value. GoBackOrClose closes the topmost visible panel in a fixed order, and closes the form
' only when no panel is open.
Imports App.Forms
Imports App.Forms.DataHelpers
Imports App.Forms.DateHelper
Imports Localization

Namespace App
Partial Public Class MainForm4
    Inherits Form

    ''' <summary>
    ''' Shows the main form's menu bar again and opens its data menu. It then selects
    ''' PrimaryMenuItem when ViewMode is 1, and SecondaryMenuItem for any other value.
    ''' </summary>
    Private Sub HandleFormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        My.Forms.MainForm.MenuBar.Visible = True
        My.Forms.MainForm.DataMenu.ShowDropDown()
        If ViewMode = 1 Then
            My.Forms.MainForm.PrimaryMenuItem.Select()
        Else
            My.Forms.MainForm.SecondaryMenuItem.Select()
        End If
    End Sub

    Private Sub HandleKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Alt+F4 is marked handled and sent to GoBackOrClose, the same route as Escape and F6
        ' below.
        If e.Alt And e.KeyCode = Keys.F4 Then
            e.Handled = True
            GoBackOrClose(sender, e)
        End If

        Select Case e.KeyCode
            Case Keys.Escape, Keys.F6
                e.Handled = True
                GoBackOrClose(sender, e)
            Case Keys.F10
                ' F10 saves and backs out only while DetailPanel is showing; otherwise this
                ' handler does nothing with it.
                If DetailPanel.Visible Then SaveAndGoBack(sender, e)
        End Select
    End Sub

    Private Sub InitializeForm(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ArrangeChildForm(Me, -1, -1, -1, True)
        Try
            ' Val turns a non-numeric result into 0, so a zero here means no id exists yet for
            ' CurrentYear and UnitId, and one is built from the source row.
            Dim recordId As Integer = CInt(Val(GetScalar(ConnectionHolder3.Connection, StringTable.GetString13373() & CurrentYear & StringTable.GetString13154() & UnitId, True)))
            If recordId = 0 Then
                Accessor.Command = New OleDb.OleDbCommand(StringTable.GetString13374() & UnitId, Accessor.Connection)
                Accessor.Reader = Accessor.Command.ExecuteReader
                Accessor.Reader.Read()
                ' A new id is drawn only when the source has a row for UnitId; with no source row
                ' nothing is inserted.
                If Accessor.Reader.HasRows Then
                    ' The id comes from GetNextId under the same key later passed to CommitNextId,
                    ' so these two calls must stay paired.
                    recordId = GetNextId(ConnectionHolder3.Connection, StringTable.GetString13375(), -1)
                    ' Text copied from the source has its single quotes doubled before it is
                    ' concatenated into the statement.
                    ExecuteNonQuery(ConnectionHolder3.Connection, StringTable.GetString13376() & recordId & StringTable.GetString1076() & CurrentYear & StringTable.GetString1076() & Replace(Accessor.Reader(StringTable.GetSourceKey()).ToString, "'", "''") & StringTable.GetCloseText(), True, True, StringTable.EmptyText())
                    Try
                        ' Copying the descriptive fields sits in its own Try, so a failure here
                        ' leaves the inserted row in place and still reaches CommitNextId.
                        ExecuteNonQuery(ConnectionHolder3.Connection, StringTable.GetString13377() & Replace(Accessor.Reader(StringTable.GetSourceName()).ToString, "'", "''") & StringTable.GetString13378() & Replace(Accessor.Reader(StringTable.StringAt6685()).ToString, "'", "''") & StringTable.GetString13379() & Replace(Accessor.Reader(StringTable.GetString13380()).ToString, "'", "''") & StringTable.GetText3712() & recordId, True, True, StringTable.EmptyText())

                        ' A nonzero reference value in the source row triggers a second lookup on
                        ' the Accessor connection, and the text found is written to the row keyed
                        ' by recordId.
                        If Accessor.Reader(StringTable.CachedText6226()) <> 0 Then
                            Dim lookupValue As String
                            lookupValue = CStr(GetScalar(Accessor.Connection, StringTable.GetString13381() & Accessor.Reader(StringTable.CachedText6226()), True))
                            ExecuteNonQuery(ConnectionHolder3.Connection, StringTable.GetString13382() & Replace(lookupValue, "'", "''") & StringTable.GetText3712() & recordId, True, True, StringTable.EmptyText())
                        End If
                    Catch
                    End Try
                    CommitNextId(ConnectionHolder3.Connection, StringTable.GetString13375(), StringTable.EmptyText())
                End If
                ' The reader is closed inside the zero-id branch, the only branch that opens it.
                CloseReader(Accessor.Command, Accessor.Reader, Nothing)
            End If

        Catch
        End Try

        Try
            ' This block repeats the check-then-create pattern for the row keyed by RunCounter and
            ' UnitId. It has its own Try, so it still runs when the first block fails.
            Dim periodId As Integer = CInt(Val(GetScalar(ConnectionHolder3.Connection, StringTable.GetString13153() & RunCounter & StringTable.GetString13154() & UnitId, True)))
            If periodId = 0 Then
                periodId = GetNextId(ConnectionHolder3.Connection, StringTable.GetString13155(), -1)
                ExecuteNonQuery(ConnectionHolder3.Connection, StringTable.GetString13156() & periodId & StringTable.GetString1076() & RunCounter & StringTable.GetString1076() & UnitId & StringTable.GetCloseText(), True, True, StringTable.EmptyText())
                CommitNextId(ConnectionHolder3.Connection, StringTable.GetString13155(), StringTable.EmptyText())
            End If
        Catch
        End Try

        ' OutputFolder sits under DataPath and is created when missing; an error while creating it
        ' does not stop the load.
        OutputFolder = DataPath & StringTable.GetString13383()
        Try
            If Not My.Computer.FileSystem.DirectoryExists(OutputFolder) Then My.Computer.FileSystem.CreateDirectory(OutputFolder)
        Catch
        End Try

        Try
            ' Because + binds tighter than &, the next-year part is computed before joining. For
            ' CurrentYear 2024, Mid gives "24" and 24 + 1 = 25, so the text is 2024, the
            ' separator, then 25. For 2008 the tail is 9, with no leading zero.
            ComboBoxField53.Text = CurrentYear & StringTable.CachedText1480() & Val(Mid(CurrentYear, 3, 2)) + 1
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Opens the detail panel with the row for CurrentYear and UnitId. When no row matches, the
    ''' controls keep whatever they already held, but the panel still opens.
    ''' </summary>
    Public Sub LoadRecord()
        CenterPanel(Me, DetailPanel)

        ConnectionHolder3.Command = New OleDb.OleDbCommand(StringTable.GetString13384() & CurrentYear & StringTable.GetString13154() & UnitId & StringTable.EmptyText(), ConnectionHolder3.Connection)
        ConnectionHolder3.Reader = ConnectionHolder3.Command.ExecuteReader
        ConnectionHolder3.Reader.Read()

        If ConnectionHolder3.Reader.HasRows Then
            ' Stored numbers become SelectedIndex directly, so the order of the combo items must
            ' match the saved codes.
            TypeComboBox.SelectedIndex = CInt(Val(ConnectionHolder3.Reader(StringTable.GetString13385()).ToString))
            CType(StartDateBox, MaskedTextBox).Text = FormatDate(CDate(ConnectionHolder3.Reader(StringTable.GetString13386()).ToString), True)
            FirstOptionComboBox.SelectedIndex = CInt(Val(ConnectionHolder3.Reader(StringTable.GetString13387()).ToString))
            SecondOptionComboBox.SelectedIndex = CInt(Val(ConnectionHolder3.Reader(StringTable.GetString13388()).ToString))
            CType(SecondDateBox, MaskedTextBox).Text = FormatDate(CDate(ConnectionHolder3.Reader(StringTable.GetString13389()).ToString), True)
            CType(ReferenceTextBox, TextBox).Text = ConnectionHolder3.Reader(StringTable.GetString13390()).ToString
            CType(ThirdDateBox, MaskedTextBox).Text = FormatDate(CDate(ConnectionHolder3.Reader(StringTable.GetString13391()).ToString), True)
            CType(NumberTextBox, TextBox).Text = ConnectionHolder3.Reader(StringTable.GetString13392()).ToString

            ' _currentStep is set only when a row is found. Unlike the fields around it, it uses
            ' CInt without Val, so the column must hold a number.
            _currentStep = CInt(ConnectionHolder3.Reader(StringTable.GetText3704()).ToString)

            NotesTextBox.Text = ConnectionHolder3.Reader(StringTable.GetString13393()).ToString
            StatusComboBox.SelectedIndex = CInt(Val(ConnectionHolder3.Reader(StringTable.GetString13394()).ToString))

            ' Remarks are read inside their own Try, so a failure there does not stop the rest of
            ' the load.
            Try
                CType(RemarksTextBox, TextBox).Text = ConnectionHolder3.Reader(StringTable.GetString13395()).ToString.Trim
            Catch
            End Try

            ' These compact date columns overwrite the dates set above. If one conversion fails,
            ' the boxes already assigned in this block keep their new text and the rest keep the
            ' earlier text.
            Try
                CType(StartDateBox, MaskedTextBox).Text = YyyyMmDdToDisplay(CStr(ConnectionHolder3.Reader(StringTable.GetString13396())))
                CType(SecondDateBox, MaskedTextBox).Text = YyyyMmDdToDisplay(CStr(ConnectionHolder3.Reader(StringTable.GetString13397())))
                CType(ThirdDateBox, MaskedTextBox).Text = YyyyMmDdToDisplay(CStr(ConnectionHolder3.Reader(StringTable.GetString13398())))
            Catch
            End Try

        End If

        ' The reader is closed whether or not a row was found, before the panel is shown.
        CloseReader(ConnectionHolder3.Command, ConnectionHolder3.Reader, Nothing)
        DetailPanel.Visible = True
        DetailPanel.BringToFront()

        TypeComboBox.Focus()
    End Sub

    ''' <summary>
    ''' Backs out after the save whether or not it succeeded; SaveReservation shows its own error
    ''' message.
    ''' </summary>
    Private Sub SaveAndGoBack(ByVal sender As Object, ByVal e As System.EventArgs)
        SaveReservation()
        GoBackOrClose(sender, e)
    End Sub

    ''' <summary>
    ''' Writes the panel back in six statements, each ending with _currentStep. An exception stops
    ''' the remaining statements and shows Err.Description, and the function returns True either
    ''' way.
    ''' </summary>
    Private Function SaveReservation() As Boolean
        Try
            Dim edit As String = StringTable.EmptyText()
            ' Dates go through ParseToDateString, and the free-text fields have their single
            ' quotes doubled.
            edit = StringTable.GetString13399() & TypeComboBox.SelectedIndex & StringTable.GetString13400() & ParseToDateString(CType(StartDateBox, MaskedTextBox).Text) & StringTable.GetString13401() & FirstOptionComboBox.SelectedIndex _
            & StringTable.GetString13402() & SecondOptionComboBox.SelectedIndex & StringTable.GetString13403() & ParseToDateString(CType(SecondDateBox, MaskedTextBox).Text) & StringTable.GetString13404() & Replace(CType(ReferenceTextBox, TextBox).Text, "'", "''") _
            & StringTable.GetString13405() & ParseToDateString(CType(ThirdDateBox, MaskedTextBox).Text) & StringTable.GetString13406() & Replace(CType(NumberTextBox, TextBox).Text, "'", "''") & StringTable.GetString13407() & _currentStep & StringTable.EmptyText()
            ExecuteNonQuery(ConnectionHolder3.Connection, edit, True, True, StringTable.EmptyText())

            ExecuteNonQuery(ConnectionHolder3.Connection, StringTable.GetString13408() & StatusComboBox.SelectedIndex & StringTable.GetText3677() & _currentStep, True, True, StringTable.EmptyText())

            ' Dates that IsBlankDateValue rejects are written as empty text. Each option combo is
            ' written as one of two fixed texts, depending on whether index 0 is selected, and
            ' type and status are written as their displayed text.
            ExecuteNonQuery(ConnectionHolder3.Connection, StringTable.GetString13409() & IIf(IsBlankDateValue(CType(StartDateBox, MaskedTextBox).Text), StringTable.EmptyText(), Replace(CType(StartDateBox, MaskedTextBox).Text, "'", "''")) _
            & StringTable.GetString13410() & IIf(IsBlankDateValue(CType(SecondDateBox, MaskedTextBox).Text), StringTable.EmptyText(), Replace(CType(SecondDateBox, MaskedTextBox).Text, "'", "''")) _
            & StringTable.GetString13411() & IIf(IsBlankDateValue(CType(ThirdDateBox, MaskedTextBox).Text), StringTable.EmptyText(), Replace(CType(ThirdDateBox, MaskedTextBox).Text, "'", "''")) _
            & StringTable.GetString13412() & Replace(TypeComboBox.Text, "'", "''") & StringTable.GetString13413() & Replace(StatusComboBox.Text, "'", "''") _
            & StringTable.GetString13414() & IIf(FirstOptionComboBox.SelectedIndex = 0, StringTable.LazyString2147(), StringTable.CachedText1438()) _
            & StringTable.GetString13415() & IIf(SecondOptionComboBox.SelectedIndex = 0, StringTable.CachedText1434(), StringTable.CachedText1210()) _
            & StringTable.GetString13407() & _currentStep, False, True, StringTable.EmptyText())

            ExecuteNonQuery(ConnectionHolder3.Connection, StringTable.GetString13416() & Replace(CType(RemarksTextBox, TextBox).Text, "'", "''") & StringTable.GetString13407() & _currentStep, False, True, StringTable.EmptyText())

            ' A further form of the same three dates, produced by ToCompactDate.
            ExecuteNonQuery(ConnectionHolder3.Connection, StringTable.GetString13417() & Replace(CStr(ToCompactDate(CType(StartDateBox, MaskedTextBox).Text)), "'", "''") & StringTable.GetString13418() & Replace(CStr(ToCompactDate(CType(SecondDateBox, MaskedTextBox).Text)), "'", "''") _
            & StringTable.GetString13419() & Replace(CStr(ToCompactDate(CType(ThirdDateBox, MaskedTextBox).Text)), "'", "''") & StringTable.GetString13407() & _currentStep, False, True, StringTable.EmptyText())

            ExecuteNonQuery(ConnectionHolder3.Connection, StringTable.GetString13420() & Replace(NotesTextBox.Text, "'", "''") & StringTable.GetString13421() & _currentStep, True, True, StringTable.EmptyText())

        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Index -1 (no selection) counts as "not 0", so an empty first option also enables
    ''' DependentField.
    ''' </summary>
    Private Sub UpdateDependentControls(ByVal sender As Object, ByVal e As EventArgs)
        If FirstOptionComboBox.SelectedIndex = 0 Then
            DependentField.Enabled = False
        Else
            DependentField.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Only the key code is forwarded to ProcessKey.
    ''' </summary>
    Private Sub LogKeyStroke(sender As Object, e As KeyEventArgs)
        ProcessKey(sender, e.KeyCode)
    End Sub

    ''' <summary>
    ''' Closes one layer per call, checking Panel16, the two overlays, ListPanel, then DetailPanel.
    ''' Closing either of the last two also re-enables ComboBoxField53 and ButtonField52 and puts
    ''' focus back on the combo.
    ''' </summary>
    Private Sub GoBackOrClose(ByVal sender As Object, ByVal e As System.EventArgs)

        If Panel16.Visible Then
            Panel16.SendToBack()
            Panel16.Visible = False
        ElseIf OverlayPanel1.Visible Then
            OverlayPanel1.SendToBack()
            OverlayPanel1.Visible = False
        ElseIf OverlayPanel2.Visible Then
            OverlayPanel2.SendToBack()
            OverlayPanel2.Visible = False
        ElseIf ListPanel.Visible Then
            ListPanel.SendToBack()
            ListPanel.Visible = False
            ComboBoxField53.Enabled = True
            ButtonField52.Enabled = True
            ComboBoxField53.Focus()
        ElseIf DetailPanel.Visible Then
            DetailPanel.SendToBack()
            DetailPanel.Visible = False
            ComboBoxField53.Enabled = True
            ButtonField52.Enabled = True
            ComboBoxField53.Focus()

        Else
            Close()
        End If

    End Sub

    ''' <summary>
    ''' Only type index 3 enables the four controls. Any other index first clears SecondDateBox and
    ''' ReferenceTextBox, so SaveReservation writes them empty instead of keeping their old text.
    ''' </summary>
    Private Sub ToggleDetailFields(ByVal sender As Object, ByVal e As EventArgs)
        Dim pihak As Boolean = False
        If TypeComboBox.SelectedIndex = 3 Then
            pihak = True
        Else
            CType(SecondDateBox, TextBoxBase).Clear()
            CType(ReferenceTextBox, TextBoxBase).Clear()
        End If

        FirstOptionComboBox.Enabled = pihak
        SecondOptionComboBox.Enabled = pihak
        CType(SecondDateBox, Control).Enabled = pihak
        CType(ReferenceTextBox, Control).Enabled = pihak
    End Sub

    ''' <summary>
    ''' For each source row selected by msk, finds the local id by the source key or creates one,
    ''' then copies the same descriptive fields that InitializeForm copies. ProgressForm advances
    ''' once per row and is closed at the end.
    ''' </summary>
    Public Sub ImportRecords(Optional ByVal msk As Integer = 0)
        Dim maxruang As Integer
        Try
            Accessor.Command = New OleDb.OleDbCommand(StringTable.GetString13374() & msk, Accessor.Connection)
            Accessor.Reader = Accessor.Command.ExecuteReader

            maxruang = 0
            Do While Accessor.Reader.Read

                My.Forms.ProgressForm.Advance()

                ' A second reader, on ConnectionHolder3, is opened for each source row and closed
                ' at the end of that iteration.
                ConnectionHolder3.Command = New OleDb.OleDbCommand(StringTable.GetString13422() & Replace(Accessor.Reader(StringTable.GetSourceKey()).ToString, "'", "''") & StringTable.EmptyText(), ConnectionHolder3.Connection)
                ConnectionHolder3.Reader = ConnectionHolder3.Command.ExecuteReader()
                ConnectionHolder3.Reader.Read()

                If Not ConnectionHolder3.Reader.HasRows Then
                    ' New source keys take ids from GetNextId; a single CommitNextId after the
                    ' loop covers all of them.
                    maxruang = GetNextId(ConnectionHolder3.Connection, StringTable.GetString13375(), -1)
                    ExecuteNonQuery(ConnectionHolder3.Connection, StringTable.GetString13423() & maxruang & StringTable.GetString1076() & Replace(Accessor.Reader(StringTable.GetSourceKey()).ToString, "'", "''") & StringTable.GetCloseText(), True, True, StringTable.EmptyText())
                Else
                    ' For an existing key, the stored id is fetched, and a non-numeric result
                    ' becomes 0 through Val.
                    maxruang = CInt(Val(GetScalar(ConnectionHolder3.Connection, StringTable.GetString13424() & Replace(Accessor.Reader(StringTable.GetSourceKey()).ToString, "'", "''"), True)))

                End If

                ' The copy runs inside its own Try for each row, so a failing row does not end the
                ' loop.
                Try
                    ExecuteNonQuery(ConnectionHolder3.Connection, StringTable.GetString13377() & Replace(Accessor.Reader(StringTable.GetSourceName()).ToString, "'", "''") & StringTable.GetString13378() & Replace(Accessor.Reader(StringTable.StringAt6685()).ToString, "'", "''") & StringTable.GetString13379() & Replace(Accessor.Reader(StringTable.GetString13380()).ToString, "'", "''") & StringTable.GetText3712() & maxruang, True, True, StringTable.EmptyText())

                    Dim nma As String
                    If Accessor.Reader(StringTable.CachedText6226()) <> 0 Then
                        nma = CStr(GetScalar(Accessor.Connection, StringTable.GetString13381() & Accessor.Reader(StringTable.CachedText6226()), True))
                        ExecuteNonQuery(ConnectionHolder3.Connection, StringTable.GetString13382() & Replace(nma, "'", "''") & StringTable.GetText3712() & maxruang, True, True, StringTable.EmptyText())
                    End If
                Catch
                End Try


                CloseReader(ConnectionHolder3.Command, ConnectionHolder3.Reader, Nothing)
            Loop
        Catch
        End Try
        ' This runs after the loop, including when the outer Try ended it early.
        My.Forms.ProgressForm.Close()

        CloseReader(Accessor.Command, Accessor.Reader, Nothing)
        ' CommitNextId runs even when no new id was drawn during the loop.
        CommitNextId(ConnectionHolder3.Connection, StringTable.GetString13375(), StringTable.EmptyText())

    End Sub


    Private Sub OnRefreshClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Runs the import with msk set to 0.
        ImportRecords(0)
    End Sub

    ''' <summary>
    ''' Adds a fixed text to tgm for each checked option in a set order. CheckBoxField45's text is
    ''' added only while CheckBoxField47 is unchecked, so the two never both appear.
    ''' </summary>
    Private Sub SaveOptions(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim tgm As String = StringTable.EmptyText()

        tgm += IIf(OptionCheckBox1.Checked Or OptionCheckBox2.Checked, StringTable.GetString13425(), StringTable.EmptyText())
        tgm += IIf(CheckBoxField33.Checked, StringTable.GetString13426(), StringTable.EmptyText())
        tgm += IIf(CheckBoxField40.Checked, StringTable.GetString13427(), StringTable.EmptyText())
        tgm += IIf(CheckBoxField47.Checked, StringTable.GetString13428(), StringTable.EmptyText())
        tgm += IIf(CheckBoxField45.Checked And Not CheckBoxField47.Checked, StringTable.GetString13429(), StringTable.EmptyText())
        tgm += IIf(OptionCheckBox3.Checked, StringTable.GetString13430(), StringTable.EmptyText())
        tgm += IIf(OptionCheckBox4.Checked, StringTable.GetString13431(), StringTable.EmptyText())

        ' TempFolder joins OutputFolder, a fixed text, Capacity passed through PadText with width
        ' 5 and '0', another fixed text, and the previous year; CurrentYear 2024 gives 2023.
        ReportExporter.TempFolder = ReportExporter.OutputFolder & StringTable.GetCachedText12791() & TextFormatter.PadText(CStr(Capacity), 5, "0"c) & StringTable.GetString1043() & (CurrentYear - 1)

        ' The collected text is shown before RefreshFileStatus runs.
        Dialogs.ShowNotice(tgm, True, Nothing, Nothing, 1000, StringTable.EmptyText())
        RefreshFileStatus()
    End Sub

End Class
End Namespace
