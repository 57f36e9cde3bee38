Imports System.Data.SqlClient
Imports Newtonsoft.Json.Linq
Imports MessagingToolkit.QRCode.Codec
Imports System.Runtime.InteropServices.Marshal
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports Microsoft.Office.Interop.Word
Imports App.Forms
Imports Localization
Namespace Reports
Partial Public Class ReportForm2
    Inherits Form
    Private Sub ExportRecords(ByVal filterId As Integer, ByVal groupId As Integer, ByVal kind As Integer, ByVal fromValue As Integer, ByVal toValue As Integer)
        Dim command As OleDb.OleDbCommand = Nothing
        Dim reader As OleDb.OleDbDataReader = Nothing
        Try
            Dim detailId As Integer = 0
            Dim recordId As Integer = 0
            command = New OleDb.OleDbCommand(StringTable.CachedString14901 & groupId & StringTable.StringAt7263 & filterId, DataHelpers.Db.connectionString)
            reader = command.ExecuteReader
            Dim connection As OleDb.OleDbConnection
            While reader.Read
                Try
                    recordId = 0
                    DataHelpers.DataConnection.Command = New OleDb.OleDbCommand(StringTable.CachedString14902 & reader(StringTable.GetString205), DataHelpers.DataConnection.connectionString)
                    DataHelpers.DataConnection.Reader = DataHelpers.DataConnection.Command.ExecuteReader
                    DataHelpers.DataConnection.Reader.Read()
                    If DataHelpers.DataConnection.Reader.HasRows Then
                        recordId = DataHelpers.ExecuteNonQuery(_lastSelection.connectionString, StringTable.CachedString14903 & DataHelpers.DataConnection.Reader(StringTable.GetString200).ToString.Replace("'", "''") & StringTable.GetString1059, True)
                        If recordId = 0 Then
                            recordId = DataHelpers.ExecuteNonQuery(_lastSelection.connectionString, StringTable.GetStringSlot2440, -1)
                            DataHelpers.ExecuteNonQuery(_lastSelection.connectionString, StringTable.CachedString14904 & recordId & StringTable.GetString194, True, True, StringTable.GetString0)
                            DataHelpers.ExecuteNonQuery(_lastSelection.connectionString, StringTable.CachedString14905 & DataHelpers.DataConnection.Reader(StringTable.GetString200).ToString.Replace("'", "''") & StringTable.CachedString14906 & DataHelpers.DataConnection.Reader(StringTable.GetString203).ToString.Replace("'", "''") & StringTable.GetString1828 & DataHelpers.DataConnection.Reader(StringTable.CachedString767).ToString.Replace("'", "''") & StringTable.GetString1732 & DataHelpers.DataConnection.Reader(StringTable.GetString201).ToString.Replace("'", "''") & StringTable.GetString1059 & StringTable.GetString1088 & DataHelpers.DataConnection.Reader(StringTable.GetString83) & StringTable.CachedString14907 & DataHelpers.DataConnection.Reader(StringTable.StringAt6593) & StringTable.CachedString14908 & DataHelpers.DataConnection.Reader(StringTable.CachedString14909) & StringTable.CachedString14910 & DataHelpers.DataConnection.Reader(StringTable.GetString202).ToString.Replace("'", "''") & StringTable.GetString1059 & StringTable.CachedString14911 & DataHelpers.DataConnection.Reader(StringTable.StringAt7211).ToString.Replace("'", "''") & StringTable.GetString1059 & StringTable.GetString1121 & recordId, True, True, StringTable.GetString0)
                            DataHelpers.ExecuteNonQuery(_lastSelection.connectionString, StringTable.CachedString14912 & DataHelpers.DataConnection.Reader(StringTable.CachedText1315) & StringTable.LocalizedText7720 & DataHelpers.DataConnection.Reader(StringTable.GetStringSlot2456) & StringTable.GetString1046 & recordId, True, True, StringTable.GetString0)
                            DataHelpers.ExecuteNonQuery(_detailTarget.connectionString, (StringTable.ResourceString14263 & recordId & StringTable.GetString1160) & DataHelpers.DataConnection.Reader(StringTable.GetString200).ToString.Replace("'", "''") & StringTable.LazyString2228 & DataHelpers.DataConnection.Reader(StringTable.GetString201).ToString.Replace("'", "''") & StringTable.LazyString2228 & DataHelpers.DataConnection.Reader(StringTable.GetString202).ToString.Replace("'", "''") & StringTable.GetString1129, False, True, StringTable.GetString0)
                        End If
                    End If
                    connection = Nothing
                    DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.Command, DataHelpers.DataConnection.Reader, connection)
                    detailId = DataHelpers.ExecuteNonQuery(_detailTarget.connectionString, StringTable.CachedText6159, -1)
                    DataHelpers.ExecuteNonQuery(_detailTarget.connectionString, StringTable.CachedString14913 & detailId & StringTable.GetString1076 & reader(StringTable.GetString4947) & StringTable.GetString1076 & reader(StringTable.GetString83) & StringTable.GetString1076 & kind & StringTable.GetString194, True, True, StringTable.GetString0)
                    DataHelpers.ExecuteNonQuery(_detailTarget.connectionString, StringTable.CachedString14914 & reader(StringTable.StringAt7103).ToString.Replace("'", "''") & StringTable.GetString1087 & fromValue & StringTable.LocalizedText7715 & toValue & StringTable.GetString1076 & StringTable.GetString8581 & recordId & StringTable.GetString1731 & reader(StringTable.CachedText6064).ToString.Replace("'", "''") & StringTable.GetString1094 & StringTable.GetString8582 & reader(StringTable.GetString201).ToString.Replace("'", "''") & StringTable.GetString1094 & StringTable.GetString1735 & reader(StringTable.GetString79).ToString.Replace("'", "''") & StringTable.GetString1094 & StringTable.CachedString14915 & reader(StringTable.CachedString14916) & StringTable.CachedString14917 & reader(StringTable.CachedString14918) & StringTable.GetString1094 & StringTable.GetString8585 & reader(StringTable.GetString3955) & StringTable.GetString1737 & reader(StringTable.GetStringSlot2462) & StringTable.GetString1076 & StringTable.CachedString14919 & reader(StringTable.CachedString14920) & StringTable.CachedString14921 & reader(StringTable.CachedString14922) & StringTable.CachedString14923 & reader(StringTable.CachedString14924) & StringTable.GetString1076 & StringTable.CachedString14925 & reader(StringTable.CachedString14926) & StringTable.CachedString14927 & reader(StringTable.CachedString14928) & StringTable.GetString1076 & StringTable.CachedString14929 & reader(StringTable.StringEntry11052) & StringTable.GetString1619 & reader(StringTable.GetString801) & StringTable.GetString1076 & StringTable.GetString1097 & reader(StringTable.CachedString767).ToString.Replace("'", "''") & StringTable.CachedString14930 & reader(StringTable.CachedString14931) & StringTable.GetString1076 & StringTable.CachedString14932 & reader(StringTable.CachedString14933) & StringTable.CachedString14934 & reader(StringTable.CachedString14935).ToString.Replace("'", "''") & StringTable.GetString1094 & StringTable.GetString8770 & reader(StringTable.CachedString723) & StringTable.GetString1094 & StringTable.CachedString14936 & reader(StringTable.GetStringSlot2388).ToString.Replace("'", "''") & StringTable.CachedString14937 & reader(StringTable.CachedString14938).ToString.Replace("'", "''") & StringTable.GetString1094 & StringTable.CachedString14939 & reader(StringTable.CachedString14940).ToString.Replace("'", "''") & StringTable.GetString1059 & StringTable.GetString1100 & detailId, True, True, StringTable.GetString0)
                    DataHelpers.ExecuteNonQuery(_detailTarget.connectionString, StringTable.CachedString14941 & reader(StringTable.CachedText1315) & StringTable.LocalizedText7720 & reader(StringTable.GetStringSlot2456) & StringTable.CachedString14942 & reader(StringTable.CachedString14820) & StringTable.CachedString14943 & reader(StringTable.CachedString14822) & StringTable.CachedString14944 & reader(StringTable.CachedString14816) & StringTable.CachedString14945 & reader(StringTable.CachedString14818) & StringTable.CachedString14946 & reader(StringTable.CachedString14839) & StringTable.CachedString14947 & reader(StringTable.CachedString14841) & StringTable.CachedString14948 & reader(StringTable.CachedString14846) & StringTable.CachedString14949 & reader(StringTable.CachedString14848) & StringTable.CachedString14950 & reader(StringTable.CachedString14850) & StringTable.CachedString14951 & reader(StringTable.CachedString14852) & StringTable.CachedString14952 & reader(StringTable.CachedString14854) & StringTable.CachedString14953 & reader(StringTable.CachedString14856) & StringTable.GetString1752 & reader(StringTable.GetStringSlot2478) & StringTable.GetString1046 & detailId, True, True, StringTable.GetString0)
                    DataHelpers.ExecuteNonQuery(_detailTarget.connectionString, StringTable.CachedString14954 & reader(StringTable.GetStringSlot2460) & StringTable.GetString8816 & reader(StringTable.GetStringSlot2458) & StringTable.GetString1046 & detailId, True, True, StringTable.GetString0)
                    DataHelpers.ExecuteNonQuery(_detailTarget.connectionString, StringTable.CachedString14955 & reader(StringTable.CachedText1395) & StringTable.CachedString14956 & reader(StringTable.CachedString14957) & StringTable.CachedString14958 & reader(StringTable.CachedString14959) & StringTable.CachedString14960 & reader(StringTable.CachedString14961) & StringTable.CachedString14962 & reader(StringTable.CachedText1398) & StringTable.CachedString14963 & reader(StringTable.GetString13155) & StringTable.GetString1046 & detailId, True, True, StringTable.GetString0)
                    Try : DataHelpers.ExecuteNonQuery(_detailTarget.connectionString, StringTable.CachedString14964 & reader(StringTable.CachedString14860) & StringTable.CachedString14861 & reader(StringTable.CachedString14862) & StringTable.GetString1100 & detailId, False, True, StringTable.GetString0) : Catch : End Try
                    TryApplyValue(recordId, reader(StringTable.GetString3955), BalanceTools.Choice11, reader(StringTable.GetString83), Nothing)
                    If RememberBox.Checked Then
                        BalanceTools.UpdateBalance(reader(StringTable.GetStringSlot2440), reader(StringTable.GetStringSlot2452), BalanceTools.Choice12, reader(StringTable.GetString89), Nothing)
                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedString14965 & reader(StringTable.GetString84), True, True, StringTable.GetString0)
                    End If
                Catch
                    If DataHelpers.DataConnection.Reader IsNot Nothing AndAlso Not DataHelpers.DataConnection.Reader.IsClosed Then DataHelpers.DataConnection.Reader.Close()
                End Try
            End While
            connection = Nothing
            DataHelpers.ExecuteNonQuery(command, reader, connection)
        Catch
            If reader IsNot Nothing AndAlso Not reader.IsClosed Then reader.Close()
            If command IsNot Nothing Then command.Dispose()
        End Try
    End Sub
End Class
End Namespace
