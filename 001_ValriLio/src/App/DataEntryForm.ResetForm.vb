Imports System.Data.OleDb
Imports mySWTOOL.melraRel
Imports DataEntry
Imports App.Forms
Imports Localization.StringTable


Namespace App
Partial Public Class DataEntryForm
    Inherits Form

#Region " 定義全域變數 "
    Dim _baseSql As String
    Public RecordId As Integer
    Dim _comboIndex As Integer
    Dim HelpIndex As Integer

    Dim _editingExisting As Boolean
    Public IsDirty As Boolean
    Public CurrentId As Integer

    Public ReadOnly AdminRole As Object
    Public ReadOnly ModeSummary As Object

    Dim NextSequence As Integer

    Dim LockLevel As Integer
#End Region
#Region " 界面控制 "
    Private Sub ResetForm()
        If CloseRequested Then Close() : Exit Sub
        If DateFilterMode = 0 Then
            If CurrentId > 0 Then
                If StatusComboBox.SelectedIndex <> 1 Or CurrentMode = ModeSummary Or CurrentMode = AdminRole Then
                    If Val(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringAt7227() & CurrentId & StringAt7228() & _cycle, True)) = 0 Then

                        If MsgBox(StringAt7229() & Textbox1.Text & StringAt7230(), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, GetText3687() & _documentCode & GetString1121() & CurrentId, False, True, DefaultText())

                        End If
                    End If

                End If
            End If
        End If
        CurrentId = 0
        NextSequence = 0
        HelpIndex = 0
        RecordId = 0
        _comboIndex = 0
        LockLevel = 0
        Label2.Visible = True
        DetailBox.Visible = True
        If DateFilterMode > 0 Then

        Else
            If CurrentMode = ModeSummary Then PrintButton.Visible = True : GetButton04.Visible = True
            GetRadioButton23.Visible = True
            GetRadioButton13.Visible = True
            GetButton1.Visible = True
            GetVerifyGstinButton.Visible = True
        End If
        GridPanel.Enabled = True
        GetClearButton.Visible = True
        Panel1.Visible = False
        GridPanel2.Visible = False
        GetPanel3.Visible = False
        _editingExisting = False
        IsDirty = False
        Caption29.Visible = False
        GetPanel02.Visible = False
        GetCheckBox2.Visible = False
        GetPanel12.Visible = False
        GetListPanel2.Visible = False
        GetNotesTextbox.Text = DefaultText()
        DataGrid1.Focus()
    End Sub

    Private Sub LoadGridRow(Optional ByVal rowIndex As Integer = 0, Optional ByVal reader As OleDbDataReader = Nothing)

        Dim command As OleDbCommand = Nothing
        Dim id As Integer
        id = CurrentId

        Try

            If IsNothing(reader) Then

                If Not _editingExisting Then DataGrid1.Rows.Add(1) : rowIndex = DataGrid1.RowCount - 1 : DataGrid1.Item(GetColumn35.Name, rowIndex).Value = id Else rowIndex = DataGrid1.CurrentCell.RowIndex

                If _baseSql.ToUpper.IndexOf(SqlWhereToken) > 0 Then
                    command = New OleDbCommand(_baseSql & GetString1079() & DataGrid1.Item(GetColumn35.Name, rowIndex).Value, DataHelpers.ConnectionHolder2.connectionString)
                Else
                    command = New OleDbCommand(_baseSql & LazyString2126() & DataGrid1.Item(GetColumn35.Name, rowIndex).Value, DataHelpers.ConnectionHolder2.connectionString)
                End If
                reader = command.ExecuteReader
                reader.Read()
            End If

            If (reader.HasRows) Then

                Try
                    DataGrid1.Item(StringAt6546(), rowIndex).Value = reader(GetStringSlot2423).ToString.Trim
                Catch
                End Try


                DataGrid1.Rows(rowIndex).Cells(GetCheckBoxColumn1.Name).Value = reader(LazyString2231)

                DataGrid1.Rows(rowIndex).Cells(GetColumn35.Name).Value = reader(RecordKeyField)
                DataGrid1.Rows(rowIndex).Cells(GetColumn32.Name).Value = reader(CachedString784)
                DataGrid1.Rows(rowIndex).Cells(GetColumn31.Name).Value = reader(StringAt6489)
                DataGrid1.Rows(rowIndex).Cells(GetColumn33.Name).Value = reader(GetString837)
                DataGrid1.Rows(rowIndex).Cells(GetTextColumn16.Name).Value = IIf(reader(CachedText1315) = 2, GetString3807, CachedText1437)


                DataGrid1.Rows(rowIndex).Cells(GetTextColumn19.Name).Value = reader(CachedString723)
                DataGrid1.Rows(rowIndex).Cells(GetTextColumn20.Name).Value = DatePicker1.SetDateInShowFormat(reader(CachedString723), True)
                DataGrid1.Rows(rowIndex).Cells(GetTextColumn21.Name).Value = reader(GetStringSlot2395)

                '新增檢驗項目、說明
                DataGrid1.Rows(rowIndex).Cells(GetColumn28.Name).Value = reader(StringAt6484)
                DataGrid1.Rows(rowIndex).Cells(GetTextColumn222.Name).Value = reader(InspectionItemField)
                DataGrid1.Rows(rowIndex).Cells(GetTextColumn23.Name).Value = reader(GetStringSlot2642)
                DataGrid1.Rows(rowIndex).Cells(GetColumn15.Name).Value = reader(StringAt6454)
                DataGrid1.Rows(rowIndex).Cells(GetColumn14.Name).Value = reader(CachedText6028)
                DataGrid1.Rows(rowIndex).Cells(GetColumn21.Name).Value = reader(StringAt6469)

                '檢驗完成時間
                DataGrid1.Rows(rowIndex).Cells(GetColumn17.Name).Value = ImportModule.CountDaysBetween(reader(CompletionDateField), reader(StringAt7231), True)

                Try
                    DataGrid1.Rows(rowIndex).Cells(GetColumn18.Name).Value = ImportModule.CountDaysBetween(reader(StringAt7231), GetDatePicker.SetDateInSaveFormat(), True)

                    If DateFilterMode > 0 Then
                        DataGrid1.Rows(rowIndex).Cells(GetColumn51.Name).Value = ToolModule.SetDateInShowFormat(reader(StringAt6539).ToString)
                        DataGrid1.Rows(rowIndex).Cells(GetColumn52.Name).Value = reader(StringAt6539).ToString
                    End If
                Catch
                End Try


                DataGrid1.Rows(rowIndex).Cells(GetColumn18.Name).Value = ImportModule.CountDaysBetween(reader(StringAt7231), DataHelpers.SystemDateText, True)
                DataGrid1.Rows(rowIndex).Cells(GetColumn20.Name).Value = CompletionDatePicker.SetDateInShowFormat(reader(StringAt7231), True)

                Try
                    DataGrid1.Rows(rowIndex).Cells(GetColumn19.Name).Value = reader(StringAt7231)

                Catch
                End Try

                '檢驗初判日期、 初判時間
                DataGrid1.Rows(rowIndex).Cells(GetColumn24.Name).Value = InitialDatePicker.SetDateInShowFormat(reader(StringAt7232), True)
                DataGrid1.Rows(rowIndex).Cells(GetColumn25.Name).Value = (reader(StringAt7233))

                '抽樣/囑託日期、 抽樣/囑託時間
                DataGrid1.Rows(rowIndex).Cells(GetColumn22.Name).Value = SamplingDatePicker.SetDateInShowFormat(reader(StringAt7234), True)
                DataGrid1.Rows(rowIndex).Cells(GetColumn23.Name).Value = (reader(StringAt7235))

                DataGrid1.Rows(rowIndex).Cells(GetColumn10.Name).Value = (reader(DetailField1))
                DataGrid1.Rows(rowIndex).Cells(GetColumn11.Name).Value = (reader(DetailField2))
                DataGrid1.Rows(rowIndex).Cells(GetColumn12.Name).Value = (reader(DetailField3))

                DataGrid1.Rows(rowIndex).Cells(GetColumn13.Name).Value = (reader(GetStringSlot2476))
                DataGrid1.Rows(rowIndex).Cells(GetColumn27.Name).Value = (reader(GetStringSlot2512))
                DataGrid1.Rows(rowIndex).Cells(GetColumn07.Name).Value = (reader(StringAt6445))
                DataGrid1.Rows(rowIndex).Cells(GetColumn08.Name).Value = (reader(GetStringSlot2464))
                DataGrid1.Rows(rowIndex).Cells(GetTextColumn25.Name).Value = (reader(CachedString732))

                DataGrid1.Rows(rowIndex).Cells(GetColumn30.Name).Value = (reader(StringAt6487))
                DataGrid1.Rows(rowIndex).Cells(GetColumn04.Name).Value = (reader(CachedString767))
                DataGrid1.Rows(rowIndex).Cells(GetColumn09.Name).Value = (reader(GetStringSlot2501))

                DataGrid1.Rows(rowIndex).Cells(GetColumn29.Name).Value = (reader(GetStringSlot2366))
                DataGrid1.Rows(rowIndex).Cells(GetTextColumn18.Name).Value = (reader(GetStringSlot2370))
                DataGrid1.Rows(rowIndex).Cells(GetColumn26.Name).Value = (reader(StringAt6480))

                If CurrentMode = ModeSummary Then

                    DataGrid1.Rows(rowIndex).Cells(GetColumn34.Name).Value = Val(reader(StringAt6497).ToString)


                    If Val(reader(StringAt6497).ToString) = 1 Then
                        DataGrid1.Rows(rowIndex).Cells(GetColumn34.Name).Style.BackColor = Color.Brown
                    ElseIf Val(reader(StringAt6497).ToString) = 2 Then
                        DataGrid1.Rows(rowIndex).Cells(GetColumn34.Name).Style.BackColor = Color.MistyRose
                    End If

                End If

                DataGrid1.Rows(rowIndex).Cells(GetTextColumn17.Name).Value = reader(GetStringSlot2368)
                DataGrid1.Rows(rowIndex).Cells(GetColumn36.Name).Value = reader(GetStringSlot2655).ToString.Trim
                If reader(GetStringSlot2655).ToString = GetString1018 Then
                    DataGrid1.Rows(rowIndex).Cells(GetTextColumn21.Name).Style.BackColor = Color.Coral
                Else
                    DataGrid1.Rows(rowIndex).Cells(GetTextColumn21.Name).Style.BackColor = Color.White
                End If
                Try
                    DataGrid1.Item(StringAt6436, rowIndex).Value = reader(StringAt6434).ToString.Trim
                    If DataGrid1.Item(StringAt6436, rowIndex).Value <> DefaultText() Then
                        DataGrid1.Rows(rowIndex).DefaultCellStyle.BackColor = Color.MintCream
                    Else
                        DataGrid1.Rows(rowIndex).DefaultCellStyle.BackColor = Color.White
                    End If

                Catch

                End Try

                Try
                    Dim thirdFlag As String = GetString1102
                    If CurrentMode = ModeSummary Then
                        thirdFlag = reader(StringAt6517).ToString.Trim

                    End If
                    Dim fourthFlag As String = GetString1102
                    Try
                        If CurrentMode = ModeSummary Then
                            fourthFlag = IIf(reader(CachedString413).ToString.Trim = GetString1018, GetString1018, GetString1102)
                        End If
                    Catch
                    End Try

                    If HideDetails And reader(StringAt6523).ToString = GetString1102 Or HighlightEmptySecond And reader(StringAt6520).ToString = GetString1102 Or HighlightEmptyThird And thirdFlag = GetString1102 Or HighlightEmptyFourth And fourthFlag = GetString1102 Then
                        DataGrid1.Rows(rowIndex).DefaultCellStyle.BackColor = Color.MistyRose
                    ElseIf Not HideDetails And reader(StringAt6523).ToString = GetString1018 Or Not HighlightEmptySecond And reader(StringAt6520).ToString = GetString1018 Or Not HighlightEmptyThird And thirdFlag = GetString1018 Or Not HighlightEmptyFourth And fourthFlag = GetString1018 Then
                        DataGrid1.Rows(rowIndex).DefaultCellStyle.BackColor = Color.MistyRose
                    End If
                Catch
                End Try

                DataGrid1.Rows(rowIndex).Cells(GetColumn38.Name).Value = reader(StringAt6503)
                DataGrid1.Rows(rowIndex).Cells(GetColumn41.Name).Value = reader(StringAt6510)
                DataGrid1.Rows(rowIndex).Cells(GetColumn39.Name).Value = reader(DecodedText3409)
                DataGrid1.Rows(rowIndex).Cells(GetColumn37.Name).Value = reader(StringAt7236)
                DataGrid1.Rows(rowIndex).Cells(GetColumn40.Name).Value = reader(StringAt6508)
                DataGrid1.Rows(rowIndex).Cells(GetTextColumn24.Name).Value = reader(StringAt7237).ToString.Trim
                Try
                    If reader(StringAt6533) > 0 Then
                        DataGrid1.Rows(rowIndex).Cells(GetColumn05.Name).Value = reader(StringAt6439).ToString.Trim
                        DataGrid1.Rows(rowIndex).Cells(GetColumn06.Name).Value = reader(StringAt6442).ToString.Trim

                    End If
                    DataGrid1.Rows(rowIndex).Cells(GetColumn50.Name).Value = reader(StringAt6533)


                Catch
                End Try

                Try
                    DataGrid1.Rows(rowIndex).Cells(GetColumn16.Name).Value = reader(StringAt6456).ToString
                Catch

                End Try


                Try
                    DataGrid1.Rows(rowIndex).Cells(GetCheckBoxColumn2.Name).Value = reader(StringAt6431)
                Catch

                End Try

                Try
                    If _viewMode = 2 Then
                        DataGrid1.Rows(rowIndex).Cells(GetColumn42.Name).Value = reader(StringAt6513)
                        DataGrid1.Rows(rowIndex).Cells(GetColumn43.Name).Value = DatePicker1.SetDateInShowFormat(reader(GetString4673), True)
                    End If
                Catch

                End Try


                Try
                    DataGrid1.Rows(rowIndex).Cells(StringAt6532).Value = reader(StringAt6530)
                    DataGrid1.Rows(rowIndex).Cells(StringAt6529).Value = reader(StringAt6527)
                Catch

                End Try

                Try
                    DataGrid1.Rows(rowIndex).Cells(StringAt6438).Value = reader(StringAt6437)

                Catch

                End Try

            End If
        Catch
        End Try

        If Not IsNothing(command) Then

            Call DataHelpers.ExecuteNonQuery(command, reader, Nothing)
            UpdateControlStates()

        End If

    End Sub



#End Region


End Class
End Namespace
