Imports System.Data.OleDb
Imports App.Forms
Imports DataEntry
Imports Localization
Imports mySWTOOL.melraRel

Namespace Reports
    Partial Public Class ReportForm
        Inherits Form

        Public Function RunBatchUpdate() As Object
            Try
                Dim 自动计算的额度 As Double = 0
                Dim rsc1 As OleDbCommand
                Dim rsr As OleDbDataReader
                Dim 金额字段 As String = StringTable.BlankText()
                Me.StatusLabel.Text = StringTable.ResourceString14342()
                Me.StatusLabel.Refresh()
                ProgressIndicator.Value = 0
                ProgressIndicator.Step = 1
                ProgressIndicator.Maximum = Val(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14343(), False))
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14344(), True, True, StringTable.BlankText())
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14345(), False, True, StringTable.BlankText())
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14346(), False, True, StringTable.BlankText())
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14347(), False, True, StringTable.BlankText())
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14348(), False, True, StringTable.BlankText())
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14349(), False, True, StringTable.BlankText())
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14350(), False, True, StringTable.BlankText())
                Try
                    If ImportModule.RecordValues(ImportModule.SyncOption) = StringTable.GetString1018() Then
                        DataHelpers.ConnectionHolder2.command = New OleDbCommand(StringTable.ResourceString14351() & BalanceTools.Choice81 & StringTable.ResourceString14352() & BalanceTools.Choice79 & StringTable.ResourceString14352() & BalanceTools.Choice83 & StringTable.ResourceString14353(), DataHelpers.ConnectionHolder2.connectionString)
                        DataHelpers.ConnectionHolder2.reader = DataHelpers.ConnectionHolder2.command.ExecuteReader
                        Do While DataHelpers.ConnectionHolder2.reader.Read
                            If Val(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14354() & DataHelpers.ConnectionHolder2.reader(StringTable.GetStringSlot2479()), False)) = 0 Then
                                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14355() & DataHelpers.ConnectionHolder2.reader(StringTable.KeyField()), False, True, StringTable.BlankText())
                            End If
                        Loop
                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.command, DataHelpers.ConnectionHolder2.reader, Nothing)
                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14356() & BalanceTools.Choice80 & StringTable.ResourceString14352() & BalanceTools.Choice87 & StringTable.ResourceString14352() & BalanceTools.Choice78 & StringTable.ResourceString14352() & BalanceTools.Choice82 & StringTable.ResourceString14352() & BalanceTools.Choice84, False, True, StringTable.BlankText())
                    End If
                Catch
                    MsgBox(Err.Description)
                    If DataHelpers.ConnectionHolder2.reader IsNot Nothing AndAlso Not DataHelpers.ConnectionHolder2.reader.IsClosed Then DataHelpers.ConnectionHolder2.reader.Close()
                End Try
                DataHelpers.ConnectionHolder2.command = New OleDbCommand(StringTable.ResourceString14357(), DataHelpers.ConnectionHolder2.connectionString)
                DataHelpers.ConnectionHolder2.reader = DataHelpers.ConnectionHolder2.command.ExecuteReader
                Do While DataHelpers.ConnectionHolder2.reader.Read
                    Dim 处理结果 As String = StringTable.BlankText()
                    Try
                        ProgressIndicator.Value += 1
                        GetCountLabel.Text = ProgressIndicator.Value & StringTable.GetString1125() & ProgressIndicator.Maximum
                        ProgressIndicator.Update()
                        GetCountLabel.Update()
                    Catch
                    End Try
                    Try
                        If DataHelpers.ConnectionHolder2.reader(StringTable.GetString4947()) = BalanceTools.Choice82 _
                            Or DataHelpers.ConnectionHolder2.reader(StringTable.GetString4947()) = BalanceTools.Choice83 Then
                            Dim SA As String = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14358() & DataHelpers.ConnectionHolder2.reader(StringTable.CachedText1273()), True)
                            If SA.Trim <> StringTable.BlankText() Then
                                If SA.Length = 8 Then
                                    If ToolModule.GetMon(SA, True) >= 4 And ToolModule.GetYear(SA, True) >= (DataHelpers.currentPeriod + 1) Then
                                        SA = DataHelpers.currentPeriod + 1 & StringTable.ResourceString14359()
                                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14360() & SA & StringTable.GetString1135() & DataHelpers.ConnectionHolder2.reader(StringTable.CachedText1273()), True, True, StringTable.BlankText())
                                    End If
                                End If
                                Dim 库位编码 As String = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14361() & DataHelpers.ConnectionHolder2.reader(StringTable.CachedText1273()), True)
                                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.UpdateText1() & SA & StringTable.UpdateText2() & 库位编码 & StringTable.GetString1107() & DataHelpers.ConnectionHolder2.reader(StringTable.KeyField()), True, True, StringTable.BlankText())
                            End If
                        ElseIf DataHelpers.ConnectionHolder2.reader(StringTable.GetString4947()) = BalanceTools.Choice84 _
                            Or DataHelpers.ConnectionHolder2.reader(StringTable.GetString4947()) = BalanceTools.Choice85 Then
                            Dim SB As String = DataHelpers.ConnectionHolder2.reader(StringTable.CachedString723())
                            If SB.Trim <> StringTable.BlankText() Then
                                If SB.Length = 8 Then
                                    If ToolModule.GetMon(SB, True) >= 4 And ToolModule.GetYear(SB, True) >= (DataHelpers.currentPeriod + 1) Then
                                        SB = DataHelpers.currentPeriod + 1 & StringTable.ResourceString14359()
                                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.UpdateText1() & SB & StringTable.GetString1107() & DataHelpers.ConnectionHolder2.reader(StringTable.KeyField()), True, True, StringTable.BlankText())
                                    End If
                                End If
                            End If
                        End If
                    Catch
                    End Try
                    Try
                        If DataHelpers.ConnectionHolder2.reader(StringTable.GetString4947()) = BalanceTools.Choice81 Then
                            If DataHelpers.ConnectionHolder2.reader(StringTable.GetStringSlot2456()) = 2 Then
                                If DataHelpers.ConnectionHolder2.reader(StringTable.GetStringSlot2458()) <> DataHelpers.ConnectionHolder2.reader(StringTable.GetStringSlot2462()) Then
                                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14362() & DataHelpers.ConnectionHolder2.reader(StringTable.GetStringSlot2462()) & StringTable.GetString1046() & DataHelpers.ConnectionHolder2.reader(StringTable.KeyField()), False, True, StringTable.BlankText())
                                End If
                            End If
                        End If
                    Catch
                    End Try

                    If DataHelpers.ConnectionHolder2.reader(StringTable.CachedText1273()) > 0 Then
                        If DataHelpers.ConnectionHolder2.reader(StringTable.GetString4947()) = BalanceTools.Choice80 _
                            Or DataHelpers.ConnectionHolder2.reader(StringTable.GetString4947()) = BalanceTools.Choice81 Then
                            处理结果 = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14363() & IIf(DataHelpers.ConnectionHolder2.reader(StringTable.GetString4947()) = BalanceTools.Choice80, StringTable.CachedText1277(), StringTable.CachedText1276()) & StringTable.ResourceString14364() & DataHelpers.ConnectionHolder2.reader(StringTable.CachedText1273()), True)
                        End If
                    End If
                    If DataHelpers.ConnectionHolder2.reader(StringTable.GetString4947()) = BalanceTools.Choice80 _
                        Or (DataHelpers.ConnectionHolder2.reader(StringTable.GetString4947()) = BalanceTools.Choice89 _
                        Or DataHelpers.ConnectionHolder2.reader(StringTable.GetString4947()) = BalanceTools.Choice88) _
                        And DataHelpers.ConnectionHolder2.reader(StringTable.KindField()) = BalanceTools.Choice09 Then
                        If Val(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14365() & DataHelpers.ConnectionHolder2.reader(StringTable.CachedText1273()), True)) = 0 Then
                            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetCachedString7818() & DataHelpers.ConnectionHolder2.reader(StringTable.KeyField()), True, True, StringTable.BlankText())
                            处理结果 = StringTable.GetString1018()
                        End If
                    ElseIf DataHelpers.ConnectionHolder2.reader(StringTable.GetString4947()) = BalanceTools.Choice81 _
                        Or (DataHelpers.ConnectionHolder2.reader(StringTable.GetString4947()) = BalanceTools.Choice89 _
                        Or DataHelpers.ConnectionHolder2.reader(StringTable.GetString4947()) = BalanceTools.Choice88) _
                        And DataHelpers.ConnectionHolder2.reader(StringTable.KindField()) = BalanceTools.Choice10 Then
                        If Val(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14366() & DataHelpers.ConnectionHolder2.reader(StringTable.CachedText1273()), True)) = 0 Then
                            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetCachedString7818() & DataHelpers.ConnectionHolder2.reader(StringTable.KeyField()), True, True, StringTable.BlankText())
                            处理结果 = StringTable.GetString1018()
                        End If
                    ElseIf DataHelpers.ConnectionHolder2.reader(StringTable.GetString4947()) = BalanceTools.Choice79 Then
                        If Val(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14367() & DataHelpers.ConnectionHolder2.reader(StringTable.CachedText1273()), True)) = 0 Then
                            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetCachedString7818() & DataHelpers.ConnectionHolder2.reader(StringTable.KeyField()), True, True, StringTable.BlankText())
                            处理结果 = StringTable.GetString1018()
                        End If
                    ElseIf DataHelpers.ConnectionHolder2.reader(StringTable.GetString4947()) = BalanceTools.Choice90 _
                        Or DataHelpers.ConnectionHolder2.reader(StringTable.GetString4947()) = BalanceTools.Choice91 Then
                        If Val(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14368() & DataHelpers.ConnectionHolder2.reader(StringTable.CachedText1273()), True)) = 0 Then
                            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetCachedString7818() & DataHelpers.ConnectionHolder2.reader(StringTable.KeyField()), True, True, StringTable.BlankText())
                            处理结果 = StringTable.GetString1018()
                        End If
                    ElseIf DataHelpers.ConnectionHolder2.reader(StringTable.GetString4947()) = BalanceTools.Choice82 _
                        Or DataHelpers.ConnectionHolder2.reader(StringTable.GetString4947()) = BalanceTools.Choice83 Then
                        If Val(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14369() & DataHelpers.ConnectionHolder2.reader(StringTable.CachedText1273()), True)) = 0 Then
                            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetCachedString7818() & DataHelpers.ConnectionHolder2.reader(StringTable.KeyField()), True, True, StringTable.BlankText())
                            处理结果 = StringTable.GetString1018()
                        End If
                    End If

                    If 处理结果 <> StringTable.GetString1018() Then
                        rsc1 = New OleDbCommand(StringTable.GetString8864() & DataHelpers.ConnectionHolder2.reader(StringTable.RefField()), DataHelpers.ConnectionHolder2.connectionString)
                        rsr = rsc1.ExecuteReader
                        rsr.Read()
                        If Not rsr.HasRows Then
                            Dim 类型名称 As String = IIf(DataHelpers.ConnectionHolder2.reader(StringTable.KindField()) = 1, StringTable.ResourceString14259(), IIf(DataHelpers.ConnectionHolder2.reader(StringTable.KindField()) = 2, StringTable.ResourceString14260(),
                                IIf(DataHelpers.ConnectionHolder2.reader(StringTable.KindField()) = 3, StringTable.ResourceString14261(), StringTable.ResourceString14262())))
                            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14370() & DataHelpers.ConnectionHolder2.reader(StringTable.RefField()) & StringTable.GetString1160() & DataHelpers.ConnectionHolder2.reader(StringTable.CachedText6064()) & StringTable.LazyString2228() & DataHelpers.ConnectionHolder2.reader(StringTable.NoteField()) & StringTable.LazyString2228() & 类型名称 & StringTable.GetString1129(), True, False, StringTable.StringAt7280() & DataHelpers.ConnectionHolder2.reader(StringTable.RefField()))
                        Else
                            Dim 处理标记 As Integer = 0
                            Try
                                If ImportModule.RecordValues(ImportModule.RatioOption) = StringTable.GetString1018() And (DataHelpers.ConnectionHolder2.reader(StringTable.ResourceString14254()) = BalanceTools.Choice80 Or DataHelpers.ConnectionHolder2.reader(StringTable.ResourceString14254()) = BalanceTools.Choice81) Then
                                    Dim BF As String = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7571() & IIf(DataHelpers.ConnectionHolder2.reader(StringTable.ResourceString14254()) = BalanceTools.Choice81, StringTable.CachedText1269(), StringTable.CachedText1270()) & StringTable.GetString1046() & DataHelpers.ConnectionHolder2.reader(StringTable.CachedText1273()), True)
                                    If BF <> StringTable.GetString1018() Then
                                        If DataHelpers.ConnectionHolder2.reader(StringTable.ResourceString14254()) = IIf(DataHelpers.ConnectionHolder2.reader(StringTable.ResourceString14371()) = StringTable.GetString1018(), BalanceTools.Choice81, BalanceTools.Choice80) And DataHelpers.ConnectionHolder2.reader(StringTable.StringAt7282()) = 1 Then
                                            If DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.StringAt7283() & rsr(StringTable.KeyField()), False) = StringTable.GetString1018() Then
                                                Dim bs As Double = Val(DataHelpers.ConnectionHolder2.reader(StringTable.StringAt7284()).ToString)
                                                If bs > 0 Then
                                                    If DataHelpers.ConnectionHolder2.reader(StringTable.ResourceString14371()) = StringTable.GetString1018() Then
                                                        ImportModule.ApplyAdjustment(rsr(StringTable.KeyField()), Math.Round(DataHelpers.ConnectionHolder2.reader(StringTable.GetString3955()) / bs, 3), BalanceTools.Choice11, DataHelpers.ConnectionHolder2.reader(StringTable.CodeField()), Nothing)
                                                    Else
                                                        ImportModule.ApplyAdjustment(rsr(StringTable.KeyField()), DataHelpers.ConnectionHolder2.reader(StringTable.GetString3955()) * bs, BalanceTools.Choice11, DataHelpers.ConnectionHolder2.reader(StringTable.CodeField()), Nothing)
                                                    End If
                                                    处理标记 = 1
                                                End If
                                            End If
                                        End If
                                        If 处理标记 = 0 And DataHelpers.ConnectionHolder2.reader(StringTable.StringAt7282()) = 2 Then
                                            处理标记 = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt7286() & App.Forms2.MainForm.GetInstance().ActiveKey & StringTable.StringAt7287() & IIf(DataHelpers.ConnectionHolder2.reader(StringTable.ResourceString14254()) = BalanceTools.Choice81, StringTable.CachedText1437(), StringTable.CachedText1210()) & StringTable.StringAt7288() & rsr(StringTable.KeyField()), False)
                                            If 处理标记 > 0 Then
                                                Dim bx As Double = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt7289() & 处理标记, False)
                                                If bx = 0 Then
                                                    bx = 1
                                                End If
                                                Dim 分摊金额 As Double = 0
                                                Dim rscX1 As OleDbCommand = Nothing
                                                rscX1 = New OleDbCommand(StringTable.StringAt7290() & 处理标记, DataHelpers.ConnectionHolder2.connectionString)
                                                Dim RrX1 As OleDbDataReader
                                                RrX1 = rscX1.ExecuteReader
                                                Try
                                                Do While RrX1.Read()
                                                    分摊金额 = Math.Round(RrX1(StringTable.GetString3955()) * DataHelpers.ConnectionHolder2.reader(StringTable.GetString3955()) / bx, 2)
                                                    ImportModule.ApplyAdjustment(RrX1(StringTable.RefField()), 分摊金额, BalanceTools.Choice11, DataHelpers.ConnectionHolder2.reader(StringTable.CodeField()), Nothing)
                                                Loop
                                                Finally
                                                RrX1.Close()
                                                rscX1.Dispose()
                                                End Try
                                            End If
                                        End If
                                    End If
                                End If
                            Catch ex As Exception
                                MsgBox(Err.Description)
                            End Try
                            Try
                                If ImportModule.RecordValues(ImportModule.SyncOption) = StringTable.GetString1018() Then
                                    If DataHelpers.ConnectionHolder2.reader(StringTable.ResourceString14254()) = BalanceTools.Choice81 _
                                        Or DataHelpers.ConnectionHolder2.reader(StringTable.ResourceString14254()) = BalanceTools.Choice79 _
                                        Or DataHelpers.ConnectionHolder2.reader(StringTable.ResourceString14254()) = BalanceTools.Choice83 _
                                        Or DataHelpers.ConnectionHolder2.reader(StringTable.ResourceString14254()) = BalanceTools.Choice85 Then
                                        If DataHelpers.ConnectionHolder2.reader(StringTable.GetStringSlot2479()) > 0 Then
                                            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7742() & DataHelpers.ConnectionHolder2.reader(StringTable.GetString3955()) & StringTable.GetString1121() & DataHelpers.ConnectionHolder2.reader(StringTable.GetStringSlot2479()), False, True, StringTable.BlankText())
                                        End If
                                    End If
                                End If
                            Catch
                            End Try

                            If 处理标记 = 0 Then
                                自动计算的额度 = 0
                                金额字段 = StringTable.BlankText()
                                Select Case DataHelpers.ConnectionHolder2.reader(StringTable.ResourceString14254())
                                    Case BalanceTools.Choice80
                                        Dim 月累计 As Integer = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14372() & DataHelpers.ConnectionHolder2.reader(StringTable.CachedText1273()), False)
                                        If 月累计 = BalanceTools.Choice47 Then
                                            自动计算的额度 = rsr(StringTable.ResourceString14373()) + DataHelpers.ConnectionHolder2.reader(StringTable.GetStringSlot2452())
                                            金额字段 = StringTable.ResourceString14373()
                                        Else
                                            If ImportModule.RecordValues(ImportModule.AltOption) <> StringTable.GetString1018() Then
                                                自动计算的额度 = rsr(StringTable.GetString842()) + DataHelpers.ConnectionHolder2.reader(StringTable.GetStringSlot2452())
                                                金额字段 = StringTable.GetString842()
                                            End If
                                        End If
                                    Case BalanceTools.Choice81
                                        Dim 月累计 As Integer = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14374() & DataHelpers.ConnectionHolder2.reader(StringTable.CachedText1273()), False)
                                        If 月累计 = BalanceTools.Choice47 Then
                                            自动计算的额度 = rsr(StringTable.ResourceString14375()) + DataHelpers.ConnectionHolder2.reader(StringTable.GetStringSlot2452())
                                            金额字段 = StringTable.ResourceString14375()
                                        Else
                                            自动计算的额度 = rsr(StringTable.ResourceString14264()) + DataHelpers.ConnectionHolder2.reader(StringTable.GetStringSlot2452())
                                            金额字段 = StringTable.ResourceString14264()
                                        End If
                                    Case BalanceTools.Choice87
                                        自动计算的额度 = rsr(StringTable.ResourceString14267()) + DataHelpers.ConnectionHolder2.reader(StringTable.GetStringSlot2452())
                                        金额字段 = StringTable.ResourceString14267()
                                    Case BalanceTools.Choice88
                                        自动计算的额度 = rsr(StringTable.ResourceString14268()) + DataHelpers.ConnectionHolder2.reader(StringTable.GetStringSlot2452())
                                        金额字段 = StringTable.ResourceString14268()
                                    Case BalanceTools.Choice89
                                        自动计算的额度 = rsr(StringTable.ResourceString14269()) + DataHelpers.ConnectionHolder2.reader(StringTable.GetStringSlot2452())
                                        金额字段 = StringTable.ResourceString14269()
                                    Case BalanceTools.Choice90
                                        自动计算的额度 = rsr(StringTable.ResourceString14373()) + DataHelpers.ConnectionHolder2.reader(StringTable.GetStringSlot2452())
                                        金额字段 = StringTable.ResourceString14373()
                                    Case BalanceTools.Choice91
                                        自动计算的额度 = rsr(StringTable.ResourceString14375()) + DataHelpers.ConnectionHolder2.reader(StringTable.GetStringSlot2452())
                                        金额字段 = StringTable.ResourceString14375()
                                    Case BalanceTools.Choice78
                                        If ImportModule.RecordValues(ImportModule.AltOption) = StringTable.GetString1018() Then
                                            自动计算的额度 = rsr(StringTable.ResourceString14376()) + DataHelpers.ConnectionHolder2.reader(StringTable.GetStringSlot2452())
                                            金额字段 = StringTable.ResourceString14376()
                                        End If
                                    Case BalanceTools.Choice79
                                        自动计算的额度 = rsr(StringTable.ResourceString14377()) + DataHelpers.ConnectionHolder2.reader(StringTable.GetStringSlot2452())
                                        金额字段 = StringTable.ResourceString14377()
                                    Case BalanceTools.Choice82
                                        自动计算的额度 = rsr(StringTable.ResourceString14281()) + DataHelpers.ConnectionHolder2.reader(StringTable.GetStringSlot2452())
                                        金额字段 = StringTable.ResourceString14281()
                                    Case BalanceTools.Choice83
                                        自动计算的额度 = rsr(StringTable.ResourceString14378()) + DataHelpers.ConnectionHolder2.reader(StringTable.GetStringSlot2452())
                                        金额字段 = StringTable.ResourceString14378()
                                    Case BalanceTools.Choice84
                                        自动计算的额度 = rsr(StringTable.ResourceString14379()) + DataHelpers.ConnectionHolder2.reader(StringTable.GetStringSlot2452())
                                        金额字段 = StringTable.ResourceString14379()
                                    Case BalanceTools.Choice85
                                        自动计算的额度 = rsr(StringTable.ResourceString14380()) + DataHelpers.ConnectionHolder2.reader(StringTable.GetStringSlot2452())
                                        金额字段 = StringTable.ResourceString14380()
                                End Select
                                If 金额字段.Trim <> StringTable.BlankText() Then
                                    Try
                                        If DataHelpers.ConnectionHolder2.reader(StringTable.GetStringSlot2453()) > 0 Then 自动计算的额度 = 自动计算的额度 + DataHelpers.ConnectionHolder2.reader(StringTable.GetStringSlot2453())
                                    Catch
                                    End Try
                                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14381() & 金额字段 & StringTable.LocalizedText7801() & 自动计算的额度 & StringTable.GetString1046() & rsr(StringTable.KeyField()), True, True, StringTable.BlankText())
                                    Try
                                        If ImportModule.RecordValues(ImportModule.DetailOption) = StringTable.GetString1018() Then
                                            Dim eat() As Double = New Double() {DataHelpers.ConnectionHolder2.reader(StringTable.StringAt7291()),
                                                DataHelpers.ConnectionHolder2.reader(StringTable.StringAt7292()),
                                                DataHelpers.ConnectionHolder2.reader(StringTable.StringAt7293()),
                                                DataHelpers.ConnectionHolder2.reader(StringTable.StringAt7294()),
                                                DataHelpers.ConnectionHolder2.reader(StringTable.StringAt7295()),
                                                DataHelpers.ConnectionHolder2.reader(StringTable.StringAt7296()),
                                                DataHelpers.ConnectionHolder2.reader(StringTable.StringAt7297()),
                                                DataHelpers.ConnectionHolder2.reader(StringTable.StringAt7298()),
                                                DataHelpers.ConnectionHolder2.reader(StringTable.StringAt7299()),
                                                DataHelpers.ConnectionHolder2.reader(StringTable.StringAt7300())}
                                            If (DataHelpers.ConnectionHolder2.reader(StringTable.GetString4947()) = BalanceTools.Choice89 _
                                                Or DataHelpers.ConnectionHolder2.reader(StringTable.GetString4947()) = BalanceTools.Choice88) _
                                                And DataHelpers.ConnectionHolder2.reader(StringTable.KindField()) = BalanceTools.Choice10 Then
                                                ImportModule.SaveAdjustedValues(DataHelpers.ConnectionHolder2.reader(StringTable.GetStringSlot2440()), eat, BalanceTools.Choice12, IIf(DataHelpers.ConnectionHolder2.reader(StringTable.ResourceString14254()) = BalanceTools.Choice88, StringTable.StringAt7301(), StringTable.StringAt7302()))
                                            ElseIf (DataHelpers.ConnectionHolder2.reader(StringTable.GetString4947()) = BalanceTools.Choice89 _
                                                Or DataHelpers.ConnectionHolder2.reader(StringTable.GetString4947()) = BalanceTools.Choice88) _
                                                And DataHelpers.ConnectionHolder2.reader(StringTable.KindField()) = BalanceTools.Choice09 Then
                                                ImportModule.SaveAdjustedValues(DataHelpers.ConnectionHolder2.reader(StringTable.GetStringSlot2440()), eat, BalanceTools.Choice11, IIf(DataHelpers.ConnectionHolder2.reader(StringTable.ResourceString14254()) = BalanceTools.Choice88, StringTable.StringAt7301(), StringTable.StringAt7302()))
                                            Else
                                                ImportModule.SaveAdjustedValues(DataHelpers.ConnectionHolder2.reader(StringTable.GetStringSlot2440()), eat, BalanceTools.Choice11, IIf(DataHelpers.ConnectionHolder2.reader(StringTable.ResourceString14254()) = BalanceTools.Choice87, StringTable.ResourceString14382(),
                                                    IIf(DataHelpers.ConnectionHolder2.reader(StringTable.ResourceString14254()) = BalanceTools.Choice80, StringTable.CachedText1210(),
                                                    IIf(DataHelpers.ConnectionHolder2.reader(StringTable.ResourceString14254()) = BalanceTools.Choice81, StringTable.CachedText1437(),
                                                    IIf(DataHelpers.ConnectionHolder2.reader(StringTable.ResourceString14254()) = BalanceTools.Choice82, StringTable.ResourceString14383(),
                                                    IIf(DataHelpers.ConnectionHolder2.reader(StringTable.ResourceString14254()) = BalanceTools.Choice83, StringTable.ResourceString14384(),
                                                    IIf(DataHelpers.ConnectionHolder2.reader(StringTable.ResourceString14254()) = BalanceTools.Choice85, StringTable.ResourceString14385(), StringTable.ResourceString14386())))))))
                                            End If
                                        End If
                                    Catch
                                    End Try
                                    ImportModule.RecalculateStatistics(rsr(StringTable.KeyField()))
                                End If
                                Try
                                    If ImportModule.RecordValues(ImportModule.LinkOption) = StringTable.GetString1018() Then
                                        Dim cx As Double = 0
                                        Dim cy As OleDbCommand = New OleDbCommand()
                                        Dim cz As OleDbDataReader
                                        If DataHelpers.ConnectionHolder2.reader(StringTable.ResourceString14254()) = BalanceTools.Choice81 Then
                                            If DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14387() & DataHelpers.ConnectionHolder2.reader(StringTable.KeyField()) & StringTable.ResourceString14388(), True) > 0 Then
                                                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14389() & DataHelpers.ConnectionHolder2.reader(StringTable.KeyField()) & StringTable.ResourceString14388(), True, True, StringTable.BlankText())
                                            End If
                                            cy = New OleDbCommand(StringTable.GetString8956() & DataHelpers.ConnectionHolder2.reader(StringTable.KeyField()) & StringTable.ResourceString14390(), DataHelpers.ConnectionHolder2.connectionString)
                                            cz = cy.ExecuteReader
                                            Do While cz.Read
                                                Try
                                                    If DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14391() & cz(StringTable.Text6964()), True) = 0 Then
                                                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14392() & cz(StringTable.KeyField()), True, True, StringTable.BlankText())
                                                    Else
                                                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14393() & DataHelpers.ConnectionHolder2.reader(StringTable.StringAt7103()).ToString.Trim.Replace("'", "''") & StringTable.CachedString5520() & DataHelpers.ConnectionHolder2.reader(StringTable.CachedString723()).ToString.Trim.Replace("'", "''") & StringTable.ResourceString14394() & DataHelpers.ConnectionHolder2.reader(StringTable.CachedString784()) & StringTable.GetString8967() & DataHelpers.ConnectionHolder2.reader(StringTable.NameField()).ToString.Trim.Replace("'", "''") & StringTable.GetString8968() & DataHelpers.ConnectionHolder2.reader(StringTable.RefField()) & StringTable.GetString8969() & DataHelpers.ConnectionHolder2.reader(StringTable.CachedText6064()).ToString.Trim.Replace("'", "''") & StringTable.CachedText1460() & cz(StringTable.GetStringSlot2343()), False, True, StringTable.BlankText())
                                                    End If
                                                Catch
                                                    MsgBox(Err.Description)
                                                End Try
                                            Loop
                                            DataHelpers.ExecuteNonQuery(cy, cz, Nothing)
                                        Else
                                            cy = New OleDbCommand(StringTable.GetString8958() & DataHelpers.ConnectionHolder2.reader(StringTable.KeyField()) & StringTable.ResourceString14395(), DataHelpers.ConnectionHolder2.connectionString)
                                            cz = cy.ExecuteReader
                                            Do While cz.Read
                                                Try
                                                    cx = Val(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14396() & cz(StringTable.GetStringSlot2343()), False))
                                                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14397() & cz(StringTable.GetStringSlot2343()), True, True, StringTable.BlankText())
                                                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14398() & cx & StringTable.ResourceString14399() & (cz(StringTable.Text6945()) - cx) & StringTable.GetString1046() & cz(StringTable.GetStringSlot2343()), False, True, StringTable.BlankText())
                                                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14393() & DataHelpers.ConnectionHolder2.reader(StringTable.StringAt7103()).ToString.Trim & StringTable.GetString8965() & DataHelpers.ConnectionHolder2.reader(StringTable.CachedString723()).ToString.Trim & StringTable.GetString8966() & DataHelpers.ConnectionHolder2.reader(StringTable.CachedString784()) & StringTable.GetString8967() & DataHelpers.ConnectionHolder2.reader(StringTable.NameField()).ToString.Trim & StringTable.GetString8968() & DataHelpers.ConnectionHolder2.reader(StringTable.RefField()) & StringTable.GetString8969() & DataHelpers.ConnectionHolder2.reader(StringTable.CachedText6064()).ToString.Trim & StringTable.CachedText1460() & cz(StringTable.GetStringSlot2343()), False, True, StringTable.BlankText())
                                                Catch
                                                    MsgBox(Err.Description)
                                                End Try
                                            Loop
                                            DataHelpers.ExecuteNonQuery(cy, cz, Nothing)
                                        End If
                                    End If
                                Catch
                                    MsgBox(Err.Description)
                                End Try
                            End If
                        End If
                        DataHelpers.ExecuteNonQuery(rsc1, rsr, Nothing)
                    End If
                Loop
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.command, DataHelpers.ConnectionHolder2.reader, Nothing)

            Catch
                MsgBox(Err.Description, MsgBoxStyle.Critical)
                If DataHelpers.ConnectionHolder2.reader IsNot Nothing AndAlso Not DataHelpers.ConnectionHolder2.reader.IsClosed Then DataHelpers.ConnectionHolder2.reader.Close()
                If DataHelpers.ConnectionHolder2.command IsNot Nothing Then DataHelpers.ConnectionHolder2.command.Dispose()
            End Try
            Return True
        End Function

    End Class
End Namespace
