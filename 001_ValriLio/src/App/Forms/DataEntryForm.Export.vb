Imports System.Math
Imports App.Forms.DataHelpers
Imports Localization
Imports Microsoft.VisualBasic.CompilerServices
Namespace App.Forms
Partial Public Class DataEntryForm
    Inherits Form

    Private Gb
    Private COM As System.Data.OleDb.OleDbCommand
    Public Id As Integer
    Public Function ExportRecords() As Boolean
        Dim R As Integer
        Dim r_nam As Integer = 1
        Dim P(9)
        Call InitializeTable(Gb)
        COM = New System.Data.OleDb.OleDbCommand(StringTable.LookupString28627 & Id & StringTable.GetStringSlot2341, _connection)
        _reader = COM.ExecuteReader
        Try
        While (_reader.Read)
            If _reader.Item(StringTable.AmountField) > 0 Then
                r_nam = BalanceTools.Choice13
            Else
                r_nam = BalanceTools.BackupPrefix
            End If

            CallByName(Gb(r_nam), StringTable.AppendMethodName, CallType.Method, P.Clone())
            R = CallByName(Gb(r_nam), StringTable.GetString823, CallType.Get) - 1

            Gb(r_nam)(R)(1) = _reader.Item(StringTable.ResourceString14245)
            Gb(r_nam)(R)(2) = _reader.Item(StringTable.SecondField)
            Gb(r_nam)(R)(3) = _reader.Item(StringTable.AmountField)
            Gb(r_nam)(R)(4) = _reader.Item(StringTable.CachedStringAt18914)
            Gb(r_nam)(R)(5) = _reader.Item(StringTable.FifthField)
            Gb(r_nam)(R)(6) = _reader.Item(StringTable.LookupString28628)
            Gb(r_nam)(R)(7) = _reader.Item(StringTable.GetCachedString26770)
            Try
                Gb(r_nam)(R)(8) = DataHelpers.LookupScalar(DataHelpers.ConnectionHolder.Connection, StringTable.LookupQueryPrefix & _reader(StringTable.ResourceString14245), True)
                Gb(r_nam)(R)(9) = DataHelpers.SettingsStore(DataHelpers.CurrentSettingsKey)
            Catch ex As Exception
            End Try
            Gb(IIf(r_nam = BalanceTools.Choice13, 3, 4)) += NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.CachedText1280, New Object() {_reader.Item(StringTable.AmountField)}, Nothing, Nothing, Nothing)
        End While
        Finally
        DataHelpers.CloseReader(COM, _reader, Nothing)
        End Try
        Return True
    End Function
    Public Function ExportFiltered(G1 As String, Qz As Integer) As Boolean
        Dim R As Integer
        Dim r_nam As Integer = 1
        Dim P(9)
        Call InitializeTable(Gb)
        COM = New System.Data.OleDb.OleDbCommand(StringTable.LookupString28629 & BalanceTools.Choice62 & StringTable.LookupString28630 & G1 & StringTable.LookupString28631, DataHelpers.ConnectionHolder2.connectionString)
        _reader = COM.ExecuteReader
        Try
        While (_reader.Read())
            If _reader.Item(StringTable.GetCachedString26770) = BalanceTools.Choice61 And (Not (_reader.Item(StringTable.LookupString28632) = Qz Or _reader.Item(StringTable.ResourceString14245) = Qz)) Then Continue While
            If _reader.Item(StringTable.AmountField) > 0 Then
                r_nam = BalanceTools.Choice13
            Else
                r_nam = BalanceTools.BackupPrefix
            End If
            CallByName(Gb(r_nam), StringTable.AppendMethodName, CallType.Method, P.Clone())
            R = CallByName(Gb(r_nam), StringTable.GetString823, CallType.Get) - 1
            Gb(r_nam)(R)(1) = _reader.Item(StringTable.LookupString28632)
            Gb(r_nam)(R)(2) = 1
            Gb(r_nam)(R)(3) = NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.CachedText1280, New Object() {_reader.Item(StringTable.AmountField)}, Nothing, Nothing, Nothing)
            Gb(r_nam)(R)(4) = _reader.Item(StringTable.CachedStringAt18914)
            Gb(r_nam)(R)(5) = _reader.Item(StringTable.FifthField)
            Gb(r_nam)(R)(6) = _reader.Item(StringTable.LookupString28628)
            Gb(r_nam)(R)(7) = _reader.Item(StringTable.GetCachedString26770)
            Try
                Gb(r_nam)(R)(8) = DataHelpers.LookupScalar(DataHelpers.ConnectionHolder.Connection, StringTable.LookupQueryPrefix & _reader(StringTable.LookupString28632), True)
                Gb(r_nam)(R)(9) = DataHelpers.SettingsStore(DataHelpers.CurrentSettingsKey)
            Catch ex As Exception
                MsgBox(Err.Description)
            End Try
            Gb(IIf(r_nam = BalanceTools.Choice13, 3, 4)) += NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.CachedText1280, New Object() {_reader.Item(StringTable.AmountField)}, Nothing, Nothing, Nothing)
        End While
        Finally
        DataHelpers.CloseReader(COM, _reader, Nothing)
        End Try
        Return True
    End Function
End Class
End Namespace
