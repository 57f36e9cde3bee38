Namespace ValriLio
Partial Class GPurcSale
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart11()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GPurcSale))
        LblGQ10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        LblGQ9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblGQ9.Location = New System.Drawing.Point(334, 4)
        LblGQ9.Name = "LblGQ9"
        LblGQ9.Size = New System.Drawing.Size(33, 15)
        LblGQ9.TabIndex = 385
        LblGQ9.Text = "Q-9"
        LblGQ9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        LblGQ8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblGQ8.Location = New System.Drawing.Point(293, 4)
        LblGQ8.Name = "LblGQ8"
        LblGQ8.Size = New System.Drawing.Size(33, 15)
        LblGQ8.TabIndex = 383
        LblGQ8.Text = "Q-8"
        LblGQ8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        LblGQ7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblGQ7.Location = New System.Drawing.Point(252, 4)
        LblGQ7.Name = "LblGQ7"
        LblGQ7.Size = New System.Drawing.Size(33, 15)
        LblGQ7.TabIndex = 381
        LblGQ7.Text = "Q-7"
        LblGQ7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        LblGQ6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblGQ6.Location = New System.Drawing.Point(211, 4)
        LblGQ6.Name = "LblGQ6"
        LblGQ6.Size = New System.Drawing.Size(33, 15)
        LblGQ6.TabIndex = 379
        LblGQ6.Text = "Q-6"
        LblGQ6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        LblGQ5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblGQ5.Location = New System.Drawing.Point(170, 4)
        LblGQ5.Name = "LblGQ5"
        LblGQ5.Size = New System.Drawing.Size(33, 15)
        LblGQ5.TabIndex = 377
        LblGQ5.Text = "Q-5"
        LblGQ5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        LblGQ4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblGQ4.Location = New System.Drawing.Point(129, 4)
        LblGQ4.Name = "LblGQ4"
        LblGQ4.Size = New System.Drawing.Size(33, 15)
        LblGQ4.TabIndex = 375
        LblGQ4.Text = "Q-4"
        LblGQ4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        LblGQ3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblGQ3.Location = New System.Drawing.Point(88, 4)
        LblGQ3.Name = "LblGQ3"
        LblGQ3.Size = New System.Drawing.Size(33, 15)
        LblGQ3.TabIndex = 373
        LblGQ3.Text = "Q-3"
        LblGQ3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        LblGQ2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblGQ2.Location = New System.Drawing.Point(47, 4)
        LblGQ2.Name = "LblGQ2"
        LblGQ2.Size = New System.Drawing.Size(33, 15)
        LblGQ2.TabIndex = 371
        LblGQ2.Text = "Q-2"
        LblGQ2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        LblGQ1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblGQ1.Location = New System.Drawing.Point(6, 4)
        LblGQ1.Name = "LblGQ1"
        LblGQ1.Size = New System.Drawing.Size(33, 15)
        LblGQ1.TabIndex = 369
        LblGQ1.Text = "Q-1"
        LblGQ1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        TxtGoodsNm.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtGoodsNm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtGoodsNm.ActiveForeColor = System.Drawing.Color.Black
        TxtGoodsNm.AllowHelp = False
        TxtGoodsNm.AllowsNegative = False
        TxtGoodsNm.AllowsSpaces = True
        TxtGoodsNm.AllowType = False
        TxtGoodsNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        TxtGoodsNm.BackColor = System.Drawing.Color.White
        TxtGoodsNm.CharCase = True
        TxtGoodsNm.conStr = Nothing
        TxtGoodsNm.DecimalsPlaces = CType(0, Short)
        TxtGoodsNm.EnableHelpButton = False
        TxtGoodsNm.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtGoodsNm.ForeColor = System.Drawing.Color.Black
        TxtGoodsNm.HasParentCntrl = True
        TxtGoodsNm.HelpFieldName = ""
        TxtGoodsNm.HelpImage = Nothing
        TxtGoodsNm.HelpKeyField = ""
        TxtGoodsNm.InActiveBackColor = System.Drawing.Color.White
        TxtGoodsNm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtGoodsNm.InActiveForeColor = System.Drawing.Color.Black
        TxtGoodsNm.Location = New System.Drawing.Point(178, 30)
        TxtGoodsNm.MaxValue = 999999999999999.0R
        TxtGoodsNm.MinValue = 0R
        TxtGoodsNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.CharOnly
        TxtGoodsNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NoPhone
        TxtGoodsNm.Name = "TxtGoodsNm"
        TxtGoodsNm.OpenHelpUp = False
        TxtGoodsNm.PinCode = False
        TxtGoodsNm.ReadOnly = True
        TxtGoodsNm.Size = New System.Drawing.Size(394, 20)
        TxtGoodsNm.TabIndex = 1
        TxtGoodsNm.TableName = ""
        PnlQtyDed.BackColor = System.Drawing.Color.GhostWhite
        PnlQtyDed.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        PnlQtyDed.Controls.Add(LblQDedVl)
        PnlQtyDed.Controls.Add(LblQDedRt)
        PnlQtyDed.Controls.Add(LblQTY1)
        PnlQtyDed.Controls.Add(BtnQDedBack)
        PnlQtyDed.Controls.Add(TxtQty1)
        PnlQtyDed.Controls.Add(TxtDedVal1)
        PnlQtyDed.Controls.Add(TxtDedRt1)
        PnlQtyDed.Location = New System.Drawing.Point(28, 16)
        PnlQtyDed.Name = "PnlQtyDed"
        PnlQtyDed.Size = New System.Drawing.Size(279, 85)
        PnlQtyDed.TabIndex = 535
        PnlQtyDed.Visible = False
        LblQDedVl.AutoSize = True
        LblQDedVl.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblQDedVl.Location = New System.Drawing.Point(9, 60)
        LblQDedVl.Name = "LblQDedVl"
        LblQDedVl.Size = New System.Drawing.Size(63, 15)
        LblQDedVl.TabIndex = 472
        LblQDedVl.Text = "Deduction"
        LblQDedRt.AutoSize = True
        LblQDedRt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblQDedRt.Location = New System.Drawing.Point(9, 34)
        LblQDedRt.Name = "LblQDedRt"
        LblQDedRt.Size = New System.Drawing.Size(77, 15)
        LblQDedRt.TabIndex = 471
        LblQDedRt.Text = "Deduction %"
        LblQTY1.AutoSize = True
        LblQTY1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblQTY1.Location = New System.Drawing.Point(9, 9)
        LblQTY1.Name = "LblQTY1"
        LblQTY1.Size = New System.Drawing.Size(51, 15)
        LblQTY1.TabIndex = 470
        LblQTY1.Text = "Quantity"
        BtnQDedBack.BackColor = System.Drawing.Color.White
        BtnQDedBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        BtnQDedBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        BtnQDedBack.FlatAppearance.BorderSize = 2
        BtnQDedBack.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BtnQDedBack.ForeColor = System.Drawing.Color.Red
        BtnQDedBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        BtnQDedBack.ImageKey = "(none)"
        BtnQDedBack.Location = New System.Drawing.Point(256, 1)
        BtnQDedBack.Margin = New System.Windows.Forms.Padding(0)
        BtnQDedBack.Name = "BtnQDedBack"
        BtnQDedBack.Size = New System.Drawing.Size(20, 23)
        BtnQDedBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Design
        BtnQDedBack.TabIndex = 4
        BtnQDedBack.Text = "X"
        BtnQDedBack.UseVisualStyleBackColor = False
        TxtQty1.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtQty1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtQty1.ActiveForeColor = System.Drawing.Color.Black
        TxtQty1.AllowHelp = False
        TxtQty1.AllowsNegative = False
        TxtQty1.AllowsSpaces = True
        TxtQty1.AllowType = False
        TxtQty1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        TxtQty1.CharCase = True
        TxtQty1.conStr = Nothing
        TxtQty1.DecimalsPlaces = CType(0, Short)
        TxtQty1.EnableHelpButton = False
        TxtQty1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtQty1.ForeColor = System.Drawing.Color.Black
        TxtQty1.HasParentCntrl = True
        TxtQty1.HelpFieldName = ""
        TxtQty1.HelpImage = Nothing
        TxtQty1.HelpKeyField = ""
        TxtQty1.InActiveBackColor = System.Drawing.Color.White
        TxtQty1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtQty1.InActiveForeColor = System.Drawing.Color.Black
        TxtQty1.Location = New System.Drawing.Point(149, 6)
        TxtQty1.MaxLength = 11
        TxtQty1.MaxValue = 999999999999999.0R
        TxtQty1.MinValue = 0R
        TxtQty1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NumericOnly
        TxtQty1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NoPhone
        TxtQty1.Name = "TxtQty1"
        TxtQty1.OpenHelpUp = False
        TxtQty1.PinCode = False
        TxtQty1.Size = New System.Drawing.Size(96, 21)
        TxtQty1.TabIndex = 1
        TxtQty1.TableName = ""
        TxtQty1.Text = "0"
        TxtQty1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        TxtDedVal1.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtDedVal1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtDedVal1.ActiveForeColor = System.Drawing.Color.Black
        TxtDedVal1.AllowHelp = False
        TxtDedVal1.AllowsNegative = True
        TxtDedVal1.AllowsSpaces = True
        TxtDedVal1.AllowType = False
        TxtDedVal1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        TxtDedVal1.CharCase = True
        TxtDedVal1.conStr = Nothing
        TxtDedVal1.DecimalsPlaces = CType(0, Short)
        TxtDedVal1.EnableHelpButton = False
        TxtDedVal1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtDedVal1.ForeColor = System.Drawing.Color.Black
        TxtDedVal1.HasParentCntrl = True
        TxtDedVal1.HelpFieldName = ""
        TxtDedVal1.HelpImage = Nothing
        TxtDedVal1.HelpKeyField = ""
        TxtDedVal1.InActiveBackColor = System.Drawing.Color.White
        TxtDedVal1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtDedVal1.InActiveForeColor = System.Drawing.Color.Black
        TxtDedVal1.Location = New System.Drawing.Point(149, 57)
        TxtDedVal1.MaxLength = 11
        TxtDedVal1.MaxValue = 999999999999999.0R
        TxtDedVal1.MinValue = 0R
        TxtDedVal1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NumericOnly
        TxtDedVal1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NoPhone
        TxtDedVal1.Name = "TxtDedVal1"
        TxtDedVal1.OpenHelpUp = False
        TxtDedVal1.PinCode = False
        TxtDedVal1.Size = New System.Drawing.Size(96, 21)
        TxtDedVal1.TabIndex = 3
        TxtDedVal1.TableName = ""
        TxtDedVal1.Text = "0"
        TxtDedVal1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        TxtDedRt1.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtDedRt1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtDedRt1.ActiveForeColor = System.Drawing.Color.Black
        TxtDedRt1.AllowHelp = False
        TxtDedRt1.AllowsNegative = True
        TxtDedRt1.AllowsSpaces = True
        TxtDedRt1.AllowType = False
        TxtDedRt1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        TxtDedRt1.CharCase = True
        TxtDedRt1.conStr = Nothing
        TxtDedRt1.DecimalsPlaces = CType(2, Short)
        TxtDedRt1.EnableHelpButton = False
        TxtDedRt1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtDedRt1.ForeColor = System.Drawing.Color.Black
        TxtDedRt1.HasParentCntrl = True
        TxtDedRt1.HelpFieldName = ""
        TxtDedRt1.HelpImage = Nothing
        TxtDedRt1.HelpKeyField = ""
        TxtDedRt1.InActiveBackColor = System.Drawing.Color.White
        TxtDedRt1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtDedRt1.InActiveForeColor = System.Drawing.Color.Black
        TxtDedRt1.Location = New System.Drawing.Point(149, 31)
        TxtDedRt1.MaxLength = 11
        TxtDedRt1.MaxValue = 999999999999999.0R
        TxtDedRt1.MinValue = 0R
        TxtDedRt1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.NumericOnly
        TxtDedRt1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NoPhone
        TxtDedRt1.Name = "TxtDedRt1"
        TxtDedRt1.OpenHelpUp = False
        TxtDedRt1.PinCode = False
        TxtDedRt1.Size = New System.Drawing.Size(35, 21)
        TxtDedRt1.TabIndex = 2
        TxtDedRt1.TableName = ""
        TxtDedRt1.Text = "0"
        TxtDedRt1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Pnlgrid.BtnPrnt = BtnPrnt
        Pnlgrid.BtnQry = BtnQry
        Pnlgrid.Controls.Add(BtnAParty)
        Pnlgrid.Controls.Add(txtAInvParty)
        Pnlgrid.Controls.Add(rdSelectPartyInvoice)
        Pnlgrid.Controls.Add(rdAllPartyInvoice)
        Pnlgrid.Controls.Add(BtnPrintInv)
        Pnlgrid.Controls.Add(BtnChalwithRate)
        Pnlgrid.Controls.Add(lblOther)
        Pnlgrid.Controls.Add(Label179)
        Pnlgrid.Controls.Add(chkAll)
        Pnlgrid.Controls.Add(ChkHalf)
        Pnlgrid.Controls.Add(ChkHalf2Copy)
        Pnlgrid.Controls.Add(lblMainRndOff)
        Pnlgrid.Controls.Add(Label145)
        Pnlgrid.Controls.Add(CboFBType)
        Pnlgrid.Controls.Add(CboFInvType)
        Pnlgrid.Controls.Add(CboFExFormat)
        Pnlgrid.Controls.Add(CboCLink)
        Pnlgrid.Controls.Add(CboFPState)
        Pnlgrid.Controls.Add(Label105)
        Pnlgrid.Controls.Add(CboMonth)
        Pnlgrid.Controls.Add(lblTot)
        Pnlgrid.Controls.Add(Label106)
        Pnlgrid.Controls.Add(LblTInvVal)
        Pnlgrid.Controls.Add(LblTDisc)
        Pnlgrid.Controls.Add(LblTGross)
        Pnlgrid.Controls.Add(lblTCess)
        Pnlgrid.Controls.Add(LblTIGST)
        Pnlgrid.Controls.Add(LblTCGST)
        Pnlgrid.Controls.Add(LblTSGST)
        Pnlgrid.Controls.Add(LblTaxable)
        Pnlgrid.Controls.Add(BtnPayment)
        Pnlgrid.Controls.Add(btnPrntChallan)
        Pnlgrid.Controls.Add(LblCLink)
        Pnlgrid.Controls.Add(LblFExFormat)
        Pnlgrid.Controls.Add(LblFInvType)
        Pnlgrid.Controls.Add(Label31)
        Pnlgrid.Controls.Add(Label14)
        Pnlgrid.Controls.Add(BtnCopy)
        Pnlgrid.Controls.Add(BtnMod)
        Pnlgrid.Controls.Add(BtnRem)
        Pnlgrid.Controls.Add(BtnQry)
        Pnlgrid.Controls.Add(BtnPrnt)
        Pnlgrid.Controls.Add(Label27)
        Pnlgrid.Controls.Add(Label20)
        Pnlgrid.Controls.Add(Label29)
        Pnlgrid.Controls.Add(Label30)
        Pnlgrid.Controls.Add(Label28)
        Pnlgrid.Controls.Add(Label21)
        Pnlgrid.Controls.Add(Label17)
        Pnlgrid.Controls.Add(Label11)
        Pnlgrid.Controls.Add(Label41)
        Pnlgrid.Controls.Add(BtnNew)
        Pnlgrid.Controls.Add(BtnCallEstimIntr)
        Pnlgrid.Controls.Add(DGrdLst)
        Pnlgrid.Controls.Add(PnlASummary)
        Pnlgrid.Controls.Add(btnEWB)
        Pnlgrid.Controls.Add(btneInvoice)
        Pnlgrid.Controls.Add(BtnExit)
        Pnlgrid.Controls.Add(lblGSTINVerify)
        Pnlgrid.Controls.Add(PnlAInterest)
        Pnlgrid.DbFieldNames = Nothing
        Pnlgrid.DbPassword = ""
        Pnlgrid.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        Pnlgrid.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MsACCESS
        Pnlgrid.DbTableName = "GPURCH"
        Pnlgrid.DesignChngOn = False
        Pnlgrid.DGrdLst = DGrdLst
        Pnlgrid.Location = New System.Drawing.Point(0, 33)
        Pnlgrid.Name = "Pnlgrid"
        Pnlgrid.SetDbFldToQry = False
        Pnlgrid.Size = New System.Drawing.Size(800, 484)
        Pnlgrid.TabIndex = 101
        Pnlgrid.TxtSearch = TxtSearch
        BtnPrnt.BackColor = System.Drawing.Color.White
        BtnPrnt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BtnPrnt.Location = New System.Drawing.Point(696, 374)
        BtnPrnt.Name = "BtnPrnt"
        BtnPrnt.Size = New System.Drawing.Size(37, 40)
        BtnPrnt.TabIndex = 7
        BtnPrnt.Text = "F8" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Print"
        BtnPrnt.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        BtnPrnt.UseVisualStyleBackColor = False
        BtnQry.BackColor = System.Drawing.Color.White
        BtnQry.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BtnQry.Image = CType(resources.GetObject("BtnQry.Image"), System.Drawing.Image)
        BtnQry.Location = New System.Drawing.Point(542, 374)
        BtnQry.Name = "BtnQry"
        BtnQry.Size = New System.Drawing.Size(69, 40)
        BtnQry.TabIndex = 6
        BtnQry.Text = "F9" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Query"
        BtnQry.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        BtnQry.UseVisualStyleBackColor = False
        BtnAParty.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        BtnAParty.Enabled = False
        BtnAParty.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        BtnAParty.FlatAppearance.BorderSize = 2
        BtnAParty.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BtnAParty.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        BtnAParty.ImageKey = "(none)"
        BtnAParty.Location = New System.Drawing.Point(778, 460)
        BtnAParty.Margin = New System.Windows.Forms.Padding(0)
        BtnAParty.Name = "BtnAParty"
        BtnAParty.Size = New System.Drawing.Size(16, 21)
        BtnAParty.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Design
        BtnAParty.TabIndex = 667
        BtnAParty.TabStop = False
        BtnAParty.Text = "H"
        BtnAParty.UseVisualStyleBackColor = False
        txtAInvParty.ActiveBackColor = System.Drawing.Color.LightYellow
        txtAInvParty.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        txtAInvParty.ActiveForeColor = System.Drawing.Color.Black
        txtAInvParty.AllowHelp = False
        txtAInvParty.AllowsNegative = False
        txtAInvParty.AllowsSpaces = True
        txtAInvParty.AllowType = False
        txtAInvParty.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        txtAInvParty.BackColor = System.Drawing.Color.White
        txtAInvParty.CharCase = True
        txtAInvParty.conStr = Nothing
        txtAInvParty.DecimalsPlaces = CType(0, Short)
        txtAInvParty.Enabled = False
        txtAInvParty.EnableHelpButton = False
        txtAInvParty.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtAInvParty.ForeColor = System.Drawing.Color.Black
        txtAInvParty.HasParentCntrl = True
        txtAInvParty.HelpFieldName = ""
        txtAInvParty.HelpImage = Nothing
        txtAInvParty.HelpKeyField = ""
        txtAInvParty.InActiveBackColor = System.Drawing.Color.White
        txtAInvParty.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        txtAInvParty.InActiveForeColor = System.Drawing.Color.Black
        txtAInvParty.Location = New System.Drawing.Point(711, 460)
        txtAInvParty.MaxValue = 999999999999999.0R
        txtAInvParty.MinValue = 0R
        txtAInvParty.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.CharOnly
        txtAInvParty.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.NoPhone
        txtAInvParty.Name = "txtAInvParty"
        txtAInvParty.OpenHelpUp = False
        txtAInvParty.PinCode = False
        txtAInvParty.ReadOnly = True
        txtAInvParty.Size = New System.Drawing.Size(65, 20)
        txtAInvParty.TabIndex = 666
        txtAInvParty.TableName = ""
        rdSelectPartyInvoice.AutoSize = True
        rdSelectPartyInvoice.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        rdSelectPartyInvoice.Location = New System.Drawing.Point(659, 461)
        rdSelectPartyInvoice.Name = "rdSelectPartyInvoice"
        rdSelectPartyInvoice.Size = New System.Drawing.Size(55, 18)
        rdSelectPartyInvoice.TabIndex = 665
        rdSelectPartyInvoice.Text = "Select"
        rdSelectPartyInvoice.UseVisualStyleBackColor = True
        rdAllPartyInvoice.AutoSize = True
        rdAllPartyInvoice.Checked = True
        rdAllPartyInvoice.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        rdAllPartyInvoice.Location = New System.Drawing.Point(621, 461)
        rdAllPartyInvoice.Name = "rdAllPartyInvoice"
        rdAllPartyInvoice.Size = New System.Drawing.Size(37, 18)
        rdAllPartyInvoice.TabIndex = 664
        rdAllPartyInvoice.TabStop = True
        rdAllPartyInvoice.Text = "All"
        rdAllPartyInvoice.UseVisualStyleBackColor = True
        BtnPrintInv.AutoSize = True
        BtnPrintInv.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        BtnPrintInv.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BtnPrintInv.Image = My.Resources.Resources.Hardware_Printer_Green_icon
        BtnPrintInv.Location = New System.Drawing.Point(316, 374)
        BtnPrintInv.Name = "BtnPrintInv"
        BtnPrintInv.Size = New System.Drawing.Size(85, 40)
        BtnPrintInv.TabIndex = 12
        BtnPrintInv.Text = "F5.Print" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Invoice"
        BtnPrintInv.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        BtnPrintInv.UseVisualStyleBackColor = False
        BtnPrintInv.Visible = False
        BtnChalwithRate.BackColor = System.Drawing.Color.Ivory
        BtnChalwithRate.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BtnChalwithRate.Location = New System.Drawing.Point(169, 374)
        BtnChalwithRate.Name = "BtnChalwithRate"
        BtnChalwithRate.Size = New System.Drawing.Size(39, 40)
        BtnChalwithRate.TabIndex = 540
        BtnChalwithRate.Text = "Print" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Challan" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "GST%"
        BtnChalwithRate.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        BtnChalwithRate.UseVisualStyleBackColor = False
        BtnChalwithRate.Visible = False
        lblOther.BackColor = System.Drawing.Color.White
        lblOther.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblOther.Location = New System.Drawing.Point(620, 435)
        lblOther.Name = "lblOther"
        lblOther.Size = New System.Drawing.Size(44, 16)
        lblOther.TabIndex = 539
        lblOther.Text = "0"
        lblOther.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Label179.BackColor = System.Drawing.Color.Gainsboro
        Label179.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label179.Location = New System.Drawing.Point(615, 418)
        Label179.Name = "Label179"
        Label179.Size = New System.Drawing.Size(50, 15)
        Label179.TabIndex = 538
        Label179.Text = "Other"
        Label179.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        chkAll.AutoSize = True
        chkAll.BackColor = System.Drawing.Color.Transparent
        chkAll.ForeColor = System.Drawing.Color.Black
        chkAll.Location = New System.Drawing.Point(18, 354)
        chkAll.Name = "chkAll"
        chkAll.Size = New System.Drawing.Size(70, 17)
        chkAll.TabIndex = 425
        chkAll.Text = "Select All"
        chkAll.UseVisualStyleBackColor = False
        ChkHalf.AutoSize = True
        ChkHalf.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChkHalf.Location = New System.Drawing.Point(265, 377)
        ChkHalf.Name = "ChkHalf"
        ChkHalf.Size = New System.Drawing.Size(56, 16)
        ChkHalf.TabIndex = 536
        ChkHalf.Text = "½ Page"
        ChkHalf.UseVisualStyleBackColor = True
        ChkHalf2Copy.AutoSize = True
        ChkHalf2Copy.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChkHalf2Copy.Location = New System.Drawing.Point(265, 397)
        ChkHalf2Copy.Name = "ChkHalf2Copy"
        ChkHalf2Copy.Size = New System.Drawing.Size(53, 16)
        ChkHalf2Copy.TabIndex = 535
        ChkHalf2Copy.Text = "2-copy"
        ChkHalf2Copy.UseVisualStyleBackColor = True
        ChkHalf2Copy.Visible = False
        lblMainRndOff.BackColor = System.Drawing.Color.White
        lblMainRndOff.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblMainRndOff.Location = New System.Drawing.Point(667, 435)
        lblMainRndOff.Name = "lblMainRndOff"
        lblMainRndOff.Size = New System.Drawing.Size(44, 16)
        lblMainRndOff.TabIndex = 428
        lblMainRndOff.Text = "0"
        lblMainRndOff.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Label145.BackColor = System.Drawing.Color.Gainsboro
        Label145.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label145.Location = New System.Drawing.Point(662, 418)
        Label145.Name = "Label145"
        Label145.Size = New System.Drawing.Size(50, 15)
        Label145.TabIndex = 427
        Label145.Text = "RndOff"
        Label145.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        CboFBType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        CboFBType.FlatStyle = System.Windows.Forms.FlatStyle.System
        CboFBType.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CboFBType.FormattingEnabled = True
        CboFBType.Items.AddRange(New Object() {"All", "IntraState", "InterState"})
        CboFBType.Location = New System.Drawing.Point(138, 459)
        CboFBType.Name = "CboFBType"
        CboFBType.Size = New System.Drawing.Size(58, 22)
        CboFBType.TabIndex = 273
        CboFBType.TabStop = False
        CboFInvType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        CboFInvType.FlatStyle = System.Windows.Forms.FlatStyle.System
        CboFInvType.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CboFInvType.FormattingEnabled = True
        CboFInvType.Items.AddRange(New Object() {"All", "Tax Invoice", "Bill of Supply", "Export", "Deemed Export", "Nil Rated", "Non-GST", "Zero Rated", "SEZ", "Other"})
        CboFInvType.Location = New System.Drawing.Point(237, 459)
        CboFInvType.Name = "CboFInvType"
        CboFInvType.Size = New System.Drawing.Size(83, 22)
        CboFInvType.TabIndex = 282
        CboFInvType.TabStop = False
        CboFExFormat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        CboFExFormat.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CboFExFormat.FormattingEnabled = True
        CboFExFormat.Items.AddRange(New Object() {"All", "B2B", "B2C", "B2CL", "B2COTH", "WPAY", "WOPAY"})
        CboFExFormat.Location = New System.Drawing.Point(361, 459)
        CboFExFormat.Name = "CboFExFormat"
        CboFExFormat.Size = New System.Drawing.Size(60, 22)
        CboFExFormat.TabIndex = 356
        CboFExFormat.TabStop = False
        CboCLink.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        CboCLink.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CboCLink.FormattingEnabled = True
        CboCLink.Items.AddRange(New Object() {"All", "Cash", "Credit"})
        CboCLink.Location = New System.Drawing.Point(455, 459)
        CboCLink.Name = "CboCLink"
        CboCLink.Size = New System.Drawing.Size(50, 22)
        CboCLink.TabIndex = 414
        CboCLink.TabStop = False
        CboCLink.Visible = False
        CboFPState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        CboFPState.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CboFPState.FormattingEnabled = True
        CboFPState.Items.AddRange(New Object() {"All"})
        CboFPState.Location = New System.Drawing.Point(533, 459)
        CboFPState.Name = "CboFPState"
        CboFPState.Size = New System.Drawing.Size(79, 22)
        CboFPState.TabIndex = 421
        CboFPState.TabStop = False
        Label105.AutoSize = True
        Label105.BackColor = System.Drawing.Color.WhiteSmoke
        Label105.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label105.Location = New System.Drawing.Point(507, 463)
        Label105.Name = "Label105"
        Label105.Size = New System.Drawing.Size(28, 14)
        Label105.TabIndex = 422
        Label105.Text = "POS"
        CboMonth.DropDownHeight = 450
        CboMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        CboMonth.FlatStyle = System.Windows.Forms.FlatStyle.System
        CboMonth.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CboMonth.FormattingEnabled = True
        CboMonth.IntegralHeight = False
        CboMonth.ItemHeight = 14
        CboMonth.Items.AddRange(New Object() {"All", "April", "May", "June", "July", "August", "September", "October", "November", "December", "January", "February", "March", "Apr-Jun", "Jul-Sep", "Oct-Dec", "Jan-Mar", "Today"})
        CboMonth.Location = New System.Drawing.Point(37, 459)
        CboMonth.Name = "CboMonth"
        CboMonth.Size = New System.Drawing.Size(71, 22)
        CboMonth.TabIndex = 271
        CboMonth.TabStop = False
        lblTot.BackColor = System.Drawing.Color.White
        lblTot.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblTot.Location = New System.Drawing.Point(5, 435)
        lblTot.Name = "lblTot"
        lblTot.Size = New System.Drawing.Size(43, 16)
        lblTot.TabIndex = 420
        lblTot.Text = "0"
        lblTot.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Label106.BackColor = System.Drawing.Color.Gainsboro
        Label106.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label106.Location = New System.Drawing.Point(5, 418)
        Label106.Name = "Label106"
        Label106.Size = New System.Drawing.Size(50, 15)
        Label106.TabIndex = 419
        Label106.Text = "Count"
        Label106.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        LblTInvVal.BackColor = System.Drawing.Color.White
        LblTInvVal.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblTInvVal.Location = New System.Drawing.Point(714, 435)
        LblTInvVal.Name = "LblTInvVal"
        LblTInvVal.Size = New System.Drawing.Size(82, 16)
        LblTInvVal.TabIndex = 30
        LblTInvVal.Text = "0"
        LblTInvVal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        LblTDisc.BackColor = System.Drawing.Color.White
        LblTDisc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblTDisc.Location = New System.Drawing.Point(139, 435)
        LblTDisc.Name = "LblTDisc"
        LblTDisc.Size = New System.Drawing.Size(82, 16)
        LblTDisc.TabIndex = 28
        LblTDisc.Text = "0"
        LblTDisc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        LblTGross.BackColor = System.Drawing.Color.White
        LblTGross.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblTGross.Location = New System.Drawing.Point(53, 435)
        LblTGross.Name = "LblTGross"
        LblTGross.Size = New System.Drawing.Size(82, 16)
        LblTGross.TabIndex = 26
        LblTGross.Text = "0"
        LblTGross.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        lblTCess.BackColor = System.Drawing.Color.White
        lblTCess.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblTCess.Location = New System.Drawing.Point(550, 435)
        lblTCess.Name = "lblTCess"
        lblTCess.Size = New System.Drawing.Size(66, 16)
        lblTCess.TabIndex = 24
        lblTCess.Text = "0"
        lblTCess.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        LblTIGST.BackColor = System.Drawing.Color.White
        LblTIGST.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblTIGST.Location = New System.Drawing.Point(471, 435)
        LblTIGST.Name = "LblTIGST"
        LblTIGST.Size = New System.Drawing.Size(75, 16)
        LblTIGST.TabIndex = 22
        LblTIGST.Text = "0"
        LblTIGST.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        LblTCGST.BackColor = System.Drawing.Color.White
        LblTCGST.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblTCGST.Location = New System.Drawing.Point(391, 435)
        LblTCGST.Name = "LblTCGST"
        LblTCGST.Size = New System.Drawing.Size(75, 16)
        LblTCGST.TabIndex = 20
        LblTCGST.Text = "0"
        LblTCGST.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        LblTSGST.BackColor = System.Drawing.Color.White
        LblTSGST.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblTSGST.Location = New System.Drawing.Point(311, 435)
        LblTSGST.Name = "LblTSGST"
        LblTSGST.Size = New System.Drawing.Size(75, 16)
        LblTSGST.TabIndex = 18
        LblTSGST.Text = "0"
        LblTSGST.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        LblTaxable.BackColor = System.Drawing.Color.White
        LblTaxable.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblTaxable.Location = New System.Drawing.Point(225, 435)
        LblTaxable.Name = "LblTaxable"
        LblTaxable.Size = New System.Drawing.Size(82, 16)
        LblTaxable.TabIndex = 16
        LblTaxable.Text = "0"
        LblTaxable.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        BtnPayment.BackColor = System.Drawing.Color.Honeydew
        BtnPayment.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        BtnPayment.FlatAppearance.BorderSize = 2
        BtnPayment.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BtnPayment.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        BtnPayment.Image = CType(resources.GetObject("BtnPayment.Image"), System.Drawing.Image)
        BtnPayment.Location = New System.Drawing.Point(2, 374)
        BtnPayment.Margin = New System.Windows.Forms.Padding(0)
        BtnPayment.Name = "BtnPayment"
        BtnPayment.Size = New System.Drawing.Size(89, 40)
        BtnPayment.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Design
        BtnPayment.TabIndex = 417
        BtnPayment.Text = "Payment" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SpaceBar"
        BtnPayment.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        BtnPayment.UseVisualStyleBackColor = False
        btnPrntChallan.AutoSize = True
        btnPrntChallan.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        btnPrntChallan.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnPrntChallan.Location = New System.Drawing.Point(209, 374)
        btnPrntChallan.Name = "btnPrntChallan"
        btnPrntChallan.Size = New System.Drawing.Size(52, 40)
        btnPrntChallan.TabIndex = 416
        btnPrntChallan.Text = "PRINT" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Challan"
        btnPrntChallan.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        btnPrntChallan.UseVisualStyleBackColor = False
        btnPrntChallan.Visible = False
        LblCLink.AutoSize = True
        LblCLink.BackColor = System.Drawing.Color.WhiteSmoke
        LblCLink.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblCLink.Location = New System.Drawing.Point(424, 463)
        LblCLink.Name = "LblCLink"
        LblCLink.Size = New System.Drawing.Size(33, 14)
        LblCLink.TabIndex = 415
        LblCLink.Text = "Mode"
        LblCLink.Visible = False
        LblFExFormat.AutoSize = True
        LblFExFormat.BackColor = System.Drawing.Color.WhiteSmoke
        LblFExFormat.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblFExFormat.Location = New System.Drawing.Point(323, 463)
        LblFExFormat.Name = "LblFExFormat"
        LblFExFormat.Size = New System.Drawing.Size(40, 14)
        LblFExFormat.TabIndex = 357
        LblFExFormat.Text = "Format"
        LblFInvType.AutoSize = True
        LblFInvType.BackColor = System.Drawing.Color.WhiteSmoke
        LblFInvType.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblFInvType.Location = New System.Drawing.Point(198, 463)
        LblFInvType.Name = "LblFInvType"
        LblFInvType.Size = New System.Drawing.Size(41, 14)
        LblFInvType.TabIndex = 283
        LblFInvType.Text = "Invoice"
        Label31.AutoSize = True
        Label31.BackColor = System.Drawing.Color.WhiteSmoke
        Label31.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label31.Location = New System.Drawing.Point(110, 463)
        Label31.Name = "Label31"
        Label31.Size = New System.Drawing.Size(30, 14)
        Label31.TabIndex = 274
        Label31.Text = "Type"
        Label14.AutoSize = True
        Label14.BackColor = System.Drawing.Color.WhiteSmoke
        Label14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label14.Location = New System.Drawing.Point(2, 463)
        Label14.Name = "Label14"
        Label14.Size = New System.Drawing.Size(37, 14)
        Label14.TabIndex = 272
        Label14.Text = "Period"
        BtnCopy.BackColor = System.Drawing.Color.White
        BtnCopy.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        BtnCopy.FlatAppearance.BorderSize = 2
        BtnCopy.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BtnCopy.ForeColor = System.Drawing.Color.Maroon
        BtnCopy.Image = CType(resources.GetObject("BtnCopy.Image"), System.Drawing.Image)
        BtnCopy.Location = New System.Drawing.Point(93, 374)
        BtnCopy.Margin = New System.Windows.Forms.Padding(0)
        BtnCopy.Name = "BtnCopy"
        BtnCopy.Size = New System.Drawing.Size(74, 40)
        BtnCopy.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Design
        BtnCopy.TabIndex = 14
        BtnCopy.Text = "Copy" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Record"
        BtnCopy.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        BtnCopy.UseVisualStyleBackColor = False
        BtnMod.BackColor = System.Drawing.Color.White
        BtnMod.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BtnMod.Image = CType(resources.GetObject("BtnMod.Image"), System.Drawing.Image)
        BtnMod.Location = New System.Drawing.Point(468, 374)
        BtnMod.Name = "BtnMod"
        BtnMod.Size = New System.Drawing.Size(72, 40)
        BtnMod.TabIndex = 4
        BtnMod.Text = "F3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Modify"
        BtnMod.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        BtnMod.UseVisualStyleBackColor = False
        BtnRem.BackColor = System.Drawing.Color.White
        BtnRem.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BtnRem.Image = CType(resources.GetObject("BtnRem.Image"), System.Drawing.Image)
        BtnRem.Location = New System.Drawing.Point(613, 374)
        BtnRem.Name = "BtnRem"
        BtnRem.Size = New System.Drawing.Size(81, 40)
        BtnRem.TabIndex = 5
        BtnRem.Text = "F4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Remove"
        BtnRem.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        BtnRem.UseVisualStyleBackColor = False
        Label27.BackColor = System.Drawing.Color.Gainsboro
        Label27.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label27.Location = New System.Drawing.Point(714, 418)
        Label27.Name = "Label27"
        Label27.Size = New System.Drawing.Size(82, 15)
        Label27.TabIndex = 29
        Label27.Text = "Invoice Value"
        Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Label20.BackColor = System.Drawing.Color.Gainsboro
        Label20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label20.Location = New System.Drawing.Point(139, 418)
        Label20.Name = "Label20"
        Label20.Size = New System.Drawing.Size(82, 15)
        Label20.TabIndex = 27
        Label20.Text = "Discount"
        Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Label29.BackColor = System.Drawing.Color.Gainsboro
        Label29.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label29.Location = New System.Drawing.Point(53, 418)
        Label29.Name = "Label29"
        Label29.Size = New System.Drawing.Size(82, 15)
        Label29.TabIndex = 25
        Label29.Text = "Gross Value"
        Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label30.BackColor = System.Drawing.Color.Gainsboro
        Label30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label30.Location = New System.Drawing.Point(550, 418)
        Label30.Name = "Label30"
        Label30.Size = New System.Drawing.Size(66, 15)
        Label30.TabIndex = 23
        Label30.Text = "Cess"
        Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Label28.BackColor = System.Drawing.Color.Gainsboro
        Label28.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label28.Location = New System.Drawing.Point(471, 418)
        Label28.Name = "Label28"
        Label28.Size = New System.Drawing.Size(75, 15)
        Label28.TabIndex = 21
        Label28.Text = "IGST"
        Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Label21.BackColor = System.Drawing.Color.Gainsboro
        Label21.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label21.Location = New System.Drawing.Point(391, 418)
        Label21.Name = "Label21"
        Label21.Size = New System.Drawing.Size(75, 15)
        Label21.TabIndex = 19
        Label21.Text = "CGST"
        Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Label17.BackColor = System.Drawing.Color.Gainsboro
        Label17.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label17.Location = New System.Drawing.Point(311, 418)
        Label17.Name = "Label17"
        Label17.Size = New System.Drawing.Size(75, 15)
        Label17.TabIndex = 17
    End Sub

End Class
End Namespace
