' Runs a one-shot data rectification chosen by radio buttons. The Rectify button (or F10) turns
' the checked option into a numeric flag, DRect runs the matching sequence of database routines,
' and then the form closes. For the ledger pass and the catch-all pass, the ledger checkboxes
' decide which per-voucher-type update routines run, and a round-off and closing-balance update
' always follows them. Closing the form restores the main window's toolbar and, depending on
' Tool.ShButton, reopens the tools menu on the rectifier item.
Namespace ValriLio
Partial Public Class DataRectify
    Inherits System.Windows.Forms.Form

    Friend WithEvents RdInventory As RadioButton
    Friend WithEvents rdLedger As RadioButton
    Friend WithEvents rdVerifyDataSet As RadioButton
    Friend WithEvents rdInvoiceClearance As RadioButton
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents LblOpt As Label
    Friend WithEvents lblcount As Label
    ''' <summary>
    ''' Panel holding the ledger checkboxes below; DRect reads these only for flag 3 and the
    ''' catch-all flag 6.
    ''' </summary>
    Friend WithEvents PnlLedgOpt As Panel
    Friend WithEvents Label1 As Label
    Friend WithEvents ChkLBal As CheckBox
    Friend WithEvents ChkLClosBal As CheckBox
    Friend WithEvents ChkLInvRndOff As CheckBox
    Friend WithEvents ChkLAdvance As CheckBox
    Friend WithEvents ChkLExpend As CheckBox
    Friend WithEvents ChkLTDS As CheckBox
    Friend WithEvents ChkLInvClrnce As CheckBox
    Friend WithEvents ChkLCNote As CheckBox
    Friend WithEvents ChkLDNote As CheckBox
    Friend WithEvents ChkLSale As CheckBox
    Friend WithEvents ChkLPurc As CheckBox
    Friend WithEvents ChkLJour As CheckBox
    Friend WithEvents ChkLCash As CheckBox
    Friend WithEvents ChkLBank As CheckBox
    Friend WithEvents ChkLOpBal As CheckBox

    Private Sub btn_exit_Click(sender As Object, e As EventArgs) Handles btn_exit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Options are checked top-down, so the first checked one wins. When none of the six named
    ''' options is checked, the flag is 6, which runs every stage. Invoice clearance uses 7 rather
    ''' than 6 so that 6 stays the catch-all.
    ''' </summary>
    Private Sub BtnRectify_Click(sender As Object, e As EventArgs) Handles BtnRectify.Click
        Dim RectFlg As Integer
        If Me.RdMaster.Checked = True Then
            RectFlg = 1
        ElseIf Me.RdBalance.Checked = True Then
            RectFlg = 2
        ElseIf Me.rdLedger.Checked = True Then
            RectFlg = 3
        ElseIf Me.RdInventory.Checked = True Then
            RectFlg = 4
        ElseIf Me.rdVerifyDataSet.Checked = True Then
            RectFlg = 5
        ElseIf Me.rdInvoiceClearance.Checked = True Then
            RectFlg = 7 'For Rectify only fory Cleared Entries
        Else
            RectFlg = 6
        End If
        ' DRect does all its work before returning, so the form closes only after the
        ' rectification and its completion message have finished.
        DRect(RectFlg)
        btn_exit_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Runs on every close, whether from Exit, Escape, Alt+F4 or after a rectification.
    ''' </summary>
    Private Sub DataRectify_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        MDISAcc.ToolStrip2.Visible = True
        ' When ShButton is False, the Tools drop-down is reopened with the rectifier item
        ' selected.
        If Tool.ShButton = False Then
            MDISAcc.toolstripTools.ShowDropDown()
            MDISAcc.DATARECTIFIERToolStripMenuItem.Select()
        End If
    End Sub

    ''' <summary>
    ''' F10 is the keyboard route to Rectify; Escape and Alt+F4 are marked handled and go through
    ''' the same close as the Exit button.
    ''' </summary>
    Private Sub DataRectify_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F10 Then
            BtnRectify_Click(sender, e)
        ElseIf e.KeyCode = Keys.Escape Or e.Alt And e.KeyCode = Keys.F4 Then
            e.Handled = True
            btn_exit_Click(sender, e)
        End If
    End Sub

    Private Sub DataRectify_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The form is hidden while Tool.SetFrmLocation positions it and then shown, so it does not
        ' first appear at its default spot; the main window's status text takes this form's title.
        Me.Hide()
        Tool.SetFrmLocation(Me)
        MDISAcc.tStripNeMo.Text = LblTitle.Text
        Me.Show()
        Me.RdMaster.Focus()
    End Sub

    ''' <summary>
    ''' Forwards key presses from these four options to Tool.ContKyDwn.
    ''' </summary>
    Private Sub CboFrom_KeyDown(sender As Object, e As KeyEventArgs) Handles RdBalance.KeyDown, RdMaster.KeyDown, RdAll.KeyDown, RdInventory.KeyDown
        Tool.ContKyDwn(sender, e.KeyCode)
    End Sub

    ''' <summary>
    ''' Flags 1 and 2 share one sequence; 3 is ledger-selective, 4 inventory, 5 database verify, 7
    ''' cleared entries, and any other positive value runs the full pass. Zero or a negative flag
    ''' does nothing, and the result is always True.
    ''' </summary>
    Public Function DRect(ByVal Flag As Integer) As Object
        If Flag > 0 Then
            Me.LblOpt.Visible = True : Me.ProgressBar1.Visible = True
            Select Case Flag
                Case 1, 2 'Master or Balance Forwards
                    Transactions.RefreshOpBalRecord() : UpDtClrBalFiles(Flag) : Rct_BalRoundoff() : Transactions.UpDtClBal()
                Case 3 'ACCOUNT LEDGER
                    ' Ledger rows whose debit or credit account is 0 are deleted before any
                    ' rebuild runs.
                    Call Tool.DBQuery(Tool.structY.Con, "DELETE FROM LEDGER WHERE DbAcc = 0 OR CrAcc = 0")
                    ' Opening and closing balances are rebuilt together when either box is
                    ' checked.
                    If ChkLOpBal.Checked = True Or ChkLClosBal.Checked = True Then Transactions.RefreshOpBalRecord() : UpDtClrBalFiles(Flag)
                    '---------------------------For Selective UPPING
                    Dim dFlg As Integer = 0
                    If ChkLBank.Checked = True Then Rct_BCUpDt(dFlg)
                    If ChkLCash.Checked = True Then Rct_CashUpDt(dFlg)
                    If ChkLJour.Checked = True Then Rct_JourUpDt(dFlg)
                    If ChkLPurc.Checked = True Then Rct_PsUpDt(dFlg, -1)
                    If ChkLSale.Checked = True Then Rct_PsUpDt(dFlg)
                    If ChkLCNote.Checked = True Then Rct_PsRetUpDt(dFlg, -1)
                    If ChkLDNote.Checked = True Then Rct_PsRetUpDt(dFlg)
                    ' One note update covers both credit and debit notes, so it runs once if
                    ' either box is checked.
                    If ChkLCNote.Checked = True Or ChkLDNote.Checked = True Then Rct_NoteUpDt(dFlg)

                    If ChkLInvClrnce.Checked = True Then Rct_Clearance()
                    If ChkLTDS.Checked = True Then UpdtTDSDetail()
                    ' The purchase and credit-note boxes share the call that passes True; the sale
                    ' and debit-note boxes share the one without it.
                    If ChkLPurc.Checked = True Or ChkLCNote.Checked = True Then Rct_GPsUpDt(dFlg, True)
                    If ChkLSale.Checked = True Or ChkLDNote.Checked = True Then Rct_GPsUpDt(dFlg)
                    If ChkLExpend.Checked = True Then Rct_GExpenditure(dFlg)
                    If ChkLAdvance.Checked = True Then Rct_Advance()
                    If ChkLInvClrnce.Checked = True Then Rct_AgencyUpdateInvClr()

                    ' Runs whatever boxes are checked, after all selected updates, so round-off
                    ' and closing balances come after them.
                    Rct_BalRoundoff() : Transactions.UpDtClBal() 'Update ClosingBalance
                Case 4 'Inventory
                    GoodsRectify() : GGoodsRectify()
                Case 5
                    DatabaseRectify()
                    Call Tool.DBQuery(Tool.structY.Con, "DELETE FROM LEDGER WHERE DbAcc = 0 OR CrAcc = 0")
                ' Touches only cleared entries and the agency invoice-clearance update; no ledger
                ' deletion or balance refresh happens here.
                Case 7   'For Rectify only for Cleared count
                    Dim Flg As Integer = 0
                    Rct_GPsClrRectify(Flg)
                    Rct_AgencyUpdateInvClr()
                Case Else
                    ' Same steps as case 3, except that opening balances are always refreshed and
                    ' inventory and database rectification follow at the end.
                    Call Tool.DBQuery(Tool.structY.Con, "DELETE FROM LEDGER WHERE DbAcc = 0 OR CrAcc = 0")
                    Transactions.RefreshOpBalRecord() : UpDtClrBalFiles(Flag)
                    '---------------------------For Complete UPPING
                    Dim Flg As Integer = 0
                    If ChkLBank.Checked = True Then Rct_BCUpDt(Flg)
                    If ChkLCash.Checked = True Then Rct_CashUpDt(Flg)
                    If ChkLJour.Checked = True Then Rct_JourUpDt(Flg)
                    If ChkLPurc.Checked = True Then Rct_PsUpDt(Flg, -1)
                    If ChkLSale.Checked = True Then Rct_PsUpDt(Flg)
                    If ChkLCNote.Checked = True Then Rct_PsRetUpDt(Flg, -1)
                    If ChkLDNote.Checked = True Then Rct_PsRetUpDt(Flg)
                    If ChkLCNote.Checked = True Or ChkLDNote.Checked = True Then Rct_NoteUpDt(Flg)
                    If ChkLInvClrnce.Checked = True Then Rct_Clearance()
                    If ChkLTDS.Checked = True Then UpdtTDSDetail()
                    If ChkLPurc.Checked = True Or ChkLCNote.Checked = True Then Rct_GPsUpDt(Flg, True)
                    If ChkLSale.Checked = True Or ChkLDNote.Checked = True Then Rct_GPsUpDt(Flg)
                    If ChkLExpend.Checked = True Then Rct_GExpenditure(Flg)
                    If ChkLAdvance.Checked = True Then Rct_Advance()
                    If ChkLInvClrnce.Checked = True Then Rct_AgencyUpdateInvClr()

                    Rct_BalRoundoff() : Transactions.UpDtClBal() 'Update ClosingBalance
                    GoodsRectify() : GGoodsRectify() : DatabaseRectify()
            End Select
            ' The progress controls shown at the start are hidden before the completion message
            ' appears.
            Me.LblOpt.Visible = False : Me.ProgressBar1.Visible = False
            MsgBox("Data Rectification completed !", MsgBoxStyle.Information)
        End If
        Return True
    End Function
End Class
End Namespace
