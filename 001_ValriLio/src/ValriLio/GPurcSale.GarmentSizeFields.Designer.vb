Namespace ValriLio
Partial Class GPurcSale
    Inherits System.Windows.Forms.Form

    Friend WithEvents TxtPortNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblPortNo As System.Windows.Forms.Label
    Friend WithEvents LblJGRate As System.Windows.Forms.Label
    Friend WithEvents TxtJGRate As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents TxtDiscAmtI As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtDiscStr As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtDiscR As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents TxtTDSAc As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents lblTDSAc As System.Windows.Forms.Label
    Friend WithEvents txtShowItemCode As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblItemCode As System.Windows.Forms.Label
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents TxtAgCommAc As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents btnGrdRemark As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnSwitch As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents chkAll As System.Windows.Forms.CheckBox
    Friend WithEvents Label121 As System.Windows.Forms.Label
    Friend WithEvents PnlGarm As System.Windows.Forms.Panel
    Friend WithEvents TxtNetMRP As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Friend WithEvents TxtQMRPDisc As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtQMRPDiscRt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label123 As System.Windows.Forms.Label
    Friend WithEvents TxtMRP As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label124 As System.Windows.Forms.Label
    Friend WithEvents LblGQ10 As System.Windows.Forms.Label
    Friend WithEvents LblGQ9 As System.Windows.Forms.Label
    Friend WithEvents LblGQ8 As System.Windows.Forms.Label
    Friend WithEvents LblGQ7 As System.Windows.Forms.Label
    Friend WithEvents LblGQ6 As System.Windows.Forms.Label
    Friend WithEvents LblGQ5 As System.Windows.Forms.Label
    Friend WithEvents LblGQ4 As System.Windows.Forms.Label
    Friend WithEvents LblGQ3 As System.Windows.Forms.Label
    Friend WithEvents LblGQ2 As System.Windows.Forms.Label
    Friend WithEvents LblGQ1 As System.Windows.Forms.Label
    Friend WithEvents TxtQ10 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtQ9 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtQ8 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtQ7 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtQ6 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtQ5 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtQ4 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtQ3 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtQ2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtQ1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label125 As System.Windows.Forms.Label
    Friend WithEvents pnlGarmStock As System.Windows.Forms.Panel
    Friend WithEvents LblStkQ10 As System.Windows.Forms.Label
    Friend WithEvents LblStkQ9 As System.Windows.Forms.Label
    Friend WithEvents LblStkQ8 As System.Windows.Forms.Label
    Friend WithEvents LblStkQ7 As System.Windows.Forms.Label
    Friend WithEvents LblStkQ6 As System.Windows.Forms.Label
    Friend WithEvents LblStkQ5 As System.Windows.Forms.Label
    Friend WithEvents LblStkQ4 As System.Windows.Forms.Label
    Friend WithEvents LblStkQ3 As System.Windows.Forms.Label
    Friend WithEvents LblStkQ2 As System.Windows.Forms.Label
    Friend WithEvents LblStkQ1 As System.Windows.Forms.Label
    Friend WithEvents LblQStock As System.Windows.Forms.Label
End Class
End Namespace
