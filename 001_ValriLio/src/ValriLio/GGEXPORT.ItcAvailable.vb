' Accumulates input tax credit amounts from the current reader row into form-level arrays, adding
' them by default or subtracting them when called with -1. Allocation tax from up to five slots is
' summed first and added to the first claim group of whichever arrays the row reaches. The row is
' then routed by category, invoice type, supplier GST number and party registration to one group
' of arrays, and the add path also updates an overall total. The arrays are fields shared across
' calls, so totals build up row by row.
Namespace ValriLio
Partial Public Class GGEXPORT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The reader must already be positioned on a record. Any xAdLs other than -1, including the
    ''' default 1, adds the row's claims. With -1, the same detail arrays are reduced instead,
    ''' reading the category from ICATEGORY and the invoice type from IINVCTYPE, and ITCAvailF3BArr
    ''' is left untouched.
    ''' </summary>
    Private Sub SetITCAvailable(ByRef dr As OleDb.OleDbDataReader, Optional xAdLs As Integer = 1)
        Try
            ' AlCal positions 0, 1 and 2 take the SGST, CGST and IGST allocation columns and match
            ' the first three positions of every target array. The fourth position takes only the
            ' CSCLAIM columns, which have no allocation counterpart.
            Dim AlCal(2) As Double, AlCat As Integer
            Try
                ' A slot counts only when its ALGRT is positive and its AlAmt is non-zero. For
                ' example, slot 1 with ALGRT 5, AlAmt 100 and AlSGST 2.5 adds 2.5 to AlCal(0),
                ' while slot 2 with AlAmt 0 adds nothing even if its tax columns hold values.
                For TmpCol As Integer = 1 To 5
                    If dr("ALGRT" & TmpCol) > 0 And dr("AlAmt" & TmpCol) <> 0 Then
                        AlCal(0) += dr("AlSGST" & TmpCol)
                        AlCal(1) += dr("AlCGST" & TmpCol)
                        AlCal(2) += dr("AlIGST" & TmpCol)
                    End If
                Next
            Catch ex As Exception
                ' A missing or null column ends the slot loop here, and the record is left out of
                ' the totals.
                MsgBox(Err.Description)
                Exit Sub
            End Try
            ' Every claim column is read as a number before any total changes, so a bad value
            ' stops the record before it is partly applied.
            For Each xCol As String In {"IPSCLAIM", "IPCCLAIM", "IPICLAIM", "IPCSCLAIM", "CPSCLAIM", "CPCCLAIM", "CPICLAIM", "CPCSCLAIM", "ICSCLAIM", "ICCCLAIM", "ICICLAIM", "ICCSCLAIM"}
                Dim xAmt As Double = CDbl(dr(xCol))
            Next
            If xAdLs = -1 Then
                AlCat = 1
                Try
                    AlCat = dr("ICATEGORY")
                Catch ex As Exception
                    ' When ICATEGORY cannot be read, the category is looked up in GSALE using the
                    ' numeric value of INVCTYPE. Val turns an empty or non-numeric value into 0,
                    ' so the lookup then uses SRNO 0.
                    AlCat = GetValue(structY.Con, "SELECT CATEGORY FROM GSALE WHERE SRNO = " & Val(dr("INVCTYPE").ToString), True)
                End Try
                If AlCat = 2 Then
                    ' Category 2 rows split on invoice type: types 3 and 4 go to the InRevC arrays
                    ' and any other type goes to the InReg arrays. Each claim group (IP, CP, IS)
                    ' keeps its own array.
                    If dr("IINVCTYPE") <> 3 And dr("IINVCTYPE") <> 4 Then
                        ITCInRegIPArr(0) -= dr("IPSCLAIM") + AlCal(0)
                        ITCInRegIPArr(1) -= dr("IPCCLAIM") + AlCal(1)
                        ITCInRegIPArr(2) -= dr("IPICLAIM") + AlCal(2)
                        ITCInRegIPArr(3) -= dr("IPCSCLAIM")
                        ITCInRegCPArr(0) -= dr("CPSCLAIM")
                        ITCInRegCPArr(1) -= dr("CPCCLAIM")
                        ITCInRegCPArr(2) -= dr("CPICLAIM")
                        ITCInRegCPArr(3) -= dr("CPCSCLAIM")
                        ITCInRegISArr(0) -= dr("ICSCLAIM")
                        ITCInRegISArr(1) -= dr("ICCCLAIM")
                        ITCInRegISArr(2) -= dr("ICICLAIM")
                        ITCInRegISArr(3) -= dr("ICCSCLAIM")
                    Else
                        ' A PGSTNO that is non-blank after trimming selects the InRevCReg arrays;
                        ' a blank or whitespace-only value selects InRevCUnReg.
                        If dr("PGSTNO").ToString.Trim <> "" Then
                            ITCInRevCRegIPArr(0) -= dr("IPSCLAIM") + AlCal(0)
                            ITCInRevCRegIPArr(1) -= dr("IPCCLAIM") + AlCal(1)
                            ITCInRevCRegIPArr(2) -= dr("IPICLAIM") + AlCal(2)
                            ITCInRevCRegIPArr(3) -= dr("IPCSCLAIM")
                            ITCInRevCRegCPArr(0) -= dr("CPSCLAIM")
                            ITCInRevCRegCPArr(1) -= dr("CPCCLAIM")
                            ITCInRevCRegCPArr(2) -= dr("CPICLAIM")
                            ITCInRevCRegCPArr(3) -= dr("CPCSCLAIM")
                            ITCInRevCRegISArr(0) -= dr("ICSCLAIM")
                            ITCInRevCRegISArr(1) -= dr("ICCCLAIM")
                            ITCInRevCRegISArr(2) -= dr("ICICLAIM")
                            ITCInRevCRegISArr(3) -= dr("ICCSCLAIM")
                        Else
                            ' In this case all three claim groups accumulate into the single
                            ' ITCInRevCUnRegIPArr. With IPSCLAIM 4, CPSCLAIM 1, ICSCLAIM 2 and no
                            ' allocation, position 0 drops by 7.
                            ITCInRevCUnRegIPArr(0) -= dr("IPSCLAIM") + AlCal(0)
                            ITCInRevCUnRegIPArr(1) -= dr("IPCCLAIM") + AlCal(1)
                            ITCInRevCUnRegIPArr(2) -= dr("IPICLAIM") + AlCal(2)
                            ITCInRevCUnRegIPArr(3) -= dr("IPCSCLAIM")
                            ITCInRevCUnRegIPArr(0) -= dr("CPSCLAIM")
                            ITCInRevCUnRegIPArr(1) -= dr("CPCCLAIM")
                            ITCInRevCUnRegIPArr(2) -= dr("CPICLAIM")
                            ITCInRevCUnRegIPArr(3) -= dr("CPCSCLAIM")
                            ITCInRevCUnRegIPArr(0) -= dr("ICSCLAIM")
                            ITCInRevCUnRegIPArr(1) -= dr("ICCCLAIM")
                            ITCInRevCUnRegIPArr(2) -= dr("ICICLAIM")
                            ITCInRevCUnRegIPArr(3) -= dr("ICCSCLAIM")
                        End If
                    End If
                ElseIf dr("IINVCTYPE") = 3 Or dr("IINVCTYPE") = 4 Then
                    ' For types 3 and 4 outside category 2, only positions 2 and 3 change, so the
                    ' SGST and CGST claims and AlCal(0) and AlCal(1) reach no array for such a
                    ' row.
                    ITCImpGoodsIPArr(2) -= (dr("IPICLAIM") + AlCal(2))
                    ITCImpGoodsIPArr(3) -= dr("IPCSCLAIM")
                    ITCImpGoodsCPArr(2) -= dr("CPICLAIM")
                    ITCImpGoodsCPArr(3) -= dr("CPCSCLAIM")
                    ITCImpServiceArr(2) -= dr("ICICLAIM")
                    ITCImpServiceArr(3) -= dr("ICCSCLAIM")
                ElseIf GetValue(structC.Con, "SELECT GREGID FROM PARTY WHERE SRNO = " & Val(dr("PARTY").ToString), True) = 5 Then  'ISD
                    ' The three claim groups are summed into one figure per position, plus the
                    ' allocation amount for the first three positions.
                    ITCFromISD(0) -= (dr("IPSCLAIM") + dr("CPSCLAIM") + dr("ICSCLAIM") + AlCal(0))
                    ITCFromISD(1) -= (dr("IPCCLAIM") + dr("CPCCLAIM") + dr("ICCCLAIM") + AlCal(1))
                    ITCFromISD(2) -= (dr("IPICLAIM") + dr("CPICLAIM") + dr("ICICLAIM") + AlCal(2))
                    ITCFromISD(3) -= (dr("IPCSCLAIM") + dr("CPCSCLAIM") + dr("ICCSCLAIM"))
                Else
                    ITCOther(0) -= (dr("IPSCLAIM") + dr("CPSCLAIM") + dr("ICSCLAIM") + AlCal(0))
                    ITCOther(1) -= (dr("IPCCLAIM") + dr("CPCCLAIM") + dr("ICCCLAIM") + AlCal(1))
                    ITCOther(2) -= (dr("IPICLAIM") + dr("CPICLAIM") + dr("ICICLAIM") + AlCal(2))
                    ITCOther(3) -= (dr("IPCSCLAIM") + dr("CPCSCLAIM") + dr("ICCSCLAIM"))
                End If
            Else
                ' Only the add path updates this overall total, which takes every claim group and
                ' allocation amount wherever the row is routed below. For example, IPSCLAIM 9,
                ' CPSCLAIM 0, ICSCLAIM 1 and AlCal(0) 2.5 add 12.5 to position 0.
                ITCAvailF3BArr(0) += (dr("IPSCLAIM") + dr("CPSCLAIM") + dr("ICSCLAIM") + AlCal(0))
                ITCAvailF3BArr(1) += (dr("IPCCLAIM") + dr("CPCCLAIM") + dr("ICCCLAIM") + AlCal(1))
                ITCAvailF3BArr(2) += (dr("IPICLAIM") + dr("CPICLAIM") + dr("ICICLAIM") + AlCal(2))
                ITCAvailF3BArr(3) += (dr("IPCSCLAIM") + dr("CPCSCLAIM") + dr("ICCSCLAIM"))
                ' Here the category is read straight from CATEGORY with no fallback lookup. A
                ' missing column therefore ends in the outer handler after the total above has
                ' already changed.
                If dr("CATEGORY") = 2 Then
                    If dr("IINVCTYPE") <> 3 And dr("IINVCTYPE") <> 4 Then
                        ITCInRegIPArr(0) += (dr("IPSCLAIM") + AlCal(0))
                        ITCInRegIPArr(1) += (dr("IPCCLAIM") + AlCal(1))
                        ITCInRegIPArr(2) += (dr("IPICLAIM") + AlCal(2))
                        ITCInRegIPArr(3) += dr("IPCSCLAIM")
                        ITCInRegCPArr(0) += dr("CPSCLAIM")
                        ITCInRegCPArr(1) += dr("CPCCLAIM")
                        ITCInRegCPArr(2) += dr("CPICLAIM")
                        ITCInRegCPArr(3) += dr("CPCSCLAIM")
                        ITCInRegISArr(0) += dr("ICSCLAIM")
                        ITCInRegISArr(1) += dr("ICCCLAIM")
                        ITCInRegISArr(2) += dr("ICICLAIM")
                        ITCInRegISArr(3) += dr("ICCSCLAIM")
                    Else
                        If dr("PGSTNO").ToString.Trim <> "" Then
                            ITCInRevCRegIPArr(0) += (dr("IPSCLAIM") + AlCal(0))
                            ITCInRevCRegIPArr(1) += (dr("IPCCLAIM") + AlCal(1))
                            ITCInRevCRegIPArr(2) += (dr("IPICLAIM") + AlCal(2))
                            ITCInRevCRegIPArr(3) += dr("IPCSCLAIM")
                            ITCInRevCRegCPArr(0) += dr("CPSCLAIM")
                            ITCInRevCRegCPArr(1) += dr("CPCCLAIM")
                            ITCInRevCRegCPArr(2) += dr("CPICLAIM")
                            ITCInRevCRegCPArr(3) += dr("CPCSCLAIM")
                            ITCInRevCRegISArr(0) += dr("ICSCLAIM")
                            ITCInRevCRegISArr(1) += dr("ICCCLAIM")
                            ITCInRevCRegISArr(2) += dr("ICICLAIM")
                            ITCInRevCRegISArr(3) += dr("ICCSCLAIM")
                        Else
                            ITCInRevCUnRegIPArr(0) += (dr("IPSCLAIM") + AlCal(0))
                            ITCInRevCUnRegIPArr(1) += (dr("IPCCLAIM") + AlCal(1))
                            ITCInRevCUnRegIPArr(2) += (dr("IPICLAIM") + AlCal(2))
                            ITCInRevCUnRegIPArr(3) += dr("IPCSCLAIM")
                            ITCInRevCUnRegIPArr(0) += dr("CPSCLAIM")
                            ITCInRevCUnRegIPArr(1) += dr("CPCCLAIM")
                            ITCInRevCUnRegIPArr(2) += dr("CPICLAIM")
                            ITCInRevCUnRegIPArr(3) += dr("CPCSCLAIM")
                            ITCInRevCUnRegIPArr(0) += dr("ICSCLAIM")
                            ITCInRevCUnRegIPArr(1) += dr("ICCCLAIM")
                            ITCInRevCUnRegIPArr(2) += dr("ICICLAIM")
                            ITCInRevCUnRegIPArr(3) += dr("ICCSCLAIM")
                        End If
                    End If
                ElseIf dr("INVCTYPE") = 3 Or dr("INVCTYPE") = 4 Then
                    ' This branch tests INVCTYPE, while the category 2 check above tests
                    ' IINVCTYPE.
                    ITCImpGoodsIPArr(2) += (dr("IPICLAIM") + AlCal(2))
                    ITCImpGoodsIPArr(3) += dr("IPCSCLAIM")
                    ITCImpGoodsCPArr(2) += dr("CPICLAIM")
                    ITCImpGoodsCPArr(3) += dr("CPCSCLAIM")
                    ITCImpServiceArr(2) += dr("ICICLAIM")
                    ITCImpServiceArr(3) += dr("ICCSCLAIM")
                ElseIf GetValue(structC.Con, "SELECT GREGID FROM PARTY WHERE SRNO = " & Val(dr("PARTY").ToString), True) = 5 Then  'ISD
                    ITCFromISD(0) += (dr("IPSCLAIM") + dr("CPSCLAIM") + dr("ICSCLAIM") + AlCal(0))
                    ITCFromISD(1) += (dr("IPCCLAIM") + dr("CPCCLAIM") + dr("ICCCLAIM") + AlCal(1))
                    ITCFromISD(2) += (dr("IPICLAIM") + dr("CPICLAIM") + dr("ICICLAIM") + AlCal(2))
                    ITCFromISD(3) += (dr("IPCSCLAIM") + dr("CPCSCLAIM") + dr("ICCSCLAIM"))
                Else
                    ITCOther(0) += (dr("IPSCLAIM") + dr("CPSCLAIM") + dr("ICSCLAIM") + AlCal(0))
                    ITCOther(1) += (dr("IPCCLAIM") + dr("CPCCLAIM") + dr("ICCCLAIM") + AlCal(1))
                    ITCOther(2) += (dr("IPICLAIM") + dr("CPICLAIM") + dr("ICICLAIM") + AlCal(2))
                    ITCOther(3) += (dr("IPCSCLAIM") + dr("CPCSCLAIM") + dr("ICCSCLAIM"))
                End If
            End If
        Catch ex As Exception
            ' Any error raised after the claim check, such as an unreadable invoice type or a
            ' failed lookup, shows the message and returns. Array updates made before the error
            ' stay in place.
            MsgBox(Err.Description)
        End Try
    End Sub

End Class
End Namespace
