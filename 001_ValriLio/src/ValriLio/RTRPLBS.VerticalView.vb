' Renders a nested account tree as indented text lines and loads the grid with its top-level
' entries for a single-column vertical view. AddFrSubArr filters entries by the balance that RFlg
' and Flg select. For each kept entry it appends one padded line to MxArr, then recurses into that
' entry's child list three columns deeper. ViewVertAcc relabels the grid and writes one row per
' entry.
Namespace ValriLio
Partial Public Class RTRPLBS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Positions within each tree entry. Both methods read balances, the child list, kind, code and
    ''' serial number by these offsets.
    ''' </summary>
    Private ReadOnly DBBAL = 0, CRBAL = 1, CLBAL = 2, SUBARR = 3, TYPE = 4, CODE = 5, SRNO = 6

    Public Function AddFrSubArr(TArr As ArrayList, ByRef Lv As Integer, ByRef MxArr As Object, DepLev As Integer, RFlg As Integer, Flg As Boolean)
        Dim J As Integer, max As Integer, CBalGreater As Boolean
        CBalGreater = True
        For J = 0 To TArr.Count - 1
            ' With RFlg 1 or 2, an entry is kept when its debit balance (Flg True) or its credit
            ' balance is above zero. With RFlg 3, any nonzero closing balance is kept. Any other
            ' RFlg keeps every entry, because CBalGreater is never changed from True.
            Select Case (RFlg)
                Case 1, 2
                    If Flg = True Then
                        CBalGreater = (TArr(J)(DBBAL) > 0.0)
                    Else
                        CBalGreater = (TArr(J)(CRBAL) > 0.0)
                    End If
                Case 3
                    CBalGreater = (Math.Abs(TArr(J)(CLBAL)) > 0.0)
            End Select
            If CBalGreater = True Then
                ' MxArr grows by one slot for each kept entry, so the lines come out depth-first:
                ' a parent's line is followed by all of its descendants' lines.
                ReDim Preserve MxArr(MxArr.Length)
                max = MxArr.Length - 1
                MxArr(max) = Space(Lv)
                Select Case (TArr(J)(TYPE))
                    Case 0
                        MxArr(max) += Tool.Padr(TArr(J)(SRNO), 35, " ")
                    Case 1
                        MxArr(max) += Tool.Padr(Tool.GetValue(Tool.structC.Con, "SELECT NAME FROM ACCOUNT WHERE SRNO = " & TArr(J)(SRNO), True), 35, " ")
                    Case 2
                        MxArr(max) += Tool.Padr(Tool.GetValue(Tool.structC.Con, "SELECT NAME FROM PARTY WHERE SRNO = " & TArr(J)(SRNO), True), 35, " ")
                End Select

                MxArr(max) += Space(1)

                'DepLev = Highest Level of the Account in the Database
                'Lv is the Level of the current account in the TreeView
                If DepLev * 3 - Lv > 0 Then
                    ' The gap is added twice. For example, DepLev 2 and Lv 3 give 6 - 3 = 3, so 6
                    ' spaces are added before the amount.
                    MxArr(max) += Space(DepLev * 3 - Lv)
                    MxArr(max) += Space(DepLev * 3 - Lv)
                End If

                If Lv = 0 Then
                    MxArr(max) += Space(8)
                    MxArr(max) += "|"
                End If
                ' With RFlg 3 the closing balance is printed, negated when Flg is True. Otherwise
                ' the debit or credit balance is printed, chosen by Flg.
                If RFlg = 3 Then
                    If Flg = True Then
                        MxArr(max) += plbs.Transform(-TArr(J)(CLBAL), "99999999.99")
                    Else
                        MxArr(max) += plbs.Transform(TArr(J)(CLBAL), "99999999.99")
                    End If
                Else
                    If Flg = True Then
                        MxArr(max) += plbs.Transform(TArr(J)(DBBAL), "99999999.99")
                    Else
                        MxArr(max) += plbs.Transform(TArr(J)(CRBAL), "99999999.99")
                    End If
                End If

                ' Filler after the amount depends on depth. Lv 6 adds 3 spaces and then a bar with
                ' 11 spaces, Lv 3 adds only the bar and spaces, and top level adds nothing.
                If Lv > 3 Then
                    MxArr(max) += Space(Lv - 3)
                    MxArr(max) += "|" + Space(11)
                ElseIf Lv > 0 Then
                    MxArr(max) += "|" + Space(11)
                End If

                If plbs.Valtype(TArr(J)(SUBARR)) = "A" Then
                    If TArr(J)(SUBARR).Count > 0 Then
                        ' Lv is ByRef, so it is raised for the child call and lowered again
                        ' afterwards. This restores the level for the remaining siblings.
                        Lv += 3
                        Call AddFrSubArr(TArr(J)(SUBARR), Lv, MxArr, DepLev, RFlg, Flg)
                        Lv -= 3
                    End If
                End If
            End If
        Next
        Return True
    End Function

    Private Sub ViewVertAcc(JntArr As ArrayList)
        Dim i As Integer, k As Integer

        i = 0
        Dg.Rows.Clear()
        Dg.AlternatingRowsDefaultCellStyle = New DataGridViewCellStyle
        Dg.ColumnHeadersVisible = False
        Select Case Flag
            Case TRADING
                DgDebDes.HeaderText = "DEBIT"
                DgCredDes.HeaderText = "CREDIT"
            Case PROLOSS
                DgDebDes.HeaderText = "EXPENSES"
                DgCredDes.HeaderText = "INCOMES"
            Case BLSHEET
                DgDebDes.HeaderText = "LIABILITIES"
                DgCredDes.HeaderText = "ASSETS"
        End Select
        ' Every column except the debit description is hidden, so each row shows only the code.
        DgDebDes.Width = 760 * Tool.DGCELLWIDTHRATIO
        DgDebAmt1.Visible = False
        DgDebAmt.Visible = False
        DgCredAmt.Visible = False
        DgCredDes.Visible = False
        DgCredAmt1.Visible = False

        k = 0
        For k = 0 To JntArr.Count - 1
            Dg.Rows.Add(1)
            i = Dg.RowCount - 1
            Dg.Item("DgDebDes", i).Value = JntArr(k)(CODE)
            Dg.Item("DgDebSrno", i).Value = JntArr(k)(SRNO)
            Dg.Item("DgDebType", i).Value = JntArr(k)(TYPE)
            Dg.Item("DgDebArrId", i).Value = k

        Next
    End Sub

End Class

End Namespace
