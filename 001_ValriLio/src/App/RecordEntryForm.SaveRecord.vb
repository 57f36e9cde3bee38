Imports App.Forms
Imports myGTOOL.Tools
Imports myGTOOL
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports myGTOOL.Fonts
Imports Localization

Namespace App
Partial Public Class RecordEntryForm
    Inherits Form

    Public Function SaveRecord() As Boolean
        Dim xxSQL$ = StringTable.DefaultText
        Try
            Try
                If AllowDelete And CleanupEnabled Then
                    If MsgBox(StringTable.GetText3700 & NameTextBox.Text.ToString & StringTable.GetText3701 & DateMaskedTextBox.Text.ToString & StringTable.GetText3702 & RemarkTextBox.Text.ToString, MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.DefaultButton2, StringTable.GetText3703) = MsgBoxResult.No Then Return False
                    CleanupEnabled = False
                End If
            Catch
            End Try
            If Not _filterEnabled Then
                _recordId = MDBTool.GetNextId(DataHelpers.ConnectionHolder2.connectionString, CustomerName, StringTable.GetText3704)
                MDBTool.DBQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetText3705 & CustomerName & StringTable.GetText3706 & _recordId & StringTable.GetString1076 & DataHelpers.CurrentUserId & StringTable.ClosingText, True)
                If (RecordCount2 = 1) And (TypeComboBox.SelectedIndex = 2) And (ColumnNumber = RecordCount) Then
                    MDBTool.DBQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268 & CustomerName & StringTable.GetText3707 & _recordId, False)
                End If
                Try
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268 & CustomerName & StringTable.GetText3708 & _recordId, False, True, StringTable.DefaultText)
                Catch
                End Try
                Try
                    MDBTool.DBQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268 & CustomerName & StringTable.GetText3709 & DataHelpers.RunCounter & StringTable.GetText3710 & _recordId, False)
                Catch
                End Try
                MDBTool.DBQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268 & CustomerName & StringTable.GetText3711 & DataHelpers.RunCounter & StringTable.CachedText1480 & Mid(DataHelpers.RunCounter + 1, 3, 2) + StringTable.GetText3712 & _recordId, False)
                GridTool.DgRowFocusIndex = RecordGrid.RowCount
                _filterEnabled = True
            End If
            Try
                Dim Row() = ItemComboBox.Text.Trim.Split("|")
                If Not ManualCodeCheckBox.Checked Then CodeTextBox.Text = Row(0)
                xxSQL = StringTable.DefaultText
                xxSQL = StringTable.CachedText1268 & CustomerName & StringTable.GetText3713
                xxSQL += (StringTable.GetText3714 & CodeTextBox.Text.Trim.Replace("'", "''") & StringTable.GetText3715 & IIf(Val(StartDateMaskedTextBox.Text) = 0, 0, DateHelper.ToCompactDate(StartDateMaskedTextBox.Text)) & StringTable.GetString1076)
                xxSQL += (StringTable.GetText3716 & IIf(Val(StartDateMaskedTextBox.Text) = 0, 0, StartDateMaskedTextBox.Text) & StringTable.GetString1094)
                xxSQL += (StringTable.GetText3717 + NameTextBox.Text.Replace("'", "''") + StringTable.GetText3718 & IIf(Val(DateMaskedTextBox.Text) = 0, 0, DateHelper.ToCompactDate(DateMaskedTextBox.Text)) & StringTable.GetString1076)
                xxSQL += (StringTable.GetText3719 & Val(QuantityTextBox.Text) & StringTable.GetText3720 & IIf(AllowDelete, 1, 0) & StringTable.GetText3721 & Val(PriceTextBox.Text) & StringTable.GetString1076)
                xxSQL += (StringTable.GetText3722 & IIf(PeriodType = 0, StringTable.LazyString2010, StringTable.CachedString700) & StringTable.GetText3723 & RemarkTextBox.Text.Replace("'", "''") & StringTable.GetString1094)
                xxSQL += StringTable.GetText3724 & ResolveTableName(TableComboBox.Text, False) + StringTable.GetText3725 & CategoryComboBox.Text + StringTable.GetString1094
                xxSQL += StringTable.GetText3726 & AddressTextBox.Text.Replace("'", "''") + StringTable.GetText3727 & PhoneTextBox.Text.Replace("'", "''") + StringTable.GetText3728 & Val(AmountTextBox.Text) & StringTable.GetString1076
                xxSQL += StringTable.GetText3729 & Val(RateTextBox.Text) & StringTable.GetText3730 & Val(TaxTextBox.Text) & StringTable.GetString1076
                xxSQL += StringTable.GetText3731 & NoteTextBox.Text.Replace("'", "''") + StringTable.GetText3732 & StatusComboBox.Text + StringTable.GetString1094
                xxSQL += (StringTable.GetText3733 & Mid(TypeComboBox.Text, 1, 1) & StringTable.GetText3734 & IIf(ActiveCheckBox.Checked, 1, 0) & StringTable.GetText3735 & Val(DiscountTextBox.Text) & StringTable.GetString1076)
                xxSQL += StringTable.GetText3736 & Val(FeeTextBox.Text) & StringTable.GetText3737 & Val(DepositTextBox.Text) & StringTable.GetString1076
                xxSQL += StringTable.GetText3738 & Val(Extra1TextBox.Text) & StringTable.GetString1076
                xxSQL += StringTable.GetText3739 & Val(Extra2TextBox.Text) & StringTable.GetString1076
                xxSQL += StringTable.GetText3740 & Val(Extra3TextBox.Text) & StringTable.GetString1076
                xxSQL += StringTable.GetText3741 & Val(Extra4TextBox.Text) & StringTable.GetText3742 & DataHelpers.CurrentUserId & StringTable.GetString1076
                xxSQL += StringTable.GetText3743 & DataHelpers.ParseCodeSegment(DateMaskedTextBox.Text, False)
                xxSQL += StringTable.GetText3710 & _recordId
                MDBTool.DBQuery(DataHelpers.ConnectionHolder2.connectionString, xxSQL, True)
                xxSQL = StringTable.DefaultText
                xxSQL += (StringTable.CachedText1268 & CustomerName & StringTable.GetText3713)
                xxSQL += (StringTable.GetText3744 & IIf(PaidCheckBox.Checked, 1, 0) & StringTable.GetText3745 & TypeComboBox.SelectedIndex & StringTable.GetString1094)
                xxSQL += (StringTable.GetText3746 & IIf(Val(DateMaskedTextBox.Text) = 0, 0, DateMaskedTextBox.Text) & StringTable.GetString1094)
                xxSQL += StringTable.GetText3747
                xxSQL += StringTable.GetText3710 & _recordId
                xxSQL = xxSQL & StringTable.DefaultText
                MDBTool.DBQuery(DataHelpers.ConnectionHolder2.connectionString, xxSQL, True)
                xxSQL = StringTable.CachedText1268 & CustomerName & StringTable.GetText3748
                xxSQL += StringTable.GetText3749 & IIf((AllowDelete Or AdjustmentPanel.Visible) And Val(AdjustDateMaskedTextBox.Text) > 0, 1, 0) & StringTable.DefaultText
                xxSQL += StringTable.GetText3710 & _recordId
                MDBTool.DBQuery(DataHelpers.ConnectionHolder2.connectionString, xxSQL, True)
                If AllowDelete Or AdjustmentPanel.Visible Then
                    xxSQL = StringTable.CachedText1268 & CustomerName & StringTable.GetText3713
                    xxSQL += (StringTable.GetText3750 & IIf(Val(AdjustDateMaskedTextBox.Text) = 0, 0, AdjustDateMaskedTextBox.Text) & StringTable.GetString1094)
                    xxSQL += (StringTable.GetText3751 & AdjustNoteTextBox.Text.Replace("'", "''") & StringTable.GetText3752 & IIf(Val(AdjustDateMaskedTextBox.Text) = 0, 0, DateHelper.ToCompactDate(AdjustDateMaskedTextBox.Text)) & StringTable.DefaultText)
                    xxSQL += StringTable.GetText3753 & _recordId
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, xxSQL, True, True, StringTable.DefaultText)
                    xxSQL = StringTable.CachedText1268 & CustomerName & StringTable.GetText3713
                    If _accessLevel = 9 Then
                        xxSQL += StringTable.GetText3754 & AppUtils.GetFieldSize(FieldComboBox.SelectedIndex, False) & StringTable.GetString1076
                        xxSQL += StringTable.GetText3755 & AppUtils.GetFieldSize(SecondFieldComboBox.SelectedIndex, False)
                    Else
                        xxSQL += StringTable.GetText3754 & DataHelpers.MapColumnIndex(FieldComboBox.SelectedIndex, StringTable.DefaultText) & StringTable.GetString1076
                        xxSQL += StringTable.GetText3755 & DataHelpers.MapColumnIndex(SecondFieldComboBox.SelectedIndex, StringTable.DefaultText)
                    End If
                    xxSQL += StringTable.GetText3753 & _recordId
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, xxSQL, True, True, StringTable.DefaultText)
                End If
                xxSQL = StringTable.CachedText1268 & CustomerName & StringTable.GetText3756 & ReferenceTextBox.Text.Trim.Replace("'", "''") & StringTable.GetText3757 & _recordId
                MDBTool.DBQuery(DataHelpers.ConnectionHolder2.connectionString, xxSQL, True)
                xxSQL = StringTable.CachedText1268 & CustomerName & StringTable.GetText3758 & IIf(ReferenceCheckBox.Checked, 1, 0) & StringTable.GetText3757 & _recordId
                MDBTool.DBQuery(DataHelpers.ConnectionHolder2.connectionString, xxSQL, True)
                Try
                    If _accessLevel = 1 And TypeComboBox.SelectedIndex = 2 Then
                        xxSQL = StringTable.CachedText1268 & CustomerName & StringTable.GetText3713
                        xxSQL += StringTable.GetText3759 & ModeComboBox.SelectedIndex & StringTable.GetText3760 & ModeValueTextBox.Text.Replace("'", "''") & StringTable.GetString1094
                        xxSQL += (StringTable.GetText3761 & DataHelpers.MapColumnIndex(ModeFieldComboBox.SelectedIndex, StringTable.DefaultText) & StringTable.GetText3762 & ModeNoteTextBox.Text.Trim.Replace("'", "''") & StringTable.GetString1059)
                        xxSQL += StringTable.GetText3710 & _recordId
                        MDBTool.DBQuery(DataHelpers.ConnectionHolder2.connectionString, xxSQL, True)
                    Else
                        xxSQL = StringTable.CachedText1268 & CustomerName & StringTable.GetText3713
                        xxSQL += StringTable.GetText3763
                        xxSQL += StringTable.GetText3764
                        xxSQL += StringTable.GetText3710 & _recordId
                        MDBTool.DBQuery(DataHelpers.ConnectionHolder2.connectionString, xxSQL, True)
                    End If
                Catch
                End Try
                Dim xxCode$ = MDBTool.GetValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetText3765 & ProductName & StringTable.GetText3766 & Row(0).Replace("'", "''") & StringTable.GetString1059, True)
                xxSQL = StringTable.CachedText1268 & CustomerName & StringTable.GetText3767 & xxCode + StringTable.GetText3768 & IIf(ReferenceCheckBox.Checked, 1, 0) & StringTable.GetText3769 & ReferenceTextBox.Text.Trim.Replace("'", "''") & StringTable.GetText3757 & _recordId
                MDBTool.DBQuery(DataHelpers.ConnectionHolder2.connectionString, xxSQL, True)
                MDBTool.DBQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetText3770 & CustomerName & StringTable.GetText3771 & IIf(ManualCodeCheckBox.Checked, 1, 0) & StringTable.GetText3710 & _recordId, False)
                Try
                    xxSQL = StringTable.CachedText1268 & CustomerName & StringTable.GetText3772 & UnitComboBox.SelectedIndex & StringTable.GetText3773 & UnitValueControl.Value & StringTable.GetText3710 & _recordId
                    MDBTool.DBQuery(DataHelpers.ConnectionHolder2.connectionString, xxSQL, False)
                Catch
                End Try
                Try
                    MDBTool.DBQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268 & CustomerName & StringTable.GetText3774 & LevelControl.Value() & StringTable.GetText3710 & _recordId, False)
                Catch
                End Try
                xxSQL = StringTable.DefaultText
                xxSQL += (StringTable.CachedText1268 & CustomerName & StringTable.GetText3713)
                xxSQL += (StringTable.GetText3775 & Val(Limit1TextBox.Text) & StringTable.GetText3776 & Val(Limit2TextBox.Text) & StringTable.GetString1076)
                xxSQL += (StringTable.GetText3777 & Val(Limit3TextBox.Text) & StringTable.GetText3778 & Val(Limit4TextBox.Text))
                xxSQL += StringTable.GetText3710 & _recordId
                MDBTool.DBQuery(DataHelpers.ConnectionHolder2.connectionString, xxSQL, True)
                MDBTool.DBQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268 & CustomerName & StringTable.GetText3779 & IIf(FlagCheckBox.Checked, StringTable.CachedText1437, StringTable.AlternateText) & StringTable.GetText3757 & _recordId, False)
                MDBTool.DBQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268 & CustomerName & StringTable.GetText3780 & IIf(_accessLevel = 9, 1, 0) & StringTable.GetText3710 & _recordId, False)
                MDBTool.DBQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268 & CustomerName & StringTable.GetText3781 & Val(CountTextBox.Text) & StringTable.GetText3782 & _recordId, False)
                Try
                    If _accessLevel <> 9 Then
                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268 & CustomerName & StringTable.GetText3783 & DataHelpers.MapColumnIndex(FieldComboBox.SelectedIndex, StringTable.DefaultText) & StringTable.GetText3710 & _recordId, True, True, StringTable.DefaultText)
                        xxSQL = StringTable.CachedText1268 & CustomerName & StringTable.GetText3784 & AppUtils.GetLabel(CInt(DataHelpers.MapColumnIndex(FieldComboBox.SelectedIndex, StringTable.DefaultText)), StringTable.DefaultText, False, 0) & StringTable.GetString3785 & DataHelpers.ParseCodeSegment(DateMaskedTextBox.Text, False) & StringTable.GetText3710 & _recordId
                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, xxSQL, True, True, StringTable.DefaultText)
                    Else
                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268 & CustomerName & StringTable.GetText3783 & AppUtils.GetFieldSize(FieldComboBox.SelectedIndex, False) & StringTable.GetText3710 & _recordId, True, True, StringTable.DefaultText)
                        xxSQL = StringTable.CachedText1268 & CustomerName
                        xxSQL += StringTable.GetText3784 & AppUtils.GetDisplayValue(AppUtils.GetFieldSize(FieldComboBox.SelectedIndex, False), True, False, True) & StringTable.GetString3785 & DataHelpers.ParseCodeSegment(DateMaskedTextBox.Text, False) & StringTable.GetText3710 & _recordId
                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, xxSQL, True, True, StringTable.DefaultText)
                    End If
                Catch
                End Try
                Try
                    If _accessLevel = 9 And TypeComboBox.SelectedIndex = 2 Then
                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268 & CustomerName & StringTable.GetString3786 & ExtraCodeTextBox.Text.Trim.Replace("'", "''") & StringTable.GetText3757 & _recordId, False, True, StringTable.DefaultText)
                    Else
                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268 & CustomerName & StringTable.GetString3787 & _recordId, False, True, StringTable.DefaultText)
                    End If
                Catch
                End Try
                Try
                    If _accessLevel = 1 And RecordCount2 = 1 Then
                        xxSQL = StringTable.CachedText1268 & CustomerName & StringTable.GetText3713
                        xxSQL += (StringTable.GetString3788 & IIf(Val(EndDateMaskedTextBox.Text) = 0, 0, DateHelper.ToCompactDate(EndDateMaskedTextBox.Text)) & StringTable.GetString1076)
                        xxSQL += (StringTable.GetString3789 & IIf(Val(EndDateMaskedTextBox.Text) = 0, 0, EndDateMaskedTextBox.Text) & StringTable.GetString1059)
                        xxSQL += StringTable.GetText3753 & _recordId
                    End If
                    MDBTool.DBQuery(DataHelpers.ConnectionHolder2.connectionString, xxSQL, True)
                Catch
                End Try
                Try
                    If (_accessLevel = 1) And (StatusComboBox.Text = StringTable.StatusText) Then
                        xxSQL = StringTable.CachedText1268 & CustomerName & StringTable.GetString3790 & ApprovalTextBox.Text.ToString.Replace("'", "''") & StringTable.GetString3791 & _recordId
                        MDBTool.DBQuery(DataHelpers.ConnectionHolder2.connectionString, xxSQL, True)
                    Else
                        xxSQL = StringTable.CachedText1268 & CustomerName & StringTable.GetString3792 & _recordId
                        MDBTool.DBQuery(DataHelpers.ConnectionHolder2.connectionString, xxSQL, True)
                    End If
                Catch
                End Try
                If DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString3793 & BatchCode, False, True, StringTable.DefaultText) Then DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268 & CustomerName & StringTable.GetString3794 & _recordId, False, True, StringTable.DefaultText)
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268 & CustomerName & StringTable.GetString3795 & IIf((_accessLevel = 1) And (TypeComboBox.SelectedIndex = 1) And CanEdit, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString3796 & _recordId, False, True, StringTable.DefaultText)
                If DataHelpers.RunCounter >= 2021 Then
                    Try
                        MDBTool.DBQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268 & CustomerName & StringTable.GetString3797 & DocumentNoTextBox.Text.Replace("'", "''") & StringTable.GetString3798 & DateHelper.ToCompactDate(DocumentDatePicker.Text) & StringTable.GetString3799 + IIf(DocumentDatePicker.IsBlankDate(StringTable.DefaultText, False), StringTable.DefaultText, DocumentDatePicker.Text) & StringTable.GetString3800 & DocumentNoteTextBox.Text.Replace("'", "''") & StringTable.GetText3757 & _recordId, False)
                    Catch ex As Exception
                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268 & CustomerName & StringTable.GetString3801 & _recordId, False, True, StringTable.DefaultText())
                    End Try
                End If
            Catch
                MsgBox(Err.Description, vbCritical, Err.Source)
                Return False
            End Try
        Catch
            MsgBox(Err.Description, vbCritical, Err.Source)
            Return False
        End Try
        Return True
    End Function
End Class
End Namespace
