Imports Microsoft.Office.Interop
Imports System.Data.OleDb
Imports MySWTool
Namespace ValriLio
''' <summary>
''' Module fields are shared process-wide, so concurrent print jobs would overwrite the same Word
''' objects.
''' </summary>
Module WordPrint
    Private W As Microsoft.Office.Interop.Word.Application
    Private D As Microsoft.Office.Interop.Word.Documents
    Private WDOC As Microsoft.Office.Interop.Word.Document
    Private WRange As Microsoft.Office.Interop.Word.Range
    Private CWTable As Microsoft.Office.Interop.Word.Table

    ''' <summary>
    ''' Adds the bill of row xRow of PurcSale's list to the Word document WordBillPrnt opened and
    ''' saves it in REPORTPATH: the company name, then each visible column of the row as a line of the
    ''' table (AddReq also keeps the address columns). IsPdfFlag saves it as a PDF file (format 17),
    ''' else as a document.
    ''' </summary>
    Private Sub PrintWordBill(ByVal AddReq As Boolean, ByVal xRow As Integer, ByVal IsPdfFlag As Boolean)
        WRange = WDOC.Range
        WRange.Text = CmpName
        CWTable = WDOC.Tables(1)
        For Each xCol As DataGridViewColumn In PurcSale.DGrdLst.Columns
            If xCol.Visible And (AddReq Or xCol.HeaderText.ToUpper.IndexOf("ADD") < 0) Then
                Dim xLine = CWTable.Rows.Add()
                xLine.Cells(1).Range.Text = xCol.HeaderText
                xLine.Cells(2).Range.Text = PurcSale.DGrdLst(xCol.Name, xRow).FormattedValue & ""
            End If
        Next
        WDOC.SaveAs(IIf(REPORTPATH = "", Application.StartupPath, REPORTPATH) & "\" & plbs.PrintFileName & IIf(IsPdfFlag, ".pdf", ".doc"), IIf(IsPdfFlag, 17, 0))
    End Sub
End Module
End Namespace
