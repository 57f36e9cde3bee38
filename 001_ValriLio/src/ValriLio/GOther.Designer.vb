Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GOther
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GOther))
        Me.btn_exit = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.PnlGoodGrid = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtTotQtyO = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtTOTGVALO = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TxtTotQty = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BtnGNew = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnGMod = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnGRem = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.DgGoodsDet = New System.Windows.Forms.DataGridView()
        Me.DgType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DDgDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPNAME = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGNAME = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgQTY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgRATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgTOTAMT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgRemarks = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGGOODS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPARTY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGSRNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TxtGSearch = New System.Windows.Forms.TextBox()
        Me.TxtTOTGVAL = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.PnlGoodsEnt = New System.Windows.Forms.Panel()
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
        Me.cboType = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Btnsave = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblPGstNo = New System.Windows.Forms.Label()
        Me.LblUnit = New System.Windows.Forms.Label()
        Me.LblPARTY = New System.Windows.Forms.Label()
        Me.DtDATE = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.TxtPartyNm = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.TxtREMARK1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblDATE = New System.Windows.Forms.Label()
        Me.LblREMARK = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TxtRATE = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtQTY = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.RdRate = New System.Windows.Forms.RadioButton()
        Me.LblQTY = New System.Windows.Forms.Label()
        Me.RdValue = New System.Windows.Forms.RadioButton()
        Me.TxtGTOTAL = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtGoodsNm = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.TxtGroup = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.LblGroup = New System.Windows.Forms.Label()
        Me.btnExcel = New System.Windows.Forms.Button()
        Me.PnlGoodGrid.SuspendLayout()
        CType(Me.DgGoodsDet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlGoodsEnt.SuspendLayout()
        Me.PnlGarm.SuspendLayout()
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
        Me.btn_exit.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.rounded
        Me.btn_exit.TabIndex = 107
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
        Me.LblTitle.TabIndex = 106
        Me.LblTitle.Text = "GST GOODS - OTHER INWARD / OUTWARD"
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlGoodGrid
        '
        Me.PnlGoodGrid.BackColor = System.Drawing.Color.Snow
        Me.PnlGoodGrid.Controls.Add(Me.btnExcel)
        Me.PnlGoodGrid.Controls.Add(Me.TxtTOTGVALO)
        Me.PnlGoodGrid.Controls.Add(Me.TxtTOTGVAL)
        Me.PnlGoodGrid.Controls.Add(Me.Label1)
        Me.PnlGoodGrid.Controls.Add(Me.TxtTotQtyO)
        Me.PnlGoodGrid.Controls.Add(Me.Label4)
        Me.PnlGoodGrid.Controls.Add(Me.Label7)
        Me.PnlGoodGrid.Controls.Add(Me.TxtTotQty)
        Me.PnlGoodGrid.Controls.Add(Me.Label2)
        Me.PnlGoodGrid.Controls.Add(Me.BtnGNew)
        Me.PnlGoodGrid.Controls.Add(Me.BtnGMod)
        Me.PnlGoodGrid.Controls.Add(Me.BtnGRem)
        Me.PnlGoodGrid.Controls.Add(Me.Label8)
        Me.PnlGoodGrid.Controls.Add(Me.DgGoodsDet)
        Me.PnlGoodGrid.Controls.Add(Me.TxtGSearch)
        Me.PnlGoodGrid.DbFieldNames = Nothing
        Me.PnlGoodGrid.DbPassword = ""
        Me.PnlGoodGrid.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        Me.PnlGoodGrid.DbSourceType = mySWTOOL.melraRel.DbSrcTy.mMdb
        Me.PnlGoodGrid.DbTableName = "Ggooddet"
        Me.PnlGoodGrid.DesignChngOn = False
        Me.PnlGoodGrid.DGrdLst = Me.DgGoodsDet
        Me.PnlGoodGrid.Location = New System.Drawing.Point(0, 32)
        Me.PnlGoodGrid.Name = "PnlGoodGrid"
        Me.PnlGoodGrid.SetDbFldToQry = False
        Me.PnlGoodGrid.Size = New System.Drawing.Size(800, 484)
        Me.PnlGoodGrid.TabIndex = 9
        Me.PnlGoodGrid.TabStop = True
        Me.PnlGoodGrid.TxtSearch = Me.TxtGSearch
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(94, 448)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 15)
        Me.Label1.TabIndex = 370
        Me.Label1.Text = "Total Outward Qty."
        '
        'TxtTotQtyO
        '
        Me.TxtTotQtyO.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtTotQtyO.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTotQtyO.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTotQtyO.AllowHelp = False
        Me.TxtTotQtyO.AllowsNegative = False
        Me.TxtTotQtyO.AllowsSpaces = True
        Me.TxtTotQtyO.AllowType = False
        Me.TxtTotQtyO.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AnyCase
        Me.TxtTotQtyO.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TxtTotQtyO.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtTotQtyO.CharCase = False
        Me.TxtTotQtyO.conStr = Nothing
        Me.TxtTotQtyO.DecimalsPlaces = CType(2, Short)
        Me.TxtTotQtyO.Enabled = False
        Me.TxtTotQtyO.EnableHelpButton = False
        Me.TxtTotQtyO.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotQtyO.ForeColor = System.Drawing.Color.Black
        Me.TxtTotQtyO.HasParentCntrl = True
        Me.TxtTotQtyO.HelpFieldName = ""
        Me.TxtTotQtyO.HelpImage = Nothing
        Me.TxtTotQtyO.HelpKeyField = ""
        Me.TxtTotQtyO.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtTotQtyO.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTotQtyO.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTotQtyO.Location = New System.Drawing.Point(199, 444)
        Me.TxtTotQtyO.MaxValue = 999999999999999.0R
        Me.TxtTotQtyO.MinValue = CType(0, Double)
        Me.TxtTotQtyO.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Gst
        Me.TxtTotQtyO.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Land_P
        Me.TxtTotQtyO.Name = "TxtTotQtyO"
        Me.TxtTotQtyO.OpenHelpUp = False
        Me.TxtTotQtyO.PinCode = False
        Me.TxtTotQtyO.Size = New System.Drawing.Size(90, 22)
        Me.TxtTotQtyO.TabIndex = 369
        Me.TxtTotQtyO.TableName = ""
        Me.TxtTotQtyO.Text = "0"
        Me.TxtTotQtyO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(294, 448)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(115, 15)
        Me.Label4.TabIndex = 368
        Me.Label4.Text = "Total Outward Value"
        '
        'TxtTOTGVALO
        '
        Me.TxtTOTGVALO.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtTOTGVALO.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTOTGVALO.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTOTGVALO.AllowHelp = False
        Me.TxtTOTGVALO.AllowsNegative = False
        Me.TxtTOTGVALO.AllowsSpaces = True
        Me.TxtTOTGVALO.AllowType = False
        Me.TxtTOTGVALO.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AnyCase
        Me.TxtTOTGVALO.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TxtTOTGVALO.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtTOTGVALO.CharCase = False
        Me.TxtTOTGVALO.conStr = Nothing
        Me.TxtTOTGVALO.DecimalsPlaces = CType(2, Short)
        Me.TxtTOTGVALO.Enabled = False
        Me.TxtTOTGVALO.EnableHelpButton = False
        Me.TxtTOTGVALO.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTOTGVALO.ForeColor = System.Drawing.Color.Black
        Me.TxtTOTGVALO.HasParentCntrl = True
        Me.TxtTOTGVALO.HelpFieldName = ""
        Me.TxtTOTGVALO.HelpImage = Nothing
        Me.TxtTOTGVALO.HelpKeyField = ""
        Me.TxtTOTGVALO.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtTOTGVALO.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTOTGVALO.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTOTGVALO.Location = New System.Drawing.Point(408, 444)
        Me.TxtTOTGVALO.MaxValue = 999999999999999.0R
        Me.TxtTOTGVALO.MinValue = CType(0, Double)
        Me.TxtTOTGVALO.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Gst
        Me.TxtTOTGVALO.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Land_P
        Me.TxtTOTGVALO.Name = "TxtTOTGVALO"
        Me.TxtTOTGVALO.OpenHelpUp = False
        Me.TxtTOTGVALO.PinCode = False
        Me.TxtTOTGVALO.Size = New System.Drawing.Size(84, 22)
        Me.TxtTOTGVALO.TabIndex = 367
        Me.TxtTOTGVALO.TableName = ""
        Me.TxtTOTGVALO.Text = "0"
        Me.TxtTOTGVALO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(94, 426)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(95, 15)
        Me.Label7.TabIndex = 366
        Me.Label7.Text = "Total Inward Qty."
        '
        'TxtTotQty
        '
        Me.TxtTotQty.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtTotQty.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTotQty.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTotQty.AllowHelp = False
        Me.TxtTotQty.AllowsNegative = False
        Me.TxtTotQty.AllowsSpaces = True
        Me.TxtTotQty.AllowType = False
        Me.TxtTotQty.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AnyCase
        Me.TxtTotQty.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TxtTotQty.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtTotQty.CharCase = False
        Me.TxtTotQty.conStr = Nothing
        Me.TxtTotQty.DecimalsPlaces = CType(2, Short)
        Me.TxtTotQty.Enabled = False
        Me.TxtTotQty.EnableHelpButton = False
        Me.TxtTotQty.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotQty.ForeColor = System.Drawing.Color.Black
        Me.TxtTotQty.HasParentCntrl = True
        Me.TxtTotQty.HelpFieldName = ""
        Me.TxtTotQty.HelpImage = Nothing
        Me.TxtTotQty.HelpKeyField = ""
        Me.TxtTotQty.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtTotQty.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTotQty.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTotQty.Location = New System.Drawing.Point(199, 422)
        Me.TxtTotQty.MaxValue = 999999999999999.0R
        Me.TxtTotQty.MinValue = CType(0, Double)
        Me.TxtTotQty.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Gst
        Me.TxtTotQty.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Land_P
        Me.TxtTotQty.Name = "TxtTotQty"
        Me.TxtTotQty.OpenHelpUp = False
        Me.TxtTotQty.PinCode = False
        Me.TxtTotQty.Size = New System.Drawing.Size(90, 22)
        Me.TxtTotQty.TabIndex = 365
        Me.TxtTotQty.TableName = ""
        Me.TxtTotQty.Text = "0"
        Me.TxtTotQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(294, 426)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(106, 15)
        Me.Label2.TabIndex = 364
        Me.Label2.Text = "Total Inward Value"
        '
        'BtnGNew
        '
        Me.BtnGNew.BackColor = System.Drawing.Color.White
        Me.BtnGNew.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnGNew.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnGNew.FlatAppearance.BorderSize = 0
        Me.BtnGNew.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnGNew.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGNew.ForeColor = System.Drawing.Color.Black
        Me.BtnGNew.Image = My.Resources.Resources.add
        Me.BtnGNew.Location = New System.Drawing.Point(538, 423)
        Me.BtnGNew.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnGNew.Name = "BtnGNew"
        Me.BtnGNew.Size = New System.Drawing.Size(79, 37)
        Me.BtnGNew.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.rounded
        Me.BtnGNew.TabIndex = 363
        Me.BtnGNew.TabStop = False
        Me.BtnGNew.Text = "New"
        Me.BtnGNew.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnGNew.UseVisualStyleBackColor = False
        '
        'BtnGMod
        '
        Me.BtnGMod.BackColor = System.Drawing.Color.White
        Me.BtnGMod.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnGMod.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnGMod.FlatAppearance.BorderSize = 0
        Me.BtnGMod.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnGMod.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGMod.ForeColor = System.Drawing.Color.Black
        Me.BtnGMod.Image = My.Resources.Resources._001_45
        Me.BtnGMod.Location = New System.Drawing.Point(622, 423)
        Me.BtnGMod.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnGMod.Name = "BtnGMod"
        Me.BtnGMod.Size = New System.Drawing.Size(74, 37)
        Me.BtnGMod.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.rounded
        Me.BtnGMod.TabIndex = 362
        Me.BtnGMod.TabStop = False
        Me.BtnGMod.Text = "Modify"
        Me.BtnGMod.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnGMod.UseVisualStyleBackColor = False
        '
        'BtnGRem
        '
        Me.BtnGRem.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnGRem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnGRem.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnGRem.FlatAppearance.BorderSize = 0
        Me.BtnGRem.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnGRem.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGRem.ForeColor = System.Drawing.Color.Black
        Me.BtnGRem.Image = My.Resources.Resources._erase
        Me.BtnGRem.Location = New System.Drawing.Point(702, 423)
        Me.BtnGRem.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnGRem.Name = "BtnGRem"
        Me.BtnGRem.Size = New System.Drawing.Size(86, 37)
        Me.BtnGRem.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.rounded
        Me.BtnGRem.TabIndex = 111
        Me.BtnGRem.TabStop = False
        Me.BtnGRem.Text = "Remove"
        Me.BtnGRem.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnGRem.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(14, 426)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(46, 15)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "Search"
        '
        'DgGoodsDet
        '
        Me.DgGoodsDet.AllowUserToAddRows = False
        Me.DgGoodsDet.AllowUserToResizeRows = False
        Me.DgGoodsDet.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DgGoodsDet.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DgGoodsDet.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgType, Me.DgDate, Me.DDgDate, Me.DgPNAME, Me.DgGNAME, Me.DgQTY, Me.DgRATE, Me.DgTOTAMT, Me.DgRemarks, Me.DgGGOODS, Me.DgPARTY, Me.DgGSRNO})
        Me.DgGoodsDet.Location = New System.Drawing.Point(14, 21)
        Me.DgGoodsDet.MultiSelect = False
        Me.DgGoodsDet.Name = "DgGoodsDet"
        Me.DgGoodsDet.RowHeadersWidth = 5
        Me.DgGoodsDet.RowTemplate.Height = 18
        Me.DgGoodsDet.Size = New System.Drawing.Size(772, 397)
        Me.DgGoodsDet.TabIndex = 7
        '
        'DgType
        '
        Me.DgType.HeaderText = "Type"
        Me.DgType.Name = "DgType"
        Me.DgType.ReadOnly = True
        Me.DgType.Width = 70
        '
        'DgDate
        '
        Me.DgDate.DataPropertyName = "DATE"
        Me.DgDate.HeaderText = "Date"
        Me.DgDate.Name = "DgDate"
        Me.DgDate.ReadOnly = True
        Me.DgDate.Visible = False
        '
        'DDgDate
        '
        Me.DDgDate.DataPropertyName = "DDATE"
        Me.DDgDate.HeaderText = "Date"
        Me.DDgDate.Name = "DDgDate"
        Me.DDgDate.ReadOnly = True
        Me.DDgDate.Width = 70
        '
        'DgPNAME
        '
        Me.DgPNAME.HeaderText = "Party Name"
        Me.DgPNAME.Name = "DgPNAME"
        Me.DgPNAME.ReadOnly = True
        Me.DgPNAME.Width = 150
        '
        'DgGNAME
        '
        Me.DgGNAME.DataPropertyName = "GNAME"
        Me.DgGNAME.HeaderText = "Goods Name"
        Me.DgGNAME.Name = "DgGNAME"
        Me.DgGNAME.ReadOnly = True
        Me.DgGNAME.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgGNAME.Width = 150
        '
        'DgQTY
        '
        Me.DgQTY.DataPropertyName = "QTY"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgQTY.DefaultCellStyle = DataGridViewCellStyle1
        Me.DgQTY.HeaderText = "Quantity"
        Me.DgQTY.Name = "DgQTY"
        Me.DgQTY.ReadOnly = True
        Me.DgQTY.Width = 80
        '
        'DgRATE
        '
        Me.DgRATE.DataPropertyName = "RATE"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgRATE.DefaultCellStyle = DataGridViewCellStyle16
        Me.DgRATE.HeaderText = "Rate"
        Me.DgRATE.Name = "DgRATE"
        Me.DgRATE.ReadOnly = True
        Me.DgRATE.Width = 80
        '
        'DgTOTAMT
        '
        Me.DgTOTAMT.DataPropertyName = "TOTAMT"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgTOTAMT.DefaultCellStyle = DataGridViewCellStyle2
        Me.DgTOTAMT.HeaderText = "Total Value"
        Me.DgTOTAMT.Name = "DgTOTAMT"
        Me.DgTOTAMT.ReadOnly = True
        '
        'DgRemarks
        '
        Me.DgRemarks.DataPropertyName = "REMARK"
        Me.DgRemarks.HeaderText = "Remarks"
        Me.DgRemarks.Name = "DgRemarks"
        Me.DgRemarks.ReadOnly = True
        '
        'DgGGOODS
        '
        Me.DgGGOODS.DataPropertyName = "GOODS"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGGOODS.DefaultCellStyle = DataGridViewCellStyle3
        Me.DgGGOODS.HeaderText = "Goods ID"
        Me.DgGGOODS.Name = "DgGGOODS"
        Me.DgGGOODS.ReadOnly = True
        Me.DgGGOODS.Visible = False
        Me.DgGGOODS.Width = 5
        '
        'DgPARTY
        '
        Me.DgPARTY.HeaderText = "Party"
        Me.DgPARTY.Name = "DgPARTY"
        Me.DgPARTY.ReadOnly = True
        '
        'DgGSRNO
        '
        Me.DgGSRNO.DataPropertyName = "SRNO"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGSRNO.DefaultCellStyle = DataGridViewCellStyle4
        Me.DgGSRNO.HeaderText = "Srno"
        Me.DgGSRNO.Name = "DgGSRNO"
        Me.DgGSRNO.ReadOnly = True
        Me.DgGSRNO.Width = 5
        '
        'TxtGSearch
        '
        Me.TxtGSearch.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGSearch.Location = New System.Drawing.Point(17, 442)
        Me.TxtGSearch.Name = "TxtGSearch"
        Me.TxtGSearch.Size = New System.Drawing.Size(71, 21)
        Me.TxtGSearch.TabIndex = 8
        '
        'TxtTOTGVAL
        '
        Me.TxtTOTGVAL.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtTOTGVAL.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTOTGVAL.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTOTGVAL.AllowHelp = False
        Me.TxtTOTGVAL.AllowsNegative = False
        Me.TxtTOTGVAL.AllowsSpaces = True
        Me.TxtTOTGVAL.AllowType = False
        Me.TxtTOTGVAL.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AnyCase
        Me.TxtTOTGVAL.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TxtTOTGVAL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtTOTGVAL.CharCase = False
        Me.TxtTOTGVAL.conStr = Nothing
        Me.TxtTOTGVAL.DecimalsPlaces = CType(2, Short)
        Me.TxtTOTGVAL.Enabled = False
        Me.TxtTOTGVAL.EnableHelpButton = False
        Me.TxtTOTGVAL.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTOTGVAL.ForeColor = System.Drawing.Color.Black
        Me.TxtTOTGVAL.HasParentCntrl = True
        Me.TxtTOTGVAL.HelpFieldName = ""
        Me.TxtTOTGVAL.HelpImage = Nothing
        Me.TxtTOTGVAL.HelpKeyField = ""
        Me.TxtTOTGVAL.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtTOTGVAL.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTOTGVAL.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTOTGVAL.Location = New System.Drawing.Point(408, 422)
        Me.TxtTOTGVAL.MaxValue = 999999999999999.0R
        Me.TxtTOTGVAL.MinValue = CType(0, Double)
        Me.TxtTOTGVAL.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Gst
        Me.TxtTOTGVAL.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Land_P
        Me.TxtTOTGVAL.Name = "TxtTOTGVAL"
        Me.TxtTOTGVAL.OpenHelpUp = False
        Me.TxtTOTGVAL.PinCode = False
        Me.TxtTOTGVAL.Size = New System.Drawing.Size(84, 22)
        Me.TxtTOTGVAL.TabIndex = 24
        Me.TxtTOTGVAL.TableName = ""
        Me.TxtTOTGVAL.Text = "0"
        Me.TxtTOTGVAL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PnlGoodsEnt
        '
        Me.PnlGoodsEnt.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlGoodsEnt.Controls.Add(Me.PnlGarm)
        Me.PnlGoodsEnt.Controls.Add(Me.cboType)
        Me.PnlGoodsEnt.Controls.Add(Me.Label6)
        Me.PnlGoodsEnt.Controls.Add(Me.Label5)
        Me.PnlGoodsEnt.Controls.Add(Me.Btnsave)
        Me.PnlGoodsEnt.Controls.Add(Me.LblPGstNo)
        Me.PnlGoodsEnt.Controls.Add(Me.LblUnit)
        Me.PnlGoodsEnt.Controls.Add(Me.LblPARTY)
        Me.PnlGoodsEnt.Controls.Add(Me.DtDATE)
        Me.PnlGoodsEnt.Controls.Add(Me.TxtPartyNm)
        Me.PnlGoodsEnt.Controls.Add(Me.TxtREMARK1)
        Me.PnlGoodsEnt.Controls.Add(Me.LblDATE)
        Me.PnlGoodsEnt.Controls.Add(Me.LblREMARK)
        Me.PnlGoodsEnt.Controls.Add(Me.Label19)
        Me.PnlGoodsEnt.Controls.Add(Me.TxtRATE)
        Me.PnlGoodsEnt.Controls.Add(Me.TxtQTY)
        Me.PnlGoodsEnt.Controls.Add(Me.RdRate)
        Me.PnlGoodsEnt.Controls.Add(Me.LblQTY)
        Me.PnlGoodsEnt.Controls.Add(Me.RdValue)
        Me.PnlGoodsEnt.Controls.Add(Me.TxtGTOTAL)
        Me.PnlGoodsEnt.Controls.Add(Me.TxtGoodsNm)
        Me.PnlGoodsEnt.Controls.Add(Me.TxtGroup)
        Me.PnlGoodsEnt.Controls.Add(Me.LblGroup)
        Me.PnlGoodsEnt.Enabled = False
        Me.PnlGoodsEnt.Location = New System.Drawing.Point(0, 31)
        Me.PnlGoodsEnt.Name = "PnlGoodsEnt"
        Me.PnlGoodsEnt.Size = New System.Drawing.Size(800, 484)
        Me.PnlGoodsEnt.TabIndex = 8
        Me.PnlGoodsEnt.TabStop = True
        Me.PnlGoodsEnt.Visible = False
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
        Me.PnlGarm.Location = New System.Drawing.Point(164, 165)
        Me.PnlGarm.Name = "PnlGarm"
        Me.PnlGarm.Size = New System.Drawing.Size(499, 46)
        Me.PnlGarm.TabIndex = 5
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
        Me.TxtQ10.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AnyCase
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
        Me.TxtQ10.MinValue = CType(0, Double)
        Me.TxtQ10.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Gst
        Me.TxtQ10.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Land_P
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
        Me.TxtQ9.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AnyCase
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
        Me.TxtQ9.MinValue = CType(0, Double)
        Me.TxtQ9.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Gst
        Me.TxtQ9.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Land_P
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
        Me.TxtQ8.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AnyCase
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
        Me.TxtQ8.MinValue = CType(0, Double)
        Me.TxtQ8.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Gst
        Me.TxtQ8.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Land_P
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
        Me.TxtQ7.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AnyCase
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
        Me.TxtQ7.MinValue = CType(0, Double)
        Me.TxtQ7.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Gst
        Me.TxtQ7.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Land_P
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
        Me.TxtQ6.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AnyCase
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
        Me.TxtQ6.MinValue = CType(0, Double)
        Me.TxtQ6.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Gst
        Me.TxtQ6.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Land_P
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
        Me.TxtQ5.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AnyCase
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
        Me.TxtQ5.MinValue = CType(0, Double)
        Me.TxtQ5.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Gst
        Me.TxtQ5.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Land_P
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
        Me.TxtQ4.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AnyCase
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
        Me.TxtQ4.MinValue = CType(0, Double)
        Me.TxtQ4.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Gst
        Me.TxtQ4.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Land_P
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
        Me.TxtQ3.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AnyCase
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
        Me.TxtQ3.MinValue = CType(0, Double)
        Me.TxtQ3.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Gst
        Me.TxtQ3.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Land_P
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
        Me.TxtQ2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AnyCase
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
        Me.TxtQ2.MinValue = CType(0, Double)
        Me.TxtQ2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Gst
        Me.TxtQ2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Land_P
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
        Me.TxtQ1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AnyCase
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
        Me.TxtQ1.MinValue = CType(0, Double)
        Me.TxtQ1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Gst
        Me.TxtQ1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Land_P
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
        'cboType
        '
        Me.cboType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboType.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboType.FormattingEnabled = True
        Me.cboType.Items.AddRange(New Object() {"Inward", "Outward"})
        Me.cboType.Location = New System.Drawing.Point(164, 55)
        Me.cboType.Name = "cboType"
        Me.cboType.Size = New System.Drawing.Size(86, 23)
        Me.cboType.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(70, 59)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(32, 15)
        Me.Label6.TabIndex = 372
        Me.Label6.Text = "Type"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(70, 333)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 15)
        Me.Label5.TabIndex = 344
        Me.Label5.Text = "GST No."
        '
        'Btnsave
        '
        Me.Btnsave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btnsave.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.Btnsave.FlatAppearance.BorderSize = 2
        Me.Btnsave.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btnsave.ForeColor = System.Drawing.Color.Maroon
        Me.Btnsave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btnsave.ImageKey = "(none)"
        Me.Btnsave.Location = New System.Drawing.Point(710, 336)
        Me.Btnsave.Margin = New System.Windows.Forms.Padding(0)
        Me.Btnsave.Name = "Btnsave"
        Me.Btnsave.Size = New System.Drawing.Size(58, 46)
        Me.Btnsave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.rounded
        Me.Btnsave.TabIndex = 15
        Me.Btnsave.Text = "Save" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F10"
        Me.Btnsave.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Btnsave.UseVisualStyleBackColor = False
        '
        'LblPGstNo
        '
        Me.LblPGstNo.BackColor = System.Drawing.Color.White
        Me.LblPGstNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPGstNo.ForeColor = System.Drawing.Color.Maroon
        Me.LblPGstNo.Location = New System.Drawing.Point(164, 330)
        Me.LblPGstNo.Name = "LblPGstNo"
        Me.LblPGstNo.Size = New System.Drawing.Size(146, 21)
        Me.LblPGstNo.TabIndex = 12
        Me.LblPGstNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblUnit
        '
        Me.LblUnit.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUnit.Location = New System.Drawing.Point(553, 140)
        Me.LblUnit.Name = "LblUnit"
        Me.LblUnit.Size = New System.Drawing.Size(108, 21)
        Me.LblUnit.TabIndex = 360
        Me.LblUnit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblPARTY
        '
        Me.LblPARTY.AutoSize = True
        Me.LblPARTY.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPARTY.Location = New System.Drawing.Point(70, 304)
        Me.LblPARTY.Name = "LblPARTY"
        Me.LblPARTY.Size = New System.Drawing.Size(34, 15)
        Me.LblPARTY.TabIndex = 8
        Me.LblPARTY.Text = "Party"
        '
        'DtDATE
        '
        Me.DtDATE.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtDATE.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtDATE.ActiveForeColor = System.Drawing.Color.Red
        Me.DtDATE.AllowBlank = True
        Me.DtDATE.CalOnUp = False
        Me.DtDATE.calVisible = True
        Me.DtDATE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtDATE.ForeColor = System.Drawing.Color.Black
        Me.DtDATE.InActiveBackColor = System.Drawing.Color.White
        Me.DtDATE.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtDATE.InActiveForeColor = System.Drawing.Color.Black
        Me.DtDATE.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtDATE.Location = New System.Drawing.Point(164, 84)
        Me.DtDATE.Mask = "00/00/0000"
        Me.DtDATE.MaxDate = New Date(0, CType(0, System.DateTimeKind))
        Me.DtDATE.MinDate = New Date(0, CType(0, System.DateTimeKind))
        Me.DtDATE.Name = "DtDATE"
        Me.DtDATE.ShowCalButton = True
        Me.DtDATE.Size = New System.Drawing.Size(69, 21)
        Me.DtDATE.TabIndex = 2
        Me.DtDATE.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtDATE.ToolTipText = "Invalid Date !!"
        Me.DtDATE.ValidatingType = GetType(Date)
        '
        'TxtPartyNm
        '
        Me.TxtPartyNm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPartyNm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPartyNm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPartyNm.AllowHelp = False
        Me.TxtPartyNm.AllowsNegative = False
        Me.TxtPartyNm.AllowsSpaces = True
        Me.TxtPartyNm.AllowType = False
        Me.TxtPartyNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AnyCase
        Me.TxtPartyNm.BackColor = System.Drawing.Color.White
        Me.TxtPartyNm.BlankRowAdd = False
        Me.TxtPartyNm.CharCase = True
        Me.TxtPartyNm.ChkAll = Nothing
        Me.TxtPartyNm.conStr = Nothing
        Me.TxtPartyNm.DbCondition = ""
        Me.TxtPartyNm.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "GSTNO", "CLBAL", "TYPE", "SRNO"}
        Me.TxtPartyNm.DbFieldWidth = New Integer() {250, 60, 120, 120, 1, 1}
        Me.TxtPartyNm.DbGridHeadText = New String() {"Party A/c", "A/c Type", "GST No.", "Balance", "Type", "Srno"}
        Me.TxtPartyNm.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtPartyNm.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtPartyNm.DbSourceType = mySWTOOL.melraRel.DbSrcTy.mMdb
        Me.TxtPartyNm.DbTableName = "BALANCE"
        Me.TxtPartyNm.DecimalsPlaces = CType(0, Short)
        Me.TxtPartyNm.EnableHelpButton = False
        Me.TxtPartyNm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPartyNm.ForeColor = System.Drawing.Color.Black
        Me.TxtPartyNm.GrdHlp = Nothing
        Me.TxtPartyNm.GridAllowSorted = True
        Me.TxtPartyNm.HasParentCntrl = True
        Me.TxtPartyNm.HelpFieldName = ""
        Me.TxtPartyNm.HelpImage = Nothing
        Me.TxtPartyNm.HelpKeyField = ""
        Me.TxtPartyNm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPartyNm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPartyNm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPartyNm.Location = New System.Drawing.Point(164, 301)
        Me.TxtPartyNm.MaxValue = 999999999999999.0R
        Me.TxtPartyNm.MinValue = CType(0, Double)
        Me.TxtPartyNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumeric
        Me.TxtPartyNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Land_P
        Me.TxtPartyNm.Name = "TxtPartyNm"
        Me.TxtPartyNm.OpenHelpUp = False
        Me.TxtPartyNm.PinCode = False
        Me.TxtPartyNm.ReadOnly = True
        Me.TxtPartyNm.Size = New System.Drawing.Size(495, 21)
        Me.TxtPartyNm.TabIndex = 11
        Me.TxtPartyNm.TableName = ""
        Me.TxtPartyNm.TxtSearch = Nothing
        '
        'TxtREMARK1
        '
        Me.TxtREMARK1.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtREMARK1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtREMARK1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtREMARK1.AllowHelp = False
        Me.TxtREMARK1.AllowsNegative = False
        Me.TxtREMARK1.AllowsSpaces = True
        Me.TxtREMARK1.AllowType = False
        Me.TxtREMARK1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AnyCase
        Me.TxtREMARK1.BackColor = System.Drawing.Color.White
        Me.TxtREMARK1.CharCase = True
        Me.TxtREMARK1.conStr = Nothing
        Me.TxtREMARK1.DecimalsPlaces = CType(0, Short)
        Me.TxtREMARK1.EnableHelpButton = False
        Me.TxtREMARK1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtREMARK1.ForeColor = System.Drawing.Color.Black
        Me.TxtREMARK1.HasParentCntrl = True
        Me.TxtREMARK1.HelpFieldName = ""
        Me.TxtREMARK1.HelpImage = Nothing
        Me.TxtREMARK1.HelpKeyField = ""
        Me.TxtREMARK1.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtREMARK1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtREMARK1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtREMARK1.Location = New System.Drawing.Point(164, 362)
        Me.TxtREMARK1.MaxValue = 999999999999999.0R
        Me.TxtREMARK1.MinValue = CType(0, Double)
        Me.TxtREMARK1.Multiline = True
        Me.TxtREMARK1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumeric
        Me.TxtREMARK1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Land_P
        Me.TxtREMARK1.Name = "TxtREMARK1"
        Me.TxtREMARK1.OpenHelpUp = False
        Me.TxtREMARK1.PinCode = False
        Me.TxtREMARK1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtREMARK1.Size = New System.Drawing.Size(495, 55)
        Me.TxtREMARK1.TabIndex = 13
        Me.TxtREMARK1.TableName = ""
        Me.TxtREMARK1.TabStop = False
        '
        'LblDATE
        '
        Me.LblDATE.AutoSize = True
        Me.LblDATE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDATE.Location = New System.Drawing.Point(70, 87)
        Me.LblDATE.Name = "LblDATE"
        Me.LblDATE.Size = New System.Drawing.Size(33, 15)
        Me.LblDATE.TabIndex = 4
        Me.LblDATE.Text = "Date"
        '
        'LblREMARK
        '
        Me.LblREMARK.AutoSize = True
        Me.LblREMARK.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblREMARK.Location = New System.Drawing.Point(70, 362)
        Me.LblREMARK.Name = "LblREMARK"
        Me.LblREMARK.Size = New System.Drawing.Size(51, 30)
        Me.LblREMARK.TabIndex = 12
        Me.LblREMARK.Text = "Remark" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Ctrl+R)"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(70, 143)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(81, 15)
        Me.Label19.TabIndex = 359
        Me.Label19.Text = "Goods Name"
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
        Me.TxtRATE.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AnyCase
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
        Me.TxtRATE.Location = New System.Drawing.Point(164, 244)
        Me.TxtRATE.MaxValue = 999999999999999.0R
        Me.TxtRATE.MinValue = CType(0, Double)
        Me.TxtRATE.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Gst
        Me.TxtRATE.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Land_P
        Me.TxtRATE.Name = "TxtRATE"
        Me.TxtRATE.OpenHelpUp = False
        Me.TxtRATE.PinCode = False
        Me.TxtRATE.Size = New System.Drawing.Size(68, 21)
        Me.TxtRATE.TabIndex = 8
        Me.TxtRATE.TableName = ""
        Me.TxtRATE.Text = "0"
        Me.TxtRATE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        Me.TxtQTY.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AnyCase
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
        Me.TxtQTY.Location = New System.Drawing.Point(164, 216)
        Me.TxtQTY.MaxValue = 999999999999999.0R
        Me.TxtQTY.MinValue = CType(0, Double)
        Me.TxtQTY.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Gst
        Me.TxtQTY.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Land_P
        Me.TxtQTY.Name = "TxtQTY"
        Me.TxtQTY.OpenHelpUp = False
        Me.TxtQTY.PinCode = False
        Me.TxtQTY.Size = New System.Drawing.Size(73, 21)
        Me.TxtQTY.TabIndex = 6
        Me.TxtQTY.TableName = ""
        Me.TxtQTY.Text = "0"
        Me.TxtQTY.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RdRate
        '
        Me.RdRate.AutoSize = True
        Me.RdRate.Checked = True
        Me.RdRate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdRate.Location = New System.Drawing.Point(70, 245)
        Me.RdRate.Name = "RdRate"
        Me.RdRate.Size = New System.Drawing.Size(51, 19)
        Me.RdRate.TabIndex = 7
        Me.RdRate.TabStop = True
        Me.RdRate.Text = "Rate"
        Me.RdRate.UseVisualStyleBackColor = True
        '
        'LblQTY
        '
        Me.LblQTY.AutoSize = True
        Me.LblQTY.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblQTY.Location = New System.Drawing.Point(70, 219)
        Me.LblQTY.Name = "LblQTY"
        Me.LblQTY.Size = New System.Drawing.Size(51, 15)
        Me.LblQTY.TabIndex = 357
        Me.LblQTY.Text = "Quantity"
        '
        'RdValue
        '
        Me.RdValue.AutoSize = True
        Me.RdValue.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdValue.Location = New System.Drawing.Point(70, 273)
        Me.RdValue.Name = "RdValue"
        Me.RdValue.Size = New System.Drawing.Size(84, 19)
        Me.RdValue.TabIndex = 9
        Me.RdValue.Text = "Total Value"
        Me.RdValue.UseVisualStyleBackColor = True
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
        Me.TxtGTOTAL.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AnyCase
        Me.TxtGTOTAL.BackColor = System.Drawing.Color.Gainsboro
        Me.TxtGTOTAL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtGTOTAL.CharCase = False
        Me.TxtGTOTAL.conStr = Nothing
        Me.TxtGTOTAL.DecimalsPlaces = CType(3, Short)
        Me.TxtGTOTAL.Enabled = False
        Me.TxtGTOTAL.EnableHelpButton = False
        Me.TxtGTOTAL.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGTOTAL.ForeColor = System.Drawing.Color.Black
        Me.TxtGTOTAL.HasParentCntrl = True
        Me.TxtGTOTAL.HelpFieldName = ""
        Me.TxtGTOTAL.HelpImage = Nothing
        Me.TxtGTOTAL.HelpKeyField = ""
        Me.TxtGTOTAL.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGTOTAL.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGTOTAL.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGTOTAL.Location = New System.Drawing.Point(164, 272)
        Me.TxtGTOTAL.MaxValue = 999999999999999.0R
        Me.TxtGTOTAL.MinValue = CType(0, Double)
        Me.TxtGTOTAL.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Gst
        Me.TxtGTOTAL.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Land_P
        Me.TxtGTOTAL.Name = "TxtGTOTAL"
        Me.TxtGTOTAL.OpenHelpUp = False
        Me.TxtGTOTAL.PinCode = False
        Me.TxtGTOTAL.Size = New System.Drawing.Size(102, 21)
        Me.TxtGTOTAL.TabIndex = 10
        Me.TxtGTOTAL.TableName = ""
        Me.TxtGTOTAL.Text = "0"
        Me.TxtGTOTAL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtGoodsNm
        '
        Me.TxtGoodsNm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGoodsNm.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGoodsNm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGoodsNm.AllowHelp = False
        Me.TxtGoodsNm.AllowsNegative = False
        Me.TxtGoodsNm.AllowsSpaces = True
        Me.TxtGoodsNm.AllowType = False
        Me.TxtGoodsNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AnyCase
        Me.TxtGoodsNm.BackColor = System.Drawing.Color.White
        Me.TxtGoodsNm.BlankRowAdd = False
        Me.TxtGoodsNm.CharCase = True
        Me.TxtGoodsNm.ChkAll = Nothing
        Me.TxtGoodsNm.conStr = Nothing
        Me.TxtGoodsNm.DbCondition = ""
        Me.TxtGoodsNm.DbFieldNames = New String() {"NAME", "GCODE", "GTYPESTR", "GSTRT", "CESSRT", "DETAIL", "TYPE", "UTYPE", "SRNO"}
        Me.TxtGoodsNm.DbFieldWidth = New Integer() {200, 70, 100, 60, 60, 100, 1, 1, 1}
        Me.TxtGoodsNm.DbGridHeadText = New String() {"Goods", "Code", "Type", "GST %", "Cess %", "Detail", "Type", "UType", "Srno"}
        Me.TxtGoodsNm.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtGoodsNm.DbSourceFile = "ACCDATA.mdb"
        Me.TxtGoodsNm.DbSourceType = mySWTOOL.melraRel.DbSrcTy.mMdb_Bd
        Me.TxtGoodsNm.DbTableName = "GGOODS"
        Me.TxtGoodsNm.DecimalsPlaces = CType(0, Short)
        Me.TxtGoodsNm.EnableHelpButton = False
        Me.TxtGoodsNm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGoodsNm.ForeColor = System.Drawing.Color.Black
        Me.TxtGoodsNm.GrdHlp = Nothing
        Me.TxtGoodsNm.GridAllowSorted = True
        Me.TxtGoodsNm.HasParentCntrl = True
        Me.TxtGoodsNm.HelpFieldName = ""
        Me.TxtGoodsNm.HelpImage = Nothing
        Me.TxtGoodsNm.HelpKeyField = ""
        Me.TxtGoodsNm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGoodsNm.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGoodsNm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGoodsNm.Location = New System.Drawing.Point(164, 140)
        Me.TxtGoodsNm.MaxValue = 999999999999999.0R
        Me.TxtGoodsNm.MinValue = CType(0, Double)
        Me.TxtGoodsNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumeric
        Me.TxtGoodsNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Land_P
        Me.TxtGoodsNm.Name = "TxtGoodsNm"
        Me.TxtGoodsNm.OpenHelpUp = False
        Me.TxtGoodsNm.PinCode = False
        Me.TxtGoodsNm.ReadOnly = True
        Me.TxtGoodsNm.Size = New System.Drawing.Size(381, 21)
        Me.TxtGoodsNm.TabIndex = 4
        Me.TxtGoodsNm.TableName = ""
        Me.TxtGoodsNm.TxtSearch = Nothing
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
        Me.TxtGroup.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AnyCase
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
        Me.TxtGroup.DbSourceType = mySWTOOL.melraRel.DbSrcTy.mMdb_Bd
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
        Me.TxtGroup.Location = New System.Drawing.Point(164, 112)
        Me.TxtGroup.MaxValue = 999999999999999.0R
        Me.TxtGroup.MinValue = CType(0, Double)
        Me.TxtGroup.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AlphaNumeric
        Me.TxtGroup.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Land_P
        Me.TxtGroup.Name = "TxtGroup"
        Me.TxtGroup.OpenHelpUp = True
        Me.TxtGroup.PinCode = False
        Me.TxtGroup.ReadOnly = True
        Me.TxtGroup.Size = New System.Drawing.Size(499, 21)
        Me.TxtGroup.TabIndex = 3
        Me.TxtGroup.TableName = ""
        Me.TxtGroup.TxtSearch = Nothing
        Me.TxtGroup.Visible = False
        '
        'LblGroup
        '
        Me.LblGroup.AutoSize = True
        Me.LblGroup.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGroup.Location = New System.Drawing.Point(70, 115)
        Me.LblGroup.Name = "LblGroup"
        Me.LblGroup.Size = New System.Drawing.Size(81, 15)
        Me.LblGroup.TabIndex = 682
        Me.LblGroup.Text = "Goods Group"
        Me.LblGroup.Visible = False
        '
        'btnExcel
        '
        Me.btnExcel.BackColor = System.Drawing.Color.White
        Me.btnExcel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExcel.Image = CType(resources.GetObject("btnExcel.Image"), System.Drawing.Image)
        Me.btnExcel.Location = New System.Drawing.Point(498, 423)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Size = New System.Drawing.Size(36, 37)
        Me.btnExcel.TabIndex = 371
        Me.btnExcel.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnExcel.UseVisualStyleBackColor = False
        '
        'GOther
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.btn_exit)
        Me.Controls.Add(Me.LblTitle)
        Me.Controls.Add(Me.PnlGoodGrid)
        Me.Controls.Add(Me.PnlGoodsEnt)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "GOther"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "GOther"
        Me.PnlGoodGrid.ResumeLayout(False)
        Me.PnlGoodGrid.PerformLayout()
        CType(Me.DgGoodsDet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlGoodsEnt.ResumeLayout(False)
        Me.PnlGoodsEnt.PerformLayout()
        Me.PnlGarm.ResumeLayout(False)
        Me.PnlGarm.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
