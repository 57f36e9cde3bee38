Imports System.Data.OleDb
Imports App.Forms
Imports DataEntry
Imports Localization

Namespace Reports
Partial Public Class DataEntryForm4
    Inherits Form

    Private Sub HandleGridKeyDown(sender As Object, e As KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                e.Handled = True
                Dim Totalbrosub As Double = 0
                Dim ValueTotalbro As Double = 0
                Dim Cmd As New OleDbCommand(StringTable.GetString8842() & GetGrid1().CurrentRow.Cells(GetColumn6().Name).Value, DataHelpers.ConnectionHolder.Connection)

                Dim myReader As OleDbDataReader = Cmd.ExecuteReader()
                Try
                myReader.Read()
                If myReader.HasRows Then
                    GetGrid2().CurrentRow.Cells(GetCodeColumn().Name).Value = myReader(StringTable.CodeFieldName()).ToString.Trim
                    GetGrid2().CurrentRow.Cells(GetColumn24().Name).Value = myReader(StringTable.ExpiryFieldName())
                    Try
                        If myReader(StringTable.GetString8843()) > 0 Then
                            GetGrid2().CurrentRow.Cells(GetCreatedColumn().Name).Value = Math.Round(Val(GetGrid2().CurrentRow.Cells(GetCreatedColumn().Name).Value), myReader(StringTable.GetString8843())).ToString
                        End If
                    Catch
                    End Try
                    GetGrid2().CurrentRow.Cells(GetColumn17().Name).Value = myReader(StringTable.StringAt7211()).ToString.Trim
                    Try
                        GetGrid2().CurrentRow.Cells(GetColumn16().Name).Value = DataHelpers.LookupValue(CInt(myReader(StringTable.LookupFieldName())), GetDateControl().SetDateInSaveFormat())
                        GetGrid2().CurrentRow.Cells(GetColumn19().Name).Value = 0
                        GetGrid2().CurrentRow.Cells(GetColumn18().Name).Value = 0
                        GetGrid2().CurrentRow.Cells(GetColumn20().Name).Value = 0
                        If GetTypeComboBox().SelectedIndex = 2 Then
                            GetGrid2().CurrentRow.Cells(GetColumn20().Name).Value = GetGrid2().CurrentRow.Cells(GetColumn16().Name).Value
                        Else
                            GetGrid2().CurrentRow.Cells(GetColumn19().Name).Value = Math.Round(GetGrid2().CurrentRow.Cells(GetColumn16().Name).Value / 2, 3)
                            GetGrid2().CurrentRow.Cells(GetColumn18().Name).Value = Math.Round(GetGrid2().CurrentRow.Cells(GetColumn16().Name).Value / 2, 3)
                        End If
                    Catch
                    End Try
                    '----COST ----
                    Try
                        If ImportModule.RecordValues(CInt(ImportModule.CostModeIndex)) = 1 Then
                            Totalbrosub = Val(DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8844() & GetGrid1().CurrentRow.Cells(GetColumn6().Name).Value, True))
                        ElseIf ImportModule.RecordValues(CInt(ImportModule.CostModeIndex)) = 2 Then
                            Totalbrosub = Val(DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.Text19454() & GetGrid1().CurrentRow.Cells(GetColumn6().Name).Value & StringTable.GetString8846(), True))
                            If Totalbrosub = 0 Then
                                Totalbrosub = Val(DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8844() & GetGrid1().CurrentRow.Cells(GetColumn6().Name).Value, True))
                            End If
                        ElseIf ImportModule.RecordValues(CInt(ImportModule.CostModeIndex)) = 3 And GetSecondTextBox().Text.Trim <> StringTable.DefaultText() Then
                            Totalbrosub = Val(DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.Text19454() & GetGrid1().CurrentRow.Cells(GetColumn6().Name).Value & StringTable.Text19455() & OwnerId & StringTable.GetString8846(), True))
                            If Totalbrosub = 0 Then
                                Totalbrosub = Val(DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8844() & GetGrid1().CurrentRow.Cells(GetColumn6().Name).Value, True))
                            End If
                        End If
                        GetGrid2().CurrentRow.Cells(GetColumn02().Name).Value = Math.Round(Totalbrosub, myReader(StringTable.GetString8848()))

                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try

                    Try
                        If myReader(StringTable.LazyString2301()) > 0 Then
                            ValueTotalbro = myReader(StringTable.LazyString2301()).ToString()
                        End If
                        GetGrid2().CurrentRow.Cells(GetColumn04().Name).Value = Math.Round(ValueTotalbro, 2)
                    Catch

                    End Try
                    '----------------------------
                    RecalculateRow()
                End If
                Finally
                DataHelpers.CloseResources(Cmd, myReader, Nothing)
                End Try

                GetGrid2().CurrentRow.Cells(GetTypeColumn().Name).Selected = True
                My.Computer.Keyboard.SendKeys(StringTable.NavigationKeys())
                GetPanel1().Visible = False
                GetGrid2().Focus()

            End If
        Catch
        End Try

    End Sub
    Public Function ApplyRounding(Data As Double, Optional Control As Integer = 0) As Double
        Dim Value_ As Double = Data - Math.Floor(Data)

        Select Case Control
            Case 0 'round
                If Value_ >= 0.5 Then
                    Value_ = 1 - Value_
                Else
                    Value_ = -Value_
                End If
            Case 1 'ceiling
                If Value_ > 0 Then
                    Value_ = 1 - Value_
                End If
            Case 2 'floor
                Value_ = -Value_
            Case Else
                Value_ = 0
        End Select
        Return Math.Round(Value_, 2)
    End Function
    Private Sub RecalculateRows(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If GetMyTextBox8().Value() = 0 Then
                GetCodeTextBox().Text = StringTable.DefaultText()
                Recalculate()
            ElseIf GetMyTextBox8().Value() <= GetMyTextBox9().Value() - PeriodBalance + GetCodeTextBox().Value() Then
                MsgBox(StringTable.Text19456(), MsgBoxStyle.Information)
                GetCodeTextBox().Focus()
            Else
                GetCodeTextBox().Enabled = GetMyTextBox7().Value() = 0

                If GetTypeComboBox().SelectedIndex = 2 Then
                    GetQuantityTextBox().Enabled = GetMyTextBox7().Value() = 0 And GetCodeTextBox().Value() <> 0
                    GetPriceTextBox().Enabled = False
                    GetUnitTextBox().Enabled = False
                Else
                    GetQuantityTextBox().Enabled = False
                    GetPriceTextBox().Enabled = GetMyTextBox7().Value() = 0 And GetCodeTextBox().Value() <> 0
                    GetUnitTextBox().Enabled = GetMyTextBox7().Value() = 0 And GetCodeTextBox().Value() <> 0
                End If

                If (PeriodTotal = GetMyTextBox7().Value() And PeriodBalance = GetCodeTextBox().Value()) = False And RowCount > 0 Then
                    Dim disc As Double
                    Dim nscvt As Double
                    Dim nsvl As Double = 0
                    Dim netValue As Double = 0
                    Dim nsvt As Double = 0
                    Dim discvt1 As Double
                    Dim discvt2 As Double
                    Dim discvt As Double
                    Dim Cm2 As Double
                    Dim Cm1 As Double
                    Dim Cm3 As Double
                    Dim valadjust As Double()
                    ReDim valadjust(3)
                    Dim sumdisc As Double = 0
                    Dim i As Integer = 0
                    For i = 0 To GetGrid2().RowCount - 1
                        Try
                            nsvt = 0
                            discvt1 = 0
                            discvt2 = 0
                            discvt = 0
                            Cm2 = 0
                            Cm1 = 0
                            Cm3 = 0
                            disc = 0
                            If Val(GetGrid2().Item(StringTable.CachedText6103(), i).Value) > 0 Then
                                If GetMyTextBox7().Value() > 0 Or PeriodTotal > 0 Then '--- % 
                                    disc = Math.Round(GetGrid2().Item(StringTable.CachedText6103(), i).Value * GetMyTextBox7().Value() / 100, 2)
                                ElseIf GetAmountTextBox().Value() <> 0 Then '--- บาท 
                                    disc = Math.Round(GetGrid2().Item(StringTable.CachedText6103(), i).Value * GetCodeTextBox().Value() / GetAmountTextBox().Value(), 2)
                                End If
                                If GetCodeTextBox().Value() > 0 Then '--- ยอดเป็นบาท
                                    sumdisc += disc
                                    If sumdisc > GetCodeTextBox().Value() Then
                                        disc = Math.Round(disc - (sumdisc - GetCodeTextBox().Value()), 2)
                                        sumdisc = GetCodeTextBox().Value()
                                    End If
                                End If
                                nscvt = Math.Round(GetGrid2().Item(StringTable.CachedText6103(), i).Value - disc, 2)
                                nsvt = Math.Round((nscvt * GetGrid2().Item(StringTable.LocalizedText7680(), i).Value) / 100, 2)
                                If GetMyTextBox7().Value() = 0 And GetCodeTextBox().Value() <> 0 Then
                                Else
                                    If GetTypeComboBox().SelectedIndex = 2 Then
                                        Cm3 = Math.Round(GetGrid2().Item(StringTable.Text19317(), i).Value * GetGrid2().Item(StringTable.CachedText6094(), i).Value / 100, 2)
                                    Else
                                        Cm1 = Math.Round(GetGrid2().Item(StringTable.Text19317(), i).Value * GetGrid2().Item(StringTable.CachedText6088(), i).Value / 100, 2)
                                        Cm2 = Math.Round(GetGrid2().Item(StringTable.Text19317(), i).Value * GetGrid2().Item(StringTable.CachedText6091(), i).Value / 100, 2)
                                    End If
                                End If

                                If GetTypeComboBox().SelectedIndex = 2 Then
                                    discvt = nsvt
                                Else
                                    discvt2 = Math.Round(nsvt / 2, 2)
                                    discvt1 = Math.Round(nsvt / 2, 2)
                                End If
                                nsvl = nscvt
                                netValue = nscvt + nsvt - (Cm3 + Cm1 + Cm2) ' ใส่ในกรอบ
                                Dim cmwnBro As Integer = 0
                                If Val(GetGrid2().Item(StringTable.CachedText6110(), i).Value) > 0 Then
                                    cmwnBro = DataHelpers.GetScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.Text19457() & GetGrid2().Item(StringTable.CachedText6110(), i).Value, True)

                                End If
                                cmwnBro = IIf(cmwnBro - 1 <= 0, 3, cmwnBro)
                                If GetTypeComboBox().SelectedIndex = 2 Then
                                    valadjust(0) = ApplyRounding(discvt, cmwnBro)
                                    discvt = discvt + valadjust(0)
                                Else
                                    valadjust(1) = ApplyRounding(discvt1, cmwnBro)
                                    discvt1 = discvt1 + valadjust(1)
                                    valadjust(2) = ApplyRounding(discvt2, cmwnBro)
                                    discvt2 = discvt2 + valadjust(2)
                                End If
                                GetGrid2().Rows(i).Cells(StringTable.Text19317()).Value = disc
                                GetGrid2().Rows(i).Cells(StringTable.Text19318()).Value = nscvt
                                GetGrid2().Rows(i).Cells(StringTable.CachedText6078()).Value = nsvl + disc
                                GetGrid2().Rows(i).Cells(StringTable.CachedText6083()).Value = netValue
                            End If

                            GetGrid2().Rows(i).Cells(StringTable.CachedText6079()).Value = discvt1
                            GetGrid2().Rows(i).Cells(StringTable.CachedText6080()).Value = discvt2
                            GetGrid2().Rows(i).Cells(StringTable.CachedText6081()).Value = discvt
                            GetGrid2().Rows(i).Cells(StringTable.Text19428()).Value = Cm2
                            GetGrid2().Rows(i).Cells(StringTable.Text19429()).Value = Cm1
                            GetGrid2().Rows(i).Cells(StringTable.Text19430()).Value = Cm3
                        Catch ex As Exception
                            MsgBox(Err.Description)
                        End Try
                    Next i

                    PeriodTotal = GetMyTextBox7().Value()
                    PeriodBalance = GetCodeTextBox().Value()
                End If
            End If
            Recalculate()
        Catch
        End Try
    End Sub
End Class
End Namespace
