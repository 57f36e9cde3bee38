Namespace ValriLio
Partial Class GJobwork
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TxtJWQty.Location = New System.Drawing.Point(517, 6)
        Me.TxtJWQty.MaxValue = 999999999999999.0R
        Me.TxtJWQty.MinValue = 0R
        Me.TxtJWQty.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Right
        Me.TxtJWQty.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numeric
        Me.TxtJWQty.Name = "TxtJWQty"
        Me.TxtJWQty.OpenHelpUp = False
        Me.TxtJWQty.PinCode = False
        Me.TxtJWQty.Size = New System.Drawing.Size(59, 21)
        Me.TxtJWQty.TabIndex = 4
        Me.TxtJWQty.TableName = ""
        Me.TxtJWQty.Text = "0"
        Me.TxtJWQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(459, 9)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(51, 15)
        Me.Label23.TabIndex = 359
        Me.Label23.Text = "Quantity"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(8, 9)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(70, 15)
        Me.Label24.TabIndex = 6
        Me.Label24.Text = "Description"
        '
        'TxtJWDesc
        '
        Me.TxtJWDesc.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtJWDesc.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtJWDesc.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtJWDesc.AllowHelp = False
        Me.TxtJWDesc.AllowsNegative = False
        Me.TxtJWDesc.AllowsSpaces = True
        Me.TxtJWDesc.AllowType = False
        Me.TxtJWDesc.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperandLower
        Me.TxtJWDesc.CharCase = True
        Me.TxtJWDesc.conStr = Nothing
        Me.TxtJWDesc.DecimalsPlaces = CType(0, Short)
        Me.TxtJWDesc.EnableHelpButton = False
        Me.TxtJWDesc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtJWDesc.ForeColor = System.Drawing.Color.Black
        Me.TxtJWDesc.HasParentCntrl = True
        Me.TxtJWDesc.HelpFieldName = ""
        Me.TxtJWDesc.HelpImage = Nothing
        Me.TxtJWDesc.HelpKeyField = ""
        Me.TxtJWDesc.InActiveBackColor = System.Drawing.Color.White
        Me.TxtJWDesc.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtJWDesc.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtJWDesc.Location = New System.Drawing.Point(91, 6)
        Me.TxtJWDesc.MaxValue = 999999999999999.0R
        Me.TxtJWDesc.MinValue = 0R
        Me.TxtJWDesc.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Left
        Me.TxtJWDesc.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Numeric
        Me.TxtJWDesc.Name = "TxtJWDesc"
        Me.TxtJWDesc.OpenHelpUp = True
        Me.TxtJWDesc.PinCode = False
        Me.TxtJWDesc.Size = New System.Drawing.Size(321, 21)
        Me.TxtJWDesc.TabIndex = 1
        Me.TxtJWDesc.TableName = ""
        '
        'DtJwDate
        '
        Me.DtJwDate.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtJwDate.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtJwDate.ActiveForeColor = System.Drawing.Color.Red
        Me.DtJwDate.AllowBlank = True
        Me.DtJwDate.CalOnUp = False
        Me.DtJwDate.calVisible = True
        Me.DtJwDate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtJwDate.ForeColor = System.Drawing.Color.Black
        Me.DtJwDate.InActiveBackColor = System.Drawing.Color.White
        Me.DtJwDate.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtJwDate.InActiveForeColor = System.Drawing.Color.Black
        Me.DtJwDate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtJwDate.Location = New System.Drawing.Point(91, 60)
        Me.DtJwDate.Mask = "00/00/0000"
        Me.DtJwDate.MaxDate = New Date(CType(0, Long))
        Me.DtJwDate.MinDate = New Date(CType(0, Long))
        Me.DtJwDate.Name = "DtJwDate"
        Me.DtJwDate.ShowCalButton = True
        Me.DtJwDate.Size = New System.Drawing.Size(69, 21)
        Me.DtJwDate.TabIndex = 3
        Me.DtJwDate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtJwDate.ToolTipText = "Invalid Date !!"
        Me.DtJwDate.ValidatingType = GetType(Date)
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(8, 63)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(75, 15)
        Me.Label26.TabIndex = 4
        Me.Label26.Text = "Date of work"
        '
        'PnlJwGrid
        '
        Me.PnlJwGrid.BackColor = System.Drawing.Color.White
        Me.PnlJwGrid.Controls.Add(Me.BtnJWNew)
        Me.PnlJwGrid.Controls.Add(Me.BtnJWMod)
        Me.PnlJwGrid.Controls.Add(Me.BtnJWRem)
        Me.PnlJwGrid.Controls.Add(Me.DgJwDet)
        Me.PnlJwGrid.Location = New System.Drawing.Point(0, 36)
        Me.PnlJwGrid.Name = "PnlJwGrid"
        Me.PnlJwGrid.Size = New System.Drawing.Size(796, 182)
        Me.PnlJwGrid.TabIndex = 364
        '
        'BtnJWNew
        '
        Me.BtnJWNew.BackColor = System.Drawing.Color.White
        Me.BtnJWNew.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnJWNew.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnJWNew.FlatAppearance.BorderSize = 0
        Me.BtnJWNew.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnJWNew.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnJWNew.ForeColor = System.Drawing.Color.Black
        Me.BtnJWNew.Location = New System.Drawing.Point(623, 152)
        Me.BtnJWNew.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnJWNew.Name = "BtnJWNew"
        Me.BtnJWNew.Size = New System.Drawing.Size(53, 26)
        Me.BtnJWNew.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Custom
        Me.BtnJWNew.TabIndex = 363
        Me.BtnJWNew.TabStop = False
        Me.BtnJWNew.Text = "New"
        Me.BtnJWNew.UseVisualStyleBackColor = False
        '
        'BtnJWMod
        '
        Me.BtnJWMod.BackColor = System.Drawing.Color.White
        Me.BtnJWMod.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnJWMod.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnJWMod.FlatAppearance.BorderSize = 0
        Me.BtnJWMod.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnJWMod.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnJWMod.ForeColor = System.Drawing.Color.Black
        Me.BtnJWMod.Location = New System.Drawing.Point(678, 152)
        Me.BtnJWMod.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnJWMod.Name = "BtnJWMod"
        Me.BtnJWMod.Size = New System.Drawing.Size(49, 26)
        Me.BtnJWMod.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Custom
        Me.BtnJWMod.TabIndex = 362
        Me.BtnJWMod.TabStop = False
        Me.BtnJWMod.Text = "Modify"
        Me.BtnJWMod.UseVisualStyleBackColor = False
        '
        'BtnJWRem
        '
        Me.BtnJWRem.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnJWRem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnJWRem.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnJWRem.FlatAppearance.BorderSize = 0
        Me.BtnJWRem.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnJWRem.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnJWRem.ForeColor = System.Drawing.Color.Black
        Me.BtnJWRem.Location = New System.Drawing.Point(729, 152)
        Me.BtnJWRem.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnJWRem.Name = "BtnJWRem"
        Me.BtnJWRem.Size = New System.Drawing.Size(65, 26)
        Me.BtnJWRem.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Custom
        Me.BtnJWRem.TabIndex = 111
        Me.BtnJWRem.TabStop = False
        Me.BtnJWRem.Text = "Remove"
        Me.BtnJWRem.UseVisualStyleBackColor = False
        '
        'DgJwDet
        '
        Me.DgJwDet.AllowUserToAddRows = False
        Me.DgJwDet.AllowUserToResizeRows = False
        Me.DgJwDet.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DgJwDet.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DgJwDet.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgJWDesc, Me.DgJWPartyNm, Me.DgJWDate, Me.DgJWQty, Me.DgJWRt, Me.DgJWTotAmt, Me.DgJWRecOn, Me.DgJWstatus, Me.DgJWRemark, Me.DgJWParty, Me.DgJSRNO, Me.DgJWSRNO})
        Me.DgJwDet.Location = New System.Drawing.Point(1, 1)
        Me.DgJwDet.MultiSelect = False
        Me.DgJwDet.Name = "DgJwDet"
        Me.DgJwDet.RowHeadersWidth = 5
        Me.DgJwDet.RowTemplate.Height = 18
        Me.DgJwDet.Size = New System.Drawing.Size(796, 147)
        Me.DgJwDet.TabIndex = 7
        '
        'DgJWDesc
        '
        Me.DgJWDesc.DataPropertyName = "DESCR"
        Me.DgJWDesc.HeaderText = "Work Description"
        Me.DgJWDesc.Name = "DgJWDesc"
        Me.DgJWDesc.ReadOnly = True
        Me.DgJWDesc.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgJWDesc.Width = 150
        '
        'DgJWPartyNm
        '
        Me.DgJWPartyNm.DataPropertyName = "PARTYNM"
        Me.DgJWPartyNm.HeaderText = "Party Name"
        Me.DgJWPartyNm.Name = "DgJWPartyNm"
        Me.DgJWPartyNm.ReadOnly = True
        '
        'DgJWDate
        '
        Me.DgJWDate.DataPropertyName = "JDATE"
        Me.DgJWDate.HeaderText = "Date of work"
        Me.DgJWDate.Name = "DgJWDate"
        Me.DgJWDate.ReadOnly = True
        '
        'DgJWQty
        '
        Me.DgJWQty.DataPropertyName = "QTY"
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgJWQty.DefaultCellStyle = DataGridViewCellStyle26
        Me.DgJWQty.HeaderText = "Quantity"
        Me.DgJWQty.Name = "DgJWQty"
        Me.DgJWQty.ReadOnly = True
        Me.DgJWQty.Width = 80
        '
        'DgJWRt
        '
        Me.DgJWRt.DataPropertyName = "RATE"
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgJWRt.DefaultCellStyle = DataGridViewCellStyle27
        Me.DgJWRt.HeaderText = "Rate"
        Me.DgJWRt.Name = "DgJWRt"
        Me.DgJWRt.ReadOnly = True
        '
        'DgJWTotAmt
        '
        Me.DgJWTotAmt.DataPropertyName = "TOTAL"
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgJWTotAmt.DefaultCellStyle = DataGridViewCellStyle28
        Me.DgJWTotAmt.HeaderText = "Total"
        Me.DgJWTotAmt.Name = "DgJWTotAmt"
        Me.DgJWTotAmt.ReadOnly = True
        '
        'DgJWRecOn
        '
        Me.DgJWRecOn.DataPropertyName = "RECON"
        Me.DgJWRecOn.HeaderText = "Received on"
        Me.DgJWRecOn.Name = "DgJWRecOn"
        Me.DgJWRecOn.ReadOnly = True
        '
        'DgJWstatus
        '
        Me.DgJWstatus.DataPropertyName = "STATUS"
        Me.DgJWstatus.HeaderText = "Status"
        Me.DgJWstatus.Name = "DgJWstatus"
        Me.DgJWstatus.ReadOnly = True
        '
        'DgJWRemark
        '
        Me.DgJWRemark.DataPropertyName = "REMARK"
        Me.DgJWRemark.HeaderText = "Remark"
        Me.DgJWRemark.Name = "DgJWRemark"
        Me.DgJWRemark.ReadOnly = True
        '
        'DgJWParty
        '
        Me.DgJWParty.DataPropertyName = "PARTY"
        Me.DgJWParty.HeaderText = "Partyid"
        Me.DgJWParty.Name = "DgJWParty"
        Me.DgJWParty.ReadOnly = True
        Me.DgJWParty.Visible = False
        '
        'DgJSRNO
        '
        Me.DgJSRNO.DataPropertyName = "JSRNO"
        Me.DgJSRNO.HeaderText = "JSrno"
        Me.DgJSRNO.Name = "DgJSRNO"
        Me.DgJSRNO.ReadOnly = True
        Me.DgJSRNO.Visible = False
        '
        'DgJWSRNO
        '
        Me.DgJWSRNO.DataPropertyName = "SRNO"
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgJWSRNO.DefaultCellStyle = DataGridViewCellStyle33
        Me.DgJWSRNO.HeaderText = "Srno"
        Me.DgJWSRNO.Name = "DgJWSRNO"
        Me.DgJWSRNO.ReadOnly = True
        Me.DgJWSRNO.Width = 5
        '
        'PnlParty
        '
        Me.PnlParty.BackColor = System.Drawing.Color.LightCyan
        Me.PnlParty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlParty.Controls.Add(Me.btnAll)
        Me.PnlParty.Controls.Add(Me.BtnFilter)
        Me.PnlParty.Controls.Add(Me.BtnPartyBack)
        Me.PnlParty.Controls.Add(Me.TxtMSearch)
        Me.PnlParty.Controls.Add(Me.Label50)
        Me.PnlParty.Controls.Add(Me.BtnPNew)
        Me.PnlParty.Controls.Add(Me.BtnPMod)
        Me.PnlParty.Controls.Add(Me.DgPartyH)
        Me.PnlParty.Controls.Add(Me.Label58)
        Me.PnlParty.Controls.Add(Me.CmbPCate)
        Me.PnlParty.DbFieldNames = Nothing
        Me.PnlParty.DbPassword = ""
        Me.PnlParty.DbSourceFile = ""
        Me.PnlParty.DbSourceType = mySWTOOL.melraRel.DbSrcTy.DbFox
        Me.PnlParty.DbTableName = "Balance"
        Me.PnlParty.DesignChngOn = False
        Me.PnlParty.DGrdLst = Me.DgPartyH
        Me.PnlParty.Location = New System.Drawing.Point(447, 72)
        Me.PnlParty.Name = "PnlParty"
        Me.PnlParty.SetDbFldToQry = False
        Me.PnlParty.Size = New System.Drawing.Size(353, 445)
        Me.PnlParty.TabIndex = 668
        Me.PnlParty.TxtSearch = Me.TxtMSearch
        Me.PnlParty.Visible = False
        '
        'btnAll
        '
        Me.btnAll.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnAll.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAll.Location = New System.Drawing.Point(253, 392)
        Me.btnAll.Name = "btnAll"
        Me.btnAll.Size = New System.Drawing.Size(33, 22)
        Me.btnAll.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Custom
        Me.btnAll.TabIndex = 552
        Me.btnAll.Text = "All"
        Me.btnAll.UseVisualStyleBackColor = False
        '
        'BtnFilter
        '
        Me.BtnFilter.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtnFilter.Location = New System.Drawing.Point(207, 391)
        Me.BtnFilter.Name = "BtnFilter"
        Me.BtnFilter.Size = New System.Drawing.Size(44, 24)
        Me.BtnFilter.TabIndex = 551
        Me.BtnFilter.Text = "Query"
        Me.BtnFilter.UseVisualStyleBackColor = False
        '
        'BtnPartyBack
        '
        Me.BtnPartyBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnPartyBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnPartyBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnPartyBack.FlatAppearance.BorderSize = 2
        Me.BtnPartyBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPartyBack.ForeColor = System.Drawing.Color.Black
        Me.BtnPartyBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnPartyBack.ImageKey = "(none)"
        Me.BtnPartyBack.Location = New System.Drawing.Point(1, 417)
        Me.BtnPartyBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnPartyBack.Name = "BtnPartyBack"
        Me.BtnPartyBack.Size = New System.Drawing.Size(41, 23)
        Me.BtnPartyBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Custom
        Me.BtnPartyBack.TabIndex = 114
        Me.BtnPartyBack.Text = "Back"
        Me.BtnPartyBack.UseVisualStyleBackColor = False
        '
        'TxtMSearch
        '
        Me.TxtMSearch.Location = New System.Drawing.Point(48, 393)
        Me.TxtMSearch.Name = "TxtMSearch"
        Me.TxtMSearch.Size = New System.Drawing.Size(156, 20)
        Me.TxtMSearch.TabIndex = 113
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(3, 397)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(41, 13)
        Me.Label50.TabIndex = 112
        Me.Label50.Text = "Search"
        '
        'BtnPNew
        '
        Me.BtnPNew.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnPNew.Location = New System.Drawing.Point(259, 416)
        Me.BtnPNew.Name = "BtnPNew"
        Me.BtnPNew.Size = New System.Drawing.Size(40, 24)
        Me.BtnPNew.TabIndex = 110
        Me.BtnPNew.Text = "New"
        Me.BtnPNew.UseVisualStyleBackColor = False
        '
        'BtnPMod
        '
        Me.BtnPMod.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnPMod.Location = New System.Drawing.Point(299, 416)
        Me.BtnPMod.Name = "BtnPMod"
        Me.BtnPMod.Size = New System.Drawing.Size(48, 24)
        Me.BtnPMod.TabIndex = 111
        Me.BtnPMod.Text = "Modify"
        Me.BtnPMod.UseVisualStyleBackColor = False
        '
        'DgPartyH
        '
        Me.DgPartyH.AllowUserToAddRows = False
        Me.DgPartyH.AllowUserToResizeRows = False
        Me.DgPartyH.BackgroundColor = System.Drawing.Color.LightCyan
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle34.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle34.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle34.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle34.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle34.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle34.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgPartyH.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle34
        Me.DgPartyH.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgPName, Me.DgPType, Me.DgPTypeStr, Me.DgPGstNoH, Me.DgPCLBAL, Me.DgPArea, Me.DgPCity, Me.DgPSrNo})
        Me.DgPartyH.Location = New System.Drawing.Point(-1, -1)
        Me.DgPartyH.MultiSelect = False
        Me.DgPartyH.Name = "DgPartyH"
        Me.DgPartyH.ReadOnly = True
        Me.DgPartyH.RowHeadersVisible = False
        Me.DgPartyH.RowHeadersWidth = 10
        DataGridViewCellStyle35.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgPartyH.RowsDefaultCellStyle = DataGridViewCellStyle35
        Me.DgPartyH.Size = New System.Drawing.Size(353, 391)
        Me.DgPartyH.TabIndex = 6
        '
        'DgPName
        '
        Me.DgPName.DataPropertyName = "PARTYNM"
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgPName.DefaultCellStyle = DataGridViewCellStyle36
        Me.DgPName.HeaderText = "Account"
        Me.DgPName.Name = "DgPName"
        Me.DgPName.ReadOnly = True
        Me.DgPName.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgPName.Width = 250
        '
        'DgPType
        '
        Me.DgPType.DataPropertyName = "TYPE"
        Me.DgPType.HeaderText = "PType"
        Me.DgPType.Name = "DgPType"
        Me.DgPType.ReadOnly = True
        Me.DgPType.Visible = False
        '
        'DgPTypeStr
        '
        Me.DgPTypeStr.DataPropertyName = "PARTYPTY"
        Me.DgPTypeStr.HeaderText = "Type"
        Me.DgPTypeStr.Name = "DgPTypeStr"
        Me.DgPTypeStr.ReadOnly = True
        '
        'DgPGstNoH
        '
        Me.DgPGstNoH.DataPropertyName = "GSTNO"
        Me.DgPGstNoH.HeaderText = "GST No."
        Me.DgPGstNoH.Name = "DgPGstNoH"
        Me.DgPGstNoH.ReadOnly = True
        Me.DgPGstNoH.Width = 150
        '
        'DgPCLBAL
        '
        Me.DgPCLBAL.DataPropertyName = "CLBAL"
        Me.DgPCLBAL.HeaderText = "Balance"
        Me.DgPCLBAL.Name = "DgPCLBAL"
        Me.DgPCLBAL.ReadOnly = True
        '
        'DgPArea
        '
        Me.DgPArea.DataPropertyName = "PArea"
        Me.DgPArea.HeaderText = "Area"
        Me.DgPArea.Name = "DgPArea"
        Me.DgPArea.ReadOnly = True
        '
        'DgPCity
        '
        Me.DgPCity.DataPropertyName = "PCity"
        Me.DgPCity.HeaderText = "City"
        Me.DgPCity.Name = "DgPCity"
        Me.DgPCity.ReadOnly = True
        '
        'DgPSrNo
        '
        Me.DgPSrNo.DataPropertyName = "SRNO"
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgPSrNo.DefaultCellStyle = DataGridViewCellStyle37
        Me.DgPSrNo.HeaderText = "SrNo"
        Me.DgPSrNo.Name = "DgPSrNo"
        Me.DgPSrNo.ReadOnly = True
        Me.DgPSrNo.Visible = False
        Me.DgPSrNo.Width = 56
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(63, 396)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(56, 15)
        Me.Label58.TabIndex = 550
        Me.Label58.Text = "Category"
        Me.Label58.Visible = False
        '
        'CmbPCate
        '
        Me.CmbPCate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPCate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPCate.FormattingEnabled = True
        Me.CmbPCate.Items.AddRange(New Object() {"All", "Customer", "Supplier"})
        Me.CmbPCate.Location = New System.Drawing.Point(122, 392)
        Me.CmbPCate.Name = "CmbPCate"
        Me.CmbPCate.Size = New System.Drawing.Size(82, 23)
        Me.CmbPCate.TabIndex = 549
        Me.CmbPCate.Visible = False
        '
        'PnlGoodsH
        '
        Me.PnlGoodsH.BackColor = System.Drawing.Color.LightCyan
        Me.PnlGoodsH.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlGoodsH.Controls.Add(Me.BtnGAll)
        Me.PnlGoodsH.Controls.Add(Me.BtnGfilter)
        Me.PnlGoodsH.Controls.Add(Me.BtnGoodsBack)
        Me.PnlGoodsH.Controls.Add(Me.TextBox1)
        Me.PnlGoodsH.Controls.Add(Me.DgGoodsH)
        Me.PnlGoodsH.Controls.Add(Me.Label99)
        Me.PnlGoodsH.Controls.Add(Me.BtnGoodsNew)
        Me.PnlGoodsH.Controls.Add(Me.BtnGoodsModify)
        Me.PnlGoodsH.DbFieldNames = Nothing
        Me.PnlGoodsH.DbPassword = ""
        Me.PnlGoodsH.DbSourceFile = ""
        Me.PnlGoodsH.DbSourceType = mySWTOOL.melraRel.DbSrcTy.SQLce
        Me.PnlGoodsH.DbTableName = "GGOODS"
        Me.PnlGoodsH.DesignChngOn = False
        Me.PnlGoodsH.DGrdLst = Me.DgGoodsH
        Me.PnlGoodsH.Location = New System.Drawing.Point(368, 36)
        Me.PnlGoodsH.Name = "PnlGoodsH"
        Me.PnlGoodsH.SetDbFldToQry = False
        Me.PnlGoodsH.Size = New System.Drawing.Size(432, 481)
        Me.PnlGoodsH.TabIndex = 669
        Me.PnlGoodsH.TxtSearch = Me.TextBox1
        Me.PnlGoodsH.Visible = False
        '
        'BtnGAll
        '
        Me.BtnGAll.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtnGAll.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGAll.Location = New System.Drawing.Point(255, 453)
        Me.BtnGAll.Name = "BtnGAll"
        Me.BtnGAll.Size = New System.Drawing.Size(33, 22)
        Me.BtnGAll.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Custom
        Me.BtnGAll.TabIndex = 554
        Me.BtnGAll.Text = "All"
        Me.BtnGAll.UseVisualStyleBackColor = False
        '
        'BtnGfilter
        '
        Me.BtnGfilter.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtnGfilter.Location = New System.Drawing.Point(209, 452)
        Me.BtnGfilter.Name = "BtnGfilter"
        Me.BtnGfilter.Size = New System.Drawing.Size(44, 24)
        Me.BtnGfilter.TabIndex = 553
        Me.BtnGfilter.Text = "Query"
        Me.BtnGfilter.UseVisualStyleBackColor = False
        '
        'BtnGoodsBack
        '
        Me.BtnGoodsBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnGoodsBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnGoodsBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnGoodsBack.FlatAppearance.BorderSize = 2
        Me.BtnGoodsBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGoodsBack.ForeColor = System.Drawing.Color.Black
        Me.BtnGoodsBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnGoodsBack.ImageKey = "(none)"
        Me.BtnGoodsBack.Location = New System.Drawing.Point(1, 453)
        Me.BtnGoodsBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnGoodsBack.Name = "BtnGoodsBack"
        Me.BtnGoodsBack.Size = New System.Drawing.Size(41, 23)
        Me.BtnGoodsBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Custom
        Me.BtnGoodsBack.TabIndex = 114
        Me.BtnGoodsBack.Text = "Back"
        Me.BtnGoodsBack.UseVisualStyleBackColor = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(93, 454)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(114, 20)
        Me.TextBox1.TabIndex = 113
        '
        'DgGoodsH
        '
        Me.DgGoodsH.AllowUserToAddRows = False
        Me.DgGoodsH.AllowUserToResizeRows = False
        Me.DgGoodsH.BackgroundColor = System.Drawing.Color.LightCyan
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle38.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle38.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle38.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle38.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle38.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle38.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgGoodsH.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle38
        Me.DgGoodsH.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgHGName, Me.DgHCCode, Me.DgHGCode, Me.DgHGstRate, Me.DgHCESSRT, Me.DgHGTypeStr, Me.DgHDetail, Me.DgHGType, Me.DgHUType, Me.DgHGSrNo})
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle39.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle39.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle39.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle39.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle39.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle39.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DgGoodsH.DefaultCellStyle = DataGridViewCellStyle39
        Me.DgGoodsH.Location = New System.Drawing.Point(-1, -1)
        Me.DgGoodsH.MultiSelect = False
        Me.DgGoodsH.Name = "DgGoodsH"
        Me.DgGoodsH.ReadOnly = True
        Me.DgGoodsH.RowHeadersVisible = False
        Me.DgGoodsH.RowHeadersWidth = 10
        DataGridViewCellStyle40.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgGoodsH.RowsDefaultCellStyle = DataGridViewCellStyle40
        Me.DgGoodsH.Size = New System.Drawing.Size(432, 448)
        Me.DgGoodsH.TabIndex = 6
        '
        'DgHGName
        '
        Me.DgHGName.DataPropertyName = "NAME"
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgHGName.DefaultCellStyle = DataGridViewCellStyle41
        Me.DgHGName.HeaderText = "Goods Name"
        Me.DgHGName.Name = "DgHGName"
        Me.DgHGName.ReadOnly = True
        Me.DgHGName.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgHGName.Width = 250
        '
        'DgHCCode
        '
        Me.DgHCCode.DataPropertyName = "CCODE"
        Me.DgHCCode.HeaderText = "Item Code"
        Me.DgHCCode.Name = "DgHCCode"
        Me.DgHCCode.ReadOnly = True
        Me.DgHCCode.Width = 80
        '
        'DgHGCode
        '
        Me.DgHGCode.DataPropertyName = "GCODE"
        Me.DgHGCode.HeaderText = "HSN Code"
        Me.DgHGCode.Name = "DgHGCode"
        Me.DgHGCode.ReadOnly = True
        Me.DgHGCode.Width = 60
        '
        'DgHGstRate
        '
        Me.DgHGstRate.DataPropertyName = "GSTRT"
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgHGstRate.DefaultCellStyle = DataGridViewCellStyle42
        Me.DgHGstRate.HeaderText = "Gst Rate"
        Me.DgHGstRate.Name = "DgHGstRate"
        Me.DgHGstRate.ReadOnly = True
        Me.DgHGstRate.Width = 60
        '
        'DgHCESSRT
        '
        Me.DgHCESSRT.DataPropertyName = "CESSRT"
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgHCESSRT.DefaultCellStyle = DataGridViewCellStyle43
        Me.DgHCESSRT.HeaderText = "Cess Rate"
        Me.DgHCESSRT.Name = "DgHCESSRT"
        Me.DgHCESSRT.ReadOnly = True
        Me.DgHCESSRT.Width = 60
        '
        'DgHGTypeStr
        '
        Me.DgHGTypeStr.DataPropertyName = "GTYPESTR"
        Me.DgHGTypeStr.HeaderText = "GTypeStr"
        Me.DgHGTypeStr.Name = "DgHGTypeStr"
        Me.DgHGTypeStr.ReadOnly = True
        Me.DgHGTypeStr.Visible = False
        '
        'DgHDetail
        '
        Me.DgHDetail.DataPropertyName = "DETAIL"
        Me.DgHDetail.HeaderText = "Detail"
        Me.DgHDetail.Name = "DgHDetail"
        Me.DgHDetail.ReadOnly = True
        Me.DgHDetail.Width = 150
        '
        'DgHGType
        '
        Me.DgHGType.DataPropertyName = "TYPE"
        Me.DgHGType.HeaderText = "Type"
        Me.DgHGType.Name = "DgHGType"
        Me.DgHGType.ReadOnly = True
        Me.DgHGType.Visible = False
        '
        'DgHUType
        '
        Me.DgHUType.DataPropertyName = "UTYPE"
        Me.DgHUType.HeaderText = "UType"
        Me.DgHUType.Name = "DgHUType"
        Me.DgHUType.ReadOnly = True
        Me.DgHUType.Visible = False
        '
        'DgHGSrNo
        '
        Me.DgHGSrNo.DataPropertyName = "SRNO"
        DataGridViewCellStyle44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgHGSrNo.DefaultCellStyle = DataGridViewCellStyle44
        Me.DgHGSrNo.HeaderText = "SrNo"
        Me.DgHGSrNo.Name = "DgHGSrNo"
        Me.DgHGSrNo.ReadOnly = True
        Me.DgHGSrNo.Visible = False
        Me.DgHGSrNo.Width = 5
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(48, 458)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(41, 13)
        Me.Label99.TabIndex = 112
        Me.Label99.Text = "Search"
        '
        'BtnGoodsNew
        '
        Me.BtnGoodsNew.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnGoodsNew.Location = New System.Drawing.Point(293, 452)
        Me.BtnGoodsNew.Name = "BtnGoodsNew"
        Me.BtnGoodsNew.Size = New System.Drawing.Size(63, 24)
        Me.BtnGoodsNew.TabIndex = 110
        Me.BtnGoodsNew.Text = "F2. New"
        Me.BtnGoodsNew.UseVisualStyleBackColor = False
        '
        'BtnGoodsModify
        '
        Me.BtnGoodsModify.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnGoodsModify.Location = New System.Drawing.Point(357, 452)
        Me.BtnGoodsModify.Name = "BtnGoodsModify"
        Me.BtnGoodsModify.Size = New System.Drawing.Size(71, 24)
        Me.BtnGoodsModify.TabIndex = 111
        Me.BtnGoodsModify.Text = "F3. Modify"
        Me.BtnGoodsModify.UseVisualStyleBackColor = False
        '
        'GJobwork
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.Pnlgrid)
        Me.Controls.Add(Me.btn_exit)
        Me.Controls.Add(Me.LblTitle)
        Me.Controls.Add(Me.PnlParty)
        Me.Controls.Add(Me.PnlGoodsH)
        Me.Controls.Add(Me.PnlJWDet)
        Me.Controls.Add(Me.PnlEntry)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "GJobwork"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "GJobwork"
        Me.Pnlgrid.ResumeLayout(False)
        Me.Pnlgrid.PerformLayout()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlEntry.ResumeLayout(False)
        Me.PnlEntry.PerformLayout()
        Me.PnlGoodsEnt.ResumeLayout(False)
        Me.PnlGoodsEnt.PerformLayout()
        Me.PnlGoodGrid.ResumeLayout(False)
        Me.PnlGoodGrid.PerformLayout()
        CType(Me.DgGoodsDet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlOWDet.ResumeLayout(False)
        Me.PnlOWDet.PerformLayout()
        Me.PnlIWDet.ResumeLayout(False)
        Me.PnlIWDet.PerformLayout()
        Me.PnlJWDet.ResumeLayout(False)
        Me.PnlJwEnt.ResumeLayout(False)
        Me.PnlJwEnt.PerformLayout()
        Me.PnlJwGrid.ResumeLayout(False)
        CType(Me.DgJwDet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlParty.ResumeLayout(False)
        Me.PnlParty.PerformLayout()
        CType(Me.DgPartyH, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlGoodsH.ResumeLayout(False)
        Me.PnlGoodsH.PerformLayout()
        CType(Me.DgGoodsH, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
