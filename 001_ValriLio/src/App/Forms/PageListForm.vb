' Shows a pick list of entries read from the ACCTransportLMY table, lets the user add, rename or
' soft-delete entries kept in the DoneTo table, and hands the chosen text back to whichever caller
' control was set before showing. LoadRows fills the grid and then calls ResetScreen, which either
' opens the entry panel (empty list) or reselects the row held in clk_row. Add and modify share
' one entry panel; the newPgSv flag decides whether BtnLstSave_Click inserts a new DoneTo row or
' updates the one behind the current grid row. On close, Btnsv decides whether the current row's
' text is written back to ParentGrid, gTxtCntrl or LookupCombo, checked in that order.
Imports Localization

Namespace App.Forms
Public Class PageListForm
    ''' <summary>
    ''' List filter and record tag: a value above zero restricts LoadRows to matching TblTmNo rows
    ''' and is stored as ScrTag on inserted rows; zero hides the Select and All buttons in the Load
    ''' handler.
    ''' </summary>
    Public gTag As Integer
    Public lstCntrl As Form
    Public gTxtCntrl As TextBox
    Public lsgCntrl As TextBox
    Public ParentGrid As DataGridView
    Public LookupCombo As ComboBox
    Public gCaption, Subtitle As String
    Private mId As Integer
    Public ReadOnly _optionOne As Object = 1
    Public ReadOnly _optionTwo As Object = 2
    Public ReadOnly _optionThree As Object = 3
    Public ReadOnly _optionFour As Object = 4
    Public ReadOnly _optionFive As Object = 5
    Public ReadOnly _optionSix As Object = 6
    Public ReadOnly _optionSeven As Object = 7

    Public _linkedForm As Form = Nothing
    ''' <summary>
    ''' True lets FormClosing copy the current row's text to the caller; only the Back path sets it
    ''' False before closing.
    ''' </summary>
    Private Btnsv As Boolean = True
    ''' <summary>
    ''' False makes the next save insert a new DoneTo row; True makes it update the row whose TabId
    ''' is current.
    ''' </summary>
    Private newPgSv As Boolean = False
    ''' <summary>
    ''' Grid row that ResetScreen reselects after a reload; it is clamped there when rows have been
    ''' removed.
    ''' </summary>
    Private clk_row As Integer = 0

    Private Sub AclnustList_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Only one caller receives the value: ParentGrid wins over gTxtCntrl, which wins over
        ' LookupCombo.
        If Btnsv = True Then
            If Not IsNothing(DGrdLst.CurrentRow()) Then
                If Not IsNothing(ParentGrid) Then
                    Dim vrStr As String
                    vrStr = CStr(DGrdLst.CurrentRow.Cells("HlpTxt").Value)
                    ParentGrid.CurrentRow.Cells(ParentGrid.CurrentCell.ColumnIndex).Value = vrStr

                    If IsNothing(DGrdLst.CurrentRow.Cells("HlpTxt").Value) Then
                        DGrdLst.CurrentRow.Cells("HlpTxt").Value = ""
                    End If
                    ' A blank current value is replaced by the first grid row's text, so the
                    ' parent cell never receives an empty entry while rows exist.
                    If DGrdLst.CurrentRow.Cells("HlpTxt").Value.ToString().Trim() = "" Then
                        ParentGrid.CurrentRow.Cells(ParentGrid.CurrentCell.ColumnIndex).Value = (DGrdLst("HlpTxt", 0).Value)
                    End If
                ElseIf Not IsNothing(gTxtCntrl) Then
                    gTxtCntrl.Text = DGrdLst.CurrentRow.Cells("HlpTxt").Value
                ElseIf Not IsNothing(LookupCombo) Then
                    LookupCombo.Text = DGrdLst.CurrentRow.Cells("HlpTxt").Value
                End If

            End If
        End If
        If Not IsNothing(ParentGrid) Then
            ParentGrid.Focus()
        ElseIf Not IsNothing(gTxtCntrl) Then
            gTxtCntrl.Focus()
        ElseIf Not IsNothing(LookupCombo) Then
            LookupCombo.Focus()
        End If
        ' Re-enables the form that was disabled while this list was open, whether or not a value
        ' was returned.
        If Not IsNothing(_linkedForm) Then _linkedForm.Enabled = True

    End Sub

    Private Sub AclCstLst_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' While the grid panel is active, function keys act as shortcuts for the buttons; Alt+F4
        ' saves instead of removing.
        If PnlGrid.Enabled = True Then
            Select Case e.KeyCode
                Case Keys.F2
                    BtnNew_Click(sender, e)
                Case Keys.F3 And BtnMod.Enabled = True
                    BtnMod_Click(sender, e)
                Case Keys.F4 And BtnNmRem.Enabled = True
                    If e.Alt = False Then
                        BtnNmRem_Click(sender, e)
                    ElseIf e.Alt = True Then
                        BtnLstSave_Click(sender, e)
                    End If
                Case Keys.F5
                    If BtnPrint.Enabled Then
                        BtnPrint_Click(sender, e)
                    End If
                Case Keys.F9
                    If BtnAll.Visible Then
                        BtnAll_Click(sender, e)
                    End If
                Case Keys.F10
                    BtnSelect_Click(sender, e)
                Case Keys.Escape, Keys.F6
                    e.Handled = True
                    BtnLstBack_Click(sender, e)
            End Select
        ElseIf PnlEntry.Visible Then
            Select Case e.KeyCode
                Case Keys.F10
                    If BtnLstSave.Enabled = True Then
                        e.Handled = True
                        BtnLstSave_Click(sender, e)
                    End If
                Case Keys.Escape, Keys.F6
                    e.Handled = True
                    BtnLstBack_Click(sender, e)
            End Select
        End If
    End Sub

    Private Sub AclnustList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ScreenScaler.ScaleForm(Me, True)
        DGrdLst.Columns("HlpTxt").HeaderText = gCaption
        DGrdLst.Columns("HlpTxt").HeaderText = Subtitle
        Label20.Text = gCaption
        If Not IsNothing(gTxtCntrl) Then
            Me.StartPosition = FormStartPosition.Manual
            ' When opened for a text box, the form is centred on the main form's size rather than
            ' on the screen.
            Me.Top = ((Global.App.Forms2.MainForm.gmainform.Height - Me.Height) / 2)
            Me.Left = ((Global.App.Forms2.MainForm.gmainform.Width - Me.Width) / 2)
        Else
            Me.CenterToScreen()
        End If
        If gTag = 0 Then
            BtnSelect.Visible = False
            BtnAll.Visible = False
        End If
        LoadRows(gTag)
        ScreenScaler.ScaleGridColumns(DGrdLst, -1)
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from the database; pmtro above zero adds a TblTmNo filter, e.g. 3 gives "
    ''' AND dtl.TblTmNo=3", while 0 lists every row with TblId above zero.
    ''' </summary>
    Public Sub LoadRows(pmtro As Integer)

        Try
            DGrdLst.Rows.Clear()
            Dim pmSttmnt As String
            Dim pmData As Integer = 0
            pmSttmnt = IIf(pmtro > 0, " AND dtl.TblTmNo=" & CStr(pmtro), "")
            DbSession.gOlEdbCmd = New OleDb.OleDbCommand("select PNR_NO,RoomNumber from ACCTransportLMY AS dtl WHERE dtl.TblId >0 " & CStr(pmSttmnt) & "  ORDER BY PNR_NO", DbSession.gOlEdbConnA)
            DbSession.gOlEdbRd = DbSession.gOlEdbCmd.ExecuteReader
            Do While DbSession.gOlEdbRd.Read
                ' Each reader row adds one grid row, and pmData tracks its index so the three
                ' cells can be filled by position.
                DGrdLst.Rows.Add(1)
                DGrdLst.Item("HlpTxt", pmData).Value = DbSession.gOlEdbRd("PNR_NO").ToString
                DGrdLst.Item("HlpTy", pmData).Value = DbSession.gOlEdbRd("RoomNumber").ToString
                DGrdLst.Item("TabId", pmData).Value = DbSession.gOlEdbRd(StringTable.IdField()).ToString
                pmData = pmData + 1
            Loop
            FreeObject(DbSession.gOlEdbCmd, DbSession.gOlEdbRd, Nothing)
            ResetScreen()
        Catch myEx As Exception
            ' On failure the shared reader is closed if still open so later commands on the same
            ' connection are not blocked, then the error text is shown.
            If Not IsNothing(DbSession.gOlEdbRd) AndAlso Not DbSession.gOlEdbRd.IsClosed Then DbSession.gOlEdbRd.Close()
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub ResetScreen()
        ' An empty list goes straight to the new-entry panel, since there is nothing to select.
        If DGrdLst.RowCount = 0 Then
            BtnNew_Click(BtnNew, Nothing)
        Else
            PnlGrid.Enabled = True
            PnlEntry.Visible = False
            ' Keeps clk_row in range after rows vanish, e.g. clk_row 5 with 3 rows becomes 2.
            If Not (clk_row < DGrdLst.RowCount) Then
                clk_row = DGrdLst.RowCount - 1
            End If
            DGrdLst.Item("HlpTxt", clk_row).Selected = True
            TxtHlpTxt.Text = DGrdLst.Item("HlpTxt", clk_row).Value
            DGrdLst.Focus()
        End If
    End Sub

    Private Sub BtnLstSave_Click(sender As Object, e As EventArgs) Handles BtnLstSave.Click
        Try
            ' Blank names are refused and focus returns to the text box so the panel stays open.
            If TxtHlpTxt.Text.Trim() = "" Then
                MsgBox("Cant Be Blank", MsgBoxStyle.Information)
                TxtHlpTxt.Focus()
            Else
                If newPgSv = False Then
                    ' New rows get their PlvTransId from UsrFun over the Max query, are inserted
                    ' with gTag as ScrTag, and then receive their name through the shared update
                    ' below.
                    mId = UsrFun(DbSession.gOlEdbConnA, "Select Max(PlvTransId) from DoneTo", True)
                    RunSQRun(DbSession.gOlEdbConnA, "insert into DoneTo (PlvTransId,ScrTag , DoneName , siUseId , DoneOn ) values (" & CStr(mId) & "," & CStr(gTag) & StringTable.InsertValuesEnd(), True, True, "")
                Else
                    mId = DGrdLst.CurrentRow.Cells("TabId").Value
                End If
                ' Single quotes are doubled so names containing apostrophes stay inside the SQL
                ' string literal.
                RunSQRun(DbSession.gOlEdbConnA, "update DoneTo set DoneName='" & TxtHlpTxt.Text.Trim().Replace("'", "''") & "' where PlvTransId =" & CStr(mId), True, True, "")
                Btnsv = True
                ' Reloading reapplies the gTag filter and, through ResetScreen, closes the entry
                ' panel and reselects clk_row.
                LoadRows(gTag)
            End If
        Catch myEx As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub BtnLstBack_Click(sender As Object, e As EventArgs) Handles BtnLstBack.Click
        ' Back first leaves the entry panel; only a second Back (grid active) closes the form,
        ' with Btnsv False so nothing is returned.
        If PnlEntry.Visible Then
            PnlEntry.Visible = False
            PnlGrid.Enabled = True
            If DGrdLst.RowCount = 0 Then
                ' With no rows left, leaving the entry panel closes the form through the select
                ' path.
                BtnSelect_Click(sender, e)
            Else
                BtnMod.Enabled = True
                BtnNmRem.Enabled = True
            End If
            DGrdLst.Focus()
        Else
            Btnsv = False
            Me.Close()
        End If

    End Sub

    Private Sub BtnNmRem_Click(sender As Object, e As EventArgs) Handles BtnNmRem.Click
        If Not IsNothing(DGrdLst.CurrentRow) And DGrdLst.RowCount > 0 Then
            If MsgBox("Remove ?", MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
                ' Removal is a soft delete: siUseId is set to -1 in DoneTo and the row only
                ' disappears from the grid.
                RunSQRun(DbSession.gOlEdbConnA, "update DoneTo set  siUseId = -1 where PlvTransId =" & DGrdLst.CurrentRow.Cells("TabId").Value, True, True, "")
                clk_row = 0
                DGrdLst.Rows.RemoveAt(DGrdLst.CurrentRow.Index)
                ' After RemoveAt the grid moves its current cell; that row becomes the one
                ' ResetScreen reselects, or row 0 if none remains.
                If Not IsNothing(DGrdLst.CurrentCell) Then
                    clk_row = DGrdLst.CurrentCell.RowIndex
                End If
                ResetScreen()
            End If
        End If
    End Sub

    Private Sub DGrdLst_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DGrdLst.CellEnter
        If e.RowIndex > -1 Then
            ' Keeps the entry text box in step with the row under the cursor, so Modify opens with
            ' the current name already filled in.
            TxtHlpTxt.Text = DGrdLst.Item("HlpTxt", e.RowIndex).Value
        End If
    End Sub

    Private Sub DGrdLst_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DGrdLst.CellMouseDoubleClick
        If e.RowIndex > -1 And e.ColumnIndex > -1 Then
            ' Double-click picks the row when selection is allowed (gTag not zero); otherwise it
            ' opens the row for renaming.
            If BtnSelect.Visible Then
                BtnSelect_Click(sender, e)
            Else
                BtnMod_Click(sender, e)
            End If
        End If
    End Sub

    Private Sub BtnNew_Click(sender As Object, e As EventArgs) Handles BtnNew.Click
        ' Marks the insert path for the next save and opens the entry panel over the disabled
        ' grid.
        newPgSv = False
        TxtHlpTxt.Text = ""
        PnlGrid.Enabled = False
        PnlEntry.Visible = True
        PnlEntry.BringToFront()
        TxtHlpTxt.Focus()
    End Sub

    Private Sub BtnMod_Click(sender As Object, e As EventArgs) Handles BtnMod.Click
        newPgSv = True
        PnlGrid.Enabled = False
        PnlEntry.Visible = True
        PnlEntry.BringToFront()
        TxtHlpTxt.Focus()
        ' Remembers the edited row so the reload after saving selects it again.
        clk_row = DGrdLst.CurrentRow.Index
    End Sub

    Private Sub DGrdLst_KeyDown(sender As Object, e As KeyEventArgs) Handles DGrdLst.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            If BtnSelect.Visible = True Then
                BtnSelect_Click(sender, e)
            ElseIf BtnMod.Enabled = True Then
                BtnMod_Click(sender, e)
            End If
        ElseIf e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.PageUp Then
            ' Moving through the grid clears the search text so an earlier search no longer drives
            ' the selection.
            txtSearch.Text = ""
        End If
    End Sub

    Private Sub BtnSelect_Click(sender As Object, e As EventArgs) Handles BtnSelect.Click
        Btnsv = True
        Close()
    End Sub

    Private Sub DGrdLst_KeyPress(sender As Object, e As KeyPressEventArgs) Handles DGrdLst.KeyPress
        ' Typed characters are passed to FilterKeyPress together with the search box, letting the
        ' user search from inside the grid.
        FilterKeyPress(e.KeyChar, txtSearch)
    End Sub

    Private Sub txtSearch_TextChanged(sender As Object, e As EventArgs) Handles txtSearch.TextChanged
        ' Each change of the search text calls Icntrl with the grid, the HlpTxt column index and
        ' the search box.
        Icntrl(DGrdLst, DGrdLst.Columns("HlpTxt").Index, txtSearch)
    End Sub

    Private Sub txtSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSearch.KeyDown
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.PageUp Then
            DGrdLst.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Appends the page heading to the report buffer and adds its lines to LineCount: three fixed
    ''' lines, plus two more when the column header is not blank.
    ''' </summary>
    Private Sub PrintHead(ByVal pmPgeNbr As Integer)

        ReportHelpers.AppendToBuffer(Me.Handle, "Name1")
        ReportHelpers.AppendToBuffer(Me.Handle, StringTable.HeaderPrefix() & Global.App.Forms2.MainForm.gTools.DateHelper.SetDateInShowFormat(DataHelpers.prDoAcYear, True) & "      " & DataHelpers.CleanText(ReportHelpers.FormatNumberValue(ReportHelpers.prDoPgCnt, StringTable.GetString9040())))
        ReportHelpers.AppendToBuffer(Me.Handle, DataHelpers.PrintLine(StringTable.CachedText1435(), pmPgeNbr))
        ReportHelpers.LineCount = ReportHelpers.LineCount + 3
        If Len(DataHelpers.CleanText(DGrdLst.Columns("HlpTxt").HeaderText)) > 0 Then
            ReportHelpers.AppendToBuffer(Me.Handle, DGrdLst.Columns("HlpTxt").HeaderText)
            ReportHelpers.AppendToBuffer(Me.Handle, DataHelpers.PrintLine(StringTable.CachedText1435(), pmPgeNbr))
            ReportHelpers.LineCount = ReportHelpers.LineCount + 2
        End If
    End Sub

    Public Sub PrintAllRows()

        Try
            ' pmPgNo is passed unchanged to every PrintHead and PrintLine call.
            Dim pmPgNo As Integer = 40
            PrintHead(pmPgNo)
            Dim i As Integer
            For i = 0 To DGrdLst.RowCount - 1
                ReportHelpers.AppendToBuffer(Me.Handle, CStr(DGrdLst.Item("HlpTxt", i).Value))
                ReportHelpers.LineCount = ReportHelpers.LineCount + 1
                ' Pages break once LineCount passes 58: e.g. a five-line heading plus 54 rows
                ' gives 59, so the page is closed with a rule, a footer string and a form feed,
                ' the page count rises and the heading is repeated.
                If ReportHelpers.LineCount > 58 Then
                    ReportHelpers.AppendToBuffer(Me.Handle, DataHelpers.PrintLine(StringTable.CachedText1435(), pmPgNo))
                    ReportHelpers.AppendToBuffer(Me.Handle, StringTable.GetString1155())
                    ReportHelpers.AppendToBuffer(Me.Handle, CStr(ReportHelpers.FormFeedChar))
                    ReportHelpers.prDoPgCnt = ReportHelpers.prDoPgCnt + 1
                    ReportHelpers.LineCount = 0
                    PrintHead(pmPgNo)
                End If
            Next
            ' Exceptions are caught without any message, so output simply stops at the row that
            ' failed.
            ReportHelpers.AppendToBuffer(Me.Handle, DataHelpers.PrintLine(StringTable.CachedText1435(), pmPgNo))
        Catch
        End Try

    End Sub

    Private Sub BtnPrint_Click(sender As Object, e As EventArgs) Handles BtnPrint.Click
        ReportHelpers.ShowReportForm(CInt(ReportHelpers.bckOfDept), Me, True, False, False)
    End Sub

    Private Sub BtnAll_Click(sender As Object, e As EventArgs) Handles BtnAll.Click
        ' Reloads with filter 0, listing rows of every TblTmNo regardless of gTag.
        LoadRows(0)
    End Sub
End Class
End Namespace
