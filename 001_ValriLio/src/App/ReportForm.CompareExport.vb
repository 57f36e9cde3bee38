Imports System.Data.OleDb
Imports App.Forms
Imports Localization

Namespace App
Partial Public Class ReportForm
    Inherits Form

    Private Sub HandleExportClick(sender As Object, e As System.EventArgs)
        Dim compareCommand As OleDbCommand
        Dim compareReader As OleDbDataReader

        Dim sqlText As String = StringTable.GetDefaultString
        Dim sourceTable As String = StringTable.GetDefaultString
        ExportProgressBar.Step = 1
        ExportProgressBar.Visible = True
        HeaderLabel.Text = StringTable.GetString4803
        HeaderLabel.Visible = True

        Dim pass As Integer = 1
        Dim targetTable As String
        Do
            targetTable = StringTable.GetDefaultString
            sourceTable = StringTable.GetString4714 & IIf(pass = 2, StringTable.GetSuffixString, StringTable.GetDefaultString)
            If pass = 2 Then
                targetTable = StringTable.GetString4804
            Else
                targetTable = StringTable.GetFirstPassString
            End If
            HeaderLabel.Text = StringTable.GetString4805 & targetTable & StringTable.GetString4806
            HeaderLabel.Update()
            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4807 & targetTable & StringTable.GetText3657, False, True, StringTable.GetDefaultString)
            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4808 & targetTable & StringTable.GetText3657, False, True, StringTable.GetDefaultString)
            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4809 & sourceTable & StringTable.GetText3657, False, True, StringTable.GetDefaultString)
            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4810 & sourceTable & StringTable.GetText3657, False, True, StringTable.GetDefaultString)
            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4811 & targetTable & StringTable.GetString4812, False, True, StringTable.GetDefaultString)
            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4813 & sourceTable & StringTable.GetText3657, False, True, StringTable.GetDefaultString)
            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4814 & targetTable & StringTable.GetText3657, False, True, StringTable.GetDefaultString)

            ExportProgressBar.Maximum = DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4815 & sourceTable & StringTable.GetString1059, False)
            ExportProgressBar.Value = 0

            DbCommand = New OleDbCommand(StringTable.GetString4816 & sourceTable & StringTable.GetText3657, DataHelpers.ConnectionHolder2.connectionString)
            DbReader = DbCommand.ExecuteReader()
            Try
                Do While DbReader.Read()
                    Try
                        ExportProgressBar.Value += 1
                    Catch

                    End Try
                    Me.SaveRowsToLog(targetTable, 1, DbReader, StringTable.GetDefaultString)
                    compareCommand = New OleDbCommand(StringTable.GetString4817 & targetTable & StringTable.GetString4818 & DbReader(StringTable.GetStringSlot2616) & StringTable.GetString4819 &
                                               DbReader(StringTable.GetString4666) & StringTable.GetString4820 & Replace(CType(DbReader(StringTable.GetString4673), String), StringTable.CachedText1480, StringTable.GetString1125) &
                                               StringTable.GetString4821 & pass - 1, DataHelpers.ConnectionHolder2.connectionString)
                    compareReader = compareCommand.ExecuteReader()
                    Try
                        Do While compareReader.Read()
                            Dim changeField As String = StringTable.GetString1018
                            Dim valueChanged As Boolean = False
                            Dim textChanged As Boolean = False

                            If Val(myGTOOL.NumTool.GetRoundedVal(compareReader(StringTable.GetString3835), 2, myGTOOL.NumTool.RoundType.Round)) <> DbReader(StringTable.GetString4680) Then
                                valueChanged = True
                            ElseIf Val(myGTOOL.NumTool.GetRoundedVal(compareReader(StringTable.GetString4822), 2, myGTOOL.NumTool.RoundType.Round)) <> DbReader(StringTable.GetString3836) Then
                                valueChanged = True
                            ElseIf Val(myGTOOL.NumTool.GetRoundedVal(compareReader(StringTable.GetString4823), 2, myGTOOL.NumTool.RoundType.Round)) <> DbReader(StringTable.GetString3837) Then
                                valueChanged = True
                            ElseIf Val(myGTOOL.NumTool.GetRoundedVal(compareReader(StringTable.GetString4824), 2, myGTOOL.NumTool.RoundType.Round)) <> DbReader(StringTable.CachedText1283) Then
                                valueChanged = True
                            ElseIf Val(myGTOOL.NumTool.GetRoundedVal(compareReader(StringTable.GetString4825), 2, myGTOOL.NumTool.RoundType.Round)) <> DbReader(StringTable.GetString4681) Then
                                valueChanged = True
                            ElseIf Val(myGTOOL.NumTool.GetRoundedVal(compareReader(StringTable.GetString3828), 2, myGTOOL.NumTool.RoundType.Round)) <> DbReader(StringTable.GetString4678) Then
                                valueChanged = True
                            End If

                            If Not valueChanged And compareReader(StringTable.GetStringSlot2644).ToString.Trim <> DbReader(StringTable.GetStringSlot2644).ToString.Trim Then
                                textChanged = True
                                changeField = StringTable.GetStringSlot2644
                            End If

                            If valueChanged Then
                                changeField = StringTable.GetString4826
                            End If

                            sqlText = StringTable.GetString4827 & changeField & StringTable.GetText3712 & compareReader(StringTable.GetText3667)
                            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, sqlText, True, True, StringTable.GetDefaultString)

                            sqlText = StringTable.GetString4828 & changeField & StringTable.GetText3712 & DbReader(StringTable.GetText3667)
                            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, sqlText, True, True, StringTable.GetDefaultString)

                            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4829 & DbReader(StringTable.GetString4662).ToString & StringTable.GetText3712 & compareReader(StringTable.GetText3667), False, True, StringTable.GetDefaultString)

                            Dim periodMonth As Integer = compareReader(StringTable.GetStringSlot2312)
                            Try
                                If Not DateHelper.IsBlankDateValue(compareReader(StringTable.GetString3827)) Then
                                    periodMonth = DataHelpers.ParseCodeSegment(compareReader(StringTable.GetString3875), False)
                                End If
                            Catch

                            End Try
                            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4830 & PeriodHelpers.FormatPeriod(periodMonth, compareReader(StringTable.GetString4831)) & StringTable.GetText3712 & DbReader(StringTable.GetText3667), False, True, StringTable.GetDefaultString)
                            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4832 & DbReader(StringTable.GetText3667) & StringTable.GetText3782 & compareReader(StringTable.GetText3667), False, True, StringTable.GetDefaultString)
                            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4833 & compareReader(StringTable.GetText3667) & StringTable.GetText3782 & DbReader(StringTable.GetText3667), False, True, StringTable.GetDefaultString)

                            Try
                                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4834 & compareReader(StringTable.GetString3904) & StringTable.GetText3712 & DbReader(StringTable.GetText3667), False, True, StringTable.GetDefaultString)
                            Catch

                            End Try
                        Loop
                    Catch
                        Call DataHelpers.CloseReader(compareCommand, compareReader, Nothing)
                        Throw
                    End Try
                    Call DataHelpers.CloseReader(compareCommand, compareReader, Nothing)
                Loop
            Catch
                MsgBox(Err.Description)
                Call DataHelpers.CloseReader(DbCommand, DbReader, Nothing)
                ExportProgressBar.Visible = False
                Exit Sub
            End Try
            Call DataHelpers.CloseReader(DbCommand, DbReader, Nothing)
            pass += 1
        Loop While pass <= 2

        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4835, True, True, StringTable.GetDefaultString)
        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4836, True, True, StringTable.GetDefaultString)

        Dim kindText As String = StringTable.GetDefaultString
        For secondPass As Integer = 1 To 2
            For i As Integer = 1 To 2
                kindText = IIf(i = 2, StringTable.GetString4837, StringTable.GetString4838)
                sourceTable = StringTable.GetString4714 & kindText & StringTable.GetString4839 & IIf(secondPass = 2, StringTable.GetSuffixString, StringTable.GetDefaultString)

                HeaderLabel.Text = StringTable.GetString4805 & sourceTable & StringTable.GetString4806
                HeaderLabel.Update()

                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4809 & sourceTable & StringTable.GetText3657, False, True, StringTable.GetDefaultString)
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4811 & IIf(secondPass = 2, StringTable.GetString4840, StringTable.GetString4841) & StringTable.GetString4812, False, True, StringTable.GetDefaultString)

                ExportProgressBar.Maximum = DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4815 & sourceTable & StringTable.GetString1059, False)
                ExportProgressBar.Value = 0

                DbCommand = New OleDbCommand(StringTable.GetString4816 & sourceTable & StringTable.GetString1059, DataHelpers.ConnectionHolder2.connectionString)
                DbReader = DbCommand.ExecuteReader()
                Try
                    Do While DbReader.Read()
                        Try
                            ExportProgressBar.Value += 1
                        Catch

                        End Try

                        Me.SaveRowsToLog(IIf(secondPass = 2, StringTable.GetString4840, StringTable.GetString4841), 1, DbReader, UCase(kindText))

                        compareCommand = New OleDbCommand(StringTable.GetString4842 & DbReader(StringTable.GetStringSlot2616) & StringTable.GetString4843 &
                                               DbReader(StringTable.GetString4666).ToString & StringTable.GetString4844 &
                                               Replace(DbReader(StringTable.GetString4673).ToString, StringTable.CachedText1480, StringTable.GetString1125) &
                                               StringTable.GetString4821 & secondPass - 1 & StringTable.GetString4845 & UCase(kindText) & StringTable.GetString1059, DataHelpers.ConnectionHolder2.connectionString)
                        compareReader = compareCommand.ExecuteReader()

                        Try
                            Do While compareReader.Read()
                                Dim changeField As String = StringTable.GetString1018
                                Dim valueChanged As Boolean = False
                                Dim textChanged As Boolean = False

                                If Val(myGTOOL.NumTool.GetRoundedVal(compareReader(StringTable.GetString3835), 2, myGTOOL.NumTool.RoundType.Round)) <> DbReader(StringTable.GetString4680) Then
                                    valueChanged = True
                                ElseIf Val(myGTOOL.NumTool.GetRoundedVal(compareReader(StringTable.GetString3836), 2, myGTOOL.NumTool.RoundType.Round)) <> DbReader(StringTable.GetString3836) Then
                                    valueChanged = True
                                ElseIf Val(myGTOOL.NumTool.GetRoundedVal(compareReader(StringTable.GetString3837), 2, myGTOOL.NumTool.RoundType.Round)) <> DbReader(StringTable.GetString3837) Then
                                    valueChanged = True
                                ElseIf Val(myGTOOL.NumTool.GetRoundedVal(compareReader(StringTable.CachedText1283), 2, myGTOOL.NumTool.RoundType.Round)) <> DbReader(StringTable.CachedText1283) Then
                                    valueChanged = True
                                ElseIf Val(myGTOOL.NumTool.GetRoundedVal(compareReader(StringTable.GetString3838), 2, myGTOOL.NumTool.RoundType.Round)) <> DbReader(StringTable.GetString4681) Then
                                    valueChanged = True
                                ElseIf Val(myGTOOL.NumTool.GetRoundedVal(compareReader(StringTable.GetString3839), 2, myGTOOL.NumTool.RoundType.Round)) <> DbReader(StringTable.GetString4678) Then
                                    valueChanged = True
                                End If

                                If compareReader(StringTable.GetStringSlot2417).ToString.Trim <> DbReader(StringTable.GetStringSlot2644).ToString.Trim Then
                                    textChanged = True
                                    changeField = StringTable.GetStringSlot2644
                                End If

                                If valueChanged Then
                                    changeField = StringTable.GetString4826
                                End If

                                sqlText = StringTable.GetString4846 & changeField & StringTable.GetText3712 & compareReader(StringTable.GetText3667)
                                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, sqlText, True, True, StringTable.GetDefaultString)

                                sqlText = StringTable.GetString4828 & changeField & StringTable.GetText3712 & DbReader(StringTable.GetText3667)
                                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, sqlText, True, True, StringTable.GetDefaultString)

                                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4847 & DbReader(StringTable.GetString4662).ToString & StringTable.GetText3712 & compareReader(StringTable.GetText3667), False, True, StringTable.GetDefaultString)

                                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4830 & PeriodHelpers.FormatPeriod(compareReader(StringTable.GetStringSlot2312), compareReader(StringTable.GetString4831)) & StringTable.GetText3712 & DbReader(StringTable.GetText3667), False, True, StringTable.GetDefaultString)
                                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4848 & DbReader(StringTable.GetText3667) & StringTable.GetText3782 & compareReader(StringTable.GetText3667), False, True, StringTable.GetDefaultString)
                                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4833 & compareReader(StringTable.GetText3667) & StringTable.GetText3782 & DbReader(StringTable.GetText3667), False, True, StringTable.GetDefaultString)

                            Loop
                        Catch

                        End Try
                        Call DataHelpers.CloseReader(compareCommand, compareReader, Nothing)
                    Loop
                Catch
                    MsgBox(Err.Description)
                    Call DataHelpers.CloseReader(DbCommand, DbReader, Nothing)
                    ExportProgressBar.Visible = False
                    Exit Sub
                End Try
                Call DataHelpers.CloseReader(DbCommand, DbReader, Nothing)

            Next
        Next

        Me.FillReportGrid(SelectedPeriod, StringTable.GetText3667)
        HeaderLabel.Visible = False
        ExportProgressBar.Visible = False

        MsgBox(StringTable.GetString4849, MsgBoxStyle.Information)
    End Sub
End Class
End Namespace
