' Drives a data-entry form that lists records in EntryGrid and lets the user add, edit, delete and
' save them through keyboard shortcuts and panels. On load, OnLoadForm shows or hides labels,
' boxes and grid columns according to settings in RecordValues, then fills the grid through
' LoadRows. _baseDirectory, set during load from _editingRowIndex, is the query prefix that
' LoadRows and AddRowFromReader both append to. RefreshButtonStates runs after grid loads to set
' the buttons and the total and count labels. _isDirty decides whether a single-record load
' appends a new row or overwrites the current one.
Imports System.Data.OleDb
Imports App.Forms
Imports Localization
Imports mySWTOOL.melraRel

Namespace DataEntry
Partial Public Class DataEntryForm2
    Inherits System.Windows.Forms.Form

    Friend WithEvents DateColumn As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents Lbl155 As Label
    Friend WithEvents Lbl1 As Label

    ''' <summary>
    ''' Returns control to the main form, putting focus on one of two lookup pairs depending on
    ''' IsPaused.
    ''' </summary>
    Private Sub OnFormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        MainForm.Form1.Visible = True
        If IsPaused Then
            MainForm.CmbGdn.ShowDropDown()
            MainForm.TxtGdn.Select()
        Else
            MainForm.CmbGroup.ShowDropDown()
            MainForm.TxtGrp.Select()
        End If
    End Sub

    Private Sub OnKeyDownShortcuts(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Each shortcut first checks the enabled state of the matching button or panel, so a key
        ' does nothing when its button would be unusable.
        If e.KeyCode = Keys.F2 Then
            If AddButton.Enabled = True Then ShowAddPanel(sender, e)
        ElseIf e.KeyCode = Keys.F3 Then
            If EntryGrid.Rows.Count > 0 And EditButton.Enabled = True Then ShowEditPanel(sender, e)
        ElseIf e.KeyCode = Keys.F4 And Not e.Alt Then
            If EntryGrid.Rows.Count > 0 And DeleteButton.Enabled = True Then DeleteRecord(sender, e)
        ElseIf e.KeyCode = Keys.F7 Then
            If EntryPanel.Visible = True And FooterPanel.Visible = False Then OnAddClicked(sender, e)
        ElseIf e.KeyCode = Keys.F8 Then
            If EntryGrid.Rows.Count > 0 And CancelButton.Enabled = True Then CancelButton.PerformClick()
        ElseIf e.KeyCode = Keys.F9 Then
            If ItemsPanel.Visible = True Then CloseButton2.PerformClick()
        ElseIf e.KeyCode = Keys.F10 Then
            ' F10 saves at the level currently shown: the footer save or CommitEdit when MainPanel
            ' is visible, otherwise the entry save or a step back.
            If MainPanel.Visible = True Then
                If FooterPanel.Enabled = True Then OnSaveClicked(sender, e) Else CommitEdit(sender, e)
            Else
                If EntryPanel.Visible = True Then SaveRecord(sender, e) Else OnBackClick(sender, e)
            End If
        ElseIf e.KeyCode = Keys.Escape Or (e.Alt And e.KeyCode = Keys.F4) Then
            ' Marking the key handled keeps Alt+F4 from closing the form directly, so OnBackClick
            ' can decide whether to close or just leave the entry panel.
            e.Handled = True
            OnBackClick(sender, e)
        End If
    End Sub

    Private Sub OnLoadForm(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Errors here are swallowed, so a missing column or setting leaves the default cell
            ' format and does not stop the load.
            If RecordValues(FormatFlag) = StringTable.GetString1018 Then EntryGrid.Columns(StringTable.CachedString15117).DefaultCellStyle.Format = StringTable.GetString1019
        Catch : End Try
        HelpBox2.DbFieldWidth(0) = 180 * DataHelpers.ScaleFactor : HelpBox2.DbFieldWidth(1) = 100 * DataHelpers.ScaleFactor
        HelpBox2.DbFieldWidth(2) = 100 * DataHelpers.ScaleFactor : HelpBox2.DbFieldWidth(3) = 50 * DataHelpers.ScaleFactor
        ' Indexes 5 to 7 are set to a width of 1, which keeps those lookup fields present but
        ' effectively out of sight.
        HelpBox2.DbFieldWidth(5) = 1 : HelpBox2.DbFieldWidth(6) = 1 : HelpBox2.DbFieldWidth(7) = 1
        TotalLabel.Text = RecordValues(ItemCodeCaption)
        ColumnQuantity.HeaderText = RecordValues(ItemCodeCaption)
        Try
            ' The form stays hidden while it is arranged and filled, and it is shown only once
            ' LoadRows has finished.
            Me.Hide()
            Call DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)
            MainForm.Label26.Text = TitleLabel.Text
            ' Every query this form runs starts with this prefix, which includes _editingRowIndex,
            ' so LoadRows and AddRowFromReader depend on it being set first.
            _baseDirectory = StringTable.StringAt7187() & CStr(_editingRowIndex)

            ItemsPanel.DbSourceFile = DataHelpers.CurrentPath & StringTable.GetString1020 : ItemsPanel.DbPassword = StatusFiles.TitleText : HelpBox2.DbSourcePath = DataHelpers.BasePath
            Call ScreenScaler.ScaleGridColumns(Me.EntryGrid, -1)

            TxtGroup.DbSourcePath = DataHelpers.BasePath

            If HelpLookupActive Then
                LblGroup.Visible = True
                TxtGroup.Visible = True
            Else
                LblGroup.Visible = False
                TxtGroup.Visible = False
            End If

            ' Each optional item field (iscode1, Hsn1, Size1, Item2, Batch1) has a label, an input
            ' box and a grid column that are hidden together when its caption equals
            ' StringTable.GetBaseString. Otherwise the caption becomes the label text and column
            ' header.
            If RecordValues(ShowItemDetails) = StringTable.GetString1018 Then
                Call ScreenScaler.ScaleGridColumns(Me.ItemsGrid, -1)

                CloseButton.Visible = True

                CountLabel.Text = RecordValues(CitemName)
                QuantityColumn.HeaderText = RecordValues(CitemName)

                AccountLabel.Text = RecordValues(ItemCodeCaption)
                PriceColumn.HeaderText = RecordValues(ItemCodeCaption)
                If RecordValues(iscode1) = StringTable.GetBaseString Then AmountLabel.Visible = False


                If RecordValues(iscode1) = StringTable.GetBaseString Then
                    DueBox.Visible = False
                End If
                If RecordValues(iscode1) = StringTable.GetBaseString Then
                    TaxColumn.Visible = False
                End If

                If RecordValues(Hsn1) = StringTable.GetBaseString Then
                    DueLabel.Visible = False
                End If
                If RecordValues(Hsn1) = StringTable.GetBaseString Then
                    AmountBox.Visible = False
                End If
                If RecordValues(Hsn1) = StringTable.GetBaseString Then
                    UnitColumn.Visible = False
                End If


                If RecordValues(Size1) = StringTable.GetBaseString Then
                    ReferenceLabel.Visible = False
                End If
                If RecordValues(Size1) = StringTable.GetBaseString Then
                    AccountBox.Visible = False
                End If
                If RecordValues(Size1) = StringTable.GetBaseString Then
                    DescriptionColumn.Visible = False
                End If


                If RecordValues(Item2) = StringTable.GetBaseString Then
                    PageLabel.Visible = False
                End If
                If RecordValues(Item2) = StringTable.GetBaseString Then
                    PayeeBox.Visible = False
                End If
                If RecordValues(Item2) = StringTable.GetBaseString Then
                    CodeColumn.Visible = False
                End If


                If RecordValues(Batch1) = StringTable.GetBaseString Then
                    FooterLabel.Visible = False
                End If
                If RecordValues(Batch1) = StringTable.GetBaseString Then
                    StartDate.Visible = False
                End If
                If RecordValues(Batch1) = StringTable.GetBaseString Then
                    BatchColumn.Visible = False
                End If

                FooterLabel.Text = RecordValues(Batch1)
                BatchColumn.HeaderText = RecordValues(Batch1)

                PageLabel.Text = RecordValues(Item2)
                CodeColumn.HeaderText = RecordValues(Item2)

                ReferenceLabel.Text = RecordValues(Size1)
                DescriptionColumn.HeaderText = RecordValues(Size1)

                DueLabel.Text = RecordValues(Hsn1)
                UnitColumn.HeaderText = RecordValues(Hsn1)

                AmountLabel.Text = RecordValues(iscode1)
                TaxColumn.HeaderText = RecordValues(iscode1)
            End If

            Dim CalNo, CalYr As Boolean
            ' Each extra entry box is shown only when its setting equals
            ' StringTable.GetString1018.
            CalNo = IIf(RecordValues(UseCal) = StringTable.GetString1018, True, False)
            CalYr = IIf(RecordValues(NoYr) = StringTable.GetString1018, True, False)
            LblCh2.Visible = CalNo : LblCh3.Visible = CalYr
            TxtCh2.Visible = CalNo : TxtCh3.Visible = CalYr
            LblCh2.Text = RecordValues(BCalName) : LblCh3.Text = RecordValues(CalName)
            ' EndDate is hidden by default and appears only in the FlagNycin case below, where it
            ' takes the place of TxtCh3.
            EndDate.Visible = False
            If RecordValues(DecimalsInTotal) = StringTable.GetString1018 Then
                TxtCh2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.flt
                TxtCh2.DecimalsPlaces = RecordValues(DecimalCount)
            End If
            ' A decimal setting for TxtCh3 takes priority, so FlagNycin is checked only when
            ' decimals are not enabled for it.
            If RecordValues(DecimalsInTotal1) = StringTable.GetString1018 Then
                TxtCh3.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.flt
                TxtCh3.DecimalsPlaces = RecordValues(DecimalCount1)
            ElseIf RecordValues(FlagNycin) = StringTable.GetString1018 Then
                EndDate.Visible = True

                TxtCh3.Visible = False
            End If

            Call LoadRows()
            ' The grid query for ToolModule is built from the same _editingRowIndex used in
            ' _baseDirectory, so both refer to the same record set.
            ToolModule.queryStr = StringTable.GetString14524() & CStr(_editingRowIndex)
            ToolModule.SetQryFld4Grid(EntryGrid)
            Me.Show()
            EntryGrid.Focus()
        Catch
            ' Any failure during setup is shown in a message box with the error source as its
            ' title.
            MsgBox(Err.Description, MsgBoxStyle.Information, Err.Source)
        End Try
    End Sub

    Private Sub OnBackClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Escape first backs out of the entry panel, committing when MainPanel is shown or
        ' discarding otherwise. The form closes only when no entry panel is open.
        If EntryPanel.Visible = True Then
            If MainPanel.Visible = True Then
                CommitEdit(sender, e)
            Else
                ResetEditState(sender, e)
            End If
            Exit Sub
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Works in two modes. With a reader from LoadRows, it fills row rwIdx from the reader's
    ''' current record. Without one, it queries a single record by the id in ColumnStatus, appending
    ''' a new row when _isDirty is False or overwriting the current row when it is True.
    ''' </summary>
    Private Sub AddRowFromReader(Optional rwIdx As Integer = 0, Optional drd As OleDb.OleDbDataReader = Nothing)
        Dim cmd As OleDb.OleDbCommand = Nothing
        Dim CrRecNo As Integer = _currentRecordId
        Dim singleLoad As Boolean = IsNothing(drd)
        Dim added As Boolean = False
        Try
            If IsNothing(drd) Then
                If Not _isDirty Then
                    EntryGrid.Rows.Add(1)
                    rwIdx = EntryGrid.RowCount - 1
                    added = True
                    ' The new row temporarily holds _currentRecordId, because the single-record
                    ' query below reads its id back from this cell.
                    EntryGrid.Item(ColumnStatus.Name, rwIdx).Value = CrRecNo
                Else
                    rwIdx = EntryGrid.CurrentCell.RowIndex
                End If
                cmd = New OleDb.OleDbCommand(_baseDirectory & StringTable.GetString1079() & EntryGrid.Item(ColumnStatus.Name, rwIdx).Value, DataHelpers.Db.connectionString)
                drd = cmd.ExecuteReader()
                drd.Read()
            End If
            ' When a record is found, ColumnCode gets the date in display form while ColumnDate
            ' keeps the raw stored value.
            If drd.HasRows Then
                With EntryGrid
                    .Rows(rwIdx).Cells(ColumnStatus.Name).Value = drd(StringTable.GetIdFieldName)
                    .Rows(rwIdx).Cells(ColumnNote.Name).Value = drd(StringTable.GetStringSlot2440)
                    .Rows(rwIdx).Cells(ColumnName.Name).Value = drd(StringTable.CachedText6064)
                    .Rows(rwIdx).Cells(ColumnQuantity.Name).Value = drd(StringTable.GetStringSlot2452)
                    .Rows(rwIdx).Cells(ColumnPrice.Name).Value = drd(StringTable.CachedText6073)
                    .Rows(rwIdx).Cells(ColumnTotal.Name).Value = drd(StringTable.GetStringSlot2463)
                    .Rows(rwIdx).Cells(ColumnCode.Name).Value = EntryDate.SetDateInShowFormat(CStr(drd(StringTable.GetDateFieldName)), True)
                    .Rows(rwIdx).Cells(ColumnDate.Name).Value = drd(StringTable.GetDateFieldName)
                End With
            End If
        Catch
            ' In bulk mode errors are ignored so the remaining rows keep loading. In single mode
            ' the user is told, and a row appended for the lookup is removed again.
            If singleLoad Then
                MsgBox(Err.Description, MsgBoxStyle.Critical, StringTable.LocalizedText7687)
                If added Then EntryGrid.Rows.RemoveAt(rwIdx)
            End If
        End Try
        ' cmd is set only in single mode, so the reader owned by LoadRows is never closed here.
        If Not IsNothing(cmd) Then DataHelpers.cn_close(cmd, drd, Nothing) : RefreshButtonStates()
    End Sub

    Public Sub LoadRows()
        Dim j As Integer
        Try
            Dim mysource As New BindingSource
            Dim dr As OleDb.OleDbDataReader
            Dim cmd As OleDb.OleDbCommand = Nothing
            j = 0
            ' The query runs before the grid is cleared, so a failing query leaves the existing
            ' rows on screen.
            cmd = New OleDb.OleDbCommand(_baseDirectory & StringTable.GetStringSlot2341(), DataHelpers.Db.connectionString)
            dr = cmd.ExecuteReader()
            EntryGrid.Rows.Clear()
            While dr.Read()
                ' j tracks the index of the row just added, because the grid starts empty after
                ' Clear.
                EntryGrid.Rows.Add(1) : AddRowFromReader(j, dr)
                j += 1
            End While
            dr.Close() : cmd.Dispose() : RefreshButtonStates()
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, StringTable.LocalizedText7687)
        End Try
    End Sub

    Private Sub RefreshButtonStates()
        ' With no rows, AddButton is left unchanged while edit, delete and cancel are disabled.
        If Not EntryGrid.Rows.Count > 0 Then
            EditButton.Enabled = False
            DeleteButton.Enabled = False
            CancelButton.Enabled = False
        Else
            AddButton.Enabled = True
            EditButton.Enabled = True
            DeleteButton.Enabled = True
            CancelButton.Enabled = True
            ' Restores the earlier selection only when _lastIndex is still within range and the
            ' _hitCount column is visible.
            If _lastIndex < EntryGrid.RowCount And EntryGrid.Columns(_hitCount).Visible Then EntryGrid.Item(_hitCount, _lastIndex).Selected = True
        End If
        Dim amt As Double = 0
        If EntryGrid.RowCount > 0 Then
            Try
                Dim i As Integer
                For i = 0 To EntryGrid.RowCount - 1
                    Try
                        ' Cells that cannot be added are skipped, so they count as nothing. For
                        ' example, totals of 10, 2.5 and an unconvertible value give 12.5.
                        amt = amt + EntryGrid.Rows(i).Cells(ColumnTotal.Index).Value
                    Catch : End Try
                Next
            Catch : End Try
            ' The total label is updated only when rows exist, so an empty grid keeps the previous
            ' total while the count below drops to 0.
            LblTotAmt.Text = amt
        End If
        LblGCount.Text = EntryGrid.RowCount
    End Sub

    Private Sub ResetEditState(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim namt As Double = 0
        For rw As Integer = 0 To EntryGrid.RowCount - 1
            namt = namt + EntryGrid.Item(ColumnTotal.Name, rw).Value
        Next rw
        ' Clearing the record id and _isDirty means the next single-record load appends a new row
        ' instead of overwriting the current one.
        _currentRecordId = 0 : _currentIndex = 0
        EntryPanel.Visible = False
        ItemsPanel.Enabled = True
        _isDirty = False : EntryGrid.Focus()
    End Sub
End Class
End Namespace
