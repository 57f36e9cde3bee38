' Builds the caption/value rows that head a report and appends them to the caller's list. The rows
' are, in order: company, title, period, a filter line, and a type row for two report types only.
' Values come from DataHelpers.SettingsStore and captions from StringTable. The filter line
' depends on withHeader and on which optional filters are requested and set.
Imports Localization

Namespace App.Forms
Partial Public Class ReportForm
    Inherits Form

    ''' <summary>
    ''' Each row added is a two-element array holding a caption and its value. The list is only
    ''' added to, never replaced.
    ''' </summary>
    Public Sub BuildReportRows(ByRef rows As ArrayList, title As String, Optional withHeader As Boolean = False, Optional period As String = "", Optional includePrimary As Boolean = False, Optional includeSecondary As Boolean = False)
        rows.Add({StringTable.CachedText1514, DataHelpers.SettingsStore(DataHelpers.CompanyKey)})
        rows.Add({StringTable.CachedString18205, title})
        ' With no explicit period, one is built from RunCounter and RunCounter + 1. For example, a
        ' counter of 5 yields text joining 5 and 6 with string-table separators.
        If period = StringTable.EmptyText Then
            rows.Add({StringTable.GetCachedString8129, StringTable.CachedString18206 & DataHelpers.RunCounter & StringTable.GetCachedString7956 & (DataHelpers.RunCounter + 1)})
        Else
            rows.Add({StringTable.GetCachedString8129, period})
        End If
        Dim filterText As String = StringTable.EmptyText
        ' With withHeader, the filter text starts from BuildReportHeader and uses its own
        ' prefixes; otherwise it starts empty and uses different ones.
        If withHeader Then
            filterText = ReportHelpers.BuildReportHeader
            ' `And` does not short-circuit, so the setting is read even when includePrimary is
            ' False. The secondary prefix differs depending on whether a primary filter was
            ' already written.
            If includePrimary And DataHelpers.SettingsStore(DataHelpers.PrimaryFilterKey) <> StringTable.EmptyText Then
                filterText = filterText + (StringTable.StringAt32610 & DataHelpers.SettingsStore(DataHelpers.PrimaryFilterKey))
                If includeSecondary And DataHelpers.SettingsStore(DataHelpers.SecondaryFilterKey) <> StringTable.EmptyText Then
                    filterText = filterText + (StringTable.StringAt32611 & DataHelpers.SettingsStore(DataHelpers.SecondaryFilterKey))
                End If
            Else
                If includeSecondary And DataHelpers.SettingsStore(DataHelpers.SecondaryFilterKey) <> StringTable.EmptyText Then
                    filterText = filterText + (StringTable.StringAt32612 & DataHelpers.SettingsStore(DataHelpers.SecondaryFilterKey))
                End If
            End If
            rows.Add({StringTable.GetString5770, StringTable.GetFilterPrefix() & filterText})
        Else
            If includePrimary And DataHelpers.SettingsStore(DataHelpers.PrimaryFilterKey) <> StringTable.EmptyText Then
                filterText = filterText + (StringTable.GetString11606 & DataHelpers.SettingsStore(DataHelpers.PrimaryFilterKey))
                If includeSecondary And DataHelpers.SettingsStore(DataHelpers.SecondaryFilterKey) <> StringTable.EmptyText Then
                    filterText = filterText + (StringTable.StringAt32611 & DataHelpers.SettingsStore(DataHelpers.SecondaryFilterKey))
                End If
            Else
                If includeSecondary And DataHelpers.SettingsStore(DataHelpers.SecondaryFilterKey) <> StringTable.EmptyText Then
                    filterText = filterText + (StringTable.GetSecondaryPrefix & DataHelpers.SettingsStore(DataHelpers.SecondaryFilterKey))
                End If
            End If
            rows.Add({StringTable.GetString5770, StringTable.GetFilterPrefix() & filterText})
        End If

        ' Only Slot13 and Slot22 add a type row, using the primary or secondary label. Other
        ' report types end without it.
        If ReportHelpers.CurrentReportType = ReportHelpers.Slot13 Then
            rows.Add({StringTable.GetTypeCaption, DataHelpers.SettingsStore(DataHelpers.PrimaryLabelKey)})
        ElseIf ReportHelpers.CurrentReportType = ReportHelpers.Slot22 Then
            rows.Add({StringTable.GetTypeCaption, DataHelpers.SettingsStore(DataHelpers.SecondaryLabelKey)})
        End If
    End Sub
End Class
End Namespace
