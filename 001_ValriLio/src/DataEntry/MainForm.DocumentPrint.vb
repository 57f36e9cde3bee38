Imports System.Data.OleDb
Imports App.Forms
Imports Localization

Namespace DataEntry
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Private Function BuildReport(ByVal KT As Integer) As String
        Dim aShowList As New ArrayList
        Dim aList As New ArrayList
        Dim tmpI As String = StringTable.EmptyText()
        Try
            Dim mTotal As Double = 0
            Dim CountItem As Integer = 1
            '------------------------------------------
            DataHelpers.ConnectionHolder2.Command = New OleDbCommand(StringTable.DocumentQueryText() & DocumentGrid(TextBoxColumn12.Name, KT).Value, DataHelpers.ConnectionHolder2.connectionString)
            DataHelpers.ConnectionHolder2.Reader = DataHelpers.ConnectionHolder2.Command.ExecuteReader
            DataHelpers.ConnectionHolder2.Reader.Read()
            '------------------------------------------
            DataHelpers.ConnectionHolder.Command = New OleDbCommand(StringTable.PartnerQueryText() & DataHelpers.ConnectionHolder2.Reader(StringTable.CachedString784()), DataHelpers.ConnectionHolder.connectionString)
            DataHelpers.ConnectionHolder.Reader = DataHelpers.ConnectionHolder.Command.ExecuteReader
            DataHelpers.ConnectionHolder.Reader.Read()
            '--------------------------------------------------------------------------------
            ReportHelpers.OutputBuffer = My.Computer.FileSystem.ReadAllText(DataHelpers.AppFolder & StringTable.TemplateFileText())
            If tmpI.Trim = StringTable.EmptyText() Then
                tmpI &= ReportHelpers.OutputBuffer.Substring(0, ReportHelpers.OutputBuffer.IndexOf(StringTable.GetCachedString7872()))
            Else
                tmpI += StringTable.CachedText1528() & ReportHelpers.DefaultSlot & StringTable.CachedText1528() & ReportHelpers.OutputBuffer.Substring(ReportHelpers.OutputBuffer.IndexOf(StringTable.GetCachedString7949()) + 6, ReportHelpers.OutputBuffer.IndexOf(StringTable.GetCachedString7872()) - ReportHelpers.OutputBuffer.IndexOf(StringTable.GetCachedString7949()) - 6)
            End If

            '------------------------------------------
            Dim tmpNhanVien As String = CStr(DataHelpers.ReadScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedText1527() & DataHelpers.ConnectionHolder2.Reader(StringTable.CachedString784()), True))
            '-----------------------------------
            aShowList.Add(New Object() {StringTable.CachedText1514(), DataHelpers.SettingsStore(DataHelpers.InfoKey1)})
            aShowList.Add(New Object() {StringTable.GetString5760(), DataHelpers.SettingsStore(DataHelpers.InfoKey2)})
            aShowList.Add(New Object() {StringTable.GetString5761(), DataHelpers.SettingsStore(DataHelpers.InfoKey3)})
            '------------------------------------------
            aShowList.Add(New Object() {StringTable.GetString5770() _
                                       , StringTable.GetCachedString7952() & DataHelpers.SettingsStore(DataHelpers.InfoKey4) _
                                        & IIf(DataHelpers.SettingsStore(DataHelpers.InfoKey4) <> StringTable.EmptyText(), StringTable.GetString5772(), StringTable.EmptyText()) _
                                        & DataHelpers.SettingsStore(DataHelpers.InfoKey5) _
                                        & IIf(DataHelpers.SettingsStore(DataHelpers.InfoKey4) <> StringTable.EmptyText() Or DataHelpers.SettingsStore(DataHelpers.InfoKey5) <> StringTable.EmptyText(), StringTable.JoinText(), StringTable.EmptyText()) _
                                        & DataHelpers.SettingsStore(DataHelpers.InfoKey6) _
                                        & IIf(DataHelpers.SettingsStore(DataHelpers.InfoKey6) <> StringTable.EmptyText(), StringTable.GetString5772(), StringTable.EmptyText()) _
                                        & DataHelpers.SettingsStore(DataHelpers.InfoKey7) _
                                        & IIf(DataHelpers.SettingsStore(DataHelpers.InfoKey8) <> StringTable.EmptyText(), StringTable.GetCachedString7956(), StringTable.EmptyText()) _
                                        & DataHelpers.SettingsStore(DataHelpers.InfoKey8) _
                                        & StringTable.GetCachedString7953() _
                                        & StringTable.JoinText() _
                                        & IIf(DataHelpers.SettingsStore(DataHelpers.InfoKey9) <> StringTable.EmptyText(), StringTable.Text19464() & DataHelpers.SettingsStore(DataHelpers.InfoKey9) & StringTable.GetCachedString7953(), StringTable.EmptyText()) _
                                        & IIf(DataHelpers.SettingsStore(DataHelpers.InfoKey10) <> StringTable.EmptyText(), StringTable.GetString8679() & DataHelpers.SettingsStore(DataHelpers.InfoKey10) & StringTable.GetCachedString7953(), StringTable.EmptyText()) _
                                        & IIf(DataHelpers.SettingsStore(DataHelpers.InfoKey11) <> StringTable.EmptyText(), StringTable.Text19465() & DataHelpers.SettingsStore(DataHelpers.InfoKey11) & StringTable.GetCachedString7953(), StringTable.EmptyText()) _
                                        & IIf(DataHelpers.SettingsStore(DataHelpers.InfoKey12) <> StringTable.EmptyText(), (ReportHelpers.Indent(0) & ReportHelpers.Indent(0) & StringTable.GetString8681()) & DataHelpers.SettingsStore(DataHelpers.InfoKey12) & StringTable.GetCachedString7953() _
                                            & IIf(DataHelpers.SettingsStore(DataHelpers.InfoKey13) <> StringTable.EmptyText(), (ReportHelpers.Indent(0) & ReportHelpers.Indent(0) & StringTable.GetString8682()) & DataHelpers.SettingsStore(DataHelpers.InfoKey13) & StringTable.GetCachedString7953(), StringTable.EmptyText()), StringTable.EmptyText())})
            '-----------------------------------
            aShowList.Add(New Object() {StringTable.EmployeeLabelText(), tmpNhanVien})
            aShowList.Add(New Object() {StringTable.GetString5776(), DataHelpers.ConnectionHolder.Reader(StringTable.GetStringSlot2415())})
            aShowList.Add(New Object() {StringTable.GetString5777(), DataHelpers.ConnectionHolder.Reader(StringTable.GetStringSlot2418()) _
        & IIf(DataHelpers.ConnectionHolder.Reader(StringTable.GetStringSlot2418()) <> StringTable.EmptyText(), StringTable.JoinText2(), StringTable.EmptyText()) _
        & DataHelpers.ConnectionHolder.Reader(StringTable.GetStringSlot2419()) _
        & IIf(DataHelpers.ConnectionHolder.Reader(StringTable.GetStringSlot2418()) <> StringTable.EmptyText() Or DataHelpers.ConnectionHolder.Reader(StringTable.GetStringSlot2419()) <> StringTable.EmptyText() _
        , StringTable.JoinText2(), StringTable.EmptyText()) _
        & DataHelpers.ConnectionHolder.Reader(StringTable.ColumnKey1()) _
        & StringTable.GetString1155() _
        & DataHelpers.ConnectionHolder.Reader(StringTable.ColumnKey2()) _
        & IIf(DataHelpers.ConnectionHolder.Reader(StringTable.ColumnKey3()) <> StringTable.EmptyText() _
                , StringTable.GetString4732(), StringTable.EmptyText()) _
        & DataHelpers.ConnectionHolder.Reader(StringTable.ColumnKey3()) _
        & IIf(DataHelpers.ConnectionHolder.Reader(StringTable.ColumnKey4()) <> StringTable.EmptyText() _
                , StringTable.GetString8912() & DataHelpers.ConnectionHolder.Reader(StringTable.ColumnKey4()) _
                    & IIf(DataHelpers.ConnectionHolder.Reader(StringTable.GetCachedString7954()) <> StringTable.EmptyText() _
                        , StringTable.GetString8686() & DataHelpers.ConnectionHolder.Reader(StringTable.GetCachedString7954()), StringTable.EmptyText()), StringTable.EmptyText())})
            '-----------------------------------------------
            aShowList.Add(New Object() {StringTable.ReportKeyText1(), DataHelpers.ConnectionHolder2.Reader(StringTable.LocalizedText7596())})
            aShowList.Add(New Object() {StringTable.ReportKeyText2(), DataHelpers.ConnectionHolder2.Reader(StringTable.LocalizedText7597())})
            aShowList.Add(New Object() {StringTable.ReportKeyText3(), IIf(Val(DataHelpers.ConnectionHolder2.Reader(StringTable.LocalizedText7598()).ToString) > 0, DataHelpers.ConnectionHolder2.Reader(StringTable.LocalizedText7598()).ToString, StringTable.EmptyText())})
            aShowList.Add(New Object() {StringTable.ReportKeyText4(), Me.DocumentDate.SetDateInShowFormat(CStr(DataHelpers.ConnectionHolder2.Reader(StringTable.DateColumnText())), True)})
            aShowList.Add(New Object() {StringTable.ReportKeyText5(), DataHelpers.ConnectionHolder2.Reader(StringTable.GetStringSlot2417()) & IIf(DataHelpers.ConnectionHolder2.Reader(StringTable.GetStringSlot2417()).ToString.Trim = StringTable.EmptyText(), StringTable.EmptyText(), StringTable.OpenBracketText() & DataHelpers.LookupValue(CStr(DataHelpers.ConnectionHolder2.Reader(StringTable.GetStringSlot2417()))) & StringTable.CloseBracketText())})
            '--------------------------------------------------------
            aShowList.Add(New Object() {StringTable.GetCachedString7993(), ImportModule.RecordValues(ImportModule.RecordIndex1)})
            aShowList.Add(New Object() {StringTable.GetCachedString7997(), IIf(ImportModule.RecordValues(ImportModule.RecordIndex2) = StringTable.GetString1102() And ImportModule.RecordValues(ImportModule.RecordIndex3) = StringTable.GetString1018(), ImportModule.RecordValues(ImportModule.RecordIndex4), ImportModule.RecordValues(ImportModule.RecordIndex5))})
            aShowList.Add(New Object() {StringTable.GetCachedString7998(), ImportModule.RecordValues(ImportModule.RecordIndex4)})
            '-------------------------------------
            aShowList.Add(New Object() {StringTable.GetCachedString8136(), DataHelpers.ValuePrefix & DataHelpers.ConnectionHolder2.Reader(StringTable.AmountColumnText()).ToString.Trim & DataHelpers.ValueSuffix})
            aShowList.Add(New Object() {StringTable.GetCachedString8137(), Me.DocumentDate.SetDateInShowFormat(CStr(DataHelpers.ConnectionHolder2.Reader(StringTable.DateColumnText())), True)})
            aShowList.Add(New Object() {StringTable.ReportKeyText5(), DataHelpers.ConnectionHolder2.Reader(StringTable.GetStringSlot2417()) & IIf(DataHelpers.ConnectionHolder2.Reader(StringTable.GetStringSlot2417()).ToString.Trim = StringTable.EmptyText(), StringTable.EmptyText(), StringTable.OpenBracketText() & DataHelpers.LookupValue(CStr(DataHelpers.ConnectionHolder2.Reader(StringTable.GetStringSlot2417()))) & StringTable.CloseBracketText())})

            aShowList.Add(New Object() {StringTable.GetCachedString7979(), IIf(ImportModule.RecordValues(ImportModule.RecordIndex6) = StringTable.EmptyText(), StringTable.GetCachedString7980(), ImportModule.RecordValues(ImportModule.RecordIndex6))})
            Dim GetValue As Object
            Dim StartY As Integer = 562
            Dim GoodItem As Integer = 3
            If ImportModule.RecordValues(ImportModule.RecordIndex7) > 0 Then
                aShowList.Add(New Object() {StringTable.GetCachedString8037(), IIf(ImportModule.RecordValues(ImportModule.RecordIndex7) = 1, DataHelpers.AppFolder & StringTable.GetCachedString8038(), IIf(ImportModule.RecordValues(ImportModule.RecordIndex7) = 2, DataHelpers.AppFolder & StringTable.GetCachedString8039(), IIf(ImportModule.RecordValues(ImportModule.RecordIndex7) = 3, DataHelpers.AppFolder & StringTable.GetCachedString8040(), ImportModule.RecordValues(ImportModule.RecordIndex8))))})
            Else
                If ImportModule.RecordValues(ImportModule.RecordIndex7) > 0 Then
                    aShowList.Add(New Object() {StringTable.GetCachedString8037(), IIf(ImportModule.RecordValues(ImportModule.RecordIndex7) = 1, DataHelpers.AppFolder & StringTable.GetCachedString8038(), IIf(ImportModule.RecordValues(ImportModule.RecordIndex7) = 2, DataHelpers.AppFolder & StringTable.GetCachedString8039(), IIf(ImportModule.RecordValues(ImportModule.RecordIndex7) = 3, DataHelpers.AppFolder & StringTable.GetCachedString8040(), ImportModule.RecordValues(ImportModule.RecordIndex8))))})
                Else
                    Try
                        StartY += 64
                        GoodItem -= 1
                        GetValue = DataHelpers.ExtractSection(StringTable.GetCachedString8041(), StringTable.GetCachedString8042(), tmpI)
                        If Not IsNothing(GetValue(1)) Then
                            tmpI = GetValue(2) & GetValue(3)
                        End If
                    Catch

                    End Try

                End If

            End If
            '-------------------------------------------------------------------------------------------------------------------------
            Try
                If My.Computer.FileSystem.FileExists(CStr(ImportModule.RecordValues(ImportModule.RecordIndex9))) Then
                    aShowList.Add(New Object() {StringTable.GetCachedString8043(), ImportModule.RecordValues(ImportModule.RecordIndex9)})
                Else
                    '-------------------------------------
                    StartY += 64
                    GoodItem -= 1
                    GetValue = DataHelpers.ExtractSection(StringTable.GetCachedString8044(), StringTable.GetCachedString8045(), tmpI)
                    If Not IsNothing(GetValue(1)) Then
                        tmpI = GetValue(2) & GetValue(3)
                    End If
                    '-----------
                End If
                '------------------------------------------------------------------------------
                GetValue = DataHelpers.ExtractSection(StringTable.GetCachedString8046(), StringTable.GetCachedString8047(), tmpI)
                If Not IsNothing(GetValue(1)) Then
                    GetValue(1) = CallByName(GetValue(1), StringTable.MemberNameText(), CallType.Method, StringTable.GetCachedString8048(), StringTable.GetCachedString8049())
                    GetValue(1) = CallByName(GetValue(1), StringTable.MemberNameText(), CallType.Method, StringTable.GetCachedString8050(), StringTable.GetCachedString8051())
                    '-----
                    If GoodItem > 1 Then
                        GetValue(1) = CallByName(GetValue(1), StringTable.MemberNameText(), CallType.Method, StringTable.GetCachedString8052(), StringTable.GetCachedString8053() & CStr(GoodItem) & StringTable.LazyString1976())
                    Else
                        GetValue(1) = CallByName(GetValue(1), StringTable.MemberNameText(), CallType.Method, StringTable.GetCachedString8052(), StringTable.EmptyText())
                    End If
                    GetValue(1) = CallByName(GetValue(1), StringTable.MemberNameText(), CallType.Method, StringTable.GetCachedString8054(), StringTable.GetCachedString8055() & CStr(StartY) & StringTable.LazyString1976())
                    '--------------------------------------
                    tmpI = GetValue(2) & GetValue(1) & GetValue(3)
                End If
            Catch
            End Try

            '------------------------------------------
            Dim FilterValue As Integer = CInt(BalanceTools.Choice91)
            Dim DocumentId As Integer = CInt(DataHelpers.ConnectionHolder2.Reader(StringTable.IdColumnText()))
            Dim myStringRowCount As Integer = 0
            Dim SoDongToiDaTrenBC As Integer = 0
            Dim StringTDTST As String = StringTable.EmptyText()
            Dim MyCountRowSoluong As Integer = 0
            Dim DKIn As OleDbCommand = Nothing
            Dim ReadItem As OleDbDataReader = Nothing
            Dim IsInTheoHang As Boolean = False
            Dim Maso As Integer = -1
            If _challanNumber = 1 Then
                Dim ChieuInMatHaGiaThamChieu As Integer = 1
                Integer.TryParse(InputBox(StringTable.PromptText(), StringTable.Text16115(), "1"), ChieuInMatHaGiaThamChieu)
                Select Case ChieuInMatHaGiaThamChieu
                    Case 1
                        _challanNumber = 3
                        DKIn = New OleDbCommand(StringTable.ItemQueryText1() & CStr(FilterValue) & StringTable.ItemQueryText2() & CStr(DocumentId) & StringTable.CachedText1495(), DataHelpers.ConnectionHolder2.connectionString)
                    Case 2
                        DKIn = New OleDbCommand(StringTable.ItemQueryText1() & CStr(FilterValue) & StringTable.ItemQueryText2() & CStr(DocumentId) & StringTable.CachedText1495(), DataHelpers.ConnectionHolder2.connectionString)
                    Case 3
                        DKIn = New OleDbCommand(StringTable.ItemQueryText1() & CStr(FilterValue) & StringTable.ItemQueryText2() & CStr(DocumentId) & StringTable.ItemQueryText3(), DataHelpers.ConnectionHolder2.connectionString)
                        IsInTheoHang = True
                    Case Else
                        DKIn = New OleDbCommand(StringTable.ItemQueryText1() & CStr(FilterValue) & StringTable.ItemQueryText2() & CStr(DocumentId) & StringTable.CachedText1495(), DataHelpers.ConnectionHolder2.connectionString)
                End Select

            Else
                DKIn = New OleDbCommand(StringTable.ItemQueryText1() & CStr(FilterValue) & StringTable.ItemQueryText2() & CStr(DocumentId) & StringTable.CachedText1495(), DataHelpers.ConnectionHolder2.connectionString)
            End If
            ReadItem = DKIn.ExecuteReader
            While ReadItem.Read

                Try
                    SoDongToiDaTrenBC = CInt(DataHelpers.ReadScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString8695() & ReadItem(StringTable.GetStringSlot2440()), False))

                    If myStringRowCount < SoDongToiDaTrenBC Then
                        myStringRowCount = SoDongToiDaTrenBC
                    End If
                    '------------------------------------------------------------
                    If SoDongToiDaTrenBC > 0 Then
                        StringTDTST = ReportHelpers.FormatNumberValue(ReadItem(StringTable.GetStringSlot2452()), StringTable.NumberFormatText1() & DataHelpers.RepeatText(StringTable.CachedText1466(), myStringRowCount))
                    Else
                        StringTDTST = ReportHelpers.FormatNumberValue(ReadItem(StringTable.GetStringSlot2452()), StringTable.NumberFormatText2())
                    End If
                    '------------------------------------------------------------------------------
                    MyCountRowSoluong = CInt(DataHelpers.ReadScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString8696() & ReadItem(StringTable.GetStringSlot2440()), False))
                    '-----------------------------------------------------------
                    Dim MatHangDayDu As String = ReadItem(StringTable.CachedString767()).ToString.Trim.Replace(StringTable.CachedText1528(), StringTable.JoinText())
                    If _challanNumber = 1 Then

                        Dim TieuDeDVT As String = StringTable.EmptyText()
                        Try
                            If ReadItem(StringTable.CachedText6226()) > 0 And (Maso = -1 Or Maso <> ReadItem(StringTable.CachedText6226())) Then
                                TieuDeDVT = CStr(DataHelpers.ReadScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.GroupQueryText() & ReadItem(StringTable.CachedText6226()), True))
                                If TieuDeDVT.Trim <> StringTable.EmptyText() Then
                                    If IsInTheoHang Then
                                        aList.Add(New Object() {CountItem & StringTable.CachedText1457(), TieuDeDVT, StringTDTST, ReadItem(StringTable.GetString8697()).ToString.Trim, ReportHelpers.FormatNumberValue(ReadItem(StringTable.CachedText6073()), StringTable.NumberFormatText3() & DataHelpers.RepeatText(StringTable.CachedText1466(), MyCountRowSoluong)), ReportHelpers.FormatNumberValue(ReadItem(StringTable.GetStringSlot2463()), StringTable.GetString5828()), StringTable.EmptyText(), StringTable.EmptyText(), ReportHelpers.FormatNumberValue(ReadItem(StringTable.GetStringSlot2502()), StringTable.GetString5799())})
                                        CountItem += 1
                                    Else
                                        aList.Add(New Object() {StringTable.EmptyText(), StringTable.GroupPrefixText() & TieuDeDVT & StringTable.GroupSuffixText(), StringTable.EmptyText(), StringTable.EmptyText(), StringTable.EmptyText(), StringTable.EmptyText(), StringTable.EmptyText(), StringTable.EmptyText(), StringTable.EmptyText()})

                                    End If
                                End If
                                Maso = CInt(ReadItem(StringTable.CachedText6226()))
                            Else
                                If IsInTheoHang Then
                                    If aList.Count > 0 Then
                                        aList(aList.Count - 1)(2) = ReportHelpers.FormatNumberValue(Val(aList(aList.Count - 1)(2)) + Val(StringTDTST.Trim), StringTable.GetString5828()).Trim
                                        '------------------------------------------------------------
                                        aList(aList.Count - 1)(5) = ReportHelpers.FormatNumberValue(Val(aList(aList.Count - 1)(5)) + Val(ReadItem(StringTable.GetStringSlot2463())), StringTable.GetString5828()).Trim
                                        '------------------------------------------------------------
                                        aList(aList.Count - 1)(4) =
                                            ReportHelpers.FormatNumberValue(Val(aList(aList.Count - 1)(5)) / Val(aList(aList.Count - 1)(2)), StringTable.NumberFormatText3() & DataHelpers.RepeatText(StringTable.CachedText1466(), MyCountRowSoluong))
                                    End If
                                End If
                            End If
                        Catch

                        End Try

                        If Not IsInTheoHang Then
                            If ImportModule.RecordValues(ImportModule.RecordIndex2) = StringTable.GetString1018() Or ImportModule.RecordValues(ImportModule.RecordIndex3) = StringTable.GetString1018() Then
                                Dim TenHangMua As String = CStr(IIf(ImportModule.RecordValues(ImportModule.RecordIndex2) = StringTable.GetString1102() And ImportModule.RecordValues(ImportModule.RecordIndex3) = StringTable.GetString1018(), ReadItem(StringTable.ItemNameColumnText1()).ToString.Trim, ReadItem(StringTable.ItemNameColumnText2()).ToString.Trim))
                                Dim HangMuaGiaTinh As String = ReadItem(StringTable.ItemNameColumnText1()).ToString.Trim
                                aList.Add(New Object() {CountItem & StringTable.CachedText1457(), ReadItem(StringTable.GetStringSlot2446()).ToString & (IIf(MatHangDayDu.Trim = StringTable.EmptyText(), StringTable.EmptyText(), StringTable.JoinText()) + MatHangDayDu) _
            , StringTDTST _
            , ReadItem(StringTable.GetString8697()).ToString.Trim _
            , ReportHelpers.FormatNumberValue(ReadItem(StringTable.CachedText6073()), StringTable.NumberFormatText3() & DataHelpers.RepeatText(StringTable.CachedText1466(), MyCountRowSoluong)) _
            , ReportHelpers.FormatNumberValue(ReadItem(StringTable.GetStringSlot2463()), StringTable.GetString5828()) _
            , TenHangMua, HangMuaGiaTinh _
            , ReportHelpers.FormatNumberValue(ReadItem(StringTable.GetStringSlot2502()), StringTable.GetString5799())})
                            Else
                                aList.Add(New Object() {CountItem & StringTable.CachedText1457(), ReadItem(StringTable.GetStringSlot2446()).ToString & (IIf(MatHangDayDu.Trim = StringTable.EmptyText(), StringTable.EmptyText(), StringTable.JoinText()) + MatHangDayDu) _
            , StringTDTST _
            , ReadItem(StringTable.GetString8697()).ToString.Trim _
            , ReportHelpers.FormatNumberValue(ReadItem(StringTable.CachedText6073()), StringTable.NumberFormatText3() & DataHelpers.RepeatText(StringTable.CachedText1466(), MyCountRowSoluong)) _
            , ReportHelpers.FormatNumberValue(ReadItem(StringTable.GetStringSlot2463()), StringTable.GetString5828()) _
            , StringTable.EmptyText(), StringTable.EmptyText() _
            , ReportHelpers.FormatNumberValue(ReadItem(StringTable.GetStringSlot2502()), StringTable.GetString5799())})
                            End If

                            '-----------------------------------
                            CountItem += 1
                        End If

                    Else
                        '----------------------------
                        Dim ChuoiBenLeftTen As String = StringTable.EmptyText()
                        If _challanNumber = 3 Then
                            ChuoiBenLeftTen = CStr(DataHelpers.ReadScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.GroupQueryText() & ReadItem(StringTable.CachedText6226()), True))
                            If ChuoiBenLeftTen.Trim <> StringTable.EmptyText() Then
                                If ImportModule.RecordValues(ImportModule.RecordIndex2) = StringTable.GetString1018() Or ImportModule.RecordValues(ImportModule.RecordIndex3) = StringTable.GetString1018() Then
                                    Dim TenHangMua As String = CStr(IIf(ImportModule.RecordValues(ImportModule.RecordIndex2) = StringTable.GetString1102() And ImportModule.RecordValues(ImportModule.RecordIndex3) = StringTable.GetString1018(), ReadItem(StringTable.ItemNameColumnText1()).ToString.Trim, ReadItem(StringTable.ItemNameColumnText2()).ToString.Trim))
                                    Dim HangMuaGiaTinh As String = ReadItem(StringTable.ItemNameColumnText1()).ToString.Trim
                                    aList.Add(New Object() {CountItem & StringTable.CachedText1457(), ChuoiBenLeftTen & (IIf(MatHangDayDu.Trim = StringTable.EmptyText(), StringTable.EmptyText(), StringTable.JoinText()) + MatHangDayDu) _
                , StringTDTST _
                , ReadItem(StringTable.GetString8697()).ToString.Trim _
                , ReportHelpers.FormatNumberValue(ReadItem(StringTable.CachedText6073()), StringTable.NumberFormatText3() & DataHelpers.RepeatText(StringTable.CachedText1466(), MyCountRowSoluong)) _
                , ReportHelpers.FormatNumberValue(ReadItem(StringTable.GetStringSlot2463()), StringTable.GetString5828()) _
                , TenHangMua, HangMuaGiaTinh _
                , ReportHelpers.FormatNumberValue(ReadItem(StringTable.GetStringSlot2502()), StringTable.GetString5799())})
                                Else
                                    aList.Add(New Object() {CountItem & StringTable.CachedText1457(), ChuoiBenLeftTen & (IIf(MatHangDayDu.Trim = StringTable.EmptyText(), StringTable.EmptyText(), StringTable.JoinText()) + MatHangDayDu) _
                , StringTDTST _
                , ReadItem(StringTable.GetString8697()).ToString.Trim _
                , ReportHelpers.FormatNumberValue(ReadItem(StringTable.CachedText6073()), StringTable.NumberFormatText3() & DataHelpers.RepeatText(StringTable.CachedText1466(), MyCountRowSoluong)) _
                , ReportHelpers.FormatNumberValue(ReadItem(StringTable.GetStringSlot2463()), StringTable.GetString5828()) _
                , StringTable.EmptyText(), StringTable.EmptyText() _
                , ReportHelpers.FormatNumberValue(ReadItem(StringTable.GetStringSlot2502()), StringTable.GetString5799())})
                                End If
                            End If

                        End If
                        If ChuoiBenLeftTen.Trim = StringTable.EmptyText() Then
                            If ImportModule.RecordValues(ImportModule.RecordIndex2) = StringTable.GetString1018() Or ImportModule.RecordValues(ImportModule.RecordIndex3) = StringTable.GetString1018() Then
                                Dim TenHangMua As String = CStr(IIf(ImportModule.RecordValues(ImportModule.RecordIndex2) = StringTable.GetString1102() And ImportModule.RecordValues(ImportModule.RecordIndex3) = StringTable.GetString1018(), ReadItem(StringTable.ItemNameColumnText1()).ToString.Trim, ReadItem(StringTable.ItemNameColumnText2()).ToString.Trim))
                                Dim HangMuaGiaTinh As String = ReadItem(StringTable.ItemNameColumnText1()).ToString.Trim
                                aList.Add(New Object() {CountItem & StringTable.CachedText1457(), ReadItem(StringTable.GetStringSlot2446()).ToString & (IIf(MatHangDayDu.Trim = StringTable.EmptyText(), StringTable.EmptyText(), StringTable.JoinText()) + MatHangDayDu) _
            , StringTDTST _
            , ReadItem(StringTable.GetString8697()).ToString.Trim _
            , ReportHelpers.FormatNumberValue(ReadItem(StringTable.CachedText6073()), StringTable.NumberFormatText3() & DataHelpers.RepeatText(StringTable.CachedText1466(), MyCountRowSoluong)) _
            , ReportHelpers.FormatNumberValue(ReadItem(StringTable.GetStringSlot2463()), StringTable.GetString5828()) _
            , TenHangMua, HangMuaGiaTinh _
            , ReportHelpers.FormatNumberValue(ReadItem(StringTable.GetStringSlot2502()), StringTable.GetString5799())})
                            Else
                                aList.Add(New Object() {CountItem & StringTable.CachedText1457(), ReadItem(StringTable.GetStringSlot2446()).ToString & (IIf(MatHangDayDu.Trim = StringTable.EmptyText(), StringTable.EmptyText(), StringTable.JoinText()) + MatHangDayDu) _
            , StringTDTST _
            , ReadItem(StringTable.GetString8697()).ToString.Trim _
            , ReportHelpers.FormatNumberValue(ReadItem(StringTable.CachedText6073()), StringTable.NumberFormatText3() & DataHelpers.RepeatText(StringTable.CachedText1466(), MyCountRowSoluong)) _
            , ReportHelpers.FormatNumberValue(ReadItem(StringTable.GetStringSlot2463()), StringTable.GetString5828()) _
            , StringTable.EmptyText(), StringTable.EmptyText() _
            , ReportHelpers.FormatNumberValue(ReadItem(StringTable.GetStringSlot2502()), StringTable.GetString5799())})
                            End If
                        End If
                        '----------------------------
                        CountItem += 1
                    End If
                    '-----------------------------------------------------------------
                    mTotal += ReadItem(StringTable.GetStringSlot2452())
                Catch

                End Try

            End While
            Dim CData As OleDbConnection = Nothing
            DataHelpers.CloseAll(DKIn, ReadItem, CData)
            '------------------------------------------------------------------------------------------
            Dim myIndex As Integer = 20 - aList.Count
            '------------------------------------------------------------------------------------------
            For myCOUNT As Integer = aList.Count To myIndex
                Dim aListB(0 To 9) As Object
                ReportHelpers.FillArrayRange(aListB, ReportHelpers.Indent(0), 0)
                aList.Add(aListB)
            Next
            aShowList.Add(New Object() {StringTable.TableKeyText(), New Object() {aList, StringTable.CachedText1500(), StringTable.GetString5822(), StringTable.GetString5824(), StringTable.GetString5826(), StringTable.GetString5827(), StringTable.GetString5833(), StringTable.HeaderText1(), StringTable.HeaderText2(), StringTable.GetString8720()}})
            '-------------------------------------------
            If myStringRowCount > 0 Then
                tmpI = tmpI.Replace(StringTable.GetString5834(), ReportHelpers.FormatNumberValue(mTotal, StringTable.NumberFormatText1() & DataHelpers.RepeatText(StringTable.CachedText1466(), myStringRowCount)))
            Else
                tmpI = tmpI.Replace(StringTable.GetString5834(), ReportHelpers.FormatNumberValue(mTotal, StringTable.NumberFormatText2()))
            End If
            '------------------------------------------------------------------------------------------------------------------------------------------------------
            tmpI = tmpI.Replace(StringTable.GetString5790(), ReportHelpers.FormatNumberValue(DataHelpers.ConnectionHolder2.Reader(StringTable.CachedString732()), StringTable.CachedText1523()))
            '--------
            tmpI = tmpI.Replace(StringTable.GetString5811(), DataHelpers.ConnectionHolder2.Reader(StringTable.GetString8721()).ToString.Replace(StringTable.CachedText1528(), StringTable.JoinText()))
            '----------------------------------------------------------------------------
            If ImportModule.RecordValues(ImportModule.RecordIndex10) = 1 Then
                '------------------------------------------------------------------------------------------------
                GetValue = DataHelpers.ExtractSection(StringTable.GetString8722(), StringTable.GetString8723(), tmpI)
                If Not IsNothing(GetValue(1)) Then
                    tmpI = GetValue(2) & GetValue(3)
                End If
                '----------------------------
                GetValue = DataHelpers.ExtractSection(StringTable.GetString8724(), StringTable.GetString8725(), tmpI)
                If Not IsNothing(GetValue(1)) Then
                    tmpI = GetValue(2) & GetValue(3)
                End If
                '----------------------------
                If ImportModule.RecordValues(ImportModule.RecordIndex2) = StringTable.GetString1018() Or ImportModule.RecordValues(ImportModule.RecordIndex3) = StringTable.GetString1018() Then
                    GetValue = DataHelpers.ExtractSection(StringTable.GetString8728(), StringTable.GetString8729(), tmpI)
                    If Not IsNothing(GetValue(1)) Then
                        tmpI = GetValue(2) & GetValue(3)
                    End If
                Else
                    GetValue = DataHelpers.ExtractSection(StringTable.GetString8730(), StringTable.GetString8731(), tmpI)
                    If Not IsNothing(GetValue(1)) Then
                        tmpI = GetValue(2) & GetValue(3)
                    End If
                End If
                '----------------------------------------------------------------------------------
                GetValue = DataHelpers.ExtractSection(StringTable.GetString8712(), StringTable.GetString8713(), tmpI)
                If Not IsNothing(GetValue(1)) Then
                    tmpI = GetValue(2) & GetValue(3)
                End If
                '----------------------------
                If ImportModule.RecordValues(ImportModule.RecordIndex2) = StringTable.GetString1018() And ImportModule.RecordValues(ImportModule.RecordIndex3) = StringTable.GetString1018() Then
                    GetValue = DataHelpers.ExtractSection(StringTable.GetString8730(), StringTable.GetString8731(), tmpI)
                    If Not IsNothing(GetValue(1)) Then
                        tmpI = GetValue(2) & GetValue(3)
                    End If
                Else
                    GetValue = DataHelpers.ExtractSection(StringTable.GetString8732(), StringTable.GetString8733(), tmpI)
                    If Not IsNothing(GetValue(1)) Then
                        tmpI = GetValue(2) & GetValue(3)
                    End If
                End If
                '----------------------------


            Else
                GetValue = DataHelpers.ExtractSection(StringTable.GetString8728(), StringTable.GetString8729(), tmpI)
                If Not IsNothing(GetValue(1)) Then
                    tmpI = GetValue(2) & GetValue(3)
                End If
                '-----------------------------
                GetValue = DataHelpers.ExtractSection(StringTable.GetString8732(), StringTable.GetString8733(), tmpI)
                If Not IsNothing(GetValue(1)) Then
                    tmpI = GetValue(2) & GetValue(3)
                End If
                '----------------------------
                GetValue = DataHelpers.ExtractSection(StringTable.GetString8730(), StringTable.GetString8731(), tmpI)
                If Not IsNothing(GetValue(1)) Then
                    tmpI = GetValue(2) & GetValue(3)
                End If
                '----------------------------
                If ImportModule.RecordValues(ImportModule.RecordIndex2) = StringTable.GetString1018() Or ImportModule.RecordValues(ImportModule.RecordIndex3) = StringTable.GetString1018() Then
                    GetValue = DataHelpers.ExtractSection(StringTable.GetString8722(), StringTable.GetString8723(), tmpI)
                    If Not IsNothing(GetValue(1)) Then
                        tmpI = GetValue(2) & GetValue(3)
                    End If
                Else
                    GetValue = DataHelpers.ExtractSection(StringTable.GetString8724(), StringTable.GetString8725(), tmpI)
                    If Not IsNothing(GetValue(1)) Then
                        tmpI = GetValue(2) & GetValue(3)
                    End If
                End If
                '--------------------------------------------------------------------
                If ImportModule.RecordValues(ImportModule.RecordIndex2) = StringTable.GetString1018() And ImportModule.RecordValues(ImportModule.RecordIndex3) = StringTable.GetString1018() Then
                    GetValue = DataHelpers.ExtractSection(StringTable.GetString8724(), StringTable.GetString8725(), tmpI)
                    If Not IsNothing(GetValue(1)) Then
                        tmpI = GetValue(2) & GetValue(3)
                    End If
                Else
                    GetValue = DataHelpers.ExtractSection(StringTable.GetString8712(), StringTable.GetString8713(), tmpI)
                    If Not IsNothing(GetValue(1)) Then
                        tmpI = GetValue(2) & GetValue(3)
                    End If
                End If
            End If
        Catch
            Throw
        End Try
        tmpI = ReportHelpers.RenderTableList(aShowList, tmpI)
        Return tmpI
    End Function

End Class
End Namespace
