' Prepares the bank import form when it loads. It places the window, fills the two date boxes and
' sets up the lookup box columns. It then fills the batch grid with a query chosen by mode:
' server, sale agent or neither. After that it sets which columns and buttons show for that mode
' and fills two combo boxes. Last, it reads a target id into the public intPickGrid and, when that
' id is positive, runs a SQL statement built around it.
Imports App.Forms
Imports Localization

Namespace DataEntry
Partial Public Class BankImportForm
    Inherits Form

    Public intPickGrid As Integer

    Private Sub LoadFormData(sender As Object, e As EventArgs) Handles MyBase.Load

        DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)

        ' ToDateText gets yesterday's date and SearchItemText gets today's, both through
        ' FormatDate with True.
        ToDateText.Text = DateHelper.FormatDate(Now.Date.AddDays(-1), True)
        Me.SearchItemText.Text = DateHelper.FormatDate(Now.Date, True)

        Me.HelpBox.DbSourcePath = DataHelpers.CurrentPath
        ' The name, width and header arrays are matched by position, so all three need the same
        ' length; the last two columns get a fixed width of 1 and are not scaled.
        Me.HelpBox.DbFieldNames = {StringTable.NameFieldText, StringTable.CodeFieldText, StringTable.DateFieldText, StringTable.IdFieldText, StringTable.KeyFieldText}
        ' Widths scale with DefaultScaleNum; for example, 1.25 gives 500 and 125 for the first two
        ' columns.
        Me.HelpBox.DbFieldWidth = {CInt(400 * DataHelpers.DefaultScaleNum), CInt(100 * DataHelpers.DefaultScaleNum), CInt(100 * DataHelpers.DefaultScaleNum), 1, 1}
        Me.HelpBox.DbGridHeadText = {StringTable.CachedString527, StringTable.CachedString528, StringTable.DateHeaderText, StringTable.GetString1035, StringTable.KeyFieldText}
        Me.ItemLookupBox.DbSourceFile = DataHelpers.CurrentPath & StringTable.GetString1020

        If DataHelpers.IsImsServer Then
            DataHelpers.FillGrid(DataHelpers.Db.connectionString, StringTable.LookupString23519 & BalanceTools.Choice29 & StringTable.GetString1022 & BalanceTools.Choice38 & StringTable.GetString1023, Me.BatchGrid)
        ElseIf DataHelpers.IsImsSaleAgent Then
            DataHelpers.FillGrid(DataHelpers.Db.connectionString, StringTable.LookupString23520, Me.BatchGrid)
            ' In sale agent mode, four named columns move to display positions 4 to 7 and get
            ' fixed widths before the scaling step below runs.
            BatchGrid.Columns(StringTable.ColumnText).DisplayIndex = 4
            BatchGrid.Columns(StringTable.CachedText1351).DisplayIndex = 5
            BatchGrid.Columns(StringTable.CachedText1355).DisplayIndex = 6
            BatchGrid.Columns(StringTable.CachedText1354).DisplayIndex = 7
            BatchGrid.Columns(StringTable.ColumnText).Width = 100
            BatchGrid.Columns(StringTable.CachedText1351).Width = 40
            BatchGrid.Columns(StringTable.CachedText1355).Width = 70
            BatchGrid.Columns(StringTable.CachedText1354).Width = 60
        Else
            DataHelpers.FillGrid(DataHelpers.Db.connectionString, StringTable.GetString1026, Me.BatchGrid)
        End If

        ScreenScaler.ScaleGridColumns(Me.BatchGrid, -1)

        ' In server mode, the warehouse controls are hidden and every batch column becomes
        ' read-only; sale agent mode changes nothing here.
        If DataHelpers.IsImsServer = True Or DataHelpers.IsImsSaleAgent = True Then
            If DataHelpers.IsImsServer = True Then
                Me.LblWareHouseItem.Visible = False
                Me.WareHouseLightBox.Visible = False
                Me.CmbWareHouse.Visible = False
                For I = 0 To Me.BatchGrid.ColumnCount - 1
                    Me.BatchGrid.Columns(I).ReadOnly = True
                Next
            End If
        Else
            Try
                ' When the setting matches, each visible column is hidden and shown again only if
                ' a SecondaryRows entry flagged True in index 2 matches its upper-cased
                ' DataPropertyName. Index 1 of that entry gives the display position. The first
                ' match ends the search, and columns that were already hidden stay hidden.
                If ImportModule.RecordValues(ImportModule.SettingIndex) = StringTable.GetString1018 Then
                    For intCol = 0 To Me.BatchGrid.ColumnCount - 1

                        With Me.BatchGrid

                            If .Columns(intCol).Visible = True Then

                                .Columns(intCol).Visible = False

                                For row As Integer = 0 To ImportModule.SecondaryRows.Count - 1
                                    If ImportModule.SecondaryRows(row)(2) = True Then
                                        If ImportModule.SecondaryRows(row)(0) = UCase(.Columns(intCol).DataPropertyName) Then
                                            .Columns(intCol).DisplayIndex = ImportModule.SecondaryRows(row)(1)
                                            .Columns(intCol).Visible = True
                                            .Columns(intCol).ReadOnly = True
                                            Exit For
                                        End If

                                    End If
                                Next

                            End If
                        End With
                    Next
                End If
            Catch ex As Exception

            End Try

        End If

        ' These buttons start hidden, and only sale agent mode shows them again below.
        Me.StopButton.Visible = False
        Me.PauseButton.Visible = False

        If DataHelpers.IsImsServer = True Then
            ' Server mode replaces the five-column lookup setup from above with four columns that
            ' leave out the date field, keeping the arrays equal in length.
            Me.HelpBox.DbFieldNames = {StringTable.NameFieldText, StringTable.CodeFieldText, StringTable.IdFieldText, StringTable.KeyFieldText}
            Me.HelpBox.DbFieldWidth = {CInt(400 * DataHelpers.DefaultScaleNum), CInt(100 * DataHelpers.DefaultScaleNum), 1, 1}
            Me.HelpBox.DbGridHeadText = {StringTable.CachedString527, StringTable.CachedString528, StringTable.GetString1035, StringTable.KeyFieldText}
            Me.NextButton.Visible = False
            Me.OkButton.Visible = False
            Me.BackButton.Visible = False
        ElseIf DataHelpers.IsImsSaleAgent = True Then
            Me.StopButton.Visible = True
            Me.PauseButton.Visible = True
        End If

        Call ScreenScaler.ScaleGridColumns(Me.ItemsGrid, -1)

        Call DataHelpers.FillComboBox(DataHelpers.Accessor.connectionString, StringTable.LookupString23521, Me.SourceSelector, True)

        ' Clears the selection that filling the list may have made, so no source starts chosen.
        Me.SourceSelector.SelectedIndex = -1

        Call DataHelpers.FillComboBox(DataHelpers.Accessor.connectionString, StringTable.LookupString23522, Me.FormatSelector, True)
        Me.PreviewPanel.DbSourceFile = DataHelpers.CurrentPath & StringTable.GetString1020
        Me.PreviewPanel.DbPassword = StatusFiles.TitleText
        Try
            ' If TargetObject throws, intPickGrid keeps its earlier value (0 if never set) and the
            ' help value is skipped.
            intPickGrid = DataHelpers.TargetObject(DataHelpers.AppBillId)
            Me.HelpBox.SetHelpValue(intPickGrid)
        Catch
        End Try
        Try
            AltValueIndex = DataHelpers.TargetObject(DataHelpers.AppItemId)
        Catch
        End Try
        ' The statement runs only for a positive id, which is inserted as text between two
        ' fragments from the string table.
        If intPickGrid > 0 Then
            Call DataHelpers.ExecuteSql(DataHelpers.Db.connectionString, StringTable.LookupString23523 & CStr(intPickGrid) & StringTable.LookupString23524, False, True, StringTable.MessageCaption)
        End If

    End Sub

End Class
End Namespace
