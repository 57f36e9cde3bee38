Namespace App.Forms
Partial Module BalanceTools

    Public Sub ExportRecords()
        Try
            If Val(DataHelpers.GetScalar(DataHelpers.ConnectionHolder.Connection, Localization.StringTable.GetCheckQuery(), True)) = 0 Then
                DataHelpers.DbSession.Command = New OleDb.OleDbCommand(Localization.StringTable.GetTableString27070() & DataHelpers.SettingsStore(DataHelpers.CurrentKey) & Localization.StringTable.CachedText1495(), DataHelpers.DbSession.Connection)
                DataHelpers.DbSession.Reader = DataHelpers.DbSession.Command.ExecuteReader
                Dim sql As String
                DataHelpers.DbSession.Reader.Read()
                If DataHelpers.DbSession.Reader.HasRows Then
                    DataHelpers.RunCommand(DataHelpers.ConnectionHolder.Connection, Localization.StringTable.GetTableString27071() & DataHelpers.SettingsStore(DataHelpers.CurrentKey) & Localization.StringTable.GetQuerySuffix(), True, True, Localization.StringTable.GetDefaultText())
                    sql = Localization.StringTable.GetDefaultText()
                    sql = sql & Localization.StringTable.GetTableString27067()
                    sql += Localization.StringTable.GetTableString27072() & DataHelpers.DbSession.Reader(Localization.StringTable.GetTableString27021()) & Localization.StringTable.GetTableString27073() & DataHelpers.DbSession.Reader(Localization.StringTable.GetTableString27022()) & Localization.StringTable.GetString1076()
                    sql += Localization.StringTable.GetTableString27074() & DataHelpers.DbSession.Reader(Localization.StringTable.GetTableString27023()) & Localization.StringTable.GetTableString27075() & DataHelpers.DbSession.Reader(Localization.StringTable.GetTableString27024()) & Localization.StringTable.GetString1076()
                    sql += Localization.StringTable.GetTableString27076() & DataHelpers.DbSession.Reader(Localization.StringTable.GetTableString27025()) & Localization.StringTable.GetTableString27077() & DataHelpers.DbSession.Reader(Localization.StringTable.GetTableString27026()) & Localization.StringTable.GetString1076()
                    sql += Localization.StringTable.GetTableString27078() & DataHelpers.DbSession.Reader(Localization.StringTable.GetTableString27027()) & Localization.StringTable.GetTableString27079() & DataHelpers.DbSession.Reader(Localization.StringTable.GetTableString27028()) & Localization.StringTable.GetString1076()
                    sql += Localization.StringTable.GetTableString27080() & DataHelpers.DbSession.Reader(Localization.StringTable.GetTableString27029()) & Localization.StringTable.GetTableString27081() & DataHelpers.DbSession.Reader(Localization.StringTable.GetTableString27030()) & Localization.StringTable.GetString1076()
                    sql += Localization.StringTable.GetTableString27082() & DataHelpers.DbSession.Reader(Localization.StringTable.GetTableString27031()) & Localization.StringTable.GetTableString27083() & DataHelpers.DbSession.Reader(Localization.StringTable.GetTableString27032()) & Localization.StringTable.GetString1076()
                    sql += Localization.StringTable.GetTableString27084() & DataHelpers.DbSession.Reader(Localization.StringTable.GetTableString27033()) & Localization.StringTable.GetTableString27085() & DataHelpers.DbSession.Reader(Localization.StringTable.GetTableString27034()) & Localization.StringTable.GetString1076()
                    sql += Localization.StringTable.GetTableString27086() & DataHelpers.DbSession.Reader(Localization.StringTable.GetTableString27035()) & Localization.StringTable.GetTableString27087() & DataHelpers.DbSession.Reader(Localization.StringTable.GetTableString27036()) & Localization.StringTable.GetString1076()
                    sql += Localization.StringTable.GetTableString27088() & DataHelpers.DbSession.Reader(Localization.StringTable.GetTableString27037()) & Localization.StringTable.GetTableString27089() & DataHelpers.DbSession.Reader(Localization.StringTable.GetTableString27038()) & Localization.StringTable.GetString1076()
                    sql += Localization.StringTable.GetTableString27090() & DataHelpers.DbSession.Reader(Localization.StringTable.GetTableString27039()) & Localization.StringTable.GetTableString27091() & DataHelpers.DbSession.Reader(Localization.StringTable.GetTableString27040()) & Localization.StringTable.GetString1076()
                    sql += Localization.StringTable.GetTableString27092() & DataHelpers.DbSession.Reader(Localization.StringTable.GetTableString27041()) & Localization.StringTable.GetTableString27093() & DataHelpers.DbSession.Reader(Localization.StringTable.GetTableString27042()) & Localization.StringTable.GetString1076()
                    sql += Localization.StringTable.GetTableString27094() & DataHelpers.DbSession.Reader(Localization.StringTable.GetTableString27043()) & Localization.StringTable.GetTableString27095() & DataHelpers.DbSession.Reader(Localization.StringTable.GetTableString27044()) & Localization.StringTable.GetString1076()
                    sql += Localization.StringTable.GetTableString27096() & DataHelpers.DbSession.Reader(Localization.StringTable.GetTableString27045()) & Localization.StringTable.GetTableString27097() & DataHelpers.DbSession.Reader(Localization.StringTable.GetTableString27046()) & Localization.StringTable.GetString1076()
                    sql += Localization.StringTable.GetTableString27098() & DataHelpers.DbSession.Reader(Localization.StringTable.GetTableString27047()) & Localization.StringTable.GetTableString27099() & DataHelpers.DbSession.Reader(Localization.StringTable.GetTableString27048()) & Localization.StringTable.GetString1076()
                    sql += Localization.StringTable.GetTableString27100() & DataHelpers.DbSession.Reader(Localization.StringTable.GetTableString27049()) & Localization.StringTable.GetTableString27101() & DataHelpers.DbSession.Reader(Localization.StringTable.GetTableString27050()) & Localization.StringTable.GetString1076()
                    sql += Localization.StringTable.GetTableString27102() & DataHelpers.DbSession.Reader(Localization.StringTable.GetTableString27051()) & Localization.StringTable.GetTableString27103() & DataHelpers.DbSession.Reader(Localization.StringTable.GetTableString27052()) & Localization.StringTable.GetString1076()
                    sql += Localization.StringTable.GetTableString27104() & DataHelpers.DbSession.Reader(Localization.StringTable.GetTableString27053()) & Localization.StringTable.GetTableString27105() & DataHelpers.DbSession.Reader(Localization.StringTable.GetTableString27054()) & Localization.StringTable.GetString1076()
                    sql += Localization.StringTable.GetTableString27106() & DataHelpers.DbSession.Reader(Localization.StringTable.GetTableString27055()) & Localization.StringTable.GetTableString27107() & DataHelpers.DbSession.Reader(Localization.StringTable.GetTableString27056())
                    DataHelpers.RunCommand(DataHelpers.ConnectionHolder.Connection, sql, True, True, Localization.StringTable.GetDefaultText())
                    Try
                        sql = Localization.StringTable.GetTableString27067()
                        sql += Localization.StringTable.GetTableString27167() & DataHelpers.DbSession.Reader(Localization.StringTable.LoadString30940()) & Localization.StringTable.GetTableString27168() & DataHelpers.DbSession.Reader(Localization.StringTable.LoadString30941()) & Localization.StringTable.GetString1076()
                        sql += Localization.StringTable.GetTableString27169() & DataHelpers.DbSession.Reader(Localization.StringTable.LoadString30942()) & Localization.StringTable.GetTableString27170() & DataHelpers.DbSession.Reader(Localization.StringTable.LoadString30943()) & Localization.StringTable.GetString1076()
                        sql += Localization.StringTable.GetTableString27171() & DataHelpers.DbSession.Reader(Localization.StringTable.LoadString30944()) & Localization.StringTable.GetTableString27172() & DataHelpers.DbSession.Reader(Localization.StringTable.LoadString30945()) & Localization.StringTable.GetString1076()
                        sql += Localization.StringTable.GetTableString27173() & DataHelpers.DbSession.Reader(Localization.StringTable.LoadString30946()) & Localization.StringTable.GetTableString27174() & DataHelpers.DbSession.Reader(Localization.StringTable.LoadString30947()) & Localization.StringTable.GetString1076()
                        sql += Localization.StringTable.GetTableString27175() & DataHelpers.DbSession.Reader(Localization.StringTable.LoadString30948()) & Localization.StringTable.GetTableString27176() & DataHelpers.DbSession.Reader(Localization.StringTable.LoadString30949()) & Localization.StringTable.GetString1076()
                        sql += Localization.StringTable.GetTableString27177() & DataHelpers.DbSession.Reader(Localization.StringTable.LoadString30950()) & Localization.StringTable.GetTableString27178() & DataHelpers.DbSession.Reader(Localization.StringTable.LoadString30951()) & Localization.StringTable.GetString1076()
                        sql += Localization.StringTable.GetTableString27179() & DataHelpers.DbSession.Reader(Localization.StringTable.LoadString30952()) & Localization.StringTable.GetTableString27180() & DataHelpers.DbSession.Reader(Localization.StringTable.GetLastColumnName())
                        DataHelpers.RunCommand(DataHelpers.ConnectionHolder.Connection, sql, True, True, Localization.StringTable.GetDefaultText())
                    Catch

                    End Try
                End If
                DataHelpers.CloseReader(DataHelpers.DbSession.Command, DataHelpers.DbSession.Reader, Nothing)
            End If
        Catch ex As Exception
            If DataHelpers.DbSession.Reader IsNot Nothing AndAlso Not DataHelpers.DbSession.Reader.IsClosed Then
                DataHelpers.DbSession.Reader.Close()
            End If
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    Public Function ReadCoordinates(recordId As Integer) As Double()
        Dim dous(3) As Double
        Try
            Dim [long], lat, angle As Double
            [long] = Math.Round(Val(DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, Localization.StringTable.GetLongitudeQuery() & recordId, True)), 2)
            lat = Math.Round(Val(DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, Localization.StringTable.GetLatitudeQuery() & recordId, True)), 2)
            angle = 0
            DataHelpers.RunCommand(DataHelpers.ConnectionHolder2.connectionString, Localization.StringTable.GetUpdatePrefix() & Math.Abs([long]) & Localization.StringTable.GetUpdateSeparator() & Math.Abs(lat) & Localization.StringTable.GetString1121() & recordId, True, True, Localization.StringTable.GetDefaultText())
            angle = GetTotal(recordId)
            dous(1) = [long]
            dous(2) = lat
            dous(3) = angle
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
        Return dous
    End Function

End Module
End Namespace
