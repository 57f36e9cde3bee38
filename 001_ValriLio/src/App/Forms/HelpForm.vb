' Declares the field half of a designer-generated Windows Forms dialog. It holds two StylishButton
' controls, 23 pairs of MyHelpBox fields whose names end in CrSch and DbSch, numbered Label
' controls and two Panel containers, plus a private data accessor and a public integer mode. Every
' control field is Friend WithEvents, so handlers in the partial class can bind to it with Handles
' clauses, and code in the same assembly can read or replace it. No control is created, placed or
' wired here, so every field holds Nothing until it is assigned.
Namespace App.Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class HelpForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because the field is WithEvents, assigning a different button to BtnExit moves any
    ''' Handles-bound handlers from the old instance to the new one.
    ''' </summary>
    Friend WithEvents BtnExit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label4 As Label
    Friend WithEvents BtnSave As mySWTOOL.melraRel.MyButton.StylishButton
    ''' <summary>
    ''' Each MyHelpBox prefix appears exactly twice, once with CrSch and once with DbSch, but the
    ''' casing varies (TxtFDBSch, TxtSHDbSch, TxtTRCRSch). Visual Basic identifiers are
    ''' case-insensitive, so a new field that differs from one of these only by case would clash
    ''' with it.
    ''' </summary>
    Friend WithEvents TxtSCrSch As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtSDbSch As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtPRCrSch As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtPRDbSch As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtPCrSch As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtPDbSch As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtICrSch As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtIDbSch As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtEXCrSch As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtEXDbSch As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtECrSch As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtEDbSch As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtCUCrSch As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtCUDbSch As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtCCrSch As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtCDbSch As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtBCrSch As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtBDbSch As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtACrSch As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtADbSch As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtFCrSch As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtFDBSch As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtOCrSch As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtODbSch As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtSUCrSch As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtSUDBSch As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtShCrSch As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtSHDbSch As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    ''' <summary>
    ''' TxtSRCrSch and TxtSRDbSch are a pair even though Label52 sits between them, so declaration
    ''' order is not strictly pairwise.
    ''' </summary>
    Friend WithEvents TxtSRCrSch As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label52 As Label
    Friend WithEvents TxtSRDbSch As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label29 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents TxtPTCrSch As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label54 As Label
    Friend WithEvents Label55 As Label
    Friend WithEvents TxtPTDbSch As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    ''' <summary>
    ''' From the TR pair onward, most names use upper-case CRSch/DBSch suffixes. The pairing rule
    ''' still holds: TR, JE, EC, UL, TE, SL and CP each have one box of each kind, although the TE
    ''' pair is split apart in the list.
    ''' </summary>
    Friend WithEvents TxtTRCRSch As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label74 As Label
    Friend WithEvents Label75 As Label
    Friend WithEvents Label76 As Label
    Friend WithEvents TxtTRDBSch As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label56 As Label
    Friend WithEvents TxtJECRSch As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label66 As Label
    Friend WithEvents Label57 As Label
    Friend WithEvents TxtJEDBSch As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label58 As Label
    Friend WithEvents TxtECCRSch As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label59 As Label
    Friend WithEvents Label60 As Label
    Friend WithEvents TxtECDBSch As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label71 As Label
    Friend WithEvents Label72 As Label
    Friend WithEvents TxtULCRSch As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtTECRSch As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label73 As Label
    Friend WithEvents TxtULDBSch As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label68 As Label
    Friend WithEvents TxtSLCRSch As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label61 As Label
    Friend WithEvents Label70 As Label
    Friend WithEvents TxtSLDBSch As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label62 As Label
    Friend WithEvents Label63 As Label
    Friend WithEvents Label64 As Label
    Friend WithEvents TxtTEDBSch As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label65 As Label
    Friend WithEvents TxtCPCRSch As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label67 As Label
    Friend WithEvents Label69 As Label
    Friend WithEvents TxtCPDBSch As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox

    ''' <summary>
    ''' dAcc is private and is not assigned in this half, so it holds Nothing until other code in
    ''' the class sets it. Any member call on it before then throws NullReferenceException.
    ''' </summary>
    Private dAcc As DataHelpers.DataAccessor
    ''' <summary>
    ''' mOFMode is a public field rather than a property, so it holds 0 until a caller writes it,
    ''' and any writer can change it without the form being notified.
    ''' </summary>
    Public mOFMode As Integer
End Class
End Namespace
