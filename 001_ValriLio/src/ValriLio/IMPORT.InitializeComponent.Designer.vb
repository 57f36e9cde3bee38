Namespace ValriLio
Partial Class IMPORT
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.PnlEnt = New System.Windows.Forms.Panel()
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
        Me.BtnBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnSave = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TxtImpEnd = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtImpStart = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtFormNm = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.PnlMapColSetup = New System.Windows.Forms.Panel()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.CboDefVal = New System.Windows.Forms.ComboBox()
        Me.BtnBackM = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.DgDbColumn = New System.Windows.Forms.DataGridView()
        Me.DgCheckValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgSheetColValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCheckValueId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.PnlGoods = New System.Windows.Forms.Panel()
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
        Me.PnlEnt.SuspendLayout()
        Me.PnlInvoice.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PnlMapColSetup.SuspendLayout()
        CType(Me.DgDbColumn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlGoods.SuspendLayout()
        Me.PnlCustSup.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnlEnt
        '
        Me.PnlEnt.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlEnt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlEnt.Controls.Add(Me.BtnBack)
        Me.PnlEnt.Controls.Add(Me.BtnSave)
        Me.PnlEnt.Controls.Add(Me.Panel1)
        Me.PnlEnt.Controls.Add(Me.TxtFormNm)
        Me.PnlEnt.Controls.Add(Me.Label63)
        Me.PnlEnt.Controls.Add(Me.PnlMapColSetup)
        Me.PnlEnt.Controls.Add(Me.PnlGoods)
        Me.PnlEnt.Controls.Add(Me.PnlCustSup)
        Me.PnlEnt.Controls.Add(Me.PnlInvoice)
        Me.PnlEnt.Enabled = False
        Me.PnlEnt.Location = New System.Drawing.Point(126, 35)
        Me.PnlEnt.Name = "PnlEnt"
        Me.PnlEnt.Size = New System.Drawing.Size(542, 485)
        Me.PnlEnt.TabIndex = 287
        '
        'PnlInvoice
        '
        Me.PnlInvoice.Controls.Add(Me.ChkIPartyCT)
        Me.PnlInvoice.Controls.Add(Me.TxtIPartyCT)
        Me.PnlInvoice.Controls.Add(Me.ChkIIGSTRt)
        Me.PnlInvoice.Controls.Add(Me.TxtIIGSTRt)
        Me.PnlInvoice.Controls.Add(Me.ChkICGSTRt)
        Me.PnlInvoice.Controls.Add(Me.TxtICGSTRt)
        Me.PnlInvoice.Controls.Add(Me.ChkISGSTRt)
        Me.PnlInvoice.Controls.Add(Me.TxtISGSTRt)
        Me.PnlInvoice.Controls.Add(Me.ChkIApplRt)
        Me.PnlInvoice.Controls.Add(Me.TxtIApplRt)
        Me.PnlInvoice.Controls.Add(Me.BtnIRevChrg)
        Me.PnlInvoice.Controls.Add(Me.ChkIHSN)
        Me.PnlInvoice.Controls.Add(Me.TxtIHSN)
        Me.PnlInvoice.Controls.Add(Me.ChkIrem)
        Me.PnlInvoice.Controls.Add(Me.TxtIrem)
        Me.PnlInvoice.Controls.Add(Me.Label14)
        Me.PnlInvoice.Controls.Add(Me.ChkIGS)
        Me.PnlInvoice.Controls.Add(Me.TxtIGS)
        Me.PnlInvoice.Controls.Add(Me.ChkIDiscRt)
        Me.PnlInvoice.Controls.Add(Me.TxtIDiscRt)
        Me.PnlInvoice.Controls.Add(Me.ChkIDisc)
        Me.PnlInvoice.Controls.Add(Me.TxtIDisc)
        Me.PnlInvoice.Controls.Add(Me.ChkIAmt)
        Me.PnlInvoice.Controls.Add(Me.TxtIAmt)
        Me.PnlInvoice.Controls.Add(Me.ChkICessRt)
        Me.PnlInvoice.Controls.Add(Me.TxtICessRt)
        Me.PnlInvoice.Controls.Add(Me.ChkICess)
        Me.PnlInvoice.Controls.Add(Me.TxtICess)
        Me.PnlInvoice.Controls.Add(Me.ChkIGoods)
        Me.PnlInvoice.Controls.Add(Me.TxtIGoods)
        Me.PnlInvoice.Controls.Add(Me.ChkIPState)
        Me.PnlInvoice.Controls.Add(Me.TxtIPState)
        Me.PnlInvoice.Controls.Add(Me.ChkIPGstno)
        Me.PnlInvoice.Controls.Add(Me.TxtIPGstno)
        Me.PnlInvoice.Controls.Add(Me.ChkIRevChrg)
        Me.PnlInvoice.Controls.Add(Me.TxtIRevChrg)
        Me.PnlInvoice.Controls.Add(Me.ChkIQty)
        Me.PnlInvoice.Controls.Add(Me.TxtIQty)
        Me.PnlInvoice.Controls.Add(Me.ChkIParty)
        Me.PnlInvoice.Controls.Add(Me.TxtIParty)
        Me.PnlInvoice.Controls.Add(Me.ChkIGdRate)
        Me.PnlInvoice.Controls.Add(Me.TxtIGdRate)
        Me.PnlInvoice.Controls.Add(Me.ChkIUnit)
        Me.PnlInvoice.Controls.Add(Me.TxtIUnit)
        Me.PnlInvoice.Controls.Add(Me.ChkIGSTRt)
        Me.PnlInvoice.Controls.Add(Me.TxtIGSTRt)
        Me.PnlInvoice.Controls.Add(Me.ChkIPTYpe)
        Me.PnlInvoice.Controls.Add(Me.TxtIPTYpe)
        Me.PnlInvoice.Controls.Add(Me.Label11)
        Me.PnlInvoice.Controls.Add(Me.BtnInvDate)
        Me.PnlInvoice.Controls.Add(Me.ChkIInvType)
        Me.PnlInvoice.Controls.Add(Me.TxtIInvType)
        Me.PnlInvoice.Controls.Add(Me.ChkINo)
        Me.PnlInvoice.Controls.Add(Me.TxtINo)
        Me.PnlInvoice.Controls.Add(Me.ChkIDate)
        Me.PnlInvoice.Controls.Add(Me.TxtIDate)
        Me.PnlInvoice.Controls.Add(Me.BtnIPartyRegType)
        Me.PnlInvoice.Controls.Add(Me.BtnInvType)
        Me.PnlInvoice.Location = New System.Drawing.Point(2, 43)
        Me.PnlInvoice.Name = "PnlInvoice"
        Me.PnlInvoice.Size = New System.Drawing.Size(534, 364)
        Me.PnlInvoice.TabIndex = 360
        Me.PnlInvoice.Visible = False
        '
        'ChkIPartyCT
        '
        Me.ChkIPartyCT.AutoSize = True
        Me.ChkIPartyCT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkIPartyCT.ForeColor = System.Drawing.Color.Black
        Me.ChkIPartyCT.Location = New System.Drawing.Point(11, 77)
        Me.ChkIPartyCT.Name = "ChkIPartyCT"
        Me.ChkIPartyCT.Size = New System.Drawing.Size(92, 19)
        Me.ChkIPartyCT.TabIndex = 6
        Me.ChkIPartyCT.Text = "PARTY CITY"
        Me.ChkIPartyCT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkIPartyCT.UseVisualStyleBackColor = True
        '
        'TxtIPartyCT
        '
        Me.TxtIPartyCT.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIPartyCT.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIPartyCT.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIPartyCT.AllowHelp = False
        Me.TxtIPartyCT.AllowsNegative = False
        Me.TxtIPartyCT.AllowsSpaces = True
        Me.TxtIPartyCT.AllowType = False
        Me.TxtIPartyCT.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UCASE
        Me.TxtIPartyCT.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIPartyCT.CharCase = False
        Me.TxtIPartyCT.conStr = Nothing
        Me.TxtIPartyCT.DecimalsPlaces = CType(0, Short)
        Me.TxtIPartyCT.EnableHelpButton = False
        Me.TxtIPartyCT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIPartyCT.ForeColor = System.Drawing.Color.Black
        Me.TxtIPartyCT.HasParentCntrl = True
        Me.TxtIPartyCT.HelpFieldName = ""
        Me.TxtIPartyCT.HelpImage = Nothing
        Me.TxtIPartyCT.HelpKeyField = ""
        Me.TxtIPartyCT.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIPartyCT.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIPartyCT.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIPartyCT.Location = New System.Drawing.Point(163, 76)
        Me.TxtIPartyCT.MaxLength = 11
        Me.TxtIPartyCT.MaxValue = 999999999999999.0R
        Me.TxtIPartyCT.MinValue = 0.0R
        Me.TxtIPartyCT.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Nothing
        Me.TxtIPartyCT.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Nothing
        Me.TxtIPartyCT.Name = "TxtIPartyCT"
        Me.TxtIPartyCT.OpenHelpUp = False
        Me.TxtIPartyCT.PinCode = False
        Me.TxtIPartyCT.Size = New System.Drawing.Size(39, 21)
        Me.TxtIPartyCT.TabIndex = 7
        Me.TxtIPartyCT.TableName = ""
        Me.TxtIPartyCT.Text = "0"
        Me.TxtIPartyCT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkIIGSTRt
        '
        Me.ChkIIGSTRt.AutoSize = True
        Me.ChkIIGSTRt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkIIGSTRt.ForeColor = System.Drawing.Color.Black
        Me.ChkIIGSTRt.Location = New System.Drawing.Point(281, 330)
        Me.ChkIIGSTRt.Name = "ChkIIGSTRt"
        Me.ChkIIGSTRt.Size = New System.Drawing.Size(86, 19)
        Me.ChkIIGSTRt.TabIndex = 76
        Me.ChkIIGSTRt.Text = "IGST RATE"
        Me.ChkIIGSTRt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkIIGSTRt.UseVisualStyleBackColor = True
        '
        'TxtIIGSTRt
        '
        Me.TxtIIGSTRt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIIGSTRt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIIGSTRt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIIGSTRt.AllowHelp = False
        Me.TxtIIGSTRt.AllowsNegative = False
        Me.TxtIIGSTRt.AllowsSpaces = True
        Me.TxtIIGSTRt.AllowType = False
        Me.TxtIIGSTRt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UCASE
        Me.TxtIIGSTRt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIIGSTRt.CharCase = False
        Me.TxtIIGSTRt.conStr = Nothing
        Me.TxtIIGSTRt.DecimalsPlaces = CType(0, Short)
        Me.TxtIIGSTRt.EnableHelpButton = False
        Me.TxtIIGSTRt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIIGSTRt.ForeColor = System.Drawing.Color.Black
        Me.TxtIIGSTRt.HasParentCntrl = True
        Me.TxtIIGSTRt.HelpFieldName = ""
        Me.TxtIIGSTRt.HelpImage = Nothing
        Me.TxtIIGSTRt.HelpKeyField = ""
        Me.TxtIIGSTRt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIIGSTRt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIIGSTRt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIIGSTRt.Location = New System.Drawing.Point(456, 329)
        Me.TxtIIGSTRt.MaxLength = 11
        Me.TxtIIGSTRt.MaxValue = 999999999999999.0R
        Me.TxtIIGSTRt.MinValue = 0.0R
        Me.TxtIIGSTRt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Nothing
        Me.TxtIIGSTRt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Nothing
        Me.TxtIIGSTRt.Name = "TxtIIGSTRt"
        Me.TxtIIGSTRt.OpenHelpUp = False
        Me.TxtIIGSTRt.PinCode = False
        Me.TxtIIGSTRt.Size = New System.Drawing.Size(39, 21)
        Me.TxtIIGSTRt.TabIndex = 77
        Me.TxtIIGSTRt.TableName = ""
        Me.TxtIIGSTRt.Text = "0"
        Me.TxtIIGSTRt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkICGSTRt
        '
        Me.ChkICGSTRt.AutoSize = True
        Me.ChkICGSTRt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkICGSTRt.ForeColor = System.Drawing.Color.Black
        Me.ChkICGSTRt.Location = New System.Drawing.Point(281, 307)
        Me.ChkICGSTRt.Name = "ChkICGSTRt"
        Me.ChkICGSTRt.Size = New System.Drawing.Size(92, 19)
        Me.ChkICGSTRt.TabIndex = 74
        Me.ChkICGSTRt.Text = "CGST RATE"
        Me.ChkICGSTRt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkICGSTRt.UseVisualStyleBackColor = True
        '
        'TxtICGSTRt
        '
        Me.TxtICGSTRt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtICGSTRt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtICGSTRt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtICGSTRt.AllowHelp = False
        Me.TxtICGSTRt.AllowsNegative = False
        Me.TxtICGSTRt.AllowsSpaces = True
        Me.TxtICGSTRt.AllowType = False
        Me.TxtICGSTRt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UCASE
        Me.TxtICGSTRt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtICGSTRt.CharCase = False
        Me.TxtICGSTRt.conStr = Nothing
        Me.TxtICGSTRt.DecimalsPlaces = CType(0, Short)
        Me.TxtICGSTRt.EnableHelpButton = False
        Me.TxtICGSTRt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtICGSTRt.ForeColor = System.Drawing.Color.Black
        Me.TxtICGSTRt.HasParentCntrl = True
        Me.TxtICGSTRt.HelpFieldName = ""
        Me.TxtICGSTRt.HelpImage = Nothing
        Me.TxtICGSTRt.HelpKeyField = ""
        Me.TxtICGSTRt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtICGSTRt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtICGSTRt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtICGSTRt.Location = New System.Drawing.Point(456, 306)
        Me.TxtICGSTRt.MaxLength = 11
        Me.TxtICGSTRt.MaxValue = 999999999999999.0R
        Me.TxtICGSTRt.MinValue = 0.0R
        Me.TxtICGSTRt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Nothing
        Me.TxtICGSTRt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Nothing
        Me.TxtICGSTRt.Name = "TxtICGSTRt"
        Me.TxtICGSTRt.OpenHelpUp = False
        Me.TxtICGSTRt.PinCode = False
        Me.TxtICGSTRt.Size = New System.Drawing.Size(39, 21)
        Me.TxtICGSTRt.TabIndex = 75
        Me.TxtICGSTRt.TableName = ""
        Me.TxtICGSTRt.Text = "0"
        Me.TxtICGSTRt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkISGSTRt
        '
        Me.ChkISGSTRt.AutoSize = True
        Me.ChkISGSTRt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkISGSTRt.ForeColor = System.Drawing.Color.Black
        Me.ChkISGSTRt.Location = New System.Drawing.Point(281, 284)
        Me.ChkISGSTRt.Name = "ChkISGSTRt"
        Me.ChkISGSTRt.Size = New System.Drawing.Size(91, 19)
        Me.ChkISGSTRt.TabIndex = 72
        Me.ChkISGSTRt.Text = "SGST RATE"
        Me.ChkISGSTRt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkISGSTRt.UseVisualStyleBackColor = True
        '
        'TxtISGSTRt
        '
        Me.TxtISGSTRt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtISGSTRt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtISGSTRt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtISGSTRt.AllowHelp = False
        Me.TxtISGSTRt.AllowsNegative = False
        Me.TxtISGSTRt.AllowsSpaces = True
        Me.TxtISGSTRt.AllowType = False
        Me.TxtISGSTRt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UCASE
        Me.TxtISGSTRt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtISGSTRt.CharCase = False
        Me.TxtISGSTRt.conStr = Nothing
        Me.TxtISGSTRt.DecimalsPlaces = CType(0, Short)
        Me.TxtISGSTRt.EnableHelpButton = False
        Me.TxtISGSTRt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtISGSTRt.ForeColor = System.Drawing.Color.Black
        Me.TxtISGSTRt.HasParentCntrl = True
        Me.TxtISGSTRt.HelpFieldName = ""
        Me.TxtISGSTRt.HelpImage = Nothing
        Me.TxtISGSTRt.HelpKeyField = ""
        Me.TxtISGSTRt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtISGSTRt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtISGSTRt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtISGSTRt.Location = New System.Drawing.Point(456, 283)
        Me.TxtISGSTRt.MaxLength = 11
        Me.TxtISGSTRt.MaxValue = 999999999999999.0R
        Me.TxtISGSTRt.MinValue = 0.0R
        Me.TxtISGSTRt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Nothing
        Me.TxtISGSTRt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Nothing
        Me.TxtISGSTRt.Name = "TxtISGSTRt"
        Me.TxtISGSTRt.OpenHelpUp = False
        Me.TxtISGSTRt.PinCode = False
        Me.TxtISGSTRt.Size = New System.Drawing.Size(39, 21)
        Me.TxtISGSTRt.TabIndex = 73
        Me.TxtISGSTRt.TableName = ""
        Me.TxtISGSTRt.Text = "0"
        Me.TxtISGSTRt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkIApplRt
        '
        Me.ChkIApplRt.AutoSize = True
        Me.ChkIApplRt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkIApplRt.ForeColor = System.Drawing.Color.Black
        Me.ChkIApplRt.Location = New System.Drawing.Point(11, 284)
        Me.ChkIApplRt.Name = "ChkIApplRt"
        Me.ChkIApplRt.Size = New System.Drawing.Size(92, 19)
        Me.ChkIApplRt.TabIndex = 24
        Me.ChkIApplRt.Text = "APPL. RATE"
        Me.ChkIApplRt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkIApplRt.UseVisualStyleBackColor = True
        '
        'TxtIApplRt
        '
        Me.TxtIApplRt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIApplRt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIApplRt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIApplRt.AllowHelp = False
        Me.TxtIApplRt.AllowsNegative = False
        Me.TxtIApplRt.AllowsSpaces = True
        Me.TxtIApplRt.AllowType = False
        Me.TxtIApplRt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UCASE
        Me.TxtIApplRt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIApplRt.CharCase = False
        Me.TxtIApplRt.conStr = Nothing
        Me.TxtIApplRt.DecimalsPlaces = CType(0, Short)
        Me.TxtIApplRt.EnableHelpButton = False
        Me.TxtIApplRt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIApplRt.ForeColor = System.Drawing.Color.Black
        Me.TxtIApplRt.HasParentCntrl = True
        Me.TxtIApplRt.HelpFieldName = ""
        Me.TxtIApplRt.HelpImage = Nothing
        Me.TxtIApplRt.HelpKeyField = ""
        Me.TxtIApplRt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIApplRt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIApplRt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIApplRt.Location = New System.Drawing.Point(163, 283)
        Me.TxtIApplRt.MaxLength = 11
        Me.TxtIApplRt.MaxValue = 999999999999999.0R
        Me.TxtIApplRt.MinValue = 0.0R
        Me.TxtIApplRt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Nothing
        Me.TxtIApplRt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Nothing
        Me.TxtIApplRt.Name = "TxtIApplRt"
        Me.TxtIApplRt.OpenHelpUp = False
        Me.TxtIApplRt.PinCode = False
        Me.TxtIApplRt.Size = New System.Drawing.Size(39, 21)
        Me.TxtIApplRt.TabIndex = 25
        Me.TxtIApplRt.TableName = ""
        Me.TxtIApplRt.Text = "0"
        Me.TxtIApplRt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BtnIRevChrg
        '
        Me.BtnIRevChrg.BackColor = System.Drawing.Color.White
        Me.BtnIRevChrg.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnIRevChrg.FlatAppearance.BorderSize = 2
        Me.BtnIRevChrg.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnIRevChrg.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnIRevChrg.ImageKey = "(none)"
        Me.BtnIRevChrg.Location = New System.Drawing.Point(206, 214)
        Me.BtnIRevChrg.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnIRevChrg.Name = "BtnIRevChrg"
        Me.BtnIRevChrg.Size = New System.Drawing.Size(23, 21)
        Me.BtnIRevChrg.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Setting
        Me.BtnIRevChrg.TabIndex = 337
        Me.BtnIRevChrg.Text = "..."
        Me.BtnIRevChrg.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnIRevChrg.UseVisualStyleBackColor = False
        '
        'ChkIHSN
        '
        Me.ChkIHSN.AutoSize = True
        Me.ChkIHSN.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkIHSN.ForeColor = System.Drawing.Color.Black
        Me.ChkIHSN.Location = New System.Drawing.Point(281, 100)
        Me.ChkIHSN.Name = "ChkIHSN"
        Me.ChkIHSN.Size = New System.Drawing.Size(117, 19)
        Me.ChkIHSN.TabIndex = 56
        Me.ChkIHSN.Text = "HSN/SAC CODE"
        Me.ChkIHSN.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkIHSN.UseVisualStyleBackColor = True
        '
        'TxtIHSN
        '
        Me.TxtIHSN.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIHSN.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIHSN.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIHSN.AllowHelp = False
        Me.TxtIHSN.AllowsNegative = False
        Me.TxtIHSN.AllowsSpaces = True
        Me.TxtIHSN.AllowType = False
        Me.TxtIHSN.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UCASE
        Me.TxtIHSN.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIHSN.CharCase = False
        Me.TxtIHSN.conStr = Nothing
        Me.TxtIHSN.DecimalsPlaces = CType(0, Short)
        Me.TxtIHSN.EnableHelpButton = False
        Me.TxtIHSN.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIHSN.ForeColor = System.Drawing.Color.Black
        Me.TxtIHSN.HasParentCntrl = True
        Me.TxtIHSN.HelpFieldName = ""
        Me.TxtIHSN.HelpImage = Nothing
        Me.TxtIHSN.HelpKeyField = ""
        Me.TxtIHSN.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIHSN.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIHSN.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIHSN.Location = New System.Drawing.Point(456, 99)
        Me.TxtIHSN.MaxLength = 11
        Me.TxtIHSN.MaxValue = 999999999999999.0R
        Me.TxtIHSN.MinValue = 0.0R
        Me.TxtIHSN.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Nothing
        Me.TxtIHSN.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Nothing
        Me.TxtIHSN.Name = "TxtIHSN"
        Me.TxtIHSN.OpenHelpUp = False
        Me.TxtIHSN.PinCode = False
        Me.TxtIHSN.Size = New System.Drawing.Size(39, 21)
        Me.TxtIHSN.TabIndex = 57
        Me.TxtIHSN.TableName = ""
        Me.TxtIHSN.Text = "0"
        Me.TxtIHSN.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkIrem
        '
        Me.ChkIrem.AutoSize = True
        Me.ChkIrem.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkIrem.ForeColor = System.Drawing.Color.Black
        Me.ChkIrem.Location = New System.Drawing.Point(11, 261)
        Me.ChkIrem.Name = "ChkIrem"
        Me.ChkIrem.Size = New System.Drawing.Size(127, 19)
        Me.ChkIrem.TabIndex = 22
        Me.ChkIrem.Text = "INVOICE REMARK"
        Me.ChkIrem.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkIrem.UseVisualStyleBackColor = True
        '
        'TxtIrem
        '
        Me.TxtIrem.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIrem.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIrem.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIrem.AllowHelp = False
        Me.TxtIrem.AllowsNegative = False
        Me.TxtIrem.AllowsSpaces = True
        Me.TxtIrem.AllowType = False
        Me.TxtIrem.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UCASE
        Me.TxtIrem.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIrem.CharCase = False
        Me.TxtIrem.conStr = Nothing
        Me.TxtIrem.DecimalsPlaces = CType(0, Short)
        Me.TxtIrem.EnableHelpButton = False
        Me.TxtIrem.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIrem.ForeColor = System.Drawing.Color.Black
        Me.TxtIrem.HasParentCntrl = True
        Me.TxtIrem.HelpFieldName = ""
        Me.TxtIrem.HelpImage = Nothing
        Me.TxtIrem.HelpKeyField = ""
        Me.TxtIrem.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIrem.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIrem.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIrem.Location = New System.Drawing.Point(163, 260)
        Me.TxtIrem.MaxLength = 11
        Me.TxtIrem.MaxValue = 999999999999999.0R
        Me.TxtIrem.MinValue = 0.0R
        Me.TxtIrem.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Nothing
        Me.TxtIrem.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Nothing
        Me.TxtIrem.Name = "TxtIrem"
        Me.TxtIrem.OpenHelpUp = False
        Me.TxtIrem.PinCode = False
        Me.TxtIrem.Size = New System.Drawing.Size(39, 21)
        Me.TxtIrem.TabIndex = 23
        Me.TxtIrem.TableName = ""
        Me.TxtIrem.Text = "0"
        Me.TxtIrem.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(425, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(73, 15)
        Me.Label14.TabIndex = 332
        Me.Label14.Text = "Column No."
        '
        'ChkIGS
        '
        Me.ChkIGS.AutoSize = True
        Me.ChkIGS.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkIGS.ForeColor = System.Drawing.Color.Black
        Me.ChkIGS.Location = New System.Drawing.Point(281, 54)
        Me.ChkIGS.Name = "ChkIGS"
        Me.ChkIGS.Size = New System.Drawing.Size(170, 19)
        Me.ChkIGS.TabIndex = 52
        Me.ChkIGS.Text = "G (GOODS) / S (SERVICE)"
        Me.ChkIGS.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkIGS.UseVisualStyleBackColor = True
        '
        'TxtIGS
        '
        Me.TxtIGS.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIGS.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIGS.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIGS.AllowHelp = False
        Me.TxtIGS.AllowsNegative = False
        Me.TxtIGS.AllowsSpaces = True
        Me.TxtIGS.AllowType = False
        Me.TxtIGS.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UCASE
        Me.TxtIGS.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIGS.CharCase = False
        Me.TxtIGS.conStr = Nothing
        Me.TxtIGS.DecimalsPlaces = CType(0, Short)
        Me.TxtIGS.EnableHelpButton = False
        Me.TxtIGS.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIGS.ForeColor = System.Drawing.Color.Black
        Me.TxtIGS.HasParentCntrl = True
        Me.TxtIGS.HelpFieldName = ""
        Me.TxtIGS.HelpImage = Nothing
        Me.TxtIGS.HelpKeyField = ""
        Me.TxtIGS.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIGS.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIGS.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIGS.Location = New System.Drawing.Point(456, 53)
        Me.TxtIGS.MaxLength = 11
        Me.TxtIGS.MaxValue = 999999999999999.0R
        Me.TxtIGS.MinValue = 0.0R
        Me.TxtIGS.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Nothing
        Me.TxtIGS.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Nothing
        Me.TxtIGS.Name = "TxtIGS"
        Me.TxtIGS.OpenHelpUp = False
        Me.TxtIGS.PinCode = False
        Me.TxtIGS.Size = New System.Drawing.Size(39, 21)
        Me.TxtIGS.TabIndex = 53
        Me.TxtIGS.TableName = ""
        Me.TxtIGS.Text = "0"
        Me.TxtIGS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkIDiscRt
        '
        Me.ChkIDiscRt.AutoSize = True
        Me.ChkIDiscRt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkIDiscRt.ForeColor = System.Drawing.Color.Black
        Me.ChkIDiscRt.Location = New System.Drawing.Point(281, 192)
        Me.ChkIDiscRt.Name = "ChkIDiscRt"
        Me.ChkIDiscRt.Size = New System.Drawing.Size(122, 19)
        Me.ChkIDiscRt.TabIndex = 64
        Me.ChkIDiscRt.Text = "DISCOUNT RATE"
        Me.ChkIDiscRt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkIDiscRt.UseVisualStyleBackColor = True
        '
        'TxtIDiscRt
        '
        Me.TxtIDiscRt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIDiscRt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIDiscRt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIDiscRt.AllowHelp = False
        Me.TxtIDiscRt.AllowsNegative = False
        Me.TxtIDiscRt.AllowsSpaces = True
        Me.TxtIDiscRt.AllowType = False
        Me.TxtIDiscRt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UCASE
        Me.TxtIDiscRt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIDiscRt.CharCase = False
        Me.TxtIDiscRt.conStr = Nothing
        Me.TxtIDiscRt.DecimalsPlaces = CType(0, Short)
        Me.TxtIDiscRt.EnableHelpButton = False
        Me.TxtIDiscRt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIDiscRt.ForeColor = System.Drawing.Color.Black
        Me.TxtIDiscRt.HasParentCntrl = True
        Me.TxtIDiscRt.HelpFieldName = ""
        Me.TxtIDiscRt.HelpImage = Nothing
        Me.TxtIDiscRt.HelpKeyField = ""
        Me.TxtIDiscRt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIDiscRt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIDiscRt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIDiscRt.Location = New System.Drawing.Point(456, 191)
        Me.TxtIDiscRt.MaxLength = 11
        Me.TxtIDiscRt.MaxValue = 999999999999999.0R
        Me.TxtIDiscRt.MinValue = 0.0R
        Me.TxtIDiscRt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Nothing
        Me.TxtIDiscRt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Nothing
        Me.TxtIDiscRt.Name = "TxtIDiscRt"
        Me.TxtIDiscRt.OpenHelpUp = False
        Me.TxtIDiscRt.PinCode = False
        Me.TxtIDiscRt.Size = New System.Drawing.Size(39, 21)
        Me.TxtIDiscRt.TabIndex = 65
        Me.TxtIDiscRt.TableName = ""
        Me.TxtIDiscRt.Text = "0"
        Me.TxtIDiscRt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkIDisc
        '
        Me.ChkIDisc.AutoSize = True
        Me.ChkIDisc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkIDisc.ForeColor = System.Drawing.Color.Black
        Me.ChkIDisc.Location = New System.Drawing.Point(281, 215)
        Me.ChkIDisc.Name = "ChkIDisc"
        Me.ChkIDisc.Size = New System.Drawing.Size(129, 19)
        Me.ChkIDisc.TabIndex = 66
        Me.ChkIDisc.Text = "DISCOUNT VALUE"
        Me.ChkIDisc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkIDisc.UseVisualStyleBackColor = True
        '
        'TxtIDisc
        '
        Me.TxtIDisc.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIDisc.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIDisc.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIDisc.AllowHelp = False
        Me.TxtIDisc.AllowsNegative = False
        Me.TxtIDisc.AllowsSpaces = True
        Me.TxtIDisc.AllowType = False
        Me.TxtIDisc.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UCASE
        Me.TxtIDisc.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIDisc.CharCase = False
        Me.TxtIDisc.conStr = Nothing
        Me.TxtIDisc.DecimalsPlaces = CType(0, Short)
        Me.TxtIDisc.EnableHelpButton = False
        Me.TxtIDisc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIDisc.ForeColor = System.Drawing.Color.Black
        Me.TxtIDisc.HasParentCntrl = True
        Me.TxtIDisc.HelpFieldName = ""
        Me.TxtIDisc.HelpImage = Nothing
        Me.TxtIDisc.HelpKeyField = ""
        Me.TxtIDisc.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIDisc.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIDisc.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIDisc.Location = New System.Drawing.Point(456, 214)
        Me.TxtIDisc.MaxLength = 11
        Me.TxtIDisc.MaxValue = 999999999999999.0R
        Me.TxtIDisc.MinValue = 0.0R
        Me.TxtIDisc.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Nothing
        Me.TxtIDisc.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Nothing
        Me.TxtIDisc.Name = "TxtIDisc"
        Me.TxtIDisc.OpenHelpUp = False
        Me.TxtIDisc.PinCode = False
        Me.TxtIDisc.Size = New System.Drawing.Size(39, 21)
        Me.TxtIDisc.TabIndex = 67
        Me.TxtIDisc.TableName = ""
        Me.TxtIDisc.Text = "0"
        Me.TxtIDisc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkIAmt
        '
        Me.ChkIAmt.AutoSize = True
        Me.ChkIAmt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkIAmt.ForeColor = System.Drawing.Color.Black
        Me.ChkIAmt.Location = New System.Drawing.Point(11, 238)
        Me.ChkIAmt.Name = "ChkIAmt"
        Me.ChkIAmt.Size = New System.Drawing.Size(114, 19)
        Me.ChkIAmt.TabIndex = 20
        Me.ChkIAmt.Text = "INVOICE VALUE"
        Me.ChkIAmt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkIAmt.UseVisualStyleBackColor = True
        '
        'TxtIAmt
        '
        Me.TxtIAmt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIAmt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIAmt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIAmt.AllowHelp = False
        Me.TxtIAmt.AllowsNegative = False
        Me.TxtIAmt.AllowsSpaces = True
        Me.TxtIAmt.AllowType = False
        Me.TxtIAmt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UCASE
        Me.TxtIAmt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIAmt.CharCase = False
        Me.TxtIAmt.conStr = Nothing
        Me.TxtIAmt.DecimalsPlaces = CType(0, Short)
        Me.TxtIAmt.EnableHelpButton = False
        Me.TxtIAmt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIAmt.ForeColor = System.Drawing.Color.Black
        Me.TxtIAmt.HasParentCntrl = True
        Me.TxtIAmt.HelpFieldName = ""
        Me.TxtIAmt.HelpImage = Nothing
        Me.TxtIAmt.HelpKeyField = ""
        Me.TxtIAmt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIAmt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIAmt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIAmt.Location = New System.Drawing.Point(163, 237)
        Me.TxtIAmt.MaxLength = 11
        Me.TxtIAmt.MaxValue = 999999999999999.0R
        Me.TxtIAmt.MinValue = 0.0R
        Me.TxtIAmt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Nothing
        Me.TxtIAmt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Nothing
        Me.TxtIAmt.Name = "TxtIAmt"
        Me.TxtIAmt.OpenHelpUp = False
        Me.TxtIAmt.PinCode = False
        Me.TxtIAmt.Size = New System.Drawing.Size(39, 21)
        Me.TxtIAmt.TabIndex = 21
        Me.TxtIAmt.TableName = ""
        Me.TxtIAmt.Text = "0"
        Me.TxtIAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkICessRt
        '
        Me.ChkICessRt.AutoSize = True
        Me.ChkICessRt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkICessRt.ForeColor = System.Drawing.Color.Black
        Me.ChkICessRt.Location = New System.Drawing.Point(281, 261)
        Me.ChkICessRt.Name = "ChkICessRt"
        Me.ChkICessRt.Size = New System.Drawing.Size(92, 19)
        Me.ChkICessRt.TabIndex = 70
        Me.ChkICessRt.Text = "CESS RATE"
        Me.ChkICessRt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkICessRt.UseVisualStyleBackColor = True
        '
        'TxtICessRt
        '
        Me.TxtICessRt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtICessRt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtICessRt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtICessRt.AllowHelp = False
        Me.TxtICessRt.AllowsNegative = False
        Me.TxtICessRt.AllowsSpaces = True
        Me.TxtICessRt.AllowType = False
        Me.TxtICessRt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UCASE
        Me.TxtICessRt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtICessRt.CharCase = False
        Me.TxtICessRt.conStr = Nothing
        Me.TxtICessRt.DecimalsPlaces = CType(0, Short)
        Me.TxtICessRt.EnableHelpButton = False
        Me.TxtICessRt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtICessRt.ForeColor = System.Drawing.Color.Black
        Me.TxtICessRt.HasParentCntrl = True
        Me.TxtICessRt.HelpFieldName = ""
        Me.TxtICessRt.HelpImage = Nothing
        Me.TxtICessRt.HelpKeyField = ""
        Me.TxtICessRt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtICessRt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtICessRt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtICessRt.Location = New System.Drawing.Point(456, 260)
        Me.TxtICessRt.MaxLength = 11
        Me.TxtICessRt.MaxValue = 999999999999999.0R
        Me.TxtICessRt.MinValue = 0.0R
        Me.TxtICessRt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Nothing
        Me.TxtICessRt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Nothing
        Me.TxtICessRt.Name = "TxtICessRt"
        Me.TxtICessRt.OpenHelpUp = False
        Me.TxtICessRt.PinCode = False
        Me.TxtICessRt.Size = New System.Drawing.Size(39, 21)
        Me.TxtICessRt.TabIndex = 71
        Me.TxtICessRt.TableName = ""
        Me.TxtICessRt.Text = "0"
        Me.TxtICessRt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkICess
        '
        Me.ChkICess.AutoSize = True
        Me.ChkICess.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkICess.ForeColor = System.Drawing.Color.Black
        Me.ChkICess.Location = New System.Drawing.Point(281, 238)
        Me.ChkICess.Name = "ChkICess"
        Me.ChkICess.Size = New System.Drawing.Size(59, 19)
        Me.ChkICess.TabIndex = 68
        Me.ChkICess.Text = "CESS"
        Me.ChkICess.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkICess.UseVisualStyleBackColor = True
        '
        'TxtICess
        '
        Me.TxtICess.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtICess.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtICess.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtICess.AllowHelp = False
        Me.TxtICess.AllowsNegative = False
        Me.TxtICess.AllowsSpaces = True
        Me.TxtICess.AllowType = False
        Me.TxtICess.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UCASE
        Me.TxtICess.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtICess.CharCase = False
        Me.TxtICess.conStr = Nothing
        Me.TxtICess.DecimalsPlaces = CType(0, Short)
        Me.TxtICess.EnableHelpButton = False
        Me.TxtICess.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtICess.ForeColor = System.Drawing.Color.Black
        Me.TxtICess.HasParentCntrl = True
        Me.TxtICess.HelpFieldName = ""
        Me.TxtICess.HelpImage = Nothing
        Me.TxtICess.HelpKeyField = ""
        Me.TxtICess.InActiveBackColor = System.Drawing.Color.White
        Me.TxtICess.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtICess.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtICess.Location = New System.Drawing.Point(456, 237)
        Me.TxtICess.MaxLength = 11
        Me.TxtICess.MaxValue = 999999999999999.0R
        Me.TxtICess.MinValue = 0.0R
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub
End Class
End Namespace
