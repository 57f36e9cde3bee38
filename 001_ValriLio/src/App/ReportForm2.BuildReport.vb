Imports System.Data.OleDb
Imports myGTOOL
Imports Localization
Imports App.Forms

Namespace App
Partial Public Class ReportForm2
    Inherits Form

    Public Function BuildReport(ByVal dsad As String, Optional ByVal FrInfo As String = "", Optional ByVal cnloc As Integer = 0, Optional ByVal toid As String = "", Optional ByRef pbar As ProgressBar = Nothing, Optional ByVal itid As String = "") As Object
        Dim tmpNextSno As Integer = 0
        Dim his_ruku As String = StringTable.DefaultText()
        Dim his_zhxk As String = StringTable.DefaultText()
        Dim his_chuk As String = StringTable.DefaultText()
        Dim his_xthk As String = StringTable.DefaultText()
        Dim his_jvth As String = StringTable.DefaultText()
        Dim his_hhje As String = StringTable.DefaultText()
        Dim dw_fpbh As String = StringTable.DefaultText()
        Dim dw_tgmc As String = StringTable.DefaultText()
        Dim FRecord As Integer = 0
        Dim ruku As Double = 0
        Dim zhxk As Double = 0
        Dim chuk As Double = 0
        Dim jvth As Double = 0
        Dim xthk As Double = 0
        Dim hhje As Double = 0
        Dim ReTotalruku As Double = 0
        Dim ReTotalzhxk As Double = 0
        Dim ReTotalchuk As Double = 0
        Dim ReTotalxthk As Double = 0
        Dim ReTotaljvth As Double = 0
        Dim ReTotalhhje As Double = 0
        Dim sc As String = StringTable.DefaultText()
        Dim sd As String = StringTable.DefaultText()
        his_ruku = StringTable.CachedString5422()
        his_zhxk = StringTable.GetString3835()
        If UseUnitFilter Then
            his_chuk = StringTable.GetString3853()
            his_xthk = StringTable.GetString3855()
            his_jvth = StringTable.GetString3854()
            his_hhje = StringTable.GetString3856()
        ElseIf IsDetailMode Then
            his_ruku = StringTable.GetString3828()
            his_zhxk = StringTable.GetString3835()
            his_chuk = StringTable.GetString4822()
            his_xthk = StringTable.GetString4824()
            his_jvth = StringTable.GetString4823()
            his_hhje = StringTable.GetString4825()
        Else
            his_chuk = StringTable.GetString3836()
            his_xthk = StringTable.CachedText1283()
            his_jvth = StringTable.GetString3837()
            his_hhje = StringTable.GetString3838()
        End If
        Dim se As String = StringTable.DefaultText()
        Dim sf As String = StringTable.DefaultText()
        If Not IsNothing(pbar) Then
            ProgressContainer.Visible = True
            pbar.Visible = True
            pbar.Value = 0
            If IsDetailMode Then
                pbar.Maximum = CInt(DataHelpers.QueryScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlText01() & dsad & FrInfo & StringTable.SqlText02() & toid & StringTable.GetString1059(), True))
            Else
                pbar.Maximum = CInt(DataHelpers.QueryScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlText01() & dsad & FrInfo, True))
            End If
            pbar.Step = 1
        End If
        Dim subCmd As OleDbCommand
        Dim subReader As OleDbDataReader
        If IsDetailMode Then
            DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlText03(), False, True, StringTable.DefaultText())
            _command = New OleDbCommand(StringTable.GetCachedString2947() & dsad & FrInfo & StringTable.SqlText02() & toid & StringTable.GetText3657() & IIf(_isNewRecord, StringTable.GetString5711(), StringTable.GetString5712()) & StringTable.GetString1155(), DataHelpers.ConnectionHolder2.connectionString)
            _dbReader = _command.ExecuteReader
            FRecord = 0
            While _dbReader.Read
                If Not IsNothing(pbar) Then
                    ReportProgressBar.PerformStep()
                    ReportProgressBar.Update()
                End If
                ruku = Val(NumTool.GetRoundedVal(_dbReader(his_ruku).ToString, 2, CType(1, NumTool.RoundType)))
                zhxk = Val(NumTool.GetRoundedVal(_dbReader(his_zhxk).ToString, 2, CType(1, NumTool.RoundType)))
                chuk = Val(NumTool.GetRoundedVal(_dbReader(his_chuk).ToString, 2, CType(1, NumTool.RoundType)))
                xthk = Val(NumTool.GetRoundedVal(_dbReader(his_xthk).ToString, 2, CType(1, NumTool.RoundType)))
                jvth = Val(NumTool.GetRoundedVal(_dbReader(his_jvth).ToString, 2, CType(1, NumTool.RoundType)))
                hhje = Val(NumTool.GetRoundedVal(_dbReader(his_hhje).ToString, 2, CType(1, NumTool.RoundType)))
                If ruku <> 0 Or zhxk <> 0 Or chuk <> 0 Or jvth <> 0 Or xthk <> 0 Or hhje <> 0 Then
                    FRecord += 1
                    dw_fpbh = _dbReader(StringTable.GetText3673()).ToString
                    dw_tgmc = DateTool.SetDateInShowFormat(_dbReader(StringTable.GetString3827()).ToString)
                    tmpNextSno = DataHelpers.GetNextId(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlText04(), -1)
                    DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlText05() & tmpNextSno & StringTable.SqlText06(), True, True, StringTable.DefaultText())
                    sc = StringTable.SqlText07()
                    sc = sc & StringTable.SqlText08() & toid & StringTable.GetString5713() & dw_fpbh & StringTable.SqlText09() & dw_tgmc & StringTable.SqlText10() & FRecord & StringTable.GetString1076()
                    sc = sc & StringTable.SqlText11() & ruku & StringTable.SqlText12() & zhxk & StringTable.GetString1076()
                    sc = sc & StringTable.SqlText13() & chuk & StringTable.SqlText14() & jvth & StringTable.SqlText15() & xthk & StringTable.SqlText16() & hhje
                    sc = sc & StringTable.GetText3782() & tmpNextSno
                    DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, sc, True, True, StringTable.DefaultText())
                    Try
                        sc = StringTable.SqlText07()
                        sc = sc & StringTable.SqlText17() & _dbReader(StringTable.GetString3815()).ToString.Replace(StringTable.GetString1059(), StringTable.CachedString5502()) & StringTable.SqlText18() & _dbReader(StringTable.GetStringSlot2616()).ToString & StringTable.SqlText19() & _dbReader(StringTable.GetStringSlot2644()).ToString & StringTable.GetString1059()
                        sc = sc & StringTable.GetText3782() & tmpNextSno
                        DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, sc, True, True, StringTable.DefaultText())
                    Catch
                    End Try
                    ReTotalruku += ruku
                    ReTotalzhxk += zhxk
                    ReTotalchuk += chuk
                    ReTotalxthk += xthk
                    ReTotaljvth += jvth
                    ReTotalhhje += hhje
                End If
            End While
            DataHelpers.ReleaseQuery(_command, _dbReader, Nothing)
        Else
            DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlText03(), False, True, StringTable.DefaultText())
            If itid.Trim = StringTable.ReportKindText() Or itid.Trim = StringTable.DecodedText3104() Then
                If FilterText.Trim = StringTable.DefaultText() Then FilterText = StringTable.GetString4011()
                _command = New OleDbCommand(StringTable.GetCachedString2947() & dsad & FrInfo & IIf(itid.Trim = StringTable.DecodedText3104(), StringTable.GetString5714(), StringTable.GetString5715()), DataHelpers.ConnectionHolder2.connectionString)
                _dbReader = _command.ExecuteReader
                FRecord = 0
                Dim dw_count As Integer = 0
                While _dbReader.Read
                    If Not IsNothing(pbar) Then
                        pbar.PerformStep()
                        pbar.Update()
                    End If
                    ruku = 0
                    zhxk = 0
                    chuk = 0
                    xthk = 0
                    jvth = 0
                    hhje = 0
                    dw_count = 0
                    If UseUnitFilter Then
                        If toid = StringTable.DecodedText3058() Then toid = StringTable.DefaultText()
                        subCmd = New OleDbCommand(StringTable.GetCachedString2947() & FilterText & StringTable.GetString5704() & Val(_dbReader(StringTable.GetText3667())) & StringTable.SqlText20() & toid & StringTable.SqlText21(), DataHelpers.ConnectionHolder2.connectionString)
                    Else
                        subCmd = New OleDbCommand(StringTable.GetCachedString2947() & FilterText & StringTable.GetString5704() & Val(_dbReader(StringTable.GetText3667())) & StringTable.SqlText22() & cnloc & StringTable.SqlText23(), DataHelpers.ConnectionHolder2.connectionString)
                    End If
                    subReader = subCmd.ExecuteReader
                    While subReader.Read
                        Try
                            If UseUnitFilter Then
                                If _dbReader(StringTable.GetString3846()) = 1 Then
                                    his_chuk = StringTable.GetString3853()
                                    his_xthk = StringTable.GetString3855()
                                    his_jvth = StringTable.GetString3854()
                                    his_hhje = StringTable.GetString3856()
                                Else
                                    his_chuk = StringTable.GetString3836()
                                    his_xthk = StringTable.CachedText1283()
                                    his_jvth = StringTable.GetString3837()
                                    his_hhje = StringTable.GetString3838()
                                End If
                            End If
                        Catch
                        End Try
                        ruku = Val(NumTool.GetRoundedVal(subReader(his_ruku).ToString, 2, CType(1, NumTool.RoundType)))
                        zhxk = Val(NumTool.GetRoundedVal(subReader(his_zhxk).ToString, 2, CType(1, NumTool.RoundType)))
                        chuk = Val(NumTool.GetRoundedVal(subReader(his_chuk).ToString, 2, CType(1, NumTool.RoundType)))
                        xthk = Val(NumTool.GetRoundedVal(subReader(his_xthk).ToString, 2, CType(1, NumTool.RoundType)))
                        jvth = Val(NumTool.GetRoundedVal(subReader(his_jvth).ToString, 2, CType(1, NumTool.RoundType)))
                        hhje = Val(NumTool.GetRoundedVal(subReader(his_hhje).ToString, 2, CType(1, NumTool.RoundType)))
                        If ruku <> 0 Or zhxk <> 0 Or chuk <> 0 Or jvth <> 0 Or xthk <> 0 Or hhje <> 0 Then
                            tmpNextSno = CInt(DataHelpers.QueryScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString5716() & IIf(itid = StringTable.ReportKindText(), StringTable.GetString5717() & _dbReader(StringTable.GetString3816()) & StringTable.GetString1059(), StringTable.CachedString5535() & _dbReader(StringTable.GetStringSlot2644()).ToString.Trim & StringTable.GetString1059()) & StringTable.GetString5718() & cnloc & StringTable.GetString1059(), True))
                            If tmpNextSno = 0 Then
                                FRecord += 1
                                tmpNextSno = DataHelpers.GetNextId(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlText04(), -1)
                                DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlText24() & tmpNextSno & StringTable.SqlText06(), True, True, StringTable.DefaultText())
                                sc = StringTable.SqlText07()
                                sc = sc & StringTable.SqlText17() & _dbReader(StringTable.GetString3815()).ToString.Replace(StringTable.GetString1059(), StringTable.CachedString5502()) & StringTable.SqlText18() & _dbReader(StringTable.GetStringSlot2616()).ToString & StringTable.SqlText19() & _dbReader(StringTable.GetStringSlot2644()).ToString & StringTable.GetString1094()
                                sc += StringTable.SqlText25() & cnloc & StringTable.SqlText09() & IIf(itid = StringTable.ReportKindText(), _dbReader(StringTable.GetString3816()), StringTable.DefaultText()) & StringTable.GetString5719()
                                sc = sc & StringTable.GetString5720() & FRecord & StringTable.GetString5721() & ruku & StringTable.SqlText12() & zhxk & StringTable.GetString1076()
                                sc = sc & StringTable.SqlText13() & chuk & StringTable.SqlText14() & jvth & StringTable.SqlText15() & xthk & StringTable.SqlText16() & hhje
                                sc = sc & StringTable.GetText3782() & tmpNextSno
                            Else
                                sc = StringTable.GetString5722()
                                sc = sc & StringTable.GetString5723() & ruku & StringTable.GetString5724() & zhxk & StringTable.GetString1076()
                                sc = sc & StringTable.GetString5725() & chuk & StringTable.GetString5726() & jvth & StringTable.GetString5727() & xthk & StringTable.GetString5728() & hhje
                                sc = sc & StringTable.GetText3782() & tmpNextSno
                            End If
                            DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, sc, True, True, StringTable.DefaultText())
                        End If
                    End While
                    DataHelpers.ReleaseQuery(subCmd, subReader, Nothing)
                End While
                DataHelpers.ReleaseQuery(_command, _dbReader, Nothing)
            Else
                _command = New OleDbCommand(StringTable.GetCachedString2947() & dsad & FrInfo & IIf(_isNewRecord, StringTable.GetString5711(), StringTable.GetString5712()) & StringTable.GetString1155(), DataHelpers.ConnectionHolder2.connectionString)
                _dbReader = _command.ExecuteReader
                FRecord = 0
                Dim dw_count As Integer = 0
                While _dbReader.Read
                    If Not IsNothing(pbar) Then
                        pbar.PerformStep()
                        pbar.Update()
                    End If
                    ruku = 0
                    zhxk = 0
                    chuk = 0
                    xthk = 0
                    jvth = 0
                    hhje = 0
                    dw_count = 0
                    If UseUnitFilter Then
                        If toid = StringTable.DecodedText3058() Then toid = StringTable.DefaultText()
                        subCmd = New OleDbCommand(StringTable.GetCachedString2947() & FilterText & StringTable.GetString5704() & Val(_dbReader(StringTable.GetText3667())) & StringTable.SqlText20() & toid & StringTable.SqlText21(), DataHelpers.ConnectionHolder2.connectionString)
                    Else
                        subCmd = New OleDbCommand(StringTable.GetCachedString2947() & FilterText & StringTable.GetString5704() & Val(_dbReader(StringTable.GetText3667())) & StringTable.SqlText22() & cnloc & StringTable.SqlText23(), DataHelpers.ConnectionHolder2.connectionString)
                    End If
                    subReader = subCmd.ExecuteReader
                    While subReader.Read
                        Try
                            If UseUnitFilter Then
                                If _dbReader(StringTable.GetString3846()) = 1 Then
                                    his_chuk = StringTable.GetString3853()
                                    his_xthk = StringTable.GetString3855()
                                    his_jvth = StringTable.GetString3854()
                                    his_hhje = StringTable.GetString3856()
                                Else
                                    his_chuk = StringTable.GetString3836()
                                    his_xthk = StringTable.CachedText1283()
                                    his_jvth = StringTable.GetString3837()
                                    his_hhje = StringTable.GetString3838()
                                End If
                            End If
                        Catch
                        End Try
                        ruku += Val(NumTool.GetRoundedVal(subReader(his_ruku).ToString, 2, CType(1, NumTool.RoundType)))
                        zhxk += Val(NumTool.GetRoundedVal(subReader(his_zhxk).ToString, 2, CType(1, NumTool.RoundType)))
                        chuk += Val(NumTool.GetRoundedVal(subReader(his_chuk).ToString, 2, CType(1, NumTool.RoundType)))
                        xthk += Val(NumTool.GetRoundedVal(subReader(his_xthk).ToString, 2, CType(1, NumTool.RoundType)))
                        jvth += Val(NumTool.GetRoundedVal(subReader(his_jvth).ToString, 2, CType(1, NumTool.RoundType)))
                        hhje += Val(NumTool.GetRoundedVal(subReader(his_hhje).ToString, 2, CType(1, NumTool.RoundType)))
                        dw_count += 1
                    End While
                    DataHelpers.ReleaseQuery(subCmd, subReader, Nothing)
                    If ruku <> 0 Or zhxk <> 0 Or chuk <> 0 Or jvth <> 0 Or xthk <> 0 Or hhje <> 0 Then
                        FRecord += 1
                        dw_fpbh = _dbReader(StringTable.GetText3673()).ToString
                        dw_tgmc = DateTool.SetDateInShowFormat(_dbReader(StringTable.GetString3827()).ToString)
                        tmpNextSno = DataHelpers.GetNextId(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlText04(), -1)
                        DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlText05() & tmpNextSno & StringTable.SqlText06(), True, True, StringTable.DefaultText())
                        sc = StringTable.SqlText07()
                        sc = sc & StringTable.SqlText25() & dw_fpbh & StringTable.SqlText09() & dw_tgmc & StringTable.SqlText10() & FRecord & StringTable.GetString1076()
                        sc = sc & StringTable.SqlText11() & ruku & StringTable.SqlText12() & zhxk & StringTable.GetString1076()
                        sc = sc & StringTable.SqlText13() & chuk & StringTable.SqlText14() & jvth & StringTable.SqlText15() & xthk & StringTable.SqlText16() & hhje
                        sc = sc & StringTable.GetText3782() & tmpNextSno
                        DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, sc, True, True, StringTable.DefaultText())
                        Try
                            sc = StringTable.SqlText07()
                            sc = sc & StringTable.SqlText17() & _dbReader(StringTable.GetString3815()).ToString & StringTable.SqlText18() & _dbReader(StringTable.GetStringSlot2616()).ToString & StringTable.SqlText19() & _dbReader(StringTable.GetStringSlot2644()).ToString & StringTable.GetString1059()
                            sc = sc & StringTable.GetText3782() & tmpNextSno
                            DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, sc, True, True, StringTable.DefaultText())
                        Catch
                        End Try
                        If UseUnitFilter Then
                            sc = StringTable.SqlText26() & IIf(toid = StringTable.DefaultText(), StringTable.DecodedText3058(), toid) & StringTable.GetText3712() & tmpNextSno
                            DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, sc, True, True, StringTable.DefaultText())
                        End If
                        ReTotalruku += ruku
                        ReTotalzhxk += zhxk
                        ReTotalchuk += chuk
                        ReTotalxthk += xthk
                        ReTotaljvth += jvth
                        ReTotalhhje += hhje
                    End If
                End While
                DataHelpers.ReleaseQuery(_command, _dbReader, Nothing)
            End If
        End If
        Try
            RecordCountDisplay.Text = FRecord
            TotalDisplay1.Text = ReTotalruku
            TotalDisplay2.Text = ReTotalzhxk
            TotalDisplay3.Text = ReTotalchuk
            TotalDisplay4.Text = ReTotalxthk
            TotalDisplay5.Text = ReTotaljvth
            TotalDisplay6.Text = ReTotalhhje
        Catch
        End Try
        If Not IsNothing(pbar) Then
            pbar.Visible = False
            pbar.Value = 0
            ProgressContainer.Visible = False
        End If
        Return 0
    End Function

    Private Sub CloseSearchPanel(sender As Object, e As EventArgs)
        SearchPanel.Visible = False
        DetailGrid.Focus()
    End Sub

    Private Sub ConfigureGridColumns()
        Try
            Dim colTitle1 As String = StringTable.DefaultText()
            Dim colTitle2 As String = StringTable.DefaultText()
            Dim colTitle3 As String = StringTable.DefaultText()
            Dim colTitle4 As String = StringTable.DefaultText()
            Dim colTitle5 As String = StringTable.DefaultText()
            If UseUnitFilter Then
                colTitle1 = StringTable.HeaderText01()
                colTitle2 = StringTable.HeaderText02()
                colTitle3 = StringTable.HeaderText03()
                colTitle4 = StringTable.HeaderText04()
                colTitle5 = StringTable.HeaderText05()
            ElseIf IsDetailMode Then
                colTitle1 = StringTable.HeaderText06()
                colTitle2 = StringTable.HeaderText07()
                colTitle3 = StringTable.HeaderText08()
                colTitle4 = StringTable.HeaderText09()
                colTitle5 = StringTable.GetStringSlot2476()
            Else
                colTitle1 = StringTable.GetText3566()
                colTitle2 = StringTable.HeaderText07()
                colTitle3 = StringTable.HeaderText08()
                colTitle4 = StringTable.HeaderText09()
                colTitle5 = StringTable.GetStringSlot2476()
            End If
            MainGrid.Columns(MainColumn1.Index).HeaderText = colTitle1
            MainGrid.Columns(MainColumn2.Index).HeaderText = colTitle2
            MainGrid.Columns(MainColumn3.Index).HeaderText = colTitle3
            MainGrid.Columns(MainColumn4.Index).HeaderText = colTitle4
            MainGrid.Columns(MainColumn5.Index).HeaderText = colTitle5
            DetailGrid.Columns(DetailColumn1.Index).HeaderText = colTitle2
            DetailGrid.Columns(DetailColumn2.Index).HeaderText = colTitle3
            DetailGrid.Columns(DetailColumn3.Index).HeaderText = colTitle4
            DetailGrid.Columns(DetailColumn4.Index).HeaderText = colTitle5

            Try
                MainGrid.RowTemplate.Height = 25
                MainGrid.ColumnHeadersHeight = 40 '设置列表头行的高度
                MainGrid.ColumnHeadersDefaultCellStyle.Font = New Font(StringTable.FontNameText(), 11) '表头字体大小
                MainGrid.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.[Single]
                MainGrid.DefaultCellStyle.Font = New Font(StringTable.FontNameText(), 11, FontStyle.Regular)  '设置行字体和大小
            Catch
            End Try

        Catch
        End Try
    End Sub

    Private Sub OpenOverlay(sender As Object, e As EventArgs)
        _isHidden = True
        OverlayPanel.Visible = True
        OverlayPanel.BringToFront()
    End Sub
    Private Sub CloseOverlay(sender As Object, e As EventArgs)
        _isHidden = False
        OverlayPanel.SendToBack()
        OverlayPanel.Visible = False
    End Sub

End Class
End Namespace
