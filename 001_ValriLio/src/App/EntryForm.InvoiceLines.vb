Imports System.Data.OleDb
Imports App.Forms
Imports Localization
Imports DataEntry

Namespace App
Partial Public Class EntryForm
    Inherits System.Windows.Forms.Form

    Private Sub SaveLineItems(ByVal EndType As Integer, ByVal EndTypeName As String, ByVal EndNumber As Integer, ByVal EndNumberName As String, ByVal EndQty As Double, ByVal EndUnit As String, Optional EndBase As Double = 1, Optional EndPrice As Double = -1, Optional EndDiscount As Double = 0, Optional ConnectionDB As OleDbConnection = Nothing)
        If IsNothing(ConnectionDB) Then ConnectionDB = DataHelpers.ConnectionHolder2.connectionString
        EndPrice = IIf(EndPrice = -1, EndQty, EndPrice)

        Dim checkance As String = DataHelpers.ExecSQLScalar(ConnectionDB, StringTable.CachedText1726(), -1)

        DataHelpers.ExecSQLNonQuery(ConnectionDB, StringTable.CachedText1727() & checkance & StringTable.GetString1076() & BalanceTools.Choice81 & StringTable.GetString1076() & BalanceTools.Choice10 & StringTable.GetString1076() & EndType & StringTable.CachedString194(), True, True, StringTable.GetString1077() & checkance)

        Dim EndInvoiceStatus As String = DataHelpers.ExecSQLScalar(DataHelpers.ConnectionHolder.Connection, StringTable.CachedText1644() & CurrentCode, True)
        Dim Endtotal As Double = EndBase * EndPrice
        Endtotal -= EndDiscount

        Dim GetVat As Double = 0.0
        Dim GetVatAmt As Double = 0.0

        Dim Endvat1 As Double = 0.0
        Dim Endvatamt1 As Double = 0.0
        Dim Endvat2 As Double = 0.0
        Dim Endvatamt2 As Double = 0.0
        Dim Endvat3 As Double = 0.0
        Dim Endvatamt3 As Double = 0.0
        If DataHelpers.SettingsStore(DataHelpers.SettingKey) = StringTable.CachedString179() Or DataHelpers.SettingsStore(DataHelpers.SettingKey) = StringTable.GetString1018() Then
            Endvat1 = 0.0
            Endvatamt1 = 0.0
            Endvat2 = 0.0
            Endvatamt2 = 0.0
            Endvat3 = 0.0
            Endvatamt3 = 0.0
        Else
            GetVat = 18.0
            GetVatAmt = Math.Round(Endtotal * GetVat / 100, 2, MidpointRounding.ToEven)

            If EndInvoiceStatus.Trim.ToUpper = StringTable.CachedText1645() Then
                Endvat1 = 9.0
                Endvatamt1 = Math.Round(Endtotal * Endvat1 / 100, 2, MidpointRounding.ToEven)
                Endvat2 = 9.0
                Endvatamt2 = Math.Round(Endtotal * Endvat2 / 100, 2, MidpointRounding.ToEven)
                Endvat3 = 0.0
                Endvatamt3 = 0.0
            Else
                Endvat1 = 0.0
                Endvatamt1 = 0.0
                Endvat2 = 0.0
                Endvatamt2 = 0.0
                Endvat3 = 18.0
                Endvatamt3 = Math.Round(Endtotal * Endvat3 / 100, 2, MidpointRounding.ToEven)
            End If
        End If

        DataHelpers.ExecSQLNonQuery(ConnectionDB, StringTable.CachedText1728() & Payh.SetDateInSaveFormat() & StringTable.CachedText1729() & ToSqlLiteral(EndTypeName) & StringTable.GetString1087() & CurrentCode & StringTable.CachedText1730() & EndNumber & StringTable.CachedText1731() & ToSqlLiteral(EndNumberName) & StringTable.CachedText1732() & DataHelpers.ExecSQLScalar(DataHelpers.ConnectionHolder.Connection, StringTable.CachedText1733() & EndNumber, True) & StringTable.GetString1094() & StringTable.CachedText1734() & _
                        StringTable.CachedText1735() & ToSqlLiteral(GetTextBox2.Text) & StringTable.CachedText1736() & EndBase & StringTable.CachedText1737() & EndPrice & StringTable.CachedText1738() & Endtotal & StringTable.GetString1076() & StringTable.CachedText1739() & 0 & StringTable.CachedText1702() & 0 & StringTable.CachedText1740() & Endtotal & StringTable.CachedText1741() & StringTable.CachedText1742() & Endvat1 & StringTable.CachedText1743() & Endvat2 & StringTable.CachedText1744() & Endvat3 & StringTable.CachedText1745() & StringTable.CachedText1746() & Endvatamt1 & StringTable.CachedText1747() & Endvatamt2 & StringTable.CachedText1748() & Endvatamt3 & StringTable.CachedText1749() & StringTable.CachedText1750() & EndPrice & StringTable.CachedText1751() & Endtotal & StringTable.CachedText1752() & (Endtotal + GetVatAmt) & StringTable.CachedString0() & StringTable.GetString1100() & checkance, True, True, StringTable.CachedString0())
        DataHelpers.ExecSQLNonQuery(ConnectionDB, StringTable.CachedText1753() & ToSqlLiteral(EndUnit) & StringTable.CachedText1460() & checkance, False, True, StringTable.CachedString0())
        DataHelpers.ExecSQLNonQuery(ConnectionDB, StringTable.CachedText1754() & checkance, False, True, StringTable.CachedString0())
        DataHelpers.ExecSQLNonQuery(ConnectionDB, StringTable.CachedText1755() & checkance, False, True, StringTable.CachedString0())
        DataHelpers.ExecSQLNonQuery(ConnectionDB, StringTable.CachedText1756() & EndDiscount & StringTable.GetString1100() & checkance, True, True, StringTable.CachedString0())
        If DataHelpers.RunCounter > 2018 Then
            Call ImportModule.ApplyAdjustment(EndNumber, EndBase, CInt(BalanceTools.Choice11), CInt(BalanceTools.Choice81), Nothing)
        End If
    End Sub

    Private Sub OnPremiumCheckChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim fpsa As Double = 0.0
        Dim fpsa_type As String = StringTable.CachedString0()
        If GetFlag9.Checked = True Then

            Dim flagmsg As MsgBoxResult = MsgBox(StringTable.CachedText1757(), MsgBoxStyle.YesNoCancel)
            If flagmsg = MsgBoxResult.Yes Then
                fpsa = 8900.0
                fpsa_type = StringTable.CachedText1758()
            ElseIf flagmsg = MsgBoxResult.No Then
                fpsa = 4900.0
                fpsa_type = StringTable.CachedText1759()
            ElseIf flagmsg = MsgBoxResult.Cancel Then
                fpsa = 4900.0
                fpsa_type = StringTable.CachedText1760()
            End If
        End If
        GetTextBox12.Text = fpsa
        GetTextBox28.Text = fpsa_type

        Call RefreshTotals()
    End Sub

    Private Sub OnStandardCheckChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim fpsa As Double = 0.0
        If GetOption7.Checked = True Then fpsa = 3900.0
        GetTextBox12.Text = fpsa
        Call RefreshTotals()
    End Sub

    Private Sub OnSpecialCheckChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim fpsa As Double = 0.0
        Dim fpsa_type As String = StringTable.CachedString0()
        If GetFlag7.Checked = True Then

            Dim flagmsg As MsgBoxResult = MsgBox(StringTable.CachedText1761(), MsgBoxStyle.YesNoCancel)
            If flagmsg = MsgBoxResult.Yes Then
                fpsa = 9900.0
                fpsa_type = StringTable.CachedText1758()
            ElseIf flagmsg = MsgBoxResult.No Then
                fpsa = 6900.0
                fpsa_type = StringTable.CachedText1759()

            End If
        End If

        GetTextBox09.Text = fpsa
        GetTextBox27.Text = fpsa_type
        Call RefreshTotals()
    End Sub

    Private Sub OnRecalculateClicked(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call RefreshTotals()

    End Sub

    Public Function RoundFraction(ByVal NumericD As Double, Optional ByVal RoundOption As Integer = 0) As Double
        Dim TapDigit As Double

        TapDigit = NumericD - Math.Floor(NumericD)

        Select Case RoundOption
            Case 1 '   tu dong
                If TapDigit >= 0.5 Then
                    TapDigit = 1.0 - TapDigit
                Else
                    TapDigit = -TapDigit
                End If

            Case 2 ' Lam tron len
                TapDigit = 1.0 - TapDigit

            Case 3 ' Lam tron xuong
                TapDigit = -TapDigit

            Case 4 ' giu nguyen
                TapDigit = 0.0

        End Select

        Return Math.Round(TapDigit, 2)

    End Function

    Private Sub LoadInvoice()
        Try
            GetStylishButton4.Visible = False

            If GetTextBox2.Text.Trim <> StringTable.CachedString0() Then
                If CurrentCode > 0 And (CurrentNumber = BalanceTools.Choice29 Or CurrentNumber = BalanceTools.Choice38) Then
                    GetStylishButton4.Visible = True
                    Dim Cmd As OleDbCommand = Nothing
                    Dim Reader As OleDbDataReader = Nothing
                    Cmd = New OleDbCommand(StringTable.CachedText1762() & CurrentCode, DataHelpers.ConnectionHolder.Connection)
                    Reader = Cmd.ExecuteReader
                    Reader.Read()
                    If Reader.HasRows Then
                        ReferenceTextbox.Text = Reader(StringTable.CachedText1571()).ToString
                        TypeComboBox.Text = Reader(StringTable.CachedText1572()).ToString
                        NotesTextbox.Text = Reader(StringTable.CachedText1573()).ToString
                        CategoryComboBox.Text = Reader(StringTable.CachedText1574()).ToString
                        StatusComboBox.Text = Reader(StringTable.CachedText1575()).ToString
                        AmountTextbox.Text = Reader(StringTable.CachedText1576()).ToString
                        DiscountTextbox.Text = Reader(StringTable.CachedText1763()).ToString
                        UnitPriceTextbox.Text = Reader(StringTable.CachedText1478()).ToString
                        ItemTextbox.Text = Reader(StringTable.CachedText1764()).ToString
                        PhoneTextbox.Text = Reader(StringTable.CachedText1765()).ToString
                        CustomerTextbox.Text = Reader(StringTable.CachedText1766()).ToString
                        AddressTextbox.Text = Reader(StringTable.CachedText1767()).ToString
                        TextBox18.Text = Reader(StringTable.CachedText1578()).ToString
                        Try
                            TextBox20.Text = Reader(StringTable.CachedText1768()).ToString.Trim
                            TextBox17.Text = Reader(StringTable.CachedText1769()).ToString.Trim
                        Catch

                        End Try
                        Try
                            Try
                                GetTxtGSTIN.Text = Reader(StringTable.GetString972()).ToString.Trim
                                GetDtGST.SetDateInShowFormat(Reader(StringTable.CachedText1770()).ToString, False)
                            Catch

                            End Try
                        Catch

                        End Try

                    End If
                    DataHelpers.Closecmd(Cmd, Reader, Nothing)
                End If
            End If

        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)

        End Try

    End Sub

    Private Sub SaveInvoice(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DataHelpers.ExecSQLNonQuery(DataHelpers.ConnectionHolder.Connection, StringTable.CachedText1771() & ToSqlLiteral(ReferenceTextbox.Text) & StringTable.CachedText1772() & ToSqlLiteral(TypeComboBox.Text.Trim) & StringTable.CachedText1773() & ToSqlLiteral(NotesTextbox.Text.Trim) & StringTable.CachedText1774() & ToSqlLiteral(CategoryComboBox.Text.Trim) & StringTable.CachedText1775() & ToSqlLiteral(StatusComboBox.Text.Trim) & StringTable.CachedText1776() & ToSqlLiteral(AmountTextbox.Text.Trim) & StringTable.CachedText1777() & ToSqlLiteral(DiscountTextbox.Text) & StringTable.CachedText1778() & ToSqlLiteral(UnitPriceTextbox.Text.Trim) & StringTable.CachedText1779() & ToSqlLiteral(ItemTextbox.Text.Trim) & StringTable.CachedText1780() & ToSqlLiteral(PhoneTextbox.Text.Trim) & StringTable.GetString1135() & CurrentCode, True, True, StringTable.CachedString0())
        DataHelpers.ExecSQLNonQuery(DataHelpers.ConnectionHolder.Connection, StringTable.CachedText1781() & TextBox18.Text & StringTable.GetString1135() & CurrentCode, False, True, StringTable.CachedString0())
        DataHelpers.ExecSQLNonQuery(DataHelpers.ConnectionHolder.Connection, StringTable.CachedText1782() & ToSqlLiteral(CustomerTextbox.Text) & StringTable.CachedText1783() & ToSqlLiteral(AddressTextbox.Text) & StringTable.CachedText1460() & CurrentCode, True, True, StringTable.CachedString0())
        DataHelpers.ExecSQLNonQuery(DataHelpers.ConnectionHolder.Connection, StringTable.CachedText1784() & ToSqlLiteral(TextBox20.Text) & StringTable.CachedText1785() & ToSqlLiteral(TextBox17.Text) & StringTable.CachedText1460() & CurrentCode, False, True, StringTable.CachedString0())
        DataHelpers.ExecSQLNonQuery(DataHelpers.ConnectionHolder.Connection, StringTable.CachedText1786() & ToSqlLiteral(GetTxtGSTIN.Text.Trim) & StringTable.CachedText1460() & CurrentCode, False, True, StringTable.CachedString0())
        DataHelpers.ExecSQLNonQuery(DataHelpers.ConnectionHolder.Connection, StringTable.CachedText1787() & GetDtGST.SetDateInSaveFormat() & StringTable.CachedText1460() & CurrentCode, False, True, StringTable.CachedString0())
        DataHelpers.ExecSQLNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1788() & ToSqlLiteral(GetTxtGSTIN.Text) & StringTable.CachedText1460() & CurrentCode, False, True, StringTable.CachedString0())
        DataHelpers.ExecSQLNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1789() & ToSqlLiteral(CustomerTextbox.Text) & StringTable.CachedText1790() & ToSqlLiteral(TextBox20.Text) & StringTable.CachedText1791() & ToSqlLiteral(TextBox17.Text) & StringTable.CachedText1792() & ToSqlLiteral(CategoryComboBox.Text) & StringTable.CachedText1460() & CurrentCode, False, True, StringTable.CachedString0())
        MsgBox(StringTable.CachedText1793() & GetTextBox2.Text & StringTable.CachedText1794(), MsgBoxStyle.Information)
        HidePanel(sender, e)
    End Sub

    Private Sub OnFormShown(ByVal sender As Object, ByVal e As System.EventArgs)

        Call LoadInvoice()

        Try
            If GetTextBox2.Text.Trim <> StringTable.CachedString0() And HasPrinted = False Then
                Dim statusIndex As Integer = DataHelpers.ExecSQLScalar(DataHelpers.ConnectionHolder.Connection, StringTable.CachedText1795() & CurrentCode, True)
                Select Case statusIndex
                    Case 3
                        statusIndex = 1
                    Case 2
                        statusIndex = 2
                    Case 1
                        statusIndex = 3
                    Case 5
                        statusIndex = 4
                    Case Else
                        statusIndex = 0
                End Select
                Me.ComboBox5.SelectedIndex = statusIndex
            End If
        Catch

        End Try
        Try
            If Mode = BalanceTools.Choice01 Then
                If GetTextBox2.Text.Trim <> StringTable.CachedString0() Then
                    If CurrentNumber = BalanceTools.Choice43 Then
                        GetLabel8.Visible = True
                        GetComboBox12.Visible = True
                    Else
                        GetLabel8.Visible = False
                        GetComboBox12.Visible = False
                        GetComboBox12.SelectedIndex = 0
                    End If
                End If
            Else
                GetComboBox12.SelectedIndex = 0
            End If
        Catch

        End Try

    End Sub

    Private Sub OnSelectAllChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim i As Integer
        For i = 0 To DataGridView9.RowCount - 1
            DataGridView9.Item(GetSelectColumn.Name, i).Value = ActiveCheckBox.Checked
        Next

        HintLabel.Text = IIf(ActiveCheckBox.Checked = True, DataGridView9.RowCount, 0)
        DataHelpers.ExecSQLNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1796() & ActiveCheckBox.Checked, True, True, StringTable.CachedString0())
    End Sub

    Private Sub OnOpenLookupClicked(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DataHelpers.OpenedFromEntry = True
        ReportHelpers.ShowReportForm(ReportHelpers.Slot21, Me, True, False, False)
    End Sub

    Private Sub OnCopyTextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GetEntryTextbox.Text = SearchTextbox.Text
    End Sub

    Private Sub OnQuantityChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        LastNameTextbox.Text = GetEntryTextbox.Value
        If GetEntryTextbox.Value <> 0 Then MiddleNameTextbox.Text = TotalTextbox.Value / GetEntryTextbox.Value
        FirstNameTextbox.Text = LastNameTextbox.Value * MiddleNameTextbox.Value
    End Sub

    Private Sub OnPriceChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FirstNameTextbox.Text = LastNameTextbox.Value * MiddleNameTextbox.Value
        Call RefreshTotals()
    End Sub

    Private Sub OnEditRequested(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GetPanelOne.Visible = False
        PanelMain.Visible = True
        PanelMain.BringToFront()
        If RadioSecond.Checked Then
            If InputTextSeven.Value = 0 Then InputTextSeven.Text = TotalTextbox.Text
            InputTextSeven.Focus()
        ElseIf RadioThird.Checked Then
            GrossTextbox.Focus()
        Else
            RadioFirst.Focus()
        End If
    End Sub

    Private Sub OnRowSelected(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PanelThird.Visible = RadioSecond.Checked
        PanelFourth.Visible = RadioThird.Checked
        Try
            If HasPrinted = False Then
                If GetTextBox2.Text.Trim <> StringTable.CachedString0() Then
                    DataHelpers.ConnectionHolder.Command = New OleDbCommand(StringTable.CachedText1797() & CurrentCode, DataHelpers.ConnectionHolder.Connection)
                    DataHelpers.ConnectionHolder.Reader = DataHelpers.ConnectionHolder.Command.ExecuteReader
                    DataHelpers.ConnectionHolder.Reader.Read()
                    If DataHelpers.ConnectionHolder.Reader.HasRows Then
                        If DataHelpers.ConnectionHolder.Reader(StringTable.CachedText1798()) = 1 Then
                            If RadioSecond.Checked And Val(DataHelpers.ConnectionHolder.Reader(StringTable.CachedText1284()).ToString) = 1 Then
                                OptionComboBox.Text = DataHelpers.ConnectionHolder.Reader(StringTable.CachedText1799()).ToString
                                InputTextSix.Text = DataHelpers.ConnectionHolder.Reader(StringTable.CachedText1800()).ToString
                                Try
                                    If InputTextSeven.Value = 0 Then
                                        If InputTextTen.Value <= 0 Then InputTextTen.Text = 200
                                        InputTextSeven.Text = TotalTextbox.Value + InputTextSix.Value + InputTextTen.Value
                                        InputTextSix.Focus()
                                    End If
                                    If OptionComboBox.Text.Trim = StringTable.CachedString0() Then
                                        DefaultCheckBox.Checked = True
                                        ComboSelect.SelectedIndex = 0
                                    End If
                                Catch

                                End Try
                            ElseIf RadioThird.Checked And Val(DataHelpers.ConnectionHolder.Reader(StringTable.CachedText1299()).ToString) = 1 Then
                                ComboSelect.Text = DataHelpers.ConnectionHolder.Reader(StringTable.CachedText1801()).ToString
                                PercentTextbox.Text = DataHelpers.ConnectionHolder.Reader(StringTable.CachedText1303()).ToString
                            End If
                        End If
                    End If
                    DataHelpers.Closecmd(DataHelpers.ConnectionHolder.Command, DataHelpers.ConnectionHolder.Reader, Nothing)
                End If
            Else
                If RadioSecond.Checked Then
                    If GetTextBox2.Text.Trim <> StringTable.CachedString0() Then
                        DataHelpers.ConnectionHolder.Command = New OleDbCommand(StringTable.CachedText1797() & CurrentCode, DataHelpers.ConnectionHolder.Connection)
                        DataHelpers.ConnectionHolder.Reader = DataHelpers.ConnectionHolder.Command.ExecuteReader
                        DataHelpers.ConnectionHolder.Reader.Read()
                        If DataHelpers.ConnectionHolder.Reader.HasRows Then
                            If DataHelpers.ConnectionHolder.Reader(StringTable.CachedText1798()) = 1 Then
                                If Val(DataHelpers.ConnectionHolder.Reader(StringTable.CachedText1284()).ToString) = 1 Then
                                    OptionComboBox.Text = DataHelpers.ConnectionHolder.Reader(StringTable.CachedText1799()).ToString
                                    InputTextSix.Text = DataHelpers.ConnectionHolder.Reader(StringTable.CachedText1800()).ToString
                                End If
                            End If
                        End If
                        DataHelpers.Closecmd(DataHelpers.ConnectionHolder.Command, DataHelpers.ConnectionHolder.Reader, Nothing)
                    End If
                    InputTextSix.Focus()
                End If
                If InputTextSeven.Value = 0 Then
                    If InputTextTen.Value <= 0 Then InputTextTen.Text = 200
                    InputTextSeven.Text = TotalTextbox.Value + InputTextSix.Value + InputTextTen.Value
                    InputTextSix.Focus()
                End If
                If OptionComboBox.Text.Trim = StringTable.CachedString0() Then
                    DefaultCheckBox.Checked = True
                    Try
                        OptionComboBox.SelectedIndex = 0
                    Catch

                    End Try
                End If
            End If
        Catch
            If DataHelpers.ConnectionHolder.Reader IsNot Nothing AndAlso Not DataHelpers.ConnectionHolder.Reader.IsClosed Then DataHelpers.Closecmd(DataHelpers.ConnectionHolder.Command, DataHelpers.ConnectionHolder.Reader, Nothing)
        End Try
    End Sub

    Private Sub HandleInputKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        DataHelpers.ShortcutKey(sender, e.KeyCode)
    End Sub

    Private Sub UpdateDiscountAmount(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If PercentTextbox.Value > 0 Then DiscountAmountTextbox.Text = Math.Round(GrossTextbox.Value * PercentTextbox.Value / 100, 0)
        NetTextbox.Text = GrossTextbox.Value - DiscountAmountTextbox.Value + ExtraTextbox.Value
    End Sub

End Class
End Namespace
