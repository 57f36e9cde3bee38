Imports System.Data.OleDb

Namespace Reports
Partial Public Class ReportForm2
    Inherits Form

    Private Sub WriteRecordHeader(Optional ByVal recordId As Integer = -1)
        App.Forms.DataHelpers.ExecuteNonQuery(Me._detailTarget.Connection, Localization.StringTable.CachedString14881 & recordId, True, True, Localization.StringTable.EmptyText)
    End Sub

    Private Sub WriteAdjustment(ByVal recordId As Integer, ByVal entryType As Integer, ByVal side As Integer, ByVal amount As Double)
        Dim signedAmount As Double = IIf(side = App.Forms.BalanceTools.Choice11, amount, -amount)
        If entryType = App.Forms.BalanceTools.Choice13 Then
            App.Forms.DataHelpers.ExecuteNonQuery(Me._detailTarget.Connection, Localization.StringTable.CachedString14882 & signedAmount & Localization.StringTable.GetString1046 & recordId, True, True, Localization.StringTable.EmptyText)
        Else
            App.Forms.DataHelpers.ExecuteNonQuery(Me._detailTarget.Connection, Localization.StringTable.CachedString14883 & signedAmount & Localization.StringTable.GetString1046 & recordId, True, True, Localization.StringTable.EmptyText)
        End If
        Me.WriteRecordHeader(recordId)
    End Sub

    Private Sub WriteStatusLine(ByVal recordId As Integer, ByVal status As Integer)
        App.Forms.DataHelpers.ExecuteNonQuery(Me._detailTarget.Connection, Localization.StringTable.StringEntry11099 & recordId & Localization.StringTable.CachedString14884 & status, True, True, Localization.StringTable.EmptyText)
    End Sub

    Private Sub ExportRows(ByVal row As Object, ByVal writeStatus As Boolean, ByVal status As Integer)
        If writeStatus Then
            Me.WriteStatusLine(status, row(App.Forms.BalanceTools.Choice59))
        End If
        Dim nextId As Integer = App.Forms.DataHelpers.ExecuteNonQuery(Me._detailTarget.Connection, Localization.StringTable.NextIdQueryText, -1)
        Dim accountText As String = CType(App.Forms.DataHelpers.ExecuteNonQuery(App.Forms.DataHelpers.DataConnection.Connection, Localization.StringTable.LookupPrefixText & row(App.Forms.BalanceTools.Choice56), True), String)
        Dim accountDetail As String = CType(App.Forms.DataHelpers.ExecuteNonQuery(App.Forms.DataHelpers.DataConnection.Connection, Localization.StringTable.GetString8767 & row(App.Forms.BalanceTools.Choice56), True), String)
        Dim counterText As String = CType(App.Forms.DataHelpers.ExecuteNonQuery(App.Forms.DataHelpers.DataConnection.Connection, Localization.StringTable.LookupPrefixText & row(App.Forms.BalanceTools.Choice53), True), String)
        Dim counterDetail As String = CType(App.Forms.DataHelpers.ExecuteNonQuery(App.Forms.DataHelpers.DataConnection.Connection, Localization.StringTable.GetString8767 & row(App.Forms.BalanceTools.Choice53), True), String)
        App.Forms.DataHelpers.ExecuteNonQuery(Me._detailTarget.Connection, CStr(Localization.StringTable.CachedString14885 & nextId & Localization.StringTable.GetString1160 & row(App.Forms.BalanceTools.AccountColumn) & Localization.StringTable.LazyString2228 & row(App.Forms.BalanceTools.CategoryColumn) & Localization.StringTable.GetString1094 & row(App.Forms.BalanceTools.Choice56) & Localization.StringTable.GetString1076 & row(App.Forms.BalanceTools.AmountColumn) & Localization.StringTable.GetString1076 & Localization.StringTable.GetString1059 & row(App.Forms.BalanceTools.Choice55) & Localization.StringTable.GetString1094 & row(App.Forms.BalanceTools.Choice53) & Localization.StringTable.GetString1160 & row(App.Forms.BalanceTools.Choice57) & Localization.StringTable.GetString1094 & row(App.Forms.BalanceTools.Choice59) & Localization.StringTable.GetString1076 & status & Localization.StringTable.CachedString14886 & Localization.StringTable.GetString1059 & accountText & Localization.StringTable.LazyString2228 & accountDetail & Localization.StringTable.LazyString2228 & counterText & Localization.StringTable.LazyString2228 & counterDetail & Localization.StringTable.GetString1129), True, True, Localization.StringTable.EmptyText)
        App.Forms.DataHelpers.ExecuteNonQuery(Me._detailTarget.Connection, CStr(Localization.StringTable.CachedString14885 & nextId + 1 & Localization.StringTable.GetString1160 & row(App.Forms.BalanceTools.AccountColumn) & Localization.StringTable.LazyString2228 & row(App.Forms.BalanceTools.CategoryColumn) & Localization.StringTable.GetString1094 & row(App.Forms.BalanceTools.Choice53) & Localization.StringTable.GetString1076 & -row(App.Forms.BalanceTools.AmountColumn) & Localization.StringTable.GetString1076 & Localization.StringTable.GetString1059 & row(App.Forms.BalanceTools.Choice55) & Localization.StringTable.GetString1094 & row(App.Forms.BalanceTools.Choice56) & Localization.StringTable.GetString1160 & row(App.Forms.BalanceTools.Choice57) & Localization.StringTable.GetString1094 & row(App.Forms.BalanceTools.Choice59) & Localization.StringTable.GetString1076 & status & Localization.StringTable.CachedString14886 & Localization.StringTable.GetString1059 & counterText & Localization.StringTable.LazyString2228 & counterDetail & Localization.StringTable.LazyString2228 & accountText & Localization.StringTable.LazyString2228 & accountDetail & Localization.StringTable.GetString1129), True, True, Localization.StringTable.EmptyText)
    End Sub

    Private Function TryApplyValue(ByVal recordId As Integer, ByVal amount As Double, ByVal side As Integer, ByVal kind As Integer, Optional ByVal choice As Object = Nothing) As Boolean
        Dim command As OleDbCommand = Nothing
        Dim reader As OleDbDataReader = Nothing
        Try
            command = New OleDbCommand(Localization.StringTable.CachedString14887 & recordId, Me._detailTarget.Connection)
            reader = command.ExecuteReader
            reader.Read()
            If reader.HasRows Then
                Dim columnName As String = Localization.StringTable.EmptyText
                Dim newValue As Double = 0
                If Not IsNothing(choice) Then
                    Select Case choice
                        Case 0
                            If kind = App.Forms.BalanceTools.Choice09 Then
                                columnName = Localization.StringTable.ResourceString14265
                            Else
                                columnName = Localization.StringTable.ResourceString14266
                            End If
                        Case 1
                            columnName = Localization.StringTable.ResourceString14273
                        Case 2
                            columnName = Localization.StringTable.ResourceString14272
                        Case 3
                            columnName = Localization.StringTable.ResourceString14267
                        Case 4
                            columnName = Localization.StringTable.ResourceString14268
                        Case 5
                            columnName = Localization.StringTable.ResourceString14269
                    End Select
                Else
                    If kind = App.Forms.BalanceTools.Choice09 Then
                        columnName = Localization.StringTable.GetString842
                    Else
                        columnName = Localization.StringTable.ResourceString14264
                    End If
                End If
                If Not columnName.Trim = Localization.StringTable.EmptyText Then
                    newValue = reader(columnName) + IIf(side = App.Forms.BalanceTools.Choice11, amount, -amount)
                    App.Forms.DataHelpers.ExecuteNonQuery(Me._detailTarget.Connection, Localization.StringTable.ResourceString14270 & columnName & Localization.StringTable.LocalizedText7801 & newValue & Localization.StringTable.GetString1046 & recordId, True, True, Localization.StringTable.EmptyText)
                    Me.RecalculateRows(recordId)
                End If
            End If
            App.Forms.DataHelpers.ExecuteNonQuery(command, reader, Nothing)
        Catch
            If reader IsNot Nothing AndAlso Not reader.IsClosed Then reader.Close()
            If command IsNot Nothing Then command.Dispose()
            Return False
        End Try
        Return True
    End Function

    Private Function RecalculateRows(Optional ByVal recordId As Integer = 0) As Boolean
        Dim command As New OleDbCommand(Localization.StringTable.CachedString14888 & IIf(recordId = 0, Localization.StringTable.EmptyText, Localization.StringTable.GetString1046 & recordId), Me._detailTarget.Connection)
        Dim reader As OleDbDataReader = command.ExecuteReader
        Dim allRecalculated As Boolean = True
        Do While reader.Read
            Try
                Dim rateAmount As Double = Math.Round(reader(Localization.StringTable.CachedString14889) * reader(Localization.StringTable.CachedString14890), 2)
                Dim netAmount As Double = reader(Localization.StringTable.CachedString14889) + reader(Localization.StringTable.GetString14551) + reader(Localization.StringTable.CachedString14891) + reader(Localization.StringTable.CachedString14892) + reader(Localization.StringTable.ResourceString14252) - (reader(Localization.StringTable.CachedText1276) + reader(Localization.StringTable.CachedString14893) + reader(Localization.StringTable.CachedString14894) + reader(Localization.StringTable.ResourceString14251))
                Dim firstShare As Double = Math.Round(netAmount * reader(Localization.StringTable.CachedString14895), 2)
                Dim secondShare As Double = Math.Round(netAmount * reader(Localization.StringTable.CachedString14896), 2)
                App.Forms.DataHelpers.ExecuteNonQuery(Me._detailTarget.Connection, Localization.StringTable.CachedString14897 & netAmount & Localization.StringTable.CachedString14898 & rateAmount & Localization.StringTable.CachedString14899 & firstShare & Localization.StringTable.CachedString14900 & secondShare & Localization.StringTable.GetString1100 & recordId, True, True, Localization.StringTable.EmptyText)
            Catch
                allRecalculated = False
            End Try
        Loop
        App.Forms.DataHelpers.ExecuteNonQuery(command, reader, Nothing)
        Return allRecalculated
    End Function

End Class
End Namespace
