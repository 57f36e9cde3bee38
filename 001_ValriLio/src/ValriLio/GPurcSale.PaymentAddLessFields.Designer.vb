Namespace ValriLio
Partial Class GPurcSale
    Inherits System.Windows.Forms.Form

    Friend WithEvents RdPending As System.Windows.Forms.RadioButton
    Friend WithEvents TxtINTEREST As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblINTEREST As System.Windows.Forms.Label
    Friend WithEvents TxtDISCOUNT As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblDISCOUNT As System.Windows.Forms.Label
    Friend WithEvents LblSTATUS As System.Windows.Forms.Label
    Friend WithEvents LblDELDATE As System.Windows.Forms.Label
    Friend WithEvents LblCLRAMT As System.Windows.Forms.Label
    Friend WithEvents TxtCLRAMT As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblPartydet As System.Windows.Forms.Label
    Friend WithEvents BtnPayment As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents txtInvoicevalue As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents txtPendingAmt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtNPack As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblPackages As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents RdRate As System.Windows.Forms.RadioButton
    Friend WithEvents RdValue As System.Windows.Forms.RadioButton
    Friend WithEvents txtDiscVal As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents PnlAddLs As System.Windows.Forms.Panel
    Friend WithEvents TxtALGSTRt5 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtALGSTRt4 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtALGSTRt3 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtALGSTRt2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtALGSTRt1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblMaxGSTRt As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents TxtALigst5 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtALcgst5 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtALsgst5 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtALigst4 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtALcgst4 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtALsgst4 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtALigst3 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtALcgst3 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtALsgst3 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtALigst2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtALcgst2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtALsgst2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtALigst1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtALcgst1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtALsgst1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents TxtALAmt5 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtAL5 As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents TxtALAmt4 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtAL4 As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents TxtALAmt3 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtAL3 As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label83 As System.Windows.Forms.Label
End Class
End Namespace
