Namespace ValriLio
Partial Class GDelChal
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GDelChal))
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btn_exit = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.Pnlgrid = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.BtnPrnt = New System.Windows.Forms.Button()
        Me.BtnQry = New System.Windows.Forms.Button()
        Me.chkAll = New System.Windows.Forms.CheckBox()
        Me.btnA5CR = New System.Windows.Forms.Button()
        Me.btnA5DB = New System.Windows.Forms.Button()
        Me.BtnChallan = New System.Windows.Forms.Button()
        Me.BtnChallanA5 = New System.Windows.Forms.Button()
        Me.ChkHalf = New System.Windows.Forms.CheckBox()
        Me.ChkHalf2Copy = New System.Windows.Forms.CheckBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtFBook = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.RdASelParty = New System.Windows.Forms.RadioButton()
        Me.RdAAllParty = New System.Windows.Forms.RadioButton()
        Me.TxtAParty = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.LblTRec = New System.Windows.Forms.Label()
        Me.TxtSearch = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.CboMonth = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BtnNew = New System.Windows.Forms.Button()
        Me.BtnMod = New System.Windows.Forms.Button()
        Me.BtnRem = New System.Windows.Forms.Button()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.DGrdLst = New System.Windows.Forms.DataGridView()
        Me.DgMARK = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DgDATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DDgDATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCHNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgORDDATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DDgORDDATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgORDNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgBILL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPARTYNM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPGSTNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgTQTY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgAMOUNT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgREMARK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPARTYCT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPARTYAREA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgSLINK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPARTY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgSRNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.PnlEntry = New System.Windows.Forms.Panel()
        Me.chkSameOfComp = New System.Windows.Forms.CheckBox()
        Me.BtnConsDet = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnBookEdit = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnBookAdd = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnEditParty = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtTradAcNm = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.LblTRADACC = New System.Windows.Forms.Label()
        Me.btnAddParty = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtAgentNm = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.LblAGENT = New System.Windows.Forms.Label()
        Me.PnlGoodsEnt = New System.Windows.Forms.Panel()
        Me.lblClStock = New System.Windows.Forms.Label()
        Me.btnMoreDetail = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtMedBatch = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.DtDateCol = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.TxtRATE = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtCh3 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtCh2 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblCh3 = New System.Windows.Forms.Label()
        Me.LblCh2 = New System.Windows.Forms.Label()
        Me.TxtGoodsNm = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.BtnViewRem = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.txtGRemark = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.btnEditGoods = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnAddGoods = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LblUnit = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TxtQTY = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.RdRate = New System.Windows.Forms.RadioButton()
        Me.LblQTY = New System.Windows.Forms.Label()
        Me.RdValue = New System.Windows.Forms.RadioButton()
        Me.BtnGSave = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtGTOTAL = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtOrdNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Btnsave = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.DtORDDATE = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.TxtREMARK1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblREMARK = New System.Windows.Forms.Label()
        Me.TxtNPack = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtPartyNm = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.cboPplace = New System.Windows.Forms.ComboBox()
        Me.LblPARTY = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.DtDATE = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.TxtBILL = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtVehicleNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtTransMod = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblPGstNo = New System.Windows.Forms.Label()
        Me.PnlGoodGrid = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TxtTotQty = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BtnGNew = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnGMod = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnGRem = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.DgGoodsDet = New System.Windows.Forms.DataGridView()
        Me.DgGNAME = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQTY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgRATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgTOTAMT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGGOODS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGRem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCol1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCol2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGSRNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgBatchId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGTEXT1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGTEXT2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGTEXT3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGTEXT4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGTEXT5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGTEXT6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGTEXT7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGTEXT8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGNUMBER1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGNUMBER2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGNUMBER3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGNUMBER4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGDATE1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGDATE2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TxtGSearch = New System.Windows.Forms.TextBox()
        Me.TxtTOTGVAL = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.LblDATE = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.LblBILL = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.PnlViewRem = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TxtGRemarkE = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.BtnRemBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.PnlConDet = New System.Windows.Forms.Panel()
        Me.LblEMAIL = New System.Windows.Forms.Label()
        Me.TxtConEMAIL = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtConGSTNO = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TxtConNm = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.CboCONState = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.LblNAME = New System.Windows.Forms.Label()
        Me.BtnConBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TxtCONADD1 = New System.Windows.Forms.ComboBox()
        Me.TxtCONAREA = New System.Windows.Forms.ComboBox()
        Me.cboCONcity = New System.Windows.Forms.ComboBox()
        Me.LblPIN = New System.Windows.Forms.Label()
        Me.TxtCONPIN = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblADD1 = New System.Windows.Forms.Label()
        Me.txtCONbuildno = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtCONADD2 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblAREA = New System.Windows.Forms.Label()
        Me.LblCITY = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.PnlGOtherDet = New System.Windows.Forms.Panel()
        Me.BtnGOtherDetBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.DtGDate2 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.DtGDate1 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.LblGText8 = New System.Windows.Forms.Label()
        Me.TxtGText8 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblGText7 = New System.Windows.Forms.Label()
        Me.TxtGText7 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblGText6 = New System.Windows.Forms.Label()
        Me.TxtGText6 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblGText5 = New System.Windows.Forms.Label()
        Me.TxtGText5 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblGDate2 = New System.Windows.Forms.Label()
        Me.LblGDate1 = New System.Windows.Forms.Label()
        Me.LblGNum4 = New System.Windows.Forms.Label()
        Me.TxtGNum4 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblGNum3 = New System.Windows.Forms.Label()
        Me.TxtGNum3 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblGNum2 = New System.Windows.Forms.Label()
        Me.TxtGNum2 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblGNum1 = New System.Windows.Forms.Label()
        Me.TxtGNum1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblGText4 = New System.Windows.Forms.Label()
        Me.TxtGText4 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblGText3 = New System.Windows.Forms.Label()
        Me.TxtGText3 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblGText2 = New System.Windows.Forms.Label()
        Me.TxtGText2 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblGText1 = New System.Windows.Forms.Label()
        Me.TxtGText1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.Pnlgrid.SuspendLayout()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlEntry.SuspendLayout()
        Me.PnlGoodsEnt.SuspendLayout()
        Me.PnlGoodGrid.SuspendLayout()
        CType(Me.DgGoodsDet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlViewRem.SuspendLayout()
        Me.PnlConDet.SuspendLayout()
        Me.PnlGOtherDet.SuspendLayout()
        Me.SuspendLayout()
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
        Me.btn_exit.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style5
        Me.btn_exit.TabIndex = 106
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
        Me.LblTitle.TabIndex = 105
        Me.LblTitle.Text = "GST DELIVERY CHALLAN"
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnlgrid
        '
        Me.Pnlgrid.BtnPrnt = Me.BtnPrnt
        Me.Pnlgrid.BtnQry = Me.BtnQry
        Me.Pnlgrid.Controls.Add(Me.chkAll)
        Me.Pnlgrid.Controls.Add(Me.btnA5CR)
        Me.Pnlgrid.Controls.Add(Me.btnA5DB)
        Me.Pnlgrid.Controls.Add(Me.BtnChallan)
        Me.Pnlgrid.Controls.Add(Me.BtnChallanA5)
        Me.Pnlgrid.Controls.Add(Me.ChkHalf)
        Me.Pnlgrid.Controls.Add(Me.ChkHalf2Copy)
        Me.Pnlgrid.Controls.Add(Me.Label13)
        Me.Pnlgrid.Controls.Add(Me.txtFBook)
        Me.Pnlgrid.Controls.Add(Me.Label4)
        Me.Pnlgrid.Controls.Add(Me.RdASelParty)
        Me.Pnlgrid.Controls.Add(Me.RdAAllParty)
        Me.Pnlgrid.Controls.Add(Me.TxtAParty)
        Me.Pnlgrid.Controls.Add(Me.LblTRec)
        Me.Pnlgrid.Controls.Add(Me.TxtSearch)
        Me.Pnlgrid.Controls.Add(Me.Label14)
        Me.Pnlgrid.Controls.Add(Me.CboMonth)
        Me.Pnlgrid.Controls.Add(Me.Label1)
        Me.Pnlgrid.Controls.Add(Me.BtnNew)
        Me.Pnlgrid.Controls.Add(Me.BtnMod)
        Me.Pnlgrid.Controls.Add(Me.BtnRem)
        Me.Pnlgrid.Controls.Add(Me.BtnQry)
        Me.Pnlgrid.Controls.Add(Me.BtnPrnt)
        Me.Pnlgrid.Controls.Add(Me.BtnExit)
        Me.Pnlgrid.Controls.Add(Me.DGrdLst)
        Me.Pnlgrid.Controls.Add(Me.Label11)
        Me.Pnlgrid.DbFieldNames = Nothing
        Me.Pnlgrid.DbPassword = ""
        Me.Pnlgrid.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        Me.Pnlgrid.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Access
        Me.Pnlgrid.DbTableName = "GJOBWORK"
        Me.Pnlgrid.DesignChngOn = False
        Me.Pnlgrid.DGrdLst = Me.DGrdLst
        Me.Pnlgrid.Location = New System.Drawing.Point(0, 33)
        Me.Pnlgrid.Name = "Pnlgrid"
        Me.Pnlgrid.SetDbFldToQry = False
        Me.Pnlgrid.Size = New System.Drawing.Size(800, 484)
        Me.Pnlgrid.TabIndex = 107
        Me.Pnlgrid.TxtSearch = Me.TxtSearch
        '
        'BtnPrnt
        '
        Me.BtnPrnt.BackColor = System.Drawing.Color.White
        Me.BtnPrnt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPrnt.Image = CType(resources.GetObject("BtnPrnt.Image"), System.Drawing.Image)
        Me.BtnPrnt.Location = New System.Drawing.Point(654, 408)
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
        Me.BtnQry.Location = New System.Drawing.Point(583, 408)
        Me.BtnQry.Name = "BtnQry"
        Me.BtnQry.Size = New System.Drawing.Size(69, 40)
        Me.BtnQry.TabIndex = 6
        Me.BtnQry.Text = "F9" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Query"
        Me.BtnQry.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnQry.UseVisualStyleBackColor = False
        '
        'chkAll
        '
        Me.chkAll.AutoSize = True
        Me.chkAll.BackColor = System.Drawing.Color.Transparent
        Me.chkAll.ForeColor = System.Drawing.Color.Black
        Me.chkAll.Location = New System.Drawing.Point(11, 406)
        Me.chkAll.Name = "chkAll"
        Me.chkAll.Size = New System.Drawing.Size(70, 17)
        Me.chkAll.TabIndex = 544
        Me.chkAll.Text = "Select All"
        Me.chkAll.UseVisualStyleBackColor = False
        '
        'btnA5CR
        '
        Me.btnA5CR.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnA5CR.FlatAppearance.BorderSize = 0
        Me.btnA5CR.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnA5CR.Location = New System.Drawing.Point(170, 425)
        Me.btnA5CR.Name = "btnA5CR"
        Me.btnA5CR.Size = New System.Drawing.Size(31, 21)
        Me.btnA5CR.TabIndex = 543
        Me.btnA5CR.Text = "CR"
        Me.btnA5CR.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnA5CR.UseVisualStyleBackColor = False
        '
        'btnA5DB
        '
        Me.btnA5DB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnA5DB.FlatAppearance.BorderSize = 0
        Me.btnA5DB.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnA5DB.Location = New System.Drawing.Point(137, 425)
        Me.btnA5DB.Name = "btnA5DB"
        Me.btnA5DB.Size = New System.Drawing.Size(31, 21)
        Me.btnA5DB.TabIndex = 542
        Me.btnA5DB.Text = "DB"
        Me.btnA5DB.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnA5DB.UseVisualStyleBackColor = False
        '
        'BtnChallan
        '
        Me.BtnChallan.AutoSize = True
        Me.BtnChallan.BackColor = System.Drawing.Color.White
        Me.BtnChallan.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnChallan.Image = CType(resources.GetObject("BtnChallan.Image"), System.Drawing.Image)
        Me.BtnChallan.Location = New System.Drawing.Point(270, 408)
        Me.BtnChallan.Name = "BtnChallan"
        Me.BtnChallan.Size = New System.Drawing.Size(82, 40)
        Me.BtnChallan.TabIndex = 359
        Me.BtnChallan.Text = "Print" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Challan"
        Me.BtnChallan.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnChallan.UseVisualStyleBackColor = False
        '
        'BtnChallanA5
        '
        Me.BtnChallanA5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnChallanA5.FlatAppearance.BorderSize = 0
        Me.BtnChallanA5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnChallanA5.Location = New System.Drawing.Point(137, 404)
        Me.BtnChallanA5.Name = "BtnChallanA5"
        Me.BtnChallanA5.Size = New System.Drawing.Size(64, 21)
        Me.BtnChallanA5.TabIndex = 541
        Me.BtnChallanA5.Text = "A5 Print"
        Me.BtnChallanA5.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnChallanA5.UseVisualStyleBackColor = False
        '
        'ChkHalf
        '
        Me.ChkHalf.AutoSize = True
        Me.ChkHalf.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkHalf.Location = New System.Drawing.Point(205, 406)
        Me.ChkHalf.Name = "ChkHalf"
        Me.ChkHalf.Size = New System.Drawing.Size(68, 19)
        Me.ChkHalf.TabIndex = 534
        Me.ChkHalf.Text = "½ Page"
        Me.ChkHalf.UseVisualStyleBackColor = True
        '
        'ChkHalf2Copy
        '
        Me.ChkHalf2Copy.AutoSize = True
        Me.ChkHalf2Copy.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkHalf2Copy.Location = New System.Drawing.Point(205, 428)
        Me.ChkHalf2Copy.Name = "ChkHalf2Copy"
        Me.ChkHalf2Copy.Size = New System.Drawing.Size(62, 19)
        Me.ChkHalf2Copy.TabIndex = 533
        Me.ChkHalf2Copy.Text = "2-copy"
        Me.ChkHalf2Copy.UseVisualStyleBackColor = True
        Me.ChkHalf2Copy.Visible = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Beige
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(481, 462)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(35, 15)
        Me.Label13.TabIndex = 377
        Me.Label13.Text = "Book"
        '
        'txtFBook
        '
        Me.txtFBook.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtFBook.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtFBook.ActiveForeColor = System.Drawing.Color.Black
        Me.txtFBook.AllowHelp = False
        Me.txtFBook.AllowsNegative = False
        Me.txtFBook.AllowsSpaces = True
        Me.txtFBook.AllowType = False
        Me.txtFBook.AlphaCase = mySWTOOL.melraRel.MyTextbox1.MyTextbox.AlphabetCase.AsItIs
        Me.txtFBook.BackColor = System.Drawing.Color.White
        Me.txtFBook.BlankRowAdd = False
        Me.txtFBook.CharCase = True
        Me.txtFBook.ChkAll = Nothing
        Me.txtFBook.conStr = Nothing
        Me.txtFBook.DbCondition = ""
        Me.txtFBook.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "CLBAL", "TYPE", "SRNO"}
        Me.txtFBook.DbFieldWidth = New Integer() {350, 120, 120, 1, 1}
        Me.txtFBook.DbGridHeadText = New String() {"Trading A/c", "A/c Type", "Balance", "Type", "Srno"}
        Me.txtFBook.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.txtFBook.DbSourceFile = "ACCYEAR.mdb"
        Me.txtFBook.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Access
        Me.txtFBook.DbTableName = "BALANCE"
        Me.txtFBook.DecimalsPlaces = CType(0, Short)
        Me.txtFBook.EnableHelpButton = False
        Me.txtFBook.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFBook.ForeColor = System.Drawing.Color.Black
        Me.txtFBook.GrdHlp = Nothing
        Me.txtFBook.GridAllowSorted = True
        Me.txtFBook.HasParentCntrl = True
        Me.txtFBook.HelpFieldName = ""
        Me.txtFBook.HelpImage = Nothing
        Me.txtFBook.HelpKeyField = ""
        Me.txtFBook.InActiveBackColor = System.Drawing.Color.White
        Me.txtFBook.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtFBook.InActiveForeColor = System.Drawing.Color.Black
        Me.txtFBook.Location = New System.Drawing.Point(519, 459)
        Me.txtFBook.MaxValue = 999999999999999.0R
        Me.txtFBook.MinValue = 0.0R
        Me.txtFBook.myFlag = mySWTOOL.melraRel.MyTextbox1.MyTextbox.myFlag1.Int
        Me.txtFBook.myPhone = mySWTOOL.melraRel.MyTextbox1.MyTextbox.myPhone1.PHone
        Me.txtFBook.Name = "txtFBook"
        Me.txtFBook.OpenHelpUp = True
        Me.txtFBook.PinCode = False
        Me.txtFBook.ReadOnly = True
        Me.txtFBook.Size = New System.Drawing.Size(147, 21)
        Me.txtFBook.TabIndex = 376
        Me.txtFBook.TableName = ""
        Me.txtFBook.TxtSearch = Nothing
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(93, 411)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 15)
        Me.Label4.TabIndex = 374
        Me.Label4.Text = "Count"
        '
        'RdASelParty
        '
        Me.RdASelParty.AutoSize = True
        Me.RdASelParty.BackColor = System.Drawing.Color.Beige
        Me.RdASelParty.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdASelParty.Location = New System.Drawing.Point(51, 460)
        Me.RdASelParty.Name = "RdASelParty"
        Me.RdASelParty.Size = New System.Drawing.Size(73, 19)
        Me.RdASelParty.TabIndex = 373
        Me.RdASelParty.Text = "Selected"
        Me.RdASelParty.UseVisualStyleBackColor = False
        '
        'RdAAllParty
        '
        Me.RdAAllParty.AutoSize = True
        Me.RdAAllParty.BackColor = System.Drawing.Color.Beige
        Me.RdAAllParty.Checked = True
        Me.RdAAllParty.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdAAllParty.Location = New System.Drawing.Point(6, 460)
        Me.RdAAllParty.Name = "RdAAllParty"
        Me.RdAAllParty.Size = New System.Drawing.Size(38, 19)
        Me.RdAAllParty.TabIndex = 372
        Me.RdAAllParty.TabStop = True
        Me.RdAAllParty.Text = "All"
        Me.RdAAllParty.UseVisualStyleBackColor = False
        '
        'TxtAParty
        '
        Me.TxtAParty.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAParty.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAParty.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAParty.AllowHelp = False
        Me.TxtAParty.AllowsNegative = False
        Me.TxtAParty.AllowsSpaces = True
        Me.TxtAParty.AllowType = False
        Me.TxtAParty.AlphaCase = mySWTOOL.melraRel.MyTextbox1.MyTextbox.AlphabetCase.AsItIs
        Me.TxtAParty.BackColor = System.Drawing.Color.White
        Me.TxtAParty.BlankRowAdd = False
        Me.TxtAParty.CharCase = True
        Me.TxtAParty.ChkAll = Nothing
        Me.TxtAParty.conStr = Nothing
        Me.TxtAParty.DbCondition = ""
        Me.TxtAParty.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "GSTNO", "CLBAL", "TYPE", "SRNO"}
        Me.TxtAParty.DbFieldWidth = New Integer() {250, 80, 120, 100, 1, 1}
        Me.TxtAParty.DbGridHeadText = New String() {"Party A/c", "A/c Type", "GST No.", "Balance", "Type", "Srno"}
        Me.TxtAParty.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtAParty.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtAParty.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Access
        Me.TxtAParty.DbTableName = "BALANCE"
        Me.TxtAParty.DecimalsPlaces = CType(0, Short)
        Me.TxtAParty.Enabled = False
        Me.TxtAParty.EnableHelpButton = False
        Me.TxtAParty.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAParty.ForeColor = System.Drawing.Color.Black
        Me.TxtAParty.GrdHlp = Nothing
        Me.TxtAParty.GridAllowSorted = True
        Me.TxtAParty.HasParentCntrl = True
        Me.TxtAParty.HelpFieldName = ""
        Me.TxtAParty.HelpImage = Nothing
        Me.TxtAParty.HelpKeyField = ""
        Me.TxtAParty.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAParty.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAParty.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAParty.Location = New System.Drawing.Point(126, 459)
        Me.TxtAParty.MaxValue = 999999999999999.0R
        Me.TxtAParty.MinValue = 0.0R
        Me.TxtAParty.myFlag = mySWTOOL.melraRel.MyTextbox1.MyTextbox.myFlag1.Int
        Me.TxtAParty.myPhone = mySWTOOL.melraRel.MyTextbox1.MyTextbox.myPhone1.PHone
        Me.TxtAParty.Name = "TxtAParty"
        Me.TxtAParty.OpenHelpUp = True
        Me.TxtAParty.PinCode = False
        Me.TxtAParty.ReadOnly = True
        Me.TxtAParty.Size = New System.Drawing.Size(348, 21)
        Me.TxtAParty.TabIndex = 371
        Me.TxtAParty.TableName = ""
        Me.TxtAParty.TabStop = False
        Me.TxtAParty.TxtSearch = Nothing
        '
        'LblTRec
        '
        Me.LblTRec.BackColor = System.Drawing.Color.Gainsboro
        Me.LblTRec.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTRec.Location = New System.Drawing.Point(93, 428)
        Me.LblTRec.Name = "LblTRec"
        Me.LblTRec.Size = New System.Drawing.Size(40, 20)
        Me.LblTRec.TabIndex = 360
        Me.LblTRec.Text = "0"
        Me.LblTRec.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtSearch
        '
        Me.TxtSearch.Location = New System.Drawing.Point(37, 428)
        Me.TxtSearch.Name = "TxtSearch"
        Me.TxtSearch.Size = New System.Drawing.Size(53, 20)
        Me.TxtSearch.TabIndex = 2
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Beige
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(672, 462)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(40, 15)
        Me.Label14.TabIndex = 272
        Me.Label14.Text = "Month"
        '
        'CboMonth
        '
        Me.CboMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboMonth.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CboMonth.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboMonth.FormattingEnabled = True
        Me.CboMonth.Items.AddRange(New Object() {"All", "April", "May", "June", "July", "August", "September", "October", "November", "December", "January", "February", "March"})
        Me.CboMonth.Location = New System.Drawing.Point(715, 458)
        Me.CboMonth.Name = "CboMonth"
        Me.CboMonth.Size = New System.Drawing.Size(81, 23)
        Me.CboMonth.TabIndex = 271
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 431)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Search"
        '
        'BtnNew
        '
        Me.BtnNew.BackColor = System.Drawing.Color.White
        Me.BtnNew.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNew.Image = CType(resources.GetObject("BtnNew.Image"), System.Drawing.Image)
        Me.BtnNew.Location = New System.Drawing.Point(354, 408)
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
        Me.BtnMod.Location = New System.Drawing.Point(423, 408)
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
        Me.BtnRem.Location = New System.Drawing.Point(500, 408)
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
        Me.BtnExit.Location = New System.Drawing.Point(724, 408)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(65, 40)
        Me.BtnExit.TabIndex = 8
        Me.BtnExit.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "E&xit"
        Me.BtnExit.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnExit.UseVisualStyleBackColor = False
        '
        'DGrdLst
        '
        Me.DGrdLst.AllowUserToAddRows = False
        Me.DGrdLst.AllowUserToResizeRows = False
        Me.DGrdLst.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DGrdLst.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGrdLst.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgMARK, Me.DgDATE, Me.DDgDATE, Me.DgCHNO, Me.DgORDDATE, Me.DDgORDDATE, Me.DgORDNO, Me.DgBILL, Me.DgPARTYNM, Me.DgPGSTNo, Me.DgTQTY, Me.DgAMOUNT, Me.DgREMARK, Me.DgPARTYCT, Me.DgPARTYAREA, Me.DgSLINK, Me.DgPARTY, Me.DgSRNO})
        Me.DGrdLst.Location = New System.Drawing.Point(12, 9)
        Me.DGrdLst.MultiSelect = False
        Me.DGrdLst.Name = "DGrdLst"
        Me.DGrdLst.RowHeadersWidth = 10
        Me.DGrdLst.Size = New System.Drawing.Size(776, 393)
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
        'DgDATE
        '
        Me.DgDATE.DataPropertyName = "DATE"
        Me.DgDATE.HeaderText = "Challan Date"
        Me.DgDATE.Name = "DgDATE"
        Me.DgDATE.ReadOnly = True
        Me.DgDATE.Visible = False
        Me.DgDATE.Width = 70
        '
        'DDgDATE
        '
        Me.DDgDATE.DataPropertyName = "DDATE"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.Format = "dd/MM/yyyy"
        Me.DDgDATE.DefaultCellStyle = DataGridViewCellStyle16
        Me.DDgDATE.HeaderText = "Challan Date"
        Me.DDgDATE.Name = "DDgDATE"
        Me.DDgDATE.ReadOnly = True
        Me.DDgDATE.Width = 70
        '
        'DgCHNO
        '
        Me.DgCHNO.DataPropertyName = "DOCNO"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgCHNO.DefaultCellStyle = DataGridViewCellStyle1
        Me.DgCHNO.HeaderText = "Challan No."
        Me.DgCHNO.Name = "DgCHNO"
        Me.DgCHNO.ReadOnly = True
        Me.DgCHNO.Width = 70
        '
        'DgORDDATE
        '
        Me.DgORDDATE.DataPropertyName = "ORDDATE"
        Me.DgORDDATE.HeaderText = "Order Date"
        Me.DgORDDATE.Name = "DgORDDATE"
        Me.DgORDDATE.ReadOnly = True
        Me.DgORDDATE.Visible = False
        Me.DgORDDATE.Width = 70
        '
        'DDgORDDATE
        '
        Me.DDgORDDATE.DataPropertyName = "DORDDATE"
        Me.DDgORDDATE.HeaderText = "Order Date"
        Me.DDgORDDATE.Name = "DDgORDDATE"
        Me.DDgORDDATE.ReadOnly = True
        Me.DDgORDDATE.Width = 70
        '
        'DgORDNO
        '
        Me.DgORDNO.DataPropertyName = "ORDNO"
        Me.DgORDNO.HeaderText = "Order No."
        Me.DgORDNO.Name = "DgORDNO"
        Me.DgORDNO.ReadOnly = True
        Me.DgORDNO.Width = 70
        '
        'DgBILL
        '
        Me.DgBILL.DataPropertyName = "BILL"
        Me.DgBILL.HeaderText = "Invoice No."
        Me.DgBILL.Name = "DgBILL"
        Me.DgBILL.ReadOnly = True
        Me.DgBILL.Width = 70
        '
        'DgPARTYNM
        '
        Me.DgPARTYNM.DataPropertyName = "PARTYNM"
        Me.DgPARTYNM.HeaderText = "Party"
        Me.DgPARTYNM.Name = "DgPARTYNM"
        Me.DgPARTYNM.ReadOnly = True
        Me.DgPARTYNM.Width = 120
        '
        'DgPGSTNo
        '
        Me.DgPGSTNo.DataPropertyName = "PGSTNo"
        Me.DgPGSTNo.HeaderText = "GSTIN"
        Me.DgPGSTNo.Name = "DgPGSTNo"
        Me.DgPGSTNo.ReadOnly = True
        '
        'DgTQTY
        '
        Me.DgTQTY.DataPropertyName = "TQTY"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgTQTY.DefaultCellStyle = DataGridViewCellStyle11
        Me.DgTQTY.HeaderText = "Quantity"
        Me.DgTQTY.Name = "DgTQTY"
        Me.DgTQTY.ReadOnly = True
        Me.DgTQTY.Width = 70
        '
        'DgAMOUNT
        '
        Me.DgAMOUNT.DataPropertyName = "AMOUNT"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgAMOUNT.DefaultCellStyle = DataGridViewCellStyle15
        Me.DgAMOUNT.HeaderText = "Amount"
        Me.DgAMOUNT.Name = "DgAMOUNT"
        Me.DgAMOUNT.ReadOnly = True
        Me.DgAMOUNT.Width = 80
        '
        'DgREMARK
        '
        Me.DgREMARK.DataPropertyName = "REMARK"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgREMARK.DefaultCellStyle = DataGridViewCellStyle9
        Me.DgREMARK.HeaderText = "Remark"
        Me.DgREMARK.Name = "DgREMARK"
        Me.DgREMARK.ReadOnly = True
        '
        'DgPARTYCT
        '
        Me.DgPARTYCT.DataPropertyName = "PARTYCT"
        Me.DgPARTYCT.HeaderText = "City"
        Me.DgPARTYCT.Name = "DgPARTYCT"
        Me.DgPARTYCT.ReadOnly = True
        '
        'DgPARTYAREA
        '
        Me.DgPARTYAREA.DataPropertyName = "PARTYAREA"
        Me.DgPARTYAREA.HeaderText = "Area"
        Me.DgPARTYAREA.Name = "DgPARTYAREA"
        Me.DgPARTYAREA.ReadOnly = True
        '
        'DgSLINK
        '
        Me.DgSLINK.DataPropertyName = "SLINK"
        Me.DgSLINK.HeaderText = "Slink"
        Me.DgSLINK.Name = "DgSLINK"
        Me.DgSLINK.ReadOnly = True
        Me.DgSLINK.Width = 5
        '
        'DgPARTY
        '
        Me.DgPARTY.DataPropertyName = "PARTY"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgPARTY.DefaultCellStyle = DataGridViewCellStyle13
        Me.DgPARTY.HeaderText = "Party ID"
        Me.DgPARTY.Name = "DgPARTY"
        Me.DgPARTY.ReadOnly = True
        Me.DgPARTY.Width = 5
        '
        'DgSRNO
        '
        Me.DgSRNO.DataPropertyName = "SRNO"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgSRNO.DefaultCellStyle = DataGridViewCellStyle14
        Me.DgSRNO.HeaderText = "SrNo."
        Me.DgSRNO.Name = "DgSRNO"
        Me.DgSRNO.ReadOnly = True
        Me.DgSRNO.Width = 5
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Beige
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(-1, 454)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(801, 30)
        Me.Label11.TabIndex = 375
        '
        'PnlEntry
        '
        Me.PnlEntry.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlEntry.Controls.Add(Me.chkSameOfComp)
        Me.PnlEntry.Controls.Add(Me.BtnConsDet)
        Me.PnlEntry.Controls.Add(Me.btnBookEdit)
        Me.PnlEntry.Controls.Add(Me.btnBookAdd)
        Me.PnlEntry.Controls.Add(Me.btnEditParty)
        Me.PnlEntry.Controls.Add(Me.TxtTradAcNm)
        Me.PnlEntry.Controls.Add(Me.LblTRADACC)
        Me.PnlEntry.Controls.Add(Me.btnAddParty)
        Me.PnlEntry.Controls.Add(Me.TxtAgentNm)
        Me.PnlEntry.Controls.Add(Me.LblAGENT)
        Me.PnlEntry.Controls.Add(Me.PnlGoodsEnt)
        Me.PnlEntry.Controls.Add(Me.TxtOrdNo)
        Me.PnlEntry.Controls.Add(Me.Btnsave)
        Me.PnlEntry.Controls.Add(Me.DtORDDATE)
        Me.PnlEntry.Controls.Add(Me.TxtREMARK1)
        Me.PnlEntry.Controls.Add(Me.LblREMARK)
        Me.PnlEntry.Controls.Add(Me.TxtNPack)
        Me.PnlEntry.Controls.Add(Me.TxtPartyNm)
        Me.PnlEntry.Controls.Add(Me.cboPplace)
        Me.PnlEntry.Controls.Add(Me.LblPARTY)
        Me.PnlEntry.Controls.Add(Me.Label6)
        Me.PnlEntry.Controls.Add(Me.DtDATE)
        Me.PnlEntry.Controls.Add(Me.TxtBILL)
        Me.PnlEntry.Controls.Add(Me.Label5)
        Me.PnlEntry.Controls.Add(Me.TxtVehicleNo)
        Me.PnlEntry.Controls.Add(Me.TxtTransMod)
        Me.PnlEntry.Controls.Add(Me.LblPGstNo)
        Me.PnlEntry.Controls.Add(Me.PnlGoodGrid)
        Me.PnlEntry.Controls.Add(Me.Label9)
        Me.PnlEntry.Controls.Add(Me.Label10)
        Me.PnlEntry.Controls.Add(Me.LblDATE)
        Me.PnlEntry.Controls.Add(Me.Label82)
        Me.PnlEntry.Controls.Add(Me.Label38)
        Me.PnlEntry.Controls.Add(Me.LblBILL)
        Me.PnlEntry.Controls.Add(Me.Label36)
        Me.PnlEntry.Controls.Add(Me.PnlViewRem)
        Me.PnlEntry.Location = New System.Drawing.Point(0, 33)
        Me.PnlEntry.Name = "PnlEntry"
        Me.PnlEntry.Size = New System.Drawing.Size(800, 484)
        Me.PnlEntry.TabIndex = 108
        Me.PnlEntry.Visible = False
        '
        'chkSameOfComp
        '
        Me.chkSameOfComp.AutoSize = True
        Me.chkSameOfComp.Checked = True
        Me.chkSameOfComp.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSameOfComp.Location = New System.Drawing.Point(522, 4)
        Me.chkSameOfComp.Name = "chkSameOfComp"
        Me.chkSameOfComp.Size = New System.Drawing.Size(192, 17)
        Me.chkSameOfComp.TabIndex = 611
        Me.chkSameOfComp.Text = "Consignee detail same as company"
        Me.chkSameOfComp.UseVisualStyleBackColor = True
        '
        'BtnConsDet
        '
        Me.BtnConsDet.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnConsDet.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnConsDet.FlatAppearance.BorderSize = 2
        Me.BtnConsDet.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnConsDet.ForeColor = System.Drawing.Color.Black
        Me.BtnConsDet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnConsDet.ImageKey = "(none)"
        Me.BtnConsDet.Location = New System.Drawing.Point(717, 2)
        Me.BtnConsDet.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnConsDet.Name = "BtnConsDet"
        Me.BtnConsDet.Size = New System.Drawing.Size(68, 23)
        Me.BtnConsDet.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style5
        Me.BtnConsDet.TabIndex = 610
        Me.BtnConsDet.Text = "Consignee"
        Me.BtnConsDet.UseVisualStyleBackColor = False
        '
        'btnBookEdit
        '
        Me.btnBookEdit.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnBookEdit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnBookEdit.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnBookEdit.FlatAppearance.BorderSize = 0
        Me.btnBookEdit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBookEdit.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBookEdit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnBookEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBookEdit.ImageKey = "(none)"
        Me.btnBookEdit.Location = New System.Drawing.Point(62, 1)
        Me.btnBookEdit.Margin = New System.Windows.Forms.Padding(0)
        Me.btnBookEdit.Name = "btnBookEdit"
        Me.btnBookEdit.Size = New System.Drawing.Size(14, 24)
        Me.btnBookEdit.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style5
        Me.btnBookEdit.TabIndex = 609
        Me.btnBookEdit.Text = "~"
        Me.btnBookEdit.UseVisualStyleBackColor = False
        '
        'btnBookAdd
        '
        Me.btnBookAdd.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnBookAdd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnBookAdd.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnBookAdd.FlatAppearance.BorderSize = 0
        Me.btnBookAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBookAdd.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBookAdd.ForeColor = System.Drawing.Color.Green
        Me.btnBookAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBookAdd.ImageKey = "(none)"
        Me.btnBookAdd.Location = New System.Drawing.Point(76, 1)
        Me.btnBookAdd.Margin = New System.Windows.Forms.Padding(0)
        Me.btnBookAdd.Name = "btnBookAdd"
        Me.btnBookAdd.Size = New System.Drawing.Size(24, 24)
        Me.btnBookAdd.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style5
        Me.btnBookAdd.TabIndex = 608
        Me.btnBookAdd.Text = "+"
        Me.btnBookAdd.UseVisualStyleBackColor = False
        '
        'btnEditParty
        '
        Me.btnEditParty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnEditParty.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnEditParty.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnEditParty.FlatAppearance.BorderSize = 0
        Me.btnEditParty.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEditParty.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEditParty.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEditParty.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEditParty.ImageKey = "(none)"
        Me.btnEditParty.Location = New System.Drawing.Point(65, 63)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub
End Class
End Namespace
