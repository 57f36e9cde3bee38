Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GEnvelope
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code"

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btn_exit = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.PnlCustSup = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtTagLine = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.BtnSaveSetup = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ChkcsEmail = New System.Windows.Forms.CheckBox()
        Me.ChkcsPhone = New System.Windows.Forms.CheckBox()
        Me.ChkcsVendorid = New System.Windows.Forms.CheckBox()
        Me.ChkcsCPer = New System.Windows.Forms.CheckBox()
        Me.ChkcsMobno = New System.Windows.Forms.CheckBox()
        Me.ChkcsName = New System.Windows.Forms.CheckBox()
        Me.ChkcsAdd1 = New System.Windows.Forms.CheckBox()
        Me.ChkcsGSTNo = New System.Windows.Forms.CheckBox()
        Me.BtnUsrDef = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.CboFormat = New System.Windows.Forms.ComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.OptManual = New System.Windows.Forms.RadioButton()
        Me.OptSupplier = New System.Windows.Forms.RadioButton()
        Me.OptCust = New System.Windows.Forms.RadioButton()
        Me.BtnPrint = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtManual = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.DGrdLst = New System.Windows.Forms.DataGridView()
        Me.DgSel = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DgPARTYNM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGSTNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGREGTYPE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgArea = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgState = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgSRNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.chkSelectAll = New System.Windows.Forms.CheckBox()
        Me.PnlMain = New System.Windows.Forms.Panel()
        Me.TxtSearch = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.BtnSetup = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblEnvSize = New System.Windows.Forms.Label()
        Me.cboUFormat = New System.Windows.Forms.ComboBox()
        Me.PnlUsr = New System.Windows.Forms.Panel()
        Me.PnlUEnt = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.CboUFormEnt = New System.Windows.Forms.ComboBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.CboUOther = New System.Windows.Forms.ComboBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.TxtUFormNm = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.BtnUEntBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnUSave = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.TxtUDescr = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.PnlUGrd = New System.Windows.Forms.Panel()
        Me.BtnBHelp = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnUMod = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnUNew = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnUDel = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnUView = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.DgUForm = New System.Windows.Forms.DataGridView()
        Me.DgFormNm = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgDesc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgFileNm = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCopyFrom = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgDSrno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BtnUBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblDetText = New System.Windows.Forms.Label()
        Me.PnlBillhelp = New System.Windows.Forms.Panel()
        Me.BtnBCopy = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnBillBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.DgBM = New System.Windows.Forms.DataGridView()
        Me.DgBMacNm = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgBMacDes = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ChkSetDef = New System.Windows.Forms.CheckBox()
        Me.PnlCustSup.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlMain.SuspendLayout()
        Me.PnlUsr.SuspendLayout()
        Me.PnlUEnt.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.PnlUGrd.SuspendLayout()
        CType(Me.DgUForm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlBillhelp.SuspendLayout()
        CType(Me.DgBM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn_exit
        '
        Me.btn_exit.BackColor = System.Drawing.Color.White
        Me.btn_exit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_exit.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btn_exit.FlatAppearance.BorderSize = 0
        Me.btn_exit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_exit.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_exit.ForeColor = System.Drawing.Color.Red
        Me.btn_exit.Location = New System.Drawing.Point(770, 2)
        Me.btn_exit.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_exit.Name = "btn_exit"
        Me.btn_exit.Size = New System.Drawing.Size(26, 26)
        Me.btn_exit.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle._5
        Me.btn_exit.TabIndex = 104
        Me.btn_exit.TabStop = False
        Me.btn_exit.Text = "X"
        Me.btn_exit.UseVisualStyleBackColor = False
        '
        'LblTitle
        '
        Me.LblTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblTitle.Location = New System.Drawing.Point(0, 0)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(800, 30)
        Me.LblTitle.TabIndex = 103
        Me.LblTitle.Text = "PRINT ENVELOPE"
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlCustSup
        '
        Me.PnlCustSup.Controls.Add(Me.Label2)
        Me.PnlCustSup.Controls.Add(Me.TxtTagLine)
        Me.PnlCustSup.Controls.Add(Me.BtnSaveSetup)
        Me.PnlCustSup.Controls.Add(Me.Label1)
        Me.PnlCustSup.Controls.Add(Me.ChkcsEmail)
        Me.PnlCustSup.Controls.Add(Me.ChkcsPhone)
        Me.PnlCustSup.Controls.Add(Me.ChkcsVendorid)
        Me.PnlCustSup.Controls.Add(Me.ChkcsCPer)
        Me.PnlCustSup.Controls.Add(Me.ChkcsMobno)
        Me.PnlCustSup.Controls.Add(Me.ChkcsName)
        Me.PnlCustSup.Controls.Add(Me.ChkcsAdd1)
        Me.PnlCustSup.Controls.Add(Me.ChkcsGSTNo)
        Me.PnlCustSup.Location = New System.Drawing.Point(0, 31)
        Me.PnlCustSup.Name = "PnlCustSup"
        Me.PnlCustSup.Size = New System.Drawing.Size(800, 486)
        Me.PnlCustSup.TabIndex = 105
        Me.PnlCustSup.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(344, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(74, 15)
        Me.Label2.TabIndex = 421
        Me.Label2.Text = "Tag line Text"
        '
        'TxtTagLine
        '
        Me.TxtTagLine.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtTagLine.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTagLine.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTagLine.AllowHelp = False
        Me.TxtTagLine.AllowsNegative = False
        Me.TxtTagLine.AllowsSpaces = True
        Me.TxtTagLine.AllowType = False
        Me.TxtTagLine.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtTagLine.BackColor = System.Drawing.Color.White
        Me.TxtTagLine.CharCase = True
        Me.TxtTagLine.conStr = Nothing
        Me.TxtTagLine.DecimalsPlaces = CType(0, Short)
        Me.TxtTagLine.EnableHelpButton = False
        Me.TxtTagLine.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTagLine.ForeColor = System.Drawing.Color.Black
        Me.TxtTagLine.HasParentCntrl = True
        Me.TxtTagLine.HelpFieldName = ""
        Me.TxtTagLine.HelpImage = Nothing
        Me.TxtTagLine.HelpKeyField = ""
        Me.TxtTagLine.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtTagLine.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTagLine.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTagLine.Location = New System.Drawing.Point(347, 37)
        Me.TxtTagLine.MaxValue = 999999999999999.0R
        Me.TxtTagLine.MinValue = 0R
        Me.TxtTagLine.Multiline = True
        Me.TxtTagLine.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MvBusiness
        Me.TxtTagLine.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtTagLine.Name = "TxtTagLine"
        Me.TxtTagLine.OpenHelpUp = False
        Me.TxtTagLine.PinCode = False
        Me.TxtTagLine.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtTagLine.Size = New System.Drawing.Size(422, 94)
        Me.TxtTagLine.TabIndex = 420
        Me.TxtTagLine.TableName = ""
        '
        'BtnSaveSetup
        '
        Me.BtnSaveSetup.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnSaveSetup.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnSaveSetup.FlatAppearance.BorderSize = 2
        Me.BtnSaveSetup.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSaveSetup.ForeColor = System.Drawing.Color.Black
        Me.BtnSaveSetup.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSaveSetup.ImageKey = "(none)"
        Me.BtnSaveSetup.Location = New System.Drawing.Point(712, 165)
        Me.BtnSaveSetup.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnSaveSetup.Name = "BtnSaveSetup"
        Me.BtnSaveSetup.Size = New System.Drawing.Size(57, 33)
        Me.BtnSaveSetup.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle._5
        Me.BtnSaveSetup.TabIndex = 419
        Me.BtnSaveSetup.Text = "Save"
        Me.BtnSaveSetup.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(13, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 15)
        Me.Label1.TabIndex = 418
        Me.Label1.Text = "Print Column"
        '
        'ChkcsEmail
        '
        Me.ChkcsEmail.AutoSize = True
        Me.ChkcsEmail.Checked = True
        Me.ChkcsEmail.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkcsEmail.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkcsEmail.ForeColor = System.Drawing.Color.Black
        Me.ChkcsEmail.Location = New System.Drawing.Point(174, 87)
        Me.ChkcsEmail.Name = "ChkcsEmail"
        Me.ChkcsEmail.Size = New System.Drawing.Size(75, 19)
        Me.ChkcsEmail.TabIndex = 7
        Me.ChkcsEmail.Text = "EMAIL ID"
        Me.ChkcsEmail.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkcsEmail.UseVisualStyleBackColor = True
        '
        'ChkcsPhone
        '
        Me.ChkcsPhone.AutoSize = True
        Me.ChkcsPhone.Checked = True
        Me.ChkcsPhone.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkcsPhone.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkcsPhone.ForeColor = System.Drawing.Color.Black
        Me.ChkcsPhone.Location = New System.Drawing.Point(75, 112)
        Me.ChkcsPhone.Name = "ChkcsPhone"
        Me.ChkcsPhone.Size = New System.Drawing.Size(69, 19)
        Me.ChkcsPhone.TabIndex = 4
        Me.ChkcsPhone.Text = "PHONE"
        Me.ChkcsPhone.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkcsPhone.UseVisualStyleBackColor = True
        '
        'ChkcsVendorid
        '
        Me.ChkcsVendorid.AutoSize = True
        Me.ChkcsVendorid.Checked = True
        Me.ChkcsVendorid.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkcsVendorid.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkcsVendorid.ForeColor = System.Drawing.Color.Black
        Me.ChkcsVendorid.Location = New System.Drawing.Point(174, 112)
        Me.ChkcsVendorid.Name = "ChkcsVendorid"
        Me.ChkcsVendorid.Size = New System.Drawing.Size(92, 19)
        Me.ChkcsVendorid.TabIndex = 8
        Me.ChkcsVendorid.Text = "VENDOR ID"
        Me.ChkcsVendorid.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkcsVendorid.UseVisualStyleBackColor = True
        '
        'ChkcsCPer
        '
        Me.ChkcsCPer.AutoSize = True
        Me.ChkcsCPer.Checked = True
        Me.ChkcsCPer.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkcsCPer.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkcsCPer.ForeColor = System.Drawing.Color.Black
        Me.ChkcsCPer.Location = New System.Drawing.Point(174, 62)
        Me.ChkcsCPer.Name = "ChkcsCPer"
        Me.ChkcsCPer.Size = New System.Drawing.Size(136, 19)
        Me.ChkcsCPer.TabIndex = 6
        Me.ChkcsCPer.Text = "CONTACT PERSON"
        Me.ChkcsCPer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkcsCPer.UseVisualStyleBackColor = True
        '
        'ChkcsMobno
        '
        Me.ChkcsMobno.AutoSize = True
        Me.ChkcsMobno.Checked = True
        Me.ChkcsMobno.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkcsMobno.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkcsMobno.ForeColor = System.Drawing.Color.Black
        Me.ChkcsMobno.Location = New System.Drawing.Point(174, 37)
        Me.ChkcsMobno.Name = "ChkcsMobno"
        Me.ChkcsMobno.Size = New System.Drawing.Size(94, 19)
        Me.ChkcsMobno.TabIndex = 5
        Me.ChkcsMobno.Text = "MOBILE NO."
        Me.ChkcsMobno.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkcsMobno.UseVisualStyleBackColor = True
        '
        'ChkcsName
        '
        Me.ChkcsName.AutoSize = True
        Me.ChkcsName.Checked = True
        Me.ChkcsName.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkcsName.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkcsName.ForeColor = System.Drawing.Color.Black
        Me.ChkcsName.Location = New System.Drawing.Point(75, 37)
        Me.ChkcsName.Name = "ChkcsName"
        Me.ChkcsName.Size = New System.Drawing.Size(59, 19)
        Me.ChkcsName.TabIndex = 1
        Me.ChkcsName.Text = "NAME"
        Me.ChkcsName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkcsName.UseVisualStyleBackColor = True
        '
        'ChkcsAdd1
        '
        Me.ChkcsAdd1.AutoSize = True
        Me.ChkcsAdd1.Checked = True
        Me.ChkcsAdd1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkcsAdd1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkcsAdd1.ForeColor = System.Drawing.Color.Black
        Me.ChkcsAdd1.Location = New System.Drawing.Point(75, 87)
        Me.ChkcsAdd1.Name = "ChkcsAdd1"
        Me.ChkcsAdd1.Size = New System.Drawing.Size(84, 19)
        Me.ChkcsAdd1.TabIndex = 3
        Me.ChkcsAdd1.Text = "ADDRESS"
        Me.ChkcsAdd1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkcsAdd1.UseVisualStyleBackColor = True
        '
        'ChkcsGSTNo
        '
        Me.ChkcsGSTNo.AutoSize = True
        Me.ChkcsGSTNo.Checked = True
        Me.ChkcsGSTNo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkcsGSTNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkcsGSTNo.ForeColor = System.Drawing.Color.Black
        Me.ChkcsGSTNo.Location = New System.Drawing.Point(75, 62)
        Me.ChkcsGSTNo.Name = "ChkcsGSTNo"
        Me.ChkcsGSTNo.Size = New System.Drawing.Size(62, 19)
        Me.ChkcsGSTNo.TabIndex = 2
        Me.ChkcsGSTNo.Text = "GSTIN"
        Me.ChkcsGSTNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkcsGSTNo.UseVisualStyleBackColor = True
        '
        'BtnUsrDef
        '
        Me.BtnUsrDef.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnUsrDef.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnUsrDef.FlatAppearance.BorderSize = 2
        Me.BtnUsrDef.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnUsrDef.ForeColor = System.Drawing.Color.Maroon
        Me.BtnUsrDef.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnUsrDef.ImageKey = "(none)"
        Me.BtnUsrDef.Location = New System.Drawing.Point(737, 13)
        Me.BtnUsrDef.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnUsrDef.Name = "BtnUsrDef"
        Me.BtnUsrDef.Size = New System.Drawing.Size(48, 25)
        Me.BtnUsrDef.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle._5
        Me.BtnUsrDef.TabIndex = 420
        Me.BtnUsrDef.Text = "New"
        Me.BtnUsrDef.UseVisualStyleBackColor = False
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(363, 26)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(100, 15)
        Me.Label43.TabIndex = 417
        Me.Label43.Text = "Envelope Format"
        '
        'CboFormat
        '
        Me.CboFormat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboFormat.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboFormat.FormattingEnabled = True
        Me.CboFormat.Items.AddRange(New Object() {"C6", "DL", "C5", "C4", "Other"})
        Me.CboFormat.Location = New System.Drawing.Point(476, 22)
        Me.CboFormat.Name = "CboFormat"
        Me.CboFormat.Size = New System.Drawing.Size(92, 23)
        Me.CboFormat.TabIndex = 2
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.OptManual)
        Me.Panel1.Controls.Add(Me.OptSupplier)
        Me.Panel1.Controls.Add(Me.OptCust)
        Me.Panel1.Location = New System.Drawing.Point(8, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(240, 35)
        Me.Panel1.TabIndex = 1
        '
        'OptManual
        '
        Me.OptManual.AutoSize = True
        Me.OptManual.Checked = True
        Me.OptManual.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptManual.Location = New System.Drawing.Point(169, 8)
        Me.OptManual.Name = "OptManual"
        Me.OptManual.Size = New System.Drawing.Size(65, 19)
        Me.OptManual.TabIndex = 10
        Me.OptManual.TabStop = True
        Me.OptManual.Text = "Manual"
        Me.OptManual.UseVisualStyleBackColor = True
        '
        'OptSupplier
        '
        Me.OptSupplier.AutoSize = True
        Me.OptSupplier.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptSupplier.Location = New System.Drawing.Point(92, 8)
        Me.OptSupplier.Name = "OptSupplier"
        Me.OptSupplier.Size = New System.Drawing.Size(71, 19)
        Me.OptSupplier.TabIndex = 9
        Me.OptSupplier.Text = "Supplier"
        Me.OptSupplier.UseVisualStyleBackColor = True
        '
        'OptCust
        '
        Me.OptCust.AutoSize = True
        Me.OptCust.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptCust.Location = New System.Drawing.Point(6, 8)
        Me.OptCust.Name = "OptCust"
        Me.OptCust.Size = New System.Drawing.Size(80, 19)
        Me.OptCust.TabIndex = 8
        Me.OptCust.Text = "Customer"
        Me.OptCust.UseVisualStyleBackColor = True
        '
        'BtnPrint
        '
        Me.BtnPrint.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnPrint.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnPrint.FlatAppearance.BorderSize = 2
        Me.BtnPrint.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPrint.ForeColor = System.Drawing.Color.Maroon
        Me.BtnPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnPrint.ImageKey = "(none)"
        Me.BtnPrint.Location = New System.Drawing.Point(720, 448)
        Me.BtnPrint.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.Size = New System.Drawing.Size(63, 35)
        Me.BtnPrint.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle._5
        Me.BtnPrint.TabIndex = 5
        Me.BtnPrint.Text = "Print"
        Me.BtnPrint.UseVisualStyleBackColor = False
        '
        'TxtManual
        '
        Me.TxtManual.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtManual.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtManual.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtManual.AllowHelp = False
        Me.TxtManual.AllowsNegative = False
        Me.TxtManual.AllowsSpaces = True
        Me.TxtManual.AllowType = False
        Me.TxtManual.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtManual.BackColor = System.Drawing.Color.White
        Me.TxtManual.CharCase = True
        Me.TxtManual.conStr = Nothing
        Me.TxtManual.DecimalsPlaces = CType(0, Short)
        Me.TxtManual.EnableHelpButton = False
        Me.TxtManual.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtManual.ForeColor = System.Drawing.Color.Black
        Me.TxtManual.HasParentCntrl = True
        Me.TxtManual.HelpFieldName = ""
        Me.TxtManual.HelpImage = Nothing
        Me.TxtManual.HelpKeyField = ""
        Me.TxtManual.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtManual.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtManual.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtManual.Location = New System.Drawing.Point(8, 49)
        Me.TxtManual.MaxValue = 999999999999999.0R
        Me.TxtManual.MinValue = 0R
        Me.TxtManual.Multiline = True
        Me.TxtManual.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MvBusiness
        Me.TxtManual.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtManual.Name = "TxtManual"
        Me.TxtManual.OpenHelpUp = False
        Me.TxtManual.PinCode = False
        Me.TxtManual.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtManual.Size = New System.Drawing.Size(776, 396)
        Me.TxtManual.TabIndex = 4
        Me.TxtManual.TableName = ""
        '
        'DGrdLst
        '
        Me.DGrdLst.AllowUserToAddRows = False
        Me.DGrdLst.AllowUserToResizeRows = False
        Me.DGrdLst.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DGrdLst.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGrdLst.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgSel, Me.DgPARTYNM, Me.DgGSTNO, Me.DgGREGTYPE, Me.DgArea, Me.DgCity, Me.DgState, Me.DgSRNO})
        Me.DGrdLst.Location = New System.Drawing.Point(8, 48)
        Me.DGrdLst.MultiSelect = False
        Me.DGrdLst.Name = "DGrdLst"
        Me.DGrdLst.RowHeadersWidth = 10
        Me.DGrdLst.Size = New System.Drawing.Size(775, 397)
        Me.DGrdLst.TabIndex = 3
        Me.DGrdLst.Visible = False
        '
        'DgSel
        '
        Me.DgSel.HeaderText = "S"
        Me.DgSel.Name = "DgSel"
        Me.DgSel.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DgSel.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DgSel.Width = 40
        '
        'DgPARTYNM
        '
        Me.DgPARTYNM.DataPropertyName = "PARTYNM"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgPARTYNM.DefaultCellStyle = DataGridViewCellStyle1
        Me.DgPARTYNM.HeaderText = "Name"
        Me.DgPARTYNM.Name = "DgPARTYNM"
        Me.DgPARTYNM.ReadOnly = True
        Me.DgPARTYNM.Width = 200
        '
        'DgGSTNO
        '
        Me.DgGSTNO.HeaderText = "GSTIN"
        Me.DgGSTNO.Name = "DgGSTNO"
        Me.DgGSTNO.ReadOnly = True
        '
        'DgGREGTYPE
        '
        Me.DgGREGTYPE.HeaderText = "GST Reg. Type"
        Me.DgGREGTYPE.Name = "DgGREGTYPE"
        Me.DgGREGTYPE.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgGREGTYPE.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DgArea
        '
        Me.DgArea.HeaderText = "Area"
        Me.DgArea.Name = "DgArea"
        Me.DgArea.ReadOnly = True
        '
        'DgCity
        '
        Me.DgCity.HeaderText = "City"
        Me.DgCity.Name = "DgCity"
        Me.DgCity.ReadOnly = True
        '
        'DgState
        '
        Me.DgState.HeaderText = "State"
        Me.DgState.Name = "DgState"
        Me.DgState.ReadOnly = True
        Me.DgState.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgState.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DgSRNO
        '
        Me.DgSRNO.DataPropertyName = "SRNO"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgSRNO.DefaultCellStyle = DataGridViewCellStyle2
        Me.DgSRNO.HeaderText = "Srno"
        Me.DgSRNO.Name = "DgSRNO"
        Me.DgSRNO.ReadOnly = True
        Me.DgSRNO.Width = 5
        '
        'chkSelectAll
        '
        Me.chkSelectAll.AutoSize = True
        Me.chkSelectAll.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSelectAll.Location = New System.Drawing.Point(8, 456)
        Me.chkSelectAll.Name = "chkSelectAll"
        Me.chkSelectAll.Size = New System.Drawing.Size(75, 19)
        Me.chkSelectAll.TabIndex = 6
        Me.chkSelectAll.Text = "Select All"
        Me.chkSelectAll.UseVisualStyleBackColor = True
        '
        'PnlMain
        '
        Me.PnlMain.Controls.Add(Me.ChkSetDef)
        Me.PnlMain.Controls.Add(Me.TxtSearch)
        Me.PnlMain.Controls.Add(Me.Label3)
        Me.PnlMain.Controls.Add(Me.BtnSetup)
        Me.PnlMain.Controls.Add(Me.LblEnvSize)
        Me.PnlMain.Controls.Add(Me.BtnUsrDef)
        Me.PnlMain.Controls.Add(Me.cboUFormat)
        Me.PnlMain.Controls.Add(Me.chkSelectAll)
        Me.PnlMain.Controls.Add(Me.Label43)
        Me.PnlMain.Controls.Add(Me.CboFormat)
        Me.PnlMain.Controls.Add(Me.BtnPrint)
        Me.PnlMain.Controls.Add(Me.Panel1)
        Me.PnlMain.Controls.Add(Me.TxtManual)
        Me.PnlMain.Controls.Add(Me.DGrdLst)
        Me.PnlMain.Location = New System.Drawing.Point(0, 31)
        Me.PnlMain.Name = "PnlMain"
        Me.PnlMain.Size = New System.Drawing.Size(800, 486)
        Me.PnlMain.TabIndex = 418
        '
        'TxtSearch
        '
        Me.TxtSearch.Location = New System.Drawing.Point(143, 455)
        Me.TxtSearch.Name = "TxtSearch"
        Me.TxtSearch.Size = New System.Drawing.Size(105, 20)
        Me.TxtSearch.TabIndex = 424
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.Location = New System.Drawing.Point(99, 458)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 13)
        Me.Label3.TabIndex = 423
        Me.Label3.Text = "Search"
        '
        'BtnSetup
        '
        Me.BtnSetup.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnSetup.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnSetup.FlatAppearance.BorderSize = 2
        Me.BtnSetup.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSetup.ForeColor = System.Drawing.Color.Black
        Me.BtnSetup.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSetup.ImageKey = "(none)"
        Me.BtnSetup.Location = New System.Drawing.Point(255, 8)
        Me.BtnSetup.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnSetup.Name = "BtnSetup"
        Me.BtnSetup.Size = New System.Drawing.Size(90, 35)
        Me.BtnSetup.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle._5
        Me.BtnSetup.TabIndex = 422
        Me.BtnSetup.Text = "Setup"
        Me.BtnSetup.UseVisualStyleBackColor = False
        '
        'LblEnvSize
        '
        Me.LblEnvSize.BackColor = System.Drawing.Color.MistyRose
        Me.LblEnvSize.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEnvSize.Location = New System.Drawing.Point(574, 26)
        Me.LblEnvSize.Name = "LblEnvSize"
        Me.LblEnvSize.Size = New System.Drawing.Size(100, 15)
        Me.LblEnvSize.TabIndex = 421
        Me.LblEnvSize.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboUFormat
        '
        Me.cboUFormat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUFormat.FormattingEnabled = True
        Me.cboUFormat.Location = New System.Drawing.Point(574, 23)
        Me.cboUFormat.Name = "cboUFormat"
        Me.cboUFormat.Size = New System.Drawing.Size(160, 21)
        Me.cboUFormat.TabIndex = 418
        '
        'PnlUsr
        '
        Me.PnlUsr.BackColor = System.Drawing.Color.White
        Me.PnlUsr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlUsr.Controls.Add(Me.PnlUEnt)
        Me.PnlUsr.Controls.Add(Me.PnlUGrd)
        Me.PnlUsr.Controls.Add(Me.BtnUBack)
        Me.PnlUsr.Controls.Add(Me.LblDetText)
        Me.PnlUsr.Location = New System.Drawing.Point(0, 30)
        Me.PnlUsr.Name = "PnlUsr"
        Me.PnlUsr.Size = New System.Drawing.Size(800, 486)
        Me.PnlUsr.TabIndex = 419
        Me.PnlUsr.Visible = False
        '
        'PnlUEnt
        '
        Me.PnlUEnt.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlUEnt.Controls.Add(Me.Panel2)
        Me.PnlUEnt.Controls.Add(Me.Label63)
        Me.PnlUEnt.Controls.Add(Me.TxtUFormNm)
        Me.PnlUEnt.Controls.Add(Me.BtnUEntBack)
        Me.PnlUEnt.Controls.Add(Me.BtnUSave)
        Me.PnlUEnt.Controls.Add(Me.Label59)
        Me.PnlUEnt.Controls.Add(Me.TxtUDescr)
        Me.PnlUEnt.Enabled = False
        Me.PnlUEnt.Location = New System.Drawing.Point(21, 299)
        Me.PnlUEnt.Name = "PnlUEnt"
        Me.PnlUEnt.Size = New System.Drawing.Size(756, 161)
        Me.PnlUEnt.TabIndex = 286
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.OldLace
        Me.Panel2.Controls.Add(Me.CboUFormEnt)
        Me.Panel2.Controls.Add(Me.Label62)
        Me.Panel2.Controls.Add(Me.CboUOther)
        Me.Panel2.Location = New System.Drawing.Point(566, 10)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(179, 91)
        Me.Panel2.TabIndex = 2
        Me.Panel2.Visible = False
        '
        'CboUFormEnt
        '
        Me.CboUFormEnt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboUFormEnt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboUFormEnt.FormattingEnabled = True
        Me.CboUFormEnt.Items.AddRange(New Object() {"C6", "DL", "C5", "C4", "Other"})
        Me.CboUFormEnt.Location = New System.Drawing.Point(11, 32)
        Me.CboUFormEnt.Name = "CboUFormEnt"
        Me.CboUFormEnt.Size = New System.Drawing.Size(160, 23)
        Me.CboUFormEnt.TabIndex = 312
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Label62.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(8, 8)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(67, 15)
        Me.Label62.TabIndex = 311
        Me.Label62.Text = "Copy From"
        '
        'CboUOther
        '
        Me.CboUOther.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboUOther.FormattingEnabled = True
        Me.CboUOther.Location = New System.Drawing.Point(11, 61)
        Me.CboUOther.Name = "CboUOther"
        Me.CboUOther.Size = New System.Drawing.Size(160, 21)
        Me.CboUOther.TabIndex = 4
        Me.CboUOther.Visible = False
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.BackColor = System.Drawing.Color.Transparent
        Me.Label63.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(28, 18)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(83, 15)
        Me.Label63.TabIndex = 315
        Me.Label63.Text = "Format Name"
        '
        'TxtUFormNm
        '
        Me.TxtUFormNm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtUFormNm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtUFormNm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtUFormNm.AllowHelp = False
        Me.TxtUFormNm.AllowsNegative = False
        Me.TxtUFormNm.AllowsSpaces = True
        Me.TxtUFormNm.AllowType = False
        Me.TxtUFormNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtUFormNm.CharCase = True
        Me.TxtUFormNm.conStr = Nothing
        Me.TxtUFormNm.DecimalsPlaces = CType(0, Short)
        Me.TxtUFormNm.EnableHelpButton = False
        Me.TxtUFormNm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtUFormNm.ForeColor = System.Drawing.Color.Black
        Me.TxtUFormNm.HasParentCntrl = True
        Me.TxtUFormNm.HelpFieldName = ""
        Me.TxtUFormNm.HelpImage = Nothing
        Me.TxtUFormNm.HelpKeyField = ""
        Me.TxtUFormNm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtUFormNm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtUFormNm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtUFormNm.Location = New System.Drawing.Point(119, 15)
        Me.TxtUFormNm.MaxLength = 15
        Me.TxtUFormNm.MaxValue = 999999999999999.0R
        Me.TxtUFormNm.MinValue = 0R
        Me.TxtUFormNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MvBusiness
        Me.TxtUFormNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtUFormNm.Name = "TxtUFormNm"
        Me.TxtUFormNm.OpenHelpUp = False
        Me.TxtUFormNm.PinCode = False
        Me.TxtUFormNm.Size = New System.Drawing.Size(150, 21)
        Me.TxtUFormNm.TabIndex = 1
        Me.TxtUFormNm.TableName = ""
        '
        'BtnUEntBack
        '
        Me.BtnUEntBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnUEntBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnUEntBack.FlatAppearance.BorderSize = 2
        Me.BtnUEntBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnUEntBack.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnUEntBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnUEntBack.ImageKey = "(none)"
        Me.BtnUEntBack.Location = New System.Drawing.Point(28, 129)
        Me.BtnUEntBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnUEntBack.Name = "BtnUEntBack"
        Me.BtnUEntBack.Size = New System.Drawing.Size(82, 27)
        Me.BtnUEntBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle._5
        Me.BtnUEntBack.TabIndex = 11
        Me.BtnUEntBack.Text = "F6. Back"
        Me.BtnUEntBack.UseVisualStyleBackColor = False
        '
        'BtnUSave
        '
        Me.BtnUSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnUSave.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnUSave.FlatAppearance.BorderSize = 2
        Me.BtnUSave.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnUSave.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnUSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnUSave.ImageKey = "(none)"
        Me.BtnUSave.Location = New System.Drawing.Point(663, 128)
        Me.BtnUSave.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnUSave.Name = "BtnUSave"
        Me.BtnUSave.Size = New System.Drawing.Size(82, 27)
        Me.BtnUSave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle._5
        Me.BtnUSave.TabIndex = 10
        Me.BtnUSave.Text = "F10. Save"
        Me.BtnUSave.UseVisualStyleBackColor = False
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.BackColor = System.Drawing.Color.Transparent
        Me.Label59.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(28, 45)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(70, 15)
        Me.Label59.TabIndex = 309
        Me.Label59.Text = "Description"
        '
        'TxtUDescr
        '
        Me.TxtUDescr.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtUDescr.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtUDescr.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtUDescr.AllowHelp = False
        Me.TxtUDescr.AllowsNegative = False
        Me.TxtUDescr.AllowsSpaces = True
        Me.TxtUDescr.AllowType = False
        Me.TxtUDescr.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtUDescr.CharCase = True
        Me.TxtUDescr.conStr = Nothing
        Me.TxtUDescr.DecimalsPlaces = CType(0, Short)
        Me.TxtUDescr.EnableHelpButton = False
        Me.TxtUDescr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtUDescr.ForeColor = System.Drawing.Color.Black
        Me.TxtUDescr.HasParentCntrl = True
        Me.TxtUDescr.HelpFieldName = ""
        Me.TxtUDescr.HelpImage = Nothing
        Me.TxtUDescr.HelpKeyField = ""
        Me.TxtUDescr.InActiveBackColor = System.Drawing.Color.White
        Me.TxtUDescr.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtUDescr.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtUDescr.Location = New System.Drawing.Point(117, 45)
        Me.TxtUDescr.MaxValue = 999999999999999.0R
        Me.TxtUDescr.MinValue = 0R
        Me.TxtUDescr.Multiline = True
        Me.TxtUDescr.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MvBusiness
        Me.TxtUDescr.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtUDescr.Name = "TxtUDescr"
        Me.TxtUDescr.OpenHelpUp = False
        Me.TxtUDescr.PinCode = False
        Me.TxtUDescr.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TxtUDescr.Size = New System.Drawing.Size(429, 67)
        Me.TxtUDescr.TabIndex = 3
        Me.TxtUDescr.TableName = ""
        '
        'PnlUGrd
        '
        Me.PnlUGrd.BackColor = System.Drawing.Color.White
        Me.PnlUGrd.Controls.Add(Me.BtnBHelp)
        Me.PnlUGrd.Controls.Add(Me.BtnUMod)
        Me.PnlUGrd.Controls.Add(Me.BtnUNew)
        Me.PnlUGrd.Controls.Add(Me.BtnUDel)
        Me.PnlUGrd.Controls.Add(Me.BtnUView)
        Me.PnlUGrd.Controls.Add(Me.DgUForm)
        Me.PnlUGrd.Location = New System.Drawing.Point(21, 60)
        Me.PnlUGrd.Name = "PnlUGrd"
        Me.PnlUGrd.Size = New System.Drawing.Size(756, 240)
        Me.PnlUGrd.TabIndex = 287
        '
        'BtnBHelp
        '
        Me.BtnBHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnBHelp.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnBHelp.FlatAppearance.BorderSize = 2
        Me.BtnBHelp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBHelp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnBHelp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnBHelp.ImageKey = "(none)"
        Me.BtnBHelp.Location = New System.Drawing.Point(288, 205)
        Me.BtnBHelp.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnBHelp.Name = "BtnBHelp"
        Me.BtnBHelp.Size = New System.Drawing.Size(93, 27)
        Me.BtnBHelp.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle._5
        Me.BtnBHelp.TabIndex = 365
        Me.BtnBHelp.Text = "MACRO Help"
        Me.BtnBHelp.UseVisualStyleBackColor = False
        '
        'BtnUMod
        '
        Me.BtnUMod.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnUMod.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnUMod.FlatAppearance.BorderSize = 2
        Me.BtnUMod.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnUMod.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnUMod.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnUMod.ImageKey = "(none)"
        Me.BtnUMod.Location = New System.Drawing.Point(603, 205)
        Me.BtnUMod.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnUMod.Name = "BtnUMod"
        Me.BtnUMod.Size = New System.Drawing.Size(65, 27)
        Me.BtnUMod.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle._5
        Me.BtnUMod.TabIndex = 288
        Me.BtnUMod.Text = "F3. Modify"
        Me.BtnUMod.UseVisualStyleBackColor = False
        '
        'BtnUNew
        '
        Me.BtnUNew.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnUNew.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnUNew.FlatAppearance.BorderSize = 2
        Me.BtnUNew.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnUNew.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnUNew.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnUNew.ImageKey = "(none)"
        Me.BtnUNew.Location = New System.Drawing.Point(537, 205)
        Me.BtnUNew.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnUNew.Name = "BtnUNew"
        Me.BtnUNew.Size = New System.Drawing.Size(65, 27)
        Me.BtnUNew.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle._5
        Me.BtnUNew.TabIndex = 287
        Me.BtnUNew.Text = "F2. New"
        Me.BtnUNew.UseVisualStyleBackColor = False
        '
        'BtnUDel
        '
        Me.BtnUDel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnUDel.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnUDel.FlatAppearance.BorderSize = 2
        Me.BtnUDel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnUDel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnUDel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnUDel.ImageKey = "(none)"
        Me.BtnUDel.Location = New System.Drawing.Point(669, 205)
        Me.BtnUDel.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnUDel.Name = "BtnUDel"
        Me.BtnUDel.Size = New System.Drawing.Size(84, 27)
        Me.BtnUDel.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle._5
        Me.BtnUDel.TabIndex = 286
        Me.BtnUDel.Text = "F4. Remove"
        Me.BtnUDel.UseVisualStyleBackColor = False
        '
        'BtnUView
        '
        Me.BtnUView.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnUView.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnUView.FlatAppearance.BorderSize = 2
        Me.BtnUView.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnUView.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnUView.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnUView.ImageKey = "(none)"
        Me.BtnUView.Location = New System.Drawing.Point(444, 205)
        Me.BtnUView.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnUView.Name = "BtnUView"
        Me.BtnUView.Size = New System.Drawing.Size(92, 27)
        Me.BtnUView.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle._5
        Me.BtnUView.TabIndex = 284
        Me.BtnUView.Text = "F5. View/Edit"
        Me.BtnUView.UseVisualStyleBackColor = False
        '
        'DgUForm
        '
        Me.DgUForm.AllowUserToAddRows = False
        Me.DgUForm.AllowUserToResizeRows = False
        Me.DgUForm.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DgUForm.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DgUForm.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgUForm.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DgUForm.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgFormNm, Me.DgDesc, Me.DgFileNm, Me.DgCopyFrom, Me.DgDSrno})
        Me.DgUForm.Location = New System.Drawing.Point(1, 2)
        Me.DgUForm.MultiSelect = False
        Me.DgUForm.Name = "DgUForm"
        Me.DgUForm.ReadOnly = True
        Me.DgUForm.RowHeadersWidth = 10
        Me.DgUForm.RowTemplate.Height = 18
        Me.DgUForm.Size = New System.Drawing.Size(754, 197)
        Me.DgUForm.TabIndex = 103
        '
        'DgFormNm
        '
        Me.DgFormNm.HeaderText = "Format Name"
        Me.DgFormNm.Name = "DgFormNm"
        Me.DgFormNm.ReadOnly = True
        Me.DgFormNm.Width = 150
        '
        'DgDesc
        '
        Me.DgDesc.HeaderText = "Description"
        Me.DgDesc.Name = "DgDesc"
        Me.DgDesc.ReadOnly = True
        Me.DgDesc.Width = 450
        '
        'DgFileNm
        '
        Me.DgFileNm.HeaderText = "File Name"
        Me.DgFileNm.Name = "DgFileNm"
        Me.DgFileNm.ReadOnly = True
        '
        'DgCopyFrom
        '
        Me.DgCopyFrom.HeaderText = "Copy From"
        Me.DgCopyFrom.Name = "DgCopyFrom"
        Me.DgCopyFrom.ReadOnly = True
        Me.DgCopyFrom.Width = 40
        '
        'DgDSrno
        '
        Me.DgDSrno.HeaderText = "Srno"
        Me.DgDSrno.Name = "DgDSrno"
        Me.DgDSrno.ReadOnly = True
        Me.DgDSrno.Width = 30
        '
        'BtnUBack
        '
        Me.BtnUBack.BackColor = System.Drawing.Color.White
        Me.BtnUBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnUBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnUBack.FlatAppearance.BorderSize = 0
        Me.BtnUBack.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnUBack.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnUBack.ForeColor = System.Drawing.Color.Red
        Me.BtnUBack.Location = New System.Drawing.Point(770, 1)
        Me.BtnUBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnUBack.Name = "BtnUBack"
        Me.BtnUBack.Size = New System.Drawing.Size(25, 25)
        Me.BtnUBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle._5
        Me.BtnUBack.TabIndex = 105
        Me.BtnUBack.TabStop = False
        Me.BtnUBack.Text = "X"
        Me.BtnUBack.UseVisualStyleBackColor = False
        Me.BtnUBack.Visible = False
        '
        'LblDetText
        '
        Me.LblDetText.BackColor = System.Drawing.Color.Gainsboro
        Me.LblDetText.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblDetText.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDetText.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblDetText.Location = New System.Drawing.Point(0, 0)
        Me.LblDetText.Name = "LblDetText"
        Me.LblDetText.Size = New System.Drawing.Size(798, 27)
        Me.LblDetText.TabIndex = 104
        Me.LblDetText.Text = "USER DEFINED FORMAT"
        Me.LblDetText.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlBillhelp
        '
        Me.PnlBillhelp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlBillhelp.Controls.Add(Me.BtnBCopy)
        Me.PnlBillhelp.Controls.Add(Me.BtnBillBack)
        Me.PnlBillhelp.Controls.Add(Me.Label66)
        Me.PnlBillhelp.Controls.Add(Me.DgBM)
        Me.PnlBillhelp.Location = New System.Drawing.Point(74, 32)
        Me.PnlBillhelp.Name = "PnlBillhelp"
        Me.PnlBillhelp.Size = New System.Drawing.Size(652, 481)
        Me.PnlBillhelp.TabIndex = 420
        Me.PnlBillhelp.Visible = False
        '
        'BtnBCopy
        '
        Me.BtnBCopy.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnBCopy.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnBCopy.FlatAppearance.BorderSize = 2
        Me.BtnBCopy.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBCopy.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnBCopy.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnBCopy.ImageKey = "(none)"
        Me.BtnBCopy.Location = New System.Drawing.Point(549, -2)
        Me.BtnBCopy.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnBCopy.Name = "BtnBCopy"
        Me.BtnBCopy.Size = New System.Drawing.Size(50, 27)
        Me.BtnBCopy.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle._5
        Me.BtnBCopy.TabIndex = 289
        Me.BtnBCopy.Text = "Copy"
        Me.BtnBCopy.UseVisualStyleBackColor = False
        '
        'BtnBillBack
        '
        Me.BtnBillBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnBillBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnBillBack.FlatAppearance.BorderSize = 2
        Me.BtnBillBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBillBack.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnBillBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnBillBack.ImageKey = "(none)"
        Me.BtnBillBack.Location = New System.Drawing.Point(602, -2)
        Me.BtnBillBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnBillBack.Name = "BtnBillBack"
        Me.BtnBillBack.Size = New System.Drawing.Size(50, 27)
        Me.BtnBillBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle._5
        Me.BtnBillBack.TabIndex = 286
        Me.BtnBillBack.Text = "Back"
        Me.BtnBillBack.UseVisualStyleBackColor = False
        '
        'Label66
        '
        Me.Label66.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label66.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label66.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label66.Location = New System.Drawing.Point(0, 0)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(650, 25)
        Me.Label66.TabIndex = 287
        Me.Label66.Text = "MACRO HELP"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DgBM
        '
        Me.DgBM.AllowUserToAddRows = False
        Me.DgBM.AllowUserToResizeRows = False
        Me.DgBM.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DgBM.BackgroundColor = System.Drawing.Color.Honeydew
        Me.DgBM.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgBM.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DgBM.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgBMacNm, Me.DgBMacDes})
        Me.DgBM.Location = New System.Drawing.Point(7, 29)
        Me.DgBM.MultiSelect = False
        Me.DgBM.Name = "DgBM"
        Me.DgBM.ReadOnly = True
        Me.DgBM.RowHeadersWidth = 10
        Me.DgBM.RowTemplate.Height = 18
        Me.DgBM.Size = New System.Drawing.Size(636, 447)
        Me.DgBM.TabIndex = 103
        '
        'DgBMacNm
        '
        Me.DgBMacNm.HeaderText = "Macro Name"
        Me.DgBMacNm.Name = "DgBMacNm"
        Me.DgBMacNm.ReadOnly = True
        '
        'DgBMacDes
        '
        Me.DgBMacDes.HeaderText = "Macro Description"
        Me.DgBMacDes.Name = "DgBMacDes"
        Me.DgBMacDes.ReadOnly = True
        Me.DgBMacDes.Width = 500
        '
        'ChkSetDef
        '
        Me.ChkSetDef.AutoSize = True
        Me.ChkSetDef.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkSetDef.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkSetDef.Location = New System.Drawing.Point(476, 3)
        Me.ChkSetDef.Name = "ChkSetDef"
        Me.ChkSetDef.Size = New System.Drawing.Size(93, 18)
        Me.ChkSetDef.TabIndex = 1011
        Me.ChkSetDef.Text = "Set as default"
        Me.ChkSetDef.UseVisualStyleBackColor = True
        '
        'GEnvelope
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.btn_exit)
        Me.Controls.Add(Me.LblTitle)
        Me.Controls.Add(Me.PnlMain)
        Me.Controls.Add(Me.PnlUsr)
        Me.Controls.Add(Me.PnlBillhelp)
        Me.Controls.Add(Me.PnlCustSup)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "GEnvelope"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "GEnvelope"
        Me.PnlCustSup.ResumeLayout(False)
        Me.PnlCustSup.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlMain.ResumeLayout(False)
        Me.PnlMain.PerformLayout()
        Me.PnlUsr.ResumeLayout(False)
        Me.PnlUEnt.ResumeLayout(False)
        Me.PnlUEnt.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.PnlUGrd.ResumeLayout(False)
        CType(Me.DgUForm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlBillhelp.ResumeLayout(False)
        CType(Me.DgBM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
End Namespace
