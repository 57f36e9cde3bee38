Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class CEWBILLEntry
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CEWBILLEntry))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnMini = New System.Windows.Forms.Button()
        Me.lblHeader = New System.Windows.Forms.Label()
        Me.pnlMGrid = New System.Windows.Forms.Panel()
        Me.btnCEWBOnlinePrint = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.cmbQEBillType = New System.Windows.Forms.ComboBox()
        Me.chkTickAll = New System.Windows.Forms.CheckBox()
        Me.btnOnlineCEWB = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.cmbQTransType = New System.Windows.Forms.ComboBox()
        Me.btnCEWBXlsExport = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnCEWBJson = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.cmbQState = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.btnQuery = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnPrint = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnRemove = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnNew = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnModify = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.lblInvCount = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.btnRmvAllRec = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.dgMGrid = New System.Windows.Forms.DataGridView()
        Me.TxtSearch = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.BtnLock = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblSearch = New System.Windows.Forms.Label()
        Me.pnlMEntry = New System.Windows.Forms.Panel()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtTransDocNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtPPlace = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.dtTransDocDate = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.txtVehicleNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.dtEBillDate = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.txtEBillNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cmbTransType = New System.Windows.Forms.ComboBox()
        Me.cmbPState = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.lblPState = New System.Windows.Forms.Label()
        Me.pnlCGrid = New System.Windows.Forms.Panel()
        Me.dgItem = New System.Windows.Forms.DataGridView()
        Me.pnlBtns = New System.Windows.Forms.Panel()
        Me.btnMBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.txtCSearch = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.lblCSearch = New System.Windows.Forms.Label()
        Me.BtnSave = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnEWBSelect = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnDnew = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnDRemove = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.PnlCEntry = New System.Windows.Forms.Panel()
        Me.btnPHelp = New System.Windows.Forms.Button()
        Me.txtEwayBillEntry = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnDBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnDSave = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.pnlHelp = New System.Windows.Forms.Panel()
        Me.CmbHState = New System.Windows.Forms.ComboBox()
        Me.Lblstate = New System.Windows.Forms.Label()
        Me.CmbHType = New System.Windows.Forms.ComboBox()
        Me.btnHelpModifyMore = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnHclose = New System.Windows.Forms.Button()
        Me.txtHSearch = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblHcnt = New System.Windows.Forms.Label()
        Me.LblACC = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.dgHelp = New System.Windows.Forms.DataGridView()
        Me.btnHelpAddMore = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnHSelect = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.pnlMGrid.SuspendLayout()
        CType(Me.dgMGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMEntry.SuspendLayout()
        Me.pnlCGrid.SuspendLayout()
        CType(Me.dgItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBtns.SuspendLayout()
        Me.PnlCEntry.SuspendLayout()
        Me.pnlHelp.SuspendLayout()
        CType(Me.dgHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.FlatAppearance.BorderSize = 0
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Red
        Me.btnClose.Location = New System.Drawing.Point(753, 0)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(25, 22)
        Me.btnClose.TabIndex = 9
        Me.btnClose.TabStop = False
        Me.btnClose.Text = "X"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'btnMini
        '
        Me.btnMini.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnMini.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnMini.FlatAppearance.BorderSize = 0
        Me.btnMini.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMini.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMini.ForeColor = System.Drawing.Color.Red
        Me.btnMini.Location = New System.Drawing.Point(6, 2)
        Me.btnMini.Name = "btnMini"
        Me.btnMini.Size = New System.Drawing.Size(37, 22)
        Me.btnMini.TabIndex = 7
        Me.btnMini.TabStop = False
        Me.btnMini.Text = "--"
        Me.btnMini.UseVisualStyleBackColor = False
        Me.btnMini.Visible = False
        '
        'lblHeader
        '
        Me.lblHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblHeader.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.ForeColor = System.Drawing.Color.Maroon
        Me.lblHeader.Location = New System.Drawing.Point(0, 0)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(780, 25)
        Me.lblHeader.TabIndex = 8
        Me.lblHeader.Text = "CONSOLIDATED E-WAY BILL ENTRY"
        Me.lblHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlMGrid
        '
        Me.pnlMGrid.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlMGrid.Controls.Add(Me.btnCEWBOnlinePrint)
        Me.pnlMGrid.Controls.Add(Me.Label42)
        Me.pnlMGrid.Controls.Add(Me.cmbQEBillType)
        Me.pnlMGrid.Controls.Add(Me.chkTickAll)
        Me.pnlMGrid.Controls.Add(Me.btnOnlineCEWB)
        Me.pnlMGrid.Controls.Add(Me.cmbQTransType)
        Me.pnlMGrid.Controls.Add(Me.btnCEWBXlsExport)
        Me.pnlMGrid.Controls.Add(Me.btnCEWBJson)
        Me.pnlMGrid.Controls.Add(Me.cmbQState)
        Me.pnlMGrid.Controls.Add(Me.Label22)
        Me.pnlMGrid.Controls.Add(Me.Label27)
        Me.pnlMGrid.Controls.Add(Me.btnQuery)
        Me.pnlMGrid.Controls.Add(Me.btnPrint)
        Me.pnlMGrid.Controls.Add(Me.btnRemove)
        Me.pnlMGrid.Controls.Add(Me.btnNew)
        Me.pnlMGrid.Controls.Add(Me.btnModify)
        Me.pnlMGrid.Controls.Add(Me.lblInvCount)
        Me.pnlMGrid.Controls.Add(Me.Label23)
        Me.pnlMGrid.Controls.Add(Me.btnRmvAllRec)
        Me.pnlMGrid.Controls.Add(Me.dgMGrid)
        Me.pnlMGrid.Controls.Add(Me.TxtSearch)
        Me.pnlMGrid.Controls.Add(Me.BtnLock)
        Me.pnlMGrid.Controls.Add(Me.LblSearch)
        Me.pnlMGrid.Location = New System.Drawing.Point(-1, 29)
        Me.pnlMGrid.Name = "pnlMGrid"
        Me.pnlMGrid.Size = New System.Drawing.Size(782, 470)
        Me.pnlMGrid.TabIndex = 10
        '
        'btnCEWBOnlinePrint
        '
        Me.btnCEWBOnlinePrint.BackColor = System.Drawing.Color.White
        Me.btnCEWBOnlinePrint.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCEWBOnlinePrint.Location = New System.Drawing.Point(659, 373)
        Me.btnCEWBOnlinePrint.Name = "btnCEWBOnlinePrint"
        Me.btnCEWBOnlinePrint.Size = New System.Drawing.Size(115, 24)
        Me.btnCEWBOnlinePrint.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.EasyBlue
        Me.btnCEWBOnlinePrint.TabIndex = 864
        Me.btnCEWBOnlinePrint.Text = "C-EWB PRINT"
        Me.btnCEWBOnlinePrint.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnCEWBOnlinePrint.UseVisualStyleBackColor = False
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(419, 446)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(89, 15)
        Me.Label42.TabIndex = 820
        Me.Label42.Text = "E Way Bill Type"
        '
        'cmbQEBillType
        '
        Me.cmbQEBillType.BackColor = System.Drawing.Color.SeaShell
        Me.cmbQEBillType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbQEBillType.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbQEBillType.ForeColor = System.Drawing.Color.Maroon
        Me.cmbQEBillType.FormattingEnabled = True
        Me.cmbQEBillType.Items.AddRange(New Object() {"All", "Pending", "Generated"})
        Me.cmbQEBillType.Location = New System.Drawing.Point(511, 442)
        Me.cmbQEBillType.Name = "cmbQEBillType"
        Me.cmbQEBillType.Size = New System.Drawing.Size(77, 23)
        Me.cmbQEBillType.TabIndex = 819
        '
        'chkTickAll
        '
        Me.chkTickAll.AutoSize = True
        Me.chkTickAll.Location = New System.Drawing.Point(7, 380)
        Me.chkTickAll.Name = "chkTickAll"
        Me.chkTickAll.Size = New System.Drawing.Size(58, 18)
        Me.chkTickAll.TabIndex = 818
        Me.chkTickAll.TabStop = False
        Me.chkTickAll.Text = "Tick all"
        Me.chkTickAll.UseVisualStyleBackColor = True
        '
        'btnOnlineCEWB
        '
        Me.btnOnlineCEWB.BackColor = System.Drawing.Color.White
        Me.btnOnlineCEWB.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOnlineCEWB.Location = New System.Drawing.Point(392, 373)
        Me.btnOnlineCEWB.Name = "btnOnlineCEWB"
        Me.btnOnlineCEWB.Size = New System.Drawing.Size(126, 24)
        Me.btnOnlineCEWB.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.EasyBlue
        Me.btnOnlineCEWB.TabIndex = 783
        Me.btnOnlineCEWB.Text = "C-EWB FILL ONLINE"
        Me.btnOnlineCEWB.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnOnlineCEWB.UseVisualStyleBackColor = False
        '
        'cmbQTransType
        '
        Me.cmbQTransType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbQTransType.FormattingEnabled = True
        Me.cmbQTransType.Items.AddRange(New Object() {"All", "Road", "Rail", "Air", "Ship"})
        Me.cmbQTransType.Location = New System.Drawing.Point(108, 443)
        Me.cmbQTransType.Name = "cmbQTransType"
        Me.cmbQTransType.Size = New System.Drawing.Size(109, 22)
        Me.cmbQTransType.TabIndex = 782
        '
        'btnCEWBXlsExport
        '
        Me.btnCEWBXlsExport.BackColor = System.Drawing.Color.White
        Me.btnCEWBXlsExport.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCEWBXlsExport.Location = New System.Drawing.Point(261, 373)
        Me.btnCEWBXlsExport.Name = "btnCEWBXlsExport"
        Me.btnCEWBXlsExport.Size = New System.Drawing.Size(125, 24)
        Me.btnCEWBXlsExport.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.EasyBlue
        Me.btnCEWBXlsExport.TabIndex = 781
        Me.btnCEWBXlsExport.Text = "C-EWB EXCEL FILE"
        Me.btnCEWBXlsExport.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnCEWBXlsExport.UseVisualStyleBackColor = False
        '
        'btnCEWBJson
        '
        Me.btnCEWBJson.BackColor = System.Drawing.Color.White
        Me.btnCEWBJson.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCEWBJson.Location = New System.Drawing.Point(519, 373)
        Me.btnCEWBJson.Name = "btnCEWBJson"
        Me.btnCEWBJson.Size = New System.Drawing.Size(134, 24)
        Me.btnCEWBJson.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.EasyBlue
        Me.btnCEWBJson.TabIndex = 781
        Me.btnCEWBJson.Text = "C-EWB  JSON UPLOAD"
        Me.btnCEWBJson.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnCEWBJson.UseVisualStyleBackColor = False
        '
        'cmbQState
        '
        Me.cmbQState.DropDownHeight = 200
        Me.cmbQState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbQState.FormattingEnabled = True
        Me.cmbQState.IntegralHeight = False
        Me.cmbQState.Location = New System.Drawing.Point(281, 443)
        Me.cmbQState.Name = "cmbQState"
        Me.cmbQState.Size = New System.Drawing.Size(132, 22)
        Me.cmbQState.TabIndex = 779
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(231, 447)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(38, 14)
        Me.Label22.TabIndex = 778
        Me.Label22.Text = "STATE"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(4, 447)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(98, 14)
        Me.Label27.TabIndex = 774
        Me.Label27.Text = "TRANSPORT TYPE"
        '
        'btnQuery
        '
        Me.btnQuery.BackColor = System.Drawing.Color.Linen
        Me.btnQuery.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQuery.Image = CType(resources.GetObject("btnQuery.Image"), System.Drawing.Image)
        Me.btnQuery.Location = New System.Drawing.Point(691, 399)
        Me.btnQuery.Name = "btnQuery"
        Me.btnQuery.Size = New System.Drawing.Size(82, 40)
        Me.btnQuery.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.EasyBlue
        Me.btnQuery.TabIndex = 769
        Me.btnQuery.Text = "F9" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Query"
        Me.btnQuery.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnQuery.UseVisualStyleBackColor = False
        '
        'btnPrint
        '
        Me.btnPrint.BackColor = System.Drawing.Color.Lavender
        Me.btnPrint.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.Image = CType(resources.GetObject("btnPrint.Image"), System.Drawing.Image)
        Me.btnPrint.Location = New System.Drawing.Point(602, 399)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(82, 40)
        Me.btnPrint.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.EasyBlue
        Me.btnPrint.TabIndex = 768
        Me.btnPrint.Text = "F8" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Print"
        Me.btnPrint.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnPrint.UseVisualStyleBackColor = False
        '
        'btnRemove
        '
        Me.btnRemove.BackColor = System.Drawing.Color.LemonChiffon
        Me.btnRemove.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemove.Image = CType(resources.GetObject("btnRemove.Image"), System.Drawing.Image)
        Me.btnRemove.Location = New System.Drawing.Point(506, 399)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(89, 40)
        Me.btnRemove.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.EasyBlue
        Me.btnRemove.TabIndex = 767
        Me.btnRemove.Text = "F4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Remove"
        Me.btnRemove.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnRemove.UseVisualStyleBackColor = False
        '
        'btnNew
        '
        Me.btnNew.BackColor = System.Drawing.Color.White
        Me.btnNew.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNew.Image = CType(resources.GetObject("btnNew.Image"), System.Drawing.Image)
        Me.btnNew.Location = New System.Drawing.Point(328, 399)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(82, 40)
        Me.btnNew.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.EasyBlue
        Me.btnNew.TabIndex = 765
        Me.btnNew.Text = "F2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&New"
        Me.btnNew.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnNew.UseVisualStyleBackColor = False
        '
        'btnModify
        '
        Me.btnModify.BackColor = System.Drawing.Color.MintCream
        Me.btnModify.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnModify.Image = CType(resources.GetObject("btnModify.Image"), System.Drawing.Image)
        Me.btnModify.Location = New System.Drawing.Point(417, 399)
        Me.btnModify.Name = "btnModify"
        Me.btnModify.Size = New System.Drawing.Size(82, 40)
        Me.btnModify.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.EasyBlue
        Me.btnModify.TabIndex = 766
        Me.btnModify.Text = "F3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Modify"
        Me.btnModify.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnModify.UseVisualStyleBackColor = False
        '
        'lblInvCount
        '
        Me.lblInvCount.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblInvCount.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInvCount.Location = New System.Drawing.Point(201, 410)
        Me.lblInvCount.Name = "lblInvCount"
        Me.lblInvCount.Size = New System.Drawing.Size(41, 16)
        Me.lblInvCount.TabIndex = 763
        Me.lblInvCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(200, 393)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(40, 15)
        Me.Label23.TabIndex = 763
        Me.Label23.Text = "Count"
        '
        'btnRmvAllRec
        '
        Me.btnRmvAllRec.BackColor = System.Drawing.Color.White
        Me.btnRmvAllRec.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRmvAllRec.ForeColor = System.Drawing.Color.Red
        Me.btnRmvAllRec.Location = New System.Drawing.Point(5, 399)
        Me.btnRmvAllRec.Name = "btnRmvAllRec"
        Me.btnRmvAllRec.Size = New System.Drawing.Size(91, 40)
        Me.btnRmvAllRec.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.EasyBlue
        Me.btnRmvAllRec.TabIndex = 754
        Me.btnRmvAllRec.Text = "Remove All" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Display Record"
        Me.btnRmvAllRec.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnRmvAllRec.UseVisualStyleBackColor = False
        '
        'dgMGrid
        '
        Me.dgMGrid.AllowUserToAddRows = False
        Me.dgMGrid.AllowUserToDeleteRows = False
        Me.dgMGrid.AllowUserToOrderColumns = True
        Me.dgMGrid.AllowUserToResizeRows = False
        Me.dgMGrid.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgMGrid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.dgMGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.dgMGrid.ColumnHeadersHeight = 30
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Ivory
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgMGrid.DefaultCellStyle = DataGridViewCellStyle1
        Me.dgMGrid.EnableHeadersVisualStyles = False
        Me.dgMGrid.Location = New System.Drawing.Point(6, 5)
        Me.dgMGrid.MultiSelect = False
        Me.dgMGrid.Name = "dgMGrid"
        Me.dgMGrid.RowHeadersVisible = False
        Me.dgMGrid.Size = New System.Drawing.Size(770, 366)
        Me.dgMGrid.TabIndex = 89
        '
        'TxtSearch
        '
        Me.TxtSearch.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSearch.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtSearch.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSearch.AllowHelp = False
        Me.TxtSearch.AllowsNegative = False
        Me.TxtSearch.AllowsSpaces = True
        Me.TxtSearch.AllowType = False
        Me.TxtSearch.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtSearch.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSearch.CharCase = False
        Me.TxtSearch.conStr = Nothing
        Me.TxtSearch.DecimalsPlaces = CType(0, Short)
        Me.TxtSearch.EnableHelpButton = False
        Me.TxtSearch.ForeColor = System.Drawing.Color.Black
        Me.TxtSearch.HasParentCntrl = True
        Me.TxtSearch.HelpFieldName = ""
        Me.TxtSearch.HelpImage = Nothing
        Me.TxtSearch.HelpKeyField = ""
        Me.TxtSearch.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSearch.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtSearch.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSearch.Location = New System.Drawing.Point(107, 409)
        Me.TxtSearch.MaxValue = 999999999999999.0R
        Me.TxtSearch.MinValue = 0R
        Me.TxtSearch.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumeric
        Me.TxtSearch.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.AnyType
        Me.TxtSearch.Name = "TxtSearch"
        Me.TxtSearch.OpenHelpUp = False
        Me.TxtSearch.PinCode = False
        Me.TxtSearch.Size = New System.Drawing.Size(78, 20)
        Me.TxtSearch.TabIndex = 7
        Me.TxtSearch.TableName = ""
        Me.TxtSearch.TabStop = False
        '
        'BtnLock
        '
        Me.BtnLock.BackColor = System.Drawing.Color.LightCyan
        Me.BtnLock.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnLock.Location = New System.Drawing.Point(505, 633)
        Me.BtnLock.Name = "BtnLock"
        Me.BtnLock.Size = New System.Drawing.Size(70, 51)
        Me.BtnLock.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.EasyBlue
        Me.BtnLock.TabIndex = 23
        Me.BtnLock.Text = "F7" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Lock"
        Me.BtnLock.UseVisualStyleBackColor = False
        '
        'LblSearch
        '
        Me.LblSearch.AutoSize = True
        Me.LblSearch.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSearch.Location = New System.Drawing.Point(104, 391)
        Me.LblSearch.Name = "LblSearch"
        Me.LblSearch.Size = New System.Drawing.Size(46, 15)
        Me.LblSearch.TabIndex = 6
        Me.LblSearch.Text = "Search"
        '
        'pnlMEntry
        '
        Me.pnlMEntry.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlMEntry.Controls.Add(Me.Label39)
        Me.pnlMEntry.Controls.Add(Me.Label16)
        Me.pnlMEntry.Controls.Add(Me.txtTransDocNo)
        Me.pnlMEntry.Controls.Add(Me.Label19)
        Me.pnlMEntry.Controls.Add(Me.Label17)
        Me.pnlMEntry.Controls.Add(Me.txtPPlace)
        Me.pnlMEntry.Controls.Add(Me.dtTransDocDate)
        Me.pnlMEntry.Controls.Add(Me.txtVehicleNo)
        Me.pnlMEntry.Controls.Add(Me.Label38)
        Me.pnlMEntry.Controls.Add(Me.Label6)
        Me.pnlMEntry.Controls.Add(Me.dtEBillDate)
        Me.pnlMEntry.Controls.Add(Me.txtEBillNo)
        Me.pnlMEntry.Controls.Add(Me.Label15)
        Me.pnlMEntry.Controls.Add(Me.cmbTransType)
        Me.pnlMEntry.Controls.Add(Me.cmbPState)
        Me.pnlMEntry.Controls.Add(Me.Label20)
        Me.pnlMEntry.Controls.Add(Me.lblPState)
        Me.pnlMEntry.Controls.Add(Me.pnlCGrid)
        Me.pnlMEntry.Controls.Add(Me.PnlCEntry)
        Me.pnlMEntry.Location = New System.Drawing.Point(0, 27)
        Me.pnlMEntry.Name = "pnlMEntry"
        Me.pnlMEntry.Size = New System.Drawing.Size(782, 470)
        Me.pnlMEntry.TabIndex = 479
        Me.pnlMEntry.Visible = False
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.OldLace
        Me.Label39.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(516, 25)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(230, 17)
        Me.Label39.TabIndex = 701
        Me.Label39.Text = "GENERATED CONSOLIDATED EWAY BILL"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(78, 138)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(85, 14)
        Me.Label16.TabIndex = 653
        Me.Label16.Text = "TRANS DOC NO"
        '
        'txtTransDocNo
        '
        Me.txtTransDocNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtTransDocNo.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtTransDocNo.ActiveForeColor = System.Drawing.Color.Black
        Me.txtTransDocNo.AllowHelp = False
        Me.txtTransDocNo.AllowsNegative = False
        Me.txtTransDocNo.AllowsSpaces = True
        Me.txtTransDocNo.AllowType = False
        Me.txtTransDocNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtTransDocNo.CharCase = True
        Me.txtTransDocNo.conStr = Nothing
        Me.txtTransDocNo.DecimalsPlaces = CType(0, Short)
        Me.txtTransDocNo.EnableHelpButton = False
        Me.txtTransDocNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTransDocNo.ForeColor = System.Drawing.Color.Black
        Me.txtTransDocNo.HasParentCntrl = True
        Me.txtTransDocNo.HelpFieldName = ""
        Me.txtTransDocNo.HelpImage = Nothing
        Me.txtTransDocNo.HelpKeyField = ""
        Me.txtTransDocNo.InActiveBackColor = System.Drawing.Color.White
        Me.txtTransDocNo.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtTransDocNo.InActiveForeColor = System.Drawing.Color.Black
        Me.txtTransDocNo.Location = New System.Drawing.Point(186, 135)
        Me.txtTransDocNo.MaxValue = 999999999999999.0R
        Me.txtTransDocNo.MinValue = 0R
        Me.txtTransDocNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumeric
        Me.txtTransDocNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.AnyType
        Me.txtTransDocNo.Name = "txtTransDocNo"
        Me.txtTransDocNo.OpenHelpUp = False
        Me.txtTransDocNo.PinCode = False
        Me.txtTransDocNo.Size = New System.Drawing.Size(127, 21)
        Me.txtTransDocNo.TabIndex = 5
        Me.txtTransDocNo.TableName = ""
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(78, 111)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(67, 14)
        Me.Label19.TabIndex = 653
        Me.Label19.Text = "VEHICLE NO"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(78, 163)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(58, 14)
        Me.Label17.TabIndex = 654
        Me.Label17.Text = "DOC DATE"
        '
        'txtPPlace
        '
        Me.txtPPlace.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtPPlace.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtPPlace.ActiveForeColor = System.Drawing.Color.Black
        Me.txtPPlace.AllowHelp = False
        Me.txtPPlace.AllowsNegative = False
        Me.txtPPlace.AllowsSpaces = True
        Me.txtPPlace.AllowType = False
        Me.txtPPlace.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtPPlace.CharCase = True
        Me.txtPPlace.conStr = Nothing
        Me.txtPPlace.DecimalsPlaces = CType(0, Short)
        Me.txtPPlace.EnableHelpButton = False
        Me.txtPPlace.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPPlace.ForeColor = System.Drawing.Color.Black
        Me.txtPPlace.HasParentCntrl = True
        Me.txtPPlace.HelpFieldName = ""
        Me.txtPPlace.HelpImage = Nothing
        Me.txtPPlace.HelpKeyField = ""
        Me.txtPPlace.InActiveBackColor = System.Drawing.Color.White
        Me.txtPPlace.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtPPlace.InActiveForeColor = System.Drawing.Color.Black
        Me.txtPPlace.Location = New System.Drawing.Point(186, 53)
        Me.txtPPlace.MaxValue = 999999999999999.0R
        Me.txtPPlace.MinValue = 0R
        Me.txtPPlace.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumeric
        Me.txtPPlace.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.AnyType
        Me.txtPPlace.Name = "txtPPlace"
        Me.txtPPlace.OpenHelpUp = False
        Me.txtPPlace.PinCode = False
        Me.txtPPlace.Size = New System.Drawing.Size(100, 21)
        Me.txtPPlace.TabIndex = 2
        Me.txtPPlace.TableName = ""
        '
        'dtTransDocDate
        '
        Me.dtTransDocDate.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dtTransDocDate.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.dtTransDocDate.ActiveForeColor = System.Drawing.Color.Red
        Me.dtTransDocDate.AllowBlank = True
        Me.dtTransDocDate.CalOnUp = False
        Me.dtTransDocDate.calVisible = True
        Me.dtTransDocDate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtTransDocDate.ForeColor = System.Drawing.Color.Black
        Me.dtTransDocDate.InActiveBackColor = System.Drawing.Color.White
        Me.dtTransDocDate.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.dtTransDocDate.InActiveForeColor = System.Drawing.Color.Black
        Me.dtTransDocDate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dtTransDocDate.Location = New System.Drawing.Point(186, 160)
        Me.dtTransDocDate.Mask = "00/00/0000"
        Me.dtTransDocDate.MaxDate = New Date(CType(0, Long))
        Me.dtTransDocDate.MinDate = New Date(CType(0, Long))
        Me.dtTransDocDate.Name = "dtTransDocDate"
        Me.dtTransDocDate.ShowCalButton = True
        Me.dtTransDocDate.Size = New System.Drawing.Size(69, 21)
        Me.dtTransDocDate.TabIndex = 6
        Me.dtTransDocDate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dtTransDocDate.ToolTipText = "Invalid Date !!"
        Me.dtTransDocDate.ValidatingType = GetType(Date)
        '
        'txtVehicleNo
        '
        Me.txtVehicleNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtVehicleNo.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtVehicleNo.ActiveForeColor = System.Drawing.Color.Black
        Me.txtVehicleNo.AllowHelp = False
        Me.txtVehicleNo.AllowsNegative = False
        Me.txtVehicleNo.AllowsSpaces = True
        Me.txtVehicleNo.AllowType = False
        Me.txtVehicleNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtVehicleNo.CharCase = True
        Me.txtVehicleNo.conStr = Nothing
        Me.txtVehicleNo.DecimalsPlaces = CType(0, Short)
        Me.txtVehicleNo.EnableHelpButton = False
        Me.txtVehicleNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVehicleNo.ForeColor = System.Drawing.Color.Black
        Me.txtVehicleNo.HasParentCntrl = True
        Me.txtVehicleNo.HelpFieldName = ""
        Me.txtVehicleNo.HelpImage = Nothing
        Me.txtVehicleNo.HelpKeyField = ""
        Me.txtVehicleNo.InActiveBackColor = System.Drawing.Color.White
        Me.txtVehicleNo.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtVehicleNo.InActiveForeColor = System.Drawing.Color.Black
        Me.txtVehicleNo.Location = New System.Drawing.Point(186, 108)
        Me.txtVehicleNo.MaxValue = 999999999999999.0R
        Me.txtVehicleNo.MinValue = 0R
        Me.txtVehicleNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumeric
        Me.txtVehicleNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.AnyType
        Me.txtVehicleNo.Name = "txtVehicleNo"
        Me.txtVehicleNo.OpenHelpUp = False
        Me.txtVehicleNo.PinCode = False
        Me.txtVehicleNo.Size = New System.Drawing.Size(103, 21)
        Me.txtVehicleNo.TabIndex = 4
        Me.txtVehicleNo.TableName = ""
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(568, 74)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(33, 14)
        Me.Label38.TabIndex = 695
        Me.Label38.Text = "DATE"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(78, 57)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 14)
        Me.Label6.TabIndex = 676
        Me.Label6.Text = "PLACE"
        '
        'dtEBillDate
        '
        Me.dtEBillDate.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dtEBillDate.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.dtEBillDate.ActiveForeColor = System.Drawing.Color.Red
        Me.dtEBillDate.AllowBlank = True
        Me.dtEBillDate.CalOnUp = False
        Me.dtEBillDate.calVisible = True
        Me.dtEBillDate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtEBillDate.ForeColor = System.Drawing.Color.Black
        Me.dtEBillDate.InActiveBackColor = System.Drawing.Color.White
        Me.dtEBillDate.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.dtEBillDate.InActiveForeColor = System.Drawing.Color.Black
        Me.dtEBillDate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dtEBillDate.Location = New System.Drawing.Point(619, 71)
        Me.dtEBillDate.Mask = "00/00/0000"
        Me.dtEBillDate.MaxDate = New Date(CType(0, Long))
        Me.dtEBillDate.MinDate = New Date(CType(0, Long))
        Me.dtEBillDate.Name = "dtEBillDate"
        Me.dtEBillDate.ShowCalButton = True
        Me.dtEBillDate.Size = New System.Drawing.Size(69, 21)
        Me.dtEBillDate.TabIndex = 9
        Me.dtEBillDate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dtEBillDate.ToolTipText = "Invalid Date !!"
        Me.dtEBillDate.ValidatingType = GetType(Date)
        '
        'txtEBillNo
        '
        Me.txtEBillNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtEBillNo.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtEBillNo.ActiveForeColor = System.Drawing.Color.Black
        Me.txtEBillNo.AllowHelp = False
        Me.txtEBillNo.AllowsNegative = False
        Me.txtEBillNo.AllowsSpaces = True
        Me.txtEBillNo.AllowType = False
        Me.txtEBillNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtEBillNo.CharCase = True
        Me.txtEBillNo.conStr = Nothing
        Me.txtEBillNo.DecimalsPlaces = CType(0, Short)
        Me.txtEBillNo.EnableHelpButton = False
        Me.txtEBillNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEBillNo.ForeColor = System.Drawing.Color.Black
        Me.txtEBillNo.HasParentCntrl = True
        Me.txtEBillNo.HelpFieldName = ""
        Me.txtEBillNo.HelpImage = Nothing
        Me.txtEBillNo.HelpKeyField = ""
        Me.txtEBillNo.InActiveBackColor = System.Drawing.Color.White
        Me.txtEBillNo.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtEBillNo.InActiveForeColor = System.Drawing.Color.Black
        Me.txtEBillNo.Location = New System.Drawing.Point(619, 44)
        Me.txtEBillNo.MaxValue = 999999999999999.0R
        Me.txtEBillNo.MinValue = 0R
        Me.txtEBillNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumeric
        Me.txtEBillNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.AnyType
        Me.txtEBillNo.Name = "txtEBillNo"
        Me.txtEBillNo.OpenHelpUp = False
        Me.txtEBillNo.PinCode = False
        Me.txtEBillNo.Size = New System.Drawing.Size(120, 21)
        Me.txtEBillNo.TabIndex = 8
        Me.txtEBillNo.TableName = ""
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(78, 83)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(98, 14)
        Me.Label15.TabIndex = 503
        Me.Label15.Text = "TRANSPORT TYPE"
        '
        'cmbTransType
        '
        Me.cmbTransType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTransType.FormattingEnabled = True
        Me.cmbTransType.Items.AddRange(New Object() {"Select", "Road", "Rail", "Air", "Ship"})
        Me.cmbTransType.Location = New System.Drawing.Point(186, 80)
        Me.cmbTransType.Name = "cmbTransType"
        Me.cmbTransType.Size = New System.Drawing.Size(109, 22)
        Me.cmbTransType.TabIndex = 3
        '
        'cmbPState
        '
        Me.cmbPState.DropDownHeight = 200
        Me.cmbPState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPState.FormattingEnabled = True
        Me.cmbPState.IntegralHeight = False
        Me.cmbPState.Location = New System.Drawing.Point(186, 25)
        Me.cmbPState.Name = "cmbPState"
        Me.cmbPState.Size = New System.Drawing.Size(199, 22)
        Me.cmbPState.TabIndex = 1
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(521, 47)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(80, 14)
        Me.Label20.TabIndex = 691
        Me.Label20.Text = "EWAY BILL NO"
        '
        'lblPState
        '
        Me.lblPState.AutoSize = True
        Me.lblPState.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPState.ForeColor = System.Drawing.Color.Black
        Me.lblPState.Location = New System.Drawing.Point(78, 31)
        Me.lblPState.Name = "lblPState"
        Me.lblPState.Size = New System.Drawing.Size(38, 14)
        Me.lblPState.TabIndex = 674
        Me.lblPState.Text = "STATE"
        '
        'pnlCGrid
        '
        Me.pnlCGrid.Controls.Add(Me.dgItem)
        Me.pnlCGrid.Controls.Add(Me.pnlBtns)
        Me.pnlCGrid.Location = New System.Drawing.Point(1, 187)
        Me.pnlCGrid.Name = "pnlCGrid"
        Me.pnlCGrid.Size = New System.Drawing.Size(780, 222)
        Me.pnlCGrid.TabIndex = 7
        '
        'dgItem
        '
        Me.dgItem.AllowUserToAddRows = False
        Me.dgItem.AllowUserToDeleteRows = False
        Me.dgItem.AllowUserToResizeRows = False
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgItem.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.dgItem.BackgroundColor = System.Drawing.Color.Ivory
        Me.dgItem.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.dgItem.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.dgItem.EnableHeadersVisualStyles = False
        Me.dgItem.Location = New System.Drawing.Point(36, 6)
        Me.dgItem.MultiSelect = False
        Me.dgItem.Name = "dgItem"
        Me.dgItem.ReadOnly = True
        Me.dgItem.RowHeadersVisible = False
        Me.dgItem.Size = New System.Drawing.Size(709, 157)
        Me.dgItem.TabIndex = 22
        Me.dgItem.TabStop = False
        '
        'pnlBtns
        '
        Me.pnlBtns.Controls.Add(Me.btnMBack)
        Me.pnlBtns.Controls.Add(Me.txtCSearch)
        Me.pnlBtns.Controls.Add(Me.lblCSearch)
        Me.pnlBtns.Controls.Add(Me.BtnSave)
        Me.pnlBtns.Controls.Add(Me.btnEWBSelect)
        Me.pnlBtns.Controls.Add(Me.btnDnew)
        Me.pnlBtns.Controls.Add(Me.btnDRemove)
        Me.pnlBtns.Location = New System.Drawing.Point(0, 166)
        Me.pnlBtns.Name = "pnlBtns"
        Me.pnlBtns.Size = New System.Drawing.Size(780, 56)
        Me.pnlBtns.TabIndex = 8
        '
        'btnMBack
        '
        Me.btnMBack.BackColor = System.Drawing.Color.MistyRose
        Me.btnMBack.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMBack.Image = CType(resources.GetObject("btnMBack.Image"), System.Drawing.Image)
        Me.btnMBack.Location = New System.Drawing.Point(40, 9)
        Me.btnMBack.Name = "btnMBack"
        Me.btnMBack.Size = New System.Drawing.Size(72, 38)
        Me.btnMBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.EasyBlue
        Me.btnMBack.TabIndex = 16
        Me.btnMBack.TabStop = False
        Me.btnMBack.Text = "F6" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Back"
        Me.btnMBack.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnMBack.UseVisualStyleBackColor = False
        '
        'txtCSearch
        '
        Me.txtCSearch.ActiveBackColor = System.Drawing.Color.White
        Me.txtCSearch.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtCSearch.ActiveForeColor = System.Drawing.Color.Black
        Me.txtCSearch.AllowHelp = False
        Me.txtCSearch.AllowsNegative = False
        Me.txtCSearch.AllowsSpaces = True
        Me.txtCSearch.AllowType = False
        Me.txtCSearch.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtCSearch.BackColor = System.Drawing.Color.Ivory
        Me.txtCSearch.CharCase = True
        Me.txtCSearch.conStr = Nothing
        Me.txtCSearch.DecimalsPlaces = CType(0, Short)
        Me.txtCSearch.EnableHelpButton = False
        Me.txtCSearch.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCSearch.ForeColor = System.Drawing.Color.Black
        Me.txtCSearch.HasParentCntrl = True
        Me.txtCSearch.HelpFieldName = ""
        Me.txtCSearch.HelpImage = Nothing
        Me.txtCSearch.HelpKeyField = ""
        Me.txtCSearch.InActiveBackColor = System.Drawing.Color.White
        Me.txtCSearch.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtCSearch.InActiveForeColor = System.Drawing.Color.Black
        Me.txtCSearch.Location = New System.Drawing.Point(158, 18)
        Me.txtCSearch.MaxValue = 999999999999999.0R
        Me.txtCSearch.MinValue = 0R
        Me.txtCSearch.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumeric
        Me.txtCSearch.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.AnyType
        Me.txtCSearch.Name = "txtCSearch"
        Me.txtCSearch.OpenHelpUp = False
        Me.txtCSearch.PinCode = False
        Me.txtCSearch.Size = New System.Drawing.Size(87, 20)
        Me.txtCSearch.TabIndex = 661
        Me.txtCSearch.TableName = ""
        Me.txtCSearch.TabStop = False
        '
        'lblCSearch
        '
        Me.lblCSearch.AutoSize = True
        Me.lblCSearch.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCSearch.Location = New System.Drawing.Point(112, 21)
        Me.lblCSearch.Name = "lblCSearch"
        Me.lblCSearch.Size = New System.Drawing.Size(46, 15)
        Me.lblCSearch.TabIndex = 662
        Me.lblCSearch.Text = "Search"
        '
        'BtnSave
        '
        Me.BtnSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnSave.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSave.Image = CType(resources.GetObject("BtnSave.Image"), System.Drawing.Image)
        Me.BtnSave.Location = New System.Drawing.Point(666, 8)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(77, 40)
        Me.BtnSave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.EasyBlue
        Me.BtnSave.TabIndex = 15
        Me.BtnSave.TabStop = False
        Me.BtnSave.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Save"
        Me.BtnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnSave.UseVisualStyleBackColor = False
        '
        'btnEWBSelect
        '
        Me.btnEWBSelect.BackColor = System.Drawing.Color.White
        Me.btnEWBSelect.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEWBSelect.Image = CType(resources.GetObject("btnEWBSelect.Image"), System.Drawing.Image)
        Me.btnEWBSelect.Location = New System.Drawing.Point(497, 8)
        Me.btnEWBSelect.Name = "btnEWBSelect"
        Me.btnEWBSelect.Size = New System.Drawing.Size(74, 40)
        Me.btnEWBSelect.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.EasyBlue
        Me.btnEWBSelect.TabIndex = 24
        Me.btnEWBSelect.TabStop = False
        Me.btnEWBSelect.Text = "F3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Select"
        Me.btnEWBSelect.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnEWBSelect.UseVisualStyleBackColor = False
        '
        'btnDnew
        '
        Me.btnDnew.BackColor = System.Drawing.Color.White
        Me.btnDnew.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDnew.Image = CType(resources.GetObject("btnDnew.Image"), System.Drawing.Image)
        Me.btnDnew.Location = New System.Drawing.Point(418, 8)
        Me.btnDnew.Name = "btnDnew"
        Me.btnDnew.Size = New System.Drawing.Size(74, 40)
        Me.btnDnew.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.EasyBlue
        Me.btnDnew.TabIndex = 24
        Me.btnDnew.TabStop = False
        Me.btnDnew.Text = "F2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&New"
        Me.btnDnew.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnDnew.UseVisualStyleBackColor = False
        '
        'btnDRemove
        '
        Me.btnDRemove.BackColor = System.Drawing.Color.LemonChiffon
        Me.btnDRemove.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDRemove.Image = CType(resources.GetObject("btnDRemove.Image"), System.Drawing.Image)
        Me.btnDRemove.Location = New System.Drawing.Point(576, 8)
        Me.btnDRemove.Name = "btnDRemove"
        Me.btnDRemove.Size = New System.Drawing.Size(85, 40)
        Me.btnDRemove.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.EasyBlue
        Me.btnDRemove.TabIndex = 26
        Me.btnDRemove.TabStop = False
        Me.btnDRemove.Text = "F4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Remove"
        Me.btnDRemove.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnDRemove.UseVisualStyleBackColor = False
        '
        'PnlCEntry
        '
        Me.PnlCEntry.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlCEntry.Controls.Add(Me.btnPHelp)
        Me.PnlCEntry.Controls.Add(Me.txtEwayBillEntry)
        Me.PnlCEntry.Controls.Add(Me.Label1)
        Me.PnlCEntry.Controls.Add(Me.btnDBack)
        Me.PnlCEntry.Controls.Add(Me.btnDSave)
        Me.PnlCEntry.Location = New System.Drawing.Point(1, 353)
        Me.PnlCEntry.Name = "PnlCEntry"
        Me.PnlCEntry.Size = New System.Drawing.Size(780, 56)
        Me.PnlCEntry.TabIndex = 693
        Me.PnlCEntry.Visible = False
        '
        'btnPHelp
        '
        Me.btnPHelp.Location = New System.Drawing.Point(600, 17)
        Me.btnPHelp.Name = "btnPHelp"
        Me.btnPHelp.Size = New System.Drawing.Size(27, 23)
        Me.btnPHelp.TabIndex = 2
        Me.btnPHelp.TabStop = False
        Me.btnPHelp.Text = "F1"
        Me.btnPHelp.UseVisualStyleBackColor = True
        '
        'txtEwayBillEntry
        '
        Me.txtEwayBillEntry.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtEwayBillEntry.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtEwayBillEntry.ActiveForeColor = System.Drawing.Color.Black
        Me.txtEwayBillEntry.AllowHelp = False
        Me.txtEwayBillEntry.AllowsNegative = False
        Me.txtEwayBillEntry.AllowsSpaces = True
        Me.txtEwayBillEntry.AllowType = False
        Me.txtEwayBillEntry.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.txtEwayBillEntry.CharCase = True
        Me.txtEwayBillEntry.conStr = Nothing
        Me.txtEwayBillEntry.DecimalsPlaces = CType(0, Short)
        Me.txtEwayBillEntry.EnableHelpButton = False
        Me.txtEwayBillEntry.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEwayBillEntry.ForeColor = System.Drawing.Color.Black
        Me.txtEwayBillEntry.HasParentCntrl = True
        Me.txtEwayBillEntry.HelpFieldName = ""
        Me.txtEwayBillEntry.HelpImage = Nothing
        Me.txtEwayBillEntry.HelpKeyField = ""
        Me.txtEwayBillEntry.InActiveBackColor = System.Drawing.Color.White
        Me.txtEwayBillEntry.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtEwayBillEntry.InActiveForeColor = System.Drawing.Color.Black
        Me.txtEwayBillEntry.Location = New System.Drawing.Point(240, 18)
        Me.txtEwayBillEntry.MaxValue = 999999999999999.0R
        Me.txtEwayBillEntry.MinValue = 0R
        Me.txtEwayBillEntry.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumeric
        Me.txtEwayBillEntry.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.AnyType
        Me.txtEwayBillEntry.Name = "txtEwayBillEntry"
        Me.txtEwayBillEntry.OpenHelpUp = False
        Me.txtEwayBillEntry.PinCode = False
        Me.txtEwayBillEntry.Size = New System.Drawing.Size(359, 21)
        Me.txtEwayBillEntry.TabIndex = 1
        Me.txtEwayBillEntry.TableName = ""
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(142, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 14)
        Me.Label1.TabIndex = 693
        Me.Label1.Text = "EWAY BILL NO"
        '
        'btnDBack
        '
        Me.btnDBack.BackColor = System.Drawing.Color.White
        Me.btnDBack.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDBack.Location = New System.Drawing.Point(38, 7)
        Me.btnDBack.Name = "btnDBack"
        Me.btnDBack.Size = New System.Drawing.Size(70, 43)
        Me.btnDBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.EasyBlue
        Me.btnDBack.TabIndex = 4
        Me.btnDBack.Text = "F6" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Back"
        Me.btnDBack.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnDBack.UseVisualStyleBackColor = False
        '
        'btnDSave
        '
        Me.btnDSave.BackColor = System.Drawing.Color.Ivory
        Me.btnDSave.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDSave.Image = My.Resources.Resources.SAVE_1
        Me.btnDSave.Location = New System.Drawing.Point(665, 7)
        Me.btnDSave.Name = "btnDSave"
        Me.btnDSave.Size = New System.Drawing.Size(78, 43)
        Me.btnDSave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.EasyBlue
        Me.btnDSave.TabIndex = 3
        Me.btnDSave.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Save" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.btnDSave.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnDSave.UseVisualStyleBackColor = False
        '
        'pnlHelp
        '
        Me.pnlHelp.BackColor = System.Drawing.Color.White
        Me.pnlHelp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlHelp.Controls.Add(Me.CmbHState)
        Me.pnlHelp.Controls.Add(Me.Lblstate)
        Me.pnlHelp.Controls.Add(Me.CmbHType)
        Me.pnlHelp.Controls.Add(Me.btnHelpModifyMore)
        Me.pnlHelp.Controls.Add(Me.BtnHclose)
        Me.pnlHelp.Controls.Add(Me.txtHSearch)
        Me.pnlHelp.Controls.Add(Me.LblHcnt)
        Me.pnlHelp.Controls.Add(Me.LblACC)
        Me.pnlHelp.Controls.Add(Me.Label26)
        Me.pnlHelp.Controls.Add(Me.Label25)
        Me.pnlHelp.Controls.Add(Me.LblTitle)
        Me.pnlHelp.Controls.Add(Me.dgHelp)
        Me.pnlHelp.Controls.Add(Me.btnHelpAddMore)
        Me.pnlHelp.Controls.Add(Me.btnHSelect)
        Me.pnlHelp.Location = New System.Drawing.Point(207, 27)
        Me.pnlHelp.Name = "pnlHelp"
        Me.pnlHelp.Size = New System.Drawing.Size(366, 470)
        Me.pnlHelp.TabIndex = 791
        Me.pnlHelp.Visible = False
        '
        'CmbHState
        '
        Me.CmbHState.DropDownHeight = 200
        Me.CmbHState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbHState.FormattingEnabled = True
        Me.CmbHState.IntegralHeight = False
        Me.CmbHState.Location = New System.Drawing.Point(192, 437)
        Me.CmbHState.Name = "CmbHState"
        Me.CmbHState.Size = New System.Drawing.Size(91, 22)
        Me.CmbHState.TabIndex = 777
        '
        'Lblstate
        '
        Me.Lblstate.AutoSize = True
        Me.Lblstate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblstate.Location = New System.Drawing.Point(157, 441)
        Me.Lblstate.Name = "Lblstate"
        Me.Lblstate.Size = New System.Drawing.Size(32, 14)
        Me.Lblstate.TabIndex = 778
        Me.Lblstate.Text = "State"
        Me.Lblstate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbHType
        '
        Me.CmbHType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbHType.FormattingEnabled = True
        Me.CmbHType.Items.AddRange(New Object() {"All", "Unknown", "Regular", "Unregistered", "Consumer", "Composite", "ISD", "UIN Holder"})
        Me.CmbHType.Location = New System.Drawing.Point(67, 437)
        Me.CmbHType.Name = "CmbHType"
        Me.CmbHType.Size = New System.Drawing.Size(84, 22)
        Me.CmbHType.TabIndex = 776
        '
        'btnHelpModifyMore
        '
        Me.btnHelpModifyMore.BackColor = System.Drawing.Color.Honeydew
        Me.btnHelpModifyMore.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHelpModifyMore.Image = CType(resources.GetObject("btnHelpModifyMore.Image"), System.Drawing.Image)
        Me.btnHelpModifyMore.Location = New System.Drawing.Point(291, 430)
        Me.btnHelpModifyMore.Name = "btnHelpModifyMore"
        Me.btnHelpModifyMore.Size = New System.Drawing.Size(71, 36)
        Me.btnHelpModifyMore.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.EasyBlue
        Me.btnHelpModifyMore.TabIndex = 775
        Me.btnHelpModifyMore.TabStop = False
        Me.btnHelpModifyMore.Text = "F3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Modify"
        Me.btnHelpModifyMore.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnHelpModifyMore.UseVisualStyleBackColor = False
        '
        'BtnHclose
        '
        Me.BtnHclose.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnHclose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnHclose.FlatAppearance.BorderSize = 0
        Me.BtnHclose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHclose.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnHclose.ForeColor = System.Drawing.Color.Red
        Me.BtnHclose.Location = New System.Drawing.Point(342, 2)
        Me.BtnHclose.Name = "BtnHclose"
        Me.BtnHclose.Size = New System.Drawing.Size(19, 20)
        Me.BtnHclose.TabIndex = 774
        Me.BtnHclose.TabStop = False
        Me.BtnHclose.Text = "X"
        Me.BtnHclose.UseVisualStyleBackColor = False
        '
        'txtHSearch
        '
        Me.txtHSearch.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtHSearch.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtHSearch.ActiveForeColor = System.Drawing.Color.Black
        Me.txtHSearch.AllowHelp = False
        Me.txtHSearch.AllowsNegative = False
        Me.txtHSearch.AllowsSpaces = True
        Me.txtHSearch.AllowType = False
        Me.txtHSearch.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Lower
        Me.txtHSearch.CharCase = True
        Me.txtHSearch.conStr = Nothing
        Me.txtHSearch.DecimalsPlaces = CType(0, Short)
        Me.txtHSearch.EnableHelpButton = False
        Me.txtHSearch.ForeColor = System.Drawing.Color.Black
        Me.txtHSearch.HasParentCntrl = True
        Me.txtHSearch.HelpFieldName = ""
        Me.txtHSearch.HelpImage = Nothing
        Me.txtHSearch.HelpKeyField = ""
        Me.txtHSearch.InActiveBackColor = System.Drawing.Color.White
        Me.txtHSearch.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.txtHSearch.InActiveForeColor = System.Drawing.Color.Black
        Me.txtHSearch.Location = New System.Drawing.Point(7, 414)
        Me.txtHSearch.MaxValue = 999999999999999.0R
        Me.txtHSearch.MinValue = 0R
        Me.txtHSearch.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumeric
        Me.txtHSearch.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.AnyType
        Me.txtHSearch.Name = "txtHSearch"
        Me.txtHSearch.OpenHelpUp = False
        Me.txtHSearch.PinCode = False
        Me.txtHSearch.Size = New System.Drawing.Size(85, 20)
        Me.txtHSearch.TabIndex = 4
        Me.txtHSearch.TableName = ""
        Me.txtHSearch.TabStop = False
        '
        'LblHcnt
        '
        Me.LblHcnt.BackColor = System.Drawing.Color.Cyan
        Me.LblHcnt.Enabled = False
        Me.LblHcnt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHcnt.Location = New System.Drawing.Point(109, 414)
        Me.LblHcnt.Name = "LblHcnt"
        Me.LblHcnt.Size = New System.Drawing.Size(41, 15)
        Me.LblHcnt.TabIndex = 772
        Me.LblHcnt.Text = "0"
        Me.LblHcnt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblACC
        '
        Me.LblACC.AutoSize = True
        Me.LblACC.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblACC.Location = New System.Drawing.Point(4, 441)
        Me.LblACC.Name = "LblACC"
        Me.LblACC.Size = New System.Drawing.Size(63, 14)
        Me.LblACC.TabIndex = 772
        Me.LblACC.Text = "Type of A/C"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(103, 400)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(35, 14)
        Me.Label26.TabIndex = 772
        Me.Label26.Text = "Count"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(4, 401)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(42, 14)
        Me.Label25.TabIndex = 772
        Me.Label25.Text = "Search"
        '
        'LblTitle
        '
        Me.LblTitle.BackColor = System.Drawing.Color.LightCoral
        Me.LblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblTitle.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.ForeColor = System.Drawing.Color.SeaShell
        Me.LblTitle.Location = New System.Drawing.Point(0, 0)
        Me.LblTitle.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(364, 23)
        Me.LblTitle.TabIndex = 463
        Me.LblTitle.Text = "RECEPIENT HELP"
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblTitle.UseMnemonic = False
        '
        'dgHelp
        '
        Me.dgHelp.AllowUserToAddRows = False
        Me.dgHelp.AllowUserToDeleteRows = False
        Me.dgHelp.AllowUserToOrderColumns = True
        Me.dgHelp.AllowUserToResizeColumns = False
        Me.dgHelp.AllowUserToResizeRows = False
        Me.dgHelp.BackgroundColor = System.Drawing.Color.White
        Me.dgHelp.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.dgHelp.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.dgHelp.ColumnHeadersHeight = 25
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgHelp.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgHelp.EnableHeadersVisualStyles = False
        Me.dgHelp.Location = New System.Drawing.Point(2, 27)
        Me.dgHelp.MultiSelect = False
        Me.dgHelp.Name = "dgHelp"
        Me.dgHelp.RowHeadersVisible = False
        Me.dgHelp.RowHeadersWidth = 30
        Me.dgHelp.Size = New System.Drawing.Size(359, 367)
        Me.dgHelp.TabIndex = 1
        '
        'btnHelpAddMore
        '
        Me.btnHelpAddMore.BackColor = System.Drawing.Color.White
        Me.btnHelpAddMore.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHelpAddMore.Image = CType(resources.GetObject("btnHelpAddMore.Image"), System.Drawing.Image)
        Me.btnHelpAddMore.Location = New System.Drawing.Point(290, 394)
        Me.btnHelpAddMore.Name = "btnHelpAddMore"
        Me.btnHelpAddMore.Size = New System.Drawing.Size(70, 36)
        Me.btnHelpAddMore.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.EasyBlue
        Me.btnHelpAddMore.TabIndex = 773
        Me.btnHelpAddMore.Text = "F2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&New"
        Me.btnHelpAddMore.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnHelpAddMore.UseVisualStyleBackColor = False
        Me.btnHelpAddMore.Visible = False
        '
        'btnHSelect
        '
        Me.btnHSelect.BackColor = System.Drawing.Color.AliceBlue
        Me.btnHSelect.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHSelect.Image = CType(resources.GetObject("btnHSelect.Image"), System.Drawing.Image)
        Me.btnHSelect.Location = New System.Drawing.Point(220, 394)
        Me.btnHSelect.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.btnHSelect.Name = "btnHSelect"
        Me.btnHSelect.Size = New System.Drawing.Size(70, 36)
        Me.btnHSelect.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.EasyBlue
        Me.btnHSelect.TabIndex = 779
        Me.btnHSelect.Text = "Select"
        Me.btnHSelect.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnHSelect.UseVisualStyleBackColor = False
        '
        'CEWBILLEntry
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(780, 497)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnMini)
        Me.Controls.Add(Me.lblHeader)
        Me.Controls.Add(Me.pnlMGrid)
        Me.Controls.Add(Me.pnlMEntry)
        Me.Controls.Add(Me.pnlHelp)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CEWBILLEntry"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.pnlMGrid.ResumeLayout(False)
        Me.pnlMGrid.PerformLayout()
        CType(Me.dgMGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMEntry.ResumeLayout(False)
        Me.pnlMEntry.PerformLayout()
        Me.pnlCGrid.ResumeLayout(False)
        CType(Me.dgItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBtns.ResumeLayout(False)
        Me.pnlBtns.PerformLayout()
        Me.PnlCEntry.ResumeLayout(False)
        Me.PnlCEntry.PerformLayout()
        Me.pnlHelp.ResumeLayout(False)
        Me.pnlHelp.PerformLayout()
        CType(Me.dgHelp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
