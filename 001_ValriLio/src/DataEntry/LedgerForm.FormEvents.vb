' Runs the ledger entry form: loading opens an OleDb connection, sets up the lookup helpers and
' either lists rows or, when OffsetX is positive, opens one record for a new entry or an edit.
' Function keys lead to the same new, edit, delete, save and escape routines as the buttons.
' Escape steps back from list to search, or from entry to search, before closing the form. Closing
' then hands control back to the calling screen chosen by Level. ValidateEntry checks the entry
' fields in a fixed order and stores the chosen party and account ids before it looks for a
' duplicate reference.
Imports App.Forms
Imports Localization

Namespace DataEntry
Partial Public Class LedgerForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents TxtTDSRt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label100 As Label
    Friend WithEvents TxtTDS As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents btnULed1 As Button
    Friend WithEvents chkGSTTakenasCredit As CheckBox
    Friend WithEvents Label10 As Label
    Friend WithEvents txtAddLess As mySWTOOL.melraRel.myTextbox1.MyTextbox

    ''' <summary>
    ''' These are public, so a caller can preset the party and account ids before the form loads.
    ''' LoadForm passes them to the helpers for a new single record, and ValidateEntry overwrites
    ''' them with the user's choices.
    ''' </summary>
    Public OffsetY As Integer
    Public OffsetZ As Integer


    ''' <summary>
    ''' Level 201 returns to VoucherEntry and Level 202 to CashWithdrawal. Any other level reopens
    ''' the voucher list and focuses the ledger button when LegacyValue is CreditMode, or the
    ''' voucher combo otherwise.
    ''' </summary>
    Private Sub HandleFormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' A failed close is ignored so that the navigation below still runs.
            _dataHelper.Close(_dataHelper)
        Catch

        End Try
        If Level = 201 Then
            App.Forms2.MainForm.VoucherEntry.Show()
        ElseIf Level = 202 Then
            App.Forms2.MainForm.CashWithdrawal.Show()
        Else
            App.Forms2.MainForm.VoucherList.pnlVouchers.Visible = True
            App.Forms2.MainForm.VoucherList.lstVouchers.ShowDropDown()
            If LegacyValue = CreditMode Then
                App.Forms2.MainForm.VoucherList.btnLedger.Select()
            Else
                App.Forms2.MainForm.VoucherList.cmbVoucher.Select()
            End If
        End If
    End Sub
    ''' <summary>
    ''' F3 and F4 act only when the grid has at least one row and the matching button is enabled. F4
    ''' is skipped when Alt is held, so Alt+F4 falls through to the Escape branch. F8 and F9 depend
    ''' on btnPrint being enabled, even though they click OK and Close.
    ''' </summary>
    Private Sub HandleKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.F2 And btnNew.Enabled = True Then
            BeginNewRecord(sender, e)

        ElseIf e.KeyCode = Keys.F3 Then
            If dgvEntries.Rows.Count > 0 And btnEdit.Enabled Then
                BeginEditRecord(sender, e)
            End If
        ElseIf e.KeyCode = Keys.F4 And Not e.Alt Then
            If dgvEntries.Rows.Count > 0 And btnDelete.Enabled Then
                DeleteRecord(sender, e)
            End If

        ElseIf e.KeyCode = Keys.F8 Then
            If btnPrint.Enabled Then
                btnOk.PerformClick()
            End If
        ElseIf e.KeyCode = Keys.F9 Then

            If btnPrint.Enabled Then
                btnClose.PerformClick()
            End If
        ElseIf e.KeyCode = Keys.F10 Then
            ' F10 saves only while the entry panel is visible; otherwise it behaves like Escape.
            If pnlEntry.Visible Then

                SaveButtonClick(sender, e)
            Else

                HandleEscapeAction(sender, e)
            End If
        ElseIf e.KeyCode = Keys.Escape Or (e.Alt = True And e.KeyCode = Keys.F4) Then
            ' The key is marked handled before HandleEscapeAction decides whether to step back a
            ' view or close the form.
            e.Handled = True
            HandleEscapeAction(sender, e)
        ElseIf (e.Control = True And e.KeyCode = Keys.R) And (pnlEntry.Visible = True) And btnSaveEntry.Enabled = True Then
            btnSaveEntry.Focus()
        ElseIf (e.Control = True And e.KeyCode = Keys.R) And pnlList.Visible = True And btnList.Enabled = True Then
            btnList.Focus()
        End If

    End Sub

    Private Sub LoadForm(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            ' Opening errors are ignored, so loading carries on even without a connection.
            _dataHelper.connectionString = New OleDb.OleDbConnection(StringTable.GetString1037() & DataHelpers.DataFolder & StringTable.ConnectionJoinText() & StatusFiles.TitleText & StringTable.ConnectionSuffixText())
            _dataHelper.connectionString.Open()
        Catch

        End Try
        DataHelpers.FillComboBox(_dataHelper.connectionString, StringTable.LedgerListQuery(), cmbLedger, False)
        hlpCompany.DbSourcePath = DataHelpers.CurrentPath
        hlpCompany.DbCondition = StringTable.StringAt7195() & BalanceTools.Choice40
        hlpCompany.DbFieldNames = {StringTable.NameField(), StringTable.IdField()}
        ' Widths are scaled by ScaleFactor, and the id column gets width 1 so it stays in the grid
        ' but cannot be seen. For example, a ScaleFactor of 1.25 gives 350 × 1.25 = 437.5, which
        ' CInt rounds to 438.
        hlpCompany.DbFieldWidth = {CInt(350 * DataHelpers.ScaleFactor), 1}
        hlpCompany.DbGridHeadText = {StringTable.GetString5881(), StringTable.IdHeader()}
        Try

            If ImportModule.RecordValues(CInt(ImportModule.FormatKey)) = StringTable.GetString1018() Then
                dgvEntries.Columns(StringTable.CachedString733()).DefaultCellStyle.Format = StringTable.GetString1019()
            End If
        Catch
        End Try
        Try

            DataHelpers.FillComboBox(DataHelpers.Accessor.connectionString, StringTable.LedgerListQuery(), cmbLedger, False)
            ' After the second fill, a blank item is placed at index 0 as the first choice.
            cmbLedger.Items.Insert(0, StringTable.EmptyText())
        Catch
        End Try

        Try
            hlpParty.DbFieldWidth(0) = CInt(310 * DataHelpers.ScaleFactor)
            hlpParty.DbFieldWidth(3) = 1
            hlpParty.DbFieldWidth(4) = 1
            hlpAccount.DbFieldWidth(0) = CInt(250 * DataHelpers.ScaleFactor)
            hlpAccount.DbFieldWidth(1) = CInt(80 * DataHelpers.ScaleFactor)
            hlpAccount.DbFieldWidth(2) = CInt(100 * DataHelpers.ScaleFactor)
            hlpAccount.DbFieldWidth(3) = CInt(100 * DataHelpers.ScaleFactor)

            ' The form stays hidden while it is arranged and configured. MyBase.Show at the end of
            ' this block shows it again, so an exception in between leaves it hidden and only
            ' shows the message.
            Me.Hide()
            Call DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)
            ' The current title is copied to the voucher list before lblTitle is replaced below.
            App.Forms2.MainForm.VoucherList.lblCompany.Text = lblTitle.Text
            If LegacyValue = CreditMode Then
                lblTitle.Text = StringTable.StringAt20513()
            Else
                lblTitle.Text = StringTable.StringAt20550()
                lblReference.Text = StringTable.StringAt20551()
                colReference.HeaderText = StringTable.StringAt20551()
            End If

            pnlSearch.Visible = True
            _currentDocNo = StringTable.CachedStringAt19016() & CStr(LegacyValue)
            btnPrint.DbSourceFile = DataHelpers.CurrentPath & StringTable.GetString1020()
            hlpParty.DbSourcePath = DataHelpers.CurrentPath
            ' The party and lookup helpers filter with Choice43 in DebitMode and with Choice31
            ' otherwise.
            hlpParty.DbCondition = StringTable.StringAt7195() & IIf(LegacyValue = DebitMode, BalanceTools.Choice43, BalanceTools.Choice31)
            hlpAccount.DbSourcePath = DataHelpers.CurrentPath
            hlpAccount.DbCondition = StringTable.GetString14756() & BalanceTools.Choice31
            hlpVoucher.DbSourcePath = DataHelpers.CurrentPath
            ' Field names, widths and header texts must stay aligned by index, with seven entries
            ' each. The type and id columns are given width 1.
            hlpVoucher.DbFieldNames = {StringTable.NameField(), StringTable.DateField(), StringTable.GetString972(), StringTable.RefField(), StringTable.AmountField(), StringTable.TypeField(), StringTable.IdField()}
            hlpVoucher.DbFieldWidth = {CInt(150 * DataHelpers.ScaleFactor), CInt(80 * DataHelpers.ScaleFactor), CInt(60 * DataHelpers.ScaleFactor), CInt(80 * DataHelpers.ScaleFactor), CInt(100 * DataHelpers.ScaleFactor), 1, 1}
            hlpVoucher.DbGridHeadText = {StringTable.StringAt7197(), StringTable.CachedString528(), StringTable.StringAt7198(), StringTable.RefHeader(), StringTable.AmountHeader(), StringTable.GetString1035(), StringTable.IdField()}
            hlpLookup.DbSourcePath = DataHelpers.CurrentPath
            hlpLookup.DbCondition = StringTable.StringAt7195() & IIf(LegacyValue = DebitMode, BalanceTools.Choice43, BalanceTools.Choice31)

            btnPrint.DbPassword = StatusFiles.TitleText

            ' Group helpers and the group and subgroup combos are set up only when this setting
            ' matches.
            If ImportModule.RecordValues(CInt(ImportModule.GroupKey)) = StringTable.GetString1018() Then

                hlpGroup.DbSourcePath = DataHelpers.CurrentPath
                hlpGroup.DbCondition = StringTable.GetString1040() & BalanceTools.Choice27

                Call DataHelpers.LoadComboItems(cmbGroup, CInt(DataHelpers.GroupListId))
                Call DataHelpers.LoadComboItems(cmbSubGroup, CInt(DataHelpers.SubGroupListId))

            End If

            ' A positive OffsetX opens a single record. The record id is looked up from Code and
            ' OffsetX, and date, reverse, party and account are locked. An id of 0 starts a new
            ' record prefilled from the caller's Amount, Caption, Reference, OffsetY and OffsetZ;
            ' any other id opens that record for editing.
            If OffsetX > 0 Then
                hlpAccount.DbCondition += StringTable.GetString8638() & BalanceTools.Choice28

                _currentRecordId = CInt(DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt20552() & Code & StringTable.StringAt20553() & OffsetX, True))
                txtDate.Enabled = False
                chkReverse.Enabled = False
                ' Reverse is forced off when Code equals the credit mode text; otherwise its
                ' current state is kept.
                chkReverse.Checked = IIf(Code = StringTable.CreditModeText(), False, chkReverse.Checked)
                hlpParty.Enabled = False
                hlpAccount.Enabled = False
                If _currentRecordId = 0 Then
                    BeginNewRecord(sender, e)
                    cmbType.SelectedIndex = 1
                    txtAmount.Text = Amount
                    txtDate.Text = Caption

                    txtReference.Text = Reference

                    hlpParty.SetHelpValue(OffsetY)
                    hlpAccount.SetHelpValue(OffsetZ)

                    LoadDetails()
                Else
                    BeginEditRecord(sender, e)
                    txtAmount.Focus()
                End If
            Else
                ' In list mode, the account filter takes both Choice27 and Choice28 and all rows
                ' are loaded.
                ScreenScaler.ScaleGridColumns(dgvEntries, -1)
                hlpAccount.DbCondition += StringTable.GetString8638() & BalanceTools.Choice27 & StringTable.GetString8638() & BalanceTools.Choice28
                LoadRows()
            End If
            MyBase.Show()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information, Err.Source)
        End Try

    End Sub

    ''' <summary>
    ''' Hides both the list and entry panels and shows search and print, with focus on the grid.
    ''' </summary>
    Private Sub ShowSearchMode()
        pnlList.Visible = False
        pnlEntry.Enabled = True
        btnBack.Visible = False
        pnlSearch.Visible = True
        btnPrint.Visible = True
        pnlEntry.Visible = False
        dgvEntries.Focus()

    End Sub

    ''' <summary>
    ''' The order is: list view refreshes the lists, and entry view returns to search only when
    ''' Level is 0. Any other state closes the form, which runs the return navigation in
    ''' HandleFormClosing.
    ''' </summary>
    Private Sub HandleEscapeAction(sender As Object, e As EventArgs)
        If pnlList.Visible Then
            OnRefreshLists(sender, e)
        ElseIf pnlEntry.Visible And Level = 0 Then
            ShowSearchMode()


        Else
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Each failed check shows a message, focuses the offending control and leaves through Exit
    ''' Function, which returns the default False.
    ''' </summary>
    Private Function ValidateEntry() As Boolean
        Dim Stpk As Boolean = False

        If txtDate.IsBlankDate(StringTable.EmptyText(), False) Then
            MsgBox(StringTable.StringAt20019(), MsgBoxStyle.Information, StringTable.GetString1067())
            txtDate.Focus()
            Exit Function

        End If
        If txtReference.Text.Trim = StringTable.EmptyText() Then
            MsgBox(StringTable.StringAt20020(), MsgBoxStyle.Critical)
            txtReference.Focus()
            Exit Function

        End If
        If hlpParty.Text.Trim = StringTable.EmptyText() Then
            MsgBox(StringTable.StringAt20554(), MsgBoxStyle.Information, StringTable.GetString1067())
            hlpParty.Focus()
            Exit Function

        End If
        If hlpAccount.Text.Trim = StringTable.EmptyText() Then
            MsgBox(StringTable.GetString1066(), MsgBoxStyle.Information, StringTable.GetString1067())
            hlpAccount.Focus()
            Exit Function

        End If
        If txtValue.Value() = 0 Then
            MsgBox(StringTable.StringAt20555(), MsgBoxStyle.Information, StringTable.GetString1067())
            txtValue.Focus()
            Exit Function

        End If
        ' TDS larger than gross is rejected only for modes 1 to 3. Modes 1 and 3 share one message
        ' prefix, and mode 2 uses another.
        If txtGross.Value() < TxtTDS.Value() And (cmbTdsMode.SelectedIndex = 1 Or cmbTdsMode.SelectedIndex = 2 Or cmbTdsMode.SelectedIndex = 3) Then
            MsgBox(IIf(cmbTdsMode.SelectedIndex = 1 Or cmbTdsMode.SelectedIndex = 3, StringTable.GetString849(), StringTable.GetString5076()) & StringTable.StringAt20556(), MsgBoxStyle.Information, StringTable.GetString1067())
            TxtTDS.Focus()
            Exit Function

        End If

        ' Below 2017 no date range check is made. For RunCounter 2018, + binds tighter than &, so
        ' the range runs from GetString1070 followed by 2018 to GetString1071 followed by 2019.
        If DataHelpers.RunCounter = 2017 Then

            If Not DateHelper.IsDateInRange(txtDate.Text, StringTable.StringAt7317() & DataHelpers.RunCounter, StringTable.GetString1071() & DataHelpers.RunCounter + 1) Then
                txtDate.Focus()
                Exit Function
            End If

        ElseIf DataHelpers.RunCounter > 2017 Then

            If Not DateHelper.IsDateInRange(txtDate.Text, StringTable.GetString1070() & DataHelpers.RunCounter, StringTable.GetString1071() & DataHelpers.RunCounter + 1) Then
                txtDate.Focus()

                Exit Function

            End If


        End If
        ' The id is read from the last HelpValues element and Mode from the second-to-last, so the
        ' helpers' field order must keep these at the end.
        OffsetY = CInt(hlpParty.HelpValues(hlpParty.HelpValues.Length - 1))
        OffsetZ = CInt(hlpAccount.HelpValues(hlpAccount.HelpValues.Length - 1))
        Mode = CInt(hlpAccount.HelpValues(hlpAccount.HelpValues.Length - 2))

        ' Single quotes in the reference are doubled so it fits in a quoted SQL literal. While
        ' _isBusy, the current record id is appended to the condition. A result above 0 marks the
        ' reference as already used.
        Stpk = IIf(DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt20557() & LegacyValue & StringTable.StringAt20024() _
                    & Replace(txtReference.Text.Trim, "'", "''") & StringTable.GetString1059() & IIf(_isBusy, StringTable.StringAt7324() & _currentRecordId, StringTable.EmptyText()), True) > 0, False, True)
        If Not Stpk Then
            ' On a duplicate, Yes accepts the entry anyway, while No refocuses the reference and
            ' returns False.
            If MsgBox(StringTable.StringAt20558() _
                   & txtReference.Text.Trim & StringTable.StringAt20559(), MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                txtReference.Focus()
            Else
                Stpk = True
            End If

        End If

        Return Stpk
    End Function
End Class
End Namespace
