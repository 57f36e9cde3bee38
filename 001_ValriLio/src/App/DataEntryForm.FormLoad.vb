' Prepares the data entry form when it loads by turning stored configuration values and the
' current mode into which labels, text boxes, grid columns and buttons are shown, what captions
' they carry and how each lookup help box queries its data. Most choices read an
' ImportModule.RecordValues entry and compare it with StringTable.GetString1018, while
' CurrentMode, DateFilterMode, HideDetails and the HighlightEmpty flags switch whole groups of
' settings at once. The form is hidden first and shown again only after InitializeForm, the query
' strings, the help boxes and the first grid refresh are in place. Several grids are reached
' through Get/Set pairs: each is read into a local, scaled by ScreenScaler and written back. Order
' matters throughout, because later blocks override visibility set by earlier ones; for example,
' the extra fields block near the end decides the final state of GetLabel193 and its text boxes.
Imports System.Data.SqlClient
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Runtime.InteropServices.Marshal
Imports System.ComponentModel
Imports System.Data.OleDb
Imports App.Forms
Imports DataEntry
Imports Localization

Namespace App
Partial Public Class DataEntryForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on the form's Load event. Almost all of the setup sits inside one Try. An exception at
    ''' any step shows a message box and skips every step after the failing one, including the call
    ''' to Me.Show. GetConfirmButton2 is enabled after the Try, so that step runs on both outcomes.
    ''' </summary>
    Private Sub PopulateReportView(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Scratch variable reused for every Get/Set grid pair below. The grid is read into it,
        ' passed to ScreenScaler.ScaleGridColumns and stored back through the matching setter.
        Dim grid As DataGridView

        ' Hidden at the start. It is made visible only near the end, once _viewMode, _isDirty and
        ' DataHelpers.RunCounter have been checked together.
        GetEnabledCheckBox.Visible = False
        CostTypeCombo.Items.Add(StringTable.StringAt7181)

        ' The same format string GetString1019 goes onto three DataGrid1 columns only when the
        ' number format flag equals GetString1018. If a named column or the record entry cannot be
        ' read, the empty Catch leaves the existing formats in place and setup continues.
        Try
            If ImportModule.RecordValues(ImportModule.NumberFormatFlag) = StringTable.GetString1018 Then
                Me.DataGrid1.Columns(StringTable.CachedString733).DefaultCellStyle.Format = StringTable.GetString1019
                Me.DataGrid1.Columns(StringTable.StringAt6446).DefaultCellStyle.Format = StringTable.GetString1019
                Me.DataGrid1.Columns(StringTable.StringAt6448).DefaultCellStyle.Format = StringTable.GetString1019
            End If
        Catch
        End Try

        ' Applies only in ModeSummary with the target setting equal to GetString1018. The second
        ' items grid is rescaled, GetStylishButton2 is shown and the reference text box is locked.
        ' VB's And evaluates both sides, so TargetObject is read even when the mode differs.
        If DataHelpers.TargetObject(DataHelpers.TargetKey) = StringTable.GetString1018 And CurrentMode = ModeSummary Then
            grid = GetItemsGrid2
            ScreenScaler.ScaleGridColumns(grid, -1)
            SetItemsGrid2(grid)
            GetStylishButton2.Visible = True
            GetReferenceTextbox.Enabled = False
        End If

        ' GetCancelButton2 is hidden when _isDirty or HideDetails is set, or the mode is
        ' AdminRole, CategoryTransfer or CategoryExpense. It is shown in every other case, so both
        ' branches always assign it explicitly.
        If _isDirty Or HideDetails Or CurrentMode = AdminRole Or CurrentMode = CategoryTransfer Or CurrentMode = CategoryExpense Then
            GetCancelButton2.Visible = False
        Else
            GetCancelButton2.Visible = True
        End If

        ' Hiding the form first keeps the layout changes below from appearing step by step.
        ' Me.Show near the end of the successful path makes the form visible again.
        Try
            Me.Hide()
            DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)

            Dim qSubHead As String
            Dim combo As ComboBox

            ' Captures GetListPanel2's width here, before any of the later layout steps in this
            ' method run.
            Me._savedGridWidth = GetListPanel2.Width
            ' The print button is shown only when DataHelpers.RunCounter exceeds 2017: a value of
            ' 2018 shows it and 2017 hides it. The HighlightEmptyFourth block right after can hide
            ' it again.
            GetPrintButton.Visible = IIf(DataHelpers.RunCounter > 2017, True, False)
            ' With HighlightEmptyFourth, the header panel and its three entry caption controls
            ' appear, the print button and StylishButton3 are hidden, and ConfigureGridColumns
            ' runs before the remaining configuration is applied.
            If HighlightEmptyFourth Then
                GetHeaderPanel2.Visible = True
                EntryHeaderLabel.Visible = True
                EntryHeaderTextbox.Visible = True
                EntryHeaderCaption.Visible = True
                GetPrintButton.Visible = False
                Me.StylishButton3.Visible = False
                ConfigureGridColumns()
            End If

            ' Both check boxes are hidden here. Only the ModeSummary branch of the Select Case
            ' further down shows GetCheckBox3 again.
            GetCheckBox3.Visible = False
            GetCheckBox4.Visible = False

            ' Each flag becomes True only when its record value equals GetString1018; any other
            ' value, including an empty one, gives False. In filtered views _columnsReordered
            ' decides whether the DisplayIndex chain for GetColumn37 to GetColumn41 and
            ' GetColumn04 runs inside the DateFilterMode block or after it.
            _columnsReordered = IIf(ImportModule.RecordValues(ImportModule.ColumnOrderFlag) = StringTable.GetString1018, True, False)
            Me._discountByAmount = IIf(ImportModule.RecordValues(ImportModule.DiscountModeFlag) = StringTable.GetString1018, True, False)

            ' When discounts are by amount, Label18 takes its caption from the record. Textbox10
            ' and RateTextbox are hidden, and GetTextBox142 and GetTextBox132 are shown in their
            ' place.
            If _discountByAmount Then
                Me.Label18.Text = ImportModule.RecordValues(ImportModule.DiscountCaption)
                Textbox10.Visible = False
                RateTextbox.Visible = False
                GetTextBox142.Visible = True
                GetTextBox132.Visible = True
            End If

            ' Under HighlightEmptyThird, each custom field's label and text box appear only when
            ' its caption differs from StringTable.EmptyText, so an unset caption hides the pair.
            ' Caption 11 is checked for any CustomFieldMode. Captions 1 to 10 are checked only
            ' when the mode is above 0.
            If HighlightEmptyThird Then
                ExtraCaptionLabel11.Visible = IIf(ImportModule.RecordValues(ImportModule.CustomCaption11) <> StringTable.EmptyText, True, False)
                ExtraCaptionTextbox11.Visible = IIf(ImportModule.RecordValues(ImportModule.CustomCaption11) <> StringTable.EmptyText, True, False)

                ' CustomFieldMode is compared as a number, so the record value is converted
                ' implicitly. A value that cannot be converted throws into the outer Catch, which
                ' shows a message and ends the setup.
                If ImportModule.RecordValues(ImportModule.CustomFieldMode) > 0 Then
                    GetLabel18.Visible = IIf(ImportModule.RecordValues(ImportModule.CustomCaption1) <> StringTable.EmptyText, True, False)
                    GetTextBox15.Visible = IIf(ImportModule.RecordValues(ImportModule.CustomCaption1) <> StringTable.EmptyText, True, False)

                    GetLabel20.Visible = IIf(ImportModule.RecordValues(ImportModule.CustomCaption2) <> StringTable.EmptyText, True, False)
                    GetTextBox2.Visible = IIf(ImportModule.RecordValues(ImportModule.CustomCaption2) <> StringTable.EmptyText, True, False)

                    GetLabel2.Visible = IIf(ImportModule.RecordValues(ImportModule.CustomCaption3) <> StringTable.EmptyText, True, False)
                    GetTextBox1.Visible = IIf(ImportModule.RecordValues(ImportModule.CustomCaption3) <> StringTable.EmptyText, True, False)

                    GetLabel25.Visible = IIf(ImportModule.RecordValues(ImportModule.CustomCaption4) <> StringTable.EmptyText, True, False)
                    GetTextBox21.Visible = IIf(ImportModule.RecordValues(ImportModule.CustomCaption4) <> StringTable.EmptyText, True, False)

                    GetLabel3.Visible = IIf(ImportModule.RecordValues(ImportModule.CustomCaption5) <> StringTable.EmptyText, True, False)
                    GetTextBox3.Visible = IIf(ImportModule.RecordValues(ImportModule.CustomCaption5) <> StringTable.EmptyText, True, False)

                    GetLabel24.Visible = IIf(ImportModule.RecordValues(ImportModule.CustomCaption6) <> StringTable.EmptyText, True, False)
                    GetTextBox20.Visible = IIf(ImportModule.RecordValues(ImportModule.CustomCaption6) <> StringTable.EmptyText, True, False)

                    GetLabel23.Visible = IIf(ImportModule.RecordValues(ImportModule.CustomCaption7) <> StringTable.EmptyText, True, False)
                    GetTextBox19.Visible = IIf(ImportModule.RecordValues(ImportModule.CustomCaption7) <> StringTable.EmptyText, True, False)

                    GetLabel22.Visible = IIf(ImportModule.RecordValues(ImportModule.CustomCaption8) <> StringTable.EmptyText, True, False)
                    GetTextBox18.Visible = IIf(ImportModule.RecordValues(ImportModule.CustomCaption8) <> StringTable.EmptyText, True, False)

                    GetLabel21.Visible = IIf(ImportModule.RecordValues(ImportModule.CustomCaption9) <> StringTable.EmptyText, True, False)
                    GetTextBox17.Visible = IIf(ImportModule.RecordValues(ImportModule.CustomCaption9) <> StringTable.EmptyText, True, False)

                    GetLabel19.Visible = IIf(ImportModule.RecordValues(ImportModule.CustomCaption10) <> StringTable.EmptyText, True, False)
                    GetTextBox16.Visible = IIf(ImportModule.RecordValues(ImportModule.CustomCaption10) <> StringTable.EmptyText, True, False)

                    ' Captions are copied even for pairs hidden just above. An empty caption
                    ' therefore leaves an empty label that is also invisible.
                    GetLabel18.Text = ImportModule.RecordValues(ImportModule.CustomCaption1)
                    GetLabel20.Text = ImportModule.RecordValues(ImportModule.CustomCaption2)
                    GetLabel2.Text = ImportModule.RecordValues(ImportModule.CustomCaption3)
                    GetLabel25.Text = ImportModule.RecordValues(ImportModule.CustomCaption4)
                    GetLabel3.Text = ImportModule.RecordValues(ImportModule.CustomCaption5)
                    GetLabel24.Text = ImportModule.RecordValues(ImportModule.CustomCaption6)
                    GetLabel23.Text = ImportModule.RecordValues(ImportModule.CustomCaption7)
                    GetLabel22.Text = ImportModule.RecordValues(ImportModule.CustomCaption8)
                    GetLabel21.Text = ImportModule.RecordValues(ImportModule.CustomCaption9)
                    GetLabel19.Text = ImportModule.RecordValues(ImportModule.CustomCaption10)
                    ExtraCaptionLabel11.Text = ImportModule.RecordValues(ImportModule.CustomCaption11)

                    ' ExtraCaptionA and ExtraCaptionB drive the title and status labels here. They
                    ' are read again near the end for GetAmountLabel3 and GetSearchLabel, where
                    ' the values are trimmed before the emptiness test.
                    GetTitleLabel3.Text = ImportModule.RecordValues(ImportModule.ExtraCaptionA)
                    GetTitleLabel3.Visible = IIf(ImportModule.RecordValues(ImportModule.ExtraCaptionA) <> StringTable.EmptyText, True, False)

                    GetStatusLabel4.Text = ImportModule.RecordValues(ImportModule.ExtraCaptionB)
                    GetStatusLabel4.Visible = IIf(ImportModule.RecordValues(ImportModule.ExtraCaptionB) <> StringTable.EmptyText, True, False)

                    ' Modes 2 and 3 give NotesLabel the ninth caption, set two decimal places on
                    ' NotesTextbox and GetTextBox17, and hide GetLabel252 and GetRemarksBox. The
                    ' pay/refund block below tests the same condition, so it does not make that
                    ' pair visible again.
                    If ImportModule.RecordValues(ImportModule.CustomFieldMode) = 2 Or ImportModule.RecordValues(ImportModule.CustomFieldMode) = 3 Then
                        NotesLabel.Text = ImportModule.RecordValues(ImportModule.CustomCaption9)
                        NotesTextbox.DecimalsPlaces = 2
                        GetTextBox17.DecimalsPlaces = 2
                        NotesLabel.Visible = True
                        NotesTextbox.Visible = True
                        GetLabel252.Visible = False
                        GetRemarksBox.Visible = False

                        AccountNoLabel.Visible = True
                        AccountNoTextbox.Visible = True
                    End If
                End If
            End If

            ' qSubHead starts at the default value. If SubHeadFlag cannot be read, every sub head
            ' caption below still gets text. With the flag set, the text becomes StringAt7182.
            qSubHead = StringTable.DefaultSubHead
            Try
                qSubHead = IIf(ImportModule.RecordValues(ImportModule.SubHeadFlag) = StringTable.GetString1018, StringTable.StringAt7182, StringTable.DefaultSubHead)
            Catch
            End Try
            ' IsEditMode follows the same rule as the other flags: True only when the stored value
            ' equals GetString1018.
            Me.IsEditMode = IIf(ImportModule.RecordValues(ImportModule.EditModeFlag) = StringTable.GetString1018, True, False)

            ' The advance controls are hidden and AdvanceButton is disabled in two cases. The
            ' first is ModeSummary with the stored setting equal to AltFlagText or GetString1018.
            ' The second is HighlightEmptySecond, in any mode. The parentheses tie the mode test
            ' only to the setting test.
            If (((DataHelpers.SettingsStore(DataHelpers.SettingKey) = StringTable.AltFlagText) Or (DataHelpers.SettingsStore(DataHelpers.SettingKey) = StringTable.GetString1018)) And CurrentMode = ModeSummary) Or HighlightEmptySecond Then
                AdvanceLabel.Visible = False
                AdvanceCombo.Visible = False
                AdvanceTextbox.Visible = False
                AdvanceButton.Enabled = False
                GetTextColumn17.Visible = False
            End If

            ' One sub head text feeds four labels and three column headers. The two total columns
            ' append StringAt7183 to the same text.
            SubHeadLabel1.Text = qSubHead
            SubHeadLabel2.Text = qSubHead
            GetLabel02.Text = qSubHead
            SubHeadLabel4.Text = qSubHead

            SubHeadColumn1.HeaderText = qSubHead
            SubHeadColumn2.HeaderText = qSubHead

            SubHeadTotalColumn1.HeaderText = qSubHead + StringTable.StringAt7183
            SubHeadTotalColumn2.HeaderText = qSubHead + StringTable.StringAt7183
            GetColumn11.HeaderText = qSubHead


            ' _isReady is reset before the Try. If a record lookup fails, it stays False and the
            ' five warning, error and info controls keep their previous visibility.
            Me._isReady = False

            Try
                ' True in AdminRole with ApprovalFlagA set, or in ModeSummary with ApprovalFlagB
                ' set; in both cases HighlightEmptyFourth must be off. Any other mode gives False
                ' and hides all five controls.
                Me._isReady = IIf((CurrentMode = AdminRole And ImportModule.RecordValues(ImportModule.ApprovalFlagA) = StringTable.GetString1018 And Not HighlightEmptyFourth) Or
                             (CurrentMode = ModeSummary And ImportModule.RecordValues(ImportModule.ApprovalFlagB) = StringTable.GetString1018 And Not HighlightEmptyFourth), True, False)
                GetWarningTextbox.Visible = Me._isReady
                GetErrorTextbox2.Visible = Me._isReady
                GetInfoTextbox.Visible = Me._isReady
                GetInfoLabel.Visible = Me._isReady
                GetErrorLabel2.Visible = Me._isReady

            Catch

            End Try

            ' The project caption falls back to CachedText6067 when the record value is blank
            ' after trimming. The date and reference captions replace their label text only when
            ' the value is non-empty; otherwise the label keeps the text it already had.
            Try
                Me.Label17.Text = ImportModule.RecordValues(ImportModule.ProjectCaption)


                If Me.Label17.Text.Trim = StringTable.EmptyText Then Me.Label17.Text = StringTable.CachedText6067


                If ImportModule.RecordValues(ImportModule.DateCaption) <> StringTable.EmptyText Then GetLabel10.Text = ImportModule.RecordValues(ImportModule.DateCaption)
                If ImportModule.RecordValues(ImportModule.ReferenceCaption) <> StringTable.EmptyText Then ReferenceCaptionLabel.Text = ImportModule.RecordValues(ImportModule.ReferenceCaption)

                ' With pay/refund on, both captions are copied and each box is enabled by its own
                ' flag. Pay visibility is not set for custom-field modes 2 and 3 under
                ' HighlightEmptyThird, because that branch already hid the pair. Refund visibility
                ' always follows wRefundYes.
                If ImportModule.RecordValues(ImportModule.PayRefundFlag) = StringTable.GetString1018 Then
                    GetLabel252.Text = ImportModule.RecordValues(ImportModule.PayCaption)
                    GetLabel242.Text = ImportModule.RecordValues(ImportModule.RefundCaption)

                    Dim wPayYes As Boolean
                    Dim wRefundYes As Boolean
                    wPayYes = IIf(ImportModule.RecordValues(ImportModule.PayEnabledFlag) = StringTable.GetString1018, True, False)
                    wRefundYes = IIf(ImportModule.RecordValues(ImportModule.RefundEnabledFlag) = StringTable.GetString1018, True, False)
                    GetRemarksBox.Enabled = wPayYes
                    GetTextBox09.Enabled = wRefundYes


                    If HighlightEmptyThird And (ImportModule.RecordValues(ImportModule.CustomFieldMode) = 2 Or ImportModule.RecordValues(ImportModule.CustomFieldMode) = 3) Then
                    Else
                        GetLabel252.Visible = wPayYes
                        GetRemarksBox.Visible = wPayYes
                    End If

                    GetLabel242.Visible = wRefundYes
                    GetTextBox09.Visible = wRefundYes

                    ' A numeric flag switches the box to AllowNumeric and takes its decimal places
                    ' from the record. For refunds that are not numeric, RefundAltFlag brings
                    ' RefundAltBox to the front and hides GetTextBox09, overriding the visibility
                    ' set just above.
                    If ImportModule.RecordValues(ImportModule.PayNumericFlag) = StringTable.GetString1018 Then
                        GetRemarksBox.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AllowNumeric
                        GetRemarksBox.DecimalsPlaces = ImportModule.RecordValues(ImportModule.PayDecimals)
                    End If
                    If ImportModule.RecordValues(ImportModule.RefundNumericFlag) = StringTable.GetString1018 Then
                        GetTextBox09.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AllowNumeric
                        GetTextBox09.DecimalsPlaces = ImportModule.RecordValues(ImportModule.RefundDecimals)
                    ElseIf ImportModule.RecordValues(ImportModule.RefundAltFlag) = StringTable.GetString1018 Then
                        RefundAltBox.Visible = True
                        RefundAltBox.BringToFront()
                        GetTextBox09.Visible = False
                    End If
                End If
            Catch
            End Try

            ' In ModeSummary with the help list flag set, GetHelpBox is pointed at the current
            ' data path with a condition built from GetString1040 and BalanceTools.Choice27. Both
            ' combos are filled from DataHelpers lists through their Get/Set pairs.
            If (ImportModule.RecordValues(ImportModule.HelpListFlag) = StringTable.GetString1018 And CurrentMode = ModeSummary) Then
                GetHelpBox.DbSourcePath = DataHelpers.CurrentPath
                GetHelpBox.DbCondition = StringTable.GetString1040 & BalanceTools.Choice27
                combo = GetComboBox1
                DataHelpers.LoadComboList(combo, DataHelpers.PrimaryListId)
                SetComboBox1(combo)
                combo = GetComboBox2
                DataHelpers.LoadComboList(combo, DataHelpers.SecondaryListId)
                SetComboBox2(combo)
            End If

            ' The dispatch flag counts only while HideDetails is off. In that case three labels
            ' get the project and dispatch captions and GetButton03 is shown while GetButton012 is
            ' hidden. Otherwise GetButton03 is hidden and GetButton012 is left as it was.
            If Not HideDetails And ImportModule.RecordValues(ImportModule.DispatchFlag) = StringTable.GetString1018 Then
                GetLabel163.Text = ImportModule.RecordValues(ImportModule.ProjectCaption)
                GetLabel153.Text = ImportModule.RecordValues(ImportModule.DispatchCaption) & StringTable.StringAt7184
                GetLabel143.Text = ImportModule.RecordValues(ImportModule.DispatchCaption)
                GetButton03.Visible = True
                GetButton012.Visible = False
            Else
                GetButton03.Visible = False
            End If

            ' GetLabel93 and GetTextBox42 are hidden on each load. They are shown only for voucher
            ' types 16, 17 or 38, and only when HideDetails, HighlightEmptySecond,
            ' HighlightEmptyThird and the dispatch flag are all off. For example, type 17 with
            ' dispatch on keeps them hidden.
            GetLabel93.Visible = False
            GetTextBox42.Visible = False

            If Not HideDetails And Not HighlightEmptySecond And Not HighlightEmptyThird And ImportModule.RecordValues(ImportModule.DispatchFlag) <> StringTable.GetString1018 Then
                If (ImportModule.RecordValues(ImportModule.VoucherType) = 16 Or ImportModule.RecordValues(ImportModule.VoucherType) = 17 Or ImportModule.RecordValues(ImportModule.VoucherType) = 38) Then
                    GetLabel93.Visible = True
                    GetTextBox42.Visible = True
                End If
            End If


            ' The lookup section runs when the lookup flag is set in AdminRole or ModeSummary.
            ' GetGridView1 is rescaled, GetButton2 is shown and GetHelpBox12 is configured from
            ' the lookup captions.
            GetButton2.Visible = False
            If ImportModule.RecordValues(ImportModule.LookupFlag) = StringTable.GetString1018 And (CurrentMode = AdminRole Or CurrentMode = ModeSummary) Then
                grid = GetGridView1
                ScreenScaler.ScaleGridColumns(grid, -1)
                SetGridView1(grid)
                GetButton2.Visible = True

                GetHelpBox12.DbSourcePath = DataHelpers.CurrentPath
                GetHelpBox12.DbCondition = StringTable.StringAt7185

                GetLabel134.Text = ImportModule.RecordValues(ImportModule.ProjectCaption)
                If GetLabel134.Text.Trim = StringTable.EmptyText Then GetLabel134.Text = StringTable.CachedText6067

                GetLabel112.Text = ImportModule.RecordValues(ImportModule.LookupCodeCaption)


                LookupNameColumn.HeaderText = ImportModule.RecordValues(ImportModule.ProjectCaption)
                LookupCodeColumn.HeaderText = ImportModule.RecordValues(ImportModule.LookupCodeCaption)

                ' For each of the five lookup captions, an empty value hides its label, text box
                ' and grid column. A non-empty caption leaves those controls as they were; it does
                ' not force them visible.
                If ImportModule.RecordValues(ImportModule.LookupCaption1) = StringTable.EmptyText Then GetLabel144.Visible = False
                If ImportModule.RecordValues(ImportModule.LookupCaption1) = StringTable.EmptyText Then GetTextBox112.Visible = False
                If ImportModule.RecordValues(ImportModule.LookupCaption1) = StringTable.EmptyText Then LookupColumn1.Visible = False

                If ImportModule.RecordValues(ImportModule.LookupCaption2) = StringTable.EmptyText Then GetLabel154.Visible = False
                If ImportModule.RecordValues(ImportModule.LookupCaption2) = StringTable.EmptyText Then GetTextBox102.Visible = False
                If ImportModule.RecordValues(ImportModule.LookupCaption2) = StringTable.EmptyText Then LookupColumn2.Visible = False

                If ImportModule.RecordValues(ImportModule.LookupCaption3) = StringTable.EmptyText Then GetLabel125.Visible = False
                If ImportModule.RecordValues(ImportModule.LookupCaption3) = StringTable.EmptyText Then GetTextBox8.Visible = False
                If ImportModule.RecordValues(ImportModule.LookupCaption3) = StringTable.EmptyText Then LookupColumn3.Visible = False

                If ImportModule.RecordValues(ImportModule.LookupCaption4) = StringTable.EmptyText Then GetLabel102.Visible = False
                If ImportModule.RecordValues(ImportModule.LookupCaption4) = StringTable.EmptyText Then GetTextBox7.Visible = False
                If ImportModule.RecordValues(ImportModule.LookupCaption4) = StringTable.EmptyText Then LookupColumn4.Visible = False

                If ImportModule.RecordValues(ImportModule.LookupCaption5) = StringTable.EmptyText Then LookupLabel5.Visible = False
                If ImportModule.RecordValues(ImportModule.LookupCaption5) = StringTable.EmptyText Then LookupTextbox5.Visible = False
                If ImportModule.RecordValues(ImportModule.LookupCaption5) = StringTable.EmptyText Then LookupColumn5.Visible = False

                GetLabel144.Text = ImportModule.RecordValues(ImportModule.LookupCaption1)
                GetLabel154.Text = ImportModule.RecordValues(ImportModule.LookupCaption2)
                GetLabel125.Text = ImportModule.RecordValues(ImportModule.LookupCaption3)
                GetLabel102.Text = ImportModule.RecordValues(ImportModule.LookupCaption4)
                LookupLabel5.Text = ImportModule.RecordValues(ImportModule.LookupCaption5)

                LookupColumn1.HeaderText = ImportModule.RecordValues(ImportModule.LookupCaption1)
                LookupColumn2.HeaderText = ImportModule.RecordValues(ImportModule.LookupCaption2)
                LookupColumn3.HeaderText = ImportModule.RecordValues(ImportModule.LookupCaption3)
                LookupColumn4.HeaderText = ImportModule.RecordValues(ImportModule.LookupCaption4)
                LookupColumn5.HeaderText = ImportModule.RecordValues(ImportModule.LookupCaption5)


                GetHelpBox12.OpenHelpUp = False

                ' The three GetHelpBox12 arrays are built index by index in matching order: code,
                ' project, five lookup captions, then three fillers. An unused lookup column gets
                ' width 1. With ScaleFactor 1.5, index 3 gets 75 when caption 2 is set and 1 when
                ' it is empty.
                GetHelpBox12.DbFieldWidth = New Integer(0 To 9) {70 * DataHelpers.ScaleFactor, 40 * DataHelpers.ScaleFactor, IIf(ImportModule.RecordValues(ImportModule.LookupCaption1) = StringTable.EmptyText, 1, 40 * DataHelpers.ScaleFactor),
                                                       IIf(ImportModule.RecordValues(ImportModule.LookupCaption2) = StringTable.EmptyText, 1, 50 * DataHelpers.ScaleFactor), IIf(ImportModule.RecordValues(ImportModule.LookupCaption3) = StringTable.EmptyText, 1, 50 * DataHelpers.ScaleFactor),
                                                       IIf(ImportModule.RecordValues(ImportModule.LookupCaption4) = StringTable.EmptyText, 1, 50 * DataHelpers.ScaleFactor), IIf(ImportModule.RecordValues(ImportModule.LookupCaption5) = StringTable.EmptyText, 1, 70 * DataHelpers.ScaleFactor),
                                                       1, 1, 1}

                GetHelpBox12.DbGridHeadText = New String(0 To 9) {ImportModule.RecordValues(ImportModule.LookupCodeCaption), ImportModule.RecordValues(ImportModule.ProjectCaption), ImportModule.RecordValues(ImportModule.LookupCaption1), ImportModule.RecordValues(ImportModule.LookupCaption2), ImportModule.RecordValues(ImportModule.LookupCaption3),
                                      ImportModule.RecordValues(ImportModule.LookupCaption4), ImportModule.RecordValues(ImportModule.LookupCaption5), "1", "1", "1"}

                GetHelpBox12.DbFieldNames = New String(0 To 9) {StringTable.Text6942, StringTable.Text6945, StringTable.GetString4654, StringTable.Text6952, StringTable.Text6955, StringTable.Text6958,
                                       StringTable.StringAt7186, StringTable.Text6987, StringTable.CachedText1355, StringTable.KeyField}


                ' _hasLogged is simply True in ModeSummary. In that case GetHelpBox12 is shown
                ' instead of GetTextBox123, and the two extra lookup columns are hidden.
                _hasLogged = IIf(CurrentMode = ModeSummary, True, False)
                If _hasLogged Then
                    GetHelpBox12.Visible = True
                    GetTextBox123.Visible = False
                    LookupExtraColumn1.Visible = False
                    LookupExtraColumn2.Visible = False
                End If
            End If

            ' InitializeForm runs after the configuration-driven visibility above. Anything it
            ' changes can still be overridden by the mode, filter and flag blocks that follow.
            InitializeForm()

            ' The main window's caption copies Label1 at this point. Later changes to Label1, in
            ' the DateFilterMode and HighlightEmptySecond blocks, do not reach it.
            Forms2.MainForm.ParentWindow.TitleCaption.Text = Me.Label1.Text


            ' _baseSql joins _documentCode and _viewMode between two StringTable pieces. The same
            ' _viewMode suffix goes into the tool module's queryStr, and BaseQuery appends _cycle.
            ' The transfer and expense branch below can extend _baseSql further.
            _baseSql = StringTable.GetCachedString2947 & _documentCode & StringTable.GetCachedString2847 & _viewMode
            BaseQuery = StringTable.StringAt7187 & _cycle
            mySWTOOL.melraRel.ToolModule.queryStr = StringTable.GetCachedString2847 & _viewMode


            ' In a filtered view, Label1 first gets a combined expression. The branches then
            ' overwrite it for the closed, active and pending values. Only the active value shows
            ' the scale combo and label, and only the closed value selects the combo's second
            ' item. A mode matching none of the three keeps the active-style text.
            Me.GridPanel.DbTableName = _documentCode
            GetScaleCombo.Visible = False
            GetScaleLabel.Visible = False
            If DateFilterMode > 0 Then
                Me.Label1.Text = IIf(DateFilterMode = ClosedStatusValue, StringTable.StringAt7188 & IIf((CurrentMode = AdminRole), StringTable.StringAt7189, StringTable.StringAt7190), IIf((CurrentMode = AdminRole), StringTable.StringAt7191, StringTable.StringAt7192))
                If DateFilterMode = ClosedStatusValue Then
                    Me.Label1.Text = StringTable.StringAt7188 & IIf((CurrentMode = AdminRole), StringTable.StringAt7189, StringTable.StringAt7190)
                    GetScaleCombo.SelectedIndex = 1
                ElseIf DateFilterMode = ActiveStatusValue Then
                    Me.Label1.Text = IIf((CurrentMode = AdminRole), StringTable.StringAt7191, StringTable.StringAt7192)
                    GetScaleCombo.Visible = True
                    GetScaleLabel.Visible = True
                ElseIf DateFilterMode = PendingStatusValue Then
                    Me.Label1.Text = IIf((CurrentMode = AdminRole), StringTable.StringAt7193, StringTable.StringAt7194)
                End If


                ' A filtered view disables and hides the three action buttons, hides the extra
                ' action controls and hides a long list of grid columns. GetColumn51 is shown
                ' again further down in the same branch.
                Me.Button3.Enabled = False
                Button4.Enabled = False
                Button5.Enabled = False
                Me.Button3.Visible = False
                Button4.Visible = False
                Button5.Visible = False

                ExtraActionButton.Visible = False
                ExtraActionLabel.Visible = False
                ExtraCommandButton.Visible = False

                GetColumn34.Visible = False

                GetTextColumn18.Visible = False

                GetTextColumn17.Visible = False

                GetColumn23.Visible = False

                GetColumn22.Visible = False

                GetColumn25.Visible = False

                GetColumn24.Visible = False

                GetColumn21.Visible = False
                GetColumn15.Visible = False

                GetColumn14.Visible = False

                GetTextColumn23.Visible = False
                GetColumn07.Visible = False

                GetColumn08.Visible = False

                GetColumn09.Visible = False

                GetColumn12.Visible = False

                GetColumn11.Visible = False

                GetColumn10.Visible = False
                GetColumn13.Visible = False
                GetColumn27.Visible = False
                GetColumn26.Visible = False
                GetColumn36.Visible = False

                GetColumn28.Visible = False
                GetColumn04.Visible = False

                ' The chain places GetColumn37 after GetCheckBoxColumn1, then GetColumn38 to
                ' GetColumn41 and GetColumn04 one after another after GetTextColumn25. Each step
                ' reads the DisplayIndex just assigned, so these lines must stay in this order.
                ' For example, GetTextColumn25 at 5 starts the chain at 6.
                If Not _columnsReordered Then

                    GetColumn37.DisplayIndex = GetCheckBoxColumn1.DisplayIndex + 1
                    GetColumn38.DisplayIndex = GetTextColumn25.DisplayIndex + 1
                    GetColumn39.DisplayIndex = GetColumn38.DisplayIndex + 1
                    GetColumn40.DisplayIndex = GetColumn39.DisplayIndex + 1
                    GetColumn41.DisplayIndex = GetColumn40.DisplayIndex + 1
                    GetColumn04.DisplayIndex = GetColumn41.DisplayIndex + 1

                End If
                ' GetHelpBox06 uses Choice29 in ModeSummary or CategoryTransfer and Choice38
                ' otherwise. SimilarHelpBox and the history grid query below make the same choice.
                GetHelpBox06.DbSourcePath = DataHelpers.CurrentPath

                GetHelpBox06.DbCondition = StringTable.StringAt7195 & IIf((CurrentMode = ModeSummary) Or (CurrentMode = CategoryTransfer), BalanceTools.Choice29, BalanceTools.Choice38) & StringTable.StringAt7196
                GetHelpBox06.DbFieldNames = {StringTable.NameField, StringTable.CodeField, StringTable.GetString972, StringTable.GroupField,
                                     StringTable.DetailField, StringTable.ExtraField, StringTable.KeyField}
                GetHelpBox06.DbFieldWidth = New Integer(0 To 6) {150 * DataHelpers.ScaleFactor, 80 * DataHelpers.ScaleFactor, 60 * DataHelpers.ScaleFactor, 80 * DataHelpers.ScaleFactor, 100 * DataHelpers.ScaleFactor, 1, 1}
                GetHelpBox06.DbGridHeadText = {StringTable.StringAt7197, StringTable.CachedString528, StringTable.StringAt7198, StringTable.GroupHeader,
                                     StringTable.DetailHeader, StringTable.GetString1035, StringTable.KeyField}

                GetPanel01.Visible = True
                GetPanel01.BringToFront()

                ' Both combos are refilled from DataHelpers.RunCounter down to 2016. For example,
                ' 2019 gives 2019, 2018, 2017, 2016. A RunCounter below 2016 leaves both lists
                ' empty, while GetComboBox4.Text still shows RunCounter.
                GetComboBox4.Items.Clear()
                GetComboBox3.Items.Clear()
                For i As Integer = DataHelpers.RunCounter To 2016 Step -1
                    GetComboBox4.Items.Add(i)
                    GetComboBox3.Items.Add(i)
                Next
                GetComboBox4.Text = DataHelpers.RunCounter
                GetLabel135.BringToFront()
                GetComboBox4.BringToFront()

                GetComboBox02.SelectedIndex = 0
                GetComboBox01.SelectedIndex = 0

                ' The date picker shows DataHelpers.WorkingDate converted by the tool module's
                ' display-format helper.
                GetDatePicker.Text = mySWTOOL.melraRel.ToolModule.SetDateInShowFormat(DataHelpers.WorkingDate)
                GetCloseButton.Visible = True
                GetCloseButton.BringToFront()

                GetColumn51.Visible = True

                ' These three columns are placed from GetTextColumn24.Index, not from its
                ' DisplayIndex, so they follow its position in the Columns collection. An Index of
                ' 7 puts them at 8, 9 and 10.
                GetColumn53.DisplayIndex = GetTextColumn24.Index + 1
                GetColumn20.DisplayIndex = GetTextColumn24.Index + 2
                GetColumn18.DisplayIndex = GetTextColumn24.Index + 3

            Else

                ' Outside a filtered view, only GetColumn37 moves, to GetCheckBoxColumn2's display
                ' slot, and GetTextColumn18 becomes 20 pixels narrower.
                GetColumn37.DisplayIndex = GetCheckBoxColumn2.DisplayIndex
                GetTextColumn18.Width -= 20
            End If

            ' Both grid panels read the same file under the current data path. The main panel's
            ' password comes from StatusFiles.TitleText.
            Me.GridPanel.DbSourceFile = DataHelpers.CurrentPath + StringTable.GetString1020
            SecondaryGridPanel.DbSourceFile = DataHelpers.CurrentPath + StringTable.GetString1020

            Me.GridPanel.DbPassword = StatusFiles.TitleText

            ' Second run of the DisplayIndex chain. In filtered views the chain runs exactly once:
            ' inside the block when _columnsReordered is False, here when it is True, after
            ' GetColumn53, GetColumn20 and GetColumn18 have been placed.
            If DateFilterMode > 0 And Me._columnsReordered Then

                GetColumn37.DisplayIndex = GetCheckBoxColumn1.DisplayIndex + 1
                GetColumn38.DisplayIndex = GetTextColumn25.DisplayIndex + 1
                GetColumn39.DisplayIndex = GetColumn38.DisplayIndex + 1
                GetColumn40.DisplayIndex = GetColumn39.DisplayIndex + 1
                GetColumn41.DisplayIndex = GetColumn40.DisplayIndex + 1
                GetColumn04.DisplayIndex = GetColumn41.DisplayIndex + 1
            End If

            VoucherHelpBox.DbSourcePath = DataHelpers.CurrentPath

            ' Defaults set before the mode switch: GetButton04 and GetButton05 hidden; the two
            ' radio buttons, GetButton1 and GetVerifyGstinButton shown. Filtered views hide most
            ' of these again further down.
            GetButton04.Visible = False
            GetButton05.Visible = False
            GetRadioButton23.Visible = True
            GetRadioButton13.Visible = True
            GetButton1.Visible = True
            GetVerifyGstinButton.Visible = True


            ' ModeSummary sets the voucher help condition to Choice35 and shows print and both
            ' buttons. GetCheckBox3 is checked for voucher types 6 or 38. GetCheckBox4 is set only
            ' when GetCheckBox3 is checked: type 38 checks it regardless of AutoCheckFlag, and
            ' type 6 checks it only with that flag.
            Select Case CurrentMode
                Case ModeSummary
                    VoucherHelpBox.DbCondition = StringTable.StringAt7195 & BalanceTools.Choice35

                    PrintButton.Visible = True
                    GetButton04.Visible = True
                    GetButton05.Visible = True

                    GetDetailPanel.Visible = False
                    GetCheckBox3.Visible = True
                    GetCheckBox3.Checked = IIf(ImportModule.RecordValues(ImportModule.VoucherType) = 6 Or ImportModule.RecordValues(ImportModule.VoucherType) = 38, True, False)
                    If GetCheckBox3.Checked Then
                        GetCheckBox4.Checked = IIf(ImportModule.RecordValues(ImportModule.AutoCheckFlag) = StringTable.GetString1018 Or ImportModule.RecordValues(ImportModule.VoucherType) = 38, True, False)
                    End If
                ' In AdminRole with IncludeMatches, the match controls appear and MatchHelpBox is
                ' configured. Otherwise the voucher help condition joins Choice33, Choice43 and
                ' Choice46 with GetString1022. In both cases _collapsedTop stores GetListPanel's
                ' top and GetColumn03 is hidden.
                Case AdminRole
                    If Me.IncludeMatches Then
                        GetTextBox52.Visible = True
                        GetLabel145.Visible = True
                        GetButton32.Visible = True
                        GetHintLabel2.Visible = True
                        GetHintTextbox.Visible = True
                        GetRadioButton4.Text = StringTable.StringAt7199
                        Me.Label1.Text = StringTable.StringAt7200
                        VoucherHelpBox.DbCondition = StringTable.StringAt7195 & BalanceTools.Choice47

                        DataHelpers.PrepareCombo(MatchCombo)

                        MatchButton.Visible = True

                        MatchHelpBox.DbSourcePath = DataHelpers.CurrentPath
                        MatchHelpBox.DbCondition = StringTable.StringAt7201

                        ' MatchHelpBox's names, widths and headers each have ten entries in
                        ' matching order. The last two widths are 1.
                        MatchHelpBox.DbFieldNames = {StringTable.EntryNoField, StringTable.CachedString723, StringTable.NameField, StringTable.StringAt7202, StringTable.StringAt6454,
                                        StringTable.CachedText6028, StringTable.Text6791, StringTable.CachedString732, StringTable.CachedString784, StringTable.KeyField}

                        MatchHelpBox.DbFieldWidth = New Integer(0 To 9) {60 * DataHelpers.ScaleFactor, 60 * DataHelpers.ScaleFactor, 150 * DataHelpers.ScaleFactor, 100 * DataHelpers.ScaleFactor, 60 * DataHelpers.ScaleFactor, 80 * DataHelpers.ScaleFactor, 50 * DataHelpers.ScaleFactor, 90 * DataHelpers.ScaleFactor, 1, 1}
                        MatchHelpBox.DbGridHeadText = {StringTable.StringAt6478, StringTable.NumberHeader, StringTable.NameHeader, StringTable.GetString973, StringTable.QuantityHeader, StringTable.ValueHeader, StringTable.CachedText6067, StringTable.GetString5886, StringTable.StringAt7203, StringTable.KeyHeader}

                    Else
                        VoucherHelpBox.DbCondition = StringTable.StringAt7204 & BalanceTools.Choice33 & StringTable.GetString1022 & BalanceTools.Choice43 & StringTable.GetString1022 & BalanceTools.Choice46 & StringTable.ConditionSuffix
                    End If
                    _collapsedTop = GetListPanel.Top
                    GetColumn03.Visible = False


            End Select


            ' Transfer and expense modes hide GetColumn03 and the action buttons and clear both
            ' include boxes. A visible search window adds its condition to _baseSql after
            ' StringAt7205; if reading it throws, _baseSql is left unchanged. _openReportOnClose
            ' then appends StringAt7206 after any search condition.
            If CurrentMode = CategoryTransfer Or CurrentMode = CategoryExpense Then
                GetColumn03.Visible = False

                IncludeCheckBox1.Checked = False
                IncludeCheckBox2.Checked = False

                GetActionButton.Visible = False
                ExtraCommandButton.Visible = False
                Try
                    If Forms2.MainForm.SearchWindow.Visible Then
                        _baseSql &= StringTable.StringAt7205 & Forms2.MainForm.SearchWindow.SearchCondition
                    End If
                Catch
                End Try


                If _openReportOnClose Then
                    _baseSql += StringTable.StringAt7206
                End If

            End If
            ' YearHelpBox reads from BasePath instead of CurrentPath. Its condition embeds
            ' DataHelpers.RunCounter between StringAt7207 and GetCachedString2843.
            YearHelpBox.DbSourcePath = DataHelpers.BasePath
            YearHelpBox.DbCondition = StringTable.StringAt7195 & BalanceTools.Choice44 & StringTable.StringAt7207 & DataHelpers.RunCounter & StringTable.GetCachedString2843


            ' PeriodCombo is prepared directly. The unit combo goes through its Get/Set pair like
            ' the grids.
            DataHelpers.PrepareCombo(PeriodCombo)
            combo = GetUnitCombo
            DataHelpers.PrepareCombo(combo)
            SetUnitCombo(combo)

            ' The history grid is filled by one of three branches. The simple and alternate
            ' layouts run the StringAt7208 query. The default layout runs StringAt7209 and then
            ' ColorRowsByStatus. Any exception here skips the rest of this Try, but the scaling
            ' after it still runs.
            Try
                Me.GetListPanel2.DbSourceFile = DataHelpers.CurrentPath + StringTable.GetString1020

                If DataHelpers.UseSimpleLayout Then

                    grid = GetHistoryGrid
                    DataHelpers.FillGrid(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt7208 & IIf((CurrentMode = ModeSummary) Or (CurrentMode = CategoryTransfer), BalanceTools.Choice29, BalanceTools.Choice38) & StringTable.GetString1023, grid)
                    SetHistoryGrid(grid)

                ElseIf DataHelpers.UseAltLayout1 Or DataHelpers.UseAltLayout2 Then
                    grid = GetHistoryGrid
                    DataHelpers.FillGrid(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt7208 & IIf((CurrentMode = ModeSummary) Or (CurrentMode = CategoryTransfer), BalanceTools.Choice29, BalanceTools.Choice38) & StringTable.GetString1023, grid)
                    SetHistoryGrid(grid)
                Else

                    grid = GetHistoryGrid
                    DataHelpers.FillGrid(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt7209 & IIf((CurrentMode = ModeSummary) Or (CurrentMode = CategoryTransfer), BalanceTools.Choice29, BalanceTools.Choice38) & StringTable.GetString1023, grid)
                    SetHistoryGrid(grid)

                    ColorRowsByStatus()

                End If


                ' In the simple layout the category combo, its label and GetTextColumn11 are
                ' hidden. The two alternate layouts change no columns here.
                If DataHelpers.UseSimpleLayout Or DataHelpers.UseAltLayout1 Or DataHelpers.UseAltLayout2 Then
                    If DataHelpers.UseSimpleLayout Then
                        GetCategoryCombo2.Visible = False
                        GetCategoryLabel2.Visible = False
                        GetTextColumn11.Visible = False
                    End If

                Else

                    ' With ColumnLayoutFlag in the default layout, each visible column is hidden
                    ' and shown again only if a SecondaryRows entry with element 2 True has
                    ' element 0 equal to the column's upper-cased DataPropertyName. That entry's
                    ' element 1 becomes the DisplayIndex. Columns already hidden stay hidden.
                    If ImportModule.RecordValues(ImportModule.ColumnLayoutFlag) = StringTable.GetString1018 Then
                        For m As Integer = 0 To GetHistoryGrid.ColumnCount - 1
                            If GetHistoryGrid.Columns(m).Visible = True Then
                                GetHistoryGrid.Columns(m).Visible = False
                                For n As Integer = 0 To ImportModule.SecondaryRows.Count - 1
                                    If ImportModule.SecondaryRows(n)(2) = True Then
                                        If ImportModule.SecondaryRows(n)(0) = UCase(GetHistoryGrid.Columns(m).DataPropertyName) Then
                                            GetHistoryGrid.Columns(m).DisplayIndex = ImportModule.SecondaryRows(n)(1)
                                            GetHistoryGrid.Columns(m).Visible = True
                                            Exit For
                                        End If
                                    End If
                                Next
                            End If
                        Next
                    End If

                End If

            Catch

            End Try


            ' Scaling runs after the optional column layout. It happens even when filling the grid
            ' failed, because it sits outside that Try.
            grid = GetHistoryGrid
            ScreenScaler.ScaleGridColumns(grid, -1)
            SetHistoryGrid(grid)

            ' SimilarHelpBox uses the same condition, field names and headers as GetHelpBox06.
            ' Only its second and third widths differ.
            SimilarHelpBox.DbSourcePath = DataHelpers.CurrentPath
            SimilarHelpBox.DbCondition = StringTable.StringAt7195 & IIf((CurrentMode = ModeSummary) Or (CurrentMode = CategoryTransfer), BalanceTools.Choice29, BalanceTools.Choice38) & StringTable.StringAt7196

            SimilarHelpBox.DbFieldNames = {StringTable.NameField, StringTable.CodeField, StringTable.GetString972, StringTable.GroupField,
                                 StringTable.DetailField, StringTable.ExtraField, StringTable.KeyField}
            SimilarHelpBox.DbFieldWidth = New Integer(0 To 6) {150 * DataHelpers.ScaleFactor, 70 * DataHelpers.ScaleFactor, 80 * DataHelpers.ScaleFactor, 80 * DataHelpers.ScaleFactor, 100 * DataHelpers.ScaleFactor, 1, 1}
            SimilarHelpBox.DbGridHeadText = {StringTable.StringAt7197, StringTable.CachedString528, StringTable.StringAt7198, StringTable.GroupHeader,
                                 StringTable.DetailHeader, StringTable.GetString1035, StringTable.KeyField}

            ' PartyHelpBox and VoucherHelpBox get the same six field names, widths and headers.
            ' The last two columns are given width 1.
            PartyHelpBox.DbSourcePath = DataHelpers.CurrentPath
            PartyHelpBox.DbFieldNames = {StringTable.NameField, StringTable.CodeField, StringTable.GroupField,
                                StringTable.DetailField, StringTable.ExtraField, StringTable.KeyField}
            PartyHelpBox.DbFieldWidth = New Integer(0 To 5) {250 * DataHelpers.ScaleFactor, 75 * DataHelpers.ScaleFactor, 80 * DataHelpers.ScaleFactor, 100 * DataHelpers.ScaleFactor, 1, 1}
            PartyHelpBox.DbGridHeadText = {StringTable.StringAt7197, StringTable.CachedString528, StringTable.GroupHeader,
                                 StringTable.DetailHeader, StringTable.GetString1035, StringTable.KeyField}
            VoucherHelpBox.DbFieldNames = {StringTable.NameField, StringTable.CodeField, StringTable.GroupField,
                                 StringTable.DetailField, StringTable.ExtraField, StringTable.KeyField}
            VoucherHelpBox.DbFieldWidth = New Integer(0 To 5) {250 * DataHelpers.ScaleFactor, 75 * DataHelpers.ScaleFactor, 80 * DataHelpers.ScaleFactor, 100 * DataHelpers.ScaleFactor, 1, 1}
            VoucherHelpBox.DbGridHeadText = {StringTable.StringAt7197, StringTable.CachedString528, StringTable.GroupHeader,
                                 StringTable.DetailHeader, StringTable.GetString1035, StringTable.KeyField}

            ' HelpBox reads from BasePath. Unlike most help boxes here, every one of its six
            ' columns gets a full scaled width.
            HelpBox.DbSourcePath = DataHelpers.BasePath
            HelpBox.DbFieldNames = {StringTable.CachedText6064, StringTable.SecondField, StringTable.GetStringSlot2502, StringTable.StringAt7210,
                                StringTable.StringAt7211, StringTable.KeyField}
            HelpBox.DbFieldWidth = New Integer(0 To 5) {200 * DataHelpers.ScaleFactor, 60 * DataHelpers.ScaleFactor, 50 * DataHelpers.ScaleFactor, 50 * DataHelpers.ScaleFactor, 50 * DataHelpers.ScaleFactor, 50 * DataHelpers.ScaleFactor}
            HelpBox.DbGridHeadText = {StringTable.StringAt7212, StringTable.StringAt7213, StringTable.StringAt7214, StringTable.FourthHeader,
                                StringTable.GetText3483, StringTable.KeyField}

            ' BankHelpBox gets eleven names, widths and headers in matching order. The last three
            ' columns get width 1.
            BankHelpBox.DbCondition = StringTable.StringAt7215
            BankHelpBox.DbFieldNames = {StringTable.GetStringSlot2395, StringTable.CachedString723, StringTable.CachedString732,
                                 StringTable.NameField, StringTable.CachedText6028, StringTable.GetStringSlot2368, StringTable.GetStringSlot2388, StringTable.GetStringSlot2366,
                                 StringTable.CachedString784, StringTable.CachedText1315, StringTable.KeyField}
            BankHelpBox.DbFieldWidth = New Integer(0 To 10) {100 * DataHelpers.ScaleFactor, 75 * DataHelpers.ScaleFactor, 100 * DataHelpers.ScaleFactor,
                                                   100 * DataHelpers.ScaleFactor, 100 * DataHelpers.ScaleFactor, 100 * DataHelpers.ScaleFactor, 120 * DataHelpers.ScaleFactor, 100 * DataHelpers.ScaleFactor,
                                                   1, 1, 1}
            BankHelpBox.DbGridHeadText = {StringTable.GetStringSlot2563, StringTable.NumberHeader, StringTable.TypeHeader, StringTable.LazyString2009,
                                 StringTable.ValueHeader, StringTable.SecondHeader, StringTable.GetString857, StringTable.StringAt7216,
                                StringTable.CachedText6029, StringTable.CachedText6030, StringTable.HiddenHeader}
            DispatchHelpBox.DbSourcePath = DataHelpers.CurrentPath
            DispatchHelpBox.DbFieldNames = {StringTable.CachedString725, StringTable.CachedString723, StringTable.CachedString730, StringTable.CachedString767,
                                 StringTable.KeyField}
            DispatchHelpBox.DbFieldWidth = New Integer(0 To 4) {70 * DataHelpers.ScaleFactor, 80 * DataHelpers.ScaleFactor, 80 * DataHelpers.ScaleFactor, 100 * DataHelpers.ScaleFactor, 1}
            DispatchHelpBox.DbGridHeadText = {StringTable.StringAt7217, StringTable.NumberHeader, StringTable.TypeHeader, StringTable.DescriptionHeader,
                                 StringTable.HiddenHeader}
            ' GetHelpBox05 down to GetHelpBox01 receive identical settings from BasePath. A change
            ' to one usually has to be repeated in the other four to keep them alike.
            GetHelpBox05.DbSourcePath = DataHelpers.BasePath
            GetHelpBox05.DbFieldNames = {StringTable.Text6754, StringTable.Text6756, StringTable.NameField, StringTable.Text6755,
                                 StringTable.CachedString784, StringTable.KeyField}
            GetHelpBox05.DbFieldWidth = New Integer(0 To 5) {250 * DataHelpers.ScaleFactor, 30 * DataHelpers.ScaleFactor, 120 * DataHelpers.ScaleFactor, 50 * DataHelpers.ScaleFactor,
                                                   1, 1}
            GetHelpBox05.DbGridHeadText = {StringTable.Text6752, StringTable.StringAt7218, StringTable.Text6757, StringTable.RateHeader,
                                 StringTable.CachedString784, StringTable.KeyField}
            GetHelpBox04.DbSourcePath = DataHelpers.BasePath
            GetHelpBox04.DbFieldNames = {StringTable.Text6754, StringTable.Text6756, StringTable.NameField, StringTable.Text6755,
                                 StringTable.CachedString784, StringTable.KeyField}
            GetHelpBox04.DbFieldWidth = New Integer(0 To 5) {250 * DataHelpers.ScaleFactor, 30 * DataHelpers.ScaleFactor, 120 * DataHelpers.ScaleFactor, 50 * DataHelpers.ScaleFactor,
                                                   1, 1}
            GetHelpBox04.DbGridHeadText = {StringTable.Text6752, StringTable.StringAt7218, StringTable.Text6757, StringTable.RateHeader,
                                 StringTable.CachedString784, StringTable.KeyField}
            GetHelpBox03.DbSourcePath = DataHelpers.BasePath
            GetHelpBox03.DbFieldNames = {StringTable.Text6754, StringTable.Text6756, StringTable.NameField, StringTable.Text6755,
                                 StringTable.CachedString784, StringTable.KeyField}
            GetHelpBox03.DbFieldWidth = New Integer(0 To 5) {250 * DataHelpers.ScaleFactor, 30 * DataHelpers.ScaleFactor, 120 * DataHelpers.ScaleFactor, 50 * DataHelpers.ScaleFactor,
                                                   1, 1}
            GetHelpBox03.DbGridHeadText = {StringTable.Text6752, StringTable.StringAt7218, StringTable.Text6757, StringTable.RateHeader,
                                 StringTable.CachedString784, StringTable.KeyField}
            GetHelpBox02.DbSourcePath = DataHelpers.BasePath
            GetHelpBox02.DbFieldNames = {StringTable.Text6754, StringTable.Text6756, StringTable.NameField, StringTable.Text6755,
                                 StringTable.CachedString784, StringTable.KeyField}
            GetHelpBox02.DbFieldWidth = New Integer(0 To 5) {250 * DataHelpers.ScaleFactor, 30 * DataHelpers.ScaleFactor, 120 * DataHelpers.ScaleFactor, 50 * DataHelpers.ScaleFactor,
                                                   1, 1}
            GetHelpBox02.DbGridHeadText = {StringTable.Text6752, StringTable.StringAt7218, StringTable.Text6757, StringTable.RateHeader,
                                 StringTable.CachedString784, StringTable.KeyField}

            GetHelpBox01.DbSourcePath = DataHelpers.BasePath
            GetHelpBox01.DbFieldNames = {StringTable.Text6754, StringTable.Text6756, StringTable.NameField, StringTable.Text6755,
                                 StringTable.CachedString784, StringTable.KeyField}
            GetHelpBox01.DbFieldWidth = New Integer(0 To 5) {250 * DataHelpers.ScaleFactor, 30 * DataHelpers.ScaleFactor, 120 * DataHelpers.ScaleFactor, 50 * DataHelpers.ScaleFactor,
                                                   1, 1}
            GetHelpBox01.DbGridHeadText = {StringTable.Text6752, StringTable.StringAt7218, StringTable.Text6757, StringTable.RateHeader,
                                 StringTable.CachedString784, StringTable.KeyField}

            ' GetHelpBox1, GetSecondaryHelpBox and GetHelpBox2 read a table from the named help
            ' file under BasePath. GetHelpBox1 joins Choice31 and Choice32 with GetString1022. The
            ' other two use Choice40.
            GetHelpBox1.DbSourcePath = DataHelpers.BasePath
            GetHelpBox1.DbTableName = StringTable.CachedString784
            GetHelpBox1.DbSourceFile = StringTable.HelpFileName

            GetHelpBox1.DbCondition = StringTable.StringAt7195 & BalanceTools.Choice31 & StringTable.GetString1022 & BalanceTools.Choice32
            GetHelpBox1.DbFieldNames = {StringTable.DescriptionField, StringTable.LazyString2224, StringTable.KeyField}
            GetHelpBox1.DbFieldWidth = New Integer(0 To 2) {350 * DataHelpers.ScaleFactor, 120 * DataHelpers.ScaleFactor, 1}
            GetHelpBox1.DbGridHeadText = {StringTable.ItemHeader, StringTable.SecondHeader, StringTable.HiddenHeader}

            GetSecondaryHelpBox.DbSourcePath = DataHelpers.BasePath
            GetSecondaryHelpBox.DbSourceFile = StringTable.HelpFileName
            GetSecondaryHelpBox.DbTableName = StringTable.CachedString784
            GetSecondaryHelpBox.DbCondition = StringTable.StringAt7195 & BalanceTools.Choice40

            GetSecondaryHelpBox.DbFieldNames = {StringTable.DescriptionField, StringTable.KeyField}
            GetSecondaryHelpBox.DbFieldWidth = New Integer(0 To 1) {350 * DataHelpers.ScaleFactor, 1}
            GetSecondaryHelpBox.DbGridHeadText = {StringTable.ItemHeader, StringTable.HiddenHeader}

            GetHelpBox2.DbSourcePath = DataHelpers.BasePath
            GetHelpBox2.DbSourceFile = StringTable.HelpFileName
            GetHelpBox2.DbTableName = StringTable.CachedString784
            GetHelpBox2.DbCondition = StringTable.StringAt7195 & BalanceTools.Choice40

            GetHelpBox2.DbFieldNames = {StringTable.DescriptionField, StringTable.KeyField}
            GetHelpBox2.DbFieldWidth = New Integer(0 To 1) {350 * DataHelpers.ScaleFactor, 1}
            GetHelpBox2.DbGridHeadText = {StringTable.ItemHeader, StringTable.HiddenHeader}
            ' FifoHelpBox is configured and shown only in ModeSummary. Its condition appends the
            ' account window's OpenAccountCondition to StringAt7219.
            If CurrentMode = ModeSummary Then
                FifoHelpBox.Visible = True
                FifoHelpBox.DbSourcePath = DataHelpers.CurrentPath
                FifoHelpBox.DbCondition = StringTable.StringAt7219 & Forms2.MainForm.AccountWindow.OpenAccountCondition

                FifoHelpBox.DbFieldNames = {StringTable.StringAt7220, StringTable.StringAt7221, StringTable.NameField, StringTable.GetStringSlot2642, StringTable.StringAt6454,
                                 StringTable.CachedText6028, StringTable.Text6791, StringTable.CachedString732, StringTable.CachedString784, StringTable.KeyField}
                FifoHelpBox.DbFieldWidth = New Integer(0 To 9) {60 * DataHelpers.ScaleFactor, 60 * DataHelpers.ScaleFactor, 150 * DataHelpers.ScaleFactor, 100 * DataHelpers.ScaleFactor, 60 * DataHelpers.ScaleFactor, 80 * DataHelpers.ScaleFactor, 50 * DataHelpers.ScaleFactor, 90 * DataHelpers.ScaleFactor, 1, 1}
                FifoHelpBox.DbGridHeadText = {StringTable.NumberHeader, StringTable.StringAt7222, StringTable.NameHeader, StringTable.GetString973, StringTable.QuantityHeader, StringTable.ValueHeader, StringTable.CachedText6067, StringTable.GetString5886, StringTable.StringAt7203, StringTable.KeyHeader}

            End If
            ' GetHelpBox3 uses the account window's bank condition in AdminRole and its cash
            ' condition in every other mode.
            GetHelpBox3.DbSourcePath = DataHelpers.CurrentPath
            GetHelpBox3.DbCondition = StringTable.StringAt7219 & IIf(CurrentMode = AdminRole, Forms2.MainForm.AccountWindow.BankCondition, Forms2.MainForm.AccountWindow.CashCondition)

            GetHelpBox3.DbFieldNames = {StringTable.Text6784, StringTable.StringAt6474, StringTable.NameField, StringTable.GetStringSlot2642, StringTable.StringAt6454,
                                 StringTable.CachedText6028, StringTable.Text6791, StringTable.CachedString732, StringTable.CachedString784, StringTable.KeyField}
            GetHelpBox3.DbFieldWidth = New Integer(0 To 9) {60 * DataHelpers.ScaleFactor, 60 * DataHelpers.ScaleFactor, 150 * DataHelpers.ScaleFactor, 100 * DataHelpers.ScaleFactor, 60 * DataHelpers.ScaleFactor, 80 * DataHelpers.ScaleFactor, 50 * DataHelpers.ScaleFactor, _
                                                   90 * DataHelpers.ScaleFactor, 1, 1}
            GetHelpBox3.DbGridHeadText = {StringTable.StringAt6472, StringTable.StringAt6475, StringTable.NameHeader, StringTable.GetString973, StringTable.QuantityHeader, StringTable.ValueHeader, StringTable.CachedText6067, StringTable.GetString5886, StringTable.StringAt7203, StringTable.KeyHeader}

            DataHelpers.PrepareCombo(TypeFilterCombo)

            ' All four detail buttons start disabled here; nothing in this method enables them.
            DetailButton1.Enabled = False
            DetailButton2.Enabled = False
            DetailButton3.Enabled = False
            DetailButton4.Enabled = False

            ' The StringAt6433 column's visibility follows ImportModule.IsEnabled. Every grid is
            ' then rescaled: directly when exposed as a field, through the Get/Set pair for
            ' GetGrid.
            Me.DataGrid1.Columns(StringTable.StringAt6433).Visible = ImportModule.IsEnabled
            ScreenScaler.ScaleGridColumns(Me.DataGrid1, -1)
            ScreenScaler.ScaleGridColumns(Me.DataGrid2, -1)
            ScreenScaler.ScaleGridColumns(ReportGrid1, -1)

            ScreenScaler.ScaleGridColumns(ReportGrid2, -1)

            ScreenScaler.ScaleGridColumns(ItemsGrid, -1)

            ScreenScaler.ScaleGridColumns(ReportGrid3, -1)

            grid = GetGrid
            ScreenScaler.ScaleGridColumns(grid, -1)
            SetGrid(grid)


            ' ParentId is 2 in ModeSummary and 1 otherwise. _baseFilter wraps that number between
            ' StringAt7223 and StringAt7224.
            ParentId = IIf(CurrentMode = ModeSummary, 2, 1)
            _baseFilter = StringTable.StringAt7223 & ParentId & StringTable.StringAt7224

            TimeCostButton.Visible = True
            ' When CloseRequested is set, LoadEntry receives the Load event's sender and
            ' arguments, and the month and search combos are not reset. Otherwise the first grid
            ' refresh below runs.
            If CloseRequested Then
                Me.LoadEntry(sender, e)

            Else

                ' With the current-month flag and no date filter, the month is mapped to a combo
                ' index: tmprd + 9 for months 1 to 3 and tmprd - 3 otherwise. January gives 10,
                ' April gives 1 and December gives 9, so index 0 is never chosen by this path.
                IsFilterActive = False
                If ImportModule.RecordValues(ImportModule.CurrentMonthFlag) = StringTable.GetString1018 And DateFilterMode = 0 Then
                    Dim tNow As Date = Now
                    Dim tmprd As Integer = tNow.Month
                    MonthCombo.SelectedIndex = tmprd + (IIf(tmprd <= 3, 9, -3))

                End If
                IsFilterActive = True

                ' RefreshGrid(-1) runs with IsFilterActive True, after the month selection. The
                ' tool module's SetQryFld4Grid is then called on DataGrid1.
                Me.RefreshGrid(-1)

                Dim tmpHd As String = mySWTOOL.melraRel.ToolModule.SetQryFld4Grid(Me.DataGrid1)

                ' After the refresh, MonthCombo returns to index 0 unless the current-month rule
                ' applied. The search combos reset to their first entries, SearchModeCombo is
                ' shown, and IsFilterActive ends True.
                IsFilterActive = False

                If ImportModule.RecordValues(ImportModule.CurrentMonthFlag) = StringTable.GetString1018 And DateFilterMode = 0 Then
                Else
                    MonthCombo.SelectedIndex = 0
                End If
                SearchYearCombo.SelectedIndex = 0

                SearchFieldCombo.SelectedIndex = 0
                SearchTypeCombo.SelectedIndex = 0

                SearchModeLabel.Visible = True
                SearchModeCombo.Visible = True
                SearchModeCombo.SelectedIndex = 0
                IsFilterActive = True

            End If
            ' Reached only when every step above completed. An earlier exception jumps to the
            ' Catch and skips this call.
            Me.Show()


            ' With _viewMode 2 and _isDirty, BankHelpBox and GetComboBox3 are hidden and
            ' AdvanceIndexButton is brought forward. GetEnabledCheckBox needs _viewMode 2,
            ' _isDirty False and RunCounter of at least 2020; a RunCounter of 2019 keeps it
            ' hidden.
            If _viewMode = 2 And _isDirty Then
                BankHelpBox.Visible = False
                GetComboBox3.Visible = False

                AdvanceIndexButton.Visible = True
                AdvanceIndexButton.BringToFront()
            End If
            GetEnabledCheckBox.Visible = IIf(_viewMode = 2 And (Not _isDirty) And DataHelpers.RunCounter >= 2020, True, False)

            ' The simple layout hides several buttons and GetPanel01. FilterPanelLabel grows by 10
            ' plus SearchModeCombo's height: a combo 21 pixels high adds 31.
            If DataHelpers.UseSimpleLayout Then
                Me.Button1.Visible = False
                Button5.Visible = False
                ExtraActionButton.Visible = False
                ExtraCommandButton.Visible = False
                GetPanel01.Visible = False
                FilterPanelLabel.Height += 10 + SearchModeCombo.Height
                FilterPanelLabel.BringToFront()
            End If


            ' These six controls are shown here in ModeSummary. The ExtraFieldsFlag block below
            ' reassigns all six, so their final state follows that block.
            GetLabel193.Visible = False
            GetTextBox152.Visible = False
            If CurrentMode = ModeSummary Then
                GetLabel193.Visible = True
                GetTextBox152.Visible = True
                GetLabel203.Visible = True
                GetTextBox172.Visible = True
                GetLabel213.Visible = True
                GetTextBox162.Visible = True
            End If

            ' The notes and contact flags only ever show their controls. A cleared flag leaves
            ' whatever visibility earlier steps set.
            If ImportModule.RecordValues(ImportModule.NotesFlag) = StringTable.GetString1018 Then
                NotesLabel.Visible = True
                NotesTextbox.Visible = True
            End If
            If ImportModule.RecordValues(ImportModule.ContactFlag) = StringTable.GetString1018 Then

                EmailLabel.Visible = True
                AddressTextbox.Visible = True
                PhoneTextbox.Visible = True
                EmailTextbox.Visible = True
                PhoneLabel.Visible = True
                AddressLabel.Visible = True

            End If
            ' Both blocks test BankFlag. Together they show the status label, HelpBox and
            ' BankColumn, and point HelpBox at BasePath again.
            If ImportModule.RecordValues(ImportModule.BankFlag) = StringTable.GetString1018 Then
                GetStatusLabel.Visible = True
                HelpBox.Visible = True
                BankColumn.Visible = True
            End If
            If ImportModule.RecordValues(ImportModule.BankFlag) = StringTable.GetString1018 Then
                GetStatusLabel.Visible = True
                HelpBox.Visible = True
                HelpBox.DbSourcePath = DataHelpers.BasePath
            End If
            ' The due label and FilterCombo are hidden when the stored setting matches or
            ' HighlightEmptySecond is set, in any mode. This differs from the advance controls,
            ' which also need ModeSummary. Otherwise they appear only in AdminRole.
            If ((DataHelpers.SettingsStore(DataHelpers.SettingKey) = StringTable.AltFlagText) Or (DataHelpers.SettingsStore(DataHelpers.SettingKey) = StringTable.GetString1018)) Or HighlightEmptySecond Then
                DueLabel.Visible = False
                FilterCombo.Visible = False
            Else
                DueLabel.Visible = IIf(CurrentMode = AdminRole, True, False)
                FilterCombo.Visible = IIf(CurrentMode = AdminRole, True, False)
            End If
            ' With the asset flag and details shown, the code controls appear. ModeSummary sets
            ' _isApproved and puts GetKeywordBox in front of the hidden GetRemarksBox; other modes
            ' bring GetRemarksBox forward instead. The items grid is then rescaled, LoadRecords4
            ' runs, and two columns take the pay and refund captions, hiding when empty.
            If Not HideDetails And ImportModule.RecordValues(ImportModule.AssetFlag) = StringTable.GetString1018 Then
                GetCodeLabel2.Visible = True
                GetCodeTextbox2.Visible = True
                If CurrentMode = ModeSummary Then
                    _isApproved = True

                    GetRemarksBox.Visible = False
                    GetKeywordBox.Visible = True
                    GetKeywordBox.BringToFront()
                    GetPrintButton2.Visible = True
                Else
                    GetPrintButton2.Visible = False
                    GetKeywordBox.Visible = False

                    GetRemarksBox.BringToFront()
                End If
                GetResultsGrid.DbSourceFile = DataHelpers.CurrentPath + StringTable.StringAt7164

                grid = GetItemsGrid
                ScreenScaler.ScaleGridColumns(grid, -1)
                SetItemsGrid(grid)
                LoadRecords4()

                GetNameColumn2.HeaderText = ImportModule.RecordValues(ImportModule.PayCaption)
                GetDateColumn.HeaderText = ImportModule.RecordValues(ImportModule.RefundCaption)

                GetNameColumn2.Visible = IIf(ImportModule.RecordValues(ImportModule.PayCaption) = StringTable.EmptyText, False, True)
                GetDateColumn.Visible = IIf(ImportModule.RecordValues(ImportModule.RefundCaption) = StringTable.EmptyText, False, True)

            Else
                GetKeywordBox.Visible = False
                GetPrintButton2.Visible = False
            End If

            ' HighlightEmptySecond renames EditButton and appends StringAt7226 to Label1. It
            ' replaces the voucher help condition with Choice33 and Choice35, overriding the mode
            ' switch, and moves two controls onto other controls' locations.
            If HighlightEmptySecond Then
                EditButton.Text = StringTable.StringAt7225
                Me.Label1.Text += StringTable.StringAt7226
                VoucherHelpBox.DbCondition = StringTable.StringAt7204 & BalanceTools.Choice33 & StringTable.GetString1022 & BalanceTools.Choice35 & StringTable.ConditionSuffix
                GetLabel042.Location = GetLabel092.Location
                AltLocationBox.Location = GetTextBox082.Location
            End If

            If ImportModule.RecordValues(ImportModule.ExtraFieldsFlag) = StringTable.GetString1018 And CurrentMode = ModeSummary Then
                GetLabel193.Visible = True
                GetTextBox152.Visible = True
                GetTextBox172.Visible = True
                GetTextBox162.Visible = True
                GetLabel213.Visible = True
                GetLabel203.Visible = True
            Else
                GetLabel193.Visible = False
                GetTextBox152.Visible = False
                GetTextBox172.Visible = False
                GetTextBox162.Visible = False
                GetLabel213.Visible = False
                GetLabel203.Visible = False
            End If

            ' The lookup info controls are visible except in AdminRole or under
            ' HighlightEmptyFourth.
            LookupInfoLabel.Visible = IIf(CurrentMode = AdminRole Or HighlightEmptyFourth, False, True)
            LookupInfoTextbox.Visible = IIf(CurrentMode = AdminRole Or HighlightEmptyFourth, False, True)
            ' Filtered views hide these buttons and radio buttons here, overriding what the mode
            ' switch showed.
            If DateFilterMode > 0 Then
                GetButton04.Visible = False
                GetButton1.Visible = False
                GetVerifyGstinButton.Visible = False
                GetRadioButton13.Visible = False
                GetRadioButton23.Visible = False
            End If

            ' Label1 is trimmed whenever GetButton04 ended up hidden: in every filtered view and
            ' in every mode other than ModeSummary.
            If Not GetButton04.Visible Then Me.Label1.Text = Me.Label1.Text.Trim

            ' Label9 and Label13 get the raw from/to captions first, then are overwritten with
            ' GetString4672 appended. Label8 and Label12 get the same captions with GetString4674.
            TotalCaptionLabel.Text = ImportModule.RecordValues(ImportModule.TotalCaption)
            ReferenceCaptionLabel.Text = ImportModule.RecordValues(ImportModule.ReferenceCaption)
            Label9.Text = ImportModule.RecordValues(ImportModule.FromCaption)
            Me.Label13.Text = ImportModule.RecordValues(ImportModule.ToCaption)

            GetAmountLabel3.Text = ImportModule.RecordValues(ImportModule.ExtraCaptionA)
            GetSearchLabel.Text = ImportModule.RecordValues(ImportModule.ExtraCaptionB)

            ' These captions are trimmed before comparison, so a caption of only spaces hides the
            ' amount and search pairs. The title and status labels earlier compare the untrimmed
            ' values.
            GetAmountLabel3.Visible = IIf(Trim(ImportModule.RecordValues(ImportModule.ExtraCaptionA)) <> StringTable.EmptyText, True, False)
            GetAmountTextbox2.Visible = IIf(Trim(ImportModule.RecordValues(ImportModule.ExtraCaptionA)) <> StringTable.EmptyText, True, False)
            GetSearchLabel.Visible = IIf(Trim(ImportModule.RecordValues(ImportModule.ExtraCaptionB)) <> StringTable.EmptyText, True, False)
            GetSearchTextbox.Visible = IIf(Trim(ImportModule.RecordValues(ImportModule.ExtraCaptionB)) <> StringTable.EmptyText, True, False)
            Label9.Text = ImportModule.RecordValues(ImportModule.FromCaption) & StringTable.GetString4672
            Me.Label13.Text = ImportModule.RecordValues(ImportModule.ToCaption) & StringTable.GetString4672
            Label8.Text = ImportModule.RecordValues(ImportModule.FromCaption) & StringTable.GetString4674
            Label12.Text = ImportModule.RecordValues(ImportModule.ToCaption) & StringTable.GetString4674

            ' Runs after every caption and visibility change, so it sees the final layout.
            RefreshDisplay()

            ' When RowsPending is positive and DataGrid1 is still empty after the refresh,
            ' LoadEntry runs with the Load event's arguments. This applies on the CloseRequested
            ' path as well.
            If RowsPending > 0 Then
                If Me.DataGrid1.RowCount = 0 Then
                    Me.LoadEntry(sender, e)
                End If
            End If
            Me.DataGrid1.Focus()

        Catch ex As Exception
            ' The message uses the legacy Err object, which VB fills from the caught exception,
            ' for both the text and the title.
            MsgBox(Err.Description, MsgBoxStyle.Information, Err.Source)
        End Try
        ' Placed after the Try, so GetConfirmButton2 is enabled whether setup finished or stopped
        ' at an exception.
        GetConfirmButton2.Enabled = True
    End Sub

End Class
End Namespace
