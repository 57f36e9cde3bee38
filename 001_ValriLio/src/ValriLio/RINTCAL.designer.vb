Imports mySWTOOL.melraRel.MyButton

Namespace ValriLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class RINTCAL
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1289 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1290 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1291 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1292 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1293 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1294 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.btn_exit = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.PnlLedgAcc = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.BtnIntrJV = New System.Windows.Forms.Button()
        Me.chkCumm = New System.Windows.Forms.CheckBox()
        Me.PnlUForm = New System.Windows.Forms.Panel()
        Me.PnlUEnt = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.CboBType = New System.Windows.Forms.ComboBox()
        Me.Dtdate = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TxtAmt = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.BtnUEntBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnUSave = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.PnlUGrd = New System.Windows.Forms.Panel()
        Me.BtnUMod = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnUNew = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnUDel = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.DgUForm = New System.Windows.Forms.DataGridView()
        Me.DgDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgDbCr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BtnUBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblDetText = New System.Windows.Forms.Label()
        Me.PnlClDet = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.RdClDetail = New System.Windows.Forms.RadioButton()
        Me.RdClSummary = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtIntDay = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtIntrRate = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtInvDueDay = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblInvDueDay = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BtnProceed = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.rdOther = New System.Windows.Forms.RadioButton()
        Me.TxtParty = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.LblDATE = New System.Windows.Forms.Label()
        Me.BtnDet = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.RdManual = New System.Windows.Forms.RadioButton()
        Me.DtTo = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.RdSupplier = New System.Windows.Forms.RadioButton()
        Me.DtFrom = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.RdCustomer = New System.Windows.Forms.RadioButton()
        Me.LblPARTY = New System.Windows.Forms.Label()
        Me.RdShroff = New System.Windows.Forms.RadioButton()
        Me.PnlJVGrid = New System.Windows.Forms.Panel()
        Me.LblIntrTot = New System.Windows.Forms.Label()
        Me.LblTotal = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TxtIPAcc = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.BtnClrJV = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnViewJV = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TxtIRAcc = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.BtnAutoJV = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.DGrdLst = New System.Windows.Forms.DataGridView()
        Me.DgPARTYNM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgIRAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgIPAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgJvID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgAcTypeid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgSRNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PnlLedgAcc.SuspendLayout()
        Me.PnlUForm.SuspendLayout()
        Me.PnlUEnt.SuspendLayout()
        Me.PnlUGrd.SuspendLayout()
        CType(Me.DgUForm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlClDet.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PnlJVGrid.SuspendLayout()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LblTitle
        '
        Me.LblTitle.BackColor = System.Drawing.Color.PaleTurquoise
        Me.LblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.ForeColor = System.Drawing.Color.Navy
        Me.LblTitle.Location = New System.Drawing.Point(0, 0)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(800, 30)
        Me.LblTitle.TabIndex = 96
        Me.LblTitle.Text = "INTEREST CALCULATION"
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.btn_exit.Location = New System.Drawing.Point(768, 3)
        Me.btn_exit.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_exit.Name = "btn_exit"
        Me.btn_exit.Size = New System.Drawing.Size(26, 26)
        Me.btn_exit.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Button2
        Me.btn_exit.TabIndex = 100
        Me.btn_exit.TabStop = False
        Me.btn_exit.Text = "X"
        Me.btn_exit.UseVisualStyleBackColor = False
        '
        'PnlLedgAcc
        '
        Me.PnlLedgAcc.BackColor = System.Drawing.Color.Beige
        Me.PnlLedgAcc.Controls.Add(Me.BtnIntrJV)
        Me.PnlLedgAcc.Controls.Add(Me.chkCumm)
        Me.PnlLedgAcc.Controls.Add(Me.PnlUForm)
        Me.PnlLedgAcc.Controls.Add(Me.PnlClDet)
        Me.PnlLedgAcc.Controls.Add(Me.Label4)
        Me.PnlLedgAcc.Controls.Add(Me.TxtIntDay)
        Me.PnlLedgAcc.Controls.Add(Me.Label1)
        Me.PnlLedgAcc.Controls.Add(Me.TxtIntrRate)
        Me.PnlLedgAcc.Controls.Add(Me.TxtInvDueDay)
        Me.PnlLedgAcc.Controls.Add(Me.LblInvDueDay)
        Me.PnlLedgAcc.Controls.Add(Me.Label2)
        Me.PnlLedgAcc.Controls.Add(Me.BtnProceed)
        Me.PnlLedgAcc.Controls.Add(Me.Panel1)
        Me.PnlLedgAcc.DbFieldNames = Nothing
        Me.PnlLedgAcc.DbPassword = ""
        Me.PnlLedgAcc.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\MASTERS.MDB"
        Me.PnlLedgAcc.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MsFoxPro
        Me.PnlLedgAcc.DbTableName = ""
        Me.PnlLedgAcc.DesignChngOn = False
        Me.PnlLedgAcc.Location = New System.Drawing.Point(3, 34)
        Me.PnlLedgAcc.Name = "PnlLedgAcc"
        Me.PnlLedgAcc.SetDbFldToQry = False
        Me.PnlLedgAcc.Size = New System.Drawing.Size(797, 483)
        Me.PnlLedgAcc.TabIndex = 101
        '
        'BtnIntrJV
        '
        Me.BtnIntrJV.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnIntrJV.Location = New System.Drawing.Point(678, 412)
        Me.BtnIntrJV.Name = "BtnIntrJV"
        Me.BtnIntrJV.Size = New System.Drawing.Size(91, 52)
        Me.BtnIntrJV.TabIndex = 299
        Me.BtnIntrJV.Text = "VIEW" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SUMMARY"
        Me.BtnIntrJV.UseVisualStyleBackColor = False
        '
        'chkCumm
        '
        Me.chkCumm.AutoSize = True
        Me.chkCumm.Location = New System.Drawing.Point(383, 315)
        Me.chkCumm.Name = "chkCumm"
        Me.chkCumm.Size = New System.Drawing.Size(277, 17)
        Me.chkCumm.TabIndex = 341
        Me.chkCumm.Text = "Cummulative Annually in case of Period in Mutilple FY"
        Me.chkCumm.UseVisualStyleBackColor = True
        '
        'PnlUForm
        '
        Me.PnlUForm.BackColor = System.Drawing.Color.Honeydew
        Me.PnlUForm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlUForm.Controls.Add(Me.PnlUEnt)
        Me.PnlUForm.Controls.Add(Me.PnlUGrd)
        Me.PnlUForm.Controls.Add(Me.BtnUBack)
        Me.PnlUForm.Controls.Add(Me.LblDetText)
        Me.PnlUForm.Location = New System.Drawing.Point(32, 8)
        Me.PnlUForm.Name = "PnlUForm"
        Me.PnlUForm.Size = New System.Drawing.Size(298, 467)
        Me.PnlUForm.TabIndex = 340
        Me.PnlUForm.Visible = False
        '
        'PnlUEnt
        '
        Me.PnlUEnt.BackColor = System.Drawing.Color.White
        Me.PnlUEnt.Controls.Add(Me.Label10)
        Me.PnlUEnt.Controls.Add(Me.CboBType)
        Me.PnlUEnt.Controls.Add(Me.Dtdate)
        Me.PnlUEnt.Controls.Add(Me.Label8)
        Me.PnlUEnt.Controls.Add(Me.Label9)
        Me.PnlUEnt.Controls.Add(Me.TxtAmt)
        Me.PnlUEnt.Controls.Add(Me.BtnUEntBack)
        Me.PnlUEnt.Controls.Add(Me.BtnUSave)
        Me.PnlUEnt.Enabled = False
        Me.PnlUEnt.Location = New System.Drawing.Point(15, 373)
        Me.PnlUEnt.Name = "PnlUEnt"
        Me.PnlUEnt.Size = New System.Drawing.Size(269, 89)
        Me.PnlUEnt.TabIndex = 286
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(19, 63)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(33, 15)
        Me.Label10.TabIndex = 321
        Me.Label10.Text = "Type"
        '
        'CboBType
        '
        Me.CboBType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboBType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboBType.FormattingEnabled = True
        Me.CboBType.Items.AddRange(New Object() {"DB", "CR"})
        Me.CboBType.Location = New System.Drawing.Point(76, 59)
        Me.CboBType.Name = "CboBType"
        Me.CboBType.Size = New System.Drawing.Size(43, 23)
        Me.CboBType.TabIndex = 3
        '
        'Dtdate
        '
        Me.Dtdate.ActiveBackColor = System.Drawing.Color.Yellow
        Me.Dtdate.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.Dtdate.ActiveForeColor = System.Drawing.Color.Red
        Me.Dtdate.AllowBlank = True
        Me.Dtdate.CalOnUp = False
        Me.Dtdate.calVisible = True
        Me.Dtdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dtdate.ForeColor = System.Drawing.Color.Black
        Me.Dtdate.InActiveBackColor = System.Drawing.Color.White
        Me.Dtdate.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.Dtdate.InActiveForeColor = System.Drawing.Color.Black
        Me.Dtdate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.Dtdate.Location = New System.Drawing.Point(76, 8)
        Me.Dtdate.Mask = "00/00/0000"
        Me.Dtdate.MaxDate = New Date(0L)
        Me.Dtdate.MinDate = New Date(0L)
        Me.Dtdate.Name = "Dtdate"
        Me.Dtdate.ShowCalButton = True
        Me.Dtdate.Size = New System.Drawing.Size(65, 21)
        Me.Dtdate.TabIndex = 1
        Me.Dtdate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.Dtdate.ToolTipText = "Invalid Date !!"
        Me.Dtdate.ValidatingType = GetType(Date)
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(19, 11)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(33, 15)
        Me.Label8.TabIndex = 319
        Me.Label8.Text = "Date"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(19, 36)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(49, 15)
        Me.Label9.TabIndex = 317
        Me.Label9.Text = "Amount"
        '
        'TxtAmt
        '
        Me.TxtAmt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAmt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAmt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAmt.AllowHelp = False
        Me.TxtAmt.AllowsNegative = True
        Me.TxtAmt.AllowsSpaces = True
        Me.TxtAmt.AllowType = False
        Me.TxtAmt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AsTyped
        Me.TxtAmt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAmt.CharCase = False
        Me.TxtAmt.conStr = Nothing
        Me.TxtAmt.DecimalsPlaces = CType(0, Short)
        Me.TxtAmt.EnableHelpButton = False
        Me.TxtAmt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAmt.ForeColor = System.Drawing.Color.Black
        Me.TxtAmt.HasParentCntrl = True
        Me.TxtAmt.HelpFieldName = ""
        Me.TxtAmt.HelpImage = Nothing
        Me.TxtAmt.HelpKeyField = ""
        Me.TxtAmt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAmt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAmt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAmt.Location = New System.Drawing.Point(76, 33)
        Me.TxtAmt.MaxLength = 15
        Me.TxtAmt.MaxValue = 999999999999999.0R
        Me.TxtAmt.MinValue = 0.0R
        Me.TxtAmt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.isDecimalAllowed
        Me.TxtAmt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.AllowDigitsOnly
        Me.TxtAmt.Name = "TxtAmt"
        Me.TxtAmt.OpenHelpUp = False
        Me.TxtAmt.PinCode = False
        Me.TxtAmt.Size = New System.Drawing.Size(102, 21)
        Me.TxtAmt.TabIndex = 2
        Me.TxtAmt.TableName = ""
        Me.TxtAmt.Text = "0"
        Me.TxtAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BtnUEntBack
        '
        Me.BtnUEntBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnUEntBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnUEntBack.FlatAppearance.BorderSize = 2
        Me.BtnUEntBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnUEntBack.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnUEntBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnUEntBack.ImageKey = "(none)"
        Me.BtnUEntBack.Location = New System.Drawing.Point(222, 5)
        Me.BtnUEntBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnUEntBack.Name = "BtnUEntBack"
        Me.BtnUEntBack.Size = New System.Drawing.Size(43, 21)
        Me.BtnUEntBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Button2
        Me.BtnUEntBack.TabIndex = 5
        Me.BtnUEntBack.Text = "Back"
        Me.BtnUEntBack.UseVisualStyleBackColor = True
        '
        'BtnUSave
        '
        Me.BtnUSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnUSave.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnUSave.FlatAppearance.BorderSize = 2
        Me.BtnUSave.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnUSave.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnUSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnUSave.ImageKey = "(none)"
        Me.BtnUSave.Location = New System.Drawing.Point(163, 57)
        Me.BtnUSave.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnUSave.Name = "BtnUSave"
        Me.BtnUSave.Size = New System.Drawing.Size(102, 27)
        Me.BtnUSave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Button2
        Me.BtnUSave.TabIndex = 4
        Me.BtnUSave.Text = "Save && Next"
        Me.BtnUSave.UseVisualStyleBackColor = False
        '
        'PnlUGrd
        '
        Me.PnlUGrd.BackColor = System.Drawing.Color.White
        Me.PnlUGrd.Controls.Add(Me.BtnUMod)
        Me.PnlUGrd.Controls.Add(Me.BtnUNew)
        Me.PnlUGrd.Controls.Add(Me.BtnUDel)
        Me.PnlUGrd.Controls.Add(Me.DgUForm)
        Me.PnlUGrd.Location = New System.Drawing.Point(15, 28)
        Me.PnlUGrd.Name = "PnlUGrd"
        Me.PnlUGrd.Size = New System.Drawing.Size(269, 342)
        Me.PnlUGrd.TabIndex = 287
        '
        'BtnUMod
        '
        Me.BtnUMod.BackColor = System.Drawing.Color.White
        Me.BtnUMod.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnUMod.FlatAppearance.BorderSize = 2
        Me.BtnUMod.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnUMod.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnUMod.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnUMod.ImageKey = "(none)"
        Me.BtnUMod.Location = New System.Drawing.Point(89, 311)
        Me.BtnUMod.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnUMod.Name = "BtnUMod"
        Me.BtnUMod.Size = New System.Drawing.Size(65, 27)
        Me.BtnUMod.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Button2
        Me.BtnUMod.TabIndex = 288
        Me.BtnUMod.Text = "Modify"
        Me.BtnUMod.UseVisualStyleBackColor = False
        '
        'BtnUNew
        '
        Me.BtnUNew.BackColor = System.Drawing.Color.White
        Me.BtnUNew.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnUNew.FlatAppearance.BorderSize = 2
        Me.BtnUNew.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnUNew.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnUNew.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnUNew.ImageKey = "(none)"
        Me.BtnUNew.Location = New System.Drawing.Point(15, 311)
        Me.BtnUNew.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnUNew.Name = "BtnUNew"
        Me.BtnUNew.Size = New System.Drawing.Size(65, 27)
        Me.BtnUNew.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Button2
        Me.BtnUNew.TabIndex = 287
        Me.BtnUNew.Text = "New"
        Me.BtnUNew.UseVisualStyleBackColor = False
        '
        'BtnUDel
        '
        Me.BtnUDel.BackColor = System.Drawing.Color.White
        Me.BtnUDel.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnUDel.FlatAppearance.BorderSize = 2
        Me.BtnUDel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnUDel.ForeColor = System.Drawing.Color.Red
        Me.BtnUDel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnUDel.ImageKey = "(none)"
        Me.BtnUDel.Location = New System.Drawing.Point(163, 311)
        Me.BtnUDel.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnUDel.Name = "BtnUDel"
        Me.BtnUDel.Size = New System.Drawing.Size(84, 27)
        Me.BtnUDel.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Button2
        Me.BtnUDel.TabIndex = 286
        Me.BtnUDel.Text = "Remove"
        Me.BtnUDel.UseVisualStyleBackColor = False
        '
        'DgUForm
        '
        Me.DgUForm.AllowUserToAddRows = False
        Me.DgUForm.AllowUserToResizeRows = False
        Me.DgUForm.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DgUForm.BackgroundColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DgUForm.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1289.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1289.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle1289.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1289.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1289.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1289.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1289.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgUForm.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1289
        Me.DgUForm.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgDate, Me.DgAmt, Me.DgDbCr})
        Me.DgUForm.Location = New System.Drawing.Point(3, 5)
        Me.DgUForm.MultiSelect = False
        Me.DgUForm.Name = "DgUForm"
        Me.DgUForm.ReadOnly = True
        Me.DgUForm.RowHeadersWidth = 10
        Me.DgUForm.RowTemplate.Height = 18
        Me.DgUForm.Size = New System.Drawing.Size(262, 302)
        Me.DgUForm.TabIndex = 103
        '
        'DgDate
        '
        Me.DgDate.HeaderText = "Date"
        Me.DgDate.Name = "DgDate"
        Me.DgDate.ReadOnly = True
        Me.DgDate.Width = 80
        '
        'DgAmt
        '
        DataGridViewCellStyle1290.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgAmt.DefaultCellStyle = DataGridViewCellStyle1290
        Me.DgAmt.HeaderText = "Amount"
        Me.DgAmt.Name = "DgAmt"
        Me.DgAmt.ReadOnly = True
        Me.DgAmt.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DgAmt.Width = 120
        '
        'DgDbCr
        '
        Me.DgDbCr.HeaderText = "Type"
        Me.DgDbCr.Name = "DgDbCr"
        Me.DgDbCr.ReadOnly = True
        Me.DgDbCr.Width = 40
        '
        'BtnUBack
        '
        Me.BtnUBack.BackColor = System.Drawing.Color.White
        Me.BtnUBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnUBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnUBack.FlatAppearance.BorderSize = 0
        Me.BtnUBack.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnUBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnUBack.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnUBack.Location = New System.Drawing.Point(247, 2)
        Me.BtnUBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnUBack.Name = "BtnUBack"
        Me.BtnUBack.Size = New System.Drawing.Size(45, 22)
        Me.BtnUBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Button2
        Me.BtnUBack.TabIndex = 105
        Me.BtnUBack.TabStop = False
        Me.BtnUBack.Text = "Back"
        Me.BtnUBack.UseVisualStyleBackColor = False
        '
        'LblDetText
        '
        Me.LblDetText.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblDetText.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblDetText.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDetText.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblDetText.Location = New System.Drawing.Point(0, 0)
        Me.LblDetText.Name = "LblDetText"
        Me.LblDetText.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.LblDetText.Size = New System.Drawing.Size(296, 27)
        Me.LblDetText.TabIndex = 104
        Me.LblDetText.Text = "MANUAL TRANSACTION(S)"
        Me.LblDetText.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnlClDet
        '
        Me.PnlClDet.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlClDet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlClDet.Controls.Add(Me.Label6)
        Me.PnlClDet.Controls.Add(Me.RdClDetail)
        Me.PnlClDet.Controls.Add(Me.RdClSummary)
        Me.PnlClDet.Location = New System.Drawing.Point(365, 337)
        Me.PnlClDet.Name = "PnlClDet"
        Me.PnlClDet.Size = New System.Drawing.Size(404, 62)
        Me.PnlClDet.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Gainsboro
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label6.Location = New System.Drawing.Point(0, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(402, 24)
        Me.Label6.TabIndex = 283
        Me.Label6.Text = "PRINT FORMAT"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RdClDetail
        '
        Me.RdClDetail.AutoSize = True
        Me.RdClDetail.Location = New System.Drawing.Point(213, 34)
        Me.RdClDetail.Name = "RdClDetail"
        Me.RdClDetail.Size = New System.Drawing.Size(150, 17)
        Me.RdClDetail.TabIndex = 10
        Me.RdClDetail.Text = "Detailed [With Calculation]"
        Me.RdClDetail.UseVisualStyleBackColor = True
        '
        'RdClSummary
        '
        Me.RdClSummary.AutoSize = True
        Me.RdClSummary.Checked = True
        Me.RdClSummary.Location = New System.Drawing.Point(15, 33)
        Me.RdClSummary.Name = "RdClSummary"
        Me.RdClSummary.Size = New System.Drawing.Size(68, 17)
        Me.RdClSummary.TabIndex = 9
        Me.RdClSummary.TabStop = True
        Me.RdClSummary.Text = "Summary"
        Me.RdClSummary.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(555, 261)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 15)
        Me.Label4.TabIndex = 288
        Me.Label4.Text = "on days"
        '
        'TxtIntDay
        '
        Me.TxtIntDay.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIntDay.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIntDay.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIntDay.AllowHelp = False
        Me.TxtIntDay.AllowsNegative = False
        Me.TxtIntDay.AllowsSpaces = True
        Me.TxtIntDay.AllowType = False
        Me.TxtIntDay.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AsTyped
        Me.TxtIntDay.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIntDay.CharCase = False
        Me.TxtIntDay.conStr = Nothing
        Me.TxtIntDay.DecimalsPlaces = CType(0, Short)
        Me.TxtIntDay.EnableHelpButton = False
        Me.TxtIntDay.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIntDay.ForeColor = System.Drawing.Color.Black
        Me.TxtIntDay.HasParentCntrl = True
        Me.TxtIntDay.HelpFieldName = ""
        Me.TxtIntDay.HelpImage = Nothing
        Me.TxtIntDay.HelpKeyField = ""
        Me.TxtIntDay.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIntDay.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIntDay.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIntDay.Location = New System.Drawing.Point(614, 258)
        Me.TxtIntDay.MaxLength = 3
        Me.TxtIntDay.MaxValue = 999999999999999.0R
        Me.TxtIntDay.MinValue = 0.0R
        Me.TxtIntDay.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.isDecimalAllowed
        Me.TxtIntDay.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.AllowDigitsOnly
        Me.TxtIntDay.Name = "TxtIntDay"
        Me.TxtIntDay.OpenHelpUp = False
        Me.TxtIntDay.PinCode = False
        Me.TxtIntDay.Size = New System.Drawing.Size(39, 21)
        Me.TxtIntDay.TabIndex = 6
        Me.TxtIntDay.TableName = ""
        Me.TxtIntDay.Text = "0"
        Me.TxtIntDay.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(521, 261)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(18, 15)
        Me.Label1.TabIndex = 286
        Me.Label1.Text = "%"
        '
        'TxtIntrRate
        '
        Me.TxtIntrRate.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIntrRate.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIntrRate.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIntrRate.AllowHelp = False
        Me.TxtIntrRate.AllowsNegative = False
        Me.TxtIntrRate.AllowsSpaces = True
        Me.TxtIntrRate.AllowType = False
        Me.TxtIntrRate.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AsTyped
        Me.TxtIntrRate.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIntrRate.CharCase = False
        Me.TxtIntrRate.conStr = Nothing
        Me.TxtIntrRate.DecimalsPlaces = CType(2, Short)
        Me.TxtIntrRate.EnableHelpButton = False
        Me.TxtIntrRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIntrRate.ForeColor = System.Drawing.Color.Black
        Me.TxtIntrRate.HasParentCntrl = True
        Me.TxtIntrRate.HelpFieldName = ""
        Me.TxtIntrRate.HelpImage = Nothing
        Me.TxtIntrRate.HelpKeyField = ""
        Me.TxtIntrRate.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIntrRate.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIntrRate.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIntrRate.Location = New System.Drawing.Point(462, 258)
        Me.TxtIntrRate.MaxLength = 5
        Me.TxtIntrRate.MaxValue = 999999999999999.0R
        Me.TxtIntrRate.MinValue = 0.0R
        Me.TxtIntrRate.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.isDecimalAllowed
        Me.TxtIntrRate.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.AllowDigitsOnly
        Me.TxtIntrRate.Name = "TxtIntrRate"
        Me.TxtIntrRate.OpenHelpUp = False
        Me.TxtIntrRate.PinCode = False
        Me.TxtIntrRate.Size = New System.Drawing.Size(51, 21)
        Me.TxtIntrRate.TabIndex = 5
        Me.TxtIntrRate.TableName = ""
        Me.TxtIntrRate.Text = "0"
        Me.TxtIntrRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtInvDueDay
        '
        Me.TxtInvDueDay.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtInvDueDay.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtInvDueDay.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtInvDueDay.AllowHelp = False
        Me.TxtInvDueDay.AllowsNegative = False
        Me.TxtInvDueDay.AllowsSpaces = True
        Me.TxtInvDueDay.AllowType = False
        Me.TxtInvDueDay.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AsTyped
        Me.TxtInvDueDay.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtInvDueDay.CharCase = False
        Me.TxtInvDueDay.conStr = Nothing
        Me.TxtInvDueDay.DecimalsPlaces = CType(0, Short)
        Me.TxtInvDueDay.EnableHelpButton = False
        Me.TxtInvDueDay.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInvDueDay.ForeColor = System.Drawing.Color.Black
        Me.TxtInvDueDay.HasParentCntrl = True
        Me.TxtInvDueDay.HelpFieldName = ""
        Me.TxtInvDueDay.HelpImage = Nothing
        Me.TxtInvDueDay.HelpKeyField = ""
        Me.TxtInvDueDay.InActiveBackColor = System.Drawing.Color.White
        Me.TxtInvDueDay.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtInvDueDay.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtInvDueDay.Location = New System.Drawing.Point(614, 288)
        Me.TxtInvDueDay.MaxLength = 3
        Me.TxtInvDueDay.MaxValue = 999999999999999.0R
        Me.TxtInvDueDay.MinValue = 0.0R
        Me.TxtInvDueDay.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.isDecimalAllowed
        Me.TxtInvDueDay.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.AllowDigitsOnly
        Me.TxtInvDueDay.Name = "TxtInvDueDay"
        Me.TxtInvDueDay.OpenHelpUp = False
        Me.TxtInvDueDay.PinCode = False
        Me.TxtInvDueDay.Size = New System.Drawing.Size(39, 21)
        Me.TxtInvDueDay.TabIndex = 7
        Me.TxtInvDueDay.TableName = ""
        Me.TxtInvDueDay.Text = "0"
        Me.TxtInvDueDay.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblInvDueDay
        '
        Me.LblInvDueDay.AutoSize = True
        Me.LblInvDueDay.BackColor = System.Drawing.Color.Transparent
        Me.LblInvDueDay.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblInvDueDay.Location = New System.Drawing.Point(512, 291)
        Me.LblInvDueDay.Name = "LblInvDueDay"
        Me.LblInvDueDay.Size = New System.Drawing.Size(85, 15)
        Me.LblInvDueDay.TabIndex = 273
        Me.LblInvDueDay.Text = "Payment Days"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(380, 261)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(76, 15)
        Me.Label2.TabIndex = 285
        Me.Label2.Text = "Interest Rate"
        '
        'BtnProceed
        '
        Me.BtnProceed.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnProceed.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnProceed.Location = New System.Drawing.Point(365, 412)
        Me.BtnProceed.Name = "BtnProceed"
        Me.BtnProceed.Size = New System.Drawing.Size(91, 52)
        Me.BtnProceed.TabIndex = 8
        Me.BtnProceed.Text = "F10. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "PRINT"
        Me.BtnProceed.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Snow
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.rdOther)
        Me.Panel1.Controls.Add(Me.TxtParty)
        Me.Panel1.Controls.Add(Me.LblDATE)
        Me.Panel1.Controls.Add(Me.BtnDet)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.RdManual)
        Me.Panel1.Controls.Add(Me.DtTo)
        Me.Panel1.Controls.Add(Me.RdSupplier)
        Me.Panel1.Controls.Add(Me.DtFrom)
        Me.Panel1.Controls.Add(Me.RdCustomer)
        Me.Panel1.Controls.Add(Me.LblPARTY)
        Me.Panel1.Controls.Add(Me.RdShroff)
        Me.Panel1.Location = New System.Drawing.Point(351, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(428, 235)
        Me.Panel1.TabIndex = 1
        '
        'rdOther
        '
        Me.rdOther.AutoSize = True
        Me.rdOther.Location = New System.Drawing.Point(39, 113)
        Me.rdOther.Name = "rdOther"
        Me.rdOther.Size = New System.Drawing.Size(51, 17)
        Me.rdOther.TabIndex = 300
        Me.rdOther.Text = "Other"
        Me.rdOther.UseVisualStyleBackColor = True
        '
        'TxtParty
        '
        Me.TxtParty.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtParty.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtParty.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtParty.AllowHelp = False
        Me.TxtParty.AllowsNegative = False
        Me.TxtParty.AllowsSpaces = True
        Me.TxtParty.AllowType = False
        Me.TxtParty.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AsTyped
        Me.TxtParty.BackColor = System.Drawing.Color.White
        Me.TxtParty.BlankRowAdd = False
        Me.TxtParty.CharCase = True
        Me.TxtParty.ChkAll = Nothing
        Me.TxtParty.conStr = Nothing
        Me.TxtParty.DbCondition = ""
        Me.TxtParty.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "CLBAL", "PAREA", "ESRNO", "VSRNO", "TYPE", "SRNO"}
        Me.TxtParty.DbFieldWidth = New Integer() {400, 150, 120, 100, 50, 50, 50, 50}
        Me.TxtParty.DbGridHeadText = New String() {"ACCOUNT", "A/C TYPE", "BALANCE", "AREA", "E-SRNO", "V-SRNO", "TYPE", "SRNO"}
        Me.TxtParty.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtParty.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtParty.DbSourceType = mySWTOOL.melraRel.DbSrcTy.AccessMDb
        Me.TxtParty.DbTableName = "BALANCE"
        Me.TxtParty.DecimalsPlaces = CType(0, Short)
        Me.TxtParty.EnableHelpButton = False
        Me.TxtParty.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtParty.ForeColor = System.Drawing.Color.Black
        Me.TxtParty.GrdHlp = Nothing
        Me.TxtParty.GridAllowSorted = True
        Me.TxtParty.HasParentCntrl = True
        Me.TxtParty.HelpFieldName = ""
        Me.TxtParty.HelpImage = Nothing
        Me.TxtParty.HelpKeyField = ""
        Me.TxtParty.InActiveBackColor = System.Drawing.Color.White
        Me.TxtParty.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtParty.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtParty.Location = New System.Drawing.Point(39, 204)
        Me.TxtParty.MaxValue = 999999999999999.0R
        Me.TxtParty.MinValue = 0.0R
        Me.TxtParty.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TitleCaseAllowed
        Me.TxtParty.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.AllowDigitsOnly
        Me.TxtParty.Name = "TxtParty"
        Me.TxtParty.OpenHelpUp = True
        Me.TxtParty.PinCode = False
        Me.TxtParty.ReadOnly = True
        Me.TxtParty.Size = New System.Drawing.Size(350, 21)
        Me.TxtParty.TabIndex = 8
        Me.TxtParty.TableName = ""
        Me.TxtParty.TxtSearch = Nothing
        '
        'LblDATE
        '
        Me.LblDATE.AutoSize = True
        Me.LblDATE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDATE.Location = New System.Drawing.Point(39, 171)
        Me.LblDATE.Name = "LblDATE"
        Me.LblDATE.Size = New System.Drawing.Size(84, 15)
        Me.LblDATE.TabIndex = 299
        Me.LblDATE.Text = "Annual Period"
        '
        'BtnDet
        '
        Me.BtnDet.BackColor = System.Drawing.Color.Lavender
        Me.BtnDet.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnDet.FlatAppearance.BorderSize = 2
        Me.BtnDet.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDet.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnDet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnDet.ImageKey = "(none)"
        Me.BtnDet.Location = New System.Drawing.Point(125, 137)
        Me.BtnDet.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnDet.Name = "BtnDet"
        Me.BtnDet.Size = New System.Drawing.Size(137, 26)
        Me.BtnDet.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Button2
        Me.BtnDet.TabIndex = 7
        Me.BtnDet.Text = "Transaction Detail"
        Me.BtnDet.UseVisualStyleBackColor = False
        Me.BtnDet.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(195, 172)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(11, 15)
        Me.Label5.TabIndex = 296
        Me.Label5.Text = "-"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Gainsboro
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(426, 24)
        Me.Label3.TabIndex = 282
        Me.Label3.Text = "CATEGORY"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RdManual
        '
        Me.RdManual.AutoSize = True
        Me.RdManual.Location = New System.Drawing.Point(39, 142)
        Me.RdManual.Name = "RdManual"
        Me.RdManual.Size = New System.Drawing.Size(60, 17)
        Me.RdManual.TabIndex = 4
        Me.RdManual.Text = "Manual"
        Me.RdManual.UseVisualStyleBackColor = True
        '
        'DtTo
        '
        Me.DtTo.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtTo.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtTo.ActiveForeColor = System.Drawing.Color.Red
        Me.DtTo.AllowBlank = True
        Me.DtTo.CalOnUp = False
        Me.DtTo.calVisible = True
        Me.DtTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtTo.ForeColor = System.Drawing.Color.Black
        Me.DtTo.InActiveBackColor = System.Drawing.Color.White
        Me.DtTo.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtTo.InActiveForeColor = System.Drawing.Color.Black
        Me.DtTo.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtTo.Location = New System.Drawing.Point(213, 169)
        Me.DtTo.Mask = "00/00/0000"
        Me.DtTo.MaxDate = New Date(0L)
        Me.DtTo.MinDate = New Date(0L)
        Me.DtTo.Name = "DtTo"
        Me.DtTo.ShowCalButton = True
        Me.DtTo.Size = New System.Drawing.Size(65, 21)
        Me.DtTo.TabIndex = 6
        Me.DtTo.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtTo.ToolTipText = "Invalid Date !!"
        Me.DtTo.ValidatingType = GetType(Date)
        '
        'RdSupplier
        '
        Me.RdSupplier.AutoSize = True
        Me.RdSupplier.Location = New System.Drawing.Point(39, 84)
        Me.RdSupplier.Name = "RdSupplier"
        Me.RdSupplier.Size = New System.Drawing.Size(63, 17)
        Me.RdSupplier.TabIndex = 3
        Me.RdSupplier.Text = "Supplier"
        Me.RdSupplier.UseVisualStyleBackColor = True
        '
        'DtFrom
        '
        Me.DtFrom.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtFrom.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtFrom.ActiveForeColor = System.Drawing.Color.Red
        Me.DtFrom.AllowBlank = True
        Me.DtFrom.CalOnUp = False
        Me.DtFrom.calVisible = True
        Me.DtFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtFrom.ForeColor = System.Drawing.Color.Black
        Me.DtFrom.InActiveBackColor = System.Drawing.Color.White
        Me.DtFrom.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtFrom.InActiveForeColor = System.Drawing.Color.Black
        Me.DtFrom.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtFrom.Location = New System.Drawing.Point(124, 169)
        Me.DtFrom.Mask = "00/00/0000"
        Me.DtFrom.MaxDate = New Date(0L)
        Me.DtFrom.MinDate = New Date(0L)
        Me.DtFrom.Name = "DtFrom"
        Me.DtFrom.ShowCalButton = True
        Me.DtFrom.Size = New System.Drawing.Size(65, 21)
        Me.DtFrom.TabIndex = 5
        Me.DtFrom.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtFrom.ToolTipText = "Invalid Date !!"
        Me.DtFrom.ValidatingType = GetType(Date)
        '
        'RdCustomer
        '
        Me.RdCustomer.AutoSize = True
        Me.RdCustomer.Location = New System.Drawing.Point(39, 57)
        Me.RdCustomer.Name = "RdCustomer"
        Me.RdCustomer.Size = New System.Drawing.Size(69, 17)
        Me.RdCustomer.TabIndex = 2
        Me.RdCustomer.Text = "Customer"
        Me.RdCustomer.UseVisualStyleBackColor = True
        '
        'LblPARTY
        '
        Me.LblPARTY.AutoSize = True
        Me.LblPARTY.Location = New System.Drawing.Point(3, 208)
        Me.LblPARTY.Name = "LblPARTY"
        Me.LblPARTY.Size = New System.Drawing.Size(31, 13)
        Me.LblPARTY.TabIndex = 281
        Me.LblPARTY.Text = "Party"
        '
        'RdShroff
        '
        Me.RdShroff.AutoSize = True
        Me.RdShroff.Checked = True
        Me.RdShroff.Location = New System.Drawing.Point(39, 30)
        Me.RdShroff.Name = "RdShroff"
        Me.RdShroff.Size = New System.Drawing.Size(53, 17)
        Me.RdShroff.TabIndex = 1
        Me.RdShroff.TabStop = True
        Me.RdShroff.Text = "Shroff"
        Me.RdShroff.UseVisualStyleBackColor = True
        '
        'PnlJVGrid
        '
        Me.PnlJVGrid.BackColor = System.Drawing.Color.White
        Me.PnlJVGrid.Controls.Add(Me.LblIntrTot)
        Me.PnlJVGrid.Controls.Add(Me.LblTotal)
        Me.PnlJVGrid.Controls.Add(Me.Label11)
        Me.PnlJVGrid.Controls.Add(Me.TxtIPAcc)
        Me.PnlJVGrid.Controls.Add(Me.BtnClrJV)
        Me.PnlJVGrid.Controls.Add(Me.BtnViewJV)
        Me.PnlJVGrid.Controls.Add(Me.Label12)
        Me.PnlJVGrid.Controls.Add(Me.TxtIRAcc)
        Me.PnlJVGrid.Controls.Add(Me.BtnAutoJV)
        Me.PnlJVGrid.Controls.Add(Me.DGrdLst)
        Me.PnlJVGrid.Location = New System.Drawing.Point(0, 33)
        Me.PnlJVGrid.Name = "PnlJVGrid"
        Me.PnlJVGrid.Size = New System.Drawing.Size(800, 483)
        Me.PnlJVGrid.TabIndex = 616
        Me.PnlJVGrid.Visible = False
        '
        'LblIntrTot
        '
        Me.LblIntrTot.AutoSize = True
        Me.LblIntrTot.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblIntrTot.ForeColor = System.Drawing.Color.Black
        Me.LblIntrTot.Location = New System.Drawing.Point(42, 434)
        Me.LblIntrTot.Name = "LblIntrTot"
        Me.LblIntrTot.Size = New System.Drawing.Size(92, 15)
        Me.LblIntrTot.TabIndex = 119
        Me.LblIntrTot.Text = "Interest Amount"
        '
        'LblTotal
        '
        Me.LblTotal.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblTotal.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotal.ForeColor = System.Drawing.Color.Blue
        Me.LblTotal.Location = New System.Drawing.Point(137, 430)
        Me.LblTotal.Name = "LblTotal"
        Me.LblTotal.Size = New System.Drawing.Size(93, 24)
        Me.LblTotal.TabIndex = 118
        Me.LblTotal.Text = "0"
        Me.LblTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(42, 41)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(132, 15)
        Me.Label11.TabIndex = 117
        Me.Label11.Text = "Select Interest Paid a/c"
        '
        'TxtIPAcc
        '
        Me.TxtIPAcc.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIPAcc.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIPAcc.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIPAcc.AllowHelp = False
        Me.TxtIPAcc.AllowsNegative = False
        Me.TxtIPAcc.AllowsSpaces = True
        Me.TxtIPAcc.AllowType = False
        Me.TxtIPAcc.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AsTyped
        Me.TxtIPAcc.BackColor = System.Drawing.Color.White
        Me.TxtIPAcc.BlankRowAdd = False
        Me.TxtIPAcc.CharCase = True
        Me.TxtIPAcc.ChkAll = Nothing
        Me.TxtIPAcc.conStr = Nothing
        Me.TxtIPAcc.DbCondition = ""
        Me.TxtIPAcc.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "GSTNO", "CLBAL", "TYPE", "SRNO"}
        Me.TxtIPAcc.DbFieldWidth = New Integer() {200, 80, 120, 100, 1, 1}
        Me.TxtIPAcc.DbGridHeadText = New String() {"Party A/c", "A/c Type", "GST No.", "Balance", "Type", "Srno"}
        Me.TxtIPAcc.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtIPAcc.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtIPAcc.DbSourceType = mySWTOOL.melraRel.DbSrcTy.AccessMDb
        Me.TxtIPAcc.DbTableName = "BALANCE"
        Me.TxtIPAcc.DecimalsPlaces = CType(0, Short)
        Me.TxtIPAcc.EnableHelpButton = False
        Me.TxtIPAcc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIPAcc.ForeColor = System.Drawing.Color.Black
        Me.TxtIPAcc.GrdHlp = Nothing
        Me.TxtIPAcc.GridAllowSorted = True
        Me.TxtIPAcc.HasParentCntrl = True
        Me.TxtIPAcc.HelpFieldName = ""
        Me.TxtIPAcc.HelpImage = Nothing
        Me.TxtIPAcc.HelpKeyField = ""
        Me.TxtIPAcc.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIPAcc.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIPAcc.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIPAcc.Location = New System.Drawing.Point(214, 38)
        Me.TxtIPAcc.MaxValue = 999999999999999.0R
        Me.TxtIPAcc.MinValue = 0.0R
        Me.TxtIPAcc.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TitleCaseAllowed
        Me.TxtIPAcc.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.AllowDigitsOnly
        Me.TxtIPAcc.Name = "TxtIPAcc"
        Me.TxtIPAcc.OpenHelpUp = False
        Me.TxtIPAcc.PinCode = False
        Me.TxtIPAcc.ReadOnly = True
        Me.TxtIPAcc.Size = New System.Drawing.Size(534, 21)
        Me.TxtIPAcc.TabIndex = 2
        Me.TxtIPAcc.TableName = ""
        Me.TxtIPAcc.TxtSearch = Nothing
        '
        'BtnClrJV
        '
        Me.BtnClrJV.BackColor = System.Drawing.Color.White
        Me.BtnClrJV.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BtnClrJV.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnClrJV.FlatAppearance.BorderSize = 2
        Me.BtnClrJV.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClrJV.ForeColor = System.Drawing.Color.Maroon
        Me.BtnClrJV.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnClrJV.ImageKey = "(none)"
        Me.BtnClrJV.Location = New System.Drawing.Point(575, 425)
        Me.BtnClrJV.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnClrJV.Name = "BtnClrJV"
        Me.BtnClrJV.Size = New System.Drawing.Size(60, 35)
        Me.BtnClrJV.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Button2
        Me.BtnClrJV.TabIndex = 113
        Me.BtnClrJV.Text = "Clear JV"
        Me.BtnClrJV.UseVisualStyleBackColor = False
        '
        'BtnViewJV
        '
        Me.BtnViewJV.BackColor = System.Drawing.Color.White
        Me.BtnViewJV.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BtnViewJV.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnViewJV.FlatAppearance.BorderSize = 2
        Me.BtnViewJV.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnViewJV.ForeColor = System.Drawing.Color.Maroon
        Me.BtnViewJV.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnViewJV.ImageKey = "(none)"
        Me.BtnViewJV.Location = New System.Drawing.Point(635, 425)
        Me.BtnViewJV.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnViewJV.Name = "BtnViewJV"
        Me.BtnViewJV.Size = New System.Drawing.Size(60, 35)
        Me.BtnViewJV.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Button2
        Me.BtnViewJV.TabIndex = 4
        Me.BtnViewJV.Text = "View JV"
        Me.BtnViewJV.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(42, 14)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(158, 15)
        Me.Label12.TabIndex = 111
        Me.Label12.Text = "Select Interest Received a/c"
        '
        'TxtIRAcc
        '
        Me.TxtIRAcc.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIRAcc.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIRAcc.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIRAcc.AllowHelp = False
        Me.TxtIRAcc.AllowsNegative = False
        Me.TxtIRAcc.AllowsSpaces = True
        Me.TxtIRAcc.AllowType = False
        Me.TxtIRAcc.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AsTyped
        Me.TxtIRAcc.BackColor = System.Drawing.Color.White
        Me.TxtIRAcc.BlankRowAdd = False
        Me.TxtIRAcc.CharCase = True
        Me.TxtIRAcc.ChkAll = Nothing
        Me.TxtIRAcc.conStr = Nothing
        Me.TxtIRAcc.DbCondition = ""
        Me.TxtIRAcc.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "GSTNO", "CLBAL", "TYPE", "SRNO"}
        Me.TxtIRAcc.DbFieldWidth = New Integer() {200, 80, 120, 100, 1, 1}
        Me.TxtIRAcc.DbGridHeadText = New String() {"Party A/c", "A/c Type", "GST No.", "Balance", "Type", "Srno"}
        Me.TxtIRAcc.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtIRAcc.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtIRAcc.DbSourceType = mySWTOOL.melraRel.DbSrcTy.AccessMDb
        Me.TxtIRAcc.DbTableName = "BALANCE"
        Me.TxtIRAcc.DecimalsPlaces = CType(0, Short)
        Me.TxtIRAcc.EnableHelpButton = False
        Me.TxtIRAcc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIRAcc.ForeColor = System.Drawing.Color.Black
        Me.TxtIRAcc.GrdHlp = Nothing
        Me.TxtIRAcc.GridAllowSorted = True
        Me.TxtIRAcc.HasParentCntrl = True
        Me.TxtIRAcc.HelpFieldName = ""
        Me.TxtIRAcc.HelpImage = Nothing
        Me.TxtIRAcc.HelpKeyField = ""
        Me.TxtIRAcc.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIRAcc.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIRAcc.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIRAcc.Location = New System.Drawing.Point(214, 11)
        Me.TxtIRAcc.MaxValue = 999999999999999.0R
        Me.TxtIRAcc.MinValue = 0.0R
        Me.TxtIRAcc.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.TitleCaseAllowed
        Me.TxtIRAcc.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.AllowDigitsOnly
        Me.TxtIRAcc.Name = "TxtIRAcc"
        Me.TxtIRAcc.OpenHelpUp = False
        Me.TxtIRAcc.PinCode = False
        Me.TxtIRAcc.ReadOnly = True
        Me.TxtIRAcc.Size = New System.Drawing.Size(534, 21)
        Me.TxtIRAcc.TabIndex = 1
        Me.TxtIRAcc.TableName = ""
        Me.TxtIRAcc.TxtSearch = Nothing
        '
        'BtnAutoJV
        '
        Me.BtnAutoJV.BackColor = System.Drawing.Color.White
        Me.BtnAutoJV.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BtnAutoJV.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnAutoJV.FlatAppearance.BorderSize = 2
        Me.BtnAutoJV.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAutoJV.ForeColor = System.Drawing.Color.Maroon
        Me.BtnAutoJV.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnAutoJV.ImageKey = "(none)"
        Me.BtnAutoJV.Location = New System.Drawing.Point(695, 425)
        Me.BtnAutoJV.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnAutoJV.Name = "BtnAutoJV"
        Me.BtnAutoJV.Size = New System.Drawing.Size(54, 35)
        Me.BtnAutoJV.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Button2
        Me.BtnAutoJV.TabIndex = 3
        Me.BtnAutoJV.Text = "Auto JV"
        Me.BtnAutoJV.UseVisualStyleBackColor = False
        '
        'DGrdLst
        '
        Me.DGrdLst.AllowUserToAddRows = False
        Me.DGrdLst.AllowUserToResizeRows = False
        Me.DGrdLst.BackgroundColor = System.Drawing.Color.Ivory
        Me.DGrdLst.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGrdLst.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgPARTYNM, Me.DgIRAmt, Me.DgIPAmt, Me.DgJvID, Me.DgAcTypeid, Me.DgSRNO})
        Me.DGrdLst.Location = New System.Drawing.Point(42, 73)
        Me.DGrdLst.MultiSelect = False
        Me.DGrdLst.Name = "DGrdLst"
        Me.DGrdLst.RowHeadersWidth = 10
        Me.DGrdLst.Size = New System.Drawing.Size(706, 348)
        Me.DGrdLst.TabIndex = 5
        '
        'DgPARTYNM
        '
        Me.DgPARTYNM.DataPropertyName = "PARTYNM"
        DataGridViewCellStyle1291.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgPARTYNM.DefaultCellStyle = DataGridViewCellStyle1291
        Me.DgPARTYNM.HeaderText = "Account Name"
        Me.DgPARTYNM.Name = "DgPARTYNM"
        Me.DgPARTYNM.ReadOnly = True
        Me.DgPARTYNM.Width = 450
        '
        'DgIRAmt
        '
        DataGridViewCellStyle1292.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgIRAmt.DefaultCellStyle = DataGridViewCellStyle1292
        Me.DgIRAmt.HeaderText = "Interest received"
        Me.DgIRAmt.Name = "DgIRAmt"
        Me.DgIRAmt.ReadOnly = True
        Me.DgIRAmt.Width = 110
        '
        'DgIPAmt
        '
        DataGridViewCellStyle1293.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgIPAmt.DefaultCellStyle = DataGridViewCellStyle1293
        Me.DgIPAmt.HeaderText = "Interest Paid"
        Me.DgIPAmt.Name = "DgIPAmt"
        Me.DgIPAmt.ReadOnly = True
        Me.DgIPAmt.Width = 110
        '
        'DgJvID
        '
        Me.DgJvID.DataPropertyName = "DEPRAC"
        Me.DgJvID.HeaderText = "JV id"
        Me.DgJvID.Name = "DgJvID"
        Me.DgJvID.ReadOnly = True
        Me.DgJvID.Visible = False
        '
        'DgAcTypeid
        '
        Me.DgAcTypeid.DataPropertyName = "TYPE"
        Me.DgAcTypeid.HeaderText = "Ac Typeid"
        Me.DgAcTypeid.Name = "DgAcTypeid"
        Me.DgAcTypeid.ReadOnly = True
        Me.DgAcTypeid.Visible = False
        '
        'DgSRNO
        '
        Me.DgSRNO.DataPropertyName = "SRNO"
        DataGridViewCellStyle1294.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgSRNO.DefaultCellStyle = DataGridViewCellStyle1294
        Me.DgSRNO.HeaderText = "Srno"
        Me.DgSRNO.Name = "DgSRNO"
        Me.DgSRNO.ReadOnly = True
        Me.DgSRNO.Visible = False
        Me.DgSRNO.Width = 5
        '
        'RINTCAL
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.btn_exit)
        Me.Controls.Add(Me.LblTitle)
        Me.Controls.Add(Me.PnlJVGrid)
        Me.Controls.Add(Me.PnlLedgAcc)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "RINTCAL"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.PnlLedgAcc.ResumeLayout(False)
        Me.PnlLedgAcc.PerformLayout()
        Me.PnlUForm.ResumeLayout(False)
        Me.PnlUEnt.ResumeLayout(False)
        Me.PnlUEnt.PerformLayout()
        Me.PnlUGrd.ResumeLayout(False)
        CType(Me.DgUForm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlClDet.ResumeLayout(False)
        Me.PnlClDet.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.PnlJVGrid.ResumeLayout(False)
        Me.PnlJVGrid.PerformLayout()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
