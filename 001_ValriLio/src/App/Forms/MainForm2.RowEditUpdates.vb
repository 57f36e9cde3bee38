' Handles the edit and report actions of MainForm2. A code list in GetResultsGrid is edited
' through a side panel, ReportGrid rows are confirmed into per-year status files, and ReportGrid's
' query is rebuilt from three filter keys that stack. Editing runs in a cycle: ShowSearchPanel
' opens the content panel, LoadSelectedRow copies a row into the editors, SaveRow writes them
' back, and CancelEdit steps back one level per call. The filter handlers share _cachedRegKey,
' _cachedActKey and _cachedPan, and each writes _cachedGstin and TableName before Reload. The
' confirm handlers and the panel toggle act only for a department manager or system admin.
Imports mySWTOOL.melraRel
Imports Localization

Namespace App.Forms
Partial Public Class MainForm2
    Inherits System.Windows.Forms.Form
#Region "共用變數宣告"
#End Region

#Region "處理按鈕或畫面事件"

    ''' <summary>
    ''' Copies the five cells of the current row into the editors and clears _cachedFlag, so the
    ''' next SaveRow overwrites this row instead of appending one. With no current row nothing
    ''' changes and the panels keep their state.
    ''' </summary>
    Private Sub LoadSelectedRow(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not IsNothing(GetResultsGrid.CurrentRow) Then
            _cachedFlag = False
            GetResultPanel.Enabled = True
            ' The filter panel is disabled while the result panel is enabled, so the row being
            ' edited cannot be swapped out mid-edit; CancelEdit reverses both.
            GetFilterPanel.Enabled = False
            GetTypeComboBox.Text = GetResultsGrid.CurrentRow.Cells(StringTable.CachedString28251()).Value
            GetMaskedInputBox.Text = GetResultsGrid.CurrentRow.Cells(StringTable.CachedString28250()).Value
            GetNameTextBox.Text = GetResultsGrid.CurrentRow.Cells(StringTable.CachedString28252()).Value
            GetCodeTextBox.Text = GetResultsGrid.CurrentRow.Cells(StringTable.CachedString28247()).Value
            GetDescriptionTextBox.Text = GetResultsGrid.CurrentRow.Cells(StringTable.CachedString28248()).Value
            GetCodeTextBox.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Asks before removing the current row, quoting its code cell in the prompt. It removes the
    ''' row from the grid only and writes nothing anywhere else. Any exception during the prompt or
    ''' removal is swallowed.
    ''' </summary>
    Private Sub DeleteCurrentRow(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If Not IsNothing(GetResultsGrid.CurrentRow) Then
                ' DefaultButton2 makes No the default answer, so pressing Enter keeps the row.
                If MsgBox(StringTable.LookupString28542() & GetResultsGrid.CurrentRow.Cells(StringTable.CachedString28247()).Value & StringTable.LookupString28543(), MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, StringTable.CachedText1255()) = vbYes Then
                    GetResultsGrid.Rows.RemoveAt(GetResultsGrid.CurrentRow.Index)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Backs out one level per call. While the result panel is enabled it ends row editing and
    ''' returns to the filter side. Otherwise it closes the content panel and restores BasePanel,
    ''' undoing ShowSearchPanel.
    ''' </summary>
    Private Sub CancelEdit(ByVal sender As Object, ByVal e As System.EventArgs)
        '切換按鈕
        If GetResultPanel.Enabled = True Then
            GetResultPanel.Enabled = False
            GetFilterPanel.Enabled = True
            GetResultsGrid.Focus()
        Else
            GetContentPanel.Visible = False
            GetContentPanel.SendToBack()
            BasePanel.Enabled = True
            BasePanel.BringToFront()
            GetHeaderPanel.BringToFront()
            GetCancelButton.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Rejects a code that is blank after Trim, including one made only of spaces, and refocuses
    ''' the code box. The stored values themselves are written untrimmed.
    ''' </summary>
    Private Sub SaveRow(ByVal sender As Object, ByVal e As System.EventArgs)
        If GetCodeTextBox.Text.Trim = StringTable.EmptyText() Then
            MsgBox(StringTable.LookupString28544(), MsgBoxStyle.Information, Nothing)
            GetCodeTextBox.Focus()
        Else
            Dim tmpRowIndex As Integer
            ' In append mode tmpRowIndex keeps the row count taken before Rows.Add(1). With three
            ' rows it is 3, the index just past the old rows. In edit mode it is replaced by the
            ' current row's index.
            tmpRowIndex = GetResultsGrid.RowCount
            If _cachedFlag = True Then
                GetResultsGrid.Rows.Add(1)
            Else
                tmpRowIndex = GetResultsGrid.CurrentRow.Index
            End If
            GetResultsGrid(StringTable.CachedString28251(), tmpRowIndex).Value = GetTypeComboBox.Text
            GetResultsGrid(StringTable.CachedString28250(), tmpRowIndex).Value = GetMaskedInputBox.Text
            GetResultsGrid(StringTable.CachedString28252(), tmpRowIndex).Value = GetNameTextBox.Text
            GetResultsGrid(StringTable.CachedString28247(), tmpRowIndex).Value = GetCodeTextBox.Text
            GetResultsGrid(StringTable.CachedString28248(), tmpRowIndex).Value = GetDescriptionTextBox.Text
            ' After an append, control passes to OnNewClick. After an edit, CancelEdit runs with
            ' the result panel still enabled, so it only returns focus to the grid side.
            If _cachedFlag = True Then
                OnNewClick(sender, e)
            Else
                CancelEdit(sender, e)
            End If
        End If
    End Sub

    ''' <summary>
    ''' For managers or admins, reads the department from column 01 and the name from column 12 of
    ''' the current ReportGrid row. After a Yes it calls WriteSecondaryStatusFile with year 2021. An
    ''' empty name shows a notice and nothing is written. The other ConfirmPrimary handlers differ
    ''' only in dialog title and year.
    ''' </summary>
    Private Sub ConfirmPrimary2021(ByVal sender As Object, ByVal e As System.EventArgs)
        If DataHelpers.IsDeptManager = True Or DataHelpers.IsSysAdmin = True Then
            Dim tmpDept As String = ReportGrid.CurrentRow.Cells(GetReportColumn01.Name).Value.ToString.Trim
            Dim tmpName As String = ReportGrid.CurrentRow.Cells(GetReportColumn12.Name).Value.ToString.Trim
            If tmpName <> StringTable.EmptyText() Then
                If MsgBox(StringTable.LazyString1941() & tmpDept & StringTable.LazyString1937() & tmpName & StringTable.LazyString1938(), MsgBoxStyle.YesNo, StringTable.LazyString1994()) = vbYes Then
                    StatusFiles.WriteSecondaryStatusFile(tmpName, 2021)
                End If
            Else
                MsgBox(StringTable.LookupString28545(), MsgBoxStyle.OkOnly, Nothing)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the primary handlers, but the name comes from column 13, a different prompt
    ''' prefix is used, and the call goes to WriteStatusFile with year 2021.
    ''' </summary>
    Private Sub ConfirmSecondary2021(ByVal sender As Object, ByVal e As System.EventArgs)
        If DataHelpers.IsDeptManager = True Or DataHelpers.IsSysAdmin = True Then
            Dim tmpDept As String = ReportGrid.CurrentRow.Cells(GetReportColumn01.Name).Value.ToString.Trim
            Dim tmpName As String = ReportGrid.CurrentRow.Cells(GetReportColumn13.Name).Value.ToString.Trim
            If tmpName <> StringTable.EmptyText() Then
                If MsgBox(StringTable.LazyString1936() & tmpDept & StringTable.LazyString1937() & tmpName & StringTable.LazyString1938(), MsgBoxStyle.YesNo, StringTable.LazyString1995()) = vbYes Then
                    StatusFiles.WriteStatusFile(tmpName, 2021)
                End If
            Else
                MsgBox(StringTable.LookupString28546(), MsgBoxStyle.OkOnly, Nothing)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Flips GetPanel22's visibility on each call. Users who are neither manager nor admin see no
    ''' change.
    ''' </summary>
    Private Sub ToggleFilterPanel(ByVal sender As Object, ByVal e As System.EventArgs)
        If DataHelpers.IsDeptManager = True Or DataHelpers.IsSysAdmin = True Then
            If GetPanel22.Visible = True Then
                GetPanel22.Visible = False
            Else
                GetPanel22.Visible = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Year 2022 counterpart of ConfirmPrimary2021, with its own dialog title.
    ''' </summary>
    Private Sub ConfirmPrimary2022(ByVal sender As Object, ByVal e As System.EventArgs)
        If DataHelpers.IsDeptManager = True Or DataHelpers.IsSysAdmin = True Then
            Dim tmpDept As String = ReportGrid.CurrentRow.Cells(GetReportColumn01.Name).Value.ToString.Trim
            Dim tmpName As String = ReportGrid.CurrentRow.Cells(GetReportColumn12.Name).Value.ToString.Trim
            If tmpName <> StringTable.EmptyText() Then
                If MsgBox(StringTable.LazyString1941() & tmpDept & StringTable.LazyString1937() & tmpName & StringTable.LazyString1938(), MsgBoxStyle.YesNo, StringTable.LazyString1999()) = vbYes Then
                    StatusFiles.WriteSecondaryStatusFile(tmpName, 2022)
                End If
            Else
                MsgBox(StringTable.LookupString28545(), MsgBoxStyle.OkOnly, Nothing)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Year 2022 counterpart of ConfirmSecondary2021, writing through WriteStatusFile.
    ''' </summary>
    Private Sub ConfirmSecondary2022(ByVal sender As Object, ByVal e As System.EventArgs)
        If DataHelpers.IsDeptManager = True Or DataHelpers.IsSysAdmin = True Then
            Dim tmpDept As String = ReportGrid.CurrentRow.Cells(GetReportColumn01.Name).Value.ToString.Trim
            Dim tmpName As String = ReportGrid.CurrentRow.Cells(GetReportColumn13.Name).Value.ToString.Trim
            If tmpName <> StringTable.EmptyText() Then
                If MsgBox(StringTable.LazyString1936() & tmpDept & StringTable.LazyString1937() & tmpName & StringTable.LazyString1938(), MsgBoxStyle.YesNo, StringTable.LazyString1998()) = vbYes Then
                    StatusFiles.WriteStatusFile(tmpName, 2022)
                End If
            Else
                MsgBox(StringTable.LookupString28546(), MsgBoxStyle.OkOnly, Nothing)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets the register key to its fixed text and keeps any pan or act key already set, so filters
    ''' accumulate until ClearFiltersAndRefresh. If queryStr already contains the WhereKeyword text,
    ''' the keys are appended to it with GetString1052 as the joiner. Otherwise they follow the
    ''' GetString1053 prefix. Example: with only the act key set earlier, the result is prefix,
    ''' register key, joiner, act key. The whole method does nothing while QueryOptionsPanel is
    ''' hidden.
    ''' </summary>
    Private Sub RefreshQueryByPrimary(ByVal sender As Object, ByVal e As System.EventArgs)
        If QueryOptionsPanel.Visible Then
            _cachedRegKey = StringTable.LookupString28547()
            If Not (ToolModule.queryStr.ToUpper.IndexOf(StringTable.WhereKeyword()) < 0) Then
                _cachedGstin = ToolModule.queryStr & StringTable.GetString1052() & _cachedRegKey & IIf(_cachedPan <> StringTable.EmptyText(), StringTable.GetString1052() & _cachedPan, StringTable.EmptyText()) & IIf(_cachedActKey <> StringTable.EmptyText(), StringTable.GetString1052() & _cachedActKey, StringTable.EmptyText())
            Else
                _cachedGstin = StringTable.GetString1053() & _cachedRegKey & IIf(_cachedPan <> StringTable.EmptyText(), StringTable.GetString1052() & _cachedPan, StringTable.EmptyText()) & IIf(_cachedActKey <> StringTable.EmptyText(), StringTable.GetString1052() & _cachedActKey, StringTable.EmptyText())
            End If
            ' TableName is assembled from fixed text, the field text SetQryFld4Grid returns for
            ' ReportGrid, and the filter text. Reload then runs with it.
            Me.TableName = StringTable.StringAt12309() & ToolModule.SetQryFld4Grid(ReportGrid) & StringTable.CachedString28269() & _cachedGstin & StringTable.StringAt12368()
            Reload()
        End If
    End Sub

    ''' <summary>
    ''' Same construction with the act key placed first, then pan and register if set. Pressing it
    ''' twice reassigns the same text, so the key never appears twice.
    ''' </summary>
    Private Sub RefreshQueryBySecondary(ByVal sender As Object, ByVal e As System.EventArgs)
        If QueryOptionsPanel.Visible Then
            _cachedActKey = StringTable.StringAt12315()
            If Not (ToolModule.queryStr.ToUpper.IndexOf(StringTable.WhereKeyword()) < 0) Then
                _cachedGstin = ToolModule.queryStr & StringTable.GetString1052() & _cachedActKey & IIf(_cachedPan <> StringTable.EmptyText(), StringTable.GetString1052() & _cachedPan, StringTable.EmptyText()) & IIf(_cachedRegKey <> StringTable.EmptyText(), StringTable.GetString1052() & _cachedRegKey, StringTable.EmptyText())
            Else
                _cachedGstin = StringTable.GetString1053() & _cachedActKey & IIf(_cachedPan <> StringTable.EmptyText(), StringTable.GetString1052() & _cachedPan, StringTable.EmptyText()) & IIf(_cachedRegKey <> StringTable.EmptyText(), StringTable.GetString1052() & _cachedRegKey, StringTable.EmptyText())
            End If
            Me.TableName = StringTable.StringAt12309() & ToolModule.SetQryFld4Grid(ReportGrid) & StringTable.CachedString28269() & _cachedGstin & StringTable.StringAt12368()
            Reload()
        End If
    End Sub

    ''' <summary>
    ''' Same construction led by the pan key, then act and register if set.
    ''' </summary>
    Private Sub RefreshQueryByTertiary(ByVal sender As Object, ByVal e As System.EventArgs)
        If QueryOptionsPanel.Visible Then
            _cachedPan = StringTable.StringAt12316()
            If Not (ToolModule.queryStr.ToUpper.IndexOf(StringTable.WhereKeyword()) < 0) Then
                _cachedGstin = ToolModule.queryStr & StringTable.GetString1052() & _cachedPan & IIf(_cachedActKey <> StringTable.EmptyText(), StringTable.GetString1052() & _cachedActKey, StringTable.EmptyText()) & IIf(_cachedRegKey <> StringTable.EmptyText(), StringTable.GetString1052() & _cachedRegKey, StringTable.EmptyText())
            Else
                _cachedGstin = StringTable.GetString1053() & _cachedPan & IIf(_cachedActKey <> StringTable.EmptyText(), StringTable.GetString1052() & _cachedActKey, StringTable.EmptyText()) & IIf(_cachedRegKey <> StringTable.EmptyText(), StringTable.GetString1052() & _cachedRegKey, StringTable.EmptyText())
            End If
            Me.TableName = StringTable.StringAt12309() & ToolModule.SetQryFld4Grid(ReportGrid) & StringTable.CachedString28269() & _cachedGstin & StringTable.StringAt12368()
            Reload()
        End If
    End Sub

    ''' <summary>
    ''' Empties all three keys and rebuilds TableName from the bare queryStr, so the next filter
    ''' handler starts fresh.
    ''' </summary>
    Private Sub ClearFiltersAndRefresh(ByVal sender As Object, ByVal e As System.EventArgs)
        If QueryOptionsPanel.Visible Then
            _cachedPan = StringTable.EmptyText()
            _cachedActKey = StringTable.EmptyText()
            _cachedRegKey = StringTable.EmptyText()
            Me.TableName = StringTable.StringAt12309() & ToolModule.SetQryFld4Grid(ReportGrid) & StringTable.CachedString28269() & ToolModule.queryStr & StringTable.StringAt12368()
            Reload()
        End If
    End Sub

    ''' <summary>
    ''' Opens the content panel over a disabled BasePanel. The else branch of CancelEdit is its
    ''' inverse.
    ''' </summary>
    Private Sub ShowSearchPanel(ByVal sender As Object, ByVal e As System.EventArgs)
        BasePanel.Enabled = False
        GetContentPanel.Visible = True
        GetContentPanel.BringToFront()
        GetResultsGrid.Focus()
    End Sub

    ''' <summary>
    ''' Year 2023 counterpart of ConfirmPrimary2021.
    ''' </summary>
    Private Sub ConfirmPrimary2023(ByVal sender As Object, ByVal e As System.EventArgs)
        If DataHelpers.IsDeptManager = True Or DataHelpers.IsSysAdmin = True Then
            Dim tmpDept As String = ReportGrid.CurrentRow.Cells(GetReportColumn01.Name).Value.ToString.Trim
            Dim tmpName As String = ReportGrid.CurrentRow.Cells(GetReportColumn12.Name).Value.ToString.Trim
            If tmpName <> StringTable.EmptyText() Then
                If MsgBox(StringTable.LazyString1941() & tmpDept & StringTable.LazyString1937() & tmpName & StringTable.LazyString1938(), MsgBoxStyle.YesNo, StringTable.LazyString2011()) = vbYes Then
                    StatusFiles.WriteSecondaryStatusFile(tmpName, 2023)
                End If
            Else
                MsgBox(StringTable.LookupString28545(), MsgBoxStyle.OkOnly, Nothing)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Year 2023 counterpart of ConfirmSecondary2021.
    ''' </summary>
    Private Sub ConfirmSecondary2023(ByVal sender As Object, ByVal e As System.EventArgs)
        If DataHelpers.IsDeptManager = True Or DataHelpers.IsSysAdmin = True Then
            Dim tmpDept As String = ReportGrid.CurrentRow.Cells(GetReportColumn01.Name).Value.ToString.Trim
            Dim tmpName As String = ReportGrid.CurrentRow.Cells(GetReportColumn13.Name).Value.ToString.Trim
            If tmpName <> StringTable.EmptyText() Then
                If MsgBox(StringTable.LazyString1936() & tmpDept & StringTable.LazyString1937() & tmpName & StringTable.LazyString1938(), MsgBoxStyle.YesNo, StringTable.LazyString2012()) = vbYes Then
                    StatusFiles.WriteStatusFile(tmpName, 2023)
                End If
            Else
                MsgBox(StringTable.LookupString28546(), MsgBoxStyle.OkOnly, Nothing)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Year 2024 counterpart of ConfirmSecondary2021.
    ''' </summary>
    Private Sub ConfirmSecondary2024(ByVal sender As Object, ByVal e As System.EventArgs)
        If DataHelpers.IsDeptManager = True Or DataHelpers.IsSysAdmin = True Then
            Dim tmpDept As String = ReportGrid.CurrentRow.Cells(GetReportColumn01.Name).Value.ToString.Trim
            Dim tmpName As String = ReportGrid.CurrentRow.Cells(GetReportColumn13.Name).Value.ToString.Trim
            If tmpName <> StringTable.EmptyText() Then
                If MsgBox(StringTable.LazyString1936() & tmpDept & StringTable.LazyString1937() & tmpName & StringTable.LazyString1938(), MsgBoxStyle.YesNo, StringTable.LazyString2001()) = vbYes Then
                    StatusFiles.WriteStatusFile(tmpName, 2024)
                End If
            Else
                MsgBox(StringTable.LookupString28546(), MsgBoxStyle.OkOnly, Nothing)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Year 2024 counterpart of ConfirmPrimary2021.
    ''' </summary>
    Private Sub ConfirmPrimary2024(ByVal sender As Object, ByVal e As System.EventArgs)
        If DataHelpers.IsDeptManager = True Or DataHelpers.IsSysAdmin = True Then
            Dim tmpDept As String = ReportGrid.CurrentRow.Cells(GetReportColumn01.Name).Value.ToString.Trim
            Dim tmpName As String = ReportGrid.CurrentRow.Cells(GetReportColumn12.Name).Value.ToString.Trim
            If tmpName <> StringTable.EmptyText() Then
                If MsgBox(StringTable.LazyString1941() & tmpDept & StringTable.LazyString1937() & tmpName & StringTable.LazyString1938(), MsgBoxStyle.YesNo, StringTable.LazyString2000()) = vbYes Then
                    StatusFiles.WriteSecondaryStatusFile(tmpName, 2024)
                End If
            Else
                MsgBox(StringTable.LookupString28545(), MsgBoxStyle.OkOnly, Nothing)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows GetPanel42 over a disabled BasePanel and focuses its text box. HideEditPanel restores
    ''' both.
    ''' </summary>
    Private Sub ShowEditPanel(ByVal sender As Object, ByVal e As System.EventArgs)
        BasePanel.Enabled = False
        GetPanel42.BringToFront()
        GetPanel42.Visible = True
        GetEditTextbox3.Focus()
    End Sub

    Private Sub HideEditPanel(ByVal sender As Object, ByVal e As System.EventArgs)
        GetPanel42.Visible = False
        BasePanel.Enabled = True
    End Sub

#End Region

#Region "副程式"
    ''' <summary>
    ''' Forwards only the sender and key code to DataHelpers.HandleFunctionKey. Modifier keys and
    ''' e.Handled are not passed on.
    ''' </summary>
    Private Sub HandleKeyDown2(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        Call DataHelpers.HandleFunctionKey(sender, e.KeyCode)

    End Sub

    ''' <summary>
    ''' Shades every ReportGrid row whose CachedString28206 cell is non-empty in WhiteSmoke and
    ''' resets every other row to White, so colours from an earlier pass do not linger. An empty
    ''' grid skips the loop. Errors are swallowed.
    ''' </summary>
    Private Sub HighlightRows()

        Dim i As Integer
        Try
            For i = 0 To ReportGrid.RowCount - 1
                ' Convert.ToString turns a Nothing cell value into a string instead of throwing,
                ' so blank cells compare safely.
                If Convert.ToString(ReportGrid(StringTable.CachedString28206(), i).Value) <> StringTable.EmptyText() Then
                    ReportGrid.Rows(i).DefaultCellStyle.BackColor = Color.WhiteSmoke
                Else
                    ReportGrid.Rows(i).DefaultCellStyle.BackColor = Color.White
                End If
            Next

        Catch ex As Exception

        End Try

    End Sub

#End Region

End Class
End Namespace
