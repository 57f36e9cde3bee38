' Reads a GST return summary JSON file and flattens it into a nested ArrayList for display. The
' file is parsed with MyJson.GetFirstObject, and any "data" wrapper is unwrapped. A display type
' is then chosen from which keys and section names appear. Types 1 to 3 walk the section list and
' each section's per-counterparty rows through SummaryArr, naming parties from PartyJsonStr. Type
' 4 walks the sup_details, inter_sup, itc_elg, intr_ltfee and tx_pmt blocks, using GetGSTR3BArr
' for list-valued parts. Errors are swallowed, so callers may get a partial or empty list.
Imports System.IO
Imports Newtonsoft.Json
Partial Module GSTR1Imp
    Public Function GetSummaryArr(JsonPath As String, Optional PartyJsonStr As String = "")
        Dim rtn As New ArrayList
        Dim jsonStr As String = ""
        Dim jst As Hashtable = Nothing
        Dim sectionArr As ArrayList = Nothing
        Dim secObj As Hashtable = Nothing
        Dim cptyArr As ArrayList = Nothing
        Dim MonthCode As Integer = 0
        Dim JsonDisplayType As Integer = 0 '1-b2b b2cl b2cs cdn cdnr at ata cdnra  2--HSN

        Try
            If Not My.Computer.FileSystem.FileExists(JsonPath) Then
                MsgBox("JSON Summary file not found !", MsgBoxStyle.Information)
                ' A missing file makes the function return the Boolean False rather than an
                ' ArrayList, so callers must allow for both result kinds.
                GetSummaryArr = False
                Exit Function
            End If


            jsonStr = My.Computer.FileSystem.ReadAllText(JsonPath)
            jst = MyJson.GetFirstObject(jsonStr)
            If Not IsNothing(jst("data")) Then
                jst = jst("data")
            End If
            Dim ret_period As String = CStr(jst("ret_period"))
            Dim gstin As String = CStr(jst("gstin"))
            ' ret_period starts with a two-digit month followed by a four-digit year, so Val("03")
            ' gives 3 and MonthName(3) gives March.
            MonthCode = Val(Mid(ret_period, 1, 2))
            Dim GstinFP As String = MonthName(MonthCode)
            Dim YearName As String = Mid(ret_period, 3, 4)


            ' The section list is looked up under section_summary, then sec_sum, and only if both
            ' are absent is sup_details taken as the type 4 object.
            sectionArr = jst("section_summary")
            If IsNothing(sectionArr) Then
                sectionArr = jst("sec_sum")
            End If
            If IsNothing(sectionArr) Then
                secObj = jst("sup_details")
            End If
            Try
                If Not IsNothing(secObj) Then
                    JsonDisplayType = 4
                Else
                    ' The first B2CL or B2CS section fixes type 1, and the first IMPG, IMPS or
                    ' ITCRVSL section fixes type 3. Other names set 2 but keep scanning, so type 2
                    ' means no section matched. An empty list leaves type 0, no Case matches and
                    ' the result stays empty.
                    For j As Integer = 0 To sectionArr.Count - 1
                        secObj = sectionArr(j)
                        If secObj("sec_nm").ToString = "B2CL" Or secObj("sec_nm").ToString = "B2CS" Then
                            JsonDisplayType = 1
                            Exit For
                        ElseIf secObj("sec_nm").ToString = "IMPG" Or secObj("sec_nm").ToString = "IMPS" Or secObj("sec_nm").ToString = "ITCRVSL" Then
                            JsonDisplayType = 3
                            Exit For
                        Else
                            JsonDisplayType = 2
                        End If
                    Next
                End If
            Catch ex As Exception

            End Try
            Dim secArr As New ArrayList
            Select Case JsonDisplayType
                Case 1, 2, 3
                    For j As Integer = 0 To sectionArr.Count - 1
                        secObj = sectionArr(j)
                        Dim sectionName As String = secObj("sec_nm").ToString.ToUpper
                        Dim objArr As New ArrayList
                        If Not IsNothing(secObj("cpty_sum")) Then
                            cptyArr = secObj("cpty_sum")
                            For k As Integer = 0 To cptyArr.Count - 1
                                Dim item As Hashtable = cptyArr(k)
                                ' objArr starts empty for each section, so objArr(k) is the row
                                ' just added. The party name goes into element 2 only when element
                                ' 0 is non-empty, and a failed lookup leaves the row as SummaryArr
                                ' built it.
                                objArr.Add(SummaryArr(item("ctin"), item))
                                Try
                                    If objArr(k)(0) <> "" Then
                                        objArr(k)(2) = GetGSTR1PartyName(PartyJsonStr, item("ctin").ToString)
                                    End If
                                Catch ex As Exception
                                End Try
                            Next
                        End If
                        ' Each section becomes a two-element array holding its own summary row and
                        ' its counterparty rows, which are empty when cpty_sum is absent.
                        secArr.Add({SummaryArr(sectionName, secObj), objArr})
                    Next j
                    ' Result order for types 1 to 3 is gstin, month number, display type, chksum,
                    ' section list, then summ_typ or Nothing.
                    rtn.Add(gstin)
                    rtn.Add(MonthCode)
                    rtn.Add(JsonDisplayType)
                    rtn.Add(jst("chksum"))
                    rtn.Add(secArr)
                    If Not IsNothing(jst("summ_typ")) Then
                        rtn.Add(jst("summ_typ"))
                    Else
                        rtn.Add(Nothing)
                    End If
                Case 4
                    secObj = jst("sup_details")
                    ' VB array bounds are inclusive, so Count+1 slots are made. With only 3 keys
                    ' the slots run 0 to 3, so SincArr(4) throws and the partly filled array is
                    ' still added.
                    Dim SincArr(secObj.Count) As Object
                    Try
                        SincArr(0) = SummaryArr("osup_det", secObj("osup_det"))
                        SincArr(1) = SummaryArr("osup_zero", secObj("osup_zero"))
                        SincArr(2) = SummaryArr("osup_nil_exmp", secObj("osup_nil_exmp"))
                        SincArr(3) = SummaryArr("isup_rev", secObj("isup_rev"))
                        SincArr(4) = SummaryArr("osup_nongst", secObj("osup_nongst"))
                    Catch ex As Exception
                    End Try
                    secArr.Add(SincArr)
                    Try
                        ' If inter_sup is absent, secObj.Count throws inside the inner Try, and
                        ' the IsNothing test then keeps the stale array out of secArr.
                        secObj = jst("inter_sup")
                        Try
                            ReDim SincArr(secObj.Count)
                            ' With the default flag, GetGSTR3BArr looks up the named list inside
                            ' secObj itself.
                            SincArr(0) = GetGSTR3BArr("unreg_details", secObj)
                            SincArr(1) = GetGSTR3BArr("comp_details", secObj)
                            SincArr(2) = GetGSTR3BArr("uin_details", secObj)
                        Catch ex As Exception
                        End Try
                        If Not IsNothing(secObj) Then secArr.Add(SincArr)
                    Catch ex As Exception
                    End Try

                    ' Each remaining block is added only when all its assignments succeed, so
                    ' missing blocks shift the positions of later entries in secArr.
                    Try
                        secObj = jst("itc_elg")
                        ReDim SincArr(secObj.Count)
                        SincArr(0) = GetGSTR3BArr("itc_avl", secObj("itc_avl"), False)
                        SincArr(1) = GetGSTR3BArr("itc_rev", secObj("itc_rev"), False)
                        SincArr(2) = SummaryArr("itc_net", secObj("itc_net"))
                        SincArr(3) = GetGSTR3BArr("itc_inelg", secObj("itc_inelg"), False)
                        secArr.Add(SincArr)
                    Catch ex As Exception
                    End Try

                    Try
                        secObj = jst("intr_ltfee")
                        ReDim SincArr(secObj.Count)
                        SincArr(0) = SummaryArr("intr_details", secObj("intr_details"))
                        SincArr(1) = SummaryArr("ltfee_details", secObj("ltfee_details"))
                        secArr.Add(SincArr)
                    Catch ex As Exception
                    End Try

                    Try
                        secObj = jst("tx_pmt")
                        ReDim SincArr(secObj.Count)
                        SincArr(0) = GetGSTR3BArr("tx_py", secObj("tx_py"), False)
                        SincArr(1) = GetGSTR3BArr("pdcash", secObj("pdcash"), False)
                        SincArr(2) = SummaryArr("pditc", secObj("pditc"))
                        secArr.Add(SincArr)
                    Catch ex As Exception
                    End Try
                    rtn.Add(gstin)
                    rtn.Add(MonthCode)
                    rtn.Add(JsonDisplayType)
                    ' Type 4 puts an empty string in the checksum slot and adds no sixth summ_typ
                    ' element.
                    rtn.Add("")
                    rtn.Add(secArr)
            End Select
        Catch ex As Exception
        End Try
        ' An exception anywhere above still returns whatever was added to rtn before it.
        Return rtn
    End Function

    ''' <summary>
    ''' With IsObjectFlag true, secObj is a keyed object holding a list under sectionName; otherwise
    ''' secObj is the list itself. Each element becomes a SummaryArr row labelled with sectionName.
    ''' An error stops the loop and returns the rows collected so far.
    ''' </summary>
    Public Function GetGSTR3BArr(sectionName As String, secObj As Object, Optional IsObjectFlag As Boolean = True) As Object
        Dim rtn As New ArrayList
        ' secObj.Count is read before the Try, so a Nothing secObj raises the exception to the
        ' caller instead of being swallowed here.
        Dim secArr(CInt(secObj.Count)) As Object
        Dim secArr0 As ArrayList = Nothing
        Try
            If IsObjectFlag Then
                secArr0 = secObj.Item(sectionName)
                For i As Integer = 0 To secArr0.Count - 1
                    Dim itemObj As Hashtable = Nothing
                    itemObj = secArr0(i)
                    rtn.Add(SummaryArr(sectionName, itemObj))
                Next
            Else
                For i As Integer = 0 To secObj.Count - 1
                    Dim itemObj As Hashtable = Nothing
                    itemObj = secObj(i)
                    rtn.Add(SummaryArr(sectionName, itemObj))
                Next
            End If
        Catch ex As Exception

        End Try
        Return rtn
    End Function

End Module
