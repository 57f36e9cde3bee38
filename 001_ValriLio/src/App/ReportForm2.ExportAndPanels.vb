Imports System.Data.OleDb
Imports App.Forms
Imports Localization
Imports myGTOOL

Namespace App
    Partial Public Class ReportForm2
        Inherits Form

        Private Sub ExportCheckedRows(sender As Object, e As EventArgs)
            Dim checkedCount, rowIndex As Integer
            Dim mappedIndex As Integer
            Dim rowId As Integer = 0
            Dim rowFailed As Boolean = False
            checkedCount = 0
            Try

                For rowIndex = 0 To DataGridView1.RowCount - 1
                    Try
                        If DataGridView1.Item(StringTable.GetText3662(), rowIndex).Value = True Then
                            checkedCount = checkedCount + 1
                        End If
                    Catch

                    End Try

                Next
                If checkedCount > 0 And (CB2.Checked Or CB1.Checked) Then

                    Try
                        ProgressPanel.Visible = True
                        ProgressBar1.Maximum = checkedCount
                        ProgressBar1.Value = 0
                        ProgressBar1.Step = 1
                        ProgressBar1.Visible = True
                        ProgressBar1.BringToFront()
                    Catch

                    End Try

                    Dim scopeText As String = StringTable.DefaultText()

                    If CB2.Checked And CB1.Checked = False Then
                        scopeText = StringTable.ScopeTextSecond()
                    ElseIf CB1.Checked And CB2.Checked = False Then
                        scopeText = StringTable.ScopeTextFirst()
                    Else
                        scopeText = StringTable.ScopeTextBoth()
                    End If

                    If MsgBox(StringTable.ConfirmCountStart() & checkedCount & StringTable.ConfirmCountMiddle() & scopeText & StringTable.ConfirmCountEnd(), 4) = vbYes Then

                        If MsgBox(StringTable.ConfirmFinalStart() & scopeText & StringTable.ConfirmFinalEnd(), 20) = vbYes Then

                            checkedCount = 0
                            For checkedRow As Integer = 0 To DataGridView1.RowCount - 1
                                Try
                                    If DataGridView1.Item(StringTable.GetText3662(), checkedRow).Value = True Then
                                        Try
                                            ProgressBar1.PerformStep()
                                            ProgressBar1.Update()
                                        Catch

                                        End Try

                                        rowId = DataGridView1.Item(StringTable.GetText3667(), checkedRow).Value
                                        Try
                                            If CB1.Checked Then
                                                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268() & _filterText & StringTable.FirstFieldAssignment() & TextBox7.Text.Trim.Replace("'", "''") & StringTable.GetText3757() & rowId, True, True, StringTable.DefaultText())

                                                checkedCount = checkedCount + 1
                                            End If

                                            If CB2.Checked Then
                                                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268() & _filterText & StringTable.GetString5730() & cbname.SelectedIndex & StringTable.GetText3710() & rowId, True, True, StringTable.DefaultText())
                                                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268() & _filterText & StringTable.SecondFieldAssignment() & cbyb.Text.Trim.Replace("'", "''") & StringTable.GetText3757() & rowId, True, True, StringTable.DefaultText())

                                                mappedIndex = 0
                                                If cbname.SelectedIndex = 1 Then
                                                    mappedIndex = CInt(DataHelpers.MapColumnIndex(ComboBox2.SelectedIndex, StringTable.DefaultText()))
                                                End If

                                                MDBTool.DBQuery(DataHelpers.DbSession.connectionString, StringTable.CachedText1268() & _filterText & StringTable.CachedString5597() & mappedIndex & StringTable.GetText3710() & rowId, False)

                                                Dim total1 As Double
                                                Dim total2 As Double
                                                Dim total3 As Double
                                                Dim total4 As Double

                                                Dim sql As String

                                                If _filterText = StringTable.GetString4898() Then

                                                    Dim existingId As Integer = MDBTool.GetValue(DataHelpers.DbSession.connectionString, StringTable.GetString5731() & Convert.ToString(DataGridView1.Item(StringTable.GetString3875(), checkedRow).Value).Replace("'", "''") & StringTable.GetString4818() & Convert.ToString(DataGridView1.Item(StringTable.GetStringSlot2616(), checkedRow).Value).Replace("'", "''") & StringTable.GetString4912() & Convert.ToString(DataGridView1.Item(StringTable.GetText3673(), checkedRow).Value).Replace("'", "''") & StringTable.GetString1059(), False)

                                                    If existingId > 0 Then
                                                        MDBTool.DBQuery(DataHelpers.DbSession.connectionString, StringTable.GetString5732() & cbname.Text & StringTable.GetText3757() & existingId, True)
                                                    End If

                                                End If

                                                sql = StringTable.DefaultText()

                                                Try
                                                    Dim readCount As Integer = 0
                                                    Dim cmd As New OleDbCommand(StringTable.GetCachedString2947() & FilterText & StringTable.GetString5704() & rowId, DataHelpers.ConnectionHolder2.connectionString)
                                                    Dim reader As OleDbDataReader = cmd.ExecuteReader
                                                    Try
                                                    Do While reader.Read

                                                        readCount = readCount + 1
                                                        Try
                                                            If Val(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CountQueryStart() & FilterText & StringTable.GetString5704() & rowId, False)) > 0 Then
                                                                Try

                                                                    sql = StringTable.CachedText1268() & FilterText & StringTable.GetText3713()

                                                                    If cbname.SelectedIndex = 0 Then
                                                                        sql = sql & StringTable.ResetFieldsFragment()

                                                                        sql = sql & StringTable.ValueFragment() & reader.Item(StringTable.GetText3667()) & StringTable.GetString5733() & rowId

                                                                    ElseIf cbname.SelectedIndex = 2 Then
                                                                        sql = sql & StringTable.ResetFieldsFragment()

                                                                        sql = sql & StringTable.TextFieldFragment() & cbyb.Text.Trim.Replace("'", "''") & StringTable.GetText3712() & reader.Item(StringTable.GetText3667()) & StringTable.GetString5733() & rowId

                                                                    ElseIf cbname.SelectedIndex = 1 Then
                                                                        If cbyb.SelectedIndex = 0 Then
                                                                            sql = sql & StringTable.GetString5734() & rowId

                                                                        ElseIf cbyb.SelectedIndex = 4 Then
                                                                            sql = sql & StringTable.ResetFieldsFragment()

                                                                            sql = sql & StringTable.TextFieldFragment() & cbyb.Text.Trim.Replace("'", "''") & StringTable.GetText3712() & reader.Item(StringTable.GetText3667()) & StringTable.GetString5733() & rowId
                                                                        Else
                                                                            sql = sql & StringTable.GetText3775() & reader.Item(StringTable.GetString3836()).ToString & StringTable.GetText3776() & reader.Item(StringTable.GetString3837()).ToString & StringTable.ThirdValueFragment() & reader.Item(StringTable.CachedText1283()).ToString & StringTable.GetText3778() & reader.Item(StringTable.GetString3838()).ToString & StringTable.GetString1076()

                                                                            sql = sql & StringTable.TextFieldFragment() & cbyb.Text.Trim.Replace("'", "''") & StringTable.GetText3712() & reader.Item(StringTable.GetText3667()) & StringTable.GetString5733() & rowId

                                                                        End If
                                                                    End If

                                                                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, sql, True, True, StringTable.DefaultText())
                                                                Catch

                                                                End Try

                                                            End If
                                                        Catch

                                                        End Try

                                                    Loop

                                                    If readCount > 0 Then
                                                        Try
                                                            total1 = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString3966() & FilterText & StringTable.CachedString5423() & rowId, True)
                                                            total2 = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString3967() & FilterText & StringTable.CachedString5423() & rowId, True)
                                                            total3 = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString3968() & FilterText & StringTable.CachedString5423() & rowId, True)
                                                            total4 = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString3969() & FilterText & StringTable.CachedString5423() & rowId, True)
                                                            sql = StringTable.CachedText1268() & _filterText & StringTable.GetText3713()
                                                            sql = sql & StringTable.GetText3775() & total1 & StringTable.GetText3776() & total2 & StringTable.ThirdValueFragment() & total3 & StringTable.GetText3778() & total4
                                                            sql = sql & StringTable.GetText3677() & rowId
                                                            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, sql, True, True, StringTable.DefaultText())
                                                        Catch

                                                        End Try

                                                        checkedCount = checkedCount + 1
                                                    End If

                                                    Finally
                                                        DataHelpers.CloseResources(cmd, reader, Nothing)
                                                    End Try

                                                Catch

                                                End Try

                                            End If

                                        Catch ex As Exception
                                            rowFailed = True
                                            MsgBox(ex.Message, 16)
                                        End Try

                                    End If

                                Catch

                                End Try

                            Next

                            If checkedCount > 0 Then
                                RefreshData()
                                If Not rowFailed Then MsgBox(StringTable.GetString5735(), 64)
                            End If

                        End If

                    End If

                End If
            Catch ex As Exception
                MsgBox(ex.Message, 16)
            End Try
            Try
                ProgressBar1.SendToBack()
                ProgressBar1.Visible = False
                ProgressPanel.Visible = False

            Catch

            End Try

        End Sub

        Private Sub UpdateOptionVisibility(sender As Object, e As EventArgs)
            If GroupBox3.Visible Then
                If CB2.Checked Then
                    lbname.Visible = True
                    cbname.Visible = True
                Else
                    lbname.Visible = False
                    cbname.Visible = False
                    TextBox6.Visible = False
                    cbyb.Visible = False
                    cbname.SelectedIndex = 0
                    cbyb.SelectedIndex = 0
                End If

                If CB1.Checked Then

                    Label22.Visible = True
                    TextBox7.Visible = True
                Else
                    Label22.Visible = False
                    TextBox7.Visible = False
                End If
            End If

        End Sub

        Private Sub ApplyModeVisibility(sender As Object, e As EventArgs)
            If GroupBox3.Visible And MainPanel.Visible Then
                Select Case cbname.SelectedIndex
                    Case 0
                        TextBox6.Visible = False
                        cbyb.Visible = False
                        cbyb.SelectedIndex = 0
                    Case 1
                        TextBox6.Visible = True
                        cbyb.Visible = True
                        cbyb.SelectedIndex = 1
                    Case 2
                        TextBox6.Visible = False
                        cbyb.Visible = False
                        cbyb.SelectedIndex = 4
                End Select

                Label9.Visible = IIf(cbname.SelectedIndex = 1, True, False)
                ComboBox2.Visible = IIf(cbname.SelectedIndex = 1, True, False)
            End If

        End Sub

        Private Sub HidePanel(sender As Object, e As EventArgs)
            GroupBox3.Visible = False
        End Sub

        Private Sub ShowPanel(sender As Object, e As EventArgs)
            GroupBox3.Visible = True
            GroupBox3.BringToFront()
        End Sub

        Private Sub ToggleAllRows(sender As Object, e As EventArgs)
            Dim rowIndex As Integer

            If btncheckall.Checked Then
                Try
                    For rowIndex = 0 To DataGridView1.Rows.Count - 1
                        DataGridView1.Item(StringTable.GetText3662(), rowIndex).Value = True
                    Next
                Catch

                End Try
            Else
                For rowIndex = 0 To DataGridView1.Rows.Count - 1
                    DataGridView1.Item(StringTable.GetText3662(), rowIndex).Value = False
                Next
            End If
        End Sub

        Private Sub ShowSecondaryPanel(sender As Object, e As EventArgs)
            If Not GetFilterPanel.Visible Then
                GetFilterPanel.Visible = True
            End If
        End Sub

        Private Sub HideSecondaryPanel(sender As Object, e As EventArgs)
            If GetFilterPanel.Visible Then
                GetFilterPanel.Visible = False
            End If
        End Sub

    End Class
End Namespace
