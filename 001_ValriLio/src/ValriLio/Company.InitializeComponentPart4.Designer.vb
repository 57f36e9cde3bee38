Namespace ValriLio
Partial Class Company
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Company))
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnSetPasswd.Size = New System.Drawing.Size(71, 40)
        Me.btnSetPasswd.TabIndex = 395
        Me.btnSetPasswd.Text = "Lock" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Unlock" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.btnSetPasswd.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnSetPasswd.UseVisualStyleBackColor = False
        '
        'btnNewUser
        '
        Me.btnNewUser.BackColor = System.Drawing.Color.White
        Me.btnNewUser.Image = CType(resources.GetObject("btnNewUser.Image"), System.Drawing.Image)
        Me.btnNewUser.Location = New System.Drawing.Point(633, 522)
        Me.btnNewUser.Name = "btnNewUser"
        Me.btnNewUser.Size = New System.Drawing.Size(74, 40)
        Me.btnNewUser.TabIndex = 90
        Me.btnNewUser.Text = "User" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Master"
        Me.btnNewUser.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnNewUser.UseVisualStyleBackColor = False
        '
        'BtnSched
        '
        Me.BtnSched.BackColor = System.Drawing.Color.White
        Me.BtnSched.Image = CType(resources.GetObject("BtnSched.Image"), System.Drawing.Image)
        Me.BtnSched.Location = New System.Drawing.Point(300, 543)
        Me.BtnSched.Name = "BtnSched"
        Me.BtnSched.Size = New System.Drawing.Size(23, 20)
        Me.BtnSched.TabIndex = 10
        Me.BtnSched.Text = "&Schedules"
        Me.BtnSched.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnSched.UseVisualStyleBackColor = False
        Me.BtnSched.Visible = False
        '
        'BtnLedger
        '
        Me.BtnLedger.BackColor = System.Drawing.Color.White
        Me.BtnLedger.Image = CType(resources.GetObject("BtnLedger.Image"), System.Drawing.Image)
        Me.BtnLedger.Location = New System.Drawing.Point(300, 522)
        Me.BtnLedger.Name = "BtnLedger"
        Me.BtnLedger.Size = New System.Drawing.Size(23, 20)
        Me.BtnLedger.TabIndex = 11
        Me.BtnLedger.Text = "&Ledger " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Accounts"
        Me.BtnLedger.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnLedger.UseVisualStyleBackColor = False
        Me.BtnLedger.Visible = False
        '
        'BtnHelpTxt
        '
        Me.BtnHelpTxt.BackColor = System.Drawing.Color.White
        Me.BtnHelpTxt.Image = CType(resources.GetObject("BtnHelpTxt.Image"), System.Drawing.Image)
        Me.BtnHelpTxt.Location = New System.Drawing.Point(710, 522)
        Me.BtnHelpTxt.Name = "BtnHelpTxt"
        Me.BtnHelpTxt.Size = New System.Drawing.Size(77, 40)
        Me.BtnHelpTxt.TabIndex = 12
        Me.BtnHelpTxt.Text = "Smart" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Text"
        Me.BtnHelpTxt.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnHelpTxt.UseVisualStyleBackColor = False
        '
        'TxtSearch
        '
        Me.TxtSearch.Location = New System.Drawing.Point(87, 84)
        Me.TxtSearch.Name = "TxtSearch"
        Me.TxtSearch.Size = New System.Drawing.Size(105, 20)
        Me.TxtSearch.TabIndex = 2
        '
        'BtnProceed
        '
        Me.BtnProceed.BackColor = System.Drawing.Color.Honeydew
        Me.BtnProceed.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnProceed.ForeColor = System.Drawing.Color.Green
        Me.BtnProceed.Image = CType(resources.GetObject("BtnProceed.Image"), System.Drawing.Image)
        Me.BtnProceed.Location = New System.Drawing.Point(643, 445)
        Me.BtnProceed.Name = "BtnProceed"
        Me.BtnProceed.Size = New System.Drawing.Size(108, 40)
        Me.BtnProceed.TabIndex = 9
        Me.BtnProceed.Text = "Enter" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "PROCEED"
        Me.BtnProceed.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnProceed.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.Location = New System.Drawing.Point(43, 88)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Search"
        '
        'BtnNew
        '
        Me.BtnNew.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnNew.Image = CType(resources.GetObject("BtnNew.Image"), System.Drawing.Image)
        Me.BtnNew.Location = New System.Drawing.Point(40, 445)
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(61, 40)
        Me.BtnNew.TabIndex = 3
        Me.BtnNew.Text = "F2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Add"
        Me.BtnNew.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnNew.UseVisualStyleBackColor = False
        '
        'BtnMod
        '
        Me.BtnMod.BackColor = System.Drawing.Color.White
        Me.BtnMod.Image = CType(resources.GetObject("BtnMod.Image"), System.Drawing.Image)
        Me.BtnMod.Location = New System.Drawing.Point(104, 445)
        Me.BtnMod.Name = "BtnMod"
        Me.BtnMod.Size = New System.Drawing.Size(73, 40)
        Me.BtnMod.TabIndex = 4
        Me.BtnMod.Text = "F3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Modify"
        Me.BtnMod.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnMod.UseVisualStyleBackColor = False
        '
        'BtnRem
        '
        Me.BtnRem.BackColor = System.Drawing.Color.Snow
        Me.BtnRem.Image = CType(resources.GetObject("BtnRem.Image"), System.Drawing.Image)
        Me.BtnRem.Location = New System.Drawing.Point(180, 445)
        Me.BtnRem.Name = "BtnRem"
        Me.BtnRem.Size = New System.Drawing.Size(81, 40)
        Me.BtnRem.TabIndex = 5
        Me.BtnRem.Text = "F4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Remove"
        Me.BtnRem.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnRem.UseVisualStyleBackColor = False
        '
        'BtnExit
        '
        Me.BtnExit.Image = CType(resources.GetObject("BtnExit.Image"), System.Drawing.Image)
        Me.BtnExit.Location = New System.Drawing.Point(758, 8)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(30, 27)
        Me.BtnExit.TabIndex = 8
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label25.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(0, 79)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(798, 30)
        Me.Label25.TabIndex = 88
        Me.Label25.Text = "COMPANY MASTER"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DgCmpList
        '
        Me.DgCmpList.AllowUserToAddRows = False
        Me.DgCmpList.AllowUserToDeleteRows = False
        Me.DgCmpList.AllowUserToResizeRows = False
        Me.DgCmpList.BackgroundColor = System.Drawing.Color.Ivory
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgCmpList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.DgCmpList.ColumnHeadersHeight = 40
        Me.DgCmpList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgSRNO, Me.DgNAME, Me.DgPAGER, Me.DgCategoryStr, Me.DgGSTNo, Me.DgITSTATUS, Me.DgTypeStr, Me.DgPANO, Me.DgEmail, Me.DgADD1, Me.DgADD2, Me.DgAREA, Me.DgCITY, Me.DgPIN, Me.DgPHONE, Me.DgFAX, Me.DgTELEX, Me.DgSTDT, Me.DgSTNO, Me.DgCSTDT, Me.DgCSTNO, Me.DDgSTDT, Me.DDgCSTDT, Me.DgITCA, Me.DgTAN, Me.DgSTCA, Me.DgCTYPE, Me.DgCategory, Me.DgPROP, Me.DgESTAB, Me.DgH, Me.DgPSET, Me.DgSCHED, Me.DgCMAIN, Me.DgNGLINK, Me.DgNGRPTYPE, Me.DgStartYr, Me.DgEndYr})
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DgCmpList.DefaultCellStyle = DataGridViewCellStyle11
        Me.DgCmpList.GridColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DgCmpList.Location = New System.Drawing.Point(41, 115)
        Me.DgCmpList.MultiSelect = False
        Me.DgCmpList.Name = "DgCmpList"
        Me.DgCmpList.ReadOnly = True
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgCmpList.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.DgCmpList.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToDisplayedHeaders
        Me.DgCmpList.RowTemplate.Height = 30
        Me.DgCmpList.Size = New System.Drawing.Size(708, 328)
        Me.DgCmpList.TabIndex = 0
        '
        'DgSRNO
        '
        Me.DgSRNO.DataPropertyName = "SRNO"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.Blue
        Me.DgSRNO.DefaultCellStyle = DataGridViewCellStyle13
        Me.DgSRNO.HeaderText = "Sr#"
        Me.DgSRNO.Name = "DgSRNO"
        Me.DgSRNO.ReadOnly = True
        Me.DgSRNO.Width = 30
        '
        'DgNAME
        '
        Me.DgNAME.DataPropertyName = "NAME"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgNAME.DefaultCellStyle = DataGridViewCellStyle14
        Me.DgNAME.HeaderText = "Company Name"
        Me.DgNAME.Name = "DgNAME"
        Me.DgNAME.ReadOnly = True
        Me.DgNAME.Width = 380
        '
        'DgPAGER
        '
        Me.DgPAGER.DataPropertyName = "PAGER"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgPAGER.DefaultCellStyle = DataGridViewCellStyle15
        Me.DgPAGER.HeaderText = "Mobile"
        Me.DgPAGER.Name = "DgPAGER"
        Me.DgPAGER.ReadOnly = True
        Me.DgPAGER.Width = 80
        '
        'DgCategoryStr
        '
        Me.DgCategoryStr.DataPropertyName = "CategoryStr"
        Me.DgCategoryStr.HeaderText = "Category"
        Me.DgCategoryStr.Name = "DgCategoryStr"
        Me.DgCategoryStr.ReadOnly = True
        '
        'DgGSTNo
        '
        Me.DgGSTNo.DataPropertyName = "GSTNo"
        Me.DgGSTNo.HeaderText = "GSTIN"
        Me.DgGSTNo.Name = "DgGSTNo"
        Me.DgGSTNo.ReadOnly = True
        Me.DgGSTNo.Width = 120
        '
        'DgITSTATUS
        '
        Me.DgITSTATUS.DataPropertyName = "ITSTATUS"
        Me.DgITSTATUS.HeaderText = "Status"
        Me.DgITSTATUS.Name = "DgITSTATUS"
        Me.DgITSTATUS.ReadOnly = True
        '
        'DgTypeStr
        '
        Me.DgTypeStr.DataPropertyName = "TYPESTR"
        Me.DgTypeStr.HeaderText = "Type"
        Me.DgTypeStr.Name = "DgTypeStr"
        Me.DgTypeStr.ReadOnly = True
        '
        'DgPANO
        '
        Me.DgPANO.DataPropertyName = "PANO"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgPANO.DefaultCellStyle = DataGridViewCellStyle16
        Me.DgPANO.HeaderText = "Group"
        Me.DgPANO.Name = "DgPANO"
        Me.DgPANO.ReadOnly = True
        '
        'DgEmail
        '
        Me.DgEmail.DataPropertyName = "Email"
        Me.DgEmail.HeaderText = "Email"
        Me.DgEmail.Name = "DgEmail"
        Me.DgEmail.ReadOnly = True
        '
        'DgADD1
        '
        Me.DgADD1.DataPropertyName = "ADD1"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgADD1.DefaultCellStyle = DataGridViewCellStyle17
        Me.DgADD1.HeaderText = "Address1"
        Me.DgADD1.Name = "DgADD1"
        Me.DgADD1.ReadOnly = True
        '
        'DgADD2
        '
        Me.DgADD2.DataPropertyName = "ADD2"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgADD2.DefaultCellStyle = DataGridViewCellStyle18
        Me.DgADD2.HeaderText = "Address2"
        Me.DgADD2.Name = "DgADD2"
        Me.DgADD2.ReadOnly = True
        '
        'DgAREA
        '
        Me.DgAREA.DataPropertyName = "AREA"
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgAREA.DefaultCellStyle = DataGridViewCellStyle19
        Me.DgAREA.HeaderText = "Area"
        Me.DgAREA.Name = "DgAREA"
        Me.DgAREA.ReadOnly = True
        '
        'DgCITY
        '
        Me.DgCITY.DataPropertyName = "CITY"
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgCITY.DefaultCellStyle = DataGridViewCellStyle20
        Me.DgCITY.HeaderText = "City"
        Me.DgCITY.Name = "DgCITY"
        Me.DgCITY.ReadOnly = True
        '
        'DgPIN
        '
        Me.DgPIN.DataPropertyName = "PIN"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgPIN.DefaultCellStyle = DataGridViewCellStyle21
        Me.DgPIN.HeaderText = "PinCode"
        Me.DgPIN.Name = "DgPIN"
        Me.DgPIN.ReadOnly = True
        '
        'DgPHONE
        '
        Me.DgPHONE.DataPropertyName = "PHONE"
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgPHONE.DefaultCellStyle = DataGridViewCellStyle22
        Me.DgPHONE.HeaderText = "Phone"
        Me.DgPHONE.Name = "DgPHONE"
        Me.DgPHONE.ReadOnly = True
        '
        'DgFAX
        '
        Me.DgFAX.DataPropertyName = "FAX"
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgFAX.DefaultCellStyle = DataGridViewCellStyle23
        Me.DgFAX.HeaderText = "Fax"
        Me.DgFAX.Name = "DgFAX"
        Me.DgFAX.ReadOnly = True
        '
        'DgTELEX
        '
        Me.DgTELEX.DataPropertyName = "TELEX"
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgTELEX.DefaultCellStyle = DataGridViewCellStyle24
        Me.DgTELEX.HeaderText = "Website"
        Me.DgTELEX.Name = "DgTELEX"
        Me.DgTELEX.ReadOnly = True
        '
        'DgSTDT
        '
        Me.DgSTDT.DataPropertyName = "DSTDT"
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle25.Format = "dd/MM/yyyy"
        Me.DgSTDT.DefaultCellStyle = DataGridViewCellStyle25
        Me.DgSTDT.HeaderText = "TIN Date"
        Me.DgSTDT.Name = "DgSTDT"
        Me.DgSTDT.ReadOnly = True
        '
        'DgSTNO
        '
        Me.DgSTNO.DataPropertyName = "STNO"
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgSTNO.DefaultCellStyle = DataGridViewCellStyle26
        Me.DgSTNO.HeaderText = "TIN"
        Me.DgSTNO.Name = "DgSTNO"
        Me.DgSTNO.ReadOnly = True
        '
        'DgCSTDT
        '
        Me.DgCSTDT.DataPropertyName = "DCSTDT"
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle27.Format = "dd/MM/yyyy"
        Me.DgCSTDT.DefaultCellStyle = DataGridViewCellStyle27
        Me.DgCSTDT.HeaderText = "CST Date"
        Me.DgCSTDT.Name = "DgCSTDT"
        Me.DgCSTDT.ReadOnly = True
        '
        'DgCSTNO
        '
        Me.DgCSTNO.DataPropertyName = "CSTNO"
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgCSTNO.DefaultCellStyle = DataGridViewCellStyle28
        Me.DgCSTNO.HeaderText = "CST No."
        Me.DgCSTNO.Name = "DgCSTNO"
        Me.DgCSTNO.ReadOnly = True
        '
        'DDgSTDT
        '
        Me.DDgSTDT.DataPropertyName = "STDT"
        Me.DDgSTDT.HeaderText = "TIN Date"
        Me.DDgSTDT.Name = "DDgSTDT"
        Me.DDgSTDT.ReadOnly = True
        Me.DDgSTDT.Visible = False
        '
        'DDgCSTDT
        '
        Me.DDgCSTDT.DataPropertyName = "CSTDT"
        Me.DDgCSTDT.HeaderText = "CST Date"
        Me.DDgCSTDT.Name = "DDgCSTDT"
        Me.DDgCSTDT.ReadOnly = True
        Me.DDgCSTDT.Visible = False
        '
        'DgITCA
        '
        Me.DgITCA.DataPropertyName = "ITCA"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgITCA.DefaultCellStyle = DataGridViewCellStyle1
        Me.DgITCA.HeaderText = "PAN"
        Me.DgITCA.Name = "DgITCA"
        Me.DgITCA.ReadOnly = True
        '
        'DgTAN
        '
        Me.DgTAN.DataPropertyName = "TAN"
        Me.DgTAN.HeaderText = "TAN"
        Me.DgTAN.Name = "DgTAN"
        Me.DgTAN.ReadOnly = True
        '
        'DgSTCA
        '
        Me.DgSTCA.DataPropertyName = "STCA"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgSTCA.DefaultCellStyle = DataGridViewCellStyle2
        Me.DgSTCA.HeaderText = "Authorised Person"
        Me.DgSTCA.Name = "DgSTCA"
        Me.DgSTCA.ReadOnly = True
        '
        'DgCTYPE
        '
        Me.DgCTYPE.DataPropertyName = "CTYPE"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgCTYPE.DefaultCellStyle = DataGridViewCellStyle3
        Me.DgCTYPE.HeaderText = "Type id"
        Me.DgCTYPE.Name = "DgCTYPE"
        Me.DgCTYPE.ReadOnly = True
        Me.DgCTYPE.Visible = False
        '
        'DgCategory
        '
        Me.DgCategory.DataPropertyName = "Category"
        Me.DgCategory.HeaderText = "Category Id"
        Me.DgCategory.Name = "DgCategory"
        Me.DgCategory.ReadOnly = True
        Me.DgCategory.Visible = False
        '
        'DgPROP
        '
        Me.DgPROP.DataPropertyName = "PROP"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgPROP.DefaultCellStyle = DataGridViewCellStyle4
        Me.DgPROP.HeaderText = "PROP"
        Me.DgPROP.Name = "DgPROP"
        Me.DgPROP.ReadOnly = True
        Me.DgPROP.Visible = False
        '
        'DgESTAB
        '
        Me.DgESTAB.DataPropertyName = "ESTAB"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgESTAB.DefaultCellStyle = DataGridViewCellStyle5
        Me.DgESTAB.HeaderText = "ESTAB"
        Me.DgESTAB.Name = "DgESTAB"
        Me.DgESTAB.ReadOnly = True
        Me.DgESTAB.Visible = False
        '
        'DgH
        '
        Me.DgH.DataPropertyName = "H"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgH.DefaultCellStyle = DataGridViewCellStyle6
        Me.DgH.HeaderText = "H"
        Me.DgH.Name = "DgH"
        Me.DgH.ReadOnly = True
        Me.DgH.Visible = False
        '
        'DgPSET
        '
        Me.DgPSET.DataPropertyName = "PSET"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgPSET.DefaultCellStyle = DataGridViewCellStyle7
        Me.DgPSET.HeaderText = "PSET"
        Me.DgPSET.Name = "DgPSET"
        Me.DgPSET.ReadOnly = True
        Me.DgPSET.Visible = False
        '
        'DgSCHED
        '
        Me.DgSCHED.DataPropertyName = "SCHED"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgSCHED.DefaultCellStyle = DataGridViewCellStyle8
        Me.DgSCHED.HeaderText = "SCHED"
        Me.DgSCHED.Name = "DgSCHED"
        Me.DgSCHED.ReadOnly = True
        Me.DgSCHED.Visible = False
        '
        'DgCMAIN
        '
        Me.DgCMAIN.DataPropertyName = "CMAIN"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgCMAIN.DefaultCellStyle = DataGridViewCellStyle9
        Me.DgCMAIN.HeaderText = "CMAIN"
        Me.DgCMAIN.Name = "DgCMAIN"
        Me.DgCMAIN.ReadOnly = True
        Me.DgCMAIN.Visible = False
        '
        'DgNGLINK
        '
        Me.DgNGLINK.DataPropertyName = "NGLINK"
        Me.DgNGLINK.HeaderText = "GroupID"
        Me.DgNGLINK.Name = "DgNGLINK"
        Me.DgNGLINK.ReadOnly = True
        Me.DgNGLINK.Width = 60
        '
        'DgNGRPTYPE
        '
        Me.DgNGRPTYPE.DataPropertyName = "NGRPTYPE"
        Me.DgNGRPTYPE.HeaderText = "Type"
        Me.DgNGRPTYPE.Name = "DgNGRPTYPE"
        Me.DgNGRPTYPE.ReadOnly = True
        Me.DgNGRPTYPE.Width = 50
        '
        'DgStartYr
        '
        Me.DgStartYr.DataPropertyName = "STARTYR"
        Me.DgStartYr.HeaderText = "Begin From"
        Me.DgStartYr.Name = "DgStartYr"
        Me.DgStartYr.ReadOnly = True
        Me.DgStartYr.Width = 50
        '
        'DgEndYr
        '
        Me.DgEndYr.DataPropertyName = "CLOSEYR"
        Me.DgEndYr.HeaderText = "Closed in"
        Me.DgEndYr.Name = "DgEndYr"
        Me.DgEndYr.ReadOnly = True
        Me.DgEndYr.Width = 50
        '
        'BtnAccSch
        '
        Me.BtnAccSch.BackColor = System.Drawing.Color.White
        Me.BtnAccSch.Image = CType(resources.GetObject("BtnAccSch.Image"), System.Drawing.Image)
        Me.BtnAccSch.Location = New System.Drawing.Point(482, 522)
        Me.BtnAccSch.Name = "BtnAccSch"
        Me.BtnAccSch.Size = New System.Drawing.Size(148, 40)
        Me.BtnAccSch.TabIndex = 401
        Me.BtnAccSch.Text = "Schedules && Ledger " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Account Format"
        Me.BtnAccSch.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnAccSch.UseVisualStyleBackColor = False
        '
        'btnRectifyMaster
        '
        Me.btnRectifyMaster.BackColor = System.Drawing.Color.White
        Me.btnRectifyMaster.Image = CType(resources.GetObject("btnRectifyMaster.Image"), System.Drawing.Image)
        Me.btnRectifyMaster.Location = New System.Drawing.Point(401, 522)
        Me.btnRectifyMaster.Name = "btnRectifyMaster"
        Me.btnRectifyMaster.Size = New System.Drawing.Size(78, 40)
        Me.btnRectifyMaster.TabIndex = 402
        Me.btnRectifyMaster.Text = "Rectify" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Dataset"
        Me.btnRectifyMaster.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnRectifyMaster.UseVisualStyleBackColor = False
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label26.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label26.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label26.Location = New System.Drawing.Point(0, 517)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(798, 47)
        Me.Label26.TabIndex = 89
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlPassword
        '
        Me.PnlPassword.BackColor = System.Drawing.Color.Honeydew
        Me.PnlPassword.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlPassword.Controls.Add(Me.PnlPassEnt)
        Me.PnlPassword.Controls.Add(Me.Label28)
        Me.PnlPassword.Controls.Add(Me.BtnPassOk)
        Me.PnlPassword.Controls.Add(Me.BtnPassBack)
        Me.PnlPassword.Controls.Add(Me.PnlPassConf)
        Me.PnlPassword.Location = New System.Drawing.Point(41, 380)
        Me.PnlPassword.Name = "PnlPassword"
        Me.PnlPassword.Size = New System.Drawing.Size(708, 139)
        Me.PnlPassword.TabIndex = 396
        Me.PnlPassword.Visible = False
        '
        'PnlPassEnt
        '
        Me.PnlPassEnt.BackColor = System.Drawing.Color.Ivory
        Me.PnlPassEnt.Controls.Add(Me.btnShowPass)
        Me.PnlPassEnt.Controls.Add(Me.txtReEntPass)
        Me.PnlPassEnt.Controls.Add(Me.Label31)
        Me.PnlPassEnt.Controls.Add(Me.ChkLock)
        Me.PnlPassEnt.Controls.Add(Me.TxtPassAns)
        Me.PnlPassEnt.Controls.Add(Me.Label39)
        Me.PnlPassEnt.Controls.Add(Me.TxtPasswdEnt)
        Me.PnlPassEnt.Controls.Add(Me.LblPassEnt)
        Me.PnlPassEnt.Location = New System.Drawing.Point(119, 31)
        Me.PnlPassEnt.Name = "PnlPassEnt"
        Me.PnlPassEnt.Size = New System.Drawing.Size(467, 98)
        Me.PnlPassEnt.TabIndex = 1
        '
        'btnShowPass
        '
        Me.btnShowPass.BackColor = System.Drawing.Color.White
        Me.btnShowPass.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnShowPass.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnShowPass.FlatAppearance.BorderSize = 2
        Me.btnShowPass.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowPass.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnShowPass.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnShowPass.ImageKey = "(none)"
        Me.btnShowPass.Location = New System.Drawing.Point(290, 40)
        Me.btnShowPass.Margin = New System.Windows.Forms.Padding(0)
        Me.btnShowPass.Name = "btnShowPass"
        Me.btnShowPass.Size = New System.Drawing.Size(46, 21)
        Me.btnShowPass.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.FULLBLACK
        Me.btnShowPass.TabIndex = 146
        Me.btnShowPass.TabStop = False
        Me.btnShowPass.Text = "Show"
        Me.btnShowPass.UseVisualStyleBackColor = False
        '
        'txtReEntPass
        '
        Me.txtReEntPass.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtReEntPass.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtReEntPass.ActiveForeColor = System.Drawing.Color.Black
        Me.txtReEntPass.AllowHelp = False
        Me.txtReEntPass.AllowsNegative = False
        Me.txtReEntPass.AllowsSpaces = True
        Me.txtReEntPass.AllowType = False
        Me.txtReEntPass.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UPPER
        Me.txtReEntPass.CharCase = True
        Me.txtReEntPass.conStr = Nothing
        Me.txtReEntPass.DecimalsPlaces = CType(0S, Short)
        Me.txtReEntPass.EnableHelpButton = False
        Me.txtReEntPass.ForeColor = System.Drawing.Color.Black
        Me.txtReEntPass.HasParentCntrl = True
        Me.txtReEntPass.HelpFieldName = ""
        Me.txtReEntPass.HelpImage = Nothing
        Me.txtReEntPass.HelpKeyField = ""
        Me.txtReEntPass.InActiveBackColor = System.Drawing.Color.White
        Me.txtReEntPass.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtReEntPass.InActiveForeColor = System.Drawing.Color.Black
        Me.txtReEntPass.Location = New System.Drawing.Point(141, 40)
        Me.txtReEntPass.MaxLength = 75
        Me.txtReEntPass.MaxValue = 999999999999999.0R
        Me.txtReEntPass.MinValue = 0R
        Me.txtReEntPass.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Character
        Me.txtReEntPass.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.txtReEntPass.Name = "txtReEntPass"
        Me.txtReEntPass.OpenHelpUp = False
        Me.txtReEntPass.PinCode = False
        Me.txtReEntPass.Size = New System.Drawing.Size(142, 20)
        Me.txtReEntPass.TabIndex = 2
        Me.txtReEntPass.TableName = ""
        Me.txtReEntPass.UseSystemPasswordChar = True
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(15, 43)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(115, 15)
        Me.Label31.TabIndex = 145
        Me.Label31.Text = "Re-Enter Password"
        '
        'ChkLock
        '
        Me.ChkLock.AutoSize = True
        Me.ChkLock.BackColor = System.Drawing.Color.MistyRose
        Me.ChkLock.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ChkLock.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkLock.Location = New System.Drawing.Point(398, 41)
        Me.ChkLock.Name = "ChkLock"
        Me.ChkLock.Padding = New System.Windows.Forms.Padding(5)
        Me.ChkLock.Size = New System.Drawing.Size(57, 43)
        Me.ChkLock.TabIndex = 4
        Me.ChkLock.TabStop = False
        Me.ChkLock.Text = "Lock ?"
        Me.ChkLock.UseVisualStyleBackColor = False
        '
        'TxtPassAns
        '
        Me.TxtPassAns.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPassAns.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPassAns.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPassAns.AllowHelp = False
        Me.TxtPassAns.AllowsNegative = False
        Me.TxtPassAns.AllowsSpaces = True
        Me.TxtPassAns.AllowType = False
        Me.TxtPassAns.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UPPER
        Me.TxtPassAns.CharCase = True
        Me.TxtPassAns.conStr = Nothing
        Me.TxtPassAns.DecimalsPlaces = CType(0S, Short)
        Me.TxtPassAns.EnableHelpButton = False
        Me.TxtPassAns.ForeColor = System.Drawing.Color.Black
        Me.TxtPassAns.HasParentCntrl = True
        Me.TxtPassAns.HelpFieldName = ""
        Me.TxtPassAns.HelpImage = Nothing
        Me.TxtPassAns.HelpKeyField = ""
        Me.TxtPassAns.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPassAns.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPassAns.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPassAns.Location = New System.Drawing.Point(141, 64)
        Me.TxtPassAns.MaxLength = 50
        Me.TxtPassAns.MaxValue = 999999999999999.0R
        Me.TxtPassAns.MinValue = 0R
        Me.TxtPassAns.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Character
        Me.TxtPassAns.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtPassAns.Name = "TxtPassAns"
        Me.TxtPassAns.OpenHelpUp = False
        Me.TxtPassAns.PinCode = False
        Me.TxtPassAns.Size = New System.Drawing.Size(244, 20)
        Me.TxtPassAns.TabIndex = 3
        Me.TxtPassAns.TableName = ""
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(15, 67)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(120, 15)
        Me.Label39.TabIndex = 143
        Me.Label39.Text = "Enter Password Hint"
        '
        'TxtPasswdEnt
        '
        Me.TxtPasswdEnt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPasswdEnt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPasswdEnt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPasswdEnt.AllowHelp = False
        Me.TxtPasswdEnt.AllowsNegative = False
        Me.TxtPasswdEnt.AllowsSpaces = True
        Me.TxtPasswdEnt.AllowType = False
        Me.TxtPasswdEnt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UPPER
        Me.TxtPasswdEnt.CharCase = True
        Me.TxtPasswdEnt.conStr = Nothing
        Me.TxtPasswdEnt.DecimalsPlaces = CType(0S, Short)
        Me.TxtPasswdEnt.EnableHelpButton = False
        Me.TxtPasswdEnt.ForeColor = System.Drawing.Color.Black
        Me.TxtPasswdEnt.HasParentCntrl = True
        Me.TxtPasswdEnt.HelpFieldName = ""
        Me.TxtPasswdEnt.HelpImage = Nothing
        Me.TxtPasswdEnt.HelpKeyField = ""
        Me.TxtPasswdEnt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPasswdEnt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPasswdEnt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPasswdEnt.Location = New System.Drawing.Point(141, 15)
        Me.TxtPasswdEnt.MaxLength = 75
        Me.TxtPasswdEnt.MaxValue = 999999999999999.0R
        Me.TxtPasswdEnt.MinValue = 0R
        Me.TxtPasswdEnt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Character
        Me.TxtPasswdEnt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtPasswdEnt.Name = "TxtPasswdEnt"
        Me.TxtPasswdEnt.OpenHelpUp = False
        Me.TxtPasswdEnt.PinCode = False
        Me.TxtPasswdEnt.Size = New System.Drawing.Size(142, 20)
        Me.TxtPasswdEnt.TabIndex = 1
        Me.TxtPasswdEnt.TableName = ""
        Me.TxtPasswdEnt.UseSystemPasswordChar = True
        '
        'LblPassEnt
        '
        Me.LblPassEnt.AutoSize = True
        Me.LblPassEnt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPassEnt.Location = New System.Drawing.Point(15, 18)
        Me.LblPassEnt.Name = "LblPassEnt"
        Me.LblPassEnt.Size = New System.Drawing.Size(95, 15)
        Me.LblPassEnt.TabIndex = 141
        Me.LblPassEnt.Text = "Enter Password"
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label28.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label28.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(0, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(706, 24)
        Me.Label28.TabIndex = 145
        Me.Label28.Text = "PASSWORD DETAIL"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnPassOk
        '
        Me.BtnPassOk.BackColor = System.Drawing.Color.White
        Me.BtnPassOk.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnPassOk.FlatAppearance.BorderSize = 2
        Me.BtnPassOk.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPassOk.ForeColor = System.Drawing.Color.Maroon
        Me.BtnPassOk.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnPassOk.ImageKey = "(none)"
        Me.BtnPassOk.Location = New System.Drawing.Point(631, 90)
        Me.BtnPassOk.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnPassOk.Name = "BtnPassOk"
        Me.BtnPassOk.Size = New System.Drawing.Size(66, 39)
        Me.BtnPassOk.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.FULLBLACK
        Me.BtnPassOk.TabIndex = 142
        Me.BtnPassOk.Text = "Proceed"
        Me.BtnPassOk.UseVisualStyleBackColor = False
        '
        'BtnPassBack
        '
        Me.BtnPassBack.BackColor = System.Drawing.Color.MistyRose
        Me.BtnPassBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnPassBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnPassBack.FlatAppearance.BorderSize = 2
        Me.BtnPassBack.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPassBack.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnPassBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnPassBack.ImageKey = "(none)"
        Me.BtnPassBack.Location = New System.Drawing.Point(9, 90)
        Me.BtnPassBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnPassBack.Name = "BtnPassBack"
        Me.BtnPassBack.Size = New System.Drawing.Size(46, 39)
        Me.BtnPassBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.FULLBLACK
        Me.BtnPassBack.TabIndex = 143
        Me.BtnPassBack.Text = "&Back"
        Me.BtnPassBack.UseVisualStyleBackColor = False
        '
        'PnlPassConf
        '
        Me.PnlPassConf.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlPassConf.Controls.Add(Me.BtnFPass)
        Me.PnlPassConf.Controls.Add(Me.TxtPasswd)
        Me.PnlPassConf.Controls.Add(Me.Label37)
        Me.PnlPassConf.Location = New System.Drawing.Point(119, 31)
        Me.PnlPassConf.Name = "PnlPassConf"
        Me.PnlPassConf.Size = New System.Drawing.Size(467, 98)
        Me.PnlPassConf.TabIndex = 1
        Me.PnlPassConf.Visible = False
        '
        'BtnFPass
        '
        Me.BtnFPass.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnFPass.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnFPass.Location = New System.Drawing.Point(73, 57)
        Me.BtnFPass.Name = "BtnFPass"
        Me.BtnFPass.Size = New System.Drawing.Size(276, 26)
        Me.BtnFPass.TabIndex = 146
        Me.BtnFPass.TabStop = False
        Me.BtnFPass.Text = "Click here in case of Forgot password"
        Me.BtnFPass.UseVisualStyleBackColor = False
        '
        'TxtPasswd
        '
        Me.TxtPasswd.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPasswd.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPasswd.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPasswd.AllowHelp = False
        Me.TxtPasswd.AllowsNegative = False
        Me.TxtPasswd.AllowsSpaces = True
        Me.TxtPasswd.AllowType = False
        Me.TxtPasswd.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UPPER
        Me.TxtPasswd.CharCase = True
        Me.TxtPasswd.conStr = Nothing
        Me.TxtPasswd.DecimalsPlaces = CType(0S, Short)
        Me.TxtPasswd.EnableHelpButton = False
        Me.TxtPasswd.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPasswd.ForeColor = System.Drawing.Color.Black
        Me.TxtPasswd.HasParentCntrl = True
        Me.TxtPasswd.HelpFieldName = ""
        Me.TxtPasswd.HelpImage = Nothing
        Me.TxtPasswd.HelpKeyField = ""
        Me.TxtPasswd.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPasswd.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPasswd.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPasswd.Location = New System.Drawing.Point(169, 18)
        Me.TxtPasswd.MaxLength = 75
        Me.TxtPasswd.MaxValue = 999999999999999.0R
        Me.TxtPasswd.MinValue = 0R
        Me.TxtPasswd.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Character
        Me.TxtPasswd.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtPasswd.Name = "TxtPasswd"
        Me.TxtPasswd.OpenHelpUp = False
        Me.TxtPasswd.PinCode = False
        Me.TxtPasswd.Size = New System.Drawing.Size(180, 26)
        Me.TxtPasswd.TabIndex = 1
        Me.TxtPasswd.TableName = ""
        Me.TxtPasswd.UseSystemPasswordChar = True
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(70, 22)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(95, 15)
        Me.Label37.TabIndex = 141
        Me.Label37.Text = "Enter Password"
        '
        'PnlAddr
        '
        Me.PnlAddr.BackColor = System.Drawing.Color.FloralWhite
        Me.PnlAddr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlAddr.Controls.Add(Me.Label52)
        Me.PnlAddr.Controls.Add(Me.CboNState)
        Me.PnlAddr.Controls.Add(Me.BtnAddrBack)
        Me.PnlAddr.Controls.Add(Me.TxtNAddHead)
        Me.PnlAddr.Controls.Add(Me.Label51)
        Me.PnlAddr.Controls.Add(Me.TxtNMob)
        Me.PnlAddr.Controls.Add(Me.Label50)
        Me.PnlAddr.Controls.Add(Me.TxtNFax)
        Me.PnlAddr.Controls.Add(Me.Label47)
        Me.PnlAddr.Controls.Add(Me.TxtNPh)
        Me.PnlAddr.Controls.Add(Me.TxtNPin)
        Me.PnlAddr.Controls.Add(Me.TxtNAdd2)
        Me.PnlAddr.Controls.Add(Me.TxtNAdd1)
        Me.PnlAddr.Controls.Add(Me.CboNArea)
        Me.PnlAddr.Controls.Add(Me.Label48)
        Me.PnlAddr.Controls.Add(Me.Label49)
        Me.PnlAddr.Controls.Add(Me.CboNCt)
        Me.PnlAddr.Controls.Add(Me.Label54)
        Me.PnlAddr.Controls.Add(Me.Label55)
        Me.PnlAddr.Controls.Add(Me.Label56)
        Me.PnlAddr.Controls.Add(Me.Label57)
        Me.PnlAddr.Location = New System.Drawing.Point(0, 202)
        Me.PnlAddr.Name = "PnlAddr"
        Me.PnlAddr.Size = New System.Drawing.Size(798, 222)
        Me.PnlAddr.TabIndex = 532
        Me.PnlAddr.Visible = False
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(52, 140)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(35, 15)
        Me.Label52.TabIndex = 398
        Me.Label52.Text = "State"
        '
        'CboNState
        '
        Me.CboNState.BackColor = System.Drawing.Color.White
        Me.CboNState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboNState.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboNState.FormattingEnabled = True
        Me.CboNState.Items.AddRange(New Object() {"Proprietory Firm", "Partnership Firm", "Company", "Professional", "Other"})
        Me.CboNState.Location = New System.Drawing.Point(180, 140)
        Me.CboNState.Name = "CboNState"
        Me.CboNState.Size = New System.Drawing.Size(348, 23)
        Me.CboNState.TabIndex = 7
        '
        'BtnAddrBack
        '
        Me.BtnAddrBack.BackColor = System.Drawing.Color.White
        Me.BtnAddrBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnAddrBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnAddrBack.FlatAppearance.BorderSize = 2
        Me.BtnAddrBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAddrBack.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnAddrBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnAddrBack.ImageKey = "(none)"
        Me.BtnAddrBack.Location = New System.Drawing.Point(721, 38)
        Me.BtnAddrBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnAddrBack.Name = "BtnAddrBack"
        Me.BtnAddrBack.Size = New System.Drawing.Size(61, 28)
        Me.BtnAddrBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.FULLBLACK
        Me.BtnAddrBack.TabIndex = 227
        Me.BtnAddrBack.Text = "&Back"
        Me.BtnAddrBack.UseVisualStyleBackColor = False
        '
        'TxtNAddHead
        '
        Me.TxtNAddHead.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtNAddHead.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNAddHead.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtNAddHead.AllowHelp = False
        Me.TxtNAddHead.AllowsNegative = False
        Me.TxtNAddHead.AllowsSpaces = True
        Me.TxtNAddHead.AllowType = False
        Me.TxtNAddHead.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.MIXEDCASE
        Me.TxtNAddHead.CharCase = True
        Me.TxtNAddHead.conStr = Nothing
        Me.TxtNAddHead.DecimalsPlaces = CType(0S, Short)
        Me.TxtNAddHead.EnableHelpButton = False
        Me.TxtNAddHead.ForeColor = System.Drawing.Color.Black
        Me.TxtNAddHead.HasParentCntrl = True
        Me.TxtNAddHead.HelpFieldName = ""
        Me.TxtNAddHead.HelpImage = Nothing
        Me.TxtNAddHead.HelpKeyField = ""
        Me.TxtNAddHead.InActiveBackColor = System.Drawing.Color.White
        Me.TxtNAddHead.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNAddHead.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtNAddHead.Location = New System.Drawing.Point(180, 8)
        Me.TxtNAddHead.MaxLength = 35
        Me.TxtNAddHead.MaxValue = 999999999999999.0R
        Me.TxtNAddHead.MinValue = 0R
        Me.TxtNAddHead.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Character
        Me.TxtNAddHead.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtNAddHead.Name = "TxtNAddHead"
        Me.TxtNAddHead.OpenHelpUp = False
        Me.TxtNAddHead.PinCode = False
        Me.TxtNAddHead.Size = New System.Drawing.Size(232, 20)
        Me.TxtNAddHead.TabIndex = 1
        Me.TxtNAddHead.TableName = ""
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(52, 11)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(80, 15)
        Me.Label51.TabIndex = 225
        Me.Label51.Text = "Address Type"
        '
        'TxtNMob
        '
        Me.TxtNMob.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtNMob.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNMob.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtNMob.AllowHelp = False
        Me.TxtNMob.AllowsNegative = False
        Me.TxtNMob.AllowsSpaces = True
        Me.TxtNMob.AllowType = False
        Me.TxtNMob.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.MIXEDCASE
        Me.TxtNMob.CharCase = True
        Me.TxtNMob.conStr = Nothing
        Me.TxtNMob.DecimalsPlaces = CType(0S, Short)
        Me.TxtNMob.EnableHelpButton = False
        Me.TxtNMob.ForeColor = System.Drawing.Color.Black
        Me.TxtNMob.HasParentCntrl = True
        Me.TxtNMob.HelpFieldName = ""
        Me.TxtNMob.HelpImage = Nothing
        Me.TxtNMob.HelpKeyField = ""
        Me.TxtNMob.InActiveBackColor = System.Drawing.Color.White
        Me.TxtNMob.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNMob.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtNMob.Location = New System.Drawing.Point(180, 194)
        Me.TxtNMob.MaxLength = 50
        Me.TxtNMob.MaxValue = 999999999999999.0R
        Me.TxtNMob.MinValue = 0R
        Me.TxtNMob.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Character
        Me.TxtNMob.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtNMob.Name = "TxtNMob"
        Me.TxtNMob.OpenHelpUp = False
        Me.TxtNMob.PinCode = False
        Me.TxtNMob.Size = New System.Drawing.Size(152, 20)
        Me.TxtNMob.TabIndex = 10
        Me.TxtNMob.TableName = ""
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(52, 196)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(45, 15)
        Me.Label50.TabIndex = 223
        Me.Label50.Text = "Mobile"
        '
        'TxtNFax
        '
        Me.TxtNFax.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtNFax.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNFax.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtNFax.AllowHelp = False
        Me.TxtNFax.AllowsNegative = False
        Me.TxtNFax.AllowsSpaces = True
        Me.TxtNFax.AllowType = False
        Me.TxtNFax.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.MIXEDCASE
        Me.TxtNFax.CharCase = True
        Me.TxtNFax.conStr = Nothing
        Me.TxtNFax.DecimalsPlaces = CType(0S, Short)
        Me.TxtNFax.EnableHelpButton = False
        Me.TxtNFax.ForeColor = System.Drawing.Color.Black
        Me.TxtNFax.HasParentCntrl = True
        Me.TxtNFax.HelpFieldName = ""
        Me.TxtNFax.HelpImage = Nothing
        Me.TxtNFax.HelpKeyField = ""
        Me.TxtNFax.InActiveBackColor = System.Drawing.Color.White
        Me.TxtNFax.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNFax.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtNFax.Location = New System.Drawing.Point(385, 168)
        Me.TxtNFax.MaxLength = 50
        Me.TxtNFax.MaxValue = 999999999999999.0R
        Me.TxtNFax.MinValue = 0R
        Me.TxtNFax.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Character
        Me.TxtNFax.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtNFax.Name = "TxtNFax"
        Me.TxtNFax.OpenHelpUp = False
        Me.TxtNFax.PinCode = False
        Me.TxtNFax.Size = New System.Drawing.Size(143, 20)
        Me.TxtNFax.TabIndex = 9
        Me.TxtNFax.TableName = ""
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(335, 171)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(49, 15)
        Me.Label47.TabIndex = 221
        Me.Label47.Text = "Fax No."
        '
        'TxtNPh
        '
        Me.TxtNPh.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtNPh.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNPh.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtNPh.AllowHelp = False
        Me.TxtNPh.AllowsNegative = False
        Me.TxtNPh.AllowsSpaces = True
        Me.TxtNPh.AllowType = False
        Me.TxtNPh.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.MIXEDCASE
        Me.TxtNPh.CharCase = True
        Me.TxtNPh.conStr = Nothing
        Me.TxtNPh.DecimalsPlaces = CType(0S, Short)
        Me.TxtNPh.EnableHelpButton = False
        Me.TxtNPh.ForeColor = System.Drawing.Color.Black
        Me.TxtNPh.HasParentCntrl = True
        Me.TxtNPh.HelpFieldName = ""
        Me.TxtNPh.HelpImage = Nothing
        Me.TxtNPh.HelpKeyField = ""
        Me.TxtNPh.InActiveBackColor = System.Drawing.Color.White
        Me.TxtNPh.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNPh.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtNPh.Location = New System.Drawing.Point(180, 168)
        Me.TxtNPh.MaxLength = 50
        Me.TxtNPh.MaxValue = 999999999999999.0R
        Me.TxtNPh.MinValue = 0R
        Me.TxtNPh.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Character
        Me.TxtNPh.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.None
        Me.TxtNPh.Name = "TxtNPh"
        Me.TxtNPh.OpenHelpUp = False
        Me.TxtNPh.PinCode = False
        Me.TxtNPh.Size = New System.Drawing.Size(152, 20)
        Me.TxtNPh.TabIndex = 8
        Me.TxtNPh.TableName = ""
        '
        'TxtNPin
        '
        Me.TxtNPin.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtNPin.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtNPin.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtNPin.AllowHelp = False
        Me.TxtNPin.AllowsNegative = False
        Me.TxtNPin.AllowsSpaces = True
        Me.TxtNPin.AllowType = False
        Me.TxtNPin.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.MIXEDCASE
        Me.TxtNPin.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtNPin.CharCase = False
        Me.TxtNPin.conStr = Nothing
        Me.TxtNPin.DecimalsPlaces = CType(0S, Short)
        Me.TxtNPin.EnableHelpButton = False
        Me.TxtNPin.ForeColor = System.Drawing.Color.Black
        Me.TxtNPin.HasParentCntrl = True
    End Sub
End Class
End Namespace
