' Declares the controls of a Windows Forms form as Friend WithEvents fields of one partial class.
' Declaring a field does not create its control, so each field holds Nothing until code assigns
' it. The controls fall into groups by name: a main grid panel with query, search and action
' buttons, a main entry panel with transport and e-bill fields, and a child entry panel with an
' item grid and its own save, back, new and remove buttons.
Imports mySWTOOL
Imports myGTOOL
Imports Newtonsoft.Json
Imports System.Math
Imports System.Drawing.Printing

Namespace ValriLio
Partial Public Class CEWBILLEntry
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets methods attach to these controls through a Handles clause. Assigning a new
    ''' control to one of these fields detaches those handlers from the old instance and attaches
    ''' them to the new one. Setting a field to Nothing leaves its handlers unattached.
    ''' </summary>
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnMini As System.Windows.Forms.Button
    Friend WithEvents lblHeader As System.Windows.Forms.Label
    Friend WithEvents pnlMGrid As System.Windows.Forms.Panel
    ''' <summary>
    ''' Friend makes each control reachable from anywhere in the assembly. Renaming or retyping a
    ''' field breaks every reference to it and every Handles clause that names it.
    ''' </summary>
    Friend WithEvents btnCEWBJson As mySWTOOL.melraRel.MyButton.StylishButton
    ''' <summary>
    ''' The WithEvents binding is per field, so a Handles clause on cmbQState still fires when a
    ''' replacement combo box is assigned here.
    ''' </summary>
    Friend WithEvents cmbQState As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents btnQuery As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnPrint As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnRemove As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnNew As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnModify As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents lblInvCount As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents btnRmvAllRec As mySWTOOL.melraRel.MyButton.StylishButton
    ''' <summary>
    ''' dgMGrid is one of two DataGridView fields, the other being dgItem. Code that reads either
    ''' grid before the field is assigned throws a NullReferenceException.
    ''' </summary>
    Friend WithEvents dgMGrid As System.Windows.Forms.DataGridView
    Friend WithEvents TxtSearch As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnLock As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblSearch As System.Windows.Forms.Label
    ''' <summary>
    ''' pnlMEntry and PnlCEntry differ only in letter case in their prefixes. Visual Basic
    ''' identifiers are case-insensitive, so two fields whose names differed only by case would
    ''' clash.
    ''' </summary>
    Friend WithEvents pnlMEntry As System.Windows.Forms.Panel
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents txtPPlace As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtVehicleNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtTransDocNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents dtTransDocDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents cmbTransType As System.Windows.Forms.ComboBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents dtEBillDate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents txtEBillNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents cmbPState As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents PnlCEntry As System.Windows.Forms.Panel
    Friend WithEvents btnDBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnDSave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents pnlCGrid As System.Windows.Forms.Panel
    ''' <summary>
    ''' dgItem sits next to the child-panel controls in declaration order, but declaration order
    ''' sets neither parentage nor layout.
    ''' </summary>
    Friend WithEvents dgItem As System.Windows.Forms.DataGridView
    Friend WithEvents btnMBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents txtCSearch As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblCSearch As System.Windows.Forms.Label
    Friend WithEvents BtnSave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnDnew As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnDRemove As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents lblPState As System.Windows.Forms.Label
    Friend WithEvents txtEwayBillEntry As mySWTOOL.melraRel.myTextbox1.MyTextbox
    ''' <summary>
    ''' These last four fields use unqualified type names, so each name binds through the imports in
    ''' effect. A Label, Button, Panel or ComboBox type in an imported namespace such as mySWTOOL or
    ''' myGTOOL would make the name ambiguous.
    ''' </summary>
    Friend WithEvents Label1 As Label
    Friend WithEvents btnPHelp As Button
    Friend WithEvents pnlBtns As Panel
    Friend WithEvents cmbQTransType As ComboBox
End Class
End Namespace
