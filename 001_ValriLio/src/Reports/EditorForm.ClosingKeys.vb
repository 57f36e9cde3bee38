' Declares the report editor form's controls and handles two form-level events. Closing the form
' shows the main menu bar again and, unless every form is being closed, reopens the reports menu
' with one of two items selected. Key presses map function keys to the form's actions. Each
' shortcut is guarded by the enabled or visible state of the matching control, so it only does
' what the screen currently allows.
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json.JsonConvert
Imports System.Security.Cryptography
Imports System.Data.OleDb
Imports System.Globalization.CultureInfo

Namespace Reports
Partial Public Class EditorForm
    Inherits Form

    ''' <summary>
    ''' Declared WithEvents so that Handles clauses in this class can bind handlers to these
    ''' controls.
    ''' </summary>
    Friend WithEvents balanceTextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents groupTypeLabel As Label
    Friend WithEvents saveButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents backButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents titleLabel As Label
    Friend WithEvents printPriceButton As Button
    Friend WithEvents massUpdatePriceButton As Button
    Friend WithEvents purchasePricePanel As Panel
    Friend WithEvents updatePriceButton As Button
    Friend WithEvents masterRadioButton As RadioButton
    Friend WithEvents latestRadioButton As RadioButton
    Friend WithEvents highestRadioButton As RadioButton
    Friend WithEvents captionLabel8 As Label
    Friend WithEvents lowestRadioButton As RadioButton
    Friend WithEvents averageRadioButton As RadioButton
    Friend WithEvents backUpdatePriceButton As Button
    Friend WithEvents refreshButton As Button
    ''' <summary>
    ''' Check box and text columns of the editor grid, declared WithEvents like the controls above.
    ''' </summary>
    Friend WithEvents markColumn As DataGridViewCheckBoxColumn
    Friend WithEvents groupNameColumn As DataGridViewTextBoxColumn
    Friend WithEvents groupTypeColumn As DataGridViewTextBoxColumn
    Friend WithEvents balanceQtyColumn As DataGridViewTextBoxColumn
    Friend WithEvents purchaseRateColumn As DataGridViewTextBoxColumn
    Friend WithEvents balanceValueColumn As DataGridViewTextBoxColumn
    Friend WithEvents currentSaleColumn As DataGridViewTextBoxColumn
    Friend WithEvents currentSaleValueColumn As DataGridViewTextBoxColumn
    Friend WithEvents openingBalanceColumn As DataGridViewTextBoxColumn
    Friend WithEvents openingRateColumn As DataGridViewTextBoxColumn
    Friend WithEvents openingValueColumn As DataGridViewTextBoxColumn
    Friend WithEvents purchaseColumn As DataGridViewTextBoxColumn
    Friend WithEvents saleColumn As DataGridViewTextBoxColumn
    Friend WithEvents purchaseReturnColumn As DataGridViewTextBoxColumn
    Friend WithEvents saleReturnColumn As DataGridViewTextBoxColumn
    Friend WithEvents produceColumn As DataGridViewTextBoxColumn
    Friend WithEvents consumeColumn As DataGridViewTextBoxColumn
    Friend WithEvents otherPurchaseColumn As DataGridViewTextBoxColumn
    Friend WithEvents otherSaleColumn As DataGridViewTextBoxColumn
    Friend WithEvents storageColumn As DataGridViewTextBoxColumn
    Friend WithEvents remarkColumn As DataGridViewTextBoxColumn
    Friend WithEvents groupCodeColumn As DataGridViewTextBoxColumn
    Friend WithEvents serialNoColumn As DataGridViewTextBoxColumn
    Friend WithEvents challanInColumn As DataGridViewTextBoxColumn
    Friend WithEvents challanOutColumn As DataGridViewTextBoxColumn

    Private Sub HandleFormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        App.Forms2.MainForm.Instance.MainMenuBar.Visible = True
        ' When all forms are closing at once, the reports menu is not reopened, so only the menu
        ' bar is restored.
        If Not App.Forms.DataHelpers.IsClosingAll Then
            App.Forms2.MainForm.Instance.ReportsMenu.ShowDropDown()
            ' Selects the default report item when noiphatselect still equals StartState, and the
            ' active report item otherwise.
            If noiphatselect = StartState Then
                App.Forms2.MainForm.Instance.DefaultReportItem.Select()
            Else
                App.Forms2.MainForm.Instance.ActiveReportItem.Select()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Branches are tested in order and only the first match runs; VB's And does not short-circuit,
    ''' so both sides of each guard are evaluated.
    ''' </summary>
    Private Sub HandleKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F2 And GetButton03.Enabled Then
            Me.OnOpenSearchClicked(sender, e)
        ElseIf e.KeyCode = Keys.F3 Then
            ' Edit needs at least one grid row, so with an empty grid F3 does nothing.
            If GetDataGrid.Rows.Count > 0 And GetButton04.Enabled Then OnEditClicked(sender, e)
        ElseIf e.KeyCode = Keys.F4 And Not e.Alt Then
            If GetDataGrid.Rows.Count > 0 And GetButton05.Enabled Then OnDeleteClicked(sender, e)
        ElseIf e.KeyCode = Keys.F5 And printPriceButton.Visible Then
            CheckQuantity(sender, e)
        ElseIf e.KeyCode = Keys.F6 And massUpdatePriceButton.Visible Then
            ' F6 works in two steps: a press while the purchase price panel is hidden calls
            ' ShowPanel, and a press while it is visible calls CalculateRows.
            If purchasePricePanel.Visible Then CalculateRows(sender, e) Else ShowPanel(sender, e)
        ElseIf e.KeyCode = Keys.F8 Then
            ' PerformClick raises the button's Click event, so the button's own handler does the
            ' work.
            If GetGridPanel.Enabled Then GetButton01.PerformClick()
        ElseIf e.KeyCode = Keys.F9 Then
            If GetGridPanel.Enabled Then GetButton02.PerformClick()
        ElseIf e.KeyCode = Keys.F10 Then
            ' F10 saves while the entry panel is shown and otherwise acts like Back.
            If GetEntryPanel.Visible Then OnSaveClicked(sender, e) Else OnBackClicked(sender, e)
        ElseIf e.KeyCode = Keys.Escape Or (e.Alt And e.KeyCode = Keys.F4) Then
            ' Marks the key as handled before going back.
            e.Handled = True
            OnBackClicked(sender, e)
        End If
    End Sub
End Class
End Namespace
