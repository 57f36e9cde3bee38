' Declares the report form's option controls and handles how the form closes, its keyboard
' shortcuts and the header rows of a report. On close, the user goes back either to the compact
' report menu form or to the main window. In the main window, the archive or reports menu opens
' and the item matching the current Mode is selected. F10 runs the report, and Escape or Alt+F4
' closes it, through the form's own run and close handlers. AddReportRows appends two-element
' label/value rows for the company, the title, the period and the address to a caller-owned list.
Namespace DataEntry
Partial Class ReportForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The option controls are declared WithEvents so that handler methods in this partial class
    ''' can attach to them through Handles clauses.
    ''' </summary>
    Friend WithEvents goodsAmountCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents shipDateCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents lrNoCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents totalChargeCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents customerDuePanel As System.Windows.Forms.Panel
    Friend WithEvents invoiceDueDaysCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents termDaysCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents dueDateCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents reportDueDaysCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents partyAddressCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents companyAddressCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents selectedTransporterRadio As System.Windows.Forms.RadioButton
    Friend WithEvents allTransportersRadio As System.Windows.Forms.RadioButton
    Friend WithEvents transporterNameBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents transporterPanel As System.Windows.Forms.Panel
    Friend WithEvents transporterDateOption As System.Windows.Forms.RadioButton
    Friend WithEvents transporterNameOption As System.Windows.Forms.RadioButton
    Friend WithEvents groupWiseCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents agentCommissionPanel As System.Windows.Forms.Panel
    Friend WithEvents commissionPaidRadio As System.Windows.Forms.RadioButton
    Friend WithEvents commissionUnpaidRadio As System.Windows.Forms.RadioButton
    Friend WithEvents commissionAllRadio As System.Windows.Forms.RadioButton
    Friend WithEvents selectedCustomerGroupRadio As System.Windows.Forms.RadioButton
    Friend WithEvents invoiceAmountCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents selectedSupplierGroupRadio As System.Windows.Forms.RadioButton
    Friend WithEvents supplierGroupBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents customerGroupBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents interestPanel As System.Windows.Forms.Panel
    Friend WithEvents interestDaysBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents interestRateBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents duePanel As System.Windows.Forms.Panel
    Friend WithEvents stillOutstandingRadio As System.Windows.Forms.RadioButton
    Friend WithEvents outstandingOverdueRadio As System.Windows.Forms.RadioButton
    Friend WithEvents outstandingRadio As System.Windows.Forms.RadioButton

    Private Sub OnFormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' IsCompact picks the route back. It is cleared after the report menu is shown, so a later
        ' close of the same instance takes the main-window route unless the flag is set again.
        If IsCompact Then
            App.Forms2.MainForm.ReportMenuForm.Show()
            IsCompact = False
        Else
            ' The menu bar is made visible again before any dropdown is opened, so the opened
            ' dropdowns have a visible bar to drop from.
            App.Forms2.MainForm.MainWindow.MenuBar.Visible = True
            ' _isLoaded chooses the archive menu over the reports menu. The archive chain has no
            ' branch for CodeFive, so in that mode the archive dropdown opens with no item
            ' selected.
            If _isLoaded Then
                App.Forms2.MainForm.MainWindow.ArchiveMenu.ShowDropDown()
                If Mode = CodeOne Then
                    App.Forms2.MainForm.MainWindow.ArchiveItemOne.Select()
                ElseIf Mode = CodeTwo Then
                    App.Forms2.MainForm.MainWindow.ArchiveItemTwo.Select()
                ElseIf Mode = CodeThree Then
                    App.Forms2.MainForm.MainWindow.ArchiveItemThree.Select()
                ElseIf Mode = CodeFour Then
                    App.Forms2.MainForm.MainWindow.ArchiveItemFour.Select()
                ElseIf Mode = CodeSix Then
                    App.Forms2.MainForm.MainWindow.ArchiveItemSix.Select()
                ElseIf Mode = CodeSeven Then
                    App.Forms2.MainForm.MainWindow.ArchiveItemSeven.Select()
                End If
            Else
                ' Both dropdowns are opened before the item for the current Mode is selected. A
                ' Mode matching none of the codes leaves the menus open with nothing selected.
                App.Forms2.MainForm.MainWindow.ReportsMenu.ShowDropDown()
                App.Forms2.MainForm.MainWindow.AccountsMenu.ShowDropDown()
                If Mode = CodeOne Then
                    App.Forms2.MainForm.MainWindow.ReportItemOne.Select()
                ElseIf Mode = CodeTwo Then
                    App.Forms2.MainForm.MainWindow.ReportItemTwo.Select()
                ElseIf Mode = CodeThree Then
                    App.Forms2.MainForm.MainWindow.ReportItemThree.Select()
                ElseIf Mode = CodeFour Then
                    App.Forms2.MainForm.MainWindow.ReportItemFour.Select()
                ElseIf Mode = CodeFive Then
                    App.Forms2.MainForm.MainWindow.ReportItemFive.Select()
                ElseIf Mode = CodeSix Then
                    App.Forms2.MainForm.MainWindow.ReportItemSix.Select()
                ElseIf Mode = CodeSeven Then
                    App.Forms2.MainForm.MainWindow.ReportItemSeven.Select()
                End If
            End If
        End If
    End Sub

    Private Sub OnKeyDownShortcut(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' The KeyEventArgs is passed on as the EventArgs of the run handler. Handled is not set on
        ' this branch, so the key may still be processed by other handlers.
        If e.KeyCode = Keys.F10 Then
            OnRunClick(sender, e)
        ElseIf e.KeyCode = Keys.Escape Or e.Alt And e.KeyCode = Keys.F4 Then
            e.Handled = True
            OnCloseClick(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Each call adds exactly five rows, in order: company name, company title, report title,
    ''' period and address. They are added to the list the caller passes in, and any rows already in
    ''' it are kept.
    ''' </summary>
    Public Sub AddReportRows(ByRef rows As ArrayList, title As String, Optional showDetails As Boolean = False, Optional periodText As String = "")
        rows.Add(New Object() {Localization.StringTable.CachedText1514, App.Forms.DataHelpers.SettingsStore(App.Forms.DataHelpers.CompanyNameKey)})
        rows.Add(New Object() {Localization.StringTable.GetString5760, App.Forms.DataHelpers.SettingsStore(App.Forms.DataHelpers.CompanyTitleKey)})
        rows.Add(New Object() {Localization.StringTable.CachedString18205, title})
        ' When periodText matches EmptyText, the period is built from RunCounter and the next
        ' value. For example, a counter of 5 gives 5 and 6, joined by localized text.
        If periodText = Localization.StringTable.EmptyText Then
            rows.Add(New Object() {Localization.StringTable.GetCachedString8129, Localization.StringTable.CachedString18206 & CStr(App.Forms.DataHelpers.RunCounter) & Localization.StringTable.GetCachedString7956 & CStr(App.Forms.DataHelpers.RunCounter + 1)})
        Else
            rows.Add(New Object() {Localization.StringTable.GetCachedString8129, periodText})
        End If
        rows.Add(New Object() {Localization.StringTable.GetString5770, App.Forms.DataHelpers.SettingsStore(App.Forms.DataHelpers.AddressLine1Key) & Localization.StringTable.GetString1155 & App.Forms.DataHelpers.SettingsStore(App.Forms.DataHelpers.AddressLine2Key) & Localization.StringTable.AddressSeparator & App.Forms.DataHelpers.SettingsStore(App.Forms.DataHelpers.CityKey) & Localization.StringTable.GetString4732 & App.Forms.DataHelpers.SettingsStore(App.Forms.DataHelpers.PinCodeKey) & Localization.StringTable.GetString1155 & IIf(App.Forms.DataHelpers.SettingsStore(App.Forms.DataHelpers.PhoneKey) <> Localization.StringTable.EmptyText, Localization.StringTable.GetCachedString7951 & App.Forms.DataHelpers.SettingsStore(App.Forms.DataHelpers.PhoneKey) & IIf(App.Forms.DataHelpers.SettingsStore(App.Forms.DataHelpers.MobileKey) <> Localization.StringTable.EmptyText, Localization.StringTable.CachedString18207 & App.Forms.DataHelpers.SettingsStore(App.Forms.DataHelpers.MobileKey), Localization.StringTable.EmptyText), Localization.StringTable.EmptyText)})
    End Sub
End Class
End Namespace
