Namespace ValriLio
Partial Class ImpFormat
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PnlGrd = New System.Windows.Forms.Panel()
        Me.BtnCopyDefXL = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnMod = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnNew = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnDel = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnView = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.DgForm = New System.Windows.Forms.DataGridView()
        Me.DgFormNm = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgSrno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PnlEnt = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TxtImpEnd = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtImpStart = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.TxtFormNm = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.BtnBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnSave = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.pnlBank = New System.Windows.Forms.Panel()
        Me.chkCrAmt = New System.Windows.Forms.CheckBox()
        Me.txtCredit = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.chkBalance = New System.Windows.Forms.CheckBox()
        Me.txtBalance = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ChkCRDB = New System.Windows.Forms.CheckBox()
        Me.TxtCRDB = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ChkChQNo = New System.Windows.Forms.CheckBox()
        Me.TxtChqNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.chkTransID = New System.Windows.Forms.CheckBox()
        Me.TxtTransID = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ChkRem = New System.Windows.Forms.CheckBox()
        Me.TxtRem = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.BtnDate2 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnDate1 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.ChkType = New System.Windows.Forms.CheckBox()
        Me.TxtType = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ChkAmt = New System.Windows.Forms.CheckBox()
        Me.TxtAmt = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ChkParty = New System.Windows.Forms.CheckBox()
        Me.TxtParty = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ChkValueDate = New System.Windows.Forms.CheckBox()
        Me.TxtValueDate2 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ChkTransDate = New System.Windows.Forms.CheckBox()
        Me.TxtTransDate1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ChkSrNo = New System.Windows.Forms.CheckBox()
        Me.TxtSrNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.PnlGoods = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.chkgOpStock = New System.Windows.Forms.CheckBox()
        Me.txtgOpStock = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.chkgGroup = New System.Windows.Forms.CheckBox()
        Me.txtgGroup = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ChkGType = New System.Windows.Forms.CheckBox()
        Me.TxtGType = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ChkgRem = New System.Windows.Forms.CheckBox()
        Me.TxtgRem = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ChkgDet = New System.Windows.Forms.CheckBox()
        Me.TxtgDet = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ChkGSALERT = New System.Windows.Forms.CheckBox()
        Me.TxtgSaleRt = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ChkGMRP = New System.Windows.Forms.CheckBox()
        Me.TxtgMRP = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ChkGName = New System.Windows.Forms.CheckBox()
        Me.TxtGName = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ChkGPurcRt = New System.Windows.Forms.CheckBox()
        Me.TxtgPurcRt = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ChkgUnit = New System.Windows.Forms.CheckBox()
        Me.TxtgUnit = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ChkgICode = New System.Windows.Forms.CheckBox()
        Me.TxtgICode = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ChkgGSTRate = New System.Windows.Forms.CheckBox()
        Me.TxtgGSTRate = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ChkGhsn = New System.Windows.Forms.CheckBox()
        Me.TxtGhsn = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ChkGSrno = New System.Windows.Forms.CheckBox()
        Me.TxtGSrno = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.PnlCustSup = New System.Windows.Forms.Panel()
        Me.chkPOpBal = New System.Windows.Forms.CheckBox()
        Me.txtPOpBal = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ChkPGType = New System.Windows.Forms.CheckBox()
        Me.TxtPGType = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ChkcsEmail = New System.Windows.Forms.CheckBox()
        Me.TxtcsEmail = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ChkcsPhone = New System.Windows.Forms.CheckBox()
        Me.TxtcsPhone = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ChkcsVendorid = New System.Windows.Forms.CheckBox()
        Me.TxtcsVendorid = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ChkcsCPer = New System.Windows.Forms.CheckBox()
        Me.TxtcsCPer = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ChkcsSTD = New System.Windows.Forms.CheckBox()
        Me.TxtcsSTD = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ChkcsState = New System.Windows.Forms.CheckBox()
        Me.txtcsState = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ChkcsAdd2 = New System.Windows.Forms.CheckBox()
        Me.TxtcsAdd2 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ChkcsMobno = New System.Windows.Forms.CheckBox()
        Me.TxtcsMobno = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ChkcsName = New System.Windows.Forms.CheckBox()
        Me.TxtcsName = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ChkcsAdd1 = New System.Windows.Forms.CheckBox()
        Me.TxtcsAdd1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ChkcsArea = New System.Windows.Forms.CheckBox()
        Me.TxtcsArea = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ChkcsCity = New System.Windows.Forms.CheckBox()
        Me.TxtcsCity = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ChkcsPIn = New System.Windows.Forms.CheckBox()
        Me.TxtcsPIN = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ChkcsPAN = New System.Windows.Forms.CheckBox()
        Me.TxtcsPAN = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ChkcsGSTNo = New System.Windows.Forms.CheckBox()
        Me.TxtcsGSTNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ChkcsSrno = New System.Windows.Forms.CheckBox()
        Me.TxtcssrNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.PnlInvoice = New System.Windows.Forms.Panel()
        Me.ChkIPartyCT = New System.Windows.Forms.CheckBox()
        Me.TxtIPartyCT = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ChkIIGSTRt = New System.Windows.Forms.CheckBox()
        Me.TxtIIGSTRt = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ChkICGSTRt = New System.Windows.Forms.CheckBox()
        Me.TxtICGSTRt = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ChkISGSTRt = New System.Windows.Forms.CheckBox()
        Me.TxtISGSTRt = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ChkIApplRt = New System.Windows.Forms.CheckBox()
        Me.TxtIApplRt = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.BtnIRevChrg = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.ChkIHSN = New System.Windows.Forms.CheckBox()
        Me.TxtIHSN = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ChkIrem = New System.Windows.Forms.CheckBox()
        Me.TxtIrem = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ChkIGS = New System.Windows.Forms.CheckBox()
        Me.TxtIGS = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ChkIDiscRt = New System.Windows.Forms.CheckBox()
        Me.TxtIDiscRt = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ChkIDisc = New System.Windows.Forms.CheckBox()
        Me.TxtIDisc = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ChkIAmt = New System.Windows.Forms.CheckBox()
        Me.TxtIAmt = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ChkICessRt = New System.Windows.Forms.CheckBox()
        Me.TxtICessRt = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ChkICess = New System.Windows.Forms.CheckBox()
        Me.TxtICess = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ChkIGoods = New System.Windows.Forms.CheckBox()
        Me.TxtIGoods = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ChkIPState = New System.Windows.Forms.CheckBox()
        Me.TxtIPState = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ChkIPGstno = New System.Windows.Forms.CheckBox()
        Me.TxtIPGstno = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ChkIRevChrg = New System.Windows.Forms.CheckBox()
        Me.TxtIRevChrg = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ChkIQty = New System.Windows.Forms.CheckBox()
        Me.TxtIQty = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ChkIParty = New System.Windows.Forms.CheckBox()
        Me.TxtIParty = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ChkIGdRate = New System.Windows.Forms.CheckBox()
        Me.TxtIGdRate = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ChkIUnit = New System.Windows.Forms.CheckBox()
        Me.TxtIUnit = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ChkIGSTRt = New System.Windows.Forms.CheckBox()
        Me.TxtIGSTRt = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ChkIPTYpe = New System.Windows.Forms.CheckBox()
        Me.TxtIPTYpe = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.BtnInvDate = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.ChkIInvType = New System.Windows.Forms.CheckBox()
        Me.TxtIInvType = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ChkINo = New System.Windows.Forms.CheckBox()
        Me.TxtINo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.ChkIDate = New System.Windows.Forms.CheckBox()
        Me.TxtIDate = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.BtnIPartyRegType = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnInvType = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnExit = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.PnlDate = New System.Windows.Forms.Panel()
        Me.BtnDtBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.ChkDate = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TxtYLn = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtYSt = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TxtMLn = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtMSt = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TxtDLn = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtDSt = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.PnlMapColSetup = New System.Windows.Forms.Panel()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.CboDefVal = New System.Windows.Forms.ComboBox()
        Me.BtnBackM = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.DgDbColumn = New System.Windows.Forms.DataGridView()
        Me.DgCheckValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgSheetColValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCheckValueId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.PnlGrd.SuspendLayout()
        CType(Me.DgForm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlEnt.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnlBank.SuspendLayout()
        Me.PnlGoods.SuspendLayout()
        Me.PnlCustSup.SuspendLayout()
        Me.PnlInvoice.SuspendLayout()
        Me.PnlDate.SuspendLayout()
        Me.PnlMapColSetup.SuspendLayout()
        CType(Me.DgDbColumn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(800, 30)
        Me.Label4.TabIndex = 101
        Me.Label4.Text = "IMPORT CSV FILE SETUP"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlGrd
        '
        Me.PnlGrd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlGrd.Controls.Add(Me.BtnCopyDefXL)
        Me.PnlGrd.Controls.Add(Me.BtnMod)
        Me.PnlGrd.Controls.Add(Me.BtnNew)
        Me.PnlGrd.Controls.Add(Me.BtnDel)
        Me.PnlGrd.Controls.Add(Me.BtnView)
        Me.PnlGrd.Controls.Add(Me.DgForm)
        Me.PnlGrd.Location = New System.Drawing.Point(0, 32)
        Me.PnlGrd.Name = "PnlGrd"
        Me.PnlGrd.Size = New System.Drawing.Size(248, 485)
        Me.PnlGrd.TabIndex = 287
        '
        'BtnCopyDefXL
        '
        Me.BtnCopyDefXL.BackColor = System.Drawing.Color.White
        Me.BtnCopyDefXL.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnCopyDefXL.FlatAppearance.BorderSize = 2
        Me.BtnCopyDefXL.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCopyDefXL.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnCopyDefXL.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnCopyDefXL.ImageKey = "(none)"
        Me.BtnCopyDefXL.Location = New System.Drawing.Point(6, 437)
        Me.BtnCopyDefXL.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnCopyDefXL.Name = "BtnCopyDefXL"
        Me.BtnCopyDefXL.Size = New System.Drawing.Size(111, 38)
        Me.BtnCopyDefXL.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style6
        Me.BtnCopyDefXL.TabIndex = 289
        Me.BtnCopyDefXL.Text = "F7. Copy" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Default Excel Sheet"
        Me.BtnCopyDefXL.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnCopyDefXL.UseVisualStyleBackColor = False
        Me.BtnCopyDefXL.Visible = False
        '
        'BtnMod
        '
        Me.BtnMod.BackColor = System.Drawing.Color.White
        Me.BtnMod.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnMod.FlatAppearance.BorderSize = 2
        Me.BtnMod.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMod.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnMod.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnMod.ImageKey = "(none)"
        Me.BtnMod.Location = New System.Drawing.Point(78, 389)
        Me.BtnMod.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnMod.Name = "BtnMod"
        Me.BtnMod.Size = New System.Drawing.Size(77, 41)
        Me.BtnMod.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style6
        Me.BtnMod.TabIndex = 288
        Me.BtnMod.Text = "F3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Modify"
        Me.BtnMod.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnMod.UseVisualStyleBackColor = False
        '
        'BtnNew
        '
        Me.BtnNew.BackColor = System.Drawing.Color.White
        Me.BtnNew.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnNew.FlatAppearance.BorderSize = 2
        Me.BtnNew.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNew.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnNew.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnNew.ImageKey = "(none)"
        Me.BtnNew.Location = New System.Drawing.Point(6, 389)
        Me.BtnNew.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(66, 41)
        Me.BtnNew.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style6
        Me.BtnNew.TabIndex = 287
        Me.BtnNew.Text = "F2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "New"
        Me.BtnNew.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnNew.UseVisualStyleBackColor = False
        '
        'BtnDel
        '
        Me.BtnDel.BackColor = System.Drawing.Color.White
        Me.BtnDel.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnDel.FlatAppearance.BorderSize = 2
        Me.BtnDel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnDel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnDel.ImageKey = "(none)"
        Me.BtnDel.Location = New System.Drawing.Point(160, 389)
        Me.BtnDel.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnDel.Name = "BtnDel"
        Me.BtnDel.Size = New System.Drawing.Size(81, 41)
        Me.BtnDel.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style6
        Me.BtnDel.TabIndex = 286
        Me.BtnDel.Text = "F4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Remove"
        Me.BtnDel.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnDel.UseVisualStyleBackColor = False
        '
        'BtnView
        '
        Me.BtnView.BackColor = System.Drawing.Color.White
        Me.BtnView.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnView.FlatAppearance.BorderSize = 2
        Me.BtnView.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnView.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnView.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnView.ImageKey = "(none)"
        Me.BtnView.Location = New System.Drawing.Point(130, 437)
        Me.BtnView.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnView.Name = "BtnView"
        Me.BtnView.Size = New System.Drawing.Size(111, 38)
        Me.BtnView.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style6
        Me.BtnView.TabIndex = 284
        Me.BtnView.Text = "F5. View Selected" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "CSV File"
        Me.BtnView.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnView.UseVisualStyleBackColor = False
        '
        'DgForm
        '
        Me.DgForm.AllowUserToAddRows = False
        Me.DgForm.AllowUserToResizeRows = False
        Me.DgForm.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DgForm.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DgForm.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgForm.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DgForm.ColumnHeadersHeight = 30
        Me.DgForm.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgFormNm, Me.DgSrno})
        Me.DgForm.Dock = System.Windows.Forms.DockStyle.Top
        Me.DgForm.Location = New System.Drawing.Point(0, 0)
        Me.DgForm.MultiSelect = False
        Me.DgForm.Name = "DgForm"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgForm.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DgForm.RowHeadersWidth = 10
        Me.DgForm.RowTemplate.Height = 18
        Me.DgForm.Size = New System.Drawing.Size(246, 386)
        Me.DgForm.TabIndex = 103
        '
        'DgFormNm
        '
        Me.DgFormNm.HeaderText = "BANK NAME"
        Me.DgFormNm.Name = "DgFormNm"
        Me.DgFormNm.ReadOnly = True
        Me.DgFormNm.Width = 250
        '
        'DgSrno
        '
        Me.DgSrno.HeaderText = "Srno"
        Me.DgSrno.Name = "DgSrno"
        Me.DgSrno.ReadOnly = True
        Me.DgSrno.Visible = False
        Me.DgSrno.Width = 30
        '
        'PnlEnt
        '
        Me.PnlEnt.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlEnt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlEnt.Controls.Add(Me.Panel1)
        Me.PnlEnt.Controls.Add(Me.Label63)
        Me.PnlEnt.Controls.Add(Me.TxtFormNm)
        Me.PnlEnt.Controls.Add(Me.BtnBack)
        Me.PnlEnt.Controls.Add(Me.BtnSave)
        Me.PnlEnt.Controls.Add(Me.pnlBank)
        Me.PnlEnt.Controls.Add(Me.PnlGoods)
        Me.PnlEnt.Controls.Add(Me.PnlCustSup)
        Me.PnlEnt.Controls.Add(Me.PnlInvoice)
        Me.PnlEnt.Enabled = False
        Me.PnlEnt.Location = New System.Drawing.Point(254, 32)
        Me.PnlEnt.Name = "PnlEnt"
        Me.PnlEnt.Size = New System.Drawing.Size(542, 485)
        Me.PnlEnt.TabIndex = 286
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.TxtImpEnd)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.TxtImpStart)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(120, 411)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(311, 63)
        Me.Panel1.TabIndex = 24
        '
        'TxtImpEnd
        '
        Me.TxtImpEnd.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtImpEnd.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtImpEnd.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtImpEnd.AllowHelp = False
        Me.TxtImpEnd.AllowsNegative = False
        Me.TxtImpEnd.AllowsSpaces = True
        Me.TxtImpEnd.AllowType = False
        Me.TxtImpEnd.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtImpEnd.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtImpEnd.CharCase = False
        Me.TxtImpEnd.conStr = Nothing
        Me.TxtImpEnd.DecimalsPlaces = CType(0, Short)
        Me.TxtImpEnd.EnableHelpButton = False
        Me.TxtImpEnd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtImpEnd.ForeColor = System.Drawing.Color.Black
        Me.TxtImpEnd.HasParentCntrl = True
        Me.TxtImpEnd.HelpFieldName = ""
        Me.TxtImpEnd.HelpImage = Nothing
        Me.TxtImpEnd.HelpKeyField = ""
        Me.TxtImpEnd.InActiveBackColor = System.Drawing.Color.White
        Me.TxtImpEnd.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtImpEnd.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtImpEnd.Location = New System.Drawing.Point(258, 35)
        Me.TxtImpEnd.MaxLength = 11
        Me.TxtImpEnd.MaxValue = 999999999999999.0R
        Me.TxtImpEnd.MinValue = 0R
        Me.TxtImpEnd.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Flag2
        Me.TxtImpEnd.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Phone1
        Me.TxtImpEnd.Name = "TxtImpEnd"
        Me.TxtImpEnd.OpenHelpUp = False
        Me.TxtImpEnd.PinCode = False
        Me.TxtImpEnd.Size = New System.Drawing.Size(39, 21)
        Me.TxtImpEnd.TabIndex = 15
        Me.TxtImpEnd.TableName = ""
        Me.TxtImpEnd.Text = "0"
        Me.TxtImpEnd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(14, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(222, 15)
        Me.Label2.TabIndex = 319
        Me.Label2.Text = "END AT LINE NO. (COUNT FROM END)"
        '
        'TxtImpStart
        '
        Me.TxtImpStart.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtImpStart.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtImpStart.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtImpStart.AllowHelp = False
        Me.TxtImpStart.AllowsNegative = False
        Me.TxtImpStart.AllowsSpaces = True
        Me.TxtImpStart.AllowType = False
        Me.TxtImpStart.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtImpStart.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtImpStart.CharCase = False
        Me.TxtImpStart.conStr = Nothing
        Me.TxtImpStart.DecimalsPlaces = CType(0, Short)
        Me.TxtImpStart.EnableHelpButton = False
        Me.TxtImpStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtImpStart.ForeColor = System.Drawing.Color.Black
        Me.TxtImpStart.HasParentCntrl = True
        Me.TxtImpStart.HelpFieldName = ""
        Me.TxtImpStart.HelpImage = Nothing
        Me.TxtImpStart.HelpKeyField = ""
        Me.TxtImpStart.InActiveBackColor = System.Drawing.Color.White
        Me.TxtImpStart.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtImpStart.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtImpStart.Location = New System.Drawing.Point(258, 6)
        Me.TxtImpStart.MaxLength = 11
        Me.TxtImpStart.MaxValue = 999999999999999.0R
        Me.TxtImpStart.MinValue = 0R
        Me.TxtImpStart.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Flag2
        Me.TxtImpStart.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Phone1
        Me.TxtImpStart.Name = "TxtImpStart"
        Me.TxtImpStart.OpenHelpUp = False
        Me.TxtImpStart.PinCode = False
        Me.TxtImpStart.Size = New System.Drawing.Size(39, 21)
        Me.TxtImpStart.TabIndex = 14
        Me.TxtImpStart.TableName = ""
        Me.TxtImpStart.Text = "0"
        Me.TxtImpStart.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(14, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(240, 15)
        Me.Label1.TabIndex = 317
        Me.Label1.Text = "DATA IMPORT START WITH LINE NUMBER"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.BackColor = System.Drawing.Color.Transparent
        Me.Label63.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(69, 15)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(75, 15)
        Me.Label63.TabIndex = 315
        Me.Label63.Text = "BANK NAME"
        '
        'TxtFormNm
        '
        Me.TxtFormNm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtFormNm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtFormNm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtFormNm.AllowHelp = False
        Me.TxtFormNm.AllowsNegative = False
        Me.TxtFormNm.AllowsSpaces = True
        Me.TxtFormNm.AllowType = False
        Me.TxtFormNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtFormNm.CharCase = True
        Me.TxtFormNm.conStr = Nothing
        Me.TxtFormNm.DecimalsPlaces = CType(0, Short)
        Me.TxtFormNm.EnableHelpButton = False
        Me.TxtFormNm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFormNm.ForeColor = System.Drawing.Color.Black
        Me.TxtFormNm.HasParentCntrl = True
        Me.TxtFormNm.HelpFieldName = ""
        Me.TxtFormNm.HelpImage = Nothing
        Me.TxtFormNm.HelpKeyField = ""
        Me.TxtFormNm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtFormNm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtFormNm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtFormNm.Location = New System.Drawing.Point(150, 12)
        Me.TxtFormNm.MaxLength = 25
        Me.TxtFormNm.MaxValue = 999999999999999.0R
        Me.TxtFormNm.MinValue = 0R
        Me.TxtFormNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Flag1
        Me.TxtFormNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Phone1
        Me.TxtFormNm.Name = "TxtFormNm"
        Me.TxtFormNm.OpenHelpUp = False
        Me.TxtFormNm.PinCode = False
        Me.TxtFormNm.Size = New System.Drawing.Size(254, 21)
        Me.TxtFormNm.TabIndex = 1
        Me.TxtFormNm.TableName = ""
        '
        'BtnBack
        '
        Me.BtnBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnBack.FlatAppearance.BorderSize = 2
        Me.BtnBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBack.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnBack.ImageKey = "(none)"
        Me.BtnBack.Location = New System.Drawing.Point(32, 423)
        Me.BtnBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnBack.Name = "BtnBack"
        Me.BtnBack.Size = New System.Drawing.Size(62, 51)
        Me.BtnBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style6
        Me.BtnBack.TabIndex = 30
        Me.BtnBack.Text = "Back"
        Me.BtnBack.UseVisualStyleBackColor = False
        Me.BtnBack.Visible = False
        '
        'BtnSave
        '
        Me.BtnSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnSave.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnSave.FlatAppearance.BorderSize = 2
        Me.BtnSave.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSave.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSave.ImageKey = "(none)"
        Me.BtnSave.Location = New System.Drawing.Point(461, 423)
        Me.BtnSave.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(62, 51)
        Me.BtnSave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style6
        Me.BtnSave.TabIndex = 27
        Me.BtnSave.Text = "F10. Save"
        Me.BtnSave.UseVisualStyleBackColor = False
        Me.BtnSave.Visible = False
        '
        'pnlBank
        '
        Me.pnlBank.Controls.Add(Me.chkCrAmt)
        Me.pnlBank.Controls.Add(Me.txtCredit)
        Me.pnlBank.Controls.Add(Me.chkBalance)
        Me.pnlBank.Controls.Add(Me.txtBalance)
        Me.pnlBank.Controls.Add(Me.ChkCRDB)
        Me.pnlBank.Controls.Add(Me.TxtCRDB)
        Me.pnlBank.Controls.Add(Me.ChkChQNo)
        Me.pnlBank.Controls.Add(Me.TxtChqNo)
        Me.pnlBank.Controls.Add(Me.chkTransID)
        Me.pnlBank.Controls.Add(Me.TxtTransID)
        Me.pnlBank.Controls.Add(Me.ChkRem)
        Me.pnlBank.Controls.Add(Me.TxtRem)
        Me.pnlBank.Controls.Add(Me.BtnDate2)
        Me.pnlBank.Controls.Add(Me.BtnDate1)
        Me.pnlBank.Controls.Add(Me.ChkType)
        Me.pnlBank.Controls.Add(Me.TxtType)
        Me.pnlBank.Controls.Add(Me.ChkAmt)
        Me.pnlBank.Controls.Add(Me.TxtAmt)
        Me.pnlBank.Controls.Add(Me.ChkParty)
        Me.pnlBank.Controls.Add(Me.TxtParty)
        Me.pnlBank.Controls.Add(Me.ChkValueDate)
        Me.pnlBank.Controls.Add(Me.TxtValueDate2)
        Me.pnlBank.Controls.Add(Me.ChkTransDate)
        Me.pnlBank.Controls.Add(Me.TxtTransDate1)
        Me.pnlBank.Controls.Add(Me.ChkSrNo)
        Me.pnlBank.Controls.Add(Me.TxtSrNo)
        Me.pnlBank.Controls.Add(Me.Label59)
        Me.pnlBank.Location = New System.Drawing.Point(3, 40)
        Me.pnlBank.Name = "pnlBank"
        Me.pnlBank.Size = New System.Drawing.Size(534, 360)
        Me.pnlBank.TabIndex = 2
        '
        'chkCrAmt
        '
        Me.chkCrAmt.AutoSize = True
        Me.chkCrAmt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCrAmt.ForeColor = System.Drawing.Color.Black
        Me.chkCrAmt.Location = New System.Drawing.Point(132, 255)
        Me.chkCrAmt.Name = "chkCrAmt"
        Me.chkCrAmt.Size = New System.Drawing.Size(123, 19)
        Me.chkCrAmt.TabIndex = 332
        Me.chkCrAmt.Text = "CREDIT AMOUNT"
        Me.chkCrAmt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkCrAmt.UseVisualStyleBackColor = True
        '
        'txtCredit
        '
        Me.txtCredit.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtCredit.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtCredit.ActiveForeColor = System.Drawing.Color.Black
        Me.txtCredit.AllowHelp = False
        Me.txtCredit.AllowsNegative = False
        Me.txtCredit.AllowsSpaces = True
        Me.txtCredit.AllowType = False
        Me.txtCredit.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtCredit.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCredit.CharCase = False
        Me.txtCredit.conStr = Nothing
        Me.txtCredit.DecimalsPlaces = CType(0, Short)
        Me.txtCredit.EnableHelpButton = False
        Me.txtCredit.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCredit.ForeColor = System.Drawing.Color.Black
        Me.txtCredit.HasParentCntrl = True
        Me.txtCredit.HelpFieldName = ""
        Me.txtCredit.HelpImage = Nothing
        Me.txtCredit.HelpKeyField = ""
        Me.txtCredit.InActiveBackColor = System.Drawing.Color.White
        Me.txtCredit.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtCredit.InActiveForeColor = System.Drawing.Color.Black
        Me.txtCredit.Location = New System.Drawing.Point(303, 254)
        Me.txtCredit.MaxLength = 11
        Me.txtCredit.MaxValue = 999999999999999.0R
        Me.txtCredit.MinValue = 0R
        Me.txtCredit.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Flag2
        Me.txtCredit.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Phone1
        Me.txtCredit.Name = "txtCredit"
        Me.txtCredit.OpenHelpUp = False
        Me.txtCredit.PinCode = False
        Me.txtCredit.Size = New System.Drawing.Size(39, 21)
        Me.txtCredit.TabIndex = 333
        Me.txtCredit.TableName = ""
        Me.txtCredit.Text = "0"
        Me.txtCredit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkBalance
        '
        Me.chkBalance.AutoSize = True
        Me.chkBalance.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBalance.ForeColor = System.Drawing.Color.Black
        Me.chkBalance.Location = New System.Drawing.Point(132, 281)
        Me.chkBalance.Name = "chkBalance"
        Me.chkBalance.Size = New System.Drawing.Size(81, 19)
        Me.chkBalance.TabIndex = 20
        Me.chkBalance.Text = "BALANCE"
        Me.chkBalance.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkBalance.UseVisualStyleBackColor = True
        '
        'txtBalance
        '
        Me.txtBalance.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtBalance.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtBalance.ActiveForeColor = System.Drawing.Color.Black
        Me.txtBalance.AllowHelp = False
        Me.txtBalance.AllowsNegative = False
        Me.txtBalance.AllowsSpaces = True
        Me.txtBalance.AllowType = False
        Me.txtBalance.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtBalance.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBalance.CharCase = False
        Me.txtBalance.conStr = Nothing
        Me.txtBalance.DecimalsPlaces = CType(0, Short)
        Me.txtBalance.EnableHelpButton = False
        Me.txtBalance.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBalance.ForeColor = System.Drawing.Color.Black
        Me.txtBalance.HasParentCntrl = True
        Me.txtBalance.HelpFieldName = ""
        Me.txtBalance.HelpImage = Nothing
        Me.txtBalance.HelpKeyField = ""
        Me.txtBalance.InActiveBackColor = System.Drawing.Color.White
        Me.txtBalance.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtBalance.InActiveForeColor = System.Drawing.Color.Black
        Me.txtBalance.Location = New System.Drawing.Point(303, 280)
        Me.txtBalance.MaxLength = 11
        Me.txtBalance.MaxValue = 999999999999999.0R
        Me.txtBalance.MinValue = 0R
        Me.txtBalance.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Flag2
        Me.txtBalance.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Phone1
        Me.txtBalance.Name = "txtBalance"
        Me.txtBalance.OpenHelpUp = False
        Me.txtBalance.PinCode = False
        Me.txtBalance.Size = New System.Drawing.Size(39, 21)
        Me.txtBalance.TabIndex = 21
        Me.txtBalance.TableName = ""
        Me.txtBalance.Text = "0"
        Me.txtBalance.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkCRDB
        '
        Me.ChkCRDB.AutoSize = True
        Me.ChkCRDB.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkCRDB.ForeColor = System.Drawing.Color.Black
        Me.ChkCRDB.Location = New System.Drawing.Point(132, 205)
        Me.ChkCRDB.Name = "ChkCRDB"
        Me.ChkCRDB.Size = New System.Drawing.Size(97, 19)
        Me.ChkCRDB.TabIndex = 14
        Me.ChkCRDB.Text = "CR/DB TYPE"
        Me.ChkCRDB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkCRDB.UseVisualStyleBackColor = True
        '
        'TxtCRDB
        '
        Me.TxtCRDB.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCRDB.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCRDB.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCRDB.AllowHelp = False
        Me.TxtCRDB.AllowsNegative = False
        Me.TxtCRDB.AllowsSpaces = True
        Me.TxtCRDB.AllowType = False
        Me.TxtCRDB.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtCRDB.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCRDB.CharCase = False
        Me.TxtCRDB.conStr = Nothing
        Me.TxtCRDB.DecimalsPlaces = CType(0, Short)
        Me.TxtCRDB.EnableHelpButton = False
        Me.TxtCRDB.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCRDB.ForeColor = System.Drawing.Color.Black
        Me.TxtCRDB.HasParentCntrl = True
        Me.TxtCRDB.HelpFieldName = ""
        Me.TxtCRDB.HelpImage = Nothing
        Me.TxtCRDB.HelpKeyField = ""
        Me.TxtCRDB.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCRDB.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCRDB.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCRDB.Location = New System.Drawing.Point(303, 204)
        Me.TxtCRDB.MaxLength = 11
        Me.TxtCRDB.MaxValue = 999999999999999.0R
        Me.TxtCRDB.MinValue = 0R
        Me.TxtCRDB.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Flag2
        Me.TxtCRDB.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Phone1
        Me.TxtCRDB.Name = "TxtCRDB"
        Me.TxtCRDB.OpenHelpUp = False
        Me.TxtCRDB.PinCode = False
        Me.TxtCRDB.Size = New System.Drawing.Size(39, 21)
        Me.TxtCRDB.TabIndex = 15
        Me.TxtCRDB.TableName = ""
        Me.TxtCRDB.Text = "0"
        Me.TxtCRDB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkChQNo
        '
        Me.ChkChQNo.AutoSize = True
        Me.ChkChQNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkChQNo.ForeColor = System.Drawing.Color.Black
        Me.ChkChQNo.Location = New System.Drawing.Point(132, 128)
        Me.ChkChQNo.Name = "ChkChQNo"
        Me.ChkChQNo.Size = New System.Drawing.Size(133, 19)
        Me.ChkChQNo.TabIndex = 10
        Me.ChkChQNo.Text = "CHEQUE NUMBER"
        Me.ChkChQNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkChQNo.UseVisualStyleBackColor = True
        '
        'TxtChqNo
        '
        Me.TxtChqNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtChqNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChqNo.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtChqNo.AllowHelp = False
        Me.TxtChqNo.AllowsNegative = False
        Me.TxtChqNo.AllowsSpaces = True
        Me.TxtChqNo.AllowType = False
        Me.TxtChqNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtChqNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtChqNo.CharCase = False
        Me.TxtChqNo.conStr = Nothing
        Me.TxtChqNo.DecimalsPlaces = CType(0, Short)
        Me.TxtChqNo.EnableHelpButton = False
        Me.TxtChqNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtChqNo.ForeColor = System.Drawing.Color.Black
        Me.TxtChqNo.HasParentCntrl = True
        Me.TxtChqNo.HelpFieldName = ""
        Me.TxtChqNo.HelpImage = Nothing
        Me.TxtChqNo.HelpKeyField = ""
        Me.TxtChqNo.InActiveBackColor = System.Drawing.Color.White
        Me.TxtChqNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtChqNo.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtChqNo.Location = New System.Drawing.Point(303, 127)
        Me.TxtChqNo.MaxLength = 11
        Me.TxtChqNo.MaxValue = 999999999999999.0R
        Me.TxtChqNo.MinValue = 0R
        Me.TxtChqNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Flag2
        Me.TxtChqNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Phone1
        Me.TxtChqNo.Name = "TxtChqNo"
        Me.TxtChqNo.OpenHelpUp = False
        Me.TxtChqNo.PinCode = False
        Me.TxtChqNo.Size = New System.Drawing.Size(39, 21)
        Me.TxtChqNo.TabIndex = 11
        Me.TxtChqNo.TableName = ""
        Me.TxtChqNo.Text = "0"
        Me.TxtChqNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkTransID
        '
        Me.chkTransID.AutoSize = True
        Me.chkTransID.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTransID.ForeColor = System.Drawing.Color.Black
        Me.chkTransID.Location = New System.Drawing.Point(132, 53)
        Me.chkTransID.Name = "chkTransID"
        Me.chkTransID.Size = New System.Drawing.Size(125, 19)
        Me.chkTransID.TabIndex = 4
        Me.chkTransID.Text = "TRANSACTION ID"
        Me.chkTransID.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkTransID.UseVisualStyleBackColor = True
        '
        'TxtTransID
        '
        Me.TxtTransID.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtTransID.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTransID.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTransID.AllowHelp = False
        Me.TxtTransID.AllowsNegative = False
        Me.TxtTransID.AllowsSpaces = True
        Me.TxtTransID.AllowType = False
        Me.TxtTransID.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtTransID.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtTransID.CharCase = False
        Me.TxtTransID.conStr = Nothing
        Me.TxtTransID.DecimalsPlaces = CType(0, Short)
        Me.TxtTransID.EnableHelpButton = False
        Me.TxtTransID.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTransID.ForeColor = System.Drawing.Color.Black
        Me.TxtTransID.HasParentCntrl = True
        Me.TxtTransID.HelpFieldName = ""
        Me.TxtTransID.HelpImage = Nothing
        Me.TxtTransID.HelpKeyField = ""
        Me.TxtTransID.InActiveBackColor = System.Drawing.Color.White
        Me.TxtTransID.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTransID.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTransID.Location = New System.Drawing.Point(303, 52)
        Me.TxtTransID.MaxLength = 11
        Me.TxtTransID.MaxValue = 999999999999999.0R
        Me.TxtTransID.MinValue = 0R
        Me.TxtTransID.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Flag2
        Me.TxtTransID.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Phone1
        Me.TxtTransID.Name = "TxtTransID"
        Me.TxtTransID.OpenHelpUp = False
        Me.TxtTransID.PinCode = False
        Me.TxtTransID.Size = New System.Drawing.Size(39, 21)
        Me.TxtTransID.TabIndex = 5
        Me.TxtTransID.TableName = ""
        Me.TxtTransID.Text = "0"
        Me.TxtTransID.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkRem
        '
        Me.ChkRem.AutoSize = True
        Me.ChkRem.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkRem.ForeColor = System.Drawing.Color.Black
        Me.ChkRem.Location = New System.Drawing.Point(132, 153)
        Me.ChkRem.Name = "ChkRem"
        Me.ChkRem.Size = New System.Drawing.Size(108, 19)
        Me.ChkRem.TabIndex = 12
        Me.ChkRem.Text = "DESCRIPTION"
        Me.ChkRem.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkRem.UseVisualStyleBackColor = True
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()

    End Sub

End Class
End Namespace
