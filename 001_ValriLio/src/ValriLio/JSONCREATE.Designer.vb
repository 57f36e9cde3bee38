Namespace ValriLio
Partial Class JSONCreate
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(JSONCreate))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.pnlJson = New System.Windows.Forms.Panel()
        Me.btnExpandView = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.lblMonth = New System.Windows.Forms.Label()
        Me.BtnMin = New System.Windows.Forms.Button()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.LblHeader = New System.Windows.Forms.Label()
        Me.pnlJsonSuccess = New System.Windows.Forms.Panel()
        Me.btnQuickUpload = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnClrTotkenFile = New System.Windows.Forms.Button()
        Me.pnlGSPService = New System.Windows.Forms.Panel()
        Me.btnEnableGSP = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.btnCASHITC = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btnGSPFiled = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnGSPSubmit = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnGSPShowSummary = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnSubmitJsonGSP = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnCopyPath = New System.Windows.Forms.Button()
        Me.btnLoginWEBWeb = New System.Windows.Forms.Button()
        Me.brnOpenEWBWeb = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnLogin = New System.Windows.Forms.Button()
        Me.btnFill3B = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnJsonDirect = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.rdTextView = New System.Windows.Forms.RadioButton()
        Me.btnSubmitJsonFile = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.rdJsonView = New System.Windows.Forms.RadioButton()
        Me.btnJsonView = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnCallWebsite = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnExploreJson = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnJsonCopy = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lbl3B = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblJsonTitle = New System.Windows.Forms.Label()
        Me.pnlG2JsonCreate = New System.Windows.Forms.Panel()
        Me.chkG2TXPD = New System.Windows.Forms.CheckBox()
        Me.btnGenrateG2 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.chkG2ITCRVSL = New System.Windows.Forms.CheckBox()
        Me.chkG2NILL = New System.Windows.Forms.CheckBox()
        Me.chkG2HSN = New System.Windows.Forms.CheckBox()
        Me.chkG2TXI = New System.Windows.Forms.CheckBox()
        Me.chkG2CDNUR = New System.Windows.Forms.CheckBox()
        Me.chkG2CDN = New System.Windows.Forms.CheckBox()
        Me.chkG2B2BUR = New System.Windows.Forms.CheckBox()
        Me.chkG2IMPS = New System.Windows.Forms.CheckBox()
        Me.chkG2IMPG = New System.Windows.Forms.CheckBox()
        Me.chkG2B2B = New System.Windows.Forms.CheckBox()
        Me.chkG2All = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pnlJsonCreate = New System.Windows.Forms.Panel()
        Me.chkTxPD = New System.Windows.Forms.CheckBox()
        Me.btnGenerateJs = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.chkDOCISSUE = New System.Windows.Forms.CheckBox()
        Me.chkNILL = New System.Windows.Forms.CheckBox()
        Me.chkHSN = New System.Windows.Forms.CheckBox()
        Me.chkAT = New System.Windows.Forms.CheckBox()
        Me.chkCDNUR = New System.Windows.Forms.CheckBox()
        Me.chkCDNR = New System.Windows.Forms.CheckBox()
        Me.chkEXP = New System.Windows.Forms.CheckBox()
        Me.chkB2CS = New System.Windows.Forms.CheckBox()
        Me.chkB2CL = New System.Windows.Forms.CheckBox()
        Me.chkB2B = New System.Windows.Forms.CheckBox()
        Me.chkAll = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pnlGSTR3b = New System.Windows.Forms.Panel()
        Me.btnGSTR3bJson = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.pnlG4JsonCreate = New System.Windows.Forms.Panel()
        Me.chkG4ATADJ = New System.Windows.Forms.CheckBox()
        Me.btnGenrateG4 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.chkG4TXOS = New System.Windows.Forms.CheckBox()
        Me.chkG4AT = New System.Windows.Forms.CheckBox()
        Me.chkG4CDNUR = New System.Windows.Forms.CheckBox()
        Me.chkG4CDNR = New System.Windows.Forms.CheckBox()
        Me.chkG4B2BUR = New System.Windows.Forms.CheckBox()
        Me.chkG4IMPS = New System.Windows.Forms.CheckBox()
        Me.chkG4B2B = New System.Windows.Forms.CheckBox()
        Me.chkG4All = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.pnlITC4JsonCreate = New System.Windows.Forms.Panel()
        Me.btnGenrateITC4 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.chkI4J2M = New System.Windows.Forms.CheckBox()
        Me.chkI4M2JW = New System.Windows.Forms.CheckBox()
        Me.chkI4All = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.pnlJsonViewer = New System.Windows.Forms.Panel()
        Me.btnGotofilelocation = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btncopyJsonFile = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnLoginEWBINV = New System.Windows.Forms.Button()
        Me.btnCopyFPath = New System.Windows.Forms.Button()
        Me.dgJson = New System.Windows.Forms.DataGridView()
        Me.cdgLineText = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnSearchGo = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtSearch = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.btnValidate = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.cmbSection = New System.Windows.Forms.ComboBox()
        Me.pnlErrList = New System.Windows.Forms.Panel()
        Me.dgErrList = New System.Windows.Forms.DataGridView()
        Me.cdgLine = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cdgPosition = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cdgValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cdgErrDesc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblErrHeader = New System.Windows.Forms.Label()
        Me.btnValidJsonUpload = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnOpenEWBINV = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnUploadViaGSP = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.pnlJson.SuspendLayout()
        Me.pnlJsonSuccess.SuspendLayout()
        Me.pnlGSPService.SuspendLayout()
        Me.pnlG2JsonCreate.SuspendLayout()
        Me.pnlJsonCreate.SuspendLayout()
        Me.pnlGSTR3b.SuspendLayout()
        Me.pnlG4JsonCreate.SuspendLayout()
        Me.pnlITC4JsonCreate.SuspendLayout()
        Me.pnlJsonViewer.SuspendLayout()
        CType(Me.dgJson, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlErrList.SuspendLayout()
        CType(Me.dgErrList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlJson
        '
        Me.pnlJson.BackColor = System.Drawing.Color.White
        Me.pnlJson.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlJson.Controls.Add(Me.btnExpandView)
        Me.pnlJson.Controls.Add(Me.lblMonth)
        Me.pnlJson.Controls.Add(Me.BtnMin)
        Me.pnlJson.Controls.Add(Me.BtnClose)
        Me.pnlJson.Controls.Add(Me.LblHeader)
        Me.pnlJson.Controls.Add(Me.pnlJsonSuccess)
        Me.pnlJson.Controls.Add(Me.pnlG2JsonCreate)
        Me.pnlJson.Controls.Add(Me.pnlJsonCreate)
        Me.pnlJson.Controls.Add(Me.pnlGSTR3b)
        Me.pnlJson.Controls.Add(Me.pnlG4JsonCreate)
        Me.pnlJson.Controls.Add(Me.pnlITC4JsonCreate)
        Me.pnlJson.Controls.Add(Me.pnlJsonViewer)
        Me.pnlJson.Location = New System.Drawing.Point(11, 12)
        Me.pnlJson.Name = "pnlJson"
        Me.pnlJson.Size = New System.Drawing.Size(772, 487)
        Me.pnlJson.TabIndex = 0
        '
        'btnExpandView
        '
        Me.btnExpandView.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnExpandView.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExpandView.Location = New System.Drawing.Point(5, 43)
        Me.btnExpandView.Name = "btnExpandView"
        Me.btnExpandView.Size = New System.Drawing.Size(86, 22)
        Me.btnExpandView.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Pearl
        Me.btnExpandView.TabIndex = 4
        Me.btnExpandView.Text = "Expand View"
        Me.btnExpandView.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnExpandView.UseVisualStyleBackColor = False
        Me.btnExpandView.Visible = False
        '
        'lblMonth
        '
        Me.lblMonth.BackColor = System.Drawing.Color.LightYellow
        Me.lblMonth.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMonth.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonth.ForeColor = System.Drawing.Color.Navy
        Me.lblMonth.Location = New System.Drawing.Point(-1, 39)
        Me.lblMonth.Name = "lblMonth"
        Me.lblMonth.Size = New System.Drawing.Size(772, 31)
        Me.lblMonth.TabIndex = 564
        Me.lblMonth.Text = "Label2"
        Me.lblMonth.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnMin
        '
        Me.BtnMin.BackColor = System.Drawing.Color.White
        Me.BtnMin.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnMin.FlatAppearance.BorderSize = 0
        Me.BtnMin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnMin.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMin.ForeColor = System.Drawing.Color.Red
        Me.BtnMin.Location = New System.Drawing.Point(18, 9)
        Me.BtnMin.Name = "BtnMin"
        Me.BtnMin.Size = New System.Drawing.Size(25, 22)
        Me.BtnMin.TabIndex = 563
        Me.BtnMin.TabStop = False
        Me.BtnMin.Text = "-"
        Me.BtnMin.UseVisualStyleBackColor = False
        '
        'BtnClose
        '
        Me.BtnClose.BackColor = System.Drawing.Color.White
        Me.BtnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnClose.FlatAppearance.BorderSize = 0
        Me.BtnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnClose.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClose.ForeColor = System.Drawing.Color.Red
        Me.BtnClose.Location = New System.Drawing.Point(733, 10)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(25, 22)
        Me.BtnClose.TabIndex = 542
        Me.BtnClose.TabStop = False
        Me.BtnClose.Text = "X"
        Me.BtnClose.UseVisualStyleBackColor = False
        '
        'LblHeader
        '
        Me.LblHeader.BackColor = System.Drawing.Color.Thistle
        Me.LblHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblHeader.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHeader.ForeColor = System.Drawing.Color.Maroon
        Me.LblHeader.Location = New System.Drawing.Point(0, 0)
        Me.LblHeader.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LblHeader.Name = "LblHeader"
        Me.LblHeader.Size = New System.Drawing.Size(770, 39)
        Me.LblHeader.TabIndex = 540
        Me.LblHeader.Text = "GSTR-1 JSON FILE"
        Me.LblHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblHeader.UseMnemonic = False
        '
        'pnlJsonSuccess
        '
        Me.pnlJsonSuccess.BackColor = System.Drawing.Color.White
        Me.pnlJsonSuccess.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlJsonSuccess.Controls.Add(Me.btnQuickUpload)
        Me.pnlJsonSuccess.Controls.Add(Me.btnClrTotkenFile)
        Me.pnlJsonSuccess.Controls.Add(Me.pnlGSPService)
        Me.pnlJsonSuccess.Controls.Add(Me.btnCopyPath)
        Me.pnlJsonSuccess.Controls.Add(Me.btnLoginWEBWeb)
        Me.pnlJsonSuccess.Controls.Add(Me.btnLogin)
        Me.pnlJsonSuccess.Controls.Add(Me.btnFill3B)
        Me.pnlJsonSuccess.Controls.Add(Me.btnJsonDirect)
        Me.pnlJsonSuccess.Controls.Add(Me.rdTextView)
        Me.pnlJsonSuccess.Controls.Add(Me.btnSubmitJsonFile)
        Me.pnlJsonSuccess.Controls.Add(Me.rdJsonView)
        Me.pnlJsonSuccess.Controls.Add(Me.btnJsonView)
        Me.pnlJsonSuccess.Controls.Add(Me.btnCallWebsite)
        Me.pnlJsonSuccess.Controls.Add(Me.btnExploreJson)
        Me.pnlJsonSuccess.Controls.Add(Me.btnJsonCopy)
        Me.pnlJsonSuccess.Controls.Add(Me.Label4)
        Me.pnlJsonSuccess.Controls.Add(Me.lbl3B)
        Me.pnlJsonSuccess.Controls.Add(Me.Label6)
        Me.pnlJsonSuccess.Controls.Add(Me.lblJsonTitle)
        Me.pnlJsonSuccess.Controls.Add(Me.brnOpenEWBWeb)
        Me.pnlJsonSuccess.Location = New System.Drawing.Point(-1, 69)
        Me.pnlJsonSuccess.Name = "pnlJsonSuccess"
        Me.pnlJsonSuccess.Size = New System.Drawing.Size(772, 417)
        Me.pnlJsonSuccess.TabIndex = 595
        Me.pnlJsonSuccess.Visible = False
        '
        'btnQuickUpload
        '
        Me.btnQuickUpload.BackColor = System.Drawing.Color.White
        Me.btnQuickUpload.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnQuickUpload.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnQuickUpload.Location = New System.Drawing.Point(433, 182)
        Me.btnQuickUpload.Name = "btnQuickUpload"
        Me.btnQuickUpload.Size = New System.Drawing.Size(68, 70)
        Me.btnQuickUpload.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Pearl
        Me.btnQuickUpload.TabIndex = 506
        Me.btnQuickUpload.Text = "QUICK" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "JSON File" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Upload" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "vi" &
    "a GSP"
        Me.btnQuickUpload.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnQuickUpload.UseVisualStyleBackColor = False
        '
        'btnClrTotkenFile
        '
        Me.btnClrTotkenFile.Font = New System.Drawing.Font("Arial", 6.5!)
        Me.btnClrTotkenFile.Location = New System.Drawing.Point(434, 155)
        Me.btnClrTotkenFile.Name = "btnClrTotkenFile"
        Me.btnClrTotkenFile.Size = New System.Drawing.Size(66, 21)
        Me.btnClrTotkenFile.TabIndex = 505
        Me.btnClrTotkenFile.Text = "Reset Token"
        Me.btnClrTotkenFile.UseVisualStyleBackColor = False
        '
        'pnlGSPService
        '
        Me.pnlGSPService.BackColor = System.Drawing.Color.White
        Me.pnlGSPService.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlGSPService.Controls.Add(Me.btnEnableGSP)
        Me.pnlGSPService.Controls.Add(Me.Label9)
        Me.pnlGSPService.Controls.Add(Me.btnCASHITC)
        Me.pnlGSPService.Controls.Add(Me.Label8)
        Me.pnlGSPService.Controls.Add(Me.btnGSPFiled)
        Me.pnlGSPService.Controls.Add(Me.btnGSPSubmit)
        Me.pnlGSPService.Controls.Add(Me.btnGSPShowSummary)
        Me.pnlGSPService.Controls.Add(Me.btnSubmitJsonGSP)
        Me.pnlGSPService.Location = New System.Drawing.Point(18, 355)
        Me.pnlGSPService.Name = "pnlGSPService"
        Me.pnlGSPService.Size = New System.Drawing.Size(740, 53)
        Me.pnlGSPService.TabIndex = 501
        '
        'btnEnableGSP
        '
        Me.btnEnableGSP.BackColor = System.Drawing.Color.White
        Me.btnEnableGSP.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnEnableGSP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEnableGSP.Location = New System.Drawing.Point(637, 5)
        Me.btnEnableGSP.Name = "btnEnableGSP"
        Me.btnEnableGSP.Size = New System.Drawing.Size(88, 41)
        Me.btnEnableGSP.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Pearl
        Me.btnEnableGSP.TabIndex = 504
        Me.btnEnableGSP.Text = "ENABLE GSP" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "AT GST SITE"
        Me.btnEnableGSP.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnEnableGSP.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Snow
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(86, 5)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(58, 41)
        Me.Label9.TabIndex = 502
        Me.Label9.Text = "GSP" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Service"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnCASHITC
        '
        Me.btnCASHITC.BackColor = System.Drawing.Color.White
        Me.btnCASHITC.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnCASHITC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnCASHITC.Location = New System.Drawing.Point(540, 5)
        Me.btnCASHITC.Name = "btnCASHITC"
        Me.btnCASHITC.Size = New System.Drawing.Size(88, 41)
        Me.btnCASHITC.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Pearl
        Me.btnCASHITC.TabIndex = 503
        Me.btnCASHITC.Text = "SHOW CASH " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ITC BALANCE"
        Me.btnCASHITC.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCASHITC.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Maroon
        Me.Label8.Image = My.Resources.Resources.webicon
        Me.Label8.Location = New System.Drawing.Point(19, 7)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(35, 34)
        Me.Label8.TabIndex = 502
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnGSPFiled
        '
        Me.btnGSPFiled.BackColor = System.Drawing.Color.White
        Me.btnGSPFiled.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnGSPFiled.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnGSPFiled.Location = New System.Drawing.Point(443, 5)
        Me.btnGSPFiled.Name = "btnGSPFiled"
        Me.btnGSPFiled.Size = New System.Drawing.Size(88, 41)
        Me.btnGSPFiled.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Pearl
        Me.btnGSPFiled.TabIndex = 500
        Me.btnGSPFiled.Text = "FILE" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "GSTR"
        Me.btnGSPFiled.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnGSPFiled.UseVisualStyleBackColor = False
        '
        'btnGSPSubmit
        '
        Me.btnGSPSubmit.BackColor = System.Drawing.Color.White
        Me.btnGSPSubmit.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnGSPSubmit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnGSPSubmit.Location = New System.Drawing.Point(346, 5)
        Me.btnGSPSubmit.Name = "btnGSPSubmit"
        Me.btnGSPSubmit.Size = New System.Drawing.Size(88, 41)
        Me.btnGSPSubmit.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Pearl
        Me.btnGSPSubmit.TabIndex = 499
        Me.btnGSPSubmit.Text = "SUBMIT" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "GSTR"
        Me.btnGSPSubmit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnGSPSubmit.UseVisualStyleBackColor = False
        '
        'btnGSPShowSummary
        '
        Me.btnGSPShowSummary.BackColor = System.Drawing.Color.White
        Me.btnGSPShowSummary.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnGSPShowSummary.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnGSPShowSummary.Location = New System.Drawing.Point(249, 5)
        Me.btnGSPShowSummary.Name = "btnGSPShowSummary"
        Me.btnGSPShowSummary.Size = New System.Drawing.Size(88, 41)
        Me.btnGSPShowSummary.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Pearl
        Me.btnGSPShowSummary.TabIndex = 498
        Me.btnGSPShowSummary.Text = "SHOW SUMMARY"
        Me.btnGSPShowSummary.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnGSPShowSummary.UseVisualStyleBackColor = False
        '
        'btnSubmitJsonGSP
        '
        Me.btnSubmitJsonGSP.BackColor = System.Drawing.Color.White
        Me.btnSubmitJsonGSP.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnSubmitJsonGSP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnSubmitJsonGSP.Location = New System.Drawing.Point(152, 5)
        Me.btnSubmitJsonGSP.Name = "btnSubmitJsonGSP"
        Me.btnSubmitJsonGSP.Size = New System.Drawing.Size(88, 41)
        Me.btnSubmitJsonGSP.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Pearl
        Me.btnSubmitJsonGSP.TabIndex = 108
        Me.btnSubmitJsonGSP.Text = "UPLOAD" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "JSON"
        Me.btnSubmitJsonGSP.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnSubmitJsonGSP.UseVisualStyleBackColor = False
        '
        'btnCopyPath
        '
        Me.btnCopyPath.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCopyPath.Location = New System.Drawing.Point(724, 97)
        Me.btnCopyPath.Name = "btnCopyPath"
        Me.btnCopyPath.Size = New System.Drawing.Size(36, 45)
        Me.btnCopyPath.TabIndex = 504
        Me.btnCopyPath.Text = "Copy" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "File" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Path"
        Me.btnCopyPath.UseVisualStyleBackColor = False
        '
        'btnLoginWEBWeb
        '
        Me.btnLoginWEBWeb.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnLoginWEBWeb.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.btnLoginWEBWeb.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnLoginWEBWeb.Image = My.Resources.Resources.v_03_24
        Me.btnLoginWEBWeb.Location = New System.Drawing.Point(651, 270)
        Me.btnLoginWEBWeb.Name = "btnLoginWEBWeb"
        Me.btnLoginWEBWeb.Size = New System.Drawing.Size(95, 79)
        Me.btnLoginWEBWeb.TabIndex = 503
        Me.btnLoginWEBWeb.Text = "LOGIN" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "e-Way Bill" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Website"
        Me.btnLoginWEBWeb.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnLoginWEBWeb.UseCompatibleTextRendering = True
        Me.btnLoginWEBWeb.UseMnemonic = False
        Me.btnLoginWEBWeb.UseVisualStyleBackColor = False
        '
        'brnOpenEWBWeb
        '
        Me.brnOpenEWBWeb.BackColor = System.Drawing.Color.White
        Me.brnOpenEWBWeb.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.brnOpenEWBWeb.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.brnOpenEWBWeb.Image = CType(resources.GetObject("brnOpenEWBWeb.Image"), System.Drawing.Image)
        Me.brnOpenEWBWeb.Location = New System.Drawing.Point(543, 270)
        Me.brnOpenEWBWeb.Name = "brnOpenEWBWeb"
        Me.brnOpenEWBWeb.Size = New System.Drawing.Size(95, 79)
        Me.brnOpenEWBWeb.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Pearl
        Me.brnOpenEWBWeb.TabIndex = 502
        Me.brnOpenEWBWeb.Text = "OPEN" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "e-Way Bill" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Website"
        Me.brnOpenEWBWeb.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.brnOpenEWBWeb.UseVisualStyleBackColor = False
        '
        'btnLogin
        '
        Me.btnLogin.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnLogin.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.btnLogin.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnLogin.Image = My.Resources.Resources.v_03_24
        Me.btnLogin.Location = New System.Drawing.Point(436, 270)
        Me.btnLogin.Name = "btnLogin"
        Me.btnLogin.Size = New System.Drawing.Size(95, 79)
        Me.btnLogin.TabIndex = 497
        Me.btnLogin.Text = "LOGIN" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "GST" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Website"
        Me.btnLogin.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnLogin.UseCompatibleTextRendering = True
        Me.btnLogin.UseMnemonic = False
        Me.btnLogin.UseVisualStyleBackColor = False
        '
        'btnFill3B
        '
        Me.btnFill3B.BackColor = System.Drawing.Color.White
        Me.btnFill3B.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFill3B.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnFill3B.Location = New System.Drawing.Point(519, 195)
        Me.btnFill3B.Name = "btnFill3B"
        Me.btnFill3B.Size = New System.Drawing.Size(202, 25)
        Me.btnFill3B.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Pearl
        Me.btnFill3B.TabIndex = 110
        Me.btnFill3B.Text = "FILL Payment detail on GST Site"
        Me.btnFill3B.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnFill3B.UseVisualStyleBackColor = False
        Me.btnFill3B.Visible = False
        '
        'btnJsonDirect
        '
        Me.btnJsonDirect.BackColor = System.Drawing.Color.White
        Me.btnJsonDirect.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJsonDirect.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnJsonDirect.Image = My.Resources.Resources.logo_json
        Me.btnJsonDirect.Location = New System.Drawing.Point(285, 182)
        Me.btnJsonDirect.Name = "btnJsonDirect"
        Me.btnJsonDirect.Size = New System.Drawing.Size(144, 70)
        Me.btnJsonDirect.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Pearl
        Me.btnJsonDirect.TabIndex = 109
        Me.btnJsonDirect.Text = "UPLOAD JSON File" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Directly using Browser"
        Me.btnJsonDirect.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnJsonDirect.UseVisualStyleBackColor = False
        '
        'rdTextView
        '
        Me.rdTextView.AutoSize = True
        Me.rdTextView.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdTextView.Location = New System.Drawing.Point(41, 192)
        Me.rdTextView.Name = "rdTextView"
        Me.rdTextView.Size = New System.Drawing.Size(111, 19)
        Me.rdTextView.TabIndex = 106
        Me.rdTextView.Text = "VIEW AS A TEXT"
        Me.rdTextView.UseVisualStyleBackColor = True
        '
        'btnSubmitJsonFile
        '
        Me.btnSubmitJsonFile.BackColor = System.Drawing.Color.White
        Me.btnSubmitJsonFile.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSubmitJsonFile.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnSubmitJsonFile.Image = CType(resources.GetObject("btnSubmitJsonFile.Image"), System.Drawing.Image)
        Me.btnSubmitJsonFile.Location = New System.Drawing.Point(27, 270)
        Me.btnSubmitJsonFile.Name = "btnSubmitJsonFile"
        Me.btnSubmitJsonFile.Size = New System.Drawing.Size(83, 79)
        Me.btnSubmitJsonFile.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Pearl
        Me.btnSubmitJsonFile.TabIndex = 107
        Me.btnSubmitJsonFile.Text = "UPLOAD" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "JSON File" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.btnSubmitJsonFile.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnSubmitJsonFile.UseVisualStyleBackColor = False
        '
        'rdJsonView
        '
        Me.rdJsonView.AutoSize = True
        Me.rdJsonView.Checked = True
        Me.rdJsonView.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdJsonView.Location = New System.Drawing.Point(41, 224)
        Me.rdJsonView.Name = "rdJsonView"
        Me.rdJsonView.Size = New System.Drawing.Size(106, 19)
        Me.rdJsonView.TabIndex = 106
        Me.rdJsonView.TabStop = True
        Me.rdJsonView.Text = "JSON VIEWER"
        Me.rdJsonView.UseVisualStyleBackColor = True
        '
        'btnJsonView
        '
        Me.btnJsonView.BackColor = System.Drawing.Color.White
        Me.btnJsonView.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJsonView.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnJsonView.Image = CType(resources.GetObject("btnJsonView.Image"), System.Drawing.Image)
        Me.btnJsonView.Location = New System.Drawing.Point(156, 182)
        Me.btnJsonView.Name = "btnJsonView"
        Me.btnJsonView.Size = New System.Drawing.Size(116, 70)
        Me.btnJsonView.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Pearl
        Me.btnJsonView.TabIndex = 105
        Me.btnJsonView.Text = "VIEW & " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "VALIDATE" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "JSON File"
        Me.btnJsonView.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnJsonView.UseMnemonic = False
        Me.btnJsonView.UseVisualStyleBackColor = False
        '
        'btnCallWebsite
        '
        Me.btnCallWebsite.BackColor = System.Drawing.Color.White
        Me.btnCallWebsite.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCallWebsite.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnCallWebsite.Image = CType(resources.GetObject("btnCallWebsite.Image"), System.Drawing.Image)
        Me.btnCallWebsite.Location = New System.Drawing.Point(327, 270)
        Me.btnCallWebsite.Name = "btnCallWebsite"
        Me.btnCallWebsite.Size = New System.Drawing.Size(95, 79)
        Me.btnCallWebsite.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Pearl
        Me.btnCallWebsite.TabIndex = 32
        Me.btnCallWebsite.Text = "OPEN" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "GST" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Website"
        Me.btnCallWebsite.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnCallWebsite.UseVisualStyleBackColor = False
        '
        'btnExploreJson
        '
        Me.btnExploreJson.BackColor = System.Drawing.Color.White
        Me.btnExploreJson.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExploreJson.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnExploreJson.Image = CType(resources.GetObject("btnExploreJson.Image"), System.Drawing.Image)
        Me.btnExploreJson.Location = New System.Drawing.Point(123, 270)
        Me.btnExploreJson.Name = "btnExploreJson"
        Me.btnExploreJson.Size = New System.Drawing.Size(83, 79)
        Me.btnExploreJson.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Pearl
        Me.btnExploreJson.TabIndex = 31
        Me.btnExploreJson.Text = "GO TO" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "LOCATION"
        Me.btnExploreJson.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnExploreJson.UseVisualStyleBackColor = False
        '
        'btnJsonCopy
        '
        Me.btnJsonCopy.BackColor = System.Drawing.Color.White
        Me.btnJsonCopy.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJsonCopy.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnJsonCopy.Image = CType(resources.GetObject("btnJsonCopy.Image"), System.Drawing.Image)
        Me.btnJsonCopy.Location = New System.Drawing.Point(219, 270)
        Me.btnJsonCopy.Name = "btnJsonCopy"
        Me.btnJsonCopy.Padding = New System.Windows.Forms.Padding(0, 10, 0, 0)
        Me.btnJsonCopy.Size = New System.Drawing.Size(95, 79)
        Me.btnJsonCopy.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Pearl
        Me.btnJsonCopy.TabIndex = 30
        Me.btnJsonCopy.Text = "COPY" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "JSON" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "File"
        Me.btnJsonCopy.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnJsonCopy.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Honeydew
        Me.Label4.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Green
        Me.Label4.Location = New System.Drawing.Point(200, 27)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(371, 45)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "File Generate Successfully"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl3B
        '
        Me.lbl3B.BackColor = System.Drawing.Color.White
        Me.lbl3B.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.lbl3B.ForeColor = System.Drawing.Color.Black
        Me.lbl3B.Location = New System.Drawing.Point(508, 180)
        Me.lbl3B.Name = "lbl3B"
        Me.lbl3B.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.lbl3B.Size = New System.Drawing.Size(223, 71)
        Me.lbl3B.TabIndex = 112
        Me.lbl3B.Text = "After save GSTR-3B, now verify your data and submit GSTR-3B." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Now open 'Payment of Tax' and Press ab" &
    "ove button to Autofill"
        Me.lbl3B.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lbl3B.Visible = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Honeydew
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Maroon
        Me.Label6.Location = New System.Drawing.Point(277, 170)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(465, 89)
        Me.Label6.TabIndex = 111
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblJsonTitle
        '
        Me.lblJsonTitle.BackColor = System.Drawing.Color.FloralWhite
        Me.lblJsonTitle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJsonTitle.ForeColor = System.Drawing.Color.Maroon
        Me.lblJsonTitle.Location = New System.Drawing.Point(-1, 92)
        Me.lblJsonTitle.Name = "lblJsonTitle"
        Me.lblJsonTitle.Size = New System.Drawing.Size(772, 53)
        Me.lblJsonTitle.TabIndex = 21
        Me.lblJsonTitle.Text = "File Location :"
        Me.lblJsonTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlG2JsonCreate
        '
        Me.pnlG2JsonCreate.BackColor = System.Drawing.Color.Azure
        Me.pnlG2JsonCreate.Controls.Add(Me.chkG2TXPD)
        Me.pnlG2JsonCreate.Controls.Add(Me.btnGenrateG2)
        Me.pnlG2JsonCreate.Controls.Add(Me.chkG2ITCRVSL)
        Me.pnlG2JsonCreate.Controls.Add(Me.chkG2NILL)
        Me.pnlG2JsonCreate.Controls.Add(Me.chkG2HSN)
        Me.pnlG2JsonCreate.Controls.Add(Me.chkG2TXI)
        Me.pnlG2JsonCreate.Controls.Add(Me.chkG2CDNUR)
        Me.pnlG2JsonCreate.Controls.Add(Me.chkG2CDN)
        Me.pnlG2JsonCreate.Controls.Add(Me.chkG2B2BUR)
        Me.pnlG2JsonCreate.Controls.Add(Me.chkG2IMPS)
        Me.pnlG2JsonCreate.Controls.Add(Me.chkG2IMPG)
        Me.pnlG2JsonCreate.Controls.Add(Me.chkG2B2B)
        Me.pnlG2JsonCreate.Controls.Add(Me.chkG2All)
        Me.pnlG2JsonCreate.Controls.Add(Me.Label2)
        Me.pnlG2JsonCreate.Location = New System.Drawing.Point(-1, 69)
        Me.pnlG2JsonCreate.Name = "pnlG2JsonCreate"
        Me.pnlG2JsonCreate.Size = New System.Drawing.Size(772, 417)
        Me.pnlG2JsonCreate.TabIndex = 597
        Me.pnlG2JsonCreate.Visible = False
        '
        'chkG2TXPD
        '
        Me.chkG2TXPD.AutoSize = True
        Me.chkG2TXPD.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkG2TXPD.Location = New System.Drawing.Point(484, 152)
        Me.chkG2TXPD.Name = "chkG2TXPD"
        Me.chkG2TXPD.Size = New System.Drawing.Size(66, 21)
        Me.chkG2TXPD.TabIndex = 564
        Me.chkG2TXPD.Text = "TXPD"
        Me.chkG2TXPD.UseVisualStyleBackColor = True
        '
        'btnGenrateG2
        '
        Me.btnGenrateG2.BackColor = System.Drawing.Color.White
        Me.btnGenrateG2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGenrateG2.Image = CType(resources.GetObject("btnGenrateG2.Image"), System.Drawing.Image)
        Me.btnGenrateG2.Location = New System.Drawing.Point(603, 170)
        Me.btnGenrateG2.Name = "btnGenrateG2"
        Me.btnGenrateG2.Size = New System.Drawing.Size(93, 99)
        Me.btnGenrateG2.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Pearl
        Me.btnGenrateG2.TabIndex = 561
        Me.btnGenrateG2.Text = "Generate" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "GSTR-2 Json"
        Me.btnGenrateG2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnGenrateG2.UseVisualStyleBackColor = False
        '
        'chkG2ITCRVSL
        '
        Me.chkG2ITCRVSL.AutoSize = True
        Me.chkG2ITCRVSL.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkG2ITCRVSL.Location = New System.Drawing.Point(373, 248)
        Me.chkG2ITCRVSL.Name = "chkG2ITCRVSL"
        Me.chkG2ITCRVSL.Size = New System.Drawing.Size(96, 21)
        Me.chkG2ITCRVSL.TabIndex = 553
        Me.chkG2ITCRVSL.Text = "ITC_RVSL"
        Me.chkG2ITCRVSL.UseVisualStyleBackColor = True
        '
        'chkG2NILL
        '
        Me.chkG2NILL.AutoSize = True
        Me.chkG2NILL.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkG2NILL.Location = New System.Drawing.Point(373, 216)
        Me.chkG2NILL.Name = "chkG2NILL"
        Me.chkG2NILL.Size = New System.Drawing.Size(56, 21)
        Me.chkG2NILL.TabIndex = 552
        Me.chkG2NILL.Text = "NILL"
        Me.chkG2NILL.UseVisualStyleBackColor = True
        '
        'chkG2HSN
        '
        Me.chkG2HSN.AutoSize = True
        Me.chkG2HSN.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkG2HSN.Location = New System.Drawing.Point(373, 184)
        Me.chkG2HSN.Name = "chkG2HSN"
        Me.chkG2HSN.Size = New System.Drawing.Size(57, 21)
        Me.chkG2HSN.TabIndex = 551
        Me.chkG2HSN.Text = "HSN"
        Me.chkG2HSN.UseVisualStyleBackColor = True
        '
        'chkG2TXI
        '
        Me.chkG2TXI.AutoSize = True
        Me.chkG2TXI.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkG2TXI.Location = New System.Drawing.Point(373, 152)
        Me.chkG2TXI.Name = "chkG2TXI"
        Me.chkG2TXI.Size = New System.Drawing.Size(48, 21)
        Me.chkG2TXI.TabIndex = 550
        Me.chkG2TXI.Text = "TXI"
        Me.chkG2TXI.UseVisualStyleBackColor = True
        '
        'chkG2CDNUR
        '
        Me.chkG2CDNUR.AutoSize = True
        Me.chkG2CDNUR.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkG2CDNUR.Location = New System.Drawing.Point(373, 120)
        Me.chkG2CDNUR.Name = "chkG2CDNUR"
        Me.chkG2CDNUR.Size = New System.Drawing.Size(80, 21)
        Me.chkG2CDNUR.TabIndex = 549
        Me.chkG2CDNUR.Text = "CDNUR"
        Me.chkG2CDNUR.UseVisualStyleBackColor = True
        '
        'chkG2CDN
        '
        Me.chkG2CDN.AutoSize = True
        Me.chkG2CDN.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkG2CDN.Location = New System.Drawing.Point(197, 248)
        Me.chkG2CDN.Name = "chkG2CDN"
        Me.chkG2CDN.Size = New System.Drawing.Size(59, 21)
        Me.chkG2CDN.TabIndex = 548
        Me.chkG2CDN.Text = "CDN"
        Me.chkG2CDN.UseVisualStyleBackColor = True
        '
        'chkG2B2BUR
        '
        Me.chkG2B2BUR.AutoSize = True
        Me.chkG2B2BUR.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkG2B2BUR.Location = New System.Drawing.Point(197, 216)
        Me.chkG2B2BUR.Name = "chkG2B2BUR"
        Me.chkG2B2BUR.Size = New System.Drawing.Size(76, 21)
        Me.chkG2B2BUR.TabIndex = 547
        Me.chkG2B2BUR.Text = "B2BUR"
        Me.chkG2B2BUR.UseVisualStyleBackColor = True
        '
        'chkG2IMPS
        '
        Me.chkG2IMPS.AutoSize = True
        Me.chkG2IMPS.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkG2IMPS.Location = New System.Drawing.Point(197, 184)
        Me.chkG2IMPS.Name = "chkG2IMPS"
        Me.chkG2IMPS.Size = New System.Drawing.Size(69, 21)
        Me.chkG2IMPS.TabIndex = 546
        Me.chkG2IMPS.Text = "IMP_S"
        Me.chkG2IMPS.UseVisualStyleBackColor = True
        '
        'chkG2IMPG
        '
        Me.chkG2IMPG.AutoSize = True
        Me.chkG2IMPG.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkG2IMPG.Location = New System.Drawing.Point(197, 152)
        Me.chkG2IMPG.Name = "chkG2IMPG"
        Me.chkG2IMPG.Size = New System.Drawing.Size(70, 21)
        Me.chkG2IMPG.TabIndex = 545
        Me.chkG2IMPG.Text = "IMP_G"
        Me.chkG2IMPG.UseVisualStyleBackColor = True
        '
        'chkG2B2B
        '
        Me.chkG2B2B.AutoSize = True
        Me.chkG2B2B.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkG2B2B.Location = New System.Drawing.Point(197, 120)
        Me.chkG2B2B.Name = "chkG2B2B"
        Me.chkG2B2B.Size = New System.Drawing.Size(55, 21)
        Me.chkG2B2B.TabIndex = 544
        Me.chkG2B2B.Text = "B2B"
        Me.chkG2B2B.UseVisualStyleBackColor = True
        '
        'chkG2All
        '
        Me.chkG2All.AutoSize = True
        Me.chkG2All.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkG2All.Location = New System.Drawing.Point(197, 70)
        Me.chkG2All.Name = "chkG2All"
        Me.chkG2All.Size = New System.Drawing.Size(77, 21)
        Me.chkG2All.TabIndex = 543
        Me.chkG2All.Text = "All Data"
        Me.chkG2All.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.SeaShell
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Maroon
        Me.Label2.Location = New System.Drawing.Point(0, 324)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(772, 93)
        Me.Label2.TabIndex = 562
        Me.Label2.Text = resources.GetString("Label2.Text")
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label2.UseMnemonic = False
        '
        'pnlJsonCreate
        '
        Me.pnlJsonCreate.BackColor = System.Drawing.Color.Azure
        Me.pnlJsonCreate.Controls.Add(Me.chkTxPD)
        Me.pnlJsonCreate.Controls.Add(Me.btnGenerateJs)
        Me.pnlJsonCreate.Controls.Add(Me.chkDOCISSUE)
        Me.pnlJsonCreate.Controls.Add(Me.chkNILL)
        Me.pnlJsonCreate.Controls.Add(Me.chkHSN)
        Me.pnlJsonCreate.Controls.Add(Me.chkAT)
        Me.pnlJsonCreate.Controls.Add(Me.chkCDNUR)
        Me.pnlJsonCreate.Controls.Add(Me.chkCDNR)
        Me.pnlJsonCreate.Controls.Add(Me.chkEXP)
        Me.pnlJsonCreate.Controls.Add(Me.chkB2CS)
        Me.pnlJsonCreate.Controls.Add(Me.chkB2CL)
        Me.pnlJsonCreate.Controls.Add(Me.chkB2B)
        Me.pnlJsonCreate.Controls.Add(Me.chkAll)
        Me.pnlJsonCreate.Controls.Add(Me.Label1)
        Me.pnlJsonCreate.Location = New System.Drawing.Point(-1, 69)
        Me.pnlJsonCreate.Name = "pnlJsonCreate"
        Me.pnlJsonCreate.Size = New System.Drawing.Size(771, 418)
        Me.pnlJsonCreate.TabIndex = 565
        '
        'chkTxPD
        '
        Me.chkTxPD.AutoSize = True
        Me.chkTxPD.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTxPD.Location = New System.Drawing.Point(409, 156)
        Me.chkTxPD.Name = "chkTxPD"
        Me.chkTxPD.Size = New System.Drawing.Size(66, 21)
        Me.chkTxPD.TabIndex = 563
        Me.chkTxPD.Text = "TXPD"
        Me.chkTxPD.UseVisualStyleBackColor = True
        '
        'btnGenerateJs
        '
        Me.btnGenerateJs.BackColor = System.Drawing.Color.White
        Me.btnGenerateJs.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGenerateJs.Image = CType(resources.GetObject("btnGenerateJs.Image"), System.Drawing.Image)
        Me.btnGenerateJs.Location = New System.Drawing.Point(580, 174)
        Me.btnGenerateJs.Name = "btnGenerateJs"
        Me.btnGenerateJs.Size = New System.Drawing.Size(93, 99)
        Me.btnGenerateJs.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Pearl
        Me.btnGenerateJs.TabIndex = 561
        Me.btnGenerateJs.Text = "Generate" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "GSTR-1 Json"
        Me.btnGenerateJs.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnGenerateJs.UseVisualStyleBackColor = False
        '
        'chkDOCISSUE
        '
        Me.chkDOCISSUE.AutoSize = True
        Me.chkDOCISSUE.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDOCISSUE.Location = New System.Drawing.Point(317, 252)
        Me.chkDOCISSUE.Name = "chkDOCISSUE"
        Me.chkDOCISSUE.Size = New System.Drawing.Size(108, 21)
        Me.chkDOCISSUE.TabIndex = 553
        Me.chkDOCISSUE.Text = "DOC ISSUE"
        Me.chkDOCISSUE.UseVisualStyleBackColor = True
        '
        'chkNILL
        '
        Me.chkNILL.AutoSize = True
        Me.chkNILL.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNILL.Location = New System.Drawing.Point(317, 220)
        Me.chkNILL.Name = "chkNILL"
        Me.chkNILL.Size = New System.Drawing.Size(56, 21)
        Me.chkNILL.TabIndex = 552
        Me.chkNILL.Text = "NILL"
        Me.chkNILL.UseVisualStyleBackColor = True
        '
        'chkHSN
        '
        Me.chkHSN.AutoSize = True
        Me.chkHSN.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkHSN.Location = New System.Drawing.Point(317, 188)
        Me.chkHSN.Name = "chkHSN"
        Me.chkHSN.Size = New System.Drawing.Size(57, 21)
        Me.chkHSN.TabIndex = 551
        Me.chkHSN.Text = "HSN"
        Me.chkHSN.UseVisualStyleBackColor = True
        '
        'chkAT
        '
        Me.chkAT.AutoSize = True
        Me.chkAT.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAT.Location = New System.Drawing.Point(317, 156)
        Me.chkAT.Name = "chkAT"
        Me.chkAT.Size = New System.Drawing.Size(44, 21)
        Me.chkAT.TabIndex = 550
        Me.chkAT.Text = "AT"
        Me.chkAT.UseVisualStyleBackColor = True
        '
        'chkCDNUR
        '
        Me.chkCDNUR.AutoSize = True
        Me.chkCDNUR.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCDNUR.Location = New System.Drawing.Point(317, 124)
        Me.chkCDNUR.Name = "chkCDNUR"
        Me.chkCDNUR.Size = New System.Drawing.Size(80, 21)
        Me.chkCDNUR.TabIndex = 549
        Me.chkCDNUR.Text = "CDNUR"
        Me.chkCDNUR.UseVisualStyleBackColor = True
        '
        'chkCDNR
        '
        Me.chkCDNR.AutoSize = True
        Me.chkCDNR.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCDNR.Location = New System.Drawing.Point(168, 252)
        Me.chkCDNR.Name = "chkCDNR"
        Me.chkCDNR.Size = New System.Drawing.Size(70, 21)
        Me.chkCDNR.TabIndex = 548
        Me.chkCDNR.Text = "CDNR"
        Me.chkCDNR.UseVisualStyleBackColor = True
        '
        'chkEXP
        '
        Me.chkEXP.AutoSize = True
        Me.chkEXP.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEXP.Location = New System.Drawing.Point(168, 220)
        Me.chkEXP.Name = "chkEXP"
        Me.chkEXP.Size = New System.Drawing.Size(56, 21)
        Me.chkEXP.TabIndex = 547
        Me.chkEXP.Text = "EXP"
        Me.chkEXP.UseVisualStyleBackColor = True
        '
        'chkB2CS
        '
        Me.chkB2CS.AutoSize = True
        Me.chkB2CS.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkB2CS.Location = New System.Drawing.Point(168, 188)
        Me.chkB2CS.Name = "chkB2CS"
        Me.chkB2CS.Size = New System.Drawing.Size(66, 21)
        Me.chkB2CS.TabIndex = 546
        Me.chkB2CS.Text = "B2CS"
        Me.chkB2CS.UseVisualStyleBackColor = True
        '
        'chkB2CL
        '
        Me.chkB2CL.AutoSize = True
        Me.chkB2CL.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkB2CL.Location = New System.Drawing.Point(168, 156)
        Me.chkB2CL.Name = "chkB2CL"
        Me.chkB2CL.Size = New System.Drawing.Size(64, 21)
        Me.chkB2CL.TabIndex = 545
        Me.chkB2CL.Text = "B2CL"
        Me.chkB2CL.UseVisualStyleBackColor = True
        '
        'chkB2B
        '
        Me.chkB2B.AutoSize = True
        Me.chkB2B.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkB2B.Location = New System.Drawing.Point(168, 124)
        Me.chkB2B.Name = "chkB2B"
        Me.chkB2B.Size = New System.Drawing.Size(55, 21)
        Me.chkB2B.TabIndex = 544
        Me.chkB2B.Text = "B2B"
        Me.chkB2B.UseVisualStyleBackColor = True
        '
        'chkAll
        '
        Me.chkAll.AutoSize = True
        Me.chkAll.Checked = True
        Me.chkAll.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAll.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAll.Location = New System.Drawing.Point(168, 73)
        Me.chkAll.Name = "chkAll"
        Me.chkAll.Size = New System.Drawing.Size(77, 21)
        Me.chkAll.TabIndex = 543
        Me.chkAll.Text = "All Data"
        Me.chkAll.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.SeaShell
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(0, 325)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(771, 93)
        Me.Label1.TabIndex = 562
        Me.Label1.Text = resources.GetString("Label1.Text")
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label1.UseMnemonic = False
        '
        'pnlGSTR3b
        '
        Me.pnlGSTR3b.BackColor = System.Drawing.Color.Azure
        Me.pnlGSTR3b.Controls.Add(Me.btnGSTR3bJson)
        Me.pnlGSTR3b.Controls.Add(Me.Label3)
        Me.pnlGSTR3b.Location = New System.Drawing.Point(-1, 69)
        Me.pnlGSTR3b.Name = "pnlGSTR3b"
        Me.pnlGSTR3b.Size = New System.Drawing.Size(772, 417)
        Me.pnlGSTR3b.TabIndex = 598
        Me.pnlGSTR3b.Visible = False
        '
        'btnGSTR3bJson
        '
        Me.btnGSTR3bJson.BackColor = System.Drawing.Color.White
        Me.btnGSTR3bJson.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGSTR3bJson.Image = CType(resources.GetObject("btnGSTR3bJson.Image"), System.Drawing.Image)
        Me.btnGSTR3bJson.Location = New System.Drawing.Point(340, 112)
        Me.btnGSTR3bJson.Name = "btnGSTR3bJson"
        Me.btnGSTR3bJson.Size = New System.Drawing.Size(104, 99)
        Me.btnGSTR3bJson.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Pearl
        Me.btnGSTR3bJson.TabIndex = 561
        Me.btnGSTR3bJson.Text = "Generate" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "GSTR-3B Json"
        Me.btnGSTR3bJson.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnGSTR3bJson.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.SeaShell
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Maroon
        Me.Label3.Location = New System.Drawing.Point(0, 324)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(772, 93)
        Me.Label3.TabIndex = 562
        Me.Label3.Text = resources.GetString("Label3.Text")
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label3.UseMnemonic = False
        '
        'pnlG4JsonCreate
        '
        Me.pnlG4JsonCreate.Controls.Add(Me.chkG4ATADJ)
        Me.pnlG4JsonCreate.Controls.Add(Me.btnGenrateG4)
        Me.pnlG4JsonCreate.Controls.Add(Me.chkG4TXOS)
        Me.pnlG4JsonCreate.Controls.Add(Me.chkG4AT)
        Me.pnlG4JsonCreate.Controls.Add(Me.chkG4CDNUR)
        Me.pnlG4JsonCreate.Controls.Add(Me.chkG4CDNR)
        Me.pnlG4JsonCreate.Controls.Add(Me.chkG4B2BUR)
        Me.pnlG4JsonCreate.Controls.Add(Me.chkG4IMPS)
        Me.pnlG4JsonCreate.Controls.Add(Me.chkG4B2B)
        Me.pnlG4JsonCreate.Controls.Add(Me.chkG4All)
        Me.pnlG4JsonCreate.Controls.Add(Me.Label5)
        Me.pnlG4JsonCreate.Location = New System.Drawing.Point(-1, 69)
        Me.pnlG4JsonCreate.Name = "pnlG4JsonCreate"
        Me.pnlG4JsonCreate.Size = New System.Drawing.Size(772, 417)
        Me.pnlG4JsonCreate.TabIndex = 822
        Me.pnlG4JsonCreate.Visible = False
        '
        'chkG4ATADJ
        '
        Me.chkG4ATADJ.AutoSize = True
        Me.chkG4ATADJ.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkG4ATADJ.Location = New System.Drawing.Point(358, 214)
        Me.chkG4ATADJ.Name = "chkG4ATADJ"
        Me.chkG4ATADJ.Size = New System.Drawing.Size(70, 21)
        Me.chkG4ATADJ.TabIndex = 563
        Me.chkG4ATADJ.Text = "ATADJ"
        Me.chkG4ATADJ.UseVisualStyleBackColor = True
        '
        'btnGenrateG4
        '
        Me.btnGenrateG4.BackColor = System.Drawing.Color.White
        Me.btnGenrateG4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGenrateG4.Image = My.Resources.Resources.json
        Me.btnGenrateG4.Location = New System.Drawing.Point(505, 144)
        Me.btnGenrateG4.Name = "btnGenrateG4"
        Me.btnGenrateG4.Size = New System.Drawing.Size(115, 134)
        Me.btnGenrateG4.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Pearl
        Me.btnGenrateG4.TabIndex = 561
        Me.btnGenrateG4.Text = "Generate" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "GSTR-4 Json"
        Me.btnGenrateG4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnGenrateG4.UseVisualStyleBackColor = False
        '
        'chkG4TXOS
        '
        Me.chkG4TXOS.AutoSize = True
        Me.chkG4TXOS.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkG4TXOS.Location = New System.Drawing.Point(358, 252)
        Me.chkG4TXOS.Name = "chkG4TXOS"
        Me.chkG4TXOS.Size = New System.Drawing.Size(67, 21)
        Me.chkG4TXOS.TabIndex = 553
        Me.chkG4TXOS.Text = "TXOS"
        Me.chkG4TXOS.UseVisualStyleBackColor = True
        '
        'chkG4AT
        '
        Me.chkG4AT.AutoSize = True
        Me.chkG4AT.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkG4AT.Location = New System.Drawing.Point(358, 179)
        Me.chkG4AT.Name = "chkG4AT"
        Me.chkG4AT.Size = New System.Drawing.Size(44, 21)
        Me.chkG4AT.TabIndex = 550
        Me.chkG4AT.Text = "AT"
        Me.chkG4AT.UseVisualStyleBackColor = True
        '
        'chkG4CDNUR
        '
        Me.chkG4CDNUR.AutoSize = True
        Me.chkG4CDNUR.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkG4CDNUR.Location = New System.Drawing.Point(196, 248)
        Me.chkG4CDNUR.Name = "chkG4CDNUR"
        Me.chkG4CDNUR.Size = New System.Drawing.Size(80, 21)
        Me.chkG4CDNUR.TabIndex = 549
        Me.chkG4CDNUR.Text = "CDNUR"
        Me.chkG4CDNUR.UseVisualStyleBackColor = True
        '
        'chkG4CDNR
        '
        Me.chkG4CDNR.AutoSize = True
        Me.chkG4CDNR.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkG4CDNR.Location = New System.Drawing.Point(196, 215)
        Me.chkG4CDNR.Name = "chkG4CDNR"
        Me.chkG4CDNR.Size = New System.Drawing.Size(70, 21)
        Me.chkG4CDNR.TabIndex = 548
        Me.chkG4CDNR.Text = "CDNR"
        Me.chkG4CDNR.UseVisualStyleBackColor = True
        '
        'chkG4B2BUR
        '
        Me.chkG4B2BUR.AutoSize = True
        Me.chkG4B2BUR.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkG4B2BUR.Location = New System.Drawing.Point(196, 151)
        Me.chkG4B2BUR.Name = "chkG4B2BUR"
        Me.chkG4B2BUR.Size = New System.Drawing.Size(76, 21)
        Me.chkG4B2BUR.TabIndex = 547
        Me.chkG4B2BUR.Text = "B2BUR"
        Me.chkG4B2BUR.UseVisualStyleBackColor = True
        '
        'chkG4IMPS
        '
        Me.chkG4IMPS.AutoSize = True
        Me.chkG4IMPS.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkG4IMPS.Location = New System.Drawing.Point(196, 183)
        Me.chkG4IMPS.Name = "chkG4IMPS"
        Me.chkG4IMPS.Size = New System.Drawing.Size(69, 21)
        Me.chkG4IMPS.TabIndex = 546
        Me.chkG4IMPS.Text = "IMP_S"
        Me.chkG4IMPS.UseVisualStyleBackColor = True
        '
        'chkG4B2B
        '
        Me.chkG4B2B.AutoSize = True
        Me.chkG4B2B.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkG4B2B.Location = New System.Drawing.Point(196, 119)
        Me.chkG4B2B.Name = "chkG4B2B"
        Me.chkG4B2B.Size = New System.Drawing.Size(55, 21)
        Me.chkG4B2B.TabIndex = 544
        Me.chkG4B2B.Text = "B2B"
        Me.chkG4B2B.UseVisualStyleBackColor = True
        '
        'chkG4All
        '
        Me.chkG4All.AutoSize = True
        Me.chkG4All.Checked = True
        Me.chkG4All.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkG4All.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkG4All.Location = New System.Drawing.Point(196, 73)
        Me.chkG4All.Name = "chkG4All"
        Me.chkG4All.Size = New System.Drawing.Size(77, 21)
        Me.chkG4All.TabIndex = 543
        Me.chkG4All.Text = "All Data"
        Me.chkG4All.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.SeaShell
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Maroon
        Me.Label5.Location = New System.Drawing.Point(0, 324)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(772, 93)
        Me.Label5.TabIndex = 562
        Me.Label5.Text = resources.GetString("Label5.Text")
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label5.UseMnemonic = False
        '
        'pnlITC4JsonCreate
        '
        Me.pnlITC4JsonCreate.Controls.Add(Me.btnGenrateITC4)
        Me.pnlITC4JsonCreate.Controls.Add(Me.chkI4J2M)
        Me.pnlITC4JsonCreate.Controls.Add(Me.chkI4M2JW)
        Me.pnlITC4JsonCreate.Controls.Add(Me.chkI4All)
        Me.pnlITC4JsonCreate.Controls.Add(Me.Label7)
        Me.pnlITC4JsonCreate.Location = New System.Drawing.Point(-1, 69)
        Me.pnlITC4JsonCreate.Name = "pnlITC4JsonCreate"
        Me.pnlITC4JsonCreate.Size = New System.Drawing.Size(772, 417)
        Me.pnlITC4JsonCreate.TabIndex = 823
        Me.pnlITC4JsonCreate.Visible = False
        '
        'btnGenrateITC4
        '
        Me.btnGenrateITC4.BackColor = System.Drawing.Color.White
        Me.btnGenrateITC4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGenrateITC4.Image = My.Resources.Resources.json
        Me.btnGenrateITC4.Location = New System.Drawing.Point(450, 98)
        Me.btnGenrateITC4.Name = "btnGenrateITC4"
        Me.btnGenrateITC4.Size = New System.Drawing.Size(106, 128)
        Me.btnGenrateITC4.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Pearl
        Me.btnGenrateITC4.TabIndex = 561
        Me.btnGenrateITC4.Text = "Generate" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ITC-4 Json"
        Me.btnGenrateITC4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnGenrateITC4.UseVisualStyleBackColor = False
        '
        'chkI4J2M
        '
        Me.chkI4J2M.AutoSize = True
        Me.chkI4J2M.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkI4J2M.Location = New System.Drawing.Point(249, 194)
        Me.chkI4J2M.Name = "chkI4J2M"
        Me.chkI4J2M.Size = New System.Drawing.Size(57, 22)
        Me.chkI4J2M.TabIndex = 545
        Me.chkI4J2M.Text = "J2M"
        Me.chkI4J2M.UseVisualStyleBackColor = True
        '
        'chkI4M2JW
        '
        Me.chkI4M2JW.AutoSize = True
        Me.chkI4M2JW.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkI4M2JW.Location = New System.Drawing.Point(249, 160)
        Me.chkI4M2JW.Name = "chkI4M2JW"
        Me.chkI4M2JW.Size = New System.Drawing.Size(72, 22)
        Me.chkI4M2JW.TabIndex = 544
        Me.chkI4M2JW.Text = "M2JW"
        Me.chkI4M2JW.UseVisualStyleBackColor = True
        '
        'chkI4All
        '
        Me.chkI4All.AutoSize = True
        Me.chkI4All.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkI4All.Location = New System.Drawing.Point(249, 112)
        Me.chkI4All.Name = "chkI4All"
        Me.chkI4All.Size = New System.Drawing.Size(82, 22)
        Me.chkI4All.TabIndex = 543
        Me.chkI4All.Text = "All Data"
        Me.chkI4All.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.SeaShell
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Maroon
        Me.Label7.Location = New System.Drawing.Point(0, 324)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(772, 93)
        Me.Label7.TabIndex = 562
        Me.Label7.Text = resources.GetString("Label7.Text")
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label7.UseMnemonic = False
        '
        'pnlJsonViewer
        '
        Me.pnlJsonViewer.BackColor = System.Drawing.Color.White
        Me.pnlJsonViewer.Controls.Add(Me.btnGotofilelocation)
        Me.pnlJsonViewer.Controls.Add(Me.btncopyJsonFile)
        Me.pnlJsonViewer.Controls.Add(Me.btnLoginEWBINV)
        Me.pnlJsonViewer.Controls.Add(Me.btnCopyFPath)
        Me.pnlJsonViewer.Controls.Add(Me.dgJson)
        Me.pnlJsonViewer.Controls.Add(Me.btnSearchGo)
        Me.pnlJsonViewer.Controls.Add(Me.TxtSearch)
        Me.pnlJsonViewer.Controls.Add(Me.btnValidate)
        Me.pnlJsonViewer.Controls.Add(Me.cmbSection)
        Me.pnlJsonViewer.Controls.Add(Me.pnlErrList)
        Me.pnlJsonViewer.Controls.Add(Me.btnValidJsonUpload)
        Me.pnlJsonViewer.Controls.Add(Me.btnOpenEWBINV)
        Me.pnlJsonViewer.Controls.Add(Me.btnUploadViaGSP)
        Me.pnlJsonViewer.Location = New System.Drawing.Point(-1, 69)
        Me.pnlJsonViewer.Name = "pnlJsonViewer"
        Me.pnlJsonViewer.Size = New System.Drawing.Size(772, 417)
        Me.pnlJsonViewer.TabIndex = 596
        Me.pnlJsonViewer.Visible = False
        '
        'btnGotofilelocation
        '
        Me.btnGotofilelocation.BackColor = System.Drawing.Color.White
        Me.btnGotofilelocation.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.btnGotofilelocation.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnGotofilelocation.Location = New System.Drawing.Point(198, 370)
        Me.btnGotofilelocation.Name = "btnGotofilelocation"
        Me.btnGotofilelocation.Size = New System.Drawing.Size(58, 42)
        Me.btnGotofilelocation.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Pearl
        Me.btnGotofilelocation.TabIndex = 582
        Me.btnGotofilelocation.Text = "Goto File" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Location"
        Me.btnGotofilelocation.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnGotofilelocation.UseVisualStyleBackColor = False
        '
        'btncopyJsonFile
        '
        Me.btncopyJsonFile.BackColor = System.Drawing.Color.White
        Me.btncopyJsonFile.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.btncopyJsonFile.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btncopyJsonFile.Location = New System.Drawing.Point(131, 370)
        Me.btncopyJsonFile.Name = "btncopyJsonFile"
        Me.btncopyJsonFile.Size = New System.Drawing.Size(62, 42)
        Me.btncopyJsonFile.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Pearl
        Me.btncopyJsonFile.TabIndex = 581
        Me.btncopyJsonFile.Text = "COPY" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "JSON File"
        Me.btncopyJsonFile.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btncopyJsonFile.UseVisualStyleBackColor = False
        '
        'btnLoginEWBINV
        '
        Me.btnLoginEWBINV.BackColor = System.Drawing.Color.White
        Me.btnLoginEWBINV.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnLoginEWBINV.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLoginEWBINV.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnLoginEWBINV.Location = New System.Drawing.Point(705, 369)
        Me.btnLoginEWBINV.Name = "btnLoginEWBINV"
        Me.btnLoginEWBINV.Size = New System.Drawing.Size(61, 42)
        Me.btnLoginEWBINV.TabIndex = 578
        Me.btnLoginEWBINV.Text = "LOGIN" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Website"
        Me.btnLoginEWBINV.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnLoginEWBINV.UseCompatibleTextRendering = True
        Me.btnLoginEWBINV.UseMnemonic = False
        Me.btnLoginEWBINV.UseVisualStyleBackColor = False
        Me.btnLoginEWBINV.Visible = False
        '
        'btnCopyFPath
        '
        Me.btnCopyFPath.BackColor = System.Drawing.Color.White
        Me.btnCopyFPath.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.btnCopyFPath.Location = New System.Drawing.Point(261, 370)
        Me.btnCopyFPath.Name = "btnCopyFPath"
        Me.btnCopyFPath.Size = New System.Drawing.Size(60, 42)
        Me.btnCopyFPath.TabIndex = 576
        Me.btnCopyFPath.Text = "COPY" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FILE Path"
        Me.btnCopyFPath.UseVisualStyleBackColor = False
        '
        'dgJson
        '
        Me.dgJson.AllowUserToAddRows = False
        Me.dgJson.AllowUserToDeleteRows = False
        Me.dgJson.AllowUserToResizeColumns = False
        Me.dgJson.AllowUserToResizeRows = False
        Me.dgJson.BackgroundColor = System.Drawing.Color.White
        Me.dgJson.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.Format = "N0"
        DataGridViewCellStyle1.NullValue = Nothing
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgJson.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgJson.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgJson.ColumnHeadersVisible = False
        Me.dgJson.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cdgLineText})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgJson.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgJson.GridColor = System.Drawing.Color.WhiteSmoke
        Me.dgJson.Location = New System.Drawing.Point(0, 0)
        Me.dgJson.MultiSelect = False
        Me.dgJson.Name = "dgJson"
        Me.dgJson.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.NullValue = Nothing
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        Me.dgJson.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgJson.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToDisplayedHeaders
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.dgJson.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dgJson.Size = New System.Drawing.Size(403, 365)
        Me.dgJson.TabIndex = 3
        '
        'cdgLineText
        '
        Me.cdgLineText.HeaderText = "Json"
        Me.cdgLineText.Name = "cdgLineText"
        Me.cdgLineText.ReadOnly = True
        Me.cdgLineText.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cdgLineText.Width = 325
        '
        'btnSearchGo
        '
        Me.btnSearchGo.BackColor = System.Drawing.Color.LightYellow
        Me.btnSearchGo.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.btnSearchGo.Location = New System.Drawing.Point(80, 368)
        Me.btnSearchGo.Name = "btnSearchGo"
        Me.btnSearchGo.Size = New System.Drawing.Size(43, 22)
        Me.btnSearchGo.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Pearl
        Me.btnSearchGo.TabIndex = 574
        Me.btnSearchGo.Text = "Search"
        Me.btnSearchGo.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnSearchGo.UseCompatibleTextRendering = True
        Me.btnSearchGo.UseVisualStyleBackColor = False
        '
        'TxtSearch
        '
        Me.TxtSearch.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSearch.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtSearch.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSearch.AllowHelp = False
        Me.TxtSearch.AllowsNegative = False
        Me.TxtSearch.AllowsSpaces = True
        Me.TxtSearch.AllowType = False
        Me.TxtSearch.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UPPERCASE
        Me.TxtSearch.BackColor = System.Drawing.Color.Ivory
        Me.TxtSearch.CharCase = True
        Me.TxtSearch.conStr = Nothing
        Me.TxtSearch.DecimalsPlaces = CType(0, Short)
        Me.TxtSearch.EnableHelpButton = False
        Me.TxtSearch.ForeColor = System.Drawing.Color.Black
        Me.TxtSearch.HasParentCntrl = True
        Me.TxtSearch.HelpFieldName = ""
        Me.TxtSearch.HelpImage = Nothing
        Me.TxtSearch.HelpKeyField = ""
        Me.TxtSearch.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSearch.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtSearch.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSearch.Location = New System.Drawing.Point(4, 369)
        Me.TxtSearch.MaxValue = 999999999999999.0R
        Me.TxtSearch.MinValue = 0R
        Me.TxtSearch.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Text
        Me.TxtSearch.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Landline
        Me.TxtSearch.Name = "TxtSearch"
        Me.TxtSearch.OpenHelpUp = False
        Me.TxtSearch.PinCode = False
        Me.TxtSearch.Size = New System.Drawing.Size(76, 20)
        Me.TxtSearch.TabIndex = 572
        Me.TxtSearch.TableName = ""
        '
        'btnValidate
        '
        Me.btnValidate.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnValidate.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnValidate.Location = New System.Drawing.Point(326, 370)
        Me.btnValidate.Name = "btnValidate"
        Me.btnValidate.Size = New System.Drawing.Size(77, 42)
        Me.btnValidate.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Pearl
        Me.btnValidate.TabIndex = 570
        Me.btnValidate.Text = "Validate" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "JSon file"
        Me.btnValidate.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnValidate.UseVisualStyleBackColor = False
        '
        'cmbSection
        '
        Me.cmbSection.BackColor = System.Drawing.Color.White
        Me.cmbSection.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSection.FormattingEnabled = True
        Me.cmbSection.Location = New System.Drawing.Point(5, 392)
        Me.cmbSection.Name = "cmbSection"
        Me.cmbSection.Size = New System.Drawing.Size(116, 22)
        Me.cmbSection.TabIndex = 569
        '
        'pnlErrList
        '
        Me.pnlErrList.BackColor = System.Drawing.Color.Snow
        Me.pnlErrList.Controls.Add(Me.dgErrList)
        Me.pnlErrList.Controls.Add(Me.lblErrHeader)
        Me.pnlErrList.Location = New System.Drawing.Point(402, 1)
        Me.pnlErrList.Name = "pnlErrList"
        Me.pnlErrList.Size = New System.Drawing.Size(370, 364)
        Me.pnlErrList.TabIndex = 571
        '
        'dgErrList
        '
        Me.dgErrList.AllowDrop = True
        Me.dgErrList.AllowUserToAddRows = False
        Me.dgErrList.AllowUserToDeleteRows = False
        Me.dgErrList.AllowUserToResizeRows = False
        Me.dgErrList.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgErrList.BackgroundColor = System.Drawing.Color.White
        Me.dgErrList.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.dgErrList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgErrList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cdgLine, Me.cdgPosition, Me.cdgValue, Me.cdgErrDesc})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgErrList.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgErrList.Location = New System.Drawing.Point(6, 35)
        Me.dgErrList.MultiSelect = False
        Me.dgErrList.Name = "dgErrList"
        Me.dgErrList.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgErrList.RowHeadersWidth = 10
        Me.dgErrList.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgErrList.Size = New System.Drawing.Size(360, 321)
        Me.dgErrList.TabIndex = 8
        '
        'cdgLine
        '
        Me.cdgLine.HeaderText = "Row"
        Me.cdgLine.Name = "cdgLine"
        Me.cdgLine.ReadOnly = True
        Me.cdgLine.Width = 30
        '
        'cdgPosition
        '
        Me.cdgPosition.HeaderText = "Col"
        Me.cdgPosition.Name = "cdgPosition"
        Me.cdgPosition.ReadOnly = True
        Me.cdgPosition.Width = 30
        '
        'cdgValue
        '
        Me.cdgValue.HeaderText = "Value"
        Me.cdgValue.Name = "cdgValue"
        Me.cdgValue.ReadOnly = True
        Me.cdgValue.Width = 70
        '
        'cdgErrDesc
        '
        Me.cdgErrDesc.HeaderText = "Error Description"
        Me.cdgErrDesc.Name = "cdgErrDesc"
        Me.cdgErrDesc.ReadOnly = True
        Me.cdgErrDesc.Width = 210
        '
        'lblErrHeader
        '
        Me.lblErrHeader.BackColor = System.Drawing.Color.Snow
        Me.lblErrHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblErrHeader.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErrHeader.ForeColor = System.Drawing.Color.Navy
        Me.lblErrHeader.Location = New System.Drawing.Point(0, 0)
        Me.lblErrHeader.Name = "lblErrHeader"
        Me.lblErrHeader.Size = New System.Drawing.Size(370, 28)
        Me.lblErrHeader.TabIndex = 565
        Me.lblErrHeader.Text = "JSON ERROR"
        Me.lblErrHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnValidJsonUpload
        '
        Me.btnValidJsonUpload.BackColor = System.Drawing.Color.White
        Me.btnValidJsonUpload.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnValidJsonUpload.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.btnValidJsonUpload.Image = My.Resources.Resources.logo_json
        Me.btnValidJsonUpload.Location = New System.Drawing.Point(408, 369)
        Me.btnValidJsonUpload.Name = "btnValidJsonUpload"
        Me.btnValidJsonUpload.Size = New System.Drawing.Size(225, 42)
        Me.btnValidJsonUpload.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Pearl
        Me.btnValidJsonUpload.TabIndex = 566
        Me.btnValidJsonUpload.Text = "UPLOAD JSON File directly" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "on GST Site (if validated)"
        Me.btnValidJsonUpload.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnValidJsonUpload.UseVisualStyleBackColor = False
        '
        'btnOpenEWBINV
        '
        Me.btnOpenEWBINV.BackColor = System.Drawing.Color.White
        Me.btnOpenEWBINV.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpenEWBINV.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnOpenEWBINV.Location = New System.Drawing.Point(643, 369)
        Me.btnOpenEWBINV.Name = "btnOpenEWBINV"
        Me.btnOpenEWBINV.Size = New System.Drawing.Size(58, 42)
        Me.btnOpenEWBINV.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Pearl
        Me.btnOpenEWBINV.TabIndex = 577
        Me.btnOpenEWBINV.Text = "OPEN" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Website"
        Me.btnOpenEWBINV.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnOpenEWBINV.UseVisualStyleBackColor = False
        Me.btnOpenEWBINV.Visible = False
        '
        'btnUploadViaGSP
        '
        Me.btnUploadViaGSP.BackColor = System.Drawing.Color.White
        Me.btnUploadViaGSP.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUploadViaGSP.ForeColor = System.Drawing.Color.Purple
        Me.btnUploadViaGSP.Image = CType(resources.GetObject("btnUploadViaGSP.Image"), System.Drawing.Image)
        Me.btnUploadViaGSP.Location = New System.Drawing.Point(643, 369)
        Me.btnUploadViaGSP.Name = "btnUploadViaGSP"
        Me.btnUploadViaGSP.Size = New System.Drawing.Size(123, 42)
        Me.btnUploadViaGSP.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Pearl
        Me.btnUploadViaGSP.TabIndex = 567
        Me.btnUploadViaGSP.Text = "UPLOAD" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "VIA GSP"
        Me.btnUploadViaGSP.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnUploadViaGSP.UseVisualStyleBackColor = False
        '
        'JSONCreate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(794, 511)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlJson)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "JSONCreate"
        Me.pnlJson.ResumeLayout(False)
        Me.pnlJsonSuccess.ResumeLayout(False)
        Me.pnlJsonSuccess.PerformLayout()
        Me.pnlGSPService.ResumeLayout(False)
        Me.pnlG2JsonCreate.ResumeLayout(False)
        Me.pnlG2JsonCreate.PerformLayout()
        Me.pnlJsonCreate.ResumeLayout(False)
        Me.pnlJsonCreate.PerformLayout()
        Me.pnlGSTR3b.ResumeLayout(False)
        Me.pnlG4JsonCreate.ResumeLayout(False)
        Me.pnlG4JsonCreate.PerformLayout()
        Me.pnlITC4JsonCreate.ResumeLayout(False)
        Me.pnlITC4JsonCreate.PerformLayout()
        Me.pnlJsonViewer.ResumeLayout(False)
        Me.pnlJsonViewer.PerformLayout()
        CType(Me.dgJson, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlErrList.ResumeLayout(False)
        CType(Me.dgErrList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
