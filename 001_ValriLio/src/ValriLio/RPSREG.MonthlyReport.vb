' Builds a monthly purchase and sales summary, either as an HTML report filled from a template or
' as box-drawn text lines sent to the printer. Mnth_P_SRep first fills a jagged array Arr with
' per-month and whole-period figures. It does this by reading PURCH rows and then SALE rows
' through AddToPsArr. PrintOpt.RdSpec then picks the output path that reads those figures. The
' HTML path collects one row array per month plus quarter, blank and grand-total rows, and hands
' them with placeholder tokens to PrintReportArr; the text path prints a company header and only
' the purchase and sale columns.
Imports System.Data.OleDb
Namespace ValriLio
Partial Public Class RPSREG
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True on both the normal and the error path, so callers cannot use the result to
    ''' detect a failure; errors are reported in a message box instead.
    ''' </summary>
    Function Mnth_P_SRep() As Object
        Dim k As Object
        Dim i, j As Object
        Dim Arr, Val As Object
        Dim flname As String
        Dim Wl, bl As ArrayList

        Try

            i = False
            j = False

            ' Arr uses slots 1 to 12. Slots 1, 2, 5, 6, 9 and 10 become 13-element month arrays
            ' read here at indexes 1 to 12, and slots 3, 4, 7, 8, 11 and 12 are scalar period
            ' totals. Every slot is zeroed first so months with no rows still report 0.
            ReDim Arr(12)
            ReDim Arr(1)(12)
            PrintModule.afill(Arr(1), 0.0#, 0)
            ReDim Arr(2)(12)
            PrintModule.afill(Arr(2), 0.0#, 0)

            Arr(3) = 0.0#
            Arr(4) = 0.0#


            ReDim Arr(5)(12)
            PrintModule.afill(Arr(5), 0.0#, 0)
            ReDim Arr(6)(12)
            PrintModule.afill(Arr(6), 0.0#, 0)
            Arr(7) = 0.0#
            Arr(8) = 0.0#

            ReDim Arr(9)(12)
            PrintModule.afill(Arr(9), 0.0#, 0)
            ReDim Arr(10)(12)
            PrintModule.afill(Arr(10), 0.0#, 0)

            Arr(11) = 0.0#
            Arr(12) = 0.0#

            ' Cmd and Dr are class fields reused for both queries, so DisposeCmd releases the
            ' purchase reader before the SALE command opens another on the same connection. Only
            ' rows with OPTFLAG = 0 are counted.
            Cmd = New OleDbCommand("SELECT * FROM PURCH WHERE OPTFLAG = 0", structY.Con)
            Dr = Cmd.ExecuteReader()
            While Dr.Read
                Call AddToPsArr(Arr, Transactions.T_PURCHASE)
            End While
            DisposeCmd(Cmd, Dr, Nothing)

            Cmd = New OleDbCommand("SELECT * FROM SALE WHERE OPTFLAG = 0", structY.Con)
            Dr = Cmd.ExecuteReader()
            While Dr.Read
                Call AddToPsArr(Arr, Transactions.T_SALES)
            End While
            DisposeCmd(Cmd, Dr, Nothing)

            If PrintOpt.RdSpec.Checked Then
                Dim sStr As String = ""
                Wl = New ArrayList : bl = New ArrayList
                Dim temps(8), tempstr() As Object

                ' tempstr gets ten slots. Slot 0 later receives the row list bl, and slots 1 to 9
                ' hold the template tokens in the same order as temps(0) to temps(8).
                ReDim tempstr(temps.Length)
                filestr = ""
                tempstr(1) = "?mon?"
                tempstr(2) = "?purc?"
                tempstr(3) = "?sale?"
                tempstr(4) = "?txpurc?"
                tempstr(5) = "?txsale?"
                tempstr(6) = "?txpurc1?"
                tempstr(7) = "?txsale1?"
                tempstr(8) = "?ntst?"
                tempstr(9) = "?ntvat?"

                ' The template file depends on the requested summary, but all four receive the
                ' same tokens and row layout.
                Select Case SourceReport
                    Case PRN_STAXSUMMARY : sStr = My.Computer.FileSystem.ReadAllText(BLANKREPORTPATH & "\SMONTHSUMM.Html")
                    Case PRN_VATSUMMARY : sStr = My.Computer.FileSystem.ReadAllText(BLANKREPORTPATH & "\VMONTHSUMM.Html")
                    Case PRN_STAXVATSUMMARY : sStr = My.Computer.FileSystem.ReadAllText(BLANKREPORTPATH & "\MONTHSUMM.Html")
                    Case Else : sStr = My.Computer.FileSystem.ReadAllText(BLANKREPORTPATH & "\PURCMONTH.Html")
                End Select

                ' Total(1) to Total(8) accumulate one quarter of rounded column values and are
                ' cleared after each quarter row; Total(0) is not used.
                Dim Total(8) As Double

                ' Months run 4 through 12 and then 1 through 3, so the report year starts at index
                ' 4 and quarters close after indexes 6, 9, 12 and finally 3.
                For k = 4 To 12 Step 1
                    ' ReDim without Preserve allocates a fresh array. This matters because bl
                    ' stores a reference to each row; refilling one array would make every stored
                    ' row show the last values written.
                    ReDim temps(temps.Length - 1)
                    temps(0) = cmnth(k)
                    temps(1) = Math.Round(Arr(1)(k), 0)
                    temps(2) = Math.Round(Arr(2)(k), 0)
                    temps(3) = Math.Round(Arr(5)(k), 0)
                    temps(4) = Math.Round(Arr(6)(k), 0)
                    temps(5) = Math.Round(Arr(9)(k), 0)
                    temps(6) = Math.Round(Arr(10)(k), 0)
                    ' The difference columns subtract unrounded values and round once. With
                    ' Arr(6)(k)=150.6 and Arr(5)(k)=100.3 the cell is Math.Round(50.3)=50, not
                    ' 151-100=51.
                    temps(7) = Math.Round(Arr(6)(k) - Arr(5)(k), 0)
                    temps(8) = Math.Round(Arr(10)(k) - Arr(9)(k), 0)
                    bl.Add(temps)

                    ' Totals add the rounded cell values, so a quarter row equals the sum of the
                    ' month cells shown above it.
                    Total(1) += temps(1) : Total(2) += temps(2) : Total(3) += temps(3) : Total(4) += temps(4)
                    Total(5) += temps(5) : Total(6) += temps(6) : Total(7) += temps(7) : Total(8) += temps(8)
                    Select Case k
                        Case 6, 9, 12
                            ReDim temps(temps.Length - 1)
                            Select Case k
                                ' Unlike month rows, the label cell is a two-element string array
                                ' (CBool(True) is stored as the string True), and the figures are
                                ' strings already wrapped in bold tags instead of numbers.
                                Case 6 : temps(0) = New String() {"Total Q1", CBool(True)}
                                Case 9 : temps(0) = New String() {"Total Q2", CBool(True)}
                                Case 12 : temps(0) = New String() {"Total Q3", CBool(True)}
                            End Select
                            temps(1) = "<b> " & Total(1) & " </b>"
                            temps(2) = "<b> " & Total(2) & " </b>"
                            temps(3) = "<b> " & Total(3) & " </b>"
                            temps(4) = "<b> " & Total(4) & " </b>"
                            temps(5) = "<b> " & Total(5) & " </b>"
                            temps(6) = "<b> " & Total(6) & " </b>"
                            temps(7) = "<b> " & Total(7) & " </b>"
                            temps(8) = "<b> " & Total(8) & " </b>"

                            bl.Add(temps)
                            Total(1) = 0.0# : Total(2) = 0.0# : Total(3) = 0.0# : Total(4) = 0.0#
                            Total(5) = 0.0# : Total(6) = 0.0# : Total(7) = 0.0# : Total(8) = 0.0#
                    End Select
                Next
                ' Months 1 to 3 close the year. Their quarter total row is built after this loop,
                ' because the loop has no quarter check for k = 3.
                For k = 1 To 3 Step 1
                    ReDim temps(temps.Length - 1)
                    temps(0) = cmnth(k)
                    temps(1) = Math.Round(Arr(1)(k), 0)
                    temps(2) = Math.Round(Arr(2)(k), 0)
                    temps(3) = Math.Round(Arr(5)(k), 0)
                    temps(4) = Math.Round(Arr(6)(k), 0)
                    temps(5) = Math.Round(Arr(9)(k), 0)
                    temps(6) = Math.Round(Arr(10)(k), 0)
                    temps(7) = Math.Round(Arr(6)(k) - Arr(5)(k), 0)
                    temps(8) = Math.Round(Arr(10)(k) - Arr(9)(k), 0)
                    bl.Add(temps)

                    Total(1) += temps(1) : Total(2) += temps(2) : Total(3) += temps(3) : Total(4) += temps(4)
                    Total(5) += temps(5) : Total(6) += temps(6) : Total(7) += temps(7) : Total(8) += temps(8)
                Next

                ReDim temps(temps.Length - 1)
                temps(0) = New String() {"Total Q4", CBool(True)}

                temps(1) = "<b> " & Total(1) & " </b>"
                temps(2) = "<b> " & Total(2) & " </b>"
                temps(3) = "<b> " & Total(3) & " </b>"
                temps(4) = "<b> " & Total(4) & " </b>"
                temps(5) = "<b> " & Total(5) & " </b>"
                temps(6) = "<b> " & Total(6) & " </b>"
                temps(7) = "<b> " & Total(7) & " </b>"
                temps(8) = "<b> " & Total(8) & " </b>"
                bl.Add(temps)

                ReDim temps(temps.Length - 1)


                ' An all-empty row separates the quarter totals from the grand total.
                temps(0) = "" : temps(1) = "" : temps(2) = "" : temps(3) = "" : temps(4) = ""
                temps(5) = "" : temps(6) = "" : temps(7) = "" : temps(8) = ""

                bl.Add(temps)

                ReDim temps(temps.Length - 1)

                ' The grand total rounds the scalar slots of Arr once instead of summing rounded
                ' month cells, so it can differ from the four quarter rows combined. For example,
                ' three months of 10.4 show 10 each and a quarter of 30, while a scalar of 31.2
                ' shows 31.
                temps(0) = New String() {"<b> TOTAL </b>", CBool(True)}
                temps(1) = "<b> " & Math.Round(Arr(3), 0) & " </b>"
                temps(2) = "<b> " & Math.Round(Arr(4), 0) & " </b>"
                temps(3) = "<b> " & Math.Round(Arr(7), 0) & " </b>"
                temps(4) = "<b> " & Math.Round(Arr(8), 0) & " </b>"
                temps(5) = "<b> " & Math.Round(Arr(11), 0) & " </b>"
                temps(6) = "<b> " & Math.Round(Arr(12), 0) & " </b>"
                temps(7) = "<b> " & Math.Round(Arr(8) - Arr(7), 0) & " </b>"
                temps(8) = "<b> " & Math.Round(Arr(12) - Arr(11), 0) & " </b>"

                bl.Add(temps)
                ' Wl receives the header first, then a PURCREC1 entry that carries the token list
                ' with the rows in slot 0. Cloning tempstr gives that entry its own array.
                ' PrintReportArr merges Wl into the template text, and filestr keeps the result.
                Call SetReportHead(Wl, "PURCHASE & SALES (MONTHLY SUMMARY)", CBool(True), "", False, False)
                tempstr(0) = bl
                Wl.Add(New Object() {"PURCREC1", tempstr.Clone})
                filestr = PrintReportArr(Wl, sStr)
            Else

                ' When DwidthOn holds a printer code, the company name is wrapped in the on/off
                ' codes and the address lines print unpadded; otherwise every header line is
                ' centred to 56 characters with Padc.
                If DwidthOn <> "" Then
                    PrintLine(Me.Handle, DwidthOn & CompArr(CNAME) & DwidthOff)
                    PrintLine(Me.Handle, CompArr(CADD1))
                    PrintLine(Me.Handle, CompArr(CADD2) & ", " & CompArr(CAREA))
                    PrintLine(Me.Handle, CompArr(CCITY) & "  " & CompArr(CPIN))
                Else
                    PrintLine(Me.Handle, Padc(CompArr(CNAME), 56))
                    PrintLine(Me.Handle, Padc(CompArr(CADD1), 56))
                    PrintLine(Me.Handle, Padc(CompArr(CADD2) & ", " + CompArr(CAREA), 56))
                    PrintLine(Me.Handle, Padc(CompArr(CCITY) & "  " + CompArr(CPIN), 56))
                End If

                PrintLine(Me.Handle, " ")
                PrintLine(Me.Handle, Padc("PURCHASE & SALES (MONTHLY SUMMARY)", 56))
                PrintLine(Me.Handle, Padc(GetDateInEntryFormat(StDate, True) + " - " + GetDateInEntryFormat(NdDate, True), 56))
                PrintLine(Me.Handle, " ")
                PrintLine(Me.Handle, "Ú______________________________________________________¿")
                PrintLine(Me.Handle, "³  Month                    Purchase             Sale  ³")
                PrintLine(Me.Handle, "À|__________________|________________|________________|Ù")


                For k = 4 To 12 Step 1
                    Val = " ³ "
                    flname = Padr(cmnth(k), 16, " ")
                    Val += flname : Val += " ³ "
                    ' Only positive amounts go through Transform. Zero and negative values print
                    ' as a dash padded to the same 14 characters as the picture (11 spaces, the
                    ' dash, two spaces).
                    Val += IIf(Arr(1)(k) > 0, Transform(Arr(1)(k), "99999999999.99"), Space(11) & "-  ") : Val += " ³ "
                    Val += IIf(Arr(2)(k) > 0, Transform(Arr(2)(k), "99999999999.99"), Space(11) & "-  ") : Val += " ³ "
                    PrintLine(Me.Handle, Val)
                    PrintLine(Me.Handle, " Ã__________________Å________________Å________________´ ")
                Next
                For k = 1 To 3 Step 1
                    Val = " ³ "
                    flname = Padr(cmnth(k), 16, " ")
                    Val += flname : Val += " ³ "
                    Val += IIf(Arr(1)(k) > 0, Transform(Arr(1)(k), "99999999999.99"), Space(11) & "-  ") : Val += " ³ "
                    Val += IIf(Arr(2)(k) > 0, Transform(Arr(2)(k), "99999999999.99"), Space(11) & "-  ") : Val += " ³ "
                    PrintLine(Me.Handle, Val)
                    ' After the final month, index 3, the separator changes to one that closes the
                    ' month grid and opens the total box.
                    If k = 3 Then
                        PrintLine(Me.Handle, "ÚÁ__________________Á________________Á________________Á¿")
                    Else
                        PrintLine(Me.Handle, " Ã__________________Å________________Å________________´ ")
                    End If
                Next

                Val = "³  "
                Val += Padr("Total", 16, " ")
                ' The printed total row uses the scalar slots Arr(3) and Arr(4), with the same
                ' dash rule for values not above zero.
                Val += "   " : Val += IIf(Arr(3) > 0, Transform(Arr(3), "99999999999.99"), Space(11) & "-  ") : Val += "   " : Val += IIf(Arr(4) > 0, Transform(Arr(4), "99999999999.99"), Space(11) & "-  ") : Val += "  ³"
                PrintLine(Me.Handle, Val)

                PrintLine(Me.Handle, "À______________________________________________________Ù")
            End If

        Catch m As Exception
            ' Any exception, including a failed template read or query, lands here. The shared Cmd
            ' and Dr are released so no reader stays open, and the message text comes from the VB
            ' Err object.
            DisposeCmd(Cmd, Dr, Nothing)
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
        Mnth_P_SRep = True
    End Function

End Class
End Namespace
