' A Windows Forms screen for the GST 3B return. Its buttons pass the work to export and print
' routines for the chosen month or quarter. CalOutwardArr and CalInwardArr each read the voucher
' currently held in structY.Dr and add its taxable value and taxes into running total arrays.
' GST3B_Load must size those arrays before either tally runs. IStateArr must already hold a key
' array at position 0 before CalOutwardArr reaches its state-wise tally.
Namespace ValriLio
Partial Public Class GST3B
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each total array uses slots 1 to 5 as taxable, IGST, CGST, SGST and cess. Slot 0 is never
    ''' written.
    ''' </summary>
    Dim OUTZeroRatedArr As Double()
    Dim OUTNilExmtRatedArr As Double()
    Dim OUTOtherArr As Double()
    Dim OUTNonGSTArr As Double()
    Dim INRevChrArr As Double()
    Dim IStateArr As ArrayList
    Dim SalesArr As Double()
    Dim DbSalesArr As Double()
    Dim CrSalesArr As Double()
    Dim RCPurchArr As Double()
    Dim RCCrPurchArr As Double()
    Dim IStateValArr(5) As String

    Private Sub GST3B_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' ReDim without Preserve gives each total array new zeroed slots 0 to 5, so every form
        ' instance starts its totals from nothing.
        ReDim OUTZeroRatedArr(5), OUTNilExmtRatedArr(5), OUTOtherArr(5), OUTNonGSTArr(5), INRevChrArr(5)
        ReDim SalesArr(5), DbSalesArr(5), CrSalesArr(5), RCPurchArr(5), RCCrPurchArr(5)
        ' The ITC arrays get slots 0 to 4, one fewer than the total arrays above, and the nil and
        ' non-GST arrays get slots 0 to 2.
        ReDim ITCImportGds(4), ITCImportSer(4), ITCRevCharge(4), ITCFromISD(4), ITCOther(4), ITCIneligible(4)
        ReDim TotNilGSTArr(2), TotNonGSTArr(2)
        MDISAcc.tStripNeMo.Text = LblTitle.Text
        ' Defaulting to index 0 gives CheckMonth a valid choice, and index 0 matches month 4.
        If CboMonth.SelectedIndex < 0 Then CboMonth.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Closing shows the parent window's toolstrip again and reopens its return menu with the GST3B
    ''' item selected.
    ''' </summary>
    Private Sub GST3B_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        MDISAcc.ToolStrip2.Visible = True
        MDISAcc.GRETURNToolstrip.ShowDropDown()
        MDISAcc.GST3BToolStripMenuItem.Select()
    End Sub

    Private Sub GST3B_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Handled is set before closing so Escape is not processed further by other handlers.
        If e.KeyCode = Keys.Escape Then e.Handled = True : Me.Close()
    End Sub

    Private Sub BtnExcel_Click(sender As Object, e As EventArgs) Handles BtnExcel.Click
        GST3B_Return()
    End Sub

    Private Sub BtnNExcel_Click(sender As Object, e As EventArgs) Handles BtnNExcel.Click
        GST3B_NReturn()
    End Sub

    Private Sub BtnGovt_Click(sender As Object, e As EventArgs) Handles BtnGovt.Click
        GST3B_GovtReturn()
    End Sub

    Private Sub BtnPrint_Click(sender As Object, e As EventArgs) Handles BtnPrint.Click
        PrintGST3B()
    End Sub

    Private Sub btn_exit_Click(sender As Object, e As EventArgs) Handles btn_exit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' True when month number xMon (1-12) is the chosen month (CboMonth 0-11 = April..March) or
    ''' lies in the chosen quarter (12-15 = April-June .. January-March).
    ''' </summary>
    Private Function CheckMonth(ByVal xMon As Integer) As Boolean
        ' Month indexes 0 to 8 add 4 and 9 to 11 subtract 8, so index 0 gives 4, 8 gives 12 and 9
        ' gives 1.
        If CboMonth.SelectedIndex < 12 Then Return xMon = CboMonth.SelectedIndex + IIf(CboMonth.SelectedIndex > 8, -8, 4)
        ' Index 12 gives 4 and 14 gives 10, while 15 gives 13 and wraps to 1 below, so no quarter
        ' crosses the year end.
        Dim xFirst As Integer = (CboMonth.SelectedIndex - 12) * 3 + 4
        If xFirst > 12 Then xFirst -= 12
        Return xMon >= xFirst And xMon <= xFirst + 2
    End Function

    ''' <summary>
    ''' Taxable value of the bill on structY.Dr, with its taxed charges (GSTStatement's rule).
    ''' </summary>
    Private Function GetAddLessTaxable() As Double
        Return GSTStatement.GetAddLessTaxable(structY.Dr)
    End Function


    ''' <summary>
    ''' Works on the voucher in structY.Dr. Any xAdLs other than -1 takes the Else path and adds the
    ''' voucher to the reverse-charge totals.
    ''' </summary>
    Private Sub CalInwardArr(Optional xAdLs As Integer = 1)
        ' This call sits outside the Try, so a failure here is not reported by the message box
        ' below.
        Dim xAddLess As Double = GetAddLessTaxable()
        Try
            ' With -1 the voucher goes into the credit-note total and comes off the reverse-charge
            ' total.
            If xAdLs = -1 Then
                CrSalesArr(1) += xAddLess
                CrSalesArr(2) += structY.Dr("IGST")
                CrSalesArr(3) += structY.Dr("CGST")
                CrSalesArr(4) += structY.Dr("SGST")
                CrSalesArr(5) += structY.Dr("CESS")

                INRevChrArr(1) -= xAddLess
                INRevChrArr(2) -= structY.Dr("IGST")
                INRevChrArr(3) -= structY.Dr("CGST")
                INRevChrArr(4) -= structY.Dr("SGST")
                INRevChrArr(5) -= structY.Dr("CESS")
            Else
                ' An entry flagged 2 with invoice type P or E is kept apart from other
                ' reverse-charge purchases. Both kinds still add to INRevChrArr below.
                If structY.Dr("ENTFLAG") = 2 And (structY.Dr("INVCTYPESTR").ToString = "P" Or structY.Dr("INVCTYPESTR").ToString = "E") Then
                    RCCrPurchArr(1) += xAddLess
                    RCCrPurchArr(2) += structY.Dr("IGST")
                    RCCrPurchArr(3) += structY.Dr("CGST")
                    RCCrPurchArr(4) += structY.Dr("SGST")
                    RCCrPurchArr(5) += structY.Dr("CESS")
                Else
                    RCPurchArr(1) += xAddLess
                    RCPurchArr(2) += structY.Dr("IGST")
                    RCPurchArr(3) += structY.Dr("CGST")
                    RCPurchArr(4) += structY.Dr("SGST")
                    RCPurchArr(5) += structY.Dr("CESS")
                End If

                INRevChrArr(1) += xAddLess
                INRevChrArr(2) += structY.Dr("IGST")
                INRevChrArr(3) += structY.Dr("CGST")
                INRevChrArr(4) += structY.Dr("SGST")
                INRevChrArr(5) += structY.Dr("CESS")
            End If
        Catch ex As Exception
            ' A missing column or bad value stops the updates part way, so earlier slots may
            ' already hold this voucher's amounts.
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Tallies the voucher in structY.Dr into the sales, debit-note or credit-note total, then into
    ''' one outward category chosen by xInvcType.
    ''' </summary>
    Private Function CalOutwardArr(xInvcType As Integer, Optional xAdLs As Integer = 1) As Double
        Dim i As Integer
        ' Slot 0 stays zero, so negating it in the loop below changes nothing.
        Dim xTaxArr As Double() = New Double(5) {}
        Dim xAddLess As Double = GetAddLessTaxable()

        Try
            xTaxArr(1) = xAddLess
            xTaxArr(2) = structY.Dr("IGST")
            xTaxArr(3) = structY.Dr("CGST")
            xTaxArr(4) = structY.Dr("SGST")
            xTaxArr(5) = structY.Dr("CESS")

            ' xAdLs of -1 marks a debit note, and any other value is treated as a normal or
            ' credit-note sale.
            If xAdLs = -1 Then
                DbSalesArr(1) += xTaxArr(1)
                DbSalesArr(2) += xTaxArr(2)
                DbSalesArr(3) += xTaxArr(3)
                DbSalesArr(4) += xTaxArr(4)
                DbSalesArr(5) += xTaxArr(5)

                ' Negate only after the debit-note total has taken the positive amounts. A debit
                ' note of 1000 taxable adds 1000 to DbSalesArr(1), then takes 1000 off its
                ' category below.
                For i = 0 To xTaxArr.Length - 1
                    xTaxArr(i) *= xAdLs
                Next
            Else
                ' A credit-note sale is added to CrSalesArr and still added, not subtracted, to
                ' its category below.
                If structY.Dr("ENTFLAG") = 2 And structY.Dr("INVCTYPESTR").ToString = "S" Then
                    CrSalesArr(1) += xAddLess
                    CrSalesArr(2) += structY.Dr("IGST")
                    CrSalesArr(3) += structY.Dr("CGST")
                    CrSalesArr(4) += structY.Dr("SGST")
                    CrSalesArr(5) += structY.Dr("CESS")
                Else
                    ' Only the plain sales path reuses xTaxArr here. Its values equal the row's
                    ' values because no negation happened on this branch.
                    SalesArr(1) += xTaxArr(1)
                    SalesArr(2) += xTaxArr(2)
                    SalesArr(3) += xTaxArr(3)
                    SalesArr(4) += xTaxArr(4)
                    SalesArr(5) += xTaxArr(5)
                End If
            End If
            ' The chosen code decides the category. For example, 7 goes to zero-rated, 2 or 5 to
            ' nil and exempt, and 3 falls to the other category.
            Select Case xInvcType
                Case 6
                    OUTNonGSTArr(1) += xTaxArr(1)
                    OUTNonGSTArr(2) += xTaxArr(2)
                    OUTNonGSTArr(3) += xTaxArr(3)
                    OUTNonGSTArr(4) += xTaxArr(4)
                    OUTNonGSTArr(5) += xTaxArr(5)
                Case 7
                    OUTZeroRatedArr(1) += xTaxArr(1)
                    OUTZeroRatedArr(2) += xTaxArr(2)
                    OUTZeroRatedArr(3) += xTaxArr(3)
                    OUTZeroRatedArr(4) += xTaxArr(4)
                    OUTZeroRatedArr(5) += xTaxArr(5)
                Case 2, 5
                    OUTNilExmtRatedArr(1) += xTaxArr(1)
                    OUTNilExmtRatedArr(2) += xTaxArr(2)
                    OUTNilExmtRatedArr(3) += xTaxArr(3)
                    OUTNilExmtRatedArr(4) += xTaxArr(4)
                    OUTNilExmtRatedArr(5) += xTaxArr(5)
                Case Else
                    OUTOtherArr(1) += xTaxArr(1)
                    OUTOtherArr(2) += xTaxArr(2)
                    OUTOtherArr(3) += xTaxArr(3)
                    OUTOtherArr(4) += xTaxArr(4)
                    OUTOtherArr(5) += xTaxArr(5)
                    ' A failure here skips only the state-wise tally. The category totals above
                    ' have already been added.
                    Try
                        ' Only vouchers in the other category with BTYPE 2 are tallied state-wise.
                        If structY.Dr("BTYPE") = 2 Then
                            Dim xStName As String = "", xGregId As Object
                            ' Looks up the registration type of the voucher's party. The result is
                            ' compared as text against "3", "4" and "6".
                            xGregId = GetValue(structC.Con, "SELECT GREGID FROM PARTY WHERE SRNO = " & structY.Dr("PARTY"), True)
                            ' The party's registration type is checked first. A blank GSTIN on the
                            ' voucher counts as unregistered only when no type matches.
                            If xGregId = "3" Then
                                xStName = "Supplies made to Unregistered Persons"
                            ElseIf xGregId = "4" Then
                                xStName = "Supplies made to Composition Taxable Persons"
                            ElseIf xGregId = "6" Then
                                xStName = "Supplies made to UIN holders"
                            ElseIf structY.Dr("PGSTNO").ToString.Trim = "" Then
                                xStName = "Supplies made to Unregistered Persons"
                            End If
                            ' A party registered under any other type leaves xStName blank, so the
                            ' voucher is left out of the state tally.
                            If xStName.Trim <> "" Then
                                ' The key is the heading padded to 50 characters followed by the
                                ' state code. The same heading in two states therefore gives two
                                ' separate entries.
                                Dim xStNo As String = GExport.GetGState(CStr(structY.Dr("PSTATE")))
                                ' IStateArr(0) holds the keys, and a key at position n matches the
                                ' {taxable, IGST} pair at IStateArr(n). Keys and pairs must grow
                                ' together, so IStateArr(0).Length always equals IStateArr.Count.
                                Dim xIndx As Integer = Array.IndexOf(IStateArr(0), Padr(xStName, 50, " "c) & xStNo)
                                If xIndx = -1 Then
                                    ' Grows the key array by one slot and keeps the existing keys,
                                    ' so the new key lands at the same position as the pair added
                                    ' next.
                                    ReDim Preserve IStateArr(0)(IStateArr(0).Length)

                                    IStateArr(0)(IStateArr(0).Length - 1) = Padr(xStName, 50, " "c) & xStNo
                                    ' The new pair starts at zero so the additions below give its
                                    ' first amounts.
                                    IStateArr.Add(New Object() {0.0, 0.0})
                                    xIndx = IStateArr.Count - 1
                                End If

                                ' Only taxable value and IGST are kept per state. For a debit note
                                ' these values were already negated, so the state entry goes down.
                                IStateArr(xIndx)(0) += xTaxArr(1)
                                IStateArr(xIndx)(1) += xTaxArr(2)
                            End If
                        End If
                    Catch ex As Exception
                        MsgBox(Err.Description)
                    End Try
            End Select
        Catch ex As Exception
            ' Errors outside the state tally leave the totals updated only up to the failing step.
            MsgBox(Err.Description)
        End Try
        ' The taxable value is returned unsigned, even for a debit note.
        Return xAddLess
    End Function
End Class
End Namespace
