Imports App.Forms
Imports Localization

Namespace App
Partial Public Class ReportForm3
    Inherits System.Windows.Forms.Form

    Friend WithEvents btn2B4 As Button
    Friend WithEvents btnWProceed As myGTOOL.Tools.MyButton
    Friend WithEvents chkMnth12 As CheckBox
    Friend WithEvents chkMnth11 As CheckBox
    Friend WithEvents chkMnth10 As CheckBox
    Friend WithEvents chkMnth9 As CheckBox
    Friend WithEvents chkMnth8 As CheckBox
    Friend WithEvents chkMnth1 As CheckBox
    Friend WithEvents chkMnth2 As CheckBox
    Friend WithEvents chkMnth7 As CheckBox
    Friend WithEvents chkMnth3 As CheckBox
    Friend WithEvents chkMnth6 As CheckBox
    Friend WithEvents chkMnth5 As CheckBox
    Friend WithEvents chkMnth4 As CheckBox
    Friend WithEvents chkAllMnth As CheckBox

    Private _extraFilter As Object
    Private _cachedData As Object
    Private _gridSource As Object

    Private Sub OnFormClosingShowParent(sender As Object, e As FormClosingEventArgs)
        Forms2.MainForm.Current.MenuPanel.Visible = True
    End Sub

    Private Sub OnKeyDownShortcuts(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Escape Or e.KeyCode = Keys.F6 Then
            e.Handled = True
            OnBackClick(sender, e)
        ElseIf e.KeyCode = Keys.F8 Then
            e.Handled = True
            If pnlReport.Visible = True Then
                OnShortcutF8(sender, e)
            End If
        End If
    End Sub

    Private Sub OnFormLoad(sender As Object, e As EventArgs)
        DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)
        MyBase.Show()
        DataHelpers.LoadComboItems(cboCategory)
        RefreshSlots()
        DataHelpers.LoadComboItems(ComboBox6)
        If EditMode = 1 Then
            LblTitle.Text = StringTable.CachedString10000()
            btnEdit4.Visible = False
            btnRemove.Visible = False
            btn2E1.Visible = False
        Else
            LblTitle.Text = StringTable.CachedString9868()
            btnEdit4.Visible = True
        End If
    End Sub

    Private Sub OnBackClick(sender As Object, e As EventArgs)
        If btnAddCo.Visible = True Then
            OnHideClick(sender, e)

        ElseIf btnX6.Visible = True Then
            HideDetailPanel(sender, e)

        ElseIf btn2T1.Visible = True Then
            HideEditPanel(sender, e)

        ElseIf btn2B5.Visible = True Then
            OnHideDetailClick(sender, e)

        ElseIf LblTitle1.Visible = True Then
            Me.LblTitle1.Visible = False
            btnPDown.Enabled = True
            grpFilters.Visible = True
            btn2B4.Visible = False
        ElseIf pnlReport.Visible = True Then
            btnPDown.Enabled = True
            grpFilters.Visible = True
            btn2B4.Visible = False
            If EditMode = 2 Then
                If btnPDown.SelectedIndex > 0 Then
                    If DataHelpers.RunCounter = 2020 And btnPDown.SelectedIndex >= 4 Or DataHelpers.RunCounter >= 2021 Then
                        btnCVar.Visible = True
                        Button1.Visible = True
                        Label6.Visible = True
                        Label5.Visible = True
                    End If
                End If
            End If
        ElseIf Panel2.Visible = True Then
            btnPDown.Enabled = True
            grpFilters.Visible = True
            Panel1.Visible = False
        Else
            Me.Close()
        End If
    End Sub

    Public Sub SaveReport()
        Dim hasWhere As Boolean = False
        Try
            Dim dateClause As String = StringTable.DefaultText()
            Dim categoryClause As String = StringTable.DefaultText()
            Dim term3Clause As String = StringTable.DefaultText()
            Dim typeClause As String = StringTable.DefaultText()
            Dim amountClause As String = StringTable.DefaultText()
            Dim regionClause As String = StringTable.DefaultText()
            Dim companyClause As String = StringTable.DefaultText()
            Dim currentClause As String = StringTable.DefaultText()
            Dim term8Clause As String = StringTable.DefaultText()
            Dim codeClause As String = StringTable.DefaultText()
            Dim term10Clause As String = StringTable.DefaultText()
            Dim columnClause As String = StringTable.DefaultText()
            Dim cachedClause As String = StringTable.DefaultText()
            Dim sourceClause As String = StringTable.DefaultText()
            Dim extraClause As String = StringTable.DefaultText()
            Select Case btnPDown.SelectedIndex
                Case 13
                    _downloadPath = StringTable.CachedString10001()
                Case 14
                    _downloadPath = StringTable.CachedString10002()
                Case 15
                    _downloadPath = StringTable.CachedString10003()
                Case 16
                    _downloadPath = StringTable.CachedString10004()
                Case 17
                    If DataHelpers.RunCounter = 2020 Then
                        _downloadPath = StringTable.CachedString10005()
                    Else
                        _downloadPath = StringTable.CachedString10006()
                    End If

                Case Else
                    _downloadPath = StringTable.CachedString10007() & _selectedCode
            End Select
            If _downloadPath <> StringTable.DefaultText() Then
                hasWhere = True
            End If
            If _dateFilter.Trim <> StringTable.DefaultText() Then
                If hasWhere = True Then
                    dateClause = StringTable.GetString1052() & _dateFilter
                Else
                    dateClause = StringTable.GetString1053() & _dateFilter
                    hasWhere = True
                End If
            End If
            If _categoryFilter.Trim <> StringTable.DefaultText() Then
                If hasWhere = True Then
                    categoryClause = StringTable.GetString1052() & _categoryFilter
                Else
                    categoryClause = StringTable.GetString1053() & _categoryFilter
                    hasWhere = True
                End If
            End If
            If _filterTerm3.Trim <> StringTable.DefaultText() Then
                If hasWhere = True Then
                    term3Clause = StringTable.GetString1052() & _filterTerm3
                Else
                    term3Clause = StringTable.GetString1053() & _filterTerm3
                    hasWhere = True
                End If
            End If
            If _typeFilter.Trim <> StringTable.DefaultText() Then
                If hasWhere = True Then
                    typeClause = StringTable.GetString1052() & _typeFilter
                Else
                    typeClause = StringTable.GetString1053() & _typeFilter
                    hasWhere = True
                End If
            End If
            If _amountFilter.Trim <> StringTable.DefaultText() Then
                If hasWhere = True Then
                    amountClause = StringTable.GetString1052() & _amountFilter
                Else
                    amountClause = StringTable.GetString1053() & _amountFilter
                    hasWhere = True
                End If
            End If

            If _regionFilter <> StringTable.DefaultText() Then
                If hasWhere = True Then
                    regionClause = StringTable.GetString1052() & _regionFilter
                Else
                    regionClause = StringTable.GetString1053() & _regionFilter
                    hasWhere = True
                End If
            End If
            If _companyName <> StringTable.DefaultText() Then
                If hasWhere = True Then
                    companyClause = StringTable.GetString1052() & _companyName
                Else
                    companyClause = StringTable.GetString1053() & _companyName
                    hasWhere = True
                End If
            End If
            If _currentFilter <> StringTable.DefaultText() Then
                If hasWhere = True Then
                    currentClause = StringTable.GetString1052() & _currentFilter
                Else
                    currentClause = StringTable.GetString1053() & _currentFilter
                    hasWhere = True
                End If
            End If
            If _filterTerm8 <> StringTable.DefaultText() Then
                If hasWhere = True Then
                    term8Clause = StringTable.GetString1052() & _filterTerm8
                Else
                    term8Clause = StringTable.GetString1053() & _filterTerm8
                    hasWhere = True
                End If
            End If
            If _codeFilter <> StringTable.DefaultText() Then
                If hasWhere = True Then
                    codeClause = StringTable.GetString1052() & _codeFilter
                Else
                    codeClause = StringTable.GetString1053() & _codeFilter
                    hasWhere = True
                End If
            End If
            If _filterTerm10 <> StringTable.DefaultText() Then
                If hasWhere = True Then
                    term10Clause = StringTable.GetString1052() & _filterTerm10
                Else
                    term10Clause = StringTable.GetString1053() & _filterTerm10
                    hasWhere = True
                End If
            End If
            If _columnFilter <> StringTable.DefaultText() Then
                If hasWhere = True Then
                    columnClause = StringTable.GetString1052() & _columnFilter
                Else
                    columnClause = StringTable.GetString1053() & _columnFilter
                    hasWhere = True
                End If
            End If
            If _cachedData <> StringTable.DefaultText() Then
                If hasWhere = True Then
                    cachedClause = StringTable.GetString1052() & _cachedData
                Else
                    cachedClause = StringTable.GetString1053() & _cachedData
                    hasWhere = True
                End If
            End If
            If _gridSource <> StringTable.DefaultText() Then
                If hasWhere = True Then
                    sourceClause = StringTable.GetString1052() & _gridSource
                Else
                    sourceClause = StringTable.GetString1053() & _gridSource
                    hasWhere = True
                End If
            End If
            If _extraFilter <> StringTable.DefaultText() Then
                If hasWhere = True Then
                    extraClause = StringTable.GetString1052() & _extraFilter
                Else
                    extraClause = StringTable.GetString1053() & _extraFilter
                    hasWhere = True
                End If
            End If
            If DataHelpers.RunCounter >= 2024 Then
                If _periodText <> StringTable.DefaultText() Then
                    If hasWhere = True Then
                        term8Clause &= StringTable.GetString1052() & _periodText
                    Else
                        term8Clause &= StringTable.GetString1053() & _periodText
                        hasWhere = True
                    End If
                End If
            End If


            If pnlReport.Visible Or LblTitle1.Visible Then
                If LblTitle1.Visible = True Then
                    LblTitle1.Visible = True
                    LblTitle1.BringToFront()
                    pnlReport.Visible = False
                    ResetSummary()
                    If _selectedButton.Name = btnDetailMode.Name Then
                        PopulateGrid2()
                    Else
                        PopulateGrid()
                    End If
                Else
                    _downloadPath &= StringTable.GetString4911() & _joinClause & StringTable.CachedString10008() & _lastMessage
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedString10009(), False, True, StringTable.DefaultText())
                    DataHelpers.FillGrid(DataHelpers.ConnectionHolder2.connectionString, _filterText & _downloadPath & dateClause & categoryClause & term3Clause & typeClause & amountClause & regionClause & companyClause & currentClause & term8Clause & codeClause & term10Clause & columnClause & cachedClause & sourceClause & extraClause & IIf(_selectedButton.Name = btnSummaryMode.Name, StringTable.CachedString10010(), StringTable.CachedString10011()), dgvReport)
                    _customerName = _downloadPath & dateClause & categoryClause & term3Clause & typeClause & amountClause & regionClause & companyClause & currentClause & term8Clause & codeClause & term10Clause & columnClause & cachedClause & sourceClause & extraClause
                    lblSum1.Text = CStr(mySWTOOL.melraRel.ToolModule.GetRoundedVal(DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString3959() & _fileSuffix & _customerName, True), 2, CType(1, mySWTOOL.melraRel.ToolModule.RoundType)))
                    lblSum2.Text = CStr(mySWTOOL.melraRel.ToolModule.GetRoundedVal(DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedString10012() & _fileSuffix & _customerName, True), 2, CType(1, mySWTOOL.melraRel.ToolModule.RoundType)))
                    lblSum3.Text = CStr(mySWTOOL.melraRel.ToolModule.GetRoundedVal(DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedString10013() & _fileSuffix & _customerName, True), 2, CType(1, mySWTOOL.melraRel.ToolModule.RoundType)))
                    lblSum4.Text = CStr(mySWTOOL.melraRel.ToolModule.GetRoundedVal(DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedString10014() & _fileSuffix & _customerName, True), 2, CType(1, mySWTOOL.melraRel.ToolModule.RoundType)))
                    lblSum5.Text = CStr(mySWTOOL.melraRel.ToolModule.GetRoundedVal(DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedString10015() & _fileSuffix & _customerName, True), 2, CType(1, mySWTOOL.melraRel.ToolModule.RoundType)))
                    lblRowCount.Text = CStr(dgvReport.RowCount)
                End If

            ElseIf Panel1.Visible = True Then
                Try
                    _downloadPath &= StringTable.GetString4911() & _joinClause & StringTable.CachedString10016()
                    DataHelpers.FillGrid(DataHelpers.ConnectionHolder2.connectionString, _filterText & _downloadPath & dateClause & categoryClause & term3Clause & typeClause & amountClause & regionClause & companyClause & currentClause & term8Clause & codeClause & term10Clause & columnClause & cachedClause & sourceClause & extraClause & IIf(_selectedButton.Name = Button8.Name, StringTable.CachedString10010(), StringTable.CachedString10017()), dgvDetail)
                    _customerName = _downloadPath & dateClause & categoryClause & term3Clause & typeClause & amountClause & regionClause & companyClause & currentClause & term8Clause & codeClause & term10Clause & columnClause & cachedClause & sourceClause & extraClause
                    Label15.Text = CStr(mySWTOOL.melraRel.ToolModule.GetRoundedVal(DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString3959() & _fileSuffix & _customerName, True), 2, CType(1, mySWTOOL.melraRel.ToolModule.RoundType)))
                    Label19.Text = CStr(mySWTOOL.melraRel.ToolModule.GetRoundedVal(DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedString10012() & _fileSuffix & _customerName, True), 2, CType(1, mySWTOOL.melraRel.ToolModule.RoundType)))
                    Label18.Text = CStr(mySWTOOL.melraRel.ToolModule.GetRoundedVal(DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedString10013() & _fileSuffix & _customerName, True), 2, CType(1, mySWTOOL.melraRel.ToolModule.RoundType)))
                    Label17.Text = CStr(mySWTOOL.melraRel.ToolModule.GetRoundedVal(DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedString10014() & _fileSuffix & _customerName, True), 2, CType(1, mySWTOOL.melraRel.ToolModule.RoundType)))
                    Label16.Text = CStr(mySWTOOL.melraRel.ToolModule.GetRoundedVal(DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedString10015() & _fileSuffix & _customerName, True), 2, CType(1, mySWTOOL.melraRel.ToolModule.RoundType)))
                    Label20.Text = CStr(dgvDetail.RowCount)
                Catch ex As Exception
                    MsgBox(Err.Description)
                End Try
            End If
        Catch

        End Try
    End Sub
End Class
End Namespace
