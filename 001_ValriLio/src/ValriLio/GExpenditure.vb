' Declares the designer-held controls and the form-level state of a Windows Forms form. The
' controls include text and help boxes, paired all-or-selected radio buttons, combo boxes, panels,
' buttons and a checkbox. Every control field is declared WithEvents, so handlers in the class can
' bind to it with Handles clauses.
Imports mySWTOOL
Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class GExpenditure
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents LblNCHQNO As Label
    Friend WithEvents TxtCHQNO As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblOBANK As Label
    Friend WithEvents LblOCITY As Label
    Friend WithEvents RdASelParty As RadioButton
    Friend WithEvents RdAAllParty As RadioButton
    Friend WithEvents TxtAParty As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents CboAMonth As ComboBox
    Friend WithEvents Label87 As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents TxtAExp As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents RdASelExp As RadioButton
    Friend WithEvents RdAAllExp As RadioButton
    Friend WithEvents Label8 As Label
    Friend WithEvents CboTAXES1 As ComboBox
    Friend WithEvents PnlExclTax As Panel
    Friend WithEvents Label9 As Label
    Friend WithEvents TxtIntrTaxAmt1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents pnlTaxPanel As Panel
    Friend WithEvents btnVerify As Button
    Friend WithEvents PnlTDSac As Panel
    Friend WithEvents CboTDSSect As ComboBox
    Friend WithEvents LblTDS As Label
    Friend WithEvents TxtTDSAc As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtTDSRt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label100 As Label
    Friend WithEvents TxtTDS As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents btnULed1 As Button
    Friend WithEvents chkGSTTakenasCredit As CheckBox

    Dim cmdstr As String = ""

    Public PaymentType As Char


    ''' <summary>
    ''' Class-level Dim fields are Private and start at 0 until assigned.
    ''' </summary>
    Dim TabId As Integer
    Dim rowid As Integer
    Dim colid As Integer

    ''' <summary>
    ''' Starts False until set.
    ''' </summary>
    Dim ModifyFlag As Boolean

    Public BCLinkId As Integer

    Public ExpendID As Integer
    Public PartyID As Integer
    Public BAmt As Double
    Public BDate As String
    Public BDocNo As String


    Public OptFlag As Integer


    ''' <summary>
    ''' Being ReadOnly, these two codes, 1 and 2, cannot be reassigned after construction, which
    ''' keeps them distinct values for comparing with OptFlag.
    ''' </summary>
    Public ReadOnly OPTEXPENDITURE As Integer = 1
    Public ReadOnly OPTCAPITALEXPENDITURE As Integer = 2

    Public PartyTypeID As Integer

    ''' <summary>
    ''' These three Private strings start as Nothing, not empty, until assigned.
    ''' </summary>
    Dim AMonthCondStr As String
    Dim APartyCondStr As String
    Dim AExpCondStr As String

    Public CallFromFlag As Integer
    ''' <summary>
    ''' This field has no initializer, so it stays Nothing until assigned.
    ''' </summary>
    Dim StructNPAY As Tool.MyDatabase
    Dim xGridRowCnt As Integer

End Class
End Namespace
