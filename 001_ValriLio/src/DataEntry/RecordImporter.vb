' Reads comma-separated lines from a text file and, for each usable line, writes a header row and
' a detail row to the database through DataHelpers, using a column map passed in as an ArrayList;
' LoadRecord fetches a single record into an ArrayList with the same shape that map takes. In that
' shape, item 0 is one string and items 1 to 21 are two-element string arrays, read as (flag,
' value) or (start, length). ImportFile splits each line and uses ReadCell to pick cells by map
' entry. FormatDateSpan and NormalizeDate, with ReplaceAliases, reshape date text before it is
' concatenated into SQL. The module keeps no mutable state of its own; errors are swallowed line
' by line, so one bad line does not stop the import.
Imports App.Forms
Imports Localization

Namespace DataEntry
Module RecordImporter

    ''' <summary>
    ''' Named indices whose values equal the numbers in their names; they address both the
    ''' column-map entries and the Y slots in ImportFile.
    ''' </summary>
    Public Const FieldSlotZero As Integer = 0
    Public Const FieldSlotOne As Integer = 1
    Public Const FieldSlotTwo As Integer = 2
    Public Const FieldSlotThree As Integer = 3
    Public Const FieldSlotFour As Integer = 4
    Public Const FieldSlotFive As Integer = 5
    Public Const FieldSlotSix As Integer = 6
    Public Const FieldSlotSeven As Integer = 7
    Public Const FieldSlotEight As Integer = 8
    Public Const FieldSlotNine As Integer = 9
    Public Const FieldSlotTen As Integer = 10
    Public Const FieldSlotEleven As Integer = 11
    Public Const FieldSlotTwelve As Integer = 12
    Public Const FieldSlotThirteen As Integer = 13
    Public Const FieldSlotFourteen As Integer = 14
    Public Const FieldSlotFifteen As Integer = 15
    Public Const FieldSlotSixteen As Integer = 16
    Public Const FieldSlotSeventeen As Integer = 17
    Public Const FieldSlotEighteen As Integer = 18
    Public Const FieldSlotNineteen As Integer = 19
    Public Const FieldSlotTwenty As Integer = 20
    Public Const FieldSlotTwentyOne As Integer = 21

    ''' <summary>
    ''' Runs the command text followed by m against DataHelpers.Accessor.agpu and reads only the
    ''' first row. It returns 22 entries when a row exists, and an empty ArrayList when there is no
    ''' row or when anything throws, because the Catch is empty and arr is returned as built so far.
    ''' </summary>
    Public Function LoadRecord(ByVal m As Integer) As ArrayList
        Dim arr As New ArrayList()
        Try
            Dim Cmd As New OleDb.OleDbCommand(StringTable.StringEntry10879 & m, DataHelpers.Accessor.agpu)
            Dim dr As OleDb.OleDbDataReader
            dr = Cmd.ExecuteReader
            ' Read is called before HasRows is checked; when the reader has no rows, the branch is
            ' skipped and nothing is added.
            dr.Read()
            If dr.HasRows Then
                arr.Add(dr(StringTable.StringEntry10880).ToString) ' 1 狀況
                arr.Add(New String() {dr(StringTable.StringEntry10881).ToString, dr(StringTable.StringEntry10882).ToString}) ' 2.開單日期
                arr.Add(New String() {dr(StringTable.StringEntry10894).ToString, dr(StringTable.Can).ToString}) ' 3.出貨日期
                arr.Add(New String() {dr(StringTable.StringEntry10885).ToString, dr(StringTable.StringEntry10886).ToString}) ' 4.客戶代號
                arr.Add(New String() {dr(StringTable.StringEntry10887).ToString, dr(StringTable.StringEntry10888).ToString}) ' 5.供應商
                arr.Add(New String() {dr(StringTable.StringEntry10896).ToString, dr(StringTable.StringEntry10897).ToString}) ' 6.負責業務
                arr.Add(New String() {dr(StringTable.StringEntry10892).ToString, dr(StringTable.StringEntry10893).ToString}) ' 7.自訂客號
                arr.Add(New String() {dr(StringTable.StringEntry10898).ToString, dr(StringTable.Cap).ToString}) ' 8.客戶單號
                arr.Add(New String() {dr(StringTable.StringEntry10890).ToString, dr(StringTable.StringEntry10891).ToString}) ' 9.交運方式
                arr.Add(New String() {dr(StringTable.GetString3837).ToString, dr(StringTable.StringEntry10889).ToString}) ' 10.物流公司
                arr.Add(New String() {dr(StringTable.StringEntry10900).ToString, dr(StringTable.StringEntry10901).ToString}) '  11.付款方式
                arr.Add(New String() {dr(StringTable.StringEntry10883).ToString, dr(StringTable.StringEntry10884).ToString}) '  12.發票號碼
                arr.Add(New String() {dr(StringTable.StringEntry10939).ToString, dr(StringTable.StringEntry10940).ToString}) '  13.發票開立日期
                arr.Add(New String() {dr(StringTable.StringEntry10902).ToString, dr(StringTable.StringEntry10903).ToString}) '  14.共同幣別
                ' The second element is StringTable.A rather than a column value, unlike the
                ' neighbouring pairs.
                arr.Add(New String() {dr(StringTable.StringEntry10916).ToString, StringTable.A}) '  15.促銷方式
                arr.Add(New String() {dr(StringTable.StringEntry10917).ToString, dr(StringTable.StringEntry10918).ToString}) '  16.業務佣金
                arr.Add(New String() {dr(StringTable.StringEntry10919).ToString, dr(StringTable.StringEntry10920).ToString}) '  17.整數折數
                arr.Add(New String() {dr(StringTable.StringEntry10921).ToString, dr(StringTable.StringEntry10922).ToString}) '  18.贈品累計
                ' Entries 18 to 21 read the same columns as entries 14 to 17, so both groups start
                ' with identical values.
                arr.Add(New String() {dr(StringTable.StringEntry10916).ToString, StringTable.A}) '  19.促銷方式1
                arr.Add(New String() {dr(StringTable.StringEntry10917).ToString, dr(StringTable.StringEntry10918).ToString}) '  20.業務佣金1
                arr.Add(New String() {dr(StringTable.StringEntry10919).ToString, dr(StringTable.StringEntry10920).ToString}) '  21.整數折數1
                arr.Add(New String() {dr(StringTable.StringEntry10921).ToString, dr(StringTable.StringEntry10922).ToString}) '  22.贈品累計1
            End If
            DataHelpers.A(Cmd, dr, Nothing)
        Catch ex As Exception

        End Try
        Return arr
    End Function

    ''' <summary>
    ''' m is the file path, o the column map, p the 1-based line to start from, and q a value
    ''' appended to every detail statement. The function returns True only when the file exists, the
    ''' user answers Yes and the loop finishes; p is ByVal, so changing it does not reach the
    ''' caller.
    ''' </summary>
    Public Function ImportFile(ByVal m As String, ByVal o As ArrayList, p As Integer, q As Integer) As Boolean
        Dim ary As Object
        Dim i As Object
        ' Slots 0 to 25 exist, but only some are filled; the CUS loop below walks slots 1 to 25
        ' regardless.
        Dim Y(25) As Object
        Dim V As String = StringTable.A
        Dim kN As Integer
        Dim Col() As String
        Dim fg As String = StringTable.A
        Dim CUS As Object

        ImportFile = False

        If My.Computer.FileSystem.FileExists(m) Then

            Col = Nothing
            Col = System.IO.File.ReadAllLines(m)
            ' Turns the 1-based start into an array index, and the prompt adds 1 back. For
            ' example, p=2 starts at Col(1), so the first line of the file is skipped.
            p = p - 1
            If MsgBox(StringTable.GetString23760 & p + 1 & StringTable.StringEntry11083, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ' The control is set up only for files of more than five lines; otherwise the
                ' Visible checks further down skip the stepping.
                If Col.Length > 5 Then
                    '設定顯示
                    My.Forms.BA.c.Visible = True
                    Try
                        My.Forms.BA.c.Maximum = Col.Length - 1
                        My.Forms.BA.c.Value = 1
                        My.Forms.BA.c.Step = 1
                        My.Forms.BA.c.Visible = True
                        My.Forms.BA.c.BringToFront()
                    Catch ex As Exception

                    End Try
                End If
                For i = p To Col.Length - 1
                    Try

                        Try
                            ' Acts only when the separator occurs after position 0. The text
                            ' before the first match is kept, and the tail begins one character
                            ' past that match.
                            If Col(i).IndexOf(StringTable.LazyString1976) > 0 Then
                                Dim c1 As String = Col(i).Substring(0, Col(i).IndexOf(StringTable.LazyString1976))
                                Dim c2 As String = Col(i).Substring(Col(i).IndexOf(StringTable.LazyString1976) + 1).Replace(StringTable.GetStringSlot2383, StringTable.StringEntry11084)
                                ' GetString1076 is replaced before StringEntry11085 is turned into
                                ' GetString1076, so values produced by the second Replace are not
                                ' undone by the first; remaining separators are replaced last.
                                c2 = c2.Replace(StringTable.GetString1076, StringTable.A).Replace(StringTable.StringEntry11085, StringTable.GetString1076).Replace(StringTable.LazyString1976, StringTable.A)
                                Col(i) = c1 & c2
                            End If
                        Catch

                        End Try


                        ' Fields are 0-based here, but map entries number columns from 1, and
                        ' ReadCell subtracts 1.
                        ary = Col(i).Split(",")


                        ' A line with fewer than two fields throws on ary(1); the outer Catch then
                        ' skips that line without writing anything.
                        If CallByName(ary(1), StringTable.GetCachedString2860, CallType.Get) <> StringTable.A Then
                            Dim B As Boolean = True
                            Try
                                '日期轉換
                                Y(1) = ReadCell(ary, o(1))
                                Y(2) = ReadCell(ary, o(2))

                                Y(3) = TextFormatter.a(ReadCell(ary, o(3)), FieldSlotTen, " "c).Trim
                                Try
                                    If o(FieldSlotFourteen)(0) = StringTable.GetString1018 And Y(3) <> StringTable.A Then Y(3) = FormatDateSpan(Y(3), o(FieldSlotFifteen), o(FieldSlotSixteen), o(FieldSlotSeventeen))
                                Catch

                                End Try

                                Y(4) = TextFormatter.a(ReadCell(ary, o(4)), FieldSlotTen, " "c).Trim
                                Try
                                    If o(FieldSlotEighteen)(0) = StringTable.GetString1018 And Y(4) <> StringTable.A Then Y(4) = FormatDateSpan(Y(4), o(FieldSlotNineteen), o(FieldSlotTwenty), o(FieldSlotTwentyOne))
                                Catch

                                End Try

                                Y(5) = ReadCell(ary, o(5))
                                Y(6) = ReadCell(ary, o(6))
                                Y(7) = ReadCell(ary, o(7))
                                Y(8) = ReadCell(ary, o(8))
                                Y(9) = ReadCell(ary, o(9))
                                Y(FieldSlotTen) = ReadCell(ary, o(FieldSlotTen))
                                Y(FieldSlotEleven) = ReadCell(ary, o(FieldSlotEleven))
                                Y(FieldSlotThirteen) = ReadCell(ary, o(FieldSlotThirteen))

                                CUS = StringTable.A

                                For ii = 1 To Y.Length - 1
                                    CUS = CUS + (Y(ii) + StringTable.CachedText1528)
                                Next

                                ' kN is written into the header statement and again at the end of
                                ' the detail statement, which links the two rows built for this
                                ' line.
                                kN = DataHelpers.A(DataHelpers.Db.agpu, StringTable.ResourceString14285, -1) '取得筆數
                                '新增 客戶單頭
                                DataHelpers.A(DataHelpers.Db.agpu, StringTable.LookupString23529 & kN & StringTable.GetString1160 & CStr(IIf(Y(2) = StringTable.A, Y(1), Y(2))).Replace("'", "''") & StringTable.GetString1129, True, True, StringTable.A)


                                ' Normalisation happens after the header insert and before Y(3) is
                                ' passed to DateHelper.ToCompactDate.
                                Y(3) = NormalizeDate(Y(3))

                                Y(4) = NormalizeDate(Y(4))
                                '發票號碼
                                fg = StringTable.GetString23584
                                ' i+1 is the line's 1-based position in the file, not its position
                                ' among imported lines.
                                fg += StringTable.GetString23585 & i + 1
                                fg += StringTable.LookupString23531 + DateHelper.ToCompactDate(Y(3)) + StringTable.GetString1059
                                '出貨日期
                                fg += StringTable.GetString23586 & CStr(Y(5)).Replace("'", "''") & StringTable.GetString1059
                                '客戶單號 
                                fg += StringTable.GetString23587 & CStr(Y(6)).Replace("'", "''") & StringTable.GetString1155 & CStr(Y(8)).Replace("'", "''") & StringTable.GetString1059

                                ' When the flag in o(7) is set, Y(7) and Val(Y(9)) are written.
                                ' Otherwise a positive Val(Y(13)) picks both the constant and the
                                ' amount; for example, Y(13)="0" with Y(9)="12.5" writes
                                ' StringAt20385 and 12.5. Val returns 0 for non-numeric text.
                                If o(7)(0) = StringTable.GetString1018 Then
                                    '自訂客號
                                    fg += StringTable.GetString23761 & CStr(Y(7)).Replace("'", "''") & StringTable.GetString1059
                                    ' IIf evaluates both arms; i, the line index, is used when
                                    ' Y(1) equals StringTable.A.
                                    fg += StringTable.GetString23589 & IIf(Y(1) = StringTable.A, i, Y(1))
                                    fg += StringTable.GetString1092 & Val(Y(9))
                                Else
                                    fg += StringTable.GetString23761 & IIf(Val(Y(FieldSlotThirteen)) > 0, StringTable.StringAt20383, StringTable.StringAt20385) & StringTable.GetString1059
                                    fg += StringTable.GetString23589 & IIf(Y(1) = StringTable.A, i, Y(1))
                                    fg += StringTable.GetString1092 & IIf(Val(Y(FieldSlotThirteen)) > 0, Val(Y(FieldSlotThirteen)), Val(Y(9)))
                                End If


                                ' Val(Y(9)) is appended here whichever branch ran above.
                                fg += StringTable.LookupString23535 & Val(Y(9))


                                '備註
                                fg += StringTable.QW & CStr(Y(FieldSlotEleven)).Replace("'", "''") & StringTable.GetString1059


                                fg += StringTable.GetString23590 & q
                                fg += StringTable.GetString1100 & kN


                                ' A failure in this insert is swallowed by the Catch below, and
                                ' the loop moves on to the next line.
                                DataHelpers.A(DataHelpers.Db.agpu, fg, True, True, StringTable.A)
                            Catch

                            End Try

                        End If


                    Catch

                    End Try
                    ' Each visited line steps the control once; the nested Try keeps a failed
                    ' increment from ending the import.
                    Try
                        If My.Forms.BA.c.Visible = True Then
                            Try
                                My.Forms.BA.c.Value += 1
                            Catch

                            End Try
                        End If
                    Catch

                    End Try
                Next
                Try
                    My.Forms.BA.c.Visible = False
                Catch ex As Exception

                End Try
                ' Because i ends at Col.Length, this shows Col.Length minus the zero-based start.
                ' For example, 10 lines with p=1 shows 10, which counts skipped and failed lines
                ' too.
                MsgBox(StringTable.LookupString23537 & i - p)
                ImportFile = True
            End If
        Else
            ' A missing file only shows this message, and the function returns False.
            MsgBox(StringTable.StringAt12514 & m)

        End If
        ' Runs on every exit, including when the user answers No, so the control never stays
        ' visible.
        Try
            If My.Forms.BA.c.Visible = True Then My.Forms.BA.c.Visible = False
        Catch

        End Try
    End Function

    ''' <summary>
    ''' 雙向記錄   要記錄哪一個值  請自己去SPLIT
    ''' </summary>
    Function ReadCell(ByRef ary As Object, o As Array) As Object
        ' o is a (flag, column) pair. When the flag equals GetString1018, it returns field o(1)-1
        ' with GetString1059 replaced; for example, a column of "3" reads ary(2). Otherwise, or
        ' when the index is out of range, it returns StringTable.A.
        Dim X As String = StringTable.A
        Try
            If o(0) = StringTable.GetString1018 Then
                X = ary(o(1) - 1).ToString.Replace(StringTable.GetString1059, StringTable.A)
            Else
                X = StringTable.A
            End If
        Catch ex As Exception

        End Try
        Return X
    End Function

    ''' <summary>
    ''' o, p and q are (start, length) pairs passed to Mid, which is 1-based. Each piece is
    ''' converted to Integer; a bad position or non-numeric text leaves it at 0.
    ''' </summary>
    Function FormatDateSpan(ByVal m As String, ByVal o As Object, ByVal p, ByVal q) As String
        Dim ja As String = StringTable.A
        Dim Y, Mth, D As Integer
        Try

            Y = Mid(m, o(0), o(1))
        Catch

        End Try

        Try

            Mth = Mid(m, p(0), p(1))
        Catch

        End Try

        Try

            D = Mid(m, q(0), q(1))
        Catch

        End Try
        ' All three parts must be positive, or the result stays StringTable.A. For example,
        ' m="11223333" with pairs (1,2), (3,2), (5,4) gives 11, 22 and 3333, which are passed
        ' through TextFormatter.A with widths 2, 2 and 4 and joined with GetString1125.
        If Y > 0 And Mth > 0 And D > 0 Then ja = TextFormatter.A(Y, 2, "0") + StringTable.GetString1125 + TextFormatter.A(Mth, 2, "0") + StringTable.GetString1125 + TextFormatter.A(D, 4, "0")
        Return ja
    End Function

    ''' <summary>
    ''' Two separator variants are mapped to GetString1125 and the text is upper-cased before
    ''' ReplaceAliases, so alias keys only need to match upper-case text. The result is then split
    ''' on "/".
    ''' </summary>
    Function NormalizeDate(ByVal ma As String) As String
        Dim re As String = StringTable.A
        Dim Y, M, D As String
        ma = ma.Replace(StringTable.CachedText1457, StringTable.GetString1125)
        ma = ma.Replace(StringTable.CachedText1480, StringTable.GetString1125)
        ma = ReplaceAliases(ma.ToUpper)

        Dim ary() As String
        ary = ma.Split("/")
        Y = StringTable.A
        M = StringTable.A
        D = StringTable.A

        ' With three or more parts, parts beyond the third are ignored. A third part of at most
        ' two characters gets the GetString4795 prefix; a longer one, such as four digits, is kept
        ' as it is.
        If ary.Length > 2 Then
            Y = TextFormatter.A(ary(0), 2, "0")
            M = TextFormatter.A(ary(1), 2, "0")
            If ary(2).Length <= 2 Then
                D = StringTable.GetString4795 & TextFormatter.A(ary(2), 2, "0")
            Else
                D = ary(2)
            End If

        ElseIf ary.Length > 1 Then
            Y = TextFormatter.A(ary(0), 2, "0")
            M = TextFormatter.A(ary(1), 2, "0")
            ' With only two parts, the third piece comes from DataHelpers.RunCounter; with one
            ' part, both of the first two become GetString4785.
            D = DataHelpers.RunCounter
        Else
            Y = StringTable.GetString4785
            M = StringTable.GetString4785
            D = DataHelpers.RunCounter
        End If
        re = Y & StringTable.GetString1125 & M & StringTable.GetString1125 & D
        Return re
    End Function
    ''' <summary>
    ''' Each replacement works on the output of the previous one, so a later key can match text
    ''' inserted by an earlier replacement. The IndexOf checks do not change the result, since
    ''' Replace with no match returns the text unchanged.
    ''' </summary>
    Function ReplaceAliases(ByVal m As String) As String
        Dim re As String = m
        If re.IndexOf(StringTable.GetString23762) >= 0 Then re = re.Replace(StringTable.GetString23762, StringTable.GetString4785)
        If re.IndexOf(StringTable.GetString23763) >= 0 Then re = re.Replace(StringTable.GetString23763, StringTable.GetString4786)
        If re.IndexOf(StringTable.GetString23764) >= 0 Then re = re.Replace(StringTable.GetString23764, StringTable.GetString4787)
        If re.IndexOf(StringTable.GetString23765) >= 0 Then re = re.Replace(StringTable.GetString23765, StringTable.GetString4788)

        If re.IndexOf(StringTable.DecodedText3118) >= 0 Then re = re.Replace(StringTable.DecodedText3118, StringTable.GetString4789)
        If re.IndexOf(StringTable.GetString23766) >= 0 Then re = re.Replace(StringTable.GetString23766, StringTable.GetString4790)
        If re.IndexOf(StringTable.GetString23767) >= 0 Then re = re.Replace(StringTable.GetString23767, StringTable.GetString4791)
        If re.IndexOf(StringTable.GetString23768) >= 0 Then re = re.Replace(StringTable.GetString23768, StringTable.GetString4792)
        If re.IndexOf(StringTable.GetString23769) >= 0 Then re = re.Replace(StringTable.GetString23769, StringTable.GetString4793)
        If re.IndexOf(StringTable.GetString23770) >= 0 Then re = re.Replace(StringTable.GetString23770, StringTable.aPd)
        If re.IndexOf(StringTable.GetString23771) >= 0 Then re = re.Replace(StringTable.GetString23771, StringTable.GetString4794)
        If re.IndexOf(StringTable.GetString23772) >= 0 Then re = re.Replace(StringTable.GetString23772, StringTable.GetString4045)


        Return re
    End Function

End Module
End Namespace
