' Provides a Windows Forms screen for listing, filtering, adding, editing, deleting and printing
' job records kept in an OleDb database, each with a date, sender, motor, technical text fields
' and an optional photo. GridPanel lists the records and EntryPanel edits one; the handlers swap
' which is visible, and the keyboard shortcuts depend on it. Entering a grid cell reloads that
' row's record into the entry controls and xCod. Modify therefore relies on CellEnter having run,
' and Save uses mAddMode from New or Modify to choose between insert-plus-update and update only.
' BuildInvoiceText fills a template file with the marked rows for printing.
Imports System.Data.OleDb
Imports App.Forms
Imports App.Forms2
Imports Localization
Namespace DataEntry
Public Class JobEntryForm
    ''' <summary>
    ''' Read in Load and Form_Closing, so a caller must set it before the form loads. True restyles
    ''' the grid, hides New, Modify and Remove, shows the extra detail columns and decides which
    ''' main-menu item is reselected on close.
    ''' </summary>
    Public IsPrintMode As Boolean = False
    ''' <summary>
    ''' Set to True by NewButton_Click and False by ModifyButton_Click. SaveButton_Click reads it to
    ''' decide whether to insert a new row first and whether to return to the grid afterwards.
    ''' </summary>
    Private mAddMode As Boolean = False
    ''' <summary>
    ''' Folder under the application's current path where copies of job photos are kept;
    ''' SaveButton_Click creates it when it is missing.
    ''' </summary>
    Private xPhotoPth As String = DataHelpers.CurrentPath + StringTable.PhotoFolderName()
    ''' <summary>
    ''' Photo file name of the record last loaded by RecordGrid_CellEnter, cleared on every cell
    ''' entry. Modify builds the photo path from it, and Save compares the path box against that
    ''' path to avoid copying an unchanged photo again.
    ''' </summary>
    Private xCod As String = StringTable.EmptyText()

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Doubles every single quote so the value can sit inside a quoted literal in the concatenated
    ''' SQL; a Nothing argument throws.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        Return value.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Puts the main window back as it was when the form opened: the side panel is shown, the Jobs
    ''' menu reopened, and the print or entry item reselected according to IsPrintMode.
    ''' </summary>
    Private Sub Form_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        MainForm.Instance.SidePanel.Visible = True
        MainForm.Instance.JobsMenu.ShowDropDown()
        MainForm.Instance.JobsMenuBar.Select()
        If IsPrintMode Then
            MainForm.Instance.PrintJobsItem.Select()
        Else
            MainForm.Instance.JobEntryItem.Select()
        End If
    End Sub

    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Escape works on both panels: it closes the form from the grid or goes back from the
        ' entry panel without saving.
        If e.KeyCode = Keys.Escape Then
            e.Handled = True
            ExitButton_Click(sender, e)
        ElseIf GridPanel.Visible Then
            If e.KeyCode = Keys.F2 Then
                Me.NewButton_Click(sender, e)
            ElseIf e.KeyCode = Keys.F3 Then
                Me.ModifyButton_Click(sender, e)
            ElseIf e.KeyCode = Keys.F4 Then
                Me.RemoveButton_Click(sender, e)
            ElseIf e.KeyCode = Keys.F5 Then
                PrintInvButton_Click(sender, e)
            ElseIf e.KeyCode = Keys.F8 Then
                PrintButton.PerformClick()
            ElseIf e.KeyCode = Keys.F9 And QueryButton.Enabled Then
                QueryButton.PerformClick()
            End If
        ElseIf EntryPanel.Visible Then
            If e.KeyCode = Keys.F10 Then
                Me.SaveButton_Click(sender, e)
            End If
        End If

    End Sub

    Private Sub Form_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Hidden while it is sized and styled, then shown before the combo boxes and grid are
        ' filled.
        Me.Hide()
        If IsPrintMode Then
            ' The last argument is False in print mode and True otherwise; the normal mode also
            ' rescales the grid columns.
            DataHelpers.ArrangeChildForm(Me, -1, -1, -1, False)
            ' A failure creating the fonts is swallowed, so the grid keeps its default style and
            ' loading continues.
            Try
                RecordGrid.ColumnHeadersDefaultCellStyle.Font = New Font(StringTable.FontName(), 10, FontStyle.Bold)
                RecordGrid.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
                RecordGrid.DefaultCellStyle.Font = New Font(StringTable.FontName(), 10, FontStyle.Regular)
            Catch
            End Try
            RecordGrid.RowTemplate.Height = 23
        Else
            DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)
            ScreenScaler.ScaleGridColumns(RecordGrid, -1)
        End If
        MainForm.Instance.TitleLabel.Text = Me.TitleLabel.Text
        ' GridPanel gets its database file here, before RefreshGrid asks it to load rows.
        GridPanel.DbSourceFile = DataHelpers.CurrentPath + StringTable.GetString1020()
        GridPanel.SetDbFldToQry = True
        MyBase.Show()
        DataHelpers.FillComboBox(DataHelpers.ConnectionHolder2.connectionString, StringTable.SenderListSql(), FilterSenderComboBox, False)
        DataHelpers.FillComboBox(DataHelpers.ConnectionHolder2.connectionString, StringTable.MotorListSql(), FilterMotorComboBox, False)
        ' A blank first item lets the user choose no filter; RefreshGrid skips any filter whose
        ' text trims to empty. The entry combos get no blank item.
        FilterSenderComboBox.Items.Insert(0, StringTable.EmptyText())
        FilterMotorComboBox.Items.Insert(0, StringTable.EmptyText())
        DataHelpers.FillComboBox(DataHelpers.ConnectionHolder2.connectionString, StringTable.SenderListSql(), Me.SenderComboBox, False)
        DataHelpers.FillComboBox(DataHelpers.ConnectionHolder2.connectionString, StringTable.MotorListSql(), MotorComboBox, False)
        RefreshGrid()
        ' Applied after RefreshGrid, so the first load still has the editing buttons visible.
        ' PrintInvButton moves into the slot left by the hidden RemoveButton.
        If IsPrintMode Then
            RecordGrid.Columns(Me.DisplayJobDateColumn.Index).Width = 100
            Me.TitleLabel.Text = StringTable.PrintTitleText()
            NewButton.Visible = False
            ModifyButton.Visible = False
            RemoveButton.Visible = False
            PrintInvButton.Left = RemoveButton.Left
        End If
        ' Every column from HpColumn through the next-to-last is visible only in print mode, and
        ' the last column is left alone. For example, if HpColumn has index 5 in a 20-column grid,
        ' indices 5 to 18 are toggled and 19 is untouched.
        For z As Integer = RecordGrid.Columns(HpColumn.Name).Index To RecordGrid.ColumnCount - 2
            RecordGrid.Columns(z).Visible = IsPrintMode
        Next
    End Sub

    Private Sub ExitButton_Click(sender As Object, e As System.EventArgs) Handles ExitButton.Click
        If GridPanel.Visible Then
            Close()
        ElseIf EntryPanel.Visible Then
            BackButton_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Checks date, sender and motor in that order, focusing the first one missing. In add mode it
    ''' takes the next id and inserts a row holding only that id. In both modes it then writes every
    ''' field with one UPDATE keyed by mRecId, stores the photo, updates the combos and refreshes
    ''' the grid.
    ''' </summary>
    Private Sub SaveButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveButton.Click
        If JobDatePicker.IsBlankDate(StringTable.EmptyText(), False) Then
            MsgBox(StringTable.DateRequiredMessage(), MsgBoxStyle.Information, Nothing)
            JobDatePicker.Focus()
        ElseIf SenderComboBox.Text.Trim = StringTable.EmptyText() Then
            MsgBox(StringTable.SenderRequiredMessage(), MsgBoxStyle.Information, Nothing)
            SenderComboBox.Focus()
        ElseIf MotorComboBox.Text.Trim = StringTable.EmptyText() Then
            MsgBox(StringTable.MotorRequiredMessage(), MsgBoxStyle.Information, Nothing)
            MotorComboBox.Focus()
        Else
            Dim mRecId As Integer = 0
            If mAddMode Then
                mRecId = DataHelpers.GetNextId(DataHelpers.ConnectionHolder2.connectionString, StringTable.JobTableName(), -1)
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.InsertJobSql() & mRecId & StringTable.SqlClose(), True, True, StringTable.EmptyText())
            Else
                ' In edit mode the id comes from the current grid row, so the selection must still
                ' be the row Modify opened.
                mRecId = RecordGrid.CurrentRow.Cells(SerialColumn.Name).Value
            End If
            ' The date is written twice, as the picker's display text and in save format. Sender
            ' and motor have every occurrence of the GetString1059 text removed and are trimmed.
            ' All other fields pass through SqlText, trimmed except Conn1 and Conn2.
            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.UpdateJobSql() & SqlText(JobDatePicker.Text) & StringTable.SqlSaveDatePart() & JobDatePicker.SetDateInSaveFormat() & StringTable.SqlSenderPart() & SenderComboBox.Text.Replace(StringTable.GetString1059(), StringTable.EmptyText()).Trim & StringTable.SqlMotorPart() & MotorComboBox.Text.Replace(StringTable.GetString1059(), StringTable.EmptyText()).Trim & StringTable.SqlHpPart() & SqlText(Me.HpTextBox.Text.Trim) & StringTable.SqlRpmPart() & SqlText(Me.RpmTextBox.Text.Trim) & StringTable.SqlPitchPart() & SqlText(PitchTextBox.Text.Trim) & StringTable.SqlSwgPart() & SqlText(Me.SwgTextBox.Text.Trim) & StringTable.SqlSlotPart() & SqlText(Me.SlotTextBox.Text.Trim) & StringTable.SqlTonsPart() & SqlText(Me.TonsTextBox.Text.Trim) & StringTable.SqlConn1Part() & SqlText(Me.Conn1TextBox.Text) & StringTable.SqlPhasePart() & SqlText(Me.PhaseTextBox.Text.Trim) & StringTable.SqlAmpPart() & SqlText(Me.AmpTextBox.Text.Trim) & StringTable.SqlLengthPart() & SqlText(Me.LengthTextBox.Text.Trim) & StringTable.SqlOdPart() & SqlText(Me.OdTextBox.Text.Trim) & StringTable.SqlConn2Part() & SqlText(Me.Conn2TextBox.Text) & StringTable.SqlWeightPart() & SqlText(Me.WeightTextBox.Text.Trim) & StringTable.SqlWindingPart() & SqlText(Me.WindingTextBox.Text.Trim) & StringTable.GetString9022() & SqlText(Me.RemarkTextBox.Text.Trim) & StringTable.GetString1135() & mRecId, True, True, StringTable.EmptyText())
            ' Photo errors are swallowed here, after the record data has already been written, so
            ' the rest of the save still runs.
            Try
                If Not FileHelper.FileSystem.DirectoryExists(xPhotoPth) Then
                    FileHelper.FileSystem.CreateDirectory(xPhotoPth)
                End If
                Dim xFil As String = StringTable.EmptyText()
                If Not Me.PhotoPathTextBox.Text.Trim() = StringTable.EmptyText() Then
                    ' An unchanged photo in edit mode: the path box still holds the path
                    ' ModifyButton_Click built from xCod, so the stored name is kept and nothing
                    ' is copied.
                    If Not mAddMode AndAlso Not xCod = StringTable.EmptyText() AndAlso Me.PhotoPathTextBox.Text = xPhotoPth & StringTable.GetString1043() & xCod Then
                        xFil = xCod
                    ElseIf FileHelper.FileSystem.FileExists(Me.PhotoPathTextBox.Text) Then
                        ' A new photo is named PhotoFilePrefix, then the record id padded to four
                        ' characters with "0", then the source file's own name, and it is copied
                        ' into the photo folder.
                        xFil = StringTable.PhotoFilePrefix() & DataHelpers.PadText(CStr(mRecId), 4, "0"c) & FileHelper.FileSystem.GetFileInfo(Me.PhotoPathTextBox.Text).Name
                        Try
                            ' Overwrites any file of that name. On failure the message is shown
                            ' and rethrown to the outer empty Catch, so the photo column is not
                            ' updated.
                            FileHelper.FileSystem.CopyFile(Me.PhotoPathTextBox.Text, xPhotoPth & StringTable.GetString1043() & xFil, True)
                        Catch
                            MsgBox(Err.Description, MsgBoxStyle.Critical, Nothing)
                            Throw
                        End Try
                    End If
                    ' Runs whenever the path box is non-empty. If the path names no existing file,
                    ' xFil stays empty and the stored photo name is blanked. An empty path box
                    ' skips this, keeping the old name.
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.UpdatePhotoSql() & SqlText(xFil) & StringTable.GetString1135() & mRecId, False, True, StringTable.EmptyText())
                End If
            Catch : End Try
            ' Newly typed senders and motors are added to the entry drop-downs so later entries
            ' offer them; the filter combos are not changed.
            If SenderComboBox.Items.IndexOf(SenderComboBox.Text.Trim) = -1 Then
                SenderComboBox.Items.Add(SenderComboBox.Text.Trim)
            End If
            If MotorComboBox.Items.IndexOf(MotorComboBox.Text.Trim) = -1 Then
                MotorComboBox.Items.Add(MotorComboBox.Text.Trim)
            End If
            RefreshGrid()
            ' After an edit the list is shown again; after an add a fresh blank entry opens for
            ' the next job.
            If Not mAddMode Then
                BackButton_Click(sender, e)
            Else
                NewButton_Click(sender, e)
            End If
        End If
    End Sub

    Private Sub NewButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NewButton.Click
        mAddMode = True
        EntryPanel.Visible = True
        GridPanel.Visible = False
        ' Clears the entry panel's controls and hides the photo, then sets the date to the current
        ' date so only the other fields need typing.
        DataHelpers.ClearControls(Me, EntryPanel)
        PhotoBox.Visible = False
        Me.JobDatePicker.SetDateInShowFormat(DataHelpers.CurrentDate, False)
        Me.JobDatePicker.Focus()
    End Sub

    Private Sub ModifyButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ModifyButton.Click
        ' The field values are already in the controls from RecordGrid_CellEnter; only the photo
        ' is set here, from xCod.
        mAddMode = False
        EntryPanel.Visible = True
        PhotoBox.Visible = False
        Try
            ' The photo box and path are reset first so an earlier record's photo never lingers. A
            ' missing or unreadable file leaves the photo hidden, and load errors are swallowed.
            PhotoBox.ImageLocation = StringTable.EmptyText()
            Me.PhotoPathTextBox.Text = StringTable.EmptyText()
            If Not xCod = StringTable.EmptyText() Then
                Me.PhotoPathTextBox.Text = xPhotoPth & StringTable.GetString1043() & xCod
                If FileHelper.FileSystem.FileExists(Me.PhotoPathTextBox.Text.Trim) Then
                    PhotoBox.Load(Me.PhotoPathTextBox.Text.Trim)
                    PhotoBox.Refresh()
                    PhotoBox.Visible = True
                End If
            End If
        Catch : End Try
        GridPanel.Visible = False
        JobDatePicker.Focus()
    End Sub

    Private Sub RemoveButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RemoveButton.Click
        Try
            RecordGrid.Focus()
            ' Two confirmations, each defaulting to No, must both be answered Yes before anything
            ' is deleted.
            If MsgBox(StringTable.StringAt19973(), MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2, StringTable.CachedText1255()) = MsgBoxResult.Yes Then
                If MsgBox(StringTable.CachedText1256(), MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2, StringTable.CachedText1255()) = MsgBoxResult.Yes Then
                    ' Deletes by the current row's id, then removes just that row from the grid
                    ' without calling RefreshGrid, so the total label and button states stay as
                    ' they were until the next refresh.
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.DeleteJobSql() & RecordGrid.CurrentRow.Cells(SerialColumn.Name).Value, True, True, StringTable.EmptyText())
                    RecordGrid.Rows.RemoveAt(RecordGrid.CurrentRow.Index)
                End If
            End If
        Catch : End Try
        RecordGrid.Focus()
    End Sub

    Private Sub BackButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BackButton.Click
        EntryPanel.Visible = False
        GridPanel.Visible = True
        Me.RecordGrid.Focus()
    End Sub

    ''' <summary>
    ''' Builds a filter from the two filter combos and passes it with the grid panel and its
    ''' database path to SetDllGridFld to reload the rows. It then updates the buttons and record
    ''' count from the new row count.
    ''' </summary>
    Private Sub RefreshGrid()
        Dim mFltr As String = StringTable.EmptyText()
        If Me.FilterSenderComboBox.Text.Trim <> StringTable.EmptyText() Then
            mFltr &= StringTable.SenderFilterPrefix() & SqlText(Me.FilterSenderComboBox.Text.Trim) & StringTable.GetString1059()
        End If
        If Me.FilterMotorComboBox.Text.Trim <> StringTable.EmptyText() Then
            ' GetString1053 starts the text when the motor is the only filter, and GetString1052
            ' joins it after an existing sender filter.
            mFltr += IIf(mFltr.Trim = StringTable.EmptyText(), StringTable.GetString1053(), StringTable.GetString1052()) + StringTable.MotorFilterPrefix() & SqlText(Me.FilterMotorComboBox.Text.Trim) & StringTable.GetString1059()
        End If
        mySWTOOL.melraRel.ToolModule.SetDllGridFld(GridPanel, GridPanel.DbSourcePath, mFltr, StatusFiles.TitleText)
        ' With no rows, the buttons that act on a current row are disabled.
        If RecordGrid.RowCount = 0 Then
            ModifyButton.Enabled = False
            RemoveButton.Enabled = False
            PrintButton.Enabled = False
            PrintInvButton.Enabled = False
        Else
            ModifyButton.Enabled = True
            RemoveButton.Enabled = True
            PrintButton.Enabled = True
            PrintInvButton.Enabled = True
        End If
        TotalRecordsLabel.Text = RecordGrid.RowCount
        RecordGrid.Focus()
    End Sub

    Private Sub RecordGrid_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles RecordGrid.CellEnter
        ' Cleared first so a failed or empty read leaves no stale photo name for
        ' ModifyButton_Click.
        xCod = StringTable.EmptyText()
        Dim cmd As OleDbCommand = Nothing
        Dim dr As OleDbDataReader = Nothing
        Try
            ' The query button is disabled only while a cell in the mark column is entered.
            QueryButton.Enabled = IIf(e.ColumnIndex = RecordGrid.Columns(MarkColumn.Name).Index, False, True)
            ' Every cell entry re-reads the full record for the current row's id, so the entry
            ' panel always holds the record under the cursor.
            cmd = New OleDbCommand(StringTable.SelectJobSql() & RecordGrid.CurrentRow.Cells(SerialColumn.Name).Value, DataHelpers.ConnectionHolder2.connectionString)
            dr = cmd.ExecuteReader
            ' Read runs before HasRows is checked; with no matching row the controls keep their
            ' previous values and only xCod is cleared.
            dr.Read()
            If dr.HasRows Then
                Me.JobDatePicker.SetDateInShowFormat(dr(StringTable.JobDateField()), False)
                Me.SenderComboBox.Text = dr(StringTable.SenderNameField()).ToString
                Me.MotorComboBox.Text = dr(StringTable.MotorField()).ToString
                Me.HpTextBox.Text = dr(StringTable.HpField()).ToString
                Me.RpmTextBox.Text = dr(StringTable.RpmField()).ToString
                Me.PitchTextBox.Text = dr(StringTable.PitchField()).ToString
                Me.SlotTextBox.Text = dr(StringTable.SlotField()).ToString
                Me.SwgTextBox.Text = dr(StringTable.SwgField()).ToString
                Me.TonsTextBox.Text = dr(StringTable.TonsField()).ToString
                Me.Conn1TextBox.Text = dr(StringTable.Conn1Field()).ToString
                Me.PhaseTextBox.Text = dr(StringTable.PhaseField()).ToString
                Me.AmpTextBox.Text = dr(StringTable.AmpField()).ToString
                Me.LengthTextBox.Text = dr(StringTable.LengthField()).ToString
                Me.OdTextBox.Text = dr(StringTable.OdField()).ToString
                Me.Conn2TextBox.Text = dr(StringTable.Conn2Field()).ToString
                Me.WeightTextBox.Text = dr(StringTable.Text19403()).ToString
                Me.WindingTextBox.Text = dr(StringTable.WindingField()).ToString
                Me.RemarkTextBox.Text = dr(StringTable.CachedString767()).ToString
                xCod = dr(StringTable.PhotoField()).ToString.Trim
            End If
        Catch
        Finally
            ' Errors are swallowed. The reader and command are closed only when ExecuteReader
            ' actually produced a reader.
            If dr IsNot Nothing Then
                DataHelpers.CloseReader(cmd, dr, Nothing)
            End If
        End Try
    End Sub

    Private Sub SelectAllCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SelectAllCheckBox.CheckedChanged
        ' Sets the mark cell of every row to the check box state; BuildInvoiceText prints the
        ' marked rows.
        For z As Integer = 0 To RecordGrid.RowCount - 1
            RecordGrid(MarkColumn.Name, z).Value = SelectAllCheckBox.Checked
        Next
    End Sub

    Private Sub RecordGrid_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles RecordGrid.CellMouseDoubleClick
        ' A double-click opens the current record for editing, the same as the Modify button.
        ModifyButton_Click(sender, e)
    End Sub

    Private Sub RecordGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RecordGrid.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Marking Enter handled keeps the grid from moving to the next row before the current
            ' record opens for editing.
            e.Handled = True
            ModifyButton_Click(sender, e)
        End If
    End Sub

    Private Sub ComboBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles SenderComboBox.KeyDown, MotorComboBox.KeyDown
        ' Key handling for both entry combos is passed to DataHelpers.HandleComboKey with only the
        ' key code.
        DataHelpers.HandleComboKey(sender, e.KeyCode)
    End Sub

    Private Sub PrintInvButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrintInvButton.Click
        ' Opens the report form with the report number held in ReportHelpers.Slot52, passing this
        ' form as an argument.
        Dim reportNo As Integer = ReportHelpers.Slot52
        ReportHelpers.ShowReportForm(reportNo, Me, True, False, False)
    End Sub

    ''' <summary>
    ''' Splits the invoice template at two marker strings into a leading part, a repeatable row
    ''' section and a trailing part. It adds one section per selected row, fills the section's tags
    ''' from the database and leaves the result in ReportHelpers.OutputBuffer. Returns False on any
    ''' exception and True otherwise.
    ''' </summary>
    Public Function BuildInvoiceText() As Boolean
        Dim xFN As New Collections.ArrayList
        Dim xWhere As String = StringTable.EmptyText()
        Try
            Dim z As Integer = 0
            Dim xTmpl As String = FileHelper.FileSystem.ReadAllText(DataHelpers.TemplatePath + StringTable.InvoiceTemplateFile())
            For z = 0 To RecordGrid.RowCount - 1
                ' A row is printed if it is marked or is the current row, so the current row is
                ' always included even when unmarked. An empty grid runs no iterations.
                If RecordGrid(MarkColumn.Name, z).Value Or z = RecordGrid.CurrentRow.Index Then
                    xFN = New Collections.ArrayList
                    ' Uses the shared Command and Reader on ConnectionHolder2, which are closed
                    ' again before the next row.
                    DataHelpers.ConnectionHolder2.Command = New OleDbCommand(StringTable.SelectJobSql() & RecordGrid(SerialColumn.Name, z).Value, DataHelpers.ConnectionHolder2.connectionString)
                    DataHelpers.ConnectionHolder2.Reader = DataHelpers.ConnectionHolder2.Command.ExecuteReader
                    DataHelpers.ConnectionHolder2.Reader.Read()
                    If xWhere.Trim = StringTable.EmptyText() Then
                        ' For the first row, everything before the first GetCachedString7872
                        ' marker is taken.
                        xWhere &= xTmpl.Substring(0, xTmpl.IndexOf(StringTable.GetCachedString7872()))
                    Else
                        ' Later rows append the separator, DefaultSlot, the separator again, and
                        ' the text from six characters past the GetCachedString7949 marker up to
                        ' the GetCachedString7872 marker. For example, with the markers at 100 and
                        ' 400 this takes 294 characters, from index 106 to 399.
                        xWhere += StringTable.CachedText1528() & ReportHelpers.DefaultSlot & StringTable.CachedText1528() & xTmpl.Substring(xTmpl.IndexOf(StringTable.GetCachedString7949()) + 6, xTmpl.IndexOf(StringTable.GetCachedString7872()) - xTmpl.IndexOf(StringTable.GetCachedString7949()) - 6)
                    End If
                    xFN.Add(New Object() {StringTable.DateTag(), mySWTOOL.melraRel.ToolModule.SetDateInShowFormat(DataHelpers.ConnectionHolder2.Reader(StringTable.JobDateField()))})
                    xFN.Add(New Object() {StringTable.SenderTag(), DataHelpers.ConnectionHolder2.Reader(StringTable.SenderNameField())})
                    xFN.Add(New Object() {StringTable.MotorTag(), DataHelpers.ConnectionHolder2.Reader(StringTable.MotorField())})
                    xFN.Add(New Object() {StringTable.HpTag(), DataHelpers.ConnectionHolder2.Reader(StringTable.HpField())})
                    xFN.Add(New Object() {StringTable.RpmTag(), DataHelpers.ConnectionHolder2.Reader(StringTable.RpmField())})
                    xFN.Add(New Object() {StringTable.PitchTag(), DataHelpers.ConnectionHolder2.Reader(StringTable.PitchField())})
                    xFN.Add(New Object() {StringTable.SlotTag(), DataHelpers.ConnectionHolder2.Reader(StringTable.SlotField())})
                    xFN.Add(New Object() {StringTable.SwgTag(), DataHelpers.ConnectionHolder2.Reader(StringTable.SwgField())})
                    xFN.Add(New Object() {StringTable.TonsTag(), DataHelpers.ConnectionHolder2.Reader(StringTable.TonsField())})
                    xFN.Add(New Object() {StringTable.Conn1Tag(), DataHelpers.ConnectionHolder2.Reader(StringTable.Conn1Field())})
                    xFN.Add(New Object() {StringTable.PhaseTag(), DataHelpers.ConnectionHolder2.Reader(StringTable.PhaseField())})
                    xFN.Add(New Object() {StringTable.AmpTag(), DataHelpers.ConnectionHolder2.Reader(StringTable.AmpField())})
                    xFN.Add(New Object() {StringTable.LengthTag(), DataHelpers.ConnectionHolder2.Reader(StringTable.LengthField())})
                    xFN.Add(New Object() {StringTable.OdTag(), DataHelpers.ConnectionHolder2.Reader(StringTable.OdField())})
                    xFN.Add(New Object() {StringTable.Conn2Tag(), DataHelpers.ConnectionHolder2.Reader(StringTable.Conn2Field())})
                    xFN.Add(New Object() {StringTable.Text19473(), DataHelpers.ConnectionHolder2.Reader(StringTable.Text19403())})
                    xFN.Add(New Object() {StringTable.WindingTag(), DataHelpers.ConnectionHolder2.Reader(StringTable.WindingField())})
                    ' In the remark field, each CachedText1528 is replaced with LineBreakMarkup
                    ' before it goes into the template.
                    xFN.Add(New Object() {StringTable.GetString5811(), DataHelpers.ConnectionHolder2.Reader(StringTable.GetString8721()).ToString.Replace(StringTable.CachedText1528(), StringTable.LineBreakMarkup())})
                    Try
                        ' The photo path is filled only when PhotoCheckBox is checked and the
                        ' stored file exists. Otherwise the photo tag is blanked, and when
                        ' ExtractBetween returns a non-Nothing third element, xWhere is rebuilt
                        ' from its third and fourth elements.
                        If Me.PhotoCheckBox.Checked And FileHelper.FileSystem.FileExists(xPhotoPth & StringTable.GetString1043() & DataHelpers.ConnectionHolder2.Reader(StringTable.PhotoField())) Then
                            xFN.Add(New Object() {StringTable.PhotoTag(), xPhotoPth & StringTable.GetString1043() & DataHelpers.ConnectionHolder2.Reader(StringTable.PhotoField())})
                        Else
                            xFN.Add(New Object() {StringTable.PhotoTag(), StringTable.EmptyText()})
                            Dim xImg As Object = DataHelpers.ExtractBetween(StringTable.ImageStartTag(), StringTable.ImageEndTag(), xWhere)
                            If Not IsNothing(xImg(2)) Then
                                xWhere = xImg(2) & xImg(3)
                            End If
                        End If
                    Catch : End Try
                    DataHelpers.CloseReader(DataHelpers.ConnectionHolder2.Command, DataHelpers.ConnectionHolder2.Reader, Nothing)
                    ' Tag replacement is applied to the whole accumulated text after each row. The
                    ' leftover image start and end tags are then removed.
                    xWhere = ReportHelpers.RenderTableList(xFN, xWhere)
                    xWhere = xWhere.Replace(StringTable.ImageStartTag(), StringTable.EmptyText())
                    xWhere = xWhere.Replace(StringTable.ImageEndTag(), StringTable.EmptyText())
                End If
            Next
            ' With no row selected the buffer is empty. Otherwise the template text from the
            ' GetCachedString7872 marker onward is appended after a separator.
            ReportHelpers.OutputBuffer = xWhere
            If Not xWhere.Trim = StringTable.EmptyText() Then
                ReportHelpers.OutputBuffer = ReportHelpers.OutputBuffer + StringTable.CachedText1528() + xTmpl.Substring(xTmpl.IndexOf(StringTable.GetCachedString7872()))
            End If
        Catch
            ' No message is shown, and OutputBuffer keeps whatever was last assigned before the
            ' failure.
            Return False
        End Try
        Return True
    End Function

    Private Sub FilterSenderComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FilterSenderComboBox.SelectedIndexChanged
        ' Any change to either filter reloads the grid at once with both filters applied.
        RefreshGrid()
    End Sub

    Private Sub FilterMotorComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FilterMotorComboBox.SelectedIndexChanged
        RefreshGrid()
    End Sub

    ''' <summary>
    ''' Only sets the path box and previews the chosen image. The file is copied into the photo
    ''' folder when the record is saved.
    ''' </summary>
    Private Sub BrowsePhotoButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BrowsePhotoButton.Click
        Try
            Dim OpenFileDialog1 As New OpenFileDialog
            If Not OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                Me.PhotoPathTextBox.Text = OpenFileDialog1.FileName
                If Not Me.PhotoPathTextBox.Text.Trim() = StringTable.EmptyText() Then
                    If FileHelper.FileSystem.FileExists(Me.PhotoPathTextBox.Text.Trim()) Then
                        Me.PhotoBox.Load(Me.PhotoPathTextBox.Text.Trim())
                        Me.PhotoBox.Visible = True
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Nothing)
        End Try
    End Sub
End Class
End Namespace
