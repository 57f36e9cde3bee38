' Partial Windows Forms class holding a form's controls and private state: a main grid (DGrdLst)
' with date, number, party, GST number, goods, quantity, rate, total and serial columns, a goods
' grid inside a mySWTOOL panel with its own buttons, and a panel with a checkbox and two text
' boxes. Integer IDs and Boolean flags are kept as fields, so their values persist between event
' handlers.
Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class GOpOrder
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are declared WithEvents, Handles clauses bind to whichever control
    ''' instance is currently assigned, and assigning a new control moves those handlers to it.
    ''' </summary>
    Friend WithEvents DgPArea As DataGridViewTextBoxColumn
    Friend WithEvents DgPCity As DataGridViewTextBoxColumn
    Friend WithEvents DgPSrNo As DataGridViewTextBoxColumn
    Friend WithEvents PnlGoodsH As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents BtnGAll As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnGfilter As Button
    Friend WithEvents BtnGoodsBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents DgGoodsH As DataGridView
    Friend WithEvents DgHGName As DataGridViewTextBoxColumn
    Friend WithEvents DgHCCode As DataGridViewTextBoxColumn
    Friend WithEvents DgHGCode As DataGridViewTextBoxColumn
    Friend WithEvents DgHGstRate As DataGridViewTextBoxColumn
    Friend WithEvents DgHCESSRT As DataGridViewTextBoxColumn
    Friend WithEvents DgHGTypeStr As DataGridViewTextBoxColumn
    Friend WithEvents DgHDetail As DataGridViewTextBoxColumn
    Friend WithEvents DgHGType As DataGridViewTextBoxColumn
    Friend WithEvents DgHUType As DataGridViewTextBoxColumn
    Friend WithEvents DgHGSrNo As DataGridViewTextBoxColumn
    Friend WithEvents Label99 As Label
    Friend WithEvents BtnGoodsNew As Button
    Friend WithEvents BtnGoodsModify As Button
    Friend WithEvents PnlDirectParty As Panel
    Friend WithEvents TxtCParty As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtCGSTNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label60 As Label
    Friend WithEvents Label59 As Label
    Friend WithEvents ChkDirectParty As CheckBox
    Friend WithEvents DGrdLst As DataGridView
    ''' <summary>
    ''' DgORDDATE and DDgORDDATE are two separate columns whose names differ by one letter, so check
    ''' which one a change targets.
    ''' </summary>
    Friend WithEvents DgORDDATE As DataGridViewTextBoxColumn
    Friend WithEvents DDgORDDATE As DataGridViewTextBoxColumn
    Friend WithEvents DgORDNO As DataGridViewTextBoxColumn
    Friend WithEvents DgPARTYNM As DataGridViewTextBoxColumn
    Friend WithEvents DgPGSTNo As DataGridViewTextBoxColumn
    Friend WithEvents DgGNAME As DataGridViewTextBoxColumn
    Friend WithEvents DgQTY As DataGridViewTextBoxColumn
    Friend WithEvents DgRate As DataGridViewTextBoxColumn
    Friend WithEvents DgTotal As DataGridViewTextBoxColumn
    Friend WithEvents DgPARTY As DataGridViewTextBoxColumn
    Friend WithEvents DgGOODS As DataGridViewTextBoxColumn
    Friend WithEvents DgSRNO As DataGridViewTextBoxColumn

    Dim cmdstr As String
    ''' <summary>
    ''' ReadOnly fields can be set only when the field is declared or in a constructor, so the
    ''' values 1 and 2 stay fixed for each form instance.
    ''' </summary>
    Public ReadOnly OPTOPSALEORDER As Integer = 1
    Public ReadOnly OPTOPPURCHASEORDER As Integer = 2
    ''' <summary>
    ''' Public and unrestricted, so any Integer can be assigned from outside the class, not only 1
    ''' or 2.
    ''' </summary>
    Public EntType As Integer
    ''' <summary>
    ''' A Dim at class level is Private, and each of the five Integers starts at 0.
    ''' </summary>
    Dim DTabid, PartyID, GoodsID, rowid, colid As Integer
    ''' <summary>
    ''' Both flags start as False.
    ''' </summary>
    Dim ModifyFlag, HlpOpenFlag As Boolean

End Class
End Namespace
