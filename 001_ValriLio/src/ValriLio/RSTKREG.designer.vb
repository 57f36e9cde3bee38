Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class RSTKREG
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.btn_exit = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.PnlGoods = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtGoodsNm = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.TxtPartyNm = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.PnlPurcPrice = New System.Windows.Forms.Panel()
        Me.RdMaster = New System.Windows.Forms.RadioButton()
        Me.RdLatest = New System.Windows.Forms.RadioButton()
        Me.RdHighest = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.RdLowest = New System.Windows.Forms.RadioButton()
        Me.RdAverage = New System.Windows.Forms.RadioButton()
        Me.RdLotWise = New System.Windows.Forms.RadioButton()
        Me.CboGoods = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DtTo = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.DtFrom = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.LblDATE = New System.Windows.Forms.Label()
        Me.CboPARTY = New System.Windows.Forms.ComboBox()
        Me.LblPARTY = New System.Windows.Forms.Label()
        Me.BtnProceed = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.rdOutReg = New System.Windows.Forms.RadioButton()
        Me.rdInReg = New System.Windows.Forms.RadioButton()
        Me.PnlClDet = New System.Windows.Forms.Panel()
        Me.RdClDetail = New System.Windows.Forms.RadioButton()
        Me.RdClSummary = New System.Windows.Forms.RadioButton()
        Me.RdClStock = New System.Windows.Forms.RadioButton()
        Me.RdGoodStockDet = New System.Windows.Forms.RadioButton()
        Me.RdStkSummBrk = New System.Windows.Forms.RadioButton()
        Me.RdStkSumm = New System.Windows.Forms.RadioButton()
        Me.RdGIOReg = New System.Windows.Forms.RadioButton()
        Me.PnlGoods.SuspendLayout()
        Me.PnlPurcPrice.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PnlClDet.SuspendLayout()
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
        Me.LblTitle.Text = "GOODS STOCK REPORT"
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
        Me.btn_exit.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Think
        Me.btn_exit.TabIndex = 100
        Me.btn_exit.TabStop = False
        Me.btn_exit.Text = "X"
        Me.btn_exit.UseVisualStyleBackColor = False
        '
        'PnlGoods
        '
        Me.PnlGoods.BackColor = System.Drawing.Color.Beige
        Me.PnlGoods.Controls.Add(Me.Label2)
        Me.PnlGoods.Controls.Add(Me.TxtGoodsNm)
        Me.PnlGoods.Controls.Add(Me.TxtPartyNm)
        Me.PnlGoods.Controls.Add(Me.PnlPurcPrice)
        Me.PnlGoods.Controls.Add(Me.RdLotWise)
        Me.PnlGoods.Controls.Add(Me.CboGoods)
        Me.PnlGoods.Controls.Add(Me.Label19)
        Me.PnlGoods.Controls.Add(Me.Label5)
        Me.PnlGoods.Controls.Add(Me.DtTo)
        Me.PnlGoods.Controls.Add(Me.DtFrom)
        Me.PnlGoods.Controls.Add(Me.LblDATE)
        Me.PnlGoods.Controls.Add(Me.CboPARTY)
        Me.PnlGoods.Controls.Add(Me.LblPARTY)
        Me.PnlGoods.Controls.Add(Me.BtnProceed)
        Me.PnlGoods.Controls.Add(Me.Panel1)
        Me.PnlGoods.DbFieldNames = Nothing
        Me.PnlGoods.DbPassword = ""
        Me.PnlGoods.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\MASTERS.MDB"
        Me.PnlGoods.DbSourceType = mySWTOOL.melraRel.DbSrcTy.FoxPro
        Me.PnlGoods.DbTableName = ""
        Me.PnlGoods.DesignChngOn = False
        Me.PnlGoods.Location = New System.Drawing.Point(3, 34)
        Me.PnlGoods.Name = "PnlGoods"
        Me.PnlGoods.SetDbFldToQry = False
        Me.PnlGoods.Size = New System.Drawing.Size(797, 483)
        Me.PnlGoods.TabIndex = 101
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(38, 119)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 13)
        Me.Label2.TabIndex = 297
        Me.Label2.Text = "Report"
        '
        'TxtGoodsNm
        '
        Me.TxtGoodsNm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGoodsNm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGoodsNm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGoodsNm.AllowHelp = False
        Me.TxtGoodsNm.AllowsNegative = False
        Me.TxtGoodsNm.AllowsSpaces = True
        Me.TxtGoodsNm.AllowType = False
        Me.TxtGoodsNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtGoodsNm.BackColor = System.Drawing.Color.White
        Me.TxtGoodsNm.BlankRowAdd = False
        Me.TxtGoodsNm.CharCase = True
        Me.TxtGoodsNm.conStr = Nothing
        Me.TxtGoodsNm.DbCondition = ""
        Me.TxtGoodsNm.DbFieldNames = New String() {"NAME", "GCODE", "GTYPESTR", "DETAIL", "TYPE", "UTYPE", "SRNO"}
        Me.TxtGoodsNm.DbFieldWidth = New Integer() {340, 100, 100, 150, 50, 50, 50}
        Me.TxtGoodsNm.DbGridHeadText = New String() {"GOODS", "CODE", "TYPE", "DETAIL", "TYPE", "UTYPE", "SRNO"}
        Me.TxtGoodsNm.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtGoodsNm.DbSourceFile = "ACCDATA.mdb"
        Me.TxtGoodsNm.DbSourceType = mySWTOOL.melraRel.DbSrcTy.ACCESS
        Me.TxtGoodsNm.DbTableName = "GOODS"
        Me.TxtGoodsNm.DecimalsPlaces = CType(0, Short)
        Me.TxtGoodsNm.EnableHelpButton = False
        Me.TxtGoodsNm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGoodsNm.ForeColor = System.Drawing.Color.Black
        Me.TxtGoodsNm.GrdHlp = Nothing
        Me.TxtGoodsNm.GridAllowSorted = True
        Me.TxtGoodsNm.HasParentCntrl = True
        Me.TxtGoodsNm.HelpFieldName = ""
        Me.TxtGoodsNm.HelpImage = Nothing
        Me.TxtGoodsNm.HelpKeyField = ""
        Me.TxtGoodsNm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGoodsNm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGoodsNm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGoodsNm.Location = New System.Drawing.Point(124, 84)
        Me.TxtGoodsNm.MaxValue = 999999999999999.0R
        Me.TxtGoodsNm.MinValue = 0.0R
        Me.TxtGoodsNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.alfaNumOnly
        Me.TxtGoodsNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Desc
        Me.TxtGoodsNm.Name = "TxtGoodsNm"
        Me.TxtGoodsNm.OpenHelpUp = False
        Me.TxtGoodsNm.PinCode = False
        Me.TxtGoodsNm.ReadOnly = True
        Me.TxtGoodsNm.Size = New System.Drawing.Size(634, 21)
        Me.TxtGoodsNm.TabIndex = 296
        Me.TxtGoodsNm.TableName = ""
        Me.TxtGoodsNm.TxtSearch = Nothing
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
        Me.TxtPartyNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Uppercase
        Me.TxtPartyNm.BackColor = System.Drawing.Color.White
        Me.TxtPartyNm.BlankRowAdd = False
        Me.TxtPartyNm.CharCase = True
        Me.TxtPartyNm.conStr = Nothing
        Me.TxtPartyNm.DbCondition = ""
        Me.TxtPartyNm.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "CLBAL", "PAREA", "ESRNO", "VSRNO", "TYPE", "SRNO"}
        Me.TxtPartyNm.DbFieldWidth = New Integer() {400, 150, 120, 100, 50, 50, 50, 50}
        Me.TxtPartyNm.DbGridHeadText = New String() {"ACCOUNT", "A/C TYPE", "BALANCE", "AREA", "E-SRNO", "V-SRNO", "TYPE", "SRNO"}
        Me.TxtPartyNm.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtPartyNm.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtPartyNm.DbSourceType = mySWTOOL.melraRel.DbSrcTy.ACCYEAR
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
        Me.TxtPartyNm.Location = New System.Drawing.Point(124, 57)
        Me.TxtPartyNm.MaxValue = 999999999999999.0R
        Me.TxtPartyNm.MinValue = 0.0R
        Me.TxtPartyNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.alfaNumOnly
        Me.TxtPartyNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Desc
        Me.TxtPartyNm.Name = "TxtPartyNm"
        Me.TxtPartyNm.OpenHelpUp = False
        Me.TxtPartyNm.PinCode = False
        Me.TxtPartyNm.ReadOnly = True
        Me.TxtPartyNm.Size = New System.Drawing.Size(634, 21)
        Me.TxtPartyNm.TabIndex = 295
        Me.TxtPartyNm.TableName = ""
        Me.TxtPartyNm.TxtSearch = Nothing
        '
        'PnlPurcPrice
        '
        Me.PnlPurcPrice.BackColor = System.Drawing.Color.White
        Me.PnlPurcPrice.Controls.Add(Me.RdMaster)
        Me.PnlPurcPrice.Controls.Add(Me.RdLatest)
        Me.PnlPurcPrice.Controls.Add(Me.RdHighest)
        Me.PnlPurcPrice.Controls.Add(Me.Label1)
        Me.PnlPurcPrice.Controls.Add(Me.RdLowest)
        Me.PnlPurcPrice.Controls.Add(Me.RdAverage)
        Me.PnlPurcPrice.Location = New System.Drawing.Point(348, 235)
        Me.PnlPurcPrice.Name = "PnlPurcPrice"
        Me.PnlPurcPrice.Size = New System.Drawing.Size(108, 153)
        Me.PnlPurcPrice.TabIndex = 4
        '
        'RdMaster
        '
        Me.RdMaster.AutoSize = True
        Me.RdMaster.Location = New System.Drawing.Point(21, 127)
        Me.RdMaster.Name = "RdMaster"
        Me.RdMaster.Size = New System.Drawing.Size(57, 17)
        Me.RdMaster.TabIndex = 5
        Me.RdMaster.Text = "Master"
        Me.RdMaster.UseVisualStyleBackColor = True
        '
        'RdLatest
        '
        Me.RdLatest.AutoSize = True
        Me.RdLatest.Location = New System.Drawing.Point(21, 104)
        Me.RdLatest.Name = "RdLatest"
        Me.RdLatest.Size = New System.Drawing.Size(54, 17)
        Me.RdLatest.TabIndex = 4
        Me.RdLatest.Text = "Latest"
        Me.RdLatest.UseVisualStyleBackColor = True
        '
        'RdHighest
        '
        Me.RdHighest.AutoSize = True
        Me.RdHighest.Location = New System.Drawing.Point(21, 81)
        Me.RdHighest.Name = "RdHighest"
        Me.RdHighest.Size = New System.Drawing.Size(61, 17)
        Me.RdHighest.TabIndex = 3
        Me.RdHighest.Text = "Highest"
        Me.RdHighest.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(4, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 15)
        Me.Label1.TabIndex = 292
        Me.Label1.Text = "Purchase Price ?"
        '
        'RdLowest
        '
        Me.RdLowest.AutoSize = True
        Me.RdLowest.Location = New System.Drawing.Point(21, 58)
        Me.RdLowest.Name = "RdLowest"
        Me.RdLowest.Size = New System.Drawing.Size(59, 17)
        Me.RdLowest.TabIndex = 2
        Me.RdLowest.Text = "Lowest"
        Me.RdLowest.UseVisualStyleBackColor = True
        '
        'RdAverage
        '
        Me.RdAverage.AutoSize = True
        Me.RdAverage.Checked = True
        Me.RdAverage.Location = New System.Drawing.Point(21, 34)
        Me.RdAverage.Name = "RdAverage"
        Me.RdAverage.Size = New System.Drawing.Size(65, 17)
        Me.RdAverage.TabIndex = 1
        Me.RdAverage.TabStop = True
        Me.RdAverage.Text = "Average"
        Me.RdAverage.UseVisualStyleBackColor = True
        '
        'RdLotWise
        '
        Me.RdLotWise.AutoSize = True
        Me.RdLotWise.Location = New System.Drawing.Point(377, 448)
        Me.RdLotWise.Name = "RdLotWise"
        Me.RdLotWise.Size = New System.Drawing.Size(159, 17)
        Me.RdLotWise.TabIndex = 7
        Me.RdLotWise.Text = "Lotwise Purchase A/g Sales"
        Me.RdLotWise.UseVisualStyleBackColor = True
        Me.RdLotWise.Visible = False
        '
        'CboGoods
        '
        Me.CboGoods.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboGoods.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboGoods.FormattingEnabled = True
        Me.CboGoods.Location = New System.Drawing.Point(542, 446)
        Me.CboGoods.Name = "CboGoods"
        Me.CboGoods.Size = New System.Drawing.Size(105, 23)
        Me.CboGoods.TabIndex = 2
        Me.CboGoods.Visible = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(38, 90)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(38, 13)
        Me.Label19.TabIndex = 294
        Me.Label19.Text = "Goods"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(194, 408)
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
        Me.DtTo.Location = New System.Drawing.Point(212, 405)
        Me.DtTo.Mask = "00/00/0000"
        Me.DtTo.MaxDate = New Date(0)
        Me.DtTo.MinDate = New Date(0)
        Me.DtTo.Name = "DtTo"
        Me.DtTo.ShowCalButton = True
        Me.DtTo.Size = New System.Drawing.Size(65, 21)
        Me.DtTo.TabIndex = 6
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
        Me.DtFrom.Location = New System.Drawing.Point(123, 405)
        Me.DtFrom.Mask = "00/00/0000"
        Me.DtFrom.MaxDate = New Date(0)
        Me.DtFrom.MinDate = New Date(0)
        Me.DtFrom.Name = "DtFrom"
        Me.DtFrom.ShowCalButton = True
        Me.DtFrom.Size = New System.Drawing.Size(65, 21)
        Me.DtFrom.TabIndex = 5
        Me.DtFrom.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtFrom.ToolTipText = "Invalid Date !!"
        Me.DtFrom.ValidatingType = GetType(Date)
        '
        'LblDATE
        '
        Me.LblDATE.AutoSize = True
        Me.LblDATE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDATE.Location = New System.Drawing.Point(38, 408)
        Me.LblDATE.Name = "LblDATE"
        Me.LblDATE.Size = New System.Drawing.Size(73, 15)
        Me.LblDATE.TabIndex = 291
        Me.LblDATE.Text = "Date Range"
        '
        'CboPARTY
        '
        Me.CboPARTY.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboPARTY.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboPARTY.FormattingEnabled = True
        Me.CboPARTY.Location = New System.Drawing.Point(542, 417)
        Me.CboPARTY.Name = "CboPARTY"
        Me.CboPARTY.Size = New System.Drawing.Size(105, 23)
        Me.CboPARTY.TabIndex = 1
        Me.CboPARTY.Visible = False
        '
        'LblPARTY
        '
        Me.LblPARTY.AutoSize = True
        Me.LblPARTY.Location = New System.Drawing.Point(38, 61)
        Me.LblPARTY.Name = "LblPARTY"
        Me.LblPARTY.Size = New System.Drawing.Size(31, 13)
        Me.LblPARTY.TabIndex = 281
        Me.LblPARTY.Text = "Party"
        '
        'BtnProceed
        '
        Me.BtnProceed.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnProceed.Location = New System.Drawing.Point(683, 374)
        Me.BtnProceed.Name = "BtnProceed"
        Me.BtnProceed.Size = New System.Drawing.Size(80, 52)
        Me.BtnProceed.TabIndex = 7
        Me.BtnProceed.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Proceed"
        Me.BtnProceed.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.rdOutReg)
        Me.Panel1.Controls.Add(Me.rdInReg)
        Me.Panel1.Controls.Add(Me.PnlClDet)
        Me.Panel1.Controls.Add(Me.RdClStock)
        Me.Panel1.Controls.Add(Me.RdGoodStockDet)
        Me.Panel1.Controls.Add(Me.RdStkSummBrk)
        Me.Panel1.Controls.Add(Me.RdStkSumm)
        Me.Panel1.Controls.Add(Me.RdGIOReg)
        Me.Panel1.Location = New System.Drawing.Point(124, 119)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(218, 269)
        Me.Panel1.TabIndex = 3
        '
        'rdOutReg
        '
        Me.rdOutReg.AutoSize = True
        Me.rdOutReg.Location = New System.Drawing.Point(22, 39)
        Me.rdOutReg.Name = "rdOutReg"
        Me.rdOutReg.Size = New System.Drawing.Size(124, 17)
        Me.rdOutReg.TabIndex = 13
        Me.rdOutReg.Text = "Goods OUT Register"
        Me.rdOutReg.UseVisualStyleBackColor = True
        '
        'rdInReg
        '
        Me.rdInReg.AutoSize = True
        Me.rdInReg.Location = New System.Drawing.Point(22, 10)
        Me.rdInReg.Name = "rdInReg"
        Me.rdInReg.Size = New System.Drawing.Size(112, 17)
        Me.rdInReg.TabIndex = 12
        Me.rdInReg.Text = "Goods IN Register"
        Me.rdInReg.UseVisualStyleBackColor = True
        '
        'PnlClDet
        '
        Me.PnlClDet.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlClDet.Controls.Add(Me.RdClDetail)
        Me.PnlClDet.Controls.Add(Me.RdClSummary)
        Me.PnlClDet.Location = New System.Drawing.Point(42, 205)
        Me.PnlClDet.Name = "PnlClDet"
        Me.PnlClDet.Size = New System.Drawing.Size(104, 53)
        Me.PnlClDet.TabIndex = 11
        '
        'RdClDetail
        '
        Me.RdClDetail.AutoSize = True
        Me.RdClDetail.Location = New System.Drawing.Point(18, 28)
        Me.RdClDetail.Name = "RdClDetail"
        Me.RdClDetail.Size = New System.Drawing.Size(52, 17)
        Me.RdClDetail.TabIndex = 10
        Me.RdClDetail.Text = "Detail"
        Me.RdClDetail.UseVisualStyleBackColor = True
        '
        'RdClSummary
        '
        Me.RdClSummary.AutoSize = True
        Me.RdClSummary.Checked = True
        Me.RdClSummary.Location = New System.Drawing.Point(18, 5)
        Me.RdClSummary.Name = "RdClSummary"
        Me.RdClSummary.Size = New System.Drawing.Size(68, 17)
        Me.RdClSummary.TabIndex = 9
        Me.RdClSummary.TabStop = True
        Me.RdClSummary.Text = "Summary"
        Me.RdClSummary.UseVisualStyleBackColor = True
        '
        'RdClStock
        '
        Me.RdClStock.AutoSize = True
        Me.RdClStock.Location = New System.Drawing.Point(22, 180)
        Me.RdClStock.Name = "RdClStock"
        Me.RdClStock.Size = New System.Drawing.Size(90, 17)
        Me.RdClStock.TabIndex = 8
        Me.RdClStock.Text = "Closing Stock"
        Me.RdClStock.UseVisualStyleBackColor = True
        '
        'RdGoodStockDet
        '
        Me.RdGoodStockDet.AutoSize = True
        Me.RdGoodStockDet.Location = New System.Drawing.Point(22, 155)
        Me.RdGoodStockDet.Name = "RdGoodStockDet"
        Me.RdGoodStockDet.Size = New System.Drawing.Size(138, 17)
        Me.RdGoodStockDet.TabIndex = 6
        Me.RdGoodStockDet.Text = "Goodswise Stock Detail"
        Me.RdGoodStockDet.UseVisualStyleBackColor = True
        '
        'RdStkSummBrk
        '
        Me.RdStkSummBrk.AutoSize = True
        Me.RdStkSummBrk.Location = New System.Drawing.Point(22, 126)
        Me.RdStkSummBrk.Name = "RdStkSummBrk"
        Me.RdStkSummBrk.Size = New System.Drawing.Size(164, 17)
        Me.RdStkSummBrk.TabIndex = 5
        Me.RdStkSummBrk.Text = "Stock Summary with Breakup"
        Me.RdStkSummBrk.UseVisualStyleBackColor = True
        '
        'RdStkSumm
        '
        Me.RdStkSumm.AutoSize = True
        Me.RdStkSumm.Location = New System.Drawing.Point(22, 97)
        Me.RdStkSumm.Name = "RdStkSumm"
        Me.RdStkSumm.Size = New System.Drawing.Size(99, 17)
        Me.RdStkSumm.TabIndex = 4
        Me.RdStkSumm.Text = "Stock Summary"
        Me.RdStkSumm.UseVisualStyleBackColor = True
        '
        'RdGIOReg
        '
        Me.RdGIOReg.AutoSize = True
        Me.RdGIOReg.Checked = True
        Me.RdGIOReg.Location = New System.Drawing.Point(22, 68)
        Me.RdGIOReg.Name = "RdGIOReg"
        Me.RdGIOReg.Size = New System.Drawing.Size(138, 17)
        Me.RdGIOReg.TabIndex = 3
        Me.RdGIOReg.TabStop = True
        Me.RdGIOReg.Text = "Goods IN-OUT Register"
        Me.RdGIOReg.UseVisualStyleBackColor = True
        '
        'RSTKREG
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.btn_exit)
        Me.Controls.Add(Me.LblTitle)
        Me.Controls.Add(Me.PnlGoods)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "RSTKREG"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.PnlGoods.ResumeLayout(False)
        Me.PnlGoods.PerformLayout()
        Me.PnlPurcPrice.ResumeLayout(False)
        Me.PnlPurcPrice.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.PnlClDet.ResumeLayout(False)
        Me.PnlClDet.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
