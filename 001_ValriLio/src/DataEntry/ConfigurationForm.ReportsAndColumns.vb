' Shows a template's ten field captions and their inputs for the current record, and manages which
' report actions and result-grid columns are visible. LoadRecord looks up a template id for
' _currentRecordId and reads that template's row. Each non-blank caption shows its label and its
' paired input. The report handlers each send a fixed code to LoadRecordByCode. The first four of
' those codes also serve as the column-name suffixes of four series of ten grid columns.
' ReloadColumnHeaders relabels those columns and fills _columnVisibilityFlags, which the four Sync
' handlers then read, so the flags only reflect the template after it has run.
Imports System.Data.OleDb
Imports Localization
Imports App.Forms

Namespace DataEntry
Partial Public Class ConfigurationForm
    Inherits Form

    ''' <summary>
    ''' Nothing is reloaded unless IsDirty is True. The action buttons and extra controls are still
    ''' set below from hasData, so they end up hidden whenever no template row was read, including
    ''' when IsDirty is False.
    ''' </summary>
    Private Sub LoadRecord()
        Dim hasData As Boolean = False
        If IsDirty = True Then

            Try
                ' All ten captions are cleared before any query runs, so a missing template or a
                ' failed read leaves every caption, and therefore every paired input, hidden.
                GetCaption19.Text = StringTable.EmptyText
                GetCaption18.Text = StringTable.EmptyText
                GetCaption17.Text = StringTable.EmptyText
                GetCaption16.Text = StringTable.EmptyText
                GetCaption15.Text = StringTable.EmptyText
                GetCaption14.Text = StringTable.EmptyText
                GetCaption13.Text = StringTable.EmptyText
                GetCaption12.Text = StringTable.EmptyText
                GetCaption11.Text = StringTable.EmptyText
                GetCaption10.Text = StringTable.EmptyText
                ' The template id comes from a scalar query keyed on _currentRecordId. A result
                ' that CInt cannot convert raises an exception, which the empty Catch absorbs with
                ' the captions still cleared.
                Dim templateId As Integer = CInt(DataHelpers.ExecuteScalar(DataHelpers.DataConnection.Connection, StringTable.GetString8840 & _currentRecordId, True))
                ' An id of zero or less skips the template read entirely, leaving the captions
                ' blank and hasData False.
                If templateId > 0 Then
                    Dim command As New OleDbCommand(StringTable.GetString8862 & templateId, DataHelpers.DataConnection.Connection)
                    Dim reader As OleDbDataReader = command.ExecuteReader
                    ' Read is called before HasRows is checked, and only the first returned row is
                    ' used.
                    reader.Read()
                    If reader.HasRows Then
                        ' Each caption takes one trimmed field from the template row. A field that
                        ' trims to StringTable.EmptyText keeps its caption hidden in the
                        ' visibility pass below.
                        GetCaption19.Text = reader(StringTable.StringAt7291).ToString.Trim
                        GetCaption18.Text = reader(StringTable.StringAt7292).ToString.Trim
                        GetCaption17.Text = reader(StringTable.StringAt7293).ToString.Trim
                        GetCaption16.Text = reader(StringTable.StringAt7294).ToString.Trim
                        GetCaption15.Text = reader(StringTable.StringAt7295).ToString.Trim
                        GetCaption14.Text = reader(StringTable.StringAt7296).ToString.Trim
                        GetCaption13.Text = reader(StringTable.StringAt7297).ToString.Trim
                        GetCaption12.Text = reader(StringTable.StringAt7298).ToString.Trim
                        GetCaption11.Text = reader(StringTable.StringAt7299).ToString.Trim
                        GetCaption10.Text = reader(StringTable.StringAt7300).ToString.Trim
                        hasData = True
                    End If
                    ' A local Nothing is passed as the connection argument, so
                    ' DataHelpers.DataConnection.Connection itself is not handed to
                    ' CloseResources.
                    Dim connection As OleDbConnection = Nothing
                    DataHelpers.CloseResources(command, reader, connection)
                End If
            Catch : End Try
            ' This pass runs even after a swallowed exception, so visibility always follows
            ' whatever caption text was set before the failure.
            GetCaption19.Visible = IIf(GetCaption19.Text <> StringTable.EmptyText, True, False)
            GetCaption18.Visible = IIf(GetCaption18.Text <> StringTable.EmptyText, True, False)
            GetCaption17.Visible = IIf(GetCaption17.Text <> StringTable.EmptyText, True, False)
            GetCaption16.Visible = IIf(GetCaption16.Text <> StringTable.EmptyText, True, False)
            GetCaption15.Visible = IIf(GetCaption15.Text <> StringTable.EmptyText, True, False)
            GetCaption14.Visible = IIf(GetCaption14.Text <> StringTable.EmptyText, True, False)
            GetCaption13.Visible = IIf(GetCaption13.Text <> StringTable.EmptyText, True, False)
            GetCaption12.Visible = IIf(GetCaption12.Text <> StringTable.EmptyText, True, False)
            GetCaption11.Visible = IIf(GetCaption11.Text <> StringTable.EmptyText, True, False)
            GetCaption10.Visible = IIf(GetCaption10.Text <> StringTable.EmptyText, True, False)
            ' Inputs are offset by one from their captions: GetInput18 follows GetCaption19, down
            ' to GetInput9 following GetCaption10. For example, if only the third template field
            ' is non-blank, just GetCaption17 and GetInput16 become visible.
            GetInput18.Visible = IIf(GetCaption19.Text <> StringTable.EmptyText, True, False)
            GetInput17.Visible = IIf(GetCaption18.Text <> StringTable.EmptyText, True, False)
            GetInput16.Visible = IIf(GetCaption17.Text <> StringTable.EmptyText, True, False)
            GetInput15.Visible = IIf(GetCaption16.Text <> StringTable.EmptyText, True, False)
            GetInput14.Visible = IIf(GetCaption15.Text <> StringTable.EmptyText, True, False)
            GetInput13.Visible = IIf(GetCaption14.Text <> StringTable.EmptyText, True, False)
            GetInput12.Visible = IIf(GetCaption13.Text <> StringTable.EmptyText, True, False)
            GetInput11.Visible = IIf(GetCaption12.Text <> StringTable.EmptyText, True, False)
            GetInput10.Visible = IIf(GetCaption11.Text <> StringTable.EmptyText, True, False)
            GetInput9.Visible = IIf(GetCaption10.Text <> StringTable.EmptyText, True, False)
        End If
        ' hasData is True only when a template row was actually read, so these controls appear or
        ' disappear together.
        GetActionButton1.Visible = hasData
        GetActionButton3.Visible = hasData
        GetActionButton2.Visible = hasData
        GetActionButton5.Visible = hasData
        GetExtraControl1.Visible = hasData
        GetExtraControl2.Visible = hasData
        GetExtraControl3.Visible = hasData
        GetExtraControl4.Visible = hasData
        GetExtraControl5.Visible = hasData
        GetExtraControl6.Visible = hasData
    End Sub

    ''' <summary>
    ''' The codes passed by the first four report handlers are the same strings used as series
    ''' suffixes in the grid column names below.
    ''' </summary>
    Private Sub OpenFirstReport(sender As Object, e As EventArgs)
        LoadRecordByCode(StringTable.ResourceString14382)
    End Sub

    Private Sub OpenSecondReport(sender As Object, e As EventArgs)
        LoadRecordByCode(StringTable.CachedText1210)
    End Sub

    Private Sub HideAlertPanel(sender As Object, e As EventArgs)
        GetPanelSection1.Visible = False
    End Sub


    Private Sub OpenThirdReport(sender As Object, e As EventArgs)
        LoadRecordByCode(StringTable.GetString8865)
    End Sub

    Private Sub OpenFourthReport(sender As Object, e As EventArgs)
        LoadRecordByCode(StringTable.CachedText1437)
    End Sub

    Private Sub ToggleFirstOption(sender As Object, e As EventArgs)
        ' The template text box can be edited only while its check box is ticked, and the totals
        ' are recalculated on every toggle.
        GetTemplateTextBox.Enabled = GetTemplateCheckBox.Checked
        RefreshTotals()
    End Sub

    Private Sub RefreshOnOptionChange(sender As Object, e As EventArgs)
        RefreshTotals()
    End Sub

    Private Sub RefreshOnSecondOptionChange(sender As Object, e As EventArgs)
        RefreshTotals()
    End Sub

    ''' <summary>
    ''' Intentionally does nothing when raised.
    ''' </summary>
    Private Sub HandleNoOp(sender As Object, e As EventArgs)
    End Sub

    Private Sub UpdateFixedColumnsVisibility(sender As Object, e As EventArgs)
        Try
            ' The first fixed column is checked for existence so a grid without it is left
            ' untouched. If a later column is missing, the columns set before it keep their new
            ' visibility, the rest are skipped, and the empty Catch absorbs the error.
            If IsNothing(ResultsGrid.Columns(StringTable.LookupString15266)) = False Then
                ' The first three columns follow the first group or the all-groups box. Every
                ' column after them follows the second group or the all-groups box.
                ResultsGrid.Columns(StringTable.LookupString15266).Visible = GetFirstGroupCheckBox.Checked Or GetAllGroupsCheckBox.Checked
                ResultsGrid.Columns(StringTable.LookupString15255).Visible = GetFirstGroupCheckBox.Checked Or GetAllGroupsCheckBox.Checked
                ResultsGrid.Columns(StringTable.LookupString15260).Visible = GetFirstGroupCheckBox.Checked Or GetAllGroupsCheckBox.Checked
                ResultsGrid.Columns(StringTable.LookupString15261).Visible = GetSecondGroupCheckBox.Checked Or GetAllGroupsCheckBox.Checked
                ResultsGrid.Columns(StringTable.LookupString15268).Visible = GetSecondGroupCheckBox.Checked Or GetAllGroupsCheckBox.Checked
                ResultsGrid.Columns(StringTable.LookupString15270).Visible = GetSecondGroupCheckBox.Checked Or GetAllGroupsCheckBox.Checked
                ResultsGrid.Columns(StringTable.LookupString15271).Visible = GetSecondGroupCheckBox.Checked Or GetAllGroupsCheckBox.Checked
                ResultsGrid.Columns(StringTable.LookupString15272).Visible = GetSecondGroupCheckBox.Checked Or GetAllGroupsCheckBox.Checked
                ResultsGrid.Columns(StringTable.LookupString15250).Visible = GetSecondGroupCheckBox.Checked Or GetAllGroupsCheckBox.Checked
                ResultsGrid.Columns(StringTable.StringAt22928).Visible = GetSecondGroupCheckBox.Checked Or GetAllGroupsCheckBox.Checked
                ResultsGrid.Columns(StringTable.StringAt22930).Visible = GetSecondGroupCheckBox.Checked Or GetAllGroupsCheckBox.Checked
                ResultsGrid.Columns(StringTable.StringAt22932).Visible = GetSecondGroupCheckBox.Checked Or GetAllGroupsCheckBox.Checked
                ResultsGrid.Columns(StringTable.StringAt22934).Visible = GetSecondGroupCheckBox.Checked Or GetAllGroupsCheckBox.Checked
                ResultsGrid.Columns(StringTable.StringAt22936).Visible = GetSecondGroupCheckBox.Checked Or GetAllGroupsCheckBox.Checked
                ResultsGrid.Columns(StringTable.StringAt22935).Visible = GetSecondGroupCheckBox.Checked Or GetAllGroupsCheckBox.Checked
                ResultsGrid.Columns(StringTable.StringAt23165).Visible = GetSecondGroupCheckBox.Checked Or GetAllGroupsCheckBox.Checked
                ResultsGrid.Columns(StringTable.StringAt23166).Visible = GetSecondGroupCheckBox.Checked Or GetAllGroupsCheckBox.Checked
            End If
        Catch : End Try
    End Sub

    Private Sub SyncFirstSeriesColumns(sender As Object, e As EventArgs)
        Dim index As Integer = 1
        Do
            ' The loop runs for index 1 through 10. The column name is StringAt23167, then the
            ' index, then the series suffix. A column shows only if its slot is not flagged, its
            ' series box is ticked, and either the second group or all groups is ticked. For
            ' example, with slot 3 flagged, column 3 of this series stays hidden whatever the
            ' boxes say. There is no Try here, so a missing column raises to the caller.
            ResultsGrid.Columns(StringTable.StringAt23167 & index & StringTable.GetString8865).Visible = Not _columnVisibilityFlags(index) And GetFirstSeriesCheckBox.Checked And (GetSecondGroupCheckBox.Checked Or GetAllGroupsCheckBox.Checked)
            index += 1 : Loop Until index > 10
    End Sub

    Private Sub SyncSecondSeriesColumns(sender As Object, e As EventArgs)
        Dim index As Integer = 1
        Do
            ' This is the same rule as the first series, applied to the columns ending in the
            ' second suffix.
            ResultsGrid.Columns(StringTable.StringAt23167 & index & StringTable.ResourceString14382).Visible = Not _columnVisibilityFlags(index) And GetSecondSeriesCheckBox.Checked And (GetSecondGroupCheckBox.Checked Or GetAllGroupsCheckBox.Checked)
            index += 1 : Loop Until index > 10
    End Sub

    Private Sub SyncThirdSeriesColumns(sender As Object, e As EventArgs)
        Dim index As Integer = 1
        Do
            ' This is the same rule again, for the columns ending in the third suffix.
            ResultsGrid.Columns(StringTable.StringAt23167 & index & StringTable.CachedText1210).Visible = Not _columnVisibilityFlags(index) And GetThirdSeriesCheckBox.Checked And (GetSecondGroupCheckBox.Checked Or GetAllGroupsCheckBox.Checked)
            index += 1 : Loop Until index > 10
    End Sub

    Private Sub SyncFourthSeriesColumns(sender As Object, e As EventArgs)
        Dim index As Integer = 1
        Do
            ' This is the same rule again, for the columns ending in the fourth suffix.
            ResultsGrid.Columns(StringTable.StringAt23167 & index & StringTable.CachedText1437).Visible = Not _columnVisibilityFlags(index) And GetFourthSeriesCheckBox.Checked And (GetSecondGroupCheckBox.Checked Or GetAllGroupsCheckBox.Checked)
            index += 1 : Loop Until index > 10
    End Sub

    Private Sub HandleKeyDown2(sender As Object, e As KeyEventArgs)
        ' Only the key code and the sender are forwarded; the rest of the key event data is not
        ' used.
        DataHelpers.ProcessKey(sender, e.KeyCode)
    End Sub

    Private Sub OpenFifthReport(sender As Object, e As EventArgs)
        LoadRecordByCode(StringTable.ResourceString14384)
    End Sub

    Private Sub OpenSixthReport(sender As Object, e As EventArgs)
        LoadRecordByCode(StringTable.StringAt7302)
    End Sub

    Private Sub OpenSeventhReport(sender As Object, e As EventArgs)
        LoadRecordByCode(StringTable.StringAt7301)
    End Sub

    Private Sub OpenEighthReport(sender As Object, e As EventArgs)
        LoadRecordByCode(StringTable.ResourceString14386)
    End Sub

    Private Sub OpenNinthReport(sender As Object, e As EventArgs)
        LoadRecordByCode(StringTable.ResourceString14385)

    End Sub

    Private Sub OpenTenthReport(sender As Object, e As EventArgs)
        LoadRecordByCode(StringTable.ResourceString14383)
    End Sub

    Private Sub ReloadColumnHeaders(sender As Object, e As EventArgs)
        ' Totals are recalculated on every call, even when IsDirty is False and the headers are
        ' left as they are.
        RefreshTotals()
        If IsDirty = True Then
            Dim index As Integer = 1
            Do
                ' Headers are reset to a per-series prefix plus the slot number, for example
                ' StringAt23168 & 4 for slot 4 of the first series. Each slot's flag is also
                ' cleared, so no slot is hidden unless the template read below marks it.
                ResultsGrid.Columns(StringTable.StringAt23167 & index & StringTable.GetString8865).HeaderText = StringTable.StringAt23168 & index
                ResultsGrid.Columns(StringTable.StringAt23167 & index & StringTable.ResourceString14382).HeaderText = StringTable.StringAt23169 & index
                ResultsGrid.Columns(StringTable.StringAt23167 & index & StringTable.CachedText1210).HeaderText = StringTable.StringAt23170 & index
                ResultsGrid.Columns(StringTable.StringAt23167 & index & StringTable.CachedText1437).HeaderText = StringTable.StringAt23171 & index
                _columnVisibilityFlags(index) = False
                index += 1 : Loop Until index > 10
            If GetTemplateTextBox.Text.Trim <> StringTable.EmptyText Then
                ' The template row is fetched by the last element of HelpValues. An empty
                ' HelpValues array makes the index -1, which throws because no Try surrounds this
                ' block.
                Dim command As New OleDbCommand(StringTable.GetString8862 & GetTemplateTextBox.HelpValues(GetTemplateTextBox.HelpValues.Length - 1), DataHelpers.DataConnection.Connection)
                Dim reader As OleDbDataReader = command.ExecuteReader
                reader.Read()
                If reader.HasRows Then
                    index = 1
                    Do
                        ' All four series for a slot share the same template field (StringAt22908
                        ' & index) and differ only in their header prefix.
                        ResultsGrid.Columns(StringTable.StringAt23167 & index & StringTable.GetString8865).HeaderText = StringTable.StringAt23172 & reader(StringTable.StringAt22908 & index).ToString.Trim
                        ResultsGrid.Columns(StringTable.StringAt23167 & index & StringTable.ResourceString14382).HeaderText = StringTable.StringAt23173 & reader(StringTable.StringAt22908 & index).ToString.Trim
                        ResultsGrid.Columns(StringTable.StringAt23167 & index & StringTable.CachedText1210).HeaderText = StringTable.StringAt23174 & reader(StringTable.StringAt22908 & index).ToString.Trim
                        ResultsGrid.Columns(StringTable.StringAt23167 & index & StringTable.CachedText1437).HeaderText = StringTable.StringAt23175 & reader(StringTable.StringAt22908 & index).ToString.Trim
                        ' A slot whose template field trims to StringTable.EmptyText is flagged.
                        ' That keeps all four of its series columns hidden both in the pass below
                        ' and in the Sync handlers.
                        If reader(StringTable.StringAt22908 & index).ToString.Trim = StringTable.EmptyText Then _columnVisibilityFlags(index) = True
                        index += 1 : Loop Until index > 10
                End If
                Dim connection As OleDbConnection = Nothing
                DataHelpers.CloseResources(command, reader, connection)
            End If
            ' Unlike the Sync handlers, this final pass ignores the group check boxes. A ticked
            ' series shows its unflagged slots, and an unticked series hides all ten of its
            ' columns.
            index = 1
            Do
                If GetFirstSeriesCheckBox.Checked Then ResultsGrid.Columns(StringTable.StringAt23167 & index & StringTable.GetString8865).Visible = Not _columnVisibilityFlags(index) Else ResultsGrid.Columns(StringTable.StringAt23167 & index & StringTable.GetString8865).Visible = False
                If GetSecondSeriesCheckBox.Checked Then ResultsGrid.Columns(StringTable.StringAt23167 & index & StringTable.ResourceString14382).Visible = Not _columnVisibilityFlags(index) Else ResultsGrid.Columns(StringTable.StringAt23167 & index & StringTable.ResourceString14382).Visible = False
                If GetThirdSeriesCheckBox.Checked Then ResultsGrid.Columns(StringTable.StringAt23167 & index & StringTable.CachedText1210).Visible = Not _columnVisibilityFlags(index) Else ResultsGrid.Columns(StringTable.StringAt23167 & index & StringTable.CachedText1210).Visible = False
                If GetFourthSeriesCheckBox.Checked Then ResultsGrid.Columns(StringTable.StringAt23167 & index & StringTable.CachedText1437).Visible = Not _columnVisibilityFlags(index) Else ResultsGrid.Columns(StringTable.StringAt23167 & index & StringTable.CachedText1437).Visible = False
                index += 1 : Loop Until index > 10
        End If
    End Sub

End Class
End Namespace
