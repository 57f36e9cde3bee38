' Loads a 12 by 7 table of lock flags from Tool.LockSetupArr into a matching grid of checkboxes,
' plus two single flags, and keeps that grid behind a password panel. BtnProceed_Click checks the
' typed password against login rows with usrtype 1 and, only on a match, hides PnlPswd and shows
' PnlStup with focus on the first checkbox. Every checkbox in the grid shares one KeyDown handler
' that hands the key to Tool.ContKyDwn. Control names and array indices must stay in step: a
' control's digit suffix is the row, and a fixed order of seven prefixes gives the column.
Imports myGTOOL.imsTools
Imports mySWTOOL.melraRel
Namespace ValriLio
Partial Public Class FrmLock
    Inherits System.Windows.Forms.Form

#Region "User declaration"
#Region "Element declaration"
#End Region
#Region "Variable Declaration"
#End Region
#Region "Show Record"
    ''' <summary>
    ''' Reads Tool.LockSetupArr with 1-based indices, rows 1 to 12 and columns 1 to 7, so it must
    ''' accept indices up to (12, 7). A cell checks its box only when it equals exactly 1; 0, 2 or
    ''' any other value leaves the box unchecked. For example, LockSetupArr(3, 5) = 1 checks ChkJV3,
    ''' while 0 there clears it. Every box is set on each call, so calling again after the array
    ''' changes refreshes the whole grid.
    ''' </summary>
    Private Sub ShowRecord()
        'setup page
        ChkBPay1.Checked = IIf(Tool.LockSetupArr(1, 1) = 1, True, False)
        ChkBChq1.Checked = IIf(Tool.LockSetupArr(1, 2) = 1, True, False)
        ChkCPay1.Checked = IIf(Tool.LockSetupArr(1, 3) = 1, True, False)
        ChkCRec1.Checked = IIf(Tool.LockSetupArr(1, 4) = 1, True, False)
        ChkJV1.Checked = IIf(Tool.LockSetupArr(1, 5) = 1, True, False)
        ChkPurc1.Checked = IIf(Tool.LockSetupArr(1, 6) = 1, True, False)
        ChkSal1.Checked = IIf(Tool.LockSetupArr(1, 7) = 1, True, False)

        ' Each block repeats row 1's column order: 1 ChkBPay, 2 ChkBChq, 3 ChkCPay, 4 ChkCRec, 5
        ' ChkJV, 6 ChkPurc, 7 ChkSal. Only the row index, here 2, changes, and it matches the
        ' control's digit suffix.
        ChkBPay2.Checked = IIf(Tool.LockSetupArr(2, 1) = 1, True, False)
        ChkBChq2.Checked = IIf(Tool.LockSetupArr(2, 2) = 1, True, False)
        ChkCPay2.Checked = IIf(Tool.LockSetupArr(2, 3) = 1, True, False)
        ChkCRec2.Checked = IIf(Tool.LockSetupArr(2, 4) = 1, True, False)
        ChkJV2.Checked = IIf(Tool.LockSetupArr(2, 5) = 1, True, False)
        ChkPurc2.Checked = IIf(Tool.LockSetupArr(2, 6) = 1, True, False)
        ChkSal2.Checked = IIf(Tool.LockSetupArr(2, 7) = 1, True, False)

        ChkBPay3.Checked = IIf(Tool.LockSetupArr(3, 1) = 1, True, False)
        ChkBChq3.Checked = IIf(Tool.LockSetupArr(3, 2) = 1, True, False)
        ChkCPay3.Checked = IIf(Tool.LockSetupArr(3, 3) = 1, True, False)
        ChkCRec3.Checked = IIf(Tool.LockSetupArr(3, 4) = 1, True, False)
        ChkJV3.Checked = IIf(Tool.LockSetupArr(3, 5) = 1, True, False)
        ChkPurc3.Checked = IIf(Tool.LockSetupArr(3, 6) = 1, True, False)
        ChkSal3.Checked = IIf(Tool.LockSetupArr(3, 7) = 1, True, False)

        ChkBPay4.Checked = IIf(Tool.LockSetupArr(4, 1) = 1, True, False)
        ChkBChq4.Checked = IIf(Tool.LockSetupArr(4, 2) = 1, True, False)
        ChkCPay4.Checked = IIf(Tool.LockSetupArr(4, 3) = 1, True, False)
        ChkCRec4.Checked = IIf(Tool.LockSetupArr(4, 4) = 1, True, False)
        ChkJV4.Checked = IIf(Tool.LockSetupArr(4, 5) = 1, True, False)
        ChkPurc4.Checked = IIf(Tool.LockSetupArr(4, 6) = 1, True, False)
        ChkSal4.Checked = IIf(Tool.LockSetupArr(4, 7) = 1, True, False)

        ChkBPay5.Checked = IIf(Tool.LockSetupArr(5, 1) = 1, True, False)
        ChkBChq5.Checked = IIf(Tool.LockSetupArr(5, 2) = 1, True, False)
        ChkCPay5.Checked = IIf(Tool.LockSetupArr(5, 3) = 1, True, False)
        ChkCRec5.Checked = IIf(Tool.LockSetupArr(5, 4) = 1, True, False)
        ChkJV5.Checked = IIf(Tool.LockSetupArr(5, 5) = 1, True, False)
        ChkPurc5.Checked = IIf(Tool.LockSetupArr(5, 6) = 1, True, False)
        ChkSal5.Checked = IIf(Tool.LockSetupArr(5, 7) = 1, True, False)

        ChkBPay6.Checked = IIf(Tool.LockSetupArr(6, 1) = 1, True, False)
        ChkBChq6.Checked = IIf(Tool.LockSetupArr(6, 2) = 1, True, False)
        ChkCPay6.Checked = IIf(Tool.LockSetupArr(6, 3) = 1, True, False)
        ChkCRec6.Checked = IIf(Tool.LockSetupArr(6, 4) = 1, True, False)
        ChkJV6.Checked = IIf(Tool.LockSetupArr(6, 5) = 1, True, False)
        ChkPurc6.Checked = IIf(Tool.LockSetupArr(6, 6) = 1, True, False)
        ChkSal6.Checked = IIf(Tool.LockSetupArr(6, 7) = 1, True, False)

        ChkBPay7.Checked = IIf(Tool.LockSetupArr(7, 1) = 1, True, False)
        ChkBChq7.Checked = IIf(Tool.LockSetupArr(7, 2) = 1, True, False)
        ChkCPay7.Checked = IIf(Tool.LockSetupArr(7, 3) = 1, True, False)
        ChkCRec7.Checked = IIf(Tool.LockSetupArr(7, 4) = 1, True, False)
        ChkJV7.Checked = IIf(Tool.LockSetupArr(7, 5) = 1, True, False)
        ChkPurc7.Checked = IIf(Tool.LockSetupArr(7, 6) = 1, True, False)
        ChkSal7.Checked = IIf(Tool.LockSetupArr(7, 7) = 1, True, False)

        ChkBPay8.Checked = IIf(Tool.LockSetupArr(8, 1) = 1, True, False)
        ChkBChq8.Checked = IIf(Tool.LockSetupArr(8, 2) = 1, True, False)
        ChkCPay8.Checked = IIf(Tool.LockSetupArr(8, 3) = 1, True, False)
        ChkCRec8.Checked = IIf(Tool.LockSetupArr(8, 4) = 1, True, False)
        ChkJV8.Checked = IIf(Tool.LockSetupArr(8, 5) = 1, True, False)
        ChkPurc8.Checked = IIf(Tool.LockSetupArr(8, 6) = 1, True, False)
        ChkSal8.Checked = IIf(Tool.LockSetupArr(8, 7) = 1, True, False)

        ChkBPay9.Checked = IIf(Tool.LockSetupArr(9, 1) = 1, True, False)
        ChkBChq9.Checked = IIf(Tool.LockSetupArr(9, 2) = 1, True, False)
        ChkCPay9.Checked = IIf(Tool.LockSetupArr(9, 3) = 1, True, False)
        ChkCRec9.Checked = IIf(Tool.LockSetupArr(9, 4) = 1, True, False)
        ChkJV9.Checked = IIf(Tool.LockSetupArr(9, 5) = 1, True, False)
        ChkPurc9.Checked = IIf(Tool.LockSetupArr(9, 6) = 1, True, False)
        ChkSal9.Checked = IIf(Tool.LockSetupArr(9, 7) = 1, True, False)

        ChkBPay10.Checked = IIf(Tool.LockSetupArr(10, 1) = 1, True, False)
        ChkBChq10.Checked = IIf(Tool.LockSetupArr(10, 2) = 1, True, False)
        ChkCPay10.Checked = IIf(Tool.LockSetupArr(10, 3) = 1, True, False)
        ChkCRec10.Checked = IIf(Tool.LockSetupArr(10, 4) = 1, True, False)
        ChkJV10.Checked = IIf(Tool.LockSetupArr(10, 5) = 1, True, False)
        ChkPurc10.Checked = IIf(Tool.LockSetupArr(10, 6) = 1, True, False)
        ChkSal10.Checked = IIf(Tool.LockSetupArr(10, 7) = 1, True, False)

        ChkBPay11.Checked = IIf(Tool.LockSetupArr(11, 1) = 1, True, False)
        ChkBChq11.Checked = IIf(Tool.LockSetupArr(11, 2) = 1, True, False)
        ChkCPay11.Checked = IIf(Tool.LockSetupArr(11, 3) = 1, True, False)
        ChkCRec11.Checked = IIf(Tool.LockSetupArr(11, 4) = 1, True, False)
        ChkJV11.Checked = IIf(Tool.LockSetupArr(11, 5) = 1, True, False)
        ChkPurc11.Checked = IIf(Tool.LockSetupArr(11, 6) = 1, True, False)
        ChkSal11.Checked = IIf(Tool.LockSetupArr(11, 7) = 1, True, False)

        ChkBPay12.Checked = IIf(Tool.LockSetupArr(12, 1) = 1, True, False)
        ChkBChq12.Checked = IIf(Tool.LockSetupArr(12, 2) = 1, True, False)
        ChkCPay12.Checked = IIf(Tool.LockSetupArr(12, 3) = 1, True, False)
        ChkCRec12.Checked = IIf(Tool.LockSetupArr(12, 4) = 1, True, False)
        ChkJV12.Checked = IIf(Tool.LockSetupArr(12, 5) = 1, True, False)
        ChkPurc12.Checked = IIf(Tool.LockSetupArr(12, 6) = 1, True, False)
        ChkSal12.Checked = IIf(Tool.LockSetupArr(12, 7) = 1, True, False)
        ' These two flags are assigned directly from Tool.LockOpBalance and Tool.LockPartyLedg,
        ' not compared with 1 like the grid cells above.
        chkOpBal.Checked = Tool.LockOpBalance
        chkLedgerAcMaster.Checked = Tool.LockPartyLedg
    End Sub
#End Region
#Region "Fill Record"
#End Region
#Region "Add Record"
#End Region
#Region "Modify Record"
#End Region
#Region "Confirm Operation"
    'button proceed
    Private Sub BtnProceed_Click(sender As Object, e As EventArgs) Handles BtnProceed.Click
        ' Counts login rows whose usrtype is 1 and whose passwd equals the typed text. Each single
        ' quote in the input is doubled before it is placed inside the SQL string literal, so a
        ' typed ab'c is sent as 'ab''c' and is still compared as the four characters ab'c.
        Dim count As Integer = Tool.GetValue(Tool.structM.Con, "SELECT COUNT(TabId) FROM login WHERE usrtype=1 AND passwd='" & TxtPass.Text.Replace("'", "''") & "'", True)
        ' Zero means no row matched: the user is told, focus returns to the password box for
        ' retyping, and the setup panel stays hidden. Any count of 1 or more, including duplicate
        ' matches, is accepted.
        If count = 0 Then
            MsgBox("INVALID PASSWORD !", MsgBoxStyle.Critical)
            TxtPass.Focus()
            Exit Sub
        End If
        ' The panels are swapped before focus is moved, because a control on a hidden panel cannot
        ' take focus, so ChkBPay1.Focus would fail if PnlStup were still invisible.
        PnlStup.Visible = True
        PnlPswd.Visible = False
        'setup page setting
        ChkBPay1.Focus()
    End Sub
    'button pass back
    Private Sub BtnPassBack_Click(sender As Object, e As EventArgs) Handles BtnPassBack.Click
        ' Passes the same sender and arguments on, so leaving from the password panel runs exactly
        ' the code behind BtnBack.
        BtnBack_Click(sender, e)
    End Sub
#End Region
#Region "Key Press Function"
    ''' <summary>
    ''' One handler covers all 84 grid checkboxes, 12 rows of 7. A checkbox added to the grid gets
    ''' this key handling only if it is also listed in this Handles clause.
    ''' </summary>
    Private Sub ChkBPay1_KeyDown(sender As Object, e As KeyEventArgs) Handles ChkBPay1.KeyDown, ChkBChq1.KeyDown, ChkCPay1.KeyDown, ChkCRec1.KeyDown, ChkJV1.KeyDown, ChkPurc1.KeyDown, ChkSal1.KeyDown, ChkBPay2.KeyDown, ChkBChq2.KeyDown, ChkCPay2.KeyDown, ChkCRec2.KeyDown, ChkJV2.KeyDown, ChkPurc2.KeyDown, ChkSal2.KeyDown, ChkBPay3.KeyDown, ChkBChq3.KeyDown, ChkCPay3.KeyDown, ChkCRec3.KeyDown, ChkJV3.KeyDown, ChkPurc3.KeyDown, ChkSal3.KeyDown, ChkBPay4.KeyDown, ChkBChq4.KeyDown, ChkCPay4.KeyDown, ChkCRec4.KeyDown, ChkJV4.KeyDown, ChkPurc4.KeyDown, ChkSal4.KeyDown, ChkBPay5.KeyDown, ChkBChq5.KeyDown, ChkCPay5.KeyDown, ChkCRec5.KeyDown, ChkJV5.KeyDown, ChkPurc5.KeyDown, ChkSal5.KeyDown, ChkBPay6.KeyDown, ChkBChq6.KeyDown, ChkCPay6.KeyDown, ChkCRec6.KeyDown, ChkJV6.KeyDown, ChkPurc6.KeyDown, ChkSal6.KeyDown, ChkBPay7.KeyDown, ChkBChq7.KeyDown, ChkCPay7.KeyDown, ChkCRec7.KeyDown, ChkJV7.KeyDown, ChkPurc7.KeyDown, ChkSal7.KeyDown, ChkBPay8.KeyDown, ChkBChq8.KeyDown, ChkCPay8.KeyDown, ChkCRec8.KeyDown, ChkJV8.KeyDown, ChkPurc8.KeyDown, ChkSal8.KeyDown, ChkBPay9.KeyDown, ChkBChq9.KeyDown, ChkCPay9.KeyDown, ChkCRec9.KeyDown, ChkJV9.KeyDown, ChkPurc9.KeyDown, ChkSal9.KeyDown, ChkBPay10.KeyDown, ChkBChq10.KeyDown, ChkCPay10.KeyDown, ChkCRec10.KeyDown, ChkJV10.KeyDown, ChkPurc10.KeyDown, ChkSal10.KeyDown, ChkBPay11.KeyDown, ChkBChq11.KeyDown, ChkCPay11.KeyDown, ChkCRec11.KeyDown, ChkJV11.KeyDown, ChkPurc11.KeyDown, ChkSal11.KeyDown, ChkBPay12.KeyDown, ChkBChq12.KeyDown, ChkCPay12.KeyDown, ChkCRec12.KeyDown, ChkJV12.KeyDown, ChkPurc12.KeyDown, ChkSal12.KeyDown
        ' Only the sender and e.KeyCode are passed on, not the whole event arguments, so e.Handled
        ' and e.Modifiers do not reach Tool.ContKyDwn. The same call is made whichever checkbox
        ' raised the event.
        Tool.ContKyDwn(sender, e.KeyCode)
    End Sub
#End Region
#End Region
End Class
End Namespace
