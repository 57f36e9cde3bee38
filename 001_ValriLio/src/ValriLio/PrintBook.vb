Namespace ValriLio
''' <summary>
''' The print book of the reports: a report reads its HTML template into filestr, fills the
''' ?name? fields with PrintReportArr, formats figures with Transform, and tells PrintOpt through
''' SourceReport (one of the PRN_ codes) which report it prints. Crow, Page and PageLength count
''' the lines and pages of the text (DOS) printouts, which PrintLine and PrintArray add to filestr.
''' </summary>
Public Module plbs
    Public Const PRN_ACCBAL As Integer = 1
    Public Const PRN_ACCLABELS As Integer = 2
    Public Const PRN_AGENCYREP As Integer = 3
    Public Const PRN_AGENTCOMMISSION As Integer = 4
    Public Const PRN_ANNUALSTATE As Integer = 5
    Public Const PRN_BANKCASH As Integer = 6
    Public Const PRN_BATCHREP As Integer = 7
    Public Const PRN_BILL As Integer = 8
    Public Const PRN_BILLDUE As Integer = 9
    Public Const PRN_BILLEI As Integer = 10
    Public Const PRN_BRECEIPTPAY As Integer = 11
    Public Const PRN_CHALLAN As Integer = 12
    Public Const PRN_CONFIRMATIONLETTER As Integer = 13
    Public Const PRN_CRECEIPTPAY As Integer = 14
    Public Const PRN_DAILYBOOK As Integer = 15
    Public Const PRN_DELCHALLAN As Integer = 16
    Public Const PRN_DEPRSTATE As Integer = 17
    Public Const PRN_GCHALLAN As Integer = 18
    Public Const PRN_GLEDGER As Integer = 19
    Public Const PRN_GOODSREPORT As Integer = 20
    Public Const PRN_GSTEXPENDITURE As Integer = 21
    Public Const PRN_GSTGLEDGER As Integer = 22
    Public Const PRN_GSTMONTHLYPS As Integer = 23
    Public Const PRN_GSTORDERFORM As Integer = 24
    Public Const PRN_GSTPERFORMA As Integer = 25
    Public Const PRN_GSTPURCHSALEREG As Integer = 26
    Public Const PRN_GSTR1 As Integer = 27
    Public Const PRN_GSTRECEIPT As Integer = 28
    Public Const PRN_GSTSTATEMENT As Integer = 29
    Public Const PRN_GSTSTOCKREG As Integer = 30
    Public Const PRN_GSTSUMMARY As Integer = 31
    Public Const PRN_GSTTAXREG As Integer = 32
    Public Const PRN_INTCAL As Integer = 33
    Public Const PRN_JOBCARD As Integer = 34
    Public Const PRN_JOBCHALLAN As Integer = 35
    Public Const PRN_JOUR As Integer = 36
    Public Const PRN_LOTREP As Integer = 37
    Public Const PRN_MONTHLYBK As Integer = 38
    Public Const PRN_MONTHLYPS As Integer = 39
    Public Const PRN_MSME As Integer = 40
    Public Const PRN_NENTRY As Integer = 41
    Public Const PRN_NEWINVCLR As Integer = 42
    Public Const PRN_NEWINVOICE As Integer = 43
    Public Const PRN_PARTYMASTER As Integer = 44
    Public Const PRN_PENTRY As Integer = 45
    Public Const PRN_PRICELIST As Integer = 46
    Public Const PRN_PSDUE As Integer = 47
    Public Const PRN_PURCHSALEREG As Integer = 48
    Public Const PRN_SLIP As Integer = 49
    Public Const PRN_SMARTTEXT As Integer = 50
    Public Const PRN_STAXREG As Integer = 51
    Public Const PRN_STAXSUMMARY As Integer = 52
    Public Const PRN_STAXVATSUMMARY As Integer = 53
    Public Const PRN_STOCKREG As Integer = 54
    Public Const PRN_TRIALBAL As Integer = 55
    Public Const PRN_VATREG As Integer = 56
    Public Const PRN_VATSUMMARY As Integer = 57

    Public filestr As String = ""
    Public PrintFileName As String = ""
    Public SourceReport As Integer = 0
    Public Crow As Integer = 0
    Public Page As Integer = 1
    Public PageLength As Integer = 66
    Public ReadOnly PAGEBREAK As String = "<p style=""page-break-after: always""></p>"
    Public ReadOnly DOSPAGEBREAK As String = Chr(12)

    ''' <summary>
    ''' Formats a figure by a picture such as "9999999999.99": as many decimals as 9s after the
    ''' dot, right-aligned in the width of the picture's digits; what follows the digits (e.g. "% ")
    ''' is kept. A blank or non-numeric value counts as 0.
    ''' </summary>
    Public Function Transform(ByVal xValue As Object, ByVal xPicture As String) As String
        Dim xNumLen As Integer = 0
        Do While xNumLen < xPicture.Length AndAlso (xPicture.Chars(xNumLen) = "9"c Or xPicture.Chars(xNumLen) = "."c)
            xNumLen += 1
        Loop
        Dim xNumPic As String = xPicture.Substring(0, xNumLen)
        Dim xDec As Integer = IIf(xNumPic.IndexOf(".") >= 0, xNumPic.Length - xNumPic.IndexOf(".") - 1, 0)
        Dim xNum As Double = 0
        If Not IsNothing(xValue) AndAlso Not IsDBNull(xValue) Then xNum = Val(xValue.ToString.Replace(",", ""))
        Dim xStr As String = Math.Round(xNum, xDec, MidpointRounding.AwayFromZero).ToString("0" & IIf(xDec > 0, "." & New String("0"c, xDec), ""), Globalization.CultureInfo.InvariantCulture)
        If xDec = 0 And xNumPic.EndsWith(".") Then xStr &= "."
        Return xStr.PadLeft(xNumLen) & xPicture.Substring(xNumLen)
    End Function

    ''' <summary>
    ''' Puts each pair {field, value} of xArr into the template: every occurrence of the field
    ''' (e.g. "?fname?") is replaced by the value.
    ''' </summary>
    Public Function PrintReportArr(ByVal xArr As Object, ByVal xTemplate As String) As String
        Dim xStr As String = xTemplate & ""
        For Each xPair In xArr
            If IsArray(xPair(1)) AndAlso Not TypeOf xPair(1) Is String Then
                ' A table {rows, field1, field2, ...}: the text between <TAG> and </TAG> once per row.
                Dim xTag As String = xPair(0).ToString, xSpec As Object = xPair(1)
                Dim xBgn As Integer = xStr.IndexOf("<" & xTag & ">"), xEnd As Integer = xStr.IndexOf("</" & xTag & ">")
                If xBgn > -1 And xEnd > xBgn Then
                    Dim xRowText As String = xStr.Substring(xBgn + xTag.Length + 2, xEnd - xBgn - xTag.Length - 2)
                    Dim xRows As New System.Text.StringBuilder
                    For Each xRow In xSpec(0)
                        Dim xLine As String = xRowText
                        For xCol As Integer = 1 To xSpec.Length - 1
                            ' A cell {text, True} is a heading or total line: its text is printed.
                            If xCol - 1 < xRow.Length AndAlso IsArray(xRow(xCol - 1)) Then xRow(xCol - 1) = xRow(xCol - 1)(0)
                            If Not IsNothing(xSpec(xCol)) AndAlso xCol - 1 < xRow.Length Then xLine = xLine.Replace(xSpec(xCol).ToString, IIf(IsDBNull(xRow(xCol - 1)) Or IsNothing(xRow(xCol - 1)), "", xRow(xCol - 1)).ToString)
                        Next
                        xRows.Append(xLine)
                    Next
                    xStr = xStr.Substring(0, xBgn) & xRows.ToString & xStr.Substring(xEnd + xTag.Length + 3)
                End If
            Else
                xStr = xStr.Replace(xPair(0).ToString, IIf(IsDBNull(xPair(1)) Or IsNothing(xPair(1)), "", xPair(1)).ToString)
            End If
        Next
        Return xStr
    End Function

    ''' <summary>
    ''' Part of a text from a 1-based start; a length of 0 takes the rest.
    ''' </summary>
    Public Function SubStr(ByVal xText As Object, ByVal xStart As Integer, ByVal xLen As Integer) As String
        Dim xStr As String = xText & ""
        If xStart > xStr.Length Then Return ""
        Return IIf(xLen > 0, Mid(xStr, xStart, xLen), Mid(xStr, xStart))
    End Function

    ''' <summary>
    ''' The kind of a value: "A" array, "N" number, "D" date, "L" logical, "C" text, "U" nothing.
    ''' </summary>
    Public Function Valtype(ByVal xValue As Object) As String
        If IsNothing(xValue) OrElse IsDBNull(xValue) Then Return "U"
        If IsArray(xValue) OrElse TypeOf xValue Is ArrayList Then Return "A"
        If TypeOf xValue Is Boolean Then Return "L"
        If TypeOf xValue Is Date Then Return "D"
        If TypeOf xValue Is String Then Return "C"
        If IsNumeric(xValue) Then Return "N"
        Return "U"
    End Function

    ''' <summary>
    ''' Adds one line of a text printout to filestr, after the headings PrintArray put there; the
    ''' handle the reports pass (their window's) names no file.
    ''' </summary>
    Public Sub PrintLine(ByVal xHandle As Object, ByVal xText As String)
        filestr &= xText & vbCrLf
    End Sub

    ''' <summary>
    ''' Opens the print options (PrintOpt) of report xReport for the form xSrcForm that asks for it:
    ''' as a dialog over that form when xShowOpt is set, else as a window of its own. xDirectMail
    ''' sends the report by e-mail; xSkipPrnOpt prints it without asking for the options. A dialog is
    ''' disposed once closed, and options left open for another report are closed, so that the next
    ''' report starts on fresh options (the formats its routine writes).
    ''' </summary>
    Public Sub ViewReport(ByVal xReport As Integer, ByVal xSrcForm As Form, ByVal xShowOpt As Boolean, ByVal xDirectMail As Boolean, ByVal xSkipPrnOpt As Boolean)
        If PrintOpt.Visible Then PrintOpt.Close()
        SourceReport = xReport
        PrintOpt.SrcForm = xSrcForm
        PrintOpt.DirectMailFlag = xDirectMail
        PrintOpt.SkipPrnOpt = xSkipPrnOpt
        If xShowOpt Then PrintOpt.ShowDialog() : PrintOpt.Dispose() Else PrintOpt.Show()
    End Sub
End Module
End Namespace
