' Closes back to the main form's adjustment panel and sends keyboard shortcuts to whichever of
' this form's overlay panels is showing. The WithEvents fields hold the form's controls: asset,
' balance, price and total boxes, closing-stock combos and buttons, bill prefix and postfix boxes,
' and option checkboxes. On closing, ClosePending is reset and the main form's adjustment panel is
' shown again, and unless Cphv is set a dropdown opens and a date box there takes focus. The key
' handler reads the Visible state of several panels and SecondaryPanel.Enabled, so which panels
' are showing decides what each key does.
Namespace App.Forms
Partial Public Class DataEntryForm3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets any Handles clause in this class attach directly to these controls.
    ''' </summary>
    Friend WithEvents AssetLabel As Label
    Friend WithEvents AssetTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents AssetCodeLabel As Label
    Friend WithEvents AssetNameLabel As System.Windows.Forms.Label
    Friend WithEvents InventoryLabel As System.Windows.Forms.Label
    Friend WithEvents ValueLabel As System.Windows.Forms.Label
    Friend WithEvents BalanceTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents PriceTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CurrencyLabel As System.Windows.Forms.Label
    Friend WithEvents TotalTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents DefaultAcTypeSearchButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ImportAccountCombo As System.Windows.Forms.ComboBox
    Friend WithEvents ClosingBalanceLabel As System.Windows.Forms.Label
    Friend WithEvents ClubInvoiceCheck As System.Windows.Forms.CheckBox
    Friend WithEvents ManualCheck As System.Windows.Forms.CheckBox
    Friend WithEvents DeleteJournalCheck As System.Windows.Forms.CheckBox
    Friend WithEvents NotDeclaredCheck As System.Windows.Forms.CheckBox
    Friend WithEvents CustomerBillLabel As System.Windows.Forms.Label
    Friend WithEvents BillPrefixLabel As System.Windows.Forms.Label
    Friend WithEvents BillPrefixTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BillPostfixLabel As System.Windows.Forms.Label
    Friend WithEvents BillPostfixTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CustomerBillCheck As System.Windows.Forms.CheckBox
    Friend WithEvents DebitNoteButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ClosingStockPanel As System.Windows.Forms.Panel
    Friend WithEvents StockSummaryButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents CollectClosingStockButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents AccountBalanceLabel As System.Windows.Forms.Label
    Friend WithEvents ClosingBalanceTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ClosingStockAccountCombo As System.Windows.Forms.ComboBox
    Friend WithEvents StockAccountLabel As System.Windows.Forms.Label
    Friend WithEvents GroupClosingStockCombo As System.Windows.Forms.ComboBox
    Friend WithEvents GroupAccountLabel As System.Windows.Forms.Label
    Friend WithEvents AutoCaptureJournalCheck As System.Windows.Forms.CheckBox

#Region "Load & Close"
    Private Sub HandleFormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Cleared on every close, before the main form is touched, whichever branch below runs.
        ClosePending = False
        ' Shown whether or not Cphv is set; only the dropdown and focus steps below depend on it.
        MainForm.pnlPListAdj.Visible = True
        ' When Cphv is set, the adjustment panel is shown again but no dropdown opens and focus is
        ' not moved.
        If Not Cphv Then
            ' Panel04 decides which end of the range gets focus: the "adjustment number" list with
            ' the from-date, or the "adjustment to" list with the to-date.
            If Panel04.Visible Then
                MainForm.cmbPListAdjNo.ShowDropDown()
                MainForm.txtFromDate.Select()
            Else
                MainForm.cmbPListAdjTo.ShowDropDown()
                MainForm.txtTodate.Select()
            End If
        End If
    End Sub
    ''' <summary>
    ''' The branches are checked in a fixed order and only the first visible panel gets the keys. So
    ''' when panels overlap, pnpndd wins over SenaryPanel, then PrimaryPanel, then ContentPanel2,
    ''' and the form's own shortcuts apply only when none of these is visible.
    ''' </summary>
    Private Sub HandleKeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        ' The key tests use Or and And, which evaluate both sides; with plain Boolean operands the
        ' result matches the short-circuit forms.
        If pnpndd.Visible = True Then
            ' Escape and Alt+F4 go to the visible panel's own close routine and are marked
            ' handled.
            If e.KeyCode = Keys.Escape Or (e.Alt = True And e.KeyCode = Keys.F4) Then
                e.Handled = True
                Me.ppnpndd(sender, e)
            End If
        ElseIf SenaryPanel.Visible = True Then
            ' Same Escape and Alt+F4 test as the branch above, routed to this panel's own close
            ' routine.
            If e.KeyCode = Keys.Escape Or (e.Alt = True And e.KeyCode = Keys.F4) Then
                e.Handled = True
                Me.ppndsbct(sender, e)
            End If
        ElseIf PrimaryPanel.Visible = True Then
            ' Function keys in this branch are not marked handled; only Escape and Alt+F4 set
            ' e.Handled.
            If e.KeyCode = Keys.F2 Then
                Me.PrimaryPanelF2Action(sender, e)
            ElseIf e.KeyCode = Keys.F3 Then
                Me.PrimaryPanelF3Action(sender, e)
            ElseIf e.KeyCode = Keys.F4 And Not e.Alt Then
                Me.PrimaryPanelF4Action(sender, e)
            ElseIf e.KeyCode = Keys.F5 Then
                Me.PrimaryPanelF5Action(sender, e)
            ElseIf e.KeyCode = Keys.F6 And SecondaryPanel.Enabled Then
                Me.PrimaryPanelF6Action(sender, e)
            ElseIf e.KeyCode = Keys.F10 And SecondaryPanel.Enabled Then
                Me.PrimaryPanelF10Action(sender, e)
            ElseIf e.KeyCode = Keys.Escape Or (e.Alt = True And e.KeyCode = Keys.F4) Then
                e.Handled = True
                ' While SecondaryPanel is enabled, Escape runs the same routine as F6 instead of
                ' closing, so PrimaryPanel is closed by Escape only once SecondaryPanel is
                ' disabled.
                If SecondaryPanel.Enabled Then
                    Me.PrimaryPanelF6Action(sender, e)
                Else
                    Me.ClosePrimaryPanel(sender, e)
                End If
            End If
        ElseIf ContentPanel2.Visible Then
            If e.KeyCode = Keys.Escape Or (e.Alt = True And e.KeyCode = Keys.F4) Then
                e.Handled = True
                ' The same KeyEventArgs, already marked handled, is passed on to the panel's key
                ' routine.
                Me.pnspef_KeyDown(sender, e)
            ElseIf e.KeyCode = Keys.F9 Then
                Me.btnPnStockSpefc_Click(sender, e)
            ElseIf e.KeyCode = Keys.F10 Then
                Me.ConfirmStockSpecification(sender, e)
            End If
        Else
            ' Reached only when none of the four panels tested above is visible, so these are the
            ' form's own shortcuts.
            If e.KeyCode = Keys.F6 Then
                Me.HandleF6Key(sender, e)
            ElseIf e.KeyCode = Keys.F8 Then
            ElseIf e.KeyCode = Keys.F9 Then
                ' ContentPanel2 was already found hidden by the branch above, so this test is
                ' false whenever this line runs.
                If ContentPanel2.Visible Then
                    Me.btnPnStockSpefc_Click(sender, e)
                ElseIf ContentPanel1.Visible Then
                    ' Runs only when ContentPanel1 is visible; with it hidden, F9 does nothing at
                    ' form level.
                    Me.CaptureTransaction()
                End If

            ElseIf e.KeyCode = Keys.F10 Then
                ' F10 saves without setting e.Handled, unlike the Escape branch below.
                Me.OnSaveClick(sender, e)
            ElseIf e.KeyCode = Keys.Escape Or (e.Alt = True And e.KeyCode = Keys.F4) Then
                e.Handled = True
                ' Escape and Alt+F4 both go through the form's close-click routine rather than
                ' closing the form directly.
                Me.HandleCloseClick(sender, e)
            End If
        End If
    End Sub
#End Region

End Class
End Namespace
