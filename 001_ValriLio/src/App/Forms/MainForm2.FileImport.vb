Imports Localization

Namespace App.Forms
Partial Public Class MainForm2
    Inherits Form

#Region "ManageJob"

    Private Sub OnApplyClick(da As Object, db As EventArgs)
        Try
            _cachedText = StringTable.GetString0()
            If StringTable.GetStringSlot2331() = btnCommit.Text Then
                btnCommit.Text = StringTable.CachedString28239()
                mySWTOOL.melraRel.ToolModule.queryStr = DataHelpers.baseCommandText
            Else
                Dim cmtText As String = StringTable.GetString0()
                My.Forms.ProgressForm.Bar.Maximum = dgMain.RowCount
                My.Forms.ProgressForm.Bar.Value = 0
                My.Forms.ProgressForm.Bar.Step = 1

                My.Forms.ProgressForm.ShowStatus(StringTable.GetString0())
                For i = 0 To dgMain.RowCount - 1
                    My.Forms.ProgressForm.StepBar()
                    Try
                        Dim isValid = False
                        If dgMain.Rows.Item(i).Cells(GetReportColumn14.Name).Value = StringTable.GetString0() Then
                            isValid = True
                        Else
                            Dim lastCommitted As String = DataHelpers.GetScalar(DataHelpers.DataConnection.Connection, StringTable.LookupString28503() & dgMain.Rows.Item(i).Cells(GetReportColumn20.Name).Value, False)
                            Dim fastCommittedCheck As Integer = DataHelpers.GetScalar(DataHelpers.DataConnection.Connection, StringTable.LazyString26016() + dgMain.Rows.Item(i).Cells(GetReportColumn14.Name).Value.ToString.Trim + StringTable.GetString1059(), False)
                            If fastCommittedCheck = 0 Or lastCommitted.Trim = StringTable.GetString0() Then
                                isValid = True
                            ElseIf fastCommittedCheck <> dgMain.Rows.Item(i).Cells(GetReportColumn20.Name).Value Or lastCommitted.Trim.ToLower <> dgMain.Rows.Item(i).Cells(GetReportColumn14.Name).Value.ToString.ToLower.Trim Then
                                isValid = True
                            Else
                                Dim lastResourceCheck As String = DataHelpers.GetScalar(DataHelpers.DataConnection.Connection, StringTable.LookupString28504() & dgMain.Rows.Item(i).Cells(GetReportColumn20.Name).Value, False)
                                If lastResourceCheck.StartsWith(StringTable.GetString1880()) Or lastResourceCheck.StartsWith(StringTable.LazyString2010()) Or lastResourceCheck.StartsWith(StringTable.CachedText1208()) Then
                                    isValid = True
                                End If
                            End If
                        End If
                        If isValid = False Then
                            If dgMain.Rows.Item(i).Cells(GetReportColumn15.Name).Value.ToString.Trim = StringTable.GetString0() Then
                                isValid = True
                            Else
                                Dim lastCommitted As String = DataHelpers.GetScalar(DataHelpers.DataConnection.Connection, StringTable.LookupString28503() & dgMain.Rows.Item(i).Cells(GetReportColumn21.Name).Value, False)
                                Dim fastCommittedCheck As Integer = DataHelpers.GetScalar(DataHelpers.DataConnection.Connection, StringTable.LazyString26016() + dgMain.Rows.Item(i).Cells(GetReportColumn15.Name).Value.ToString.Trim + StringTable.GetString1059(), False)
                                If fastCommittedCheck = 0 Or lastCommitted.Trim = StringTable.GetString0() Then
                                    isValid = True
                                ElseIf fastCommittedCheck <> dgMain.Rows.Item(i).Cells(GetReportColumn21.Name).Value Or lastCommitted.Trim.ToLower <> dgMain.Rows.Item(i).Cells(GetReportColumn15.Name).Value.ToString.ToLower.Trim Then
                                    isValid = True
                                Else
                                    Dim lastResourceCheck As String = DataHelpers.GetScalar(DataHelpers.DataConnection.Connection, StringTable.LookupString28504() & dgMain.Rows.Item(i).Cells(GetReportColumn21.Name).Value, False)
                                    If lastResourceCheck.StartsWith(StringTable.CachedText1436()) Or lastResourceCheck.StartsWith(StringTable.CachedString700()) Or lastResourceCheck.StartsWith(StringTable.CachedText1434()) Then
                                        isValid = True
                                    End If
                                End If
                            End If
                        End If

                        If isValid Then
                            cmtText += dgMain.Rows.Item(i).Cells(GetReportColumn18.Name).Value & StringTable.GetString1076()
                        End If
                    Catch : End Try
                Next
                If cmtText = StringTable.GetString0() Then
                    MsgBox(StringTable.LookupString28505(), vbOKOnly)
                    mySWTOOL.melraRel.ToolModule.queryStr = DataHelpers.baseCommandText
                Else
                    _cachedText = StringTable.LookupString28506() + cmtText + StringTable.GetString194()
                    mySWTOOL.melraRel.ToolModule.queryStr += IIf(mySWTOOL.melraRel.ToolModule.queryStr.ToUpper.IndexOf(StringTable.GetString4204()) > -1, StringTable.GetString1052(), StringTable.GetString1053()) & _cachedText
                    btnCommit.Text = StringTable.GetStringSlot2331()
                End If


            End If
        Catch
            MsgBox(Err.Description)
        End Try
        Try
            My.Forms.ProgressForm.Close()
        Catch : End Try

        Reload()
    End Sub

    Private Sub OnShowFormClick(sender As Object, e As EventArgs)
        Me.Enabled = False
        Me.BringToFront()
        My.Forms.LookupForm.Show()
    End Sub

    Private Sub OnSearchKeyDown(da As Object, db As KeyEventArgs)
        If db.KeyCode = Keys.Space Then
            Call OnShowFormClick(da, db)
        ElseIf db.KeyCode = Keys.Delete Then
            txtValue.Text = StringTable.GetString0()
            CounterThree = 0
        End If
    End Sub

    Private Sub OnArrowKeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Or e.KeyCode = Keys.Next Or e.KeyCode = Keys.Prior Then
            GetSearchTextBox.Text = StringTable.GetString0()
        End If
    End Sub
    Private Sub OnInputKeyPress(sender As Object, e As KeyPressEventArgs)
        DataHelpers.HandleKeyChar(e.KeyChar, GetSearchTextBox)
    End Sub

    Private Sub OnCellEnter(da As Object, db As EventArgs)
        DataHelpers.PositionEditor(GetDataGridView1, GetDataGridView1.CurrentCell.ColumnIndex, GetSearchTextBox)
    End Sub

    Private Sub OnComboTextChanged(sender As Object, e As EventArgs)
        Try
            If cbbNguoiThucHien.Text.Trim = StringTable.GetString0() Then
                GetCategoryComboBox.SelectedIndex = 0
            Else
                If cbbNguoiThucHien.Items.IndexOf(cbbNguoiThucHien.Text.Trim) > -1 Then GetCategoryComboBox.SelectedIndex = cbbNguoiThucHien.Items.IndexOf(cbbNguoiThucHien.Text.Trim)
            End If
        Catch
        End Try

    End Sub
    Private Sub OnComboSelectionChanged(sender As Object, e As EventArgs)
        Try
            cbbNguoiThucHien.SelectedIndex = GetCategoryComboBox.SelectedIndex
        Catch
        End Try
    End Sub

    Private Sub OnListKeyDown2(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Next Or e.KeyCode = Keys.Prior Then
            GetDataGridView1.Focus()
        End If
    End Sub
#End Region

#Region "Mapping DataFrom 1st Account"
    Public Function ReadRecords(ByRef cnnD As OleDb.OleDbConnection, ByRef cnnU As OleDb.OleDbConnection, Optional ByVal adCnd As String = "") As Integer
        Dim exitPoint As Integer = 0
        Try

            Dim pdfName = StringTable.GetString0()
            Dim pdfP As Integer = 0
            Dim sourcePDF As String = StringTable.GetString0()
            Dim cmdRead As New OleDb.OleDbCommand(StringTable.LookupString28507() + adCnd, cnnD)
            Dim dtrd As OleDb.OleDbDataReader = cmdRead.ExecuteReader
            Dim cmdLookupFile As OleDb.OleDbCommand
            While dtrd.Read()
                Try

                    exitPoint = 0
                    pdfName = dtrd(StringTable.GetString206()).ToString.Trim
                    Do While pdfName.Length > 1 And exitPoint = 0
                        pdfName = Mid(pdfName, 1, pdfName.Length - 1)
                        exitPoint = Val(DataHelpers.GetScalar(cnnU, StringTable.LookupString28508() & dtrd(StringTable.GetString200()) & StringTable.LookupString28509() & pdfName & StringTable.GetString3820(), True))
                    Loop

                    If exitPoint = 0 Then
                        pdfP = Val(DataHelpers.GetScalar(cnnU, StringTable.LookupString28508() & dtrd(StringTable.ResourceString14070()) & StringTable.LookupString28510() & dtrd(StringTable.GetTableString27016()), True))
                        If pdfP > 0 Then
                            pdfName = DataHelpers.GetScalar(cnnU, StringTable.LookupString28511() & pdfP, True)
                        Else
                            pdfP = Val(DataHelpers.GetScalar(cnnU, StringTable.LookupString28512() & Mid(dtrd(StringTable.GetString206()), 1, 1) & StringTable.GetString1059(), True))
                        End If

                        sourcePDF = DataHelpers.GetScalar(cnnU, StringTable.LookupString28513() & pdfP, True)

                        cmdLookupFile = New OleDb.OleDbCommand(StringTable.LookupString28514() + pdfName + StringTable.LookupString28515(), cnnU)
                        Dim dtrdL As OleDb.OleDbDataReader = cmdLookupFile.ExecuteReader
                        Try
                            dtrdL.Read()
                            If dtrdL.HasRows Then
                                Dim lastStr As String
                                lastStr = Mid(dtrdL(StringTable.GetString206()).ToString.Trim(), dtrdL(StringTable.GetString206()).ToString.Trim().Length, 1)
                                pdfName += Chr(Asc(lastStr) + 1)
                            End If
                        Finally
                            DataHelpers.CloseObjects(cmdLookupFile, dtrdL, Nothing)
                        End Try

                        exitPoint = DataHelpers.GetIntValue(cnnU, StringTable.GetString4895(), -1)
                        DataHelpers.ExecuteNonQuery(cnnU, StringTable.LookupString28516() & exitPoint & StringTable.GetString1160() & pdfName & StringTable.LazyString2228() & dtrd(StringTable.GetString200()) & StringTable.GetString1094() & dtrd(StringTable.GetTableString27016()) & StringTable.GetString1160() & dtrd(StringTable.GetTableString27018()) & StringTable.GetString1129(), True, True, StringTable.GetString0())
                        DataHelpers.ExecuteNonQuery(cnnU, StringTable.LookupString28517() & pdfP & StringTable.LookupString28518() & sourcePDF & StringTable.LookupString28519() & dtrd(StringTable.GetString83()) & StringTable.LookupString28520() & dtrd(StringTable.StringAt27881()) & StringTable.CachedText1460() & exitPoint, True, True, StringTable.GetString0())
                        Try
                            DataHelpers.ExecuteNonQuery(cnnU, StringTable.LookupString28521() & dtrd(StringTable.GetString4947()) & StringTable.GetString1046() & exitPoint, False, True, StringTable.GetString0())
                        Catch : End Try
                    End If
                Catch
                    MsgBox(Err.Description, vbCritical)
                End Try
            End While
            DataHelpers.CloseObjects(cmdRead, dtrd, Nothing)
        Catch
            MsgBox(Err.Description, vbCritical)
        End Try

        Return exitPoint
    End Function
    Private Function SplitFixedWidthRecord(ByVal txt As String)
        Dim myArr(5) As String
        Try
            If txt.Trim <> StringTable.GetString0() Then
                myArr(5) = Mid(txt, 1, 10).Trim
                myArr(3) = Mid(txt, 11, 20).Trim
                myArr(2) = Mid(txt, 31, 50).Trim
                myArr(1) = Mid(txt, 81, 100).Trim
                myArr(4) = Mid(txt, 181, 50).Trim
            End If
        Catch
        End Try
        Return myArr
    End Function

    Private Sub OnOpenSettingsClick(sender As Object, e As EventArgs)
        My.Forms.There.AccountToOpen = Me
        My.Forms.There.PDF = dgMain
        My.Forms.There.Show()
    End Sub

    Private Sub OnIncrementClick(sender As Object, e As EventArgs)
        GetQuantityTextBox.Text = (dtpSwRunS.Value() + 1)
    End Sub
    Private Sub OnTextKeyDown(sender As Object, e As KeyEventArgs)
        DataHelpers.HandleKeyCode(sender, e.KeyCode)
    End Sub
    Private Function FindTagValue(ByVal imsText As String, ByVal SubText As String) As String
        Dim strtoReturn = StringTable.GetString0()
        Try
            Dim myArr() = DataHelpers.SplitBetween(StringTable.GetString5837(), StringTable.GetString5844(), imsText)
            Dim imsTextR As String = myArr(1)
            Dim startPos = imsTextR.IndexOf(SubText)
            Do While (startPos = -1)
                imsText = Mid(imsText, imsText.IndexOf(StringTable.GetString5844()) + 6)
                myArr = DataHelpers.SplitBetween(StringTable.GetString5837(), StringTable.GetString5844(), imsText)
                imsTextR = myArr(1)
                startPos = imsTextR.IndexOf(SubText)
            Loop

            If startPos > -1 Then
                Dim endpos = imsTextR.IndexOf(StringTable.LookupString28522(), startPos)
                If endpos = -1 Then
                    endpos = imsTextR.IndexOf(StringTable.LookupString28523(), startPos)
                    If endpos > -1 Then
                        strtoReturn = Mid(imsTextR, endpos + 14, imsTextR.IndexOf(StringTable.GetCachedString7941(), endpos) - endpos - 13)
                    End If
                Else
                    strtoReturn = Mid(imsTextR, endpos + 18, imsTextR.IndexOf(StringTable.LookupString28524(), endpos) - endpos - 17)
                End If
            End If
        Catch
            MsgBox(Err.Description)
        End Try
        Return strtoReturn
    End Function

    Private Sub OnImportFileClick(sender As Object, e As EventArgs)
        Try
            Dim ofd As New OpenFileDialog
            ofd.InitialDirectory = DataHelpers.DefaultFolder
            ofd.Filter = StringTable.LookupString28525()
            ofd.FilterIndex = 0
            If ofd.ShowDialog <> DialogResult.Cancel Then
                Dim sourceStr As String = My.Computer.FileSystem.ReadAllText(ofd.FileName)
                If sourceStr.Length > 0 Then
                    Dim SubList As String() = {StringTable.Text19227(), StringTable.GetCachedText12703(), StringTable.GetString89(), StringTable.StringEntry11028(), StringTable.StringAt12265(), StringTable.GetString13295(), StringTable.StringEntry11016(), StringTable.StringAt6457(), StringTable.GetCachedString26783(), StringTable.LookupString28526(), StringTable.GetString398(), StringTable.GetCachedString26816(), StringTable.GetString398(), StringTable.LookupString28527(), StringTable.LookupString28528(), StringTable.GetString174(), StringTable.CachedString531(), StringTable.GetString973()}
                    Dim myArr(SubList.Length) As String
                    For i = 0 To SubList.Length - 1
                        myArr(i) = FindTagValue(sourceStr, SubList(i)).Trim
                    Next
                    cmbConsumerType.SelectedIndex = 3
                    txtUserTel.Text = myArr(1)
                    txtCustomer.Text = myArr(3)
                    txtCustName.Text = myArr(7)
                    txtSAPID.Text = myArr(8)
                    txtCusType.Text = myArr(6)
                    txtReport.Text = myArr(17)
                    txtGUIDZTB.Text = StringTable.CachedString28296()
                    If (txtReport.Text.Trim <> StringTable.GetString0()) Then CmbWor_KindContract.SelectedIndex = 1
                    cmbSwRunS.SelectedIndex = 0
                    Try
                        txtCust.Text = StringTable.GetString0()
                        txtCust.Text += myArr(0) + StringTable.CachedText1528()
                        txtCust.Text += (myArr(9) + StringTable.GetString1155() + myArr(10) + StringTable.GetString1155() + myArr(11)).Trim() + StringTable.CachedText1528()
                        txtCust.Text += (myArr(12) + StringTable.GetString1155() + myArr(13) + StringTable.GetString1155() + myArr(14) + StringTable.GetString1155() + myArr(15) + StringTable.GetString1155() + myArr(16)).Trim()
                    Catch
                    End Try

                    Try
                        GetComboBox1.Text = ExtractBetween(myArr(5), StringTable.GetString1572())
                        txtSwItel.Text = ExtractBetween(myArr(5), StringTable.GetString1573())
                        txtSwArecode.Text = ExtractBetween(myArr(5), StringTable.GetString1574())
                        txtSwImobile.Text = ExtractBetween(myArr(5), StringTable.GetString1575())
                        txtSwTHD.Text = ExtractBetween(myArr(5), StringTable.GetString1578())
                        txtSwName.Text = ExtractBetween(myArr(5), StringTable.GetString1576())
                    Catch
                    End Try

                End If
            End If
        Catch
            MsgBox(Err.Description)
        End Try

    End Sub
    Private Function ExtractBetween(ByVal imsText As String, ByVal SubText As String) As String
        Dim strtoReturn = StringTable.GetString0()
        Try
            Dim startToken = StringTable.GetCachedString7940() + SubText + StringTable.GetString5209()
            Dim endToken = StringTable.GetCachedString7941() + SubText + StringTable.GetString5209()
            strtoReturn = imsText.Substring(imsText.IndexOf(startToken) + startToken.Length, imsText.IndexOf(endToken) - imsText.IndexOf(startToken) - startToken.Length)
            strtoReturn = strtoReturn.Replace(StringTable.LookupString28529(), StringTable.GetString0())
            strtoReturn = strtoReturn.Replace(StringTable.GetString1569(), StringTable.CachedText1528())
        Catch
        End Try
        Return strtoReturn
    End Function

    Private Sub OnImportAltFileClick(sender As Object, e As EventArgs)
        Try
            Dim ofd As New OpenFileDialog
            ofd.InitialDirectory = DataHelpers.DefaultFolder
            ofd.Filter = StringTable.LookupString28525()
            ofd.FilterIndex = 0
            If ofd.ShowDialog <> DialogResult.Cancel Then
                Dim sourceStr As String = My.Computer.FileSystem.ReadAllText(ofd.FileName)
                If sourceStr.Length > 0 Then
                    Dim SubList As String() = {StringTable.GetStringSlot2415(), StringTable.LookupString28530(), StringTable.GetStringSlot2418(), StringTable.GetStringSlot2419(), StringTable.LookupString28531(), StringTable.StringAt12275(), StringTable.LookupString15494(), StringTable.StringAt12290(), StringTable.StringAt12286(), StringTable.LookupString28532(), StringTable.LookupString28533(), StringTable.LookupString28534(), StringTable.LookupString28535(), StringTable.LookupString28536(), StringTable.GetString9120()}
                    Dim myArr(SubList.Length) As String
                    Dim NotePlus As String
                    For i = 0 To SubList.Length - 1
                        myArr(i) = ExtractBetween(sourceStr, SubList(i)).Trim
                    Next
                    cmbConsumerType.SelectedIndex = 3
                    txtUserTel.Text = myArr(0)
                    NotePlus = StringTable.GetString0()
                    Try
                        NotePlus = myArr(13).Split(vbCr)(1).Replace(StringTable.LookupString28537(), StringTable.GetString0()).Replace(StringTable.CachedText1528(), StringTable.GetString0()).Replace(StringTable.GetString9136(), StringTable.GetString0()).Replace(StringTable.GetString9137(), StringTable.GetString0())
                    Catch
                        NotePlus = myArr(13)
                    End Try
                    txtCustomer.Text = myArr(9)
                    txtSAPID.Text = myArr(6)
                    txtCustName.Text = myArr(7)
                    txtCusType.Text = myArr(8)
                    txtSwIso.Text = myArr(2)
                    GetComboBox1.Text = myArr(3)
                    Try
                        txtReport.Text = myArr(14).ToString.Trim
                    Catch
                    End Try
                    If myArr(4) <> StringTable.GetString0() Then
                        Dim flag = myArr(4).LastIndexOf(StringTable.GetString1076())
                        If flag > 0 Then
                            txtSwArecode.Text = myArr(4).Substring(0, flag)
                            Dim Spl = myArr(4).Substring(flag + 1)
                            flag = Spl.LastIndexOf(StringTable.CachedText1480())
                            If flag > 0 Then
                                txtSwImobile.Text = Spl.Substring(0, flag)
                                txtSwName.Text = Spl.Substring(flag + 1)
                            Else
                                txtSwImobile.Text = Spl.Substring(flag + 1)
                            End If
                        End If
                    End If
                    txtSwTHD.Text = myArr(5)
                    txtGUIDZTB.Text = StringTable.CachedString28296()
                    cmbSwRunS.SelectedIndex = 0
                    Try
                        txtCust.Text = NotePlus + StringTable.LookupString28538() + myArr(10) + StringTable.LookupString28539() + myArr(11) + StringTable.CachedText1528()
                        txtCust.Text += StringTable.LookupString28540() + myArr(12) + StringTable.LookupString28541() + myArr(13).Replace(StringTable.CachedText1528(), StringTable.CachedText1521())
                    Catch
                    End Try
                End If
            End If
        Catch
        End Try
    End Sub

#End Region

    Private Sub OnNewClick(sender As Object, e As EventArgs)
        _cachedFlag = True
        ClearInputs()
        GetResultPanel.Enabled = True
        GetFilterPanel.Enabled = False

        GetCodeTextBox.Focus()
    End Sub
    Private Sub ClearInputs()
        GetTypeComboBox.Text = StringTable.GetString0()
        GetTextbox1.Text = StringTable.GetString0()
        GetFilterTextBox.Text = StringTable.GetString0()
        GetMaskedInputBox.Text = StringTable.GetString0()
        GetNameTextBox.Text = StringTable.GetString0()
        GetCodeTextBox.Text = StringTable.GetString0()
        GetDescriptionTextBox.Text = StringTable.GetString0()
    End Sub

End Class
End Namespace
