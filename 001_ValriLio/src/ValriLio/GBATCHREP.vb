Imports Microsoft.Office.Interop

Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class GBATCHREP
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TxtPartyNm As System.Windows.Forms.TextBox
    Friend WithEvents BtnPartyHelp As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlParty As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents btnAll As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnfilter As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ChkSelAll As System.Windows.Forms.CheckBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents CmbPCate As System.Windows.Forms.ComboBox
    Friend WithEvents BtnPartyBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtMSearch As System.Windows.Forms.TextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents DgParty As System.Windows.Forms.DataGridView
    Friend WithEvents DgPTick As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DgPName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPTypeStr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPGSTNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPCLBAL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPArea As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPCity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPSrNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents BtnHLotDesc As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtHLotDesc As System.Windows.Forms.TextBox
    Friend WithEvents PnlBatchHelp As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents LblSelBatch As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents BtnBatchAll As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnBatchQ As System.Windows.Forms.Button
    Friend WithEvents ChkBatchAll As System.Windows.Forms.CheckBox
    Friend WithEvents BtnBacthBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtBatchF As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents DgBatch As System.Windows.Forms.DataGridView
    Friend WithEvents DgHBTick As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DgHBBALNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgHBQTY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgHDESNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgHBINVNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgHBGoods As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgHBsrno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents LblBatch As System.Windows.Forms.Label
    Friend WithEvents ChkPrnDtCol As CheckBox

    ''' <summary>
    ''' Declared with Dim at class level, so these three fields are Private to the form. They sit
    ''' outside the designer's control list, so the designer does not create or reset them. They
    ''' keep their values between report runs for as long as the form instance lives.
    ''' </summary>
    Dim Dt() As String
    ''' <summary>
    ''' TransArr is declared without New, so it is Nothing until assigned. Calling Add or Count on
    ''' it before then raises a NullReferenceException.
    ''' </summary>
    Dim TransArr As ArrayList
    ''' <summary>
    ''' A Boolean field starts as False when the form is created and holds its last value
    ''' afterwards. It must be set back explicitly if it should not carry over from one use to the
    ''' next.
    ''' </summary>
    Dim HlpOpenFlag As Boolean

End Class
End Namespace
