Namespace ValriLio
Partial Class GPurcSale
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart17()
        Dim Parstyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim Sstyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.DgDPARTYCT.ReadOnly = True
        Me.DgDPARTYCT.Visible = False
        '
        'DgDPARTYAREA
        '
        Me.DgDPARTYAREA.DataPropertyName = "PARTYAREA"
        Me.DgDPARTYAREA.HeaderText = "Area"
        Me.DgDPARTYAREA.Name = "DgDPARTYAREA"
        Me.DgDPARTYAREA.ReadOnly = True
        Me.DgDPARTYAREA.Visible = False
        '
        'DgDPARTY
        '
        Me.DgDPARTY.DataPropertyName = "PARTY"
        Parstyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgDPARTY.DefaultCellStyle = Parstyle
        Me.DgDPARTY.HeaderText = "Party ID"
        Me.DgDPARTY.Name = "DgDPARTY"
        Me.DgDPARTY.ReadOnly = True
        Me.DgDPARTY.Width = 5
        '
        'DgDSRNO
        '
        Me.DgDSRNO.DataPropertyName = "SRNO"
        Sstyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgDSRNO.DefaultCellStyle = Sstyle
        Me.DgDSRNO.HeaderText = "SrNo."
        Me.DgDSRNO.Name = "DgDSRNO"
        Me.DgDSRNO.ReadOnly = True
        Me.DgDSRNO.Width = 5
        '
        'BtnDCDetBack
        '
        Me.BtnDCDetBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnDCDetBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnDCDetBack.FlatAppearance.BorderSize = 2
        Me.BtnDCDetBack.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDCDetBack.ForeColor = System.Drawing.Color.Black
        Me.BtnDCDetBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnDCDetBack.ImageKey = "(none)"
        Me.BtnDCDetBack.Location = New System.Drawing.Point(724, 24)
        Me.BtnDCDetBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnDCDetBack.Name = "BtnDCDetBack"
        Me.BtnDCDetBack.Size = New System.Drawing.Size(65, 25)
        Me.BtnDCDetBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office2010Black
        Me.BtnDCDetBack.TabIndex = 99
        Me.BtnDCDetBack.Text = "Back"
        Me.BtnDCDetBack.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnDCDetBack.UseCompatibleTextRendering = True
        Me.BtnDCDetBack.UseVisualStyleBackColor = True
        '
        'btnInvoiceSqNo
        '
        Me.btnInvoiceSqNo.BackColor = System.Drawing.Color.White
        Me.btnInvoiceSqNo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnInvoiceSqNo.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnInvoiceSqNo.FlatAppearance.BorderSize = 2
        Me.btnInvoiceSqNo.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInvoiceSqNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnInvoiceSqNo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnInvoiceSqNo.ImageKey = "(none)"
        Me.btnInvoiceSqNo.Location = New System.Drawing.Point(121, 6)
        Me.btnInvoiceSqNo.Margin = New System.Windows.Forms.Padding(0)
        Me.btnInvoiceSqNo.Name = "btnInvoiceSqNo"
        Me.btnInvoiceSqNo.Size = New System.Drawing.Size(24, 21)
        Me.btnInvoiceSqNo.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office2010Black
        Me.btnInvoiceSqNo.TabIndex = 438
        Me.btnInvoiceSqNo.Text = "I"
        Me.btnInvoiceSqNo.UseCompatibleTextRendering = True
        Me.btnInvoiceSqNo.UseVisualStyleBackColor = True
        Me.btnInvoiceSqNo.Visible = False
        '
        'PnlViewRem
        '
        Me.PnlViewRem.BackColor = System.Drawing.Color.MintCream
        Me.PnlViewRem.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlViewRem.Controls.Add(Me.Label121)
        Me.PnlViewRem.Controls.Add(Me.TxtGRemarkE)
        Me.PnlViewRem.Controls.Add(Me.BtnRemBack)
        Me.PnlViewRem.Controls.Add(Me.Label103)
        Me.PnlViewRem.Location = New System.Drawing.Point(0, 34)
        Me.PnlViewRem.Name = "PnlViewRem"
        Me.PnlViewRem.Size = New System.Drawing.Size(800, 136)
        Me.PnlViewRem.TabIndex = 473
        Me.PnlViewRem.Visible = False
        '
        'Label121
        '
        Me.Label121.BackColor = System.Drawing.Color.MintCream
        Me.Label121.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label121.Location = New System.Drawing.Point(31, 114)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(708, 19)
        Me.Label121.TabIndex = 494
        Me.Label121.Text = "Press 'Enter' for new line. Press 'TAB' to move on back button."
        Me.Label121.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtGRemarkE
        '
        Me.TxtGRemarkE.ActiveBackColor = System.Drawing.Color.White
        Me.TxtGRemarkE.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGRemarkE.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGRemarkE.AllowHelp = False
        Me.TxtGRemarkE.AllowsNegative = False
        Me.TxtGRemarkE.AllowsSpaces = True
        Me.TxtGRemarkE.AllowType = False
        Me.TxtGRemarkE.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Sentence_Case
        Me.TxtGRemarkE.BackColor = System.Drawing.Color.White
        Me.TxtGRemarkE.CharCase = True
        Me.TxtGRemarkE.conStr = Nothing
        Me.TxtGRemarkE.DecimalsPlaces = CType(0, Short)
        Me.TxtGRemarkE.EnableHelpButton = False
        Me.TxtGRemarkE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGRemarkE.ForeColor = System.Drawing.Color.Black
        Me.TxtGRemarkE.HasParentCntrl = True
        Me.TxtGRemarkE.HelpFieldName = ""
        Me.TxtGRemarkE.HelpImage = Nothing
        Me.TxtGRemarkE.HelpKeyField = ""
        Me.TxtGRemarkE.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGRemarkE.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGRemarkE.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGRemarkE.Location = New System.Drawing.Point(29, 41)
        Me.TxtGRemarkE.MaxValue = 999999999999999.0R
        Me.TxtGRemarkE.MinValue = 0R
        Me.TxtGRemarkE.Multiline = True
        Me.TxtGRemarkE.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MyAttr3
        Me.TxtGRemarkE.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.MyAttr2
        Me.TxtGRemarkE.Name = "TxtGRemarkE"
        Me.TxtGRemarkE.OpenHelpUp = False
        Me.TxtGRemarkE.PinCode = False
        Me.TxtGRemarkE.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtGRemarkE.Size = New System.Drawing.Size(705, 72)
        Me.TxtGRemarkE.TabIndex = 1
        Me.TxtGRemarkE.TableName = ""
        '
        'BtnRemBack
        '
        Me.BtnRemBack.BackColor = System.Drawing.Color.White
        Me.BtnRemBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnRemBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnRemBack.FlatAppearance.BorderSize = 0
        Me.BtnRemBack.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnRemBack.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRemBack.ForeColor = System.Drawing.Color.Maroon
        Me.BtnRemBack.Location = New System.Drawing.Point(742, 89)
        Me.BtnRemBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnRemBack.Name = "BtnRemBack"
        Me.BtnRemBack.Size = New System.Drawing.Size(42, 26)
        Me.BtnRemBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office2010Black
        Me.BtnRemBack.TabIndex = 2
        Me.BtnRemBack.Text = "Back"
        Me.BtnRemBack.UseVisualStyleBackColor = False
        '
        'Label103
        '
        Me.Label103.BackColor = System.Drawing.Color.Gainsboro
        Me.Label103.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label103.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label103.Location = New System.Drawing.Point(0, 0)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(798, 31)
        Me.Label103.TabIndex = 101
        Me.Label103.Text = "REMARK"
        Me.Label103.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlJWDetail
        '
        Me.PnlJWDetail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlJWDetail.Controls.Add(Me.cboJWYr)
        Me.PnlJWDetail.Controls.Add(Me.Label156)
        Me.PnlJWDetail.Controls.Add(Me.TxtJWOrgCh)
        Me.PnlJWDetail.Controls.Add(Me.LblJWOrgChNo)
        Me.PnlJWDetail.Controls.Add(Me.DtJWOrgCh)
        Me.PnlJWDetail.Controls.Add(Me.LblJWOrgChDt)
        Me.PnlJWDetail.Controls.Add(Me.BtnOJWDetBack)
        Me.PnlJWDetail.Controls.Add(Me.LblOWDetail)
        Me.PnlJWDetail.Controls.Add(Me.TxtOWDetail)
        Me.PnlJWDetail.Controls.Add(Me.CboJWState)
        Me.PnlJWDetail.Controls.Add(Me.LblJWState)
        Me.PnlJWDetail.Controls.Add(Me.LblJWGSTNo)
        Me.PnlJWDetail.Controls.Add(Me.TxtJWGSTNo)
        Me.PnlJWDetail.Controls.Add(Me.CboJWNature)
        Me.PnlJWDetail.Controls.Add(Me.Label127)
        Me.PnlJWDetail.Controls.Add(Me.TxtJWBill)
        Me.PnlJWDetail.Controls.Add(Me.LblJWBillNo)
        Me.PnlJWDetail.Controls.Add(Me.DtJWBillDt)
        Me.PnlJWDetail.Controls.Add(Me.LblJWBillDt)
        Me.PnlJWDetail.Controls.Add(Me.Label128)
        Me.PnlJWDetail.Location = New System.Drawing.Point(0, 169)
        Me.PnlJWDetail.Name = "PnlJWDetail"
        Me.PnlJWDetail.Size = New System.Drawing.Size(800, 348)
        Me.PnlJWDetail.TabIndex = 526
        Me.PnlJWDetail.Visible = False
        '
        'cboJWYr
        '
        Me.cboJWYr.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboJWYr.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboJWYr.FormattingEnabled = True
        Me.cboJWYr.Items.AddRange(New Object() {"2024", "2023", "2022", "2021", "2020", "2019", "2018", "2017", "2016"})
        Me.cboJWYr.Location = New System.Drawing.Point(298, 56)
        Me.cboJWYr.Name = "cboJWYr"
        Me.cboJWYr.Size = New System.Drawing.Size(74, 23)
        Me.cboJWYr.TabIndex = 0
        Me.cboJWYr.TabStop = False
        '
        'Label156
        '
        Me.Label156.AutoSize = True
        Me.Label156.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label156.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label156.Location = New System.Drawing.Point(118, 62)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(130, 15)
        Me.Label156.TabIndex = 477
        Me.Label156.Text = "Select Accounting Year"
        '
        'TxtJWOrgCh
        '
        Me.TxtJWOrgCh.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtJWOrgCh.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtJWOrgCh.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtJWOrgCh.AllowHelp = False
        Me.TxtJWOrgCh.AllowsNegative = False
        Me.TxtJWOrgCh.AllowsSpaces = True
        Me.TxtJWOrgCh.AllowType = False
        Me.TxtJWOrgCh.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Sentence_Case
        Me.TxtJWOrgCh.CharCase = True
        Me.TxtJWOrgCh.conStr = Nothing
        Me.TxtJWOrgCh.DecimalsPlaces = CType(0, Short)
        Me.TxtJWOrgCh.EnableHelpButton = False
        Me.TxtJWOrgCh.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtJWOrgCh.ForeColor = System.Drawing.Color.Black
        Me.TxtJWOrgCh.HasParentCntrl = True
        Me.TxtJWOrgCh.HelpFieldName = ""
        Me.TxtJWOrgCh.HelpImage = Nothing
        Me.TxtJWOrgCh.HelpKeyField = ""
        Me.TxtJWOrgCh.InActiveBackColor = System.Drawing.Color.White
        Me.TxtJWOrgCh.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtJWOrgCh.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtJWOrgCh.Location = New System.Drawing.Point(299, 138)
        Me.TxtJWOrgCh.MaxValue = 999999999999999.0R
        Me.TxtJWOrgCh.MinValue = 0R
        Me.TxtJWOrgCh.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MyAttr3
        Me.TxtJWOrgCh.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.MyAttr2
        Me.TxtJWOrgCh.Name = "TxtJWOrgCh"
        Me.TxtJWOrgCh.OpenHelpUp = False
        Me.TxtJWOrgCh.PinCode = False
        Me.TxtJWOrgCh.Size = New System.Drawing.Size(133, 21)
        Me.TxtJWOrgCh.TabIndex = 3
        Me.TxtJWOrgCh.TableName = ""
        '
        'LblJWOrgChNo
        '
        Me.LblJWOrgChNo.AutoSize = True
        Me.LblJWOrgChNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblJWOrgChNo.Location = New System.Drawing.Point(118, 140)
        Me.LblJWOrgChNo.Name = "LblJWOrgChNo"
        Me.LblJWOrgChNo.Size = New System.Drawing.Size(118, 15)
        Me.LblJWOrgChNo.TabIndex = 474
        Me.LblJWOrgChNo.Text = "Original Challan No."
        '
        'DtJWOrgCh
        '
        Me.DtJWOrgCh.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtJWOrgCh.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtJWOrgCh.ActiveForeColor = System.Drawing.Color.Red
        Me.DtJWOrgCh.AllowBlank = True
        Me.DtJWOrgCh.CalOnUp = False
        Me.DtJWOrgCh.calVisible = True
        Me.DtJWOrgCh.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtJWOrgCh.ForeColor = System.Drawing.Color.Black
        Me.DtJWOrgCh.InActiveBackColor = System.Drawing.Color.White
        Me.DtJWOrgCh.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtJWOrgCh.InActiveForeColor = System.Drawing.Color.Black
        Me.DtJWOrgCh.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtJWOrgCh.Location = New System.Drawing.Point(299, 111)
        Me.DtJWOrgCh.Mask = "00/00/0000"
        Me.DtJWOrgCh.MaxDate = New Date(CType(0, Long))
        Me.DtJWOrgCh.MinDate = New Date(CType(0, Long))
        Me.DtJWOrgCh.Name = "DtJWOrgCh"
        Me.DtJWOrgCh.ShowCalButton = True
        Me.DtJWOrgCh.Size = New System.Drawing.Size(69, 21)
        Me.DtJWOrgCh.TabIndex = 2
        Me.DtJWOrgCh.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtJWOrgCh.ToolTipText = "Invalid Date !!"
        Me.DtJWOrgCh.ValidatingType = GetType(Date)
        '
        'LblJWOrgChDt
        '
        Me.LblJWOrgChDt.AutoSize = True
        Me.LblJWOrgChDt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblJWOrgChDt.Location = New System.Drawing.Point(118, 113)
        Me.LblJWOrgChDt.Name = "LblJWOrgChDt"
        Me.LblJWOrgChDt.Size = New System.Drawing.Size(125, 15)
        Me.LblJWOrgChDt.TabIndex = 473
        Me.LblJWOrgChDt.Text = "Original Challan Date"
        '
        'BtnOJWDetBack
        '
        Me.BtnOJWDetBack.BackColor = System.Drawing.Color.White
        Me.BtnOJWDetBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnOJWDetBack.FlatAppearance.BorderSize = 2
        Me.BtnOJWDetBack.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOJWDetBack.ForeColor = System.Drawing.Color.Maroon
        Me.BtnOJWDetBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnOJWDetBack.ImageKey = "(none)"
        Me.BtnOJWDetBack.Location = New System.Drawing.Point(711, 280)
        Me.BtnOJWDetBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnOJWDetBack.Name = "BtnOJWDetBack"
        Me.BtnOJWDetBack.Size = New System.Drawing.Size(43, 24)
        Me.BtnOJWDetBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office2010Black
        Me.BtnOJWDetBack.TabIndex = 10
        Me.BtnOJWDetBack.Text = "Back"
        Me.BtnOJWDetBack.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnOJWDetBack.UseVisualStyleBackColor = False
        '
        'LblOWDetail
        '
        Me.LblOWDetail.AutoSize = True
        Me.LblOWDetail.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOWDetail.Location = New System.Drawing.Point(118, 88)
        Me.LblOWDetail.Name = "LblOWDetail"
        Me.LblOWDetail.Size = New System.Drawing.Size(171, 15)
        Me.LblOWDetail.TabIndex = 355
        Me.LblOWDetail.Text = "Select Outward Challan Detail"
        '
        'TxtOWDetail
        '
        Me.TxtOWDetail.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtOWDetail.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOWDetail.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtOWDetail.AllowHelp = False
        Me.TxtOWDetail.AllowsNegative = False
        Me.TxtOWDetail.AllowsSpaces = True
        Me.TxtOWDetail.AllowType = False
        Me.TxtOWDetail.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Sentence_Case
        Me.TxtOWDetail.BackColor = System.Drawing.Color.White
        Me.TxtOWDetail.BlankRowAdd = False
        Me.TxtOWDetail.CharCase = True
        Me.TxtOWDetail.ChkAll = Nothing
        Me.TxtOWDetail.conStr = Nothing
        Me.TxtOWDetail.DbCondition = ""
        Me.TxtOWDetail.DbFieldNames = New String(-1) {}
        Me.TxtOWDetail.DbFieldWidth = New Integer(-1) {}
        Me.TxtOWDetail.DbGridHeadText = New String(-1) {}
        Me.TxtOWDetail.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtOWDetail.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtOWDetail.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MsAccess
        Me.TxtOWDetail.DbTableName = "GJOBWORK"
        Me.TxtOWDetail.DecimalsPlaces = CType(0, Short)
        Me.TxtOWDetail.EnableHelpButton = False
        Me.TxtOWDetail.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOWDetail.ForeColor = System.Drawing.Color.Black
        Me.TxtOWDetail.GrdHlp = Nothing
        Me.TxtOWDetail.GridAllowSorted = True
        Me.TxtOWDetail.HasParentCntrl = True
        Me.TxtOWDetail.HelpFieldName = ""
        Me.TxtOWDetail.HelpImage = Nothing
        Me.TxtOWDetail.HelpKeyField = ""
        Me.TxtOWDetail.InActiveBackColor = System.Drawing.Color.White
        Me.TxtOWDetail.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOWDetail.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtOWDetail.Location = New System.Drawing.Point(299, 85)
        Me.TxtOWDetail.MaxValue = 999999999999999.0R
        Me.TxtOWDetail.MinValue = 0R
        Me.TxtOWDetail.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MyAttr3
        Me.TxtOWDetail.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.MyAttr2
        Me.TxtOWDetail.Name = "TxtOWDetail"
        Me.TxtOWDetail.OpenHelpUp = False
        Me.TxtOWDetail.PinCode = False
        Me.TxtOWDetail.ReadOnly = True
        Me.TxtOWDetail.Size = New System.Drawing.Size(458, 21)
        Me.TxtOWDetail.TabIndex = 1
        Me.TxtOWDetail.TableName = ""
        Me.TxtOWDetail.TxtSearch = Nothing
        '
        'CboJWState
        '
        Me.CboJWState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboJWState.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboJWState.FormattingEnabled = True
        Me.CboJWState.Location = New System.Drawing.Point(300, 275)
        Me.CboJWState.Name = "CboJWState"
        Me.CboJWState.Size = New System.Drawing.Size(147, 23)
        Me.CboJWState.TabIndex = 8
        '
        'LblJWState
        '
        Me.LblJWState.AutoSize = True
        Me.LblJWState.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblJWState.Location = New System.Drawing.Point(118, 279)
        Me.LblJWState.Name = "LblJWState"
        Me.LblJWState.Size = New System.Drawing.Size(90, 15)
        Me.LblJWState.TabIndex = 371
        Me.LblJWState.Text = "Place of supply"
        '
        'LblJWGSTNo
        '
        Me.LblJWGSTNo.AutoSize = True
        Me.LblJWGSTNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblJWGSTNo.Location = New System.Drawing.Point(118, 251)
        Me.LblJWGSTNo.Name = "LblJWGSTNo"
        Me.LblJWGSTNo.Size = New System.Drawing.Size(53, 15)
        Me.LblJWGSTNo.TabIndex = 370
        Me.LblJWGSTNo.Text = "GST No."
        '
        'TxtJWGSTNo
        '
        Me.TxtJWGSTNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtJWGSTNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtJWGSTNo.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtJWGSTNo.AllowHelp = False
        Me.TxtJWGSTNo.AllowsNegative = False
        Me.TxtJWGSTNo.AllowsSpaces = True
        Me.TxtJWGSTNo.AllowType = False
        Me.TxtJWGSTNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Sentence_Case
        Me.TxtJWGSTNo.CharCase = True
        Me.TxtJWGSTNo.conStr = Nothing
        Me.TxtJWGSTNo.DecimalsPlaces = CType(0, Short)
        Me.TxtJWGSTNo.EnableHelpButton = False
        Me.TxtJWGSTNo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtJWGSTNo.ForeColor = System.Drawing.Color.Black
        Me.TxtJWGSTNo.HasParentCntrl = True
        Me.TxtJWGSTNo.HelpFieldName = ""
        Me.TxtJWGSTNo.HelpImage = Nothing
        Me.TxtJWGSTNo.HelpKeyField = ""
        Me.TxtJWGSTNo.InActiveBackColor = System.Drawing.Color.White
        Me.TxtJWGSTNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtJWGSTNo.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtJWGSTNo.Location = New System.Drawing.Point(300, 248)
        Me.TxtJWGSTNo.MaxLength = 15
        Me.TxtJWGSTNo.MaxValue = 999999999999999.0R
        Me.TxtJWGSTNo.MinValue = 0R
        Me.TxtJWGSTNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MyAttr3
        Me.TxtJWGSTNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.MyAttr2
        Me.TxtJWGSTNo.Name = "TxtJWGSTNo"
        Me.TxtJWGSTNo.OpenHelpUp = False
        Me.TxtJWGSTNo.PinCode = False
        Me.TxtJWGSTNo.Size = New System.Drawing.Size(147, 20)
        Me.TxtJWGSTNo.TabIndex = 7
        Me.TxtJWGSTNo.TableName = ""
        '
        'CboJWNature
        '
        Me.CboJWNature.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboJWNature.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboJWNature.FormattingEnabled = True
        Me.CboJWNature.Items.AddRange(New Object() {"Goods Received back from JW", "Goods Sent out to another JW", "Goods Supplied from JW"})
        Me.CboJWNature.Location = New System.Drawing.Point(299, 165)
        Me.CboJWNature.Name = "CboJWNature"
        Me.CboJWNature.Size = New System.Drawing.Size(212, 23)
        Me.CboJWNature.TabIndex = 4
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label127.Location = New System.Drawing.Point(118, 169)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(44, 15)
        Me.Label127.TabIndex = 358
        Me.Label127.Text = "Nature"
        '
        'TxtJWBill
        '
        Me.TxtJWBill.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtJWBill.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtJWBill.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtJWBill.AllowHelp = False
        Me.TxtJWBill.AllowsNegative = False
        Me.TxtJWBill.AllowsSpaces = True
        Me.TxtJWBill.AllowType = False
        Me.TxtJWBill.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Sentence_Case
        Me.TxtJWBill.CharCase = True
        Me.TxtJWBill.conStr = Nothing
        Me.TxtJWBill.DecimalsPlaces = CType(0, Short)
        Me.TxtJWBill.EnableHelpButton = False
        Me.TxtJWBill.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtJWBill.ForeColor = System.Drawing.Color.Black
        Me.TxtJWBill.HasParentCntrl = True
        Me.TxtJWBill.HelpFieldName = ""
        Me.TxtJWBill.HelpImage = Nothing
        Me.TxtJWBill.HelpKeyField = ""
        Me.TxtJWBill.InActiveBackColor = System.Drawing.Color.White
        Me.TxtJWBill.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtJWBill.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtJWBill.Location = New System.Drawing.Point(300, 221)
        Me.TxtJWBill.MaxValue = 999999999999999.0R
        Me.TxtJWBill.MinValue = 0R
        Me.TxtJWBill.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MyAttr3
        Me.TxtJWBill.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.MyAttr2
        Me.TxtJWBill.Name = "TxtJWBill"
        Me.TxtJWBill.OpenHelpUp = False
        Me.TxtJWBill.PinCode = False
        Me.TxtJWBill.Size = New System.Drawing.Size(81, 21)
        Me.TxtJWBill.TabIndex = 6
        Me.TxtJWBill.TableName = ""
        '
        'LblJWBillNo
        '
        Me.LblJWBillNo.AutoSize = True
        Me.LblJWBillNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblJWBillNo.Location = New System.Drawing.Point(118, 224)
        Me.LblJWBillNo.Name = "LblJWBillNo"
        Me.LblJWBillNo.Size = New System.Drawing.Size(72, 15)
        Me.LblJWBillNo.TabIndex = 349
        Me.LblJWBillNo.Text = "Challan No."
        '
        'DtJWBillDt
        '
        Me.DtJWBillDt.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtJWBillDt.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtJWBillDt.ActiveForeColor = System.Drawing.Color.Red
        Me.DtJWBillDt.AllowBlank = True
        Me.DtJWBillDt.CalOnUp = False
        Me.DtJWBillDt.calVisible = True
        Me.DtJWBillDt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtJWBillDt.ForeColor = System.Drawing.Color.Black
        Me.DtJWBillDt.InActiveBackColor = System.Drawing.Color.White
        Me.DtJWBillDt.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtJWBillDt.InActiveForeColor = System.Drawing.Color.Black
        Me.DtJWBillDt.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtJWBillDt.Location = New System.Drawing.Point(300, 194)
        Me.DtJWBillDt.Mask = "00/00/0000"
        Me.DtJWBillDt.MaxDate = New Date(CType(0, Long))
        Me.DtJWBillDt.MinDate = New Date(CType(0, Long))
        Me.DtJWBillDt.Name = "DtJWBillDt"
        Me.DtJWBillDt.ShowCalButton = True
        Me.DtJWBillDt.Size = New System.Drawing.Size(69, 21)
        Me.DtJWBillDt.TabIndex = 5
        Me.DtJWBillDt.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtJWBillDt.ToolTipText = "Invalid Date !!"
        Me.DtJWBillDt.ValidatingType = GetType(Date)
        '
        'LblJWBillDt
        '
        Me.LblJWBillDt.AutoSize = True
        Me.LblJWBillDt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblJWBillDt.Location = New System.Drawing.Point(118, 197)
        Me.LblJWBillDt.Name = "LblJWBillDt"
        Me.LblJWBillDt.Size = New System.Drawing.Size(79, 15)
        Me.LblJWBillDt.TabIndex = 348
        Me.LblJWBillDt.Text = "Challan Date"
        '
        'Label128
        '
        Me.Label128.BackColor = System.Drawing.Color.Gainsboro
        Me.Label128.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label128.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label128.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label128.Location = New System.Drawing.Point(0, 0)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(798, 38)
        Me.Label128.TabIndex = 475
        Me.Label128.Text = "JOBWORK CHALLAN DETAIL"
        Me.Label128.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlGPurcInv
        '
        Me.PnlGPurcInv.BackColor = System.Drawing.Color.GhostWhite
        Me.PnlGPurcInv.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlGPurcInv.Controls.Add(Me.Label130)
        Me.PnlGPurcInv.Controls.Add(Me.Label129)
        Me.PnlGPurcInv.Controls.Add(Me.TxtGPurInvSearch)
        Me.PnlGPurcInv.Controls.Add(Me.BtnGPurcInvSelect)
        Me.PnlGPurcInv.Controls.Add(Me.BtnGPurcInvBack)
        Me.PnlGPurcInv.Controls.Add(Me.DgGPurcInv)
        Me.PnlGPurcInv.DbFieldNames = Nothing
        Me.PnlGPurcInv.DbPassword = ""
        Me.PnlGPurcInv.DbSourceFile = "E: \SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        Me.PnlGPurcInv.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MsAccess
        Me.PnlGPurcInv.DbTableName = "GPURCH"
        Me.PnlGPurcInv.DesignChngOn = False
        Me.PnlGPurcInv.DGrdLst = Me.DgGPurcInv
        Me.PnlGPurcInv.Location = New System.Drawing.Point(0, 32)
        Me.PnlGPurcInv.Name = "PnlGPurcInv"
        Me.PnlGPurcInv.SetDbFldToQry = False
        Me.PnlGPurcInv.Size = New System.Drawing.Size(800, 301)
        Me.PnlGPurcInv.TabIndex = 527
        Me.PnlGPurcInv.TabStop = True
        Me.PnlGPurcInv.TxtSearch = Me.TxtGPurInvSearch
        Me.PnlGPurcInv.Visible = False
        '
        'Label130
        '
        Me.Label130.BackColor = System.Drawing.Color.GhostWhite
        Me.Label130.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label130.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label130.ForeColor = System.Drawing.Color.Navy
        Me.Label130.Location = New System.Drawing.Point(0, 0)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(798, 22)
        Me.Label130.TabIndex = 102
        Me.Label130.Text = "PURCHASE INVOICE LIST"
        Me.Label130.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label129.Location = New System.Drawing.Point(56, 277)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(46, 15)
        Me.Label129.TabIndex = 104
        Me.Label129.Text = "Search"
        '
        'TxtGPurInvSearch
        '
        Me.TxtGPurInvSearch.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGPurInvSearch.Location = New System.Drawing.Point(110, 274)
        Me.TxtGPurInvSearch.Name = "TxtGPurInvSearch"
        Me.TxtGPurInvSearch.Size = New System.Drawing.Size(115, 21)
        Me.TxtGPurInvSearch.TabIndex = 105
        '
        'BtnGPurcInvSelect
        '
        Me.BtnGPurcInvSelect.BackColor = System.Drawing.Color.Aquamarine
        Me.BtnGPurcInvSelect.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnGPurcInvSelect.FlatAppearance.BorderSize = 2
        Me.BtnGPurcInvSelect.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGPurcInvSelect.ForeColor = System.Drawing.Color.Black
        Me.BtnGPurcInvSelect.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnGPurcInvSelect.ImageKey = "(none)"
        Me.BtnGPurcInvSelect.Location = New System.Drawing.Point(720, 272)
        Me.BtnGPurcInvSelect.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnGPurcInvSelect.Name = "BtnGPurcInvSelect"
        Me.BtnGPurcInvSelect.Size = New System.Drawing.Size(71, 24)
        Me.BtnGPurcInvSelect.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office2010Black
        Me.BtnGPurcInvSelect.TabIndex = 2
        Me.BtnGPurcInvSelect.Text = "Select"
        Me.BtnGPurcInvSelect.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnGPurcInvSelect.UseVisualStyleBackColor = False
        '
        'BtnGPurcInvBack
        '
        Me.BtnGPurcInvBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnGPurcInvBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnGPurcInvBack.FlatAppearance.BorderSize = 2
        Me.BtnGPurcInvBack.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGPurcInvBack.ForeColor = System.Drawing.Color.Maroon
        Me.BtnGPurcInvBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnGPurcInvBack.ImageKey = "(none)"
        Me.BtnGPurcInvBack.Location = New System.Drawing.Point(3, 272)
        Me.BtnGPurcInvBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnGPurcInvBack.Name = "BtnGPurcInvBack"
        Me.BtnGPurcInvBack.Size = New System.Drawing.Size(46, 24)
        Me.BtnGPurcInvBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office2010Black
        Me.BtnGPurcInvBack.TabIndex = 99
        Me.BtnGPurcInvBack.Text = "Back"
        Me.BtnGPurcInvBack.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnGPurcInvBack.UseVisualStyleBackColor = False
        '
        'DgGPurcInv
        '
        Me.DgGPurcInv.AllowUserToAddRows = False
        Me.DgGPurcInv.AllowUserToResizeRows = False
        Me.DgGPurcInv.BackgroundColor = System.Drawing.Color.Ivory
        Me.DgGPurcInv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgGPInvNo, Me.DgGPInvDate, Me.DgGPGrossAmt, Me.DgGPDisc, Me.DgGPTaxable, Me.DgGPCGST, Me.DgGPSGST, Me.DgGPIGST, Me.DgGPCESS, Me.DgGPAMOUNT, Me.DgGPRemark, Me.DgGPSrno})
        Me.DgGPurcInv.Location = New System.Drawing.Point(3, 24)
        Me.DgGPurcInv.MultiSelect = False
        Me.DgGPurcInv.Name = "DgGPurcInv"
        Me.DgGPurcInv.RowHeadersWidth = 5
        Me.DgGPurcInv.RowTemplate.Height = 18
        Me.DgGPurcInv.Size = New System.Drawing.Size(788, 247)
        Me.DgGPurcInv.TabIndex = 1
        '
        'DgGPInvNo
        '
        Me.DgGPInvNo.HeaderText = "Invoice No."
        Me.DgGPInvNo.Name = "DgGPInvNo"
        Me.DgGPInvNo.ReadOnly = True
        Me.DgGPInvNo.Width = 70
        '
        'DgGPInvDate
        '
        Me.DgGPInvDate.HeaderText = "Date"
        Me.DgGPInvDate.Name = "DgGPInvDate"
        Me.DgGPInvDate.ReadOnly = True
        Me.DgGPInvDate.Width = 70
        '
        'DgGPGrossAmt
        '
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGPGrossAmt.DefaultCellStyle = DataGridViewCellStyle36
        Me.DgGPGrossAmt.HeaderText = "Gross Value"
        Me.DgGPGrossAmt.Name = "DgGPGrossAmt"
        Me.DgGPGrossAmt.ReadOnly = True
        Me.DgGPGrossAmt.Width = 80
        '
        'DgGPDisc
        '
        Me.DgGPDisc.DataPropertyName = "DISCAMT"
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGPDisc.DefaultCellStyle = DataGridViewCellStyle37
        Me.DgGPDisc.HeaderText = "Discount"
        Me.DgGPDisc.Name = "DgGPDisc"
        Me.DgGPDisc.ReadOnly = True
        Me.DgGPDisc.Width = 50
        '
        'DgGPTaxable
        '
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGPTaxable.DefaultCellStyle = DataGridViewCellStyle38
        Me.DgGPTaxable.HeaderText = "Taxable Value"
        Me.DgGPTaxable.Name = "DgGPTaxable"
        Me.DgGPTaxable.ReadOnly = True
        Me.DgGPTaxable.Width = 80
        '
        'DgGPCGST
        '
        Me.DgGPCGST.DataPropertyName = "CGST"
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGPCGST.DefaultCellStyle = DataGridViewCellStyle39
        Me.DgGPCGST.HeaderText = "CGST"
        Me.DgGPCGST.Name = "DgGPCGST"
        Me.DgGPCGST.ReadOnly = True
        Me.DgGPCGST.Width = 60
        '
        'DgGPSGST
        '
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGPSGST.DefaultCellStyle = DataGridViewCellStyle40
        Me.DgGPSGST.HeaderText = "SGST"
        Me.DgGPSGST.Name = "DgGPSGST"
        Me.DgGPSGST.ReadOnly = True
        Me.DgGPSGST.Width = 60
        '
        'DgGPIGST
        '
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGPIGST.DefaultCellStyle = DataGridViewCellStyle41
        Me.DgGPIGST.HeaderText = "IGST"
        Me.DgGPIGST.Name = "DgGPIGST"
        Me.DgGPIGST.ReadOnly = True
        Me.DgGPIGST.Width = 60
        '
        'DgGPCESS
        '
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGPCESS.DefaultCellStyle = DataGridViewCellStyle42
        Me.DgGPCESS.HeaderText = "Cess"
        Me.DgGPCESS.Name = "DgGPCESS"
        Me.DgGPCESS.ReadOnly = True
        Me.DgGPCESS.Width = 60
        '
        'DgGPAMOUNT
        '
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGPAMOUNT.DefaultCellStyle = DataGridViewCellStyle43
        Me.DgGPAMOUNT.HeaderText = "Total Value"
        Me.DgGPAMOUNT.Name = "DgGPAMOUNT"
        Me.DgGPAMOUNT.ReadOnly = True
        Me.DgGPAMOUNT.Width = 80
        '
        'DgGPRemark
        '
        Me.DgGPRemark.DataPropertyName = "REMARK"
        Me.DgGPRemark.HeaderText = "Remark"
        Me.DgGPRemark.Name = "DgGPRemark"
        Me.DgGPRemark.ReadOnly = True
        '
        'DgGPSrno
        '
        Me.DgGPSrno.DataPropertyName = "SRNO"
        DataGridViewCellStyle46.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGPSrno.DefaultCellStyle = DataGridViewCellStyle46
        Me.DgGPSrno.HeaderText = "Srno"
        Me.DgGPSrno.Name = "DgGPSrno"
        Me.DgGPSrno.ReadOnly = True
        Me.DgGPSrno.Width = 5
        '
        'PnlGOtherDet
        '
        Me.PnlGOtherDet.BackColor = System.Drawing.Color.Ivory
        Me.PnlGOtherDet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlGOtherDet.Controls.Add(Me.BtnGOtherDetBack)
        Me.PnlGOtherDet.Controls.Add(Me.DtGDate2)
        Me.PnlGOtherDet.Controls.Add(Me.DtGDate1)
        Me.PnlGOtherDet.Controls.Add(Me.LblGText8)
        Me.PnlGOtherDet.Controls.Add(Me.TxtGText8)
        Me.PnlGOtherDet.Controls.Add(Me.LblGText7)
        Me.PnlGOtherDet.Controls.Add(Me.TxtGText7)
        Me.PnlGOtherDet.Controls.Add(Me.LblGText6)
        Me.PnlGOtherDet.Controls.Add(Me.TxtGText6)
        Me.PnlGOtherDet.Controls.Add(Me.LblGText5)
        Me.PnlGOtherDet.Controls.Add(Me.TxtGText5)
        Me.PnlGOtherDet.Controls.Add(Me.LblGDate2)
        Me.PnlGOtherDet.Controls.Add(Me.LblGDate1)
        Me.PnlGOtherDet.Controls.Add(Me.LblGNum4)
        Me.PnlGOtherDet.Controls.Add(Me.TxtGNum4)
        Me.PnlGOtherDet.Controls.Add(Me.LblGNum3)
        Me.PnlGOtherDet.Controls.Add(Me.TxtGNum3)
        Me.PnlGOtherDet.Controls.Add(Me.LblGNum2)
        Me.PnlGOtherDet.Controls.Add(Me.TxtGNum2)
        Me.PnlGOtherDet.Controls.Add(Me.LblGNum1)
        Me.PnlGOtherDet.Controls.Add(Me.TxtGNum1)
        Me.PnlGOtherDet.Controls.Add(Me.LblGText4)
        Me.PnlGOtherDet.Controls.Add(Me.TxtGText4)
        Me.PnlGOtherDet.Controls.Add(Me.LblGText3)
        Me.PnlGOtherDet.Controls.Add(Me.TxtGText3)
        Me.PnlGOtherDet.Controls.Add(Me.LblGText2)
        Me.PnlGOtherDet.Controls.Add(Me.TxtGText2)
        Me.PnlGOtherDet.Controls.Add(Me.LblGText1)
        Me.PnlGOtherDet.Controls.Add(Me.TxtGText1)
        Me.PnlGOtherDet.Controls.Add(Me.Label131)
        Me.PnlGOtherDet.Location = New System.Drawing.Point(0, 35)
        Me.PnlGOtherDet.Name = "PnlGOtherDet"
        Me.PnlGOtherDet.Size = New System.Drawing.Size(800, 182)
        Me.PnlGOtherDet.TabIndex = 528
        Me.PnlGOtherDet.Visible = False
        '
        'BtnGOtherDetBack
        '
        Me.BtnGOtherDetBack.BackColor = System.Drawing.Color.White
        Me.BtnGOtherDetBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnGOtherDetBack.FlatAppearance.BorderSize = 2
        Me.BtnGOtherDetBack.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGOtherDetBack.ForeColor = System.Drawing.Color.Maroon
        Me.BtnGOtherDetBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnGOtherDetBack.ImageKey = "(none)"
        Me.BtnGOtherDetBack.Location = New System.Drawing.Point(750, 2)
        Me.BtnGOtherDetBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnGOtherDetBack.Name = "BtnGOtherDetBack"
        Me.BtnGOtherDetBack.Size = New System.Drawing.Size(42, 25)
        Me.BtnGOtherDetBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Office2010Black
        Me.BtnGOtherDetBack.TabIndex = 469
        Me.BtnGOtherDetBack.Text = "Back"
        Me.BtnGOtherDetBack.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnGOtherDetBack.UseVisualStyleBackColor = False
        '
        'DtGDate2
        '
        Me.DtGDate2.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtGDate2.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtGDate2.ActiveForeColor = System.Drawing.Color.Red
        Me.DtGDate2.AllowBlank = True
        Me.DtGDate2.CalOnUp = False
        Me.DtGDate2.calVisible = True
        Me.DtGDate2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtGDate2.ForeColor = System.Drawing.Color.Black
        Me.DtGDate2.InActiveBackColor = System.Drawing.Color.White
        Me.DtGDate2.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtGDate2.InActiveForeColor = System.Drawing.Color.Black
        Me.DtGDate2.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtGDate2.Location = New System.Drawing.Point(664, 61)
        Me.DtGDate2.Mask = "00/00/0000"
        Me.DtGDate2.MaxDate = New Date(CType(0, Long))
        Me.DtGDate2.MinDate = New Date(CType(0, Long))
        Me.DtGDate2.Name = "DtGDate2"
        Me.DtGDate2.ShowCalButton = True
        Me.DtGDate2.Size = New System.Drawing.Size(69, 21)
        Me.DtGDate2.TabIndex = 14
        Me.DtGDate2.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtGDate2.ToolTipText = "Invalid Date !!"
        Me.DtGDate2.ValidatingType = GetType(Date)
        '
        'DtGDate1
        '
        Me.DtGDate1.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtGDate1.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtGDate1.ActiveForeColor = System.Drawing.Color.Red
        Me.DtGDate1.AllowBlank = True
        Me.DtGDate1.CalOnUp = False
        Me.DtGDate1.calVisible = True
        Me.DtGDate1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtGDate1.ForeColor = System.Drawing.Color.Black
        Me.DtGDate1.InActiveBackColor = System.Drawing.Color.White
        Me.DtGDate1.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtGDate1.InActiveForeColor = System.Drawing.Color.Black
        Me.DtGDate1.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtGDate1.Location = New System.Drawing.Point(664, 38)
        Me.DtGDate1.Mask = "00/00/0000"
        Me.DtGDate1.MaxDate = New Date(CType(0, Long))
        Me.DtGDate1.MinDate = New Date(CType(0, Long))
        Me.DtGDate1.Name = "DtGDate1"
        Me.DtGDate1.ShowCalButton = True
        Me.DtGDate1.Size = New System.Drawing.Size(69, 21)
        Me.DtGDate1.TabIndex = 13
        Me.DtGDate1.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtGDate1.ToolTipText = "Invalid Date !!"
        Me.DtGDate1.ValidatingType = GetType(Date)
        '
        'LblGText8
        '
        Me.LblGText8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGText8.Location = New System.Drawing.Point(299, 155)
        Me.LblGText8.Name = "LblGText8"
        Me.LblGText8.Size = New System.Drawing.Size(115, 15)
        Me.LblGText8.TabIndex = 468
        Me.LblGText8.Text = "PROMPT-8"
        '
        'TxtGText8
        '
        Me.TxtGText8.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGText8.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGText8.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGText8.AllowHelp = False
        Me.TxtGText8.AllowsNegative = False
        Me.TxtGText8.AllowsSpaces = True
        Me.TxtGText8.AllowType = False
        Me.TxtGText8.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Sentence_Case
        Me.TxtGText8.CharCase = True
        Me.TxtGText8.conStr = Nothing
        Me.TxtGText8.DecimalsPlaces = CType(0, Short)
        Me.TxtGText8.EnableHelpButton = False
        Me.TxtGText8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGText8.ForeColor = System.Drawing.Color.Black
        Me.TxtGText8.HasParentCntrl = True
        Me.TxtGText8.HelpFieldName = ""
        Me.TxtGText8.HelpImage = Nothing
        Me.TxtGText8.HelpKeyField = ""
        Me.TxtGText8.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGText8.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGText8.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGText8.Location = New System.Drawing.Point(420, 154)
        Me.TxtGText8.MaxValue = 999999999999999.0R
        Me.TxtGText8.MinValue = 0R
        Me.TxtGText8.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.MyAttr3
        Me.TxtGText8.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.MyAttr2
        Me.TxtGText8.Name = "TxtGText8"
        Me.TxtGText8.OpenHelpUp = False
        Me.TxtGText8.PinCode = False

    End Sub

End Class
End Namespace
