' Keeps running four-column totals in six Double arrays of the export form by adding or
' subtracting one record's values, which it reads through DataHelpers.Db.gt with StringTable keys.
' UpdateAccumulators first sums up to five indexed sub-entries into chuyen. It then picks exactly
' one target row array through a chain of tests and moves the record's amounts into it, while
' Row33Values is updated on every call. All state lives in the shared arrays, so the totals depend
' on the sequence of calls, and an add followed by a subtract for the same record cancels out only
' when both calls choose the same row.
Imports App.Forms
Imports Localization

Namespace Reports
Partial Public Class ExcelExportForm
    Inherits Form

    ''' <summary>
    ''' Running totals read at indices 1 to 4, with index 0 never touched here; each array must
    ''' already hold at least five elements before UpdateAccumulators runs, or the first write fails
    ''' into the outer Catch.
    ''' </summary>
    Dim Row22Values(), Row23Values(), Row24Values(), Row25Values(), Row26Values(), Row33Values() As Double
    ''' <summary>
    ''' Any k other than -1 takes the adding branch, not only 1. An error after the sub-entry loop
    ''' ends the call with a critical message and leaves in place whatever rows were already
    ''' changed.
    ''' </summary>
    Private Sub UpdateAccumulators(Optional ByVal k As Integer = 1)
        Try
            'k=1 dấu +, k= -1 là dấu -
            Dim chuyen(3) As Double
            Try
                For i = 1 To 5 'tối đa 5 tàu con
                    ' A sub-entry counts only when its first value is positive and its count key
                    ' is nonzero, and both lookups run every time because VB's And does not
                    ' short-circuit. For example, if entries 1 and 3 qualify with values 4 and 6,
                    ' chuyen(1) ends at 10.
                    If DataHelpers.Db.gt(StringTable.GetStringSlot2491() & i) > 0 And DataHelpers.Db.gt(StringTable.GetSubCountKey() & i) <> 0 Then
                        chuyen(1) += DataHelpers.Db.gt(StringTable.GetStringSlot2495() & i)
                        chuyen(2) += DataHelpers.Db.gt(StringTable.GetStringSlot2493() & i)
                        chuyen(3) += DataHelpers.Db.gt(StringTable.GetStringSlot2494() & i)
                    End If
                Next
            Catch : MsgBox(Err.Description) : End Try
            If k = -1 Then 'xuat ra
                ' Row33Values changes whatever row is chosen below. Column 2 reads the 8578 key
                ' and column 3 the 8577 key, and the row arrays use the matching 8563/8562
                ' pairing, so keep these pairings together when editing.
                Row33Values(1) -= DataHelpers.Db.gt(StringTable.GetString8576())
                Row33Values(2) -= DataHelpers.Db.gt(StringTable.GetString8578())
                Row33Values(3) -= DataHelpers.Db.gt(StringTable.GetString8577())
                Row33Values(4) -= DataHelpers.Db.gt(StringTable.GetString8579())
                ' Both default to 0, so an out-of-range or failed lookup falls through to the
                ' later branches.
                Dim tQ As Integer = 0, s As Integer = 0
                Try
                    ' s is kept only when the value lies strictly between 0 and 15, and errors in
                    ' these lookups are swallowed silently.
                    If DataHelpers.Db.gt(StringTable.GetStringSlot2365()) > 0 And DataHelpers.Db.gt(StringTable.GetStringSlot2365()) < 15 Then s = DataHelpers.Db.gt(StringTable.GetStringSlot2365())
                    If DataHelpers.Db.gt(StringTable.TextEntry17525()) > 0 Then tQ = DataHelpers.Db.gt(StringTable.TextEntry17525())
                Catch : End Try
                ' The branches are tried in order and only the first match is applied, so tQ = 2
                ' wins over any s.
                If tQ = 2 Then
                    Row24Values(1) -= DataHelpers.Db.gt(StringTable.GetString8561()) + DataHelpers.Db.gt(StringTable.GetString8566()) + DataHelpers.Db.gt(StringTable.GetString8571()) + chuyen(1)
                    Row24Values(2) -= DataHelpers.Db.gt(StringTable.GetString8563()) + DataHelpers.Db.gt(StringTable.GetString8568()) + DataHelpers.Db.gt(StringTable.GetString8573()) + chuyen(2)
                    Row24Values(3) -= DataHelpers.Db.gt(StringTable.GetString8562()) + DataHelpers.Db.gt(StringTable.GetString8567()) + DataHelpers.Db.gt(StringTable.GetString8572()) + chuyen(3)
                    Row24Values(4) -= DataHelpers.Db.gt(StringTable.GetString8564()) + DataHelpers.Db.gt(StringTable.GetString8569()) + DataHelpers.Db.gt(StringTable.GetString8574())
                ElseIf s = 3 Or s = 4 Then
                    Row22Values(1) -= DataHelpers.Db.gt(StringTable.GetString8561()) + DataHelpers.Db.gt(StringTable.GetString8566()) + chuyen(1)
                    Row22Values(2) -= DataHelpers.Db.gt(StringTable.GetString8563()) + DataHelpers.Db.gt(StringTable.GetString8568()) + chuyen(2)
                    Row22Values(3) -= DataHelpers.Db.gt(StringTable.GetString8562()) + DataHelpers.Db.gt(StringTable.GetString8567()) + chuyen(3)
                    Row22Values(4) -= DataHelpers.Db.gt(StringTable.GetString8564()) + DataHelpers.Db.gt(StringTable.GetString8569())

                    Row23Values(1) -= DataHelpers.Db.gt(StringTable.GetString8571())
                    Row23Values(2) -= DataHelpers.Db.gt(StringTable.GetString8573())
                    Row23Values(3) -= DataHelpers.Db.gt(StringTable.GetString8572())
                    Row23Values(4) -= DataHelpers.Db.gt(StringTable.GetString8574())
                ElseIf DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.Connection, StringTable.GetString8613() & DataHelpers.Db.gt(StringTable.CachedString784()), True) = 5 Then
                    Row25Values(1) -= DataHelpers.Db.gt(StringTable.GetString8561()) + DataHelpers.Db.gt(StringTable.GetString8566()) + DataHelpers.Db.gt(StringTable.GetString8571()) + chuyen(1)
                    Row25Values(2) -= DataHelpers.Db.gt(StringTable.GetString8563()) + DataHelpers.Db.gt(StringTable.GetString8568()) + DataHelpers.Db.gt(StringTable.GetString8573()) + chuyen(2)
                    Row25Values(3) -= DataHelpers.Db.gt(StringTable.GetString8562()) + DataHelpers.Db.gt(StringTable.GetString8567()) + DataHelpers.Db.gt(StringTable.GetString8572()) + chuyen(3)
                    Row25Values(4) -= DataHelpers.Db.gt(StringTable.GetString8564()) + DataHelpers.Db.gt(StringTable.GetString8569()) + DataHelpers.Db.gt(StringTable.GetString8574())
                Else
                    Row26Values(1) -= DataHelpers.Db.gt(StringTable.GetString8561()) + DataHelpers.Db.gt(StringTable.GetString8566()) + DataHelpers.Db.gt(StringTable.GetString8571()) + chuyen(1)
                    Row26Values(2) -= DataHelpers.Db.gt(StringTable.GetString8563()) + DataHelpers.Db.gt(StringTable.GetString8568()) + DataHelpers.Db.gt(StringTable.GetString8573()) + chuyen(2)
                    Row26Values(3) -= DataHelpers.Db.gt(StringTable.GetString8562()) + DataHelpers.Db.gt(StringTable.GetString8567()) + DataHelpers.Db.gt(StringTable.GetString8572()) + chuyen(3)
                    Row26Values(4) -= DataHelpers.Db.gt(StringTable.GetString8564()) + DataHelpers.Db.gt(StringTable.GetString8569()) + DataHelpers.Db.gt(StringTable.GetString8574())
                End If
            Else 'nhap
                Row33Values(1) += DataHelpers.Db.gt(StringTable.GetString8576())
                Row33Values(2) += DataHelpers.Db.gt(StringTable.GetString8578())
                Row33Values(3) += DataHelpers.Db.gt(StringTable.GetString8577())
                Row33Values(4) += DataHelpers.Db.gt(StringTable.GetString8579())
                ' Unlike the subtracting branch, these tests read their values directly with no
                ' range guard or error trap, and they use different keys from tQ and s. A later
                ' subtract reverses this add only if both sets of lookups lead to the same row.
                If DataHelpers.Db.gt(StringTable.GetStringSlot2388()) = 2 Then
                    Row24Values(1) += DataHelpers.Db.gt(StringTable.GetString8561()) + DataHelpers.Db.gt(StringTable.GetString8566()) + DataHelpers.Db.gt(StringTable.GetString8571()) + chuyen(1)
                    Row24Values(2) += DataHelpers.Db.gt(StringTable.GetString8563()) + DataHelpers.Db.gt(StringTable.GetString8568()) + DataHelpers.Db.gt(StringTable.GetString8573()) + chuyen(2)
                    Row24Values(3) += DataHelpers.Db.gt(StringTable.GetString8562()) + DataHelpers.Db.gt(StringTable.GetString8567()) + DataHelpers.Db.gt(StringTable.GetString8572()) + chuyen(3)
                    Row24Values(4) += DataHelpers.Db.gt(StringTable.GetString8564()) + DataHelpers.Db.gt(StringTable.GetString8569()) + DataHelpers.Db.gt(StringTable.GetString8574())
                ElseIf DataHelpers.Db.gt(StringTable.GetStringSlot2366()) = 3 Or DataHelpers.Db.gt(StringTable.GetStringSlot2366()) = 4 Then
                    Row22Values(1) += DataHelpers.Db.gt(StringTable.GetString8561()) + DataHelpers.Db.gt(StringTable.GetString8566()) + chuyen(1)
                    Row22Values(2) += DataHelpers.Db.gt(StringTable.GetString8563()) + DataHelpers.Db.gt(StringTable.GetString8568()) + chuyen(2)
                    Row22Values(3) += DataHelpers.Db.gt(StringTable.GetString8562()) + DataHelpers.Db.gt(StringTable.GetString8567()) + chuyen(3)
                    Row22Values(4) += DataHelpers.Db.gt(StringTable.GetString8564()) + DataHelpers.Db.gt(StringTable.GetString8569())
                    Row23Values(1) += DataHelpers.Db.gt(StringTable.GetString8571())
                    Row23Values(2) += DataHelpers.Db.gt(StringTable.GetString8573())
                    Row23Values(3) += DataHelpers.Db.gt(StringTable.GetString8572())
                    Row23Values(4) += DataHelpers.Db.gt(StringTable.GetString8574())
                ElseIf DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.Connection, StringTable.GetString8613() & DataHelpers.Db.gt(StringTable.CachedString784()), True) = 5 Then
                    Row25Values(1) += DataHelpers.Db.gt(StringTable.GetString8561()) + DataHelpers.Db.gt(StringTable.GetString8566()) + DataHelpers.Db.gt(StringTable.GetString8571()) + chuyen(1)
                    Row25Values(2) += DataHelpers.Db.gt(StringTable.GetString8563()) + DataHelpers.Db.gt(StringTable.GetString8568()) + DataHelpers.Db.gt(StringTable.GetString8573()) + chuyen(2)
                    Row25Values(3) += DataHelpers.Db.gt(StringTable.GetString8562()) + DataHelpers.Db.gt(StringTable.GetString8567()) + DataHelpers.Db.gt(StringTable.GetString8572()) + chuyen(3)
                    Row25Values(4) += DataHelpers.Db.gt(StringTable.GetString8564()) + DataHelpers.Db.gt(StringTable.GetString8569()) + DataHelpers.Db.gt(StringTable.GetString8574())
                Else
                    Row26Values(1) += DataHelpers.Db.gt(StringTable.GetString8561()) + DataHelpers.Db.gt(StringTable.GetString8566()) + DataHelpers.Db.gt(StringTable.GetString8571()) + chuyen(1)
                    Row26Values(2) += DataHelpers.Db.gt(StringTable.GetString8563()) + DataHelpers.Db.gt(StringTable.GetString8568()) + DataHelpers.Db.gt(StringTable.GetString8573()) + chuyen(2)
                    Row26Values(3) += DataHelpers.Db.gt(StringTable.GetString8562()) + DataHelpers.Db.gt(StringTable.GetString8567()) + DataHelpers.Db.gt(StringTable.GetString8572()) + chuyen(3)
                    Row26Values(4) += DataHelpers.Db.gt(StringTable.GetString8564()) + DataHelpers.Db.gt(StringTable.GetString8569()) + DataHelpers.Db.gt(StringTable.GetString8574())
                End If
            End If
        Catch : MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub
End Class
End Namespace
