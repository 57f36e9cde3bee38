Imports System.Data.OleDb
Imports Localization
Imports App.Forms
Imports App.Forms2

Namespace App
Partial Public Class DataEntryForm2
    Inherits Form

    Private Sub LoadSelectedRecord()
        Dim gauaComando As OleDbCommand = Nothing
        Dim gauaLeitor As OleDbDataReader = Nothing
        Try
            _recordId = CInt(Val(GetRecordsGrid().Item(StringTable.CachedString773(), _currentRow).Value))
            If _recordId > 0 Then
                gauaComando = New OleDbCommand(StringTable.RecordQuery() & CStr(_recordId), DataHelpers.ConnectionHolder.Connection)
                gauaLeitor = gauaComando.ExecuteReader
                gauaLeitor.Read()
                If gauaLeitor.HasRows Then
                    Try
                        CType(GetMyTextbox20(), TextBox).Text = gauaLeitor(StringTable.CachedString767()).ToString.Trim
                        CType(GetMyTextbox31(), TextBox).Text = gauaLeitor(StringTable.RecordColumn1()).ToString.Trim
                        CType(GetMyTextbox32(), TextBox).Text = gauaLeitor(StringTable.CachedText1478()).ToString.Trim
                        CType(GetMyTextbox30(), TextBox).Text = gauaLeitor(StringTable.RecordColumn2()).ToString.Trim
                        GetLabel1().Text = gauaLeitor(StringTable.RecordColumn3()).ToString.Trim & StringTable.LabelSeparator() & gauaLeitor(StringTable.RecordColumn4()).ToString.Trim & StringTable.StringAt12491() & gauaLeitor(StringTable.RecordColumn5()).ToString.Trim & StringTable.GetString9103() & gauaLeitor(StringTable.GetString972()).ToString.Trim

                    Catch

                    End Try
                    Try
                        CType(GetMyTextbox4(), TextBox).Text = gauaLeitor(StringTable.LazyString2236()).ToString.Trim
                        CType(GetMyTextbox1(), TextBox).Text = gauaLeitor(StringTable.RecordColumn6()).ToString
                        CType(GetAmountBox(), TextBox).Text = gauaLeitor(StringTable.RecordColumn7()).ToString.Trim
                        CType(GetMyTextbox2(), TextBox).Text = gauaLeitor(StringTable.RecordColumn8()).ToString.Trim
                        CType(GetCodeBox(), TextBox).Text = gauaLeitor(StringTable.RecordColumn9()).ToString.Trim
                        GetComboBox1().Text = gauaLeitor(StringTable.RecordColumn4()).ToString.Trim
                        GetComboBox2().Text = gauaLeitor(StringTable.RecordColumn5()).ToString
                        CType(GetMyTextbox3(), TextBox).Text = gauaLeitor(StringTable.RecordColumn10()).ToString
                        GetInputBox().Text = gauaLeitor(StringTable.LazyString2248()).ToString
                        GetMaskedTextBox2().Text = gauaLeitor(StringTable.LazyString2250()).ToString
                    Catch

                    End Try


                    Try
                        GetMaskedTextBox1().Text = gauaLeitor(StringTable.GetString972()).ToString
                    Catch

                    End Try


                    Try
                        GetComboBox4().SelectedIndex = CInt(gauaLeitor(StringTable.LazyString2289()))

                    Catch
                        GetComboBox4().SelectedIndex = 0
                    End Try


                    Try
                        GetComboBox3().Text = gauaLeitor(StringTable.LazyString2293()).ToString.Trim
                        If GetComboBox3().Text.Trim = StringTable.BlankText() Then GetComboBox3().Text = StringTable.StringAt12492()

                    Catch

                    End Try


                    Try
                        GetMyDate1().SetDateInShowFormat(gauaLeitor(StringTable.RecordColumn11()).ToString, False)

                    Catch

                    End Try


                    Try
                        GetGstCloseDatePicker().SetDateInShowFormat(gauaLeitor(StringTable.StringAt12493()).ToString, False)

                    Catch

                    End Try


                    Try
                        CType(GetDetailTextBox1(), TextBox).Text = gauaLeitor(StringTable.RecordColumn12()).ToString
                        CType(GetDetailTextBox2(), TextBox).Text = gauaLeitor(StringTable.RecordColumn13()).ToString
                        CType(GetDetailTextBox3(), TextBox).Text = gauaLeitor(StringTable.RecordColumn14()).ToString
                        CType(GetDetailTextBox4(), TextBox).Text = gauaLeitor(StringTable.RecordColumn15()).ToString
                        CType(GetDetailTextBox5(), TextBox).Text = gauaLeitor(StringTable.RecordColumn16()).ToString.Trim
                        CType(GetDetailTextBox6(), TextBox).Text = gauaLeitor(StringTable.RecordColumn17()).ToString.Trim
                        Me.GetDetailField().Text = gauaLeitor(StringTable.RecordColumn18()).ToString.Trim
                        CType(Me.GetDetailTextBox7(), TextBox).Text = gauaLeitor(StringTable.StringAt12494())
                        CType(GetDetailTextBox8(), TextBox).Text = gauaLeitor(StringTable.RecordColumn19()).ToString.Trim
                    Catch

                    End Try

                    Try
                        GetDetailCombo1().Text = gauaLeitor(StringTable.RecordColumn20()).ToString
                        CType(GetDetailTextBox9(), TextBox).Text = gauaLeitor(StringTable.RecordColumn21()).ToString
                        CType(GetDetailTextBox10(), TextBox).Text = gauaLeitor(StringTable.RecordColumn22()).ToString
                        GetDetailDate1().SetDateInShowFormat(gauaLeitor(StringTable.RecordColumn24()).ToString, False)


                        If CType(GetDetailTextBox6(), TextBox).Text.Trim <> StringTable.BlankText() Then
                            Try

                                CType(Me.GetDetailTextBox7(), TextBox).Text = gauaLeitor(StringTable.RecordColumn22()).ToString
                                CType(GetDetailMaskedBox(), MaskedTextBox).Text = CType(GetDetailDate1(), MaskedTextBox).Text
                            Catch

                            End Try
                        End If


                        CType(GetDetailTextBox11(), TextBox).Text = gauaLeitor(StringTable.StringAt12495()).ToString

                        GetNatureCheckBox1().Checked = IIf(Mid(gauaLeitor(StringTable.NatureColumn()).ToString, 1, 1) = StringTable.CachedText1434(), True, False)
                        GetNatureCheckBox2().Checked = IIf(Mid(gauaLeitor(StringTable.NatureColumn()).ToString, 2, 1) = StringTable.CachedText1416(), True, False)
                        GetNatureCheckBox3().Checked = IIf(Mid(gauaLeitor(StringTable.NatureColumn()).ToString, 3, 1) = StringTable.CachedText1436(), True, False)
                        GetNatureCheckBox4().Checked = IIf(Mid(gauaLeitor(StringTable.NatureColumn()).ToString, 4, 1) = StringTable.CachedString700(), True, False)
                        GetNatureCheckBox5().Checked = IIf(Mid(gauaLeitor(StringTable.NatureColumn()).ToString, 5, 1) = StringTable.GetCachedString11417(), True, False)


                    Catch
                    End Try


                    Try
                        GetDetailCombo2().Text = gauaLeitor(StringTable.RecordColumn25())
                        CType(GetDetailTextBox12(), TextBox).Text = gauaLeitor(StringTable.RecordColumn26())
                        CType(GetDetailTextBox13(), TextBox).Text = gauaLeitor(StringTable.StringAt12496())
                        CType(GetDetailTextBox14(), TextBox).Text = gauaLeitor(StringTable.RecordColumn27())
                        GetDetailDate2().SetDateInShowFormat(gauaLeitor(StringTable.RecordColumn28()), False)
                    Catch
                    End Try


                    Try
                        GetDetailCombo3().Text = gauaLeitor(StringTable.RecordColumn29())
                        CType(GetDetailTextBox15(), TextBox).Text = gauaLeitor(StringTable.RecordColumn30())
                        CType(GetDetailTextBox16(), TextBox).Text = gauaLeitor(StringTable.RecordColumn31())
                        CType(GetDetailTextBox17(), TextBox).Text = gauaLeitor(StringTable.StringAt12497())
                        GetDetailDate3().SetDateInShowFormat(gauaLeitor(StringTable.RecordColumn32()), False)
                    Catch

                    End Try


                    Try
                        GetOptionCheckBox1().Checked = IIf(gauaLeitor(StringTable.RecordColumn33()).ToString.Trim = StringTable.GetString1018(), True, False)
                        GetOptionCheckBox2().Checked = IIf(gauaLeitor(StringTable.RecordColumn34()).ToString.Trim = StringTable.GetString1018(), True, False)
                        GetOptionCheckBox3().Checked = IIf(gauaLeitor(StringTable.RecordColumn35()).ToString.Trim = StringTable.GetString1018(), True, False)
                        GetOptionCheckBox4().Checked = IIf(gauaLeitor(StringTable.RecordColumn36()).ToString.Trim = StringTable.GetString1018(), True, False)
                        GetOptionCheckBox5().Checked = IIf(gauaLeitor(StringTable.RecordColumn37()).ToString.Trim = StringTable.GetString1018(), True, False)
                        GetOptionCheckBox6().Checked = IIf(gauaLeitor(StringTable.RecordColumn38()).ToString.Trim = StringTable.GetString1018(), True, False)
                        GetOptionCheckBox7().Checked = IIf(gauaLeitor(StringTable.RecordColumn39()).ToString.Trim = StringTable.GetString1018(), True, False)

                        CType(GetMyTextbox36(), TextBox).Text = IIf(gauaLeitor(StringTable.RecordColumn39()).ToString.Trim = StringTable.GetString1018(), gauaLeitor(StringTable.RecordColumn40()), 0)
                    Catch
                    End Try


                    Try
                        CType(GetMyTextbox37(), TextBox).Text = gauaLeitor(StringTable.LazyString2264()).ToString
                        CType(GetMyTextbox38(), TextBox).Text = gauaLeitor(StringTable.LazyString2266()).ToString
                    Catch

                    End Try

                End If

                Dim gauaConexao As OleDbConnection = Nothing
                DataHelpers.CloseResources(gauaComando, gauaLeitor, gauaConexao)
            End If
        Catch
            MsgBox(Err.Description)
        End Try
        CType(GetDetailTextBox1(), Control).Focus()
    End Sub

    Private Sub OnAddNewClick(sender As Object, e As EventArgs)
        Try
            DataHelpers.SelectedRowIndex = GetRecordsGrid().CurrentRow.Index
            Me.GetEditPanel().BringToFront()
            Me.GetEditPanel().Visible = True
            GetPanel1().Visible = True
            CType(Me.GetListPanel(), Control).Enabled = False
            CType(Me.GetEditButtons(), Control).Visible = True

            GetDetailCombo1().SelectedIndex = 0
            GetDetailCombo3().SelectedIndex = 0
            GetDetailCombo2().SelectedIndex = 0
            ReportHelpers.FillArrayRange(Buffer, StringTable.BlankText(), 0)
            ReportHelpers.FillArrayRange(Alphabet, StringTable.BlankText(), 0)
            ReportHelpers.FillArrayRange(Tokens, StringTable.BlankText(), 0)
            ReportHelpers.FillArrayRange(Codes, StringTable.BlankText(), 0)
            ReferenceText = StringTable.BlankText()

            PrimaryText = StringTable.BlankText()
            SecondaryText = StringTable.BlankText()
            SelectedPartyName = StringTable.BlankText()
            NoteText = StringTable.BlankText()
            CodeText = StringTable.BlankText()
            SelectedGstin = StringTable.BlankText()
            PhoneText = StringTable.BlankText()
            GetViewOlButton().Visible = False

            LoadSelectedRecord()
        Catch

        End Try

    End Sub

    Private Sub OnKeyDownHandler(sender As Object, e As KeyEventArgs)
        DataHelpers.HandleNavigationKey(sender, e.KeyCode)
    End Sub

    Private Sub OnFirstTypeCheckChanged(sender As Object, e As EventArgs)
        If CallByName(sender, StringTable.GetStringSlot2415(), CallType.Get) <> GetFirstTypeCheckBox().Name And (GetFirstGroupCheckBox1().Checked Or GetFirstGroupCheckBox2().Checked Or GetFirstGroupCheckBox3().Checked Or GetCheckBox27().Checked Or GetCheckBox26().Checked) Then GetFirstTypeCheckBox().Checked = False
        If GetFirstTypeCheckBox().Checked Then GetFirstGroupCheckBox1().Checked = False : GetFirstGroupCheckBox2().Checked = False : GetFirstGroupCheckBox3().Checked = False : GetCheckBox27().Checked = False : GetFirstTypeCheckBox().Checked = True : GetCheckBox26().Checked = False
        RefreshResults(False)
    End Sub

    Private Sub OnSecondTypeCheckChanged(sender As Object, e As EventArgs)
        If CallByName(sender, StringTable.GetStringSlot2415(), CallType.Get) <> Me.GetSecondTypeCheckBox().Name And (GetSecondGroupCheckBox1().Checked Or Me.GetSecondGroupCheckBox2().Checked Or GetSecondGroupCheckBox3().Checked Or GetSecondGroupCheckBox4().Checked Or GetSecondGroupCheckBox5().Checked) Then Me.GetSecondTypeCheckBox().Checked = False
        If Me.GetSecondTypeCheckBox().Checked Then GetSecondGroupCheckBox1().Checked = False : Me.GetSecondGroupCheckBox2().Checked = False : GetSecondGroupCheckBox3().Checked = False : GetSecondGroupCheckBox4().Checked = False : GetSecondGroupCheckBox5().Checked = False : Me.GetSecondTypeCheckBox().Checked = True
        RefreshResults(False)
    End Sub

    Private Sub OnThirdTypeCheckChanged(sender As Object, e As EventArgs)
        If CallByName(sender, StringTable.GetStringSlot2415(), CallType.Get) <> GetThirdTypeCheckBox().Name And (Me.GetThirdGroupCheckBox1().Checked Or Me.GetThirdGroupCheckBox2().Checked Or Me.GetThirdGroupCheckBox3().Checked Or GetThirdGroupCheckBox4().Checked) Then GetThirdTypeCheckBox().Checked = False
        If GetThirdTypeCheckBox().Checked Then Me.GetThirdGroupCheckBox1().Checked = False : Me.GetThirdGroupCheckBox2().Checked = False : Me.GetThirdGroupCheckBox3().Checked = False : GetThirdGroupCheckBox4().Checked = False : GetThirdTypeCheckBox().Checked = True
        RefreshResults(False)
    End Sub

    Private Sub OnFilterChanged(sender As Object, e As EventArgs)
        RefreshResults(False)
    End Sub

    Private Sub OnValueChanged(sender As Object, e As EventArgs)
        RefreshResults(False)
    End Sub

    Private Sub OnRefreshClick(sender As Object, e As EventArgs)
        ImportFile()
    End Sub

    Private Sub OnBrowseFolderClick(sender As Object, e As EventArgs)
        Dim gauaProcura As New FolderBrowserDialog
        If gauaProcura.ShowDialog = DialogResult.Cancel Then Exit Sub
        Dim gauaPasta As String = gauaProcura.SelectedPath
        If FileHelper.FileSystem.DirectoryExists(gauaPasta) Then
            Dim gauaUeoc As String = InputBox(StringTable.StringAt12498(), StringTable.StringAt12499(), StringTable.BlankText())
            ImportFiles(gauaUeoc.Trim, gauaPasta)
        End If

    End Sub

    Private Sub OnImportFileClick(sender As Object, e As EventArgs)
        Dim gauaProcura As New System.Windows.Forms.OpenFileDialog
        gauaProcura.Filter = StringTable.StringAt12500()
        If gauaProcura.ShowDialog <> DialogResult.Cancel Then

            Dim gauaArq As Object = gauaProcura.FileName
            If FileHelper.FileSystem.FileExists(gauaArq) Then
                Dim gauaTextItens() As String = System.IO.File.ReadAllLines(gauaArq)
                Dim gauaTextSpli() As Object
                Dim gauaNumImport As Object = 0
                Dim gauaMsgAnota As String = StringTable.GetString1125() & gauaTextItens.Length & StringTable.ImportCountSuffix()
                If gauaTextItens.Length > 0 Then

                    Dim gauaI As Object
                    GetImportProgressBar().Visible = True
                    GetImportProgressBar().Value = 1
                    GetImportProgressBar().Maximum = gauaTextItens.Length
                    GetImportProgressBar().BringToFront()
                    GetImportStatusLabel().Visible = True
                    GetImportStatusLabel().BringToFront()
                    For gauaI = 2 To gauaTextItens.Length - 1
                        Try
                            GetImportProgressBar().Value += 1

                        Catch
                        End Try

                        gauaTextSpli = Split(gauaTextItens(gauaI), StringTable.GetString1076(), , CompareMethod.Binary)
                        If gauaTextSpli.Length > 13 Then
                            If Trim(gauaTextSpli(1)) <> StringTable.BlankText() Then
                                gauaNumImport += 1
                                Dim gauaNatOc As String = IIf(gauaTextSpli(5) = StringTable.GetString1018(), StringTable.CachedText1434(), StringTable.GetString1155()) & IIf(gauaTextSpli(6) = StringTable.GetString1018(), StringTable.CachedText1416(), StringTable.GetString1155()) &
                                                              IIf(gauaTextSpli(7) = StringTable.GetString1018(), StringTable.CachedText1436(), StringTable.GetString1155()) &
                                                              IIf(gauaTextSpli(8) = StringTable.GetString1018(), StringTable.CachedString700(), StringTable.GetString1155()) &
                                                              IIf(gauaTextSpli(9) = StringTable.GetString1018(), StringTable.GetCachedString11417(), StringTable.GetString1155())

                                Dim gauaUnico As Integer = IIf(gauaTextSpli(10) = StringTable.GetString1018(), 99, Val(gauaTextSpli(11)))
                                Dim gauaOrgAm As String = StringTable.BlankText()
                                Dim gauaLocFat As String = StringTable.DefaultLocation()
                                Dim gauaNameFat As String = StringTable.BlankText()
                                Dim gauaNumeroAme As String = gauaTextSpli(0)
                                Try
                                    If Val(gauaNumeroAme) < 7000 Then gauaNumeroAme = (Val(gauaNumeroAme) + 10000).ToString
                                Catch
                                End Try
                                Try
                                    GetImportStatusLabel().Text = gauaNumeroAme & StringTable.LabelSeparator() & gauaI & gauaMsgAnota
                                    GetImportStatusLabel().Update()
                                Catch
                                End Try
                                Try
                                    gauaNameFat = Mid(gauaTextSpli(3), 7, 4)
                                Catch
                                End Try
                                Select Case gauaTextSpli(1)
                                    Case StringTable.CachedText1436()
                                        gauaLocFat = StringTable.DefaultLocation()
                                    Case StringTable.CodeValue2()
                                        gauaLocFat = StringTable.LocationText2()
                                    Case StringTable.CachedString700()
                                        gauaLocFat = StringTable.LocationText3()
                                    Case StringTable.LazyString2010()
                                        gauaLocFat = StringTable.LocationText4()
                                    Case StringTable.CachedText1434()
                                        gauaLocFat = StringTable.StringAt12501()
                                    Case StringTable.CachedText1208()
                                        gauaLocFat = StringTable.StringAt12502()

                                End Select
                                gauaOrgAm = StringTable.StringAt12503() & gauaNameFat.Replace("'", "''") & StringTable.StringAt12504() & gauaLocFat & StringTable.StringAt12505() & DateHelper.ToCompactDate(gauaTextSpli(3)) &
                                            StringTable.StringAt12506() & gauaNatOc & StringTable.StringAt12507() & gauaUnico.ToString & StringTable.StringAt12508() & CStr(gauaTextSpli(12)).Replace("'", "''") & StringTable.StringAt12509() & gauaNumeroAme.Replace("'", "''") & StringTable.GetString1059()

                                DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder.Connection, StringTable.StringAt12510() & gauaOrgAm, True, True, StringTable.BlankText())
                            End If
                        End If
                    Next

                    MsgBox(StringTable.StringAt12511() & gauaNumImport & StringTable.StringAt12512(), vbInformation)
                Else
                    MsgBox(StringTable.StringAt12513(), vbExclamation)
                End If

            Else
                MsgBox(StringTable.StringAt12514() + gauaArq)
            End If
        End If
        GetImportStatusLabel().SendToBack()
        GetImportStatusLabel().Visible = False
        GetImportProgressBar().SendToBack()
        GetImportProgressBar().Visible = False
    End Sub

End Class
End Namespace
