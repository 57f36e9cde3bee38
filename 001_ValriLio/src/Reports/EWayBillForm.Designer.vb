Namespace Reports
Partial Class EWayBillForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EWayBillForm))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnX = New System.Windows.Forms.Button()
        Me.btnXX = New System.Windows.Forms.Button()
        Me.lblHead = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ToggleSwitch1 = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbvou = New System.Windows.Forms.ComboBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.btnSave = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.cmbvoutype = New System.Windows.Forms.ComboBox()
        Me.btnSearch = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnSearchGR = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.cmbSearchGR = New System.Windows.Forms.ComboBox()
        Me.lblSGR = New System.Windows.Forms.Label()
        Me.lblsearchGR = New System.Windows.Forms.Label()
        Me.btnfirst = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnprevious = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnnext = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnlast = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnNew = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.lblRecNo = New System.Windows.Forms.Label()
        Me.lblRtot = New System.Windows.Forms.Label()
        Me.btnDelete = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.MyTextbox1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.btnRCopy = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.PNLB = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.MyTextbox2 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.MyTextbox1C = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.MyDate1A = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.MyTextbox2T = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.MyDate1B = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.MyTextbox2Total = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.cmbBankName = New System.Windows.Forms.ComboBox()
        Me.cmbDoc = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.PNLC = New System.Windows.Forms.Panel()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.pnl = New System.Windows.Forms.Panel()
        Me.btnEditRow = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.txtRowNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.lblRowNo = New System.Windows.Forms.Label()
        Me.btnConfirm = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnView = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Btnreject = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Btnhold = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TofPNL = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.MyTextboxO = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.btnApprove = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnCancelled = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.centerPanel = New System.Windows.Forms.Panel()
        Me.cmbStateSupp = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.cmbSupp = New System.Windows.Forms.ComboBox()
        Me.btnLoadAll = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.TextBox4 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.DataGridView3 = New System.Windows.Forms.DataGridView()
        Me.btnPrint = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.btnReport = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Panel1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PNLB.SuspendLayout()
        Me.PNLC.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl.SuspendLayout()
        Me.TofPNL.SuspendLayout()
        Me.centerPanel.SuspendLayout()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnX
        '
        Me.btnX.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnX.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnX.FlatAppearance.BorderSize = 0
        Me.btnX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnX.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnX.ForeColor = System.Drawing.Color.Red
        Me.btnX.Location = New System.Drawing.Point(753, 0)
        Me.btnX.Name = Localization.StringTable.CloseButtonName()
        Me.btnX.Size = New System.Drawing.Size(25, 22)
        Me.btnX.TabIndex = 9
        Me.btnX.TabStop = False
        Me.btnX.Text = Localization.StringTable.CloseButtonText()
        Me.btnX.UseVisualStyleBackColor = False
        '
        'btnXX
        '
        Me.btnXX.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnXX.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnXX.FlatAppearance.BorderSize = 0
        Me.btnXX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnXX.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnXX.ForeColor = System.Drawing.Color.Red
        Me.btnXX.Location = New System.Drawing.Point(6, 2)
        Me.btnXX.Name = Localization.StringTable.GetString5028()
        Me.btnXX.Size = New System.Drawing.Size(37, 22)
        Me.btnXX.TabIndex = 7
        Me.btnXX.TabStop = False
        Me.btnXX.Text = Localization.StringTable.GetString5029()
        Me.btnXX.UseVisualStyleBackColor = False
        Me.btnXX.Visible = False
        '
        'lblHead
        '
        Me.lblHead.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblHead.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblHead.Font = New System.Drawing.Font(Localization.StringTable.GetCachedString3046(), 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHead.ForeColor = System.Drawing.Color.Maroon
        Me.lblHead.Location = New System.Drawing.Point(0, 0)
        Me.lblHead.Name = Localization.StringTable.CachedString9787()
        Me.lblHead.Size = New System.Drawing.Size(780, 25)
        Me.lblHead.TabIndex = 8
        Me.lblHead.Text = Localization.StringTable.GetText15638()
        Me.lblHead.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.ToggleSwitch1)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.cmbvou)
        Me.Panel1.Controls.Add(Me.CheckBox2)
        Me.Panel1.Controls.Add(Me.btnSave)
        Me.Panel1.Controls.Add(Me.cmbvoutype)
        Me.Panel1.Controls.Add(Me.btnSearch)
        Me.Panel1.Controls.Add(Me.btnSearchGR)
        Me.Panel1.Controls.Add(Me.cmbSearchGR)
        Me.Panel1.Controls.Add(Me.lblSGR)
        Me.Panel1.Controls.Add(Me.lblsearchGR)
        Me.Panel1.Controls.Add(Me.btnfirst)
        Me.Panel1.Controls.Add(Me.btnprevious)
        Me.Panel1.Controls.Add(Me.btnnext)
        Me.Panel1.Controls.Add(Me.btnlast)
        Me.Panel1.Controls.Add(Me.btnNew)
        Me.Panel1.Controls.Add(Me.lblRecNo)
        Me.Panel1.Controls.Add(Me.lblRtot)
        Me.Panel1.Controls.Add(Me.btnDelete)
        Me.Panel1.Controls.Add(Me.DataGridView1)
        Me.Panel1.Controls.Add(Me.MyTextbox1)
        Me.Panel1.Controls.Add(Me.btnRCopy)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Location = New System.Drawing.Point(-1, 29)
        Me.Panel1.Name = Localization.StringTable.GetText15639()
        Me.Panel1.Size = New System.Drawing.Size(782, 470)
        Me.Panel1.TabIndex = 10
        '
        'ToggleSwitch1
        '
        Me.ToggleSwitch1.BackColor = System.Drawing.Color.White
        Me.ToggleSwitch1.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch1.Location = New System.Drawing.Point(659, 373)
        Me.ToggleSwitch1.Name = Localization.StringTable.GetText15640()
        Me.ToggleSwitch1.Size = New System.Drawing.Size(115, 24)
        Me.ToggleSwitch1.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StylishYellow
        Me.ToggleSwitch1.TabIndex = 864
        Me.ToggleSwitch1.Text = Localization.StringTable.GetText15641()
        Me.ToggleSwitch1.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ToggleSwitch1.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(419, 446)
        Me.Label4.Name = Localization.StringTable.CachedString666()
        Me.Label4.Size = New System.Drawing.Size(89, 15)
        Me.Label4.TabIndex = 820
        Me.Label4.Text = Localization.StringTable.GetText15642()
        '
        'cmbvou
        '
        Me.cmbvou.BackColor = System.Drawing.Color.SeaShell
        Me.cmbvou.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbvou.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbvou.ForeColor = System.Drawing.Color.Maroon
        Me.cmbvou.FormattingEnabled = True
        Me.cmbvou.Items.AddRange(New Object() {Localization.StringTable.AllOptionText(), Localization.StringTable.DecodedText3058(), Localization.StringTable.StringAt6498()})
        Me.cmbvou.Location = New System.Drawing.Point(511, 442)
        Me.cmbvou.Name = Localization.StringTable.GetText15643()
        Me.cmbvou.Size = New System.Drawing.Size(77, 23)
        Me.cmbvou.TabIndex = 819
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(7, 380)
        Me.CheckBox2.Name = Localization.StringTable.GetText15644()
        Me.CheckBox2.Size = New System.Drawing.Size(58, 18)
        Me.CheckBox2.TabIndex = 818
        Me.CheckBox2.TabStop = False
        Me.CheckBox2.Text = Localization.StringTable.DecodedText3062()
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.White
        Me.btnSave.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Location = New System.Drawing.Point(392, 373)
        Me.btnSave.Name = Localization.StringTable.GetText15645()
        Me.btnSave.Size = New System.Drawing.Size(126, 24)
        Me.btnSave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StylishYellow
        Me.btnSave.TabIndex = 783
        Me.btnSave.Text = Localization.StringTable.GetText15646()
        Me.btnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'cmbvoutype
        '
        Me.cmbvoutype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbvoutype.FormattingEnabled = True
        Me.cmbvoutype.Items.AddRange(New Object() {Localization.StringTable.AllOptionText(), Localization.StringTable.CachedString665(), Localization.StringTable.CachedString5300(), Localization.StringTable.CachedString5301(), Localization.StringTable.CachedString5302()})
        Me.cmbvoutype.Location = New System.Drawing.Point(108, 443)
        Me.cmbvoutype.Name = Localization.StringTable.GetText15647()
        Me.cmbvoutype.Size = New System.Drawing.Size(109, 22)
        Me.cmbvoutype.TabIndex = 782
        '
        'btnSearch
        '
        Me.btnSearch.BackColor = System.Drawing.Color.White
        Me.btnSearch.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSearch.Location = New System.Drawing.Point(261, 373)
        Me.btnSearch.Name = Localization.StringTable.GetText15648()
        Me.btnSearch.Size = New System.Drawing.Size(125, 24)
        Me.btnSearch.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StylishYellow
        Me.btnSearch.TabIndex = 781
        Me.btnSearch.Text = Localization.StringTable.GetText15649()
        Me.btnSearch.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnSearch.UseVisualStyleBackColor = False
        '
        'btnSearchGR
        '
        Me.btnSearchGR.BackColor = System.Drawing.Color.White
        Me.btnSearchGR.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSearchGR.Location = New System.Drawing.Point(519, 373)
        Me.btnSearchGR.Name = Localization.StringTable.GetText15650()
        Me.btnSearchGR.Size = New System.Drawing.Size(134, 24)
        Me.btnSearchGR.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StylishYellow
        Me.btnSearchGR.TabIndex = 781
        Me.btnSearchGR.Text = Localization.StringTable.GetText15651()
        Me.btnSearchGR.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnSearchGR.UseVisualStyleBackColor = False
        '
        'cmbSearchGR
        '
        Me.cmbSearchGR.DropDownHeight = 200
        Me.cmbSearchGR.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSearchGR.FormattingEnabled = True
        Me.cmbSearchGR.IntegralHeight = False
        Me.cmbSearchGR.Location = New System.Drawing.Point(281, 443)
        Me.cmbSearchGR.Name = Localization.StringTable.GetText15652()
        Me.cmbSearchGR.Size = New System.Drawing.Size(132, 22)
        Me.cmbSearchGR.TabIndex = 779
        '
        'lblSGR
        '
        Me.lblSGR.AutoSize = True
        Me.lblSGR.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSGR.Location = New System.Drawing.Point(231, 447)
        Me.lblSGR.Name = Localization.StringTable.SearchLabelName()
        Me.lblSGR.Size = New System.Drawing.Size(38, 14)
        Me.lblSGR.TabIndex = 778
        Me.lblSGR.Text = Localization.StringTable.SearchLabelText()
        '
        'lblsearchGR
        '
        Me.lblsearchGR.AutoSize = True
        Me.lblsearchGR.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblsearchGR.Location = New System.Drawing.Point(4, 447)
        Me.lblsearchGR.Name = Localization.StringTable.FilterLabelName()
        Me.lblsearchGR.Size = New System.Drawing.Size(98, 14)
        Me.lblsearchGR.TabIndex = 774
        Me.lblsearchGR.Text = Localization.StringTable.CachedString5304()
        '
        'btnfirst
        '
        Me.btnfirst.BackColor = System.Drawing.Color.Linen
        Me.btnfirst.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnfirst.Image = CType(resources.GetObject(Localization.StringTable.GetText15653()), System.Drawing.Image)
        Me.btnfirst.Location = New System.Drawing.Point(691, 399)
        Me.btnfirst.Name = Localization.StringTable.GetText15654()
        Me.btnfirst.Size = New System.Drawing.Size(82, 40)
        Me.btnfirst.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StylishYellow
        Me.btnfirst.TabIndex = 769
        Me.btnfirst.Text = Localization.StringTable.CachedString693()
        Me.btnfirst.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnfirst.UseVisualStyleBackColor = False
        '
        'btnprevious
        '
        Me.btnprevious.BackColor = System.Drawing.Color.Lavender
        Me.btnprevious.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnprevious.Image = CType(resources.GetObject(Localization.StringTable.GetText15655()), System.Drawing.Image)
        Me.btnprevious.Location = New System.Drawing.Point(602, 399)
        Me.btnprevious.Name = Localization.StringTable.GetText15656()
        Me.btnprevious.Size = New System.Drawing.Size(82, 40)
        Me.btnprevious.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StylishYellow
        Me.btnprevious.TabIndex = 768
        Me.btnprevious.Text = Localization.StringTable.CachedString691()
        Me.btnprevious.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnprevious.UseVisualStyleBackColor = False
        '
        'btnnext
        '
        Me.btnnext.BackColor = System.Drawing.Color.LemonChiffon
        Me.btnnext.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnnext.Image = CType(resources.GetObject(Localization.StringTable.GetText15657()), System.Drawing.Image)
        Me.btnnext.Location = New System.Drawing.Point(506, 399)
        Me.btnnext.Name = Localization.StringTable.LookupString15209()
        Me.btnnext.Size = New System.Drawing.Size(89, 40)
        Me.btnnext.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StylishYellow
        Me.btnnext.TabIndex = 767
        Me.btnnext.Text = Localization.StringTable.GetString900()
        Me.btnnext.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnnext.UseVisualStyleBackColor = False
        '
        'btnlast
        '
        Me.btnlast.BackColor = System.Drawing.Color.White
        Me.btnlast.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnlast.Image = CType(resources.GetObject(Localization.StringTable.GetText15658()), System.Drawing.Image)
        Me.btnlast.Location = New System.Drawing.Point(328, 399)
        Me.btnlast.Name = Localization.StringTable.GetText15618()
        Me.btnlast.Size = New System.Drawing.Size(82, 40)
        Me.btnlast.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StylishYellow
        Me.btnlast.TabIndex = 765
        Me.btnlast.Text = Localization.StringTable.GetString902()
        Me.btnlast.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnlast.UseVisualStyleBackColor = False
        '
        'btnNew
        '
        Me.btnNew.BackColor = System.Drawing.Color.MintCream
        Me.btnNew.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNew.Image = CType(resources.GetObject(Localization.StringTable.GetText15659()), System.Drawing.Image)
        Me.btnNew.Location = New System.Drawing.Point(417, 399)
        Me.btnNew.Name = Localization.StringTable.GetText15616()
        Me.btnNew.Size = New System.Drawing.Size(82, 40)
        Me.btnNew.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StylishYellow
        Me.btnNew.TabIndex = 766
        Me.btnNew.Text = Localization.StringTable.GetString906()
        Me.btnNew.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnNew.UseVisualStyleBackColor = False
        '
        'lblRecNo
        '
        Me.lblRecNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblRecNo.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRecNo.Location = New System.Drawing.Point(201, 410)
        Me.lblRecNo.Name = Localization.StringTable.GetText15660()
        Me.lblRecNo.Size = New System.Drawing.Size(41, 16)
        Me.lblRecNo.TabIndex = 763
        Me.lblRecNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRtot
        '
        Me.lblRtot.AutoSize = True
        Me.lblRtot.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRtot.Location = New System.Drawing.Point(200, 393)
        Me.lblRtot.Name = Localization.StringTable.TotalLabelName()
        Me.lblRtot.Size = New System.Drawing.Size(40, 15)
        Me.lblRtot.TabIndex = 763
        Me.lblRtot.Text = Localization.StringTable.GetString823()
        '
        'btnDelete
        '
        Me.btnDelete.BackColor = System.Drawing.Color.White
        Me.btnDelete.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.ForeColor = System.Drawing.Color.Red
        Me.btnDelete.Location = New System.Drawing.Point(5, 399)
        Me.btnDelete.Name = Localization.StringTable.DecodedText3091()
        Me.btnDelete.Size = New System.Drawing.Size(91, 40)
        Me.btnDelete.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StylishYellow
        Me.btnDelete.TabIndex = 754
        Me.btnDelete.Text = Localization.StringTable.DecodedText3092()
        Me.btnDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnDelete.UseVisualStyleBackColor = False
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridView1.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.DataGridView1.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.DataGridView1.ColumnHeadersHeight = 30
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Ivory
        DataGridViewCellStyle1.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.EnableHeadersVisualStyles = False
        Me.DataGridView1.Location = New System.Drawing.Point(6, 5)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = Localization.StringTable.GetText15661()
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.Size = New System.Drawing.Size(770, 366)
        Me.DataGridView1.TabIndex = 89
        '
        'MyTextbox1
        '
        Me.MyTextbox1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.MyTextbox1.ActiveFont = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!)
        Me.MyTextbox1.ActiveForeColor = System.Drawing.Color.Black
        Me.MyTextbox1.AllowHelp = False
        Me.MyTextbox1.AllowsNegative = False
        Me.MyTextbox1.AllowsSpaces = True
        Me.MyTextbox1.AllowType = False
        Me.MyTextbox1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.All_Caps
        Me.MyTextbox1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.MyTextbox1.CharCase = False
        Me.MyTextbox1.conStr = Nothing
        Me.MyTextbox1.DecimalsPlaces = CType(0, Short)
        Me.MyTextbox1.EnableHelpButton = False
        Me.MyTextbox1.ForeColor = System.Drawing.Color.Black
        Me.MyTextbox1.HasParentCntrl = True
        Me.MyTextbox1.HelpFieldName = Localization.StringTable.EmptyText()
        Me.MyTextbox1.HelpImage = Nothing
        Me.MyTextbox1.HelpKeyField = Localization.StringTable.EmptyText()
        Me.MyTextbox1.InActiveBackColor = System.Drawing.Color.White
        Me.MyTextbox1.InActiveFont = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!)
        Me.MyTextbox1.InActiveForeColor = System.Drawing.Color.Black
        Me.MyTextbox1.Location = New System.Drawing.Point(107, 409)
        Me.MyTextbox1.MaxValue = 999999999999999.0R
        Me.MyTextbox1.MinValue = 0R
        Me.MyTextbox1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Chargable
        Me.MyTextbox1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Chargable
        Me.MyTextbox1.Name = Localization.StringTable.GetString830()
        Me.MyTextbox1.OpenHelpUp = False
        Me.MyTextbox1.PinCode = False
        Me.MyTextbox1.Size = New System.Drawing.Size(78, 20)
        Me.MyTextbox1.TabIndex = 7
        Me.MyTextbox1.TableName = Localization.StringTable.EmptyText()
        Me.MyTextbox1.TabStop = False
        '
        'btnRCopy
        '
        Me.btnRCopy.BackColor = System.Drawing.Color.LightCyan
        Me.btnRCopy.Font = New System.Drawing.Font(Localization.StringTable.GetCachedString3046(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRCopy.Location = New System.Drawing.Point(505, 633)
        Me.btnRCopy.Name = Localization.StringTable.DecodedText3094()
        Me.btnRCopy.Size = New System.Drawing.Size(70, 51)
        Me.btnRCopy.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StylishYellow
        Me.btnRCopy.TabIndex = 23
        Me.btnRCopy.Text = Localization.StringTable.DecodedText3095()
        Me.btnRCopy.UseVisualStyleBackColor = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(104, 391)
        Me.Label13.Name = Localization.StringTable.DecodedText3096()
        Me.Label13.Size = New System.Drawing.Size(46, 15)
        Me.Label13.TabIndex = 6
        Me.Label13.Text = Localization.StringTable.GetString832()
        '
        'PNLB
        '
        Me.PNLB.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PNLB.Controls.Add(Me.Label16)
        Me.PNLB.Controls.Add(Me.Label15)
        Me.PNLB.Controls.Add(Me.MyTextbox2)
        Me.PNLB.Controls.Add(Me.Label17)
        Me.PNLB.Controls.Add(Me.Label14)
        Me.PNLB.Controls.Add(Me.MyTextbox1C)
        Me.PNLB.Controls.Add(Me.MyDate1A)
        Me.PNLB.Controls.Add(Me.MyTextbox2T)
        Me.PNLB.Controls.Add(Me.Label21)
        Me.PNLB.Controls.Add(Me.Label18)
        Me.PNLB.Controls.Add(Me.MyDate1B)
        Me.PNLB.Controls.Add(Me.MyTextbox2Total)
        Me.PNLB.Controls.Add(Me.Label23)
        Me.PNLB.Controls.Add(Me.cmbBankName)
        Me.PNLB.Controls.Add(Me.cmbDoc)
        Me.PNLB.Controls.Add(Me.Label19)
        Me.PNLB.Controls.Add(Me.Label20)
        Me.PNLB.Controls.Add(Me.PNLC)
        Me.PNLB.Controls.Add(Me.TofPNL)
        Me.PNLB.Location = New System.Drawing.Point(0, 27)
        Me.PNLB.Name = Localization.StringTable.GetText15662()
        Me.PNLB.Size = New System.Drawing.Size(782, 470)
        Me.PNLB.TabIndex = 479
        Me.PNLB.Visible = False
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.OldLace
        Me.Label16.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(516, 25)
        Me.Label16.Name = Localization.StringTable.HeaderLabelName()
        Me.Label16.Size = New System.Drawing.Size(230, 17)
        Me.Label16.TabIndex = 701
        Me.Label16.Text = Localization.StringTable.GetText15663()
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(78, 138)
        Me.Label15.Name = Localization.StringTable.CachedString500()
        Me.Label15.Size = New System.Drawing.Size(85, 14)
        Me.Label15.TabIndex = 653
        Me.Label15.Text = Localization.StringTable.GetText15664()
        '
        'MyTextbox2
        '
        Me.MyTextbox2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.MyTextbox2.ActiveFont = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!)
        Me.MyTextbox2.ActiveForeColor = System.Drawing.Color.Black
        Me.MyTextbox2.AllowHelp = False
        Me.MyTextbox2.AllowsNegative = False
        Me.MyTextbox2.AllowsSpaces = True
        Me.MyTextbox2.AllowType = False
        Me.MyTextbox2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.All_Caps
        Me.MyTextbox2.CharCase = True
        Me.MyTextbox2.conStr = Nothing
        Me.MyTextbox2.DecimalsPlaces = CType(0, Short)
        Me.MyTextbox2.EnableHelpButton = False
        Me.MyTextbox2.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MyTextbox2.ForeColor = System.Drawing.Color.Black
        Me.MyTextbox2.HasParentCntrl = True
        Me.MyTextbox2.HelpFieldName = Localization.StringTable.EmptyText()
        Me.MyTextbox2.HelpImage = Nothing
        Me.MyTextbox2.HelpKeyField = Localization.StringTable.EmptyText()
        Me.MyTextbox2.InActiveBackColor = System.Drawing.Color.White
        Me.MyTextbox2.InActiveFont = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!)
        Me.MyTextbox2.InActiveForeColor = System.Drawing.Color.Black
        Me.MyTextbox2.Location = New System.Drawing.Point(186, 135)
        Me.MyTextbox2.MaxValue = 999999999999999.0R
        Me.MyTextbox2.MinValue = 0R
        Me.MyTextbox2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Chargable
        Me.MyTextbox2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Chargable
        Me.MyTextbox2.Name = Localization.StringTable.CachedString5317()
        Me.MyTextbox2.OpenHelpUp = False
        Me.MyTextbox2.PinCode = False
        Me.MyTextbox2.Size = New System.Drawing.Size(127, 21)
        Me.MyTextbox2.TabIndex = 5
        Me.MyTextbox2.TableName = Localization.StringTable.EmptyText()
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(78, 111)
        Me.Label17.Name = Localization.StringTable.AmountLabelName()
        Me.Label17.Size = New System.Drawing.Size(67, 14)
        Me.Label17.TabIndex = 653
        Me.Label17.Text = Localization.StringTable.CachedString5293()
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(78, 163)
        Me.Label14.Name = Localization.StringTable.CachedString497()
        Me.Label14.Size = New System.Drawing.Size(58, 14)
        Me.Label14.TabIndex = 654
        Me.Label14.Text = Localization.StringTable.GetText15665()
        '
        'MyTextbox1C
        '
        Me.MyTextbox1C.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.MyTextbox1C.ActiveFont = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!)
        Me.MyTextbox1C.ActiveForeColor = System.Drawing.Color.Black
        Me.MyTextbox1C.AllowHelp = False
        Me.MyTextbox1C.AllowsNegative = False
        Me.MyTextbox1C.AllowsSpaces = True
        Me.MyTextbox1C.AllowType = False
        Me.MyTextbox1C.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.All_Caps
        Me.MyTextbox1C.CharCase = True
        Me.MyTextbox1C.conStr = Nothing
        Me.MyTextbox1C.DecimalsPlaces = CType(0, Short)
        Me.MyTextbox1C.EnableHelpButton = False
        Me.MyTextbox1C.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MyTextbox1C.ForeColor = System.Drawing.Color.Black
        Me.MyTextbox1C.HasParentCntrl = True
        Me.MyTextbox1C.HelpFieldName = Localization.StringTable.EmptyText()
        Me.MyTextbox1C.HelpImage = Nothing
        Me.MyTextbox1C.HelpKeyField = Localization.StringTable.EmptyText()
        Me.MyTextbox1C.InActiveBackColor = System.Drawing.Color.White
        Me.MyTextbox1C.InActiveFont = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!)
        Me.MyTextbox1C.InActiveForeColor = System.Drawing.Color.Black
        Me.MyTextbox1C.Location = New System.Drawing.Point(186, 53)
        Me.MyTextbox1C.MaxValue = 999999999999999.0R
        Me.MyTextbox1C.MinValue = 0R
        Me.MyTextbox1C.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Chargable
        Me.MyTextbox1C.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Chargable
        Me.MyTextbox1C.Name = Localization.StringTable.GetText15666()
        Me.MyTextbox1C.OpenHelpUp = False
        Me.MyTextbox1C.PinCode = False
        Me.MyTextbox1C.Size = New System.Drawing.Size(100, 21)
        Me.MyTextbox1C.TabIndex = 2
        Me.MyTextbox1C.TableName = Localization.StringTable.EmptyText()
        '
        'MyDate1A
        '
        Me.MyDate1A.ActiveBackColor = System.Drawing.Color.Yellow
        Me.MyDate1A.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.MyDate1A.ActiveForeColor = System.Drawing.Color.Red
        Me.MyDate1A.AllowBlank = True
        Me.MyDate1A.CalOnUp = False
        Me.MyDate1A.calVisible = True
        Me.MyDate1A.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MyDate1A.ForeColor = System.Drawing.Color.Black
        Me.MyDate1A.InActiveBackColor = System.Drawing.Color.White
        Me.MyDate1A.InActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.MyDate1A.InActiveForeColor = System.Drawing.Color.Black
        Me.MyDate1A.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.MyDate1A.Location = New System.Drawing.Point(186, 160)
        Me.MyDate1A.Mask = Localization.StringTable.DateMask()
        Me.MyDate1A.MaxDate = New Date(CType(0, Long))
        Me.MyDate1A.MinDate = New Date(CType(0, Long))
        Me.MyDate1A.Name = Localization.StringTable.CachedString5297()
        Me.MyDate1A.ShowCalButton = True
        Me.MyDate1A.Size = New System.Drawing.Size(69, 21)
        Me.MyDate1A.TabIndex = 6
        Me.MyDate1A.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.MyDate1A.ToolTipText = Localization.StringTable.DateToolTip()
        Me.MyDate1A.ValidatingType = GetType(Date)
        '
        'MyTextbox2T
        '
        Me.MyTextbox2T.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.MyTextbox2T.ActiveFont = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!)
        Me.MyTextbox2T.ActiveForeColor = System.Drawing.Color.Black
        Me.MyTextbox2T.AllowHelp = False
        Me.MyTextbox2T.AllowsNegative = False
        Me.MyTextbox2T.AllowsSpaces = True
        Me.MyTextbox2T.AllowType = False
        Me.MyTextbox2T.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.All_Caps
        Me.MyTextbox2T.CharCase = True
        Me.MyTextbox2T.conStr = Nothing
        Me.MyTextbox2T.DecimalsPlaces = CType(0, Short)
        Me.MyTextbox2T.EnableHelpButton = False
        Me.MyTextbox2T.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MyTextbox2T.ForeColor = System.Drawing.Color.Black
        Me.MyTextbox2T.HasParentCntrl = True
        Me.MyTextbox2T.HelpFieldName = Localization.StringTable.EmptyText()
        Me.MyTextbox2T.HelpImage = Nothing
        Me.MyTextbox2T.HelpKeyField = Localization.StringTable.EmptyText()
        Me.MyTextbox2T.InActiveBackColor = System.Drawing.Color.White
        Me.MyTextbox2T.InActiveFont = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!)
        Me.MyTextbox2T.InActiveForeColor = System.Drawing.Color.Black
        Me.MyTextbox2T.Location = New System.Drawing.Point(186, 108)
        Me.MyTextbox2T.MaxValue = 999999999999999.0R
        Me.MyTextbox2T.MinValue = 0R
        Me.MyTextbox2T.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Chargable
        Me.MyTextbox2T.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Chargable
        Me.MyTextbox2T.Name = Localization.StringTable.CachedString5294()
        Me.MyTextbox2T.OpenHelpUp = False
        Me.MyTextbox2T.PinCode = False
        Me.MyTextbox2T.Size = New System.Drawing.Size(103, 21)
        Me.MyTextbox2T.TabIndex = 4
        Me.MyTextbox2T.TableName = Localization.StringTable.EmptyText()
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(568, 74)
        Me.Label21.Name = Localization.StringTable.DateLabelName()
        Me.Label21.Size = New System.Drawing.Size(33, 14)
        Me.Label21.TabIndex = 695
        Me.Label21.Text = Localization.StringTable.CachedString723()
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(78, 57)
        Me.Label18.Name = Localization.StringTable.NumberLabelName()
        Me.Label18.Size = New System.Drawing.Size(40, 14)
        Me.Label18.TabIndex = 676
        Me.Label18.Text = Localization.StringTable.GetText15667()
        '
        'MyDate1B
        '
        Me.MyDate1B.ActiveBackColor = System.Drawing.Color.Yellow
        Me.MyDate1B.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.MyDate1B.ActiveForeColor = System.Drawing.Color.Red
        Me.MyDate1B.AllowBlank = True
        Me.MyDate1B.CalOnUp = False
        Me.MyDate1B.calVisible = True
        Me.MyDate1B.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MyDate1B.ForeColor = System.Drawing.Color.Black
        Me.MyDate1B.InActiveBackColor = System.Drawing.Color.White
        Me.MyDate1B.InActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.MyDate1B.InActiveForeColor = System.Drawing.Color.Black
        Me.MyDate1B.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.MyDate1B.Location = New System.Drawing.Point(619, 71)
        Me.MyDate1B.Mask = Localization.StringTable.DateMask()
        Me.MyDate1B.MaxDate = New Date(CType(0, Long))
        Me.MyDate1B.MinDate = New Date(CType(0, Long))
        Me.MyDate1B.Name = Localization.StringTable.GetText15668()
        Me.MyDate1B.ShowCalButton = True
        Me.MyDate1B.Size = New System.Drawing.Size(69, 21)
        Me.MyDate1B.TabIndex = 9
        Me.MyDate1B.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.MyDate1B.ToolTipText = Localization.StringTable.DateToolTip()
        Me.MyDate1B.ValidatingType = GetType(Date)
        '
        'MyTextbox2Total
        '
        Me.MyTextbox2Total.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.MyTextbox2Total.ActiveFont = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!)
        Me.MyTextbox2Total.ActiveForeColor = System.Drawing.Color.Black
        Me.MyTextbox2Total.AllowHelp = False
        Me.MyTextbox2Total.AllowsNegative = False
        Me.MyTextbox2Total.AllowsSpaces = True
        Me.MyTextbox2Total.AllowType = False
        Me.MyTextbox2Total.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.All_Caps
        Me.MyTextbox2Total.CharCase = True
        Me.MyTextbox2Total.conStr = Nothing
        Me.MyTextbox2Total.DecimalsPlaces = CType(0, Short)
        Me.MyTextbox2Total.EnableHelpButton = False
        Me.MyTextbox2Total.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MyTextbox2Total.ForeColor = System.Drawing.Color.Black
        Me.MyTextbox2Total.HasParentCntrl = True
        Me.MyTextbox2Total.HelpFieldName = Localization.StringTable.EmptyText()
        Me.MyTextbox2Total.HelpImage = Nothing
        Me.MyTextbox2Total.HelpKeyField = Localization.StringTable.EmptyText()
        Me.MyTextbox2Total.InActiveBackColor = System.Drawing.Color.White
        Me.MyTextbox2Total.InActiveFont = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!)
        Me.MyTextbox2Total.InActiveForeColor = System.Drawing.Color.Black
        Me.MyTextbox2Total.Location = New System.Drawing.Point(619, 44)
        Me.MyTextbox2Total.MaxValue = 999999999999999.0R
        Me.MyTextbox2Total.MinValue = 0R
        Me.MyTextbox2Total.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Chargable
        Me.MyTextbox2Total.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Chargable
        Me.MyTextbox2Total.Name = Localization.StringTable.GetText15669()
        Me.MyTextbox2Total.OpenHelpUp = False
        Me.MyTextbox2Total.PinCode = False
        Me.MyTextbox2Total.Size = New System.Drawing.Size(120, 21)
        Me.MyTextbox2Total.TabIndex = 8
        Me.MyTextbox2Total.TableName = Localization.StringTable.EmptyText()
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(78, 83)
        Me.Label23.Name = Localization.StringTable.TypeLabelName()
        Me.Label23.Size = New System.Drawing.Size(98, 14)
        Me.Label23.TabIndex = 503
        Me.Label23.Text = Localization.StringTable.CachedString5304()
        '
        'cmbBankName
        '
        Me.cmbBankName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBankName.FormattingEnabled = True
        Me.cmbBankName.Items.AddRange(New Object() {Localization.StringTable.GetString868(), Localization.StringTable.CachedString665(), Localization.StringTable.CachedString5300(), Localization.StringTable.CachedString5301(), Localization.StringTable.CachedString5302()})
        Me.cmbBankName.Location = New System.Drawing.Point(186, 80)
        Me.cmbBankName.Name = Localization.StringTable.CachedString5303()
        Me.cmbBankName.Size = New System.Drawing.Size(109, 22)
        Me.cmbBankName.TabIndex = 3
        '
        'cmbDoc
        '
        Me.cmbDoc.DropDownHeight = 200
        Me.cmbDoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDoc.FormattingEnabled = True
        Me.cmbDoc.IntegralHeight = False
        Me.cmbDoc.Location = New System.Drawing.Point(186, 25)
        Me.cmbDoc.Name = Localization.StringTable.GetText15670()
        Me.cmbDoc.Size = New System.Drawing.Size(199, 22)
        Me.cmbDoc.TabIndex = 1
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(521, 47)
        Me.Label19.Name = Localization.StringTable.TotalCaptionLabelName()
        Me.Label19.Size = New System.Drawing.Size(80, 14)
        Me.Label19.TabIndex = 691
        Me.Label19.Text = Localization.StringTable.GetText15671()
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(78, 31)
        Me.Label20.Name = Localization.StringTable.DecodedText3340()
        Me.Label20.Size = New System.Drawing.Size(38, 14)
        Me.Label20.TabIndex = 674
        Me.Label20.Text = Localization.StringTable.SearchLabelText()
        '
        'PNLC
        '
        Me.PNLC.Controls.Add(Me.DataGridView2)
        Me.PNLC.Controls.Add(Me.pnl)
        Me.PNLC.Location = New System.Drawing.Point(1, 187)
        Me.PNLC.Name = Localization.StringTable.GetText15672()
        Me.PNLC.Size = New System.Drawing.Size(780, 222)
        Me.PNLC.TabIndex = 7
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.AllowUserToResizeRows = False
        DataGridViewCellStyle2.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridView2.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView2.BackgroundColor = System.Drawing.Color.Ivory
        Me.DataGridView2.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.DataGridView2.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.DataGridView2.EnableHeadersVisualStyles = False
        Me.DataGridView2.Location = New System.Drawing.Point(36, 6)
        Me.DataGridView2.MultiSelect = False
        Me.DataGridView2.Name = Localization.StringTable.GetText15673()
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.RowHeadersVisible = False
        Me.DataGridView2.Size = New System.Drawing.Size(709, 157)
        Me.DataGridView2.TabIndex = 22
        Me.DataGridView2.TabStop = False
        '
        'pnl
        '
        Me.pnl.Controls.Add(Me.btnEditRow)
        Me.pnl.Controls.Add(Me.txtRowNo)
        Me.pnl.Controls.Add(Me.lblRowNo)
        Me.pnl.Controls.Add(Me.btnConfirm)
        Me.pnl.Controls.Add(Me.btnView)
        Me.pnl.Controls.Add(Me.Btnreject)
        Me.pnl.Controls.Add(Me.Btnhold)
        Me.pnl.Location = New System.Drawing.Point(0, 166)
        Me.pnl.Name = Localization.StringTable.GetText15674()
        Me.pnl.Size = New System.Drawing.Size(780, 56)
        Me.pnl.TabIndex = 8
        '
        'btnEditRow
        '
        Me.btnEditRow.BackColor = System.Drawing.Color.MistyRose
        Me.btnEditRow.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEditRow.Image = CType(resources.GetObject(Localization.StringTable.GetString5054()), System.Drawing.Image)
        Me.btnEditRow.Location = New System.Drawing.Point(40, 9)
        Me.btnEditRow.Name = Localization.StringTable.GetString5055()
        Me.btnEditRow.Size = New System.Drawing.Size(72, 38)
        Me.btnEditRow.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StylishYellow
        Me.btnEditRow.TabIndex = 16
        Me.btnEditRow.TabStop = False
        Me.btnEditRow.Text = Localization.StringTable.GetText3590()
        Me.btnEditRow.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnEditRow.UseVisualStyleBackColor = False
        '
        'txtRowNo
        '
        Me.txtRowNo.ActiveBackColor = System.Drawing.Color.White
        Me.txtRowNo.ActiveFont = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!)
        Me.txtRowNo.ActiveForeColor = System.Drawing.Color.Black
        Me.txtRowNo.AllowHelp = False
        Me.txtRowNo.AllowsNegative = False
        Me.txtRowNo.AllowsSpaces = True
        Me.txtRowNo.AllowType = False
        Me.txtRowNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.All_Caps
        Me.txtRowNo.BackColor = System.Drawing.Color.Ivory
        Me.txtRowNo.CharCase = True
        Me.txtRowNo.conStr = Nothing
        Me.txtRowNo.DecimalsPlaces = CType(0, Short)
        Me.txtRowNo.EnableHelpButton = False
        Me.txtRowNo.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRowNo.ForeColor = System.Drawing.Color.Black
        Me.txtRowNo.HasParentCntrl = True
        Me.txtRowNo.HelpFieldName = Localization.StringTable.EmptyText()
        Me.txtRowNo.HelpImage = Nothing
        Me.txtRowNo.HelpKeyField = Localization.StringTable.EmptyText()
        Me.txtRowNo.InActiveBackColor = System.Drawing.Color.White
        Me.txtRowNo.InActiveFont = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!)
        Me.txtRowNo.InActiveForeColor = System.Drawing.Color.Black
        Me.txtRowNo.Location = New System.Drawing.Point(158, 18)
        Me.txtRowNo.MaxValue = 999999999999999.0R
        Me.txtRowNo.MinValue = 0R
        Me.txtRowNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Chargable
        Me.txtRowNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Chargable
        Me.txtRowNo.Name = Localization.StringTable.GetString5053()
        Me.txtRowNo.OpenHelpUp = False
        Me.txtRowNo.PinCode = False
        Me.txtRowNo.Size = New System.Drawing.Size(87, 20)
        Me.txtRowNo.TabIndex = 661
        Me.txtRowNo.TableName = Localization.StringTable.EmptyText()
        Me.txtRowNo.TabStop = False
        '
        'lblRowNo
        '
        Me.lblRowNo.AutoSize = True
        Me.lblRowNo.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRowNo.Location = New System.Drawing.Point(112, 21)
        Me.lblRowNo.Name = Localization.StringTable.GetString5052()
        Me.lblRowNo.Size = New System.Drawing.Size(46, 15)
        Me.lblRowNo.TabIndex = 662
        Me.lblRowNo.Text = Localization.StringTable.GetString832()
        '
        'btnConfirm
        '
        Me.btnConfirm.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnConfirm.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConfirm.Image = CType(resources.GetObject(Localization.StringTable.GetText3600()), System.Drawing.Image)
        Me.btnConfirm.Location = New System.Drawing.Point(666, 8)
        Me.btnConfirm.Name = Localization.StringTable.GetText3601()
        Me.btnConfirm.Size = New System.Drawing.Size(77, 40)
        Me.btnConfirm.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StylishYellow
        Me.btnConfirm.TabIndex = 15
        Me.btnConfirm.TabStop = False
        Me.btnConfirm.Text = Localization.StringTable.GetText3593()
        Me.btnConfirm.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnConfirm.UseVisualStyleBackColor = False
        '
        'btnView
        '
        Me.btnView.BackColor = System.Drawing.Color.White
        Me.btnView.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnView.Image = CType(resources.GetObject(Localization.StringTable.GetText15675()), System.Drawing.Image)
        Me.btnView.Location = New System.Drawing.Point(497, 8)
        Me.btnView.Name = Localization.StringTable.GetText15676()
        Me.btnView.Size = New System.Drawing.Size(74, 40)
        Me.btnView.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StylishYellow
        Me.btnView.TabIndex = 24
        Me.btnView.TabStop = False
        Me.btnView.Text = Localization.StringTable.GetText15677()
        Me.btnView.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnView.UseVisualStyleBackColor = False
        '
        'Btnreject
        '
        Me.Btnreject.BackColor = System.Drawing.Color.White
        Me.Btnreject.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btnreject.Image = CType(resources.GetObject(Localization.StringTable.GetText3598()), System.Drawing.Image)
        Me.Btnreject.Location = New System.Drawing.Point(418, 8)
        Me.Btnreject.Name = Localization.StringTable.GetText3599()
        Me.Btnreject.Size = New System.Drawing.Size(74, 40)
        Me.Btnreject.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StylishYellow
        Me.Btnreject.TabIndex = 24
        Me.Btnreject.TabStop = False
        Me.Btnreject.Text = Localization.StringTable.GetString902()
        Me.Btnreject.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Btnreject.UseVisualStyleBackColor = False
        '
        'Btnhold
        '
        Me.Btnhold.BackColor = System.Drawing.Color.LemonChiffon
        Me.Btnhold.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btnhold.Image = CType(resources.GetObject(Localization.StringTable.GetText3594()), System.Drawing.Image)
        Me.Btnhold.Location = New System.Drawing.Point(576, 8)
        Me.Btnhold.Name = Localization.StringTable.GetText3595()
        Me.Btnhold.Size = New System.Drawing.Size(85, 40)
        Me.Btnhold.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StylishYellow
        Me.Btnhold.TabIndex = 26
        Me.Btnhold.TabStop = False
        Me.Btnhold.Text = Localization.StringTable.GetString900()
        Me.Btnhold.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Btnhold.UseVisualStyleBackColor = False
        '
        'TofPNL
        '
        Me.TofPNL.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TofPNL.Controls.Add(Me.Button1)
        Me.TofPNL.Controls.Add(Me.MyTextboxO)
        Me.TofPNL.Controls.Add(Me.Label25)
        Me.TofPNL.Controls.Add(Me.btnApprove)
        Me.TofPNL.Controls.Add(Me.btnCancelled)
        Me.TofPNL.Location = New System.Drawing.Point(1, 353)
        Me.TofPNL.Name = Localization.StringTable.GetString5261()
        Me.TofPNL.Size = New System.Drawing.Size(780, 56)
        Me.TofPNL.TabIndex = 693
        Me.TofPNL.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(600, 17)
        Me.Button1.Name = Localization.StringTable.GetText15678()
        Me.Button1.Size = New System.Drawing.Size(27, 23)
        Me.Button1.TabIndex = 2
        Me.Button1.TabStop = False
        Me.Button1.Text = Localization.StringTable.DecodedText3339()
        Me.Button1.UseVisualStyleBackColor = True
        '
        'MyTextboxO
        '
        Me.MyTextboxO.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.MyTextboxO.ActiveFont = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!)
        Me.MyTextboxO.ActiveForeColor = System.Drawing.Color.Black
        Me.MyTextboxO.AllowHelp = False
        Me.MyTextboxO.AllowsNegative = False
        Me.MyTextboxO.AllowsSpaces = True
        Me.MyTextboxO.AllowType = False
        Me.MyTextboxO.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.All_Caps
        Me.MyTextboxO.CharCase = True
        Me.MyTextboxO.conStr = Nothing
        Me.MyTextboxO.DecimalsPlaces = CType(0, Short)
        Me.MyTextboxO.EnableHelpButton = False
        Me.MyTextboxO.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MyTextboxO.ForeColor = System.Drawing.Color.Black
        Me.MyTextboxO.HasParentCntrl = True
        Me.MyTextboxO.HelpFieldName = Localization.StringTable.EmptyText()
        Me.MyTextboxO.HelpImage = Nothing
        Me.MyTextboxO.HelpKeyField = Localization.StringTable.EmptyText()
        Me.MyTextboxO.InActiveBackColor = System.Drawing.Color.White
        Me.MyTextboxO.InActiveFont = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!)
        Me.MyTextboxO.InActiveForeColor = System.Drawing.Color.Black
        Me.MyTextboxO.Location = New System.Drawing.Point(240, 18)
        Me.MyTextboxO.MaxValue = 999999999999999.0R
        Me.MyTextboxO.MinValue = 0R
        Me.MyTextboxO.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Chargable
        Me.MyTextboxO.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Chargable
        Me.MyTextboxO.Name = Localization.StringTable.GetText15679()
        Me.MyTextboxO.OpenHelpUp = False
        Me.MyTextboxO.PinCode = False
        Me.MyTextboxO.Size = New System.Drawing.Size(359, 21)
        Me.MyTextboxO.TabIndex = 1
        Me.MyTextboxO.TableName = Localization.StringTable.EmptyText()
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(142, 21)
        Me.Label25.Name = Localization.StringTable.GetString831()
        Me.Label25.Size = New System.Drawing.Size(80, 14)
        Me.Label25.TabIndex = 693
        Me.Label25.Text = Localization.StringTable.GetText15671()
        '
        'btnApprove
        '
        Me.btnApprove.BackColor = System.Drawing.Color.White
        Me.btnApprove.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApprove.Location = New System.Drawing.Point(38, 7)
        Me.btnApprove.Name = Localization.StringTable.GetText3589()
        Me.btnApprove.Size = New System.Drawing.Size(70, 43)
        Me.btnApprove.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StylishYellow
        Me.btnApprove.TabIndex = 4
        Me.btnApprove.Text = Localization.StringTable.GetText3590()
        Me.btnApprove.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnApprove.UseVisualStyleBackColor = False
        '
        'btnCancelled
        '
        Me.btnCancelled.BackColor = System.Drawing.Color.Ivory
        Me.btnCancelled.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelled.Image = Global.App.ImageResources.LoadBitmap20()
        Me.btnCancelled.Location = New System.Drawing.Point(665, 7)
        Me.btnCancelled.Name = Localization.StringTable.GetText3592()
        Me.btnCancelled.Size = New System.Drawing.Size(78, 43)
        Me.btnCancelled.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StylishYellow
        Me.btnCancelled.TabIndex = 3
        Me.btnCancelled.Text = Localization.StringTable.GetText15680()
        Me.btnCancelled.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnCancelled.UseVisualStyleBackColor = False
        '
        'centerPanel
        '
        Me.centerPanel.BackColor = System.Drawing.Color.White
        Me.centerPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.centerPanel.Controls.Add(Me.cmbStateSupp)
        Me.centerPanel.Controls.Add(Me.Label24)
        Me.centerPanel.Controls.Add(Me.cmbSupp)
        Me.centerPanel.Controls.Add(Me.btnLoadAll)
        Me.centerPanel.Controls.Add(Me.Button4)
        Me.centerPanel.Controls.Add(Me.TextBox4)
        Me.centerPanel.Controls.Add(Me.Label27)
        Me.centerPanel.Controls.Add(Me.Label28)
        Me.centerPanel.Controls.Add(Me.Label29)
        Me.centerPanel.Controls.Add(Me.Label30)
        Me.centerPanel.Controls.Add(Me.Label31)
        Me.centerPanel.Controls.Add(Me.DataGridView3)
        Me.centerPanel.Controls.Add(Me.btnPrint)
        Me.centerPanel.Controls.Add(Me.btnReport)
        Me.centerPanel.Location = New System.Drawing.Point(207, 27)
        Me.centerPanel.Name = Localization.StringTable.GetText3495()
        Me.centerPanel.Size = New System.Drawing.Size(366, 470)
        Me.centerPanel.TabIndex = 791
        Me.centerPanel.Visible = False
        '
        'cmbStateSupp
        '
        Me.cmbStateSupp.DropDownHeight = 200
        Me.cmbStateSupp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStateSupp.FormattingEnabled = True
        Me.cmbStateSupp.IntegralHeight = False
        Me.cmbStateSupp.Location = New System.Drawing.Point(192, 437)
        Me.cmbStateSupp.Name = Localization.StringTable.GetText3497()
        Me.cmbStateSupp.Size = New System.Drawing.Size(91, 22)
        Me.cmbStateSupp.TabIndex = 777
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(157, 441)
        Me.Label24.Name = Localization.StringTable.GetText3498()
        Me.Label24.Size = New System.Drawing.Size(32, 14)
        Me.Label24.TabIndex = 778
        Me.Label24.Text = Localization.StringTable.CachedString652()
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbSupp
        '
        Me.cmbSupp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSupp.FormattingEnabled = True
        Me.cmbSupp.Items.AddRange(New Object() {Localization.StringTable.AllOptionText(), Localization.StringTable.GetText3499(), Localization.StringTable.DecodedText3239(), Localization.StringTable.DecodedText3113(), Localization.StringTable.GetText3500(), Localization.StringTable.CachedString561(), Localization.StringTable.GetText3501(), Localization.StringTable.GetText3502()})
        Me.cmbSupp.Location = New System.Drawing.Point(67, 437)
        Me.cmbSupp.Name = Localization.StringTable.GetText15681()
        Me.cmbSupp.Size = New System.Drawing.Size(84, 22)
        Me.cmbSupp.TabIndex = 776
        '
        'btnLoadAll
        '
        Me.btnLoadAll.BackColor = System.Drawing.Color.Honeydew
        Me.btnLoadAll.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLoadAll.Image = CType(resources.GetObject(Localization.StringTable.GetText3603()), System.Drawing.Image)
        Me.btnLoadAll.Location = New System.Drawing.Point(291, 430)
        Me.btnLoadAll.Name = Localization.StringTable.GetText3604()
        Me.btnLoadAll.Size = New System.Drawing.Size(71, 36)
        Me.btnLoadAll.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StylishYellow
        Me.btnLoadAll.TabIndex = 775
        Me.btnLoadAll.TabStop = False
        Me.btnLoadAll.Text = Localization.StringTable.GetString906()
        Me.btnLoadAll.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnLoadAll.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button4.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button4.FlatAppearance.BorderSize = 0
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.Red
        Me.Button4.Location = New System.Drawing.Point(342, 2)
        Me.Button4.Name = Localization.StringTable.GetText3504()
        Me.Button4.Size = New System.Drawing.Size(19, 20)
        Me.Button4.TabIndex = 774
        Me.Button4.TabStop = False
        Me.Button4.Text = Localization.StringTable.CloseButtonText()
        Me.Button4.UseVisualStyleBackColor = False
        '
        'TextBox4
        '
        Me.TextBox4.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TextBox4.ActiveFont = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!)
        Me.TextBox4.ActiveForeColor = System.Drawing.Color.Black
        Me.TextBox4.AllowHelp = False
        Me.TextBox4.AllowsNegative = False
        Me.TextBox4.AllowsSpaces = True
        Me.TextBox4.AllowType = False
        Me.TextBox4.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Normal_First_Caps
        Me.TextBox4.CharCase = True
        Me.TextBox4.conStr = Nothing
        Me.TextBox4.DecimalsPlaces = CType(0, Short)
        Me.TextBox4.EnableHelpButton = False
        Me.TextBox4.ForeColor = System.Drawing.Color.Black
        Me.TextBox4.HasParentCntrl = True
        Me.TextBox4.HelpFieldName = Localization.StringTable.EmptyText()
        Me.TextBox4.HelpImage = Nothing
        Me.TextBox4.HelpKeyField = Localization.StringTable.EmptyText()
        Me.TextBox4.InActiveBackColor = System.Drawing.Color.White
        Me.TextBox4.InActiveFont = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!)
        Me.TextBox4.InActiveForeColor = System.Drawing.Color.Black
        Me.TextBox4.Location = New System.Drawing.Point(7, 414)
        Me.TextBox4.MaxValue = 999999999999999.0R
        Me.TextBox4.MinValue = 0R
        Me.TextBox4.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Chargable
        Me.TextBox4.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Chargable
        Me.TextBox4.Name = Localization.StringTable.GetText3505()
        Me.TextBox4.OpenHelpUp = False
        Me.TextBox4.PinCode = False
        Me.TextBox4.Size = New System.Drawing.Size(85, 20)
        Me.TextBox4.TabIndex = 4
        Me.TextBox4.TableName = Localization.StringTable.EmptyText()
        Me.TextBox4.TabStop = False
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Cyan
        Me.Label27.Enabled = False
        Me.Label27.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(109, 414)
        Me.Label27.Name = Localization.StringTable.GetText3506()
        Me.Label27.Size = New System.Drawing.Size(41, 15)
        Me.Label27.TabIndex = 772
        Me.Label27.Text = Localization.StringTable.CountText()
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(4, 441)
        Me.Label28.Name = Localization.StringTable.GetText3507()
        Me.Label28.Size = New System.Drawing.Size(63, 14)
        Me.Label28.TabIndex = 772
        Me.Label28.Text = Localization.StringTable.GetText3508()
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(103, 400)
        Me.Label29.Name = Localization.StringTable.CountLabelName()
        Me.Label29.Size = New System.Drawing.Size(35, 14)
        Me.Label29.TabIndex = 772
        Me.Label29.Text = Localization.StringTable.GetString823()
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(4, 401)
        Me.Label30.Name = Localization.StringTable.CachedString483()
        Me.Label30.Size = New System.Drawing.Size(42, 14)
        Me.Label30.TabIndex = 772
        Me.Label30.Text = Localization.StringTable.GetString832()
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.LightCoral
        Me.Label31.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label31.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.SeaShell
        Me.Label31.Location = New System.Drawing.Point(0, 0)
        Me.Label31.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label31.Name = Localization.StringTable.TitleLabelName()
        Me.Label31.Size = New System.Drawing.Size(364, 23)
        Me.Label31.TabIndex = 463
        Me.Label31.Text = Localization.StringTable.GetText15682()
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label31.UseMnemonic = False
        '
        'DataGridView3
        '
        Me.DataGridView3.AllowUserToAddRows = False
        Me.DataGridView3.AllowUserToDeleteRows = False
        Me.DataGridView3.AllowUserToOrderColumns = True
        Me.DataGridView3.AllowUserToResizeColumns = False
        Me.DataGridView3.AllowUserToResizeRows = False
        Me.DataGridView3.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView3.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.DataGridView3.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.DataGridView3.ColumnHeadersHeight = 25
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView3.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView3.EnableHeadersVisualStyles = False
        Me.DataGridView3.Location = New System.Drawing.Point(2, 27)
        Me.DataGridView3.MultiSelect = False
        Me.DataGridView3.Name = Localization.StringTable.GetText3510()
        Me.DataGridView3.RowHeadersVisible = False
        Me.DataGridView3.RowHeadersWidth = 30
        Me.DataGridView3.Size = New System.Drawing.Size(359, 367)
        Me.DataGridView3.TabIndex = 1
        '
        'btnPrint
        '
        Me.btnPrint.BackColor = System.Drawing.Color.White
        Me.btnPrint.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.Image = CType(resources.GetObject(Localization.StringTable.GetText3605()), System.Drawing.Image)
        Me.btnPrint.Location = New System.Drawing.Point(290, 394)
        Me.btnPrint.Name = Localization.StringTable.GetText3606()
        Me.btnPrint.Size = New System.Drawing.Size(70, 36)
        Me.btnPrint.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StylishYellow
        Me.btnPrint.TabIndex = 773
        Me.btnPrint.Text = Localization.StringTable.GetString902()
        Me.btnPrint.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnPrint.UseVisualStyleBackColor = False
        Me.btnPrint.Visible = False
        '
        'btnReport
        '
        Me.btnReport.BackColor = System.Drawing.Color.AliceBlue
        Me.btnReport.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReport.Image = CType(resources.GetObject(Localization.StringTable.GetText15683()), System.Drawing.Image)
        Me.btnReport.Location = New System.Drawing.Point(220, 394)
        Me.btnReport.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.btnReport.Name = Localization.StringTable.GetText3496()
        Me.btnReport.Size = New System.Drawing.Size(70, 36)
        Me.btnReport.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.StylishYellow
        Me.btnReport.TabIndex = 779
        Me.btnReport.Text = Localization.StringTable.GetString868()
        Me.btnReport.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnReport.UseVisualStyleBackColor = False
        '
        'EWayBillForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(780, 497)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnX)
        Me.Controls.Add(Me.btnXX)
        Me.Controls.Add(Me.lblHead)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PNLB)
        Me.Controls.Add(Me.centerPanel)
        Me.Font = New System.Drawing.Font(Localization.StringTable.DefaultFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = Localization.StringTable.GetText15684()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PNLB.ResumeLayout(False)
        Me.PNLB.PerformLayout()
        Me.PNLC.ResumeLayout(False)
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl.ResumeLayout(False)
        Me.pnl.PerformLayout()
        Me.TofPNL.ResumeLayout(False)
        Me.TofPNL.PerformLayout()
        Me.centerPanel.ResumeLayout(False)
        Me.centerPanel.PerformLayout()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnX As System.Windows.Forms.Button
    Friend WithEvents btnXX As System.Windows.Forms.Button
    Friend WithEvents lblHead As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ToggleSwitch1 As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbvou As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents btnSave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents cmbvoutype As System.Windows.Forms.ComboBox
    Friend WithEvents btnSearch As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnSearchGR As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents cmbSearchGR As System.Windows.Forms.ComboBox
    Friend WithEvents lblSGR As System.Windows.Forms.Label
    Friend WithEvents lblsearchGR As System.Windows.Forms.Label
    Friend WithEvents btnfirst As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnprevious As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnnext As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnlast As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnNew As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents lblRecNo As System.Windows.Forms.Label
    Friend WithEvents lblRtot As System.Windows.Forms.Label
    Friend WithEvents btnDelete As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents MyTextbox1 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents btnRCopy As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents PNLB As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents MyTextbox2 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents MyTextbox1C As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents MyDate1A As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents MyTextbox2T As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents MyDate1B As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents MyTextbox2Total As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents cmbBankName As System.Windows.Forms.ComboBox
    Friend WithEvents cmbDoc As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents PNLC As System.Windows.Forms.Panel
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents pnl As System.Windows.Forms.Panel
    Friend WithEvents btnEditRow As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents txtRowNo As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents lblRowNo As System.Windows.Forms.Label
    Friend WithEvents btnConfirm As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnView As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Btnreject As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Btnhold As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents TofPNL As System.Windows.Forms.Panel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents MyTextboxO As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents btnApprove As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnCancelled As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents centerPanel As System.Windows.Forms.Panel
    Friend WithEvents cmbStateSupp As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents cmbSupp As System.Windows.Forms.ComboBox
    Friend WithEvents btnLoadAll As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents TextBox4 As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents DataGridView3 As System.Windows.Forms.DataGridView
    Friend WithEvents btnPrint As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents btnReport As mySWTOOL.melraRel.MyButton.StylishButton

End Class
End Namespace
