' Turns the rows of one query into grouped summary rows for a report, and maps small integer codes
' to header and footer texts. BuildSummaryRows reads the rows in order and collapses each run of
' consecutive rows that share the same three key columns into one 24-slot Object array. It returns
' those arrays in an ArrayList. GetHeaderText and GetFooterLabel are independent lookups that
' return the empty text for codes outside their cases. All texts, column names and query fragments
' come from StringTable, and connection strings come from DataHelpers.
Imports System.Data.OleDb
Imports App.Forms
Imports Localization
Namespace Reports
Partial Friend Module ReportExporter
    '-----------------------[Components: Constants]---------------------
    Public Const ColumnKey As Integer = 0
    Public Const GroupLevelFive As Integer = 5
    ''' <summary>
    ''' Grouping only compares each row with the one before it, so rows with equal keys that are not
    ''' adjacent produce separate entries; for keys A, A, B, A the result has three entries. Any
    ''' exception ends the read silently, and the entries built so far are returned.
    ''' </summary>
    Public Function BuildSummaryRows(ByVal _xlg_s3 As String, ByVal _xlgKD As Integer) As ArrayList
        Dim _xlg_sn1 As New ArrayList
        Dim ixx As Integer = 0
        Dim xj As Integer = 0
        Dim ocd As OleDbCommand = Nothing
        Dim drr As OleDbDataReader = Nothing
        Try
            Dim tsql0 As String = StringTable.EmptyText()
            ' The integer argument is concatenated into the query text between two fixed
            ' fragments.
            tsql0 = StringTable.GetText16382() & BalanceTools.Choice81 & StringTable.StringAt7263() & _xlgKD & StringTable.GetText16383()
            ocd = New OleDbCommand(tsql0, DataHelpers.ConnectionHolder2.connectionString)
            drr = ocd.ExecuteReader
            ' KDfg of -1 and empty key texts mark that no group has started yet, so the first
            ' row's key change flushes nothing.
            Dim KDfg As Double = -1
            Dim s1 As Double = 0
            Dim r1 As Double = 0
            Dim r2 As Double = 0
            Dim r3 As Double = 0
            Dim r4 As Double = 0
            Dim s2 As Double = 0
            Dim s3 As Double = 0
            Dim s4 As Double = 0
            Dim s5 As Double = 0
            Dim Uni_Purch As String = StringTable.EmptyText()
            Dim Design_No As String = StringTable.EmptyText()
            Dim Descrip As String = StringTable.EmptyText()
            Dim Purch_Up As String = StringTable.EmptyText()
            Dim Sno As Integer = 0
            Dim Qty_Norm As Double = 0
            Dim Qty_Add As Double = 0
            Dim pfg As Boolean = False
            Do While drr.Read
                ' A change in any one of the three keys closes the current group; Or evaluates all
                ' three comparisons.
                If KDfg <> drr(StringTable.GetStringSlot2502()) Or Uni_Purch <> drr(StringTable.KeyColumnText()).ToString.Trim Or Design_No <> drr(StringTable.CachedText6064()).ToString.Trim Then
                    If KDfg <> -1 Or Uni_Purch <> StringTable.EmptyText() Or Design_No <> StringTable.EmptyText() Then
                        ' Each entry fills slots 0, 2 to 12 and 19 to 23; slots 1 and 13 to 18
                        ' stay Nothing.
                        Dim _xlgCo0(23) As Object
                        _xlg_sn1.Add(_xlgCo0)
                        xj = _xlg_sn1.Count - 1
                        _xlg_sn1(xj)(7) = KDfg
                        _xlg_sn1(xj)(8) = s1
                        _xlg_sn1(xj)(9) = s2
                        _xlg_sn1(xj)(10) = s3
                        _xlg_sn1(xj)(11) = s4
                        _xlg_sn1(xj)(12) = s5
                        _xlg_sn1(xj)(0) = Sno
                        _xlg_sn1(xj)(2) = Uni_Purch
                        _xlg_sn1(xj)(3) = Design_No
                        _xlg_sn1(xj)(4) = Purch_Up
                        _xlg_sn1(xj)(5) = Qty_Norm
                        _xlg_sn1(xj)(6) = Qty_Add
                        _xlg_sn1(xj)(19) = r1
                        _xlg_sn1(xj)(20) = r2
                        _xlg_sn1(xj)(21) = r3
                        _xlg_sn1(xj)(22) = r4
                        _xlg_sn1(xj)(23) = Descrip
                    End If
                    Try
                        ' Only the sums and Purch_Up restart per group; Sno, r1 to r4 and Descrip are
                        ' overwritten by each row, so a group keeps its last row's values.
                        Purch_Up = StringTable.EmptyText()
                        s1 = 0
                        s2 = 0
                        s3 = 0
                        s4 = 0
                        s5 = 0
                        Qty_Add = 0
                        Qty_Norm = 0
                    Catch
                    End Try
                End If
                ' The keys are stored only after the flush, so the check above always compares
                ' against the previous row.
                KDfg = drr(StringTable.GetStringSlot2502())
                Sno = drr(StringTable.SerialColumnText())
                Uni_Purch = drr(StringTable.KeyColumnText()).ToString.Trim
                Design_No = drr(StringTable.CachedText6064()).ToString.Trim
                ' Descrip reads the same column as Design_No, so both slots hold the same trimmed
                ' text.
                Descrip = drr(StringTable.CachedText6064()).ToString.Trim
                ' Purch_Up is empty only on a group's first row, so the lookup runs once per
                ' group. If the lookup throws, a text column of the current row is used instead.
                If Purch_Up = StringTable.EmptyText() Then
                    Try
                        Purch_Up = DataHelpers.LookupText(DataHelpers.ConnectionHolder.connectionString, StringTable.GetText16384() & drr(StringTable.SuffixColumnText()), True)
                    Catch
                        Purch_Up = drr(StringTable.CachedText6071()).ToString.Trim
                    End Try
                End If
                r1 = drr(StringTable.CachedText6092())
                r2 = drr(StringTable.CachedText6089())
                r3 = drr(StringTable.CachedText6086())
                r4 = drr(StringTable.GetStringSlot2474())
                s1 += drr(StringTable.CachedText6101())
                s2 += drr(StringTable.AddColumnText1())
                s3 += drr(StringTable.AddColumnText2())
                s4 += drr(StringTable.AddColumnText3())
                s5 += drr(StringTable.GetStringSlot2476())
                ' Qty_Add grows by the same five columns that are summed separately into s1 to s5,
                ' so for a group it equals s1 + s2 + s3 + s4 + s5. For example, rows adding 2, 0,
                ' 0, 0, 1 and 3, 0, 0, 0, 0 give 6.
                Qty_Add += drr(StringTable.CachedText6101()) + drr(StringTable.AddColumnText1()) + drr(StringTable.AddColumnText2()) + drr(StringTable.AddColumnText3()) + drr(StringTable.GetStringSlot2476())
                Qty_Norm += drr(StringTable.GetString3955())
            Loop
            ' The loop only flushes on a key change, so the last group is written here. If no rows
            ' were read, the sentinels still hold and nothing is added.
            If KDfg <> -1 Or Uni_Purch <> StringTable.EmptyText() Or Design_No <> StringTable.EmptyText() Then
                Dim _xlgCo0(23) As Object
                _xlg_sn1.Add(_xlgCo0)
                xj = _xlg_sn1.Count - 1
                _xlg_sn1(xj)(7) = KDfg
                _xlg_sn1(xj)(8) = s1
                _xlg_sn1(xj)(9) = s2
                _xlg_sn1(xj)(10) = s3
                _xlg_sn1(xj)(11) = s4
                _xlg_sn1(xj)(12) = s5
                _xlg_sn1(xj)(0) = Sno
                _xlg_sn1(xj)(2) = Uni_Purch
                _xlg_sn1(xj)(3) = Design_No
                _xlg_sn1(xj)(4) = Purch_Up
                _xlg_sn1(xj)(5) = Qty_Norm
                _xlg_sn1(xj)(6) = Qty_Add
                _xlg_sn1(xj)(19) = r1
                _xlg_sn1(xj)(20) = r2
                _xlg_sn1(xj)(21) = r3
                _xlg_sn1(xj)(22) = r4
                _xlg_sn1(xj)(23) = Descrip
            End If
        Catch
        End Try
        Dim ict As OleDbConnection = Nothing
        ' This runs after the Try, so the resources are closed whether or not the read failed.
        DataHelpers.CloseResources(ocd, drr, ict)
        Return _xlg_sn1
    End Function
    ''' <summary>
    ''' Codes 1 to 12 each select one header text; any other code returns the empty text.
    ''' </summary>
    Public Function GetHeaderText(ByVal _xlg_s3 As Integer) As String
        Dim _xlgtt As String = StringTable.EmptyText()
        Select Case _xlg_s3
            Case 1 : _xlgtt = StringTable.CachedString5308()
            Case 2 : _xlgtt = StringTable.GetString3812()
            Case 3 : _xlgtt = StringTable.GetCachedString2709()
            Case 4 : _xlgtt = StringTable.CachedString5309()
            Case 5 : _xlgtt = StringTable.CachedString5310()
            Case 6 : _xlgtt = StringTable.CachedString5311()
            Case 7 : _xlgtt = StringTable.GetString845()
            Case 8 : _xlgtt = StringTable.DecodedText3283()
            Case 9 : _xlgtt = StringTable.CachedString5312()
            Case 10 : _xlgtt = StringTable.CachedString5313()
            Case 11 : _xlgtt = StringTable.GetText16271()
            Case 12 : _xlgtt = StringTable.CachedString5315()
        End Select
        Return _xlgtt
    End Function
    ''' <summary>
    ''' Only codes 1 to 4 have footer labels; other codes return the empty text.
    ''' </summary>
    Public Function GetFooterLabel(ByVal _xlg_s3 As Integer) As String
        Dim _xlgtt As String = StringTable.EmptyText()
        Select Case _xlg_s3
            Case 1 : _xlgtt = StringTable.CachedString665()
            Case 2 : _xlgtt = StringTable.CachedString5300()
            Case 3 : _xlgtt = StringTable.CachedString5301()
            Case 4 : _xlgtt = StringTable.Text15888()
        End Select
        Return _xlgtt
    End Function
End Module
End Namespace
