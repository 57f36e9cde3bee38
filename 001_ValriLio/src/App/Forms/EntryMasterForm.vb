' Keeps a grid of named records, each with a remark and a serial number, and lets the user add,
' edit, delete and copy them through an entry panel that takes turns with the grid. FillGrid loads
' the grid. DgForm_CellEnter loads the selected row's name and remark into the entry boxes and
' sets CurrentSrno, and the buttons then act on that serial. Saving goes through hdsave: on an add
' it allocates a serial, inserts it and seeds child rows through SplitPay, then it writes the name
' and remark. Copying reuses SplitPay and setdefault to rebuild the source's child, default and
' detail rows under a new serial. All handlers share the mode flag and CurrentSrno, FillGrid and
' setdefault share the DbSession command and reader, and serials of 5 or less cannot be deleted
' and keep their names fixed.
Imports System.Data.OleDb
Namespace App.Forms
Public Class EntryMasterForm
    ''' <summary>
    ''' False means the entry panel is adding a new record; True means it edits the record at
    ''' CurrentSrno. hdsave inserts a row and seeds its child rows only while this is False.
    ''' BtnSched and BtnLedger set it to True after a save, so a later save updates the row that was
    ''' just inserted instead of inserting it a second time.
    ''' </summary>
    Dim mode As Boolean = False
    ''' <summary>
    ''' Serial of the record being shown or edited. It is set to 0 by BtnNew, read from the grid by
    ''' CellEnter and BtnDel, and assigned by hdsave when an add allocates a number. Values of 5 or
    ''' below are treated as fixed records: BtnDel refuses them and BtnMod locks their name box.
    ''' </summary>
    Public CurrentSrno As Integer = 0
    ''' <summary>
    ''' Runs on every close, whether it comes from BtnExit, the Escape shortcut or the window's
    ''' close box, and shows the menu form again. Hiding the form (as BtnSched and BtnLedger do)
    ''' does not raise this event.
    ''' </summary>
    Private Sub Me_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Global.App.Forms2.MainForm.MenuForm().Show()
    End Sub

    ''' <summary>
    ''' Keyboard shortcuts that mirror the buttons. Which set applies depends on which panel is
    ''' enabled, and the two panels are always switched together so only one is enabled at a time.
    ''' In entry mode, F10 saves and Escape backs out to the grid. In grid mode, F2, F3 and F4 map
    ''' to new, modify and delete, and Escape closes the form.
    ''' </summary>
    Private Sub Me_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If PnlEnt.Enabled Then
            If e.KeyCode = Keys.F10 And BtnSave.Enabled = True Then
                BtnSave_Click(sender, e)
            ElseIf e.KeyCode = Keys.Escape Then
                ' Marking Escape as handled keeps it from being processed further after this
                ' handler leaves the entry panel.
                e.Handled = True
                BtnBack_Click(sender, e)
            End If
        Else
            ' The grid shortcuts, including Escape-to-close, all depend on BtnNew being enabled as
            ' well as the grid panel, so disabling BtnNew turns off all four keys. F3 and F4
            ' additionally need their own buttons enabled, which enda controls.
            If PnlGrd.Enabled = True And BtnNew.Enabled = True Then
                If e.KeyCode = Keys.F2 Then
                    BtnNew_Click(sender, e)
                ElseIf e.KeyCode = Keys.F3 And BtnMod.Enabled = True Then
                    BtnMod_Click(sender, e)
                ElseIf e.KeyCode = Keys.F4 And BtnDel.Enabled = True Then
                    BtnDel_Click(sender, e)
                ElseIf e.KeyCode = Keys.Escape Then
                    e.Handled = True
                    BtnExit_Click(sender, e)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Scales the form and the grid columns to the screen, pins the form to the top-left corner,
    ''' then loads the grid. Through enda, loading also sets which of modify, delete and copy are
    ''' enabled.
    ''' </summary>
    Private Sub frs_Load(sender As Object, e As EventArgs) Handles Me.Load
        Call ScreenScaler.ScaleForm(Me, True)
        Me.Left = 0 : Me.Top = 0
        Call ScreenScaler.ScaleGridColumns(Me.DgForm, -1)
        Call FillGrid()
    End Sub
    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Switches to add mode. CurrentSrno is reset to 0 so nothing points at the previously selected
    ''' row until hdsave allocates a real serial. The entry controls are cleared and the name box is
    ''' re-enabled, because BtnMod may have disabled it for a fixed record.
    ''' </summary>
    Private Sub BtnNew_Click(sender As Object, e As EventArgs) Handles BtnNew.Click
        mode = False
        PnlEnt.Enabled = True : Me.PnlGrd.Enabled = False : BtnBack.Visible = True : BtnSave.Visible = True : TxtFormNm.Enabled = True : CurrentSrno = 0
        Call DataHelpers.ClearPanelControls(Me, Me.PnlEnt) : Me.TxtFormNm.Focus()
    End Sub
    ''' <summary>
    ''' Switches to edit mode for the current row without reloading anything. It relies on
    ''' DgForm_CellEnter having already put that row's serial into CurrentSrno and its name and
    ''' remark into the text boxes.
    ''' </summary>
    Private Sub BtnMod_Click(sender As Object, e As EventArgs) Handles BtnMod.Click
        mode = True
        BtnBack.Visible = True : BtnSave.Visible = True : PnlEnt.Enabled = True : Me.PnlGrd.Enabled = False : TxtFormNm.Focus()
        ' Fixed records keep their name and only the remark can change. For example, CurrentSrno 3
        ' disables TxtFormNm, while 6 enables it.
        If CurrentSrno <= 5 Then TxtFormNm.Enabled = False Else TxtFormNm.Enabled = True
    End Sub

    ''' <summary>
    ''' Deletes the current grid row only after two Yes/No prompts, each of which defaults to No
    ''' through DefaultButton2. After confirmation it reads the serial again from the row's DgSrno
    ''' cell rather than trusting CurrentSrno, applies the fixed-record rule and a scalar check, and
    ''' only then runs the commands.
    ''' </summary>
    Private Sub BtnDel_Click(sender As Object, e As EventArgs) Handles BtnDel.Click
        If IsNothing(Me.DgForm.CurrentRow) = False Then
            If MsgBox(Localization.StringTable.CachedString18362, MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, Localization.StringTable.CachedText1255) = MsgBoxResult.Yes Then
                If MsgBox(Localization.StringTable.CachedText1256, MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, Localization.StringTable.CachedText1255) = MsgBoxResult.Yes Then
                    CurrentSrno = CInt(Me.DgForm.CurrentRow.Cells(Me.DgSrno.Name).Value)
                    ' A serial of 1 to 5 is refused here before any database work is done. The
                    ' focus returns to the grid.
                    If CurrentSrno <= 5 Then
                        MsgBox(Localization.StringTable.GetTableString26991) : Me.DgForm.Focus() : Exit Sub
                    End If
                    ' A scalar result above zero for this serial stops the delete with a message.
                    ' No command has run at that point, so nothing is changed.
                    If DataHelpers.GetScalarValue(DataHelpers.DbSession.Connection, Localization.StringTable.GetTableString26992 & CurrentSrno, True) > 0 Then MsgBox(Localization.StringTable.GetTableString26993) : Me.DgForm.Focus() : Exit Sub
                    ' These four commands each append the serial to a different table string and
                    ' run in this order. None of them runs if either check above stopped the
                    ' delete.
                    DataHelpers.RunCommand(DataHelpers.DbSession.Connection, Localization.StringTable.GetTableString26994 & CurrentSrno, True, True, Localization.StringTable.BlankText)
                    DataHelpers.RunCommand(DataHelpers.DbSession.Connection, Localization.StringTable.GetTableString26995 & CurrentSrno, True, True, Localization.StringTable.BlankText)
                    DataHelpers.RunCommand(DataHelpers.DbSession.Connection, Localization.StringTable.GetTableString26996 & CurrentSrno, True, True, Localization.StringTable.BlankText)
                    DataHelpers.RunCommand(DataHelpers.DbSession.Connection, Localization.StringTable.GetTableString26997 & CurrentSrno, True, True, Localization.StringTable.BlankText)
                    ' Removes the row locally instead of reloading the grid. enda then disables
                    ' modify, delete and copy if the removed row was the last one.
                    Me.DgForm.Rows.RemoveAt(Me.DgForm.CurrentRow.Index) : Call enda()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Keeps BtnMod, BtnDel and BtnCopy in step with whether the grid has any rows. It is called
    ''' after every load and after a delete, and moves focus to the grid only when the grid is
    ''' non-empty.
    ''' </summary>
    Private Sub enda()
        If Me.DgForm.RowCount > 0 Then
            Me.BtnMod.Enabled = True : Me.BtnDel.Enabled = True : Me.BtnCopy.Enabled = True : Me.DgForm.Focus()
        Else
            Me.BtnMod.Enabled = False : Me.BtnDel.Enabled = False : Me.BtnCopy.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Runs each time a cell is entered. It reloads CurrentSrno and the entry boxes from the
    ''' database for the serial in the current row, which is how BtnMod, BtnCopy and BtnDefSetup
    ''' learn which record to act on.
    ''' </summary>
    Private Sub DgForm_CellEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgForm.CellEnter
        If IsNothing(Me.DgForm.CurrentRow) = False Then
            Try
                ' Val turns an empty or non-numeric cell into 0. A serial of 0 then disables
                ' delete.
                CurrentSrno = Val(Me.DgForm.CurrentRow.Cells(Me.DgSrno.Name).Value)
                If CurrentSrno = 0 Then Me.BtnDel.Enabled = False Else Me.BtnDel.Enabled = True
                Dim C As New OleDbCommand(Localization.StringTable.GetTableString26998 & CurrentSrno, DataHelpers.DbSession.Connection) : Dim R As OleDbDataReader = C.ExecuteReader
                R.Read()
                ' Both assignments sit under the single-line If. When the query returns no row,
                ' the text boxes keep whatever the previously entered row left in them.
                If R.HasRows Then TxtFormNm.Text = R.Item(Localization.StringTable.FormNameColumn).ToString : TxtRem.Text = R.Item(Localization.StringTable.RemarkColumn).ToString
                Call DataHelpers.CloseReader(C, R, Nothing)
            Catch : End Try
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the grid from one query, reading rows through the shared DbSession command and
    ''' reader. That replaces whatever those shared fields held before. If an exception occurs, it
    ''' is swallowed and the grid is left with the rows added so far. In that case enda is not
    ''' called, so the buttons keep their earlier state.
    ''' </summary>
    Private Sub FillGrid()
        Try
            Me.DgForm.Rows.Clear()
            ' Row index used to address the cells of the row just added. It is kept equal to the
            ' number of rows added so far because the grid is cleared first.
            Dim I As Integer = 0
            DataHelpers.DbSession.Command = New OleDbCommand(Localization.StringTable.GetTableString26999, DataHelpers.DbSession.Connection)
            DataHelpers.DbSession.Reader = DataHelpers.DbSession.Command.ExecuteReader
            While (DataHelpers.DbSession.Reader.Read)
                Me.DgForm.Rows.Add(1)
                ' Name and remark are trimmed for display. The serial is stored as returned by the
                ' reader, and the other handlers later read it back with Val or CInt.
                Me.DgForm.Item(Me.DgFormNm.Name, I).Value = DataHelpers.DbSession.Reader.Item(Localization.StringTable.FormNameColumn).ToString.Trim
                Me.DgForm.Item(Me.DgRem.Name, I).Value = DataHelpers.DbSession.Reader.Item(Localization.StringTable.RemarkColumn).ToString.Trim
                Me.DgForm.Item(Me.DgSrno.Name, I).Value = DataHelpers.DbSession.Reader.Item(Localization.StringTable.SrnoColumn)
                I = I + 1
            End While
            Call DataHelpers.CloseReader(DataHelpers.DbSession.Command, DataHelpers.DbSession.Reader, Nothing) : Call enda()
        Catch ex As Exception : End Try
        Me.DgForm.Focus()
    End Sub
    ''' <summary>
    ''' Leaves entry mode and reloads the grid. Unsaved edits are dropped from view, and saved
    ''' changes appear in the grid.
    ''' </summary>
    Private Sub BtnBack_Click(sender As Object, e As EventArgs) Handles BtnBack.Click
        PnlEnt.Enabled = False : Me.PnlGrd.Enabled = True : BtnBack.Visible = False : BtnSave.Visible = False : FillGrid() : Me.DgForm.Focus()
    End Sub
    ''' <summary>
    ''' A name that is blank after trimming is rejected before any database work. After a successful
    ''' save the grid is filled here and filled again by BtnBack_Click, so it loads twice.
    ''' </summary>
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        If Me.TxtFormNm.Text.Trim = Localization.StringTable.BlankText Then MsgBox(Localization.StringTable.GetString23671) : Me.TxtFormNm.Focus() : Exit Sub
        If hdsave() = True Then FillGrid() : BtnBack_Click(sender, e)
    End Sub
    ''' <summary>
    ''' Writes the entry panel to the database and returns False only when the duplicate-name check
    ''' stops it. In add mode it first inserts a row under a newly allocated serial and seeds its
    ''' child rows. In both modes it then runs one command that sets the name and remark for
    ''' CurrentSrno. The duplicate check runs only when adding.
    ''' </summary>
    Private Function hdsave() As Boolean
        If mode = False Then
            ' Quotes are doubled so the name can sit inside a quoted SQL literal. For example,
            ' O'Neil becomes O''Neil. A count above zero means the name is already taken, and the
            ' save stops there.
            If DataHelpers.GetScalarValue(DataHelpers.DbSession.Connection, Localization.StringTable.GetTableString27000 + Me.TxtFormNm.Text.Trim.Replace("'", "''") + Localization.StringTable.GetString1059, True) > 0 Then MsgBox(Localization.StringTable.GetString23674) : Me.TxtFormNm.Focus() : Return False
            ' The serial is allocated before the insert so that the insert, SplitPay and the
            ' update at the end of this function all use the same number.
            CurrentSrno = DataHelpers.GetNextNumber(DataHelpers.DbSession.Connection, Localization.StringTable.ResourceString14295, -1)
            DataHelpers.RunCommand(DataHelpers.DbSession.Connection, Localization.StringTable.GetTableString27001 & CurrentSrno & Localization.StringTable.ClosingText, True, True, Localization.StringTable.BlankText)
            ' Seeds the new record's child rows from the rows selected by this table string. With
            ' cd 0 and sm False, no result is picked out and no parent-building recursion happens.
            Call SplitPay(CurrentSrno, Localization.StringTable.GetTableString27002, 0, False)
        End If
        ' The modify path reaches only this update, keyed by the CurrentSrno that CellEnter
        ' loaded.
        DataHelpers.RunCommand(DataHelpers.DbSession.Connection, Localization.StringTable.GetTableString27003 & Me.TxtFormNm.Text.Trim.Replace("'", "''") & Localization.StringTable.Text16084 & Me.TxtRem.Text.Trim.Replace("'", "''") & Localization.StringTable.GetString1135 & CurrentSrno, True, True, Localization.StringTable.BlankText)
        Return True
    End Function
    ''' <summary>
    ''' Makes sure that every row returned by a query built from Str has a matching child row under
    ''' the owner serial mn, and returns a two-element array. The first element is a number and
    ''' starts as "0"; the second is a name and starts as Nothing. For each source row it looks up
    ''' an existing child number for mn and that row's code column. If none exists, it finds the
    ''' parent number from the code minus its last character, allocates a new number, inserts and
    ''' fills the child, links it to the parent and copies 36 settings through setdfstup.
    ''' </summary>
    Private Function SplitPay(ByVal mn As Integer, Optional ByVal Str As String = "", Optional ByVal cd As Integer = 0, Optional ByVal sm As Boolean = False) As String()
        Dim STR1(1) As String, DM As String = Localization.StringTable.BlankText, fno As Integer = 0 : Try : STR1(0) = 0 : Dim CMM As New OleDbCommand(Localization.StringTable.GetTableString27004 + Str + Localization.StringTable.LazyString26054, DataHelpers.DbSession.Connection), R As OleDbDataReader = CMM.ExecuteReader
            While R.Read
                Try
                    ' With sm True and a code longer than one character, the filter DM is built
                    ' from the code's length and the code without its last character. For example,
                    ' code ABC gives length 3 and prefix AB. If the scalar check for mn and DM is
                    ' 0, SplitPay calls itself for that prefix first, so parents are created
                    ' before their children.
                    If sm = True Then If R.Item(Localization.StringTable.CodeColumn).ToString.Length > 1 Then DM = Localization.StringTable.GetTableString27005 & Len(R.Item(Localization.StringTable.CodeColumn)) & Localization.StringTable.GetTableString27006 & Mid(R.Item(Localization.StringTable.CodeColumn).ToString, 1, R.Item(Localization.StringTable.CodeColumn).ToString.Length - 1) & Localization.StringTable.GetString3820 : If DataHelpers.GetScalarValue(DataHelpers.DbSession.Connection, Localization.StringTable.GetTableString27007 & mn & DM, True) = 0 Then Call SplitPay(mn, Localization.StringTable.GetString14524 & R.Item(Localization.StringTable.GetString4947) & DM)
                    ' A result of 0 means this code has no child row yet under mn. That case leads
                    ' to creating one below. Any other value is reused as the child number.
                    fno = DataHelpers.GetScalarValue(DataHelpers.DbSession.Connection, Localization.StringTable.GetTableString27008 & mn & Localization.StringTable.GetTableString27009 & R.Item(Localization.StringTable.CodeColumn).ToString.Replace("'", "''") & Localization.StringTable.GetString1059, True)
                    If fno = 0 Then
                        ' The parent lookup uses the same code-minus-last-character prefix. For a
                        ' one-character code such as A, Mid returns an empty prefix.
                        Dim mln As Integer = DataHelpers.GetScalarValue(DataHelpers.DbSession.Connection, Localization.StringTable.GetTableString27010 & Mid(R.Item(Localization.StringTable.CodeColumn).ToString, 1, R.Item(Localization.StringTable.CodeColumn).ToString.Length - 1) & Localization.StringTable.GetTableString27011 & mn, True)
                        ' Allocates the child number and inserts the row under mn. The updates
                        ' that follow fill that row by the new number.
                        fno = DataHelpers.GetNextNumber(DataHelpers.DbSession.Connection, Localization.StringTable.GetString4895, -1) : DataHelpers.RunCommand(DataHelpers.DbSession.Connection, Localization.StringTable.GetTableString27012 & fno & Localization.StringTable.GetString1076 & mn & Localization.StringTable.ClosingText, True, True, Localization.StringTable.BlankText)
                        DataHelpers.RunCommand(DataHelpers.DbSession.Connection, Localization.StringTable.GetTableString27013 & R.Item(Localization.StringTable.CodeColumn).ToString.Replace("'", "''") & Localization.StringTable.GetTableString27014 & R.Item(Localization.StringTable.HeadNameColumn).ToString.Replace("'", "''") & Localization.StringTable.GetTableString27015 & R.Item(Localization.StringTable.GetTableString27016) & Localization.StringTable.GetTableString27017 & R.Item(Localization.StringTable.GetTableString27018).ToString & Localization.StringTable.GetTableString27019 & R.Item(Localization.StringTable.ResourceString14070).ToString & Localization.StringTable.GetString1135 & fno, True, True, Localization.StringTable.BlankText)
                        DataHelpers.RunCommand(DataHelpers.DbSession.Connection, Localization.StringTable.GetTableString27020 & mln & Localization.StringTable.GetString1121 & fno, True, True, Localization.StringTable.BlankText)

                        ' Each call copies one named setting from the source row's serial onto the
                        ' new child number fno within mn. There are 36 calls in total, and the
                        ' names match the 36 columns that setdefault copies.
                        Call setdfstup(R.Item(Localization.StringTable.SrnoColumn), Localization.StringTable.GetTableString27021, fno, mn) : Call setdfstup(R.Item(Localization.StringTable.SrnoColumn), Localization.StringTable.GetTableString27022, fno, mn) : Call setdfstup(R.Item(Localization.StringTable.SrnoColumn), Localization.StringTable.GetTableString27023, fno, mn) : Call setdfstup(R.Item(Localization.StringTable.SrnoColumn), Localization.StringTable.GetTableString27024, fno, mn) : Call setdfstup(R.Item(Localization.StringTable.SrnoColumn), Localization.StringTable.GetTableString27025, fno, mn)
                        Call setdfstup(R.Item(Localization.StringTable.SrnoColumn), Localization.StringTable.GetTableString27026, fno, mn) : Call setdfstup(R.Item(Localization.StringTable.SrnoColumn), Localization.StringTable.GetTableString27027, fno, mn) : Call setdfstup(R.Item(Localization.StringTable.SrnoColumn), Localization.StringTable.GetTableString27028, fno, mn) : Call setdfstup(R.Item(Localization.StringTable.SrnoColumn), Localization.StringTable.GetTableString27029, fno, mn) : Call setdfstup(R.Item(Localization.StringTable.SrnoColumn), Localization.StringTable.GetTableString27030, fno, mn)
                        Call setdfstup(R.Item(Localization.StringTable.SrnoColumn), Localization.StringTable.GetTableString27031, fno, mn) : Call setdfstup(R.Item(Localization.StringTable.SrnoColumn), Localization.StringTable.GetTableString27032, fno, mn) : Call setdfstup(R.Item(Localization.StringTable.SrnoColumn), Localization.StringTable.GetTableString27033, fno, mn) : Call setdfstup(R.Item(Localization.StringTable.SrnoColumn), Localization.StringTable.GetTableString27034, fno, mn) : Call setdfstup(R.Item(Localization.StringTable.SrnoColumn), Localization.StringTable.GetTableString27035, fno, mn)
                        Call setdfstup(R.Item(Localization.StringTable.SrnoColumn), Localization.StringTable.GetTableString27036, fno, mn) : Call setdfstup(R.Item(Localization.StringTable.SrnoColumn), Localization.StringTable.GetTableString27037, fno, mn) : Call setdfstup(R.Item(Localization.StringTable.SrnoColumn), Localization.StringTable.GetTableString27038, fno, mn) : Call setdfstup(R.Item(Localization.StringTable.SrnoColumn), Localization.StringTable.GetTableString27039, fno, mn) : Call setdfstup(R.Item(Localization.StringTable.SrnoColumn), Localization.StringTable.GetTableString27040, fno, mn)
                        Call setdfstup(R.Item(Localization.StringTable.SrnoColumn), Localization.StringTable.GetTableString27041, fno, mn) : Call setdfstup(R.Item(Localization.StringTable.SrnoColumn), Localization.StringTable.GetTableString27042, fno, mn) : Call setdfstup(R.Item(Localization.StringTable.SrnoColumn), Localization.StringTable.GetTableString27043, fno, mn) : Call setdfstup(R.Item(Localization.StringTable.SrnoColumn), Localization.StringTable.GetTableString27044, fno, mn) : Call setdfstup(R.Item(Localization.StringTable.SrnoColumn), Localization.StringTable.GetTableString27045, fno, mn)
                        Call setdfstup(R.Item(Localization.StringTable.SrnoColumn), Localization.StringTable.GetTableString27046, fno, mn) : Call setdfstup(R.Item(Localization.StringTable.SrnoColumn), Localization.StringTable.GetTableString27047, fno, mn) : Call setdfstup(R.Item(Localization.StringTable.SrnoColumn), Localization.StringTable.GetTableString27048, fno, mn) : Call setdfstup(R.Item(Localization.StringTable.SrnoColumn), Localization.StringTable.GetTableString27049, fno, mn) : Call setdfstup(R.Item(Localization.StringTable.SrnoColumn), Localization.StringTable.GetTableString27050, fno, mn)
                        Call setdfstup(R.Item(Localization.StringTable.SrnoColumn), Localization.StringTable.GetTableString27051, fno, mn) : Call setdfstup(R.Item(Localization.StringTable.SrnoColumn), Localization.StringTable.GetTableString27052, fno, mn) : Call setdfstup(R.Item(Localization.StringTable.SrnoColumn), Localization.StringTable.GetTableString27053, fno, mn) : Call setdfstup(R.Item(Localization.StringTable.SrnoColumn), Localization.StringTable.GetTableString27054, fno, mn) : Call setdfstup(R.Item(Localization.StringTable.SrnoColumn), Localization.StringTable.GetTableString27055, fno, mn)
                        Call setdfstup(R.Item(Localization.StringTable.SrnoColumn), Localization.StringTable.GetTableString27056, fno, mn)
                    End If
                    ' When cd is positive and equals this row's serial, the result becomes the
                    ' child number (found or just created) and the row's head name. This lets
                    ' BtnCopy map a source item to its counterpart under the new owner.
                    If cd > 0 Then : If cd = R.Item(Localization.StringTable.SrnoColumn) Then : STR1(0) = fno : STR1(1) = R.Item(Localization.StringTable.HeadNameColumn).ToString : End If : End If
                Catch : MsgBox(Err.Description) : End Try
            End While
            Call DataHelpers.CloseReader(CMM, R, Nothing)
        Catch ex As Exception : MsgBox(Err.Description) : End Try : Return STR1
    End Function
    ''' <summary>
    ''' Duplicates the record that CellEnter last loaded into CurrentSrno under a new serial. It
    ''' creates the new row, copies its default settings with setdefault, then copies each detail
    ''' row of the source. The two item references in each detail row are remapped through SplitPay
    ''' to child rows under the new serial. A final SplitPay pass with sm True fills in any
    ''' remaining items and their parents.
    ''' </summary>
    Private Sub BtnCopy_Click(sender As Object, e As EventArgs) Handles BtnCopy.Click
        If IsNothing(Me.DgForm.CurrentRow) = False Then
            If MsgBox(Localization.StringTable.GetTableString27057 & Me.DgForm.CurrentRow.Cells(Me.DgFormNm.Name).Value & Localization.StringTable.GetTableString27058, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Dim fno As Integer = DataHelpers.GetNextNumber(DataHelpers.DbSession.Connection, Localization.StringTable.ResourceString14295, -1)
                ' The copy's name is a table-string prefix joined to the current row's name,
                ' passed through FixLength with 50 and a space character, then trimmed and
                ' quote-doubled for the SQL literal.
                DataHelpers.RunCommand(DataHelpers.DbSession.Connection, Localization.StringTable.GetTableString27059 & fno & Localization.StringTable.GetString1160 & DataHelpers.FixLength(Localization.StringTable.GetTableString27060 & Me.DgForm.CurrentRow.Cells(Me.DgFormNm.Name).Value, 50, " "c).Trim.Replace("'", "''") & Localization.StringTable.GetTableString27061, True, True, Localization.StringTable.BlankText)
                ' This must run right after the new row exists and before the detail loop, because
                ' setdefault only copies when nothing exists yet for the new serial.
                Call setdefault(CurrentSrno, fno)

                ' The progress bar maximum comes from a count for the source serial. Val turns an
                ' empty result into 0.
                Global.App.Forms2.MainForm.ProgressForm().Progress.Value = 0 : Global.App.Forms2.MainForm.ProgressForm().Progress.Maximum = CInt(Val(DataHelpers.GetScalarValue(DataHelpers.DbSession.Connection, Localization.StringTable.GetTableString27062 & CurrentSrno, True))) : Call Global.App.Forms2.MainForm.ProgressForm().Start(Localization.StringTable.BlankText) : Dim xc As Integer = 0 : Dim mdata As String = Localization.StringTable.BlankText
                Dim CM10 As New OleDbCommand(Localization.StringTable.GetTableString27063 & CurrentSrno, DataHelpers.DbSession.Connection), RR10 As OleDbDataReader = CM10.ExecuteReader
                Dim STR(), STR1() As String
                While (RR10.Read)
                    Try
                        ' Each source detail row gets a freshly numbered target row under the new
                        ' serial. Both updates below are keyed by that number.
                        xc = DataHelpers.GetNextNumber(DataHelpers.DbSession.Connection, Localization.StringTable.CachedString784, -1)
                        DataHelpers.RunCommand(DataHelpers.DbSession.Connection, Localization.StringTable.GetTableString27064 & xc & Localization.StringTable.GetString1076 & fno & Localization.StringTable.ClosingText, True, True, Localization.StringTable.BlankText)
                        ' Each call ensures the child row for one referenced item exists under fno
                        ' and returns its new number and head name. The item's own value is passed
                        ' as cd so that the matching row is the one picked out.
                        STR = SplitPay(fno, Localization.StringTable.GetString1046 & RR10.Item(Localization.StringTable.LazyString2225), RR10.Item(Localization.StringTable.LazyString2225)) : STR1 = SplitPay(fno, Localization.StringTable.GetString1046 & RR10.Item(Localization.StringTable.LazyString2226), RR10.Item(Localization.StringTable.LazyString2226))
                        mdata = Localization.StringTable.LazyString2230 & RR10.Item(Localization.StringTable.LazyString2231) & Localization.StringTable.LazyString2232 & RR10.Item(Localization.StringTable.HeadNameColumn).ToString.Replace("'", "''") & Localization.StringTable.LazyString2233 & RR10.Item(Localization.StringTable.CopyField1) & Localization.StringTable.LazyString2234 & RR10.Item(Localization.StringTable.CachedText1306) & Localization.StringTable.BlankText
                        mdata += Localization.StringTable.LazyString2235 & RR10.Item(Localization.StringTable.LazyString2236) & Localization.StringTable.CopyClause1 & RR10.Item(Localization.StringTable.CopyField2) & Localization.StringTable.CopyClause2 & RR10.Item(Localization.StringTable.CopyField3) & Localization.StringTable.GetString1059
                        ' These two values replace the source's item numbers with their
                        ' counterparts under the new serial. If SplitPay matched nothing, they
                        ' stay "0".
                        mdata += Localization.StringTable.LazyString2237 + STR(0) + Localization.StringTable.LazyString2238 + STR1(0)
                        mdata += Localization.StringTable.LazyString2239 & RR10.Item(Localization.StringTable.CopyField4) & Localization.StringTable.GetString1059
                        mdata += Localization.StringTable.LazyString2240 & RR10.Item(Localization.StringTable.CopyField5) & Localization.StringTable.CopyClause3 & RR10.Item(Localization.StringTable.CopyField6) & Localization.StringTable.CopyClause4 & RR10.Item(Localization.StringTable.CopyField7) & Localization.StringTable.GetString1059
                        mdata += Localization.StringTable.LazyString2241 & RR10.Item(Localization.StringTable.LazyString2242) & Localization.StringTable.LazyString2243 & RR10.Item(Localization.StringTable.CopyField8) & Localization.StringTable.GetString1059
                        mdata += Localization.StringTable.LazyString2244 & RR10.Item(Localization.StringTable.LazyString2245) & Localization.StringTable.CopyClause5 & RR10.Item(Localization.StringTable.CopyField9) & Localization.StringTable.GetString1059
                        mdata += Localization.StringTable.LazyString2246 & RR10.Item(Localization.StringTable.CachedText1478) & Localization.StringTable.CopyClause6 & RR10.Item(Localization.StringTable.CopyField10) & Localization.StringTable.GetString1059
                        mdata += Localization.StringTable.LazyString2247 & RR10.Item(Localization.StringTable.LazyString2248) & Localization.StringTable.LazyString2249 & RR10.Item(Localization.StringTable.LazyString2250) & Localization.StringTable.GetString1059
                        mdata += Localization.StringTable.LazyString2251 & RR10.Item(Localization.StringTable.LazyString2252) & Localization.StringTable.LazyString2253 & RR10.Item(Localization.StringTable.LazyString2254) & Localization.StringTable.GetString1059
                        mdata += Localization.StringTable.LazyString2255 & RR10.Item(Localization.StringTable.LazyString2256) & Localization.StringTable.LazyString2257 & RR10.Item(Localization.StringTable.LazyString2258) & Localization.StringTable.GetString1059
                        mdata += Localization.StringTable.LazyString2259 & RR10.Item(Localization.StringTable.CachedString767) & Localization.StringTable.LazyString2260 & RR10.Item(Localization.StringTable.LazyString2224) & Localization.StringTable.GetString1059
                        ' Head names come from the same SplitPay results. A Nothing second element
                        ' concatenates as an empty string.
                        mdata += Localization.StringTable.LazyString2261 + STR(1) + Localization.StringTable.LazyString2262 + STR1(1) + Localization.StringTable.GetString1059
                        mdata += Localization.StringTable.LazyString2263 & RR10.Item(Localization.StringTable.LazyString2264) & Localization.StringTable.LazyString2265 & RR10.Item(Localization.StringTable.LazyString2266) & Localization.StringTable.GetString1059
                        mdata += Localization.StringTable.LazyString2267 & RR10.Item(Localization.StringTable.LazyString2268) & Localization.StringTable.LazyString2269 & RR10.Item(Localization.StringTable.LazyString2270) & Localization.StringTable.GetString1059
                        mdata += Localization.StringTable.LazyString2271 & RR10.Item(Localization.StringTable.LazyString2272) & Localization.StringTable.LazyString2273 & RR10.Item(Localization.StringTable.LazyString2274) & Localization.StringTable.GetString1059
                        mdata += Localization.StringTable.LazyString2275 & RR10.Item(Localization.StringTable.LazyString2276) & Localization.StringTable.LazyString2277 & RR10.Item(Localization.StringTable.LazyString2278) & Localization.StringTable.GetString1059
                        mdata += Localization.StringTable.LazyString2279 & RR10.Item(Localization.StringTable.LazyString2280) & Localization.StringTable.LazyString2281 & RR10.Item(Localization.StringTable.LazyString2282) & Localization.StringTable.GetString1059

                        mdata += Localization.StringTable.GetString1121 & xc
                        ' The whole field list built above is written to the target row in one
                        ' update keyed by xc.
                        DataHelpers.RunCommand(DataHelpers.DbSession.Connection, mdata, True, True, Localization.StringTable.BlankText)
                        ' A second update for the same target row. Unlike the other commands here,
                        ' it passes False as its third argument.
                        DataHelpers.RunCommand(DataHelpers.DbSession.Connection, Localization.StringTable.CachedString14967 & RR10.Item(Localization.StringTable.CopyField11) & Localization.StringTable.CachedString14968 & RR10.Item(Localization.StringTable.CachedString14969) & Localization.StringTable.CachedString14970 & RR10.Item(Localization.StringTable.CachedText1303) & Localization.StringTable.GetTableString27065 & RR10.Item(Localization.StringTable.CachedString14972) & Localization.StringTable.GetTableString27066 & RR10.Item(Localization.StringTable.CopyField12) & Localization.StringTable.CachedString14974 & RR10.Item(Localization.StringTable.CachedText1284) & Localization.StringTable.CachedString14975 & RR10.Item(Localization.StringTable.CachedText1299) & Localization.StringTable.GetString1121 & xc, False, True, Localization.StringTable.BlankText)
                    Catch : MsgBox(Err.Description) : End Try
                    ' The bar advances once per source row, including rows whose copy failed and
                    ' were reported by the Catch.
                    Global.App.Forms2.MainForm.ProgressForm().Advance()
                End While
                ' The final call uses cd 0, so its return value is ignored. With sm True it also
                ' creates missing parent rows before closing the progress form and reloading the
                ' grid.
                Call DataHelpers.CloseReader(CM10, RR10, Nothing) : Call SplitPay(fno, Localization.StringTable.GetString14524 & CurrentSrno, 0, True) : Global.App.Forms2.MainForm.ProgressForm().Close() : Call FillGrid()
            End If
        End If
    End Sub
    Private Sub DgForm_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DgForm.KeyDown
        ' Enter on the grid opens the current row for editing. The key is marked handled.
        If e.KeyCode = Keys.Enter Then e.Handled = True : Call BtnMod_Click(sender, e)
    End Sub
    Private Sub BtnMin_Click(sender As Object, e As EventArgs) Handles BtnMin.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub
    ''' <summary>
    ''' Saves the panel first, so that the schedule form works on a record that exists under
    ''' CurrentSrno. mode then becomes True so a later save from here updates instead of inserting
    ''' again. The form is hidden rather than closed, so the menu is not shown. The separator, name
    ''' and closing text are appended to whatever the schedule header already holds.
    ''' </summary>
    Private Sub BtnSched_Click(sender As Object, e As EventArgs) Handles BtnSched.Click
        If Me.TxtFormNm.Text.Trim = Localization.StringTable.BlankText Then MsgBox(Localization.StringTable.GetString23671) : Me.TxtFormNm.Focus() : Exit Sub
        If hdsave() = True Then
            mode = True
            Me.Hide()
            Global.App.Forms2.MainForm.ScheduleForm().HeaderLabel().Text += Localization.StringTable.TitleSeparator + Me.TxtFormNm.Text + Localization.StringTable.ClosingText
            Global.App.Forms2.MainForm.ScheduleForm().EntryMode = Global.App.Forms2.MainForm.ScheduleForm().EditMode
            Global.App.Forms2.MainForm.ScheduleForm().Show()
        End If
    End Sub
    ''' <summary>
    ''' Same sequence as BtnSched_Click, but it opens the ledger form: validate, save, switch to
    ''' edit mode, hide this form, append the name to the header and show the ledger in its edit
    ''' mode.
    ''' </summary>
    Private Sub BtnLedger_Click(sender As Object, e As EventArgs) Handles BtnLedger.Click
        If Me.TxtFormNm.Text.Trim = Localization.StringTable.BlankText Then MsgBox(Localization.StringTable.GetString23671) : Me.TxtFormNm.Focus() : Exit Sub
        If hdsave() = True Then
            mode = True
            Me.Hide()
            Global.App.Forms2.MainForm.LedgerForm().HeaderLabel().Text += Localization.StringTable.TitleSeparator + Me.TxtFormNm.Text + Localization.StringTable.ClosingText
            Global.App.Forms2.MainForm.LedgerForm().EntryMode = Global.App.Forms2.MainForm.LedgerForm().EditMode
            Global.App.Forms2.MainForm.LedgerForm().Show()
        End If
    End Sub

    ''' <summary>
    ''' Passes the current serial without saving first. For a new, unsaved entry it therefore passes
    ''' 0.
    ''' </summary>
    Private Sub BtnDefSetup_Click(sender As Object, e As EventArgs) Handles BtnDefSetup.Click
        Global.App.Forms2.MainForm.DefaultSetupForm().FormSrno = CurrentSrno
        Global.App.Forms2.MainForm.DefaultSetupForm().LinkId = CInt(DataHelpers.ZeroIdValue)
        Global.App.Forms2.MainForm.DefaultSetupForm().Show()
    End Sub
    ''' <summary>
    ''' Runs one command built from the table string tbl, which appears twice, followed by fld, sono
    ''' and cid in that order. SplitPay passes the new child number as fld, the source row's serial
    ''' as sono and the owner serial as cid.
    ''' </summary>
    Private Sub setdfstup(ByVal sono As Integer, ByVal tbl As String, ByVal fld As String, ByVal cid As Integer)
        Call DataHelpers.RunCommand(DataHelpers.DbSession.Connection, Localization.StringTable.GetTableString27067 & tbl & Localization.StringTable.LocalizedText7801 & fld & Localization.StringTable.GetString1053 & tbl & Localization.StringTable.GetTableString27068 & sono & Localization.StringTable.CachedStringAt18868 & cid, True, True, Localization.StringTable.BlankText)
    End Sub
    ''' <summary>
    ''' Copies the default-settings row of serial amid to serial sonowno, but only when the scalar
    ''' check finds nothing yet for sonowno. It reads the source row through the shared DbSession
    ''' reader, inserts a row for sonowno, then writes all 36 columns in a single update keyed by
    ''' sonowno. Errors are reported as a critical message.
    ''' </summary>
    Private Sub setdefault(ByVal amid As Integer, ByVal sonowno As Integer)
        Try
            If Val(DataHelpers.GetScalarValue(DataHelpers.DbSession.Connection, Localization.StringTable.GetTableString27069 & sonowno, True)) = 0 Then
                DataHelpers.DbSession.Command = New OleDbCommand(Localization.StringTable.GetTableString27070 & amid & Localization.StringTable.CachedText1495, DataHelpers.DbSession.Connection)
                DataHelpers.DbSession.Reader = DataHelpers.DbSession.Command.ExecuteReader()
                DataHelpers.DbSession.Reader.Read()
                ' HasRows is checked after Read. When amid has no settings row, nothing is
                ' inserted, but the reader is still closed.
                If DataHelpers.DbSession.Reader.HasRows = True Then
                    DataHelpers.RunCommand(DataHelpers.DbSession.Connection, Localization.StringTable.GetTableString27071 & sonowno & Localization.StringTable.ClosingText, True, True, Localization.StringTable.BlankText)
                    Dim MDATA As String = Localization.StringTable.BlankText
                    MDATA += Localization.StringTable.GetTableString27067
                    MDATA += Localization.StringTable.GetTableString27072 & DataHelpers.DbSession.Reader.Item(Localization.StringTable.GetTableString27021) & Localization.StringTable.GetTableString27073 & DataHelpers.DbSession.Reader.Item(Localization.StringTable.GetTableString27022) & Localization.StringTable.GetString1076
                    MDATA += Localization.StringTable.GetTableString27074 & DataHelpers.DbSession.Reader.Item(Localization.StringTable.GetTableString27023) & Localization.StringTable.GetTableString27075 & DataHelpers.DbSession.Reader.Item(Localization.StringTable.GetTableString27024) & Localization.StringTable.GetString1076
                    MDATA += Localization.StringTable.GetTableString27076 & DataHelpers.DbSession.Reader.Item(Localization.StringTable.GetTableString27025) & Localization.StringTable.GetTableString27077 & DataHelpers.DbSession.Reader.Item(Localization.StringTable.GetTableString27026) & Localization.StringTable.GetString1076
                    MDATA += Localization.StringTable.GetTableString27078 & DataHelpers.DbSession.Reader.Item(Localization.StringTable.GetTableString27027) & Localization.StringTable.GetTableString27079 & DataHelpers.DbSession.Reader.Item(Localization.StringTable.GetTableString27028) & Localization.StringTable.GetString1076
                    MDATA += Localization.StringTable.GetTableString27080 & DataHelpers.DbSession.Reader.Item(Localization.StringTable.GetTableString27029) & Localization.StringTable.GetTableString27081 & DataHelpers.DbSession.Reader.Item(Localization.StringTable.GetTableString27030) & Localization.StringTable.GetString1076
                    MDATA += Localization.StringTable.GetTableString27082 & DataHelpers.DbSession.Reader.Item(Localization.StringTable.GetTableString27031) & Localization.StringTable.GetTableString27083 & DataHelpers.DbSession.Reader.Item(Localization.StringTable.GetTableString27032) & Localization.StringTable.GetString1076
                    MDATA += Localization.StringTable.GetTableString27084 & DataHelpers.DbSession.Reader.Item(Localization.StringTable.GetTableString27033) & Localization.StringTable.GetTableString27085 & DataHelpers.DbSession.Reader.Item(Localization.StringTable.GetTableString27034) & Localization.StringTable.GetString1076
                    MDATA += Localization.StringTable.GetTableString27086 & DataHelpers.DbSession.Reader.Item(Localization.StringTable.GetTableString27035) & Localization.StringTable.GetTableString27087 & DataHelpers.DbSession.Reader.Item(Localization.StringTable.GetTableString27036) & Localization.StringTable.GetString1076
                    MDATA += Localization.StringTable.GetTableString27088 & DataHelpers.DbSession.Reader.Item(Localization.StringTable.GetTableString27037) & Localization.StringTable.GetTableString27089 & DataHelpers.DbSession.Reader.Item(Localization.StringTable.GetTableString27038) & Localization.StringTable.GetString1076
                    MDATA += Localization.StringTable.GetTableString27090 & DataHelpers.DbSession.Reader.Item(Localization.StringTable.GetTableString27039) & Localization.StringTable.GetTableString27091 & DataHelpers.DbSession.Reader.Item(Localization.StringTable.GetTableString27040) & Localization.StringTable.GetString1076
                    MDATA += Localization.StringTable.GetTableString27092 & DataHelpers.DbSession.Reader.Item(Localization.StringTable.GetTableString27041) & Localization.StringTable.GetTableString27093 & DataHelpers.DbSession.Reader.Item(Localization.StringTable.GetTableString27042) & Localization.StringTable.GetString1076
                    MDATA += Localization.StringTable.GetTableString27094 & DataHelpers.DbSession.Reader.Item(Localization.StringTable.GetTableString27043) & Localization.StringTable.GetTableString27095 & DataHelpers.DbSession.Reader.Item(Localization.StringTable.GetTableString27044) & Localization.StringTable.GetString1076
                    MDATA += Localization.StringTable.GetTableString27096 & DataHelpers.DbSession.Reader.Item(Localization.StringTable.GetTableString27045) & Localization.StringTable.GetTableString27097 & DataHelpers.DbSession.Reader.Item(Localization.StringTable.GetTableString27046) & Localization.StringTable.GetString1076
                    MDATA += Localization.StringTable.GetTableString27098 & DataHelpers.DbSession.Reader.Item(Localization.StringTable.GetTableString27047) & Localization.StringTable.GetTableString27099 & DataHelpers.DbSession.Reader.Item(Localization.StringTable.GetTableString27048) & Localization.StringTable.GetString1076
                    MDATA += Localization.StringTable.GetTableString27100 & DataHelpers.DbSession.Reader.Item(Localization.StringTable.GetTableString27049) & Localization.StringTable.GetTableString27101 & DataHelpers.DbSession.Reader.Item(Localization.StringTable.GetTableString27050) & Localization.StringTable.GetString1076
                    MDATA += Localization.StringTable.GetTableString27102 & DataHelpers.DbSession.Reader.Item(Localization.StringTable.GetTableString27051) & Localization.StringTable.GetTableString27103 & DataHelpers.DbSession.Reader.Item(Localization.StringTable.GetTableString27052) & Localization.StringTable.GetString1076
                    MDATA += Localization.StringTable.GetTableString27104 & DataHelpers.DbSession.Reader.Item(Localization.StringTable.GetTableString27053) & Localization.StringTable.GetTableString27105 & DataHelpers.DbSession.Reader.Item(Localization.StringTable.GetTableString27054) & Localization.StringTable.GetString1076
                    MDATA += Localization.StringTable.GetTableString27106 & DataHelpers.DbSession.Reader.Item(Localization.StringTable.GetTableString27055) & Localization.StringTable.GetTableString27107 & DataHelpers.DbSession.Reader.Item(Localization.StringTable.GetTableString27056)
                    ' Keys the built update to the target serial. Only the target is changed.
                    MDATA += Localization.StringTable.GetString1046 & sonowno
                    DataHelpers.RunCommand(DataHelpers.DbSession.Connection, MDATA, True, True, Localization.StringTable.BlankText)
                End If
                Call DataHelpers.CloseReader(DataHelpers.DbSession.Command, DataHelpers.DbSession.Reader, Nothing)
            End If
        Catch : MsgBox(Err.Description, MsgBoxStyle.Critical) : End Try
    End Sub
End Class
End Namespace
