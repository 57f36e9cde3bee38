' Lists the rows of table gbq in a grid, lets the user add, edit or delete them, and hands the
' chosen phone and description back to the form that opened it. LoadColumns builds the grid
' columns and the shared query-column table. LoadRows fills the grid from this form's own SELECT
' or from DataHelpers.baseCommandText, then QueryRecord enables or disables buttons by row count.
' New and Modify set m_ModifyPos and unlock InputPanel, and CloseButton writes an INSERT or UPDATE
' by that mode and reloads. Every load reuses the shared DbSession command and reader, so each
' load closes its reader before the next one starts.
Imports System.Data.OleDb
Imports App.Forms
Imports App.Forms2

Namespace Reports
Public Class MailInfoForm

    ''' <summary>
    ''' Default SELECT, used by LoadRows whenever baseCommandText is empty; it is also passed to the
    ''' query form through glCmdText.
    ''' </summary>
    Private m_Command1 As String
    ''' <summary>
    ''' Edit mode read by CloseButton_Click: 0 (set by New, and the default) inserts a row, 1 (set
    ''' by Modify) updates the current row, and any other value writes nothing.
    ''' </summary>
    Private m_ModifyPos As Integer
    ''' <summary>
    ''' Index of the grid row being filled in LoadRows; it matches the row just added only because
    ''' the grid is cleared first.
    ''' </summary>
    Private m_Ind As Integer

    Public Sub New()
        ' Stays empty until Load sets the default SELECT.
        m_Command1 = ""
        InitializeComponent()
    End Sub

    Private Sub MailInfoForm_EnabledChanged(sender As Object, e As EventArgs) Handles Me.EnabledChanged
        ' When the form is enabled again and a shared query text exists, the grid is reloaded from
        ' that text; grid and buttons are re-enabled on either change.
        If Me.Enabled = True Then
            If DataHelpers.baseCommandText <> "" Then Call LoadRows()
        End If
        MailInfoGrid.Enabled = True
        ButtonPanel.Enabled = True
        MailInfoGrid.Focus()
    End Sub

    Private Sub MailInfoForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' EditForm being visible but disabled means EditForm opened this form, so control returns
        ' there; otherwise ContactList gets back its own query columns and text, because this form
        ' overwrote both shared values.
        If (MainForm.EditForm.Visible = True And MainForm.EditForm.Enabled = False) Then
            MainForm.EditForm.Enabled = True
            MainForm.EditForm.txtNamePhone.Focus()
        Else
            MainForm.QueryForm.AutoList()
            DataHelpers.glQuery = MainForm.ContactList.QueryColumns
            DataHelpers.baseCommandText = MainForm.ContactList.QueryText
            MainForm.ContactList.Show()
        End If
    End Sub

    Private Sub MailInfoForm_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Keys: F2 new, F3 modify, F4 remove, F5 OK, F6 reset, F9 query, F10 save while editing,
        ' Alt+M macro, and Esc cancels editing or, when not editing, leaves like Help.
        If e.KeyCode = Keys.F2 Then
            If NewButton.Enabled = True Then Call NewButton_Click(sender, e)
        ElseIf e.KeyCode = Keys.F3 Then
            If ModifyButton.Enabled = True Then Call ModifyButton_Click(sender, e)
        ElseIf e.KeyCode = Keys.F4 Then
            If RemoveButton.Enabled = True Then Call RemoveButton_Click(sender, e)
        ElseIf e.KeyCode = Keys.F5 Then
            Call OkButton_Click(sender, e)
        ElseIf (e.KeyCode = Keys.F6) Then
            e.Handled = True
            ' Focus moves first, and the reset runs only if the move succeeded, so a control whose
            ' validation keeps focus blocks it.
            ResetButton.Focus()
            If ResetButton.Focused = True Then Call ResetButton_Click(sender, e)
        ElseIf e.KeyCode = Keys.F9 Then
            If QueryButton.Enabled = True Then Call QueryButton_Click(sender, e)
        ElseIf e.KeyCode = Keys.F10 Then
            If InputPanel.Enabled = True Then
                ' The save runs only if focus really reached CloseButton, so the edited box
                ' finishes validation before its text is written.
                CloseButton.Focus()
                If CloseButton.Focused = True Then Call CloseButton_Click(sender, e)
            End If
        ElseIf InputPanel.Enabled = True And e.Alt = True And e.KeyCode = Keys.M Then
            Call MacroButton_Click(sender, e)
        ElseIf e.KeyCode = Keys.Escape Then
            e.Handled = True
            If InputPanel.Enabled = True Then
                ResetButton.Focus()
                If ResetButton.Focused = True Then Call ResetButton_Click(sender, e)
            Else
                Call HelpButton_Click(sender, e)
            End If
        End If
    End Sub

    Private Sub MailInfoForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Order matters: columns must exist before LoadRows writes cells by name, and m_Command1
        ' must be set before LoadRows uses it.
        Call DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)
        Call LoadNameItems()
        Call LoadColumns()
        Call ScreenScaler.ScaleGridColumns(MailInfoGrid, -1)
        m_Command1 = "SELECT * FROM gbq"
        Call LoadRows()
        InputPanel.Enabled = False
        MailInfoGrid.Focus()
        ' Guarded because CurrentRow is Nothing on an empty grid.
        If MailInfoGrid.Rows.Count > 0 Then
            ComboBox1.Text = MailInfoGrid.CurrentRow.Cells("Name").Value
            KeyTextBox.Text = MailInfoGrid.CurrentRow.Cells("phoneno").Value
            ValueTextBox.Text = MailInfoGrid.CurrentRow.Cells("Descriptions").Value
        End If
    End Sub

    Public Sub LoadColumns()
        ' Besides the four grid columns, this rebuilds the shared glQuery table that describes
        ' them to the query form.
        If MailInfoGrid.Columns.Count > 0 Then MailInfoGrid.Columns.Clear()
        Call DataHelpers.AddColumn(MailInfoGrid, "Name", "Name", 180, True, True, False, True, True, False, -1, True)
        Call DataHelpers.AddColumn(MailInfoGrid, "phoneno", "Con Tuoi", 180, True, True, False, True, True, False, -1, True)
        Call DataHelpers.AddColumn(MailInfoGrid, "Descriptions", "Mo Ta", 310, True, True, False, True, True, False, -1, True)
        Call DataHelpers.AddColumn(MailInfoGrid, "modifyby", "...", 30, True, True, False, True, True, False, -1, True)

        ' With four columns the bounds are (3, 2): four rows of three entries, filled in column
        ' order by the StoreGridRow calls below.
        ReDim DataHelpers.glQuery(MailInfoGrid.Columns.Count - 1, 2)
        Call DataHelpers.StoreGridRow(0, "Name", "C"c, "Name")
        Call DataHelpers.StoreGridRow(1, "phoneno", "C"c, "Con Tuoi")
        Call DataHelpers.StoreGridRow(2, "Descriptions", "C"c, "Mo Ta")
        Call DataHelpers.StoreGridRow(3, "modifyby", "N"c, "...")
    End Sub

    Public Sub LoadRows()
        ' The grid is cleared and rebuilt on every load. On any error the reader and command are
        ' released and a message is shown; rows read before the error stay, and QueryRecord is
        ' skipped, so buttons keep their previous state.
        If MailInfoGrid.Rows.Count > 0 Then MailInfoGrid.Rows.Clear()
        Try
            ' Example: a fresh form with empty baseCommandText runs SELECT * FROM gbq; once
            ' baseCommandText holds a filtered query, that text runs instead.
            If DataHelpers.baseCommandText = "" Then
                DataHelpers.DbSession.vOleDbCommand = New OleDbCommand(m_Command1, DataHelpers.DbSession.vOleDbCnn)
            Else
                DataHelpers.DbSession.vOleDbCommand = New OleDbCommand(DataHelpers.baseCommandText, DataHelpers.DbSession.vOleDbCnn)
            End If
            DataHelpers.DbSession.vOleDbDataReader = DataHelpers.DbSession.vOleDbCommand.ExecuteReader
            m_Ind = 0
            Do While DataHelpers.DbSession.vOleDbDataReader.Read() = True
                ' The new row lands at index m_Ind because the grid started empty.
                MailInfoGrid.Rows.Add()
                MailInfoGrid.Rows(m_Ind).Cells("Name").Value = DataHelpers.DbSession.vOleDbDataReader("Name")
                MailInfoGrid.Rows(m_Ind).Cells("phoneno").Value = DataHelpers.DbSession.vOleDbDataReader("phoneno")
                MailInfoGrid.Rows(m_Ind).Cells("Descriptions").Value = DataHelpers.DbSession.vOleDbDataReader("Descriptions")
                MailInfoGrid.Rows(m_Ind).Cells("modifyby").Value = DataHelpers.DbSession.vOleDbDataReader("modifyby")
                m_Ind += 1
            Loop
            Call DataHelpers.CmdClose(DataHelpers.DbSession.vOleDbCommand, DataHelpers.DbSession.vOleDbDataReader, Nothing)
            Call QueryRecord()
        Catch ex As Exception
            If DataHelpers.DbSession.vOleDbDataReader IsNot Nothing AndAlso Not DataHelpers.DbSession.vOleDbDataReader.IsClosed Then Call DataHelpers.DbSession.vOleDbDataReader.Close()
            If DataHelpers.DbSession.vOleDbCommand IsNot Nothing Then Call DataHelpers.DbSession.vOleDbCommand.Dispose()
            MsgBox("Query error: " + Err.Description)
        End Try
    End Sub

    Private Sub QueryRecord()
        ' Disabling Modify and Remove on an empty grid keeps F3, F4 and those buttons off a
        ' missing CurrentRow.
        If MailInfoGrid.Rows.Count > 0 Then
            MailInfoGrid.FirstDisplayedScrollingRowIndex = 0
            ModifyButton.Enabled = True
            RemoveButton.Enabled = True
            FilterLabel.Enabled = True
            SearchTextBox.Enabled = True
        Else
            ModifyButton.Enabled = False
            RemoveButton.Enabled = False
            FilterLabel.Enabled = False
            SearchTextBox.Enabled = False
        End If
    End Sub

    Private Sub CloseButton_Click(sender As Object, e As EventArgs) Handles CloseButton.Click
        ' This button saves. Name and phone are required. In text values each single quote is
        ' doubled so it stays inside the SQL literal, e.g. O'Neil becomes O''Neil. The new row's
        ' modifyby comes from GetNextId.
        If ComboBox1.Text.Trim() = "" Then
            MsgBox("Chưa Nhập Họ Tên", MsgBoxStyle.Information)
            ComboBox1.Focus()
        ElseIf KeyTextBox.Text.Trim = "" Then
            MsgBox("Chua Nhap Sdt", MsgBoxStyle.Information)
            KeyTextBox.Focus()
        Else
            If m_ModifyPos = 0 Then
                Call DataHelpers.ExecuteNonQuery(DataHelpers.DbSession.vOleDbCnn, "INSERT INTO gbq(modifyby,Name,phoneno,descriptions) VALUES(" & DataHelpers.GetNextId(DataHelpers.DbSession.vOleDbCnn, "gbq", -1) & ",'" & ComboBox1.Text.Replace("'", "''") & "','" & KeyTextBox.Text.Replace("'", "''") & "','" & ValueTextBox.Text.Replace("'", "''") & "')", True, True, "")
            ElseIf m_ModifyPos = 1 Then
                ' Updates the row whose modifyby is in the grid's current row; the grid stays
                ' disabled while editing, so that row is the one Modify loaded.
                Call DataHelpers.ExecuteNonQuery(DataHelpers.DbSession.vOleDbCnn, "UPDATE gbq SET Name ='" & ComboBox1.Text.Replace("'", "''") & "',phoneno='" & KeyTextBox.Text.Replace("'", "''") & "',descriptions='" & ValueTextBox.Text.Replace("'", "''") & "' WHERE modifyby=" & MailInfoGrid.CurrentRow.Cells("modifyby").Value, True, True, "")
            End If
            ' Back to browse mode, then the reload shows the written row.
            InputPanel.Enabled = False
            MailInfoGrid.Enabled = True
            ButtonPanel.Enabled = True
            Call LoadRows()
            MailInfoGrid.Focus()
        End If
    End Sub

    Public Sub LoadNameItems()
        ' Lists every Name in gbq, duplicates included. It has no error handling, so a failure
        ' reaches the caller.
        Call ComboBox1.Items.Clear()
        DataHelpers.DbSession.vOleDbCommand = New OleDbCommand("SELECT Name FROM gbq", DataHelpers.DbSession.vOleDbCnn)
        DataHelpers.DbSession.vOleDbDataReader = DataHelpers.DbSession.vOleDbCommand.ExecuteReader
        Do While DataHelpers.DbSession.vOleDbDataReader.Read = True
            ComboBox1.Items.Add(DataHelpers.DbSession.vOleDbDataReader("Name"))
        Loop
        Call DataHelpers.DbSession.vOleDbDataReader.Close()
        Call DataHelpers.DbSession.vOleDbCommand.Dispose()
    End Sub

    Private Sub HelpButton_Click(sender As Object, e As EventArgs) Handles HelpButton.Click
        ' Leaves without copying any values back.
        MainForm.ContactList.Enabled = True
        Me.Close()
        MainForm.ContactList.ContactButton.Focus()
    End Sub

    Private Sub OkButton_Click(sender As Object, e As EventArgs) Handles OkButton.Click
        ' If EditForm opened this form, it gets FillRecordFields results built from the two boxes;
        ' otherwise ContactList gets the raw phone and note text and the focus.
        If MainForm.EditForm.Visible = True And MainForm.EditForm.Enabled = False Then
            MainForm.EditForm.txtNamePhone.Text = MailModule.FillRecordFields(DataHelpers.EditRecord, KeyTextBox)
            MainForm.EditForm.txtDescription.Text = MailModule.FillRecordFields(DataHelpers.EditRecord, ValueTextBox)
            Me.Close()
        Else
            MainForm.ContactList.PhoneTextBox.Text = KeyTextBox.Text
            MainForm.ContactList.NoteTextBox.Text = ValueTextBox.Text
            MainForm.ContactList.Enabled = True
            Me.Close()
            MainForm.ContactList.ContactButton.Focus()
        End If
    End Sub

    Private Sub MailInfoGrid_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles MailInfoGrid.CellDoubleClick
        ' RowIndex -1 is the header row, which does not open an edit.
        If e.RowIndex >= 0 Then Call ModifyButton_Click(sender, e)
    End Sub

    Private Sub MailInfoGrid_DoubleClick(sender As Object, e As EventArgs) Handles MailInfoGrid.DoubleClick
        ' A double-click on a row is left to CellDoubleClick.
        Dim pt As Point = MailInfoGrid.PointToClient(Control.MousePosition)
        ' Double-clicking empty grid space, with no row under the mouse, acts like OK.
        If MailInfoGrid.HitTest(pt.X, pt.Y).RowIndex < 0 Then Call OkButton_Click(sender, e)
    End Sub

    Private Sub ResetButton_Click(sender As Object, e As EventArgs) Handles ResetButton.Click
        ' Discards edits without writing; the boxes keep the edited text until the next cell move
        ' refills them.
        InputPanel.Enabled = False
        MailInfoGrid.Enabled = True
        ButtonPanel.Enabled = True
        MailInfoGrid.Focus()
    End Sub

    Private Sub NewButton_Click(sender As Object, e As EventArgs) Handles NewButton.Click
        ' Insert mode with empty boxes; the name list is reloaded so names added earlier appear.
        m_ModifyPos = 0
        ValueTextBox.Text = ""
        KeyTextBox.Text = ""
        ComboBox1.Text = ""
        Call LoadNameItems()
        MailInfoGrid.Enabled = False
        ButtonPanel.Enabled = False
        InputPanel.Enabled = True
        ComboBox1.Focus()
    End Sub

    Private Sub ModifyButton_Click(sender As Object, e As EventArgs) Handles ModifyButton.Click
        ' Update mode; requires a current row, which the callers guard by Enabled state, RowCount
        ' or row index.
        m_ModifyPos = 1
        Call LoadNameItems()
        MailInfoGrid.Enabled = False
        ButtonPanel.Enabled = False
        ComboBox1.Text = MailInfoGrid.CurrentRow.Cells("Name").Value
        KeyTextBox.Text = MailInfoGrid.CurrentRow.Cells("phoneno").Value
        ValueTextBox.Text = MailInfoGrid.CurrentRow.Cells("Descriptions").Value
        InputPanel.Enabled = True
        ComboBox1.Focus()
    End Sub

    Private Sub MailInfoGrid_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles MailInfoGrid.CellEnter
        ' Runs on every cell move, keeping the search box and the three input boxes in step with
        ' the current row.
        Call DataHelpers.SyncSearchBox(e, SearchTextBox, Nothing)
        ComboBox1.Text = MailInfoGrid.CurrentRow.Cells("Name").Value
        KeyTextBox.Text = MailInfoGrid.CurrentRow.Cells("phoneno").Value
        ValueTextBox.Text = MailInfoGrid.CurrentRow.Cells("Descriptions").Value
    End Sub

    Private Sub RemoveButton_Click(sender As Object, e As EventArgs) Handles RemoveButton.Click
        ' Two confirmations are needed, and the first defaults to No; the row is deleted by its
        ' modifyby, then the grid is reloaded.
        If MsgBox("Xoa Khong???", MsgBoxStyle.YesNo Or MsgBoxStyle.Information Or MsgBoxStyle.DefaultButton2, "Attention") = MsgBoxResult.Yes Then
            If MsgBox("Xoa Khong???", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, "Attention") = MsgBoxResult.Yes Then
                Call DataHelpers.ExecuteNonQuery(DataHelpers.DbSession.vOleDbCnn, "DELETE FROM gbq WHERE modifyby=" & MailInfoGrid.CurrentRow.Cells("modifyby").Value, True, True, "")
                Call LoadRows()
            End If
        End If
        MailInfoGrid.Focus()
    End Sub

    Private Sub SearchTextBox_TextChanged(sender As Object, e As EventArgs) Handles SearchTextBox.TextChanged
        Call DataHelpers.LocateCursor(MailInfoGrid, DataHelpers.lPosx, SearchTextBox)
    End Sub

    Private Sub MailInfoGrid_KeyPress(sender As Object, e As KeyPressEventArgs) Handles MailInfoGrid.KeyPress
        Call DataHelpers.myToLower(e.KeyChar, SearchTextBox)
    End Sub

    Private Sub QueryButton_Click(sender As Object, e As EventArgs) Handles QueryButton.Click
        ' Registers this form as the caller and hands its default SELECT to the query form; the
        ' resulting baseCommandText is read by EnabledChanged.
        Try
            MainForm.QueryForm.CallerForm = Me
            DataHelpers.glCmdText = m_Command1
            MainForm.QueryForm.Show()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, "Cannot open form")
        End Try
    End Sub

    Private Sub ComboBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboBox1.KeyDown
        Call DataHelpers.myTabKeyNh(sender, e.KeyCode)
    End Sub

    Private Sub MailInfoGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles MailInfoGrid.KeyDown
        ' Paging or arrow keys clear the search box. Enter opens the current row for editing and
        ' is marked handled.
        If (e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.PageUp) Then
            SearchTextBox.Text = ""
        ElseIf e.KeyCode = Keys.Enter Then
            e.Handled = True
            If MailInfoGrid.RowCount > 0 Then Call ModifyButton_Click(sender, e)
        End If
    End Sub

    Private Sub ValueTextBox_KeyDown(sender As Object, e As KeyEventArgs) Handles ValueTextBox.KeyDown
        ' Enter is swallowed in the description box, so it adds no character there.
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub MacroButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MacroButton.Click
        MainForm.MacroForm.MacroOwner = Me
        ' Clicking the macro button focuses it, so the description box becomes the target; Alt+M
        ' from another box, e.g. KeyTextBox, targets that box.
        MainForm.MacroForm.MacroTarget = IIf(ActiveControl.Name = MacroButton.Name, ValueTextBox, ActiveControl)
        MainForm.MacroForm.Show()
    End Sub
End Class
End Namespace
