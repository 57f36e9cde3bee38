Imports System.Data.OleDb
Imports App.Forms
Imports Localization
Imports mySWTOOL.melraRel
Imports Excel = Microsoft.Office.Interop.Excel

Namespace App
Partial Public Class ReportForm3
    Inherits Form

    Public Function GenerateReport(pic_k As Integer, exceltemplet As String, productno As String, productnoi As String, str_Title As String, Optional ByRef progresbar As ProgressBar = Nothing, Optional mysignsimple_label As Label = Nothing) As String
        Dim str_filename As String = StringTable.BlankText()
        Dim str_sourcefilename As String = StringTable.BlankText()
        Dim objExcel As Excel.Application = Nothing
        Dim objWorkBooks As Excel.Workbooks = Nothing
        Dim mysheet As Excel.Worksheet = Nothing
        Dim myBooks As Excel.Workbook = Nothing
        Dim myproduct As String = StringTable.BlankText()
        Dim ht_goods As ArrayList = Nothing
        Dim mysheets As Object = Nothing
        Dim mytitle1 As String = StringTable.BlankText()
        Dim str_worksheet As String = StringTable.BlankText()
        Dim str_worksheet2 As String = StringTable.BlankText()
        Select Case pic_k
            Case 20
                If DataHelpers.RunCounter = 2020 Then
                    str_worksheet = StringTable.GetString10139()
                Else
                    str_worksheet = StringTable.GetString10140()
                End If
                str_worksheet2 = StringTable.GetString4017()
            Case 13
                str_worksheet2 = StringTable.GetString10298()
                str_worksheet = StringTable.CachedString9664()
            Case 14
                str_worksheet2 = StringTable.Category14Name()
                str_worksheet = StringTable.GetString10136()
            Case 15
                str_worksheet2 = StringTable.GetString885()
                str_worksheet = StringTable.GetString10137()
            Case 16
                str_worksheet2 = StringTable.GetString886()
                str_worksheet = StringTable.GetString10138()
            Case Else
                str_worksheet2 = AppUtils.GetLabel(pic_k, StringTable.BlankText(), False, 0)
                str_worksheet = StringTable.GetCachedString2838() & CStr(pic_k)
        End Select
        If productno <> StringTable.BlankText() Then str_worksheet = productno
        If IsNothing(mysignsimple_label) Then mysignsimple_label = New Label
        If IsNothing(progresbar) Then progresbar = New ProgressBar
        Dim myrow_star As Integer = 5
        Try
            str_sourcefilename = StringTable.GetString10299()
            If Not Forms2.FileHelper.FileSystem.FileExists(DataHelpers.mytopdir & StringTable.GetString1043() & str_sourcefilename) Then
                MsgBox(StringTable.GetString10300(), MsgBoxStyle.Information)
                Return StringTable.BlankText()
            Else
                str_filename = DataHelpers.mypublishdir & StringTable.GetString10301() & str_worksheet2 & StringTable.ReportFileExtension()
                If Forms2.FileHelper.FileSystem.FileExists(str_filename) Then
                    Try
                        Forms2.FileHelper.FileSystem.DeleteFile(str_filename)
                    Catch
                        MsgBox(Err.Description)
                        Return StringTable.BlankText()
                    End Try
                End If
                Forms2.FileHelper.FileSystem.CopyFile(DataHelpers.mytopdir & StringTable.GetString1043() & str_sourcefilename, str_filename, True)
                Try
                    objExcel = New Excel.Application
                    objWorkBooks = objExcel.Workbooks
                    myBooks = objWorkBooks.Open(str_filename)
                Catch
                    MsgBox(Err.Description, MsgBoxStyle.Information)
                    If Not IsNothing(objExcel) Then objExcel.Quit()
                    Return StringTable.BlankText()
                End Try
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Information)
            Return StringTable.BlankText()
        End Try
        Try
            If exceltemplet = StringTable.DetailModeText() Or exceltemplet = StringTable.GetStringSlot2561() Or exceltemplet = StringTable.BlankText() Then
                Dim mysheetcount As Integer = IIf(exceltemplet = StringTable.BlankText(), 1, 0)
                For i As Integer = 0 To mysheetcount
                    If mysheetcount = 1 Then
                        Select Case i
                            Case 0
                                exceltemplet = StringTable.DetailModeText()
                            Case 1
                                str_Title = StringTable.BlankText()
                                exceltemplet = StringTable.GetStringSlot2561()
                        End Select
                    End If
                    Try
                        myproduct = IIf(exceltemplet = StringTable.DetailModeText(), StringTable.GetString10302(), StringTable.GetString10303())
                        mysignsimple_label.Text = exceltemplet & StringTable.GetString10304()
                        progresbar.Value = 0
                        progresbar.Step = 1
                        progresbar.Visible = True
                        mysignsimple_label.Visible = True
                        progresbar.BringToFront()
                        mysignsimple_label.BringToFront()
                        Try
                            If Not mysheetcount = 1 Then
                                If exceltemplet = StringTable.DetailModeText() Then
                                    CallByName(myBooks.Worksheets(StringTable.GetString10302()), StringTable.SheetFlagProperty(), CallType.Let, True)
                                    CallByName(myBooks.Worksheets(StringTable.GetString10303()), StringTable.SheetFlagProperty(), CallType.Let, False)
                                    mysheet = myBooks.Worksheets.Item(myproduct)
                                    myBooks.CheckCompatibility = False
                                Else
                                    CallByName(myBooks.Worksheets(StringTable.GetString10303()), StringTable.SheetFlagProperty(), CallType.Let, True)
                                    CallByName(myBooks.Worksheets(StringTable.GetString10302()), StringTable.SheetFlagProperty(), CallType.Let, False)
                                    mysheet = myBooks.Worksheets.Item(myproduct)
                                    myBooks.CheckCompatibility = False
                                End If
                            Else
                                CallByName(myBooks.Worksheets(StringTable.GetString10303()), StringTable.SheetFlagProperty(), CallType.Let, True)
                                CallByName(myBooks.Worksheets(StringTable.GetString10302()), StringTable.SheetFlagProperty(), CallType.Let, True)
                                mysheet = myBooks.Worksheets.Item(myproduct)
                                myBooks.CheckCompatibility = False
                            End If
                        Catch ex As Exception
                        End Try
                        Try
                            CallByName(mysheet.Cells(2, StringTable.LazyString2010()), StringTable.CellProperty(), CallType.Let, DataHelpers.SettingsStore(DataHelpers.HeaderLine1Index))
                            CallByName(mysheet.Cells(3, StringTable.LazyString2010()), StringTable.CellProperty(), CallType.Let, DataHelpers.SettingsStore(DataHelpers.HeaderLine2Index))
                            CallByName(mysheet.Cells(2, StringTable.PeriodColumn()), StringTable.CellProperty(), CallType.Let, CStr(DataHelpers.RunCounter) & StringTable.CachedText1480() & Mid(CStr(DataHelpers.RunCounter + 1), 3, 2))
                            CallByName(mysheet.Cells(2, IIf(exceltemplet = StringTable.DetailModeText(), StringTable.GetString3807(), StringTable.MergeEndColumn())), StringTable.CellProperty(), CallType.Let, str_worksheet2)
                        Catch
                        End Try
                        myrow_star = 6
                    Catch
                    End Try
                    Dim myinoutcount As Integer = IIf(str_Title = StringTable.BlankText(), 1, 0)
                    For mmm As Object = 0 To IIf(str_Title = StringTable.BlankText(), 1, 0)
                        If myinoutcount = 1 Then
                            Select Case mmm
                                Case 0
                                    str_Title = StringTable.GetString10297()
                                Case 1
                                    str_Title = StringTable.CachedString9999()
                            End Select
                        End If
                        If exceltemplet = StringTable.DetailModeText() Then
                            If Not myinoutcount = 1 Then
                                If str_Title = StringTable.GetString10297() Then
                                    ht_goods = QueryRecords(DataHelpers.Db.connectionString, StringTable.GetString4004(), StringTable.GetString4005(), StringTable.GetString10305() & productnoi & str_worksheet & StringTable.GetString10306(), False, True)
                                Else
                                    ht_goods = QueryRecords(DataHelpers.Db.connectionString, StringTable.CachedString9729(), StringTable.BlankText(), StringTable.GetString10307() & productnoi & str_worksheet & StringTable.GetString10308(), False, False)
                                End If
                            Else
                                Select Case mmm
                                    Case 0
                                        ht_goods = QueryRecords(DataHelpers.Db.connectionString, StringTable.GetString4004(), StringTable.GetString4005(), StringTable.GetString10305() & productnoi & str_worksheet & StringTable.GetString10306(), False, True)
                                    Case 1
                                        ht_goods = QueryRecords(DataHelpers.Db.connectionString, StringTable.CachedString9729(), StringTable.BlankText(), StringTable.GetString10307() & productnoi & str_worksheet & StringTable.GetString10308(), False, False)
                                End Select
                            End If
                        Else
                            If Not myinoutcount = 1 Then
                                If str_Title = StringTable.GetString10297() Then
                                    ht_goods = QueryRecords(DataHelpers.Db.connectionString, StringTable.GetText3628(), StringTable.GetText3629(), StringTable.GetString10309() & productnoi & str_worksheet & StringTable.GetString10310(), True, True)
                                Else
                                    ht_goods = QueryRecords(DataHelpers.Db.connectionString, StringTable.CachedString9729(), StringTable.BlankText(), StringTable.GetString10311() & productnoi & str_worksheet & StringTable.GetString10308(), True, False)
                                End If
                            Else
                                Select Case mmm
                                    Case 0
                                        ht_goods = QueryRecords(DataHelpers.Db.connectionString, StringTable.GetText3628(), StringTable.GetText3629(), StringTable.GetString10309() & productnoi & str_worksheet & StringTable.GetString10310(), True, True)
                                    Case 1
                                        ht_goods = QueryRecords(DataHelpers.Db.connectionString, StringTable.CachedString9729(), StringTable.BlankText(), StringTable.GetString10312() & productnoi & str_worksheet & StringTable.GetString10308(), True, False)
                                End Select
                            End If
                        End If
                        If ht_goods.Count > 0 Then
                            If exceltemplet = StringTable.GetStringSlot2561() Then
                                CallByName(mysheet.Cells(myrow_star, StringTable.CachedText1436()), StringTable.CellProperty(), CallType.Let, IIf(str_Title = StringTable.GetString10297(), StringTable.GetString10313(), StringTable.GetString10314()))
                            Else
                                CallByName(mysheet.Cells(myrow_star, StringTable.CachedText1436()), StringTable.CellProperty(), CallType.Let, IIf(str_Title = StringTable.GetString10297(), StringTable.GetString10315(), StringTable.GetString10316()))
                            End If
                            Try
                                mysheet.Range(StringTable.CachedText1436() & CStr(myrow_star), StringTable.MergeEndColumn() & CStr(myrow_star)).Merge()
                                mysheet.Range(StringTable.CachedText1436() & CStr(myrow_star), StringTable.MergeEndColumn() & CStr(myrow_star)).HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
                                mysheet.Range(StringTable.CachedText1436() & CStr(myrow_star), StringTable.MergeEndColumn() & CStr(myrow_star)).Interior.Color = Color.LightYellow
                                mysheet.Range(StringTable.CachedText1436() & CStr(myrow_star), StringTable.MergeEndColumn() & CStr(myrow_star)).Font.Color = RGB(7, 80, 161)
                                mysheet.Range(StringTable.CachedText1436() & CStr(myrow_star), StringTable.MergeEndColumn() & CStr(myrow_star)).Font.Name = StringTable.ReportFontName()
                                mysheet.Range(StringTable.CachedText1436() & CStr(myrow_star), StringTable.MergeEndColumn() & CStr(myrow_star)).Font.Bold = True
                                mysheet.Range(StringTable.CachedText1436() & CStr(myrow_star), StringTable.MergeEndColumn() & CStr(myrow_star)).Font.Size = 11
                            Catch
                            End Try
                            myrow_star = myrow_star + 1
                            Dim j As Integer
                            For j = 0 To ht_goods.Count - 1
                                Try
                                    mytitle1 = TextFormatter.PadLeft(CStr(ToolModule.GetDay(CStr(ht_goods(j)(19)), False)), 2, "0"c) & StringTable.CachedText1480() & PeriodHelpers.MonthAbbreviation(DataHelpers.ParseCodeSegment(CStr(ht_goods(j)(19)), False)) & StringTable.CachedText1480() & CStr(ToolModule.GetYear(CStr(ht_goods(j)(19)), False))
                                    If str_Title = StringTable.GetString10297() Then
                                        Try
                                            progresbar.Value = 0
                                            progresbar.Maximum = CallByName(ht_goods(j)(21), StringTable.GetString823(), CallType.Get) - 1
                                            progresbar.Visible = True
                                        Catch
                                        End Try
                                        Dim idx_22 As Integer
                                        For idx_22 = 0 To CallByName(ht_goods(j)(21), StringTable.GetString823(), CallType.Get) - 1
                                            Try
                                                progresbar.Value += 1
                                            Catch
                                            End Try
                                            progresbar.Update()
                                            mysheets = ht_goods(j)(21)(idx_22)
                                            Try
                                                CallByName(mysheet.Cells(myrow_star, StringTable.CachedText1436()), StringTable.CellProperty(), CallType.Let, ht_goods(j)(0))
                                                CallByName(mysheet.Cells(myrow_star, StringTable.DirectionColumn()), StringTable.CellProperty(), CallType.Let, IIf(str_Title = StringTable.GetString10297(), StringTable.GetString10297(), StringTable.CachedString9999()))
                                                CallByName(mysheet.Cells(myrow_star, StringTable.CachedString700()), StringTable.CellProperty(), CallType.Let, ht_goods(j)(1))
                                                CallByName(mysheet.Cells(myrow_star, StringTable.LazyString2010()), StringTable.CellProperty(), CallType.Let, ht_goods(j)(2))
                                                CallByName(mysheet.Cells(myrow_star, StringTable.CachedText1434()), StringTable.CellProperty(), CallType.Let, ht_goods(j)(3))
                                                CallByName(mysheet.Cells(myrow_star, StringTable.CachedText1208()), StringTable.CellProperty(), CallType.Let, ht_goods(j)(4))
                                                If exceltemplet = StringTable.DetailModeText() Then
                                                    CallByName(mysheet.Cells(myrow_star, StringTable.PeriodColumn()), StringTable.CellProperty(), CallType.Let, ht_goods(j)(6))
                                                    CallByName(mysheet.Cells(myrow_star, StringTable.DateColumn()), StringTable.CellProperty(), CallType.Let, mytitle1)
                                                    CallByName(mysheet.Cells(myrow_star, StringTable.GetString3807()), StringTable.CellProperty(), CallType.Let, Val(ht_goods(j)(7)))
                                                    CallByName(mysheet.Cells(myrow_star, StringTable.MergeEndColumn()), StringTable.CellProperty(), CallType.Let, ht_goods(j)(8))
                                                    CallByName(mysheet.Cells(myrow_star, StringTable.DetailColumn()), StringTable.CellProperty(), CallType.Let, ht_goods(j)(9))
                                                    CallByName(mysheet.Cells(myrow_star, StringTable.CachedText1209()), StringTable.CellProperty(), CallType.Let, mysheets(0))
                                                    CallByName(mysheet.Cells(myrow_star, StringTable.GetText3650()), StringTable.CellProperty(), CallType.Let, mysheets(1))
                                                    CallByName(mysheet.Cells(myrow_star, StringTable.GetString1102()), StringTable.CellProperty(), CallType.Let, mysheets(2))
                                                    CallByName(mysheet.Cells(myrow_star, StringTable.LazyString2147()), StringTable.CellProperty(), CallType.Let, mysheets(3))
                                                    CallByName(mysheet.Cells(myrow_star, StringTable.CachedText1210()), StringTable.CellProperty(), CallType.Let, mysheets(4))
                                                    CallByName(mysheet.Cells(myrow_star, StringTable.GetText3649()), StringTable.CellProperty(), CallType.Let, mysheets(5))
                                                    CallByName(mysheet.Cells(myrow_star, StringTable.CachedText1438()), StringTable.CellProperty(), CallType.Let, ht_goods(j)(16))
                                                    CallByName(mysheet.Cells(myrow_star, StringTable.CachedText1437()), StringTable.CellProperty(), CallType.Let, ht_goods(j)(17))
                                                Else
                                                    CallByName(mysheet.Cells(myrow_star, StringTable.PeriodColumn()), StringTable.CellProperty(), CallType.Let, ht_goods(j)(18))
                                                    CallByName(mysheet.Cells(myrow_star, StringTable.DateColumn()), StringTable.CellProperty(), CallType.Let, ht_goods(j)(6))
                                                    CallByName(mysheet.Cells(myrow_star, StringTable.GetString3807()), StringTable.CellProperty(), CallType.Let, mytitle1)
                                                    CallByName(mysheet.Cells(myrow_star, StringTable.MergeEndColumn()), StringTable.CellProperty(), CallType.Let, Val(ht_goods(j)(7)))
                                                    CallByName(mysheet.Cells(myrow_star, StringTable.DetailColumn()), StringTable.CellProperty(), CallType.Let, ht_goods(j)(8))
                                                    CallByName(mysheet.Cells(myrow_star, StringTable.CachedText1209()), StringTable.CellProperty(), CallType.Let, ht_goods(j)(9))
                                                    CallByName(mysheet.Cells(myrow_star, StringTable.GetText3650()), StringTable.CellProperty(), CallType.Let, mysheets(0))
                                                    CallByName(mysheet.Cells(myrow_star, StringTable.GetString1102()), StringTable.CellProperty(), CallType.Let, mysheets(1))
                                                    CallByName(mysheet.Cells(myrow_star, StringTable.LazyString2147()), StringTable.CellProperty(), CallType.Let, mysheets(2))
                                                    CallByName(mysheet.Cells(myrow_star, StringTable.CachedText1210()), StringTable.CellProperty(), CallType.Let, mysheets(3))
                                                    CallByName(mysheet.Cells(myrow_star, StringTable.GetText3649()), StringTable.CellProperty(), CallType.Let, mysheets(4))
                                                    CallByName(mysheet.Cells(myrow_star, StringTable.CachedText1438()), StringTable.CellProperty(), CallType.Let, mysheets(5))
                                                    CallByName(mysheet.Cells(myrow_star, StringTable.CachedText1437()), StringTable.CellProperty(), CallType.Let, ht_goods(j)(16))
                                                    CallByName(mysheet.Cells(myrow_star, StringTable.CachedText1416()), StringTable.CellProperty(), CallType.Let, ht_goods(j)(17))
                                                End If
                                                If str_Title = StringTable.GetString10297() Then
                                                    mysheet.Range(StringTable.CachedText1436() & CStr(myrow_star), StringTable.CachedText1416() & CStr(myrow_star)).Font.Color = Color.RoyalBlue
                                                Else
                                                    mysheet.Range(StringTable.CachedText1436() & CStr(myrow_star), StringTable.CachedText1416() & CStr(myrow_star)).Font.Color = Color.Purple
                                                End If
                                                If ht_goods(j)(1) = StringTable.GetText3650() Then
                                                    If exceltemplet = StringTable.DetailModeText() Then
                                                        mysheet.Range(StringTable.CachedText1436() & CStr(myrow_star), StringTable.CachedText1437() & CStr(myrow_star)).Interior.Color = RGB(245, 255, 245)
                                                    Else
                                                        mysheet.Range(StringTable.CachedText1436() & CStr(myrow_star), StringTable.CachedText1416() & CStr(myrow_star)).Interior.Color = RGB(245, 255, 245)
                                                    End If
                                                End If
                                            Catch
                                            End Try
                                            myrow_star = myrow_star + 1
                                        Next
                                    Else
                                        Try
                                            If j = 0 Then
                                                progresbar.Value = 0
                                                progresbar.Maximum = ht_goods.Count
                                            End If
                                            progresbar.Visible = True
                                        Catch
                                        End Try
                                        Try
                                            progresbar.Value += 1
                                        Catch
                                        End Try
                                        progresbar.Update()
                                        Try
                                            CallByName(mysheet.Cells(myrow_star, StringTable.CachedText1436()), StringTable.CellProperty(), CallType.Let, ht_goods(j)(0))
                                            CallByName(mysheet.Cells(myrow_star, StringTable.DirectionColumn()), StringTable.CellProperty(), CallType.Let, IIf(str_Title = StringTable.GetString10297(), StringTable.GetString10297(), StringTable.CachedString9999()))
                                            CallByName(mysheet.Cells(myrow_star, StringTable.CachedString700()), StringTable.CellProperty(), CallType.Let, ht_goods(j)(1))
                                            CallByName(mysheet.Cells(myrow_star, StringTable.LazyString2010()), StringTable.CellProperty(), CallType.Let, ht_goods(j)(2))
                                            CallByName(mysheet.Cells(myrow_star, StringTable.CachedText1434()), StringTable.CellProperty(), CallType.Let, ht_goods(j)(3))
                                            CallByName(mysheet.Cells(myrow_star, StringTable.CachedText1208()), StringTable.CellProperty(), CallType.Let, ht_goods(j)(4))
                                            If exceltemplet = StringTable.DetailModeText() Then
                                                CallByName(mysheet.Cells(myrow_star, StringTable.PeriodColumn()), StringTable.CellProperty(), CallType.Let, ht_goods(j)(6))
                                                CallByName(mysheet.Cells(myrow_star, StringTable.DateColumn()), StringTable.CellProperty(), CallType.Let, mytitle1)
                                                CallByName(mysheet.Cells(myrow_star, StringTable.GetString3807()), StringTable.CellProperty(), CallType.Let, ht_goods(j)(7))
                                                CallByName(mysheet.Cells(myrow_star, StringTable.MergeEndColumn()), StringTable.CellProperty(), CallType.Let, ht_goods(j)(8))
                                                CallByName(mysheet.Cells(myrow_star, StringTable.DetailColumn()), StringTable.CellProperty(), CallType.Let, ht_goods(j)(9))
                                                CallByName(mysheet.Cells(myrow_star, StringTable.CachedText1209()), StringTable.CellProperty(), CallType.Let, ht_goods(j)(10))
                                                CallByName(mysheet.Cells(myrow_star, StringTable.GetText3650()), StringTable.CellProperty(), CallType.Let, ht_goods(j)(11))
                                                CallByName(mysheet.Cells(myrow_star, StringTable.GetString1102()), StringTable.CellProperty(), CallType.Let, ht_goods(j)(12))
                                                CallByName(mysheet.Cells(myrow_star, StringTable.LazyString2147()), StringTable.CellProperty(), CallType.Let, ht_goods(j)(13))
                                                CallByName(mysheet.Cells(myrow_star, StringTable.CachedText1210()), StringTable.CellProperty(), CallType.Let, ht_goods(j)(14))
                                                CallByName(mysheet.Cells(myrow_star, StringTable.GetText3649()), StringTable.CellProperty(), CallType.Let, ht_goods(j)(15))
                                                CallByName(mysheet.Cells(myrow_star, StringTable.CachedText1438()), StringTable.CellProperty(), CallType.Let, ht_goods(j)(16))
                                                CallByName(mysheet.Cells(myrow_star, StringTable.CachedText1437()), StringTable.CellProperty(), CallType.Let, ht_goods(j)(17))
                                            Else
                                                CallByName(mysheet.Cells(myrow_star, StringTable.PeriodColumn()), StringTable.CellProperty(), CallType.Let, ht_goods(j)(18))
                                                CallByName(mysheet.Cells(myrow_star, StringTable.DateColumn()), StringTable.CellProperty(), CallType.Let, ht_goods(j)(6))
                                                CallByName(mysheet.Cells(myrow_star, StringTable.GetString3807()), StringTable.CellProperty(), CallType.Let, mytitle1)
                                                CallByName(mysheet.Cells(myrow_star, StringTable.MergeEndColumn()), StringTable.CellProperty(), CallType.Let, ht_goods(j)(7))
                                                CallByName(mysheet.Cells(myrow_star, StringTable.DetailColumn()), StringTable.CellProperty(), CallType.Let, ht_goods(j)(8))
                                                CallByName(mysheet.Cells(myrow_star, StringTable.CachedText1209()), StringTable.CellProperty(), CallType.Let, ht_goods(j)(9))
                                                CallByName(mysheet.Cells(myrow_star, StringTable.GetText3650()), StringTable.CellProperty(), CallType.Let, ht_goods(j)(10))
                                                CallByName(mysheet.Cells(myrow_star, StringTable.GetString1102()), StringTable.CellProperty(), CallType.Let, ht_goods(j)(11))
                                                CallByName(mysheet.Cells(myrow_star, StringTable.LazyString2147()), StringTable.CellProperty(), CallType.Let, ht_goods(j)(12))
                                                CallByName(mysheet.Cells(myrow_star, StringTable.CachedText1210()), StringTable.CellProperty(), CallType.Let, ht_goods(j)(13))
                                                CallByName(mysheet.Cells(myrow_star, StringTable.GetText3649()), StringTable.CellProperty(), CallType.Let, ht_goods(j)(14))
                                                CallByName(mysheet.Cells(myrow_star, StringTable.CachedText1438()), StringTable.CellProperty(), CallType.Let, ht_goods(j)(15))
                                                CallByName(mysheet.Cells(myrow_star, StringTable.CachedText1437()), StringTable.CellProperty(), CallType.Let, ht_goods(j)(16))
                                                CallByName(mysheet.Cells(myrow_star, StringTable.CachedText1416()), StringTable.CellProperty(), CallType.Let, ht_goods(j)(17))
                                            End If
                                            If str_Title = StringTable.GetString10297() Then
                                                mysheet.Range(StringTable.CachedText1436() & CStr(myrow_star), StringTable.CachedText1416() & CStr(myrow_star)).Font.Color = Color.RoyalBlue
                                            Else
                                                mysheet.Range(StringTable.CachedText1436() & CStr(myrow_star), StringTable.CachedText1416() & CStr(myrow_star)).Font.Color = Color.Purple
                                            End If
                                            If ht_goods(j)(1) = StringTable.GetText3650() Then
                                                If exceltemplet = StringTable.DetailModeText() Then
                                                    mysheet.Range(StringTable.CachedText1436() & CStr(myrow_star), StringTable.CachedText1437() & CStr(myrow_star)).Interior.Color = RGB(245, 255, 245)
                                                Else
                                                    mysheet.Range(StringTable.CachedText1436() & CStr(myrow_star), StringTable.CachedText1416() & CStr(myrow_star)).Interior.Color = RGB(245, 255, 245)
                                                End If
                                            End If
                                        Catch
                                        End Try
                                        myrow_star = myrow_star + 1
                                    End If
                                Catch
                                End Try
                            Next
                        End If
                        myrow_star = myrow_star + 1
                    Next
                Next
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try

        progresbar.Value = 0
        progresbar.Visible = False
        mysignsimple_label.Visible = False
        mysignsimple_label.Text = StringTable.GetString10317()
        '关闭访问数据库的文件
        If IsNothing(_command) Then
        Else
            Dim myconnection As OleDbConnection = Nothing
            DataHelpers.ExecuteNonQuery(_command, _reader, myconnection)
        End If
        If Not IsNothing(myBooks) Then
            myBooks.Save()
            myBooks.Close(False)
            objWorkBooks.Close()
        End If
        If Not IsNothing(objExcel) Then
            objExcel.Quit()
        End If
        MsgBox(StringTable.GetString10318(), MsgBoxStyle.Information)
        Return str_filename
    End Function

End Class
End Namespace
