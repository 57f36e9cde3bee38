Namespace App
Partial Public Class ReportForm4
    Inherits Form

    Public Function ImportRow(ByVal record As Object, Optional rows As ArrayList = Nothing) As Integer
        Dim newId As Integer = 0
        Try

            Dim firstId As Integer
            Dim secondId As Integer

            Dim firstName As String = Localization.StringTable.EmptyText
            Dim secondName As String = Localization.StringTable.EmptyText

            Dim kind As Integer = 0
            Dim kindText As String = Localization.StringTable.GetText3499
            Me.LookupRow(record(ColumnKeyQ), rows, kind, kindText)
            kind -= 1

            If record(ColumnKeyC) <> Localization.StringTable.EmptyText And (kind = 0 Or kind = 3) Then
                kind = 1
                kindText = Localization.StringTable.DecodedText3239
            End If

            If Me.CurrentMode = Localization.StringTable.CachedText1437 Or Me.CurrentMode = Localization.StringTable.CachedText6210 Then
                firstName = Localization.StringTable.ModeTextA
                secondName = Localization.StringTable.ModeTextB
            ElseIf Me.CurrentMode = Localization.StringTable.CachedString700 Or Me.CurrentMode = Localization.StringTable.StringEntry10868 Then
                firstName = Localization.StringTable.ModeTextC
                secondName = Localization.StringTable.ModeTextD
            End If

            firstId = Forms.DataHelpers.ExecuteNonQuery(Forms.DataHelpers.DbSession.connectionString, Localization.StringTable.QueryPrefix & firstName & Localization.StringTable.GetString1059, True)
            secondId = Forms.DataHelpers.ExecuteNonQuery(Forms.DataHelpers.DbSession.connectionString, Localization.StringTable.QueryPrefix & secondName & Localization.StringTable.GetString1059, True)

            newId = Forms.DataHelpers.ExecuteNonQuery(Forms.DataHelpers.ConnectionHolder.connectionString, Localization.StringTable.LazyString2009, -1)

            Forms.DataHelpers.ExecuteNonQuery(Forms.DataHelpers.ConnectionHolder.connectionString, Localization.StringTable.StringEntry10941 & newId & Localization.StringTable.GetString1160 & Convert.ToString(record(ColumnKeyB)).Replace("'", "''") & Localization.StringTable.GetString1129, False, True, Localization.StringTable.GetString1077 & newId)

            Dim sql As String = Localization.StringTable.StringEntry10942

            sql += Localization.StringTable.StringEntry10943 & IIf(Me.CurrentMode = Localization.StringTable.CachedText1437 _
                    Or Me.CurrentMode = Localization.StringTable.CachedText6210, Forms.BalanceTools.Choice38, Forms.BalanceTools.Choice29) & Localization.StringTable.StringEntry10944 & IIf(Me.CurrentMode = Localization.StringTable.CachedText1437 _
                    Or Me.CurrentMode = Localization.StringTable.CachedText6210, Localization.StringTable.GetString847, Localization.StringTable.GetString838) & Localization.StringTable.GetString1059

            sql += Localization.StringTable.StringEntry10763 & Convert.ToString(record(ColumnKeyC)).Replace("'", "''") & Localization.StringTable.StringEntry10945 & Convert.ToString(record(ColumnKeyD)).Replace("'", "''") & Localization.StringTable.Fragment1 & Convert.ToString(record(ColumnKeyE)).Replace("'", "''") & Localization.StringTable.Fragment2 & Convert.ToString(record(ColumnKeyP)).Replace("'", "''") & Localization.StringTable.GetString1059

            sql += Localization.StringTable.LazyString2237 & firstId & Localization.StringTable.LazyString2238 & secondId & Localization.StringTable.LazyString2261 & firstName & Localization.StringTable.LazyString2262 & secondName & Localization.StringTable.GetString1059

            sql += Localization.StringTable.StringEntry10946 & Convert.ToString(record(ColumnKeyF)).Replace("'", "''") & Localization.StringTable.Fragment3 & Convert.ToString(record(ColumnKeyG)).Replace("'", "''") & Localization.StringTable.GetString1059

            sql += Localization.StringTable.LazyString2240 & Convert.ToString(record(ColumnKeyH)).Replace("'", "''") & Localization.StringTable.Fragment4 & Convert.ToString(record(ColumnKeyI)).Replace("'", "''") & Localization.StringTable.GetCachedString9288 & Convert.ToString(record(ColumnKeyJ)).Replace("'", "''") & Localization.StringTable.Fragment5 & Convert.ToString(record(ColumnKeyK)).Replace("'", "''") & Localization.StringTable.GetString1059

            sql += Localization.StringTable.LazyString2241 & Convert.ToString(record(ColumnKeyL)).Replace("'", "''") & Localization.StringTable.LazyString2243 & Convert.ToString(record(ColumnKeyM)).Replace("'", "''") & Localization.StringTable.GetString1059

            sql += Localization.StringTable.LazyString2235 & Convert.ToString(record(ColumnKeyN)).Replace("'", "''") & Localization.StringTable.LazyString2285 & Convert.ToString(record(ColumnKeyO)).Replace("'", "''") & Localization.StringTable.StringEntry10947

            sql += Localization.StringTable.StringEntry10948 & kindText & Localization.StringTable.StringEntry10765 & kind

            sql += Localization.StringTable.GetString1121 & newId

            Forms.DataHelpers.ExecuteNonQuery(Forms.DataHelpers.ConnectionHolder.connectionString, sql, True, True, Localization.StringTable.EmptyText)

            If Forms.DataHelpers.ExecuteNonQuery(Forms.DataHelpers.ConnectionHolder2.connectionString, Localization.StringTable.LazyString2221 & newId, True) = 0 Then

                Forms.DataHelpers.ExecuteNonQuery(Forms.DataHelpers.ConnectionHolder2.connectionString, Localization.StringTable.LazyString2222 & newId & Localization.StringTable.QuerySuffix, False, True, Localization.StringTable.GetString1077 & newId)

                Forms.DataHelpers.ExecuteNonQuery(Forms.DataHelpers.ConnectionHolder2.connectionString, Localization.StringTable.StringEntry10949 & Convert.ToString(record(ColumnKeyB)).Replace("'", "''") & Localization.StringTable.StringEntry10950 & IIf(Me.CurrentMode = Localization.StringTable.CachedText1437 _
                 Or Me.CurrentMode = Localization.StringTable.CachedText6210, Localization.StringTable.GetString847, Localization.StringTable.GetString838) & Localization.StringTable.LazyString2233 & IIf(Me.CurrentMode = Localization.StringTable.CachedText1437 _
                 Or Me.CurrentMode = Localization.StringTable.CachedText6210, Forms.BalanceTools.Choice38, Forms.BalanceTools.Choice29) & Localization.StringTable.StringEntry10763 & Convert.ToString(record(ColumnKeyC)).Replace("'", "''") & Localization.StringTable.StringEntry10764 & kindText & Localization.StringTable.StringEntry10765 & kind & Localization.StringTable.StringEntry10951 & Convert.ToString(record(ColumnKeyH)).Replace("'", "''") & Localization.StringTable.StringEntry10952 & Convert.ToString(record(ColumnKeyI)).Replace("'", "''") & Localization.StringTable.StringEntry10759 & firstName & Localization.StringTable.StringEntry10760 & secondName & Localization.StringTable.StringEntry10761 & firstId & Localization.StringTable.StringEntry10762 & secondId & Localization.StringTable.GetString1046 & newId, True, True, Localization.StringTable.EmptyText)

                Try
                    If record(ColumnKeyR) <> 0 Then
                        Forms.DataHelpers.ExecuteNonQuery(Forms.DataHelpers.ConnectionHolder2.connectionString, Localization.StringTable.StringEntry10953 & Forms.DataHelpers.RunCounter & Localization.StringTable.StringEntry10954 & record(ColumnKeyR) & Localization.StringTable.GetString1121 & newId, False, True, Localization.StringTable.EmptyText)
                    End If
                Catch castEx As InvalidCastException
                End Try

            End If

        Catch ex As Exception : MsgBox(Err.Description)
        End Try

        Return newId

    End Function

End Class
End Namespace
