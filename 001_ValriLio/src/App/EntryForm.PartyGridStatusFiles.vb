Imports System.Data.OleDb
Imports App.Forms
Imports Localization

Namespace App
Partial Public Class EntryForm
    Inherits Form

    Private Sub LoadRecordsWithProgress(sender As Object, e As EventArgs)
        Dim readRows As Integer = 0
        GetProgressBar.Visible = True
        Try
            GetProgressBar.Maximum = DataHelpers.QueryValue(DataHelpers.Db.connectionString, StringTable.LazyString1989(), True)
            GetProgressBar.Value = 1
            GetProgressBar.Step = 1
            GetProgressBar.Visible = True
            GetProgressBar.BringToFront()
        Catch

        End Try
        Try
            Dim cmd_B As New OleDbCommand(StringTable.CachedText1484(), DataHelpers.Db.connectionString)
            Dim rdr_B As OleDbDataReader = cmd_B.ExecuteReader()
            While rdr_B.Read
                Dim queryRS As Object = DataHelpers.ReadRowToArray(DataHelpers.DataConnection.connectionString, StringTable.LazyString1990() & rdr_B(StringTable.CachedString784()), True)
                DataHelpers.RunCommand(DataHelpers.Db.connectionString, StringTable.LazyString1991() & queryRS(0) & StringTable.LazyString1992() & queryRS(2) & StringTable.GetString1090() & queryRS(1) & StringTable.GetString1107() & rdr_B(StringTable.KeyFieldName()), False, True, StringTable.EmptyText())
                Try
                    readRows += 1
                    GetProgressBar.Value += 1
                Catch

                End Try
            End While
        Catch
        End Try


        GetProgressBar.SendToBack()
        GetProgressBar.Visible = False

        If readRows > 0 Then ReloadGrid()


    End Sub

    Private Sub FilterRows(sender As Object, e As EventArgs)
        If IsNothing(GetGrid15.CurrentCell) Then Return
        If GetTextBox172.Text.Trim <> StringTable.EmptyText() Then
            For r As Integer = 0 To GetGrid15.RowCount - 1

                Try
                    GetGrid15.Rows(r).Visible = IIf(GetGrid15.Rows(r).Cells(GetGrid15.CurrentCell.ColumnIndex).Value.ToString.ToUpper.IndexOf(GetTextBox172.Text.ToUpper) > -1, True, False)
                Catch
                End Try
            Next
        Else
            MsgBox(StringTable.LazyString1993())
            Return
        End If

    End Sub

    Private Sub ShowAllRows(sender As Object, e As EventArgs)
        For r As Integer = 0 To GetGrid15.RowCount - 1

            Try
                GetGrid15.Rows(r).Visible = True
            Catch

            End Try
        Next

    End Sub


    Private Sub HandleGridCellClick(sender As Object, e As DataGridViewCellEventArgs)
        If GetPanelOne.Visible Or CType(GetEntryPanel, Control).Visible And Not GetPanel5.Visible Then
            CurrentCode = GetGrid15.CurrentRow.Cells(GetColumn9.Name).Value
            CurrentNumber = GetGrid15.CurrentRow.Cells(GetColumn3.Name).Value
            CurrentText = CStr(GetGrid15.CurrentRow.Cells(GetColumn4.Name).Value)
            If GetPanelOne.Visible Then
                CType(GetTextBox2, TextBox).Text = GetGrid15.CurrentRow.Cells(GetColumn2.Name).Value
            ElseIf CType(GetEntryPanel, Control).Visible And Not GetPanel5.Visible Then
                CType(GetTextBox3, TextBox).Text = GetGrid15.CurrentRow.Cells(GetColumn2.Name).Value
            End If
            CancelEdit(sender, e)
        Else
            Me.GetGrid13.CurrentRow.Cells(GetColumn38.Name).Value = GetGrid15.CurrentRow.Cells(GetColumn2.Name).Value
            Me.GetGrid13.CurrentRow.Cells(GetColumn47.Name).Value = GetGrid15.CurrentRow.Cells(GetColumn9.Name).Value
            Me.GetGrid13.CurrentRow.Cells(GetColumn45.Name).Value = GetGrid15.CurrentRow.Cells(GetColumn3.Name).Value
            Me.GetGrid13.CurrentRow.Cells(GetColumn46.Name).Value = GetGrid15.CurrentRow.Cells(GetColumn4.Name).Value
            Select Case CInt(DataHelpers.QueryValue(DataHelpers.DataConnection.connectionString, StringTable.StatusQueryPrefix() & GetGrid15.CurrentRow.Cells(GetColumn9.Name).Value, True))
                Case 3
                    GetGrid13.CurrentRow.Cells(GetColumn43.Name).Value = StringTable.CachedString558()
                Case 2
                    GetGrid13.CurrentRow.Cells(GetColumn43.Name).Value = StringTable.CachedString559()
                Case 1
                    GetGrid13.CurrentRow.Cells(GetColumn43.Name).Value = StringTable.CachedString560()
                Case 5
                    GetGrid13.CurrentRow.Cells(GetColumn43.Name).Value = StringTable.CachedString561()
                Case Else
                    GetGrid13.CurrentRow.Cells(GetColumn43.Name).Value = StringTable.CachedString557()
            End Select

            Me.GetGrid13.CurrentRow.Cells(GetColumn39.Name).Selected = True
            GetTextBox172.Text = StringTable.EmptyText()
            CType(GetPanelGrid14, Control).Visible = False
            Me.GetGrid13.Focus()

        End If

    End Sub

    Private Sub ShowEditPanel(sender As Object, e As EventArgs)
        If CurrentCode > 0 Then
            DataHelpers.SelectMatchingRow(GetGrid15, GetGrid15.Columns(GetColumn2.Name).Index, GetGrid15.Columns(GetColumn9.Name).Index, CurrentCode)
        ElseIf GetGrid15.RowCount > 0 Then
            GetGrid15.Item(GetColumn2.Name, 0).Selected = True
        End If
        CType(GetPanelGrid14, Control).Visible = True
        CType(GetPanelGrid14, Control).BringToFront()
        CType(GetEntryPanel, Control).Enabled = False
        GetGrid15.Focus()
    End Sub

    Private Sub ToggleEditMode(sender As Object, e As EventArgs)
        CType(GetStylishButton8, Control).Visible = True
        If CType(GetTextBox3, TextBox).Text.Trim = StringTable.EmptyText() Then
            Try
                If Not _editModeActive Then
                    _editModeActive = True
                    ShowEditPanel(sender, e)
                Else
                    _editModeActive = False
                End If
            Catch

            End Try
        End If
    End Sub

    Private Sub HandleKeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Space Then ShowEditPanel(sender, e)
    End Sub

    Private Sub HandleLabelClick(sender As Object, e As EventArgs)
        DataHelpers.SetControlTooltip(HintLabel)
    End Sub

    Private Sub SavePanelVisibility(sender As Object, e As EventArgs)
        DataHelpers.GridPanelVisible = CType(GetPanelGrid14, Control).Visible
    End Sub

    Private Sub SyncTextBoxes(sender As Object, e As EventArgs)
        CType(HelpBox, TextBox).Text = CType(GetHelpBox, TextBox).Text
        Me.GetSummaryText.Text = CType(GetHelpBox, TextBox).Text
    End Sub

    Private Sub ConfirmPrimaryUpdate(sender As Object, e As EventArgs)
        If DataHelpers.IsAdminUser Or DataHelpers.IsSuperUser Then
            If _exportFormat <> StringTable.EmptyText() Then
                If MsgBox(StringTable.LazyString1941() & _itemName & StringTable.LazyString1937() & _exportFormat & StringTable.LazyString1938(), MsgBoxStyle.YesNo, StringTable.LazyString1994()) = MsgBoxResult.Yes Then
                    StatusFiles.WriteSecondaryStatusFile(_exportFormat, 2021)
                End If
            Else
                MsgBox(StringTable.LazyString1974(), vbOKOnly)
            End If
        End If
    End Sub

    Private Sub ConfirmSecondaryUpdate(sender As Object, e As EventArgs)
        If DataHelpers.IsAdminUser Or DataHelpers.IsSuperUser Then
            If _exportPath <> StringTable.EmptyText() Then
                If MsgBox(StringTable.LazyString1944() & _itemName & StringTable.LazyString1937() & _exportPath & StringTable.LazyString1938(), MsgBoxStyle.YesNo, StringTable.LazyString1995()) = MsgBoxResult.Yes Then
                    StatusFiles.WriteStatusFile(_exportPath, 2021)
                End If
            Else
                MsgBox(StringTable.LazyString1940(), vbOKOnly)
            End If
        End If
    End Sub

    Private Sub ConfirmFirstTextUpdate(sender As Object, e As EventArgs)
        If DataHelpers.IsAdminUser Or DataHelpers.IsSuperUser Then
            Dim oriName As String = GetLabelNine.Text.Trim
            Dim newName As String = CType(GetFirstEntryBox, TextBox).Text.Trim
            If newName <> StringTable.EmptyText() Then
                If MsgBox(StringTable.LazyString1941() & oriName & StringTable.LazyString1937() & newName & StringTable.LazyString1938(), MsgBoxStyle.YesNo, StringTable.LazyString1996()) = MsgBoxResult.Yes Then
                    StatusFiles.WriteSecondaryStatusFile(newName, 2021)
                End If
            Else
                MsgBox(StringTable.LazyString1943(), vbOKOnly)
            End If
        End If
    End Sub

    Private Sub ConfirmSecondTextUpdate(sender As Object, e As EventArgs)
        If DataHelpers.IsAdminUser Or DataHelpers.IsSuperUser Then
            Dim oriName As String = GetLabelNine.Text.Trim
            Dim newName As String = CType(GetSecondEntryBox, TextBox).Text.Trim
            If newName <> StringTable.EmptyText() Then
                If MsgBox(StringTable.LazyString1936() & oriName & StringTable.LazyString1937() & newName & StringTable.LazyString1938(), MsgBoxStyle.YesNo, StringTable.LazyString1997()) = MsgBoxResult.Yes Then
                    StatusFiles.WriteStatusFile(newName, 2021)
                End If
            Else
                MsgBox(StringTable.LazyString1940(), vbOKOnly)
            End If
        End If
    End Sub

    Private Sub ConfirmFirstTextReplace(sender As Object, e As EventArgs)
        If DataHelpers.IsAdminUser Or DataHelpers.IsSuperUser Then
            Dim oriName As String = GetLabelNine.Text.Trim
            Dim newName As String = CType(GetSecondEntryBox, TextBox).Text.Trim
            If newName <> StringTable.EmptyText() Then
                If MsgBox(StringTable.LazyString1936() & oriName & StringTable.LazyString1937() & newName & StringTable.LazyString1938(), MsgBoxStyle.YesNo, StringTable.LazyString1998()) = MsgBoxResult.Yes Then
                    StatusFiles.WriteStatusFile(newName, 2022)
                End If
            Else
                MsgBox(StringTable.LazyString1940(), vbOKOnly)
            End If
        End If
    End Sub

    Private Sub ConfirmSecondTextReplace(sender As Object, e As EventArgs)
        If DataHelpers.IsAdminUser Or DataHelpers.IsSuperUser Then
            Dim oriName As String = GetLabelNine.Text.Trim
            Dim newName As String = CType(GetFirstEntryBox, TextBox).Text.Trim
            If newName <> StringTable.EmptyText() Then
                If MsgBox(StringTable.LazyString1941() & oriName & StringTable.LazyString1937() & newName & StringTable.LazyString1938(), MsgBoxStyle.YesNo, StringTable.LazyString1999()) = MsgBoxResult.Yes Then
                    StatusFiles.WriteSecondaryStatusFile(newName, 2022)
                End If
            Else
                MsgBox(StringTable.LazyString1943(), vbOKOnly)
            End If
        End If
    End Sub

    Private Sub ConfirmPrimaryDelete(sender As Object, e As EventArgs)
        If DataHelpers.IsAdminUser Or DataHelpers.IsSuperUser Then
            If _exportFormat <> StringTable.EmptyText() Then
                If MsgBox(StringTable.LazyString1941() & _itemName & StringTable.LazyString1937() & _exportFormat & StringTable.LazyString1938(), MsgBoxStyle.YesNo, StringTable.LazyString2000()) = MsgBoxResult.Yes Then
                    StatusFiles.WriteSecondaryStatusFile(_exportFormat, 2024)
                End If
            Else
                MsgBox(StringTable.LazyString1974(), vbOKOnly)
            End If
        End If
    End Sub

    Private Sub ConfirmSecondaryDelete(sender As Object, e As EventArgs)
        If DataHelpers.IsAdminUser Or DataHelpers.IsSuperUser Then
            If _exportPath <> StringTable.EmptyText() Then
                If MsgBox(StringTable.LazyString1944() & _itemName & StringTable.LazyString1937() & _exportPath & StringTable.LazyString1938(), MsgBoxStyle.YesNo, StringTable.LazyString2001()) = MsgBoxResult.Yes Then
                    StatusFiles.WriteStatusFile(_exportPath, 2024)
                End If
            Else
                MsgBox(StringTable.LazyString1940(), vbOKOnly)
            End If
        End If
    End Sub

#Region "maintain_master"
    Private Sub ExportToExcel(sender As Object, e As EventArgs)
        Try
            Dim oFolder As String = DataHelpers.TemplateFolder & StringTable.LazyString2002()
            If Forms2.FileHelper.FileSystem.FileExists(oFolder) Then

                Dim eFolder As String = DataHelpers.OutputFolder & StringTable.LazyString2002()
                Dim ExApp As Microsoft.Office.Interop.Excel.Application = New Microsoft.Office.Interop.Excel.ApplicationClass()
                Dim ExSH As Microsoft.Office.Interop.Excel.Worksheet
                Dim Exbook As Microsoft.Office.Interop.Excel.Workbook
                Dim rowIn As Integer = 2
                Dim i As Integer = 0
                Dim q As Integer = 0
                Dim cmd_B As OleDbCommand = Nothing
                Dim rdr_B As OleDbDataReader
                Dim cnn_A As OleDbConnection

                Dim querySQL As String = StringTable.EmptyText()
                ExApp.Workbooks.Open(oFolder) 'Path+FileName
                Exbook = ExApp.Workbooks.Item(1)
                ExSH = Exbook.Worksheets(1)

                While i < GetExportGrid.RowCount

                    If GetExportGrid.Item(StringTable.CachedString701(), i).Value Then

                        querySQL += IIf(querySQL.Trim = StringTable.EmptyText(), StringTable.LazyString2003(), StringTable.GetString1076()) & GetExportGrid.Item(StringTable.CachedString773(), i).Value
                    End If

                    i = i + 1
                End While

                If querySQL.Trim = StringTable.EmptyText() Then
                    If mySWTOOL.melraRel.ToolModule.queryStr.IndexOf(StringTable.LazyString2004()) > -1 Then
                        querySQL = Mid(mySWTOOL.melraRel.ToolModule.queryStr, 1, mySWTOOL.melraRel.ToolModule.queryStr.IndexOf(StringTable.LazyString2004()))
                    Else
                        querySQL = mySWTOOL.melraRel.ToolModule.queryStr
                    End If
                Else
                    querySQL &= StringTable.ListCloseText()

                End If
                cmd_B = New OleDbCommand(StringTable.LazyString2005() & querySQL & StringTable.LazyString2006(), DataHelpers.Db.connectionString)
                rdr_B = cmd_B.ExecuteReader()
                While rdr_B.Read
                    ExSH.Cells(rowIn, StringTable.CachedText1436()).Value = rdr_B(StringTable.CachedText1302()).ToString
                    ExSH.Cells(rowIn, StringTable.FirstColumnLetter()).Value = rdr_B(StringTable.CodeFieldName()).ToString
                    ExSH.Cells(rowIn, StringTable.CachedString700()).Value = DataHelpers.QueryValue(DataHelpers.DataConnection.connectionString, StringTable.LazyString2008() & rdr_B(StringTable.LazyString2009()), False)
                    ExSH.Cells(rowIn, StringTable.LazyString2010()).Value = mySWTOOL.melraRel.ToolModule.SetDateInShowFormat(rdr_B(StringTable.CachedString723()).ToString)
                    ExSH.Cells(rowIn, StringTable.CachedText1434()).Value = rdr_B(StringTable.CachedText1283()).ToString
                    ExSH.Cells(rowIn, StringTable.CachedText1208()).Value = rdr_B(StringTable.CachedText1284()).ToString
                    ExSH.Cells(rowIn, StringTable.CopyColumnLetter()).Value = ExSH.Cells(rowIn, StringTable.LazyString2010()).Value
                    rowIn += 1
                End While


                cnn_A = Nothing
                DataHelpers.CloseReader(cmd_B, rdr_B, cnn_A)
                If Forms2.FileHelper.FileSystem.FileExists(eFolder) Then Try : Forms2.FileHelper.FileSystem.DeleteFile(eFolder) : Catch : End Try

                ExSH.SaveAs(eFolder)
                Exbook.Close()
                ExApp.Quit()
                DataHelpers.OpenWithAltTool(eFolder)

            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try


    End Sub
#End Region

    Private Sub ConfirmPrimaryReplace(sender As Object, e As EventArgs)
        If DataHelpers.IsAdminUser Or DataHelpers.IsSuperUser Then
            If _exportFormat <> StringTable.EmptyText() Then
                If MsgBox(StringTable.LazyString1941() & _itemName & StringTable.LazyString1937() & _exportFormat & StringTable.LazyString1938(), MsgBoxStyle.YesNo, StringTable.LazyString1999()) = MsgBoxResult.Yes Then
                    StatusFiles.WriteSecondaryStatusFile(_exportFormat, 2022)
                End If
            Else
                MsgBox(StringTable.LazyString1974(), vbOKOnly)
            End If
        End If
    End Sub

    Private Sub ToggleSidePanel(sender As Object, e As EventArgs)
        If DataHelpers.IsAdminUser Or DataHelpers.IsSuperUser Then
            If GetPnlActButn.Visible Then
                GetPnlActButn.Visible = False
            Else
                GetPnlActButn.Visible = True
            End If
        End If
    End Sub

    Private Sub ConfirmSecondaryReplace(sender As Object, e As EventArgs)
        If DataHelpers.IsAdminUser Or DataHelpers.IsSuperUser Then
            If _exportPath <> StringTable.EmptyText() Then
                If MsgBox(StringTable.LazyString1944() & _itemName & StringTable.LazyString1937() & _exportPath & StringTable.LazyString1938(), MsgBoxStyle.YesNo, StringTable.LazyString1998()) = MsgBoxResult.Yes Then
                    StatusFiles.WriteStatusFile(_exportPath, 2022)
                End If
            Else
                MsgBox(StringTable.LazyString1940(), vbOKOnly)
            End If
        End If
    End Sub

    Private Sub ConfirmPrimaryRemove(sender As Object, e As EventArgs)
        If DataHelpers.IsAdminUser Or DataHelpers.IsSuperUser Then
            If _exportFormat <> StringTable.EmptyText() Then
                If MsgBox(StringTable.LazyString1941() & _itemName & StringTable.LazyString1937() & _exportFormat & StringTable.LazyString1938(), MsgBoxStyle.YesNo, StringTable.LazyString2011()) = MsgBoxResult.Yes Then
                    StatusFiles.WriteSecondaryStatusFile(_exportFormat, 2023)
                End If
            Else
                MsgBox(StringTable.LazyString1974(), vbOKOnly)
            End If
        End If
    End Sub

    Private Sub ConfirmSecondaryRemove(sender As Object, e As EventArgs)
        If DataHelpers.IsAdminUser Or DataHelpers.IsSuperUser Then
            If _exportPath <> StringTable.EmptyText() Then
                If MsgBox(StringTable.LazyString1944() & _itemName & StringTable.LazyString1937() & _exportPath & StringTable.LazyString1938(), MsgBoxStyle.YesNo, StringTable.LazyString2012()) = MsgBoxResult.Yes Then
                    StatusFiles.WriteStatusFile(_exportPath, 2023)
                End If
            Else
                MsgBox(StringTable.LazyString1940(), vbOKOnly)
            End If
        End If
    End Sub
End Class
End Namespace
