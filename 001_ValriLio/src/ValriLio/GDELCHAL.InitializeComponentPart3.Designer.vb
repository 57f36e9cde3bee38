Namespace ValriLio
Partial Class GDelChal
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DtORDDATE.ValidatingType = GetType(Date)
        TxtREMARK1.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        TxtREMARK1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtREMARK1.ActiveForeColor = System.Drawing.Color.Black
        TxtREMARK1.AllowHelp = False
        TxtREMARK1.AllowsNegative = False
        TxtREMARK1.AllowsSpaces = True
        TxtREMARK1.AllowType = False
        TxtREMARK1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Normal
        TxtREMARK1.BackColor = System.Drawing.Color.White
        TxtREMARK1.CharCase = True
        TxtREMARK1.conStr = Nothing
        TxtREMARK1.DecimalsPlaces = CType(0, Short)
        TxtREMARK1.EnableHelpButton = False
        TxtREMARK1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtREMARK1.ForeColor = System.Drawing.Color.Black
        TxtREMARK1.HasParentCntrl = True
        TxtREMARK1.HelpFieldName = ""
        TxtREMARK1.HelpImage = Nothing
        TxtREMARK1.HelpKeyField = ""
        TxtREMARK1.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        TxtREMARK1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtREMARK1.InActiveForeColor = System.Drawing.Color.Black
        TxtREMARK1.Location = New System.Drawing.Point(64, 420)
        TxtREMARK1.MaxValue = 999999999999999.0R
        TxtREMARK1.MinValue = 0.0R
        TxtREMARK1.Multiline = True
        TxtREMARK1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.enableAll
        TxtREMARK1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Enable
        TxtREMARK1.Name = "TxtREMARK1"
        TxtREMARK1.OpenHelpUp = False
        TxtREMARK1.PinCode = False
        TxtREMARK1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        TxtREMARK1.Size = New System.Drawing.Size(654, 56)
        TxtREMARK1.TabIndex = 13
        TxtREMARK1.TableName = ""
        TxtREMARK1.TabStop = False
        '
        'LblREMARK
        '
        LblREMARK.AutoSize = True
        LblREMARK.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblREMARK.Location = New System.Drawing.Point(8, 422)
        LblREMARK.Name = "LblREMARK"
        LblREMARK.Size = New System.Drawing.Size(51, 30)
        LblREMARK.TabIndex = 12
        LblREMARK.Text = "Remark" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(if any)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'TxtNPack
        '
        TxtNPack.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtNPack.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtNPack.ActiveForeColor = System.Drawing.Color.Black
        TxtNPack.AllowHelp = False
        TxtNPack.AllowsNegative = False
        TxtNPack.AllowsSpaces = True
        TxtNPack.AllowType = False
        TxtNPack.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Normal
        TxtNPack.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TxtNPack.CharCase = False
        TxtNPack.conStr = Nothing
        TxtNPack.DecimalsPlaces = CType(0, Short)
        TxtNPack.EnableHelpButton = False
        TxtNPack.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtNPack.ForeColor = System.Drawing.Color.Black
        TxtNPack.HasParentCntrl = True
        TxtNPack.HelpFieldName = ""
        TxtNPack.HelpImage = Nothing
        TxtNPack.HelpKeyField = ""
        TxtNPack.InActiveBackColor = System.Drawing.Color.White
        TxtNPack.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtNPack.InActiveForeColor = System.Drawing.Color.Black
        TxtNPack.Location = New System.Drawing.Point(715, 41)
        TxtNPack.MaxValue = 999999999999999.0R
        TxtNPack.MinValue = 0.0R
        TxtNPack.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.EnableBeginEvents
        TxtNPack.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Enable
        TxtNPack.Name = "TxtNPack"
        TxtNPack.OpenHelpUp = False
        TxtNPack.PinCode = False
        TxtNPack.Size = New System.Drawing.Size(70, 21)
        TxtNPack.TabIndex = 7
        TxtNPack.TableName = ""
        TxtNPack.Text = "0"
        TxtNPack.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtPartyNm
        '
        TxtPartyNm.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtPartyNm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtPartyNm.ActiveForeColor = System.Drawing.Color.Black
        TxtPartyNm.AllowHelp = False
        TxtPartyNm.AllowsNegative = False
        TxtPartyNm.AllowsSpaces = True
        TxtPartyNm.AllowType = False
        TxtPartyNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Normal
        TxtPartyNm.BackColor = System.Drawing.Color.White
        TxtPartyNm.BlankRowAdd = False
        TxtPartyNm.CharCase = True
        TxtPartyNm.ChkAll = Nothing
        TxtPartyNm.conStr = Nothing
        TxtPartyNm.DbCondition = ""
        TxtPartyNm.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "GSTNO", "CLBAL", "TYPE", "SRNO"}
        TxtPartyNm.DbFieldWidth = New Integer() {250, 60, 120, 120, 1, 1}
        TxtPartyNm.DbGridHeadText = New String() {"Party A/c", "A/c Type", "GST No.", "Balance", "Type", "Srno"}
        TxtPartyNm.DbHelpSize = New System.Drawing.Size(0, 0)
        TxtPartyNm.DbSourceFile = "ACCYEAR.mdb"
        TxtPartyNm.DbSourceType = mySWTOOL.melraRel.DbSrcTy.SourceMsAccess
        TxtPartyNm.DbTableName = "BALANCE"
        TxtPartyNm.DecimalsPlaces = CType(0, Short)
        TxtPartyNm.EnableHelpButton = False
        TxtPartyNm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtPartyNm.ForeColor = System.Drawing.Color.Black
        TxtPartyNm.GrdHlp = Nothing
        TxtPartyNm.GridAllowSorted = True
        TxtPartyNm.HasParentCntrl = True
        TxtPartyNm.HelpFieldName = ""
        TxtPartyNm.HelpImage = Nothing
        TxtPartyNm.HelpKeyField = ""
        TxtPartyNm.InActiveBackColor = System.Drawing.Color.White
        TxtPartyNm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtPartyNm.InActiveForeColor = System.Drawing.Color.Black
        TxtPartyNm.Location = New System.Drawing.Point(103, 65)
        TxtPartyNm.MaxValue = 999999999999999.0R
        TxtPartyNm.MinValue = 0.0R
        TxtPartyNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.enableAll
        TxtPartyNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Enable
        TxtPartyNm.Name = "TxtPartyNm"
        TxtPartyNm.OpenHelpUp = False
        TxtPartyNm.PinCode = False
        TxtPartyNm.ReadOnly = True
        TxtPartyNm.Size = New System.Drawing.Size(468, 21)
        TxtPartyNm.TabIndex = 8
        TxtPartyNm.TableName = ""
        TxtPartyNm.TxtSearch = Nothing
        '
        'cboPplace
        '
        cboPplace.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboPplace.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cboPplace.FormattingEnabled = True
        cboPplace.Items.AddRange(New Object() {"Supply Meant For Export On Payment Of IGST", "Supply Meant For Export Under Bond Or Letter Of Undertaking Without Payment Of IGST"})
        cboPplace.Location = New System.Drawing.Point(103, 89)
        cboPplace.Name = "cboPplace"
        cboPplace.Size = New System.Drawing.Size(267, 23)
        cboPplace.TabIndex = 9
        cboPplace.TabStop = False
        '
        'LblPARTY
        '
        LblPARTY.AutoSize = True
        LblPARTY.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblPARTY.Location = New System.Drawing.Point(8, 68)
        LblPARTY.Name = "LblPARTY"
        LblPARTY.Size = New System.Drawing.Size(34, 15)
        LblPARTY.TabIndex = 8
        LblPARTY.Text = "Party"
        '
        'Label6
        '
        Label6.AutoSize = True
        Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label6.Location = New System.Drawing.Point(8, 93)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(90, 15)
        Label6.TabIndex = 345
        Label6.Text = "Place of supply"
        '
        'DtDATE
        '
        DtDATE.ActiveBackColor = System.Drawing.Color.Yellow
        DtDATE.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        DtDATE.ActiveForeColor = System.Drawing.Color.Red
        DtDATE.AllowBlank = True
        DtDATE.CalOnUp = False
        DtDATE.calVisible = True
        DtDATE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DtDATE.ForeColor = System.Drawing.Color.Black
        DtDATE.InActiveBackColor = System.Drawing.Color.White
        DtDATE.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        DtDATE.InActiveForeColor = System.Drawing.Color.Black
        DtDATE.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        DtDATE.Location = New System.Drawing.Point(8, 41)
        DtDATE.Mask = "00/00/0000"
        DtDATE.MaxDate = New Date(0L)
        DtDATE.MinDate = New Date(0L)
        DtDATE.Name = "DtDATE"
        DtDATE.ShowCalButton = True
        DtDATE.Size = New System.Drawing.Size(78, 21)
        DtDATE.TabIndex = 1
        DtDATE.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        DtDATE.ToolTipText = "Invalid Date !!"
        DtDATE.ValidatingType = GetType(Date)
        '
        'TxtBILL
        '
        TxtBILL.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtBILL.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtBILL.ActiveForeColor = System.Drawing.Color.Black
        TxtBILL.AllowHelp = False
        TxtBILL.AllowsNegative = False
        TxtBILL.AllowsSpaces = True
        TxtBILL.AllowType = False
        TxtBILL.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Normal
        TxtBILL.CharCase = True
        TxtBILL.conStr = Nothing
        TxtBILL.DecimalsPlaces = CType(0, Short)
        TxtBILL.EnableHelpButton = False
        TxtBILL.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtBILL.ForeColor = System.Drawing.Color.Black
        TxtBILL.HasParentCntrl = True
        TxtBILL.HelpFieldName = ""
        TxtBILL.HelpImage = Nothing
        TxtBILL.HelpKeyField = ""
        TxtBILL.InActiveBackColor = System.Drawing.Color.White
        TxtBILL.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtBILL.InActiveForeColor = System.Drawing.Color.Black
        TxtBILL.Location = New System.Drawing.Point(103, 41)
        TxtBILL.MaxValue = 999999999999999.0R
        TxtBILL.MinValue = 0.0R
        TxtBILL.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.enableAll
        TxtBILL.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Enable
        TxtBILL.Name = "TxtBILL"
        TxtBILL.OpenHelpUp = False
        TxtBILL.PinCode = False
        TxtBILL.Size = New System.Drawing.Size(108, 21)
        TxtBILL.TabIndex = 2
        TxtBILL.TableName = ""
        '
        'Label5
        '
        Label5.AutoSize = True
        Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label5.Location = New System.Drawing.Point(580, 68)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(53, 15)
        Label5.TabIndex = 344
        Label5.Text = "GST No."
        '
        'TxtVehicleNo
        '
        TxtVehicleNo.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtVehicleNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtVehicleNo.ActiveForeColor = System.Drawing.Color.Black
        TxtVehicleNo.AllowHelp = False
        TxtVehicleNo.AllowsNegative = False
        TxtVehicleNo.AllowsSpaces = True
        TxtVehicleNo.AllowType = False
        TxtVehicleNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Normal
        TxtVehicleNo.CharCase = True
        TxtVehicleNo.conStr = Nothing
        TxtVehicleNo.DecimalsPlaces = CType(0, Short)
        TxtVehicleNo.EnableHelpButton = False
        TxtVehicleNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtVehicleNo.ForeColor = System.Drawing.Color.Black
        TxtVehicleNo.HasParentCntrl = True
        TxtVehicleNo.HelpFieldName = ""
        TxtVehicleNo.HelpImage = Nothing
        TxtVehicleNo.HelpKeyField = ""
        TxtVehicleNo.InActiveBackColor = System.Drawing.Color.White
        TxtVehicleNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtVehicleNo.InActiveForeColor = System.Drawing.Color.Black
        TxtVehicleNo.Location = New System.Drawing.Point(550, 41)
        TxtVehicleNo.MaxLength = 50
        TxtVehicleNo.MaxValue = 999999999999999.0R
        TxtVehicleNo.MinValue = 0.0R
        TxtVehicleNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.enableAll
        TxtVehicleNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Enable
        TxtVehicleNo.Name = "TxtVehicleNo"
        TxtVehicleNo.OpenHelpUp = False
        TxtVehicleNo.PinCode = False
        TxtVehicleNo.Size = New System.Drawing.Size(137, 21)
        TxtVehicleNo.TabIndex = 6
        TxtVehicleNo.TableName = ""
        '
        'TxtTransMod
        '
        TxtTransMod.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtTransMod.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtTransMod.ActiveForeColor = System.Drawing.Color.Black
        TxtTransMod.AllowHelp = False
        TxtTransMod.AllowsNegative = False
        TxtTransMod.AllowsSpaces = True
        TxtTransMod.AllowType = False
        TxtTransMod.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Normal
        TxtTransMod.CharCase = True
        TxtTransMod.conStr = Nothing
        TxtTransMod.DecimalsPlaces = CType(0, Short)
        TxtTransMod.EnableHelpButton = False
        TxtTransMod.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtTransMod.ForeColor = System.Drawing.Color.Black
        TxtTransMod.HasParentCntrl = True
        TxtTransMod.HelpFieldName = ""
        TxtTransMod.HelpImage = Nothing
        TxtTransMod.HelpKeyField = ""
        TxtTransMod.InActiveBackColor = System.Drawing.Color.White
        TxtTransMod.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtTransMod.InActiveForeColor = System.Drawing.Color.Black
        TxtTransMod.Location = New System.Drawing.Point(402, 41)
        TxtTransMod.MaxLength = 50
        TxtTransMod.MaxValue = 999999999999999.0R
        TxtTransMod.MinValue = 0.0R
        TxtTransMod.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.enableAll
        TxtTransMod.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Enable
        TxtTransMod.Name = "TxtTransMod"
        TxtTransMod.OpenHelpUp = False
        TxtTransMod.PinCode = False
        TxtTransMod.Size = New System.Drawing.Size(141, 21)
        TxtTransMod.TabIndex = 5
        TxtTransMod.TableName = ""
        '
        'LblPGstNo
        '
        LblPGstNo.BackColor = System.Drawing.Color.White
        LblPGstNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        LblPGstNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblPGstNo.ForeColor = System.Drawing.Color.Maroon
        LblPGstNo.Location = New System.Drawing.Point(639, 65)
        LblPGstNo.Name = "LblPGstNo"
        LblPGstNo.Size = New System.Drawing.Size(146, 21)
        LblPGstNo.TabIndex = 343
        LblPGstNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnlGoodGrid
        '
        PnlGoodGrid.BackColor = System.Drawing.Color.White
        PnlGoodGrid.Controls.Add(Label7)
        PnlGoodGrid.Controls.Add(TxtTotQty)
        PnlGoodGrid.Controls.Add(Label2)
        PnlGoodGrid.Controls.Add(BtnGNew)
        PnlGoodGrid.Controls.Add(BtnGMod)
        PnlGoodGrid.Controls.Add(BtnGRem)
        PnlGoodGrid.Controls.Add(Label8)
        PnlGoodGrid.Controls.Add(DgGoodsDet)
        PnlGoodGrid.Controls.Add(TxtGSearch)
        PnlGoodGrid.Controls.Add(TxtTOTGVAL)
        PnlGoodGrid.DbFieldNames = Nothing
        PnlGoodGrid.DbPassword = ""
        PnlGoodGrid.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        PnlGoodGrid.DbSourceType = mySWTOOL.melraRel.DbSrcTy.SourceMsAccess
        PnlGoodGrid.DbTableName = "Ggooddet"
        PnlGoodGrid.DesignChngOn = False
        PnlGoodGrid.DGrdLst = DgGoodsDet
        PnlGoodGrid.Location = New System.Drawing.Point(0, 203)
        PnlGoodGrid.Name = "PnlGoodGrid"
        PnlGoodGrid.SetDbFldToQry = False
        PnlGoodGrid.Size = New System.Drawing.Size(800, 207)
        PnlGoodGrid.TabIndex = 12
        PnlGoodGrid.TabStop = True
        PnlGoodGrid.TxtSearch = TxtGSearch
        '
        'Label7
        '
        Label7.AutoSize = True
        Label7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label7.Location = New System.Drawing.Point(185, 184)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(55, 15)
        Label7.TabIndex = 366
        Label7.Text = "Total Qty."
        '
        'TxtTotQty
        '
        TxtTotQty.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        TxtTotQty.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtTotQty.ActiveForeColor = System.Drawing.Color.Black
        TxtTotQty.AllowHelp = False
        TxtTotQty.AllowsNegative = False
        TxtTotQty.AllowsSpaces = True
        TxtTotQty.AllowType = False
        TxtTotQty.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Normal
        TxtTotQty.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        TxtTotQty.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TxtTotQty.CharCase = False
        TxtTotQty.conStr = Nothing
        TxtTotQty.DecimalsPlaces = CType(2, Short)
        TxtTotQty.Enabled = False
        TxtTotQty.EnableHelpButton = False
        TxtTotQty.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtTotQty.ForeColor = System.Drawing.Color.Black
        TxtTotQty.HasParentCntrl = True
        TxtTotQty.HelpFieldName = ""
        TxtTotQty.HelpImage = Nothing
        TxtTotQty.HelpKeyField = ""
        TxtTotQty.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        TxtTotQty.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtTotQty.InActiveForeColor = System.Drawing.Color.Black
        TxtTotQty.Location = New System.Drawing.Point(253, 180)
        TxtTotQty.MaxValue = 999999999999999.0R
        TxtTotQty.MinValue = 0.0R
        TxtTotQty.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.EnableBeginEvents
        TxtTotQty.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Enable
        TxtTotQty.Name = "TxtTotQty"
        TxtTotQty.OpenHelpUp = False
        TxtTotQty.PinCode = False
        TxtTotQty.Size = New System.Drawing.Size(90, 22)
        TxtTotQty.TabIndex = 365
        TxtTotQty.TableName = ""
        TxtTotQty.Text = "0"
        TxtTotQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Label2.AutoSize = True
        Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label2.Location = New System.Drawing.Point(349, 184)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(66, 15)
        Label2.TabIndex = 364
        Label2.Text = "Total Value"
        '
        'BtnGNew
        '
        BtnGNew.BackColor = System.Drawing.Color.White
        BtnGNew.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        BtnGNew.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        BtnGNew.FlatAppearance.BorderSize = 0
        BtnGNew.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        BtnGNew.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BtnGNew.ForeColor = System.Drawing.Color.Black
        BtnGNew.Location = New System.Drawing.Point(540, 178)
        BtnGNew.Margin = New System.Windows.Forms.Padding(0)
        BtnGNew.Name = "BtnGNew"
        BtnGNew.Size = New System.Drawing.Size(65, 26)
        BtnGNew.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Magenta
        BtnGNew.TabIndex = 363
        BtnGNew.TabStop = False
        BtnGNew.Text = "F2. New"
        BtnGNew.UseVisualStyleBackColor = False
        '
        'BtnGMod
        '
        BtnGMod.BackColor = System.Drawing.Color.White
        BtnGMod.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        BtnGMod.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        BtnGMod.FlatAppearance.BorderSize = 0
        BtnGMod.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        BtnGMod.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BtnGMod.ForeColor = System.Drawing.Color.Black
        BtnGMod.Location = New System.Drawing.Point(612, 178)
        BtnGMod.Margin = New System.Windows.Forms.Padding(0)
        BtnGMod.Name = "BtnGMod"
        BtnGMod.Size = New System.Drawing.Size(82, 26)
        BtnGMod.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Magenta
        BtnGMod.TabIndex = 362
        BtnGMod.TabStop = False
        BtnGMod.Text = "F3. Modify"
        BtnGMod.UseVisualStyleBackColor = False
        '
        'BtnGRem
        '
        BtnGRem.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        BtnGRem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        BtnGRem.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        BtnGRem.FlatAppearance.BorderSize = 0
        BtnGRem.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        BtnGRem.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BtnGRem.ForeColor = System.Drawing.Color.Black
        BtnGRem.Location = New System.Drawing.Point(701, 178)
        BtnGRem.Margin = New System.Windows.Forms.Padding(0)
        BtnGRem.Name = "BtnGRem"
        BtnGRem.Size = New System.Drawing.Size(82, 26)
        BtnGRem.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Magenta
        BtnGRem.TabIndex = 111
        BtnGRem.TabStop = False
        BtnGRem.Text = "F4. Remove"
        BtnGRem.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Label8.AutoSize = True
        Label8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label8.Location = New System.Drawing.Point(8, 184)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(46, 15)
        Label8.TabIndex = 1
        Label8.Text = "Search"
        '
        'DgGoodsDet
        '
        DgGoodsDet.AllowUserToAddRows = False
        DgGoodsDet.AllowUserToResizeRows = False
        DgGoodsDet.BackgroundColor = System.Drawing.Color.WhiteSmoke
        DgGoodsDet.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        DgGoodsDet.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        DgGoodsDet.ColumnHeadersHeight = 26
        DgGoodsDet.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {DgGNAME, DgQTY, DgRATE, DgTOTAMT, DgGGOODS, DgGRem, DgCol1, DgCol2, DgGSRNO, DgBatchId, DgGTEXT1, DgGTEXT2, DgGTEXT3, DgGTEXT4, DgGTEXT5, DgGTEXT6, DgGTEXT7, DgGTEXT8, DgGNUMBER1, DgGNUMBER2, DgGNUMBER3, DgGNUMBER4, DgGDATE1, DgGDATE2})
        DgGoodsDet.Location = New System.Drawing.Point(11, 7)
        DgGoodsDet.MultiSelect = False
        DgGoodsDet.Name = "DgGoodsDet"
        DgGoodsDet.RowHeadersWidth = 15
        DgGoodsDet.RowTemplate.Height = 18
        DgGoodsDet.Size = New System.Drawing.Size(772, 169)
        DgGoodsDet.TabIndex = 7
        '
        'DgGNAME
        '
        DgGNAME.DataPropertyName = "GNAME"
        DgGNAME.HeaderText = "Goods Name"
        DgGNAME.Name = "DgGNAME"
        DgGNAME.ReadOnly = True
        DgGNAME.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        DgGNAME.Width = 350
        '
        'DgQTY
        '
        DgQTY.DataPropertyName = "QTY"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgQTY.DefaultCellStyle = DataGridViewCellStyle2
        DgQTY.HeaderText = "Quantity"
        DgQTY.Name = "DgQTY"
        DgQTY.ReadOnly = True
        DgQTY.Width = 80
        '
        'DgRATE
        '
        DgRATE.DataPropertyName = "RATE"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgRATE.DefaultCellStyle = DataGridViewCellStyle3
        DgRATE.HeaderText = "Rate"
        DgRATE.Name = "DgRATE"
        DgRATE.ReadOnly = True
        '
        'DgTOTAMT
        '
        DgTOTAMT.DataPropertyName = "TOTAMT"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgTOTAMT.DefaultCellStyle = DataGridViewCellStyle4
        DgTOTAMT.HeaderText = "Total Value"
        DgTOTAMT.Name = "DgTOTAMT"
        DgTOTAMT.ReadOnly = True
        '
        'DgGGOODS
        '
        DgGGOODS.DataPropertyName = "GOODS"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgGGOODS.DefaultCellStyle = DataGridViewCellStyle5
        DgGGOODS.HeaderText = "Goods ID"
        DgGGOODS.Name = "DgGGOODS"
        DgGGOODS.ReadOnly = True
        DgGGOODS.Visible = False
        DgGGOODS.Width = 5
        '
        'DgGRem
        '
        DgGRem.HeaderText = "Description"
        DgGRem.Name = "DgGRem"
        DgGRem.ReadOnly = True
        DgGRem.Width = 250
        '
        'DgCol1
        '
        DgCol1.HeaderText = "Col-1"
        DgCol1.Name = "DgCol1"
        DgCol1.ReadOnly = True
        '
        'DgCol2
        '
        DgCol2.HeaderText = "Col-2"
        DgCol2.Name = "DgCol2"
        DgCol2.ReadOnly = True
        '
        'DgGSRNO
        '
        DgGSRNO.DataPropertyName = "SRNO"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgGSRNO.DefaultCellStyle = DataGridViewCellStyle6
        DgGSRNO.HeaderText = "Srno"
        DgGSRNO.Name = "DgGSRNO"
        DgGSRNO.ReadOnly = True
        DgGSRNO.Width = 5
        '
        'DgBatchId
        '
        DgBatchId.HeaderText = "BchId"
        DgBatchId.Name = "DgBatchId"
        DgBatchId.ReadOnly = True
        DgBatchId.Visible = False
        '
        'DgGTEXT1
        '
        DgGTEXT1.HeaderText = "DgGTEXT"
        DgGTEXT1.Name = "DgGTEXT1"
        DgGTEXT1.ReadOnly = True
        '
        'DgGTEXT2
        '
        DgGTEXT2.HeaderText = "DgGTEXT2"
        DgGTEXT2.Name = "DgGTEXT2"
        DgGTEXT2.ReadOnly = True
        '
        'DgGTEXT3
        '
        DgGTEXT3.HeaderText = "DgGTEXT3"
        DgGTEXT3.Name = "DgGTEXT3"
        DgGTEXT3.ReadOnly = True
        '
        'DgGTEXT4
        '
        DgGTEXT4.HeaderText = "DgGTEXT4"
        DgGTEXT4.Name = "DgGTEXT4"
        DgGTEXT4.ReadOnly = True
        '
        'DgGTEXT5
        '
        DgGTEXT5.HeaderText = "DgGTEXT5"
        DgGTEXT5.Name = "DgGTEXT5"
        DgGTEXT5.ReadOnly = True
        '
        'DgGTEXT6
        '
        DgGTEXT6.HeaderText = "DgGTEXT6"
        DgGTEXT6.Name = "DgGTEXT6"
        DgGTEXT6.ReadOnly = True
        '
        'DgGTEXT7
        '
        DgGTEXT7.HeaderText = "DgGTEXT7"
        DgGTEXT7.Name = "DgGTEXT7"
        DgGTEXT7.ReadOnly = True
        '
        'DgGTEXT8
        '
        DgGTEXT8.HeaderText = "DgGTEXT8"
        DgGTEXT8.Name = "DgGTEXT8"
        DgGTEXT8.ReadOnly = True
        '
        'DgGNUMBER1
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgGNUMBER1.DefaultCellStyle = DataGridViewCellStyle7
        DgGNUMBER1.HeaderText = "DgGNUMBER1"
        DgGNUMBER1.Name = "DgGNUMBER1"
        DgGNUMBER1.ReadOnly = True
        '
        'DgGNUMBER2
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgGNUMBER2.DefaultCellStyle = DataGridViewCellStyle8
        DgGNUMBER2.HeaderText = "DgGNUMBER2"
        DgGNUMBER2.Name = "DgGNUMBER2"
        DgGNUMBER2.ReadOnly = True
        '
        'DgGNUMBER3
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgGNUMBER3.DefaultCellStyle = DataGridViewCellStyle9
        DgGNUMBER3.HeaderText = "DgGNUMBER3"
        DgGNUMBER3.Name = "DgGNUMBER3"
        DgGNUMBER3.ReadOnly = True
        '
        'DgGNUMBER4
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgGNUMBER4.DefaultCellStyle = DataGridViewCellStyle10
        DgGNUMBER4.HeaderText = "DgGNUMBER4"
        DgGNUMBER4.Name = "DgGNUMBER4"
        DgGNUMBER4.ReadOnly = True
        '
        'DgGDATE1
        '
        DgGDATE1.HeaderText = "DgGDATE1"
        DgGDATE1.Name = "DgGDATE1"
        DgGDATE1.ReadOnly = True
        '
        'DgGDATE2
        '
        DgGDATE2.HeaderText = "DgGDATE2"
        DgGDATE2.Name = "DgGDATE2"
        DgGDATE2.ReadOnly = True
        '
        'TxtGSearch
        '
        TxtGSearch.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtGSearch.Location = New System.Drawing.Point(64, 181)
        TxtGSearch.Name = "TxtGSearch"
        TxtGSearch.Size = New System.Drawing.Size(97, 21)
        TxtGSearch.TabIndex = 8
        '
        'TxtTOTGVAL
        '
        TxtTOTGVAL.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        TxtTOTGVAL.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtTOTGVAL.ActiveForeColor = System.Drawing.Color.Black
        TxtTOTGVAL.AllowHelp = False
        TxtTOTGVAL.AllowsNegative = False
        TxtTOTGVAL.AllowsSpaces = True
        TxtTOTGVAL.AllowType = False
        TxtTOTGVAL.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Normal
        TxtTOTGVAL.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        TxtTOTGVAL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TxtTOTGVAL.CharCase = False
        TxtTOTGVAL.conStr = Nothing
        TxtTOTGVAL.DecimalsPlaces = CType(2, Short)
        TxtTOTGVAL.Enabled = False
        TxtTOTGVAL.EnableHelpButton = False
        TxtTOTGVAL.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtTOTGVAL.ForeColor = System.Drawing.Color.Black
        TxtTOTGVAL.HasParentCntrl = True
        TxtTOTGVAL.HelpFieldName = ""
        TxtTOTGVAL.HelpImage = Nothing
        TxtTOTGVAL.HelpKeyField = ""
        TxtTOTGVAL.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        TxtTOTGVAL.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtTOTGVAL.InActiveForeColor = System.Drawing.Color.Black
        TxtTOTGVAL.Location = New System.Drawing.Point(417, 180)
        TxtTOTGVAL.MaxValue = 999999999999999.0R
        TxtTOTGVAL.MinValue = 0.0R
        TxtTOTGVAL.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.EnableBeginEvents
        TxtTOTGVAL.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Enable
        TxtTOTGVAL.Name = "TxtTOTGVAL"
        TxtTOTGVAL.OpenHelpUp = False
        TxtTOTGVAL.PinCode = False
        TxtTOTGVAL.Size = New System.Drawing.Size(90, 22)
        TxtTOTGVAL.TabIndex = 24
        TxtTOTGVAL.TableName = ""
        TxtTOTGVAL.Text = "0"
        TxtTOTGVAL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Label9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label9.Location = New System.Drawing.Point(303, 25)
        Label9.Name = "Label9"
        Label9.Size = New System.Drawing.Size(87, 15)
        Label9.TabIndex = 373
        Label9.Text = "Order Number"
        '
        'Label10
        '
        Label10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label10.Location = New System.Drawing.Point(223, 25)
        Label10.Name = "Label10"
        Label10.Size = New System.Drawing.Size(69, 15)
        Label10.TabIndex = 372
        Label10.Text = "Order Date"
        '
        'LblDATE
        '
        LblDATE.AutoSize = True
        LblDATE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblDATE.Location = New System.Drawing.Point(8, 25)
        LblDATE.Name = "LblDATE"
        LblDATE.Size = New System.Drawing.Size(79, 15)
        LblDATE.TabIndex = 4
        LblDATE.Text = "Challan Date"
        '
        'Label82
        '
        Label82.AutoSize = True
        Label82.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label82.Location = New System.Drawing.Point(643, 25)
        Label82.Name = "Label82"
        Label82.Size = New System.Drawing.Size(153, 15)
        Label82.TabIndex = 369
        Label82.Text = "No. of packages or articles"
        '
        'Label38
        '
        Label38.AutoSize = True
        Label38.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label38.Location = New System.Drawing.Point(550, 25)
        Label38.Name = "Label38"
        Label38.Size = New System.Drawing.Size(87, 15)
        Label38.TabIndex = 364
        Label38.Text = "Vehicle/LR No."
        '
        'LblBILL
        '
        LblBILL.AutoSize = True
        LblBILL.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblBILL.Location = New System.Drawing.Point(103, 25)
        LblBILL.Name = "LblBILL"
        LblBILL.Size = New System.Drawing.Size(98, 15)
        LblBILL.TabIndex = 6
        LblBILL.Text = "Challan Number"
        '
        'Label36
        '
        Label36.AutoSize = True
        Label36.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label36.Location = New System.Drawing.Point(402, 25)
        Label36.Name = "Label36"
        Label36.Size = New System.Drawing.Size(122, 15)
        Label36.TabIndex = 362
        Label36.Text = "Transportation Detail"
        '
        'PnlViewRem
        '
        PnlViewRem.BackColor = System.Drawing.Color.MintCream
        PnlViewRem.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        PnlViewRem.Controls.Add(Label12)
        PnlViewRem.Controls.Add(TxtGRemarkE)
        PnlViewRem.Controls.Add(BtnRemBack)
        PnlViewRem.Controls.Add(Label103)
        PnlViewRem.Location = New System.Drawing.Point(0, 203)
        PnlViewRem.Name = "PnlViewRem"
        PnlViewRem.Size = New System.Drawing.Size(800, 207)
        PnlViewRem.TabIndex = 474
        PnlViewRem.Visible = False
        '
        'Label12
        '
        Label12.BackColor = System.Drawing.Color.Honeydew
        Label12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label12.Location = New System.Drawing.Point(26, 171)
        Label12.Name = "Label12"
        Label12.Size = New System.Drawing.Size(708, 19)
        Label12.TabIndex = 493
        Label12.Text = "Press 'Enter' for new line. Press 'TAB' to move on back button."
        Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtGRemarkE
        '
        TxtGRemarkE.ActiveBackColor = System.Drawing.Color.White
        TxtGRemarkE.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtGRemarkE.ActiveForeColor = System.Drawing.Color.Black
        TxtGRemarkE.AllowHelp = False
        TxtGRemarkE.AllowsNegative = False
        TxtGRemarkE.AllowsSpaces = True
        TxtGRemarkE.AllowType = False
        TxtGRemarkE.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Normal
        TxtGRemarkE.BackColor = System.Drawing.Color.White
        TxtGRemarkE.CharCase = True
        TxtGRemarkE.conStr = Nothing
        TxtGRemarkE.DecimalsPlaces = CType(0, Short)
        TxtGRemarkE.EnableHelpButton = False
        TxtGRemarkE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtGRemarkE.ForeColor = System.Drawing.Color.Black
        TxtGRemarkE.HasParentCntrl = True
        TxtGRemarkE.HelpFieldName = ""
        TxtGRemarkE.HelpImage = Nothing
        TxtGRemarkE.HelpKeyField = ""
        TxtGRemarkE.InActiveBackColor = System.Drawing.Color.White
        TxtGRemarkE.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtGRemarkE.InActiveForeColor = System.Drawing.Color.Black
        TxtGRemarkE.Location = New System.Drawing.Point(29, 43)
        TxtGRemarkE.MaxValue = 999999999999999.0R
        TxtGRemarkE.MinValue = 0.0R
        TxtGRemarkE.Multiline = True
        TxtGRemarkE.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.enableAll
        TxtGRemarkE.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Enable
        TxtGRemarkE.Name = "TxtGRemarkE"
        TxtGRemarkE.OpenHelpUp = False
        TxtGRemarkE.PinCode = False
        TxtGRemarkE.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        TxtGRemarkE.Size = New System.Drawing.Size(705, 126)
        TxtGRemarkE.TabIndex = 1
        TxtGRemarkE.TableName = ""
        '
        'BtnRemBack
        '
        BtnRemBack.BackColor = System.Drawing.Color.White
        BtnRemBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        BtnRemBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        BtnRemBack.FlatAppearance.BorderSize = 0
        BtnRemBack.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        BtnRemBack.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BtnRemBack.ForeColor = System.Drawing.Color.Maroon
        BtnRemBack.Location = New System.Drawing.Point(748, 142)
        BtnRemBack.Margin = New System.Windows.Forms.Padding(0)
        BtnRemBack.Name = "BtnRemBack"
        BtnRemBack.Size = New System.Drawing.Size(42, 26)
        BtnRemBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Magenta
        BtnRemBack.TabIndex = 2
        BtnRemBack.TabStop = False
        BtnRemBack.Text = "Back"
        BtnRemBack.UseVisualStyleBackColor = False
        '
        'Label103
        '
        Label103.BackColor = System.Drawing.Color.Gainsboro
        Label103.Dock = System.Windows.Forms.DockStyle.Top
        Label103.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label103.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Label103.Location = New System.Drawing.Point(0, 0)
        Label103.Name = "Label103"
        Label103.Size = New System.Drawing.Size(798, 31)
        Label103.TabIndex = 101
        Label103.Text = "GOODS DESCRIPTION"
        Label103.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlConDet
        '
        PnlConDet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        PnlConDet.Controls.Add(LblEMAIL)
        PnlConDet.Controls.Add(TxtConEMAIL)
        PnlConDet.Controls.Add(TxtConGSTNO)
        PnlConDet.Controls.Add(Label28)
        PnlConDet.Controls.Add(TxtConNm)
        PnlConDet.Controls.Add(CboCONState)
        PnlConDet.Controls.Add(Label24)
        PnlConDet.Controls.Add(LblNAME)
        PnlConDet.Controls.Add(BtnConBack)
        PnlConDet.Controls.Add(Label25)
        PnlConDet.Controls.Add(Label26)
        PnlConDet.Controls.Add(TxtCONADD1)
        PnlConDet.Controls.Add(TxtCONAREA)
        PnlConDet.Controls.Add(cboCONcity)
        PnlConDet.Controls.Add(LblPIN)
        PnlConDet.Controls.Add(TxtCONPIN)
        PnlConDet.Controls.Add(LblADD1)
        PnlConDet.Controls.Add(txtCONbuildno)
        PnlConDet.Controls.Add(TxtCONADD2)
        PnlConDet.Controls.Add(LblAREA)
        PnlConDet.Controls.Add(LblCITY)
        PnlConDet.Controls.Add(Label27)
        PnlConDet.Location = New System.Drawing.Point(148, 102)
        PnlConDet.Name = "PnlConDet"
        PnlConDet.Size = New System.Drawing.Size(505, 313)
        PnlConDet.TabIndex = 538
        PnlConDet.Visible = False
        '
        'LblEMAIL
        '
        LblEMAIL.AutoSize = True
        LblEMAIL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblEMAIL.Location = New System.Drawing.Point(16, 276)
        LblEMAIL.Name = "LblEMAIL"
        LblEMAIL.Size = New System.Drawing.Size(43, 15)
        LblEMAIL.TabIndex = 292
        LblEMAIL.Text = "E-Mail"
        '
        'TxtConEMAIL
        '
        TxtConEMAIL.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtConEMAIL.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtConEMAIL.ActiveForeColor = System.Drawing.Color.Black
        TxtConEMAIL.AllowHelp = False
        TxtConEMAIL.AllowsNegative = False
        TxtConEMAIL.AllowsSpaces = True
        TxtConEMAIL.AllowType = False
        TxtConEMAIL.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.LowerCase
        TxtConEMAIL.CharCase = True
        TxtConEMAIL.conStr = Nothing
        TxtConEMAIL.DecimalsPlaces = CType(0, Short)
        TxtConEMAIL.EnableHelpButton = False
        TxtConEMAIL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtConEMAIL.ForeColor = System.Drawing.Color.Black
        TxtConEMAIL.HasParentCntrl = True
        TxtConEMAIL.HelpFieldName = ""
        TxtConEMAIL.HelpImage = Nothing
        TxtConEMAIL.HelpKeyField = ""
        TxtConEMAIL.InActiveBackColor = System.Drawing.Color.White
        TxtConEMAIL.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtConEMAIL.InActiveForeColor = System.Drawing.Color.Black
        TxtConEMAIL.Location = New System.Drawing.Point(129, 273)
        TxtConEMAIL.MaxLength = 75
        TxtConEMAIL.MaxValue = 999999999999999.0R
        TxtConEMAIL.MinValue = 0.0R
        TxtConEMAIL.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.GSTIN_ValidationNeed
        TxtConEMAIL.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Enable
        TxtConEMAIL.Name = "TxtConEMAIL"
        TxtConEMAIL.OpenHelpUp = False
        TxtConEMAIL.PinCode = False
        TxtConEMAIL.Size = New System.Drawing.Size(349, 21)
        TxtConEMAIL.TabIndex = 10
        TxtConEMAIL.TableName = ""
        '
        'TxtConGSTNO
        '
        TxtConGSTNO.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtConGSTNO.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtConGSTNO.ActiveForeColor = System.Drawing.Color.Black
        TxtConGSTNO.AllowHelp = False
        TxtConGSTNO.AllowsNegative = False
        TxtConGSTNO.AllowsSpaces = True
        TxtConGSTNO.AllowType = False
        TxtConGSTNO.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Normal
        TxtConGSTNO.CharCase = True
        TxtConGSTNO.conStr = Nothing
        TxtConGSTNO.DecimalsPlaces = CType(0, Short)
        TxtConGSTNO.EnableHelpButton = False
        TxtConGSTNO.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtConGSTNO.ForeColor = System.Drawing.Color.Black
        TxtConGSTNO.HasParentCntrl = True
        TxtConGSTNO.HelpFieldName = ""
        TxtConGSTNO.HelpImage = Nothing
        TxtConGSTNO.HelpKeyField = ""
        TxtConGSTNO.InActiveBackColor = System.Drawing.Color.White
        TxtConGSTNO.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtConGSTNO.InActiveForeColor = System.Drawing.Color.Black
        TxtConGSTNO.Location = New System.Drawing.Point(129, 73)
        TxtConGSTNO.MaxLength = 50
        TxtConGSTNO.MaxValue = 999999999999999.0R
        TxtConGSTNO.MinValue = 0.0R
        TxtConGSTNO.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.enableAll
        TxtConGSTNO.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Enable
    End Sub
End Class
End Namespace
