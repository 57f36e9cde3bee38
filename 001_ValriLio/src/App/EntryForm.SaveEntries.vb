Imports App.Forms
Imports Localization

Namespace App
Partial Public Class EntryForm
    Inherits System.Windows.Forms.Form

    Private Sub OnModeToggled(ByVal sender As System.Object, ByVal e As System.EventArgs)

        PanelMain.Visible = False
        GetPanelOne().Visible = True
        GetPanelOne().BringToFront()

        If RadioFirst.Checked = True Then
            TargetValueBox.Enabled = True
        Else
            TargetValueBox.Enabled = False

            If RadioSecond.Checked = True Then

                If (TargetValueBox.Value = InputTextFive.Value) = False Then
                    If MsgBox(StringTable.GetString1802() & TargetValueBox.Text & StringTable.GetString1803() & InputTextFive.Text, MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then

                        TargetValueBox.Text = CStr(InputTextFive.Value)
                    End If
                End If

            Else
                TargetValueBox.Text = CStr(IIf(RadioSecond.Checked = True, InputTextFive.Value, FallbackValueBox.Value))

            End If
        End If

        RemarkBox.Focus()

    End Sub

    Private Sub RecalculateTotal(ByVal sender As System.Object, ByVal e As System.EventArgs)

        InputTextFive.Text = CStr(InputTextSeven.Value - InputTextSix.Value - InputTextNine.Value - InputTextTen.Value - InputTextEight.Value + InputTextThree.Value + InputTextFour.Value)
        If RadioSecond.Checked = True Then
            If HasPrinted = False Then

                If InputTextSix.Value > 0 And (HelpBoxThree.Text.Trim = StringTable.EmptyValue()) Then
                    HelpBoxThree.SetHelpValue(CInt(DataHelpers.TargetObject(DataHelpers.FirstDefaultIndex)))
                End If
                If InputTextNine.Value > 0 And (HelpBoxSix.Text.Trim = StringTable.EmptyValue()) Then
                    HelpBoxSix.SetHelpValue(CInt(DataHelpers.TargetObject(DataHelpers.SecondDefaultIndex)))
                End If

                If InputTextTen.Value > 0 And (HelpBoxFive.Text.Trim = StringTable.EmptyValue()) Then
                    HelpBoxFive.SetHelpValue(CInt(DataHelpers.TargetObject(DataHelpers.ThirdDefaultIndex)))
                End If

            End If

        End If

    End Sub

    Private Sub SaveEntries()

        Try
            If Mode = BalanceTools.Choice02 Then

                If RadioSecond.Checked = True Or IsPendingEdit = True Then
                    Dim total As Double = 0
                    Dim entryId As Integer = 0
                    Dim secondEntryId As Integer = 0
                    Dim sourceCode As Integer = 0
                    Dim sourceNumber As Integer = 0
                    Dim sourceText As String = StringTable.EmptyValue()
                    Dim sourceName As String = StringTable.EmptyValue()
                    Dim targetCode As Integer = 0
                    Dim targetNumber As Integer = 0
                    Dim targetText As String = StringTable.EmptyValue()
                    Dim targetName As String = StringTable.EmptyValue()
                    Dim headerId As Integer = 0
                    Dim headerValue As String = StringTable.EmptyValue()

                    If InputTextSix.Value <> 0 Or TransferAmountBox.Value <> 0 Then

                        headerValue = CStr(DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.GetString1804() & CStr(CurrentCode), True))
                        headerId = CInt(DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1805() & CStr(_pageIndex), True))
                        If headerId = 0 Then
                            headerId = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1806(), -1)
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1807() & CStr(headerId) & StringTable.GetString194(), True, True, StringTable.GetString1077() & CStr(headerId))
                        End If
                        If headerId > 0 Then DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1808() & CStr(headerId), False, True, StringTable.EmptyValue())

                    End If
                    Dim entryNumber As Integer = CInt(Val(DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1809(), True)))
                    If entryNumber = 0 And Val(DataHelpers.TargetObject(DataHelpers.StartNumberFlagIndex)) > 0 Then
                        entryNumber = CInt(DataHelpers.TargetObject(DataHelpers.StartNumberIndex))
                    Else
                        entryNumber = entryNumber + 1
                    End If

                    If RadioSecond.Checked = True Then
                        If (HelpBoxThree.Text <> StringTable.EmptyValue() And InputTextSix.Value <> 0) Or (HelpBoxSix.Text <> StringTable.EmptyValue() And InputTextNine.Value <> 0) Or (HelpBoxFive.Text <> StringTable.EmptyValue() And InputTextTen.Value <> 0) Or (HelpBoxFour.Text <> StringTable.EmptyValue() And InputTextEight.Value <> 0) Then
                            total = InputTextSix.Value + InputTextNine.Value + InputTextTen.Value + InputTextEight.Value
                            If total > 0 Then
                                sourceText = GetTextBox2().Text
                                sourceName = CurrentText
                                sourceNumber = CurrentNumber
                                sourceCode = CurrentCode
                                entryId = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1810(), -1)
                                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1811() & CStr(entryId) & StringTable.GetString194(), True, True, StringTable.GetString1077() & CStr(entryId))
                                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1812() & CStr(entryId) & StringTable.GetString1813() & CStr(entryId) & StringTable.GetString1814() & EntryDateBox.SetDateInSaveFormat() & StringTable.GetString1815() & CStr(entryNumber) & StringTable.GetString1816() & CStr(sourceCode) & StringTable.GetString1817() & CStr(sourceNumber) & StringTable.GetString1818() & CStr(total) & StringTable.GetString1819() & ToSqlLiteral(sourceText) & StringTable.GetString1820() & ToSqlLiteral(sourceName) & StringTable.GetString1821() & ToSqlLiteral(RemarkBox.Text.Trim()) & StringTable.GetString1822() & CStr(entryId), True, True, StringTable.EmptyValue())
                                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1823() & CStr(_pageIndex) & StringTable.GetString1100() & CStr(entryId), False, True, StringTable.EmptyValue())
                                BalanceTools.WriteAmountLine(sourceCode, CInt(BalanceTools.Choice13), CInt(BalanceTools.Choice11), total)
                                SaveChangeLog(GetTextBox2(), HelpBoxThree, InputTextSix.Value, entryId, CInt(BalanceTools.BackupPrefix), entryNumber)
                                SaveChangeLog(GetTextBox2(), HelpBoxSix, InputTextNine.Value, entryId, CInt(BalanceTools.BackupPrefix), entryNumber)
                                SaveChangeLog(GetTextBox2(), HelpBoxFive, InputTextTen.Value, entryId, CInt(BalanceTools.BackupPrefix), entryNumber)
                                SaveChangeLog(GetTextBox2(), HelpBoxFour, InputTextEight.Value, entryId, CInt(BalanceTools.BackupPrefix), entryNumber)
                            End If
                        End If
                        If (HelpBoxOne.Text <> StringTable.EmptyValue() And InputTextThree.Value <> 0) Or (HelpBoxTwo.Text <> StringTable.EmptyValue() And InputTextFour.Value <> 0) Then
                            total = InputTextThree.Value + InputTextFour.Value
                            If total > 0 Then
                                targetText = GetTextBox2().Text
                                targetName = CurrentText
                                targetNumber = CurrentNumber
                                targetCode = CurrentCode
                                secondEntryId = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1810(), -1)
                                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1811() & CStr(secondEntryId) & StringTable.GetString194(), True, True, StringTable.GetString1077() & CStr(secondEntryId))
                                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1812() & CStr(secondEntryId) & StringTable.GetString1813() & CStr(secondEntryId) & StringTable.GetString1814() & EntryDateBox.SetDateInSaveFormat() & StringTable.GetString1815() & CStr(entryNumber) & StringTable.GetString1824() & CStr(targetCode) & StringTable.GetString1825() & CStr(targetNumber) & StringTable.GetString1092() & CStr(total) & StringTable.GetString1826() & ToSqlLiteral(targetText) & StringTable.GetString1827() & ToSqlLiteral(targetName) & StringTable.GetString1828() & ToSqlLiteral(RemarkBox.Text.Trim()) & StringTable.GetString1829() & CStr(secondEntryId), True, True, StringTable.EmptyValue())
                                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1823() & CStr(_pageIndex) & StringTable.GetString1100() & CStr(secondEntryId), False, True, StringTable.EmptyValue())
                                BalanceTools.WriteAmountLine(targetCode, CInt(BalanceTools.BackupPrefix), CInt(BalanceTools.Choice11), total)
                                SaveChangeLog(GetTextBox2(), HelpBoxOne, InputTextThree.Value, secondEntryId, CInt(BalanceTools.Choice13), entryNumber)
                                SaveChangeLog(GetTextBox2(), HelpBoxTwo, InputTextFour.Value, secondEntryId, CInt(BalanceTools.Choice13), entryNumber)
                            End If
                        End If
                        If headerId > 0 Then DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1830() & ToSqlLiteral(GetTextBox2().Text) & StringTable.GetString1831() & ToSqlLiteral(headerValue) & StringTable.GetString1832() & CStr(CurrentCode) & StringTable.GetString1833() & ToSqlLiteral(ReferenceBox.Text) & StringTable.GetString1834() & CStr(InputTextSeven.Value) & StringTable.GetString1835() & EntryDateBox.SetDateInSaveFormat() & StringTable.GetString1836() & CStr(InputTextSix.Value) & StringTable.GetString1046() & CStr(headerId), False, True, StringTable.EmptyValue())
                    ElseIf RadioThird.Checked = True Then
                        total = TransferAmountBox.Value
                        If HelpBoxSeven.Text <> StringTable.EmptyValue() And total > 0 Then
                            sourceText = GetTextBox2().Text
                            sourceName = CurrentText
                            sourceNumber = CurrentNumber
                            sourceCode = CurrentCode
                            targetText = HelpBoxSeven.Text
                            targetName = HelpBoxSeven.HelpValues(1)
                            targetNumber = CInt(HelpBoxSeven.HelpValues(HelpBoxSeven.DbFieldNames.Length - 2))
                            targetCode = CInt(HelpBoxSeven.HelpValues(HelpBoxSeven.DbFieldNames.Length - 1))
                            entryId = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1810(), -1)
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1811() & CStr(entryId) & StringTable.GetString194(), True, True, StringTable.GetString1077() & CStr(entryId))
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1812() & CStr(entryId) & StringTable.GetString1813() & CStr(entryId) & StringTable.GetString1814() & EntryDateBox.SetDateInSaveFormat() & StringTable.GetString1815() & CStr(entryNumber) & StringTable.GetString1824() & CStr(targetCode) & StringTable.GetString1837() & CStr(sourceCode) & StringTable.GetString1817() & CStr(sourceNumber) & StringTable.GetString1838() & CStr(targetNumber) & StringTable.GetString1092() & CStr(total) & StringTable.GetString1819() & ToSqlLiteral(sourceText) & StringTable.GetString1820() & ToSqlLiteral(sourceName) & StringTable.GetString1839() & ToSqlLiteral(targetText) & StringTable.GetString1827() & ToSqlLiteral(targetName) & StringTable.GetString1828() & ToSqlLiteral(RemarkBox.Text.Trim()) & StringTable.GetString1840() & CStr(entryId), True, True, StringTable.EmptyValue())
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1823() & CStr(_pageIndex) & StringTable.GetString1100() & CStr(entryId), False, True, StringTable.EmptyValue())
                            BalanceTools.WriteAmountLine(sourceCode, CInt(BalanceTools.Choice13), CInt(BalanceTools.Choice11), total)
                            BalanceTools.WriteAmountLine(targetCode, CInt(BalanceTools.BackupPrefix), CInt(BalanceTools.Choice11), total)
                            Dim record As Object = Nothing
                            record = New Object(9) {}
                            record(BalanceTools.AccountColumn) = EntryDateBox.SetDateInSaveFormat()
                            record(BalanceTools.CategoryColumn) = StringTable.EmptyValue()
                            record(BalanceTools.Choice56) = sourceCode
                            record(BalanceTools.AmountColumn) = total
                            record(BalanceTools.Choice55) = entryNumber
                            record(BalanceTools.Choice53) = targetCode
                            record(BalanceTools.Choice57) = RemarkBox.Text.Trim()
                            record(BalanceTools.Choice59) = entryId
                            BalanceTools.WriteRecord(record, False, CInt(BalanceTools.Choice62))
                        End If
                        If headerId > 0 Then DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1830() & ToSqlLiteral(GetTextBox2().Text) & StringTable.GetString1831() & ToSqlLiteral(headerValue) & StringTable.GetString1832() & CStr(CurrentCode) & StringTable.GetString1833() & ToSqlLiteral(ComboSelect.Text) & StringTable.GetString1834() & CStr(SelectedAmountBox.Value) & StringTable.GetString1835() & EntryDateBox.SetDateInSaveFormat() & StringTable.GetString1836() & CStr(TransferAmountBox.Value) & StringTable.GetString1046() & CStr(headerId), False, True, StringTable.EmptyValue())
                    End If

                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, CStr(StringTable.GetString1841() & IIf(RadioSecond.Checked, 1, IIf(RadioThird.Checked, 2, 0)) &
                        StringTable.GetString1842() & Val(HelpBoxSeven.HelpValues(HelpBoxSeven.HelpValues.Length - 1)) &
                        StringTable.GetString1843() & Val(HelpBoxThree.HelpValues(HelpBoxThree.HelpValues.Length - 1)) &
                        StringTable.GetString1844() & Val(HelpBoxSix.HelpValues(HelpBoxSix.HelpValues.Length - 1)) &
                        StringTable.GetString1845() & Val(HelpBoxFive.HelpValues(HelpBoxFive.HelpValues.Length - 1)) &
                        StringTable.GetString1846() & Val(HelpBoxFour.HelpValues(HelpBoxFour.HelpValues.Length - 1)) &
                        StringTable.GetString1847() & InputTextSeven.Value &
                        StringTable.GetString1848() & InputTextSix.Value &
                        StringTable.GetString1849() & InputTextNine.Value &
                        StringTable.GetString1850() & InputTextTen.Value &
                        StringTable.GetString1851() & InputTextEight.Value &
                        StringTable.GetString1852() & InputTextFive.Value &
                        StringTable.GetString1853() & SelectedAmountBox.Value &
                        StringTable.GetString1854() & TransferAmountBox.Value &
                        StringTable.GetString1855() & FallbackValueBox.Value &
                        StringTable.GetString1856() & ToSqlLiteral(ComboSelect.Text) &
                        StringTable.GetString1857() & Val(HelpBoxOne.HelpValues(HelpBoxOne.HelpValues.Length - 1)) &
                        StringTable.GetString1858() & Val(HelpBoxTwo.HelpValues(HelpBoxTwo.HelpValues.Length - 1)) &
                        StringTable.GetString1859() & InputTextThree.Value &
                        StringTable.GetString1860() & InputTextFour.Value &
                        StringTable.GetString1861() & entryId &
                        StringTable.GetString1862() & secondEntryId &
                        StringTable.GetString1863() & headerId &
                        StringTable.GetString1100() & _pageIndex), False, True, StringTable.EmptyValue())
                Else
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, CStr(StringTable.GetString1841() & IIf(RadioSecond.Checked, 1, IIf(RadioThird.Checked, 2, 0)) &
                        StringTable.GetString1864() & InputTextSeven.Value &
                        StringTable.GetString1848() & InputTextSix.Value &
                        StringTable.GetString1849() & InputTextNine.Value &
                        StringTable.GetString1850() & InputTextTen.Value &
                        StringTable.GetString1851() & InputTextEight.Value &
                        StringTable.GetString1852() & InputTextFive.Value &
                        StringTable.GetString1853() & SelectedAmountBox.Value &
                        StringTable.GetString1854() & TransferAmountBox.Value &
                        StringTable.GetString1855() & FallbackValueBox.Value &
                        StringTable.GetString1856() & ToSqlLiteral(ComboSelect.Text) &
                        StringTable.GetString1865() & InputTextThree.Value &
                        StringTable.GetString1860() & InputTextFour.Value &
                        StringTable.GetString1866() & _pageIndex), False, True, StringTable.EmptyValue())
                End If
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1867() & ToSqlLiteral(ReferenceBox.Text) & StringTable.GetString1107() & CStr(_pageIndex), False, True, StringTable.EmptyValue())
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1868() & CStr(FirstExtraBox.Value) & StringTable.GetString1100() & CStr(_pageIndex), False, True, StringTable.EmptyValue())
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1869() & CStr(SecondExtraBox.Value) & StringTable.GetString1100() & CStr(_pageIndex), False, True, StringTable.EmptyValue())
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub

End Class
End Namespace
