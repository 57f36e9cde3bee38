Imports System.IO
Imports Microsoft.VisualBasic.CompilerServices
Imports myGTOOL
Imports Localization
Imports App.Forms

Namespace App
Partial Public Class ReportForm
    Inherits System.Windows.Forms.Form

    Private Sub SaveVisibleRows(Optional applyCheck As Boolean = False) '전체선택
        Try
            If IsNothing(ResultsGrid.Columns(StringTable.GetString4705)) = False Then
                For rowIndex = 0 To ResultsGrid.Rows.Count - 1
                    If ResultsGrid.Rows(rowIndex).Visible = True Then
                        If applyCheck Then ResultsGrid.Item(StringTable.GetString4705, rowIndex).Value = GetCheckBox01.Checked
                        MDBTool.DBQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4936 & IIf(ResultsGrid.Item(StringTable.GetString4705, rowIndex).Value, 1, 0) & StringTable.GetText3782 & ResultsGrid.Item(StringTable.GetText3667, rowIndex).Value, True)
                    Else
                        If applyCheck Then
                            ResultsGrid.Item(StringTable.GetString4705, rowIndex).Value = False
                            MDBTool.DBQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4937 & ResultsGrid.Item(StringTable.GetText3667, rowIndex).Value, True)
                        End If
                    End If
                Next
            End If
        Catch
            MsgBox(Err.Description)
        End Try
        ResultsGrid.Focus()
    End Sub

    Private Function LoadRecords(surveyNumber As String) As Object '서베이번호로 조회 
        Try
            If surveyNumber <> ExportLock Then
                Dim recordId As Integer = 0
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4733 & surveyNumber & StringTable.GetString1059, False, True, StringTable.GetEmptyText)
                Dim counts(4) As Integer
                Dim command As OleDb.OleDbCommand = New OleDb.OleDbCommand(StringTable.GetString4938 & ExportLock & StringTable.GetString4619, DataHelpers.ConnectionHolder2.connectionString)
                Dim reader As OleDb.OleDbDataReader = command.ExecuteReader
                Try
                While reader.Read
                    counts(1) = DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4939 & IIf(surveyNumber = ProgressLock, StringTable.GetEmptyText, StringTable.GetString4940) & StringTable.GetString4941 & reader(StringTable.GetString4942).ToString.Replace("'", "''") & StringTable.GetString1059, True)
                    counts(2) = DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4939 & IIf(surveyNumber = ProgressLock, StringTable.GetEmptyText, StringTable.GetString4940) & StringTable.GetString4943 & reader(StringTable.GetString4942).ToString.Replace("'", "''") & StringTable.GetString1059, True)
                    counts(3) = DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4939 & IIf(surveyNumber = ProgressLock, StringTable.GetEmptyText, StringTable.GetString4940) & StringTable.GetString4944 & reader(StringTable.GetString4942).ToString.Replace("'", "''") & StringTable.GetString1059, True)
                    counts(4) = DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4939 & IIf(surveyNumber = ProgressLock, StringTable.GetEmptyText, StringTable.GetString4940) & StringTable.GetString4945 & reader(StringTable.GetString4942).ToString.Replace("'", "''") & StringTable.GetString1059, True)
                    recordId = DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4737, -1)
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4946 & recordId & StringTable.GetString1076 & reader(StringTable.GetString4947) & StringTable.GetString1160 & surveyNumber & StringTable.LazyString2228 & reader(StringTable.GetString4942).ToString.Replace("'", "''") & StringTable.LazyString2228 & reader(StringTable.GetString4620).ToString.Replace("'", "''") & StringTable.LazyString2228 & reader(StringTable.GetString4630).ToString.Replace("'", "''") & StringTable.GetString1129, False, True, StringTable.GetEmptyText)
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4798 & counts(1) & StringTable.GetString4799 & counts(2) & StringTable.GetString4800 & counts(3) & StringTable.GetString4948 & counts(4) & StringTable.GetText3782 & recordId, False, True, StringTable.GetEmptyText)
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4802 & (counts(1) + counts(2) + counts(3) + counts(4)) & StringTable.GetText3782 & recordId, False, True, StringTable.GetEmptyText)
                End While
                Finally
                Dim connection As OleDb.OleDbConnection = Nothing
                DataHelpers.CloseReader(command, reader, connection)
                End Try
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
        Return True
    End Function


    Private Sub HighlightMismatchedRows()
        Try
            For rowIndex As Integer = 0 To ResultsGrid.RowCount - 1
                If ResultsGrid.Item(StringTable.GetString4655, rowIndex).Value <> ResultsGrid.Item(StringTable.GetString4654, rowIndex).Value Then
                    ResultsGrid.Rows(rowIndex).DefaultCellStyle.BackColor = Color.Ivory
                End If
            Next
        Catch
        End Try
    End Sub

    Private Sub ShowEditPanel(sender As Object, e As EventArgs)
        MainPanel.Enabled = False
        GetPanel02.Visible = True
        GetPanel02.BringToFront()
        GetButton09.Focus()
    End Sub

    Private Sub RunExternalTool(sender As Object, e As EventArgs)
        Try
            SaveVisibleRows()
            ReportWriter.AlternateLabels = False
            Dim reportPath = ReportWriter.WriteReport
            If reportPath Is Nothing Then Exit Sub
            Shell(StringTable.GetString4949 & reportPath, AppWinStyle.NormalFocus)
            DataHelpers.WaitTime = 1000
            Forms2.MainForm.PreviewForm.ItemCode = 301
            Forms2.MainForm.PreviewForm.ItemCount = 20
            Forms2.MainForm.PreviewForm.ParentCode = 61
            Forms2.MainForm.PreviewForm.Show()
            Forms2.MainForm.PreviewForm.BringToFront()
        Catch
        End Try


    End Sub

    Private Sub ConfirmReset(sender As Object, e As EventArgs)
        If MsgBox(StringTable.GetString4950, vbQuestion + vbYesNo) = vbYes Then
            If MsgBox(StringTable.GetString4951, vbQuestion + vbYesNo) = vbYes Then
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4952, False, True, StringTable.GetEmptyText)
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4953, False, True, StringTable.GetEmptyText)
                OnRefreshClick(sender, e)
                UpdateSummaryLabels()
                MsgBox(StringTable.GetString4954)
            End If
        End If
    End Sub

    Private Sub BeginEdit(sender As Object, e As EventArgs)
        IsExporting = True
        txtSummary.Text = StringTable.GetString4955
        LoadPanel.Visible = True
        LoadPanel.BringToFront()
        GetPanel03.Visible = False
        MainPanel.Enabled = False
        dtpExcel.Focus()
    End Sub

    Private Function ImportFile(fileName As String) As Integer
        Dim importedCount As Integer = 0
        Try
            If fileName.Trim <> StringTable.GetEmptyText Then
                Dim lines As String() = System.IO.File.ReadAllLines(fileName)
                Dim matchedId As Integer = 0
                ProgressBar1.Maximum = lines.Length - 8
                ProgressBar1.Value = 0
                ProgressBar1.Step = 1
                ProgressBar1.Visible = True
                For lineIndex = 8 To lines.Length - 1
                    Dim fields As New ArrayList
                    Try
                        Dim separatorPos As Integer = 0
                        Dim remaining As String = lines(lineIndex)
                        Do
                            Try
                                If remaining.IndexOf(StringTable.LazyString1976) > -1 Then
                                    Dim cleaned As String = StringTable.GetEmptyText
                                    Dim inQuotes As Boolean = False
                                    For charIndex = 0 To remaining.Length - 1
                                        If inQuotes = False And remaining(charIndex) = StringTable.LazyString1976 Then
                                            inQuotes = True
                                        ElseIf inQuotes = True And remaining(charIndex) = StringTable.LazyString1976 Then
                                            inQuotes = False
                                        Else
                                            If remaining(charIndex) = StringTable.GetString1076 And inQuotes = True Then

                                            Else
                                                cleaned += remaining(charIndex)
                                            End If
                                        End If
                                    Next
                                    remaining = cleaned

                                End If
                            Catch

                            End Try

                            separatorPos = remaining.IndexOf(StringTable.GetString1076, 0)

                            If separatorPos = -1 Or remaining.Trim = StringTable.GetEmptyText Then
                                fields.Add(remaining.Replace(StringTable.GetString1059, StringTable.GetEmptyText))
                                Exit Do
                            Else
                                fields.Add(Mid(remaining, 1, separatorPos).Replace(StringTable.GetString1059, StringTable.GetEmptyText))
                                remaining = Mid(remaining, separatorPos + 2)
                            End If

                        Loop
                    Catch
                    End Try
                    If fields.Count >= 19 Then
                        ProgressBar1.Value += 1
                        If fields(1) <> StringTable.GetEmptyText And fields(6) <> StringTable.GetEmptyText And fields(7) <> StringTable.GetEmptyText Then '모바일번호 , 생년월일 ,이름 있을
                            If fields.Count > 20 AndAlso fields(20) = ExportLock Then
                                Dim queryPrefix As String = StringTable.GetString4956
                                Dim callArgs As Object() = {fields(1)}
                                Dim copyBack As Boolean() = {True}
                                Dim firstField As Object = NewLateBinding.LateGet(Nothing, GetType(Microsoft.VisualBasic.Strings), StringTable.GetString4957, callArgs, Nothing, Nothing, copyBack)
                                If copyBack(0) Then fields(1) = callArgs(0)
                                matchedId = DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, queryPrefix & firstField & StringTable.GetString4958 & ExportLock & StringTable.GetString4959 & fields(6) & StringTable.GetString4960 & fields(7) & StringTable.GetString1059, False)
                                If matchedId > 0 Then
                                    If Len(fields(19)) > 0 Then
                                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4762 & Mid(fields(19), 1, 1) & StringTable.GetText3712 & matchedId, False, True, StringTable.GetEmptyText)
                                    Else
                                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4961 & matchedId, False, True, StringTable.GetEmptyText)
                                    End If
                                    importedCount += 1
                                End If
                            End If
                        End If
                    End If
                Next
                MsgBox(StringTable.GetString1059 & importedCount & StringTable.GetString4962)

            End If
        Catch
            MsgBox(Err.Description)
        End Try
        ProgressBar1.Visible = False
        Return importedCount
    End Function
    Private Sub OpenExternalEditor(sender As Object, e As EventArgs)
        Try
            SaveVisibleRows()
            ReportWriter.AlternateLabels = True
            Dim reportPath = ReportWriter.WriteReport
            If reportPath Is Nothing Then Exit Sub
            Shell(StringTable.GetString4949 & reportPath, AppWinStyle.NormalFocus)
        Catch
        End Try
    End Sub

    Private Sub UpdateSummary(sender As Object, e As EventArgs)
        '모드선택
        If rModeCheck.Checked = True Or rModeCharge.Checked = True Or rModeDoAeng.Checked = True Or rModeFin.Checked = True Then
            FillReportGrid(SelectedPeriod, StringTable.GetText3667)
        Else
            Dim statusCounts(4) As Double
            Dim statusColumn As String
            statusColumn = IIf(GetRadioButton01.Checked = True, StringTable.GetString4654, StringTable.GetString4655)
            For rowIndex = 0 To ResultsGrid.RowCount - 1
                If ResultsGrid.Item(statusColumn, rowIndex).Value = StringTable.CachedText1436 Then statusCounts(1) += 1
                If ResultsGrid.Item(statusColumn, rowIndex).Value = StringTable.CachedText1438 Then statusCounts(2) += 1
                If ResultsGrid.Item(statusColumn, rowIndex).Value = StringTable.CachedText1210 Then statusCounts(3) += 1
                If ResultsGrid.Item(statusColumn, rowIndex).Value = StringTable.GetString1102 Then statusCounts(4) += 1
            Next
            rModeCharge.Text = StringTable.GetString4710 & statusCounts(1) & StringTable.GetCountSuffix
            rModeDoAeng.Text = StringTable.GetString4711 & statusCounts(2) & StringTable.GetCountSuffix
            rModeFin.Text = StringTable.GetString4712 & statusCounts(3) & StringTable.GetCountSuffix
            rModeCheck.Text = StringTable.GetString4713 & statusCounts(4) & StringTable.GetCountSuffix
        End If
    End Sub

    Private Sub ApplyChanges(sender As Object, e As EventArgs)


        Dim appliedCount As Integer = 0
        If MsgBox(StringTable.GetString4963, vbQuestion + vbYesNo + vbDefaultButton2) = vbYes Then
            If MsgBox(StringTable.GetString4964, vbQuestion + vbYesNo + vbDefaultButton2) = vbYes Then
                Try
                    For rowIndex = 0 To ResultsGrid.Rows.Count - 1
                        Try
                            If ResultsGrid.Item(StringTable.GetString4705, rowIndex).Value Then
                                MDBTool.DBQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4762 & ResultsGrid.Item(StringTable.GetString4655, rowIndex).Value & StringTable.GetText3712 & ResultsGrid.Item(StringTable.GetText3667, rowIndex).Value, False)
                                ResultsGrid.Item(StringTable.GetString4654, rowIndex).Value = ResultsGrid.Item(StringTable.GetString4655, rowIndex).Value
                                appliedCount += 1
                            End If
                        Catch
                            MsgBox(Err.Description)
                        End Try
                    Next
                Catch

                End Try
                UpdateSummary(sender, e)
            Else
                Exit Sub
            End If
        Else
            Exit Sub
        End If

        If appliedCount > 0 Then
            MsgBox(StringTable.GetString4965 & appliedCount & StringTable.GetString4966, vbInformation)
        Else
            If _currentRowIndex >= 0 Then
                ResultsGrid.Item(StringTable.GetString4654, _currentRowIndex).Value = ResultsGrid.Item(StringTable.GetString4655, _currentRowIndex).Value
                MDBTool.DBQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString4762 & ResultsGrid.Item(StringTable.GetString4654, _currentRowIndex).Value & StringTable.GetText3712 & ResultsGrid.Item(StringTable.GetString3946, _currentRowIndex).Value, False)
            Else
                MsgBox(StringTable.GetString4967, vbExclamation)
            End If
        End If



    End Sub

End Class
End Namespace
