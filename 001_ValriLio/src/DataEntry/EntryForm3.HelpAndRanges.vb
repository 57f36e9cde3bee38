' Event handlers for an entry form's group-control tab and day-range tab. In the group-control
' part, the help control's selected values pick an item and its parent, database lookups fill a
' name and a division field, and the time and type combo boxes are set from the results.
' RefreshItemList, ShowHelpPanel and OnTabChanged all end in LoadItemDetails. The shared state is
' _currentItemId, _parentItemId, ImportModule.RecordValues and ImportModule.CurrentIndex. In the
' day-range part, each range option fills the two date pickers from DataHelpers.RunCounter plus
' fixed suffixes, and only the free-range option leaves the pickers visible.
Imports System.Data.OleDb
Imports mySWTOOL.Ctl_AutoCompleteTextbox
Imports App.Forms
Imports Localization

Namespace DataEntry
Partial Public Class EntryForm3
    Inherits System.Windows.Forms.Form

#Region "EventProcess"
    '-------------------------------------GROUP BUCH CTRL--------------------------
    Private Sub ShowHelpPanel(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The panel starts hidden and is shown again only when single-search mode is on and the
        ' current imported record value is positive; a zero or negative value leaves it hidden.
        panGrpBchCtrl.Visible = False
        If rdoSingleSearch.Checked Then
            If ImportModule.RecordValues(ImportModule.CurrentIndex) > 0 Then
                _currentItemId = ImportModule.RecordValues(ImportModule.CurrentIndex)
                ctGrpBchCtrlSDHID.SetHelpValue(ImportModule.RecordValues(ImportModule.CurrentIndex))
                LoadItemDetails()
                panGrpBchCtrl.Visible = True
                panGrpBchCtrl.BringToFront()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The combo is cleared and refilled with exactly two entries, so LoadItemDetails can always
    ''' select index 0 or 1. Type indices 2 and 7 also force cboSDType to index 2 before that
    ''' reload.
    ''' </summary>
    Private Sub RefreshItemList(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If cboTimeRType.SelectedIndex = 2 Or cboTimeRType.SelectedIndex = 7 Then cboSDType.SelectedIndex = 2
        cboTimeValue.Items.Clear()
        '----> fill cboTimeValue
        If cboTimeRType.SelectedIndex = 2 Or cboTimeRType.SelectedIndex = 3 Then
            cboTimeValue.Items.Add(StringTable.GetString5938())
            cboTimeValue.Items.Add(StringTable.GetString5939())
        ElseIf cboTimeRType.SelectedIndex = 7 Then
            cboTimeValue.Items.Add(StringTable.PeriodText())
            cboTimeValue.Items.Add(StringTable.GetStringSlot2372())
        Else
            cboTimeValue.Items.Add(StringTable.ThisMonthText())
            cboTimeValue.Items.Add(StringTable.ThisYearText())
        End If

        LoadItemDetails()
    End Sub

    ''' <summary>
    ''' The name box is reset to StringTable.NoneText first, so it keeps that value when the help
    ''' control is empty or a lookup fails.
    ''' </summary>
    Private Sub LoadItemDetails()
        txtOutGrpBchCtrl.Text = StringTable.NoneText()
        Dim TempID As Integer = 0
        Try
            If (DirectCast(ctGrpBchCtrlSDHID, TextBox)).Text.Trim <> StringTable.NoneText() Then
                ' The last help value is the item id and the one before it is the parent id, so
                ' the help control must hold at least two values.
                _currentItemId = ctGrpBchCtrlSDHID.HelpValues(ctGrpBchCtrlSDHID.HelpValues.Length - 1)
                _parentItemId = ctGrpBchCtrlSDHID.HelpValues(ctGrpBchCtrlSDHID.HelpValues.Length - 2)
                '  tim ten
                txtOutGrpBchCtrl.Text = DataHelpers.GetSingleValue(DataHelpers.DataConnection.Connection, StringTable.CachedText1527() & _currentItemId, True)
                '  get Type : Month, Q, Y
                TempID = DataHelpers.GetSingleValue(DataHelpers.DataConnection.Connection, StringTable.GetString8613() & _currentItemId, True)

                '  get div
                txtDivOption.Text = DataHelpers.GetSingleValue(DataHelpers.DataConnection.Connection, StringTable.GetString8614() & _currentItemId, True)

                ' Time value index 1 is chosen when the looked-up type is 2 or 3, or the name
                ' lookup found nothing, unless the time type is index 7; every other case chooses
                ' index 0.
                If ((TempID = 2 Or TempID = 3) Or txtOutGrpBchCtrl.Text.Trim = StringTable.NoneText()) And Not cboTimeRType.SelectedIndex = 7 Then
                    cboTimeValue.SelectedIndex = 1
                ElseIf TempID = 4 Then
                    cboTimeValue.SelectedIndex = 0
                Else
                    cboTimeValue.SelectedIndex = 0
                End If

                ' Type index 2 is used when the division differs from the stored flag setting or
                ' the time type is index 7; a match chooses index 1.
                If txtDivOption.Text <> DataHelpers.SettingsStore(DataHelpers.FlagKey) Or cboTimeRType.SelectedIndex = 7 Then
                    cboSDType.SelectedIndex = 2
                Else
                    cboSDType.SelectedIndex = 1
                End If
                '  check o help da lay de active create, ko thi off
                If rdoSingleSearch.Checked Then
                    ' In single-search mode, the panel stays visible only while the loaded item is
                    ' still the current imported record.
                    If (ImportModule.RecordValues(ImportModule.CurrentIndex) = _currentItemId) Then
                        panGrpBchCtrl.Visible = True
                    Else
                        panGrpBchCtrl.Visible = False
                    End If
                End If
            End If
        Catch
        End Try
    End Sub

    Private Sub OnTabChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Entering tab 3 reloads the details, so the tab shows the help control's current
        ' selection.
        If tabMain.SelectedIndex = 3 Then LoadItemDetails()
    End Sub

    Private Sub HandleKeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        DataHelpers.MoveFocusOnKey(sender, e.KeyCode)
    End Sub

    Private Sub LoadRecordFromDatabase(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If (DirectCast(ctSDHID, TextBox)).Text.Trim <> StringTable.NoneText() Then
            Dim TempID As Integer = ctSDHID.HelpValues(ctSDHID.HelpValues.Length - 1)
            ' The reader is opened outside the Try, so an error from ExecuteReader propagates
            ' without reaching CloseReader.
            Dim cmdCust As New OleDbCommand(StringTable.GetString8842() & TempID, DataHelpers.DataConnection.Connection)
            Dim drCust As OleDbDataReader = cmdCust.ExecuteReader
            Try
                ' Read is called before HasRows, so only the first row is used; the fields are
                ' filled only when a row exists.
                drCust.Read()
                If drCust.HasRows Then
                    DirectCast(ctSDHID, TextBox).Text = drCust(StringTable.NameColumn()).ToString
                    txtGrpByCtrlStocksValue.Text = drCust(StringTable.GetString4094())
                    txtGrpBchCtrEStocksName.Text = drCust(StringTable.StringAt7211())
                End If
            Finally
                Call DataHelpers.CloseReader(cmdCust, drCust, Nothing)
            End Try
        End If
    End Sub
    '------------------------------------- DAY CTRL ----------------------------------------------------
    Private Sub ApplyScheduleRange(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The end of the month range is built from RunCounter, with 1 added for indices above 8.
        ' Addition happens before the & concatenation. Index 0 gives month 04, index 8 gives 12,
        ' and index 9 gives 01 with RunCounter+1.
        If optThisM.Checked Then cboMonth.Visible = True
        cboQuarter.Visible = False
        If cboMonth.SelectedIndex < 0 Then cboMonth.SelectedIndex = 0
        DirectCast(dtpDay, Control).Visible = False
        DirectCast(dtpToDay, Control).Visible = False
        lbltxtDtoD.Visible = False
        dtpDay.SetDateInShowFormat(DataHelpers.RunCounter + IIf(cboMonth.SelectedIndex > 8, 1, 0) & (cboMonth.SelectedIndex + IIf(cboMonth.SelectedIndex > 8, -8, 4)).ToString.PadLeft(2, "0"c) & StringTable.GetString4785(), False)
        ' The end-day suffix depends on the index. Index 10, which is month 02, picks between two
        ' strings by whether the computed value Mod 4 is 0. Indices 0, 2, 5 and 7, which are
        ' months 04, 06, 09 and 11, share one suffix, and all other indices use another.
        dtpToDay.SetDateInShowFormat(DataHelpers.RunCounter + IIf(cboMonth.SelectedIndex > 8, 1, 0) & (cboMonth.SelectedIndex + IIf(cboMonth.SelectedIndex > 8, -8, 4)).ToString.PadLeft(2, "0"c) & IIf(cboMonth.SelectedIndex = 10, IIf((DataHelpers.RunCounter + IIf(cboMonth.SelectedIndex > 8, 1, 0)) Mod 4 = 0, StringTable.LookupString17215(), StringTable.GetString4047()), IIf(cboMonth.SelectedIndex = 0 Or cboMonth.SelectedIndex = 2 Or cboMonth.SelectedIndex = 5 Or cboMonth.SelectedIndex = 7, StringTable.StringAt6565(), StringTable.LookupString17216())), False)
    End Sub

    Private Sub ApplyDateRange(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If optThisQ.Checked Then cboQuarter.Visible = True
        cboMonth.Visible = False
        ' A missing quarter selection falls back to index 0. Only index 3 adds 1 to RunCounter,
        ' and any index other than 1, 2 or 3 uses the index-0 suffixes.
        If cboQuarter.SelectedIndex < 0 Then cboQuarter.SelectedIndex = 0
        DirectCast(dtpDay, Control).Visible = False
        DirectCast(dtpToDay, Control).Visible = False
        lbltxtDtoD.Visible = False
        dtpDay.SetDateInShowFormat(DataHelpers.RunCounter + IIf(cboQuarter.SelectedIndex = 3, 1, 0) & IIf(cboQuarter.SelectedIndex = 1, StringTable.LookupString17217(), IIf(cboQuarter.SelectedIndex = 2, StringTable.LookupString17218(), IIf(cboQuarter.SelectedIndex = 3, StringTable.LookupString17219(), StringTable.GetString4023()))), False)
        dtpToDay.SetDateInShowFormat(DataHelpers.RunCounter + IIf(cboQuarter.SelectedIndex = 3, 1, 0) & IIf(cboQuarter.SelectedIndex = 1, StringTable.LookupString17220(), IIf(cboQuarter.SelectedIndex = 2, StringTable.LookupString17221(), IIf(cboQuarter.SelectedIndex = 3, StringTable.ResourceString14359(), StringTable.LookupString17222()))), False)
    End Sub

    Private Sub ShowDefaultRange(ByVal sender As System.Object, ByVal e As System.EventArgs)
        cboMonth.Visible = False
        cboQuarter.Visible = False
        DirectCast(dtpDay, Control).Visible = False
        DirectCast(dtpToDay, Control).Visible = False
        lbltxtDtoD.Visible = False
        ' These two values reuse the start suffix of quarter index 0 and the end suffix of quarter
        ' index 3, including the +1, so the default range runs from the first quarter's start to
        ' the last quarter's end.
        dtpDay.SetDateInShowFormat(DataHelpers.RunCounter & StringTable.GetString4023(), False)
        dtpToDay.SetDateInShowFormat(DataHelpers.RunCounter + 1 & StringTable.ResourceString14359(), False)
    End Sub

    ''' <summary>
    ''' Only this option shows both pickers and the label between them, and it focuses the start
    ''' picker for manual entry.
    ''' </summary>
    Private Sub ShowEditors(ByVal sender As System.Object, ByVal e As System.EventArgs)
        cboMonth.Visible = False
        cboQuarter.Visible = False
        DirectCast(dtpDay, Control).Visible = True
        DirectCast(dtpToDay, Control).Visible = True
        lbltxtDtoD.Visible = True
        DirectCast(dtpDay, Control).Focus()
    End Sub

    ''' <summary>
    ''' Key-up and key-down both go to MoveFocusOnKey with the same sender and key code.
    ''' </summary>
    Private Sub HandleKeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        DataHelpers.MoveFocusOnKey(sender, e.KeyCode)
    End Sub

    '-----------------------------------------------------------------------------------

#End Region
End Class
End Namespace
