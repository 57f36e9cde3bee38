' Designer half of a Windows form that shows a two-sided report: a main grid of paired debit and
' credit entries, and a second panel with its own grid for drill-down detail. It declares the
' controls, the mode values, and the column index constants that the rest of the class works with.
' Controls exist only after the constructor has run InitializeComponent, so code must not touch
' them earlier.
Namespace App.Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ReportForm3
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents RdDblSumm As System.Windows.Forms.RadioButton
    Friend WithEvents RdStdSingle As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Detail view: a panel holding its own five-column grid, a text label and a back button, kept
    ''' apart from the main grid's panel.
    ''' </summary>
    Friend WithEvents PnlDet As System.Windows.Forms.Panel
    Friend WithEvents BtnDetBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblDetText As System.Windows.Forms.Label
    Friend WithEvents DgDet As System.Windows.Forms.DataGridView
    Friend WithEvents DgDDesc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgDAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgDType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgDSrno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGDArrId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PnlGrid As System.Windows.Forms.Panel
    Friend WithEvents BtnPrint As System.Windows.Forms.Button
    Friend WithEvents Dg As System.Windows.Forms.DataGridView
    Friend WithEvents btnExcel As System.Windows.Forms.Button
    Friend WithEvents btnJV As System.Windows.Forms.Button
    ''' <summary>
    ''' Dg's columns come as two matching sets of six, one for debit and one for credit:
    ''' description, amount, second amount, type, serial and array id.
    ''' </summary>
    Friend WithEvents DgDebDes As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgDebAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgDebAmt1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgDebType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgDebSrno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgDebArrId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCredDes As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCredAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCredAmt1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCredType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCredSrno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgCredArrId As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The checkbox sits beside the DtTo date picker.
    ''' </summary>
    Friend WithEvents chkUptoDate As System.Windows.Forms.CheckBox
    Friend WithEvents DtTo As mySWTOOL.melraRel.Mydate1.MyDate

#Region " Public Attributes Declaration "

    ''' <summary>
    ''' The three mode values are held as Object, so assigning them to the Integer mode fields below
    ''' relies on late-bound conversion at run time.
    ''' </summary>
    Public ReadOnly Varified As Object = 1
    Public ReadOnly PartiallyVarified As Object = 2
    Public ReadOnly Unvarified As Object = 3
    ''' <summary>
    ''' Field initializers run in declaration order, so Varified already holds 1 here; if these
    ''' lines were moved above it, the conversion from Nothing would leave the mode at 0.
    ''' </summary>
    Public CurrentMode As Integer = Varified
    Private _initialMode As Integer = Varified
    Private flag As Boolean = True
    Private _detailRows As ArrayList
    Private _debitRows As ArrayList
    Private History As New ArrayList

#End Region

#Region " Constants For Datagrid Columns' Index "

    ''' <summary>
    ''' Grid column indexes kept as Object, so any use as an index converts them at run time.
    ''' </summary>
    Private ReadOnly ColumnDebitAmount As Object = 1
    Private ReadOnly ColumnDebit As Object = 2
    Private ReadOnly ColumnDebitType As Object = 3
    Private ReadOnly ColumnDebitSerial As Object = 4
    Private ReadOnly ColumnDebitArrayId As Object = 5
    Private ReadOnly ColumnCreditDescription As Object = 6
    Private ReadOnly ColumnCreditAmount As Object = 7
    Private ReadOnly ColumnCreditAltAmount As Object = 8
    Private ReadOnly ColumnCreditType As Object = 9
    Private ReadOnly ColumnCreditSerial As Object = 10
    Private ReadOnly ColumnCreditArrayId As Object = 11
    Private ReadOnly _columnCount As Object = 11

#End Region

    ''' <summary>
    ''' Selection state starts with value 0, index 0 and no key.
    ''' </summary>
    Private _selectedValue As Object = 0
    Private _selectedKey As Object
    Private _selectedIndex As Integer = 0

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container is released only on an explicit Dispose, not during
        ' finalization; the base call then disposes the form and its controls.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
End Namespace
