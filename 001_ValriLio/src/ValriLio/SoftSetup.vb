' Declares a Windows Forms dialog's child controls and three Boolean flags as members of a partial
' class, so every other part of the same class can use them. The controls are standard library
' types or mySWTOOL's custom textbox and button types, and each control field is Nothing until
' assigned.
Imports mySWTOOL
Imports System.Data.OleDb
Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class SoftSetup
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets any code in this assembly reach the control and lets methods of this
    ''' class attach handlers with Handles clauses; assigning a new control to the field moves those
    ''' handlers to it.
    ''' </summary>
    Friend WithEvents txtP As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents txtT As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents btnDefACTypeSch As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents CboImpAc As System.Windows.Forms.ComboBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents chkClubInv As System.Windows.Forms.CheckBox
    Friend WithEvents ChkManual As System.Windows.Forms.CheckBox
    Friend WithEvents chkDelJV As System.Windows.Forms.CheckBox
    Friend WithEvents chkNotDec As System.Windows.Forms.CheckBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents txtBillPrefix As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents txtBillPostFix As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents ChkCustBill As System.Windows.Forms.CheckBox
    Friend WithEvents btnDbNote As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlAClStock As System.Windows.Forms.Panel
    Friend WithEvents btnStockSummary As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnCollectCLStock As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents TxtAClBal As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents CboClStAcc As System.Windows.Forms.ComboBox
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents CboGrClStAc As System.Windows.Forms.ComboBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents ChkAutoCapJV As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Public, so code outside the form can set it; like the other Boolean flags here, it starts
    ''' False until something assigns it.
    ''' </summary>
    Public AnnualFlag As Boolean
    ''' <summary>
    ''' Private, so only members of this class, in any of its partial parts, can change it.
    ''' </summary>
    Private AddFlag As Boolean
    Public PrnClubFlag As Boolean
End Class
End Namespace
