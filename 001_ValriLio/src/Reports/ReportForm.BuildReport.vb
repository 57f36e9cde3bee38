Imports System.Management
Imports System.Data.Sql
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports OpenQA.Selenium
Imports OpenQA.Selenium.Interactions
Imports OpenQA.Selenium.Chrome
Imports OpenQA.Selenium.Support.UI
Imports OpenQA.Selenium.PhantomJS
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D
Imports Newtonsoft.Json.Linq
Imports MessagingToolkit.QRCode.Codec
Imports mySWTOOL.melraRel
Imports App.Forms
Imports Localization

Namespace Reports
Partial Public Class ReportForm
    Inherits System.Windows.Forms.Form

    Public Function BuildReport(ByRef processedCount As Integer)
        Dim values(9) As Object
        Dim yearConnections As New ArrayList
        Dim total As Double = 0

        Try
            For i As Integer = 2017 To DataHelpers.RunCounter - 1
                Try
                    Dim connection As New OleDbConnection(StringTable.LazyString1955 & DataHelpers.PreviousBasePath & StringTable.GetString1043 & i & StringTable.LazyString1956 & StatusFiles.TitleText & StringTable.ConnectionSuffix)
                    connection.Open()
                    yearConnections.Add(connection)
                Catch ex As Exception

                End Try
            Next
        Catch ex As Exception

        End Try

        Call DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14200, False, True, StringTable.DefaultText)
        Dim existingId As Integer
        Try
            DataHelpers.Db.Command = New OleDbCommand(StringTable.ResourceString14201, DataHelpers.Db.connectionString)
            DataHelpers.Db.Reader = DataHelpers.Db.Command.ExecuteReader
            Do While DataHelpers.Db.Reader.Read
                existingId = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14202 & DataHelpers.Db.Reader(StringTable.CachedString789) & StringTable.StringAt7205 & DataHelpers.Db.Reader(StringTable.CachedString784) & StringTable.ResourceString14203, False)
                If existingId > 0 Then
                    Call DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14204 & existingId & StringTable.GetString1121 & DataHelpers.Db.Reader(StringTable.IdField), False, True, StringTable.DefaultText)
                Else
                    Call DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14205 & DataHelpers.Db.Reader(StringTable.IdField), False, True, StringTable.DefaultText)
                End If
            Loop
            Call DataHelpers.ExecuteNonQuery(DataHelpers.Db.Command, DataHelpers.Db.Reader, Nothing)
        Catch
            If DataHelpers.Db.Reader IsNot Nothing AndAlso Not DataHelpers.Db.Reader.IsClosed Then DataHelpers.Db.Reader.Close()
        End Try
        StatusLabel.Text = StringTable.ResourceString14206
        StatusLabel.Refresh()
        ProgressIndicator.Value = 0
        ProgressIndicator.Step = 1
        ProgressIndicator.Maximum = Val(DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14207 & BalanceTools.Choice01 & StringTable.ResourceString14208 & BalanceTools.Choice02, False))

        Try
        DataHelpers.Db.Command = New OleDbCommand(StringTable.ResourceString14209 & BalanceTools.Choice01 & StringTable.ResourceString14208 & BalanceTools.Choice02 & StringTable.CachedText1495, DataHelpers.Db.connectionString)
        DataHelpers.Db.Reader = DataHelpers.Db.Command.ExecuteReader
        Do While DataHelpers.Db.Reader.Read
            Try
                With ProgressIndicator
                    .Value = .Value + 1
                End With
                GetCountLabel().Text = ProgressIndicator.Value & StringTable.GetString1125 & ProgressIndicator.Maximum
                ProgressIndicator.Update()
                GetCountLabel().Update()
            Catch
            End Try
            Try
                If Val(DataHelpers.Db.Reader(StringTable.LazyString2009)) > 0 Then
                    values(BalanceTools.AccountColumn) = DataHelpers.Db.Reader(StringTable.AccountField)
                    values(BalanceTools.CategoryColumn) = DataHelpers.Db.Reader(StringTable.ResourceString14210)
                    values(BalanceTools.AmountColumn) = Math.Abs(DataHelpers.Db.Reader(StringTable.AmountField))
                    values(BalanceTools.Choice55) = DataHelpers.Db.Reader(StringTable.CachedText1485)
                    values(BalanceTools.Choice57) = DataHelpers.Db.Reader(StringTable.SecondaryField)
                    values(BalanceTools.Choice59) = DataHelpers.Db.Reader(StringTable.IdField)
                    values(BalanceTools.Choice56) = IIf(DataHelpers.Db.Reader(StringTable.LazyString1962) = BalanceTools.Choice02, DataHelpers.Db.Reader(StringTable.LazyString2009), DataHelpers.Db.Reader(StringTable.CachedString531))
                    values(BalanceTools.Choice53) = IIf(DataHelpers.Db.Reader(StringTable.LazyString1962) = BalanceTools.Choice02, DataHelpers.Db.Reader(StringTable.CachedString531), DataHelpers.Db.Reader(StringTable.LazyString2009))
                    BalanceTools.WriteRecord(values, True, BalanceTools.Choice60)
                    If (DataHelpers.Db.Reader(StringTable.LazyString1962) = BalanceTools.Choice02) Then
                        BalanceTools.WriteAmountLine(DataHelpers.Db.Reader(StringTable.LazyString2009), BalanceTools.Choice13, BalanceTools.Choice11, Math.Abs(DataHelpers.Db.Reader(StringTable.AmountField)))
                        BalanceTools.WriteAmountLine(DataHelpers.Db.Reader(StringTable.CachedString531), BalanceTools.BackupPrefix, BalanceTools.Choice11, Math.Abs(DataHelpers.Db.Reader(StringTable.AmountField)))
                    ElseIf (DataHelpers.Db.Reader(StringTable.LazyString1962) = BalanceTools.Choice01) Then
                        BalanceTools.WriteAmountLine(DataHelpers.Db.Reader(StringTable.LazyString2009), BalanceTools.BackupPrefix, BalanceTools.Choice11, Math.Abs(DataHelpers.Db.Reader(StringTable.AmountField)))
                        BalanceTools.WriteAmountLine(DataHelpers.Db.Reader(StringTable.CachedString531), BalanceTools.Choice13, BalanceTools.Choice11, Math.Abs(DataHelpers.Db.Reader(StringTable.AmountField)))
                    End If

                    Try
                        If DataHelpers.Db.Reader(StringTable.KindField) = BalanceTools.Choice28 Then
                            Call DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1234 & IIf(DataHelpers.Db.Reader(StringTable.LazyString1962) = BalanceTools.Choice01, BalanceTools.Choice04, BalanceTools.Choice03) & StringTable.ResourceString14211 & DataHelpers.Db.Reader(StringTable.CachedString531) & StringTable.ResourceString14212 & DataHelpers.Db.Reader(StringTable.LazyString2009) & StringTable.ResourceString14213 & DataHelpers.Db.Reader(StringTable.ReferenceField) & StringTable.GetString1059, True, True, StringTable.DefaultText)
                            Dim newId As Integer = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1138, -1)
                            Call DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1139 & newId & StringTable.GetString1076 & DataHelpers.Db.Reader(StringTable.LazyString2009) & StringTable.GetString1076 & IIf(DataHelpers.Db.Reader(StringTable.LazyString1962) = BalanceTools.Choice01, BalanceTools.Choice04, BalanceTools.Choice03) & StringTable.InsertPartEnd,
                                   True, False, StringTable.StringAt7280 & newId)

                            Call DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1140 & DataHelpers.Db.Reader(StringTable.AccountField) & StringTable.GetString1085 & DataHelpers.Db.Reader(StringTable.AccountField) & StringTable.GetString1094 & StringTable.InsertPartA & DataHelpers.Db.Reader(StringTable.ReferenceField) & StringTable.GetString1087 & DataHelpers.Db.Reader(StringTable.CachedString531) & StringTable.GetString1088 & DataHelpers.Db.Reader(StringTable.StatusField) & StringTable.InsertPartB & StringTable.InsertPartC & DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.NameLookupQuery & DataHelpers.Db.Reader(StringTable.CachedString531), True) & StringTable.GetString1090 & BalanceTools.Choice27 & StringTable.GetString1094 & StringTable.GetString1142 & Math.Abs(DataHelpers.Db.Reader(StringTable.CachedString732)) & StringTable.GetString1092 & IIf(DataHelpers.Db.Reader(StringTable.LazyString1962) = BalanceTools.Choice01, -1, 1) * Math.Abs(DataHelpers.Db.Reader(StringTable.CachedString732)) & StringTable.GetString1093 & DataHelpers.Db.Reader(StringTable.CachedString740) & StringTable.GetString1094 & StringTable.GetString1095 & DataHelpers.Db.Reader(StringTable.CachedString763) & StringTable.GetString1096 & DataHelpers.Db.Reader(StringTable.ResourceString14214) & StringTable.GetString1094 & StringTable.GetString1097 & DataHelpers.Db.Reader(StringTable.CachedString767) & StringTable.GetString1059 & StringTable.GetString1100 & newId, True, True, StringTable.DefaultText)
                            Call DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1143 & DataHelpers.Db.Reader(StringTable.GetStringSlot2312) & StringTable.GetString1100 & newId, False, True, StringTable.DefaultText)
                        End If
                    Catch
                    End Try

                    Try
                        If (DataHelpers.Db.Reader(StringTable.LazyString1962) = BalanceTools.Choice02) Then
                            Call GenerateReport(StringTable.ReportKey)
                        End If
                    Catch
                    End Try

                    Try
                        If DataHelpers.Db.Reader(StringTable.CachedString778) > 0 Then
                            Dim groupName As String = DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.LazyString1960 & DataHelpers.Db.Reader(StringTable.CachedString778), False)
                            Call DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1134 & groupName & StringTable.GetString1135 & DataHelpers.Db.Reader(StringTable.IdField), False, True, StringTable.DefaultText)
                        End If
                    Catch
                    End Try

                    processedCount += 1
                End If
            Catch
            End Try
            Try
                If DataHelpers.Db.Reader(StringTable.CachedText1282).ToString = StringTable.GetString1018 Then
                    Dim accountName As String = Replace(DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.NameLookupQuery & DataHelpers.Db.Reader(StringTable.CachedString531), True), "'", "''")
                    Dim partyName As String = Replace(DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.GetString1116 & DataHelpers.Db.Reader(StringTable.CachedString531), True), "'", "''")

                    Call DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1108 & DataHelpers.Db.Reader(StringTable.CachedText1306).ToString & StringTable.GetString1109 & DataHelpers.Db.Reader(StringTable.CachedText1305).ToString & StringTable.GetString1110 & DataHelpers.Db.Reader(StringTable.CachedText1308).ToString & StringTable.GetString1111 & DataHelpers.Db.Reader(StringTable.CachedString725).ToString & StringTable.GetString1112 & DataHelpers.Db.Reader(StringTable.CachedString723).ToString & StringTable.GetString1113 & accountName & StringTable.GetString1114 & DataHelpers.Db.Reader(StringTable.CachedString793).ToString & StringTable.GetString1115 & partyName & StringTable.GetString1117 & DataHelpers.Db.Reader(StringTable.IdField), True, True, StringTable.DefaultText)
                Else
                    Call DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14215 & DataHelpers.Db.Reader(StringTable.IdField), True, True, StringTable.DefaultText)
                End If
            Catch
            End Try
            Try
                If DataHelpers.Db.Reader(StringTable.CachedText1317) > 0 Then
                    If Val(DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14216 & DataHelpers.Db.Reader(StringTable.CachedText1317), True)) = 0 Then
                        Call DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14217 & DataHelpers.Db.Reader(StringTable.IdField), False, True, StringTable.DefaultText)
                    End If
                End If
            Catch

            End Try

            Try
                If DataHelpers.Db.Reader(StringTable.GetStringSlot2312) = 0 And DataHelpers.Db.Reader(StringTable.CachedString723).ToString.Trim <> StringTable.DefaultText Then
                    Call DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1133 & GetMon(DataHelpers.Db.Reader(StringTable.CachedString723).ToString, True) & StringTable.GetString1100 & DataHelpers.Db.Reader(StringTable.IdField), False, True, StringTable.DefaultText)
                End If
            Catch
            End Try
            Try
                If DataHelpers.Db.Reader(StringTable.ResourceString14218) = 0 And DataHelpers.Db.Reader(StringTable.CachedString737).ToString.Trim <> StringTable.DefaultText Then
                    Call DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1461 & GetMon(DataHelpers.Db.Reader(StringTable.CachedString737).ToString, True) & StringTable.GetString1100 & DataHelpers.Db.Reader(StringTable.IdField), False, True, StringTable.DefaultText)
                End If
            Catch
            End Try
            Try
                If DataHelpers.Db.Reader(StringTable.KindField) = BalanceTools.Choice29 Or DataHelpers.Db.Reader(StringTable.KindField) = BalanceTools.Choice38 Then
                    Dim expected As Double = DataHelpers.Db.Reader(StringTable.CachedString730)
                    total = Val(DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LazyString1961 & IIf(DataHelpers.Db.Reader(StringTable.LazyString1962) = BalanceTools.Choice01, 2, 1) & StringTable.LazyString1963 & DataHelpers.Db.Reader(StringTable.IdField), False))
                    For j As Integer = 0 To yearConnections.Count - 1
                        Try
                            Dim previous As Double = total
                            total = previous + Val(DataHelpers.ExecuteNonQuery(yearConnections(j), StringTable.LazyString1961 & IIf(DataHelpers.Db.Reader(StringTable.LazyString1962) = BalanceTools.Choice01, 2, 1) & StringTable.LazyString1964 & DataHelpers.RunCounter & StringTable.LazyString1965 & DataHelpers.Db.Reader(StringTable.IdField), False))
                        Catch
                        End Try
                    Next
                    Call DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LazyString1966 & IIf(total >= expected, StringTable.CachedText1208, IIf(total > 0, StringTable.CachedText1210, StringTable.GetString1102)) & StringTable.LazyString1967 & Math.Round(expected - total, 0) & StringTable.GetString1046 & DataHelpers.Db.Reader(StringTable.IdField), False, True, StringTable.DefaultText)
                End If
            Catch

            End Try
        Loop
        Call DataHelpers.ExecuteNonQuery(DataHelpers.Db.Command, DataHelpers.Db.Reader, Nothing)

        Try
            Dim orphan As Boolean = False
            DataHelpers.Db.Command = New OleDbCommand(StringTable.ResourceString14219 & BalanceTools.Choice03 & StringTable.ResourceString14220 & BalanceTools.Choice04 & StringTable.CachedText1495, DataHelpers.Db.connectionString)
            DataHelpers.Db.Reader = DataHelpers.Db.Command.ExecuteReader
            Do While DataHelpers.Db.Reader.Read
                orphan = True
                If DataHelpers.Db.Reader(StringTable.CachedString725).ToString.Trim.Length > 1 Then
                    If DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14221 & Val(Mid(DataHelpers.Db.Reader(StringTable.CachedString725).ToString.Trim, 2)), True) > 0 Then
                        orphan = False
                    End If
                End If
                If orphan Then Call DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LazyString2189 & DataHelpers.Db.Reader(StringTable.IdField), True, True, StringTable.DefaultText)
            Loop
            Call DataHelpers.ExecuteNonQuery(DataHelpers.Db.Command, DataHelpers.Db.Reader, Nothing)
        Catch
        End Try
        Try
            Dim orphan As Boolean = False
            DataHelpers.Db.Command = New OleDbCommand(StringTable.ResourceString14209 & BalanceTools.Choice05 & StringTable.ResourceString14220 & BalanceTools.Choice06 & StringTable.CachedText1495, DataHelpers.Db.connectionString)
            DataHelpers.Db.Reader = DataHelpers.Db.Command.ExecuteReader
            Do While DataHelpers.Db.Reader.Read
                orphan = True
                If DataHelpers.Db.Reader(StringTable.CachedString725).ToString.Trim.Length > 1 Then
                    If DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14222 & Val(DataHelpers.Db.Reader(StringTable.CachedString725).ToString.Trim), True) > 0 Then
                        orphan = False
                    End If
                End If
                If orphan Then Call DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14223 & DataHelpers.Db.Reader(StringTable.IdField), True, True, StringTable.DefaultText)
            Loop
            Call DataHelpers.ExecuteNonQuery(DataHelpers.Db.Command, DataHelpers.Db.Reader, Nothing)
        Catch
        End Try
        Finally
        For i As Integer = 0 To yearConnections.Count - 1
            Try
                CallByName(yearConnections(i), StringTable.ReleaseMethodName, CallType.Method)
            Catch

            End Try
        Next
        End Try
        Return True

    End Function

End Class
End Namespace
