' Builds a monthly GST purchase and sales summary from the GPURCH and GSALE tables and renders it
' through an HTML template. Mnth_P_SRep passes each entered, uncancelled row to AddToPsArr, which
' fills a shared totals array. It then lays out the months from April to December and from January
' to March, with a bold total row after each quarter. A blank row and a grand total row follow.
' The rows and template go to PrintReportArr, whose text is stored in filestr; any error is shown
' in a message box.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports ptp.plbs
Imports ptp.Tool
Namespace ValriLio
Partial Public Class GPSREG
    Inherits Form

    Function Mnth_P_SRep() As Object
        Try
            'purchase and sales report by gst


            Dim i, fgen, am As Object
            Dim j As String
            Dim disp As Object

            ' fgen and disp are set here but never read later in this method.
            fgen = False : disp = False

            'totalling arr sections
            am = New Object(16) {}
            ' Slots 1, 2, 5, 6, 9, 10, 13 and 14 are 13-element arrays indexed by month number 1
            ' to 12. Slots 3, 4, 7, 8, 11, 12, 15 and 16 are single values that the grand total
            ' row reads. Every slot starts at 0.0 so AddToPsArr can add into it.
            am(1) = New Object(12) {} : afill(am(1), 0.0) 'Zero All First
            am(2) = New Object(12) {} : afill(am(2), 0.0)
            am(3) = 0.0
            am(4) = 0.0
            am(5) = New Object(12) {} : afill(am(5), 0.0)
            am(6) = New Object(12) {} : afill(am(6), 0.0)
            am(7) = 0.0
            am(8) = 0.0
            am(9) = New Object(12) {} : afill(am(9), 0.0)
            am(10) = New Object(12) {} : afill(am(10), 0.0)
            am(11) = 0.0
            am(12) = 0.0
            am(13) = New Object(12) {} : afill(am(13), 0.0)
            am(14) = New Object(12) {} : afill(am(14), 0.0)
            am(15) = 0.0
            am(16) = 0.0

            ' Only rows with ENTFLAG = 1 and a CNCLFLG other than 'Y' are counted.
            Cmd = New OleDbCommand("SELECT * FROM GPURCH WHERE ENTFLAG = 1 AND CNCLFLG <> 'Y'", structY.Con)
            Dr = Cmd.ExecuteReader
            While Dr.Read = True
                ' AddToPsArr gets no row argument, so it must read the current row through the
                ' shared Dr while the reader is positioned on it.
                AddToPsArr(am, Transactions.T_PURCHASE)
            End While
            ' The command and reader are released here because the same fields are reused for the
            ' sales query.
            DisposeCmd(Cmd, Dr)

            Cmd = New OleDbCommand("SELECT * FROM GSALE WHERE ENTFLAG = 1 AND CNCLFLG <> 'Y'", structY.Con)
            Dr = Cmd.ExecuteReader
            While Dr.Read = True
                AddToPsArr(am, Transactions.T_SALES)
            End While
            DisposeCmd(Cmd, Dr)

            j = "" 'html file

            'reportarr fileds
            Dim bg, al As New ArrayList
            'sno.mon,tc,tcgst,tsgst,sc,scgst,sgst,tntax
            Dim dr1 As Object() = New Object(11) {}
            ' dr2 has 13 slots, indexes 0 to 12, one more than dr1. Slot 0 later holds the body
            ' rows and slots 1 to 12 hold the marker strings.
            Dim dr2 As Object() = New Object(dr1.Length) {}
            filestr = ""


            dr2(1) = "?mon?"

            dr2(2) = "?purc?"
            dr2(3) = "?sale?"

            dr2(4) = "?purcig?"
            dr2(5) = "?saleig?"

            dr2(6) = "?purccg?"
            ' Marker slots 7 and 8 are assigned out of visual order. Slot 7 gets ?purcsg? and slot
            ' 8 gets ?salecg?.
            dr2(8) = "?salecg?"
            dr2(7) = "?purcsg?"
            dr2(9) = "?salesg?"

            dr2(10) = "?ntig?"
            dr2(11) = "?ntcg?"
            dr2(12) = "?ntsg?"

            'purchase
            Select Case SourceReport
                Case PRN_STAXSUMMARY
                    ' SourceReport picks one of three summary templates. Any other value falls
                    ' back to the GST purchase-month template.
                    j = My.Computer.FileSystem.ReadAllText(BLANKREPORTPATH & "\SMONTHSUMM.Html")
                Case PRN_VATSUMMARY
                    j = My.Computer.FileSystem.ReadAllText(BLANKREPORTPATH & "\VMONTHSUMM.Html")
                Case PRN_STAXVATSUMMARY
                    j = My.Computer.FileSystem.ReadAllText(BLANKREPORTPATH & "\MONTHSUMM.Html")
                Case Else
                    j = My.Computer.FileSystem.ReadAllText(BLANKREPORTPATH & "\GSTREPORT\GREPORT\PURCMONTH.Html")
            End Select

            ' tot uses indexes 1 to 11, one per numeric column; index 0 is unused. It holds the
            ' running sums for the current quarter.
            Dim tot(11) As Double

            ' The year runs April to December here, and January to March in the second loop.
            For i = 4 To 12
                ' ReDim without Preserve allocates a new array. Without it, every row already
                ' added to bg would be the same array and would show the last month's values.
                ReDim dr1(dr1.Length - 1)

                'month
                dr1(0) = cmnth(i)

                'tc,tcgst,tsgst,sc,scgst,sgst
                dr1(1) = Math.Round(am(1)(i), 0) : dr1(2) = Math.Round(am(2)(i), 0)
                dr1(3) = Math.Round(am(5)(i), 0) : dr1(4) = Math.Round(am(6)(i), 0)
                dr1(5) = Math.Round(am(9)(i), 0) : dr1(6) = Math.Round(am(10)(i), 0)
                dr1(7) = Math.Round(am(13)(i), 0) : dr1(8) = Math.Round(am(14)(i), 0)

                'ntax,ncgst,nsgst
                dr1(9) = Math.Round(am(6)(i) - am(5)(i), 0) 'ntax
                dr1(10) = Math.Round(am(10)(i) - am(9)(i), 0) 'ncgst
                dr1(11) = Math.Round(am(14)(i) - am(13)(i), 0) 'nsgst

                bg.Add(dr1)

                'qtotals
                tot(1) += dr1(1)
                ' Quarter totals add the rounded monthly figures. The grand total row rounds the
                ' unrounded scalars instead, so it can differ slightly from the sum of the four
                ' quarter rows.
                tot(2) += dr1(2)
                tot(3) += dr1(3)
                tot(4) += dr1(4)
                tot(5) += dr1(5)
                tot(6) += dr1(6)
                tot(7) += dr1(7)
                tot(8) += dr1(8)
                tot(9) += dr1(9)
                tot(10) += dr1(10)
                tot(11) += dr1(11)

                ' After June, September and December, a bold quarter row is appended and tot is
                ' cleared. This way, each quarter sums only its own three months.
                Select Case i
                    Case 6, 9, 12
                        ReDim dr1(dr1.Length - 1)
                        Select Case i
                            Case 6
                                ' The label cell is a two-element string array whose second item
                                ' is the text "True". Month rows use a plain string instead.
                                dr1(0) = New String() {"Total Q1", True}
                            Case 9
                                dr1(0) = New String() {"Total Q2", True}
                            Case 12
                                dr1(0) = New String() {"Total Q3", True}
                        End Select
                        dr1(1) = "<b> " & tot(1) & " </b>"
                        dr1(2) = "<b> " & tot(2) & " </b>"
                        dr1(3) = "<b> " & tot(3) & " </b>"
                        dr1(4) = "<b> " & tot(4) & " </b>"
                        dr1(5) = "<b> " & tot(5) & " </b>"
                        dr1(6) = "<b> " & tot(6) & " </b>"
                        dr1(7) = "<b> " & tot(7) & " </b>"
                        dr1(8) = "<b> " & tot(8) & " </b>"
                        dr1(9) = "<b> " & tot(9) & " </b>"
                        dr1(10) = "<b> " & tot(10) & " </b>"
                        dr1(11) = "<b> " & tot(11) & " </b>"
                        bg.Add(dr1)

                        'qtot set zero
                        tot(1) = 0
                        tot(2) = 0
                        tot(3) = 0
                        tot(4) = 0
                        tot(5) = 0
                        tot(6) = 0
                        tot(7) = 0
                        tot(8) = 0
                        tot(9) = 0
                        tot(10) = 0
                        tot(11) = 0
                End Select
            Next

            ' tot was cleared after December, so these three months form the fourth quarter.
            For i = 1 To 3
                ReDim dr1(dr1.Length - 1)

                'month
                dr1(0) = cmnth(i)

                'tc,tcgst,tsgst,sc,scgst,sgst
                dr1(1) = Math.Round(am(1)(i), 0) : dr1(2) = Math.Round(am(2)(i), 0)
                dr1(3) = Math.Round(am(5)(i), 0) : dr1(4) = Math.Round(am(6)(i), 0)
                dr1(5) = Math.Round(am(9)(i), 0) : dr1(6) = Math.Round(am(10)(i), 0)
                dr1(7) = Math.Round(am(13)(i), 0) : dr1(8) = Math.Round(am(14)(i), 0)

                'ntax,ncgst,nsgst
                dr1(9) = Math.Round(am(6)(i) - am(5)(i), 0) 'ntax
                dr1(10) = Math.Round(am(10)(i) - am(9)(i), 0) 'ncgst
                dr1(11) = Math.Round(am(14)(i) - am(13)(i), 0) 'nsgst
                bg.Add(dr1)

                'qtotals
                tot(1) += dr1(1)
                tot(2) += dr1(2)
                tot(3) += dr1(3)
                tot(4) += dr1(4)
                tot(5) += dr1(5)
                tot(6) += dr1(6)
                tot(7) += dr1(7)
                tot(8) += dr1(8)
                tot(9) += dr1(9)
                tot(10) += dr1(10)
                tot(11) += dr1(11)
            Next

            'qtotal
            ReDim dr1(dr1.Length - 1)
            dr1(0) = New String() {"Total Q4", True}
            dr1(1) = "<b> " & tot(1) & " </b>"
            dr1(2) = "<b> " & tot(2) & " </b>"
            dr1(3) = "<b> " & tot(3) & " </b>"
            dr1(4) = "<b> " & tot(4) & " </b>"
            dr1(5) = "<b> " & tot(5) & " </b>"
            dr1(6) = "<b> " & tot(6) & " </b>"
            dr1(7) = "<b> " & tot(7) & " </b>"
            dr1(8) = "<b> " & tot(8) & " </b>"
            dr1(9) = "<b> " & tot(9) & " </b>"
            dr1(10) = "<b> " & tot(10) & " </b>"
            dr1(11) = "<b> " & tot(11) & " </b>"
            bg.Add(dr1)


            'totals
            ReDim dr1(dr1.Length - 1)
            ' An all-empty row separates the quarter rows from the grand total.
            dr1(0) = "" : dr1(1) = "" : dr1(2) = "" : dr1(3) = ""
            dr1(4) = "" : dr1(5) = "" : dr1(6) = "" : dr1(7) = ""
            dr1(8) = "" : dr1(9) = "" : dr1(10) = "" : dr1(11) = ""
            bg.Add(dr1)

            ReDim dr1(dr1.Length - 1)
            dr1(0) = New String() {"<b> TOTAL </b>", True}
            ' Grand totals come from the scalar slots, not from the monthly arrays.
            dr1(1) = "<b> " & Math.Round(am(3), 0) & " </b>"
            dr1(2) = "<b> " & Math.Round(am(4), 0) & " </b>"
            dr1(3) = "<b> " & Math.Round(am(7), 0) & " </b>"
            dr1(4) = "<b> " & Math.Round(am(8), 0) & " </b>"
            dr1(5) = "<b> " & Math.Round(am(11), 0) & " </b>"
            dr1(6) = "<b> " & Math.Round(am(12), 0) & " </b>"
            dr1(7) = "<b> " & Math.Round(am(15), 0) & " </b>"
            dr1(8) = "<b> " & Math.Round(am(16), 0) & " </b>"
            dr1(9) = "<b> " & Math.Round(am(8) - am(7), 0) & " </b>" 'ntax
            dr1(10) = "<b> " & Math.Round(am(12) - am(11), 0) & " </b>" 'ncgst
            dr1(11) = "<b> " & Math.Round(am(16) - am(15), 0) & " </b>" 'nsgst
            bg.Add(dr1)

            'set report head and the body data
            SetReportHead(al, "GST PURCHASE & SALES (" & "MONTHLY SUMMARY" & ")", True, "")
            dr2(0) = bg
            ' Clone makes a shallow copy of dr2, so the copy still refers to the same bg list.
            al.Add({"PURCREC1", dr2.Clone})
            filestr = PrintReportArr(al, j)

        Catch
            ' Whichever command and reader were open when the error happened are released before
            ' the message is shown.
            DisposeCmd(Cmd, Dr)
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
        ' True is returned on both success and failure. A failure after filestr is cleared leaves
        ' it empty.
        Return True
    End Function
End Class
End Namespace
