Imports mySWTOOL
Imports myGTOOL
Namespace DataEntry
Partial Public Class DataEntryForm3
    Inherits System.Windows.Forms.Form

    Friend WithEvents EditBox01 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents EditBox02 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents EditBox03 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents InfoLabel01 As System.Windows.Forms.Label
    Friend WithEvents EditBox04 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents EditBox05 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents EditBox06 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents EditBox07 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents EditBox08 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents EditBox09 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents EditBox10 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents EditBox11 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents EditBox12 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents EditBox13 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents EditBox14 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents EditBox15 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents EditBox16 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents EditBox17 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents EditBox18 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents InfoLabel02 As Label
    Friend WithEvents InfoLabel03 As Label
    Friend WithEvents InfoLabel04 As Label
    Friend WithEvents InfoLabel05 As Label
    Friend WithEvents InfoLabel06 As Label
    Friend WithEvents EditBox19 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents HelpBox01 As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents InfoLabel07 As Label
    Friend WithEvents EditBox20 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents HelpBox02 As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents InfoLabel08 As Label
    Friend WithEvents EditBox21 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents HelpBox03 As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents InfoLabel09 As Label
    Friend WithEvents EditBox22 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents HelpBox04 As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents InfoLabel10 As Label
    Friend WithEvents EditBox23 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ActionButton01 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents HelpBox05 As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents InfoLabel11 As Label
    Friend WithEvents InfoLabel12 As Label
    Friend WithEvents InfoLabel13 As Label
    Friend WithEvents EditBox24 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ActionButton02 As mySWTOOL.melraRel.MyButton.StylishButton

#Region "切屏定位"

    ''' <summary>
    ''' This runs in FormClosing, before the form is gone, and does not check e.Cancel, so the main
    ''' window is changed even if the close is later cancelled.
    ''' </summary>
    Private Sub HandleFormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' The panel is shown before any box is selected, because a hidden control cannot take
        ' focus and Select would then do nothing.
        Global.App.Forms2.MainForm.Instance.NavigationPanel.Visible = True

        '打开下拉框
        Global.App.Forms2.MainForm.Instance.MenuDropDown.ShowDropDown()

        '定位指定控件

        If CurrentMode = AddModeValue Then
            ' Only one box gets focus, chosen by the first matching mode. If CurrentMode equals
            ' none of the three values, nothing is selected and focus stays wherever Windows Forms
            ' puts it.
            Global.App.Forms2.MainForm.Instance.FirstEntryBox.Select()

        ElseIf CurrentMode = EditState Then
            ' If EditState ever equals AddModeValue, the earlier branch wins and this box is never
            ' selected.
            Global.App.Forms2.MainForm.Instance.EditEntryBox.Select()
        ElseIf CurrentMode = AdjustmentMode Then

            Global.App.Forms2.MainForm.Instance.AdjustEntryBox.Select()
        End If



    End Sub
#End Region


End Class
End Namespace
