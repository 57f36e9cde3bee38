' Holds the field side of a Windows Forms form. It declares designer controls WithEvents, so any
' method with a Handles clause on them is wired up whenever a control is assigned, along with
' state fields that the form's code reads and writes.
Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.Math
Imports Microsoft.Office.Interop
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Schema

Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class GJobwork
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes these controls reachable from any code in the same assembly, not only from this
    ''' form.
    ''' </summary>
    Friend WithEvents DgPSrNo As DataGridViewTextBoxColumn
    Friend WithEvents Label58 As Label
    Friend WithEvents CmbPCate As ComboBox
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

    ''' <summary>
    ''' Unlike the Dim fields below, which are Private, these two Public flags can be read and set
    ''' by any code holding the form instance.
    ''' </summary>
    Public IsButtFlag As Boolean
    Public OutwardFlag As Boolean
    ''' <summary>
    ''' Starts as an empty string, whereas Gcmdstr below has no initialiser and stays Nothing until
    ''' assigned.
    ''' </summary>
    Dim cmdstr As String = ""
    ''' <summary>
    ''' Integer fields start at 0 and Boolean fields at False until the form's code assigns them.
    ''' </summary>
    Dim JWTabID As Integer
    Dim PartyID As Integer
    Dim OWTabID As Integer
    Dim rowid As Integer
    Dim colid As Integer
    Dim ModifyFlag As Boolean

    Dim Gcmdstr As String
    Dim GDetTabID As Integer
    Dim GModifyFlag As Boolean
    Dim GFlag As Integer
    Dim GType As Integer
    Dim GoodsID As Integer
    Dim Growid As Integer
    Dim Gcolid As Integer
    Dim JINWorkDetFlag As Boolean
    Dim JWAddFlag As Boolean
    Dim JWrowid As Integer
    Dim wTabID As Integer
    Dim PFormatNo As Integer
    Dim HlpOpenFlag As Boolean
    Dim PGSTNo As String
    Dim JWPartyid As Integer
End Class
End Namespace
