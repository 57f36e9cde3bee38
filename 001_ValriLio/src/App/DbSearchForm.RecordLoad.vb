' Fills the alarm list box with one line per database row and shows any error in a message box. A
' separate handler shows or hides the timeout label and combo box together, following the startup
' checkbox.
Imports System.Data.OleDb
Imports Localization
Imports App.Forms

Namespace App
Partial Public Class DbSearchForm
    Inherits System.Windows.Forms.Form

#Region "Method"

    Private Sub LoadRecords()
        Dim Thecommand As OleDbCommand = Nothing
        Dim Thereader As OleDbDataReader = Nothing
        Try
            ' Clearing first stops a reload from adding duplicate entries.
            Me.ListBoxAlarm.Items.Clear()
            ' The command text is built from two string-table entries with BalanceTools.Choice31
            ' between them.
            Thecommand = New OleDbCommand(CStr(StringTable.StringEntry10853() & BalanceTools.Choice31 & StringTable.LazyString1934()), DataHelpers.ConnectionHolder2.connectionString)
            Thereader = Thecommand.ExecuteReader()
            While (Thereader.Read())
                Me.ListBoxAlarm.Items.Add(TextFormatter.AddSpace(Thereader(StringTable.Subject()).ToString(), 100, " "c) & Thereader(StringTable.Start()))
            End While
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
        Finally
            ' If the reader exists, DataHelpers.CloseConnection does the cleanup. Otherwise
            ' ExecuteReader failed or never ran, so only the command is disposed.
            If Thereader IsNot Nothing Then
                Dim Theconnection As OleDbConnection = Nothing
                DataHelpers.CloseConnection(Thecommand, Thereader, Theconnection)
            ElseIf Thecommand IsNot Nothing Then
                Thecommand.Dispose()
            End If
        End Try
    End Sub
#End Region

#Region "Event"

    Private Sub SyncPanelVisibility(sender As Object, e As EventArgs)
        ' Both controls read the same Checked value, so they always match.
        Me.LabelTimeout.Visible = Me.CheckBoxstartup.Checked
        Me.ComboBoxtimeout.Visible = Me.CheckBoxstartup.Checked
    End Sub

#End Region

End Class
End Namespace
