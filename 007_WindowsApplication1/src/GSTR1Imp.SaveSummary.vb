' Loads a summary JSON file through GetSummaryArr and writes its sections into the GSTRSUMM table
' one row at a time with SAVESUMMARY_REC_IMP. Each row is keyed by form flag, month, a section
' code (MF) and a sub-index (SF). The form flag and month come from the loaded data, not from the
' caller. Old rows for that flag and month are deleted before the inserts, and the D1 update runs
' after them, so that order must be kept. The progress bar and labels are optional, and every
' touch of them sits in its own Try so a missing control is ignored.
Imports myGTOOL.MDBTool
Imports Newtonsoft.Json
Imports System.Reflection
Imports System.Data.Odbc

Partial Module GSTR1Imp


    ''' <summary>
    ''' Returns the form flag taken from the summary, or 0 when the file is missing, GetSummaryArr
    ''' gives Nothing, or an error occurs before the flag is read. The CMonth argument is
    ''' overwritten by the summary's month before any query, so the caller's value is never used in
    ''' a query.
    ''' </summary>
    Public Function SaveGSTR1_Summary(ByVal CMonth As Integer, ByVal JsonPath As String, Optional ByVal xDelflag As Boolean = True, Optional ByRef xPrgBar As ProgressBar = Nothing, Optional ByRef xPrgLbl As Label = Nothing, Optional ByRef xLblCnt As Label = Nothing, Optional ByVal PartyJsonStr As String = "")
        Dim OnlineCnt As Integer = 0, GSTRSumm As ArrayList = Nothing, xFrmFlag As Integer = 0
        ' The bar is reset only when one is passed; later steps rely on Try/Catch rather than this
        ' check.
        If Not IsNothing(xPrgBar) Then
            xPrgBar.Value = 0
            xPrgBar.Step = 1
            xPrgBar.Visible = True
        End If
        Try
            If My.Computer.FileSystem.FileExists(JsonPath) Then
                GSTRSumm = GetSummaryArr(JsonPath, PartyJsonStr)
                If Not IsNothing(GSTRSumm) Then
                    Try
                        ' The maximum is the number of entries in element 4, which suits cases 1
                        ' to 3 where the bar steps once per entry; a null bar or label throws here
                        ' and is swallowed.
                        xPrgBar.Maximum = GSTRSumm(4).Count
                        xPrgBar.Visible = True
                        xPrgLbl.Visible = True
                    Catch : End Try
                    xFrmFlag = GSTRSumm(2)
                    CMonth = GSTRSumm(1)
                    ' Deleting first makes a re-import replace the month's rows; with xDelflag
                    ' False the new rows are added beside any existing ones.
                    If xDelflag Then DBQuery(StructM.Con, "DELETE FROM GSTRSUMM WHERE FRMFLAG=" & xFrmFlag & " AND CMONTH=" & CMonth, True)
                    Try
                        Dim xMF As Integer = 0
                        Dim xArr As String() = Nothing, xDtl As ArrayList = Nothing
                        ' Flags 1 to 3 share a list-of-sections layout, and flag 4 has a fixed
                        ' positional layout.
                        Select Case xFrmFlag
                            Case 1, 2, 3
                                For i As Integer = 0 To GSTRSumm(4).Count - 1
                                    Try
                                        xPrgBar.PerformStep()
                                        xPrgBar.Update()
                                    Catch : End Try
                                    ' Each entry is a pair: a header string array whose first item
                                    ' names the section, and an optional list of detail arrays.
                                    xArr = GSTRSumm(4)(i)(0)
                                    xDtl = GSTRSumm(4)(i)(1)
                                    ' The name is trimmed and upper-cased before matching. A name
                                    ' not listed keeps the xMF of the previous entry, which is 0
                                    ' for the first entry.
                                    Select Case xArr(0).ToUpper.Trim
                                        Case "B2B".ToUpper : xMF = 1
                                        Case "B2BA".ToUpper : xMF = 2
                                        Case "B2CL".ToUpper : xMF = 3
                                        Case "B2CLA".ToUpper : xMF = 4
                                        Case "B2CS".ToUpper : xMF = 5
                                        Case "B2CSA".ToUpper : xMF = 6
                                        Case "EXP".ToUpper : xMF = 7
                                        Case "EXPA".ToUpper : xMF = 8
                                        Case "CDNR".ToUpper : xMF = 9
                                        Case "CDNRA".ToUpper : xMF = 10
                                        Case "CDNUR".ToUpper : xMF = 11
                                        Case "CDNURA".ToUpper : xMF = 12
                                        ' These names take their codes from named constants; the
                                        ' others use literal numbers.
                                        Case "AT".ToUpper : xMF = S_N9
                                        Case "ATA".ToUpper : xMF = S_N10
                                        Case "TXPD".ToUpper : xMF = S_N11
                                        Case "NIL".ToUpper : xMF = S_N12
                                        Case "HSN".ToUpper : xMF = S_N13
                                        Case "DOC_ISSUE".ToUpper : xMF = S_N14
                                        Case "TXPDA".ToUpper : xMF = S_N15
                                        Case "CDN".ToUpper : xMF = S_D2
                                        Case "CDNA".ToUpper : xMF = S_D3
                                        Case "IMPG".ToUpper : xMF = S_D4
                                        Case "IMPGA".ToUpper : xMF = S_D5
                                        Case "IMPS".ToUpper : xMF = 25
                                        Case "IMPSA".ToUpper : xMF = 26
                                        Case "B2BUR".ToUpper : xMF = 27
                                        Case "B2BURA".ToUpper : xMF = 28
                                        Case "TXI".ToUpper : xMF = 29
                                        Case "TXIA".ToUpper : xMF = 30
                                        Case "HSNSUM".ToUpper : xMF = 31
                                        Case "ITCRVSL".ToUpper : xMF = 32
                                        Case "ITCRVSLA".ToUpper : xMF = 33
                                    End Select
                                    ' The header row is stored with SF 0 and details with SF j+1,
                                    ' so a section with three detail rows gives SF 0, 1, 2 and 3.
                                    SAVESUMMARY_REC_IMP(xFrmFlag, CMonth, xMF, 0, xArr)
                                    If Not IsNothing(xDtl) Then
                                        For j As Integer = 0 To xDtl.Count - 1
                                            Dim xArr1 As String() = xDtl(j)
                                            SAVESUMMARY_REC_IMP(xFrmFlag, CMonth, xMF, (j + 1), xArr1)
                                        Next
                                    End If
                                Next
                            Case 4
                                ' Element 4 holds five positional blocks here, each read in its
                                ' own Try so a missing or malformed block skips only itself. The
                                ' first block gives MF 1 with SF 1 to 5, one item each.
                                Dim TmpJobj As Object = Nothing
                                Try
                                    TmpJobj = GSTRSumm(4).Item(0)
                                    SAVESUMMARY_REC_IMP(xFrmFlag, CMonth, 1, 1, TmpJobj(0))
                                    SAVESUMMARY_REC_IMP(xFrmFlag, CMonth, 1, 2, TmpJobj(1))
                                    SAVESUMMARY_REC_IMP(xFrmFlag, CMonth, 1, 3, TmpJobj(2))
                                    SAVESUMMARY_REC_IMP(xFrmFlag, CMonth, 1, 4, TmpJobj(3))
                                    SAVESUMMARY_REC_IMP(xFrmFlag, CMonth, 1, 5, TmpJobj(4))
                                Catch : End Try
                                ' Three lists go under MF 2, and every row of a list shares that
                                ' list's SF (1, 2 or 3) instead of a running index.
                                Try
                                    TmpJobj = GSTRSumm(4).Item(1)
                                    xDtl = TmpJobj(0)
                                    For j As Integer = 0 To xDtl.Count - 1
                                        xArr = xDtl(j)
                                        SAVESUMMARY_REC_IMP(xFrmFlag, CMonth, 2, 1, xArr)
                                    Next
                                    xDtl = TmpJobj(1)
                                    For j As Integer = 0 To xDtl.Count - 1
                                        xArr = xDtl(j)
                                        SAVESUMMARY_REC_IMP(xFrmFlag, CMonth, 2, 2, xArr)
                                    Next
                                    xDtl = TmpJobj(2)
                                    For j As Integer = 0 To xDtl.Count - 1
                                        xArr = xDtl(j)
                                        SAVESUMMARY_REC_IMP(xFrmFlag, CMonth, 2, 3, xArr)
                                    Next
                                Catch : End Try
                                ' Nested positions map to MF 3: five items from the first part (SF
                                ' 1–5), two from the second (SF 6–7), the third part directly (SF
                                ' 8), and two from the fourth (SF 9–10).
                                Try
                                    TmpJobj = GSTRSumm(4).Item(2)
                                    xDtl = TmpJobj(0)
                                    SAVESUMMARY_REC_IMP(xFrmFlag, CMonth, 3, 1, xDtl(0))
                                    SAVESUMMARY_REC_IMP(xFrmFlag, CMonth, 3, 2, xDtl(1))
                                    SAVESUMMARY_REC_IMP(xFrmFlag, CMonth, 3, 3, xDtl(2))
                                    SAVESUMMARY_REC_IMP(xFrmFlag, CMonth, 3, 4, xDtl(3))
                                    SAVESUMMARY_REC_IMP(xFrmFlag, CMonth, 3, 5, xDtl(4))
                                    xDtl = TmpJobj(1)
                                    SAVESUMMARY_REC_IMP(xFrmFlag, CMonth, 3, 6, xDtl(0))
                                    SAVESUMMARY_REC_IMP(xFrmFlag, CMonth, 3, 7, xDtl(1))
                                    SAVESUMMARY_REC_IMP(xFrmFlag, CMonth, 3, 8, TmpJobj(2))
                                    xDtl = TmpJobj(3)
                                    SAVESUMMARY_REC_IMP(xFrmFlag, CMonth, 3, 9, xDtl(0))
                                    SAVESUMMARY_REC_IMP(xFrmFlag, CMonth, 3, 10, xDtl(1))
                                Catch : End Try
                                Try
                                    ' The fourth block supplies two items saved as MF 4, SF 1 and
                                    ' 2.
                                    TmpJobj = GSTRSumm(4).Item(3)
                                    SAVESUMMARY_REC_IMP(xFrmFlag, CMonth, 4, 1, TmpJobj(0))
                                    SAVESUMMARY_REC_IMP(xFrmFlag, CMonth, 4, 2, TmpJobj(1))
                                Catch : End Try
                                Try
                                    ' The fifth block's two lists become MF 5 and MF 6 rows. The
                                    ' inner Try lets the MF 7 item still be saved when either list
                                    ' fails.
                                    TmpJobj = GSTRSumm(4).Item(4)
                                    xDtl = TmpJobj(0)
                                    Try
                                        For j As Integer = 0 To xDtl.Count - 1
                                            xArr = xDtl(j)
                                            SAVESUMMARY_REC_IMP(xFrmFlag, CMonth, 5, 1, xArr)
                                        Next
                                        xDtl = TmpJobj(1)
                                        For j As Integer = 0 To xDtl.Count - 1
                                            xArr = xDtl(j)
                                            SAVESUMMARY_REC_IMP(xFrmFlag, CMonth, 6, 1, xArr)
                                        Next
                                    Catch : End Try
                                    SAVESUMMARY_REC_IMP(xFrmFlag, CMonth, 7, 1, TmpJobj(2))
                                Catch : End Try
                        End Select
                    Catch : End Try
                    ' When element 5 is present, the header row of form flag 1, section 1 gets D1
                    ' = 1 if the value is "L" (any case), else 0. The row must already exist,
                    ' which is why this runs after the inserts. The filter fixes FRMFLAG at 1
                    ' whatever flag was loaded.
                    If Not IsNothing(GSTRSumm(5)) Then
                        DBQuery(StructM.Con, "UPDATE GSTRSUMM SET D1=" & IIf(GSTRSumm(5).ToString.ToUpper = "L", 1, 0) & " WHERE FRMFLAG=1 AND MF=1 AND SF=0 AND CMONTH=" & CMonth, True)
                    End If
                End If
            End If
        Catch : End Try
        ' The label text is set whenever a label is supplied, whether or not any rows were
        ' written, and the bar is reset to 0.
        Try
            xPrgLbl.Text = "GSTR-1 Summary saved successfully ..."
            xPrgBar.Value = 0
            xPrgBar.Update()
        Catch : End Try
        ' Callers can tell which form layout was imported from this value; 0 means nothing was
        ' loaded.
        Return xFrmFlag
    End Function
End Module
