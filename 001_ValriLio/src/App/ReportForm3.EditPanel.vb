Imports System.Data.OleDb
Imports Microsoft.VisualBasic.CompilerServices
Imports App.Forms
Imports Localization

Namespace App
    Partial Public Class ReportForm3
        Inherits Form


        Private Sub GenerateReport(ByVal sender As System.Object, ByVal e As System.EventArgs)
            Dim myrd1 As OleDbDataReader
            Dim CMD As String

            Dim SistemSekolah As String = StringTable.CachedString9669() & _selectedCode
            Dim MyK As String = PeriodHelpers.FormatPeriod(_selectedCode, DataHelpers.currentPeriod)

            Select Case MonthComboBox.SelectedIndex
                Case 13
                    SistemSekolah = StringTable.CachedString9664()
                    MyK = StringTable.GetString10338() & PeriodHelpers.FormatPeriod(4, DataHelpers.currentPeriod) & StringTable.LazyString2228() & PeriodHelpers.FormatPeriod(5, DataHelpers.currentPeriod) & StringTable.LazyString2228() & PeriodHelpers.FormatPeriod(6, DataHelpers.currentPeriod) & StringTable.GetString1129()
                Case 14
                    SistemSekolah = StringTable.GetString10136()
                    MyK = StringTable.GetString10338() & PeriodHelpers.FormatPeriod(7, DataHelpers.currentPeriod) & StringTable.LazyString2228() & PeriodHelpers.FormatPeriod(8, DataHelpers.currentPeriod) & StringTable.LazyString2228() & PeriodHelpers.FormatPeriod(9, DataHelpers.currentPeriod) & StringTable.GetString1129()
                Case 15
                    SistemSekolah = StringTable.GetString10137()
                    MyK = StringTable.GetString10338() & PeriodHelpers.FormatPeriod(10, DataHelpers.currentPeriod) & StringTable.LazyString2228() & PeriodHelpers.FormatPeriod(11, DataHelpers.currentPeriod) & StringTable.LazyString2228() & PeriodHelpers.FormatPeriod(12, DataHelpers.currentPeriod) & StringTable.GetString1129()
                Case 16
                    SistemSekolah = StringTable.GetString10138()
                    MyK = StringTable.GetString10338() & PeriodHelpers.FormatPeriod(1, DataHelpers.currentPeriod) & StringTable.LazyString2228() & PeriodHelpers.FormatPeriod(2, DataHelpers.currentPeriod) & StringTable.LazyString2228() & PeriodHelpers.FormatPeriod(3, DataHelpers.currentPeriod) & StringTable.GetString1129()
                Case 17
                    If DataHelpers.currentPeriod = 2020 Then
                        SistemSekolah = StringTable.GetString10139()
                    Else
                        SistemSekolah = StringTable.GetString10140()
                    End If
                    MyK = StringTable.GetBlankText()

                Case Else
                    SistemSekolah = StringTable.CachedString9669() & _selectedCode
                    MyK = StringTable.GetString10339() & PeriodHelpers.FormatPeriod(_selectedCode, DataHelpers.currentPeriod) & StringTable.GetString1059()


            End Select
            Dim Ltr As String = StringTable.GetBlankText()

            Dim ICI As Integer = 1
            Do Until ICI > 1
                Ltr = StringTable.GetBlankText()
                If ICI = 2 Then
                    Ltr = StringTable.GetString4804()
                Else
                    Ltr = StringTable.GetTableName1()
                End If

                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString10340() & Ltr & StringTable.GetText3657() & MyK, True, True, StringTable.GetBlankText())
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString10341() & Ltr & StringTable.GetText3657() & SistemSekolah, False, True, StringTable.GetBlankText())

                Dim M1 As String = StringTable.GetString10342() & Ltr & StringTable.GetText3657() & SistemSekolah


                Dim Rkl As New OleDbCommand(M1, DataHelpers.ConnectionHolder2.connectionString)
                Dim Rd1 As OleDbDataReader = Rkl.ExecuteReader

                Try

                    Do While Rd1.Read

                        CMD = StringTable.GetString10343() & Rd1(StringTable.GetStringSlot2616()) & StringTable.GetString10344() & Rd1(StringTable.CachedString717()) & StringTable.GetString10345() & Rd1(StringTable.CachedText1407()) & StringTable.GetString1059()
                        Dim DSP As New OleDbCommand(CMD, DataHelpers.ConnectionHolder2.connectionString)
                        myrd1 = DSP.ExecuteReader

                        Try

                            Do While myrd1.Read

                                Dim StM As String = StringTable.GetString1018()
                                Dim CekHb As Boolean = False
                                Dim Dtj As Boolean = False

                                If Val(NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.StringAt7285(), New Object() {myrd1(StringTable.GetStringSlot2501()), 2}, Nothing, Nothing, Nothing)) <> Rd1(StringTable.GetString3835()) Then
                                    CekHb = True
                                ElseIf Val(NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.StringAt7285(), New Object() {myrd1(StringTable.GetFieldName2()), 2}, Nothing, Nothing, Nothing)) <> Rd1(StringTable.GetString4822()) Then
                                    CekHb = True
                                ElseIf Val(NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.StringAt7285(), New Object() {myrd1(StringTable.GetFieldName3()), 2}, Nothing, Nothing, Nothing)) <> Rd1(StringTable.GetString4823()) Then
                                    CekHb = True
                                ElseIf Val(NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.StringAt7285(), New Object() {myrd1(StringTable.GetFieldName4()), 2}, Nothing, Nothing, Nothing)) <> Rd1(StringTable.GetString4824()) Then
                                    CekHb = True
                                ElseIf Val(NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.StringAt7285(), New Object() {myrd1(StringTable.GetStringSlot2476()), 2}, Nothing, Nothing, Nothing)) <> Rd1(StringTable.GetString4825()) Then
                                    CekHb = True
                                ElseIf Val(NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.StringAt7285(), New Object() {myrd1(StringTable.CachedString732()), 2}, Nothing, Nothing, Nothing)) <> Rd1(StringTable.GetString3828()) Then
                                    CekHb = True
                                End If


                                If CekHb = False And myrd1(StringTable.GetStringSlot2417()).ToString.Trim <> Rd1(StringTable.GetStringSlot2644()).ToString.Trim Then
                                    Dtj = True
                                    StM = StringTable.CachedText1210()
                                End If

                                If CekHb = True Then StM = StringTable.CachedText1436()

                                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString10346() & StM & StringTable.GetString1135() & myrd1(StringTable.GetRecordKey()), False, True, StringTable.GetBlankText())

                                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString10347() & StM & StringTable.GetText3712() & Rd1(StringTable.GetText3667()), False, True, StringTable.GetBlankText())


                                If StM <> StringTable.GetString1102() Then

                                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString10348() & PeriodHelpers.FormatPeriod(CInt(Rd1(StringTable.GetStringSlot2312())), DataHelpers.currentPeriod) & StringTable.GetString1135() & myrd1(StringTable.GetRecordKey()), False, True, StringTable.GetBlankText())

                                    Dim zMkl As Integer = CInt(myrd1(StringTable.GetStringSlot2312()))

                                    Try

                                        If DateHelper.IsBlankDateValue(myrd1(StringTable.CachedString723())) = False Then

                                            zMkl = DataHelpers.ParseCodeSegment(CStr(myrd1(StringTable.CachedString723())), True)


                                        End If
                                    Catch

                                    End Try

                                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString10349() & PeriodHelpers.FormatPeriod(zMkl, DataHelpers.currentPeriod) & StringTable.GetText3712() & Rd1(StringTable.GetText3667()), False, True, StringTable.GetBlankText())
                                End If

                            Loop
                        Catch

                        End Try

                        DataHelpers.ReleaseResources(DSP, myrd1, Nothing)

                    Loop
                Catch ex As Exception
                    DataHelpers.ReleaseResources(Rkl, Rd1, Nothing)
                    MsgBox(ex.Message, vbCritical)
                    Exit Sub
                End Try

                DataHelpers.ReleaseResources(Rkl, Rd1, Nothing)

                ICI = ICI + 1
            Loop

            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString10350() & SistemSekolah, False, True, StringTable.GetBlankText())
            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString10351() & SistemSekolah, False, True, StringTable.GetBlankText())


            Dim ou As Integer = 1
            Do Until ou > 1
                Dim lSoal As String = StringTable.GetBlankText()
                If ou = 2 Then
                    lSoal = StringTable.GetString4840()
                Else
                    lSoal = StringTable.GetString4841()

                End If

                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString10352() & lSoal & StringTable.GetText3657() & SistemSekolah, False, True, StringTable.GetBlankText())

                _command = New OleDbCommand(StringTable.GetString10342() & lSoal & StringTable.GetString1059() & SistemSekolah & StringTable.GetString10353(), DataHelpers.ConnectionHolder2.connectionString)
                _reader = _command.ExecuteReader

                Try

                    Do While _reader.Read

                        Dim lH As String = IIf(_reader(StringTable.GetString10089()).ToString.ToUpper = StringTable.GetCachedString2732(), StringTable.CachedText1270(), StringTable.CachedText1269())
                        Dim Cmd2 As String = StringTable.CachedString5420() & lH & StringTable.GetString10354() & _reader(StringTable.GetStringSlot2616()) & StringTable.GetString10355() & _reader(StringTable.CachedString717()) & StringTable.GetString4960() & _reader(StringTable.CachedText1407()) & StringTable.GetString10356()
                        Dim DSA As New OleDbCommand(Cmd2, DataHelpers.ConnectionHolder2.connectionString)
                        myrd1 = DSA.ExecuteReader

                        Try

                            Do While myrd1.Read

                                Dim M_Stat As String = StringTable.GetString1018()
                                Dim CekData As Boolean = False
                                Dim Dtx As Boolean = False

                                If Val(NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.StringAt7285(), New Object() {myrd1(StringTable.GetStringSlot2501()), 2}, Nothing, Nothing, Nothing)) <> _reader(StringTable.GetString3835()) Then
                                    CekData = True
                                ElseIf Val(NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.StringAt7285(), New Object() {myrd1(StringTable.GetString3836()), 2}, Nothing, Nothing, Nothing)) <> _reader(StringTable.GetString4822()) Then
                                    CekData = True
                                ElseIf Val(NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.StringAt7285(), New Object() {myrd1(StringTable.GetString3837()), 2}, Nothing, Nothing, Nothing)) <> _reader(StringTable.GetString4823()) Then
                                    CekData = True
                                ElseIf Val(NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.StringAt7285(), New Object() {myrd1(StringTable.CachedText1283()), 2}, Nothing, Nothing, Nothing)) <> _reader(StringTable.GetString4824()) Then
                                    CekData = True
                                ElseIf Val(NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.StringAt7285(), New Object() {myrd1(StringTable.GetStringSlot2476()), 2}, Nothing, Nothing, Nothing)) <> _reader(StringTable.GetString4825()) Then
                                    CekData = True
                                ElseIf Val(NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.StringAt7285(), New Object() {myrd1(StringTable.CachedString732()), 2}, Nothing, Nothing, Nothing)) <> _reader(StringTable.GetString3828()) Then
                                    CekData = True

                                End If


                                If myrd1(StringTable.GetStringSlot2417()).ToString.Trim <> _reader(StringTable.GetStringSlot2644()).ToString.Trim Then
                                    Dtx = True
                                    M_Stat = StringTable.GetString10357()
                                End If

                                If CekData = True Then M_Stat = StringTable.CachedText1436()

                                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString10358() & lH & StringTable.GetString10359() & M_Stat & StringTable.GetString1135() & myrd1(StringTable.GetRecordKey()), False, True, StringTable.GetBlankText())

                                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString10347() & M_Stat & StringTable.GetText3712() & _reader(StringTable.GetText3667()), False, True, StringTable.GetBlankText())

                                If M_Stat = StringTable.GetString1018() Or M_Stat = StringTable.CachedText1436() Then

                                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268() & lH & StringTable.GetString10360() & PeriodHelpers.FormatPeriod(CInt(_reader(StringTable.GetStringSlot2312())), CInt(_reader(StringTable.GetString4831()))) & StringTable.GetString1135() & myrd1(StringTable.GetRecordKey()), False, True, StringTable.GetBlankText())

                                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString10349() & PeriodHelpers.FormatPeriod(CInt(myrd1(StringTable.GetStringSlot2312())), CInt(IIf(myrd1(StringTable.LocalizedText7592()) = 0, DataHelpers.currentPeriod, myrd1(StringTable.LocalizedText7592())))) & StringTable.GetText3712() & _reader(StringTable.GetText3667()), False, True, StringTable.GetBlankText())


                                End If
                            Loop
                        Catch

                        End Try

                        DataHelpers.ReleaseResources(DSA, myrd1, Nothing)

                    Loop
                Catch ex As Exception
                    DataHelpers.ReleaseResources(_command, _reader, Nothing)
                    MsgBox(ex.Message, vbCritical)
                    Exit Sub
                End Try

                DataHelpers.ReleaseResources(_command, _reader, Nothing)

                ou = ou + 1
            Loop

            Call SaveReport()

            MsgBox(StringTable.GetString4849(), vbInformation)

        End Sub

        Private Sub UpdateScopeFilter(ByVal sender As System.Object, ByVal e As System.EventArgs)
            Try
                If MainPanel.Visible = False Then
                    ComboBox1.Text = StringTable.GetPromptText()
                ElseIf _filterText.Trim = StringTable.GetBlankText() Then

                Else
                    If ComboBox1.SelectedIndex > 0 Then
                        _filterTerm8 = StringTable.GetString10361() & IIf(ComboBox1.SelectedIndex = 2, StringTable.GetString1018(), StringTable.GetString1102()) & StringTable.GetString1059()
                    Else
                        _filterTerm8 = StringTable.GetBlankText()
                    End If
                    SaveReport()
                End If
            Catch

            End Try

        End Sub

        Private Sub UpdateColumnFilter(ByVal sender As System.Object, ByVal e As System.EventArgs)

            Try
                If MainPanel.Visible = False Then
                    ColumnFilterComboBox.Text = StringTable.GetPromptText()
                ElseIf _filterText.Trim = StringTable.GetBlankText() Then

                Else
                    If ColumnFilterComboBox.SelectedIndex > 0 Then
                        Select Case ColumnFilterComboBox.SelectedIndex
                            Case 1
                                _columnFilter = StringTable.GetString10362()
                            Case 2
                                _columnFilter = StringTable.GetString10363()
                            Case 3
                                _columnFilter = StringTable.GetString10364()
                            Case 4
                                _columnFilter = StringTable.GetString10365()

                        End Select
                    Else
                        _columnFilter = StringTable.GetBlankText()
                    End If
                    SaveReport()
                End If
            Catch

            End Try
        End Sub

        Private Sub UpdateRangeFilter(ByVal sender As System.Object, ByVal e As System.EventArgs)
            Try
                If MainPanel.Visible = False Then
                    RangeFilterComboBox.Text = StringTable.GetPromptText()
                ElseIf _filterText.Trim = StringTable.GetBlankText() Then

                Else
                    If RangeFilterComboBox.SelectedIndex > 0 Then
                        If RangeFilterComboBox.SelectedIndex = 1 Then
                            _filterTerm10 = StringTable.GetString10366() & RangeFilterComboBox.Text & StringTable.GetString1129()
                        Else
                            _filterTerm10 = StringTable.GetString10367() & RangeFilterComboBox.Text & StringTable.GetString1059()
                        End If
                    Else
                        _filterTerm10 = StringTable.GetBlankText()
                    End If
                    SaveReport()
                End If
            Catch

            End Try

        End Sub

        Private Sub ShowEditPanel(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)

            If MainPanel.Visible = True Then
                If ReportGrid.RowCount > 0 Then

                    MainPanel.Enabled = False
                    EditPanel.Visible = True
                    EditPanel.BringToFront()

                    Dim s3 As String = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString10368() & ReportGrid.CurrentRow.Cells(StringTable.GetText3667()).Value, False)
                    StatusComboBox.Text = IIf(s3 = StringTable.GetBlankText(), StringTable.DecodedText3058(), s3)
                    RemarkTextBox.Text = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString10369() & ReportGrid.CurrentRow.Cells(StringTable.GetText3667()).Value, False)

                    Try
                        If StatusComboBox.SelectedIndex = 1 Or StatusComboBox.SelectedIndex = 2 Then
                            If Val(ReportGrid.CurrentRow.Cells(StringTable.GetString3849()).Value) > 0 Then
                                PeriodComboBox.Text = AppUtils.GetLabel(CInt(ReportGrid.CurrentRow.Cells(StringTable.GetString3849()).Value), StringTable.GetBlankText(), False, 0)

                            Else
                                PeriodComboBox.Text = AppUtils.GetLabel(CInt(ReportGrid.CurrentRow.Cells(StringTable.GetStringSlot2312()).Value), StringTable.GetBlankText(), False, 0)

                            End If
                        Else
                            PeriodComboBox.SelectedIndex = -1
                        End If
                    Catch

                    End Try

                End If

            End If
        End Sub

        Private Sub ApplyEdit(ByVal sender As System.Object, ByVal e As System.EventArgs)

            If MainPanel.Visible = True Then
                If ReportGrid.RowCount > 0 Then

                    Dim CVL As String = StringTable.DecodedText3184()
                    Select Case StatusComboBox.SelectedIndex
                        Case 0
                            CVL = StringTable.DecodedText3058()
                        Case 1, 2
                            CVL = StringTable.DecodedText3184()
                        Case 3
                            CVL = StringTable.DecodedText3085()
                        Case Else
                            CVL = StringTable.DecodedText3085()

                    End Select

                    Dim GuR As Integer = IIf(StatusComboBox.SelectedIndex = 1 Or StatusComboBox.SelectedIndex = 2, DataHelpers.MapColumnIndex(PeriodComboBox.SelectedIndex, StringTable.GetBlankText()), -1)


                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString5732() & QuoteLiteral(StatusComboBox.Text) & StringTable.GetString10370() & QuoteLiteral(RemarkTextBox.Text.Trim) & StringTable.GetString10371() & GuR & StringTable.GetString10372() & CVL & StringTable.GetString3791() & ReportGrid.CurrentRow.Cells(StringTable.GetText3667()).Value, False, True, StringTable.GetBlankText())

                    ReportGrid.CurrentRow.Cells(StringTable.GetString10080()).Value = StatusComboBox.Text
                    ReportGrid.CurrentRow.Cells(StringTable.GetString3849()).Value = GuR

                    EditPanel.Visible = False
                    MainPanel.Enabled = True
                    MainPanel.BringToFront()
                    ReportGrid.Focus()

                End If

            End If

        End Sub

        Private Shared Function QuoteLiteral(ByVal value As String) As String
            If value Is Nothing Then Return value
            Return value.Replace("'", "''")
        End Function

        Private Sub HideEditPanel(ByVal sender As System.Object, ByVal e As System.EventArgs)
            EditPanel.Visible = False
            MainPanel.Enabled = True
            ReportGrid.Focus()

        End Sub

        Private Sub OnPanelShownEmpty(ByVal sender As System.Object, ByVal e As System.EventArgs)

        End Sub

        Private Sub OnEditCellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
            If ReportGrid.RowCount > 0 And EditMode <> 1 Then
                If ReportGrid.CurrentCell.ColumnIndex = ReportGrid.Columns(StringTable.GetString10070()).Index Then
                    MainPanel.Enabled = False
                    EditPanel.Visible = True
                    EditPanel.BringToFront()

                    Dim s3 As String = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString10368() & ReportGrid.CurrentRow.Cells(StringTable.GetText3667()).Value, False)
                    StatusComboBox.Text = IIf(s3 = StringTable.GetBlankText(), StringTable.DecodedText3058(), s3)

                    RemarkTextBox.Text = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString10369() & ReportGrid.CurrentRow.Cells(StringTable.GetText3667()).Value, False)


                End If

            End If
        End Sub

        Private Sub OnFormLoadEmpty(ByVal sender As System.Object, ByVal e As System.EventArgs)

        End Sub

        Private Sub ShowViewPanel(ByVal sender As System.Object, ByVal e As System.EventArgs)
            ViewPanel.Visible = True
            ViewPanel.BringToFront()
            BtnWProceed.Focus()

        End Sub

    End Class
End Namespace
