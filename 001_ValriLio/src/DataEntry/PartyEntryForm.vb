' A form for listing, adding, changing and removing records shown in EntryGrid. It switches
' between grid mode (GridPanel enabled) and entry mode (EntryPanel enabled), and every handler
' that enables one panel disables the other. Load sets the data source paths and then calls
' FillGrid. Entering a grid cell copies that row into the entry controls, and Modify edits those
' copied values. Btnsave uses mNew to choose between taking a fresh serial and inserting a blank
' record, or reusing the serial of the selected row, and then writes each field with statements
' keyed by that serial.
Imports App.Forms
Imports App.Forms2
Imports Localization

Namespace DataEntry
Public Class PartyEntryForm
    ''' <summary>
    ''' Btnnew sets this to True and Btnmod sets it to False. Btnsave reads it to decide whether to
    ''' create a new serial and blank record, and whether to stay in entry mode after saving.
    ''' </summary>
    Private mNew As Boolean = False 'Used to identify whether the users requested for adding or modifying

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Every close, whether by Exit, Escape or the window, brings MainForm.HomeForm back into view.
    ''' </summary>
    Private Sub PartyEntryForm_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        MainForm.HomeForm.Show()
        MainForm.HomeForm.BringToFront()
    End Sub

    ''' <summary>
    ''' Keys are routed by the enabled panel. Escape always acts. F2, F3 and F4 work only in grid
    ''' mode, and F3 and F4 also need their buttons enabled, so an empty grid cannot be modified or
    ''' removed. F10 saves only in entry mode.
    ''' </summary>
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            e.Handled = True
            BtnExit_Click(sender, e)
        ElseIf GridPanel.Enabled Then
            If e.KeyCode = Keys.F2 Then
                Btnnew_Click(sender, e)
            ElseIf e.KeyCode = Keys.F3 AndAlso ModifyButton.Enabled Then
                Btnmod_Click(sender, e)
            ElseIf e.KeyCode = Keys.F4 AndAlso RemoveButton.Enabled Then
                Btnrem_Click(sender, e)
            End If
        ElseIf EntryPanel.Enabled Then
            If e.KeyCode = Keys.F10 Then
                Btnsave_Click(sender, e)
            End If
        End If
    End Sub

    ''' <summary>
    ''' This handles Load. The form stays hidden while it is arranged, its paths are set and its
    ''' columns are scaled, so the grid is filled only after that setup is done.
    ''' </summary>
    Private Sub LblBIllType_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Hide()
        DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)
        MainForm.MainWindow.CaptionLabel.Text = TitleLabel.Text
        GridPanel.DbSourceFile = DataHelpers.BasePath & StringTable.StringAt7164()
        PartyNameBox.DbSourcePath = DataHelpers.CurrentPath
        ScreenScaler.ScaleGridColumns(EntryGrid, -1)
        MyBase.Show()
        FillGrid()
    End Sub

    ''' <summary>
    ''' In grid mode this closes the form. In entry mode it only returns to grid mode, and the
    ''' unsaved edits are dropped.
    ''' </summary>
    Private Sub BtnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        If GridPanel.Enabled = True Then
            Me.Close()

        ElseIf EntryPanel.Enabled Then
            BtnBack_Click(sender, e)
        End If
    End Sub

    Private Sub Btnsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveButton.Click
        ' A Particular that is blank after trimming stops the save. Nothing is written, and focus
        ' returns to the box.
        If ParticularTextBox.Text.Trim = StringTable.BlankText() Then
            MsgBox(StringTable.StringAt19961(), MsgBoxStyle.Information)
            ParticularTextBox.Focus()
        Else
            ' tBILLNO is the serial that every statement below ends with.
            Dim tBILLNO As Integer = 0
            If mNew Then
                ' For a new record, SerialNo supplies the serial and a blank record carrying it is
                ' inserted first. The field statements that follow then have a record with that
                ' serial to act on.
                tBILLNO = DataHelpers.SerialNo(DataHelpers.ConnectionHolder.connectionString, StringTable.Text6759(), -1)
                DataHelpers.sv(DataHelpers.ConnectionHolder.connectionString, StringTable.StringAt19962() & tBILLNO & StringTable.InsertSuffix(), True, True, StringTable.BlankText()) 'Insert a blank record to Table()
            Else
                ' For a modify, the serial comes from the current grid row, which is the row
                ' CellEnter copied into the controls.
                tBILLNO = EntryGrid.CurrentRow.Cells(SerialNoColumn.Name).Value
            End If
            ' With a party name, the statement also carries the name, PartyNameBox.HelpValues(1)
            ' and the last HelpValues element. Without one, those parts are left out. Typed text
            ' has its single quotes doubled before it is concatenated.
            If PartyNameBox.Text.Trim <> StringTable.BlankText() Then
                DataHelpers.sv(DataHelpers.ConnectionHolder.connectionString, StringTable.StringAt19963() & ParticularTextBox.Text.Trim.Replace("'", "''") & StringTable.StringAt19964() & PartyNameBox.Text.Trim.Replace("'", "''") & StringTable.StringAt19965() & PartyNameBox.HelpValues(1) & StringTable.StringAt19966() & PartyNameBox.HelpValues(PartyNameBox.HelpValues.Length - 1) & StringTable.StringAt19967() & IIf(GstApplicableCheck.Checked, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.StringAt19968() & GstRateBox.Value & StringTable.GetString1121() & tBILLNO, True, True, StringTable.BlankText())
            Else
                DataHelpers.sv(DataHelpers.ConnectionHolder.connectionString, StringTable.StringAt19963() & ParticularTextBox.Text.Trim.Replace("'", "''") & StringTable.StringAt19969() & IIf(GstApplicableCheck.Checked, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.StringAt19968() & GstRateBox.Value & StringTable.GetString1121() & tBILLNO, True, True, StringTable.BlankText())
            End If

            ' Group code, type and unit are each written by a separate statement keyed by tBILLNO.
            ' The type is GoodsTypeCode when GoodsRadio is checked and CachedText1437 otherwise.
            DataHelpers.sv(DataHelpers.ConnectionHolder.connectionString, StringTable.StringAt19970() & GroupCodeBox.Text.Trim.Replace("'", "''") & StringTable.GetString1135() & tBILLNO, False, True, StringTable.BlankText())
            DataHelpers.sv(DataHelpers.ConnectionHolder.connectionString, StringTable.StringAt19971() & IIf(GoodsRadio.Checked, StringTable.GoodsTypeCode(), StringTable.CachedText1437()) & StringTable.GetString1135() & tBILLNO, False, True, StringTable.BlankText())
            DataHelpers.sv(DataHelpers.ConnectionHolder.connectionString, StringTable.StringAt19972() & UnitCombo.Text.Trim.Replace("'", "''") & StringTable.GetString1135() & tBILLNO, False, True, StringTable.BlankText())
            ' Reloading the grid shows the saved row and resets whether Modify and Remove are
            ' enabled.
            FillGrid()

            ' After a modify, the form returns to the grid. After a new record, Btnnew clears the
            ' fields and stays in entry mode, so several records can be entered one after another
            ' with F10 each time.
            If Not mNew Then
                BtnBack_Click(sender, e)
            Else
                Btnnew_Click(sender, e)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Every entry control is cleared and the type defaults to service before entry mode is
    ''' switched on.
    ''' </summary>
    Private Sub Btnnew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewButton.Click
        mNew = True
        GstRateBox.Text = StringTable.BlankText()
        UnitCombo.Text = StringTable.BlankText()

        ParticularTextBox.Text = StringTable.BlankText()
        PartyNameBox.Text = StringTable.BlankText()
        GroupCodeBox.Text = StringTable.BlankText()
        ' If the box was checked, unchecking it fires cb_CheckedChanged, which disables the rate
        ' box and hides the code controls.
        GstApplicableCheck.Checked = False

        ' The GoodsRadio change handler then hides the unit controls.
        Me.ServiceRadio.Checked = True

        EntryPanel.Enabled = True
        GridPanel.Enabled = False
        ParticularTextBox.Focus()
    End Sub

    ''' <summary>
    ''' The fields are not reloaded here. This relies on CellEnter having already filled them from
    ''' the current row.
    ''' </summary>
    Private Sub Btnmod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModifyButton.Click
        mNew = False
        EntryPanel.Enabled = True
        GridPanel.Enabled = False
        ParticularTextBox.Focus()
    End Sub

    Private Sub Btnrem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveButton.Click
        Try
            EntryGrid.Focus()
            ' Removal needs two confirmations, and both default to No.
            If MsgBox(StringTable.StringAt19973(), MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, StringTable.CachedText1255()) = MsgBoxResult.Yes Then
                If MsgBox(StringTable.CachedText1256(), MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, StringTable.CachedText1255()) = MsgBoxResult.Yes Then
                    ' Two lookups on ConnectionHolder2 each repeat the current row's serial five
                    ' times. Removal is allowed only when both results give 0 through Val, and Val
                    ' also gives 0 for non-numeric text. For example, results "0" and "3" make
                    ' canDelete False, and the information message is shown. And evaluates both
                    ' lookups.
                    Dim canDelete As Boolean = IIf(Val(DataHelpers.sv(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt19974() & EntryGrid.CurrentRow.Cells(SerialNoColumn.Name).Value & StringTable.StringAt19975() & EntryGrid.CurrentRow.Cells(SerialNoColumn.Name).Value & StringTable.StringAt19976() & EntryGrid.CurrentRow.Cells(SerialNoColumn.Name).Value & StringTable.StringAt19977() & EntryGrid.CurrentRow.Cells(SerialNoColumn.Name).Value & StringTable.StringAt19978() & EntryGrid.CurrentRow.Cells(SerialNoColumn.Name).Value, True)) = 0 And
                        Val(DataHelpers.sv(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt19979() & EntryGrid.CurrentRow.Cells(SerialNoColumn.Name).Value & StringTable.StringAt19975() & EntryGrid.CurrentRow.Cells(SerialNoColumn.Name).Value & StringTable.StringAt19976() & EntryGrid.CurrentRow.Cells(SerialNoColumn.Name).Value & StringTable.StringAt19977() & EntryGrid.CurrentRow.Cells(SerialNoColumn.Name).Value & StringTable.StringAt19978() & EntryGrid.CurrentRow.Cells(SerialNoColumn.Name).Value, True)) = 0, True, False)
                    If canDelete Then  'No other transactions using this Item, Safe to remove
                        ' After the removal statement, the row is dropped from the grid directly
                        ' with no reload. If the grid becomes empty, Modify and Remove are
                        ' disabled.
                        DataHelpers.sv(DataHelpers.ConnectionHolder.connectionString, StringTable.StringAt19980() & EntryGrid.CurrentRow.Cells(SerialNoColumn.Name).Value, True, True, StringTable.BlankText())
                        EntryGrid.Rows.RemoveAt(EntryGrid.CurrentRow.Index)
                        If EntryGrid.RowCount = 0 Then
                            ModifyButton.Enabled = False
                            RemoveButton.Enabled = False
                        End If
                    Else
                        MsgBox(StringTable.StringAt19981(), MsgBoxStyle.Information)
                    End If
                End If
            End If
        Catch ex As Exception
            ' Any exception from the lookups or the removal is shown in a message box, and focus
            ' still returns to the grid.
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
        EntryGrid.Focus()
    End Sub

    Private Sub BtnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackButton.Click
        EntryPanel.Enabled = False
        GridPanel.Enabled = True
        EntryGrid.Focus()
    End Sub

    ''' <summary>
    ''' Modify and Remove are enabled according to the row count, which also gates F3 and F4 in
    ''' Form_KeyDown.
    ''' </summary>
    Private Sub FillGrid()
        DataHelpers.FillGrid(DataHelpers.ConnectionHolder.connectionString, StringTable.StringAt19982(), EntryGrid)
        If EntryGrid.RowCount = 0 Then
            ModifyButton.Enabled = False
            RemoveButton.Enabled = False
        Else
            ModifyButton.Enabled = True
            RemoveButton.Enabled = True
        End If
        EntryGrid.Focus()
    End Sub

    ''' <summary>
    ''' Particular, party, GST rate and GST flag come from grid columns. Group code, type and unit
    ''' come from separate sv lookups by serial. The outer empty Catch means a failure partway
    ''' leaves the later controls holding their previous values.
    ''' </summary>
    Private Sub DGrdLst_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles EntryGrid.CellEnter
        Try
            ParticularTextBox.Text = EntryGrid.CurrentRow.Cells(ParticularColumn.Name).Value
            Try
                ' A help id above 0 selects the party through SetHelpValue. A zero or non-numeric
                ' id clears the name.
                If Val(EntryGrid.CurrentRow.Cells(HelpIdColumn.Name).Value) > 0 Then
                    PartyNameBox.SetHelpValue(EntryGrid.CurrentRow.Cells(HelpIdColumn.Name).Value)
                Else
                    PartyNameBox.Text = StringTable.BlankText()
                End If
            Catch
            End Try
            GstRateBox.Text = EntryGrid.CurrentRow.Cells(GstRateColumn.Name).Value
            ' The box is checked only when the column equals GetString1018, the same value Btnsave
            ' writes for a checked box.
            GstApplicableCheck.Checked = IIf((EntryGrid.CurrentRow.Cells(GapColumn.Name).Value = StringTable.GetString1018()), True, False)
            Try
                GroupCodeBox.Text = DataHelpers.sv(DataHelpers.ConnectionHolder.connectionString, StringTable.GetStringSlot2488() & EntryGrid.CurrentRow.Cells(SerialNoColumn.Name).Value, False)
            Catch
            End Try
            ' GoodsTypeCode selects Goods, and any other result selects Service, matching the
            ' values Btnsave writes.
            If DataHelpers.sv(DataHelpers.ConnectionHolder.connectionString, StringTable.GetStringSlot2487() & EntryGrid.CurrentRow.Cells(SerialNoColumn.Name).Value, False) = StringTable.GoodsTypeCode() Then
                Me.GoodsRadio.Checked = True
            Else
                Me.ServiceRadio.Checked = True
            End If
            UnitCombo.Text = DataHelpers.sv(DataHelpers.ConnectionHolder.connectionString, StringTable.GetStringSlot2492() & EntryGrid.CurrentRow.Cells(SerialNoColumn.Name).Value, False)

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The rate box is enabled, and the code label and box are shown, only while GST applies.
    ''' Unchecking the box also clears the rate text.
    ''' </summary>
    Private Sub cb_CheckedChanged(sender As Object, e As EventArgs) Handles GstApplicableCheck.CheckedChanged
        GstRateBox.Enabled = GstApplicableCheck.Checked
        CodeLabel.Visible = GstApplicableCheck.Checked
        GroupCodeBox.Visible = GstApplicableCheck.Checked
        If Not GstApplicableCheck.Checked Then GstRateBox.Text = StringTable.BlankText()
    End Sub

    ''' <summary>
    ''' The Enter-key behaviour for these controls is handed to DataHelpers.EnterER along with the
    ''' key code.
    ''' </summary>
    Private Sub CboPointercase_KeyDown(sender As Object, e As KeyEventArgs) Handles GstApplicableCheck.KeyDown, GoodsRadio.KeyDown, ServiceRadio.KeyDown, UnitCombo.KeyDown
        DataHelpers.EnterER(sender, e.KeyCode)
    End Sub

    ''' <summary>
    ''' The unit controls are shown only for goods. When a change leaves ServiceRadio checked, the
    ''' unit text is cleared, so a service record is saved with a blank unit.
    ''' </summary>
    Private Sub RdBM_CheckedChanged(sender As Object, e As EventArgs) Handles GoodsRadio.CheckedChanged
        UnitLabel.Visible = GoodsRadio.Checked
        UnitCombo.Visible = GoodsRadio.Checked
        If ServiceRadio.Checked Then UnitCombo.Text = StringTable.BlankText()
    End Sub

End Class
End Namespace
