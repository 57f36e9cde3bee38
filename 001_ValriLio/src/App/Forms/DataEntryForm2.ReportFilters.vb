Imports mySWTOOL.melraRel
Imports System.Data.OleDb
Imports Localization

Namespace App.Forms
Partial Public Class DataEntryForm2
    Inherits Form

    Dim _queryCondition As String
    Private Sub ApplyTypeFilter(sender As Object, e As EventArgs)
        _columnFilter7 = StringTable.A
        If SourceComboBox.SelectedIndex = 1 Then
            _columnFilter7 = StringTable.ResolveString28798
        ElseIf SourceComboBox.SelectedIndex = 2 Then
            _columnFilter7 = StringTable.ResolveString28799
        ElseIf SourceComboBox.SelectedIndex = 3 Then
            _columnFilter7 = StringTable.ResolveString28800
        ElseIf SourceComboBox.SelectedIndex = 4 Then
            _columnFilter7 = StringTable.ResolveString28801
        ElseIf SourceComboBox.SelectedIndex = 5 Then
            _columnFilter7 = StringTable.ResolveString28802
        ElseIf SourceComboBox.SelectedIndex = 6 Then
            _columnFilter7 = StringTable.ResolveString28803
        ElseIf SourceComboBox.SelectedIndex = 7 Then
            _columnFilter7 = StringTable.ResolveString28804
        End If
        DataHelpers.baseCommandText = RetQueryStr
        RecordGrid.DataSource = Nothing
        If _queryCondition <> StringTable.A Or DataHelpers.baseCommandText <> StringTable.A Then FillRow(False)
    End Sub
    Private Sub RunReport(sender As Object, e As EventArgs)
        Dim myPt As String = DataHelpers.agke & StringTable.CachedText1435 & DataHelpers.aglr & StringTable.CachedText1435 & DataHelpers.currentPeriod & Mid(DataHelpers.currentPeriod.ToString, 3, 2)

        ProgressBar.Visible = True
        ProgressBar.BringToFront()
        Try
            DataHelpers.ExecuteNonQuery(myPt, Me.RecordGrid, ProgressBar)
        Catch
            MsgBox(Err.Description)
        End Try
        ProgressBar.SendToBack()
        ProgressBar.Visible = False
    End Sub
    Private Sub ApplyCategoryFilter(sender As Object, e As EventArgs)
        _categoryFilter = StringTable.A
        If SourceComboBox.SelectedIndex = 1 Then
            _categoryFilter = StringTable.ResolveString28805
        ElseIf SourceComboBox.SelectedIndex = 2 Then
            _categoryFilter = StringTable.ResolveString28806
        ElseIf SourceComboBox.SelectedIndex = 3 Then
            _categoryFilter = StringTable.ResolveString28807
        End If
        DataHelpers.baseCommandText = RetQueryStr
        RecordGrid.DataSource = Nothing
        If _queryCondition <> StringTable.A Or DataHelpers.baseCommandText <> StringTable.A Then FillRow(False)
    End Sub
    Private Sub ApplyRegionFilter(sender As Object, e As EventArgs)
        _columnFilter9 = StringTable.A
        If TargetComboBox.SelectedIndex = 1 Then
            _columnFilter9 = StringTable.ResolveString28808
        ElseIf TargetComboBox.SelectedIndex = 2 Then
            _columnFilter9 = StringTable.ResolveString28809
        ElseIf TargetComboBox.SelectedIndex = 3 Then
            _columnFilter9 = StringTable.ResolveString28810
        End If
        DataHelpers.baseCommandText = RetQueryStr
        RecordGrid.DataSource = Nothing
        If _queryCondition <> StringTable.A Or DataHelpers.baseCommandText <> StringTable.A Then FillRow(False)
    End Sub

    Private Sub ApplyBranchFilter(sender As Object, e As EventArgs)
        _accountCode = StringTable.A
        If KeyComboBox.SelectedIndex = 1 Then
            _accountCode = StringTable.ResolveString28811
        ElseIf KeyComboBox.SelectedIndex = 2 Then
            _accountCode = StringTable.ResolveString28812
        ElseIf KeyComboBox.SelectedIndex = 3 Then
            _accountCode = StringTable.ResolveString28813
        End If
        DataHelpers.baseCommandText = RetQueryStr
        RecordGrid.DataSource = Nothing
        If _queryCondition <> StringTable.A Or DataHelpers.baseCommandText <> StringTable.A Then FillRow(False)
    End Sub

    Private Sub ApplySubjectFilter(sender As Object, e As EventArgs)
        _columnFilter11 = StringTable.A
        If AreaComboBox.SelectedIndex > 1 Then
            _columnFilter11 = StringTable.aOY & AreaComboBox.Text & StringTable.GetString1059
        ElseIf AreaComboBox.SelectedIndex = 1 Then
            _columnFilter11 = StringTable.ResolveString28814
        End If
        DataHelpers.baseCommandText = RetQueryStr
        RecordGrid.DataSource = Nothing
        If _queryCondition <> StringTable.A Or DataHelpers.baseCommandText <> StringTable.A Then FillRow(False)
    End Sub

    Private Sub ApplyGradeFilter(sender As Object, e As EventArgs)
        _columnFilter12 = StringTable.A
        If CityComboBox.SelectedIndex > 1 Then
            _columnFilter12 = StringTable.ResolveString28815 & CityComboBox.Text & StringTable.GetString1059
        ElseIf CityComboBox.SelectedIndex = 1 Then
            _columnFilter12 = StringTable.ResolveString28816
        End If
        DataHelpers.baseCommandText = RetQueryStr
        RecordGrid.DataSource = Nothing
        If _queryCondition <> StringTable.A Or DataHelpers.baseCommandText <> StringTable.A Then FillRow(False)
    End Sub

    Private Sub ReloadData(sender As Object, e As EventArgs)
        DataHelpers.ExecuteNonQuery(ProgressBar)
        Me.FillRow(True)
    End Sub
    Public Function ImportFiles(cn As OleDbConnection, 主檔名 As String, 廠商編號 As String, 批次編號 As String, Optional 目錄 As String = "") As Boolean
        Dim importOk As Boolean = True
        Try

            DataHelpers.ExecuteNonQuery(cn, StringTable.CachedText1268 & 主檔名 & StringTable.GetText3713 & 廠商編號 & StringTable.ResolveString28817 & 廠商編號 & StringTable.ResolveString28818, False, True, StringTable.A)
            DataHelpers.ExecuteNonQuery(cn, StringTable.CachedText1268 & 主檔名 & StringTable.GetText3713 & 批次編號 & StringTable.StringAt12338, False, True, StringTable.A)
            DataHelpers.ExecuteNonQuery(cn, StringTable.CachedText1268 & 主檔名 & StringTable.GetText3713 & 批次編號 & StringTable.ResolveString28819 & 廠商編號 & StringTable.GetString5758, False, True, StringTable.A)
            If 目錄.Trim <> StringTable.A Then
                Dim i As Integer = 0
                Dim tstr As String = StringTable.A
                For Each MyFname In My.Computer.FileSystem.GetFiles(目錄)
                    Try
                        tstr = My.Computer.FileSystem.GetFileInfo(MyFname).Name
                        tstr = tstr.ToUpper.Replace(StringTable.StringEntry11111, StringTable.A)
                        If 廠商編號 = StringTable.CachedText1351 Then
                            tstr = tstr.ToUpper.Replace(StringTable.ResolveString28820, StringTable.A)
                            tstr = IIf(Val(tstr) < 7000, StringTable.aw & tstr, tstr)
                        End If
                        DataHelpers.ExecuteNonQuery(cn, StringTable.CachedText1268 & 主檔名 & StringTable.GetText3713 & 批次編號 & StringTable.ResolveString28821 & 廠商編號 & StringTable.CachedString9693 & tstr.Replace("'", "''") & StringTable.GetString1059, False, True, StringTable.A)
                    Catch
                        MsgBox(Err.Description)
                        importOk = False
                    End Try
                Next

            End If

        Catch
            MsgBox(Err.Description)
            Return False
        End Try
        Return importOk

    End Function
End Class
End Namespace
