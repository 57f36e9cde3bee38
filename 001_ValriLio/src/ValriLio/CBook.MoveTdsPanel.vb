' This code runs two panels on the book form: moving an entry to another company, and TDS details.
' Picking a company in ComboBox1 finds its group folder, opens copy connections to that company's
' ACCDATA and current-year ACCYEAR databases, and fills ComboBox2 with its type-3 parties. The
' back button closes those connections and hands control back to the list grid. The TDS panel
' works out a net amount for salary or other payments. When not modifying, it fills defaults from
' the party record and setup accounts. On return it writes that net into TxtAMOUNT and locks the
' field.
Imports System.Data.OleDb

Namespace ValriLio
Partial Public Class CBook
    Inherits System.Windows.Forms.Form

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' The list is emptied and filled as the book opens, and New sets it to its first item with
        ' the panel hidden: only a company picked in the move panel is opened.
        If ComboBox1.SelectedIndex = -1 Or Not PnlMove2OCompany.Visible Then Exit Sub
        ' The company serial number is read from character 104 of the list text onward. Val stops
        ' at the first non-numeric character, so text " 17" there gives 17, and text with no
        ' digits gives 0.
        Dim struc As Integer = Val(Mid(ComboBox1.Text, 104))
        ' The copy connections from any earlier pick are closed first, so each pick opens fresh
        ' ones for the new company.
        If IsNothing(StructCopyC.Con) = False Then If StructCopyC.Con.State = ConnectionState.Open Then StructCopyC.Con.Close()
        If IsNothing(StructCopyY.Con) = False Then If StructCopyY.Con.State = ConnectionState.Open Then StructCopyY.Con.Close()
        Dim GroupPath As String = GetGroupComppath(struc, -1, -1, -1, -1)
        ' closeconC stays True unless the group folder is COMPPATH. In that case the open structC
        ' connection is used for the party list, and back does not close the company copy.
        closeconC = True
        If My.Computer.FileSystem.FileExists(GroupPath & "\ACCDATA.mdb") Then
            If GroupPath = COMPPATH Then closeconC = False Else StructCopyC.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GroupPath & "\ACCDATA.mdb;Jet OLEDB:Database Password=" & MstrPswd)
            Try
                ' An NGRPTYPE of 2 puts the year database in a subfolder named after the serial
                ' number. Any other value, or a failed query, uses the year folder directly under
                ' the group folder.
                If GetValue(structM.Con, "SELECT NGRPTYPE FROM COMPANY WHERE SRNO=" & struc, False) = 2 Then
                    StructCopyY.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GroupPath & "\" & struc & "\" & CurrYear & "\ACCYEAR.mdb;Jet OLEDB:Database Password=" & MstrPswd)
                Else
                    StructCopyY.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GroupPath & "\" & CurrYear & "\ACCYEAR.mdb;Jet OLEDB:Database Password=" & MstrPswd)
                End If
            Catch
                StructCopyY.OpenConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GroupPath & "\" & CurrYear & "\ACCYEAR.mdb;Jet OLEDB:Database Password=" & MstrPswd)
            End Try
            Dim cols() As Integer = {100, 10}
            FillMultiList(IIf(closeconC, StructCopyC.Con, structC.Con), "SELECT NAME,SRNO FROM PARTY WHERE TYPE = 3 ORDER BY NAME", ComboBox2, cols, False)
        Else
            MsgBox("Data not avaible !", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub btnMoveBack_Click(sender As Object, e As EventArgs) Handles btnMoveBack.Click
        If StructCopyC.Con.State = ConnectionState.Open Then If closeconC Then StructCopyC.Con.Close()
        If StructCopyY.Con.State = ConnectionState.Open Then StructCopyY.Con.Close()
        PnlMove2OCompany.Visible = False
        DGrdLst.Enabled = True
        DGrdLst.Focus()
    End Sub

    Private Sub btnMovetoOtherComp_Click(sender As Object, e As EventArgs) Handles btnMovetoOtherComp.Click
        PnlMove2OCompany.BringToFront()
        PnlMove2OCompany.Visible = True
        ' No company is taken as picked until one is picked here.
        ComboBox1.SelectedIndex = -1
        PnlMove2OCompany.Enabled = True
        PnlMove2OCompany.Focus()
        DGrdLst.Enabled = False
        ComboBox1.Focus()
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        txtQty7.Text = txtDSCQty.Value()
        ' The rate is the amount per unit, for example 500 / 4 = 125, so the amount recomputes to
        ' 4 * 125 = 500. A quantity of 0 gives a rate of 0.
        If txtDSCQty.Value() <> 0 Then
            txtRate7.Text = TxtAMOUNT.Value() / txtDSCQty.Value()
        Else
            txtRate7.Text = 0
        End If
        txtAmt7.Text = txtQty7.Value() * txtRate7.Value()
    End Sub

    Private Sub txtQty7_LostFocus(sender As Object, e As EventArgs) Handles txtQty7.LostFocus
        txtAmt7.Text = txtQty7.Value() * txtRate7.Value()
        ' CalBillValue runs after txtAmt7 is rewritten, so it sees the quantity times rate just
        ' computed.
        CalBillValue()
    End Sub

    Private Sub BtnTDet_Click(sender As Object, e As EventArgs) Handles BtnTDet.Click
        PnlCashEntry.Visible = False
        PnlTDet.Visible = True
        PnlTDet.BringToFront()
        ' Focus goes to the amount box of whichever type is checked, or to RdNo when neither is.
        If RdSal.Checked Then TxtSTAmt.Focus() Else If RdOth.Checked Then TxtOTAmt.Focus() Else RdNo.Focus()
    End Sub

    Private Sub RdSal_CheckedChanged(sender As Object, e As EventArgs) Handles RdSal.CheckedChanged
        PnlSDet.Visible = RdSal.Checked
        PnlODet.Visible = RdOth.Checked
        Try
            ' Defaults come from the party record only for a new entry with a party entered. They
            ' apply only when TTYPE is 1, and STDS or OTDS is 1 for the checked type.
            If ModifyFlag = False Then
                If TxtParty.Text.Trim <> "" Then
                    structC.Cmd = New OleDbCommand("SELECT * FROM PARTY WHERE SRNO=" & PartyID, structC.Con)
                    structC.Dr = structC.Cmd.ExecuteReader
                    structC.Dr.Read()
                    If structC.Dr.HasRows Then
                        If Val(structC.Dr("TTYPE").ToString) = 1 Then
                            If RdSal.Checked And Val(structC.Dr("STDS").ToString) = 1 Then
                                CboSSect.Text = structC.Dr("TSSECTNM").ToString
                                TxtSTds.Text = structC.Dr("TMON").ToString
                            ElseIf RdOth.Checked And Val(structC.Dr("OTDS").ToString) = 1 Then
                                CboSect.Text = structC.Dr("TSECTNM").ToString
                                TxtTdsRate.Text = structC.Dr("TRATE").ToString
                            End If
                        End If
                    End If
                    ' The command and reader are disposed on success and in the Catch, so a failed
                    ' read does not leave structC's reader open.
                    DisposeCmd(structC.Cmd, structC.Dr, Nothing)
                End If
            End If
        Catch
            DisposeCmd(structC.Cmd, structC.Dr, Nothing)
        End Try
    End Sub

    Private Sub RdSal_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles TxtADD1.KeyDown, TxtAREA.KeyDown, cbocity.KeyDown, chkIsTDS.KeyDown, CboSSect.KeyDown, CboState.KeyDown, CboBTYPE.KeyDown, CboEXType.KeyDown
        ContKyDwn(sender, e.KeyCode)
    End Sub

    Private Sub TxtSTAmt_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtSTAmt.Leave
        ' Net is the amount less TDS, PF, PT and other deductions, plus both additions. For
        ' example, 10000 - 1000 - 500 - 200 - 0 + 300 + 0 = 8600.
        TxtSNet.Text = TxtSTAmt.Value() - TxtSTds.Value() - TxtSpf.Value() - TxtSpt.Value() - TxtSOth.Value() + TxtSAdd1.Value() + TxtSAdd2.Value()
        If RdSal.Checked Then
            If Not ModifyFlag Then
                ' An account box is filled from SetupArr only when its deduction is positive and
                ' the box is still empty, so a typed account is kept.
                If TxtSTds.Value() > 0 And TxtSTDSA.Text.Trim = "" Then TxtSTDSA.SetHelpValue(SetupArr(SSTDSAC))
                If TxtSpf.Value() > 0 And TxtSPFA.Text.Trim = "" Then TxtSPFA.SetHelpValue(SetupArr(SSEPFAC))
                If TxtSpt.Value() > 0 And TxtSPTA.Text.Trim = "" Then TxtSPTA.SetHelpValue(SetupArr(SSPTAC))
            End If
        End If
    End Sub
    Private Sub TxtOTAmt_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtOTAmt.Leave, TxtOTds.Leave, TxtTdsRate.Leave
        ' TDS is the amount times the rate percent, rounded to whole units: 20000 at 2 gives 400.
        ' Math.Round rounds halves to even, so 12.5 becomes 12. With a rate of 0, a typed TxtOTds
        ' is kept.
        If TxtTdsRate.Value() > 0 Then TxtOTds.Text = Math.Round(TxtOTAmt.Value() * TxtTdsRate.Value() / 100, 0)
        TxtONet.Text = TxtOTAmt.Value() - TxtOTds.Value()
    End Sub

    Private Sub BtnTBack_Click(sender As Object, e As EventArgs) Handles BtnTBack.Click
        PnlTDet.Visible = False
        PnlCashEntry.Visible = True
        PnlCashEntry.BringToFront()
        ' With no TDS, the amount stays editable. Otherwise it is locked to the salary or other
        ' net, so the cash entry matches the panel.
        If RdNo.Checked Then
            TxtAMOUNT.Enabled = True
        Else
            TxtAMOUNT.Enabled = False
            TxtAMOUNT.Text = IIf(RdSal.Checked, TxtSNet.Value(), TxtONet.Value())
        End If
        TxtREMARK.Focus()
    End Sub
End Class
End Namespace
