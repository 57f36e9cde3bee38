' Holds the chosen return type and the section totals for the export form, and sends the import
' button to one data builder per return type. The summary arrays and GSTR-9 tables are form-level
' fields, so the builder routines share them. The GSTR-9 tables are declared without bounds and
' stay Nothing until resized. State, unit, quantity and note-reason conversions are passed on to
' GEXPORTG4.
Imports System.Data.OleDb

Namespace ValriLio
Partial Public Class GGEXPORT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Must hold one of the seven codes below before the import button is clicked.
    ''' </summary>
    Public OptionFlag As Integer
    ''' <summary>
    ''' These have no As clause, so they are Object fields holding Integers, and the comparison with
    ''' OptionFlag is made at run time.
    ''' </summary>
    Public ReadOnly OPTGSTR1 = 1
    Public ReadOnly OPTGSTR2 = 2
    Public ReadOnly OPTGSTR9 = 3
    Public ReadOnly OPTANX1 = 4
    Public ReadOnly OPTANX2 = 5
    Public ReadOnly OPTGSTR4ANNUAL = 6
    Public ReadOnly OPTCMP08 = 7

    ' Section totals of the sheets: 0 count, 1 CGST, 2 SGST, 3 IGST, 4 cess, 5 taxable, 6 value.
    Private SummaryB2BArr(6), SummaryB2CLArr(6), SummaryB2CSArr(6), SummaryCDNRArr(6), SummaryCDNURArr(6), SummaryExpArr(6) As Double
    ''' <summary>
    ''' VB bounds are upper indexes, so (6) gives seven slots, 0 to 6; SummaryITCRArr has five and
    ''' SummaryDoc four.
    ''' </summary>
    Private SummaryExmptArr(6), SummaryAdvRecArr(6), SummaryHSNArr(6), SummaryImpGArr(6), SummaryITCRArr(4), SummaryDoc(3) As Double
    Private NILRateArr(6), NonGSTArr(6), ExmptArr(6), CompositionArr(6) As Double
    Private CSVITCR As String = ""
    ' GSTR-9 tables, sized by GSTR9Data.
    Private DeemExportArr(), AdvancePaidTArr(), ZeroRateTArr(), SEZTArr(), CrNtOwArr(), DbNtOwArr(), CrNtIwArr(), DbNtIwArr(), ZeroRateWTArr(), SEZWTArr() As Double
    Private RevChargeIwArr(), RevChargeOwArr(), ImpGoodsArr(), ImpServiceArr(), InRevCRegArr(), InRevCUnRegArr(), InRegArr(), TaxableArr() As Double
    Private ITCAvailF3BArr(), ITCImpGoodsIPArr(), ITCImpGoodsCPArr(), ITCImpServiceArr(), ITCInRevCRegIPArr(), ITCInRevCRegCPArr(), ITCInRevCRegISArr(), ITCInRevCUnRegIPArr(), ITCInRevCUnRegCPArr(), ITCInRevCUnRegISArr(), ITCInRegIPArr(), ITCInRegCPArr(), ITCInRegISArr(), ITCFromISD(), ITCOther() As Double

    ' The state, unit, quantity and note-reason forms of the government sheets are GEXPORTG4's.
    Private Function GetGState(xState As String) As String
        Return GEXPORTG4.GetGState(xState)
    End Function
    Private Function GetGUnit(xgUnitStr As String) As String
        Return GEXPORTG4.GetGUnit(xgUnitStr)
    End Function
    Private Function GetTotalQty(GoodDr As OleDbDataReader) As Double
        Return GEXPORTG4.GetTotalQty(GoodDr)
    End Function
    Private Function GetNoteReason(xReasonType As Integer) As String
        Return GEXPORTG4.GetNoteReason(xReasonType)
    End Function

    Private Sub BtnImport_Click(sender As Object, e As EventArgs) Handles BtnImport.Click

        ' Each code matches at most one case; an unset OptionFlag of 0 matches none, so the click
        ' does nothing.
        Select Case OptionFlag
            Case OPTANX1
                ANX1Data()
            Case OPTANX2
                ANX2Data()
            Case OPTGSTR1
                GSTR1Data()
            Case OPTGSTR2
                GSTR2Data()
            Case OPTGSTR9
                GSTR9Data()
            Case OPTGSTR4ANNUAL
                GSTR4ANNUALData()
            Case OPTCMP08
                GSTRCMP8Data()
        End Select


    End Sub

End Class
End Namespace
