Namespace ValriLio
Partial Class GPAYCLR
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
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
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GPAYCLR))
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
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
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle51 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle52 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle53 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle54 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle55 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle56 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle57 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle58 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle59 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DgINVAMT.HeaderText = "Invoice Value"
        DgINVAMT.Name = "DgINVAMT"
        DgINVAMT.ReadOnly = True
        DgINVAMT.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgGoodsAmt.DefaultCellStyle = DataGridViewCellStyle19
        DgGoodsAmt.HeaderText = "Goods Amount"
        DgGoodsAmt.Name = "DgGoodsAmt"
        DgGoodsAmt.ReadOnly = True
        DgGoodsAmt.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DgGoodsAmt.Width = 80
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgGCDAMT.DefaultCellStyle = DataGridViewCellStyle20
        DgGCDAMT.HeaderText = "Cash Discount"
        DgGCDAMT.Name = "DgGCDAMT"
        DgGCDAMT.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DgGCDAMT.Visible = False
        DgGCDAMT.Width = 80
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgGRGAMT.DefaultCellStyle = DataGridViewCellStyle21
        DgGRGAMT.HeaderText = "Return Goods"
        DgGRGAMT.Name = "DgGRGAMT"
        DgGRGAMT.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DgGRGAMT.Visible = False
        DgGRGAMT.Width = 80
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgGRDAmt.DefaultCellStyle = DataGridViewCellStyle22
        DgGRDAmt.HeaderText = "Rate Difference"
        DgGRDAmt.Name = "DgGRDAmt"
        DgGRDAmt.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DgGRDAmt.Visible = False
        DgGRDAmt.Width = 80
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgGBCAmt.DefaultCellStyle = DataGridViewCellStyle23
        DgGBCAmt.HeaderText = "Bank Commission"
        DgGBCAmt.Name = "DgGBCAmt"
        DgGBCAmt.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DgGBCAmt.Visible = False
        DgGBCAmt.Width = 80
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgGComChrg.DefaultCellStyle = DataGridViewCellStyle24
        DgGComChrg.HeaderText = "Commission Charges"
        DgGComChrg.Name = "DgGComChrg"
        DgGComChrg.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DgGComChrg.Visible = False
        DgGComChrg.Width = 80
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgGCLRAMT.DefaultCellStyle = DataGridViewCellStyle25
        DgGCLRAMT.HeaderText = "Cleared Amount"
        DgGCLRAMT.Name = "DgGCLRAMT"
        DgGCLRAMT.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DgGCLRAMT.Width = 80
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgGOTHCLRAMT.DefaultCellStyle = DataGridViewCellStyle26
        DgGOTHCLRAMT.HeaderText = "Cleared Against Other"
        DgGOTHCLRAMT.Name = "DgGOTHCLRAMT"
        DgGOTHCLRAMT.ReadOnly = True
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgGNetAmt.DefaultCellStyle = DataGridViewCellStyle27
        DgGNetAmt.HeaderText = "Net Amount"
        DgGNetAmt.Name = "DgGNetAmt"
        DgGNetAmt.ReadOnly = True
        DgGNetAmt.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DgGNetAmt.Visible = False
        DgGNetAmt.Width = 80
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgGPendAmt.DefaultCellStyle = DataGridViewCellStyle28
        DgGPendAmt.HeaderText = "Pending Amount"
        DgGPendAmt.Name = "DgGPendAmt"
        DgGPendAmt.ReadOnly = True
        DgGPendAmt.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DgGPendAmt.Width = 80
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgGComRt.DefaultCellStyle = DataGridViewCellStyle29
        DgGComRt.HeaderText = "Agent Commission %"
        DgGComRt.Name = "DgGComRt"
        DgGComRt.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DgGComRt.Visible = False
        DgGComRt.Width = 80
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgGAgCom.DefaultCellStyle = DataGridViewCellStyle33
        DgGAgCom.HeaderText = "Agent Commission"
        DgGAgCom.Name = "DgGAgCom"
        DgGAgCom.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DgGAgCom.Visible = False
        DgGAgCom.Width = 80
        DgINVID.HeaderText = "Invoice ID"
        DgINVID.Name = "DgINVID"
        DgINVID.ReadOnly = True
        DgINVID.Visible = False
        DgINVID.Width = 50
        DgRGLRDATE.HeaderText = "LR. Date"
        DgRGLRDATE.Name = "DgRGLRDATE"
        DgRGLRDATE.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DgRGLRDATE.Visible = False
        DgRGLRNo.HeaderText = "LR. No."
        DgRGLRNo.Name = "DgRGLRNo"
        DgRGLRNo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DgRGLRNo.Visible = False
        DgRGTRNAME.HeaderText = "Transportor Name"
        DgRGTRNAME.Name = "DgRGTRNAME"
        DgRGTRNAME.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DgRGTRNAME.Visible = False
        DgGSRNO.DataPropertyName = "SRNO"
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgGSRNO.DefaultCellStyle = DataGridViewCellStyle30
        DgGSRNO.HeaderText = "Srno"
        DgGSRNO.Name = "DgGSRNO"
        DgGSRNO.ReadOnly = True
        DgGSRNO.Visible = False
        DgGSRNO.Width = 50
        PnlClrDetGrid.BackColor = System.Drawing.Color.White
        PnlClrDetGrid.Controls.Add(Me.ChkHalf)
        PnlClrDetGrid.Controls.Add(Me.ChkHalf2Copy)
        PnlClrDetGrid.Controls.Add(Me.BtnExit)
        PnlClrDetGrid.Controls.Add(Me.TxtFCustNm)
        PnlClrDetGrid.Controls.Add(Me.Label29)
        PnlClrDetGrid.Controls.Add(Me.TxtFSupnm)
        PnlClrDetGrid.Controls.Add(Me.Label30)
        PnlClrDetGrid.Controls.Add(Me.BtnBClr)
        PnlClrDetGrid.Controls.Add(Me.BtnPrintInv)
        PnlClrDetGrid.Controls.Add(Me.Label14)
        PnlClrDetGrid.Controls.Add(Me.CboMonth)
        PnlClrDetGrid.Controls.Add(Me.Label10)
        PnlClrDetGrid.Controls.Add(Me.LblCTotPaidAmt)
        PnlClrDetGrid.Controls.Add(Me.BtnClrNew)
        PnlClrDetGrid.Controls.Add(Me.BtnClrMod)
        PnlClrDetGrid.Controls.Add(Me.BtnClrRem)
        PnlClrDetGrid.Controls.Add(Me.DGrdLst)
        PnlClrDetGrid.Controls.Add(Me.Label41)
        PnlClrDetGrid.Controls.Add(Me.BtnPrnt)
        PnlClrDetGrid.Controls.Add(Me.BtnQry)
        PnlClrDetGrid.Location = New System.Drawing.Point(11, 29)
        PnlClrDetGrid.Name = "PnlClrDetGrid"
        PnlClrDetGrid.Size = New System.Drawing.Size(779, 487)
        PnlClrDetGrid.TabIndex = 147
        '
        'ChkHalf
        '
        ChkHalf.AutoSize = True
        ChkHalf.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChkHalf.Location = New System.Drawing.Point(196, 412)
        ChkHalf.Name = "ChkHalf"
        ChkHalf.Size = New System.Drawing.Size(89, 19)
        ChkHalf.TabIndex = 536
        ChkHalf.Text = "Half page ?"
        ChkHalf.UseVisualStyleBackColor = True
        '
        'ChkHalf2Copy
        '
        ChkHalf2Copy.AutoSize = True
        ChkHalf2Copy.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChkHalf2Copy.Location = New System.Drawing.Point(196, 434)
        ChkHalf2Copy.Name = "ChkHalf2Copy"
        ChkHalf2Copy.Size = New System.Drawing.Size(116, 19)
        ChkHalf2Copy.TabIndex = 535
        ChkHalf2Copy.Text = "2-copy in a page"
        ChkHalf2Copy.UseVisualStyleBackColor = True
        ChkHalf2Copy.Visible = False
        '
        'BtnExit
        '
        BtnExit.AutoSize = True
        BtnExit.BackColor = System.Drawing.Color.White
        BtnExit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BtnExit.Image = CType(resources.GetObject("BtnExit.Image"), System.Drawing.Image)
        BtnExit.Location = New System.Drawing.Point(712, 413)
        BtnExit.Name = "BtnExit"
        BtnExit.Size = New System.Drawing.Size(59, 40)
        BtnExit.TabIndex = 398
        BtnExit.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "E&xit"
        BtnExit.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        BtnExit.UseVisualStyleBackColor = False
        '
        'TxtFCustNm
        '
        TxtFCustNm.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtFCustNm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtFCustNm.ActiveForeColor = System.Drawing.Color.Black
        TxtFCustNm.AllowHelp = False
        TxtFCustNm.AllowsNegative = False
        TxtFCustNm.AllowsSpaces = True
        TxtFCustNm.AllowType = False
        TxtFCustNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Normal
        TxtFCustNm.BackColor = System.Drawing.Color.White
        TxtFCustNm.BlankRowAdd = True
        TxtFCustNm.CharCase = True
        TxtFCustNm.ChkAll = Nothing
        TxtFCustNm.conStr = Nothing
        TxtFCustNm.DbCondition = ""
        TxtFCustNm.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "GSTNO", "CLBAL", "TYPE", "SRNO"}
        TxtFCustNm.DbFieldWidth = New Integer() {250, 60, 120, 120, 1, 1}
        TxtFCustNm.DbGridHeadText = New String() {"Party A/c", "A/c Type", "GST No.", "Balance", "Type", "Srno"}
        TxtFCustNm.DbHelpSize = New System.Drawing.Size(0, 0)
        TxtFCustNm.DbSourceFile = "ACCYEAR.mdb"
        TxtFCustNm.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MsAccess
        TxtFCustNm.DbTableName = "BALANCE"
        TxtFCustNm.DecimalsPlaces = CType(0, Short)
        TxtFCustNm.EnableHelpButton = False
        TxtFCustNm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtFCustNm.ForeColor = System.Drawing.Color.Black
        TxtFCustNm.GrdHlp = Nothing
        TxtFCustNm.GridAllowSorted = True
        TxtFCustNm.HasParentCntrl = True
        TxtFCustNm.HelpFieldName = ""
        TxtFCustNm.HelpImage = Nothing
        TxtFCustNm.HelpKeyField = ""
        TxtFCustNm.InActiveBackColor = System.Drawing.Color.White
        TxtFCustNm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtFCustNm.InActiveForeColor = System.Drawing.Color.Black
        TxtFCustNm.Location = New System.Drawing.Point(531, 460)
        TxtFCustNm.MaxValue = 999999999999999.0R
        TxtFCustNm.MinValue = 0R
        TxtFCustNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TextBox
        TxtFCustNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        TxtFCustNm.Name = "TxtFCustNm"
        TxtFCustNm.OpenHelpUp = True
        TxtFCustNm.PinCode = False
        TxtFCustNm.ReadOnly = True
        TxtFCustNm.Size = New System.Drawing.Size(241, 21)
        TxtFCustNm.TabIndex = 394
        TxtFCustNm.TableName = ""
        TxtFCustNm.TxtSearch = Nothing
        '
        'Label29
        '
        Label29.AutoSize = True
        Label29.BackColor = System.Drawing.Color.WhiteSmoke
        Label29.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label29.Location = New System.Drawing.Point(466, 463)
        Label29.Name = "Label29"
        Label29.Size = New System.Drawing.Size(62, 15)
        Label29.TabIndex = 395
        Label29.Text = "Customer"
        '
        'TxtFSupnm
        '
        TxtFSupnm.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtFSupnm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtFSupnm.ActiveForeColor = System.Drawing.Color.Black
        TxtFSupnm.AllowHelp = False
        TxtFSupnm.AllowsNegative = False
        TxtFSupnm.AllowsSpaces = True
        TxtFSupnm.AllowType = False
        TxtFSupnm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Normal
        TxtFSupnm.BackColor = System.Drawing.Color.White
        TxtFSupnm.BlankRowAdd = True
        TxtFSupnm.CharCase = True
        TxtFSupnm.ChkAll = Nothing
        TxtFSupnm.conStr = Nothing
        TxtFSupnm.DbCondition = ""
        TxtFSupnm.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "GSTNO", "CLBAL", "TYPE", "SRNO"}
        TxtFSupnm.DbFieldWidth = New Integer() {250, 60, 120, 120, 1, 1}
        TxtFSupnm.DbGridHeadText = New String() {"Party A/c", "A/c Type", "GST No.", "Balance", "Type", "Srno"}
        TxtFSupnm.DbHelpSize = New System.Drawing.Size(0, 0)
        TxtFSupnm.DbSourceFile = "ACCYEAR.mdb"
        TxtFSupnm.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MsAccess
        TxtFSupnm.DbTableName = "BALANCE"
        TxtFSupnm.DecimalsPlaces = CType(0, Short)
        TxtFSupnm.EnableHelpButton = False
        TxtFSupnm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtFSupnm.ForeColor = System.Drawing.Color.Black
        TxtFSupnm.GrdHlp = Nothing
        TxtFSupnm.GridAllowSorted = True
        TxtFSupnm.HasParentCntrl = True
        TxtFSupnm.HelpFieldName = ""
        TxtFSupnm.HelpImage = Nothing
        TxtFSupnm.HelpKeyField = ""
        TxtFSupnm.InActiveBackColor = System.Drawing.Color.White
        TxtFSupnm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtFSupnm.InActiveForeColor = System.Drawing.Color.Black
        TxtFSupnm.Location = New System.Drawing.Point(219, 460)
        TxtFSupnm.MaxValue = 999999999999999.0R
        TxtFSupnm.MinValue = 0R
        TxtFSupnm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TextBox
        TxtFSupnm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        TxtFSupnm.Name = "TxtFSupnm"
        TxtFSupnm.OpenHelpUp = True
        TxtFSupnm.PinCode = False
        TxtFSupnm.ReadOnly = True
        TxtFSupnm.Size = New System.Drawing.Size(241, 21)
        TxtFSupnm.TabIndex = 392
        TxtFSupnm.TableName = ""
        TxtFSupnm.TxtSearch = Nothing
        '
        'Label30
        '
        Label30.AutoSize = True
        Label30.BackColor = System.Drawing.Color.WhiteSmoke
        Label30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label30.Location = New System.Drawing.Point(160, 463)
        Label30.Name = "Label30"
        Label30.Size = New System.Drawing.Size(53, 15)
        Label30.TabIndex = 393
        Label30.Text = "Supplier"
        '
        'BtnBClr
        '
        BtnBClr.AutoSize = True
        BtnBClr.BackColor = System.Drawing.Color.Honeydew
        BtnBClr.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        BtnBClr.FlatAppearance.BorderSize = 2
        BtnBClr.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BtnBClr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        BtnBClr.Image = Global.My.Resources.Resources.SLIP1
        BtnBClr.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        BtnBClr.Location = New System.Drawing.Point(407, 413)
        BtnBClr.Margin = New System.Windows.Forms.Padding(0)
        BtnBClr.Name = "BtnBClr"
        BtnBClr.Size = New System.Drawing.Size(83, 40)
        BtnBClr.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StyleD
        BtnBClr.TabIndex = 276
        BtnBClr.Text = "Voucher" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Clearance"
        BtnBClr.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        BtnBClr.UseVisualStyleBackColor = False
        '
        'BtnPrintInv
        '
        BtnPrintInv.AutoSize = True
        BtnPrintInv.BackColor = System.Drawing.Color.White
        BtnPrintInv.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BtnPrintInv.Image = Global.My.Resources.Resources.Hardware_Printer_Green_icon
        BtnPrintInv.Location = New System.Drawing.Point(320, 413)
        BtnPrintInv.Name = "BtnPrintInv"
        BtnPrintInv.Size = New System.Drawing.Size(83, 40)
        BtnPrintInv.TabIndex = 275
        BtnPrintInv.Text = "PRINT" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Voucher"
        BtnPrintInv.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        BtnPrintInv.UseVisualStyleBackColor = False
        '
        'Label14
        '
        Label14.AutoSize = True
        Label14.BackColor = System.Drawing.Color.WhiteSmoke
        Label14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label14.Location = New System.Drawing.Point(29, 463)
        Label14.Name = "Label14"
        Label14.Size = New System.Drawing.Size(40, 15)
        Label14.TabIndex = 274
        Label14.Text = "Month"
        '
        'CboMonth
        '
        CboMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        CboMonth.FlatStyle = System.Windows.Forms.FlatStyle.System
        CboMonth.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CboMonth.FormattingEnabled = True
        CboMonth.Items.AddRange(New Object() {"All", "April", "May", "June", "July", "August", "September", "October", "November", "December", "January", "February", "March"})
        CboMonth.Location = New System.Drawing.Point(72, 459)
        CboMonth.Name = "CboMonth"
        CboMonth.Size = New System.Drawing.Size(81, 23)
        CboMonth.TabIndex = 273
        '
        'Label10
        '
        Label10.AutoSize = True
        Label10.BackColor = System.Drawing.Color.Transparent
        Label10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label10.Location = New System.Drawing.Point(6, 412)
        Label10.Name = "Label10"
        Label10.Size = New System.Drawing.Size(103, 15)
        Label10.TabIndex = 149
        Label10.Text = "Amount Received"
        Label10.Visible = False
        '
        'LblCTotPaidAmt
        '
        LblCTotPaidAmt.BackColor = System.Drawing.Color.WhiteSmoke
        LblCTotPaidAmt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        LblCTotPaidAmt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblCTotPaidAmt.Location = New System.Drawing.Point(15, 429)
        LblCTotPaidAmt.Name = "LblCTotPaidAmt"
        LblCTotPaidAmt.Size = New System.Drawing.Size(79, 22)
        LblCTotPaidAmt.TabIndex = 148
        LblCTotPaidAmt.Text = "0"
        LblCTotPaidAmt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        LblCTotPaidAmt.Visible = False
        '
        'BtnClrNew
        '
        BtnClrNew.AutoSize = True
        BtnClrNew.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BtnClrNew.Image = Global.My.Resources.Resources.add
        BtnClrNew.Location = New System.Drawing.Point(494, 413)
        BtnClrNew.Name = "BtnClrNew"
        BtnClrNew.Size = New System.Drawing.Size(61, 40)
        BtnClrNew.TabIndex = 143
        BtnClrNew.Text = "F2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&New"
        BtnClrNew.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        BtnClrNew.UseVisualStyleBackColor = False
        '
        'BtnClrMod
        '
        BtnClrMod.AutoSize = True
        BtnClrMod.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BtnClrMod.Image = Global.My.Resources.Resources._001_45
        BtnClrMod.Location = New System.Drawing.Point(559, 413)
        BtnClrMod.Name = "BtnClrMod"
        BtnClrMod.Size = New System.Drawing.Size(69, 40)
        BtnClrMod.TabIndex = 144
        BtnClrMod.Text = "F3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Modify"
        BtnClrMod.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        BtnClrMod.UseVisualStyleBackColor = False
        '
        'BtnClrRem
        '
        BtnClrRem.AutoSize = True
        BtnClrRem.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BtnClrRem.Location = New System.Drawing.Point(632, 413)
        BtnClrRem.Name = "BtnClrRem"
        BtnClrRem.Size = New System.Drawing.Size(77, 40)
        BtnClrRem.TabIndex = 145
        BtnClrRem.Text = "F4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Remove"
        BtnClrRem.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        BtnClrRem.UseVisualStyleBackColor = False
        '
        'DGrdLst
        '
        DGrdLst.AllowUserToAddRows = False
        DGrdLst.AllowUserToDeleteRows = False
        DGrdLst.AllowUserToResizeRows = False
        DGrdLst.BackgroundColor = System.Drawing.Color.Ivory
        DGrdLst.BorderStyle = System.Windows.Forms.BorderStyle.None
        DGrdLst.ColumnHeadersHeight = 37
        DGrdLst.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {DgMARK, DgStatusStr, DgCDate, DgCVoucherNo, DgCSupNm, DgCCustNm, DgCRECAmt, DgTotDed, DgCInvAmt, DgCCLRAmt, DgCAmount, DgCNetAmt, DgCDueAmt, DgCREMARK, DgCCDAmt, DgCRGAmt, DgCRDAmt, DgCBCAmt, DgCCCAmt, DgCPendAmt, DgCAgCommRt, DgCAgComm, DgPAGDED, DgCRGLRNo, DgCRGLRDATE, DgCRGTRNAME, DgCMode, DgBankNm, DgCHQNO, DgCHQDATE, DgCINVFLG, DgPCLRAMT, DgPPendAmt, DgCSrNo, DgSTATUS, DgCSupId, DgCCustId, DgBCLINK})
        DGrdLst.Location = New System.Drawing.Point(4, 1)
        DGrdLst.MultiSelect = False
        DGrdLst.Name = "DGrdLst"
        DGrdLst.RowHeadersWidth = 10
        DGrdLst.Size = New System.Drawing.Size(771, 407)
        DGrdLst.TabIndex = 141
        '
        'DgMARK
        '
        DgMARK.HeaderText = "P"
        DgMARK.Name = "DgMARK"
        DgMARK.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        DgMARK.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        DgMARK.Width = 25
        '
        'DgStatusStr
        '
        DgStatusStr.HeaderText = "C"
        DgStatusStr.Name = "DgStatusStr"
        DgStatusStr.ReadOnly = True
        DgStatusStr.Width = 20
        '
        'DgCDate
        '
        DgCDate.HeaderText = "Date"
        DgCDate.Name = "DgCDate"
        DgCDate.ReadOnly = True
        DgCDate.Width = 75
        '
        'DgCVoucherNo
        '
        DgCVoucherNo.HeaderText = "Voucher No."
        DgCVoucherNo.Name = "DgCVoucherNo"
        DgCVoucherNo.ReadOnly = True
        DgCVoucherNo.Width = 50
        '
        'DgCSupNm
        '
        DgCSupNm.HeaderText = "Supplier Name"
        DgCSupNm.Name = "DgCSupNm"
        DgCSupNm.ReadOnly = True
        DgCSupNm.Width = 135
        '
        'DgCCustNm
        '
        DgCCustNm.HeaderText = "Customer Name"
        DgCCustNm.Name = "DgCCustNm"
        DgCCustNm.ReadOnly = True
        DgCCustNm.Width = 135
        '
        'DgCRECAmt
        '
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgCRECAmt.DefaultCellStyle = DataGridViewCellStyle31
        DgCRECAmt.HeaderText = "Received Amount"
        DgCRECAmt.Name = "DgCRECAmt"
        DgCRECAmt.ReadOnly = True
        DgCRECAmt.Width = 80
        '
        'DgTotDed
        '
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgTotDed.DefaultCellStyle = DataGridViewCellStyle32
        DgTotDed.HeaderText = "Total Deduction"
        DgTotDed.Name = "DgTotDed"
        DgTotDed.ReadOnly = True
        DgTotDed.Width = 80
        '
        'DgCInvAmt
        '
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgCInvAmt.DefaultCellStyle = DataGridViewCellStyle34
        DgCInvAmt.HeaderText = "Invoice Amount"
        DgCInvAmt.Name = "DgCInvAmt"
        DgCInvAmt.ReadOnly = True
        DgCInvAmt.Width = 80
        '
        'DgCCLRAmt
        '
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgCCLRAmt.DefaultCellStyle = DataGridViewCellStyle35
        DgCCLRAmt.HeaderText = "Cleared Amount"
        DgCCLRAmt.Name = "DgCCLRAmt"
        DgCCLRAmt.ReadOnly = True
        DgCCLRAmt.Width = 80
        '
        'DgCAmount
        '
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgCAmount.DefaultCellStyle = DataGridViewCellStyle36
        DgCAmount.HeaderText = "Goods Amount"
        DgCAmount.Name = "DgCAmount"
        DgCAmount.ReadOnly = True
        DgCAmount.Width = 80
        '
        'DgCNetAmt
        '
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgCNetAmt.DefaultCellStyle = DataGridViewCellStyle37
        DgCNetAmt.HeaderText = "Net Amount"
        DgCNetAmt.Name = "DgCNetAmt"
        DgCNetAmt.ReadOnly = True
        DgCNetAmt.Width = 80
        '
        'DgCDueAmt
        '
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgCDueAmt.DefaultCellStyle = DataGridViewCellStyle38
        DgCDueAmt.HeaderText = "Due Amount"
        DgCDueAmt.Name = "DgCDueAmt"
        DgCDueAmt.ReadOnly = True
        DgCDueAmt.Visible = False
        DgCDueAmt.Width = 80
        '
        'DgCREMARK
        '
        DgCREMARK.DataPropertyName = "REMARK"
        DgCREMARK.HeaderText = "Remark"
        DgCREMARK.Name = "DgCREMARK"
        DgCREMARK.ReadOnly = True
        DgCREMARK.Width = 120
        '
        'DgCCDAmt
        '
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgCCDAmt.DefaultCellStyle = DataGridViewCellStyle39
        DgCCDAmt.HeaderText = "Cash discount"
        DgCCDAmt.Name = "DgCCDAmt"
        DgCCDAmt.ReadOnly = True
        DgCCDAmt.Width = 80
        '
        'DgCRGAmt
        '
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgCRGAmt.DefaultCellStyle = DataGridViewCellStyle40
        DgCRGAmt.HeaderText = "Return Goods"
        DgCRGAmt.Name = "DgCRGAmt"
        DgCRGAmt.ReadOnly = True
        DgCRGAmt.Width = 80
        '
        'DgCRDAmt
        '
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgCRDAmt.DefaultCellStyle = DataGridViewCellStyle41
        DgCRDAmt.HeaderText = "Rate difference"
        DgCRDAmt.Name = "DgCRDAmt"
        DgCRDAmt.ReadOnly = True
        DgCRDAmt.Width = 80
        '
        'DgCBCAmt
        '
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgCBCAmt.DefaultCellStyle = DataGridViewCellStyle42
        DgCBCAmt.HeaderText = "Bank Commission"
        DgCBCAmt.Name = "DgCBCAmt"
        DgCBCAmt.ReadOnly = True
        DgCBCAmt.Width = 80
        '
        'DgCCCAmt
        '
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgCCCAmt.DefaultCellStyle = DataGridViewCellStyle43
        DgCCCAmt.HeaderText = "Commission Charges"
        DgCCCAmt.Name = "DgCCCAmt"
        DgCCCAmt.ReadOnly = True
        DgCCCAmt.Width = 80
        '
        'DgCPendAmt
        '
        DataGridViewCellStyle44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgCPendAmt.DefaultCellStyle = DataGridViewCellStyle44
        DgCPendAmt.HeaderText = "Taxable Amount"
        DgCPendAmt.Name = "DgCPendAmt"
        DgCPendAmt.ReadOnly = True
        '
        'DgCAgCommRt
        '
        DataGridViewCellStyle45.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgCAgCommRt.DefaultCellStyle = DataGridViewCellStyle45
        DgCAgCommRt.HeaderText = "Comm. @"
        DgCAgCommRt.Name = "DgCAgCommRt"
        DgCAgCommRt.ReadOnly = True
        DgCAgCommRt.Width = 50
        '
        'DgCAgComm
        '
        DataGridViewCellStyle46.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgCAgComm.DefaultCellStyle = DataGridViewCellStyle46
        DgCAgComm.HeaderText = "Agent Commission"
        DgCAgComm.Name = "DgCAgComm"
        DgCAgComm.ReadOnly = True
        DgCAgComm.Width = 80
        '
        'DgPAGDED
        '
        DataGridViewCellStyle47.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgPAGDED.DefaultCellStyle = DataGridViewCellStyle47
        DgPAGDED.HeaderText = "Deduction"
        DgPAGDED.Name = "DgPAGDED"
        DgPAGDED.ReadOnly = True
        DgPAGDED.Width = 80
        '
        'DgCRGLRNo
        '
        DgCRGLRNo.HeaderText = "LR. No."
        DgCRGLRNo.Name = "DgCRGLRNo"
        DgCRGLRNo.ReadOnly = True
        '
        'DgCRGLRDATE
        '
        DgCRGLRDATE.HeaderText = "LR. Date"
        DgCRGLRDATE.Name = "DgCRGLRDATE"
        DgCRGLRDATE.ReadOnly = True
        '
        'DgCRGTRNAME
        '
        DgCRGTRNAME.HeaderText = "Transporter Name"
        DgCRGTRNAME.Name = "DgCRGTRNAME"
        DgCRGTRNAME.ReadOnly = True
        '
        'DgCMode
        '
        DgCMode.HeaderText = "Mode"
        DgCMode.Name = "DgCMode"
        DgCMode.ReadOnly = True
        '
        'DgBankNm
        '
        DgBankNm.DataPropertyName = "BANKNM"
        DgBankNm.HeaderText = "Bank Name"
        DgBankNm.Name = "DgBankNm"
        DgBankNm.ReadOnly = True
        '
        'DgCHQNO
        '
        DgCHQNO.DataPropertyName = "CHQNO"
        DgCHQNO.HeaderText = "Ref. No."
        DgCHQNO.Name = "DgCHQNO"
        DgCHQNO.ReadOnly = True
        '
        'DgCHQDATE
        '
        DgCHQDATE.HeaderText = "Ref. Date"
        DgCHQDATE.Name = "DgCHQDATE"
        DgCHQDATE.ReadOnly = True
        '
        'DgCINVFLG
        '
        DgCINVFLG.HeaderText = "Invoice ?"
        DgCINVFLG.Name = "DgCINVFLG"
        DgCINVFLG.ReadOnly = True
        '
        'DgPCLRAMT
        '
        DataGridViewCellStyle48.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgPCLRAMT.DefaultCellStyle = DataGridViewCellStyle48
        DgPCLRAMT.HeaderText = "Payment Cleared"
        DgPCLRAMT.Name = "DgPCLRAMT"
        DgPCLRAMT.ReadOnly = True
        DgPCLRAMT.Width = 80
        '
        'DgPPendAmt
        '
        DataGridViewCellStyle49.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgPPendAmt.DefaultCellStyle = DataGridViewCellStyle49
        DgPPendAmt.HeaderText = "Payment Pending"
        DgPPendAmt.Name = "DgPPendAmt"
        DgPPendAmt.ReadOnly = True
        DgPPendAmt.Width = 80
        '
        'DgCSrNo
        '
        DgCSrNo.DataPropertyName = "SRNO"
        DgCSrNo.HeaderText = "SrNo"
        DgCSrNo.Name = "DgCSrNo"
        DgCSrNo.Visible = False
        '
        'DgSTATUS
        '
        DgSTATUS.HeaderText = "Status"
        DgSTATUS.Name = "DgSTATUS"
        DgSTATUS.ReadOnly = True
        DgSTATUS.Visible = False
        '
        'DgCSupId
        '
        DgCSupId.HeaderText = "Sup. Id"
        DgCSupId.Name = "DgCSupId"
        DgCSupId.ReadOnly = True
        DgCSupId.Visible = False
        '
        'DgCCustId
        '
        DgCCustId.HeaderText = "Cust. Id"
        DgCCustId.Name = "DgCCustId"
        DgCCustId.Visible = False
        '
        'DgBCLINK
        '
        DataGridViewCellStyle50.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgBCLINK.DefaultCellStyle = DataGridViewCellStyle50
        DgBCLINK.HeaderText = "BCLink"
        DgBCLINK.Name = "DgBCLINK"
        DgBCLINK.ReadOnly = True
        DgBCLINK.Visible = False
        '
        'Label41
        '
        Label41.BackColor = System.Drawing.Color.WhiteSmoke
        Label41.Location = New System.Drawing.Point(1, 457)
        Label41.Name = "Label41"
        Label41.Size = New System.Drawing.Size(777, 26)
        Label41.TabIndex = 399
        '
        'BtnPrnt
        '
        BtnPrnt.AutoSize = True
        BtnPrnt.BackColor = System.Drawing.Color.White
        BtnPrnt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BtnPrnt.Image = CType(resources.GetObject("BtnPrnt.Image"), System.Drawing.Image)
        BtnPrnt.Location = New System.Drawing.Point(632, 413)
        BtnPrnt.Name = "BtnPrnt"
        BtnPrnt.Size = New System.Drawing.Size(70, 40)
        BtnPrnt.TabIndex = 397
        BtnPrnt.Text = "F8" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Print"
        BtnPrnt.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        BtnPrnt.UseVisualStyleBackColor = False
        BtnPrnt.Visible = False
        '
        'BtnQry
        '
        BtnQry.AutoSize = True
        BtnQry.BackColor = System.Drawing.Color.White
        BtnQry.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BtnQry.Image = CType(resources.GetObject("BtnQry.Image"), System.Drawing.Image)
        BtnQry.Location = New System.Drawing.Point(632, 413)
        BtnQry.Name = "BtnQry"
        BtnQry.Size = New System.Drawing.Size(71, 40)
        BtnQry.TabIndex = 396
        BtnQry.Text = "F9" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Query"
        BtnQry.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        BtnQry.UseVisualStyleBackColor = False
        BtnQry.Visible = False
        '
        'LblTitle
        '
        LblTitle.BackColor = System.Drawing.Color.Gainsboro
        LblTitle.Dock = System.Windows.Forms.DockStyle.Top
        LblTitle.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        LblTitle.Location = New System.Drawing.Point(0, 0)
        LblTitle.Name = "LblTitle"
        LblTitle.Size = New System.Drawing.Size(800, 26)
        LblTitle.TabIndex = 374
        LblTitle.Text = "PAYMENT VOUCHER"
        LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_exit
        '
        btn_exit.BackColor = System.Drawing.Color.White
        btn_exit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        btn_exit.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        btn_exit.FlatAppearance.BorderSize = 0
        btn_exit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        btn_exit.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btn_exit.ForeColor = System.Drawing.Color.Red
        btn_exit.Location = New System.Drawing.Point(775, -1)
        btn_exit.Margin = New System.Windows.Forms.Padding(0)
        btn_exit.Name = "btn_exit"
        btn_exit.Size = New System.Drawing.Size(26, 26)
        btn_exit.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StyleD
        btn_exit.TabIndex = 375
        btn_exit.TabStop = False
        btn_exit.Text = "X"
        btn_exit.UseVisualStyleBackColor = False
        '
        'PnlInv
        '
        PnlInv.BackColor = System.Drawing.Color.LightCyan
        PnlInv.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        PnlInv.Controls.Add(Me.BtnPartyBack)
        PnlInv.Controls.Add(Me.TxtMSearch)
        PnlInv.Controls.Add(Me.DgInv)
        PnlInv.Controls.Add(Me.Label99)
        PnlInv.DbFieldNames = Nothing
        PnlInv.DbPassword = ""
        PnlInv.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        PnlInv.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MsAccessFile
        PnlInv.DbTableName = "GGOODS"
        PnlInv.DesignChngOn = False
        PnlInv.DGrdLst = DgInv
        PnlInv.Location = New System.Drawing.Point(195, 29)
        PnlInv.Name = "PnlInv"
        PnlInv.SetDbFldToQry = False
        PnlInv.Size = New System.Drawing.Size(594, 486)
        PnlInv.TabIndex = 376
        PnlInv.TxtSearch = Me.TxtMSearch
        PnlInv.Visible = False
        '
        'BtnPartyBack
        '
        BtnPartyBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        BtnPartyBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        BtnPartyBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        BtnPartyBack.FlatAppearance.BorderSize = 2
        BtnPartyBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BtnPartyBack.ForeColor = System.Drawing.Color.Black
        BtnPartyBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        BtnPartyBack.ImageKey = "(none)"
        BtnPartyBack.Location = New System.Drawing.Point(538, 456)
        BtnPartyBack.Margin = New System.Windows.Forms.Padding(0)
        BtnPartyBack.Name = "BtnPartyBack"
        BtnPartyBack.Size = New System.Drawing.Size(41, 23)
        BtnPartyBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StyleD
        BtnPartyBack.TabIndex = 114
        BtnPartyBack.Text = "Back"
        BtnPartyBack.UseVisualStyleBackColor = False
        '
        'TxtMSearch
        '
        TxtMSearch.Location = New System.Drawing.Point(46, 459)
        TxtMSearch.Name = "TxtMSearch"
        TxtMSearch.Size = New System.Drawing.Size(234, 20)
        TxtMSearch.TabIndex = 113
        '
        'DgInv
        '
        DgInv.AllowUserToAddRows = False
        DgInv.AllowUserToResizeRows = False
        DgInv.BackgroundColor = System.Drawing.Color.LightCyan
        DataGridViewCellStyle51.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle51.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle51.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle51.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle51.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle51.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle51.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        DgInv.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle51
        DgInv.ColumnHeadersHeight = 40
        DgInv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {DgHInvDate, DgHInvNo, DgHBTYPE, DgHInvAmt, DgHPendAmt, DgHCurCAMT, DgHOthCAMT, DgHDed, DgHCustId, DgHSupId, DgHInvID})
        DataGridViewCellStyle52.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle52.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle52.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle52.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle52.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle52.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle52.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        DgInv.DefaultCellStyle = DataGridViewCellStyle52
        DgInv.Location = New System.Drawing.Point(-1, -1)
        DgInv.MultiSelect = False
        DgInv.Name = "DgInv"
        DgInv.ReadOnly = True
        DgInv.RowHeadersVisible = False
        DgInv.RowHeadersWidth = 10
        DataGridViewCellStyle53.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DgInv.RowsDefaultCellStyle = DataGridViewCellStyle53
        DgInv.Size = New System.Drawing.Size(594, 454)
        DgInv.TabIndex = 6
        '
        'DgHInvDate
        '
        DgHInvDate.HeaderText = "Invoice Date"
        DgHInvDate.Name = "DgHInvDate"
        DgHInvDate.ReadOnly = True
        DgHInvDate.Width = 75
        '
        'DgHInvNo
        '
        DgHInvNo.HeaderText = "Invoice No"
        DgHInvNo.Name = "DgHInvNo"
        DgHInvNo.ReadOnly = True
        DgHInvNo.Width = 80
        '
        'DgHBTYPE
        '
        DgHBTYPE.HeaderText = "Type"
        DgHBTYPE.Name = "DgHBTYPE"
        DgHBTYPE.ReadOnly = True
        DgHBTYPE.Width = 40
        '
        'DgHInvAmt
        '
        DataGridViewCellStyle54.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgHInvAmt.DefaultCellStyle = DataGridViewCellStyle54
        DgHInvAmt.HeaderText = "Amount"
        DgHInvAmt.Name = "DgHInvAmt"
        DgHInvAmt.ReadOnly = True
        DgHInvAmt.Width = 80
        '
        'DgHPendAmt
        '
        DataGridViewCellStyle55.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgHPendAmt.DefaultCellStyle = DataGridViewCellStyle55
        DgHPendAmt.HeaderText = "Pending Amount"
        DgHPendAmt.Name = "DgHPendAmt"
        DgHPendAmt.ReadOnly = True
        DgHPendAmt.Width = 80
        '
        'DgHCurCAMT
        '
        DataGridViewCellStyle56.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgHCurCAMT.DefaultCellStyle = DataGridViewCellStyle56
        DgHCurCAMT.HeaderText = "Current Cleared"
        DgHCurCAMT.Name = "DgHCurCAMT"
        DgHCurCAMT.ReadOnly = True
        DgHCurCAMT.Width = 80
        '
        'DgHOthCAMT
        '
        DataGridViewCellStyle57.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgHOthCAMT.DefaultCellStyle = DataGridViewCellStyle57
        DgHOthCAMT.HeaderText = "Other Cleared"
        DgHOthCAMT.Name = "DgHOthCAMT"
        DgHOthCAMT.ReadOnly = True
        DgHOthCAMT.Width = 80
        '
        'DgHDed
        '
        DataGridViewCellStyle58.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgHDed.DefaultCellStyle = DataGridViewCellStyle58
        DgHDed.HeaderText = "Deduction"
        DgHDed.Name = "DgHDed"
        DgHDed.ReadOnly = True
        DgHDed.Width = 80
        '
        'DgHCustId
        '
        DgHCustId.HeaderText = "Cust Id"
        DgHCustId.Name = "DgHCustId"
        DgHCustId.ReadOnly = True
        DgHCustId.Visible = False
        '
        'DgHSupId
        '
        DgHSupId.HeaderText = "Sup Id"
        DgHSupId.Name = "DgHSupId"
        DgHSupId.ReadOnly = True
        DgHSupId.Visible = False
        '
        'DgHInvID
        '
        DgHInvID.DataPropertyName = "SRNO"
        DataGridViewCellStyle59.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgHInvID.DefaultCellStyle = DataGridViewCellStyle59
        DgHInvID.HeaderText = "SrNo"
        DgHInvID.Name = "DgHInvID"
        DgHInvID.ReadOnly = True
        DgHInvID.Visible = False
        DgHInvID.Width = 56
        '
        'Label99
        '
        Label99.AutoSize = True
        Label99.Location = New System.Drawing.Point(3, 463)
        Label99.Name = "Label99"
        Label99.Size = New System.Drawing.Size(41, 13)
        Label99.TabIndex = 112
        Label99.Text = "Search"
        '
        'PnlClrDetail
        '
        PnlClrDetail.BackColor = System.Drawing.Color.White
        PnlClrDetail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        PnlClrDetail.Controls.Add(Me.Label26)
        PnlClrDetail.Controls.Add(Me.TxtPAgDed)
        PnlClrDetail.Controls.Add(Me.LblCLRAMT)
        PnlClrDetail.Controls.Add(Me.TxtPCLRAMT)
        PnlClrDetail.Controls.Add(Me.TxtPendingAmt)
        PnlClrDetail.Controls.Add(Me.Label81)
        PnlClrDetail.Controls.Add(Me.TxtAgCommAmt)
        PnlClrDetail.Controls.Add(Me.Label80)
        PnlClrDetail.Controls.Add(Me.PnlClrMain)
        PnlClrDetail.Controls.Add(Me.LblSTATUS)
        PnlClrDetail.Controls.Add(Me.Label50)
        PnlClrDetail.Controls.Add(Me.PnlClrVchrEntry)
        PnlClrDetail.Controls.Add(Me.PnlClrVchrGrid)
        PnlClrDetail.Location = New System.Drawing.Point(195, 29)
        PnlClrDetail.Name = "PnlClrDetail"
        PnlClrDetail.Size = New System.Drawing.Size(410, 487)
        PnlClrDetail.TabIndex = 378
        PnlClrDetail.Visible = False
        '
        'Label26
        '
        Label26.AutoSize = True
        Label26.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label26.Location = New System.Drawing.Point(109, 63)
        Label26.Name = "Label26"
        Label26.Size = New System.Drawing.Size(70, 15)
        Label26.TabIndex = 162
        Label26.Text = "Deductions"
        '
        'TxtPAgDed
        '
        TxtPAgDed.ActiveBackColor = System.Drawing.Color.LightYellow
        TxtPAgDed.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtPAgDed.ActiveForeColor = System.Drawing.Color.Black
        TxtPAgDed.AllowHelp = False
        TxtPAgDed.AllowsNegative = False
        TxtPAgDed.AllowsSpaces = True
        TxtPAgDed.AllowType = False
        TxtPAgDed.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Normal
        TxtPAgDed.BackColor = System.Drawing.Color.White
        TxtPAgDed.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TxtPAgDed.CharCase = False
        TxtPAgDed.conStr = Nothing
        TxtPAgDed.DecimalsPlaces = CType(2, Short)
        TxtPAgDed.EnableHelpButton = False
        TxtPAgDed.ForeColor = System.Drawing.Color.Black
        TxtPAgDed.HasParentCntrl = True
        TxtPAgDed.HelpFieldName = ""
        TxtPAgDed.HelpImage = Nothing
        TxtPAgDed.HelpKeyField = ""
        TxtPAgDed.InActiveBackColor = System.Drawing.Color.White
        TxtPAgDed.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        TxtPAgDed.InActiveForeColor = System.Drawing.Color.Black
        TxtPAgDed.Location = New System.Drawing.Point(109, 83)
        TxtPAgDed.MaxValue = 999999999999999.0R
        TxtPAgDed.MinValue = 0R
        TxtPAgDed.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Numeric4
        TxtPAgDed.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        TxtPAgDed.Name = "TxtPAgDed"
        TxtPAgDed.OpenHelpUp = False
        TxtPAgDed.PinCode = False
        TxtPAgDed.Size = New System.Drawing.Size(70, 20)
    End Sub
End Class
End Namespace
