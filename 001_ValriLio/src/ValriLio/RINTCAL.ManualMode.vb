' Code behind a form's manual interest mode. A radio button switches the visible controls between
' a manual annual-period layout and an interest journal-voucher layout. BtnDet_Click loads saved
' detail lines from IntDet.txt into the DgUForm grid, and CellEnter copies the current grid row
' into the edit controls. SortCombArr orders dated entries, either as one list or as buckets by
' year, depending on the cumulative check box. AutoJVReverse removes a journal voucher's effect on
' balances and ledger, and deletes the voucher wholly or only the detail lines of one account
' type.
Imports System.Data.OleDb
Imports myGTOOL.TOOL
Imports myGTOOL.imsTools.MyReports
Imports mySWTOOL.melraRel
Imports mySWTOOL.melraRel.ToolModule

Namespace ValriLio
Partial Public Class RINTCAL
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' When True, entering a DgUForm cell copies that row into Dtdate, TxtAmt and CboBType. When
    ''' False, moving around the grid leaves the edit controls alone.
    ''' </summary>
    Dim showFlag As Boolean

    ''' <summary>
    ''' Manual mode shows the from-date, Label5, the cumulative option and the detail button, and
    ''' hides the JV button and the party label. DtTo stays visible in both modes; only its caption
    ''' changes.
    ''' </summary>
    Private Sub RdManual_CheckedChanged(sender As Object, e As EventArgs) Handles RdManual.CheckedChanged
        DtFrom.Visible = IIf(RdManual.Checked, True, False)
        DtTo.Visible = True
        LblDATE.Text = IIf(RdManual.Checked, "Annual Period", "Upto date")
        Label5.Visible = IIf(RdManual.Checked, True, False)
        BtnIntrJV.Visible = IIf(RdManual.Checked, False, True)
        BtnDet.Visible = RdManual.Checked
        LblPARTY.Visible = Not RdManual.Checked

        chkCumm.Visible = IIf(RdManual.Checked, True, False)
        ' Clearing the box on leaving manual mode matters because SortCombArr reads chkCumm. A
        ' hidden but checked box would still switch it to yearly buckets.
        If Not RdManual.Checked Then chkCumm.Checked = False

    End Sub

    ''' <summary>
    ''' Opens the detail editor over the form and disables Panel1 until the panel is dismissed. The
    ''' grid is rebuilt from the saved file each time the button is clicked.
    ''' </summary>
    Private Sub BtnDet_Click(sender As Object, e As EventArgs) Handles BtnDet.Click
        PnlUForm.BringToFront()
        PnlUForm.Visible = True
        Panel1.Enabled = False
        DgUForm.Rows.Clear()
        If My.Computer.FileSystem.FileExists(YEARPATH & "\IntDet.txt") Then
            Dim Store_Inp() As String = System.IO.File.ReadAllLines(YEARPATH & "\IntDet.txt")
            For I As Integer = 0 To Store_Inp.Length - 1
                ' Lines are fixed width: characters 1-10 hold the date, 16-30 the amount, and 31
                ' onward the debit/credit type. Lines of 15 characters or fewer are skipped.
                If Store_Inp(I).Length > 15 Then
                    Dim xRow As Integer = DgUForm.Rows.Add(1)
                    ' The row has already been added, so if filling a cell fails, the row stays in
                    ' the grid partly empty.
                    Try
                        DgUForm.Rows.Item(xRow).Cells(DgDate.Name).Value = Mid(Store_Inp(I), 1, 10).Trim
                        DgUForm.Rows.Item(xRow).Cells(DgAmt.Name).Value = Mid(Store_Inp(I), 16, 15).Trim
                        DgUForm.Rows.Item(xRow).Cells(DgDbCr.Name).Value = Mid(Store_Inp(I), 31).Trim
                    Catch abc As Exception

                    End Try
                End If
            Next
        End If
        DgUForm.Focus()
    End Sub

    Private Sub DgUForm_CellEnter(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DgUForm.CellEnter
        If showFlag Then
            Dtdate.Text = DgUForm.CurrentRow.Cells("dgDate").Value
            TxtAmt.Text = DgUForm.CurrentRow.Cells("dgAmt").Value
            CboBType.Text = DgUForm.CurrentRow.Cells("dgDBCR").Value
        End If
    End Sub

    ''' <summary>
    ''' Reads elements from index 1 of the input, skipping index 0, and uses item 1 of each element
    ''' as its date. Errors are reported and the partly built array is returned.
    ''' </summary>
    Private Function SortCombArr(xCombArr As System.Array)
        Dim CombNew(0) As Object
        Try
            Dim xYear As Integer, xDiff As Integer, dateArr As New ArrayList
            Dim xPosiArr As Integer = 0
            Dim J As Integer
            Dim I As Integer = 1
            For J = 1 To xCombArr.Length - 1
                If Not chkCumm.Checked Then
                    ReDim Preserve CombNew(CombNew.Length)
                    For I = 1 To CombNew.Length - 2
                        xDiff = GetDateDifference(CombNew(I)(1), xCombArr(J)(1), True)
                        If xDiff < 0 Then
                            For X As Integer = CombNew.Length - 1 To I + 1 Step -1
                                CombNew(X) = CombNew(X - 1)
                            Next
                            Exit For
                        End If
                    Next
                    CombNew(I) = {"", xCombArr(J)(1), xCombArr(J)(2)}
                Else
                    ' Cumulative mode files each entry under a year that starts on April 1. If the
                    ' date compares negative against year & "0401" (e.g. "20240401"), it belongs
                    ' to the previous year.
                    xYear = dateModule.Year(xCombArr(J)(1))
                    xDiff = GetDateDifference(xYear & "0401", xCombArr(J)(1), True)
                    If xDiff < 0 Then xYear = xYear - 1
                    xPosiArr = dateArr.IndexOf(xYear)
                    ' dateArr keeps the years in ascending order, parallel to the CombNew slots. A
                    ' new year goes before the first larger year. If no larger year exists, the
                    ' loop leaves xPosiArr at dateArr.Count, which is the slot just added.
                    If xPosiArr = -1 Then
                        If dateArr.Count > 0 Then
                            ReDim Preserve CombNew(CombNew.Length)
                            For xPosiArr = 0 To dateArr.Count - 1
                                If dateArr.Item(xPosiArr) > xYear Then
                                    For X As Integer = CombNew.Length - 1 To xPosiArr + 1 Step -1
                                        CombNew(X) = CombNew(X - 1)
                                    Next
                                    Exit For
                                End If
                            Next
                        Else
                            xPosiArr = 0
                        End If
                        CombNew(xPosiArr) = New ArrayList
                        CombNew(xPosiArr).Add("")
                        dateArr.Insert(xPosiArr, xYear)
                    End If
                    ' Each bucket holds a "" placeholder at index 0. The whole input element is
                    ' inserted before the first entry whose comparison is not positive, or
                    ' appended if there is none.
                    For I = 1 To CombNew(xPosiArr).Count - 1
                        xDiff = GetDateDifference(CombNew(xPosiArr)(I)(1), xCombArr(J)(1), True)
                        If Not xDiff > 0 Then Exit For
                    Next
                    CombNew(xPosiArr).Insert(I, xCombArr(J))
                End If
            Next
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
        Return CombNew
    End Function

    Private Sub BtnIntrJV_Click(sender As Object, e As EventArgs) Handles BtnIntrJV.Click
        PnlJVGrid.Visible = True
        PnlJVGrid.BringToFront()
        DGrdLst.Rows.Clear()
        ' Focus goes to the first empty interest account box, so the user fills in both accounts
        ' before working in the grid.
        R_Intrest()

        If TxtIRAcc.Text.Trim = "" Then
            TxtIRAcc.Focus()
        ElseIf TxtIPAcc.Text.Trim = "" Then
            TxtIPAcc.Focus()
        Else
            DGrdLst.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Returns 0 when the voucher was deleted, otherwise the id it was given. If no JOUR row
    ''' matches, xDel stays True and the delete steps still run.
    ''' </summary>
    Private Function AutoJVReverse(ByVal xJVId As Integer, Optional ByVal xType As Int32 = -1) As Int32
        Dim db, db1 As OleDbCommand, dr, dr1 As OleDbDataReader
        Try
            Dim xDel As Boolean = True
            db = New OleDbCommand("SELECT * FROM JOUR WHERE SRNO = " & xJVId, structY.Con)
            dr = db.ExecuteReader
            If dr.Read Then
                ' JOPT1 = 1 means the voucher's lines are stored in JOURM and linked through
                ' JLINK. With a type filter, JOPT2 picks which column to match, CRACCTYPE or
                ' ACCTYPE.
                If dr.Item("JOPT1") = 1 Then
                    Dim xAmt As Double = dr.Item("Amount")
                    db1 = New OleDbCommand("SELECT * FROM JOURM WHERE [JLINK] = " & dr.Item("SRNO") & IIf(xType > -1, " AND " & IIf(dr.Item("JOPT2") = 1, "CRACCTYPE=", "ACCTYPE=") & xType, "") & " ORDER BY SRNO", structY.Con)
                    dr1 = db1.ExecuteReader
                    While dr1.Read
                        ' With a filter, each matching line is reversed and removed on its own,
                        ' and its amount is taken off the header total. Without a filter, only
                        ' balances are reversed here, and the lines are deleted later through
                        ' JLINK.
                        If xType > -1 Then
                            PostEntToBal(dr1.Item("Acc"), DEBIT, SUBTRACT, Math.Abs(dr1.Item("Amount")))
                            PostEntToBal(dr1.Item("CrAcc"), CREDIT, SUBTRACT, Math.Abs(dr1.Item("Amount")))
                            xAmt = xAmt - Math.Abs(dr1.Item("Amount"))
                            DBQuery(structY.Con, "DELETE FROM LEDGER WHERE ENTTYPE=" & L_JOUR & " AND LINK=" & dr.Item("SRNO") & _
                                    " AND ((DBACC=" & dr1.Item("Acc") & " AND CRACC=" & dr1.Item("CrAcc") & ") OR (DBACC=" & dr1.Item("CrAcc") & " AND CRACC=" & dr1.Item("Acc") & "))", True, True, "")
                            DBQuery(structY.Con, "DELETE FROM JOURM WHERE SRNO = " & dr1.Item("SRNO"), True, True, "")
                        Else
                            PostEntToBal(dr1.Item("Acc"), DEBIT, SUBTRACT, Math.Abs(dr1.Item("Amount")))
                            PostEntToBal(dr1.Item("CrAcc"), CREDIT, SUBTRACT, Math.Abs(dr1.Item("Amount")))
                        End If
                    End While
                    DisposeCmd(db1, dr1, Nothing)
                    ' For example, a voucher of 500 with a 200 line removed is rewritten as 300.
                    If xAmt > 0 Then DBQuery(structY.Con, "UPDATE Jour SET [AMOUNT] = " & Math.Round(xAmt, 2) & " WHERE [SRNO] = " & dr.Item("SRNO"), True, True, "")
                    Dim xJOURCNT As Double = GetValue(structY.Con, "SELECT COUNT(SRNO) FROM JOURM WHERE JLINK=" & dr.Item("SRNO"), True)
                    ' The voucher itself is deleted only when no filter was given or no lines
                    ' remain.
                    xDel = IIf(xType = -1 Or xJOURCNT = 0, True, False)
                Else
                    PostEntToBal(dr.Item("ACC"), DEBIT, SUBTRACT, Math.Abs(dr.Item("AMOUNT")))
                    PostEntToBal(dr.Item("CRACC"), CREDIT, SUBTRACT, Math.Abs(dr.Item("AMOUNT")))
                End If
            End If
            DisposeCmd(db, dr, Nothing)
            If xDel Then
                LedgBackEff(L_JOUR, xJVId)
                DBQuery(structY.Con, "DELETE FROM JOURM WHERE JLINK = " & xJVId, True, True, "")
                DBQuery(structY.Con, "DELETE FROM JOUR WHERE SRNO = " & xJVId, True, True, "")
                ' Parties that point to this voucher through DEPRAC are reset to 0, using the
                ' other connection.
                DBQuery(structC.Con, "UPDATE PARTY SET DEPRAC = 0 WHERE DEPRAC=" & xJVId, False, True, "")
                xJVId = 0
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Information)
        Finally
            DisposeCmd(db1, dr1, Nothing) : DisposeCmd(db, dr, Nothing)
        End Try
        Return xJVId
    End Function

End Class
End Namespace
