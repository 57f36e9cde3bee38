Imports System.Data.OleDb
Imports Localization

Namespace App.Forms
Partial Module DataHelpers
    Public CurrentUser As String

    <System.Runtime.InteropServices.DllImport("user32", EntryPoint:="keybd_event", _
      CharSet:=System.Runtime.InteropServices.CharSet.Ansi, ExactSpelling:=True, _
      SetLastError:=True)> _
    Private Sub KeybdEvent(ByVal p0 As Byte, ByVal p1 As Byte, ByVal p2 As Integer, ByVal p3 As Integer)
    End Sub

    Private Sub WriteLogEntry(ca As String)
        Try
            Dim cb = GetNextId(Accessor.Connection, StringTable.LoadString30927, -1)

            Dim cc = Format(Today().Date, StringTable.CachedString721())
            Dim cd = Format(TimeOfDay, StringTable.LoadString30928).ToString
            Dim ce = StringTable.LoadString30929 & cb & StringTable.GetString1076
            ce = ce & CompanyId & StringTable.GetString1160 & My.Forms.MainForm.CompanyLabel.Text & StringTable.GetString1094
            ce = ce & StringTable.GetString1059 & My.Computer.Name & StringTable.LazyString2228 & CurrentUser & StringTable.GetString1094
            ce = ce & StringTable.GetString1059 & ca & StringTable.LoadString30930 & DateHelper.ParseToDateString(cc) & StringTable.LoadString30931 & cd & StringTable.LoadString30932 & RunCounter & StringTable.GetCachedString7956 & RunCounter + 1 & StringTable.LoadString30933

            RunCommand(Accessor.Connection, ce, True, True, StringTable.DefaultText)
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    Public ReadOnly Placeholder As Object
    Public ReadOnly NullMarkerObject As Object
    Public ReadOnly ZeroIdValue As Object

    Public Sub RunProgram(ca As String)
        Try
            If My.Computer.FileSystem.FileExists(ArchiveRoot & StringTable.LoadString30934) Then
                AltToolPath = My.Computer.FileSystem.ReadAllText(ArchiveRoot & StringTable.LoadString30934)
            Else
                AltToolPath = My.Computer.FileSystem.SpecialDirectories.ProgramFiles & StringTable.LoadString30935
                If Not My.Computer.FileSystem.FileExists(AltToolPath) Then

                    Dim openFileDialog As New System.Windows.Forms.OpenFileDialog()
                    openFileDialog.Title = StringTable.LoadString30936
                    openFileDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.ProgramFiles
                    If openFileDialog.ShowDialog = Windows.Forms.DialogResult.Cancel Then
                    Else
                        AltToolPath = openFileDialog.FileName
                    End If
                End If
                If My.Computer.FileSystem.FileExists(AltToolPath) Then My.Computer.FileSystem.WriteAllText(ArchiveRoot & StringTable.LoadString30934, AltToolPath, False)
            End If

            Shell(AltToolPath & StringTable.ArgumentPrefix & ca & StringTable.LazyString1976, AppWinStyle.NormalFocus)
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    Public ArchiveRoot As String, BasePath As String, DataFolder As String, RunCounter As Integer, CompanyId As Integer, AltToolPath As String
    Public ReadOnly BlankObject As Object, DefaultMarker As Object

    Public Sub ExportDatabase(Optional ca As Integer = 2)
        Try
            If Not My.Computer.FileSystem.DirectoryExists(DataFolder) Then
                MsgBox(StringTable.LoadString30937 & DataFolder, MsgBoxStyle.Information, StringTable.CachedString430)

                Exit Sub
            End If
            Dim cc = ArchiveRoot & StringTable.GetString23889
            Select Case ca
                Case 3
                    cc = BasePath & StringTable.StringAt7164
                Case 4
                    cc = BasePath & StringTable.GetString1020
            End Select

            If My.Computer.FileSystem.FileExists(cc) Then
                Dim dbData As DataAccessor = Nothing
                Dim Direc = StringTable.DefaultText()
                Direc = StringTable.GetString1037 & DataFolder & StringTable.GetCachedText12787 & StatusFiles.TitleText & StringTable.ConnectionSuffix
                Try
                    dbData.Connection = New OleDbConnection(Direc)
                    dbData.Connection.Open()
                Catch
                    MsgBox(StringTable.LoadString30938, MsgBoxStyle.Critical, StringTable.CachedString430)
                    Exit Sub
                End Try

                Try
                ExportTableRows(StringTable.ResourceString14299, dbData.Connection, StringTable.GetString3946)

                ExportTableRows(StringTable.ResourceString14297, dbData.Connection, StringTable.GetString3946)

                ExportTableRows(StringTable.ResourceString14295, dbData.Connection, StringTable.IdColumnName)
                ExportTableRows(StringTable.ResourceString14302, dbData.Connection, StringTable.IdColumnName)
                ExportTableRows(StringTable.GetString4895, dbData.Connection, StringTable.IdColumnName)
                ExportTableRows(StringTable.CachedString784, dbData.Connection, StringTable.IdColumnName)

                Finally
                    ReleaseObjects(dbData.Command, dbData.Reader, dbData.Connection)
                End Try
            End If

        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    Public Sub ExportTableRows(ca As String, cb As OleDbConnection, Optional cc As String = "Tabid")
        If Val(ExecuteScalar(Accessor.Connection, StringTable.GetString22481 & ca, False)) = 0 Then
            Dim dbData As DataAccessor = Nothing

            dbData.Command = New OleDbCommand(StringTable.GetCachedString2947 & ca, cb)
            dbData.Reader = dbData.Command.ExecuteReader
            Try
            Do While dbData.Reader.Read
                Dim cd As Integer = dbData.Reader.Item(cc)
                RunCommand(Accessor.Connection, StringTable.GetString22482 & ca & StringTable.KeyFilterText & cc & StringTable.GetString22483 & cd & StringTable.ClosingText, True, True, StringTable.DefaultText)
                Dim ce As Integer
                For ce = 0 To dbData.Reader.FieldCount - 1
                    If UCase(dbData.Reader.GetName(ce)) <> StringTable.GetText3667 And UCase(dbData.Reader.GetName(ce)) <> StringTable.IdColumnName Then
                        If UCase(dbData.Reader.GetFieldType(ce).ToString) = UCase(StringTable.GetString22484) Or UCase(dbData.Reader.GetFieldType(ce).ToString) = UCase(StringTable.GetString22485) Then
                            RunCommand(Accessor.Connection, StringTable.GetString22486 & ca & StringTable.GetString22487 & dbData.Reader.GetName(ce) & StringTable.GetString22488 & Val(dbData.Reader.Item(ce).ToString) & StringTable.GetString22489 & cc & StringTable.LocalizedText7801 & cd, True, True, StringTable.DefaultText)
                        ElseIf UCase(dbData.Reader.GetFieldType(ce).ToString) = UCase(StringTable.GetString9124) Then
                            UpdateTextColumn(ca, dbData.Reader.GetName(ce), dbData.Reader.Item(ce).ToString, cc, cd)
                        ElseIf UCase(dbData.Reader.GetFieldType(ce).ToString) = UCase(StringTable.GetString22492) Then
                            If Not IsDBNull(dbData.Reader.Item(ce)) Then
                                RunCommand(Accessor.Connection, StringTable.GetString22486 & ca & StringTable.GetString22487 & dbData.Reader.GetName(ce) & StringTable.GetString22493 & dbData.Reader.Item(ce) & StringTable.GetString22494 & cc & StringTable.LocalizedText7801 & cd, True, True, StringTable.DefaultText)
                            End If
                        End If
                    End If
                Next
            Loop
            Finally
                dbData.Release(dbData)
            End Try
        End If
    End Sub

    Private Sub UpdateTextColumn(table As String, column As String, value As String, keyColumn As String, keyValue As Integer)
        Using cmd As New OleDbCommand("UPDATE [" & table & "] SET [" & column & "] = ? WHERE [" & keyColumn & "] = ?", Accessor.Connection)
            cmd.Parameters.AddWithValue("@p1", value)
            cmd.Parameters.AddWithValue("@p2", keyValue)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Public SettingsValues() As Object

    Public Function ReadSettingsRow(ca As Integer, cb As OleDbConnection, Optional cc As Integer = 0) As Boolean

        Dim dbData As DataAccessor
        If ca = ZeroIdValue Then
            dbData.Command = New OleDbCommand(StringTable.GetTableString27070 & cc, cb)
        Else
            dbData.Command = New OleDbCommand(StringTable.LoadString30939, cb)
        End If
        dbData.Reader = dbData.Command.ExecuteReader
        Try
        dbData.Reader.Read()

        If dbData.Reader.HasRows Then
            SettingsValues(1) = dbData.Reader.Item(StringTable.GetTableString27021)
            SettingsValues(2) = dbData.Reader.Item(StringTable.GetTableString27022)
            SettingsValues(3) = dbData.Reader.Item(StringTable.GetTableString27023)
            SettingsValues(4) = dbData.Reader.Item(StringTable.GetTableString27024)
            SettingsValues(5) = dbData.Reader.Item(StringTable.GetTableString27025)
            SettingsValues(6) = dbData.Reader.Item(StringTable.GetTableString27026)
            SettingsValues(7) = dbData.Reader.Item(StringTable.GetTableString27027)
            SettingsValues(8) = dbData.Reader.Item(StringTable.GetTableString27028)
            SettingsValues(9) = dbData.Reader.Item(StringTable.GetTableString27029)
            SettingsValues(10) = dbData.Reader.Item(StringTable.GetTableString27030)
            SettingsValues(11) = dbData.Reader.Item(StringTable.GetTableString27031)
            SettingsValues(12) = dbData.Reader.Item(StringTable.GetTableString27032)
            SettingsValues(13) = dbData.Reader.Item(StringTable.GetTableString27033)
            SettingsValues(14) = dbData.Reader.Item(StringTable.GetTableString27034)
            SettingsValues(15) = dbData.Reader.Item(StringTable.GetTableString27035)
            SettingsValues(16) = dbData.Reader.Item(StringTable.GetTableString27036)
            SettingsValues(17) = dbData.Reader.Item(StringTable.GetTableString27037)
            SettingsValues(18) = dbData.Reader.Item(StringTable.GetTableString27038)
            SettingsValues(19) = dbData.Reader.Item(StringTable.GetTableString27039)
            SettingsValues(20) = dbData.Reader.Item(StringTable.GetTableString27040)
            SettingsValues(21) = dbData.Reader.Item(StringTable.GetTableString27041)
            SettingsValues(22) = dbData.Reader.Item(StringTable.GetTableString27042)
            SettingsValues(23) = dbData.Reader.Item(StringTable.GetTableString27043)
            SettingsValues(24) = dbData.Reader.Item(StringTable.GetTableString27044)
            SettingsValues(25) = dbData.Reader.Item(StringTable.GetTableString27045)
            SettingsValues(26) = dbData.Reader.Item(StringTable.GetTableString27046)
            SettingsValues(27) = dbData.Reader.Item(StringTable.GetTableString27047)
            SettingsValues(28) = dbData.Reader.Item(StringTable.GetTableString27048)
            SettingsValues(29) = dbData.Reader.Item(StringTable.GetTableString27049)
            SettingsValues(30) = dbData.Reader.Item(StringTable.GetTableString27050)
            SettingsValues(31) = dbData.Reader.Item(StringTable.GetTableString27051)
            SettingsValues(32) = dbData.Reader.Item(StringTable.GetTableString27052)
            SettingsValues(33) = dbData.Reader.Item(StringTable.GetTableString27053)
            SettingsValues(34) = dbData.Reader.Item(StringTable.GetTableString27054)
            SettingsValues(35) = dbData.Reader.Item(StringTable.GetTableString27055)
            SettingsValues(36) = dbData.Reader.Item(StringTable.GetTableString27056)

            Try
                SettingsValues(37) = dbData.Reader.Item(StringTable.LoadString30940)
                SettingsValues(38) = dbData.Reader.Item(StringTable.LoadString30941)
                SettingsValues(39) = dbData.Reader.Item(StringTable.LoadString30942)
                SettingsValues(40) = dbData.Reader.Item(StringTable.LoadString30943)
                SettingsValues(41) = dbData.Reader.Item(StringTable.LoadString30944)
                SettingsValues(42) = dbData.Reader.Item(StringTable.LoadString30945)
                SettingsValues(43) = dbData.Reader.Item(StringTable.LoadString30946)
                SettingsValues(44) = dbData.Reader.Item(StringTable.LoadString30947)
                SettingsValues(45) = dbData.Reader.Item(StringTable.LoadString30948)
                SettingsValues(46) = dbData.Reader.Item(StringTable.LoadString30949)
                SettingsValues(47) = dbData.Reader.Item(StringTable.LoadString30950)
                SettingsValues(48) = dbData.Reader.Item(StringTable.LoadString30951)
                SettingsValues(49) = dbData.Reader.Item(StringTable.LoadString30952)
                SettingsValues(50) = dbData.Reader.Item(StringTable.LoadString30953)
            Catch
            End Try

            Try
                Dim wt As String = IIf(ca = ZeroIdValue, StringTable.StringAt7228 & dbData.Reader.Item(StringTable.IdColumnName), StringTable.DefaultText)

                If SettingsValues(37) = 0 Then
                    SettingsValues(37) = ExecuteScalar(cb, StringTable.StringAt12527 & wt, False)
                    RunCommand(cb, StringTable.LoadString30954 & SettingsValues(37) & StringTable.GetString1121 & dbData.Reader.Item(StringTable.IdColumnName), False, True, StringTable.DefaultText)
                End If
                If SettingsValues(38) = 0 Then
                    SettingsValues(38) = ExecuteScalar(cb, StringTable.StringAt12528 & wt, False)
                    RunCommand(cb, StringTable.LoadString30955 & SettingsValues(38) & StringTable.GetString1121 & dbData.Reader.Item(StringTable.IdColumnName), False, True, StringTable.DefaultText)
                End If
                If SettingsValues(39) = 0 Then
                    SettingsValues(39) = ExecuteScalar(cb, StringTable.LoadString30956 & wt, False)
                    If SettingsValues(39) = 0 Then SettingsValues(39) = ExecuteScalar(cb, StringTable.CachedText24389 & wt, False)
                    RunCommand(cb, StringTable.LoadString30957 & SettingsValues(39) & StringTable.GetString1121 & dbData.Reader.Item(StringTable.IdColumnName), False, True, StringTable.DefaultText)
                End If
                If SettingsValues(40) = 0 Then
                    SettingsValues(40) = ExecuteScalar(cb, StringTable.CachedText24390 & wt, False)
                    RunCommand(cb, StringTable.LoadString30958 & SettingsValues(40) & StringTable.GetString1121 & dbData.Reader.Item(StringTable.IdColumnName), False, True, StringTable.DefaultText)
                End If
                If SettingsValues(41) = 0 Then
                    SettingsValues(41) = ExecuteScalar(cb, StringTable.CachedText24405 & wt, False)
                    RunCommand(cb, StringTable.LoadString30959 & SettingsValues(41) & StringTable.GetString1121 & dbData.Reader.Item(StringTable.IdColumnName), False, True, StringTable.DefaultText)
                End If
                If SettingsValues(42) = 0 Then
                    SettingsValues(42) = ExecuteScalar(cb, StringTable.CachedText24406 & wt, False)
                    RunCommand(cb, StringTable.LoadString30960 & SettingsValues(42) & StringTable.GetString1121 & dbData.Reader.Item(StringTable.IdColumnName), False, True, StringTable.DefaultText)
                End If
                If SettingsValues(43) = 0 Then
                    SettingsValues(43) = ExecuteScalar(cb, StringTable.CachedText24405 & wt, False)
                    RunCommand(cb, StringTable.LoadString30961 & SettingsValues(43) & StringTable.GetString1121 & dbData.Reader.Item(StringTable.IdColumnName), False, True, StringTable.DefaultText)
                End If
                If SettingsValues(44) = 0 Then
                    SettingsValues(44) = ExecuteScalar(cb, StringTable.CachedText24406 & wt, False)
                    RunCommand(cb, StringTable.LoadString30962 & SettingsValues(44) & StringTable.GetString1121 & dbData.Reader.Item(StringTable.IdColumnName), False, True, StringTable.DefaultText)
                End If
                If SettingsValues(45) = 0 Then
                    SettingsValues(45) = ExecuteScalar(cb, StringTable.CachedText24389 & wt, False)
                    RunCommand(cb, StringTable.LoadString30963 & SettingsValues(45) & StringTable.GetString1121 & dbData.Reader.Item(StringTable.IdColumnName), False, True, StringTable.DefaultText)
                End If
                If SettingsValues(46) = 0 Then
                    SettingsValues(46) = ExecuteScalar(cb, StringTable.LoadString30964 & wt, False)
                    If SettingsValues(46) = 0 Then SettingsValues(46) = ExecuteScalar(cb, StringTable.CachedText24390 & wt, False)
                    RunCommand(cb, StringTable.LoadString30965 & SettingsValues(46) & StringTable.GetString1121 & dbData.Reader.Item(StringTable.IdColumnName), False, True, StringTable.DefaultText)
                End If
                If SettingsValues(47) = 0 Then
                    SettingsValues(47) = ExecuteScalar(cb, StringTable.CachedText24389 & wt, False)
                    RunCommand(cb, StringTable.LoadString30966 & SettingsValues(47) & StringTable.GetString1121 & dbData.Reader.Item(StringTable.IdColumnName), False, True, StringTable.DefaultText)
                End If
                If SettingsValues(48) = 0 Then
                    SettingsValues(48) = ExecuteScalar(cb, StringTable.LoadString30967 & wt, False)
                    If SettingsValues(48) = 0 Then SettingsValues(48) = ExecuteScalar(cb, StringTable.CachedText24390 & wt, False)
                    RunCommand(cb, StringTable.LoadString30968 & SettingsValues(48) & StringTable.GetString1121 & dbData.Reader.Item(StringTable.IdColumnName), False, True, StringTable.DefaultText)
                End If
                If SettingsValues(49) = 0 Then
                    SettingsValues(49) = ExecuteScalar(cb, StringTable.StringAt12527 & wt, False)
                    If SettingsValues(49) = 0 Then SettingsValues(49) = ExecuteScalar(cb, StringTable.CachedText24389 & wt, False)
                    RunCommand(cb, StringTable.LoadString30969 & SettingsValues(49) & StringTable.GetString1121 & dbData.Reader.Item(StringTable.IdColumnName), False, True, StringTable.DefaultText)
                End If
                If SettingsValues(50) = 0 Then
                    SettingsValues(50) = ExecuteScalar(cb, StringTable.StringAt12528 & wt, False)
                    If SettingsValues(50) = 0 Then SettingsValues(50) = ExecuteScalar(cb, StringTable.CachedText24390 & wt, False)
                    RunCommand(cb, StringTable.LoadString30970 & SettingsValues(50) & StringTable.GetString1121 & dbData.Reader.Item(StringTable.IdColumnName), False, True, StringTable.DefaultText)
                End If
            Catch
            End Try
        Else
            ReportHelpers.FillArrayRange(SettingsValues, 0, 0)
        End If
        Finally
            Dim ak As OleDbConnection = Nothing
            ReleaseObjects(dbData.Command, dbData.Reader, ak)
        End Try

        Return True
    End Function

End Module
End Namespace
