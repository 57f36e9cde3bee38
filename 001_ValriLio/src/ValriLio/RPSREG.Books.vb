Namespace ValriLio
Partial Public Class RPSREG
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The heading fields of a report template: company, title, period (the financial year when
    ''' xPrdStr is empty) and, when asked, the company's address, PAN and GSTIN.
    ''' </summary>
    Public Sub SetReportHead(ByRef DataArr As ArrayList, ByVal xRepTitle As String, Optional ByVal PrnAddress As Boolean = False, Optional ByVal xPrdStr As String = "", Optional ByVal PrnPAN As Boolean = False, Optional ByVal PrnGSTN As Boolean = False)
        DataArr.Add(New Object() {"?compname?", CompArr(CNAME)})
        DataArr.Add(New Object() {"?reptitle?", xRepTitle})
        DataArr.Add(New Object() {"?period?", IIf(xPrdStr = "", "FY " & CurrYear & " - " & (CurrYear + 1), xPrdStr)})
        DataArr.Add(New Object() {"?fulladdress?", IIf(PrnAddress, CompArr(CADD1) & " " & CompArr(CADD2) & "<br>" & CompArr(CCITY) & ":" & CompArr(CPIN) & IIf(CompArr(CPHONE) & "" <> "", " Phone : " & CompArr(CPHONE), ""), "")})
        DataArr.Add(New Object() {"?pan?", IIf(PrnPAN And CompArr(CPAN) & "" <> "", "PAN : " & CompArr(CPAN), "")})
        DataArr.Add(New Object() {"?gstno?", IIf(PrnGSTN And CompArr(CGSTNO) & "" <> "", "GSTIN : " & CompArr(CGSTNO), "")})
    End Sub

End Class
End Namespace
