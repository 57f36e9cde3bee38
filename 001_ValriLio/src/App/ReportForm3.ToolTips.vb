Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports System.Data.OleDb
Imports System.Math
Imports Microsoft.VisualBasic.CompilerServices
Imports App.Forms
Imports Localization

Namespace App
Partial Public Class ReportForm3
    Inherits System.Windows.Forms.Form

    Public Sub ProcessRecords2(Optional ByVal id As Integer = -1)
        Dim sql As String = StringTable.A
        Dim masterId As Integer = 0
        Dim detailId As Integer = 0
        Try

            Dim condition As String = StringTable.A
            If id > 0 Then
                condition = StringTable.GetString10378 & id
            End If
            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.bwC & condition, False, True, StringTable.A)
            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.bwc & condition, False, True, StringTable.A)
            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedString9729, StringTable.A)

            _command = New OleDbCommand(StringTable.bwD & condition & IIf(condition.Trim = StringTable.A, StringTable.GetString1053, StringTable.bwd) & StringTable.bwE, DataHelpers.ConnectionHolder2.connectionString)
            _reader = _command.ExecuteReader
            While _reader.Read
                masterId = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.bwe & _reader(StringTable.GetString4922).ToString.Trim.Replace("'", "''") & StringTable.GetString4818 & _reader(StringTable.GetStringSlot2616).ToString.Trim.Replace("'", "''") & StringTable.GetString4843 & _reader(StringTable.CachedString717).ToString.Trim.Replace("'", "''") & StringTable.GetString1059, False)
                If masterId = 0 Then
                    masterId = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetText3625, -1)
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.bwF & masterId & StringTable.GetString1076 & DataHelpers.aglr & StringTable.bT, False, True, StringTable.A)
                    Try
                        sql = StringTable.bwf
                        sql &= StringTable.GetText3754 & Val(_reader(StringTable.GetStringSlot2312).ToString) & StringTable.GetString10386 & _reader(StringTable.GetString3884).ToString.Replace("'", "''") & StringTable.bwG
                        sql &= StringTable.bwg & _reader(StringTable.CachedString717).ToString.Trim.Replace("'", "''") & StringTable.bwH & Val(_reader(StringTable.CachedText1407).ToString) & StringTable.bwh & _reader(StringTable.GetString4922).ToString.Trim.Replace("'", "''") & StringTable.bwI & Val(_reader(StringTable.GetStringSlot2312).ToString) & StringTable.bwi & _reader(StringTable.GetString10089).ToString.Replace("'", "''") & StringTable.GetString1094
                        sql &= StringTable.bwJ & _reader(StringTable.GetString10070).ToString.Replace("'", "''") & StringTable.bvX & _reader(StringTable.GetStringSlot2644).ToString.Replace("'", "''") & StringTable.GetString1094
                        sql &= StringTable.bvx & Val(_reader(StringTable.GetText3684).ToString) & StringTable.bvY & _reader(StringTable.bvy).ToString.Replace("'", "''") & StringTable.bwj & _reader(StringTable.GetString10100).ToString.Replace("'", "''") & StringTable.GetString1094
                        sql &= StringTable.bwK & _reader(StringTable.GetString10101).ToString & StringTable.GetString10390 & _reader(StringTable.GetString10102).ToString.Replace("'", "''") & StringTable.bWa & Val(_reader(StringTable.GetString3841).ToString) & StringTable.GetString1076
                        sql &= StringTable.bwk & _reader(StringTable.bWC).ToString.Replace("'", "''") & StringTable.bwL & Val(_reader(StringTable.GetString3859).ToString) & StringTable.bwl & IIf(_reader(StringTable.CachedString5443).ToString.Trim = StringTable.GetString4840, StringTable.GetString4804, StringTable.qa) & StringTable.bWd & IIf(_reader(StringTable.GetString3846).ToString = StringTable.GetString869 Or _reader(StringTable.GetString3846).ToString = StringTable.DecodedText3184, 1, IIf(_reader(StringTable.GetString3846).ToString = StringTable.CJ Or _reader(StringTable.GetString3846).ToString = StringTable.DecodedText3085, 2, 0)) & StringTable.GetString1076
                        sql &= StringTable.bwM & Val(_reader(StringTable.GetString3816).ToString) & StringTable.bwm & _reader(StringTable.GetStringSlot2616).ToString.Trim.Replace("'", "''") & StringTable.GetString1094
                        sql &= StringTable.CachedString5557 & _reader(StringTable.GetStringSlot2417).ToString.Replace("'", "''") & StringTable.CachedString5558 & _reader(StringTable.GetString3817).ToString & StringTable.bwN & _reader(StringTable.GetString3815).ToString.Replace("'", "''") & StringTable.GetString1094
                        sql &= StringTable.CachedString5565 & Val(_reader(StringTable.GetString3828).ToString) & StringTable.bwn & Val(_reader(StringTable.GetString3835).ToString) & StringTable.GetString3978 & Val(_reader(StringTable.GetString3835).ToString) & StringTable.GetString3980 & Val(_reader(StringTable.GetString4822).ToString) & StringTable.GetString1076
                        sql &= StringTable.bwO & Val(_reader(StringTable.GetString4823).ToString) & StringTable.rn & Val(_reader(StringTable.GetString4824).ToString) & StringTable.GetString1076
                        sql &= StringTable.bwo & Val(_reader(StringTable.GetString4825).ToString) & StringTable.bWF & Val(_reader(StringTable.GetString3853).ToString) & StringTable.GetText3776 & Val(_reader(StringTable.GetString3854).ToString) & StringTable.bWf & _reader(StringTable.GetString4831) & StringTable.bWG & Val(_reader(StringTable.GetText3683).ToString) & StringTable.bWg & IIf(_reader(StringTable.GetString4831) > 0, _reader(StringTable.GetString4831) & StringTable.CachedText1480 & Mid(_reader(StringTable.GetString4831) + 1, 3, 2), StringTable.A) & StringTable.bWH & IIf(Val(_reader(StringTable.GetText3683).ToString) > 0, _reader(StringTable.GetText3683).ToString & StringTable.CachedText1480 & Mid(Val(_reader(StringTable.GetText3683).ToString) + 1, 3, 2), StringTable.A) & StringTable.GetString1094
                        sql &= StringTable.GetText3777 & Val(_reader(StringTable.GetString3855).ToString) & StringTable.GetText3778 & Val(_reader(StringTable.GetString3856).ToString) & StringTable.GetText3735 & Val(_reader(StringTable.GetString3828).ToString) & StringTable.GetString1076
                        sql &= StringTable.bWj & _reader(StringTable.GetText3668).ToString.Replace("'", "''") & StringTable.bWK & _reader(StringTable.GetString3858) & StringTable.bwP & _reader(StringTable.GetString3833).ToString.Replace("'", "''") & StringTable.bwp & _reader(StringTable.bWl) & StringTable.bWM & _reader(StringTable.bWm).ToString.Replace("'", "''") & StringTable.bWN & Val(_reader(StringTable.GetText3662).ToString) & StringTable.GetString10372 & _reader(StringTable.GetString3847).ToString.Replace("'", "''") & StringTable.GetString1059
                        sql &= StringTable.GetText3710 & masterId
                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, sql, True, True, StringTable.A)
                    Catch ex As Exception
                        Throw
                    End Try
                Else
                    Try

                        sql = StringTable.bwf
                        sql &= StringTable.bwQ & Val(_reader(StringTable.GetString3828).ToString) & StringTable.bWO & Val(_reader(StringTable.GetString3835).ToString) & StringTable.bwq & Val(_reader(StringTable.GetString4822).ToString) & StringTable.bWP
                        sql &= StringTable.bwR & Val(_reader(StringTable.GetString4823).ToString) & StringTable.bwr & Val(_reader(StringTable.GetString4824).ToString) & StringTable.bWP
                        sql &= StringTable.bwS & Val(_reader(StringTable.GetString4825).ToString) & StringTable.bWR & Val(_reader(StringTable.GetString3853).ToString) & StringTable.bWr & Val(_reader(StringTable.GetString3854).ToString) & StringTable.bWP
                        sql &= StringTable.bWS & Val(_reader(StringTable.GetString3855).ToString) & StringTable.bWs & Val(_reader(StringTable.GetString3856).ToString) & StringTable.bws & Val(_reader(StringTable.GetString3828).ToString) & StringTable.bWt
                        sql &= StringTable.GetText3710 & masterId
                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, sql, True, True, StringTable.A)
                    Catch ex As Exception
                        Throw
                    End Try
                End If

                detailId = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetText3626, -1)
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.bwT & detailId & StringTable.GetString1076 & DataHelpers.aglr & StringTable.GetString1076 & masterId & StringTable.bT, True, True, StringTable.A)
                sql = StringTable.bwt
                sql &= StringTable.bwU
                sql &= StringTable.CachedString5428 & _reader(StringTable.GetString3835) & StringTable.GetString1076
                sql &= StringTable.CachedString5429 & _reader(StringTable.GetStringSlot2502) & StringTable.GetString1076
                sql &= StringTable.GetString3979 & IIf(_reader(StringTable.GetString4822) > 0, _reader(StringTable.GetStringSlot2502), 0) & StringTable.GetString3980 & _reader(StringTable.GetString4822) & StringTable.GetString1076
                sql &= StringTable.GetString3986 & IIf(_reader(StringTable.GetString4823) > 0, NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.StringAt7285, New Object() {_reader(StringTable.GetStringSlot2502) / 2, 2}, Nothing, Nothing, Nothing), 0) & StringTable.GetString3987 & _reader(StringTable.GetString4823) & StringTable.GetString1076
                sql &= StringTable.GetString3988 & IIf(_reader(StringTable.GetString4824) > 0, NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.StringAt7285, New Object() {_reader(StringTable.GetStringSlot2502) / 2, 2}, Nothing, Nothing, Nothing), 0) & StringTable.rn & _reader(StringTable.GetString4824) & StringTable.GetString1076
                sql &= StringTable.bWW & _reader(StringTable.GetString4825) & StringTable.GetString1076
                sql &= StringTable.GetText3775 & _reader(StringTable.GetString3853) & StringTable.GetText3776 & _reader(StringTable.GetString3854) & StringTable.GetString1076
                sql &= StringTable.GetText3777 & _reader(StringTable.GetString3855) & StringTable.GetText3778 & _reader(StringTable.GetString3856) & StringTable.GetString1076
                sql &= StringTable.GetString3991 & _reader(StringTable.GetString3847).ToString.Replace("'", "''") & StringTable.GetString1094
                sql &= StringTable.GetString3989 & _reader(StringTable.GetString3828) & StringTable.GetString1076
                sql &= StringTable.GetText3754 & Val(_reader(StringTable.GetStringSlot2312).ToString) & StringTable.GetText3730 & Val(_reader(StringTable.GetString3816).ToString) & StringTable.bwu & _reader(StringTable.bWl) & StringTable.GetString1076
                sql &= StringTable.bwg & _reader(StringTable.CachedString717).ToString.Replace("'", "''") & StringTable.bwH & Val(_reader(StringTable.CachedText1407).ToString) & StringTable.bwV & _reader(StringTable.GetString4922).ToString.Trim.Replace("'", "''") & StringTable.GetString1059
                sql &= StringTable.GetText3710 & detailId
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, sql, True, True, StringTable.A)
            End While
            DataHelpers.ExecuteNonQuery(_command, _reader, Nothing)
            Try
                _command = New OleDbCommand(StringTable.bwv & condition & StringTable.bwW, DataHelpers.ConnectionHolder2.connectionString)
                _reader = _command.ExecuteReader
                While _reader.Read
                    Dim expected As Double = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.bww & _reader(StringTable.GetText3667), True)
                    If _reader(StringTable.GetString3839) <> expected Then
                        Dim difference As Double = NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.StringAt7285, New Object() {_reader(StringTable.GetString3839) - expected, 2}, Nothing, Nothing, Nothing)
                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.bwX & difference & StringTable.GetText3710 & _reader(StringTable.GetText3667), False, True, StringTable.A)
                    End If
                End While
                DataHelpers.ExecuteNonQuery(_command, _reader, Nothing)
            Catch ex As Exception
                Throw
            End Try
        Catch ex As Exception
            MsgBox(Err.Description, vbCritical, Err.Source)
            If _reader IsNot Nothing AndAlso Not _reader.IsClosed Then _reader.Close()
        End Try
        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetText3625, StringTable.A)
        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetText3626, StringTable.A)
    End Sub

    Private Sub OnToolTipRequested(ByVal sender As Object, ByVal e As System.EventArgs)
        BuildToolTip(sender)
    End Sub
    Private Function BuildToolTip(ByRef target As Object) As String
        Dim tip As New ToolTip()
        Dim tipText As String = StringTable.A
        Dim args As Object() = {CallByName(target, StringTable.[do], CallType.Get)}
        Dim copyBack As Boolean() = {True}
        Dim key As Object = NewLateBinding.LateGet(Nothing, GetType(Strings), StringTable.GetStringSlot2617, args, Nothing, Nothing, copyBack)
        If copyBack(0) Then CallByName(target, StringTable.[do], CallType.Let, args(0))
        Select Case key
            Case StringTable.CachedString9942.ToUpper
                tipText = StringTable.bwx
            Case Else
                tipText = CStr(CallByName(target, StringTable.bwY, CallType.Get))
        End Select

        tip.SetToolTip(CType(target, Control), tipText)
        Return tipText
    End Function
    Private Sub OnSelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            _extraFilter = StringTable.A
            If Not H().Visible Then
                bp().Text = StringTable.g
                Return
            End If
            If _filterText.Trim = StringTable.A Then Exit Sub
            If bp().SelectedIndex > 0 Then
                _extraFilter = StringTable.bwy & bp().Text & StringTable.GetString1059
            Else
                _extraFilter = StringTable.A
            End If
            SaveReport()
        Catch ex As Exception
        End Try
    End Sub


    Private Sub HandleEmptyEvent(ByVal sender As Object, ByVal e As System.EventArgs)
        Exit Sub
    End Sub
End Class
End Namespace
