' Start-up form for an assessee's tax work. On load it reads the date separator, works out the
' server and data folders, reads the assessee id and assessment year from the command line, and
' derives the financial-year start and end dates and the update folders. It stores these in shared
' variables, sets StructMOpenFlag and StructYOpenFlag to False, then shows the form. The
' checkboxes, panels and login controls are declared here; the fields below hold state kept
' between the form's methods.
Imports Newtonsoft.Json
Imports System.Drawing.Drawing2D

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class EtaxOLApi
    Inherits System.Windows.Forms.Form

    Private ProfileUpdateinAssMaster As Boolean = False

    Dim isMultiAss As Boolean = False
    Dim xPeriod As String = ""
    Dim xFilePath As String = ""
    Dim xFileName As String = ""
    Dim xDelOldRecordFlag As String = ""
    Dim xMultiOption As String = "N"
    Dim OptionType As String = ""
    Dim xTargetFile As String = ""
    Dim DownloadPath As String = ""
    Dim OrgName As String = ""
    Dim IsAdhLink As String = ""
    Dim AadharLinkNo As String = ""
    Dim AadharActDt As String = ""

    Private ErrorQuitLoginFlag As Boolean = False

    Dim ReqID As String = ""
    Dim AadhaarLinkedWithUserId As String = ""
    Dim AadhaarMobileValidated As String = ""
    Dim ContactEmail As String = ""
    Dim ContactMobile As String = ""
    Dim ContactPan As String = ""
    Dim Email As String = ""
    Dim Entity As String = ""
    Dim EntityType As String = ""
    Dim Errors As String = ""
    Dim ExemptedPan As String = ""
    Dim ForgnDirEmailId As String = ""
    Dim ImagePath As String = ""
    Dim ImgByte As String = ""
    Dim MobileNo As String = ""
    Dim Otp As String = ""
    Dim OtpGenerationFlag As String = ""
    Dim OtpSourceFlag As String = ""
    Dim OtpValdtnFlg As String = ""
    Dim Pass As String = ""
    Dim PassValdtnFlg As String = ""
    Dim Role As String = ""
    Dim SecAccssMsg As String = ""
    Dim SecLoginOptions As String = ""
    Dim ServiceName As String = ""
    Dim UidValdtnFlg As String = ""
    Dim UserConsent As String = ""
    Dim OptFlag As Integer = 0
    Dim MTabid As Integer = 0
    Public Const EP_FYA As String = "FYA"
    Public Const EP_FYI As String = "FYI"
    Dim FYACount As Integer = 0
    Dim FYICount As Integer = 0

    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblCnt As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblProcess As System.Windows.Forms.Label
    Friend WithEvents pnlLogin As System.Windows.Forms.Panel
    Friend WithEvents btnProceed As System.Windows.Forms.Button
    Friend WithEvents btnShowNU As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents chkUpdt As System.Windows.Forms.CheckBox
    Friend WithEvents txtPassword As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblLNPass As System.Windows.Forms.Label
    Friend WithEvents txtUserName As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents LblLNUser As System.Windows.Forms.Label
    Friend WithEvents btncaptchaRefresh As System.Windows.Forms.Button
    Friend WithEvents pictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnLogin As System.Windows.Forms.Button
    Friend WithEvents pgbar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents pnlCapcha As System.Windows.Forms.Panel
    Friend WithEvents txtCaptcha As System.Windows.Forms.TextBox
    Friend WithEvents pgBar As System.Windows.Forms.ProgressBar
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblPAN As System.Windows.Forms.Label
    Friend WithEvents lblLoginMsg As System.Windows.Forms.Label
    Friend WithEvents pnlOption As System.Windows.Forms.Panel
    Friend WithEvents chkRSDone As System.Windows.Forms.CheckBox
    Friend WithEvents chkRHDone As System.Windows.Forms.CheckBox
    Friend WithEvents chkProfileDone As System.Windows.Forms.CheckBox
    Friend WithEvents chk26ASTextDone As System.Windows.Forms.CheckBox
    Friend WithEvents chkAISJson As System.Windows.Forms.CheckBox
    Friend WithEvents chkTISJson As System.Windows.Forms.CheckBox
    Friend WithEvents lblAssYear As System.Windows.Forms.Label
    Friend WithEvents chkJSONDone As System.Windows.Forms.CheckBox
    Friend WithEvents chkFORMDone As System.Windows.Forms.CheckBox
    Friend WithEvents chkITRVDone As System.Windows.Forms.CheckBox
    Friend WithEvents chkCSI As System.Windows.Forms.CheckBox
    Friend WithEvents chkTDSReturnStatus As System.Windows.Forms.CheckBox
    Friend WithEvents chkTDSPaymentHistory As System.Windows.Forms.CheckBox
    Friend WithEvents chkDSCStatus As System.Windows.Forms.CheckBox
    Friend WithEvents chkAadharPAN As System.Windows.Forms.CheckBox
    Friend WithEvents chkIntimation As System.Windows.Forms.CheckBox
    Friend WithEvents chkAISPdf As System.Windows.Forms.CheckBox
    Friend WithEvents chkUploadITR As System.Windows.Forms.CheckBox
    Friend WithEvents chkTaxCalendar As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrefillJSON As System.Windows.Forms.CheckBox
    Friend WithEvents chkEVerifyOnly As System.Windows.Forms.CheckBox
    Friend WithEvents chkTaxPaymentHistory As System.Windows.Forms.CheckBox
    Friend WithEvents chkADDCA As System.Windows.Forms.CheckBox

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Order matters: paths and AssId/AssYear must be settled before CurrYear, the dates and the
    ''' update folders are derived from them.
    ''' </summary>
    Private Sub oletax_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' A missing value gives the "" default, and a missing key makes the next line throw;
            ' either way the Catch falls back to "/".
            DefDateFormat = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Control Panel\International", "sShortDate", "")
            ' Takes the third character of the short-date pattern as the separator, so
            ' "dd/MM/yyyy" gives "/" and "dd-MM-yyyy" gives "-".
            DateSepChar = DefDateFormat.Chars(2)
        Catch
            DateSepChar = "/"c
        End Try

        Dim sArgs() As String
        ' Element 0 is the program path, so the assessee arguments start at index 1.
        sArgs = System.Environment.GetCommandLineArgs
        Dim xPath As String = Application.StartupPath
        EOEXEPATH = Application.StartupPath

        ' If AssId is already positive, the command line is not parsed and the existing SERVERPATH
        ' is kept.
        If Not (AssId > 0) Then
            ' Every "\ITO" segment is removed, whatever its case, not just a trailing one.
            xPath = Replace(Application.StartupPath, "\ITO", "", 1, -1, CompareMethod.Text)
            EOEXEPATH = xPath
            If My.Computer.FileSystem.FileExists(xPath & "\SoftPath.Tax") Then
                SERVERPATH = My.Computer.FileSystem.ReadAllText(xPath & "\SoftPath.Tax").Trim
                ' ReadAllText plus Trim can still leave several lines; only the first line is used
                ' as the server folder.
                If SERVERPATH.IndexOf(vbCrLf) > -1 Then
                    SERVERPATH = SERVERPATH.Substring(0, SERVERPATH.IndexOf(vbCrLf))
                End If
            Else
                SERVERPATH = xPath
            End If
            ' Five elements means four arguments: mode ("M" for multiple assessees), AssId,
            ' AssYear and a fourth one. Only its presence is checked; it marks a start from the
            ' accounting program and greys out the listed options.
            If sArgs.Length = 5 Then
                isMultiAss = CBool(IIf(sArgs(1) = "M", True, False))
                AssId = CInt(sArgs(2))
                AssYear = CInt(sArgs(3))
                isAccountFlag = True
                chkCSI.ForeColor = Color.WhiteSmoke
                chkTDSReturnStatus.ForeColor = Color.WhiteSmoke
                chkTDSPaymentHistory.ForeColor = Color.WhiteSmoke
                chkTaxCalendar.ForeColor = Color.WhiteSmoke
                chkAadharPAN.ForeColor = Color.WhiteSmoke
                chkUploadITR.ForeColor = Color.WhiteSmoke
                chkEVerifyOnly.ForeColor = Color.WhiteSmoke
                chkTaxPaymentHistory.ForeColor = Color.WhiteSmoke
                chkDSCStatus.ForeColor = Color.WhiteSmoke
                chkPrefillJSON.ForeColor = Color.WhiteSmoke
                chkJSONDone.ForeColor = Color.WhiteSmoke
            ElseIf sArgs.Length = 4 Then
                isMultiAss = CBool(IIf(sArgs(1) = "M", True, False))
                AssId = CInt(sArgs(2))
                AssYear = CInt(sArgs(3))
            Else
                ' With any other argument count, a web page opens and End stops the process, so
                ' the form never shows.
                OpenWebPage("https://www.taxsuite.example/product_demo", "", True, AppWinStyle.MaximizedFocus, False)
                End
            End If
        End If
        ' Assessment year 2024 gives CurrYear 2023, so StDate is 01/04/2023 and NdDate is
        ' 31/03/2024.
        CurrYear = AssYear - 1
        Try
            ' Both dates go through GetDateStrInSysFormat before CDate. If conversion fails, the
            ' empty Catch leaves StDate and NdDate as they were.
            StDate = CDate("#" & GetDateStrInSysFormat("01/04/" & CurrYear, True) & "#")
            NdDate = CDate("#" & GetDateStrInSysFormat("31/03/" & CurrYear + 1, True) & "#")
        Catch
        End Try
        ' An empty first line in SoftPath.Tax gives an empty SERVERPATH, which is replaced here by
        ' the start-up folder.
        If SERVERPATH.ToUpper.Trim = "" Then SERVERPATH = xPath
        MAINUPDTPATH = SERVERPATH & "\UPDTFILE"
        DATAPATH = SERVERPATH & "\DATA"
        YEARPATH = SERVERPATH & "\DATA\" & CurrYear
        TXTDATAPATH = DATAPATH & "\TXTDATA"
        ' Started by the accounting program: GSMASTERS is the one it keeps in its data folder.
        If isAccountFlag Then DATAPATH = AccDataPath(EOEXEPATH, SERVERPATH)
        ' A single assessee with a known id gets a folder of its own under UPDTFILE, named from
        ' "A", padleft(AssId, 5, "0"c) and the financial year (AssYear - 1, e.g. 2023 for 2024).
        ' Multi-assessee runs share MAINUPDTPATH.
        If isMultiAss = False And AssId > 0 Then
            ASSUPDTPATH = MAINUPDTPATH & "\A" & padleft(AssId, 5, "0"c) & "\" & (AssYear - 1)
        Else
            ASSUPDTPATH = MAINUPDTPATH
        End If
        Try
            If My.Computer.FileSystem.FileExists(srcPDFPath) Then
                ' The file's text is trimmed and all CRLF pairs are removed, giving one line. A
                ' read failure leaves Acrobat unchanged.
                Acrobat = My.Computer.FileSystem.ReadAllText(srcPDFPath).Trim.Replace(vbCrLf, "")
            End If
        Catch
        End Try

        StructMOpenFlag = False
        StructYOpenFlag = False
        ' Update after Show paints the form straight away, before control returns to the message
        ' loop.
        Me.Show()
        Me.Update()
    End Sub

    Private Sub EtaxOLApi_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub
End Class
