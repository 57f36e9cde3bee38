Namespace ValriLio
Partial Class GAdvance
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GAdvance))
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
        Me.btn_exit = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.PnlEntry = New System.Windows.Forms.Panel()
        Me.PnlExclTax = New System.Windows.Forms.Panel()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.TxtIntrTaxRt1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.TxtIntrTaxAmt1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.TxtAmtTax1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtAdvanceAc = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.TxtCessRate = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtIGSTRate = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtSGSTRate = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtCGSTRate = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.DtORDDT = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.TxtORDNO = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblORDNO = New System.Windows.Forms.Label()
        Me.LblORDDT = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CboCategory = New System.Windows.Forms.ComboBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.CboTAXES1 = New System.Windows.Forms.ComboBox()
        Me.PnlGS = New System.Windows.Forms.Panel()
        Me.TxtDescr = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.RdUnknown = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtGoodsNm = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.LblQTY = New System.Windows.Forms.Label()
        Me.TxtQTY = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.RdGd = New System.Windows.Forms.RadioButton()
        Me.LblRATE = New System.Windows.Forms.Label()
        Me.RdServ = New System.Windows.Forms.RadioButton()
        Me.TxtRATE = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblGSTRate = New System.Windows.Forms.Label()
        Me.TxtGSTRate = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblGstPrc1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LblPGstNo = New System.Windows.Forms.Label()
        Me.lblPplace = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.LblBTYPE = New System.Windows.Forms.Label()
        Me.TxtCGST = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.CboBTYPE = New System.Windows.Forms.ComboBox()
        Me.TxtSGST = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.TxtIGST = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Btnsave = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.LblBILL = New System.Windows.Forms.Label()
        Me.LblAMOUNT = New System.Windows.Forms.Label()
        Me.TxtTOTAL = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtDocNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.DtDATE = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.LblDATE = New System.Windows.Forms.Label()
        Me.LblPARTY = New System.Windows.Forms.Label()
        Me.TxtAMOUNT = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.LblDISCV = New System.Windows.Forms.Label()
        Me.TxtPartyNm = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.LblREMARK = New System.Windows.Forms.Label()
        Me.TxtRCESS = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtREMARK1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Pnlgrid = New mySWTOOL.melraRel.MyPnlDGrdLst()
        Me.BtnPrnt = New System.Windows.Forms.Button()
        Me.BtnQry = New System.Windows.Forms.Button()
        Me.lblTot = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.ChkAll = New System.Windows.Forms.CheckBox()
        Me.BtnPrintRec = New System.Windows.Forms.Button()
        Me.LblTAdvVal = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.lblTCess = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.LblTIGST = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.LblTCGST = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.LblTSGST = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.LblTaxable = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.BtnClr = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.TxtSearch = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BtnNew = New System.Windows.Forms.Button()
        Me.BtnMod = New System.Windows.Forms.Button()
        Me.BtnRem = New System.Windows.Forms.Button()
        Me.DGrdLst = New System.Windows.Forms.DataGridView()
        Me.DgMARK = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DgBTYPESTR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgDOCDATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DDgDOCDATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgDOCNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPARTYNM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgAMOUNT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgGSTRATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCGST = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgSGST = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgIGST = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgCess = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgTOTAL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPARTYCT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPARTYAREA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPAYTYPE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgBKCSNM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgREMARK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgBTYPE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgPARTY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGBCSRNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgBCLINK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgSRNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.LblAPRate = New System.Windows.Forms.Label()
        Me.CboAPRate = New System.Windows.Forms.ComboBox()
        Me.PnlEntry.SuspendLayout()
        Me.PnlExclTax.SuspendLayout()
        Me.PnlGS.SuspendLayout()
        Me.Pnlgrid.SuspendLayout()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.btn_exit.Location = New System.Drawing.Point(770, 2)
        Me.btn_exit.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_exit.Name = "btn_exit"
        Me.btn_exit.Size = New System.Drawing.Size(26, 26)
        Me.btn_exit.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Close_Window
        Me.btn_exit.TabIndex = 102
        Me.btn_exit.TabStop = False
        Me.btn_exit.Text = "X"
        Me.btn_exit.UseVisualStyleBackColor = False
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
        Me.LblTitle.TabIndex = 101
        Me.LblTitle.Text = "ADVANCE RECEIVED DETAIL"
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlEntry
        '
        Me.PnlEntry.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlEntry.Controls.Add(Me.LblAPRate)
        Me.PnlEntry.Controls.Add(Me.CboAPRate)
        Me.PnlEntry.Controls.Add(Me.PnlExclTax)
        Me.PnlEntry.Controls.Add(Me.Label3)
        Me.PnlEntry.Controls.Add(Me.TxtAdvanceAc)
        Me.PnlEntry.Controls.Add(Me.TxtCessRate)
        Me.PnlEntry.Controls.Add(Me.TxtIGSTRate)
        Me.PnlEntry.Controls.Add(Me.TxtSGSTRate)
        Me.PnlEntry.Controls.Add(Me.TxtCGSTRate)
        Me.PnlEntry.Controls.Add(Me.DtORDDT)
        Me.PnlEntry.Controls.Add(Me.TxtORDNO)
        Me.PnlEntry.Controls.Add(Me.LblORDNO)
        Me.PnlEntry.Controls.Add(Me.LblORDDT)
        Me.PnlEntry.Controls.Add(Me.Label4)
        Me.PnlEntry.Controls.Add(Me.CboCategory)
        Me.PnlEntry.Controls.Add(Me.Label64)
        Me.PnlEntry.Controls.Add(Me.CboTAXES1)
        Me.PnlEntry.Controls.Add(Me.PnlGS)
        Me.PnlEntry.Controls.Add(Me.LblGSTRate)
        Me.PnlEntry.Controls.Add(Me.TxtGSTRate)
        Me.PnlEntry.Controls.Add(Me.LblGstPrc1)
        Me.PnlEntry.Controls.Add(Me.Label6)
        Me.PnlEntry.Controls.Add(Me.Label5)
        Me.PnlEntry.Controls.Add(Me.LblPGstNo)
        Me.PnlEntry.Controls.Add(Me.lblPplace)
        Me.PnlEntry.Controls.Add(Me.Label18)
        Me.PnlEntry.Controls.Add(Me.LblBTYPE)
        Me.PnlEntry.Controls.Add(Me.TxtCGST)
        Me.PnlEntry.Controls.Add(Me.CboBTYPE)
        Me.PnlEntry.Controls.Add(Me.TxtSGST)
        Me.PnlEntry.Controls.Add(Me.Label76)
        Me.PnlEntry.Controls.Add(Me.TxtIGST)
        Me.PnlEntry.Controls.Add(Me.Label77)
        Me.PnlEntry.Controls.Add(Me.Label78)
        Me.PnlEntry.Controls.Add(Me.Btnsave)
        Me.PnlEntry.Controls.Add(Me.LblBILL)
        Me.PnlEntry.Controls.Add(Me.LblAMOUNT)
        Me.PnlEntry.Controls.Add(Me.TxtTOTAL)
        Me.PnlEntry.Controls.Add(Me.TxtDocNo)
        Me.PnlEntry.Controls.Add(Me.DtDATE)
        Me.PnlEntry.Controls.Add(Me.LblDATE)
        Me.PnlEntry.Controls.Add(Me.LblPARTY)
        Me.PnlEntry.Controls.Add(Me.TxtAMOUNT)
        Me.PnlEntry.Controls.Add(Me.LblDISCV)
        Me.PnlEntry.Controls.Add(Me.TxtPartyNm)
        Me.PnlEntry.Controls.Add(Me.LblREMARK)
        Me.PnlEntry.Controls.Add(Me.TxtRCESS)
        Me.PnlEntry.Controls.Add(Me.TxtREMARK1)
        Me.PnlEntry.Controls.Add(Me.Label16)
        Me.PnlEntry.Controls.Add(Me.Label71)
        Me.PnlEntry.Controls.Add(Me.Label73)
        Me.PnlEntry.Controls.Add(Me.Label75)
        Me.PnlEntry.Location = New System.Drawing.Point(0, 33)
        Me.PnlEntry.Name = "PnlEntry"
        Me.PnlEntry.Size = New System.Drawing.Size(800, 484)
        Me.PnlEntry.TabIndex = 104
        Me.PnlEntry.Visible = False
        '
        'PnlExclTax
        '
        Me.PnlExclTax.BackColor = System.Drawing.Color.Gainsboro
        Me.PnlExclTax.Controls.Add(Me.Label55)
        Me.PnlExclTax.Controls.Add(Me.TxtIntrTaxRt1)
        Me.PnlExclTax.Controls.Add(Me.Label66)
        Me.PnlExclTax.Controls.Add(Me.TxtIntrTaxAmt1)
        Me.PnlExclTax.Controls.Add(Me.Label54)
        Me.PnlExclTax.Controls.Add(Me.TxtAmtTax1)
        Me.PnlExclTax.Location = New System.Drawing.Point(1, 456)
        Me.PnlExclTax.Name = "PnlExclTax"
        Me.PnlExclTax.Size = New System.Drawing.Size(799, 28)
        Me.PnlExclTax.TabIndex = 384
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(45, 6)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(96, 15)
        Me.Label55.TabIndex = 307
        Me.Label55.Text = "Rate without Tax"
        '
        'TxtIntrTaxRt1
        '
        Me.TxtIntrTaxRt1.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtIntrTaxRt1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIntrTaxRt1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIntrTaxRt1.AllowHelp = False
        Me.TxtIntrTaxRt1.AllowsNegative = False
        Me.TxtIntrTaxRt1.AllowsSpaces = True
        Me.TxtIntrTaxRt1.AllowType = False
        Me.TxtIntrTaxRt1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtIntrTaxRt1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtIntrTaxRt1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIntrTaxRt1.CharCase = False
        Me.TxtIntrTaxRt1.conStr = Nothing
        Me.TxtIntrTaxRt1.DecimalsPlaces = CType(4, Short)
        Me.TxtIntrTaxRt1.Enabled = False
        Me.TxtIntrTaxRt1.EnableHelpButton = False
        Me.TxtIntrTaxRt1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIntrTaxRt1.ForeColor = System.Drawing.Color.Black
        Me.TxtIntrTaxRt1.HasParentCntrl = True
        Me.TxtIntrTaxRt1.HelpFieldName = ""
        Me.TxtIntrTaxRt1.HelpImage = Nothing
        Me.TxtIntrTaxRt1.HelpKeyField = ""
        Me.TxtIntrTaxRt1.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtIntrTaxRt1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIntrTaxRt1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIntrTaxRt1.Location = New System.Drawing.Point(155, 3)
        Me.TxtIntrTaxRt1.MaxValue = 999999999999999.0R
        Me.TxtIntrTaxRt1.MinValue = 0R
        Me.TxtIntrTaxRt1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Logic1
        Me.TxtIntrTaxRt1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Namelike
        Me.TxtIntrTaxRt1.Name = "TxtIntrTaxRt1"
        Me.TxtIntrTaxRt1.OpenHelpUp = False
        Me.TxtIntrTaxRt1.PinCode = False
        Me.TxtIntrTaxRt1.ReadOnly = True
        Me.TxtIntrTaxRt1.Size = New System.Drawing.Size(94, 21)
        Me.TxtIntrTaxRt1.TabIndex = 20
        Me.TxtIntrTaxRt1.TableName = ""
        Me.TxtIntrTaxRt1.Text = "0"
        Me.TxtIntrTaxRt1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(259, 6)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(100, 15)
        Me.Label66.TabIndex = 305
        Me.Label66.Text = "Value without Tax"
        '
        'TxtIntrTaxAmt1
        '
        Me.TxtIntrTaxAmt1.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtIntrTaxAmt1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIntrTaxAmt1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIntrTaxAmt1.AllowHelp = False
        Me.TxtIntrTaxAmt1.AllowsNegative = False
        Me.TxtIntrTaxAmt1.AllowsSpaces = True
        Me.TxtIntrTaxAmt1.AllowType = False
        Me.TxtIntrTaxAmt1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtIntrTaxAmt1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtIntrTaxAmt1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIntrTaxAmt1.CharCase = False
        Me.TxtIntrTaxAmt1.conStr = Nothing
        Me.TxtIntrTaxAmt1.DecimalsPlaces = CType(2, Short)
        Me.TxtIntrTaxAmt1.Enabled = False
        Me.TxtIntrTaxAmt1.EnableHelpButton = False
        Me.TxtIntrTaxAmt1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIntrTaxAmt1.ForeColor = System.Drawing.Color.Black
        Me.TxtIntrTaxAmt1.HasParentCntrl = True
        Me.TxtIntrTaxAmt1.HelpFieldName = ""
        Me.TxtIntrTaxAmt1.HelpImage = Nothing
        Me.TxtIntrTaxAmt1.HelpKeyField = ""
        Me.TxtIntrTaxAmt1.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtIntrTaxAmt1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIntrTaxAmt1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIntrTaxAmt1.Location = New System.Drawing.Point(367, 3)
        Me.TxtIntrTaxAmt1.MaxValue = 999999999999999.0R
        Me.TxtIntrTaxAmt1.MinValue = 0R
        Me.TxtIntrTaxAmt1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Logic1
        Me.TxtIntrTaxAmt1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Namelike
        Me.TxtIntrTaxAmt1.Name = "TxtIntrTaxAmt1"
        Me.TxtIntrTaxAmt1.OpenHelpUp = False
        Me.TxtIntrTaxAmt1.PinCode = False
        Me.TxtIntrTaxAmt1.ReadOnly = True
        Me.TxtIntrTaxAmt1.Size = New System.Drawing.Size(94, 21)
        Me.TxtIntrTaxAmt1.TabIndex = 21
        Me.TxtIntrTaxAmt1.TableName = ""
        Me.TxtIntrTaxAmt1.Text = "0"
        Me.TxtIntrTaxAmt1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(469, 6)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(83, 15)
        Me.Label54.TabIndex = 300
        Me.Label54.Text = "Value with Tax"
        '
        'TxtAmtTax1
        '
        Me.TxtAmtTax1.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtAmtTax1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAmtTax1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAmtTax1.AllowHelp = False
        Me.TxtAmtTax1.AllowsNegative = False
        Me.TxtAmtTax1.AllowsSpaces = True
        Me.TxtAmtTax1.AllowType = False
        Me.TxtAmtTax1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtAmtTax1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtAmtTax1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAmtTax1.CharCase = False
        Me.TxtAmtTax1.conStr = Nothing
        Me.TxtAmtTax1.DecimalsPlaces = CType(2, Short)
        Me.TxtAmtTax1.Enabled = False
        Me.TxtAmtTax1.EnableHelpButton = False
        Me.TxtAmtTax1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAmtTax1.ForeColor = System.Drawing.Color.Black
        Me.TxtAmtTax1.HasParentCntrl = True
        Me.TxtAmtTax1.HelpFieldName = ""
        Me.TxtAmtTax1.HelpImage = Nothing
        Me.TxtAmtTax1.HelpKeyField = ""
        Me.TxtAmtTax1.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtAmtTax1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAmtTax1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAmtTax1.Location = New System.Drawing.Point(560, 3)
        Me.TxtAmtTax1.MaxValue = 999999999999999.0R
        Me.TxtAmtTax1.MinValue = 0R
        Me.TxtAmtTax1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Logic1
        Me.TxtAmtTax1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Namelike
        Me.TxtAmtTax1.Name = "TxtAmtTax1"
        Me.TxtAmtTax1.OpenHelpUp = False
        Me.TxtAmtTax1.PinCode = False
        Me.TxtAmtTax1.ReadOnly = True
        Me.TxtAmtTax1.Size = New System.Drawing.Size(94, 21)
        Me.TxtAmtTax1.TabIndex = 22
        Me.TxtAmtTax1.TableName = ""
        Me.TxtAmtTax1.Text = "0"
        Me.TxtAmtTax1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(45, 127)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 15)
        Me.Label3.TabIndex = 383
        Me.Label3.Text = "Advance A/c"
        '
        'TxtAdvanceAc
        '
        Me.TxtAdvanceAc.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAdvanceAc.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAdvanceAc.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAdvanceAc.AllowHelp = False
        Me.TxtAdvanceAc.AllowsNegative = False
        Me.TxtAdvanceAc.AllowsSpaces = True
        Me.TxtAdvanceAc.AllowType = False
        Me.TxtAdvanceAc.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtAdvanceAc.BackColor = System.Drawing.Color.White
        Me.TxtAdvanceAc.BlankRowAdd = False
        Me.TxtAdvanceAc.CharCase = True
        Me.TxtAdvanceAc.ChkAll = Nothing
        Me.TxtAdvanceAc.conStr = Nothing
        Me.TxtAdvanceAc.DbCondition = ""
        Me.TxtAdvanceAc.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "CLBAL", "TYPE", "SRNO"}
        Me.TxtAdvanceAc.DbFieldWidth = New Integer() {250, 80, 100, 1, 1}
        Me.TxtAdvanceAc.DbGridHeadText = New String() {"Party A/c", "A/c Type", "Balance", "Type", "Srno"}
        Me.TxtAdvanceAc.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtAdvanceAc.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtAdvanceAc.DbSourceType = mySWTOOL.melraRel.DbSrcTy.DBACC
        Me.TxtAdvanceAc.DbTableName = "BALANCE"
        Me.TxtAdvanceAc.DecimalsPlaces = CType(0, Short)
        Me.TxtAdvanceAc.EnableHelpButton = False
        Me.TxtAdvanceAc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAdvanceAc.ForeColor = System.Drawing.Color.Black
        Me.TxtAdvanceAc.GrdHlp = Nothing
        Me.TxtAdvanceAc.GridAllowSorted = True
        Me.TxtAdvanceAc.HasParentCntrl = True
        Me.TxtAdvanceAc.HelpFieldName = ""
        Me.TxtAdvanceAc.HelpImage = Nothing
        Me.TxtAdvanceAc.HelpKeyField = ""
        Me.TxtAdvanceAc.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAdvanceAc.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAdvanceAc.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAdvanceAc.Location = New System.Drawing.Point(155, 124)
        Me.TxtAdvanceAc.MaxValue = 999999999999999.0R
        Me.TxtAdvanceAc.MinValue = 0R
        Me.TxtAdvanceAc.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Logic2
        Me.TxtAdvanceAc.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Namelike
        Me.TxtAdvanceAc.Name = "TxtAdvanceAc"
        Me.TxtAdvanceAc.OpenHelpUp = False
        Me.TxtAdvanceAc.PinCode = False
        Me.TxtAdvanceAc.ReadOnly = True
        Me.TxtAdvanceAc.Size = New System.Drawing.Size(483, 21)
        Me.TxtAdvanceAc.TabIndex = 5
        Me.TxtAdvanceAc.TableName = ""
        Me.TxtAdvanceAc.TxtSearch = Nothing
        '
        'TxtCessRate
        '
        Me.TxtCessRate.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCessRate.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCessRate.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCessRate.AllowHelp = False
        Me.TxtCessRate.AllowsNegative = False
        Me.TxtCessRate.AllowsSpaces = True
        Me.TxtCessRate.AllowType = False
        Me.TxtCessRate.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtCessRate.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCessRate.CharCase = False
        Me.TxtCessRate.conStr = Nothing
        Me.TxtCessRate.DecimalsPlaces = CType(2, Short)
        Me.TxtCessRate.Enabled = False
        Me.TxtCessRate.EnableHelpButton = False
        Me.TxtCessRate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCessRate.ForeColor = System.Drawing.Color.Black
        Me.TxtCessRate.HasParentCntrl = True
        Me.TxtCessRate.HelpFieldName = ""
        Me.TxtCessRate.HelpImage = Nothing
        Me.TxtCessRate.HelpKeyField = ""
        Me.TxtCessRate.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCessRate.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCessRate.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCessRate.Location = New System.Drawing.Point(89, 361)
        Me.TxtCessRate.MaxValue = 999999999999999.0R
        Me.TxtCessRate.MinValue = 0R
        Me.TxtCessRate.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Logic1
        Me.TxtCessRate.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Namelike
        Me.TxtCessRate.Name = "TxtCessRate"
        Me.TxtCessRate.OpenHelpUp = False
        Me.TxtCessRate.PinCode = False
        Me.TxtCessRate.Size = New System.Drawing.Size(44, 21)
        Me.TxtCessRate.TabIndex = 377
        Me.TxtCessRate.TableName = ""
        Me.TxtCessRate.Text = "0"
        Me.TxtCessRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtIGSTRate
        '
        Me.TxtIGSTRate.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIGSTRate.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIGSTRate.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIGSTRate.AllowHelp = False
        Me.TxtIGSTRate.AllowsNegative = False
        Me.TxtIGSTRate.AllowsSpaces = True
        Me.TxtIGSTRate.AllowType = False
        Me.TxtIGSTRate.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtIGSTRate.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIGSTRate.CharCase = False
        Me.TxtIGSTRate.conStr = Nothing
        Me.TxtIGSTRate.DecimalsPlaces = CType(2, Short)
        Me.TxtIGSTRate.Enabled = False
        Me.TxtIGSTRate.EnableHelpButton = False
        Me.TxtIGSTRate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIGSTRate.ForeColor = System.Drawing.Color.Black
        Me.TxtIGSTRate.HasParentCntrl = True
        Me.TxtIGSTRate.HelpFieldName = ""
        Me.TxtIGSTRate.HelpImage = Nothing
        Me.TxtIGSTRate.HelpKeyField = ""
        Me.TxtIGSTRate.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIGSTRate.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIGSTRate.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIGSTRate.Location = New System.Drawing.Point(89, 337)
        Me.TxtIGSTRate.MaxValue = 999999999999999.0R
        Me.TxtIGSTRate.MinValue = 0R
        Me.TxtIGSTRate.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Logic1
        Me.TxtIGSTRate.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Namelike
        Me.TxtIGSTRate.Name = "TxtIGSTRate"
        Me.TxtIGSTRate.OpenHelpUp = False
        Me.TxtIGSTRate.PinCode = False
        Me.TxtIGSTRate.Size = New System.Drawing.Size(44, 21)
        Me.TxtIGSTRate.TabIndex = 376
        Me.TxtIGSTRate.TableName = ""
        Me.TxtIGSTRate.Text = "0"
        Me.TxtIGSTRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtSGSTRate
        '
        Me.TxtSGSTRate.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSGSTRate.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSGSTRate.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSGSTRate.AllowHelp = False
        Me.TxtSGSTRate.AllowsNegative = False
        Me.TxtSGSTRate.AllowsSpaces = True
        Me.TxtSGSTRate.AllowType = False
        Me.TxtSGSTRate.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtSGSTRate.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSGSTRate.CharCase = False
        Me.TxtSGSTRate.conStr = Nothing
        Me.TxtSGSTRate.DecimalsPlaces = CType(2, Short)
        Me.TxtSGSTRate.Enabled = False
        Me.TxtSGSTRate.EnableHelpButton = False
        Me.TxtSGSTRate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSGSTRate.ForeColor = System.Drawing.Color.Black
        Me.TxtSGSTRate.HasParentCntrl = True
        Me.TxtSGSTRate.HelpFieldName = ""
        Me.TxtSGSTRate.HelpImage = Nothing
        Me.TxtSGSTRate.HelpKeyField = ""
        Me.TxtSGSTRate.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSGSTRate.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSGSTRate.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSGSTRate.Location = New System.Drawing.Point(89, 313)
        Me.TxtSGSTRate.MaxValue = 999999999999999.0R
        Me.TxtSGSTRate.MinValue = 0R
        Me.TxtSGSTRate.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Logic1
        Me.TxtSGSTRate.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Namelike
        Me.TxtSGSTRate.Name = "TxtSGSTRate"
        Me.TxtSGSTRate.OpenHelpUp = False
        Me.TxtSGSTRate.PinCode = False
        Me.TxtSGSTRate.Size = New System.Drawing.Size(44, 21)
        Me.TxtSGSTRate.TabIndex = 375
        Me.TxtSGSTRate.TableName = ""
        Me.TxtSGSTRate.Text = "0"
        Me.TxtSGSTRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCGSTRate
        '
        Me.TxtCGSTRate.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCGSTRate.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCGSTRate.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCGSTRate.AllowHelp = False
        Me.TxtCGSTRate.AllowsNegative = False
        Me.TxtCGSTRate.AllowsSpaces = True
        Me.TxtCGSTRate.AllowType = False
        Me.TxtCGSTRate.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtCGSTRate.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCGSTRate.CharCase = False
        Me.TxtCGSTRate.conStr = Nothing
        Me.TxtCGSTRate.DecimalsPlaces = CType(2, Short)
        Me.TxtCGSTRate.Enabled = False
        Me.TxtCGSTRate.EnableHelpButton = False
        Me.TxtCGSTRate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCGSTRate.ForeColor = System.Drawing.Color.Black
        Me.TxtCGSTRate.HasParentCntrl = True
        Me.TxtCGSTRate.HelpFieldName = ""
        Me.TxtCGSTRate.HelpImage = Nothing
        Me.TxtCGSTRate.HelpKeyField = ""
        Me.TxtCGSTRate.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCGSTRate.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCGSTRate.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCGSTRate.Location = New System.Drawing.Point(89, 289)
        Me.TxtCGSTRate.MaxValue = 999999999999999.0R
        Me.TxtCGSTRate.MinValue = 0R
        Me.TxtCGSTRate.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Logic1
        Me.TxtCGSTRate.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Namelike
        Me.TxtCGSTRate.Name = "TxtCGSTRate"
        Me.TxtCGSTRate.OpenHelpUp = False
        Me.TxtCGSTRate.PinCode = False
        Me.TxtCGSTRate.Size = New System.Drawing.Size(44, 21)
        Me.TxtCGSTRate.TabIndex = 374
        Me.TxtCGSTRate.TableName = ""
        Me.TxtCGSTRate.Text = "0"
        Me.TxtCGSTRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DtORDDT
        '
        Me.DtORDDT.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtORDDT.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtORDDT.ActiveForeColor = System.Drawing.Color.Red
        Me.DtORDDT.AllowBlank = True
        Me.DtORDDT.CalOnUp = False
        Me.DtORDDT.calVisible = True
        Me.DtORDDT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtORDDT.ForeColor = System.Drawing.Color.Black
        Me.DtORDDT.InActiveBackColor = System.Drawing.Color.White
        Me.DtORDDT.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        Me.DtORDDT.InActiveForeColor = System.Drawing.Color.Black
        Me.DtORDDT.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtORDDT.Location = New System.Drawing.Point(502, 9)
        Me.DtORDDT.Mask = "00/00/0000"
        Me.DtORDDT.MaxDate = New Date(CType(0, Long))
        Me.DtORDDT.MinDate = New Date(CType(0, Long))
        Me.DtORDDT.Name = "DtORDDT"
        Me.DtORDDT.ShowCalButton = True
        Me.DtORDDT.Size = New System.Drawing.Size(69, 21)
        Me.DtORDDT.TabIndex = 369
        Me.DtORDDT.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtORDDT.ToolTipText = "Invalid Date !!"
        Me.DtORDDT.ValidatingType = GetType(Date)
        '
        'TxtORDNO
        '
        Me.TxtORDNO.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtORDNO.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtORDNO.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtORDNO.AllowHelp = False
        Me.TxtORDNO.AllowsNegative = False
        Me.TxtORDNO.AllowsSpaces = True
        Me.TxtORDNO.AllowType = False
        Me.TxtORDNO.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtORDNO.CharCase = True
        Me.TxtORDNO.conStr = Nothing
        Me.TxtORDNO.DecimalsPlaces = CType(0, Short)
        Me.TxtORDNO.EnableHelpButton = False
        Me.TxtORDNO.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtORDNO.ForeColor = System.Drawing.Color.Black
        Me.TxtORDNO.HasParentCntrl = True
        Me.TxtORDNO.HelpFieldName = ""
        Me.TxtORDNO.HelpImage = Nothing
        Me.TxtORDNO.HelpKeyField = ""
        Me.TxtORDNO.InActiveBackColor = System.Drawing.Color.White
        Me.TxtORDNO.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtORDNO.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtORDNO.Location = New System.Drawing.Point(502, 34)
        Me.TxtORDNO.MaxValue = 999999999999999.0R
        Me.TxtORDNO.MinValue = 0R
        Me.TxtORDNO.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Logic2
        Me.TxtORDNO.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Namelike
        Me.TxtORDNO.Name = "TxtORDNO"
        Me.TxtORDNO.OpenHelpUp = False
        Me.TxtORDNO.PinCode = False
        Me.TxtORDNO.Size = New System.Drawing.Size(162, 21)
        Me.TxtORDNO.TabIndex = 370
        Me.TxtORDNO.TableName = ""
        '
        'LblORDNO
        '
        Me.LblORDNO.AutoSize = True
        Me.LblORDNO.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblORDNO.Location = New System.Drawing.Point(430, 37)
        Me.LblORDNO.Name = "LblORDNO"
        Me.LblORDNO.Size = New System.Drawing.Size(48, 15)
        Me.LblORDNO.TabIndex = 372
        Me.LblORDNO.Text = "Order #"
        '
        'LblORDDT
        '
        Me.LblORDDT.AutoSize = True
        Me.LblORDDT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblORDDT.Location = New System.Drawing.Point(430, 12)
        Me.LblORDDT.Name = "LblORDDT"
        Me.LblORDDT.Size = New System.Drawing.Size(65, 15)
        Me.LblORDDT.TabIndex = 371
        Me.LblORDDT.Text = "Order date"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(271, 387)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 15)
        Me.Label4.TabIndex = 368
        Me.Label4.Text = "Category"
        '
        'CboCategory
        '
        Me.CboCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboCategory.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboCategory.FormattingEnabled = True
        Me.CboCategory.Items.AddRange(New Object() {"None", "Reverse Charge", "TCS", "TDS"})
        Me.CboCategory.Location = New System.Drawing.Point(330, 383)
        Me.CboCategory.Name = "CboCategory"
        Me.CboCategory.Size = New System.Drawing.Size(132, 23)
        Me.CboCategory.TabIndex = 16
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(271, 268)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(39, 15)
        Me.Label64.TabIndex = 366
        Me.Label64.Text = "Taxes"
        '
        'CboTAXES1
        '
        Me.CboTAXES1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboTAXES1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboTAXES1.FormattingEnabled = True
        Me.CboTAXES1.Items.AddRange(New Object() {"Internal", "External"})
        Me.CboTAXES1.Location = New System.Drawing.Point(330, 264)
        Me.CboTAXES1.Name = "CboTAXES1"
        Me.CboTAXES1.Size = New System.Drawing.Size(102, 23)
        Me.CboTAXES1.TabIndex = 10
        '
        'PnlGS
        '
        Me.PnlGS.BackColor = System.Drawing.Color.Gainsboro
        Me.PnlGS.Controls.Add(Me.TxtDescr)
        Me.PnlGS.Controls.Add(Me.RdUnknown)
        Me.PnlGS.Controls.Add(Me.Label2)
        Me.PnlGS.Controls.Add(Me.TxtGoodsNm)
        Me.PnlGS.Controls.Add(Me.LblQTY)
        Me.PnlGS.Controls.Add(Me.TxtQTY)
        Me.PnlGS.Controls.Add(Me.RdGd)
        Me.PnlGS.Controls.Add(Me.LblRATE)
        Me.PnlGS.Controls.Add(Me.RdServ)
        Me.PnlGS.Controls.Add(Me.TxtRATE)
        Me.PnlGS.Location = New System.Drawing.Point(44, 149)
        Me.PnlGS.Name = "PnlGS"
        Me.PnlGS.Size = New System.Drawing.Size(624, 85)
        Me.PnlGS.TabIndex = 7
        Me.PnlGS.TabStop = True
        '
        'TxtDescr
        '
        Me.TxtDescr.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtDescr.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDescr.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtDescr.AllowHelp = False
        Me.TxtDescr.AllowsNegative = False
        Me.TxtDescr.AllowsSpaces = True
        Me.TxtDescr.AllowType = False
        Me.TxtDescr.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtDescr.CharCase = True
        Me.TxtDescr.conStr = Nothing
        Me.TxtDescr.DecimalsPlaces = CType(0, Short)
        Me.TxtDescr.EnableHelpButton = False
        Me.TxtDescr.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDescr.ForeColor = System.Drawing.Color.Black
        Me.TxtDescr.HasParentCntrl = True
        Me.TxtDescr.HelpFieldName = ""
        Me.TxtDescr.HelpImage = Nothing
        Me.TxtDescr.HelpKeyField = ""
        Me.TxtDescr.InActiveBackColor = System.Drawing.Color.White
        Me.TxtDescr.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDescr.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtDescr.Location = New System.Drawing.Point(95, 31)
        Me.TxtDescr.MaxLength = 100
        Me.TxtDescr.MaxValue = 999999999999999.0R
        Me.TxtDescr.MinValue = 0R
        Me.TxtDescr.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Logic2
        Me.TxtDescr.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Namelike
        Me.TxtDescr.Name = "TxtDescr"
        Me.TxtDescr.OpenHelpUp = False
        Me.TxtDescr.PinCode = False
        Me.TxtDescr.Size = New System.Drawing.Size(471, 21)
        Me.TxtDescr.TabIndex = 4
        Me.TxtDescr.TableName = ""
        Me.TxtDescr.Visible = False
        '
        'RdUnknown
        '
        Me.RdUnknown.AutoSize = True
        Me.RdUnknown.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdUnknown.Location = New System.Drawing.Point(171, 8)
        Me.RdUnknown.Name = "RdUnknown"
        Me.RdUnknown.Size = New System.Drawing.Size(77, 19)
        Me.RdUnknown.TabIndex = 3
        Me.RdUnknown.Text = "Unknown"
        Me.RdUnknown.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(14, 34)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 15)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "Description"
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
        Me.TxtGoodsNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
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
        Me.TxtGoodsNm.DbSourceType = mySWTOOL.melraRel.DbSrcTy.DBGOOD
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
        Me.TxtGoodsNm.Location = New System.Drawing.Point(95, 31)
        Me.TxtGoodsNm.MaxLength = 100
        Me.TxtGoodsNm.MaxValue = 999999999999999.0R
        Me.TxtGoodsNm.MinValue = 0R
        Me.TxtGoodsNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Logic2
        Me.TxtGoodsNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Namelike
        Me.TxtGoodsNm.Name = "TxtGoodsNm"
        Me.TxtGoodsNm.OpenHelpUp = False
        Me.TxtGoodsNm.PinCode = False
        Me.TxtGoodsNm.ReadOnly = True
        Me.TxtGoodsNm.Size = New System.Drawing.Size(515, 21)
        Me.TxtGoodsNm.TabIndex = 4
        Me.TxtGoodsNm.TableName = ""
        Me.TxtGoodsNm.TxtSearch = Nothing
        '
        'LblQTY
        '
        Me.LblQTY.AutoSize = True
        Me.LblQTY.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblQTY.Location = New System.Drawing.Point(14, 59)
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
        Me.TxtQTY.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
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
        Me.TxtQTY.Location = New System.Drawing.Point(95, 56)
        Me.TxtQTY.MaxValue = 999999999999999.0R
        Me.TxtQTY.MinValue = 0R
        Me.TxtQTY.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Logic1
        Me.TxtQTY.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Namelike
        Me.TxtQTY.Name = "TxtQTY"
        Me.TxtQTY.OpenHelpUp = False
        Me.TxtQTY.PinCode = False
        Me.TxtQTY.Size = New System.Drawing.Size(102, 21)
        Me.TxtQTY.TabIndex = 5
        Me.TxtQTY.TableName = ""
        Me.TxtQTY.Text = "0"
        Me.TxtQTY.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RdGd
        '
        Me.RdGd.AutoSize = True
        Me.RdGd.Checked = True
        Me.RdGd.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdGd.Location = New System.Drawing.Point(14, 8)
        Me.RdGd.Name = "RdGd"
        Me.RdGd.Size = New System.Drawing.Size(62, 19)
        Me.RdGd.TabIndex = 1
        Me.RdGd.TabStop = True
        Me.RdGd.Text = "Goods"
        Me.RdGd.UseVisualStyleBackColor = True
        '
        'LblRATE
        '
        Me.LblRATE.AutoSize = True
        Me.LblRATE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRATE.Location = New System.Drawing.Point(208, 59)
        Me.LblRATE.Name = "LblRATE"
        Me.LblRATE.Size = New System.Drawing.Size(33, 15)
        Me.LblRATE.TabIndex = 20
        Me.LblRATE.Text = "Rate"
        '
        'RdServ
        '
        Me.RdServ.AutoSize = True
        Me.RdServ.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdServ.Location = New System.Drawing.Point(90, 8)
        Me.RdServ.Name = "RdServ"
        Me.RdServ.Size = New System.Drawing.Size(72, 19)
        Me.RdServ.TabIndex = 2
        Me.RdServ.Text = "Services"
        Me.RdServ.UseVisualStyleBackColor = True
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
        Me.TxtRATE.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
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
        Me.TxtRATE.Location = New System.Drawing.Point(246, 56)
        Me.TxtRATE.MaxValue = 999999999999999.0R
        Me.TxtRATE.MinValue = 0R
        Me.TxtRATE.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Logic1
        Me.TxtRATE.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Namelike
        Me.TxtRATE.Name = "TxtRATE"
        Me.TxtRATE.OpenHelpUp = False
        Me.TxtRATE.PinCode = False
        Me.TxtRATE.Size = New System.Drawing.Size(102, 21)
        Me.TxtRATE.TabIndex = 6
        Me.TxtRATE.TableName = ""
        Me.TxtRATE.Text = "0"
        Me.TxtRATE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblGSTRate
        '
        Me.LblGSTRate.AutoSize = True
        Me.LblGSTRate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGSTRate.ForeColor = System.Drawing.Color.Black
        Me.LblGSTRate.Location = New System.Drawing.Point(45, 241)
        Me.LblGSTRate.Name = "LblGSTRate"
        Me.LblGSTRate.Size = New System.Drawing.Size(60, 15)
        Me.LblGSTRate.TabIndex = 362
        Me.LblGSTRate.Text = "GST Rate"
        '
        'TxtGSTRate
        '
        Me.TxtGSTRate.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtGSTRate.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGSTRate.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtGSTRate.AllowHelp = False
        Me.TxtGSTRate.AllowsNegative = False
        Me.TxtGSTRate.AllowsSpaces = True
        Me.TxtGSTRate.AllowType = False
        Me.TxtGSTRate.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtGSTRate.BackColor = System.Drawing.Color.White
        Me.TxtGSTRate.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtGSTRate.CharCase = False
        Me.TxtGSTRate.conStr = Nothing
        Me.TxtGSTRate.DecimalsPlaces = CType(2, Short)
        Me.TxtGSTRate.EnableHelpButton = False
        Me.TxtGSTRate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGSTRate.ForeColor = System.Drawing.Color.Black
        Me.TxtGSTRate.HasParentCntrl = True
        Me.TxtGSTRate.HelpFieldName = ""
        Me.TxtGSTRate.HelpImage = Nothing
        Me.TxtGSTRate.HelpKeyField = ""
        Me.TxtGSTRate.InActiveBackColor = System.Drawing.Color.White
        Me.TxtGSTRate.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtGSTRate.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtGSTRate.Location = New System.Drawing.Point(155, 238)
        Me.TxtGSTRate.MaxLength = 5
        Me.TxtGSTRate.MaxValue = 999999999999999.0R
        Me.TxtGSTRate.MinValue = 0R
        Me.TxtGSTRate.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Logic1
        Me.TxtGSTRate.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Namelike
        Me.TxtGSTRate.Name = "TxtGSTRate"
        Me.TxtGSTRate.OpenHelpUp = False
        Me.TxtGSTRate.PinCode = False
        Me.TxtGSTRate.Size = New System.Drawing.Size(41, 21)
        Me.TxtGSTRate.TabIndex = 8
        Me.TxtGSTRate.TableName = ""
        Me.TxtGSTRate.Text = "0"
        Me.TxtGSTRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblGstPrc1
        '
        Me.LblGstPrc1.AutoSize = True
        Me.LblGstPrc1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGstPrc1.ForeColor = System.Drawing.Color.Black
        Me.LblGstPrc1.Location = New System.Drawing.Point(198, 241)
        Me.LblGstPrc1.Name = "LblGstPrc1"
        Me.LblGstPrc1.Size = New System.Drawing.Size(18, 15)
        Me.LblGstPrc1.TabIndex = 361
        Me.LblGstPrc1.Text = "%"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(366, 104)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(90, 15)
        Me.Label6.TabIndex = 345
        Me.Label6.Text = "Place of supply"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(45, 104)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 15)
        Me.Label5.TabIndex = 344
        Me.Label5.Text = "GST No."
        '
        'LblPGstNo
        '
        Me.LblPGstNo.BackColor = System.Drawing.Color.White
        Me.LblPGstNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPGstNo.ForeColor = System.Drawing.Color.Maroon
        Me.LblPGstNo.Location = New System.Drawing.Point(155, 101)
        Me.LblPGstNo.Name = "LblPGstNo"
        Me.LblPGstNo.Size = New System.Drawing.Size(204, 21)
        Me.LblPGstNo.TabIndex = 343
        Me.LblPGstNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPplace
        '
        Me.lblPplace.BackColor = System.Drawing.Color.White
        Me.lblPplace.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPplace.ForeColor = System.Drawing.Color.Maroon
        Me.lblPplace.Location = New System.Drawing.Point(462, 101)
        Me.lblPplace.Name = "lblPplace"
        Me.lblPplace.Size = New System.Drawing.Size(176, 21)
        Me.lblPplace.TabIndex = 342
        Me.lblPplace.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(45, 364)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(37, 15)
        Me.Label18.TabIndex = 332
        Me.Label18.Text = "Cess"
        '
        'LblBTYPE
        '
        Me.LblBTYPE.AutoSize = True
        Me.LblBTYPE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBTYPE.Location = New System.Drawing.Point(45, 54)
        Me.LblBTYPE.Name = "LblBTYPE"
        Me.LblBTYPE.Size = New System.Drawing.Size(72, 15)
        Me.LblBTYPE.TabIndex = 116
        Me.LblBTYPE.Text = "Supply Type"
        '
        'TxtCGST
        '
        Me.TxtCGST.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCGST.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCGST.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCGST.AllowHelp = False
        Me.TxtCGST.AllowsNegative = False
        Me.TxtCGST.AllowsSpaces = True
        Me.TxtCGST.AllowType = False
        Me.TxtCGST.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtCGST.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCGST.CharCase = False
        Me.TxtCGST.conStr = Nothing
        Me.TxtCGST.DecimalsPlaces = CType(2, Short)
        Me.TxtCGST.EnableHelpButton = False
        Me.TxtCGST.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCGST.ForeColor = System.Drawing.Color.Black
        Me.TxtCGST.HasParentCntrl = True
        Me.TxtCGST.HelpFieldName = ""
        Me.TxtCGST.HelpImage = Nothing
        Me.TxtCGST.HelpKeyField = ""
        Me.TxtCGST.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCGST.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCGST.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCGST.Location = New System.Drawing.Point(155, 288)
        Me.TxtCGST.MaxValue = 999999999999999.0R
        Me.TxtCGST.MinValue = 0R
        Me.TxtCGST.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Logic1
        Me.TxtCGST.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Namelike
        Me.TxtCGST.Name = "TxtCGST"
        Me.TxtCGST.OpenHelpUp = False
        Me.TxtCGST.PinCode = False
        Me.TxtCGST.Size = New System.Drawing.Size(103, 22)
        Me.TxtCGST.TabIndex = 11
        Me.TxtCGST.TableName = ""
        Me.TxtCGST.Text = "0"
        Me.TxtCGST.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CboBTYPE
        '
        Me.CboBTYPE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboBTYPE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboBTYPE.FormattingEnabled = True
        Me.CboBTYPE.Items.AddRange(New Object() {"IntraState", "InterState"})
        Me.CboBTYPE.Location = New System.Drawing.Point(155, 50)
        Me.CboBTYPE.Name = "CboBTYPE"
        Me.CboBTYPE.Size = New System.Drawing.Size(108, 23)
        Me.CboBTYPE.TabIndex = 3
        '
        'TxtSGST
        '
        Me.TxtSGST.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtSGST.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSGST.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtSGST.AllowHelp = False
        Me.TxtSGST.AllowsNegative = False
        Me.TxtSGST.AllowsSpaces = True
        Me.TxtSGST.AllowType = False
        Me.TxtSGST.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtSGST.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSGST.CharCase = False
        Me.TxtSGST.conStr = Nothing
        Me.TxtSGST.DecimalsPlaces = CType(2, Short)
        Me.TxtSGST.EnableHelpButton = False
        Me.TxtSGST.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSGST.ForeColor = System.Drawing.Color.Black
        Me.TxtSGST.HasParentCntrl = True
        Me.TxtSGST.HelpFieldName = ""
        Me.TxtSGST.HelpImage = Nothing
        Me.TxtSGST.HelpKeyField = ""
        Me.TxtSGST.InActiveBackColor = System.Drawing.Color.White
        Me.TxtSGST.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSGST.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtSGST.Location = New System.Drawing.Point(155, 312)
        Me.TxtSGST.MaxValue = 999999999999999.0R
        Me.TxtSGST.MinValue = 0R
        Me.TxtSGST.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Logic1
        Me.TxtSGST.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Namelike
        Me.TxtSGST.Name = "TxtSGST"
        Me.TxtSGST.OpenHelpUp = False
        Me.TxtSGST.PinCode = False
        Me.TxtSGST.Size = New System.Drawing.Size(103, 22)
        Me.TxtSGST.TabIndex = 12
        Me.TxtSGST.TableName = ""
        Me.TxtSGST.Text = "0"
        Me.TxtSGST.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.Location = New System.Drawing.Point(45, 343)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(34, 15)
        Me.Label76.TabIndex = 328
        Me.Label76.Text = "IGST"
        '
        'TxtIGST
        '
        Me.TxtIGST.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtIGST.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIGST.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtIGST.AllowHelp = False
        Me.TxtIGST.AllowsNegative = False
        Me.TxtIGST.AllowsSpaces = True
        Me.TxtIGST.AllowType = False
        Me.TxtIGST.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtIGST.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIGST.CharCase = False
        Me.TxtIGST.conStr = Nothing
        Me.TxtIGST.DecimalsPlaces = CType(2, Short)
        Me.TxtIGST.EnableHelpButton = False
        Me.TxtIGST.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIGST.ForeColor = System.Drawing.Color.Black
        Me.TxtIGST.HasParentCntrl = True
        Me.TxtIGST.HelpFieldName = ""
        Me.TxtIGST.HelpImage = Nothing
        Me.TxtIGST.HelpKeyField = ""
        Me.TxtIGST.InActiveBackColor = System.Drawing.Color.White
        Me.TxtIGST.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtIGST.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtIGST.Location = New System.Drawing.Point(155, 336)
        Me.TxtIGST.MaxValue = 999999999999999.0R
        Me.TxtIGST.MinValue = 0R
        Me.TxtIGST.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Logic1
        Me.TxtIGST.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Namelike
        Me.TxtIGST.Name = "TxtIGST"
        Me.TxtIGST.OpenHelpUp = False
        Me.TxtIGST.PinCode = False
        Me.TxtIGST.Size = New System.Drawing.Size(103, 22)
        Me.TxtIGST.TabIndex = 13
        Me.TxtIGST.TableName = ""
        Me.TxtIGST.Text = "0"
        Me.TxtIGST.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.Location = New System.Drawing.Point(45, 316)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(39, 15)
        Me.Label77.TabIndex = 327
        Me.Label77.Text = "SGST"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.Location = New System.Drawing.Point(45, 292)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(40, 15)
        Me.Label78.TabIndex = 326
        Me.Label78.Text = "CGST"
        '
        'Btnsave
        '
        Me.Btnsave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btnsave.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.Btnsave.FlatAppearance.BorderSize = 2
        Me.Btnsave.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btnsave.ForeColor = System.Drawing.Color.Maroon
        Me.Btnsave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btnsave.ImageKey = "(none)"
        Me.Btnsave.Location = New System.Drawing.Point(684, 411)
        Me.Btnsave.Margin = New System.Windows.Forms.Padding(0)
        Me.Btnsave.Name = "Btnsave"
        Me.Btnsave.Size = New System.Drawing.Size(87, 45)
        Me.Btnsave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Close_Window
        Me.Btnsave.TabIndex = 34
        Me.Btnsave.Text = "Save" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F10"
        Me.Btnsave.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Btnsave.UseVisualStyleBackColor = False
        '
        'LblBILL
        '
        Me.LblBILL.AutoSize = True
        Me.LblBILL.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBILL.Location = New System.Drawing.Point(45, 31)
        Me.LblBILL.Name = "LblBILL"
        Me.LblBILL.Size = New System.Drawing.Size(90, 15)
        Me.LblBILL.TabIndex = 6
        Me.LblBILL.Text = "Document No#"
        '
        'LblAMOUNT
        '
        Me.LblAMOUNT.AutoSize = True
        Me.LblAMOUNT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAMOUNT.Location = New System.Drawing.Point(45, 387)
        Me.LblAMOUNT.Name = "LblAMOUNT"
        Me.LblAMOUNT.Size = New System.Drawing.Size(66, 15)
        Me.LblAMOUNT.TabIndex = 10
        Me.LblAMOUNT.Text = "Total Value"
        '
        'TxtTOTAL
        '
        Me.TxtTOTAL.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtTOTAL.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTOTAL.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtTOTAL.AllowHelp = False
        Me.TxtTOTAL.AllowsNegative = False
        Me.TxtTOTAL.AllowsSpaces = True
        Me.TxtTOTAL.AllowType = False
        Me.TxtTOTAL.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtTOTAL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtTOTAL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtTOTAL.CharCase = False
        Me.TxtTOTAL.conStr = Nothing
        Me.TxtTOTAL.DecimalsPlaces = CType(2, Short)
        Me.TxtTOTAL.Enabled = False
        Me.TxtTOTAL.EnableHelpButton = False
        Me.TxtTOTAL.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTOTAL.ForeColor = System.Drawing.Color.Black
        Me.TxtTOTAL.HasParentCntrl = True
        Me.TxtTOTAL.HelpFieldName = ""
        Me.TxtTOTAL.HelpImage = Nothing
        Me.TxtTOTAL.HelpKeyField = ""
        Me.TxtTOTAL.InActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtTOTAL.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtTOTAL.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtTOTAL.Location = New System.Drawing.Point(155, 383)
        Me.TxtTOTAL.MaxValue = 999999999999999.0R
        Me.TxtTOTAL.MinValue = 0R
        Me.TxtTOTAL.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Logic1
        Me.TxtTOTAL.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Namelike
        Me.TxtTOTAL.Name = "TxtTOTAL"
        Me.TxtTOTAL.OpenHelpUp = False
        Me.TxtTOTAL.PinCode = False
        Me.TxtTOTAL.Size = New System.Drawing.Size(103, 22)
        Me.TxtTOTAL.TabIndex = 15
        Me.TxtTOTAL.TableName = ""
        Me.TxtTOTAL.Text = "0"
        Me.TxtTOTAL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtDocNo
        '
        Me.TxtDocNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtDocNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDocNo.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtDocNo.AllowHelp = False
        Me.TxtDocNo.AllowsNegative = False
        Me.TxtDocNo.AllowsSpaces = True
        Me.TxtDocNo.AllowType = False
        Me.TxtDocNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtDocNo.CharCase = True
        Me.TxtDocNo.conStr = Nothing
        Me.TxtDocNo.DecimalsPlaces = CType(0, Short)
        Me.TxtDocNo.EnableHelpButton = False
        Me.TxtDocNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDocNo.ForeColor = System.Drawing.Color.Black
        Me.TxtDocNo.HasParentCntrl = True
        Me.TxtDocNo.HelpFieldName = ""
        Me.TxtDocNo.HelpImage = Nothing
        Me.TxtDocNo.HelpKeyField = ""
        Me.TxtDocNo.InActiveBackColor = System.Drawing.Color.White
        Me.TxtDocNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDocNo.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtDocNo.Location = New System.Drawing.Point(155, 27)
        Me.TxtDocNo.MaxValue = 999999999999999.0R
        Me.TxtDocNo.MinValue = 0R
        Me.TxtDocNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Logic2
        Me.TxtDocNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Namelike
        Me.TxtDocNo.Name = "TxtDocNo"
        Me.TxtDocNo.OpenHelpUp = False
        Me.TxtDocNo.PinCode = False
        Me.TxtDocNo.Size = New System.Drawing.Size(108, 21)
        Me.TxtDocNo.TabIndex = 2
        Me.TxtDocNo.TableName = ""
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
        Me.DtDATE.Location = New System.Drawing.Point(155, 4)
        Me.DtDATE.Mask = "00/00/0000"
        Me.DtDATE.MaxDate = New Date(CType(0, Long))
        Me.DtDATE.MinDate = New Date(CType(0, Long))
        Me.DtDATE.Name = "DtDATE"
        Me.DtDATE.ShowCalButton = True
        Me.DtDATE.Size = New System.Drawing.Size(69, 21)
        Me.DtDATE.TabIndex = 1
        Me.DtDATE.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtDATE.ToolTipText = "Invalid Date !!"
        Me.DtDATE.ValidatingType = GetType(Date)
        '
        'LblDATE
        '
        Me.LblDATE.AutoSize = True
        Me.LblDATE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDATE.Location = New System.Drawing.Point(45, 7)
        Me.LblDATE.Name = "LblDATE"
        Me.LblDATE.Size = New System.Drawing.Size(93, 15)
        Me.LblDATE.TabIndex = 4
        Me.LblDATE.Text = "Document Date"
        '
        'LblPARTY
        '
        Me.LblPARTY.AutoSize = True
        Me.LblPARTY.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPARTY.Location = New System.Drawing.Point(45, 79)
        Me.LblPARTY.Name = "LblPARTY"
        Me.LblPARTY.Size = New System.Drawing.Size(34, 15)
        Me.LblPARTY.TabIndex = 8
        Me.LblPARTY.Text = "Party"
        '
        'TxtAMOUNT
        '
        Me.TxtAMOUNT.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAMOUNT.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAMOUNT.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAMOUNT.AllowHelp = False
        Me.TxtAMOUNT.AllowsNegative = False
        Me.TxtAMOUNT.AllowsSpaces = True
        Me.TxtAMOUNT.AllowType = False
        Me.TxtAMOUNT.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtAMOUNT.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAMOUNT.CharCase = False
        Me.TxtAMOUNT.conStr = Nothing
        Me.TxtAMOUNT.DecimalsPlaces = CType(2, Short)
        Me.TxtAMOUNT.EnableHelpButton = False
        Me.TxtAMOUNT.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAMOUNT.ForeColor = System.Drawing.Color.Black
        Me.TxtAMOUNT.HasParentCntrl = True
        Me.TxtAMOUNT.HelpFieldName = ""
        Me.TxtAMOUNT.HelpImage = Nothing
        Me.TxtAMOUNT.HelpKeyField = ""
        Me.TxtAMOUNT.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAMOUNT.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAMOUNT.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAMOUNT.Location = New System.Drawing.Point(155, 264)
        Me.TxtAMOUNT.MaxValue = 999999999999999.0R
        Me.TxtAMOUNT.MinValue = 0R
        Me.TxtAMOUNT.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Logic1
        Me.TxtAMOUNT.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Namelike
        Me.TxtAMOUNT.Name = "TxtAMOUNT"
        Me.TxtAMOUNT.OpenHelpUp = False
        Me.TxtAMOUNT.PinCode = False
        Me.TxtAMOUNT.Size = New System.Drawing.Size(103, 22)
        Me.TxtAMOUNT.TabIndex = 9
        Me.TxtAMOUNT.TableName = ""
        Me.TxtAMOUNT.Text = "0"
        Me.TxtAMOUNT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblDISCV
        '
        Me.LblDISCV.AutoSize = True
        Me.LblDISCV.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDISCV.Location = New System.Drawing.Point(45, 268)
        Me.LblDISCV.Name = "LblDISCV"
        Me.LblDISCV.Size = New System.Drawing.Size(86, 15)
        Me.LblDISCV.TabIndex = 114
        Me.LblDISCV.Text = "Advance Value"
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
        Me.TxtPartyNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtPartyNm.BackColor = System.Drawing.Color.White
        Me.TxtPartyNm.BlankRowAdd = False
        Me.TxtPartyNm.CharCase = True
        Me.TxtPartyNm.ChkAll = Nothing
        Me.TxtPartyNm.conStr = Nothing
        Me.TxtPartyNm.DbCondition = ""
        Me.TxtPartyNm.DbFieldNames = New String() {"PARTYNM", "PARTYPTY", "GSTNO", "CLBAL", "TYPE", "SRNO"}
        Me.TxtPartyNm.DbFieldWidth = New Integer() {250, 80, 120, 100, 1, 1}
        Me.TxtPartyNm.DbGridHeadText = New String() {"Party A/c", "A/c Type", "GST No.", "Balance", "Type", "Srno"}
        Me.TxtPartyNm.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtPartyNm.DbSourceFile = "ACCYEAR.mdb"
        Me.TxtPartyNm.DbSourceType = mySWTOOL.melraRel.DbSrcTy.DBACC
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
        Me.TxtPartyNm.Location = New System.Drawing.Point(155, 76)
        Me.TxtPartyNm.MaxValue = 999999999999999.0R
        Me.TxtPartyNm.MinValue = 0R
        Me.TxtPartyNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Logic2
        Me.TxtPartyNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Namelike
        Me.TxtPartyNm.Name = "TxtPartyNm"
        Me.TxtPartyNm.OpenHelpUp = False
        Me.TxtPartyNm.PinCode = False
        Me.TxtPartyNm.ReadOnly = True
        Me.TxtPartyNm.Size = New System.Drawing.Size(483, 21)
        Me.TxtPartyNm.TabIndex = 4
        Me.TxtPartyNm.TableName = ""
        Me.TxtPartyNm.TxtSearch = Nothing
        '
        'LblREMARK
        '
        Me.LblREMARK.AutoSize = True
        Me.LblREMARK.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblREMARK.Location = New System.Drawing.Point(45, 407)
        Me.LblREMARK.Name = "LblREMARK"
        Me.LblREMARK.Size = New System.Drawing.Size(51, 15)
        Me.LblREMARK.TabIndex = 12
        Me.LblREMARK.Text = "Remark"
        '
        'TxtRCESS
        '
        Me.TxtRCESS.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtRCESS.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRCESS.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtRCESS.AllowHelp = False
        Me.TxtRCESS.AllowsNegative = False
        Me.TxtRCESS.AllowsSpaces = True
        Me.TxtRCESS.AllowType = False
        Me.TxtRCESS.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtRCESS.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtRCESS.CharCase = False
        Me.TxtRCESS.conStr = Nothing
        Me.TxtRCESS.DecimalsPlaces = CType(2, Short)
        Me.TxtRCESS.EnableHelpButton = False
        Me.TxtRCESS.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRCESS.ForeColor = System.Drawing.Color.Black
        Me.TxtRCESS.HasParentCntrl = True
        Me.TxtRCESS.HelpFieldName = ""
        Me.TxtRCESS.HelpImage = Nothing
        Me.TxtRCESS.HelpKeyField = ""
        Me.TxtRCESS.InActiveBackColor = System.Drawing.Color.White
        Me.TxtRCESS.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtRCESS.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtRCESS.Location = New System.Drawing.Point(155, 360)
        Me.TxtRCESS.MaxValue = 999999999999999.0R
        Me.TxtRCESS.MinValue = 0R
        Me.TxtRCESS.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Logic1
        Me.TxtRCESS.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Namelike
        Me.TxtRCESS.Name = "TxtRCESS"
        Me.TxtRCESS.OpenHelpUp = False
        Me.TxtRCESS.PinCode = False
        Me.TxtRCESS.Size = New System.Drawing.Size(103, 22)
        Me.TxtRCESS.TabIndex = 14
        Me.TxtRCESS.TableName = ""
        Me.TxtRCESS.Text = "0"
        Me.TxtRCESS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtREMARK1
        '
        Me.TxtREMARK1.ActiveBackColor = System.Drawing.Color.White
        Me.TxtREMARK1.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtREMARK1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtREMARK1.AllowHelp = False
        Me.TxtREMARK1.AllowsNegative = False
        Me.TxtREMARK1.AllowsSpaces = True
        Me.TxtREMARK1.AllowType = False
        Me.TxtREMARK1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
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
        Me.TxtREMARK1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtREMARK1.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtREMARK1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtREMARK1.Location = New System.Drawing.Point(155, 407)
        Me.TxtREMARK1.MaxValue = 999999999999999.0R
        Me.TxtREMARK1.MinValue = 0R
        Me.TxtREMARK1.Multiline = True
        Me.TxtREMARK1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Logic2
        Me.TxtREMARK1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Namelike
        Me.TxtREMARK1.Name = "TxtREMARK1"
        Me.TxtREMARK1.OpenHelpUp = False
        Me.TxtREMARK1.PinCode = False
        Me.TxtREMARK1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtREMARK1.Size = New System.Drawing.Size(483, 41)
        Me.TxtREMARK1.TabIndex = 17
        Me.TxtREMARK1.TableName = ""
        Me.TxtREMARK1.TabStop = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(134, 364)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(18, 15)
        Me.Label16.TabIndex = 381
        Me.Label16.Text = "%"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(134, 340)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(18, 15)
        Me.Label71.TabIndex = 380
        Me.Label71.Text = "%"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(134, 316)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(18, 15)
        Me.Label73.TabIndex = 379
        Me.Label73.Text = "%"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(134, 292)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(18, 15)
        Me.Label75.TabIndex = 378
        Me.Label75.Text = "%"
        '
        'Pnlgrid
        '
        Me.Pnlgrid.BackColor = System.Drawing.Color.Gainsboro
        Me.Pnlgrid.BtnPrnt = Me.BtnPrnt
        Me.Pnlgrid.BtnQry = Me.BtnQry
        Me.Pnlgrid.Controls.Add(Me.lblTot)
        Me.Pnlgrid.Controls.Add(Me.Label106)
        Me.Pnlgrid.Controls.Add(Me.ChkAll)
        Me.Pnlgrid.Controls.Add(Me.BtnPrintRec)
        Me.Pnlgrid.Controls.Add(Me.LblTAdvVal)
        Me.Pnlgrid.Controls.Add(Me.Label27)
        Me.Pnlgrid.Controls.Add(Me.lblTCess)
        Me.Pnlgrid.Controls.Add(Me.Label30)
        Me.Pnlgrid.Controls.Add(Me.LblTIGST)
        Me.Pnlgrid.Controls.Add(Me.Label28)
        Me.Pnlgrid.Controls.Add(Me.LblTCGST)
        Me.Pnlgrid.Controls.Add(Me.Label21)
        Me.Pnlgrid.Controls.Add(Me.LblTSGST)
        Me.Pnlgrid.Controls.Add(Me.Label17)
        Me.Pnlgrid.Controls.Add(Me.LblTaxable)
        Me.Pnlgrid.Controls.Add(Me.Label11)
        Me.Pnlgrid.Controls.Add(Me.BtnClr)
        Me.Pnlgrid.Controls.Add(Me.TxtSearch)
        Me.Pnlgrid.Controls.Add(Me.Label1)
        Me.Pnlgrid.Controls.Add(Me.BtnNew)
        Me.Pnlgrid.Controls.Add(Me.BtnMod)
        Me.Pnlgrid.Controls.Add(Me.BtnRem)
        Me.Pnlgrid.Controls.Add(Me.BtnQry)
        Me.Pnlgrid.Controls.Add(Me.BtnPrnt)
        Me.Pnlgrid.Controls.Add(Me.DGrdLst)
        Me.Pnlgrid.Controls.Add(Me.Label7)
        Me.Pnlgrid.DbFieldNames = Nothing
        Me.Pnlgrid.DbPassword = ""
        Me.Pnlgrid.DbSourceFile = "E:\SmartAcc\SmartAcc\bin\Debug\DATA\1\2011\ACCYEAR.Mdb"
        Me.Pnlgrid.DbSourceType = mySWTOOL.melraRel.DbSrcTy.DBACC
        Me.Pnlgrid.DbTableName = "GADVANCE"
        Me.Pnlgrid.DesignChngOn = False
        Me.Pnlgrid.DGrdLst = Me.DGrdLst
        Me.Pnlgrid.Location = New System.Drawing.Point(0, 33)
        Me.Pnlgrid.Name = "Pnlgrid"
        Me.Pnlgrid.SetDbFldToQry = False
        Me.Pnlgrid.Size = New System.Drawing.Size(800, 484)
        Me.Pnlgrid.TabIndex = 105
        Me.Pnlgrid.TxtSearch = Me.TxtSearch
        '
        'BtnPrnt
        '
        Me.BtnPrnt.BackColor = System.Drawing.Color.White
        Me.BtnPrnt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPrnt.Image = CType(resources.GetObject("BtnPrnt.Image"), System.Drawing.Image)
        Me.BtnPrnt.Location = New System.Drawing.Point(721, 399)
        Me.BtnPrnt.Name = "BtnPrnt"
        Me.BtnPrnt.Size = New System.Drawing.Size(75, 40)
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
        Me.BtnQry.Location = New System.Drawing.Point(642, 399)
        Me.BtnQry.Name = "BtnQry"
        Me.BtnQry.Size = New System.Drawing.Size(75, 40)
        Me.BtnQry.TabIndex = 6
        Me.BtnQry.Text = "F9" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Query"
        Me.BtnQry.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnQry.UseVisualStyleBackColor = False
        '
        'lblTot
        '
        Me.lblTot.BackColor = System.Drawing.Color.White
        Me.lblTot.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTot.Location = New System.Drawing.Point(152, 419)
        Me.lblTot.Name = "lblTot"
        Me.lblTot.Size = New System.Drawing.Size(43, 16)
        Me.lblTot.TabIndex = 422
        Me.lblTot.Text = "0"
        Me.lblTot.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label106
        '
        Me.Label106.BackColor = System.Drawing.Color.Gainsboro
        Me.Label106.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.Location = New System.Drawing.Point(152, 402)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(50, 15)
        Me.Label106.TabIndex = 421
        Me.Label106.Text = "Count"
        Me.Label106.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ChkAll
        '
        Me.ChkAll.AutoSize = True
        Me.ChkAll.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkAll.Location = New System.Drawing.Point(5, 422)
        Me.ChkAll.Name = "ChkAll"
        Me.ChkAll.Size = New System.Drawing.Size(75, 19)
        Me.ChkAll.TabIndex = 278
        Me.ChkAll.Text = "Select All"
        Me.ChkAll.UseVisualStyleBackColor = True
        '
        'BtnPrintRec
        '
        Me.BtnPrintRec.AutoSize = True
        Me.BtnPrintRec.BackColor = System.Drawing.Color.White
        Me.BtnPrintRec.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPrintRec.Image = CType(resources.GetObject("BtnPrintRec.Image"), System.Drawing.Image)
        Me.BtnPrintRec.Location = New System.Drawing.Point(315, 399)
        Me.BtnPrintRec.Name = "BtnPrintRec"
        Me.BtnPrintRec.Size = New System.Drawing.Size(80, 40)
        Me.BtnPrintRec.TabIndex = 47
        Me.BtnPrintRec.Text = "PRINT" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " Receipt"
        Me.BtnPrintRec.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnPrintRec.UseVisualStyleBackColor = False
        '
        'LblTAdvVal
        '
        Me.LblTAdvVal.BackColor = System.Drawing.Color.Gainsboro
        Me.LblTAdvVal.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTAdvVal.Location = New System.Drawing.Point(654, 465)
        Me.LblTAdvVal.Name = "LblTAdvVal"
        Me.LblTAdvVal.Size = New System.Drawing.Size(108, 15)
        Me.LblTAdvVal.TabIndex = 46
        Me.LblTAdvVal.Text = "0"
        Me.LblTAdvVal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label27.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(729, 448)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(33, 15)
        Me.Label27.TabIndex = 45
        Me.Label27.Text = "Total"
        '
        'lblTCess
        '
        Me.lblTCess.BackColor = System.Drawing.Color.Gainsboro
        Me.lblTCess.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTCess.Location = New System.Drawing.Point(530, 465)
        Me.lblTCess.Name = "lblTCess"
        Me.lblTCess.Size = New System.Drawing.Size(108, 15)
        Me.lblTCess.TabIndex = 44
        Me.lblTCess.Text = "0"
        Me.lblTCess.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(601, 448)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(37, 15)
        Me.Label30.TabIndex = 43
        Me.Label30.Text = "Cess"
        '
        'LblTIGST
        '
        Me.LblTIGST.BackColor = System.Drawing.Color.Gainsboro
        Me.LblTIGST.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTIGST.Location = New System.Drawing.Point(406, 465)
        Me.LblTIGST.Name = "LblTIGST"
        Me.LblTIGST.Size = New System.Drawing.Size(108, 15)
        Me.LblTIGST.TabIndex = 42
        Me.LblTIGST.Text = "0"
        Me.LblTIGST.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label28.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(480, 448)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(34, 15)
        Me.Label28.TabIndex = 41
        Me.Label28.Text = "IGST"
        '
        'LblTCGST
        '
        Me.LblTCGST.BackColor = System.Drawing.Color.Gainsboro
        Me.LblTCGST.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTCGST.Location = New System.Drawing.Point(282, 465)
        Me.LblTCGST.Name = "LblTCGST"
        Me.LblTCGST.Size = New System.Drawing.Size(108, 15)
        Me.LblTCGST.TabIndex = 40
        Me.LblTCGST.Text = "0"
        Me.LblTCGST.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label21.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(350, 448)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(40, 15)
        Me.Label21.TabIndex = 39
        Me.Label21.Text = "CGST"
        '
        'LblTSGST
        '
        Me.LblTSGST.BackColor = System.Drawing.Color.Gainsboro
        Me.LblTSGST.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTSGST.Location = New System.Drawing.Point(158, 465)
        Me.LblTSGST.Name = "LblTSGST"
        Me.LblTSGST.Size = New System.Drawing.Size(108, 15)
        Me.LblTSGST.TabIndex = 38
        Me.LblTSGST.Text = "0"
        Me.LblTSGST.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(227, 448)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(39, 15)
        Me.Label17.TabIndex = 37
        Me.Label17.Text = "SGST"
        '
        'LblTaxable
        '
        Me.LblTaxable.BackColor = System.Drawing.Color.Gainsboro
        Me.LblTaxable.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTaxable.Location = New System.Drawing.Point(34, 465)
        Me.LblTaxable.Name = "LblTaxable"
        Me.LblTaxable.Size = New System.Drawing.Size(108, 15)
        Me.LblTaxable.TabIndex = 36
        Me.LblTaxable.Text = "0"
        Me.LblTaxable.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(89, 448)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(53, 15)
        Me.Label11.TabIndex = 35
        Me.Label11.Text = "Advance"
        '
        'BtnClr
        '
        Me.BtnClr.BackColor = System.Drawing.Color.White
        Me.BtnClr.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnClr.FlatAppearance.BorderSize = 2
        Me.BtnClr.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClr.ForeColor = System.Drawing.Color.Black
        Me.BtnClr.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnClr.ImageKey = "(none)"
        Me.BtnClr.Location = New System.Drawing.Point(236, 399)
        Me.BtnClr.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnClr.Name = "BtnClr"
        Me.BtnClr.Size = New System.Drawing.Size(75, 40)
        Me.BtnClr.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Close_Window
        Me.BtnClr.TabIndex = 12
        Me.BtnClr.Text = "Clearance" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SPACEBAR"
        Me.BtnClr.UseVisualStyleBackColor = False
        '
        'TxtSearch
        '
        Me.TxtSearch.Location = New System.Drawing.Point(49, 399)
        Me.TxtSearch.Name = "TxtSearch"
        Me.TxtSearch.Size = New System.Drawing.Size(69, 20)
        Me.TxtSearch.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(2, 403)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Search"
        '
        'BtnNew
        '
        Me.BtnNew.BackColor = System.Drawing.Color.White
        Me.BtnNew.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNew.Image = CType(resources.GetObject("BtnNew.Image"), System.Drawing.Image)
        Me.BtnNew.Location = New System.Drawing.Point(399, 399)
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(75, 40)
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
        Me.BtnMod.Location = New System.Drawing.Point(478, 399)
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
        Me.BtnRem.Location = New System.Drawing.Point(557, 399)
        Me.BtnRem.Name = "BtnRem"
        Me.BtnRem.Size = New System.Drawing.Size(81, 40)
        Me.BtnRem.TabIndex = 5
        Me.BtnRem.Text = "F4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Remove"
        Me.BtnRem.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnRem.UseVisualStyleBackColor = False
        '
        'DGrdLst
        '
        Me.DGrdLst.AllowUserToAddRows = False
        Me.DGrdLst.AllowUserToResizeRows = False
        Me.DGrdLst.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DGrdLst.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgMARK, Me.DgBTYPESTR, Me.DgDOCDATE, Me.DDgDOCDATE, Me.DgDOCNO, Me.DgPARTYNM, Me.DgAMOUNT, Me.DgGSTRATE, Me.DgCGST, Me.DgSGST, Me.DgIGST, Me.DgCess, Me.DgTOTAL, Me.DgPARTYCT, Me.DgPARTYAREA, Me.DgPAYTYPE, Me.DgBKCSNM, Me.DgREMARK, Me.DgBTYPE, Me.DgPARTY, Me.DGBCSRNO, Me.DgBCLINK, Me.DgSRNO})
        Me.DGrdLst.Location = New System.Drawing.Point(1, -1)
        Me.DGrdLst.MultiSelect = False
        Me.DGrdLst.Name = "DGrdLst"
        Me.DGrdLst.RowHeadersWidth = 10
        Me.DGrdLst.Size = New System.Drawing.Size(796, 397)
        Me.DGrdLst.TabIndex = 0
        '
        'DgMARK
        '
        Me.DgMARK.DataPropertyName = "MARK"
        Me.DgMARK.HeaderText = "S"
        Me.DgMARK.Name = "DgMARK"
        Me.DgMARK.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DgMARK.Width = 30
        '
        'DgBTYPESTR
        '
        Me.DgBTYPESTR.DataPropertyName = "BTYPESTR"
        Me.DgBTYPESTR.HeaderText = "S/I"
        Me.DgBTYPESTR.Name = "DgBTYPESTR"
        Me.DgBTYPESTR.ReadOnly = True
        Me.DgBTYPESTR.Width = 30
        '
        'DgDOCDATE
        '
        Me.DgDOCDATE.DataPropertyName = "DOCDATE"
        Me.DgDOCDATE.HeaderText = "Date"
        Me.DgDOCDATE.Name = "DgDOCDATE"
        Me.DgDOCDATE.ReadOnly = True
        Me.DgDOCDATE.Visible = False
        Me.DgDOCDATE.Width = 75
        '
        'DDgDOCDATE
        '
        Me.DDgDOCDATE.DataPropertyName = "DDOCDATE"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.Format = "dd/MM/yyyy"
        Me.DDgDOCDATE.DefaultCellStyle = DataGridViewCellStyle1
        Me.DDgDOCDATE.HeaderText = "Date"
        Me.DDgDOCDATE.Name = "DDgDOCDATE"
        Me.DDgDOCDATE.ReadOnly = True
        Me.DDgDOCDATE.Width = 75
        '
        'DgDOCNO
        '
        Me.DgDOCNO.DataPropertyName = "DOCNO"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgDOCNO.DefaultCellStyle = DataGridViewCellStyle2
        Me.DgDOCNO.HeaderText = "Document No."
        Me.DgDOCNO.Name = "DgDOCNO"
        Me.DgDOCNO.ReadOnly = True
        '
        'DgPARTYNM
        '
        Me.DgPARTYNM.DataPropertyName = "PARTYNM"
        Me.DgPARTYNM.HeaderText = "Customer"
        Me.DgPARTYNM.Name = "DgPARTYNM"
        Me.DgPARTYNM.ReadOnly = True
        '
        'DgAMOUNT
        '
        Me.DgAMOUNT.DataPropertyName = "AMOUNT"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgAMOUNT.DefaultCellStyle = DataGridViewCellStyle3
        Me.DgAMOUNT.HeaderText = "Value"
        Me.DgAMOUNT.Name = "DgAMOUNT"
        Me.DgAMOUNT.ReadOnly = True
        '
        'DgGSTRATE
        '
        Me.DgGSTRATE.DataPropertyName = "GSTRATE"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgGSTRATE.DefaultCellStyle = DataGridViewCellStyle4
        Me.DgGSTRATE.HeaderText = "GST @"
        Me.DgGSTRATE.Name = "DgGSTRATE"
        Me.DgGSTRATE.ReadOnly = True
        Me.DgGSTRATE.Width = 50
        '
        'DgCGST
        '
        Me.DgCGST.DataPropertyName = "CAMT"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgCGST.DefaultCellStyle = DataGridViewCellStyle5
        Me.DgCGST.HeaderText = "CGST"
        Me.DgCGST.Name = "DgCGST"
        Me.DgCGST.ReadOnly = True
        Me.DgCGST.Width = 80
        '
        'DgSGST
        '
        Me.DgSGST.DataPropertyName = "SAMT"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgSGST.DefaultCellStyle = DataGridViewCellStyle6
        Me.DgSGST.HeaderText = "SGST"
        Me.DgSGST.Name = "DgSGST"
        Me.DgSGST.ReadOnly = True
        Me.DgSGST.Width = 80
        '
        'DgIGST
        '
        Me.DgIGST.DataPropertyName = "IAMT"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgIGST.DefaultCellStyle = DataGridViewCellStyle7
        Me.DgIGST.HeaderText = "IGST"
        Me.DgIGST.Name = "DgIGST"
        Me.DgIGST.ReadOnly = True
        Me.DgIGST.Width = 80
        '
        'DgCess
        '
        Me.DgCess.DataPropertyName = "CESS"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgCess.DefaultCellStyle = DataGridViewCellStyle8
        Me.DgCess.HeaderText = "Cess"
        Me.DgCess.Name = "DgCess"
        Me.DgCess.ReadOnly = True
        Me.DgCess.Width = 80
        '
        'DgTOTAL
        '
        Me.DgTOTAL.DataPropertyName = "TOTAL"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgTOTAL.DefaultCellStyle = DataGridViewCellStyle9
        Me.DgTOTAL.HeaderText = "Total"
        Me.DgTOTAL.Name = "DgTOTAL"
        Me.DgTOTAL.ReadOnly = True
        Me.DgTOTAL.Width = 80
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
        'DgPAYTYPE
        '
        Me.DgPAYTYPE.DataPropertyName = "PAYTYPE"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DgPAYTYPE.DefaultCellStyle = DataGridViewCellStyle10
        Me.DgPAYTYPE.HeaderText = "B/C"
        Me.DgPAYTYPE.Name = "DgPAYTYPE"
        Me.DgPAYTYPE.ReadOnly = True
        Me.DgPAYTYPE.Width = 30
        '
        'DgBKCSNM
        '
        Me.DgBKCSNM.DataPropertyName = "BKCSNM"
        Me.DgBKCSNM.HeaderText = "Bank/Cash A/c"
        Me.DgBKCSNM.Name = "DgBKCSNM"
        Me.DgBKCSNM.ReadOnly = True
        '
        'DgREMARK
        '
        Me.DgREMARK.DataPropertyName = "REMARK"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgREMARK.DefaultCellStyle = DataGridViewCellStyle11
        Me.DgREMARK.HeaderText = "Remark"
        Me.DgREMARK.Name = "DgREMARK"
        Me.DgREMARK.ReadOnly = True
        '
        'DgBTYPE
        '
        Me.DgBTYPE.DataPropertyName = "BTYPE"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgBTYPE.DefaultCellStyle = DataGridViewCellStyle12
        Me.DgBTYPE.HeaderText = "BType"
        Me.DgBTYPE.Name = "DgBTYPE"
        Me.DgBTYPE.ReadOnly = True
        Me.DgBTYPE.Width = 5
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
        'DGBCSRNO
        '
        Me.DGBCSRNO.DataPropertyName = "BCSRNO"
        Me.DGBCSRNO.HeaderText = "BCSrno"
        Me.DGBCSRNO.Name = "DGBCSRNO"
        Me.DGBCSRNO.ReadOnly = True
        Me.DGBCSRNO.Width = 5
        '
        'DgBCLINK
        '
        Me.DgBCLINK.DataPropertyName = "BCLINK"
        Me.DgBCLINK.HeaderText = "BCLINK"
        Me.DgBCLINK.Name = "DgBCLINK"
        Me.DgBCLINK.ReadOnly = True
        Me.DgBCLINK.Width = 5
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
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(-2, 445)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(800, 38)
        Me.Label7.TabIndex = 50
        '
        'LblAPRate
        '
        Me.LblAPRate.AutoSize = True
        Me.LblAPRate.Location = New System.Drawing.Point(544, 269)
        Me.LblAPRate.Name = "LblAPRate"
        Me.LblAPRate.Size = New System.Drawing.Size(57, 13)
        Me.LblAPRate.TabIndex = 542
        Me.LblAPRate.Text = "Appl. Rate"
        Me.LblAPRate.Visible = False
        '
        'CboAPRate
        '
        Me.CboAPRate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboAPRate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboAPRate.FormattingEnabled = True
        Me.CboAPRate.Items.AddRange(New Object() {"", "65"})
        Me.CboAPRate.Location = New System.Drawing.Point(606, 264)
        Me.CboAPRate.Name = "CboAPRate"
        Me.CboAPRate.Size = New System.Drawing.Size(58, 23)
        Me.CboAPRate.TabIndex = 541
        Me.CboAPRate.Visible = False
        '
        'GAdvance
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.btn_exit)
        Me.Controls.Add(Me.LblTitle)
        Me.Controls.Add(Me.PnlEntry)
        Me.Controls.Add(Me.Pnlgrid)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "GAdvance"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "GAdvance"
        Me.PnlEntry.ResumeLayout(False)
        Me.PnlEntry.PerformLayout()
        Me.PnlExclTax.ResumeLayout(False)
        Me.PnlExclTax.PerformLayout()
        Me.PnlGS.ResumeLayout(False)
        Me.PnlGS.PerformLayout()
        Me.Pnlgrid.ResumeLayout(False)
        Me.Pnlgrid.PerformLayout()
        CType(Me.DGrdLst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
