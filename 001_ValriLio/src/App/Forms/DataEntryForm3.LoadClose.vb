' Prepares a data-entry form when it loads and closes it on request. Loading hides the form,
' positions it, scales its two grids and fills many combo boxes from account queries. It then
' restores saved control values and shows or hides a checkbox from a stored setting. Finally it
' enables the add, edit and delete buttons from permission flags, shows the form and picks the
' focus. Any error during loading ends the remaining steps and is reported in a message box.
Imports myGTOOL
Imports mySWTOOL
Imports Localization

Namespace App.Forms
Partial Public Class DataEntryForm3
    Inherits System.Windows.Forms.Form


    Private Sub HandleFormLoad(ct As Object, cu As EventArgs) Handles MyBase.Load
        Try
            ' The form stays hidden while it is arranged and its lists are queried, and appears
            ' only at the MyBase.Show call further down.
            Hide()

            DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)

            ScreenScaler.ScaleGridColumns(PrimaryGrid, -1)
            ScreenScaler.ScaleGridColumns(SecondaryGrid, -1)

            ' The main window's caption is copied before InfoLabel01 may be replaced by the
            ' closing title, so it keeps the label's original text.
            My.Forms.MainForm.Text = InfoLabel01.Text


            ' Each single-code list appends one BalanceTools code to the account query, so each
            ' combo box gets the accounts for exactly that code.
            DataHelpers.FillComboBox(DataHelpers.ConnectionHolder.connectionString, StringTable.AccountListQuery() & BalanceTools.Choice33, OptionSelector01, {77, 10}, False)
            DataHelpers.FillComboBox(DataHelpers.ConnectionHolder.connectionString, StringTable.AccountListQuery() & BalanceTools.Choice35, OptionSelector02, {77, 10}, False)
            DataHelpers.FillComboBox(DataHelpers.ConnectionHolder.connectionString, StringTable.AccountListQuery() & BalanceTools.Choice34, OptionSelector03, {77, 10}, False)
            DataHelpers.FillComboBox(DataHelpers.ConnectionHolder.connectionString, StringTable.AccountListQuery() & BalanceTools.Choice36, OptionSelector04, {77, 10}, False)
            DataHelpers.FillComboBox(DataHelpers.ConnectionHolder.connectionString, StringTable.AccountListQuery() & BalanceTools.Choice26, OptionSelector05, {77, 10}, True)
            DataHelpers.FillComboBox(DataHelpers.ConnectionHolder.connectionString, StringTable.AccountListQuery() & BalanceTools.Choice27, SecondaryComboBox, {77, 10}, True)

            ' Multi-code lists wrap their codes between AccountListInQuery and ListCloseText and
            ' join them with the GetString1022 text, so ComboBox04 gets the accounts for both
            ' Choice33 and Choice35.
            DataHelpers.FillComboBox(DataHelpers.ConnectionHolder.connectionString, StringTable.AccountListInQuery() & BalanceTools.Choice33 & StringTable.GetString1022() & BalanceTools.Choice35 & StringTable.ListCloseText(), ComboBox04, {77, 10}, True)
            DataHelpers.FillComboBox(DataHelpers.ConnectionHolder.connectionString, StringTable.AccountListInQuery() & BalanceTools.Choice31 & StringTable.GetString1022() & BalanceTools.Choice32 & StringTable.ListCloseText(), ComboBox01, {77, 10}, True)

            DataHelpers.FillComboBox(DataHelpers.ConnectionHolder.connectionString, StringTable.AccountListInQuery() & BalanceTools.Choice31 & StringTable.GetString1022() & BalanceTools.Choice32 & StringTable.ListCloseText(), ComboBox03, {77, 10}, True)
            DataHelpers.FillComboBox(DataHelpers.ConnectionHolder.connectionString, StringTable.AccountListInQuery() & BalanceTools.Choice39 & StringTable.GetString1022() & BalanceTools.Choice45 & StringTable.GetString1022() & BalanceTools.Choice51 & StringTable.ListCloseText(), ComboBox02, {77, 10}, True)

            ' This list alone reads through ConnectionHolder2 and adds no code to its query.
            DataHelpers.FillComboBox(DataHelpers.ConnectionHolder2.connectionString, StringTable.YearListQuery(), QuaternaryComboBox, {77, 10}, False)
            DataHelpers.FillComboBox(DataHelpers.ConnectionHolder.connectionString, StringTable.AccountListQuery() & BalanceTools.Choice28, AccountSelector1, {77, 10}, False)


            DataHelpers.FillComboBox(DataHelpers.ConnectionHolder.connectionString, StringTable.AccountListQuery() & BalanceTools.Choice27, AccountSelector2, {77, 10}, False)
            DataHelpers.FillComboBox(DataHelpers.ConnectionHolder.connectionString, StringTable.AccountListQuery() & BalanceTools.Choice40, AccountSelector3, {77, 10}, False)
            DataHelpers.FillComboBox(DataHelpers.ConnectionHolder.connectionString, StringTable.AccountListQuery() & BalanceTools.Choice41, AccountSelector4, {77, 10}, False)
            DataHelpers.FillComboBox(DataHelpers.ConnectionHolder.connectionString, StringTable.AccountListQuery() & BalanceTools.Choice42, AccountSelector5, {77, 10}, False)


            DataHelpers.FillComboBox(DataHelpers.ConnectionHolder.connectionString, StringTable.ImportAccountQuery(), ImportAccountCombo, {77, 10}, True)
            DataHelpers.FillComboBox(DataHelpers.ConnectionHolder.connectionString, StringTable.AccountListInQuery() & BalanceTools.Choice33 & StringTable.GetString1022() & BalanceTools.Choice35 & StringTable.ListCloseText(), GroupClosingStockCombo, {77, 10}, True)
            DataHelpers.FillComboBox(DataHelpers.ConnectionHolder.connectionString, StringTable.AccountListQuery() & BalanceTools.Choice39, ClosingStockAccountCombo, {77, 10}, True)


            ' Saved values are restored only after every list above has been filled.
            RestoreControlValues()
            ' Val gives 0 for empty or non-numeric text, so the checkbox shows only when the
            ' setting reads as a positive number, such as "3", which gives 3.
            If Val(DataHelpers.ReadScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.SettingLookupQuery() & BalanceTools.Choice51 & StringTable.SettingLookupSuffix(), True)) > 0 Then
                AutoCaptureJournalCheck.Visible = True
            Else
                AutoCaptureJournalCheck.Visible = False
            End If

            ' IIf returns Object, so each permission flag is boxed and converted back, leaving
            ' Enabled equal to the flag.
            Button03.Enabled = IIf(DataHelpers.AllowAdd, True, False)
            Button04.Enabled = IIf(DataHelpers.AllowEdit, True, False)
            Button05.Enabled = IIf(DataHelpers.AllowDelete, True, False)

            MyBase.Show()

            ' The closing title is applied after the form is shown, and the main caption has
            ' already been set.
            If Me.ClosePending Then
                Me.InfoLabel01.Text = StringTable.ClosingTitleText()
            End If

            ' Focus goes to the entry date when the content panel is visible, otherwise to the add
            ' button.
            If Me.ContentPanel1.Visible Then
                Me.EntryDate.Focus()
            Else
                Button03.Focus()
            End If
        Catch
            ' Err.Description and Err.Source come from the exception that ended the load.
            MsgBox(Err.Description, MsgBoxStyle.Information, Err.Source)
        End Try

    End Sub

    ''' <summary>
    ''' Without a Handles clause, this runs only after AddHandler attaches it to an event.
    ''' </summary>
    Private Sub HandleCloseClick(ct As Object, cu As EventArgs)
        Close()
    End Sub

End Class
End Namespace
