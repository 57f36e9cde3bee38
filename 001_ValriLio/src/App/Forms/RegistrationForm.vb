' Declares a Windows Forms dialog's controls, a few instance fields and its construction and
' disposal plumbing. The controls are mainly labels, combo boxes, panels, buttons, date pickers
' and textboxes, drawn from the standard library and the mySWTOOL and myGTOOL libraries. Instance
' fields with initializers get their values after the implicit base constructor call and before
' the body of New runs. Because of that order, f1, f2, ftext, fevent and formload are already set
' when InitializeComponent runs. Disposal releases the components container first and then hands
' off to the base Form.
Imports mySWTOOL
Imports myGTOOL
Imports System.Data.OleDb
Imports Microsoft.Office.Interop

Namespace App.Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class RegistrationForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets handler methods bind to these fields through Handles clauses.
    ''' Assigning a new control to a field moves those handlers to the new control on their own, so
    ''' fields are replaced rather than altered when rewiring a control.
    ''' </summary>
    Friend WithEvents Label4 As Label
    Friend WithEvents btn_exit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtEMAIL As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CboType As ComboBox
    Friend WithEvents txtID1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Btnsave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtContPer As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtFrmName As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtMob As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtPhone As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtPin As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtAdd2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtAdd1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _areaComboBox As ComboBox
    Friend WithEvents _label27 As Label
    Friend WithEvents _label30 As Label
    Friend WithEvents cbocity As ComboBox
    Friend WithEvents _otherTypeTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _designationTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _stateComboBox As ComboBox
    Friend WithEvents TxtID2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _id3Textbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _entityAsComboBox As ComboBox
    Friend WithEvents Label7 As Label
    Friend WithEvents _printButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _dateControl As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents Label8 As Label
    Friend WithEvents _entryPanel As Panel
    Friend WithEvents _pcInfoPanel As Panel
    Friend WithEvents txtEntRegNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label10 As Label
    Friend WithEvents Button2 As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents _companyInfoPanel As Panel
    Friend WithEvents _label11 As Label
    Friend WithEvents _label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents _logoPanel As Panel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents _label19 As Label
    Friend WithEvents btnPRcpt As Button
    Friend WithEvents Label15 As Label
    Friend WithEvents BtnQAttach As Button
    Friend WithEvents _label25 As Label
    Friend WithEvents _label16 As Label
    Friend WithEvents CboTRTYPE As ComboBox
    Friend WithEvents Label28 As Label
    Friend WithEvents _label17 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents DtPay As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents _paymentRefTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtInstallBy As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents _label18 As Label
    Friend WithEvents _paymentPathTextbox As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtGSTIN As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtPbank As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtPAmt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents pnlBank As Panel
    Friend WithEvents _label94 As Label
    Friend WithEvents _label95 As Label
    Friend WithEvents _crossLabel As Label
    Friend WithEvents Label96 As Label
    Friend WithEvents _submitPaymentButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents _demoButton As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _demoPanel As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Label68 As Label
    Friend WithEvents _buySoftwareButton As Button
    Friend WithEvents btnActivateCAOffer As Button
    Friend WithEvents _workAsDemoButton As Button
    Friend WithEvents btnActivateRegular As Button
    Friend WithEvents _regDemoPanel As Panel
    ''' <summary>
    ''' These three textboxes are myGTOOL.Tools.MyTextbox, not the mySWTOOL.melraRel type used
    ''' above. Code that handles textboxes of both kinds cannot treat them as one control type.
    ''' </summary>
    Friend WithEvents _rgstNoTextbox As myGTOOL.Tools.MyTextbox
    Friend WithEvents txtOther As myGTOOL.Tools.MyTextbox
    Friend WithEvents _knowFromComboBox As ComboBox
    Friend WithEvents _sourceLabel As Label
    Friend WithEvents lblOther As Label
    Friend WithEvents _label21 As Label
    Friend WithEvents _label22 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents txtRemark As myGTOOL.Tools.MyTextbox
    Friend WithEvents _label3 As Label
    Friend WithEvents _label2 As Label
    Friend WithEvents _label1 As Label
    Friend WithEvents _emailLabel As Label
    Friend WithEvents _label9 As Label
    Friend WithEvents LblDedrType As Label
    Friend WithEvents _label29 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents Label36 As Label
    Friend WithEvents Label40 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents lblPleaseWait As Label

    ''' <summary>
    ''' Both strings are read from Localization.StringTable once per form instance, during field
    ''' initialization, so each form keeps the values it got when it was built.
    ''' </summary>
    Dim f1 As String = Localization.StringTable.GetCachedString26779()
    Dim f2 As String = Localization.StringTable.GetCachedString26780()

    ''' <summary>
    ''' Both fields are created with New, so each instance starts with its own non-null object. They
    ''' are Public, though, so outside code can still replace them, even with Nothing.
    ''' </summary>
    Public ftext As New Object
    Public fevent As New EventArgs

    ''' <summary>
    ''' Starts False for every new instance and keeps that value through construction, since nothing
    ''' in New changes it.
    ''' </summary>
    Dim formload As Boolean = False

    ''' <summary>
    ''' InitializeComponent is the first statement, so every WithEvents field is still Nothing
    ''' before it runs. Any setup added here that touches a control must come after this call.
    ''' </summary>
    Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The disposing check keeps the finalizer path (disposing False) away from managed
        ' objects. The null check covers a form whose components container was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Called on both paths so the base Form always frees its window handle and its child
        ' controls, even when disposing is False.
        MyBase.Dispose(disposing)
    End Sub

End Class
End Namespace
