' Sets up a role-dependent filter screen over a data grid and reloads the grid from the database
' whenever RefreshResults runs. The load handler styles the grid and shows or hides controls by
' the current user's role. It then resets every filter control to its first entry, fills the
' lookup lists and sets IsLocked before the first query. RefreshResults builds one SQL string by
' appending StringTable fragments for each active filter, fills DataGridView1 through
' DataHelpers.FillGrid, then tallies three columns and updates labels and row-action buttons.
' OnBackClick backs out of one visible panel per click, and EscapeQuotes prepares combo-box text
' for quoted comparisons.
Imports System.Data.OleDb
Imports App.Forms
Imports Localization

Namespace App
Partial Public Class DataEntryForm2
    Inherits Form

    Private Sub InitializeForm(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Hide()
        DataHelpers.ArrangeChildForm(Me, -1, -1, -1, False)
        Try
            ' The catch below is empty, so a failure while styling the grid leaves its default
            ' look and the load continues.
            DataGridView1.RowTemplate.Height = 23
            DataGridView1.ColumnHeadersDefaultCellStyle.Font = New Font(StringTable.GridFontName(), 10.0F, FontStyle.Regular)
            DataGridView1.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
            DataGridView1.DefaultCellStyle.Font = New Font(StringTable.GridFontName(), 10.0F, FontStyle.Regular)
        Catch ex As Exception
        End Try
        ' Operators, super users and admins get these four editing buttons. The following group
        ' uses a narrower test that leaves out IsOperator. IIf returns Object, which is converted
        ' to Boolean on assignment.
        GetClientDataButton.Visible = IIf(DataHelpers.IsAdmin Or DataHelpers.IsSuperUser Or DataHelpers.IsOperator, True, False)
        SaveButton.Visible = IIf(DataHelpers.IsAdmin Or DataHelpers.IsSuperUser Or DataHelpers.IsOperator, True, False)
        CancelButton.Visible = IIf(DataHelpers.IsAdmin Or DataHelpers.IsSuperUser Or DataHelpers.IsOperator, True, False)
        ResetButton.Visible = IIf(DataHelpers.IsAdmin Or DataHelpers.IsSuperUser Or DataHelpers.IsOperator, True, False)
        RestrictedControl1.Visible = IIf(DataHelpers.IsAdmin Or DataHelpers.IsSuperUser, True, False)
        RestrictedControl2.Visible = IIf(DataHelpers.IsAdmin Or DataHelpers.IsSuperUser, True, False)
        RestrictedControl3.Visible = IIf(DataHelpers.IsAdmin Or DataHelpers.IsSuperUser, True, False)
        RestrictedControl4.Visible = IIf(DataHelpers.IsAdmin Or DataHelpers.IsSuperUser, True, False)
        RestrictedControl5.Visible = IIf(DataHelpers.IsAdmin Or DataHelpers.IsSuperUser, True, False)
        RowActionButton2.Visible = IIf(DataHelpers.IsAdmin Or DataHelpers.IsSuperUser, True, False)
        Button23.Visible = IIf(DataHelpers.IsAdmin Or DataHelpers.IsSuperUser, True, False)
        ComboBox24.Visible = IIf(DataHelpers.IsAdmin Or DataHelpers.IsSuperUser, True, False)
        RestrictedControl6.Visible = IIf(DataHelpers.IsAdmin Or DataHelpers.IsSuperUser, True, False)
        ' These column lookups are by name and sit outside the try above, so both StringTable
        ' names must exist as grid columns.
        DataGridView1.Columns(StringTable.RestrictedColumn1()).Visible = IIf(DataHelpers.IsAdmin Or DataHelpers.IsSuperUser, True, False)
        DataGridView1.Columns(StringTable.RestrictedColumn2()).Visible = IIf(DataHelpers.IsAdmin Or DataHelpers.IsSuperUser, True, False)
        ' With the three "all" boxes checked, the first query skips the individual flag, mark and
        ' state boxes. Under "all flags", only CheckBox1 and CheckBox2 can add conditions.
        AllFlagsCheckBox.Checked = True
        AllMarksCheckBox.Checked = True
        AllStatesCheckBox.Checked = True
        ' Index 0 is the "no filter" choice for each of these combos: RefreshResults adds a
        ' condition only when SelectedIndex is greater than 0.
        SortComboBox.SelectedIndex = 0
        FilterComboBox1.SelectedIndex = 0
        FilterComboBox2.SelectedIndex = 0
        FilterComboBox3.SelectedIndex = 0
        FilterComboBox4.SelectedIndex = 0
        FilterComboBox5.SelectedIndex = 0
        FilterComboBox6.SelectedIndex = 0
        FilterComboBox7.SelectedIndex = 0
        FilterComboBox8.SelectedIndex = 0
        FilterComboBox9.SelectedIndex = 0
        ComboBox17.SelectedIndex = 0
        ComboBox21.SelectedIndex = 0
        ' Each lookup list is loaded from its own StringTable query fragment followed by
        ' BalanceTools.Choice29, the same suffix RefreshResults adds to the base of the main
        ' query.
        DataHelpers.FillComboBox(DataHelpers.DataConnection.Connection, StringTable.StringAt12304() & BalanceTools.Choice29, LookupComboBox1, False)
        DataHelpers.FillComboBox(DataHelpers.DataConnection.Connection, StringTable.StringAt12305() & BalanceTools.Choice29, LookupComboBox2, False)
        DataHelpers.FillComboBox(DataHelpers.DataConnection.Connection, StringTable.StringAt12306() & BalanceTools.Choice29, LookupComboBox3, False)
        DataHelpers.FillComboBox(DataHelpers.DataConnection.Connection, StringTable.StringAt12307() & BalanceTools.Choice29, LookupComboBox4, False)
        DataHelpers.FillComboBox(DataHelpers.DataConnection.Connection, StringTable.StringAt12308() & BalanceTools.Choice29, LookupComboBox5, False)
        DataHelpers.PopulateComboBox(ComboBox2)
        ' The blank entry is inserted after the lists are filled, so it lands at index 0 and the
        ' database values start at index 1, which matches the "greater than 0" tests in
        ' RefreshResults.
        LookupComboBox1.Items.Insert(0, StringTable.BlankItem())
        LookupComboBox2.Items.Insert(0, StringTable.BlankItem())
        LookupComboBox3.Items.Insert(0, StringTable.BlankItem())
        LookupComboBox4.Items.Insert(0, StringTable.BlankItem())
        LookupComboBox5.Items.Insert(0, StringTable.BlankItem())
        LookupComboBox1.SelectedIndex = 0
        LookupComboBox2.SelectedIndex = 0
        ' For YesNoComboBox, index 1 and index 2 select the two branches of the yes/no condition
        ' in RefreshResults.
        YesNoComboBox.SelectedIndex = 0
        LookupComboBox3.SelectedIndex = 0
        LookupComboBox4.SelectedIndex = 0
        LookupComboBox5.SelectedIndex = 0
        SourceControl.DbSourceFile = DataHelpers.BasePath & StringTable.StringAt7164()
        ' The form becomes visible before the grid is scaled and queried, so it appears while the
        ' first load runs.
        MyBase.Show()
        ScreenScaler.ScaleGridColumns(DataGridView1, 1.4)
        ' IsLocked is set just before the first refresh. From here on, every RefreshResults call
        ' builds and runs a query.
        IsLocked = True
        ' Index keeps DetailPanel's starting left position as it stands at the end of loading.
        Index = DetailPanel.Left
        ' False keeps the level condition out of the first query.
        RefreshResults(False)
    End Sub

    ''' <summary>
    ''' Only the first visible panel, checked in this order, is handled per click. Each click backs
    ''' out one layer, and the form closes only when none of the three panels is visible.
    ''' </summary>
    Private Sub OnBackClick(sender As Object, e As EventArgs)

        If Panel8.Visible = True Then
            HideOptionsPanel(sender, e)
        ElseIf Panel2.Visible = True Then
            HideWaitPanel(sender, e)
        ElseIf SearchPanel.Visible = True Then
            ReturnToGrid(sender, e)
        Else
            Close()
        End If
    End Sub

    ''' <summary>
    ''' useLevel adds the ComboBox17 level range to the query. Without it, that combo is ignored.
    ''' </summary>
    Public Sub RefreshResults(Optional useLevel As Boolean = False)
        Dim sql As String = StringTable.EmptyText()
        Dim count1, count2, count3 As Integer
        If IsLocked Then
            Try
                ' The base statement joins a fragment, a column list derived from the grid's
                ' current columns by SetQryFld4Grid, another fragment and Choice29. Every later
                ' condition is appended to its end.
                sql = StringTable.StringAt12309() & mySWTOOL.melraRel.ToolModule.SetQryFld4Grid(DataGridView1) & StringTable.StringAt12310()
                sql += StringTable.StringAt12311() & BalanceTools.Choice29
                ' Sort index 0 adds nothing; 1 and 2 each append their own fragment.
                If SortComboBox.SelectedIndex > 0 Then
                    Select Case SortComboBox.SelectedIndex
                        Case 1
                            sql &= StringTable.StringAt12312()
                        Case 2
                            sql &= StringTable.StringAt12313()
                    End Select
                End If
                ' The separator GetCachedString2909 is prepended only once flagCondition has text.
                ' With boxes 1 and 3 checked, it grows from "A" to "A" & separator & "C", and is
                ' then wrapped in GetCachedString2911 and GroupClose. If no box is checked, no
                ' group is added at all.
                Dim flagCondition As String
                If Not AllFlagsCheckBox.Checked Then
                    flagCondition = StringTable.EmptyText()
                    If FlagCheckBox1.Checked Then flagCondition += IIf(flagCondition.Trim <> StringTable.EmptyText(), StringTable.GetCachedString2909(), StringTable.EmptyText()) & StringTable.StringAt12314()
                    If FlagCheckBox2.Checked Then flagCondition += IIf(flagCondition.Trim <> StringTable.EmptyText(), StringTable.GetCachedString2909(), StringTable.EmptyText()) & StringTable.StringAt12315()
                    If FlagCheckBox3.Checked Then flagCondition += IIf(flagCondition.Trim <> StringTable.EmptyText(), StringTable.GetCachedString2909(), StringTable.EmptyText()) & StringTable.StringAt12316()
                    If CheckBox27.Checked Then flagCondition += IIf(flagCondition.Trim <> StringTable.EmptyText(), StringTable.GetCachedString2909(), StringTable.EmptyText()) & StringTable.StringAt12317()
                    If CheckBox26.Checked Then flagCondition += IIf(flagCondition.Trim <> StringTable.EmptyText(), StringTable.GetCachedString2909(), StringTable.EmptyText()) & StringTable.StringAt12318()
                    If flagCondition.Trim <> StringTable.EmptyText() Then sql &= StringTable.GetCachedString2911() & flagCondition & StringTable.GroupClose()
                Else
                    ' Under "all flags" these two boxes add their fragments independently, with no
                    ' separator or grouping.
                    If CheckBox1.Checked Then sql &= StringTable.StringAt12319()
                    If CheckBox2.Checked Then sql &= StringTable.StringAt12320()
                End If
                ' This applies only when "all marks" is off and at least one mark box is checked.
                ' Each of the five positions contributes either its own fragment or GetString1155,
                ' and GetString1059 closes the list.
                If Not AllMarksCheckBox.Checked And (MarkCheckBox1.Checked Or MarkCheckBox2.Checked Or MarkCheckBox3.Checked Or MarkCheckBox4.Checked Or MarkCheckBox5.Checked) Then sql += StringTable.StringAt12321() & IIf(MarkCheckBox1.Checked, StringTable.CachedText1434(), StringTable.GetString1155()) & IIf(MarkCheckBox2.Checked, StringTable.CachedText1416(), StringTable.GetString1155()) & IIf(MarkCheckBox3.Checked, StringTable.CachedText1436(), StringTable.GetString1155()) & IIf(MarkCheckBox4.Checked, StringTable.CachedString700(), StringTable.GetString1155()) & IIf(MarkCheckBox5.Checked, StringTable.GetCachedString11417(), StringTable.GetString1155()) & StringTable.GetString1059()
                ' Built like flagCondition: the separator goes only between entries, and an empty
                ' result adds no group.
                Dim stateCondition As String
                If Not AllStatesCheckBox.Checked Then
                    stateCondition = StringTable.EmptyText()
                    If StateCheckBox1.Checked Then stateCondition += IIf(stateCondition.Trim <> StringTable.EmptyText(), StringTable.GetCachedString2909(), StringTable.EmptyText()) & StringTable.StringAt12322()
                    If StateCheckBox2.Checked Then stateCondition += IIf(stateCondition.Trim <> StringTable.EmptyText(), StringTable.GetCachedString2909(), StringTable.EmptyText()) & StringTable.StringAt12323()
                    If StateCheckBox3.Checked Then stateCondition += IIf(stateCondition.Trim <> StringTable.EmptyText(), StringTable.GetCachedString2909(), StringTable.EmptyText()) & StringTable.StringAt12324()
                    If StateCheckBox4.Checked Then stateCondition += IIf(stateCondition.Trim <> StringTable.EmptyText(), StringTable.GetCachedString2909(), StringTable.EmptyText()) & StringTable.StringAt12325()
                    If stateCondition.Trim <> StringTable.EmptyText() Then sql &= StringTable.GetCachedString2911() & stateCondition & StringTable.GroupClose()
                End If
                ' Filter and first two lookup texts pass through EscapeQuotes and are closed with
                ' GetString1059, so they are compared as quoted text.
                If FilterComboBox1.SelectedIndex > 0 Then sql &= StringTable.StringAt12326() & EscapeQuotes(FilterComboBox1.Text) & StringTable.GetString1059()
                If FilterComboBox2.SelectedIndex > 0 Then sql &= StringTable.StringAt12327() & EscapeQuotes(FilterComboBox2.Text) & StringTable.GetString1059()
                If FilterComboBox3.SelectedIndex > 0 Then sql &= StringTable.StringAt12328() & EscapeQuotes(FilterComboBox3.Text) & StringTable.GetString1059()
                If FilterComboBox4.SelectedIndex > 0 Then sql &= StringTable.StringAt12329() & EscapeQuotes(FilterComboBox4.Text) & StringTable.GetString1059()
                If FilterComboBox5.SelectedIndex > 0 Then sql &= StringTable.StringAt12330() & EscapeQuotes(FilterComboBox5.Text) & StringTable.GetString1059()
                If FilterComboBox6.SelectedIndex > 0 Then sql &= StringTable.StringAt12331() & EscapeQuotes(FilterComboBox6.Text) & StringTable.GetString1059()
                If FilterComboBox7.SelectedIndex > 0 Then sql &= StringTable.StringAt12332() & EscapeQuotes(FilterComboBox7.Text) & StringTable.GetString1059()
                If FilterComboBox8.SelectedIndex > 0 Then sql &= StringTable.StringAt12333() & EscapeQuotes(FilterComboBox8.Text) & StringTable.GetString1059()
                If FilterComboBox9.SelectedIndex > 0 Then sql &= StringTable.StringAt12334() & EscapeQuotes(FilterComboBox9.Text) & StringTable.GetString1059()
                If LookupComboBox1.SelectedIndex > 0 Then sql &= StringTable.StringAt12335() & EscapeQuotes(LookupComboBox1.Text) & StringTable.GetString1059()
                If LookupComboBox2.SelectedIndex > 0 Then sql &= StringTable.StringAt12336() & EscapeQuotes(LookupComboBox2.Text) & StringTable.GetString1059()
                ' Index 1 appends GetString5758; every higher index appends StringAt12338.
                If YesNoComboBox.SelectedIndex > 0 Then sql += StringTable.StringAt12337() & IIf(YesNoComboBox.SelectedIndex = 1, StringTable.GetString5758(), StringTable.StringAt12338())
                ' These three lookups go through Val, which keeps only the leading number, so
                ' "12abc" becomes 12 and non-numeric text becomes 0.
                If LookupComboBox3.SelectedIndex > 0 Then sql &= StringTable.StringAt12339() & Val(LookupComboBox3.Text)
                If LookupComboBox4.SelectedIndex > 0 Then sql &= StringTable.StringAt12340() & Val(LookupComboBox4.Text)
                If LookupComboBox5.SelectedIndex > 0 Then sql &= StringTable.StringAt12341() & Val(LookupComboBox5.Text)
                ' Only indices 1 and 2 add a fragment; higher indices add nothing.
                If ComboBox21.SelectedIndex > 0 Then
                    If ComboBox21.SelectedIndex = 1 Then
                        sql &= StringTable.StringAt12342()
                    ElseIf ComboBox21.SelectedIndex = 2 Then
                        sql &= StringTable.StringAt12343()
                    End If
                End If
                ' Indices 1 through 19 each map to one fragment. Any index above 0 then also
                ' appends StringAt12312, the same fragment as sort option 1, even when no case
                ' matched.
                If ComboBox24.SelectedIndex > 0 Then
                    Select Case ComboBox24.SelectedIndex
                        Case 1
                            sql &= StringTable.StringAt12344()
                        Case 2
                            sql &= StringTable.StringAt12345()
                        Case 3
                            sql &= StringTable.StringAt12346()
                        Case 4
                            sql &= StringTable.StringAt12347()
                        Case 5
                            sql &= StringTable.StringAt12348()
                        Case 6
                            sql &= StringTable.StringAt12349()
                        Case 7
                            sql &= StringTable.StringAt12350()
                        Case 8
                            sql &= StringTable.StringAt12351()
                        Case 9
                            sql &= StringTable.StringAt12352()
                        Case 10
                            sql &= StringTable.StringAt12353()
                        Case 11
                            sql &= StringTable.StringAt12354()
                        Case 12
                            sql &= StringTable.StringAt12355()
                        Case 13
                            sql &= StringTable.StringAt12356()
                        Case 14
                            sql &= StringTable.StringAt12357()
                        Case 15
                            sql &= StringTable.StringAt12358()
                        Case 16
                            sql &= StringTable.StringAt12359()
                        Case 17
                            sql &= StringTable.StringAt12360()
                        Case 18
                            sql &= StringTable.StringAt12361()
                        Case 19
                            sql &= StringTable.StringAt12362()
                    End Select
                    sql &= StringTable.StringAt12312()
                End If
                ' level is SelectedIndex + 1, so index 0 gives 1. The lower bound uses level − 1
                ' and is skipped when level equals OptionOne. The upper bound uses level + 1 and
                ' is skipped when level equals OptionSeven. For index 2, level is 3, and if
                ' neither constant is 3 the bounds use 2 and 4.
                Dim level As Integer
                If useLevel Then
                    If Not ComboBox17.SelectedIndex < 0 Then
                        level = ComboBox17.SelectedIndex + 1
                        If level > 0 Then sql += StringTable.StringAt12363() & IIf(level = OptionOne, StringTable.EmptyText(), StringTable.StringAt12364() & (level - 1) & StringTable.StringAt12365()) & StringTable.StringAt12366() & IIf(level = OptionSeven, StringTable.EmptyText(), StringTable.StringAt12367() & (level + 1) & StringTable.GroupClose())
                    End If
                End If
                ' TitleText is appended after every filter condition, and StringAt12368 always
                ' ends the statement.
                sql &= TitleText
                sql &= StringTable.StringAt12368()
                ' An exception while building or running the query jumps to the catch below, which
                ' shows Err.Description and leaves the three count labels unchanged.
                DataHelpers.FillGrid(DataHelpers.DataConnection.Connection, sql, DataGridView1)
                ' Each row has its own try, so a failing row is skipped from the failing step on
                ' while the other rows are still counted. A cell counts only when its value has a
                ' length above 0.
                For i As Integer = 0 To DataGridView1.RowCount - 1
                    Try
                        If Len(DataGridView1.Item(StringTable.CountColumn1(), i).Value) > 0 Then count1 += 1
                        If Len(DataGridView1.Item(StringTable.CountColumn2(), i).Value) > 0 Then count2 += 1
                        If Len(DataGridView1.Item(StringTable.CountColumn3(), i).Value) > 0 Then count3 += 1
                        ' Rows whose status cell equals GetString1018 are painted red.
                        If DataGridView1.Item(StringTable.StatusColumn(), i).Value = StringTable.GetString1018() Then DataGridView1.Rows(i).DefaultCellStyle.ForeColor = Color.Red
                    Catch ex As Exception
                    End Try
                Next
                CountLabel1.Text = count1
                CountLabel2.Text = count2
                CountLabel3.Text = count3
            Catch ex As Exception
                MsgBox(Err.Description)
            End Try
            ' This part runs even after a failed query, so the count and button states reflect
            ' whatever the grid currently holds.
            RowCountLabel.Text = DataGridView1.RowCount
            If DataGridView1.RowCount > 0 Then
                RowActionButton1.Enabled = True
                RowActionButton2.Enabled = True
                Try
                    ' The focus cell is reselected at DataHelpers.SelectedRowIndex. If that row no
                    ' longer exists after the refresh, the exception is swallowed and the
                    ' selection stays as FillGrid left it.
                    DataGridView1.Item(StringTable.FocusColumn(), DataHelpers.SelectedRowIndex).Selected = True
                Catch ex As Exception
                End Try
            Else
                RowActionButton1.Enabled = False
                RowActionButton2.Enabled = False
            End If
            DataGridView1.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Doubling each single quote lets the text sit between quote fragments: O'Neil becomes
    ''' O''Neil. Nothing returns an empty string.
    ''' </summary>
    Private Shared Function EscapeQuotes(value As String) As String
        If value Is Nothing Then Return String.Empty
        Return value.Replace("'", "''")
    End Function
End Class
End Namespace
