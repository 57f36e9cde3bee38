' Builds the columns of the DataGridView1 grid and switches the form between a blank entry state
' and editing the selected row. BuildColumns adds a fixed set of columns once, guarded by the
' IsVisible flag. It then appends an editable checkbox column and sets header tooltips by column
' key. ResetView and HandleRowChanged both end with Panel2 in front and StartTextBox focused.
' ResetView sets IsLocked False and calls RecordEntry(True); HandleRowChanged sets IsLocked True,
' stores the current cell position and a key value from the row, and calls LoadRecord.
' SetButtonsEnabled passes one flag to a helper that covers the action buttons, the status label
' and the search box.
Imports System.Data.SqlClient
Imports mySWTOOL.HamDungChung
Imports System.Drawing.Printing
Imports Newtonsoft.Json.Linq
Imports System.Data.OleDb
Imports Newtonsoft.Json
Imports System.Management
Imports App.Forms
Imports Localization

Namespace Reports
Partial Public Class DataEntryForm
    Inherits Form

    ''' <summary>
    ''' Must run before any code reads cells by column name, such as HandleRowChanged's lookup of
    ''' the GetText3667 column, or that lookup finds no column.
    ''' </summary>
    Private Sub BuildColumns()
        ' IsVisible becomes True only at the end of this block, so later calls add nothing and the
        ' grid does not get duplicate columns. If an exception stops the block partway, the flag
        ' stays False and a later call starts again from the first column.
        If IsVisible = False Then
            ' STT is a running counter passed to every AddColumn call and increased after it, so
            ' the 39 calls receive 0 through 38 in source order. Inserting a call in the middle
            ' shifts the value that every later column receives.
            Dim STT As Integer = 0
            Dim dcMaDon As DataGridViewCheckBoxColumn
            DataHelpers.AddColumn(DataGridView1, StringTable.GetText3662(), StringTable.GetString3865(), 30, True, False, False, False, False, True, STT, False)
            STT += 1
            DataHelpers.AddColumn(DataGridView1, StringTable.StringAt7247(), StringTable.GetCachedString2873(), 100, True, True, False, True, True, False, STT, False)
            STT += 1
            ' This column and the next share the caption GetText15719 but have different keys and
            ' a different second Boolean argument. The pairs sharing Text15930 and Text15938 below
            ' follow the same pattern.
            DataHelpers.AddColumn(DataGridView1, StringTable.GetColumnKey1(), StringTable.GetText15719(), 100, True, False, False, True, True, False, STT, False)
            STT += 1
            DataHelpers.AddColumn(DataGridView1, StringTable.GetText15711(), StringTable.GetText15719(), 100, True, True, False, True, True, False, STT, False)
            STT += 1
            DataHelpers.AddColumn(DataGridView1, StringTable.GetColumnKey2(), StringTable.GetText15720(), 70, True, True, False, True, True, False, STT, False)
            STT += 1
            DataHelpers.AddColumn(DataGridView1, StringTable.GetText15698(), StringTable.Text15930(), 100, True, False, False, True, True, False, STT, False)
            STT += 1
            DataHelpers.AddColumn(DataGridView1, StringTable.GetText15700(), StringTable.Text15930(), 100, True, True, False, True, True, False, STT, False)
            STT += 1
            DataHelpers.AddColumn(DataGridView1, StringTable.GetText15691(), StringTable.Text15931(), 130, True, True, False, True, True, False, STT, False)
            STT += 1
            DataHelpers.AddColumn(DataGridView1, StringTable.GetString3815(), StringTable.GetText15714(), 150, True, True, False, True, True, False, STT, False)
            STT += 1
            DataHelpers.AddColumn(DataGridView1, StringTable.GetStringSlot2616(), StringTable.GetText15715(), 150, True, True, False, True, True, False, STT, False)
            STT += 1
            DataHelpers.AddColumn(DataGridView1, StringTable.GetStringSlot2417(), StringTable.GetText15692(), 125, True, True, False, True, True, False, STT, False)
            STT += 1
            DataHelpers.AddColumn(DataGridView1, StringTable.StringEntry11022(), StringTable.Text15932(), 70, True, True, False, True, True, False, STT, False)
            STT += 1
            DataHelpers.AddColumn(DataGridView1, StringTable.CachedString5491(), StringTable.GetText15716(), 150, True, True, False, True, True, False, STT, False)
            STT += 1
            DataHelpers.AddColumn(DataGridView1, StringTable.CachedString5493(), StringTable.GetText15717(), 150, True, True, False, True, True, False, STT, False)
            STT += 1
            DataHelpers.AddColumn(DataGridView1, StringTable.CachedString5494(), StringTable.GetText15718(), 125, True, True, False, True, True, False, STT, False)
            STT += 1
            DataHelpers.AddColumn(DataGridView1, StringTable.Text15933(), StringTable.Text15934(), 70, True, True, False, True, True, False, STT, False)
            STT += 1
            ' The columns from here to GetString3828 are passed False as their first Boolean
            ' argument. These same keys are the ones later given GetString1019 as their tooltip
            ' string instead of GetDefaultText.
            DataHelpers.AddColumn(DataGridView1, StringTable.CachedString5448(), StringTable.CachedString5449(), 120, False, False, False, True, True, False, STT, False)
            STT += 1
            DataHelpers.AddColumn(DataGridView1, StringTable.CachedString5450(), StringTable.GetString802(), 70, False, True, False, True, True, False, STT, False)
            STT += 1
            DataHelpers.AddColumn(DataGridView1, StringTable.GetString3835(), StringTable.GetString3877(), 100, False, True, False, True, True, False, STT, False)
            STT += 1
            DataHelpers.AddColumn(DataGridView1, StringTable.GetString4824(), StringTable.GetCaptionText1(), 80, False, True, False, True, True, False, STT, False)
            STT += 1
            DataHelpers.AddColumn(DataGridView1, StringTable.GetString4823(), StringTable.GetCaptionText2(), 80, False, True, False, True, True, False, STT, False)
            STT += 1
            DataHelpers.AddColumn(DataGridView1, StringTable.GetString4822(), StringTable.GetCaptionText3(), 80, False, True, False, True, True, False, STT, False)
            STT += 1
            DataHelpers.AddColumn(DataGridView1, StringTable.GetString4825(), StringTable.GetStringSlot2476(), 80, False, True, False, True, True, False, STT, False)
            STT += 1
            DataHelpers.AddColumn(DataGridView1, StringTable.GetString3828(), StringTable.GetText3527(), 100, False, True, False, True, True, False, STT, False)
            STT += 1
            DataHelpers.AddColumn(DataGridView1, StringTable.CachedString5447(), StringTable.GetString3879(), 30, False, True, False, True, True, False, STT, False)
            STT += 1
            DataHelpers.AddColumn(DataGridView1, StringTable.GetText15721(), StringTable.GetString951(), 100, True, True, False, True, True, False, STT, False)
            STT += 1
            DataHelpers.AddColumn(DataGridView1, StringTable.CachedString5500(), StringTable.GetText15722(), 150, True, True, False, True, True, False, STT, False)
            STT += 1
            DataHelpers.AddColumn(DataGridView1, StringTable.GetString3850(), StringTable.GetString3880(), 100, False, True, False, True, True, False, STT, False)
            STT += 1
            DataHelpers.AddColumn(DataGridView1, StringTable.GetString3852(), StringTable.GetString3881(), 100, False, True, False, True, True, False, STT, False)
            STT += 1
            DataHelpers.AddColumn(DataGridView1, StringTable.GetStringSlot2532(), StringTable.Text15935(), 100, True, True, False, True, True, False, STT, False)
            STT += 1
            DataHelpers.AddColumn(DataGridView1, StringTable.GetStringSlot2528(), StringTable.Text15936(), 200, True, True, False, True, True, False, STT, False)
            STT += 1
            DataHelpers.AddColumn(DataGridView1, StringTable.GetStringSlot2524(), StringTable.Text15937(), 150, True, True, False, True, True, False, STT, False)
            STT += 1
            DataHelpers.AddColumn(DataGridView1, StringTable.GetStringSlot2536(), StringTable.Text15938(), 110, True, False, False, True, True, False, STT, False)
            STT += 1
            DataHelpers.AddColumn(DataGridView1, StringTable.GetText15696(), StringTable.Text15938(), 110, True, True, False, True, True, False, STT, False)
            STT += 1
            DataHelpers.AddColumn(DataGridView1, StringTable.GetStringSlot2534(), StringTable.Text15939(), 100, True, True, False, True, True, False, STT, False)
            STT += 1
            DataHelpers.AddColumn(DataGridView1, StringTable.GetStringSlot2312(), StringTable.CachedString5451(), 30, True, True, False, True, True, False, STT, False)
            STT += 1
            DataHelpers.AddColumn(DataGridView1, StringTable.GetText15723(), StringTable.Text15940(), 50, True, True, False, True, True, False, STT, False)
            STT += 1
            DataHelpers.AddColumn(DataGridView1, StringTable.Text15929(), StringTable.GetCachedString2769(), 150, True, True, False, True, True, False, STT, False)
            STT += 1
            ' This column uses one string as both key and caption, and HandleRowChanged reads its
            ' cell into StepSize, so renaming this key breaks row selection. It is the last
            ' AddColumn call, so STT is not increased after it.
            DataHelpers.AddColumn(DataGridView1, StringTable.GetText3667(), StringTable.GetText3667(), 50, True, False, False, True, True, False, STT, False)
            ' The checkbox column is built directly instead of through AddColumn, so it gets no
            ' STT value. DisplayIndex 0 shows it leftmost even though it is added last. Its header
            ' reuses GetString3865, the caption of the first AddColumn column, and ReadOnly False
            ' leaves it editable.
            dcMaDon = New DataGridViewCheckBoxColumn
            dcMaDon.Name = StringTable.StringEntry10894()
            dcMaDon.HeaderText = StringTable.GetString3865()
            dcMaDon.DisplayIndex = 0
            dcMaDon.Width = 30
            dcMaDon.ReadOnly = False
            DataGridView1.Columns.Add(dcMaDon)
            ' The flag is set once every column exists and before the tooltip calls, so a failure
            ' in a tooltip call still leaves the columns marked as built.
            IsVisible = True
            ' Tooltips are applied only after all columns are added, because each call refers to a
            ' column by the key it was added with. The Boolean and string arguments vary per
            ' column: most columns get GetDefaultText, and the group noted above gets
            ' GetString1019.
            ReportExporter.SetColumnTooltip(DataGridView1, StringTable.StringAt7247(), True, StringTable.GetDefaultText())
            ReportExporter.SetColumnTooltip(DataGridView1, StringTable.GetColumnKey1(), False, StringTable.GetDefaultText())
            ReportExporter.SetColumnTooltip(DataGridView1, StringTable.GetText15711(), True, StringTable.GetDefaultText())
            ReportExporter.SetColumnTooltip(DataGridView1, StringTable.GetColumnKey2(), True, StringTable.GetDefaultText())
            ReportExporter.SetColumnTooltip(DataGridView1, StringTable.GetString3815(), True, StringTable.GetDefaultText())
            ReportExporter.SetColumnTooltip(DataGridView1, StringTable.GetStringSlot2616(), True, StringTable.GetDefaultText())
            ReportExporter.SetColumnTooltip(DataGridView1, StringTable.GetStringSlot2417(), True, StringTable.GetDefaultText())
            ReportExporter.SetColumnTooltip(DataGridView1, StringTable.StringEntry11022(), False, StringTable.GetDefaultText())
            ReportExporter.SetColumnTooltip(DataGridView1, StringTable.CachedString5491(), True, StringTable.GetDefaultText())
            ReportExporter.SetColumnTooltip(DataGridView1, StringTable.CachedString5493(), True, StringTable.GetDefaultText())
            ReportExporter.SetColumnTooltip(DataGridView1, StringTable.CachedString5494(), True, StringTable.GetDefaultText())
            ReportExporter.SetColumnTooltip(DataGridView1, StringTable.Text15933(), False, StringTable.GetDefaultText())
            ReportExporter.SetColumnTooltip(DataGridView1, StringTable.GetText15698(), False, StringTable.GetDefaultText())
            ReportExporter.SetColumnTooltip(DataGridView1, StringTable.GetText15700(), True, StringTable.GetDefaultText())
            ReportExporter.SetColumnTooltip(DataGridView1, StringTable.GetText15691(), True, StringTable.GetDefaultText())
            ReportExporter.SetColumnTooltip(DataGridView1, StringTable.CachedString5448(), False, StringTable.GetString1019())
            ReportExporter.SetColumnTooltip(DataGridView1, StringTable.CachedString5450(), False, StringTable.GetString1019())
            ReportExporter.SetColumnTooltip(DataGridView1, StringTable.GetString3835(), False, StringTable.GetString1019())
            ReportExporter.SetColumnTooltip(DataGridView1, StringTable.GetString4824(), False, StringTable.GetString1019())
            ReportExporter.SetColumnTooltip(DataGridView1, StringTable.GetString4823(), False, StringTable.GetString1019())
            ReportExporter.SetColumnTooltip(DataGridView1, StringTable.GetString4822(), False, StringTable.GetString1019())
            ReportExporter.SetColumnTooltip(DataGridView1, StringTable.GetString4825(), False, StringTable.GetString1019())
            ReportExporter.SetColumnTooltip(DataGridView1, StringTable.GetString3828(), False, StringTable.GetString1019())
            ReportExporter.SetColumnTooltip(DataGridView1, StringTable.CachedString5447(), False, StringTable.GetDefaultText())
            ReportExporter.SetColumnTooltip(DataGridView1, StringTable.GetStringSlot2417(), True, StringTable.GetDefaultText())
            ReportExporter.SetColumnTooltip(DataGridView1, StringTable.GetText15721(), True, StringTable.GetDefaultText())
            ReportExporter.SetColumnTooltip(DataGridView1, StringTable.CachedString5500(), True, StringTable.GetDefaultText())
            ReportExporter.SetColumnTooltip(DataGridView1, StringTable.GetString3852(), False, StringTable.GetDefaultText())
            ReportExporter.SetColumnTooltip(DataGridView1, StringTable.GetString3850(), False, StringTable.GetDefaultText())
            ReportExporter.SetColumnTooltip(DataGridView1, StringTable.GetStringSlot2312(), False, StringTable.GetDefaultText())
            ReportExporter.SetColumnTooltip(DataGridView1, StringTable.GetStringSlot2536(), False, StringTable.GetDefaultText())
            ReportExporter.SetColumnTooltip(DataGridView1, StringTable.GetText15696(), True, StringTable.GetDefaultText())
            ReportExporter.SetColumnTooltip(DataGridView1, StringTable.GetStringSlot2534(), True, StringTable.GetDefaultText())
            ReportExporter.SetColumnTooltip(DataGridView1, StringTable.GetText15723(), False, StringTable.GetDefaultText())
            ReportExporter.SetColumnTooltip(DataGridView1, StringTable.Text15929(), True, StringTable.GetDefaultText())
            ReportExporter.SetColumnTooltip(DataGridView1, StringTable.GetText3667(), False, StringTable.GetDefaultText())
            ' Refers to the checkbox column through the Name assigned to it above, so that Name
            ' and this key must stay the same string.
            ReportExporter.SetColumnTooltip(DataGridView1, StringTable.StringEntry10894(), False, StringTable.GetDefaultText())
        End If
    End Sub
    ''' <summary>
    ''' Event-handler signature. It puts the form into a blank entry state: IsLocked False here
    ''' contrasts with True in HandleRowChanged.
    ''' </summary>
    Private Sub ResetView(cc As Object, cd As EventArgs)
        IsLocked = False
        IsBusy = False
        TextBox1.Text = StringTable.GetDefaultText()
        DataHelpers.PositionPanel(Me, Panel2)
        ' Panel1 and ListArea are each assigned twice in this sequence, and the later assignment
        ' decides the result: Panel1 ends hidden and ListArea ends visible, while SearchArea stays
        ' hidden.
        Panel1.Visible = False
        ListArea.Visible = False
        AddButton.Visible = True
        SearchArea.Visible = False
        Panel1.Visible = False
        ListArea.Visible = True
        ' ConfirmButton and ExtraPanel are hidden here and also in HandleRowChanged, so neither
        ' entry path leaves them showing.
        ConfirmButton.Visible = False
        ActionButton1.Enabled = True
        ActionButton2.Enabled = True
        ActionButton3.Enabled = True
        ActionButton4.Visible = True
        ActionButton5.Visible = True
        ExtraPanel.Visible = False
        Panel2.Visible = True
        Panel2.Enabled = True
        ' RecordEntry(True) runs after the flags and panel visibility are set and before Panel2 is
        ' brought to front and focused, so it sees the reset state.
        RecordEntry(True)
        Panel2.BringToFront()
        StartTextBox.Focus()
    End Sub
    ''' <summary>
    ''' The Boolean is passed straight to DataHelpers.SetControlsVisible together with the listed
    ''' controls. Nothing fills the helper's last three parameters.
    ''' </summary>
    Public Sub SetButtonsEnabled(cc As Boolean)
        DataHelpers.SetControlsVisible(cc, ActionButton1, ActionButton2, ActionButton3, ActionButton4, ActionButton4, ActionButton5, StatusLabel, SearchTextBox, Nothing, Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Runs only when the grid has rows and a current row, so an empty grid or a cleared selection
    ''' leaves every field and panel unchanged.
    ''' </summary>
    Private Sub HandleRowChanged(cc As Object, cd As EventArgs)
        If DataGridView1.RowCount > 0 Then
            If IsNothing(DataGridView1.CurrentRow) = False Then
                ' These three assignments come before the Try, so an error here is not caught by
                ' the handler below. Example: selecting the cell at row 3, column 5 gives Offset
                ' 3, Limit 5, and StepSize the value of that row's GetText3667 cell.
                Offset = DataGridView1.CurrentCell.RowIndex
                Limit = DataGridView1.CurrentCell.ColumnIndex
                StepSize = DataGridView1.CurrentRow.Cells(StringTable.GetText3667()).Value
                Try
                    ' IsLocked True marks this path as showing an existing row, the opposite of
                    ' the value ResetView sets.
                    IsLocked = True
                    IsBusy = False
                    DetailArea.Visible = False
                    ExtraPanel.Visible = False
                    ConfirmButton.Visible = False
                    Panel2.Enabled = True
                    Panel2.Visible = True
                    Panel2.BringToFront()
                    ' LoadRecord runs before the TextBox4 test, so the test sees whatever state
                    ' LoadRecord leaves behind.
                    LoadRecord()
                    ' AddButton stays visible only while TextBox4, trimmed, equals GetDefaultText.
                    ' Any other content hides it, and leading or trailing spaces alone do not
                    ' change the outcome.
                    If TextBox4.Text.Trim <> StringTable.GetDefaultText() Then
                        AddButton.Visible = False
                    Else
                        AddButton.Visible = True
                    End If
                    StartTextBox.Focus()
                Catch ex As Exception
                    ' In a VB.NET Catch block the Err object holds the caught exception, so the
                    ' box shows its description with its source as the title. The exception is not
                    ' rethrown, and StartTextBox is not focused after a failure.
                    MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
                End Try
            End If
        End If
    End Sub
End Class
End Namespace
