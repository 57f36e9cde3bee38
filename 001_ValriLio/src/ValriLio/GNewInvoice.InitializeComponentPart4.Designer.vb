Namespace ValriLio
Partial Class GNewInvoice
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GNewInvoice))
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
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.LblDISCP.TabIndex = 112
        Me.LblDISCP.Text = "Item Discount (if any)"
        Me.cboRndType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRndType.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboRndType.FormattingEnabled = True
        Me.cboRndType.Items.AddRange(New Object() {"Nearest", "Up", "Down", "No", "Manual"})
        Me.cboRndType.Location = New System.Drawing.Point(182, 216)
        Me.cboRndType.Name = "cboRndType"
        Me.cboRndType.Size = New System.Drawing.Size(72, 22)
        Me.cboRndType.TabIndex = 38
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(13, 102)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(121, 15)
        Me.Label44.TabIndex = 411
        Me.Label44.Text = "Total Value with GST "
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(13, 126)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(136, 15)
        Me.Label42.TabIndex = 409
        Me.Label42.Text = "Invoice Discount (if any)"
        '
        'LblAGENT
        '
        Me.LblAGENT.AutoSize = True
        Me.LblAGENT.BackColor = System.Drawing.Color.Transparent
        Me.LblAGENT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAGENT.Location = New System.Drawing.Point(440, 122)
        Me.LblAGENT.Name = "LblAGENT"
        Me.LblAGENT.Size = New System.Drawing.Size(38, 15)
        Me.LblAGENT.TabIndex = 529
        Me.LblAGENT.Text = "Agent"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(440, 151)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(45, 15)
        Me.Label38.TabIndex = 399
        Me.Label38.Text = "LR No."
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(213, 179)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(45, 15)
        Me.Label36.TabIndex = 398
        Me.Label36.Text = "Weight"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(472, 43)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 15)
        Me.Label7.TabIndex = 391
        Me.Label7.Text = "GST No."
        '
        'TxtSuppNm
        '
        Me.TxtSuppNm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSuppNm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSuppNm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSuppNm.AllowHelp = False
        Me.TxtSuppNm.AllowsNegative = False
        Me.TxtSuppNm.AllowsSpaces = True
        Me.TxtSuppNm.AllowType = False
        Me.TxtSuppNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Proper
        Me.TxtSuppNm.BackColor = System.Drawing.Color.White
        Me.TxtSuppNm.CharCase = True
        Me.TxtSuppNm.conStr = Nothing
        Me.TxtSuppNm.DecimalsPlaces = CType(0, Short)
        Me.TxtSuppNm.EnableHelpButton = False
        Me.TxtSuppNm.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSuppNm.ForeColor = System.Drawing.Color.Black
        Me.TxtSuppNm.HasParentCntrl = True
        Me.TxtSuppNm.HelpFieldName = ""
        Me.TxtSuppNm.HelpImage = Nothing
        Me.TxtSuppNm.HelpKeyField = ""
        Me.TxtSuppNm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSuppNm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSuppNm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSuppNm.Location = New System.Drawing.Point(100, 64)
        Me.TxtSuppNm.MaxValue = 999999999999999.0R
        Me.TxtSuppNm.MinValue = 0R
        Me.TxtSuppNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.False
        Me.TxtSuppNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NA
        Me.TxtSuppNm.Name = "TxtSuppNm"
        Me.TxtSuppNm.OpenHelpUp = False
        Me.TxtSuppNm.PinCode = False
        Me.TxtSuppNm.ReadOnly = True
        Me.TxtSuppNm.Size = New System.Drawing.Size(299, 20)
        Me.TxtSuppNm.TabIndex = 5
        Me.TxtSuppNm.TableName = ""
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.White
        Me.Label46.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(596, 445)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(49, 15)
        Me.Label46.TabIndex = 540
        Me.Label46.Text = "Amount"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.White
        Me.Label24.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(596, 421)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(33, 15)
        Me.Label24.TabIndex = 539
        Me.Label24.Text = "Rate"
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.White
        Me.Label43.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(588, 373)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(139, 98)
        Me.Label43.TabIndex = 526
        Me.Label43.Text = "Commission"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TxtTransNm
        '
        Me.TxtTransNm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtTransNm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTransNm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTransNm.AllowHelp = False
        Me.TxtTransNm.AllowsNegative = False
        Me.TxtTransNm.AllowsSpaces = True
        Me.TxtTransNm.AllowType = False
        Me.TxtTransNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Proper
        Me.TxtTransNm.BackColor = System.Drawing.Color.White
        Me.TxtTransNm.CharCase = True
        Me.TxtTransNm.conStr = Nothing
        Me.TxtTransNm.DecimalsPlaces = CType(0, Short)
        Me.TxtTransNm.EnableHelpButton = False
        Me.TxtTransNm.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTransNm.ForeColor = System.Drawing.Color.Black
        Me.TxtTransNm.HasParentCntrl = True
        Me.TxtTransNm.HelpFieldName = ""
        Me.TxtTransNm.HelpImage = Nothing
        Me.TxtTransNm.HelpKeyField = ""
        Me.TxtTransNm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtTransNm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTransNm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTransNm.Location = New System.Drawing.Point(100, 148)
        Me.TxtTransNm.MaxValue = 999999999999999.0R
        Me.TxtTransNm.MinValue = 0R
        Me.TxtTransNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.False
        Me.TxtTransNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NA
        Me.TxtTransNm.Name = "TxtTransNm"
        Me.TxtTransNm.OpenHelpUp = False
        Me.TxtTransNm.PinCode = False
        Me.TxtTransNm.ReadOnly = True
        Me.TxtTransNm.Size = New System.Drawing.Size(299, 20)
        Me.TxtTransNm.TabIndex = 17
        Me.TxtTransNm.TableName = ""
        '
        'TxtSuppGroup
        '
        Me.TxtSuppGroup.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSuppGroup.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSuppGroup.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSuppGroup.AllowHelp = False
        Me.TxtSuppGroup.AllowsNegative = False
        Me.TxtSuppGroup.AllowsSpaces = True
        Me.TxtSuppGroup.AllowType = False
        Me.TxtSuppGroup.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Proper
        Me.TxtSuppGroup.BackColor = System.Drawing.Color.White
        Me.TxtSuppGroup.CharCase = True
        Me.TxtSuppGroup.conStr = Nothing
        Me.TxtSuppGroup.DecimalsPlaces = CType(0, Short)
        Me.TxtSuppGroup.EnableHelpButton = False
        Me.TxtSuppGroup.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSuppGroup.ForeColor = System.Drawing.Color.Black
        Me.TxtSuppGroup.HasParentCntrl = True
        Me.TxtSuppGroup.HelpFieldName = ""
        Me.TxtSuppGroup.HelpImage = Nothing
        Me.TxtSuppGroup.HelpKeyField = ""
        Me.TxtSuppGroup.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSuppGroup.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSuppGroup.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSuppGroup.Location = New System.Drawing.Point(704, 64)
        Me.TxtSuppGroup.MaxLength = 10
        Me.TxtSuppGroup.MaxValue = 999999999999999.0R
        Me.TxtSuppGroup.MinValue = 0R
        Me.TxtSuppGroup.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.False
        Me.TxtSuppGroup.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NA
        Me.TxtSuppGroup.Name = "TxtSuppGroup"
        Me.TxtSuppGroup.OpenHelpUp = False
        Me.TxtSuppGroup.PinCode = False
        Me.TxtSuppGroup.ReadOnly = True
        Me.TxtSuppGroup.Size = New System.Drawing.Size(62, 21)
        Me.TxtSuppGroup.TabIndex = 6
        Me.TxtSuppGroup.TableName = ""
        '
        'btnSuppGroup
        '
        Me.btnSuppGroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnSuppGroup.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnSuppGroup.FlatAppearance.BorderSize = 2
        Me.btnSuppGroup.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSuppGroup.ForeColor = System.Drawing.Color.Black
        Me.btnSuppGroup.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSuppGroup.ImageKey = "(none)"
        Me.btnSuppGroup.Location = New System.Drawing.Point(767, 65)
        Me.btnSuppGroup.Margin = New System.Windows.Forms.Padding(0)
        Me.btnSuppGroup.Name = "btnSuppGroup"
        Me.btnSuppGroup.Size = New System.Drawing.Size(21, 20)
        Me.btnSuppGroup.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style1
        Me.btnSuppGroup.TabIndex = 640
        Me.btnSuppGroup.TabStop = False
        Me.btnSuppGroup.Text = "..."
        Me.btnSuppGroup.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnSuppGroup.UseVisualStyleBackColor = False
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
        Me.btn_exit.Location = New System.Drawing.Point(770, 3)
        Me.btn_exit.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_exit.Name = "btn_exit"
        Me.btn_exit.Size = New System.Drawing.Size(26, 26)
        Me.btn_exit.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style1
        Me.btn_exit.TabIndex = 105
        Me.btn_exit.TabStop = False
        Me.btn_exit.Text = "X"
        Me.btn_exit.UseVisualStyleBackColor = False
        '
        'LblTitle
        '
        Me.LblTitle.BackColor = System.Drawing.Color.Gainsboro
        Me.LblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblTitle.Location = New System.Drawing.Point(0, 0)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(800, 30)
        Me.LblTitle.TabIndex = 104
        Me.LblTitle.Text = "AGENCY INVOICE ENTRY"
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnlgrid
        '
        Me.Pnlgrid.BtnPrnt = Me.BtnPrnt
        Me.Pnlgrid.BtnQry = Me.BtnQry
        Me.Pnlgrid.Controls.Add(Me.TxtFTranNm)
        Me.Pnlgrid.Controls.Add(Me.Label23)
        Me.Pnlgrid.Controls.Add(Me.Label37)
        Me.Pnlgrid.Controls.Add(Me.cmbPrintFormat)
        Me.Pnlgrid.Controls.Add(Me.TxtFCustNm)
        Me.Pnlgrid.Controls.Add(Me.Label34)
        Me.Pnlgrid.Controls.Add(Me.CboFPState)
        Me.Pnlgrid.Controls.Add(Me.lblFPState)
        Me.Pnlgrid.Controls.Add(Me.LblTotInv)
        Me.Pnlgrid.Controls.Add(Me.DGrdLst)
        Me.Pnlgrid.Controls.Add(Me.TxtSearch)
        Me.Pnlgrid.Controls.Add(Me.Label31)
        Me.Pnlgrid.Controls.Add(Me.CboFBType)
        Me.Pnlgrid.Controls.Add(Me.Label14)
        Me.Pnlgrid.Controls.Add(Me.LblTInvVal)
        Me.Pnlgrid.Controls.Add(Me.CboMonth)
        Me.Pnlgrid.Controls.Add(Me.LblTAddCharg)
        Me.Pnlgrid.Controls.Add(Me.LblTGross)
        Me.Pnlgrid.Controls.Add(Me.LblTTax)
        Me.Pnlgrid.Controls.Add(Me.BtnPrintInv)
        Me.Pnlgrid.Controls.Add(Me.Label17)
        Me.Pnlgrid.Controls.Add(Me.Label27)
        Me.Pnlgrid.Controls.Add(Me.BtnNew)
        Me.Pnlgrid.Controls.Add(Me.BtnMod)
        Me.Pnlgrid.Controls.Add(Me.BtnRem)
        Me.Pnlgrid.Controls.Add(Me.BtnPrnt)
        Me.Pnlgrid.Controls.Add(Me.BtnExit)
        Me.Pnlgrid.Controls.Add(Me.Label20)
        Me.Pnlgrid.Controls.Add(Me.Label29)
        Me.Pnlgrid.Controls.Add(Me.Label22)
        Me.Pnlgrid.Controls.Add(Me.TxtFSupnm)
        Me.Pnlgrid.Controls.Add(Me.Label35)
        Me.Pnlgrid.Controls.Add(Me.BtnQry)
        Me.Pnlgrid.Controls.Add(Me.Label41)
        Me.Pnlgrid.DbFieldNames = Nothing
        Me.Pnlgrid.DbPassword = ""
        Me.Pnlgrid.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        Me.Pnlgrid.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Mdb
        Me.Pnlgrid.DbTableName = "GPURCH"
        Me.Pnlgrid.DesignChngOn = False
        Me.Pnlgrid.DGrdLst = Me.DGrdLst
        Me.Pnlgrid.Location = New System.Drawing.Point(0, 33)
        Me.Pnlgrid.Name = "Pnlgrid"
        Me.Pnlgrid.SetDbFldToQry = False
        Me.Pnlgrid.Size = New System.Drawing.Size(800, 484)
        Me.Pnlgrid.TabIndex = 108
        Me.Pnlgrid.TxtSearch = Me.TxtSearch
        '
        'BtnPrnt
        '
        Me.BtnPrnt.BackColor = System.Drawing.Color.White
        Me.BtnPrnt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPrnt.Image = CType(resources.GetObject("BtnPrnt.Image"), System.Drawing.Image)
        Me.BtnPrnt.Location = New System.Drawing.Point(584, 378)
        Me.BtnPrnt.Name = "BtnPrnt"
        Me.BtnPrnt.Size = New System.Drawing.Size(68, 40)
        Me.BtnPrnt.TabIndex = 7
        Me.BtnPrnt.Text = "F8" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Print"
        Me.BtnPrnt.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnPrnt.UseVisualStyleBackColor = False
        '
        'BtnQry
        '
        Me.BtnQry.BackColor = System.Drawing.Color.White
        Me.BtnQry.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnQry.Image = CType(resources.GetObject("BtnQry.Image"), System.Drawing.Image)
        Me.BtnQry.Location = New System.Drawing.Point(654, 378)
        Me.BtnQry.Name = "BtnQry"
        Me.BtnQry.Size = New System.Drawing.Size(69, 40)
        Me.BtnQry.TabIndex = 6
        Me.BtnQry.Text = "F9" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Query"
        Me.BtnQry.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnQry.UseVisualStyleBackColor = False
        '
        'TxtFTranNm
        '
        Me.TxtFTranNm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtFTranNm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtFTranNm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtFTranNm.AllowHelp = False
        Me.TxtFTranNm.AllowsNegative = False
        Me.TxtFTranNm.AllowsSpaces = True
        Me.TxtFTranNm.AllowType = False
        Me.TxtFTranNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Proper
        Me.TxtFTranNm.BackColor = System.Drawing.Color.White
        Me.TxtFTranNm.BlankRowAdd = True
        Me.TxtFTranNm.CharCase = True
        Me.TxtFTranNm.ChkAll = Nothing
        Me.TxtFTranNm.conStr = Nothing
        Me.TxtFTranNm.DbCondition = "TYPE=1"
        Me.TxtFTranNm.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "CLBAL", "TYPE", "SRNO"}
        Me.TxtFTranNm.DbFieldWidth = New Integer() {350, 120, 120, 1, 1}
        Me.TxtFTranNm.DbGridHeadText = New String() {"Transporter A/c", "A/c Type", "Balance", "Type", "Srno"}
        Me.TxtFTranNm.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtFTranNm.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtFTranNm.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Mdb
        Me.TxtFTranNm.DbTableName = "BALANCE"
        Me.TxtFTranNm.DecimalsPlaces = CType(0, Short)
        Me.TxtFTranNm.EnableHelpButton = False
        Me.TxtFTranNm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFTranNm.ForeColor = System.Drawing.Color.Black
        Me.TxtFTranNm.GrdHlp = Nothing
        Me.TxtFTranNm.GridAllowSorted = True
        Me.TxtFTranNm.HasParentCntrl = True
        Me.TxtFTranNm.HelpFieldName = ""
        Me.TxtFTranNm.HelpImage = Nothing
        Me.TxtFTranNm.HelpKeyField = ""
        Me.TxtFTranNm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtFTranNm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtFTranNm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtFTranNm.Location = New System.Drawing.Point(643, 460)
        Me.TxtFTranNm.MaxValue = 999999999999999.0R
        Me.TxtFTranNm.MinValue = 0R
        Me.TxtFTranNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.False
        Me.TxtFTranNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NA
        Me.TxtFTranNm.Name = "TxtFTranNm"
        Me.TxtFTranNm.OpenHelpUp = True
        Me.TxtFTranNm.PinCode = False
        Me.TxtFTranNm.ReadOnly = True
        Me.TxtFTranNm.Size = New System.Drawing.Size(154, 21)
        Me.TxtFTranNm.TabIndex = 530
        Me.TxtFTranNm.TableName = ""
        Me.TxtFTranNm.TxtSearch = Nothing
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(187, 378)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(46, 15)
        Me.Label23.TabIndex = 393
        Me.Label23.Text = "Format"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label37.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(571, 463)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(71, 15)
        Me.Label37.TabIndex = 531
        Me.Label37.Text = "Transporter"
        '
        'cmbPrintFormat
        '
        Me.cmbPrintFormat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPrintFormat.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbPrintFormat.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPrintFormat.FormattingEnabled = True
        Me.cmbPrintFormat.Items.AddRange(New Object() {"Single", "Multiple"})
        Me.cmbPrintFormat.Location = New System.Drawing.Point(190, 393)
        Me.cmbPrintFormat.Name = "cmbPrintFormat"
        Me.cmbPrintFormat.Size = New System.Drawing.Size(81, 23)
        Me.cmbPrintFormat.TabIndex = 392
        '
        'TxtFCustNm
        '
        Me.TxtFCustNm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtFCustNm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtFCustNm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtFCustNm.AllowHelp = False
        Me.TxtFCustNm.AllowsNegative = False
        Me.TxtFCustNm.AllowsSpaces = True
        Me.TxtFCustNm.AllowType = False
        Me.TxtFCustNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Proper
        Me.TxtFCustNm.BackColor = System.Drawing.Color.White
        Me.TxtFCustNm.BlankRowAdd = True
        Me.TxtFCustNm.CharCase = True
        Me.TxtFCustNm.ChkAll = Nothing
        Me.TxtFCustNm.conStr = Nothing
        Me.TxtFCustNm.DbCondition = ""
        Me.TxtFCustNm.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "GSTNO", "CLBAL", "TYPE", "SRNO"}
        Me.TxtFCustNm.DbFieldWidth = New Integer() {250, 60, 120, 120, 1, 1}
        Me.TxtFCustNm.DbGridHeadText = New String() {"Party A/c", "A/c Type", "GST No.", "Balance", "Type", "Srno"}
        Me.TxtFCustNm.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtFCustNm.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtFCustNm.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Mdb
        Me.TxtFCustNm.DbTableName = "BALANCE"
        Me.TxtFCustNm.DecimalsPlaces = CType(0, Short)
        Me.TxtFCustNm.EnableHelpButton = False
        Me.TxtFCustNm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFCustNm.ForeColor = System.Drawing.Color.Black
        Me.TxtFCustNm.GrdHlp = Nothing
        Me.TxtFCustNm.GridAllowSorted = True
        Me.TxtFCustNm.HasParentCntrl = True
        Me.TxtFCustNm.HelpFieldName = ""
        Me.TxtFCustNm.HelpImage = Nothing
        Me.TxtFCustNm.HelpKeyField = ""
        Me.TxtFCustNm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtFCustNm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtFCustNm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtFCustNm.Location = New System.Drawing.Point(348, 459)
        Me.TxtFCustNm.MaxValue = 999999999999999.0R
        Me.TxtFCustNm.MinValue = 0R
        Me.TxtFCustNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.False
        Me.TxtFCustNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NA
        Me.TxtFCustNm.Name = "TxtFCustNm"
        Me.TxtFCustNm.OpenHelpUp = True
        Me.TxtFCustNm.PinCode = False
        Me.TxtFCustNm.ReadOnly = True
        Me.TxtFCustNm.Size = New System.Drawing.Size(221, 21)
        Me.TxtFCustNm.TabIndex = 390
        Me.TxtFCustNm.TableName = ""
        Me.TxtFCustNm.TxtSearch = Nothing
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label34.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(285, 462)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(62, 15)
        Me.Label34.TabIndex = 391
        Me.Label34.Text = "Customer"
        '
        'CboFPState
        '
        Me.CboFPState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboFPState.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboFPState.FormattingEnabled = True
        Me.CboFPState.Location = New System.Drawing.Point(285, 431)
        Me.CboFPState.Name = "CboFPState"
        Me.CboFPState.Size = New System.Drawing.Size(141, 23)
        Me.CboFPState.TabIndex = 370
        '
        'lblFPState
        '
        Me.lblFPState.AutoSize = True
        Me.lblFPState.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblFPState.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFPState.Location = New System.Drawing.Point(246, 435)
        Me.lblFPState.Name = "lblFPState"
        Me.lblFPState.Size = New System.Drawing.Size(38, 15)
        Me.lblFPState.TabIndex = 371
        Me.lblFPState.Text = "Place"
        '
        'LblTotInv
        '
        Me.LblTotInv.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblTotInv.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotInv.Location = New System.Drawing.Point(61, 380)
        Me.LblTotInv.Name = "LblTotInv"
        Me.LblTotInv.Size = New System.Drawing.Size(43, 35)
        Me.LblTotInv.TabIndex = 369
        Me.LblTotInv.Text = "0"
        Me.LblTotInv.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DGrdLst
        '
        Me.DGrdLst.AllowUserToAddRows = False
        Me.DGrdLst.AllowUserToResizeRows = False
        Me.DGrdLst.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DGrdLst.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGrdLst.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgMARK, Me.DgBTYPESTR, Me.DgSUPNM, Me.DgSGSTNO, Me.DgDATE, Me.DDgDATE, Me.DgBILL, Me.DgPARTYNM, Me.DgPGSTNo, Me.DgPSTATE, Me.DgAMOUNT, Me.DgREMARK, Me.DgAMTAFTDISC, Me.DgRTOTTAX, Me.DgRAddCharge, Me.DgBTYPE, Me.DgPARTY, Me.DgSUPID, Me.DgCommAMT, Me.DgComType, Me.DgNBales, Me.DgTransNM, Me.DgSRNO})
        Me.DGrdLst.Location = New System.Drawing.Point(1, -1)
        Me.DGrdLst.MultiSelect = False
        Me.DGrdLst.Name = "DGrdLst"
        Me.DGrdLst.RowHeadersWidth = 10
        Me.DGrdLst.Size = New System.Drawing.Size(796, 377)
        Me.DGrdLst.TabIndex = 0
        '
        'DgMARK
        '
        Me.DgMARK.DataPropertyName = "MARK"
        Me.DgMARK.HeaderText = "P"
        Me.DgMARK.Name = "DgMARK"
        Me.DgMARK.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DgMARK.Width = 30
        '
        'DgBTYPESTR
        '
        Me.DgBTYPESTR.DataPropertyName = "BTYPESTR"
        Me.DgBTYPESTR.HeaderText = "S/I"
        Me.DgBTYPESTR.Name = "DgBTYPESTR"
        Me.DgBTYPESTR.ReadOnly = True
        Me.DgBTYPESTR.Width = 30
        '
        'DgSUPNM
        '
        Me.DgSUPNM.DataPropertyName = "SUPNM"
        Me.DgSUPNM.HeaderText = "Supplier"
        Me.DgSUPNM.Name = "DgSUPNM"
        Me.DgSUPNM.ReadOnly = True
        '
        'DgSGSTNO
        '
        Me.DgSGSTNO.DataPropertyName = "SGSTNO"
        Me.DgSGSTNO.HeaderText = "GSTIN"
        Me.DgSGSTNO.Name = "DgSGSTNO"
        Me.DgSGSTNO.ReadOnly = True
        '
        'DgDATE
        '
        Me.DgDATE.DataPropertyName = "INVDATE"
        Me.DgDATE.HeaderText = "Date"
        Me.DgDATE.Name = "DgDATE"
        Me.DgDATE.ReadOnly = True
        Me.DgDATE.Visible = False
        Me.DgDATE.Width = 75
        '
        'DDgDATE
        '
        Me.DDgDATE.DataPropertyName = "DINVDATE"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.Format = "dd/MM/yyyy"
        Me.DDgDATE.DefaultCellStyle = DataGridViewCellStyle1
        Me.DDgDATE.HeaderText = "Date"
        Me.DDgDATE.Name = "DDgDATE"
        Me.DDgDATE.ReadOnly = True
        Me.DDgDATE.Width = 75
        '
        'DgBILL
        '
        Me.DgBILL.DataPropertyName = "INVNO"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgBILL.DefaultCellStyle = DataGridViewCellStyle2
        Me.DgBILL.HeaderText = "Invoice No."
        Me.DgBILL.Name = "DgBILL"
        Me.DgBILL.ReadOnly = True
        Me.DgBILL.Width = 80
        '
        'DgPARTYNM
        '
        Me.DgPARTYNM.DataPropertyName = "CUSTNM"
        Me.DgPARTYNM.HeaderText = "Customer"
        Me.DgPARTYNM.Name = "DgPARTYNM"
        Me.DgPARTYNM.ReadOnly = True
        '
        'DgPGSTNo
        '
        Me.DgPGSTNo.DataPropertyName = "CGSTNo"
        Me.DgPGSTNo.HeaderText = "GSTIN"
        Me.DgPGSTNo.Name = "DgPGSTNo"
        Me.DgPGSTNo.ReadOnly = True
        '
        'DgPSTATE
        '
        Me.DgPSTATE.DataPropertyName = "CSTATE"
        Me.DgPSTATE.HeaderText = "State"
        Me.DgPSTATE.Name = "DgPSTATE"
        Me.DgPSTATE.ReadOnly = True
        '
        'DgAMOUNT
        '
        Me.DgAMOUNT.DataPropertyName = "AMOUNT"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgAMOUNT.DefaultCellStyle = DataGridViewCellStyle3
        Me.DgAMOUNT.HeaderText = "Invoice Amount"
        Me.DgAMOUNT.Name = "DgAMOUNT"
        Me.DgAMOUNT.ReadOnly = True
        '
        'DgREMARK
        '
        Me.DgREMARK.DataPropertyName = "REMARK"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgREMARK.DefaultCellStyle = DataGridViewCellStyle4
        Me.DgREMARK.HeaderText = "Remark"
        Me.DgREMARK.Name = "DgREMARK"
        Me.DgREMARK.ReadOnly = True
        '
        'DgAMTAFTDISC
        '
        Me.DgAMTAFTDISC.DataPropertyName = "AMTAFTDISC"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgAMTAFTDISC.DefaultCellStyle = DataGridViewCellStyle5
        Me.DgAMTAFTDISC.HeaderText = "Goods Value"
        Me.DgAMTAFTDISC.Name = "DgAMTAFTDISC"
        Me.DgAMTAFTDISC.ReadOnly = True
        Me.DgAMTAFTDISC.Width = 80
        '
        'DgRTOTTAX
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgRTOTTAX.DefaultCellStyle = DataGridViewCellStyle6
        Me.DgRTOTTAX.HeaderText = "Total Tax"
        Me.DgRTOTTAX.Name = "DgRTOTTAX"
        Me.DgRTOTTAX.ReadOnly = True
        Me.DgRTOTTAX.Width = 80
        '
        'DgRAddCharge
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgRAddCharge.DefaultCellStyle = DataGridViewCellStyle7
        Me.DgRAddCharge.HeaderText = "Additional Charge"
        Me.DgRAddCharge.Name = "DgRAddCharge"
        Me.DgRAddCharge.ReadOnly = True
        '
        'DgBTYPE
        '
        Me.DgBTYPE.DataPropertyName = "BTYPE"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgBTYPE.DefaultCellStyle = DataGridViewCellStyle8
        Me.DgBTYPE.HeaderText = "BType"
        Me.DgBTYPE.Name = "DgBTYPE"
        Me.DgBTYPE.ReadOnly = True
        Me.DgBTYPE.Visible = False
        Me.DgBTYPE.Width = 25
        '
        'DgPARTY
        '
        Me.DgPARTY.DataPropertyName = "CUSTID"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgPARTY.DefaultCellStyle = DataGridViewCellStyle9
        Me.DgPARTY.HeaderText = "Customer ID"
        Me.DgPARTY.Name = "DgPARTY"
        Me.DgPARTY.ReadOnly = True
        Me.DgPARTY.Width = 5
        '
        'DgSUPID
        '
        Me.DgSUPID.DataPropertyName = "SUPID"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgSUPID.DefaultCellStyle = DataGridViewCellStyle10
        Me.DgSUPID.HeaderText = "Supplier Id"
        Me.DgSUPID.Name = "DgSUPID"
        Me.DgSUPID.ReadOnly = True
        Me.DgSUPID.Width = 5
        '
        'DgCommAMT
        '
        Me.DgCommAMT.HeaderText = "Commission"
        Me.DgCommAMT.Name = "DgCommAMT"
        Me.DgCommAMT.ReadOnly = True
        '
        'DgComType
        '
        Me.DgComType.HeaderText = "C-Type"
        Me.DgComType.Name = "DgComType"
        Me.DgComType.ReadOnly = True
        '
        'DgNBales
        '
        Me.DgNBales.HeaderText = "No.of Bales"
        Me.DgNBales.Name = "DgNBales"
        Me.DgNBales.ReadOnly = True
        '
        'DgTransNM
        '
        Me.DgTransNM.HeaderText = "Transporter"
        Me.DgTransNM.Name = "DgTransNM"
        Me.DgTransNM.ReadOnly = True
        '
        'DgSRNO
        '
        Me.DgSRNO.DataPropertyName = "SRNO"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgSRNO.DefaultCellStyle = DataGridViewCellStyle11
        Me.DgSRNO.HeaderText = "SrNo."
        Me.DgSRNO.Name = "DgSRNO"
        Me.DgSRNO.ReadOnly = True
        Me.DgSRNO.Width = 5
        '
        'TxtSearch
        '
        Me.TxtSearch.Location = New System.Drawing.Point(5, 397)
        Me.TxtSearch.Name = "TxtSearch"
        Me.TxtSearch.Size = New System.Drawing.Size(46, 20)
        Me.TxtSearch.TabIndex = 2
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label31.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(141, 435)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(32, 15)
        Me.Label31.TabIndex = 274
        Me.Label31.Text = "Type"
        '
        'CboFBType
        '
        Me.CboFBType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboFBType.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CboFBType.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboFBType.FormattingEnabled = True
        Me.CboFBType.Items.AddRange(New Object() {"All", "IntraState", "InterState"})
        Me.CboFBType.Location = New System.Drawing.Point(177, 431)
        Me.CboFBType.Name = "CboFBType"
        Me.CboFBType.Size = New System.Drawing.Size(68, 23)
        Me.CboFBType.TabIndex = 273
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(8, 435)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(40, 15)
        Me.Label14.TabIndex = 272
        Me.Label14.Text = "Month"
        '
        'LblTInvVal
        '
        Me.LblTInvVal.BackColor = System.Drawing.Color.White
        Me.LblTInvVal.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTInvVal.Location = New System.Drawing.Point(707, 440)
        Me.LblTInvVal.Name = "LblTInvVal"
        Me.LblTInvVal.Size = New System.Drawing.Size(82, 15)
        Me.LblTInvVal.TabIndex = 30
        Me.LblTInvVal.Text = "0"
        Me.LblTInvVal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CboMonth
        '
        Me.CboMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboMonth.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CboMonth.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboMonth.FormattingEnabled = True
        Me.CboMonth.Items.AddRange(New Object() {"All", "April", "May", "June", "July", "August", "September", "October", "November", "December", "January", "February", "March"})
        Me.CboMonth.Location = New System.Drawing.Point(64, 431)
        Me.CboMonth.Name = "CboMonth"
        Me.CboMonth.Size = New System.Drawing.Size(71, 23)
        Me.CboMonth.TabIndex = 271
        '
        'LblTAddCharg
        '
        Me.LblTAddCharg.BackColor = System.Drawing.Color.White
        Me.LblTAddCharg.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTAddCharg.Location = New System.Drawing.Point(621, 440)
        Me.LblTAddCharg.Name = "LblTAddCharg"
        Me.LblTAddCharg.Size = New System.Drawing.Size(82, 15)
        Me.LblTAddCharg.TabIndex = 28
        Me.LblTAddCharg.Text = "0"
        Me.LblTAddCharg.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTGross
        '
        Me.LblTGross.BackColor = System.Drawing.Color.White
        Me.LblTGross.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTGross.Location = New System.Drawing.Point(448, 440)
        Me.LblTGross.Name = "LblTGross"
        Me.LblTGross.Size = New System.Drawing.Size(82, 15)
        Me.LblTGross.TabIndex = 26
        Me.LblTGross.Text = "0"
        Me.LblTGross.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTTax
        '
        Me.LblTTax.BackColor = System.Drawing.Color.White
        Me.LblTTax.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTTax.Location = New System.Drawing.Point(535, 440)
        Me.LblTTax.Name = "LblTTax"
        Me.LblTTax.Size = New System.Drawing.Size(82, 15)
        Me.LblTTax.TabIndex = 18
        Me.LblTTax.Text = "0"
        Me.LblTTax.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BtnPrintInv
        '
        Me.BtnPrintInv.AutoSize = True
        Me.BtnPrintInv.BackColor = System.Drawing.Color.White
        Me.BtnPrintInv.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPrintInv.Image = CType(resources.GetObject("BtnPrintInv.Image"), System.Drawing.Image)
        Me.BtnPrintInv.Location = New System.Drawing.Point(277, 378)
        Me.BtnPrintInv.Name = "BtnPrintInv"
        Me.BtnPrintInv.Size = New System.Drawing.Size(75, 40)
        Me.BtnPrintInv.TabIndex = 12
        Me.BtnPrintInv.Text = "PRINT" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Invoice"
        Me.BtnPrintInv.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnPrintInv.UseVisualStyleBackColor = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(5, 380)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(46, 15)
        Me.Label17.TabIndex = 1
        Me.Label17.Text = "Search"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label27.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(707, 423)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(74, 15)
        Me.Label27.TabIndex = 29
        Me.Label27.Text = "Total Invoice"
        '
        'BtnNew
        '
        Me.BtnNew.BackColor = System.Drawing.Color.White
        Me.BtnNew.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNew.Image = CType(resources.GetObject("BtnNew.Image"), System.Drawing.Image)
        Me.BtnNew.Location = New System.Drawing.Point(354, 378)
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(67, 40)
        Me.BtnNew.TabIndex = 3
        Me.BtnNew.Text = "F2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&New"
        Me.BtnNew.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnNew.UseVisualStyleBackColor = False
        '
        'BtnMod
        '
        Me.BtnMod.BackColor = System.Drawing.Color.White
        Me.BtnMod.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMod.Image = CType(resources.GetObject("BtnMod.Image"), System.Drawing.Image)
        Me.BtnMod.Location = New System.Drawing.Point(423, 378)
        Me.BtnMod.Name = "BtnMod"
        Me.BtnMod.Size = New System.Drawing.Size(75, 40)
        Me.BtnMod.TabIndex = 4
        Me.BtnMod.Text = "F3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Modify"
        Me.BtnMod.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnMod.UseVisualStyleBackColor = False
        '
        'BtnRem
        '
        Me.BtnRem.BackColor = System.Drawing.Color.White
        Me.BtnRem.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRem.Image = CType(resources.GetObject("BtnRem.Image"), System.Drawing.Image)
        Me.BtnRem.Location = New System.Drawing.Point(500, 378)
        Me.BtnRem.Name = "BtnRem"
        Me.BtnRem.Size = New System.Drawing.Size(81, 40)
        Me.BtnRem.TabIndex = 5
        Me.BtnRem.Text = "F4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Remove"
        Me.BtnRem.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnRem.UseVisualStyleBackColor = False
        '
        'BtnExit
        '
        Me.BtnExit.BackColor = System.Drawing.Color.White
        Me.BtnExit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExit.Image = CType(resources.GetObject("BtnExit.Image"), System.Drawing.Image)
        Me.BtnExit.Location = New System.Drawing.Point(724, 378)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(75, 40)
        Me.BtnExit.TabIndex = 8
        Me.BtnExit.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "E&xit"
        Me.BtnExit.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnExit.UseVisualStyleBackColor = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(621, 423)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(75, 15)
        Me.Label20.TabIndex = 27
        Me.Label20.Text = "Add. Charge"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label29.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(448, 423)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(77, 15)
        Me.Label29.TabIndex = 25
        Me.Label29.Text = "Goods Value"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label22.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(535, 423)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(54, 15)
        Me.Label22.TabIndex = 17
        Me.Label22.Text = "Total Tax"
        '
        'TxtFSupnm
        '
        Me.TxtFSupnm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtFSupnm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtFSupnm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtFSupnm.AllowHelp = False
        Me.TxtFSupnm.AllowsNegative = False
        Me.TxtFSupnm.AllowsSpaces = True
        Me.TxtFSupnm.AllowType = False
        Me.TxtFSupnm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Proper
        Me.TxtFSupnm.BackColor = System.Drawing.Color.White
        Me.TxtFSupnm.BlankRowAdd = True
        Me.TxtFSupnm.CharCase = True
        Me.TxtFSupnm.ChkAll = Nothing
        Me.TxtFSupnm.conStr = Nothing
        Me.TxtFSupnm.DbCondition = ""
        Me.TxtFSupnm.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "GSTNO", "CLBAL", "TYPE", "SRNO"}
        Me.TxtFSupnm.DbFieldWidth = New Integer() {250, 60, 120, 120, 1, 1}
        Me.TxtFSupnm.DbGridHeadText = New String() {"Party A/c", "A/c Type", "GST No.", "Balance", "Type", "Srno"}
        Me.TxtFSupnm.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtFSupnm.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtFSupnm.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Mdb
        Me.TxtFSupnm.DbTableName = "BALANCE"
        Me.TxtFSupnm.DecimalsPlaces = CType(0, Short)
        Me.TxtFSupnm.EnableHelpButton = False
        Me.TxtFSupnm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFSupnm.ForeColor = System.Drawing.Color.Black
        Me.TxtFSupnm.GrdHlp = Nothing
        Me.TxtFSupnm.GridAllowSorted = True
        Me.TxtFSupnm.HasParentCntrl = True
        Me.TxtFSupnm.HelpFieldName = ""
        Me.TxtFSupnm.HelpImage = Nothing
        Me.TxtFSupnm.HelpKeyField = ""
        Me.TxtFSupnm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtFSupnm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtFSupnm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtFSupnm.Location = New System.Drawing.Point(64, 459)
        Me.TxtFSupnm.MaxValue = 999999999999999.0R
        Me.TxtFSupnm.MinValue = 0R
        Me.TxtFSupnm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.False
        Me.TxtFSupnm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NA
        Me.TxtFSupnm.Name = "TxtFSupnm"
        Me.TxtFSupnm.OpenHelpUp = True
        Me.TxtFSupnm.PinCode = False
        Me.TxtFSupnm.ReadOnly = True
        Me.TxtFSupnm.Size = New System.Drawing.Size(220, 21)
        Me.TxtFSupnm.TabIndex = 388
        Me.TxtFSupnm.TableName = ""
        Me.TxtFSupnm.TxtSearch = Nothing
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label35.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(8, 462)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(53, 15)
        Me.Label35.TabIndex = 389
        Me.Label35.Text = "Supplier"
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label41.Location = New System.Drawing.Point(2, 422)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(796, 60)
        Me.Label41.TabIndex = 284
        '
        'PnlGoods
        '
        Me.PnlGoods.BackColor = System.Drawing.Color.Azure
        Me.PnlGoods.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlGoods.Controls.Add(Me.BtnPartyBack)
    End Sub


End Class
End Namespace
