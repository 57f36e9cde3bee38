' Prints one stock register line per call from the record that the shared reader Dr is positioned
' on, and keeps running page totals of purchase and sale amounts. The first call prints the
' header. When a page fills, PrnStk_SubReg calls PrnStkPgTot for the page totals, adds them into
' the grand totals and starts a new page.
Namespace ValriLio
Partial Public Class RSTKREG
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These are indexes into the page and grand-total arrays.
    ''' </summary>
    Private ReadOnly PURCHAMOUNT As Integer = 1, SALEAMOUNT As Integer = 2

    Private Dr As OleDb.OleDbDataReader

    Public Function PrnStk_SubReg(ByRef OkFlag, Handle, HArr, ByRef Page, ByRef Crow, ByRef PgArr, ByRef TArr, Tlen)
        Dim sRow, J

        ' A false OkFlag means no header has been printed yet.
        If Not OkFlag Then
            OkFlag = True
            PrintArray(HArr, Crow)
        End If

        ' For example, a purchase with Qty 2 and Rate 5 adds 10 to PgArr(1).
        If Dr.Item("Type") = G_IN Then
            PgArr(PURCHAMOUNT) += Dr("Qty") * Dr("Rate")
        Else
            PgArr(SALEAMOUNT) += Dr("Qty") * Dr("Rate")
        End If

        sRow = ""

        sRow = sRow + GetDMForm(Dr("Date"))

        sRow = sRow + Space(1)
        ' Inward rows flagged OPEN_IN print as "o/p "; any other non-G_IN row prints as "Sale".
        sRow = sRow + IIf(Dr("Type") = G_IN, IIf(Dr("Flag") = OPEN_IN, "o/p ", "Purc"), "Sale")
        sRow = sRow + Space(1)

        sRow = sRow + Padr(Padr(Dr.Item("GName"), 23, " ") + IIf(Dr("GCode").ToString.Trim = "", "", "[" & Dr("GCode") & "]"), 31, " ")

        sRow = sRow + Space(2)
        sRow = sRow + Padr(Dr("PartyNm"), 20, " ")

        sRow = sRow + Space(1)
        sRow = sRow + Padr(Dr("RefNo"), 12, " ")

        sRow = sRow + Space(1)
        sRow = sRow + Padr(Dr("GRefNo"), 8, " ")

        sRow = sRow + Space(1)
        sRow = sRow + Transform(Dr("Count"), "99999")

        sRow = sRow + Space(1)

        If Dr.Item("Type") = G_IN Then
            sRow = sRow + Transform(Dr("Qty"), "999999.999")

            sRow = sRow + Space(1)
            sRow = sRow + Transform(Dr("Rate"), "99999999.99")
            sRow = sRow + Space(1)

            sRow = sRow + Transform(Dr("Qty") * Dr("Rate"), "9999999999.99")
        Else
            ' Sale rows print the quantity and amount negated. The 13 blanks skip the
            ' purchase-amount column, so the sale amount lands in the second total column.
            sRow = sRow + Transform(-Dr("Qty"), "999999.999")
            sRow = sRow + Space(1)
            sRow = sRow + Transform(Dr("Rate"), "99999999.99")

            sRow = sRow + Space(1)
            sRow = sRow + Space(13)

            sRow = sRow + Transform(-Dr("Qty") * Dr("Rate"), "9999999999.99")
        End If

        PrintLine(Handle, sRow)

        Crow += 1
        ' After row 58, the page totals are printed and added into TArr, PgArr is zeroed and the
        ' header is reprinted.
        If Crow > 58 Then

            PrintLine(Handle, Replicate("_", Tlen))
            PrnStkPgTot(Handle, PgArr)
            PrintLine(Handle, Replicate("_", Tlen))
            PrintLine(Handle, DOSPAGEBREAK)

            For J = 0 To UBound(PgArr)
                TArr(J) += PgArr(J)
                PgArr(J) = 0
            Next J
            Page += 1
            PrintArray(HArr, Crow)
        End If

        Return True

    End Function

    Public Function PrnStkPgTot(Handle, PtArr)
        Dim sRow As String
        sRow = ""

        ' The 116 blanks align the totals under the amount columns.
        sRow = sRow & Space(116)

        sRow = sRow & Transform(PtArr(PURCHAMOUNT), "9999999999.99")
        sRow = sRow & Transform(PtArr(SALEAMOUNT), "9999999999.99")

        PrintLine(Handle, sRow)

        Return True
    End Function


End Class
End Namespace
