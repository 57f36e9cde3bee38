' Checks the entry form's fields in a fixed order before the entry is accepted: date, name,
' account, batch and then amount. A failed check moves focus to that control and returns False,
' usually after a message box. Once every field passes, values taken from the account, batch and
' reference boxes are stored in form fields. A database count query then decides the final result.
Namespace App.Forms
Partial Public Class EntryForm2
    Inherits Form

#Region "Variables"
    ''' <summary>
    ''' Holds the reference box's last help value, or 0 when that box is blank.
    ''' </summary>
    Private _optionalHelpValue As Integer
    Public EntryMode As Integer

#Region "Functions"

    ''' <summary>
    ''' Returns True only if every check passes and the closing query returns zero or less.
    ''' </summary>
    Private Function ValidateEntry() As Boolean
        ValidateEntry = False
        If EntryDateBox.IsBlankDate(Localization.StringTable.EmptyText(), False) Then
            MsgBox(Localization.StringTable.GetString1069(), MsgBoxStyle.Information, Localization.StringTable.GetString1067())
            EntryDateBox.Focus()
            Exit Function
        End If

        ' Applies only when RunCounter is 2017. Both bounds are string-table text followed by the
        ' year, so with 2017 the range runs from a text ending in 2017 to one ending in 2018.
        If Not DateHelper.IsDateInRange(EntryDateBox.Text, Localization.StringTable.GetString1070() & DataHelpers.RunCounter, Localization.StringTable.LookupString15171() & DataHelpers.RunCounter + 1) And DataHelpers.RunCounter = 2017 Then
            MsgBox(Localization.StringTable.CachedString29114(), MsgBoxStyle.Critical, Nothing)
            EntryDateBox.Focus()
            Exit Function
        End If

        If Not DateHelper.IsDateInRange(EntryDateBox.Text, Localization.StringTable.GetString1070() & DataHelpers.RunCounter, Localization.StringTable.GetString1071() & DataHelpers.RunCounter + 1) And DataHelpers.RunCounter < 2017 Then
            EntryDateBox.Focus()
            Exit Function
        End If

        If NameTextBox.Text.Trim = Localization.StringTable.EmptyText() Then
            MsgBox(Localization.StringTable.CachedString29115(), MsgBoxStyle.Critical, Nothing)
            NameTextBox.Focus()
            Exit Function
        End If

        If AccountBox.Text.Trim = Localization.StringTable.EmptyText() Then
            MsgBox(Localization.StringTable.LookupString15172(), MsgBoxStyle.Information, Nothing)
            AccountBox.Focus()
            Exit Function
        End If

        If BatchBox.Text.Trim = Localization.StringTable.EmptyText() Then
            MsgBox(Localization.StringTable.GetString1066(), MsgBoxStyle.Information, Localization.StringTable.GetString1067())
            BatchBox.Focus()
            Exit Function
        End If

        ' A zero amount is rejected as well as a negative one.
        If AmountBox.Value() <= 0 Then
            MsgBox(Localization.StringTable.LookupString15173(), MsgBoxStyle.Information, Localization.StringTable.GetString1067())
            AmountBox.Focus()
            Exit Function
        End If

        ' Uses the last element of each box's HelpValues.
        _helpValueA = AccountBox.HelpValues(AccountBox.HelpValues.Length - 1)
        _batchNumber = BatchBox.HelpValues(BatchBox.HelpValues.Length - 1)

        If ReferenceBox.Text.Trim <> Localization.StringTable.EmptyText() Then _optionalHelpValue = ReferenceBox.HelpValues(ReferenceBox.HelpValues.Length - 1) Else _optionalHelpValue = Nothing
        ' Doubles apostrophes in the name to escape it in the SQL. The query adds _currentId only
        ' when _firstFlag is set, and _batchNumber only when EntryMode equals Choice33.
        ValidateEntry = IIf(DataHelpers.ExecuteScalarQuery(DataHelpers.ConnectionHolder2.connectionString,
                          Localization.StringTable.GetCachedString2889() & _recordKey & Localization.StringTable.CachedString29116() & NameTextBox.Text.Trim.Replace("'", "''") & Localization.StringTable.GetString1059() &
                          IIf(_firstFlag, Localization.StringTable.StringAt7324() & _currentId, Localization.StringTable.EmptyText()) &
                          IIf(EntryMode = BalanceTools.Choice33, Localization.StringTable.CachedText1235() & _batchNumber, Localization.StringTable.EmptyText()), True) > 0, False, True)

        If Not ValidateEntry Then
            MsgBox(Localization.StringTable.CachedString29117(), MsgBoxStyle.Critical, Nothing)
            NameTextBox.Focus()
        End If
    End Function

#End Region

#End Region

End Class
End Namespace
