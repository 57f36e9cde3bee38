Namespace App.Forms
Partial Class OptionsForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblPDcity As Label
    Friend WithEvents lblPDarea As Label
    Friend WithEvents lblPDaddress2 As Label
    Friend WithEvents lblPDaddress1 As Label
    Friend WithEvents label12 As Label
    Friend WithEvents label41 As Label
    Friend WithEvents lblPDemail As Label
    Friend WithEvents lblPDmobile2 As Label
    Friend WithEvents lblPDmobile As Label
    Friend WithEvents label13 As Label
    Friend WithEvents label14 As Label
    Friend WithEvents label16 As Label
    Friend WithEvents lblPDinfo1 As Label
    Friend WithEvents btnPdBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents lblPDinfo2 As Label
    Friend WithEvents lblPDinfo3 As Label
    Friend WithEvents lblPDinfo4 As Label
    Friend WithEvents label123 As Label
    Friend WithEvents txtInput1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents label18 As Label
    Friend WithEvents dtDFromDue As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents dtDToDue As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents lblDuePeriod1 As Label
    Friend WithEvents lblDuePeriod As Label
    Friend WithEvents pnlGridList As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents btnChngRate As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents pnlChngRate25 As Panel
    Friend WithEvents btnStyled1 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents label20 As Label
    Friend WithEvents dtDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents cmbRate As ComboBox
    Friend WithEvents btnStyled2 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents label21 As Label
    Friend WithEvents label22 As Label
    Friend WithEvents label27 As Label
    Friend WithEvents pnlDetail As Panel
    Friend WithEvents btnTool1 As myGTOOL.Tools.MyButton
    Friend WithEvents pnlCustSup As Panel
    Friend WithEvents cmbCsCPer As ComboBox
    Friend WithEvents cmbCsVendorId As ComboBox
    Friend WithEvents cmbCsStd As ComboBox
    Friend WithEvents cmbPOpBal As ComboBox
    Friend WithEvents cmbPGType As ComboBox
    Friend WithEvents cmbCsEmail As ComboBox
    Friend WithEvents cmbCsPhone As ComboBox
    Friend WithEvents cmbCsGstNo As ComboBox
    Friend WithEvents cmbCsState As ComboBox
    Friend WithEvents cmbCsPan As ComboBox
    Friend WithEvents cmbCsPIn As ComboBox
    Friend WithEvents cmbCsSrno As ComboBox
    Friend WithEvents cmbCsAdd2 As ComboBox
    Friend WithEvents cmbCsCity As ComboBox
    Friend WithEvents cmbCsAdd1 As ComboBox
    Friend WithEvents cmbCsMobno As ComboBox
    Friend WithEvents cmbCsArea As ComboBox
    Friend WithEvents cmbCsName As ComboBox
    Friend WithEvents chkOption1 As CheckBox
    Friend WithEvents chkPGType As CheckBox
    Friend WithEvents chkCsEmail As CheckBox
    Friend WithEvents chkCsPhone As CheckBox
End Class
End Namespace
