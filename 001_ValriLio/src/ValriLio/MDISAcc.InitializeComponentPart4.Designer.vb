Namespace ValriLio
Partial Class MDISAcc
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Label75.Location = New System.Drawing.Point(34, 58)
        Label75.Name = "Label75"
        Label75.Size = New System.Drawing.Size(80, 14)
        Label75.TabIndex = 398
        Label75.Text = "Cash Received"
        Label75.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Label76.AutoSize = True
        Label76.BackColor = System.Drawing.Color.Snow
        Label76.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label76.ForeColor = System.Drawing.Color.DimGray
        Label76.Location = New System.Drawing.Point(34, 76)
        Label76.Name = "Label76"
        Label76.Size = New System.Drawing.Size(55, 14)
        Label76.TabIndex = 399
        Label76.Text = "Cash Paid"
        Label76.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Label77.AutoSize = True
        Label77.BackColor = System.Drawing.Color.Snow
        Label77.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label77.ForeColor = System.Drawing.Color.DimGray
        Label77.Location = New System.Drawing.Point(34, 112)
        Label77.Name = "Label77"
        Label77.Size = New System.Drawing.Size(34, 14)
        Label77.TabIndex = 402
        Label77.Text = "Sales"
        Label77.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Label78.AutoSize = True
        Label78.BackColor = System.Drawing.Color.Snow
        Label78.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label78.ForeColor = System.Drawing.Color.DimGray
        Label78.Location = New System.Drawing.Point(34, 94)
        Label78.Name = "Label78"
        Label78.Size = New System.Drawing.Size(53, 14)
        Label78.TabIndex = 400
        Label78.Text = "Purchase"
        Label78.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabControl1
        '
        TabControl1.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        TabControl1.Controls.Add(TabPage1)
        TabControl1.Controls.Add(TabPage2)
        TabControl1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TabControl1.Location = New System.Drawing.Point(18, 279)
        TabControl1.Multiline = True
        TabControl1.Name = "TabControl1"
        TabControl1.SelectedIndex = 0
        TabControl1.Size = New System.Drawing.Size(763, 171)
        TabControl1.TabIndex = 598
        '
        'TabPage1
        '
        TabPage1.BackColor = System.Drawing.Color.White
        TabPage1.Controls.Add(PnlGSTSummary)
        TabPage1.Controls.Add(PnlGSDet)
        TabPage1.Location = New System.Drawing.Point(4, 27)
        TabPage1.Name = "TabPage1"
        TabPage1.Padding = New System.Windows.Forms.Padding(3)
        TabPage1.Size = New System.Drawing.Size(755, 140)
        TabPage1.TabIndex = 0
        TabPage1.Text = "     GST DATA SUMMARY     "
        '
        'PnlGSTSummary
        '
        PnlGSTSummary.BackColor = System.Drawing.Color.White
        PnlGSTSummary.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        PnlGSTSummary.Controls.Add(DtFrom)
        PnlGSTSummary.Controls.Add(CboQrt)
        PnlGSTSummary.Controls.Add(CboMonth)
        PnlGSTSummary.Controls.Add(BtnIWParty)
        PnlGSTSummary.Controls.Add(BtnSRefresh)
        PnlGSTSummary.Controls.Add(LblTODate)
        PnlGSTSummary.Controls.Add(RdAnnaul)
        PnlGSTSummary.Controls.Add(RdPeriod)
        PnlGSTSummary.Controls.Add(DtTo)
        PnlGSTSummary.Controls.Add(RdQtr)
        PnlGSTSummary.Controls.Add(RdMonthly)
        PnlGSTSummary.Controls.Add(LblNetCess)
        PnlGSTSummary.Controls.Add(LblNetSgst)
        PnlGSTSummary.Controls.Add(LblNetCgst)
        PnlGSTSummary.Controls.Add(LblNetIgst)
        PnlGSTSummary.Controls.Add(LblNetTaxable)
        PnlGSTSummary.Controls.Add(LblNetVal)
        PnlGSTSummary.Controls.Add(Label41)
        PnlGSTSummary.Controls.Add(Label48)
        PnlGSTSummary.Controls.Add(BtnIWMonthly)
        PnlGSTSummary.Controls.Add(LblTotOutward)
        PnlGSTSummary.Controls.Add(Label43)
        PnlGSTSummary.Controls.Add(LblOWCess)
        PnlGSTSummary.Controls.Add(Label44)
        PnlGSTSummary.Controls.Add(LblOWSgst)
        PnlGSTSummary.Controls.Add(Label45)
        PnlGSTSummary.Controls.Add(LblOWCgst)
        PnlGSTSummary.Controls.Add(Label46)
        PnlGSTSummary.Controls.Add(LblOWIgst)
        PnlGSTSummary.Controls.Add(Label47)
        PnlGSTSummary.Controls.Add(LblOWTaxable)
        PnlGSTSummary.Controls.Add(Label49)
        PnlGSTSummary.Controls.Add(LblTotInward)
        PnlGSTSummary.Controls.Add(LblIWCess)
        PnlGSTSummary.Controls.Add(LblIWSgst)
        PnlGSTSummary.Controls.Add(LblIWCgst)
        PnlGSTSummary.Controls.Add(LblIWIgst)
        PnlGSTSummary.Controls.Add(LblIWTaxable)
        PnlGSTSummary.Controls.Add(Label50)
        PnlGSTSummary.Controls.Add(BtnOWParty)
        PnlGSTSummary.Controls.Add(BtnOWMonthly)
        PnlGSTSummary.Location = New System.Drawing.Point(0, 0)
        PnlGSTSummary.Name = "PnlGSTSummary"
        PnlGSTSummary.Size = New System.Drawing.Size(755, 140)
        PnlGSTSummary.TabIndex = 415
        '
        'DtFrom
        '
        DtFrom.ActiveBackColor = System.Drawing.Color.Yellow
        DtFrom.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        DtFrom.ActiveForeColor = System.Drawing.Color.Red
        DtFrom.AllowBlank = True
        DtFrom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        DtFrom.CalOnUp = False
        DtFrom.calVisible = True
        DtFrom.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DtFrom.ForeColor = System.Drawing.Color.Black
        DtFrom.InActiveBackColor = System.Drawing.Color.White
        DtFrom.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        DtFrom.InActiveForeColor = System.Drawing.Color.Black
        DtFrom.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        DtFrom.Location = New System.Drawing.Point(545, 15)
        DtFrom.Mask = "00/00/0000"
        DtFrom.MaxDate = New Date(0L)
        DtFrom.MinDate = New Date(0L)
        DtFrom.Name = "DtFrom"
        DtFrom.ShowCalButton = True
        DtFrom.Size = New System.Drawing.Size(67, 21)
        DtFrom.TabIndex = 302
        DtFrom.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        DtFrom.ToolTipText = "Invalid Date !!"
        DtFrom.ValidatingType = GetType(Date)
        '
        'CboQrt
        '
        CboQrt.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        CboQrt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        CboQrt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        CboQrt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CboQrt.FormattingEnabled = True
        CboQrt.Items.AddRange(New Object() {"First", "Second", "Third", "Fourth"})
        CboQrt.Location = New System.Drawing.Point(366, 14)
        CboQrt.Name = "CboQrt"
        CboQrt.Size = New System.Drawing.Size(112, 23)
        CboQrt.TabIndex = 80
        '
        'CboMonth
        '
        CboMonth.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        CboMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        CboMonth.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        CboMonth.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CboMonth.FormattingEnabled = True
        CboMonth.Items.AddRange(New Object() {"April", "May", "June", "July", "August", "September", "October", "November", "December", "January", "February", "March"})
        CboMonth.Location = New System.Drawing.Point(171, 14)
        CboMonth.Name = "CboMonth"
        CboMonth.Size = New System.Drawing.Size(112, 23)
        CboMonth.TabIndex = 78
        '
        'BtnIWParty
        '
        BtnIWParty.BackColor = System.Drawing.Color.White
        BtnIWParty.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BtnIWParty.ForeColor = System.Drawing.Color.DimGray
        BtnIWParty.Location = New System.Drawing.Point(723, 87)
        BtnIWParty.Name = "BtnIWParty"
        BtnIWParty.Size = New System.Drawing.Size(20, 20)
        BtnIWParty.TabIndex = 471
        BtnIWParty.Text = "P"
        BtnIWParty.UseCompatibleTextRendering = True
        BtnIWParty.UseVisualStyleBackColor = False
        '
        'BtnSRefresh
        '
        BtnSRefresh.BackColor = System.Drawing.Color.Ivory
        BtnSRefresh.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BtnSRefresh.Location = New System.Drawing.Point(695, 13)
        BtnSRefresh.Name = "BtnSRefresh"
        BtnSRefresh.Size = New System.Drawing.Size(51, 24)
        BtnSRefresh.TabIndex = 470
        BtnSRefresh.Text = "Refresh"
        BtnSRefresh.UseVisualStyleBackColor = False
        '
        'LblTODate
        '
        LblTODate.AutoSize = True
        LblTODate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblTODate.Location = New System.Drawing.Point(612, 18)
        LblTODate.Name = "LblTODate"
        LblTODate.Size = New System.Drawing.Size(11, 15)
        LblTODate.TabIndex = 305
        LblTODate.Text = "-"
        '
        'RdAnnaul
        '
        RdAnnaul.AutoSize = True
        RdAnnaul.Checked = True
        RdAnnaul.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RdAnnaul.Location = New System.Drawing.Point(12, 16)
        RdAnnaul.Name = "RdAnnaul"
        RdAnnaul.Size = New System.Drawing.Size(92, 19)
        RdAnnaul.TabIndex = 469
        RdAnnaul.TabStop = True
        RdAnnaul.Text = "Annual Data"
        RdAnnaul.UseVisualStyleBackColor = True
        '
        'RdPeriod
        '
        RdPeriod.AutoSize = True
        RdPeriod.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RdPeriod.Location = New System.Drawing.Point(492, 16)
        RdPeriod.Name = "RdPeriod"
        RdPeriod.Size = New System.Drawing.Size(54, 19)
        RdPeriod.TabIndex = 304
        RdPeriod.Text = "From"
        RdPeriod.UseVisualStyleBackColor = True
        '
        'DtTo
        '
        DtTo.ActiveBackColor = System.Drawing.Color.Yellow
        DtTo.ActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        DtTo.ActiveForeColor = System.Drawing.Color.Red
        DtTo.AllowBlank = True
        DtTo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        DtTo.CalOnUp = False
        DtTo.calVisible = True
        DtTo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DtTo.ForeColor = System.Drawing.Color.Black
        DtTo.InActiveBackColor = System.Drawing.Color.White
        DtTo.InActiveFont = New System.Drawing.Font("Verdana", 9.0!)
        DtTo.InActiveForeColor = System.Drawing.Color.Black
        DtTo.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        DtTo.Location = New System.Drawing.Point(623, 15)
        DtTo.Mask = "00/00/0000"
        DtTo.MaxDate = New Date(0L)
        DtTo.MinDate = New Date(0L)
        DtTo.Name = "DtTo"
        DtTo.ShowCalButton = True
        DtTo.Size = New System.Drawing.Size(68, 21)
        DtTo.TabIndex = 303
        DtTo.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        DtTo.ToolTipText = "Invalid Date !!"
        DtTo.ValidatingType = GetType(Date)
        '
        'RdQtr
        '
        RdQtr.AutoSize = True
        RdQtr.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RdQtr.Location = New System.Drawing.Point(301, 16)
        RdQtr.Name = "RdQtr"
        RdQtr.Size = New System.Drawing.Size(66, 19)
        RdQtr.TabIndex = 79
        RdQtr.Text = "Quarter"
        RdQtr.UseVisualStyleBackColor = True
        '
        'RdMonthly
        '
        RdMonthly.AutoSize = True
        RdMonthly.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RdMonthly.Location = New System.Drawing.Point(112, 16)
        RdMonthly.Name = "RdMonthly"
        RdMonthly.Size = New System.Drawing.Size(58, 19)
        RdMonthly.TabIndex = 77
        RdMonthly.Text = "Month"
        RdMonthly.UseVisualStyleBackColor = True
        '
        'LblNetCess
        '
        LblNetCess.BackColor = System.Drawing.Color.WhiteSmoke
        LblNetCess.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblNetCess.ForeColor = System.Drawing.Color.Black
        LblNetCess.Location = New System.Drawing.Point(489, 112)
        LblNetCess.Name = "LblNetCess"
        LblNetCess.Size = New System.Drawing.Size(98, 17)
        LblNetCess.TabIndex = 76
        LblNetCess.Text = "0"
        LblNetCess.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblNetSgst
        '
        LblNetSgst.BackColor = System.Drawing.Color.WhiteSmoke
        LblNetSgst.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblNetSgst.ForeColor = System.Drawing.Color.Black
        LblNetSgst.Location = New System.Drawing.Point(386, 112)
        LblNetSgst.Name = "LblNetSgst"
        LblNetSgst.Size = New System.Drawing.Size(98, 17)
        LblNetSgst.TabIndex = 75
        LblNetSgst.Text = "0"
        LblNetSgst.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblNetCgst
        '
        LblNetCgst.BackColor = System.Drawing.Color.WhiteSmoke
        LblNetCgst.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblNetCgst.ForeColor = System.Drawing.Color.Black
        LblNetCgst.Location = New System.Drawing.Point(282, 112)
        LblNetCgst.Name = "LblNetCgst"
        LblNetCgst.Size = New System.Drawing.Size(98, 17)
        LblNetCgst.TabIndex = 74
        LblNetCgst.Text = "0"
        LblNetCgst.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblNetIgst
        '
        LblNetIgst.BackColor = System.Drawing.Color.WhiteSmoke
        LblNetIgst.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblNetIgst.ForeColor = System.Drawing.Color.Black
        LblNetIgst.Location = New System.Drawing.Point(180, 112)
        LblNetIgst.Name = "LblNetIgst"
        LblNetIgst.Size = New System.Drawing.Size(98, 17)
        LblNetIgst.TabIndex = 73
        LblNetIgst.Text = "0"
        LblNetIgst.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblNetTaxable
        '
        LblNetTaxable.BackColor = System.Drawing.Color.WhiteSmoke
        LblNetTaxable.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblNetTaxable.ForeColor = System.Drawing.Color.Black
        LblNetTaxable.Location = New System.Drawing.Point(77, 112)
        LblNetTaxable.Name = "LblNetTaxable"
        LblNetTaxable.Size = New System.Drawing.Size(98, 17)
        LblNetTaxable.TabIndex = 72
        LblNetTaxable.Text = "0"
        LblNetTaxable.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblNetVal
        '
        LblNetVal.BackColor = System.Drawing.Color.WhiteSmoke
        LblNetVal.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblNetVal.ForeColor = System.Drawing.Color.Black
        LblNetVal.Location = New System.Drawing.Point(593, 112)
        LblNetVal.Name = "LblNetVal"
        LblNetVal.Size = New System.Drawing.Size(98, 17)
        LblNetVal.TabIndex = 71
        LblNetVal.Text = "0"
        LblNetVal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label41
        '
        Label41.BackColor = System.Drawing.Color.White
        Label41.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label41.ForeColor = System.Drawing.Color.DimGray
        Label41.Location = New System.Drawing.Point(12, 112)
        Label41.Name = "Label41"
        Label41.Size = New System.Drawing.Size(59, 17)
        Label41.TabIndex = 70
        Label41.Text = "Net Total"
        '
        'Label48
        '
        Label48.BackColor = System.Drawing.Color.White
        Label48.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label48.ForeColor = System.Drawing.Color.DimGray
        Label48.Location = New System.Drawing.Point(593, 47)
        Label48.Name = "Label48"
        Label48.Size = New System.Drawing.Size(98, 17)
        Label48.TabIndex = 52
        Label48.Text = "Net value"
        Label48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BtnIWMonthly
        '
        BtnIWMonthly.BackColor = System.Drawing.Color.White
        BtnIWMonthly.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BtnIWMonthly.ForeColor = System.Drawing.Color.DimGray
        BtnIWMonthly.Location = New System.Drawing.Point(697, 87)
        BtnIWMonthly.Name = "BtnIWMonthly"
        BtnIWMonthly.Size = New System.Drawing.Size(20, 20)
        BtnIWMonthly.TabIndex = 68
        BtnIWMonthly.Text = "C"
        BtnIWMonthly.UseCompatibleTextRendering = True
        BtnIWMonthly.UseVisualStyleBackColor = False
        '
        'LblTotOutward
        '
        LblTotOutward.BackColor = System.Drawing.Color.WhiteSmoke
        LblTotOutward.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblTotOutward.ForeColor = System.Drawing.Color.Black
        LblTotOutward.Location = New System.Drawing.Point(593, 67)
        LblTotOutward.Name = "LblTotOutward"
        LblTotOutward.Size = New System.Drawing.Size(98, 17)
        LblTotOutward.TabIndex = 44
        LblTotOutward.Text = "0"
        LblTotOutward.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label43
        '
        Label43.BackColor = System.Drawing.Color.White
        Label43.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label43.ForeColor = System.Drawing.Color.DimGray
        Label43.Location = New System.Drawing.Point(489, 47)
        Label43.Name = "Label43"
        Label43.Size = New System.Drawing.Size(98, 17)
        Label43.TabIndex = 67
        Label43.Text = "CESS"
        Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblOWCess
        '
        LblOWCess.BackColor = System.Drawing.Color.WhiteSmoke
        LblOWCess.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblOWCess.ForeColor = System.Drawing.Color.Black
        LblOWCess.Location = New System.Drawing.Point(489, 67)
        LblOWCess.Name = "LblOWCess"
        LblOWCess.Size = New System.Drawing.Size(98, 17)
        LblOWCess.TabIndex = 66
        LblOWCess.Text = "0"
        LblOWCess.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label44
        '
        Label44.BackColor = System.Drawing.Color.White
        Label44.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label44.ForeColor = System.Drawing.Color.DimGray
        Label44.Location = New System.Drawing.Point(386, 47)
        Label44.Name = "Label44"
        Label44.Size = New System.Drawing.Size(98, 17)
        Label44.TabIndex = 64
        Label44.Text = "SGST"
        Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblOWSgst
        '
        LblOWSgst.BackColor = System.Drawing.Color.WhiteSmoke
        LblOWSgst.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblOWSgst.ForeColor = System.Drawing.Color.Black
        LblOWSgst.Location = New System.Drawing.Point(386, 67)
        LblOWSgst.Name = "LblOWSgst"
        LblOWSgst.Size = New System.Drawing.Size(98, 17)
        LblOWSgst.TabIndex = 63
        LblOWSgst.Text = "0"
        LblOWSgst.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label45
        '
        Label45.BackColor = System.Drawing.Color.White
        Label45.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label45.ForeColor = System.Drawing.Color.DimGray
        Label45.Location = New System.Drawing.Point(282, 47)
        Label45.Name = "Label45"
        Label45.Size = New System.Drawing.Size(98, 17)
        Label45.TabIndex = 61
        Label45.Text = "CGST"
        Label45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblOWCgst
        '
        LblOWCgst.BackColor = System.Drawing.Color.WhiteSmoke
        LblOWCgst.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblOWCgst.ForeColor = System.Drawing.Color.Black
        LblOWCgst.Location = New System.Drawing.Point(282, 67)
        LblOWCgst.Name = "LblOWCgst"
        LblOWCgst.Size = New System.Drawing.Size(98, 17)
        LblOWCgst.TabIndex = 60
        LblOWCgst.Text = "0"
        LblOWCgst.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label46
        '
        Label46.BackColor = System.Drawing.Color.White
        Label46.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label46.ForeColor = System.Drawing.Color.DimGray
        Label46.Location = New System.Drawing.Point(180, 47)
        Label46.Name = "Label46"
        Label46.Size = New System.Drawing.Size(98, 17)
        Label46.TabIndex = 58
        Label46.Text = "IGST"
        Label46.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblOWIgst
        '
        LblOWIgst.BackColor = System.Drawing.Color.WhiteSmoke
        LblOWIgst.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblOWIgst.ForeColor = System.Drawing.Color.Black
        LblOWIgst.Location = New System.Drawing.Point(180, 67)
        LblOWIgst.Name = "LblOWIgst"
        LblOWIgst.Size = New System.Drawing.Size(98, 17)
        LblOWIgst.TabIndex = 57
        LblOWIgst.Text = "0"
        LblOWIgst.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label47
        '
        Label47.BackColor = System.Drawing.Color.White
        Label47.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label47.ForeColor = System.Drawing.Color.DimGray
        Label47.Location = New System.Drawing.Point(77, 47)
        Label47.Name = "Label47"
        Label47.Size = New System.Drawing.Size(98, 17)
        Label47.TabIndex = 55
        Label47.Text = "Taxable Value"
        Label47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblOWTaxable
        '
        LblOWTaxable.BackColor = System.Drawing.Color.WhiteSmoke
        LblOWTaxable.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblOWTaxable.ForeColor = System.Drawing.Color.Black
        LblOWTaxable.Location = New System.Drawing.Point(77, 67)
        LblOWTaxable.Name = "LblOWTaxable"
        LblOWTaxable.Size = New System.Drawing.Size(98, 17)
        LblOWTaxable.TabIndex = 54
        LblOWTaxable.Text = "0"
        LblOWTaxable.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label49
        '
        Label49.BackColor = System.Drawing.Color.White
        Label49.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label49.ForeColor = System.Drawing.Color.DimGray
        Label49.Location = New System.Drawing.Point(12, 67)
        Label49.Name = "Label49"
        Label49.Size = New System.Drawing.Size(59, 17)
        Label49.TabIndex = 43
        Label49.Text = "Outward"
        '
        'LblTotInward
        '
        LblTotInward.BackColor = System.Drawing.Color.WhiteSmoke
        LblTotInward.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblTotInward.ForeColor = System.Drawing.Color.Black
        LblTotInward.Location = New System.Drawing.Point(593, 89)
        LblTotInward.Name = "LblTotInward"
        LblTotInward.Size = New System.Drawing.Size(98, 17)
        LblTotInward.TabIndex = 42
        LblTotInward.Text = "0"
        LblTotInward.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblIWCess
        '
        LblIWCess.BackColor = System.Drawing.Color.WhiteSmoke
        LblIWCess.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblIWCess.ForeColor = System.Drawing.Color.Black
        LblIWCess.Location = New System.Drawing.Point(489, 89)
        LblIWCess.Name = "LblIWCess"
        LblIWCess.Size = New System.Drawing.Size(98, 17)
        LblIWCess.TabIndex = 65
        LblIWCess.Text = "0"
        LblIWCess.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblIWSgst
        '
        LblIWSgst.BackColor = System.Drawing.Color.WhiteSmoke
        LblIWSgst.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblIWSgst.ForeColor = System.Drawing.Color.Black
        LblIWSgst.Location = New System.Drawing.Point(386, 89)
        LblIWSgst.Name = "LblIWSgst"
        LblIWSgst.Size = New System.Drawing.Size(98, 17)
        LblIWSgst.TabIndex = 62
        LblIWSgst.Text = "0"
        LblIWSgst.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblIWCgst
        '
        LblIWCgst.BackColor = System.Drawing.Color.WhiteSmoke
        LblIWCgst.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblIWCgst.ForeColor = System.Drawing.Color.Black
        LblIWCgst.Location = New System.Drawing.Point(282, 89)
        LblIWCgst.Name = "LblIWCgst"
        LblIWCgst.Size = New System.Drawing.Size(98, 17)
        LblIWCgst.TabIndex = 59
        LblIWCgst.Text = "0"
        LblIWCgst.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblIWIgst
        '
        LblIWIgst.BackColor = System.Drawing.Color.WhiteSmoke
        LblIWIgst.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblIWIgst.ForeColor = System.Drawing.Color.Black
        LblIWIgst.Location = New System.Drawing.Point(180, 89)
        LblIWIgst.Name = "LblIWIgst"
        LblIWIgst.Size = New System.Drawing.Size(98, 17)
        LblIWIgst.TabIndex = 56
        LblIWIgst.Text = "0"
        LblIWIgst.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblIWTaxable
        '
        LblIWTaxable.BackColor = System.Drawing.Color.WhiteSmoke
        LblIWTaxable.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblIWTaxable.ForeColor = System.Drawing.Color.Black
        LblIWTaxable.Location = New System.Drawing.Point(77, 89)
        LblIWTaxable.Name = "LblIWTaxable"
        LblIWTaxable.Size = New System.Drawing.Size(98, 17)
        LblIWTaxable.TabIndex = 53
        LblIWTaxable.Text = "0"
        LblIWTaxable.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label50
        '
        Label50.BackColor = System.Drawing.Color.White
        Label50.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label50.ForeColor = System.Drawing.Color.DimGray
        Label50.Location = New System.Drawing.Point(12, 89)
        Label50.Name = "Label50"
        Label50.Size = New System.Drawing.Size(59, 17)
        Label50.TabIndex = 41
        Label50.Text = "Inward"
        '
        'BtnOWParty
        '
        BtnOWParty.BackColor = System.Drawing.Color.White
        BtnOWParty.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BtnOWParty.ForeColor = System.Drawing.Color.DimGray
        BtnOWParty.Location = New System.Drawing.Point(723, 65)
        BtnOWParty.Name = "BtnOWParty"
        BtnOWParty.Size = New System.Drawing.Size(20, 20)
        BtnOWParty.TabIndex = 472
        BtnOWParty.Text = "P"
        BtnOWParty.UseCompatibleTextRendering = True
        BtnOWParty.UseVisualStyleBackColor = False
        '
        'BtnOWMonthly
        '
        BtnOWMonthly.BackColor = System.Drawing.Color.White
        BtnOWMonthly.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BtnOWMonthly.ForeColor = System.Drawing.Color.DimGray
        BtnOWMonthly.Location = New System.Drawing.Point(697, 65)
        BtnOWMonthly.Name = "BtnOWMonthly"
        BtnOWMonthly.Size = New System.Drawing.Size(20, 20)
        BtnOWMonthly.TabIndex = 69
        BtnOWMonthly.Text = "C"
        BtnOWMonthly.UseCompatibleTextRendering = True
        BtnOWMonthly.UseVisualStyleBackColor = False
        '
        'PnlGSDet
        '
        PnlGSDet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        PnlGSDet.Controls.Add(TxtGSSearch)
        PnlGSDet.Controls.Add(Label58)
        PnlGSDet.Controls.Add(DgGSDet)
        PnlGSDet.Controls.Add(BtnGSInvDet)
        PnlGSDet.Controls.Add(BtnGSExit)
        PnlGSDet.Controls.Add(LblGSTitle)
        PnlGSDet.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        PnlGSDet.Location = New System.Drawing.Point(0, 0)
        PnlGSDet.Name = "PnlGSDet"
        PnlGSDet.Size = New System.Drawing.Size(755, 140)
        PnlGSDet.TabIndex = 416
        PnlGSDet.Visible = False
        '
        'TxtGSSearch
        '
        TxtGSSearch.Location = New System.Drawing.Point(691, 105)
        TxtGSSearch.Name = "TxtGSSearch"
        TxtGSSearch.Size = New System.Drawing.Size(56, 20)
        TxtGSSearch.TabIndex = 111
        '
        'Label58
        '
        Label58.AutoSize = True
        Label58.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label58.Location = New System.Drawing.Point(698, 90)
        Label58.Name = "Label58"
        Label58.Size = New System.Drawing.Size(42, 14)
        Label58.TabIndex = 110
        Label58.Text = "Search"
        '
        'DgGSDet
        '
        DgGSDet.AllowUserToAddRows = False
        DgGSDet.AllowUserToResizeRows = False
        DgGSDet.BackgroundColor = System.Drawing.Color.Ivory
        DgGSDet.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DgGSDet.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {DgGSDescr, DgGSgstin, DgGSState, DgGSTaxable, DgGSIGST, DgGSSGST, DgGSCGST, DgGSCess, DgGSNetVAl, DgGSDescrID, DgGSSrno})
        DgGSDet.Location = New System.Drawing.Point(0, -2)
        DgGSDet.MultiSelect = False
        DgGSDet.Name = "DgGSDet"
        DgGSDet.ReadOnly = True
        DgGSDet.RowHeadersWidth = 15
        DgGSDet.RowTemplate.Height = 18
        DgGSDet.Size = New System.Drawing.Size(685, 141)
        DgGSDet.TabIndex = 109
        '
        'DgGSDescr
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        DgGSDescr.DefaultCellStyle = DataGridViewCellStyle1
        DgGSDescr.HeaderText = "Description"
        DgGSDescr.Name = "DgGSDescr"
        DgGSDescr.ReadOnly = True
        DgGSDescr.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        DgGSDescr.Width = 90
        '
        'DgGSgstin
        '
        DgGSgstin.HeaderText = "GSTIN"
        DgGSgstin.Name = "DgGSgstin"
        DgGSgstin.ReadOnly = True
        DgGSgstin.Width = 85
        '
        'DgGSState
        '
        DgGSState.HeaderText = "State"
        DgGSState.Name = "DgGSState"
        DgGSState.ReadOnly = True
        DgGSState.Width = 80
        '
        'DgGSTaxable
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgGSTaxable.DefaultCellStyle = DataGridViewCellStyle2
        DgGSTaxable.HeaderText = "Taxable value"
        DgGSTaxable.Name = "DgGSTaxable"
        DgGSTaxable.ReadOnly = True
        DgGSTaxable.Width = 75
        '
        'DgGSIGST
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgGSIGST.DefaultCellStyle = DataGridViewCellStyle3
        DgGSIGST.HeaderText = "IGST"
        DgGSIGST.Name = "DgGSIGST"
        DgGSIGST.ReadOnly = True
        DgGSIGST.Width = 65
        '
        'DgGSSGST
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgGSSGST.DefaultCellStyle = DataGridViewCellStyle4
        DgGSSGST.HeaderText = "SGST"
        DgGSSGST.Name = "DgGSSGST"
        DgGSSGST.ReadOnly = True
        DgGSSGST.Width = 65
        '
        'DgGSCGST
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgGSCGST.DefaultCellStyle = DataGridViewCellStyle5
        DgGSCGST.HeaderText = "CGST"
        DgGSCGST.Name = "DgGSCGST"
        DgGSCGST.ReadOnly = True
        DgGSCGST.Width = 65
        '
        'DgGSCess
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgGSCess.DefaultCellStyle = DataGridViewCellStyle6
        DgGSCess.HeaderText = "Cess"
        DgGSCess.Name = "DgGSCess"
        DgGSCess.ReadOnly = True
        DgGSCess.Width = 60
        '
        'DgGSNetVAl
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgGSNetVAl.DefaultCellStyle = DataGridViewCellStyle7
        DgGSNetVAl.HeaderText = "Total Value"
        DgGSNetVAl.Name = "DgGSNetVAl"
        DgGSNetVAl.ReadOnly = True
        DgGSNetVAl.Width = 75
        '
        'DgGSDescrID
        '
        DgGSDescrID.HeaderText = "DESCID"
        DgGSDescrID.Name = "DgGSDescrID"
        DgGSDescrID.ReadOnly = True
        DgGSDescrID.Visible = False
        DgGSDescrID.Width = 5
        '
        'DgGSSrno
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgGSSrno.DefaultCellStyle = DataGridViewCellStyle8
        DgGSSrno.HeaderText = "Srno"
        DgGSSrno.Name = "DgGSSrno"
        DgGSSrno.ReadOnly = True
        DgGSSrno.Width = 5
        '
        'BtnGSInvDet
        '
        BtnGSInvDet.BackColor = System.Drawing.Color.Honeydew
        BtnGSInvDet.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BtnGSInvDet.Location = New System.Drawing.Point(690, 1)
        BtnGSInvDet.Name = "BtnGSInvDet"
        BtnGSInvDet.Size = New System.Drawing.Size(41, 22)
        BtnGSInvDet.TabIndex = 108
        BtnGSInvDet.Text = "Detail"
        BtnGSInvDet.UseVisualStyleBackColor = False
        '
        'BtnGSExit
        '
        BtnGSExit.BackColor = System.Drawing.Color.White
        BtnGSExit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        BtnGSExit.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        BtnGSExit.FlatAppearance.BorderSize = 0
        BtnGSExit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        BtnGSExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        BtnGSExit.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BtnGSExit.ForeColor = System.Drawing.Color.Red
        BtnGSExit.Location = New System.Drawing.Point(729, 0)
        BtnGSExit.Margin = New System.Windows.Forms.Padding(0)
        BtnGSExit.Name = "BtnGSExit"
        BtnGSExit.Size = New System.Drawing.Size(23, 22)
        BtnGSExit.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style6
        BtnGSExit.TabIndex = 106
        BtnGSExit.TabStop = False
        BtnGSExit.Text = "X"
        BtnGSExit.UseVisualStyleBackColor = False
        '
        'LblGSTitle
        '
        LblGSTitle.BackColor = System.Drawing.Color.White
        LblGSTitle.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblGSTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        LblGSTitle.Location = New System.Drawing.Point(689, 32)
        LblGSTitle.Name = "LblGSTitle"
        LblGSTitle.Size = New System.Drawing.Size(61, 46)
        LblGSTitle.TabIndex = 107
        LblGSTitle.Text = "GST" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SUMMARY" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "DETAIL"
        LblGSTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage2
        '
        TabPage2.BackColor = System.Drawing.Color.White
        TabPage2.Controls.Add(pnlBankCashSumm)
        TabPage2.Location = New System.Drawing.Point(4, 27)
        TabPage2.Name = "TabPage2"
        TabPage2.Padding = New System.Windows.Forms.Padding(3)
        TabPage2.Size = New System.Drawing.Size(755, 140)
        TabPage2.TabIndex = 1
        TabPage2.Text = "     BANK / CASH SUMMARY     "
        '
        'pnlBankCashSumm
        '
        pnlBankCashSumm.Controls.Add(pnlBCSummary)
        pnlBankCashSumm.Controls.Add(pnlBCDet)
        pnlBankCashSumm.Location = New System.Drawing.Point(-1, -1)
        pnlBankCashSumm.Name = "pnlBankCashSumm"
        pnlBankCashSumm.Size = New System.Drawing.Size(759, 145)
        pnlBankCashSumm.TabIndex = 95
        '
        'pnlBCSummary
        '
        pnlBCSummary.BackColor = System.Drawing.Color.WhiteSmoke
        pnlBCSummary.Controls.Add(Label56)
        pnlBCSummary.Controls.Add(LblBOpBalc)
        pnlBCSummary.Controls.Add(BtnCNetBal)
        pnlBCSummary.Controls.Add(Label55)
        pnlBCSummary.Controls.Add(BtnBNetBal)
        pnlBCSummary.Controls.Add(LblBRec)
        pnlBCSummary.Controls.Add(Label51)
        pnlBCSummary.Controls.Add(Label54)
        pnlBCSummary.Controls.Add(BtnCPaid1)
        pnlBCSummary.Controls.Add(LblBPaid)
        pnlBCSummary.Controls.Add(BtnCRecV)
        pnlBCSummary.Controls.Add(Label53)
        pnlBCSummary.Controls.Add(BtnCOpBalc)
        pnlBCSummary.Controls.Add(LblBNetBalc)
        pnlBCSummary.Controls.Add(LblCNetBalc)
        pnlBCSummary.Controls.Add(BtnBOpBalc)
        pnlBCSummary.Controls.Add(LblCPaid)
        pnlBCSummary.Controls.Add(BtnBRecV)
        pnlBCSummary.Controls.Add(LblCRec)
        pnlBCSummary.Controls.Add(BtnBPaid1)
        pnlBCSummary.Controls.Add(LblCOpBalc)
        pnlBCSummary.Controls.Add(Label52)
        pnlBCSummary.Location = New System.Drawing.Point(6, 6)
        pnlBCSummary.Name = "pnlBCSummary"
        pnlBCSummary.Size = New System.Drawing.Size(445, 130)
        pnlBCSummary.TabIndex = 96
        '
        'Label56
        '
        Label56.AutoSize = True
        Label56.BackColor = System.Drawing.Color.Transparent
        Label56.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label56.ForeColor = System.Drawing.Color.DimGray
        Label56.Location = New System.Drawing.Point(3, 29)
        Label56.Name = "Label56"
        Label56.Size = New System.Drawing.Size(103, 15)
        Label56.TabIndex = 72
        Label56.Text = "Opening Balance"
        '
        'LblBOpBalc
        '
        LblBOpBalc.BackColor = System.Drawing.Color.White
        LblBOpBalc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblBOpBalc.ForeColor = System.Drawing.Color.DimGray
        LblBOpBalc.Location = New System.Drawing.Point(124, 28)
        LblBOpBalc.Name = "LblBOpBalc"
        LblBOpBalc.Size = New System.Drawing.Size(108, 17)
        LblBOpBalc.TabIndex = 73
        LblBOpBalc.Text = "0"
        LblBOpBalc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BtnCNetBal
        '
        BtnCNetBal.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BtnCNetBal.ForeColor = System.Drawing.Color.DimGray
        BtnCNetBal.Location = New System.Drawing.Point(392, 99)
        BtnCNetBal.Name = "BtnCNetBal"
        BtnCNetBal.Size = New System.Drawing.Size(20, 21)
        BtnCNetBal.TabIndex = 94
        BtnCNetBal.Text = "D"
        BtnCNetBal.UseVisualStyleBackColor = True
        BtnCNetBal.Visible = False
        '
        'Label55
        '
        Label55.AutoSize = True
        Label55.BackColor = System.Drawing.Color.Transparent
        Label55.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label55.ForeColor = System.Drawing.Color.DimGray
        Label55.Location = New System.Drawing.Point(3, 53)
        Label55.Name = "Label55"
        Label55.Size = New System.Drawing.Size(106, 15)
        Label55.TabIndex = 74
        Label55.Text = "Amount Received"
        '
        'BtnBNetBal
        '
        BtnBNetBal.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BtnBNetBal.ForeColor = System.Drawing.Color.DimGray
        BtnBNetBal.Location = New System.Drawing.Point(237, 99)
        BtnBNetBal.Name = "BtnBNetBal"
        BtnBNetBal.Size = New System.Drawing.Size(20, 21)
        BtnBNetBal.TabIndex = 93
        BtnBNetBal.Text = "D"
        BtnBNetBal.UseVisualStyleBackColor = True
        BtnBNetBal.Visible = False
        '
        'LblBRec
        '
        LblBRec.BackColor = System.Drawing.Color.White
        LblBRec.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblBRec.ForeColor = System.Drawing.Color.DimGray
        LblBRec.Location = New System.Drawing.Point(124, 52)
        LblBRec.Name = "LblBRec"
        LblBRec.Size = New System.Drawing.Size(108, 17)
        LblBRec.TabIndex = 75
        LblBRec.Text = "0"
        LblBRec.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label51
        '
        Label51.BackColor = System.Drawing.Color.Transparent
        Label51.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label51.ForeColor = System.Drawing.Color.DimGray
        Label51.Location = New System.Drawing.Point(277, 4)
        Label51.Name = "Label51"
        Label51.Size = New System.Drawing.Size(108, 17)
        Label51.TabIndex = 91
        Label51.Text = "Cash Balance"
        Label51.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label54
        '
        Label54.AutoSize = True
        Label54.BackColor = System.Drawing.Color.Transparent
        Label54.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label54.ForeColor = System.Drawing.Color.DimGray
        Label54.Location = New System.Drawing.Point(3, 77)
        Label54.Name = "Label54"
        Label54.Size = New System.Drawing.Size(79, 15)
        Label54.TabIndex = 76
        Label54.Text = "Amount Paid"
        '
        'BtnCPaid1
        '
        BtnCPaid1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BtnCPaid1.ForeColor = System.Drawing.Color.DimGray
        BtnCPaid1.Location = New System.Drawing.Point(392, 74)
        BtnCPaid1.Name = "BtnCPaid1"
        BtnCPaid1.Size = New System.Drawing.Size(20, 21)
        BtnCPaid1.TabIndex = 90
        BtnCPaid1.Text = "D"
        BtnCPaid1.UseVisualStyleBackColor = True
        '
        'LblBPaid
        '
        LblBPaid.BackColor = System.Drawing.Color.White
        LblBPaid.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblBPaid.ForeColor = System.Drawing.Color.DimGray
        LblBPaid.Location = New System.Drawing.Point(124, 76)
        LblBPaid.Name = "LblBPaid"
        LblBPaid.Size = New System.Drawing.Size(108, 17)
        LblBPaid.TabIndex = 77
        LblBPaid.Text = "0"
        LblBPaid.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BtnCRecV
        '
        BtnCRecV.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BtnCRecV.ForeColor = System.Drawing.Color.DimGray
        BtnCRecV.Location = New System.Drawing.Point(392, 50)
        BtnCRecV.Name = "BtnCRecV"
        BtnCRecV.Size = New System.Drawing.Size(20, 21)
        BtnCRecV.TabIndex = 89
        BtnCRecV.Text = "D"
        BtnCRecV.UseVisualStyleBackColor = True
        '
        'Label53
        '
        Label53.AutoSize = True
        Label53.BackColor = System.Drawing.Color.Transparent
        Label53.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label53.ForeColor = System.Drawing.Color.DimGray
        Label53.Location = New System.Drawing.Point(3, 102)
        Label53.Name = "Label53"
        Label53.Size = New System.Drawing.Size(98, 15)
        Label53.TabIndex = 78
        Label53.Text = "Closing Balance"
        '
        'BtnCOpBalc
        '
        BtnCOpBalc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BtnCOpBalc.ForeColor = System.Drawing.Color.DimGray
        BtnCOpBalc.Location = New System.Drawing.Point(392, 26)
        BtnCOpBalc.Name = "BtnCOpBalc"
        BtnCOpBalc.Size = New System.Drawing.Size(20, 21)
        BtnCOpBalc.TabIndex = 88
        BtnCOpBalc.Text = "D"
        BtnCOpBalc.UseVisualStyleBackColor = True
        BtnCOpBalc.Visible = False
        '
        'LblBNetBalc
        '
        LblBNetBalc.BackColor = System.Drawing.Color.White
        LblBNetBalc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblBNetBalc.ForeColor = System.Drawing.Color.DimGray
        LblBNetBalc.Location = New System.Drawing.Point(124, 101)
        LblBNetBalc.Name = "LblBNetBalc"
        LblBNetBalc.Size = New System.Drawing.Size(108, 17)
        LblBNetBalc.TabIndex = 79
        LblBNetBalc.Text = "0"
        LblBNetBalc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblCNetBalc
        '
        LblCNetBalc.BackColor = System.Drawing.Color.White
        LblCNetBalc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblCNetBalc.ForeColor = System.Drawing.Color.DimGray
        LblCNetBalc.Location = New System.Drawing.Point(277, 101)
        LblCNetBalc.Name = "LblCNetBalc"
        LblCNetBalc.Size = New System.Drawing.Size(108, 17)
        LblCNetBalc.TabIndex = 87
        LblCNetBalc.Text = "0"
        LblCNetBalc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BtnBOpBalc
        '
        BtnBOpBalc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BtnBOpBalc.ForeColor = System.Drawing.Color.DimGray
        BtnBOpBalc.Location = New System.Drawing.Point(237, 26)
        BtnBOpBalc.Name = "BtnBOpBalc"
        BtnBOpBalc.Size = New System.Drawing.Size(20, 21)
        BtnBOpBalc.TabIndex = 80
        BtnBOpBalc.Text = "D"
        BtnBOpBalc.UseVisualStyleBackColor = True
        BtnBOpBalc.Visible = False
        '
        'LblCPaid
        '
        LblCPaid.BackColor = System.Drawing.Color.White
        LblCPaid.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblCPaid.ForeColor = System.Drawing.Color.DimGray
        LblCPaid.Location = New System.Drawing.Point(277, 76)
        LblCPaid.Name = "LblCPaid"
        LblCPaid.Size = New System.Drawing.Size(108, 17)
        LblCPaid.TabIndex = 86
        LblCPaid.Text = "0"
        LblCPaid.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BtnBRecV
        '
        BtnBRecV.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BtnBRecV.ForeColor = System.Drawing.Color.DimGray
        BtnBRecV.Location = New System.Drawing.Point(237, 50)
        BtnBRecV.Name = "BtnBRecV"
        BtnBRecV.Size = New System.Drawing.Size(20, 21)
        BtnBRecV.TabIndex = 81
        BtnBRecV.Text = "D"
        BtnBRecV.UseVisualStyleBackColor = True
        '
        'LblCRec
        '
        LblCRec.BackColor = System.Drawing.Color.White
        LblCRec.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblCRec.ForeColor = System.Drawing.Color.DimGray
        LblCRec.Location = New System.Drawing.Point(277, 52)
        LblCRec.Name = "LblCRec"
        LblCRec.Size = New System.Drawing.Size(108, 17)
        LblCRec.TabIndex = 85
        LblCRec.Text = "0"
        LblCRec.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BtnBPaid1
        '
        BtnBPaid1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BtnBPaid1.ForeColor = System.Drawing.Color.DimGray
        BtnBPaid1.Location = New System.Drawing.Point(237, 74)
        BtnBPaid1.Name = "BtnBPaid1"
        BtnBPaid1.Size = New System.Drawing.Size(20, 21)
        BtnBPaid1.TabIndex = 82
        BtnBPaid1.Text = "D"
        BtnBPaid1.UseVisualStyleBackColor = True
        '
        'LblCOpBalc
        '
        LblCOpBalc.BackColor = System.Drawing.Color.White
        LblCOpBalc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblCOpBalc.ForeColor = System.Drawing.Color.DimGray
        LblCOpBalc.Location = New System.Drawing.Point(277, 28)
        LblCOpBalc.Name = "LblCOpBalc"
        LblCOpBalc.Size = New System.Drawing.Size(108, 17)
        LblCOpBalc.TabIndex = 84
        LblCOpBalc.Text = "0"
        LblCOpBalc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label52
        '
        Label52.BackColor = System.Drawing.Color.Transparent
        Label52.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label52.ForeColor = System.Drawing.Color.DimGray
        Label52.Location = New System.Drawing.Point(124, 4)
        Label52.Name = "Label52"
        Label52.Size = New System.Drawing.Size(108, 17)
        Label52.TabIndex = 83
        Label52.Text = "Bank Balance"
        Label52.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlBCDet
        '
        pnlBCDet.Controls.Add(btnBCDet)
        pnlBCDet.Controls.Add(btnBCExit)
        pnlBCDet.Controls.Add(DgBCDet)
        pnlBCDet.Controls.Add(lblBCTitle)
        pnlBCDet.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        pnlBCDet.Location = New System.Drawing.Point(3, 4)
        pnlBCDet.Name = "pnlBCDet"
    End Sub

End Class
End Namespace
