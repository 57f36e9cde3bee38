Imports App.Forms
Imports Localization
Imports myGTOOL
Imports System.Data.OleDb

Namespace App
Partial Public Class ReportForm2
    Inherits Form

    Public Function LoadGroupedRows(ByVal sourceText As String, ByVal secondText As String, ByVal conditionText As String) As ArrayList
        Dim isFound As Boolean = False
        Dim firstCounter As Integer = 0
        Dim secondCounter As Integer = 0
        Dim separatorText As String = StringTable.GetString1155()
        Dim spareList As New ArrayList
        Dim command As OleDbCommand = Nothing
        Dim reader As OleDbDataReader = Nothing
        Dim groups As New ArrayList
        Dim rowCounter As Integer
        For groupIndex As Integer = 0 To 16
            Dim row(_currentStep) As Object
            Select Case groupIndex
                Case 0
                    row(12) = StringTable.DecodedText3146()
                Case 1
                    row(12) = StringTable.DecodedText3147()
                Case 2
                    row(12) = StringTable.DecodedText3148()
                Case 3
                    row(12) = StringTable.DecodedText3149()
                Case 4
                    row(12) = StringTable.DecodedText3150()
                Case 5
                    row(12) = StringTable.DecodedText3151()
                Case 6
                    row(12) = StringTable.DecodedText3152()
                Case 7
                    row(12) = StringTable.DecodedText3153()
                Case 8
                    row(12) = StringTable.DecodedText3154()
                Case 9
                    row(12) = StringTable.DecodedText3155()
                Case 10
                    row(12) = StringTable.DecodedText3156()
                Case 11
                    row(12) = StringTable.DecodedText3157()
                Case 12
                    row(12) = StringTable.DecodedText3158()
                Case 13
                    row(12) = StringTable.DecodedText3159()
                Case 14
                    row(12) = StringTable.DecodedText3160()
                Case 15
                    row(12) = StringTable.DecodedText3161()
                Case 16
                    row(12) = StringTable.DefaultText()
            End Select
            row(13) = 0
            row(1) = 0
            row(2) = 0
            row(3) = 0
            row(4) = 0
            row(5) = 0
            row(6) = 0
            row(7) = 0
            groups.Add(row)
        Next
        Me.ProgressBar1.Visible = True
        Me.ProgressBar1.Step = 1
        Me.ProgressBar1.Maximum = CInt(DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.CountQueryText() & sourceText & StringTable.GetString1155() & conditionText, True))
        Me.ProgressBar1.BringToFront()
        Me.ProgressBar1.Value = 0
        rowCounter = 0
        Try
            command = New OleDbCommand(StringTable.SelectQueryText() & sourceText & conditionText & StringTable.QuerySuffixText(), DataHelpers.ConnectionHolder2.connectionString)
            reader = command.ExecuteReader
            Dim spareIndex As Integer = 0
            Dim index As Integer = 0
            While reader.Read
                ProgressBar1.PerformStep()
                ProgressBar1.Update()
                Dim groupName As String = reader(StringTable.GetString3848()).ToString
                Select Case groupName
                    Case StringTable.DecodedText3146()
                        index = 0
                        groups(index)(13) += 1
                    Case StringTable.DecodedText3147()
                        index = 1
                        groups(index)(13) += 1
                    Case StringTable.DecodedText3148()
                        index = 2
                        groups(index)(13) += 1
                    Case StringTable.DecodedText3149()
                        index = 3
                        groups(index)(13) += 1
                    Case StringTable.DecodedText3150()
                        index = 4
                        groups(index)(13) += 1
                    Case StringTable.DecodedText3151()
                        index = 5
                        groups(index)(13) += 1
                    Case StringTable.DecodedText3152()
                        index = 6
                        groups(index)(13) += 1
                    Case StringTable.DecodedText3153()
                        index = 7
                        groups(index)(13) += 1
                    Case StringTable.DecodedText3154()
                        index = 8
                        groups(index)(13) += 1
                    Case StringTable.DecodedText3155()
                        index = 9
                        groups(index)(13) += 1
                    Case StringTable.DecodedText3156()
                        index = 10
                        groups(index)(13) += 1
                    Case StringTable.DecodedText3157()
                        index = 11
                        groups(index)(13) += 1
                    Case StringTable.DecodedText3158()
                        index = 12
                        groups(index)(13) += 1
                    Case StringTable.DecodedText3159()
                        index = 13
                        groups(index)(13) += 1
                    Case StringTable.DecodedText3160()
                        index = 14
                        groups(index)(13) += 1
                    Case StringTable.DecodedText3161()
                        index = 15
                        groups(index)(13) += 1
                    Case Else
                        index = 16
                        groups(index)(13) += 1
                End Select
                groups(index)(1) += Val(reader(StringTable.CachedString5447()).ToString)
                groups(index)(12) = reader(StringTable.GetString3848()).ToString()
                groups(index)(2) += Val(NumTool.GetRoundedVal(reader(StringTable.GetString3828()), 2, NumTool.RoundType.Normal))
                groups(index)(3) += Val(NumTool.GetRoundedVal(reader(StringTable.GetString3835()), 2, NumTool.RoundType.Normal))
                groups(index)(4) += Val(NumTool.GetRoundedVal(reader(StringTable.GetString4822()), 2, NumTool.RoundType.Normal))
                groups(index)(5) += Val(NumTool.GetRoundedVal(reader(StringTable.GetString4823()), 2, NumTool.RoundType.Normal))
                groups(index)(6) += Val(NumTool.GetRoundedVal(reader(StringTable.GetString4824()), 2, NumTool.RoundType.Normal))
                groups(index)(7) += Val(NumTool.GetRoundedVal(reader(StringTable.GetString4825()), 2, NumTool.RoundType.Normal))
            End While
        Catch
            MsgBox(Err.Description)
        Finally
            DataHelpers.CloseObjects(command, reader, Nothing)
        End Try
        Me.ProgressBar1.Value = 0
        Me.ProgressBar1.Visible = False
        Return groups
    End Function

    Private Sub HandleFilterClick(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Activated
        Try
            If Me.ToolStripComboBox2.SelectedIndex > 0 Then
                AckNumber = StringTable.FilterPrefixText() & Me.ToolStripComboBox2.Text & StringTable.GetString1059()
            Else
                AckNumber = StringTable.DefaultText()
            End If

            RefreshReport()
        Catch
        End Try
    End Sub

End Class
End Namespace
