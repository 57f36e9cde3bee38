Imports myGTOOL
Imports App.Forms
Imports Localization

Namespace App
Partial Public Class RecordEntryForm
    Inherits Form

    Private Sub SaveRecord2(sender As Object, e As EventArgs)
        Dim sql As String = StringTable.EmptyText()
        Try
            ' Them moi
            If Not _isEditMode Then
                _filterIndex = MDBTool.GetNextId(DataHelpers.ConnectionHolder2.connectionString, BatchCode, StringTable.GetText3704())
                MDBTool.DBQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetText3705() & BatchCode & StringTable.GetString3970() & CStr(_filterIndex) & StringTable.GetString1076() & CStr(DataHelpers.VATID) & StringTable.GetString1076() & CStr(_recordId) & StringTable.GetString3971(), True)
                _isEditMode = True
                GridTool.DgRowFocusIndex = dgCart.RowCount
            End If

            Try
                ' yeu cau khac khong chon ten thuoc thi them ten hoat chat vo
                If chkCustomer.Checked = False Then
                    Dim stemp = cbbMaThuoc.Text.Trim.Split("|")
                    If stemp.Length > 0 Then txtTenHoatChat.Text = stemp(0)
                End If
                sql = StringTable.CachedText1268() & BatchCode & StringTable.GetText3713()
                sql = sql & StringTable.GetString3972() & txtTenHoatChat.Text.Replace("'", "''") & StringTable.GetString1094()
                sql = sql & StringTable.GetString3973() & Val(txtDonGiaNhanhDK.Text).ToString(System.Globalization.CultureInfo.InvariantCulture) & StringTable.GetString1076()
                sql = sql & StringTable.GetString3974() & CStr(Val(txtSoluongDK.Text)) & StringTable.GetString3975() & CStr(Val(txtChietkhau.Text)) & StringTable.GetString1076()
                sql = sql & StringTable.GetString3976() & CStr(Val(txtThuevat.Text)) & StringTable.GetString1076()
                sql = sql & StringTable.GetString3977() & CStr(Val(txtThanhtien.Text)) & StringTable.GetString3978() & CStr(Val(txtLNThuan.Text)) & StringTable.GetString1076()

                If cbbDDThuc.Text = StringTable.CachedString553() Then
                    sql = sql & StringTable.GetString3979() & CStr(Val(txtDonGiaBV.Text)) & StringTable.GetString3980() & CStr(Val(txtGiaBanBV.Text)) & StringTable.GetString1076()
                    sql += StringTable.GetString3981()
                    sql += StringTable.GetString3982()
                    sql = sql & StringTable.GetString3983() & CStr(Val(txtSoluongBV.Text)) & StringTable.GetString3984() & CStr(Val(txtSoluongBaoVe.Text)) & StringTable.GetString1076()
                ElseIf cbbDDThuc.Text = StringTable.CachedString552() Then
                    sql += StringTable.GetString3985()
                    sql = sql & StringTable.GetString3986() & CStr(Val(txtSognayConlai.Text)) & StringTable.GetString3987() & CStr(Val(txtSognayDieutri.Text)) & StringTable.GetString1076()
                    sql = sql & StringTable.GetString3988() & CStr(Val(txtSognayTong.Text)) & StringTable.SeparatorText() & CStr(Val(txtSognayDaDung.Text)) & StringTable.GetString1076()
                    sql = sql & StringTable.GetString3983() & CStr(Val(txtSoluongBV.Text)) & StringTable.GetString3984() & CStr(Val(txtSoluongBaoVe.Text)) & StringTable.GetString1076()
                End If

                sql = sql & StringTable.GetString3989() & CStr(Val(txtSoluongDV.Text)) & StringTable.GetString1076()
                sql = sql & StringTable.GetString3990() & CStr(_recordId)
                sql = sql & StringTable.GetText3710() & CStr(_filterIndex)
                MDBTool.DBQuery(DataHelpers.ConnectionHolder2.connectionString, sql, True)

                Try
                    sql = StringTable.EmptyText()
                    sql = StringTable.CachedText1268() & BatchCode & StringTable.GetText3713()
                    sql = sql & StringTable.GetText3775() & CStr(Val(txtDonGiaXuatKho.Text)) & StringTable.GetText3776() & CStr(Val(txtSoLuongXuatKho.Text)) & StringTable.GetString1076()
                    sql = sql & StringTable.GetText3777() & CStr(Val(txtDonGiaNhapKho.Text)) & StringTable.GetText3778() & CStr(Val(txtSoLuongNhapKho.Text)) & StringTable.GetString1076()
                    sql += StringTable.GetString3991() & IIf(cbbKho.SelectedIndex > 0, cbbKho.Text.Replace("'", "''"), StringTable.EmptyText()) & StringTable.GetString1059()
                    sql = sql & StringTable.GetText3710() & CStr(_filterIndex)
                    MDBTool.DBQuery(DataHelpers.ConnectionHolder2.connectionString, sql, True)
                Catch
                End Try

                Try
                    sql = StringTable.CachedText1268() & BatchCode & StringTable.GetText3713()
                    sql += StringTable.GetString3992() & IIf(chkKhuyenMai.Checked, StringTable.PromotionText(), StringTable.CachedText1437()) & StringTable.GetString3993() & Val(txtGiaDuocKhuyenMai.Text) & StringTable.GetString1076()
                    sql = sql & StringTable.GetString3994() & txtSoluongKhuyenMai.Text.Replace("'", "''") & StringTable.GetString1094()
                    sql = sql & StringTable.GetString3995() & cbbDVT.Text.Replace("'", "''") & StringTable.GetString1059()
                    sql = sql & StringTable.GetText3710() & CStr(_filterIndex)
                    MDBTool.DBQuery(DataHelpers.ConnectionHolder2.connectionString, sql, True)
                Catch
                End Try

                Try
                    sql = StringTable.CachedText1268() & BatchCode & StringTable.GetString3996() & IIf(rdbTT.Checked, 0, 1) & StringTable.GetText3710() & _filterIndex
                    MDBTool.DBQuery(DataHelpers.ConnectionHolder2.connectionString, sql, True)
                Catch
                End Try

                Try
                    sql = StringTable.CachedText1268() & BatchCode & StringTable.GetText3713()
                    sql += StringTable.GetString3997() & txtGiaKinhDoanh.Text.Replace("'", "''") & StringTable.GetString3998() & IIf(Val(txtSoluonghanmuc.Text) = 0, 0, DateHelper.ToCompactDate(txtSoluonghanmuc.Text)) & StringTable.GetString1076()
                    sql += StringTable.GetString3999() & CStr(Val(txtMaxbuybyDvt.Text)) & StringTable.GetString4000() & DataHelpers.MapColumnIndex(cbbLoaiHM.SelectedIndex, StringTable.EmptyText()) & StringTable.EmptyText()
                    sql = sql & StringTable.GetText3710() & CStr(_filterIndex)
                    MDBTool.DBQuery(DataHelpers.ConnectionHolder2.connectionString, sql, True)
                Catch
                End Try

                If DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString3793() & BatchCode, False, True, StringTable.EmptyText()) Then
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268() & BatchCode & StringTable.GetString3794() & CStr(_filterIndex), False, True, StringTable.EmptyText())
                End If
            Catch
            End Try

            CancelEditing(sender, e)
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub

    Private Sub DeleteRecord(sender As Object, e As EventArgs)
        Try
            If dgCart.RowCount >= 1 Then
                If MsgBox(StringTable.GetString4001() & dgCart.CurrentRow.Cells(StringTable.GetString3929()).Value.ToString, MsgBoxStyle.Information + MsgBoxStyle.YesNo + vbDefaultButton2, StringTable.GetText3671()) = MsgBoxResult.Yes Then
                    If MsgBox(StringTable.GetString3942(), MsgBoxStyle.Critical + MsgBoxStyle.YesNo, StringTable.GetText3671()) = MsgBoxResult.Yes Then
                        _filterIndex = CInt(dgCart.CurrentRow.Cells(StringTable.GetText3667()).Value)
                        Try
                            MDBTool.DBQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetText3687() & BatchCode & StringTable.GetText3677() & CStr(_filterIndex), True)
                            dgCart.Rows.Remove(dgCart.CurrentRow)
                        Catch
                            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
                        End Try
                        RefreshDisplayFields()
                    End If
                End If
            End If
            If dgCart.RowCount = 0 Then
                chkApplyCustomer.Enabled = True
            Else
                chkApplyCustomer.Enabled = False
            End If

        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub

    Private Sub HandleControlKeyDown2(sender As Object, e As KeyEventArgs)
        ToolModule.ControlKeyDown(sender, e)
    End Sub

    Private Sub RefreshIfChecked(sender As Object, e As EventArgs)
        If chkHangGoc.Checked Then
            RefreshGridData()
        End If
    End Sub

    Private Sub FilterChanged(sender As Object, e As EventArgs)
        If cbbKeHangHoa.SelectedIndex > 0 Then
            Dim sql As String = StringTable.EmptyText()
            If txtThungLon.Text.Trim <> StringTable.EmptyText() Or txtThuNho.Text.Trim <> StringTable.EmptyText() Then
                If cbbKeHangHoa.SelectedIndex = 2 And _accessLevel = 1 Then
                    If txtThungLon.Text.Trim <> StringTable.EmptyText() Then
                        sql = StringTable.GetString3818() & ProductName & StringTable.GetString3819() & txtThungLon.Text.Replace("'", "''") & StringTable.GetString3820()
                    ElseIf txtThuNho.Text.Trim <> StringTable.EmptyText() Then
                        sql = StringTable.GetString3818() & ProductName & StringTable.GetString3821() & txtThuNho.Text.Replace("'", "''") & StringTable.GetString3820()
                    End If
                Else
                    If txtThungLon.Text.Trim <> StringTable.EmptyText() Then
                        sql = StringTable.GetString3822() & ProductName & StringTable.GetString3819() & txtThungLon.Text.Replace("'", "''") & StringTable.GetString3820()
                    ElseIf txtThuNho.Text.Trim <> StringTable.EmptyText() Then
                        sql = StringTable.GetString3822() & ProductName & StringTable.GetString3821() & txtThuNho.Text.Replace("'", "''") & StringTable.GetString3820()
                    End If
                End If
                MDBTool.FillMultiList(DataHelpers.ConnectionHolder2.connectionString, sql, cbbVitri, StringTable.GetString868(), Nothing)
                DisplayKeTrong(cbbVitri)
                If cbbVitri.Text = StringTable.EmptyText() Then
                    cbbDayke.Text = StringTable.EmptyText()
                End If
            End If
        End If

        If Panel9.Visible And Not _filterEnabled And Not chkCustomer.Checked Then
            txtTenHangHoa.Text = StringTable.EmptyText()
            txtMaVach.Text = StringTable.EmptyText()
            cbbDDThuc.SelectedIndex = 0
            cbbDayke.Text = StringTable.EmptyText()
        End If
        UpdateFilterOptions()
    End Sub

    Private Sub UpdateFilterOptions()
        If _accessLevel = 9 Then
            If cbbKeHangHoa.SelectedIndex = 2 Then
                cbbDayke.Visible = True
                Label38.Visible = True
                If _accessLevel = 9 And txtThungLon.Text.Trim <> StringTable.EmptyText() Then
                    cbbDayke.Items.Clear()
                    cbbDayke.Items.Add(StringTable.EmptyText())
                    cbbDayke.Items.Add(StringTable.DefaultLevelText())
                    cbbDayke.Text = StringTable.DefaultLevelText()
                    cbbDayke.Enabled = False
                Else
                    cbbDayke.Items.Clear()
                    cbbDayke.Items.Add(StringTable.EmptyText())
                    cbbDayke.Items.Add(StringTable.DecodedText3103())
                    cbbDayke.Items.Add(StringTable.DecodedText3105())
                    cbbDayke.Text = StringTable.DecodedText3103()
                    cbbDayke.Enabled = True
                End If

            Else
                cbbDayke.Items.Clear()
                cbbDayke.Items.Add(StringTable.EmptyText())
                cbbDayke.Items.Add(StringTable.DefaultLevelText())
                cbbDayke.Text = StringTable.DefaultLevelText()
                cbbDayke.Visible = False
                Label38.Visible = False
            End If
        End If
    End Sub

    Private Sub LoadRowFields(sender As Object, e As EventArgs)
        Try
            If cbbMaThuoc.SelectedIndex > 0 Then
                Dim stemp() As String = cbbMaThuoc.Text.Split("|")
                txtDonGiaNhanhDK.Text = CStr(Val(stemp(1).Trim))
                txtSoluongDK.Text = CStr(Val(stemp(2).Trim))
                txtChietkhau.Text = CStr(Val(stemp(3).Trim))
                txtThuevat.Text = CStr(Val(stemp(4).Trim))
                txtThanhtien.Text = CStr(Val(stemp(5).Trim))
                If _accessLevel = 1 And cbbKeHangHoa.SelectedIndex = 2 Then
                    cbbKho.Text = CStr(Val(stemp(6).Trim))
                End If
                RecalculateTotals()
            Else
                Return
            End If
        Catch
        End Try
    End Sub

    Private Sub RefreshOnVisibleChecked(sender As Object, e As EventArgs)
        If txtDiemThuchien.Visible Then
            If chkApplyCustomer.Checked Then
                RecalculateTotals()
            End If
        End If
    End Sub

    Private Sub RefreshOnVisibleUnchecked(sender As Object, e As EventArgs)
        If Not chkApplyCustomer.Checked Then
            If txtDiemThuchien.Visible Then
                RecalculateTotals()
            End If
        End If
    End Sub

    Private Sub RefreshIfVisible(sender As Object, e As EventArgs)
        If txtDiemThuchien.Visible Then
            RecalculateTotals()
        End If
    End Sub
End Class
End Namespace
