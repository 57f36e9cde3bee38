Imports Microsoft.Office.Interop
Imports Microsoft.VisualBasic.CompilerServices
Imports mySWTOOL
Imports App.Forms
Imports DataEntry
Imports Localization

Namespace Reports
Partial Public Class ReportExportForm
    Inherits Form

    Private Sub RunExport(s As Object, t As EventArgs)
        Dim excapp As Excel.Application = Nothing

        Try

            Dim vOutputPath As String = DataHelpers.ExportFolder & StringTable.TextEntry17400
            Dim vTemplatePath As String = DataHelpers.TemplateFolder & StringTable.TextEntry17400

            excapp = New Excel.ApplicationClass
            Dim template As Microsoft.Office.Interop.Excel.Workbook = Nothing
            Dim worksheet As Microsoft.Office.Interop.Excel.Worksheet = Nothing
            Dim vRow As Integer = 4
            Dim vSeq As Integer = 0

            Dim vstrRecordDate As String = StringTable.EmptyText
            Dim vstriARCode As String = StringTable.EmptyText
            Dim vstrPayerName As String = StringTable.EmptyText
            Dim vstrCTypeName As String = StringTable.EmptyText
            Dim vstrRefCode As String = StringTable.EmptyText
            Dim vstrRefDate As String = StringTable.EmptyText
            Dim vstrRecAmt As String = StringTable.EmptyText
            Dim vstrARAmt As String = StringTable.EmptyText
            Dim vstrCurrencyCode As String = StringTable.EmptyText

            Dim objcmd1 As OleDb.OleDbCommand = Nothing
            Dim objDR1 As OleDb.OleDbDataReader = Nothing


            Dim FilePath As String = DataHelpers.ExportFolder & StringTable.TextEntry17401
            Dim FilePath1 As String = DataHelpers.ExportFolder & StringTable.TextEntry17402
            Dim FilePath2 As String = DataHelpers.ExportFolder & StringTable.TextEntry17403
            Dim FilePath3 As String = DataHelpers.ExportFolder & StringTable.TextEntry17404

            Dim vstrTemp As String = StringTable.EmptyText

            Dim vAdjustments As New ArrayList

            If optExcel.Checked = True Then

                excapp.Workbooks.Open(vTemplatePath)
                template = excapp.Workbooks.Item(1)
                worksheet = template.Worksheets(1)
                CallByName(worksheet.Cells(4, 2), StringTable.LazyString2007, CallType.Let, StringTable.TextEntry17405)
                CallByName(worksheet.Cells(5, 2), StringTable.LazyString2007, CallType.Let, DataHelpers.SettingsStore(DataHelpers.InfoKey1))
                CallByName(worksheet.Cells(6, 2), StringTable.LazyString2007, CallType.Let, DataHelpers.SettingsStore(DataHelpers.InfoKey2))
                CallByName(worksheet.Cells(7, 2), StringTable.LazyString2007, CallType.Let, DataHelpers.SettingsStore(DataHelpers.InfoKey3))
                CallByName(worksheet.Cells(8, 2), StringTable.LazyString2007, CallType.Let, ResolveLabel(CStr(DataHelpers.SettingsStore(DataHelpers.InfoKey4))))
                CallByName(worksheet.Cells(9, 2), StringTable.LazyString2007, CallType.Let, DataHelpers.SettingsStore(DataHelpers.InfoKey5))
                CallByName(worksheet.Cells(10, 2), StringTable.LazyString2007, CallType.Let, DataHelpers.SettingsStore(DataHelpers.InfoKey6))

            Else
                If My.Computer.FileSystem.FileExists(FilePath) Then My.Computer.FileSystem.DeleteFile(FilePath)
                If My.Computer.FileSystem.FileExists(FilePath1) Then My.Computer.FileSystem.DeleteFile(FilePath1)
                If My.Computer.FileSystem.FileExists(FilePath2) Then My.Computer.FileSystem.DeleteFile(FilePath2)
                If My.Computer.FileSystem.FileExists(FilePath3) Then My.Computer.FileSystem.DeleteFile(FilePath3)

            End If

            If chkSection1.Checked Or chkAllSections.Checked Then
                vRow = 5
                My.Forms.ProgressForm.Bar.Maximum = CInt(Val(DataHelpers.ReadScalar(DataHelpers.Db.connectionString, StringTable.TextEntry17406, True)))

                My.Forms.ProgressForm.ShowMessage(StringTable.TextEntry17407)

                If optExcel.Checked = True Then
                    worksheet = template.Worksheets(2)
                Else
                    My.Computer.FileSystem.WriteAllText(FilePath, StringTable.TextEntry17408, True)
                End If

                objcmd1 = New OleDb.OleDbCommand(StringTable.TextEntry17409, DataHelpers.Db.connectionString)
                objDR1 = objcmd1.ExecuteReader()

                While objDR1.Read()
                    Try
                        If IsIncludedInPeriod(objDR1(StringTable.StringAt7246)) = True Then
                            vSeq = 1

                            vstrCTypeName = GetCollectionTypeName(objDR1(StringTable.LazyString2009))

                            Select Case objDR1(StringTable.GetStringSlot2366)

                                Case 2
                                    vstriARCode = StringTable.CachedString558

                                Case 3, 4
                                    vstriARCode = IIf(objDR1(StringTable.GetStringSlot2366) = 4, StringTable.GetCachedString2710, StringTable.GetCachedString2709)

                                Case 5
                                    vstriARCode = StringTable.GetCachedString2711

                                Case 6
                                    vstriARCode = StringTable.GetString5072

                                Case 7
                                    vstriARCode = StringTable.GetCachedString2712

                                Case 8, 10
                                    Select Case objDR1(StringTable.GetStringSlot2368).ToString
                                        Case StringTable.GetStringSlot2372
                                            vstriARCode = StringTable.DecodedText3241
                                        Case Else
                                            vstriARCode = StringTable.DecodedText3240
                                    End Select

                                Case Else
                                    Select Case vstrCTypeName
                                        Case StringTable.GetText3500
                                            vstriARCode = StringTable.GetText3500
                                        Case StringTable.DecodedText3113
                                            vstriARCode = StringTable.GetString5070
                                        Case Else
                                            vstriARCode = StringTable.GetString5069
                                    End Select

                            End Select

                            If objDR1(StringTable.StringAt6533) > 0 And objDR1(StringTable.StringAt6439).ToString.Trim <> StringTable.EmptyText Then

                                vstrPayerName = objDR1(StringTable.StringAt6439)
                                vstrCurrencyCode = objDR1(StringTable.LocalizedText7613)
                                vstrCTypeName = IIf(vstrCurrencyCode.Trim <> StringTable.EmptyText Or objDR1(StringTable.GetStringSlot2368).ToString = StringTable.CompanyTypeCode, StringTable.DecodedText3239, StringTable.DecodedText3113)
                                vstriARCode = IIf(vstrCurrencyCode.Trim = StringTable.EmptyText And vstriARCode = StringTable.GetString5069, StringTable.GetString5070, vstriARCode)

                            Else
                                vstrPayerName = DataHelpers.ReadScalar(DataHelpers.DataConnection.connectionString, StringTable.PayerNameQuery & objDR1(StringTable.CachedString784), True)
                                vstrCurrencyCode = DataHelpers.ReadScalar(DataHelpers.DataConnection.connectionString, StringTable.CachedText1527 & objDR1(StringTable.CachedString784), True)

                            End If

                            vstrRecordDate = ResolveLabel(objDR1(StringTable.GetStringSlot2417))

                            If objDR1(StringTable.LocalizedText7595) > 0 Then
                                vstrRecAmt = DataHelpers.ReadScalar(DataHelpers.DataConnection.connectionString, StringTable.PayerNameQuery & objDR1(StringTable.LocalizedText7595), True)
                                vstrARAmt = DataHelpers.ReadScalar(DataHelpers.DataConnection.connectionString, StringTable.CachedText1527 & objDR1(StringTable.LocalizedText7595), True)
                            Else
                                vstrRecAmt = StringTable.EmptyText
                                vstrARAmt = StringTable.EmptyText
                            End If

                            vAdjustments = New ArrayList

                            Using vCmd As New OleDb.OleDbCommand(StringTable.StringAt7187 & BalanceTools.Choice81 & StringTable.StringAt7263 & objDR1(StringTable.GetStringSlot2343) & StringTable.GetStringSlot2341, DataHelpers.Db.connectionString)
                            Using vR As OleDb.OleDbDataReader = vCmd.ExecuteReader

                            While vR.Read
                                If optExcel.Checked = True Then '각 엑셀파일 포맷에 맞게 파일내용 기록

                                    CallByName(worksheet.Cells(vRow, 1), StringTable.LazyString2007, CallType.Let, vstriARCode)
                                    If chkQuoteCodes.Checked = True Then
                                        CallByName(worksheet.Cells(vRow, 2), StringTable.LazyString2007, CallType.Let, ImportModule.RecordValues(ImportModule.OpenMarkIndex) & objDR1(StringTable.GetStringSlot2395).ToString & ImportModule.RecordValues(ImportModule.CloseMarkIndex))
                                    Else
                                        CallByName(worksheet.Cells(vRow, 2), StringTable.LazyString2007, CallType.Let, objDR1(StringTable.GetStringSlot2395).ToString)
                                    End If
                                    CallByName(worksheet.Cells(vRow, 3), StringTable.LazyString2007, CallType.Let, imsTools.ToolModule.SetDateInShowFormat(objDR1(StringTable.CachedString723).ToString))
                                    CallByName(worksheet.Cells(vRow, 4), StringTable.LazyString2007, CallType.Let, vstrPayerName)
                                    CallByName(worksheet.Cells(vRow, 5), StringTable.LazyString2007, CallType.Let, vstrCurrencyCode)
                                    CallByName(worksheet.Cells(vRow, 6), StringTable.LazyString2007, CallType.Let, vstrCTypeName)
                                    CallByName(worksheet.Cells(vRow, 7), StringTable.LazyString2007, CallType.Let, vstrRecordDate)
                                    CallByName(worksheet.Cells(vRow, 8), StringTable.LazyString2007, CallType.Let, objDR1(StringTable.CachedString732))
                                    CallByName(worksheet.Cells(vRow, 9), StringTable.LazyString2007, CallType.Let, vSeq)

                                    Using vCmd2 As New OleDb.OleDbCommand(StringTable.GetString8842 & vR(StringTable.LookupString17323), DataHelpers.DataConnection.connectionString)
                                    Using vR2 As OleDb.OleDbDataReader = vCmd2.ExecuteReader
                                    vR2.Read()
                                    If vR2.HasRows = True Then
                                        CallByName(worksheet.Cells(vRow, 10), StringTable.LazyString2007, CallType.Let, IIf(vR2(StringTable.GetString9046).ToString = StringTable.MatchFlag, StringTable.CachedText1437, StringTable.AlternateMark))
                                        CallByName(worksheet.Cells(vRow, 11), StringTable.LazyString2007, CallType.Let, vR2(StringTable.UserFieldA).ToString)
                                        CallByName(worksheet.Cells(vRow, 12), StringTable.LazyString2007, CallType.Let, vR2(StringTable.UserFieldB).ToString)
                                        CallByName(worksheet.Cells(vRow, 13), StringTable.LazyString2007, CallType.Let, FormatUserCode(vR2(StringTable.StringAt7211).ToString))
                                    End If
                                    vCmd2.Dispose()
                                    vR2.Close()
                                    End Using
                                    End Using

                                    CallByName(worksheet.Cells(vRow, 14), StringTable.LazyString2007, CallType.Let, FormatRecordValue(vR))
                                    CallByName(worksheet.Cells(vRow, 15), StringTable.LazyString2007, CallType.Let, NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.StringAt7285, New Object() {vR(StringTable.GetStringSlot2462) - (vR(StringTable.GetStringSlot2462) * vR(StringTable.GetString801)) / 100, 2}, Nothing, Nothing, Nothing))

                                    Dim vTotal() As Double = SumAdjustments(objDR1, vR, vAdjustments)

                                    CallByName(worksheet.Cells(vRow, 16), StringTable.LazyString2007, CallType.Let, vR(StringTable.GetStringSlot2460) + vTotal(0))

                                    CallByName(worksheet.Cells(vRow, 17), StringTable.LazyString2007, CallType.Let, vR(StringTable.GetStringSlot2502))
                                    CallByName(worksheet.Cells(vRow, 18), StringTable.LazyString2007, CallType.Let, vR(StringTable.VatColumn) + vTotal(1))

                                    CallByName(worksheet.Cells(vRow, 19), StringTable.LazyString2007, CallType.Let, vR(StringTable.TcnColumn) + vTotal(2))
                                    CallByName(worksheet.Cells(vRow, 20), StringTable.LazyString2007, CallType.Let, vR(StringTable.ScnColumn) + vTotal(3))
                                    CallByName(worksheet.Cells(vRow, 21), StringTable.LazyString2007, CallType.Let, vR(StringTable.GetStringSlot2474))
                                    CallByName(worksheet.Cells(vRow, 22), StringTable.LazyString2007, CallType.Let, vR(StringTable.GetStringSlot2476))
                                    CallByName(worksheet.Cells(vRow, 23), StringTable.LazyString2007, CallType.Let, vstrRecAmt)
                                    CallByName(worksheet.Cells(vRow, 24), StringTable.LazyString2007, CallType.Let, vstrARAmt)

                                    If objDR1(StringTable.GetStringSlot2366) = 3 Or objDR1(StringTable.GetStringSlot2366) = 4 Then
                                        CallByName(worksheet.Cells(vRow, 25), StringTable.LazyString2007, CallType.Let, IIf(objDR1(StringTable.GetStringSlot2368).ToString = StringTable.GetStringSlot2373, StringTable.TextEntry17410, StringTable.TextEntry17411))
                                        CallByName(worksheet.Cells(vRow, 26), StringTable.LazyString2007, CallType.Let, objDR1(StringTable.GetStringSlot2516).ToString)
                                        CallByName(worksheet.Cells(vRow, 27), StringTable.LazyString2007, CallType.Let, imsTools.ToolModule.SetDateInShowFormat(objDR1(StringTable.GetStringSlot2518).ToString))
                                    End If

                                    CallByName(worksheet.Cells(vRow, 29), StringTable.LazyString2007, CallType.Let, IIf(objDR1(StringTable.GetStringSlot2388).ToString = StringTable.DefaultFlagCode, StringTable.GetString869, StringTable.FlagTextNo))
                                    Try
                                        CallByName(worksheet.Cells(vRow, 30), StringTable.LazyString2007, CallType.Let, vR(StringTable.DecodedText3294).ToString)
                                    Catch ex As Exception

                                    End Try

                                Else
                                    vstrTemp = vstriARCode & StringTable.GetString1076

                                    If chkQuoteCodes.Checked = True Then
                                        vstrTemp += ImportModule.RecordValues(ImportModule.OpenMarkIndex) & objDR1(StringTable.GetStringSlot2395).ToString & ImportModule.RecordValues(ImportModule.CloseMarkIndex) & StringTable.GetString1076
                                    Else
                                        vstrTemp += objDR1(StringTable.GetStringSlot2395).ToString & StringTable.GetString1076
                                    End If

                                    vstrTemp += imsTools.ToolModule.SetDateInShowFormat(objDR1(StringTable.CachedString723).ToString) & StringTable.GetString1076
                                    vstrTemp += vstrPayerName & StringTable.GetString1076
                                    vstrTemp += vstrCurrencyCode & StringTable.GetString1076
                                    vstrTemp += vstrCTypeName & StringTable.GetString1076
                                    vstrTemp += vstrRecordDate & StringTable.GetString1076
                                    vstrTemp += objDR1(StringTable.CachedString732) & StringTable.GetString1076
                                    vstrTemp += vSeq & StringTable.GetString1076

                                    Dim vCmd2 As New OleDb.OleDbCommand(StringTable.GetString8842 & vR(StringTable.LookupString17323), DataHelpers.DataConnection.connectionString)
                                    Dim vR2 As OleDb.OleDbDataReader = vCmd2.ExecuteReader
                                    vR2.Read()
                                    If vR2.HasRows = True Then
                                        vstrTemp += IIf(vR2(StringTable.GetString9046).ToString = StringTable.MatchFlag, StringTable.CachedText1437, StringTable.AlternateMark) & StringTable.GetString1076
                                        vstrTemp += vR2(StringTable.UserFieldA).ToString & StringTable.GetString1076
                                        vstrTemp += vR2(StringTable.UserFieldB).ToString & StringTable.GetString1076
                                        vstrTemp += FormatUserCode(vR2(StringTable.StringAt7211).ToString) & StringTable.GetString1076
                                    Else
                                        vstrTemp += StringTable.GetString1076
                                        vstrTemp += StringTable.GetString1076
                                        vstrTemp += StringTable.GetString1076
                                        vstrTemp += StringTable.GetString1076
                                    End If
                                    vCmd2.Dispose()
                                    vR2.Close()

                                    vstrTemp += FormatRecordValue(vR) & StringTable.GetString1076
                                    vstrTemp += NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.StringAt7285, New Object() {vR(StringTable.GetStringSlot2462) - (vR(StringTable.GetStringSlot2462) * vR(StringTable.GetString801)) / 100, 2}, Nothing, Nothing, Nothing) & StringTable.GetString1076

                                    Dim vTotal() As Double = SumAdjustments(objDR1, vR, vAdjustments)

                                    vstrTemp += (vR(StringTable.GetStringSlot2460) + vTotal(0)) & StringTable.GetString1076

                                    vstrTemp += vR(StringTable.GetStringSlot2502) & StringTable.GetString1076
                                    vstrTemp += (vR(StringTable.VatColumn) + vTotal(1)) & StringTable.GetString1076

                                    vstrTemp += (vR(StringTable.TcnColumn) + vTotal(2)) & StringTable.GetString1076
                                    vstrTemp += (vR(StringTable.ScnColumn) + vTotal(3)) & StringTable.GetString1076
                                    vstrTemp += vR(StringTable.GetStringSlot2474) & StringTable.GetString1076
                                    vstrTemp += vR(StringTable.GetStringSlot2476) & StringTable.GetString1076

                                    vstrTemp += vstrRecAmt & StringTable.GetString1076
                                    vstrTemp += vstrARAmt & StringTable.GetString1076

                                    If objDR1(StringTable.GetStringSlot2366) = 3 Or objDR1(StringTable.GetStringSlot2366) = 4 Then
                                        vstrTemp += IIf(objDR1(StringTable.GetStringSlot2368).ToString = StringTable.GetStringSlot2373, StringTable.TextEntry17410, StringTable.TextEntry17411) & StringTable.GetString1076
                                        vstrTemp += objDR1(StringTable.GetStringSlot2516).ToString & StringTable.GetString1076
                                        vstrTemp += imsTools.ToolModule.SetDateInShowFormat(objDR1(StringTable.GetStringSlot2518).ToString) & StringTable.GetString1076
                                    Else
                                        vstrTemp += StringTable.GetString1076
                                        vstrTemp += StringTable.GetString1076
                                        vstrTemp += StringTable.GetString1076
                                    End If

                                    vstrTemp += StringTable.GetString1076

                                    vstrTemp += IIf(objDR1(StringTable.GetStringSlot2388).ToString = StringTable.DefaultFlagCode, StringTable.GetString869, StringTable.FlagTextNo) + StringTable.GetString1076
                                    vstrTemp += vR(StringTable.DecodedText3294).ToString
                                    My.Computer.FileSystem.WriteAllText(FilePath, vstrTemp & StringTable.CachedText1528, True)
                                End If

                                vSeq = vSeq + 1
                                vRow = vRow + 1
                            End While

                            vR.Close()
                            vCmd.Dispose()
                            End Using
                            End Using

                        End If

                        My.Forms.ProgressForm.Advance()
                    Catch ex As Exception

                    End Try
                End While
                objDR1.Close()
                objcmd1.Dispose()
                My.Forms.ProgressForm.Close()

            End If

            If chkSection2.Checked = True Or chkAllSections.Checked = True Then
                vRow = 5

                If optExcel.Checked = True Then
                    worksheet = template.Worksheets(3)
                Else
                    My.Computer.FileSystem.WriteAllText(FilePath1, StringTable.TextEntry17412, True)
                End If


                My.Forms.ProgressForm.Bar.Maximum = CInt(Val(DataHelpers.ReadScalar(DataHelpers.Db.connectionString, StringTable.TextEntry17413, True)))

                My.Forms.ProgressForm.ShowMessage(StringTable.TextEntry17414)

                objcmd1 = New OleDb.OleDbCommand(StringTable.TextEntry17415, DataHelpers.Db.connectionString)
                objDR1 = objcmd1.ExecuteReader()

                While objDR1.Read()
                    Try
                        If IsIncludedInPeriod(objDR1(StringTable.StringAt7246)) = True Then
                            vstrCTypeName = GetCollectionTypeName(objDR1(StringTable.LazyString2009))

                            Select Case objDR1(StringTable.GetStringSlot2366)
                                Case 2
                                    vstriARCode = StringTable.CachedString558
                                Case 3, 4
                                    vstriARCode = IIf(objDR1(StringTable.GetStringSlot2366) = 4, StringTable.GetCachedString2710, StringTable.GetString3812)
                                Case 5
                                    vstriARCode = StringTable.GetCachedString2711
                                Case 6
                                    vstriARCode = StringTable.GetString5072
                                Case 7
                                    vstriARCode = StringTable.GetCachedString2712
                                Case 8, 10
                                    Select Case objDR1(StringTable.GetStringSlot2368).ToString
                                        Case StringTable.GetStringSlot2372
                                            vstriARCode = StringTable.DecodedText3241
                                        Case Else
                                            vstriARCode = StringTable.DecodedText3240
                                    End Select
                                Case Else
                                    Select Case vstrCTypeName
                                        Case StringTable.GetText3500
                                            vstriARCode = StringTable.GetText3500
                                        Case StringTable.DecodedText3113
                                            vstriARCode = StringTable.GetString5070
                                        Case Else
                                            vstriARCode = StringTable.GetString5069
                                    End Select
                            End Select

                            If objDR1(StringTable.StringAt6533) > 0 And objDR1(StringTable.StringAt6439).ToString.Trim <> StringTable.EmptyText Then

                                vstrPayerName = objDR1(StringTable.StringAt6439).ToString.Trim
                                vstrCurrencyCode = objDR1(StringTable.LocalizedText7613).ToString.Trim
                                vstrCTypeName = IIf(vstrCurrencyCode.Trim <> StringTable.EmptyText Or objDR1(StringTable.GetStringSlot2368).ToString = StringTable.CompanyTypeCode, StringTable.DecodedText3239, StringTable.DecodedText3113)
                                vstriARCode = IIf(vstrCurrencyCode.Trim = StringTable.EmptyText And vstriARCode = StringTable.GetString5069, StringTable.GetString5070, vstriARCode)
                            Else
                                vstrPayerName = DataHelpers.ReadScalar(DataHelpers.DataConnection.connectionString, StringTable.PayerNameQuery & objDR1(StringTable.CachedString784), True)
                                vstrCurrencyCode = DataHelpers.ReadScalar(DataHelpers.DataConnection.connectionString, StringTable.CachedText1527 & objDR1(StringTable.CachedString784), True)
                            End If

                            If objDR1(StringTable.LocalizedText7595) > 0 Then
                                vstrRecAmt = DataHelpers.ReadScalar(DataHelpers.DataConnection.connectionString, StringTable.PayerNameQuery & objDR1(StringTable.LocalizedText7595), True)
                                vstrARAmt = DataHelpers.ReadScalar(DataHelpers.DataConnection.connectionString, StringTable.CachedText1527 & objDR1(StringTable.LocalizedText7595), True)
                            Else
                                vstrRecAmt = StringTable.EmptyText
                                vstrARAmt = StringTable.EmptyText
                            End If

                            vstrRecordDate = ResolveLabel(objDR1(StringTable.GetStringSlot2417))
                            vAdjustments = New ArrayList
                            vSeq = 1

                            Dim vCmd As New OleDb.OleDbCommand(StringTable.StringAt7187 & BalanceTools.Choice80 & StringTable.StringAt7263 & objDR1(StringTable.GetStringSlot2343) & StringTable.GetStringSlot2341, DataHelpers.Db.connectionString)
                            Dim vR As OleDb.OleDbDataReader = vCmd.ExecuteReader
                            While vR.Read

                                If optExcel.Checked = True Then

                                    CallByName(worksheet.Cells(vRow, 1), StringTable.LazyString2007, CallType.Let, vstriARCode)
                                    CallByName(worksheet.Cells(vRow, 2), StringTable.LazyString2007, CallType.Let, objDR1(StringTable.GetStringSlot2395).ToString)
                                    CallByName(worksheet.Cells(vRow, 3), StringTable.LazyString2007, CallType.Let, imsTools.ToolModule.SetDateInShowFormat(objDR1(StringTable.CachedString723).ToString))
                                    CallByName(worksheet.Cells(vRow, 4), StringTable.LazyString2007, CallType.Let, vstrPayerName)
                                    CallByName(worksheet.Cells(vRow, 5), StringTable.LazyString2007, CallType.Let, vstrCurrencyCode)
                                    CallByName(worksheet.Cells(vRow, 6), StringTable.LazyString2007, CallType.Let, vstrCTypeName)
                                    CallByName(worksheet.Cells(vRow, 7), StringTable.LazyString2007, CallType.Let, vstrRecordDate)
                                    CallByName(worksheet.Cells(vRow, 8), StringTable.LazyString2007, CallType.Let, objDR1(StringTable.CachedString732))
                                    CallByName(worksheet.Cells(vRow, 9), StringTable.LazyString2007, CallType.Let, vSeq)

                                    Dim vCmd2 As New OleDb.OleDbCommand(StringTable.GetString8842 & vR(StringTable.LookupString17323), DataHelpers.DataConnection.connectionString)
                                    Dim vR2 As OleDb.OleDbDataReader = vCmd2.ExecuteReader
                                    vR2.Read()
                                    If vR2.HasRows = True Then
                                        CallByName(worksheet.Cells(vRow, 10), StringTable.LazyString2007, CallType.Let, IIf(vR2(StringTable.GetString9046).ToString = StringTable.MatchFlag, StringTable.CachedText1437, StringTable.AlternateMark))
                                        CallByName(worksheet.Cells(vRow, 11), StringTable.LazyString2007, CallType.Let, vR2(StringTable.UserFieldA).ToString)
                                        CallByName(worksheet.Cells(vRow, 12), StringTable.LazyString2007, CallType.Let, vR2(StringTable.UserFieldB).ToString)
                                        CallByName(worksheet.Cells(vRow, 13), StringTable.LazyString2007, CallType.Let, FormatUserCode(vR2(StringTable.StringAt7211).ToString))
                                    End If
                                    vCmd2.Dispose()
                                    vR2.Close()

                                    CallByName(worksheet.Cells(vRow, 14), StringTable.LazyString2007, CallType.Let, FormatRecordValue(vR))
                                    CallByName(worksheet.Cells(vRow, 15), StringTable.LazyString2007, CallType.Let, NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.StringAt7285, New Object() {vR(StringTable.GetStringSlot2462) - (vR(StringTable.GetStringSlot2462) * vR(StringTable.GetString801)) / 100, 2}, Nothing, Nothing, Nothing))

                                    Dim vTotal() As Double = SumAdjustments(objDR1, vR, vAdjustments)

                                    CallByName(worksheet.Cells(vRow, 16), StringTable.LazyString2007, CallType.Let, vR(StringTable.GetStringSlot2460) + vTotal(0))

                                    CallByName(worksheet.Cells(vRow, 17), StringTable.LazyString2007, CallType.Let, vR(StringTable.GetStringSlot2502))
                                    CallByName(worksheet.Cells(vRow, 18), StringTable.LazyString2007, CallType.Let, vR(StringTable.VatColumn) + vTotal(1))
                                    CallByName(worksheet.Cells(vRow, 19), StringTable.LazyString2007, CallType.Let, vR(StringTable.TcnColumn) + vTotal(2))

                                    CallByName(worksheet.Cells(vRow, 20), StringTable.LazyString2007, CallType.Let, vR(StringTable.ScnColumn) + vTotal(3))
                                    CallByName(worksheet.Cells(vRow, 21), StringTable.LazyString2007, CallType.Let, vR(StringTable.GetStringSlot2474))
                                    CallByName(worksheet.Cells(vRow, 22), StringTable.LazyString2007, CallType.Let, vR(StringTable.GetStringSlot2476))
                                    CallByName(worksheet.Cells(vRow, 23), StringTable.LazyString2007, CallType.Let, vstrRecAmt)
                                    CallByName(worksheet.Cells(vRow, 24), StringTable.LazyString2007, CallType.Let, vstrARAmt)

                                    If objDR1(StringTable.GetStringSlot2366) = 3 Or objDR1(StringTable.GetStringSlot2366) = 4 Then
                                        CallByName(worksheet.Cells(vRow, 25), StringTable.LazyString2007, CallType.Let, IIf(objDR1(StringTable.GetStringSlot2368).ToString = StringTable.GetStringSlot2373, StringTable.TextEntry17410, StringTable.TextEntry17411))
                                        CallByName(worksheet.Cells(vRow, 26), StringTable.LazyString2007, CallType.Let, objDR1(StringTable.GetStringSlot2516).ToString)
                                        CallByName(worksheet.Cells(vRow, 27), StringTable.LazyString2007, CallType.Let, imsTools.ToolModule.SetDateInShowFormat(objDR1(StringTable.GetStringSlot2518).ToString))
                                    End If

                                    CallByName(worksheet.Cells(vRow, 29), StringTable.LazyString2007, CallType.Let, IIf(objDR1(StringTable.GetStringSlot2388).ToString = StringTable.DefaultFlagCode, StringTable.GetString869, StringTable.FlagTextNo))
                                    CallByName(worksheet.Cells(vRow, 30), StringTable.LazyString2007, CallType.Let, IIf(vR(StringTable.GetCachedString7823) = 1, StringTable.DecodedText3186, IIf(vR(StringTable.GetCachedString7823) = 2, StringTable.DecodedText3187, IIf(vR(StringTable.GetCachedString7823) = 3, StringTable.DecodedText3188, StringTable.DecodedText3085))))
                                    CallByName(worksheet.Cells(vRow, 31), StringTable.LazyString2007, CallType.Let, vR(StringTable.DetailColumn1))
                                    CallByName(worksheet.Cells(vRow, 32), StringTable.LazyString2007, CallType.Let, vR(StringTable.DetailColumn2))
                                    CallByName(worksheet.Cells(vRow, 33), StringTable.LazyString2007, CallType.Let, vR(StringTable.DetailColumn3))
                                    CallByName(worksheet.Cells(vRow, 34), StringTable.LazyString2007, CallType.Let, vR(StringTable.DetailColumn4))
                                Else
                                    vstrTemp = vstriARCode & StringTable.GetString1076
                                    vstrTemp += objDR1(StringTable.GetStringSlot2395).ToString & StringTable.GetString1076
                                    vstrTemp += imsTools.ToolModule.SetDateInShowFormat(objDR1(StringTable.CachedString723).ToString) & StringTable.GetString1076
                                    vstrTemp += vstrPayerName & StringTable.GetString1076
                                    vstrTemp += vstrCurrencyCode & StringTable.GetString1076
                                    vstrTemp += vstrCTypeName & StringTable.GetString1076
                                    vstrTemp += vstrRecordDate & StringTable.GetString1076
                                    vstrTemp += objDR1(StringTable.CachedString732) & StringTable.GetString1076
                                    vstrTemp += vSeq & StringTable.GetString1076

                                    Dim vCmd2 As New OleDb.OleDbCommand(StringTable.GetString8842 & vR(StringTable.LookupString17323), DataHelpers.DataConnection.connectionString)
                                    Dim vR2 As OleDb.OleDbDataReader = vCmd2.ExecuteReader
                                    vR2.Read()
                                    If vR2.HasRows = True Then
                                        vstrTemp += IIf(vR2(StringTable.GetString9046).ToString = StringTable.MatchFlag, StringTable.CachedText1437, StringTable.AlternateMark) & StringTable.GetString1076
                                        vstrTemp += vR2(StringTable.UserFieldA).ToString & StringTable.GetString1076
                                        vstrTemp += vR2(StringTable.UserFieldB).ToString & StringTable.GetString1076
                                        vstrTemp += FormatUserCode(vR2(StringTable.StringAt7211).ToString) & StringTable.GetString1076
                                    Else
                                        vstrTemp += StringTable.GetString1076
                                        vstrTemp += StringTable.GetString1076
                                        vstrTemp += StringTable.GetString1076
                                        vstrTemp += StringTable.GetString1076
                                    End If
                                    vCmd2.Dispose()
                                    vR2.Close()

                                    vstrTemp += FormatRecordValue(vR) & StringTable.GetString1076
                                    vstrTemp += NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.StringAt7285, New Object() {vR(StringTable.GetStringSlot2462) - (vR(StringTable.GetStringSlot2462) * vR(StringTable.GetString801)) / 100, 2}, Nothing, Nothing, Nothing) & StringTable.GetString1076

                                    Dim vTotal() As Double = SumAdjustments(objDR1, vR, vAdjustments)

                                    vstrTemp += (vR(StringTable.GetStringSlot2460) + vTotal(0)) & StringTable.GetString1076

                                    vstrTemp += vR(StringTable.GetStringSlot2502) & StringTable.GetString1076
                                    vstrTemp += (vR(StringTable.VatColumn) + vTotal(1)) & StringTable.GetString1076

                                    vstrTemp += (vR(StringTable.TcnColumn) + vTotal(2)) & StringTable.GetString1076
                                    vstrTemp += (vR(StringTable.ScnColumn) + vTotal(3)) & StringTable.GetString1076
                                    vstrTemp += vR(StringTable.GetStringSlot2474) & StringTable.GetString1076
                                    vstrTemp += vR(StringTable.GetStringSlot2476) & StringTable.GetString1076

                                    vstrTemp += vstrRecAmt & StringTable.GetString1076
                                    vstrTemp += vstrARAmt & StringTable.GetString1076

                                    If objDR1(StringTable.GetStringSlot2366) = 3 Or objDR1(StringTable.GetStringSlot2366) = 4 Then
                                        vstrTemp += IIf(objDR1(StringTable.GetStringSlot2368).ToString = StringTable.GetStringSlot2373, StringTable.TextEntry17410, StringTable.TextEntry17411) & StringTable.GetString1076
                                        vstrTemp += objDR1(StringTable.GetStringSlot2516).ToString & StringTable.GetString1076
                                        vstrTemp += imsTools.ToolModule.SetDateInShowFormat(objDR1(StringTable.GetStringSlot2518).ToString) & StringTable.GetString1076
                                    Else
                                        vstrTemp += StringTable.GetString1076
                                        vstrTemp += StringTable.GetString1076
                                        vstrTemp += StringTable.GetString1076
                                    End If

                                    vstrTemp += StringTable.GetString1076

                                    vstrTemp += IIf(objDR1(StringTable.GetStringSlot2388).ToString = StringTable.DefaultFlagCode, StringTable.GetString869, StringTable.FlagTextNo) & StringTable.GetString1076
                                    vstrTemp += IIf(vR(StringTable.GetCachedString7823) = 1, StringTable.DecodedText3186, IIf(vR(StringTable.GetCachedString7823) = 2, StringTable.DecodedText3187, IIf(vR(StringTable.GetCachedString7823) = 3, StringTable.DecodedText3188, StringTable.DecodedText3085))) & StringTable.GetString1076
                                    vstrTemp += vR(StringTable.DetailColumn1) & StringTable.GetString1076
                                    vstrTemp += vR(StringTable.DetailColumn2) & StringTable.GetString1076
                                    vstrTemp += vR(StringTable.DetailColumn3) & StringTable.GetString1076
                                    vstrTemp += vR(StringTable.DetailColumn4) & StringTable.GetString1076
                                    vstrTemp += vR(StringTable.DecodedText3294).ToString & StringTable.GetString1076
                                    My.Computer.FileSystem.WriteAllText(FilePath1, vstrTemp & StringTable.CachedText1528, True)
                                End If

                                vSeq = vSeq + 1
                                vRow = vRow + 1
                            End While

                            vR.Close()
                            vCmd.Dispose()

                        End If

                        My.Forms.ProgressForm.Advance()
                    Catch ex As Exception

                    End Try
                End While

                objDR1.Close()
                objcmd1.Dispose()

                Try
                    vSeq = 1
                    objcmd1 = New OleDb.OleDbCommand(StringTable.TextEntry17416, DataHelpers.Db.connectionString)
                    objDR1 = objcmd1.ExecuteReader()

                    While objDR1.Read()
                        Try
                            If IsIncludedInPeriod(objDR1(StringTable.PeriodColumn)) = True Then
                                vstrCTypeName = GetCollectionTypeName(objDR1(StringTable.LazyString2009))

                                If objDR1(StringTable.StringAt6533) > 0 And objDR1(StringTable.StringAt6439).ToString.Trim <> StringTable.EmptyText Then

                                    vstrPayerName = objDR1(StringTable.StringAt6439).ToString.Trim
                                    vstrCurrencyCode = objDR1(StringTable.LocalizedText7613).ToString.Trim
                                    vstrCTypeName = IIf(vstrCurrencyCode.Trim <> StringTable.EmptyText, StringTable.DecodedText3239, StringTable.DecodedText3113)
                                Else
                                    vstrPayerName = DataHelpers.ReadScalar(DataHelpers.DataConnection.connectionString, StringTable.PayerNameQuery & objDR1(StringTable.CachedString784), True)
                                    vstrCurrencyCode = DataHelpers.ReadScalar(DataHelpers.DataConnection.connectionString, StringTable.CachedText1527 & objDR1(StringTable.CachedString784), True)
                                End If

                                vstrRecordDate = ResolveLabel(DataHelpers.ReadScalar(DataHelpers.DataConnection.connectionString, StringTable.RecordDateQuery & objDR1(StringTable.CachedString784), True))

                                vstrRecAmt = StringTable.EmptyText
                                vstrARAmt = StringTable.EmptyText

                                If vstrCTypeName <> StringTable.DecodedText3113 Then
                                Else
                                    vstriARCode = StringTable.GetString5070
                                    GoTo ReadPoint
                                End If

                                vstriARCode = IIf(objDR1(StringTable.GetStringSlot2388).ToString = StringTable.DefaultFlagCode, StringTable.GetString5070, StringTable.GetString5069)

ReadPoint:
                                Try
                                    Select Case objDR1(StringTable.CachedText1314)
                                        Case 1
                                            vstriARCode = StringTable.GetCachedString2711
                                        Case 2
                                            vstriARCode = StringTable.GetString5072
                                        Case 3
                                            vstriARCode = StringTable.CachedString558
                                    End Select
                                Catch ex As Exception

                                End Try

                                If optExcel.Checked = True Then

                                    CallByName(worksheet.Cells(vRow, 1), StringTable.LazyString2007, CallType.Let, vstriARCode)
                                    CallByName(worksheet.Cells(vRow, 2), StringTable.LazyString2007, CallType.Let, objDR1(StringTable.ReferenceColumn).ToString)
                                    CallByName(worksheet.Cells(vRow, 3), StringTable.LazyString2007, CallType.Let, imsTools.ToolModule.SetDateInShowFormat(objDR1(StringTable.PeriodColumn).ToString))
                                    CallByName(worksheet.Cells(vRow, 4), StringTable.LazyString2007, CallType.Let, vstrPayerName)
                                    CallByName(worksheet.Cells(vRow, 5), StringTable.LazyString2007, CallType.Let, vstrCurrencyCode)
                                    CallByName(worksheet.Cells(vRow, 6), StringTable.LazyString2007, CallType.Let, vstrCTypeName)
                                    CallByName(worksheet.Cells(vRow, 7), StringTable.LazyString2007, CallType.Let, vstrRecordDate)
                                    CallByName(worksheet.Cells(vRow, 8), StringTable.LazyString2007, CallType.Let, objDR1(StringTable.GetString8640))
                                    CallByName(worksheet.Cells(vRow, 9), StringTable.LazyString2007, CallType.Let, vSeq)

                                    CallByName(worksheet.Cells(vRow, 14), StringTable.LazyString2007, CallType.Let, StringTable.EmptyText)
                                    CallByName(worksheet.Cells(vRow, 15), StringTable.LazyString2007, CallType.Let, StringTable.EmptyText)
                                    CallByName(worksheet.Cells(vRow, 16), StringTable.LazyString2007, CallType.Let, objDR1(StringTable.CachedString732))
                                    CallByName(worksheet.Cells(vRow, 17), StringTable.LazyString2007, CallType.Let, objDR1(StringTable.GetStringSlot2502))
                                    CallByName(worksheet.Cells(vRow, 18), StringTable.LazyString2007, CallType.Let, objDR1(StringTable.GetString3836))
                                    CallByName(worksheet.Cells(vRow, 19), StringTable.LazyString2007, CallType.Let, objDR1(StringTable.GetString3837))
                                    CallByName(worksheet.Cells(vRow, 20), StringTable.LazyString2007, CallType.Let, objDR1(StringTable.CachedText1283))
                                    CallByName(worksheet.Cells(vRow, 21), StringTable.LazyString2007, CallType.Let, StringTable.EmptyText)
                                    CallByName(worksheet.Cells(vRow, 22), StringTable.LazyString2007, CallType.Let, objDR1(StringTable.GetString4681))
                                    CallByName(worksheet.Cells(vRow, 23), StringTable.LazyString2007, CallType.Let, vstrRecAmt)
                                    CallByName(worksheet.Cells(vRow, 24), StringTable.LazyString2007, CallType.Let, vstrARAmt)
                                    CallByName(worksheet.Cells(vRow, 29), StringTable.LazyString2007, CallType.Let, IIf(objDR1(StringTable.GetStringSlot2388).ToString = StringTable.DefaultFlagCode, StringTable.GetString869, StringTable.FlagTextNo))
                                    CallByName(worksheet.Cells(vRow, 30), StringTable.LazyString2007, CallType.Let, IIf(objDR1(StringTable.GetCachedString7823) = 1, StringTable.DecodedText3186, IIf(objDR1(StringTable.GetCachedString7823) = 2, StringTable.DecodedText3187, IIf(objDR1(StringTable.GetCachedString7823) = 3, StringTable.DecodedText3188, StringTable.DecodedText3085))))
                                    If objDR1(StringTable.GetCachedString7823) <> 4 Then
                                        CallByName(worksheet.Cells(vRow, 31), StringTable.LazyString2007, CallType.Let, objDR1(StringTable.GetString3836))
                                        CallByName(worksheet.Cells(vRow, 32), StringTable.LazyString2007, CallType.Let, objDR1(StringTable.GetString3837))
                                        CallByName(worksheet.Cells(vRow, 33), StringTable.LazyString2007, CallType.Let, objDR1(StringTable.CachedText1283))
                                        CallByName(worksheet.Cells(vRow, 34), StringTable.LazyString2007, CallType.Let, objDR1(StringTable.GetString4681))
                                    End If

                                Else

                                    vstrTemp = vstriARCode & StringTable.GetString1076
                                    vstrTemp += objDR1(StringTable.ReferenceColumn).ToString & StringTable.GetString1076
                                    vstrTemp += imsTools.ToolModule.SetDateInShowFormat(objDR1(StringTable.PeriodColumn).ToString) & StringTable.GetString1076
                                    vstrTemp += vstrPayerName & StringTable.GetString1076
                                    vstrTemp += vstrCurrencyCode & StringTable.GetString1076
                                    vstrTemp += vstrCTypeName & StringTable.GetString1076
                                    vstrTemp += vstrRecordDate & StringTable.GetString1076
                                    vstrTemp += objDR1(StringTable.GetString8640) & StringTable.GetString1076
                                    vstrTemp += vSeq & StringTable.GetString1076
                                    vstrTemp += StringTable.GetString1076
                                    vstrTemp += StringTable.GetString1076
                                    vstrTemp += StringTable.GetString1076
                                    vstrTemp += StringTable.GetString1076
                                    vstrTemp += StringTable.GetString1076
                                    vstrTemp += StringTable.GetString1076

                                    vstrTemp += objDR1(StringTable.CachedString732) & StringTable.GetString1076
                                    vstrTemp += objDR1(StringTable.GetStringSlot2502) & StringTable.GetString1076
                                    vstrTemp += objDR1(StringTable.GetString3836) & StringTable.GetString1076
                                    vstrTemp += objDR1(StringTable.GetString3837) & StringTable.GetString1076
                                    vstrTemp += objDR1(StringTable.CachedText1283) & StringTable.GetString1076

                                    vstrTemp += StringTable.GetString1076
                                    vstrTemp += objDR1(StringTable.GetString4681) & StringTable.GetString1076

                                    vstrTemp += vstrRecAmt & StringTable.GetString1076
                                    vstrTemp += vstrARAmt & StringTable.GetString1076
                                    vstrTemp += StringTable.GetString1076
                                    vstrTemp += StringTable.GetString1076
                                    vstrTemp += StringTable.GetString1076
                                    vstrTemp += StringTable.GetString1076

                                    vstrTemp += IIf(objDR1(StringTable.GetStringSlot2388).ToString = StringTable.DefaultFlagCode, StringTable.GetString869, StringTable.FlagTextNo) & StringTable.GetString1076
                                    vstrTemp += IIf(objDR1(StringTable.GetCachedString7823) = 1, StringTable.DecodedText3186, IIf(objDR1(StringTable.GetCachedString7823) = 2, StringTable.DecodedText3187, IIf(objDR1(StringTable.GetCachedString7823) = 3, StringTable.DecodedText3188, StringTable.DecodedText3085))) & StringTable.GetString1076
                                    vstrTemp += objDR1(StringTable.GetString3836) & StringTable.GetString1076
                                    vstrTemp += objDR1(StringTable.GetString3837) & StringTable.GetString1076
                                    vstrTemp += objDR1(StringTable.CachedText1283) & StringTable.GetString1076
                                    vstrTemp += objDR1(StringTable.GetString4681).ToString
                                    My.Computer.FileSystem.WriteAllText(FilePath1, vstrTemp & StringTable.CachedText1528, True)
                                End If

                                vRow = vRow + 1
                                vSeq = vSeq + 1

                            End If

                            My.Forms.ProgressForm.Advance()
                        Catch ex As Exception

                        End Try

                    End While
                    objDR1.Close()
                    objcmd1.Dispose()
                Catch ex As Exception

                End Try
                My.Forms.ProgressForm.Close()

            End If

            If chkSection3.Checked = True Or chkAllSections.Checked = True Then
                vRow = 5

                If optExcel.Checked = True Then
                    worksheet = template.Worksheets(4)
                Else
                    My.Computer.FileSystem.WriteAllText(FilePath2, StringTable.TextEntry17417, True)
                End If

                My.Forms.ProgressForm.Bar.Maximum = CInt(Val(DataHelpers.ReadScalar(DataHelpers.Db.connectionString, StringTable.TextEntry17418, True)) + Val(DataHelpers.ReadScalar(DataHelpers.Db.connectionString, StringTable.TextEntry17419, True)))
                My.Forms.ProgressForm.ShowMessage(StringTable.TextEntry17420)

                objcmd1 = New OleDb.OleDbCommand(StringTable.TextEntry17421, DataHelpers.Db.connectionString)
                objDR1 = objcmd1.ExecuteReader()

                While objDR1.Read()
                    Try
                        If IsIncludedInPeriod(objDR1(StringTable.StringAt7246)) = True Then
                            vstrCTypeName = GetCollectionTypeName(objDR1(StringTable.LazyString2009))
                            vstrPayerName = DataHelpers.ReadScalar(DataHelpers.DataConnection.connectionString, StringTable.PayerNameQuery & objDR1(StringTable.CachedString784), True)
                            vstrCurrencyCode = DataHelpers.ReadScalar(DataHelpers.DataConnection.connectionString, StringTable.CachedText1527 & objDR1(StringTable.CachedString784), True)
                            vstrRecordDate = ResolveLabel(objDR1(StringTable.GetStringSlot2417))

                            Try
                                vstrRefCode = objDR1(StringTable.StringAt6513).ToString
                                vstrRefDate = imsTools.ToolModule.SetDateInShowFormat(objDR1(StringTable.GetString4673).ToString)
                                If chkQuoteCodes.Checked = True Then
                                    vstrRefCode = ImportModule.RecordValues(ImportModule.OpenMarkIndex) & vstrRefCode & ImportModule.RecordValues(ImportModule.CloseMarkIndex)
                                End If
                            Catch ex As Exception

                            End Try

                            vSeq = 1

                            Dim vCmd As New OleDb.OleDbCommand(StringTable.TextEntry17422 & BalanceTools.Choice88 & StringTable.DetailJoinClause & BalanceTools.Choice89 & StringTable.TextEntry17423 & objDR1(StringTable.GetStringSlot2343) & StringTable.GetStringSlot2341, DataHelpers.Db.connectionString)
                            Dim vR As OleDb.OleDbDataReader = vCmd.ExecuteReader

                            While vR.Read
                                If optExcel.Checked = True Then

                                    CallByName(worksheet.Cells(vRow, 1), StringTable.LazyString2007, CallType.Let, IIf(objDR1(StringTable.GetStringSlot2370) = StringTable.CachedText1437, StringTable.GetText15786, StringTable.GetText15787))
                                    CallByName(worksheet.Cells(vRow, 2), StringTable.LazyString2007, CallType.Let, StringTable.CachedString15091)
                                    CallByName(worksheet.Cells(vRow, 3), StringTable.LazyString2007, CallType.Let, vstrPayerName)
                                    CallByName(worksheet.Cells(vRow, 4), StringTable.LazyString2007, CallType.Let, vstrCurrencyCode)
                                    CallByName(worksheet.Cells(vRow, 5), StringTable.LazyString2007, CallType.Let, vstrCTypeName)
                                    CallByName(worksheet.Cells(vRow, 6), StringTable.LazyString2007, CallType.Let, vstrRefCode)
                                    CallByName(worksheet.Cells(vRow, 7), StringTable.LazyString2007, CallType.Let, vstrRefDate)
                                    CallByName(worksheet.Cells(vRow, 8), StringTable.LazyString2007, CallType.Let, vstrRecordDate)
                                    CallByName(worksheet.Cells(vRow, 9), StringTable.LazyString2007, CallType.Let, objDR1(StringTable.GetStringSlot2395))
                                    CallByName(worksheet.Cells(vRow, 10), StringTable.LazyString2007, CallType.Let, imsTools.ToolModule.SetDateInShowFormat(objDR1(StringTable.CachedString723).ToString))
                                    CallByName(worksheet.Cells(vRow, 11), StringTable.LazyString2007, CallType.Let, objDR1(StringTable.CachedString732))
                                    CallByName(worksheet.Cells(vRow, 12), StringTable.LazyString2007, CallType.Let, vSeq)

                                    Dim vCmd2 As New OleDb.OleDbCommand(StringTable.GetString8842 & vR(StringTable.LookupString17323), DataHelpers.DataConnection.connectionString)
                                    Dim vR2 As OleDb.OleDbDataReader = vCmd2.ExecuteReader
                                    vR2.Read()
                                    If vR2.HasRows = True Then
                                        CallByName(worksheet.Cells(vRow, 13), StringTable.LazyString2007, CallType.Let, IIf(vR2(StringTable.GetString9046).ToString = StringTable.MatchFlag, StringTable.CachedText1437, StringTable.AlternateMark))
                                        CallByName(worksheet.Cells(vRow, 14), StringTable.LazyString2007, CallType.Let, vR2(StringTable.UserFieldA).ToString)
                                        CallByName(worksheet.Cells(vRow, 15), StringTable.LazyString2007, CallType.Let, vR2(StringTable.UserFieldB).ToString)
                                        CallByName(worksheet.Cells(vRow, 16), StringTable.LazyString2007, CallType.Let, FormatUserCode(vR2(StringTable.StringAt7211).ToString))
                                    End If
                                    vCmd2.Dispose()
                                    vR2.Close()

                                    CallByName(worksheet.Cells(vRow, 17), StringTable.LazyString2007, CallType.Let, FormatRecordValue(vR))
                                    CallByName(worksheet.Cells(vRow, 18), StringTable.LazyString2007, CallType.Let, NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.StringAt7285, New Object() {vR(StringTable.GetStringSlot2462) - (vR(StringTable.GetStringSlot2462) * vR(StringTable.GetString801)) / 100, 2}, Nothing, Nothing, Nothing))
                                    CallByName(worksheet.Cells(vRow, 19), StringTable.LazyString2007, CallType.Let, vR(StringTable.GetStringSlot2460))
                                    CallByName(worksheet.Cells(vRow, 20), StringTable.LazyString2007, CallType.Let, vR(StringTable.GetStringSlot2502))
                                    CallByName(worksheet.Cells(vRow, 21), StringTable.LazyString2007, CallType.Let, vR(StringTable.VatColumn))
                                    CallByName(worksheet.Cells(vRow, 22), StringTable.LazyString2007, CallType.Let, vR(StringTable.TcnColumn))
                                    CallByName(worksheet.Cells(vRow, 23), StringTable.LazyString2007, CallType.Let, vR(StringTable.ScnColumn))
                                    CallByName(worksheet.Cells(vRow, 24), StringTable.LazyString2007, CallType.Let, vR(StringTable.GetStringSlot2474))
                                    CallByName(worksheet.Cells(vRow, 25), StringTable.LazyString2007, CallType.Let, vR(StringTable.GetStringSlot2476))

                                    Dim vstrBillTo As String = objDR1(StringTable.LocalizedText7646).ToString

                                    Select Case vstrBillTo

                                        Case StringTable.DefaultFlagCode
                                            CallByName(worksheet.Cells(vRow, 26), StringTable.LazyString2007, CallType.Let, StringTable.GetString845)

                                        Case StringTable.GetString4043
                                            CallByName(worksheet.Cells(vRow, 26), StringTable.LazyString2007, CallType.Let, StringTable.DecodedText3278)

                                        Case StringTable.GetString5641
                                            CallByName(worksheet.Cells(vRow, 26), StringTable.LazyString2007, CallType.Let, StringTable.DecodedText3279)
                                        Case StringTable.GetString4044
                                            CallByName(worksheet.Cells(vRow, 26), StringTable.LazyString2007, CallType.Let, StringTable.DecodedText3280)

                                        Case StringTable.GetString5642
                                            CallByName(worksheet.Cells(vRow, 26), StringTable.LazyString2007, CallType.Let, StringTable.DecodedText3281)

                                        Case StringTable.BillToCodeOther
                                            CallByName(worksheet.Cells(vRow, 26), StringTable.LazyString2007, CallType.Let, StringTable.CachedText6015)
                                        Case Else
                                            CallByName(worksheet.Cells(vRow, 26), StringTable.LazyString2007, CallType.Let, StringTable.DecodedText3283)
                                    End Select
                                    CallByName(worksheet.Cells(vRow, 28), StringTable.LazyString2007, CallType.Let, StringTable.FlagTextNo)
                                Else
                                    vstrTemp = IIf(objDR1(StringTable.GetStringSlot2370) = StringTable.CachedText1437, StringTable.GetText15786, StringTable.GetText15787) & StringTable.GetString1076
                                    vstrTemp += StringTable.TextEntry17424
                                    vstrTemp += vstrPayerName & StringTable.GetString1076
                                    vstrTemp += vstrCurrencyCode & StringTable.GetString1076
                                    vstrTemp += vstrCTypeName & StringTable.GetString1076
                                    vstrTemp += vstrRefCode & StringTable.GetString1076
                                    vstrTemp += vstrRefDate & StringTable.GetString1076
                                    vstrTemp += vstrRecordDate & StringTable.GetString1076
                                    vstrTemp += objDR1(StringTable.GetStringSlot2395) & StringTable.GetString1076
                                    vstrTemp += imsTools.ToolModule.SetDateInShowFormat(objDR1(StringTable.CachedString723).ToString) & StringTable.GetString1076
                                    vstrTemp += objDR1(StringTable.CachedString732) & StringTable.GetString1076
                                    vstrTemp += vSeq & StringTable.GetString1076

                                    Dim vCmd2 As New OleDb.OleDbCommand(StringTable.GetString8842 & vR(StringTable.LookupString17323), DataHelpers.DataConnection.connectionString)
                                    Dim vR2 As OleDb.OleDbDataReader = vCmd2.ExecuteReader
                                    vR2.Read()
                                    If vR2.HasRows = True Then
                                        vstrTemp += IIf(vR2(StringTable.GetString9046).ToString = StringTable.MatchFlag, StringTable.CachedText1437, StringTable.AlternateMark) & StringTable.GetString1076
                                        vstrTemp += vR2(StringTable.UserFieldA).ToString & StringTable.GetString1076
                                        vstrTemp += vR2(StringTable.UserFieldB).ToString & StringTable.GetString1076
                                        vstrTemp += FormatUserCode(vR2(StringTable.StringAt7211).ToString) & StringTable.GetString1076
                                    Else
                                        vstrTemp += StringTable.GetString1076
                                        vstrTemp += StringTable.GetString1076
                                        vstrTemp += StringTable.GetString1076
                                        vstrTemp += StringTable.GetString1076
                                    End If
                                    vCmd2.Dispose()
                                    vR2.Close()

                                    vstrTemp += FormatRecordValue(vR) & StringTable.GetString1076
                                    vstrTemp += NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.StringAt7285, New Object() {vR(StringTable.GetStringSlot2462) - (vR(StringTable.GetStringSlot2462) * vR(StringTable.GetString801)) / 100, 2}, Nothing, Nothing, Nothing) & StringTable.GetString1076

                                    vstrTemp += vR(StringTable.GetStringSlot2460) & StringTable.GetString1076
                                    vstrTemp += vR(StringTable.GetStringSlot2502) & StringTable.GetString1076
                                    vstrTemp += vR(StringTable.VatColumn) & StringTable.GetString1076
                                    vstrTemp += vR(StringTable.TcnColumn) & StringTable.GetString1076
                                    vstrTemp += vR(StringTable.ScnColumn) & StringTable.GetString1076
                                    vstrTemp += vR(StringTable.GetStringSlot2474) & StringTable.GetString1076
                                    vstrTemp += vR(StringTable.GetStringSlot2476) & StringTable.GetString1076

                                    Select Case objDR1(StringTable.LocalizedText7646).ToString

                                        Case StringTable.DefaultFlagCode
                                            vstrTemp += StringTable.GetString845
                                        Case StringTable.GetString4043
                                            vstrTemp += StringTable.DecodedText3278
                                        Case StringTable.GetString5641
                                            vstrTemp += StringTable.DecodedText3279
                                        Case StringTable.GetString4044
                                            vstrTemp += StringTable.DecodedText3280
                                        Case StringTable.GetString5642
                                            vstrTemp += StringTable.DecodedText3281
                                        Case StringTable.BillToCodeOther
                                            vstrTemp += StringTable.CachedText6015
                                        Case Else
                                            vstrTemp += StringTable.DecodedText3283
                                    End Select
                                    vstrTemp += StringTable.TextEntry17425
                                    My.Computer.FileSystem.WriteAllText(FilePath2, vstrTemp & StringTable.CachedText1528, True)
                                End If
                                vSeq = vSeq + 1
                                vRow = vRow + 1

                            End While
                            vR.Close()
                            vCmd.Dispose()

                        End If

                        My.Forms.ProgressForm.Advance()
                    Catch ex As Exception

                    End Try
                End While

                objDR1.Close()
                objcmd1.Dispose()

                My.Forms.ProgressForm.ShowMessage(StringTable.TextEntry17426)

                objcmd1 = New OleDb.OleDbCommand(StringTable.TextEntry17427, DataHelpers.Db.connectionString)
                objDR1 = objcmd1.ExecuteReader()

                While objDR1.Read()
                    Try
                        If IsIncludedInPeriod(objDR1(StringTable.StringAt7246)) = True Then
                            vstrCTypeName = GetCollectionTypeName(objDR1(StringTable.LazyString2009))
                            vstrRecordDate = ResolveLabel(objDR1(StringTable.GetStringSlot2417))
                            vstrPayerName = DataHelpers.ReadScalar(DataHelpers.DataConnection.connectionString, StringTable.PayerNameQuery & objDR1(StringTable.CachedString784), True)
                            vstrCurrencyCode = DataHelpers.ReadScalar(DataHelpers.DataConnection.connectionString, StringTable.CachedText1527 & objDR1(StringTable.CachedString784), True)
                            If objDR1(StringTable.GetStringSlot2370) = StringTable.CachedText1437 Then
                                vstrRefCode = DataHelpers.ReadScalar(DataHelpers.Db.connectionString, StringTable.GetString1149 & objDR1(StringTable.GetStringSlot2366), True)
                                If chkQuoteCodes.Checked = True Then
                                    vstrRefCode = ImportModule.RecordValues(ImportModule.OpenMarkIndex) & vstrRefCode & ImportModule.RecordValues(ImportModule.CloseMarkIndex)
                                End If
                                vstrRefDate = imsTools.ToolModule.SetDateInShowFormat(DataHelpers.ReadScalar(DataHelpers.Db.connectionString, StringTable.TextEntry17428 & objDR1(StringTable.GetStringSlot2366), True))
                            Else
                                vstrRefCode = DataHelpers.ReadScalar(DataHelpers.Db.connectionString, StringTable.TextEntry17429 & objDR1(StringTable.GetStringSlot2366), True)
                                vstrRefDate = imsTools.ToolModule.SetDateInShowFormat(DataHelpers.ReadScalar(DataHelpers.Db.connectionString, StringTable.TextEntry17430 & objDR1(StringTable.GetStringSlot2366), True))
                            End If
                            vSeq = 1

                            Dim vCmd As New OleDb.OleDbCommand(StringTable.TextEntry17422 & BalanceTools.Choice88 & StringTable.TextEntry17431 & BalanceTools.Choice89 & StringTable.TextEntry17423 & objDR1(StringTable.GetStringSlot2343) & StringTable.GetStringSlot2341, DataHelpers.Db.connectionString)
                            Dim vR As OleDb.OleDbDataReader = vCmd.ExecuteReader

                            While vR.Read
                                If optExcel.Checked = True Then

                                    CallByName(worksheet.Cells(vRow, 1), StringTable.LazyString2007, CallType.Let, IIf(objDR1(StringTable.GetStringSlot2370) = StringTable.CachedText1437, StringTable.GetText15786, StringTable.GetText15787))
                                    CallByName(worksheet.Cells(vRow, 2), StringTable.LazyString2007, CallType.Let, StringTable.StringAt6412)
                                    CallByName(worksheet.Cells(vRow, 3), StringTable.LazyString2007, CallType.Let, vstrPayerName)
                                    CallByName(worksheet.Cells(vRow, 4), StringTable.LazyString2007, CallType.Let, vstrCurrencyCode)
                                    CallByName(worksheet.Cells(vRow, 5), StringTable.LazyString2007, CallType.Let, vstrCTypeName)
                                    CallByName(worksheet.Cells(vRow, 6), StringTable.LazyString2007, CallType.Let, vstrRefCode)
                                    CallByName(worksheet.Cells(vRow, 7), StringTable.LazyString2007, CallType.Let, vstrRefDate)
                                    CallByName(worksheet.Cells(vRow, 8), StringTable.LazyString2007, CallType.Let, vstrRecordDate)

                                    CallByName(worksheet.Cells(vRow, 9), StringTable.LazyString2007, CallType.Let, objDR1(StringTable.GetStringSlot2395))
                                    CallByName(worksheet.Cells(vRow, 10), StringTable.LazyString2007, CallType.Let, imsTools.ToolModule.SetDateInShowFormat(objDR1(StringTable.CachedString723).ToString))
                                    CallByName(worksheet.Cells(vRow, 11), StringTable.LazyString2007, CallType.Let, objDR1(StringTable.CachedString732))
                                    CallByName(worksheet.Cells(vRow, 12), StringTable.LazyString2007, CallType.Let, vSeq)

                                    Dim vCmd2 As New OleDb.OleDbCommand(StringTable.GetString8842 & vR(StringTable.LookupString17323), DataHelpers.DataConnection.connectionString)
                                    Dim vR2 As OleDb.OleDbDataReader = vCmd2.ExecuteReader
                                    vR2.Read()
                                    If vR2.HasRows = True Then
                                        CallByName(worksheet.Cells(vRow, 13), StringTable.LazyString2007, CallType.Let, IIf(vR2(StringTable.GetString9046).ToString = StringTable.MatchFlag, StringTable.CachedText1437, StringTable.AlternateMark))
                                        CallByName(worksheet.Cells(vRow, 14), StringTable.LazyString2007, CallType.Let, vR2(StringTable.UserFieldA).ToString)
                                        CallByName(worksheet.Cells(vRow, 15), StringTable.LazyString2007, CallType.Let, vR2(StringTable.UserFieldB).ToString)
                                        CallByName(worksheet.Cells(vRow, 16), StringTable.LazyString2007, CallType.Let, FormatUserCode(vR2(StringTable.StringAt7211).ToString))
                                    End If
                                    vCmd2.Dispose()
                                    vR2.Close()

                                    CallByName(worksheet.Cells(vRow, 17), StringTable.LazyString2007, CallType.Let, FormatRecordValue(vR))
                                    CallByName(worksheet.Cells(vRow, 18), StringTable.LazyString2007, CallType.Let, NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.StringAt7285, New Object() {vR(StringTable.GetStringSlot2462) - (vR(StringTable.GetStringSlot2462) * vR(StringTable.GetString801)) / 100, 2}, Nothing, Nothing, Nothing))
                                    CallByName(worksheet.Cells(vRow, 19), StringTable.LazyString2007, CallType.Let, vR(StringTable.GetStringSlot2460))
                                    CallByName(worksheet.Cells(vRow, 20), StringTable.LazyString2007, CallType.Let, vR(StringTable.GetStringSlot2502))
                                    CallByName(worksheet.Cells(vRow, 21), StringTable.LazyString2007, CallType.Let, vR(StringTable.VatColumn))
                                    CallByName(worksheet.Cells(vRow, 22), StringTable.LazyString2007, CallType.Let, vR(StringTable.TcnColumn))
                                    CallByName(worksheet.Cells(vRow, 23), StringTable.LazyString2007, CallType.Let, vR(StringTable.ScnColumn))
                                    CallByName(worksheet.Cells(vRow, 24), StringTable.LazyString2007, CallType.Let, vR(StringTable.GetStringSlot2474))
                                    CallByName(worksheet.Cells(vRow, 25), StringTable.LazyString2007, CallType.Let, vR(StringTable.GetStringSlot2476))

                                    Select Case objDR1(StringTable.LocalizedText7646).ToString
                                        Case StringTable.DefaultFlagCode
                                            CallByName(worksheet.Cells(vRow, 26), StringTable.LazyString2007, CallType.Let, StringTable.GetString845)
                                        Case StringTable.GetString4043
                                            CallByName(worksheet.Cells(vRow, 26), StringTable.LazyString2007, CallType.Let, StringTable.DecodedText3278)
                                        Case StringTable.GetString5641
                                            CallByName(worksheet.Cells(vRow, 26), StringTable.LazyString2007, CallType.Let, StringTable.DecodedText3279)
                                        Case StringTable.GetString4044
                                            CallByName(worksheet.Cells(vRow, 26), StringTable.LazyString2007, CallType.Let, StringTable.DecodedText3280)
                                        Case StringTable.GetString5642
                                            CallByName(worksheet.Cells(vRow, 26), StringTable.LazyString2007, CallType.Let, StringTable.DecodedText3281)
                                        Case StringTable.BillToCodeOther
                                            CallByName(worksheet.Cells(vRow, 26), StringTable.LazyString2007, CallType.Let, StringTable.CachedText6015)
                                        Case Else
                                            CallByName(worksheet.Cells(vRow, 26), StringTable.LazyString2007, CallType.Let, StringTable.DecodedText3283)
                                    End Select
                                    CallByName(worksheet.Cells(vRow, 28), StringTable.LazyString2007, CallType.Let, StringTable.FlagTextNo)
                                Else
                                    vstrTemp = IIf(objDR1(StringTable.GetStringSlot2370) = StringTable.CachedText1437, StringTable.GetText15786, StringTable.GetText15787) & StringTable.GetString1076
                                    vstrTemp += StringTable.TextEntry17432
                                    vstrTemp += vstrPayerName & StringTable.GetString1076
                                    vstrTemp += vstrCurrencyCode & StringTable.GetString1076
                                    vstrTemp += vstrCTypeName & StringTable.GetString1076
                                    vstrTemp += vstrRefCode & StringTable.GetString1076
                                    vstrTemp += vstrRefDate & StringTable.GetString1076
                                    vstrTemp += vstrRecordDate & StringTable.GetString1076

                                    vstrTemp += objDR1(StringTable.GetStringSlot2395) & StringTable.GetString1076
                                    vstrTemp += imsTools.ToolModule.SetDateInShowFormat(objDR1(StringTable.CachedString723).ToString) & StringTable.GetString1076
                                    vstrTemp += objDR1(StringTable.CachedString732) & StringTable.GetString1076
                                    vstrTemp += vSeq & StringTable.GetString1076

                                    Dim vCmd2 As New OleDb.OleDbCommand(StringTable.GetString8842 & vR(StringTable.LookupString17323), DataHelpers.DataConnection.connectionString)
                                    Dim vR2 As OleDb.OleDbDataReader = vCmd2.ExecuteReader
                                    vR2.Read()
                                    If vR2.HasRows = True Then
                                        vstrTemp += IIf(vR2(StringTable.GetString9046).ToString = StringTable.MatchFlag, StringTable.CachedText1437, StringTable.AlternateMark) & StringTable.GetString1076
                                        vstrTemp += vR2(StringTable.UserFieldA).ToString & StringTable.GetString1076
                                        vstrTemp += vR2(StringTable.UserFieldB).ToString & StringTable.GetString1076
                                        vstrTemp += FormatUserCode(vR2(StringTable.StringAt7211).ToString) & StringTable.GetString1076
                                    Else
                                        vstrTemp += StringTable.GetString1076
                                        vstrTemp += StringTable.GetString1076
                                        vstrTemp += StringTable.GetString1076
                                        vstrTemp += StringTable.GetString1076
                                    End If
                                    vCmd2.Dispose()
                                    vR2.Close()

                                    vstrTemp += FormatRecordValue(vR) & StringTable.GetString1076
                                    vstrTemp += NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.StringAt7285, New Object() {vR(StringTable.GetStringSlot2462) - (vR(StringTable.GetStringSlot2462) * vR(StringTable.GetString801)) / 100, 2}, Nothing, Nothing, Nothing) & StringTable.GetString1076

                                    vstrTemp += vR(StringTable.GetStringSlot2460) & StringTable.GetString1076
                                    vstrTemp += vR(StringTable.GetStringSlot2502) & StringTable.GetString1076
                                    vstrTemp += vR(StringTable.VatColumn) & StringTable.GetString1076
                                    vstrTemp += vR(StringTable.TcnColumn) & StringTable.GetString1076
                                    vstrTemp += vR(StringTable.ScnColumn) & StringTable.GetString1076
                                    vstrTemp += vR(StringTable.GetStringSlot2474) & StringTable.GetString1076
                                    vstrTemp += vR(StringTable.GetStringSlot2476) & StringTable.GetString1076
                                    Select Case objDR1(StringTable.LocalizedText7646).ToString

                                        Case StringTable.DefaultFlagCode
                                            vstrTemp += StringTable.GetString845
                                        Case StringTable.GetString4043
                                            vstrTemp += StringTable.DecodedText3278
                                        Case StringTable.GetString5641
                                            vstrTemp += StringTable.DecodedText3279
                                        Case StringTable.GetString4044
                                            vstrTemp += StringTable.DecodedText3280
                                        Case StringTable.GetString5642
                                            vstrTemp += StringTable.DecodedText3281
                                        Case StringTable.BillToCodeOther
                                            vstrTemp += StringTable.CachedText6015
                                        Case Else
                                            vstrTemp += StringTable.DecodedText3283
                                    End Select

                                    vstrTemp += StringTable.TextEntry17425
                                    My.Computer.FileSystem.WriteAllText(FilePath2, vstrTemp & StringTable.CachedText1528, True)
                                End If
                                vSeq = vSeq + 1
                                vRow = vRow + 1
                            End While
                            vR.Close()
                            vCmd.Dispose()

                        End If
                        My.Forms.ProgressForm.Advance()
                    Catch ex As Exception

                    End Try
                End While

                objDR1.Close()
                objcmd1.Dispose()
                My.Forms.ProgressForm.Close()
            End If

            If chkSection4.Checked = True Or chkAllSections.Checked = True Then
                vRow = 5

                If optExcel.Checked = True Then
                    worksheet = template.Worksheets(5)
                Else
                    My.Computer.FileSystem.WriteAllText(FilePath3, StringTable.TextEntry17433, True)
                End If

                My.Forms.ProgressForm.Bar.Maximum = CInt(Val(DataHelpers.ReadScalar(DataHelpers.Db.connectionString, StringTable.TextEntry17434 & My.Forms.FilterForm.FilterValue, True)))
                My.Forms.ProgressForm.ShowMessage(StringTable.TextEntry17435)


                Dim vOldPRId As String = StringTable.EmptyText

                objcmd1 = New OleDb.OleDbCommand(StringTable.TextEntry17436 & My.Forms.FilterForm.FilterValue & StringTable.TextEntry17437, DataHelpers.Db.connectionString)
                objDR1 = objcmd1.ExecuteReader()

                While objDR1.Read()
                    Try

                        If IsIncludedInPeriod(objDR1(StringTable.TextEntry17438)) = True Then
                            vstrPayerName = DataHelpers.ReadScalar(DataHelpers.DataConnection.connectionString, StringTable.PayerNameQuery & objDR1(StringTable.CachedString784), True)
                            vstrCurrencyCode = DataHelpers.ReadScalar(DataHelpers.DataConnection.connectionString, StringTable.CachedText1527 & objDR1(StringTable.CachedString784), True)
                            vstrCTypeName = GetCollectionTypeName(objDR1(StringTable.LazyString2009))
                            vstrRecordDate = ResolveLabel(DataHelpers.ReadScalar(DataHelpers.DataConnection.connectionString, StringTable.GetString8614 & objDR1(StringTable.CachedString784), True))
                            vSeq = 1

                            Dim vIssueComplete As Boolean = True
                            Dim vCmd As New OleDb.OleDbCommand(StringTable.TextEntry17439 & objDR1(StringTable.GetStringSlot2343) & StringTable.GetStringSlot2341, DataHelpers.Db.connectionString)
                            Dim vR As OleDb.OleDbDataReader = vCmd.ExecuteReader

                            While vR.Read
                                If optExcel.Checked = True Then

                                    CallByName(worksheet.Cells(vRow, 1), StringTable.LazyString2007, CallType.Let, objDR1(StringTable.ReferenceColumn))
                                    CallByName(worksheet.Cells(vRow, 2), StringTable.LazyString2007, CallType.Let, imsTools.ToolModule.SetDateInShowFormat(objDR1(StringTable.PeriodColumn).ToString))
                                    CallByName(worksheet.Cells(vRow, 3), StringTable.LazyString2007, CallType.Let, vstrPayerName)
                                    CallByName(worksheet.Cells(vRow, 4), StringTable.LazyString2007, CallType.Let, vstrCurrencyCode)
                                    CallByName(worksheet.Cells(vRow, 5), StringTable.LazyString2007, CallType.Let, vstrCTypeName)
                                    CallByName(worksheet.Cells(vRow, 6), StringTable.LazyString2007, CallType.Let, vstrRecordDate)
                                    CallByName(worksheet.Cells(vRow, 7), StringTable.LazyString2007, CallType.Let, objDR1(StringTable.CachedString732))
                                    CallByName(worksheet.Cells(vRow, 8), StringTable.LazyString2007, CallType.Let, vSeq)

                                    vIssueComplete = True
                                    If objDR1(StringTable.LocalizedText7601) = 1 Or objDR1(StringTable.LocalizedText7601) = 2 Then
                                        Dim vCmd2 As New OleDb.OleDbCommand(StringTable.GetString8842 & vR(StringTable.LookupString17323), DataHelpers.DataConnection.connectionString)
                                        Dim vR2 As OleDb.OleDbDataReader = vCmd2.ExecuteReader
                                        vR2.Read()
                                        If vR2.HasRows = True Then
                                            CallByName(worksheet.Cells(vRow, 9), StringTable.LazyString2007, CallType.Let, IIf(vR2(StringTable.GetString9046).ToString = StringTable.MatchFlag, StringTable.CachedText1437, StringTable.AlternateMark))
                                            CallByName(worksheet.Cells(vRow, 10), StringTable.LazyString2007, CallType.Let, vR2(StringTable.UserFieldA).ToString)
                                            CallByName(worksheet.Cells(vRow, 11), StringTable.LazyString2007, CallType.Let, vR2(StringTable.UserFieldB).ToString)
                                            CallByName(worksheet.Cells(vRow, 12), StringTable.LazyString2007, CallType.Let, FormatUserCode(vR2(StringTable.StringAt7211).ToString))
                                            CallByName(worksheet.Cells(vRow, 20), StringTable.LazyString2007, CallType.Let, vR2(StringTable.GetStringSlot2474))
                                            If vR2(StringTable.GetString9046).ToString = StringTable.MatchFlag And chkShowUnissued.Checked = False Then vIssueComplete = False
                                        End If
                                        vCmd2.Dispose()
                                        vR2.Close()
                                    Else
                                        CallByName(worksheet.Cells(vRow, 11), StringTable.LazyString2007, CallType.Let, objDR1(StringTable.CachedText6064))
                                    End If
                                    If vIssueComplete = True Then
                                        CallByName(worksheet.Cells(vRow, 13), StringTable.LazyString2007, CallType.Let, vR(StringTable.GetString3955))
                                    Else
                                        CallByName(worksheet.Cells(vRow, 13), StringTable.LazyString2007, CallType.Let, StringTable.EmptyText)
                                    End If
                                    CallByName(worksheet.Cells(vRow, 14), StringTable.LazyString2007, CallType.Let, vR(StringTable.GetStringSlot2462))
                                    CallByName(worksheet.Cells(vRow, 15), StringTable.LazyString2007, CallType.Let, vR(StringTable.GetStringSlot2460))
                                    CallByName(worksheet.Cells(vRow, 16), StringTable.LazyString2007, CallType.Let, vR(StringTable.GetStringSlot2502))
                                    CallByName(worksheet.Cells(vRow, 17), StringTable.LazyString2007, CallType.Let, vR(StringTable.VatColumn))
                                    CallByName(worksheet.Cells(vRow, 18), StringTable.LazyString2007, CallType.Let, vR(StringTable.TcnColumn))
                                    CallByName(worksheet.Cells(vRow, 19), StringTable.LazyString2007, CallType.Let, vR(StringTable.ScnColumn))
                                    CallByName(worksheet.Cells(vRow, 21), StringTable.LazyString2007, CallType.Let, vR(StringTable.GetStringSlot2476))
                                Else
                                    vstrTemp = objDR1(StringTable.ReferenceColumn) & StringTable.GetString1076
                                    vstrTemp += imsTools.ToolModule.SetDateInShowFormat(objDR1(StringTable.PeriodColumn).ToString) & StringTable.GetString1076
                                    vstrTemp += vstrPayerName & StringTable.GetString1076
                                    vstrTemp += vstrCurrencyCode & StringTable.GetString1076
                                    vstrTemp += vstrCTypeName & StringTable.GetString1076
                                    vstrTemp += vstrRecordDate & StringTable.GetString1076
                                    vstrTemp += objDR1(StringTable.CachedString732) & StringTable.GetString1076
                                    vstrTemp += vSeq & StringTable.GetString1076
                                    vOldPRId = StringTable.EmptyText
                                    vIssueComplete = True

                                    If objDR1(StringTable.LocalizedText7601) = 1 Or objDR1(StringTable.LocalizedText7601) = 2 Then
                                        Dim vCmd2 As New OleDb.OleDbCommand(StringTable.GetString8842 & vR(StringTable.LookupString17323), DataHelpers.DataConnection.connectionString)
                                        Dim vR2 As OleDb.OleDbDataReader = vCmd2.ExecuteReader
                                        vR2.Read()
                                        If vR2.HasRows = True Then
                                            vstrTemp += IIf(vR2(StringTable.GetString9046).ToString = StringTable.MatchFlag, StringTable.CachedText1437, StringTable.AlternateMark) & StringTable.GetString1076
                                            vstrTemp += vR2(StringTable.UserFieldA).ToString & StringTable.GetString1076
                                            vstrTemp += vR2(StringTable.UserFieldB).ToString & StringTable.GetString1076
                                            vstrTemp += FormatUserCode(vR2(StringTable.StringAt7211).ToString) & StringTable.GetString1076
                                            vOldPRId = vR2(StringTable.GetStringSlot2474)
                                            If vR2(StringTable.GetString9046).ToString = StringTable.MatchFlag And chkShowUnissued.Checked = False Then vIssueComplete = False
                                        Else
                                            vstrTemp += StringTable.GetString1076
                                            vstrTemp += StringTable.GetString1076
                                            vstrTemp += StringTable.GetString1076
                                            vstrTemp += StringTable.GetString1076
                                        End If
                                        vCmd2.Dispose()
                                        vR2.Close()
                                    Else
                                        vstrTemp += StringTable.TextEntry17440 & objDR1(StringTable.CachedText6064) & StringTable.TextEntry17440
                                    End If
                                    If vIssueComplete = True Then
                                        vstrTemp += vR(StringTable.GetString3955) & StringTable.GetString1076
                                    Else
                                        vstrTemp += StringTable.GetString1076
                                    End If


                                    vstrTemp += vR(StringTable.GetStringSlot2462) & StringTable.GetString1076
                                    vstrTemp += vR(StringTable.GetStringSlot2460) & StringTable.GetString1076
                                    vstrTemp += vR(StringTable.GetStringSlot2502) & StringTable.GetString1076
                                    vstrTemp += vR(StringTable.VatColumn) & StringTable.GetString1076
                                    vstrTemp += vR(StringTable.TcnColumn) & StringTable.GetString1076
                                    vstrTemp += vR(StringTable.ScnColumn) & StringTable.GetString1076

                                    vstrTemp += vOldPRId & StringTable.GetString1076
                                    vstrTemp += vR(StringTable.GetStringSlot2476).ToString
                                    My.Computer.FileSystem.WriteAllText(FilePath3, vstrTemp & StringTable.CachedText1528, True)
                                End If

                                vSeq = vSeq + 1
                                vRow = vRow + 1
                            End While

                            vR.Close()
                            vCmd.Dispose()

                        End If

                        My.Forms.ProgressForm.Advance()
                    Catch ex As Exception

                    End Try
                End While
                objDR1.Close()
                objcmd1.Dispose()

                My.Forms.ProgressForm.Close()


            End If

            If optExcel.Checked = True Then
                Try
                    If My.Computer.FileSystem.FileExists(vOutputPath) Then My.Computer.FileSystem.DeleteFile(vOutputPath)
                    worksheet.SaveAs(vOutputPath)
                    template.Close()
                    excapp.Quit()
                    excapp = Nothing
                Catch ex As Exception
                    MsgBox(Err.Description, MsgBoxStyle.Critical)
                End Try
            Else
                If chkAllSections.Checked = True Or chkSection1.Checked = True Then
                    vOutputPath = FilePath
                ElseIf chkSection2.Checked = True Then
                    vOutputPath = FilePath1
                ElseIf chkSection3.Checked = True Then
                    vOutputPath = FilePath2
                ElseIf chkSection4.Checked = True Then
                    vOutputPath = FilePath3
                End If
            End If


            If My.Computer.FileSystem.FileExists(vOutputPath) Then

                lblFilePath.Text = vOutputPath
                lblExportTime.Text = StringTable.TextEntry17441 & Format(Now.Date, StringTable.CachedString721) & StringTable.GetString1155 & Now.ToShortTimeString

                pnlResult.Visible = True
            Else
                pnlResult.Visible = False
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        Finally
            If excapp IsNot Nothing Then
                Try
                    excapp.DisplayAlerts = False
                    excapp.Quit()
                Catch
                End Try
            End If
        End Try
    End Sub


End Class
End Namespace
