Imports mySWTOOL.melraRel
Namespace Reports
Partial Class ReportExportForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.btnExit = New MyButton.StylishButton()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.chk_customerName = New System.Windows.Forms.CheckBox()
        Me.chk_SalesCode = New System.Windows.Forms.CheckBox()
        Me.chk_SalesName = New System.Windows.Forms.CheckBox()
        Me.chk_itemNo = New System.Windows.Forms.CheckBox()
        Me.chk_itemName = New System.Windows.Forms.CheckBox()
        Me.chk_Amount1 = New System.Windows.Forms.RadioButton()
        Me.rdo_DAmount1 = New System.Windows.Forms.RadioButton()
        Me.Cbo_AmountType2 = New System.Windows.Forms.ComboBox()
        Me.Cbo_AmountType1 = New System.Windows.Forms.ComboBox()
        Me.rdo_pAmount = New System.Windows.Forms.RadioButton()
        Me.rdo_DAmount = New System.Windows.Forms.RadioButton()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TxtDt_Efdate = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.Txtd_Effrom = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.lbl_amount1 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.btn_ok = New MyButton.StylishButton()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnok = New MyButton.StylishButton()
        Me.lblqty = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.rdo_noDec = New System.Windows.Forms.RadioButton()
        Me.rdo_Dec = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.chk_dotDefault = New System.Windows.Forms.CheckBox()
        Me.btnDefault = New MyButton.StylishButton()
        Me.Label7 = New System.Windows.Forms.CheckBox()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.White
        Me.btnExit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnExit.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnExit.FlatAppearance.BorderSize = 0
        Me.btnExit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.ForeColor = System.Drawing.Color.Red
        Me.btnExit.Location = New System.Drawing.Point(770, 2)
        Me.btnExit.Margin = New System.Windows.Forms.Padding(0)
        Me.btnExit.Name = "btn_exit"
        Me.btnExit.Size = New System.Drawing.Size(26, 26)
        Me.btnExit.Style = MyButton.StylishButton.myStyle.Style1
        Me.btnExit.TabIndex = 108
        Me.btnExit.TabStop = False
        Me.btnExit.Text = "Button5"
        Me.btnExit.UseVisualStyleBackColor = False
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Gainsboro
        Me.Label30.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label30.Location = New System.Drawing.Point(0, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(800, 30)
        Me.Label30.TabIndex = 107
        Me.Label30.Text = "オプション設定"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chk_customerName
        '
        Me.chk_customerName.AutoSize = True
        Me.chk_customerName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_customerName.ForeColor = System.Drawing.Color.Black
        Me.chk_customerName.Location = New System.Drawing.Point(14, 100)
        Me.chk_customerName.Name = "chk_customerName"
        Me.chk_customerName.Size = New System.Drawing.Size(145, 19)
        Me.chk_customerName.TabIndex = 5
        Me.chk_customerName.Text = "物件名・客先名を表示"
        Me.chk_customerName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chk_customerName.UseVisualStyleBackColor = True
        '
        'chk_SalesCode
        '
        Me.chk_SalesCode.AutoSize = True
        Me.chk_SalesCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_SalesCode.ForeColor = System.Drawing.Color.Black
        Me.chk_SalesCode.Location = New System.Drawing.Point(14, 31)
        Me.chk_SalesCode.Name = "chk_SalesCode"
        Me.chk_SalesCode.Size = New System.Drawing.Size(136, 19)
        Me.chk_SalesCode.TabIndex = 2
        Me.chk_SalesCode.Text = "従業員コードを表示"
        Me.chk_SalesCode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chk_SalesCode.UseVisualStyleBackColor = True
        '
        'chk_SalesName
        '
        Me.chk_SalesName.AutoSize = True
        Me.chk_SalesName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_SalesName.ForeColor = System.Drawing.Color.Black
        Me.chk_SalesName.Location = New System.Drawing.Point(14, 54)
        Me.chk_SalesName.Name = "chk_SalesName"
        Me.chk_SalesName.Size = New System.Drawing.Size(123, 19)
        Me.chk_SalesName.TabIndex = 3
        Me.chk_SalesName.Text = "従業員名を表示"
        Me.chk_SalesName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chk_SalesName.UseVisualStyleBackColor = True
        '
        'chk_itemNo
        '
        Me.chk_itemNo.AutoSize = True
        Me.chk_itemNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_itemNo.ForeColor = System.Drawing.Color.Black
        Me.chk_itemNo.Location = New System.Drawing.Point(14, 77)
        Me.chk_itemNo.Name = "chk_itemNo"
        Me.chk_itemNo.Size = New System.Drawing.Size(187, 19)
        Me.chk_itemNo.TabIndex = 4
        Me.chk_itemNo.Text = "商品コード・商品名を表示"
        Me.chk_itemNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chk_itemNo.UseVisualStyleBackColor = True
        '
        'chk_itemName
        '
        Me.chk_itemName.AutoSize = True
        Me.chk_itemName.Checked = True
        Me.chk_itemName.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_itemName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_itemName.ForeColor = System.Drawing.Color.Black
        Me.chk_itemName.Location = New System.Drawing.Point(14, 8)
        Me.chk_itemName.Name = "chk_itemName"
        Me.chk_itemName.Size = New System.Drawing.Size(47, 19)
        Me.chk_itemName.TabIndex = 1
        Me.chk_itemName.Text = "種別"
        Me.chk_itemName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chk_itemName.UseVisualStyleBackColor = True
        '
        'chk_Amount1
        '
        Me.chk_Amount1.AutoSize = True
        Me.chk_Amount1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Amount1.Location = New System.Drawing.Point(14, 84)
        Me.chk_Amount1.Name = "chk_Amount1"
        Me.chk_Amount1.Size = New System.Drawing.Size(64, 19)
        Me.chk_Amount1.TabIndex = 11
        Me.chk_Amount1.TabStop = True
        Me.chk_Amount1.Text = "金 額"
        Me.chk_Amount1.UseVisualStyleBackColor = True
        '
        'rdo_DAmount1
        '
        Me.rdo_DAmount1.AutoSize = True
        Me.rdo_DAmount1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdo_DAmount1.Location = New System.Drawing.Point(15, 59)
        Me.rdo_DAmount1.Name = "rdo_DAmount1"
        Me.rdo_DAmount1.Size = New System.Drawing.Size(63, 19)
        Me.rdo_DAmount1.TabIndex = 10
        Me.rdo_DAmount1.TabStop = True
        Me.rdo_DAmount1.Text = "粗利額"
        Me.rdo_DAmount1.UseVisualStyleBackColor = True
        '
        'Cbo_AmountType2
        '
        Me.Cbo_AmountType2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_AmountType2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cbo_AmountType2.FormattingEnabled = True
        Me.Cbo_AmountType2.Items.AddRange(New Object() {"円", "千円", "百万", "ドル"})
        Me.Cbo_AmountType2.Location = New System.Drawing.Point(105, 33)
        Me.Cbo_AmountType2.Name = "Cbo_AmountType2"
        Me.Cbo_AmountType2.Size = New System.Drawing.Size(112, 23)
        Me.Cbo_AmountType2.TabIndex = 9
        Me.Cbo_AmountType2.Visible = False
        '
        'Cbo_AmountType1
        '
        Me.Cbo_AmountType1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_AmountType1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cbo_AmountType1.FormattingEnabled = True
        Me.Cbo_AmountType1.Items.AddRange(New Object() {Global.Localization.StringTable.GetString871(), Global.Localization.StringTable.GetString872(), Global.Localization.StringTable.GetString873(), Global.Localization.StringTable.GetString874(), Global.Localization.StringTable.GetString875(), Global.Localization.StringTable.GetString876(), Global.Localization.StringTable.GetString877(), Global.Localization.StringTable.GetString878(), Global.Localization.StringTable.GetString879(), Global.Localization.StringTable.GetString880(), Global.Localization.StringTable.GetString881(), Global.Localization.StringTable.GetString882()})
        Me.Cbo_AmountType1.Location = New System.Drawing.Point(105, 8)
        Me.Cbo_AmountType1.Name = "Cbo_AmountType1"
        Me.Cbo_AmountType1.Size = New System.Drawing.Size(112, 23)
        Me.Cbo_AmountType1.TabIndex = 7
        Me.Cbo_AmountType1.Visible = False
        '
        'rdo_pAmount
        '
        Me.rdo_pAmount.AutoSize = True
        Me.rdo_pAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdo_pAmount.Location = New System.Drawing.Point(15, 34)
        Me.rdo_pAmount.Name = "rdo_pAmount"
        Me.rdo_pAmount.Size = New System.Drawing.Size(74, 19)
        Me.rdo_pAmount.TabIndex = 8
        Me.rdo_pAmount.TabStop = True
        Me.rdo_pAmount.Text = "利益率"
        Me.rdo_pAmount.UseVisualStyleBackColor = True
        '
        'rdo_DAmount
        '
        Me.rdo_DAmount.AutoSize = True
        Me.rdo_DAmount.Checked = True
        Me.rdo_DAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdo_DAmount.Location = New System.Drawing.Point(15, 9)
        Me.rdo_DAmount.Name = "rdo_DAmount"
        Me.rdo_DAmount.Size = New System.Drawing.Size(66, 19)
        Me.rdo_DAmount.TabIndex = 6
        Me.rdo_DAmount.TabStop = True
        Me.rdo_DAmount.Text = "粗利額"
        Me.rdo_DAmount.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(129, 272)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(53, 15)
        Me.Label18.TabIndex = 298
        Me.Label18.Text = "積算年月"
        '
        'TxtDt_Efdate
        '
        Me.TxtDt_Efdate.ActiveBackColor = System.Drawing.Color.Yellow
        Me.TxtDt_Efdate.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDt_Efdate.ActiveForeColor = System.Drawing.Color.Red
        Me.TxtDt_Efdate.AllowBlank = True
        Me.TxtDt_Efdate.CalOnUp = False
        Me.TxtDt_Efdate.calVisible = True
        Me.TxtDt_Efdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDt_Efdate.ForeColor = System.Drawing.Color.Black
        Me.TxtDt_Efdate.InActiveBackColor = System.Drawing.Color.White
        Me.TxtDt_Efdate.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtDt_Efdate.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtDt_Efdate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.TxtDt_Efdate.Location = New System.Drawing.Point(242, 83)
        Me.TxtDt_Efdate.Mask = "0000/00"
        Me.TxtDt_Efdate.MaxDate = New Date(0L)
        Me.TxtDt_Efdate.MinDate = New Date(0L)
        Me.TxtDt_Efdate.Name = "TxtDt_Efdate"
        Me.TxtDt_Efdate.ShowCalButton = True
        Me.TxtDt_Efdate.Size = New System.Drawing.Size(65, 21)
        Me.TxtDt_Efdate.TabIndex = 13
        Me.TxtDt_Efdate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.TxtDt_Efdate.ToolTipText = "yyyy/mm"
        Me.TxtDt_Efdate.ValidatingType = GetType(Date)
        '
        'Txtd_Effrom
        '
        Me.Txtd_Effrom.ActiveBackColor = System.Drawing.Color.Yellow
        Me.Txtd_Effrom.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Txtd_Effrom.ActiveForeColor = System.Drawing.Color.Red
        Me.Txtd_Effrom.AllowBlank = True
        Me.Txtd_Effrom.CalOnUp = False
        Me.Txtd_Effrom.calVisible = True
        Me.Txtd_Effrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txtd_Effrom.ForeColor = System.Drawing.Color.Black
        Me.Txtd_Effrom.InActiveBackColor = System.Drawing.Color.White
        Me.Txtd_Effrom.InActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Txtd_Effrom.InActiveForeColor = System.Drawing.Color.Black
        Me.Txtd_Effrom.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.Txtd_Effrom.Location = New System.Drawing.Point(144, 83)
        Me.Txtd_Effrom.Mask = "0000/00"
        Me.Txtd_Effrom.MaxDate = New Date(0L)
        Me.Txtd_Effrom.MinDate = New Date(0L)
        Me.Txtd_Effrom.Name = "Txtd_Effrom"
        Me.Txtd_Effrom.ShowCalButton = True
        Me.Txtd_Effrom.Size = New System.Drawing.Size(65, 21)
        Me.Txtd_Effrom.TabIndex = 12
        Me.Txtd_Effrom.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.Txtd_Effrom.ToolTipText = "yyyy/mm"
        Me.Txtd_Effrom.ValidatingType = GetType(Date)
        '
        'lbl_amount1
        '
        Me.lbl_amount1.AutoSize = True
        Me.lbl_amount1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_amount1.Location = New System.Drawing.Point(102, 86)
        Me.lbl_amount1.Name = "lbl_amount1"
        Me.lbl_amount1.Size = New System.Drawing.Size(36, 15)
        Me.lbl_amount1.TabIndex = 297
        Me.lbl_amount1.Text = "積算月"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(215, 86)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(20, 15)
        Me.Label28.TabIndex = 299
        Me.Label28.Text = "～"
        '
        'btn_ok
        '
        Me.btn_ok.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btn_ok.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btn_ok.FlatAppearance.BorderSize = 2
        Me.btn_ok.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_ok.ForeColor = System.Drawing.Color.Black
        Me.btn_ok.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_ok.ImageKey = "back22.ico"
        Me.btn_ok.Location = New System.Drawing.Point(621, 5)
        Me.btn_ok.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(77, 25)
        Me.btn_ok.Style = MyButton.StylishButton.myStyle.Style1
        Me.btn_ok.TabIndex = 300
        Me.btn_ok.Text = "取り消し"
        Me.btn_ok.UseVisualStyleBackColor = False
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Gainsboro
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(86, 8)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(522, 19)
        Me.Label22.TabIndex = 301
        Me.Label22.Text = "月末計算"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(20, 10)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(55, 15)
        Me.Label23.TabIndex = 302
        Me.Label23.Text = "月末計算"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.btnok)
        Me.Panel2.Controls.Add(Me.lblqty)
        Me.Panel2.Controls.Add(Me.Label23)
        Me.Panel2.Controls.Add(Me.Label22)
        Me.Panel2.Controls.Add(Me.btn_ok)
        Me.Panel2.Location = New System.Drawing.Point(45, 395)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(716, 65)
        Me.Panel2.TabIndex = 303
        Me.Panel2.Visible = False
        '
        'btnok
        '
        Me.btnok.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnok.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnok.FlatAppearance.BorderSize = 2
        Me.btnok.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnok.ForeColor = System.Drawing.Color.Black
        Me.btnok.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnok.ImageKey = "back22.ico"
        Me.btnok.Location = New System.Drawing.Point(621, 34)
        Me.btnok.Margin = New System.Windows.Forms.Padding(0)
        Me.btnok.Name = "btnok"
        Me.btnok.Size = New System.Drawing.Size(77, 25)
        Me.btnok.Style = MyButton.StylishButton.myStyle.Style1
        Me.btnok.TabIndex = 304
        Me.btnok.Text = "保存する"
        Me.btnok.UseVisualStyleBackColor = False
        '
        'lblqty
        '
        Me.lblqty.AutoSize = True
        Me.lblqty.BackColor = System.Drawing.Color.Transparent
        Me.lblqty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblqty.Location = New System.Drawing.Point(86, 37)
        Me.lblqty.Name = "lblqty"
        Me.lblqty.Size = New System.Drawing.Size(33, 15)
        Me.lblqty.TabIndex = 303
        Me.lblqty.Text = "両方"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.Label28)
        Me.Panel3.Controls.Add(Me.chk_Amount1)
        Me.Panel3.Controls.Add(Me.rdo_DAmount1)
        Me.Panel3.Controls.Add(Me.Cbo_AmountType2)
        Me.Panel3.Controls.Add(Me.Cbo_AmountType1)
        Me.Panel3.Controls.Add(Me.rdo_pAmount)
        Me.Panel3.Controls.Add(Me.rdo_DAmount)
        Me.Panel3.Controls.Add(Me.TxtDt_Efdate)
        Me.Panel3.Controls.Add(Me.Txtd_Effrom)
        Me.Panel3.Controls.Add(Me.lbl_amount1)
        Me.Panel3.Location = New System.Drawing.Point(189, 264)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(327, 111)
        Me.Panel3.TabIndex = 304
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.rdo_noDec)
        Me.Panel1.Controls.Add(Me.rdo_Dec)
        Me.Panel1.Location = New System.Drawing.Point(189, 38)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(89, 63)
        Me.Panel1.TabIndex = 305
        '
        'rdo_noDec
        '
        Me.rdo_noDec.AutoSize = True
        Me.rdo_noDec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdo_noDec.Location = New System.Drawing.Point(15, 33)
        Me.rdo_noDec.Name = "rdo_noDec"
        Me.rdo_noDec.Size = New System.Drawing.Size(49, 19)
        Me.rdo_noDec.TabIndex = 10
        Me.rdo_noDec.TabStop = True
        Me.rdo_noDec.Text = "なし"
        Me.rdo_noDec.UseVisualStyleBackColor = True
        '
        'rdo_Dec
        '
        Me.rdo_Dec.AutoSize = True
        Me.rdo_Dec.Checked = True
        Me.rdo_Dec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdo_Dec.Location = New System.Drawing.Point(15, 8)
        Me.rdo_Dec.Name = "rdo_Dec"
        Me.rdo_Dec.Size = New System.Drawing.Size(54, 19)
        Me.rdo_Dec.TabIndex = 9
        Me.rdo_Dec.TabStop = True
        Me.rdo_Dec.Text = "あり"
        Me.rdo_Dec.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(129, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 15)
        Me.Label1.TabIndex = 300
        Me.Label1.Text = "小数表示"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(129, 112)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 15)
        Me.Label2.TabIndex = 306
        Me.Label2.Text = "粗利額"
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.White
        Me.Panel8.Controls.Add(Me.chk_dotDefault)
        Me.Panel8.Controls.Add(Me.chk_itemName)
        Me.Panel8.Controls.Add(Me.chk_customerName)
        Me.Panel8.Controls.Add(Me.chk_SalesCode)
        Me.Panel8.Controls.Add(Me.chk_SalesName)
        Me.Panel8.Controls.Add(Me.chk_itemNo)
        Me.Panel8.Location = New System.Drawing.Point(189, 110)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(327, 147)
        Me.Panel8.TabIndex = 307
        '
        'chk_dotDefault
        '
        Me.chk_dotDefault.AutoSize = True
        Me.chk_dotDefault.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.chk_dotDefault.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_dotDefault.ForeColor = System.Drawing.Color.Teal
        Me.chk_dotDefault.Location = New System.Drawing.Point(216, 77)
        Me.chk_dotDefault.Name = "chk_dotDefault"
        Me.chk_dotDefault.Size = New System.Drawing.Size(103, 63)
        Me.chk_dotDefault.TabIndex = 6
        Me.chk_dotDefault.Text = "システム" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "デフォルト設定"
        Me.chk_dotDefault.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chk_dotDefault.UseMnemonic = False
        Me.chk_dotDefault.UseVisualStyleBackColor = True
        '
        'btnDefault
        '
        Me.btnDefault.BackColor = System.Drawing.Color.White
        Me.btnDefault.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnDefault.FlatAppearance.BorderSize = 2
        Me.btnDefault.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDefault.ForeColor = System.Drawing.Color.Maroon
        Me.btnDefault.Image = Global.App.ImageResources.LoadBitmap06()
        Me.btnDefault.Location = New System.Drawing.Point(566, 298)
        Me.btnDefault.Margin = New System.Windows.Forms.Padding(0)
        Me.btnDefault.Name = "btnDefault"
        Me.btnDefault.Size = New System.Drawing.Size(118, 77)
        Me.btnDefault.Style = MyButton.StylishButton.myStyle.Style1
        Me.btnDefault.TabIndex = 13
        Me.btnDefault.Text = "設定に戻す"
        Me.btnDefault.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnDefault.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Checked = True
        Me.Label7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(538, 238)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(166, 19)
        Me.Label7.TabIndex = 308
        Me.Label7.Text = "ファイルに内部コードを含む"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label7.UseVisualStyleBackColor = True
        '
        'ReportExportForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.btnDefault)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.Label30)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frmOptions"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frmOptions"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
