' Form_Load lays the form out in one of two ways, depending on whether Mode equals
' DefaultOwnerKey. The owner layout points the lookup boxes at ArchiveRoot and filters them by the
' main form's Profile.Id. The other layout resizes the form, reads from BasePath and DataFolder,
' and fits the grid columns and title to CategoryId. Both build the query text in TableName from
' SetQryFld4Grid plus the condition in ToolModule.queryStr, then call Reload. When Mode equals
' DirectAddKey they call OnAddClicked instead. Afterwards the combos are filled, buttons are
' toggled from the DataHelpers mode flags, and IsDirectEdit can open the edit area at once, which
' BackButton_Click later unwinds or closes.
Imports System.Data.OleDb
Imports Localization

Namespace App.Forms
Partial Public Class MainForm2
    Inherits Form

    ''' <summary>
    ''' When True, loading ends in the edit view: a RecordId above zero loads that record, otherwise
    ''' the add path runs, and Back closes the form instead of returning to the list.
    ''' </summary>
    Public IsDirectEdit As Boolean
    ''' <summary>
    ''' Read only by the direct-edit step at the end of Form_Load; zero or a negative value sends it
    ''' to OnAddClicked.
    ''' </summary>
    Public RecordId As Integer
    ''' <summary>
    ''' Outside owner mode, and when not in simple mode, a value above zero picks the title, the
    ''' visible report columns and the condition appended to the query; zero or below loads without
    ''' a category condition.
    ''' </summary>
    Public CategoryId As Integer
    ''' <summary>
    ''' Compared with DefaultOwnerKey and DirectAddKey both during load and in BackButton_Click, so
    ''' it has to be set before the form is loaded.
    ''' </summary>
    Public Mode As Integer
    ''' <summary>
    ''' When Mode equals this key, the load skips column removal, query building and Reload and
    ''' calls OnAddClicked, and Back closes the form.
    ''' </summary>
    Public ReadOnly DirectAddKey As Object

    ''' <summary>
    ''' Form_Load reads IsDirectEdit, RecordId, CategoryId and Mode once, so changing them after
    ''' load has no effect on the layout.
    ''' </summary>
    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim widths As Integer()
        Try
            ' The form stays hidden until MyBase.Show further down; if anything before that call
            ' throws, the outer Catch shows the error text and Show is not reached.
            Me.Hide()
            ModePanel.Visible = False
            EnableCheckBox.Visible = False
            Try
                ' RegionComboBox is filled only when ConnectionHolder3 already holds a connection;
                ' any error here is swallowed so the rest of the load continues.
                If Not IsNothing(DataHelpers.ConnectionHolder3.Connection) Then
                    DataHelpers.FillComboBox(DataHelpers.ConnectionHolder3.Connection, StringTable.CachedString28267(), RegionComboBox, True)
                End If
            Catch ex As Exception

            End Try

            ' Owner layout: the form is scaled and pinned to the top-left corner, the query box
            ' reads an archive file under ArchiveRoot through DataHelpers.Accessor, and the
            ' toolbar and search panel are hidden.
            If Mode = DefaultOwnerKey Then
                ModePanel.Visible = True
                ScreenScaler.ScaleForm(Me, True)
                Me.Left = 0
                Me.Top = 0
                QueryBox.DbSourceFile = DataHelpers.ArchiveRoot & StringTable.GetString23889()
                QueryBox.DbPassword = StatusFiles.TitleText
                _dataAccessor = DataHelpers.Accessor
                DetailsHelpBox.DbSourceFile = StringTable.GetString19655()
                DetailsHelpBox.DbTableName = StringTable.GetString4895()
                DetailsHelpBox.DbSourcePath = DataHelpers.ArchiveRoot
                ' The condition is a fixed prefix followed by the profile id as text, so a profile
                ' id of 7 yields the prefix with "7" appended; HelpBox below gets the same filter.
                DetailsHelpBox.DbCondition = StringTable.GetTableString27181() & CStr(App.Forms2.MainForm.Profile.Id)
                HelpBox.DbSourceFile = StringTable.GetString19655()
                HelpBox.DbTableName = StringTable.GetString4895()
                HelpBox.DbSourcePath = DataHelpers.ArchiveRoot
                HelpBox.DbCondition = StringTable.GetTableString27181() & CStr(App.Forms2.MainForm.Profile.Id)
                ToolbarPanel.Visible = False
                SearchPanel.Visible = False
            Else
                ' CountLabel is shown only when the settings value read from SettingsStore is
                ' positive; it is never hidden here.
                If DataHelpers.SettingsStore(DataHelpers.Placeholder) > 0 Then CountLabel.Visible = True
                ModePanel.Visible = True
                ' The height is fixed at 517 and the edit area then runs to the form's bottom; the
                ' grid is the edit area minus the footer minus a 5 pixel gap, for example 400 - 30
                ' - 5 = 365, and the footer sits 5 pixels under the grid.
                Me.Height = 517
                EditArea.Height = Me.Bottom - EditArea.Top
                QueryBox.Height = EditArea.Height
                RecordsGrid.Height = EditArea.Height - FooterBar.Height - 5
                FooterBar.Top = RecordsGrid.Bottom + 5
                ' The main form's status box mirrors the title now; the category switch further
                ' down may overwrite it again.
                App.Forms2.MainForm.Instance.StatusBox.Text = TitleBox.Text
                FilterBox1.Visible = False
                FilterBox2.Visible = False
                DataHelpers.ArrangeChildForm(Me, -1, -1, -1, False)
                ' Grid row height and fonts are set inside their own Try, so a failing font leaves
                ' the designer defaults without stopping the load.
                Try
                    RecordsGrid.RowTemplate.Height = 25
                    '設定欄位標題字型
                    RecordsGrid.ColumnHeadersDefaultCellStyle.Font = New Font(StringTable.FontName(), 12, FontStyle.Bold)
                    RecordsGrid.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
                    RecordsGrid.DefaultCellStyle.Font = New Font(StringTable.FontName(), 12, FontStyle.Regular)
                Catch ex As Exception
                End Try
                ' Outside owner mode the accessor switches to DataConnection and the query and
                ' help boxes read from BasePath instead of ArchiveRoot.
                _dataAccessor = DataHelpers.DataConnection
                QueryBox.DbSourceFile = DataHelpers.BasePath & StringTable.StringAt7164()
                QueryBox.DbPassword = StatusFiles.TitleText
                DetailsHelpBox.DbSourcePath = DataHelpers.BasePath
                HelpBox.DbSourcePath = DataHelpers.BasePath
                HelpBox2.DbSourceFile = StringTable.CachedString28268()
                HelpBox2.DbTableName = StringTable.CachedString28142()
                HelpBox2.DbSourcePath = DataHelpers.DataFolder
                HelpBox1.DbSourceFile = StringTable.CachedString28268()
                HelpBox1.DbTableName = StringTable.CachedString28142()
                HelpBox1.DbSourcePath = DataHelpers.DataFolder
                CheckBox2.Visible = True
                Panel5.Visible = True
                ' Panel5 is made visible but left disabled.
                Panel5.Enabled = False
            End If
            Try
                ' EnableCheckBox appears only when EnableOptionFlag is exactly 1; any other value,
                ' or an error reading it, keeps it hidden from the start of the load.
                EnableCheckBox.Visible = IIf(DataHelpers.EnableOptionFlag = 1, True, False)
            Catch ex As Exception

            End Try
            LookupBox.DbSourcePath = DataHelpers.ArchiveRoot
            LookupBox.DbFieldNames = New String() {StringTable.NameField(), StringTable.CachedString767(), StringTable.IdField()}
            ' Widths scale with ScaleFactor while the id column stays at 1 pixel; with ScaleFactor
            ' 1.25, 250 becomes 312.5, which CInt rounds half to even, giving 312.
            LookupBox.DbFieldWidth = New Integer() {CInt(250 * DataHelpers.ScaleFactor), CInt(250 * DataHelpers.ScaleFactor), 1}
            LookupBox.DbGridHeadText = New String() {StringTable.LookupString16961(), StringTable.CachedString767(), StringTable.IdField()}
            DetailsHelpBox.DbFieldNames = New String() {StringTable.NameField(), StringTable.ResourceString14070(), StringTable.IdField()}
            DetailsHelpBox.DbFieldWidth = New Integer() {CInt(260 * DataHelpers.ScaleFactor), CInt(160 * DataHelpers.ScaleFactor), 1}
            DetailsHelpBox.DbGridHeadText = New String() {StringTable.NameField(), StringTable.StringAt27877(), StringTable.IdField()}
            HelpBox.DbFieldNames = New String() {StringTable.NameField(), StringTable.ResourceString14070(), StringTable.IdField()}
            HelpBox.DbFieldWidth = New Integer() {CInt(260 * DataHelpers.ScaleFactor), CInt(160 * DataHelpers.ScaleFactor), 1}
            HelpBox.DbGridHeadText = New String() {StringTable.NameField(), StringTable.StringAt27877(), StringTable.IdField()}
            ItemBox.DbSourcePath = DataHelpers.CurrentPath
            ItemBox.DbFieldNames = New String() {StringTable.FieldName1(), StringTable.FieldName2(), StringTable.FieldName3(), StringTable.IdField()}
            ItemBox.DbFieldWidth = New Integer() {CInt(250 * DataHelpers.ScaleFactor), CInt(100 * DataHelpers.ScaleFactor), 1, 1}
            ItemBox.DbGridHeadText = New String() {StringTable.StringAt7197(), StringTable.HeaderText2(), StringTable.GetString1035(), StringTable.IdField()}
            ItemBox.BlankRowAdd = True
            ItemBox.OpenHelpUp = False
            TypeComboBox.DropDownStyle = ComboBoxStyle.DropDown
            ' The same three code groups A, B and C fill ComboBox22, ComboBox42 and ComboBox32 at
            ' the end of the load when RunCounter allows it.
            DataHelpers.FillCodeList(ComboBox1, CInt(DataHelpers.CodeGroupA))
            DataHelpers.FillCodeList(OptionComboBox1, CInt(DataHelpers.CodeGroupB))
            DataHelpers.FillCodeList(OptionComboBox2, CInt(DataHelpers.CodeGroupC))
            MyBase.Show()
            ' baseCommandText is blanked before any query text is built for this form.
            DataHelpers.baseCommandText = StringTable.Blank()
            If Mode = DirectAddKey Then
                OnAddClicked(sender, e)
            Else
                ' ToolModule conditions are cleared before this form assigns its own queryStr.
                mySWTOOL.melraRel.ToolModule.ClearAllConditions()
                If Mode = DefaultOwnerKey Then
                    ' These removals happen before RecordsGrid is passed to SetQryFld4Grid, so the
                    ' grid it receives no longer holds these columns.
                    RecordsGrid.Columns.Remove(ReportColumn05)
                    RecordsGrid.Columns.Remove(ReportColumn06)
                    RecordsGrid.Columns.Remove(ReportColumn08)
                    RecordsGrid.Columns.Remove(ReportColumn07)
                    RecordsGrid.Columns.Remove(ReportColumn04)
                    mySWTOOL.melraRel.ToolModule.queryStr = StringTable.GetString14524() & CStr(App.Forms2.MainForm.Profile.Id)
                    ' TableName is assembled as a prefix, the grid's field list, a joining clause,
                    ' the owner condition in queryStr, and a closing suffix.
                    TableName = StringTable.StringAt12309() & mySWTOOL.melraRel.ToolModule.SetQryFld4Grid(RecordsGrid) & StringTable.CachedString28269() & mySWTOOL.melraRel.ToolModule.queryStr & StringTable.StringAt12368()
                Else
                    ' Columns 04 to 06 are removed for every category except Choice27, which later
                    ' makes them visible again in full mode.
                    If CategoryId <> BalanceTools.Choice27 Then
                        RecordsGrid.Columns.Remove(ReportColumn04)
                        RecordsGrid.Columns.Remove(ReportColumn05)
                        RecordsGrid.Columns.Remove(ReportColumn06)
                    End If
                    ' In simple mode the query is filtered by Choice29 whatever CategoryId is;
                    ' CategoryId only decided the column removal above.
                    If DataHelpers.IsSimpleMode Then
                        TableName = StringTable.StringAt12309() & mySWTOOL.melraRel.ToolModule.SetQryFld4Grid(RecordsGrid) & StringTable.CachedString28270() & BalanceTools.Choice29 & StringTable.StringAt12368()
                    Else
                        ReportColumn08.Visible = True
                        ' A category not listed below keeps its existing title. Choice27,
                        ' Choice30, Choice33 and Choice35 also hide ReportColumn08, which was just
                        ' made visible.
                        If CategoryId > 0 Then
                            Select Case CategoryId
                                Case BalanceTools.Choice29
                                    TitleBox.Text = StringTable.Text19484()
                                Case BalanceTools.Choice38
                                    TitleBox.Text = StringTable.GetString4037()
                                Case BalanceTools.Choice31
                                    TitleBox.Text = StringTable.CachedString28271()
                                Case BalanceTools.Choice32
                                    TitleBox.Text = StringTable.CachedString28272()
                                Case BalanceTools.Choice27
                                    ReportColumn08.Visible = False
                                    TitleBox.Text = StringTable.CachedString28273()
                                Case BalanceTools.Choice30
                                    ReportColumn08.Visible = False
                                    TitleBox.Text = StringTable.CachedString28274()
                                Case BalanceTools.Choice43
                                    TitleBox.Text = StringTable.CachedString28275()
                                Case BalanceTools.Choice26
                                    TitleBox.Text = StringTable.StringAt6494()
                                Case BalanceTools.Choice47
                                    TitleBox.Text = StringTable.CachedString28276()
                                Case BalanceTools.Choice33
                                    ReportColumn08.Visible = False
                                    TitleBox.Text = StringTable.CachedString28277()
                                Case BalanceTools.Choice35
                                    ReportColumn08.Visible = False
                                    TitleBox.Text = StringTable.CachedString28278()
                                Case BalanceTools.Choice50
                                    TitleBox.Text = StringTable.CachedString28279()
                                Case BalanceTools.Choice51
                                    TitleBox.Text = StringTable.CachedString28280()
                            End Select
                            App.Forms2.MainForm.Instance.StatusBox.Text = TitleBox.Text
                            KindComboBox.Enabled = False
                            If CategoryId = BalanceTools.Choice27 Then
                                ReportColumn04.Visible = True
                                ReportColumn06.Visible = True
                                ReportColumn05.Visible = True
                            ElseIf CategoryId = BalanceTools.Choice31 Or CategoryId = BalanceTools.Choice32 Or CategoryId = BalanceTools.Choice43 Or CategoryId = BalanceTools.Choice33 Or CategoryId = BalanceTools.Choice35 Then
                                ReportColumn03.Visible = False
                                ReportColumn09.Visible = False
                                ReportColumn17.Visible = False
                                ReportColumn07.Visible = False
                                ReportColumn08.Visible = False
                                ReportColumn16.Visible = False
                                ReportColumn10.Visible = False
                            End If
                            ' The category condition is a prefix followed by the id as text, for
                            ' example CategoryId 12 gives the prefix with "12" appended; TableName
                            ' then wraps it the same way as the owner branch.
                            mySWTOOL.melraRel.ToolModule.queryStr = StringTable.StringAt12311() & CStr(CategoryId)
                            TableName = StringTable.StringAt12309() & mySWTOOL.melraRel.ToolModule.SetQryFld4Grid(RecordsGrid) & StringTable.CachedString28269() & mySWTOOL.melraRel.ToolModule.queryStr & StringTable.StringAt12368()
                            Try
                                SourceHelpBox.DbSourcePath = DataHelpers.BasePath
                                TargetHelpBox.DbSourcePath = DataHelpers.BasePath
                                SourceHelpBox.DbFieldNames = New String() {StringTable.NameField(), StringTable.ResourceString14070(), StringTable.IdField()}
                                SourceHelpBox.DbFieldWidth = New Integer() {CInt(260 * DataHelpers.ScaleFactor), CInt(160 * DataHelpers.ScaleFactor), 1}
                                SourceHelpBox.DbGridHeadText = New String() {StringTable.NameField(), StringTable.StringAt27877(), StringTable.IdField()}
                                TargetHelpBox.DbFieldNames = New String() {StringTable.NameField(), StringTable.ResourceString14070(), StringTable.IdField()}
                                TargetHelpBox.DbFieldWidth = New Integer() {CInt(260 * DataHelpers.ScaleFactor), CInt(160 * DataHelpers.ScaleFactor), 1}
                                TargetHelpBox.DbGridHeadText = New String() {StringTable.NameField(), StringTable.StringAt27877(), StringTable.IdField()}
                                OptionsPanel.Visible = True
                                ' The bottom bar is aligned so its lower edge meets the query
                                ' box's lower edge.
                                BottomBar.Top = QueryBox.Bottom - BottomBar.Height
                            Catch ex As Exception
                            End Try
                        Else
                            ' Without a category, TableName uses a different closing string and
                            ' queryStr is cleared, so no category condition is carried.
                            TableName = StringTable.StringAt12309() & mySWTOOL.melraRel.ToolModule.SetQryFld4Grid(RecordsGrid) & StringTable.CachedString28281()
                            mySWTOOL.melraRel.ToolModule.queryStr = StringTable.Blank()
                        End If
                    End If
                End If
                ScreenScaler.ScaleGridColumns(RecordsGrid, 1.4)
                ' Every branch above assigns TableName before this Reload, and the grid columns
                ' are scaled by 1.4 first.
                Reload()
            End If
            If Mode = DefaultOwnerKey Then
                RadioButton1.Checked = True
            Else
                Panel1.Height = QueryBox.Height
                ' DataGridView1 fills what is left of the grid height; for example 365 - 25 - 40 -
                ' 15 - 15 = 270, and the buttons, check box, error label and search box line up 5
                ' pixels below it.
                DataGridView1.Height = RecordsGrid.Height - LookupBox.Height - ComboBox2.Bottom - 15 - 15
                Button5.Top = DataGridView1.Bottom + 5
                Button4.Top = DataGridView1.Bottom + 5
                CheckBox1.Top = Button4.Top
                ErrorLabel.Top = CheckBox1.Top
                SearchTextBox.Top = CheckBox1.Top
                ' Outside owner mode both combos are filled through DataConnection with queries
                ' that embed Choice50.
                DataHelpers.FillComboBox(DataHelpers.DataConnection.Connection, StringTable.CachedString28282() & BalanceTools.Choice50 & StringTable.LazyString2124(), GroupComboBox, False)
                DataHelpers.FillComboBox(DataHelpers.DataConnection.Connection, StringTable.CachedString28283() & BalanceTools.Choice50 & StringTable.LazyString2124(), CategoryComboBox, False)
            End If
            ScreenScaler.ScaleGridColumns(DataGridView1, -1)
            widths = New Integer() {100, 10}
            ' In owner mode the ComboBox2 query has no extra condition; otherwise a condition
            ' built from 2 and OwnerCode is inserted before the closing text.
            DataHelpers.FillComboBox(DataHelpers.Accessor.Connection, StringTable.CachedString28284() & IIf(Mode = DefaultOwnerKey, StringTable.Blank(), StringTable.CachedString28285() & 2 & StringTable.StringAt7324() & DataHelpers.OwnerCode) & StringTable.LazyString2124(), ComboBox2, widths, False)
            DataHelpers.FillComboBox(DataHelpers.Accessor.Connection, StringTable.GetString14758(), ComboBox4, widths, False)
            ' This hides three buttons when not in advanced mode, but the later Try recomputes
            ' Button1 and ExtraButton1, so their final visibility comes from there.
            If Not DataHelpers.IsAdvancedMode Then
                Button1.Visible = False
                ExtraButton1.Visible = False
                ExtraButton2.Visible = False
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information, Err.Source)
        End Try
        ' These twelve entries are added after the outer Try, so KindComboBox is filled even when
        ' the setup above threw.
        KindComboBox.Items.Add(StringTable.GetString849())
        KindComboBox.Items.Add(StringTable.KindName2())
        KindComboBox.Items.Add(StringTable.KindName3())
        KindComboBox.Items.Add(StringTable.GetString850())
        KindComboBox.Items.Add(StringTable.GetString851())
        KindComboBox.Items.Add(StringTable.GetString852())
        KindComboBox.Items.Add(StringTable.GetString853())
        KindComboBox.Items.Add(StringTable.GetString854())
        KindComboBox.Items.Add(StringTable.CachedString28286())
        KindComboBox.Items.Add(StringTable.CachedString28287())
        KindComboBox.Items.Add(StringTable.GetString5968())
        KindComboBox.Items.Add(StringTable.CachedString28288())
        Try
            ' A blank entry goes in front of GroupComboBox and a 0 in front of CategoryComboBox;
            ' in owner mode neither combo was filled earlier, so these may be their only entries.
            GroupComboBox.Items.Insert(0, StringTable.Blank())
            CategoryComboBox.Items.Insert(0, 0)
        Catch ex As Exception
        End Try
        DataHelpers.FillYearList(YearComboBox)
        QueryBox.SetDbFldToQry = True
        ' In read-only mode the import box, path box and browse button are disabled.
        If DataHelpers.isReadOnly Then
            ImportBox.Enabled = False
            PathBox.Enabled = False
            BrowseButton.Enabled = False
        End If
        Try
            ' Panel32 is visible only while RunCounter is below 2021.
            Panel32.Visible = IIf(DataHelpers.RunCounter >= 2021, False, True)
            HelpBox12.DbSourcePath = DataHelpers.BasePath
            HelpBox12.DbSourceFile = StringTable.StockFileName()
            HelpBox12.DbTableName = StringTable.CachedString784()
            HelpBox12.DbCondition = StringTable.StringAt7195() & BalanceTools.Choice40
            HelpBox12.DbFieldNames = New String() {StringTable.NameField(), StringTable.IdField()}
            HelpBox12.DbFieldWidth = New Integer() {CInt(350 * DataHelpers.ScaleFactor), 1}
            HelpBox12.DbGridHeadText = New String() {StringTable.NameHeader(), StringTable.IdHeader()}
        Catch ex As Exception
        End Try
        Try
            ' Buttons here fall into two groups: those shown only in task mode, and those shown in
            ' task or online mode.
            StylishButton1.Visible = DataHelpers.IsTaskMode Or DataHelpers.IsOnlineMode
            Button52.Visible = DataHelpers.IsTaskMode
            Button72.Visible = DataHelpers.IsTaskMode
            Button62.Visible = DataHelpers.IsTaskMode
            Button8.Visible = DataHelpers.IsTaskMode
            Label92.Visible = DataHelpers.IsTaskMode
            Button22.Visible = DataHelpers.IsTaskMode Or DataHelpers.IsOnlineMode
            Button12.Visible = DataHelpers.IsTaskMode Or DataHelpers.IsOnlineMode
            Button32.Visible = DataHelpers.IsTaskMode Or DataHelpers.IsOnlineMode
            Button42.Visible = DataHelpers.IsTaskMode Or DataHelpers.IsOnlineMode
            Button9.Visible = DataHelpers.IsTaskMode Or DataHelpers.IsOnlineMode
            Button10.Visible = DataHelpers.IsTaskMode Or DataHelpers.IsOnlineMode
            PrintButton.Visible = DataHelpers.IsTaskMode Or DataHelpers.IsOnlineMode
            ExportButton.Visible = DataHelpers.IsTaskMode Or DataHelpers.IsOnlineMode
            ' Button1 and ExtraButton1 need advanced mode and not simple mode, overriding the
            ' earlier hide.
            Button1.Visible = Not DataHelpers.IsSimpleMode AndAlso DataHelpers.IsAdvancedMode
            ExtraButton1.Visible = Not DataHelpers.IsSimpleMode AndAlso DataHelpers.IsAdvancedMode
            PreviousButton.Visible = DataHelpers.IsTaskMode
            NextButton.Visible = DataHelpers.IsTaskMode
            ResetButton.Visible = DataHelpers.IsTaskMode
        Catch ex As Exception
        End Try
        ' For an existing record the edit area replaces the query box and toolbar, _isDirty is set
        ' before LoadRecord(Nothing) runs, and focus goes to the first field; without a record id
        ' the add path is used.
        If IsDirectEdit Then
            If RecordId > 0 Then
                Label6.Text = StringTable.CachedString28289()
                EditArea.Visible = True
                QueryBox.Visible = False
                ToolbarPanel.Visible = False
                _isDirty = True
                LoadRecord(Nothing)
                EditToolbar.Visible = True
                CancelBox.Visible = True
                FirstField.Focus()
            Else
                OnAddClicked(sender, e)
            End If
        End If
        ' The status panel is shown only outside owner mode.
        If Mode <> DefaultOwnerKey Then StatusPanel.Visible = True
        ScreenScaler.ScaleGridColumns(ResultsGrid, -1)
        If DataHelpers.HideToolbar Then ToolbarPanel.Visible = False
        ' From a RunCounter of 2023 on, ActionButton2 appears and its combos are filled from code
        ' groups A, B and C and the year list.
        If Not (DataHelpers.RunCounter < 2023) Then
            ActionButton2.Visible = True
            DataHelpers.FillCodeList(ComboBox22, CInt(DataHelpers.CodeGroupA))
            DataHelpers.FillCodeList(ComboBox42, CInt(DataHelpers.CodeGroupB))
            DataHelpers.FillCodeList(ComboBox32, CInt(DataHelpers.CodeGroupC))
            DataHelpers.FillYearList(ComboBox12)
        Else
            ActionButton2.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' 退出資料表處理畫面
    ''' </summary>
    Private Sub CloseButton_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' A form opened straight into add or edit mode is closed by Back, since there is no list view
    ''' to return to. When Panel42 is open, HideEditPanel handles it. Otherwise the query view is
    ''' restored.
    ''' </summary>
    Private Sub BackButton_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If Mode = DirectAddKey Or IsDirectEdit Then
            CloseButton_Click(sender, e)
        ElseIf Panel42.Visible Then
            HideEditPanel(sender, e)
        Else
            QueryBox.Visible = True
            ' The toolbar comes back only outside owner mode, matching the load, which hid it in
            ' owner mode.
            If Mode <> DefaultOwnerKey Then ToolbarPanel.Visible = True
            Panel4.Visible = False
            EditArea.Visible = False
            EditToolbar.Visible = False
            CancelBox.Visible = False
            ' Leaving the edit view clears _isDirty, which the direct-edit load had set before
            ' loading the record.
            _isDirty = False
            RecordsGrid.Refresh()
            RecordsGrid.Focus()
            QueryBox.Visible = True
            If Mode <> DefaultOwnerKey Then ToolbarPanel.Visible = True
            Panel4.Visible = False
            EditArea.Visible = False
            EditToolbar.Visible = False
            CancelBox.Visible = False
            _isDirty = False
            RecordsGrid.Refresh()
            RecordsGrid.Focus()
        End If
    End Sub
End Class
End Namespace
