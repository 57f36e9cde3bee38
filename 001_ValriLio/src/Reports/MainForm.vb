' Declares the controls and the shared public state of a Windows Forms window in the Reports
' namespace. The class is Partial, so these declarations merge with any other Partial Class
' MainForm declarations in the same namespace and assembly into one type. The controls are
' WithEvents fields of standard Windows Forms types and of custom button and textbox types, and
' each stays Nothing until code creates and assigns it. The public fields after them hold flags,
' counters and strings that any code with a reference to the form can read or change, with no
' checks or notification on assignment.
Namespace Reports
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers attach to these controls through Handles clauses. Assigning a
    ''' different control to one of these fields moves those handlers off the old instance and onto
    ''' the new one.
    ''' </summary>
    Friend WithEvents pnlJson As Panel
    ''' <summary>
    ''' Friend makes these fields visible to all code in the same assembly, so another form or
    ''' module can read or replace a control here directly, not only code inside MainForm.
    ''' </summary>
    Friend WithEvents LblHeader As Label
    Friend WithEvents BtnClose As Button
    Friend WithEvents chkB2CS As CheckBox
    Friend WithEvents chkB2CL As CheckBox
    Friend WithEvents chkB2B As CheckBox
    ''' <summary>
    ''' A CheckBox starts with Checked False. Setting Checked from code raises CheckedChanged just
    ''' as a user click does, so a handler bound to one of these boxes runs in both cases.
    ''' </summary>
    Friend WithEvents chkAll As CheckBox
    Friend WithEvents chkDOCISSUE As CheckBox
    Friend WithEvents chkNILL As CheckBox
    Friend WithEvents chkHSN As CheckBox
    Friend WithEvents chkAT As CheckBox
    Friend WithEvents chkCDNUR As CheckBox
    Friend WithEvents chkCDNR As CheckBox
    Friend WithEvents chkEXP As CheckBox
    Friend WithEvents btnGenerateJs As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label1 As Label
    Friend WithEvents BtnMin As Button
    Friend WithEvents lblMonth As Label
    Friend WithEvents pnlJsonCreate As Panel
    Friend WithEvents pnlJsonSuccess As Panel
    Friend WithEvents btnSubmitJsonFile As mySWTOOL.melraRel.MyButton.StylishButton
    ''' <summary>
    ''' RadioButtons with AutoCheck on, which is the default, uncheck each other only when they
    ''' share a parent container. Choosing one of this pair clears the other only if both sit in the
    ''' same panel.
    ''' </summary>
    Friend WithEvents rdJsonView As RadioButton
    Friend WithEvents rdTextView As RadioButton
    Friend WithEvents btnJsonView As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnCallWebsite As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnExploreJson As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnJsonCopy As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents lblJsonTitle As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents pnlJsonViewer As Panel
    Friend WithEvents dgJson As DataGridView
    Friend WithEvents btnExpandView As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents pnlG2JsonCreate As Panel
    Friend WithEvents btnGenrateG2 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents chkG2ITCRVSL As CheckBox
    Friend WithEvents chkG2NILL As CheckBox
    Friend WithEvents chkG2HSN As CheckBox
    Friend WithEvents chkG2TXI As CheckBox
    Friend WithEvents chkG2CDNUR As CheckBox
    Friend WithEvents chkG2CDN As CheckBox
    Friend WithEvents chkG2B2BUR As CheckBox
    Friend WithEvents chkG2IMPS As CheckBox
    Friend WithEvents chkG2IMPG As CheckBox
    Friend WithEvents chkG2B2B As CheckBox
    Friend WithEvents chkG2All As CheckBox
    Friend WithEvents Label2 As Label
    Friend WithEvents btnSubmitJsonGSP As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents pnlGSTR3b As Panel
    Friend WithEvents btnGSTR3bJson As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label3 As Label
    Friend WithEvents pnlG4JsonCreate As Panel
    Friend WithEvents chkG4ATADJ As CheckBox
    Friend WithEvents btnGenrateG4 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents chkG4TXOS As CheckBox
    Friend WithEvents chkG4AT As CheckBox
    Friend WithEvents chkG4CDNUR As CheckBox
    Friend WithEvents chkG4CDNR As CheckBox
    Friend WithEvents chkG4B2BUR As CheckBox
    Friend WithEvents chkG4IMPS As CheckBox
    Friend WithEvents chkG4B2B As CheckBox
    Friend WithEvents chkG4All As CheckBox
    Friend WithEvents Label5 As Label
    Friend WithEvents pnlITC4JsonCreate As Panel
    Friend WithEvents btnGenrateITC4 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents chkI4J2M As CheckBox
    Friend WithEvents chkI4M2JW As CheckBox
    Friend WithEvents chkI4All As CheckBox
    Friend WithEvents Label7 As Label
    Friend WithEvents btnJsonDirect As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnFill3B As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label6 As Label
    Friend WithEvents lbl3B As Label
    Friend WithEvents btnLogin As Button
    Friend WithEvents btnSearchGo As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TxtSearch As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents pnlErrList As Panel
    Friend WithEvents lblErrHeader As Label
    Friend WithEvents dgErrList As DataGridView
    Friend WithEvents btnValidate As mySWTOOL.melraRel.MyButton.StylishButton
    ''' <summary>
    ''' With nothing chosen, SelectedIndex is -1 and SelectedItem is Nothing, so code that reads the
    ''' chosen section must handle that case before it uses the value.
    ''' </summary>
    Friend WithEvents cmbSection As ComboBox
    ''' <summary>
    ''' These column objects are components, so WithEvents on them can bind only column-level events
    ''' such as Disposed. Cell edits and clicks are raised by the owning DataGridView instead.
    ''' </summary>
    Friend WithEvents cdgLine As DataGridViewTextBoxColumn
    Friend WithEvents cdgPosition As DataGridViewTextBoxColumn
    Friend WithEvents cdgValue As DataGridViewTextBoxColumn
    Friend WithEvents cdgErrDesc As DataGridViewTextBoxColumn
    Friend WithEvents cdgLineText As DataGridViewTextBoxColumn
    Friend WithEvents chkG2TXPD As CheckBox
    Friend WithEvents chkTxPD As CheckBox
    Friend WithEvents btnValidJsonUpload As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnUploadViaGSP As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents pnlGSPService As Panel
    Friend WithEvents Label8 As Label
    Friend WithEvents btnGSPFiled As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnGSPSubmit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnGSPShowSummary As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnCASHITC As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label9 As Label
    Friend WithEvents btnEnableGSP As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnLoginWEBWeb As Button
    Friend WithEvents brnOpenEWBWeb As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnCopyPath As Button
    Friend WithEvents btnCopyFPath As Button
    Friend WithEvents btnLoginEWBINV As Button
    Friend WithEvents btnOpenEWBINV As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnGotofilelocation As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btncopyJsonFile As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnClrTotkenFile As Button
    Friend WithEvents btnQuickUpload As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlIMSjson As Panel
    ''' <summary>
    ''' The same rule applies here: these two RadioButtons are mutually exclusive only within a
    ''' shared parent container.
    ''' </summary>
    Friend WithEvents RdIMSSel As RadioButton
    Friend WithEvents RdIMSAll As RadioButton
    Friend WithEvents LblIMSECOM As Label
    Friend WithEvents LblIMSECOMA As Label
    Friend WithEvents LblIMSB2BCN As Label
    Friend WithEvents LblIMSB2BA As Label
    Friend WithEvents LblIMSB2BDNA As Label
    Friend WithEvents LblIMSB2BDN As Label
    Friend WithEvents LblIMSB2B As Label
    Friend WithEvents LblIMSB2BCNA As Label
    Friend WithEvents ChkIMSecoma As CheckBox
    Friend WithEvents ChkIMSecom As CheckBox
    Friend WithEvents ChkIMScna As CheckBox
    Friend WithEvents ChkIMSdna As CheckBox
    Friend WithEvents ChkIMSb2ba As CheckBox
    Friend WithEvents BtnIMSjson As myGTOOL.Tools.MyButton
    Friend WithEvents ChkIMScn As CheckBox
    Friend WithEvents ChkIMSdn As CheckBox
    Friend WithEvents ChkIMSb2b As CheckBox
    Friend WithEvents ChkIMSall As CheckBox
    Friend WithEvents Label19 As Label
    Friend WithEvents btnUploadGSTReturn As myGTOOL.Tools.MyButton

    ''' <summary>
    ''' Public fields start at their type defaults until something assigns them: Integer is 0,
    ''' Boolean is False, and String is Nothing rather than an empty string. A caller that reads
    ''' them before they are set gets those values.
    ''' </summary>
    Public BatchNumber As Integer
    Public Increment As Integer
    ''' <summary>
    ''' Assigning these flags runs no code and takes no lock. A reader on another thread may
    ''' therefore see a stale value, and the form cannot react to a change unless it checks the flag
    ''' again.
    ''' </summary>
    Public IsBusy As Boolean
    Public IsFinished As Boolean
    Public IsLocked As Boolean
    ''' <summary>
    ''' ExportMode is a bare Integer, so any value from Integer.MinValue to Integer.MaxValue is
    ''' accepted and nothing here limits it to a known set of modes.
    ''' </summary>
    Public ExportMode As Integer
    ''' <summary>
    ''' A ReadOnly field can be assigned only in its declaration or in a constructor of this class.
    ''' After construction the reference cannot be replaced, though the object it points to can
    ''' still change.
    ''' </summary>
    Public ReadOnly InvoiceLock As Object
    ''' <summary>
    ''' None of these ReadOnly fields has an initializer, so each holds Nothing unless a constructor
    ''' of this class assigns it. Comparing them with Is works by reference, and two fields that are
    ''' both Nothing compare equal.
    ''' </summary>
    Public ReadOnly PlayerTwoMark As Object
    Public ReadOnly PlayerThreeMark As Object
    Public ReadOnly PlayerFourMark As Object
    ''' <summary>
    ''' Until these String fields are assigned, using a member such as Trim or Length on any of them
    ''' throws NullReferenceException. Concatenating one with &amp; treats Nothing as no text.
    ''' </summary>
    Public FirstName As String
    Public FileContent As String
    Public ClosingState As Integer
    ''' <summary>
    ''' Month has no range check, so 0, 13 or a negative number is stored as given. Code that maps
    ''' it to a calendar month must validate it first.
    ''' </summary>
    Public Month As Integer
    Public DocumentName As String
    Public FourthLabel As String
    ''' <summary>
    ''' Under VB's default integer overflow checking, adding 1 to either counter at 2147483647
    ''' throws OverflowException instead of wrapping to -2147483648.
    ''' </summary>
    Public ActionCount As Integer
    Public ActionCode As Integer
    Public CloseOnFinish As Boolean
    ''' <summary>
    ''' Unlike the public fields, _pageNumber can be read or written only by code inside MainForm,
    ''' so every change to it goes through this class.
    ''' </summary>
    Private _pageNumber As Integer
    ''' <summary>
    ''' This array is declared with no bounds, so it is Nothing until it is assigned or ReDim'd.
    ''' Indexing it before then throws NullReferenceException.
    ''' </summary>
    Private FieldValues() As Integer

End Class
End Namespace
