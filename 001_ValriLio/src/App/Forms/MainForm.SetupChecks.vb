Imports System.Data.OleDb
Imports System.IO
Imports Localization
Namespace App.Forms
    Partial Public Class MainForm
        Inherits System.Windows.Forms.Form
#Region "API"

#End Region
#Region "Dekralasi"
#End Region
#Region "Char akses Derived"
        Private Sub EnsureDataFiles()
            If Not My.Computer.FileSystem.FileExists(DataHelpers.MarkerFolder & StringTable.GetString27569) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.GetString27570, False, True, StringTable.EmptyText)
                DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.GetString27571, False, True, StringTable.EmptyText)
                DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.GetString27572, False, True, StringTable.EmptyText)
                My.Computer.FileSystem.WriteAllText(DataHelpers.MarkerFolder & StringTable.GetString27569, StringTable.EmptyText, False)
            End If
            If Not My.Computer.FileSystem.FileExists(DataHelpers.MarkerFolder & StringTable.GetString27573) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.GetString27574, False, True, StringTable.EmptyText)
                DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.GetString27575, False, True, StringTable.EmptyText)
                DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.GetString27576, False, True, StringTable.EmptyText)
                DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.GetString27577, False, True, StringTable.EmptyText)
                My.Computer.FileSystem.WriteAllText(DataHelpers.MarkerFolder & StringTable.GetString27573, StringTable.EmptyText, False)
            End If
            If Not My.Computer.FileSystem.FileExists(DataHelpers.MarkerFolder & StringTable.GetString27578) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.GetString27579, False, True, StringTable.EmptyText)
                DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.GetString27580, False, True, StringTable.EmptyText)
                My.Computer.FileSystem.WriteAllText(DataHelpers.MarkerFolder & StringTable.GetString27578, StringTable.EmptyText, False)
            End If
            If Not My.Computer.FileSystem.FileExists(DataHelpers.ArchiveRoot & StringTable.GetString27581) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.GetString27582, False, True, StringTable.EmptyText)
                DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.GetString27583, False, True, StringTable.EmptyText)
                My.Computer.FileSystem.WriteAllText(DataHelpers.ArchiveRoot & StringTable.GetString27581, StringTable.EmptyText, False)
            End If
            If Not My.Computer.FileSystem.FileExists(DataHelpers.MarkerFolder & StringTable.GetString27584) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.GetString27585, False, True, StringTable.EmptyText)
                My.Computer.FileSystem.WriteAllText(DataHelpers.MarkerFolder & StringTable.GetString27584, StringTable.EmptyText, False)
            End If
            If Not My.Computer.FileSystem.FileExists(DataHelpers.MarkerFolder & StringTable.GetString27586) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.GetString27587, False, True, StringTable.EmptyText)
                DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.GetString27588, False, True, StringTable.EmptyText)
                My.Computer.FileSystem.WriteAllText(DataHelpers.MarkerFolder & StringTable.GetString27586, StringTable.EmptyText, False)
            End If
            If Not My.Computer.FileSystem.FileExists(DataHelpers.MarkerFolder & StringTable.GetString27589) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.GetString27590, False, True, StringTable.EmptyText)
                DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.GetString27591, False, True, StringTable.EmptyText)
                DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.GetString27592, False, True, StringTable.EmptyText)
                My.Computer.FileSystem.WriteAllText(DataHelpers.MarkerFolder & StringTable.GetString27589, StringTable.EmptyText, False)
            End If

            If Not My.Computer.FileSystem.FileExists(DataHelpers.MarkerFolder & StringTable.GetString27593) Then
                Try
                    If DataHelpers.ExecuteScalar(DataHelpers.Accessor.Connection, StringTable.GetString27594, True) = 0 Then
                        Using command As New OleDbCommand(StringTable.GetString27595, DataHelpers.Accessor.Connection)
                        Using dr1 As OleDbDataReader = command.ExecuteReader
                        Dim i As Integer
                        While dr1.Read
                            i = DataHelpers.GetNextNumber(DataHelpers.Accessor.Connection, StringTable.CachedText6226, -1)
                            DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.StringEntry10970 & i & StringTable.RowSuffix, True, True, StringTable.EmptyText)
                            DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.StringEntry10971 & dr1.Item(StringTable.LazyString2248).ToString.Trim & StringTable.GetString23892 & dr1.Item(StringTable.StringAt24097) & StringTable.GetString23893 & dr1.Item(StringTable.CachedText1478) & StringTable.GetString23894 & dr1.Item(StringTable.ColumnText1) & StringTable.GetString23895 & dr1.Item(StringTable.ColumnText2) & StringTable.GetString23896 & dr1.Item(StringTable.ColumnText3) & StringTable.GetString23897 & dr1.Item(StringTable.ColumnText4) & StringTable.GetString23898 & dr1.Item(StringTable.ColumnText5) & StringTable.GetString23899 & dr1.Item(StringTable.ColumnText6) & StringTable.GetString23900 & dr1.Item(StringTable.ColumnText7) & StringTable.GetString27596 & i, False, True, StringTable.EmptyText)
                            DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.GetString27597 & i & StringTable.GetString1121 & dr1.Item(StringTable.ColumnText8), False, True, StringTable.EmptyText)
                        End While
                        command.Dispose()
                        dr1.Close()
                        End Using
                        End Using
                    End If
                    My.Computer.FileSystem.WriteAllText(DataHelpers.MarkerFolder & StringTable.GetString27593, StringTable.EmptyText, False)
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical)
                End Try
            End If

            If Not My.Computer.FileSystem.FileExists(DataHelpers.MarkerFolder & StringTable.GetString27598) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.GetString27599, False, True, StringTable.EmptyText)
                My.Computer.FileSystem.WriteAllText(DataHelpers.MarkerFolder & StringTable.GetString27598, StringTable.EmptyText, False)
            End If
            If Not My.Computer.FileSystem.FileExists(DataHelpers.MarkerFolder & StringTable.GetString27600) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.GetString27601, False, True, StringTable.EmptyText)
                My.Computer.FileSystem.WriteAllText(DataHelpers.MarkerFolder & StringTable.GetString27600, StringTable.EmptyText, False)
            End If

            If Not My.Computer.FileSystem.FileExists(DataHelpers.MarkerFolder & StringTable.GetString27602) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.GetString27603, False, True, StringTable.EmptyText)
                My.Computer.FileSystem.WriteAllText(DataHelpers.MarkerFolder & StringTable.GetString27602, StringTable.EmptyText, False)
            End If

            If Not My.Computer.FileSystem.FileExists(DataHelpers.MarkerFolder & StringTable.StringAt27604) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.StringAt27605, False, True, StringTable.EmptyText)
                My.Computer.FileSystem.WriteAllText(DataHelpers.MarkerFolder & StringTable.StringAt27604, StringTable.EmptyText, False)
            End If
            If Not My.Computer.FileSystem.FileExists(DataHelpers.MarkerFolder & StringTable.StringAt27606) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.StringAt27607, False, True, StringTable.EmptyText)
                My.Computer.FileSystem.WriteAllText(DataHelpers.MarkerFolder & StringTable.StringAt27606, StringTable.EmptyText, False)
            End If
            If Not My.Computer.FileSystem.FileExists(DataHelpers.MarkerFolder & StringTable.StringAt27608) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.StringAt27609, False, True, StringTable.EmptyText)
                DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.StringAt27610, False, True, StringTable.EmptyText)
                DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.StringAt27611, False, True, StringTable.EmptyText)
                DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.StringAt27612, False, True, StringTable.EmptyText)
                My.Computer.FileSystem.WriteAllText(DataHelpers.MarkerFolder & StringTable.StringAt27608, StringTable.EmptyText, False)
            End If
            If Not My.Computer.FileSystem.FileExists(DataHelpers.MarkerFolder & StringTable.StringAt27613) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.StringAt27614, False, True, StringTable.EmptyText)
                My.Computer.FileSystem.WriteAllText(DataHelpers.MarkerFolder & StringTable.StringAt27613, StringTable.EmptyText, False)
            End If
            If Not My.Computer.FileSystem.FileExists(DataHelpers.MarkerFolder & StringTable.StringAt27615) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.StringAt27616, False, True, StringTable.EmptyText)
                DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.StringAt27617, False, True, StringTable.EmptyText)
                My.Computer.FileSystem.WriteAllText(DataHelpers.MarkerFolder & StringTable.StringAt27615, StringTable.EmptyText, False)
            End If
            If Not My.Computer.FileSystem.FileExists(DataHelpers.MarkerFolder & StringTable.StringAt27618) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.CachedText24547, False, True, StringTable.EmptyText)
                My.Computer.FileSystem.WriteAllText(DataHelpers.MarkerFolder & StringTable.StringAt27618, StringTable.EmptyText, False)
            End If
            If Not My.Computer.FileSystem.FileExists(DataHelpers.MarkerFolder & StringTable.StringAt27619) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.StringAt27620, False, True, StringTable.EmptyText)
                DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.StringAt27621, False, True, StringTable.EmptyText)
                DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.StringAt27622, False, True, StringTable.EmptyText)
                My.Computer.FileSystem.WriteAllText(DataHelpers.MarkerFolder & StringTable.StringAt27619, StringTable.EmptyText, False)
            End If
            If Not My.Computer.FileSystem.FileExists(DataHelpers.MarkerFolder & StringTable.StringAt27623) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.CachedText24589, False, True, StringTable.EmptyText)
                DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.StringAt27624, False, True, StringTable.EmptyText)
                DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.CachedText24590, False, True, StringTable.EmptyText)
                DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.CachedText24591, False, True, StringTable.EmptyText)
                DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.CachedText24592, False, True, StringTable.EmptyText)
                DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.CachedText24593, False, True, StringTable.EmptyText)
                My.Computer.FileSystem.WriteAllText(DataHelpers.MarkerFolder & StringTable.StringAt27623, StringTable.EmptyText, False)
            End If
            If Not My.Computer.FileSystem.FileExists(DataHelpers.MarkerFolder & StringTable.StringAt27625) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.StringAt27626, False, True, StringTable.EmptyText)
                DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.StringAt27627, False, True, StringTable.EmptyText)
                My.Computer.FileSystem.WriteAllText(DataHelpers.MarkerFolder & StringTable.StringAt27625, StringTable.EmptyText, False)
            End If
            If Not My.Computer.FileSystem.FileExists(DataHelpers.ArchiveRoot & StringTable.StringAt27628) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.StringAt27629, True, True, StringTable.EmptyText)
                My.Computer.FileSystem.WriteAllText(DataHelpers.ArchiveRoot & StringTable.StringAt27628, StringTable.EmptyText, False)
            End If
            If Val(DataHelpers.ExecuteScalar(DataHelpers.Accessor.Connection, StringTable.StringAt27630, True)) = 0 Then
                Dim indk As Integer = DataHelpers.GetNextNumber(DataHelpers.Accessor.Connection, StringTable.ResourceString14298, -1)
                DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.GetString23675 & indk & StringTable.RowSuffix, False, True, StringTable.EmptyText)
                DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.StringAt27631 & indk, False, True, StringTable.EmptyText)
            End If
            If Val(DataHelpers.ExecuteScalar(DataHelpers.Accessor.Connection, StringTable.StringAt27632, True)) = 0 Then
                Dim indk As Integer = DataHelpers.GetNextNumber(DataHelpers.Accessor.Connection, StringTable.ResourceString14298, -1)
                DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.GetString23675 & indk & StringTable.RowSuffix, False, True, StringTable.EmptyText)
                DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.StringAt27633 & indk, False, True, StringTable.EmptyText)
                DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.StringAt27634 & indk, False, True, StringTable.EmptyText)
            End If
            If Val(DataHelpers.ExecuteScalar(DataHelpers.Accessor.Connection, StringTable.StringAt27635, True)) = 0 Then
                Dim indk As Integer = DataHelpers.GetNextNumber(DataHelpers.Accessor.Connection, StringTable.ResourceString14298, -1)
                DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.GetString23675 & indk & StringTable.RowSuffix, False, True, StringTable.EmptyText)
                DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.StringAt27636 & indk, False, True, StringTable.EmptyText)
                DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.StringAt27634 & indk, False, True, StringTable.EmptyText)
            End If
            If Not My.Computer.FileSystem.FileExists(DataHelpers.MarkerFolder & StringTable.StringAt27637) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.StringAt27638, False, True, StringTable.EmptyText)
                My.Computer.FileSystem.WriteAllText(DataHelpers.MarkerFolder & StringTable.StringAt27637, StringTable.EmptyText, False)
            End If
            If Not My.Computer.FileSystem.FileExists(DataHelpers.MarkerFolder & StringTable.StringAt27639) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.StringAt27640, False, True, StringTable.EmptyText)
                DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.StringAt27641, False, True, StringTable.EmptyText)
                DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.StringAt27642, False, True, StringTable.EmptyText)
                My.Computer.FileSystem.WriteAllText(DataHelpers.MarkerFolder & StringTable.StringAt27639, StringTable.EmptyText, False)
            End If
            If Not My.Computer.FileSystem.FileExists(DataHelpers.MarkerFolder & StringTable.StringAt27643) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.StringAt27644, False, True, StringTable.EmptyText)
                DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.StringAt27645, False, True, StringTable.EmptyText)
                My.Computer.FileSystem.WriteAllText(DataHelpers.MarkerFolder & StringTable.StringAt27643, StringTable.EmptyText, False)
            End If
            If Not My.Computer.FileSystem.FileExists(DataHelpers.MarkerFolder & StringTable.StringAt27646) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.StringAt27647, False, True, StringTable.EmptyText)
                DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.StringAt27648, False, True, StringTable.EmptyText)
                DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.StringAt27649, False, True, StringTable.EmptyText)
                My.Computer.FileSystem.WriteAllText(DataHelpers.MarkerFolder & StringTable.StringAt27646, StringTable.EmptyText, False)
            End If

            If Not My.Computer.FileSystem.FileExists(DataHelpers.MarkerFolder & StringTable.StringAt27650) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.StringAt27651, False, True, StringTable.EmptyText)
                My.Computer.FileSystem.WriteAllText(DataHelpers.MarkerFolder & StringTable.StringAt27650, StringTable.EmptyText, False)
            End If

            If Not My.Computer.FileSystem.FileExists(DataHelpers.MarkerFolder & StringTable.StringAt27652) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.StringAt27653, False, True, StringTable.EmptyText)
                My.Computer.FileSystem.WriteAllText(DataHelpers.MarkerFolder & StringTable.StringAt27652, StringTable.EmptyText, False)
            End If

            Dim fg As Boolean = False
            Try
                If Not My.Computer.FileSystem.FileExists(ReportExporter.OutputFolder & StringTable.GetCachedString11455) Then
                    If DataHelpers.ExecuteNonQuery(DataHelpers.Accessor.Connection, StringTable.GetCachedString11456, False, True, StringTable.EmptyText) = True Then fg = True
                    My.Computer.FileSystem.WriteAllText(ReportExporter.OutputFolder & StringTable.GetCachedString11455, StringTable.GetCachedString11457, False)
                End If
            Catch
            End Try
        End Sub
#End Region
#Region "Action"

        Private Sub OnSelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
            Me.UserIdComboBox.SelectedIndex = Me.UserNameComboBox.SelectedIndex
        End Sub

        Private Sub OnProgressTick(ByVal sender As Object, ByVal e As EventArgs)
            If Me.LoadingProgressBar.Value = Me.LoadingProgressBar.Maximum Then
                Me.LoadingProgressBar.Visible = False
                Me.LoginTimer.Enabled = False
                Me.LoginTimer.Stop()
                Me.Hide()
                DataHelpers.CurrentUserName = Me.UserNameComboBox.Text.Trim

                My.Forms.DashboardForm.Show()
            Else
                Me.LoadingProgressBar.Value += 1
            End If
        End Sub

        Private Function ValidateCredentials() As Boolean
            On Error GoTo LoginFailed
            ValidateCredentials = False
            Dim lgnr As New OleDbCommand(StringTable.StringAt27654 & Me.UserNameComboBox.Text.Replace("'", "''") & StringTable.GetString1059, DataHelpers.Accessor.Connection)
            Dim reader As OleDbDataReader = lgnr.ExecuteReader
            reader.Read()
            If reader.HasRows = True Then
                Dim storedPassword As String = reader.Item(StringTable.GetCachedText12789).ToString
                If reader.Item(StringTable.GetCachedText12789).ToString <> CType(Me.PasswordTextBox, TextBox).Text Then
                    MsgBox(StringTable.StringAt27655, MsgBoxStyle.Information, StringTable.StringAt27656)
                    ValidateCredentials = False
                Else
                    ValidateCredentials = True
                    DataHelpers.permission01 = DataHelpers.IsNonDefault(reader.Item(StringTable.LazyString25875).ToString)
                    DataHelpers.permission02 = DataHelpers.IsNonDefault(reader.Item(StringTable.LazyString25876).ToString)
                    DataHelpers.permission03 = DataHelpers.IsNonDefault(reader.Item(StringTable.LazyString25877).ToString)
                    DataHelpers.hasEditPermission = DataHelpers.IsNonDefault(reader.Item(StringTable.LazyString25878).ToString)
                    DataHelpers.permission05 = DataHelpers.IsNonDefault(reader.Item(StringTable.LazyString25879).ToString)
                    DataHelpers.permission06 = DataHelpers.IsNonDefault(reader.Item(StringTable.LazyString25880).ToString)
                    DataHelpers.permission07 = DataHelpers.IsNonDefault(reader.Item(StringTable.LazyString25881).ToString)
                    DataHelpers.permission08 = DataHelpers.IsNonDefault(reader.Item(StringTable.LazyString25882).ToString)
                    DataHelpers.permission09 = DataHelpers.IsNonDefault(reader.Item(StringTable.LazyString25883).ToString)
                    DataHelpers.permission10 = DataHelpers.IsNonDefault(reader.Item(StringTable.LazyString25884).ToString)
                    DataHelpers.permission11 = DataHelpers.IsNonDefault(reader.Item(StringTable.LazyString25885).ToString)
                    DataHelpers.permission12 = DataHelpers.IsNonDefault(reader.Item(StringTable.LazyString25886).ToString)
                    DataHelpers.permission13 = DataHelpers.IsNonDefault(reader.Item(StringTable.LazyString25887).ToString)
                    DataHelpers.permission14 = DataHelpers.IsNonDefault(reader.Item(StringTable.LazyString25888).ToString)
                    DataHelpers.permission15 = DataHelpers.IsNonDefault(reader.Item(StringTable.LazyString25889).ToString)
                    DataHelpers.permission16 = DataHelpers.IsNonDefault(reader.Item(StringTable.LazyString25890).ToString)
                    DataHelpers.permission17 = DataHelpers.IsNonDefault(reader.Item(StringTable.LazyString25891).ToString)
                    DataHelpers.permission18 = DataHelpers.IsNonDefault(reader.Item(StringTable.LazyString25892).ToString)
                    DataHelpers.permission19 = DataHelpers.IsNonDefault(reader.Item(StringTable.LazyString25893).ToString)
                    DataHelpers.permission20 = DataHelpers.IsNonDefault(reader.Item(StringTable.LazyString25894).ToString)
                    DataHelpers.permission21 = DataHelpers.IsNonDefault(reader.Item(StringTable.LazyString25895).ToString)
                    DataHelpers.permission22 = DataHelpers.IsNonDefault(reader.Item(StringTable.LazyString25896).ToString)
                    DataHelpers.permission23 = DataHelpers.IsNonDefault(reader.Item(StringTable.LazyString25897).ToString)
                    DataHelpers.permission24 = DataHelpers.IsNonDefault(reader.Item(StringTable.LazyString25898).ToString)
                    DataHelpers.permission25 = DataHelpers.IsNonDefault(reader.Item(StringTable.LazyString25899).ToString)
                    DataHelpers.permission26 = DataHelpers.IsNonDefault(reader.Item(StringTable.LazyString25900).ToString)
                    DataHelpers.permission27 = DataHelpers.IsNonDefault(reader.Item(StringTable.LazyString25901).ToString)
                    DataHelpers.permission28 = DataHelpers.IsNonDefault(reader.Item(StringTable.LazyString25902).ToString)
                    DataHelpers.permission29 = DataHelpers.IsNonDefault(reader.Item(StringTable.LazyString25903).ToString)
                    DataHelpers.permission30 = DataHelpers.IsNonDefault(reader.Item(StringTable.LazyString25904).ToString)
                    DataHelpers.permission31 = DataHelpers.IsNonDefault(reader.Item(StringTable.LazyString25905).ToString)
                    DataHelpers.permission32 = DataHelpers.IsNonDefault(reader.Item(StringTable.LazyString25906).ToString)
                    DataHelpers.permission33 = DataHelpers.IsNonDefault(reader.Item(StringTable.LazyString25907).ToString)
                    DataHelpers.permission34 = DataHelpers.IsNonDefault(reader.Item(StringTable.LazyString25908).ToString)
                    DataHelpers.permission35 = DataHelpers.IsNonDefault(reader.Item(StringTable.LazyString25909).ToString)
                    DataHelpers.permission36 = DataHelpers.IsNonDefault(reader.Item(StringTable.LazyString25910).ToString)
                    DataHelpers.permission37 = DataHelpers.IsNonDefault(reader.Item(StringTable.LazyString25911).ToString)
                    DataHelpers.permission38 = DataHelpers.IsNonDefault(reader.Item(StringTable.LazyString25912).ToString)
                    DataHelpers.permission39 = DataHelpers.IsNonDefault(reader.Item(StringTable.LazyString25913).ToString)
                    DataHelpers.permission40 = DataHelpers.IsNonDefault(reader.Item(StringTable.LazyString25914).ToString)
                    DataHelpers.permission41 = DataHelpers.IsNonDefault(reader.Item(StringTable.LazyString25915).ToString)
                    DataHelpers.permission42 = DataHelpers.IsNonDefault(reader.Item(StringTable.LazyString25916).ToString)
                    DataHelpers.permission43 = DataHelpers.IsNonDefault(reader.Item(StringTable.LazyString25917).ToString)
                    DataHelpers.permission44 = DataHelpers.IsNonDefault(reader.Item(StringTable.LazyString25918).ToString)
                    DataHelpers.permission45 = DataHelpers.IsNonDefault(reader.Item(StringTable.LazyString25919).ToString)
                    DataHelpers.permission46 = DataHelpers.IsNonDefault(reader.Item(StringTable.LazyString25920).ToString)
                    DataHelpers.permission47 = DataHelpers.IsNonDefault(reader.Item(StringTable.LazyString25921).ToString)
                    DataHelpers.permission48 = DataHelpers.IsNonDefault(reader.Item(StringTable.LazyString25922).ToString)
                    DataHelpers.permission52 = DataHelpers.IsNonDefault(reader.Item(StringTable.LazyString25923).ToString)
                    DataHelpers.permission53 = DataHelpers.IsNonDefault(reader.Item(StringTable.LazyString25924).ToString)
                    DataHelpers.permission54 = DataHelpers.IsNonDefault(reader.Item(StringTable.LazyString25925).ToString)
                    DataHelpers.permission55 = DataHelpers.IsNonDefault(reader.Item(StringTable.LazyString25926).ToString)
                    DataHelpers.permission49 = DataHelpers.IsNonDefault(reader.Item(StringTable.LazyString25927).ToString)
                    DataHelpers.permission50 = DataHelpers.IsNonDefault(reader.Item(StringTable.LazyString25928).ToString)
                    DataHelpers.permission51 = DataHelpers.IsNonDefault(reader.Item(StringTable.LazyString25929).ToString)
                    DataHelpers.permission56 = DataHelpers.IsNonDefault(reader.Item(StringTable.LazyString25930).ToString)
                    DataHelpers.CurrentUserId = reader.Item(StringTable.LazyString25874)
                End If
            End If
            Dim conn As OleDbConnection = Nothing
            DataHelpers.CloseReader(lgnr, reader, conn)
            Exit Function
LoginFailed:
            ValidateCredentials = False
            If reader IsNot Nothing AndAlso Not reader.IsClosed Then reader.Close()
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Function
#End Region
#Region "Event"
        Private Sub ChooseInstallFolder(ByVal sender As Object, ByVal e As EventArgs)
            Dim dirmain As String = StringTable.EmptyText
            dirmain = DataHelpers.ArchiveRoot
            Dim markermain As String = DataHelpers.MarkerFolder
            Dim workmain As String = DataHelpers.WorkFolder

            Try
                Dim folderDialog As New FolderBrowserDialog
                If folderDialog.ShowDialog = DialogResult.OK Then
                    Dim fg As Boolean = False
                    If Not My.Computer.FileSystem.FileExists(folderDialog.SelectedPath & StringTable.StringAt27657) Then
                        If MsgBox(StringTable.StringAt27658, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then fg = True
                    Else
                        fg = True
                    End If
                    If fg = True Then
                        DataHelpers.ArchiveRoot = folderDialog.SelectedPath & StringTable.StringAt27659
                        If Not My.Computer.FileSystem.DirectoryExists(DataHelpers.ArchiveRoot) Then My.Computer.FileSystem.CreateDirectory(DataHelpers.ArchiveRoot)
                        If Not My.Computer.FileSystem.FileExists(DataHelpers.ArchiveRoot & StringTable.GetString23889) Then DataHelpers.CopyFile(DataHelpers.DataFolder & StringTable.GetString23889, DataHelpers.ArchiveRoot & StringTable.GetString23889, True, True)
                        If Not My.Computer.FileSystem.FileExists(DataHelpers.ArchiveRoot & StringTable.StringAt27660) Then DataHelpers.CopyFile(DataHelpers.DataFolder & StringTable.StringAt27660, DataHelpers.ArchiveRoot & StringTable.StringAt27660, True, True)
                        DataSyncModule.CreateExportFile(2)
                        Try
                            If DataHelpers.Accessor.Connection.State = ConnectionState.Open Then DataHelpers.Accessor.Connection.Close()
                        Catch
                        End Try

                        If My.Computer.FileSystem.FileExists(DataHelpers.ArchiveRoot & StringTable.GetString27309) Then
                            DataHelpers.Accessor.Open(StringTable.GetString1037() & DataHelpers.ArchiveRoot & StringTable.GetCachedText12787 & StatusFiles.TitleText)
                        Else
                            MsgBox(StringTable.StringAt27661, MsgBoxStyle.Information)
                            DataHelpers.ArchiveRoot = dirmain
                            DataHelpers.Accessor.Open(StringTable.GetString1037() & dirmain & StringTable.GetCachedText12787 & StatusFiles.TitleText)
                            Exit Sub
                        End If
                        DataHelpers.ExportDatabase(2)
                        DataHelpers.MarkerFolder = folderDialog.SelectedPath & StringTable.StringAt27662
                        If Not My.Computer.FileSystem.DirectoryExists(DataHelpers.MarkerFolder) Then My.Computer.FileSystem.CreateDirectory(DataHelpers.MarkerFolder)
                        DataHelpers.WorkFolder = folderDialog.SelectedPath & StringTable.StringAt27663
                        If Not My.Computer.FileSystem.DirectoryExists(DataHelpers.WorkFolder) Then My.Computer.FileSystem.CreateDirectory(DataHelpers.WorkFolder)
                        Me.PrepareDataFolder()
                        Me.DataPathLabel.Text = folderDialog.SelectedPath
                    End If


                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical)
                DataHelpers.ArchiveRoot = dirmain
                DataHelpers.MarkerFolder = markermain
                DataHelpers.WorkFolder = workmain
                If DataHelpers.Accessor.Connection.State = ConnectionState.Open Then DataHelpers.Accessor.Connection.Close()
                DataHelpers.Accessor.Open(StringTable.GetString1037() & dirmain & StringTable.GetCachedText12787 & StatusFiles.TitleText)
            End Try
        End Sub

        Private Sub OnOptionsClick(ByVal sender As Object, ByVal e As EventArgs)
            My.Forms.OptionsForm.ShowDialog()
            My.Forms.OptionsForm.BringToFront()
        End Sub
#End Region
#Region "Class Interaction"
#End Region
#Region "Property Class"
#End Region
    End Class
End Namespace
