' Declares, in one part of a designer-generated partial Windows Forms class, the form's controls
' and its per-instance state, with no logic of its own. Five add/less rows each pair a MyHelpBox
' with a MyTextbox amount, and text boxes named sgst, cgst and igst come in sets numbered up to
' four. The private fields below hold command text, ids, row and column positions, flags and a
' detail list, which other parts of the class must set and read.
Imports System.ComponentModel
Imports mySWTOOL.melraRel
Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class GOrdForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared WithEvents, so handlers in the class can bind to these controls through Handles
    ''' clauses; each field stays Nothing until it is assigned.
    ''' </summary>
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
    Friend WithEvents Label70 As Label
    Friend WithEvents Label72 As Label
    Friend WithEvents Label74 As Label
    Friend WithEvents Label69 As Label
    Friend WithEvents Label80 As Label
    Friend WithEvents TxtALAmt5 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtAL5 As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label81 As Label
    Friend WithEvents TxtALAmt4 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtAL4 As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label82 As Label
    Friend WithEvents TxtALAmt3 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtAL3 As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label83 As Label
    Friend WithEvents TxtALAmt2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtAL2 As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label84 As Label
    Friend WithEvents TxtALAmt1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnALBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtAL1 As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents Label85 As Label
    Friend WithEvents Label86 As Label
    Friend WithEvents LblMaxGSTRt As Label
    Friend WithEvents txtAddLess As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnAddLs As mySWTOOL.melraRel.MyButton.StylishButton

    ''' <summary>
    ''' Starts as an empty string, unlike Gcmdstr and PGSTNo, which start as Nothing.
    ''' </summary>
    Private cmdstr As String = ""
    ''' <summary>
    ''' These are ReadOnly instance fields rather than Const, so each form instance holds its own
    ''' copy of the values 1 and 2; EntType is public and can be set from outside the form.
    ''' </summary>
    Public ReadOnly OPTSALEORDER As Integer = 1
    Public ReadOnly OPTPURCHASEORDER As Integer = 2
    Public EntType As Int32
    Private DTabid As Int32
    Private PartyID As Int32
    Private ODTabID As Int32
    ''' <summary>
    ''' Like the other Int32 fields here, both start at 0, and the Boolean flags start False.
    ''' </summary>
    Private rowid, colid As Int32
    Private ModifyFlag As Boolean
    Private Gcmdstr As String
    Private GDetTabID As Int32
    Private GModifyFlag As Boolean
    Private GoodsID As Int32
    Private Growid, Gcolid As Int32
    Private QAddFlag As Boolean

    ''' <summary>
    ''' Created with the form instance, so unlike the other reference fields it is never Nothing on
    ''' first access.
    ''' </summary>
    Private QDetArr As New ArrayList
    Private HlpOpenFlag As Boolean
    Private PGSTNo As String
    Private xGridRowCnt As Int32
    ''' <summary>
    ''' A Double that starts at 0.0 until it is assigned.
    ''' </summary>
    Private MaxGRate As Double
End Class
End Namespace
