' Sorts input tax credit amounts from the current record, read through structY.Dr, into six
' running per-tax totals held on the form. SetITCAvailable adds the record's amounts, or takes
' them back out when called with -1. The totals persist between calls and are never reset here.
' The record goes to exactly one of the reverse-charge, import, ISD or other buckets, and its
' not-claimed amounts always go to the ineligible bucket.
Imports System.Data.OleDb
Namespace ValriLio
Partial Public Class GST3B
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each bucket array is read at indexes 1 to 4, matching the I, C, S and CS column suffixes, so
    ''' it must hold at least five elements before SetITCAvailable runs.
    ''' </summary>
    Private ITCImportGds() As Double
    Private ITCImportSer() As Double
    Private ITCRevCharge() As Double
    Private ITCFromISD() As Double
    Private ITCOther() As Double
    Private ITCIneligible() As Double
    ''' <summary>
    ''' Any xAdLs other than -1, including the default 1, adds to the buckets; -1 subtracts the same
    ''' amounts, reading type and category from the IINVCTYPE and ICATEGORY columns instead of
    ''' INVCTYPE and CATEGORY.
    ''' </summary>
    Private Sub SetITCAvailable(Optional xAdLs As Integer = 1)
        Try
            ' Indexes 1 to 3 hold the three tax sums from slots 1 to 5; index 0 is unused, and no
            ' cess total is kept, so bucket index 4 never includes these sums.
            Dim TotalIGST(3) As Double
            Try
                For i As Integer = 1 To 5
                    ' A slot counts only with a positive rate and a nonzero amount, and And reads
                    ' both columns for every slot; for example, if slots 1 and 3 qualify with
                    ' AlIGST 18 and 9, TotalIGST(1) is 27.
                    If structY.Dr("ALGRT" & i) > 0 And structY.Dr("AlAmt" & i) <> 0 Then
                        '7. All other ITC
                        TotalIGST(1) += structY.Dr("AlIGST" & i)
                        TotalIGST(2) += structY.Dr("AlCGST" & i)
                        TotalIGST(3) += structY.Dr("AlSGST" & i)
                    End If
                Next i
            Catch ex As Exception
                ' The message is shown and execution continues with whatever slots were summed
                ' before the error.
                MsgBox(Err.Description)
            End Try

            If xAdLs = -1 Then
                'Net ITC Available (5 minus 6)
                ITCIneligible(1) -= structY.Dr("NOICLAIM")
                ITCIneligible(2) -= structY.Dr("NOCCLAIM")
                ITCIneligible(3) -= structY.Dr("NOSCLAIM")
                ITCIneligible(4) -= structY.Dr("NOCSCLAIM")
                ' Both values stay 0 if their columns are missing or fail to compare, so the
                ' record falls through to the ISD check or the other-ITC bucket.
                Dim ICategory As Integer = 0, xXtype As Integer = 0
                Try
                    ' Only types 1 to 14 are kept; any other value leaves xXtype at 0.
                    If structY.Dr("IINVCTYPE") > 0 And structY.Dr("IINVCTYPE") < 15 Then xXtype = structY.Dr("IINVCTYPE")
                    If structY.Dr("ICATEGORY") > 0 Then ICategory = structY.Dr("ICATEGORY")
                Catch
                End Try

                ' The order of this If chain sets priority: a category 2 record goes to reverse
                ' charge even if it is also an import type.
                If ICategory = 2 Then    '4 Inward Supplies liable to RCM
                    ITCRevCharge(1) -= (structY.Dr("IPICLAIM") + structY.Dr("CPICLAIM") + structY.Dr("ICICLAIM") + TotalIGST(1))
                    ITCRevCharge(2) -= (structY.Dr("IPCCLAIM") + structY.Dr("CPCCLAIM") + structY.Dr("ICCCLAIM") + TotalIGST(2))
                    ITCRevCharge(3) -= (structY.Dr("IPSCLAIM") + structY.Dr("CPSCLAIM") + structY.Dr("ICSCLAIM") + TotalIGST(3))
                    ITCRevCharge(4) -= (structY.Dr("IPCSCLAIM") + structY.Dr("CPCSCLAIM") + structY.Dr("ICCSCLAIM"))
                ElseIf xXtype = 3 Or xXtype = 4 Then   '3-Import Of Goods,4-Import of Service
                    '6. Import of Goods
                    ITCImportGds(1) -= (structY.Dr("IPICLAIM") + structY.Dr("CPICLAIM") + TotalIGST(1))
                    ITCImportGds(2) -= (structY.Dr("IPCCLAIM") + structY.Dr("CPCCLAIM") + TotalIGST(2))
                    ITCImportGds(3) -= (structY.Dr("IPSCLAIM") + structY.Dr("CPSCLAIM") + TotalIGST(3))
                    ITCImportGds(4) -= (structY.Dr("IPCSCLAIM") + structY.Dr("CPCSCLAIM"))
                    '6. Import of Service
                    ITCImportSer(1) -= structY.Dr("ICICLAIM")
                    ITCImportSer(2) -= structY.Dr("ICCCLAIM")
                    ITCImportSer(3) -= structY.Dr("ICSCLAIM")
                    ITCImportSer(4) -= structY.Dr("ICCSCLAIM")
                ElseIf GetValue(structC.Con, "SELECT GREGID FROM PARTY WHERE SRNO = " & structY.Dr("PARTY"), True) = 5 Then      'ISD
                    '5. ITC of ISD (6A)
                    ITCFromISD(1) -= (structY.Dr("IPICLAIM") + structY.Dr("CPICLAIM") + structY.Dr("ICICLAIM") + TotalIGST(1))
                    ITCFromISD(2) -= (structY.Dr("IPCCLAIM") + structY.Dr("CPCCLAIM") + structY.Dr("ICCCLAIM") + TotalIGST(2))
                    ITCFromISD(3) -= (structY.Dr("IPSCLAIM") + structY.Dr("CPSCLAIM") + structY.Dr("ICSCLAIM") + TotalIGST(3))
                    ITCFromISD(4) -= (structY.Dr("IPCSCLAIM") + structY.Dr("CPCSCLAIM") + structY.Dr("ICCSCLAIM"))
                Else        '5. All other ITC
                    ITCOther(1) -= (structY.Dr("IPICLAIM") + structY.Dr("CPICLAIM") + structY.Dr("ICICLAIM") + TotalIGST(1))
                    ITCOther(2) -= (structY.Dr("IPCCLAIM") + structY.Dr("CPCCLAIM") + structY.Dr("ICCCLAIM") + TotalIGST(2))
                    ITCOther(3) -= (structY.Dr("IPSCLAIM") + structY.Dr("CPSCLAIM") + structY.Dr("ICSCLAIM") + TotalIGST(3))
                    ITCOther(4) -= (structY.Dr("IPCSCLAIM") + structY.Dr("CPCSCLAIM") + structY.Dr("ICCSCLAIM"))
                End If
            Else
                ' Not-claimed amounts go to the ineligible bucket whatever branch the record takes
                ' below.
                ITCIneligible(1) += structY.Dr("NOICLAIM")
                ITCIneligible(2) += structY.Dr("NOCCLAIM")
                ITCIneligible(3) += structY.Dr("NOSCLAIM")
                ITCIneligible(4) += structY.Dr("NOCSCLAIM")

                If structY.Dr("CATEGORY") = 2 Then        '4 Inward Supplies liable to RCM
                    ITCRevCharge(1) += (structY.Dr("IPICLAIM") + structY.Dr("CPICLAIM") + structY.Dr("ICICLAIM") + TotalIGST(1))
                    ITCRevCharge(2) += (structY.Dr("IPCCLAIM") + structY.Dr("CPCCLAIM") + structY.Dr("ICCCLAIM") + TotalIGST(2))
                    ITCRevCharge(3) += (structY.Dr("IPSCLAIM") + structY.Dr("CPSCLAIM") + structY.Dr("ICSCLAIM") + TotalIGST(3))
                    ITCRevCharge(4) += (structY.Dr("IPCSCLAIM") + structY.Dr("CPCSCLAIM") + structY.Dr("ICCSCLAIM"))
                ElseIf structY.Dr("INVCTYPE") = 3 Or structY.Dr("INVCTYPE") = 4 Then      'GDS/SERVICE
                    '6. Import of Goods
                    ITCImportGds(1) += (structY.Dr("IPICLAIM") + structY.Dr("CPICLAIM") + TotalIGST(1))
                    ITCImportGds(2) += (structY.Dr("IPCCLAIM") + structY.Dr("CPCCLAIM") + TotalIGST(2))
                    ITCImportGds(3) += (structY.Dr("IPSCLAIM") + structY.Dr("CPSCLAIM") + TotalIGST(3))
                    ITCImportGds(4) += (structY.Dr("IPCSCLAIM") + structY.Dr("CPCSCLAIM"))
                    '6. Import of Service
                    ITCImportSer(1) += structY.Dr("ICICLAIM")
                    ITCImportSer(2) += structY.Dr("ICCCLAIM")
                    ITCImportSer(3) += structY.Dr("ICSCLAIM")
                    ITCImportSer(4) += structY.Dr("ICCSCLAIM")
                ElseIf GetValue(structC.Con, "SELECT GREGID FROM PARTY WHERE SRNO = " & structY.Dr("PARTY"), True) = 5 Then      'ISD
                    '5. ITC of ISD (6A)
                    ITCFromISD(1) += (structY.Dr("IPICLAIM") + structY.Dr("CPICLAIM") + structY.Dr("ICICLAIM") + TotalIGST(1))
                    ITCFromISD(2) += (structY.Dr("IPCCLAIM") + structY.Dr("CPCCLAIM") + structY.Dr("ICCCLAIM") + TotalIGST(2))
                    ITCFromISD(3) += (structY.Dr("IPSCLAIM") + structY.Dr("CPSCLAIM") + structY.Dr("ICSCLAIM") + TotalIGST(3))
                    ITCFromISD(4) += (structY.Dr("IPCSCLAIM") + structY.Dr("CPCSCLAIM") + structY.Dr("ICCSCLAIM"))
                Else        '5. All other ITC
                    ' Every record not caught above lands here, so across the four branches each
                    ' claim amount is counted once.
                    ITCOther(1) += (structY.Dr("IPICLAIM") + structY.Dr("CPICLAIM") + structY.Dr("ICICLAIM") + TotalIGST(1))
                    ITCOther(2) += (structY.Dr("IPCCLAIM") + structY.Dr("CPCCLAIM") + structY.Dr("ICCCLAIM") + TotalIGST(2))
                    ITCOther(3) += (structY.Dr("IPSCLAIM") + structY.Dr("CPSCLAIM") + structY.Dr("ICSCLAIM") + TotalIGST(3))
                    ITCOther(4) += (structY.Dr("IPCSCLAIM") + structY.Dr("CPCSCLAIM") + structY.Dr("ICCSCLAIM"))
                End If
            End If
        Catch ex As Exception
            ' Bucket updates made before the error stay applied, so the totals can hold part of
            ' this record.
            MsgBox(Err.Description, vbCritical)
        End Try
    End Sub

End Class
End Namespace
