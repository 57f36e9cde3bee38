Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports mySWTOOL.melraRel
Imports Newtonsoft.Json.Linq
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports System.Security.Cryptography
Imports System.ComponentModel
Imports App.Forms
Imports DataEntry
Imports Localization

Namespace Reports
Partial Public Class EntryForm
    Inherits Form

    Private Sub FormLoad(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Hide()
            DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)
            My.Forms.MainForm.CaptionLabel.Text = TitleLabel.Text
            ResultsPanel.DbSourceFile = DataHelpers.CurrentPath + StringTable.GetString1020
            ResultsPanel.DBPasswd = StatusFiles.TitleText
            DataHelpers.LoadCategoryItems(CategoryComboBox, DataHelpers.DefaultCategoryIndex)
            CategoryComboBox.Items.Insert(0, StringTable.EmptyText)
            DataHelpers.LoadSortItems(SortComboBox)

            ScreenScaler.ScaleGridColumns(DataGrid, -1)

            HelpTextBox.DbSourcePath = DataHelpers.CurrentPath
            HelpTextBox.DbCondition = StringTable.StringAt7195 & BalanceTools.Choice29 & StringTable.StringAt7196
            HelpTextBox.DbFieldNames = {StringTable.FieldName1, StringTable.FieldName2, StringTable.GetString972, StringTable.FieldName3, StringTable.FieldName4, StringTable.FieldName5, StringTable.FieldName6}
            HelpTextBox.DbFieldWidth = {150 * DataHelpers.ScaleFactor, 80 * DataHelpers.ScaleFactor, 60 * DataHelpers.ScaleFactor, 80 * DataHelpers.ScaleFactor, 100 * DataHelpers.ScaleFactor, 1, 1}
            HelpTextBox.DbGridHeadText = {StringTable.StringAt7197, StringTable.CachedString528, StringTable.StringAt7198, StringTable.HeaderText1, StringTable.HeaderText2, StringTable.GetString1035, StringTable.FieldName6}

            SecondaryHelpTextBox.DbSourcePath = DataHelpers.CurrentPath
            SecondaryHelpTextBox.DbFieldNames = {StringTable.FieldName1, StringTable.FieldName2, StringTable.FieldName3, StringTable.FieldName4, StringTable.FieldName5, StringTable.FieldName6}
            SecondaryHelpTextBox.DbFieldWidth = {250 * DataHelpers.ScaleFactor, 75 * DataHelpers.ScaleFactor, 80 * DataHelpers.ScaleFactor, 100 * DataHelpers.ScaleFactor, 1, 1}
            SecondaryHelpTextBox.DbGridHeadText = {StringTable.StringAt7197, StringTable.CachedString528, StringTable.HeaderText1, StringTable.HeaderText2, StringTable.GetString1035, StringTable.FieldName6}

            TertiaryHelpTextBox.DbSourcePath = DataHelpers.BasePath
            TertiaryHelpTextBox.DbFieldNames = {StringTable.FieldName7, StringTable.StringAt6581, StringTable.FieldName8, StringTable.GetString4094, StringTable.GetStringSlot2474, StringTable.FieldName9, StringTable.FieldName10, StringTable.FieldName5, StringTable.FieldName11, StringTable.FieldName6}
            TertiaryHelpTextBox.DbFieldWidth = {140 * DataHelpers.ScaleFactor, 60 * DataHelpers.ScaleFactor, 60 * DataHelpers.ScaleFactor, 50 * DataHelpers.ScaleFactor, 50 * DataHelpers.ScaleFactor, 50 * DataHelpers.ScaleFactor, 100 * DataHelpers.ScaleFactor, 1, 1, 15 * DataHelpers.ScaleFactor}
            TertiaryHelpTextBox.DbGridHeadText = {StringTable.CachedString15135, StringTable.LookupString17161, StringTable.HeaderText3, StringTable.StringAt7214, StringTable.LookupString17162, StringTable.FieldName5, StringTable.FieldName10, StringTable.FieldName5, StringTable.FieldName11, StringTable.FieldName6}
            FilterComboBox.SelectedIndex = 0

            DataGrid.Columns(StringTable.CachedString18108).DisplayIndex = 1

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        GetGridColumn09.Visible = AdvancedMode
        GetGridColumn10.Visible = AdvancedMode

        GetGridColumn11.Visible = AdvancedMode
        GetGridColumn12.Visible = AdvancedMode

        GetGridColumn13.Visible = AdvancedMode
        GetGridColumn14.Visible = AdvancedMode

        GetGridColumn15.Visible = AdvancedMode
        GetGridColumn16.Visible = AdvancedMode

        GetGridColumn17.Visible = AdvancedMode
        GetGridColumn18.Visible = AdvancedMode

        GetGridColumn30.HeaderText = ImportModule.RecordValues(ImportModule.HeaderIndex1)
        GetGridColumn31.HeaderText = ImportModule.RecordValues(ImportModule.HeaderIndex2)

    End Sub

    Public Sub RunQuery()
        Try
            If FilterComboBox.SelectedIndex > -1 Then
                Dim condition As String = StringTable.EmptyText
                If FilterComboBox.SelectedIndex > 0 Then condition += StringTable.CachedString18154 & FilterComboBox.SelectedIndex + IIf(FilterComboBox.SelectedIndex > 9, -9, 3)
                If RegionComboBox.SelectedIndex > 0 Then
                    If RegionComboBox.Text = StringTable.GetCachedString2705 Then
                        condition += StringTable.CachedString18155 + RegionComboBox.Text + StringTable.CachedString18156
                    ElseIf RegionComboBox.Text = StringTable.GetStringSlot2373 Then
                        condition += StringTable.CachedString18155 + RegionComboBox.Text + StringTable.CachedString18157
                    Else
                        condition += StringTable.CachedString18158 + RegionComboBox.Text + StringTable.GetString1059
                    End If
                End If
                If SortComboBox.SelectedIndex > 0 Then condition += StringTable.CachedString18159 + SortComboBox.Text + StringTable.GetString1059
                If CategoryComboBox.SelectedIndex > 0 Then condition += StringTable.CachedString18160 + CategoryComboBox.Text + StringTable.GetString1059

                If OptionThreeRadio.Checked And SecondaryHelpTextBox.Text.Trim <> StringTable.EmptyText Then condition += StringTable.CachedString18161 + SecondaryHelpTextBox.HelpValues(SecondaryHelpTextBox.HelpValues.Length - 1)
                If OptionOneRadio.Checked And HelpTextBox.Text.Trim <> StringTable.EmptyText Then condition += StringTable.CachedString18162 + HelpTextBox.HelpValues(HelpTextBox.HelpValues.Length - 1)
                If ModeOneRadio.Checked And TertiaryHelpTextBox.Text.Trim <> StringTable.EmptyText Then condition += StringTable.CachedString18163 + TertiaryHelpTextBox.HelpValues(TertiaryHelpTextBox.HelpValues.Length - 1)

                If StatusComboBox.SelectedIndex > 0 Then condition += StringTable.CachedString18164 + StatusComboBox.Text
                queryStr = StringTable.CachedString18165 & BalanceTools.Choice81 & StringTable.CachedString18166 & condition & StringTable.CachedString18167

                If AdvancedMode Then
                    DataHelpers.FillGrid(DataHelpers.Db.connectionString, StringTable.CachedString18168 + queryStr, DataGrid)
                Else
                    DataHelpers.FillGrid(DataHelpers.Db.connectionString, StringTable.CachedString18169 + queryStr, DataGrid)
                End If

                UpdateTotals()

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        DataGrid.Focus()
    End Sub

    Private Sub UpdateTotals()
        Dim sum1 As Double, sum2 As Double, sum3 As Double, sum4 As Double, sum5 As Double, sum6 As Double, sum7 As Double, sum8 As Double, sum9 As Double
        Try
            For i As Integer = 0 To DataGrid.RowCount - 1
                sum1 += DataGrid(GetGridColumn08.Name, i).Value
                sum2 += DataGrid(GetGridColumn22.Name, i).Value
                sum3 += DataGrid(GetGridColumn23.Name, i).Value
                sum4 += DataGrid(GetGridColumn24.Name, i).Value
                sum5 += DataGrid(GetGridColumn25.Name, i).Value
                sum6 += DataGrid(GetGridColumn26.Name, i).Value
                sum7 += DataGrid(GetGridColumn27.Name, i).Value
                sum8 += DataGrid(GetGridColumn28.Name, i).Value
                sum9 += DataGrid(GetGridColumn29.Name, i).Value
            Next
            NinthTextBox.Text = DataGrid.RowCount

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
        FirstTextBox.Text = sum2
        SecondTextBox.Text = sum3
        ThirdTextBox.Text = sum4
        SeventhTextBox.Text = sum5
        EighthTextBox.Text = sum6
        FourthTextBox.Text = sum7
        SixthTextBox.Text = sum8
        FifthTextBox.Text = sum9
        TenthTextBox.Text = sum1
    End Sub

    Private Sub OnFilterOneChanged(sender As Object, e As EventArgs)
        HelpTextBox.Enabled = OptionOneRadio.Checked
        If OptionTwoRadio.Checked Then HelpTextBox.Text = StringTable.EmptyText
        RunQuery()
    End Sub

    Private Sub OnFilterTwoChanged(sender As Object, e As EventArgs)
        SecondaryHelpTextBox.Enabled = OptionThreeRadio.Checked
        If OptionFourRadio.Checked Then SecondaryHelpTextBox.Text = StringTable.EmptyText
        RunQuery()
    End Sub

    Private Sub OnFilterThreeChanged(sender As Object, e As EventArgs)
        TertiaryHelpTextBox.Enabled = ModeOneRadio.Checked
        If ModeTwoRadio.Checked Then TertiaryHelpTextBox.Text = StringTable.EmptyText
        RunQuery()
    End Sub

    Private Sub OnFilterComboChanged(sender As Object, e As EventArgs)
        RunQuery()
    End Sub

    Private Sub OnFilterInputChanged(sender As Object, e As EventArgs)
        RunQuery()
    End Sub

    Private Sub OnFilterSelectionChanged(sender As Object, e As EventArgs)
        RunQuery()
    End Sub

    Private Sub OnPlaceholderClick(sender As Object, e As EventArgs)

    End Sub

    Private Sub OpenReportView(sender As Object, e As EventArgs)
        My.Forms.GridReportForm.CallerForm = Me
        My.Forms.GridReportForm.SourceGrid = DataGrid
        My.Forms.GridReportForm.Show()
    End Sub

    Private Sub ApplyVisibilityFilter(sender As Object, e As EventArgs)

        GetProgress.Visible = True
        GetProgress.Value = 0
        GetProgress.Maximum = DataGrid.RowCount

        If GetPrimaryButton.Text = StringTable.CachedString18170 Then
            GetPrimaryButton.Text = StringTable.CachedString18101
            Try
                For i = 0 To DataGrid.RowCount - 1
                    DataGrid.Rows(i).Visible = True
                    Try
                        GetProgress.Value += 1
                    Catch
                    End Try
                Next
            Catch
            End Try
        Else
            GetPrimaryButton.Text = StringTable.CachedString18170
            Try
                Dim tbtemp As OleDbConnection = Nothing
                Dim fileJet As String = StringTable.CachedString18171
                Try
                    If FileExists(DataHelpers.DataFolder + StringTable.CachedString18172) Then
                        tbtemp = New OleDbConnection(StringTable.GetString1037 + DataHelpers.DataFolder + StringTable.CachedString18173 + fileJet + StringTable.ConnectionSuffix)
                        tbtemp.Open()
                    End If
                Catch ex As Exception
                    tbtemp = Nothing
                    MsgBox(ex.Message)
                End Try
                If Not IsNothing(tbtemp) Then
                    Dim count As Integer = 0
                    For i = 0 To DataGrid.RowCount - 1
                        Try
                            If DataGrid.Rows(i).Cells(StringTable.CachedString18174).Value.ToString.ToString.Trim <> StringTable.EmptyText Then
                                If DataGrid.Rows(i).Cells(StringTable.CachedString18174).Value.ToString.StartsWith(StringTable.GetStringSlot2489) Then
                                    If Val(DataHelpers.QueryValue(tbtemp, StringTable.CachedString18175 + DataGrid.Rows(i).Cells(StringTable.CachedString18174).Value.ToString.Trim + StringTable.GetString1059, False)) = 0 Then
                                        DataGrid.Item(StringTable.CachedString18174, i).Style.BackColor = Color.MistyRose
                                        DataGrid.Item(StringTable.CachedString18174, i).Style.ForeColor = Color.Black
                                        count += 1
                                    End If
                                Else
                                    If Val(DataHelpers.QueryValue(tbtemp, StringTable.CachedString18176 + DataGrid.Rows(i).Cells(StringTable.CachedString18174).Value.ToString.Trim + StringTable.GetString1059, False)) = 0 Then
                                        DataGrid.Item(StringTable.CachedString18174, i).Style.BackColor = Color.MistyRose
                                        DataGrid.Item(StringTable.CachedString18174, i).Style.ForeColor = Color.Black
                                        count += 1
                                    End If
                                End If
                                If DataGrid.Item(StringTable.CachedString18174, i).Style.BackColor = Color.MistyRose Then DataGrid.Rows(i).Visible = True Else DataGrid.Rows(i).Visible = False
                            End If
                        Catch
                        End Try
                        Try
                            GetProgress.Value += 1
                        Catch
                        End Try
                    Next
                    tbtemp.Close()
                    If count > 0 Then
                        MsgBox(StringTable.StringAt12511 & count & StringTable.CachedString18177, MsgBoxStyle.Exclamation, StringTable.CachedString18178)
                        DataGrid.Item(StringTable.CachedString18174, 0).Selected = True
                        DataGrid.Focus()
                    End If
                End If
            Catch
            End Try
        End If

        GetProgress.Visible = False
    End Sub

    Private Sub ExportGridToFile(sender As Object, e As EventArgs)
        DataHelpers.ExportGrid(Application.StartupPath & StringTable.CachedString18179 & Now.ToString("yyyyMMddHHmmss") & StringTable.GetCachedString2867, DataGrid, GetProgress)
    End Sub


End Class
End Namespace
