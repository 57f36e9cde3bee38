' Lets the user drill down through a nested list of account groups in a detail grid and step back
' out again. ZoomView lists a group's children in DgDet and pushes where it came from onto
' PrevArr. Pressing Enter on a detail row calls ZoomView on that child. The Back button pops
' PrevArr and redraws the parent without pushing again. The Enter handler rebuilds the shown array
' from the top of PrevArr, so that entry must describe the group currently listed.
Namespace ValriLio
Partial Public Class RTRPLBS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Navigation stack; each item is {containing array, index of the group inside it, grid row to
    ''' select when shown}.
    ''' </summary>
    Dim PrevArr As ArrayList

    Private Sub ZoomView(ByRef ZArr As ArrayList, ByVal ArrId As Integer, Optional DgPos As Integer = 0, Optional AddArr As Boolean = True)
        ' An index past the end, such as a stale DGDArrId, does nothing.
        If ArrId >= ZArr.Count Then
            Exit Sub
        End If
        ' TYPE 1 entries are groups that can be expanded, TYPE 2 entries open the ledger, and
        ' other types are ignored.
        If ZArr(ArrId)(TYPE) = 1 Then
            If Valtype(ZArr(ArrId)(SUBARR)) = "A" Then
                If ZArr(ArrId)(SUBARR).Count > 0 Then
                    Dim J As Integer = 0
                    Dim I As Integer = 0
                    Dim dgrcnt As Integer
                    Dim SUMEDIT As Boolean = False
                    Dim CRTAMT As Double = 0
                    ' Back passes False so that redrawing a parent does not push it a second time.
                    If AddArr Then PrevArr.Add({ZArr, ArrId, DgPos})
                    dgrcnt = ZArr(ArrId)(SRNO)
                    Select Case Flag
                        Case TRADING
                            ' This is the group's own closing balance, kept for the total row; it
                            ' is not summed from the children.
                            CRTAMT = ZArr(ArrId)(CLBAL)
                        Case PROLOSS
                            CRTAMT = ZArr(ArrId)(CLBAL)
                        Case BLSHEET
                            CRTAMT = ZArr(ArrId)(CLBAL)
                    End Select
                    ' Because ZArr is ByRef, the caller's variable now refers to the child array
                    ' as well.
                    ZArr = ZArr(ArrId)(SUBARR)
                    DgDet.Rows.Clear()
                    DgDet.AlternatingRowsDefaultCellStyle = New DataGridViewCellStyle
                    LblDetText.Text = GetValue(structC.Con, "SELECT NAME FROM ACCOUNT WHERE SRNO = " & dgrcnt, True)
                    For J = 0 To ZArr.Count - 1
                        Select Case Flag
                            Case TRADING
                                ' Children with a zero closing balance get no row, so detail row
                                ' numbers need not match child indexes; DGDArrId keeps the real
                                ' index.
                                SUMEDIT = Math.Abs(ZArr(J)(CLBAL)) > 0
                            Case PROLOSS
                                SUMEDIT = Math.Abs(ZArr(J)(CLBAL)) > 0
                            Case BLSHEET
                                SUMEDIT = Math.Abs(ZArr(J)(CLBAL)) > 0
                        End Select
                        If SUMEDIT Then
                            DgDet.Rows.Add(1)
                            I = DgDet.RowCount - 1
                            ' TYPE 0 shows SRNO itself as the description, while 1 and 2 look the
                            ' name up in ACCOUNT or PARTY.
                            Select Case ZArr(J)(TYPE)
                                Case 0
                                    DgDet.Item("DgDDesc", I).Value = ZArr(J)(SRNO)
                                Case 1
                                    DgDet.Item("DgDDesc", I).Value = GetValue(structC.Con, "SELECT NAME FROM ACCOUNT WHERE SRNO = " & ZArr(J)(SRNO), True)
                                Case 2
                                    DgDet.Item("DgDDesc", I).Value = GetValue(structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & ZArr(J)(SRNO), True)
                            End Select
                            Select Case Flag
                                Case TRADING
                                    ' The sign becomes a suffix: -1500 shows as 1500.00 Cr, +1500
                                    ' as Db, and exactly 0 falls to Cr.
                                    DgDet.Item("DgDAmt", I).Value = Transform(Math.Abs(ZArr(J)(CLBAL)), "9999999999.99") + IIf(ZArr(J)(CLBAL) > 0.0, " Db", " Cr")
                                Case PROLOSS
                                    DgDet.Item("DgDAmt", I).Value = Transform(Math.Abs(ZArr(J)(CLBAL)), "9999999999.99") + IIf(ZArr(J)(CLBAL) > 0.0, " Db", " Cr")
                                Case BLSHEET
                                    DgDet.Item("DgDAmt", I).Value = Transform(Math.Abs(ZArr(J)(CLBAL)), "9999999999.99") + IIf(ZArr(J)(CLBAL) > 0.0, " Db", " Cr")
                            End Select
                            DgDet.Item("DgDSrno", I).Value = ZArr(J)(SRNO)
                            DgDet.Item("DgDType", I).Value = ZArr(J)(TYPE)
                            DgDet.Item("DGDArrId", I).Value = J
                        End If
                    Next
                    ' A total row is added only when at least two children were listed; it has no
                    ' DGDArrId, so Enter on it does nothing.
                    If DgDet.RowCount > 1 Then
                        DgDet.Rows.Add(1)
                        I = DgDet.RowCount - 1
                        DgDet.Rows(I).DefaultCellStyle.BackColor = Color.Gainsboro
                        DgDet.Rows(I).DefaultCellStyle.ForeColor = Color.Maroon
                        DgDet.Rows(I).DefaultCellStyle.Font = New Drawing.Font(DgDet.RowsDefaultCellStyle.Font, FontStyle.Bold)
                        DgDet.Rows(I).MinimumHeight = 20 * DGCELLWIDTHRATIO
                        DgDet.Item("DgDDesc", I).Value = ""
                        DgDet.Item("DgDAmt", I).Value = Transform(Math.Abs(CRTAMT), "9999999999.99") + IIf(CRTAMT > 0.0, " Db", " Cr")
                    End If
                    If DgDet.RowCount > 0 Then
                        PnlDet.BringToFront()
                        PnlDet.Visible = True
                        PnlGrid.Enabled = False
                        ' DgPos restores the row selected before drilling deeper; an out-of-range
                        ' value falls back to row 0.
                        DgDet.Item("DgDDesc", IIf(DgPos < DgDet.RowCount, DgPos, 0)).Selected = True
                        DgDet.Focus()
                    End If
                End If
            End If
        ElseIf ZArr(ArrId)(TYPE) = 2 Then
            ' Disables this form and opens LedgerBook on the entry's SRNO; nothing is pushed onto
            ' PrevArr.
            Me.Enabled = False
            LedgerBook.OptionFlag = LedgerBook.TLEDGERBOOK
            LedgerBook.SelAcId = ZArr(ArrId)(SRNO)
            LedgerBook.Show()
        End If
    End Sub

    Private Sub BtnDetBack_Click(sender As Object, e As EventArgs) Handles BtnDetBack.Click
        Dim i As Integer = PrevArr.Count - 1
        ' With one entry or none left, the panel closes and the bottom entry stays on the stack.
        If i > 0 Then
            Dim Arr As ArrayList
            Dim K As Integer = 0
            Dim J As Integer = 0
            ' K is the parent row that was selected when the popped level was opened. For example,
            ' with the stack [root,A,0],[A.sub,B,2], popping leaves [root,A,0] and A is redrawn
            ' with row 2 selected.
            K = PrevArr(i)(2)
            PrevArr.RemoveAt(i)
            i = i - 1
            Arr = PrevArr(i)(0)
            J = PrevArr(i)(1)
            ZoomView(Arr, J, K, False)
        Else
            PnlDet.Visible = False
            PnlGrid.Enabled = True
            Dg.Focus()
        End If
    End Sub

    Private Sub DgDet_KeyDown(sender As Object, e As KeyEventArgs) Handles DgDet.KeyDown
        If e.KeyCode = Keys.Enter Then
            Try
                ' Skips the total row, which carries no DGDArrId.
                If Not IsNothing(DgDet.CurrentRow) AndAlso Not IsNothing(DgDet.CurrentRow.Cells("DGDArrId").Value) Then
                    Dim Arr As ArrayList
                    Dim I As Integer = 0
                    Dim J As Integer = 0
                    I = CInt(DgDet.CurrentRow.Cells("DGDArrId").Value)
                    J = CInt(PrevArr(PrevArr.Count - 1)(1))
                    Arr = PrevArr(PrevArr.Count - 1)(0)(J)(SUBARR)
                    ' The current row index goes into the new stack entry for Back to restore.
                    ZoomView(Arr, I, DgDet.CurrentRow.Index)
                    e.Handled = True
                End If
            Catch ex As Exception
                ' Any error while drilling in is shown as a message and the key is left unhandled.
                MsgBox(Err.Description, MsgBoxStyle.Critical)
            End Try
        End If
    End Sub

End Class
End Namespace
