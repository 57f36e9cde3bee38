Imports App.Forms
Imports DataEntry
Imports Localization

Namespace App
Partial Public Class EntryForm
    Inherits System.Windows.Forms.Form

#Region " BIND GRID DATASOURCE "

    '= BIND DATA ROW TO ROW INDEXNO OF DATA-GRID
    Private Sub FillGridRow(Optional ByVal PntGrdView As Integer = 0,
                            Optional ByVal GLclDataReader As OleDb.OleDbDataReader = Nothing,
                            Optional ByVal iRowIndex As Integer = -1)
        Dim GLclDbCmd As OleDb.OleDbCommand = Nothing
        Dim iPlantNo As Integer = _pageIndex
        Try
            If IsNothing(GLclDataReader) Then
                '=== FIND RowIndex ===
                If HasPrinted = False Then
                    gbxViewNo3.Rows.Add(1)
                    PntGrdView = gbxViewNo3.RowCount - 1
                    gbxViewNo3(GetOffsetColumn.Name, PntGrdView).Value = iPlantNo
                Else
                    If iRowIndex <> -1 Then
                        PntGrdView = iRowIndex
                    Else
                        PntGrdView = gbxViewNo3.CurrentCell.RowIndex
                    End If
                End If
                '= REPRODUCE LAST SQL STATEMENT FOR THIS ROW
                If _baseQuery.IndexOf(StringTable.GetString1045) > 0 Then
                    Dim StrSQL As String = Mid(_baseQuery, 1, _baseQuery.IndexOf(StringTable.GetString1045) - 1)
                    GLclDbCmd = New OleDb.OleDbCommand((StrSQL & StringTable.GetString1046) & gbxViewNo3(GetOffsetColumn.Name, PntGrdView).Value, DataHelpers.ConnectionHolder2.connectionString)
                Else
                    GLclDbCmd = New OleDb.OleDbCommand((_baseQuery & StringTable.GetString1046) & gbxViewNo3(GetOffsetColumn.Name, PntGrdView).Value, DataHelpers.ConnectionHolder2.connectionString)
                End If
                GLclDataReader = GLclDbCmd.ExecuteReader
                GLclDataReader.Read()
            End If

            If GLclDataReader.HasRows Then
                Try
                    gbxViewNo3.Rows(PntGrdView).Cells(GetOffsetColumn.Name).Value = GLclDataReader.Item(StringTable.OffsetFieldName)
                    gbxViewNo3.Rows(PntGrdView).Cells(GetDgPARTYID.Name).Value = GLclDataReader.Item(StringTable.CachedString784)
                    gbxViewNo3.Rows(PntGrdView).Cells(GetDgBANK.Name).Value = GLclDataReader.Item(StringTable.CachedString793)
                    gbxViewNo3.Rows(PntGrdView).Cells(GetDgFLG.Name).Value = GLclDataReader.Item(StringTable.CachedString789)
                    gbxViewNo3.Rows(PntGrdView).Cells(GetSelectColumn.Name).Value = GLclDataReader.Item(StringTable.CachedString699)
                    gbxViewNo3.Rows(PntGrdView).Cells(GetCountColumn.Name).Value = GLclDataReader.Item(StringTable.CachedString723)
                    gbxViewNo3.Rows(PntGrdView).Cells(GetOwnerColumn.Name).Value = pGrdView_IntFor1.SetDateInShowFormat(GLclDataReader.Item(StringTable.CachedString723), True)
                    gbxViewNo3.Rows(PntGrdView).Cells(GetTotalColumn.Name).Value = GLclDataReader.Item(StringTable.CachedString725)
                    gbxViewNo3.Rows(PntGrdView).Cells(GetRankColumn.Name).Value = GLclDataReader.Item(StringTable.RankFieldName)
                    gbxViewNo3.Rows(PntGrdView).Cells(GetRegionColumn.Name).Value = GLclDataReader.Item(StringTable.RegionFieldName)
                    gbxViewNo3.Rows(PntGrdView).Cells(GetCodeColumn.Name).Value = GLclDataReader.Item(StringTable.CachedString732)
                    gbxViewNo3.Rows(PntGrdView).Cells(GetLevelColumn.Name).Value = GLclDataReader.Item(StringTable.CachedString730)
                    gbxViewNo3.Rows(PntGrdView).Cells(GetGroupColumn.Name).Value = GLclDataReader.Item(StringTable.CachedString740)
                    gbxViewNo3.Rows(PntGrdView).Cells(GetNoteColumn.Name).Value = GLclDataReader.Item(StringTable.CachedString737)
                    gbxViewNo3.Rows(PntGrdView).Cells(GetTagColumn.Name).Value = Me.pGrdView_IntFor2.SetDateInShowFormat(GLclDataReader.Item(StringTable.CachedString737), True)
                    gbxViewNo3.Rows(PntGrdView).Cells(GetWeightColumn.Name).Value = GLclDataReader.Item(StringTable.CachedString763)
                    gbxViewNo3.Rows(PntGrdView).Cells(GetScoreColumn.Name).Value = GLclDataReader.Item(StringTable.CachedString765)
                    gbxViewNo3.Rows(PntGrdView).Cells(GetLinkColumn.Name).Value = GLclDataReader.Item(StringTable.CachedString751)
                    gbxViewNo3.Rows(PntGrdView).Cells(GetAliasColumn.Name).Value = Me.pGrdView_IntFor3.SetDateInShowFormat(GLclDataReader.Item(StringTable.CachedString751), True)
                    gbxViewNo3.Rows(PntGrdView).Cells(GetDgLINK.Name).Value = GLclDataReader.Item(StringTable.CachedString791)
                    gbxViewNo3.Rows(PntGrdView).Cells(GetRatingColumn.Name).Value = GLclDataReader.Item(StringTable.CachedString767)
                    gbxViewNo3.Rows(PntGrdView).Cells(GetCapacityColumn.Name).Value = GLclDataReader.Item(StringTable.CapacityFieldName)
                    gbxViewNo3.Rows(PntGrdView).Cells(GetTimeoutColumn.Name).Value = Val(GLclDataReader.Item(StringTable.CachedString775).ToString)
                    gbxViewNo3.Rows(PntGrdView).Cells(GetPriorityColumn.Name).Value = GLclDataReader.Item(StringTable.GetString1047)
                    gbxViewNo3.Rows(PntGrdView).Cells(GetSourceColumn.Name).Value = GLclDataReader.Item(StringTable.CachedString755).ToString
                Catch
                End Try
                If DataHelpers.PurchaseMode Or DataHelpers.ServiceMode Or DataHelpers.SaleMode Then
                    Try
                        gbxViewNo3.Rows(PntGrdView).Cells(GetModeColumn.Name).Value = GLclDataReader.Item(StringTable.CachedString746).ToString
                        gbxViewNo3.Rows(PntGrdView).Cells(GetPathColumn.Name).Value = GLclDataReader.Item(StringTable.CachedString705).ToString
                        gbxViewNo3.Rows(PntGrdView).Cells(GetSizeColumn.Name).Value = GLclDataReader.Item(StringTable.CachedString708).ToString
                        gbxViewNo3.Rows(PntGrdView).Cells(GetDateColumn.Name).Value = GLclDataReader.Item(StringTable.CachedString711).ToString
                        gbxViewNo3.Rows(PntGrdView).Cells(GetLimitColumn.Name).Value = GLclDataReader.Item(StringTable.CachedString770).ToString
                        gbxViewNo3.Rows(PntGrdView).Cells(GetStatusColumn.Name).Value = GLclDataReader.Item(StringTable.CachedString717).ToString
                        gbxViewNo3.Rows(PntGrdView).Cells(GetDgBillVerify.Name).Value = GLclDataReader.Item(StringTable.GetString798).ToString
                        gbxViewNo3.Rows(PntGrdView).Cells(GetNameColumn.Name).Value = GLclDataReader.Item(StringTable.CachedString702).ToString
                        gbxViewNo3.Rows(PntGrdView).Cells(GetTypeColumn.Name).Value = GLclDataReader.Item(StringTable.CachedString714).ToString
                        gbxViewNo3.Rows(PntGrdView).Cells(GetTargetColumn.Name).Value = GLclDataReader.Item(StringTable.CachedString758).ToString
                    Catch
                    End Try
                End If
                ApplyRowColors(PntGrdView)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
        If IsNothing(GLclDbCmd) = False Then
            UpdateControlState()
            gbxViewNo3.Sort(gbxViewNo3.Columns(StringTable.CachedString724), System.ComponentModel.ListSortDirection.Ascending)
            Dim O_cnDbOleConnect As OleDb.OleDbConnection = Nothing
            DataHelpers.ExecuteNonQuery(GLclDbCmd, GLclDataReader, O_cnDbOleConnect)
            UpdateControlState()
        End If
    End Sub

    Public Sub ReloadGrid()
        Dim VarSaleCmdPluse As String = StringTable.NoneText
        If FocusSecondary Then
            VarSaleCmdPluse = StringTable.GetString1048 & Mode
        ElseIf DataHelpers.DateFilterMode Then
            VarSaleCmdPluse = StringTable.GetString1048 & Mode & StringTable.GetString1049 & RecordId & StringTable.GetString1050 & DateHelper.ToCompactDate(DateHelper.FormatDate(Now.Date, True))
        Else
            VarSaleCmdPluse = StringTable.GetString1048 & Mode & StringTable.GetString1049 & RecordId
        End If
        If DataHelpers.PurchaseMode Or DataHelpers.SaleMode Then
            VarSaleCmdPluse &= StringTable.GetString1051
        End If
        '
        Dim O_bHasBooleanCodn As Boolean = False
        Dim LocalGetValue1 As String = StringTable.NoneText
        Dim LocalGetValue2 As String = StringTable.NoneText
        Dim LocalGetValue3 As String = StringTable.NoneText
        Dim LocalGetValue4 As String = StringTable.NoneText
        Dim LocalGetValue5 As String = StringTable.NoneText
        Dim LocalGetValue6 As String = StringTable.NoneText
        Dim LocalGetValue7 As String = StringTable.NoneText
        If VarSaleCmdPluse <> StringTable.NoneText Then
            O_bHasBooleanCodn = True
        End If
        If _bankCode <> StringTable.NoneText Then
            If O_bHasBooleanCodn Then
                LocalGetValue1 = StringTable.GetString1052 & _bankCode
            Else
                LocalGetValue1 = StringTable.GetString1053 & _bankCode
                O_bHasBooleanCodn = True
            End If
        End If
        If _cityCode <> StringTable.NoneText Then
            If O_bHasBooleanCodn Then
                LocalGetValue2 = StringTable.GetString1052 & _cityCode
            Else
                LocalGetValue2 = StringTable.GetString1053 & _cityCode
                O_bHasBooleanCodn = True
            End If
        End If
        If _areaCode <> StringTable.NoneText Then
            If O_bHasBooleanCodn Then
                LocalGetValue3 = StringTable.GetString1052 & _areaCode
            Else
                LocalGetValue3 = StringTable.GetString1053 & _areaCode
                O_bHasBooleanCodn = True
            End If
        End If
        If _filterFourth <> StringTable.NoneText Then
            If O_bHasBooleanCodn Then
                LocalGetValue4 = StringTable.GetString1052 & _filterFourth
            Else
                LocalGetValue4 = StringTable.GetString1053 & _filterFourth
                O_bHasBooleanCodn = True
            End If
        End If
        If _chequeNo <> StringTable.NoneText Then
            If O_bHasBooleanCodn Then
                LocalGetValue5 = StringTable.GetString1052 & _chequeNo
            Else
                LocalGetValue5 = StringTable.GetString1053 & _chequeNo
                O_bHasBooleanCodn = True
            End If
        End If
        If _detailFive <> StringTable.NoneText Then
            If O_bHasBooleanCodn Then
                LocalGetValue6 = StringTable.GetString1052 & _detailFive
            Else
                LocalGetValue6 = StringTable.GetString1053 & _detailFive
                O_bHasBooleanCodn = True
            End If
        End If
        If FilterText <> StringTable.NoneText Then
            If O_bHasBooleanCodn Then
                LocalGetValue7 = StringTable.GetString1052 & FilterText
            Else
                LocalGetValue7 = StringTable.GetString1053 & FilterText
                O_bHasBooleanCodn = True
            End If
        End If
        '
        '= FIND COMMAND SQL AND CONNECT TO DATABASE - TABLE ... AND RETURN DATA
        mySWTOOL.melraRel.ToolModule.queryStr = VarSaleCmdPluse & LocalGetValue1 & LocalGetValue2 & LocalGetValue3 & LocalGetValue4 & LocalGetValue5 & LocalGetValue6 & LocalGetValue7 & StringTable.GetString1054
        Dim LCLDLL1 As Object = Me.pnlViewNo3
        mySWTOOL.melraRel.ToolModule.SetDllGridFld(LCLDLL1, Me.pnlViewNo3.DbSourceFile, mySWTOOL.melraRel.ToolModule.queryStr, StatusFiles.TitleText)
        Me.pnlViewNo3 = LCLDLL1
        UpdateControlState()
        ApplyRowColors()
        '= ENABLE OR DISABLE ROWS WHEN GRID HAS TOO MANY
        PendingCount = 0
        _discountPercent = gbxViewNo3.RowCount
        If DataHelpers.LimitGridRows Then
            If _discountPercent > DataHelpers.MaxGridRows Then
                For Index_1 As Integer = DataHelpers.MaxGridRows To _discountPercent - 1
                    Try
                        gbxViewNo3.Rows(Index_1).Visible = False
                    Catch
                    End Try
                Next
                MsgBox(StringTable.GetString1055, MsgBoxStyle.Information)
                Me.gbxViewNo3.Focus()
            End If
        End If
    End Sub

    '= SET ROW COLORS AND UPDATE SUMMARY TEXT
    Private Sub ApplyRowColors(Optional ByVal iPntRowIn As Integer = -1)
        Dim iShowSumQty, iShowSumAmt As Double
        Dim iPntView1, iPntView2 As Integer
        If iPntRowIn = -1 Then
            iPntView1 = gbxViewNo3.RowCount - 1
            For iPntView2 = 0 To iPntView1
                If Val(gbxViewNo3.Rows(iPntView2).Cells(GetTimeoutColumn.Name).Value) = 2 Then
                    gbxViewNo3.Rows(iPntView2).Cells(GetGroupColumn.Name).Style.BackColor = Color.GreenYellow
                End If
            Next
        Else
            '= SET BACKGROUND ROW
            If Val(gbxViewNo3.Rows(iPntRowIn).Cells(GetTimeoutColumn.Name).Value) = 2 Then
                gbxViewNo3.Rows(iPntRowIn).Cells(GetGroupColumn.Name).Style.BackColor = Color.GreenYellow
            End If
        End If
        '
        If DataHelpers.PurchaseMode Or DataHelpers.ServiceMode Or DataHelpers.SaleMode Then
            If iPntRowIn = -1 Then
                iPntView1 = gbxViewNo3.RowCount - 1
                For iPntView2 = 0 To iPntView1
                    If gbxViewNo3.Rows(iPntView2).Cells(GetNameColumn.Name).Value = StringTable.GetString1018 Then
                        gbxViewNo3.Rows(iPntView2).DefaultCellStyle.BackColor = Color.LightPink
                    End If
                    '
                    If gbxViewNo3.Rows(iPntView2).Cells(GetStatusColumn.Name).Value.ToString.Trim <> StringTable.NoneText Then
                        gbxViewNo3.Rows(iPntView2).Cells(GetStatusColumn.Name).Style.BackColor =
                            IIf(Val(gbxViewNo3.Rows(iPntView2).Cells(GetDgBillVerify.Name).Value) = 1,
                                Color.Coral,
                                Color.GreenYellow)
                    End If
                    '
                    If Val(gbxViewNo3.Rows(iPntView2).Cells(GetTimeoutColumn.Name).Value) = 2 Then
                        gbxViewNo3.Rows(iPntView2).Cells(GetGroupColumn.Name).Style.BackColor = Color.GreenYellow
                    End If
                Next
            Else
                Try
                    If gbxViewNo3.Rows(iPntRowIn).Cells(GetNameColumn.Name).Value = StringTable.GetString1018 Then
                        gbxViewNo3.Rows(iPntRowIn).DefaultCellStyle.BackColor = Color.LightPink
                    End If
                    '
                    If gbxViewNo3.Rows(iPntRowIn).Cells(GetStatusColumn.Name).Value.ToString.Trim <> StringTable.NoneText Then
                        gbxViewNo3.Rows(iPntRowIn).Cells(GetStatusColumn.Name).Style.BackColor =
                            IIf(Val(gbxViewNo3.Rows(iPntRowIn).Cells(GetDgBillVerify.Name).Value) = 1,
                                Color.Coral,
                                Color.GreenYellow)
                    End If
                    '
                    If Val(gbxViewNo3.Rows(iPntRowIn).Cells(GetTimeoutColumn.Name).Value) = 2 Then
                        gbxViewNo3.Rows(iPntRowIn).Cells(GetGroupColumn.Name).Style.BackColor = Color.GreenYellow
                    End If
                Catch ex As Exception
                End Try
            End If
        End If
        '
        iShowSumQty = 0
        iShowSumAmt = 0
        '= CALC QTY AND AMOUNT EACH ROW
        For iPntView1 = 0 To gbxViewNo3.RowCount - 1
            iShowSumQty += Val(gbxViewNo3(GetCodeColumn.Name, iPntView1).Value)
            If gbxViewNo3(GetNoteColumn.Name, iPntView1).Value <> StringTable.NoneText Then
                iShowSumAmt += Val(gbxViewNo3(GetCodeColumn.Name, iPntView1).Value)
            End If
            If Val(gbxViewNo3(GetCodeColumn.Name, iPntView1).Value) = 0 Then
                gbxViewNo3(GetTotalColumn.Name, iPntView1).Style.BackColor = Color.Coral
            End If
        Next
        '= SUMMARY
        GetTextbox2.Text = iShowSumQty
        GetTextbox4.Text = iShowSumAmt
        GetTextbox34.Text = gbxViewNo3.RowCount
    End Sub

#End Region

    Private Sub UpdateControlState()
        If gbxViewNo3.Rows.Count <= 0 Then
            BntForEditer3.Enabled = False
            btnDeletViewRow3.Enabled = False
            BntForSaver3.Enabled = False
            BntForNewer3.Enabled = False
            BntForDVailer3.Enabled = False
            FirstButton.Enabled = False
            GetButtonOne.Enabled = False
        Else
            BntForBrowser3.Enabled = True
            BntForEditer3.Enabled = True
            btnDeletViewRow3.Enabled = True
            BntForSaver3.Enabled = True
            BntForNewer3.Enabled = True
            BntForDVailer3.Enabled = True
            FirstButton.Enabled = True
            GetButtonOne.Enabled = True
            If _currentRowIndex < gbxViewNo3.RowCount And gbxViewNo3.Columns(_lastSelectedColumn).Visible Then
                gbxViewNo3(_lastSelectedColumn, _currentRowIndex).Selected = True
            Else
                gbxViewNo3(_lastSelectedColumn, 0).Selected = True
            End If
            gbxViewNo3.Focus()
        End If
    End Sub
    '
    Private Function ValidateEntry() As Object
        Dim iCalDiffQty As Boolean = False
        If CurrentCode > 0 And cTxtBoxForCalPoint3.Value > 0 Then
            If CurrentCode = RecordId Then
                MsgBox(StringTable.GetString1056, MsgBoxStyle.Critical)
                cTxtEditTypeForm3.Focus()
            ElseIf Mode = BalanceTools.Choice02 Then
                If cTxtBoxForID3.Text.Trim <> StringTable.NoneText Then
                    Dim i As Integer = CInt(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString,
                                                                          StringTable.GetString1057 & Mode & StringTable.GetString1049 & RecordId & StringTable.GetString1058 &
                                                                          UCase(cTxtBoxForID3.Text.Trim).Replace("'", "''") & StringTable.GetString1059, True))
                    If i = 0 Then
                        iCalDiffQty = True
                    ElseIf (HasPrinted Or _initialized) And i = 1 Then
                        iCalDiffQty = True
                    Else
                        MsgBox(StringTable.GetString1060, MsgBoxStyle.Critical)
                        cTxtBoxForID3.Focus()
                    End If
                ElseIf ImportModule.RecordValues(CInt(ImportModule.ActiveIndex)) = StringTable.GetString1018 Then
                    iCalDiffQty = True
                Else
                    MsgBox(StringTable.GetString1061, MsgBoxStyle.Critical)
                    cTxtBoxForID3.Focus()
                End If
            Else
                iCalDiffQty = True
            End If
        Else
            If Mode = BalanceTools.Choice02 Then
                If cTxtBoxForID3.Text.Trim <> StringTable.NoneText Then
                    If CurrentCode = 0 And cTxtBoxForCalPoint3.Value = 0 Then
                        iCalDiffQty = True
                    ElseIf CurrentCode = 0 And Not (cTxtBoxForCalPoint3.Value = 0) Then
                        MsgBox(StringTable.GetString1062, MsgBoxStyle.OkOnly)
                        cTxtEditTypeForm3.Focus()
                    ElseIf CurrentCode > 0 And cTxtBoxForCalPoint3.Value = 0 Then
                        iCalDiffQty = True
                    Else
                        MsgBox(StringTable.GetString1063, MsgBoxStyle.OkOnly)
                    End If
                Else
                    MsgBox(StringTable.GetString1064, MsgBoxStyle.OkOnly)
                    cTxtBoxForID3.Focus()
                End If
            ElseIf CurrentCode = 0 Then
                MsgBox(StringTable.GetString1062, MsgBoxStyle.OkOnly)
                cTxtEditTypeForm3.Focus()
            End If
        End If
        '
        Return iCalDiffQty
    End Function

End Class
End Namespace
