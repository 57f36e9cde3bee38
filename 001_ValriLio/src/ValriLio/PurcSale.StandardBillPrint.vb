' Builds one HTML string from every invoice row ticked in the list grid, joining the bills with
' page breaks. When the RdSpec print option is checked, the bills sit between the head and tail of
' the BILL.HTML template and the result goes into filestr. If no row is ticked, the user may print
' the current row instead.
Imports Microsoft.Office.Interop
Imports mySWTOOL.MyFile
Imports MessagingToolkit.QRCode.Codec
Imports myGTOOL.MyString
Imports mySWTOOL

Namespace ValriLio
Partial Public Class PurcSale
    Inherits System.Windows.Forms.Form

    Function StndBillPrnt(AddReq As Boolean)
        Dim AllBills As String = ""
        If PrintOpt.RdSpec.Checked = True Then
            filestr = My.Computer.FileSystem.ReadAllText(BLANKREPORTPATH & "\BILL.HTML")
            ' Adding 6, the length of "<body>", keeps the template's text up to and including its
            ' opening body tag.
            AllBills = filestr.Substring(0, filestr.IndexOf("<body>") + 6)
        End If
        PrnClubTax = IIf(SetupArr(SCLUBINV) = 1, True, False)
        Dim bFound As Integer
        For Ro As Integer = 0 To DGrdLst.RowCount - 1
            Try
                If CBool(DGrdLst(DgMARK.Name, Ro).Value) = True Then
                    ' A page break goes before every bill except the first, so three ticked rows
                    ' give bill, break, bill, break, bill.
                    If bFound = 1 Then
                        AllBills += PAGEBREAK
                    End If
                    bFound = 1
                    AllBills += PrintHtmlBill(AddReq, Ro)
                End If
            Catch ex As Exception
                ' A row that fails shows its row index in the message title, and the loop goes on
                ' to the next row.
                MsgBox(Err.Description, MsgBoxStyle.Critical, "B#" & Ro)
            End Try
        Next
        If bFound = 0 Then
            If MsgBox("you have not selected any Invoice for Printing !" & vbCrLf & "Do you wish to generate Invoice for current selected Record ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                If DGrdLst.CurrentRow IsNot Nothing Then
                    AllBills += PrintHtmlBill(AddReq, DGrdLst.CurrentRow.Index)
                    bFound = 1
                End If
            End If
        End If
        If PrintOpt.RdSpec.Checked = True And AllBills.Trim <> "" Then
            ' The template is taken again from "</body>" onward, which closes the document after
            ' the last bill.
            AllBills += vbNewLine & filestr.Substring(filestr.IndexOf("</body>"))
            filestr = AllBills
        End If
        ' This runs when no row was ticked and either the user said no or there was no current
        ' row. Clearing filestr leaves nothing to print.
        If bFound = 0 Then
            filestr = ""
            MsgBox("Please select Bill from the list !", MsgBoxStyle.Information)
            DGrdLst.Focus()
        End If
        Return True
    End Function
End Class
End Namespace
