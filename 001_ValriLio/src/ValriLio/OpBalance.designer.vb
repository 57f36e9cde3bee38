Namespace ValriLio
Partial Class OpBalance
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OpBalance))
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
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PnlEntry = New mySWTOOL.melraRel.MyPnlEntry()
        Me.DtDate = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.LblDATE = New System.Windows.Forms.Label()
        Me.CboBType = New System.Windows.Forms.ComboBox()
        Me.Btnsave = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblOPBAL = New System.Windows.Forms.Label()
        Me.TxtOPBAL = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblREMARK = New System.Windows.Forms.Label()
        Me.TxtREMARK = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblAccName = New System.Windows.Forms.Label()
        Me.PnlGrid = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.BtnPrnt = New System.Windows.Forms.Button()
        Me.BtnQry = New System.Windows.Forms.Button()
        Me.BtnFilter = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.CboPTypeS = New System.Windows.Forms.ComboBox()
        Me.TxtSetCr = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.TxtSetDB = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.btnRefreshEVSrno = New System.Windows.Forms.Button()
        Me.pnlsummary = New System.Windows.Forms.Panel()
        Me.pnlCl = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.LblTotClDBBal = New System.Windows.Forms.Label()
        Me.LblTotClCRBal = New System.Windows.Forms.Label()
        Me.LblTotTitle = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.LblTotClBal = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.rdDBCrClBal = New System.Windows.Forms.RadioButton()
        Me.RdClAll = New System.Windows.Forms.RadioButton()
        Me.RdClCr = New System.Windows.Forms.RadioButton()
        Me.RdClDb = New System.Windows.Forms.RadioButton()
        Me.PnlOp = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LblTotOpDBBal = New System.Windows.Forms.Label()
        Me.LblTotOpCRBal = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.LblTotOpBal = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.rdDBCrOpBal = New System.Windows.Forms.RadioButton()
        Me.RdOpCr = New System.Windows.Forms.RadioButton()
        Me.RdOpDB = New System.Windows.Forms.RadioButton()
        Me.RdOpAll = New System.Windows.Forms.RadioButton()
        Me.btnExcel = New System.Windows.Forms.Button()
        Me.BtnNew = New System.Windows.Forms.Button()
        Me.BtnMod = New System.Windows.Forms.Button()
        Me.pnlTot = New System.Windows.Forms.Panel()
        Me.LblTotDBBal = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LblTotCrBal = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TxtSearch = New System.Windows.Forms.TextBox()
        Me.DGrdLst = New System.Windows.Forms.DataGridView()
        Me.DgPARTYNM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPARTYPTY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgOPBAL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgOPDC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCLBAL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGCLDC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgDBBAL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCRBAL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ESRNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EUPDT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EUPDTP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GSRNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GUPDT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GUPDTP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ASRNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AUPDT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AUPDTP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MOBNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgREMARK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgArea = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgDBNAME = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCRNAME = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCLDB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgClCr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgOpDb = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgOpCr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgSRNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgDBLIM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCRLIM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgTMPDBBAL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgTMPCRBAL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgTYPE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.btnETax = New System.Windows.Forms.Button()
        Me.btnGST = New System.Windows.Forms.Button()
        Me.btnACC = New System.Windows.Forms.Button()
        Me.pnlEspl = New System.Windows.Forms.Panel()
        Me.btnCityOk = New System.Windows.Forms.Button()
        Me.btnAreaOK = New System.Windows.Forms.Button()
        Me.cboCity = New System.Windows.Forms.ComboBox()
        Me.cboArea = New System.Windows.Forms.ComboBox()
        Me.cboGP = New System.Windows.Forms.ComboBox()
        Me.cboEP = New System.Windows.Forms.ComboBox()
        Me.lblCnt = New System.Windows.Forms.Label()
        Me.cboA = New System.Windows.Forms.ComboBox()
        Me.cboG = New System.Windows.Forms.ComboBox()
        Me.CboE = New System.Windows.Forms.ComboBox()
        Me.cboAP = New System.Windows.Forms.ComboBox()
        Me.btnCSV = New System.Windows.Forms.Button()
        Me.btnRefreshList = New System.Windows.Forms.Button()
        Me.PnlEntry.SuspendLayout()
        Me.PnlGrid.SuspendLayout()
        Me.pnlsummary.SuspendLayout()
        Me.pnlCl.SuspendLayout()
        Me.PnlOp.SuspendLayout()
        Me.pnlTot.SuspendLayout()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlEspl.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(800, 30)
        Me.Label4.TabIndex = 96
        Me.Label4.Text = "OPENING BALANCE FOR CURRENT FINANCIAL YEAR"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlEntry
        '
        Me.PnlEntry.BackColor = System.Drawing.Color.White
        Me.PnlEntry.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlEntry.Controls.Add(Me.DtDate)
        Me.PnlEntry.Controls.Add(Me.LblDATE)
        Me.PnlEntry.Controls.Add(Me.CboBType)
        Me.PnlEntry.Controls.Add(Me.Btnsave)
        Me.PnlEntry.Controls.Add(Me.BtnBack)
        Me.PnlEntry.Controls.Add(Me.LblOPBAL)
        Me.PnlEntry.Controls.Add(Me.TxtOPBAL)
        Me.PnlEntry.Controls.Add(Me.LblREMARK)
        Me.PnlEntry.Controls.Add(Me.TxtREMARK)
        Me.PnlEntry.Controls.Add(Me.LblAccName)
        Me.PnlEntry.DataFromGrid = False
        Me.PnlEntry.DbFieldNames = Nothing
        Me.PnlEntry.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        Me.PnlEntry.DbSourceType = CType(4, mySWTOOL.melraRel.DbSrcTy)
        Me.PnlEntry.DbTableName = "balance"
        Me.PnlEntry.DesignChngOn = False
        Me.PnlEntry.Location = New System.Drawing.Point(9, 388)
        Me.PnlEntry.Name = "PnlEntry"
        Me.PnlEntry.Size = New System.Drawing.Size(785, 126)
        Me.PnlEntry.TabIndex = 100
        Me.PnlEntry.Visible = False
        '
        'DtDate
        '
        Me.DtDate.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtDate.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtDate.ActiveForeColor = System.Drawing.Color.Red
        Me.DtDate.AllowBlank = True
        Me.DtDate.CalOnUp = False
        Me.DtDate.calVisible = True
        Me.DtDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtDate.ForeColor = System.Drawing.Color.Black
        Me.DtDate.InActiveBackColor = System.Drawing.Color.White
        Me.DtDate.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtDate.InActiveForeColor = System.Drawing.Color.Black
        Me.DtDate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtDate.Location = New System.Drawing.Point(332, 39)
        Me.DtDate.Mask = "00/00/0000"
        Me.DtDate.MaxDate = New Date(CType(0, Long))
        Me.DtDate.MinDate = New Date(CType(0, Long))
        Me.DtDate.Name = "DtDate"
        Me.DtDate.ShowCalButton = True
        Me.DtDate.Size = New System.Drawing.Size(65, 21)
        Me.DtDate.TabIndex = 3
        Me.DtDate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtDate.ToolTipText = "Invalid Date !!"
        Me.DtDate.ValidatingType = GetType(Date)
        '
        'LblDATE
        '
        Me.LblDATE.AutoSize = True
        Me.LblDATE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDATE.Location = New System.Drawing.Point(290, 42)
        Me.LblDATE.Name = "LblDATE"
        Me.LblDATE.Size = New System.Drawing.Size(33, 15)
        Me.LblDATE.TabIndex = 99
        Me.LblDATE.Text = "Date"
        '
        'CboBType
        '
        Me.CboBType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboBType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboBType.FormattingEnabled = True
        Me.CboBType.Items.AddRange(New Object() {"DB", "CR"})
        Me.CboBType.Location = New System.Drawing.Point(242, 38)
        Me.CboBType.Name = "CboBType"
        Me.CboBType.Size = New System.Drawing.Size(43, 23)
        Me.CboBType.TabIndex = 2
        '
        'Btnsave
        '
        Me.Btnsave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btnsave.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.Btnsave.FlatAppearance.BorderSize = 2
        Me.Btnsave.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btnsave.ForeColor = System.Drawing.Color.Maroon
        Me.Btnsave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btnsave.ImageKey = "(none)"
        Me.Btnsave.Location = New System.Drawing.Point(721, 77)
        Me.Btnsave.Margin = New System.Windows.Forms.Padding(0)
        Me.Btnsave.Name = "Btnsave"
        Me.Btnsave.Size = New System.Drawing.Size(52, 39)
        Me.Btnsave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.doneBtn
        Me.Btnsave.TabIndex = 5
        Me.Btnsave.Text = "Save" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F10"
        Me.Btnsave.UseVisualStyleBackColor = False
        '
        'BtnBack
        '
        Me.BtnBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnBack.FlatAppearance.BorderSize = 2
        Me.BtnBack.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBack.ForeColor = System.Drawing.Color.Red
        Me.BtnBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnBack.ImageKey = "(none)"
        Me.BtnBack.Location = New System.Drawing.Point(745, 1)
        Me.BtnBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnBack.Name = "BtnBack"
        Me.BtnBack.Size = New System.Drawing.Size(28, 28)
        Me.BtnBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.doneBtn
        Me.BtnBack.TabIndex = 6
        Me.BtnBack.Text = "X"
        Me.BtnBack.UseVisualStyleBackColor = False
        '
        'LblOPBAL
        '
        Me.LblOPBAL.AutoSize = True
        Me.LblOPBAL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOPBAL.Location = New System.Drawing.Point(21, 42)
        Me.LblOPBAL.Name = "LblOPBAL"
        Me.LblOPBAL.Size = New System.Drawing.Size(102, 15)
        Me.LblOPBAL.TabIndex = 4
        Me.LblOPBAL.Text = "Opening Balance"
        '
        'TxtOPBAL
        '
        Me.TxtOPBAL.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtOPBAL.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOPBAL.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtOPBAL.AllowHelp = False
        Me.TxtOPBAL.AllowsNegative = True
        Me.TxtOPBAL.AllowsSpaces = True
        Me.TxtOPBAL.AllowType = False
        Me.TxtOPBAL.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NoCase
        Me.TxtOPBAL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtOPBAL.CharCase = False
        Me.TxtOPBAL.conStr = Nothing
        Me.TxtOPBAL.DecimalsPlaces = CType(2, Short)
        Me.TxtOPBAL.EnableHelpButton = False
        Me.TxtOPBAL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOPBAL.ForeColor = System.Drawing.Color.Black
        Me.TxtOPBAL.HasParentCntrl = True
        Me.TxtOPBAL.HelpFieldName = ""
        Me.TxtOPBAL.HelpImage = Nothing
        Me.TxtOPBAL.HelpKeyField = ""
        Me.TxtOPBAL.InActiveBackColor = System.Drawing.Color.White
        Me.TxtOPBAL.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOPBAL.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtOPBAL.Location = New System.Drawing.Point(136, 39)
        Me.TxtOPBAL.MaxValue = 999999999999999.0R
        Me.TxtOPBAL.MinValue = 0.0R
        Me.TxtOPBAL.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Flag_Number
        Me.TxtOPBAL.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Phone_Any
        Me.TxtOPBAL.Name = "TxtOPBAL"
        Me.TxtOPBAL.OpenHelpUp = False
        Me.TxtOPBAL.PinCode = False
        Me.TxtOPBAL.Size = New System.Drawing.Size(100, 21)
        Me.TxtOPBAL.TabIndex = 1
        Me.TxtOPBAL.TableName = ""
        Me.TxtOPBAL.Text = "0"
        Me.TxtOPBAL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblREMARK
        '
        Me.LblREMARK.AutoSize = True
        Me.LblREMARK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblREMARK.Location = New System.Drawing.Point(21, 69)
        Me.LblREMARK.Name = "LblREMARK"
        Me.LblREMARK.Size = New System.Drawing.Size(57, 30)
        Me.LblREMARK.TabIndex = 16
        Me.LblREMARK.Text = "Remarks" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Ctrl+R)"
        '
        'TxtREMARK
        '
        Me.TxtREMARK.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtREMARK.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtREMARK.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtREMARK.AllowHelp = False
        Me.TxtREMARK.AllowsNegative = False
        Me.TxtREMARK.AllowsSpaces = True
        Me.TxtREMARK.AllowType = False
        Me.TxtREMARK.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NoCase
        Me.TxtREMARK.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtREMARK.CharCase = False
        Me.TxtREMARK.conStr = Nothing
        Me.TxtREMARK.DecimalsPlaces = CType(0, Short)
        Me.TxtREMARK.EnableHelpButton = False
        Me.TxtREMARK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtREMARK.ForeColor = System.Drawing.Color.Black
        Me.TxtREMARK.HasParentCntrl = True
        Me.TxtREMARK.HelpFieldName = ""
        Me.TxtREMARK.HelpImage = Nothing
        Me.TxtREMARK.HelpKeyField = ""
        Me.TxtREMARK.InActiveBackColor = System.Drawing.Color.White
        Me.TxtREMARK.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtREMARK.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtREMARK.Location = New System.Drawing.Point(136, 66)
        Me.TxtREMARK.MaxValue = 999999999999999.0R
        Me.TxtREMARK.MinValue = 0.0R
        Me.TxtREMARK.Multiline = True
        Me.TxtREMARK.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Flag_AllChar
        Me.TxtREMARK.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Phone_Any
        Me.TxtREMARK.Name = "TxtREMARK"
        Me.TxtREMARK.OpenHelpUp = False
        Me.TxtREMARK.PinCode = False
        Me.TxtREMARK.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtREMARK.Size = New System.Drawing.Size(532, 50)
        Me.TxtREMARK.TabIndex = 4
        Me.TxtREMARK.TableName = ""
        Me.TxtREMARK.TabStop = False
        '
        'LblAccName
        '
        Me.LblAccName.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblAccName.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblAccName.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAccName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblAccName.Location = New System.Drawing.Point(0, 0)
        Me.LblAccName.Name = "LblAccName"
        Me.LblAccName.Size = New System.Drawing.Size(783, 31)
        Me.LblAccName.TabIndex = 97
        Me.LblAccName.Text = "Account Name"
        Me.LblAccName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlGrid
        '
        Me.PnlGrid.BtnPrnt = Me.BtnPrnt
        Me.PnlGrid.BtnQry = Me.BtnQry
        Me.PnlGrid.Controls.Add(Me.btnRefreshList)
        Me.PnlGrid.Controls.Add(Me.BtnFilter)
        Me.PnlGrid.Controls.Add(Me.Label12)
        Me.PnlGrid.Controls.Add(Me.CboPTypeS)
        Me.PnlGrid.Controls.Add(Me.TxtSetCr)
        Me.PnlGrid.Controls.Add(Me.Label41)
        Me.PnlGrid.Controls.Add(Me.Label43)
        Me.PnlGrid.Controls.Add(Me.TxtSetDB)
        Me.PnlGrid.Controls.Add(Me.btnRefreshEVSrno)
        Me.PnlGrid.Controls.Add(Me.pnlsummary)
        Me.PnlGrid.Controls.Add(Me.TxtSearch)
        Me.PnlGrid.Controls.Add(Me.DGrdLst)
        Me.PnlGrid.Controls.Add(Me.Label1)
        Me.PnlGrid.Controls.Add(Me.BtnQry)
        Me.PnlGrid.Controls.Add(Me.ProgressBar1)
        Me.PnlGrid.DbFieldNames = Nothing
        Me.PnlGrid.DbPassword = ""
        Me.PnlGrid.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        Me.PnlGrid.DbSourceType = CType(4, mySWTOOL.melraRel.DbSrcTy)
        Me.PnlGrid.DbTableName = "Balance"
        Me.PnlGrid.DesignChngOn = False
        Me.PnlGrid.DGrdLst = Me.DGrdLst
        Me.PnlGrid.Location = New System.Drawing.Point(4, 33)
        Me.PnlGrid.Name = "PnlGrid"
        Me.PnlGrid.SetDbFldToQry = False
        Me.PnlGrid.Size = New System.Drawing.Size(796, 484)
        Me.PnlGrid.TabIndex = 99
        Me.PnlGrid.TxtSearch = Me.TxtSearch
        '
        'BtnPrnt
        '
        Me.BtnPrnt.BackColor = System.Drawing.Color.White
        Me.BtnPrnt.Image = CType(resources.GetObject("BtnPrnt.Image"), System.Drawing.Image)
        Me.BtnPrnt.Location = New System.Drawing.Point(525, 48)
        Me.BtnPrnt.Name = "BtnPrnt"
        Me.BtnPrnt.Size = New System.Drawing.Size(70, 41)
        Me.BtnPrnt.TabIndex = 7
        Me.BtnPrnt.Text = "F8." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Print"
        Me.BtnPrnt.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnPrnt.UseVisualStyleBackColor = False
        '
        'BtnQry
        '
        Me.BtnQry.BackColor = System.Drawing.Color.White
        Me.BtnQry.Location = New System.Drawing.Point(8, 414)
        Me.BtnQry.Name = "BtnQry"
        Me.BtnQry.Size = New System.Drawing.Size(44, 40)
        Me.BtnQry.TabIndex = 6
        Me.BtnQry.Text = "F9" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Query"
        Me.BtnQry.UseVisualStyleBackColor = False
        Me.BtnQry.Visible = False
        '
        'BtnFilter
        '
        Me.BtnFilter.Location = New System.Drawing.Point(85, 387)
        Me.BtnFilter.Name = "BtnFilter"
        Me.BtnFilter.Size = New System.Drawing.Size(17, 23)
        Me.BtnFilter.TabIndex = 565
        Me.BtnFilter.Text = "F"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.White
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(11, 464)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(32, 15)
        Me.Label12.TabIndex = 564
        Me.Label12.Text = "Type"
        '
        'CboPTypeS
        '
        Me.CboPTypeS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboPTypeS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboPTypeS.FormattingEnabled = True
        Me.CboPTypeS.Items.AddRange(New Object() {"All", "Agent", "Bank", "Cash", "Customer", "Employee", "Expense", "Income", "Purchase", "Purchase Return", "Sales", "Sales Return", "Shroff", "Supplier", "Other A/cs", "TDS", "EPF", "PT", "Fixed Asset", "e-Commerce operator", "Capital A/c", "Trade Expense", "Job Expense", "Secured loan", "Unsecured loan", "Transporter", "Partner"})
        Me.CboPTypeS.Location = New System.Drawing.Point(43, 460)
        Me.CboPTypeS.Name = "CboPTypeS"
        Me.CboPTypeS.Size = New System.Drawing.Size(125, 23)
        Me.CboPTypeS.TabIndex = 563
        '
        'TxtSetCr
        '
        Me.TxtSetCr.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSetCr.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSetCr.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSetCr.AllowHelp = False
        Me.TxtSetCr.AllowsNegative = False
        Me.TxtSetCr.AllowsSpaces = True
        Me.TxtSetCr.AllowType = False
        Me.TxtSetCr.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NoCase
        Me.TxtSetCr.BackColor = System.Drawing.Color.White
        Me.TxtSetCr.BlankRowAdd = True
        Me.TxtSetCr.CharCase = True
        Me.TxtSetCr.ChkAll = Nothing
        Me.TxtSetCr.conStr = Nothing
        Me.TxtSetCr.DbCondition = "SIDE=2"
        Me.TxtSetCr.DbFieldNames = New String() {"NAME", "HEADNM", "SRNO"}
        Me.TxtSetCr.DbFieldWidth = New Integer() {260, 160, 50}
        Me.TxtSetCr.DbGridHeadText = New String() {"Credit Schedule", "Head", "Srno"}
        Me.TxtSetCr.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtSetCr.DbSourceFile = "ACCDATA.mdb"
        Me.TxtSetCr.DbSourceType = CType(2, mySWTOOL.melraRel.DbSrcTy)
        Me.TxtSetCr.DbTableName = "ACCOUNT"
        Me.TxtSetCr.DecimalsPlaces = CType(0, Short)
        Me.TxtSetCr.EnableHelpButton = False
        Me.TxtSetCr.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSetCr.ForeColor = System.Drawing.Color.Black
        Me.TxtSetCr.GrdHlp = Nothing
        Me.TxtSetCr.GridAllowSorted = True
        Me.TxtSetCr.HasParentCntrl = True
        Me.TxtSetCr.HelpFieldName = ""
        Me.TxtSetCr.HelpImage = Nothing
        Me.TxtSetCr.HelpKeyField = ""
        Me.TxtSetCr.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSetCr.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSetCr.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSetCr.Location = New System.Drawing.Point(544, 461)
        Me.TxtSetCr.MaxValue = 999999999999999.0R
        Me.TxtSetCr.MinValue = 0.0R
        Me.TxtSetCr.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Flag_AllChar
        Me.TxtSetCr.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Phone_Any
        Me.TxtSetCr.Name = "TxtSetCr"
        Me.TxtSetCr.OpenHelpUp = True
        Me.TxtSetCr.PinCode = False
        Me.TxtSetCr.ReadOnly = True
        Me.TxtSetCr.Size = New System.Drawing.Size(246, 21)
        Me.TxtSetCr.TabIndex = 560
        Me.TxtSetCr.TableName = ""
        Me.TxtSetCr.TxtSearch = Nothing
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.BackColor = System.Drawing.Color.White
        Me.Label41.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(476, 464)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(68, 15)
        Me.Label41.TabIndex = 562
        Me.Label41.Text = "Credit Side"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.White
        Me.Label43.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(170, 464)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(64, 15)
        Me.Label43.TabIndex = 561
        Me.Label43.Text = "Debit Side"
        '
        'TxtSetDB
        '
        Me.TxtSetDB.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSetDB.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSetDB.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSetDB.AllowHelp = False
        Me.TxtSetDB.AllowsNegative = False
        Me.TxtSetDB.AllowsSpaces = True
        Me.TxtSetDB.AllowType = False
        Me.TxtSetDB.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.NoCase
        Me.TxtSetDB.BackColor = System.Drawing.Color.White
        Me.TxtSetDB.BlankRowAdd = True
        Me.TxtSetDB.CharCase = True
        Me.TxtSetDB.ChkAll = Nothing
        Me.TxtSetDB.conStr = Nothing
        Me.TxtSetDB.DbCondition = "SIDE=1"
        Me.TxtSetDB.DbFieldNames = New String() {"NAME", "HEADNM", "SRNO"}
        Me.TxtSetDB.DbFieldWidth = New Integer() {260, 160, 50}
        Me.TxtSetDB.DbGridHeadText = New String() {"Debit Schedule", "Head", "Srno"}
        Me.TxtSetDB.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtSetDB.DbSourceFile = "ACCDATA.mdb"
        Me.TxtSetDB.DbSourceType = CType(2, mySWTOOL.melraRel.DbSrcTy)
        Me.TxtSetDB.DbTableName = "ACCOUNT"
        Me.TxtSetDB.DecimalsPlaces = CType(0, Short)
        Me.TxtSetDB.EnableHelpButton = False
        Me.TxtSetDB.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSetDB.ForeColor = System.Drawing.Color.Black
        Me.TxtSetDB.GrdHlp = Nothing
        Me.TxtSetDB.GridAllowSorted = True
        Me.TxtSetDB.HasParentCntrl = True
        Me.TxtSetDB.HelpFieldName = ""
        Me.TxtSetDB.HelpImage = Nothing
        Me.TxtSetDB.HelpKeyField = ""
        Me.TxtSetDB.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSetDB.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSetDB.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSetDB.Location = New System.Drawing.Point(234, 461)
        Me.TxtSetDB.MaxValue = 999999999999999.0R
        Me.TxtSetDB.MinValue = 0.0R
        Me.TxtSetDB.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Flag_AllChar
        Me.TxtSetDB.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Phone_Any
        Me.TxtSetDB.Name = "TxtSetDB"
        Me.TxtSetDB.OpenHelpUp = True
        Me.TxtSetDB.PinCode = False
        Me.TxtSetDB.ReadOnly = True
        Me.TxtSetDB.Size = New System.Drawing.Size(240, 21)
        Me.TxtSetDB.TabIndex = 559
        Me.TxtSetDB.TableName = ""
        Me.TxtSetDB.TxtSearch = Nothing
        '
        'btnRefreshEVSrno
        '
        Me.btnRefreshEVSrno.BackColor = System.Drawing.Color.Ivory
        Me.btnRefreshEVSrno.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefreshEVSrno.Location = New System.Drawing.Point(47, 368)
        Me.btnRefreshEVSrno.Name = "btnRefreshEVSrno"
        Me.btnRefreshEVSrno.Size = New System.Drawing.Size(56, 19)
        Me.btnRefreshEVSrno.TabIndex = 277
        Me.btnRefreshEVSrno.Text = "Rfr.SRNO"
        Me.btnRefreshEVSrno.UseVisualStyleBackColor = False
        Me.btnRefreshEVSrno.Visible = False
        '
        'pnlsummary
        '
        Me.pnlsummary.Controls.Add(Me.pnlCl)
        Me.pnlsummary.Controls.Add(Me.PnlOp)
        Me.pnlsummary.Controls.Add(Me.btnExcel)
        Me.pnlsummary.Controls.Add(Me.BtnNew)
        Me.pnlsummary.Controls.Add(Me.BtnMod)
        Me.pnlsummary.Controls.Add(Me.BtnPrnt)
        Me.pnlsummary.Controls.Add(Me.pnlTot)
        Me.pnlsummary.Location = New System.Drawing.Point(106, 367)
        Me.pnlsummary.Name = "pnlsummary"
        Me.pnlsummary.Size = New System.Drawing.Size(685, 92)
        Me.pnlsummary.TabIndex = 276
        '
        'pnlCl
        '
        Me.pnlCl.BackColor = System.Drawing.Color.White
        Me.pnlCl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlCl.Controls.Add(Me.Label10)
        Me.pnlCl.Controls.Add(Me.LblTotClDBBal)
        Me.pnlCl.Controls.Add(Me.LblTotClCRBal)
        Me.pnlCl.Controls.Add(Me.LblTotTitle)
        Me.pnlCl.Controls.Add(Me.Label9)
        Me.pnlCl.Controls.Add(Me.LblTotClBal)
        Me.pnlCl.Controls.Add(Me.Label11)
        Me.pnlCl.Controls.Add(Me.rdDBCrClBal)
        Me.pnlCl.Controls.Add(Me.RdClAll)
        Me.pnlCl.Controls.Add(Me.RdClCr)
        Me.pnlCl.Controls.Add(Me.RdClDb)
        Me.pnlCl.Location = New System.Drawing.Point(213, 4)
        Me.pnlCl.Name = "pnlCl"
        Me.pnlCl.Size = New System.Drawing.Size(208, 86)
        Me.pnlCl.TabIndex = 401
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.White
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Navy
        Me.Label10.Location = New System.Drawing.Point(0, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(150, 17)
        Me.Label10.TabIndex = 33
        Me.Label10.Text = "CLOSING BALANCE"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblTotClDBBal
        '
        Me.LblTotClDBBal.BackColor = System.Drawing.Color.PapayaWhip
        Me.LblTotClDBBal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotClDBBal.Location = New System.Drawing.Point(70, 20)
        Me.LblTotClDBBal.Margin = New System.Windows.Forms.Padding(0)
        Me.LblTotClDBBal.Name = "LblTotClDBBal"
        Me.LblTotClDBBal.Size = New System.Drawing.Size(80, 19)
        Me.LblTotClDBBal.TabIndex = 24
        Me.LblTotClDBBal.Text = "0"
        Me.LblTotClDBBal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTotClCRBal
        '
        Me.LblTotClCRBal.BackColor = System.Drawing.Color.PapayaWhip
        Me.LblTotClCRBal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotClCRBal.Location = New System.Drawing.Point(70, 41)
        Me.LblTotClCRBal.Margin = New System.Windows.Forms.Padding(0)
        Me.LblTotClCRBal.Name = "LblTotClCRBal"
        Me.LblTotClCRBal.Size = New System.Drawing.Size(80, 19)
        Me.LblTotClCRBal.TabIndex = 26
        Me.LblTotClCRBal.Text = "0"
        Me.LblTotClCRBal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTotTitle
        '
        Me.LblTotTitle.AutoSize = True
        Me.LblTotTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotTitle.Location = New System.Drawing.Point(0, 64)
        Me.LblTotTitle.Name = "LblTotTitle"
        Me.LblTotTitle.Size = New System.Drawing.Size(63, 15)
        Me.LblTotTitle.TabIndex = 11
        Me.LblTotTitle.Text = "Difference"
        Me.LblTotTitle.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(0, 43)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(69, 15)
        Me.Label9.TabIndex = 25
        Me.Label9.Text = "Total Credit"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTotClBal
        '
        Me.LblTotClBal.BackColor = System.Drawing.Color.PapayaWhip
        Me.LblTotClBal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotClBal.Location = New System.Drawing.Point(70, 62)
        Me.LblTotClBal.Margin = New System.Windows.Forms.Padding(0)
        Me.LblTotClBal.Name = "LblTotClBal"
        Me.LblTotClBal.Size = New System.Drawing.Size(80, 19)
        Me.LblTotClBal.TabIndex = 12
        Me.LblTotClBal.Text = "0"
        Me.LblTotClBal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(0, 22)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(64, 15)
        Me.Label11.TabIndex = 23
        Me.Label11.Text = "Total debit"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rdDBCrClBal
        '
        Me.rdDBCrClBal.AutoSize = True
        Me.rdDBCrClBal.Location = New System.Drawing.Point(155, 43)
        Me.rdDBCrClBal.Name = "rdDBCrClBal"
        Me.rdDBCrClBal.Size = New System.Drawing.Size(54, 17)
        Me.rdDBCrClBal.TabIndex = 35
        Me.rdDBCrClBal.Text = "Db/Cr"
        Me.rdDBCrClBal.UseVisualStyleBackColor = True
        '
        'RdClAll
        '
        Me.RdClAll.AutoSize = True
        Me.RdClAll.Checked = True
        Me.RdClAll.Location = New System.Drawing.Point(155, 63)
        Me.RdClAll.Name = "RdClAll"
        Me.RdClAll.Size = New System.Drawing.Size(36, 17)
        Me.RdClAll.TabIndex = 36
        Me.RdClAll.TabStop = True
        Me.RdClAll.Text = "All"
        Me.RdClAll.UseVisualStyleBackColor = True
        '
        'RdClCr
        '
        Me.RdClCr.AutoSize = True
        Me.RdClCr.Location = New System.Drawing.Point(155, 23)
        Me.RdClCr.Name = "RdClCr"
        Me.RdClCr.Size = New System.Drawing.Size(52, 17)
        Me.RdClCr.TabIndex = 35
        Me.RdClCr.Text = "Credit"
        Me.RdClCr.UseVisualStyleBackColor = True
        '
        'RdClDb
        '
        Me.RdClDb.AutoSize = True
        Me.RdClDb.Location = New System.Drawing.Point(155, 3)
        Me.RdClDb.Name = "RdClDb"
        Me.RdClDb.Size = New System.Drawing.Size(50, 17)
        Me.RdClDb.TabIndex = 34
        Me.RdClDb.Text = "Dedit"
        Me.RdClDb.UseVisualStyleBackColor = True
        '
        'PnlOp
        '
        Me.PnlOp.BackColor = System.Drawing.Color.White
        Me.PnlOp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlOp.Controls.Add(Me.Label3)
        Me.PnlOp.Controls.Add(Me.LblTotOpDBBal)
        Me.PnlOp.Controls.Add(Me.LblTotOpCRBal)
        Me.PnlOp.Controls.Add(Me.Label2)
        Me.PnlOp.Controls.Add(Me.Label8)
        Me.PnlOp.Controls.Add(Me.LblTotOpBal)
        Me.PnlOp.Controls.Add(Me.Label6)
        Me.PnlOp.Controls.Add(Me.rdDBCrOpBal)
        Me.PnlOp.Controls.Add(Me.RdOpCr)
        Me.PnlOp.Controls.Add(Me.RdOpDB)
        Me.PnlOp.Controls.Add(Me.RdOpAll)
        Me.PnlOp.Location = New System.Drawing.Point(2, 4)
        Me.PnlOp.Name = "PnlOp"
        Me.PnlOp.Size = New System.Drawing.Size(208, 86)
        Me.PnlOp.TabIndex = 400
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(150, 17)
        Me.Label3.TabIndex = 33
        Me.Label3.Text = "OPENING BALANCE"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblTotOpDBBal
        '
        Me.LblTotOpDBBal.BackColor = System.Drawing.Color.Lavender
        Me.LblTotOpDBBal.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotOpDBBal.Location = New System.Drawing.Point(67, 20)
        Me.LblTotOpDBBal.Margin = New System.Windows.Forms.Padding(0)
        Me.LblTotOpDBBal.Name = "LblTotOpDBBal"
        Me.LblTotOpDBBal.Size = New System.Drawing.Size(83, 19)
        Me.LblTotOpDBBal.TabIndex = 20
        Me.LblTotOpDBBal.Text = "0"
        Me.LblTotOpDBBal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTotOpCRBal
        '
        Me.LblTotOpCRBal.BackColor = System.Drawing.Color.Lavender
        Me.LblTotOpCRBal.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotOpCRBal.Location = New System.Drawing.Point(67, 41)
        Me.LblTotOpCRBal.Margin = New System.Windows.Forms.Padding(0)
        Me.LblTotOpCRBal.Name = "LblTotOpCRBal"
        Me.LblTotOpCRBal.Size = New System.Drawing.Size(83, 19)
        Me.LblTotOpCRBal.TabIndex = 22
        Me.LblTotOpCRBal.Text = "0"
        Me.LblTotOpCRBal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(-1, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(63, 15)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Difference"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(-1, 43)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(69, 15)
        Me.Label8.TabIndex = 21
        Me.Label8.Text = "Total Credit"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTotOpBal
        '
        Me.LblTotOpBal.BackColor = System.Drawing.Color.Lavender
        Me.LblTotOpBal.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotOpBal.Location = New System.Drawing.Point(67, 62)
        Me.LblTotOpBal.Margin = New System.Windows.Forms.Padding(0)
        Me.LblTotOpBal.Name = "LblTotOpBal"
        Me.LblTotOpBal.Size = New System.Drawing.Size(83, 19)
        Me.LblTotOpBal.TabIndex = 14
        Me.LblTotOpBal.Text = "0"
        Me.LblTotOpBal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(-1, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 15)
        Me.Label6.TabIndex = 19
        Me.Label6.Text = "Total debit"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rdDBCrOpBal
        '
        Me.rdDBCrOpBal.AutoSize = True
        Me.rdDBCrOpBal.Location = New System.Drawing.Point(153, 44)
        Me.rdDBCrOpBal.Name = "rdDBCrOpBal"
        Me.rdDBCrOpBal.Size = New System.Drawing.Size(54, 17)
        Me.rdDBCrOpBal.TabIndex = 34
        Me.rdDBCrOpBal.Text = "Db/Cr"
        Me.rdDBCrOpBal.UseVisualStyleBackColor = True
        '
        'RdOpCr
        '
        Me.RdOpCr.AutoSize = True
        Me.RdOpCr.Location = New System.Drawing.Point(153, 24)
        Me.RdOpCr.Name = "RdOpCr"
        Me.RdOpCr.Size = New System.Drawing.Size(52, 17)
        Me.RdOpCr.TabIndex = 29
        Me.RdOpCr.Text = "Credit"
        Me.RdOpCr.UseVisualStyleBackColor = True
        '
        'RdOpDB
        '
        Me.RdOpDB.AutoSize = True
        Me.RdOpDB.Location = New System.Drawing.Point(153, 4)
        Me.RdOpDB.Name = "RdOpDB"
        Me.RdOpDB.Size = New System.Drawing.Size(50, 17)
        Me.RdOpDB.TabIndex = 28
        Me.RdOpDB.Text = "Dedit"
        Me.RdOpDB.UseVisualStyleBackColor = True
        '
        'RdOpAll
        '
        Me.RdOpAll.AutoSize = True
        Me.RdOpAll.Checked = True
        Me.RdOpAll.Location = New System.Drawing.Point(153, 64)
        Me.RdOpAll.Name = "RdOpAll"
        Me.RdOpAll.Size = New System.Drawing.Size(36, 17)
        Me.RdOpAll.TabIndex = 32
        Me.RdOpAll.TabStop = True
        Me.RdOpAll.Text = "All"
        Me.RdOpAll.UseVisualStyleBackColor = True
        '
        'btnExcel
        '
        Me.btnExcel.BackColor = System.Drawing.Color.White
        Me.btnExcel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExcel.Image = CType(resources.GetObject("btnExcel.Image"), System.Drawing.Image)
        Me.btnExcel.Location = New System.Drawing.Point(598, 47)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Size = New System.Drawing.Size(86, 41)
        Me.btnExcel.TabIndex = 275
        Me.btnExcel.Text = "Generate" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Excel File"
        Me.btnExcel.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnExcel.UseVisualStyleBackColor = False
        '
        'BtnNew
        '
        Me.BtnNew.BackColor = System.Drawing.Color.White
        Me.BtnNew.Image = CType(resources.GetObject("BtnNew.Image"), System.Drawing.Image)
        Me.BtnNew.Location = New System.Drawing.Point(525, 4)
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(70, 41)
        Me.BtnNew.TabIndex = 3
        Me.BtnNew.Text = "F2." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&New"
        Me.BtnNew.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnNew.UseVisualStyleBackColor = False
        '
        'BtnMod
        '
        Me.BtnMod.BackColor = System.Drawing.Color.White
        Me.BtnMod.Image = CType(resources.GetObject("BtnMod.Image"), System.Drawing.Image)
        Me.BtnMod.Location = New System.Drawing.Point(598, 3)
        Me.BtnMod.Name = "BtnMod"
        Me.BtnMod.Size = New System.Drawing.Size(86, 41)
        Me.BtnMod.TabIndex = 4
        Me.BtnMod.Text = "F3. &O/p" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Balance"
        Me.BtnMod.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnMod.UseVisualStyleBackColor = False
        '
        'pnlTot
        '
        Me.pnlTot.BackColor = System.Drawing.Color.White
        Me.pnlTot.Controls.Add(Me.LblTotDBBal)
        Me.pnlTot.Controls.Add(Me.Label5)
        Me.pnlTot.Controls.Add(Me.LblTotCrBal)
        Me.pnlTot.Controls.Add(Me.Label7)
        Me.pnlTot.Location = New System.Drawing.Point(424, 4)
        Me.pnlTot.Name = "pnlTot"
        Me.pnlTot.Size = New System.Drawing.Size(96, 86)
        Me.pnlTot.TabIndex = 402
        '
        'LblTotDBBal
        '
        Me.LblTotDBBal.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblTotDBBal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotDBBal.Location = New System.Drawing.Point(6, 23)
        Me.LblTotDBBal.Margin = New System.Windows.Forms.Padding(0)
        Me.LblTotDBBal.Name = "LblTotDBBal"
        Me.LblTotDBBal.Size = New System.Drawing.Size(85, 19)
        Me.LblTotDBBal.TabIndex = 18
        Me.LblTotDBBal.Text = "0"
        Me.LblTotDBBal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(25, 6)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(66, 15)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "Total Debit"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTotCrBal
        '
        Me.LblTotCrBal.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblTotCrBal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotCrBal.Location = New System.Drawing.Point(6, 61)
        Me.LblTotCrBal.Margin = New System.Windows.Forms.Padding(0)
        Me.LblTotCrBal.Name = "LblTotCrBal"
        Me.LblTotCrBal.Size = New System.Drawing.Size(85, 19)
        Me.LblTotCrBal.TabIndex = 16
        Me.LblTotCrBal.Text = "0"
        Me.LblTotCrBal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(21, 44)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(69, 15)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "Total Credit"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtSearch
        '
        Me.TxtSearch.Location = New System.Drawing.Point(9, 389)
        Me.TxtSearch.Name = "TxtSearch"
        Me.TxtSearch.Size = New System.Drawing.Size(75, 20)
        Me.TxtSearch.TabIndex = 2
        '
        'DGrdLst
        '
        Me.DGrdLst.AllowUserToAddRows = False
        Me.DGrdLst.AllowUserToDeleteRows = False
        Me.DGrdLst.AllowUserToResizeRows = False
        Me.DGrdLst.BackgroundColor = System.Drawing.Color.White
        Me.DGrdLst.ColumnHeadersHeight = 35
        Me.DGrdLst.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgPARTYNM, Me.DgPARTYPTY, Me.DgOPBAL, Me.DgOPDC, Me.DgCLBAL, Me.DGCLDC, Me.DgDBBAL, Me.DgCRBAL, Me.ESRNO, Me.EUPDT, Me.EUPDTP, Me.GSRNO, Me.GUPDT, Me.GUPDTP, Me.ASRNO, Me.AUPDT, Me.AUPDTP, Me.MOBNO, Me.DgREMARK, Me.DgArea, Me.DgCity, Me.DgDBNAME, Me.DgCRNAME, Me.DgCLDB, Me.DgClCr, Me.DgOpDb, Me.DgOpCr, Me.DgSRNO, Me.DgDBLIM, Me.DgCRLIM, Me.DgTMPDBBAL, Me.DgTMPCRBAL, Me.DgTYPE})
        Me.DGrdLst.Location = New System.Drawing.Point(5, 3)
        Me.DGrdLst.MultiSelect = False
        Me.DGrdLst.Name = "DGrdLst"
        Me.DGrdLst.ReadOnly = True
        Me.DGrdLst.RowHeadersWidth = 25
        Me.DGrdLst.RowTemplate.Height = 18
        Me.DGrdLst.Size = New System.Drawing.Size(785, 365)
        Me.DGrdLst.TabIndex = 0
        '
        'DgPARTYNM
        '
        Me.DgPARTYNM.DataPropertyName = "PARTYNM"
        Me.DgPARTYNM.HeaderText = "Ledger Accounts"
        Me.DgPARTYNM.Name = "DgPARTYNM"
        Me.DgPARTYNM.ReadOnly = True
        Me.DgPARTYNM.Width = 250
        '
        'DgPARTYPTY
        '
        Me.DgPARTYPTY.DataPropertyName = "PARTYPTY"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgPARTYPTY.DefaultCellStyle = DataGridViewCellStyle1
        Me.DgPARTYPTY.HeaderText = "Type"
        Me.DgPARTYPTY.Name = "DgPARTYPTY"
        Me.DgPARTYPTY.ReadOnly = True
        Me.DgPARTYPTY.Width = 70
        '
        'DgOPBAL
        '
        Me.DgOPBAL.DataPropertyName = "OPBAL"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgOPBAL.DefaultCellStyle = DataGridViewCellStyle2
        Me.DgOPBAL.HeaderText = "O/p Balance"
        Me.DgOPBAL.Name = "DgOPBAL"
        Me.DgOPBAL.ReadOnly = True
        Me.DgOPBAL.Width = 93
        '
        'DgOPDC
        '
        Me.DgOPDC.DataPropertyName = "OPDC"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DgOPDC.DefaultCellStyle = DataGridViewCellStyle3
        Me.DgOPDC.HeaderText = "D/C"
        Me.DgOPDC.Name = "DgOPDC"
        Me.DgOPDC.ReadOnly = True
        Me.DgOPDC.Width = 30
        '
        'DgCLBAL
        '
        Me.DgCLBAL.DataPropertyName = "CLBAL"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgCLBAL.DefaultCellStyle = DataGridViewCellStyle4
        Me.DgCLBAL.HeaderText = "C/L balance"
        Me.DgCLBAL.Name = "DgCLBAL"
        Me.DgCLBAL.ReadOnly = True
        Me.DgCLBAL.Width = 91
        '
        'DGCLDC
        '
        Me.DGCLDC.DataPropertyName = "CLDC"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DGCLDC.DefaultCellStyle = DataGridViewCellStyle5
        Me.DGCLDC.HeaderText = "D/C"
        Me.DGCLDC.Name = "DGCLDC"
        Me.DGCLDC.ReadOnly = True
        Me.DGCLDC.Width = 30
        '
        'DgDBBAL
        '
        Me.DgDBBAL.DataPropertyName = "DBBAL"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgDBBAL.DefaultCellStyle = DataGridViewCellStyle6
        Me.DgDBBAL.HeaderText = "Total Debit"
        Me.DgDBBAL.Name = "DgDBBAL"
        Me.DgDBBAL.ReadOnly = True
        Me.DgDBBAL.Width = 84
        '
        'DgCRBAL
        '
        Me.DgCRBAL.DataPropertyName = "CRBAL"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgCRBAL.DefaultCellStyle = DataGridViewCellStyle7
        Me.DgCRBAL.HeaderText = "Total Credit"
        Me.DgCRBAL.Name = "DgCRBAL"
        Me.DgCRBAL.ReadOnly = True
        Me.DgCRBAL.Width = 86
        '
        'ESRNO
        '
        Me.ESRNO.DataPropertyName = "ESRNO"
        Me.ESRNO.HeaderText = "EasyOffice"
        Me.ESRNO.Name = "ESRNO"
        Me.ESRNO.ReadOnly = True
        Me.ESRNO.Visible = False
        Me.ESRNO.Width = 60
        '
        'EUPDT
        '
        Me.EUPDT.DataPropertyName = "EUPDT"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.EUPDT.DefaultCellStyle = DataGridViewCellStyle8
        Me.EUPDT.HeaderText = "E"
        Me.EUPDT.Name = "EUPDT"
        Me.EUPDT.ReadOnly = True
        Me.EUPDT.Visible = False
        Me.EUPDT.Width = 30
        '
        'EUPDTP
        '
        Me.EUPDTP.DataPropertyName = "EUPDTP"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.EUPDTP.DefaultCellStyle = DataGridViewCellStyle9
        Me.EUPDTP.HeaderText = "Ep"
        Me.EUPDTP.Name = "EUPDTP"
        Me.EUPDTP.ReadOnly = True
        Me.EUPDTP.Visible = False
        Me.EUPDTP.Width = 30
        '
        'GSRNO
        '
        Me.GSRNO.DataPropertyName = "GSRNO"
        Me.GSRNO.HeaderText = "EasyGST"
        Me.GSRNO.Name = "GSRNO"
        Me.GSRNO.ReadOnly = True
        Me.GSRNO.Visible = False
        Me.GSRNO.Width = 80
        '
        'GUPDT
        '
        Me.GUPDT.DataPropertyName = "GUPDT"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.GUPDT.DefaultCellStyle = DataGridViewCellStyle10
        Me.GUPDT.HeaderText = "G"
        Me.GUPDT.Name = "GUPDT"
        Me.GUPDT.ReadOnly = True
        Me.GUPDT.Visible = False
        Me.GUPDT.Width = 30
        '
        'GUPDTP
        '
        Me.GUPDTP.DataPropertyName = "GUPDTP"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.GUPDTP.DefaultCellStyle = DataGridViewCellStyle11
        Me.GUPDTP.HeaderText = "Gp"
        Me.GUPDTP.Name = "GUPDTP"
        Me.GUPDTP.ReadOnly = True
        Me.GUPDTP.Visible = False
        Me.GUPDTP.Width = 30
        '
        'ASRNO
        '
        Me.ASRNO.DataPropertyName = "ASRNO"
        Me.ASRNO.HeaderText = "ValriLio"
        Me.ASRNO.Name = "ASRNO"
        Me.ASRNO.ReadOnly = True
        Me.ASRNO.Visible = False
        Me.ASRNO.Width = 80
        '
        'AUPDT
        '
        Me.AUPDT.DataPropertyName = "AUPDT"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.AUPDT.DefaultCellStyle = DataGridViewCellStyle12
        Me.AUPDT.HeaderText = "A"
        Me.AUPDT.Name = "AUPDT"
        Me.AUPDT.ReadOnly = True
        Me.AUPDT.Visible = False
        Me.AUPDT.Width = 30
        '
        'AUPDTP
        '
        Me.AUPDTP.DataPropertyName = "AUPDTP"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.AUPDTP.DefaultCellStyle = DataGridViewCellStyle13
        Me.AUPDTP.HeaderText = "Ap"
        Me.AUPDTP.Name = "AUPDTP"
        Me.AUPDTP.ReadOnly = True
        Me.AUPDTP.Visible = False
        Me.AUPDTP.Width = 30
        '
        'MOBNO
        '
        Me.MOBNO.DataPropertyName = "MOBNO"
        Me.MOBNO.HeaderText = "Mobile"
        Me.MOBNO.Name = "MOBNO"
        Me.MOBNO.ReadOnly = True
        Me.MOBNO.Visible = False
        '
        'DgREMARK
        '
        Me.DgREMARK.DataPropertyName = "REMARK"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgREMARK.DefaultCellStyle = DataGridViewCellStyle14
        Me.DgREMARK.HeaderText = "Remark"
        Me.DgREMARK.Name = "DgREMARK"
        Me.DgREMARK.ReadOnly = True
        Me.DgREMARK.Width = 250
        '
        'DgArea
        '
        Me.DgArea.DataPropertyName = "PAREA"
        Me.DgArea.HeaderText = "Area"
        Me.DgArea.Name = "DgArea"
        Me.DgArea.ReadOnly = True
        Me.DgArea.Width = 125
        '
        'DgCity
        '
        Me.DgCity.DataPropertyName = "PCITY"
        Me.DgCity.HeaderText = "City"
        Me.DgCity.Name = "DgCity"
        Me.DgCity.ReadOnly = True
        Me.DgCity.Width = 125
        '
        'DgDBNAME
        '
        Me.DgDBNAME.DataPropertyName = "DBNAME"
        Me.DgDBNAME.HeaderText = "Debit Side"
        Me.DgDBNAME.Name = "DgDBNAME"
        Me.DgDBNAME.ReadOnly = True
        Me.DgDBNAME.Width = 150
        '
        'DgCRNAME
        '
        Me.DgCRNAME.DataPropertyName = "CRNAME"
        Me.DgCRNAME.HeaderText = "Credit Side"
        Me.DgCRNAME.Name = "DgCRNAME"
        Me.DgCRNAME.ReadOnly = True
        Me.DgCRNAME.Width = 150
        '
        'DgCLDB
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgCLDB.DefaultCellStyle = DataGridViewCellStyle15
        Me.DgCLDB.HeaderText = "Closing Debit"
        Me.DgCLDB.Name = "DgCLDB"
        Me.DgCLDB.ReadOnly = True
        Me.DgCLDB.Width = 94
        '
        'DgClCr
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgClCr.DefaultCellStyle = DataGridViewCellStyle16
        Me.DgClCr.HeaderText = "Closing Credit"
        Me.DgClCr.Name = "DgClCr"
        Me.DgClCr.ReadOnly = True
        Me.DgClCr.Width = 96
        '
        'DgOpDb
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgOpDb.DefaultCellStyle = DataGridViewCellStyle17
        Me.DgOpDb.HeaderText = "Opening Debit"
        Me.DgOpDb.Name = "DgOpDb"
        Me.DgOpDb.ReadOnly = True
        '
        'DgOpCr
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgOpCr.DefaultCellStyle = DataGridViewCellStyle18
        Me.DgOpCr.HeaderText = "Opening Credit"
        Me.DgOpCr.Name = "DgOpCr"
        Me.DgOpCr.ReadOnly = True
        Me.DgOpCr.Width = 102
        '
        'DgSRNO
        '
        Me.DgSRNO.DataPropertyName = "SRNO"
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgSRNO.DefaultCellStyle = DataGridViewCellStyle19
        Me.DgSRNO.HeaderText = "SrNo"
        Me.DgSRNO.Name = "DgSRNO"
        Me.DgSRNO.ReadOnly = True
        Me.DgSRNO.Width = 10
        '
        'DgDBLIM
        '
        Me.DgDBLIM.DataPropertyName = "DBLIM"
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgDBLIM.DefaultCellStyle = DataGridViewCellStyle20
        Me.DgDBLIM.HeaderText = "DBLIM"
        Me.DgDBLIM.Name = "DgDBLIM"
        Me.DgDBLIM.ReadOnly = True
        Me.DgDBLIM.Visible = False
        Me.DgDBLIM.Width = 65
        '
        'DgCRLIM
        '
        Me.DgCRLIM.DataPropertyName = "CRLIM"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgCRLIM.DefaultCellStyle = DataGridViewCellStyle21
        Me.DgCRLIM.HeaderText = "CRLIM"
        Me.DgCRLIM.Name = "DgCRLIM"
        Me.DgCRLIM.ReadOnly = True
        Me.DgCRLIM.Visible = False
        Me.DgCRLIM.Width = 65
        '
        'DgTMPDBBAL
        '
        Me.DgTMPDBBAL.DataPropertyName = "TMPDBBAL"
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgTMPDBBAL.DefaultCellStyle = DataGridViewCellStyle22
        Me.DgTMPDBBAL.HeaderText = "TMPDBBAL"
        Me.DgTMPDBBAL.Name = "DgTMPDBBAL"
        Me.DgTMPDBBAL.ReadOnly = True
        Me.DgTMPDBBAL.Visible = False
        Me.DgTMPDBBAL.Width = 90
        '
        'DgTMPCRBAL
        '
        Me.DgTMPCRBAL.DataPropertyName = "TMPCRBAL"
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgTMPCRBAL.DefaultCellStyle = DataGridViewCellStyle23
        Me.DgTMPCRBAL.HeaderText = "TMPCRBAL"
        Me.DgTMPCRBAL.Name = "DgTMPCRBAL"
        Me.DgTMPCRBAL.ReadOnly = True
        Me.DgTMPCRBAL.Visible = False
        Me.DgTMPCRBAL.Width = 90
        '
        'DgTYPE
        '
        Me.DgTYPE.DataPropertyName = "TYPE"
        Me.DgTYPE.HeaderText = "Type"
        Me.DgTYPE.Name = "DgTYPE"
        Me.DgTYPE.ReadOnly = True
        Me.DgTYPE.Visible = False
        Me.DgTYPE.Width = 56
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 373)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Search"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(3, 458)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(793, 26)
        Me.ProgressBar1.TabIndex = 566
        Me.ProgressBar1.Visible = False
        '
        'BtnExit
        '
        Me.BtnExit.BackColor = System.Drawing.Color.White
        Me.BtnExit.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnExit.Location = New System.Drawing.Point(764, 3)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(29, 25)
        Me.BtnExit.TabIndex = 8
        Me.BtnExit.Text = "X"
        Me.BtnExit.UseVisualStyleBackColor = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.White
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(15, 8)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(76, 15)
        Me.Label13.TabIndex = 101
        Me.Label13.Text = "A/c LEDGER"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnETax
        '
        Me.btnETax.BackColor = System.Drawing.Color.White
        Me.btnETax.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnETax.Location = New System.Drawing.Point(6, 5)
        Me.btnETax.Name = "btnETax"
        Me.btnETax.Size = New System.Drawing.Size(27, 23)
        Me.btnETax.TabIndex = 567
        Me.btnETax.Text = "E"
        Me.btnETax.UseMnemonic = False
        Me.btnETax.UseVisualStyleBackColor = False
        '
        'btnGST
        '
        Me.btnGST.BackColor = System.Drawing.Color.White
        Me.btnGST.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGST.Location = New System.Drawing.Point(107, 5)
        Me.btnGST.Name = "btnGST"
        Me.btnGST.Size = New System.Drawing.Size(27, 23)
        Me.btnGST.TabIndex = 568
        Me.btnGST.Text = "G"
        Me.btnGST.UseMnemonic = False
        Me.btnGST.UseVisualStyleBackColor = False
        '
        'btnACC
        '
        Me.btnACC.BackColor = System.Drawing.Color.White
        Me.btnACC.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnACC.Location = New System.Drawing.Point(208, 5)
        Me.btnACC.Name = "btnACC"
        Me.btnACC.Size = New System.Drawing.Size(27, 23)
        Me.btnACC.TabIndex = 569
        Me.btnACC.Text = "A"
        Me.btnACC.UseMnemonic = False
        Me.btnACC.UseVisualStyleBackColor = False
        '
        'pnlEspl
        '
        Me.pnlEspl.BackColor = System.Drawing.Color.White
        Me.pnlEspl.Controls.Add(Me.btnCityOk)
        Me.pnlEspl.Controls.Add(Me.btnAreaOK)
        Me.pnlEspl.Controls.Add(Me.cboCity)
        Me.pnlEspl.Controls.Add(Me.cboArea)
        Me.pnlEspl.Controls.Add(Me.cboGP)
        Me.pnlEspl.Controls.Add(Me.cboEP)
        Me.pnlEspl.Controls.Add(Me.lblCnt)
        Me.pnlEspl.Controls.Add(Me.cboA)
        Me.pnlEspl.Controls.Add(Me.cboG)
        Me.pnlEspl.Controls.Add(Me.CboE)
        Me.pnlEspl.Controls.Add(Me.btnGST)
        Me.pnlEspl.Controls.Add(Me.btnACC)
        Me.pnlEspl.Controls.Add(Me.btnETax)
        Me.pnlEspl.Controls.Add(Me.cboAP)
        Me.pnlEspl.Location = New System.Drawing.Point(134, 1)
        Me.pnlEspl.Name = "pnlEspl"
        Me.pnlEspl.Size = New System.Drawing.Size(625, 30)
        Me.pnlEspl.TabIndex = 570
        Me.pnlEspl.Visible = False
        '
        'btnCityOk
        '
        Me.btnCityOk.BackColor = System.Drawing.Color.White
        Me.btnCityOk.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCityOk.Location = New System.Drawing.Point(595, 4)
        Me.btnCityOk.Name = "btnCityOk"
        Me.btnCityOk.Size = New System.Drawing.Size(27, 23)
        Me.btnCityOk.TabIndex = 580
        Me.btnCityOk.Text = "Ok"
        Me.btnCityOk.UseMnemonic = False
        Me.btnCityOk.UseVisualStyleBackColor = False
        '
        'btnAreaOK
        '
        Me.btnAreaOK.BackColor = System.Drawing.Color.White
        Me.btnAreaOK.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAreaOK.Location = New System.Drawing.Point(466, 5)
        Me.btnAreaOK.Name = "btnAreaOK"
        Me.btnAreaOK.Size = New System.Drawing.Size(27, 23)
        Me.btnAreaOK.TabIndex = 579
        Me.btnAreaOK.Text = "Ok"
        Me.btnAreaOK.UseMnemonic = False
        Me.btnAreaOK.UseVisualStyleBackColor = False
        '
        'cboCity
        '
        Me.cboCity.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCity.FormattingEnabled = True
        Me.cboCity.Location = New System.Drawing.Point(499, 5)
        Me.cboCity.Name = "cboCity"
        Me.cboCity.Size = New System.Drawing.Size(95, 22)
        Me.cboCity.TabIndex = 578
        Me.cboCity.TabStop = False
        '
        'cboArea
        '
        Me.cboArea.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboArea.FormattingEnabled = True
        Me.cboArea.Location = New System.Drawing.Point(350, 5)
        Me.cboArea.Name = "cboArea"
        Me.cboArea.Size = New System.Drawing.Size(115, 22)
        Me.cboArea.TabIndex = 577
        Me.cboArea.TabStop = False
        '
        'cboGP
        '
        Me.cboGP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboGP.FormattingEnabled = True
        Me.cboGP.Items.AddRange(New Object() {"All", "Y", "N", ""})
        Me.cboGP.Location = New System.Drawing.Point(169, 5)
        Me.cboGP.Name = "cboGP"
        Me.cboGP.Size = New System.Drawing.Size(31, 22)
        Me.cboGP.TabIndex = 575
        Me.cboGP.TabStop = False
        '
        'cboEP
        '
        Me.cboEP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEP.FormattingEnabled = True
        Me.cboEP.Items.AddRange(New Object() {"All", "Y", "N", ""})
        Me.cboEP.Location = New System.Drawing.Point(68, 5)
        Me.cboEP.Name = "cboEP"
        Me.cboEP.Size = New System.Drawing.Size(31, 22)
        Me.cboEP.TabIndex = 574
        Me.cboEP.TabStop = False
        '
        'lblCnt
        '
        Me.lblCnt.BackColor = System.Drawing.Color.FloralWhite
        Me.lblCnt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCnt.Location = New System.Drawing.Point(311, 7)
        Me.lblCnt.Margin = New System.Windows.Forms.Padding(0)
        Me.lblCnt.Name = "lblCnt"
        Me.lblCnt.Size = New System.Drawing.Size(36, 19)
        Me.lblCnt.TabIndex = 573
        Me.lblCnt.Text = "0"
        Me.lblCnt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboA
        '
        Me.cboA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboA.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboA.FormattingEnabled = True
        Me.cboA.Items.AddRange(New Object() {"All", "Y", "N", "", "YY", "NN", "YN", "NY"})
        Me.cboA.Location = New System.Drawing.Point(237, 5)
        Me.cboA.Name = "cboA"
        Me.cboA.Size = New System.Drawing.Size(31, 22)
        Me.cboA.TabIndex = 572
        Me.cboA.TabStop = False
        '
        'cboG
        '
        Me.cboG.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboG.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboG.FormattingEnabled = True
        Me.cboG.Items.AddRange(New Object() {"All", "Y", "N", "", "YY", "NN", "YN", "NY"})
        Me.cboG.Location = New System.Drawing.Point(136, 5)
        Me.cboG.Name = "cboG"
        Me.cboG.Size = New System.Drawing.Size(31, 22)
        Me.cboG.TabIndex = 571
        Me.cboG.TabStop = False
        '
        'CboE
        '
        Me.CboE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboE.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboE.FormattingEnabled = True
        Me.CboE.Items.AddRange(New Object() {"All", "Y", "N", "", "YY", "NN", "YN", "NY"})
        Me.CboE.Location = New System.Drawing.Point(35, 5)
        Me.CboE.Name = "CboE"
        Me.CboE.Size = New System.Drawing.Size(31, 22)
        Me.CboE.TabIndex = 570
        Me.CboE.TabStop = False
        '
        'cboAP
        '
        Me.cboAP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAP.FormattingEnabled = True
        Me.cboAP.Items.AddRange(New Object() {"All", "Y", "N", ""})
        Me.cboAP.Location = New System.Drawing.Point(270, 5)
        Me.cboAP.Name = "cboAP"
        Me.cboAP.Size = New System.Drawing.Size(31, 22)
        Me.cboAP.TabIndex = 576
        Me.cboAP.TabStop = False
        '
        'btnCSV
        '
        Me.btnCSV.BackColor = System.Drawing.Color.White
        Me.btnCSV.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCSV.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnCSV.Location = New System.Drawing.Point(96, 5)
        Me.btnCSV.Name = "btnCSV"
        Me.btnCSV.Size = New System.Drawing.Size(32, 20)
        Me.btnCSV.TabIndex = 403
        Me.btnCSV.Text = "CSV"
        Me.btnCSV.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnCSV.UseVisualStyleBackColor = False
        '
        'btnRefreshList
        '
        Me.btnRefreshList.BackColor = System.Drawing.Color.White
        Me.btnRefreshList.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefreshList.Image = CType(resources.GetObject("btnRefreshList.Image"), System.Drawing.Image)
        Me.btnRefreshList.Location = New System.Drawing.Point(55, 414)
        Me.btnRefreshList.Name = "btnRefreshList"
        Me.btnRefreshList.Size = New System.Drawing.Size(47, 40)
        Me.btnRefreshList.TabIndex = 567
        Me.btnRefreshList.Text = "Refresh"
        Me.btnRefreshList.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnRefreshList.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnRefreshList.UseVisualStyleBackColor = False
        '
        'OpBalance
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.btnCSV)
        Me.Controls.Add(Me.pnlEspl)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.PnlGrid)
        Me.Controls.Add(Me.PnlEntry)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "OpBalance"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.PnlEntry.ResumeLayout(False)
        Me.PnlEntry.PerformLayout()
        Me.PnlGrid.ResumeLayout(False)
        Me.PnlGrid.PerformLayout()
        Me.pnlsummary.ResumeLayout(False)
        Me.pnlCl.ResumeLayout(False)
        Me.pnlCl.PerformLayout()
        Me.PnlOp.ResumeLayout(False)
        Me.PnlOp.PerformLayout()
        Me.pnlTot.ResumeLayout(False)
        Me.pnlTot.PerformLayout()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlEspl.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
