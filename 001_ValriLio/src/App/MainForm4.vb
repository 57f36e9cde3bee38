' Declares the controls and a few integer fields and constants for a Windows Forms window, marked
' with the DesignerGenerated attribute that the Windows Forms Designer uses for classes it
' maintains. Each control is held in a Friend WithEvents field, so code anywhere in the same
' assembly can reach it, and any handler bound with a Handles clause stays attached to whatever
' instance the field currently holds. The controls are grouped under several Panel fields and one
' TabControl with four TabPage fields. Two public constants, five private constants and two
' integer fields carry mode, stage and page numbers; none of the fields is given an initial value,
' so all start at zero.
Namespace App
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainForm4
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents means that assigning a new Button to this field detaches handlers declared with
    ''' Handles btnExt from the old instance and attaches them to the new one, so replacing a
    ''' control at run time keeps its event wiring.
    ''' </summary>
    Friend WithEvents btnExt As System.Windows.Forms.Button
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblLabel3 As System.Windows.Forms.Label
    ''' <summary>
    ''' Typed as the library's MyTextbox rather than the standard TextBox used for the fields
    ''' further down, so only the members that type exposes are available here and the two kinds
    ''' cannot be swapped without changing the declaration.
    ''' </summary>
    Friend WithEvents txtAckNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents cmbStatus As System.Windows.Forms.ComboBox
    Friend WithEvents lblLabel4 As System.Windows.Forms.Label
    Friend WithEvents cmbFlMethod As System.Windows.Forms.ComboBox
    Friend WithEvents lblLabel5 As System.Windows.Forms.Label
    Friend WithEvents cmbFilled As System.Windows.Forms.ComboBox
    Friend WithEvents lblLabel7 As System.Windows.Forms.Label
    ''' <summary>
    ''' Date entry here uses the library's MyDate control, while the two date-of-birth fields
    ''' further down are MaskedTextBox controls, so code that reads dates from this form has to
    ''' handle both control types.
    ''' </summary>
    Friend WithEvents txtFlDt As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents lblLabel8 As System.Windows.Forms.Label
    Friend WithEvents btnRetSave As System.Windows.Forms.Button
    Friend WithEvents lblLabel10 As System.Windows.Forms.Label
    Friend WithEvents txtRetDue As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents lblLabel15 As System.Windows.Forms.Label
    Friend WithEvents txtPrevRefNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblLabel16 As System.Windows.Forms.Label
    Friend WithEvents txtPrevSubDt As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents lblLabel19 As System.Windows.Forms.Label
    ''' <summary>
    ''' A Panel's Visible and Enabled settings apply to every control placed inside it, so hiding
    ''' one of these panels hides its whole group at once.
    ''' </summary>
    Friend WithEvents pnlRetDet As System.Windows.Forms.Panel
    Friend WithEvents cmbItrNo As System.Windows.Forms.ComboBox
    Friend WithEvents lblLabel30 As System.Windows.Forms.Label
    Friend WithEvents cboRetThru As System.Windows.Forms.ComboBox
    Friend WithEvents lblLabel29 As System.Windows.Forms.Label
    Friend WithEvents txtRStatus As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblLabel32 As System.Windows.Forms.Label
    Friend WithEvents pnlRevDet As System.Windows.Forms.Panel
    Friend WithEvents btnOtherAYHistory As System.Windows.Forms.Button
    Friend WithEvents pnlOLTool As System.Windows.Forms.Panel
    Friend WithEvents chkOptRS As System.Windows.Forms.CheckBox
    Friend WithEvents btnDirectDataCollection As System.Windows.Forms.Button
    Friend WithEvents btnRetHistory As System.Windows.Forms.Button
    Friend WithEvents chkOptRH As System.Windows.Forms.CheckBox
    Friend WithEvents btnProceed As System.Windows.Forms.Button
    Friend WithEvents chkOptItrv As System.Windows.Forms.CheckBox
    Friend WithEvents chkOptForm As System.Windows.Forms.CheckBox
    Friend WithEvents btnRetStatus As System.Windows.Forms.Button
    Friend WithEvents lblItrVd As System.Windows.Forms.Label
    Friend WithEvents lblRHd As System.Windows.Forms.Label
    Friend WithEvents lblItrfd As System.Windows.Forms.Label
    Friend WithEvents pnlRetDetail As System.Windows.Forms.Panel
    Friend WithEvents btnCsv As System.Windows.Forms.Button
    Friend WithEvents btnRetHBack As System.Windows.Forms.Button
    ''' <summary>
    ''' Declared WithEvents like the other controls, so its cell and selection events can be bound
    ''' with Handles clauses instead of AddHandler calls.
    ''' </summary>
    Friend WithEvents dgItDetail As System.Windows.Forms.DataGridView
    Friend WithEvents lblAssRHName As System.Windows.Forms.Label
    Friend WithEvents pnlReturnInformation As System.Windows.Forms.Panel
    Friend WithEvents lblItrForm As System.Windows.Forms.Label
    Friend WithEvents lblLabel25 As System.Windows.Forms.Label
    Friend WithEvents btnReturHSDet As System.Windows.Forms.Button
    Friend WithEvents btnButton3 As System.Windows.Forms.Button
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents lblRetStatus As System.Windows.Forms.Label
    Friend WithEvents lblRetType As System.Windows.Forms.Label
    Friend WithEvents lblAckNumber As System.Windows.Forms.Label
    Friend WithEvents lblRFilingDate As System.Windows.Forms.Label
    Friend WithEvents lblAssRSName As System.Windows.Forms.Label
    Friend WithEvents lblLabel14 As System.Windows.Forms.Label
    Friend WithEvents lblLabel9 As System.Windows.Forms.Label
    Friend WithEvents lblLabel20 As System.Windows.Forms.Label
    Friend WithEvents lblLabel24 As System.Windows.Forms.Label
    Friend WithEvents pnlProfileData As System.Windows.Forms.Panel
    ''' <summary>
    ''' Four TabPage fields are declared for this TabControl: tabPage1, tabPage2, tabPage4 and
    ''' tabPage5.
    ''' </summary>
    Friend WithEvents tabAssInfo As System.Windows.Forms.TabControl
    Friend WithEvents tabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents lblAadharLinked As System.Windows.Forms.Label
    Friend WithEvents lblAadhar As System.Windows.Forms.Label
    Friend WithEvents lblLabel1 As System.Windows.Forms.Label
    Friend WithEvents txtAssPan As System.Windows.Forms.TextBox
    Friend WithEvents txtAssStatus As System.Windows.Forms.TextBox
    Friend WithEvents txtAssGender As System.Windows.Forms.TextBox
    Friend WithEvents txtAssAddr As System.Windows.Forms.TextBox
    Friend WithEvents txtAssName As System.Windows.Forms.TextBox
    Friend WithEvents lblLabel18 As System.Windows.Forms.Label
    Friend WithEvents lblLabel6 As System.Windows.Forms.Label
    Friend WithEvents lblAddr As System.Windows.Forms.Label
    Friend WithEvents lblLabel23 As System.Windows.Forms.Label
    ''' <summary>
    ''' MaskedTextBox keeps the mask's literal characters in Text by default (TextMaskFormat is
    ''' IncludeLiterals), so an untouched field can still return separators rather than an empty
    ''' string; check MaskCompleted or change TextMaskFormat before parsing a date.
    ''' </summary>
    Friend WithEvents dtpAssDob As System.Windows.Forms.MaskedTextBox
    Friend WithEvents lblLabel17 As System.Windows.Forms.Label
    Friend WithEvents tabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents pnlUserContact As System.Windows.Forms.Panel
    Friend WithEvents txtSecEmailId As System.Windows.Forms.TextBox
    Friend WithEvents txtSecMobileNo As System.Windows.Forms.TextBox
    Friend WithEvents txtEmailId As System.Windows.Forms.TextBox
    Friend WithEvents txtMobileNo As System.Windows.Forms.TextBox
    Friend WithEvents lblSecEmailId As System.Windows.Forms.Label
    Friend WithEvents lblSecMobileNo As System.Windows.Forms.Label
    Friend WithEvents lblEmail As System.Windows.Forms.Label
    Friend WithEvents lblMobile As System.Windows.Forms.Label
    ''' <summary>
    ''' A second contact panel, separate from pnlUserContact, holding the two PIN text boxes
    ''' together with their own Save and Cancel buttons.
    ''' </summary>
    Friend WithEvents pnlUserContactStep2 As System.Windows.Forms.Panel
    Friend WithEvents btnCancelContactStep2 As System.Windows.Forms.Button
    Friend WithEvents btnSaveContactStep2 As System.Windows.Forms.Button
    Friend WithEvents txtEmailPin As System.Windows.Forms.TextBox
    Friend WithEvents lblLabel27 As System.Windows.Forms.Label
    Friend WithEvents txtMobilePin As System.Windows.Forms.TextBox
    Friend WithEvents lblLabel28 As System.Windows.Forms.Label
    Friend WithEvents tabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents lblLabel11 As System.Windows.Forms.Label
    Friend WithEvents txtContactPan As System.Windows.Forms.TextBox
    Friend WithEvents txtDesignation As System.Windows.Forms.TextBox
    Friend WithEvents txtFirstName As System.Windows.Forms.TextBox
    Friend WithEvents txtMiddleName As System.Windows.Forms.TextBox
    Friend WithEvents txtSurname As System.Windows.Forms.TextBox
    Friend WithEvents dtpRoDob As System.Windows.Forms.MaskedTextBox
    Friend WithEvents lblLabel12 As System.Windows.Forms.Label
    Friend WithEvents lblLabel13 As System.Windows.Forms.Label
    Friend WithEvents lblLabel21 As System.Windows.Forms.Label
    Friend WithEvents lblLabel22 As System.Windows.Forms.Label
    Friend WithEvents lblLabel26 As System.Windows.Forms.Label
    Friend WithEvents tabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents txtWStatus As System.Windows.Forms.TextBox
    Friend WithEvents txtWEmail As System.Windows.Forms.TextBox
    Friend WithEvents txtWBld As System.Windows.Forms.TextBox
    Friend WithEvents txtWWard As System.Windows.Forms.TextBox
    Friend WithEvents lblLabel47 As System.Windows.Forms.Label
    Friend WithEvents txtWAc As System.Windows.Forms.TextBox
    Friend WithEvents lblLabel31 As System.Windows.Forms.Label
    Friend WithEvents btnDownloadTool As System.Windows.Forms.Button

    ''' <summary>
    ''' Starts at zero, which matches none of the Stage or Mode constants below, so until it is
    ''' assigned it equals no named step.
    ''' </summary>
    Private _currentStep As Integer
    ''' <summary>
    ''' Public constants are copied into the calling code when it is compiled, so other assemblies
    ''' that read MainForm4.ModeOne or ModeTwo keep the old value until they are recompiled after a
    ''' change.
    ''' </summary>
    Public Const ModeOne As Integer = 1
    Public Const ModeTwo As Integer = 2

    ''' <summary>
    ''' A public field with no property wrapper, so any Integer, including zero or a negative
    ''' number, can be stored from outside the class without validation.
    ''' </summary>
    Public PageNumber As Integer

    ''' <summary>
    ''' A Const with no access modifier inside a class is Private in Visual Basic. StageOne and
    ''' StageTwo have the same values as ModeOne and ModeTwo, so an integer holding 1 or 2 cannot
    ''' show by its value alone whether it means a mode or a stage.
    ''' </summary>
    Const StageOne As Integer = 1
    Const StageTwo As Integer = 2
    Const StageThree As Integer = 3
    Const StageFour As Integer = 4
    Const StageFive As Integer = 5

End Class
End Namespace
