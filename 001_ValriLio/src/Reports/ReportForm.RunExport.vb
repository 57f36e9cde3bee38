Imports System.Data.Common
Imports System.Data.Odbc
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Management
Imports Excel = Microsoft.Office.Interop.Excel
Imports App.Forms
Imports DataEntry
Imports Localization


Namespace Reports
Partial Public Class ReportForm
    Inherits System.Windows.Forms.Form

    Private Function RunExport(ByRef recordCount As Integer) As Object

        Try
            Dim values(9) As Object
            Dim remark, partyName As String
            Dim entryId, partyId As Integer
            Dim taxAmount As Double
            Dim remark2, partyName2 As String
            Dim entryId2, partyId2 As Integer
            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringEntry11099() & BalanceTools.Choice76, True, True, StringTable.EmptyText())
            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString14424(), False, True, StringTable.EmptyText())
            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString14425(), False, True, StringTable.EmptyText())
            Me.StatusLabel.Text = StringTable.GetString14426()
            Me.StatusLabel.Refresh()
            ProgressIndicator.Value = 0
            ProgressIndicator.Step = 1
            ProgressIndicator.Maximum = CInt(Val(DataHelpers.ReadScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString14427(), False)))
            DataHelpers.ConnectionHolder2.command = New OleDbCommand(StringTable.GetString14428(), DataHelpers.ConnectionHolder2.connectionString)
            DataHelpers.ConnectionHolder2.reader = DataHelpers.ConnectionHolder2.command.ExecuteReader()
            Do While DataHelpers.ConnectionHolder2.reader.Read()

                Try
                    ProgressIndicator.Value += 1
                    CountLabel.Text = ProgressIndicator.Value & StringTable.GetString1125() & ProgressIndicator.Maximum
                    ProgressIndicator.Update()
                    CountLabel.Update()
                Catch
                End Try
                If DataHelpers.ConnectionHolder2.reader(StringTable.GetString11834()) = 0 Then
                    values(BalanceTools.AccountColumn) = DataHelpers.ConnectionHolder2.reader(StringTable.FieldKey1())
                    values(BalanceTools.CategoryColumn) = values(BalanceTools.AccountColumn)
                    values(BalanceTools.Choice55) = DataHelpers.ConnectionHolder2.reader(StringTable.FieldKey2())
                    values(BalanceTools.Choice57) = DataHelpers.ConnectionHolder2.reader(StringTable.CachedString767()).ToString()
                    values(BalanceTools.Choice59) = DataHelpers.ConnectionHolder2.reader(StringTable.FieldKey3())
                    If ImportModule.RecordValues(ImportModule.RecordTypeIndex) = StringTable.GetString1018() Then
                        If DataHelpers.ConnectionHolder2.reader(StringTable.GetStringSlot2388()) = 2 Then
                            If DataHelpers.ConnectionHolder2.reader(StringTable.GetString14429()) = 1 Then
                                BalanceTools.WriteAmountLine(CInt(DataHelpers.ConnectionHolder2.reader(StringTable.GetString8642())), CInt(BalanceTools.Choice13), CInt(BalanceTools.Choice11), CDbl(DataHelpers.ConnectionHolder2.reader(StringTable.CachedString732())))
                                BalanceTools.WriteAmountLine(CInt(DataHelpers.ConnectionHolder2.reader(StringTable.CachedString784())), CInt(BalanceTools.BackupPrefix), CInt(BalanceTools.Choice11), CDbl(DataHelpers.ConnectionHolder2.reader(StringTable.CachedString732())))
                                values(BalanceTools.Choice56) = DataHelpers.ConnectionHolder2.reader(StringTable.GetString8642())
                                values(BalanceTools.Choice53) = DataHelpers.ConnectionHolder2.reader(StringTable.CachedString784())
                                values(BalanceTools.AmountColumn) = DataHelpers.ConnectionHolder2.reader(StringTable.CachedString732())
                                BalanceTools.WriteRecord(values, False, CInt(BalanceTools.Choice76))
                            Else
                                BalanceTools.WriteAmountLine(CInt(DataHelpers.ConnectionHolder2.reader(StringTable.GetString8642())), CInt(BalanceTools.Choice13), CInt(BalanceTools.Choice11), CDbl(DataHelpers.ConnectionHolder2.reader(StringTable.GetString8640())))
                                BalanceTools.WriteAmountLine(CInt(DataHelpers.ConnectionHolder2.reader(StringTable.CachedString784())), CInt(BalanceTools.BackupPrefix), CInt(BalanceTools.Choice11), CDbl(DataHelpers.ConnectionHolder2.reader(StringTable.CachedString732()) + DataHelpers.ConnectionHolder2.reader(StringTable.DecodedText3294())))
                                If DataHelpers.ConnectionHolder2.reader(StringTable.CachedText1315()) = 2 Then
                                    BalanceTools.WriteAmountLine(CInt(ImportModule.TaxAccountOut1), CInt(BalanceTools.BackupPrefix), CInt(BalanceTools.Choice11), CDbl(DataHelpers.ConnectionHolder2.reader(StringTable.GetString3836())))
                                Else
                                    BalanceTools.WriteAmountLine(CInt(ImportModule.TaxAccountOut2), CInt(BalanceTools.BackupPrefix), CInt(BalanceTools.Choice11), CDbl(DataHelpers.ConnectionHolder2.reader(StringTable.CachedText1283())))
                                    BalanceTools.WriteAmountLine(CInt(ImportModule.TaxAccountOut3), CInt(BalanceTools.BackupPrefix), CInt(BalanceTools.Choice11), CDbl(DataHelpers.ConnectionHolder2.reader(StringTable.GetString3837())))
                                End If
                                BalanceTools.WriteAmountLine(CInt(ImportModule.TaxAccountOut4), CInt(BalanceTools.BackupPrefix), CInt(BalanceTools.Choice11), CDbl(DataHelpers.ConnectionHolder2.reader(StringTable.GetString4681())))
                                values(BalanceTools.Choice56) = DataHelpers.ConnectionHolder2.reader(StringTable.GetString8642())
                                values(BalanceTools.Choice53) = DataHelpers.ConnectionHolder2.reader(StringTable.CachedString784())
                                values(BalanceTools.AmountColumn) = DataHelpers.ConnectionHolder2.reader(StringTable.CachedString732()) + DataHelpers.ConnectionHolder2.reader(StringTable.DecodedText3294())
                                BalanceTools.WriteRecord(values, False, CInt(BalanceTools.Choice76))
                                If DataHelpers.ConnectionHolder2.reader(StringTable.CachedText1315()) = 2 Then
                                    If DataHelpers.ConnectionHolder2.reader(StringTable.GetString3836()) > 0 Then
                                        values(BalanceTools.Choice53) = ImportModule.TaxAccountOut1
                                        values(BalanceTools.AmountColumn) = DataHelpers.ConnectionHolder2.reader(StringTable.GetString3836())
                                        BalanceTools.WriteRecord(values, False, CInt(BalanceTools.Choice76))
                                    End If
                                Else
                                    If DataHelpers.ConnectionHolder2.reader(StringTable.CachedText1283()) > 0 Then
                                        values(BalanceTools.Choice53) = ImportModule.TaxAccountOut2
                                        values(BalanceTools.AmountColumn) = DataHelpers.ConnectionHolder2.reader(StringTable.CachedText1283())
                                        BalanceTools.WriteRecord(values, False, CInt(BalanceTools.Choice76))
                                    End If
                                    If DataHelpers.ConnectionHolder2.reader(StringTable.GetString3837()) > 0 Then
                                        values(BalanceTools.Choice53) = ImportModule.TaxAccountOut3
                                        values(BalanceTools.AmountColumn) = DataHelpers.ConnectionHolder2.reader(StringTable.GetString3837())
                                        BalanceTools.WriteRecord(values, False, CInt(BalanceTools.Choice76))
                                    End If
                                End If
                                If DataHelpers.ConnectionHolder2.reader(StringTable.GetString4681()) > 0 Then
                                    values(BalanceTools.Choice53) = ImportModule.TaxAccountOut4
                                    values(BalanceTools.AmountColumn) = DataHelpers.ConnectionHolder2.reader(StringTable.GetString4681())
                                    BalanceTools.WriteRecord(values, False, CInt(BalanceTools.Choice76))
                                End If
                            End If
                        Else
                            BalanceTools.WriteAmountLine(CInt(DataHelpers.ConnectionHolder2.reader(StringTable.GetString8642())), CInt(BalanceTools.Choice13), CInt(BalanceTools.Choice11), CDbl(DataHelpers.ConnectionHolder2.reader(StringTable.GetString8640())))
                            BalanceTools.WriteAmountLine(CInt(DataHelpers.ConnectionHolder2.reader(StringTable.CachedString784())), CInt(BalanceTools.BackupPrefix), CInt(BalanceTools.Choice11), CDbl(DataHelpers.ConnectionHolder2.reader(StringTable.GetString8640())))
                            values(BalanceTools.Choice56) = DataHelpers.ConnectionHolder2.reader(StringTable.GetString8642())
                            values(BalanceTools.Choice53) = DataHelpers.ConnectionHolder2.reader(StringTable.CachedString784())
                            values(BalanceTools.AmountColumn) = DataHelpers.ConnectionHolder2.reader(StringTable.GetString8640())
                            BalanceTools.WriteRecord(values, False, CInt(BalanceTools.Choice76))
                        End If
                    Else
                        If DataHelpers.ConnectionHolder2.reader(StringTable.GetStringSlot2388()) = 2 Then
                            BalanceTools.WriteAmountLine(CInt(DataHelpers.ConnectionHolder2.reader(StringTable.GetString8642())), CInt(BalanceTools.Choice13), CInt(BalanceTools.Choice11), CDbl(DataHelpers.ConnectionHolder2.reader(StringTable.CachedString732()) + DataHelpers.ConnectionHolder2.reader(StringTable.DecodedText3294())))
                            BalanceTools.WriteAmountLine(CInt(DataHelpers.ConnectionHolder2.reader(StringTable.CachedString784())), CInt(BalanceTools.BackupPrefix), CInt(BalanceTools.Choice11), CDbl(DataHelpers.ConnectionHolder2.reader(StringTable.CachedString732()) + DataHelpers.ConnectionHolder2.reader(StringTable.DecodedText3294())))
                            If DataHelpers.ConnectionHolder2.reader(StringTable.CachedText1315()) = 2 Then
                                BalanceTools.WriteAmountLine(CInt(ImportModule.TaxAccountIn1), CInt(BalanceTools.Choice13), CInt(BalanceTools.Choice11), CDbl(DataHelpers.ConnectionHolder2.reader(StringTable.GetString3836())))
                                BalanceTools.WriteAmountLine(CInt(ImportModule.TaxAccountOut1), CInt(BalanceTools.BackupPrefix), CInt(BalanceTools.Choice11), CDbl(DataHelpers.ConnectionHolder2.reader(StringTable.GetString3836())))
                            Else
                                BalanceTools.WriteAmountLine(CInt(ImportModule.TaxAccountIn2), CInt(BalanceTools.Choice13), CInt(BalanceTools.Choice11), CDbl(DataHelpers.ConnectionHolder2.reader(StringTable.CachedText1283())))
                                BalanceTools.WriteAmountLine(CInt(ImportModule.TaxAccountIn3), CInt(BalanceTools.Choice13), CInt(BalanceTools.Choice11), CDbl(DataHelpers.ConnectionHolder2.reader(StringTable.GetString3837())))
                                BalanceTools.WriteAmountLine(CInt(ImportModule.TaxAccountOut2), CInt(BalanceTools.BackupPrefix), CInt(BalanceTools.Choice11), CDbl(DataHelpers.ConnectionHolder2.reader(StringTable.CachedText1283())))
                                BalanceTools.WriteAmountLine(CInt(ImportModule.TaxAccountOut3), CInt(BalanceTools.BackupPrefix), CInt(BalanceTools.Choice11), CDbl(DataHelpers.ConnectionHolder2.reader(StringTable.GetString3837())))
                            End If
                            BalanceTools.WriteAmountLine(CInt(ImportModule.TaxAccountIn4), CInt(BalanceTools.Choice13), CInt(BalanceTools.Choice11), CDbl(DataHelpers.ConnectionHolder2.reader(StringTable.GetString4681())))
                            BalanceTools.WriteAmountLine(CInt(ImportModule.TaxAccountOut4), CInt(BalanceTools.BackupPrefix), CInt(BalanceTools.Choice11), CDbl(DataHelpers.ConnectionHolder2.reader(StringTable.GetString4681())))
                            values(BalanceTools.Choice56) = DataHelpers.ConnectionHolder2.reader(StringTable.GetString8642())
                            values(BalanceTools.Choice53) = DataHelpers.ConnectionHolder2.reader(StringTable.CachedString784())
                            values(BalanceTools.AmountColumn) = DataHelpers.ConnectionHolder2.reader(StringTable.CachedString732()) + DataHelpers.ConnectionHolder2.reader(StringTable.DecodedText3294())
                            BalanceTools.WriteRecord(values, False, CInt(BalanceTools.Choice76))
                            If DataHelpers.ConnectionHolder2.reader(StringTable.CachedText1315()) = 2 Then
                                If DataHelpers.ConnectionHolder2.reader(StringTable.GetString3836()) > 0 Then
                                    values(BalanceTools.AmountColumn) = DataHelpers.ConnectionHolder2.reader(StringTable.GetString3836())
                                    values(BalanceTools.Choice56) = ImportModule.TaxAccountIn1
                                    values(BalanceTools.Choice53) = ImportModule.TaxAccountOut1
                                    BalanceTools.WriteRecord(values, False, CInt(BalanceTools.Choice76))
                                End If
                            Else
                                If DataHelpers.ConnectionHolder2.reader(StringTable.CachedText1283()) > 0 Then
                                    values(BalanceTools.AmountColumn) = DataHelpers.ConnectionHolder2.reader(StringTable.CachedText1283())
                                    values(BalanceTools.Choice56) = ImportModule.TaxAccountIn2
                                    values(BalanceTools.Choice53) = ImportModule.TaxAccountOut2
                                    BalanceTools.WriteRecord(values, False, CInt(BalanceTools.Choice76))
                                End If
                                If DataHelpers.ConnectionHolder2.reader(StringTable.GetString3837()) > 0 Then
                                    values(BalanceTools.AmountColumn) = DataHelpers.ConnectionHolder2.reader(StringTable.GetString3837())
                                    values(BalanceTools.Choice56) = ImportModule.TaxAccountIn3
                                    values(BalanceTools.Choice53) = ImportModule.TaxAccountOut3
                                    BalanceTools.WriteRecord(values, False, CInt(BalanceTools.Choice76))
                                End If
                            End If
                            If DataHelpers.ConnectionHolder2.reader(StringTable.GetString4681()) > 0 Then
                                values(BalanceTools.AmountColumn) = DataHelpers.ConnectionHolder2.reader(StringTable.GetString4681())
                                values(BalanceTools.Choice56) = ImportModule.TaxAccountIn4
                                values(BalanceTools.Choice53) = ImportModule.TaxAccountOut4
                                BalanceTools.WriteRecord(values, False, CInt(BalanceTools.Choice76))
                            End If
                        Else
                            If DataHelpers.ConnectionHolder2.reader(StringTable.GetCachedString7823()) = 4 Then
                                BalanceTools.WriteAmountLine(CInt(DataHelpers.ConnectionHolder2.reader(StringTable.GetString8642())), CInt(BalanceTools.Choice13), CInt(BalanceTools.Choice11), CDbl(DataHelpers.ConnectionHolder2.reader(StringTable.GetString8640())))
                                BalanceTools.WriteAmountLine(CInt(DataHelpers.ConnectionHolder2.reader(StringTable.CachedString784())), CInt(BalanceTools.BackupPrefix), CInt(BalanceTools.Choice11), CDbl(DataHelpers.ConnectionHolder2.reader(StringTable.GetString8640())))
                                values(BalanceTools.Choice53) = DataHelpers.ConnectionHolder2.reader(StringTable.CachedString784())
                                values(BalanceTools.Choice56) = DataHelpers.ConnectionHolder2.reader(StringTable.GetString8642())
                                values(BalanceTools.AmountColumn) = DataHelpers.ConnectionHolder2.reader(StringTable.GetString8640())
                                BalanceTools.WriteRecord(values, False, CInt(BalanceTools.Choice76))
                            Else
                                BalanceTools.WriteAmountLine(CInt(DataHelpers.ConnectionHolder2.reader(StringTable.GetString8642())), CInt(BalanceTools.Choice13), CInt(BalanceTools.Choice11), CDbl(DataHelpers.ConnectionHolder2.reader(StringTable.CachedString732()) + DataHelpers.ConnectionHolder2.reader(StringTable.DecodedText3294())))
                                If DataHelpers.ConnectionHolder2.reader(StringTable.CachedText1315()) = 2 Then
                                    BalanceTools.WriteAmountLine(CInt(ImportModule.TaxAccountIn1), CInt(BalanceTools.Choice13), CInt(BalanceTools.Choice11), CDbl(DataHelpers.ConnectionHolder2.reader(StringTable.GetString3836())))
                                Else
                                    BalanceTools.WriteAmountLine(CInt(ImportModule.TaxAccountIn2), CInt(BalanceTools.Choice13), CInt(BalanceTools.Choice11), CDbl(DataHelpers.ConnectionHolder2.reader(StringTable.CachedText1283())))
                                    BalanceTools.WriteAmountLine(CInt(ImportModule.TaxAccountIn3), CInt(BalanceTools.Choice13), CInt(BalanceTools.Choice11), CDbl(DataHelpers.ConnectionHolder2.reader(StringTable.GetString3837())))
                                End If
                                BalanceTools.WriteAmountLine(CInt(ImportModule.TaxAccountIn4), CInt(BalanceTools.Choice13), CInt(BalanceTools.Choice11), CDbl(DataHelpers.ConnectionHolder2.reader(StringTable.GetString4681())))
                                BalanceTools.WriteAmountLine(CInt(DataHelpers.ConnectionHolder2.reader(StringTable.CachedString784())), CInt(BalanceTools.BackupPrefix), CInt(BalanceTools.Choice11), CDbl(DataHelpers.ConnectionHolder2.reader(StringTable.GetString8640())))
                                values(BalanceTools.Choice53) = DataHelpers.ConnectionHolder2.reader(StringTable.CachedString784())
                                values(BalanceTools.Choice56) = DataHelpers.ConnectionHolder2.reader(StringTable.GetString8642())
                                values(BalanceTools.AmountColumn) = DataHelpers.ConnectionHolder2.reader(StringTable.CachedString732()) + DataHelpers.ConnectionHolder2.reader(StringTable.DecodedText3294())
                                BalanceTools.WriteRecord(values, False, CInt(BalanceTools.Choice76))
                                If DataHelpers.ConnectionHolder2.reader(StringTable.CachedText1315()) = 2 Then
                                    If DataHelpers.ConnectionHolder2.reader(StringTable.GetString3836()) > 0 Then
                                        values(BalanceTools.Choice56) = ImportModule.TaxAccountIn1
                                        values(BalanceTools.AmountColumn) = DataHelpers.ConnectionHolder2.reader(StringTable.GetString3836())
                                        BalanceTools.WriteRecord(values, False, CInt(BalanceTools.Choice76))
                                    End If
                                Else
                                    If DataHelpers.ConnectionHolder2.reader(StringTable.CachedText1283()) > 0 Then
                                        values(BalanceTools.Choice56) = ImportModule.TaxAccountIn2
                                        values(BalanceTools.AmountColumn) = DataHelpers.ConnectionHolder2.reader(StringTable.CachedText1283())
                                        BalanceTools.WriteRecord(values, False, CInt(BalanceTools.Choice76))
                                    End If
                                    If DataHelpers.ConnectionHolder2.reader(StringTable.GetString3837()) > 0 Then
                                        values(BalanceTools.Choice56) = ImportModule.TaxAccountIn3
                                        values(BalanceTools.AmountColumn) = DataHelpers.ConnectionHolder2.reader(StringTable.GetString3837())
                                        BalanceTools.WriteRecord(values, False, CInt(BalanceTools.Choice76))
                                    End If
                                End If
                                If DataHelpers.ConnectionHolder2.reader(StringTable.GetString4681()) > 0 Then
                                    values(BalanceTools.Choice56) = ImportModule.TaxAccountIn4
                                    values(BalanceTools.AmountColumn) = DataHelpers.ConnectionHolder2.reader(StringTable.GetString4681())
                                    BalanceTools.WriteRecord(values, False, CInt(BalanceTools.Choice76))
                                End If
                            End If
                        End If
                    End If
                    Try
                        If DataHelpers.ConnectionHolder2.reader(StringTable.LocalizedText7603()) > 0 And DataHelpers.ConnectionHolder2.reader(StringTable.LocalizedText7658()) > 0 Then
                            If DataHelpers.ConnectionHolder2.reader(StringTable.GetStringSlot2388()) = 3 Then
                                BalanceTools.WriteAmountLine(CInt(DataHelpers.ConnectionHolder2.reader(StringTable.CachedString784())), CInt(BalanceTools.BackupPrefix), CInt(BalanceTools.Choice11), CDbl(DataHelpers.ConnectionHolder2.reader(StringTable.LocalizedText7603())))
                                BalanceTools.WriteAmountLine(CInt(DataHelpers.ConnectionHolder2.reader(StringTable.LocalizedText7658())), CInt(BalanceTools.Choice13), CInt(BalanceTools.Choice11), CDbl(DataHelpers.ConnectionHolder2.reader(StringTable.LocalizedText7603())))
                                values(BalanceTools.Choice56) = DataHelpers.ConnectionHolder2.reader(StringTable.LocalizedText7658())
                                values(BalanceTools.Choice53) = DataHelpers.ConnectionHolder2.reader(StringTable.CachedString784())
                                values(BalanceTools.AmountColumn) = DataHelpers.ConnectionHolder2.reader(StringTable.LocalizedText7603())
                                BalanceTools.WriteRecord(values, False, CInt(BalanceTools.Choice76))
                            ElseIf DataHelpers.ConnectionHolder2.reader(StringTable.GetStringSlot2388()) = 2 Or DataHelpers.ConnectionHolder2.reader(StringTable.GetStringSlot2388()) = 4 Then
                                If DataHelpers.ReadScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1309() & DataHelpers.ConnectionHolder2.reader(StringTable.LazyString2009()), False) = StringTable.CachedText1310() Then
                                    remark = StringTable.EmptyText()
                                    Try
                                        remark = DataHelpers.ConnectionHolder2.reader(StringTable.LocalizedText7604()).ToString()
                                    Catch
                                    End Try
                                    Try
                                        partyName = CStr(DataHelpers.ReadScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.LazyString2008() & DataHelpers.ConnectionHolder2.reader(StringTable.CachedString784()), False))
                                        If remark = StringTable.EmptyText() Then
                                            partyId = CInt(DataHelpers.ReadScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.LocalizedText7561() & DataHelpers.ConnectionHolder2.reader(StringTable.CachedString784()), False))
                                            remark = CStr(DataHelpers.ReadScalar(DataHelpers.DbSession.connectionString, StringTable.LocalizedText7562() & partyId, False))
                                        End If
                                        entryId = DataHelpers.ReadInteger(DataHelpers.ConnectionHolder2.connectionString, StringTable.IdQueryText(), -1)
                                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7563() & entryId & StringTable.GetString14430(), True, True, StringTable.GetString1077() & entryId)
                                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.InsertPart1() & DataHelpers.ConnectionHolder2.reader(StringTable.FieldKey4()).ToString().Trim() & StringTable.InsertPart2() & Replace(partyName, "'", "''") & StringTable.InsertPart3() & DataHelpers.ConnectionHolder2.reader(StringTable.CachedString784()) & StringTable.InsertPart4() & Replace(remark, "'", "''") & StringTable.InsertPart5() & DataHelpers.ConnectionHolder2.reader(StringTable.GetString8640()) & StringTable.InsertPart6() & DataHelpers.ConnectionHolder2.reader(StringTable.FieldKey1()) & StringTable.InsertPart7() & DataHelpers.ConnectionHolder2.reader(StringTable.LocalizedText7603()) & StringTable.GetString1046() & entryId, False, True, StringTable.EmptyText())
                                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString14431() & entryId & StringTable.GetString1046() & DataHelpers.ConnectionHolder2.reader(StringTable.FieldKey3()), False, True, StringTable.EmptyText())
                                    Catch
                                    End Try
                                End If
                                BalanceTools.WriteAmountLine(CInt(DataHelpers.ConnectionHolder2.reader(StringTable.CachedString784())), CInt(BalanceTools.Choice13), CInt(BalanceTools.Choice11), CDbl(DataHelpers.ConnectionHolder2.reader(StringTable.LocalizedText7603())))
                                BalanceTools.WriteAmountLine(CInt(DataHelpers.ConnectionHolder2.reader(StringTable.LocalizedText7658())), CInt(BalanceTools.BackupPrefix), CInt(BalanceTools.Choice11), CDbl(DataHelpers.ConnectionHolder2.reader(StringTable.LocalizedText7603())))
                                values(BalanceTools.Choice56) = DataHelpers.ConnectionHolder2.reader(StringTable.CachedString784())
                                values(BalanceTools.Choice53) = DataHelpers.ConnectionHolder2.reader(StringTable.LocalizedText7658())
                                values(BalanceTools.AmountColumn) = DataHelpers.ConnectionHolder2.reader(StringTable.LocalizedText7603())
                                BalanceTools.WriteRecord(values, False, CInt(BalanceTools.Choice76))
                            End If
                        End If
                    Catch
                    End Try
                Else
                    If ImportModule.RecordValues(ImportModule.RecordTypeIndex) <> StringTable.GetString1018() Then
                        taxAmount = CDbl(IIf(DataHelpers.ConnectionHolder2.reader(StringTable.CachedText1315()) = 2, DataHelpers.ConnectionHolder2.reader(StringTable.GetString3836()), DataHelpers.ConnectionHolder2.reader(StringTable.CachedText1283()) + DataHelpers.ConnectionHolder2.reader(StringTable.GetString3837())) + DataHelpers.ConnectionHolder2.reader(StringTable.GetString4681()))
                        BalanceTools.WriteAmountLine(CInt(DataHelpers.ConnectionHolder2.reader(StringTable.GetString8642())), CInt(BalanceTools.BackupPrefix), CInt(BalanceTools.Choice11), taxAmount)
                        If DataHelpers.ConnectionHolder2.reader(StringTable.CachedText1315()) = 2 Then
                            BalanceTools.WriteAmountLine(CInt(ImportModule.TaxAccountIn1), CInt(BalanceTools.Choice13), CInt(BalanceTools.Choice11), CDbl(DataHelpers.ConnectionHolder2.reader(StringTable.GetString3836())))
                        Else
                            BalanceTools.WriteAmountLine(CInt(ImportModule.TaxAccountIn2), CInt(BalanceTools.Choice13), CInt(BalanceTools.Choice11), CDbl(DataHelpers.ConnectionHolder2.reader(StringTable.CachedText1283())))
                            BalanceTools.WriteAmountLine(CInt(ImportModule.TaxAccountIn3), CInt(BalanceTools.Choice13), CInt(BalanceTools.Choice11), CDbl(DataHelpers.ConnectionHolder2.reader(StringTable.GetString3837())))
                        End If
                        BalanceTools.WriteAmountLine(CInt(ImportModule.TaxAccountIn4), CInt(BalanceTools.Choice13), CInt(BalanceTools.Choice11), CDbl(DataHelpers.ConnectionHolder2.reader(StringTable.GetString4681())))
                        values(BalanceTools.AccountColumn) = DataHelpers.ConnectionHolder2.reader(StringTable.FieldKey1())
                        values(BalanceTools.CategoryColumn) = values(BalanceTools.AccountColumn)
                        values(BalanceTools.Choice55) = DataHelpers.ConnectionHolder2.reader(StringTable.FieldKey2())
                        values(BalanceTools.Choice57) = DataHelpers.ConnectionHolder2.reader(StringTable.CachedString767()).ToString()
                        values(BalanceTools.Choice59) = DataHelpers.ConnectionHolder2.reader(StringTable.FieldKey3())
                        values(BalanceTools.Choice53) = DataHelpers.ConnectionHolder2.reader(StringTable.GetString8642())
                        If DataHelpers.ConnectionHolder2.reader(StringTable.CachedText1315()) = 2 Then
                            If DataHelpers.ConnectionHolder2.reader(StringTable.GetString3836()) > 0 Then
                                values(BalanceTools.Choice56) = ImportModule.TaxAccountIn1
                                values(BalanceTools.AmountColumn) = DataHelpers.ConnectionHolder2.reader(StringTable.GetString3836())
                                BalanceTools.WriteRecord(values, False, CInt(BalanceTools.Choice76))
                            End If
                        Else
                            If DataHelpers.ConnectionHolder2.reader(StringTable.CachedText1283()) > 0 Then
                                values(BalanceTools.Choice56) = ImportModule.TaxAccountIn2
                                values(BalanceTools.AmountColumn) = DataHelpers.ConnectionHolder2.reader(StringTable.CachedText1283())
                                BalanceTools.WriteRecord(values, False, CInt(BalanceTools.Choice76))
                            End If
                            If DataHelpers.ConnectionHolder2.reader(StringTable.GetString3837()) > 0 Then
                                values(BalanceTools.Choice56) = ImportModule.TaxAccountIn3
                                values(BalanceTools.AmountColumn) = DataHelpers.ConnectionHolder2.reader(StringTable.GetString3837())
                                BalanceTools.WriteRecord(values, False, CInt(BalanceTools.Choice76))
                            End If
                        End If
                        If DataHelpers.ConnectionHolder2.reader(StringTable.GetString4681()) > 0 Then
                            values(BalanceTools.Choice56) = ImportModule.TaxAccountIn4
                            values(BalanceTools.AmountColumn) = DataHelpers.ConnectionHolder2.reader(StringTable.GetString4681())
                            BalanceTools.WriteRecord(values, False, CInt(BalanceTools.Choice76))
                        End If
                        Try
                            If DataHelpers.ConnectionHolder2.reader(StringTable.LocalizedText7603()) > 0 And DataHelpers.ConnectionHolder2.reader(StringTable.LocalizedText7658()) > 0 Then
                                If DataHelpers.ConnectionHolder2.reader(StringTable.GetStringSlot2388()) = 3 Then
                                    BalanceTools.WriteAmountLine(CInt(DataHelpers.ConnectionHolder2.reader(StringTable.CachedString784())), CInt(BalanceTools.BackupPrefix), CInt(BalanceTools.Choice11), CDbl(DataHelpers.ConnectionHolder2.reader(StringTable.LocalizedText7603())))
                                    BalanceTools.WriteAmountLine(CInt(DataHelpers.ConnectionHolder2.reader(StringTable.LocalizedText7658())), CInt(BalanceTools.Choice13), CInt(BalanceTools.Choice11), CDbl(DataHelpers.ConnectionHolder2.reader(StringTable.LocalizedText7603())))
                                    values(BalanceTools.Choice56) = DataHelpers.ConnectionHolder2.reader(StringTable.LocalizedText7658())
                                    values(BalanceTools.Choice53) = DataHelpers.ConnectionHolder2.reader(StringTable.CachedString784())
                                    values(BalanceTools.AmountColumn) = DataHelpers.ConnectionHolder2.reader(StringTable.LocalizedText7603())
                                    BalanceTools.WriteRecord(values, False, CInt(BalanceTools.Choice76))
                                ElseIf DataHelpers.ConnectionHolder2.reader(StringTable.GetStringSlot2388()) = 2 Or DataHelpers.ConnectionHolder2.reader(StringTable.GetStringSlot2388()) = 4 Then
                                    If DataHelpers.ReadScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1309() & DataHelpers.ConnectionHolder2.reader(StringTable.LazyString2009()), False) = StringTable.CachedText1310() Then
                                        remark2 = StringTable.EmptyText()
                                        Try
                                            remark2 = DataHelpers.ConnectionHolder2.reader(StringTable.LocalizedText7604()).ToString()
                                        Catch
                                        End Try
                                        Try
                                            partyName2 = CStr(DataHelpers.ReadScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.LazyString2008() & DataHelpers.ConnectionHolder2.reader(StringTable.CachedString784()), False))
                                            If remark2 = StringTable.EmptyText() Then
                                                partyId2 = CInt(DataHelpers.ReadScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.LocalizedText7561() & DataHelpers.ConnectionHolder2.reader(StringTable.CachedString784()), False))
                                                remark2 = CStr(DataHelpers.ReadScalar(DataHelpers.DbSession.connectionString, StringTable.LocalizedText7562() & partyId2, False))
                                            End If
                                            entryId2 = DataHelpers.ReadInteger(DataHelpers.ConnectionHolder2.connectionString, StringTable.IdQueryText(), -1)
                                            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7563() & entryId2 & StringTable.GetString14430(), True, True, StringTable.GetString1077() & entryId2)
                                            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.InsertPart1() & DataHelpers.ConnectionHolder2.reader(StringTable.FieldKey4()).ToString().Trim() & StringTable.InsertPart2() & Replace(partyName2, "'", "''") & StringTable.InsertPart3() & DataHelpers.ConnectionHolder2.reader(StringTable.CachedString784()) & StringTable.InsertPart4() & Replace(remark2, "'", "''") & StringTable.InsertPart5() & DataHelpers.ConnectionHolder2.reader(StringTable.GetString8640()) & StringTable.InsertPart6() & DataHelpers.ConnectionHolder2.reader(StringTable.FieldKey1()) & StringTable.InsertPart7() & DataHelpers.ConnectionHolder2.reader(StringTable.LocalizedText7603()) & StringTable.GetString1046() & entryId2, False, True, StringTable.EmptyText())
                                            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString14431() & entryId2 & StringTable.GetString1046() & DataHelpers.ConnectionHolder2.reader(StringTable.FieldKey3()), False, True, StringTable.EmptyText())
                                        Catch
                                        End Try
                                    End If
                                    BalanceTools.WriteAmountLine(CInt(DataHelpers.ConnectionHolder2.reader(StringTable.CachedString784())), CInt(BalanceTools.Choice13), CInt(BalanceTools.Choice11), CDbl(DataHelpers.ConnectionHolder2.reader(StringTable.LocalizedText7603())))
                                    BalanceTools.WriteAmountLine(CInt(DataHelpers.ConnectionHolder2.reader(StringTable.LocalizedText7658())), CInt(BalanceTools.BackupPrefix), CInt(BalanceTools.Choice11), CDbl(DataHelpers.ConnectionHolder2.reader(StringTable.LocalizedText7603())))
                                    values(BalanceTools.Choice56) = DataHelpers.ConnectionHolder2.reader(StringTable.CachedString784())
                                    values(BalanceTools.Choice53) = DataHelpers.ConnectionHolder2.reader(StringTable.LocalizedText7658())
                                    values(BalanceTools.AmountColumn) = DataHelpers.ConnectionHolder2.reader(StringTable.LocalizedText7603())
                                    BalanceTools.WriteRecord(values, False, CInt(BalanceTools.Choice76))
                                End If
                            End If
                        Catch
                        End Try
                    End If
                End If
                recordCount += 1
            Loop
        Catch ex As Exception
            MsgBox(Err.Description, vbCritical)
        Finally
            DataHelpers.CloseReader(DataHelpers.ConnectionHolder2.command, DataHelpers.ConnectionHolder2.reader, Nothing)
        End Try
        Return True
    End Function

End Class
End Namespace
