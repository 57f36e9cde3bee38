Namespace ValriLio
Partial Class GPurcSale
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Me.BtnBackOrder.Name = "BtnBackOrder"
        Me.BtnBackOrder.Size = New System.Drawing.Size(29, 23)
        Me.BtnBackOrder.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Maroon
        Me.BtnBackOrder.TabIndex = 22
        Me.BtnBackOrder.Text = "X"
        Me.BtnBackOrder.UseVisualStyleBackColor = False
        Me.LblDueOn.AutoSize = True
        Me.LblDueOn.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDueOn.Location = New System.Drawing.Point(127, 148)
        Me.LblDueOn.Name = "LblDueOn"
        Me.LblDueOn.Size = New System.Drawing.Size(62, 15)
        Me.LblDueOn.TabIndex = 110
        Me.LblDueOn.Text = "( Due On :"
        Me.LblNDueDays.AutoSize = True
        Me.LblNDueDays.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNDueDays.ForeColor = System.Drawing.Color.Red
        Me.LblNDueDays.Location = New System.Drawing.Point(175, 122)
        Me.LblNDueDays.Name = "LblNDueDays"
        Me.LblNDueDays.Size = New System.Drawing.Size(35, 15)
        Me.LblNDueDays.TabIndex = 109
        Me.LblNDueDays.Text = "Days"
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(6, 122)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(125, 15)
        Me.Label25.TabIndex = 108
        Me.Label25.Text = "Payment terms within"
        Me.DtCHDATE.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtCHDATE.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtCHDATE.ActiveForeColor = System.Drawing.Color.Red
        Me.DtCHDATE.AllowBlank = True
        Me.DtCHDATE.CalOnUp = False
        Me.DtCHDATE.calVisible = True
        Me.DtCHDATE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtCHDATE.ForeColor = System.Drawing.Color.Black
        Me.DtCHDATE.InActiveBackColor = System.Drawing.Color.White
        Me.DtCHDATE.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtCHDATE.InActiveForeColor = System.Drawing.Color.Black
        Me.DtCHDATE.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtCHDATE.Location = New System.Drawing.Point(88, 72)
        Me.DtCHDATE.Mask = "00/00/0000"
        Me.DtCHDATE.MaxDate = New Date(0L)
        Me.DtCHDATE.MinDate = New Date(0L)
        Me.DtCHDATE.Name = "DtCHDATE"
        Me.DtCHDATE.ShowCalButton = True
        Me.DtCHDATE.Size = New System.Drawing.Size(69, 21)
        Me.DtCHDATE.TabIndex = 4
        Me.DtCHDATE.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtCHDATE.ToolTipText = "Invalid Date !!"
        Me.DtCHDATE.ValidatingType = GetType(Date)
        Me.DtORDDT.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtORDDT.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtORDDT.ActiveForeColor = System.Drawing.Color.Red
        Me.DtORDDT.AllowBlank = True
        Me.DtORDDT.CalOnUp = False
        Me.DtORDDT.calVisible = True
        Me.DtORDDT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtORDDT.ForeColor = System.Drawing.Color.Black
        Me.DtORDDT.InActiveBackColor = System.Drawing.Color.White
        Me.DtORDDT.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtORDDT.InActiveForeColor = System.Drawing.Color.Black
        Me.DtORDDT.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtORDDT.Location = New System.Drawing.Point(88, 6)
        Me.DtORDDT.Mask = "00/00/0000"
        Me.DtORDDT.MaxDate = New Date(0L)
        Me.DtORDDT.MinDate = New Date(0L)
        Me.DtORDDT.Name = "DtORDDT"
        Me.DtORDDT.ShowCalButton = True
        Me.DtORDDT.Size = New System.Drawing.Size(69, 21)
        Me.DtORDDT.TabIndex = 1
        Me.DtORDDT.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtORDDT.ToolTipText = "Invalid Date !!"
        Me.DtORDDT.ValidatingType = GetType(Date)
        Me.TxtORDNO.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtORDNO.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtORDNO.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtORDNO.AllowHelp = False
        Me.TxtORDNO.AllowsNegative = False
        Me.TxtORDNO.AllowsSpaces = True
        Me.TxtORDNO.AllowType = False
        Me.TxtORDNO.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UperCase
        Me.TxtORDNO.CharCase = True
        Me.TxtORDNO.conStr = Nothing
        Me.TxtORDNO.DecimalsPlaces = CType(0, Short)
        Me.TxtORDNO.EnableHelpButton = False
        Me.TxtORDNO.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtORDNO.ForeColor = System.Drawing.Color.Black
        Me.TxtORDNO.HasParentCntrl = True
        Me.TxtORDNO.HelpFieldName = ""
        Me.TxtORDNO.HelpImage = Nothing
        Me.TxtORDNO.HelpKeyField = ""
        Me.TxtORDNO.InActiveBackColor = System.Drawing.Color.White
        Me.TxtORDNO.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtORDNO.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtORDNO.Location = New System.Drawing.Point(88, 28)
        Me.TxtORDNO.MaxValue = 999999999999999.0R
        Me.TxtORDNO.MinValue = 0R
        Me.TxtORDNO.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.none
        Me.TxtORDNO.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.none
        Me.TxtORDNO.Name = "TxtORDNO"
        Me.TxtORDNO.OpenHelpUp = False
        Me.TxtORDNO.PinCode = False
        Me.TxtORDNO.Size = New System.Drawing.Size(162, 21)
        Me.TxtORDNO.TabIndex = 2
        Me.TxtORDNO.TableName = ""
        Me.TxtCHNO.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCHNO.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCHNO.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCHNO.AllowHelp = False
        Me.TxtCHNO.AllowsNegative = False
        Me.TxtCHNO.AllowsSpaces = True
        Me.TxtCHNO.AllowType = False
        Me.TxtCHNO.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UperCase
        Me.TxtCHNO.CharCase = True
        Me.TxtCHNO.conStr = Nothing
        Me.TxtCHNO.DecimalsPlaces = CType(0, Short)
        Me.TxtCHNO.EnableHelpButton = False
        Me.TxtCHNO.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCHNO.ForeColor = System.Drawing.Color.Black
        Me.TxtCHNO.HasParentCntrl = True
        Me.TxtCHNO.HelpFieldName = ""
        Me.TxtCHNO.HelpImage = Nothing
        Me.TxtCHNO.HelpKeyField = ""
        Me.TxtCHNO.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCHNO.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCHNO.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCHNO.Location = New System.Drawing.Point(88, 95)
        Me.TxtCHNO.MaxValue = 999999999999999.0R
        Me.TxtCHNO.MinValue = 0R
        Me.TxtCHNO.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.none
        Me.TxtCHNO.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.none
        Me.TxtCHNO.Name = "TxtCHNO"
        Me.TxtCHNO.OpenHelpUp = False
        Me.TxtCHNO.PinCode = False
        Me.TxtCHNO.Size = New System.Drawing.Size(162, 21)
        Me.TxtCHNO.TabIndex = 5
        Me.TxtCHNO.TableName = ""
        Me.ChkChSame.AutoSize = True
        Me.ChkChSame.BackColor = System.Drawing.Color.Transparent
        Me.ChkChSame.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkChSame.Location = New System.Drawing.Point(88, 52)
        Me.ChkChSame.Name = "ChkChSame"
        Me.ChkChSame.Size = New System.Drawing.Size(218, 19)
        Me.ChkChSame.TabIndex = 3
        Me.ChkChSame.TabStop = False
        Me.ChkChSame.Text = "Challan detail is same as invoice ?"
        Me.ChkChSame.UseVisualStyleBackColor = False
        Me.Label147.AutoSize = True
        Me.Label147.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label147.Location = New System.Drawing.Point(620, 8)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(135, 15)
        Me.Label147.TabIndex = 651
        Me.Label147.Text = "Supplier Reference No."
        Me.TxtQDetail.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtQDetail.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQDetail.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtQDetail.AllowHelp = False
        Me.TxtQDetail.AllowsNegative = False
        Me.TxtQDetail.AllowsSpaces = True
        Me.TxtQDetail.AllowType = False
        Me.TxtQDetail.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UperCase
        Me.TxtQDetail.BackColor = System.Drawing.Color.White
        Me.TxtQDetail.BlankRowAdd = True
        Me.TxtQDetail.CharCase = True
        Me.TxtQDetail.ChkAll = Nothing
        Me.TxtQDetail.conStr = Nothing
        Me.TxtQDetail.DbCondition = ""
        Me.TxtQDetail.DbFieldNames = New String(-1) {}
        Me.TxtQDetail.DbFieldWidth = New Integer(-1) {}
        Me.TxtQDetail.DbGridHeadText = New String(-1) {}
        Me.TxtQDetail.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtQDetail.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtQDetail.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MS_ACCESS
        Me.TxtQDetail.DbTableName = "GOrdForm"
        Me.TxtQDetail.DecimalsPlaces = CType(0, Short)
        Me.TxtQDetail.EnableHelpButton = False
        Me.TxtQDetail.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtQDetail.ForeColor = System.Drawing.Color.Black
        Me.TxtQDetail.GrdHlp = Nothing
        Me.TxtQDetail.GridAllowSorted = True
        Me.TxtQDetail.HasParentCntrl = True
        Me.TxtQDetail.HelpFieldName = ""
        Me.TxtQDetail.HelpImage = Nothing
        Me.TxtQDetail.HelpKeyField = ""
        Me.TxtQDetail.InActiveBackColor = System.Drawing.Color.White
        Me.TxtQDetail.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQDetail.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtQDetail.Location = New System.Drawing.Point(643, 28)
        Me.TxtQDetail.MaxValue = 999999999999999.0R
        Me.TxtQDetail.MinValue = 0R
        Me.TxtQDetail.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.none
        Me.TxtQDetail.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.none
        Me.TxtQDetail.Name = "TxtQDetail"
        Me.TxtQDetail.OpenHelpUp = False
        Me.TxtQDetail.PinCode = False
        Me.TxtQDetail.ReadOnly = True
        Me.TxtQDetail.Size = New System.Drawing.Size(148, 21)
        Me.TxtQDetail.TabIndex = 16
        Me.TxtQDetail.TableName = ""
        Me.TxtQDetail.TxtSearch = Nothing
        Me.TxtQDetail.Visible = False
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
        Me.btn_exit.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Maroon
        Me.btn_exit.TabIndex = 100
        Me.btn_exit.TabStop = False
        Me.btn_exit.Text = "X"
        Me.btn_exit.UseVisualStyleBackColor = False
        Me.PnlGoodEntry.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlGoodEntry.Controls.Add(Me.PnlCS26det)
        Me.PnlGoodEntry.Controls.Add(Me.btnRateDet)
        Me.PnlGoodEntry.Controls.Add(Me.BtnGoodsHelp)
        Me.PnlGoodEntry.Controls.Add(Me.ChkFree)
        Me.PnlGoodEntry.Controls.Add(Me.BtnHLotDesc)
        Me.PnlGoodEntry.Controls.Add(Me.TxtMedBatch)
        Me.PnlGoodEntry.Controls.Add(Me.txtFreeQ)
        Me.PnlGoodEntry.Controls.Add(Me.LblPurcRateTI)
        Me.PnlGoodEntry.Controls.Add(Me.lblFreeQ)
        Me.PnlGoodEntry.Controls.Add(Me.TxtJGRate)
        Me.PnlGoodEntry.Controls.Add(Me.lblJobInwRate)
        Me.PnlGoodEntry.Controls.Add(Me.BtnJExpGdet)
        Me.PnlGoodEntry.Controls.Add(Me.TxtMRP1)
        Me.PnlGoodEntry.Controls.Add(Me.LblMRP1)
        Me.PnlGoodEntry.Controls.Add(Me.PnlGValue)
        Me.PnlGoodEntry.Controls.Add(Me.DtDATECol)
        Me.PnlGoodEntry.Controls.Add(Me.CboExRtType)
        Me.PnlGoodEntry.Controls.Add(Me.TxtPRate)
        Me.PnlGoodEntry.Controls.Add(Me.BtnLotDet)
        Me.PnlGoodEntry.Controls.Add(Me.txtSalQty)
        Me.PnlGoodEntry.Controls.Add(Me.lblSalQty)
        Me.PnlGoodEntry.Controls.Add(Me.TxtPerQty)
        Me.PnlGoodEntry.Controls.Add(Me.LblTourPNo)
        Me.PnlGoodEntry.Controls.Add(Me.BtnQDet)
        Me.PnlGoodEntry.Controls.Add(Me.BtnGOtherDet)
        Me.PnlGoodEntry.Controls.Add(Me.LblQStock)
        Me.PnlGoodEntry.Controls.Add(Me.Label49)
        Me.PnlGoodEntry.Controls.Add(Me.txtShowItemCode)
        Me.PnlGoodEntry.Controls.Add(Me.lblItemCode)
        Me.PnlGoodEntry.Controls.Add(Me.LblJGRate)
        Me.PnlGoodEntry.Controls.Add(Me.btnEditGoods)
        Me.PnlGoodEntry.Controls.Add(Me.TxtSize1)
        Me.PnlGoodEntry.Controls.Add(Me.BtnViewRem)
        Me.PnlGoodEntry.Controls.Add(Me.TxtGroup)
        Me.PnlGoodEntry.Controls.Add(Me.LblGroup)
        Me.PnlGoodEntry.Controls.Add(Me.TxtSize3)
        Me.PnlGoodEntry.Controls.Add(Me.TxtSize2)
        Me.PnlGoodEntry.Controls.Add(Me.Label102)
        Me.PnlGoodEntry.Controls.Add(Me.Label101)
        Me.PnlGoodEntry.Controls.Add(Me.LblSize)
        Me.PnlGoodEntry.Controls.Add(Me.LblPerQ)
        Me.PnlGoodEntry.Controls.Add(Me.LblITC)
        Me.PnlGoodEntry.Controls.Add(Me.CboITC)
        Me.PnlGoodEntry.Controls.Add(Me.LblClStock)
        Me.PnlGoodEntry.Controls.Add(Me.Label94)
        Me.PnlGoodEntry.Controls.Add(Me.Label88)
        Me.PnlGoodEntry.Controls.Add(Me.txtGRemark1)
        Me.PnlGoodEntry.Controls.Add(Me.btnAddGoods)
        Me.PnlGoodEntry.Controls.Add(Me.LblCh3)
        Me.PnlGoodEntry.Controls.Add(Me.TxtCh3)
        Me.PnlGoodEntry.Controls.Add(Me.LblCh2)
        Me.PnlGoodEntry.Controls.Add(Me.TxtCh2)
        Me.PnlGoodEntry.Controls.Add(Me.RdRate)
        Me.PnlGoodEntry.Controls.Add(Me.txtGRemark)
        Me.PnlGoodEntry.Controls.Add(Me.LblGInvType)
        Me.PnlGoodEntry.Controls.Add(Me.Label7)
        Me.PnlGoodEntry.Controls.Add(Me.PnlExclTax)
        Me.PnlGoodEntry.Controls.Add(Me.TxtGSTRt)
        Me.PnlGoodEntry.Controls.Add(Me.Label12)
        Me.PnlGoodEntry.Controls.Add(Me.PnlTaxes)
        Me.PnlGoodEntry.Controls.Add(Me.Label19)
        Me.PnlGoodEntry.Controls.Add(Me.BtnGSave)
        Me.PnlGoodEntry.Controls.Add(Me.BtnGBack)
        Me.PnlGoodEntry.Controls.Add(Me.LblQTY)
        Me.PnlGoodEntry.Controls.Add(Me.TxtQTY)
        Me.PnlGoodEntry.Controls.Add(Me.TxtRATE)
        Me.PnlGoodEntry.Controls.Add(Me.pnlDuty)
        Me.PnlGoodEntry.Controls.Add(Me.TxtJEPAmt)
        Me.PnlGoodEntry.Controls.Add(Me.pnlGarmStock)
        Me.PnlGoodEntry.Controls.Add(Me.PnlGarm)
        Me.PnlGoodEntry.Controls.Add(Me.TxtGoodsNm)
        Me.PnlGoodEntry.Controls.Add(Me.PnlQtyDed)
        Me.PnlGoodEntry.DataFromGrid = False
        Me.PnlGoodEntry.DbFieldNames = Nothing
        Me.PnlGoodEntry.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        Me.PnlGoodEntry.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MS_ACCESS
        Me.PnlGoodEntry.DbTableName = "GOODDET"
        Me.PnlGoodEntry.DesignChngOn = False
        Me.PnlGoodEntry.Location = New System.Drawing.Point(0, 240)
        Me.PnlGoodEntry.Name = "PnlGoodEntry"
        Me.PnlGoodEntry.Size = New System.Drawing.Size(798, 277)
        Me.PnlGoodEntry.TabIndex = 106
        Me.PnlGoodEntry.Visible = False
        Me.PnlCS26det.Controls.Add(Me.DtGDate2cs26)
        Me.PnlCS26det.Controls.Add(Me.DtGDate1cs26)
        Me.PnlCS26det.Controls.Add(Me.LblGDate2cs26)
        Me.PnlCS26det.Controls.Add(Me.LblGDate1cs26)
        Me.PnlCS26det.Controls.Add(Me.TxtGText1cs27)
        Me.PnlCS26det.Location = New System.Drawing.Point(338, 149)
        Me.PnlCS26det.Name = "PnlCS26det"
        Me.PnlCS26det.Size = New System.Drawing.Size(200, 45)
        Me.PnlCS26det.TabIndex = 15
        Me.PnlCS26det.Visible = False
        Me.DtGDate2cs26.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtGDate2cs26.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtGDate2cs26.ActiveForeColor = System.Drawing.Color.Red
        Me.DtGDate2cs26.AllowBlank = True
        Me.DtGDate2cs26.CalOnUp = False
        Me.DtGDate2cs26.calVisible = True
        Me.DtGDate2cs26.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtGDate2cs26.ForeColor = System.Drawing.Color.Black
        Me.DtGDate2cs26.InActiveBackColor = System.Drawing.Color.White
        Me.DtGDate2cs26.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtGDate2cs26.InActiveForeColor = System.Drawing.Color.Black
        Me.DtGDate2cs26.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtGDate2cs26.Location = New System.Drawing.Point(76, 23)
        Me.DtGDate2cs26.Mask = "00/00/0000"
        Me.DtGDate2cs26.MaxDate = New Date(0L)
        Me.DtGDate2cs26.MinDate = New Date(0L)
        Me.DtGDate2cs26.Name = "DtGDate2cs26"
        Me.DtGDate2cs26.ShowCalButton = True
        Me.DtGDate2cs26.Size = New System.Drawing.Size(69, 21)
        Me.DtGDate2cs26.TabIndex = 462
        Me.DtGDate2cs26.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtGDate2cs26.ToolTipText = "Invalid Date !!"
        Me.DtGDate2cs26.ValidatingType = GetType(Date)
        Me.DtGDate2cs26.Visible = False
        Me.DtGDate1cs26.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtGDate1cs26.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtGDate1cs26.ActiveForeColor = System.Drawing.Color.Red
        Me.DtGDate1cs26.AllowBlank = True
        Me.DtGDate1cs26.CalOnUp = False
        Me.DtGDate1cs26.calVisible = True
        Me.DtGDate1cs26.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtGDate1cs26.ForeColor = System.Drawing.Color.Black
        Me.DtGDate1cs26.InActiveBackColor = System.Drawing.Color.White
        Me.DtGDate1cs26.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtGDate1cs26.InActiveForeColor = System.Drawing.Color.Black
        Me.DtGDate1cs26.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtGDate1cs26.Location = New System.Drawing.Point(76, 2)
        Me.DtGDate1cs26.Mask = "00/00/0000"
        Me.DtGDate1cs26.MaxDate = New Date(0L)
        Me.DtGDate1cs26.MinDate = New Date(0L)
        Me.DtGDate1cs26.Name = "DtGDate1cs26"
        Me.DtGDate1cs26.ShowCalButton = True
        Me.DtGDate1cs26.Size = New System.Drawing.Size(69, 21)
        Me.DtGDate1cs26.TabIndex = 461
        Me.DtGDate1cs26.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtGDate1cs26.ToolTipText = "Invalid Date !!"
        Me.DtGDate1cs26.ValidatingType = GetType(Date)
        Me.DtGDate1cs26.Visible = False
        Me.LblGDate2cs26.AutoSize = True
        Me.LblGDate2cs26.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGDate2cs26.Location = New System.Drawing.Point(6, 26)
        Me.LblGDate2cs26.Name = "LblGDate2cs26"
        Me.LblGDate2cs26.Size = New System.Drawing.Size(67, 15)
        Me.LblGDate2cs26.TabIndex = 464
        Me.LblGDate2cs26.Text = "PROMPT-2"
        Me.LblGDate2cs26.Visible = False
        Me.LblGDate1cs26.AutoSize = True
        Me.LblGDate1cs26.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGDate1cs26.Location = New System.Drawing.Point(6, 5)
        Me.LblGDate1cs26.Name = "LblGDate1cs26"
        Me.LblGDate1cs26.Size = New System.Drawing.Size(67, 15)
        Me.LblGDate1cs26.TabIndex = 463
        Me.LblGDate1cs26.Text = "PROMPT-1"
        Me.LblGDate1cs26.Visible = False
        Me.TxtGText1cs27.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGText1cs27.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGText1cs27.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGText1cs27.AllowHelp = False
        Me.TxtGText1cs27.AllowsNegative = False
        Me.TxtGText1cs27.AllowsSpaces = True
        Me.TxtGText1cs27.AllowType = False
        Me.TxtGText1cs27.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.LowerCase
        Me.TxtGText1cs27.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtGText1cs27.CharCase = False
        Me.TxtGText1cs27.conStr = Nothing
        Me.TxtGText1cs27.DecimalsPlaces = CType(0, Short)
        Me.TxtGText1cs27.EnableHelpButton = False
        Me.TxtGText1cs27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGText1cs27.ForeColor = System.Drawing.Color.Black
        Me.TxtGText1cs27.HasParentCntrl = False
        Me.TxtGText1cs27.HelpFieldName = ""
        Me.TxtGText1cs27.HelpImage = Nothing
        Me.TxtGText1cs27.HelpKeyField = ""
        Me.TxtGText1cs27.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGText1cs27.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGText1cs27.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGText1cs27.Location = New System.Drawing.Point(75, 25)
        Me.TxtGText1cs27.MaxLength = 15
        Me.TxtGText1cs27.MaxValue = 999999999999999.0R
        Me.TxtGText1cs27.MinValue = 0R
        Me.TxtGText1cs27.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.none
        Me.TxtGText1cs27.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.none
        Me.TxtGText1cs27.Name = "TxtGText1cs27"
        Me.TxtGText1cs27.OpenHelpUp = False
        Me.TxtGText1cs27.PinCode = False
        Me.TxtGText1cs27.Size = New System.Drawing.Size(127, 21)
        Me.TxtGText1cs27.TabIndex = 465
        Me.TxtGText1cs27.TableName = ""
        Me.TxtGText1cs27.Visible = False
        Me.btnRateDet.BackColor = System.Drawing.Color.LightCyan
        Me.btnRateDet.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnRateDet.FlatAppearance.BorderSize = 2
        Me.btnRateDet.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRateDet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRateDet.ImageKey = "(none)"
        Me.btnRateDet.Location = New System.Drawing.Point(276, 126)
        Me.btnRateDet.Margin = New System.Windows.Forms.Padding(0)
        Me.btnRateDet.Name = "btnRateDet"
        Me.btnRateDet.Size = New System.Drawing.Size(23, 21)
        Me.btnRateDet.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Maroon
        Me.btnRateDet.TabIndex = 1014
        Me.btnRateDet.Text = "R"
        Me.btnRateDet.UseVisualStyleBackColor = False
        Me.btnRateDet.Visible = False
        Me.BtnGoodsHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnGoodsHelp.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnGoodsHelp.FlatAppearance.BorderSize = 2
        Me.BtnGoodsHelp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGoodsHelp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnGoodsHelp.ImageKey = "(none)"
        Me.BtnGoodsHelp.Location = New System.Drawing.Point(574, 29)
        Me.BtnGoodsHelp.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnGoodsHelp.Name = "BtnGoodsHelp"
        Me.BtnGoodsHelp.Size = New System.Drawing.Size(19, 21)
        Me.BtnGoodsHelp.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Maroon
        Me.BtnGoodsHelp.TabIndex = 1013
        Me.BtnGoodsHelp.TabStop = False
        Me.BtnGoodsHelp.Text = "H"
        Me.BtnGoodsHelp.UseVisualStyleBackColor = False
        Me.ChkFree.AutoSize = True
        Me.ChkFree.BackColor = System.Drawing.Color.Transparent
        Me.ChkFree.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ChkFree.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkFree.Location = New System.Drawing.Point(-1, 115)
        Me.ChkFree.Name = "ChkFree"
        Me.ChkFree.Size = New System.Drawing.Size(36, 33)
        Me.ChkFree.TabIndex = 1012
        Me.ChkFree.TabStop = False
        Me.ChkFree.Text = "Free"
        Me.ChkFree.UseVisualStyleBackColor = False
        Me.BtnHLotDesc.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnHLotDesc.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnHLotDesc.FlatAppearance.BorderSize = 2
        Me.BtnHLotDesc.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnHLotDesc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnHLotDesc.ImageKey = "(none)"
        Me.BtnHLotDesc.Location = New System.Drawing.Point(520, 103)
        Me.BtnHLotDesc.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnHLotDesc.Name = "BtnHLotDesc"
        Me.BtnHLotDesc.Size = New System.Drawing.Size(19, 21)
        Me.BtnHLotDesc.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Maroon
        Me.BtnHLotDesc.TabIndex = 1011
        Me.BtnHLotDesc.TabStop = False
        Me.BtnHLotDesc.Text = "H"
        Me.BtnHLotDesc.UseVisualStyleBackColor = False
        Me.TxtMedBatch.BackColor = System.Drawing.Color.White
        Me.TxtMedBatch.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMedBatch.Location = New System.Drawing.Point(413, 103)
        Me.TxtMedBatch.Name = "TxtMedBatch"
        Me.TxtMedBatch.ReadOnly = True
        Me.TxtMedBatch.Size = New System.Drawing.Size(107, 21)
        Me.TxtMedBatch.TabIndex = 13
        Me.txtFreeQ.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtFreeQ.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtFreeQ.ActiveForeColor = System.Drawing.Color.Black
        Me.txtFreeQ.AllowHelp = False
        Me.txtFreeQ.AllowsNegative = False
        Me.txtFreeQ.AllowsSpaces = True
        Me.txtFreeQ.AllowType = False
        Me.txtFreeQ.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UperCase
        Me.txtFreeQ.BackColor = System.Drawing.Color.White
        Me.txtFreeQ.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtFreeQ.CharCase = False
        Me.txtFreeQ.conStr = Nothing
        Me.txtFreeQ.DecimalsPlaces = CType(2, Short)
        Me.txtFreeQ.EnableHelpButton = False
        Me.txtFreeQ.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFreeQ.ForeColor = System.Drawing.Color.Black
        Me.txtFreeQ.HasParentCntrl = True
        Me.txtFreeQ.HelpFieldName = ""
        Me.txtFreeQ.HelpImage = Nothing
        Me.txtFreeQ.HelpKeyField = ""
        Me.txtFreeQ.InActiveBackColor = System.Drawing.Color.White
        Me.txtFreeQ.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtFreeQ.InActiveForeColor = System.Drawing.Color.Black
        Me.txtFreeQ.Location = New System.Drawing.Point(315, 188)
        Me.txtFreeQ.MaxValue = 999999999999999.0R
        Me.txtFreeQ.MinValue = 0R
        Me.txtFreeQ.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.byte
        Me.txtFreeQ.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.none
        Me.txtFreeQ.Name = "txtFreeQ"
        Me.txtFreeQ.OpenHelpUp = False
        Me.txtFreeQ.PinCode = False
        Me.txtFreeQ.Size = New System.Drawing.Size(35, 21)
        Me.txtFreeQ.TabIndex = 29
        Me.txtFreeQ.TableName = ""
        Me.txtFreeQ.Text = "0"
        Me.txtFreeQ.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtFreeQ.Visible = False
        Me.LblPurcRateTI.AutoSize = True
        Me.LblPurcRateTI.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPurcRateTI.Location = New System.Drawing.Point(348, 176)
        Me.LblPurcRateTI.Name = "LblPurcRateTI"
        Me.LblPurcRateTI.Size = New System.Drawing.Size(89, 15)
        Me.LblPurcRateTI.TabIndex = 644
        Me.LblPurcRateTI.Text = "Purchase Rate"
        Me.LblPurcRateTI.Visible = False
        Me.lblFreeQ.AutoSize = True
        Me.lblFreeQ.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFreeQ.Location = New System.Drawing.Point(283, 192)
        Me.lblFreeQ.Name = "lblFreeQ"
        Me.lblFreeQ.Size = New System.Drawing.Size(32, 15)
        Me.lblFreeQ.TabIndex = 668
        Me.lblFreeQ.Text = "Free"
        Me.lblFreeQ.Visible = False
        Me.TxtJGRate.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtJGRate.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtJGRate.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtJGRate.AllowHelp = False
        Me.TxtJGRate.AllowsNegative = False
        Me.TxtJGRate.AllowsSpaces = True
        Me.TxtJGRate.AllowType = False
        Me.TxtJGRate.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UperCase
        Me.TxtJGRate.BackColor = System.Drawing.Color.White
        Me.TxtJGRate.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtJGRate.CharCase = False
        Me.TxtJGRate.conStr = Nothing
        Me.TxtJGRate.DecimalsPlaces = CType(2, Short)
        Me.TxtJGRate.EnableHelpButton = False
        Me.TxtJGRate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtJGRate.ForeColor = System.Drawing.Color.Black
        Me.TxtJGRate.HasParentCntrl = True
        Me.TxtJGRate.HelpFieldName = ""
        Me.TxtJGRate.HelpImage = Nothing
        Me.TxtJGRate.HelpKeyField = ""
        Me.TxtJGRate.InActiveBackColor = System.Drawing.Color.White
        Me.TxtJGRate.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtJGRate.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtJGRate.Location = New System.Drawing.Point(296, 225)
        Me.TxtJGRate.MaxValue = 999999999999999.0R
        Me.TxtJGRate.MinValue = 0R
        Me.TxtJGRate.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.byte
        Me.TxtJGRate.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.none
        Me.TxtJGRate.Name = "TxtJGRate"
        Me.TxtJGRate.OpenHelpUp = False
        Me.TxtJGRate.PinCode = False
        Me.TxtJGRate.Size = New System.Drawing.Size(55, 21)
        Me.TxtJGRate.TabIndex = 10
        Me.TxtJGRate.TableName = ""
        Me.TxtJGRate.Text = "0"
        Me.TxtJGRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtJGRate.Visible = False
        Me.lblJobInwRate.AutoSize = True
        Me.lblJobInwRate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJobInwRate.Location = New System.Drawing.Point(285, 209)
        Me.lblJobInwRate.Name = "lblJobInwRate"
        Me.lblJobInwRate.Size = New System.Drawing.Size(73, 15)
        Me.lblJobInwRate.TabIndex = 666
        Me.lblJobInwRate.Text = "Inward Rate"
        Me.lblJobInwRate.Visible = False
        Me.BtnJExpGdet.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnJExpGdet.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnJExpGdet.FlatAppearance.BorderSize = 2
        Me.BtnJExpGdet.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnJExpGdet.ForeColor = System.Drawing.Color.Maroon
        Me.BtnJExpGdet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnJExpGdet.ImageKey = "(none)"
        Me.BtnJExpGdet.Location = New System.Drawing.Point(276, 225)
        Me.BtnJExpGdet.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnJExpGdet.Name = "BtnJExpGdet"
        Me.BtnJExpGdet.Size = New System.Drawing.Size(19, 21)
        Me.BtnJExpGdet.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Maroon
        Me.BtnJExpGdet.TabIndex = 665
        Me.BtnJExpGdet.TabStop = False
        Me.BtnJExpGdet.Text = "J"
        Me.BtnJExpGdet.UseVisualStyleBackColor = False
        Me.BtnJExpGdet.Visible = False
        Me.TxtMRP1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtMRP1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtMRP1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtMRP1.AllowHelp = False
        Me.TxtMRP1.AllowsNegative = False
        Me.TxtMRP1.AllowsSpaces = True
        Me.TxtMRP1.AllowType = False
        Me.TxtMRP1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UperCase
        Me.TxtMRP1.CharCase = True
        Me.TxtMRP1.conStr = Nothing
        Me.TxtMRP1.DecimalsPlaces = CType(0, Short)
        Me.TxtMRP1.EnableHelpButton = False
        Me.TxtMRP1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMRP1.ForeColor = System.Drawing.Color.Black
        Me.TxtMRP1.HasParentCntrl = True
        Me.TxtMRP1.HelpFieldName = ""
        Me.TxtMRP1.HelpImage = Nothing
        Me.TxtMRP1.HelpKeyField = ""
        Me.TxtMRP1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtMRP1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtMRP1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtMRP1.Location = New System.Drawing.Point(82, 75)
        Me.TxtMRP1.MaxLength = 11
        Me.TxtMRP1.MaxValue = 999999999999999.0R
        Me.TxtMRP1.MinValue = 0R
        Me.TxtMRP1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.byte
        Me.TxtMRP1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.none
        Me.TxtMRP1.Name = "TxtMRP1"
        Me.TxtMRP1.OpenHelpUp = False
        Me.TxtMRP1.PinCode = False
        Me.TxtMRP1.Size = New System.Drawing.Size(68, 21)
        Me.TxtMRP1.TabIndex = 4
        Me.TxtMRP1.TableName = ""
        Me.TxtMRP1.Text = "0"
        Me.TxtMRP1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtMRP1.Visible = False
        Me.LblMRP1.AutoSize = True
        Me.LblMRP1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMRP1.ForeColor = System.Drawing.Color.Black
        Me.LblMRP1.Location = New System.Drawing.Point(40, 78)
        Me.LblMRP1.Name = "LblMRP1"
        Me.LblMRP1.Size = New System.Drawing.Size(40, 15)
        Me.LblMRP1.TabIndex = 647
        Me.LblMRP1.Text = "M.R.P."
        Me.LblMRP1.Visible = False
        Me.PnlGValue.Controls.Add(Me.RdValue)
        Me.PnlGValue.Controls.Add(Me.Label2)
        Me.PnlGValue.Controls.Add(Me.TxtGTOTAL)
        Me.PnlGValue.Controls.Add(Me.TxtGAMOUNT)
        Me.PnlGValue.Controls.Add(Me.Label24)
        Me.PnlGValue.Controls.Add(Me.LblGDISC)
        Me.PnlGValue.Controls.Add(Me.TxtGDISC)
        Me.PnlGValue.Controls.Add(Me.TxtGOthChrgRt)
        Me.PnlGValue.Controls.Add(Me.TxtDiscAmt)
        Me.PnlGValue.Controls.Add(Me.TxtGOthChrgVl)
        Me.PnlGValue.Location = New System.Drawing.Point(23, 149)
        Me.PnlGValue.Name = "PnlGValue"
        Me.PnlGValue.Size = New System.Drawing.Size(256, 73)
        Me.PnlGValue.TabIndex = 9
        Me.RdValue.AutoSize = True
        Me.RdValue.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdValue.Location = New System.Drawing.Point(18, 3)
        Me.RdValue.Name = "RdValue"
        Me.RdValue.Size = New System.Drawing.Size(92, 19)
        Me.RdValue.TabIndex = 352
        Me.RdValue.Text = "Gross Value"
        Me.RdValue.UseVisualStyleBackColor = True
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(15, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(82, 15)
        Me.Label2.TabIndex = 346
        Me.Label2.Text = "Taxable Value"
        Me.TxtGTOTAL.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGTOTAL.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGTOTAL.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGTOTAL.AllowHelp = False
        Me.TxtGTOTAL.AllowsNegative = False
        Me.TxtGTOTAL.AllowsSpaces = True
        Me.TxtGTOTAL.AllowType = False
        Me.TxtGTOTAL.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UperCase
        Me.TxtGTOTAL.BackColor = System.Drawing.Color.Gainsboro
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
        Me.TxtGTOTAL.Location = New System.Drawing.Point(155, 2)
        Me.TxtGTOTAL.MaxValue = 999999999999999.0R
        Me.TxtGTOTAL.MinValue = 0R
        Me.TxtGTOTAL.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.byte
        Me.TxtGTOTAL.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.none
        Me.TxtGTOTAL.Name = "TxtGTOTAL"
        Me.TxtGTOTAL.OpenHelpUp = False
        Me.TxtGTOTAL.PinCode = False
        Me.TxtGTOTAL.Size = New System.Drawing.Size(96, 21)
        Me.TxtGTOTAL.TabIndex = 8
        Me.TxtGTOTAL.TableName = ""
        Me.TxtGTOTAL.Text = "0"
        Me.TxtGTOTAL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtGAMOUNT.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGAMOUNT.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGAMOUNT.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGAMOUNT.AllowHelp = False
        Me.TxtGAMOUNT.AllowsNegative = False
        Me.TxtGAMOUNT.AllowsSpaces = True
        Me.TxtGAMOUNT.AllowType = False
        Me.TxtGAMOUNT.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UperCase
        Me.TxtGAMOUNT.BackColor = System.Drawing.Color.Gainsboro
        Me.TxtGAMOUNT.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtGAMOUNT.CharCase = False
        Me.TxtGAMOUNT.conStr = Nothing
        Me.TxtGAMOUNT.DecimalsPlaces = CType(3, Short)
        Me.TxtGAMOUNT.Enabled = False
        Me.TxtGAMOUNT.EnableHelpButton = False
        Me.TxtGAMOUNT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGAMOUNT.ForeColor = System.Drawing.Color.Black
        Me.TxtGAMOUNT.HasParentCntrl = True
        Me.TxtGAMOUNT.HelpFieldName = ""
        Me.TxtGAMOUNT.HelpImage = Nothing
        Me.TxtGAMOUNT.HelpKeyField = ""
        Me.TxtGAMOUNT.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGAMOUNT.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGAMOUNT.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGAMOUNT.Location = New System.Drawing.Point(155, 50)
        Me.TxtGAMOUNT.MaxValue = 999999999999999.0R
        Me.TxtGAMOUNT.MinValue = 0R
        Me.TxtGAMOUNT.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.byte
        Me.TxtGAMOUNT.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.none
        Me.TxtGAMOUNT.Name = "TxtGAMOUNT"
        Me.TxtGAMOUNT.OpenHelpUp = False
        Me.TxtGAMOUNT.PinCode = False
        Me.TxtGAMOUNT.Size = New System.Drawing.Size(96, 21)
        Me.TxtGAMOUNT.TabIndex = 11
        Me.TxtGAMOUNT.TableName = ""
        Me.TxtGAMOUNT.Text = "0"
        Me.TxtGAMOUNT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(131, 29)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(18, 15)
        Me.Label24.TabIndex = 153
        Me.Label24.Text = "%"
        Me.LblGDISC.AutoSize = True
    End Sub

End Class
End Namespace
