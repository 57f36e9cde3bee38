Namespace App
Partial Class ReportForm2
    Inherits System.Windows.Forms.Form

    Friend WithEvents filedStatusButton As Button
    Friend WithEvents filedStatusPanel As Panel
    Friend WithEvents statusCloseButton As Button
    Friend WithEvents filedStatusPicker As myGTOOL.Tools.MyDate
    Friend WithEvents fileStatusCombo As ComboBox
    Friend WithEvents dtFiledLabel As Label
    Friend WithEvents label39 As Label
    Friend WithEvents g2aFilterPanel As Panel
    Friend WithEvents revChargeCombo As ComboBox
    Friend WithEvents label42 As Label
    Friend WithEvents cfsCombo As ComboBox
    Friend WithEvents label40 As Label
    Friend WithEvents pmCombo As ComboBox
    Friend WithEvents pmLabel As Label
    Friend WithEvents amndRectifierButton As myGTOOL.Tools.MyButton
    Friend WithEvents withoutRateCheck As CheckBox
    Friend WithEvents iffButton As myGTOOL.Tools.MyButton
    Friend WithEvents iffPanel As Panel
    Friend WithEvents label43 As Label
    Friend WithEvents afterUploadIffPanel As Panel
    Friend WithEvents selectedCountLabel As Label
    Friend WithEvents markedCountLabel As Label
    Friend WithEvents markedForIffRadio As RadioButton
    Friend WithEvents iffInvDetailLabel As Label
    Friend WithEvents reverseIffButton As myGTOOL.Tools.MyButton
    Friend WithEvents resetIffButton As myGTOOL.Tools.MyButton
    Friend WithEvents selRecIffRadio As RadioButton
    Friend WithEvents curRecIffRadio As RadioButton
    Friend WithEvents setIffButton As myGTOOL.Tools.MyButton
    Friend WithEvents beforeUploadIffPanel As Panel
    Friend WithEvents unmarkBeforeUploadButton As myGTOOL.Tools.MyButton
    Friend WithEvents markBeforeUploadIffButton As myGTOOL.Tools.MyButton
    Friend WithEvents iffBackButton As Button
    Friend WithEvents b4SelectedCountLabel As Label
    Friend WithEvents b4WholeMonCountLabel As Label
    Friend WithEvents b4CurCntRecLabel As Label
    Friend WithEvents b4WholeMonInvRadio As RadioButton
    Friend WithEvents b4SelectedRecRadio As RadioButton
    Friend WithEvents b4CurCntRecRadio As RadioButton
    Friend WithEvents iffCombo As ComboBox
    Friend WithEvents label44 As Label
    Friend WithEvents iffUCombo As ComboBox
    Friend WithEvents label45 As Label
    Friend WithEvents afterUploadButton As myGTOOL.Tools.MyButton
    Friend WithEvents beforeUploadButton As myGTOOL.Tools.MyButton
    Friend WithEvents iffHelpButton As myGTOOL.Tools.MyButton
    Friend WithEvents progressBar2 As ProgressBar
    Friend WithEvents gstinLabel As Label
    Friend WithEvents panel2 As Panel
    Friend WithEvents ewbPanel As Panel
    Friend WithEvents ewbButton As myGTOOL.Tools.MyButton
End Class
End Namespace
