' Imports one month's GSTR-2B ITC summary figures by writing rows through InsertRecordGSTR2BMAST.
' The single function walks four named sections of a late-bound, key-indexed object in a fixed
' order. For each section present it first writes a section-total row, then one row per
' sub-section found. Each row is tagged with a section code, a sub-row index, the month, the
' title, a reversal flag and an import type.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports Newtonsoft.Json

Partial Module GSTR2BImp
    Public Function GSTR2BSUMMARYImp(ITCObj As Object, CMonth As Integer, xTITLE As String, Optional ByRef xPrgBar As ProgressBar = Nothing, Optional ByRef xPrgLbl As Label = Nothing, Optional MsgFlag As Boolean = False) As Integer
        Try
            Dim TrnCount As Integer = 0
            ' Only the title ITCNOTAVAIL gives flag 2; any other title gives 1, and the same flag
            ' is passed to every insert in this call.
            Dim IsReversal As Integer = IIf(xTITLE = "ITCNOTAVAIL", 2, 1)
            Dim ImpType As String = "A"
            ' The two arrays run in parallel, so ITCCodes(i) is the code for ITCNames(i). Both
            ' nonrevsup and othersup map to code 1, so their rows differ only by ImpType, A versus
            ' B.
            Dim ITCNames() = New String() {"nonrevsup", "revsup", "imports", "othersup"}
            Dim ITCCodes() = {1, 3, 4, 1}

            For i As Integer = 0 To ITCNames.Length - 1
                ' When a section lookup yields Nothing, the section is skipped entirely: it writes
                ' no rows and does not increment TrnCount.
                Dim ITCObj1 = ITCObj(ITCNames(i))
                If Not IsNothing(ITCObj1) Then
                    ImpType = IIf(ITCNames(i) = "othersup", "B", "A")
                    If ITCNames(i) = "imports" Then
                        ' Imports carry only IGST and cess, so CGST and SGST are written as 0. Val
                        ' reads the leading number of the text, so non-numeric text becomes 0. A
                        ' key that yields Nothing throws on ToString, which jumps to the outer
                        ' Catch.
                        InsertRecordGSTR2BMAST(ITCCodes(i), 1, CMonth, xTITLE, IsReversal, ImpType, Val(ITCObj1("igst").ToString), 0, 0, Val(ITCObj1("cess").ToString))
                    Else
                        ' The second argument is the sub-row index: 1 for the section total and 2
                        ' to 5 for the sub-sections written below.
                        InsertRecordGSTR2BMAST(ITCCodes(i), 1, CMonth, xTITLE, IsReversal, ImpType, Val(ITCObj1("igst").ToString), Val(ITCObj1("cgst").ToString), Val(ITCObj1("sgst").ToString), Val(ITCObj1("cess").ToString))
                    End If
                    Select Case ITCNames(i)
                        Case "nonrevsup"
                            Dim B2BObj = ITCObj1("b2b")
                            If Not IsNothing(B2BObj) Then InsertRecordGSTR2BMAST(ITCCodes(i), 2, CMonth, xTITLE, IsReversal, ImpType, Val(B2BObj("igst").ToString), Val(B2BObj("cgst").ToString), Val(B2BObj("sgst").ToString), Val(B2BObj("cess").ToString))
                            ' The cdnr, b2ba and cdnra lookups each sit in their own silent Try,
                            ' so a failure skips only that one row. The b2b lookup above is not
                            ' guarded, so a failure there ends the whole import.
                            Try
                                Dim CDNRObj = ITCObj1("cdnr")
                                If Not IsNothing(CDNRObj) Then InsertRecordGSTR2BMAST(ITCCodes(i), 3, CMonth, xTITLE, IsReversal, ImpType, Val(CDNRObj("igst").ToString), Val(CDNRObj("cgst").ToString), Val(CDNRObj("sgst").ToString), Val(CDNRObj("cess").ToString))
                            Catch : End Try
                            Try
                                Dim B2BAObj = ITCObj1("b2ba")
                                If Not IsNothing(B2BAObj) Then InsertRecordGSTR2BMAST(ITCCodes(i), 4, CMonth, xTITLE, IsReversal, ImpType, Val(B2BAObj("igst").ToString), Val(B2BAObj("cgst").ToString), Val(B2BAObj("sgst").ToString), Val(B2BAObj("cess").ToString))
                            Catch : End Try
                            Try
                                Dim CDNRAObj = ITCObj1("cdnra")
                                If Not IsNothing(CDNRAObj) Then InsertRecordGSTR2BMAST(ITCCodes(i), 5, CMonth, xTITLE, IsReversal, ImpType, Val(CDNRAObj("igst").ToString), Val(CDNRAObj("cgst").ToString), Val(CDNRAObj("sgst").ToString), Val(CDNRAObj("cess").ToString))
                            Catch : End Try
                        Case "isdsup"

                        Case "revsup"
                            ' This section uses the same indexes as nonrevsup: b2b is 2, cdnr is
                            ' 3, b2ba is 4 and cdnra is 5. Only the section code, 3, differs.
                            Dim B2BObj = ITCObj1("b2b")
                            If Not IsNothing(B2BObj) Then InsertRecordGSTR2BMAST(ITCCodes(i), 2, CMonth, xTITLE, IsReversal, ImpType, Val(B2BObj("igst").ToString), Val(B2BObj("cgst").ToString), Val(B2BObj("sgst").ToString), Val(B2BObj("cess").ToString))
                            Try
                                Dim CDNRObj = ITCObj1("cdnr")
                                If Not IsNothing(CDNRObj) Then InsertRecordGSTR2BMAST(ITCCodes(i), 3, CMonth, xTITLE, IsReversal, ImpType, Val(CDNRObj("igst").ToString), Val(CDNRObj("cgst").ToString), Val(CDNRObj("sgst").ToString), Val(CDNRObj("cess").ToString))
                            Catch : End Try
                            Try
                                Dim B2BAObj = ITCObj1("b2ba")
                                If Not IsNothing(B2BAObj) Then InsertRecordGSTR2BMAST(ITCCodes(i), 4, CMonth, xTITLE, IsReversal, ImpType, Val(B2BAObj("igst").ToString), Val(B2BAObj("cgst").ToString), Val(B2BAObj("sgst").ToString), Val(B2BAObj("cess").ToString))
                            Catch : End Try
                            Try
                                Dim CDNRAObj = ITCObj1("cdnra")
                                If Not IsNothing(CDNRAObj) Then InsertRecordGSTR2BMAST(ITCCodes(i), 5, CMonth, xTITLE, IsReversal, ImpType, Val(CDNRAObj("igst").ToString), Val(CDNRAObj("cgst").ToString), Val(CDNRAObj("sgst").ToString), Val(CDNRAObj("cess").ToString))
                            Catch : End Try
                        Case "imports"
                            Dim IMPGObj = ITCObj1("impg")
                            If Not IsNothing(IMPGObj) Then
                                InsertRecordGSTR2BMAST(ITCCodes(i), 2, CMonth, xTITLE, IsReversal, ImpType, Val(IMPGObj("igst").ToString), 0, 0, Val(IMPGObj("cess").ToString))
                            End If
                            ' impgsez takes index 4, and no imports row uses index 3.
                            Dim IMPGSEZObj = ITCObj1("impgsez")
                            If Not IsNothing(IMPGSEZObj) Then
                                InsertRecordGSTR2BMAST(ITCCodes(i), 4, CMonth, xTITLE, IsReversal, ImpType, Val(IMPGSEZObj("igst").ToString), 0, 0, Val(IMPGSEZObj("cess").ToString))
                            End If
                        Case "othersup"
                            ' For othersup, cdnr is written at index 2 rather than 3, with ImpType
                            ' B.
                            Dim CDNRObj = ITCObj1("cdnr")
                            If Not IsNothing(CDNRObj) Then InsertRecordGSTR2BMAST(ITCCodes(i), 2, CMonth, xTITLE, IsReversal, ImpType, Val(CDNRObj("igst").ToString), Val(CDNRObj("cgst").ToString), Val(CDNRObj("sgst").ToString), Val(CDNRObj("cess").ToString))
                    End Select
                    ' Counts the sections that were processed, so if all four are present the
                    ' count ends at 4.
                    TrnCount += 1
                End If
            Next
        Catch ex As Exception
            ' An uncaught failure stops the loop and shows the error text. Rows already inserted
            ' for earlier sections are not removed here.
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
        ' The function returns 0 on both success and failure.
        Return 0
    End Function


    End Module 'GSTR2BImp
