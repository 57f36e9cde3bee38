Imports System.Data.OleDb
Imports App.Forms
Imports Localization

Namespace Reports
Partial Public Class DataEntryForm
    Inherits Form

    Private Sub FillItemsForSelection(sender As Object, e As EventArgs)
        Dim lcKHO_LY As String = StringTable.DefaultText()
        Dim lcKHO_DV As String = StringTable.DefaultText()
        Dim lcMANG_LY As String = StringTable.DefaultText()
        Dim lcMANG_DV As String = StringTable.DefaultText()
        Dim lcTenSP_LY As String = StringTable.DefaultText()
        Dim lcTenSP_DV As String = StringTable.DefaultText()
        Dim lcDVT_LY As String = StringTable.DefaultText()
        Dim lcDVT_DV As String = StringTable.DefaultText()
        If lbLoaikho.SelectedIndex > 0 Then
            Select Case lbLoaikho.SelectedIndex
                Case 1
                    lbKHO2.Items.Clear()
                    lbKHO2.Items.Add(StringTable.CachedString539())
                    lbKHO2.Items.Add(StringTable.CachedString5308())
                    lbKHO2.Items.Add(StringTable.GetCachedString2709())
                    lbKHO2.Items.Add(StringTable.CachedString5309())
                    lbKHO2.Items.Add(StringTable.Text16072())
                    lbKHO2.Items.Add(StringTable.CachedString5314())
                    lbKHO2.Items.Add(StringTable.CachedString5313())
                    lbKHO2.Items.Add(StringTable.CachedString5315())
                    lbKHO2.Items.Add(StringTable.CachedString5310())
                    lbKHO2.Items.Add(StringTable.DecodedText3283())
                    If txtMasothe_Ly.Text.ToUpper.Trim <> CallByName(CallByName(DataHelpers.SettingsStore(DataHelpers.CardCodeKey), StringTable.GetCachedString2859(), CallType.Get), StringTable.GetCachedString2860(), CallType.Get) Then
                        lcKHO_LY = txtMasothe_Ly.Text
                        lcKHO_DV = txtMasothe_DV.Text
                        lcMANG_LY = txtMathanggo_LY.Text
                        lcMANG_DV = txtMathanggo_DV.Text
                        lcTenSP_LY = txtTensanpham_LY.Text
                        lcTenSP_DV = txtTensanpham_DV.Text
                        lcDVT_LY = txtSN_LY.Text
                        lcDVT_DV = txtSN_DV.Text


                        txtMasothe_Ly.Text = DataHelpers.SettingsStore(DataHelpers.CardCodeKey)
                        txtMasothe_DV.Text = DataHelpers.SettingsStore(DataHelpers.CardCode2Key)
                        txtMathanggo_LY.Text = DataHelpers.SettingsStore(DataHelpers.ItemCodeKey)
                        txtMathanggo_DV.Text = DataHelpers.SettingsStore(DataHelpers.ItemCode2Key)
                        txtTensanpham_LY.Text = DataHelpers.SettingsStore(DataHelpers.ProductNameKey)
                        txtTensanpham_DV.Text = DataHelpers.SettingsStore(DataHelpers.ProductName2Key)
                        txtSN_LY.Text = DataHelpers.SettingsStore(DataHelpers.SerialKey)
                        txtSN_DV.Text = DataHelpers.SettingsStore(DataHelpers.SerialKey)


                        txtMasothe_Ly2.Text = lcKHO_LY
                        txtMasothe_DV2.Text = lcKHO_DV
                        txtMathanggo_LY2.Text = lcMANG_LY
                        txtMathanggo_DV2.Text = lcMANG_DV
                        txtTensanpham_LY2.Text = lcTenSP_LY
                        txtTensanpham_DV2.Text = lcTenSP_DV
                        txtSN_LY2.Text = lcDVT_LY
                        txtSN_DV2.Text = lcDVT_DV
                    End If

                Case 2
                    lbKHO2.Items.Clear()
                    lbKHO2.Items.Add(StringTable.CachedString539())
                    lbKHO2.Items.Add(StringTable.CachedString5308())
                    lbKHO2.Items.Add(StringTable.GetString3812())
                    lbKHO2.Items.Add(StringTable.CachedString5311())
                    lbKHO2.Items.Add(StringTable.Text16072())
                    lbKHO2.Items.Add(StringTable.GetString845())
                    lbKHO2.Items.Add(StringTable.CachedString5315())
                    lbKHO2.Items.Add(StringTable.CachedString5310())
                    lbKHO2.Items.Add(StringTable.DecodedText3283())
                    If txtMasothe_Ly2.Text.ToUpper.Trim <> CallByName(CallByName(DataHelpers.SettingsStore(DataHelpers.CardCodeKey), StringTable.GetCachedString2859(), CallType.Get), StringTable.GetCachedString2860(), CallType.Get) Then
                        lcKHO_LY = txtMasothe_Ly2.Text
                        lcKHO_DV = txtMasothe_DV2.Text
                        lcMANG_LY = txtMathanggo_LY2.Text
                        lcMANG_DV = txtMathanggo_DV2.Text
                        lcTenSP_LY = txtTensanpham_LY2.Text
                        lcTenSP_DV = txtTensanpham_DV2.Text
                        lcDVT_LY = txtSN_LY2.Text
                        lcDVT_DV = txtSN_DV2.Text


                        txtMasothe_Ly2.Text = DataHelpers.SettingsStore(DataHelpers.CardCodeKey)
                        txtMasothe_DV2.Text = DataHelpers.SettingsStore(DataHelpers.CardCode2Key)
                        txtMathanggo_LY2.Text = DataHelpers.SettingsStore(DataHelpers.ItemCodeKey)
                        txtMathanggo_DV2.Text = DataHelpers.SettingsStore(DataHelpers.ItemCode2Key)
                        txtTensanpham_LY2.Text = DataHelpers.SettingsStore(DataHelpers.ProductNameKey)
                        txtTensanpham_DV2.Text = DataHelpers.SettingsStore(DataHelpers.ProductName2Key)
                        txtSN_LY2.Text = DataHelpers.SettingsStore(DataHelpers.SerialKey)
                        txtSN_DV2.Text = DataHelpers.SettingsStore(DataHelpers.SerialKey)


                        txtMasothe_Ly.Text = lcKHO_LY
                        txtMasothe_DV.Text = lcKHO_DV
                        txtMathanggo_LY.Text = lcMANG_LY
                        txtMathanggo_DV.Text = lcMANG_DV
                        txtTensanpham_LY.Text = lcTenSP_LY
                        txtTensanpham_DV.Text = lcTenSP_DV
                        txtSN_LY.Text = lcDVT_LY
                        txtSN_DV.Text = lcDVT_DV
                    End If
            End Select
        End If
    End Sub


    Private Sub ApplyModeToControls(sender As Object, e As EventArgs)
        If cbKeNhapXuat.SelectedIndex > 0 Then
            btTim_nguoi_nhan_DV.Enabled = False
            txtTenNguoi_DV.Enabled = False
            Select Case cbKeNhapXuat.SelectedIndex
                Case 1
                    btTim_nguoi_nhan_DV.Enabled = True
                    txtTenNguoi_DV.Enabled = True
                    lbTenhinhthucnhap.Text = StringTable.Text16073()
                Case 2
                    txtTenNguoi_DV.Text = StringTable.DefaultText()
                    TransactionNameBox.Text = StringTable.CachedString5300()
                    lbTenhinhthucnhap.Text = StringTable.Text16074()
                Case 3
                    txtTenNguoi_DV.Text = StringTable.DefaultText()
                    TransactionNameBox.Text = StringTable.CachedString5301()
                    lbTenhinhthucnhap.Text = StringTable.Text16075()
                Case 4
                    btTim_nguoi_nhan_DV.Enabled = True
                    txtTenNguoi_DV.Enabled = True
                    lbTenhinhthucnhap.Text = StringTable.Text16076()
            End Select

            If Not cbKeNhapXuat.SelectedIndex = 1 And Not cbKeNhapXuat.SelectedIndex = 4 Then
                TransactionNameBox.ReadOnly = True
                txtgioihanthoigian.ReadOnly = True
            Else
                TransactionNameBox.ReadOnly = False
                txtgioihanthoigian.ReadOnly = False
            End If
        End If
    End Sub

    Private Sub UpdateDerivedCode(sender As Object, e As EventArgs)
        Try
            If txtMasothe_Ly.Text.Length = 15 Then
                Dim Sothu As Integer
                Sothu = Val(Mid(txtMasothe_Ly.Text.Trim, 1, 2))
                If txtSN_LY.Text.ToUpper = txtSN_DV.Text.ToUpper Then txtSN_DV.Text = DataHelpers.LookupCommandText(Sothu)
                txtSN_LY.Text = DataHelpers.LookupCommandText(Sothu)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub UpdateSecondaryCode(sender As Object, e As EventArgs)
        Try
            If txtMasothe_Ly2.Text.Length = 15 Then
                Dim Sothu As Integer
                Sothu = Val(Mid(txtMasothe_Ly2.Text.Trim, 1, 2))
                If txtSN_LY2.Text.ToUpper = txtSN_DV2.Text.ToUpper Then txtSN_DV2.Text = DataHelpers.LookupCommandText(Sothu)
                txtSN_LY2.Text = DataHelpers.LookupCommandText(Sothu)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Public Function RecordExists(ByVal id As Integer) As Boolean
        Dim kq As Boolean = False
        Dim Cmd As OleDbCommand = Nothing
        Dim Reader As OleDbDataReader = Nothing
        Dim hople As Boolean = False
        Dim CAUTRUYVAN As String = StringTable.DefaultText()
        Dim SLBG As Integer = 0
        Dim SLBG_New As Integer = 0
        Dim qrCode As String = StringTable.Text15918()
        Try

            SLBG = DataHelpers.KTRA_TON_TAI_DATA(DataHelpers.ConnectionHolder2.connectionString, StringTable.CountText() & qrCode & StringTable.Text16062() & id, True)
            Cmd = New OleDbCommand(StringTable.GetCachedString2947() & qrCode & StringTable.Text16062() & id, DataHelpers.ConnectionHolder2.connectionString)

            Reader = Cmd.ExecuteReader
            If Reader.Read = True Then
                hople = Val(Reader(StringTable.GetStringSlot2532()).ToString) = Val(cbKeNhapXuat.SelectedIndex)
                If hople = False Then Exit Try
                hople = Reader(StringTable.FieldText()).ToString.ToUpper.Trim = txtSN_LY.Text.ToUpper.Trim
                If hople = False Then Exit Try
                hople = Reader(StringTable.GetText15667()).ToString.ToUpper.Trim = txtTensanpham_LY.Text.ToUpper.Trim
                If hople = False Then Exit Try
                If Not cbKeNhapXuat.SelectedIndex = 0 And Not cbKeNhapXuat.SelectedIndex = 1 Then
                    If Not Reader(StringTable.GetStringSlot2534()).ToString.Trim = StringTable.DefaultText() Then
                        hople = Reader(StringTable.GetStringSlot2534()).ToString.ToUpper.Trim = txtNguoiGiaoNhan.Text.ToUpper.Trim
                        If hople = False Then Exit Try
                    End If
                    If Not Val(Reader(StringTable.GetStringSlot2536())) = 0 Then
                        hople = Reader(StringTable.GetStringSlot2536()) = DateHelper.ToCompactDate(txtNgayHangCoTrongKho.Text) 'Ngay Nhap
                        If hople = False Then Exit Try
                    End If
                End If
                If cbKeNhapXuat.SelectedIndex = 1 Then
                    If Not Reader(StringTable.GetStringSlot2538()).ToString.Trim = StringTable.DefaultText() Then
                        hople = Reader(StringTable.GetStringSlot2538()).ToString.ToUpper.Trim = txtTenNguoi_DV.Text.ToUpper.Trim
                        If hople = False Then Exit Try
                    End If
                End If
            End If
        Catch ex As Exception
            DataHelpers.CloseConnectionTo_(Cmd, Reader, Nothing)
            Throw
        End Try
        DataHelpers.CloseConnectionTo_(Cmd, Reader, Nothing)
        If SLBG > 1 Then
            'nhieu hon 
        Else
            If SLBG = 1 And hople = True Then
                kq = True
            End If
        End If
        Return kq
    End Function

    Public Function SaveRecord(ByVal sodong As Integer, Optional CoThayDoi As Integer = 0) As Boolean
        Dim kq As Boolean = False
        Dim Code_truy_van As String = StringTable.DefaultText()
        Dim SLBG As Integer = 0
        Dim SLBG_New As Integer = 0
        Try
            SLBG = DataHelpers.KTRA_TON_TAI_DATA(DataHelpers.ConnectionHolder2.connectionString, StringTable.CountText() & NoteText & StringTable.Text16062() & sodong, True)
            If SLBG > 0 Then
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268() & NoteText & StringTable.Text16077() & sodong, False, True, StringTable.DefaultText())
            End If
            If CoThayDoi > 0 Then
                SLBG_New = CoThayDoi
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268() & NoteText & StringTable.Text16078() & SLBG_New, True, True, StringTable.DefaultText())
            Else
                SLBG_New = DataHelpers.Lay_ID_tu_Code(DataHelpers.ConnectionHolder2.connectionString, NoteText, -1)
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetText3705() & NoteText & StringTable.Text16079() & SLBG_New & StringTable.GetString1076() & sodong & StringTable.LookupString15175(), False, True, StringTable.DefaultText())
            End If

            Code_truy_van = StringTable.CachedText1268() & NoteText & StringTable.GetText3713()
            Code_truy_van += StringTable.GetText15735() + txtNguoiGiaoNhan.Text.Trim.Replace("'", "''") + StringTable.GetText15736() & IIf(Val(txtNgayHangCoTrongKho.Text.Trim) = 0, 0, DateHelper.ToCompactDate(txtNgayHangCoTrongKho.Text.Trim)) & StringTable.GetString1076()
            Code_truy_van += StringTable.GetText15737() & IIf(Val(txtNgayHangCoTrongKho.Text.Trim) = 0, 0, txtNgayHangCoTrongKho.Text.Trim.Replace("'", "''")) & StringTable.GetString1094()
            Code_truy_van = Code_truy_van & StringTable.GetText15738() & cbKeNhapXuat.SelectedIndex & StringTable.Text16080() & txtTenNguoi_DV.Text.Trim.Replace("'", "''") & StringTable.GetString1094()
            Code_truy_van = Code_truy_van & StringTable.GetText15734() & PlaceTextBox.Text.Trim.Replace("'", "''") & StringTable.GetCachedString9288() & BStateComboBox.Text.Trim.Replace("'", "''") & StringTable.GetString1094()
            Code_truy_van = Code_truy_van & StringTable.Text16081() & cbKeNhapXuat.Text.Trim.Replace("'", "''") & StringTable.Text16082() & cbThamchieuLichsu.SelectedIndex & StringTable.GetString1076()
            Code_truy_van = Code_truy_van & StringTable.Text16083() & cbThamchieuLichsu.Text.Trim.Replace("'", "''") & StringTable.Text16084() & txtThamchieuLichsu.Text.Trim.Replace("'", "''") & StringTable.GetString1059()
            Code_truy_van = Code_truy_van & StringTable.GetText3753() & SLBG_New

            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, Code_truy_van, True, True, StringTable.DefaultText())

            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268() & NoteText & StringTable.Text16085() &
                           IIf(GeneratedRadioButton.Checked, StringTable.StringAt6498(), StringTable.DecodedText3058()) &
                           StringTable.GetString3791() & SLBG_New, True, True, StringTable.DefaultText())
            Try
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268() & NoteText & StringTable.Text16018() &
                               IIf(cbGuiBaoCao.Checked, StringTable.LazyString2147(), StringTable.CachedText1438()) &
                               StringTable.GetText3757() & SLBG_New, True, True, StringTable.DefaultText())
            Catch
            End Try
            kq = True
        Catch ex As Exception

        End Try
        Return kq
    End Function

    Private Sub HideDetailPanel(sender As Object, e As EventArgs)
        If bangKiemKe.Visible Then
            bangChiTietKiemKe.Visible = False
            bangDanhSachKeKhai.Visible = False
            bangKiemKe.Visible = False
            bangKiemKe.SendToBack()
            Bang_Chon.Focus()
        End If
    End Sub

    Private Sub LoadRowDetails(sender As Object, e As EventArgs)
        If Bang_Chon.RowCount > 0 Then
            If Not IsNothing(Bang_Chon.CurrentRow) Then
                Offset = Bang_Chon.CurrentCell.RowIndex
                Limit = Bang_Chon.CurrentCell.ColumnIndex
                StepSize = Bang_Chon.CurrentRow.Cells(StringTable.GetText3667()).Value
                If Bang_Chon.CurrentRow.Cells(StringTable.GetText15691()).Value.ToString.Trim = StringTable.DefaultText() Then
                    MsgBox(StringTable.Text16086(), MsgBoxStyle.Information)
                    Bang_Chon.Focus()
                    Exit Sub
                End If
                DataHelpers.FillGrid(DataHelpers.ConnectionHolder2.connectionString, FooterText & StringTable.CachedString5423() & StepSize & StringTable.Text16087(), Bang_LichSu_KeKhai)
                BuildGrid()
                Try
                    Bang_LichSu_KeKhai(0, Bang_LichSu_KeKhai.RowCount - 1).Selected = True
                    Bang_LichSu_KeKhai.Rows(Bang_LichSu_KeKhai.RowCount - 1).DefaultCellStyle.BackColor = Color.LightGreen
                Catch ex As Exception
                End Try
                bangChiTietKiemKe.Visible = False
                bangDanhSachKeKhai.Visible = True
                bangKiemKe.Visible = True
                bangKiemKe.BringToFront()
                Bang_LichSu_KeKhai.Focus()
            End If
        End If
    End Sub

    Private Sub BeginNewRecord(sender As Object, e As EventArgs)
        Try
            If Bang_LichSu_KeKhai.Rows(Bang_LichSu_KeKhai.RowCount - 1).Cells(StringTable.StringAt7247()).Value = StringTable.DecodedText3058() And Bang_LichSu_KeKhai.Rows(Bang_LichSu_KeKhai.RowCount - 1).Cells(StringTable.Text16088()).Value = 1 Then
                MsgBox(StringTable.Text16089(), MsgBoxStyle.Information)
                Bang_LichSu_KeKhai.Focus()
                Exit Sub
            End If
        Catch
        End Try

        HandleRowChanged(sender, e)
        IsBusy = True

        Try
            cbKeNhapXuat.SelectedIndex = 0
            txtTenNguoi_DV.Text = StringTable.DefaultText()
            txtNguoiGiaoNhan.Text = StringTable.DefaultText()
            txtNgayHangCoTrongKho.Text = StringTable.DefaultText() 'Ngay Nhap
            PlaceTextBox.Text = StringTable.DefaultText()
            BStateComboBox.SelectedIndex = 0
            If Bang_LichSu_KeKhai.RowCount = 0 Then
                cbThamchieuLichsu.SelectedIndex = 4
                txtThamchieuLichsu.Text = StringTable.DefaultText()
            Else
                cbThamchieuLichsu.SelectedIndex = 0
                txtThamchieuLichsu.Text = StringTable.DefaultText()
            End If
        Catch
        End Try

        GridQR.Visible = False
        btXOA.Visible = False
        bangLuu_KeKhai.Visible = True
        bangLuu_KeKhai.BringToFront()
        If Bang_LichSu_KeKhai.RowCount = 0 Then
            bangChiTietKiemKe.Visible = False
            cbKeNhapXuat.Focus()
        Else
            bangChiTietKiemKe.Visible = True
            bangChiTietKiemKe.BringToFront()
            cbThamchieuLichsu.Focus()
        End If
    End Sub

    Public Sub RecordEntry(Optional Them_moi As Boolean = False)
        lbLoaikho.Enabled = Them_moi
        lbKHO2.Enabled = Them_moi
        txtMasothe.Enabled = Them_moi
        btTim_the.Enabled = Them_moi
        btSuaDUyet.Enabled = Them_moi
        TextBox4.Enabled = Them_moi
        btXacNhan.Enabled = Them_moi
        If lbLoaikho.SelectedIndex = 1 Then
            txtMasothe_Ly.Enabled = Them_moi
            txtMasothe_DV.Enabled = Them_moi
            cb_chon_mathang_ke_khai_ly.Enabled = Them_moi
        ElseIf lbLoaikho.SelectedIndex = 2 Then
            txtMasothe_Ly2.Enabled = Them_moi
            txtMasothe_DV2.Enabled = Them_moi
            cb_chon_mathang_ke_khai_DV.Enabled = Them_moi
        End If
    End Sub

    Private Sub DeleteCurrentRecord(sender As Object, e As EventArgs)
        Try
            Dim ma As Integer = 0
            If Not Bang_LichSu_KeKhai.RowCount < 1 Then
                ma = Bang_LichSu_KeKhai.CurrentRow.Cells(StringTable.GetString3946()).Value

                If Val(Bang_LichSu_KeKhai.CurrentRow.Cells(StringTable.Text16088()).Value) = 0 Then
                    If MsgBox(StringTable.CachedString5436(), MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.DefaultButton2, StringTable.GetText3671()) = MsgBoxResult.Yes Then
                        If MsgBox(StringTable.GetString3942(), MsgBoxStyle.YesNo + MsgBoxStyle.Critical, StringTable.GetText3671()) = MsgBoxResult.Yes Then
                            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetText3687() & NoteText & StringTable.GetText3677() & ma, True, True, StringTable.DefaultText())
                            Bang_LichSu_KeKhai.Rows.Remove(Bang_LichSu_KeKhai.CurrentRow)
                        End If
                    End If
                Else
                    MsgBox(StringTable.Text16090(), MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub
End Class
End Namespace
