Imports System.Data.OleDb

Namespace ValriLio
Partial Public Class GSTR2B
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Return period of a month of the financial year as the portal writes it (MMYYYY): months 1 to
    ''' 3 fall in the next calendar year, so month 2 of 2023 gives "022024" and month 5 "052023".
    ''' </summary>
    Private Function GetGSTRPeriodMMYYYY(ByVal xMonth As Integer, ByVal xFinYear As Integer) As String
        Return CStr(xMonth).PadLeft(2, "0"c) & IIf(xMonth < 4, xFinYear + 1, xFinYear)
    End Function

    ''' <summary>Three-letter month name of the return period text (1 gives "Jan").</summary>
    Private Function GetC3Month(ByVal xMonth As Integer) As String
        Return Globalization.CultureInfo.InvariantCulture.DateTimeFormat.GetAbbreviatedMonthName(xMonth)
    End Function

    ''' <summary>Shows where the downloaded GSTR-2B Excel files of this company are kept.</summary>
    Private Sub Fill2BExelFileName()
        lblfileLocation.Text = REPORTPATH & "\" & Padl(CompanyID, 5, "0") & "_" & CmpGSTIN
    End Sub

    Private Sub btnBulkDwnldBack_Click(sender As Object, e As EventArgs) Handles btnBulkDwnldBack.Click
        pnlMonthly.Visible = False
        PnlMain.Enabled = True
    End Sub

    Private Sub BtnCreditClose_Click(sender As Object, e As EventArgs) Handles BtnCreditClose.Click
        PnlCreditTaken.Visible = False
        PnlMain.Enabled = True
    End Sub
End Class
End Namespace
