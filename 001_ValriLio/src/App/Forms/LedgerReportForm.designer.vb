Imports Localization

Namespace App.Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LedgerReportForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.btn_exit = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.PnlLedgAcc = New mySWTOOL.melraRel.PanelGridList()
        Me.TxtAgent = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.TxtParty = New mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.RdSortParty = New System.Windows.Forms.RadioButton()
        Me.RdSortDate = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DtTo = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.DtFrom = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.LblDATE = New System.Windows.Forms.Label()
        Me.CboAGENT = New System.Windows.Forms.ComboBox()
        Me.CboPARTY = New System.Windows.Forms.ComboBox()
        Me.LblPARTY = New System.Windows.Forms.Label()
        Me.LblAGENT = New System.Windows.Forms.Label()
        Me.BtnProceed = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RdInvPay = New System.Windows.Forms.RadioButton()
        Me.RdInvDue = New System.Windows.Forms.RadioButton()
        Me.PnlLedgAcc.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblTitle
        '
        Me.LblTitle.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblTitle.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.ForeColor = System.Drawing.Color.Navy
        Me.LblTitle.Location = New System.Drawing.Point(0, 0)
        Me.LblTitle.Name = StringTable.TitleLabelName()
        Me.LblTitle.Size = New System.Drawing.Size(800, 30)
        Me.LblTitle.TabIndex = 96
        Me.LblTitle.Text = StringTable.Text30164()
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_exit
        '
        Me.btn_exit.BackColor = System.Drawing.Color.White
        Me.btn_exit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_exit.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btn_exit.FlatAppearance.BorderSize = 0
        Me.btn_exit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_exit.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_exit.ForeColor = System.Drawing.Color.Red
        Me.btn_exit.Location = New System.Drawing.Point(768, 3)
        Me.btn_exit.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_exit.Name = StringTable.ExitButtonName()
        Me.btn_exit.Size = New System.Drawing.Size(26, 26)
        Me.btn_exit.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Style5
        Me.btn_exit.TabIndex = 100
        Me.btn_exit.TabStop = False
        Me.btn_exit.Text = StringTable.ExitButtonText()
        Me.btn_exit.UseVisualStyleBackColor = False
        '
        'PnlLedgAcc
        '
        Me.PnlLedgAcc.BackColor = System.Drawing.Color.White
        Me.PnlLedgAcc.Controls.Add(Me.TxtAgent)
        Me.PnlLedgAcc.Controls.Add(Me.TxtParty)
        Me.PnlLedgAcc.Controls.Add(Me.Panel2)
        Me.PnlLedgAcc.Controls.Add(Me.Label5)
        Me.PnlLedgAcc.Controls.Add(Me.DtTo)
        Me.PnlLedgAcc.Controls.Add(Me.DtFrom)
        Me.PnlLedgAcc.Controls.Add(Me.LblDATE)
        Me.PnlLedgAcc.Controls.Add(Me.CboAGENT)
        Me.PnlLedgAcc.Controls.Add(Me.CboPARTY)
        Me.PnlLedgAcc.Controls.Add(Me.LblPARTY)
        Me.PnlLedgAcc.Controls.Add(Me.LblAGENT)
        Me.PnlLedgAcc.Controls.Add(Me.BtnProceed)
        Me.PnlLedgAcc.Controls.Add(Me.Panel1)
        Me.PnlLedgAcc.DbFieldNames = Nothing
        Me.PnlLedgAcc.DbPassword = StringTable.DefaultString()
        Me.PnlLedgAcc.DbSourceFile = StringTable.GetStringSlot2676()
        Me.PnlLedgAcc.DbSourceType = CType(2, mySWTOOL.melraRel.DbSrcTy)
        Me.PnlLedgAcc.DbTableName = StringTable.DefaultString()
        Me.PnlLedgAcc.DesignChngOn = False
        Me.PnlLedgAcc.Location = New System.Drawing.Point(3, 34)
        Me.PnlLedgAcc.Name = StringTable.CachedString18390()
        Me.PnlLedgAcc.SetDbFldToQry = False
        Me.PnlLedgAcc.Size = New System.Drawing.Size(797, 483)
        Me.PnlLedgAcc.TabIndex = 101
        '
        'TxtAgent
        '
        Me.TxtAgent.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtAgent.ActiveFont = New System.Drawing.Font(StringTable.SecondaryFontName(), 9.0!)
        Me.TxtAgent.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtAgent.AllowHelp = False
        Me.TxtAgent.AllowsNegative = False
        Me.TxtAgent.AllowsSpaces = True
        Me.TxtAgent.AllowType = False
        Me.TxtAgent.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtAgent.BackColor = System.Drawing.Color.White
        Me.TxtAgent.BlankRowAdd = False
        Me.TxtAgent.CharCase = True
        Me.TxtAgent.ChkAll = Nothing
        Me.TxtAgent.conStr = Nothing
        Me.TxtAgent.DbCondition = StringTable.DefaultString()
        Me.TxtAgent.DbFieldNames = New String() {StringTable.FieldName1(), StringTable.FieldName2(), StringTable.FieldName3(), StringTable.FieldName4(), StringTable.CachedText1351(), StringTable.CachedText1352(), StringTable.FieldName5(), StringTable.FieldName6()}
        Me.TxtAgent.DbFieldWidth = New Integer() {400, 150, 120, 100, 50, 50, 50, 50}
        Me.TxtAgent.DbGridHeadText = New String() {StringTable.GetString4895(), StringTable.CachedString528(), StringTable.TableNameText(), StringTable.HeaderText4(), StringTable.LookupString17293(), StringTable.LookupString17294(), StringTable.FieldName5(), StringTable.FieldName6()}
        Me.TxtAgent.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtAgent.DbSourceFile = StringTable.SourceFileName()
        Me.TxtAgent.DbSourceType = CType(4, mySWTOOL.melraRel.DbSrcTy)
        Me.TxtAgent.DbTableName = StringTable.TableNameText()
        Me.TxtAgent.DecimalsPlaces = CType(0, Short)
        Me.TxtAgent.EnableHelpButton = False
        Me.TxtAgent.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAgent.ForeColor = System.Drawing.Color.Black
        Me.TxtAgent.GrdHlp = Nothing
        Me.TxtAgent.GridAllowSorted = True
        Me.TxtAgent.HasParentCntrl = True
        Me.TxtAgent.HelpFieldName = StringTable.DefaultString()
        Me.TxtAgent.HelpImage = Nothing
        Me.TxtAgent.HelpKeyField = StringTable.DefaultString()
        Me.TxtAgent.InActiveBackColor = System.Drawing.Color.White
        Me.TxtAgent.InActiveFont = New System.Drawing.Font(StringTable.SecondaryFontName(), 9.0!)
        Me.TxtAgent.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtAgent.Location = New System.Drawing.Point(122, 161)
        Me.TxtAgent.MaxValue = 999999999999999.0R
        Me.TxtAgent.MinValue = 0.0R
        Me.TxtAgent.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Text
        Me.TxtAgent.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.TwoDigitOnly
        Me.TxtAgent.Name = StringTable.GetString14491()
        Me.TxtAgent.OpenHelpUp = False
        Me.TxtAgent.PinCode = False
        Me.TxtAgent.ReadOnly = True
        Me.TxtAgent.Size = New System.Drawing.Size(634, 21)
        Me.TxtAgent.TabIndex = 2
        Me.TxtAgent.TableName = StringTable.DefaultString()
        Me.TxtAgent.TxtSearch = Nothing
        '
        'TxtParty
        '
        Me.TxtParty.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtParty.ActiveFont = New System.Drawing.Font(StringTable.SecondaryFontName(), 9.0!)
        Me.TxtParty.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtParty.AllowHelp = False
        Me.TxtParty.AllowsNegative = False
        Me.TxtParty.AllowsSpaces = True
        Me.TxtParty.AllowType = False
        Me.TxtParty.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtParty.BackColor = System.Drawing.Color.White
        Me.TxtParty.BlankRowAdd = False
        Me.TxtParty.CharCase = True
        Me.TxtParty.ChkAll = Nothing
        Me.TxtParty.conStr = Nothing
        Me.TxtParty.DbCondition = StringTable.DefaultString()
        Me.TxtParty.DbFieldNames = New String() {StringTable.FieldName1(), StringTable.FieldName2(), StringTable.FieldName3(), StringTable.FieldName4(), StringTable.CachedText1351(), StringTable.CachedText1352(), StringTable.FieldName5(), StringTable.FieldName6()}
        Me.TxtParty.DbFieldWidth = New Integer() {400, 150, 120, 100, 50, 50, 50, 50}
        Me.TxtParty.DbGridHeadText = New String() {StringTable.GetString4895(), StringTable.CachedString528(), StringTable.TableNameText(), StringTable.HeaderText4(), StringTable.LookupString17293(), StringTable.LookupString17294(), StringTable.FieldName5(), StringTable.FieldName6()}
        Me.TxtParty.DbHelpSize = New System.Drawing.Size(0, 0)
        Me.TxtParty.DbSourceFile = StringTable.SourceFileName()
        Me.TxtParty.DbSourceType = CType(4, mySWTOOL.melraRel.DbSrcTy)
        Me.TxtParty.DbTableName = StringTable.TableNameText()
        Me.TxtParty.DecimalsPlaces = CType(0, Short)
        Me.TxtParty.EnableHelpButton = False
        Me.TxtParty.Font = New System.Drawing.Font(StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtParty.ForeColor = System.Drawing.Color.Black
        Me.TxtParty.GrdHlp = Nothing
        Me.TxtParty.GridAllowSorted = True
        Me.TxtParty.HasParentCntrl = True
        Me.TxtParty.HelpFieldName = StringTable.DefaultString()
        Me.TxtParty.HelpImage = Nothing
        Me.TxtParty.HelpKeyField = StringTable.DefaultString()
        Me.TxtParty.InActiveBackColor = System.Drawing.Color.White
        Me.TxtParty.InActiveFont = New System.Drawing.Font(StringTable.SecondaryFontName(), 9.0!)
        Me.TxtParty.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtParty.Location = New System.Drawing.Point(122, 131)
        Me.TxtParty.MaxValue = 999999999999999.0R
        Me.TxtParty.MinValue = 0.0R
        Me.TxtParty.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Text
        Me.TxtParty.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.TwoDigitOnly
        Me.TxtParty.Name = StringTable.LazyString2037()
        Me.TxtParty.OpenHelpUp = False
        Me.TxtParty.PinCode = False
        Me.TxtParty.ReadOnly = True
        Me.TxtParty.Size = New System.Drawing.Size(634, 21)
        Me.TxtParty.TabIndex = 1
        Me.TxtParty.TableName = StringTable.DefaultString()
        Me.TxtParty.TxtSearch = Nothing
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.RdSortParty)
        Me.Panel2.Controls.Add(Me.RdSortDate)
        Me.Panel2.Location = New System.Drawing.Point(372, 204)
        Me.Panel2.Name = StringTable.Panel2Name()
        Me.Panel2.Size = New System.Drawing.Size(209, 56)
        Me.Panel2.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font(StringTable.SecondaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(27, 10)
        Me.Label6.Name = StringTable.Label6Name()
        Me.Label6.Size = New System.Drawing.Size(68, 15)
        Me.Label6.TabIndex = 292
        Me.Label6.Text = StringTable.LazyStringAt32340()
        '
        'RdSortParty
        '
        Me.RdSortParty.AutoSize = True
        Me.RdSortParty.Location = New System.Drawing.Point(106, 32)
        Me.RdSortParty.Name = StringTable.LookupString18447()
        Me.RdSortParty.Size = New System.Drawing.Size(49, 17)
        Me.RdSortParty.TabIndex = 2
        Me.RdSortParty.Text = StringTable.LazyString2009()
        Me.RdSortParty.UseVisualStyleBackColor = True
        '
        'RdSortDate
        '
        Me.RdSortDate.AutoSize = True
        Me.RdSortDate.Checked = True
        Me.RdSortDate.Location = New System.Drawing.Point(106, 9)
        Me.RdSortDate.Name = StringTable.LookupString18448()
        Me.RdSortDate.Size = New System.Drawing.Size(48, 17)
        Me.RdSortDate.TabIndex = 1
        Me.RdSortDate.TabStop = True
        Me.RdSortDate.Text = StringTable.DateText()
        Me.RdSortDate.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font(StringTable.SecondaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(193, 280)
        Me.Label5.Name = StringTable.Label5Name()
        Me.Label5.Size = New System.Drawing.Size(11, 15)
        Me.Label5.TabIndex = 292
        Me.Label5.Text = StringTable.CachedText1480()
        '
        'DtTo
        '
        Me.DtTo.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtTo.ActiveFont = New System.Drawing.Font(StringTable.DateFontName(), 9.0!)
        Me.DtTo.ActiveForeColor = System.Drawing.Color.Red
        Me.DtTo.AllowBlank = True
        Me.DtTo.CalOnUp = False
        Me.DtTo.calVisible = True
        Me.DtTo.Font = New System.Drawing.Font(StringTable.SecondaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtTo.ForeColor = System.Drawing.Color.Black
        Me.DtTo.InActiveBackColor = System.Drawing.Color.White
        Me.DtTo.InActiveFont = New System.Drawing.Font(StringTable.DateFontName(), 9.0!)
        Me.DtTo.InActiveForeColor = System.Drawing.Color.Black
        Me.DtTo.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtTo.Location = New System.Drawing.Point(211, 277)
        Me.DtTo.Mask = StringTable.DateMask()
        Me.DtTo.MaxDate = New Date(CType(0, Long))
        Me.DtTo.MinDate = New Date(CType(0, Long))
        Me.DtTo.Name = StringTable.GetCachedString2686()
        Me.DtTo.ShowCalButton = True
        Me.DtTo.Size = New System.Drawing.Size(65, 21)
        Me.DtTo.TabIndex = 6
        Me.DtTo.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtTo.ToolTipText = StringTable.DateToolTip()
        Me.DtTo.ValidatingType = GetType(Date)
        '
        'DtFrom
        '
        Me.DtFrom.ActiveBackColor = System.Drawing.Color.Yellow
        Me.DtFrom.ActiveFont = New System.Drawing.Font(StringTable.DateFontName(), 9.0!)
        Me.DtFrom.ActiveForeColor = System.Drawing.Color.Red
        Me.DtFrom.AllowBlank = True
        Me.DtFrom.CalOnUp = False
        Me.DtFrom.calVisible = True
        Me.DtFrom.Font = New System.Drawing.Font(StringTable.SecondaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtFrom.ForeColor = System.Drawing.Color.Black
        Me.DtFrom.InActiveBackColor = System.Drawing.Color.White
        Me.DtFrom.InActiveFont = New System.Drawing.Font(StringTable.DateFontName(), 9.0!)
        Me.DtFrom.InActiveForeColor = System.Drawing.Color.Black
        Me.DtFrom.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.DtFrom.Location = New System.Drawing.Point(122, 277)
        Me.DtFrom.Mask = StringTable.DateMask()
        Me.DtFrom.MaxDate = New Date(CType(0, Long))
        Me.DtFrom.MinDate = New Date(CType(0, Long))
        Me.DtFrom.Name = StringTable.GetCachedString2685()
        Me.DtFrom.ShowCalButton = True
        Me.DtFrom.Size = New System.Drawing.Size(65, 21)
        Me.DtFrom.TabIndex = 5
        Me.DtFrom.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.DtFrom.ToolTipText = StringTable.DateToolTip()
        Me.DtFrom.ValidatingType = GetType(Date)
        '
        'LblDATE
        '
        Me.LblDATE.AutoSize = True
        Me.LblDATE.Font = New System.Drawing.Font(StringTable.SecondaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDATE.Location = New System.Drawing.Point(40, 280)
        Me.LblDATE.Name = StringTable.CachedString615()
        Me.LblDATE.Size = New System.Drawing.Size(73, 15)
        Me.LblDATE.TabIndex = 291
        Me.LblDATE.Text = StringTable.GetCachedString2680()
        '
        'CboAGENT
        '
        Me.CboAGENT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboAGENT.Font = New System.Drawing.Font(StringTable.ComboFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboAGENT.FormattingEnabled = True
        Me.CboAGENT.Location = New System.Drawing.Point(129, 352)
        Me.CboAGENT.Name = StringTable.LazyStringAt32341()
        Me.CboAGENT.Size = New System.Drawing.Size(477, 23)
        Me.CboAGENT.TabIndex = 2
        Me.CboAGENT.Visible = False
        '
        'CboPARTY
        '
        Me.CboPARTY.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboPARTY.Font = New System.Drawing.Font(StringTable.ComboFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboPARTY.FormattingEnabled = True
        Me.CboPARTY.Location = New System.Drawing.Point(129, 326)
        Me.CboPARTY.Name = StringTable.LazyStringAt32342()
        Me.CboPARTY.Size = New System.Drawing.Size(477, 23)
        Me.CboPARTY.TabIndex = 1
        Me.CboPARTY.Visible = False
        '
        'LblPARTY
        '
        Me.LblPARTY.AutoSize = True
        Me.LblPARTY.Location = New System.Drawing.Point(40, 135)
        Me.LblPARTY.Name = StringTable.CachedString618()
        Me.LblPARTY.Size = New System.Drawing.Size(31, 13)
        Me.LblPARTY.TabIndex = 281
        Me.LblPARTY.Text = StringTable.LazyString2009()
        '
        'LblAGENT
        '
        Me.LblAGENT.AutoSize = True
        Me.LblAGENT.Location = New System.Drawing.Point(40, 161)
        Me.LblAGENT.Name = StringTable.GetString5868()
        Me.LblAGENT.Size = New System.Drawing.Size(35, 13)
        Me.LblAGENT.TabIndex = 282
        Me.LblAGENT.Text = StringTable.GetString837()
        '
        'BtnProceed
        '
        Me.BtnProceed.BackColor = System.Drawing.Color.Honeydew
        Me.BtnProceed.Location = New System.Drawing.Point(647, 323)
        Me.BtnProceed.Name = StringTable.CachedString695()
        Me.BtnProceed.Size = New System.Drawing.Size(80, 52)
        Me.BtnProceed.TabIndex = 7
        Me.BtnProceed.Text = StringTable.CachedString18199()
        Me.BtnProceed.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.RdInvPay)
        Me.Panel1.Controls.Add(Me.RdInvDue)
        Me.Panel1.Location = New System.Drawing.Point(122, 204)
        Me.Panel1.Name = StringTable.Panel1Name()
        Me.Panel1.Size = New System.Drawing.Size(209, 56)
        Me.Panel1.TabIndex = 3
        '
        'RdInvPay
        '
        Me.RdInvPay.AutoSize = True
        Me.RdInvPay.Location = New System.Drawing.Point(13, 31)
        Me.RdInvPay.Name = StringTable.LookupString18456()
        Me.RdInvPay.Size = New System.Drawing.Size(123, 17)
        Me.RdInvPay.TabIndex = 4
        Me.RdInvPay.Text = StringTable.LookupString18457()
        Me.RdInvPay.UseVisualStyleBackColor = True
        '
        'RdInvDue
        '
        Me.RdInvDue.AutoSize = True
        Me.RdInvDue.Checked = True
        Me.RdInvDue.Location = New System.Drawing.Point(13, 6)
        Me.RdInvDue.Name = StringTable.LookupString18458()
        Me.RdInvDue.Size = New System.Drawing.Size(150, 17)
        Me.RdInvDue.TabIndex = 3
        Me.RdInvDue.TabStop = True
        Me.RdInvDue.Text = StringTable.LazyStringAt32343()
        Me.RdInvDue.UseVisualStyleBackColor = True
        '
        'LedgerReportForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(800, 517)
        Me.Controls.Add(Me.btn_exit)
        Me.Controls.Add(Me.LblTitle)
        Me.Controls.Add(Me.PnlLedgAcc)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = StringTable.LazyStringAt32344()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.PnlLedgAcc.ResumeLayout(False)
        Me.PnlLedgAcc.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents btn_exit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlLedgAcc As mySWTOOL.melraRel.PanelGridList
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents RdInvDue As System.Windows.Forms.RadioButton
    Friend WithEvents BtnProceed As System.Windows.Forms.Button
    Friend WithEvents RdInvPay As System.Windows.Forms.RadioButton
    Friend WithEvents CboAGENT As System.Windows.Forms.ComboBox
    Friend WithEvents CboPARTY As System.Windows.Forms.ComboBox
    Friend WithEvents LblPARTY As System.Windows.Forms.Label
    Friend WithEvents LblAGENT As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents DtTo As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents DtFrom As mySWTOOL.melraRel.Mydate1.MyDate
    Friend WithEvents LblDATE As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents RdSortParty As System.Windows.Forms.RadioButton
    Friend WithEvents RdSortDate As System.Windows.Forms.RadioButton
    Friend WithEvents TxtAgent As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
    Friend WithEvents TxtParty As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox
End Class
End Namespace
