Imports Localization
Imports mySWTOOL

Namespace App.Forms
Partial Public Class EntryForm2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set back to 0 by ResetEntryState together with the other per-entry counters.
    ''' </summary>
    Private RcdPsd As Integer
    ''' <summary>
    ''' Compared with FocusStep in LoadForm. A match adds the StringAt7188 prefix to the header and
    ''' selects the shorter column order.
    ''' </summary>
    Public ReadOnly VchEdtMod As Object
    ''' <summary>
    ''' Read on almost every branch of LoadForm, so it must be set before the form loads. Choice33
    ''' and non-Choice33 values lead to different table keys, header text, PeriodId and widths.
    ''' </summary>
    Public VchEdtChk As Integer

    ''' <summary>
    ''' Runs on Load, so each step below runs once, when the form first opens.
    ''' </summary>
    Private Sub LoadForm(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Any exception shows Err.Description in a message box and skips the rest of setup,
        ' including MyBase.Show.
        Try
            '--
            Me.Hide()
            ' The form is hidden before it is arranged and reconfigured, and is shown only after
            ' LoadData further down.
            DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)


            '--
            ActionButton37.Visible = False
            LSTvch_Unit.Visible = False
            ' ActionButton36 is hidden only in Choice33 mode.
            If VchEdtChk = BalanceTools.Choice33 Then ActionButton36.Visible = False

            ' Quantity and amount columns display four decimals.
            Grid_Qty.DecimalsPlaces = 4
            Grid_Amt.DecimalsPlaces = 4

            '--
            _recordKey = IIf(VchEdtChk = BalanceTools.Choice33, StringTable.CachedText1277, StringTable.CachedText1276)
            ' The same key is used again inside _baseSql, so the panel's table and the base SQL
            ' always refer to the same table.
            RecordsPanel.DbTableName = _recordKey


            '--
            If FocusStep = FirstStep Or FocusStep = VchEdtMod Then
                ' The header is built from three parts: an optional prefix (only when FocusStep =
                ' VchEdtMod), a mode part, and a shared suffix. Example: FocusStep = FirstStep
                ' with Choice33 gives BlankText & GetString14551 & CachedString29086. This text is
                ' later copied to another form.
                HeaderLabel.Text = IIf(FocusStep = VchEdtMod, StringTable.StringAt7188, StringTable.BlankText) & IIf(VchEdtChk = BalanceTools.Choice33, StringTable.GetString14551, StringTable.CachedString18223) & StringTable.CachedString29086

                ' In both of these FocusStep cases the record can't be edited, deleted or
                ' refreshed from this form.
                EditButton.Enabled = False
                RefreshButton.Enabled = False
                EditButton.Visible = False
                DeleteButton.Visible = False
                RefreshButton.Visible = False
                ActionButton35.Visible = False

                ' Clearing DataPropertyName stops CBTcw_SalPrn from binding to a data field in
                ' Choice33 mode.
                If VchEdtChk = BalanceTools.Choice33 Then CBTcw_SalPrn.DataPropertyName = StringTable.BlankText
                If FocusStep = FirstStep Then
                    ' Each column takes the previous column's index plus one, so the order of
                    ' these lines is the on-screen order and each line depends on the one before
                    ' it. If SLNo is at 0, NOI becomes 1, BCD 2 and CBTcw_ItmCde 3.
                    NOI.DisplayIndex = SLNo.DisplayIndex + 1
                    BCD.DisplayIndex = NOI.DisplayIndex + 1
                    CBTcw_ItmCde.DisplayIndex = BCD.DisplayIndex + 1
                    GetColumn05.DisplayIndex = CBTcw_ItmCde.DisplayIndex + 1
                    GetColumn06.DisplayIndex = GetColumn05.DisplayIndex + 1
                    GetColumn10.DisplayIndex = GetColumn06.DisplayIndex + 1
                    GetColumn11.DisplayIndex = GetColumn10.DisplayIndex + 1
                    GetColumn08.DisplayIndex = GetColumn11.DisplayIndex + 1
                    GetColumn09.DisplayIndex = GetColumn08.DisplayIndex + 1
                    GetColumn24.DisplayIndex = GetColumn09.DisplayIndex + 1
                    GetColumn25.DisplayIndex = GetColumn24.DisplayIndex + 1
                    GetColumn26.DisplayIndex = GetColumn25.DisplayIndex + 1
                    GetColumn27.DisplayIndex = GetColumn26.DisplayIndex + 1
                    GetColumn28.DisplayIndex = GetColumn27.DisplayIndex + 1
                    GetColumn29.DisplayIndex = GetColumn28.DisplayIndex + 1
                    GetColumn30.DisplayIndex = GetColumn29.DisplayIndex + 1
                    GetColumn31.DisplayIndex = GetColumn30.DisplayIndex + 1
                    GetColumn32.DisplayIndex = GetColumn31.DisplayIndex + 1

                    GetColumn34.DisplayIndex = GetColumn32.DisplayIndex + 1
                    VCHoPon_Loose.DisplayIndex = GetColumn34.DisplayIndex + 1
                    GetColumn02.DisplayIndex = VCHoPon_Loose.DisplayIndex + 1
                    VCHoPon_Basic.DisplayIndex = GetColumn02.DisplayIndex + 1
                    VCHoPon_Ice.DisplayIndex = VCHoPon_Basic.DisplayIndex + 1
                    VCHoPon_Add.DisplayIndex = VCHoPon_Ice.DisplayIndex + 1
                    VCHoPon_Big.DisplayIndex = VCHoPon_Add.DisplayIndex + 1

                    VCHoPon_Oth.DisplayIndex = VCHoPon_Big.DisplayIndex + 1

                    VCHoPon_Ofr.DisplayIndex = VCHoPon_Oth.DisplayIndex + 1

                    CBTcw_PckPrn.DisplayIndex = VCHoPon_Ofr.DisplayIndex + 1
                    GetColumn36.DisplayIndex = CBTcw_PckPrn.DisplayIndex + 1
                    GetColumn37.DisplayIndex = GetColumn36.DisplayIndex + 1
                    VCHoPon_Tic.DisplayIndex = GetColumn37.DisplayIndex + 1
                    VCHoPon_Tba.DisplayIndex = VCHoPon_Tic.DisplayIndex + 1
                    VCHoPon_Tbg.DisplayIndex = VCHoPon_Tba.DisplayIndex + 1
                    Grid_Slt.DisplayIndex = VCHoPon_Tbg.DisplayIndex + 1
                    Grid_Tfr.DisplayIndex = Grid_Slt.DisplayIndex + 1

                ElseIf FocusStep = VchEdtMod Then
                    ' The VchEdtMod layout chains a shorter set, placing VCHoPon_Basic and
                    ' CBTcw_RprSls ahead of NOI and BCD. Columns not named here are not moved
                    ' explicitly.
                    VCHoPon_Basic.DisplayIndex = SLNo.DisplayIndex + 1
                    CBTcw_RprSls.DisplayIndex = VCHoPon_Basic.DisplayIndex + 1
                    NOI.DisplayIndex = CBTcw_RprSls.DisplayIndex + 1
                    BCD.DisplayIndex = NOI.DisplayIndex + 1
                    CBTcw_ItmCde.DisplayIndex = BCD.DisplayIndex + 1
                    VCHoPon_Ice.DisplayIndex = CBTcw_ItmCde.DisplayIndex + 1
                    VCHoPon_Add.DisplayIndex = VCHoPon_Ice.DisplayIndex + 1
                    VCHoPon_Tbg.DisplayIndex = VCHoPon_Add.DisplayIndex + 1
                    Grid_Slt.DisplayIndex = VCHoPon_Tbg.DisplayIndex + 1
                    VCHoPon_Bpn.DisplayIndex = Grid_Slt.DisplayIndex + 1
                    VCHoPon_Big.DisplayIndex = VCHoPon_Bpn.DisplayIndex + 1
                    VCHoPon_Oth.DisplayIndex = VCHoPon_Big.DisplayIndex + 1

                End If
                ' Both FocusStep cases hide the detail-print and net buttons.
                BTNtxn_PrnDtl.Visible = False
                BTNtxn_Net.Visible = False
            Else
                ' Choice35 mode shows the net, update and detail-print buttons and relabels
                ' headers. Inserting at index 3 needs both lists to already hold at least three
                ' items, otherwise Insert throws and the outer Catch ends setup.
                If VchEdtChk = BalanceTools.Choice35 Then
                    HeaderLabel.Text = StringTable.CachedString5369
                    BTNtxn_Net.Visible = True
                    GridColumn53.Visible = False
                    GetColumn56.HeaderText = StringTable.StringAt7159
                    Grid_Tfr.HeaderText = StringTable.StringAt7159
                    CBTcw_MemOld.HeaderText = StringTable.GetString838
                    LSTptq_TxnTyp.Items.Insert(3, StringTable.CachedString29087)
                    CBTxl_TxnTyp.Items.Insert(3, StringTable.CachedString29087)
                    BTNtxn_UptSTA.Visible = True
                    BTNtxn_PrnDtl.Visible = True
                Else
                    ' Every other mode hides CBTcw_SalPrn, looked up by name in RecordsGrid, and
                    ' unbinds it.
                    RecordsGrid.Columns(CBTcw_SalPrn.Name).Visible = False
                    BTNtxn_Net.Visible = False
                    BTNtxn_UptSTA.Visible = True
                    CBTcw_SalPrn.DataPropertyName = StringTable.BlankText
                    BTNtxn_PrnDtl.Visible = False
                End If
            End If

            '--
            PeriodId = IIf(VchEdtChk = BalanceTools.Choice33, BalanceTools.Choice80, BalanceTools.Choice81)
            ' PeriodId, set just above, and _columnWidthC are concatenated into the queries below.
            ' Example: in Choice33 mode _columnWidthC is 1, so _baseQuery2 becomes StringAt7223 &
            ' "1" & CachedString29089.
            _columnWidthB = IIf(VchEdtChk = BalanceTools.Choice33, BalanceTools.Choice09, BalanceTools.Choice10)
            _columnWidthC = IIf(VchEdtChk = BalanceTools.Choice33, 1, 2)
            ' Must follow the header assignments above. In modes that didn't set HeaderLabel.Text,
            ' whatever text it already has is copied.
            Global.App.Forms2.MainForm.SaleInvForm_ShortCut.TxtSoTrf_BCD.Text = HeaderLabel.Text


            '--
            _baseSql = StringTable.GetCachedString2947 & _recordKey & StringTable.CachedString29088
            ' Uses the same path-plus-file combination as RecordsPanel.DbSourceFile further down.
            CBStd_Matter.DbSourceFile = DataHelpers.CurrentPath & StringTable.GetString1020
            _baseQuery = StringTable.CachedString15136 & PeriodId
            _baseQuery2 = StringTable.StringAt7223 & _columnWidthC & StringTable.CachedString29089

            ' The labels and GetColumn24 through GetColumn34 read the same caption keys in the
            ' same order, so each label matches its grid column.
            ReferenceLabel.Text = DataHelpers.TargetObject(DataHelpers.CaptionKey1)
            ReferenceHintLabel.Text = DataHelpers.TargetObject(DataHelpers.BlankObject)
            ContactLabel.Text = DataHelpers.TargetObject(DataHelpers.CaptionKey3)
            RegionLabel.Text = DataHelpers.TargetObject(DataHelpers.CaptionKey4)
            ZoneLabel.Text = DataHelpers.TargetObject(DataHelpers.CaptionKey5)
            GroupLabel.Text = DataHelpers.TargetObject(DataHelpers.MainForm)
            OwnerLabel.Text = DataHelpers.TargetObject(DataHelpers.CaptionKey7)
            BranchLabel.Text = DataHelpers.TargetObject(DataHelpers.CaptionKey8)
            VersionLabel.Text = DataHelpers.TargetObject(DataHelpers.CaptionKey9)
            NoteLabel.Text = DataHelpers.TargetObject(DataHelpers.CaptionKey10)
            GetColumn24.HeaderText = DataHelpers.TargetObject(DataHelpers.CaptionKey1)
            GetColumn25.HeaderText = DataHelpers.TargetObject(DataHelpers.BlankObject)
            GetColumn26.HeaderText = DataHelpers.TargetObject(DataHelpers.CaptionKey3)
            GetColumn27.HeaderText = DataHelpers.TargetObject(DataHelpers.CaptionKey4)
            GetColumn28.HeaderText = DataHelpers.TargetObject(DataHelpers.CaptionKey5)
            GetColumn29.HeaderText = DataHelpers.TargetObject(DataHelpers.MainForm)
            GetColumn30.HeaderText = DataHelpers.TargetObject(DataHelpers.CaptionKey7)
            GetColumn31.HeaderText = DataHelpers.TargetObject(DataHelpers.CaptionKey8)
            GetColumn32.HeaderText = DataHelpers.TargetObject(DataHelpers.CaptionKey9)
            GetColumn34.HeaderText = DataHelpers.TargetObject(DataHelpers.CaptionKey10)

            ' Each caption that isn't Nothing and doesn't trim to BlankText is padded to 80
            ' characters and followed by its 1-based position. Example: a caption at
            ' FirstCaptionKey + 2 ends in "3". The Nothing check comes first so that ToString is
            ' never called on a missing caption.
            For i As Integer = DataHelpers.FirstCaptionKey To DataHelpers.LastCaptionKey
                If Not IsNothing(DataHelpers.TargetObject(i)) Then
                    If DataHelpers.TargetObject(i).ToString().Trim() <> StringTable.BlankText Then
                        CaptionList.Items.Add(DataHelpers.PadText(DataHelpers.TargetObject(i), 80, " "c) & (i - DataHelpers.FirstCaptionKey + 1))
                    End If
                End If
            Next
            ' Guarantees the list is never empty. Its "0" can't clash with the loop's numbers,
            ' which start at 1.
            If CaptionList.Items.Count = 0 Then CaptionList.Items.Add(Space(80) & CStr(0))

            RecordsPanel.DbSourceFile = DataHelpers.CurrentPath & StringTable.GetString1020
            RecordsPanel.DbPassword = StatusFiles.TitleText
            CBStd_VchType.DbSourcePath = DataHelpers.CurrentPath
            ' Any mode other than Choice33 filters on Choice35, including modes that are neither
            ' value.
            CBStd_VchType.DbCondition = StringTable.StringAt7195 & IIf(VchEdtChk = BalanceTools.Choice33, BalanceTools.Choice33, BalanceTools.Choice35)
            CBStd_CbtR.DbSourcePath = DataHelpers.CurrentPath
            ' Uses a different pair of values, Choice38 or Choice29, from the voucher-type filter
            ' above.
            CBStd_CbtR.DbCondition = StringTable.StringAt7195 & IIf(VchEdtChk = BalanceTools.Choice33, BalanceTools.Choice38, BalanceTools.Choice29)
            CBStd_Ibnit.DbSourcePath = DataHelpers.CurrentPath
            ' DbtRe1 reads from BasePath, while the other lookups use CurrentPath.
            CBStd_DbtRe1.DbSourcePath = DataHelpers.BasePath


            '---------------------------------
            CBStd_CbtR.DbFieldNames = {StringTable.FieldName01, StringTable.FieldName02, StringTable.FieldName03, StringTable.FieldName04, StringTable.FieldName05, StringTable.FieldName06}
            ' The name, width and header arrays are parallel by index, so all three must keep the
            ' same length and order. Widths scale with ScaleFactor and CInt rounds to the nearest
            ' even number on halves. Example: 250 × 1.25 = 312.5 gives 312. The last two fields
            ' get width 1.
            CBStd_CbtR.DbFieldWidth = {CInt(250 * DataHelpers.ScaleFactor), CInt(075 * DataHelpers.ScaleFactor), CInt(080 * DataHelpers.ScaleFactor), CInt(100 * DataHelpers.ScaleFactor), 001, 001}
            CBStd_CbtR.DbGridHeadText = {StringTable.StringAt7197, StringTable.CachedString528, StringTable.HeadText03, StringTable.HeadText04, StringTable.GetString1035, StringTable.FieldName06}

            CBStd_Ibnit.DbFieldNames = {StringTable.FieldName01, StringTable.FieldName02, StringTable.FieldName03, StringTable.FieldName04, StringTable.FieldName05, StringTable.FieldName06}
            CBStd_Ibnit.DbFieldWidth = {CInt(250 * DataHelpers.ScaleFactor), CInt(075 * DataHelpers.ScaleFactor), CInt(080 * DataHelpers.ScaleFactor), CInt(100 * DataHelpers.ScaleFactor), 001, 001}
            CBStd_Ibnit.DbGridHeadText = {StringTable.StringAt7197, StringTable.CachedString528, StringTable.HeadText03, StringTable.HeadText04, StringTable.GetString1035, StringTable.FieldName06}

            CBStd_VchType.DbFieldNames = {StringTable.FieldName01, StringTable.FieldName02, StringTable.FieldName03, StringTable.FieldName04, StringTable.FieldName05, StringTable.FieldName06}
            CBStd_VchType.DbFieldWidth = {CInt(250 * DataHelpers.ScaleFactor), CInt(075 * DataHelpers.ScaleFactor), CInt(080 * DataHelpers.ScaleFactor), CInt(100 * DataHelpers.ScaleFactor), 001, 001}
            CBStd_VchType.DbGridHeadText = {StringTable.StringAt7197, StringTable.CachedString528, StringTable.HeadText03, StringTable.HeadText04, StringTable.GetString1035, StringTable.FieldName06}
            '---------------------------------
            CBStd_DbtRe1.DbFieldNames = {StringTable.FieldName11, StringTable.FieldName12, StringTable.FieldName13, StringTable.FieldName14, StringTable.FieldName05, StringTable.FieldName15, StringTable.FieldName06}
            CBStd_DbtRe1.DbFieldWidth = {CInt(350 * DataHelpers.ScaleFactor), CInt(075 * DataHelpers.ScaleFactor), CInt(080 * DataHelpers.ScaleFactor), CInt(100 * DataHelpers.ScaleFactor), 001, 001, 001}
            CBStd_DbtRe1.DbGridHeadText = {StringTable.CachedString15135, StringTable.HeadText12, StringTable.FieldName05, StringTable.FieldName14, StringTable.FieldName05, StringTable.FieldName15, StringTable.FieldName06}

            ' Scaling runs after every header and width above is set.
            ScreenScaler.ScaleGridColumns(RecordsGrid, -1)
            ScreenScaler.ScaleGridColumns(Grid_CbtR, -1)
            ScreenScaler.ScaleGridColumns(GetResultsGrid, -1)

            '--
            LoadData()
            ' Runs after LoadData has filled the grid and before the form becomes visible.
            imsTools.ToolModule.SetQryFld4Grid(RecordsGrid)
            MyBase.Show()

            '--


            Try
                ' This inner Try swallows any failure silently, for example a column name that
                ' isn't found, so the already-shown form stays open without a message box.
                RecordsGrid.Columns(GetESrNoColumn.Name).Visible = DataHelpers.ShowOldRecords
                RecordsGrid.Columns(GetVSrNoColumn.Name).Visible = DataHelpers.ShowOldRecords
                ' The old net button needs three things together: Choice35 mode, ShowOldRecords
                ' on, and SalesMode off.
                If VchEdtChk = BalanceTools.Choice35 Then BTNtxn_OldNet.Visible = DataHelpers.ShowOldRecords And Not DataHelpers.SalesMode

                ' SalesMode overrides any earlier visibility of the save and refresh buttons.
                If DataHelpers.SalesMode Then
                    SaveButton.Visible = False
                    RefreshButton.Visible = False
                End If
            Catch

            End Try

            RecordsGrid.Focus()

        Catch : MsgBox(Err.Description, vbInformation, Err.Source)
        End Try

    End Sub

    ''' <summary>
    ''' Has no Handles clause, so it runs only when attached to an event with AddHandler or called
    ''' directly. It zeroes the ids and counters, re-enables RecordsPanel, hides BtnTxn_Vew and
    ''' clears _firstFlag before returning focus to the grid.
    ''' </summary>
    Private Sub ResetEntryState(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        _currentId = 0
        _currentRecordId = 0
        RcdPsd = 0
        _batchNumber = 0
        _helpValueA = 0
        RecordsPanel.Enabled = True
        BtnTxn_Vew.Visible = False
        _firstFlag = False
        RecordsGrid.Focus()
    End Sub


End Class
End Namespace
