' Holds the designer-side declarations of the eInvoice form: buttons, two radio buttons named
' RdJson and RdXL, labels, and the grid columns the form shows. The first grid column is a
' checkbox column and the text columns DgDATE through DgINVCTYPE follow it. After the controls
' come the form's own state fields and three named document-kind codes.
Imports mySWTOOL.Mainfun
Imports mySWTOOL.melraRel
Imports System.Data.SqlClient
Imports MessagingToolkit.QRCode.Codec
Imports MessagingToolkit.Barcode
Imports System.Security.Cryptography
Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class eInvoice
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods attach to these controls' events through Handles clauses; assigning
    ''' a new object to one of these fields moves those handlers to the new object.
    ''' </summary>
    Friend WithEvents btnGoDate As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents RdJson As System.Windows.Forms.RadioButton
    Friend WithEvents RdXL As System.Windows.Forms.RadioButton
    Friend WithEvents Label16 As System.Windows.Forms.Label
    ''' <summary>
    ''' DgEMARK is the only checkbox column; every other grid column declared here holds text.
    ''' </summary>
    Friend WithEvents DgEMARK As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Dgprepared As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgBTYPESTR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgEXFORMAT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgINVCTYPESTR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgDATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DDgDATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgBILL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPARTYNM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPGSTNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgPState As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgAMOUNT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgREMARK As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgIRN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgIRNDATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgACKNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCANDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCANRsn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCANREM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgEIFlName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgSIGNQRCD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgSRNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgINVCTYPE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblDocDate As System.Windows.Forms.Label
    Friend WithEvents lblDocNo As System.Windows.Forms.Label
    Friend WithEvents btnLogin As mySWTOOL.melraRel.MyButton.StylishButton

    Private OptFlag As Integer
    ''' <summary>
    ''' Public, unlike the other state fields, so code outside the form can read or set it.
    ''' </summary>
    Public CallFrmFlag As Integer
    ''' <summary>
    ''' The codes 1, 2 and 3 are distinct, so a stored integer matches at most one named document
    ''' kind.
    ''' </summary>
    Const E_TAXINVOICE = 1, E_DEBITNOTE = 2, E_CREDITNOTE = 3
    ''' <summary>
    ''' Dim at class level makes these fields Private, the same as OptFlag; until assigned, PartyID
    ''' starts at 0, FillGridFlag and HlpOpenFlag at False, and PartyCondStr at Nothing.
    ''' </summary>
    Dim FillGridFlag As Boolean
    Dim PartyID As Integer
    Dim HlpOpenFlag As Boolean
    Dim PartyCondStr As String
    ''' <summary>
    ''' snd and ea have the types of a standard event handler's sender and arguments, and both stay
    ''' Nothing until assigned.
    ''' </summary>
    Dim snd As Object
    Dim ea As System.EventArgs

End Class
End Namespace
