Imports System.Data.OleDb
Imports App.Forms.DataHelpers
Imports Localization
Namespace Reports
Partial Public Class ReportForm2
    Inherits Form


    Private Function LoadRowValue(ByVal sodauky As Integer) As Integer

        Dim xc As Integer = sodauky
        Try
            Dim sql As String = StringTable.RecordQuery & sodauky
            DataConnection.Command = New OleDb.OleDbCommand(sql, DataConnection.Connection)
            DataConnection.Reader = DataConnection.Command.ExecuteReader
            DataConnection.Reader.Read()
            If DataConnection.Reader.HasRows Then
                Try

                    xc = CInt(Val(QueryValue(_lastSelection.Connection, StringTable.LazyString2215 & DataConnection.Reader(StringTable.NameColumn).ToString.Replace("'", "''") & StringTable.GetString1059, True)))
                    If xc = 0 Then

                        xc = QueryInteger(_lastSelection.Connection, StringTable.CachedString784, -1)
                        RunCommand(_lastSelection.Connection, StringTable.LazyString2223 & xc & StringTable.GetString1160 & DataConnection.Reader(StringTable.NameColumn).ToString.Replace("'", "''") & StringTable.GetString1094 & DataConnection.Reader(StringTable.CodeColumn).ToString.Replace("'", "''") & StringTable.GetString1160 & DataConnection.Reader(StringTable.LazyString2224) & StringTable.GetString1094 & StringTable.Delimiter & DataConnection.Reader(StringTable.LazyString2225) & StringTable.GetString1076 & DataConnection.Reader(StringTable.LazyString2226) & StringTable.GetString1160 & DataConnection.Reader(StringTable.LazyString2227) & StringTable.LazyString2228 & DataConnection.Reader(StringTable.LazyString2229) & StringTable.GetString1129, True, True, StringTable.Delimiter)
                        RunCommand(_detailTarget.Connection, StringTable.CachedString14966 & xc & StringTable.GetString1076 & DataConnection.Reader(StringTable.CodeColumn).ToString.Replace("'", "''") & StringTable.GetString1160 & DataConnection.Reader(StringTable.NameColumn).ToString.Replace("'", "''") & StringTable.LazyString2228 & DataConnection.Reader(StringTable.LazyString2224) & StringTable.GetString1129, False, True, StringTable.Delimiter)
                    End If


                    RunCommand(_lastSelection.Connection, StringTable.LazyString2230 & DataConnection.Reader(StringTable.LazyString2231) & StringTable.LazyString2232 & DataConnection.Reader(StringTable.NameColumn).ToString.Replace("'", "''") & StringTable.LazyString2233 & DataConnection.Reader(StringTable.CodeColumn).ToString.Replace("'", "''") & StringTable.LazyString2234 & DataConnection.Reader(StringTable.CachedText1306) & StringTable.Delimiter & StringTable.LazyString2235 & DataConnection.Reader(StringTable.LazyString2236) & StringTable.JoinText1 & DataConnection.Reader(StringTable.AmountColumn1) & StringTable.JoinText2 & DataConnection.Reader(StringTable.AmountColumn2) & StringTable.GetString1059 & StringTable.LazyString2237 & DataConnection.Reader(StringTable.LazyString2225) & StringTable.LazyString2238 & DataConnection.Reader(StringTable.LazyString2226) & StringTable.Delimiter & StringTable.LazyString2239 & DataConnection.Reader(StringTable.AmountColumn3) & StringTable.GetString1059 & StringTable.LazyString2240 & DataConnection.Reader(StringTable.AmountColumn4) & StringTable.JoinText3 & DataConnection.Reader(StringTable.AmountColumn5) & StringTable.JoinText4 & DataConnection.Reader(StringTable.AmountColumn6) & StringTable.GetString1059 & StringTable.LazyString2241 & DataConnection.Reader(StringTable.LazyString2242) & StringTable.LazyString2243 & DataConnection.Reader(StringTable.AmountColumn7) & StringTable.GetString1059 & StringTable.LazyString2244 & DataConnection.Reader(StringTable.LazyString2245) & StringTable.JoinText5 & DataConnection.Reader(StringTable.AmountColumn8) & StringTable.GetString1059 & StringTable.LazyString2246 & DataConnection.Reader(StringTable.CachedText1478) & StringTable.JoinText6 & DataConnection.Reader(StringTable.AmountColumn9) & StringTable.GetString1059 & StringTable.LazyString2247 & DataConnection.Reader(StringTable.LazyString2248) & StringTable.LazyString2249 & DataConnection.Reader(StringTable.LazyString2250) & StringTable.GetString1059 & StringTable.LazyString2251 & DataConnection.Reader(StringTable.LazyString2252) & StringTable.LazyString2253 & DataConnection.Reader(StringTable.LazyString2254) & StringTable.GetString1059 & StringTable.LazyString2255 & DataConnection.Reader(StringTable.LazyString2256) & StringTable.LazyString2257 & DataConnection.Reader(StringTable.LazyString2258) & StringTable.GetString1059 & StringTable.LazyString2259 & DataConnection.Reader(StringTable.CachedString767) & StringTable.LazyString2260 & DataConnection.Reader(StringTable.LazyString2224) & StringTable.GetString1059 & StringTable.LazyString2261 & DataConnection.Reader(StringTable.LazyString2227) & StringTable.LazyString2262 & DataConnection.Reader(StringTable.LazyString2229) & StringTable.GetString1059 & StringTable.LazyString2263 & DataConnection.Reader(StringTable.LazyString2264) & StringTable.LazyString2265 & DataConnection.Reader(StringTable.LazyString2266) & StringTable.GetString1059 & StringTable.LazyString2267 & DataConnection.Reader(StringTable.LazyString2268) & StringTable.LazyString2269 & DataConnection.Reader(StringTable.LazyString2270) & StringTable.GetString1059 & StringTable.LazyString2271 & DataConnection.Reader(StringTable.LazyString2272) & StringTable.LazyString2273 & DataConnection.Reader(StringTable.LazyString2274) & StringTable.GetString1059 & StringTable.LazyString2275 & DataConnection.Reader(StringTable.LazyString2276) & StringTable.LazyString2277 & DataConnection.Reader(StringTable.LazyString2278) & StringTable.GetString1059 & StringTable.LazyString2279 & DataConnection.Reader(StringTable.LazyString2280) & StringTable.LazyString2281 & DataConnection.Reader(StringTable.LazyString2282) & StringTable.GetString1059 & StringTable.GetString1121 & xc, True, True, StringTable.Delimiter)
                    RunCommand(_detailTarget.Connection, StringTable.ResourceString14097 & DataConnection.Reader(StringTable.LazyString2227).ToString & StringTable.StringEntry10760 & DataConnection.Reader(StringTable.LazyString2229).ToString & StringTable.StringEntry10761 & DataConnection.Reader(StringTable.LazyString2225) & StringTable.StringEntry10762 & DataConnection.Reader(StringTable.LazyString2226) & StringTable.GetString1046 & xc, True, True, StringTable.Delimiter)
                    Try
                        RunCommand(_lastSelection.Connection, StringTable.CachedString14967 & DataConnection.Reader(StringTable.ExtraColumn1) & StringTable.CachedString14968 & DataConnection.Reader(StringTable.CachedString14969) & StringTable.CachedString14970 & DataConnection.Reader(StringTable.CachedText1303) & StringTable.CachedString14971 & DataConnection.Reader(StringTable.CachedString14972) & StringTable.CachedString14973 & DataConnection.Reader(StringTable.ExtraColumn2) & StringTable.CachedString14974 & DataConnection.Reader(StringTable.CachedText1284) & StringTable.CachedString14975 & DataConnection.Reader(StringTable.CachedText1299) & StringTable.GetString1121 & xc, False, True, StringTable.Delimiter)
                        RunCommand(_lastSelection.Connection, StringTable.CachedString14976 & DataConnection.Reader(StringTable.ExtraColumn3) & StringTable.CachedString14977 & DataConnection.Reader(StringTable.ExtraColumn4) & StringTable.GetString1135 & xc, False, True, StringTable.Delimiter)
                    Catch
                    End Try
                Catch
                    CloseReader(DataConnection.Command, DataConnection.Reader, Nothing)
                    Throw
                End Try
            End If
            CloseReader(DataConnection.Command, DataConnection.Reader, Nothing)
        Catch
            Throw
        End Try
        Return xc
    End Function


    Private Sub HandleKeyDown2(ByVal sender As Object, ByVal e As KeyEventArgs)
        HandleKey(sender, e.KeyCode)
    End Sub

End Class


End Namespace
