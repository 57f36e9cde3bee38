Namespace ValriLio
Partial Class GPurcSale
    Inherits System.Windows.Forms.Form

    Friend WithEvents TxtGdCommRate As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtGdCommEligible As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label197 As Label
    Friend WithEvents TxtGdCommSlab As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents PnlGDCommGrd As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents Label190 As Label
    Friend WithEvents TxtGdTotRate As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnGdCommNew As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnGdCommRem As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents DgGDComm As DataGridView
    Friend WithEvents DgGdComSlab As DataGridViewTextBoxColumn
    Friend WithEvents DgGdComElg As DataGridViewTextBoxColumn
    Friend WithEvents DgGdComRt As DataGridViewTextBoxColumn
    Friend WithEvents DgGdComAmt As DataGridViewTextBoxColumn
    Friend WithEvents DgGdComGSrno As DataGridViewTextBoxColumn
    Friend WithEvents DgGdComSrno As DataGridViewTextBoxColumn
    Friend WithEvents BtnGdCommMod As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnRateDet As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlCS26det As Panel
    Friend WithEvents DtGDate2cs26 As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents DtGDate1cs26 As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents LblGDate2cs26 As Label
    Friend WithEvents LblGDate1cs26 As Label
    Friend WithEvents TxtSGSTIN As MaskedTextBox
    Friend WithEvents Label192 As Label
    Friend WithEvents TxtGText1cs27 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label188 As Label
    Friend WithEvents Lblqdymreg As Label
    Friend WithEvents DgPName As DataGridViewTextBoxColumn
    Friend WithEvents DgPType As DataGridViewTextBoxColumn
    Friend WithEvents DgPTypeStr As DataGridViewTextBoxColumn
    Friend WithEvents DgPMGSTNo As DataGridViewTextBoxColumn
    Friend WithEvents DgPCLBAL As DataGridViewTextBoxColumn
    Friend WithEvents DgPUDYMREGNO As DataGridViewTextBoxColumn
    Friend WithEvents DgPArea As DataGridViewTextBoxColumn
    Friend WithEvents DgPCity As DataGridViewTextBoxColumn
    Friend WithEvents DgPSrNo As DataGridViewTextBoxColumn
End Class
End Namespace
