Imports App.Forms2
Imports Localization

Namespace App.Forms
Partial Module BalanceTools

    Public Function RunImport(Optional ByVal Forced As Boolean = False) As Boolean
        Dim Success As Boolean
        Dim Valor, ValorPrinc As Integer
        Dim TempV1, TempV2 As Integer
        Dim cm1 As System.Data.OleDb.OleDbCommand
        Dim Rdr1 As System.Data.OleDb.OleDbDataReader
        Dim TempCon1 As System.Data.OleDb.OleDbConnection
        Try
            TempV1 = CInt(Val(DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.PeriodQueryStart() & DataHelpers.RunCounter & StringTable.PeriodQueryEnd(), True)))
            TempV2 = CInt(Val(DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GroupPeriodQuery(), True)))
            If TempV1 <> TempV2 Or Forced Then
                MainForm.BarraProgreso().Inicializar(StringTable.DefaultText())
                MainForm.BarraProgreso().ProgressBar().Maximum = DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.PendingCountQuery(), True)
                MainForm.BarraProgreso().ProgressBar().Value = 0
                MainForm.BarraProgreso().ProgressBar().Step = 1
                DataHelpers.DataConnection.Command = New System.Data.OleDb.OleDbCommand(StringTable.PendingRowsQuery(), DataHelpers.DataConnection.connectionString)
                DataHelpers.DataConnection.Reader = DataHelpers.DataConnection.Command.ExecuteReader()
                Try
                While DataHelpers.DataConnection.Reader.Read
                    If DataHelpers.DataConnection.Reader(StringTable.LazyString2280()).ToString() = StringTable.GetString1018() And Val(DataHelpers.DataConnection.Reader(StringTable.LazyString2282())) > 0 And Val(DataHelpers.DataConnection.Reader(StringTable.LazyString2282())) <= DataHelpers.RunCounter Then
                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14199() & DataHelpers.DataConnection.Reader(StringTable.KeyColumnName()), False, True, StringTable.DefaultText())
                    Else
                        cm1 = New System.Data.OleDb.OleDbCommand(StringTable.LookupString28643() & DataHelpers.DataConnection.Reader(StringTable.KeyColumnName()), DataHelpers.Db.connectionString)
                        Rdr1 = cm1.ExecuteReader()
                        Try
                        Rdr1.Read()
                        If Not Rdr1.HasRows Then
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString14966() & DataHelpers.DataConnection.Reader(StringTable.KeyColumnName()) & StringTable.GetString1076() & EscapeSqlText(DataHelpers.DataConnection.Reader(StringTable.SecondColumnName())) & StringTable.GetString1160() & EscapeSqlText(DataHelpers.DataConnection.Reader(StringTable.ThirdColumnName())) & StringTable.LazyString2228() & EscapeSqlText(DataHelpers.DataConnection.Reader(StringTable.LazyString2224())) & StringTable.GetString1129(), True, False, StringTable.DefaultText())
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14097() & EscapeSqlText(DataHelpers.DataConnection.Reader(StringTable.LazyString2227())) & StringTable.StringEntry10760() & EscapeSqlText(DataHelpers.DataConnection.Reader(StringTable.LazyString2229())) & StringTable.StringEntry10761() & EscapeSqlText(DataHelpers.DataConnection.Reader(StringTable.LazyString2225())) & StringTable.StringEntry10762() & EscapeSqlText(DataHelpers.DataConnection.Reader(StringTable.LazyString2226())) & StringTable.GetString1046() & DataHelpers.DataConnection.Reader(StringTable.KeyColumnName()), True, True, StringTable.DefaultText())
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.UpdateQueryStart() & DataHelpers.DataConnection.Reader(StringTable.GetString972()) & StringTable.CachedText1460() & DataHelpers.DataConnection.Reader(StringTable.KeyColumnName()), False, True, StringTable.DefaultText())
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt12442() & DataHelpers.DataConnection.Reader(StringTable.LazyString2291()) & StringTable.StringEntry10765() & DataHelpers.DataConnection.Reader(StringTable.LazyString2289()) & StringTable.GetString1046() & DataHelpers.DataConnection.Reader(StringTable.KeyColumnName()), False, True, StringTable.DefaultText())
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14187() & DataHelpers.DataConnection.Reader(StringTable.ResourceString14188()) & StringTable.CachedText1460() & DataHelpers.DataConnection.Reader(StringTable.KeyColumnName()), False, True, StringTable.DefaultText())
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LinkQueryStart() & DataHelpers.DataConnection.Reader(StringTable.FirstLinkColumn()).ToString() & StringTable.LinkQueryMiddle() & DataHelpers.DataConnection.Reader(StringTable.SecondLinkColumn()).ToString() & StringTable.CachedText1460() & DataHelpers.DataConnection.Reader(StringTable.KeyColumnName()), False, True, StringTable.DefaultText())
                            Try
                                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.NoteQueryStart() & DataHelpers.DataConnection.Reader(StringTable.StringAt6434()).ToString().Trim() & StringTable.CachedText1460() & DataHelpers.DataConnection.Reader(StringTable.NoteKeyColumn()), False, True, StringTable.DefaultText())
                            Catch ex As Exception
                            End Try
                        End If
                        Finally
                        TempCon1 = Nothing
                        DataHelpers.CloseReader(cm1, Rdr1, TempCon1)
                        End Try
                    End If
                    MainForm.BarraProgreso().PerformStep()
                End While
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.FinalizeQuery(), StringTable.DefaultText())
                Finally
                TempCon1 = Nothing
                DataHelpers.CloseReader(DataHelpers.DataConnection.Command, DataHelpers.DataConnection.Reader, TempCon1)
                End Try
            End If
            Success = True
        Catch ex As Exception
            MsgBox(Err.Description, vbCritical)
        End Try
        MainForm.BarraProgreso().Close()
        ValorPrinc = 0 : Valor = 0
        Try
            Dim cm2 As System.Data.OleDb.OleDbCommand = New System.Data.OleDb.OleDbCommand(StringTable.GetStringSlot2551(), DataHelpers.Db.connectionString)
            Dim Rdr2 As System.Data.OleDb.OleDbDataReader = cm2.ExecuteReader()
            Try
            While Rdr2.Read
                ValorPrinc = CInt(DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LazyString1948() & Rdr2(StringTable.StringAt6489()), True))
                Valor = CInt(DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LazyString1948() & Rdr2(StringTable.CachedString784()), True))
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25152() & ValorPrinc & StringTable.StringAt25153() & Valor & StringTable.GetString1046() & Rdr2(StringTable.KeyColumnName()), False, True, StringTable.DefaultText())
            End While
            Finally
            TempCon1 = Nothing
            DataHelpers.CloseReader(cm2, Rdr2, TempCon1)
            End Try
        Catch ex As Exception
            MsgBox(Err.Description, vbCritical)
        End Try
        Try
            Dim cm3 As System.Data.OleDb.OleDbCommand = New System.Data.OleDb.OleDbCommand(StringTable.GetStringSlot2358(), DataHelpers.Db.connectionString)
            Dim Rdr3 As System.Data.OleDb.OleDbDataReader = cm3.ExecuteReader()
            Try
            While Rdr3.Read
                ValorPrinc = CInt(DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LazyString1948() & Rdr3(StringTable.StringAt6489()), True))
                Valor = CInt(DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LazyString1948() & Rdr3(StringTable.CachedString784()), True))
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt25154() & ValorPrinc & StringTable.StringAt25153() & Valor & StringTable.GetString1046() & Rdr3(StringTable.KeyColumnName()), False, True, StringTable.DefaultText())
            End While
            Finally
            TempCon1 = Nothing
            DataHelpers.CloseReader(cm3, Rdr3, TempCon1)
            End Try
        Catch ex As Exception
            MsgBox(Err.Description, vbCritical)
        End Try
        Return Success
    End Function

    Public Function GetTotal(Optional ByVal Valor As Integer = -1) As Double
        Dim ValorValor As Double = 0
        Try
            Dim cmd5 As System.Data.OleDb.OleDbCommand = Nothing
            Dim Rdr5 As System.Data.OleDb.OleDbDataReader
            If Valor > 0 Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResetDetailQuery() & Valor, False, True, StringTable.DefaultText())
                cmd5 = New System.Data.OleDb.OleDbCommand(StringTable.DetailSelectQuery() & Valor, DataHelpers.Db.connectionString)
                Rdr5 = cmd5.ExecuteReader()
                Try
                If Rdr5.HasRows Then
                    Rdr5.Read()
                    ValorValor = Math.Round(Rdr5(StringTable.ResourceString14267()) + Rdr5(StringTable.GetString14470()) - Rdr5(StringTable.GetString14472()), 2)
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString14475() & ValorValor & StringTable.GetString1121() & Valor, True, True, StringTable.DefaultText())
                End If
                Finally
                Dim TempCon5 As System.Data.OleDb.OleDbConnection = Nothing
                DataHelpers.CloseReader(cmd5, Rdr5, TempCon5)
                End Try
            Else
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResetAllQuery(), False, True, StringTable.DefaultText())
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.RecalcAllQuery(), True, True, StringTable.DefaultText())
            End If
            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StatusQuery() & IIf(Valor > 0, StringTable.GetString1121() & Valor, StringTable.DefaultText()), False, True, StringTable.DefaultText())
        Catch ex As Exception
            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ErrorStatusQuery() & IIf(Valor > 0, StringTable.GetString1046() & Valor, StringTable.DefaultText()), True, True, StringTable.DefaultText())
        End Try
        Return ValorValor
    End Function

    Public Sub WriteAmountLine(ByVal IdReg As Integer, ByVal VLR As Integer, ByVal Signo As Integer, ByVal ValorParam As Double)
        Dim Monto As Double = CDbl(IIf(Signo = Choice11, ValorParam, -ValorParam))
        If VLR = Choice13 Then
            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CreditUpdateQuery() & Math.Round(Monto, 2) & StringTable.AmountWhereClause() & IdReg, True, True, StringTable.DefaultText())
        Else
            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.DebitUpdateQuery() & Math.Round(Monto, 2) & StringTable.AmountWhereClause() & IdReg, True, True, StringTable.DefaultText())
        End If
        GetTotal(IdReg)
    End Sub

    Public Sub WriteStatus(ByVal VLR As Integer, ByVal ValorParam As Integer)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringEntry11099() & VLR & StringTable.StatusWhereClause() & ValorParam, True, True, StringTable.DefaultText())
    End Sub

    Public Sub WriteRecord(ByVal ddt As Object, ByVal isSetParam As Boolean, ByVal includeParamCreateWithDetForActualUser As Integer)
        If isSetParam Then
            WriteStatus(includeParamCreateWithDetForActualUser, CInt(ddt(Choice59)))
        End If
        Dim UserId = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.NextNumberQuery(), -1)
        Dim DesRCTS As String = DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.NameLookupQuery() & ddt(Choice56), True)
        Dim DesRCTSEdt As String = DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.CodeLookupQuery() & ddt(Choice56), True)
        Dim DesRCTS2 As String = DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.NameLookupQuery() & ddt(Choice53), True)
        Dim DesRCTSEdt2 As String = DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.CodeLookupQuery() & ddt(Choice53), True)
        DesRCTS = EscapeSqlText(DesRCTS) : DesRCTSEdt = EscapeSqlText(DesRCTSEdt) : DesRCTS2 = EscapeSqlText(DesRCTS2) : DesRCTSEdt2 = EscapeSqlText(DesRCTSEdt2)
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString14885() & UserId & StringTable.GetString1160() & ddt(AccountColumn) & StringTable.LazyString2228() & ddt(CategoryColumn) & StringTable.GetString1094() & ddt(Choice56) & StringTable.GetString1076() & ddt(AmountColumn) & StringTable.GetString1076() & StringTable.GetString1059() & ddt(Choice55) & StringTable.GetString1094() & ddt(Choice53) & StringTable.GetString1160() & ddt(Choice57) & StringTable.GetString1094() & ddt(Choice59) & StringTable.GetString1076() & includeParamCreateWithDetForActualUser & StringTable.CachedString14886() & StringTable.GetString1059() & DesRCTS & StringTable.LazyString2228() & DesRCTSEdt & StringTable.LazyString2228() & DesRCTS2 & StringTable.LazyString2228() & DesRCTSEdt2 & StringTable.GetString1129(), True, False, StringTable.DefaultText())
        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString14885() & (UserId + 1) & StringTable.GetString1160() & ddt(AccountColumn) & StringTable.LazyString2228() & ddt(CategoryColumn) & StringTable.GetString1094() & ddt(Choice53) & StringTable.GetString1076() & -ddt(AmountColumn) & StringTable.GetString1076() & StringTable.GetString1059() & ddt(Choice55) & StringTable.GetString1094() & ddt(Choice56) & StringTable.GetString1160() & ddt(Choice57) & StringTable.GetString1094() & ddt(Choice59) & StringTable.GetString1076() & includeParamCreateWithDetForActualUser & StringTable.CachedString14886() & StringTable.GetString1059() & DesRCTS & StringTable.LazyString2228() & DesRCTSEdt & StringTable.LazyString2228() & DesRCTS2 & StringTable.LazyString2228() & DesRCTSEdt2 & StringTable.GetString1129(), True, False, StringTable.DefaultText())
    End Sub

    Private Function EscapeSqlText(ByVal Value As Object) As String
        Return (String.Empty & Value).Replace("'", "''")
    End Function

End Module
End Namespace
