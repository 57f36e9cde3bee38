Namespace DataEntry
Partial Public Class EntryForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls. Assigning a new control to one of
    ''' these fields moves its handlers to that new control.
    ''' </summary>
    Friend WithEvents goodsText7Label As Label
    Friend WithEvents goodsText7TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents goodsText6Label As Label
    Friend WithEvents goodsText6TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents goodsText5Label As Label
    Friend WithEvents goodsText5TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents goodsDate2Label As Label
    Friend WithEvents goodsDate1Label As Label
    Friend WithEvents goodsNum4Label As Label
    Friend WithEvents goodsNum4TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents goodsNum3Label As Label
    Friend WithEvents goodsNum3TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents goodsNum2Label As Label
    Friend WithEvents goodsNum2TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents goodsNum1Label As Label
    Friend WithEvents goodsNum1TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents goodsText4Label As Label
    Friend WithEvents goodsText4TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents goodsText3Label As Label
    Friend WithEvents goodsText3TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents goodsText2Label As Label
    Friend WithEvents goodsText2TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents goodsText1Label As Label
    Friend WithEvents goodsText1TextBox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents captionLabelOneThirtyOne As Label
    Friend WithEvents moreDetailButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents goodsNameColumn As DataGridViewTextBoxColumn
    Friend WithEvents quantityColumn As DataGridViewTextBoxColumn
    Friend WithEvents rateColumn As DataGridViewTextBoxColumn
    Friend WithEvents totalAmountColumn As DataGridViewTextBoxColumn
    Friend WithEvents goodsColumn As DataGridViewTextBoxColumn
    Friend WithEvents goodsRemarkColumn As DataGridViewTextBoxColumn
    Friend WithEvents column1 As DataGridViewTextBoxColumn
    Friend WithEvents column2 As DataGridViewTextBoxColumn
    Friend WithEvents goodsSerialNoColumn As DataGridViewTextBoxColumn
    Friend WithEvents batchIdColumn As DataGridViewTextBoxColumn
    Friend WithEvents goodsText1Column As DataGridViewTextBoxColumn
    Friend WithEvents goodsText2Column As DataGridViewTextBoxColumn
    Friend WithEvents goodsText3Column As DataGridViewTextBoxColumn
    Friend WithEvents goodsText4Column As DataGridViewTextBoxColumn
    Friend WithEvents goodsText5Column As DataGridViewTextBoxColumn
    Friend WithEvents goodsText6Column As DataGridViewTextBoxColumn
    Friend WithEvents goodsText7Column As DataGridViewTextBoxColumn
    Friend WithEvents goodsText8Column As DataGridViewTextBoxColumn
    Friend WithEvents goodsNumber1Column As DataGridViewTextBoxColumn
    Friend WithEvents goodsNumber2Column As DataGridViewTextBoxColumn
    Friend WithEvents goodsNumber3Column As DataGridViewTextBoxColumn
    Friend WithEvents goodsNumber4Column As DataGridViewTextBoxColumn
    Friend WithEvents goodsDate1Column As DataGridViewTextBoxColumn
    Friend WithEvents goodsDate2Column As DataGridViewTextBoxColumn
    Friend WithEvents challanA5Button As Button
    Friend WithEvents a5CrButton As Button
    Friend WithEvents a5DbButton As Button
    Friend WithEvents closingStockLabel As Label
    Friend WithEvents selectAllCheckBox As CheckBox

    ''' <summary>
    ''' Runs on every close path (close box, Close call, owner shutdown), so the main window's menu
    ''' is always restored, whatever way this form is closed. It never sets e.Cancel, so it does not
    ''' stop the close itself.
    ''' </summary>
    Private Sub OnFormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' The menu bar is made visible first and the reports drop-down opened before an item is
        ' selected, so the selection in the next lines lands on a visible, open menu.
        App.Forms2.MainForm.Current.MainMenu.Visible = True : App.Forms2.MainForm.Current.ReportsMenuItem.ShowDropDown()
        ' AutoStart picks which item gets the focus: the declaration item when it is True,
        ' otherwise the default item.
        If AutoStart = True Then
            App.Forms2.MainForm.Current.DeclarationMenuItem.Select()
        Else
            App.Forms2.MainForm.Current.DefaultMenuItem.Select()
        End If
    End Sub

End Class
End Namespace
