Imports mySWTOOL
Imports myGTOOL
Imports System.Data.OleDb
Imports System.ComponentModel
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Schema
Imports Newtonsoft.Json.Serialization
Imports System.Runtime

Imports OpenQA.Selenium
Imports OpenQA.Selenium.PhantomJS
Imports OpenQA.Selenium.Support.UI

Imports MessagingToolkit.Barcode
Imports Localization

Namespace App.Forms
Partial Public Class MainForm2
    Inherits System.Windows.Forms.Form

    Private Sub ProcessCheckedRows(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim i As Integer = 0
        Dim amsg As String = StringTable.DefaultText()
        Dim processed As Integer = 0
        Global.App.Forms2.MainForm.GetProgressForm().GetProgressBar().Maximum = GetDataGridView1().RowCount
        Global.App.Forms2.MainForm.GetProgressForm().GetProgressBar().Value = 0
        'progress bar > step
        Global.App.Forms2.MainForm.GetProgressForm().GetProgressBar().Step = 1
        Global.App.Forms2.MainForm.GetProgressForm().SetMessage(StringTable.DefaultText())
        For i = 0 To GetDataGridView1().RowCount - 1
            Try
                If GetDataGridView1().Item(StringTable.CachedString28220(), i).Value Then
                    SourceDb.Command = New OleDbCommand(StringTable.SelectRecordSql() & GetDataGridView1().Item(StringTable.CachedString28224(), i).Value, SourceDb.connectionString)
                    SourceDb.Reader = SourceDb.Command.ExecuteReader
                    SourceDb.Reader.Read()
                    If SourceDb.Reader.HasRows Then
                        If Val(DataHelpers.GetScalar(TargetDb.connectionString, StringTable.LookupString28465() & UCase(SourceDb.Reader.Item(StringTable.ItemCodeColumn()).ToString.Replace("'", "''")) & StringTable.GetString1059(), True)) = 0 Then
                            Dim intWarehouseCode As Integer
                            Dim intWarehouseTo As Integer
                            RecordId = DataHelpers.GetNextId(TargetDb.connectionString, StringTable.LazyString2009(), -1)
                            intWarehouseCode = DataHelpers.GetScalar(TargetDb.connectionString, StringTable.WarehouseLookupSql() & SourceDb.Reader.Item(StringTable.LazyString2227()).ToString.Replace("'", "''") & StringTable.GetString1059(), True)
                            intWarehouseTo = DataHelpers.GetScalar(TargetDb.connectionString, StringTable.WarehouseLookupSql() & SourceDb.Reader.Item(StringTable.LazyString2229()).ToString.Replace("'", "''") & StringTable.GetString1059(), True)
                            Try
                                If intWarehouseCode = 0 Then intWarehouseCode = ReadRecords(SourceDb.connectionString, DataHelpers.DataConnection.connectionString, StringTable.GetString1121() & SourceDb.Reader.Item(StringTable.LazyString2225()))
                                If intWarehouseTo = 0 Then intWarehouseTo = ReadRecords(SourceDb.connectionString, DataHelpers.DataConnection.connectionString, StringTable.GetString1121() & SourceDb.Reader.Item(StringTable.LazyString2226()))
                            Catch
                                Throw
                            End Try
                            If OwnerKey <> DefaultOwnerKey Then
                                If DataHelpers.GetScalar(DataHelpers.Db.connectionString, StringTable.LazyString2221() & RecordId, True) = 0 Then DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LazyString2222() & RecordId & StringTable.InsertValuesTail(), True, False, StringTable.GetString1077() & RecordId)
                                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LazyString2283() & SourceDb.Reader.Item(StringTable.KeyColumn()) & StringTable.LazyString2284() & SourceDb.Reader.Item(StringTable.ItemCodeColumn()).ToString.Replace("'", "''") & StringTable.GetString1090() & SourceDb.Reader.Item(StringTable.LazyString2224()).ToString.Replace("'", "''") & StringTable.GetString1135() & RecordId, True, True, StringTable.DefaultText())
                                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.NotePrefix() & SourceDb.Reader.Item(StringTable.GetString972()).ToString.Replace("'", "''") & StringTable.CachedText1460() & RecordId, False, True, StringTable.DefaultText())
                                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14187() & SourceDb.Reader.Item(StringTable.ResourceString14188()).ToString.Replace("'", "''") & StringTable.CachedText1460() & RecordId, False, True, StringTable.DefaultText())
                                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14097() & SourceDb.Reader.Item(StringTable.LazyString2227()).ToString.Replace("'", "''") & StringTable.StringEntry10760() & SourceDb.Reader.Item(StringTable.LazyString2229()).ToString.Replace("'", "''") & StringTable.StringEntry10761() & intWarehouseCode & StringTable.StringEntry10762() & intWarehouseTo & StringTable.GetString1046() & RecordId, False, True, StringTable.DefaultText())
                                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt12442() & SourceDb.Reader.Item(StringTable.LazyString2291()).ToString.Replace("'", "''") & StringTable.StringEntry10765() & SourceDb.Reader.Item(StringTable.LazyString2289()) & StringTable.GetString1046() & RecordId, False, True, StringTable.DefaultText())
                                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt12443() & SourceDb.Reader.Item(StringTable.Column5()).ToString.Replace("'", "''") & StringTable.CachedText1460() & RecordId, False, True, StringTable.DefaultText())
                                DataHelpers.ExecuteCommand(DataHelpers.Db.connectionString, StringTable.FinalizeSql(), StringTable.GetString1077() & RecordId)
                            End If
                            DataHelpers.ExecuteNonQuery(TargetDb.connectionString, StringTable.LookupString28466() & RecordId & StringTable.GetString1160() & SourceDb.Reader.Item(StringTable.ItemCodeColumn()).ToString.Replace("'", "''") & StringTable.GetString1094() & SourceDb.Reader.Item(StringTable.KeyColumn()) & StringTable.GetString1160() & SourceDb.Reader.Item(StringTable.LazyString2224()).ToString.Replace("'", "''") & StringTable.GetString1129(), True, True, StringTable.GetString1077() & RecordId)
                            amsg = StringTable.LazyString2230() & SourceDb.Reader.Item(StringTable.LazyString2231()) & StringTable.LazyString2232() & SourceDb.Reader.Item(StringTable.ItemCodeColumn()).ToString.Replace("'", "''") & StringTable.LazyString2233() & SourceDb.Reader.Item(StringTable.KeyColumn()) & StringTable.LazyString2234() & SourceDb.Reader.Item(StringTable.CachedText1306()) & StringTable.DefaultText()
                            amsg += (StringTable.LazyString2235() & SourceDb.Reader.Item(StringTable.LazyString2236()).ToString.Replace("'", "''") & StringTable.SqlSeparator1() & SourceDb.Reader.Item(StringTable.Column1()).ToString.Replace("'", "''") & StringTable.SqlSeparator2() & SourceDb.Reader.Item(StringTable.Column2()).ToString.Replace("'", "''") & StringTable.GetString1059())
                            amsg += (StringTable.LazyString2237() & intWarehouseCode & StringTable.LazyString2238() & intWarehouseTo)
                            amsg += StringTable.LazyString2239() & SourceDb.Reader.Item(StringTable.Column3()).ToString.Replace("'", "''") & StringTable.GetString1059()
                            amsg += (StringTable.LazyString2240() & SourceDb.Reader.Item(StringTable.Column4()).ToString.Replace("'", "''") & StringTable.SqlSeparator3() & SourceDb.Reader.Item(StringTable.Column5()).ToString.Replace("'", "''") & StringTable.SqlSeparator4() & SourceDb.Reader.Item(StringTable.Column6()).ToString.Replace("'", "''") & StringTable.GetString1059())
                            amsg += (StringTable.LazyString2241() & SourceDb.Reader.Item(StringTable.LazyString2242()).ToString.Replace("'", "''") & StringTable.LazyString2243() & SourceDb.Reader.Item(StringTable.Column7()).ToString.Replace("'", "''") & StringTable.GetString1059())
                            amsg += (StringTable.LazyString2244() & SourceDb.Reader.Item(StringTable.LazyString2245()).ToString.Replace("'", "''") & StringTable.SqlSeparator5() & SourceDb.Reader.Item(StringTable.Column8()).ToString.Replace("'", "''") & StringTable.GetString1059())
                            amsg += (StringTable.LazyString2246() & SourceDb.Reader.Item(StringTable.CachedText1478()).ToString.Replace("'", "''") & StringTable.SqlSeparator6() & SourceDb.Reader.Item(StringTable.Column9()).ToString.Replace("'", "''") & StringTable.GetString1059())
                            amsg += (StringTable.LazyString2247() & SourceDb.Reader.Item(StringTable.LazyString2248()).ToString.Replace("'", "''") & StringTable.LazyString2249() & SourceDb.Reader.Item(StringTable.LazyString2250()).ToString.Replace("'", "''") & StringTable.GetString1059())
                            amsg += (StringTable.LazyString2251() & SourceDb.Reader.Item(StringTable.LazyString2252()) & StringTable.LazyString2253() & SourceDb.Reader.Item(StringTable.LazyString2254()).ToString.Replace("'", "''") & StringTable.GetString1059())
                            amsg += (StringTable.LazyString2255() & SourceDb.Reader.Item(StringTable.LazyString2256()) & StringTable.LazyString2257() & SourceDb.Reader.Item(StringTable.LazyString2258()).ToString.Replace("'", "''") & StringTable.GetString1059())
                            amsg += (StringTable.LazyString2259() & SourceDb.Reader.Item(StringTable.CachedString767()).ToString.Replace("'", "''") & StringTable.LazyString2260() & SourceDb.Reader.Item(StringTable.LazyString2224()).ToString.Replace("'", "''") & StringTable.GetString1059())
                            amsg += (StringTable.LazyString2261() & SourceDb.Reader.Item(StringTable.LazyString2227()).ToString.Replace("'", "''") & StringTable.LazyString2262() & SourceDb.Reader.Item(StringTable.LazyString2229()).ToString.Replace("'", "''") & StringTable.GetString1059())
                            amsg += (StringTable.LazyString2263() & SourceDb.Reader.Item(StringTable.LazyString2264()).ToString.Replace("'", "''") & StringTable.LazyString2265() & SourceDb.Reader.Item(StringTable.LazyString2266()).ToString.Replace("'", "''") & StringTable.GetString1059())
                            amsg += (StringTable.LazyString2267() & SourceDb.Reader.Item(StringTable.LazyString2268()) & StringTable.LazyString2269() & SourceDb.Reader.Item(StringTable.LazyString2270()) & StringTable.GetString1059())
                            amsg += (StringTable.LazyString2271() & SourceDb.Reader.Item(StringTable.LazyString2272()).ToString.Replace("'", "''") & StringTable.LazyString2273() & SourceDb.Reader.Item(StringTable.LazyString2274()).ToString.Replace("'", "''") & StringTable.GetString1059())
                            amsg += (StringTable.LazyString2275() & SourceDb.Reader.Item(StringTable.LazyString2276()) & StringTable.LazyString2277() & SourceDb.Reader.Item(StringTable.LazyString2278()).ToString.Replace("'", "''") & StringTable.GetString1059())
                            amsg += (StringTable.LazyString2279() & SourceDb.Reader.Item(StringTable.LazyString2280()).ToString.Replace("'", "''") & StringTable.LazyString2281() & SourceDb.Reader.Item(StringTable.LazyString2282()).ToString.Replace("'", "''") & StringTable.GetString1059())
                            amsg += StringTable.GetString1121() & RecordId
                            DataHelpers.ExecuteNonQuery(TargetDb.connectionString, amsg, True, True, StringTable.DefaultText())
                            DataHelpers.ExecuteNonQuery(TargetDb.connectionString, StringTable.LookupString28467() & SourceDb.Reader.Item(StringTable.ResourceString14188()).ToString.Replace("'", "''") & StringTable.CachedText1460() & RecordId, False, True, StringTable.DefaultText())
                            Try
                                DataHelpers.ExecuteNonQuery(TargetDb.connectionString, StringTable.WaybillNotePrefix() & SourceDb.Reader.Item(StringTable.Column10()).ToString.Replace("'", "''") & StringTable.LazyString2285() & SourceDb.Reader.Item(StringTable.LazyString2286()).ToString.Replace("'", "''") & StringTable.LazyString2287() & SourceDb.Reader.Item(StringTable.GetString972()).ToString.Replace("'", "''") & StringTable.CachedText1460() & RecordId, False, True, StringTable.DefaultText())
                            Catch
                            End Try

                            Try
                                DataHelpers.ExecuteNonQuery(TargetDb.connectionString, StringTable.LazyString2288() & SourceDb.Reader.Item(StringTable.LazyString2289()) & StringTable.LazyString2290() & SourceDb.Reader.Item(StringTable.LazyString2291()).ToString.Replace("'", "''") & StringTable.CachedText1460() & RecordId, False, True, StringTable.DefaultText())
                                DataHelpers.ExecuteNonQuery(TargetDb.connectionString, StringTable.LazyString2292() & SourceDb.Reader.Item(StringTable.LazyString2293()).ToString.Replace("'", "''") & StringTable.CachedText1460() & RecordId, False, True, StringTable.DefaultText())
                            Catch
                            End Try

                            If OwnerKey <> DefaultOwnerKey Then
                                Try
                                    DataHelpers.ExecuteNonQuery(TargetDb.connectionString, StringTable.CachedString14967() & SourceDb.Reader.Item(StringTable.Column11()) & StringTable.CachedString14968() & SourceDb.Reader.Item(StringTable.CachedString14969()) & StringTable.CachedString14970() & SourceDb.Reader.Item(StringTable.CachedText1303()) & StringTable.GetTableString27065() & SourceDb.Reader.Item(StringTable.CachedString14972()) & StringTable.GetTableString27066() & SourceDb.Reader.Item(StringTable.Column12()) & StringTable.CachedString14974() & SourceDb.Reader.Item(StringTable.CachedText1284()) & StringTable.CachedString14975() & SourceDb.Reader.Item(StringTable.CachedText1299()) & StringTable.GetString1121() & RecordId, False, True, StringTable.DefaultText())
                                Catch
                                End Try
                            End If
                            If OwnerKey = DefaultOwnerKey Then DataHelpers.ExecuteNonQuery(TargetDb.connectionString, StringTable.LookupString28386() & Global.App.Forms2.MainForm.GetUserForm().UserId & StringTable.GetString1121() & RecordId, False, True, StringTable.DefaultText())
                            Try
                                DataHelpers.ExecuteNonQuery(TargetDb.connectionString, StringTable.LookupString28410() & SourceDb.Reader.Item(StringTable.StringAt6494()) & StringTable.GetString1046() & RecordId, False, True, StringTable.DefaultText())
                                DataHelpers.ExecuteNonQuery(TargetDb.connectionString, StringTable.LookupString28412() & SourceDb.Reader.Item(StringTable.LookupString28434()).ToString.Replace("'", "''") & StringTable.CachedText1460() & RecordId, False, True, StringTable.DefaultText())
                                DataHelpers.ExecuteNonQuery(TargetDb.connectionString, StringTable.LookupString28413() & SourceDb.Reader.Item(StringTable.Text19488()).ToString.Replace("'", "''") & StringTable.LookupString28414() & SourceDb.Reader.Item(StringTable.Text19489()) & StringTable.GetString1046() & RecordId, False, True, StringTable.DefaultText())
                                amsg = StringTable.StringAt12510()
                                amsg += StringTable.LookupString28468() & SourceDb.Reader.Item(StringTable.Column13()) & StringTable.LookupString28469() & SourceDb.Reader.Item(StringTable.LazyString2295()) & StringTable.LazyString2296() & SourceDb.Reader.Item(StringTable.LazyString2297())
                                amsg += StringTable.LookupString28470() & SourceDb.Reader.Item(StringTable.LazyString2289())
                                amsg += StringTable.StringEntry10948() & SourceDb.Reader.Item(StringTable.LazyString2291()).ToString.Replace("'", "''") & StringTable.LookupString28471() & SourceDb.Reader.Item(StringTable.CachedText1314()) & StringTable.LookupString28472() & SourceDb.Reader.Item(StringTable.LookupString28433())
                                amsg += StringTable.LookupString28473() & SourceDb.Reader.Item(StringTable.Column14()).ToString & StringTable.GetString1059()
                                amsg += StringTable.LookupString28474() & SourceDb.Reader.Item(StringTable.LazyString2299()).ToString.Replace("'", "''") & StringTable.LookupString28475() & SourceDb.Reader.Item(StringTable.LazyString2301()).ToString.Trim.Replace("'", "''") & StringTable.LookupString28476() & SourceDb.Reader.Item(StringTable.LazyString2303()) & StringTable.GetString1155()
                                amsg += StringTable.GetString1046() & RecordId
                                DataHelpers.ExecuteNonQuery(TargetDb.connectionString, amsg, False, True, StringTable.DefaultText())
                            Catch
                            End Try
                            DataHelpers.ExecuteCommand(TargetDb.connectionString, StringTable.CachedString784(), StringTable.GetString1077() & RecordId)
                            processed += 1
                        End If
                    End If
                    Call DataHelpers.CloseReader(SourceDb.Command, SourceDb.Reader, Nothing)
                End If
            Catch ex As Exception
                MsgBox(Err.Description, MsgBoxStyle.Critical)
                If SourceDb.Reader IsNot Nothing AndAlso Not SourceDb.Reader.IsClosed Then Call DataHelpers.CloseReader(SourceDb.Command, SourceDb.Reader, Nothing)
            End Try
            Global.App.Forms2.MainForm.GetProgressForm().StepProgress()
        Next
        Global.App.Forms2.MainForm.GetProgressForm().Close()
        MsgBox(StringTable.LookupString28477() & processed & StringTable.LookupString28478(), MsgBoxStyle.Information)
        If GetRadioButton1().Checked Then SourceDb.CloseConnection(SourceDb)
        Call Reload()
        Call ToggleMainPanel(sender, e)
    End Sub

End Class
End Namespace
