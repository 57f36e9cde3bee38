' Sets up the data-entry form's lookup lists and help-box grids when it loads, handles keyboard
' shortcuts, and updates the main window's menus when the form closes. Loading hides the form,
' fills every combo box and help box, calls LoadSettingsIntoControls and
' OnOptionVisibilityChanged, and only then shows the form. F10 runs ResetAndReload, which saves,
' reloads records and leaves through BackButtonClick. Closing reloads the shared ImportModule
' records, sets the main-window menu access from them, and then shows either the report window or
' the main menu, depending on HasChanges.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports App.Forms
Imports Localization
Imports mySWTOOL.melraRel

Namespace DataEntry
Partial Public Class OptionsForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents BrowseButton As MyButton.StylishButton
    Friend WithEvents QrPathTextBox As myTextbox1.MyTextbox
    Friend WithEvents CustEwbCheckBox As CheckBox
    Friend WithEvents SpTax40CheckBox As CheckBox

    ''' <summary>
    ''' Records are reloaded first so the four menu states come from the stored values, not from
    ''' RecordValues as they stood before the form changed anything. Each item is enabled only when
    ''' its record value is exactly equal to StringTable.GetString1018.
    ''' </summary>
    Private Sub ApplyMenuAccess(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ImportModule.LoadRecords()
        ' IIf returns Object, which is converted back to Boolean for Enabled; the result matches
        ' the comparison itself.
        App.Forms2.MainForm.MainWindow.AccessMenuItem1.Enabled = IIf(ImportModule.RecordValues(ImportModule.AccessIndex1) = StringTable.GetString1018, True, False)
        App.Forms2.MainForm.MainWindow.AccessMenuItem2.Enabled = IIf(ImportModule.RecordValues(ImportModule.AccessIndex2) = StringTable.GetString1018, True, False)
        App.Forms2.MainForm.MainWindow.AccessMenuItem3.Enabled = IIf(ImportModule.RecordValues(ImportModule.AccessIndex3) = StringTable.GetString1018, True, False)
        App.Forms2.MainForm.MainWindow.AccessMenuItem4.Enabled = IIf(ImportModule.RecordValues(ImportModule.AccessIndex4) = StringTable.GetString1018, True, False)
        ' In this single-line If, everything between Then and Else is the changed branch: the
        ' report window is shown and refreshed. After Else, the nested If governs both
        ' ShowDropDown and Select. So when SkipMenuFocus is True, the menu panel still becomes
        ' visible, but no dropdown opens and no item is selected.
        If HasChanges Then App.Forms2.MainForm.ReportWindow.Show() : App.Forms2.MainForm.ReportWindow.RefreshData() Else App.Forms2.MainForm.MainWindow.MenuPanel.Visible = True : If Not DataHelpers.SkipMenuFocus Then App.Forms2.MainForm.MainWindow.MainMenuItem.ShowDropDown() : App.Forms2.MainForm.MainWindow.DefaultMenuItem.Select()
    End Sub

    ''' <summary>
    ''' Escape, or F4 while Alt is held, leaves the form through BackButtonClick. F10 saves and
    ''' reloads through ResetAndReload. Any other key is left untouched.
    ''' </summary>
    Private Sub HandleShortcutKeys(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Or (e.Alt And e.KeyCode = Keys.F4) Then
            ' Marks the key as consumed before the back action runs, so the form's own key
            ' handling stops here.
            e.Handled = True
            ' The KeyEventArgs is passed on as the plain EventArgs that BackButtonClick takes.
            BackButtonClick(sender, e)
        ElseIf e.KeyCode = Keys.F10 Then
            ResetAndReload(sender, e)
        End If
    End Sub

    Private Sub LoadFormData(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The form stays hidden while its controls are filled and is revealed by MyBase.Show
            ' near the end.
            Me.Hide()
            DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)
            ' The main window's title label mirrors this form's own title.
            App.Forms2.MainForm.MainWindow.TitleLabel.Text = TitleLabel.Text
            CType(HelpBox22, myTextbox1.MyTextbox).OpenHelpUp = False
            CType(HelpBox12, myTextbox1.MyTextbox).OpenHelpUp = False
            Option17.Enabled = True
            Option16.Enabled = True
            Option18.Enabled = True
            OptionCheckBox3.Enabled = True
            ' Each combo box is filled from the shared connection with StringTable.ListQueryText
            ' followed by one BalanceTools choice value. All calls but one pass False as the last
            ' argument.
            DataHelpers.FillComboBox(DataHelpers.DataConnection.Connection, StringTable.ListQueryText & BalanceTools.Choice33, ListComboBox1, {77, 10}, False)
            DataHelpers.FillComboBox(DataHelpers.DataConnection.Connection, StringTable.ListQueryText & BalanceTools.Choice35, ListComboBox2, {77, 10}, False)
            DataHelpers.FillComboBox(DataHelpers.DataConnection.Connection, StringTable.ListQueryText & BalanceTools.Choice34, ListComboBox3, {77, 10}, False)
            DataHelpers.FillComboBox(DataHelpers.DataConnection.Connection, StringTable.ListQueryText & BalanceTools.Choice36, ListComboBox4, {77, 10}, False)
            DataHelpers.FillComboBox(DataHelpers.DataConnection.Connection, StringTable.ListQueryText & BalanceTools.Choice39, ListComboBox5, {77, 10}, False)
            DataHelpers.FillComboBox(DataHelpers.DataConnection.Connection, StringTable.ListQueryText & BalanceTools.Choice28, ListComboBox6, {77, 10}, False)
            DataHelpers.FillComboBox(DataHelpers.DataConnection.Connection, StringTable.ListQueryText & BalanceTools.Choice29, ListComboBox7, {77, 10}, False)
            DataHelpers.FillComboBox(DataHelpers.DataConnection.Connection, StringTable.ListQueryText & BalanceTools.Choice38, SelectionComboBox4, {77, 10}, False)
            DataHelpers.FillComboBox(DataHelpers.DataConnection.Connection, StringTable.ListQueryText & BalanceTools.Choice47, SelectionComboBox5, {77, 10}, False)
            ' This list combines two choice values joined by GetString1022 and is the only fill
            ' that passes True.
            DataHelpers.FillComboBox(DataHelpers.DataConnection.Connection, StringTable.ListQueryText & BalanceTools.Choice33 & StringTable.GetString1022() & BalanceTools.Choice35, SelectionComboBox1, {77, 10}, True)
            ' HelpBox1 to HelpBox5 get the same six-column grid. Only the source path is set here,
            ' not a table, file or condition. Widths scale with ScaleFactor; with a factor of 2,
            ' the first column is 500 wide and the second 60. The last two columns are 1 wide, so
            ' they exist in the grid but are barely visible.
            HelpBox5.DbSourcePath = DataHelpers.BasePath
            HelpBox5.DbFieldNames = New String() {StringTable.Text6754, StringTable.Text6756, StringTable.ColumnText3, StringTable.Text6755, StringTable.CachedString784, StringTable.IdColumnText}
            HelpBox5.DbFieldWidth = New Integer() {250 * DataHelpers.ScaleFactor, 30 * DataHelpers.ScaleFactor, 120 * DataHelpers.ScaleFactor, 50 * DataHelpers.ScaleFactor, 1, 1}
            HelpBox5.DbGridHeadText = New String() {StringTable.Text6752, StringTable.StringAt19954, StringTable.Text6757, StringTable.HeaderText4, StringTable.CachedString784, StringTable.IdColumnText}
            HelpBox4.DbSourcePath = DataHelpers.BasePath
            HelpBox4.DbFieldNames = New String() {StringTable.Text6754, StringTable.Text6756, StringTable.ColumnText3, StringTable.Text6755, StringTable.CachedString784, StringTable.IdColumnText}
            HelpBox4.DbFieldWidth = New Integer() {250 * DataHelpers.ScaleFactor, 30 * DataHelpers.ScaleFactor, 120 * DataHelpers.ScaleFactor, 50 * DataHelpers.ScaleFactor, 1, 1}
            HelpBox4.DbGridHeadText = New String() {StringTable.Text6752, StringTable.StringAt19954, StringTable.Text6757, StringTable.HeaderText4, StringTable.CachedString784, StringTable.IdColumnText}
            HelpBox3.DbSourcePath = DataHelpers.BasePath
            HelpBox3.DbFieldNames = New String() {StringTable.Text6754, StringTable.Text6756, StringTable.ColumnText3, StringTable.Text6755, StringTable.CachedString784, StringTable.IdColumnText}
            HelpBox3.DbFieldWidth = New Integer() {250 * DataHelpers.ScaleFactor, 30 * DataHelpers.ScaleFactor, 120 * DataHelpers.ScaleFactor, 50 * DataHelpers.ScaleFactor, 1, 1}
            HelpBox3.DbGridHeadText = New String() {StringTable.Text6752, StringTable.StringAt19954, StringTable.Text6757, StringTable.HeaderText4, StringTable.CachedString784, StringTable.IdColumnText}
            HelpBox2.DbSourcePath = DataHelpers.BasePath
            HelpBox2.DbFieldNames = New String() {StringTable.Text6754, StringTable.Text6756, StringTable.ColumnText3, StringTable.Text6755, StringTable.CachedString784, StringTable.IdColumnText}
            HelpBox2.DbFieldWidth = New Integer() {250 * DataHelpers.ScaleFactor, 30 * DataHelpers.ScaleFactor, 120 * DataHelpers.ScaleFactor, 50 * DataHelpers.ScaleFactor, 1, 1}
            HelpBox2.DbGridHeadText = New String() {StringTable.Text6752, StringTable.StringAt19954, StringTable.Text6757, StringTable.HeaderText4, StringTable.CachedString784, StringTable.IdColumnText}
            HelpBox1.DbSourcePath = DataHelpers.BasePath
            HelpBox1.DbFieldNames = New String() {StringTable.Text6754, StringTable.Text6756, StringTable.ColumnText3, StringTable.Text6755, StringTable.CachedString784, StringTable.IdColumnText}
            HelpBox1.DbFieldWidth = New Integer() {250 * DataHelpers.ScaleFactor, 30 * DataHelpers.ScaleFactor, 120 * DataHelpers.ScaleFactor, 50 * DataHelpers.ScaleFactor, 1, 1}
            HelpBox1.DbGridHeadText = New String() {StringTable.Text6752, StringTable.StringAt19954, StringTable.Text6757, StringTable.HeaderText4, StringTable.CachedString784, StringTable.IdColumnText}
            ' HelpBox13 reads its own table and file, filtered by a condition built from two
            ' choice values, and shows name, a second field and id.
            HelpBox13.DbSourcePath = DataHelpers.BasePath
            HelpBox13.DbTableName = StringTable.CachedString784
            HelpBox13.DbSourceFile = StringTable.DatabaseFileText
            HelpBox13.DbCondition = StringTable.StringAt7195 & BalanceTools.Choice31 & StringTable.GetString1022() & BalanceTools.Choice32
            HelpBox13.DbFieldNames = New String() {StringTable.NameColumnText, StringTable.LazyString2224, StringTable.IdColumnText}
            HelpBox13.DbFieldWidth = New Integer() {350 * DataHelpers.ScaleFactor, 120 * DataHelpers.ScaleFactor, 1}
            HelpBox13.DbGridHeadText = New String() {StringTable.NameHeaderText, StringTable.TypeHeaderText, StringTable.IdHeaderText}
            ' HelpBox22 and HelpBox12 are set up identically, with a condition on the single value
            ' Choice40 and only name and id columns.
            HelpBox22.DbSourcePath = DataHelpers.BasePath
            HelpBox22.DbSourceFile = StringTable.DatabaseFileText
            HelpBox22.DbTableName = StringTable.CachedString784
            HelpBox22.DbCondition = StringTable.StringAt7195 & BalanceTools.Choice40
            HelpBox22.DbFieldNames = New String() {StringTable.NameColumnText, StringTable.IdColumnText}
            HelpBox22.DbFieldWidth = New Integer() {350 * DataHelpers.ScaleFactor, 1}
            HelpBox22.DbGridHeadText = New String() {StringTable.NameHeaderText, StringTable.IdHeaderText}
            HelpBox12.DbSourcePath = DataHelpers.BasePath
            HelpBox12.DbSourceFile = StringTable.DatabaseFileText
            HelpBox12.DbTableName = StringTable.CachedString784
            HelpBox12.DbCondition = StringTable.StringAt7195 & BalanceTools.Choice40
            HelpBox12.DbFieldNames = New String() {StringTable.NameColumnText, StringTable.IdColumnText}
            HelpBox12.DbFieldWidth = New Integer() {350 * DataHelpers.ScaleFactor, 1}
            HelpBox12.DbGridHeadText = New String() {StringTable.NameHeaderText, StringTable.IdHeaderText}
            ' This help box uses CurrentPath, unlike the others, which use BasePath.
            HelpBox.DbSourcePath = DataHelpers.CurrentPath
            ' This runs after every list and help box has been configured, and
            ' OnOptionVisibilityChanged follows it.
            LoadSettingsIntoControls()
            OnOptionVisibilityChanged(sender, e)
            MyBase.Show()
            ' Focus is set after Show, because a control on a hidden form cannot take focus.
            CType(FirstInputBox, Control).Focus()
        Catch ex As Exception
            ' The Err object carries the caught exception's description and source. A failure at
            ' any step skips the rest, including MyBase.Show.
            MsgBox(Err.Description, MsgBoxStyle.Information, Err.Source)
        End Try
    End Sub

    ''' <summary>
    ''' When EnableValueCheckBox is unchecked, the value box is set to 0 (the Integer becomes the
    ''' text "0") before saving, so SaveReport stores 0 rather than whatever was typed.
    ''' </summary>
    Private Sub ResetAndReload(sender As Object, e As EventArgs)
        Try
            If Not EnableValueCheckBox.Checked Then CType(ValueTextBox, TextBox).Text = 0
            ' Saving comes before LoadRecords so that the reload sees the values just written.
            SaveReport()
            ImportModule.LoadRecords()
            BackButtonClick(sender, e)
        Catch ex As Exception
            ' The message box title comes from GetString1156 instead of the error source used in
            ' LoadFormData.
            MsgBox(Err.Description, MsgBoxStyle.Information, StringTable.GetString1156)
        End Try
    End Sub
End Class
End Namespace
