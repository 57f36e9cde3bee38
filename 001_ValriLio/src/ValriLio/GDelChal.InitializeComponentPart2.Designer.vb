Namespace ValriLio
Partial Class GDelChal
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Me.btnEditParty.Margin = New System.Windows.Forms.Padding(0)
        Me.btnEditParty.Name = "btnEditParty"
        Me.btnEditParty.Size = New System.Drawing.Size(14, 24)
        Me.btnEditParty.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Flat2
        Me.btnEditParty.TabIndex = 607
        Me.btnEditParty.Text = "~"
        Me.btnEditParty.UseVisualStyleBackColor = False
        Me.TxtTradAcNm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtTradAcNm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTradAcNm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTradAcNm.AllowHelp = False
        Me.TxtTradAcNm.AllowsNegative = False
        Me.TxtTradAcNm.AllowsSpaces = True
        Me.TxtTradAcNm.AllowType = False
        Me.TxtTradAcNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Mix
        Me.TxtTradAcNm.BackColor = System.Drawing.Color.White
        Me.TxtTradAcNm.BlankRowAdd = False
        Me.TxtTradAcNm.CharCase = True
        Me.TxtTradAcNm.ChkAll = Nothing
        Me.TxtTradAcNm.conStr = Nothing
        Me.TxtTradAcNm.DbCondition = ""
        Me.TxtTradAcNm.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "CLBAL", "TYPE", "SRNO"}
        Me.TxtTradAcNm.DbFieldWidth = New Integer() {350, 120, 120, 1, 1}
        Me.TxtTradAcNm.DbGridHeadText = New String() {"Trading A/c", "A/c Type", "Balance", "Type", "Srno"}
        Me.TxtTradAcNm.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtTradAcNm.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtTradAcNm.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MDB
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
        Me.TxtTradAcNm.Location = New System.Drawing.Point(103, 3)
        Me.TxtTradAcNm.MaxValue = 999999999999999.0R
        Me.TxtTradAcNm.MinValue = 0R
        Me.TxtTradAcNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Str
        Me.TxtTradAcNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Fixed
        Me.TxtTradAcNm.Name = "TxtTradAcNm"
        Me.TxtTradAcNm.OpenHelpUp = True
        Me.TxtTradAcNm.PinCode = False
        Me.TxtTradAcNm.ReadOnly = True
        Me.TxtTradAcNm.Size = New System.Drawing.Size(189, 21)
        Me.TxtTradAcNm.TabIndex = 0
        Me.TxtTradAcNm.TableName = ""
        Me.TxtTradAcNm.TxtSearch = Nothing
        '
        'LblTRADACC
        '
        Me.LblTRADACC.AutoSize = True
        Me.LblTRADACC.BackColor = System.Drawing.Color.Transparent
        Me.LblTRADACC.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTRADACC.Location = New System.Drawing.Point(8, 6)
        Me.LblTRADACC.Name = "LblTRADACC"
        Me.LblTRADACC.Size = New System.Drawing.Size(35, 15)
        Me.LblTRADACC.TabIndex = 606
        Me.LblTRADACC.Text = "Book"
        Me.LblTRADACC.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnAddParty
        '
        Me.btnAddParty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnAddParty.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnAddParty.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnAddParty.FlatAppearance.BorderSize = 0
        Me.btnAddParty.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddParty.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddParty.ForeColor = System.Drawing.Color.Green
        Me.btnAddParty.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddParty.ImageKey = "(none)"
        Me.btnAddParty.Location = New System.Drawing.Point(79, 63)
        Me.btnAddParty.Margin = New System.Windows.Forms.Padding(0)
        Me.btnAddParty.Name = "btnAddParty"
        Me.btnAddParty.Size = New System.Drawing.Size(24, 24)
        Me.btnAddParty.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Flat2
        Me.btnAddParty.TabIndex = 471
        Me.btnAddParty.Text = "+"
        Me.btnAddParty.UseVisualStyleBackColor = False
        Me.TxtAgentNm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAgentNm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAgentNm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAgentNm.AllowHelp = False
        Me.TxtAgentNm.AllowsNegative = False
        Me.TxtAgentNm.AllowsSpaces = True
        Me.TxtAgentNm.AllowType = False
        Me.TxtAgentNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Mix
        Me.TxtAgentNm.BackColor = System.Drawing.Color.White
        Me.TxtAgentNm.BlankRowAdd = False
        Me.TxtAgentNm.CharCase = True
        Me.TxtAgentNm.ChkAll = Nothing
        Me.TxtAgentNm.conStr = Nothing
        Me.TxtAgentNm.DbCondition = "TYPE=1"
        Me.TxtAgentNm.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "CLBAL", "TYPE", "SRNO"}
        Me.TxtAgentNm.DbFieldWidth = New Integer() {350, 120, 120, 1, 1}
        Me.TxtAgentNm.DbGridHeadText = New String() {"Agent A/c", "A/c Type", "Balance", "Type", "Srno"}
        Me.TxtAgentNm.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtAgentNm.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtAgentNm.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MDB
        Me.TxtAgentNm.DbTableName = "BALANCE"
        Me.TxtAgentNm.DecimalsPlaces = CType(0, Short)
        Me.TxtAgentNm.EnableHelpButton = False
        Me.TxtAgentNm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAgentNm.ForeColor = System.Drawing.Color.Black
        Me.TxtAgentNm.GrdHlp = Nothing
        Me.TxtAgentNm.GridAllowSorted = True
        Me.TxtAgentNm.HasParentCntrl = True
        Me.TxtAgentNm.HelpFieldName = ""
        Me.TxtAgentNm.HelpImage = Nothing
        Me.TxtAgentNm.HelpKeyField = ""
        Me.TxtAgentNm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAgentNm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAgentNm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAgentNm.Location = New System.Drawing.Point(426, 90)
        Me.TxtAgentNm.MaxValue = 999999999999999.0R
        Me.TxtAgentNm.MinValue = 0R
        Me.TxtAgentNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Str
        Me.TxtAgentNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Fixed
        Me.TxtAgentNm.Name = "TxtAgentNm"
        Me.TxtAgentNm.OpenHelpUp = False
        Me.TxtAgentNm.PinCode = False
        Me.TxtAgentNm.ReadOnly = True
        Me.TxtAgentNm.Size = New System.Drawing.Size(359, 21)
        Me.TxtAgentNm.TabIndex = 10
        Me.TxtAgentNm.TableName = ""
        Me.TxtAgentNm.TxtSearch = Nothing
        '
        'LblAGENT
        '
        Me.LblAGENT.AutoSize = True
        Me.LblAGENT.BackColor = System.Drawing.Color.Transparent
        Me.LblAGENT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAGENT.Location = New System.Drawing.Point(379, 93)
        Me.LblAGENT.Name = "LblAGENT"
        Me.LblAGENT.Size = New System.Drawing.Size(38, 15)
        Me.LblAGENT.TabIndex = 375
        Me.LblAGENT.Text = "Agent"
        '
        'PnlGoodsEnt
        '
        Me.PnlGoodsEnt.BackColor = System.Drawing.Color.OldLace
        Me.PnlGoodsEnt.Controls.Add(Me.lblClStock)
        Me.PnlGoodsEnt.Controls.Add(Me.btnMoreDetail)
        Me.PnlGoodsEnt.Controls.Add(Me.TxtMedBatch)
        Me.PnlGoodsEnt.Controls.Add(Me.DtDateCol)
        Me.PnlGoodsEnt.Controls.Add(Me.TxtRATE)
        Me.PnlGoodsEnt.Controls.Add(Me.TxtCh3)
        Me.PnlGoodsEnt.Controls.Add(Me.TxtCh2)
        Me.PnlGoodsEnt.Controls.Add(Me.LblCh3)
        Me.PnlGoodsEnt.Controls.Add(Me.LblCh2)
        Me.PnlGoodsEnt.Controls.Add(Me.TxtGoodsNm)
        Me.PnlGoodsEnt.Controls.Add(Me.BtnViewRem)
        Me.PnlGoodsEnt.Controls.Add(Me.txtGRemark)
        Me.PnlGoodsEnt.Controls.Add(Me.Label49)
        Me.PnlGoodsEnt.Controls.Add(Me.btnEditGoods)
        Me.PnlGoodsEnt.Controls.Add(Me.btnAddGoods)
        Me.PnlGoodsEnt.Controls.Add(Me.Label3)
        Me.PnlGoodsEnt.Controls.Add(Me.LblUnit)
        Me.PnlGoodsEnt.Controls.Add(Me.Label19)
        Me.PnlGoodsEnt.Controls.Add(Me.TxtQTY)
        Me.PnlGoodsEnt.Controls.Add(Me.RdRate)
        Me.PnlGoodsEnt.Controls.Add(Me.LblQTY)
        Me.PnlGoodsEnt.Controls.Add(Me.RdValue)
        Me.PnlGoodsEnt.Controls.Add(Me.BtnGSave)
        Me.PnlGoodsEnt.Controls.Add(Me.TxtGTOTAL)
        Me.PnlGoodsEnt.Enabled = False
        Me.PnlGoodsEnt.Location = New System.Drawing.Point(0, 115)
        Me.PnlGoodsEnt.Name = "PnlGoodsEnt"
        Me.PnlGoodsEnt.Size = New System.Drawing.Size(800, 88)
        Me.PnlGoodsEnt.TabIndex = 11
        Me.PnlGoodsEnt.TabStop = True
        '
        'lblClStock
        '
        Me.lblClStock.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClStock.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblClStock.Location = New System.Drawing.Point(168, 7)
        Me.lblClStock.Name = "lblClStock"
        Me.lblClStock.Size = New System.Drawing.Size(221, 15)
        Me.lblClStock.TabIndex = 667
        Me.lblClStock.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnMoreDetail
        '
        Me.btnMoreDetail.BackColor = System.Drawing.Color.White
        Me.btnMoreDetail.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnMoreDetail.FlatAppearance.BorderSize = 2
        Me.btnMoreDetail.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMoreDetail.ForeColor = System.Drawing.Color.Black
        Me.btnMoreDetail.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnMoreDetail.ImageKey = "(none)"
        Me.btnMoreDetail.Location = New System.Drawing.Point(723, 60)
        Me.btnMoreDetail.Margin = New System.Windows.Forms.Padding(0)
        Me.btnMoreDetail.Name = "btnMoreDetail"
        Me.btnMoreDetail.Size = New System.Drawing.Size(72, 25)
        Me.btnMoreDetail.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Flat2
        Me.btnMoreDetail.TabIndex = 666
        Me.btnMoreDetail.Text = "More detail"
        Me.btnMoreDetail.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnMoreDetail.UseMnemonic = False
        Me.btnMoreDetail.UseVisualStyleBackColor = False
        '
        'TxtMedBatch
        '
        Me.TxtMedBatch.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtMedBatch.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtMedBatch.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtMedBatch.AllowHelp = False
        Me.TxtMedBatch.AllowsNegative = False
        Me.TxtMedBatch.AllowsSpaces = True
        Me.TxtMedBatch.AllowType = False
        Me.TxtMedBatch.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Mix
        Me.TxtMedBatch.BackColor = System.Drawing.Color.White
        Me.TxtMedBatch.BlankRowAdd = False
        Me.TxtMedBatch.CharCase = True
        Me.TxtMedBatch.ChkAll = Nothing
        Me.TxtMedBatch.conStr = Nothing
        Me.TxtMedBatch.DbCondition = ""
        Me.TxtMedBatch.DbFieldNames = New String(-1) {}
        Me.TxtMedBatch.DbFieldWidth = New Integer(-1) {}
        Me.TxtMedBatch.DbGridHeadText = New String(-1) {}
        Me.TxtMedBatch.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtMedBatch.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtMedBatch.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MDB
        Me.TxtMedBatch.DbTableName = "GGOODDET"
        Me.TxtMedBatch.DecimalsPlaces = CType(0, Short)
        Me.TxtMedBatch.EnableHelpButton = False
        Me.TxtMedBatch.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMedBatch.ForeColor = System.Drawing.Color.Black
        Me.TxtMedBatch.GrdHlp = Nothing
        Me.TxtMedBatch.GridAllowSorted = True
        Me.TxtMedBatch.HasParentCntrl = True
        Me.TxtMedBatch.HelpFieldName = ""
        Me.TxtMedBatch.HelpImage = Nothing
        Me.TxtMedBatch.HelpKeyField = ""
        Me.TxtMedBatch.InActiveBackColor = System.Drawing.Color.White
        Me.TxtMedBatch.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtMedBatch.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtMedBatch.Location = New System.Drawing.Point(415, 62)
        Me.TxtMedBatch.MaxValue = 999999999999999.0R
        Me.TxtMedBatch.MinValue = 0R
        Me.TxtMedBatch.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Str
        Me.TxtMedBatch.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Fixed
        Me.TxtMedBatch.Name = "TxtMedBatch"
        Me.TxtMedBatch.OpenHelpUp = False
        Me.TxtMedBatch.PinCode = False
        Me.TxtMedBatch.ReadOnly = True
        Me.TxtMedBatch.Size = New System.Drawing.Size(141, 21)
        Me.TxtMedBatch.TabIndex = 6
        Me.TxtMedBatch.TableName = ""
        Me.TxtMedBatch.TxtSearch = Nothing
        Me.TxtMedBatch.Visible = False
        '
        'DtDateCol
        '
        Me.DtDateCol.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtDateCol.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtDateCol.ActiveForeColor = System.Drawing.Color.Red
        Me.DtDateCol.AllowBlank = True
        Me.DtDateCol.CalOnUp = False
        Me.DtDateCol.calVisible = True
        Me.DtDateCol.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtDateCol.ForeColor = System.Drawing.Color.Black
        Me.DtDateCol.InActiveBackColor = System.Drawing.Color.White
        Me.DtDateCol.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtDateCol.InActiveForeColor = System.Drawing.Color.Black
        Me.DtDateCol.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtDateCol.Location = New System.Drawing.Point(559, 62)
        Me.DtDateCol.Mask = "00/00/0000"
        Me.DtDateCol.MaxDate = New Date(CType(0, Long))
        Me.DtDateCol.MinDate = New Date(CType(0, Long))
        Me.DtDateCol.Name = "DtDateCol"
        Me.DtDateCol.ShowCalButton = True
        Me.DtDateCol.Size = New System.Drawing.Size(69, 21)
        Me.DtDateCol.TabIndex = 7
        Me.DtDateCol.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtDateCol.ToolTipText = "Invalid Date !!"
        Me.DtDateCol.ValidatingType = GetType(Date)
        Me.DtDateCol.Visible = False
        '
        'TxtRATE
        '
        Me.TxtRATE.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtRATE.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRATE.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtRATE.AllowHelp = False
        Me.TxtRATE.AllowsNegative = False
        Me.TxtRATE.AllowsSpaces = True
        Me.TxtRATE.AllowType = False
        Me.TxtRATE.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Mix
        Me.TxtRATE.BackColor = System.Drawing.Color.White
        Me.TxtRATE.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtRATE.CharCase = False
        Me.TxtRATE.conStr = Nothing
        Me.TxtRATE.DecimalsPlaces = CType(2, Short)
        Me.TxtRATE.EnableHelpButton = False
        Me.TxtRATE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRATE.ForeColor = System.Drawing.Color.Black
        Me.TxtRATE.HasParentCntrl = True
        Me.TxtRATE.HelpFieldName = ""
        Me.TxtRATE.HelpImage = Nothing
        Me.TxtRATE.HelpKeyField = ""
        Me.TxtRATE.InActiveBackColor = System.Drawing.Color.White
        Me.TxtRATE.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRATE.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtRATE.Location = New System.Drawing.Point(559, 24)
        Me.TxtRATE.MaxValue = 999999999999999.0R
        Me.TxtRATE.MinValue = 0R
        Me.TxtRATE.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Num
        Me.TxtRATE.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Fixed
        Me.TxtRATE.Name = "TxtRATE"
        Me.TxtRATE.OpenHelpUp = False
        Me.TxtRATE.PinCode = False
        Me.TxtRATE.Size = New System.Drawing.Size(68, 21)
        Me.TxtRATE.TabIndex = 3
        Me.TxtRATE.TableName = ""
        Me.TxtRATE.Text = "0"
        Me.TxtRATE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCh3
        '
        Me.TxtCh3.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCh3.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCh3.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCh3.AllowHelp = False
        Me.TxtCh3.AllowsNegative = False
        Me.TxtCh3.AllowsSpaces = True
        Me.TxtCh3.AllowType = False
        Me.TxtCh3.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Mix
        Me.TxtCh3.CharCase = True
        Me.TxtCh3.conStr = Nothing
        Me.TxtCh3.DecimalsPlaces = CType(0, Short)
        Me.TxtCh3.EnableHelpButton = False
        Me.TxtCh3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCh3.ForeColor = System.Drawing.Color.Black
        Me.TxtCh3.HasParentCntrl = True
        Me.TxtCh3.HelpFieldName = ""
        Me.TxtCh3.HelpImage = Nothing
        Me.TxtCh3.HelpKeyField = ""
        Me.TxtCh3.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCh3.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCh3.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCh3.Location = New System.Drawing.Point(559, 62)
        Me.TxtCh3.MaxValue = 999999999999999.0R
        Me.TxtCh3.MinValue = 0R
        Me.TxtCh3.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Str
        Me.TxtCh3.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Fixed
        Me.TxtCh3.Name = "TxtCh3"
        Me.TxtCh3.OpenHelpUp = False
        Me.TxtCh3.PinCode = False
        Me.TxtCh3.Size = New System.Drawing.Size(159, 21)
        Me.TxtCh3.TabIndex = 7
        Me.TxtCh3.TableName = ""
        Me.TxtCh3.Visible = False
        '
        'TxtCh2
        '
        Me.TxtCh2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCh2.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCh2.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCh2.AllowHelp = False
        Me.TxtCh2.AllowsNegative = False
        Me.TxtCh2.AllowsSpaces = True
        Me.TxtCh2.AllowType = False
        Me.TxtCh2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Mix
        Me.TxtCh2.CharCase = True
        Me.TxtCh2.conStr = Nothing
        Me.TxtCh2.DecimalsPlaces = CType(0, Short)
        Me.TxtCh2.EnableHelpButton = False
        Me.TxtCh2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCh2.ForeColor = System.Drawing.Color.Black
        Me.TxtCh2.HasParentCntrl = True
        Me.TxtCh2.HelpFieldName = ""
        Me.TxtCh2.HelpImage = Nothing
        Me.TxtCh2.HelpKeyField = ""
        Me.TxtCh2.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCh2.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCh2.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCh2.Location = New System.Drawing.Point(415, 62)
        Me.TxtCh2.MaxValue = 999999999999999.0R
        Me.TxtCh2.MinValue = 0R
        Me.TxtCh2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Str
        Me.TxtCh2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Fixed
        Me.TxtCh2.Name = "TxtCh2"
        Me.TxtCh2.OpenHelpUp = False
        Me.TxtCh2.PinCode = False
        Me.TxtCh2.Size = New System.Drawing.Size(139, 21)
        Me.TxtCh2.TabIndex = 6
        Me.TxtCh2.TableName = ""
        Me.TxtCh2.Visible = False
        '
        'LblCh3
        '
        Me.LblCh3.AutoSize = True
        Me.LblCh3.BackColor = System.Drawing.Color.Transparent
        Me.LblCh3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCh3.Location = New System.Drawing.Point(559, 45)
        Me.LblCh3.Name = "LblCh3"
        Me.LblCh3.Size = New System.Drawing.Size(49, 15)
        Me.LblCh3.TabIndex = 665
        Me.LblCh3.Text = "Label-2"
        Me.LblCh3.Visible = False
        '
        'LblCh2
        '
        Me.LblCh2.AutoSize = True
        Me.LblCh2.BackColor = System.Drawing.Color.Transparent
        Me.LblCh2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCh2.Location = New System.Drawing.Point(414, 45)
        Me.LblCh2.Name = "LblCh2"
        Me.LblCh2.Size = New System.Drawing.Size(49, 15)
        Me.LblCh2.TabIndex = 664
        Me.LblCh2.Text = "Label-1"
        Me.LblCh2.Visible = False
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
        Me.TxtGoodsNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Mix
        Me.TxtGoodsNm.BackColor = System.Drawing.Color.White
        Me.TxtGoodsNm.BlankRowAdd = False
        Me.TxtGoodsNm.CharCase = True
        Me.TxtGoodsNm.ChkAll = Nothing
        Me.TxtGoodsNm.conStr = Nothing
        Me.TxtGoodsNm.DbCondition = ""
        Me.TxtGoodsNm.DbFieldNames = New String() {"NAME", "GCODE", "GTYPESTR", "GSTRT", "CESSRT", "DETAIL", "TYPE", "UTYPE", "SRNO"}
        Me.TxtGoodsNm.DbFieldWidth = New Integer() {200, 70, 100, 60, 60, 100, 1, 1, 1}
        Me.TxtGoodsNm.DbGridHeadText = New String() {"Goods", "Code", "Type", "GST %", "Cess %", "Detail", "Type", "UType", "Srno"}
        Me.TxtGoodsNm.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtGoodsNm.DbSourceFile = "ACCDATA.mdb"
        Me.TxtGoodsNm.DbSourceType = mySWTOOL.melraRel.DbSrcTy.DataMDB
        Me.TxtGoodsNm.DbTableName = "GGOODS"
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
        Me.TxtGoodsNm.Location = New System.Drawing.Point(11, 24)
        Me.TxtGoodsNm.MaxValue = 999999999999999.0R
        Me.TxtGoodsNm.MinValue = 0R
        Me.TxtGoodsNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Str
        Me.TxtGoodsNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Fixed
        Me.TxtGoodsNm.Name = "TxtGoodsNm"
        Me.TxtGoodsNm.OpenHelpUp = False
        Me.TxtGoodsNm.PinCode = False
        Me.TxtGoodsNm.ReadOnly = True
        Me.TxtGoodsNm.Size = New System.Drawing.Size(378, 21)
        Me.TxtGoodsNm.TabIndex = 1
        Me.TxtGoodsNm.TableName = ""
        Me.TxtGoodsNm.TxtSearch = Nothing
        '
        'BtnViewRem
        '
        Me.BtnViewRem.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnViewRem.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnViewRem.FlatAppearance.BorderSize = 2
        Me.BtnViewRem.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnViewRem.ForeColor = System.Drawing.Color.Maroon
        Me.BtnViewRem.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnViewRem.ImageKey = "(none)"
        Me.BtnViewRem.Location = New System.Drawing.Point(393, 62)
        Me.BtnViewRem.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnViewRem.Name = "BtnViewRem"
        Me.BtnViewRem.Size = New System.Drawing.Size(18, 21)
        Me.BtnViewRem.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Flat2
        Me.BtnViewRem.TabIndex = 492
        Me.BtnViewRem.TabStop = False
        Me.BtnViewRem.Text = "R"
        Me.BtnViewRem.UseVisualStyleBackColor = False
        '
        'txtGRemark
        '
        Me.txtGRemark.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtGRemark.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtGRemark.ActiveForeColor = System.Drawing.Color.Black
        Me.txtGRemark.AllowHelp = False
        Me.txtGRemark.AllowsNegative = False
        Me.txtGRemark.AllowsSpaces = True
        Me.txtGRemark.AllowType = False
        Me.txtGRemark.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Mix
        Me.txtGRemark.BackColor = System.Drawing.Color.White
        Me.txtGRemark.CharCase = True
        Me.txtGRemark.conStr = Nothing
        Me.txtGRemark.DecimalsPlaces = CType(0, Short)
        Me.txtGRemark.EnableHelpButton = False
        Me.txtGRemark.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGRemark.ForeColor = System.Drawing.Color.Black
        Me.txtGRemark.HasParentCntrl = True
        Me.txtGRemark.HelpFieldName = ""
        Me.txtGRemark.HelpImage = Nothing
        Me.txtGRemark.HelpKeyField = ""
        Me.txtGRemark.InActiveBackColor = System.Drawing.Color.White
        Me.txtGRemark.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtGRemark.InActiveForeColor = System.Drawing.Color.Black
        Me.txtGRemark.Location = New System.Drawing.Point(11, 62)
        Me.txtGRemark.MaxLength = 250
        Me.txtGRemark.MaxValue = 999999999999999.0R
        Me.txtGRemark.MinValue = 0R
        Me.txtGRemark.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Str
        Me.txtGRemark.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Fixed
        Me.txtGRemark.Name = "txtGRemark"
        Me.txtGRemark.OpenHelpUp = False
        Me.txtGRemark.PinCode = False
        Me.txtGRemark.Size = New System.Drawing.Size(379, 21)
        Me.txtGRemark.TabIndex = 5
        Me.txtGRemark.TableName = ""
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(9, 45)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(109, 15)
        Me.Label49.TabIndex = 491
        Me.Label49.Text = "Description (if any)"
        '
        'btnEditGoods
        '
        Me.btnEditGoods.BackColor = System.Drawing.Color.OldLace
        Me.btnEditGoods.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnEditGoods.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnEditGoods.FlatAppearance.BorderSize = 0
        Me.btnEditGoods.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEditGoods.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEditGoods.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEditGoods.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEditGoods.ImageKey = "(none)"
        Me.btnEditGoods.Location = New System.Drawing.Point(116, 1)
        Me.btnEditGoods.Margin = New System.Windows.Forms.Padding(0)
        Me.btnEditGoods.Name = "btnEditGoods"
        Me.btnEditGoods.Size = New System.Drawing.Size(14, 24)
        Me.btnEditGoods.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Flat2
        Me.btnEditGoods.TabIndex = 489
        Me.btnEditGoods.Text = "~"
        Me.btnEditGoods.UseVisualStyleBackColor = False
        '
        'btnAddGoods
        '
        Me.btnAddGoods.BackColor = System.Drawing.Color.OldLace
        Me.btnAddGoods.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnAddGoods.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnAddGoods.FlatAppearance.BorderSize = 0
        Me.btnAddGoods.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddGoods.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddGoods.ForeColor = System.Drawing.Color.Green
        Me.btnAddGoods.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddGoods.ImageKey = "(none)"
        Me.btnAddGoods.Location = New System.Drawing.Point(92, 1)
        Me.btnAddGoods.Margin = New System.Windows.Forms.Padding(0)
        Me.btnAddGoods.Name = "btnAddGoods"
        Me.btnAddGoods.Size = New System.Drawing.Size(24, 24)
        Me.btnAddGoods.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Flat2
        Me.btnAddGoods.TabIndex = 471
        Me.btnAddGoods.Text = "+"
        Me.btnAddGoods.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(423, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 15)
        Me.Label3.TabIndex = 361
        Me.Label3.Text = "Unit"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblUnit
        '
        Me.LblUnit.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblUnit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblUnit.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUnit.Location = New System.Drawing.Point(400, 24)
        Me.LblUnit.Name = "LblUnit"
        Me.LblUnit.Size = New System.Drawing.Size(74, 21)
        Me.LblUnit.TabIndex = 360
        Me.LblUnit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(8, 6)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(81, 15)
        Me.Label19.TabIndex = 359
        Me.Label19.Text = "Goods Name"
        '
        'TxtQTY
        '
        Me.TxtQTY.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtQTY.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQTY.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtQTY.AllowHelp = False
        Me.TxtQTY.AllowsNegative = False
        Me.TxtQTY.AllowsSpaces = True
        Me.TxtQTY.AllowType = False
        Me.TxtQTY.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Mix
        Me.TxtQTY.BackColor = System.Drawing.Color.White
        Me.TxtQTY.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtQTY.CharCase = False
        Me.TxtQTY.conStr = Nothing
        Me.TxtQTY.DecimalsPlaces = CType(3, Short)
        Me.TxtQTY.EnableHelpButton = False
        Me.TxtQTY.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtQTY.ForeColor = System.Drawing.Color.Black
        Me.TxtQTY.HasParentCntrl = True
        Me.TxtQTY.HelpFieldName = ""
        Me.TxtQTY.HelpImage = Nothing
        Me.TxtQTY.HelpKeyField = ""
        Me.TxtQTY.InActiveBackColor = System.Drawing.Color.White
        Me.TxtQTY.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQTY.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtQTY.Location = New System.Drawing.Point(480, 24)
        Me.TxtQTY.MaxValue = 999999999999999.0R
        Me.TxtQTY.MinValue = 0R
        Me.TxtQTY.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Num
        Me.TxtQTY.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Fixed
        Me.TxtQTY.Name = "TxtQTY"
        Me.TxtQTY.OpenHelpUp = False
        Me.TxtQTY.PinCode = False
        Me.TxtQTY.Size = New System.Drawing.Size(73, 21)
        Me.TxtQTY.TabIndex = 2
        Me.TxtQTY.TableName = ""
        Me.TxtQTY.Text = "0"
        Me.TxtQTY.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RdRate
        '
        Me.RdRate.AutoSize = True
        Me.RdRate.Checked = True
        Me.RdRate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdRate.Location = New System.Drawing.Point(559, 4)
        Me.RdRate.Name = "RdRate"
        Me.RdRate.Size = New System.Drawing.Size(51, 19)
        Me.RdRate.TabIndex = 5
        Me.RdRate.TabStop = True
        Me.RdRate.Text = "Rate"
        Me.RdRate.UseVisualStyleBackColor = True
        '
        'LblQTY
        '
        Me.LblQTY.AutoSize = True
        Me.LblQTY.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblQTY.Location = New System.Drawing.Point(480, 6)
        Me.LblQTY.Name = "LblQTY"
        Me.LblQTY.Size = New System.Drawing.Size(51, 15)
        Me.LblQTY.TabIndex = 357
        Me.LblQTY.Text = "Quantity"
        '
        'RdValue
        '
        Me.RdValue.AutoSize = True
        Me.RdValue.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdValue.Location = New System.Drawing.Point(634, 4)
        Me.RdValue.Name = "RdValue"
        Me.RdValue.Size = New System.Drawing.Size(84, 19)
        Me.RdValue.TabIndex = 6
        Me.RdValue.Text = "Total Value"
        Me.RdValue.UseVisualStyleBackColor = True
        '
        'BtnGSave
        '
        Me.BtnGSave.BackColor = System.Drawing.Color.White
        Me.BtnGSave.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnGSave.FlatAppearance.BorderSize = 2
        Me.BtnGSave.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGSave.ForeColor = System.Drawing.Color.Maroon
        Me.BtnGSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnGSave.ImageKey = "(none)"
        Me.BtnGSave.Location = New System.Drawing.Point(723, 6)
        Me.BtnGSave.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnGSave.Name = "BtnGSave"
        Me.BtnGSave.Size = New System.Drawing.Size(72, 42)
        Me.BtnGSave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Flat2
        Me.BtnGSave.TabIndex = 8
        Me.BtnGSave.Text = "F5. Save" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "& Next"
        Me.BtnGSave.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnGSave.UseMnemonic = False
        Me.BtnGSave.UseVisualStyleBackColor = False
        '
        'TxtGTOTAL
        '
        Me.TxtGTOTAL.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGTOTAL.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGTOTAL.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGTOTAL.AllowHelp = False
        Me.TxtGTOTAL.AllowsNegative = False
        Me.TxtGTOTAL.AllowsSpaces = True
        Me.TxtGTOTAL.AllowType = False
        Me.TxtGTOTAL.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Mix
        Me.TxtGTOTAL.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxtGTOTAL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtGTOTAL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtGTOTAL.CharCase = False
        Me.TxtGTOTAL.conStr = Nothing
        Me.TxtGTOTAL.DecimalsPlaces = CType(3, Short)
        Me.TxtGTOTAL.Enabled = False
        Me.TxtGTOTAL.EnableHelpButton = False
        Me.TxtGTOTAL.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGTOTAL.ForeColor = System.Drawing.Color.Black
        Me.TxtGTOTAL.HasParentCntrl = True
        Me.TxtGTOTAL.HelpFieldName = ""
        Me.TxtGTOTAL.HelpImage = Nothing
        Me.TxtGTOTAL.HelpKeyField = ""
        Me.TxtGTOTAL.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGTOTAL.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGTOTAL.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGTOTAL.Location = New System.Drawing.Point(634, 24)
        Me.TxtGTOTAL.MaxValue = 999999999999999.0R
        Me.TxtGTOTAL.MinValue = 0R
        Me.TxtGTOTAL.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Num
        Me.TxtGTOTAL.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Fixed
        Me.TxtGTOTAL.Name = "TxtGTOTAL"
        Me.TxtGTOTAL.OpenHelpUp = False
        Me.TxtGTOTAL.PinCode = False
        Me.TxtGTOTAL.Size = New System.Drawing.Size(84, 21)
        Me.TxtGTOTAL.TabIndex = 4
        Me.TxtGTOTAL.TableName = ""
        Me.TxtGTOTAL.Text = "0"
        Me.TxtGTOTAL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtOrdNo
        '
        Me.TxtOrdNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtOrdNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOrdNo.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtOrdNo.AllowHelp = False
        Me.TxtOrdNo.AllowsNegative = False
        Me.TxtOrdNo.AllowsSpaces = True
        Me.TxtOrdNo.AllowType = False
        Me.TxtOrdNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Mix
        Me.TxtOrdNo.CharCase = True
        Me.TxtOrdNo.conStr = Nothing
        Me.TxtOrdNo.DecimalsPlaces = CType(0, Short)
        Me.TxtOrdNo.EnableHelpButton = False
        Me.TxtOrdNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOrdNo.ForeColor = System.Drawing.Color.Black
        Me.TxtOrdNo.HasParentCntrl = True
        Me.TxtOrdNo.HelpFieldName = ""
        Me.TxtOrdNo.HelpImage = Nothing
        Me.TxtOrdNo.HelpKeyField = ""
        Me.TxtOrdNo.InActiveBackColor = System.Drawing.Color.White
        Me.TxtOrdNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOrdNo.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtOrdNo.Location = New System.Drawing.Point(303, 41)
        Me.TxtOrdNo.MaxValue = 999999999999999.0R
        Me.TxtOrdNo.MinValue = 0R
        Me.TxtOrdNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Str
        Me.TxtOrdNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Fixed
        Me.TxtOrdNo.Name = "TxtOrdNo"
        Me.TxtOrdNo.OpenHelpUp = False
        Me.TxtOrdNo.PinCode = False
        Me.TxtOrdNo.Size = New System.Drawing.Size(87, 21)
        Me.TxtOrdNo.TabIndex = 4
        Me.TxtOrdNo.TableName = ""
        '
        'Btnsave
        '
        Me.Btnsave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btnsave.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.Btnsave.FlatAppearance.BorderSize = 2
        Me.Btnsave.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btnsave.ForeColor = System.Drawing.Color.Maroon
        Me.Btnsave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btnsave.ImageKey = "(none)"
        Me.Btnsave.Location = New System.Drawing.Point(725, 418)
        Me.Btnsave.Margin = New System.Windows.Forms.Padding(0)
        Me.Btnsave.Name = "Btnsave"
        Me.Btnsave.Size = New System.Drawing.Size(66, 59)
        Me.Btnsave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Flat2
        Me.Btnsave.TabIndex = 370
        Me.Btnsave.TabStop = False
        Me.Btnsave.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Save" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Challan"
        Me.Btnsave.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Btnsave.UseVisualStyleBackColor = False
        '
        'DtORDDATE
        '
        Me.DtORDDATE.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtORDDATE.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtORDDATE.ActiveForeColor = System.Drawing.Color.Red
        Me.DtORDDATE.AllowBlank = True
        Me.DtORDDATE.CalOnUp = False
        Me.DtORDDATE.calVisible = True
        Me.DtORDDATE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtORDDATE.ForeColor = System.Drawing.Color.Black
        Me.DtORDDATE.InActiveBackColor = System.Drawing.Color.White
        Me.DtORDDATE.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtORDDATE.InActiveForeColor = System.Drawing.Color.Black
        Me.DtORDDATE.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtORDDATE.Location = New System.Drawing.Point(223, 41)
        Me.DtORDDATE.Mask = "00/00/0000"
        Me.DtORDDATE.MaxDate = New Date(CType(0, Long))
        Me.DtORDDATE.MinDate = New Date(CType(0, Long))
        Me.DtORDDATE.Name = "DtORDDATE"
        Me.DtORDDATE.ShowCalButton = True
        Me.DtORDDATE.Size = New System.Drawing.Size(69, 21)
        Me.DtORDDATE.TabIndex = 3
        Me.DtORDDATE.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtORDDATE.ToolTipText = "Invalid Date !!"
    End Sub

End Class
End Namespace
