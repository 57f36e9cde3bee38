Imports myGTOOL
Imports System.ComponentModel
Imports Localization
Imports App.Forms

Namespace App
Partial Public Class RecordEntryForm
    Inherits Form

    Private Sub FocusGridOnNavigationKey(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.PageUp Then
            Grd.Focus()
        End If
    End Sub

    Private Sub LookupSelectedRow(sender As Object, e As EventArgs)
        If Grd.Rows.Count >= 1 Then
            DataHelpers.SelectRowKey(Grd, ToolModule.colindex, txtSearch)
        End If
    End Sub

    Private Sub UpdateDetailVisibility(sender As Object, e As DataGridViewCellEventArgs)
        DataHelpers.ReadCellKey(e, txtSearch, Nothing)
        If Not IsEditing And Not _accessLevel = 9 Then
            If Val(Grd.CurrentRow.Cells(StringTable.GetText3663()).Value.ToString) <> 0 Then
                btnTraining.Visible = True
            Else
                btnTraining.Visible = False
            End If
        End If
    End Sub

    Private Sub OnGridRowSelected(sender As Object, e As DataGridViewCellMouseEventArgs)
        If e.RowIndex >= 0 Then
            btnFind_Click(sender, e)
        End If
    End Sub

    Private Sub OnEnterKeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            btnFind_Click(sender, e)
        End If
    End Sub

    Private Sub ValidateKeyPress(sender As Object, e As KeyPressEventArgs)
        DataHelpers.FilterKeyChar(e.KeyChar, txtSearch)
    End Sub

    Private Sub DeleteRecord2(sender As Object, e As EventArgs)
        If _filterEnabled Then
            If grdRecords.RowCount >= 1 Then
                If MsgBox(StringTable.GetString3941(), MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.DefaultButton2, StringTable.GetText3671()) = MsgBoxResult.Yes Then
                    If MsgBox(StringTable.GetString3942(), MsgBoxStyle.YesNo + MsgBoxStyle.Critical, StringTable.GetText3671()) = MsgBoxResult.Yes Then
                        Try
                            MDBTool.DBQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetText3687() + BatchCode + StringTable.GetText3688() + CStr(_recordId), True)
                            MDBTool.FillGridData(DataHelpers.ConnectionHolder2.connectionString, BaseQuery + StringTable.GetString3943(), grdRecords)
                        Catch
                        End Try
                        RefreshDisplayFields()
                    End If
                End If
            End If
        End If

        Try
            Dim parts As String() = Nothing
            If frtxtSearch.Text.IndexOf(StringTable.CachedText1474()) >= 0 Then
                parts = frtxtSearch.Text.Split("|"c)
            End If
            If IsNothing(parts) Then

                Exit Sub

            End If
            txtCode.Text = parts(0).Trim()
            mskBirth.Text = parts(1).Trim()
            txtTrainID.Text = parts(3).Trim()
            txtResult.Text = parts(4).Trim()
            chkTrained.Checked = IIf(CDbl(parts(5)) = 1, True, False)

            If Not _accessLevel = 9 Then
                If CDbl(parts(6)) = 1 Then
                    cmbTrainingYN.SelectedIndex = 1
                Else
                    cmbTrainingYN.SelectedIndex = 0
                End If

                Try
                    chkWorking.Checked = IIf(CDbl(parts(7)) = 1, True, False)
                Catch
                End Try
            End If
            cmbTrainingOccu.Text = IIf(parts(2).Trim() = StringTable.GetString3807(), StringTable.CachedString553(), StringTable.CachedString552())
            Dim schoolKey As String = MDBTool.GetValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetText3765() + ProductName + StringTable.GetString3944() + parts(0).Replace("'", "''") + StringTable.GetString1059(), True)
            MDBTool.FillMultiList(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString3825() + ReasonText + StringTable.GetString3824() + schoolKey, cmbSchool, StringTable.GetString868(), Nothing)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' 設定工具列上的按鍵狀態
    ''' </summary>
    ''' <param name="displayMode">true:顯示中,false:輸入中</param>
    Public Sub SetButtonVisibility(ByVal displayMode As Boolean)
        GridTool.SetBtnVis(displayMode, btnAdd, btnUpdate, btnSave, btnSave, btnFind, btnDelete, lblStatus, txtQuery, Nothing, Nothing, Nothing)
    End Sub

    Private Sub SaveRecord(sender As Object, e As EventArgs)

        If txtIdNumber.Text = StringTable.BlankText() Then
            MsgBox(StringTable.GetString3945(), MsgBoxStyle.OkOnly)
            txtIdNumber.Focus()
            Exit Sub
        End If

        If Not AllowDelete And Not AppUtils.IsInRange(mskExamDate.Text) Then
            If MsgBox(StringTable.GetText3693() + PeriodHelpers.CurrentYearKey + StringTable.GetText3694() + PeriodHelpers.NextYearKey + StringTable.GetText3695(), MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.Yes Then
                If DateHelper.ToCompactDate(PeriodHelpers.CurrentYearKey) > DateHelper.ToCompactDate(mskExamDate.Text) Then
                Else
                    MsgBox(StringTable.GetText3696() + PeriodHelpers.NextYearKey + StringTable.GetStringSlot2593(), MsgBoxStyle.Information)
                    mskBirth2.Focus()
                    Exit Sub
                End If
            Else
                mskBirth2.Focus()
                Exit Sub
            End If
        ElseIf AllowDelete And Not AppUtils.IsInRange(mskBirth2.Text) Then
            If MsgBox(StringTable.GetText3697(), MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.Yes Then
                If DateHelper.ToCompactDate(PeriodHelpers.CurrentYearKey) > DateHelper.ToCompactDate(mskBirth2.Text) Then
                Else
                    MsgBox(StringTable.GetText3696() + PeriodHelpers.NextYearKey + StringTable.GetStringSlot2593(), MsgBoxStyle.Information)
                    mskBirth2.Focus()
                    Exit Sub
                End If
            Else
                mskBirth2.Focus()
                Exit Sub
            End If
        End If

        _isEditMode = False

        If AllowDelete Then
            If Not SaveRecord() Then

                Exit Sub

            End If
        Else
            SaveRecord()
        End If

        UpdateControlStates(sender, e)

        UpdateRadioState(sender, e)

        pnlList.Enabled = False
        pnlEdit.Visible = True
        pnlEdit.BringToFront()
        pnlEdit.Enabled = True

        SetButtonVisibility(False)
        DataHelpers.PreparePanel(Me, pnlEdit)
        Try
            cmbSchool.Text = StringTable.BlankText()
            txtAddress.Text = StringTable.BlankText()
            txtAddress2.Text = StringTable.BlankText()
            txtAddress3.Text = StringTable.BlankText()
            txtOffice.Text = StringTable.BlankText()
            txtSource.Text = StringTable.BlankText()
            txtSit1.Text = StringTable.BlankText()
            txtwSch1.Text = StringTable.BlankText()
            txtwSCode2.Text = StringTable.BlankText()
            txtSSit2.Text = StringTable.BlankText()
            txtSit2.Text = StringTable.BlankText()
            txtwSch2.Text = StringTable.BlankText()
            txtwSCode1.Text = StringTable.BlankText()
            txtSSit1.Text = StringTable.BlankText()
        Catch
        End Try

        If _accessLevel = 9 Then
            pnlReadA.Visible = False
        Else
            If cmbNextTrain.SelectedIndex = 2 Then
                If _accessLevel = 1 And cmbNextTrain.SelectedIndex = 2 Then
                    If cmbTrainingYN.SelectedIndex <> 0 Then
                        cmbReadA.Visible = True
                        If cmbwSch1.SelectedIndex > 0 And Not cmbwSch1.SelectedIndex = 5 Then
                            cmbReadA.Text = cmbwSch1.Text
                        End If
                    Else
                        pnlReadA.Visible = False
                        cmbReadA.SelectedIndex = 0
                    End If
                Else
                    cmbReadA.SelectedIndex = 0
                End If
            Else
                pnlReadA.Visible = False
            End If
        End If

        If chkTrained.Checked Then
            cmbSchool.Focus()
        Else
            txtwName.Focus()
        End If
    End Sub

    Private Sub BeginEdit(sender As Object, e As EventArgs)

        Try
            If grdRecords.RowCount > 0 Then
                If Not IsNothing(grdRecords.CurrentRow) Then

                    _isEditMode = True

                    pnlList.Enabled = False
                    pnlEdit.Visible = True
                    pnlEdit.BringToFront()

                    _lastColumn = grdRecords.CurrentCell.RowIndex
                    _bottomMargin = grdRecords.CurrentCell.ColumnIndex

                    _filterIndex = CInt(grdRecords.CurrentRow.Cells(StringTable.GetString3946()).Value)
                    LoadRecordDetails()

                    UpdateRadioState(sender, e)

                    If _accessLevel = 9 Then
                        pnlReadA.Visible = False
                    Else
                        If cmbNextTrain.SelectedIndex = 2 Then
                            pnlReadA.Visible = True
                        Else
                            pnlReadA.Visible = False
                        End If
                    End If
                    If chkTrained.Checked Then
                        If pnlSchool.Visible Then
                            cmbSchool.Focus()
                        Else
                            txtSubjectCode1.Focus()
                        End If
                    Else
                        txtwName.Focus()

                    End If

                End If
            End If
        Catch
        End Try
    End Sub

    Private Sub LoadRecordDetails()
        Try
            _command = New OleDb.OleDbCommand(StringTable.GetString3947() + BatchCode + StringTable.GetString3948() + CStr(_filterIndex), DataHelpers.ConnectionHolder2.connectionString)
            _oleDbReader = _command.ExecuteReader
            _oleDbReader.Read()
            Try
                If _oleDbReader.HasRows Then
                    txtSit1.Text = 0
                    txtwSch1.Text = 0
                    txtSit2.Text = 0
                    txtwSch2.Text = 0
                    txtwSCode2.Text = 0
                    txtSSit2.Text = 0
                    txtwSCode1.Text = 0
                    txtSSit1.Text = 0

                    Dim parts As String() = Nothing
                    If frtxtSearch.Text.IndexOf(StringTable.CachedText1474()) >= 0 Then
                        parts = frtxtSearch.Text.Split("|"c)
                    End If

                    If Not chkType1.Checked Then
                        If Not IsNothing(parts) Then
                            If _accessLevel = 1 And cmbNextTrain.SelectedIndex = 2 Then
                                Dim schoolKey As String = MDBTool.GetValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetText3765() + ProductName + StringTable.GetString3944() + parts(0).Replace("'", "''") + StringTable.GetString1059(), True)
                                MDBTool.FillMultiList(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString3823() + ReasonText + StringTable.GetString3824() + schoolKey, cmbSchool, StringTable.GetString868(), Nothing)
                            Else
                                Dim schoolKey As String = MDBTool.GetValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetText3765() + ProductName + StringTable.GetString3944() + parts(0).Replace("'", "''") + StringTable.GetString1059(), True)
                                MDBTool.FillMultiList(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString3825() + ReasonText + StringTable.GetString3824() + schoolKey, cmbSchool, StringTable.GetString868(), Nothing)
                            End If
                        End If
                        If _oleDbReader(StringTable.GetString3929()).ToString <> StringTable.BlankText() Then
                            cmbSchool.SelectedIndex = cmbSchool.FindString(_oleDbReader(StringTable.GetString3929()).ToString)
                            If _accessLevel = 1 And cmbNextTrain.SelectedIndex = 2 Then
                                cmbReadA.SelectedIndex = cmbSchool.FindString(_oleDbReader(StringTable.GetString3847()).ToString)
                            End If
                        End If
                    Else
                        Try
                            txtSubjectCode2.Text = _oleDbReader(StringTable.GetString3949()).ToString
                            If _oleDbReader(StringTable.GetString3857()).ToString = StringTable.GetFlagText() Then
                                rdoSubjectIDUni.Checked = True
                            Else
                                rdoSubjectID.Checked = True
                            End If
                            txtSubjectCode1.Text = _oleDbReader(StringTable.GetString3929()).ToString
                            txtSubject1Score.Text = _oleDbReader(StringTable.GetString3950()).ToString
                            txtSubjectScore2.Text = _oleDbReader(StringTable.GetText3483()).ToString
                        Catch
                        End Try
                    End If


                    Try
                        chkWork.Checked = IIf(_oleDbReader(StringTable.GetString3939()) = 1, True, False)
                        chkNoWork.Checked = IIf(_oleDbReader(StringTable.GetString3939()) <> 1, True, False)
                    Catch
                    End Try
                    txtwName.Text = _oleDbReader(StringTable.GetStringSlot2502()).ToString
                    txtSource.Text = _oleDbReader(StringTable.GetString3835()).ToString

                    If cmbTrainingOccu.Text.Trim() = StringTable.CachedString553() Then
                        txtSit1.Text = _oleDbReader(StringTable.GetString3951()).ToString
                        txtwSch1.Text = _oleDbReader(StringTable.GetString3836()).ToString
                        txtwSCode1.Text = _oleDbReader(StringTable.GetString3952()).ToString
                        txtSSit1.Text = _oleDbReader(StringTable.GetString3838()).ToString
                    ElseIf cmbTrainingOccu.Text.Trim() = StringTable.CachedString552() Then
                        txtSit2.Text = _oleDbReader(StringTable.GetString3953()).ToString
                        txtwSch2.Text = _oleDbReader(StringTable.GetString3837()).ToString
                        txtwSCode2.Text = _oleDbReader(StringTable.GetString3954()).ToString
                        txtSSit2.Text = _oleDbReader(StringTable.CachedText1283()).ToString
                        txtwSCode1.Text = _oleDbReader(StringTable.GetString3952()).ToString
                        txtSSit1.Text = _oleDbReader(StringTable.GetString3838()).ToString
                    End If

                    txtAddress.Text = _oleDbReader(StringTable.GetString3955()).ToString
                    txtAddress2.Text = _oleDbReader(StringTable.GetStringSlot2462()).ToString
                    txtAddress3.Text = _oleDbReader(StringTable.GetString3956()).ToString
                    txtOffice.Text = _oleDbReader(StringTable.DecodedText3409()).ToString
                    txtwSit.Text = _oleDbReader(StringTable.GetString3935()).ToString
                End If

                If cmbNextTrain.SelectedIndex = 2 And Not _accessLevel = 9 Then
                    Try
                        txtSit3.Text = _oleDbReader(StringTable.GetString3853()).ToString
                        txtwSch3.Text = _oleDbReader(StringTable.GetString3854()).ToString
                        txtwSCode3.Text = _oleDbReader(StringTable.GetString3855()).ToString
                        txtSSit3.Text = _oleDbReader(StringTable.GetString3856()).ToString
                        cmbReadA.Text = _oleDbReader(StringTable.GetString3847()).ToString().Trim()
                    Catch
                    End Try
                End If
            Catch ex As Exception
                MsgBox(Err.Description)
            End Try
            Call MDBTool.DisposeCmd(_command, _oleDbReader, Nothing)
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub

    Public Sub RefreshDisplayFields()

        Try

            txtTrR.Text = MDBTool.GetValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString3957() + BatchCode + StringTable.GetString3864() + CStr(_recordId), True)
            txtFirstSubjectCode1.Text = MDBTool.GetValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString3958() + BatchCode + StringTable.GetString3864() + CStr(_recordId), True)
            txtFirstSubject1.Text = MDBTool.GetValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString3959() + BatchCode + StringTable.GetString3864() + CStr(_recordId), True)
            txtSecondSubjectCode1.Text = MDBTool.GetValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString3960() + BatchCode + StringTable.GetString3864() + CStr(_recordId), True)
            txtSecondSubject1.Text = MDBTool.GetValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString3961() + BatchCode + StringTable.GetString3864() + CStr(_recordId), True)
            txtExtraSubjectCode1.Text = MDBTool.GetValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString3962() + BatchCode + StringTable.GetString3864() + CStr(_recordId), True)
            txtExtraSubject1.Text = MDBTool.GetValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString3963() + BatchCode + StringTable.GetString3864() + CStr(_recordId), True)
            txtSCode.Text = MDBTool.GetValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString3964() + BatchCode + StringTable.GetString3864() + CStr(_recordId), True)
            txtRemark.Text = MDBTool.GetValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString3965() + BatchCode + StringTable.GetString3864() + CStr(_recordId), True)

            If cmbNextTrain.SelectedIndex = 2 Then
                Try
                    If _filterEnabled Then
                        txtFirstSubject2.Text = MDBTool.GetValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString3966() + BatchCode + StringTable.GetString3864() + CStr(_recordId), True)
                        txtSecondSubject2.Text = MDBTool.GetValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString3967() + BatchCode + StringTable.GetString3864() + CStr(_recordId), True)
                        txtwSSit2.Text = MDBTool.GetValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString3968() + BatchCode + StringTable.GetString3864() + CStr(_recordId), True)
                        txtwSItr2.Text = MDBTool.GetValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString3969() + BatchCode + StringTable.GetString3864() + CStr(_recordId), True)
                    End If
                Catch
                End Try
            End If
            If _accessLevel = 1 And cmbNextTrain.SelectedIndex = 2 Then
                Try
                    Dim firstValue As String = StringTable.BlankText()
                    For i As Integer = 0 To grdRecords.RowCount - 1
                        If i = 0 Then
                            firstValue = grdRecords(StringTable.GetString3847(), i).Value.ToString().Trim
                        ElseIf CStr(grdRecords(StringTable.GetString3847(), i).Value.ToString().Trim) = firstValue Then
                        Else
                            firstValue = StringTable.DecodedText3247()

                            Exit For
                        End If
                    Next
                    _hasChanges = True
                    cmbwSch1.Text = firstValue
                Catch
                End Try
            End If

        Catch
        End Try
    End Sub

    Private Sub CancelEditing(sender As Object, e As EventArgs)
        If pnlEdit.Visible Then
            Try
                MDBTool.FillGridData(DataHelpers.ConnectionHolder2.connectionString, BaseQuery + StringTable.GetString3864() + CStr(_recordId), grdRecords)
                BuildSecondGridColumns()
                RefreshDisplayFields()
                If grdRecords.RowCount > 0 And grdRecords.RowCount > _lastColumn Then
                    grdRecords(_bottomMargin, _lastColumn).Selected = True
                End If
                pnlEdit.Visible = False

                pnlList.Enabled = True
                pnlList.BringToFront()
                SetButtonVisibility(True)
                btnDelete.Visible = True
                btnFind.Visible = True
                If grdRecords.RowCount > 0 Then
                    chkTrained.Enabled = False
                Else
                    chkTrained.Enabled = True
                End If
                grdRecords.Focus()
            Catch
            End Try
        End If
    End Sub

End Class
End Namespace
