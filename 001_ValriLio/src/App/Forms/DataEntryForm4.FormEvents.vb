' Loads one database record into a data-entry form's text boxes, lets the user edit it and writes
' it back on F10. On load, HandleLoad positions the form, copies its title to the main window and
' calls LoadRecord to fill 44 boxes from a single query row. F10 runs SaveRecord, then reloads
' statistics and closes. Escape, F6 or Alt+F4 close without saving. Database access goes through
' the shared DataHelpers.DbSession command and reader, so LoadRecord must release them before
' another caller reuses them. Closing always makes the main form's acn control visible again.
Imports System.Data.OleDb
Imports Localization
Imports mySWTOOL.melraRel
Namespace App.Forms
Partial Public Class DataEntryForm4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every close path, including after a save. The main form's PhysList drop-down is
    ''' opened and txtCNDm selected only when DataHelpers.gcMultieEdit is False; in multi-edit mode,
    ''' focus is left where it lands.
    ''' </summary>
    Private Sub HandleFormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        App.Forms2.MainForm.Instance.acn.Visible = True
        If Not DataHelpers.gcMultieEdit Then
            App.Forms2.MainForm.Instance.PhysList.ShowDropDown()
            App.Forms2.MainForm.Instance.txtCNDm.Select()
        End If
    End Sub
    ''' <summary>
    ''' VB gives And a higher precedence than Or, so this reads as (Alt and F4) or Escape or F6.
    ''' Escape and F6 close with or without modifiers. Handled is set only for the close keys, so
    ''' F10 and other keys still reach any other KeyDown handling.
    ''' </summary>
    Private Sub HandleKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.Alt And e.KeyCode = Keys.F4 Or e.KeyCode = Keys.Escape Or e.KeyCode = Keys.F6 Then
            e.Handled = True : Me.HandleClose(sender, e)
        ElseIf e.KeyCode = Keys.F10 Then
            HandleF10Press(sender, e)
        End If
    End Sub
    ''' <summary>
    ''' Shared close routine for the close keys and for a successful F10 save; either way
    ''' FormClosing then runs HandleFormClosing.
    ''' </summary>
    Private Sub HandleClose(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub
    ''' <summary>
    ''' The main form's caption field is set before LoadRecord, so it updates even if the record
    ''' query fails. Any exception here is shown through the VB Err object, which the Catch fills
    ''' from the caught exception, and the form still opens.
    ''' </summary>
    Private Sub HandleLoad(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Call DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)
            App.Forms2.MainForm.Instance.CNmuccc.Text = Me.txtTitle.Text
            LoadRecord()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub

    ''' <summary>
    ''' Receives the KeyEventArgs from HandleKeyDown as plain EventArgs and passes it on unchanged
    ''' to HandleClose.
    ''' </summary>
    Private Sub HandleF10Press(sender As Object, e As EventArgs)
        If Not SaveRecord() Then Exit Sub
        ' Statistics are reloaded before Close, so they are current when the closing handler
        ' refreshes the main window. This runs only when SaveRecord returned True.
        Call DataHelpers.LoadStatistics() : HandleClose(sender, e)
    End Sub
#Region "Functio"

    ''' <summary>
    ''' Prepares a value for a quoted SQL literal by doubling each single quote, so O'Neil becomes
    ''' O''Neil. CStr of Nothing gives Nothing, which is returned as is; the &amp; operator in
    ''' SaveRecord then treats it as an empty string.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As Object) As String
        Dim valueText As String = CStr(value)
        If valueText Is Nothing Then Return valueText
        Return valueText.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Returns True only when the final update succeeds. If anything throws, the Catch shows the
    ''' message and the function falls through to its default value of False, so HandleF10Press
    ''' keeps the form open.
    ''' </summary>
    Private Function SaveRecord() As Boolean
        Try
            ' Runs a fixed statement from StringTable before the update is built. Its return value
            ' is ignored, so a failure here does not stop the update.
            DataHelpers.ExecuteNonQuery(DataHelpers.DbSession.ConnectionToDB, StringTable.LoadString31816(), True, True, StringTable.GetString0())
            ' The statement head is put together from eight consecutive string-table fragments,
            ' which must stay in this order.
            Dim upSql As String = StringTable.LoadString31817()
            upSql &= StringTable.LoadString31818()
            upSql &= StringTable.LoadString31819()
            upSql &= StringTable.LoadString31820()
            upSql &= StringTable.LoadString31821()
            upSql &= StringTable.LoadString31822()
            upSql &= StringTable.LoadString31823()
            upSql &= StringTable.LoadString31824()
            ' Each value is escaped by SqlText and followed by separator 1076. The last value,
            ' txtExtra8, is followed by string 194 instead. Values go in a fixed order: txtField01
            ' to 32, then txtPglen1 to 4, then txtExtra1 to 8, 44 in all. This order must match
            ' the column order set by the fragments above; inserting or moving a box shifts every
            ' later value.
            upSql = upSql & SqlText(txtField01.Value) & StringTable.GetString1076() & SqlText(txtField02.Value) & StringTable.GetString1076()
            upSql = upSql & SqlText(txtField03.Value) & StringTable.GetString1076() & SqlText(txtField04.Value) & StringTable.GetString1076()
            upSql = upSql & SqlText(txtField05.Value) & StringTable.GetString1076() & SqlText(txtField06.Value) & StringTable.GetString1076()
            upSql = upSql & SqlText(txtField07.Value) & StringTable.GetString1076() & SqlText(txtField08.Value) & StringTable.GetString1076()
            upSql = upSql & SqlText(txtField09.Value) & StringTable.GetString1076() & SqlText(txtField10.Value) & StringTable.GetString1076()
            upSql = upSql & SqlText(txtField11.Value) & StringTable.GetString1076() & SqlText(txtField12.Value) & StringTable.GetString1076()
            upSql = upSql & SqlText(txtField13.Value) & StringTable.GetString1076() & SqlText(txtField14.Value) & StringTable.GetString1076()
            upSql = upSql & SqlText(txtField15.Value) & StringTable.GetString1076() & SqlText(txtField16.Value) & StringTable.GetString1076()
            upSql = upSql & SqlText(txtField17.Value) & StringTable.GetString1076() & SqlText(txtField18.Value) & StringTable.GetString1076()
            upSql = upSql & SqlText(txtField19.Value) & StringTable.GetString1076() & SqlText(txtField20.Value) & StringTable.GetString1076()
            upSql = upSql & SqlText(txtField21.Value) & StringTable.GetString1076() & SqlText(txtField22.Value) & StringTable.GetString1076()
            upSql = upSql & SqlText(txtField23.Value) & StringTable.GetString1076() & SqlText(txtField24.Value) & StringTable.GetString1076()
            upSql = upSql & SqlText(txtField25.Value) & StringTable.GetString1076() & SqlText(txtField26.Value) & StringTable.GetString1076()
            upSql = upSql & SqlText(txtField27.Value) & StringTable.GetString1076() & SqlText(txtField28.Value) & StringTable.GetString1076()
            upSql = upSql & SqlText(txtField29.Value) & StringTable.GetString1076() & SqlText(txtField30.Value) & StringTable.GetString1076()
            upSql = upSql & SqlText(txtField31.Value) & StringTable.GetString1076() & SqlText(txtField32.Value) & StringTable.GetString1076()
            upSql = upSql & SqlText(txtPglen1.Value) & StringTable.GetString1076() & SqlText(txtPglen2.Value) & StringTable.GetString1076()
            upSql = upSql & SqlText(txtPglen3.Value) & StringTable.GetString1076() & SqlText(txtPglen4.Value) & StringTable.GetString1076()
            upSql = upSql & SqlText(txtExtra1.Value) & StringTable.GetString1076() & SqlText(txtExtra2.Value) & StringTable.GetString1076()
            upSql = upSql & SqlText(txtExtra3.Value) & StringTable.GetString1076() & SqlText(txtExtra4.Value) & StringTable.GetString1076()
            upSql = upSql & SqlText(txtExtra5.Value) & StringTable.GetString1076() & SqlText(txtExtra6.Value) & StringTable.GetString1076()
            upSql = upSql & SqlText(txtExtra7.Value) & StringTable.GetString1076() & SqlText(txtExtra8.Value) & StringTable.GetString194()
            ' A failed update is reported by ExecuteNonQuery itself and returns False, so the form stays open.
            If Not DataHelpers.ExecuteNonQuery(DataHelpers.DbSession.ConnectionToDB, upSql, True, True, StringTable.GetString0()) Then Return False
            Return True
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Function
    ''' <summary>
    ''' Reads the first row of one fixed query into the 44 text boxes, in the same box order
    ''' SaveRecord writes. Read is called before HasRows is checked. With no row, every box keeps
    ''' its current text.
    ''' </summary>
    Private Sub LoadRecord()
        Try
            ' The command and reader are stored on the shared DbSession rather than held locally,
            ' so the cleanup after the Try block can find them even when this Try fails partway.
            DataHelpers.DbSession.Command = New OleDbCommand(StringTable.Text30880(), DataHelpers.DbSession.ConnectionToDB)
            DataHelpers.DbSession.Reader = DataHelpers.DbSession.Command.ExecuteReader : DataHelpers.DbSession.Reader.Read()
            If DataHelpers.DbSession.Reader.HasRows Then
                ' Each control is cast to TextBox before its Text is set. The reader value is
                ' converted to String implicitly. If one assignment throws, control jumps to the
                ' Catch and the boxes after it keep their earlier text.
                DirectCast(txtField01, TextBox).Text = DataHelpers.DbSession.Reader(StringTable.Text30889())
                DirectCast(txtField02, TextBox).Text = DataHelpers.DbSession.Reader(StringTable.Text30890())
                DirectCast(txtField03, TextBox).Text = DataHelpers.DbSession.Reader(StringTable.LoadString30891())
                DirectCast(txtField04, TextBox).Text = DataHelpers.DbSession.Reader(StringTable.LoadString30892())
                DirectCast(txtField05, TextBox).Text = DataHelpers.DbSession.Reader(StringTable.LoadString30893())
                DirectCast(txtField06, TextBox).Text = DataHelpers.DbSession.Reader(StringTable.LoadString30894())
                DirectCast(txtField07, TextBox).Text = DataHelpers.DbSession.Reader(StringTable.LoadString30895())
                DirectCast(txtField08, TextBox).Text = DataHelpers.DbSession.Reader(StringTable.LoadString30896())
                DirectCast(txtField09, TextBox).Text = DataHelpers.DbSession.Reader(StringTable.LoadString30897())
                DirectCast(txtField10, TextBox).Text = DataHelpers.DbSession.Reader(StringTable.LoadString30898())
                DirectCast(txtField11, TextBox).Text = DataHelpers.DbSession.Reader(StringTable.LoadString30899())
                DirectCast(txtField12, TextBox).Text = DataHelpers.DbSession.Reader(StringTable.LoadString30900())
                DirectCast(txtField13, TextBox).Text = DataHelpers.DbSession.Reader(StringTable.LoadString30901())
                DirectCast(txtField14, TextBox).Text = DataHelpers.DbSession.Reader(StringTable.LoadString30902())
                DirectCast(txtField15, TextBox).Text = DataHelpers.DbSession.Reader(StringTable.LoadString30903())
                DirectCast(txtField16, TextBox).Text = DataHelpers.DbSession.Reader(StringTable.LoadString30904())
                DirectCast(txtField17, TextBox).Text = DataHelpers.DbSession.Reader(StringTable.LoadString30905())
                DirectCast(txtField18, TextBox).Text = DataHelpers.DbSession.Reader(StringTable.LoadString30906())
                DirectCast(txtField19, TextBox).Text = DataHelpers.DbSession.Reader(StringTable.LoadString30907())
                DirectCast(txtField20, TextBox).Text = DataHelpers.DbSession.Reader(StringTable.LoadString30908())
                DirectCast(txtField21, TextBox).Text = DataHelpers.DbSession.Reader(StringTable.LoadString30909())
                DirectCast(txtField22, TextBox).Text = DataHelpers.DbSession.Reader(StringTable.LoadString30910())
                DirectCast(txtField23, TextBox).Text = DataHelpers.DbSession.Reader(StringTable.LoadString30911())
                DirectCast(txtField24, TextBox).Text = DataHelpers.DbSession.Reader(StringTable.LoadString30912())
                DirectCast(txtField25, TextBox).Text = DataHelpers.DbSession.Reader(StringTable.LoadString30913())
                DirectCast(txtField26, TextBox).Text = DataHelpers.DbSession.Reader(StringTable.LoadString30914())
                DirectCast(txtField27, TextBox).Text = DataHelpers.DbSession.Reader(StringTable.LoadString30915())
                DirectCast(txtField28, TextBox).Text = DataHelpers.DbSession.Reader(StringTable.LoadString30916())
                DirectCast(txtField29, TextBox).Text = DataHelpers.DbSession.Reader(StringTable.LoadString30917())
                DirectCast(txtField30, TextBox).Text = DataHelpers.DbSession.Reader(StringTable.LoadString30918())
                DirectCast(txtField31, TextBox).Text = DataHelpers.DbSession.Reader(StringTable.LoadString30919())
                DirectCast(txtField32, TextBox).Text = DataHelpers.DbSession.Reader(StringTable.LoadString30920())
                DirectCast(txtPglen1, TextBox).Text = DataHelpers.DbSession.Reader(StringTable.LoadString31825())
                DirectCast(txtPglen2, TextBox).Text = DataHelpers.DbSession.Reader(StringTable.LoadString31826())
                DirectCast(txtPglen3, TextBox).Text = DataHelpers.DbSession.Reader(StringTable.LoadString31827())
                DirectCast(txtPglen4, TextBox).Text = DataHelpers.DbSession.Reader(StringTable.LoadString31828())
                DirectCast(txtExtra1, TextBox).Text = DataHelpers.DbSession.Reader(StringTable.Text30881())
                DirectCast(txtExtra2, TextBox).Text = DataHelpers.DbSession.Reader(StringTable.Text30882())
                DirectCast(txtExtra3, TextBox).Text = DataHelpers.DbSession.Reader(StringTable.Text30883())
                DirectCast(txtExtra4, TextBox).Text = DataHelpers.DbSession.Reader(StringTable.Text30884())
                DirectCast(txtExtra5, TextBox).Text = DataHelpers.DbSession.Reader(StringTable.Text30885())
                DirectCast(txtExtra6, TextBox).Text = DataHelpers.DbSession.Reader(StringTable.Text30886())
                DirectCast(txtExtra7, TextBox).Text = DataHelpers.DbSession.Reader(StringTable.Text30887())
                DirectCast(txtExtra8, TextBox).Text = DataHelpers.DbSession.Reader(StringTable.Text30888())
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
        ' Outside the Try, so the command and reader are passed to CloseDbObjects whether or not
        ' loading succeeded, freeing the shared session for the next query.
        Call DataHelpers.CloseDbObjects(DataHelpers.DbSession.Command, DataHelpers.DbSession.Reader, Nothing)
        ' Focus goes to the first extra field rather than the first main field, both after a
        ' successful load and after an error.
        DirectCast(txtExtra1, Control).Focus()
    End Sub
#End Region

End Class
End Namespace
