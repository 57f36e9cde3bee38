Namespace ValriLio
Partial Class GSTR2B
    Inherits System.Windows.Forms.Form

    Friend WithEvents PnlMain As Panel
    Friend WithEvents BtnIMPGSEZ As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnIMPG As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnISDA As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnISD As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnCDNRA As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnCDNR As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnB2BA As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnB2B As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnITCnotAvail As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnITCAvail As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents LblProcess As Label
    Friend WithEvents pnlGrid As Panel
    Friend WithEvents LblCount As Label
    Friend WithEvents LblNetval As Label
    Friend WithEvents LblSGST As Label
    Friend WithEvents LblIGST As Label
    Friend WithEvents LblCGST As Label
    Friend WithEvents LblCESS As Label
    Friend WithEvents Label136 As Label
    Friend WithEvents Label132 As Label
    Friend WithEvents Label138 As Label
    Friend WithEvents Label140 As Label
    Friend WithEvents Label142 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents TxtSearch As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblSearch As Label
    Friend WithEvents BtnPrint As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents lblQMonth As Label
    Friend WithEvents cmbMonth As ComboBox
    Friend WithEvents PnlMonth As Panel
    Friend WithEvents BtnProceed As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlSummary As Panel
    Friend WithEvents LblSummary As Label
    Friend WithEvents DgSummary As DataGridView
    Friend WithEvents lblHeader As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents DgGrid As DataGridView
    Friend WithEvents pnlHelp As Panel
    Friend WithEvents btnHSelect As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents CmbHState As ComboBox
    Friend WithEvents Lblstate As Label
    Friend WithEvents CmbType As ComboBox
    Friend WithEvents BtnHclose As Button
    Friend WithEvents txtHSearch As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblHcnt As Label
    Friend WithEvents LblACC As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents LblTitle As Label
    Friend WithEvents dgHelp As DataGridView
End Class
End Namespace
