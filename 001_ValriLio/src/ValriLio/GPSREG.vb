Imports mySWTOOL.melraRel.MyImsClass
Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class GPSREG
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ChkPrevDueLtr As CheckBox
    Friend WithEvents chkBankDet As CheckBox
    Friend WithEvents PnlParty As mySWTOOL.melraRel.MyPnlDGrdLst
    Friend WithEvents btnAll As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnfilter As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ChkSelAll As CheckBox
    Friend WithEvents Label58 As Label
    Friend WithEvents CmbPCate As ComboBox
    Friend WithEvents BtnPartyBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtMSearch As TextBox
    Friend WithEvents Label50 As Label
    Friend WithEvents DgParty As DataGridView
    Friend WithEvents DgPTick As DataGridViewCheckBoxColumn
    Friend WithEvents DgPName As DataGridViewTextBoxColumn
    Friend WithEvents DgPType As DataGridViewTextBoxColumn
    Friend WithEvents DgPTypeStr As DataGridViewTextBoxColumn
    Friend WithEvents DgPGSTNO As DataGridViewTextBoxColumn
    Friend WithEvents DgPCLBAL As DataGridViewTextBoxColumn
    Friend WithEvents DgPArea As DataGridViewTextBoxColumn
    Friend WithEvents DgPCity As DataGridViewTextBoxColumn
    Friend WithEvents DgPSrNo As DataGridViewTextBoxColumn
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents RdPSSel As System.Windows.Forms.RadioButton
    Friend WithEvents TxtPartyNm As System.Windows.Forms.TextBox
    Friend WithEvents BtnPartyHelp As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents RdPSAll As System.Windows.Forms.RadioButton
    Friend WithEvents TxtDParty As System.Windows.Forms.TextBox
    Friend WithEvents BtnDPartyHelp As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents ChkPrintServQ As System.Windows.Forms.CheckBox
    Friend WithEvents PnlMSME As System.Windows.Forms.Panel
    Friend WithEvents RdMSME As System.Windows.Forms.RadioButton
    Friend WithEvents RdAllMSME As System.Windows.Forms.RadioButton
    Friend WithEvents LblMSMEason As System.Windows.Forms.Label
    Friend WithEvents dtMSMEason As mySWTOOL.melraRel.Mydate1.MyDate

#Region "Varaible Declaration"
    ''' <summary>
    ''' These fields are Public, so the calling form can set them before showing this screen. Until
    ''' it does, the Booleans are False and the Integers are 0.
    ''' </summary>
    Public JobExpFlag As Boolean
    Public Flag As Integer
    ''' <summary>
    ''' Cmd and Dr live at form level, so every method that queries shares them. An OleDbDataReader
    ''' keeps its connection busy until it is closed, so Dr must be closed before Cmd runs another
    ''' command on the same connection.
    ''' </summary>
    Dim Cmd As OleDb.OleDbCommand
    Dim Dr As OleDb.OleDbDataReader
    Public EntOption As Integer
    ''' <summary>
    ''' The kinds of register MDISAcc opens through EntOption; 0 is the plain purchase/sale
    ''' register.
    ''' </summary>
    Public ReadOnly REP_AGENTWISE As Object = 1
    Public ReadOnly REP_INVOICEDUEREG As Object = 2
    Public ReadOnly REP_INVOICEDUELETTER As Object = 3
    Public ReadOnly REP_MSME As Object = 4
    Public TourFlag As Boolean
    Public IsButtFlag As Boolean
    ''' <summary>
    ''' HlpOpenFlag is Private, so only code in this class can change it.
    ''' </summary>
    Private HlpOpenFlag As Boolean
#End Region

    ''' <summary>
    ''' Appends the report heading's placeholder/value pairs (company, GSTIN, title, period, address)
    ''' to DataArr; an empty PrdStr gives the financial year.
    ''' </summary>
    Public Sub SetReportHead(ByRef DataArr As ArrayList, ByVal xRepTitle As String, Optional ByVal PrnAddress As Boolean = False, Optional ByVal PrdStr As String = "")
        DataArr.Add(New Object() {"?compname?", CompArr(CNAME)})
        DataArr.Add(New Object() {"?gstno?", CompArr(CGSTNO)})
        DataArr.Add(New Object() {"?reptitle?", xRepTitle})
        DataArr.Add(New Object() {"?period?", IIf(PrdStr = "", "FY " & CurrYear & " - " & (CurrYear + 1), PrdStr)})
        DataArr.Add(New Object() {"?fulladdress?", CompArr(CADD1) & " " & CompArr(CADD2) & "<br>" & CompArr(CCITY) & ":" & CompArr(CPIN) & " " & IIf(CompArr(CPHONE) <> "", "Phone : " & CompArr(CPHONE) & IIf(CompArr(CFAX) <> "", " Fax :" & CompArr(CFAX), ""), "")})
    End Sub


End Class
End Namespace
