Imports App.Forms
Imports Localization

Namespace DataEntry
Partial Public Class LedgerForm
    Inherits Form

    Private Sub FilterRows(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim lg As Boolean = False
        Dim nl As Integer = 0
        Dim mu As Integer = 0
        If btn_ShowKH.Text = StringTable.StringAt20628 Then
            nl = dtg_Customer03.RowCount
            btn_ShowKH.Text = StringTable.StringAt20534
            For k_Dong1 = 0 To dtg_Customer03.RowCount - 1
                dtg_Customer03.Rows(k_Dong1).Visible = True
                App.Forms2.MainForm.BP.b()
            Next
            App.Forms2.MainForm.BP.Close()
        Else
            btn_ShowKH.Text = StringTable.StringAt20628
            For k_Dong1 = 0 To dtg_Customer03.RowCount - 1
                Try
                    lg = False
                    Dim keepColor As Boolean = False
                    Dim firstLg As Boolean = False
                    DataHelpers.Db.agpx = New System.Data.OleDb.OleDbCommand(StringTable.StringAt20629 & dtg_Customer03.Item(col_STCustomerCode03.Name, k_Dong1).Value, DataHelpers.Db.connectionString)
                    DataHelpers.Db.agpz = DataHelpers.Db.agpx.ExecuteReader : DataHelpers.Db.agpz.Read()
                    Dim creditCode As Integer
                    If DataHelpers.Db.agpz.HasRows Then
                        If DataHelpers.Db.agpz.Item(StringTable.CachedText1317) > 0 Then lg = IIf(Val(DataHelpers.A(DataHelpers.Db.connectionString, StringTable.GetString8634 & IIf(DataHelpers.Db.agpz.Item(StringTable.LocalizedText7670) = 1, StringTable.Sb, StringTable.GetString8744) & StringTable.GetString1046 & DataHelpers.Db.agpz.Item(StringTable.CachedText1317), False)) = 0, True, False)
                        If Not lg Then If DataHelpers.Db.agpz.Item(StringTable.StringAt6533) > 0 Then lg = IIf(Val(DataHelpers.A(DataHelpers.Db.connectionString, StringTable.ResourceString14227 & DataHelpers.Db.agpz.Item(StringTable.StringAt6533), False)) = 0, True, False)
                        If Not lg Then If DataHelpers.A(DataHelpers.Db.connectionString, StringTable.GetStringSlot2336 & BalanceTools.al & StringTable.GetStringSlot2337 & DataHelpers.Db.agpz.Item(StringTable.aQ) & StringTable.GetStringSlot2338 & DataHelpers.Db.agpz.Item(StringTable.CachedString784) & StringTable.GetStringSlot2339 & DataHelpers.Db.agpz.Item(StringTable.GetString8642) & StringTable.bT, True) = 0 Then lg = True
                        If lg Then
                            dtg_Customer03.Item(col_Name03.Name, k_Dong1).Style.BackColor = Color.MistyRose : lg = False : keepColor = True
                        Else
                            dtg_Customer03.Item(col_Name03.Name, k_Dong1).Style.BackColor = Color.White
                        End If
                        If Not lg Then
                            If DataHelpers.Db.agpz.Item(StringTable.GetString11834) > 0 Then
                                lg = IIf(Val(DataHelpers.A(DataHelpers.Db.connectionString, StringTable.ResourceString14226 & DataHelpers.Db.agpz.Item(StringTable.GetString11834), False)) = 0, True, False)
                            Else
                                creditCode = CInt(DataHelpers.A(DataHelpers.DataConnection.agpu, StringTable.GetString8992 & DataHelpers.Db.agpz.Item(StringTable.CachedString784), True))
                                If creditCode = BalanceTools.Choice27 Then lg = True
                            End If
                        End If
                        If lg Then dtg_Customer03.Item(col_Name03.Name, k_Dong1).Style.BackColor = Color.Red Else If Not keepColor Then dtg_Customer03.Item(col_Name03.Name, k_Dong1).Style.BackColor = Color.White
                    End If : DataHelpers.A(DataHelpers.Db.agpx, DataHelpers.Db.agpz, Nothing) : DataHelpers.Db.agpx = New System.Data.OleDb.OleDbCommand(StringTable.StringAt20630 & dtg_Customer03.Item(col_STCustomerCode03.Name, k_Dong1).Value, DataHelpers.Db.connectionString)
                    DataHelpers.Db.agpz = DataHelpers.Db.agpx.ExecuteReader : DataHelpers.Db.agpz.Read() : firstLg = lg Or keepColor : lg = False
                    If DataHelpers.Db.agpz.HasRows Then
                        If DataHelpers.A(DataHelpers.Db.connectionString, StringTable.GetStringSlot2336 & BalanceTools.al & StringTable.GetStringSlot2337 & DataHelpers.Db.agpz.Item(StringTable.aQ) & StringTable.StringAt20631 & DataHelpers.Db.agpz.Item(StringTable.GetString8642), True) = 0 Then lg = True
                        If DataHelpers.A(DataHelpers.Db.connectionString, StringTable.GetStringSlot2336 & BalanceTools.al & StringTable.GetStringSlot2337 & DataHelpers.Db.agpz.Item(StringTable.aQ) & StringTable.StringAt20632 & DataHelpers.Db.agpz.Item(StringTable.CachedString784), True) = 0 Then lg = True
                        If Math.Round(IIf(DataHelpers.Db.agpz.Item(StringTable.GetStringSlot2456) = 1, DataHelpers.Db.agpz.Item(StringTable.GetStringSlot2460), DataHelpers.Db.agpz.Item(StringTable.CachedString732)) + DataHelpers.Db.agpz.Item(StringTable.GetString3836) + DataHelpers.Db.agpz.Item(StringTable.CachedText1283) + DataHelpers.Db.agpz.Item(StringTable.GetString3837) + DataHelpers.Db.agpz.Item(StringTable.GetString4681) + DataHelpers.Db.agpz.Item(StringTable.DecodedText3294), 2) <> DataHelpers.Db.agpz.Item(StringTable.GetString8640) Then lg = True
                        If lg Then dtg_Customer03.Item(col_Name03.Name, k_Dong1).Style.BackColor = Color.RosyBrown Else If Not firstLg And Not keepColor Then dtg_Customer03.Item(col_Name03.Name, k_Dong1).Style.BackColor = Color.White
                    End If : DataHelpers.A(DataHelpers.Db.agpx, DataHelpers.Db.agpz, Nothing)
                    lg = lg Or firstLg
                    dtg_Customer03.Rows(k_Dong1).Visible = lg
                    If lg Then
                        nl += 1
                        If nl = 1 Then mu = k_Dong1
                    End If
                Catch
                    If DataHelpers.Db.agpz IsNot Nothing AndAlso Not DataHelpers.Db.agpz.IsClosed Then DataHelpers.Db.agpz.Close()
                    If DataHelpers.Db.agpx IsNot Nothing Then DataHelpers.Db.agpx.Dispose()

                End Try
            Next
        End If
        If nl = 0 Then
            btn_FirtCus.Enabled = False
            btn_PrevCus.Enabled = False
            btn_NextCus.Enabled = False
            btn_EndCus.Enabled = False
        Else
            btn_FirtCus.Enabled = True
            btn_PrevCus.Enabled = True
            btn_NextCus.Enabled = True
            btn_EndCus.Enabled = True
            dtg_Customer03(StringTable.StringAt20002, mu).Selected = True
        End If
    End Sub

    Private Sub OnPrimaryFilterChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        _filePath = StringTable.A
        If chk_FindName1.Checked And CType(txt_NameC1, TextBox).Text.Trim <> StringTable.A Then
            _filePath = StringTable.GetString8788 + txt_NameC1.HelpValues(txt_NameC1.HelpValues.Length - 1)
        End If
        LoadRows()
    End Sub

    Private Sub OnSecondaryFilterCheckChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If _currentDocNo.Trim <> StringTable.A Then
            CType(txt_PhoneC1, Control).Enabled = chk_FindPhone1.Checked
            _filterOrder = StringTable.A
            If chk_FindPhone1.Checked And CType(txt_PhoneC1, TextBox).Text.Trim <> StringTable.A Then
                _filterOrder = StringTable.StringAt20633 + txt_PhoneC1.HelpValues(txt_PhoneC1.HelpValues.Length - 1)
            End If
            LoadRows()
        End If
    End Sub

    Private Sub OpenSelectedRecord(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not IsNothing(dtg_Customer03.CurrentRow) Then
            Try
                If Val(dtg_Customer03.CurrentRow.Cells(col_STPBHCode02.Name).Value) > 0 Then
                    App.Forms2.MainForm.BF.adtk = App.Forms2.MainForm.BF.adtm

                    CType(App.Forms2.MainForm.BF.aH, TextBox).Text = dtg_Customer03.CurrentRow.Cells(col_CustomerCode02.Name).Value
                    App.Forms2.MainForm.BF.adtr = dtg_Customer03.CurrentRow.Cells(col_STPBHCode02.Name).Value
                    App.Forms2.MainForm.BF.adts = DataHelpers.A(DataHelpers.DataConnection.agpu, StringTable.GetString8992 & dtg_Customer03.CurrentRow.Cells(col_STPBHCode02.Name).Value, True)
                    App.Forms2.MainForm.BF.a().Text = dtg_Customer03.CurrentRow.Cells(col_CustomerCode02.Name).Value.ToString.Trim
                    App.Forms2.MainForm.BF.Show() : App.Forms2.MainForm.BF.B(sender, e)
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message)

            End Try
        End If
    End Sub

    Private Sub OnSecondaryFilterTextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        _filterOrder = StringTable.A
        If chk_FindPhone1.Checked And CType(txt_PhoneC1, TextBox).Text.Trim <> StringTable.A Then
            _filterOrder = StringTable.StringAt20633 + txt_PhoneC1.HelpValues(txt_PhoneC1.HelpValues.Length - 1)
        End If
        LoadRows()
    End Sub

    Private Sub OnModeIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        gb_CreditLimited.Visible = IIf(cb_top_CreditAccount.SelectedIndex = 1, True, False)

        If cb_top_CreditAccount.SelectedIndex = 1 Then
            CType(GetAddLessBox, TextBox).Text = 0
            CType(GetAddLessBox, Control).Enabled = False
        Else
            CType(GetAddLessBox, Control).Enabled = True
        End If
        RecalculateTotals()

        btn_CreditNext.Enabled = IIf(gb_CreditLimited.Visible, False, True)
    End Sub

    Private Sub OnRefreshRequested(ByVal sender As Object, ByVal e As System.EventArgs)
        RecalculateTotals()
    End Sub

    Private Sub UpdateFieldVisibility(ByVal sender As Object, ByVal e As System.EventArgs)
        If DataHelpers.SettingsStore(DataHelpers.R) <> StringTable.A Then
            lbl_PayInfo.Text = IIf(cb_top_CusCode1.SelectedIndex = 2, StringTable.GetString5076, StringTable.GetString849)
            gb_Bank.Visible = IIf(cb_top_CusCode1.SelectedIndex = 3, True, False)
            gb_CreditCard.Visible = IIf(cb_top_CusCode1.SelectedIndex = 1 Or cb_top_CusCode1.SelectedIndex = 2 Or cb_top_CusCode1.SelectedIndex = 3, True, False)
        Else
            gb_CreditCard.Visible = False
        End If
        GetGstCreditCheck.Visible = IIf(cb_top_CusCode1.SelectedIndex = 1, True, False)

        If DataHelpers.SettingsStore(DataHelpers.U) = StringTable.bl Or DataHelpers.SettingsStore(DataHelpers.U) = StringTable.GetString1018 Then
        ElseIf ImportModule.RecordValues(ImportModule.v) = StringTable.GetString1018 And Not _isBusy Then
            GetGstCreditCheck.Checked = True
        End If
    End Sub

    Private Sub OnResetRequested(ByVal sender As Object, ByVal e As System.EventArgs)
        LoadDetails()
    End Sub

End Class
End Namespace
