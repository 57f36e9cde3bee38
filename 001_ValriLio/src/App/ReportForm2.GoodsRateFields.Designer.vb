Namespace App
    Partial Public Class ReportForm2
        Inherits System.Windows.Forms.Form

        ''' <summary>
        ''' Each field is declared WithEvents, so any Handles clause on it follows whatever control
        ''' the field currently holds. Assigning a new control moves those handlers to the new one,
        ''' and assigning Nothing detaches them.
        ''' </summary>
        Friend WithEvents goodsRadio As System.Windows.Forms.RadioButton
        Friend WithEvents servicesRadio As System.Windows.Forms.RadioButton
        Friend WithEvents tGsValLabel As System.Windows.Forms.Label
        Friend WithEvents cessLabel As System.Windows.Forms.Label
        Friend WithEvents igstLabel As System.Windows.Forms.Label
        Friend WithEvents sgstLabel As System.Windows.Forms.Label
        Friend WithEvents cgstLabel As System.Windows.Forms.Label
        ''' <summary>
        ''' These fields are Friend, so any code in the same assembly can read or replace them
        ''' directly. Renaming one breaks those references and every Handles clause that names it at
        ''' compile time.
        ''' </summary>
        Friend WithEvents cessAmtTextbox As myGTOOL.Tools.MyTextbox
        Friend WithEvents igstAmtTextbox As myGTOOL.Tools.MyTextbox
        Friend WithEvents cGsValTextbox As myGTOOL.Tools.MyTextbox
        Friend WithEvents sRateTextbox As myGTOOL.Tools.MyTextbox
        Friend WithEvents gsIdTextbox As myGTOOL.Tools.MyTextbox
        Friend WithEvents cAmtTextbox As myGTOOL.Tools.MyTextbox
        Friend WithEvents goodsHelpButton As myGTOOL.Tools.MyButton
        Friend WithEvents sAmtTextbox As myGTOOL.Tools.MyTextbox
        Friend WithEvents selectLabel As System.Windows.Forms.Label
        Friend WithEvents proValTextbox As myGTOOL.Tools.MyTextbox
        Friend WithEvents cessRateTextbox As myGTOOL.Tools.MyTextbox
        Friend WithEvents igstRateTextbox As myGTOOL.Tools.MyTextbox
        Friend WithEvents rateLabel As System.Windows.Forms.Label
        Friend WithEvents cgstRateTextbox As myGTOOL.Tools.MyTextbox
        Friend WithEvents rateTextbox As myGTOOL.Tools.MyTextbox
        Friend WithEvents cBackButton As myGTOOL.Tools.MyButton
        Friend WithEvents cSaveButton As myGTOOL.Tools.MyButton
        Friend WithEvents netValLabel As System.Windows.Forms.Label
        Friend WithEvents gsCodeLabel As System.Windows.Forms.Label
        Friend WithEvents gsCodeTextbox As myGTOOL.Tools.MyTextbox
        Friend WithEvents gsNameLabel As System.Windows.Forms.Label
        Friend WithEvents gsNameTextbox As myGTOOL.Tools.MyTextbox
        Friend WithEvents proValLabel As System.Windows.Forms.Label
        Friend WithEvents amendDatePanel As System.Windows.Forms.Panel
        Friend WithEvents oInvNoLabel As System.Windows.Forms.Label
        Friend WithEvents oInvNoTextbox As myGTOOL.Tools.MyTextbox
        Friend WithEvents oInvDateLabel As System.Windows.Forms.Label
        Friend WithEvents oInvDatePicker As myGTOOL.Tools.MyDate
        Friend WithEvents mBackButton As myGTOOL.Tools.MyButton
        Friend WithEvents gsCountLabel As System.Windows.Forms.Label
        Friend WithEvents mSaveButton As myGTOOL.Tools.MyButton
        Friend WithEvents invLabel As System.Windows.Forms.Label
        Friend WithEvents supplyTypeCombo As System.Windows.Forms.ComboBox
        Friend WithEvents posLabel As System.Windows.Forms.Label
        Friend WithEvents supTypeLabel As System.Windows.Forms.Label
        Friend WithEvents gstPayLabel As System.Windows.Forms.Label
        Friend WithEvents gstPayCombo As System.Windows.Forms.ComboBox
    End Class
End Namespace
