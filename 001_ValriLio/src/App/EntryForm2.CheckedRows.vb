Imports System.Data.OleDb
Imports Microsoft.VisualBasic.CompilerServices
Imports App.Forms
Imports App.Forms.DataHelpers
Imports Localization

Namespace App
    Partial Public Class EntryForm2
        Inherits Form

        Private Sub ProcessCheckedRows(sender As Object, e As EventArgs)
            Dim Status As Integer = 0
            For i = 0 To EntryGrid.RowCount - 1
                If EntryGrid.Rows(i).Cells(GetSelectColumn.Name).Value = True Then Status += 1
            Next
            If Status = 0 Then
                MsgBox(StringTable.LazyString2210(), MsgBoxStyle.Information)
                CloseEditor(sender, e)
            Else
                If MsgBox(StringTable.LazyString2211() & Status & StringTable.LazyString2212(), MsgBoxStyle.YesNo) = vbYes Then
                    Dim Sql As String = StringTable.CachedString0()
                    Dim ReceiptNo As Integer
                    Dim ReceiptID As Integer
                    Dim ReceiptCount As Integer
                    Dim VoucherID As Integer
                    Dim tr As Boolean = False
                    ReceiptNo = 0
                    ReceiptCount = 0
                    Dim Current_Receipt As Integer = Val(Mid(GetFilterComboBox.Text, 104))
                    For i = 0 To EntryGrid.RowCount - 1
                        If EntryGrid.Rows(i).Cells(GetSelectColumn.Name).Value = True Then
                            If EntryGrid.Rows(i).Cells(GetFlagColumn.Name).Value = BalanceTools.Choice01 Or EntryGrid.Rows(i).Cells(GetFlagColumn.Name).Value = BalanceTools.Choice02 Then
                                Db.Command = New OleDbCommand(StringTable.LazyString2191() & EntryGrid.Rows(i).Cells(GetColorColumn.Name).Value, Db.connectionString)
                                Db.Reader = Db.Command.ExecuteReader
                                Dim Values As Object
                                Do While Db.Reader.Read
                                    Try
                                        ReceiptID = 0
                                        Dim Str_Year As Integer = 0
                                        If Not _isAutoSave Then
                                            ReceiptID = Db.Reader(StringTable.CachedString784())
                                        Else
                                            Str_Year = CInt(ExecuteNonQuery(DataConnection.connectionString, StringTable.LazyString2213() & Db.Reader(StringTable.CachedString784()), True))
                                            If Str_Year > 0 Then ReceiptID = CInt(ExecuteNonQuery(_primaryData.connectionString, StringTable.LazyString2214() & Str_Year, True))
                                            If ReceiptID <= 0 Then _
                                           ReceiptID = CInt(ExecuteNonQuery(_primaryData.connectionString, StringTable.LazyString2215() & Db.Reader(StringTable.CachedString79()) & StringTable.GetString1059(), True))
                                        End If
                                        tr = True
                                        If GetEnableCheckBox.Checked Then
                                            If MsgBox(StringTable.LazyString2216() & Db.Reader(StringTable.CachedString730()) & StringTable.LazyString2217() &
                                                      Db.Reader(StringTable.CachedString79()) & StringTable.LazyString2218() &
                                                      DateHelper.YyyyMmDdToDisplay(Db.Reader(StringTable.CachedString723())) & StringTable.LazyString2219() &
                                                      StringTable.CachedText1528() & StringTable.GetString1059() &
                                                      TextFormatter.PadText(GetModeComboBox.Text, 100, " "c).Trim() & StringTable.GetString1059() &
                                                      StringTable.CachedText1528() & StringTable.LazyString2220(), MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                                                tr = False
                                            End If
                                        End If
                                        If tr Then
                                            If ReceiptID = 0 Then
                                                DataConnection.Command = New OleDbCommand(StringTable.CachedText1570() & Db.Reader(StringTable.CachedString784()), DataConnection.connectionString)
                                                DataConnection.Reader = DataConnection.Command.ExecuteReader
                                                DataConnection.Reader.Read()
                                                If DataConnection.Reader.HasRows Then
                                                    ReceiptID = ExecuteNonQuery(_primaryData.connectionString, StringTable.LazyString2009(), -1)
                                                    If ExecuteNonQuery(_secondaryData.connectionString, StringTable.LazyString2221() & ReceiptID, True) = 0 Then
                                                        ExecuteNonQuery(_secondaryData.connectionString, StringTable.LazyString2222() & ReceiptID & StringTable.CachedString194(), True, True, StringTable.GetString1077() & ReceiptID)
                                                    End If
                                                    ExecuteNonQuery(_primaryData.connectionString, StringTable.LazyString2223() & ReceiptID & StringTable.GetString1160() &
                                                        SqlText(DataConnection.Reader(StringTable.CachedString200())) & StringTable.GetString1094() &
                                                        SqlText(DataConnection.Reader(StringTable.CachedString83())) & StringTable.GetString1160() &
                                                        SqlText(DataConnection.Reader(StringTable.LazyString2224())) & StringTable.GetString1094() & StringTable.CachedString0() &
                                                        SqlText(DataConnection.Reader(StringTable.LazyString2225())) & StringTable.GetString1076() &
                                                        SqlText(DataConnection.Reader(StringTable.LazyString2226())) & StringTable.GetString1160() &
                                                        SqlText(DataConnection.Reader(StringTable.LazyString2227())) & StringTable.LazyString2228() &
                                                        SqlText(DataConnection.Reader(StringTable.LazyString2229())) & StringTable.GetString1129(), True, True, StringTable.GetString1077() & ReceiptID)
                                                    Sql = StringTable.LazyString2230() & DataConnection.Reader(StringTable.LazyString2231()) & StringTable.LazyString2232() &
                                                        DataConnection.Reader(StringTable.CachedString200()) & StringTable.LazyString2233() &
                                                        DataConnection.Reader(StringTable.CachedString83()) & StringTable.LazyString2234() &
                                                        DataConnection.Reader(StringTable.CachedText1306()) & StringTable.CachedString0()
                                                    Sql += StringTable.LazyString2235() & DataConnection.Reader(StringTable.LazyString2236()) & StringTable.CachedText1772() &
                                                        DataConnection.Reader(StringTable.CachedText1572()) & StringTable.CachedText1773() &
                                                        DataConnection.Reader(StringTable.CachedText1573()) & StringTable.GetString1059()
                                                    Sql += StringTable.LazyString2237() & DataConnection.Reader(StringTable.LazyString2225()) & StringTable.LazyString2238() &
                                                        DataConnection.Reader(StringTable.LazyString2226()) & StringTable.CachedString0()
                                                    Sql += StringTable.LazyString2239() & DataConnection.Reader(StringTable.CachedText1571()) & StringTable.GetString1059()
                                                    Sql += StringTable.LazyString2240() & DataConnection.Reader(StringTable.CachedText1574()) & StringTable.CachedText1775() &
                                                        DataConnection.Reader(StringTable.CachedText1575()) & StringTable.CachedText1776() &
                                                        DataConnection.Reader(StringTable.CachedText1576()) & StringTable.GetString1059()
                                                    Sql += StringTable.LazyString2241() & DataConnection.Reader(StringTable.LazyString2242()) & StringTable.LazyString2243() &
                                                        DataConnection.Reader(StringTable.CachedText1765()) & StringTable.GetString1059()
                                                    Sql += StringTable.LazyString2244() & DataConnection.Reader(StringTable.LazyString2245()) & StringTable.CachedText1777() &
                                                        DataConnection.Reader(StringTable.CachedText1763()) & StringTable.GetString1059()
                                                    Sql += StringTable.LazyString2246() & DataConnection.Reader(StringTable.CachedText1478()) & StringTable.CachedText1779() &
                                                        DataConnection.Reader(StringTable.CachedText1764()) & StringTable.GetString1059()
                                                    Sql += StringTable.LazyString2247() & DataConnection.Reader(StringTable.LazyString2248()) & StringTable.LazyString2249() &
                                                        DataConnection.Reader(StringTable.LazyString2250()) & StringTable.GetString1059()
                                                    Sql += StringTable.LazyString2251() & DataConnection.Reader(StringTable.LazyString2252()) & StringTable.LazyString2253() &
                                                        DataConnection.Reader(StringTable.LazyString2254()) & StringTable.GetString1059()
                                                    Sql += StringTable.LazyString2255() & DataConnection.Reader(StringTable.LazyString2256()) & StringTable.LazyString2257() &
                                                        DataConnection.Reader(StringTable.LazyString2258()) & StringTable.GetString1059()
                                                    Sql += StringTable.LazyString2259() & DataConnection.Reader(StringTable.CachedString767()) & StringTable.LazyString2260() &
                                                        DataConnection.Reader(StringTable.LazyString2224()) & StringTable.GetString1059()
                                                    Sql += StringTable.LazyString2261() & DataConnection.Reader(StringTable.LazyString2227()) & StringTable.LazyString2262() &
                                                        DataConnection.Reader(StringTable.LazyString2229()) & StringTable.GetString1059()
                                                    Sql += StringTable.LazyString2263() & DataConnection.Reader(StringTable.LazyString2264()) & StringTable.LazyString2265() &
                                                        DataConnection.Reader(StringTable.LazyString2266()) & StringTable.GetString1059()
                                                    Sql += StringTable.LazyString2267() & DataConnection.Reader(StringTable.LazyString2268()) & StringTable.LazyString2269() &
                                                        DataConnection.Reader(StringTable.LazyString2270()) & StringTable.GetString1059()
                                                    Sql += StringTable.LazyString2271() & DataConnection.Reader(StringTable.LazyString2272()) & StringTable.LazyString2273() &
                                                        DataConnection.Reader(StringTable.LazyString2274()) & StringTable.GetString1059()
                                                    Sql += StringTable.LazyString2275() & DataConnection.Reader(StringTable.LazyString2276()) & StringTable.LazyString2277() &
                                                        DataConnection.Reader(StringTable.LazyString2278()) & StringTable.GetString1059()
                                                    Sql += StringTable.LazyString2279() & DataConnection.Reader(StringTable.LazyString2280()) & StringTable.LazyString2281() &
                                                        DataConnection.Reader(StringTable.LazyString2282()) & StringTable.GetString1059()
                                                    Sql &= StringTable.GetString1121() & ReceiptID
                                                    ExecuteNonQuery(_primaryData.connectionString, Sql, True, True, StringTable.CachedString0())
                                                    ExecuteNonQuery(_secondaryData.connectionString, StringTable.LazyString2283() & DataConnection.Reader(StringTable.CachedString83()) & StringTable.LazyString2284() &
                                                        DataConnection.Reader(StringTable.CachedString200()) & StringTable.GetString1090() &
                                                        DataConnection.Reader(StringTable.LazyString2224()) & StringTable.GetString1135() & ReceiptID, True, True, StringTable.CachedString0())
                                                    Try
                                                        ExecuteNonQuery(_primaryData.connectionString, StringTable.CachedText1781() & DataConnection.Reader(StringTable.CachedText1578()) & StringTable.LazyString2285() &
                                                            DataConnection.Reader(StringTable.LazyString2286()) & StringTable.LazyString2287() &
                                                            DataConnection.Reader(StringTable.GetString972()) & StringTable.CachedText1460() & ReceiptID, False, True, StringTable.CachedString0())
                                                        ExecuteNonQuery(_secondaryData.connectionString, StringTable.CachedText1788() & DataConnection.Reader(StringTable.GetString972()) & StringTable.CachedText1460() & ReceiptID, False, True, StringTable.CachedString0())
                                                        ExecuteNonQuery(_primaryData.connectionString, StringTable.LazyString2288() & DataConnection.Reader(StringTable.LazyString2289()) & StringTable.LazyString2290() &
                                                            DataConnection.Reader(StringTable.LazyString2291()) & StringTable.CachedText1460() & ReceiptID, False, True, StringTable.CachedString0())
                                                        ExecuteNonQuery(_primaryData.connectionString, StringTable.LazyString2292() & DataConnection.Reader(StringTable.LazyString2293()) & StringTable.CachedText1460() & ReceiptID, False, True, StringTable.CachedString0())
                                                        ExecuteNonQuery(_primaryData.connectionString, StringTable.LazyString2294() & Val(DataConnection.Reader(StringTable.LazyString2295()).ToString()) & StringTable.LazyString2296() &
                                                            Val(DataConnection.Reader(StringTable.LazyString2297()).ToString()) & StringTable.GetString1121() & ReceiptID, False, True, StringTable.CachedString0())
                                                        ExecuteNonQuery(_primaryData.connectionString, StringTable.LazyString2298() & DataConnection.Reader(StringTable.LazyString2299()).ToString().Trim() & StringTable.GetString1135() & ReceiptID, False, True, StringTable.CachedString0())
                                                        ExecuteNonQuery(_primaryData.connectionString, StringTable.LazyString2300() & DataConnection.Reader(StringTable.LazyString2301()).ToString().Trim() & StringTable.GetString1135() & ReceiptID, False, True, StringTable.CachedString0())
                                                        ExecuteNonQuery(_primaryData.connectionString, StringTable.LazyString2302() & DataConnection.Reader(StringTable.LazyString2303()) & StringTable.GetString1121() & ReceiptID, False, True, StringTable.CachedString0())
                                                    Catch ex As Exception
                                                    End Try
                                                    ReceiptNo += 1
                                                End If
                                                ExecuteNonQuery(DataConnection.Command, DataConnection.Reader, Nothing)
                                            End If
                                            VoucherID = ExecuteNonQuery(_secondaryData.connectionString, StringTable.GetString1138(), -1)
                                            ExecuteNonQuery(_secondaryData.connectionString, StringTable.GetString1139() & VoucherID & StringTable.GetString1076() & Current_Receipt & StringTable.GetString1076() & ViewMode & StringTable.CachedString194(), True, True, StringTable.GetString1077() & VoucherID)
                                            ExecuteNonQuery(_secondaryData.connectionString, StringTable.GetString1140() & SqlText(Db.Reader(StringTable.CachedString723())) & StringTable.GetString1094() & StringTable.CachedText1915() &
                                                SqlText(Db.Reader(StringTable.CachedString725())) & StringTable.GetString1094() & StringTable.LazyString2304() & Current_Receipt &
                                                StringTable.CachedText1680() & ReceiptID & StringTable.GetString1088() & SqlText(Db.Reader(StringTable.CachedString83())) &
                                                StringTable.CachedText1916() & StringTable.CachedText1735() & SqlText(Db.Reader(StringTable.CachedString79())) & StringTable.GetString1090() &
                                                SqlText(Db.Reader(StringTable.CachedString80())) & StringTable.GetString1094() & StringTable.GetString1142() &
                                                SqlText(Db.Reader(StringTable.CachedString730())) & StringTable.GetStringSlot2305() & SqlText(Db.Reader(StringTable.CachedString732())) &
                                                StringTable.GetString1076() & StringTable.GetString1097() & SqlText(Db.Reader(StringTable.CachedString767())) &
                                                StringTable.GetString1059() & StringTable.GetString1100() & VoucherID, True, True, StringTable.CachedString0())
                                            ExecuteNonQuery(_secondaryData.connectionString, StringTable.LazyString2139() & Db.Reader(StringTable.LazyString2074()) & StringTable.GetStringSlot2306() &
                                                Db.Reader(StringTable.CachedString758()) & StringTable.GetStringSlot2307() & Db.Reader(StringTable.CachedText1319()) &
                                                StringTable.GetStringSlot2308() & Db.Reader(StringTable.CachedString755()) & StringTable.GetString1107() & VoucherID, False, True, StringTable.CachedString0())
                                            ExecuteNonQuery(_secondaryData.connectionString, StringTable.GetStringSlot2309() & Db.Reader(StringTable.CachedText1318()) & StringTable.GetStringSlot2310() & VoucherID, False, True, StringTable.CachedString0())
                                            ExecuteNonQuery(_secondaryData.connectionString, StringTable.GetStringSlot2311() & Db.Reader(StringTable.GetStringSlot2312()) & StringTable.GetStringSlot2310() & VoucherID, False, True, StringTable.CachedString0())
                                            ExecuteNonQuery(_secondaryData.connectionString, StringTable.LazyString2149() & FirstOptionComboBox.SelectedIndex & StringTable.GetString1159() & SecondOptionComboBox.SelectedIndex & StringTable.GetString1121() & VoucherID, False, True, StringTable.CachedString0())
                                            If FeatureFlag1 Or FeatureFlag2 Or FeatureFlag3 Then
                                                Try
                                                    ExecuteNonQuery(_secondaryData.connectionString, StringTable.LazyString2153() & Db.Reader(StringTable.CachedText1320()) & StringTable.GetString1163() &
                                                        Db.Reader(StringTable.CachedText1321()) & StringTable.GetString1164() & Db.Reader(StringTable.CachedString376()) &
                                                        StringTable.GetString1076() & StringTable.GetString1165() & Db.Reader(StringTable.CachedText1322()) &
                                                        StringTable.GetString1166() & Db.Reader(StringTable.CachedText1323()) & StringTable.GetString1167() &
                                                        Db.Reader(StringTable.CachedText1327()) & StringTable.GetString1076() & StringTable.GetString1168() &
                                                        Db.Reader(StringTable.CachedText1324()) & StringTable.GetString1169() & Db.Reader(StringTable.CachedString422()) &
                                                        StringTable.GetString1170() & Db.Reader(StringTable.CachedText1325()) & StringTable.GetString1076() &
                                                        StringTable.GetString1171() & Db.Reader(StringTable.CachedText1326()) & StringTable.GetString1172() &
                                                        Db.Reader(StringTable.CachedText1328()) & StringTable.GetString1100() & VoucherID, True, True, StringTable.CachedString0())
                                                    ExecuteNonQuery(_secondaryData.connectionString, StringTable.LazyString2154() & Db.Reader(StringTable.CachedText1329()) & StringTable.GetString1174() &
                                                        Db.Reader(StringTable.CachedText1330()) & StringTable.GetString1175() & Db.Reader(StringTable.CachedText1339()) &
                                                        StringTable.GetString1076() & StringTable.GetString1176() & Db.Reader(StringTable.CachedText1331()) &
                                                        StringTable.GetString1177() & Db.Reader(StringTable.CachedText1332()) & StringTable.GetString1178() &
                                                        Db.Reader(StringTable.CachedText1336()) & StringTable.GetString1076() & StringTable.GetString1179() &
                                                        Db.Reader(StringTable.CachedText1333()) & StringTable.GetString1180() & Db.Reader(StringTable.CachedText1338()) &
                                                        StringTable.CachedText1181() & Db.Reader(StringTable.CachedText1334()) & StringTable.GetString1076() &
                                                        StringTable.CachedText1182() & Db.Reader(StringTable.CachedText1335()) & StringTable.GetString1076() &
                                                        StringTable.CachedText1183() & Db.Reader(StringTable.CachedText1337()) & StringTable.GetString1100() & VoucherID, True, True, StringTable.CachedString0())
                                                    ExecuteNonQuery(_secondaryData.connectionString, StringTable.LazyString2155() & Db.Reader(StringTable.CachedText1340()) & StringTable.CachedText1185() &
                                                        Db.Reader(StringTable.CachedText1341()) & StringTable.CachedText1186() & Db.Reader(StringTable.CachedText1342()) &
                                                        StringTable.CachedText1187() & Db.Reader(StringTable.CachedText1343()) & StringTable.CachedText1188() &
                                                        Db.Reader(StringTable.CachedText1344()) & StringTable.GetString1100() & VoucherID, True, True, StringTable.CachedString0())
                                                    ExecuteNonQuery(_secondaryData.connectionString, StringTable.LazyString2156() & Db.Reader(StringTable.CachedText1345()) & StringTable.CachedText1190() &
                                                        Db.Reader(StringTable.CachedText1346()) & StringTable.CachedText1191() & Db.Reader(StringTable.CachedText1347()) &
                                                        StringTable.CachedText1192() & Db.Reader(StringTable.CachedText1348()) & StringTable.CachedText1193() &
                                                        Db.Reader(StringTable.CachedText1349()) & StringTable.GetString1107() & VoucherID, True, True, StringTable.CachedString0())
                                                    ExecuteNonQuery(_secondaryData.connectionString, StringTable.LazyString2157() & Db.Reader(StringTable.CachedString199()) & StringTable.CachedText1195() &
                                                        Db.Reader(StringTable.CachedText1319()) & StringTable.GetString1100() & VoucherID, True, True, StringTable.CachedString0())
                                                    ExecuteNonQuery(_secondaryData.connectionString, StringTable.LazyString2158() & Db.Reader(StringTable.CachedString449()) & StringTable.CachedText1197() &
                                                        Db.Reader(StringTable.CachedText1350()) & StringTable.GetString1107() & VoucherID, True, True, StringTable.CachedString0())
                                                    ExecuteNonQuery(_secondaryData.connectionString, StringTable.LazyString2159() & Db.Reader(StringTable.CachedString748()) & StringTable.GetString1107() & VoucherID, True, True, StringTable.CachedString0())
                                                    ExecuteNonQuery(_secondaryData.connectionString, StringTable.LazyString2160() & Db.Reader(StringTable.CachedString770()) & StringTable.GetString1107() & VoucherID, False, True, StringTable.CachedString0())
                                                    ExecuteNonQuery(_secondaryData.connectionString, StringTable.LazyString2161() & Db.Reader(StringTable.CachedString705()) & StringTable.CachedText1202() &
                                                        Db.Reader(StringTable.CachedString708()) & StringTable.GetString1107() & VoucherID, False, True, StringTable.CachedString0())
                                                    Try
                                                        ExecuteNonQuery(_secondaryData.connectionString, StringTable.LazyString2163() & Db.Reader(StringTable.CachedString711()) & StringTable.GetString1107() & VoucherID, False, True, StringTable.CachedString0())
                                                    Catch ex As Exception
                                                    End Try
                                                    ExecuteNonQuery(_secondaryData.connectionString, StringTable.LazyString2164() & Db.Reader(StringTable.GetStringSlot2313()) & StringTable.GetString1100() & VoucherID, False, True, StringTable.CachedString0())
                                                    ExecuteNonQuery(_secondaryData.connectionString, StringTable.LazyString2165() & Db.Reader(StringTable.CachedString714()) & StringTable.CachedText1207() &
                                                        Db.Reader(StringTable.CachedString702()) & StringTable.GetString1107() & VoucherID, False, True, StringTable.CachedString0())
                                                    ExecuteNonQuery(_secondaryData.connectionString, StringTable.LazyString2166() & Db.Reader(StringTable.CachedText1351()) & StringTable.CachedText1213() &
                                                        Db.Reader(StringTable.CachedText1356()) & StringTable.GetString1107() & VoucherID, True, True, StringTable.CachedString0())
                                                    ExecuteNonQuery(_secondaryData.connectionString, StringTable.LazyString2167() & Db.Reader(StringTable.CachedText1352()) & StringTable.CachedText1215() &
                                                        Db.Reader(StringTable.CachedText1357()) & StringTable.GetString1107() & VoucherID, True, True, StringTable.CachedString0())
                                                    ExecuteNonQuery(_secondaryData.connectionString, StringTable.LazyString2168() & Db.Reader(StringTable.CachedText1353()) & StringTable.GetString1100() & VoucherID, True, True, StringTable.CachedString0())
                                                    ExecuteNonQuery(_secondaryData.connectionString, StringTable.LazyString2169() & Db.Reader(StringTable.CachedText1354()) & StringTable.GetString1107() & VoucherID, False, True, StringTable.CachedString0())
                                                    ExecuteNonQuery(_secondaryData.connectionString, StringTable.LazyString2170() & Db.Reader(StringTable.CachedText1355()) & StringTable.GetString1107() & VoucherID, False, True, StringTable.CachedString0())
                                                Catch ex As Exception
                                                End Try
                                            End If
                                            If ViewMode = BalanceTools.Choice02 Then
                                                BalanceTools.WriteSignedAmount(ReceiptID, CInt(BalanceTools.Choice13), CInt(BalanceTools.Choice11), CDbl(NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.CachedText1280(), New Object() {Db.Reader(StringTable.CachedString732())}, Nothing, Nothing, Nothing)), _secondaryData.connectionString)
                                                BalanceTools.WriteSignedAmount(Current_Receipt, CInt(BalanceTools.BackupPrefix), CInt(BalanceTools.Choice11), CDbl(NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.CachedText1280(), New Object() {Db.Reader(StringTable.CachedString732())}, Nothing, Nothing, Nothing)), _secondaryData.connectionString)
                                            Else
                                                BalanceTools.WriteSignedAmount(ReceiptID, CInt(BalanceTools.BackupPrefix), CInt(BalanceTools.Choice11), CDbl(NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.CachedText1280(), New Object() {Db.Reader(StringTable.CachedString732())}, Nothing, Nothing, Nothing)), _secondaryData.connectionString)
                                                BalanceTools.WriteSignedAmount(Current_Receipt, CInt(BalanceTools.Choice13), CInt(BalanceTools.Choice11), CDbl(NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.CachedText1280(), New Object() {Db.Reader(StringTable.CachedString732())}, Nothing, Nothing, Nothing)), _secondaryData.connectionString)
                                            End If
                                            Values = Nothing
                                            Values = New Object(9) {}
                                            Values(BalanceTools.AccountColumn) = Db.Reader(StringTable.CachedString723())
                                            Values(BalanceTools.CategoryColumn) = StringTable.CachedString0()
                                            Values(BalanceTools.Choice56) = IIf(ViewMode = BalanceTools.Choice02, ReceiptID, Current_Receipt)
                                            Values(BalanceTools.AmountColumn) = NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.CachedText1280(), New Object() {Db.Reader(StringTable.CachedString732())}, Nothing, Nothing, Nothing)
                                            Values(BalanceTools.Choice55) = Db.Reader(StringTable.CachedString725())
                                            Values(BalanceTools.Choice53) = IIf(ViewMode = BalanceTools.Choice02, Current_Receipt, ReceiptID)
                                            Values(BalanceTools.Choice57) = Db.Reader(StringTable.CachedString767())
                                            Values(BalanceTools.Choice59) = VoucherID
                                            If Not _isAutoSave Then
                                                BalanceTools.WriteComparisonRows(Values, False, CInt(BalanceTools.Choice61), DataConnection.connectionString, _secondaryData.connectionString)
                                            Else
                                                BalanceTools.WriteComparisonRows(Values, False, CInt(BalanceTools.Choice61), _primaryData.connectionString, _secondaryData.connectionString)
                                            End If
                                        End If
                                    Catch ex As Exception
                                        EntryGrid.Rows(i).Cells(GetSelectColumn.Name).Value = False
                                        Continue Do
                                    End Try
                                    If ExecuteNonQuery(_secondaryData.connectionString, StringTable.GetStringSlot2314() & VoucherID & StringTable.GetStringSlot2315() &
                                                       Db.Reader(StringTable.CachedString79()) & StringTable.GetStringSlot2316() &
                                                       Db.Reader(StringTable.CachedString723()) & StringTable.GetStringSlot2317() &
                                                       Db.Reader(StringTable.CachedString730()), True) > 0 Then
                                        ReceiptCount += 1
                                    Else
                                        EntryGrid.Rows(i).Cells(GetSelectColumn.Name).Value = False
                                    End If
                                Loop
                                ExecuteNonQuery(Db.Command, Db.Reader, Nothing)
                            End If
                        End If
                    Next
                    If GetActiveCheckBox.Checked And ReceiptCount > 0 Then
                        For i = 0 To EntryGrid.RowCount - 1
                            If EntryGrid.Rows(i).Cells(GetSelectColumn.Name).Value = True Then
                                If EntryGrid.Rows(i).Cells(GetFlagColumn.Name).Value = BalanceTools.Choice01 Or EntryGrid.Rows(i).Cells(GetFlagColumn.Name).Value = BalanceTools.Choice02 Then
                                    BatchNumber = CInt(EntryGrid.Rows(i).Cells(GetColorColumn.Name).Value)
                                    SaveRecords()
                                    ExecuteNonQuery(Db.connectionString, StringTable.LazyString2189() & BatchNumber, True, True, StringTable.CachedString0())
                                End If
                            End If
                        Next
                        RefreshGrid()
                    End If
                    MsgBox(StringTable.LazyString2211() & ReceiptCount & StringTable.GetStringSlot2318(), MsgBoxStyle.Information)
                    OnRefreshClick2(sender, e)
                End If
            End If
        End Sub

        Private Function SqlText(value As Object) As String
            Return CStr(Operators.ConcatenateObject(String.Empty, value)).Replace("'", "''")
        End Function
    End Class
End Namespace
