Imports System.Data.OleDb
Imports System.Math
Imports App.Forms
Imports Localization

Namespace App
Partial Public Class EntryForm
    Inherits System.Windows.Forms.Form

#Region "BC127"
    Private Sub LoadSelectedRow(sender As Object, e As System.EventArgs) 'EDIT

        If IsNothing(Me.MainGrid.CurrentRow) = False Then
            DataHelpers.ReturnDateEditMode = True 'MENGUPDATE TANGGAL KEMBALI SEKARANG

            Forms2.MainForm.ReturnForm.ReturnQty = Forms2.MainForm.ReturnForm.BorrowQty 'NILAI Qty kembali = Qty pinjam saat edit Tanggal Kembali

            Forms2.MainForm.ReturnForm.ProcedureId = IIf(Mode = BalanceTools.Choice01, Forms2.MainForm.ReturnForm.AltProcedureId, Forms2.MainForm.ReturnForm.DefaultProcedureId) 'mengubah id_procedure berdasarkan jenis procedure

            Forms2.MainForm.ReturnForm.ItemHelpBox.Text = Me.MainGrid.CurrentRow.Cells(Me.GetRankColumn.Name).Value
            Forms2.MainForm.ReturnForm.ItemId = Me.MainGrid.CurrentRow.Cells(Me.GetDgPARTYID.Name).Value

            Forms2.MainForm.ReturnForm.Show()
            Forms2.MainForm.ReturnForm.ItemHelpBox.SetHelpValue(Me.MainGrid.CurrentRow.Cells(Me.GetDgPARTYID.Name).Value)

            Forms2.MainForm.ReturnForm.EditModeCheck.Checked = True
        End If

    End Sub
#End Region

#Region "BD127"
    Private Sub RecalculateTotals(sender As Object, e As System.EventArgs)

        Try
            Dim ConnectionList As New ArrayList()

            Dim NamaFile As String
            Dim DblKolom As Double = 0
            Dim SqlCommand As OleDb.OleDbCommand
            Dim DBReader As OleDb.OleDbDataReader

            Try
                For i As Integer = 2017 To DataHelpers.currentPeriod - 1

                    Try
                        Dim ConnX1 As New OleDb.OleDbConnection(StringTable.LazyString1955 & DataHelpers.BasePath & StringTable.GetString1043 & i & StringTable.LazyString1956 & StatusFiles.TitleText & StringTable.ConnectionSuffix)
                        ConnX1.Open()
                        ConnectionList.Add(ConnX1)
                    Catch ex As Exception

                    End Try

                Next
            Catch ex As Exception

            End Try

            Forms2.MainForm.ProgressForm.ProgressMeter.Maximum = Val(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString1957 & BalanceTools.Choice29 & StringTable.LazyString1958 & BalanceTools.Choice38, False))
            Forms2.MainForm.ProgressForm.ProgressMeter.Step = 1

            Forms2.MainForm.ProgressForm.StartProgress(StringTable.BlankText)

            NamaFile = StringTable.BlankText

            SqlCommand = New OleDb.OleDbCommand(StringTable.LazyString1959 & BalanceTools.Choice29 & StringTable.LazyString1958 & BalanceTools.Choice38, DataHelpers.ConnectionHolder2.connectionString)

            DBReader = SqlCommand.ExecuteReader

            While DBReader.Read()


                Try
                    Forms2.MainForm.ProgressForm.StepProgress()

                    Try
                        NamaFile = StringTable.BlankText
                        If DBReader(StringTable.CachedString778) > 0 Then NamaFile = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.LazyString1960 & DBReader(StringTable.CachedString778), False)
                    Catch

                    End Try

                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString1134 & NamaFile & StringTable.GetString1107 & DBReader(StringTable.KeyColumn), False, True, StringTable.BlankText)
                Catch

                End Try

                Try
                    If DBReader(StringTable.TypeColumn) = BalanceTools.Choice29 Or DBReader(StringTable.TypeColumn) = BalanceTools.Choice38 Then
                        Dim Qty As Double = DBReader(StringTable.CachedString730)

                        DblKolom = Val(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString1961 & IIf(DBReader(StringTable.LazyString1962) = BalanceTools.Choice01, 2, 1) & StringTable.LazyString1963 & DBReader(StringTable.KeyColumn), False))

                        For f As Integer = 0 To ConnectionList.Count - 1

                            Try
                                DblKolom = DblKolom + Val(DataHelpers.ExecuteNonQuery(ConnectionList(f), StringTable.LazyString1961 & IIf(DBReader(StringTable.LazyString1962) = BalanceTools.Choice01, 2, 1) & StringTable.LazyString1964 & DataHelpers.currentPeriod & StringTable.LazyString1965 & DBReader(StringTable.KeyColumn), False))

                            Catch

                            End Try

                        Next

                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString1966 & IIf(DblKolom >= Qty, StringTable.CachedText1208, IIf(DblKolom > 0, StringTable.CachedText1210, StringTable.GetString1102)) & StringTable.LazyString1967 & Round(Qty - DblKolom, 0) & StringTable.GetString1046 & DBReader(StringTable.KeyColumn), False, True, StringTable.BlankText)

                    End If
                Catch

                End Try

            End While

            SqlCommand.Dispose()

            DBReader.Close()

            For i As Integer = 0 To ConnectionList.Count - 1
                Try
                    CallByName(ConnectionList(i), StringTable.CleanupMethodName, CallType.Method)
                Catch

                End Try
            Next


            Forms2.MainForm.ProgressForm.Close()
        Catch

        End Try

        ReloadGrid()

    End Sub
#End Region

#Region "BD115"
    Private Sub ExportSelection(sender As Object, e As System.EventArgs)

        If DataHelpers.FilterMode2 Then
            DataHelpers.FillGrid(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString1930 & IIf(GetComboBox22.SelectedIndex > 0, StringTable.LazyString1968 & GetComboBox22.Text & StringTable.LazyString1969, StringTable.BlankText) & StringTable.LazyString1970 & BalanceTools.Choice29 & StringTable.GetString1022 & BalanceTools.Choice38 & StringTable.LazyString1932, GetGrid15)
        ElseIf DataHelpers.FilterMode3 Then
            DataHelpers.FillGrid(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString1933 & IIf(GetComboBox22.SelectedIndex > 0, StringTable.LazyString1968 & GetComboBox22.Text & StringTable.LazyString1969, StringTable.BlankText) & StringTable.LazyString1970 & BalanceTools.Choice29 & StringTable.GetString1022 & BalanceTools.Choice38 & StringTable.LazyString1932, GetGrid15)
        ElseIf DataHelpers.FilterMode1 Then
            DataHelpers.FillGrid(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString1971 & IIf(GetComboBox22.SelectedIndex > 0, StringTable.LazyString1972 & GetComboBox22.Text & StringTable.GetString1059, StringTable.BlankText) & StringTable.LazyString1934, GetGrid15)
        Else
            DataHelpers.FillGrid(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString1973 & IIf(GetComboBox22.SelectedIndex > 0, StringTable.LazyString1972 & GetComboBox22.Text & StringTable.GetString1059, StringTable.BlankText) & StringTable.LazyString1934, GetGrid15)

        End If

        GetGrid15.Focus()

    End Sub

    Private Sub ConfirmDelete(sender As Object, e As System.EventArgs)
        If DataHelpers.FilterMode1 Or DataHelpers.FilterMode3 Then
            If _exportFormat <> StringTable.BlankText Then
                If MsgBox(StringTable.LazyString1941 & _itemName & StringTable.LazyString1937 & _exportFormat & StringTable.LazyString1938, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    StatusFiles.WriteSecondaryStatusFile(_exportFormat, 2019)
                End If
            Else
                MsgBox(StringTable.LazyString1974)
            End If
        End If
    End Sub
#End Region

#Region "BE115"
    Private Sub ToggleFilterPanel(sender As Object, e As System.EventArgs)

        GetStylishButton7.Visible = True
        If GetTextBox2.Text.Trim = StringTable.BlankText Then
            Try
                If _editModeActive = False Then
                    _editModeActive = True
                    RefreshSelectedRow(sender, e)
                Else
                    _editModeActive = False
                End If
            Catch

            End Try
        End If

    End Sub

#End Region

#Region "BF115"
    Private Sub RunReport(sender As Object, e As System.EventArgs)

        Try

            If IsNothing(Me.MainGrid.CurrentRow) = False Then

                Dim NamaFileJoin, NamaFileArray(11) As String

                NamaFileJoin = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.LazyString1975 & RecordId, False)

                NamaFileArray(0) = Application.StartupPath & StringTable.GetString1027
                NamaFileArray(1) = 2
                NamaFileArray(2) = StringTable.LazyString1976 & ReadPeriodValues(NamaFileArray(7), NamaFileArray(8), NamaFileArray(9), IIf(NamaFileJoin.Trim <> StringTable.BlankText, StringTable.LazyString1977 & NamaFileJoin & StringTable.GetString1059, StringTable.BlankText)) & StringTable.LazyString1976

                For i As Integer = 0 To Me.MainGrid.RowCount - 1
                    If Me.MainGrid.Item(StringTable.CachedString701, i).Value Then
                        NamaFileArray(3) = NamaFileArray(3) & IIf(NamaFileArray(3) = StringTable.BlankText, StringTable.BlankText, StringTable.LazyString1978) & Me.MainGrid.Item(StringTable.CachedString722, i).Value

                        NamaFileArray(4) = NamaFileArray(4) & IIf(NamaFileArray(4) = StringTable.BlankText, StringTable.BlankText, StringTable.LazyString1978) & StringTable.LazyString1976 & Me.MainGrid.Item(StringTable.CachedString729, i).Value & StringTable.LazyString1976

                        NamaFileArray(5) = NamaFileArray(5) & IIf(NamaFileArray(5) = StringTable.BlankText, StringTable.BlankText, StringTable.LazyString1978) & Me.MainGrid.Item(StringTable.CachedString731, i).Value
                    End If
                Next

                If NamaFileArray(3) = StringTable.BlankText Then
                    NamaFileArray(3) = Me.MainGrid.CurrentRow.Cells(StringTable.CachedString722).Value

                    NamaFileArray(4) = StringTable.LazyString1976 & Me.MainGrid.CurrentRow.Cells(StringTable.CachedString729).Value & StringTable.LazyString1976

                    NamaFileArray(5) = Me.MainGrid.CurrentRow.Cells(StringTable.CachedString731).Value

                End If

                NamaFileArray(6) = StringTable.LazyString1979

                NamaFileArray(10) = InputBox(StringTable.LazyString1980, StringTable.LazyString1981, StringTable.DefaultAnswer)
                NamaFileArray(11) = DataHelpers.ArchiveRoot

                If Trim(NamaFileArray(10)) <> StringTable.ExpectedAnswer Then NamaFileArray(10) = StringTable.DefaultAnswer

                Shell(NamaFileArray(0) & StringTable.GetString1155 & NamaFileArray(1) & StringTable.GetString1155 & NamaFileArray(2) & StringTable.GetString1155 & NamaFileArray(3) & StringTable.GetString1155 & NamaFileArray(4) & StringTable.GetString1155 & NamaFileArray(5) & StringTable.GetString1155 & NamaFileArray(6) & StringTable.GetString1155 & NamaFileArray(7) & StringTable.GetString1155 & NamaFileArray(8) & StringTable.GetString1155 & NamaFileArray(9) & StringTable.GetString1155 & NamaFileArray(10) & StringTable.GetString1155 & NamaFileArray(11), vbNormalFocus)

            End If

        Catch

            MsgBox(Err.Description)

        End Try

    End Sub

    Public Function ReadPeriodValues(ByRef firstValue As Integer, ByRef secondValue As Integer, ByRef thirdValue As Integer, Optional filter As String = "") As String
        Dim result As String = StringTable.LazyString1982
        Dim connection As OleDbConnection = Nothing

        firstValue = 0
        secondValue = 0
        thirdValue = 0

        Try
            If IsNothing(DataHelpers.ConnectionHolder3.connectionString) = False Then

                DataHelpers.ConnectionHolder3.command = New OleDb.OleDbCommand(StringTable.LazyString1983 & IIf(filter.Trim = StringTable.BlankText, StringTable.LazyString1984, filter), DataHelpers.ConnectionHolder3.connectionString)
                DataHelpers.ConnectionHolder3.reader = DataHelpers.ConnectionHolder3.command.ExecuteReader

                DataHelpers.ConnectionHolder3.reader.Read()

                If DataHelpers.ConnectionHolder3.reader.HasRows Then
                    result = DataHelpers.ConnectionHolder3.reader(StringTable.LazyString1985).ToString.Trim

                    If result.Trim = StringTable.BlankText Then result = StringTable.LazyString1982

                    firstValue = Val(DataHelpers.ConnectionHolder3.reader(StringTable.LazyString1986).ToString)
                    secondValue = Val(DataHelpers.ConnectionHolder3.reader(StringTable.LazyString1987).ToString)
                    thirdValue = Val(DataHelpers.ConnectionHolder3.reader(StringTable.LazyString1988).ToString)

                End If

                DataHelpers.ReleaseResources(DataHelpers.ConnectionHolder3.command, DataHelpers.ConnectionHolder3.reader, Nothing)
            End If

        Catch

            MsgBox(Err.Description)
        End Try

        Return result

    End Function

#End Region

#Region "BF125"
    Private Sub ConfirmUpdateName(sender As Object, e As System.EventArgs)

        If DataHelpers.FilterMode1 Or DataHelpers.FilterMode3 Then

            Dim Caption As String = GetLabelNine.Text.Trim

            Dim IDE As String = CodeTextBox.Text.Trim

            If IDE <> StringTable.BlankText Then
                If MsgBox(StringTable.LazyString1936 & Caption & StringTable.LazyString1937 & IDE & StringTable.LazyString1938, MsgBoxStyle.YesNo, StringTable.LazyString1939) = MsgBoxResult.Yes Then
                    StatusFiles.WriteStatusFile(IDE, 2020)
                End If
            Else
                MsgBox(StringTable.LazyString1940)
            End If
        End If

    End Sub

    Private Sub ConfirmUpdateCode(sender As Object, e As System.EventArgs)
        If DataHelpers.FilterMode1 Or DataHelpers.FilterMode3 Then
            If _exportPath <> StringTable.BlankText Then
                If MsgBox(StringTable.LazyString1944 & _itemName & StringTable.LazyString1937 & _exportPath & StringTable.LazyString1938, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    StatusFiles.WriteStatusFile(_exportPath, 2020)
                End If
            Else
                MsgBox(StringTable.LazyString1940)
            End If
        End If
    End Sub

    Private Sub ConfirmRenameItem(sender As Object, e As System.EventArgs)

        If DataHelpers.FilterMode1 Or DataHelpers.FilterMode3 Then
            Dim Caption As String = GetLabelNine.Text.Trim

            Dim IDE As String = NameTextBox.Text.Trim

            If IDE <> StringTable.BlankText Then
                If MsgBox(StringTable.LazyString1941 & Caption & StringTable.LazyString1937 & IDE & StringTable.LazyString1938, MsgBoxStyle.YesNo, StringTable.LazyString1942) = MsgBoxResult.Yes Then
                    StatusFiles.WriteSecondaryStatusFile(IDE, 2020)
                End If
            Else
                MsgBox(StringTable.LazyString1943)
            End If
        End If

    End Sub

    Private Sub ConfirmEditSelected(sender As Object, e As System.EventArgs)
        If DataHelpers.FilterMode1 Or DataHelpers.FilterMode3 Then
            If _exportFormat <> StringTable.BlankText Then
                If MsgBox(StringTable.LazyString1941 & _itemName & StringTable.LazyString1937 & _exportFormat & StringTable.LazyString1938, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    StatusFiles.WriteSecondaryStatusFile(_exportFormat, 2020)
                End If
            Else
                MsgBox(StringTable.LazyString1974)
            End If
        End If
    End Sub




#End Region

#Region "BA125"

    Private Sub OnKeyDownOpen(sender As Object, e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Space Or e.KeyCode = Keys.F1 Then

            RefreshSelectedRow(sender, e)

        End If
    End Sub

#End Region

#Region "BB125"
    Private Sub ApplyDefaultAmount(sender As Object, e As System.EventArgs)

        Dim ResultHarga As Double = 0

        If GetFlag17.Checked = True Then
            ResultHarga = 2200
        End If

        Me.GetTextBox09.Text = ResultHarga

        RefreshTotals()
    End Sub
#End Region

End Class
End Namespace
