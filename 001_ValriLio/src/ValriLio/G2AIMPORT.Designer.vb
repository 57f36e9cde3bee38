Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class G2AIMPORT
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.BtnXLImport = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.pnlGST2A = New System.Windows.Forms.Panel()
        Me.Chkb2b = New System.Windows.Forms.CheckBox()
        Me.ChkExpndFlag = New System.Windows.Forms.CheckBox()
        Me.btn_exit = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.BtnBrw = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtPath = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblInvOth = New System.Windows.Forms.Label()
        Me.TxtTradAcNm = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.LblTRADACC = New System.Windows.Forms.Label()
        Me.ChkRemOld = New System.Windows.Forms.CheckBox()
        Me.PnlGrid = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.DGrdLst = New System.Windows.Forms.DataGridView()
        Me.DgGSTNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPARTYNM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgDocNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgDocDt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgDocDtS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgExpAc = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DgIAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPSTATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgBTypeStr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgBType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgREVCHRG = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGSTRt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgTaxable = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgIGSTVl = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCGSTVl = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgSGSTVl = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCessVl = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgIGSTRt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCGSTRt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgSGSTRt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCESSRt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BtnImportDg = New System.Windows.Forms.Button()
        Me.pnlMain = New System.Windows.Forms.Panel()
        Me.LblExpAcDet = New System.Windows.Forms.Label()
        Me.lblPeriod = New System.Windows.Forms.Label()
        Me.CboMonth = New System.Windows.Forms.ComboBox()
        Me.ChkConfirmDg = New System.Windows.Forms.CheckBox()
        Me.pnlGST2A.SuspendLayout()
        Me.PnlGrid.SuspendLayout()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnXLImport
        '
        Me.BtnXLImport.BackColor = System.Drawing.Color.AliceBlue
        Me.BtnXLImport.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnXLImport.FlatAppearance.BorderSize = 2
        Me.BtnXLImport.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnXLImport.ForeColor = System.Drawing.Color.Maroon
        Me.BtnXLImport.Location = New System.Drawing.Point(533, 267)
        Me.BtnXLImport.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnXLImport.Name = "BtnXLImport"
        Me.BtnXLImport.Size = New System.Drawing.Size(136, 62)
        Me.BtnXLImport.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Mediam
        Me.BtnXLImport.TabIndex = 503
        Me.BtnXLImport.Text = "IMPORT" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F10"
        Me.BtnXLImport.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnXLImport.UseVisualStyleBackColor = False
        '
        'pnlGST2A
        '
        Me.pnlGST2A.BackColor = System.Drawing.Color.White
        Me.pnlGST2A.Controls.Add(Me.Chkb2b)
        Me.pnlGST2A.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlGST2A.Location = New System.Drawing.Point(112, 100)
        Me.pnlGST2A.Name = "pnlGST2A"
        Me.pnlGST2A.Size = New System.Drawing.Size(137, 30)
        Me.pnlGST2A.TabIndex = 502
        '
        'Chkb2b
        '
        Me.Chkb2b.AutoSize = True
        Me.Chkb2b.Checked = True
        Me.Chkb2b.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Chkb2b.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chkb2b.ForeColor = System.Drawing.Color.Black
        Me.Chkb2b.Location = New System.Drawing.Point(12, 8)
        Me.Chkb2b.Name = "Chkb2b"
        Me.Chkb2b.Size = New System.Drawing.Size(49, 19)
        Me.Chkb2b.TabIndex = 2
        Me.Chkb2b.Text = "B2B"
        Me.Chkb2b.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chkb2b.UseVisualStyleBackColor = True
        '
        'ChkExpndFlag
        '
        Me.ChkExpndFlag.AutoSize = True
        Me.ChkExpndFlag.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkExpndFlag.ForeColor = System.Drawing.Color.Black
        Me.ChkExpndFlag.Location = New System.Drawing.Point(124, 160)
        Me.ChkExpndFlag.Name = "ChkExpndFlag"
        Me.ChkExpndFlag.Size = New System.Drawing.Size(225, 20)
        Me.ChkExpndFlag.TabIndex = 8
        Me.ChkExpndFlag.Text = "Import data in Expenditure detail ?"
        Me.ChkExpndFlag.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkExpndFlag.UseVisualStyleBackColor = True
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
        Me.btn_exit.Location = New System.Drawing.Point(765, 5)
        Me.btn_exit.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_exit.Name = "btn_exit"
        Me.btn_exit.Size = New System.Drawing.Size(26, 26)
        Me.btn_exit.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Mediam
        Me.btn_exit.TabIndex = 505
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
        Me.LblTitle.Size = New System.Drawing.Size(800, 36)
        Me.LblTitle.TabIndex = 504
        Me.LblTitle.Text = "IMPORT GSTR-2A DATA"
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnBrw
        '
        Me.BtnBrw.BackColor = System.Drawing.Color.AliceBlue
        Me.BtnBrw.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnBrw.FlatAppearance.BorderSize = 3
        Me.BtnBrw.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBrw.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnBrw.Location = New System.Drawing.Point(492, 64)
        Me.BtnBrw.Name = "BtnBrw"
        Me.BtnBrw.Size = New System.Drawing.Size(27, 22)
        Me.BtnBrw.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Mediam
        Me.BtnBrw.TabIndex = 507
        Me.BtnBrw.TabStop = False
        Me.BtnBrw.Text = "..."
        Me.BtnBrw.UseVisualStyleBackColor = False
        '
        'TxtPath
        '
        Me.TxtPath.ActiveBackColor = System.Drawing.Color.Yellow
        Me.TxtPath.ActiveFont = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtPath.ActiveForeColor = System.Drawing.Color.Red
        Me.TxtPath.AllowHelp = False
        Me.TxtPath.AllowsNegative = False
        Me.TxtPath.AllowsSpaces = True
        Me.TxtPath.AllowType = True
        Me.TxtPath.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Ext_Case
        Me.TxtPath.BackColor = System.Drawing.Color.White
        Me.TxtPath.CharCase = True
        Me.TxtPath.conStr = Nothing
        Me.TxtPath.DecimalsPlaces = CType(0, Short)
        Me.TxtPath.Enabled = False
        Me.TxtPath.EnableHelpButton = False
        Me.TxtPath.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPath.ForeColor = System.Drawing.Color.Black
        Me.TxtPath.HasParentCntrl = True
        Me.TxtPath.HelpFieldName = ""
        Me.TxtPath.HelpImage = Nothing
        Me.TxtPath.HelpKeyField = ""
        Me.TxtPath.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPath.InActiveFont = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPath.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPath.Location = New System.Drawing.Point(124, 64)
        Me.TxtPath.MaxLength = 200
        Me.TxtPath.MaxValue = 25.0R
        Me.TxtPath.MinValue = 0R
        Me.TxtPath.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.TxtPath.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Phone
        Me.TxtPath.Name = "TxtPath"
        Me.TxtPath.OpenHelpUp = False
        Me.TxtPath.PinCode = False
        Me.TxtPath.Size = New System.Drawing.Size(363, 22)
        Me.TxtPath.TabIndex = 506
        Me.TxtPath.TableName = ""
        '
        'LblInvOth
        '
        Me.LblInvOth.AutoSize = True
        Me.LblInvOth.BackColor = System.Drawing.Color.Transparent
        Me.LblInvOth.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblInvOth.ForeColor = System.Drawing.Color.Black
        Me.LblInvOth.Location = New System.Drawing.Point(47, 67)
        Me.LblInvOth.Name = "LblInvOth"
        Me.LblInvOth.Size = New System.Drawing.Size(76, 16)
        Me.LblInvOth.TabIndex = 508
        Me.LblInvOth.Text = "Select Path"
        '
        'TxtTradAcNm
        '
        Me.TxtTradAcNm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtTradAcNm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTradAcNm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTradAcNm.AllowHelp = False
        Me.TxtTradAcNm.AllowsNegative = False
        Me.TxtTradAcNm.AllowsSpaces = True
        Me.TxtTradAcNm.AllowType = False
        Me.TxtTradAcNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Ext_Case
        Me.TxtTradAcNm.BackColor = System.Drawing.Color.White
        Me.TxtTradAcNm.BlankRowAdd = False
        Me.TxtTradAcNm.CharCase = True
        Me.TxtTradAcNm.ChkAll = Nothing
        Me.TxtTradAcNm.conStr = Nothing
        Me.TxtTradAcNm.DbCondition = ""
        Me.TxtTradAcNm.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "CLBAL", "PAREA", "TYPE", "SRNO"}
        Me.TxtTradAcNm.DbFieldWidth = New Integer() {400, 150, 120, 100, 50, 50}
        Me.TxtTradAcNm.DbGridHeadText = New String() {"ACCOUNT", "A/C TYPE", "BALANCE", "AREA", "TYPE", "SRNO"}
        Me.TxtTradAcNm.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtTradAcNm.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtTradAcNm.DbSourceType = mySWTOOL.melraRel.DbSrcTy.SqlServer
        Me.TxtTradAcNm.DbTableName = "BALANCE"
        Me.TxtTradAcNm.DecimalsPlaces = CType(0, Short)
        Me.TxtTradAcNm.EnableHelpButton = False
        Me.TxtTradAcNm.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.TxtTradAcNm.Location = New System.Drawing.Point(124, 248)
        Me.TxtTradAcNm.MaxValue = 9.99999999999999E+14R
        Me.TxtTradAcNm.MinValue = 0R
        Me.TxtTradAcNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.None
        Me.TxtTradAcNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Phone
        Me.TxtTradAcNm.Name = "TxtTradAcNm"
        Me.TxtTradAcNm.OpenHelpUp = False
        Me.TxtTradAcNm.PinCode = False
        Me.TxtTradAcNm.ReadOnly = True
        Me.TxtTradAcNm.Size = New System.Drawing.Size(363, 22)
        Me.TxtTradAcNm.TabIndex = 511
        Me.TxtTradAcNm.TableName = ""
        Me.TxtTradAcNm.TxtSearch = Nothing
        '
        'LblTRADACC
        '
        Me.LblTRADACC.AutoSize = True
        Me.LblTRADACC.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTRADACC.Location = New System.Drawing.Point(121, 226)
        Me.LblTRADACC.Name = "LblTRADACC"
        Me.LblTRADACC.Size = New System.Drawing.Size(118, 16)
        Me.LblTRADACC.TabIndex = 512
        Me.LblTRADACC.Text = "Trade/Expense A/c"
        '
        'ChkRemOld
        '
        Me.ChkRemOld.AutoSize = True
        Me.ChkRemOld.Location = New System.Drawing.Point(533, 237)
        Me.ChkRemOld.Name = "ChkRemOld"
        Me.ChkRemOld.Size = New System.Drawing.Size(145, 17)
        Me.ChkRemOld.TabIndex = 513
        Me.ChkRemOld.Text = "Remove Old Saved Data"
        Me.ChkRemOld.UseVisualStyleBackColor = True
        '
        'PnlGrid
        '
        Me.PnlGrid.Controls.Add(Me.DGrdLst)
        Me.PnlGrid.Controls.Add(Me.BtnImportDg)
        Me.PnlGrid.DbFieldNames = Nothing
        Me.PnlGrid.DbPassword = ""
        Me.PnlGrid.DbSourceFile = ""
        Me.PnlGrid.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MsAccess
        Me.PnlGrid.DbTableName = "GSubGoods"
        Me.PnlGrid.DesignChngOn = False
        Me.PnlGrid.DGrdLst = Me.DGrdLst
        Me.PnlGrid.Location = New System.Drawing.Point(1, 38)
        Me.PnlGrid.Name = "PnlGrid"
        Me.PnlGrid.SetDbFldToQry = False
        Me.PnlGrid.Size = New System.Drawing.Size(800, 480)
        Me.PnlGrid.TabIndex = 517
        Me.PnlGrid.Visible = False
        '
        'DGrdLst
        '
        Me.DGrdLst.AllowUserToAddRows = False
        Me.DGrdLst.AllowUserToResizeRows = False
        Me.DGrdLst.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DGrdLst.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGrdLst.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgGSTNO, Me.DgPARTYNM, Me.DgDocNo, Me.DgDocDt, Me.DgDocDtS, Me.DgExpAc, Me.DgIAmount, Me.DgPSTATE, Me.DgBTypeStr, Me.DgBType, Me.DgREVCHRG, Me.DgGSTRt, Me.DgTaxable, Me.DgIGSTVl, Me.DgCGSTVl, Me.DgSGSTVl, Me.DgCessVl, Me.DgIGSTRt, Me.DgCGSTRt, Me.DgSGSTRt, Me.DgCESSRt})
        Me.DGrdLst.Location = New System.Drawing.Point(11, 11)
        Me.DGrdLst.MultiSelect = False
        Me.DGrdLst.Name = "DGrdLst"
        Me.DGrdLst.RowHeadersWidth = 10
        Me.DGrdLst.Size = New System.Drawing.Size(774, 420)
        Me.DGrdLst.TabIndex = 0
        '
        'DgGSTNO
        '
        Me.DgGSTNO.HeaderText = "GSTIN"
        Me.DgGSTNO.Name = "DgGSTNO"
        Me.DgGSTNO.ReadOnly = True
        '
        'DgPARTYNM
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgPARTYNM.DefaultCellStyle = DataGridViewCellStyle1
        Me.DgPARTYNM.HeaderText = "Name"
        Me.DgPARTYNM.Name = "DgPARTYNM"
        Me.DgPARTYNM.ReadOnly = True
        Me.DgPARTYNM.Width = 150
        '
        'DgDocNo
        '
        Me.DgDocNo.HeaderText = "Doc. No."
        Me.DgDocNo.Name = "DgDocNo"
        Me.DgDocNo.ReadOnly = True
        '
        'DgDocDt
        '
        Me.DgDocDt.HeaderText = "Doc. Date"
        Me.DgDocDt.Name = "DgDocDt"
        Me.DgDocDt.ReadOnly = True
        Me.DgDocDt.Width = 80
        '
        'DgDocDtS
        '
        Me.DgDocDtS.HeaderText = "Doc. Date"
        Me.DgDocDtS.Name = "DgDocDtS"
        Me.DgDocDtS.ReadOnly = True
        Me.DgDocDtS.Visible = False
        Me.DgDocDtS.Width = 80
        '
        'DgExpAc
        '
        Me.DgExpAc.HeaderText = "Expenditure a/c"
        Me.DgExpAc.Name = "DgExpAc"
        Me.DgExpAc.Width = 110
        '
        'DgIAmount
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgIAmount.DefaultCellStyle = DataGridViewCellStyle3
        Me.DgIAmount.HeaderText = "Expenditure Amount"
        Me.DgIAmount.Name = "DgIAmount"
        Me.DgIAmount.ReadOnly = True
        '
        'DgPSTATE
        '
        Me.DgPSTATE.HeaderText = "Place of supply"
        Me.DgPSTATE.Name = "DgPSTATE"
        Me.DgPSTATE.ReadOnly = True
        '
        'DgBTypeStr
        '
        Me.DgBTypeStr.HeaderText = "Supply Type"
        Me.DgBTypeStr.Name = "DgBTypeStr"
        Me.DgBTypeStr.ReadOnly = True
        Me.DgBTypeStr.Width = 80
        '
        'DgBType
        '
        Me.DgBType.HeaderText = "BType"
        Me.DgBType.Name = "DgBType"
        Me.DgBType.ReadOnly = True
        Me.DgBType.Visible = False
        Me.DgBType.Width = 50
        '
        'DgREVCHRG
        '
        Me.DgREVCHRG.HeaderText = "Reverse Charge"
        Me.DgREVCHRG.Name = "DgREVCHRG"
        Me.DgREVCHRG.ReadOnly = True
        Me.DgREVCHRG.Width = 80
        '
        'DgGSTRt
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGSTRt.DefaultCellStyle = DataGridViewCellStyle4
        Me.DgGSTRt.HeaderText = "GST %"
        Me.DgGSTRt.Name = "DgGSTRt"
        Me.DgGSTRt.ReadOnly = True
        Me.DgGSTRt.Width = 50
        '
        'DgTaxable
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgTaxable.DefaultCellStyle = DataGridViewCellStyle5
        Me.DgTaxable.HeaderText = "Taxable Value"
        Me.DgTaxable.Name = "DgTaxable"
        Me.DgTaxable.ReadOnly = True
        '
        'DgIGSTVl
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgIGSTVl.DefaultCellStyle = DataGridViewCellStyle6
        Me.DgIGSTVl.HeaderText = "IGST Value"
        Me.DgIGSTVl.Name = "DgIGSTVl"
        Me.DgIGSTVl.ReadOnly = True
        '
        'DgCGSTVl
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgCGSTVl.DefaultCellStyle = DataGridViewCellStyle7
        Me.DgCGSTVl.HeaderText = "CGST Value"
        Me.DgCGSTVl.Name = "DgCGSTVl"
        Me.DgCGSTVl.ReadOnly = True
        '
        'DgSGSTVl
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgSGSTVl.DefaultCellStyle = DataGridViewCellStyle8
        Me.DgSGSTVl.HeaderText = "SGST Value"
        Me.DgSGSTVl.Name = "DgSGSTVl"
        Me.DgSGSTVl.ReadOnly = True
        '
        'DgCessVl
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgCessVl.DefaultCellStyle = DataGridViewCellStyle9
        Me.DgCessVl.HeaderText = "Cess Value"
        Me.DgCessVl.Name = "DgCessVl"
        Me.DgCessVl.ReadOnly = True
        '
        'DgIGSTRt
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgIGSTRt.DefaultCellStyle = DataGridViewCellStyle10
        Me.DgIGSTRt.HeaderText = "IGST Rate"
        Me.DgIGSTRt.Name = "DgIGSTRt"
        Me.DgIGSTRt.ReadOnly = True
        Me.DgIGSTRt.Width = 50
        '
        'DgCGSTRt
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgCGSTRt.DefaultCellStyle = DataGridViewCellStyle2
        Me.DgCGSTRt.HeaderText = "CGST Rate"
        Me.DgCGSTRt.Name = "DgCGSTRt"
        Me.DgCGSTRt.ReadOnly = True
        Me.DgCGSTRt.Width = 50
        '
        'DgSGSTRt
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgSGSTRt.DefaultCellStyle = DataGridViewCellStyle11
        Me.DgSGSTRt.HeaderText = "SGST Rate"
        Me.DgSGSTRt.Name = "DgSGSTRt"
        Me.DgSGSTRt.ReadOnly = True
        Me.DgSGSTRt.Width = 50
        '
        'DgCESSRt
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgCESSRt.DefaultCellStyle = DataGridViewCellStyle12
        Me.DgCESSRt.HeaderText = "Cess Rate"
        Me.DgCESSRt.Name = "DgCESSRt"
        Me.DgCESSRt.ReadOnly = True
        Me.DgCESSRt.Width = 50
        '
        'BtnImportDg
        '
        Me.BtnImportDg.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnImportDg.Location = New System.Drawing.Point(730, 436)
        Me.BtnImportDg.Name = "BtnImportDg"
        Me.BtnImportDg.Size = New System.Drawing.Size(56, 40)
        Me.BtnImportDg.TabIndex = 8
        Me.BtnImportDg.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Import"
        Me.BtnImportDg.UseVisualStyleBackColor = False
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.LblExpAcDet)
        Me.pnlMain.Controls.Add(Me.lblPeriod)
        Me.pnlMain.Controls.Add(Me.CboMonth)
        Me.pnlMain.Controls.Add(Me.ChkConfirmDg)
        Me.pnlMain.Controls.Add(Me.ChkRemOld)
        Me.pnlMain.Controls.Add(Me.ChkExpndFlag)
        Me.pnlMain.Controls.Add(Me.TxtTradAcNm)
        Me.pnlMain.Controls.Add(Me.LblTRADACC)
        Me.pnlMain.Controls.Add(Me.LblInvOth)
        Me.pnlMain.Controls.Add(Me.BtnBrw)
        Me.pnlMain.Controls.Add(Me.TxtPath)
        Me.pnlMain.Controls.Add(Me.BtnXLImport)
        Me.pnlMain.Controls.Add(Me.pnlGST2A)
        Me.pnlMain.Location = New System.Drawing.Point(1, 38)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(800, 480)
        Me.pnlMain.TabIndex = 518
        '
        'LblExpAcDet
        '
        Me.LblExpAcDet.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblExpAcDet.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblExpAcDet.ForeColor = System.Drawing.Color.Black
        Me.LblExpAcDet.Location = New System.Drawing.Point(121, 274)
        Me.LblExpAcDet.Name = "LblExpAcDet"
        Me.LblExpAcDet.Size = New System.Drawing.Size(366, 17)
        Me.LblExpAcDet.TabIndex = 517
        Me.LblExpAcDet.Text = "Above account is use in case of Master not available"
        '
        'lblPeriod
        '
        Me.lblPeriod.AutoSize = True
        Me.lblPeriod.BackColor = System.Drawing.Color.Transparent
        Me.lblPeriod.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPeriod.ForeColor = System.Drawing.Color.Black
        Me.lblPeriod.Location = New System.Drawing.Point(47, 32)
        Me.lblPeriod.Name = "lblPeriod"
        Me.lblPeriod.Size = New System.Drawing.Size(45, 16)
        Me.lblPeriod.TabIndex = 516
        Me.lblPeriod.Text = "Period"
        '
        'CboMonth
        '
        Me.CboMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboMonth.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboMonth.FormattingEnabled = True
        Me.CboMonth.Items.AddRange(New Object() {"Select", "April", "May", "June", "July", "August", "September", "October", "November", "December", "January", "February", "March"})
        Me.CboMonth.Location = New System.Drawing.Point(124, 29)
        Me.CboMonth.Name = "CboMonth"
        Me.CboMonth.Size = New System.Drawing.Size(112, 23)
        Me.CboMonth.TabIndex = 515
        '
        'ChkConfirmDg
        '
        Me.ChkConfirmDg.AutoSize = True
        Me.ChkConfirmDg.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkConfirmDg.Location = New System.Drawing.Point(124, 189)
        Me.ChkConfirmDg.Name = "ChkConfirmDg"
        Me.ChkConfirmDg.Size = New System.Drawing.Size(184, 19)
        Me.ChkConfirmDg.TabIndex = 514
        Me.ChkConfirmDg.Text = "Preview Data before IMPORT"
        Me.ChkConfirmDg.UseVisualStyleBackColor = True
        '
        'G2AIMPORT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.btn_exit)
        Me.Controls.Add(Me.LblTitle)
        Me.Controls.Add(Me.pnlMain)
        Me.Controls.Add(Me.PnlGrid)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "G2AIMPORT"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "G2AIMPORT"
        Me.pnlGST2A.ResumeLayout(False)
        Me.pnlGST2A.PerformLayout()
        Me.PnlGrid.ResumeLayout(False)
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
