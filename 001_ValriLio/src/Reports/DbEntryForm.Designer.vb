Namespace Reports
Partial Class DbEntryForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.StylishButton1 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.MyPnlDGrdLst1 = New mySWTOOL.melraRel.PanelGridList()
        Me.HelpButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.OrderDetailCheck = New System.Windows.Forms.CheckBox()
        Me.chkCodeFrTo = New System.Windows.Forms.CheckBox()
        Me.cboCodeTo = New System.Windows.Forms.ComboBox()
        Me.rbtBankAll = New System.Windows.Forms.RadioButton()
        Me.rbtBankTran = New System.Windows.Forms.RadioButton()
        Me.rbtBankSelect = New System.Windows.Forms.RadioButton()
        Me.GoodsNameBox = New System.Windows.Forms.TextBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.rbtMtMAll = New System.Windows.Forms.RadioButton()
        Me.txtIcoVoucher = New System.Windows.Forms.TextBox()
        Me.stylishbtn6 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.rbtMtMSelect = New System.Windows.Forms.RadioButton()
        Me.lblMtMBlank = New System.Windows.Forms.Label()
        Me.lblMtMSigle = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.rbtMtMTran = New System.Windows.Forms.RadioButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.radInvoiceIO = New System.Windows.Forms.RadioButton()
        Me.rbtInvoiceO = New System.Windows.Forms.RadioButton()
        Me.MyHelpBox1 = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.CheckBox15 = New System.Windows.Forms.CheckBox()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.rbtStkBasePrice = New System.Windows.Forms.RadioButton()
        Me.cboStkConv1 = New System.Windows.Forms.ComboBox()
        Me.cboStkConv2 = New System.Windows.Forms.ComboBox()
        Me.RadioButton12 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.Mydate31 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.Mydate51 = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.CheckBox13 = New System.Windows.Forms.CheckBox()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox16 = New System.Windows.Forms.CheckBox()
        Me.CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton9 = New System.Windows.Forms.RadioButton()
        Me.lblDoc = New System.Windows.Forms.Label()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.lblRbts = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btncancel = New System.Windows.Forms.Button()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.RadioButton10 = New System.Windows.Forms.RadioButton()
        Me.RadioButton11 = New System.Windows.Forms.RadioButton()
        Me.RadioButton13 = New System.Windows.Forms.RadioButton()
        Me.RadioButton14 = New System.Windows.Forms.RadioButton()
        Me.RadioButton15 = New System.Windows.Forms.RadioButton()
        Me.RadioButton16 = New System.Windows.Forms.RadioButton()
        Me.RadioButton17 = New System.Windows.Forms.RadioButton()
        Me.MyPnlDGrdLst2 = New mySWTOOL.melraRel.PanelGridList()
        Me.StylishButton3 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.StylishButton2 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.chkCodeSearch = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cboCodeFr = New System.Windows.Forms.ComboBox()
        Me.StylishButton5 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.txtCodeFr = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Column6 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.CountLabel = New System.Windows.Forms.Label()
        Me.GoodsGrid = New System.Windows.Forms.DataGridView()
        Me.MarkColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.NameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupCodeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupRateColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EssRateColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupTypeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DetailColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupTypeNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitTypeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SerialColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SearchBox = New System.Windows.Forms.TextBox()
        Me.FilterButton = New System.Windows.Forms.Button()
        Me.AllButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.AllCheck = New System.Windows.Forms.CheckBox()
        Me.BackButton = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.GoodsPanel = New mySWTOOL.melraRel.PanelGridList()
        Me.MyPnlDGrdLst1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.MyPnlDGrdLst2.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GoodsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GoodsPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label11.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Navy
        Me.Label11.Location = New System.Drawing.Point(0, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(800, 30)
        Me.Label11.TabIndex = 96
        Me.Label11.Text = "Code Reports"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StylishButton1
        '
        Me.StylishButton1.BackColor = System.Drawing.Color.White
        Me.StylishButton1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.StylishButton1.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.StylishButton1.FlatAppearance.BorderSize = 0
        Me.StylishButton1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.StylishButton1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StylishButton1.ForeColor = System.Drawing.Color.Red
        Me.StylishButton1.Location = New System.Drawing.Point(768, 3)
        Me.StylishButton1.Margin = New System.Windows.Forms.Padding(0)
        Me.StylishButton1.Name = "StylishButton1"
        Me.StylishButton1.Size = New System.Drawing.Size(26, 26)
        Me.StylishButton1.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Cancel
        Me.StylishButton1.TabIndex = 100
        Me.StylishButton1.TabStop = False
        Me.StylishButton1.Text = "X"
        Me.StylishButton1.UseVisualStyleBackColor = False
        '
        'MyPnlDGrdLst1
        '
        Me.MyPnlDGrdLst1.BackColor = System.Drawing.Color.White
        Me.MyPnlDGrdLst1.Controls.Add(Me.HelpButton)
        Me.MyPnlDGrdLst1.Controls.Add(Me.Panel1)
        Me.MyPnlDGrdLst1.Controls.Add(Me.GoodsNameBox)
        Me.MyPnlDGrdLst1.Controls.Add(Me.Panel7)
        Me.MyPnlDGrdLst1.Controls.Add(Me.lblMtMBlank)
        Me.MyPnlDGrdLst1.Controls.Add(Me.lblMtMSigle)
        Me.MyPnlDGrdLst1.Controls.Add(Me.Panel6)
        Me.MyPnlDGrdLst1.Controls.Add(Me.Panel4)
        Me.MyPnlDGrdLst1.Controls.Add(Me.MyHelpBox1)
        Me.MyPnlDGrdLst1.Controls.Add(Me.CheckBox15)
        Me.MyPnlDGrdLst1.Controls.Add(Me.Panel9)
        Me.MyPnlDGrdLst1.Controls.Add(Me.Label14)
        Me.MyPnlDGrdLst1.Controls.Add(Me.Panel5)
        Me.MyPnlDGrdLst1.Controls.Add(Me.Label5)
        Me.MyPnlDGrdLst1.Controls.Add(Me.Panel2)
        Me.MyPnlDGrdLst1.Controls.Add(Me.lblRbts)
        Me.MyPnlDGrdLst1.Controls.Add(Me.Label1)
        Me.MyPnlDGrdLst1.Controls.Add(Me.btncancel)
        Me.MyPnlDGrdLst1.Controls.Add(Me.Panel8)
        Me.MyPnlDGrdLst1.DbFieldNames = Nothing
        Me.MyPnlDGrdLst1.DbPassword = ""
        Me.MyPnlDGrdLst1.DbSourceFile = "..\..\Data\jptTab.mdb"
        Me.MyPnlDGrdLst1.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Access
        Me.MyPnlDGrdLst1.DbTableName = ""
        Me.MyPnlDGrdLst1.DesignChngOn = False
        Me.MyPnlDGrdLst1.Location = New System.Drawing.Point(3, 34)
        Me.MyPnlDGrdLst1.Name = "MyPnlDGrdLst1"
        Me.MyPnlDGrdLst1.SetDbFldToQry = False
        Me.MyPnlDGrdLst1.Size = New System.Drawing.Size(797, 483)
        Me.MyPnlDGrdLst1.TabIndex = 101
        '
        'HelpButton
        '
        Me.HelpButton.BackColor = System.Drawing.Color.White
        Me.HelpButton.Enabled = False
        Me.HelpButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.HelpButton.FlatAppearance.BorderSize = 2
        Me.HelpButton.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.HelpButton.ImageKey = "(none)"
        Me.HelpButton.Location = New System.Drawing.Point(581, 128)
        Me.HelpButton.Margin = New System.Windows.Forms.Padding(0)
        Me.HelpButton.Name = "StylishButton4"
        Me.HelpButton.Size = New System.Drawing.Size(36, 21)
        Me.HelpButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Cancel
        Me.HelpButton.TabIndex = 588
        Me.HelpButton.TabStop = False
        Me.HelpButton.Text = "..."
        Me.HelpButton.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.OrderDetailCheck)
        Me.Panel1.Controls.Add(Me.chkCodeFrTo)
        Me.Panel1.Controls.Add(Me.cboCodeTo)
        Me.Panel1.Controls.Add(Me.rbtBankAll)
        Me.Panel1.Controls.Add(Me.rbtBankTran)
        Me.Panel1.Controls.Add(Me.rbtBankSelect)
        Me.Panel1.Location = New System.Drawing.Point(122, 152)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(218, 212)
        Me.Panel1.TabIndex = 534
        Me.Panel1.Visible = False
        '
        'OrderDetailCheck
        '
        Me.OrderDetailCheck.AutoSize = True
        Me.OrderDetailCheck.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OrderDetailCheck.Location = New System.Drawing.Point(21, 160)
        Me.OrderDetailCheck.Name = "chkIncludeCode"
        Me.OrderDetailCheck.Size = New System.Drawing.Size(146, 19)
        Me.OrderDetailCheck.TabIndex = 589
        Me.OrderDetailCheck.Text = "Only Included Code"
        Me.OrderDetailCheck.UseVisualStyleBackColor = True
        '
        'chkCodeFrTo
        '
        Me.chkCodeFrTo.AutoSize = True
        Me.chkCodeFrTo.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCodeFrTo.Location = New System.Drawing.Point(21, 137)
        Me.chkCodeFrTo.Name = "chkCodeFrTo"
        Me.chkCodeFrTo.Size = New System.Drawing.Size(86, 19)
        Me.chkCodeFrTo.TabIndex = 528
        Me.chkCodeFrTo.Text = "Code Fr+To"
        Me.chkCodeFrTo.UseVisualStyleBackColor = True
        Me.chkCodeFrTo.Visible = False
        '
        'cboCodeTo
        '
        Me.cboCodeTo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCodeTo.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCodeTo.FormattingEnabled = True
        Me.cboCodeTo.Items.AddRange(New Object() {"Format1", "Format2", "Format3"})
        Me.cboCodeTo.Location = New System.Drawing.Point(20, 100)
        Me.cboCodeTo.Name = "cboCodeTo"
        Me.cboCodeTo.Size = New System.Drawing.Size(130, 23)
        Me.cboCodeTo.TabIndex = 302
        '
        'rbtBankAll
        '
        Me.rbtBankAll.AutoSize = True
        Me.rbtBankAll.Location = New System.Drawing.Point(22, 39)
        Me.rbtBankAll.Name = "rbtBankAll"
        Me.rbtBankAll.Size = New System.Drawing.Size(162, 17)
        Me.rbtBankAll.TabIndex = 13
        Me.rbtBankAll.Text = "Bank Code (All A/c Only)"
        Me.rbtBankAll.UseVisualStyleBackColor = True
        '
        'rbtBankTran
        '
        Me.rbtBankTran.AutoSize = True
        Me.rbtBankTran.Checked = True
        Me.rbtBankTran.Location = New System.Drawing.Point(22, 10)
        Me.rbtBankTran.Name = "rbtBankTran"
        Me.rbtBankTran.Size = New System.Drawing.Size(181, 17)
        Me.rbtBankTran.TabIndex = 12
        Me.rbtBankTran.TabStop = True
        Me.rbtBankTran.Text = "Bank Code Atleast Transact"
        Me.rbtBankTran.UseVisualStyleBackColor = True
        '
        'rbtBankSelect
        '
        Me.rbtBankSelect.AutoSize = True
        Me.rbtBankSelect.Location = New System.Drawing.Point(22, 68)
        Me.rbtBankSelect.Name = "rbtBankSelect"
        Me.rbtBankSelect.Size = New System.Drawing.Size(141, 17)
        Me.rbtBankSelect.TabIndex = 3
        Me.rbtBankSelect.Text = "Select Bank Code Only"
        Me.rbtBankSelect.UseVisualStyleBackColor = True
        '
        'GoodsNameBox
        '
        Me.GoodsNameBox.BackColor = System.Drawing.Color.White
        Me.GoodsNameBox.Enabled = False
        Me.GoodsNameBox.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GoodsNameBox.Location = New System.Drawing.Point(122, 128)
        Me.GoodsNameBox.Name = "txtCodeTo"
        Me.GoodsNameBox.ReadOnly = True
        Me.GoodsNameBox.Size = New System.Drawing.Size(457, 21)
        Me.GoodsNameBox.TabIndex = 587
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Transparent
        Me.Panel7.Controls.Add(Me.rbtMtMAll)
        Me.Panel7.Controls.Add(Me.txtIcoVoucher)
        Me.Panel7.Controls.Add(Me.stylishbtn6)
        Me.Panel7.Controls.Add(Me.rbtMtMSelect)
        Me.Panel7.Location = New System.Drawing.Point(122, 4)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(639, 55)
        Me.Panel7.TabIndex = 1
        '
        'rbtMtMAll
        '
        Me.rbtMtMAll.AutoSize = True
        Me.rbtMtMAll.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtMtMAll.Location = New System.Drawing.Point(14, 30)
        Me.rbtMtMAll.Name = "rbtMtMAll"
        Me.rbtMtMAll.Size = New System.Drawing.Size(73, 19)
        Me.rbtMtMAll.TabIndex = 3
        Me.rbtMtMAll.Text = "All Code"
        Me.rbtMtMAll.UseVisualStyleBackColor = True
        '
        'txtIcoVoucher
        '
        Me.txtIcoVoucher.BackColor = System.Drawing.Color.White
        Me.txtIcoVoucher.Enabled = False
        Me.txtIcoVoucher.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIcoVoucher.Location = New System.Drawing.Point(93, 29)
        Me.txtIcoVoucher.Name = "txtIcoVoucher"
        Me.txtIcoVoucher.ReadOnly = True
        Me.txtIcoVoucher.Size = New System.Drawing.Size(498, 21)
        Me.txtIcoVoucher.TabIndex = 4
        '
        'stylishbtn6
        '
        Me.stylishbtn6.BackColor = System.Drawing.Color.White
        Me.stylishbtn6.Enabled = False
        Me.stylishbtn6.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.stylishbtn6.FlatAppearance.BorderSize = 2
        Me.stylishbtn6.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stylishbtn6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.stylishbtn6.ImageKey = "(none)"
        Me.stylishbtn6.Location = New System.Drawing.Point(594, 29)
        Me.stylishbtn6.Margin = New System.Windows.Forms.Padding(0)
        Me.stylishbtn6.Name = "stylishbtn6"
        Me.stylishbtn6.Size = New System.Drawing.Size(36, 21)
        Me.stylishbtn6.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Cancel
        Me.stylishbtn6.TabIndex = 521
        Me.stylishbtn6.TabStop = False
        Me.stylishbtn6.Text = "..."
        Me.stylishbtn6.UseVisualStyleBackColor = False
        '
        'rbtMtMSelect
        '
        Me.rbtMtMSelect.AutoSize = True
        Me.rbtMtMSelect.Checked = True
        Me.rbtMtMSelect.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtMtMSelect.Location = New System.Drawing.Point(14, 5)
        Me.rbtMtMSelect.Name = "rbtMtMSelect"
        Me.rbtMtMSelect.Size = New System.Drawing.Size(38, 19)
        Me.rbtMtMSelect.TabIndex = 2
        Me.rbtMtMSelect.TabStop = True
        Me.rbtMtMSelect.Text = "Yes"
        Me.rbtMtMSelect.UseVisualStyleBackColor = True
        '
        'lblMtMBlank
        '
        Me.lblMtMBlank.AutoSize = True
        Me.lblMtMBlank.Location = New System.Drawing.Point(36, 102)
        Me.lblMtMBlank.Name = "lblMtMBlank"
        Me.lblMtMBlank.Size = New System.Drawing.Size(49, 13)
        Me.lblMtMBlank.TabIndex = 533
        Me.lblMtMBlank.Text = "Tran Yes"
        '
        'lblMtMSigle
        '
        Me.lblMtMSigle.AutoSize = True
        Me.lblMtMSigle.Location = New System.Drawing.Point(36, 69)
        Me.lblMtMSigle.Name = "lblMtMSigle"
        Me.lblMtMSigle.Size = New System.Drawing.Size(36, 13)
        Me.lblMtMSigle.TabIndex = 532
        Me.lblMtMSigle.Text = "Show"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.RadioButton3)
        Me.Panel6.Controls.Add(Me.rbtMtMTran)
        Me.Panel6.Controls.Add(Me.RadioButton6)
        Me.Panel6.Location = New System.Drawing.Point(122, 98)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(190, 27)
        Me.Panel6.TabIndex = 531
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Checked = True
        Me.RadioButton3.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton3.Location = New System.Drawing.Point(7, 4)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(38, 19)
        Me.RadioButton3.TabIndex = 3
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "Yes"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'rbtMtMTran
        '
        Me.rbtMtMTran.AutoSize = True
        Me.rbtMtMTran.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtMtMTran.Location = New System.Drawing.Point(114, 4)
        Me.rbtMtMTran.Name = "rbtMtMTran"
        Me.rbtMtMTran.Size = New System.Drawing.Size(65, 19)
        Me.rbtMtMTran.TabIndex = 2
        Me.rbtMtMTran.Text = "Only Tran"
        Me.rbtMtMTran.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton6.Location = New System.Drawing.Point(48, 4)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(62, 19)
        Me.RadioButton6.TabIndex = 1
        Me.RadioButton6.Text = "Telex"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel4.Controls.Add(Me.radInvoiceIO)
        Me.Panel4.Controls.Add(Me.rbtInvoiceO)
        Me.Panel4.Location = New System.Drawing.Point(122, 65)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(124, 28)
        Me.Panel4.TabIndex = 529
        '
        'radInvoiceIO
        '
        Me.radInvoiceIO.AutoSize = True
        Me.radInvoiceIO.Checked = True
        Me.radInvoiceIO.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radInvoiceIO.Location = New System.Drawing.Point(5, 4)
        Me.radInvoiceIO.Name = "radInvoiceIO"
        Me.radInvoiceIO.Size = New System.Drawing.Size(38, 19)
        Me.radInvoiceIO.TabIndex = 3
        Me.radInvoiceIO.TabStop = True
        Me.radInvoiceIO.Text = "Yes"
        Me.radInvoiceIO.UseVisualStyleBackColor = True
        '
        'rbtInvoiceO
        '
        Me.rbtInvoiceO.AutoSize = True
        Me.rbtInvoiceO.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtInvoiceO.Location = New System.Drawing.Point(48, 4)
        Me.rbtInvoiceO.Name = "rbtInvoiceO"
        Me.rbtInvoiceO.Size = New System.Drawing.Size(73, 19)
        Me.rbtInvoiceO.TabIndex = 1
        Me.rbtInvoiceO.Text = "All Code"
        Me.rbtInvoiceO.UseVisualStyleBackColor = True
        '
        'MyHelpBox1
        '
        Me.MyHelpBox1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.MyHelpBox1.ActiveFont = New System.Drawing.Font("Cambria", 9.0!)
        Me.MyHelpBox1.ActiveForeColor = System.Drawing.Color.Black
        Me.MyHelpBox1.AllowHelp = False
        Me.MyHelpBox1.AllowsNegative = False
        Me.MyHelpBox1.AllowsSpaces = True
        Me.MyHelpBox1.AllowType = False
        Me.MyHelpBox1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Mixed
        Me.MyHelpBox1.BackColor = System.Drawing.Color.White
        Me.MyHelpBox1.BlankRowAdd = True
        Me.MyHelpBox1.CharCase = True
        Me.MyHelpBox1.ChkAll = Nothing
        Me.MyHelpBox1.conStr = Nothing
        Me.MyHelpBox1.DbCondition = ""
        Me.MyHelpBox1.DbFieldNames = New String() {"vname", "code", "bthrough", "chkcast"}
        Me.MyHelpBox1.DbFieldWidth = New Integer() {250, 100, 80, 1}
        Me.MyHelpBox1.DbGridHeadText = New String() {"Party Name", "Code", "Through", "Change Code"}
        Me.MyHelpBox1.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.MyHelpBox1.DbSourceFile = "..\..\Data\jptTab.mdb"
        Me.MyHelpBox1.DbSourceType = CType(3, mySWTOOL.melraRel.DbSrcTy)
        Me.MyHelpBox1.DbTableName = "famFamily"
        Me.MyHelpBox1.DecimalsPlaces = CType(0S, Short)
        Me.MyHelpBox1.Enabled = False
        Me.MyHelpBox1.EnableHelpButton = False
        Me.MyHelpBox1.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MyHelpBox1.ForeColor = System.Drawing.Color.Black
        Me.MyHelpBox1.GrdHlp = Nothing
        Me.MyHelpBox1.GridAllowSorted = True
        Me.MyHelpBox1.HasParentCntrl = True
        Me.MyHelpBox1.HelpFieldName = ""
        Me.MyHelpBox1.HelpImage = Nothing
        Me.MyHelpBox1.HelpKeyField = ""
        Me.MyHelpBox1.InActiveBackColor = System.Drawing.Color.White
        Me.MyHelpBox1.InActiveFont = New System.Drawing.Font("Cambria", 9.0!)
        Me.MyHelpBox1.InActiveForeColor = System.Drawing.Color.Black
        Me.MyHelpBox1.Location = New System.Drawing.Point(254, 69)
        Me.MyHelpBox1.MaxValue = 999999999999999.0R
        Me.MyHelpBox1.MinValue = 0.0R
        Me.MyHelpBox1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Normal
        Me.MyHelpBox1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Normal
        Me.MyHelpBox1.Name = "MyHelpBox1"
        Me.MyHelpBox1.OpenHelpUp = False
        Me.MyHelpBox1.PinCode = False
        Me.MyHelpBox1.ReadOnly = True
        Me.MyHelpBox1.Size = New System.Drawing.Size(502, 21)
        Me.MyHelpBox1.TabIndex = 530
        Me.MyHelpBox1.TableName = ""
        Me.MyHelpBox1.TxtSearch = Nothing
        '
        'CheckBox15
        '
        Me.CheckBox15.AutoSize = True
        Me.CheckBox15.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox15.Location = New System.Drawing.Point(348, 152)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(89, 19)
        Me.CheckBox15.TabIndex = 527
        Me.CheckBox15.Text = "Show Code"
        Me.CheckBox15.UseVisualStyleBackColor = True
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.White
        Me.Panel9.Controls.Add(Me.Label15)
        Me.Panel9.Controls.Add(Me.RadioButton7)
        Me.Panel9.Controls.Add(Me.rbtStkBasePrice)
        Me.Panel9.Controls.Add(Me.cboStkConv1)
        Me.Panel9.Controls.Add(Me.cboStkConv2)
        Me.Panel9.Controls.Add(Me.RadioButton12)
        Me.Panel9.Controls.Add(Me.RadioButton2)
        Me.Panel9.Controls.Add(Me.Mydate31)
        Me.Panel9.Controls.Add(Me.Mydate51)
        Me.Panel9.Location = New System.Drawing.Point(122, 367)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(289, 111)
        Me.Panel9.TabIndex = 466
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(177, 85)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(11, 15)
        Me.Label15.TabIndex = 301
        Me.Label15.Text = "To"
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Checked = True
        Me.RadioButton7.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton7.Location = New System.Drawing.Point(14, 84)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(64, 19)
        Me.RadioButton7.TabIndex = 11
        Me.RadioButton7.TabStop = True
        Me.RadioButton7.Text = "Convert"
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'rbtStkBasePrice
        '
        Me.rbtStkBasePrice.AutoSize = True
        Me.rbtStkBasePrice.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtStkBasePrice.Location = New System.Drawing.Point(15, 59)
        Me.rbtStkBasePrice.Name = "rbtStkBasePrice"
        Me.rbtStkBasePrice.Size = New System.Drawing.Size(63, 19)
        Me.rbtStkBasePrice.TabIndex = 10
        Me.rbtStkBasePrice.Text = "A/c Unit"
        Me.rbtStkBasePrice.UseVisualStyleBackColor = True
        '
        'cboStkConv1
        '
        Me.cboStkConv1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboStkConv1.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboStkConv1.FormattingEnabled = True
        Me.cboStkConv1.Items.AddRange(New Object() {"PCS", "REAM", "BOX", "MTR"})
        Me.cboStkConv1.Location = New System.Drawing.Point(105, 33)
        Me.cboStkConv1.Name = "cboStkConv1"
        Me.cboStkConv1.Size = New System.Drawing.Size(112, 23)
        Me.cboStkConv1.TabIndex = 9
        Me.cboStkConv1.Visible = False
        '
        'cboStkConv2
        '
        Me.cboStkConv2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboStkConv2.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboStkConv2.FormattingEnabled = True
        Me.cboStkConv2.Items.AddRange(New Object() {"January", "February", "March", "April", "May", "June", "July", "August", "September", "October", "November", "December"})
        Me.cboStkConv2.Location = New System.Drawing.Point(105, 8)
        Me.cboStkConv2.Name = "cboStkConv2"
        Me.cboStkConv2.Size = New System.Drawing.Size(112, 23)
        Me.cboStkConv2.TabIndex = 7
        Me.cboStkConv2.Visible = False
        '
        'RadioButton12
        '
        Me.RadioButton12.AutoSize = True
        Me.RadioButton12.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton12.Location = New System.Drawing.Point(15, 34)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(74, 19)
        Me.RadioButton12.TabIndex = 8
        Me.RadioButton12.Text = "Base Unit"
        Me.RadioButton12.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton2.Location = New System.Drawing.Point(15, 9)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(66, 19)
        Me.RadioButton2.TabIndex = 6
        Me.RadioButton2.Text = "Original A"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'Mydate31
        '
        Me.Mydate31.ActiveBackColor = System.Drawing.Color.Yellow
        Me.Mydate31.ActiveFont = New System.Drawing.Font("Cambria", 9.0!)
        Me.Mydate31.ActiveForeColor = System.Drawing.Color.Red
        Me.Mydate31.AllowBlank = True
        Me.Mydate31.CalOnUp = False
        Me.Mydate31.calVisible = True
        Me.Mydate31.Font = New System.Drawing.Font("Cambria", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Mydate31.ForeColor = System.Drawing.Color.Black
        Me.Mydate31.InActiveBackColor = System.Drawing.Color.White
        Me.Mydate31.InActiveFont = New System.Drawing.Font("Cambria", 9.0!)
        Me.Mydate31.InActiveForeColor = System.Drawing.Color.Black
        Me.Mydate31.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.Mydate31.Location = New System.Drawing.Point(105, 82)
        Me.Mydate31.Mask = "00/00/0000"
        Me.Mydate31.MaxDate = New Date(CType(0, Long))
        Me.Mydate31.MinDate = New Date(CType(0, Long))
        Me.Mydate31.Name = "Mydate31"
        Me.Mydate31.ShowCalButton = True
        Me.Mydate31.Size = New System.Drawing.Size(65, 21)
        Me.Mydate31.TabIndex = 6
        Me.Mydate31.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.Mydate31.ToolTipText = "Date"
        Me.Mydate31.ValidatingType = GetType(Date)
        '
        'Mydate51
        '
        Me.Mydate51.ActiveBackColor = System.Drawing.Color.Yellow
        Me.Mydate51.ActiveFont = New System.Drawing.Font("Cambria", 9.0!)
        Me.Mydate51.ActiveForeColor = System.Drawing.Color.Red
        Me.Mydate51.AllowBlank = True
        Me.Mydate51.CalOnUp = False
        Me.Mydate51.calVisible = True
        Me.Mydate51.Font = New System.Drawing.Font("Cambria", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Mydate51.ForeColor = System.Drawing.Color.Black
        Me.Mydate51.InActiveBackColor = System.Drawing.Color.White
        Me.Mydate51.InActiveFont = New System.Drawing.Font("Cambria", 9.0!)
        Me.Mydate51.InActiveForeColor = System.Drawing.Color.Black
        Me.Mydate51.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.Mydate51.Location = New System.Drawing.Point(194, 82)
        Me.Mydate51.Mask = "00/00/0000"
        Me.Mydate51.MaxDate = New Date(CType(0, Long))
        Me.Mydate51.MinDate = New Date(CType(0, Long))
        Me.Mydate51.Name = "Mydate51"
        Me.Mydate51.ShowCalButton = True
        Me.Mydate51.Size = New System.Drawing.Size(65, 21)
        Me.Mydate51.TabIndex = 7
        Me.Mydate51.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.Mydate51.ToolTipText = "Date"
        Me.Mydate51.ValidatingType = GetType(Date)
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(41, 375)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(43, 15)
        Me.Label14.TabIndex = 465
        Me.Label14.Text = "Convert"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.White
        Me.Panel5.Controls.Add(Me.CheckBox13)
        Me.Panel5.Controls.Add(Me.CheckBox9)
        Me.Panel5.Controls.Add(Me.CheckBox10)
        Me.Panel5.Controls.Add(Me.CheckBox7)
        Me.Panel5.Controls.Add(Me.CheckBox3)
        Me.Panel5.Controls.Add(Me.CheckBox11)
        Me.Panel5.Controls.Add(Me.CheckBox4)
        Me.Panel5.Controls.Add(Me.CheckBox16)
        Me.Panel5.Controls.Add(Me.CheckBox12)
        Me.Panel5.Controls.Add(Me.CheckBox1)
        Me.Panel5.Controls.Add(Me.CheckBox2)
        Me.Panel5.Controls.Add(Me.CheckBox5)
        Me.Panel5.Location = New System.Drawing.Point(464, 214)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(262, 150)
        Me.Panel5.TabIndex = 305
        '
        'CheckBox13
        '
        Me.CheckBox13.AutoSize = True
        Me.CheckBox13.Checked = True
        Me.CheckBox13.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox13.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox13.Location = New System.Drawing.Point(14, 7)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(73, 19)
        Me.CheckBox13.TabIndex = 472
        Me.CheckBox13.Text = "Code No."
        Me.CheckBox13.UseVisualStyleBackColor = True
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Checked = True
        Me.CheckBox9.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox9.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox9.Location = New System.Drawing.Point(152, 120)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(84, 19)
        Me.CheckBox9.TabIndex = 471
        Me.CheckBox9.Text = "Short Telex"
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Checked = True
        Me.CheckBox10.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox10.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox10.Location = New System.Drawing.Point(152, 98)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(71, 19)
        Me.CheckBox10.TabIndex = 470
        Me.CheckBox10.Text = "IE Code"
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Checked = True
        Me.CheckBox7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox7.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox7.Location = New System.Drawing.Point(14, 98)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(88, 19)
        Me.CheckBox7.TabIndex = 306
        Me.CheckBox7.Text = "Product Gr."
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Checked = True
        Me.CheckBox3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox3.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox3.Location = New System.Drawing.Point(14, 75)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(84, 19)
        Me.CheckBox3.TabIndex = 305
        Me.CheckBox3.Text = "Atleast AC"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Checked = True
        Me.CheckBox11.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox11.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox11.Location = New System.Drawing.Point(152, 76)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(101, 19)
        Me.CheckBox11.TabIndex = 304
        Me.CheckBox11.Text = "Punip Code"
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Checked = True
        Me.CheckBox4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox4.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox4.Location = New System.Drawing.Point(152, 53)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(85, 19)
        Me.CheckBox4.TabIndex = 303
        Me.CheckBox4.Text = "E-Mail id"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox16
        '
        Me.CheckBox16.AutoSize = True
        Me.CheckBox16.Checked = True
        Me.CheckBox16.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox16.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox16.Location = New System.Drawing.Point(152, 30)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Size = New System.Drawing.Size(100, 19)
        Me.CheckBox16.TabIndex = 302
        Me.CheckBox16.Text = "Fax No. Code"
        Me.CheckBox16.UseVisualStyleBackColor = True
        '
        'CheckBox12
        '
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.Checked = True
        Me.CheckBox12.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox12.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox12.Location = New System.Drawing.Point(152, 7)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(87, 19)
        Me.CheckBox12.TabIndex = 301
        Me.CheckBox12.Text = "Phone No."
        Me.CheckBox12.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(14, 121)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(115, 19)
        Me.CheckBox1.TabIndex = 300
        Me.CheckBox1.Text = "PAN. No Detail"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox2.Location = New System.Drawing.Point(14, 52)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(51, 19)
        Me.CheckBox2.TabIndex = 299
        Me.CheckBox2.Text = "VAT No"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Checked = True
        Me.CheckBox5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox5.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox5.Location = New System.Drawing.Point(14, 29)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(79, 19)
        Me.CheckBox5.TabIndex = 298
        Me.CheckBox5.Text = "GBP"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(36, 156)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(39, 13)
        Me.Label5.TabIndex = 297
        Me.Label5.Text = "Option"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.RadioButton8)
        Me.Panel2.Controls.Add(Me.RadioButton4)
        Me.Panel2.Controls.Add(Me.RadioButton9)
        Me.Panel2.Controls.Add(Me.lblDoc)
        Me.Panel2.Controls.Add(Me.RadioButton5)
        Me.Panel2.Controls.Add(Me.RadioButton1)
        Me.Panel2.Location = New System.Drawing.Point(346, 211)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(108, 153)
        Me.Panel2.TabIndex = 4
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Location = New System.Drawing.Point(21, 127)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(57, 17)
        Me.RadioButton8.TabIndex = 5
        Me.RadioButton8.Text = "Area.."
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(21, 104)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(54, 17)
        Me.RadioButton4.TabIndex = 4
        Me.RadioButton4.Text = "City.."
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton9
        '
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.Location = New System.Drawing.Point(21, 81)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(61, 17)
        Me.RadioButton9.TabIndex = 3
        Me.RadioButton9.Text = "State.."
        Me.RadioButton9.UseVisualStyleBackColor = True
        '
        'lblDoc
        '
        Me.lblDoc.AutoSize = True
        Me.lblDoc.Font = New System.Drawing.Font("Cambria", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDoc.Location = New System.Drawing.Point(4, 6)
        Me.lblDoc.Name = "lblDoc"
        Me.lblDoc.Size = New System.Drawing.Size(100, 15)
        Me.lblDoc.TabIndex = 292
        Me.lblDoc.Text = "Destination From"
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(21, 58)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(59, 17)
        Me.RadioButton5.TabIndex = 2
        Me.RadioButton5.Text = "Nation"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(21, 34)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(65, 17)
        Me.RadioButton1.TabIndex = 1
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Country"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'lblRbts
        '
        Me.lblRbts.AutoSize = True
        Me.lblRbts.Location = New System.Drawing.Point(36, 132)
        Me.lblRbts.Name = "lblRbts"
        Me.lblRbts.Size = New System.Drawing.Size(38, 13)
        Me.lblRbts.TabIndex = 294
        Me.lblRbts.Text = "Telex"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(36, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(31, 13)
        Me.Label1.TabIndex = 281
        Me.Label1.Text = "LDOC"
        '
        'btncancel
        '
        Me.btncancel.BackColor = System.Drawing.Color.Honeydew
        Me.btncancel.Location = New System.Drawing.Point(646, 412)
        Me.btncancel.Name = "btncancel"
        Me.btncancel.Size = New System.Drawing.Size(80, 52)
        Me.btncancel.TabIndex = 7
        Me.btncancel.Text = "Execute Setting"
        Me.btncancel.UseVisualStyleBackColor = False
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.White
        Me.Panel8.Controls.Add(Me.RadioButton10)
        Me.Panel8.Controls.Add(Me.RadioButton11)
        Me.Panel8.Controls.Add(Me.RadioButton13)
        Me.Panel8.Controls.Add(Me.RadioButton14)
        Me.Panel8.Controls.Add(Me.RadioButton15)
        Me.Panel8.Controls.Add(Me.RadioButton16)
        Me.Panel8.Controls.Add(Me.RadioButton17)
        Me.Panel8.Location = New System.Drawing.Point(122, 152)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(218, 212)
        Me.Panel8.TabIndex = 3
        '
        'RadioButton10
        '
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.Location = New System.Drawing.Point(22, 39)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(124, 17)
        Me.RadioButton10.TabIndex = 13
        Me.RadioButton10.Text = "Normal Telephone"
        Me.RadioButton10.UseVisualStyleBackColor = True
        '
        'RadioButton11
        '
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.Location = New System.Drawing.Point(22, 10)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(112, 17)
        Me.RadioButton11.TabIndex = 12
        Me.RadioButton11.Text = "Text with Format"
        Me.RadioButton11.UseVisualStyleBackColor = True
        '
        'RadioButton13
        '
        Me.RadioButton13.AutoSize = True
        Me.RadioButton13.Location = New System.Drawing.Point(22, 180)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Size = New System.Drawing.Size(90, 17)
        Me.RadioButton13.TabIndex = 8
        Me.RadioButton13.Text = "Telegraphic"
        Me.RadioButton13.UseVisualStyleBackColor = True
        '
        'RadioButton14
        '
        Me.RadioButton14.AutoSize = True
        Me.RadioButton14.Location = New System.Drawing.Point(22, 155)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(138, 17)
        Me.RadioButton14.TabIndex = 6
        Me.RadioButton14.Text = "Mobile with Ext. Code"
        Me.RadioButton14.UseVisualStyleBackColor = True
        '
        'RadioButton15
        '
        Me.RadioButton15.AutoSize = True
        Me.RadioButton15.Location = New System.Drawing.Point(22, 126)
        Me.RadioButton15.Name = "RadioButton15"
        Me.RadioButton15.Size = New System.Drawing.Size(164, 17)
        Me.RadioButton15.TabIndex = 5
        Me.RadioButton15.Text = "Mobile without Ext. Code"
        Me.RadioButton15.UseVisualStyleBackColor = True
        '
        'RadioButton16
        '
        Me.RadioButton16.AutoSize = True
        Me.RadioButton16.Location = New System.Drawing.Point(22, 97)
        Me.RadioButton16.Name = "RadioButton16"
        Me.RadioButton16.Size = New System.Drawing.Size(99, 17)
        Me.RadioButton16.TabIndex = 4
        Me.RadioButton16.Text = "Normal E-mail"
        Me.RadioButton16.UseVisualStyleBackColor = True
        '
        'RadioButton17
        '
        Me.RadioButton17.AutoSize = True
        Me.RadioButton17.Checked = True
        Me.RadioButton17.Location = New System.Drawing.Point(22, 68)
        Me.RadioButton17.Name = "RadioButton17"
        Me.RadioButton17.Size = New System.Drawing.Size(138, 17)
        Me.RadioButton17.TabIndex = 3
        Me.RadioButton17.TabStop = True
        Me.RadioButton17.Text = "Only Digital with Format"
        Me.RadioButton17.UseVisualStyleBackColor = True
        '
        'MyPnlDGrdLst2
        '
        Me.MyPnlDGrdLst2.BackColor = System.Drawing.Color.White
        Me.MyPnlDGrdLst2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MyPnlDGrdLst2.Controls.Add(Me.StylishButton3)
        Me.MyPnlDGrdLst2.Controls.Add(Me.StylishButton2)
        Me.MyPnlDGrdLst2.Controls.Add(Me.chkCodeSearch)
        Me.MyPnlDGrdLst2.Controls.Add(Me.Label8)
        Me.MyPnlDGrdLst2.Controls.Add(Me.cboCodeFr)
        Me.MyPnlDGrdLst2.Controls.Add(Me.StylishButton5)
        Me.MyPnlDGrdLst2.Controls.Add(Me.txtCodeFr)
        Me.MyPnlDGrdLst2.Controls.Add(Me.Label9)
        Me.MyPnlDGrdLst2.Controls.Add(Me.DataGridView1)
        Me.MyPnlDGrdLst2.Controls.Add(Me.Label10)
        Me.MyPnlDGrdLst2.DbFieldNames = Nothing
        Me.MyPnlDGrdLst2.DbPassword = ""
        Me.MyPnlDGrdLst2.DbSourceFile = "..\..\Data\accountdetail.mdb"
        Me.MyPnlDGrdLst2.DbSourceType = CType(4, mySWTOOL.melraRel.DbSrcTy)
        Me.MyPnlDGrdLst2.DbTableName = "Change Code"
        Me.MyPnlDGrdLst2.DesignChngOn = False
        Me.MyPnlDGrdLst2.DGrdLst = Me.DataGridView1
        Me.MyPnlDGrdLst2.Location = New System.Drawing.Point(125, 91)
        Me.MyPnlDGrdLst2.Name = "MyPnlDGrdLst2"
        Me.MyPnlDGrdLst2.SetDbFldToQry = False
        Me.MyPnlDGrdLst2.Size = New System.Drawing.Size(639, 378)
        Me.MyPnlDGrdLst2.TabIndex = 527
        Me.MyPnlDGrdLst2.TxtSearch = Me.txtCodeFr
        Me.MyPnlDGrdLst2.Visible = False
        '
        'StylishButton3
        '
        Me.StylishButton3.BackColor = System.Drawing.Color.White
        Me.StylishButton3.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StylishButton3.Location = New System.Drawing.Point(375, 349)
        Me.StylishButton3.Name = "StylishButton3"
        Me.StylishButton3.Size = New System.Drawing.Size(77, 22)
        Me.StylishButton3.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Cancel
        Me.StylishButton3.TabIndex = 571
        Me.StylishButton3.Text = "HIDE"
        Me.StylishButton3.UseVisualStyleBackColor = False
        '
        'StylishButton2
        '
        Me.StylishButton2.BackColor = System.Drawing.Color.White
        Me.StylishButton2.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StylishButton2.Location = New System.Drawing.Point(322, 349)
        Me.StylishButton2.Name = "StylishButton2"
        Me.StylishButton2.Size = New System.Drawing.Size(51, 22)
        Me.StylishButton2.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Cancel
        Me.StylishButton2.TabIndex = 570
        Me.StylishButton2.Text = "ALL"
        Me.StylishButton2.UseVisualStyleBackColor = False
        '
        'chkCodeSearch
        '
        Me.chkCodeSearch.AutoSize = True
        Me.chkCodeSearch.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chkCodeSearch.Font = New System.Drawing.Font("Cambria", 8.25!)
        Me.chkCodeSearch.Location = New System.Drawing.Point(5, 352)
        Me.chkCodeSearch.Name = "chkCodeSearch"
        Me.chkCodeSearch.Size = New System.Drawing.Size(70, 17)
        Me.chkCodeSearch.TabIndex = 552
        Me.chkCodeSearch.Text = "Pinpoint"
        Me.chkCodeSearch.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(468, 353)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(56, 15)
        Me.Label8.TabIndex = 550
        Me.Label8.Text = "Contains"
        '
        'cboCodeFr
        '
        Me.cboCodeFr.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCodeFr.Font = New System.Drawing.Font("Cambria", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCodeFr.FormattingEnabled = True
        Me.cboCodeFr.Items.AddRange(New Object() {"Yes", "AUD", "BHD", "CAD", "CHF", "DKK", "EUR", "FRF", "GBP", "JPY", "KD", "KRW", "KWD", "MYR", "NZD", "OMR", "QAR", "SAR", "SGD", "USD", "ZAR", "CNY", "HKD"})
        Me.cboCodeFr.Location = New System.Drawing.Point(527, 349)
        Me.cboCodeFr.Name = "cboCodeFr"
        Me.cboCodeFr.Size = New System.Drawing.Size(102, 23)
        Me.cboCodeFr.TabIndex = 549
        '
        'StylishButton5
        '
        Me.StylishButton5.BackColor = System.Drawing.Color.White
        Me.StylishButton5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.StylishButton5.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.StylishButton5.FlatAppearance.BorderSize = 2
        Me.StylishButton5.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StylishButton5.ForeColor = System.Drawing.Color.Black
        Me.StylishButton5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.StylishButton5.ImageKey = "(none)"
        Me.StylishButton5.Location = New System.Drawing.Point(590, 1)
        Me.StylishButton5.Margin = New System.Windows.Forms.Padding(0)
        Me.StylishButton5.Name = "StylishButton5"
        Me.StylishButton5.Size = New System.Drawing.Size(41, 22)
        Me.StylishButton5.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Cancel
        Me.StylishButton5.TabIndex = 114
        Me.StylishButton5.Text = "?"
        Me.StylishButton5.UseVisualStyleBackColor = False
        '
        'txtCodeFr
        '
        Me.txtCodeFr.Location = New System.Drawing.Point(138, 350)
        Me.txtCodeFr.Name = "txtCodeFr"
        Me.txtCodeFr.Size = New System.Drawing.Size(178, 20)
        Me.txtCodeFr.TabIndex = 113
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(97, 354)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 13)
        Me.Label9.TabIndex = 112
        Me.Label9.Text = "Search"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column6, Me.Column3, Me.Column2, Me.Column1, Me.Column4, Me.Column9, Me.Column15, Me.Column16, Me.Column23})
        Me.DataGridView1.Location = New System.Drawing.Point(-1, 25)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowHeadersWidth = 10
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridView1.RowsDefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridView1.Size = New System.Drawing.Size(634, 318)
        Me.DataGridView1.TabIndex = 6
        '
        'Column6
        '
        Me.Column6.HeaderText = "No"
        Me.Column6.Name = "Column6"
        Me.Column6.Width = 30
        '
        'Column3
        '
        Me.Column3.DataPropertyName = "vname"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle3
        Me.Column3.HeaderText = "Description"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 250
        '
        'Column2
        '
        Me.Column2.DataPropertyName = "code"
        Me.Column2.HeaderText = "Code"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Visible = False
        '
        'Column1
        '
        Me.Column1.DataPropertyName = "castewsee"
        Me.Column1.HeaderText = "MTM"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'Column4
        '
        Me.Column4.DataPropertyName = "bthrough"
        Me.Column4.HeaderText = "Through"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Width = 150
        '
        'Column9
        '
        Me.Column9.DataPropertyName = "chgcode"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column9.DefaultCellStyle = DataGridViewCellStyle1
        Me.Column9.HeaderText = "Change Code"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        '
        'Column15
        '
        Me.Column15.DataPropertyName = "special"
        Me.Column15.HeaderText = "Rate Diff"
        Me.Column15.Name = "Column15"
        Me.Column15.ReadOnly = True
        '
        'Column16
        '
        Me.Column16.DataPropertyName = "laxity"
        Me.Column16.HeaderText = "Sort"
        Me.Column16.Name = "Column16"
        Me.Column16.ReadOnly = True
        '
        'Column23
        '
        Me.Column23.DataPropertyName = "chkcast"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column23.DefaultCellStyle = DataGridViewCellStyle15
        Me.Column23.HeaderText = "chkCast"
        Me.Column23.Name = "Column23"
        Me.Column23.ReadOnly = True
        Me.Column23.Visible = False
        Me.Column23.Width = 56
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label10.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(0, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(637, 25)
        Me.Label10.TabIndex = 551
        Me.Label10.Text = "Party Code(Include Master Field)"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TitleLabel
        '
        Me.TitleLabel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TitleLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TitleLabel.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.ForeColor = System.Drawing.Color.Navy
        Me.TitleLabel.Location = New System.Drawing.Point(0, 0)
        Me.TitleLabel.Name = "Label2"
        Me.TitleLabel.Size = New System.Drawing.Size(486, 26)
        Me.TitleLabel.TabIndex = 561
        Me.TitleLabel.Text = "Bank Selection"
        Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CountLabel
        '
        Me.CountLabel.AutoSize = True
        Me.CountLabel.Location = New System.Drawing.Point(52, 459)
        Me.CountLabel.Name = "lblBank"
        Me.CountLabel.Size = New System.Drawing.Size(41, 13)
        Me.CountLabel.TabIndex = 112
        Me.CountLabel.Text = "Search"
        '
        'GoodsGrid
        '
        Me.GoodsGrid.AllowUserToAddRows = False
        Me.GoodsGrid.AllowUserToResizeRows = False
        Me.GoodsGrid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GoodsGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.GoodsGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.MarkColumn, Me.NameColumn, Me.CodeColumn, Me.GroupCodeColumn, Me.GroupRateColumn, Me.EssRateColumn, Me.GroupTypeColumn, Me.DetailColumn, Me.GroupTypeNameColumn, Me.UnitTypeColumn, Me.SerialColumn})
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GoodsGrid.DefaultCellStyle = DataGridViewCellStyle7
        Me.GoodsGrid.Location = New System.Drawing.Point(-1, 26)
        Me.GoodsGrid.MultiSelect = False
        Me.GoodsGrid.Name = "DataGridView2"
        Me.GoodsGrid.RowHeadersVisible = False
        Me.GoodsGrid.RowHeadersWidth = 10
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GoodsGrid.RowsDefaultCellStyle = DataGridViewCellStyle8
        Me.GoodsGrid.Size = New System.Drawing.Size(488, 421)
        Me.GoodsGrid.TabIndex = 6
        '
        'MarkColumn
        '
        Me.MarkColumn.HeaderText = "No"
        Me.MarkColumn.Name = "Column8"
        Me.MarkColumn.Width = 30
        '
        'NameColumn
        '
        Me.NameColumn.DataPropertyName = "condes"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.NameColumn.DefaultCellStyle = DataGridViewCellStyle9
        Me.NameColumn.HeaderText = "Description"
        Me.NameColumn.Name = "Column17"
        Me.NameColumn.ReadOnly = True
        Me.NameColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.NameColumn.Width = 250
        '
        'CodeColumn
        '
        Me.CodeColumn.DataPropertyName = "concode"
        Me.CodeColumn.HeaderText = "Code"
        Me.CodeColumn.Name = "Column18"
        Me.CodeColumn.ReadOnly = True
        Me.CodeColumn.Width = 80
        '
        'GroupCodeColumn
        '
        Me.GroupCodeColumn.DataPropertyName = "code"
        Me.GroupCodeColumn.HeaderText = "Bank A/c"
        Me.GroupCodeColumn.Name = "Column19"
        Me.GroupCodeColumn.ReadOnly = True
        Me.GroupCodeColumn.Width = 60
        '
        'GroupRateColumn
        '
        Me.GroupRateColumn.DataPropertyName = "lastbal"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GroupRateColumn.DefaultCellStyle = DataGridViewCellStyle6
        Me.GroupRateColumn.HeaderText = "Last Bal"
        Me.GroupRateColumn.Name = "Column20"
        Me.GroupRateColumn.ReadOnly = True
        Me.GroupRateColumn.Width = 60
        '
        'EssRateColumn
        '
        Me.EssRateColumn.DataPropertyName = "BAL"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.EssRateColumn.DefaultCellStyle = DataGridViewCellStyle4
        Me.EssRateColumn.HeaderText = "Balance"
        Me.EssRateColumn.Name = "Column21"
        Me.EssRateColumn.ReadOnly = True
        Me.EssRateColumn.Width = 60
        '
        'GroupTypeColumn
        '
        Me.GroupTypeColumn.DataPropertyName = "calss"
        Me.GroupTypeColumn.HeaderText = "ClassCode"
        Me.GroupTypeColumn.Name = "Column22"
        Me.GroupTypeColumn.ReadOnly = True
        Me.GroupTypeColumn.Visible = False
        '
        'DetailColumn
        '
        Me.DetailColumn.DataPropertyName = "vname"
        Me.DetailColumn.HeaderText = "Bank Name"
        Me.DetailColumn.Name = "Column7"
        Me.DetailColumn.ReadOnly = True
        Me.DetailColumn.Width = 150
        '
        'GroupTypeNameColumn
        '
        Me.GroupTypeNameColumn.DataPropertyName = "code"
        Me.GroupTypeNameColumn.HeaderText = "MTM"
        Me.GroupTypeNameColumn.Name = "Column10"
        Me.GroupTypeNameColumn.ReadOnly = True
        Me.GroupTypeNameColumn.Visible = False
        '
        'UnitTypeColumn
        '
        Me.UnitTypeColumn.DataPropertyName = "mobile"
        Me.UnitTypeColumn.HeaderText = "ACType"
        Me.UnitTypeColumn.Name = "Column11"
        Me.UnitTypeColumn.ReadOnly = True
        Me.UnitTypeColumn.Visible = False
        '
        'SerialColumn
        '
        Me.SerialColumn.DataPropertyName = "chkcast"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.SerialColumn.DefaultCellStyle = DataGridViewCellStyle2
        Me.SerialColumn.HeaderText = "chkCast"
        Me.SerialColumn.Name = "Column12"
        Me.SerialColumn.ReadOnly = True
        Me.SerialColumn.Visible = False
        Me.SerialColumn.Width = 5
        '
        'SearchBox
        '
        Me.SearchBox.Location = New System.Drawing.Point(97, 455)
        Me.SearchBox.Name = Localization.StringTable.LookupString18716()
        Me.SearchBox.Size = New System.Drawing.Size(114, 20)
        Me.SearchBox.TabIndex = 113
        '
        'FilterButton
        '
        Me.FilterButton.BackColor = System.Drawing.Color.White
        Me.FilterButton.Location = New System.Drawing.Point(216, 453)
        Me.FilterButton.Name = "StylishButton8"
        Me.FilterButton.Size = New System.Drawing.Size(44, 24)
        Me.FilterButton.TabIndex = 557
        Me.FilterButton.Text = "ALL"
        Me.FilterButton.UseVisualStyleBackColor = False
        '
        'AllButton
        '
        Me.AllButton.BackColor = System.Drawing.Color.White
        Me.AllButton.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AllButton.Location = New System.Drawing.Point(262, 454)
        Me.AllButton.Name = "StylishButton34"
        Me.AllButton.Size = New System.Drawing.Size(33, 22)
        Me.AllButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Cancel
        Me.AllButton.TabIndex = 558
        Me.AllButton.Text = "Yes"
        Me.AllButton.UseVisualStyleBackColor = False
        '
        'AllCheck
        '
        Me.AllCheck.AutoSize = True
        Me.AllCheck.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.AllCheck.Font = New System.Drawing.Font("Cambria", 8.25!)
        Me.AllCheck.Location = New System.Drawing.Point(318, 457)
        Me.AllCheck.Name = "txtHelpUp"
        Me.AllCheck.Size = New System.Drawing.Size(37, 17)
        Me.AllCheck.TabIndex = 559
        Me.AllCheck.Text = "Yes"
        Me.AllCheck.UseVisualStyleBackColor = True
        '
        'BackButton
        '
        Me.BackButton.BackColor = System.Drawing.Color.White
        Me.BackButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BackButton.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BackButton.FlatAppearance.BorderSize = 2
        Me.BackButton.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BackButton.ForeColor = System.Drawing.Color.Black
        Me.BackButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BackButton.ImageKey = "(none)"
        Me.BackButton.Location = New System.Drawing.Point(443, 2)
        Me.BackButton.Margin = New System.Windows.Forms.Padding(0)
        Me.BackButton.Name = "Label68"
        Me.BackButton.Size = New System.Drawing.Size(41, 21)
        Me.BackButton.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Cancel
        Me.BackButton.TabIndex = 560
        Me.BackButton.Text = "?"
        Me.BackButton.UseVisualStyleBackColor = False
        '
        'GoodsPanel
        '
        Me.GoodsPanel.BackColor = System.Drawing.Color.White
        Me.GoodsPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GoodsPanel.Controls.Add(Me.BackButton)
        Me.GoodsPanel.Controls.Add(Me.AllCheck)
        Me.GoodsPanel.Controls.Add(Me.AllButton)
        Me.GoodsPanel.Controls.Add(Me.FilterButton)
        Me.GoodsPanel.Controls.Add(Me.SearchBox)
        Me.GoodsPanel.Controls.Add(Me.GoodsGrid)
        Me.GoodsPanel.Controls.Add(Me.CountLabel)
        Me.GoodsPanel.Controls.Add(Me.TitleLabel)
        Me.GoodsPanel.DbFieldNames = Nothing
        Me.GoodsPanel.DbPassword = ""
        Me.GoodsPanel.DbSourceFile = ""
        Me.GoodsPanel.DbSourceType = CType(3, mySWTOOL.melraRel.DbSrcTy)
        Me.GoodsPanel.DbTableName = "cosControl"
        Me.GoodsPanel.DesignChngOn = False
        Me.GoodsPanel.DGrdLst = Me.GoodsGrid
        Me.GoodsPanel.Location = New System.Drawing.Point(312, 34)
        Me.GoodsPanel.Name = "MyHelpBox1Bank"
        Me.GoodsPanel.SetDbFldToQry = False
        Me.GoodsPanel.Size = New System.Drawing.Size(488, 482)
        Me.GoodsPanel.TabIndex = 665
        Me.GoodsPanel.TxtSearch = Me.SearchBox
        Me.GoodsPanel.Visible = False
        '
        'DbEntryForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.StylishButton1)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.MyPnlDGrdLst1)
        Me.Controls.Add(Me.MyPnlDGrdLst2)
        Me.Controls.Add(Me.GoodsPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "DbEntryForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.MyPnlDGrdLst1.ResumeLayout(False)
        Me.MyPnlDGrdLst1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.MyPnlDGrdLst2.ResumeLayout(False)
        Me.MyPnlDGrdLst2.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GoodsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GoodsPanel.ResumeLayout(False)
        Me.GoodsPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
