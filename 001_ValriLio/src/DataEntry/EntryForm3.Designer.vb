Namespace DataEntry
Partial Class EntryForm3
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.MyPnlEntry1 = New mySWTOOL.melraRel.MyPnlEntry()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.btnOPD = New System.Windows.Forms.RadioButton()
        Me.btnIPD = New System.Windows.Forms.RadioButton()
        Me.lblVisitType = New System.Windows.Forms.Label()
        Me.MyCbo_Kmb = New System.Windows.Forms.ComboBox()
        Me.txtIrdName = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.MyCbo_Diagnosis = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Btn_DIP = New System.Windows.Forms.RadioButton()
        Me.LBPTNAME = New System.Windows.Forms.Label()
        Me.txtUHID = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Btn_Opthal = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Cbo_Specialty = New System.Windows.Forms.ComboBox()
        Me.Txt_IRDNumber = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Txt_AppDate = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.ChkIsFirstAppointment = New System.Windows.Forms.CheckBox()
        Me.MyCbo_CareProvider = New System.Windows.Forms.ComboBox()
        Me.LblCareProvider = New System.Windows.Forms.Label()
        Me.Mycombo_Sal = New System.Windows.Forms.ComboBox()
        Me.Txt_RegNo = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.Txt_PatientID = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.BtnPickPatientDtls = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.lblBtnPickDtls = New System.Windows.Forms.Label()
        Me.txt_cat = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.MyTextbox21 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.btnFLTL = New System.Windows.Forms.Label()
        Me.MyTextbox1 = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.lblPhone = New System.Windows.Forms.Label()
        Me.Lbl_CareProvider = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.LBLAGE = New System.Windows.Forms.Label()
        Me.txt_dob = New System.Windows.Forms.Label()
        Me.txt_age = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.txt_mon = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.MyHelpBox2 = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Lbl_WebCamPic = New System.Windows.Forms.Label()
        Me.CboGender = New System.Windows.Forms.ComboBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Txt_NId = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.MyTextbox4 = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.CmbMaritalStatus = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Txt_Fam_Income = New System.Windows.Forms.ComboBox()
        Me.MedicalHxRefThrough = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtOtherModeArr = New System.Windows.Forms.Label()
        Me.Whatsapp = New System.Windows.Forms.Label()
        Me.PrefComboBox = New System.Windows.Forms.ComboBox()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.chkRefund = New System.Windows.Forms.RadioButton()
        Me.chkLeaveAMessage = New System.Windows.Forms.RadioButton()
        Me.btnClose = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.Custom_Header_new1 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Btn_Undo = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MyPnlEntry1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MyPnlEntry1
        '
        Me.MyPnlEntry1.BackColor = System.Drawing.Color.White
        Me.MyPnlEntry1.Controls.Add(Me.Label12)
        Me.MyPnlEntry1.Controls.Add(Me.btnOPD)
        Me.MyPnlEntry1.Controls.Add(Me.btnIPD)
        Me.MyPnlEntry1.Controls.Add(Me.lblVisitType)
        Me.MyPnlEntry1.Controls.Add(Me.MyCbo_Kmb)
        Me.MyPnlEntry1.Controls.Add(Me.txtIrdName)
        Me.MyPnlEntry1.Controls.Add(Me.MyCbo_Diagnosis)
        Me.MyPnlEntry1.Controls.Add(Me.Label1)
        Me.MyPnlEntry1.Controls.Add(Me.Btn_DIP)
        Me.MyPnlEntry1.Controls.Add(Me.LBPTNAME)
        Me.MyPnlEntry1.Controls.Add(Me.txtUHID)
        Me.MyPnlEntry1.Controls.Add(Me.Label2)
        Me.MyPnlEntry1.Controls.Add(Me.Btn_Opthal)
        Me.MyPnlEntry1.Controls.Add(Me.Label5)
        Me.MyPnlEntry1.Controls.Add(Me.Cbo_Specialty)
        Me.MyPnlEntry1.Controls.Add(Me.Txt_IRDNumber)
        Me.MyPnlEntry1.Controls.Add(Me.Txt_AppDate)
        Me.MyPnlEntry1.Controls.Add(Me.ChkIsFirstAppointment)
        Me.MyPnlEntry1.Controls.Add(Me.MyCbo_CareProvider)
        Me.MyPnlEntry1.Controls.Add(Me.LblCareProvider)
        Me.MyPnlEntry1.Controls.Add(Me.Mycombo_Sal)
        Me.MyPnlEntry1.Controls.Add(Me.Txt_RegNo)
        Me.MyPnlEntry1.Controls.Add(Me.Txt_PatientID)
        Me.MyPnlEntry1.Controls.Add(Me.BtnPickPatientDtls)
        Me.MyPnlEntry1.Controls.Add(Me.lblBtnPickDtls)
        Me.MyPnlEntry1.Controls.Add(Me.txt_cat)
        Me.MyPnlEntry1.Controls.Add(Me.Label30)
        Me.MyPnlEntry1.Controls.Add(Me.MyTextbox21)
        Me.MyPnlEntry1.Controls.Add(Me.Label36)
        Me.MyPnlEntry1.Controls.Add(Me.btnFLTL)
        Me.MyPnlEntry1.Controls.Add(Me.MyTextbox1)
        Me.MyPnlEntry1.Controls.Add(Me.lblPhone)
        Me.MyPnlEntry1.Controls.Add(Me.Lbl_CareProvider)
        Me.MyPnlEntry1.Controls.Add(Me.Label37)
        Me.MyPnlEntry1.Controls.Add(Me.Panel14)
        Me.MyPnlEntry1.Controls.Add(Me.Panel3)
        Me.MyPnlEntry1.DataFromGrid = False
        Me.MyPnlEntry1.DbFieldNames = Nothing
        Me.MyPnlEntry1.DbSourceFile = Localization.StringTable.PanelSourceFile()
        Me.MyPnlEntry1.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MsAccess
        Me.MyPnlEntry1.DbTableName = Localization.StringTable.GetString1138()
        Me.MyPnlEntry1.DesignChngOn = False
        Me.MyPnlEntry1.Location = New System.Drawing.Point(0, 30)
        Me.MyPnlEntry1.Name = Localization.StringTable.LazyString2014()
        Me.MyPnlEntry1.Size = New System.Drawing.Size(800, 487)
        Me.MyPnlEntry1.TabIndex = 0
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(266, 129)
        Me.Label12.Name = Localization.StringTable.GetCachedString2684()
        Me.Label12.Size = New System.Drawing.Size(11, 15)
        Me.Label12.TabIndex = 301
        Me.Label12.Text = Localization.StringTable.CachedText1480()
        '
        'btnOPD
        '
        Me.btnOPD.AutoSize = True
        Me.btnOPD.Checked = True
        Me.btnOPD.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOPD.Location = New System.Drawing.Point(107, 127)
        Me.btnOPD.Name = Localization.StringTable.LookupString17109()
        Me.btnOPD.Size = New System.Drawing.Size(64, 19)
        Me.btnOPD.TabIndex = 9
        Me.btnOPD.TabStop = True
        Me.btnOPD.Text = Localization.StringTable.LazyString1982()
        Me.btnOPD.UseVisualStyleBackColor = True
        '
        'btnIPD
        '
        Me.btnIPD.AutoSize = True
        Me.btnIPD.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIPD.Location = New System.Drawing.Point(107, 103)
        Me.btnIPD.Name = Localization.StringTable.LookupString17110()
        Me.btnIPD.Size = New System.Drawing.Size(63, 19)
        Me.btnIPD.TabIndex = 8
        Me.btnIPD.TabStop = True
        Me.btnIPD.Text = Localization.StringTable.GetString4017()
        Me.btnIPD.UseVisualStyleBackColor = True
        '
        'lblVisitType
        '
        Me.lblVisitType.AutoSize = True
        Me.lblVisitType.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVisitType.Location = New System.Drawing.Point(217, 303)
        Me.lblVisitType.Name = Localization.StringTable.CachedString411()
        Me.lblVisitType.Size = New System.Drawing.Size(62, 15)
        Me.lblVisitType.TabIndex = 399
        Me.lblVisitType.Text = Localization.StringTable.LookupString23318()
        '
        'MyCbo_Kmb
        '
        Me.MyCbo_Kmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MyCbo_Kmb.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MyCbo_Kmb.FormattingEnabled = True
        Me.MyCbo_Kmb.Items.AddRange(New Object() {Localization.StringTable.LookupString17111(), Localization.StringTable.LookupString17112(), Localization.StringTable.LookupString17113(), Localization.StringTable.LookupString17114()})
        Me.MyCbo_Kmb.Location = New System.Drawing.Point(190, 77)
        Me.MyCbo_Kmb.Name = Localization.StringTable.LookupString17115()
        Me.MyCbo_Kmb.Size = New System.Drawing.Size(112, 23)
        Me.MyCbo_Kmb.TabIndex = 7
        Me.MyCbo_Kmb.Visible = False
        '
        'txtIrdName
        '
        Me.txtIrdName.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtIrdName.ActiveFont = New System.Drawing.Font(Localization.StringTable.AltFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtIrdName.ActiveForeColor = System.Drawing.Color.Black
        Me.txtIrdName.AllowHelp = False
        Me.txtIrdName.AllowsNegative = False
        Me.txtIrdName.AllowsSpaces = True
        Me.txtIrdName.AllowType = False
        Me.txtIrdName.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.txtIrdName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIrdName.CharCase = False
        Me.txtIrdName.conStr = Nothing
        Me.txtIrdName.DecimalsPlaces = CType(0, Short)
        Me.txtIrdName.EnableHelpButton = False
        Me.txtIrdName.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIrdName.ForeColor = System.Drawing.Color.Black
        Me.txtIrdName.HasParentCntrl = True
        Me.txtIrdName.HelpFieldName = Localization.StringTable.EmptyText()
        Me.txtIrdName.HelpImage = Nothing
        Me.txtIrdName.HelpKeyField = Localization.StringTable.EmptyText()
        Me.txtIrdName.InActiveBackColor = System.Drawing.Color.White
        Me.txtIrdName.InActiveFont = New System.Drawing.Font(Localization.StringTable.AltFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtIrdName.InActiveForeColor = System.Drawing.Color.Black
        Me.txtIrdName.Location = New System.Drawing.Point(287, 300)
        Me.txtIrdName.MaxLength = 3
        Me.txtIrdName.MaxValue = 999999999999999.0R
        Me.txtIrdName.MinValue = 0R
        Me.txtIrdName.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Date
        Me.txtIrdName.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Other
        Me.txtIrdName.Name = Localization.StringTable.LookupString23319()
        Me.txtIrdName.OpenHelpUp = False
        Me.txtIrdName.PinCode = False
        Me.txtIrdName.Size = New System.Drawing.Size(25, 21)
        Me.txtIrdName.TabIndex = 31
        Me.txtIrdName.TableName = Localization.StringTable.EmptyText()
        Me.txtIrdName.Text = Localization.StringTable.NumberText()
        Me.txtIrdName.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'MyCbo_Diagnosis
        '
        Me.MyCbo_Diagnosis.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MyCbo_Diagnosis.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MyCbo_Diagnosis.FormattingEnabled = True
        Me.MyCbo_Diagnosis.Items.AddRange(New Object() {Localization.StringTable.GetString871(), Localization.StringTable.GetString872(), Localization.StringTable.GetString873(), Localization.StringTable.GetString874(), Localization.StringTable.GetString875(), Localization.StringTable.GetString876(), Localization.StringTable.GetString877(), Localization.StringTable.GetString878(), Localization.StringTable.GetString879(), Localization.StringTable.GetString880(), Localization.StringTable.GetString881(), Localization.StringTable.GetString882()})
        Me.MyCbo_Diagnosis.Location = New System.Drawing.Point(190, 53)
        Me.MyCbo_Diagnosis.Name = Localization.StringTable.GetString908()
        Me.MyCbo_Diagnosis.Size = New System.Drawing.Size(112, 23)
        Me.MyCbo_Diagnosis.TabIndex = 5
        Me.MyCbo_Diagnosis.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(579, 206)
        Me.Label1.Name = Localization.StringTable.CachedString523()
        Me.Label1.Size = New System.Drawing.Size(18, 15)
        Me.Label1.TabIndex = 397
        Me.Label1.Text = Localization.StringTable.Label1Text()
        '
        'Btn_DIP
        '
        Me.Btn_DIP.AutoSize = True
        Me.Btn_DIP.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_DIP.Location = New System.Drawing.Point(107, 79)
        Me.Btn_DIP.Name = Localization.StringTable.LookupString17116()
        Me.Btn_DIP.Size = New System.Drawing.Size(74, 19)
        Me.Btn_DIP.TabIndex = 6
        Me.Btn_DIP.TabStop = True
        Me.Btn_DIP.Text = Localization.StringTable.GetString9200()
        Me.Btn_DIP.UseVisualStyleBackColor = True
        '
        'LBPTNAME
        '
        Me.LBPTNAME.AutoSize = True
        Me.LBPTNAME.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBPTNAME.Location = New System.Drawing.Point(479, 206)
        Me.LBPTNAME.Name = Localization.StringTable.PatientNameLabelName()
        Me.LBPTNAME.Size = New System.Drawing.Size(54, 15)
        Me.LBPTNAME.TabIndex = 396
        Me.LBPTNAME.Text = Localization.StringTable.LookupString23320()
        '
        'txtUHID
        '
        Me.txtUHID.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtUHID.ActiveFont = New System.Drawing.Font(Localization.StringTable.AltFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtUHID.ActiveForeColor = System.Drawing.Color.Black
        Me.txtUHID.AllowHelp = False
        Me.txtUHID.AllowsNegative = False
        Me.txtUHID.AllowsSpaces = True
        Me.txtUHID.AllowType = False
        Me.txtUHID.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.txtUHID.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtUHID.CharCase = False
        Me.txtUHID.conStr = Nothing
        Me.txtUHID.DecimalsPlaces = CType(2, Short)
        Me.txtUHID.EnableHelpButton = False
        Me.txtUHID.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUHID.ForeColor = System.Drawing.Color.Black
        Me.txtUHID.HasParentCntrl = True
        Me.txtUHID.HelpFieldName = Localization.StringTable.EmptyText()
        Me.txtUHID.HelpImage = Nothing
        Me.txtUHID.HelpKeyField = Localization.StringTable.EmptyText()
        Me.txtUHID.InActiveBackColor = System.Drawing.Color.White
        Me.txtUHID.InActiveFont = New System.Drawing.Font(Localization.StringTable.AltFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtUHID.InActiveForeColor = System.Drawing.Color.Black
        Me.txtUHID.Location = New System.Drawing.Point(538, 203)
        Me.txtUHID.MaxLength = 3
        Me.txtUHID.MaxValue = 999999999999999.0R
        Me.txtUHID.MinValue = 0R
        Me.txtUHID.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Date
        Me.txtUHID.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Other
        Me.txtUHID.Name = Localization.StringTable.LookupString23321()
        Me.txtUHID.OpenHelpUp = False
        Me.txtUHID.PinCode = False
        Me.txtUHID.Size = New System.Drawing.Size(36, 21)
        Me.txtUHID.TabIndex = 16
        Me.txtUHID.TableName = Localization.StringTable.EmptyText()
        Me.txtUHID.Text = Localization.StringTable.NumberText()
        Me.txtUHID.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(13, 303)
        Me.Label2.Name = Localization.StringTable.Label2Name()
        Me.Label2.Size = New System.Drawing.Size(48, 15)
        Me.Label2.TabIndex = 392
        Me.Label2.Text = Localization.StringTable.LookupString23322()
        '
        'Btn_Opthal
        '
        Me.Btn_Opthal.AutoSize = True
        Me.Btn_Opthal.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Opthal.Location = New System.Drawing.Point(107, 55)
        Me.Btn_Opthal.Name = Localization.StringTable.GetString9197()
        Me.Btn_Opthal.Size = New System.Drawing.Size(66, 19)
        Me.Btn_Opthal.TabIndex = 4
        Me.Btn_Opthal.TabStop = True
        Me.Btn_Opthal.Text = Localization.StringTable.GetString9198()
        Me.Btn_Opthal.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(13, 57)
        Me.Label5.Name = Localization.StringTable.LookupString17117()
        Me.Label5.Size = New System.Drawing.Size(73, 15)
        Me.Label5.TabIndex = 298
        Me.Label5.Text = Localization.StringTable.LookupString23323()
        '
        'Cbo_Specialty
        '
        Me.Cbo_Specialty.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Specialty.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cbo_Specialty.FormattingEnabled = True
        Me.Cbo_Specialty.Items.AddRange(New Object() {Localization.StringTable.LookupString23324(), Localization.StringTable.LookupString23325(), Localization.StringTable.LookupString23326(), Localization.StringTable.LookupString23327(), Localization.StringTable.LookupString23328(), Localization.StringTable.LookupString23329(), Localization.StringTable.LookupString23330()})
        Me.Cbo_Specialty.Location = New System.Drawing.Point(107, 299)
        Me.Cbo_Specialty.MaxLength = 50
        Me.Cbo_Specialty.Name = Localization.StringTable.LookupString23331()
        Me.Cbo_Specialty.Size = New System.Drawing.Size(60, 23)
        Me.Cbo_Specialty.TabIndex = 24
        '
        'Txt_IRDNumber
        '
        Me.Txt_IRDNumber.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.Txt_IRDNumber.ActiveFont = New System.Drawing.Font(Localization.StringTable.AltFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.Txt_IRDNumber.ActiveForeColor = System.Drawing.Color.Black
        Me.Txt_IRDNumber.AllowHelp = False
        Me.Txt_IRDNumber.AllowsNegative = False
        Me.Txt_IRDNumber.AllowsSpaces = True
        Me.Txt_IRDNumber.AllowType = False
        Me.Txt_IRDNumber.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.Txt_IRDNumber.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_IRDNumber.CharCase = False
        Me.Txt_IRDNumber.conStr = Nothing
        Me.Txt_IRDNumber.DecimalsPlaces = CType(0, Short)
        Me.Txt_IRDNumber.EnableHelpButton = False
        Me.Txt_IRDNumber.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_IRDNumber.ForeColor = System.Drawing.Color.Black
        Me.Txt_IRDNumber.HasParentCntrl = True
        Me.Txt_IRDNumber.HelpFieldName = Localization.StringTable.EmptyText()
        Me.Txt_IRDNumber.HelpImage = Nothing
        Me.Txt_IRDNumber.HelpKeyField = Localization.StringTable.EmptyText()
        Me.Txt_IRDNumber.InActiveBackColor = System.Drawing.Color.White
        Me.Txt_IRDNumber.InActiveFont = New System.Drawing.Font(Localization.StringTable.AltFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.Txt_IRDNumber.InActiveForeColor = System.Drawing.Color.Black
        Me.Txt_IRDNumber.Location = New System.Drawing.Point(74, 275)
        Me.Txt_IRDNumber.MaxLength = 3
        Me.Txt_IRDNumber.MaxValue = 999999999999999.0R
        Me.Txt_IRDNumber.MinValue = 0R
        Me.Txt_IRDNumber.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Date
        Me.Txt_IRDNumber.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Other
        Me.Txt_IRDNumber.Name = Localization.StringTable.LookupString23332()
        Me.Txt_IRDNumber.OpenHelpUp = False
        Me.Txt_IRDNumber.PinCode = False
        Me.Txt_IRDNumber.Size = New System.Drawing.Size(31, 21)
        Me.Txt_IRDNumber.TabIndex = 22
        Me.Txt_IRDNumber.TableName = Localization.StringTable.EmptyText()
        Me.Txt_IRDNumber.Text = Localization.StringTable.NumberText()
        Me.Txt_IRDNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_AppDate
        '
        Me.Txt_AppDate.ActiveBackColor = System.Drawing.Color.Yellow
        Me.Txt_AppDate.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.Txt_AppDate.ActiveForeColor = System.Drawing.Color.Red
        Me.Txt_AppDate.AllowBlank = True
        Me.Txt_AppDate.CalOnUp = False
        Me.Txt_AppDate.calVisible = True
        Me.Txt_AppDate.Font = New System.Drawing.Font(Localization.StringTable.AltFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_AppDate.ForeColor = System.Drawing.Color.Black
        Me.Txt_AppDate.InActiveBackColor = System.Drawing.Color.White
        Me.Txt_AppDate.InActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.Txt_AppDate.InActiveForeColor = System.Drawing.Color.Black
        Me.Txt_AppDate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.Txt_AppDate.Location = New System.Drawing.Point(288, 126)
        Me.Txt_AppDate.Mask = Localization.StringTable.DateMask()
        Me.Txt_AppDate.MaxDate = New Date(0L)
        Me.Txt_AppDate.MinDate = New Date(0L)
        Me.Txt_AppDate.Name = Localization.StringTable.LookupString23333()
        Me.Txt_AppDate.ShowCalButton = True
        Me.Txt_AppDate.Size = New System.Drawing.Size(65, 21)
        Me.Txt_AppDate.TabIndex = 11
        Me.Txt_AppDate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.Txt_AppDate.ToolTipText = Localization.StringTable.DateToolTip()
        Me.Txt_AppDate.ValidatingType = GetType(Date)
        '
        'ChkIsFirstAppointment
        '
        Me.ChkIsFirstAppointment.AutoSize = True
        Me.ChkIsFirstAppointment.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkIsFirstAppointment.Location = New System.Drawing.Point(267, 7)
        Me.ChkIsFirstAppointment.Name = Localization.StringTable.CachedText6038()
        Me.ChkIsFirstAppointment.Size = New System.Drawing.Size(97, 19)
        Me.ChkIsFirstAppointment.TabIndex = 2
        Me.ChkIsFirstAppointment.Text = Localization.StringTable.CachedText6039()
        Me.ChkIsFirstAppointment.UseVisualStyleBackColor = True
        Me.ChkIsFirstAppointment.Visible = False
        '
        'MyCbo_CareProvider
        '
        Me.MyCbo_CareProvider.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MyCbo_CareProvider.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MyCbo_CareProvider.FormattingEnabled = True
        Me.MyCbo_CareProvider.Items.AddRange(New Object() {Localization.StringTable.CachedText5999(), Localization.StringTable.LazyString2081(), Localization.StringTable.LookupString23334()})
        Me.MyCbo_CareProvider.Location = New System.Drawing.Point(107, 274)
        Me.MyCbo_CareProvider.MaxLength = 50
        Me.MyCbo_CareProvider.Name = Localization.StringTable.GetCachedText12699()
        Me.MyCbo_CareProvider.Size = New System.Drawing.Size(69, 23)
        Me.MyCbo_CareProvider.TabIndex = 23
        '
        'LblCareProvider
        '
        Me.LblCareProvider.AutoSize = True
        Me.LblCareProvider.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCareProvider.Location = New System.Drawing.Point(13, 7)
        Me.LblCareProvider.Name = Localization.StringTable.CareProviderLabelName()
        Me.LblCareProvider.Size = New System.Drawing.Size(79, 15)
        Me.LblCareProvider.TabIndex = 279
        Me.LblCareProvider.Text = Localization.StringTable.LookupString23335()
        '
        'Mycombo_Sal
        '
        Me.Mycombo_Sal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Mycombo_Sal.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Mycombo_Sal.FormattingEnabled = True
        Me.Mycombo_Sal.Items.AddRange(New Object() {Localization.StringTable.LookupString23336(), Localization.StringTable.LookupString23337(), Localization.StringTable.LookupString23338(), Localization.StringTable.LookupString23339()})
        Me.Mycombo_Sal.Location = New System.Drawing.Point(107, 3)
        Me.Mycombo_Sal.MaxLength = 50
        Me.Mycombo_Sal.Name = Localization.StringTable.LookupString23340()
        Me.Mycombo_Sal.Size = New System.Drawing.Size(154, 23)
        Me.Mycombo_Sal.TabIndex = 1
        '
        'Txt_RegNo
        '
        Me.Txt_RegNo.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.Txt_RegNo.ActiveFont = New System.Drawing.Font(Localization.StringTable.AltFontName(), 9.0!)
        Me.Txt_RegNo.ActiveForeColor = System.Drawing.Color.Black
        Me.Txt_RegNo.AllowHelp = False
        Me.Txt_RegNo.AllowsNegative = False
        Me.Txt_RegNo.AllowsSpaces = True
        Me.Txt_RegNo.AllowType = False
        Me.Txt_RegNo.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.Txt_RegNo.BackColor = System.Drawing.Color.White
        Me.Txt_RegNo.BlankRowAdd = False
        Me.Txt_RegNo.CharCase = True
        Me.Txt_RegNo.ChkAll = Nothing
        Me.Txt_RegNo.conStr = Nothing
        Me.Txt_RegNo.DbCondition = Localization.StringTable.EmptyText()
        Me.Txt_RegNo.DbFieldNames = New String() {Localization.StringTable.HelpField1(), Localization.StringTable.HelpField2(), Localization.StringTable.HelpField3(), Localization.StringTable.HelpField4(), Localization.StringTable.HelpField5(), Localization.StringTable.HelpField6()}
        Me.Txt_RegNo.DbFieldWidth = New Integer() {400, 150, 120, 120, 50, 50}
        Me.Txt_RegNo.DbGridHeadText = New String() {Localization.StringTable.GetString942(), Localization.StringTable.HelpHeader2(), Localization.StringTable.HelpHeader3(), Localization.StringTable.HelpHeader4(), Localization.StringTable.HelpHeader5(), Localization.StringTable.HelpHeader6()}
        Me.Txt_RegNo.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.Txt_RegNo.DbSourceFile = Localization.StringTable.HelpSourceFile()
        Me.Txt_RegNo.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MsAccess
        Me.Txt_RegNo.DbTableName = Localization.StringTable.HelpTableName()
        Me.Txt_RegNo.DecimalsPlaces = CType(0, Short)
        Me.Txt_RegNo.EnableHelpButton = False
        Me.Txt_RegNo.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_RegNo.ForeColor = System.Drawing.Color.Black
        Me.Txt_RegNo.GrdHlp = Nothing
        Me.Txt_RegNo.GridAllowSorted = True
        Me.Txt_RegNo.HasParentCntrl = True
        Me.Txt_RegNo.HelpFieldName = Localization.StringTable.EmptyText()
        Me.Txt_RegNo.HelpImage = Nothing
        Me.Txt_RegNo.HelpKeyField = Localization.StringTable.EmptyText()
        Me.Txt_RegNo.InActiveBackColor = System.Drawing.Color.White
        Me.Txt_RegNo.InActiveFont = New System.Drawing.Font(Localization.StringTable.AltFontName(), 9.0!)
        Me.Txt_RegNo.InActiveForeColor = System.Drawing.Color.Black
        Me.Txt_RegNo.Location = New System.Drawing.Point(107, 179)
        Me.Txt_RegNo.MaxValue = 999999999999999.0R
        Me.Txt_RegNo.MinValue = 0R
        Me.Txt_RegNo.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Number
        Me.Txt_RegNo.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Other
        Me.Txt_RegNo.Name = Localization.StringTable.LazyString2037()
        Me.Txt_RegNo.OpenHelpUp = False
        Me.Txt_RegNo.PinCode = False
        Me.Txt_RegNo.ReadOnly = True
        Me.Txt_RegNo.Size = New System.Drawing.Size(549, 21)
        Me.Txt_RegNo.TabIndex = 13
        Me.Txt_RegNo.TableName = Localization.StringTable.EmptyText()
        Me.Txt_RegNo.TxtSearch = Nothing
        '
        'Txt_PatientID
        '
        Me.Txt_PatientID.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.Txt_PatientID.ActiveFont = New System.Drawing.Font(Localization.StringTable.AltFontName(), 9.0!)
        Me.Txt_PatientID.ActiveForeColor = System.Drawing.Color.Black
        Me.Txt_PatientID.AllowHelp = False
        Me.Txt_PatientID.AllowsNegative = False
        Me.Txt_PatientID.AllowsSpaces = True
        Me.Txt_PatientID.AllowType = False
        Me.Txt_PatientID.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.Txt_PatientID.BackColor = System.Drawing.Color.White
        Me.Txt_PatientID.BlankRowAdd = False
        Me.Txt_PatientID.CharCase = True
        Me.Txt_PatientID.ChkAll = Nothing
        Me.Txt_PatientID.conStr = Nothing
        Me.Txt_PatientID.DbCondition = Localization.StringTable.LazyString2052()
        Me.Txt_PatientID.DbFieldNames = New String() {Localization.StringTable.HelpField1(), Localization.StringTable.HelpField2(), Localization.StringTable.HelpField3(), Localization.StringTable.HelpField5(), Localization.StringTable.HelpField6()}
        Me.Txt_PatientID.DbFieldWidth = New Integer() {400, 150, 120, 50, 50}
        Me.Txt_PatientID.DbGridHeadText = New String() {Localization.StringTable.LazyString2100(), Localization.StringTable.HelpHeader2(), Localization.StringTable.HelpHeader3(), Localization.StringTable.HelpHeader5(), Localization.StringTable.HelpHeader6()}
        Me.Txt_PatientID.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.Txt_PatientID.DbSourceFile = Localization.StringTable.HelpSourceFile()
        Me.Txt_PatientID.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MsAccess
        Me.Txt_PatientID.DbTableName = Localization.StringTable.HelpTableName()
        Me.Txt_PatientID.DecimalsPlaces = CType(0, Short)
        Me.Txt_PatientID.EnableHelpButton = False
        Me.Txt_PatientID.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_PatientID.ForeColor = System.Drawing.Color.Black
        Me.Txt_PatientID.GrdHlp = Nothing
        Me.Txt_PatientID.GridAllowSorted = True
        Me.Txt_PatientID.HasParentCntrl = True
        Me.Txt_PatientID.HelpFieldName = Localization.StringTable.EmptyText()
        Me.Txt_PatientID.HelpImage = Nothing
        Me.Txt_PatientID.HelpKeyField = Localization.StringTable.EmptyText()
        Me.Txt_PatientID.InActiveBackColor = System.Drawing.Color.White
        Me.Txt_PatientID.InActiveFont = New System.Drawing.Font(Localization.StringTable.AltFontName(), 9.0!)
        Me.Txt_PatientID.InActiveForeColor = System.Drawing.Color.Black
        Me.Txt_PatientID.Location = New System.Drawing.Point(107, 155)
        Me.Txt_PatientID.MaxValue = 999999999999999.0R
        Me.Txt_PatientID.MinValue = 0R
        Me.Txt_PatientID.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Number
        Me.Txt_PatientID.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Other
        Me.Txt_PatientID.Name = Localization.StringTable.LazyString2054()
        Me.Txt_PatientID.OpenHelpUp = False
        Me.Txt_PatientID.PinCode = False
        Me.Txt_PatientID.ReadOnly = True
        Me.Txt_PatientID.Size = New System.Drawing.Size(549, 21)
        Me.Txt_PatientID.TabIndex = 12
        Me.Txt_PatientID.TableName = Localization.StringTable.EmptyText()
        Me.Txt_PatientID.TxtSearch = Nothing
        '
        'BtnPickPatientDtls
        '
        Me.BtnPickPatientDtls.BackColor = System.Drawing.Color.Honeydew
        Me.BtnPickPatientDtls.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnPickPatientDtls.FlatAppearance.BorderSize = 2
        Me.BtnPickPatientDtls.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPickPatientDtls.ForeColor = System.Drawing.Color.Maroon
        Me.BtnPickPatientDtls.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnPickPatientDtls.ImageKey = Localization.StringTable.ButtonImageKey()
        Me.BtnPickPatientDtls.Location = New System.Drawing.Point(702, 256)
        Me.BtnPickPatientDtls.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnPickPatientDtls.Name = Localization.StringTable.CachedString631()
        Me.BtnPickPatientDtls.Size = New System.Drawing.Size(74, 59)
        Me.BtnPickPatientDtls.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Auto
        Me.BtnPickPatientDtls.TabIndex = 50
        Me.BtnPickPatientDtls.Text = Localization.StringTable.StringEntry10865()
        Me.BtnPickPatientDtls.UseVisualStyleBackColor = False
        '
        'lblBtnPickDtls
        '
        Me.lblBtnPickDtls.AutoSize = True
        Me.lblBtnPickDtls.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBtnPickDtls.Location = New System.Drawing.Point(13, 158)
        Me.lblBtnPickDtls.Name = Localization.StringTable.LazyString21708()
        Me.lblBtnPickDtls.Size = New System.Drawing.Size(83, 15)
        Me.lblBtnPickDtls.TabIndex = 0
        Me.lblBtnPickDtls.Text = Localization.StringTable.LazyString2056()
        '
        'txt_cat
        '
        Me.txt_cat.ActiveBackColor = System.Drawing.Color.Yellow
        Me.txt_cat.ActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.txt_cat.ActiveForeColor = System.Drawing.Color.Red
        Me.txt_cat.AllowBlank = True
        Me.txt_cat.CalOnUp = False
        Me.txt_cat.calVisible = True
        Me.txt_cat.Font = New System.Drawing.Font(Localization.StringTable.AltFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_cat.ForeColor = System.Drawing.Color.Black
        Me.txt_cat.InActiveBackColor = System.Drawing.Color.White
        Me.txt_cat.InActiveFont = New System.Drawing.Font(Localization.StringTable.DateFontName(), 9.0!)
        Me.txt_cat.InActiveForeColor = System.Drawing.Color.Black
        Me.txt_cat.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.txt_cat.Location = New System.Drawing.Point(190, 126)
        Me.txt_cat.Mask = Localization.StringTable.DateMask()
        Me.txt_cat.MaxDate = New Date(0L)
        Me.txt_cat.MinDate = New Date(0L)
        Me.txt_cat.Name = Localization.StringTable.CachedString613()
        Me.txt_cat.ShowCalButton = True
        Me.txt_cat.Size = New System.Drawing.Size(65, 21)
        Me.txt_cat.TabIndex = 10
        Me.txt_cat.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.txt_cat.ToolTipText = Localization.StringTable.DateToolTip()
        Me.txt_cat.ValidatingType = GetType(Date)
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(13, 31)
        Me.Label30.Name = Localization.StringTable.CachedString616()
        Me.Label30.Size = New System.Drawing.Size(73, 15)
        Me.Label30.TabIndex = 4
        Me.Label30.Text = Localization.StringTable.GetString8783()
        '
        'MyTextbox21
        '
        Me.MyTextbox21.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.MyTextbox21.ActiveFont = New System.Drawing.Font(Localization.StringTable.AltFontName(), 9.0!)
        Me.MyTextbox21.ActiveForeColor = System.Drawing.Color.Black
        Me.MyTextbox21.AllowHelp = False
        Me.MyTextbox21.AllowsNegative = False
        Me.MyTextbox21.AllowsSpaces = True
        Me.MyTextbox21.AllowType = False
        Me.MyTextbox21.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.MyTextbox21.CharCase = True
        Me.MyTextbox21.conStr = Nothing
        Me.MyTextbox21.DecimalsPlaces = CType(0, Short)
        Me.MyTextbox21.EnableHelpButton = False
        Me.MyTextbox21.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MyTextbox21.ForeColor = System.Drawing.Color.Black
        Me.MyTextbox21.HasParentCntrl = True
        Me.MyTextbox21.HelpFieldName = Localization.StringTable.EmptyText()
        Me.MyTextbox21.HelpImage = Nothing
        Me.MyTextbox21.HelpKeyField = Localization.StringTable.EmptyText()
        Me.MyTextbox21.InActiveBackColor = System.Drawing.Color.White
        Me.MyTextbox21.InActiveFont = New System.Drawing.Font(Localization.StringTable.AltFontName(), 9.0!)
        Me.MyTextbox21.InActiveForeColor = System.Drawing.Color.Black
        Me.MyTextbox21.Location = New System.Drawing.Point(107, 28)
        Me.MyTextbox21.MaxValue = 999999999999999.0R
        Me.MyTextbox21.MinValue = 0R
        Me.MyTextbox21.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Number
        Me.MyTextbox21.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Other
        Me.MyTextbox21.Name = Localization.StringTable.CachedString532()
        Me.MyTextbox21.OpenHelpUp = False
        Me.MyTextbox21.PinCode = False
        Me.MyTextbox21.Size = New System.Drawing.Size(100, 21)
        Me.MyTextbox21.TabIndex = 3
        Me.MyTextbox21.TableName = Localization.StringTable.EmptyText()
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(13, 182)
        Me.Label36.Name = Localization.StringTable.LazyString21706()
        Me.Label36.Size = New System.Drawing.Size(78, 15)
        Me.Label36.TabIndex = 6
        Me.Label36.Text = Localization.StringTable.LookupString23341()
        '
        'btnFLTL
        '
        Me.btnFLTL.AutoSize = True
        Me.btnFLTL.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFLTL.Location = New System.Drawing.Point(13, 206)
        Me.btnFLTL.Name = Localization.StringTable.CachedString620()
        Me.btnFLTL.Size = New System.Drawing.Size(49, 15)
        Me.btnFLTL.TabIndex = 8
        Me.btnFLTL.Text = Localization.StringTable.SharedLabelText()
        '
        'MyTextbox1
        '
        Me.MyTextbox1.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.MyTextbox1.ActiveFont = New System.Drawing.Font(Localization.StringTable.AltFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.MyTextbox1.ActiveForeColor = System.Drawing.Color.Black
        Me.MyTextbox1.AllowHelp = False
        Me.MyTextbox1.AllowsNegative = False
        Me.MyTextbox1.AllowsSpaces = True
        Me.MyTextbox1.AllowType = False
        Me.MyTextbox1.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.MyTextbox1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.MyTextbox1.CharCase = False
        Me.MyTextbox1.conStr = Nothing
        Me.MyTextbox1.DecimalsPlaces = CType(0, Short)
        Me.MyTextbox1.EnableHelpButton = False
        Me.MyTextbox1.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MyTextbox1.ForeColor = System.Drawing.Color.Black
        Me.MyTextbox1.HasParentCntrl = True
        Me.MyTextbox1.HelpFieldName = Localization.StringTable.EmptyText()
        Me.MyTextbox1.HelpImage = Nothing
        Me.MyTextbox1.HelpKeyField = Localization.StringTable.EmptyText()
        Me.MyTextbox1.InActiveBackColor = System.Drawing.Color.White
        Me.MyTextbox1.InActiveFont = New System.Drawing.Font(Localization.StringTable.AltFontName(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.MyTextbox1.InActiveForeColor = System.Drawing.Color.Black
        Me.MyTextbox1.Location = New System.Drawing.Point(107, 203)
        Me.MyTextbox1.MaxValue = 999999999999999.0R
        Me.MyTextbox1.MinValue = 0R
        Me.MyTextbox1.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Date
        Me.MyTextbox1.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Other
        Me.MyTextbox1.Name = Localization.StringTable.CachedString621()
        Me.MyTextbox1.OpenHelpUp = False
        Me.MyTextbox1.PinCode = False
        Me.MyTextbox1.Size = New System.Drawing.Size(100, 21)
        Me.MyTextbox1.TabIndex = 14
        Me.MyTextbox1.TableName = Localization.StringTable.EmptyText()
        Me.MyTextbox1.Text = Localization.StringTable.NumberText()
        Me.MyTextbox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPhone
        '
        Me.lblPhone.AutoSize = True
        Me.lblPhone.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPhone.Location = New System.Drawing.Point(13, 227)
        Me.lblPhone.Name = Localization.StringTable.CachedString622()
        Me.lblPhone.Size = New System.Drawing.Size(51, 15)
        Me.lblPhone.TabIndex = 14
        Me.lblPhone.Text = Localization.StringTable.PhoneLabelText()
        '
        'Lbl_CareProvider
        '
        Me.Lbl_CareProvider.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.Lbl_CareProvider.ActiveFont = New System.Drawing.Font(Localization.StringTable.AltFontName(), 9.0!)
        Me.Lbl_CareProvider.ActiveForeColor = System.Drawing.Color.Black
        Me.Lbl_CareProvider.AllowHelp = False
        Me.Lbl_CareProvider.AllowsNegative = False
        Me.Lbl_CareProvider.AllowsSpaces = True
        Me.Lbl_CareProvider.AllowType = False
        Me.Lbl_CareProvider.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.Lbl_CareProvider.CharCase = True
        Me.Lbl_CareProvider.conStr = Nothing
        Me.Lbl_CareProvider.DecimalsPlaces = CType(0, Short)
        Me.Lbl_CareProvider.EnableHelpButton = False
        Me.Lbl_CareProvider.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_CareProvider.ForeColor = System.Drawing.Color.Black
        Me.Lbl_CareProvider.HasParentCntrl = True
        Me.Lbl_CareProvider.HelpFieldName = Localization.StringTable.EmptyText()
        Me.Lbl_CareProvider.HelpImage = Nothing
        Me.Lbl_CareProvider.HelpKeyField = Localization.StringTable.EmptyText()
        Me.Lbl_CareProvider.InActiveBackColor = System.Drawing.Color.White
        Me.Lbl_CareProvider.InActiveFont = New System.Drawing.Font(Localization.StringTable.AltFontName(), 9.0!)
        Me.Lbl_CareProvider.InActiveForeColor = System.Drawing.Color.Black
        Me.Lbl_CareProvider.Location = New System.Drawing.Point(107, 227)
        Me.Lbl_CareProvider.MaxValue = 999999999999999.0R
        Me.Lbl_CareProvider.MinValue = 0R
        Me.Lbl_CareProvider.Multiline = True
        Me.Lbl_CareProvider.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Number
        Me.Lbl_CareProvider.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Other
        Me.Lbl_CareProvider.Name = Localization.StringTable.CachedString630()
        Me.Lbl_CareProvider.OpenHelpUp = False
        Me.Lbl_CareProvider.PinCode = False
        Me.Lbl_CareProvider.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Lbl_CareProvider.Size = New System.Drawing.Size(549, 45)
        Me.Lbl_CareProvider.TabIndex = 17
        Me.Lbl_CareProvider.TableName = Localization.StringTable.EmptyText()
        Me.Lbl_CareProvider.TabStop = False
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(13, 278)
        Me.Label37.Name = Localization.StringTable.Label37Name()
        Me.Label37.Size = New System.Drawing.Size(54, 15)
        Me.Label37.TabIndex = 388
        Me.Label37.Text = Localization.StringTable.LookupString23342()
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.GhostWhite
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.MyHelpBox2)
        Me.Panel3.Controls.Add(Me.Label23)
        Me.Panel3.Controls.Add(Me.Lbl_WebCamPic)
        Me.Panel3.Controls.Add(Me.CboGender)
        Me.Panel3.Controls.Add(Me.Label16)
        Me.Panel3.Controls.Add(Me.CmbMaritalStatus)
        Me.Panel3.Controls.Add(Me.Label15)
        Me.Panel3.Controls.Add(Me.Txt_Fam_Income)
        Me.Panel3.Controls.Add(Me.MedicalHxRefThrough)
        Me.Panel3.Controls.Add(Me.Label19)
        Me.Panel3.Controls.Add(Me.Label20)
        Me.Panel3.Controls.Add(Me.txtOtherModeArr)
        Me.Panel3.Controls.Add(Me.Whatsapp)
        Me.Panel3.Controls.Add(Me.PrefComboBox)
        Me.Panel3.Controls.Add(Me.Panel5)
        Me.Panel3.Location = New System.Drawing.Point(0, 324)
        Me.Panel3.Name = Localization.StringTable.LookupString23343()
        Me.Panel3.Size = New System.Drawing.Size(800, 162)
        Me.Panel3.TabIndex = 35
        Me.Panel3.TabStop = True
        Me.Panel3.Visible = False
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.LBLAGE)
        Me.Panel4.Controls.Add(Me.txt_dob)
        Me.Panel4.Controls.Add(Me.txt_age)
        Me.Panel4.Controls.Add(Me.txt_mon)
        Me.Panel4.Location = New System.Drawing.Point(5, 76)
        Me.Panel4.Name = Localization.StringTable.GetString5960()
        Me.Panel4.Size = New System.Drawing.Size(568, 28)
        Me.Panel4.TabIndex = 4
        Me.Panel4.Visible = False
        '
        'LBLAGE
        '
        Me.LBLAGE.AutoSize = True
        Me.LBLAGE.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLAGE.Location = New System.Drawing.Point(281, 6)
        Me.LBLAGE.Name = Localization.StringTable.AgeLabelName()
        Me.LBLAGE.Size = New System.Drawing.Size(53, 15)
        Me.LBLAGE.TabIndex = 368
        Me.LBLAGE.Text = Localization.StringTable.GetString973()
        '
        'txt_dob
        '
        Me.txt_dob.AutoSize = True
        Me.txt_dob.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_dob.Location = New System.Drawing.Point(9, 6)
        Me.txt_dob.Name = Localization.StringTable.DobLabelName()
        Me.txt_dob.Size = New System.Drawing.Size(71, 15)
        Me.txt_dob.TabIndex = 366
        Me.txt_dob.Text = Localization.StringTable.DobLabelText()
        '
        'txt_age
        '
        Me.txt_age.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txt_age.ActiveFont = New System.Drawing.Font(Localization.StringTable.AltFontName(), 9.0!)
        Me.txt_age.ActiveForeColor = System.Drawing.Color.Black
        Me.txt_age.AllowHelp = False
        Me.txt_age.AllowsNegative = False
        Me.txt_age.AllowsSpaces = True
        Me.txt_age.AllowType = False
        Me.txt_age.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.txt_age.CharCase = True
        Me.txt_age.conStr = Nothing
        Me.txt_age.DecimalsPlaces = CType(0, Short)
        Me.txt_age.EnableHelpButton = False
        Me.txt_age.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_age.ForeColor = System.Drawing.Color.Black
        Me.txt_age.HasParentCntrl = True
        Me.txt_age.HelpFieldName = Localization.StringTable.EmptyText()
        Me.txt_age.HelpImage = Nothing
        Me.txt_age.HelpKeyField = Localization.StringTable.EmptyText()
        Me.txt_age.InActiveBackColor = System.Drawing.Color.White
        Me.txt_age.InActiveFont = New System.Drawing.Font(Localization.StringTable.AltFontName(), 9.0!)
        Me.txt_age.InActiveForeColor = System.Drawing.Color.Black
        Me.txt_age.Location = New System.Drawing.Point(345, 3)
        Me.txt_age.MaxLength = 15
        Me.txt_age.MaxValue = 999999999999999.0R
        Me.txt_age.MinValue = 0R
        Me.txt_age.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Number
        Me.txt_age.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Other
        Me.txt_age.Name = Localization.StringTable.GetString5962()
        Me.txt_age.OpenHelpUp = False
        Me.txt_age.PinCode = False
        Me.txt_age.Size = New System.Drawing.Size(178, 20)
        Me.txt_age.TabIndex = 367
        Me.txt_age.TableName = Localization.StringTable.EmptyText()
        '
        'txt_mon
        '
        Me.txt_mon.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txt_mon.ActiveFont = New System.Drawing.Font(Localization.StringTable.AltFontName(), 9.0!)
        Me.txt_mon.ActiveForeColor = System.Drawing.Color.Black
        Me.txt_mon.AllowHelp = False
        Me.txt_mon.AllowsNegative = False
        Me.txt_mon.AllowsSpaces = True
        Me.txt_mon.AllowType = False
        Me.txt_mon.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.txt_mon.CharCase = True
        Me.txt_mon.conStr = Nothing
        Me.txt_mon.DecimalsPlaces = CType(0, Short)
        Me.txt_mon.EnableHelpButton = False
        Me.txt_mon.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_mon.ForeColor = System.Drawing.Color.Black
        Me.txt_mon.HasParentCntrl = True
        Me.txt_mon.HelpFieldName = Localization.StringTable.EmptyText()
        Me.txt_mon.HelpImage = Nothing
        Me.txt_mon.HelpKeyField = Localization.StringTable.EmptyText()
        Me.txt_mon.InActiveBackColor = System.Drawing.Color.White
        Me.txt_mon.InActiveFont = New System.Drawing.Font(Localization.StringTable.AltFontName(), 9.0!)
        Me.txt_mon.InActiveForeColor = System.Drawing.Color.Black
        Me.txt_mon.Location = New System.Drawing.Point(101, 3)
        Me.txt_mon.MaxValue = 999999999999999.0R
        Me.txt_mon.MinValue = 0R
        Me.txt_mon.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Number
        Me.txt_mon.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Other
        Me.txt_mon.Name = Localization.StringTable.GetString5961()
        Me.txt_mon.OpenHelpUp = False
        Me.txt_mon.PinCode = False
        Me.txt_mon.Size = New System.Drawing.Size(161, 20)
        Me.txt_mon.TabIndex = 365
        Me.txt_mon.TableName = Localization.StringTable.EmptyText()
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label4.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Name = Localization.StringTable.CachedString507()
        Me.Label4.Size = New System.Drawing.Size(798, 18)
        Me.Label4.TabIndex = 515
        Me.Label4.Text = Localization.StringTable.CachedStringAt19147()
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MyHelpBox2
        '
        Me.MyHelpBox2.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.MyHelpBox2.ActiveFont = New System.Drawing.Font(Localization.StringTable.AltFontName(), 9.0!)
        Me.MyHelpBox2.ActiveForeColor = System.Drawing.Color.Black
        Me.MyHelpBox2.AllowHelp = False
        Me.MyHelpBox2.AllowsNegative = False
        Me.MyHelpBox2.AllowsSpaces = True
        Me.MyHelpBox2.AllowType = False
        Me.MyHelpBox2.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.MyHelpBox2.BackColor = System.Drawing.Color.White
        Me.MyHelpBox2.BlankRowAdd = False
        Me.MyHelpBox2.CharCase = True
        Me.MyHelpBox2.ChkAll = Nothing
        Me.MyHelpBox2.conStr = Nothing
        Me.MyHelpBox2.DbCondition = Localization.StringTable.GetString5904()
        Me.MyHelpBox2.DbFieldNames = New String() {Localization.StringTable.HelpField1(), Localization.StringTable.HelpField2(), Localization.StringTable.HelpField3(), Localization.StringTable.HelpField5(), Localization.StringTable.HelpField6()}
        Me.MyHelpBox2.DbFieldWidth = New Integer() {350, 120, 120, 1, 1}
        Me.MyHelpBox2.DbGridHeadText = New String() {Localization.StringTable.GetString5905(), Localization.StringTable.HelpHeader2(), Localization.StringTable.HelpHeader3(), Localization.StringTable.HelpHeader5(), Localization.StringTable.HelpHeader6()}
        Me.MyHelpBox2.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.MyHelpBox2.DbSourceFile = Localization.StringTable.HelpSourceFile()
        Me.MyHelpBox2.DbSourceType = mySWTOOL.melraRel.DbSrcTy.MsAccess
        Me.MyHelpBox2.DbTableName = Localization.StringTable.HelpTableName()
        Me.MyHelpBox2.DecimalsPlaces = CType(0, Short)
        Me.MyHelpBox2.EnableHelpButton = False
        Me.MyHelpBox2.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MyHelpBox2.ForeColor = System.Drawing.Color.Black
        Me.MyHelpBox2.GrdHlp = Nothing
        Me.MyHelpBox2.GridAllowSorted = True
        Me.MyHelpBox2.HasParentCntrl = True
        Me.MyHelpBox2.HelpFieldName = Localization.StringTable.EmptyText()
        Me.MyHelpBox2.HelpImage = Nothing
        Me.MyHelpBox2.HelpKeyField = Localization.StringTable.EmptyText()
        Me.MyHelpBox2.InActiveBackColor = System.Drawing.Color.White
        Me.MyHelpBox2.InActiveFont = New System.Drawing.Font(Localization.StringTable.AltFontName(), 9.0!)
        Me.MyHelpBox2.InActiveForeColor = System.Drawing.Color.Black
        Me.MyHelpBox2.Location = New System.Drawing.Point(485, 25)
        Me.MyHelpBox2.MaxValue = 999999999999999.0R
        Me.MyHelpBox2.MinValue = 0R
        Me.MyHelpBox2.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Number
        Me.MyHelpBox2.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Other
        Me.MyHelpBox2.Name = Localization.StringTable.GetString5955()
        Me.MyHelpBox2.OpenHelpUp = True
        Me.MyHelpBox2.PinCode = False
        Me.MyHelpBox2.ReadOnly = True
        Me.MyHelpBox2.Size = New System.Drawing.Size(162, 21)
        Me.MyHelpBox2.TabIndex = 10
        Me.MyHelpBox2.TableName = Localization.StringTable.EmptyText()
        Me.MyHelpBox2.TxtSearch = Nothing
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(439, 28)
        Me.Label23.Name = Localization.StringTable.GetString5868()
        Me.Label23.Size = New System.Drawing.Size(38, 15)
        Me.Label23.TabIndex = 514
        Me.Label23.Text = Localization.StringTable.GetString837()
        '
        'Lbl_WebCamPic
        '
        Me.Lbl_WebCamPic.AutoSize = True
        Me.Lbl_WebCamPic.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_WebCamPic.Location = New System.Drawing.Point(287, 54)
        Me.Lbl_WebCamPic.Name = Localization.StringTable.CachedString606()
        Me.Lbl_WebCamPic.Size = New System.Drawing.Size(39, 15)
        Me.Lbl_WebCamPic.TabIndex = 512
        Me.Lbl_WebCamPic.Text = Localization.StringTable.CachedText6108()
        '
        'CboGender
        '
        Me.CboGender.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboGender.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboGender.FormattingEnabled = True
        Me.CboGender.Items.AddRange(New Object() {Localization.StringTable.CachedText6360(), Localization.StringTable.CachedText6361()})
        Me.CboGender.Location = New System.Drawing.Point(351, 50)
        Me.CboGender.Name = Localization.StringTable.LookupString23344()
        Me.CboGender.Size = New System.Drawing.Size(71, 23)
        Me.CboGender.TabIndex = 9
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.White
        Me.Panel5.Controls.Add(Me.Panel6)
        Me.Panel5.Controls.Add(Me.Label39)
        Me.Panel5.Controls.Add(Me.Label40)
        Me.Panel5.Controls.Add(Me.Txt_NId)
        Me.Panel5.Controls.Add(Me.Label3)
        Me.Panel5.Controls.Add(Me.MyTextbox4)
        Me.Panel5.Location = New System.Drawing.Point(0, 108)
        Me.Panel5.Name = Localization.StringTable.Panel5Name()
        Me.Panel5.Size = New System.Drawing.Size(799, 53)
        Me.Panel5.TabIndex = 20
        Me.Panel5.TabStop = True
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel6.Location = New System.Drawing.Point(413, 27)
        Me.Panel6.Name = Localization.StringTable.CachedString9795()
        Me.Panel6.Size = New System.Drawing.Size(52, 21)
        Me.Panel6.TabIndex = 432
        Me.Panel6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(416, 7)
        Me.Label39.Name = Localization.StringTable.CachedString399()
        Me.Label39.Size = New System.Drawing.Size(46, 15)
        Me.Label39.TabIndex = 431
        Me.Label39.Text = Localization.StringTable.GetString5942()
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(500, 7)
        Me.Label40.Name = Localization.StringTable.CachedString500()
        Me.Label40.Size = New System.Drawing.Size(29, 15)
        Me.Label40.TabIndex = 361
        Me.Label40.Text = Localization.StringTable.GetString4048()
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Txt_NId
        '
        Me.Txt_NId.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt_NId.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_NId.Location = New System.Drawing.Point(477, 27)
        Me.Txt_NId.Name = Localization.StringTable.NIdLabelName()
        Me.Txt_NId.Size = New System.Drawing.Size(74, 21)
        Me.Txt_NId.TabIndex = 360
        Me.Txt_NId.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(10, 7)
        Me.Label3.Name = Localization.StringTable.Label3Name()
        Me.Label3.Size = New System.Drawing.Size(81, 15)
        Me.Label3.TabIndex = 359
        Me.Label3.Text = Localization.StringTable.StringAt6579()
        '
        'MyTextbox4
        '
        Me.MyTextbox4.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.MyTextbox4.ActiveFont = New System.Drawing.Font(Localization.StringTable.AltFontName(), 9.0!)
        Me.MyTextbox4.ActiveForeColor = System.Drawing.Color.Black
        Me.MyTextbox4.AllowHelp = False
        Me.MyTextbox4.AllowsNegative = False
        Me.MyTextbox4.AllowsSpaces = True
        Me.MyTextbox4.AllowType = False
        Me.MyTextbox4.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.UpperCase
        Me.MyTextbox4.BackColor = System.Drawing.Color.White
        Me.MyTextbox4.BlankRowAdd = False
        Me.MyTextbox4.CharCase = True
        Me.MyTextbox4.ChkAll = Nothing
        Me.MyTextbox4.conStr = Nothing
        Me.MyTextbox4.DbCondition = Localization.StringTable.EmptyText()
        Me.MyTextbox4.DbFieldNames = New String() {Localization.StringTable.ItemField1(), Localization.StringTable.ItemField2(), Localization.StringTable.ItemField3(), Localization.StringTable.GetString4094(), Localization.StringTable.GetStringSlot2474(), Localization.StringTable.ItemField6(), Localization.StringTable.HelpField5(), Localization.StringTable.ItemField8(), Localization.StringTable.HelpField6()}
        Me.MyTextbox4.DbFieldWidth = New Integer() {200, 70, 100, 60, 60, 100, 1, 1, 1}
        Me.MyTextbox4.DbGridHeadText = New String() {Localization.StringTable.GetStringSlot2440(), Localization.StringTable.LookupString17100(), Localization.StringTable.HelpHeader5(), Localization.StringTable.StringAt7214(), Localization.StringTable.StringEntry11057(), Localization.StringTable.StringAt6590(), Localization.StringTable.HelpHeader5(), Localization.StringTable.StringAt6593(), Localization.StringTable.HelpHeader6()}
        Me.MyTextbox4.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.MyTextbox4.DbSourceFile = Localization.StringTable.ItemSourceFile()
        Me.MyTextbox4.DbSourceType = mySWTOOL.melraRel.DbSrcTy.Xml
        Me.MyTextbox4.DbTableName = Localization.StringTable.ItemTableName()
        Me.MyTextbox4.DecimalsPlaces = CType(0, Short)
        Me.MyTextbox4.EnableHelpButton = False
        Me.MyTextbox4.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MyTextbox4.ForeColor = System.Drawing.Color.Black
        Me.MyTextbox4.GrdHlp = Nothing
        Me.MyTextbox4.GridAllowSorted = True
        Me.MyTextbox4.HasParentCntrl = True
        Me.MyTextbox4.HelpFieldName = Localization.StringTable.EmptyText()
        Me.MyTextbox4.HelpImage = Nothing
        Me.MyTextbox4.HelpKeyField = Localization.StringTable.EmptyText()
        Me.MyTextbox4.InActiveBackColor = System.Drawing.Color.White
        Me.MyTextbox4.InActiveFont = New System.Drawing.Font(Localization.StringTable.AltFontName(), 9.0!)
        Me.MyTextbox4.InActiveForeColor = System.Drawing.Color.Black
        Me.MyTextbox4.Location = New System.Drawing.Point(10, 27)
        Me.MyTextbox4.MaxValue = 999999999999999.0R
        Me.MyTextbox4.MinValue = 0R
        Me.MyTextbox4.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Number
        Me.MyTextbox4.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.Other
        Me.MyTextbox4.Name = Localization.StringTable.CachedText6338()
        Me.MyTextbox4.OpenHelpUp = True
        Me.MyTextbox4.PinCode = False
        Me.MyTextbox4.ReadOnly = True
        Me.MyTextbox4.Size = New System.Drawing.Size(381, 21)
        Me.MyTextbox4.TabIndex = 1
        Me.MyTextbox4.TableName = Localization.StringTable.EmptyText()
        Me.MyTextbox4.TxtSearch = Nothing
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(287, 28)
        Me.Label16.Name = Localization.StringTable.GetString5985()
        Me.Label16.Size = New System.Drawing.Size(46, 15)
        Me.Label16.TabIndex = 351
        Me.Label16.Text = Localization.StringTable.GetCachedString2739()
        '
        'CmbMaritalStatus
        '
        Me.CmbMaritalStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbMaritalStatus.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbMaritalStatus.FormattingEnabled = True
        Me.CmbMaritalStatus.Items.AddRange(New Object() {Localization.StringTable.MaritalStatusItem1(), Localization.StringTable.MaritalStatusItem2()})
        Me.CmbMaritalStatus.Location = New System.Drawing.Point(351, 24)
        Me.CmbMaritalStatus.Name = Localization.StringTable.GetString5976()
        Me.CmbMaritalStatus.Size = New System.Drawing.Size(71, 23)
        Me.CmbMaritalStatus.TabIndex = 8
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(15, 28)
        Me.Label15.Name = Localization.StringTable.Label15Name()
        Me.Label15.Size = New System.Drawing.Size(73, 15)
        Me.Label15.TabIndex = 281
        Me.Label15.Text = Localization.StringTable.GetCachedString2741()
        '
        'Txt_Fam_Income
        '
        Me.Txt_Fam_Income.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Txt_Fam_Income.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Fam_Income.FormattingEnabled = True
        Me.Txt_Fam_Income.Items.AddRange(New Object() {Localization.StringTable.GetCachedString2707(), Localization.StringTable.GetCachedString2708(), Localization.StringTable.GetCachedString2709(), Localization.StringTable.GetCachedString2710(), Localization.StringTable.GetCachedString2711(), Localization.StringTable.CachedString559(), Localization.StringTable.GetCachedString2712(), Localization.StringTable.GetCachedString2713(), Localization.StringTable.IncomeItem9()})
        Me.Txt_Fam_Income.Location = New System.Drawing.Point(107, 24)
        Me.Txt_Fam_Income.Name = Localization.StringTable.GetString5969()
        Me.Txt_Fam_Income.Size = New System.Drawing.Size(132, 23)
        Me.Txt_Fam_Income.TabIndex = 2
        '
        'MedicalHxRefThrough
        '
        Me.MedicalHxRefThrough.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MedicalHxRefThrough.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MedicalHxRefThrough.FormattingEnabled = True
        Me.MedicalHxRefThrough.Items.AddRange(New Object() {Localization.StringTable.EmptyText()})
        Me.MedicalHxRefThrough.Location = New System.Drawing.Point(392, 80)
        Me.MedicalHxRefThrough.Name = Localization.StringTable.GetString5940()
        Me.MedicalHxRefThrough.Size = New System.Drawing.Size(171, 23)
        Me.MedicalHxRefThrough.TabIndex = 5
        Me.MedicalHxRefThrough.TabStop = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(288, 84)
        Me.Label19.Name = Localization.StringTable.CachedString401()
        Me.Label19.Size = New System.Drawing.Size(90, 15)
        Me.Label19.TabIndex = 345
        Me.Label19.Text = Localization.StringTable.GetString4675()
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(17, 84)
        Me.Label20.Name = Localization.StringTable.CachedString400()
        Me.Label20.Size = New System.Drawing.Size(53, 15)
        Me.Label20.TabIndex = 344
        Me.Label20.Text = Localization.StringTable.GetString973()
        '
        'txtOtherModeArr
        '
        Me.txtOtherModeArr.BackColor = System.Drawing.Color.White
        Me.txtOtherModeArr.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOtherModeArr.ForeColor = System.Drawing.Color.Maroon
        Me.txtOtherModeArr.Location = New System.Drawing.Point(104, 81)
        Me.txtOtherModeArr.Name = Localization.StringTable.GetString5959()
        Me.txtOtherModeArr.Size = New System.Drawing.Size(120, 21)
        Me.txtOtherModeArr.TabIndex = 343
        Me.txtOtherModeArr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Whatsapp
        '
        Me.Whatsapp.AutoSize = True
        Me.Whatsapp.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Whatsapp.Location = New System.Drawing.Point(15, 54)
        Me.Whatsapp.Name = Localization.StringTable.GetString5949()
        Me.Whatsapp.Size = New System.Drawing.Size(32, 15)
        Me.Whatsapp.TabIndex = 116
        Me.Whatsapp.Text = Localization.StringTable.HelpHeader5()
        '
        'PrefComboBox
        '
        Me.PrefComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PrefComboBox.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrefComboBox.FormattingEnabled = True
        Me.PrefComboBox.Items.AddRange(New Object() {Localization.StringTable.CachedString539(), Localization.StringTable.CachedString552(), Localization.StringTable.CachedString553()})
        Me.PrefComboBox.Location = New System.Drawing.Point(107, 50)
        Me.PrefComboBox.Name = Localization.StringTable.CachedString554()
        Me.PrefComboBox.Size = New System.Drawing.Size(108, 23)
        Me.PrefComboBox.TabIndex = 3
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.Azure
        Me.Panel14.Controls.Add(Me.chkRefund)
        Me.Panel14.Controls.Add(Me.chkLeaveAMessage)
        Me.Panel14.Location = New System.Drawing.Point(216, 199)
        Me.Panel14.Name = Localization.StringTable.LookupString23345()
        Me.Panel14.Size = New System.Drawing.Size(253, 29)
        Me.Panel14.TabIndex = 15
        '
        'chkRefund
        '
        Me.chkRefund.AutoSize = True
        Me.chkRefund.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRefund.Location = New System.Drawing.Point(114, 5)
        Me.chkRefund.Name = Localization.StringTable.LookupString23346()
        Me.chkRefund.Size = New System.Drawing.Size(134, 19)
        Me.chkRefund.TabIndex = 8
        Me.chkRefund.Text = Localization.StringTable.LookupString23347()
        Me.chkRefund.UseVisualStyleBackColor = True
        '
        'chkLeaveAMessage
        '
        Me.chkLeaveAMessage.AutoSize = True
        Me.chkLeaveAMessage.Checked = True
        Me.chkLeaveAMessage.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLeaveAMessage.Location = New System.Drawing.Point(16, 5)
        Me.chkLeaveAMessage.Name = Localization.StringTable.LookupString23348()
        Me.chkLeaveAMessage.Size = New System.Drawing.Size(95, 19)
        Me.chkLeaveAMessage.TabIndex = 7
        Me.chkLeaveAMessage.TabStop = True
        Me.chkLeaveAMessage.Text = Localization.StringTable.GetString836()
        Me.chkLeaveAMessage.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.White
        Me.btnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnClose.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnClose.FlatAppearance.BorderSize = 2
        Me.btnClose.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Maroon
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClose.ImageKey = Localization.StringTable.ButtonImageKey()
        Me.btnClose.Location = New System.Drawing.Point(771, 2)
        Me.btnClose.Margin = New System.Windows.Forms.Padding(0)
        Me.btnClose.Name = Localization.StringTable.CachedString596()
        Me.btnClose.Size = New System.Drawing.Size(29, 26)
        Me.btnClose.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Auto
        Me.btnClose.TabIndex = 51
        Me.btnClose.Text = Localization.StringTable.CloseButtonText()
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'Custom_Header_new1
        '
        Me.Custom_Header_new1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Custom_Header_new1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Custom_Header_new1.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Custom_Header_new1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Custom_Header_new1.Location = New System.Drawing.Point(0, 0)
        Me.Custom_Header_new1.Name = Localization.StringTable.HeaderLabelName()
        Me.Custom_Header_new1.Size = New System.Drawing.Size(800, 29)
        Me.Custom_Header_new1.TabIndex = 99
        Me.Custom_Header_new1.Text = Localization.StringTable.LookupString23349()
        Me.Custom_Header_new1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.Label21)
        Me.Panel7.Controls.Add(Me.Btn_Undo)
        Me.Panel7.Controls.Add(Me.DataGridView1)
        Me.Panel7.Location = New System.Drawing.Point(533, 31)
        Me.Panel7.Name = Localization.StringTable.LookupString23350()
        Me.Panel7.Size = New System.Drawing.Size(267, 486)
        Me.Panel7.TabIndex = 289
        Me.Panel7.Visible = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.LightCyan
        Me.Label21.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(7, 463)
        Me.Label21.Name = Localization.StringTable.Label21Name()
        Me.Label21.Size = New System.Drawing.Size(59, 15)
        Me.Label21.TabIndex = 514
        Me.Label21.Text = Localization.StringTable.LookupString23351()
        '
        'Btn_Undo
        '
        Me.Btn_Undo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btn_Undo.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.Btn_Undo.FlatAppearance.BorderSize = 2
        Me.Btn_Undo.Font = New System.Drawing.Font(Localization.StringTable.FontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Undo.ForeColor = System.Drawing.Color.Maroon
        Me.Btn_Undo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Undo.ImageKey = Localization.StringTable.ButtonImageKey()
        Me.Btn_Undo.Location = New System.Drawing.Point(218, 456)
        Me.Btn_Undo.Margin = New System.Windows.Forms.Padding(0)
        Me.Btn_Undo.Name = Localization.StringTable.LookupString23352()
        Me.Btn_Undo.Size = New System.Drawing.Size(45, 27)
        Me.Btn_Undo.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Auto
        Me.Btn_Undo.TabIndex = 288
        Me.Btn_Undo.Text = Localization.StringTable.CachedString18270()
        Me.Btn_Undo.UseVisualStyleBackColor = False
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.Ivory
        Me.DataGridView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font(Localization.StringTable.AltFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3})
        Me.DataGridView1.Location = New System.Drawing.Point(1, -1)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = Localization.StringTable.LookupString23353()
        Me.DataGridView1.RowHeadersWidth = 10
        Me.DataGridView1.RowTemplate.Height = 18
        Me.DataGridView1.Size = New System.Drawing.Size(262, 455)
        Me.DataGridView1.TabIndex = 103
        '
        'Column1
        '
        Me.Column1.HeaderText = Localization.StringTable.CachedText1437()
        Me.Column1.Name = Localization.StringTable.Column1Name()
        Me.Column1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column1.Width = 30
        '
        'Column2
        '
        Me.Column2.DataPropertyName = Localization.StringTable.ResourceString14243()
        Me.Column2.HeaderText = Localization.StringTable.Column2Header()
        Me.Column2.Name = Localization.StringTable.LazyString2068()
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column3
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle2
        Me.Column3.HeaderText = Localization.StringTable.SharedLabelText()
        Me.Column3.Name = Localization.StringTable.LookupString23354()
        Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'EntryForm3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FloralWhite
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.Custom_Header_new1)
        Me.Controls.Add(Me.MyPnlEntry1)
        Me.Controls.Add(Me.Panel7)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = Localization.StringTable.LookupString23355()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = Localization.StringTable.LookupString23355()
        Me.MyPnlEntry1.ResumeLayout(False)
        Me.MyPnlEntry1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
