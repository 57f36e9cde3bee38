Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class RPSREG
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.btn_exit = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.pnlEnt = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtTradAcNm = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.TxtAgentNm = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.TxtPartyNm = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.RdSortParty = New System.Windows.Forms.RadioButton()
        Me.RdSortDate = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DtTo = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.DtFrom = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.LblDATE = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtIntDay = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtIntrRate = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CboAGENT = New System.Windows.Forms.ComboBox()
        Me.CboTRADACC = New System.Windows.Forms.ComboBox()
        Me.CboPARTY = New System.Windows.Forms.ComboBox()
        Me.LblPARTY = New System.Windows.Forms.Label()
        Me.LblAGENT = New System.Windows.Forms.Label()
        Me.LblTRADACC = New System.Windows.Forms.Label()
        Me.BtnProceed = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LblEffDay = New System.Windows.Forms.Label()
        Me.RdInvPay = New System.Windows.Forms.RadioButton()
        Me.RdInvDue = New System.Windows.Forms.RadioButton()
        Me.RdDetail = New System.Windows.Forms.RadioButton()
        Me.RdSummary = New System.Windows.Forms.RadioButton()
        Me.TxtInvDueDay = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblInvDueDay = New System.Windows.Forms.Label()
        Me.pnlEnt.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblTitle
        '
        Me.LblTitle.BackColor = System.Drawing.Color.PaleTurquoise
        Me.LblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.ForeColor = System.Drawing.Color.Navy
        Me.LblTitle.Location = New System.Drawing.Point(0, 0)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(800, 30)
        Me.LblTitle.TabIndex = 96
        Me.LblTitle.Text = "PURCHASE REGISTER"
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.btn_exit.Location = New System.Drawing.Point(768, 3)
        Me.btn_exit.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_exit.Name = "btn_exit"
        Me.btn_exit.Size = New System.Drawing.Size(26, 26)
        Me.btn_exit.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Bordder
        Me.btn_exit.TabIndex = 100
        Me.btn_exit.TabStop = False
        Me.btn_exit.Text = "X"
        Me.btn_exit.UseVisualStyleBackColor = False
        '
        'pnlEnt
        '
        Me.pnlEnt.BackColor = System.Drawing.Color.Beige
        Me.pnlEnt.Controls.Add(Me.Label3)
        Me.pnlEnt.Controls.Add(Me.TxtTradAcNm)
        Me.pnlEnt.Controls.Add(Me.TxtAgentNm)
        Me.pnlEnt.Controls.Add(Me.TxtPartyNm)
        Me.pnlEnt.Controls.Add(Me.Panel2)
        Me.pnlEnt.Controls.Add(Me.Label5)
        Me.pnlEnt.Controls.Add(Me.DtTo)
        Me.pnlEnt.Controls.Add(Me.DtFrom)
        Me.pnlEnt.Controls.Add(Me.LblDATE)
        Me.pnlEnt.Controls.Add(Me.Label4)
        Me.pnlEnt.Controls.Add(Me.TxtIntDay)
        Me.pnlEnt.Controls.Add(Me.Label1)
        Me.pnlEnt.Controls.Add(Me.TxtIntrRate)
        Me.pnlEnt.Controls.Add(Me.Label2)
        Me.pnlEnt.Controls.Add(Me.CboAGENT)
        Me.pnlEnt.Controls.Add(Me.CboTRADACC)
        Me.pnlEnt.Controls.Add(Me.CboPARTY)
        Me.pnlEnt.Controls.Add(Me.LblPARTY)
        Me.pnlEnt.Controls.Add(Me.LblAGENT)
        Me.pnlEnt.Controls.Add(Me.LblTRADACC)
        Me.pnlEnt.Controls.Add(Me.BtnProceed)
        Me.pnlEnt.Controls.Add(Me.Panel1)
        Me.pnlEnt.DbFieldNames = Nothing
        Me.pnlEnt.DbPassword = ""
        Me.pnlEnt.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\MASTERS.MDB"
        Me.pnlEnt.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Access
        Me.pnlEnt.DbTableName = ""
        Me.pnlEnt.DesignChngOn = False
        Me.pnlEnt.Location = New System.Drawing.Point(3, 34)
        Me.pnlEnt.Name = "pnlEnt"
        Me.pnlEnt.SetDbFldToQry = False
        Me.pnlEnt.Size = New System.Drawing.Size(797, 483)
        Me.pnlEnt.TabIndex = 101
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(43, 131)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(73, 13)
        Me.Label3.TabIndex = 293
        Me.Label3.Text = "Report Option"
        '
        'TxtTradAcNm
        '
        Me.TxtTradAcNm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtTradAcNm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTradAcNm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTradAcNm.AllowHelp = False
        Me.TxtTradAcNm.AllowsNegative = False
        Me.TxtTradAcNm.AllowsSpaces = True
        Me.TxtTradAcNm.AllowType = False
        Me.TxtTradAcNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtTradAcNm.BackColor = System.Drawing.Color.White
        Me.TxtTradAcNm.BlankRowAdd = False
        Me.TxtTradAcNm.CharCase = True
        Me.TxtTradAcNm.conStr = Nothing
        Me.TxtTradAcNm.DbCondition = ""
        Me.TxtTradAcNm.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "CLBAL", "PAREA", "ESRNO", "VSRNO", "TYPE", "SRNO"}
        Me.TxtTradAcNm.DbFieldWidth = New Integer() {400, 150, 120, 100, 50, 50, 50, 50}
        Me.TxtTradAcNm.DbGridHeadText = New String() {"ACCOUNT", "A/C TYPE", "BALANCE", "AREA", "E-SRNO", "V-SRNO", "TYPE", "SRNO"}
        Me.TxtTradAcNm.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtTradAcNm.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtTradAcNm.DbSourceType = mySWTOOL.melraRel.DbSrcTy.AccYear
        Me.TxtTradAcNm.DbTableName = "BALANCE"
        Me.TxtTradAcNm.DecimalsPlaces = CType(0, Short)
        Me.TxtTradAcNm.EnableHelpButton = False
        Me.TxtTradAcNm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTradAcNm.ForeColor = System.Drawing.Color.Black
        Me.TxtTradAcNm.GrdHlp = Nothing
        Me.TxtTradAcNm.GridAllowSorted = True
        Me.TxtTradAcNm.HasParentCntrl = True
        Me.TxtTradAcNm.HelpFieldName = ""
        Me.TxtTradAcNm.HelpImage = Nothing
        Me.TxtTradAcNm.HelpKeyField = ""
        Me.TxtTradAcNm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtTradAcNm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTradAcNm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTradAcNm.Location = New System.Drawing.Point(129, 44)
        Me.TxtTradAcNm.MaxValue = 999999999999999.0R
        Me.TxtTradAcNm.MinValue = 0R
        Me.TxtTradAcNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AnyThing
        Me.TxtTradAcNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.ph8
        Me.TxtTradAcNm.Name = "TxtTradAcNm"
        Me.TxtTradAcNm.OpenHelpUp = False
        Me.TxtTradAcNm.PinCode = False
        Me.TxtTradAcNm.ReadOnly = True
        Me.TxtTradAcNm.Size = New System.Drawing.Size(634, 21)
        Me.TxtTradAcNm.TabIndex = 1
        Me.TxtTradAcNm.TableName = ""
        Me.TxtTradAcNm.TxtSearch = Nothing
        '
        'TxtAgentNm
        '
        Me.TxtAgentNm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAgentNm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAgentNm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAgentNm.AllowHelp = False
        Me.TxtAgentNm.AllowsNegative = False
        Me.TxtAgentNm.AllowsSpaces = True
        Me.TxtAgentNm.AllowType = False
        Me.TxtAgentNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtAgentNm.BackColor = System.Drawing.Color.White
        Me.TxtAgentNm.BlankRowAdd = True
        Me.TxtAgentNm.CharCase = True
        Me.TxtAgentNm.conStr = Nothing
        Me.TxtAgentNm.DbCondition = ""
        Me.TxtAgentNm.DbFieldNames = New String() {"MARK", "PARTYNM", "PARTYPTY", "CLBAL", "PAREA", "ESRNO", "VSRNO", "TYPE", "SRNO"}
        Me.TxtAgentNm.DbFieldWidth = New Integer() {20, 400, 150, 120, 100, 50, 50, 50, 50}
        Me.TxtAgentNm.DbGridHeadText = New String() {"T", "ACCOUNT", "A/C TYPE", "BALANCE", "AREA", "E-SRNO", "V-SRNO", "TYPE", "SRNO"}
        Me.TxtAgentNm.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtAgentNm.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtAgentNm.DbSourceType = mySWTOOL.melraRel.DbSrcTy.AccYear
        Me.TxtAgentNm.DbTableName = "BALANCE"
        Me.TxtAgentNm.DecimalsPlaces = CType(0, Short)
        Me.TxtAgentNm.EnableHelpButton = False
        Me.TxtAgentNm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAgentNm.ForeColor = System.Drawing.Color.Black
        Me.TxtAgentNm.GrdHlp = Nothing
        Me.TxtAgentNm.GridAllowSorted = True
        Me.TxtAgentNm.HasParentCntrl = True
        Me.TxtAgentNm.HelpFieldName = "SRNO"
        Me.TxtAgentNm.HelpImage = Nothing
        Me.TxtAgentNm.HelpKeyField = ""
        Me.TxtAgentNm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAgentNm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAgentNm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAgentNm.Location = New System.Drawing.Point(129, 95)
        Me.TxtAgentNm.MaxValue = 999999999999999.0R
        Me.TxtAgentNm.MinValue = 0R
        Me.TxtAgentNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AnyThing
        Me.TxtAgentNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.ph8
        Me.TxtAgentNm.Name = "TxtAgentNm"
        Me.TxtAgentNm.OpenHelpUp = False
        Me.TxtAgentNm.PinCode = False
        Me.TxtAgentNm.ReadOnly = True
        Me.TxtAgentNm.Size = New System.Drawing.Size(634, 21)
        Me.TxtAgentNm.TabIndex = 3
        Me.TxtAgentNm.TableName = ""
        Me.TxtAgentNm.TxtSearch = Nothing
        '
        'TxtPartyNm
        '
        Me.TxtPartyNm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPartyNm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPartyNm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPartyNm.AllowHelp = False
        Me.TxtPartyNm.AllowsNegative = False
        Me.TxtPartyNm.AllowsSpaces = True
        Me.TxtPartyNm.AllowType = False
        Me.TxtPartyNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtPartyNm.BackColor = System.Drawing.Color.White
        Me.TxtPartyNm.BlankRowAdd = True
        Me.TxtPartyNm.CharCase = True
        Me.TxtPartyNm.conStr = Nothing
        Me.TxtPartyNm.DbCondition = ""
        Me.TxtPartyNm.DbFieldNames = New String() {"MARK", "PARTYNM", "PARTYPTY", "CLBAL", "PAREA", "ESRNO", "VSRNO", "TYPE", "SRNO"}
        Me.TxtPartyNm.DbFieldWidth = New Integer() {20, 400, 150, 120, 100, 50, 50, 50, 50}
        Me.TxtPartyNm.DbGridHeadText = New String() {"T", "ACCOUNT", "A/C TYPE", "BALANCE", "AREA", "E-SRNO", "V-SRNO", "TYPE", "SRNO"}
        Me.TxtPartyNm.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtPartyNm.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtPartyNm.DbSourceType = mySWTOOL.melraRel.DbSrcTy.AccYear
        Me.TxtPartyNm.DbTableName = "BALANCE"
        Me.TxtPartyNm.DecimalsPlaces = CType(0, Short)
        Me.TxtPartyNm.EnableHelpButton = False
        Me.TxtPartyNm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPartyNm.ForeColor = System.Drawing.Color.Black
        Me.TxtPartyNm.GrdHlp = Nothing
        Me.TxtPartyNm.GridAllowSorted = True
        Me.TxtPartyNm.HasParentCntrl = True
        Me.TxtPartyNm.HelpFieldName = ""
        Me.TxtPartyNm.HelpImage = Nothing
        Me.TxtPartyNm.HelpKeyField = ""
        Me.TxtPartyNm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPartyNm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPartyNm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPartyNm.Location = New System.Drawing.Point(129, 69)
        Me.TxtPartyNm.MaxValue = 999999999999999.0R
        Me.TxtPartyNm.MinValue = 0R
        Me.TxtPartyNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AnyThing
        Me.TxtPartyNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.ph8
        Me.TxtPartyNm.Name = "TxtPartyNm"
        Me.TxtPartyNm.OpenHelpUp = False
        Me.TxtPartyNm.PinCode = False
        Me.TxtPartyNm.ReadOnly = True
        Me.TxtPartyNm.Size = New System.Drawing.Size(634, 21)
        Me.TxtPartyNm.TabIndex = 2
        Me.TxtPartyNm.TableName = ""
        Me.TxtPartyNm.TxtSearch = Nothing
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.RdSortParty)
        Me.Panel2.Controls.Add(Me.RdSortDate)
        Me.Panel2.Location = New System.Drawing.Point(618, 187)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(145, 56)
        Me.Panel2.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(3, 10)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(68, 15)
        Me.Label6.TabIndex = 292
        Me.Label6.Text = "Sorted On :"
        '
        'RdSortParty
        '
        Me.RdSortParty.AutoSize = True
        Me.RdSortParty.Location = New System.Drawing.Point(82, 32)
        Me.RdSortParty.Name = "RdSortParty"
        Me.RdSortParty.Size = New System.Drawing.Size(49, 17)
        Me.RdSortParty.TabIndex = 2
        Me.RdSortParty.Text = "Party"
        Me.RdSortParty.UseVisualStyleBackColor = True
        '
        'RdSortDate
        '
        Me.RdSortDate.AutoSize = True
        Me.RdSortDate.Checked = True
        Me.RdSortDate.Location = New System.Drawing.Point(82, 9)
        Me.RdSortDate.Name = "RdSortDate"
        Me.RdSortDate.Size = New System.Drawing.Size(48, 17)
        Me.RdSortDate.TabIndex = 1
        Me.RdSortDate.TabStop = True
        Me.RdSortDate.Text = "Date"
        Me.RdSortDate.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(227, 302)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(11, 15)
        Me.Label5.TabIndex = 292
        Me.Label5.Text = "-"
        '
        'DtTo
        '
        Me.DtTo.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtTo.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtTo.ActiveForeColor = System.Drawing.Color.Red
        Me.DtTo.AllowBlank = True
        Me.DtTo.CalOnUp = False
        Me.DtTo.calVisible = True
        Me.DtTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtTo.ForeColor = System.Drawing.Color.Black
        Me.DtTo.InActiveBackColor = System.Drawing.Color.White
        Me.DtTo.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtTo.InActiveForeColor = System.Drawing.Color.Black
        Me.DtTo.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtTo.Location = New System.Drawing.Point(245, 299)
        Me.DtTo.Mask = "00/00/0000"
        Me.DtTo.MaxDate = New Date(CType(0, Long))
        Me.DtTo.MinDate = New Date(CType(0, Long))
        Me.DtTo.Name = "DtTo"
        Me.DtTo.ShowCalButton = True
        Me.DtTo.Size = New System.Drawing.Size(65, 21)
        Me.DtTo.TabIndex = 8
        Me.DtTo.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtTo.ToolTipText = "Invalid Date !!"
        Me.DtTo.ValidatingType = GetType(Date)
        '
        'DtFrom
        '
        Me.DtFrom.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtFrom.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtFrom.ActiveForeColor = System.Drawing.Color.Red
        Me.DtFrom.AllowBlank = True
        Me.DtFrom.CalOnUp = False
        Me.DtFrom.calVisible = True
        Me.DtFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtFrom.ForeColor = System.Drawing.Color.Black
        Me.DtFrom.InActiveBackColor = System.Drawing.Color.White
        Me.DtFrom.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtFrom.InActiveForeColor = System.Drawing.Color.Black
        Me.DtFrom.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtFrom.Location = New System.Drawing.Point(156, 299)
        Me.DtFrom.Mask = "00/00/0000"
        Me.DtFrom.MaxDate = New Date(CType(0, Long))
        Me.DtFrom.MinDate = New Date(CType(0, Long))
        Me.DtFrom.Name = "DtFrom"
        Me.DtFrom.ShowCalButton = True
        Me.DtFrom.Size = New System.Drawing.Size(65, 21)
        Me.DtFrom.TabIndex = 7
        Me.DtFrom.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtFrom.ToolTipText = "Invalid Date !!"
        Me.DtFrom.ValidatingType = GetType(Date)
        '
        'LblDATE
        '
        Me.LblDATE.AutoSize = True
        Me.LblDATE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDATE.Location = New System.Drawing.Point(43, 302)
        Me.LblDATE.Name = "LblDATE"
        Me.LblDATE.Size = New System.Drawing.Size(73, 15)
        Me.LblDATE.TabIndex = 291
        Me.LblDATE.Text = "Date Range"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(243, 263)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 15)
        Me.Label4.TabIndex = 288
        Me.Label4.Text = "on days"
        '
        'TxtIntDay
        '
        Me.TxtIntDay.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIntDay.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIntDay.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIntDay.AllowHelp = False
        Me.TxtIntDay.AllowsNegative = False
        Me.TxtIntDay.AllowsSpaces = True
        Me.TxtIntDay.AllowType = False
        Me.TxtIntDay.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtIntDay.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIntDay.CharCase = False
        Me.TxtIntDay.conStr = Nothing
        Me.TxtIntDay.DecimalsPlaces = CType(0, Short)
        Me.TxtIntDay.EnableHelpButton = False
        Me.TxtIntDay.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIntDay.ForeColor = System.Drawing.Color.Black
        Me.TxtIntDay.HasParentCntrl = True
        Me.TxtIntDay.HelpFieldName = ""
        Me.TxtIntDay.HelpImage = Nothing
        Me.TxtIntDay.HelpKeyField = ""
        Me.TxtIntDay.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIntDay.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIntDay.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIntDay.Location = New System.Drawing.Point(302, 260)
        Me.TxtIntDay.MaxLength = 3
        Me.TxtIntDay.MaxValue = 999999999999999.0R
        Me.TxtIntDay.MinValue = 0R
        Me.TxtIntDay.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NumOnly
        Me.TxtIntDay.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.ph8
        Me.TxtIntDay.Name = "TxtIntDay"
        Me.TxtIntDay.OpenHelpUp = False
        Me.TxtIntDay.PinCode = False
        Me.TxtIntDay.Size = New System.Drawing.Size(39, 21)
        Me.TxtIntDay.TabIndex = 6
        Me.TxtIntDay.TableName = ""
        Me.TxtIntDay.Text = "0"
        Me.TxtIntDay.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(215, 263)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(18, 15)
        Me.Label1.TabIndex = 286
        Me.Label1.Text = "%"
        '
        'TxtIntrRate
        '
        Me.TxtIntrRate.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIntrRate.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIntrRate.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIntrRate.AllowHelp = False
        Me.TxtIntrRate.AllowsNegative = False
        Me.TxtIntrRate.AllowsSpaces = True
        Me.TxtIntrRate.AllowType = False
        Me.TxtIntrRate.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtIntrRate.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIntrRate.CharCase = False
        Me.TxtIntrRate.conStr = Nothing
        Me.TxtIntrRate.DecimalsPlaces = CType(2, Short)
        Me.TxtIntrRate.EnableHelpButton = False
        Me.TxtIntrRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIntrRate.ForeColor = System.Drawing.Color.Black
        Me.TxtIntrRate.HasParentCntrl = True
        Me.TxtIntrRate.HelpFieldName = ""
        Me.TxtIntrRate.HelpImage = Nothing
        Me.TxtIntrRate.HelpKeyField = ""
        Me.TxtIntrRate.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIntrRate.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIntrRate.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIntrRate.Location = New System.Drawing.Point(156, 260)
        Me.TxtIntrRate.MaxLength = 5
        Me.TxtIntrRate.MaxValue = 999999999999999.0R
        Me.TxtIntrRate.MinValue = 0R
        Me.TxtIntrRate.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NumOnly
        Me.TxtIntrRate.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.ph8
        Me.TxtIntrRate.Name = "TxtIntrRate"
        Me.TxtIntrRate.OpenHelpUp = False
        Me.TxtIntrRate.PinCode = False
        Me.TxtIntrRate.Size = New System.Drawing.Size(51, 21)
        Me.TxtIntrRate.TabIndex = 5
        Me.TxtIntrRate.TableName = ""
        Me.TxtIntrRate.Text = "0"
        Me.TxtIntrRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(43, 263)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(76, 15)
        Me.Label2.TabIndex = 285
        Me.Label2.Text = "Interest Rate"
        '
        'CboAGENT
        '
        Me.CboAGENT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboAGENT.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboAGENT.FormattingEnabled = True
        Me.CboAGENT.Location = New System.Drawing.Point(144, 445)
        Me.CboAGENT.Name = "CboAGENT"
        Me.CboAGENT.Size = New System.Drawing.Size(477, 23)
        Me.CboAGENT.TabIndex = 3
        Me.CboAGENT.Visible = False
        '
        'CboTRADACC
        '
        Me.CboTRADACC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboTRADACC.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboTRADACC.FormattingEnabled = True
        Me.CboTRADACC.Location = New System.Drawing.Point(144, 393)
        Me.CboTRADACC.Name = "CboTRADACC"
        Me.CboTRADACC.Size = New System.Drawing.Size(477, 23)
        Me.CboTRADACC.TabIndex = 1
        Me.CboTRADACC.Visible = False
        '
        'CboPARTY
        '
        Me.CboPARTY.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboPARTY.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboPARTY.FormattingEnabled = True
        Me.CboPARTY.Location = New System.Drawing.Point(144, 419)
        Me.CboPARTY.Name = "CboPARTY"
        Me.CboPARTY.Size = New System.Drawing.Size(477, 23)
        Me.CboPARTY.TabIndex = 2
        Me.CboPARTY.Visible = False
        '
        'LblPARTY
        '
        Me.LblPARTY.AutoSize = True
        Me.LblPARTY.Location = New System.Drawing.Point(43, 73)
        Me.LblPARTY.Name = "LblPARTY"
        Me.LblPARTY.Size = New System.Drawing.Size(31, 13)
        Me.LblPARTY.TabIndex = 281
        Me.LblPARTY.Text = "Party"
        '
        'LblAGENT
        '
        Me.LblAGENT.AutoSize = True
        Me.LblAGENT.Location = New System.Drawing.Point(43, 99)
        Me.LblAGENT.Name = "LblAGENT"
        Me.LblAGENT.Size = New System.Drawing.Size(35, 13)
        Me.LblAGENT.TabIndex = 282
        Me.LblAGENT.Text = "Agent"
        '
        'LblTRADACC
        '
        Me.LblTRADACC.AutoSize = True
        Me.LblTRADACC.Location = New System.Drawing.Point(43, 48)
        Me.LblTRADACC.Name = "LblTRADACC"
        Me.LblTRADACC.Size = New System.Drawing.Size(73, 13)
        Me.LblTRADACC.TabIndex = 283
        Me.LblTRADACC.Text = "Purchase A/c"
        '
        'BtnProceed
        '
        Me.BtnProceed.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnProceed.Location = New System.Drawing.Point(683, 265)
        Me.BtnProceed.Name = "BtnProceed"
        Me.BtnProceed.Size = New System.Drawing.Size(80, 52)
        Me.BtnProceed.TabIndex = 10
        Me.BtnProceed.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Proceed"
        Me.BtnProceed.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.LblEffDay)
        Me.Panel1.Controls.Add(Me.RdInvPay)
        Me.Panel1.Controls.Add(Me.RdInvDue)
        Me.Panel1.Controls.Add(Me.RdDetail)
        Me.Panel1.Controls.Add(Me.RdSummary)
        Me.Panel1.Controls.Add(Me.TxtInvDueDay)
        Me.Panel1.Controls.Add(Me.LblInvDueDay)
        Me.Panel1.Location = New System.Drawing.Point(129, 128)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(477, 115)
        Me.Panel1.TabIndex = 4
        '
        'LblEffDay
        '
        Me.LblEffDay.AutoSize = True
        Me.LblEffDay.BackColor = System.Drawing.Color.Transparent
        Me.LblEffDay.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEffDay.Location = New System.Drawing.Point(347, 62)
        Me.LblEffDay.Name = "LblEffDay"
        Me.LblEffDay.Size = New System.Drawing.Size(34, 15)
        Me.LblEffDay.TabIndex = 274
        Me.LblEffDay.Text = "Days"
        '
        'RdInvPay
        '
        Me.RdInvPay.AutoSize = True
        Me.RdInvPay.Location = New System.Drawing.Point(15, 84)
        Me.RdInvPay.Name = "RdInvPay"
        Me.RdInvPay.Size = New System.Drawing.Size(123, 17)
        Me.RdInvPay.TabIndex = 4
        Me.RdInvPay.Text = "Invoice Payment List"
        Me.RdInvPay.UseVisualStyleBackColor = True
        '
        'RdInvDue
        '
        Me.RdInvDue.AutoSize = True
        Me.RdInvDue.Location = New System.Drawing.Point(15, 61)
        Me.RdInvDue.Name = "RdInvDue"
        Me.RdInvDue.Size = New System.Drawing.Size(150, 17)
        Me.RdInvDue.TabIndex = 3
        Me.RdInvDue.Text = "Invoice Due Amount Chart"
        Me.RdInvDue.UseVisualStyleBackColor = True
        '
        'RdDetail
        '
        Me.RdDetail.AutoSize = True
        Me.RdDetail.Location = New System.Drawing.Point(15, 38)
        Me.RdDetail.Name = "RdDetail"
        Me.RdDetail.Size = New System.Drawing.Size(184, 17)
        Me.RdDetail.TabIndex = 2
        Me.RdDetail.Text = "Detailed [With Goods Information]"
        Me.RdDetail.UseVisualStyleBackColor = True
        '
        'RdSummary
        '
        Me.RdSummary.AutoSize = True
        Me.RdSummary.Checked = True
        Me.RdSummary.Location = New System.Drawing.Point(15, 15)
        Me.RdSummary.Name = "RdSummary"
        Me.RdSummary.Size = New System.Drawing.Size(68, 17)
        Me.RdSummary.TabIndex = 1
        Me.RdSummary.TabStop = True
        Me.RdSummary.Text = "Summary"
        Me.RdSummary.UseVisualStyleBackColor = True
        '
        'TxtInvDueDay
        '
        Me.TxtInvDueDay.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtInvDueDay.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtInvDueDay.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtInvDueDay.AllowHelp = False
        Me.TxtInvDueDay.AllowsNegative = False
        Me.TxtInvDueDay.AllowsSpaces = True
        Me.TxtInvDueDay.AllowType = False
        Me.TxtInvDueDay.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtInvDueDay.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtInvDueDay.CharCase = False
        Me.TxtInvDueDay.conStr = Nothing
        Me.TxtInvDueDay.DecimalsPlaces = CType(0, Short)
        Me.TxtInvDueDay.EnableHelpButton = False
        Me.TxtInvDueDay.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInvDueDay.ForeColor = System.Drawing.Color.Black
        Me.TxtInvDueDay.HasParentCntrl = True
        Me.TxtInvDueDay.HelpFieldName = ""
        Me.TxtInvDueDay.HelpImage = Nothing
        Me.TxtInvDueDay.HelpKeyField = ""
        Me.TxtInvDueDay.InActiveBackColor = System.Drawing.Color.White
        Me.TxtInvDueDay.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtInvDueDay.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtInvDueDay.Location = New System.Drawing.Point(302, 59)
        Me.TxtInvDueDay.MaxLength = 3
        Me.TxtInvDueDay.MaxValue = 999999999999999.0R
        Me.TxtInvDueDay.MinValue = 0R
        Me.TxtInvDueDay.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NumOnly
        Me.TxtInvDueDay.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.ph8
        Me.TxtInvDueDay.Name = "TxtInvDueDay"
        Me.TxtInvDueDay.OpenHelpUp = False
        Me.TxtInvDueDay.PinCode = False
        Me.TxtInvDueDay.Size = New System.Drawing.Size(39, 21)
        Me.TxtInvDueDay.TabIndex = 4
        Me.TxtInvDueDay.TableName = ""
        Me.TxtInvDueDay.Text = "0"
        Me.TxtInvDueDay.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblInvDueDay
        '
        Me.LblInvDueDay.AutoSize = True
        Me.LblInvDueDay.BackColor = System.Drawing.Color.Transparent
        Me.LblInvDueDay.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblInvDueDay.Location = New System.Drawing.Point(220, 62)
        Me.LblInvDueDay.Name = "LblInvDueDay"
        Me.LblInvDueDay.Size = New System.Drawing.Size(76, 15)
        Me.LblInvDueDay.TabIndex = 273
        Me.LblInvDueDay.Text = "Effect of Last"
        '
        'RPSREG
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.btn_exit)
        Me.Controls.Add(Me.LblTitle)
        Me.Controls.Add(Me.pnlEnt)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "RPSREG"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.pnlEnt.ResumeLayout(False)
        Me.pnlEnt.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnProceed As System.Windows.Forms.Button
    Friend WithEvents CboAGENT As System.Windows.Forms.ComboBox
    Friend WithEvents CboPARTY As System.Windows.Forms.ComboBox
    Friend WithEvents CboTRADACC As System.Windows.Forms.ComboBox
    Friend WithEvents DtFrom As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents DtTo As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LblAGENT As System.Windows.Forms.Label
    Friend WithEvents LblDATE As System.Windows.Forms.Label
    Friend WithEvents LblEffDay As System.Windows.Forms.Label
    Friend WithEvents LblInvDueDay As System.Windows.Forms.Label
    Friend WithEvents LblPARTY As System.Windows.Forms.Label
    Friend WithEvents LblTRADACC As System.Windows.Forms.Label
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents RdDetail As System.Windows.Forms.RadioButton
    Friend WithEvents RdInvDue As System.Windows.Forms.RadioButton
    Friend WithEvents RdInvPay As System.Windows.Forms.RadioButton
    Friend WithEvents RdSortDate As System.Windows.Forms.RadioButton
    Friend WithEvents RdSortParty As System.Windows.Forms.RadioButton
    Friend WithEvents RdSummary As System.Windows.Forms.RadioButton
    Friend WithEvents TxtAgentNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtIntDay As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtIntrRate As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtInvDueDay As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents TxtPartyNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtTradAcNm As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents btn_exit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents pnlEnt As mySWTOOL.melraRel.MyPnlDGrdLst
End Class
End Namespace
