Imports System.Data.OleDb
Imports Localization

Namespace App.Forms
Partial Public Class DataEntryForm3
    Inherits Form

    Private Function TrySave() As Boolean
        If DataHelpers.ExecuteNonQuery(ConnectionHolder2.connectionString, StringTable.SaveText01, True) = 0 Then
            DataHelpers.ExecuteNonQuery(ConnectionHolder2.connectionString, StringTable.SaveText02, True, True, StringTable.DefaultText)
        End If
        If Me.ClosePending = True Then
            DataHelpers.ExecuteNonQuery(ConnectionHolder2.connectionString, StringTable.SaveText03 & IIf(Me.DeleteJournalCheck.Checked = True, 1, 0) & StringTable.SaveText04 & IIf(Me.ManualCheck.Checked = True, 1, 0), False, True, StringTable.DefaultText)
            If Me.RadioButton01.Checked = True Then
                If Me.DeleteJournalCheck.Checked = True Then
                    Me.ReleaseEntry(CInt(DataHelpers.TargetObject(DataHelpers.WorkerIndex1)))
                    Me.ReleaseEntry(CInt(DataHelpers.TargetObject(DataHelpers.WorkerIndex2)))
                    Me.ReleaseEntry(CInt(DataHelpers.TargetObject(DataHelpers.WorkerIndex3)))

                    DataHelpers.TargetObject(DataHelpers.WorkerIndex1) = 0
                    DataHelpers.TargetObject(DataHelpers.WorkerIndex2) = 0
                    DataHelpers.TargetObject(DataHelpers.WorkerIndex3) = 0
                    Try
                        ConnectionHolder.Command = New OleDbCommand(CStr(StringTable.SaveText05 & BalanceTools.Choice51 & StringTable.SaveText06), ConnectionHolder.Connection)
                        ConnectionHolder.Reader = ConnectionHolder.Command.ExecuteReader
                        While ConnectionHolder.Reader.Read
                            Me.ReleaseEntry(CInt(ConnectionHolder.Reader(StringTable.LookupString23394)))
                        End While
                        DataHelpers.ReleaseCommand(ConnectionHolder.Command, ConnectionHolder.Reader, Nothing)
                        DataHelpers.ExecuteNonQuery(ConnectionHolder.Connection, StringTable.LookupString23444 & BalanceTools.Choice51, False, True, StringTable.DefaultText)
                    Catch ex As Exception
                        DataHelpers.ReleaseCommand(ConnectionHolder.Command, ConnectionHolder.Reader, Nothing)
                        MsgBox(Err.Description, vbCritical)
                        Return False
                    End Try
                End If
                If Not ManualCheck.Checked Then
                    DataHelpers.ExecuteNonQuery(ConnectionHolder2.connectionString, StringTable.SaveText07, False, True, StringTable.DefaultText)
                    TextBox04.Text = -App.Forms2.MainForm.TotalsSource.FirstTotal(1, True)
                    TextBox03.Text = -App.Forms2.MainForm.TotalsSource.SecondTotal(1, True)
                End If
            Else
                TextBox04.Text = 0
                TextBox03.Text = 0
            End If

            DataHelpers.ExecuteNonQuery(ConnectionHolder2.connectionString, StringTable.SaveText08 & Val(ReportHelpers.SafeSubstring(Me.ComboBox04.Text, 80, 0).Trim) & StringTable.SaveText09 & Val(ReportHelpers.SafeSubstring(Me.ComboBox01.Text, 80, 0).Trim) & StringTable.SaveText10 & Val(ReportHelpers.SafeSubstring(Me.ComboBox03.Text, 80, 0).Trim) & StringTable.SaveText11 & Val(ReportHelpers.SafeSubstring(Me.ComboBox02.Text, 80, 0).Trim) & StringTable.SaveText12 & DataHelpers.TargetObject(DataHelpers.WorkerIndex1) & StringTable.SaveText13 & DataHelpers.TargetObject(DataHelpers.WorkerIndex2), False, True, StringTable.DefaultText)

            DataHelpers.ExecuteNonQuery(ConnectionHolder2.connectionString, StringTable.SaveText14 & IIf(Me.RadioButton01.Checked = True, 1, 2) & StringTable.SaveText15 & Me.TextBox05.Value & StringTable.SaveText16 & Me.TextBox04.Value & StringTable.SaveText17 & Me.TextBox03.Value, True, True, StringTable.DefaultText)

            DataHelpers.ExecuteNonQuery(ConnectionHolder2.connectionString, StringTable.SaveText18 & Me.TextBox06.Text.Trim.Replace("'", "''") & StringTable.SaveText19 & Me.TextBox07.Text.Trim.Replace("'", "''") & StringTable.SaveText20 & Me.TextBox09.Text.Trim.Replace("'", "''") & StringTable.SaveText21 & Me.TextBox08.Text.Trim.Replace("'", "''") & StringTable.SaveText22 & Me.AssetTextBox.Text.Trim.Replace("'", "''") & StringTable.SaveText23 & Me.TextBox10.Text.Trim.Replace("'", "''") & StringTable.GetString1059, True, True, StringTable.DefaultText)

            DataHelpers.ExecuteNonQuery(ConnectionHolder2.connectionString, StringTable.SaveText24 & Me.TotalTextBox.Text.Trim & StringTable.SaveText25 & Me.PriceTextBox.Text.Trim & StringTable.SaveText26 & Me.BalanceTextBox.Text.Trim & StringTable.GetString1059, True, True, StringTable.DefaultText)

            DataHelpers.ExecuteNonQuery(ConnectionHolder2.connectionString, StringTable.SaveText27 & Val(ReportHelpers.SafeSubstring(Me.GroupClosingStockCombo.Text, 80, 0).Trim) & StringTable.SaveText28 & Val(ReportHelpers.SafeSubstring(Me.ClosingStockAccountCombo.Text, 80, 0).Trim) & StringTable.SaveText29 & Me.ClosingBalanceTextBox.Value & StringTable.SaveText30 & DataHelpers.TargetObject(DataHelpers.WorkerIndex3), False, True, StringTable.DefaultText)
        Else
            Try
                Me.OptionSelector01.Tag = Val(ReportHelpers.SafeSubstring(OptionSelector01.Text, 80, 0).Trim)
                OptionSelector02.Tag = Val(ReportHelpers.SafeSubstring(OptionSelector02.Text, 80, 0).Trim)
                Me.OptionSelector03.Tag = Val(ReportHelpers.SafeSubstring(Me.OptionSelector03.Text, 80, 0).Trim)
                Me.OptionSelector04.Tag = Val(ReportHelpers.SafeSubstring(Me.OptionSelector04.Text, 80, 0).Trim)
                Me.OptionSelector05.Tag = Val(ReportHelpers.SafeSubstring(Me.OptionSelector05.Text, 80, 0).Trim)
                SecondaryComboBox.Tag = Val(ReportHelpers.SafeSubstring(SecondaryComboBox.Text, 80, 0).Trim)
                Dim settingsText As String = StringTable.DefaultText
                settingsText += StringTable.SaveText31 & Me.InputBox01.Value & StringTable.SaveText32 & Me.InputBox02.Value & StringTable.GetString1076
                settingsText += StringTable.SaveText33 & Me.OptionSelector01.Tag & StringTable.SaveText34 & Me.OptionSelector02.Tag & StringTable.SaveText35 & Me.OptionSelector03.Tag & StringTable.GetString1076
                settingsText += StringTable.SaveText36 & Me.OptionSelector04.Tag & StringTable.SaveText37 & Me.OptionSelector05.Tag & StringTable.GetString1076
                settingsText += StringTable.SaveText38 & IIf(Me.InputBox03.Text.Trim = StringTable.DefaultText, StringTable.StringAt27865, Me.InputBox03.Text.Trim) & StringTable.SaveText39 & IIf(Me.InputBox04.Text.Trim = StringTable.DefaultText, StringTable.StringAt27867, Me.InputBox04.Text.Trim) & StringTable.GetString1094
                settingsText += StringTable.SaveText40 & Me.InputBox05.Text.Trim & StringTable.SaveText41 & Me.InputBox06.Text.Trim & StringTable.GetString1094
                settingsText += StringTable.SaveText42 & Me.InputBox07.Text.Trim & StringTable.SaveText43 & Me.InputBox08.Text.Trim & StringTable.GetString1094
                settingsText += StringTable.SaveText44 & Me.InputBox09.Text.Trim & StringTable.SaveText45 & Me.InputBox10.Text.Trim & StringTable.GetString1094
                settingsText += StringTable.SaveText46 & Me.InputBox11.Text.Trim & StringTable.SaveText47 & Me.InputBox12.Text.Trim & StringTable.GetString1094
                settingsText += StringTable.SaveText48 & Me.InputBox172.Text.Trim & StringTable.SaveText49 & Me.InputBox162.Text.Trim & StringTable.GetString1094
                settingsText += StringTable.SaveText50 & Me.InputBox152.Text.Trim & StringTable.SaveText51 & Me.InputBox142.Text.Trim & StringTable.GetString1094
                settingsText += StringTable.SaveText52 & Me.InputBox132.Text.Trim & StringTable.SaveText53 & Me.InputBox4.Text.Trim & StringTable.GetString1094
                settingsText += StringTable.SaveText54 & Me.InputBox3.Text.Trim & StringTable.SaveText55 & Me.InputBox2.Text.Trim & StringTable.GetString1094
                settingsText += StringTable.SaveText56 & Me.InputBox192.Text.Trim & StringTable.SaveText57 & Me.InputBox182.Text.Trim & StringTable.GetString1094
                settingsText += StringTable.SaveText58 & IIf(Me.InputBox6.Value = 0, 1, Me.InputBox6.Value) & StringTable.SaveText59 & IIf(Me.InputBox5.Value = 0, 4, Me.InputBox5.Value) & StringTable.GetString1076
                settingsText += StringTable.SaveText60 & Me.InputBox7.Value & StringTable.SaveText61 & Me.InputBox15.Value & StringTable.GetString1076
                settingsText += StringTable.SaveText62 & Me.InputBox17.Value & StringTable.SaveText63 & Me.InputBox16.Value & StringTable.GetString1076
                settingsText += StringTable.SaveText64 & IIf(Me.OptionRadio1.Checked = True, 1, 2) & StringTable.SaveText65 & Me.InputBox14.Text.Trim & StringTable.GetString1094
                settingsText += StringTable.SaveText66 & Me.InputBox13.Text.Trim & StringTable.SaveText67 & Me.InputBox122.Text.Trim & StringTable.GetString1094
                settingsText += StringTable.SaveText68 & Me.InputBox112.Text.Trim & StringTable.SaveText69 & Me.InputBox102.Text.Trim & StringTable.GetString1094
                settingsText += StringTable.SaveText70 & Me.InputBox9.Text.Trim & StringTable.SaveText71 & Me.InputBox8.Text.Trim & StringTable.GetString1094
                settingsText += StringTable.SaveText72 & Me.PrimaryTextbox.Value & StringTable.SaveText73 & Me.SecondaryTextbox.Value & StringTable.GetString1076
                settingsText += StringTable.SaveText74 & Me.InputBox18.Value & StringTable.SaveText75 & Me.InputBox19.Value & StringTable.GetString1076
                settingsText += StringTable.SaveText76 & Me.QuaternaryTextbox.Text & StringTable.SaveText77 & Me.TertiaryTextbox.Text & StringTable.LookupString23371 & Me.PrimaryComboBox.SelectedIndex
                DataHelpers.ExecuteNonQuery(ConnectionHolder2.connectionString, settingsText, True, True, StringTable.DefaultText)

                DataHelpers.ExecuteNonQuery(ConnectionHolder2.connectionString, StringTable.SaveText78 & Me.SecondaryComboBox.Tag, True, True, StringTable.DefaultText)
                DataHelpers.ExecuteNonQuery(ConnectionHolder2.connectionString, StringTable.SaveText79 & Me.DateValue.SetDateInSaveFormat & StringTable.GetString1059, False, True, StringTable.DefaultText)
                DataHelpers.ExecuteNonQuery(ConnectionHolder2.connectionString, StringTable.SaveText80 & Val(ReportHelpers.SafeSubstring(Me.QuaternaryComboBox.Text, 80, 0).Trim), False, True, StringTable.DefaultText)
                DataHelpers.ExecuteNonQuery(ConnectionHolder2.connectionString, StringTable.SaveText81 & IIf(Me.NoteTextBox1.Text.Trim = StringTable.DefaultText, StringTable.GetString5840, Me.NoteTextBox1.Text.Replace("'", "''")) & StringTable.SaveText82 & IIf(Me.NoteTextBox2.Text.Trim = StringTable.DefaultText, StringTable.SaveText83, Me.NoteTextBox2.Text.Replace("'", "''")) & StringTable.GetString1059, False, True, StringTable.DefaultText)
                Me.StatusCombo1.Tag = Val(ReportHelpers.SafeSubstring(Me.StatusCombo1.Text, 80, 0).Trim)
                Me.StatusCombo2.Tag = Val(ReportHelpers.SafeSubstring(Me.StatusCombo2.Text, 80, 0).Trim)
                DataHelpers.ExecuteNonQuery(ConnectionHolder2.connectionString, StringTable.SaveText84 & Me.StatusCombo1.Tag & StringTable.SaveText85 & Me.StatusCombo2.Tag, False, True, StringTable.DefaultText)
                DataHelpers.ExecuteNonQuery(ConnectionHolder2.connectionString, StringTable.SaveText86 & Me.PaymentBox1.Value & StringTable.StringAt27899 & Me.PaymentBox2.Value & StringTable.StringAt27900 & Me.PaymentBox3.Value, False, True, StringTable.DefaultText)
                DataHelpers.ExecuteNonQuery(ConnectionHolder2.connectionString, StringTable.SaveText87 & Val(ReportHelpers.SafeSubstring(Me.CodeCombo1.Text, 80, 0).Trim) & StringTable.SaveText88 & Val(ReportHelpers.SafeSubstring(Me.CodeCombo2.Text, 80, 0).Trim) & StringTable.SaveText89 & Val(ReportHelpers.SafeSubstring(Me.CodeCombo3.Text, 80, 0).Trim), False, True, StringTable.DefaultText)
                DataHelpers.ExecuteNonQuery(ConnectionHolder2.connectionString, StringTable.SaveText90 & IIf(Me.ConditionCheck.Checked = True, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString1059, False, True, StringTable.DefaultText)
                DataHelpers.ExecuteNonQuery(ConnectionHolder2.connectionString, StringTable.SaveText91 & Me.MaterialCombo.SelectedIndex & StringTable.SaveText92 & Me.MaterialTextBox.Text.Trim & StringTable.GetString1059, False, True, StringTable.DefaultText)
                DataHelpers.ExecuteNonQuery(ConnectionHolder2.connectionString, StringTable.SaveText93 & Me.TextBox02.Text.Replace("'", "''") & StringTable.SaveText94 & Me.TransmissionTextBox.Text.Replace("'", "''") & StringTable.GetString1059, False, True, StringTable.DefaultText)
                DataHelpers.ExecuteNonQuery(ConnectionHolder2.connectionString, StringTable.SaveText95 & IIf(Me.CheckBox01.Checked, 1, 0), True, True, StringTable.DefaultText)
                DataHelpers.ExecuteNonQuery(ConnectionHolder2.connectionString, StringTable.SaveText96 & Val(ReportHelpers.SafeSubstring(Me.ImportAccountCombo.Text, 80, 0).Trim) & StringTable.SaveText97 & IIf(Me.ClubInvoiceCheck.Checked = True, 1, 0), False, True, StringTable.DefaultText)
                DataHelpers.ExecuteNonQuery(ConnectionHolder2.connectionString, StringTable.SaveText98 & IIf(Me.NotDeclaredCheck.Checked = True, 1, 0), False, True, StringTable.DefaultText)
                DataHelpers.ExecuteNonQuery(ConnectionHolder2.connectionString, StringTable.SaveText99 & Me.BillPrefixTextBox.Text.Replace("'", "''") & StringTable.SaveText100 & Me.BillPostfixTextBox.Text.Replace("'", "''") & StringTable.GetString1059, False, True, StringTable.DefaultText)
                DataHelpers.ExecuteNonQuery(ConnectionHolder2.connectionString, StringTable.SaveText101 & IIf(Me.CustomerBillCheck.Checked = True, 1, 0), False, True, StringTable.DefaultText)

            Catch ex As Exception
                MsgBox(Err.Description, vbCritical)
                Return False
            End Try
        End If

        Return True

    End Function

    Private Sub OnSaveClick(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If Me.TrySave() Then
                DataHelpers.LoadRow()
                Me.HandleCloseClick(sender, e)
            End If
        Catch
            MsgBox(Err.Description, vbInformation, StringTable.GetString1156)
        End Try
    End Sub

End Class
End Namespace
