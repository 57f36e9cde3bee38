' Collects a firm's contact details, user type, date, installer and payment detail in one form,
' and turns them into a printable page. PrintDetail reads the NENTRY.Html template, pairs each
' ?name? placeholder with a trimmed control value, and leaves the filled text in plbs.filestr.
' BtnPrint hands the report to plbs.ViewReport. Conv2SecText and DeConv2SecText are a matching
' pair of shared text transforms that use no form state. The payment panel, bank panel and ID
' panel start hidden.
Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class NEntry
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NEntry))
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btn_exit = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblEMAIL = New System.Windows.Forms.Label()
        Me.TxtEMAIL = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.CboType = New System.Windows.Forms.ComboBox()
        Me.txtID1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Btnsave = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtContPer = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TxtFrmName = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtMob = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtPhone = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtPin = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtAdd2 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtAdd1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblDedrType = New System.Windows.Forms.Label()
        Me.txtArea = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.cbocity = New System.Windows.Forms.ComboBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TxtOthType = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtDesg = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CboState = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtID2 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtID3 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.CboEntAs = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.BtnPrint = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Dtdate = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.pnlEntry = New System.Windows.Forms.Panel()
        Me.txtInstallBy = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.pnlPcInfo = New System.Windows.Forms.Panel()
        Me.txtEntRegNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblPleaseWait = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.pnlCompanyInfo = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.pnlLogo = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnPsubmit = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.txtPPath = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtGSTIN = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtPbank = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtPAmt = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtPRefNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.DtPay = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.btnPRcpt = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.BtnQAttach = New System.Windows.Forms.Button()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.CboTRTYPE = New System.Windows.Forms.ComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.pnlBank = New System.Windows.Forms.Panel()
        Me.MyButton1 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.btnCross = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.pnlEntry.SuspendLayout()
        Me.pnlPcInfo.SuspendLayout()
        Me.pnlCompanyInfo.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnlBank.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(735, 38)
        Me.Label4.TabIndex = 302
        Me.Label4.Text = "USER INFORMATION FORM"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_exit
        '
        Me.btn_exit.BackColor = System.Drawing.Color.White
        Me.btn_exit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_exit.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btn_exit.FlatAppearance.BorderSize = 0
        Me.btn_exit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_exit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_exit.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_exit.ForeColor = System.Drawing.Color.Red
        Me.btn_exit.Location = New System.Drawing.Point(704, 5)
        Me.btn_exit.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_exit.Name = "btn_exit"
        Me.btn_exit.Size = New System.Drawing.Size(26, 26)
        Me.btn_exit.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Graphite
        Me.btn_exit.TabIndex = 303
        Me.btn_exit.TabStop = False
        Me.btn_exit.Text = "X"
        Me.btn_exit.UseVisualStyleBackColor = False
        '
        'LblEMAIL
        '
        Me.LblEMAIL.AutoSize = True
        Me.LblEMAIL.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEMAIL.Location = New System.Drawing.Point(21, 251)
        Me.LblEMAIL.Name = "LblEMAIL"
        Me.LblEMAIL.Size = New System.Drawing.Size(37, 15)
        Me.LblEMAIL.TabIndex = 316
        Me.LblEMAIL.Text = "EMail"
        '
        'TxtEMAIL
        '
        Me.TxtEMAIL.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtEMAIL.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtEMAIL.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtEMAIL.AllowHelp = False
        Me.TxtEMAIL.AllowsNegative = False
        Me.TxtEMAIL.AllowsSpaces = True
        Me.TxtEMAIL.AllowType = False
        Me.TxtEMAIL.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.LowerCase
        Me.TxtEMAIL.CharCase = True
        Me.TxtEMAIL.conStr = Nothing
        Me.TxtEMAIL.DecimalsPlaces = CType(0, Short)
        Me.TxtEMAIL.EnableHelpButton = False
        Me.TxtEMAIL.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEMAIL.ForeColor = System.Drawing.Color.Black
        Me.TxtEMAIL.HasParentCntrl = True
        Me.TxtEMAIL.HelpFieldName = ""
        Me.TxtEMAIL.HelpImage = Nothing
        Me.TxtEMAIL.HelpKeyField = ""
        Me.TxtEMAIL.InActiveBackColor = System.Drawing.Color.White
        Me.TxtEMAIL.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtEMAIL.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtEMAIL.Location = New System.Drawing.Point(121, 248)
        Me.TxtEMAIL.MaxLength = 100
        Me.TxtEMAIL.MaxValue = 999999999999999.0R
        Me.TxtEMAIL.MinValue = 0R
        Me.TxtEMAIL.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myEMail
        Me.TxtEMAIL.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.AllValid
        Me.TxtEMAIL.Name = "TxtEMAIL"
        Me.TxtEMAIL.OpenHelpUp = False
        Me.TxtEMAIL.PinCode = False
        Me.TxtEMAIL.Size = New System.Drawing.Size(348, 21)
        Me.TxtEMAIL.TabIndex = 12
        Me.TxtEMAIL.TableName = ""
        '
        'CboType
        '
        Me.CboType.BackColor = System.Drawing.Color.White
        Me.CboType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboType.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboType.FormattingEnabled = True
        Me.CboType.Items.AddRange(New Object() {"Chartered Accountants", "Advocates", "Tax Practitioners", "Individual", "Proprietory firm", "Partnership Firm", "Company", "Others"})
        Me.CboType.Location = New System.Drawing.Point(121, 34)
        Me.CboType.Name = "CboType"
        Me.CboType.Size = New System.Drawing.Size(185, 23)
        Me.CboType.TabIndex = 2
        '
        'txtID1
        '
        Me.txtID1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtID1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtID1.ActiveForeColor = System.Drawing.Color.Black
        Me.txtID1.AllowHelp = False
        Me.txtID1.AllowsNegative = False
        Me.txtID1.AllowsSpaces = True
        Me.txtID1.AllowType = False
        Me.txtID1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.LowerCase
        Me.txtID1.CharCase = True
        Me.txtID1.conStr = Nothing
        Me.txtID1.DecimalsPlaces = CType(0, Short)
        Me.txtID1.EnableHelpButton = False
        Me.txtID1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtID1.ForeColor = System.Drawing.Color.Black
        Me.txtID1.HasParentCntrl = True
        Me.txtID1.HelpFieldName = ""
        Me.txtID1.HelpImage = Nothing
        Me.txtID1.HelpKeyField = ""
        Me.txtID1.InActiveBackColor = System.Drawing.Color.White
        Me.txtID1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtID1.InActiveForeColor = System.Drawing.Color.Black
        Me.txtID1.Location = New System.Drawing.Point(133, 28)
        Me.txtID1.MaxLength = 100
        Me.txtID1.MaxValue = 999999999999999.0R
        Me.txtID1.MinValue = 0R
        Me.txtID1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myText
        Me.txtID1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.AllValid
        Me.txtID1.Name = "txtID1"
        Me.txtID1.OpenHelpUp = False
        Me.txtID1.PinCode = False
        Me.txtID1.Size = New System.Drawing.Size(146, 21)
        Me.txtID1.TabIndex = 16
        Me.txtID1.TableName = ""
        Me.txtID1.Visible = False
        '
        'Btnsave
        '
        Me.Btnsave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btnsave.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.Btnsave.FlatAppearance.BorderSize = 2
        Me.Btnsave.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btnsave.ForeColor = System.Drawing.Color.Maroon
        Me.Btnsave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btnsave.ImageKey = "(none)"
        Me.Btnsave.Location = New System.Drawing.Point(647, 371)
        Me.Btnsave.Margin = New System.Windows.Forms.Padding(0)
        Me.Btnsave.Name = "Btnsave"
        Me.Btnsave.Size = New System.Drawing.Size(76, 46)
        Me.Btnsave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Graphite
        Me.Btnsave.TabIndex = 20
        Me.Btnsave.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Submit"
        Me.Btnsave.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Btnsave.UseVisualStyleBackColor = False
        '
        'TxtContPer
        '
        Me.TxtContPer.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtContPer.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtContPer.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtContPer.AllowHelp = False
        Me.TxtContPer.AllowsNegative = False
        Me.TxtContPer.AllowsSpaces = True
        Me.TxtContPer.AllowType = False
        Me.TxtContPer.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtContPer.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtContPer.CharCase = False
        Me.TxtContPer.conStr = Nothing
        Me.TxtContPer.DecimalsPlaces = CType(0, Short)
        Me.TxtContPer.EnableHelpButton = False
        Me.TxtContPer.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtContPer.ForeColor = System.Drawing.Color.Black
        Me.TxtContPer.HasParentCntrl = True
        Me.TxtContPer.HelpFieldName = ""
        Me.TxtContPer.HelpImage = Nothing
        Me.TxtContPer.HelpKeyField = ""
        Me.TxtContPer.InActiveBackColor = System.Drawing.Color.White
        Me.TxtContPer.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtContPer.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtContPer.Location = New System.Drawing.Point(121, 64)
        Me.TxtContPer.MaxLength = 50
        Me.TxtContPer.MaxValue = 999999999999999.0R
        Me.TxtContPer.MinValue = 0R
        Me.TxtContPer.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myText
        Me.TxtContPer.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.AllValid
        Me.TxtContPer.Name = "TxtContPer"
        Me.TxtContPer.OpenHelpUp = False
        Me.TxtContPer.PinCode = False
        Me.TxtContPer.Size = New System.Drawing.Size(348, 21)
        Me.TxtContPer.TabIndex = 4
        Me.TxtContPer.TableName = ""
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(21, 67)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(92, 15)
        Me.Label9.TabIndex = 314
        Me.Label9.Text = "Contact Person"
        '
        'TxtFrmName
        '
        Me.TxtFrmName.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtFrmName.ActiveFont = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFrmName.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtFrmName.AllowHelp = False
        Me.TxtFrmName.AllowsNegative = False
        Me.TxtFrmName.AllowsSpaces = True
        Me.TxtFrmName.AllowType = False
        Me.TxtFrmName.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtFrmName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtFrmName.CharCase = False
        Me.TxtFrmName.conStr = Nothing
        Me.TxtFrmName.DecimalsPlaces = CType(0, Short)
        Me.TxtFrmName.EnableHelpButton = False
        Me.TxtFrmName.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFrmName.ForeColor = System.Drawing.Color.Black
        Me.TxtFrmName.HasParentCntrl = True
        Me.TxtFrmName.HelpFieldName = ""
        Me.TxtFrmName.HelpImage = Nothing
        Me.TxtFrmName.HelpKeyField = ""
        Me.TxtFrmName.InActiveBackColor = System.Drawing.Color.White
        Me.TxtFrmName.InActiveFont = New System.Drawing.Font("Arial", 9.75!)
        Me.TxtFrmName.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtFrmName.Location = New System.Drawing.Point(121, 9)
        Me.TxtFrmName.MaxLength = 75
        Me.TxtFrmName.MaxValue = 999999999999999.0R
        Me.TxtFrmName.MinValue = 0R
        Me.TxtFrmName.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myText
        Me.TxtFrmName.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.AllValid
        Me.TxtFrmName.Name = "TxtFrmName"
        Me.TxtFrmName.OpenHelpUp = False
        Me.TxtFrmName.PinCode = False
        Me.TxtFrmName.Size = New System.Drawing.Size(348, 21)
        Me.TxtFrmName.TabIndex = 1
        Me.TxtFrmName.TableName = ""
        '
        'TxtMob
        '
        Me.TxtMob.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtMob.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtMob.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtMob.AllowHelp = False
        Me.TxtMob.AllowsNegative = False
        Me.TxtMob.AllowsSpaces = True
        Me.TxtMob.AllowType = False
        Me.TxtMob.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtMob.CharCase = True
        Me.TxtMob.conStr = Nothing
        Me.TxtMob.DecimalsPlaces = CType(0, Short)
        Me.TxtMob.EnableHelpButton = False
        Me.TxtMob.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMob.ForeColor = System.Drawing.Color.Black
        Me.TxtMob.HasParentCntrl = True
        Me.TxtMob.HelpFieldName = ""
        Me.TxtMob.HelpImage = Nothing
        Me.TxtMob.HelpKeyField = ""
        Me.TxtMob.InActiveBackColor = System.Drawing.Color.White
        Me.TxtMob.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtMob.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtMob.Location = New System.Drawing.Point(121, 274)
        Me.TxtMob.MaxLength = 10
        Me.TxtMob.MaxValue = 999999999999999.0R
        Me.TxtMob.MinValue = 0R
        Me.TxtMob.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myNumeric
        Me.TxtMob.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.AllValid
        Me.TxtMob.Name = "TxtMob"
        Me.TxtMob.OpenHelpUp = False
        Me.TxtMob.PinCode = False
        Me.TxtMob.Size = New System.Drawing.Size(144, 21)
        Me.TxtMob.TabIndex = 13
        Me.TxtMob.TableName = ""
        Me.TxtMob.Text = "0"
        Me.TxtMob.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPhone
        '
        Me.txtPhone.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtPhone.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtPhone.ActiveForeColor = System.Drawing.Color.Black
        Me.txtPhone.AllowHelp = False
        Me.txtPhone.AllowsNegative = False
        Me.txtPhone.AllowsSpaces = True
        Me.txtPhone.AllowType = False
        Me.txtPhone.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.txtPhone.CharCase = True
        Me.txtPhone.conStr = Nothing
        Me.txtPhone.DecimalsPlaces = CType(0, Short)
        Me.txtPhone.EnableHelpButton = False
        Me.txtPhone.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhone.ForeColor = System.Drawing.Color.Black
        Me.txtPhone.HasParentCntrl = True
        Me.txtPhone.HelpFieldName = ""
        Me.txtPhone.HelpImage = Nothing
        Me.txtPhone.HelpKeyField = ""
        Me.txtPhone.InActiveBackColor = System.Drawing.Color.White
        Me.txtPhone.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtPhone.InActiveForeColor = System.Drawing.Color.Black
        Me.txtPhone.Location = New System.Drawing.Point(335, 274)
        Me.txtPhone.MaxLength = 15
        Me.txtPhone.MaxValue = 999999999999999.0R
        Me.txtPhone.MinValue = 0R
        Me.txtPhone.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myText
        Me.txtPhone.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.AllValid
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.OpenHelpUp = False
        Me.txtPhone.PinCode = False
        Me.txtPhone.Size = New System.Drawing.Size(135, 21)
        Me.txtPhone.TabIndex = 14
        Me.txtPhone.TableName = ""
        '
        'TxtPin
        '
        Me.TxtPin.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPin.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPin.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPin.AllowHelp = False
        Me.TxtPin.AllowsNegative = False
        Me.TxtPin.AllowsSpaces = True
        Me.TxtPin.AllowType = False
        Me.TxtPin.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtPin.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtPin.CharCase = False
        Me.TxtPin.conStr = Nothing
        Me.TxtPin.DecimalsPlaces = CType(0, Short)
        Me.TxtPin.EnableHelpButton = False
        Me.TxtPin.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPin.ForeColor = System.Drawing.Color.Black
        Me.TxtPin.HasParentCntrl = True
        Me.TxtPin.HelpFieldName = ""
        Me.TxtPin.HelpImage = Nothing
        Me.TxtPin.HelpKeyField = ""
        Me.TxtPin.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPin.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPin.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPin.Location = New System.Drawing.Point(406, 221)
        Me.TxtPin.MaxLength = 6
        Me.TxtPin.MaxValue = 999999999999999.0R
        Me.TxtPin.MinValue = 0R
        Me.TxtPin.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myNumeric
        Me.TxtPin.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.AllValid
        Me.TxtPin.Name = "TxtPin"
        Me.TxtPin.OpenHelpUp = False
        Me.TxtPin.PinCode = True
        Me.TxtPin.Size = New System.Drawing.Size(63, 21)
        Me.TxtPin.TabIndex = 11
        Me.TxtPin.TableName = ""
        '
        'TxtAdd2
        '
        Me.TxtAdd2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAdd2.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAdd2.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAdd2.AllowHelp = False
        Me.TxtAdd2.AllowsNegative = False
        Me.TxtAdd2.AllowsSpaces = True
        Me.TxtAdd2.AllowType = False
        Me.TxtAdd2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtAdd2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAdd2.CharCase = False
        Me.TxtAdd2.conStr = Nothing
        Me.TxtAdd2.DecimalsPlaces = CType(0, Short)
        Me.TxtAdd2.EnableHelpButton = False
        Me.TxtAdd2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAdd2.ForeColor = System.Drawing.Color.Black
        Me.TxtAdd2.HasParentCntrl = True
        Me.TxtAdd2.HelpFieldName = ""
        Me.TxtAdd2.HelpImage = Nothing
        Me.TxtAdd2.HelpKeyField = ""
        Me.TxtAdd2.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAdd2.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAdd2.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAdd2.Location = New System.Drawing.Point(121, 139)
        Me.TxtAdd2.MaxLength = 50
        Me.TxtAdd2.MaxValue = 999999999999999.0R
        Me.TxtAdd2.MinValue = 0R
        Me.TxtAdd2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myText
        Me.TxtAdd2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.AllValid
        Me.TxtAdd2.Name = "TxtAdd2"
        Me.TxtAdd2.OpenHelpUp = False
        Me.TxtAdd2.PinCode = False
        Me.TxtAdd2.Size = New System.Drawing.Size(348, 21)
        Me.TxtAdd2.TabIndex = 7
        Me.TxtAdd2.TableName = ""
        '
        'TxtAdd1
        '
        Me.TxtAdd1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAdd1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAdd1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAdd1.AllowHelp = False
        Me.TxtAdd1.AllowsNegative = False
        Me.TxtAdd1.AllowsSpaces = True
        Me.TxtAdd1.AllowType = False
        Me.TxtAdd1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtAdd1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAdd1.CharCase = False
        Me.TxtAdd1.conStr = Nothing
        Me.TxtAdd1.DecimalsPlaces = CType(0, Short)
        Me.TxtAdd1.EnableHelpButton = False
        Me.TxtAdd1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAdd1.ForeColor = System.Drawing.Color.Black
        Me.TxtAdd1.HasParentCntrl = True
        Me.TxtAdd1.HelpFieldName = ""
        Me.TxtAdd1.HelpImage = Nothing
        Me.TxtAdd1.HelpKeyField = ""
        Me.TxtAdd1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAdd1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAdd1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAdd1.Location = New System.Drawing.Point(121, 115)
        Me.TxtAdd1.MaxLength = 50
        Me.TxtAdd1.MaxValue = 999999999999999.0R
        Me.TxtAdd1.MinValue = 0R
        Me.TxtAdd1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myText
        Me.TxtAdd1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.AllValid
        Me.TxtAdd1.Name = "TxtAdd1"
        Me.TxtAdd1.OpenHelpUp = False
        Me.TxtAdd1.PinCode = False
        Me.TxtAdd1.Size = New System.Drawing.Size(348, 21)
        Me.TxtAdd1.TabIndex = 6
        Me.TxtAdd1.TableName = ""
        '
        'LblDedrType
        '
        Me.LblDedrType.AutoSize = True
        Me.LblDedrType.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDedrType.Location = New System.Drawing.Point(21, 38)
        Me.LblDedrType.Name = "LblDedrType"
        Me.LblDedrType.Size = New System.Drawing.Size(32, 15)
        Me.LblDedrType.TabIndex = 311
        Me.LblDedrType.Text = "Type"
        '
        'txtArea
        '
        Me.txtArea.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtArea.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.txtArea.BackColor = System.Drawing.Color.White
        Me.txtArea.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtArea.FormattingEnabled = True
        Me.txtArea.Location = New System.Drawing.Point(121, 163)
        Me.txtArea.MaxLength = 50
        Me.txtArea.Name = "txtArea"
        Me.txtArea.Size = New System.Drawing.Size(348, 23)
        Me.txtArea.TabIndex = 8
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(274, 277)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(55, 15)
        Me.Label27.TabIndex = 309
        Me.Label27.Text = "Landline"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(21, 277)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(43, 15)
        Me.Label29.TabIndex = 308
        Me.Label29.Text = "Mobile"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(366, 224)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(28, 15)
        Me.Label30.TabIndex = 307
        Me.Label30.Text = "Pin "
        '
        'cbocity
        '
        Me.cbocity.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbocity.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbocity.BackColor = System.Drawing.Color.White
        Me.cbocity.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbocity.FormattingEnabled = True
        Me.cbocity.Location = New System.Drawing.Point(121, 191)
        Me.cbocity.MaxLength = 50
        Me.cbocity.Name = "cbocity"
        Me.cbocity.Size = New System.Drawing.Size(348, 23)
        Me.cbocity.TabIndex = 9
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(21, 195)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(27, 15)
        Me.Label34.TabIndex = 306
        Me.Label34.Text = "City"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(21, 118)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(64, 15)
        Me.Label36.TabIndex = 305
        Me.Label36.Text = "Address-1"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(21, 167)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(32, 15)
        Me.Label40.TabIndex = 304
        Me.Label40.Text = "Area"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(21, 12)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(69, 15)
        Me.Label12.TabIndex = 299
        Me.Label12.Text = "Firm Name"
        '
        'TxtOthType
        '
        Me.TxtOthType.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtOthType.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOthType.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtOthType.AllowHelp = False
        Me.TxtOthType.AllowsNegative = False
        Me.TxtOthType.AllowsSpaces = True
        Me.TxtOthType.AllowType = False
        Me.TxtOthType.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtOthType.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtOthType.CharCase = False
        Me.TxtOthType.conStr = Nothing
        Me.TxtOthType.DecimalsPlaces = CType(0, Short)
        Me.TxtOthType.EnableHelpButton = False
        Me.TxtOthType.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOthType.ForeColor = System.Drawing.Color.Black
        Me.TxtOthType.HasParentCntrl = True
        Me.TxtOthType.HelpFieldName = ""
        Me.TxtOthType.HelpImage = Nothing
        Me.TxtOthType.HelpKeyField = ""
        Me.TxtOthType.InActiveBackColor = System.Drawing.Color.White
        Me.TxtOthType.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOthType.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtOthType.Location = New System.Drawing.Point(312, 36)
        Me.TxtOthType.MaxLength = 50
        Me.TxtOthType.MaxValue = 999999999999999.0R
        Me.TxtOthType.MinValue = 0R
        Me.TxtOthType.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myText
        Me.TxtOthType.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.AllValid
        Me.TxtOthType.Name = "TxtOthType"
        Me.TxtOthType.OpenHelpUp = False
        Me.TxtOthType.PinCode = False
        Me.TxtOthType.Size = New System.Drawing.Size(158, 21)
        Me.TxtOthType.TabIndex = 3
        Me.TxtOthType.TableName = ""
        '
        'TxtDesg
        '
        Me.TxtDesg.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtDesg.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDesg.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtDesg.AllowHelp = False
        Me.TxtDesg.AllowsNegative = False
        Me.TxtDesg.AllowsSpaces = True
        Me.TxtDesg.AllowType = False
        Me.TxtDesg.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtDesg.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtDesg.CharCase = False
        Me.TxtDesg.conStr = Nothing
        Me.TxtDesg.DecimalsPlaces = CType(0, Short)
        Me.TxtDesg.EnableHelpButton = False
        Me.TxtDesg.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDesg.ForeColor = System.Drawing.Color.Black
        Me.TxtDesg.HasParentCntrl = True
        Me.TxtDesg.HelpFieldName = ""
        Me.TxtDesg.HelpImage = Nothing
        Me.TxtDesg.HelpKeyField = ""
        Me.TxtDesg.InActiveBackColor = System.Drawing.Color.White
        Me.TxtDesg.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDesg.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtDesg.Location = New System.Drawing.Point(121, 89)
        Me.TxtDesg.MaxLength = 50
        Me.TxtDesg.MaxValue = 999999999999999.0R
        Me.TxtDesg.MinValue = 0R
        Me.TxtDesg.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myText
        Me.TxtDesg.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.AllValid
        Me.TxtDesg.Name = "TxtDesg"
        Me.TxtDesg.OpenHelpUp = False
        Me.TxtDesg.PinCode = False
        Me.TxtDesg.Size = New System.Drawing.Size(348, 21)
        Me.TxtDesg.TabIndex = 5
        Me.TxtDesg.TableName = ""
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(21, 92)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 15)
        Me.Label1.TabIndex = 319
        Me.Label1.Text = "Designation"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(21, 142)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 15)
        Me.Label2.TabIndex = 320
        Me.Label2.Text = "Address-2"
        '
        'CboState
        '
        Me.CboState.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CboState.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CboState.BackColor = System.Drawing.Color.White
        Me.CboState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboState.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboState.FormattingEnabled = True
        Me.CboState.Location = New System.Drawing.Point(121, 219)
        Me.CboState.MaxLength = 50
        Me.CboState.Name = "CboState"
        Me.CboState.Size = New System.Drawing.Size(232, 23)
        Me.CboState.TabIndex = 10
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(21, 223)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 15)
        Me.Label3.TabIndex = 322
        Me.Label3.Text = "State"
        '
        'TxtID2
        '
        Me.TxtID2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtID2.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtID2.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtID2.AllowHelp = False
        Me.TxtID2.AllowsNegative = False
        Me.TxtID2.AllowsSpaces = True
        Me.TxtID2.AllowType = False
        Me.TxtID2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.LowerCase
        Me.TxtID2.CharCase = True
        Me.TxtID2.conStr = Nothing
        Me.TxtID2.DecimalsPlaces = CType(0, Short)
        Me.TxtID2.EnableHelpButton = False
        Me.TxtID2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtID2.ForeColor = System.Drawing.Color.Black
        Me.TxtID2.HasParentCntrl = True
        Me.TxtID2.HelpFieldName = ""
        Me.TxtID2.HelpImage = Nothing
        Me.TxtID2.HelpKeyField = ""
        Me.TxtID2.InActiveBackColor = System.Drawing.Color.White
        Me.TxtID2.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtID2.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtID2.Location = New System.Drawing.Point(315, 31)
        Me.TxtID2.MaxLength = 100
        Me.TxtID2.MaxValue = 999999999999999.0R
        Me.TxtID2.MinValue = 0R
        Me.TxtID2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myText
        Me.TxtID2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.AllValid
        Me.TxtID2.Name = "TxtID2"
        Me.TxtID2.OpenHelpUp = False
        Me.TxtID2.PinCode = False
        Me.TxtID2.Size = New System.Drawing.Size(146, 21)
        Me.TxtID2.TabIndex = 17
        Me.TxtID2.TableName = ""
        Me.TxtID2.Visible = False
        '
        'TxtID3
        '
        Me.TxtID3.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtID3.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtID3.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtID3.AllowHelp = False
        Me.TxtID3.AllowsNegative = False
        Me.TxtID3.AllowsSpaces = True
        Me.TxtID3.AllowType = False
        Me.TxtID3.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.LowerCase
        Me.TxtID3.CharCase = True
        Me.TxtID3.conStr = Nothing
        Me.TxtID3.DecimalsPlaces = CType(0, Short)
        Me.TxtID3.EnableHelpButton = False
        Me.TxtID3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtID3.ForeColor = System.Drawing.Color.Black
        Me.TxtID3.HasParentCntrl = True
        Me.TxtID3.HelpFieldName = ""
        Me.TxtID3.HelpImage = Nothing
        Me.TxtID3.HelpKeyField = ""
        Me.TxtID3.InActiveBackColor = System.Drawing.Color.White
        Me.TxtID3.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtID3.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtID3.Location = New System.Drawing.Point(481, 31)
        Me.TxtID3.MaxLength = 100
        Me.TxtID3.MaxValue = 999999999999999.0R
        Me.TxtID3.MinValue = 0R
        Me.TxtID3.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myText
        Me.TxtID3.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.AllValid
        Me.TxtID3.Name = "TxtID3"
        Me.TxtID3.OpenHelpUp = False
        Me.TxtID3.PinCode = False
        Me.TxtID3.Size = New System.Drawing.Size(146, 21)
        Me.TxtID3.TabIndex = 18
        Me.TxtID3.TableName = ""
        Me.TxtID3.Visible = False
        '
        'CboEntAs
        '
        Me.CboEntAs.BackColor = System.Drawing.Color.White
        Me.CboEntAs.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboEntAs.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboEntAs.FormattingEnabled = True
        Me.CboEntAs.Items.AddRange(New Object() {"DEMO", "SINGLE-USER", "MULTI-USER", "INVOICE-ONLY", "1+USER", "3+USERS", "5+USERS", "10+USERS", "INVOICE 1+USER", "INVOICE 3+USER", "INVOICE 4+USER"})
        Me.CboEntAs.Location = New System.Drawing.Point(571, 3)
        Me.CboEntAs.Name = "CboEntAs"
        Me.CboEntAs.Size = New System.Drawing.Size(129, 23)
        Me.CboEntAs.TabIndex = 15
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(503, 7)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(62, 15)
        Me.Label7.TabIndex = 328
        Me.Label7.Text = "User Type"
        '
        'BtnPrint
        '
        Me.BtnPrint.BackColor = System.Drawing.Color.White
        Me.BtnPrint.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnPrint.FlatAppearance.BorderSize = 2
        Me.BtnPrint.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPrint.ForeColor = System.Drawing.Color.Black
        Me.BtnPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnPrint.ImageKey = "(none)"
        Me.BtnPrint.Location = New System.Drawing.Point(565, 371)
        Me.BtnPrint.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.Size = New System.Drawing.Size(71, 46)
        Me.BtnPrint.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Graphite
        Me.BtnPrint.TabIndex = 21
        Me.BtnPrint.Text = "F8" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Print"
        Me.BtnPrint.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnPrint.UseVisualStyleBackColor = False
        '
        'Dtdate
        '
        Me.Dtdate.ActiveBackColor = System.Drawing.Color.Yellow
        Me.Dtdate.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.Dtdate.ActiveForeColor = System.Drawing.Color.Red
        Me.Dtdate.AllowBlank = True
        Me.Dtdate.CalOnUp = False
        Me.Dtdate.calVisible = True
        Me.Dtdate.ForeColor = System.Drawing.Color.Black
        Me.Dtdate.InActiveBackColor = System.Drawing.Color.White
        Me.Dtdate.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.Dtdate.InActiveForeColor = System.Drawing.Color.Black
        Me.Dtdate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.Dtdate.Location = New System.Drawing.Point(571, 29)
        Me.Dtdate.Mask = "00/00/0000"
        Me.Dtdate.MaxDate = New Date(0L)
        Me.Dtdate.MinDate = New Date(0L)
        Me.Dtdate.Name = "Dtdate"
        Me.Dtdate.ShowCalButton = True
        Me.Dtdate.Size = New System.Drawing.Size(65, 20)
        Me.Dtdate.TabIndex = 19
        Me.Dtdate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.Dtdate.ToolTipText = "Invalid Date !!"
        Me.Dtdate.ValidatingType = GetType(Date)
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(503, 32)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(33, 15)
        Me.Label8.TabIndex = 331
        Me.Label8.Text = "Date"
        '
        'pnlEntry
        '
        Me.pnlEntry.BackColor = System.Drawing.Color.White
        Me.pnlEntry.Controls.Add(Me.txtInstallBy)
        Me.pnlEntry.Controls.Add(Me.Label18)
        Me.pnlEntry.Controls.Add(Me.Dtdate)
        Me.pnlEntry.Controls.Add(Me.Label8)
        Me.pnlEntry.Controls.Add(Me.CboEntAs)
        Me.pnlEntry.Controls.Add(Me.Label7)
        Me.pnlEntry.Controls.Add(Me.CboState)
        Me.pnlEntry.Controls.Add(Me.Label3)
        Me.pnlEntry.Controls.Add(Me.Label2)
        Me.pnlEntry.Controls.Add(Me.Label1)
        Me.pnlEntry.Controls.Add(Me.TxtOthType)
        Me.pnlEntry.Controls.Add(Me.LblEMAIL)
        Me.pnlEntry.Controls.Add(Me.TxtEMAIL)
        Me.pnlEntry.Controls.Add(Me.CboType)
        Me.pnlEntry.Controls.Add(Me.TxtContPer)
        Me.pnlEntry.Controls.Add(Me.Label9)
        Me.pnlEntry.Controls.Add(Me.TxtFrmName)
        Me.pnlEntry.Controls.Add(Me.TxtMob)
        Me.pnlEntry.Controls.Add(Me.txtPhone)
        Me.pnlEntry.Controls.Add(Me.TxtPin)
        Me.pnlEntry.Controls.Add(Me.TxtAdd2)
        Me.pnlEntry.Controls.Add(Me.TxtAdd1)
        Me.pnlEntry.Controls.Add(Me.LblDedrType)
        Me.pnlEntry.Controls.Add(Me.txtArea)
        Me.pnlEntry.Controls.Add(Me.Label27)
        Me.pnlEntry.Controls.Add(Me.Label29)
        Me.pnlEntry.Controls.Add(Me.Label30)
        Me.pnlEntry.Controls.Add(Me.cbocity)
        Me.pnlEntry.Controls.Add(Me.Label34)
        Me.pnlEntry.Controls.Add(Me.Label36)
        Me.pnlEntry.Controls.Add(Me.Label40)
        Me.pnlEntry.Controls.Add(Me.Label12)
        Me.pnlEntry.Controls.Add(Me.TxtDesg)
        Me.pnlEntry.Location = New System.Drawing.Point(4, 40)
        Me.pnlEntry.Name = "pnlEntry"
        Me.pnlEntry.Size = New System.Drawing.Size(729, 317)
        Me.pnlEntry.TabIndex = 332
        '
        'txtInstallBy
        '
        Me.txtInstallBy.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtInstallBy.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtInstallBy.ActiveForeColor = System.Drawing.Color.Black
        Me.txtInstallBy.AllowHelp = False
        Me.txtInstallBy.AllowsNegative = False
        Me.txtInstallBy.AllowsSpaces = True
        Me.txtInstallBy.AllowType = False
        Me.txtInstallBy.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.txtInstallBy.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtInstallBy.CharCase = False
        Me.txtInstallBy.conStr = Nothing
        Me.txtInstallBy.DecimalsPlaces = CType(0, Short)
        Me.txtInstallBy.EnableHelpButton = False
        Me.txtInstallBy.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInstallBy.ForeColor = System.Drawing.Color.Black
        Me.txtInstallBy.HasParentCntrl = True
        Me.txtInstallBy.HelpFieldName = ""
        Me.txtInstallBy.HelpImage = Nothing
        Me.txtInstallBy.HelpKeyField = ""
        Me.txtInstallBy.InActiveBackColor = System.Drawing.Color.White
        Me.txtInstallBy.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtInstallBy.InActiveForeColor = System.Drawing.Color.Black
        Me.txtInstallBy.Location = New System.Drawing.Point(571, 51)
        Me.txtInstallBy.MaxLength = 50
        Me.txtInstallBy.MaxValue = 999999999999999.0R
        Me.txtInstallBy.MinValue = 0R
        Me.txtInstallBy.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myText
        Me.txtInstallBy.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.AllValid
        Me.txtInstallBy.Name = "txtInstallBy"
        Me.txtInstallBy.OpenHelpUp = False
        Me.txtInstallBy.PinCode = False
        Me.txtInstallBy.Size = New System.Drawing.Size(139, 21)
        Me.txtInstallBy.TabIndex = 648
        Me.txtInstallBy.TableName = ""
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(503, 54)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(55, 15)
        Me.Label18.TabIndex = 647
        Me.Label18.Text = "Install by"
        '
        'pnlPcInfo
        '
        Me.pnlPcInfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.pnlPcInfo.Controls.Add(Me.txtEntRegNo)
        Me.pnlPcInfo.Controls.Add(Me.Label10)
        Me.pnlPcInfo.Controls.Add(Me.TxtID3)
        Me.pnlPcInfo.Controls.Add(Me.TxtID2)
        Me.pnlPcInfo.Controls.Add(Me.txtID1)
        Me.pnlPcInfo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlPcInfo.Location = New System.Drawing.Point(0, 452)
        Me.pnlPcInfo.Name = "pnlPcInfo"
        Me.pnlPcInfo.Size = New System.Drawing.Size(735, 73)
        Me.pnlPcInfo.TabIndex = 334
        Me.pnlPcInfo.Visible = False
        '
        'txtEntRegNo
        '
        Me.txtEntRegNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtEntRegNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtEntRegNo.ActiveForeColor = System.Drawing.Color.Black
        Me.txtEntRegNo.AllowHelp = False
        Me.txtEntRegNo.AllowsNegative = False
        Me.txtEntRegNo.AllowsSpaces = True
        Me.txtEntRegNo.AllowType = False
        Me.txtEntRegNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.txtEntRegNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEntRegNo.CharCase = True
        Me.txtEntRegNo.conStr = Nothing
        Me.txtEntRegNo.DecimalsPlaces = CType(0, Short)
        Me.txtEntRegNo.Enabled = False
        Me.txtEntRegNo.EnableHelpButton = False
        Me.txtEntRegNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEntRegNo.ForeColor = System.Drawing.Color.Black
        Me.txtEntRegNo.HasParentCntrl = True
        Me.txtEntRegNo.HelpFieldName = ""
        Me.txtEntRegNo.HelpImage = Nothing
        Me.txtEntRegNo.HelpKeyField = ""
        Me.txtEntRegNo.InActiveBackColor = System.Drawing.Color.White
        Me.txtEntRegNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtEntRegNo.InActiveForeColor = System.Drawing.Color.Black
        Me.txtEntRegNo.Location = New System.Drawing.Point(22, 31)
        Me.txtEntRegNo.MaxLength = 50
        Me.txtEntRegNo.MaxValue = 999999999999999.0R
        Me.txtEntRegNo.MinValue = 0R
        Me.txtEntRegNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myText
        Me.txtEntRegNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.AllValid
        Me.txtEntRegNo.Name = "txtEntRegNo"
        Me.txtEntRegNo.OpenHelpUp = False
        Me.txtEntRegNo.PinCode = False
        Me.txtEntRegNo.Size = New System.Drawing.Size(95, 21)
        Me.txtEntRegNo.TabIndex = 328
        Me.txtEntRegNo.TableName = ""
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.White
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(12, 4)
        Me.Label10.Name = "Label10"
        Me.Label10.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.Label10.Size = New System.Drawing.Size(118, 58)
        Me.Label10.TabIndex = 327
        Me.Label10.Text = "REG NO."
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label10.Visible = False
        '
        'lblPleaseWait
        '
        Me.lblPleaseWait.BackColor = System.Drawing.Color.Yellow
        Me.lblPleaseWait.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPleaseWait.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblPleaseWait.Location = New System.Drawing.Point(13, 9)
        Me.lblPleaseWait.Name = "lblPleaseWait"
        Me.lblPleaseWait.Size = New System.Drawing.Size(107, 19)
        Me.lblPleaseWait.TabIndex = 332
        Me.lblPleaseWait.Text = "Please Wait ..."
        Me.lblPleaseWait.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblPleaseWait.Visible = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.White
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button2.Location = New System.Drawing.Point(-2, 430)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(737, 22)
        Me.Button2.TabIndex = 596
        Me.Button2.Text = "It is must to Print this form and mail it to   accounts@vendor.example   for Invoic" & _
    "e."
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button1.Location = New System.Drawing.Point(240, 381)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(269, 46)
        Me.Button1.TabIndex = 595
        Me.Button1.Text = "Bank Detail for Cheque Deposit" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "or On-line Transfer"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'pnlCompanyInfo
        '
        Me.pnlCompanyInfo.BackColor = System.Drawing.Color.LightYellow
        Me.pnlCompanyInfo.Controls.Add(Me.Label11)
        Me.pnlCompanyInfo.Controls.Add(Me.Label13)
        Me.pnlCompanyInfo.Controls.Add(Me.Label14)
        Me.pnlCompanyInfo.Location = New System.Drawing.Point(-1, 451)
        Me.pnlCompanyInfo.Name = "pnlCompanyInfo"
        Me.pnlCompanyInfo.Size = New System.Drawing.Size(737, 73)
        Me.pnlCompanyInfo.TabIndex = 597
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.LightYellow
        Me.Label11.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Teal
        Me.Label11.Location = New System.Drawing.Point(1, 48)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(735, 19)
        Me.Label11.TabIndex = 339
        Me.Label11.Text = "Phone : 000-00000000, 0000000000, 0000000000, eMail  : info@vendor.example, Web  :" & _
    " www.vendor.example"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.LightYellow
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Blue
        Me.Label13.Location = New System.Drawing.Point(1, 29)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(735, 17)
        Me.Label13.TabIndex = 338
        Me.Label13.Text = "101, SAMPLE COMPLEX, MAIN ROAD, SAMPLE CITY - 000000 (STATE)"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.LightYellow
        Me.Label14.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Maroon
        Me.Label14.Location = New System.Drawing.Point(1, 6)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(735, 19)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "MELLAVEL SOFTWARE PRIVATE LIMITED"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlLogo
        '
        Me.pnlLogo.BackgroundImage = My.Resources.Resources.VALRILIO_LOGO_SMALL
        Me.pnlLogo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlLogo.Location = New System.Drawing.Point(28, 361)
        Me.pnlLogo.Name = "pnlLogo"
        Me.pnlLogo.Size = New System.Drawing.Size(178, 70)
        Me.pnlLogo.TabIndex = 598
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Honeydew
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.btnPsubmit)
        Me.Panel1.Controls.Add(Me.txtPPath)
        Me.Panel1.Controls.Add(Me.txtGSTIN)
        Me.Panel1.Controls.Add(Me.txtPbank)
        Me.Panel1.Controls.Add(Me.txtPAmt)
        Me.Panel1.Controls.Add(Me.txtPRefNo)
        Me.Panel1.Controls.Add(Me.DtPay)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.btnPRcpt)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.BtnQAttach)
        Me.Panel1.Controls.Add(Me.Label25)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.CboTRTYPE)
        Me.Panel1.Controls.Add(Me.Label28)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Location = New System.Drawing.Point(490, 115)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(234, 239)
        Me.Panel1.TabIndex = 599
        Me.Panel1.Visible = False
        '
        'btnPsubmit
        '
        Me.btnPsubmit.BackColor = System.Drawing.Color.White
        Me.btnPsubmit.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnPsubmit.FlatAppearance.BorderSize = 2
        Me.btnPsubmit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPsubmit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnPsubmit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPsubmit.ImageKey = "(none)"
        Me.btnPsubmit.Location = New System.Drawing.Point(97, 213)
        Me.btnPsubmit.Margin = New System.Windows.Forms.Padding(0)
        Me.btnPsubmit.Name = "btnPsubmit"
        Me.btnPsubmit.Size = New System.Drawing.Size(99, 22)
        Me.btnPsubmit.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Graphite
        Me.btnPsubmit.TabIndex = 601
        Me.btnPsubmit.Text = "Submit Payment"
        Me.btnPsubmit.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnPsubmit.UseVisualStyleBackColor = False
        '
        'txtPPath
        '
        Me.txtPPath.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtPPath.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtPPath.ActiveForeColor = System.Drawing.Color.Black
        Me.txtPPath.AllowHelp = False
        Me.txtPPath.AllowsNegative = False
        Me.txtPPath.AllowsSpaces = True
        Me.txtPPath.AllowType = False
        Me.txtPPath.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.txtPPath.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPPath.CharCase = False
        Me.txtPPath.conStr = Nothing
        Me.txtPPath.DecimalsPlaces = CType(0, Short)
        Me.txtPPath.EnableHelpButton = False
        Me.txtPPath.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPPath.ForeColor = System.Drawing.Color.Black
        Me.txtPPath.HasParentCntrl = True
        Me.txtPPath.HelpFieldName = ""
        Me.txtPPath.HelpImage = Nothing
        Me.txtPPath.HelpKeyField = ""
        Me.txtPPath.InActiveBackColor = System.Drawing.Color.White
        Me.txtPPath.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtPPath.InActiveForeColor = System.Drawing.Color.Black
        Me.txtPPath.Location = New System.Drawing.Point(8, 189)
        Me.txtPPath.MaxLength = 100
        Me.txtPPath.MaxValue = 999999999999999.0R
        Me.txtPPath.MinValue = 0R
        Me.txtPPath.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myText
        Me.txtPPath.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.AllValid
        Me.txtPPath.Name = "txtPPath"
        Me.txtPPath.OpenHelpUp = False
        Me.txtPPath.PinCode = False
        Me.txtPPath.Size = New System.Drawing.Size(194, 21)
        Me.txtPPath.TabIndex = 659
        Me.txtPPath.TableName = ""
        '
        'txtGSTIN
        '
        Me.txtGSTIN.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtGSTIN.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtGSTIN.ActiveForeColor = System.Drawing.Color.Black
        Me.txtGSTIN.AllowHelp = False
        Me.txtGSTIN.AllowsNegative = False
        Me.txtGSTIN.AllowsSpaces = True
        Me.txtGSTIN.AllowType = False
        Me.txtGSTIN.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.txtGSTIN.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtGSTIN.CharCase = False
        Me.txtGSTIN.conStr = Nothing
        Me.txtGSTIN.DecimalsPlaces = CType(0, Short)
        Me.txtGSTIN.EnableHelpButton = False
        Me.txtGSTIN.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGSTIN.ForeColor = System.Drawing.Color.Black
        Me.txtGSTIN.HasParentCntrl = True
        Me.txtGSTIN.HelpFieldName = ""
        Me.txtGSTIN.HelpImage = Nothing
        Me.txtGSTIN.HelpKeyField = ""
        Me.txtGSTIN.InActiveBackColor = System.Drawing.Color.White
        Me.txtGSTIN.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtGSTIN.InActiveForeColor = System.Drawing.Color.Black
        Me.txtGSTIN.Location = New System.Drawing.Point(97, 151)
        Me.txtGSTIN.MaxLength = 15
        Me.txtGSTIN.MaxValue = 999999999999999.0R
        Me.txtGSTIN.MinValue = 0R
        Me.txtGSTIN.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myText
        Me.txtGSTIN.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.AllValid
        Me.txtGSTIN.Name = "txtGSTIN"
        Me.txtGSTIN.OpenHelpUp = False
        Me.txtGSTIN.PinCode = False
        Me.txtGSTIN.Size = New System.Drawing.Size(126, 21)
        Me.txtGSTIN.TabIndex = 658
        Me.txtGSTIN.TableName = ""
        '
        'txtPbank
        '
        Me.txtPbank.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtPbank.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtPbank.ActiveForeColor = System.Drawing.Color.Black
        Me.txtPbank.AllowHelp = False
        Me.txtPbank.AllowsNegative = False
        Me.txtPbank.AllowsSpaces = True
        Me.txtPbank.AllowType = False
        Me.txtPbank.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.txtPbank.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPbank.CharCase = False
        Me.txtPbank.conStr = Nothing
        Me.txtPbank.DecimalsPlaces = CType(0, Short)
        Me.txtPbank.EnableHelpButton = False
        Me.txtPbank.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPbank.ForeColor = System.Drawing.Color.Black
        Me.txtPbank.HasParentCntrl = True
        Me.txtPbank.HelpFieldName = ""
        Me.txtPbank.HelpImage = Nothing
        Me.txtPbank.HelpKeyField = ""
        Me.txtPbank.InActiveBackColor = System.Drawing.Color.White
        Me.txtPbank.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtPbank.InActiveForeColor = System.Drawing.Color.Black
        Me.txtPbank.Location = New System.Drawing.Point(97, 127)
        Me.txtPbank.MaxLength = 50
        Me.txtPbank.MaxValue = 999999999999999.0R
        Me.txtPbank.MinValue = 0R
        Me.txtPbank.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myText
        Me.txtPbank.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.AllValid
        Me.txtPbank.Name = "txtPbank"
        Me.txtPbank.OpenHelpUp = False
        Me.txtPbank.PinCode = False
        Me.txtPbank.Size = New System.Drawing.Size(126, 21)
        Me.txtPbank.TabIndex = 657
        Me.txtPbank.TableName = ""
        '
        'txtPAmt
        '
        Me.txtPAmt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtPAmt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtPAmt.ActiveForeColor = System.Drawing.Color.Black
        Me.txtPAmt.AllowHelp = False
        Me.txtPAmt.AllowsNegative = False
        Me.txtPAmt.AllowsSpaces = True
        Me.txtPAmt.AllowType = False
        Me.txtPAmt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.txtPAmt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPAmt.CharCase = False
        Me.txtPAmt.conStr = Nothing
        Me.txtPAmt.DecimalsPlaces = CType(0, Short)
        Me.txtPAmt.EnableHelpButton = False
        Me.txtPAmt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPAmt.ForeColor = System.Drawing.Color.Black
        Me.txtPAmt.HasParentCntrl = True
        Me.txtPAmt.HelpFieldName = ""
        Me.txtPAmt.HelpImage = Nothing
        Me.txtPAmt.HelpKeyField = ""
        Me.txtPAmt.InActiveBackColor = System.Drawing.Color.White
        Me.txtPAmt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtPAmt.InActiveForeColor = System.Drawing.Color.Black
        Me.txtPAmt.Location = New System.Drawing.Point(97, 103)
        Me.txtPAmt.MaxLength = 50
        Me.txtPAmt.MaxValue = 999999999999999.0R
        Me.txtPAmt.MinValue = 0R
        Me.txtPAmt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myNumeric
        Me.txtPAmt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.AllValid
        Me.txtPAmt.Name = "txtPAmt"
        Me.txtPAmt.OpenHelpUp = False
        Me.txtPAmt.PinCode = False
        Me.txtPAmt.Size = New System.Drawing.Size(82, 21)
        Me.txtPAmt.TabIndex = 656
        Me.txtPAmt.TableName = ""
        Me.txtPAmt.Text = "0"
        Me.txtPAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPRefNo
        '
        Me.txtPRefNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtPRefNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtPRefNo.ActiveForeColor = System.Drawing.Color.Black
        Me.txtPRefNo.AllowHelp = False
        Me.txtPRefNo.AllowsNegative = False
        Me.txtPRefNo.AllowsSpaces = True
        Me.txtPRefNo.AllowType = False
        Me.txtPRefNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.txtPRefNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPRefNo.CharCase = False
        Me.txtPRefNo.conStr = Nothing
        Me.txtPRefNo.DecimalsPlaces = CType(0, Short)
        Me.txtPRefNo.EnableHelpButton = False
        Me.txtPRefNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPRefNo.ForeColor = System.Drawing.Color.Black
        Me.txtPRefNo.HasParentCntrl = True
        Me.txtPRefNo.HelpFieldName = ""
        Me.txtPRefNo.HelpImage = Nothing
        Me.txtPRefNo.HelpKeyField = ""
        Me.txtPRefNo.InActiveBackColor = System.Drawing.Color.White
        Me.txtPRefNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtPRefNo.InActiveForeColor = System.Drawing.Color.Black
        Me.txtPRefNo.Location = New System.Drawing.Point(97, 79)
        Me.txtPRefNo.MaxLength = 50
        Me.txtPRefNo.MaxValue = 999999999999999.0R
        Me.txtPRefNo.MinValue = 0R
        Me.txtPRefNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myText
        Me.txtPRefNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.AllValid
        Me.txtPRefNo.Name = "txtPRefNo"
        Me.txtPRefNo.OpenHelpUp = False
        Me.txtPRefNo.PinCode = False
        Me.txtPRefNo.Size = New System.Drawing.Size(126, 21)
        Me.txtPRefNo.TabIndex = 649
        Me.txtPRefNo.TableName = ""
        '
        'DtPay
        '
        Me.DtPay.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtPay.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtPay.ActiveForeColor = System.Drawing.Color.Red
        Me.DtPay.AllowBlank = True
        Me.DtPay.CalOnUp = False
        Me.DtPay.calVisible = True
        Me.DtPay.ForeColor = System.Drawing.Color.Black
        Me.DtPay.InActiveBackColor = System.Drawing.Color.White
        Me.DtPay.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtPay.InActiveForeColor = System.Drawing.Color.Black
        Me.DtPay.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtPay.Location = New System.Drawing.Point(97, 29)
        Me.DtPay.Mask = "00/00/0000"
        Me.DtPay.MaxDate = New Date(0L)
        Me.DtPay.MinDate = New Date(0L)
        Me.DtPay.Name = "DtPay"
        Me.DtPay.ShowCalButton = True
        Me.DtPay.Size = New System.Drawing.Size(65, 20)
        Me.DtPay.TabIndex = 332
        Me.DtPay.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtPay.ToolTipText = "Invalid Date !!"
        Me.DtPay.ValidatingType = GetType(Date)
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(5, 154)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(53, 15)
        Me.Label19.TabIndex = 655
        Me.Label19.Text = "GST No."
        '
        'btnPRcpt
        '
        Me.btnPRcpt.BackColor = System.Drawing.Color.White
        Me.btnPRcpt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPRcpt.ForeColor = System.Drawing.Color.DimGray
        Me.btnPRcpt.Location = New System.Drawing.Point(205, 187)
        Me.btnPRcpt.Name = "btnPRcpt"
        Me.btnPRcpt.Size = New System.Drawing.Size(20, 24)
        Me.btnPRcpt.TabIndex = 653
        Me.btnPRcpt.TabStop = False
        Me.btnPRcpt.Text = "..."
        Me.btnPRcpt.UseVisualStyleBackColor = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(5, 174)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(146, 14)
        Me.Label15.TabIndex = 649
        Me.Label15.Text = "COPY OF PAYMENT RECEIPT"
        '
        'BtnQAttach
        '
        Me.BtnQAttach.BackColor = System.Drawing.Color.LightGray
        Me.BtnQAttach.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnQAttach.ForeColor = System.Drawing.Color.DimGray
        Me.BtnQAttach.Location = New System.Drawing.Point(589, 190)
        Me.BtnQAttach.Name = "BtnQAttach"
        Me.BtnQAttach.Size = New System.Drawing.Size(33, 24)
        Me.BtnQAttach.TabIndex = 643
        Me.BtnQAttach.TabStop = False
        Me.BtnQAttach.Text = "..."
        Me.BtnQAttach.UseVisualStyleBackColor = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(5, 82)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(86, 15)
        Me.Label25.TabIndex = 644
        Me.Label25.Text = "Reference No."
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(5, 56)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(90, 15)
        Me.Label16.TabIndex = 646
        Me.Label16.Text = "Payment mode"
        '
        'CboTRTYPE
        '
        Me.CboTRTYPE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboTRTYPE.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboTRTYPE.FormattingEnabled = True
        Me.CboTRTYPE.Items.AddRange(New Object() {"Cash", "Cheque", "Draft", "Online Transfer", "NEFT/RTGS", "e-Mobile", "Deposited in Bank"})
        Me.CboTRTYPE.Location = New System.Drawing.Point(97, 52)
        Me.CboTRTYPE.MaxLength = 50
        Me.CboTRTYPE.Name = "CboTRTYPE"
        Me.CboTRTYPE.Size = New System.Drawing.Size(126, 24)
        Me.CboTRTYPE.TabIndex = 2
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(5, 129)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(88, 15)
        Me.Label28.TabIndex = 647
        Me.Label28.Text = "Bank && Branch"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(5, 106)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(77, 15)
        Me.Label17.TabIndex = 648
        Me.Label17.Text = "Amount Paid"
        Me.Label17.UseMnemonic = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(5, 30)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(35, 16)
        Me.Label5.TabIndex = 334
        Me.Label5.Text = "Date"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.MistyRose
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(0, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(232, 25)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "PAYMENT DETAIL (ALT+P)"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlBank
        '
        Me.pnlBank.BackColor = System.Drawing.Color.MintCream
        Me.pnlBank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlBank.Controls.Add(Me.MyButton1)
        Me.pnlBank.Controls.Add(Me.Label94)
        Me.pnlBank.Controls.Add(Me.Label95)
        Me.pnlBank.Controls.Add(Me.btnCross)
        Me.pnlBank.Controls.Add(Me.Label96)
        Me.pnlBank.Location = New System.Drawing.Point(8, 42)
        Me.pnlBank.Name = "pnlBank"
        Me.pnlBank.Size = New System.Drawing.Size(474, 312)
        Me.pnlBank.TabIndex = 600
        Me.pnlBank.Visible = False
        '
        'MyButton1
        '
        Me.MyButton1.BackColor = System.Drawing.Color.White
        Me.MyButton1.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.MyButton1.FlatAppearance.BorderSize = 2
        Me.MyButton1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MyButton1.ForeColor = System.Drawing.Color.Black
        Me.MyButton1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MyButton1.ImageKey = "(none)"
        Me.MyButton1.Location = New System.Drawing.Point(393, 15)
        Me.MyButton1.Margin = New System.Windows.Forms.Padding(0)
        Me.MyButton1.Name = "MyButton1"
        Me.MyButton1.Size = New System.Drawing.Size(71, 28)
        Me.MyButton1.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Graphite
        Me.MyButton1.TabIndex = 601
        Me.MyButton1.Text = "Back"
        Me.MyButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.MyButton1.UseVisualStyleBackColor = False
        '
        'Label94
        '
        Me.Label94.BackColor = System.Drawing.Color.Ivory
        Me.Label94.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.Location = New System.Drawing.Point(-3, 73)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(476, 35)
        Me.Label94.TabIndex = 597
        Me.Label94.Text = "MELLAVEL SOFTWARE PRIVATE LIMITED"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label95
        '
        Me.Label95.BackColor = System.Drawing.Color.White
        Me.Label95.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.Location = New System.Drawing.Point(33, 125)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(407, 154)
        Me.Label95.TabIndex = 596
        Me.Label95.Text = "ICICI BANK" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "A/C NO. :-  000000000000" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "BRAN" & _
    "CH : MAIN BRANCH - SAMPLE CITY " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "IFS CODE :- XXXX0000000"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnCross
        '
        Me.btnCross.AutoSize = True
        Me.btnCross.BackColor = System.Drawing.Color.White
        Me.btnCross.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCross.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnCross.Location = New System.Drawing.Point(751, 17)
        Me.btnCross.Name = "btnCross"
        Me.btnCross.Size = New System.Drawing.Size(14, 14)
        Me.btnCross.TabIndex = 594
        Me.btnCross.Text = "X"
        '
        'Label96
        '
        Me.Label96.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label96.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label96.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.Location = New System.Drawing.Point(0, 0)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(472, 59)
        Me.Label96.TabIndex = 593
        Me.Label96.Text = "BANK DETAIL FOR PAYMENT"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'NEntry
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(735, 525)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlLogo)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnlCompanyInfo)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.lblPleaseWait)
        Me.Controls.Add(Me.BtnPrint)
        Me.Controls.Add(Me.btn_exit)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Btnsave)
        Me.Controls.Add(Me.pnlPcInfo)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.pnlBank)
        Me.Controls.Add(Me.pnlEntry)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "NEntry"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.pnlEntry.ResumeLayout(False)
        Me.pnlEntry.PerformLayout()
        Me.pnlPcInfo.ResumeLayout(False)
        Me.pnlPcInfo.PerformLayout()
        Me.pnlCompanyInfo.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.pnlBank.ResumeLayout(False)
        Me.pnlBank.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    ''' <summary>
    ''' Each control is declared Friend WithEvents, because the Handles clauses below need that.
    ''' Removing it from btn_exit, btnCross or BtnPrint stops the matching handler from compiling.
    ''' </summary>
    Friend WithEvents BtnPrint As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnQAttach As System.Windows.Forms.Button
    Friend WithEvents Btnsave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    ''' <summary>
    ''' CboEntAs is a DropDownList, so its Text is always one of the eleven fixed items, or empty
    ''' when nothing is selected.
    ''' </summary>
    Friend WithEvents CboEntAs As System.Windows.Forms.ComboBox
    Friend WithEvents CboState As System.Windows.Forms.ComboBox
    Friend WithEvents CboTRTYPE As System.Windows.Forms.ComboBox
    Friend WithEvents CboType As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Both date boxes use the mask 00/00/0000 and keep prompts and literals in their Text.
    ''' PrintDetail therefore prints the slashes even when the date is blank.
    ''' </summary>
    Friend WithEvents DtPay As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents Dtdate As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents LblDedrType As System.Windows.Forms.Label
    Friend WithEvents LblEMAIL As System.Windows.Forms.Label
    Friend WithEvents MyButton1 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TxtAdd1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtAdd2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtContPer As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtDesg As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtEMAIL As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtFrmName As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtID2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtID3 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    ''' <summary>
    ''' TxtMob is numeric, limited to 10 characters and starts as "0", so ?mob? prints 0 if the user
    ''' never types a number.
    ''' </summary>
    Friend WithEvents TxtMob As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtOthType As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtPin As mySWTOOL.melraRel.myTextbox1.MyTextbox
    ''' <summary>
    ''' btnCross is a Label, not a button, yet its Click shares btn_exit's handler.
    ''' </summary>
    Friend WithEvents btnCross As System.Windows.Forms.Label
    Friend WithEvents btnPRcpt As System.Windows.Forms.Button
    Friend WithEvents btnPsubmit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btn_exit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents cbocity As System.Windows.Forms.ComboBox
    Friend WithEvents lblPleaseWait As System.Windows.Forms.Label
    Friend WithEvents pnlBank As System.Windows.Forms.Panel
    Friend WithEvents pnlCompanyInfo As System.Windows.Forms.Panel
    Friend WithEvents pnlEntry As System.Windows.Forms.Panel
    Friend WithEvents pnlLogo As System.Windows.Forms.Panel
    Friend WithEvents pnlPcInfo As System.Windows.Forms.Panel
    Friend WithEvents txtArea As System.Windows.Forms.ComboBox
    Friend WithEvents txtEntRegNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtGSTIN As mySWTOOL.melraRel.myTextbox1.MyTextbox
    ''' <summary>
    ''' txtID1, TxtID2 and TxtID3 are hidden inside pnlPcInfo, which is hidden too. Their text still
    ''' fills ?id1? to ?id3?.
    ''' </summary>
    Friend WithEvents txtID1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtInstallBy As mySWTOOL.melraRel.myTextbox1.MyTextbox
    ''' <summary>
    ''' txtPAmt is numeric, right-aligned and starts as "0".
    ''' </summary>
    Friend WithEvents txtPAmt As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtPPath As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtPRefNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtPbank As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtPhone As mySWTOOL.melraRel.myTextbox1.MyTextbox

    ''' <summary>
    ''' The text form of the registration files (valrilio.fco and the year markers): each
    ''' character of the trimmed text raised by its position plus 5, the whole then reversed.
    ''' DeConv2SecText reads it back. (The same pair stands in 007's GSTOLModule.)
    ''' </summary>
    Public Shared Function Conv2SecText(ByVal xValue As String) As String
        Dim Strdata As String = ""
        xValue = xValue.Trim
        For I As Integer = 0 To xValue.Length - 1
            ' Each character's code is raised by its index plus 5. For "AB", 'A' (65)+0+5 gives
            ' 'F' and 'B' (66)+1+5 gives 'H', so "FH" goes on to RevNumber.
            Strdata = Strdata & Chr(Asc(xValue.Substring(I, 1)) + I + 5)
        Next
        ' Empty or all-space input adds nothing in the loop, so only RevNumber of an empty string
        ' is returned. A Nothing argument throws at Trim.
        Return AutoRunK.RevNumber(Strdata)
    End Function

    Public Shared Function DeConv2SecText(ByVal xValue As String) As String
        Dim Strdata As String = ""
        ' The steps run in the opposite order from Conv2SecText: RevNumber is applied first, and
        ' the shift is undone after it.
        xValue = AutoRunK.RevNumber(xValue.Trim)
        For I As Integer = 0 To xValue.Length - 1
            Try
                Strdata = Strdata & Chr(Asc(xValue.Substring(I, 1)) - I - 5)
            Catch ex As Exception
            End Try
        Next
        Return Strdata
    End Function

    ''' <summary>
    ''' X / Exit leave the form; with no registration file Login then ends the program.
    ''' </summary>
    Private Sub btn_exit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_exit.Click, btnCross.Click
        ' Closing is the only action here, for both the X button and the btnCross label.
        Me.Close()
    End Sub

    ''' <summary>
    ''' The form as the NENTRY report (BLANKREPORTPATH\NENTRY.Html) in plbs.filestr, its fields in the
    ''' places Login.PrintNForm fills from the registration file.
    ''' </summary>
    Public Function PrintDetail() As Boolean
        ' A missing template returns False and leaves plbs.filestr as it was.
        If Not My.Computer.FileSystem.FileExists(BLANKREPORTPATH & "\NENTRY.Html") Then Return False
        plbs.filestr = My.Computer.FileSystem.ReadAllText(BLANKREPORTPATH & "\NENTRY.Html")
        Dim myarray As New ArrayList
        myarray.Add(New Object() {"?fname?", TxtFrmName.Text.Trim})
        ' The two parts are trimmed separately and then joined with a space. With "Company" and an
        ' empty TxtOthType, the result is "Company " with a trailing space.
        myarray.Add(New Object() {"?type?", CboType.Text.Trim & " " & TxtOthType.Text.Trim})
        myarray.Add(New Object() {"?cpers?", TxtContPer.Text.Trim})
        myarray.Add(New Object() {"?desg?", TxtDesg.Text.Trim})
        ' Six trimmed parts are joined with single spaces. Empty parts still leave their spaces,
        ' so Add1 "12 MG ROAD", an empty Add2 and Area "EAST" give "12 MG ROAD  EAST …".
        myarray.Add(New Object() {"?add?", TxtAdd1.Text.Trim & " " & TxtAdd2.Text.Trim & " " & txtArea.Text.Trim & " " & cbocity.Text.Trim & " " & CboState.Text.Trim & " " & TxtPin.Text.Trim})
        myarray.Add(New Object() {"?email?", TxtEMAIL.Text.Trim})
        myarray.Add(New Object() {"?mob?", TxtMob.Text.Trim})
        myarray.Add(New Object() {"?phone?", txtPhone.Text.Trim})
        myarray.Add(New Object() {"?entas?", CboEntAs.Text.Trim})
        myarray.Add(New Object() {"?date?", Dtdate.Text.Trim})
        myarray.Add(New Object() {"?id1?", txtID1.Text.Trim})
        myarray.Add(New Object() {"?id2?", TxtID2.Text.Trim})
        myarray.Add(New Object() {"?id3?", TxtID3.Text.Trim})
        myarray.Add(New Object() {"?pdate?", DtPay.Text.Trim})
        myarray.Add(New Object() {"?pmode?", CboTRTYPE.Text.Trim})
        myarray.Add(New Object() {"?prefno?", txtPRefNo.Text.Trim})
        myarray.Add(New Object() {"?pamt?", txtPAmt.Text.Trim})
        myarray.Add(New Object() {"?pbank?", txtPbank.Text.Trim})
        myarray.Add(New Object() {"?insby?", txtInstallBy.Text.Trim})
        myarray.Add(New Object() {"?gstin?", txtGSTIN.Text.Trim})
        ' The serial comes from RegTool rather than from a control on this form.
        myarray.Add(New Object() {"?softsrno?", RegTool.MYSrno.Trim})
        ' The placeholder list replaces the raw template in plbs.filestr with PrintReportArr's
        ' result.
        plbs.filestr = plbs.PrintReportArr(myarray, plbs.filestr)
        Return True
    End Function

    Private Sub BtnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        ' This handler does not call PrintDetail itself; it passes the PRN_NENTRY id, this form
        ' and three flags to ViewReport.
        plbs.ViewReport(plbs.PRN_NENTRY, Me, True, False, False)
    End Sub
End Class
End Namespace
