Namespace Reports
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GstExportForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnlXlsSuccess = New System.Windows.Forms.Panel()
        Me.btnEMail = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnXview = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.LblGSTRNo = New System.Windows.Forms.Label()
        Me.btnCallWebsite = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnExploreXml = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnXcopy = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblXmlTitle = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PnlEmail = New System.Windows.Forms.Panel()
        Me.TxtEmailDesc = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtCC = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txtFrom = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtAttach = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtEmailSub = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.BtnHelp = New System.Windows.Forms.Button()
        Me.BtnEmailBack = New System.Windows.Forms.Button()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.BtnSendMail = New System.Windows.Forms.Button()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.pnlXlsSuccess.SuspendLayout()
        Me.PnlEmail.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlXlsSuccess
        '
        Me.pnlXlsSuccess.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlXlsSuccess.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlXlsSuccess.Controls.Add(Me.btnEMail)
        Me.pnlXlsSuccess.Controls.Add(Me.btnXview)
        Me.pnlXlsSuccess.Controls.Add(Me.btnClose)
        Me.pnlXlsSuccess.Controls.Add(Me.LblGSTRNo)
        Me.pnlXlsSuccess.Controls.Add(Me.btnCallWebsite)
        Me.pnlXlsSuccess.Controls.Add(Me.BtnExploreXml)
        Me.pnlXlsSuccess.Controls.Add(Me.btnXcopy)
        Me.pnlXlsSuccess.Controls.Add(Me.LblXmlTitle)
        Me.pnlXlsSuccess.Controls.Add(Me.Label4)
        Me.pnlXlsSuccess.Location = New System.Drawing.Point(100, 48)
        Me.pnlXlsSuccess.Name = "pnlXlsSuccess"
        Me.pnlXlsSuccess.Size = New System.Drawing.Size(598, 418)
        Me.pnlXlsSuccess.TabIndex = 0
        '
        'btnEMail
        '
        Me.btnEMail.BackColor = System.Drawing.Color.White
        Me.btnEMail.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEMail.ForeColor = System.Drawing.Color.RoyalBlue
        Me.btnEMail.Image = My.Resources.Resources.mail_message_new_3
        Me.btnEMail.Location = New System.Drawing.Point(480, 223)
        Me.btnEMail.Name = "btnEMail"
        Me.btnEMail.Padding = New System.Windows.Forms.Padding(5)
        Me.btnEMail.Size = New System.Drawing.Size(100, 91)
        Me.btnEMail.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.btnStyle_06
        Me.btnEMail.TabIndex = 107
        Me.btnEMail.Text = "&Aa. Email"
        Me.btnEMail.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnEMail.UseVisualStyleBackColor = False
        '
        'btnXview
        '
        Me.btnXview.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnXview.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnXview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnXview.Location = New System.Drawing.Point(366, 223)
        Me.btnXview.Name = "btnXview"
        Me.btnXview.Size = New System.Drawing.Size(100, 91)
        Me.btnXview.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.btnStyle_06
        Me.btnXview.TabIndex = 105
        Me.btnXview.Text = "&Ff. View"
        Me.btnXview.UseVisualStyleBackColor = False
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.Snow
        Me.btnClose.FlatAppearance.BorderSize = 0
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Red
        Me.btnClose.Location = New System.Drawing.Point(532, 7)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Padding = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.btnClose.Size = New System.Drawing.Size(24, 24)
        Me.btnClose.TabIndex = 104
        Me.btnClose.TabStop = False
        Me.btnClose.Text = "X"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'LblGSTRNo
        '
        Me.LblGSTRNo.BackColor = System.Drawing.Color.Snow
        Me.LblGSTRNo.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblGSTRNo.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGSTRNo.ForeColor = System.Drawing.Color.Maroon
        Me.LblGSTRNo.Location = New System.Drawing.Point(0, 0)
        Me.LblGSTRNo.Name = "LblGSTRNo"
        Me.LblGSTRNo.Size = New System.Drawing.Size(596, 41)
        Me.LblGSTRNo.TabIndex = 33
        Me.LblGSTRNo.Text = "Utilities"
        Me.LblGSTRNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnCallWebsite
        '
        Me.btnCallWebsite.BackColor = System.Drawing.Color.White
        Me.btnCallWebsite.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCallWebsite.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnCallWebsite.Location = New System.Drawing.Point(138, 223)
        Me.btnCallWebsite.Name = "btnCallWebsite"
        Me.btnCallWebsite.Size = New System.Drawing.Size(100, 91)
        Me.btnCallWebsite.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.btnStyle_06
        Me.btnCallWebsite.TabIndex = 32
        Me.btnCallWebsite.Text = "&Ddd. View Details"
        Me.btnCallWebsite.UseVisualStyleBackColor = False
        '
        'BtnExploreXml
        '
        Me.BtnExploreXml.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnExploreXml.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExploreXml.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnExploreXml.Location = New System.Drawing.Point(24, 223)
        Me.BtnExploreXml.Name = "BtnExploreXml"
        Me.BtnExploreXml.Size = New System.Drawing.Size(100, 91)
        Me.BtnExploreXml.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.btnStyle_06
        Me.BtnExploreXml.TabIndex = 31
        Me.BtnExploreXml.Text = "&Aa. Explore"
        Me.BtnExploreXml.UseVisualStyleBackColor = False
        '
        'btnXcopy
        '
        Me.btnXcopy.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnXcopy.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnXcopy.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnXcopy.Location = New System.Drawing.Point(252, 223)
        Me.btnXcopy.Name = "btnXcopy"
        Me.btnXcopy.Size = New System.Drawing.Size(100, 91)
        Me.btnXcopy.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.btnStyle_06
        Me.btnXcopy.TabIndex = 30
        Me.btnXcopy.Text = "&Bb. Copy"
        Me.btnXcopy.UseVisualStyleBackColor = False
        '
        'LblXmlTitle
        '
        Me.LblXmlTitle.BackColor = System.Drawing.Color.Snow
        Me.LblXmlTitle.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblXmlTitle.ForeColor = System.Drawing.Color.Maroon
        Me.LblXmlTitle.Location = New System.Drawing.Point(12, 126)
        Me.LblXmlTitle.Name = "LblXmlTitle"
        Me.LblXmlTitle.Size = New System.Drawing.Size(572, 53)
        Me.LblXmlTitle.TabIndex = 21
        Me.LblXmlTitle.Text = "C:\Document And Settings\User\Desktop\Rv_18072013.xls"
        Me.LblXmlTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.PaleGreen
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(108, 73)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(404, 45)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "Selected File"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlEmail
        '
        Me.PnlEmail.BackColor = System.Drawing.Color.MintCream
        Me.PnlEmail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlEmail.Controls.Add(Me.TxtEmailDesc)
        Me.PnlEmail.Controls.Add(Me.TxtCC)
        Me.PnlEmail.Controls.Add(Me.txtFrom)
        Me.PnlEmail.Controls.Add(Me.TxtAttach)
        Me.PnlEmail.Controls.Add(Me.TxtEmailSub)
        Me.PnlEmail.Controls.Add(Me.BtnHelp)
        Me.PnlEmail.Controls.Add(Me.BtnEmailBack)
        Me.PnlEmail.Controls.Add(Me.Label38)
        Me.PnlEmail.Controls.Add(Me.Label41)
        Me.PnlEmail.Controls.Add(Me.Label40)
        Me.PnlEmail.Controls.Add(Me.BtnSendMail)
        Me.PnlEmail.Controls.Add(Me.Label35)
        Me.PnlEmail.Controls.Add(Me.Label36)
        Me.PnlEmail.Controls.Add(Me.Label37)
        Me.PnlEmail.Location = New System.Drawing.Point(41, 95)
        Me.PnlEmail.Name = "PnlEmail"
        Me.PnlEmail.Size = New System.Drawing.Size(717, 371)
        Me.PnlEmail.TabIndex = 32
        Me.PnlEmail.Visible = False
        '
        'TxtEmailDesc
        '
        Me.TxtEmailDesc.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtEmailDesc.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtEmailDesc.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtEmailDesc.AllowHelp = False
        Me.TxtEmailDesc.AllowsNegative = False
        Me.TxtEmailDesc.AllowsSpaces = True
        Me.TxtEmailDesc.AllowType = False
        Me.TxtEmailDesc.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtEmailDesc.CharCase = True
        Me.TxtEmailDesc.conStr = Nothing
        Me.TxtEmailDesc.DecimalsPlaces = CType(0, Short)
        Me.TxtEmailDesc.EnableHelpButton = False
        Me.TxtEmailDesc.ForeColor = System.Drawing.Color.Black
        Me.TxtEmailDesc.HasParentCntrl = True
        Me.TxtEmailDesc.HelpFieldName = ""
        Me.TxtEmailDesc.HelpImage = Nothing
        Me.TxtEmailDesc.HelpKeyField = ""
        Me.TxtEmailDesc.InActiveBackColor = System.Drawing.Color.White
        Me.TxtEmailDesc.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtEmailDesc.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtEmailDesc.Location = New System.Drawing.Point(108, 191)
        Me.TxtEmailDesc.MaxValue = 999999999999999.0R
        Me.TxtEmailDesc.MinValue = 0.0R
        Me.TxtEmailDesc.Multiline = True
        Me.TxtEmailDesc.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.TxtEmailDesc.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtEmailDesc.Name = "TxtEmailDesc"
        Me.TxtEmailDesc.OpenHelpUp = False
        Me.TxtEmailDesc.PinCode = False
        Me.TxtEmailDesc.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtEmailDesc.Size = New System.Drawing.Size(515, 121)
        Me.TxtEmailDesc.TabIndex = 139
        Me.TxtEmailDesc.TableName = ""
        '
        'TxtCC
        '
        Me.TxtCC.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCC.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCC.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCC.AllowHelp = False
        Me.TxtCC.AllowsNegative = False
        Me.TxtCC.AllowsSpaces = True
        Me.TxtCC.AllowType = False
        Me.TxtCC.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtCC.CharCase = True
        Me.TxtCC.conStr = Nothing
        Me.TxtCC.DecimalsPlaces = CType(0, Short)
        Me.TxtCC.EnableHelpButton = False
        Me.TxtCC.ForeColor = System.Drawing.Color.Black
        Me.TxtCC.HasParentCntrl = True
        Me.TxtCC.HelpFieldName = ""
        Me.TxtCC.HelpImage = Nothing
        Me.TxtCC.HelpKeyField = ""
        Me.TxtCC.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCC.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCC.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCC.Location = New System.Drawing.Point(108, 106)
        Me.TxtCC.MaxValue = 999999999999999.0R
        Me.TxtCC.MinValue = 0.0R
        Me.TxtCC.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.TxtCC.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtCC.Name = "TxtCC"
        Me.TxtCC.OpenHelpUp = False
        Me.TxtCC.PinCode = False
        Me.TxtCC.Size = New System.Drawing.Size(515, 21)
        Me.TxtCC.TabIndex = 138
        Me.TxtCC.TableName = ""
        '
        'txtFrom
        '
        Me.txtFrom.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtFrom.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtFrom.ActiveForeColor = System.Drawing.Color.Black
        Me.txtFrom.AllowHelp = False
        Me.txtFrom.AllowsNegative = False
        Me.txtFrom.AllowsSpaces = True
        Me.txtFrom.AllowType = False
        Me.txtFrom.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtFrom.CharCase = True
        Me.txtFrom.conStr = Nothing
        Me.txtFrom.DecimalsPlaces = CType(0, Short)
        Me.txtFrom.EnableHelpButton = False
        Me.txtFrom.ForeColor = System.Drawing.Color.Black
        Me.txtFrom.HasParentCntrl = True
        Me.txtFrom.HelpFieldName = ""
        Me.txtFrom.HelpImage = Nothing
        Me.txtFrom.HelpKeyField = ""
        Me.txtFrom.InActiveBackColor = System.Drawing.Color.White
        Me.txtFrom.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtFrom.InActiveForeColor = System.Drawing.Color.Black
        Me.txtFrom.Location = New System.Drawing.Point(108, 71)
        Me.txtFrom.MaxValue = 999999999999999.0R
        Me.txtFrom.MinValue = 0.0R
        Me.txtFrom.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.txtFrom.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.txtFrom.Name = "txtFrom"
        Me.txtFrom.OpenHelpUp = False
        Me.txtFrom.PinCode = False
        Me.txtFrom.Size = New System.Drawing.Size(515, 21)
        Me.txtFrom.TabIndex = 137
        Me.txtFrom.TableName = ""
        '
        'TxtAttach
        '
        Me.TxtAttach.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAttach.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAttach.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAttach.AllowHelp = False
        Me.TxtAttach.AllowsNegative = False
        Me.TxtAttach.AllowsSpaces = True
        Me.TxtAttach.AllowType = False
        Me.TxtAttach.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtAttach.CharCase = True
        Me.TxtAttach.conStr = Nothing
        Me.TxtAttach.DecimalsPlaces = CType(0, Short)
        Me.TxtAttach.EnableHelpButton = False
        Me.TxtAttach.ForeColor = System.Drawing.Color.Black
        Me.TxtAttach.HasParentCntrl = True
        Me.TxtAttach.HelpFieldName = ""
        Me.TxtAttach.HelpImage = Nothing
        Me.TxtAttach.HelpKeyField = ""
        Me.TxtAttach.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAttach.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAttach.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAttach.Location = New System.Drawing.Point(108, 330)
        Me.TxtAttach.MaxValue = 999999999999999.0R
        Me.TxtAttach.MinValue = 0.0R
        Me.TxtAttach.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.TxtAttach.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtAttach.Name = "TxtAttach"
        Me.TxtAttach.OpenHelpUp = False
        Me.TxtAttach.PinCode = False
        Me.TxtAttach.Size = New System.Drawing.Size(515, 21)
        Me.TxtAttach.TabIndex = 136
        Me.TxtAttach.TableName = ""
        '
        'TxtEmailSub
        '
        Me.TxtEmailSub.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtEmailSub.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtEmailSub.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtEmailSub.AllowHelp = False
        Me.TxtEmailSub.AllowsNegative = False
        Me.TxtEmailSub.AllowsSpaces = True
        Me.TxtEmailSub.AllowType = False
        Me.TxtEmailSub.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtEmailSub.CharCase = True
        Me.TxtEmailSub.conStr = Nothing
        Me.TxtEmailSub.DecimalsPlaces = CType(0, Short)
        Me.TxtEmailSub.EnableHelpButton = False
        Me.TxtEmailSub.ForeColor = System.Drawing.Color.Black
        Me.TxtEmailSub.HasParentCntrl = True
        Me.TxtEmailSub.HelpFieldName = ""
        Me.TxtEmailSub.HelpImage = Nothing
        Me.TxtEmailSub.HelpKeyField = ""
        Me.TxtEmailSub.InActiveBackColor = System.Drawing.Color.White
        Me.TxtEmailSub.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtEmailSub.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtEmailSub.Location = New System.Drawing.Point(108, 150)
        Me.TxtEmailSub.MaxValue = 999999999999999.0R
        Me.TxtEmailSub.MinValue = 0.0R
        Me.TxtEmailSub.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.TxtEmailSub.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtEmailSub.Name = "TxtEmailSub"
        Me.TxtEmailSub.OpenHelpUp = False
        Me.TxtEmailSub.PinCode = False
        Me.TxtEmailSub.Size = New System.Drawing.Size(515, 21)
        Me.TxtEmailSub.TabIndex = 135
        Me.TxtEmailSub.TableName = ""
        '
        'BtnHelp
        '
        Me.BtnHelp.BackColor = System.Drawing.Color.White
        Me.BtnHelp.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnHelp.ForeColor = System.Drawing.Color.Maroon
        Me.BtnHelp.Location = New System.Drawing.Point(638, 239)
        Me.BtnHelp.Name = "BtnHelp"
        Me.BtnHelp.Size = New System.Drawing.Size(71, 43)
        Me.BtnHelp.TabIndex = 7
        Me.BtnHelp.TabStop = False
        Me.BtnHelp.Text = "F&1 Help"
        Me.BtnHelp.UseVisualStyleBackColor = False
        '
        'BtnEmailBack
        '
        Me.BtnEmailBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnEmailBack.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnEmailBack.ForeColor = System.Drawing.Color.Black
        Me.BtnEmailBack.Location = New System.Drawing.Point(630, 6)
        Me.BtnEmailBack.Name = "BtnEmailBack"
        Me.BtnEmailBack.Size = New System.Drawing.Size(79, 28)
        Me.BtnEmailBack.TabIndex = 8
        Me.BtnEmailBack.Text = "&Back"
        Me.BtnEmailBack.UseVisualStyleBackColor = False
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(34, 112)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(23, 15)
        Me.Label38.TabIndex = 134
        Me.Label38.Text = "&CC"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(34, 71)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(41, 15)
        Me.Label41.TabIndex = 131
        Me.Label41.Text = "&Subject"
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.LightBlue
        Me.Label40.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label40.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label40.Font = New System.Drawing.Font("Comic Sans MS", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Teal
        Me.Label40.Location = New System.Drawing.Point(0, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(715, 48)
        Me.Label40.TabIndex = 129
        Me.Label40.Text = "E-mail"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnSendMail
        '
        Me.BtnSendMail.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnSendMail.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSendMail.Location = New System.Drawing.Point(638, 288)
        Me.BtnSendMail.Name = "BtnSendMail"
        Me.BtnSendMail.Size = New System.Drawing.Size(71, 59)
        Me.BtnSendMail.TabIndex = 6
        Me.BtnSendMail.TabStop = False
        Me.BtnSendMail.Text = "F&7 Send"
        Me.BtnSendMail.UseVisualStyleBackColor = False
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(34, 333)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(68, 15)
        Me.Label35.TabIndex = 124
        Me.Label35.Text = "&Attachment"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(34, 153)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(48, 15)
        Me.Label36.TabIndex = 123
        Me.Label36.Text = "&E-Mail  "
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(34, 191)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(65, 15)
        Me.Label37.TabIndex = 122
        Me.Label37.Text = "&To [, etc.]"
        '
        'rptviewer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(798, 515)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlXlsSuccess)
        Me.Controls.Add(Me.PnlEmail)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "rptviewer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.pnlXlsSuccess.ResumeLayout(False)
        Me.PnlEmail.ResumeLayout(False)
        Me.PnlEmail.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlXlsSuccess As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LblXmlTitle As System.Windows.Forms.Label
    Friend WithEvents btnCallWebsite As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnExploreXml As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnXcopy As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents LblGSTRNo As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnXview As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlEmail As System.Windows.Forms.Panel
    Friend WithEvents BtnHelp As System.Windows.Forms.Button
    Friend WithEvents BtnEmailBack As System.Windows.Forms.Button
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents BtnSendMail As System.Windows.Forms.Button
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents TxtAttach As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtEmailSub As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtEmailDesc As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtCC As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents txtFrom As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents btnEMail As mySWTOOL.melraRel.MyButton.StylishButton
End Class
End Namespace
