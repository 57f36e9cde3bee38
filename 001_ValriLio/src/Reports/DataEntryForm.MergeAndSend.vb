Imports Newtonsoft.Json
Imports System.Drawing.Drawing2D
Imports App.Forms
Imports Localization

Namespace Reports
Partial Public Class DataEntryForm
    Inherits Form

    Private Sub HandleKeyDown2(ByVal sender As Object, ByVal e As KeyEventArgs)
        DataHelpers.HandleNavigationKey(sender, e.KeyCode)
    End Sub

    Private Sub SendAndOpenSelected(ByVal sender As Object, ByVal e As EventArgs)
        Dim sqlText As String = StringTable.DefaultText

        Dim anyChecked As Boolean = False
        Dim checkedFlag As Integer = 0
        Dim recordId As Integer = 0

        Dim recordStatus As String = StringTable.DefaultText

        Try

            If RecordsGrid.RowCount > 0 Then

                Try
                    Try
                        DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268 & PathText & StringTable.GetText15754, True, True, StringTable.DefaultText)
                        For rowIndex As Integer = 0 To RecordsGrid.RowCount - 1
                            recordId = RecordsGrid.Item(StringTable.GetText3667, rowIndex).Value
                            recordStatus = RecordsGrid.Item(StringTable.GetCachedString2873, rowIndex).Value

                            If Not IsNothing(RecordsGrid.Item(StringTable.StringEntry10894, rowIndex).Value) Then
                                checkedFlag = IIf(RecordsGrid.Item(StringTable.StringEntry10894, rowIndex).Value = True, 1, 0)
                                If recordId > 0 And checkedFlag = 1 Then
                                    If recordStatus.ToString.ToUpper = StringTable.GetString866.ToUpper Then
                                        If MsgBox(StringTable.Text16055 & RecordsGrid.Item(StringTable.CaptionColumn, rowIndex).Value & StringTable.Text16056 & RecordsGrid.Item(StringTable.GetText15711, rowIndex).Value & StringTable.GetString5740, vbYesNo) = vbYes Then
                                            DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268 & PathText & StringTable.Text16057 & recordId, True, True, StringTable.DefaultText)
                                        Else
                                            Continue For
                                        End If
                                    End If
                                    anyChecked = True
                                    DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268 & PathText & StringTable.GetText15755 & checkedFlag & StringTable.GetText3782 & recordId, True, True, StringTable.DefaultText)
                                End If
                            End If
                        Next
                    Catch

                    End Try
                    If anyChecked = False Then
                        recordId = RecordsGrid.CurrentRow.Cells(StringTable.GetText3667).Value
                        checkedFlag = 1
                        If recordId > 0 And checkedFlag = 1 Then
                            If RecordsGrid.CurrentRow.Cells(StringTable.StringAt7247).Value.ToString.ToUpper = StringTable.GetString866.ToUpper Then
                                If MsgBox(StringTable.Text16055 & RecordsGrid.CurrentRow.Cells(StringTable.CaptionColumn).Value & StringTable.Text16056 & RecordsGrid.CurrentRow.Cells(StringTable.GetText15711).Value & StringTable.GetString5740, vbYesNo) = vbYes Then
                                    DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268 & PathText & StringTable.Text16057 & recordId, True, True, StringTable.DefaultText)
                                Else
                                    Exit Sub
                                End If
                            End If
                            anyChecked = True
                            DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268 & PathText & StringTable.GetText15755 & checkedFlag & StringTable.GetText3782 & recordId, True, True, StringTable.DefaultText)
                        End If
                    End If
                    ReportExporter.FilterEnabled = anyChecked
                Catch
                End Try
                Dim outputPath As String = StringTable.DefaultText
                Dim rows As ArrayList = Nothing
                rows = ReportExporter.LoadDetailRows(-1, anyChecked, False, ReportKindComboBox.SelectedIndex)
                outputPath = ReportExporter.ExportRecords(rows)
                If My.Computer.FileSystem.FileExists(outputPath) Then
                    Me.Enabled = False
                    DataHelpers.ActiveFormCode = 1000
                    My.Forms.FileViewerForm.ReturnFormCode = 1002
                    My.Forms.FileViewerForm.FilePath = outputPath
                    My.Forms.FileViewerForm.OpenOnLoad = True
                    My.Forms.FileViewerForm.DocumentKind = 51
                    My.Forms.FileViewerForm.Show()
                    My.Forms.FileViewerForm.BringToFront()
                Else
                    MsgBox(StringTable.GetCachedString2823, vbInformation)
                End If
            End If
        Catch
        End Try
    End Sub

    Private Sub SendAndOpenChecked(ByVal sender As Object, ByVal e As EventArgs)
        Dim sqlText As String = StringTable.DefaultText
        Dim anyChecked As Boolean = False
        Dim checkedFlag As Integer = 0
        Dim recordId As Integer = 0

        Try
            If RecordsGrid.RowCount > 0 Then
                Try
                    Try
                        DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268 & PathText & StringTable.GetText15754, True, True, StringTable.DefaultText)
                        For rowIndex As Integer = 0 To RecordsGrid.RowCount - 1
                            recordId = RecordsGrid.Item(StringTable.GetText3667, rowIndex).Value

                            If Not IsNothing(RecordsGrid.Item(StringTable.StringEntry10894, rowIndex).Value) Then
                                checkedFlag = IIf(RecordsGrid.Item(StringTable.StringEntry10894, rowIndex).Value = True, 1, 0)
                                If recordId > 0 And checkedFlag = 1 Then
                                    anyChecked = True
                                    DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268 & PathText & StringTable.GetText15755 & checkedFlag & StringTable.GetText3782 & recordId, True, True, StringTable.DefaultText)
                                End If
                            End If
                        Next
                    Catch
                    End Try
                    If anyChecked = False Then
                        recordId = RecordsGrid.CurrentRow.Cells(StringTable.GetText3667).Value
                        checkedFlag = 1
                        If recordId > 0 And checkedFlag = 1 Then
                            anyChecked = True
                            DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268 & PathText & StringTable.GetText15755 & checkedFlag & StringTable.GetText3782 & recordId, True, True, StringTable.DefaultText)
                        End If
                    End If
                    ReportExporter.FilterEnabled = anyChecked
                Catch
                End Try

                Dim outputPath As String = StringTable.DefaultText
                Dim rows As ArrayList = ReportExporter.LoadDetailRows(-1, anyChecked)
                outputPath = ReportExporter.ExportTreeToFile(rows)
                If My.Computer.FileSystem.FileExists(outputPath) Then
                    Me.Enabled = False
                    DataHelpers.ActiveFormCode = 1000
                    My.Forms.FileViewerForm.ReturnFormCode = 1002
                    My.Forms.FileViewerForm.FilePath = outputPath
                    My.Forms.FileViewerForm.OpenOnLoad = True
                    My.Forms.FileViewerForm.DocumentKind = 53
                    My.Forms.FileViewerForm.Show()
                    My.Forms.FileViewerForm.BringToFront()
                Else
                    MsgBox(StringTable.GetCachedString2823, vbInformation)
                End If
            End If
        Catch
        End Try
    End Sub

    Private Sub RemoveRecord(ByVal sender As Object, ByVal e As EventArgs)
        Dim recordId As Integer = 0
        Dim sqlText As String = StringTable.DefaultText

        If IsNothing(RecordsGrid.CurrentRow) Then Exit Sub
        If RecordsGrid.CurrentRow.Cells(StringTable.GetText15691).Value.ToString.Trim = StringTable.DefaultText Then
            MsgBox(StringTable.Text16058, vbInformation)
            RecordsGrid.Focus()
            Exit Sub
        End If
        If RecordsGrid.RowCount > 0 Then
            If Not IsNothing(RecordsGrid.CurrentRow) Then
                recordId = RecordsGrid.CurrentRow.Cells(StringTable.GetText3667).Value
                Dim newId As Integer = 0
                Dim rows As ArrayList
                rows = ReportExporter.LoadDetailRows(recordId, False)
                Try
                    My.Forms.SelectionForm.Parameters.Clear()
                Catch
                End Try

                My.Forms.SelectionForm.AllowMultiple = False
                My.Forms.SelectionForm.Mode = 7
                My.Forms.SelectionForm.Parameters.Add(DataHelpers.HeaderLine1)
                My.Forms.SelectionForm.Parameters.Add(DataHelpers.HeaderLine2)
                My.Forms.SelectionForm.Parameters.Add(DataHelpers.SettingsStore(DataHelpers.SettingsKey))
                My.Forms.SelectionForm.Parameters.Add(rows)
                Dim selection As ArrayList = My.Forms.SelectionForm.Results
                My.Forms.SelectionForm.ShowDialog()
                My.Forms.SelectionForm.Close()
                If selection.Count > 0 Then
                    If MsgBox(StringTable.Text16059 & selection(0) & StringTable.CachedText1528 & StringTable.Text16060 & StringTable.CachedText1528 & StringTable.GetText15752, vbYesNo + vbInformation) = vbYes Then

                        newId = DataHelpers.ExecuteScalarCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.Text16061 & NoteText & StringTable.Text16062 & recordId, True)
                        If newId > 0 Then
                            DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268 & NoteText & StringTable.Text16063 & newId, True, True, StringTable.DefaultText)
                        End If
                    End If


                End If
            End If
        End If
    End Sub
    Private Sub MergeRecords(ByVal sender As Object, ByVal e As EventArgs)
        Dim recordId As Integer = 0
        Dim sqlText As String = StringTable.DefaultText
        If RecordsGrid.RowCount > 0 Then
            If Not IsNothing(RecordsGrid.CurrentRow) Then
                recordId = RecordsGrid.CurrentRow.Cells(StringTable.GetText3667).Value
                If RecordsGrid.CurrentRow.Cells(StringTable.StringAt7247).Value.ToString.ToUpper = StringTable.GetString866.ToUpper Then
                    If MsgBox(StringTable.Text16055 & RecordsGrid.CurrentRow.Cells(StringTable.CaptionColumn).Value & StringTable.Text16056 & RecordsGrid.CurrentRow.Cells(StringTable.GetText15711).Value & StringTable.GetString5740, vbYesNo) = vbYes Then
                        DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268 & PathText & StringTable.Text16057 & recordId, True, True, StringTable.DefaultText)
                    Else
                        Exit Sub
                    End If
                End If
                Dim rows As ArrayList
                rows = ReportExporter.LoadDetailRows(recordId, False, False, 0)
                Try
                    My.Forms.SelectionForm.Parameters.Clear()
                Catch
                End Try

                My.Forms.SelectionForm.AllowMultiple = False
                My.Forms.SelectionForm.Mode = 5
                My.Forms.SelectionForm.Parameters.Add(DataHelpers.HeaderLine1)
                My.Forms.SelectionForm.Parameters.Add(DataHelpers.HeaderLine2)
                My.Forms.SelectionForm.Parameters.Add(DataHelpers.SettingsStore(DataHelpers.SettingsKey))
                My.Forms.SelectionForm.Parameters.Add(rows)
                Dim selection As ArrayList = My.Forms.SelectionForm.Results
                My.Forms.SelectionForm.ShowDialog()
                My.Forms.SelectionForm.Close()
                If selection.Count > 1 Then
                    If MsgBox(StringTable.Text16064 & selection(0) & StringTable.CachedText1528 & StringTable.Text16065 & selection(1) & StringTable.CachedText1528 & StringTable.GetText15752, vbYesNo + vbInformation) = vbYes Then

                        My.Forms.TransferForm.ApplyChanges(DataHelpers.ConnectionHolder2.connectionString, Me.StepSize, selection(0), selection(1), Me.PathText, True)


                        sqlText = StringTable.Text16066
                        sqlText += StringTable.GetText15740 & IIf(Val(selection(1)) = 0, 0, DateHelper.ToCompactDate(selection(1))) & StringTable.GetString1076
                        sqlText += StringTable.GetText15741 & CStr(selection(1)).Replace("'", "''") & StringTable.GetString1094
                        sqlText += StringTable.GetText15742 & CStr(selection(0)).Replace("'", "''") & StringTable.GetString1059
                        sqlText &= StringTable.GetText3753 & recordId
                        DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, sqlText, True, True, StringTable.DefaultText)


                        Try
                            sqlText = StringTable.Text16066
                            sqlText += StringTable.Text16067 & IIf(CallByName(selection(0), StringTable.GetCachedString2860, CallType.Get) = StringTable.DefaultText, StringTable.DecodedText3058, StringTable.StringAt6498) & StringTable.GetString1059
                            sqlText &= StringTable.GetText3753 & recordId
                            DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, sqlText, True, True, StringTable.DefaultText)
                            sqlText = StringTable.Text16068
                            sqlText += StringTable.Text16067 & IIf(CallByName(selection(0), StringTable.GetCachedString2860, CallType.Get) = StringTable.DefaultText, StringTable.DecodedText3058, StringTable.StringAt6498) & StringTable.GetString1059
                            sqlText &= StringTable.Text16069 & recordId
                            DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, sqlText, True, True, StringTable.DefaultText)
                        Catch

                        End Try
                        Dim linkedRow As Object
                        linkedRow = ReadQueryResult(DataHelpers.ConnectionHolder2.connectionString, StringTable.Text16070 & recordId)
                        If linkedRow(0).ToString.Trim <> StringTable.DefaultText And Val(linkedRow(1)) <> 0 Then
                            Dim linkedKind As Object = linkedRow(0)
                            If linkedKind = StringTable.CachedText1210 Then
                                sqlText = StringTable.Text15958
                            ElseIf linkedKind = StringTable.CachedText1437 Then
                                sqlText = StringTable.Text15959
                            End If
                            sqlText += StringTable.Text16023 & IIf(selection(0) <> StringTable.DefaultText, StringTable.FlagText, StringTable.CachedText1210) & StringTable.GetString1094
                            sqlText += StringTable.Text16024 & IIf(Val(selection(1)) = 0, 0, DateHelper.ToCompactDate(selection(1))) & StringTable.GetString1094
                            sqlText += StringTable.Text16025 & CStr(selection(1)).Replace("'", "''") & StringTable.GetString1094
                            sqlText += StringTable.Text16026 & CStr(selection(0)).Replace("'", "''") & StringTable.GetString1059
                            sqlText += StringTable.GetText3753 & linkedRow(1)
                            DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, sqlText, False, True, StringTable.DefaultText)
                        End If
                        RecordsGrid.CurrentRow.Cells(StringTable.GetText15691).Value = selection(0)
                        RecordsGrid.CurrentRow.Cells(StringTable.GetText15698).Value = DateHelper.ToCompactDate(selection(1))
                        RecordsGrid.CurrentRow.Cells(StringTable.GetText15700).Value = selection(1)
                        Me.ColorRows()
                    End If

                End If
            End If
        End If

    End Sub

    Private Sub PrepareAndViewReport(ByVal sender As Object, ByVal e As EventArgs)
        Dim sqlText As String = StringTable.DefaultText

        Dim anyChecked As Boolean = False
        Dim checkedFlag As Integer = 0
        Dim recordId As Integer = 0

        Try
            If RecordsGrid.RowCount > 0 Then
                Try
                    Try
                        DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268 & PathText & StringTable.GetText15754, True, True, StringTable.DefaultText)
                        For rowIndex As Integer = 0 To RecordsGrid.RowCount - 1
                            recordId = RecordsGrid.Item(StringTable.GetText3667, rowIndex).Value

                            If Not IsNothing(RecordsGrid.Item(StringTable.StringEntry10894, rowIndex).Value) Then
                                checkedFlag = IIf(RecordsGrid.Item(StringTable.StringEntry10894, rowIndex).Value = True, 1, 0)
                                If recordId > 0 And checkedFlag = 1 Then
                                    anyChecked = True
                                    DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268 & PathText & StringTable.GetText15755 & checkedFlag & StringTable.GetText3782 & recordId, True, True, StringTable.DefaultText)
                                End If
                            End If
                        Next
                    Catch
                    End Try
                    If anyChecked = False Then
                        recordId = RecordsGrid.CurrentRow.Cells(StringTable.GetText3667).Value
                        checkedFlag = 1
                        If recordId > 0 And checkedFlag = 1 Then
                            anyChecked = True
                            DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268 & PathText & StringTable.GetText15755 & checkedFlag & StringTable.GetText3782 & recordId, True, True, StringTable.DefaultText)
                        End If
                    End If
                    ReportExporter.FilterEnabled = anyChecked
                Catch
                End Try
                Dim reportPath As String = StringTable.DefaultText
                reportPath = ReportExporter.ExportReportToExcel(anyChecked)
                If reportPath.Trim <> StringTable.DefaultText Then
                    DataHelpers.ActiveFormCode = 1000
                    My.Forms.ReportViewerForm.ReturnFormCode = 1001
                    My.Forms.ReportViewerForm.ReportPath = reportPath
                    My.Forms.ReportViewerForm.ReportTitle = StringTable.Text16071
                    My.Forms.ReportViewerForm.StartIndex = 0
                    My.Forms.ReportViewerForm.Show()
                    My.Forms.ReportViewerForm.BringToFront()
                End If
            End If
        Catch
        End Try
    End Sub
End Class
End Namespace
