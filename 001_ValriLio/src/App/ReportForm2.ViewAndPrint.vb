Imports System.Data.OleDb
Imports App.Forms.DataHelpers
Imports Localization.StringTable

Namespace App
Partial Public Class ReportForm2
    Inherits Form

    Private Sub ReplaceValue(value As String)

        Dim message As String = GetString5749()
        Select Case value
            Case GetString1018()
                message &= GetString5750()
            Case GetString1102()
                message &= GetString5751()
        End Select
        Try
            If MsgBox(message, MsgBoxStyle.YesNo, GetConfirmTitle()) = MsgBoxResult.Yes Then
                Dim rowIndex As Integer = 0
                Dim newValue As String = value
                If GetOnceOption().Checked Then
                    rowIndex = GetGrid().CurrentRow.Index
                    ExecuteNonQuery(ConnectionHolder2.connectionString, CachedText1268() & _filterText & GetQueryPartText() & newValue & GetString5743() & GetGrid().Item(GetText3667(), rowIndex).Value, False, True, GetDefaultText())
                    GetGrid().Item(GetString3896(), rowIndex).Value = newValue
                    Me.ColorizeRow(rowIndex)
                Else
                    For rowIndex = 0 To GetGrid().Rows.Count - 1
                        If (GetQuarterlyOption().Checked And GetGrid().Item(GetText3662(), rowIndex).Value = True) Or GetYearlyOption().Checked Then
                            ExecuteNonQuery(ConnectionHolder2.connectionString, CachedText1268() & _filterText & GetQueryPartText() & newValue & GetString5743() & GetGrid().Item(GetText3667(), rowIndex).Value, False, True, GetDefaultText())
                            If GetGrid().Item(CachedString5443(), rowIndex).Value.ToString = GetMatchText() Then
                                GetGrid().Item(GetString3896(), rowIndex).Value = newValue
                                Me.ColorizeRow(rowIndex)
                            End If
                        End If
                    Next
                End If
                message = GetDefaultText()
                Select Case value
                    Case GetString1018()
                        message &= GetString5752()
                    Case GetString1102()
                        message &= GetString5753()
                End Select
                MsgBox(message, MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

#Region "搜尋分組+時間"
    Private Sub OnLeftModeChanged(sender As Object, e As EventArgs)
        If GetListPanel().Visible = False Then
            _leftViewMode = GetDefaultText()
            GetSortBox().Text = GetPlaceholderText()
        Else
            Select Case GetSortBox().SelectedIndex
                Case 1
                    _leftViewMode = GetLeftModeText1()
                Case 2
                    _leftViewMode = GetLeftModeText2()
                Case Else
                    _leftViewMode = GetDefaultText()
            End Select

            Me.RefreshList()
        End If
    End Sub
    Private Sub OnRightModeChanged(sender As Object, e As EventArgs)
        If GetListPanel().Visible = False Then
            _lastMessage2 = GetDefaultText()
            GetGroupBox().Text = GetPlaceholderText()
        Else
            Select Case GetGroupBox().SelectedIndex
                Case 1
                    _lastMessage2 = GetRightModeText1()
                Case 2
                    _lastMessage2 = GetRightModeText2()
                Case Else
                    _lastMessage2 = GetDefaultText()
            End Select
            Me.RefreshList()
        End If
    End Sub
    Private Sub SwitchToDetailView(sender As Object, e As EventArgs)
        GetCountLabel().Text = GetString5754()
        GetFooterPanel().Visible = False
        GetSidePanel().Visible = True
        GetYearlyOption().Checked = True
    End Sub

    Private Sub SwitchToSummaryView(sender As Object, e As EventArgs)
        GetCountLabel().Text = GetString5755()
        GetSidePanel().Visible = False
        GetFooterPanel().Visible = True
        GetDailyOption().Checked = True
    End Sub

    Private Sub OnEmptyEvent(sender As Object, e As EventArgs)
    End Sub

#End Region

    Public Function QueryDistinctValues(connection As OleDbConnection, source As String, columnName As String, filter As String)
        Dim results As New ArrayList
        Dim command As OleDbCommand = Nothing
        Dim reader As OleDbDataReader = Nothing
        command = New OleDbCommand(GetString5756() & columnName & GetString5757() & source & filter & GetString1052() & columnName & GetString5758(), connection)
        Try
            reader = command.ExecuteReader

            Do While reader.Read()
                If Not reader.Item(columnName).ToString.Trim = GetDefaultText() Then
                    results.Add(reader.Item(columnName).ToString.ToUpper.Trim)
                End If
            Loop

        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information)
        Finally
            CloseQuery(command, reader, Nothing)
        End Try
        Return results
    End Function

    Private Sub TogglePanel(sender As Object, e As EventArgs)
        If Not GetPanel1().Visible Then
            GetBodyPanel().Visible = True
            GetBodyPanel().BringToFront()
        Else
            GetBodyPanel().SendToBack()
            GetBodyPanel().Visible = False
        End If
    End Sub

    Private Sub HidePanel2(sender As Object, e As EventArgs)
        GetBodyPanel().SendToBack()
        GetBodyPanel().Visible = False

    End Sub

    Private Sub ColorizeRow(rowIndex As Integer)
        Try
            If CallByName(CallByName(GetGrid().Rows.Item(rowIndex).Cells.Item(GetString3896()).Value, GetCachedString2859(), CallType.Get), GetCachedString2860(), CallType.Get) = GetString1018() Then
                GetGrid().Rows.Item(rowIndex).DefaultCellStyle.BackColor = Color.Gainsboro
            End If
            If CallByName(CallByName(GetGrid().Rows.Item(rowIndex).Cells.Item(GetString3898()).Value, GetCachedString2859(), CallType.Get), GetCachedString2860(), CallType.Get) = GetString1018() Then
                GetGrid().Rows.Item(rowIndex).DefaultCellStyle.BackColor = Color.Beige
            End If

            If GetListPanel().Visible Then

                If CallByName(CallByName(GetGrid().Rows.Item(rowIndex).Cells.Item(GetString3898()).Value, GetCachedString2859(), CallType.Get), GetCachedString2860(), CallType.Get) <> GetString1018() And CallByName(CallByName(GetGrid().Rows.Item(rowIndex).Cells.Item(GetString3896()).Value, GetCachedString2859(), CallType.Get), GetCachedString2860(), CallType.Get) <> GetString1018() Then
                    GetGrid().Rows.Item(rowIndex).DefaultCellStyle.BackColor = Color.White
                End If
            End If
        Catch
        End Try
    End Sub

    Private Sub OnGridSelectionChanged(sender As Object, e As EventArgs)
        Try
            If Not IsNothing(GetGrid().CurrentRow) Then

                Me.GenerateDocument(GetGrid().CurrentRow.Cells(GetText3667()).Value)
            End If
        Catch
        End Try
    End Sub

    Private Sub ShowGridView(sender As Object, e As EventArgs)
        Me.MainPanel.Visible = True
        GetDetailsPanel().Visible = False
        GetGrid().Focus()
    End Sub

    Private Sub OnPageSetupClick(sender As Object, e As EventArgs)
        GetBrowser().ShowPageSetupDialog()
    End Sub

    Private Sub OnPrintClick(sender As Object, e As EventArgs)
        GetBrowser().ShowPrintDialog()
    End Sub
    Private Sub OnPrintPreviewClick(sender As Object, e As EventArgs)
        GetBrowser().ShowPrintPreviewDialog()
    End Sub
    Function SplitAroundMarkers(startMarker As String, endMarker As String, Optional text As String = "") As Object()
        Dim parts(3) As Object
        Try

            Dim startIndex As Integer = text.IndexOf(startMarker)
            Dim endIndex As Integer = text.IndexOf(endMarker)

            parts(1) = Mid(text, startIndex + 1, endIndex - startIndex)
            parts(2) = Mid(text, 1, startIndex)
            parts(3) = Mid(text, endIndex + 1)


        Catch
        End Try
        Return parts

    End Function

End Class
End Namespace
