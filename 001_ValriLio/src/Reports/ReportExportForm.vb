' Supports a report export form with three helpers: one maps an input string to display text, one
' decides whether a row's period value falls within the period chosen on the form, and one turns a
' data-reader row into the value text returned for that row. The period check and the value
' formatter both read the form's controls, so their results depend on what the user has selected
' at the moment of the call. The formatter also uses the shared array and index in
' DataEntry.ImportModule and the connection held by ConnectionHolder. Every key and output string
' comes from Localization.StringTable.
Imports System.Data.OleDb
Imports mySWTOOL

Namespace Reports
Partial Public Class ReportExportForm
    Inherits Form

    ''' <summary>
    ''' Compares s against each table key in order and returns the paired text. Any s that matches
    ''' none of the keys returns EmptyText, because the return variable is set to that value before
    ''' the Select.
    ''' </summary>
    Public Function ResolveLabel(s As String) As String

        ResolveLabel = Localization.StringTable.EmptyText()
        Select Case s
            Case Localization.StringTable.TextEntry17358() : ResolveLabel = Localization.StringTable.GetCachedText12664()
            Case Localization.StringTable.TextEntry17359() : ResolveLabel = Localization.StringTable.GetCachedText12663()
            Case Localization.StringTable.TextEntry17360() : ResolveLabel = Localization.StringTable.GetCachedText12674()
            Case Localization.StringTable.TextEntry17361() : ResolveLabel = Localization.StringTable.GetCachedText12687()
            ' Two distinct keys share one result here. Select Case runs only the first matching
            ' Case, so if two key methods returned the same string, only the earlier branch would
            ' ever apply.
            Case Localization.StringTable.TextEntry17362(), Localization.StringTable.TextEntry17363() : ResolveLabel = Localization.StringTable.GetCachedText12682()
            Case Localization.StringTable.TextEntry17364() : ResolveLabel = Localization.StringTable.GetCachedText12662()
            Case Localization.StringTable.TextEntry17365() : ResolveLabel = Localization.StringTable.TextEntry17394()
            Case Localization.StringTable.TextEntry17366() : ResolveLabel = Localization.StringTable.GetCachedText12675()
            Case Localization.StringTable.TextEntry17367() : ResolveLabel = Localization.StringTable.GetCachedText12679()
            Case Localization.StringTable.TextEntry17368() : ResolveLabel = Localization.StringTable.GetCachedText12660()
            Case Localization.StringTable.TextEntry17369() : ResolveLabel = Localization.StringTable.GetCachedText12676()
            Case Localization.StringTable.TextEntry17370() : ResolveLabel = Localization.StringTable.GetCachedText12658()
            Case Localization.StringTable.TextEntry17371() : ResolveLabel = Localization.StringTable.GetCachedText12672()
            Case Localization.StringTable.TextEntry17372() : ResolveLabel = Localization.StringTable.GetCachedText12669()
            Case Localization.StringTable.TextEntry17373() : ResolveLabel = Localization.StringTable.GetCachedText12671()
            Case Localization.StringTable.TextEntry17374() : ResolveLabel = Localization.StringTable.GetCachedText12678()
            Case Localization.StringTable.TextEntry17375() : ResolveLabel = Localization.StringTable.GetCachedText12670()
            Case Localization.StringTable.TextEntry17376() : ResolveLabel = Localization.StringTable.GetCachedText12659()
            Case Localization.StringTable.TextEntry17377() : ResolveLabel = Localization.StringTable.GetCachedText12680()
            Case Localization.StringTable.TextEntry17378() : ResolveLabel = Localization.StringTable.GetCachedText12683()
            Case Localization.StringTable.TextEntry17379() : ResolveLabel = Localization.StringTable.TextEntry17395()
            Case Localization.StringTable.TextEntry17380() : ResolveLabel = Localization.StringTable.GetCachedText12681()
            Case Localization.StringTable.TextEntry17381() : ResolveLabel = Localization.StringTable.GetCachedText12667()
            Case Localization.StringTable.LabelKeyCommon() : ResolveLabel = Localization.StringTable.CachedString649()
            Case Localization.StringTable.TextEntry17382() : ResolveLabel = Localization.StringTable.GetCachedText12689()
            Case Localization.StringTable.TextEntry17383() : ResolveLabel = Localization.StringTable.GetCachedText12688()
            Case Localization.StringTable.TextEntry17384() : ResolveLabel = Localization.StringTable.GetCachedText12668()
            Case Localization.StringTable.TextEntry17385() : ResolveLabel = Localization.StringTable.GetCachedText12665()
            Case Localization.StringTable.TextEntry17386() : ResolveLabel = Localization.StringTable.GetCachedText12661()
            Case Localization.StringTable.TextEntry17387() : ResolveLabel = Localization.StringTable.TextEntry17396()
            Case Localization.StringTable.TextEntry17388() : ResolveLabel = Localization.StringTable.GetCachedText12666()
            Case Localization.StringTable.TextEntry17389() : ResolveLabel = Localization.StringTable.GetCachedText12677()
            Case Localization.StringTable.TextEntry17390() : ResolveLabel = Localization.StringTable.TextEntry17397()
            Case Localization.StringTable.TextEntry17391() : ResolveLabel = Localization.StringTable.GetCachedText12686()
            Case Localization.StringTable.TextEntry17392() : ResolveLabel = Localization.StringTable.TextEntry17398()
            Case Localization.StringTable.TextEntry17393() : ResolveLabel = Localization.StringTable.GetCachedText12657()
            Case Localization.StringTable.LabelKeyExtra() : ResolveLabel = Localization.StringTable.TextEntry17399()
        End Select

    End Function
    ''' <summary>
    ''' Returns whether the row value s passes the period filter picked by the radio buttons. The
    ''' monthly and quarterly modes compare the month number w taken from s, while the date-range
    ''' mode compares s itself.
    ''' </summary>
    Private Function IsIncludedInPeriod(s As Integer) As Boolean
        ' The result starts as True. That keeps a row when "all periods" is selected, and also
        ' when the quarter text matches none of the four lookups.
        IsIncludedInPeriod = True
        If Not Me.rbAllPeriods.Checked Then
            Dim w As Integer = imsTools.ToolModule.GetMon(CStr(s), True)
            If Me.rbMonthly.Checked Then
                ' Maps the month combo index to a month number. Indices 0 to 8 add 4 (0 becomes 4,
                ' 8 becomes 12) and indices 9 to 11 subtract 8 (9 becomes 1, 11 becomes 3), so the
                ' list runs from month 4 round to month 3. For example, index 10 keeps only rows
                ' where w is 2.
                IsIncludedInPeriod = IIf(w = Me.cboMonth.SelectedIndex + IIf(Me.cboMonth.SelectedIndex > 8, -8, 4), True, False)
            ElseIf Me.rbQuarterly.Checked Then
                ' Each of the four quarter texts selects three consecutive months, and the first
                ' starts at month 4, in line with the month combo's ordering.
                If Me.cboQuarter.Text = Localization.StringTable.LookupString17111() Then
                    IsIncludedInPeriod = IIf(w = 4 Or w = 5 Or w = 6, True, False)
                ElseIf Me.cboQuarter.Text = Localization.StringTable.LookupString17112() Then
                    IsIncludedInPeriod = IIf(w = 7 Or w = 8 Or w = 9, True, False)
                ElseIf Me.cboQuarter.Text = Localization.StringTable.LookupString17113() Then
                    IsIncludedInPeriod = IIf(w = 10 Or w = 11 Or w = 12, True, False)
                ElseIf Me.cboQuarter.Text = Localization.StringTable.LookupString17114() Then
                    IsIncludedInPeriod = IIf(w = 1 Or w = 2 Or w = 3, True, False)
                End If
            ElseIf Me.rbDateRange.Checked Then
                ' Both bounds are inclusive. s is compared numerically with the pickers'
                ' SetDateInSaveFormat results, so it has to be in that same numeric form for the
                ' range to mean anything.
                IsIncludedInPeriod = IIf(s >= CDbl(Me.dtpFrom.SetDateInSaveFormat()) And s <= CDbl(Me.dtpTo.SetDateInSaveFormat()), True, False)
            End If
        End If
    End Function

    Private Function FormatRecordValue(s As OleDbDataReader) As String
        ' The base value is read outside the Try, so a null or non-numeric base field throws to
        ' the caller rather than being swallowed.
        Dim v As Double = CDbl(s.Item(Localization.StringTable.GetString8814()))

        ' An empty (null) field is not a factor and is skipped, so the later factors and the
        ' divisor still apply.
        Try
            ' A factor that is zero or negative is skipped as well, so it can neither zero the
            ' value nor flip its sign. Any exception in this block is swallowed, leaving v with
            ' the factors already applied. Example: base 2 with factors 3, null and 5 gives 2 * 3
            ' * 5 = 30.
            If Not IsDBNull(s.Item(Localization.StringTable.GetCachedString7825())) AndAlso s.Item(Localization.StringTable.GetCachedString7825()) > 0 Then
                v = v * s.Item(Localization.StringTable.GetCachedString7825())
            End If

            If Not IsDBNull(s.Item(Localization.StringTable.GetCachedString7826())) AndAlso s.Item(Localization.StringTable.GetCachedString7826()) > 0 Then
                v = v * s.Item(Localization.StringTable.GetCachedString7826())
            End If

            If Not IsDBNull(s.Item(Localization.StringTable.GetCachedString7827())) AndAlso s.Item(Localization.StringTable.GetCachedString7827()) > 0 Then
                v = v * s.Item(Localization.StringTable.GetCachedString7827())
            End If

            ' The divisor applies only when the RecordValues entry at UnitIndex equals this lookup
            ' string and the divisor field is positive. Continuing the example, a divisor of 10
            ' turns 30 into 3.
            If DataEntry.ImportModule.RecordValues(CInt(DataEntry.ImportModule.UnitIndex)) = Localization.StringTable.GetString1018() AndAlso Not IsDBNull(s.Item(Localization.StringTable.GetCachedString7824())) AndAlso s.Item(Localization.StringTable.GetCachedString7824()) > 0 Then
                v = v / s.Item(Localization.StringTable.GetCachedString7824())
            End If
        Catch ex As Exception

        End Try

        ' When the checkbox is unchecked, the row may be suppressed. The query text is formed by
        ' appending this row's key field value to a lookup string, and a scalar result of 1 makes
        ' the function return EmptyText instead of the number.
        If Not Me.chkShowExisting.Checked Then
            If App.Forms.DataHelpers.GetScalarValue(App.Forms.DataHelpers.ConnectionHolder.Connection, Localization.StringTable.GetStringSlot2439() & s.Item(Localization.StringTable.KeyFieldName()), True) = 1 Then Return Localization.StringTable.EmptyText()
        End If

        ' ToString without a format provider uses the current culture, so the decimal separator
        ' follows the machine's regional settings.
        Return v.ToString()
    End Function


End Class
End Namespace
