Imports App.Forms
Imports Localization

Namespace Reports
Partial Public Class ReportForm
    Inherits System.Windows.Forms.Form

    Private Sub ImportRecords()
        Try
            Dim command As OleDb.OleDbCommand = Nothing
            Me.StatusLabel.Text = StringTable.GetString14467()
            Me.StatusLabel.Refresh()
            Me.ProgressIndicator.Value = 0
            Me.ProgressIndicator.Step = 1
            Me.ProgressIndicator.Maximum = CInt(Val(DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14172(), False)))

            command = New OleDb.OleDbCommand(StringTable.ResourceString14173(), DataHelpers.ConnectionHolder2.connectionString)
            Dim reader As OleDb.OleDbDataReader = command.ExecuteReader
            While reader.Read
                Try
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString14468() & Math.Round(reader(StringTable.ResourceString14267()), 2) & StringTable.GetString14469() & Math.Round(reader(StringTable.GetString14470()), 2) & StringTable.GetString14471() & Math.Round(reader(StringTable.GetString14472()), 2) & StringTable.GetString14473() & Math.Round(reader(StringTable.GetString14474()), 2) & StringTable.GetString1046() & reader(StringTable.KeyColumnName()), True, True, StringTable.DefaultTag())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString14475() & Math.Round(reader(StringTable.ResourceString14267()) + reader(StringTable.GetString14470()) - reader(StringTable.GetString14472()), 2) & StringTable.GetString1121() & reader(StringTable.KeyColumnName()), True, True, StringTable.DefaultTag())
                    Me.ProgressIndicator.Value += 1
                    Me.CountLabel.Text = Me.ProgressIndicator.Value & StringTable.GetString1125() & Me.ProgressIndicator.Maximum
                    Me.ProgressIndicator.Update()
                    Me.CountLabel.Update()
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            End While
            DataHelpers.CloseReader(command, reader, Nothing)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Public Sub ProcessRecords()
        Dim maykh, maykhto As String
        Dim khovitua, khoviduc As Integer
        Try
            Dim command As OleDb.OleDbCommand = Nothing
            command = New OleDb.OleDbCommand(StringTable.GetString14476(), DataHelpers.ConnectionHolder2.connectionString)
            Dim reader As OleDb.OleDbDataReader = command.ExecuteReader
            While reader.Read
                Try
                    maykh = DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString14477() & reader(StringTable.GetString14478()), True)
                    maykhto = DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString14477() & reader(StringTable.LazyString2286()), True)
                    khovitua = DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString14479() & reader(StringTable.GetString14478()), True)
                    khoviduc = DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString14479() & reader(StringTable.LazyString2286()), True)

                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString14480() & Replace(maykh, "'", "''") & StringTable.GetString14481() & Replace(maykhto, "'", "''") & StringTable.GetString14482() & khovitua & StringTable.GetString14483() & khoviduc & StringTable.GetString1046() & reader(StringTable.KeyColumnName()), False, True, StringTable.DefaultTag())
                Catch ex As Exception

                End Try

                Me.SummarizeGroup(reader(StringTable.KeyColumnName()))
            End While
            reader.Close()
            command.Dispose()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
        Try
            DataHelpers.ConnectionHolder2.Command = New OleDb.OleDbCommand(StringTable.GetString14484(), DataHelpers.ConnectionHolder2.connectionString)
            DataHelpers.ConnectionHolder2.Reader = DataHelpers.ConnectionHolder2.Command.ExecuteReader
            While DataHelpers.ConnectionHolder2.Reader.Read
                maykh = DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString14477() & DataHelpers.ConnectionHolder2.Reader(StringTable.GetString14478()), True)
                maykhto = DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString14477() & DataHelpers.ConnectionHolder2.Reader(StringTable.LazyString2286()), True)
                khovitua = DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString14479() & DataHelpers.ConnectionHolder2.Reader(StringTable.GetString14478()), True)
                khoviduc = DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString14479() & DataHelpers.ConnectionHolder2.Reader(StringTable.LazyString2286()), True)
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString14485() & Replace(maykh, "'", "''") & StringTable.GetString14481() & Replace(maykhto, "'", "''") & StringTable.GetString14482() & khovitua & StringTable.GetString14483() & khoviduc & StringTable.GetString1046() & DataHelpers.ConnectionHolder2.Reader(StringTable.KeyColumnName()), False, True, StringTable.DefaultTag())
            End While

            DataHelpers.CloseReader(DataHelpers.ConnectionHolder2.Command, DataHelpers.ConnectionHolder2.Reader, Nothing)
        Catch ex As Exception
            If DataHelpers.ConnectionHolder2.Reader IsNot Nothing Then DataHelpers.CloseReader(DataHelpers.ConnectionHolder2.Command, DataHelpers.ConnectionHolder2.Reader, Nothing)
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub OnCheckChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.LedgerOptionsPanel.Visible = Me.FifthModeRadio.Checked Or Me.FourthModeRadio.Checked
    End Sub
End Class
End Namespace
