' Lets the user pick a cash or bank account and builds a month-by-month debit and credit summary
' with a running balance. The form works in one of two modes held in _selectedMode, which must be
' set before Load, and the mode decides the titles, the lookup filter, the opening-balance query
' and the transaction query. On Load the lookup textbox is configured. F10 or the Proceed button
' passes the form to ReportHelpers.ShowReportForm. BuildReport sums the rows of an OleDb reader
' into per-month arrays, lays them out from April to March, and renders the result into
' ReportHelpers.OutputBuffer. Closing the form restores the main menu and selects the menu item
' that matches the mode.
Imports System.Data.OleDb
Imports Localization

Namespace App.Forms
Public Class BankSelectForm
    ''' <summary>
    ''' The mode values are boxed as Object, so checks such as _selectedMode = _modeTwo compare an
    ''' Integer with an Object through late binding.
    ''' </summary>
    Public ReadOnly _modeOne As Object = 1
    Public ReadOnly _modeTwo As Object = 2
    Public _selectedMode As Integer = CInt(_modeOne)
    ''' <summary>
    ''' The command and reader are fields but are only used inside BuildReport, where the Finally
    ''' block closes them.
    ''' </summary>
    Private Bnk15 As OleDbCommand
    Private Bnk15_RS As OleDbDataReader

#Region "Form Events ( Load, Close, KeyDown )"
    Private Sub frmGL_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The form stays hidden while it is arranged and configured, and MyBase.Show near the
            ' end of the block makes it visible.
            Me.Hide()
            DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)
            If _selectedMode = _modeTwo Then
                TitleLabel.Text = "Cash Book Opening Balance"
                BankLabel.Text = "CASH/BANK A/C"
                BankTextBox.DbGridHeadText(0) = "CASH/BANK A/C"
            Else
                TitleLabel.Text = "Account Statement"
            End If
            ReportCheckBox.Visible = True
            ' The same Choice27/Choice28 suffix is appended again in BuildReport for the
            ' opening-balance query, so the lookup list and the report filter the same account
            ' category.
            BankTextBox.DbCondition = StringTable.StringAt7195() & IIf(_selectedMode = _modeOne, BalanceTools.Choice27, BalanceTools.Choice28)
            BankTextBox.DbSourcePath = DataHelpers.CurrentPath
            BankTextBox.DbFieldNames = New String() {"BANK_NAME", "BANKACCNAME", "CURRNAME", "SYSLOCATION", "EMP_NAME"}
            ' The last two columns get a width of 1 so they barely show, but they are still
            ' fetched; BuildReport reads HelpValues(4) as the account index.
            BankTextBox.DbFieldWidth = New Integer() {CInt(400 * DataHelpers.Magnify), CInt(100 * DataHelpers.Magnify), CInt(100 * DataHelpers.Magnify), 1, _
                                                       1}
            BankTextBox.DbGridHeadText = New String() {CStr(IIf(_selectedMode = _modeTwo, "CASH/BANK A/C", StringTable.CachedString527())), StringTable.CachedString528(), "EMBANKS", StringTable.GetString1035(), "EMP_NAME"}
            ' Preselects a default entry in the lookup, and the index used depends on the mode.
            BankTextBox.SetHelpValue(CInt(DataHelpers.TargetObject(IIf(_selectedMode = _modeTwo, DataHelpers.SecondaryIndex, DataHelpers.PrimaryIndex))))
            My.Forms.MainForm.StatusLabel.Text = TitleLabel.Text
            MyBase.Show()
            Me.Left = 0
            Me.Top = My.Forms.MainForm.MenuStrip1.Top
            BankTextBox.Focus()
        Catch ex As Exception
            ' The message comes from the VB Err object rather than from ex.
            MsgBox(Err.Description, MsgBoxStyle.Information, Err.Source)
        End Try
    End Sub
    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        Me.Close()
    End Sub
    Private Sub frmGL_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        My.Forms.MainForm.MenuStrip1.Visible = True
        ' While the whole application is shutting down, the menu is not reopened or reselected.
        If DataHelpers.AppClosing Then
            Exit Sub
        End If

        My.Forms.MainForm.ReportsMenuItem.ShowDropDown()
        If _selectedMode = _modeOne Then
            My.Forms.MainForm.AccountStatementMenuItem.Select()
        Else : My.Forms.MainForm.CashBookMenuItem.Select()
        End If
    End Sub
    Private Sub frmGL_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F10 Then
            ProceedButton_Click(sender, e)
            Exit Sub
        End If

        ' Escape and Alt+F4 are marked handled and sent through ExitButton_Click, so FormClosing
        ' runs its menu restoration.
        If e.KeyCode = Keys.Escape Or (e.Alt = True And e.KeyCode = Keys.F4) Then
            e.Handled = True
            ExitButton_Click(sender, e)
            Exit Sub
        End If
    End Sub
#End Region

#Region "Proceed Button"
    Private Sub ProceedButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProceedButton.Click
        Try
            ReportHelpers.ShowReportForm(CInt(ReportHelpers.Slot23), Me, True, False, False)
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub
#End Region


#Region "Result Output in Report Type"
    ''' <summary>
    ''' Returns True even when an exception is caught, so callers cannot use the return value to
    ''' tell whether the report was built.
    ''' </summary>
    Public Function BuildReport() As Object
        Try
            Dim LS_ACC_IdxNo As Object = Nothing
            Dim LS_Prnt, LS_Mnth As Integer
            Dim LS_ExtIdxNo As Integer = 0
            Dim LS_StockTr As String = ""
            Dim RS_Title As String = ""
            Dim LS_1stCNo As Double = 0
            Dim LS_TotColAmt As Double = 0
            Dim LS_HTVL As New ArrayList
            Dim LS_ARRAMT As New ArrayList
            Dim Lyn9(3) As Object
            ' LS_DASH has five slots because Lyn9.Length is 4: slot 0 later holds the row list,
            ' and slots 1 to 4 hold strings from StringTable.
            Dim LS_DASH(Lyn9.Length) As Object

            ' Slot 1 holds debit per month and slot 2 holds credit per month, each indexed 1 to 12
            ' with slot 0 unused; slots 3 and 4 hold the debit and credit grand totals. Slot 0 of
            ' the outer array is unused.
            LS_ACC_IdxNo = New Object(4) {}
            LS_ACC_IdxNo(1) = New Object(12) {}
            ReportHelpers.FillArrayRange(LS_ACC_IdxNo(1), 0.0#, 0)
            LS_ACC_IdxNo(2) = New Object(12) {}
            ReportHelpers.FillArrayRange(LS_ACC_IdxNo(2), 0.0#, 0)
            LS_ACC_IdxNo(3) = 0.0#
            LS_ACC_IdxNo(4) = 0.0#
            ' With no account picked, LS_ExtIdxNo stays 0, and both queries then cover the whole
            ' category selected by the mode.
            If IsNothing(BankTextBox.HelpValues) = False Then LS_ExtIdxNo = BankTextBox.HelpValues(4)

            If LS_ExtIdxNo = 0 Then
                LS_1stCNo = Val(DataHelpers.ReadFieldValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyStringAt32188() & IIf(_selectedMode = _modeOne, BalanceTools.Choice27, BalanceTools.Choice28), True))
            Else : LS_1stCNo = Val(DataHelpers.ReadFieldValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetCachedString26769() & CStr(LS_ExtIdxNo), True))
            End If

            ReportHelpers.OutputBuffer = ""
            LS_DASH(1) = StringTable.StringAt17799()
            LS_DASH(2) = StringTable.LazyStringAt32189()
            LS_DASH(3) = StringTable.LazyStringAt32190()
            LS_DASH(4) = StringTable.CachedStringAt18918()
            ' The text read here is passed as the template to RenderTableList at the end.
            LS_StockTr = My.Computer.FileSystem.ReadAllText(DataHelpers.AppDataPath & StringTable.LazyStringAt32191())
            If _selectedMode = _modeOne Then
                RS_Title = "Account Statement"
                ' A positive account index appends a filter for that single account; otherwise no
                ' filter is added.
                Bnk15 = New OleDbCommand(StringTable.CachedText1484() & IIf(LS_ExtIdxNo > 0, StringTable.LazyStringAt32192() & CStr(LS_ExtIdxNo), ""), DataHelpers.ConnectionHolder2.connectionString)
            Else
                RS_Title = "Cash Book Opening Balance"
                Bnk15 = New OleDbCommand(StringTable.LazyStringAt32193() & IIf(LS_ExtIdxNo > 0, StringTable.LazyStringAt32192() & CStr(LS_ExtIdxNo), ""), DataHelpers.ConnectionHolder2.connectionString)
            End If
            Bnk15_RS = Bnk15.ExecuteReader()
            Try
            Do While Bnk15_RS.Read()
                ' The checkbox chooses which date column decides each row's month.
                If ReportCheckBox.Checked = True Then LS_Mnth = DateHelper.ParseMonth(CStr(Bnk15_RS(StringTable.CachedString737()))) Else LS_Mnth = DateHelper.ParseMonth(CStr(Bnk15_RS(StringTable.CachedString723())))
                ' Rows whose month does not parse into 1 to 12 are skipped, so they count in
                ' neither the monthly figures nor the totals.
                If LS_Mnth > 0 And LS_Mnth < 13 Then
                    ' Rows of type Choice01 or Choice03 add to the credit side. All others add to
                    ' the debit side after passing the amount through a System.Math method that is
                    ' chosen by name at run time.
                    If Bnk15_RS(StringTable.LazyString1962()) = BalanceTools.Choice01 Or Bnk15_RS(StringTable.LazyString1962()) = BalanceTools.Choice03 Then
                        LS_ACC_IdxNo(2)(LS_Mnth) = LS_ACC_IdxNo(2)(LS_Mnth) + Bnk15_RS(StringTable.CachedString732())
                        LS_ACC_IdxNo(4) = LS_ACC_IdxNo(4) + Bnk15_RS(StringTable.CachedString732())
                    Else
                        LS_ACC_IdxNo(1)(LS_Mnth) = LS_ACC_IdxNo(1)(LS_Mnth) + Microsoft.VisualBasic.CompilerServices.NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.CachedText1280(), New Object() {Bnk15_RS(StringTable.CachedString732())}, Nothing, Nothing, Nothing)
                        LS_ACC_IdxNo(3) = LS_ACC_IdxNo(3) + Microsoft.VisualBasic.CompilerServices.NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.CachedText1280(), New Object() {Bnk15_RS(StringTable.CachedString732())}, Nothing, Nothing, Nothing)
                    End If
                End If
            Loop
            Finally
                ' Runs even if a field conversion throws partway through the loop, so the reader
                ' and command are always handed to CloseReader.
                DataHelpers.CloseReader(Bnk15, Bnk15_RS, Nothing)
            End Try
            ' The opening row appears only when the figure is nonzero, and the running balance
            ' starts from it.
            If LS_1stCNo <> 0 Then
                ' ReDim without Preserve creates a fresh four-slot array, so every row added to
                ' LS_ARRAMT is a separate object rather than one array overwritten each time.
                ReDim Lyn9(Lyn9.Length - 1)
                Lyn9(0) = StringTable.LookupString15297()
                Lyn9(1) = ""
                Lyn9(2) = ""
                Lyn9(3) = LS_1stCNo
                LS_ARRAMT.Add(Lyn9)
                LS_TotColAmt = LS_1stCNo
            End If
            ' Months are listed April to December and then January to March. The balance adds
            ' credit minus debit each month: opening 1000 with April debit 200 and credit 50 gives
            ' 850.
            For LS_Prnt = 4 To 12
                ReDim Lyn9(Lyn9.Length - 1)
                Lyn9(0) = GetMonthName(LS_Prnt)
                Lyn9(1) = LS_ACC_IdxNo(1)(LS_Prnt) 'Amount in Debit
                Lyn9(2) = LS_ACC_IdxNo(2)(LS_Prnt) 'Amount in Credit
                LS_TotColAmt = LS_TotColAmt + (LS_ACC_IdxNo(2)(LS_Prnt) - LS_ACC_IdxNo(1)(LS_Prnt))
                Lyn9(3) = LS_TotColAmt
                LS_ARRAMT.Add(Lyn9)
            Next
            For LS_Prnt = 1 To 3
                ReDim Lyn9(Lyn9.Length - 1)
                Lyn9(0) = GetMonthName(LS_Prnt)
                Lyn9(1) = LS_ACC_IdxNo(1)(LS_Prnt) 'Amount in Debit
                Lyn9(2) = LS_ACC_IdxNo(2)(LS_Prnt) 'Amount in Credit
                LS_TotColAmt = LS_TotColAmt + (LS_ACC_IdxNo(2)(LS_Prnt) - LS_ACC_IdxNo(1)(LS_Prnt))
                Lyn9(3) = LS_TotColAmt
                LS_ARRAMT.Add(Lyn9)
            Next
            ' The final row shows the grand debit and credit totals, each wrapped in StringTable
            ' text, with an empty balance cell.
            ReDim Lyn9(Lyn9.Length - 1)
            Lyn9(0) = StringTable.CachedStringAt19025()
            Lyn9(1) = StringTable.LookupString18634() & LS_ACC_IdxNo(3) & StringTable.LookupString18635()
            Lyn9(2) = StringTable.LookupString18634() & LS_ACC_IdxNo(4) & StringTable.LookupString18635()
            Lyn9(3) = ""
            LS_ARRAMT.Add(Lyn9)
            ' PrepareReport receives LS_HTVL before the account name and table entries are added
            ' to it.
            My.Forms.ReportViewerForm.PrepareReport(LS_HTVL, RS_Title, True, "", False, False)
            LS_HTVL.Add(New Object() {StringTable.CachedText1503(), BankTextBox.Text})
            LS_DASH(0) = LS_ARRAMT
            ' Clone makes a shallow copy of LS_DASH, so the copy still points to the same
            ' LS_ARRAMT list.
            LS_HTVL.Add(New Object() {StringTable.LazyStringAt32194(), LS_DASH.Clone()})
            ReportHelpers.OutputBuffer = ReportHelpers.RenderTableList(LS_HTVL, LS_StockTr)
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Maps 1 to 12 to month labels from StringTable; any other value returns the initial twelve
    ''' spaces.
    ''' </summary>
    Public Function GetMonthName(ByVal HdsIdx As Integer) As Object
        Dim LS_Column As String = Space(12)

        Select Case HdsIdx
            Case 1
                LS_Column = StringTable.GetString880()
            Case 2
                LS_Column = StringTable.GetString881()
            Case 3
                LS_Column = StringTable.GetString882()
            Case 4
                LS_Column = StringTable.GetString871()
            Case 5
                LS_Column = StringTable.GetString872()
            Case 6
                LS_Column = StringTable.GetString873()
            Case 7
                LS_Column = StringTable.GetString874()
            Case 8
                LS_Column = StringTable.GetString875()
            Case 9
                LS_Column = StringTable.GetString876()
            Case 10
                LS_Column = StringTable.GetString877()
            Case 11
                LS_Column = StringTable.GetString878()
            Case 12
                LS_Column = StringTable.GetString879()
        End Select
        Return LS_Column
    End Function

#End Region


End Class
End Namespace
