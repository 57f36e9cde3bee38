Imports System.Data.OleDb
Imports App.Forms
Imports Localization

Namespace DataEntry
    Partial Public Class DataEntryForm
        Inherits Form

        Public Sub LoadRows()
            Try
                Dim cm As OleDbCommand = Nothing
                Dim rd As OleDbDataReader
                Dim i As Integer = 0
                Dim dem_khang1dv As Integer = 0
                cm = New OleDbCommand(StringTable.TextEntry17422() & BalanceTools.Choice82 & StringTable.SelectQueryPart1() &
                                      BalanceTools.Choice83 & StringTable.TextEntry17423() & _classId & StringTable.SelectQueryPart2(), DataHelpers.ConnectionHolder2.connectionString)
                rd = cm.ExecuteReader
                Try
                GetHistoryGrid().Rows.Clear()
                Do While rd.Read
                    GetHistoryGrid().Rows.Add(1)
                    GetHistoryGrid().Rows(i).Cells(StringTable.StringAt20298()).Value = rd.Item(StringTable.CodeFieldName())
                    GetHistoryGrid().Rows(i).Cells(StringTable.StringAt20297()).Value = rd.Item(StringTable.CachedString784())
                    GetHistoryGrid().Rows(i).Cells(StringTable.StringAt20291()).Value = rd.Item(StringTable.GetStringSlot2440())
                    GetHistoryGrid().Rows(i).Cells(StringTable.StringAt20286()).Value = IIf(rd.Item(StringTable.GetString4947()) = BalanceTools.Choice83, StringTable.CachedString700(), StringTable.CachedText1210())
                    GetHistoryGrid().Rows(i).Cells(StringTable.StringAt20287()).Value = rd.Item(StringTable.CachedText6064())
                    GetHistoryGrid().Rows(i).Cells(StringTable.StringAt20288()).Value = rd.Item(StringTable.CachedText6071())
                    GetHistoryGrid().Rows(i).Cells(StringTable.StringAt20289()).Value = rd.Item(StringTable.GetString3955())
                    GetHistoryGrid().Rows(i).Cells(StringTable.StringAt20290()).Value = rd.Item(StringTable.GetStringSlot2462())
                    GetHistoryGrid().Rows(i).Cells(StringTable.GetString944()).Value = rd.Item(StringTable.GetStringSlot2463())
                    Try
                        GetHistoryGrid().Rows(i).Cells(StringTable.StringAt20350()).Value = rd.Item(StringTable.CachedText6226())
                    Catch : End Try
                    Try
                        If ImportModule.RecordValues(CInt(ImportModule.ExtraColumnsOption)) = StringTable.GetString1018() Then
                            GetHistoryGrid().Rows(i).Cells(StringTable.StringAt20299()).Value = rd.Item(StringTable.StringAt7291())
                            GetHistoryGrid().Rows(i).Cells(StringTable.StringAt20300()).Value = rd.Item(StringTable.StringAt7292())
                            GetHistoryGrid().Rows(i).Cells(StringTable.StringAt20301()).Value = rd.Item(StringTable.StringAt7293())
                            GetHistoryGrid().Rows(i).Cells(StringTable.StringAt20302()).Value = rd.Item(StringTable.StringAt7294())
                            GetHistoryGrid().Rows(i).Cells(StringTable.StringAt20303()).Value = rd.Item(StringTable.StringAt7295())
                            GetHistoryGrid().Rows(i).Cells(StringTable.StringAt20304()).Value = rd.Item(StringTable.StringAt7296())
                            GetHistoryGrid().Rows(i).Cells(StringTable.StringAt20305()).Value = rd.Item(StringTable.StringAt7297())
                            GetHistoryGrid().Rows(i).Cells(StringTable.StringAt20306()).Value = rd.Item(StringTable.StringAt7298())
                            GetHistoryGrid().Rows(i).Cells(StringTable.StringAt20307()).Value = rd.Item(StringTable.StringAt7299())
                            GetHistoryGrid().Rows(i).Cells(StringTable.StringAt20308()).Value = rd.Item(StringTable.StringAt7300())
                        End If
                    Catch : End Try
                    Try
                        GetHistoryGrid().Rows(i).Cells(StringTable.StringAt20296()).Value = rd.Item(StringTable.GetString8931()).ToString
                        GetHistoryGrid().Rows(i).Cells(StringTable.StringAt20293()).Value = rd.Item(StringTable.GetString801())
                        GetHistoryGrid().Rows(i).Cells(StringTable.StringAt20294()).Value = rd.Item(StringTable.GetStringSlot2464())
                    Catch : End Try
                    Try
                        dem_khang1dv = dem_khang1dv + IIf(rd.Item(StringTable.GetString4947()) = BalanceTools.Choice82, 1, 0)
                    Catch : End Try
                    Try
                        If rd.Item(StringTable.GetString4947()) = BalanceTools.Choice82 Then GetHistoryGrid().Rows(i).DefaultCellStyle.BackColor = Color.LightGreen
                    Catch : End Try
                    i += 1
                Loop
                Finally
                rd.Close()
                cm.Dispose()
                End Try
                get_RefreshButton().Visible = IIf(dem_khang1dv = 1 And ImportModule.RecordValues(CInt(ImportModule.SingleEntryOption)) = StringTable.GetString1018(), True, False)
                get_ExcelButton().Visible = IIf(dem_khang1dv = 1 And ImportModule.RecordValues(CInt(ImportModule.SingleEntryOption)) = StringTable.GetString1018(), True, False)
                RefreshGridTotals()
            Catch ex As Exception
                MsgBox(Err.Description, MsgBoxStyle.Critical, StringTable.LocalizedText7687())
            End Try
            GetHistoryGrid().Focus()
        End Sub

        Private Sub SaveClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
            Try
                If ValidateAndSave() Then
                    If NoteHelpBox().Text.Trim = StringTable.BlankText() And Active Then
                        MsgBox(StringTable.StringAt20351(), MsgBoxStyle.Information)
                        Me.NoteHelpBox().Focus()
                        Exit Sub
                    End If
                    If Me.GetHelpBox2().Text.Trim = StringTable.BlankText() And Not Me.GetActiveCheckBox().Checked Then
                        MsgBox(StringTable.MissingSelectionMessage(), MsgBoxStyle.Information)
                        Me.GetHelpBox2().Focus()
                        Exit Sub
                    ElseIf Me.GetHelpBox1().Text.Trim = StringTable.BlankText() And Me.GetActiveCheckBox().Checked Then
                        MsgBox(StringTable.MissingSelectionMessage(), MsgBoxStyle.Information)
                        Me.GetHelpBox1().Focus()
                        Exit Sub
                    End If
                    If Me.GetNotesTextBox().Value() = 0 Then
                        MsgBox(StringTable.LocalizedText7691(), MsgBoxStyle.Information, StringTable.GetString1067())
                        Me.GetNotesTextBox().Focus()
                        Exit Sub
                    End If
                    Dim tthc As String
                    Dim vatt As Double
                    Dim sl_Ly As Integer
                    Try
                        If Me.GetRadioButton1().Checked Then
                            If ImportModule.RecordValues(CInt(ImportModule.SingleEntryOption)) = StringTable.GetString1018() Then
                                Dim sldv1 As Integer = 0
                                For i As Integer = 0 To Me.GetHistoryGrid().RowCount - 1
                                    sldv1 = sldv1 + IIf(Me.GetHistoryGrid()(RowColumn().Name, i).Value = StringTable.CachedText1210(), 1, 0)
                                Next
                                If sldv1 + IIf(_isEditing2 = False, 1, 0) > 1 Then
                                    MsgBox(StringTable.StringAt20352(), MsgBoxStyle.Information)
                                    Exit Sub
                                End If
                            End If
                        End If
                    Catch : End Try
                    If Me.GetActiveCheckBox().Checked Then
                        _categoryId = GetHelpBox1().HelpValues(GetHelpBox1().HelpValues.Length - 1)
                        RowSequence = GetHelpBox1().HelpValues(GetHelpBox1().HelpValues.Length - 2)
                    Else
                        _categoryId = 0
                        RowSequence = GetHelpBox2().HelpValues(GetHelpBox2().HelpValues.Length - 1)
                    End If
                    tthc = IIf(GetActiveCheckBox().Checked, GetHelpBox1().Text, GetHelpBox2().Text)
                    vatt = 0
                    If GetHelpBox2().Text.Trim <> StringTable.BlankText() Then vatt = GetHelpBox2().HelpValues(GetHelpBox2().HelpValues.Length - 2)

                    If _isEditing2 = False Then
                        RecordId = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.NewIdQuery(), -1)
                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt20336() & RecordId & StringTable.GetString1076() &
                                IIf(GetRadioButton2().Checked, BalanceTools.Choice83, BalanceTools.Choice82) & StringTable.GetString1076() &
                                IIf(GetRadioButton2().Checked, BalanceTools.Choice10, BalanceTools.Choice09) & StringTable.GetString1076() &
                                _classId & StringTable.GetString1076() & _categoryId & StringTable.InsertQueryEnd(), True, True, StringTable.BlankText())
                        ApplyItemDiscounts(_categoryId, GetNotesTextBox().Value())
                    Else
                        Help(RecordId, IIf(GetHistoryGrid().CurrentRow.Cells(RowColumn().Name).Value = StringTable.CachedString700(), 11, 10), False)
                    End If

                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.UpdateQueryStart() & GetDatePicker1().SetDateInSaveFormat() & StringTable.UpdateQueryPart2() &
                            GetTextBox2().Text.Trim().Replace("'", "''") & StringTable.StringAt20337() & RowSequence & StringTable.UpdateQueryPart3() & tthc.Replace("'", "''") & StringTable.UpdateQueryPart4() &
                            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.LookupQueryPrefix() & RowSequence, True) &
                            StringTable.GetString1094() & StringTable.LocalizedText7717() &
                            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.LocalizedText7718() & RowSequence, True) &
                            StringTable.LocalizedText7719() & vatt & StringTable.GetString1076() & StringTable.StringAt20338() & GetNotesTextBox().Value() &
                            StringTable.UpdateQueryPart5() & GetTextBox1().Value() & StringTable.UpdateQueryPart6() & GetFilterTextBox().Value() &
                            StringTable.GetString1076() & StringTable.GetString8817() & GetFilterTextBox().Value() & StringTable.GetString8818() &
                            StringTable.StringAt20340() &
                            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.StringAt20341() & RowSequence, True) &
                            StringTable.StringAt20347() & GetTextBox1().Value() & StringTable.GetString1076() & StringTable.StringAt20348() &
                            GetFilterTextBox().Value() & StringTable.UpdateQueryPart7() & GetFilterTextBox().Value() & StringTable.GetString1100() & RecordId, False, True, StringTable.BlankText())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt20353() & get_NQtyProdTextBox().Value() & StringTable.StringAt20354() & _primaryRate &
                            StringTable.StringAt20355() & Ratio & StringTable.GetString1100() & RecordId, True, True, StringTable.BlankText())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7736() & RemarkTextBox().Text.Trim().Replace("'", "''") & StringTable.LocalizedText7737() &
                            CStr(IIf(ImportModule.RecordValues(CInt(ImportModule.MaskedDateOption)) = StringTable.GetString1018(), StartDatePicker().Text, EndTextBox().Text)).Replace("'", "''") &
                            StringTable.GetString1107() & RecordId, False, True, StringTable.BlankText())
                    sl_Ly = 0
                    If NoteHelpBox().Text.Trim <> StringTable.BlankText() Then sl_Ly = NoteHelpBox().HelpValues(NoteHelpBox().HelpValues.Length - 1)
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt20356() & sl_Ly & StringTable.GetString1046() & RecordId, False, True, StringTable.BlankText())
                    Try
                        If ImportModule.RecordValues(CInt(ImportModule.LinkedRecordOption)) = StringTable.GetString1018() Then
                            If GetRadioButton2().Checked Then
                                Dim linkedId As Integer = HelpBox().HelpValues(HelpBox().HelpValues.Length - 1)
                                If linkedId > 0 Then
                                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7740() & linkedId & StringTable.GetString1121() & RecordId, False, True, StringTable.BlankText())
                                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7742() & GetNotesTextBox().Value() & StringTable.GetString1121() & linkedId, False, True, StringTable.BlankText())
                                End If
                            Else
                                Dim difference As Double = GetCodeTextbox().Value() - Val(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7743() & RecordId, False))
                                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7744() & difference & StringTable.GetString1121() & RecordId, False, True, StringTable.BlankText())
                            End If
                        End If
                    Catch : End Try
                    If GetRadioButton2().Checked Then
                        ImportModule.ApplyAdjustment(RowSequence, GetNotesTextBox().Value(), CInt(BalanceTools.Choice11), CInt(BalanceTools.Choice10), 11)
                    Else
                        Try
                            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7724() & IIf(EnableCheckBox().Checked, StringTable.GetString1018(), StringTable.GetString1102()) &
                                    StringTable.StringAt20357() & SecondTextBox().Value() & StringTable.StringAt20358() & ThirdTextBox().Value() &
                                    StringTable.GetString1100() & RecordId, False, True, StringTable.BlankText())
                        Catch : End Try
                        ImportModule.ApplyAdjustment(RowSequence, GetNotesTextBox().Value(), CInt(BalanceTools.Choice11), CInt(BalanceTools.Choice09), 10)
                    End If
                    If ImportModule.RecordValues(CInt(ImportModule.ExtraColumnsOption)) = StringTable.GetString1018() Then
                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7765() & GetTextBox12().Value() & StringTable.LocalizedText7766() & GetTextBox11().Value() &
                                StringTable.LocalizedText7767() & GetTextBox10().Value() & StringTable.LocalizedText7768() & GetTextBox9().Value() &
                                StringTable.LocalizedText7769() & GetTextBox8().Value() & StringTable.LocalizedText7770() & GetTextBox7().Value() &
                                StringTable.LocalizedText7771() & GetTextBox6().Value() & StringTable.LocalizedText7772() & GetTextBox5().Value() &
                                StringTable.LocalizedText7773() & GetTextBox4().Value() & StringTable.LocalizedText7774() & GetTextBox3().Value() &
                                StringTable.GetString1121() & RecordId, False, True, StringTable.BlankText())
                        Dim values As Double() = {GetTextBox12().Value(), GetTextBox11().Value(), GetTextBox10().Value(), GetTextBox9().Value(), GetTextBox8().Value(),
                                                  GetTextBox7().Value(), GetTextBox6().Value(), GetTextBox5().Value(), GetTextBox4().Value(), GetTextBox3().Value()}
                        ImportModule.SaveAdjustedValues(RowSequence, values, CInt(BalanceTools.Choice11), IIf(GetRadioButton2().Checked, StringTable.ResourceString14384(), StringTable.ResourceString14383()))
                    End If
                    If ImportModule.RecordValues(CInt(ImportModule.SaveRowsOption)) = StringTable.GetString1018() Then SaveRows()
                    LoadRows()
                    If _isEditing2 Then
                        GetSearchPanel().Visible = False
                        GetDetailsPanel().Enabled = True
                        GetHistoryGrid().Focus()
                    Else
                        OnAddNew(sender, e)
                    End If
                End If
            Catch ex As Exception
                MsgBox(Err.Description, MsgBoxStyle.Information, StringTable.GetString1156())
            End Try
        End Sub
    End Class
End Namespace
