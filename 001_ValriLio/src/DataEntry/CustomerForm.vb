' Runs a customer picker and editor. A grid lists customer records and an entry panel edits one,
' and only one of the two panels is visible at a time. The choice is handed back to whichever
' caller is visible, checked in a fixed order: the transfer form, then the party form, otherwise
' the bill form. CellEnter copies the current row's full record into the entry fields, and both
' Modify and Select depend on those fields. The bBtnEnablePrsd flag, set by New or Modify, tells
' Save whether to create an id first and where to go after saving.
Imports MySWTOOL.imsTools.myTextbox1
Imports App.Forms
Imports Localization

Namespace DataEntry
Public Partial Class CustomerForm
    ''' <summary>
    ''' Set True by NewButton_Click and False by ModifyButton2_Click. SaveButton_Click reads it to
    ''' choose between a freshly generated id and the current row's serial, and between staying in
    ''' entry mode or returning to the grid.
    ''' </summary>
    Dim bBtnEnablePrsd As Boolean = False
    Sub New()
        ' This call is required by the designer.
        InitializeComponent()

    End Sub
    ''' <summary>
    ''' Uses the same caller priority as Load and SelectButton_Click. A visible transfer form wins,
    ''' then a visible party form, and otherwise the bill form is shown. The chosen caller is
    ''' enabled and brought forward, with focus placed where its user continues.
    ''' </summary>
    Private Sub CustomerForm_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If App.Forms2.MainForm.TransferForm.Visible = True Then
            App.Forms2.MainForm.TransferForm.Enabled = True
            App.Forms2.MainForm.TransferForm.BringToFront()
        ElseIf App.Forms2.MainForm.PartyForm.Visible = True Then
            App.Forms2.MainForm.PartyForm.Show()
            App.Forms2.MainForm.PartyForm.Enabled = True
            App.Forms2.MainForm.PartyForm.BringToFront()
            App.Forms2.MainForm.PartyForm.CustomerNameTextBox.Focus()
        Else
            App.Forms2.MainForm.BillForm.Show()
            App.Forms2.MainForm.BillForm.Enabled = True
            App.Forms2.MainForm.BillForm.FirstEntryTextBox.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Escape works in both panels. F2 to F5 act only while the grid is showing, and F10 acts only
    ''' while the entry panel is showing, so each key can only reach the buttons of the visible
    ''' panel. KeyEventArgs derives from EventArgs, so it can be passed straight to the click
    ''' handlers.
    ''' </summary>
    Private Sub CustomerForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            e.Handled = True
            Call ExitButton_Click(sender, e)
        ElseIf GridPanel.Visible = True Then
            If e.KeyCode = Keys.F2 Then
                Call NewButton_Click(sender, e)
            ElseIf e.KeyCode = Keys.F3 Then
                Call ModifyButton2_Click(sender, e)
            ElseIf e.KeyCode = Keys.F4 Then
                Call RemoveButton_Click(sender, e)
            ElseIf e.KeyCode = Keys.F5 Then
                Call SelectButton_Click(sender, e)
            End If
        ElseIf EntryPanel2.Visible Then
            If e.KeyCode = Keys.F10 Then
                Call SaveButton_Click(sender, e)
            End If
        End If
    End Sub
    ''' <summary>
    ''' The form is hidden while it is scaled and its grid source is set, then shown centred, and
    ''' only after that are the combos and grid filled. LoadGrid must finish before
    ''' SelectMatchingRow runs, because the matching works on rows already in the grid.
    ''' </summary>
    Private Sub CustomerForm_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        Me.Hide()
        ScreenScaler.ScaleForm(Me, True)
        App.Forms2.MainForm.MainWindow.CaptionLabel.Text = TitleLabel.Text
        ' The grid panel's source path joins the archive root with a path taken from StringTable.
        GridPanel.DbSourceFile = DataHelpers.ArchiveRoot & StringTable.GetString23889()
        ScreenScaler.ScaleGridColumns(CustomerGrid2, -1)

        Me.TopLevel = True
        Me.CenterToScreen()
        MyBase.Show()
        DataHelpers.LoadStateList(StateComboBox)


        DataHelpers.FillComboFromTable(AreaComboBox, DataHelpers.AreaListKey)
        DataHelpers.FillComboFromTable(CityComboBox, DataHelpers.CityListKey)

        Call LoadGrid()

        If App.Forms2.MainForm.TransferForm.Visible Then
            ' The same TargetSide comparison appears in SelectButton_Click. That keeps the slot
            ' whose id is preselected here the same as the slot written back on selection.
            If App.Forms2.MainForm.TransferForm.TargetSide = StringTable.CachedText1437() Then
                Me.TitleLabel.Text = "ckWMuZ dk uke,drk lwph"
                If App.Forms2.MainForm.TransferForm.FirstPartyId > 0 Then
                    ' Passes the name and serial column indexes together with the caller's stored
                    ' id. An id of 0 or less skips this, leaving the grid where LoadGrid put it.
                    DataHelpers.SelectMatchingRow(CustomerGrid2, CustomerGrid2.Columns(NameColumn2.Name).Index, CustomerGrid2.Columns(SerialColumn2.Name).Index, App.Forms2.MainForm.TransferForm.FirstPartyId)
                End If
            Else
                Me.TitleLabel.Text = "BUFkQh ,drk lwph"
                If App.Forms2.MainForm.TransferForm.SecondPartyId > 0 Then
                    DataHelpers.SelectMatchingRow(CustomerGrid2, CustomerGrid2.Columns(NameColumn2.Name).Index, CustomerGrid2.Columns(SerialColumn2.Name).Index, App.Forms2.MainForm.TransferForm.SecondPartyId)
                End If
            End If
        Else
            If App.Forms2.MainForm.PartyForm.Visible Then
                If App.Forms2.MainForm.PartyForm.CustomerId > 0 Then
                    DataHelpers.SelectMatchingRow(CustomerGrid2, CustomerGrid2.Columns(NameColumn2.Name).Index, CustomerGrid2.Columns(SerialColumn2.Name).Index, App.Forms2.MainForm.PartyForm.CustomerId)
                End If
            Else
                If App.Forms2.MainForm.BillForm.CustomerId > 0 Then
                    DataHelpers.SelectMatchingRow(CustomerGrid2, CustomerGrid2.Columns(NameColumn2.Name).Index, CustomerGrid2.Columns(SerialColumn2.Name).Index, App.Forms2.MainForm.BillForm.CustomerId)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Only closes the form from the grid. From the entry panel it just returns to the grid, and
    ''' nothing typed there is written.
    ''' </summary>
    Private Sub ExitButton_Click(sender As System.Object, e As System.EventArgs) Handles ExitButton.Click
        If GridPanel.Visible Then
            Me.Close()
        ElseIf EntryPanel2.Visible Then
            BackButton_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal. For example,
    ''' O'Neil becomes O''Neil.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return value.Replace("'", "''")
    End Function

    Private Sub SaveButton_Click(sender As System.Object, e As System.EventArgs) Handles SaveButton.Click
        ' A name that is empty after trimming stops the save before any id is allocated or any
        ' statement runs.
        If GroupNameTextBox2.Text.Trim = "" Then
            MsgBox(StringTable.NameRequiredText(), MsgBoxStyle.Information)
            GroupNameTextBox2.Focus()
            Exit Sub

        End If

        Dim newid As Integer = 0
        If bBtnEnablePrsd = True Then
            ' In new mode, a statement built from the new id alone runs first. The two update
            ' statements below both end with this same id.
            newid = DataHelpers.GetNextId(DataHelpers.DbSession.connectionString, StringTable.CachedText6226(), -1)
            DataHelpers.ExecuteNonQuery(DataHelpers.DbSession.connectionString, StringTable.StringEntry10970() & newid & StringTable.NewRowSuffix(), True, True, "")
        Else
            ' In edit mode the id is the current row's serial. CellEnter filled the entry fields
            ' from that same row, so the id and the field values belong together.
            newid = CustomerGrid2.CurrentRow.Cells(SerialColumn2.Name).Value
        End If

        ' Every entered value goes through SqlText before being spliced between the StringTable
        ' fragments. The record is then addressed by newid at the end.
        DataHelpers.ExecuteNonQuery(DataHelpers.DbSession.connectionString, StringTable.StringEntry10971() & SqlText(Me.GroupNameTextBox2.Text.Trim) & StringTable.GetString23892() & SqlText(Me.PersonTextBox.Text.Trim) & StringTable.GetString23893() & SqlText(Me.MobileTextBox.Text.Trim) & StringTable.GetString23894() & SqlText(Me.Address1TextBox.Text.Trim) & StringTable.GetString23895() & SqlText(Me.Address2TextBox.Text.Trim) & _
         StringTable.GetString23896() & SqlText(Me.AreaComboBox.Text.Trim) & StringTable.GetString23897() & SqlText(Me.CityComboBox.Text.Trim) & StringTable.GetString23898() & SqlText(Me.TxtPin.Text.Trim) & StringTable.GetString23899() & SqlText(Me.StateComboBox.Text) & StringTable.GetString23900() & SqlText(Me.PinTextBox.Text.Trim) & StringTable.GetString1135() & newid, True, True, "")
        ' Each checkbox is written as GetString1018 when checked and GetString1102 when not.
        ' CellEnter ticks a box only when the stored value equals GetString1018, so a save
        ' followed by a reload shows the same state.
        DataHelpers.ExecuteNonQuery(DataHelpers.DbSession.connectionString, StringTable.GetString23901() & IIf(PartyCheckBox2.Checked, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString23902() & IIf(GoodsCheckBox.Checked, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString1135() & newid, True, True, "")
        ' The grid is reloaded so the saved row appears. Edit mode then returns to the grid. New
        ' mode goes through NewButton_Click again, which clears the fields for another entry and
        ' keeps the flag True.
        Call LoadGrid()
        If bBtnEnablePrsd = False Then
            BackButton_Click(sender, e)
        Else : NewButton_Click(sender, e)
        End If

    End Sub

    ''' <summary>
    ''' Clears every entry field and sets the state combo to the StringTable default. The next save
    ''' then starts from blank values.
    ''' </summary>
    Private Sub NewButton_Click(sender As System.Object, e As System.EventArgs) Handles NewButton.Click
        bBtnEnablePrsd = True
        EntryPanel2.Visible = True
        GridPanel.Visible = False
        Me.GroupNameTextBox2.Text = ""
        Me.PersonTextBox.Text = ""
        MobileTextBox.Text = ""
        Me.Address1TextBox.Text = ""
        Me.Address2TextBox.Text = ""
        Me.AreaComboBox.Text = ""
        Me.TxtPin.Text = ""
        Me.CityComboBox.Text = ""
        Me.StateComboBox.Text = StringTable.DefaultStateText()
        Me.PinTextBox.Text = ""
        GroupNameTextBox2.Focus()
    End Sub

    ''' <summary>
    ''' Does not reload any fields. It relies on CellEnter having already copied the current row
    ''' into the entry panel.
    ''' </summary>
    Private Sub ModifyButton2_Click(sender As System.Object, e As System.EventArgs) Handles ModifyButton2.Click
        bBtnEnablePrsd = False
        EntryPanel2.Visible = True
        GridPanel.Visible = False
        GroupNameTextBox2.Focus()

    End Sub

    ''' <summary>
    ''' Deletion needs two confirmations, and both default to No. Any exception inside is swallowed,
    ''' and focus still returns to the grid at the end.
    ''' </summary>
    Private Sub RemoveButton_Click(sender As System.Object, e As System.EventArgs) Handles RemoveButton.Click

        Try

            CustomerGrid2.Focus()
            If MsgBox("bl ftyks dks gVkuk pkgrs gS" & vbNewLine & "D;k vki okd;s eas O;qRi;ksfx;ksa ds uke?ki;a dks Hkh gVkuk pkgrs gSa\Á", vbYesNo Or vbCritical Or vbDefaultButton2, StringTable.CachedText1255()) = MsgBoxResult.Yes Then

                If MsgBox("bl ikVhZ ds fy;s izR;sd ml xzkgd dk uke ls lacaf/kr Hkh Mynw gks tk;sxk \Á" & vbNewLine & "D;k vki okd;s gVkuk pkgrs gSa\*\Á", vbYesNo Or vbCritical Or vbDefaultButton2, StringTable.CachedText1255()) = MsgBoxResult.Yes Then
                    ' Three count queries run on three different connections, and each later check
                    ' runs only if the earlier ones returned 0. For example, if the first query
                    ' yields 3, then Val gives 3, candel becomes False, and the other two queries
                    ' are skipped.
                    Dim candel As Boolean = IIf(Val(DataHelpers.ExecuteScalar(DataHelpers.DbSession.connectionString, StringTable.GetString23903() & Me.CustomerGrid2.CurrentRow.Cells(SerialColumn2.Name).Value, True)) = 0, True, False)

                    If candel = True Then candel = IIf(Val(DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString23904() & CustomerGrid2.CurrentRow.Cells(SerialColumn2.Name).Value, True)) = 0, True, False)
                    ' The current serial is placed twice in this query, around the GetString23906
                    ' fragment.
                    If candel = True Then candel = IIf(Val(DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString23905() & CustomerGrid2.CurrentRow.Cells(SerialColumn2.Name).Value & StringTable.GetString23906() & CustomerGrid2.CurrentRow.Cells(SerialColumn2.Name).Value, True)) = 0, True, False)


                    If candel Then
                        DataHelpers.ExecuteNonQuery(DataHelpers.DbSession.connectionString, StringTable.DeleteCustomerQuery() & CustomerGrid2.CurrentRow.Cells(SerialColumn2.Name).Value, True, True, "")
                        ' The row is removed from the grid directly instead of calling LoadGrid.
                        ' So the empty-grid button disabling that LoadGrid normally does is
                        ' repeated just below.
                        CustomerGrid2.Rows.RemoveAt(Me.CustomerGrid2.CurrentRow.Index)
                        If CustomerGrid2.RowCount = 0 Then
                            Me.ModifyButton2.Enabled = False
                            Me.RemoveButton.Enabled = False
                            Me.SelectButton.Enabled = False
                        End If
                    Else
                        MsgBox(StringTable.StringAt19981(), MsgBoxStyle.Information)
                    End If
                End If
            End If
        Catch

        End Try
        CustomerGrid2.Focus()

    End Sub

    Private Sub BackButton_Click(sender As System.Object, e As System.EventArgs) Handles BackButton.Click

        EntryPanel2.Visible = False
        GridPanel.Visible = True
        Me.CustomerGrid2.Focus()

    End Sub

    ''' <summary>
    ''' Modify, Remove and Select are enabled only when the grid has rows. This keeps their handlers
    ''' from reading a missing CurrentRow.
    ''' </summary>
    Private Sub LoadGrid()

        DataHelpers.FillGrid(DataHelpers.DbSession.connectionString, StringTable.GetString23907(), CustomerGrid2)
        If CustomerGrid2.RowCount = 0 Then
            Me.ModifyButton2.Enabled = False
            Me.RemoveButton.Enabled = False
            Me.SelectButton.Enabled = False
        Else
            Me.ModifyButton2.Enabled = True
            Me.RemoveButton.Enabled = True
            Me.SelectButton.Enabled = True
        End If
        CustomerGrid2.Focus()

    End Sub
    ''' <summary>
    ''' Each time a cell gets focus, the record whose serial matches the current row is read from
    ''' the database into the entry fields. Field names come either from grid column
    ''' DataPropertyName values or from StringTable. The inner Try stops at the first failing
    ''' column, so fields after that one keep their previous values. The outer Try hides errors such
    ''' as there being no current row.
    ''' </summary>
    Private Sub CustomerGrid2_CellEnter(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles CustomerGrid2.CellEnter
        Try
            Dim cmd As New OleDb.OleDbCommand(StringTable.SelectCustomerQuery() & CustomerGrid2.CurrentRow.Cells(SerialColumn2.Name).Value, DataHelpers.DbSession.connectionString)
            Dim dr As OleDb.OleDbDataReader
            dr = cmd.ExecuteReader()
            dr.Read()
            ' HasRows is checked after Read. If nothing matched, the entry fields are left
            ' unchanged.
            If dr.HasRows Then
                Try
                    GroupNameTextBox2.Text = dr(NameColumn2.DataPropertyName).ToString
                    PersonTextBox.Text = dr(StringTable.GetString23908()).ToString
                    MobileTextBox.Text = dr(MobileColumn2.DataPropertyName).ToString
                    Address1TextBox.Text = dr(StringTable.GetString23909()).ToString
                    Address2TextBox.Text = dr(StringTable.GetString23910()).ToString
                    AreaComboBox.Text = dr(StringTable.StringAt20478()).ToString
                    TxtPin.Text = dr(StringTable.Text15933()).ToString
                    PinTextBox.Text = dr(EmailColumn.DataPropertyName).ToString
                    CityComboBox.Text = dr(StringTable.Text15946()).ToString
                    StateComboBox.Text = dr(StringTable.CachedString5494()).ToString
                    TxtPin.Text = dr(StringTable.Text15933()).ToString
                    PartyCheckBox2.Checked = IIf(dr(StringTable.GetString23911()).ToString = StringTable.GetString1018(), True, False)

                    GoodsCheckBox.Checked = IIf(dr(StringTable.GetString23912()).ToString = StringTable.GetString1018(), True, False)
                Catch
                End Try
            End If
            Dim cnx As OleDb.OleDbConnection = Nothing
            ' CloseReader is given the command, the reader and a connection variable that is
            ' Nothing.
            DataHelpers.CloseReader(cmd, dr, cnx)
        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Values are copied from the entry fields that CellEnter filled, not from the grid cells. The
    ''' TargetSide test picks the first or second transfer slot. The party form receives a name and
    ''' id, and the bill form receives a name and contact person.
    ''' </summary>
    Private Sub SelectButton_Click(sender As System.Object, e As System.EventArgs) Handles SelectButton.Click
        If Not IsNothing(CustomerGrid2.CurrentRow) Then
            If App.Forms2.MainForm.TransferForm.Visible Then
                If App.Forms2.MainForm.TransferForm.TargetSide = StringTable.CachedText1437() Then
                    App.Forms2.MainForm.TransferForm.FirstPartyTextBox.Text = Me.GroupNameTextBox2.Text
                    App.Forms2.MainForm.TransferForm.FirstPartyId = CustomerGrid2.CurrentRow.Cells(SerialColumn2.Name).Value
                Else
                    App.Forms2.MainForm.TransferForm.SecondPartyTextBox.Text = Me.GroupNameTextBox2.Text
                    App.Forms2.MainForm.TransferForm.SecondPartyId = CustomerGrid2.CurrentRow.Cells(SerialColumn2.Name).Value
                End If
            ElseIf App.Forms2.MainForm.PartyForm.Visible Then
                App.Forms2.MainForm.PartyForm.CustomerNameTextBox.Text = Me.GroupNameTextBox2.Text
                App.Forms2.MainForm.PartyForm.CustomerId = CustomerGrid2.CurrentRow.Cells(SerialColumn2.Name).Value
            Else
                App.Forms2.MainForm.BillForm.CustomerNameTextBox.Text = Me.GroupNameTextBox2.Text
                App.Forms2.MainForm.BillForm.PersonField.Text = PersonTextBox.Text
            End If
            ' Only the party and bill forms are offered the address copy, and the prompt defaults
            ' to No. The transfer form receives only a name and id.
            If (App.Forms2.MainForm.PartyForm.Visible = True) Or (App.Forms2.MainForm.BillForm.Visible = True) Then
                If MsgBox(StringTable.GetString23913(), MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, StringTable.GetString23914()) = MsgBoxResult.Yes Then
                    If App.Forms2.MainForm.PartyForm.Visible = True Then
                        App.Forms2.MainForm.PartyForm.Address1Field.Text = Me.Address1TextBox.Text
                        App.Forms2.MainForm.PartyForm.Address2Field.Text = Me.Address2TextBox.Text
                        App.Forms2.MainForm.PartyForm.AreaField.Text = Me.AreaComboBox.Text
                        App.Forms2.MainForm.PartyForm.CityField.Text = Me.CityComboBox.Text
                        App.Forms2.MainForm.PartyForm.StateField.Text = Me.StateComboBox.Text
                        App.Forms2.MainForm.PartyForm.PinField.Text = Me.TxtPin.Text
                        App.Forms2.MainForm.PartyForm.EmailField.Text = Me.PinTextBox.Text
                        App.Forms2.MainForm.PartyForm.MobileField.Text = Me.MobileTextBox.Text
                    Else
                        App.Forms2.MainForm.BillForm.Address1Field.Text = Me.Address1TextBox.Text
                        App.Forms2.MainForm.BillForm.Address2Field.Text = Me.Address2TextBox.Text
                        App.Forms2.MainForm.BillForm.AreaField.Text = Me.AreaComboBox.Text
                        App.Forms2.MainForm.BillForm.CityField.Text = Me.CityComboBox.Text
                        App.Forms2.MainForm.BillForm.StateField.Text = Me.StateComboBox.Text
                        App.Forms2.MainForm.BillForm.PinField.Text = Me.TxtPin.Text
                        App.Forms2.MainForm.BillForm.EmailField.Text = Me.PinTextBox.Text
                        App.Forms2.MainForm.BillForm.MobileField.Text = Me.MobileTextBox.Text
                    End If
                End If
            End If
            App.Forms2.MainForm.BillForm.CustomerId = CustomerGrid2.CurrentRow.Cells(SerialColumn2.Name).Value
        End If
        ' Ends through ExitButton_Click. While the grid is showing this closes the form, and
        ' FormClosing then returns focus to the caller.
        Call ExitButton_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Enter on the grid acts like the Select button, and the key is marked as handled.
    ''' </summary>
    Private Sub CustomerGrid2_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles CustomerGrid2.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Call SelectButton_Click(sender, e)
        End If
    End Sub
    ''' <summary>
    ''' The state, area and city combos share this handler. Each passes itself and the pressed key
    ''' code to HandleComboKey.
    ''' </summary>
    Private Sub ComboBoxes_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles StateComboBox.KeyDown, AreaComboBox.KeyDown, CityComboBox.KeyDown

        DataHelpers.HandleComboKey(sender, e.KeyCode)

    End Sub


    ''' <summary>
    ''' A double-click on the grid selects the current row, just like Enter or F5.
    ''' </summary>
    Private Sub CustomerGrid2_DoubleClick(sender As Object, e As System.EventArgs) Handles CustomerGrid2.DoubleClick
        SelectButton_Click(sender, e)
    End Sub
End Class
End Namespace
