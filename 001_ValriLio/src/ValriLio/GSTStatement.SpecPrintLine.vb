' Builds one row of an HTML statement table per call by appending markup to the shared string
' filestr, with xPrintFlag choosing the layout. Cells come from the TdStart and TdEnd helpers, and
' spacing from HtmlSpace. Flags 6, 13 and 17 open a row, a cell and a nested table without closing
' them. A later flag-7 call with an empty prompt closes that nested table, its cell and its row.
' Every call only appends to filestr, so the call order is the row order of the output.
Imports iTextSharp.text.pdf
Imports System.Diagnostics.CodeAnalysis
Imports System.Data.SqlClient

Namespace ValriLio
Partial Module GSTStatement


    ''' <summary>
    ''' Flag values outside 0 to 20 match no Case and append nothing. xSrNo defaults to blank, so
    ''' numbered layouts show an empty first cell when it is left out. xAmt2 is read only by flag 7.
    ''' </summary>
    Private Sub SpecPrintLine(xPromptStr As Object, xAmt As Object, Optional ByVal xPrintFlag As Integer = 1, Optional ByVal xSrNo As Object = "", Optional ByVal xAmt2 As Object = "")
        Select Case xPrintFlag
            ' The full-row cell passes 100 as its first number, while split rows pass 3, 67, 15
            ' and 15, which also add up to 100.
            Case 0   'Empty Line
                filestr = filestr + ("<tr>" + TdStart(100, 4, 0, "J", 2, "ARIAL", "", False, False, False, 0, 0) + HtmlSpace(0) + TdEnd(True, True, False, False, False) + "</tr>")
            ' The amount goes in the third cell and the fourth cell stays blank. Flag 16 uses the
            ' same layout, but the third cell gets "R" with 3 instead of "VTR" with 0.
            Case 1
                filestr = filestr + ("<tr>" + TdStart(3, 0, 0, "R", 2, "ARIAL", "", True, False, False, 0, 0) + xSrNo.ToString + TdEnd(True, True, False, False, True) + TdStart(67, 0, 0, "J", 2, "ARIAL", "", False, False, False, 0, 0) + xPromptStr + TdEnd(True, True, False, False, False) + TdStart(15, 0, 0, "VTR", 2, "ARIAL", "", True, False, False, 0, 0) + xAmt.ToString + TdEnd(True, True, False, False, True) + TdStart(15, 0, 0, "R", 2, "ARIAL", "", False, False, False, 0, 0) + "" + TdEnd(True, True, False, False, False) + "</tr>")
            ' The amount moves to the fourth cell, and the blank third cell gets the value 3 that
            ' flag 1 gives its amount cell.
            Case 2
                filestr = filestr + ("<tr>" + TdStart(3, 0, 0, "R", 2, "ARIAL", "", True, False, False, 0, 0) + xSrNo.ToString + TdEnd(True, True, False, False, True) + TdStart(67, 0, 0, "J", 2, "ARIAL", "", False, False, False, 0, 0) + xPromptStr + TdEnd(True, True, False, False, False) + TdStart(15, 0, 0, "R", 2, "ARIAL", "", True, False, False, 3, 0) + "" + TdEnd(True, True, False, False, True) + TdStart(15, 0, 0, "R", 2, "ARIAL", "", True, False, False, 0, 0) + xAmt.ToString + TdEnd(True, True, False, False, True) + "</tr>")
            ' Same layout as flag 2, but the 3 is on the fourth, amount cell, and that cell's
            ' TdEnd gets False as its last argument.
            Case 3
                filestr = filestr + ("<tr>" + TdStart(3, 0, 0, "R", 2, "ARIAL", "", True, False, False, 0, 0) + xSrNo.ToString + TdEnd(True, True, False, False, True) + TdStart(67, 0, 0, "J", 2, "ARIAL", "", False, False, False, 0, 0) + xPromptStr + TdEnd(True, True, False, False, False) + TdStart(15, 0, 0, "R", 2, "ARIAL", "", True, False, False, 0, 0) + "" + TdEnd(True, True, False, False, True) + TdStart(15, 0, 0, "R", 2, "ARIAL", "", True, False, False, 3, 0) + xAmt.ToString + TdEnd(True, True, False, False, False) + "</tr>")
            ' The prompt cell passes 97 and 3, so the serial cell and the prompt fill the row
            ' without amount cells.
            Case 4
                filestr = filestr + ("<tr>" + TdStart(3, 0, 0, "R", 2, "ARIAL", "", True, False, False, 0, 0) + xSrNo.ToString + TdEnd(True, True, False, False, True) + TdStart(97, 3, 0, "J", 2, "ARIAL", "", False, False, False, 0, 0) + xPromptStr + TdEnd(True, True, False, False, False) + "</tr>")
            ' StartHtmlTable takes xAmt here, not the prompt, and the outer cell and nested table
            ' stay open after this row's closing tag.
            Case 5
                filestr = filestr + ("<tr>" + TdStart(85, 0, 0, "J", 2, "ARIAL", "", False, False, False, 0, 0) + StartHtmlTable(xAmt, SUBTABLE1WIDTH, -1, 0, "#FFFFFF") + "</tr>")
                ' A non-blank prompt adds a spacer row, a heading row and another spacer row. The
                ' heading is offset by an empty 3-wide cell.
                If xPromptStr.ToString.Trim <> "" Then
                    filestr = filestr + ("<tr>" + TdStart(100, 4, 0, "J", 1, "ARIAL", "", False, False, False, 0, 0) + HtmlSpace(0) + TdEnd(True, True, False, False, False) + "</tr>")
                    filestr = filestr + ("<tr>" + TdStart(3, 0, 0, "R", 2, "ARIAL", "", False, False, False, 0, 0) + "" + TdEnd(True, True, False, False, False) + TdStart(97, 3, 0, "J", 3, "ARIAL", "", True, True, False, 0, 0) + xPromptStr + TdEnd(True, True, False, True, True) + "</tr>")
                    filestr = filestr + ("<tr>" + TdStart(100, 4, 0, "J", 3, "ARIAL", "", False, False, False, 0, 0) + HtmlSpace(0) + TdEnd(True, True, False, False, False) + "</tr>")
                End If
            ' Opens a row, a cell and a nested table and leaves all three open. The nested table
            ' is closed only by a flag-7 call with a blank prompt.
            Case 6
                filestr = filestr + ("<tr>" + TdStart(85, 0, 0, "J", 2, "ARIAL", "", False, False, False, 0, 0))
                filestr = filestr + StartHtmlTable(xPromptStr, SUBTABLE1WIDTH, -1, 0, "#FFFFFF")
            Case 7
                ' A blank prompt only closes what flag 6, 13 or 17 opened. The amount is placed in
                ' a "VBR" cell beside the closed nested table.
                If xPromptStr.ToString.Trim = "" Then
                    filestr = filestr + EndHtmlTable()
                    filestr = filestr + TdEnd(True, True, False, False, False)
                    filestr = filestr + (TdStart(15, 0, 0, "VBR", 2, "ARIAL", "", True, False, False, 0, 0) + xAmt.ToString + TdEnd(True, True, False, False, False))
                    filestr = filestr + "</tr>"
                Else
                    ' The prompt and amount first form a total row inside the nested table. The
                    ' amount cell gets 0 when xAmt2 has text and 3 when it is blank. After that
                    ' the table is closed as in the blank case.
                    filestr = filestr + ("<tr>" + TdStart(3, 0, 0, "R", 2, "ARIAL", "", True, False, False, 0, 0) + "" + TdEnd(True, True, False, False, True) + TdStart(82, 2, 0, "R", 2, "ARIAL", "", False, False, False, 0, 0) + xPromptStr + HtmlSpace(5) + TdEnd(True, True, False, False, False) + TdStart(15, 0, 0, "R", 2, "ARIAL", "", True, False, False, IIf(xAmt2.ToString.Trim <> "", 0, 3), 0) + xAmt.ToString + TdEnd(True, True, False, False, True) + "</tr>")
                    filestr = filestr + EndHtmlTable()
                    filestr = filestr + TdEnd(True, True, False, False, False)
                    ' A blank xSrNo gives the closing side cell the value 7, and any other xSrNo
                    ' gives it 0. In both cases the cell is empty.
                    If xSrNo.ToString.Trim = "" Then
                        filestr = filestr + (TdStart(15, 0, 0, "VBR", 2, "ARIAL", "", True, False, False, 7, 0) + "" + TdEnd(True, True, False, False, False))
                    Else
                        filestr = filestr + (TdStart(15, 0, 0, "VBR", 2, "ARIAL", "", True, False, False, 0, 0) + "" + TdEnd(True, True, False, False, False))
                    End If
                    filestr = filestr + "</tr>"
                End If
            ' Differs from flag 20 only in the last TdEnd argument of the amount cell, which is
            ' True here.
            Case 8
                filestr = filestr + ("<tr>" + TdStart(3, 0, 0, "R", 2, "ARIAL", "", True, False, False, 0, 0) + xSrNo.ToString + TdEnd(True, True, False, False, True) + TdStart(67, 0, 0, "J", 2, "ARIAL", "", False, False, False, 0, 0) + xPromptStr + TdEnd(True, True, False, False, False) + TdStart(15, 0, 0, "R", 2, "ARIAL", "", True, False, False, 0, 0) + "" + TdEnd(True, True, False, False, True) + TdStart(15, 0, 0, "R", 2, "ARIAL", "", True, False, False, 0, 0) + xAmt.ToString + TdEnd(True, True, False, False, True) + "</tr>")
            Case 9
                ' The third cell holds HtmlSpace(0) rather than an empty string and passes False
                ' where flags 2 and 8 pass True.
                filestr = filestr + ("<tr>" + TdStart(3, 0, 0, "R", 2, "ARIAL", "", True, False, False, 0, 0) + xSrNo.ToString + TdEnd(True, True, False, False, True) + TdStart(67, 0, 0, "J", 2, "ARIAL", "", False, False, False, 0, 0) + xPromptStr + TdEnd(True, True, False, False, False) + TdStart(15, 0, 0, "R", 2, "ARIAL", "", False, False, False, 3, 0) + HtmlSpace(0) + TdEnd(True, True, False, False, False) + TdStart(15, 0, 0, "R", 2, "ARIAL", "", True, False, False, 0, 0) + xAmt.ToString + TdEnd(True, True, False, False, True) + "</tr>")
            Case 10
                ' Flags 10 and 11 differ only in this row's height and the #EDEDE7 background.
                filestr = filestr + "<tr height=30 bgcolor=#EDEDE7>"
                filestr = filestr + (TdStart(85, 0, 0, "R", 2, "ARIAL", "", True, False, False, 0, 0) + xPromptStr.ToString + HtmlSpace(5) + TdEnd(True, True, False, False, False))
                filestr = filestr + (TdStart(15, 0, 0, "R", 2, "ARIAL", "", True, False, False, 0, 0) + xAmt.ToString + TdEnd(True, True, False, False, True))
                filestr = filestr + "</tr>"
            Case 11
                filestr = filestr + "<tr>"
                filestr = filestr + (TdStart(85, 0, 0, "R", 2, "ARIAL", "", True, False, False, 0, 0) + xPromptStr.ToString + HtmlSpace(5) + TdEnd(True, True, False, False, False))
                filestr = filestr + (TdStart(15, 0, 0, "R", 2, "ARIAL", "", True, False, False, 0, 0) + xAmt.ToString + TdEnd(True, True, False, False, True))
                filestr = filestr + "</tr>"
            Case 12
                filestr = filestr + "<tr>"
                ' IIf evaluates both branches, so HtmlSpace(0) and xPromptStr.ToString both run
                ' before one is chosen. A blank prompt becomes a space so the 85-wide cell is not
                ' left empty.
                filestr = filestr + (TdStart(85, 0, 0, "R", 2, "ARIAL", "", True, False, False, 7, 0) + IIf(xPromptStr = "", HtmlSpace(0), xPromptStr.ToString) + TdEnd(True, True, False, False, False))
                filestr = filestr + (TdStart(15, 0, 0, "R", 2, "ARIAL", "", True, False, False, 7, 0) + xAmt.ToString + TdEnd(True, True, False, False, True))
                filestr = filestr + "</tr>"
            Case 13
                ' A recursive flag-7 call with a blank prompt first closes the nested table, cell
                ' and row left open by an earlier 6, 13 or 17. The new nested table is opened only
                ' after that. Flag 13 must therefore follow one of those flags.
                SpecPrintLine("", "", 7, "", "")
                filestr = filestr + ("<tr>" + TdStart(100, 2, 0, "J", 2, "ARIAL", "", False, False, False, 0, 0) + StartHtmlTable(xPromptStr, xAmt, -1, 0, "#FFFFFF"))
            Case 14
                ' Flags 14, 15 and 19 write one full-width row holding only the prompt. They
                ' differ in the second TdStart number (4 or 2) and, for 19, a shaded background.
                filestr = filestr + ("<tr>" + TdStart(100, 4, 0, "J", 2, "ARIAL", "", False, False, False, 0, 0) + xPromptStr + TdEnd(True, True, False, False, False) + "</tr>")
            Case 15
                filestr = filestr + ("<tr>" + TdStart(100, 2, 0, "J", 2, "ARIAL", "", False, False, False, 0, 0) + xPromptStr + TdEnd(True, True, False, False, False) + "</tr>")
            Case 16
                filestr = filestr + ("<tr>" + TdStart(3, 0, 0, "R", 2, "ARIAL", "", True, False, False, 0, 0) + xSrNo.ToString + TdEnd(True, True, False, False, True) + TdStart(67, 0, 0, "J", 2, "ARIAL", "", False, False, False, 0, 0) + xPromptStr + TdEnd(True, True, False, False, False) + TdStart(15, 0, 0, "R", 2, "ARIAL", "", True, False, False, 3, 0) + xAmt.ToString + TdEnd(True, True, False, False, True) + TdStart(15, 0, 0, "R", 2, "ARIAL", "", False, False, False, 0, 0) + "" + TdEnd(True, True, False, False, False) + "</tr>")
            Case 17
                ' xSrNo becomes an integer through Val, so "2" gives 2 and blank or non-numeric
                ' text gives 0. This is the only layout whose first number is 690 rather than a
                ' share of 100. Like flag 6, it leaves the row open.
                filestr = filestr + ("<tr>" + TdStart(690, 0, 0, "J", 2, "ARIAL", "", False, False, False, 0, 0) + StartHtmlTable(xPromptStr, xAmt, -1, CInt(Val(xSrNo)), "#FFFFFF"))
            Case 18
                ' Val reads only the leading numeric text, so "1,250.00" becomes 1 and "abc"
                ' becomes 0. The row is written only when empty returns False for that number;
                ' otherwise nothing is appended.
                If Not empty(Val(xAmt)) Then
                    filestr = filestr + ("<tr>" + TdStart(3, 0, 0, "R", 2, "ARIAL", "", True, False, False, 0, 0) + xSrNo.ToString + TdEnd(True, True, False, False, True) + TdStart(67, 0, 0, "J", 2, "ARIAL", "", False, False, False, 0, 0) + xPromptStr + TdEnd(True, True, False, False, False) + TdStart(15, 0, 0, "R", 2, "ARIAL", "", True, False, False, 0, 0) + xAmt.ToString + TdEnd(True, True, False, False, True) + TdStart(15, 0, 0, "R", 2, "ARIAL", "", False, False, False, 0, 0) + "" + TdEnd(True, True, False, False, False) + "</tr>")
                End If
            Case 19
                filestr = filestr + ("<tr bgcolor=#EDEDE7>" + TdStart(100, 2, 0, "J", 2, "ARIAL", "", False, False, False, 0, 0) + xPromptStr + TdEnd(True, True, False, False, False) + "</tr>")
            Case 20
                ' Same cells as flag 8, but the amount cell's TdEnd passes False as its last
                ' argument.
                filestr = filestr + ("<tr>" + TdStart(3, 0, 0, "R", 2, "ARIAL", "", True, False, False, 0, 0) + xSrNo.ToString + TdEnd(True, True, False, False, True) + TdStart(67, 0, 0, "J", 2, "ARIAL", "", False, False, False, 0, 0) + xPromptStr + TdEnd(True, True, False, False, False) + TdStart(15, 0, 0, "R", 2, "ARIAL", "", True, False, False, 0, 0) + "" + TdEnd(True, True, False, False, True) + TdStart(15, 0, 0, "R", 2, "ARIAL", "", True, False, False, 0, 0) + xAmt.ToString + TdEnd(True, True, False, False, False) + "</tr>")
        End Select
    End Sub

End Module
End Namespace
