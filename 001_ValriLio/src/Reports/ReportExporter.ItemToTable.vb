' Copies one source row, chosen by purchase side and item id, into a single record of a
' caller-named table, and returns that record's id. ExportRecords reads the first matching row
' and, when no record id is supplied, inserts a fresh record. It then fills the record through
' several independent UPDATE statements. Each group of updates sits in its own empty Try/Catch, so
' a failing group leaves its columns unchanged while the later groups still run. Firm details come
' from DataHelpers.SettingsStore, and counterparty details come from a separate lookup or from the
' source row.
Imports App.Forms
Imports Localization

Namespace Reports
Partial Module ReportExporter
    ''' <summary>
    ''' These are public integer positions of the module and are not in declaration order
    ''' (ColumnCode is 1, ColumnTitle 2, ColumnLabel 3). Any code that indexes by them depends on
    ''' these exact values.
    ''' </summary>
    Public Const ColumnLabel As Integer = 3
    Public Const ColumnCode As Integer = 1
    Public Const ColumnTitle As Integer = 2
    Public Const ColumnText As Integer = 13
    Public Const FirstDataRow As Integer = 4
    Public Const ColumnNineteen As Integer = 19
    Public Const ColumnTwenty As Integer = 20
    Public Const ColumnDateB As Integer = 31

    ''' <summary>
    ''' Returns the record id that was written: a new id when recordId is 0 and a source row exists,
    ''' otherwise the recordId passed in. When no source row matches and no id is passed, nothing is
    ''' written and 0 is returned. purchasedBy is compared against fixed strings to choose which
    ''' field groups receive the firm data and which receive the counterparty data.
    ''' </summary>
    Public Function ExportRecords(ByVal itemId As Integer, ByVal purchasedBy As String, ByVal cbmId As String, ByVal targetTable As String, ByVal codeLabel As String, Optional ByVal recordId As Integer = 0) As Integer
        ' Starts empty because each later block rebuilds sql from scratch or appends to it.
        Dim sql As String = StringTable.EmptyText()
        Try

            ' The select text is built by concatenating purchasedBy and itemId into the query.
            Dim cmd As System.Data.OleDb.OleDbCommand = New OleDb.OleDbCommand(StringTable.GetCachedString2947() + purchasedBy + StringTable.Text16096() + CStr(itemId), DataHelpers.ConnectionHolder2.connectionString)
            Dim reader As OleDb.OleDbDataReader = cmd.ExecuteReader()
            ' The result of Read is ignored and HasRows decides below. Only the first returned row
            ' is ever used.
            reader.Read()

            If reader.HasRows = True Then
                ' A caller-supplied id skips the insert, so updates land on an existing record.
                ' That record must already exist, or every UPDATE below affects nothing.
                If recordId = 0 Then
                    ' The new id is taken from targetTable before the insert, and the insert
                    ' stores it together with DataHelpers.CurrentId.
                    recordId = DataHelpers.GetNextId(DataHelpers.ConnectionHolder2.connectionString, targetTable, -1)
                    DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetText3705() + targetTable + StringTable.GetText3706() + CStr(recordId) + StringTable.GetString1076() + CStr(DataHelpers.CurrentId) + StringTable.InsertSuffix(), True, True, StringTable.EmptyText())
                End If
                Try
                    ' kindCode stays 0 if reading or comparing the column throws, because the
                    ' empty Catch swallows the error and the update below still runs with 0.
                    Dim kindCode As Integer = 0
                    Try
                        ' The column value is upper-cased before the comparison, so the match
                        ' ignores case. Anything that matches neither string falls to the third
                        ' ParseKindCode argument.
                        If reader.Item(StringTable.CachedString5443()).ToString.ToUpper = StringTable.GetString3809() Then
                            kindCode = ParseKindCode(StringTable.GetCachedString2709())
                        ElseIf reader.Item(StringTable.CachedString5443()).ToString.ToUpper = StringTable.DecodedText3105() Then
                            kindCode = ParseKindCode(StringTable.GetString3812())
                        Else
                            kindCode = ParseKindCode(StringTable.CachedString5308())
                        End If
                    Catch
                    End Try
                    sql = StringTable.CachedText1268() + targetTable + StringTable.GetText3713()
                    ' The same source column is passed through Val here and through
                    ' DateHelper.YyyyMmDdToDisplay on the next line. Val keeps only the leading
                    ' numeric part, so "12abc" becomes 12 and an empty value becomes 0.
                    sql = sql + StringTable.UpdateFieldText() + reader.Item(StringTable.GetStringSlot2395()).ToString.Trim + StringTable.GetText16273() + CStr(Val(reader.Item(StringTable.CachedString723()).ToString.Trim)) + StringTable.GetString1076()
                    sql = sql + StringTable.Text15995() + DateHelper.YyyyMmDdToDisplay(reader.Item(StringTable.CachedString723()).ToString.Trim) + StringTable.GetString1094()
                    ' IIf evaluates both string calls, then picks one according to whether
                    ' purchasedBy equals CachedText1269, the same value that selects the first
                    ' Case below.
                    sql += StringTable.Text15996() + CStr(kindCode) + StringTable.Text15997() & IIf(purchasedBy = StringTable.CachedText1269(), StringTable.LazyString2147(), StringTable.GetString3807()) & StringTable.GetString1094()
                    sql += StringTable.GetText16274() + CStr(Val(reader.Item(StringTable.GetStringSlot2312()).ToString.Trim))
                    ' The statement ends with recordId, so only the record created or passed in is
                    ' updated.
                    sql += StringTable.GetText3753() + CStr(recordId)
                    DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, sql, True, True, StringTable.EmptyText())

                    sql = StringTable.CachedText1268() + targetTable + StringTable.GetText3713()
                    sql += StringTable.GetText15740() + CStr(Val(reader.Item(StringTable.CachedString5406()).ToString.Trim)) + StringTable.GetText16257() + reader.Item(StringTable.GetText16275()).ToString.Trim + StringTable.GetString1094()
                    sql += StringTable.GetText15742() + reader.Item(StringTable.CachedString5406()).ToString.Trim + StringTable.GetString1059()
                    sql += StringTable.GetText3753() + CStr(recordId)
                    DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, sql, True, True, StringTable.EmptyText())
                    ' This third update passes itemId and recordId together. It is the only
                    ' ExecuteSql call here with False as its third argument.
                    DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268() + targetTable + StringTable.GetText3767() + CStr(itemId) + StringTable.GetText3782() + CStr(recordId), False, True, StringTable.EmptyText())
                Catch
                End Try
                Try
                    Dim detailId As Integer = 0
                    Dim useOwnDetails As Boolean = False
                    Dim found As Boolean = False
                    ' Or does not short-circuit, so both column pairs are read. If either pair
                    ' holds equal values, the detail id comes from one column and useOwnDetails is
                    ' set. Otherwise the id comes from a different column.
                    If reader.Item(StringTable.GetStringSlot2616()).ToString = reader.Item(StringTable.CachedString5493()).ToString Or reader.Item(StringTable.GetString3815()).ToString = reader.Item(StringTable.CachedString5491()).ToString Then
                        ' Val on a missing or non-numeric value gives 0, which triggers the scalar
                        ' lookup further down.
                        detailId = CInt(Val(reader.Item(StringTable.GetString3816())))
                        useOwnDetails = True
                    Else
                        detailId = CInt(Val(reader.Item(StringTable.CachedString5492())))
                    End If
                    ' Only two purchasedBy values are handled. Any other value skips both the firm
                    ' and the counterparty updates.
                    Select Case purchasedBy
                        Case StringTable.CachedText1269()
                            sql = StringTable.CachedText1268() + targetTable + StringTable.GetText3713()
                            ' In this branch the firm settings go into the field group that the
                            ' second branch uses for counterparty details, and the reverse. The
                            ' two branches swap which party fills which columns.
                            sql += StringTable.GetText16276() & DataHelpers.SettingsStore(DataHelpers.FirmNameSlot) & StringTable.GetString1094()
                            sql += StringTable.CachedString5557() & DataHelpers.SettingsStore(DataHelpers.FirmAddressSlot) & StringTable.CachedString5558() & DataHelpers.SettingsStore(DataHelpers.FirmAddress2Slot) & StringTable.GetString1076()
                            sql += StringTable.GetText3726() & DataHelpers.SettingsStore(DataHelpers.FirmCitySlot) & StringTable.Text16006() & DataHelpers.SettingsStore(DataHelpers.FirmStateSlot) & StringTable.GetString1094()
                            sql += StringTable.Text16007() & DataHelpers.SettingsStore(DataHelpers.FirmPinSlot) & StringTable.Text16008() & DataHelpers.SettingsStore(DataHelpers.FirmPhoneSlot) & StringTable.GetString1094()
                            ' The state code passes through Val, so a non-numeric setting is
                            ' written as 0.
                            sql += StringTable.Text16009() + CStr(Val(DataHelpers.SettingsStore(DataHelpers.FirmStateCodeSlot)))
                            sql += StringTable.GetText3710() + CStr(recordId)
                            DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, sql, True, True, StringTable.EmptyText())
                            Try
                                ' If detailId is still 0, it is looked up by one reader column. A
                                ' null scalar makes CInt throw, the empty Catch swallows it, found
                                ' stays False, and the fallback below runs.
                                If detailId = 0 Then detailId = CInt(DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetText16277() + reader(StringTable.GetStringSlot2616()).ToString + StringTable.GetString1059(), True))
                                Dim CMD1 As System.Data.OleDb.OleDbCommand
                                Dim DR1 As OleDb.OleDbDataReader
                                CMD1 = New System.Data.OleDb.OleDbCommand(StringTable.GetText16278() + CStr(detailId), DataHelpers.ConnectionHolder2.connectionString)
                                DR1 = CMD1.ExecuteReader()
                                If DR1.Read() Then
                                    ' found is set before the UPDATE runs. If that UPDATE throws,
                                    ' the fallback is still skipped and the counterparty columns
                                    ' stay unset.
                                    found = True
                                    sql = StringTable.CachedText1268() + targetTable + StringTable.GetText3713()
                                    sql += StringTable.Text16011() + DR1(StringTable.DetailColumnName()).ToString.Trim + StringTable.GetText16279() + DR1(StringTable.GetString972()).ToString.Trim + StringTable.GetString1094()
                                    ' The code column is written twice, once as read and once
                                    ' mapped through DataHelpers.LookupValue.
                                    sql += StringTable.CachedString5562() + DR1(StringTable.DetailColumnCode()).ToString.Trim + StringTable.CachedString5563() + DataHelpers.LookupValue(DR1(StringTable.DetailColumnCode()).ToString.Trim) + StringTable.GetString1076()
                                    sql += StringTable.GetText16280() + DR1(StringTable.DetailColumnLine1()).ToString.Trim + StringTable.GetText16281() + DR1(StringTable.DetailColumnLine2()).ToString.Trim + StringTable.GetString1094()
                                    sql += StringTable.GetText16282() + DR1(StringTable.DetailColumnLine3()).ToString.Trim + StringTable.GetText16283() + CStr(Val(DR1(StringTable.DetailColumnNumber()).ToString.Trim))
                                    sql += StringTable.GetText3710() + CStr(recordId)
                                    DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, sql, True, True, StringTable.EmptyText())
                                End If
                                ' CloseAll is reached only when nothing above it throws. On an
                                ' exception, control jumps straight to the empty Catch.
                                Call DataHelpers.CloseAll(CMD1, DR1, Nothing)
                            Catch
                            End Try
                            ' The fallback fills the counterparty fields from the source row
                            ' itself when no detail record was found. It writes two fixed
                            ' fragments in place of the detail-only columns.
                            If found = False Then
                                ' useOwnDetails picks the same column pair whose match chose
                                ' detailId. The counterparty name and code therefore come from the
                                ' columns that matched.
                                If useOwnDetails Then
                                    sql = StringTable.CachedText1268() + targetTable + StringTable.GetText3713()
                                    sql += StringTable.Text16011() + reader(StringTable.GetString3815()).ToString.Trim + StringTable.GetText16279() + reader(StringTable.GetStringSlot2616()).ToString.Trim + StringTable.GetString1094()
                                    sql += StringTable.CachedString5562() + reader(StringTable.GetStringSlot2417()).ToString.Trim + StringTable.CachedString5563() + CStr(Val(reader(StringTable.GetString3817()).ToString.Trim)) + StringTable.GetString1076()
                                    sql += StringTable.GetText16284()
                                    sql += StringTable.GetText16285()
                                    sql += StringTable.GetText3710() + CStr(recordId)
                                    DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, sql, True, True, StringTable.EmptyText())
                                Else
                                    sql = StringTable.CachedText1268() + targetTable + StringTable.GetText3713()
                                    sql += StringTable.Text16011() + reader(StringTable.CachedString5491()).ToString.Trim + StringTable.GetText16279() + reader(StringTable.CachedString5493()).ToString.Trim + StringTable.GetString1094()
                                    sql += StringTable.CachedString5562() + reader(StringTable.CachedString5494()).ToString.Trim + StringTable.CachedString5563() + CStr(Val(reader(StringTable.AltNumberColumn()).ToString.Trim)) + StringTable.GetString1076()
                                    sql += StringTable.GetText16284()
                                    sql += StringTable.GetText16285()
                                    sql += StringTable.GetText3710() + CStr(recordId)
                                    DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, sql, True, True, StringTable.EmptyText())
                                End If
                            End If
                        ' This mirrors the first branch with the field groups swapped. It uses its
                        ' own lookup and detail queries (GetText16287 and GetText16288).
                        Case StringTable.CachedText1270()
                            sql = StringTable.CachedText1268() + targetTable + StringTable.GetText3713()
                            sql += StringTable.GetText16286() & DataHelpers.SettingsStore(DataHelpers.FirmNameSlot) & StringTable.GetString1094()
                            sql += StringTable.CachedString5562() & DataHelpers.SettingsStore(DataHelpers.FirmAddressSlot) & StringTable.CachedString5563() & DataHelpers.SettingsStore(DataHelpers.FirmAddress2Slot) & StringTable.GetString1076()
                            sql += StringTable.Text16011() & DataHelpers.SettingsStore(DataHelpers.FirmCitySlot) & StringTable.Text16012() & DataHelpers.SettingsStore(DataHelpers.FirmStateSlot) & StringTable.GetString1094()
                            sql += StringTable.Text16013() & DataHelpers.SettingsStore(DataHelpers.FirmPinSlot) & StringTable.Text16014() & DataHelpers.SettingsStore(DataHelpers.FirmPhoneSlot) & StringTable.GetString1094()
                            sql += StringTable.Text16015() + CStr(Val(DataHelpers.SettingsStore(DataHelpers.FirmStateCodeSlot)))
                            sql += StringTable.GetText3710() + CStr(recordId)
                            DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, sql, True, True, StringTable.EmptyText())
                            Try
                                If detailId = 0 Then detailId = CInt(DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetText16287() + reader(StringTable.GetStringSlot2616()).ToString + StringTable.GetString1059(), True))
                                Dim CMD1 As System.Data.OleDb.OleDbCommand
                                Dim DR1 As OleDb.OleDbDataReader
                                CMD1 = New System.Data.OleDb.OleDbCommand(StringTable.GetText16288() + CStr(detailId), DataHelpers.ConnectionHolder2.connectionString)
                                DR1 = CMD1.ExecuteReader()
                                If DR1.Read() Then
                                    found = True
                                    sql = StringTable.CachedText1268() + targetTable + StringTable.GetText3713()
                                    sql += StringTable.GetText3726() + DR1(StringTable.DetailColumnName()).ToString.Trim + StringTable.SeparatorText() + DR1(StringTable.GetString972()).ToString.Trim + StringTable.GetString1094()
                                    sql += StringTable.CachedString5557() + DR1(StringTable.DetailColumnCode()).ToString.Trim + StringTable.CachedString5558() + DataHelpers.LookupValue(DR1(StringTable.DetailColumnCode()).ToString.Trim) + StringTable.GetString1076()
                                    sql += StringTable.GetText16289() + DR1(StringTable.DetailColumnLine1()).ToString.Trim + StringTable.GetText16290() + DR1(StringTable.DetailColumnLine2()).ToString.Trim + StringTable.GetString1094()
                                    sql += StringTable.GetText16291() + DR1(StringTable.DetailColumnLine3()).ToString.Trim + StringTable.GetText16292() + CStr(Val(DR1(StringTable.DetailColumnNumber()).ToString.Trim))
                                    sql += StringTable.GetText3710() + CStr(recordId)
                                    DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, sql, True, True, StringTable.EmptyText())
                                End If
                                Call DataHelpers.CloseAll(CMD1, DR1, Nothing)
                            Catch
                            End Try
                            If found = False Then
                                If reader(StringTable.GetStringSlot2616()).ToString = reader(StringTable.CachedString5493()).ToString Or reader(StringTable.GetString3815()).ToString = reader(StringTable.CachedString5491()).ToString Then
                                    sql = StringTable.CachedText1268() + targetTable + StringTable.GetText3713()
                                    sql += StringTable.GetText3726() + reader(StringTable.GetString3815()).ToString.Trim + StringTable.SeparatorText() + reader(StringTable.GetStringSlot2616()).ToString.Trim + StringTable.GetString1094()
                                    sql += StringTable.CachedString5557() + reader(StringTable.GetStringSlot2417()).ToString.Trim + StringTable.CachedString5558() + CStr(Val(reader(StringTable.GetString3817()).ToString.Trim)) + StringTable.GetString1076()
                                    sql += StringTable.GetText16293()
                                    sql += StringTable.GetText16294()
                                    sql += StringTable.GetText3710() + CStr(recordId)
                                    DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, sql, True, True, StringTable.EmptyText())
                                Else
                                    sql = StringTable.CachedText1268() + targetTable + StringTable.GetText3713()
                                    sql += StringTable.GetText3726() + reader(StringTable.CachedString5491()).ToString.Trim + StringTable.SeparatorText() + reader(StringTable.CachedString5493()).ToString.Trim + StringTable.GetString1094()
                                    sql += StringTable.CachedString5557() + reader(StringTable.CachedString5494()).ToString.Trim + StringTable.CachedString5558() + CStr(Val(reader(StringTable.AltNumberColumn()).ToString.Trim)) + StringTable.GetString1076()
                                    sql += StringTable.GetText16293()
                                    sql += StringTable.GetText16294()
                                    sql += StringTable.GetText3710() + CStr(recordId)
                                    DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, sql, True, True, StringTable.EmptyText())
                                End If
                            End If
                    End Select
                Catch
                End Try
                ' Numeric totals are written in one statement. Each value goes through Val, so a
                ' blank source column is written as 0. If any column read throws, the whole group
                ' is skipped.
                Try
                    sql = StringTable.EmptyText()
                    sql += StringTable.CachedText1268() + targetTable + StringTable.GetText3713()
                    ' Two statement fragments end with GetString1076 and others with
                    ' GetString1094. The ending fragment belongs to the field being written and
                    ' must stay paired with it.
                    sql += StringTable.CachedString5564() + CStr(Val(reader.Item(StringTable.CachedString5447()).ToString.Trim)) + StringTable.GetString1076()
                    sql += StringTable.GetText16295() + CStr(Val(reader.Item(StringTable.GetString3851()).ToString.Trim)) + StringTable.GetText16296() + CStr(Val(reader.Item(StringTable.GetString3852()).ToString.Trim)) + StringTable.GetString1076()
                    sql += StringTable.CachedString5565() + CStr(Val(reader.Item(StringTable.GetString3828()).ToString.Trim)) + StringTable.CachedString5566() + CStr(Val(reader.Item(StringTable.CachedString5450()).ToString.Trim)) + StringTable.GetString1076()
                    sql += StringTable.CachedString5428() + CStr(Val(reader.Item(StringTable.GetString3835()).ToString.Trim)) + StringTable.CachedString5567() + CStr(Val(reader.Item(StringTable.GetString4824()).ToString.Trim)) + StringTable.GetString1076()
                    sql += StringTable.CachedString5568() + CStr(Val(reader.Item(StringTable.GetString4823()).ToString.Trim)) + StringTable.CachedString5569() + CStr(Val(reader.Item(StringTable.GetString4822()).ToString.Trim)) + StringTable.GetString1076()
                    sql += StringTable.CachedString5570() + CStr(Val(reader.Item(StringTable.GetString4825()).ToString.Trim)) + StringTable.GetString1076()
                    sql += StringTable.CachedString5571() + CStr(Val(reader.Item(StringTable.CachedString5448()).ToString.Trim)) + StringTable.GetString1076()
                    sql += StringTable.CachedString5583() + CStr(Val(reader.Item(StringTable.GetString3850()).ToString.Trim))
                    sql += StringTable.GetText3710() + CStr(recordId)
                    DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, sql, True, True, StringTable.EmptyText())
                Catch
                End Try
                Try
                    sql = StringTable.CachedText1268() + targetTable + StringTable.GetText3713()
                    ' This single text column gets its own Try, so a failure here leaves the other
                    ' groups intact.
                    sql += StringTable.GetText16297() + reader.Item(StringTable.GetStringSlot2540()).ToString.Trim + StringTable.GetString1059()
                    sql += StringTable.GetText3710() + CStr(recordId)
                    DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, sql, True, True, StringTable.EmptyText())
                Catch
                End Try
                Try
                    ' kindText stays empty when purchasedBy matches neither GetString4010 nor
                    ' GetString4006. These are different comparison strings from the ones used by
                    ' the Select above.
                    Dim kindText As String = StringTable.EmptyText()
                    Select Case purchasedBy
                        Case StringTable.GetString4010()
                            kindText = StringTable.CachedText1437()
                        Case StringTable.GetString4006()
                            kindText = StringTable.CachedText1210()
                    End Select
                    sql = StringTable.CachedText1268() + targetTable + StringTable.GetText3713()
                    ' This source value is appended without Trim, unlike most other fields.
                    sql += StringTable.Text16021() + kindText + StringTable.Text16022() + reader.Item(StringTable.GetText3667()).ToString
                    sql += StringTable.GetText3710() + CStr(recordId)
                    DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, sql, True, True, StringTable.EmptyText())
                Catch ex As Exception

                End Try
            End If
            ' Closes the first command and reader once every group has run, or right away when no
            ' source row was found.
            Call DataHelpers.CloseAll(cmd, reader, Nothing)
        Catch
            ' An error thrown outside the inner Try blocks, such as one from the opening query, is
            ' shown in a critical message box. The current recordId is still returned.
            MsgBox(Err.Description, Microsoft.VisualBasic.vbCritical, Err.Source)
        Finally
        End Try
        ' recordId reflects the inserted id even when some or all of the updates failed.
        Return recordId
    End Function
End Module
End Namespace
