Namespace ValriLio
Partial Class PrintOpt
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PrintOpt))
        Me.PnlPrnSel = New System.Windows.Forms.Panel()
        Me.rdPDF = New System.Windows.Forms.RadioButton()
        Me.rdWord = New System.Windows.Forms.RadioButton()
        Me.ChkDefStup = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.BtnExt = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.BtnGnrt = New System.Windows.Forms.Button()
        Me.RdDos = New System.Windows.Forms.RadioButton()
        Me.RdWin = New System.Windows.Forms.RadioButton()
        Me.RdSpec = New System.Windows.Forms.RadioButton()
        Me.PgBar1 = New System.Windows.Forms.ProgressBar()
        Me.LblWait = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.OptBlank = New System.Windows.Forms.RadioButton()
        Me.OptNil = New System.Windows.Forms.RadioButton()
        Me.OptZero = New System.Windows.Forms.RadioButton()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.PnlPrnSet = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TxtWinLeft = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtPgLen = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtWinTop = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ChkPrntChr = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.PnlSel = New System.Windows.Forms.Panel()
        Me.PdfView = New System.Windows.Forms.RadioButton()
        Me.WordView = New System.Windows.Forms.RadioButton()
        Me.OptExport = New System.Windows.Forms.RadioButton()
        Me.OptBack = New System.Windows.Forms.RadioButton()
        Me.OptCopy = New System.Windows.Forms.RadioButton()
        Me.OptPrint = New System.Windows.Forms.RadioButton()
        Me.OptEmail = New System.Windows.Forms.RadioButton()
        Me.OptView = New System.Windows.Forms.RadioButton()
        Me.CmbFlTy = New System.Windows.Forms.ComboBox()
        Me.LblFlName = New System.Windows.Forms.Label()
        Me.PnlWnPrntSt = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TxtPgTo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtPgFrom = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.RdAllPg = New System.Windows.Forms.RadioButton()
        Me.RdOddPg = New System.Windows.Forms.RadioButton()
        Me.RdEvenPg = New System.Windows.Forms.RadioButton()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.RdSelPg = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TxtOthPrnt = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.RdOther = New System.Windows.Forms.RadioButton()
        Me.RdLpt1 = New System.Windows.Forms.RadioButton()
        Me.TxtNCopy = New System.Windows.Forms.NumericUpDown()
        Me.BtnWnBack = New System.Windows.Forms.Button()
        Me.TxtPrntName = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.BrnWnPrnt = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.PnlDosView = New System.Windows.Forms.Panel()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.BtnDosBack = New System.Windows.Forms.Button()
        Me.RtbDosView = New System.Windows.Forms.RichTextBox()
        Me.PnlSpcPrnt = New System.Windows.Forms.Panel()
        Me.btneMail = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.BtnSpPrint = New System.Windows.Forms.Button()
        Me.BtnSpPageSet = New System.Windows.Forms.Button()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.LblSpFileLoc = New System.Windows.Forms.Label()
        Me.BtnSaveHtm = New System.Windows.Forms.Button()
        Me.btnPrintPrev = New System.Windows.Forms.Button()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.BtnViewBack = New System.Windows.Forms.Button()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.PnlMain = New System.Windows.Forms.Panel()
        Me.lblHead = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.PnlFile = New System.Windows.Forms.Panel()
        Me.CmbExtn = New System.Windows.Forms.ComboBox()
        Me.TxtCrtBy = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.BtnFlBack = New System.Windows.Forms.Button()
        Me.BtnFlSave = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TxtDesc1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TxtFlNm = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.PnlGBill = New System.Windows.Forms.Panel()
        Me.chkHfPgUnitPrn = New System.Windows.Forms.CheckBox()
        Me.chkAgentCopy = New System.Windows.Forms.CheckBox()
        Me.CboCustInv = New System.Windows.Forms.ComboBox()
        Me.ChkChalPrint = New System.Windows.Forms.CheckBox()
        Me.ChkHalf2Copy = New System.Windows.Forms.CheckBox()
        Me.txtUDNo = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.btnSetup = New System.Windows.Forms.Button()
        Me.ChkPrintDue = New System.Windows.Forms.CheckBox()
        Me.chkGRem = New System.Windows.Forms.CheckBox()
        Me.ChkPTaxOpt = New System.Windows.Forms.CheckBox()
        Me.ChkBank = New System.Windows.Forms.CheckBox()
        Me.txtAdjLn = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.chkRem = New System.Windows.Forms.CheckBox()
        Me.chkGDet = New System.Windows.Forms.CheckBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.LblTotInv = New System.Windows.Forms.Label()
        Me.ChkTripl = New System.Windows.Forms.CheckBox()
        Me.ChkDupl = New System.Windows.Forms.CheckBox()
        Me.ChkOrg = New System.Windows.Forms.CheckBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.CboInvType = New System.Windows.Forms.ComboBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.PnlEmail = New System.Windows.Forms.Panel()
        Me.btnPreview = New System.Windows.Forms.Button()
        Me.BtnHelp = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.BtnEmailBack = New System.Windows.Forms.Button()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txtFrom = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.TxtCC = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.TxtAttach = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.BtnSendMail = New System.Windows.Forms.Button()
        Me.TxtEmailSub = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.TxtEmailDesc = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.WebBrowser2 = New System.Windows.Forms.WebBrowser()
        Me.Preview = New System.Windows.Forms.PrintPreviewDialog()
        Me.PnlPrnSel.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.PnlPrnSet.SuspendLayout()
        Me.PnlSel.SuspendLayout()
        Me.PnlWnPrntSt.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.TxtNCopy, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlDosView.SuspendLayout()
        Me.PnlSpcPrnt.SuspendLayout()
        Me.PnlMain.SuspendLayout()
        Me.PnlFile.SuspendLayout()
        Me.PnlGBill.SuspendLayout()
        Me.PnlEmail.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnlPrnSel
        '
        Me.PnlPrnSel.BackColor = System.Drawing.Color.White
        Me.PnlPrnSel.Controls.Add(Me.rdPDF)
        Me.PnlPrnSel.Controls.Add(Me.rdWord)
        Me.PnlPrnSel.Controls.Add(Me.ChkDefStup)
        Me.PnlPrnSel.Controls.Add(Me.Label1)
        Me.PnlPrnSel.Controls.Add(Me.Label16)
        Me.PnlPrnSel.Controls.Add(Me.Label17)
        Me.PnlPrnSel.Controls.Add(Me.BtnExt)
        Me.PnlPrnSel.Controls.Add(Me.Label15)
        Me.PnlPrnSel.Controls.Add(Me.BtnGnrt)
        Me.PnlPrnSel.Controls.Add(Me.RdDos)
        Me.PnlPrnSel.Controls.Add(Me.RdWin)
        Me.PnlPrnSel.Controls.Add(Me.RdSpec)
        Me.PnlPrnSel.Controls.Add(Me.PgBar1)
        Me.PnlPrnSel.Controls.Add(Me.LblWait)
        Me.PnlPrnSel.Controls.Add(Me.Panel3)
        Me.PnlPrnSel.Controls.Add(Me.PnlPrnSet)
        Me.PnlPrnSel.Controls.Add(Me.Label19)
        Me.PnlPrnSel.Location = New System.Drawing.Point(222, 138)
        Me.PnlPrnSel.Name = "PnlPrnSel"
        Me.PnlPrnSel.Size = New System.Drawing.Size(369, 371)
        Me.PnlPrnSel.TabIndex = 0
        '
        'rdPDF
        '
        Me.rdPDF.AutoSize = True
        Me.rdPDF.BackColor = System.Drawing.Color.WhiteSmoke
        Me.rdPDF.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdPDF.Location = New System.Drawing.Point(73, 115)
        Me.rdPDF.Name = "rdPDF"
        Me.rdPDF.Size = New System.Drawing.Size(52, 20)
        Me.rdPDF.TabIndex = 263
        Me.rdPDF.Text = "PDF"
        Me.rdPDF.UseVisualStyleBackColor = False
        Me.rdPDF.Visible = False
        '
        'rdWord
        '
        Me.rdWord.AutoSize = True
        Me.rdWord.BackColor = System.Drawing.Color.WhiteSmoke
        Me.rdWord.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdWord.Location = New System.Drawing.Point(73, 91)
        Me.rdWord.Name = "rdWord"
        Me.rdWord.Size = New System.Drawing.Size(67, 20)
        Me.rdWord.TabIndex = 262
        Me.rdWord.Text = "WORD"
        Me.rdWord.UseVisualStyleBackColor = False
        Me.rdWord.Visible = False
        '
        'ChkDefStup
        '
        Me.ChkDefStup.AutoSize = True
        Me.ChkDefStup.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkDefStup.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ChkDefStup.Location = New System.Drawing.Point(141, 267)
        Me.ChkDefStup.Name = "ChkDefStup"
        Me.ChkDefStup.Size = New System.Drawing.Size(175, 18)
        Me.ChkDefStup.TabIndex = 261
        Me.ChkDefStup.Text = "SET AS DEFAULT PRINT SETUP"
        Me.ChkDefStup.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkDefStup.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Gainsboro
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(47, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(273, 22)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "PRINT FORMAT"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label16.Location = New System.Drawing.Point(154, 67)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(144, 13)
        Me.Label16.TabIndex = 258
        Me.Label16.Text = "(Inkjet/Deskjet/Laser Printer)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label17.Location = New System.Drawing.Point(167, 162)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(144, 13)
        Me.Label17.TabIndex = 257
        Me.Label17.Text = "(Inkjet/Deskjet/Laser Printer)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label17.Visible = False
        '
        'BtnExt
        '
        Me.BtnExt.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnExt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExt.ForeColor = System.Drawing.Color.Black
        Me.BtnExt.Location = New System.Drawing.Point(47, 289)
        Me.BtnExt.Name = "BtnExt"
        Me.BtnExt.Size = New System.Drawing.Size(53, 53)
        Me.BtnExt.TabIndex = 10
        Me.BtnExt.Text = "F6" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Back"
        Me.BtnExt.UseVisualStyleBackColor = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label15.Location = New System.Drawing.Point(167, 145)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(131, 13)
        Me.Label15.TabIndex = 255
        Me.Label15.Text = "(for Dot Matrix Printer only)"
        Me.Label15.Visible = False
        '
        'BtnGnrt
        '
        Me.BtnGnrt.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.BtnGnrt.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGnrt.ForeColor = System.Drawing.Color.Black
        Me.BtnGnrt.Location = New System.Drawing.Point(188, 289)
        Me.BtnGnrt.Name = "BtnGnrt"
        Me.BtnGnrt.Size = New System.Drawing.Size(131, 53)
        Me.BtnGnrt.TabIndex = 9
        Me.BtnGnrt.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "GENERATE"
        Me.BtnGnrt.UseVisualStyleBackColor = False
        '
        'RdDos
        '
        Me.RdDos.AutoSize = True
        Me.RdDos.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RdDos.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdDos.Location = New System.Drawing.Point(69, 141)
        Me.RdDos.Name = "RdDos"
        Me.RdDos.Size = New System.Drawing.Size(54, 20)
        Me.RdDos.TabIndex = 1
        Me.RdDos.Text = "DOS"
        Me.RdDos.UseVisualStyleBackColor = False
        Me.RdDos.Visible = False
        '
        'RdWin
        '
        Me.RdWin.AutoSize = True
        Me.RdWin.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RdWin.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdWin.Location = New System.Drawing.Point(69, 158)
        Me.RdWin.Name = "RdWin"
        Me.RdWin.Size = New System.Drawing.Size(83, 20)
        Me.RdWin.TabIndex = 2
        Me.RdWin.Text = "WINDOW"
        Me.RdWin.UseVisualStyleBackColor = False
        Me.RdWin.Visible = False
        '
        'RdSpec
        '
        Me.RdSpec.AutoSize = True
        Me.RdSpec.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RdSpec.Checked = True
        Me.RdSpec.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdSpec.Location = New System.Drawing.Point(73, 65)
        Me.RdSpec.Name = "RdSpec"
        Me.RdSpec.Size = New System.Drawing.Size(81, 20)
        Me.RdSpec.TabIndex = 3
        Me.RdSpec.TabStop = True
        Me.RdSpec.Text = "SPECIAL"
        Me.RdSpec.UseVisualStyleBackColor = False
        '
        'PgBar1
        '
        Me.PgBar1.BackColor = System.Drawing.Color.Yellow
        Me.PgBar1.Location = New System.Drawing.Point(3, 308)
        Me.PgBar1.Name = "PgBar1"
        Me.PgBar1.Size = New System.Drawing.Size(362, 22)
        Me.PgBar1.Step = 1
        Me.PgBar1.TabIndex = 2
        Me.PgBar1.Visible = False
        '
        'LblWait
        '
        Me.LblWait.BackColor = System.Drawing.Color.White
        Me.LblWait.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWait.ForeColor = System.Drawing.Color.Red
        Me.LblWait.Location = New System.Drawing.Point(3, 289)
        Me.LblWait.Name = "LblWait"
        Me.LblWait.Size = New System.Drawing.Size(362, 56)
        Me.LblWait.TabIndex = 260
        Me.LblWait.Text = "... PLEASE WAIT ..."
        Me.LblWait.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblWait.Visible = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel3.Controls.Add(Me.OptBlank)
        Me.Panel3.Controls.Add(Me.OptNil)
        Me.Panel3.Controls.Add(Me.OptZero)
        Me.Panel3.Controls.Add(Me.Label34)
        Me.Panel3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel3.Location = New System.Drawing.Point(47, 182)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(274, 83)
        Me.Panel3.TabIndex = 4
        Me.Panel3.Visible = False
        '
        'OptBlank
        '
        Me.OptBlank.AutoSize = True
        Me.OptBlank.BackColor = System.Drawing.Color.WhiteSmoke
        Me.OptBlank.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptBlank.Location = New System.Drawing.Point(170, 36)
        Me.OptBlank.Name = "OptBlank"
        Me.OptBlank.Size = New System.Drawing.Size(79, 20)
        Me.OptBlank.TabIndex = 263
        Me.OptBlank.Text = "As Blank"
        Me.OptBlank.UseVisualStyleBackColor = False
        '
        'OptNil
        '
        Me.OptNil.AutoSize = True
        Me.OptNil.BackColor = System.Drawing.Color.WhiteSmoke
        Me.OptNil.Checked = True
        Me.OptNil.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptNil.Location = New System.Drawing.Point(98, 36)
        Me.OptNil.Name = "OptNil"
        Me.OptNil.Size = New System.Drawing.Size(73, 20)
        Me.OptNil.TabIndex = 261
        Me.OptNil.TabStop = True
        Me.OptNil.Text = "As ' Nil '"
        Me.OptNil.UseVisualStyleBackColor = False
        '
        'OptZero
        '
        Me.OptZero.AutoSize = True
        Me.OptZero.BackColor = System.Drawing.Color.WhiteSmoke
        Me.OptZero.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptZero.Location = New System.Drawing.Point(27, 36)
        Me.OptZero.Name = "OptZero"
        Me.OptZero.Size = New System.Drawing.Size(65, 20)
        Me.OptZero.TabIndex = 260
        Me.OptZero.Text = "As ' 0 '"
        Me.OptZero.UseVisualStyleBackColor = False
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.Gainsboro
        Me.Label34.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label34.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Maroon
        Me.Label34.Location = New System.Drawing.Point(0, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(274, 22)
        Me.Label34.TabIndex = 259
        Me.Label34.Text = "ZERO VALUE FORMAT"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlPrnSet
        '
        Me.PnlPrnSet.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlPrnSet.Controls.Add(Me.Label18)
        Me.PnlPrnSet.Controls.Add(Me.Label22)
        Me.PnlPrnSet.Controls.Add(Me.TxtWinLeft)
        Me.PnlPrnSet.Controls.Add(Me.TxtPgLen)
        Me.PnlPrnSet.Controls.Add(Me.TxtWinTop)
        Me.PnlPrnSet.Controls.Add(Me.Label8)
        Me.PnlPrnSet.Controls.Add(Me.Label6)
        Me.PnlPrnSet.Controls.Add(Me.ChkPrntChr)
        Me.PnlPrnSet.Controls.Add(Me.Label4)
        Me.PnlPrnSet.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlPrnSet.Location = New System.Drawing.Point(47, 182)
        Me.PnlPrnSet.Name = "PnlPrnSet"
        Me.PnlPrnSet.Size = New System.Drawing.Size(273, 81)
        Me.PnlPrnSet.TabIndex = 4
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Gainsboro
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label18.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Maroon
        Me.Label18.Location = New System.Drawing.Point(0, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(273, 22)
        Me.Label18.TabIndex = 259
        Me.Label18.Text = "PAGE SETUP"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Maroon
        Me.Label22.Location = New System.Drawing.Point(186, 26)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(47, 14)
        Me.Label22.TabIndex = 19
        Me.Label22.Text = "MARGIN"
        '
        'TxtWinLeft
        '
        Me.TxtWinLeft.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtWinLeft.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtWinLeft.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtWinLeft.AllowHelp = False
        Me.TxtWinLeft.AllowsNegative = False
        Me.TxtWinLeft.AllowsSpaces = True
        Me.TxtWinLeft.AllowType = False
        Me.TxtWinLeft.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Title
        Me.TxtWinLeft.CharCase = True
        Me.TxtWinLeft.conStr = Nothing
        Me.TxtWinLeft.DecimalsPlaces = CType(0, Short)
        Me.TxtWinLeft.EnableHelpButton = False
        Me.TxtWinLeft.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtWinLeft.ForeColor = System.Drawing.Color.Black
        Me.TxtWinLeft.HasParentCntrl = True
        Me.TxtWinLeft.HelpFieldName = ""
        Me.TxtWinLeft.HelpImage = Nothing
        Me.TxtWinLeft.HelpKeyField = ""
        Me.TxtWinLeft.InActiveBackColor = System.Drawing.Color.White
        Me.TxtWinLeft.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtWinLeft.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtWinLeft.Location = New System.Drawing.Point(213, 57)
        Me.TxtWinLeft.MaxLength = 2
        Me.TxtWinLeft.MaxValue = 999999999999999.0R
        Me.TxtWinLeft.MinValue = 0.0R
        Me.TxtWinLeft.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myNum
        Me.TxtWinLeft.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.isLocal
        Me.TxtWinLeft.Name = "TxtWinLeft"
        Me.TxtWinLeft.OpenHelpUp = False
        Me.TxtWinLeft.PinCode = False
        Me.TxtWinLeft.Size = New System.Drawing.Size(31, 21)
        Me.TxtWinLeft.TabIndex = 7
        Me.TxtWinLeft.TableName = ""
        Me.TxtWinLeft.Text = "2"
        Me.TxtWinLeft.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtPgLen
        '
        Me.TxtPgLen.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPgLen.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPgLen.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPgLen.AllowHelp = False
        Me.TxtPgLen.AllowsNegative = False
        Me.TxtPgLen.AllowsSpaces = True
        Me.TxtPgLen.AllowType = False
        Me.TxtPgLen.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Title
        Me.TxtPgLen.CharCase = True
        Me.TxtPgLen.conStr = Nothing
        Me.TxtPgLen.DecimalsPlaces = CType(0, Short)
        Me.TxtPgLen.EnableHelpButton = False
        Me.TxtPgLen.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPgLen.ForeColor = System.Drawing.Color.Black
        Me.TxtPgLen.HasParentCntrl = True
        Me.TxtPgLen.HelpFieldName = ""
        Me.TxtPgLen.HelpImage = Nothing
        Me.TxtPgLen.HelpKeyField = ""
        Me.TxtPgLen.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPgLen.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPgLen.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPgLen.Location = New System.Drawing.Point(98, 57)
        Me.TxtPgLen.MaxLength = 2
        Me.TxtPgLen.MaxValue = 999999999999999.0R
        Me.TxtPgLen.MinValue = 0.0R
        Me.TxtPgLen.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myNum
        Me.TxtPgLen.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.isLocal
        Me.TxtPgLen.Name = "TxtPgLen"
        Me.TxtPgLen.OpenHelpUp = False
        Me.TxtPgLen.PinCode = False
        Me.TxtPgLen.Size = New System.Drawing.Size(33, 21)
        Me.TxtPgLen.TabIndex = 5
        Me.TxtPgLen.TableName = ""
        Me.TxtPgLen.Text = "62"
        Me.TxtPgLen.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtWinTop
        '
        Me.TxtWinTop.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtWinTop.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtWinTop.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtWinTop.AllowHelp = False
        Me.TxtWinTop.AllowsNegative = False
        Me.TxtWinTop.AllowsSpaces = True
        Me.TxtWinTop.AllowType = False
        Me.TxtWinTop.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Title
        Me.TxtWinTop.CharCase = True
        Me.TxtWinTop.conStr = Nothing
        Me.TxtWinTop.DecimalsPlaces = CType(0, Short)
        Me.TxtWinTop.EnableHelpButton = False
        Me.TxtWinTop.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtWinTop.ForeColor = System.Drawing.Color.Black
        Me.TxtWinTop.HasParentCntrl = True
        Me.TxtWinTop.HelpFieldName = ""
        Me.TxtWinTop.HelpImage = Nothing
        Me.TxtWinTop.HelpKeyField = ""
        Me.TxtWinTop.InActiveBackColor = System.Drawing.Color.White
        Me.TxtWinTop.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtWinTop.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtWinTop.Location = New System.Drawing.Point(163, 57)
        Me.TxtWinTop.MaxLength = 2
        Me.TxtWinTop.MaxValue = 999999999999999.0R
        Me.TxtWinTop.MinValue = 0.0R
        Me.TxtWinTop.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myNum
        Me.TxtWinTop.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.isLocal
        Me.TxtWinTop.Name = "TxtWinTop"
        Me.TxtWinTop.OpenHelpUp = False
        Me.TxtWinTop.PinCode = False
        Me.TxtWinTop.Size = New System.Drawing.Size(31, 21)
        Me.TxtWinTop.TabIndex = 6
        Me.TxtWinTop.TableName = ""
        Me.TxtWinTop.Text = "5"
        Me.TxtWinTop.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Green
        Me.Label8.Location = New System.Drawing.Point(213, 40)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(31, 14)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "LEFT"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Maroon
        Me.Label6.Location = New System.Drawing.Point(95, 25)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(47, 28)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "PAGE" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "LENGTH"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ChkPrntChr
        '
        Me.ChkPrntChr.AutoSize = True
        Me.ChkPrntChr.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ChkPrntChr.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkPrntChr.ForeColor = System.Drawing.Color.Maroon
        Me.ChkPrntChr.Location = New System.Drawing.Point(18, 26)
        Me.ChkPrntChr.Name = "ChkPrntChr"
        Me.ChkPrntChr.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.ChkPrntChr.Size = New System.Drawing.Size(58, 51)
        Me.ChkPrntChr.TabIndex = 8
        Me.ChkPrntChr.Text = "PRINTER" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "CHAR ON"
        Me.ChkPrntChr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkPrntChr.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Green
        Me.Label4.Location = New System.Drawing.Point(167, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(27, 14)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "TOP"
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label19.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Maroon
        Me.Label19.Location = New System.Drawing.Point(46, 26)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(273, 149)
        Me.Label19.TabIndex = 259
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlSel
        '
        Me.PnlSel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlSel.Controls.Add(Me.PdfView)
        Me.PnlSel.Controls.Add(Me.WordView)
        Me.PnlSel.Controls.Add(Me.OptExport)
        Me.PnlSel.Controls.Add(Me.OptBack)
        Me.PnlSel.Controls.Add(Me.OptCopy)
        Me.PnlSel.Controls.Add(Me.OptPrint)
        Me.PnlSel.Controls.Add(Me.OptEmail)
        Me.PnlSel.Controls.Add(Me.OptView)
        Me.PnlSel.Controls.Add(Me.CmbFlTy)
        Me.PnlSel.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlSel.ForeColor = System.Drawing.Color.Maroon
        Me.PnlSel.Location = New System.Drawing.Point(13, 138)
        Me.PnlSel.Name = "PnlSel"
        Me.PnlSel.Size = New System.Drawing.Size(769, 365)
        Me.PnlSel.TabIndex = 1
        Me.PnlSel.Visible = False
        '
        'PdfView
        '
        Me.PdfView.Appearance = System.Windows.Forms.Appearance.Button
        Me.PdfView.BackColor = System.Drawing.Color.White
        Me.PdfView.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PdfView.FlatAppearance.BorderSize = 4
        Me.PdfView.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PdfView.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PdfView.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PdfView.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PdfView.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.PdfView.ForeColor = System.Drawing.Color.Navy
        Me.PdfView.Location = New System.Drawing.Point(399, 183)
        Me.PdfView.Name = "PdfView"
        Me.PdfView.Size = New System.Drawing.Size(111, 67)
        Me.PdfView.TabIndex = 39
        Me.PdfView.TabStop = True
        Me.PdfView.Text = "P&DF View" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F9)"
        Me.PdfView.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PdfView.UseVisualStyleBackColor = False
        '
        'WordView
        '
        Me.WordView.Appearance = System.Windows.Forms.Appearance.Button
        Me.WordView.BackColor = System.Drawing.Color.White
        Me.WordView.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.WordView.FlatAppearance.BorderSize = 4
        Me.WordView.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.WordView.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.WordView.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.WordView.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.WordView.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WordView.ForeColor = System.Drawing.Color.Navy
        Me.WordView.Location = New System.Drawing.Point(259, 183)
        Me.WordView.Name = "WordView"
        Me.WordView.Size = New System.Drawing.Size(111, 67)
        Me.WordView.TabIndex = 30
        Me.WordView.TabStop = True
        Me.WordView.Text = "&Word-VIEW" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F8)"
        Me.WordView.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.WordView.UseVisualStyleBackColor = False
        '
        'OptExport
        '
        Me.OptExport.Appearance = System.Windows.Forms.Appearance.Button
        Me.OptExport.BackColor = System.Drawing.Color.White
        Me.OptExport.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.OptExport.FlatAppearance.BorderSize = 4
        Me.OptExport.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.OptExport.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.OptExport.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.OptExport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OptExport.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptExport.ForeColor = System.Drawing.Color.Navy
        Me.OptExport.Location = New System.Drawing.Point(119, 183)
        Me.OptExport.Name = "OptExport"
        Me.OptExport.Size = New System.Drawing.Size(111, 67)
        Me.OptExport.TabIndex = 5
        Me.OptExport.TabStop = True
        Me.OptExport.Text = "&EXPORT" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F6)"
        Me.OptExport.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.OptExport.UseVisualStyleBackColor = False
        '
        'OptBack
        '
        Me.OptBack.Appearance = System.Windows.Forms.Appearance.Button
        Me.OptBack.BackColor = System.Drawing.Color.White
        Me.OptBack.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.OptBack.FlatAppearance.BorderSize = 4
        Me.OptBack.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.OptBack.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.OptBack.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.OptBack.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OptBack.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptBack.ForeColor = System.Drawing.Color.Navy
        Me.OptBack.Location = New System.Drawing.Point(539, 183)
        Me.OptBack.Name = "OptBack"
        Me.OptBack.Size = New System.Drawing.Size(111, 67)
        Me.OptBack.TabIndex = 7
        Me.OptBack.TabStop = True
        Me.OptBack.Text = "&BACK" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F10)"
        Me.OptBack.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.OptBack.UseVisualStyleBackColor = False
        '
        'OptCopy
        '
        Me.OptCopy.Appearance = System.Windows.Forms.Appearance.Button
        Me.OptCopy.BackColor = System.Drawing.Color.White
        Me.OptCopy.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.OptCopy.FlatAppearance.BorderSize = 4
        Me.OptCopy.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.OptCopy.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.OptCopy.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.OptCopy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OptCopy.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptCopy.ForeColor = System.Drawing.Color.Navy
        Me.OptCopy.Location = New System.Drawing.Point(539, 93)
        Me.OptCopy.Name = "OptCopy"
        Me.OptCopy.Size = New System.Drawing.Size(111, 67)
        Me.OptCopy.TabIndex = 4
        Me.OptCopy.TabStop = True
        Me.OptCopy.Text = "&COPY" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        Me.OptCopy.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.OptCopy.UseVisualStyleBackColor = False
        '
        'OptPrint
        '
        Me.OptPrint.Appearance = System.Windows.Forms.Appearance.Button
        Me.OptPrint.BackColor = System.Drawing.Color.White
        Me.OptPrint.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.OptPrint.FlatAppearance.BorderSize = 4
        Me.OptPrint.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.OptPrint.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.OptPrint.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.OptPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OptPrint.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptPrint.ForeColor = System.Drawing.Color.Navy
        Me.OptPrint.Location = New System.Drawing.Point(259, 92)
        Me.OptPrint.Name = "OptPrint"
        Me.OptPrint.Size = New System.Drawing.Size(111, 67)
        Me.OptPrint.TabIndex = 2
        Me.OptPrint.TabStop = True
        Me.OptPrint.Text = "&PRINT" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F3)"
        Me.OptPrint.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.OptPrint.UseVisualStyleBackColor = False
        '
        'OptEmail
        '
        Me.OptEmail.Appearance = System.Windows.Forms.Appearance.Button
        Me.OptEmail.BackColor = System.Drawing.Color.White
        Me.OptEmail.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.OptEmail.FlatAppearance.BorderSize = 4
        Me.OptEmail.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.OptEmail.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.OptEmail.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.OptEmail.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OptEmail.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptEmail.ForeColor = System.Drawing.Color.Navy
        Me.OptEmail.Location = New System.Drawing.Point(399, 92)
        Me.OptEmail.Name = "OptEmail"
        Me.OptEmail.Size = New System.Drawing.Size(111, 67)
        Me.OptEmail.TabIndex = 3
        Me.OptEmail.TabStop = True
        Me.OptEmail.Text = "&E-MAIL" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F4)"
        Me.OptEmail.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.OptEmail.UseVisualStyleBackColor = False
        '
        'OptView
        '
        Me.OptView.Appearance = System.Windows.Forms.Appearance.Button
        Me.OptView.BackColor = System.Drawing.Color.White
        Me.OptView.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.OptView.FlatAppearance.BorderSize = 4
        Me.OptView.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.OptView.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.OptView.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.OptView.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OptView.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptView.ForeColor = System.Drawing.Color.Navy
        Me.OptView.Location = New System.Drawing.Point(119, 92)
        Me.OptView.Name = "OptView"
        Me.OptView.Size = New System.Drawing.Size(111, 67)
        Me.OptView.TabIndex = 1
        Me.OptView.TabStop = True
        Me.OptView.Text = "&VIEW" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F2)"
        Me.OptView.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.OptView.UseVisualStyleBackColor = False
        '
        'CmbFlTy
        '
        Me.CmbFlTy.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CmbFlTy.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbFlTy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmbFlTy.FormattingEnabled = True
        Me.CmbFlTy.Location = New System.Drawing.Point(133, 251)
        Me.CmbFlTy.Name = "CmbFlTy"
        Me.CmbFlTy.Size = New System.Drawing.Size(87, 22)
        Me.CmbFlTy.TabIndex = 0
        '
        'LblFlName
        '
        Me.LblFlName.AllowDrop = True
        Me.LblFlName.BackColor = System.Drawing.Color.Transparent
        Me.LblFlName.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFlName.ForeColor = System.Drawing.Color.Green
        Me.LblFlName.Location = New System.Drawing.Point(10, 100)
        Me.LblFlName.Name = "LblFlName"
        Me.LblFlName.Size = New System.Drawing.Size(770, 28)
        Me.LblFlName.TabIndex = 18
        Me.LblFlName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlWnPrntSt
        '
        Me.PnlWnPrntSt.BackColor = System.Drawing.Color.White
        Me.PnlWnPrntSt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlWnPrntSt.Controls.Add(Me.Panel2)
        Me.PnlWnPrntSt.Controls.Add(Me.Panel1)
        Me.PnlWnPrntSt.Controls.Add(Me.TxtNCopy)
        Me.PnlWnPrntSt.Controls.Add(Me.BtnWnBack)
        Me.PnlWnPrntSt.Controls.Add(Me.TxtPrntName)
        Me.PnlWnPrntSt.Controls.Add(Me.Label7)
        Me.PnlWnPrntSt.Controls.Add(Me.Label11)
        Me.PnlWnPrntSt.Controls.Add(Me.Label14)
        Me.PnlWnPrntSt.Controls.Add(Me.Label5)
        Me.PnlWnPrntSt.Controls.Add(Me.BrnWnPrnt)
        Me.PnlWnPrntSt.Controls.Add(Me.Button5)
        Me.PnlWnPrntSt.Location = New System.Drawing.Point(194, 138)
        Me.PnlWnPrntSt.Name = "PnlWnPrntSt"
        Me.PnlWnPrntSt.Size = New System.Drawing.Size(436, 371)
        Me.PnlWnPrntSt.TabIndex = 0
        Me.PnlWnPrntSt.Visible = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.TxtPgTo)
        Me.Panel2.Controls.Add(Me.TxtPgFrom)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.RdAllPg)
        Me.Panel2.Controls.Add(Me.RdOddPg)
        Me.Panel2.Controls.Add(Me.RdEvenPg)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.RdSelPg)
        Me.Panel2.Location = New System.Drawing.Point(119, 72)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(291, 118)
        Me.Panel2.TabIndex = 2
        '
        'TxtPgTo
        '
        Me.TxtPgTo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPgTo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPgTo.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPgTo.AllowHelp = False
        Me.TxtPgTo.AllowsNegative = False
        Me.TxtPgTo.AllowsSpaces = True
        Me.TxtPgTo.AllowType = False
        Me.TxtPgTo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Title
        Me.TxtPgTo.BackColor = System.Drawing.Color.White
        Me.TxtPgTo.CharCase = True
        Me.TxtPgTo.conStr = Nothing
        Me.TxtPgTo.DecimalsPlaces = CType(0, Short)
        Me.TxtPgTo.Enabled = False
        Me.TxtPgTo.EnableHelpButton = False
        Me.TxtPgTo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPgTo.ForeColor = System.Drawing.Color.Black
        Me.TxtPgTo.HasParentCntrl = True
        Me.TxtPgTo.HelpFieldName = ""
        Me.TxtPgTo.HelpImage = Nothing
        Me.TxtPgTo.HelpKeyField = ""
        Me.TxtPgTo.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPgTo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPgTo.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPgTo.Location = New System.Drawing.Point(231, 49)
        Me.TxtPgTo.MaxValue = 999999999999999.0R
        Me.TxtPgTo.MinValue = 0.0R
        Me.TxtPgTo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myNum
        Me.TxtPgTo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.isLocal
        Me.TxtPgTo.Name = "TxtPgTo"
        Me.TxtPgTo.OpenHelpUp = False
        Me.TxtPgTo.PinCode = False
        Me.TxtPgTo.Size = New System.Drawing.Size(44, 21)
        Me.TxtPgTo.TabIndex = 5
        Me.TxtPgTo.TableName = ""
        Me.TxtPgTo.Text = "0"
        Me.TxtPgTo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtPgFrom
        '
        Me.TxtPgFrom.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPgFrom.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPgFrom.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPgFrom.AllowHelp = False
        Me.TxtPgFrom.AllowsNegative = False
        Me.TxtPgFrom.AllowsSpaces = True
        Me.TxtPgFrom.AllowType = False
        Me.TxtPgFrom.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Title
        Me.TxtPgFrom.BackColor = System.Drawing.Color.White
        Me.TxtPgFrom.CharCase = True
        Me.TxtPgFrom.conStr = Nothing
        Me.TxtPgFrom.DecimalsPlaces = CType(0, Short)
        Me.TxtPgFrom.Enabled = False
        Me.TxtPgFrom.EnableHelpButton = False
        Me.TxtPgFrom.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPgFrom.ForeColor = System.Drawing.Color.Black
        Me.TxtPgFrom.HasParentCntrl = True
        Me.TxtPgFrom.HelpFieldName = ""
        Me.TxtPgFrom.HelpImage = Nothing
        Me.TxtPgFrom.HelpKeyField = ""
        Me.TxtPgFrom.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPgFrom.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPgFrom.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPgFrom.Location = New System.Drawing.Point(139, 49)
        Me.TxtPgFrom.MaxValue = 999999999999999.0R
        Me.TxtPgFrom.MinValue = 0.0R
        Me.TxtPgFrom.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myNum
        Me.TxtPgFrom.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.isLocal
        Me.TxtPgFrom.Name = "TxtPgFrom"
        Me.TxtPgFrom.OpenHelpUp = False
        Me.TxtPgFrom.PinCode = False
        Me.TxtPgFrom.Size = New System.Drawing.Size(44, 21)
        Me.TxtPgFrom.TabIndex = 4
        Me.TxtPgFrom.TableName = ""
        Me.TxtPgFrom.Text = "0"
        Me.TxtPgFrom.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(197, 52)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(26, 15)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "TO "
        '
        'RdAllPg
        '
        Me.RdAllPg.AutoSize = True
        Me.RdAllPg.Checked = True
        Me.RdAllPg.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdAllPg.Location = New System.Drawing.Point(12, 3)
        Me.RdAllPg.Name = "RdAllPg"
        Me.RdAllPg.Size = New System.Drawing.Size(88, 19)
        Me.RdAllPg.TabIndex = 2
        Me.RdAllPg.TabStop = True
        Me.RdAllPg.Text = "ALL PAGES"
        Me.RdAllPg.UseVisualStyleBackColor = True
        '
        'RdOddPg
        '
        Me.RdOddPg.AutoSize = True
        Me.RdOddPg.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdOddPg.Location = New System.Drawing.Point(12, 72)
        Me.RdOddPg.Name = "RdOddPg"
        Me.RdOddPg.Size = New System.Drawing.Size(94, 19)
        Me.RdOddPg.TabIndex = 6
        Me.RdOddPg.Text = "ODD PAGES"
        Me.RdOddPg.UseVisualStyleBackColor = True
        '
        'RdEvenPg
        '
        Me.RdEvenPg.AutoSize = True
        Me.RdEvenPg.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdEvenPg.Location = New System.Drawing.Point(12, 96)
        Me.RdEvenPg.Name = "RdEvenPg"
        Me.RdEvenPg.Size = New System.Drawing.Size(99, 19)
        Me.RdEvenPg.TabIndex = 7
        Me.RdEvenPg.Text = "EVEN PAGES"
        Me.RdEvenPg.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(46, 52)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(75, 15)
        Me.Label9.TabIndex = 13
        Me.Label9.Text = "PAGE FROM"
        '
        'RdSelPg
        '
        Me.RdSelPg.AutoSize = True
        Me.RdSelPg.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdSelPg.Location = New System.Drawing.Point(12, 27)
        Me.RdSelPg.Name = "RdSelPg"
        Me.RdSelPg.Size = New System.Drawing.Size(123, 19)
        Me.RdSelPg.TabIndex = 3
        Me.RdSelPg.Text = "SELECTED PAGE"
        Me.RdSelPg.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TxtOthPrnt)
        Me.Panel1.Controls.Add(Me.RdOther)
        Me.Panel1.Controls.Add(Me.RdLpt1)
        Me.Panel1.Location = New System.Drawing.Point(119, 236)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(235, 56)
        Me.Panel1.TabIndex = 9
        '
        'TxtOthPrnt
        '
        Me.TxtOthPrnt.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtOthPrnt.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOthPrnt.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtOthPrnt.AllowHelp = False
        Me.TxtOthPrnt.AllowsNegative = False
        Me.TxtOthPrnt.AllowsSpaces = True
        Me.TxtOthPrnt.AllowType = False
        Me.TxtOthPrnt.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Title
        Me.TxtOthPrnt.BackColor = System.Drawing.Color.White
        Me.TxtOthPrnt.CharCase = True
        Me.TxtOthPrnt.conStr = Nothing
        Me.TxtOthPrnt.DecimalsPlaces = CType(0, Short)
        Me.TxtOthPrnt.EnableHelpButton = False
        Me.TxtOthPrnt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOthPrnt.ForeColor = System.Drawing.Color.Black
        Me.TxtOthPrnt.HasParentCntrl = True
        Me.TxtOthPrnt.HelpFieldName = ""
        Me.TxtOthPrnt.HelpImage = Nothing
        Me.TxtOthPrnt.HelpKeyField = ""
        Me.TxtOthPrnt.InActiveBackColor = System.Drawing.Color.White
        Me.TxtOthPrnt.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtOthPrnt.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtOthPrnt.Location = New System.Drawing.Point(100, 26)
        Me.TxtOthPrnt.MaxValue = 999999999999999.0R
        Me.TxtOthPrnt.MinValue = 0.0R
        Me.TxtOthPrnt.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myChar
        Me.TxtOthPrnt.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.isLocal
        Me.TxtOthPrnt.Name = "TxtOthPrnt"
        Me.TxtOthPrnt.OpenHelpUp = False
        Me.TxtOthPrnt.PinCode = False
        Me.TxtOthPrnt.Size = New System.Drawing.Size(123, 21)
        Me.TxtOthPrnt.TabIndex = 11
        Me.TxtOthPrnt.TableName = ""
        Me.TxtOthPrnt.Visible = False
        '
        'RdOther
        '
        Me.RdOther.AutoSize = True
        Me.RdOther.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdOther.Location = New System.Drawing.Point(11, 31)
        Me.RdOther.Name = "RdOther"
        Me.RdOther.Size = New System.Drawing.Size(67, 19)
        Me.RdOther.TabIndex = 10
        Me.RdOther.Text = "OTHER"
        Me.RdOther.UseVisualStyleBackColor = True
        '
        'RdLpt1
        '
        Me.RdLpt1.AutoSize = True
        Me.RdLpt1.Checked = True
        Me.RdLpt1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdLpt1.Location = New System.Drawing.Point(11, 7)
        Me.RdLpt1.Name = "RdLpt1"
        Me.RdLpt1.Size = New System.Drawing.Size(54, 19)
        Me.RdLpt1.TabIndex = 9
        Me.RdLpt1.TabStop = True
        Me.RdLpt1.Text = "LPT1"
        Me.RdLpt1.UseVisualStyleBackColor = True
        '
        'TxtNCopy
        '
        Me.TxtNCopy.BackColor = System.Drawing.Color.White
        Me.TxtNCopy.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNCopy.Location = New System.Drawing.Point(131, 204)
        Me.TxtNCopy.Name = "TxtNCopy"
        Me.TxtNCopy.Size = New System.Drawing.Size(49, 21)
        Me.TxtNCopy.TabIndex = 8
        Me.TxtNCopy.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtNCopy.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'BtnWnBack
        '
        Me.BtnWnBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnWnBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnWnBack.Location = New System.Drawing.Point(26, 294)
        Me.BtnWnBack.Name = "BtnWnBack"
        Me.BtnWnBack.Size = New System.Drawing.Size(49, 49)
        Me.BtnWnBack.TabIndex = 13
        Me.BtnWnBack.Text = "F6" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Back"
        Me.BtnWnBack.UseVisualStyleBackColor = False
        '
        'TxtPrntName
        '
        Me.TxtPrntName.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtPrntName.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPrntName.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtPrntName.AllowHelp = False
        Me.TxtPrntName.AllowsNegative = False
        Me.TxtPrntName.AllowsSpaces = True
        Me.TxtPrntName.AllowType = False
        Me.TxtPrntName.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Title
        Me.TxtPrntName.BackColor = System.Drawing.Color.White
        Me.TxtPrntName.CharCase = True
        Me.TxtPrntName.conStr = Nothing
        Me.TxtPrntName.DecimalsPlaces = CType(0, Short)
        Me.TxtPrntName.EnableHelpButton = False
        Me.TxtPrntName.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPrntName.ForeColor = System.Drawing.Color.Black
        Me.TxtPrntName.HasParentCntrl = True
        Me.TxtPrntName.HelpFieldName = ""
        Me.TxtPrntName.HelpImage = Nothing
        Me.TxtPrntName.HelpKeyField = ""
        Me.TxtPrntName.InActiveBackColor = System.Drawing.Color.White
        Me.TxtPrntName.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPrntName.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtPrntName.Location = New System.Drawing.Point(28, 38)
        Me.TxtPrntName.MaxValue = 999999999999999.0R
        Me.TxtPrntName.MinValue = 0.0R
        Me.TxtPrntName.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myChar
        Me.TxtPrntName.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.isLocal
        Me.TxtPrntName.Name = "TxtPrntName"
        Me.TxtPrntName.OpenHelpUp = False
        Me.TxtPrntName.PinCode = False
        Me.TxtPrntName.Size = New System.Drawing.Size(326, 21)
        Me.TxtPrntName.TabIndex = 1
        Me.TxtPrntName.TableName = ""
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(25, 207)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(95, 15)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "NO. OF COPIES"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(25, 20)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(110, 15)
        Me.Label11.TabIndex = 33
        Me.Label11.Text = "SELECT PRINTER"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Firebrick
        Me.Label14.Location = New System.Drawing.Point(25, 247)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(61, 30)
        Me.Label14.TabIndex = 26
        Me.Label14.Text = "PRINT " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ON PORT"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Firebrick
        Me.Label5.Location = New System.Drawing.Point(25, 76)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(85, 15)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "PRINT PAGES"
        '
        'BrnWnPrnt
        '
        Me.BrnWnPrnt.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.BrnWnPrnt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BrnWnPrnt.Location = New System.Drawing.Point(341, 297)
        Me.BrnWnPrnt.Name = "BrnWnPrnt"
        Me.BrnWnPrnt.Size = New System.Drawing.Size(69, 49)
        Me.BrnWnPrnt.TabIndex = 12
        Me.BrnWnPrnt.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&PRINT"
        Me.BrnWnPrnt.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.PapayaWhip
        Me.Button5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Location = New System.Drawing.Point(366, 36)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(44, 23)
        Me.Button5.TabIndex = 31
        Me.Button5.Text = "List"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'PnlDosView
        '
        Me.PnlDosView.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlDosView.Controls.Add(Me.Label33)
        Me.PnlDosView.Controls.Add(Me.Label32)
        Me.PnlDosView.Controls.Add(Me.Label31)
        Me.PnlDosView.Controls.Add(Me.Label28)
        Me.PnlDosView.Controls.Add(Me.Label27)
        Me.PnlDosView.Controls.Add(Me.Label26)
        Me.PnlDosView.Controls.Add(Me.Label24)
        Me.PnlDosView.Controls.Add(Me.BtnDosBack)
        Me.PnlDosView.Controls.Add(Me.RtbDosView)
        Me.PnlDosView.Location = New System.Drawing.Point(2, 2)
        Me.PnlDosView.Name = "PnlDosView"
        Me.PnlDosView.Size = New System.Drawing.Size(794, 519)
        Me.PnlDosView.TabIndex = 250
        Me.PnlDosView.Visible = False
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.ForeColor = System.Drawing.Color.Purple
        Me.Label33.Location = New System.Drawing.Point(366, 478)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(109, 13)
        Me.Label33.TabIndex = 47
        Me.Label33.Text = "(Alt+L) Go to Line No."
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.ForeColor = System.Drawing.Color.Olive
        Me.Label32.Location = New System.Drawing.Point(588, 478)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(107, 13)
        Me.Label32.TabIndex = 46
        Me.Label32.Text = "(F3) Continue Search"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.ForeColor = System.Drawing.Color.Green
        Me.Label31.Location = New System.Drawing.Point(496, 478)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(77, 13)
        Me.Label31.TabIndex = 45
        Me.Label31.Text = "(Ctrl+F) Search"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.White
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(103, 495)
        Me.Label28.Name = "Label28"
        Me.Label28.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.Label28.Size = New System.Drawing.Size(38, 13)
        Me.Label28.TabIndex = 13
        Me.Label28.Text = "(1,1)"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.White
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(21, 495)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(76, 13)
        Me.Label27.TabIndex = 12
        Me.Label27.Text = "Generated File"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(21, 476)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(28, 13)
        Me.Label26.TabIndex = 11
        Me.Label26.Text = "(1,1)"
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.LightSalmon
        Me.Label24.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.White
        Me.Label24.Location = New System.Drawing.Point(284, 9)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(219, 28)
        Me.Label24.TabIndex = 10
        Me.Label24.Text = "DOS PRINT VIEW"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnDosBack
        '
        Me.BtnDosBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnDosBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDosBack.ForeColor = System.Drawing.Color.Black
        Me.BtnDosBack.Location = New System.Drawing.Point(701, 473)
        Me.BtnDosBack.Name = "BtnDosBack"
        Me.BtnDosBack.Size = New System.Drawing.Size(60, 40)
        Me.BtnDosBack.TabIndex = 9
        Me.BtnDosBack.Text = "Esc." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Back"
        Me.BtnDosBack.UseVisualStyleBackColor = False
        '
        'RtbDosView
        '
        Me.RtbDosView.AcceptsTab = True
        Me.RtbDosView.AutoWordSelection = True
        Me.RtbDosView.BackColor = System.Drawing.Color.White
        Me.RtbDosView.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RtbDosView.EnableAutoDragDrop = True
        Me.RtbDosView.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RtbDosView.HideSelection = False
        Me.RtbDosView.Location = New System.Drawing.Point(20, 43)
        Me.RtbDosView.Margin = New System.Windows.Forms.Padding(0)
        Me.RtbDosView.Name = "RtbDosView"
        Me.RtbDosView.ReadOnly = True
        Me.RtbDosView.ShowSelectionMargin = True
        Me.RtbDosView.Size = New System.Drawing.Size(741, 427)
        Me.RtbDosView.TabIndex = 8
        Me.RtbDosView.Text = "123456789012345678901234567890123456789012345678901234567890123456789012345678"
        Me.RtbDosView.WordWrap = False
        '
        'PnlSpcPrnt
        '
        Me.PnlSpcPrnt.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PnlSpcPrnt.Controls.Add(Me.btneMail)
        Me.PnlSpcPrnt.Controls.Add(Me.Button2)
        Me.PnlSpcPrnt.Controls.Add(Me.Button3)
        Me.PnlSpcPrnt.Controls.Add(Me.Button7)
        Me.PnlSpcPrnt.Controls.Add(Me.BtnSpPrint)
        Me.PnlSpcPrnt.Controls.Add(Me.BtnSpPageSet)
        Me.PnlSpcPrnt.Controls.Add(Me.Label30)
        Me.PnlSpcPrnt.Controls.Add(Me.Label29)
        Me.PnlSpcPrnt.Controls.Add(Me.LblSpFileLoc)
        Me.PnlSpcPrnt.Controls.Add(Me.BtnSaveHtm)
        Me.PnlSpcPrnt.Controls.Add(Me.btnPrintPrev)
        Me.PnlSpcPrnt.Controls.Add(Me.Label25)
        Me.PnlSpcPrnt.Controls.Add(Me.BtnViewBack)
        Me.PnlSpcPrnt.Controls.Add(Me.WebBrowser1)
        Me.PnlSpcPrnt.Location = New System.Drawing.Point(2, 2)
        Me.PnlSpcPrnt.Name = "PnlSpcPrnt"
        Me.PnlSpcPrnt.Size = New System.Drawing.Size(789, 523)
        Me.PnlSpcPrnt.TabIndex = 40
        Me.PnlSpcPrnt.Visible = False
        '
        'btneMail
        '
        Me.btneMail.BackColor = System.Drawing.Color.White
        Me.btneMail.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btneMail.ForeColor = System.Drawing.Color.Black
        Me.btneMail.Image = CType(resources.GetObject("btneMail.Image"), System.Drawing.Image)
        Me.btneMail.Location = New System.Drawing.Point(697, 413)
        Me.btneMail.Name = "btneMail"
        Me.btneMail.Size = New System.Drawing.Size(91, 49)
        Me.btneMail.TabIndex = 434
        Me.btneMail.Text = "F6" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&e-Mail"
        Me.btneMail.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btneMail.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(728, 138)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(27, 25)
        Me.Button2.TabIndex = 432
        Me.Button2.TabStop = False
        Me.Button2.Text = "-"
        Me.Button2.UseCompatibleTextRendering = True
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(728, 95)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(27, 25)
        Me.Button3.TabIndex = 431
        Me.Button3.TabStop = False
        Me.Button3.Text = "+"
        Me.Button3.UseCompatibleTextRendering = True
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button7.FlatAppearance.BorderSize = 0
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Location = New System.Drawing.Point(703, 117)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(77, 20)
        Me.Button7.TabIndex = 433
        Me.Button7.TabStop = False
        Me.Button7.Text = "Font size"
        Me.Button7.UseCompatibleTextRendering = True
        Me.Button7.UseVisualStyleBackColor = False
        '
        'BtnSpPrint
        '
        Me.BtnSpPrint.BackColor = System.Drawing.Color.White
        Me.BtnSpPrint.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSpPrint.ForeColor = System.Drawing.Color.Black
        Me.BtnSpPrint.Image = CType(resources.GetObject("BtnSpPrint.Image"), System.Drawing.Image)
        Me.BtnSpPrint.Location = New System.Drawing.Point(697, 248)
        Me.BtnSpPrint.Name = "BtnSpPrint"
        Me.BtnSpPrint.Size = New System.Drawing.Size(91, 49)
        Me.BtnSpPrint.TabIndex = 47
        Me.BtnSpPrint.Text = "F7. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Print"
        Me.BtnSpPrint.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnSpPrint.UseVisualStyleBackColor = False
        '
        'BtnSpPageSet
        '
        Me.BtnSpPageSet.BackColor = System.Drawing.Color.White
        Me.BtnSpPageSet.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSpPageSet.ForeColor = System.Drawing.Color.Black
        Me.BtnSpPageSet.Image = CType(resources.GetObject("BtnSpPageSet.Image"), System.Drawing.Image)
        Me.BtnSpPageSet.Location = New System.Drawing.Point(697, 196)
        Me.BtnSpPageSet.Name = "BtnSpPageSet"
        Me.BtnSpPageSet.Size = New System.Drawing.Size(91, 49)
        Me.BtnSpPageSet.TabIndex = 45
        Me.BtnSpPageSet.Text = "F3. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Page Setup"
        Me.BtnSpPageSet.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnSpPageSet.UseVisualStyleBackColor = False
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(703, 168)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(77, 17)
        Me.Label30.TabIndex = 44
        Me.Label30.Text = "(Ctrl+F) Search"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(6, 495)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(48, 13)
        Me.Label29.TabIndex = 43
        Me.Label29.Text = "Location"
        '
        'LblSpFileLoc
        '
        Me.LblSpFileLoc.BackColor = System.Drawing.Color.White
        Me.LblSpFileLoc.ForeColor = System.Drawing.Color.Black
        Me.LblSpFileLoc.Location = New System.Drawing.Point(60, 493)
        Me.LblSpFileLoc.Name = "LblSpFileLoc"
        Me.LblSpFileLoc.Size = New System.Drawing.Size(632, 17)
        Me.LblSpFileLoc.TabIndex = 42
        Me.LblSpFileLoc.Text = "Generated File"
        '
        'BtnSaveHtm
        '
        Me.BtnSaveHtm.BackColor = System.Drawing.Color.White
        Me.BtnSaveHtm.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSaveHtm.ForeColor = System.Drawing.Color.Black
        Me.BtnSaveHtm.Image = CType(resources.GetObject("BtnSaveHtm.Image"), System.Drawing.Image)
        Me.BtnSaveHtm.Location = New System.Drawing.Point(697, 303)
        Me.BtnSaveHtm.Name = "BtnSaveHtm"
        Me.BtnSaveHtm.Size = New System.Drawing.Size(91, 49)
        Me.BtnSaveHtm.TabIndex = 41
        Me.BtnSaveHtm.Text = "F10." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Save File"
        Me.BtnSaveHtm.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnSaveHtm.UseVisualStyleBackColor = False
        Me.BtnSaveHtm.Visible = False
        '
        'btnPrintPrev
        '
        Me.btnPrintPrev.BackColor = System.Drawing.Color.White
        Me.btnPrintPrev.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrintPrev.ForeColor = System.Drawing.Color.Black
        Me.btnPrintPrev.Image = CType(resources.GetObject("btnPrintPrev.Image"), System.Drawing.Image)
        Me.btnPrintPrev.Location = New System.Drawing.Point(697, 358)
        Me.btnPrintPrev.Name = "btnPrintPrev"
        Me.btnPrintPrev.Size = New System.Drawing.Size(91, 49)
        Me.btnPrintPrev.TabIndex = 40
        Me.btnPrintPrev.Text = "F8" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Preview"
        Me.btnPrintPrev.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnPrintPrev.UseVisualStyleBackColor = False
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.White
        Me.Label25.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Navy
        Me.Label25.Location = New System.Drawing.Point(694, 2)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(94, 41)
        Me.Label25.TabIndex = 39
        Me.Label25.Text = "SPECIAL PRINT VIEW"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label25.UseMnemonic = False
        '
        'BtnViewBack
        '
        Me.BtnViewBack.BackColor = System.Drawing.Color.White
        Me.BtnViewBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnViewBack.ForeColor = System.Drawing.Color.Black
        Me.BtnViewBack.Image = CType(resources.GetObject("BtnViewBack.Image"), System.Drawing.Image)
        Me.BtnViewBack.Location = New System.Drawing.Point(706, 46)
        Me.BtnViewBack.Name = "BtnViewBack"
        Me.BtnViewBack.Size = New System.Drawing.Size(70, 40)
        Me.BtnViewBack.TabIndex = 38
        Me.BtnViewBack.Text = "Esc." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Back"
        Me.BtnViewBack.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnViewBack.UseVisualStyleBackColor = False
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(3, 0)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(689, 490)
        Me.WebBrowser1.TabIndex = 36
        '
        'PnlMain
        '
        Me.PnlMain.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlMain.Controls.Add(Me.lblHead)
        Me.PnlMain.Controls.Add(Me.Label2)
        Me.PnlMain.Controls.Add(Me.Label13)
        Me.PnlMain.Controls.Add(Me.LblFlName)
        Me.PnlMain.Controls.Add(Me.PnlEmail)
        Me.PnlMain.Controls.Add(Me.PnlSel)
        Me.PnlMain.Controls.Add(Me.PnlFile)
        Me.PnlMain.Controls.Add(Me.PnlWnPrntSt)
        Me.PnlMain.Controls.Add(Me.PnlPrnSel)
        Me.PnlMain.Controls.Add(Me.PnlGBill)
        Me.PnlMain.Location = New System.Drawing.Point(2, 2)
        Me.PnlMain.Name = "PnlMain"
        Me.PnlMain.Size = New System.Drawing.Size(791, 523)
        Me.PnlMain.TabIndex = 0
        '
        'lblHead
        '
        Me.lblHead.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblHead.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHead.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHead.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblHead.Location = New System.Drawing.Point(219, 50)
        Me.lblHead.Name = "lblHead"
        Me.lblHead.Size = New System.Drawing.Size(373, 22)
        Me.lblHead.TabIndex = 22
        Me.lblHead.Text = "PRINT MANAGER"
        Me.lblHead.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(355, 86)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(103, 13)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "LOCATION OF FILE"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.LightSalmon
        Me.Label13.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(314, 14)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(191, 34)
        Me.Label13.TabIndex = 19
        Me.Label13.Text = "PRINT MANAGER"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlFile
        '
        Me.PnlFile.BackColor = System.Drawing.Color.White
        Me.PnlFile.Controls.Add(Me.CmbExtn)
        Me.PnlFile.Controls.Add(Me.TxtCrtBy)
        Me.PnlFile.Controls.Add(Me.Label10)
        Me.PnlFile.Controls.Add(Me.BtnFlBack)
        Me.PnlFile.Controls.Add(Me.BtnFlSave)
        Me.PnlFile.Controls.Add(Me.Label20)
        Me.PnlFile.Controls.Add(Me.TxtDesc1)
        Me.PnlFile.Controls.Add(Me.Label21)
        Me.PnlFile.Controls.Add(Me.TxtFlNm)
        Me.PnlFile.Controls.Add(Me.Label23)
        Me.PnlFile.Location = New System.Drawing.Point(9, 139)
        Me.PnlFile.Name = "PnlFile"
        Me.PnlFile.Size = New System.Drawing.Size(777, 370)
        Me.PnlFile.TabIndex = 21
        Me.PnlFile.Visible = False
        '
        'CmbExtn
        '
        Me.CmbExtn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbExtn.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbExtn.FormattingEnabled = True
        Me.CmbExtn.Items.AddRange(New Object() {".txt", ".doc", ".htm", ".pdf"})
        Me.CmbExtn.Location = New System.Drawing.Point(443, 128)
        Me.CmbExtn.Name = "CmbExtn"
        Me.CmbExtn.Size = New System.Drawing.Size(51, 22)
        Me.CmbExtn.TabIndex = 1
        '
        'TxtCrtBy
        '
        Me.TxtCrtBy.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCrtBy.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtCrtBy.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCrtBy.AllowHelp = False
        Me.TxtCrtBy.AllowsNegative = False
        Me.TxtCrtBy.AllowsSpaces = True
        Me.TxtCrtBy.AllowType = False
        Me.TxtCrtBy.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Title
        Me.TxtCrtBy.CharCase = True
        Me.TxtCrtBy.conStr = Nothing
        Me.TxtCrtBy.DecimalsPlaces = CType(0, Short)
        Me.TxtCrtBy.EnableHelpButton = False
        Me.TxtCrtBy.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCrtBy.ForeColor = System.Drawing.Color.Black
        Me.TxtCrtBy.HasParentCntrl = True
        Me.TxtCrtBy.HelpFieldName = ""
        Me.TxtCrtBy.HelpImage = Nothing
        Me.TxtCrtBy.HelpKeyField = ""
        Me.TxtCrtBy.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCrtBy.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtCrtBy.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCrtBy.Location = New System.Drawing.Point(270, 188)
        Me.TxtCrtBy.MaxLength = 50
        Me.TxtCrtBy.MaxValue = 999999999999999.0R
        Me.TxtCrtBy.MinValue = 0.0R
        Me.TxtCrtBy.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myChar
        Me.TxtCrtBy.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.isLocal
        Me.TxtCrtBy.Name = "TxtCrtBy"
        Me.TxtCrtBy.OpenHelpUp = False
        Me.TxtCrtBy.PinCode = False
        Me.TxtCrtBy.Size = New System.Drawing.Size(334, 21)
        Me.TxtCrtBy.TabIndex = 3
        Me.TxtCrtBy.TableName = ""
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(176, 193)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(81, 15)
        Me.Label10.TabIndex = 45
        Me.Label10.Text = "CREATED BY"
        '
        'BtnFlBack
        '
        Me.BtnFlBack.BackColor = System.Drawing.Color.Snow
        Me.BtnFlBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnFlBack.ForeColor = System.Drawing.Color.Black
        Me.BtnFlBack.Location = New System.Drawing.Point(172, 254)
        Me.BtnFlBack.Name = "BtnFlBack"
        Me.BtnFlBack.Size = New System.Drawing.Size(60, 40)
        Me.BtnFlBack.TabIndex = 5
        Me.BtnFlBack.Text = "F6" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&BACK"
        Me.BtnFlBack.UseVisualStyleBackColor = False
        '
        'BtnFlSave
        '
        Me.BtnFlSave.BackColor = System.Drawing.Color.Honeydew
        Me.BtnFlSave.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnFlSave.Location = New System.Drawing.Point(544, 254)
        Me.BtnFlSave.Name = "BtnFlSave"
        Me.BtnFlSave.Size = New System.Drawing.Size(60, 40)
        Me.BtnFlSave.TabIndex = 4
        Me.BtnFlSave.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&SAVE"
        Me.BtnFlSave.UseVisualStyleBackColor = False
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label20.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Maroon
        Me.Label20.Location = New System.Drawing.Point(172, 43)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(432, 45)
        Me.Label20.TabIndex = 41
        Me.Label20.Text = "FILE MANAGER"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtDesc1
        '
        Me.TxtDesc1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtDesc1.ActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtDesc1.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtDesc1.AllowHelp = False
        Me.TxtDesc1.AllowsNegative = False
        Me.TxtDesc1.AllowsSpaces = True
        Me.TxtDesc1.AllowType = False
        Me.TxtDesc1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Title
        Me.TxtDesc1.CharCase = True
        Me.TxtDesc1.conStr = Nothing
        Me.TxtDesc1.DecimalsPlaces = CType(0, Short)
        Me.TxtDesc1.EnableHelpButton = False
        Me.TxtDesc1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDesc1.ForeColor = System.Drawing.Color.Black
        Me.TxtDesc1.HasParentCntrl = True
        Me.TxtDesc1.HelpFieldName = ""
        Me.TxtDesc1.HelpImage = Nothing
        Me.TxtDesc1.HelpKeyField = ""
        Me.TxtDesc1.InActiveBackColor = System.Drawing.Color.White
        Me.TxtDesc1.InActiveFont = New System.Drawing.Font("Arial", 9.0!)
        Me.TxtDesc1.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtDesc1.Location = New System.Drawing.Point(270, 158)
        Me.TxtDesc1.MaxLength = 50
        Me.TxtDesc1.MaxValue = 999999999999999.0R
        Me.TxtDesc1.MinValue = 0.0R
        Me.TxtDesc1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myChar
        Me.TxtDesc1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.isLocal
        Me.TxtDesc1.Name = "TxtDesc1"
        Me.TxtDesc1.OpenHelpUp = False
        Me.TxtDesc1.PinCode = False
        Me.TxtDesc1.Size = New System.Drawing.Size(334, 21)
        Me.TxtDesc1.TabIndex = 2
        Me.TxtDesc1.TableName = ""
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(175, 161)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(89, 15)
        Me.Label21.TabIndex = 37
        Me.Label21.Text = "DESCRIPTION"
        '
        'TxtFlNm
        '
        Me.TxtFlNm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtFlNm.ActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtFlNm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtFlNm.AllowHelp = False
        Me.TxtFlNm.AllowsNegative = False
        Me.TxtFlNm.AllowsSpaces = True
        Me.TxtFlNm.AllowType = False
        Me.TxtFlNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Title
        Me.TxtFlNm.CharCase = True
        Me.TxtFlNm.conStr = Nothing
        Me.TxtFlNm.DecimalsPlaces = CType(0, Short)
        Me.TxtFlNm.EnableHelpButton = False
        Me.TxtFlNm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFlNm.ForeColor = System.Drawing.Color.Black
        Me.TxtFlNm.HasParentCntrl = True
        Me.TxtFlNm.HelpFieldName = ""
        Me.TxtFlNm.HelpImage = Nothing
        Me.TxtFlNm.HelpKeyField = ""
        Me.TxtFlNm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtFlNm.InActiveFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtFlNm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtFlNm.Location = New System.Drawing.Point(270, 129)
        Me.TxtFlNm.MaxLength = 20
        Me.TxtFlNm.MaxValue = 999999999999999.0R
        Me.TxtFlNm.MinValue = 0.0R
        Me.TxtFlNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myChar
        Me.TxtFlNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.isLocal
        Me.TxtFlNm.Name = "TxtFlNm"
        Me.TxtFlNm.OpenHelpUp = False
        Me.TxtFlNm.PinCode = False
        Me.TxtFlNm.Size = New System.Drawing.Size(167, 21)
        Me.TxtFlNm.TabIndex = 0
        Me.TxtFlNm.TableName = ""
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(175, 132)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(68, 15)
        Me.Label23.TabIndex = 35
        Me.Label23.Text = "FILE NAME"
        '
        'PnlGBill
        '
        Me.PnlGBill.BackColor = System.Drawing.Color.White
        Me.PnlGBill.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlGBill.Controls.Add(Me.chkHfPgUnitPrn)
        Me.PnlGBill.Controls.Add(Me.chkAgentCopy)
        Me.PnlGBill.Controls.Add(Me.CboCustInv)
        Me.PnlGBill.Controls.Add(Me.ChkChalPrint)
        Me.PnlGBill.Controls.Add(Me.ChkHalf2Copy)
        Me.PnlGBill.Controls.Add(Me.txtUDNo)
        Me.PnlGBill.Controls.Add(Me.btnSetup)
        Me.PnlGBill.Controls.Add(Me.ChkPrintDue)
        Me.PnlGBill.Controls.Add(Me.chkGRem)
        Me.PnlGBill.Controls.Add(Me.ChkPTaxOpt)
        Me.PnlGBill.Controls.Add(Me.ChkBank)
        Me.PnlGBill.Controls.Add(Me.txtAdjLn)
        Me.PnlGBill.Controls.Add(Me.Label46)
        Me.PnlGBill.Controls.Add(Me.Label45)
        Me.PnlGBill.Controls.Add(Me.Label44)
        Me.PnlGBill.Controls.Add(Me.chkRem)
        Me.PnlGBill.Controls.Add(Me.chkGDet)
        Me.PnlGBill.Controls.Add(Me.Label43)
        Me.PnlGBill.Controls.Add(Me.LblTotInv)
        Me.PnlGBill.Controls.Add(Me.ChkTripl)
        Me.PnlGBill.Controls.Add(Me.ChkDupl)
        Me.PnlGBill.Controls.Add(Me.ChkOrg)
        Me.PnlGBill.Controls.Add(Me.Label42)
        Me.PnlGBill.Controls.Add(Me.CboInvType)
        Me.PnlGBill.Controls.Add(Me.Label39)
        Me.PnlGBill.Location = New System.Drawing.Point(222, 138)
        Me.PnlGBill.Name = "PnlGBill"
        Me.PnlGBill.Size = New System.Drawing.Size(312, 371)
        Me.PnlGBill.TabIndex = 414
        Me.PnlGBill.Visible = False
        '
        'chkHfPgUnitPrn
        '
        Me.chkHfPgUnitPrn.AutoSize = True
        Me.chkHfPgUnitPrn.Checked = True
        Me.chkHfPgUnitPrn.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkHfPgUnitPrn.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkHfPgUnitPrn.ForeColor = System.Drawing.Color.Black
        Me.chkHfPgUnitPrn.Location = New System.Drawing.Point(184, 297)
        Me.chkHfPgUnitPrn.Name = "chkHfPgUnitPrn"
        Me.chkHfPgUnitPrn.Size = New System.Drawing.Size(86, 19)
        Me.chkHfPgUnitPrn.TabIndex = 400
        Me.chkHfPgUnitPrn.Text = "Print Unit ?"
        Me.chkHfPgUnitPrn.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkHfPgUnitPrn.UseVisualStyleBackColor = True
        '
        'chkAgentCopy
        '
        Me.chkAgentCopy.AutoSize = True
        Me.chkAgentCopy.Checked = True
        Me.chkAgentCopy.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAgentCopy.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAgentCopy.ForeColor = System.Drawing.Color.Black
        Me.chkAgentCopy.Location = New System.Drawing.Point(17, 166)
        Me.chkAgentCopy.Name = "chkAgentCopy"
        Me.chkAgentCopy.Size = New System.Drawing.Size(261, 19)
        Me.chkAgentCopy.TabIndex = 399
        Me.chkAgentCopy.Text = "Quarduplicate Copy for the use of the Agent"
        Me.chkAgentCopy.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkAgentCopy.UseVisualStyleBackColor = True
        '
        'CboCustInv
        '
        Me.CboCustInv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboCustInv.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboCustInv.FormattingEnabled = True
        Me.CboCustInv.Items.AddRange(New Object() {"C001", "C002", "C003", "C004", "C005", "C006", "C007", "C008", "C009", "GR01", "C010", "GR02", "C011", "C012", "C013", "C014", "C015", "CS16", "C017", "CS18", "CS19", "CS20", "CS21", "CS22", "CS23", "CS24", "CS25", "CS26", "CS27", "Other"})
        Me.CboCustInv.Location = New System.Drawing.Point(257, 56)
        Me.CboCustInv.Name = "CboCustInv"
        Me.CboCustInv.Size = New System.Drawing.Size(43, 23)
        Me.CboCustInv.TabIndex = 395
        Me.CboCustInv.Visible = False
        '
        'ChkChalPrint
        '
        Me.ChkChalPrint.AutoSize = True
        Me.ChkChalPrint.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkChalPrint.ForeColor = System.Drawing.Color.Black
        Me.ChkChalPrint.Location = New System.Drawing.Point(17, 205)
        Me.ChkChalPrint.Name = "ChkChalPrint"
        Me.ChkChalPrint.Size = New System.Drawing.Size(188, 19)
        Me.ChkChalPrint.TabIndex = 398
        Me.ChkChalPrint.Text = "Print challan copy with Invoice"
        Me.ChkChalPrint.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkChalPrint.UseVisualStyleBackColor = True
        '
        'ChkHalf2Copy
        '
        Me.ChkHalf2Copy.AutoSize = True
        Me.ChkHalf2Copy.Checked = True
        Me.ChkHalf2Copy.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkHalf2Copy.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkHalf2Copy.ForeColor = System.Drawing.Color.Black
        Me.ChkHalf2Copy.Location = New System.Drawing.Point(184, 321)
        Me.ChkHalf2Copy.Name = "ChkHalf2Copy"
        Me.ChkHalf2Copy.Size = New System.Drawing.Size(119, 19)
        Me.ChkHalf2Copy.TabIndex = 397
        Me.ChkHalf2Copy.Text = "2-Copy in a page"
        Me.ChkHalf2Copy.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkHalf2Copy.UseVisualStyleBackColor = True
        '
        'txtUDNo
        '
        Me.txtUDNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtUDNo.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtUDNo.ActiveForeColor = System.Drawing.Color.Black
        Me.txtUDNo.AllowHelp = False
        Me.txtUDNo.AllowsNegative = True
        Me.txtUDNo.AllowsSpaces = True
        Me.txtUDNo.AllowType = False
        Me.txtUDNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Title
        Me.txtUDNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtUDNo.CharCase = False
        Me.txtUDNo.conStr = Nothing
        Me.txtUDNo.DecimalsPlaces = CType(0, Short)
        Me.txtUDNo.EnableHelpButton = False
        Me.txtUDNo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUDNo.ForeColor = System.Drawing.Color.Black
        Me.txtUDNo.HasParentCntrl = True
        Me.txtUDNo.HelpFieldName = ""
        Me.txtUDNo.HelpImage = Nothing
        Me.txtUDNo.HelpKeyField = ""
        Me.txtUDNo.InActiveBackColor = System.Drawing.Color.White
        Me.txtUDNo.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtUDNo.InActiveForeColor = System.Drawing.Color.Black
        Me.txtUDNo.Location = New System.Drawing.Point(257, 32)
        Me.txtUDNo.MaxValue = 30.0R
        Me.txtUDNo.MinValue = 10.0R
        Me.txtUDNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myNum
        Me.txtUDNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.isLocal
        Me.txtUDNo.Name = "txtUDNo"
        Me.txtUDNo.OpenHelpUp = False
        Me.txtUDNo.PinCode = False
        Me.txtUDNo.Size = New System.Drawing.Size(43, 22)
        Me.txtUDNo.TabIndex = 396
        Me.txtUDNo.TableName = ""
        Me.txtUDNo.Text = "901"
        Me.txtUDNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtUDNo.Visible = False
        '
        'btnSetup
        '
        Me.btnSetup.BackColor = System.Drawing.Color.White
        Me.btnSetup.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSetup.ForeColor = System.Drawing.Color.Maroon
        Me.btnSetup.Location = New System.Drawing.Point(258, 3)
        Me.btnSetup.Name = "btnSetup"
        Me.btnSetup.Size = New System.Drawing.Size(45, 23)
        Me.btnSetup.TabIndex = 394
        Me.btnSetup.TabStop = False
        Me.btnSetup.Text = "Setup"
        Me.btnSetup.UseVisualStyleBackColor = False
        '
        'ChkPrintDue
        '
        Me.ChkPrintDue.AutoSize = True
        Me.ChkPrintDue.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkPrintDue.Location = New System.Drawing.Point(17, 310)
        Me.ChkPrintDue.Name = "ChkPrintDue"
        Me.ChkPrintDue.Size = New System.Drawing.Size(141, 19)
        Me.ChkPrintDue.TabIndex = 393
        Me.ChkPrintDue.Text = "Print Due in Invoice ?"
        Me.ChkPrintDue.UseVisualStyleBackColor = True
        '
        'chkGRem
        '
        Me.chkGRem.AutoSize = True
        Me.chkGRem.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGRem.ForeColor = System.Drawing.Color.Black
        Me.chkGRem.Location = New System.Drawing.Point(17, 248)
        Me.chkGRem.Name = "chkGRem"
        Me.chkGRem.Size = New System.Drawing.Size(283, 19)
        Me.chkGRem.TabIndex = 392
        Me.chkGRem.Text = "Print Description (if any entered at Goods entry)"
        Me.chkGRem.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkGRem.UseVisualStyleBackColor = True
        '
        'ChkPTaxOpt
        '
        Me.ChkPTaxOpt.AutoSize = True
        Me.ChkPTaxOpt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkPTaxOpt.ForeColor = System.Drawing.Color.Black
        Me.ChkPTaxOpt.Location = New System.Drawing.Point(17, 331)
        Me.ChkPTaxOpt.Name = "ChkPTaxOpt"
        Me.ChkPTaxOpt.Size = New System.Drawing.Size(134, 19)
        Me.ChkPTaxOpt.TabIndex = 391
        Me.ChkPTaxOpt.Text = "Print I,C,S column ?"
        Me.ChkPTaxOpt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkPTaxOpt.UseVisualStyleBackColor = True
        '
        'ChkBank
        '
        Me.ChkBank.AutoSize = True
        Me.ChkBank.Checked = True
        Me.ChkBank.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkBank.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkBank.ForeColor = System.Drawing.Color.Black
        Me.ChkBank.Location = New System.Drawing.Point(17, 290)
        Me.ChkBank.Name = "ChkBank"
        Me.ChkBank.Size = New System.Drawing.Size(127, 19)
        Me.ChkBank.TabIndex = 390
        Me.ChkBank.Text = "Print Bank Detail ?"
        Me.ChkBank.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBank.UseVisualStyleBackColor = True
        '
        'txtAdjLn
        '
        Me.txtAdjLn.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtAdjLn.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtAdjLn.ActiveForeColor = System.Drawing.Color.Black
        Me.txtAdjLn.AllowHelp = False
        Me.txtAdjLn.AllowsNegative = True
        Me.txtAdjLn.AllowsSpaces = True
        Me.txtAdjLn.AllowType = False
        Me.txtAdjLn.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Title
        Me.txtAdjLn.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAdjLn.CharCase = False
        Me.txtAdjLn.conStr = Nothing
        Me.txtAdjLn.DecimalsPlaces = CType(0, Short)
        Me.txtAdjLn.EnableHelpButton = False
        Me.txtAdjLn.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAdjLn.ForeColor = System.Drawing.Color.Black
        Me.txtAdjLn.HasParentCntrl = True
        Me.txtAdjLn.HelpFieldName = ""
        Me.txtAdjLn.HelpImage = Nothing
        Me.txtAdjLn.HelpKeyField = ""
        Me.txtAdjLn.InActiveBackColor = System.Drawing.Color.White
        Me.txtAdjLn.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtAdjLn.InActiveForeColor = System.Drawing.Color.Black
        Me.txtAdjLn.Location = New System.Drawing.Point(230, 344)
        Me.txtAdjLn.MaxValue = 30.0R
        Me.txtAdjLn.MinValue = 10.0R
        Me.txtAdjLn.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myNum
        Me.txtAdjLn.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.isLocal
        Me.txtAdjLn.Name = "txtAdjLn"
        Me.txtAdjLn.OpenHelpUp = False
        Me.txtAdjLn.PinCode = False
        Me.txtAdjLn.Size = New System.Drawing.Size(36, 22)
        Me.txtAdjLn.TabIndex = 295
        Me.txtAdjLn.TableName = ""
        Me.txtAdjLn.Text = "21"
        Me.txtAdjLn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(17, 348)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(213, 15)
        Me.Label46.TabIndex = 294
        Me.Label46.Text = "Invoice lenght adjustment blank lines "
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.Color.Gainsboro
        Me.Label45.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(-3, 185)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(319, 19)
        Me.Label45.TabIndex = 293
        Me.Label45.Text = "Additional Print Option"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.Color.Gainsboro
        Me.Label44.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(0, 83)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(311, 19)
        Me.Label44.TabIndex = 292
        Me.Label44.Text = "Print selected copy of Invoice"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkRem
        '
        Me.chkRem.AutoSize = True
        Me.chkRem.Checked = True
        Me.chkRem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkRem.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRem.ForeColor = System.Drawing.Color.Black
        Me.chkRem.Location = New System.Drawing.Point(17, 269)
        Me.chkRem.Name = "chkRem"
        Me.chkRem.Size = New System.Drawing.Size(236, 19)
        Me.chkRem.TabIndex = 291
        Me.chkRem.Text = "Print Remark (if any entered in Invoice)"
        Me.chkRem.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkRem.UseVisualStyleBackColor = True
        '
        'chkGDet
        '
        Me.chkGDet.AutoSize = True
        Me.chkGDet.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGDet.ForeColor = System.Drawing.Color.Black
        Me.chkGDet.Location = New System.Drawing.Point(17, 227)
        Me.chkGDet.Name = "chkGDet"
        Me.chkGDet.Size = New System.Drawing.Size(216, 19)
        Me.chkGDet.TabIndex = 290
        Me.chkGDet.Text = "Print detail of Goods Master (if any)"
        Me.chkGDet.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkGDet.UseVisualStyleBackColor = True
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label43.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label43.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label43.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.Location = New System.Drawing.Point(0, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(310, 33)
        Me.Label43.TabIndex = 289
        Me.Label43.Text = "INVOICE PRINT OPTION"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblTotInv
        '
        Me.LblTotInv.BackColor = System.Drawing.Color.Gainsboro
        Me.LblTotInv.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotInv.ForeColor = System.Drawing.Color.Maroon
        Me.LblTotInv.Location = New System.Drawing.Point(196, 33)
        Me.LblTotInv.Name = "LblTotInv"
        Me.LblTotInv.Size = New System.Drawing.Size(55, 19)
        Me.LblTotInv.TabIndex = 287
        Me.LblTotInv.Text = "1"
        Me.LblTotInv.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ChkTripl
        '
        Me.ChkTripl.AutoSize = True
        Me.ChkTripl.Checked = True
        Me.ChkTripl.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkTripl.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkTripl.ForeColor = System.Drawing.Color.Black
        Me.ChkTripl.Location = New System.Drawing.Point(17, 146)
        Me.ChkTripl.Name = "ChkTripl"
        Me.ChkTripl.Size = New System.Drawing.Size(249, 19)
        Me.ChkTripl.TabIndex = 286
        Me.ChkTripl.Text = "Triplicate Copy for the use of the supplier"
        Me.ChkTripl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkTripl.UseVisualStyleBackColor = True
        '
        'ChkDupl
        '
        Me.ChkDupl.AutoSize = True
        Me.ChkDupl.Checked = True
        Me.ChkDupl.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkDupl.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkDupl.ForeColor = System.Drawing.Color.Black
        Me.ChkDupl.Location = New System.Drawing.Point(17, 125)
        Me.ChkDupl.Name = "ChkDupl"
        Me.ChkDupl.Size = New System.Drawing.Size(253, 19)
        Me.ChkDupl.TabIndex = 285
        Me.ChkDupl.Text = "Duplicate Copy for the use the transporter"
        Me.ChkDupl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkDupl.UseVisualStyleBackColor = True
        '
        'ChkOrg
        '
        Me.ChkOrg.AutoSize = True
        Me.ChkOrg.Checked = True
        Me.ChkOrg.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkOrg.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkOrg.ForeColor = System.Drawing.Color.Black
        Me.ChkOrg.Location = New System.Drawing.Point(17, 104)
        Me.ChkOrg.Name = "ChkOrg"
        Me.ChkOrg.Size = New System.Drawing.Size(244, 19)
        Me.ChkOrg.TabIndex = 284
        Me.ChkOrg.Text = "Original Copy for the use of the recipient"
        Me.ChkOrg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkOrg.UseVisualStyleBackColor = True
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(14, 59)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(46, 15)
        Me.Label42.TabIndex = 283
        Me.Label42.Text = "Format"
        '
        'CboInvType
        '
        Me.CboInvType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboInvType.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboInvType.FormattingEnabled = True
        Me.CboInvType.Items.AddRange(New Object() {"Tax Invoice - Goods Format-1", "Tax Invoice - Goods Format-2", "Tax Invoice - Service Format-1", "Tax Invoice - Service Format-2", "Bill of supply - Goods", "Bill of supply - Service", "Export Invoice", "Tax Invoice - Goods Format-3", "Tax Invoice - Service Format-3", "Tax Invoice - Format-4", "Half Page - Goods Format", "Half Page - Service Format", "Tax Invoice - Format-5", "Tax Invoice - Format-6", "Tax Invoice - Format-7", "Tax Invoice - Garment", "User defined Format"})
        Me.CboInvType.Location = New System.Drawing.Point(64, 56)
        Me.CboInvType.Name = "CboInvType"
        Me.CboInvType.Size = New System.Drawing.Size(187, 23)
        Me.CboInvType.TabIndex = 2
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(14, 35)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(175, 15)
        Me.Label39.TabIndex = 288
        Me.Label39.Text = "No. of Invoice selected for Print"
        '
        'PnlEmail
        '
        Me.PnlEmail.BackColor = System.Drawing.Color.Snow
        Me.PnlEmail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlEmail.Controls.Add(Me.btnPreview)
        Me.PnlEmail.Controls.Add(Me.BtnHelp)
        Me.PnlEmail.Controls.Add(Me.Label12)
        Me.PnlEmail.Controls.Add(Me.BtnEmailBack)
        Me.PnlEmail.Controls.Add(Me.Label38)
        Me.PnlEmail.Controls.Add(Me.txtFrom)
        Me.PnlEmail.Controls.Add(Me.Label41)
        Me.PnlEmail.Controls.Add(Me.Label40)
        Me.PnlEmail.Controls.Add(Me.TxtCC)
        Me.PnlEmail.Controls.Add(Me.TxtAttach)
        Me.PnlEmail.Controls.Add(Me.BtnSendMail)
        Me.PnlEmail.Controls.Add(Me.TxtEmailSub)
        Me.PnlEmail.Controls.Add(Me.Label35)
        Me.PnlEmail.Controls.Add(Me.Label36)
        Me.PnlEmail.Controls.Add(Me.Label37)
        Me.PnlEmail.Controls.Add(Me.TxtEmailDesc)
        Me.PnlEmail.Controls.Add(Me.WebBrowser2)
        Me.PnlEmail.Location = New System.Drawing.Point(9, 138)
        Me.PnlEmail.Name = "PnlEmail"
        Me.PnlEmail.Size = New System.Drawing.Size(777, 371)
        Me.PnlEmail.TabIndex = 30
        Me.PnlEmail.Visible = False
        '
        'btnPreview
        '
        Me.btnPreview.BackColor = System.Drawing.Color.White
        Me.btnPreview.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPreview.ForeColor = System.Drawing.Color.Maroon
        Me.btnPreview.Location = New System.Drawing.Point(654, 171)
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Size = New System.Drawing.Size(71, 24)
        Me.btnPreview.TabIndex = 135
        Me.btnPreview.TabStop = False
        Me.btnPreview.Text = "Preview"
        Me.btnPreview.UseVisualStyleBackColor = False
        '
        'BtnHelp
        '
        Me.BtnHelp.BackColor = System.Drawing.Color.White
        Me.BtnHelp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnHelp.ForeColor = System.Drawing.Color.Maroon
        Me.BtnHelp.Location = New System.Drawing.Point(654, 136)
        Me.BtnHelp.Name = "BtnHelp"
        Me.BtnHelp.Size = New System.Drawing.Size(71, 23)
        Me.BtnHelp.TabIndex = 7
        Me.BtnHelp.TabStop = False
        Me.BtnHelp.Text = "F1.  HELP"
        Me.BtnHelp.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(823, 13)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(77, 13)
        Me.Label12.TabIndex = 431
        Me.Label12.Text = "(Ctrl+F) Search"
        '
        'BtnEmailBack
        '
        Me.BtnEmailBack.BackColor = System.Drawing.Color.Snow
        Me.BtnEmailBack.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnEmailBack.ForeColor = System.Drawing.Color.Black
        Me.BtnEmailBack.Location = New System.Drawing.Point(687, 2)
        Me.BtnEmailBack.Name = "BtnEmailBack"
        Me.BtnEmailBack.Size = New System.Drawing.Size(79, 28)
        Me.BtnEmailBack.TabIndex = 8
        Me.BtnEmailBack.Text = "Esc. &Back"
        Me.BtnEmailBack.UseVisualStyleBackColor = False
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(50, 100)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(23, 15)
        Me.Label38.TabIndex = 134
        Me.Label38.Text = "TO"
        '
        'txtFrom
        '
        Me.txtFrom.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtFrom.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtFrom.ActiveForeColor = System.Drawing.Color.Black
        Me.txtFrom.AllowHelp = False
        Me.txtFrom.AllowsNegative = False
        Me.txtFrom.AllowsSpaces = True
        Me.txtFrom.AllowType = False
        Me.txtFrom.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AsIs
        Me.txtFrom.BackColor = System.Drawing.Color.White
        Me.txtFrom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFrom.CharCase = True
        Me.txtFrom.conStr = Nothing
        Me.txtFrom.DecimalsPlaces = CType(0, Short)
        Me.txtFrom.Enabled = False
        Me.txtFrom.EnableHelpButton = False
        Me.txtFrom.ForeColor = System.Drawing.Color.Black
        Me.txtFrom.HasParentCntrl = True
        Me.txtFrom.HelpFieldName = ""
        Me.txtFrom.HelpImage = Nothing
        Me.txtFrom.HelpKeyField = ""
        Me.txtFrom.InActiveBackColor = System.Drawing.Color.White
        Me.txtFrom.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtFrom.InActiveForeColor = System.Drawing.Color.Black
        Me.txtFrom.Location = New System.Drawing.Point(132, 57)
        Me.txtFrom.MaxValue = 999999999999999.0R
        Me.txtFrom.MinValue = 0.0R
        Me.txtFrom.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myChar
        Me.txtFrom.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.isLocal
        Me.txtFrom.Name = "txtFrom"
        Me.txtFrom.OpenHelpUp = False
        Me.txtFrom.PinCode = False
        Me.txtFrom.Size = New System.Drawing.Size(515, 20)
        Me.txtFrom.TabIndex = 1
        Me.txtFrom.TableName = ""
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(50, 59)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(41, 15)
        Me.Label41.TabIndex = 131
        Me.Label41.Text = "FROM"
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label40.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label40.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label40.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label40.Location = New System.Drawing.Point(0, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(775, 33)
        Me.Label40.TabIndex = 129
        Me.Label40.Text = "E - M A I L"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtCC
        '
        Me.TxtCC.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtCC.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCC.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtCC.AllowHelp = False
        Me.TxtCC.AllowsNegative = False
        Me.TxtCC.AllowsSpaces = True
        Me.TxtCC.AllowType = False
        Me.TxtCC.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AsIs
        Me.TxtCC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtCC.CharCase = True
        Me.TxtCC.conStr = Nothing
        Me.TxtCC.DecimalsPlaces = CType(0, Short)
        Me.TxtCC.EnableHelpButton = False
        Me.TxtCC.ForeColor = System.Drawing.Color.Black
        Me.TxtCC.HasParentCntrl = True
        Me.TxtCC.HelpFieldName = ""
        Me.TxtCC.HelpImage = Nothing
        Me.TxtCC.HelpKeyField = ""
        Me.TxtCC.InActiveBackColor = System.Drawing.Color.White
        Me.TxtCC.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCC.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtCC.Location = New System.Drawing.Point(132, 97)
        Me.TxtCC.MaxValue = 999999999999999.0R
        Me.TxtCC.MinValue = 0.0R
        Me.TxtCC.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myChar
        Me.TxtCC.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.isLocal
        Me.TxtCC.Name = "TxtCC"
        Me.TxtCC.OpenHelpUp = False
        Me.TxtCC.PinCode = False
        Me.TxtCC.Size = New System.Drawing.Size(515, 20)
        Me.TxtCC.TabIndex = 2
        Me.TxtCC.TableName = ""
        '
        'TxtAttach
        '
        Me.TxtAttach.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAttach.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAttach.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAttach.AllowHelp = False
        Me.TxtAttach.AllowsNegative = False
        Me.TxtAttach.AllowsSpaces = True
        Me.TxtAttach.AllowType = False
        Me.TxtAttach.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AsIs
        Me.TxtAttach.BackColor = System.Drawing.Color.White
        Me.TxtAttach.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtAttach.CharCase = True
        Me.TxtAttach.conStr = Nothing
        Me.TxtAttach.DecimalsPlaces = CType(0, Short)
        Me.TxtAttach.EnableHelpButton = False
        Me.TxtAttach.ForeColor = System.Drawing.Color.Black
        Me.TxtAttach.HasParentCntrl = True
        Me.TxtAttach.HelpFieldName = ""
        Me.TxtAttach.HelpImage = Nothing
        Me.TxtAttach.HelpKeyField = ""
        Me.TxtAttach.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAttach.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAttach.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAttach.Location = New System.Drawing.Point(132, 316)
        Me.TxtAttach.MaxValue = 999999999999999.0R
        Me.TxtAttach.MinValue = 0.0R
        Me.TxtAttach.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myChar
        Me.TxtAttach.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.isLocal
        Me.TxtAttach.Name = "TxtAttach"
        Me.TxtAttach.OpenHelpUp = False
        Me.TxtAttach.PinCode = False
        Me.TxtAttach.ReadOnly = True
        Me.TxtAttach.Size = New System.Drawing.Size(515, 20)
        Me.TxtAttach.TabIndex = 5
        Me.TxtAttach.TableName = ""
        '
        'BtnSendMail
        '
        Me.BtnSendMail.BackColor = System.Drawing.Color.Honeydew
        Me.BtnSendMail.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSendMail.Image = CType(resources.GetObject("BtnSendMail.Image"), System.Drawing.Image)
        Me.BtnSendMail.Location = New System.Drawing.Point(654, 236)
        Me.BtnSendMail.Name = "BtnSendMail"
        Me.BtnSendMail.Size = New System.Drawing.Size(97, 99)
        Me.BtnSendMail.TabIndex = 6
        Me.BtnSendMail.TabStop = False
        Me.BtnSendMail.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SEND E-MAIL"
        Me.BtnSendMail.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BtnSendMail.UseVisualStyleBackColor = False
        '
        'TxtEmailSub
        '
        Me.TxtEmailSub.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtEmailSub.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtEmailSub.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtEmailSub.AllowHelp = False
        Me.TxtEmailSub.AllowsNegative = False
        Me.TxtEmailSub.AllowsSpaces = True
        Me.TxtEmailSub.AllowType = False
        Me.TxtEmailSub.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AsIs
        Me.TxtEmailSub.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEmailSub.CharCase = True
        Me.TxtEmailSub.conStr = Nothing
        Me.TxtEmailSub.DecimalsPlaces = CType(0, Short)
        Me.TxtEmailSub.EnableHelpButton = False
        Me.TxtEmailSub.ForeColor = System.Drawing.Color.Black
        Me.TxtEmailSub.HasParentCntrl = True
        Me.TxtEmailSub.HelpFieldName = ""
        Me.TxtEmailSub.HelpImage = Nothing
        Me.TxtEmailSub.HelpKeyField = ""
        Me.TxtEmailSub.InActiveBackColor = System.Drawing.Color.White
        Me.TxtEmailSub.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtEmailSub.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtEmailSub.Location = New System.Drawing.Point(132, 137)
        Me.TxtEmailSub.MaxValue = 999999999999999.0R
        Me.TxtEmailSub.MinValue = 0.0R
        Me.TxtEmailSub.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myChar
        Me.TxtEmailSub.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.isLocal
        Me.TxtEmailSub.Name = "TxtEmailSub"
        Me.TxtEmailSub.OpenHelpUp = False
        Me.TxtEmailSub.PinCode = False
        Me.TxtEmailSub.Size = New System.Drawing.Size(515, 20)
        Me.TxtEmailSub.TabIndex = 3
        Me.TxtEmailSub.TableName = ""
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(50, 321)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(68, 15)
        Me.Label35.TabIndex = 124
        Me.Label35.Text = "Attachment"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(50, 141)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(48, 15)
        Me.Label36.TabIndex = 123
        Me.Label36.Text = "Subject"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(50, 179)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(65, 15)
        Me.Label37.TabIndex = 122
        Me.Label37.Text = "E-Mail Text"
        '
        'TxtEmailDesc
        '
        Me.TxtEmailDesc.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtEmailDesc.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtEmailDesc.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtEmailDesc.AllowHelp = False
        Me.TxtEmailDesc.AllowsNegative = False
        Me.TxtEmailDesc.AllowsSpaces = True
        Me.TxtEmailDesc.AllowType = False
        Me.TxtEmailDesc.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.AsIs
        Me.TxtEmailDesc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEmailDesc.CharCase = True
        Me.TxtEmailDesc.conStr = Nothing
        Me.TxtEmailDesc.DecimalsPlaces = CType(0, Short)
        Me.TxtEmailDesc.EnableHelpButton = False
        Me.TxtEmailDesc.ForeColor = System.Drawing.Color.Black
        Me.TxtEmailDesc.HasParentCntrl = True
        Me.TxtEmailDesc.HelpFieldName = ""
        Me.TxtEmailDesc.HelpImage = Nothing
        Me.TxtEmailDesc.HelpKeyField = ""
        Me.TxtEmailDesc.InActiveBackColor = System.Drawing.Color.White
        Me.TxtEmailDesc.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtEmailDesc.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtEmailDesc.Location = New System.Drawing.Point(132, 173)
        Me.TxtEmailDesc.MaxValue = 999999999999999.0R
        Me.TxtEmailDesc.MinValue = 0.0R
        Me.TxtEmailDesc.Multiline = True
        Me.TxtEmailDesc.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.myChar
        Me.TxtEmailDesc.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.isLocal
        Me.TxtEmailDesc.Name = "TxtEmailDesc"
        Me.TxtEmailDesc.OpenHelpUp = False
        Me.TxtEmailDesc.PinCode = False
        Me.TxtEmailDesc.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TxtEmailDesc.Size = New System.Drawing.Size(515, 131)
        Me.TxtEmailDesc.TabIndex = 4
        Me.TxtEmailDesc.TableName = ""
        '
        'WebBrowser2
        '
        Me.WebBrowser2.Location = New System.Drawing.Point(135, 174)
        Me.WebBrowser2.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser2.Name = "WebBrowser2"
        Me.WebBrowser2.Size = New System.Drawing.Size(508, 129)
        Me.WebBrowser2.TabIndex = 136
        Me.WebBrowser2.Visible = False
        '
        'Preview
        '
        Me.Preview.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.Preview.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.Preview.ClientSize = New System.Drawing.Size(400, 300)
        Me.Preview.Enabled = True
        Me.Preview.Icon = CType(resources.GetObject("Preview.Icon"), System.Drawing.Icon)
        Me.Preview.Name = "PrintPreviewDialog1"
        Me.Preview.Visible = False
        '
        'PrintOpt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(798, 515)
        Me.ControlBox = False
        Me.Controls.Add(Me.PnlMain)
        Me.Controls.Add(Me.PnlSpcPrnt)
        Me.Controls.Add(Me.PnlDosView)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "PrintOpt"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.PnlPrnSel.ResumeLayout(False)
        Me.PnlPrnSel.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.PnlPrnSet.ResumeLayout(False)
        Me.PnlPrnSet.PerformLayout()
        Me.PnlSel.ResumeLayout(False)
        Me.PnlWnPrntSt.ResumeLayout(False)
        Me.PnlWnPrntSt.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.TxtNCopy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlDosView.ResumeLayout(False)
        Me.PnlDosView.PerformLayout()
        Me.PnlSpcPrnt.ResumeLayout(False)
        Me.PnlSpcPrnt.PerformLayout()
        Me.PnlMain.ResumeLayout(False)
        Me.PnlMain.PerformLayout()
        Me.PnlFile.ResumeLayout(False)
        Me.PnlFile.PerformLayout()
        Me.PnlGBill.ResumeLayout(False)
        Me.PnlGBill.PerformLayout()
        Me.PnlEmail.ResumeLayout(False)
        Me.PnlEmail.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
