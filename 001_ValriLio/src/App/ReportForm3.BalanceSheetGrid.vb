' Fills the grid data_bangcandoikt with a titled report in two sections, where each row holds a
' code, a caption, a note, four amounts and an account text. PopulateGrid2 first builds a filter
' fragment, nam, from the selected index of Cbnhomtaikhoan (and, for one index, from
' currentPeriod), then adds a styled title row. For each section it adds a header row and then
' walks a fixed list of row indexes. For every row it builds a condition string and runs four
' lookups through ExecuteNonQuery against ConnectionHolder2.connectionString and _fileSuffix. Each
' result is passed through Val, rounded to two decimals, written into the row, and decides whether
' that amount cell is bold. Rows are only appended here, so whatever the grid already held stays
' above them.
Imports App.Forms.DataHelpers
Namespace App
Partial Public Class ReportForm3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the whole report in one pass. The title, the first section and the second section
    ''' each sit in their own Try block, so a failure in one block does not stop the later blocks
    ''' from adding their rows.
    ''' </summary>
    Public Sub PopulateGrid2()

        Dim row As Integer = 0
        Dim tkcd As String = Localization.StringTable.DefaultText
        ' The four amount variables are shared by every row of both sections. Each one is
        ' overwritten by its lookup before the row is added, so no amount carries over from an
        ' earlier row.
        Dim soducuoinam_nocuoi_TK_111 As Decimal = 0
        Dim soducuoinam_cocuoi_TK_111 As Decimal = 0
        Dim soducuoinam_nodauky_TK_111 As Decimal = 0
        Dim soducuoinam_codauky_TK_111 As Decimal = 0
        ' tentietmuc and tenchitieu are not reset at the top of each loop pass, unlike the other
        ' row fields. Every Select Case branch assigns both of them, so each row still gets its
        ' own values.
        Dim tentietmuc As String = Localization.StringTable.DefaultText
        Dim tenchitieu As String = Localization.StringTable.DefaultText
        Dim ma As String = Localization.StringTable.DefaultText
        Dim tk As String = Localization.StringTable.DefaultText
        Dim tientietmuc As String = Localization.StringTable.DefaultText

        ' nam is the part of every row condition that depends on the chosen group. Indexes 13 to
        ' 16 map to fixed strings, and index 17 picks one of two strings depending on whether
        ' currentPeriod equals 2020. Any other index appends _selectedCode to CachedString9669;
        ' with SelectedIndex 3, for example, nam is CachedString9669 followed by _selectedCode.
        ' nam is computed once here, so the selection must be in place before the call.
        Dim nam As String = Localization.StringTable.DefaultText
        Select Case Cbnhomtaikhoan.SelectedIndex
            Case 13
                nam = Localization.StringTable.CachedString9664
            Case 14
                nam = Localization.StringTable.GetString10136
            Case 15
                nam = Localization.StringTable.GetString10137
            Case 16
                nam = Localization.StringTable.GetString10138
            Case 17
                If currentPeriod = 2020 Then
                    nam = Localization.StringTable.GetString10139
                Else
                    nam = Localization.StringTable.GetString10140
                End If
            Case Else
                nam = Localization.StringTable.CachedString9669 & _selectedCode
        End Select
        ' Title row: the second of the eight values is GetString10141 and the other seven are
        ' DefaultText. Any exception while adding or styling this row is discarded by the empty
        ' Catch, and filling continues with the first section.
        Try
            data_bangcandoikt.Rows.Add(Localization.StringTable.DefaultText, Localization.StringTable.GetString10141, Localization.StringTable.DefaultText, Localization.StringTable.DefaultText, Localization.StringTable.DefaultText, Localization.StringTable.DefaultText, Localization.StringTable.DefaultText, Localization.StringTable.DefaultText)
            ' RowCount - 1 addresses the row just added. Every styling step in this method relies
            ' on reading RowCount right after the matching Rows.Add call.
            data_bangcandoikt.Item(Localization.StringTable.GetString5057, data_bangcandoikt.RowCount - 1).Style.Font = New Font(Localization.StringTable.ReportFontName, 10, FontStyle.Bold)
            data_bangcandoikt.Rows(data_bangcandoikt.RowCount - 1).DefaultCellStyle.BackColor = Color.SandyBrown
            data_bangcandoikt.Rows(data_bangcandoikt.RowCount - 1).DefaultCellStyle.ForeColor = Color.White
        Catch
        End Try

        ' Header row of the first section: it is added with no values, then its code cell and
        ' GetString5057 cell get text and bold fonts. The whole row gets PeachPuff with black text
        ' and a height of 40.
        Try
            data_bangcandoikt.Rows.Add()
            data_bangcandoikt.Item(Localization.StringTable.CodeColumnName, data_bangcandoikt.RowCount - 1).Value = Localization.StringTable.GetString10142
            data_bangcandoikt.Item(Localization.StringTable.CodeColumnName, data_bangcandoikt.RowCount - 1).Style.Font = New Font(Localization.StringTable.ReportFontName, 10, FontStyle.Bold)
            data_bangcandoikt.Item(Localization.StringTable.GetString5057, data_bangcandoikt.RowCount - 1).Value = Localization.StringTable.GetString10143
            data_bangcandoikt.Item(Localization.StringTable.GetString5057, data_bangcandoikt.RowCount - 1).Style.Font = New Font(Localization.StringTable.ReportFontName, 10, FontStyle.Bold)
            data_bangcandoikt.Rows(data_bangcandoikt.RowCount - 1).DefaultCellStyle.BackColor = Color.PeachPuff
            data_bangcandoikt.Rows(data_bangcandoikt.RowCount - 1).DefaultCellStyle.ForeColor = Color.Black
            data_bangcandoikt.Rows(data_bangcandoikt.RowCount - 1).Height = 40
            Dim chuoi1 As String = Localization.StringTable.DefaultText
            Dim chuoi2 As String = Localization.StringTable.DefaultText
            Dim tiencuoi As Double = 1
            Dim row1 As Integer = Nothing
            Dim row2 As Integer = Nothing
            Dim row1111 As Integer = Nothing
            ' One grid row is added for each index from 0 to 17. The Select Case maps each index
            ' to its captions and to chuoi2, which is the row-specific part of the query
            ' condition. Only indexes 0, 5, 8 and 13 also set tk, ma and tientietmuc. The other
            ' fourteen leave those fields at DefaultText, which later selects the grey styling.
            For row1111 = 0 To 17
                ' These fields are reset at the start of every pass so that values set for an
                ' index such as 0 do not leak into index 1, which sets none of them.
                tientietmuc = Localization.StringTable.DefaultText
                tk = Localization.StringTable.DefaultText
                ma = Localization.StringTable.DefaultText
                chuoi1 = Localization.StringTable.DefaultText
                chuoi2 = Localization.StringTable.DefaultText
                tiencuoi = 0
                Select Case row1111
                    Case 0
                        tentietmuc = Localization.StringTable.DefaultText
                        tenchitieu = Localization.StringTable.GetString10144
                        tk = Localization.StringTable.GetString10145
                        ma = Localization.StringTable.GetString3807
                        tientietmuc = Localization.StringTable.GetString10146
                        chuoi2 = Localization.StringTable.GetString10147
                        row1 = 2
                    Case 1
                        tentietmuc = Localization.StringTable.GetString10148
                        tenchitieu = Localization.StringTable.GetString4726
                        chuoi2 = Localization.StringTable.GetString10149
                    Case 2
                        tentietmuc = Localization.StringTable.GetString10150
                        tenchitieu = Localization.StringTable.GetString10151
                        chuoi2 = Localization.StringTable.GetString10152
                    Case 3
                        tentietmuc = Localization.StringTable.GetString10153
                        tenchitieu = Localization.StringTable.GetString10154
                        chuoi2 = Localization.StringTable.GetString10155
                    Case 4
                        tentietmuc = Localization.StringTable.GetString10156
                        tenchitieu = Localization.StringTable.GetString10157
                        chuoi2 = Localization.StringTable.GetString10158
                    Case 5
                        tentietmuc = Localization.StringTable.DefaultText
                        tenchitieu = Localization.StringTable.GetString10159
                        tk = Localization.StringTable.GetString10160
                        ma = Localization.StringTable.GetString10161
                        tientietmuc = Localization.StringTable.GetString10162
                        row1 = 7
                        chuoi2 = Localization.StringTable.GetString10163
                    Case 6
                        tentietmuc = Localization.StringTable.GetString10164
                        tenchitieu = Localization.StringTable.GetString10165
                        chuoi2 = Localization.StringTable.GetString10166
                    Case 7
                        tentietmuc = Localization.StringTable.GetString10167
                        tenchitieu = Localization.StringTable.GetString10168
                        chuoi2 = Localization.StringTable.GetString10169
                    Case 8
                        tentietmuc = Localization.StringTable.DefaultText
                        tenchitieu = Localization.StringTable.GetString10170
                        tk = Localization.StringTable.GetString10171
                        ma = Localization.StringTable.GetString10172
                        tientietmuc = Localization.StringTable.GetString10173
                        chuoi2 = Localization.StringTable.GetString10174
                        row1 = 10
                    Case 9
                        tentietmuc = Localization.StringTable.GetString10148
                        tenchitieu = Localization.StringTable.GetString4726
                        chuoi2 = Localization.StringTable.GetString10175
                    Case 10
                        tentietmuc = Localization.StringTable.GetString10150
                        tenchitieu = Localization.StringTable.GetString10151
                        chuoi2 = Localization.StringTable.GetString10176
                    Case 11
                        tentietmuc = Localization.StringTable.GetString10153
                        tenchitieu = Localization.StringTable.GetString10154
                        chuoi2 = Localization.StringTable.GetString10177
                    Case 12
                        tentietmuc = Localization.StringTable.GetString10156
                        tenchitieu = Localization.StringTable.GetString10157
                        chuoi2 = Localization.StringTable.GetString10178
                    Case 13
                        tentietmuc = Localization.StringTable.DefaultText
                        tenchitieu = Localization.StringTable.GetString10179
                        tk = Localization.StringTable.GetString10180
                        ma = Localization.StringTable.GetString10181
                        tientietmuc = Localization.StringTable.GetString10182
                        row1 = 15
                        chuoi2 = Localization.StringTable.GetString10183
                    Case 14
                        tentietmuc = Localization.StringTable.GetString10184
                        tenchitieu = Localization.StringTable.GetString10185
                        chuoi2 = Localization.StringTable.GetString10186
                    Case 15
                        tentietmuc = Localization.StringTable.GetString10184
                        tenchitieu = Localization.StringTable.GetString10187
                        chuoi2 = Localization.StringTable.GetString10188
                    Case 16
                        tentietmuc = Localization.StringTable.GetString10189
                        tenchitieu = Localization.StringTable.GetString10190
                        chuoi2 = Localization.StringTable.GetString10191
                    Case 17
                        tentietmuc = Localization.StringTable.GetString10189
                        tenchitieu = Localization.StringTable.GetString10192
                        chuoi2 = Localization.StringTable.GetString10193
                End Select
                ' The condition is the fixed prefix GetString10194, then nam, then the row's
                ' chuoi2. For index 1 it is GetString10194 & nam & GetString10149. The second
                ' section uses a different prefix here.
                chuoi1 = Localization.StringTable.GetString10194 & nam & chuoi2
                ' Each amount comes from its own lookup: one of four fixed query prefixes, then
                ' _fileSuffix, then chuoi1. Val reads only the leading numeric part of the result
                ' and gives 0 when there is none. Math.Round then keeps two decimals, so 1234.567
                ' becomes 1234.57, before the value is stored in the Decimal variable.
                soducuoinam_nocuoi_TK_111 = Math.Round(Val(ExecuteNonQuery(ConnectionHolder2.connectionString, Localization.StringTable.GetString10195 & _fileSuffix & chuoi1, True)), 2)
                soducuoinam_cocuoi_TK_111 = Math.Round(Val(ExecuteNonQuery(ConnectionHolder2.connectionString, Localization.StringTable.GetString10196 & _fileSuffix & chuoi1, True)), 2)
                soducuoinam_nodauky_TK_111 = Math.Round(Val(ExecuteNonQuery(ConnectionHolder2.connectionString, Localization.StringTable.GetString10197 & _fileSuffix & chuoi1, True)), 2)
                soducuoinam_codauky_TK_111 = Math.Round(Val(ExecuteNonQuery(ConnectionHolder2.connectionString, Localization.StringTable.GetString10198 & _fileSuffix & chuoi1, True)), 2)
                ' The argument order must match the grid's column order: ma, tenchitieu,
                ' tientietmuc, the four amounts, then tk. If the grid's columns were reordered,
                ' values would land in the wrong cells.
                data_bangcandoikt.Rows.Add(ma, tenchitieu, tientietmuc, soducuoinam_nocuoi_TK_111, soducuoinam_cocuoi_TK_111, soducuoinam_nodauky_TK_111, soducuoinam_codauky_TK_111, tk)

                ' Rows whose tentietmuc equals DefaultText (indexes 0, 5, 8 and 13 in this
                ' section) get a bold GetString5057 cell. The grey-row rule below can reset that
                ' cell to Regular.
                If tentietmuc = Localization.StringTable.DefaultText Then data_bangcandoikt.Item(Localization.StringTable.GetString5057, data_bangcandoikt.RowCount - 1).Style.Font = New Font(Localization.StringTable.ReportFontName, 10, FontStyle.Bold)
                ' The GetString9244 cell is bold on every row, whatever its amounts are.
                data_bangcandoikt.Item(Localization.StringTable.GetString9244, data_bangcandoikt.RowCount - 1).Style.Font = New Font(Localization.StringTable.ReportFontName, 10, FontStyle.Bold)
                Dim dam As FontStyle = Nothing
                ' Each amount cell is bold only when its amount is non-zero: an amount of 0 stays
                ' Regular, while 12.5 turns Bold. IIf evaluates both choices and returns an
                ' Object, which is converted back to FontStyle when assigned to dam.
                dam = IIf(soducuoinam_nocuoi_TK_111 <> 0, FontStyle.Bold, FontStyle.Regular)
                data_bangcandoikt.Item(Localization.StringTable.AmountColumn1, data_bangcandoikt.RowCount - 1).Style.Font = New Font(Localization.StringTable.ReportFontName, 10, dam)
                dam = IIf(soducuoinam_cocuoi_TK_111 <> 0, FontStyle.Bold, FontStyle.Regular)
                data_bangcandoikt.Item(Localization.StringTable.AmountColumn2, data_bangcandoikt.RowCount - 1).Style.Font = New Font(Localization.StringTable.ReportFontName, 10, dam)
                dam = IIf(soducuoinam_nodauky_TK_111 <> 0, FontStyle.Bold, FontStyle.Regular)
                data_bangcandoikt.Item(Localization.StringTable.AmountColumn3, data_bangcandoikt.RowCount - 1).Style.Font = New Font(Localization.StringTable.ReportFontName, 10, dam)
                dam = IIf(soducuoinam_codauky_TK_111 <> 0, FontStyle.Bold, FontStyle.Regular)
                data_bangcandoikt.Item(Localization.StringTable.GetStringSlot2476, data_bangcandoikt.RowCount - 1).Style.Font = New Font(Localization.StringTable.ReportFontName, 10, dam)
                ' The GetString10134 cell is always regular, so that cell never follows the
                ' amount-based bolding.
                data_bangcandoikt.Item(Localization.StringTable.GetString10134, data_bangcandoikt.RowCount - 1).Style.Font = New Font(Localization.StringTable.ReportFontName, 10, FontStyle.Regular)

                ' A row whose tientietmuc and tk both equal DefaultText (every index except 0, 5,
                ' 8 and 13 here) gets a Gainsboro background on two cells. Its GetString5057 cell
                ' is also set back to Regular, overriding any bold applied above. The And operator
                ' evaluates both comparisons.
                If tientietmuc = Localization.StringTable.DefaultText And tk = Localization.StringTable.DefaultText Then
                    data_bangcandoikt.Item(Localization.StringTable.GetString9244, data_bangcandoikt.RowCount - 1).Style.BackColor = Color.Gainsboro
                    data_bangcandoikt.Item(Localization.StringTable.GetString10134, data_bangcandoikt.RowCount - 1).Style.BackColor = Color.Gainsboro
                    data_bangcandoikt.Item(Localization.StringTable.GetString5057, data_bangcandoikt.RowCount - 1).Style.Font = New Font(Localization.StringTable.ReportFontName, 10, FontStyle.Regular)
                End If

                ' ma is set only at indexes 0, 5, 8 and 13, and each gets one of these four
                ' strings. Those are therefore the rows raised to a height of 55.
                If ma = Localization.StringTable.GetString3807 Or ma = Localization.StringTable.GetString10161 Or ma = Localization.StringTable.GetString10172 Or ma = Localization.StringTable.GetString10181 Then
                    data_bangcandoikt.Rows(data_bangcandoikt.RowCount - 1).Height = 55
                End If
            Next
        Catch ex As Exception
            ' An exception inside the first section skips that section's remaining rows. It shows
            ' Err.Description in a critical message box titled with Err.Source, and then execution
            ' continues with the second section.
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try

        ' The second section mirrors the first. It uses the same header styling and the same
        ' per-row steps, but has seven rows and a different condition prefix.
        Try

            data_bangcandoikt.Rows.Add()
            data_bangcandoikt.Item(Localization.StringTable.CodeColumnName, data_bangcandoikt.RowCount - 1).Value = Localization.StringTable.GetString10199
            data_bangcandoikt.Item(Localization.StringTable.CodeColumnName, data_bangcandoikt.RowCount - 1).Style.Font = New Font(Localization.StringTable.ReportFontName, 10, FontStyle.Bold)
            data_bangcandoikt.Item(Localization.StringTable.GetString5057, data_bangcandoikt.RowCount - 1).Value = Localization.StringTable.GetString10200
            data_bangcandoikt.Item(Localization.StringTable.GetString5057, data_bangcandoikt.RowCount - 1).Style.Font = New Font(Localization.StringTable.ReportFontName, 10, FontStyle.Bold)
            data_bangcandoikt.Rows(data_bangcandoikt.RowCount - 1).DefaultCellStyle.BackColor = Color.PeachPuff
            data_bangcandoikt.Rows(data_bangcandoikt.RowCount - 1).DefaultCellStyle.ForeColor = Color.Black
            data_bangcandoikt.Rows(data_bangcandoikt.RowCount - 1).Height = 40
            Dim chuoi1 As String = Localization.StringTable.DefaultText
            Dim chuoi2 As String = Localization.StringTable.DefaultText
            Dim row1 As Integer = Nothing
            Dim row2 As Integer = Nothing
            Dim row1111 As Integer = Nothing
            ' Only index 0 sets tk, ma and tientietmuc, so indexes 1 to 6 all get the grey
            ' styling. Indexes 0 to 4 reuse the chuoi2 values of the first section's indexes 0 to
            ' 4. The prefix in chuoi1 is what separates their lookups from the first section's.
            For row1111 = 0 To 6
                tientietmuc = Localization.StringTable.DefaultText
                tk = Localization.StringTable.DefaultText
                ma = Localization.StringTable.DefaultText
                chuoi1 = Localization.StringTable.DefaultText
                chuoi2 = Localization.StringTable.DefaultText
                Select Case row1111
                    Case 0
                        tentietmuc = Localization.StringTable.DefaultText
                        tenchitieu = Localization.StringTable.DecodedText3283
                        tk = Localization.StringTable.GetString10201
                        ma = Localization.StringTable.GetString3807
                        tientietmuc = Localization.StringTable.GetString10202
                        chuoi2 = Localization.StringTable.GetString10147
                        row1 = 21
                    Case 1
                        tentietmuc = Localization.StringTable.GetString10203
                        tenchitieu = Localization.StringTable.GetString10204
                        chuoi2 = Localization.StringTable.GetString10149
                    Case 2
                        tentietmuc = Localization.StringTable.GetString10205
                        tenchitieu = Localization.StringTable.GetString10206
                        chuoi2 = Localization.StringTable.GetString10152
                    Case 3
                        tentietmuc = Localization.StringTable.GetString10203
                        tenchitieu = Localization.StringTable.GetString10207
                        chuoi2 = Localization.StringTable.GetString10155
                    Case 4
                        tentietmuc = Localization.StringTable.GetString10205
                        tenchitieu = Localization.StringTable.GetString10208
                        chuoi2 = Localization.StringTable.GetString10158
                    Case 5
                        tentietmuc = Localization.StringTable.GetString10164
                        tenchitieu = Localization.StringTable.GetString10209
                        chuoi2 = Localization.StringTable.GetString10210
                    Case 6
                        tentietmuc = Localization.StringTable.GetString10167
                        tenchitieu = Localization.StringTable.GetString10211
                        chuoi2 = Localization.StringTable.GetString10212
                End Select
                ' The condition is GetString10213, then nam, then chuoi2. For index 0 that is
                ' GetString10213 & nam & GetString10147, whereas the first section's index 0 used
                ' GetString10194 with the same chuoi2.
                chuoi1 = Localization.StringTable.GetString10213 & nam & chuoi2
                ' The same four query prefixes, the same Val conversion and the same two-decimal
                ' rounding apply as in the first section.
                soducuoinam_nocuoi_TK_111 = Math.Round(Val(ExecuteNonQuery(ConnectionHolder2.connectionString, Localization.StringTable.GetString10195 & _fileSuffix & chuoi1, True)), 2)
                soducuoinam_cocuoi_TK_111 = Math.Round(Val(ExecuteNonQuery(ConnectionHolder2.connectionString, Localization.StringTable.GetString10196 & _fileSuffix & chuoi1, True)), 2)
                soducuoinam_nodauky_TK_111 = Math.Round(Val(ExecuteNonQuery(ConnectionHolder2.connectionString, Localization.StringTable.GetString10197 & _fileSuffix & chuoi1, True)), 2)
                soducuoinam_codauky_TK_111 = Math.Round(Val(ExecuteNonQuery(ConnectionHolder2.connectionString, Localization.StringTable.GetString10198 & _fileSuffix & chuoi1, True)), 2)

                ' The argument order is the same as in the first section, so both sections depend
                ' on the grid's column order in the same way.
                data_bangcandoikt.Rows.Add(ma, tenchitieu, tientietmuc, soducuoinam_nocuoi_TK_111, soducuoinam_cocuoi_TK_111, soducuoinam_nodauky_TK_111, soducuoinam_codauky_TK_111, tk)
                ' This is the same font rule as the first section. Here only index 0 leaves
                ' tentietmuc at DefaultText, so only that row's GetString5057 cell stays bold.
                If tentietmuc = Localization.StringTable.DefaultText Then data_bangcandoikt.Item(Localization.StringTable.GetString5057, data_bangcandoikt.RowCount - 1).Style.Font = New Font(Localization.StringTable.ReportFontName, 10, FontStyle.Bold)
                data_bangcandoikt.Item(Localization.StringTable.GetString9244, data_bangcandoikt.RowCount - 1).Style.Font = New Font(Localization.StringTable.ReportFontName, 10, FontStyle.Bold)
                Dim dam As FontStyle = Nothing
                dam = IIf(soducuoinam_nocuoi_TK_111 <> 0, FontStyle.Bold, FontStyle.Regular)
                data_bangcandoikt.Item(Localization.StringTable.AmountColumn1, data_bangcandoikt.RowCount - 1).Style.Font = New Font(Localization.StringTable.ReportFontName, 10, dam)
                dam = IIf(soducuoinam_cocuoi_TK_111 <> 0, FontStyle.Bold, FontStyle.Regular)
                data_bangcandoikt.Item(Localization.StringTable.AmountColumn2, data_bangcandoikt.RowCount - 1).Style.Font = New Font(Localization.StringTable.ReportFontName, 10, dam)
                dam = IIf(soducuoinam_nodauky_TK_111 <> 0, FontStyle.Bold, FontStyle.Regular)
                data_bangcandoikt.Item(Localization.StringTable.AmountColumn3, data_bangcandoikt.RowCount - 1).Style.Font = New Font(Localization.StringTable.ReportFontName, 10, dam)
                dam = IIf(soducuoinam_codauky_TK_111 <> 0, FontStyle.Bold, FontStyle.Regular)
                data_bangcandoikt.Item(Localization.StringTable.GetStringSlot2476, data_bangcandoikt.RowCount - 1).Style.Font = New Font(Localization.StringTable.ReportFontName, 10, dam)
                data_bangcandoikt.Item(Localization.StringTable.GetString10134, data_bangcandoikt.RowCount - 1).Style.Font = New Font(Localization.StringTable.ReportFontName, 10, FontStyle.Regular)

                ' The same grey rule as the first section applies, and it covers indexes 1 to 6 of
                ' this loop.
                If tientietmuc = Localization.StringTable.DefaultText And tk = Localization.StringTable.DefaultText Then
                    data_bangcandoikt.Item(Localization.StringTable.GetString9244, data_bangcandoikt.RowCount - 1).Style.BackColor = Color.Gainsboro
                    data_bangcandoikt.Item(Localization.StringTable.GetString10134, data_bangcandoikt.RowCount - 1).Style.BackColor = Color.Gainsboro
                    data_bangcandoikt.Item(Localization.StringTable.GetString5057, data_bangcandoikt.RowCount - 1).Style.Font = New Font(Localization.StringTable.ReportFontName, 10, FontStyle.Regular)
                End If


                ' Only GetString3807 is checked here because it is the only value ma is given in
                ' this section, so only the index 0 row becomes 55 high.
                If ma = Localization.StringTable.GetString3807 Then data_bangcandoikt.Rows(data_bangcandoikt.RowCount - 1).Height = 55
            Next
        Catch ex As Exception
            ' A failure here skips the rest of the second section and shows the same critical
            ' message box. This is the last block, so the method ends after the message.
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try

    End Sub

End Class
End Namespace
