Imports Localization

Namespace App.Forms
Partial Public Class MainForm2
    Inherits System.Windows.Forms.Form

    Private Function ImportDirectory(ByVal recordType As String, ByVal folderPath As String) As Boolean
        Try
            If Forms2.FileHelper.FileSystem.DirectoryExists(folderPath) Then
                Dim files() As String = IO.Directory.GetFiles(folderPath, StringTable.StringAt12558(), IO.SearchOption.TopDirectoryOnly)
                Dim parts() As String = Nothing
                Dim groupCode As String = StringTable.DefaultText()
                Dim level As Integer = 0
                For I As Integer = 0 To files.Length - 1
                    parts = Split(files(I), StringTable.CachedText1435())
                    If parts.Length >= 5 Then
                        parts(0) = Forms2.FileHelper.FileSystem.GetFileInfo(parts(0)).Name
                        If parts(parts.Length - 1).IndexOf(StringTable.CachedText1457()) > -1 Then
                            parts(parts.Length - 1) = Mid(parts(parts.Length - 1), 1, parts(parts.Length - 1).IndexOf(StringTable.CachedText1457()))
                        End If

                        If Not parts(0).ToString.StartsWith(StringTable.ExcludedPrefix()) And parts(0).ToString.StartsWith(IIf(recordType = StringTable.PrimaryTypeCode(), StringTable.PrimaryTypeCode(), StringTable.CachedText1434())) Then
                            DataHelpers.DataConnection.cmd = New OleDb.OleDbCommand(StringTable.StringAt12559() & IIf(recordType = StringTable.PrimaryTypeCode(), StringTable.PrimaryTableName(), StringTable.SecondaryTableName()) & StringTable.CachedString9693() & parts(0).Replace("'", "''") & StringTable.GetString1059(), DataHelpers.DataConnection.Cnn)
                            DataHelpers.DataConnection.dtr = DataHelpers.DataConnection.cmd.ExecuteReader
                            DataHelpers.DataConnection.dtr.Read()

                            If DataHelpers.DataConnection.dtr.HasRows Then
                                level = 0
                                groupCode = StringTable.DefaultText()
                                Select Case parts(parts.Length - 1)
                                    Case StringTable.LazyString2010() : groupCode = StringTable.GroupCodeA()
                                    Case StringTable.GetText3650() : groupCode = StringTable.GroupCodeB() : level = 99
                                    Case StringTable.CachedText1437() : groupCode = StringTable.GroupCodeB()
                                    Case StringTable.CachedText1416() : groupCode = StringTable.GroupCodeB() : level = 3
                                    Case StringTable.LazyString2147() : groupCode = StringTable.GroupCodeB() : level = 1
                                    Case StringTable.CachedText1209() : groupCode = StringTable.GroupCodeC()
                                    Case StringTable.CachedText1210() : groupCode = StringTable.GroupCodeC() : level = 1
                                    Case StringTable.GetText3649() : groupCode = StringTable.GroupCodeC() : level = 3
                                    Case StringTable.CachedText1208() : groupCode = StringTable.GroupCodeC() : level = 5
                                    Case StringTable.CachedText1438() : groupCode = StringTable.GroupCodeC() : level = 99
                                    Case StringTable.PrimaryTypeCode() : groupCode = StringTable.GroupCodeD()
                                    Case StringTable.ReportCodeA() : groupCode = StringTable.GroupCodeD() : level = 1
                                    Case StringTable.GetString3807() : groupCode = StringTable.GroupCodeD() : level = 3
                                    Case StringTable.ReportCodeB() : groupCode = StringTable.GroupCodeD() : level = 5
                                    Case StringTable.ReportCodeC() : groupCode = StringTable.GroupCodeD() : level = 99
                                End Select

                                Dim valueIndex As Integer = parts.Length - 3
                                If recordType = StringTable.CachedText1436() Then valueIndex = parts.Length - 2

                                Dim sql As String = CStr(StringTable.StringAt12567() & recordType & StringTable.StringAt12568() & Mid(parts(valueIndex), parts(valueIndex).Length - 3).Replace("'", "''") & StringTable.StringAt12569() & recordType & StringTable.StringAt12570() & Mid(parts(valueIndex), 5, 4).Replace("'", "''") & Mid(parts(valueIndex), 3, 2).Replace("'", "''") & Mid(parts(valueIndex), 1, 2).Replace("'", "''") & StringTable.StringAt12571() & recordType & StringTable.StringAt12572() & groupCode & StringTable.StringAt12571() & recordType & StringTable.StringAt12573() & level & StringTable.StringAt12569() & recordType & StringTable.StringAt12574() & DataHelpers.DataConnection.dtr(StringTable.KeyColumnName()))
                                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.Cnn, sql, True, True, StringTable.DefaultText())
                            End If
                            DataHelpers.CloseReader(DataHelpers.DataConnection.cmd, DataHelpers.DataConnection.dtr, Nothing)
                        End If
                    End If
                Next I
            End If
        Catch ex As Exception
            If DataHelpers.DataConnection.dtr IsNot Nothing AndAlso Not DataHelpers.DataConnection.dtr.IsClosed Then DataHelpers.DataConnection.dtr.Close()
            MsgBox(Err.Description) : Return False
        End Try

        Return True
    End Function
End Class
End Namespace
