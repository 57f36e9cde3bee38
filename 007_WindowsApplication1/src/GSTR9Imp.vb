' Imports annual-return figures from a summary JSON file and a set of per-table JSON files into
' the GSTR9 and COMMONSUMMARY tables. SaveGSTR9 first zeroes the amount columns of the rows this
' import owns. It then walks tables 4 to 18 in order, reading each table's file, mapping its JSON
' keys to numbered subrows and passing the amounts to SAVEGSTR9_RECJSON_IMP. That sub finds the
' GSTR9 row for a table and subrow, creates it with its part, display id and type label from
' GetAssTypeFlag when it is absent, and then overwrites its description and ten amount columns.
' HSN item lists from tables 17 and 18 bypass that sub and go item by item into COMMONSUMMARY,
' with SaveUQCode turning each unit into one fixed code string. Errors are shown in message boxes,
' and the import carries on with the next subrow or table rather than stopping.
Imports myGTOOL
Module GSTR9Imp
    ''' <summary>
    ''' The MF constants equal the table numbers. Several are also reused as plain loop bounds
    ''' below, so changing one changes those loops too.
    ''' </summary>
    Const MF_4TAXPAYABLE = 4
    Const MF_5OUTNTPAYBLE = 5
    Const MF_6ITCAVAIL = 6
    Const MF_7INELIGIBITC = 7
    Const MF_8OTHERITC = 8
    Const MF_9TAXPAID = 9
    Const MF_10TRANSPREV = 10
    Const MF_11TRANSPREV = 11
    Const MF_12TRANSPREV = 12
    Const MF_13TRANSPREV = 13
    ''' <summary>
    ''' MF_14DIFREFUND does three jobs. It selects table 14, it is the subrow count of tables 4 and
    ''' 5, and it is the last value of the table 10 loop, whose final pass writes MF 22 instead of
    ''' MF 14.
    ''' </summary>
    Const MF_14DIFREFUND = 14
    Const MF_15DEMREFUND = 15
    Const MF_16SUPPRECV = 16
    Const MF_17HSNOUTWARD = 17
    ''' <summary>
    ''' MF_18HSNINWARD closes the range of the main loop. Table numbers above 18, including MF 22
    ''' and MF 23, are never read from files of their own and reach GSTR9 only through the table 10
    ''' and table 7 handlers.
    ''' </summary>
    Const MF_18HSNINWARD = 18

    ''' <summary>
    ''' MF 23 holds the individual entries behind table 7 subrow 8.
    ''' </summary>
    Const MF_23OTHERRVSL = 23

    ''' <summary>
    ''' These two CONID values mark the rows this import owns. All saves write under xWebAc1;
    ''' xWebAc2 appears only in the reset.
    ''' </summary>
    Private xWebAc1 As Double = "0.1"
    ''' <summary>
    ''' Both fields are Doubles set from string literals by implicit conversion. They are
    ''' concatenated into the SQL text without quotes, so CONID is always compared with numeric
    ''' text.
    ''' </summary>
    Private xWebAc2 As Double = "0.2"

    ''' <summary>
    ''' Reads the summary file named by RptLogFile, then one sibling file per table, and writes into
    ''' GSTR9 and COMMONSUMMARY. xDelFlag controls whether MF 23 detail rows and HSN rows are
    ''' cleared before being added again. Returns True when at least one of tables 4 to 16 had its
    ''' procRecord.
    ''' </summary>
    Public Function SaveGSTR9(ByVal RptLogFile As String, Optional ByVal xDelFlag As Boolean = True) As Boolean
        ' IsSave becomes True only inside the table 4 to 16 branches, and only after a subrow loop
        ' finishes without an exception reaching that table's Catch.
        Dim IsSave As Boolean = False
        Dim FileData As String = ""
        ' Arr is reused for the table 7 "other" list and for the HSN item lists. HshTable first
        ' holds the summary and is then replaced by each table file in turn. HshTable1 holds one
        ' JSON object at a time.
        Dim Arr As ArrayList = Nothing
        Dim HshTable As Hashtable = Nothing
        Dim HshTable1 As Hashtable = Nothing
        Dim Query As String = ""
        Dim Query1 As String = ""
        ' Query2 holds the path of the current table file. Query holds the SQL text built for the
        ' reset and for the HSN inserts and updates.
        Dim Query2 As String = ""
        Try
            ' A missing summary file returns before the reset, so no table is changed.
            If Not My.Computer.FileSystem.FileExists(RptLogFile) Then
                ' The message is shown and False is returned without running any query, so a wrong
                ' path leaves the previous import's rows intact.
                MsgBox("GSTR9 file not found !", MsgBoxStyle.Information)
                Return False
            End If

            ' The whole summary is read as text. Its content matters only for the error check
            ' below, because no summary value is written to the database.
            FileData = My.Computer.FileSystem.ReadAllText(RptLogFile)
            Try
                ' A parse failure shows the message and returns False straight away. The reset
                ' below is skipped, and the database keeps its earlier values.
                HshTable = MyJson.parseValue(FileData)
            Catch
                MsgBox(Err.Description, MsgBoxStyle.Information)
                Return False
            End Try
            Try
                ' A summary that reports an error ends the function with False before the reset,
                ' so nothing is changed. A summary without an error object throws here and is
                ' accepted.
                If HshTable("error")("message").ToString() <> "" Then
                    Exit Function
                End If
            Catch
            End Try
            Query1 = "GSTR9"

        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information)
        End Try
        ' This reset runs before any table is read. A table whose file is missing, reports an
        ' error or lacks its key therefore keeps zero amounts instead of the values from an
        ' earlier import. Rows with GST9TYPE 9, which GetAssTypeFlag names Composition, are left
        ' as they are. The reset also runs when the summary file cannot be read, because the outer
        ' Catch only shows a message.
        Query = "UPDATE GSTR9 SET A1=0,A2=0,A3=0,A4=0,A5=0,A6=0,A7=0,A8=0,A9=0,A10=0 WHERE GST9TYPE<>" & 9 & " AND CONID IN(" & xWebAc1 & "," & xWebAc2 & ")"
        ' Only A1 to A10 are cleared. DESCR, C3, DISPLAYID and PARTFLAG keep their values. MF 23
        ' detail rows under xWebAc1 match the same filter, so they are zeroed but not deleted
        ' here.
        MDBTool.DBQuery(StructM.Con, Query)
        ' Tables 11 to 13 have no file of their own. Their rows come from the table 10 loop, which
        ' writes MF 10 through 14 and MF 22. Table 14 still has its own file and its own loop.
        For Ctr = MF_4TAXPAYABLE To MF_18HSNINWARD
            Select Case Ctr
                Case MF_11TRANSPREV, MF_12TRANSPREV, MF_13TRANSPREV
                    GoTo NxtStp
            End Select
            ' The table file name is derived from the summary path. For example, "GSTR9_SUM.json"
            ' becomes "GSTR9_TABLE4.json" for table 4. Every occurrence of "GSTR9_SUM" in the path
            ' is replaced.
            Query2 = RptLogFile.Replace("GSTR9_SUM", "GSTR9_TABLE" & Ctr)
            ' A missing table file is skipped without a message. A partial set of table files
            ' imports only the tables present and leaves the other tables at the zeros from the
            ' reset.
            If My.Computer.FileSystem.FileExists(Query2) Then
                Try
                    Dim FileData1 = My.Computer.FileSystem.ReadAllText(Query2)
                    ' The table's JSON replaces the summary held in HshTable. A file that cannot
                    ' be read or parsed shows a message, and the loop moves to the next table
                    ' without touching that table's rows.
                    HshTable = MyJson.parseValue(FileData1)
                Catch
                    MsgBox(Err.Description, MsgBoxStyle.Information)
                    GoTo NxtStp
                End Try
                Try
                    ' A table file without an "error" object throws on this lookup, and the empty
                    ' Catch treats it as data.
                    If HshTable("error")("message").ToString() <> "" Then
                        GoTo NxtStp
                    End If
                Catch
                End Try
            Else : GoTo NxtStp
            End If

            ' Each case looks for the key procRecordN under "data", with N equal to Ctr, and does
            ' nothing if that key is absent. A case that finds it walks a fixed list of subrows in
            ' order.
            Select Case Ctr
                Case MF_4TAXPAYABLE
                    Try
                        ' A missing "data" object throws here. The Catch shows a message and the
                        ' loop moves on to the next table.
                        If Not IsNothing(HshTable("data")("procRecord4")) Then
                            Dim th_hshtable As Hashtable = HshTable("data")("procRecord4")
                            If IsNothing(th_hshtable) = False Then
                                ' MainTabFlag and OptDesc are looked up again for every subrow
                                ' inside the loop, so each subrow uses its own display id and
                                ' description, not those of the previous subrow.
                                Dim MainTabFlag As Integer = 0
                                Dim OptDesc = ""
                                Dim GetJsonName As Object = "b2c"
                                ' MF_14DIFREFUND stands here for the count 14, one subrow per JSON
                                ' key below. Changing the constant changes the loop.
                                For TabFlag As Integer = 1 To MF_14DIFREFUND
                                    ' The case order fixes the SF number each key is stored under.
                                    ' For example, TabFlag 9 reads "cr_nt" and saves it as MF 4,
                                    ' SF 9. Reordering these cases moves the amounts to other
                                    ' subrows.
                                    Select Case TabFlag
                                        Case 1
                                            GetJsonName = "b2c"
                                        Case 2
                                            GetJsonName = "b2b"
                                        Case 3
                                            GetJsonName = "exp"
                                        Case 4
                                            GetJsonName = "sez"
                                        Case 5
                                            GetJsonName = "deemed"
                                        Case 6
                                            GetJsonName = "at"
                                        Case 7
                                            GetJsonName = "rchrg"
                                        Case 8
                                            GetJsonName = "sub_totalAG"
                                        Case 9
                                            GetJsonName = "cr_nt"
                                        Case 10
                                            GetJsonName = "dr_nt"
                                        Case 11
                                            GetJsonName = "amd_pos"
                                        Case 12
                                            GetJsonName = "amd_neg"
                                        Case 13
                                            GetJsonName = "sub_totalIL"
                                        Case 14
                                            GetJsonName = "sup_adv"
                                    End Select
                                    ' The display id is taken from the MAINMFID=2 row for this
                                    ' subrow. It is only used when SAVEGSTR9_RECJSON_IMP has to
                                    ' create the row. The description comes from a MAINMFID=0 row
                                    ' whose CONID holds the subrow number, and it is written to C3
                                    ' on every save.
                                    MainTabFlag = MDBTool.GetValue(StructM.Con, "SELECT DISPLAYID FROM GSTR9 WHERE MF=" & 4 & " AND SF=" & TabFlag & "  AND MAINMFID=2 AND CMONTH=0 AND CONID=" & xWebAc1)
                                    OptDesc = MDBTool.GetValue(StructM.Con, "SELECT DESCR FROM GSTR9 WHERE MF=" & 4 & " AND SF=" & TabFlag & " AND MAINMFID=0 AND CMONTH=0 AND CONID=" & TabFlag)
                                    ' A Hashtable lookup returns Nothing for an absent key. That
                                    ' routes a missing JSON key to the zero-amount branch instead
                                    ' of throwing.
                                    If IsNothing(th_hshtable(GetJsonName)) = False Then
                                        HshTable1 = th_hshtable(GetJsonName)
                                        ' Only txval gets an IsNothing check here. IIf evaluates
                                        ' both of its branches, so GetRoundedVal runs on txval
                                        ' either way. The four tax amounts go in as GetRoundedVal
                                        ' returns them.
                                        SAVEGSTR9_RECJSON_IMP(4, TabFlag, xWebAc1, MainTabFlag, OptDesc, IIf(IsNothing(ToolModule.GetRoundedVal(HshTable1.Item("txval"))), 0, ToolModule.GetRoundedVal(HshTable1.Item("txval"))),
                                                             ToolModule.GetRoundedVal(HshTable1.Item("iamt")), ToolModule.GetRoundedVal(HshTable1.Item("camt")), ToolModule.GetRoundedVal(HshTable1.Item("samt")), ToolModule.GetRoundedVal(HshTable1.Item("csamt")))
                                    Else
                                        ' A missing key still saves. All amounts default to 0 and
                                        ' the row is created if absent, so the subrow always
                                        ' exists after a successful parse.
                                        SAVEGSTR9_RECJSON_IMP(4, TabFlag, xWebAc1, MainTabFlag, OptDesc)
                                    End If

                                Next
                                ' IsSave is set after the loop even when every key was missing and
                                ' each subrow was saved as zeros.
                                IsSave = True
                            End If

                        End If

                    Catch
                        ' An exception part way through keeps the subrows already saved and skips
                        ' the IsSave line. The later subrows of this table keep the zeros from the
                        ' reset.
                        MsgBox(Err.Description, MsgBoxStyle.Information)
                    End Try
                Case MF_5OUTNTPAYBLE
                    Try
                        If Not IsNothing(HshTable("data")("procRecord5")) Then
                            Dim th_hshtable As Hashtable = HshTable("data")("procRecord5")
                            If IsNothing(th_hshtable) = False Then
                                Dim MainTabFlag As Integer = 0
                                Dim OptDesc = ""
                                Dim GetJsonName As Object = ""
                                ' Table 5 also has fourteen subrows, so the same constant bound
                                ' applies. The keys differ from table 4, but the row lookup and
                                ' save pattern are the same.
                                For TabFlag As Integer = 1 To MF_14DIFREFUND
                                    Select Case TabFlag
                                        Case 1
                                            GetJsonName = "zero_rtd"
                                        Case 2
                                            GetJsonName = "sez"
                                        Case 3
                                            GetJsonName = "rchrg"
                                        Case 4
                                            GetJsonName = "exmt"
                                        Case 5
                                            GetJsonName = "nil"
                                        Case 6
                                            GetJsonName = "non_gst"
                                        Case 7
                                            GetJsonName = "sub_totalAF"
                                        Case 8
                                            GetJsonName = "cr_nt"
                                        Case 9
                                            GetJsonName = "dr_nt"
                                        Case 10
                                            GetJsonName = "amd_pos"
                                        Case 11
                                            GetJsonName = "amd_neg"
                                        Case 12
                                            GetJsonName = "sub_totalHK"
                                        Case 13
                                            GetJsonName = "tover_tax_np"
                                        Case 14
                                            GetJsonName = "total_tover"
                                    End Select
                                    MainTabFlag = MDBTool.GetValue(StructM.Con, "SELECT DISPLAYID FROM GSTR9 WHERE MF=" & 5 & " AND SF=" & TabFlag & "  AND MAINMFID=2 AND CMONTH=0 AND CONID=" & xWebAc1)
                                    OptDesc = MDBTool.GetValue(StructM.Con, "SELECT DESCR FROM GSTR9 WHERE MF=" & 5 & " AND SF=" & TabFlag & " AND MAINMFID=0 AND CMONTH=0 AND CONID=" & TabFlag)
                                    If IsNothing(th_hshtable(GetJsonName)) = False Then
                                        HshTable1 = th_hshtable(GetJsonName)

                                        ' Unlike table 4, txval is passed without an IsNothing
                                        ' check. Table 5 stores whatever GetRoundedVal returns for
                                        ' a missing txval.
                                        SAVEGSTR9_RECJSON_IMP(5, TabFlag, xWebAc1, MainTabFlag, OptDesc, ToolModule.GetRoundedVal(HshTable1.Item("txval")),
                                                             ToolModule.GetRoundedVal(HshTable1.Item("iamt")), ToolModule.GetRoundedVal(HshTable1.Item("camt")), ToolModule.GetRoundedVal(HshTable1.Item("samt")), ToolModule.GetRoundedVal(HshTable1.Item("csamt")))
                                    Else
                                        SAVEGSTR9_RECJSON_IMP(5, TabFlag, xWebAc1, MainTabFlag, OptDesc)
                                    End If

                                Next
                                IsSave = True
                            End If

                        End If
                    Catch
                        MsgBox(Err.Description, MsgBoxStyle.Information)
                    End Try
                Case MF_6ITCAVAIL
                    Try
                        If Not IsNothing(HshTable("data")("procRecord6")) Then
                            Dim th_hshtable As Hashtable = HshTable("data")("procRecord6")
                            If IsNothing(th_hshtable) = False Then
                                Dim MainTabFlag As Integer = 0
                                Dim OptDesc = ""
                                Dim GetJsonName As Object = ""
                                ' GetJsonSubName keeps its value from one iteration to the next.
                                ' Only subrows 3 to 16 read it, and each of those sets it in its
                                ' own case first, so the stale value left for subrows 17 to 26 is
                                ' never used.
                                Dim GetJsonSubName As Object = 0
                                ' Subrows 2, 6, 10 and 14 fall to Case Else and are skipped, so no
                                ' GSTR9 row is created or written for them.
                                For TabFlag As Integer = 1 To 26
                                    ' Subrow 1 and subrows 17 to 26 map to plain objects. The
                                    ' grouped subrows map to arrays shared by several subrows; for
                                    ' example, subrows 3, 4 and 5 all read "supp_non_rchrg".
                                    Select Case TabFlag
                                        Case 1
                                            GetJsonName = "itc_3b"
                                        Case 3, 4, 5
                                            If TabFlag = 3 Then
                                                GetJsonSubName = 1
                                            ElseIf TabFlag = 4 Then
                                                GetJsonSubName = 0
                                            ElseIf TabFlag = 5 Then
                                                GetJsonSubName = 2
                                            End If
                                            GetJsonName = "supp_non_rchrg"
                                        Case 7, 8, 9
                                            If TabFlag = 7 Then
                                                GetJsonSubName = 1
                                            ElseIf TabFlag = 8 Then
                                                GetJsonSubName = 0
                                            ElseIf TabFlag = 9 Then
                                                GetJsonSubName = 2
                                            End If
                                            GetJsonName = "supp_rchrg_unreg"
                                        Case 11, 12, 13
                                            If TabFlag = 11 Then
                                                GetJsonSubName = 1
                                            ElseIf TabFlag = 12 Then
                                                GetJsonSubName = 0
                                            ElseIf TabFlag = 13 Then
                                                GetJsonSubName = 2
                                            End If
                                            GetJsonName = "supp_rchrg_reg"
                                        Case 15, 16
                                            If TabFlag = 15 Then
                                                GetJsonSubName = 1
                                            ElseIf TabFlag = 16 Then
                                                GetJsonSubName = 0
                                            End If
                                            GetJsonName = "iog"
                                        Case 17
                                            GetJsonName = "ios"
                                        Case 18
                                            GetJsonName = "isd"
                                        Case 19
                                            GetJsonName = "itc_clmd"
                                        Case 20
                                            GetJsonName = "sub_totalBH"
                                        Case 21
                                            GetJsonName = "difference"
                                        Case 22
                                            GetJsonName = "tran1"
                                        Case 23
                                            GetJsonName = "tran2"
                                        Case 24
                                            GetJsonName = "other"
                                        Case 25
                                            GetJsonName = "sub_totalKM"
                                        Case 26
                                            GetJsonName = "total_itc_availed"
                                        Case Else
                                            Continue For
                                    End Select
                                    ' The two lookups run only for subrows that passed the Select
                                    ' above, so the skipped subrows cost no queries.
                                    MainTabFlag = MDBTool.GetValue(StructM.Con, "SELECT DISPLAYID FROM GSTR9 WHERE MF=" & 6 & " AND SF=" & TabFlag & "  AND MAINMFID=2 AND CMONTH=0 AND CONID=" & xWebAc1)
                                    OptDesc = MDBTool.GetValue(StructM.Con, "SELECT DESCR FROM GSTR9 WHERE MF=" & 6 & " AND SF=" & TabFlag & " AND MAINMFID=0 AND CMONTH=0 AND CONID=" & TabFlag)
                                    ' MF_16SUPPRECV is used here only as the number 16. Every
                                    ' subrow from 3 to 16 that reaches this point is an element of
                                    ' a JSON array, chosen by GetJsonSubName. In each group the
                                    ' first subrow takes element 1, the second takes element 0 and
                                    ' the third takes element 2.
                                    If TabFlag >= 3 And TabFlag <= MF_16SUPPRECV Then
                                        Try
                                            ' A short array or a missing key throws here. The
                                            ' empty Catch then skips the row, which keeps the
                                            ' zeros from the reset at the top.
                                            If IsNothing(th_hshtable(GetJsonName)(GetJsonSubName)) = False Then
                                                HshTable1 = th_hshtable(GetJsonName)(GetJsonSubName)
                                                ' Table 6 passes 0 for A1, so no taxable value is
                                                ' stored and only the four tax amounts are written.
                                                ' For example, subrow 3 stores the iamt of element 1
                                                ' of "supp_non_rchrg" in A4.
                                                SAVEGSTR9_RECJSON_IMP(6, TabFlag, xWebAc1, MainTabFlag, OptDesc, 0, ToolModule.GetRoundedVal(HshTable1.Item("iamt")), ToolModule.GetRoundedVal(HshTable1.Item("camt")), ToolModule.GetRoundedVal(HshTable1.Item("samt")), ToolModule.GetRoundedVal(HshTable1.Item("csamt")))
                                            Else
                                                ' An array element that is present but null still
                                                ' creates or zeroes the subrow. An index past the
                                                ' end of the array throws instead, and that skips
                                                ' the save entirely.
                                                SAVEGSTR9_RECJSON_IMP(6, TabFlag, xWebAc1, MainTabFlag, OptDesc)
                                            End If
                                        Catch
                                        End Try
                                    Else
                                        ' Subrows 1 and 17 to 26 read a single object. A present
                                        ' key writes its four tax amounts. A missing key creates
                                        ' or zeroes the subrow with every amount at 0.
                                        If IsNothing(th_hshtable(GetJsonName)) = False Then
                                            HshTable1 = th_hshtable(GetJsonName)
                                            SAVEGSTR9_RECJSON_IMP(6, TabFlag, xWebAc1, MainTabFlag, OptDesc, 0, ToolModule.GetRoundedVal(HshTable1.Item("iamt")), ToolModule.GetRoundedVal(HshTable1.Item("camt")), ToolModule.GetRoundedVal(HshTable1.Item("samt")), ToolModule.GetRoundedVal(HshTable1.Item("csamt")))
                                        Else
                                            SAVEGSTR9_RECJSON_IMP(6, TabFlag, xWebAc1, MainTabFlag, OptDesc)
                                        End If
                                    End If

                                Next
                                IsSave = True
                            End If

                        End If
                    Catch
                        MsgBox(Err.Description, MsgBoxStyle.Information)
                    End Try
                Case MF_7INELIGIBITC
                    Try
                        If Not IsNothing(HshTable("data")("procRecord7")) Then
                            Dim th_hshtable As Hashtable = HshTable("data")("procRecord7")
                            If IsNothing(th_hshtable) = False Then
                                Dim MainTabFlag As Integer = 0
                                Dim OptDesc = ""
                                Dim GetJsonName As Object = ""

                                ' MF_10TRANSPREV is used only as the count 10, one subrow per key.
                                For TabFlag As Integer = 1 To MF_10TRANSPREV
                                    Select Case TabFlag
                                        Case 1
                                            GetJsonName = "rule37"
                                        Case 2
                                            GetJsonName = "rule39"
                                        Case 3
                                            GetJsonName = "rule42"
                                        Case 4
                                            GetJsonName = "rule43"
                                        Case 5
                                            GetJsonName = "sec17"
                                        Case 6
                                            GetJsonName = "revsl_tran1"
                                        Case 7
                                            GetJsonName = "revsl_tran2"
                                        Case 8
                                            GetJsonName = "other"
                                        Case 9
                                            GetJsonName = "tot_itc_revd"
                                        Case 10
                                            GetJsonName = "net_itc_aval"
                                    End Select
                                    MainTabFlag = MDBTool.GetValue(StructM.Con, "SELECT DISPLAYID FROM GSTR9 WHERE MF=" & 7 & " AND SF=" & TabFlag & "  AND MAINMFID=2 AND CMONTH=0 AND CONID=" & xWebAc1)
                                    OptDesc = MDBTool.GetValue(StructM.Con, "SELECT DESCR FROM GSTR9 WHERE MF=" & 7 & " AND SF=" & TabFlag & " AND MAINMFID=0 AND CMONTH=0 AND CONID=" & TabFlag)
                                    ' Subrow 8 of table 7 is a list of described entries. Each
                                    ' entry becomes its own MF 23 row, and their sums become table
                                    ' 7 subrow 8. SAVEGSTR9_RECJSON_IMP hardcodes SF 8 for MF 23
                                    ' rows, so the two values must change together.
                                    If TabFlag = 8 Then
                                        ' MF 23 rows are always inserted and never matched to
                                        ' existing ones. With xDelFlag False, a second import adds
                                        ' a second set of detail rows beside the first.
                                        If xDelFlag = True Then
                                            ' The delete runs before the list is read. When the
                                            ' table 7 file has procRecord7 but no "other" list,
                                            ' the old detail rows are removed and none replace
                                            ' them. A missing table 7 file or a missing
                                            ' procRecord7 skips this delete and keeps them.
                                            MDBTool.DBQuery(StructM.Con, "DELETE FROM GSTR9 WHERE MF=" & MF_23OTHERRVSL & " AND MAINMFID=2 AND CONID=" & xWebAc1 & " AND CMONTH=0", True)
                                        End If

                                        ' Arr takes the JSON value as it is. A value that is not a
                                        ' list fails this assignment and ends table 7 in the outer
                                        ' Catch, after subrows 1 to 7 were already saved.
                                        Arr = th_hshtable(GetJsonName)

                                        ' Without an "other" list subrow 8 is saved with zero
                                        ' totals and the loop goes on to subrows 9 and 10.
                                        If IsNothing(Arr) Then Arr = New ArrayList
                                        ' Suppose two entries have iamt 100 and 50.5 and
                                        ' GetRoundedVal leaves them unchanged. Tot_IGST becomes
                                        ' 150.5, the subrow 8 row shows 150.5 in A4, and the two
                                        ' MF 23 rows show 100 and 50.5.
                                        Dim Tot_IGST As Double = 0
                                        Dim Tot_CGST As Double = 0
                                        Dim Tot_SGST As Double = 0
                                        Dim Tot_CESS As Double = 0
                                        ' Each amount is rounded before it is added, so the subrow
                                        ' 8 totals equal the sum of the stored detail rows.
                                        For j = 0 To Arr.Count - 1
                                            ' Each list element is read as an object into
                                            ' HshTable1. An element that is not an object fails
                                            ' here and ends table 7 in the outer Catch.
                                            HshTable1 = Arr.Item(j)
                                            Tot_IGST = Tot_IGST + ToolModule.GetRoundedVal(HshTable1.Item("iamt"))
                                            Tot_CGST = Tot_CGST + ToolModule.GetRoundedVal(HshTable1.Item("camt"))
                                            Tot_SGST = Tot_SGST + ToolModule.GetRoundedVal(HshTable1.Item("samt"))
                                            Tot_CESS = Tot_CESS + ToolModule.GetRoundedVal(HshTable1.Item("csamt"))

                                            ' An entry without "desc" throws here. The outer Catch
                                            ' then ends table 7, and the rows written so far are
                                            ' kept.
                                            SAVEGSTR9_RECJSON_IMP(MF_23OTHERRVSL, TabFlag, xWebAc1, 0, HshTable1.Item("desc").ToString, 0, ToolModule.GetRoundedVal(HshTable1.Item("iamt")), ToolModule.GetRoundedVal(HshTable1.Item("camt")), ToolModule.GetRoundedVal(HshTable1.Item("samt")), ToolModule.GetRoundedVal(HshTable1.Item("csamt")))
                                        Next

                                        ' The subrow 8 save comes after all detail rows and passes
                                        ' 0 as the taxable value. A1 on this row is therefore 0
                                        ' after any import that reaches this line.
                                        SAVEGSTR9_RECJSON_IMP(7, TabFlag, xWebAc1, MainTabFlag, OptDesc, 0, Tot_IGST, Tot_CGST, Tot_SGST, Tot_CESS)
                                    Else
                                        If IsNothing(th_hshtable(GetJsonName)) = False Then
                                            HshTable1 = th_hshtable(GetJsonName)
                                            ' Subrows other than 8 carry txval into A1. Table 7
                                            ' keeps the taxable value here, while tables 6 and 8
                                            ' do not.
                                            SAVEGSTR9_RECJSON_IMP(7, TabFlag, xWebAc1, MainTabFlag, OptDesc, ToolModule.GetRoundedVal(HshTable1.Item("txval")),
                                                                 ToolModule.GetRoundedVal(HshTable1.Item("iamt")), ToolModule.GetRoundedVal(HshTable1.Item("camt")), ToolModule.GetRoundedVal(HshTable1.Item("samt")), ToolModule.GetRoundedVal(HshTable1.Item("csamt")))
                                        Else
                                            SAVEGSTR9_RECJSON_IMP(7, TabFlag, xWebAc1, MainTabFlag, OptDesc)
                                        End If
                                    End If


                                Next
                                IsSave = True
                            End If

                        End If
                    Catch
                        MsgBox(Err.Description, MsgBoxStyle.Information)
                    End Try
                Case MF_8OTHERITC
                    Try
                        If Not IsNothing(HshTable("data")("procRecord8")) Then
                            Dim th_hshtable As Hashtable = HshTable("data")("procRecord8")
                            If IsNothing(th_hshtable) = False Then
                                Dim MainTabFlag As Integer = 0
                                Dim OptDesc = ""
                                Dim GetJsonName As Object = ""
                                ' MF_11TRANSPREV is used only as the count 11, one subrow per key.
                                For TabFlag As Integer = 1 To MF_11TRANSPREV
                                    Select Case TabFlag
                                        Case 1
                                            GetJsonName = "itc_2a"
                                        Case 2
                                            GetJsonName = "itc_tot"
                                        Case 3
                                            GetJsonName = "itc_inwd_supp"
                                        Case 4
                                            GetJsonName = "differenceABC"
                                        Case 5
                                            GetJsonName = "itc_nt_availd"
                                        Case 6
                                            GetJsonName = "itc_nt_eleg"
                                        Case 7
                                            GetJsonName = "iog_taxpaid"
                                        Case 8
                                            GetJsonName = "iog_itc_availd"
                                        Case 9
                                            GetJsonName = "differenceGH"
                                        Case 10
                                            GetJsonName = "iog_itc_ntavaild"
                                        Case 11
                                            GetJsonName = "tot_itc_lapsed"
                                    End Select
                                    MainTabFlag = MDBTool.GetValue(StructM.Con, "SELECT DISPLAYID FROM GSTR9 WHERE MF=" & 8 & " AND SF=" & TabFlag & "  AND MAINMFID=2 AND CMONTH=0 AND CONID=" & xWebAc1)
                                    OptDesc = MDBTool.GetValue(StructM.Con, "SELECT DESCR FROM GSTR9 WHERE MF=" & 8 & " AND SF=" & TabFlag & " AND MAINMFID=0 AND CMONTH=0 AND CONID=" & TabFlag)

                                    If IsNothing(th_hshtable(GetJsonName)) = False Then
                                        HshTable1 = th_hshtable(GetJsonName)
                                        ' Table 8 passes 0 for A1 on every subrow, so only the
                                        ' four tax amounts are stored.
                                        SAVEGSTR9_RECJSON_IMP(8, TabFlag, xWebAc1, MainTabFlag, OptDesc, 0, ToolModule.GetRoundedVal(HshTable1.Item("iamt")), ToolModule.GetRoundedVal(HshTable1.Item("camt")), ToolModule.GetRoundedVal(HshTable1.Item("samt")), ToolModule.GetRoundedVal(HshTable1.Item("csamt")))
                                    Else
                                        SAVEGSTR9_RECJSON_IMP(8, TabFlag, xWebAc1, MainTabFlag, OptDesc)
                                    End If

                                Next
                                IsSave = True
                            End If

                        End If
                    Catch
                        MsgBox(Err.Description, MsgBoxStyle.Information)
                    End Try
                Case MF_9TAXPAID
                    Try
                        If Not IsNothing(HshTable("data")("procRecord9")) Then
                            Dim th_hshtable As Hashtable = HshTable("data")("procRecord9")
                            If IsNothing(th_hshtable) = False Then
                                Dim MainTabFlag As Integer = 0
                                Dim OptDesc = ""
                                Dim GetJsonName As Object = ""
                                ' The literal bound 8 matches the eight keys below. Unlike the
                                ' neighbouring tables, this bound does not come from a constant.
                                For TabFlag As Integer = 1 To 8
                                    Select Case TabFlag
                                        Case 1
                                            GetJsonName = "iamt"
                                        Case 2
                                            GetJsonName = "camt"
                                        Case 3
                                            GetJsonName = "samt"
                                        Case 4
                                            GetJsonName = "csamt"
                                        Case 5
                                            GetJsonName = "intr"
                                        Case 6
                                            GetJsonName = "fee"
                                        Case 7
                                            GetJsonName = "pen"
                                        Case 8
                                            GetJsonName = "other"

                                    End Select
                                    MainTabFlag = MDBTool.GetValue(StructM.Con, "SELECT DISPLAYID FROM GSTR9 WHERE MF=" & MF_9TAXPAID & " AND SF=" & TabFlag & "  AND MAINMFID=2 AND CMONTH=0 AND CONID=" & xWebAc1)
                                    OptDesc = MDBTool.GetValue(StructM.Con, "SELECT DESCR FROM GSTR9 WHERE MF=" & MF_9TAXPAID & " AND SF=" & TabFlag & " AND MAINMFID=0 AND CMONTH=0 AND CONID=" & TabFlag)
                                    ' Each key is one tax head holding its own payable and paid
                                    ' figures. A missing key leaves all six of that head's amounts
                                    ' at 0.
                                    If IsNothing(th_hshtable(GetJsonName)) = False Then
                                        HshTable1 = th_hshtable(GetJsonName)
                                        ' By position, txpyble goes to A1, the ITC-paid IGST to
                                        ' A4, CGST to A2, SGST to A3, cess to A5 and txpaid_cash
                                        ' to A6.
                                        SAVEGSTR9_RECJSON_IMP(9, TabFlag, xWebAc1, MainTabFlag, OptDesc, ToolModule.GetRoundedVal(HshTable1.Item("txpyble")),
                                                         ToolModule.GetRoundedVal(HshTable1.Item("tax_paid_itc_iamt")), ToolModule.GetRoundedVal(HshTable1.Item("tax_paid_itc_camt")), ToolModule.GetRoundedVal(HshTable1.Item("tax_paid_itc_samt")),
                                                         ToolModule.GetRoundedVal(HshTable1.Item("tax_paid_itc_csamt")), ToolModule.GetRoundedVal(HshTable1.Item("txpaid_cash")))
                                    Else
                                        SAVEGSTR9_RECJSON_IMP(9, TabFlag, xWebAc1, MainTabFlag, OptDesc)
                                    End If

                                Next
                                IsSave = True
                            End If

                        End If
                    Catch
                        MsgBox(Err.Description, MsgBoxStyle.Information)
                    End Try
                Case MF_10TRANSPREV
                    Try
                        If Not IsNothing(HshTable("data")("procRecord10")) Then
                            Dim th_hshtable As Hashtable = HshTable("data")("procRecord10")
                            If IsNothing(th_hshtable) = False Then
                                Dim MainTabFlag As Integer = 0
                                Dim OptDesc = ""
                                Dim GetJsonName As Object = ""
                                Dim SfFlag As Integer = 0
                                ' TabFlag is both the loop counter and the MF of the row being
                                ' written. It steps through 10, 11, 12 and 13, and then 14, which
                                ' is redirected to 22. For example, at TabFlag 12 the key
                                ' "itc_rvsl" is saved as MF 12, SF 1, with its description taken
                                ' from the CONID 3 row.
                                For TabFlag As Integer = MF_10TRANSPREV To MF_14DIFREFUND
                                    Select Case TabFlag
                                        Case 10
                                            GetJsonName = "dbn_amd"
                                            SfFlag = 1
                                        Case 11
                                            GetJsonName = "cdn_amd"
                                            SfFlag = 2
                                        Case 12
                                            GetJsonName = "itc_rvsl"
                                            SfFlag = 3
                                        Case 13
                                            GetJsonName = "itc_availd"
                                            SfFlag = 4
                                        Case 14
                                            ' Setting the loop variable to 22 sends
                                            ' "total_turnover" to MF 22. The following Next steps
                                            ' it to 23, which is past the bound of 14, so the loop
                                            ' ends. This case must stay the last one in the loop.
                                            TabFlag = 22
                                            GetJsonName = "total_turnover"

                                            SfFlag = 5
                                    End Select
                                    ' SF is always 1 here because each key is its own MF. The
                                    ' description row is found by SfFlag, 1 to 5, in CONID.
                                    MainTabFlag = MDBTool.GetValue(StructM.Con, "SELECT DISPLAYID FROM GSTR9 WHERE MF=" & TabFlag & " AND SF=" & 1 & " AND MAINMFID=2 AND CMONTH=0 AND CONID=" & xWebAc1)
                                    ' On the last pass TabFlag is already 22 when these lookups
                                    ' run, so they and the save address MF 22, not MF 14. Table
                                    ' 14's own rows are left to the table 14 handler.
                                    OptDesc = MDBTool.GetValue(StructM.Con, "SELECT DESCR FROM GSTR9 WHERE MF=" & TabFlag & " AND SF=" & 1 & " AND MAINMFID=0 AND CMONTH=0 AND CONID=" & SfFlag)
                                    If IsNothing(th_hshtable(GetJsonName)) = False Then
                                        HshTable1 = th_hshtable(GetJsonName)
                                        ' MF 10 and 11 also carry a taxable value. If the first
                                        ' call throws while the values are read, it is retried
                                        ' with 0 in A1.
                                        If TabFlag = MF_10TRANSPREV Or TabFlag = MF_11TRANSPREV Then
                                            Try
                                                SAVEGSTR9_RECJSON_IMP(TabFlag, 1, xWebAc1, MainTabFlag, OptDesc, ToolModule.GetRoundedVal(HshTable1.Item("txval")),
                                                             ToolModule.GetRoundedVal(HshTable1.Item("iamt")), ToolModule.GetRoundedVal(HshTable1.Item("camt")), ToolModule.GetRoundedVal(HshTable1.Item("samt")), ToolModule.GetRoundedVal(HshTable1.Item("csamt")))
                                            Catch
                                                ' The retry reads the four tax amounts again. If one
                                                ' of those was what failed, this call throws too,
                                                ' and the outer Catch ends table 10.
                                                SAVEGSTR9_RECJSON_IMP(TabFlag, 1, xWebAc1, MainTabFlag, OptDesc, 0, ToolModule.GetRoundedVal(HshTable1.Item("iamt")), ToolModule.GetRoundedVal(HshTable1.Item("camt")), ToolModule.GetRoundedVal(HshTable1.Item("samt")), ToolModule.GetRoundedVal(HshTable1.Item("csamt")))
                                            End Try


                                        Else
                                            ' MF 12, 13 and 22 store no taxable value, so A1 is
                                            ' written as 0.
                                            SAVEGSTR9_RECJSON_IMP(TabFlag, 1, xWebAc1, MainTabFlag, OptDesc, 0, ToolModule.GetRoundedVal(HshTable1.Item("iamt")), ToolModule.GetRoundedVal(HshTable1.Item("camt")), ToolModule.GetRoundedVal(HshTable1.Item("samt")), ToolModule.GetRoundedVal(HshTable1.Item("csamt")))
                                        End If

                                    Else
                                        ' A key that is absent still goes through the lookups
                                        ' above and creates or zeroes its MF row at SF 1.
                                        SAVEGSTR9_RECJSON_IMP(TabFlag, 1, xWebAc1, MainTabFlag, OptDesc)
                                    End If

                                Next
                                IsSave = True
                            End If

                        End If
                    Catch
                        MsgBox(Err.Description, MsgBoxStyle.Information)
                    End Try

                Case MF_14DIFREFUND
                    Try
                        If Not IsNothing(HshTable("data")("procRecord14")) Then
                            Dim th_hshtable As Hashtable = HshTable("data")("procRecord14")
                            If IsNothing(th_hshtable) = False Then
                                Dim MainTabFlag As Integer = 0
                                Dim OptDesc = ""
                                Dim GetJsonName As Object = ""

                                ' The five subrows are the four tax heads and interest. Each holds
                                ' an object with payable and paid figures rather than one amount
                                ' per column.
                                For TabFlag As Integer = 1 To 5
                                    Select Case TabFlag
                                        Case 1
                                            GetJsonName = "iamt"
                                        Case 2
                                            GetJsonName = "camt"
                                        Case 3
                                            GetJsonName = "samt"
                                        Case 4
                                            GetJsonName = "csamt"
                                        Case 5
                                            GetJsonName = "intr"
                                    End Select
                                    MainTabFlag = MDBTool.GetValue(StructM.Con, "SELECT DISPLAYID FROM GSTR9 WHERE MF=" & MF_14DIFREFUND & " AND SF=" & TabFlag & " AND MAINMFID=2 AND CMONTH=0 AND CONID=" & xWebAc1)
                                    OptDesc = MDBTool.GetValue(StructM.Con, "SELECT DESCR FROM GSTR9 WHERE MF=" & MF_14DIFREFUND & " AND SF=" & TabFlag & " AND MAINMFID=0 AND CMONTH=0 AND CONID=" & TabFlag)
                                    If IsNothing(th_hshtable(GetJsonName)) = False Then
                                        HshTable1 = th_hshtable(GetJsonName)
                                        ' By position, txpyble goes to A1 and txpaid goes to A2;
                                        ' every other column is 0.
                                        SAVEGSTR9_RECJSON_IMP(MF_14DIFREFUND, TabFlag, xWebAc1, MainTabFlag, OptDesc, ToolModule.GetRoundedVal(HshTable1.Item("txpyble")),
                                                             0, ToolModule.GetRoundedVal(HshTable1.Item("txpaid")), 0, 0, 0, 0, 0)
                                    Else
                                        SAVEGSTR9_RECJSON_IMP(MF_14DIFREFUND, TabFlag, xWebAc1, MainTabFlag, OptDesc)
                                    End If


                                Next
                                IsSave = True
                            End If

                        End If
                    Catch
                        MsgBox(Err.Description, MsgBoxStyle.Information)
                    End Try
                Case MF_15DEMREFUND
                    Try
                        If Not IsNothing(HshTable("data")("procRecord15")) Then
                            Dim th_hshtable As Hashtable = HshTable("data")("procRecord15")
                            If IsNothing(th_hshtable) = False Then
                                Dim MainTabFlag As Integer = 0
                                Dim OptDesc = ""
                                Dim GetJsonName As Object = ""

                                ' Subrows 1 to 4 are refund figures and subrows 5 to 7 are demand
                                ' figures. Only the demand subrows carry interest, penalty and
                                ' fee.
                                For TabFlag As Integer = 1 To 7
                                    Select Case TabFlag
                                        Case 1
                                            GetJsonName = "rfd_clmd"
                                        Case 2
                                            GetJsonName = "rfd_sanc"
                                        Case 3
                                            GetJsonName = "rfd_rejt"
                                        Case 4
                                            GetJsonName = "rfd_pend"
                                        Case 5
                                            GetJsonName = "tax_dmnd"
                                        Case 6
                                            GetJsonName = "tax_paid"
                                        Case 7
                                            GetJsonName = "dmnd_pend"
                                    End Select
                                    MainTabFlag = MDBTool.GetValue(StructM.Con, "SELECT DISPLAYID FROM GSTR9 WHERE MF=" & MF_15DEMREFUND & " AND SF=" & TabFlag & " AND MAINMFID=2 AND CMONTH=0 AND CONID=" & xWebAc1)
                                    OptDesc = MDBTool.GetValue(StructM.Con, "SELECT DESCR FROM GSTR9 WHERE MF=" & MF_15DEMREFUND & " AND SF=" & TabFlag & " AND MAINMFID=0 AND CMONTH=0 AND CONID=" & TabFlag)
                                    If IsNothing(th_hshtable(GetJsonName)) = False Then
                                        HshTable1 = th_hshtable(GetJsonName)
                                        ' Subrows 5 to 7 also carry intr, pen and fee, which land
                                        ' in A6, A7 and A8.
                                        If TabFlag = 5 Or TabFlag = 6 Or TabFlag = 7 Then
                                            SAVEGSTR9_RECJSON_IMP(MF_15DEMREFUND, TabFlag, xWebAc1, MainTabFlag, OptDesc, 0, ToolModule.GetRoundedVal(HshTable1.Item("iamt")),
                                                             ToolModule.GetRoundedVal(HshTable1.Item("camt")), ToolModule.GetRoundedVal(HshTable1.Item("samt")), ToolModule.GetRoundedVal(HshTable1.Item("csamt")), ToolModule.GetRoundedVal(HshTable1.Item("intr")),
                                                             ToolModule.GetRoundedVal(HshTable1.Item("pen")), ToolModule.GetRoundedVal(HshTable1.Item("fee")), 0, 0, True)
                                        Else
                                            ' Refund subrows pass only the four tax amounts, so A1
                                            ' and A6 to A10 are written as 0.
                                            SAVEGSTR9_RECJSON_IMP(MF_15DEMREFUND, TabFlag, xWebAc1, MainTabFlag, OptDesc, 0, ToolModule.GetRoundedVal(HshTable1.Item("iamt")),
                                                             ToolModule.GetRoundedVal(HshTable1.Item("camt")), ToolModule.GetRoundedVal(HshTable1.Item("samt")), ToolModule.GetRoundedVal(HshTable1.Item("csamt")))
                                        End If
                                    Else
                                        SAVEGSTR9_RECJSON_IMP(MF_15DEMREFUND, TabFlag, xWebAc1, MainTabFlag, OptDesc)
                                    End If

                                Next
                                IsSave = True
                            End If

                        End If
                    Catch
                        MsgBox(Err.Description, MsgBoxStyle.Information)
                    End Try
                Case MF_16SUPPRECV
                    Try
                        If Not IsNothing(HshTable("data")("procRecord16")) Then
                            Dim th_hshtable As Hashtable = HshTable("data")("procRecord16")
                            If IsNothing(th_hshtable) = False Then
                                Dim MainTabFlag As Integer = 0
                                Dim OptDesc = ""
                                Dim GetJsonName As Object = ""

                                ' Three subrows, one per key. Subrow 1 differs from the others
                                ' only in which amounts it keeps.
                                For TabFlag As Integer = 1 To 3
                                    Select Case TabFlag
                                        Case 1
                                            GetJsonName = "comp_supp"
                                        Case 2
                                            GetJsonName = "deemed_supp"
                                        Case 3
                                            GetJsonName = "not_returned"
                                    End Select
                                    MainTabFlag = MDBTool.GetValue(StructM.Con, "SELECT DISPLAYID FROM GSTR9 WHERE MF=" & MF_16SUPPRECV & " AND SF=" & TabFlag & " AND MAINMFID=2 AND CMONTH=0 AND CONID=" & xWebAc1)
                                    OptDesc = MDBTool.GetValue(StructM.Con, "SELECT DESCR FROM GSTR9 WHERE MF=" & MF_16SUPPRECV & " AND SF=" & TabFlag & " AND MAINMFID=0 AND CMONTH=0 AND CONID=" & TabFlag)
                                    If IsNothing(th_hshtable(GetJsonName)) = False Then
                                        HshTable1 = th_hshtable(GetJsonName)
                                        ' Subrow 1 takes only the taxable value. Its tax columns
                                        ' are written as 0 even when the JSON has them.
                                        If TabFlag = 1 Then
                                            SAVEGSTR9_RECJSON_IMP(MF_16SUPPRECV, TabFlag, xWebAc1, MainTabFlag, OptDesc, ToolModule.GetRoundedVal(HshTable1.Item("txval")),
                                                             0, 0, 0, 0, 0, 0, 0, 0, 0, True)
                                        Else
                                            ' Subrows 2 and 3 keep txval in A1 and the tax amounts
                                            ' in A4, A2, A3 and A5. The trailing zeros clear A6 to
                                            ' A10.
                                            SAVEGSTR9_RECJSON_IMP(MF_16SUPPRECV, TabFlag, xWebAc1, MainTabFlag, OptDesc, ToolModule.GetRoundedVal(HshTable1.Item("txval")),
                                                             ToolModule.GetRoundedVal(HshTable1.Item("iamt")), ToolModule.GetRoundedVal(HshTable1.Item("camt")), ToolModule.GetRoundedVal(HshTable1.Item("samt")), ToolModule.GetRoundedVal(HshTable1.Item("csamt")), 0, 0, 0, 0, 0, True)
                                        End If

                                    Else
                                        SAVEGSTR9_RECJSON_IMP(MF_16SUPPRECV, TabFlag, xWebAc1, MainTabFlag, OptDesc)
                                    End If

                                Next
                                IsSave = True
                            End If

                        End If
                    Catch
                        MsgBox(Err.Description, MsgBoxStyle.Information)
                    End Try
                Case MF_17HSNOUTWARD
                    ' These locals are declared for the case, outside the Try. Each one is reset
                    ' for every item inside the loop, so no value carries over from one item to
                    ' the next.
                    Dim Descr As String = ""
                    Dim NextId As Integer = 0
                    Dim TaxType As String = ""
                    Dim ItcEligible As String = "N"
                    Dim Qty = "0"
                    Try
                        If Not IsNothing(HshTable("data")("procRecord17")) Then


                            ' Outward HSN rows (MF 1) for the annual month are cleared only when
                            ' xDelFlag is set. Otherwise new items are appended beside earlier
                            ' ones.
                            If xDelFlag = True Then
                                ' The delete runs as soon as procRecord17 exists, before its items
                                ' list is checked. A procRecord17 without items therefore empties
                                ' MF 1 for the annual month and inserts nothing.
                                MDBTool.DBQuery(StructM.Con, "DELETE FROM COMMONSUMMARY WHERE MF=" & 1 & " AND CMONTH=" & GANNUAL, True)
                            End If
                            If IsNothing(HshTable("data")("procRecord17")("items")) = False Then
                                Arr = HshTable("data")("procRecord17")("items")
                                If IsNothing(Arr) Then
                                    Return False
                                End If


                                ' Every item is inserted as a new row and is not matched against
                                ' existing rows, so duplicate items in the JSON give duplicate
                                ' rows.
                                For i = 0 To Arr.Count - 1
                                    HshTable1 = Arr.Item(i)


                                    ' The row is inserted with its keys only and filled by a
                                    ' separate UPDATE. If building that UPDATE throws, the bare
                                    ' row stays in COMMONSUMMARY.
                                    NextId = MDBTool.GetNextId(StructM.Con, "COMMONSUMMARY", "TabId")
                                    ' CMonth GANNUAL, MF 1 and SF 1 are the same keys the delete
                                    ' above targets. Rows inserted here are therefore the ones a
                                    ' later import with xDelFlag set removes.
                                    Query = "Insert Into COMMONSUMMARY (TabId,CMonth,MF,SF) VALUES(" & NextId & "," & GANNUAL & ",1,1)"
                                    MDBTool.DBQuery(StructM.Con, Query)
                                    Descr = ""
                                    Try
                                        ' A missing "uqc" throws and leaves C2 empty. SaveUQCode
                                        ' only returns fixed strings without quotes, so C2 is not
                                        ' escaped.
                                        Descr = SaveUQCode(HshTable1("uqc").ToString.Trim)
                                    Catch
                                    End Try

                                    TaxType = ""
                                    If Not IsNothing(HshTable1("hsn_sc")) Then
                                        ' hsn_sc is kept as text and later stored in C1 with its
                                        ' single quotes doubled.
                                        TaxType = HshTable1("hsn_sc").ToString
                                    End If


                                    ItcEligible = "N"
                                    If Not IsNothing(HshTable1("isconcesstional")) Then
                                        ' The raw "isconcesstional" text is kept here. It is only
                                        ' turned into 0 or 1 when the update is built.
                                        ItcEligible = HshTable1("isconcesstional").ToString
                                    End If

                                    Qty = "0"
                                    If Not IsNothing(HshTable1("qty")) Then
                                        ' Val reads the leading number and ignores the rest.
                                        ' "12.5" stays "12.5", "10 KG" gives "10" and "abc" gives
                                        ' "0".
                                        Qty = Val(HshTable1("qty").ToString()).ToString
                                    End If

                                    Try
                                        Query = "UPDATE COMMONSUMMARY SET "
                                        Query = Query & "C1='" & Replace(TaxType, "'", "''") & "',C2='" & Descr & "',"
                                        ' C3 stores the quantity as text and A2 the taxable value.
                                        ' A1 is never set by this import.
                                        Query = Query & "C3='" & Qty & "',A2=" & ToolModule.GetRoundedVal(HshTable1("txval")) & ","
                                        Query = Query & "A3=" & ToolModule.GetRoundedVal(HshTable1("iamt")) & ",A4=" & ToolModule.GetRoundedVal(HshTable1("camt")) & ","
                                        Query = Query & "A5=" & ToolModule.GetRoundedVal(HshTable1("samt")) & ",A6=" & ToolModule.GetRoundedVal(HshTable1("csamt")) & ","
                                        ' A7 is 0 only for exactly "N" or a missing flag; "Y", "n"
                                        ' or any other text gives 1. The rate is read with Val, so
                                        ' "18" stores 18 and a missing rate stores 0.
                                        Query = Query & "A7=" & IIf(ItcEligible = "N", 0, 1) & ",A8=" & Val(HshTable1("rt") & "") & ""
                                        Query = Query & " WHERE TABID=" & NextId
                                        ' A failure while building or running the update is caught
                                        ' without a message. That item keeps its key-only row, and
                                        ' the loop goes on to the next item.
                                        MDBTool.DBQuery(StructM.Con, Query, True)
                                    Catch
                                    End Try
                                Next
                            End If

                        End If
                    Catch
                        MsgBox(Err.Description, MsgBoxStyle.Information)
                    End Try
                Case MF_18HSNINWARD
                    Dim Descr As String = ""
                    Dim NextId As Integer = 0
                    Dim TaxType As String = ""
                    Dim ItcEligible As String = "N"
                    Dim Qty = "0"
                    Try
                        ' Table 18 repeats the table 17 steps. It differs only in the MF value 5
                        ' used for the delete and the inserts, and in the procRecord18 key.
                        If Not IsNothing(HshTable("data")("procRecord18")) Then
                            ' COMMONSUMMARY uses MF 5 for inward HSN items and MF 1 for outward
                            ' ones.
                            Const tbl_Type As Integer = 5
                            If xDelFlag = True Then
                                ' This literal 5 must match tbl_Type, or the cleared rows and the
                                ' inserted rows belong to different sets.
                                MDBTool.DBQuery(StructM.Con, "DELETE FROM COMMONSUMMARY WHERE MF=" & 5 & " AND CMONTH=" & GANNUAL, True)
                            End If

                            If IsNothing(HshTable("data")("procRecord18")("items")) = False Then
                                Arr = HshTable("data")("procRecord18")("items")
                                If IsNothing(Arr) = False Then

                                Else
                                    Return False
                                End If
                                ' As for table 17, each inward item becomes one new row with a
                                ' fresh TabId. Items are not matched against rows already present.
                                For i = 0 To Arr.Count - 1
                                    Dim ItemNo As Integer = 0
                                    Dim HSN As String = ""
                                    Dim ItemDesc As Object = ""
                                    HshTable1 = Arr.Item(i)
                                    NextId = MDBTool.GetNextId(StructM.Con, "COMMONSUMMARY", "TabId")
                                    Query = "Insert Into COMMONSUMMARY (TabId,CMonth,MF,SF) VALUES(" & NextId & "," & GANNUAL & "," & tbl_Type & ",1)"
                                    MDBTool.DBQuery(StructM.Con, Query)
                                    Descr = ""
                                    Try
                                        Descr = SaveUQCode(HshTable1("uqc").ToString.Trim)
                                    Catch
                                        Descr = ""
                                    End Try

                                    TaxType = ""
                                    If Not IsNothing(HshTable1("hsn_sc")) Then
                                        TaxType = HshTable1("hsn_sc").ToString
                                    End If


                                    ItcEligible = "N"
                                    If Not IsNothing(HshTable1("isconcesstional")) Then
                                        ItcEligible = HshTable1("isconcesstional").ToString
                                    End If

                                    Qty = "0"
                                    If Not IsNothing(HshTable1("qty")) Then
                                        Qty = Val(HshTable1("qty").ToString()).ToString
                                    End If
                                    Try
                                        Query = "UPDATE COMMONSUMMARY SET "
                                        Query = Query & "C1='" & Replace(TaxType, "'", "''") & "',C2='" & Descr & "',"
                                        Query = Query & "C3='" & Qty & "',A2=" & ToolModule.GetRoundedVal(HshTable1("txval")) & ","
                                        Query = Query & "A3=" & ToolModule.GetRoundedVal(HshTable1("iamt")) & ",A4=" & ToolModule.GetRoundedVal(HshTable1("camt")) & ","
                                        Query = Query & "A5=" & ToolModule.GetRoundedVal(HshTable1("samt")) & ",A6=" & ToolModule.GetRoundedVal(HshTable1("csamt")) & ","
                                        Query = Query & "A7=" & IIf(ItcEligible = "N", 0, 1) & ",A8=" & Val(HshTable1("rt") & "") & ""
                                        Query = Query & " WHERE TABID=" & NextId
                                        MDBTool.DBQuery(StructM.Con, Query, True)
                                    Catch
                                    End Try
                                Next
                            End If

                        End If
                    Catch
                        MsgBox(Err.Description, MsgBoxStyle.Information)
                    End Try
            End Select

' Every skip lands here: tables 11 to 13, a missing or unreadable file, and a table that reports
' an error. The loop then moves on to the next Ctr.
NxtStp:
        Next

        ' Tables 17 and 18 never set IsSave, so a run that imports only HSN items returns False.
        Return IsSave
    End Function
    ''' <summary>
    ''' The optional amounts are positional in the order A1, A4, A2, A3, A5, A6 to A10, not in
    ''' numeric order. A call passing txval, iamt, camt, samt, csamt stores txval in A1, iamt in A4,
    ''' camt in A2, samt in A3 and csamt in A5. Every caller depends on this order, so reordering
    ''' the parameters moves values into other columns.
    ''' </summary>
    Public Sub SAVEGSTR9_RECJSON_IMP(ByVal MainFlag As Integer, ByVal SubFlag As Integer, ByVal Conid As Double, ByVal DisplyId As Integer, Optional ByVal Option1 As String = "",
                                      Optional A1 As Double = 0, Optional A4 As Double = 0,
                              Optional A2 As Double = 0, Optional A3 As Double = 0, Optional A5 As Double = 0,
                              Optional A6 As Double = 0, Optional A7 As Double = 0, Optional A8 As Double = 0, Optional A9 As Double = 0,
                              Optional A10 As Double = 0, Optional IsSaveFlag As Boolean = True)
        Dim TabId As Integer = 0
        Dim Query As String = ""
        ' The whole body is in one Try. A failed insert or update shows a message and returns
        ' normally, so the calling loop in SaveGSTR9 carries on with the next subrow instead of
        ' stopping the table.
        Try
            ' The description is escaped once here and then used both in the DESCR insert and in
            ' the C3 update.
            Option1 = Replace(Option1, "'", "''")
            ' MF 23 rows are always inserted as new rows. They use xWebAc1 rather than the Conid
            ' argument and a fixed SF of 8, and get neither DISPLAYID nor DESCR. Their description
            ' reaches them only through C3 below.
            If MainFlag = MF_23OTHERRVSL Then
                ' A new TabId is taken for every detail row. CMONTH, GST9TYPE and ASSTYPESTR are
                ' written in the insert itself rather than in a later update.
                TabId = MDBTool.GetNextId(StructM.Con, "GSTR9", "TabId")
                Query = "Insert Into GSTR9 (TabId,MF,SF,CONID,MAINMFID,GST9TYPE,ASSTYPESTR,CMONTH) VALUES(" & TabId & "," & MF_23OTHERRVSL & ",8," & xWebAc1 & ",2," & AssTypeFlag & ",'" & GetAssTypeFlag(AssTypeFlag) & "',0)"
                MDBTool.DBQuery(StructM.Con, Query, True)
            Else
                ' The existing row is matched on MF, SF, CONID, MAINMFID=2 and CMONTH=0. A result
                ' of 0 means no such row exists.
                TabId = Val(MDBTool.GetValue(StructM.Con, "SELECT TABID FROM GSTR9 WHERE MF=" & MainFlag & " AND SF=" & SubFlag & " AND CONID=" & Conid & "  AND MAINMFID=2 AND CMONTH=0 "))
                ' For example, a first import finds no MF 4, SF 2 row, so it takes a new TabId and
                ' inserts one. A second import finds that row and updates it in place.
                If TabId = 0 Then
                    TabId = MDBTool.GetNextId(StructM.Con, "GSTR9", "TabId")
                    ' The new row's DESCR is the escaped description. SaveGSTR9 does not read it
                    ' back, because its description lookup filters on MAINMFID 0 and these rows
                    ' are MAINMFID 2.
                    Query = "Insert Into GSTR9 (TabId,MF,SF,DESCR,CONID,MAINMFID) VALUES(" & TabId & "," & MainFlag & "," & SubFlag & ",'" & Option1 & "'," & Conid & "," & "2)"
                    MDBTool.DBQuery(StructM.Con, Query, True)
                    ' PARTFLAG, DISPLAYID and GST9TYPE are set only when the row is created, so
                    ' existing rows keep theirs. An MF not listed below, such as 22, gets PARTFLAG
                    ' 0.
                    Dim PartFlg As Integer = 0
                    ' For example, MainFlag 7 gives PARTFLAG 3 and MainFlag 13 gives PARTFLAG 5.
                    Select Case MainFlag
                        Case 4, 5
                            PartFlg = 2
                        Case 6, 7, 8
                            PartFlg = 3
                        Case 9
                            PartFlg = 4
                        Case 10, 11, 12, 13, 14
                            PartFlg = 5
                        Case 15, 16
                            PartFlg = 6
                    End Select
                    ' GST9TYPE takes the current AssTypeFlag and ASSTYPESTR takes its label; for
                    ' example, 1 gives "Regular". A later reset spares the row only if this type
                    ' is 9.
                    Query = "UPDATE GSTR9 SET PARTFLAG=" & PartFlg & ", DISPLAYID=" & DisplyId & ", GST9TYPE=" & AssTypeFlag & ", ASSTYPESTR='" & GetAssTypeFlag(AssTypeFlag) & "' WHERE TABID=" & TabId
                    MDBTool.DBQuery(StructM.Con, Query, True)
                End If
            End If
            ' Every call in this module leaves IsSaveFlag True. False would create the row without
            ' writing any amounts.
            If IsSaveFlag = True Then
                ' The guard keeps the amount update from running against a TabId of 0.
                If TabId > 0 Then
                    ' C3 is overwritten on every save with the escaped description. For an
                    ' existing row, C3 follows the current MAINMFID 0 description, while DESCR
                    ' keeps the text from creation.
                    Query = "UPDATE GSTR9 SET C3='" & Option1 & "',"
                    ' Amounts are rounded again here, so callers may pass unrounded totals.
                    Query = Query & "A1=" & ToolModule.GetRoundedVal(A1) & ",A2=" & ToolModule.GetRoundedVal(A2) & ",A3=" & ToolModule.GetRoundedVal(A3) & ","
                    Query = Query & "A4=" & ToolModule.GetRoundedVal(A4) & ",A5=" & ToolModule.GetRoundedVal(A5) & ",A6=" & ToolModule.GetRoundedVal(A6) & ","
                    Query = Query & "A7=" & ToolModule.GetRoundedVal(A7) & ",A8=" & ToolModule.GetRoundedVal(A8) & ",A9=" & ToolModule.GetRoundedVal(A9) & ","
                    Query = Query & "A10=" & ToolModule.GetRoundedVal(A10) & ""
                    Query = Query & " WHERE TABID=" & TabId
                    MDBTool.DBQuery(StructM.Con, Query, True)
                End If
            End If


        Catch
            ' The message is the only sign of a failed row, because nothing is returned to the
            ' caller.
            MsgBox(Err.Description, MsgBoxStyle.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Maps a unit code or name to one fixed "CODE-NAME" string. Matching ignores case but not
    ''' surrounding spaces, so callers trim first. For example, "kgs" gives "KGS-KILOGRAMS". Any
    ''' unlisted value, including an empty string, gives "OTH-OTHERS", and "NA" is kept as is. A
    ''' Nothing argument throws on ToUpper, and both callers catch that.
    ''' </summary>
    Public Function SaveUQCode(ByVal Str As String) As String
        ' Each Case lists a short code, a full name and combined spellings that all map to one
        ' output. Matching is on the exact text after upper-casing.
        Dim UnitDescr As String = ""
        Select Case Str.ToUpper
            ' For example, "bag" and "Bag-Bags" both upper-case into this case and return
            ' "BAG-BAGS".
            Case "BAGS", "BAG", "BAG-BAG", "BAG-BAGS"
                UnitDescr = "BAG-BAGS"
            Case "BAL", "BALE", "BAL-BALE"
                UnitDescr = "BAL-BALE"
            Case "BDL", "BUNDLES", "BDL-BUNDLES"
                UnitDescr = "BDL-BUNDLES"
            Case "BKL", "BUCKLES", "BKL-BUCKLES"
                UnitDescr = "BKL-BUCKLES"
            ' Five spellings map here. "BOU-BILLIONS OF UNITS" is accepted as input, while the
            ' output uses the singular form.
            Case "BOU", "BILLION OF UNITS", "BOU-BILLIONS OF UNITS", "BILLIONS OF UNITS", "BOU-BOU"
                UnitDescr = "BOU-BILLION OF UNITS"
            Case "BOX", "BOXS", "BOX-BOX"
                UnitDescr = "BOX-BOX"
            Case "BTL", "BOTTLES", "BTL-BOTTLES"
                UnitDescr = "BTL-BOTTLES"
            Case "BUN", "BUNCHES", "BUN-BUNCHES"
                UnitDescr = "BUN-BUNCHES"
            Case "CAN", "CANS", "CAN-CANS"
                UnitDescr = "CAN-CANS"
            Case "CBM", "CUBIC METERS", "CBM-CUBIC METER", "CUBIC METER", "CBM-CUBIC METERS"
                UnitDescr = "CBM-CUBIC METERS"
            Case "CCM", "CUBIC CENTIMETERS", "CCM-CUBIC CENTIMETER", "CCM-CUBIC CENTIMETERS", "CUBIC CENTIMETER"
                UnitDescr = "CCM-CUBIC CENTIMETERS"
            Case "CMS", "CENTIMETERS", "CMS-CENTIMETER", "CENTIMETER", "CMS-CENTIMETERS"
                UnitDescr = "CMS-CENTIMETERS"
            Case "CTN", "CARTONS", "CTN-CARTONS"
                UnitDescr = "CTN-CARTONS"
            Case "DOZ", "DOZENS", "DOZ-DOZEN", "DOZEN", "DOZ-DOZENS"
                UnitDescr = "DOZ-DOZENS"
            Case "DRM", "DRUMS", "DRM-DRUM", "DRUM", "DRM-DRUMS"
                UnitDescr = "DRM-DRUMS"
            Case "GGK", "GREAT GROSS", "GGK-GREAT GROSS"
                UnitDescr = "GGK-GREAT GROSS"
            ' "GRAMS" is accepted alongside the "GRAMME" spellings, so "grams" returns
            ' "GMS-GRAMMES".
            Case "GMS", "GRAMMES", "GMS-GRAMME", "GRAMME", "GMS-GRAMMES", "GRAMS"
                UnitDescr = "GMS-GRAMMES"
            Case "GRS", "GROSS", "GRS-GROSS"
                UnitDescr = "GRS-GROSS"
            Case "GYD", "GROSS YARDS", "GYD-GROSS YARDS"
                UnitDescr = "GYD-GROSS YARDS"
            Case "KGS", "KILOGRAMS", "KGS-KILOGRAMS"
                UnitDescr = "KGS-KILOGRAMS"
            Case "KLR", "KILOLITRE", "KLR-KILOLITER", "KILOLITER", "KLR-KILOLITRE"
                UnitDescr = "KLR-KILOLITRE"
            Case "KME", "KILOMETRE", "KME-KILOMETRE"
                UnitDescr = "KME-KILOMETRE"
            ' Both the "MILILITRE" and "MILLILITRE" spellings are accepted, and the output is the
            ' literal shown.
            Case "MLT", "MILILITRE", "MLT-MILLILITRE", "MILLILITRE", "MLT-MILILITRE"
                UnitDescr = "MLT-MILILITRE"
            Case "MTR", "METERS", "MTR-METERS"
                UnitDescr = "MTR-METERS"
            Case "MTS", "METRIC TON", "MTS-METRIC TON"
                UnitDescr = "MTS-METRIC TON"
            Case "NOS", "NUMBERS", "NOS-NUMBERS"
                UnitDescr = "NOS-NUMBERS"
            Case "PAC", "PACKS", "PAC-PACKS"
                UnitDescr = "PAC-PACKS"
            Case "PCS", "PIECES", "PCS-PIECES"
                UnitDescr = "PCS-PIECES"
            Case "PRS", "PAIRS", "PRS-PAIRS"
                UnitDescr = "PRS-PAIRS"
            Case "QTL", "QUINTAL", "QTL-QUINTAL"
                UnitDescr = "QTL-QUINTAL"
            Case "ROL", "ROLLS", "ROL-ROLLS"
                UnitDescr = "ROL-ROLLS"
            Case "SET", "SETS", "SET-SETS"
                UnitDescr = "SET-SETS"
            Case "SQF", "SQUARE FEET", "SQF-SQUARE FEET"
                UnitDescr = "SQF-SQUARE FEET"
            Case "SQM", "SQUARE METERS", "SQM-SQUARE METERS"
                UnitDescr = "SQM-SQUARE METERS"
            Case "SQY", "SQUARE YARDS", "SQY-SQUARE YARDS"
                UnitDescr = "SQY-SQUARE YARDS"
            Case "TBS", "TABLETS", "TBS-TABLETS"
                UnitDescr = "TBS-TABLETS"
            Case "TGM", "TEN GROSS", "TGM-TEN GROSS"
                UnitDescr = "TGM-TEN GROSS"
            Case "THD", "THOUSANDS", "THD-THOUSANDS"
                UnitDescr = "THD-THOUSANDS"
            Case "TON", "TONNES", "TON-TONNES"
                UnitDescr = "TON-TONNES"
            Case "TUB", "TUBES", "TUB-TUBES"
                UnitDescr = "TUB-TUBES"
            Case "UGS", "US GALLONS", "UGS-US GALLONS"
                UnitDescr = "UGS-US GALLONS"
            Case "UNT", "UNITS", "UNT-UNITS"
                UnitDescr = "UNT-UNITS"
            Case "YDS", "YARDS", "YDS-YARDS"
                UnitDescr = "YDS-YARDS"
            ' "NA" is the only input returned as itself, and only in upper case; "na" also gives
            ' "NA".
            Case "NA"
                UnitDescr = "NA"
            ' Unlisted codes such as "LTR" and an empty string fall here. A unit passed to this
            ' function therefore never comes back blank.
            Case Else
                UnitDescr = "OTH-OTHERS"
        End Select
        Return UnitDescr

    End Function
    ''' <summary>
    ''' Type 9 is the one excluded from the reset at the top of SaveGSTR9. Any unlisted number gives
    ''' "Other".
    ''' </summary>
    Public Function GetAssTypeFlag(ByVal AssTypeFlag As Integer) As String
        ' For example, 1 gives "Regular" and 7 gives "ISD", while 0 and 8 fall to Case Else.
        Dim AssType As String = ""
        Select Case AssTypeFlag
            ' Listing 9 first has no effect on the result, since each number matches only one
            ' Case.
            Case 9
                AssType = "Composition"
            Case 1
                AssType = "Regular"
            Case 2
                AssType = "NRI"
            Case 3
                AssType = "UID"
            Case 4
                AssType = "Casual Person"
            Case 5
                AssType = "TDS"
            Case 6
                AssType = "TCS"
            Case 7
                AssType = "ISD"
            Case Else
                AssType = "Other"
        End Select
        Return AssType
    End Function
End Module
