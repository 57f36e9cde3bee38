Namespace ValriLio
Partial Class GOpGoods
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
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
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.PnlGoodGrid = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.BtnGPrnt = New System.Windows.Forms.Button()
        Me.BtnGQry = New System.Windows.Forms.Button()
        Me.lblTotAmt = New System.Windows.Forms.Label()
        Me.Label155 = New System.Windows.Forms.Label()
        Me.lblGCount = New System.Windows.Forms.Label()
        Me.TxtGSearch = New System.Windows.Forms.TextBox()
        Me.DgGoodsDet = New System.Windows.Forms.DataGridView()
        Me.DgGDATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DDgGDATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGNAME = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQTY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgRATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGTOTAL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGGOODS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGSRNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.BtnGNew = New System.Windows.Forms.Button()
        Me.BtnGMod = New System.Windows.Forms.Button()
        Me.BtnGRem = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PnlGoodEntry = New mySWTOOL.melraRel.MyPnlEntry()
        Me.DtDateCol = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.TxtCh3 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblCh3 = New System.Windows.Forms.Label()
        Me.LblCh2 = New System.Windows.Forms.Label()
        Me.BtnLotDet = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.PnlGarm = New System.Windows.Forms.Panel()
        Me.TxtQ10 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtQ9 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtQ8 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtQ7 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtQ6 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtQ5 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtQ4 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtQ3 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtQ2 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtQ1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblGQ10 = New System.Windows.Forms.Label()
        Me.LblGQ9 = New System.Windows.Forms.Label()
        Me.LblGQ8 = New System.Windows.Forms.Label()
        Me.LblGQ7 = New System.Windows.Forms.Label()
        Me.LblGQ6 = New System.Windows.Forms.Label()
        Me.LblGQ5 = New System.Windows.Forms.Label()
        Me.LblGQ4 = New System.Windows.Forms.Label()
        Me.LblGQ3 = New System.Windows.Forms.Label()
        Me.LblGQ2 = New System.Windows.Forms.Label()
        Me.LblGQ1 = New System.Windows.Forms.Label()
        Me.TxtGTOTAL = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblNewMod = New System.Windows.Forms.Label()
        Me.DtGDate = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.BtnGSave = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnGBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.LblQTY = New System.Windows.Forms.Label()
        Me.TxtQTY = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtRATE = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtGoods = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.RdRate = New System.Windows.Forms.RadioButton()
        Me.RdValue = New System.Windows.Forms.RadioButton()
        Me.TxtCh2 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.btn_exit = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.PnlQDet = New System.Windows.Forms.Panel()
        Me.BtnQdetBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblLotTitle = New System.Windows.Forms.Label()
        Me.PnlLotGrid = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.TxtTotLQty = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.BtnLNew = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtLSearch = New System.Windows.Forms.TextBox()
        Me.BtnQRem = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.DgLotDet = New System.Windows.Forms.DataGridView()
        Me.DgLDesc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgLQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgLQClr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgLQBal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgLText1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgLText2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgLText3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgLNum1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgLGSrno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgLDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgLPLINK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgLSrno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BtnLMod = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.PnlLEntry = New System.Windows.Forms.Panel()
        Me.LblLDate = New System.Windows.Forms.Label()
        Me.DtLDate = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.BtnLSave = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblLNum1 = New System.Windows.Forms.Label()
        Me.lblLotPrompt = New System.Windows.Forms.Label()
        Me.TxtLNum1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtLText3 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtLQty = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblLText3 = New System.Windows.Forms.Label()
        Me.LblLQty = New System.Windows.Forms.Label()
        Me.TxtLText2 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblLText1 = New System.Windows.Forms.Label()
        Me.LblLText2 = New System.Windows.Forms.Label()
        Me.TxtLText1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtLPurcDet = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.TxtLDesc = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtGroup = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.LblGroup = New System.Windows.Forms.Label()
        Me.PnlGoodGrid.SuspendLayout()
        CType(Me.DgGoodsDet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlGoodEntry.SuspendLayout()
        Me.PnlGarm.SuspendLayout()
        Me.PnlQDet.SuspendLayout()
        Me.PnlLotGrid.SuspendLayout()
        CType(Me.DgLotDet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlLEntry.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblTitle
        '
        Me.LblTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblTitle.Location = New System.Drawing.Point(0, 0)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(800, 30)
        Me.LblTitle.TabIndex = 96
        Me.LblTitle.Text = "OPENING GOODS ENTRY"
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlGoodGrid
        '
        Me.PnlGoodGrid.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlGoodGrid.BtnPrnt = Me.BtnGPrnt
        Me.PnlGoodGrid.BtnQry = Me.BtnGQry
        Me.PnlGoodGrid.Controls.Add(Me.lblTotAmt)
        Me.PnlGoodGrid.Controls.Add(Me.Label155)
        Me.PnlGoodGrid.Controls.Add(Me.lblGCount)
        Me.PnlGoodGrid.Controls.Add(Me.TxtGSearch)
        Me.PnlGoodGrid.Controls.Add(Me.DgGoodsDet)
        Me.PnlGoodGrid.Controls.Add(Me.Label8)
        Me.PnlGoodGrid.Controls.Add(Me.BtnGNew)
        Me.PnlGoodGrid.Controls.Add(Me.BtnGMod)
        Me.PnlGoodGrid.Controls.Add(Me.BtnGRem)
        Me.PnlGoodGrid.Controls.Add(Me.BtnGQry)
        Me.PnlGoodGrid.Controls.Add(Me.BtnGPrnt)
        Me.PnlGoodGrid.Controls.Add(Me.Label1)
        Me.PnlGoodGrid.DbFieldNames = Nothing
        Me.PnlGoodGrid.DbPassword = ""
        Me.PnlGoodGrid.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        Me.PnlGoodGrid.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MsAccess
        Me.PnlGoodGrid.DbTableName = "Ggooddet"
        Me.PnlGoodGrid.DesignChngOn = False
        Me.PnlGoodGrid.DGrdLst = Me.DgGoodsDet
        Me.PnlGoodGrid.Location = New System.Drawing.Point(1, 34)
        Me.PnlGoodGrid.Name = "PnlGoodGrid"
        Me.PnlGoodGrid.SetDbFldToQry = False
        Me.PnlGoodGrid.Size = New System.Drawing.Size(800, 480)
        Me.PnlGoodGrid.TabIndex = 10
        Me.PnlGoodGrid.TxtSearch = Me.TxtGSearch
        '
        'BtnGPrnt
        '
        Me.BtnGPrnt.Location = New System.Drawing.Point(678, 434)
        Me.BtnGPrnt.Name = "BtnGPrnt"
        Me.BtnGPrnt.Size = New System.Drawing.Size(56, 40)
        Me.BtnGPrnt.TabIndex = 6
        Me.BtnGPrnt.Text = "F8" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Print"
        '
        'BtnGQry
        '
        Me.BtnGQry.Location = New System.Drawing.Point(741, 435)
        Me.BtnGQry.Name = "BtnGQry"
        Me.BtnGQry.Size = New System.Drawing.Size(56, 40)
        Me.BtnGQry.TabIndex = 5
        Me.BtnGQry.Text = "F9" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Query"
        '
        'lblTotAmt
        '
        Me.lblTotAmt.BackColor = System.Drawing.Color.Honeydew
        Me.lblTotAmt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotAmt.Location = New System.Drawing.Point(367, 450)
        Me.lblTotAmt.Name = "lblTotAmt"
        Me.lblTotAmt.Size = New System.Drawing.Size(102, 23)
        Me.lblTotAmt.TabIndex = 654
        Me.lblTotAmt.Text = "."
        Me.lblTotAmt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label155
        '
        Me.Label155.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label155.Location = New System.Drawing.Point(379, 431)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(82, 21)
        Me.Label155.TabIndex = 653
        Me.Label155.Text = "Total Amount"
        Me.Label155.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblGCount
        '
        Me.lblGCount.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblGCount.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGCount.Location = New System.Drawing.Point(258, 450)
        Me.lblGCount.Name = "lblGCount"
        Me.lblGCount.Size = New System.Drawing.Size(36, 23)
        Me.lblGCount.TabIndex = 652
        Me.lblGCount.Text = "."
        Me.lblGCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtGSearch
        '
        Me.TxtGSearch.Location = New System.Drawing.Point(5, 454)
        Me.TxtGSearch.Name = "TxtGSearch"
        Me.TxtGSearch.Size = New System.Drawing.Size(100, 20)
        Me.TxtGSearch.TabIndex = 8
        '
        'DgGoodsDet
        '
        Me.DgGoodsDet.AllowUserToAddRows = False
        Me.DgGoodsDet.AllowUserToResizeRows = False
        Me.DgGoodsDet.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DgGoodsDet.ColumnHeadersHeight = 35
        Me.DgGoodsDet.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgGDATE, Me.DDgGDATE, Me.DgGNAME, Me.DgQTY, Me.DgRATE, Me.DgGTOTAL, Me.DgGGOODS, Me.DgGSRNO})
        Me.DgGoodsDet.Location = New System.Drawing.Point(3, 0)
        Me.DgGoodsDet.MultiSelect = False
        Me.DgGoodsDet.Name = "DgGoodsDet"
        Me.DgGoodsDet.RowHeadersWidth = 10
        Me.DgGoodsDet.Size = New System.Drawing.Size(795, 430)
        Me.DgGoodsDet.TabIndex = 7
        '
        'DgGDATE
        '
        Me.DgGDATE.DataPropertyName = "DATE"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgGDATE.DefaultCellStyle = DataGridViewCellStyle1
        Me.DgGDATE.HeaderText = "Date"
        Me.DgGDATE.Name = "DgGDATE"
        Me.DgGDATE.ReadOnly = True
        Me.DgGDATE.Visible = False
        Me.DgGDATE.Width = 75
        '
        'DDgGDATE
        '
        Me.DDgGDATE.DataPropertyName = "DDATE"
        DataGridViewCellStyle2.Format = "dd/MM/yyyy"
        Me.DDgGDATE.DefaultCellStyle = DataGridViewCellStyle2
        Me.DDgGDATE.HeaderText = "Date"
        Me.DDgGDATE.Name = "DDgGDATE"
        Me.DDgGDATE.ReadOnly = True
        '
        'DgGNAME
        '
        Me.DgGNAME.DataPropertyName = "GNAME"
        Me.DgGNAME.HeaderText = "Goods Name"
        Me.DgGNAME.Name = "DgGNAME"
        Me.DgGNAME.ReadOnly = True
        Me.DgGNAME.Width = 400
        '
        'DgQTY
        '
        Me.DgQTY.DataPropertyName = "QTY"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgQTY.DefaultCellStyle = DataGridViewCellStyle3
        Me.DgQTY.HeaderText = "Quantity"
        Me.DgQTY.Name = "DgQTY"
        Me.DgQTY.ReadOnly = True
        Me.DgQTY.Width = 80
        '
        'DgRATE
        '
        Me.DgRATE.DataPropertyName = "RATE"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgRATE.DefaultCellStyle = DataGridViewCellStyle4
        Me.DgRATE.HeaderText = "Rate/Unit"
        Me.DgRATE.Name = "DgRATE"
        Me.DgRATE.ReadOnly = True
        Me.DgRATE.Width = 80
        '
        'DgGTOTAL
        '
        Me.DgGTOTAL.DataPropertyName = "GTOT1"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGTOTAL.DefaultCellStyle = DataGridViewCellStyle5
        Me.DgGTOTAL.HeaderText = "Total"
        Me.DgGTOTAL.Name = "DgGTOTAL"
        Me.DgGTOTAL.ReadOnly = True
        '
        'DgGGOODS
        '
        Me.DgGGOODS.DataPropertyName = "GOODS"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGGOODS.DefaultCellStyle = DataGridViewCellStyle6
        Me.DgGGOODS.HeaderText = "Goods ID"
        Me.DgGGOODS.Name = "DgGGOODS"
        Me.DgGGOODS.ReadOnly = True
        Me.DgGGOODS.Width = 5
        '
        'DgGSRNO
        '
        Me.DgGSRNO.DataPropertyName = "SRNO"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGSRNO.DefaultCellStyle = DataGridViewCellStyle7
        Me.DgGSRNO.HeaderText = "Srno"
        Me.DgGSRNO.Name = "DgGSRNO"
        Me.DgGSRNO.ReadOnly = True
        Me.DgGSRNO.Width = 5
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(5, 437)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(41, 13)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "Search"
        '
        'BtnGNew
        '
        Me.BtnGNew.Location = New System.Drawing.Point(483, 435)
        Me.BtnGNew.Name = "BtnGNew"
        Me.BtnGNew.Size = New System.Drawing.Size(56, 40)
        Me.BtnGNew.TabIndex = 1
        Me.BtnGNew.Text = "F2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&New"
        '
        'BtnGMod
        '
        Me.BtnGMod.Location = New System.Drawing.Point(546, 435)
        Me.BtnGMod.Name = "BtnGMod"
        Me.BtnGMod.Size = New System.Drawing.Size(56, 40)
        Me.BtnGMod.TabIndex = 2
        Me.BtnGMod.Text = "F3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Modify"
        '
        'BtnGRem
        '
        Me.BtnGRem.Location = New System.Drawing.Point(609, 435)
        Me.BtnGRem.Name = "BtnGRem"
        Me.BtnGRem.Size = New System.Drawing.Size(62, 40)
        Me.BtnGRem.TabIndex = 3
        Me.BtnGRem.Text = "F4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Remove"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(254, 431)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 21)
        Me.Label1.TabIndex = 655
        Me.Label1.Text = "Count"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlGoodEntry
        '
        Me.PnlGoodEntry.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlGoodEntry.Controls.Add(Me.TxtGroup)
        Me.PnlGoodEntry.Controls.Add(Me.LblGroup)
        Me.PnlGoodEntry.Controls.Add(Me.DtDateCol)
        Me.PnlGoodEntry.Controls.Add(Me.TxtCh3)
        Me.PnlGoodEntry.Controls.Add(Me.LblCh3)
        Me.PnlGoodEntry.Controls.Add(Me.LblCh2)
        Me.PnlGoodEntry.Controls.Add(Me.BtnLotDet)
        Me.PnlGoodEntry.Controls.Add(Me.PnlGarm)
        Me.PnlGoodEntry.Controls.Add(Me.TxtGTOTAL)
        Me.PnlGoodEntry.Controls.Add(Me.LblNewMod)
        Me.PnlGoodEntry.Controls.Add(Me.DtGDate)
        Me.PnlGoodEntry.Controls.Add(Me.Label19)
        Me.PnlGoodEntry.Controls.Add(Me.BtnGSave)
        Me.PnlGoodEntry.Controls.Add(Me.BtnGBack)
        Me.PnlGoodEntry.Controls.Add(Me.Label12)
        Me.PnlGoodEntry.Controls.Add(Me.LblQTY)
        Me.PnlGoodEntry.Controls.Add(Me.TxtQTY)
        Me.PnlGoodEntry.Controls.Add(Me.TxtRATE)
        Me.PnlGoodEntry.Controls.Add(Me.TxtGoods)
        Me.PnlGoodEntry.Controls.Add(Me.RdRate)
        Me.PnlGoodEntry.Controls.Add(Me.RdValue)
        Me.PnlGoodEntry.Controls.Add(Me.TxtCh2)
        Me.PnlGoodEntry.DataFromGrid = False
        Me.PnlGoodEntry.DbFieldNames = Nothing
        Me.PnlGoodEntry.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        Me.PnlGoodEntry.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MsAccess
        Me.PnlGoodEntry.DbTableName = "GOODDET"
        Me.PnlGoodEntry.DesignChngOn = False
        Me.PnlGoodEntry.Location = New System.Drawing.Point(4, 232)
        Me.PnlGoodEntry.Name = "PnlGoodEntry"
        Me.PnlGoodEntry.Size = New System.Drawing.Size(795, 282)
        Me.PnlGoodEntry.TabIndex = 106
        Me.PnlGoodEntry.Visible = False
        '
        'DtDateCol
        '
        Me.DtDateCol.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtDateCol.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtDateCol.ActiveForeColor = System.Drawing.Color.Red
        Me.DtDateCol.AllowBlank = True
        Me.DtDateCol.CalOnUp = True
        Me.DtDateCol.calVisible = True
        Me.DtDateCol.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtDateCol.ForeColor = System.Drawing.Color.Black
        Me.DtDateCol.InActiveBackColor = System.Drawing.Color.White
        Me.DtDateCol.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtDateCol.InActiveForeColor = System.Drawing.Color.Black
        Me.DtDateCol.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtDateCol.Location = New System.Drawing.Point(396, 219)
        Me.DtDateCol.Mask = "00/00/0000"
        Me.DtDateCol.MaxDate = New Date(CType(0, Long))
        Me.DtDateCol.MinDate = New Date(CType(0, Long))
        Me.DtDateCol.Name = "DtDateCol"
        Me.DtDateCol.ShowCalButton = True
        Me.DtDateCol.Size = New System.Drawing.Size(69, 21)
        Me.DtDateCol.TabIndex = 14
        Me.DtDateCol.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtDateCol.ToolTipText = "Invalid Date !!"
        Me.DtDateCol.ValidatingType = GetType(Date)
        Me.DtDateCol.Visible = False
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
        Me.TxtCh3.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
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
        Me.TxtCh3.Location = New System.Drawing.Point(396, 219)
        Me.TxtCh3.MaxValue = 999999999999999.0R
        Me.TxtCh3.MinValue = 0.0R
        Me.TxtCh3.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.PropFlag
        Me.TxtCh3.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.No
        Me.TxtCh3.Name = "TxtCh3"
        Me.TxtCh3.OpenHelpUp = False
        Me.TxtCh3.PinCode = False
        Me.TxtCh3.Size = New System.Drawing.Size(159, 21)
        Me.TxtCh3.TabIndex = 14
        Me.TxtCh3.TableName = ""
        Me.TxtCh3.Visible = False
        '
        'LblCh3
        '
        Me.LblCh3.BackColor = System.Drawing.Color.Transparent
        Me.LblCh3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCh3.Location = New System.Drawing.Point(306, 222)
        Me.LblCh3.Name = "LblCh3"
        Me.LblCh3.Size = New System.Drawing.Size(84, 15)
        Me.LblCh3.TabIndex = 677
        Me.LblCh3.Text = "Label-2"
        Me.LblCh3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblCh3.Visible = False
        '
        'LblCh2
        '
        Me.LblCh2.BackColor = System.Drawing.Color.Transparent
        Me.LblCh2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCh2.Location = New System.Drawing.Point(306, 194)
        Me.LblCh2.Name = "LblCh2"
        Me.LblCh2.Size = New System.Drawing.Size(84, 15)
        Me.LblCh2.TabIndex = 676
        Me.LblCh2.Text = "Label-1"
        Me.LblCh2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblCh2.Visible = False
        '
        'BtnLotDet
        '
        Me.BtnLotDet.BackColor = System.Drawing.Color.LightCyan
        Me.BtnLotDet.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnLotDet.FlatAppearance.BorderSize = 2
        Me.BtnLotDet.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnLotDet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnLotDet.ImageKey = "(none)"
        Me.BtnLotDet.Location = New System.Drawing.Point(580, 211)
        Me.BtnLotDet.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnLotDet.Name = "BtnLotDet"
        Me.BtnLotDet.Size = New System.Drawing.Size(87, 46)
        Me.BtnLotDet.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Quick
        Me.BtnLotDet.TabIndex = 467
        Me.BtnLotDet.Text = "LOT DETAIL" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F7"
        Me.BtnLotDet.UseVisualStyleBackColor = False
        Me.BtnLotDet.Visible = False
        '
        'PnlGarm
        '
        Me.PnlGarm.Controls.Add(Me.TxtQ10)
        Me.PnlGarm.Controls.Add(Me.TxtQ9)
        Me.PnlGarm.Controls.Add(Me.TxtQ8)
        Me.PnlGarm.Controls.Add(Me.TxtQ7)
        Me.PnlGarm.Controls.Add(Me.TxtQ6)
        Me.PnlGarm.Controls.Add(Me.TxtQ5)
        Me.PnlGarm.Controls.Add(Me.TxtQ4)
        Me.PnlGarm.Controls.Add(Me.TxtQ3)
        Me.PnlGarm.Controls.Add(Me.TxtQ2)
        Me.PnlGarm.Controls.Add(Me.TxtQ1)
        Me.PnlGarm.Controls.Add(Me.LblGQ10)
        Me.PnlGarm.Controls.Add(Me.LblGQ9)
        Me.PnlGarm.Controls.Add(Me.LblGQ8)
        Me.PnlGarm.Controls.Add(Me.LblGQ7)
        Me.PnlGarm.Controls.Add(Me.LblGQ6)
        Me.PnlGarm.Controls.Add(Me.LblGQ5)
        Me.PnlGarm.Controls.Add(Me.LblGQ4)
        Me.PnlGarm.Controls.Add(Me.LblGQ3)
        Me.PnlGarm.Controls.Add(Me.LblGQ2)
        Me.PnlGarm.Controls.Add(Me.LblGQ1)
        Me.PnlGarm.Location = New System.Drawing.Point(184, 111)
        Me.PnlGarm.Name = "PnlGarm"
        Me.PnlGarm.Size = New System.Drawing.Size(499, 46)
        Me.PnlGarm.TabIndex = 3
        Me.PnlGarm.Visible = False
        '
        'TxtQ10
        '
        Me.TxtQ10.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtQ10.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ10.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ10.AllowHelp = False
        Me.TxtQ10.AllowsNegative = False
        Me.TxtQ10.AllowsSpaces = True
        Me.TxtQ10.AllowType = False
        Me.TxtQ10.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.TxtQ10.CharCase = True
        Me.TxtQ10.conStr = Nothing
        Me.TxtQ10.DecimalsPlaces = CType(0, Short)
        Me.TxtQ10.EnableHelpButton = False
        Me.TxtQ10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtQ10.ForeColor = System.Drawing.Color.Black
        Me.TxtQ10.HasParentCntrl = True
        Me.TxtQ10.HelpFieldName = ""
        Me.TxtQ10.HelpImage = Nothing
        Me.TxtQ10.HelpKeyField = ""
        Me.TxtQ10.InActiveBackColor = System.Drawing.Color.White
        Me.TxtQ10.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ10.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ10.Location = New System.Drawing.Point(450, 21)
        Me.TxtQ10.MaxLength = 5
        Me.TxtQ10.MaxValue = 999999999999999.0R
        Me.TxtQ10.MinValue = 0.0R
        Me.TxtQ10.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.noFlag
        Me.TxtQ10.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.No
        Me.TxtQ10.Name = "TxtQ10"
        Me.TxtQ10.OpenHelpUp = False
        Me.TxtQ10.PinCode = False
        Me.TxtQ10.Size = New System.Drawing.Size(41, 21)
        Me.TxtQ10.TabIndex = 406
        Me.TxtQ10.TableName = ""
        Me.TxtQ10.Text = "0"
        Me.TxtQ10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtQ9
        '
        Me.TxtQ9.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtQ9.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ9.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ9.AllowHelp = False
        Me.TxtQ9.AllowsNegative = False
        Me.TxtQ9.AllowsSpaces = True
        Me.TxtQ9.AllowType = False
        Me.TxtQ9.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.TxtQ9.CharCase = True
        Me.TxtQ9.conStr = Nothing
        Me.TxtQ9.DecimalsPlaces = CType(0, Short)
        Me.TxtQ9.EnableHelpButton = False
        Me.TxtQ9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtQ9.ForeColor = System.Drawing.Color.Black
        Me.TxtQ9.HasParentCntrl = True
        Me.TxtQ9.HelpFieldName = ""
        Me.TxtQ9.HelpImage = Nothing
        Me.TxtQ9.HelpKeyField = ""
        Me.TxtQ9.InActiveBackColor = System.Drawing.Color.White
        Me.TxtQ9.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ9.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ9.Location = New System.Drawing.Point(398, 21)
        Me.TxtQ9.MaxLength = 5
        Me.TxtQ9.MaxValue = 999999999999999.0R
        Me.TxtQ9.MinValue = 0.0R
        Me.TxtQ9.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.noFlag
        Me.TxtQ9.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.No
        Me.TxtQ9.Name = "TxtQ9"
        Me.TxtQ9.OpenHelpUp = False
        Me.TxtQ9.PinCode = False
        Me.TxtQ9.Size = New System.Drawing.Size(41, 21)
        Me.TxtQ9.TabIndex = 405
        Me.TxtQ9.TableName = ""
        Me.TxtQ9.Text = "0"
        Me.TxtQ9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtQ8
        '
        Me.TxtQ8.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtQ8.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ8.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ8.AllowHelp = False
        Me.TxtQ8.AllowsNegative = False
        Me.TxtQ8.AllowsSpaces = True
        Me.TxtQ8.AllowType = False
        Me.TxtQ8.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.TxtQ8.CharCase = True
        Me.TxtQ8.conStr = Nothing
        Me.TxtQ8.DecimalsPlaces = CType(0, Short)
        Me.TxtQ8.EnableHelpButton = False
        Me.TxtQ8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtQ8.ForeColor = System.Drawing.Color.Black
        Me.TxtQ8.HasParentCntrl = True
        Me.TxtQ8.HelpFieldName = ""
        Me.TxtQ8.HelpImage = Nothing
        Me.TxtQ8.HelpKeyField = ""
        Me.TxtQ8.InActiveBackColor = System.Drawing.Color.White
        Me.TxtQ8.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ8.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ8.Location = New System.Drawing.Point(349, 21)
        Me.TxtQ8.MaxLength = 5
        Me.TxtQ8.MaxValue = 999999999999999.0R
        Me.TxtQ8.MinValue = 0.0R
        Me.TxtQ8.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.noFlag
        Me.TxtQ8.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.No
        Me.TxtQ8.Name = "TxtQ8"
        Me.TxtQ8.OpenHelpUp = False
        Me.TxtQ8.PinCode = False
        Me.TxtQ8.Size = New System.Drawing.Size(41, 21)
        Me.TxtQ8.TabIndex = 404
        Me.TxtQ8.TableName = ""
        Me.TxtQ8.Text = "0"
        Me.TxtQ8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtQ7
        '
        Me.TxtQ7.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtQ7.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ7.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ7.AllowHelp = False
        Me.TxtQ7.AllowsNegative = False
        Me.TxtQ7.AllowsSpaces = True
        Me.TxtQ7.AllowType = False
        Me.TxtQ7.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.TxtQ7.CharCase = True
        Me.TxtQ7.conStr = Nothing
        Me.TxtQ7.DecimalsPlaces = CType(0, Short)
        Me.TxtQ7.EnableHelpButton = False
        Me.TxtQ7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtQ7.ForeColor = System.Drawing.Color.Black
        Me.TxtQ7.HasParentCntrl = True
        Me.TxtQ7.HelpFieldName = ""
        Me.TxtQ7.HelpImage = Nothing
        Me.TxtQ7.HelpKeyField = ""
        Me.TxtQ7.InActiveBackColor = System.Drawing.Color.White
        Me.TxtQ7.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ7.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ7.Location = New System.Drawing.Point(300, 21)
        Me.TxtQ7.MaxLength = 5
        Me.TxtQ7.MaxValue = 999999999999999.0R
        Me.TxtQ7.MinValue = 0.0R
        Me.TxtQ7.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.noFlag
        Me.TxtQ7.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.No
        Me.TxtQ7.Name = "TxtQ7"
        Me.TxtQ7.OpenHelpUp = False
        Me.TxtQ7.PinCode = False
        Me.TxtQ7.Size = New System.Drawing.Size(41, 21)
        Me.TxtQ7.TabIndex = 403
        Me.TxtQ7.TableName = ""
        Me.TxtQ7.Text = "0"
        Me.TxtQ7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtQ6
        '
        Me.TxtQ6.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtQ6.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ6.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ6.AllowHelp = False
        Me.TxtQ6.AllowsNegative = False
        Me.TxtQ6.AllowsSpaces = True
        Me.TxtQ6.AllowType = False
        Me.TxtQ6.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.TxtQ6.CharCase = True
        Me.TxtQ6.conStr = Nothing
        Me.TxtQ6.DecimalsPlaces = CType(0, Short)
        Me.TxtQ6.EnableHelpButton = False
        Me.TxtQ6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtQ6.ForeColor = System.Drawing.Color.Black
        Me.TxtQ6.HasParentCntrl = True
        Me.TxtQ6.HelpFieldName = ""
        Me.TxtQ6.HelpImage = Nothing
        Me.TxtQ6.HelpKeyField = ""
        Me.TxtQ6.InActiveBackColor = System.Drawing.Color.White
        Me.TxtQ6.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ6.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ6.Location = New System.Drawing.Point(251, 21)
        Me.TxtQ6.MaxLength = 5
        Me.TxtQ6.MaxValue = 999999999999999.0R
        Me.TxtQ6.MinValue = 0.0R
        Me.TxtQ6.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.noFlag
        Me.TxtQ6.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.No
        Me.TxtQ6.Name = "TxtQ6"
        Me.TxtQ6.OpenHelpUp = False
        Me.TxtQ6.PinCode = False
        Me.TxtQ6.Size = New System.Drawing.Size(41, 21)
        Me.TxtQ6.TabIndex = 402
        Me.TxtQ6.TableName = ""
        Me.TxtQ6.Text = "0"
        Me.TxtQ6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtQ5
        '
        Me.TxtQ5.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtQ5.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ5.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ5.AllowHelp = False
        Me.TxtQ5.AllowsNegative = False
        Me.TxtQ5.AllowsSpaces = True
        Me.TxtQ5.AllowType = False
        Me.TxtQ5.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.TxtQ5.CharCase = True
        Me.TxtQ5.conStr = Nothing
        Me.TxtQ5.DecimalsPlaces = CType(0, Short)
        Me.TxtQ5.EnableHelpButton = False
        Me.TxtQ5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtQ5.ForeColor = System.Drawing.Color.Black
        Me.TxtQ5.HasParentCntrl = True
        Me.TxtQ5.HelpFieldName = ""
        Me.TxtQ5.HelpImage = Nothing
        Me.TxtQ5.HelpKeyField = ""
        Me.TxtQ5.InActiveBackColor = System.Drawing.Color.White
        Me.TxtQ5.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ5.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ5.Location = New System.Drawing.Point(202, 21)
        Me.TxtQ5.MaxLength = 5
        Me.TxtQ5.MaxValue = 999999999999999.0R
        Me.TxtQ5.MinValue = 0.0R
        Me.TxtQ5.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.noFlag
        Me.TxtQ5.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.No
        Me.TxtQ5.Name = "TxtQ5"
        Me.TxtQ5.OpenHelpUp = False
        Me.TxtQ5.PinCode = False
        Me.TxtQ5.Size = New System.Drawing.Size(41, 21)
        Me.TxtQ5.TabIndex = 401
        Me.TxtQ5.TableName = ""
        Me.TxtQ5.Text = "0"
        Me.TxtQ5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtQ4
        '
        Me.TxtQ4.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtQ4.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ4.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ4.AllowHelp = False
        Me.TxtQ4.AllowsNegative = False
        Me.TxtQ4.AllowsSpaces = True
        Me.TxtQ4.AllowType = False
        Me.TxtQ4.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.TxtQ4.CharCase = True
        Me.TxtQ4.conStr = Nothing
        Me.TxtQ4.DecimalsPlaces = CType(0, Short)
        Me.TxtQ4.EnableHelpButton = False
        Me.TxtQ4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtQ4.ForeColor = System.Drawing.Color.Black
        Me.TxtQ4.HasParentCntrl = True
        Me.TxtQ4.HelpFieldName = ""
        Me.TxtQ4.HelpImage = Nothing
        Me.TxtQ4.HelpKeyField = ""
        Me.TxtQ4.InActiveBackColor = System.Drawing.Color.White
        Me.TxtQ4.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ4.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ4.Location = New System.Drawing.Point(153, 21)
        Me.TxtQ4.MaxLength = 5
        Me.TxtQ4.MaxValue = 999999999999999.0R
        Me.TxtQ4.MinValue = 0.0R
        Me.TxtQ4.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.noFlag
        Me.TxtQ4.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.No
        Me.TxtQ4.Name = "TxtQ4"
        Me.TxtQ4.OpenHelpUp = False
        Me.TxtQ4.PinCode = False
        Me.TxtQ4.Size = New System.Drawing.Size(41, 21)
        Me.TxtQ4.TabIndex = 400
        Me.TxtQ4.TableName = ""
        Me.TxtQ4.Text = "0"
        Me.TxtQ4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtQ3
        '
        Me.TxtQ3.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtQ3.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ3.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ3.AllowHelp = False
        Me.TxtQ3.AllowsNegative = False
        Me.TxtQ3.AllowsSpaces = True
        Me.TxtQ3.AllowType = False
        Me.TxtQ3.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.TxtQ3.CharCase = True
        Me.TxtQ3.conStr = Nothing
        Me.TxtQ3.DecimalsPlaces = CType(0, Short)
        Me.TxtQ3.EnableHelpButton = False
        Me.TxtQ3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtQ3.ForeColor = System.Drawing.Color.Black
        Me.TxtQ3.HasParentCntrl = True
        Me.TxtQ3.HelpFieldName = ""
        Me.TxtQ3.HelpImage = Nothing
        Me.TxtQ3.HelpKeyField = ""
        Me.TxtQ3.InActiveBackColor = System.Drawing.Color.White
        Me.TxtQ3.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ3.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ3.Location = New System.Drawing.Point(104, 21)
        Me.TxtQ3.MaxLength = 5
        Me.TxtQ3.MaxValue = 999999999999999.0R
        Me.TxtQ3.MinValue = 0.0R
        Me.TxtQ3.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.noFlag
        Me.TxtQ3.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.No
        Me.TxtQ3.Name = "TxtQ3"
        Me.TxtQ3.OpenHelpUp = False
        Me.TxtQ3.PinCode = False
        Me.TxtQ3.Size = New System.Drawing.Size(41, 21)
        Me.TxtQ3.TabIndex = 399
        Me.TxtQ3.TableName = ""
        Me.TxtQ3.Text = "0"
        Me.TxtQ3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtQ2
        '
        Me.TxtQ2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtQ2.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ2.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ2.AllowHelp = False
        Me.TxtQ2.AllowsNegative = False
        Me.TxtQ2.AllowsSpaces = True
        Me.TxtQ2.AllowType = False
        Me.TxtQ2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.TxtQ2.CharCase = True
        Me.TxtQ2.conStr = Nothing
        Me.TxtQ2.DecimalsPlaces = CType(0, Short)
        Me.TxtQ2.EnableHelpButton = False
        Me.TxtQ2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtQ2.ForeColor = System.Drawing.Color.Black
        Me.TxtQ2.HasParentCntrl = True
        Me.TxtQ2.HelpFieldName = ""
        Me.TxtQ2.HelpImage = Nothing
        Me.TxtQ2.HelpKeyField = ""
        Me.TxtQ2.InActiveBackColor = System.Drawing.Color.White
        Me.TxtQ2.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ2.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ2.Location = New System.Drawing.Point(55, 21)
        Me.TxtQ2.MaxLength = 5
        Me.TxtQ2.MaxValue = 999999999999999.0R
        Me.TxtQ2.MinValue = 0.0R
        Me.TxtQ2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.noFlag
        Me.TxtQ2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.No
        Me.TxtQ2.Name = "TxtQ2"
        Me.TxtQ2.OpenHelpUp = False
        Me.TxtQ2.PinCode = False
        Me.TxtQ2.Size = New System.Drawing.Size(41, 21)
        Me.TxtQ2.TabIndex = 398
        Me.TxtQ2.TableName = ""
        Me.TxtQ2.Text = "0"
        Me.TxtQ2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtQ1
        '
        Me.TxtQ1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtQ1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ1.AllowHelp = False
        Me.TxtQ1.AllowsNegative = False
        Me.TxtQ1.AllowsSpaces = True
        Me.TxtQ1.AllowType = False
        Me.TxtQ1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.TxtQ1.CharCase = True
        Me.TxtQ1.conStr = Nothing
        Me.TxtQ1.DecimalsPlaces = CType(0, Short)
        Me.TxtQ1.EnableHelpButton = False
        Me.TxtQ1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtQ1.ForeColor = System.Drawing.Color.Black
        Me.TxtQ1.HasParentCntrl = True
        Me.TxtQ1.HelpFieldName = ""
        Me.TxtQ1.HelpImage = Nothing
        Me.TxtQ1.HelpKeyField = ""
        Me.TxtQ1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtQ1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtQ1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtQ1.Location = New System.Drawing.Point(6, 21)
        Me.TxtQ1.MaxLength = 5
        Me.TxtQ1.MaxValue = 999999999999999.0R
        Me.TxtQ1.MinValue = 0.0R
        Me.TxtQ1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.noFlag
        Me.TxtQ1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.No
        Me.TxtQ1.Name = "TxtQ1"
        Me.TxtQ1.OpenHelpUp = False
        Me.TxtQ1.PinCode = False
        Me.TxtQ1.Size = New System.Drawing.Size(41, 21)
        Me.TxtQ1.TabIndex = 397
        Me.TxtQ1.TableName = ""
        Me.TxtQ1.Text = "0"
        Me.TxtQ1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblGQ10
        '
        Me.LblGQ10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGQ10.Location = New System.Drawing.Point(450, 5)
        Me.LblGQ10.Name = "LblGQ10"
        Me.LblGQ10.Size = New System.Drawing.Size(41, 15)
        Me.LblGQ10.TabIndex = 387
        Me.LblGQ10.Text = "Q-10"
        Me.LblGQ10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblGQ9
        '
        Me.LblGQ9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGQ9.Location = New System.Drawing.Point(398, 4)
        Me.LblGQ9.Name = "LblGQ9"
        Me.LblGQ9.Size = New System.Drawing.Size(41, 15)
        Me.LblGQ9.TabIndex = 385
        Me.LblGQ9.Text = "Q-9"
        Me.LblGQ9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblGQ8
        '
        Me.LblGQ8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGQ8.Location = New System.Drawing.Point(349, 4)
        Me.LblGQ8.Name = "LblGQ8"
        Me.LblGQ8.Size = New System.Drawing.Size(41, 15)
        Me.LblGQ8.TabIndex = 383
        Me.LblGQ8.Text = "Q-8"
        Me.LblGQ8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblGQ7
        '
        Me.LblGQ7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGQ7.Location = New System.Drawing.Point(300, 4)
        Me.LblGQ7.Name = "LblGQ7"
        Me.LblGQ7.Size = New System.Drawing.Size(41, 15)
        Me.LblGQ7.TabIndex = 381
        Me.LblGQ7.Text = "Q-7"
        Me.LblGQ7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblGQ6
        '
        Me.LblGQ6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGQ6.Location = New System.Drawing.Point(251, 4)
        Me.LblGQ6.Name = "LblGQ6"
        Me.LblGQ6.Size = New System.Drawing.Size(41, 15)
        Me.LblGQ6.TabIndex = 379
        Me.LblGQ6.Text = "Q-6"
        Me.LblGQ6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblGQ5
        '
        Me.LblGQ5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGQ5.Location = New System.Drawing.Point(202, 4)
        Me.LblGQ5.Name = "LblGQ5"
        Me.LblGQ5.Size = New System.Drawing.Size(41, 15)
        Me.LblGQ5.TabIndex = 377
        Me.LblGQ5.Text = "Q-5"
        Me.LblGQ5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblGQ4
        '
        Me.LblGQ4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGQ4.Location = New System.Drawing.Point(153, 4)
        Me.LblGQ4.Name = "LblGQ4"
        Me.LblGQ4.Size = New System.Drawing.Size(41, 15)
        Me.LblGQ4.TabIndex = 375
        Me.LblGQ4.Text = "Q-4"
        Me.LblGQ4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblGQ3
        '
        Me.LblGQ3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGQ3.Location = New System.Drawing.Point(104, 4)
        Me.LblGQ3.Name = "LblGQ3"
        Me.LblGQ3.Size = New System.Drawing.Size(41, 15)
        Me.LblGQ3.TabIndex = 373
        Me.LblGQ3.Text = "Q-3"
        Me.LblGQ3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblGQ2
        '
        Me.LblGQ2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGQ2.Location = New System.Drawing.Point(55, 4)
        Me.LblGQ2.Name = "LblGQ2"
        Me.LblGQ2.Size = New System.Drawing.Size(41, 15)
        Me.LblGQ2.TabIndex = 371
        Me.LblGQ2.Text = "Q-2"
        Me.LblGQ2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblGQ1
        '
        Me.LblGQ1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGQ1.Location = New System.Drawing.Point(6, 4)
        Me.LblGQ1.Name = "LblGQ1"
        Me.LblGQ1.Size = New System.Drawing.Size(41, 15)
        Me.LblGQ1.TabIndex = 369
        Me.LblGQ1.Text = "Q-1"
        Me.LblGQ1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.TxtGTOTAL.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.TxtGTOTAL.BackColor = System.Drawing.Color.White
        Me.TxtGTOTAL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtGTOTAL.CharCase = False
        Me.TxtGTOTAL.conStr = Nothing
        Me.TxtGTOTAL.DecimalsPlaces = CType(3, Short)
        Me.TxtGTOTAL.Enabled = False
        Me.TxtGTOTAL.EnableHelpButton = False
        Me.TxtGTOTAL.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGTOTAL.ForeColor = System.Drawing.Color.Black
        Me.TxtGTOTAL.HasParentCntrl = True
        Me.TxtGTOTAL.HelpFieldName = ""
        Me.TxtGTOTAL.HelpImage = Nothing
        Me.TxtGTOTAL.HelpKeyField = ""
        Me.TxtGTOTAL.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGTOTAL.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGTOTAL.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGTOTAL.Location = New System.Drawing.Point(184, 218)
        Me.TxtGTOTAL.MaxValue = 999999999999999.0R
        Me.TxtGTOTAL.MinValue = 0.0R
        Me.TxtGTOTAL.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.noFlag
        Me.TxtGTOTAL.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.No
        Me.TxtGTOTAL.Name = "TxtGTOTAL"
        Me.TxtGTOTAL.OpenHelpUp = False
        Me.TxtGTOTAL.PinCode = False
        Me.TxtGTOTAL.Size = New System.Drawing.Size(102, 22)
        Me.TxtGTOTAL.TabIndex = 8
        Me.TxtGTOTAL.TableName = ""
        Me.TxtGTOTAL.Text = "0"
        Me.TxtGTOTAL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblNewMod
        '
        Me.LblNewMod.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblNewMod.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNewMod.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblNewMod.Location = New System.Drawing.Point(533, 8)
        Me.LblNewMod.Name = "LblNewMod"
        Me.LblNewMod.Size = New System.Drawing.Size(64, 40)
        Me.LblNewMod.TabIndex = 279
        Me.LblNewMod.Text = "NEW ENTRY"
        Me.LblNewMod.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DtGDate
        '
        Me.DtGDate.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtGDate.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtGDate.ActiveForeColor = System.Drawing.Color.Red
        Me.DtGDate.AllowBlank = True
        Me.DtGDate.CalOnUp = True
        Me.DtGDate.calVisible = True
        Me.DtGDate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtGDate.ForeColor = System.Drawing.Color.Black
        Me.DtGDate.InActiveBackColor = System.Drawing.Color.White
        Me.DtGDate.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtGDate.InActiveForeColor = System.Drawing.Color.Black
        Me.DtGDate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtGDate.Location = New System.Drawing.Point(184, 27)
        Me.DtGDate.Mask = "00/00/0000"
        Me.DtGDate.MaxDate = New Date(CType(0, Long))
        Me.DtGDate.MinDate = New Date(CType(0, Long))
        Me.DtGDate.Name = "DtGDate"
        Me.DtGDate.ShowCalButton = True
        Me.DtGDate.Size = New System.Drawing.Size(69, 21)
        Me.DtGDate.TabIndex = 0
        Me.DtGDate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtGDate.ToolTipText = "Invalid Date !!"
        Me.DtGDate.ValidatingType = GetType(Date)
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(94, 88)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(81, 15)
        Me.Label19.TabIndex = 147
        Me.Label19.Text = "Goods Name"
        '
        'BtnGSave
        '
        Me.BtnGSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnGSave.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnGSave.FlatAppearance.BorderSize = 2
        Me.BtnGSave.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGSave.ForeColor = System.Drawing.Color.Maroon
        Me.BtnGSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnGSave.ImageKey = "(none)"
        Me.BtnGSave.Location = New System.Drawing.Point(674, 211)
        Me.BtnGSave.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnGSave.Name = "BtnGSave"
        Me.BtnGSave.Size = New System.Drawing.Size(75, 46)
        Me.BtnGSave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Quick
        Me.BtnGSave.TabIndex = 15
        Me.BtnGSave.Text = "Save" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F10"
        Me.BtnGSave.UseVisualStyleBackColor = False
        '
        'BtnGBack
        '
        Me.BtnGBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnGBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnGBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnGBack.FlatAppearance.BorderSize = 2
        Me.BtnGBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGBack.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnGBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnGBack.ImageKey = "(none)"
        Me.BtnGBack.Location = New System.Drawing.Point(18, 218)
        Me.BtnGBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnGBack.Name = "BtnGBack"
        Me.BtnGBack.Size = New System.Drawing.Size(49, 39)
        Me.BtnGBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Quick
        Me.BtnGBack.TabIndex = 16
        Me.BtnGBack.Text = "Back" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Esc."
        Me.BtnGBack.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(94, 28)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(33, 15)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "Date"
        '
        'LblQTY
        '
        Me.LblQTY.AutoSize = True
        Me.LblQTY.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblQTY.Location = New System.Drawing.Point(94, 167)
        Me.LblQTY.Name = "LblQTY"
        Me.LblQTY.Size = New System.Drawing.Size(51, 15)
        Me.LblQTY.TabIndex = 18
        Me.LblQTY.Text = "Quantity"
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
        Me.TxtQTY.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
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
        Me.TxtQTY.Location = New System.Drawing.Point(184, 164)
        Me.TxtQTY.MaxValue = 999999999999999.0R
        Me.TxtQTY.MinValue = 0.0R
        Me.TxtQTY.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.noFlag
        Me.TxtQTY.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.No
        Me.TxtQTY.Name = "TxtQTY"
        Me.TxtQTY.OpenHelpUp = False
        Me.TxtQTY.PinCode = False
        Me.TxtQTY.Size = New System.Drawing.Size(67, 21)
        Me.TxtQTY.TabIndex = 4
        Me.TxtQTY.TableName = ""
        Me.TxtQTY.Text = "0"
        Me.TxtQTY.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        Me.TxtRATE.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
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
        Me.TxtRATE.Location = New System.Drawing.Point(184, 191)
        Me.TxtRATE.MaxValue = 999999999999999.0R
        Me.TxtRATE.MinValue = 0.0R
        Me.TxtRATE.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.noFlag
        Me.TxtRATE.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.No
        Me.TxtRATE.Name = "TxtRATE"
        Me.TxtRATE.OpenHelpUp = False
        Me.TxtRATE.PinCode = False
        Me.TxtRATE.Size = New System.Drawing.Size(67, 21)
        Me.TxtRATE.TabIndex = 6
        Me.TxtRATE.TableName = ""
        Me.TxtRATE.Text = "0"
        Me.TxtRATE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtGoods
        '
        Me.TxtGoods.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGoods.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGoods.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGoods.AllowHelp = False
        Me.TxtGoods.AllowsNegative = False
        Me.TxtGoods.AllowsSpaces = True
        Me.TxtGoods.AllowType = False
        Me.TxtGoods.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.TxtGoods.BackColor = System.Drawing.Color.White
        Me.TxtGoods.BlankRowAdd = False
        Me.TxtGoods.CharCase = True
        Me.TxtGoods.ChkAll = Nothing
        Me.TxtGoods.conStr = Nothing
        Me.TxtGoods.DbCondition = "GTYPE=0"
        Me.TxtGoods.DbFieldNames = New String() {"NAME", "GCODE", "GTYPESTR", "GSTRT", "DETAIL", "TYPE", "UTYPE", "SRNO"}
        Me.TxtGoods.DbFieldWidth = New Integer() {300, 100, 100, 50, 150, 50, 50, 50}
        Me.TxtGoods.DbGridHeadText = New String() {"Goods", "Code", "Type", "GST @", "Detail", "Type", "UType", "Srno"}
        Me.TxtGoods.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtGoods.DbSourceFile = "ACCDATA.mdb"
        Me.TxtGoods.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MsAccess2007
        Me.TxtGoods.DbTableName = "GGOODS"
        Me.TxtGoods.DecimalsPlaces = CType(0, Short)
        Me.TxtGoods.EnableHelpButton = False
        Me.TxtGoods.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGoods.ForeColor = System.Drawing.Color.Black
        Me.TxtGoods.GrdHlp = Nothing
        Me.TxtGoods.GridAllowSorted = True
        Me.TxtGoods.HasParentCntrl = True
        Me.TxtGoods.HelpFieldName = ""
        Me.TxtGoods.HelpImage = Nothing
        Me.TxtGoods.HelpKeyField = ""
        Me.TxtGoods.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGoods.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGoods.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGoods.Location = New System.Drawing.Point(184, 86)
        Me.TxtGoods.MaxLength = 30
        Me.TxtGoods.MaxValue = 999999999999999.0R
        Me.TxtGoods.MinValue = 0.0R
        Me.TxtGoods.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.PropFlag
        Me.TxtGoods.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.No
        Me.TxtGoods.Name = "TxtGoods"
        Me.TxtGoods.OpenHelpUp = False
        Me.TxtGoods.PinCode = False
        Me.TxtGoods.ReadOnly = True
        Me.TxtGoods.Size = New System.Drawing.Size(499, 21)
        Me.TxtGoods.TabIndex = 2
        Me.TxtGoods.TableName = ""
        Me.TxtGoods.TxtSearch = Nothing
        '
        'RdRate
        '
        Me.RdRate.AutoSize = True
        Me.RdRate.Checked = True
        Me.RdRate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdRate.Location = New System.Drawing.Point(94, 192)
        Me.RdRate.Name = "RdRate"
        Me.RdRate.Size = New System.Drawing.Size(76, 19)
        Me.RdRate.TabIndex = 5
        Me.RdRate.TabStop = True
        Me.RdRate.Text = "Rate/Unit"
        Me.RdRate.UseVisualStyleBackColor = True
        '
        'RdValue
        '
        Me.RdValue.AutoSize = True
        Me.RdValue.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdValue.Location = New System.Drawing.Point(94, 220)
        Me.RdValue.Name = "RdValue"
        Me.RdValue.Size = New System.Drawing.Size(55, 19)
        Me.RdValue.TabIndex = 7
        Me.RdValue.Text = "Value"
        Me.RdValue.UseVisualStyleBackColor = True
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
        Me.TxtCh2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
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
        Me.TxtCh2.Location = New System.Drawing.Point(396, 191)
        Me.TxtCh2.MaxValue = 999999999999999.0R
        Me.TxtCh2.MinValue = 0.0R
        Me.TxtCh2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.PropFlag
        Me.TxtCh2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.No
        Me.TxtCh2.Name = "TxtCh2"
        Me.TxtCh2.OpenHelpUp = False
        Me.TxtCh2.PinCode = False
        Me.TxtCh2.Size = New System.Drawing.Size(139, 21)
        Me.TxtCh2.TabIndex = 13
        Me.TxtCh2.TableName = ""
        Me.TxtCh2.Visible = False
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
        Me.btn_exit.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Quick
        Me.btn_exit.TabIndex = 100
        Me.btn_exit.TabStop = False
        Me.btn_exit.Text = "X"
        Me.btn_exit.UseVisualStyleBackColor = False
        '
        'PnlQDet
        '
        Me.PnlQDet.BackColor = System.Drawing.Color.Honeydew
        Me.PnlQDet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlQDet.Controls.Add(Me.BtnQdetBack)
        Me.PnlQDet.Controls.Add(Me.LblLotTitle)
        Me.PnlQDet.Controls.Add(Me.PnlLotGrid)
        Me.PnlQDet.Controls.Add(Me.PnlLEntry)
        Me.PnlQDet.Location = New System.Drawing.Point(4, 70)
        Me.PnlQDet.Name = "PnlQDet"
        Me.PnlQDet.Size = New System.Drawing.Size(795, 189)
        Me.PnlQDet.TabIndex = 596
        Me.PnlQDet.Visible = False
        '
        'BtnQdetBack
        '
        Me.BtnQdetBack.BackColor = System.Drawing.Color.White
        Me.BtnQdetBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnQdetBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnQdetBack.FlatAppearance.BorderSize = 2
        Me.BtnQdetBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnQdetBack.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnQdetBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnQdetBack.ImageKey = "(none)"
        Me.BtnQdetBack.Location = New System.Drawing.Point(649, 2)
        Me.BtnQdetBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnQdetBack.Name = "BtnQdetBack"
        Me.BtnQdetBack.Size = New System.Drawing.Size(138, 23)
        Me.BtnQdetBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Quick
        Me.BtnQdetBack.TabIndex = 3
        Me.BtnQdetBack.Text = "Esc. Back to Goods entry"
        Me.BtnQdetBack.UseVisualStyleBackColor = False
        '
        'LblLotTitle
        '
        Me.LblLotTitle.BackColor = System.Drawing.Color.LightCyan
        Me.LblLotTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblLotTitle.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLotTitle.Location = New System.Drawing.Point(0, 0)
        Me.LblLotTitle.Name = "LblLotTitle"
        Me.LblLotTitle.Size = New System.Drawing.Size(793, 25)
        Me.LblLotTitle.TabIndex = 462
        Me.LblLotTitle.Text = "LOTWISE GOODS DETAIL"
        Me.LblLotTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlLotGrid
        '
        Me.PnlLotGrid.BackColor = System.Drawing.Color.GhostWhite
        Me.PnlLotGrid.Controls.Add(Me.Label143)
        Me.PnlLotGrid.Controls.Add(Me.TxtTotLQty)
        Me.PnlLotGrid.Controls.Add(Me.Label144)
        Me.PnlLotGrid.Controls.Add(Me.BtnLNew)
        Me.PnlLotGrid.Controls.Add(Me.TxtLSearch)
        Me.PnlLotGrid.Controls.Add(Me.BtnQRem)
        Me.PnlLotGrid.Controls.Add(Me.DgLotDet)
        Me.PnlLotGrid.Controls.Add(Me.BtnLMod)
        Me.PnlLotGrid.DbFieldNames = Nothing
        Me.PnlLotGrid.DbPassword = ""
        Me.PnlLotGrid.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        Me.PnlLotGrid.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MsAccess
        Me.PnlLotGrid.DbTableName = "GQTYDET"
        Me.PnlLotGrid.DesignChngOn = False
        Me.PnlLotGrid.DGrdLst = Me.DgLotDet
        Me.PnlLotGrid.Location = New System.Drawing.Point(313, 28)
        Me.PnlLotGrid.Name = "PnlLotGrid"
        Me.PnlLotGrid.SetDbFldToQry = False
        Me.PnlLotGrid.Size = New System.Drawing.Size(486, 161)
        Me.PnlLotGrid.TabIndex = 1
        Me.PnlLotGrid.TabStop = True
        Me.PnlLotGrid.TxtSearch = Me.TxtLSearch
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label143.Location = New System.Drawing.Point(129, 136)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(29, 14)
        Me.Label143.TabIndex = 470
        Me.Label143.Text = "Total"
        '
        'TxtTotLQty
        '
        Me.TxtTotLQty.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtTotLQty.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTotLQty.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTotLQty.AllowHelp = False
        Me.TxtTotLQty.AllowsNegative = False
        Me.TxtTotLQty.AllowsSpaces = True
        Me.TxtTotLQty.AllowType = False
        Me.TxtTotLQty.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.TxtTotLQty.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TxtTotLQty.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtTotLQty.CharCase = False
        Me.TxtTotLQty.conStr = Nothing
        Me.TxtTotLQty.DecimalsPlaces = CType(2, Short)
        Me.TxtTotLQty.Enabled = False
        Me.TxtTotLQty.EnableHelpButton = False
        Me.TxtTotLQty.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotLQty.ForeColor = System.Drawing.Color.Black
        Me.TxtTotLQty.HasParentCntrl = True
        Me.TxtTotLQty.HelpFieldName = ""
        Me.TxtTotLQty.HelpImage = Nothing
        Me.TxtTotLQty.HelpKeyField = ""
        Me.TxtTotLQty.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtTotLQty.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTotLQty.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTotLQty.Location = New System.Drawing.Point(160, 133)
        Me.TxtTotLQty.MaxValue = 999999999999999.0R
        Me.TxtTotLQty.MinValue = 0.0R
        Me.TxtTotLQty.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.noFlag
        Me.TxtTotLQty.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.No
        Me.TxtTotLQty.Name = "TxtTotLQty"
        Me.TxtTotLQty.OpenHelpUp = False
        Me.TxtTotLQty.PinCode = False
        Me.TxtTotLQty.Size = New System.Drawing.Size(44, 20)
        Me.TxtTotLQty.TabIndex = 469
        Me.TxtTotLQty.TableName = ""
        Me.TxtTotLQty.Text = "0"
        Me.TxtTotLQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label144.Location = New System.Drawing.Point(3, 137)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(34, 12)
        Me.Label144.TabIndex = 1
        Me.Label144.Text = "Search"
        '
        'BtnLNew
        '
        Me.BtnLNew.BackColor = System.Drawing.Color.White
        Me.BtnLNew.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnLNew.FlatAppearance.BorderSize = 2
        Me.BtnLNew.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnLNew.ImageKey = "(none)"
        Me.BtnLNew.Location = New System.Drawing.Point(267, 128)
        Me.BtnLNew.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnLNew.Name = "BtnLNew"
        Me.BtnLNew.Size = New System.Drawing.Size(56, 30)
        Me.BtnLNew.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Quick
        Me.BtnLNew.TabIndex = 466
        Me.BtnLNew.Text = "F2.Add"
        Me.BtnLNew.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnLNew.UseVisualStyleBackColor = False
        '
        'TxtLSearch
        '
        Me.TxtLSearch.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLSearch.Location = New System.Drawing.Point(39, 133)
        Me.TxtLSearch.Name = "TxtLSearch"
        Me.TxtLSearch.Size = New System.Drawing.Size(88, 21)
        Me.TxtLSearch.TabIndex = 8
        '
        'BtnQRem
        '
        Me.BtnQRem.BackColor = System.Drawing.Color.White
        Me.BtnQRem.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnQRem.FlatAppearance.BorderSize = 2
        Me.BtnQRem.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnQRem.ForeColor = System.Drawing.Color.Red
        Me.BtnQRem.Location = New System.Drawing.Point(404, 128)
        Me.BtnQRem.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnQRem.Name = "BtnQRem"
        Me.BtnQRem.Size = New System.Drawing.Size(71, 30)
        Me.BtnQRem.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Quick
        Me.BtnQRem.TabIndex = 461
        Me.BtnQRem.Text = "F4.Remove"
        Me.BtnQRem.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnQRem.UseVisualStyleBackColor = False
        '
        'DgLotDet
        '
        Me.DgLotDet.AllowUserToAddRows = False
        Me.DgLotDet.BackgroundColor = System.Drawing.Color.White
        Me.DgLotDet.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgLDesc, Me.DgLQty, Me.DgLQClr, Me.DgLQBal, Me.dgLText1, Me.DgLText2, Me.DgLText3, Me.DgLNum1, Me.DgLGSrno, Me.DgLDate, Me.DgLPLINK, Me.DgLSrno})
        Me.DgLotDet.Location = New System.Drawing.Point(6, 4)
        Me.DgLotDet.MultiSelect = False
        Me.DgLotDet.Name = "DgLotDet"
        Me.DgLotDet.RowHeadersWidth = 5
        Me.DgLotDet.RowTemplate.Height = 18
        Me.DgLotDet.Size = New System.Drawing.Size(468, 123)
        Me.DgLotDet.TabIndex = 9
        '
        'DgLDesc
        '
        Me.DgLDesc.DataPropertyName = "QDESC"
        Me.DgLDesc.HeaderText = "Description"
        Me.DgLDesc.Name = "DgLDesc"
        Me.DgLDesc.ReadOnly = True
        Me.DgLDesc.Width = 185
        '
        'DgLQty
        '
        Me.DgLQty.DataPropertyName = "QVAL"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgLQty.DefaultCellStyle = DataGridViewCellStyle8
        Me.DgLQty.HeaderText = "Qty."
        Me.DgLQty.Name = "DgLQty"
        Me.DgLQty.ReadOnly = True
        Me.DgLQty.Width = 50
        '
        'DgLQClr
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgLQClr.DefaultCellStyle = DataGridViewCellStyle9
        Me.DgLQClr.HeaderText = "Cleared"
        Me.DgLQClr.Name = "DgLQClr"
        Me.DgLQClr.ReadOnly = True
        Me.DgLQClr.Width = 50
        '
        'DgLQBal
        '
        Me.DgLQBal.DataPropertyName = "QBal"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgLQBal.DefaultCellStyle = DataGridViewCellStyle10
        Me.DgLQBal.HeaderText = "Balance"
        Me.DgLQBal.Name = "DgLQBal"
        Me.DgLQBal.ReadOnly = True
        Me.DgLQBal.Width = 50
        '
        'dgLText1
        '
        Me.dgLText1.DataPropertyName = "T1"
        Me.dgLText1.HeaderText = "Text-1"
        Me.dgLText1.Name = "dgLText1"
        Me.dgLText1.ReadOnly = True
        '
        'DgLText2
        '
        Me.DgLText2.DataPropertyName = "T2"
        Me.DgLText2.HeaderText = "Text-2"
        Me.DgLText2.Name = "DgLText2"
        Me.DgLText2.ReadOnly = True
        '
        'DgLText3
        '
        Me.DgLText3.DataPropertyName = "T3"
        Me.DgLText3.HeaderText = "Text-3"
        Me.DgLText3.Name = "DgLText3"
        Me.DgLText3.ReadOnly = True
        '
        'DgLNum1
        '
        Me.DgLNum1.DataPropertyName = "N1"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgLNum1.DefaultCellStyle = DataGridViewCellStyle11
        Me.DgLNum1.HeaderText = "Number-1"
        Me.DgLNum1.Name = "DgLNum1"
        Me.DgLNum1.ReadOnly = True
        '
        'DgLGSrno
        '
        Me.DgLGSrno.DataPropertyName = "GSrno"
        Me.DgLGSrno.HeaderText = "GSrno"
        Me.DgLGSrno.Name = "DgLGSrno"
        Me.DgLGSrno.Width = 5
        '
        'DgLDate
        '
        Me.DgLDate.HeaderText = "Date"
        Me.DgLDate.Name = "DgLDate"
        Me.DgLDate.ReadOnly = True
        '
        'DgLPLINK
        '
        Me.DgLPLINK.DataPropertyName = "PLINK"
        Me.DgLPLINK.HeaderText = "PLink"
        Me.DgLPLINK.Name = "DgLPLINK"
        Me.DgLPLINK.ReadOnly = True
        Me.DgLPLINK.Visible = False
        Me.DgLPLINK.Width = 5
        '
        'DgLSrno
        '
        Me.DgLSrno.DataPropertyName = "SRNO"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgLSrno.DefaultCellStyle = DataGridViewCellStyle12
        Me.DgLSrno.HeaderText = "Srno"
        Me.DgLSrno.Name = "DgLSrno"
        Me.DgLSrno.ReadOnly = True
        Me.DgLSrno.Visible = False
        Me.DgLSrno.Width = 5
        '
        'BtnLMod
        '
        Me.BtnLMod.BackColor = System.Drawing.Color.White
        Me.BtnLMod.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnLMod.FlatAppearance.BorderSize = 2
        Me.BtnLMod.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnLMod.ForeColor = System.Drawing.Color.Black
        Me.BtnLMod.ImageKey = "(none)"
        Me.BtnLMod.Location = New System.Drawing.Point(331, 129)
        Me.BtnLMod.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnLMod.Name = "BtnLMod"
        Me.BtnLMod.Size = New System.Drawing.Size(65, 28)
        Me.BtnLMod.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Quick
        Me.BtnLMod.TabIndex = 467
        Me.BtnLMod.Text = "F3.Modify"
        Me.BtnLMod.UseVisualStyleBackColor = False
        '
        'PnlLEntry
        '
        Me.PnlLEntry.BackColor = System.Drawing.Color.Ivory
        Me.PnlLEntry.Controls.Add(Me.LblLDate)
        Me.PnlLEntry.Controls.Add(Me.DtLDate)
        Me.PnlLEntry.Controls.Add(Me.BtnLSave)
        Me.PnlLEntry.Controls.Add(Me.LblLNum1)
        Me.PnlLEntry.Controls.Add(Me.lblLotPrompt)
        Me.PnlLEntry.Controls.Add(Me.TxtLNum1)
        Me.PnlLEntry.Controls.Add(Me.TxtLText3)
        Me.PnlLEntry.Controls.Add(Me.TxtLQty)
        Me.PnlLEntry.Controls.Add(Me.LblLText3)
        Me.PnlLEntry.Controls.Add(Me.LblLQty)
        Me.PnlLEntry.Controls.Add(Me.TxtLText2)
        Me.PnlLEntry.Controls.Add(Me.LblLText1)
        Me.PnlLEntry.Controls.Add(Me.LblLText2)
        Me.PnlLEntry.Controls.Add(Me.TxtLText1)
        Me.PnlLEntry.Controls.Add(Me.TxtLPurcDet)
        Me.PnlLEntry.Controls.Add(Me.TxtLDesc)
        Me.PnlLEntry.Enabled = False
        Me.PnlLEntry.Location = New System.Drawing.Point(-1, 27)
        Me.PnlLEntry.Name = "PnlLEntry"
        Me.PnlLEntry.Size = New System.Drawing.Size(315, 161)
        Me.PnlLEntry.TabIndex = 2
        '
        'LblLDate
        '
        Me.LblLDate.AutoSize = True
        Me.LblLDate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLDate.Location = New System.Drawing.Point(151, 131)
        Me.LblLDate.Name = "LblLDate"
        Me.LblLDate.Size = New System.Drawing.Size(29, 14)
        Me.LblLDate.TabIndex = 628
        Me.LblLDate.Text = "Date"
        '
        'DtLDate
        '
        Me.DtLDate.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtLDate.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtLDate.ActiveForeColor = System.Drawing.Color.Red
        Me.DtLDate.AllowBlank = True
        Me.DtLDate.CalOnUp = False
        Me.DtLDate.calVisible = True
        Me.DtLDate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtLDate.ForeColor = System.Drawing.Color.Black
        Me.DtLDate.InActiveBackColor = System.Drawing.Color.White
        Me.DtLDate.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtLDate.InActiveForeColor = System.Drawing.Color.Black
        Me.DtLDate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtLDate.Location = New System.Drawing.Point(183, 128)
        Me.DtLDate.Mask = "00/00/0000"
        Me.DtLDate.MaxDate = New Date(CType(0, Long))
        Me.DtLDate.MinDate = New Date(CType(0, Long))
        Me.DtLDate.Name = "DtLDate"
        Me.DtLDate.ShowCalButton = True
        Me.DtLDate.Size = New System.Drawing.Size(69, 21)
        Me.DtLDate.TabIndex = 7
        Me.DtLDate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtLDate.ToolTipText = "Invalid Date !!"
        Me.DtLDate.ValidatingType = GetType(Date)
        '
        'BtnLSave
        '
        Me.BtnLSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnLSave.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnLSave.FlatAppearance.BorderSize = 2
        Me.BtnLSave.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnLSave.ForeColor = System.Drawing.Color.Maroon
        Me.BtnLSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnLSave.ImageKey = "(none)"
        Me.BtnLSave.Location = New System.Drawing.Point(261, 102)
        Me.BtnLSave.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnLSave.Name = "BtnLSave"
        Me.BtnLSave.Size = New System.Drawing.Size(45, 48)
        Me.BtnLSave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Quick
        Me.BtnLSave.TabIndex = 8
        Me.BtnLSave.Text = "Save" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F10"
        Me.BtnLSave.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnLSave.UseVisualStyleBackColor = False
        '
        'LblLNum1
        '
        Me.LblLNum1.AutoSize = True
        Me.LblLNum1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLNum1.Location = New System.Drawing.Point(6, 131)
        Me.LblLNum1.Name = "LblLNum1"
        Me.LblLNum1.Size = New System.Drawing.Size(54, 14)
        Me.LblLNum1.TabIndex = 367
        Me.LblLNum1.Text = "Number-1"
        '
        'lblLotPrompt
        '
        Me.lblLotPrompt.AutoSize = True
        Me.lblLotPrompt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLotPrompt.Location = New System.Drawing.Point(6, 16)
        Me.lblLotPrompt.Name = "lblLotPrompt"
        Me.lblLotPrompt.Size = New System.Drawing.Size(61, 14)
        Me.lblLotPrompt.TabIndex = 355
        Me.lblLotPrompt.Text = "Description"
        '
        'TxtLNum1
        '
        Me.TxtLNum1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtLNum1.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtLNum1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtLNum1.AllowHelp = False
        Me.TxtLNum1.AllowsNegative = False
        Me.TxtLNum1.AllowsSpaces = True
        Me.TxtLNum1.AllowType = False
        Me.TxtLNum1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.TxtLNum1.BackColor = System.Drawing.Color.White
        Me.TxtLNum1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtLNum1.CharCase = False
        Me.TxtLNum1.conStr = Nothing
        Me.TxtLNum1.DecimalsPlaces = CType(3, Short)
        Me.TxtLNum1.EnableHelpButton = False
        Me.TxtLNum1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLNum1.ForeColor = System.Drawing.Color.Black
        Me.TxtLNum1.HasParentCntrl = True
        Me.TxtLNum1.HelpFieldName = ""
        Me.TxtLNum1.HelpImage = Nothing
        Me.TxtLNum1.HelpKeyField = ""
        Me.TxtLNum1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtLNum1.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtLNum1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtLNum1.Location = New System.Drawing.Point(69, 128)
        Me.TxtLNum1.MaxValue = 999999999999999.0R
        Me.TxtLNum1.MinValue = 0.0R
        Me.TxtLNum1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.noFlag
        Me.TxtLNum1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.No
        Me.TxtLNum1.Name = "TxtLNum1"
        Me.TxtLNum1.OpenHelpUp = False
        Me.TxtLNum1.PinCode = False
        Me.TxtLNum1.Size = New System.Drawing.Size(81, 21)
        Me.TxtLNum1.TabIndex = 6
        Me.TxtLNum1.TableName = ""
        Me.TxtLNum1.Text = "0"
        Me.TxtLNum1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtLText3
        '
        Me.TxtLText3.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtLText3.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtLText3.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtLText3.AllowHelp = False
        Me.TxtLText3.AllowsNegative = False
        Me.TxtLText3.AllowsSpaces = True
        Me.TxtLText3.AllowType = False
        Me.TxtLText3.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.TxtLText3.CharCase = True
        Me.TxtLText3.conStr = Nothing
        Me.TxtLText3.DecimalsPlaces = CType(0, Short)
        Me.TxtLText3.EnableHelpButton = False
        Me.TxtLText3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLText3.ForeColor = System.Drawing.Color.Black
        Me.TxtLText3.HasParentCntrl = True
        Me.TxtLText3.HelpFieldName = ""
        Me.TxtLText3.HelpImage = Nothing
        Me.TxtLText3.HelpKeyField = ""
        Me.TxtLText3.InActiveBackColor = System.Drawing.Color.White
        Me.TxtLText3.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtLText3.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtLText3.Location = New System.Drawing.Point(69, 105)
        Me.TxtLText3.MaxValue = 999999999999999.0R
        Me.TxtLText3.MinValue = 0.0R
        Me.TxtLText3.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.PropFlag
        Me.TxtLText3.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.No
        Me.TxtLText3.Name = "TxtLText3"
        Me.TxtLText3.OpenHelpUp = False
        Me.TxtLText3.PinCode = False
        Me.TxtLText3.Size = New System.Drawing.Size(183, 21)
        Me.TxtLText3.TabIndex = 5
        Me.TxtLText3.TableName = ""
        '
        'TxtLQty
        '
        Me.TxtLQty.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtLQty.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtLQty.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtLQty.AllowHelp = False
        Me.TxtLQty.AllowsNegative = False
        Me.TxtLQty.AllowsSpaces = True
        Me.TxtLQty.AllowType = False
        Me.TxtLQty.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.TxtLQty.BackColor = System.Drawing.Color.White
        Me.TxtLQty.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtLQty.CharCase = False
        Me.TxtLQty.conStr = Nothing
        Me.TxtLQty.DecimalsPlaces = CType(3, Short)
        Me.TxtLQty.EnableHelpButton = False
        Me.TxtLQty.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLQty.ForeColor = System.Drawing.Color.Black
        Me.TxtLQty.HasParentCntrl = True
        Me.TxtLQty.HelpFieldName = ""
        Me.TxtLQty.HelpImage = Nothing
        Me.TxtLQty.HelpKeyField = ""
        Me.TxtLQty.InActiveBackColor = System.Drawing.Color.White
        Me.TxtLQty.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtLQty.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtLQty.Location = New System.Drawing.Point(69, 36)
        Me.TxtLQty.MaxValue = 999999999999999.0R
        Me.TxtLQty.MinValue = 0.0R
        Me.TxtLQty.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.noFlag
        Me.TxtLQty.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.No
        Me.TxtLQty.Name = "TxtLQty"
        Me.TxtLQty.OpenHelpUp = False
        Me.TxtLQty.PinCode = False
        Me.TxtLQty.Size = New System.Drawing.Size(81, 21)
        Me.TxtLQty.TabIndex = 2
        Me.TxtLQty.TableName = ""
        Me.TxtLQty.Text = "0"
        Me.TxtLQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblLText3
        '
        Me.LblLText3.AutoSize = True
        Me.LblLText3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLText3.Location = New System.Drawing.Point(6, 108)
        Me.LblLText3.Name = "LblLText3"
        Me.LblLText3.Size = New System.Drawing.Size(37, 14)
        Me.LblLText3.TabIndex = 365
        Me.LblLText3.Text = "Text-3"
        '
        'LblLQty
        '
        Me.LblLQty.AutoSize = True
        Me.LblLQty.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLQty.Location = New System.Drawing.Point(6, 39)
        Me.LblLQty.Name = "LblLQty"
        Me.LblLQty.Size = New System.Drawing.Size(47, 14)
        Me.LblLQty.TabIndex = 357
        Me.LblLQty.Text = "Quantity"
        '
        'TxtLText2
        '
        Me.TxtLText2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtLText2.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtLText2.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtLText2.AllowHelp = False
        Me.TxtLText2.AllowsNegative = False
        Me.TxtLText2.AllowsSpaces = True
        Me.TxtLText2.AllowType = False
        Me.TxtLText2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.TxtLText2.CharCase = True
        Me.TxtLText2.conStr = Nothing
        Me.TxtLText2.DecimalsPlaces = CType(0, Short)
        Me.TxtLText2.EnableHelpButton = False
        Me.TxtLText2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLText2.ForeColor = System.Drawing.Color.Black
        Me.TxtLText2.HasParentCntrl = True
        Me.TxtLText2.HelpFieldName = ""
        Me.TxtLText2.HelpImage = Nothing
        Me.TxtLText2.HelpKeyField = ""
        Me.TxtLText2.InActiveBackColor = System.Drawing.Color.White
        Me.TxtLText2.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtLText2.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtLText2.Location = New System.Drawing.Point(69, 82)
        Me.TxtLText2.MaxValue = 999999999999999.0R
        Me.TxtLText2.MinValue = 0.0R
        Me.TxtLText2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.PropFlag
        Me.TxtLText2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.No
        Me.TxtLText2.Name = "TxtLText2"
        Me.TxtLText2.OpenHelpUp = False
        Me.TxtLText2.PinCode = False
        Me.TxtLText2.Size = New System.Drawing.Size(183, 21)
        Me.TxtLText2.TabIndex = 4
        Me.TxtLText2.TableName = ""
        '
        'LblLText1
        '
        Me.LblLText1.AutoSize = True
        Me.LblLText1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLText1.Location = New System.Drawing.Point(6, 62)
        Me.LblLText1.Name = "LblLText1"
        Me.LblLText1.Size = New System.Drawing.Size(37, 14)
        Me.LblLText1.TabIndex = 361
        Me.LblLText1.Text = "Text-1"
        '
        'LblLText2
        '
        Me.LblLText2.AutoSize = True
        Me.LblLText2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLText2.Location = New System.Drawing.Point(6, 85)
        Me.LblLText2.Name = "LblLText2"
        Me.LblLText2.Size = New System.Drawing.Size(37, 14)
        Me.LblLText2.TabIndex = 363
        Me.LblLText2.Text = "Text-2"
        '
        'TxtLText1
        '
        Me.TxtLText1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtLText1.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtLText1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtLText1.AllowHelp = False
        Me.TxtLText1.AllowsNegative = False
        Me.TxtLText1.AllowsSpaces = True
        Me.TxtLText1.AllowType = False
        Me.TxtLText1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.TxtLText1.CharCase = True
        Me.TxtLText1.conStr = Nothing
        Me.TxtLText1.DecimalsPlaces = CType(0, Short)
        Me.TxtLText1.EnableHelpButton = False
        Me.TxtLText1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLText1.ForeColor = System.Drawing.Color.Black
        Me.TxtLText1.HasParentCntrl = True
        Me.TxtLText1.HelpFieldName = ""
        Me.TxtLText1.HelpImage = Nothing
        Me.TxtLText1.HelpKeyField = ""
        Me.TxtLText1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtLText1.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtLText1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtLText1.Location = New System.Drawing.Point(69, 59)
        Me.TxtLText1.MaxValue = 999999999999999.0R
        Me.TxtLText1.MinValue = 0.0R
        Me.TxtLText1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.PropFlag
        Me.TxtLText1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.No
        Me.TxtLText1.Name = "TxtLText1"
        Me.TxtLText1.OpenHelpUp = False
        Me.TxtLText1.PinCode = False
        Me.TxtLText1.Size = New System.Drawing.Size(183, 21)
        Me.TxtLText1.TabIndex = 3
        Me.TxtLText1.TableName = ""
        '
        'TxtLPurcDet
        '
        Me.TxtLPurcDet.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtLPurcDet.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtLPurcDet.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtLPurcDet.AllowHelp = False
        Me.TxtLPurcDet.AllowsNegative = False
        Me.TxtLPurcDet.AllowsSpaces = True
        Me.TxtLPurcDet.AllowType = False
        Me.TxtLPurcDet.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.TxtLPurcDet.BackColor = System.Drawing.Color.White
        Me.TxtLPurcDet.BlankRowAdd = False
        Me.TxtLPurcDet.CharCase = True
        Me.TxtLPurcDet.ChkAll = Nothing
        Me.TxtLPurcDet.conStr = Nothing
        Me.TxtLPurcDet.DbCondition = ""
        Me.TxtLPurcDet.DbFieldNames = New String() {"QDESC", "QVAL", "T1", "T2", "T3", "N1", "SGSRNO", "GSRNO", "SRNO"}
        Me.TxtLPurcDet.DbFieldWidth = New Integer() {100, 60, 100, 100, 100, 70, 1, 1, 1}
        Me.TxtLPurcDet.DbGridHeadText = New String() {"Description", "Quantity", "T1", "T2", "T3", "N1", "SGSRNO", "GSRNO", "SRNO"}
        Me.TxtLPurcDet.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtLPurcDet.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtLPurcDet.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MsAccess
        Me.TxtLPurcDet.DbTableName = "GQTYDET"
        Me.TxtLPurcDet.DecimalsPlaces = CType(0, Short)
        Me.TxtLPurcDet.EnableHelpButton = False
        Me.TxtLPurcDet.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLPurcDet.ForeColor = System.Drawing.Color.Black
        Me.TxtLPurcDet.GrdHlp = Nothing
        Me.TxtLPurcDet.GridAllowSorted = True
        Me.TxtLPurcDet.HasParentCntrl = True
        Me.TxtLPurcDet.HelpFieldName = ""
        Me.TxtLPurcDet.HelpImage = Nothing
        Me.TxtLPurcDet.HelpKeyField = "SRNO"
        Me.TxtLPurcDet.InActiveBackColor = System.Drawing.Color.White
        Me.TxtLPurcDet.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtLPurcDet.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtLPurcDet.Location = New System.Drawing.Point(69, 13)
        Me.TxtLPurcDet.MaxValue = 999999999999999.0R
        Me.TxtLPurcDet.MinValue = 0.0R
        Me.TxtLPurcDet.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.PropFlag
        Me.TxtLPurcDet.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.No
        Me.TxtLPurcDet.Name = "TxtLPurcDet"
        Me.TxtLPurcDet.OpenHelpUp = False
        Me.TxtLPurcDet.PinCode = False
        Me.TxtLPurcDet.ReadOnly = True
        Me.TxtLPurcDet.Size = New System.Drawing.Size(216, 21)
        Me.TxtLPurcDet.TabIndex = 1
        Me.TxtLPurcDet.TableName = ""
        Me.TxtLPurcDet.TxtSearch = Nothing
        Me.TxtLPurcDet.Visible = False
        '
        'TxtLDesc
        '
        Me.TxtLDesc.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtLDesc.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtLDesc.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtLDesc.AllowHelp = False
        Me.TxtLDesc.AllowsNegative = False
        Me.TxtLDesc.AllowsSpaces = True
        Me.TxtLDesc.AllowType = False
        Me.TxtLDesc.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.TxtLDesc.CharCase = True
        Me.TxtLDesc.conStr = Nothing
        Me.TxtLDesc.DecimalsPlaces = CType(0, Short)
        Me.TxtLDesc.EnableHelpButton = False
        Me.TxtLDesc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLDesc.ForeColor = System.Drawing.Color.Black
        Me.TxtLDesc.HasParentCntrl = True
        Me.TxtLDesc.HelpFieldName = ""
        Me.TxtLDesc.HelpImage = Nothing
        Me.TxtLDesc.HelpKeyField = ""
        Me.TxtLDesc.InActiveBackColor = System.Drawing.Color.White
        Me.TxtLDesc.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtLDesc.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtLDesc.Location = New System.Drawing.Point(69, 13)
        Me.TxtLDesc.MaxValue = 999999999999999.0R
        Me.TxtLDesc.MinValue = 0.0R
        Me.TxtLDesc.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.PropFlag
        Me.TxtLDesc.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.No
        Me.TxtLDesc.Name = "TxtLDesc"
        Me.TxtLDesc.OpenHelpUp = False
        Me.TxtLDesc.PinCode = False
        Me.TxtLDesc.Size = New System.Drawing.Size(158, 21)
        Me.TxtLDesc.TabIndex = 1
        Me.TxtLDesc.TableName = ""
        '
        'TxtGroup
        '
        Me.TxtGroup.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGroup.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGroup.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGroup.AllowHelp = False
        Me.TxtGroup.AllowsNegative = False
        Me.TxtGroup.AllowsSpaces = True
        Me.TxtGroup.AllowType = False
        Me.TxtGroup.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.None
        Me.TxtGroup.BackColor = System.Drawing.Color.White
        Me.TxtGroup.BlankRowAdd = True
        Me.TxtGroup.CharCase = True
        Me.TxtGroup.ChkAll = Nothing
        Me.TxtGroup.conStr = Nothing
        Me.TxtGroup.DbCondition = ""
        Me.TxtGroup.DbFieldNames = New String() {"GNAME", "GCODE", "GSTRATE", "SRNO"}
        Me.TxtGroup.DbFieldWidth = New Integer() {250, 100, 80, 1}
        Me.TxtGroup.DbGridHeadText = New String() {"Group Name", "Group Code", "GST Rate", "Srno"}
        Me.TxtGroup.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtGroup.DbSourceFile = "ACCDATA.mdb"
        Me.TxtGroup.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MsAccess2007
        Me.TxtGroup.DbTableName = "GGROUP"
        Me.TxtGroup.DecimalsPlaces = CType(0, Short)
        Me.TxtGroup.EnableHelpButton = False
        Me.TxtGroup.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGroup.ForeColor = System.Drawing.Color.Black
        Me.TxtGroup.GrdHlp = Nothing
        Me.TxtGroup.GridAllowSorted = True
        Me.TxtGroup.HasParentCntrl = True
        Me.TxtGroup.HelpFieldName = ""
        Me.TxtGroup.HelpImage = Nothing
        Me.TxtGroup.HelpKeyField = ""
        Me.TxtGroup.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGroup.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGroup.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGroup.Location = New System.Drawing.Point(184, 58)
        Me.TxtGroup.MaxValue = 999999999999999.0R
        Me.TxtGroup.MinValue = 0.0R
        Me.TxtGroup.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.PropFlag
        Me.TxtGroup.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.No
        Me.TxtGroup.Name = "TxtGroup"
        Me.TxtGroup.OpenHelpUp = True
        Me.TxtGroup.PinCode = False
        Me.TxtGroup.ReadOnly = True
        Me.TxtGroup.Size = New System.Drawing.Size(499, 21)
        Me.TxtGroup.TabIndex = 1
        Me.TxtGroup.TableName = ""
        Me.TxtGroup.TxtSearch = Nothing
        Me.TxtGroup.Visible = False
        '
        'LblGroup
        '
        Me.LblGroup.AutoSize = True
        Me.LblGroup.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGroup.Location = New System.Drawing.Point(94, 61)
        Me.LblGroup.Name = "LblGroup"
        Me.LblGroup.Size = New System.Drawing.Size(81, 15)
        Me.LblGroup.TabIndex = 679
        Me.LblGroup.Text = "Goods Group"
        Me.LblGroup.Visible = False
        '
        'GOpGoods
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.btn_exit)
        Me.Controls.Add(Me.LblTitle)
        Me.Controls.Add(Me.PnlGoodEntry)
        Me.Controls.Add(Me.PnlGoodGrid)
        Me.Controls.Add(Me.PnlQDet)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "GOpGoods"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.PnlGoodGrid.ResumeLayout(False)
        Me.PnlGoodGrid.PerformLayout()
        CType(Me.DgGoodsDet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlGoodEntry.ResumeLayout(False)
        Me.PnlGoodEntry.PerformLayout()
        Me.PnlGarm.ResumeLayout(False)
        Me.PnlGarm.PerformLayout()
        Me.PnlQDet.ResumeLayout(False)
        Me.PnlLotGrid.ResumeLayout(False)
        Me.PnlLotGrid.PerformLayout()
        CType(Me.DgLotDet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlLEntry.ResumeLayout(False)
        Me.PnlLEntry.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
