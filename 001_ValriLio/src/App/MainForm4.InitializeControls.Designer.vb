Namespace App
Partial Public Class MainForm4
Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Creates, sizes and nests every control of MainForm4 in one pass. Visible text, font family
    ''' names and control Names all come from Localization.StringTable, so wording and faces are
    ''' changed there, not here. DebuggerStepThrough makes the debugger step over this method rather
    ''' than into it.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeControls()
        ' This resource manager is used only for btnExport's background image, read from the
        ' resource set compiled for MainForm4.
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm4))
        ' Two separate style objects, one per grid. Each is filled in that grid's block and
        ' assigned as its DefaultCellStyle.
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        ' Every control is constructed before any is configured, because container blocks below
        ' add children whose own blocks come later. For example, pnlEntry adds txtAddress before
        ' txtAddress is set up.
        Me.btnClose = New System.Windows.Forms.Button()
        Me.lblHeader = New System.Windows.Forms.Label()
        Me.lblCategory = New System.Windows.Forms.Label()
        Me.txtReference = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.cboCategory = New System.Windows.Forms.ComboBox()
        Me.lblOption1 = New System.Windows.Forms.Label()
        Me.cboOption1 = New System.Windows.Forms.ComboBox()
        Me.lblOption2 = New System.Windows.Forms.Label()
        Me.cboOption2 = New System.Windows.Forms.ComboBox()
        Me.lblDate = New System.Windows.Forms.Label()
        Me.dtDate = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.lblReference = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.lblStartDate = New System.Windows.Forms.Label()
        Me.dtStartDate = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.lblExtraValue = New System.Windows.Forms.Label()
        Me.txtExtraValue = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.lblExtraHeader = New System.Windows.Forms.Label()
        Me.dtExtraDate = New mySWTOOL.melraRel.Mydate1.MyDate()
        Me.lblExtraDate = New System.Windows.Forms.Label()
        Me.pnlEntry = New System.Windows.Forms.Panel()
        Me.txtAddress = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.lblAddress = New System.Windows.Forms.Label()
        Me.cboGroup = New System.Windows.Forms.ComboBox()
        Me.lblGroup = New System.Windows.Forms.Label()
        Me.cboLevel = New System.Windows.Forms.ComboBox()
        Me.lblLevel = New System.Windows.Forms.Label()
        Me.pnlExtra = New System.Windows.Forms.Panel()
        Me.pnlDetails = New System.Windows.Forms.Panel()
        Me.GetTextBoxField57 = New System.Windows.Forms.TextBox()
        Me.GetButtonField55 = New System.Windows.Forms.Button()
        Me.GetLabelField56 = New System.Windows.Forms.Label()
        Me.GetButtonField37 = New System.Windows.Forms.Button()
        Me.GetLabelField39 = New System.Windows.Forms.Label()
        Me.GetLabelField41 = New System.Windows.Forms.Label()
        Me.GetButtonField42 = New System.Windows.Forms.Button()
        Me.GetButtonField43 = New System.Windows.Forms.Button()
        Me.GetLabelField44 = New System.Windows.Forms.Label()
        Me.GetLabelField46 = New System.Windows.Forms.Label()
        Me.GetButtonField48 = New System.Windows.Forms.Button()
        Me.GetButtonField34 = New System.Windows.Forms.Button()
        Me.GetLabelField35 = New System.Windows.Forms.Label()
        Me.GetLabelField36 = New System.Windows.Forms.Label()
        Me.GetLabelField31 = New System.Windows.Forms.Label()
        Me.GetButtonField32 = New System.Windows.Forms.Button()
        Me.GetLabelField30 = New System.Windows.Forms.Label()
        Me.GetButtonField28 = New System.Windows.Forms.Button()
        Me.GetButtonField29 = New System.Windows.Forms.Button()
        Me.btnDetail2 = New System.Windows.Forms.Button()
        Me.btnDetail3 = New System.Windows.Forms.Button()
        Me.btnDetail1 = New System.Windows.Forms.Button()
        Me.btnDetail4 = New System.Windows.Forms.Button()
        Me.btnDetail5 = New System.Windows.Forms.Button()
        Me.lblDetail1 = New System.Windows.Forms.Label()
        Me.lblDetail2 = New System.Windows.Forms.Label()
        Me.lblDetail3 = New System.Windows.Forms.Label()
        Me.GetCheckBoxField38 = New System.Windows.Forms.CheckBox()
        Me.GetCheckBoxField40 = New System.Windows.Forms.CheckBox()
        Me.GetCheckBoxField45 = New System.Windows.Forms.CheckBox()
        Me.GetCheckBoxField47 = New System.Windows.Forms.CheckBox()
        Me.chkOption1 = New System.Windows.Forms.CheckBox()
        Me.chkOption2 = New System.Windows.Forms.CheckBox()
        Me.chkOption3 = New System.Windows.Forms.CheckBox()
        Me.chkOption4 = New System.Windows.Forms.CheckBox()
        Me.GetCheckBoxField33 = New System.Windows.Forms.CheckBox()
        Me.GetStatusLabel = New System.Windows.Forms.Label()
        Me.pnlList = New System.Windows.Forms.Panel()
        Me.btnExport = New System.Windows.Forms.Button()
        Me.btnListBack = New System.Windows.Forms.Button()
        Me.dgvList = New System.Windows.Forms.DataGridView()
        Me.lblListHeader = New System.Windows.Forms.Label()
        Me.pnlSummary = New System.Windows.Forms.Panel()
        Me.GetButtonField49 = New System.Windows.Forms.Button()
        Me.lblSummary1 = New System.Windows.Forms.Label()
        Me.lblSummary2 = New System.Windows.Forms.Label()
        Me.btnSummaryDelete = New System.Windows.Forms.Button()
        Me.btnSummaryUpdate = New System.Windows.Forms.Button()
        Me.btnSummaryConfirm = New System.Windows.Forms.Button()
        Me.lblSummary3 = New System.Windows.Forms.Label()
        Me.lblSummary4 = New System.Windows.Forms.Label()
        Me.GetLabel2 = New System.Windows.Forms.Label()
        Me.GetLabel4 = New System.Windows.Forms.Label()
        Me.GetLabel6 = New System.Windows.Forms.Label()
        Me.GetLabel8 = New System.Windows.Forms.Label()
        Me.GetLabel10 = New System.Windows.Forms.Label()
        Me.GetLabel12 = New System.Windows.Forms.Label()
        Me.GetLabel14 = New System.Windows.Forms.Label()
        Me.GetPanel16 = New System.Windows.Forms.Panel()
        Me.GetButtonField50 = New System.Windows.Forms.Button()
        Me.GetTabControl18 = New System.Windows.Forms.TabControl()
        Me.GetTabPage20 = New System.Windows.Forms.TabPage()
        Me.GetTextBoxField54 = New System.Windows.Forms.TextBox()
        Me.GetLabel22 = New System.Windows.Forms.Label()
        Me.GetLabel24 = New System.Windows.Forms.Label()
        Me.GetLabel26 = New System.Windows.Forms.Label()
        Me.GetTextBox28 = New System.Windows.Forms.TextBox()
        Me.GetTextBox30 = New System.Windows.Forms.TextBox()
        Me.GetTextBox32 = New System.Windows.Forms.TextBox()
        Me.GetTextBox34 = New System.Windows.Forms.TextBox()
        Me.GetTextBox36 = New System.Windows.Forms.TextBox()
        Me.GetLabel38 = New System.Windows.Forms.Label()
        Me.GetLabel40 = New System.Windows.Forms.Label()
        Me.GetLabel42 = New System.Windows.Forms.Label()
        Me.GetLabel44 = New System.Windows.Forms.Label()
        Me.GetMaskedTextBox46 = New System.Windows.Forms.MaskedTextBox()
        Me.GetLabel48 = New System.Windows.Forms.Label()
        Me.GetTabPage50 = New System.Windows.Forms.TabPage()
        Me.GetPanel52 = New System.Windows.Forms.Panel()
        Me.GetTextBox54 = New System.Windows.Forms.TextBox()
        Me.GetTextBox56 = New System.Windows.Forms.TextBox()
        Me.GetTextBox58 = New System.Windows.Forms.TextBox()
        Me.GetTextBox60 = New System.Windows.Forms.TextBox()
        Me.GetLabel62 = New System.Windows.Forms.Label()
        Me.GetLabel64 = New System.Windows.Forms.Label()
        Me.GetLabel66 = New System.Windows.Forms.Label()
        Me.GetLabel68 = New System.Windows.Forms.Label()
        Me.GetPanel70 = New System.Windows.Forms.Panel()
        Me.GetButton72 = New System.Windows.Forms.Button()
        Me.GetButton74 = New System.Windows.Forms.Button()
        Me.GetTextBox76 = New System.Windows.Forms.TextBox()
        Me.GetLabel78 = New System.Windows.Forms.Label()
        Me.GetTextBox80 = New System.Windows.Forms.TextBox()
        Me.GetLabel82 = New System.Windows.Forms.Label()
        Me.GetTabPage110 = New System.Windows.Forms.TabPage()
        Me.GetTextBox112 = New System.Windows.Forms.TextBox()
        Me.GetTextBox114 = New System.Windows.Forms.TextBox()
        Me.GetTextBox116 = New System.Windows.Forms.TextBox()
        Me.GetTextBox118 = New System.Windows.Forms.TextBox()
        Me.GetLabel120 = New System.Windows.Forms.Label()
        Me.GetTextBox122 = New System.Windows.Forms.TextBox()
        Me.GetTextBox124 = New System.Windows.Forms.TextBox()
        Me.GetTextBoxField02 = New System.Windows.Forms.TextBox()
        Me.GetTextBoxField03 = New System.Windows.Forms.TextBox()
        Me.GetLabelField04 = New System.Windows.Forms.Label()
        Me.GetLabelField05 = New System.Windows.Forms.Label()
        Me.GetLabelField06 = New System.Windows.Forms.Label()
        Me.GetLabelField07 = New System.Windows.Forms.Label()
        Me.GetLabelField08 = New System.Windows.Forms.Label()
        Me.GetLabelField09 = New System.Windows.Forms.Label()
        Me.GetLabelField10 = New System.Windows.Forms.Label()
        Me.GetTabPageField11 = New System.Windows.Forms.TabPage()
        Me.GetDataGridViewField12 = New System.Windows.Forms.DataGridView()
        Me.GetTabPageField13 = New System.Windows.Forms.TabPage()
        Me.GetComboBoxField14 = New System.Windows.Forms.ComboBox()
        Me.GetTextBoxField15 = New System.Windows.Forms.TextBox()
        Me.GetTextBoxField16 = New System.Windows.Forms.TextBox()
        Me.GetTextBoxField17 = New System.Windows.Forms.TextBox()
        Me.GetTextBoxField18 = New System.Windows.Forms.TextBox()
        Me.GetTextBoxField19 = New System.Windows.Forms.TextBox()
        Me.GetLabelField20 = New System.Windows.Forms.Label()
        Me.GetLabelField21 = New System.Windows.Forms.Label()
        Me.GetLabelField22 = New System.Windows.Forms.Label()
        Me.GetLabelField23 = New System.Windows.Forms.Label()
        Me.GetLabelField24 = New System.Windows.Forms.Label()
        Me.GetComboBoxField25 = New System.Windows.Forms.ComboBox()
        Me.GetLabelField26 = New System.Windows.Forms.Label()
        Me.GetLabelField27 = New System.Windows.Forms.Label()
        Me.GetTabPage84 = New System.Windows.Forms.TabPage()
        Me.GetLabel86 = New System.Windows.Forms.Label()
        Me.GetTextBox88 = New System.Windows.Forms.TextBox()
        Me.GetTextBox90 = New System.Windows.Forms.TextBox()
        Me.GetTextBox92 = New System.Windows.Forms.TextBox()
        Me.GetTextBox94 = New System.Windows.Forms.TextBox()
        Me.GetTextBox96 = New System.Windows.Forms.TextBox()
        Me.GetMaskedTextBox98 = New System.Windows.Forms.MaskedTextBox()
        Me.GetLabel100 = New System.Windows.Forms.Label()
        Me.GetLabel102 = New System.Windows.Forms.Label()
        Me.GetLabel104 = New System.Windows.Forms.Label()
        Me.GetLabel106 = New System.Windows.Forms.Label()
        Me.GetLabel108 = New System.Windows.Forms.Label()
        Me.GetLabelField51 = New System.Windows.Forms.Label()
        Me.GetButtonField52 = New System.Windows.Forms.Button()
        Me.GetComboBoxField53 = New System.Windows.Forms.ComboBox()
        Me.GetDownloadButton = New System.Windows.Forms.Button()
        ' Each container is suspended before its children are set, so the many Location, Size and
        ' Controls.Add calls below do not each start a layout pass.
        Me.pnlEntry.SuspendLayout()
        Me.pnlExtra.SuspendLayout()
        Me.pnlDetails.SuspendLayout()
        Me.pnlList.SuspendLayout()
        ' BeginInit defers the grid's own setup until the matching EndInit near the end of the
        ' method, so DefaultCellStyle and the sizing modes are applied together.
        CType(Me.dgvList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSummary.SuspendLayout()
        Me.GetPanel16.SuspendLayout()
        Me.GetTabControl18.SuspendLayout()
        Me.GetTabPage20.SuspendLayout()
        Me.GetTabPage50.SuspendLayout()
        Me.GetPanel52.SuspendLayout()
        Me.GetPanel70.SuspendLayout()
        Me.GetTabPage110.SuspendLayout()
        Me.GetTabPageField11.SuspendLayout()
        CType(Me.GetDataGridViewField12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GetTabPageField13.SuspendLayout()
        Me.GetTabPage84.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.White
        ' Flat style with a zero-width border draws only the red text on white, with no button
        ' frame.
        Me.btnClose.FlatAppearance.BorderSize = 0
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        ' The font family comes from StringTable.GetString1, shared by nearly every control, so
        ' one entry sets the face for most of the screen. CType(0, Byte) is GDI character set 0
        ' (ANSI_CHARSET). A family name that is not installed falls back to a default sans-serif
        ' face.
        Me.btnClose.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Red
        Me.btnClose.Location = New System.Drawing.Point(755, 16)
        ' Name is read from the string table, not a literal. Anything that finds a control by Name
        ' depends on that table entry.
        Me.btnClose.Name = Localization.StringTable.GetString13164()
        Me.btnClose.Size = New System.Drawing.Size(27, 25)
        Me.btnClose.TabIndex = 3
        ' TabStop False keeps the Tab key from ever landing on btnClose. It is reached by mouse or
        ' from code only.
        Me.btnClose.TabStop = False
        Me.btnClose.Text = Localization.StringTable.GetString179()
        ' False lets the White BackColor show. With True, the theme background would replace it.
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'lblHeader
        '
        Me.lblHeader.BackColor = System.Drawing.Color.WhiteSmoke
        ' Dock Top pins the header to y=0 and sets its width to the 796 px client width. The
        ' Location and width below are overwritten by docking.
        Me.lblHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblHeader.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.ForeColor = System.Drawing.Color.Maroon
        Me.lblHeader.Location = New System.Drawing.Point(0, 0)
        Me.lblHeader.Name = Localization.StringTable.GetString13165()
        ' Left padding of 20 indents the MiddleLeft title 20 px from the form's edge.
        Me.lblHeader.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.lblHeader.Size = New System.Drawing.Size(796, 54)
        Me.lblHeader.TabIndex = 1
        Me.lblHeader.Text = Localization.StringTable.GetString13166()
        Me.lblHeader.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCategory
        '
        Me.lblCategory.AutoSize = True
        Me.lblCategory.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' Labels in pnlEntry sit at x=140 and their fields at x=308. Each label is 2 px below its
        ' field's top, except this first one at 4 px (38 against 34).
        Me.lblCategory.Location = New System.Drawing.Point(140, 38)
        Me.lblCategory.Name = Localization.StringTable.CachedString606()
        Me.lblCategory.Size = New System.Drawing.Size(51, 15)
        Me.lblCategory.TabIndex = 1
        Me.lblCategory.Text = Localization.StringTable.StringAt7247()
        '
        'txtReference
        '
        Me.txtReference.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtReference.ActiveFont = New System.Drawing.Font(Localization.StringTable.GetString5(), 9.0!)
        Me.txtReference.ActiveForeColor = System.Drawing.Color.Black
        Me.txtReference.AllowHelp = False
        Me.txtReference.AllowsNegative = False
        Me.txtReference.AllowsSpaces = True
        Me.txtReference.AllowType = False
        Me.txtReference.AlphaCase = CType(4, mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase)
        Me.txtReference.BackColor = System.Drawing.Color.White
        Me.txtReference.CharCase = True
        Me.txtReference.conStr = Nothing
        Me.txtReference.DecimalsPlaces = CType(0, Short)
        Me.txtReference.EnableHelpButton = False
        Me.txtReference.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReference.ForeColor = System.Drawing.Color.Black
        Me.txtReference.HasParentCntrl = True
        Me.txtReference.HelpFieldName = Localization.StringTable.GetString0()
        Me.txtReference.HelpImage = Nothing
        Me.txtReference.HelpKeyField = Localization.StringTable.GetString0()
        Me.txtReference.InActiveBackColor = System.Drawing.Color.White
        Me.txtReference.InActiveFont = New System.Drawing.Font(Localization.StringTable.GetString5(), 9.0!)
        Me.txtReference.InActiveForeColor = System.Drawing.Color.Black
        Me.txtReference.Location = New System.Drawing.Point(308, 174)
        ' MaxLength is 20 here and on txtExtraValue. txtAddress allows 50.
        Me.txtReference.MaxLength = 20
        ' 9.99999999999999E+14 is 999,999,999,999,999, the largest 15-digit whole number. A Double
        ' holds it exactly because it is below 2^53 (about 9.007E+15). All three MyTextbox fields
        ' carry this MaxValue with MinValue 0.
        Me.txtReference.MaxValue = 9.99999999999999E+14R
        Me.txtReference.MinValue = 0R
        Me.txtReference.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AllowNull
        Me.txtReference.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.AllTypes
        Me.txtReference.Name = Localization.StringTable.GetCachedString2750()
        Me.txtReference.OpenHelpUp = False
        Me.txtReference.PinCode = False
        Me.txtReference.Size = New System.Drawing.Size(237, 20)
        Me.txtReference.TabIndex = 7
        Me.txtReference.TableName = Localization.StringTable.GetString0()
        '
        'cboCategory
        '
        Me.cboCategory.BackColor = System.Drawing.Color.White
        ' DropDownList accepts only listed items. No SelectedIndex is set here, so it starts at -1
        ' and SelectedItem is Nothing until a choice is made or code selects one.
        Me.cboCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCategory.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCategory.FormattingEnabled = True
        ' The four items are fixed here, and their order defines SelectedIndex 0..3.
        Me.cboCategory.Items.AddRange(New Object() {Localization.StringTable.GetString4627(), Localization.StringTable.GetString13167(), Localization.StringTable.GetString13168(), Localization.StringTable.GetString13169()})
        Me.cboCategory.Location = New System.Drawing.Point(308, 34)
        Me.cboCategory.Name = Localization.StringTable.GetString13170()
        Me.cboCategory.Size = New System.Drawing.Size(125, 22)
        ' Inside pnlEntry, Tab follows TabIndex, not position: cboCategory 1, dtStartDate 2,
        ' cboOption1 3, cboOption2 4, dtDate 6, txtReference 7, pnlExtra 9 (dtExtraDate 11 and
        ' txtExtraValue 12 inside it, skipped while the panel is disabled), btnSave 10, txtAddress
        ' 25, cboLevel 140, cboGroup 142. A new field needs a value between its neighbours to land
        ' where wanted.
        Me.cboCategory.TabIndex = 1
        '
        'lblOption1
        '
        Me.lblOption1.AutoSize = True
        Me.lblOption1.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOption1.Location = New System.Drawing.Point(140, 93)
        Me.lblOption1.Name = Localization.StringTable.GetString32()
        Me.lblOption1.Size = New System.Drawing.Size(153, 15)
        Me.lblOption1.TabIndex = 4
        Me.lblOption1.Text = Localization.StringTable.GetString13171()
        '
        'cboOption1
        '
        Me.cboOption1.BackColor = System.Drawing.Color.White
        Me.cboOption1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOption1.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboOption1.FormattingEnabled = True
        ' Two items, so a chosen SelectedIndex is 0 or 1.
        Me.cboOption1.Items.AddRange(New Object() {Localization.StringTable.GetString13172(), Localization.StringTable.GetString13173()})
        Me.cboOption1.Location = New System.Drawing.Point(308, 91)
        Me.cboOption1.Name = Localization.StringTable.GetString13174()
        Me.cboOption1.Size = New System.Drawing.Size(100, 22)
        Me.cboOption1.TabIndex = 3
        '
        'lblOption2
        '
        Me.lblOption2.AutoSize = True
        Me.lblOption2.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOption2.Location = New System.Drawing.Point(140, 121)
        Me.lblOption2.Name = Localization.StringTable.GetString34()
        Me.lblOption2.Size = New System.Drawing.Size(95, 15)
        Me.lblOption2.TabIndex = 6
        Me.lblOption2.Text = Localization.StringTable.GetString13175()
        '
        'cboOption2
        '
        Me.cboOption2.BackColor = System.Drawing.Color.White
        Me.cboOption2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOption2.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboOption2.FormattingEnabled = True
        ' Two items, as in cboOption1, so a chosen SelectedIndex is 0 or 1.
        Me.cboOption2.Items.AddRange(New Object() {Localization.StringTable.GetString13176(), Localization.StringTable.GetString13177()})
        Me.cboOption2.Location = New System.Drawing.Point(308, 119)
        Me.cboOption2.Name = Localization.StringTable.GetString13178()
        Me.cboOption2.Size = New System.Drawing.Size(100, 22)
        Me.cboOption2.TabIndex = 4
        '
        'lblDate
        '
        Me.lblDate.AutoSize = True
        Me.lblDate.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDate.Location = New System.Drawing.Point(140, 150)
        Me.lblDate.Name = Localization.StringTable.GetString11()
        Me.lblDate.Size = New System.Drawing.Size(78, 15)
        Me.lblDate.TabIndex = 10
        Me.lblDate.Text = Localization.StringTable.GetString13179()
        '
        'dtDate
        '
        Me.dtDate.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dtDate.ActiveFont = New System.Drawing.Font(Localization.StringTable.GetString28(), 9.0!)
        Me.dtDate.ActiveForeColor = System.Drawing.Color.Red
        Me.dtDate.AllowBlank = True
        Me.dtDate.BackColor = System.Drawing.Color.White
        Me.dtDate.CalOnUp = False
        Me.dtDate.calVisible = True
        Me.dtDate.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDate.ForeColor = System.Drawing.Color.Black
        Me.dtDate.InActiveBackColor = System.Drawing.Color.White
        Me.dtDate.InActiveFont = New System.Drawing.Font(Localization.StringTable.GetString28(), 9.0!)
        Me.dtDate.InActiveForeColor = System.Drawing.Color.Black
        Me.dtDate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dtDate.Location = New System.Drawing.Point(308, 148)
        ' All three MyDate fields take their Mask from GetString29 and their ToolTipText from
        ' GetString31. Changing either entry changes all three.
        Me.dtDate.Mask = Localization.StringTable.GetString29()
        ' New Date(0L) is zero ticks, which is DateTime.MinValue. MaxDate and MinDate are both set
        ' to it here, as on dtStartDate and dtExtraDate.
        Me.dtDate.MaxDate = New Date(CType(0, Long))
        Me.dtDate.MinDate = New Date(CType(0, Long))
        Me.dtDate.Name = Localization.StringTable.GetString13180()
        Me.dtDate.ShowCalButton = True
        Me.dtDate.Size = New System.Drawing.Size(73, 20)
        Me.dtDate.TabIndex = 6
        ' IncludePromptAndLiterals and ValidatingType Date are set the same way on all three
        ' MyDate fields.
        Me.dtDate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dtDate.ToolTipText = Localization.StringTable.GetString31()
        Me.dtDate.ValidatingType = GetType(Date)
        '
        'lblReference
        '
        Me.lblReference.AutoSize = True
        Me.lblReference.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReference.Location = New System.Drawing.Point(140, 176)
        Me.lblReference.Name = Localization.StringTable.CachedString411()
        Me.lblReference.Size = New System.Drawing.Size(158, 15)
        Me.lblReference.TabIndex = 12
        Me.lblReference.Text = Localization.StringTable.GetString13181()
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnSave.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.Black
        Me.btnSave.Location = New System.Drawing.Point(597, 366)
        Me.btnSave.Name = Localization.StringTable.GetString13182()
        Me.btnSave.Size = New System.Drawing.Size(80, 62)
        Me.btnSave.TabIndex = 10
        Me.btnSave.Text = Localization.StringTable.GetString13183()
        ' False lets the light-green BackColor (192,255,192) show. With True, the theme background
        ' would replace it. btnSummaryConfirm and GetPanel70 use the same colour.
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'lblStartDate
        '
        Me.lblStartDate.AutoSize = True
        Me.lblStartDate.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStartDate.Location = New System.Drawing.Point(140, 66)
        Me.lblStartDate.Name = Localization.StringTable.GetString6()
        Me.lblStartDate.Size = New System.Drawing.Size(120, 15)
        Me.lblStartDate.TabIndex = 16
        Me.lblStartDate.Text = Localization.StringTable.GetString13184()
        '
        'dtStartDate
        '
        Me.dtStartDate.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dtStartDate.ActiveFont = New System.Drawing.Font(Localization.StringTable.GetString28(), 9.0!)
        Me.dtStartDate.ActiveForeColor = System.Drawing.Color.Red
        Me.dtStartDate.AllowBlank = True
        Me.dtStartDate.BackColor = System.Drawing.Color.White
        Me.dtStartDate.CalOnUp = False
        Me.dtStartDate.calVisible = True
        Me.dtStartDate.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtStartDate.ForeColor = System.Drawing.Color.Black
        Me.dtStartDate.InActiveBackColor = System.Drawing.Color.White
        Me.dtStartDate.InActiveFont = New System.Drawing.Font(Localization.StringTable.GetString28(), 9.0!)
        Me.dtStartDate.InActiveForeColor = System.Drawing.Color.Black
        Me.dtStartDate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dtStartDate.Location = New System.Drawing.Point(308, 64)
        Me.dtStartDate.Mask = Localization.StringTable.GetString29()
        Me.dtStartDate.MaxDate = New Date(CType(0, Long))
        Me.dtStartDate.MinDate = New Date(CType(0, Long))
        Me.dtStartDate.Name = Localization.StringTable.GetString13185()
        Me.dtStartDate.ShowCalButton = True
        Me.dtStartDate.Size = New System.Drawing.Size(73, 20)
        Me.dtStartDate.TabIndex = 2
        Me.dtStartDate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dtStartDate.ToolTipText = Localization.StringTable.GetString31()
        Me.dtStartDate.ValidatingType = GetType(Date)
        '
        'lblExtraValue
        '
        Me.lblExtraValue.AutoSize = True
        Me.lblExtraValue.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExtraValue.Location = New System.Drawing.Point(19, 77)
        Me.lblExtraValue.Name = Localization.StringTable.GetString394()
        Me.lblExtraValue.Size = New System.Drawing.Size(54, 15)
        Me.lblExtraValue.TabIndex = 20
        Me.lblExtraValue.Text = Localization.StringTable.GetString13186()
        '
        'txtExtraValue
        '
        Me.txtExtraValue.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtExtraValue.ActiveFont = New System.Drawing.Font(Localization.StringTable.GetString5(), 9.0!)
        Me.txtExtraValue.ActiveForeColor = System.Drawing.Color.Black
        Me.txtExtraValue.AllowHelp = False
        Me.txtExtraValue.AllowsNegative = False
        Me.txtExtraValue.AllowsSpaces = True
        Me.txtExtraValue.AllowType = False
        Me.txtExtraValue.AlphaCase = CType(4, mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase)
        Me.txtExtraValue.BackColor = System.Drawing.Color.White
        Me.txtExtraValue.CharCase = True
        Me.txtExtraValue.conStr = Nothing
        Me.txtExtraValue.DecimalsPlaces = CType(0, Short)
        Me.txtExtraValue.EnableHelpButton = False
        Me.txtExtraValue.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExtraValue.ForeColor = System.Drawing.Color.Black
        Me.txtExtraValue.HasParentCntrl = True
        Me.txtExtraValue.HelpFieldName = Localization.StringTable.GetString0()
        Me.txtExtraValue.HelpImage = Nothing
        Me.txtExtraValue.HelpKeyField = Localization.StringTable.GetString0()
        Me.txtExtraValue.InActiveBackColor = System.Drawing.Color.White
        Me.txtExtraValue.InActiveFont = New System.Drawing.Font(Localization.StringTable.GetString5(), 9.0!)
        Me.txtExtraValue.InActiveForeColor = System.Drawing.Color.Black
        Me.txtExtraValue.Location = New System.Drawing.Point(187, 76)
        Me.txtExtraValue.MaxLength = 20
        Me.txtExtraValue.MaxValue = 9.99999999999999E+14R
        Me.txtExtraValue.MinValue = 0R
        Me.txtExtraValue.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AllowNull
        Me.txtExtraValue.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.AllTypes
        Me.txtExtraValue.Name = Localization.StringTable.GetString13187()
        Me.txtExtraValue.OpenHelpUp = False
        Me.txtExtraValue.PinCode = False
        Me.txtExtraValue.Size = New System.Drawing.Size(237, 21)
        Me.txtExtraValue.TabIndex = 12
        Me.txtExtraValue.TableName = Localization.StringTable.GetString0()
        '
        'lblExtraHeader
        '
        Me.lblExtraHeader.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblExtraHeader.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExtraHeader.Location = New System.Drawing.Point(19, 5)
        Me.lblExtraHeader.Name = Localization.StringTable.CachedString500()
        ' AutoSize is off, so long text wraps inside the fixed 405x38 box and anything beyond its
        ' height is clipped.
        Me.lblExtraHeader.Size = New System.Drawing.Size(405, 38)
        Me.lblExtraHeader.TabIndex = 18
        Me.lblExtraHeader.Text = Localization.StringTable.GetString13188()
        Me.lblExtraHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dtExtraDate
        '
        Me.dtExtraDate.ActiveBackColor = System.Drawing.Color.Yellow
        Me.dtExtraDate.ActiveFont = New System.Drawing.Font(Localization.StringTable.GetString28(), 9.0!)
        Me.dtExtraDate.ActiveForeColor = System.Drawing.Color.Red
        Me.dtExtraDate.AllowBlank = True
        Me.dtExtraDate.BackColor = System.Drawing.Color.White
        Me.dtExtraDate.CalOnUp = False
        Me.dtExtraDate.calVisible = True
        Me.dtExtraDate.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtExtraDate.ForeColor = System.Drawing.Color.Black
        Me.dtExtraDate.InActiveBackColor = System.Drawing.Color.White
        Me.dtExtraDate.InActiveFont = New System.Drawing.Font(Localization.StringTable.GetString28(), 9.0!)
        Me.dtExtraDate.InActiveForeColor = System.Drawing.Color.Black
        Me.dtExtraDate.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.dtExtraDate.Location = New System.Drawing.Point(187, 49)
        Me.dtExtraDate.Mask = Localization.StringTable.GetString29()
        Me.dtExtraDate.MaxDate = New Date(CType(0, Long))
        Me.dtExtraDate.MinDate = New Date(CType(0, Long))
        Me.dtExtraDate.Name = Localization.StringTable.GetString13189()
        Me.dtExtraDate.ShowCalButton = True
        Me.dtExtraDate.Size = New System.Drawing.Size(100, 21)
        Me.dtExtraDate.TabIndex = 11
        Me.dtExtraDate.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.dtExtraDate.ToolTipText = Localization.StringTable.GetString31()
        Me.dtExtraDate.ValidatingType = GetType(Date)
        '
        'lblExtraDate
        '
        Me.lblExtraDate.AutoSize = True
        Me.lblExtraDate.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExtraDate.Location = New System.Drawing.Point(19, 53)
        Me.lblExtraDate.Name = Localization.StringTable.GetString391()
        Me.lblExtraDate.Size = New System.Drawing.Size(105, 15)
        Me.lblExtraDate.TabIndex = 12
        Me.lblExtraDate.Text = Localization.StringTable.GetString13190()
        '
        'pnlEntry
        '
        Me.pnlEntry.BackColor = System.Drawing.Color.White
        Me.pnlEntry.Controls.Add(Me.txtAddress)
        Me.pnlEntry.Controls.Add(Me.lblAddress)
        Me.pnlEntry.Controls.Add(Me.cboGroup)
        Me.pnlEntry.Controls.Add(Me.lblGroup)
        Me.pnlEntry.Controls.Add(Me.cboLevel)
        Me.pnlEntry.Controls.Add(Me.lblLevel)
        Me.pnlEntry.Controls.Add(Me.pnlExtra)
        Me.pnlEntry.Controls.Add(Me.dtStartDate)
        Me.pnlEntry.Controls.Add(Me.lblStartDate)
        Me.pnlEntry.Controls.Add(Me.btnSave)
        Me.pnlEntry.Controls.Add(Me.lblReference)
        Me.pnlEntry.Controls.Add(Me.dtDate)
        Me.pnlEntry.Controls.Add(Me.lblDate)
        Me.pnlEntry.Controls.Add(Me.cboOption2)
        Me.pnlEntry.Controls.Add(Me.lblOption2)
        Me.pnlEntry.Controls.Add(Me.cboOption1)
        Me.pnlEntry.Controls.Add(Me.lblOption1)
        Me.pnlEntry.Controls.Add(Me.cboCategory)
        Me.pnlEntry.Controls.Add(Me.txtReference)
        Me.pnlEntry.Controls.Add(Me.lblCategory)
        ' Dock Bottom pins pnlEntry to the lower edge. With ClientSize 526 and height 469 it lands
        ' at y = 526 - 469 = 57, the same point the four undocked panels are given by Location.
        Me.pnlEntry.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlEntry.Location = New System.Drawing.Point(0, 57)
        Me.pnlEntry.Name = Localization.StringTable.GetString13191()
        Me.pnlEntry.Size = New System.Drawing.Size(796, 469)
        Me.pnlEntry.TabIndex = 0
        ' All five full-area panels start hidden and none is shown in this method. The form
        ' therefore opens with only the header strip and the top-bar controls visible.
        Me.pnlEntry.Visible = False
        '
        'txtAddress
        '
        Me.txtAddress.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.txtAddress.ActiveFont = New System.Drawing.Font(Localization.StringTable.GetString5(), 9.0!)
        Me.txtAddress.ActiveForeColor = System.Drawing.Color.Black
        Me.txtAddress.AllowHelp = False
        Me.txtAddress.AllowsNegative = False
        Me.txtAddress.AllowsSpaces = True
        Me.txtAddress.AllowType = False
        Me.txtAddress.AlphaCase = CType(4, mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase)
        Me.txtAddress.BackColor = System.Drawing.Color.White
        Me.txtAddress.CharCase = True
        Me.txtAddress.conStr = Nothing
        Me.txtAddress.DecimalsPlaces = CType(0, Short)
        Me.txtAddress.EnableHelpButton = False
        Me.txtAddress.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress.ForeColor = System.Drawing.Color.Black
        Me.txtAddress.HasParentCntrl = True
        Me.txtAddress.HelpFieldName = Localization.StringTable.GetString0()
        Me.txtAddress.HelpImage = Nothing
        Me.txtAddress.HelpKeyField = Localization.StringTable.GetString0()
        Me.txtAddress.InActiveBackColor = System.Drawing.Color.White
        Me.txtAddress.InActiveFont = New System.Drawing.Font(Localization.StringTable.GetString5(), 9.0!)
        Me.txtAddress.InActiveForeColor = System.Drawing.Color.Black
        Me.txtAddress.Location = New System.Drawing.Point(308, 257)
        ' 50 is the largest MaxLength among the three MyTextbox fields. With Multiline and a 61 px
        ' height, the entry spans several lines.
        Me.txtAddress.MaxLength = 50
        Me.txtAddress.MaxValue = 9.99999999999999E+14R
        Me.txtAddress.MinValue = 0R
        Me.txtAddress.Multiline = True
        Me.txtAddress.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.AllowNull
        Me.txtAddress.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.AllTypes
        Me.txtAddress.Name = Localization.StringTable.GetString13192()
        Me.txtAddress.OpenHelpUp = False
        Me.txtAddress.PinCode = False
        Me.txtAddress.Size = New System.Drawing.Size(237, 61)
        Me.txtAddress.TabIndex = 25
        Me.txtAddress.TableName = Localization.StringTable.GetString0()
        '
        'lblAddress
        '
        Me.lblAddress.AutoSize = True
        Me.lblAddress.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddress.Location = New System.Drawing.Point(140, 259)
        Me.lblAddress.Name = Localization.StringTable.GetString251()
        Me.lblAddress.Size = New System.Drawing.Size(122, 15)
        Me.lblAddress.TabIndex = 26
        Me.lblAddress.Text = Localization.StringTable.GetString13193()
        '
        'cboGroup
        '
        Me.cboGroup.BackColor = System.Drawing.Color.White
        Me.cboGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGroup.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboGroup.FormattingEnabled = True
        ' Index 0 in cboGroup and in cboLevel is the GetString0 entry, the same entry given to the
        ' Help and TableName properties of the MyTextbox fields. The other entries follow at 1..3
        ' here and at 1..9 in cboLevel.
        Me.cboGroup.Items.AddRange(New Object() {Localization.StringTable.GetString0(), Localization.StringTable.GetString13194(), Localization.StringTable.GetString13195(), Localization.StringTable.GetString13196()})
        Me.cboGroup.Location = New System.Drawing.Point(308, 228)
        Me.cboGroup.Name = Localization.StringTable.GetString13197()
        Me.cboGroup.Size = New System.Drawing.Size(133, 24)
        Me.cboGroup.TabIndex = 142
        '
        'lblGroup
        '
        Me.lblGroup.AutoSize = True
        Me.lblGroup.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGroup.Location = New System.Drawing.Point(140, 230)
        Me.lblGroup.Name = Localization.StringTable.GetString278()
        ' AutoSize labels widen with their runtime text. The space from x=140 to the field column
        ' at 308 is 168 px, and this label at 159 px leaves 9 px. Longer text runs under the
        ' fields.
        Me.lblGroup.Size = New System.Drawing.Size(159, 15)
        Me.lblGroup.TabIndex = 143
        Me.lblGroup.Text = Localization.StringTable.GetString13198()
        '
        'cboLevel
        '
        Me.cboLevel.BackColor = System.Drawing.Color.White
        Me.cboLevel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLevel.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboLevel.FormattingEnabled = True
        ' Ten items with GetString0 at index 0, so the other nine are SelectedIndex 1..9.
        Me.cboLevel.Items.AddRange(New Object() {Localization.StringTable.GetString0(), Localization.StringTable.GetString13199(), Localization.StringTable.GetString13200(), Localization.StringTable.GetString13201(), Localization.StringTable.GetString13202(), Localization.StringTable.GetString13203(), Localization.StringTable.GetString13204(), Localization.StringTable.GetString13205(), Localization.StringTable.GetString13206(), Localization.StringTable.GetString13207()})
        Me.cboLevel.Location = New System.Drawing.Point(308, 199)
        Me.cboLevel.Name = Localization.StringTable.GetString13208()
        Me.cboLevel.Size = New System.Drawing.Size(73, 24)
        Me.cboLevel.TabIndex = 140
        '
        'lblLevel
        '
        Me.lblLevel.AutoSize = True
        Me.lblLevel.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLevel.Location = New System.Drawing.Point(140, 201)
        Me.lblLevel.Name = Localization.StringTable.GetString261()
        Me.lblLevel.Size = New System.Drawing.Size(95, 15)
        Me.lblLevel.TabIndex = 141
        Me.lblLevel.Text = Localization.StringTable.GetString13209()
        '
        'pnlExtra
        '
        Me.pnlExtra.BackColor = System.Drawing.Color.White
        Me.pnlExtra.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlExtra.Controls.Add(Me.lblExtraValue)
        Me.pnlExtra.Controls.Add(Me.txtExtraValue)
        Me.pnlExtra.Controls.Add(Me.lblExtraHeader)
        Me.pnlExtra.Controls.Add(Me.lblExtraDate)
        Me.pnlExtra.Controls.Add(Me.dtExtraDate)
        ' Disabling pnlExtra also disables dtExtraDate and txtExtraValue. They report Enabled
        ' False and take no input until the panel is enabled, whatever their own Enabled setting.
        Me.pnlExtra.Enabled = False
        Me.pnlExtra.Location = New System.Drawing.Point(120, 324)
        Me.pnlExtra.Name = Localization.StringTable.GetString13210()
        Me.pnlExtra.Size = New System.Drawing.Size(448, 103)
        Me.pnlExtra.TabIndex = 9
        '
        'pnlDetails
        '
        Me.pnlDetails.BackColor = System.Drawing.Color.White
        ' At start only GetDownloadButton, btnDetail2, GetButtonField34, GetStatusLabel and the
        ' checkboxes of the first eight rows are visible. Every row label, every row button and
        ' the ninth checkbox begin hidden.
        Me.pnlDetails.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        ' Added first, GetDownloadButton is frontmost in pnlDetails. At (672,36) it lies right of
        ' GetStatusLabel, which ends at x=631.
        Me.pnlDetails.Controls.Add(Me.GetDownloadButton)
        Me.pnlDetails.Controls.Add(Me.GetTextBoxField57)
        Me.pnlDetails.Controls.Add(Me.GetButtonField55)
        Me.pnlDetails.Controls.Add(Me.GetLabelField56)
        Me.pnlDetails.Controls.Add(Me.GetButtonField37)
        Me.pnlDetails.Controls.Add(Me.GetLabelField39)
        Me.pnlDetails.Controls.Add(Me.GetLabelField41)
        Me.pnlDetails.Controls.Add(Me.GetButtonField42)
        Me.pnlDetails.Controls.Add(Me.GetButtonField43)
        Me.pnlDetails.Controls.Add(Me.GetLabelField44)
        Me.pnlDetails.Controls.Add(Me.GetLabelField46)
        Me.pnlDetails.Controls.Add(Me.GetButtonField48)
        ' GetButtonField34 is added before GetLabelField35 so it stays in front of it. The button
        ' at (765,425), 25x20, lies inside the strip's 412..454 band.
        Me.pnlDetails.Controls.Add(Me.GetButtonField34)
        Me.pnlDetails.Controls.Add(Me.GetLabelField35)
        Me.pnlDetails.Controls.Add(Me.GetLabelField36)
        Me.pnlDetails.Controls.Add(Me.GetLabelField31)
        Me.pnlDetails.Controls.Add(Me.GetButtonField32)
        Me.pnlDetails.Controls.Add(Me.GetLabelField30)
        Me.pnlDetails.Controls.Add(Me.GetButtonField28)
        Me.pnlDetails.Controls.Add(Me.GetButtonField29)
        Me.pnlDetails.Controls.Add(Me.btnDetail2)
        Me.pnlDetails.Controls.Add(Me.btnDetail3)
        Me.pnlDetails.Controls.Add(Me.btnDetail1)
        Me.pnlDetails.Controls.Add(Me.btnDetail4)
        Me.pnlDetails.Controls.Add(Me.btnDetail5)
        Me.pnlDetails.Controls.Add(Me.lblDetail1)
        Me.pnlDetails.Controls.Add(Me.lblDetail2)
        Me.pnlDetails.Controls.Add(Me.lblDetail3)
        Me.pnlDetails.Controls.Add(Me.GetCheckBoxField38)
        Me.pnlDetails.Controls.Add(Me.GetCheckBoxField40)
        Me.pnlDetails.Controls.Add(Me.GetCheckBoxField45)
        Me.pnlDetails.Controls.Add(Me.GetCheckBoxField47)
        Me.pnlDetails.Controls.Add(Me.chkOption1)
        Me.pnlDetails.Controls.Add(Me.chkOption2)
        Me.pnlDetails.Controls.Add(Me.chkOption3)
        Me.pnlDetails.Controls.Add(Me.chkOption4)
        Me.pnlDetails.Controls.Add(Me.GetCheckBoxField33)
        ' GetStatusLabel is added last, so it sits behind every other control in pnlDetails. It
        ' spans x 179..631 and y 36..371, covering the checkbox, label and button columns. Moved
        ' forward in z-order, it would hide them all.
        Me.pnlDetails.Controls.Add(Me.GetStatusLabel)
        ' This panel is placed by Location, not Dock, on the same (0,57) 796x469 rectangle that
        ' pnlEntry reaches by docking; pnlList, pnlSummary and GetPanel16 are placed the same way.
        ' If the client height changed, only pnlEntry would follow the bottom edge.
        Me.pnlDetails.Location = New System.Drawing.Point(0, 57)
        Me.pnlDetails.Name = Localization.StringTable.GetString13211()
        Me.pnlDetails.Size = New System.Drawing.Size(796, 469)
        Me.pnlDetails.TabIndex = 152
        Me.pnlDetails.Visible = False
        '
        'GetTextBoxField57
        '
        Me.GetTextBoxField57.BackColor = System.Drawing.Color.WhiteSmoke
        ' With ReadOnly and no border, GetTextBoxField57 looks like a label but its text stays
        ' selectable and copyable.
        Me.GetTextBoxField57.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GetTextBoxField57.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetTextBoxField57.Location = New System.Drawing.Point(672, 392)
        Me.GetTextBoxField57.Name = Localization.StringTable.GetString13212()
        Me.GetTextBoxField57.ReadOnly = True
        Me.GetTextBoxField57.Size = New System.Drawing.Size(119, 14)
        Me.GetTextBoxField57.TabIndex = 475
        Me.GetTextBoxField57.Visible = False
        '
        'GetButtonField55
        '
        Me.GetButtonField55.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GetButtonField55.Cursor = System.Windows.Forms.Cursors.Default
        Me.GetButtonField55.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 6.0!)
        Me.GetButtonField55.ForeColor = System.Drawing.Color.Navy
        Me.GetButtonField55.Location = New System.Drawing.Point(772, 372)
        Me.GetButtonField55.Name = Localization.StringTable.GetString274()
        Me.GetButtonField55.Size = New System.Drawing.Size(18, 18)
        Me.GetButtonField55.TabIndex = 474
        Me.GetButtonField55.Text = Localization.StringTable.CachedString700()
        Me.GetButtonField55.UseVisualStyleBackColor = False
        Me.GetButtonField55.Visible = False
        '
        'GetLabelField56
        '
        Me.GetLabelField56.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 7.0!)
        Me.GetLabelField56.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        ' GetLabelField56 runs from x=671 to 768 and GetButtonField55 starts at 772, a 4 px gap.
        ' GetTextBoxField57 sits just below at y=392.
        Me.GetLabelField56.Location = New System.Drawing.Point(671, 375)
        Me.GetLabelField56.Name = Localization.StringTable.GetString891()
        Me.GetLabelField56.Size = New System.Drawing.Size(97, 15)
        Me.GetLabelField56.TabIndex = 473
        Me.GetLabelField56.Text = Localization.StringTable.GetString13213()
        Me.GetLabelField56.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GetLabelField56.Visible = False
        '
        'GetButtonField37
        '
        Me.GetButtonField37.BackColor = System.Drawing.Color.LightYellow
        Me.GetButtonField37.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetButtonField37.Location = New System.Drawing.Point(437, 368)
        Me.GetButtonField37.Name = Localization.StringTable.GetString13214()
        Me.GetButtonField37.Size = New System.Drawing.Size(42, 25)
        Me.GetButtonField37.TabIndex = 470
        Me.GetButtonField37.Text = Localization.StringTable.GetString13215()
        Me.GetButtonField37.UseVisualStyleBackColor = False
        Me.GetButtonField37.Visible = False
        '
        'GetLabelField39
        '
        Me.GetLabelField39.BackColor = System.Drawing.Color.GhostWhite
        Me.GetLabelField39.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabelField39.Location = New System.Drawing.Point(359, 366)
        Me.GetLabelField39.Name = Localization.StringTable.GetString13216()
        Me.GetLabelField39.Size = New System.Drawing.Size(73, 28)
        Me.GetLabelField39.TabIndex = 471
        ' All nine row labels share text entry GetString13217, and all nine row buttons share
        ' GetString13215. One table change relabels every row.
        Me.GetLabelField39.Text = Localization.StringTable.GetString13217()
        Me.GetLabelField39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.GetLabelField39.Visible = False
        '
        'GetLabelField41
        '
        Me.GetLabelField41.BackColor = System.Drawing.Color.GhostWhite
        Me.GetLabelField41.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabelField41.Location = New System.Drawing.Point(359, 249)
        Me.GetLabelField41.Name = Localization.StringTable.GetString13218()
        Me.GetLabelField41.Size = New System.Drawing.Size(73, 28)
        Me.GetLabelField41.TabIndex = 467
        Me.GetLabelField41.Text = Localization.StringTable.GetString13217()
        Me.GetLabelField41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.GetLabelField41.Visible = False
        '
        'GetButtonField42
        '
        Me.GetButtonField42.BackColor = System.Drawing.Color.LightYellow
        Me.GetButtonField42.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetButtonField42.Location = New System.Drawing.Point(437, 251)
        Me.GetButtonField42.Name = Localization.StringTable.GetString13219()
        Me.GetButtonField42.Size = New System.Drawing.Size(42, 25)
        Me.GetButtonField42.TabIndex = 464
        Me.GetButtonField42.Text = Localization.StringTable.GetString13215()
        Me.GetButtonField42.UseVisualStyleBackColor = False
        Me.GetButtonField42.Visible = False
        '
        'GetButtonField43
        '
        Me.GetButtonField43.BackColor = System.Drawing.Color.LightYellow
        Me.GetButtonField43.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetButtonField43.ForeColor = System.Drawing.Color.Black
        Me.GetButtonField43.Location = New System.Drawing.Point(437, 329)
        Me.GetButtonField43.Name = Localization.StringTable.GetString13220()
        Me.GetButtonField43.Size = New System.Drawing.Size(42, 25)
        Me.GetButtonField43.TabIndex = 466
        Me.GetButtonField43.Text = Localization.StringTable.GetString13215()
        Me.GetButtonField43.UseVisualStyleBackColor = False
        Me.GetButtonField43.Visible = False
        '
        'GetLabelField44
        '
        Me.GetLabelField44.BackColor = System.Drawing.Color.GhostWhite
        Me.GetLabelField44.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabelField44.ForeColor = System.Drawing.Color.Black
        Me.GetLabelField44.Location = New System.Drawing.Point(359, 288)
        Me.GetLabelField44.Name = Localization.StringTable.GetString13221()
        Me.GetLabelField44.Size = New System.Drawing.Size(73, 28)
        Me.GetLabelField44.TabIndex = 468
        Me.GetLabelField44.Text = Localization.StringTable.GetString13217()
        Me.GetLabelField44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.GetLabelField44.Visible = False
        '
        'GetLabelField46
        '
        Me.GetLabelField46.BackColor = System.Drawing.Color.GhostWhite
        Me.GetLabelField46.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabelField46.ForeColor = System.Drawing.Color.Black
        Me.GetLabelField46.Location = New System.Drawing.Point(359, 327)
        Me.GetLabelField46.Name = Localization.StringTable.GetString13222()
        Me.GetLabelField46.Size = New System.Drawing.Size(73, 28)
        Me.GetLabelField46.TabIndex = 469
        Me.GetLabelField46.Text = Localization.StringTable.GetString13217()
        Me.GetLabelField46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.GetLabelField46.Visible = False
        '
        'GetButtonField48
        '
        Me.GetButtonField48.BackColor = System.Drawing.Color.LightYellow
        Me.GetButtonField48.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetButtonField48.ForeColor = System.Drawing.Color.Black
        Me.GetButtonField48.Location = New System.Drawing.Point(437, 290)
        Me.GetButtonField48.Name = Localization.StringTable.GetString13223()
        Me.GetButtonField48.Size = New System.Drawing.Size(42, 25)
        Me.GetButtonField48.TabIndex = 465
        Me.GetButtonField48.Text = Localization.StringTable.GetString13215()
        Me.GetButtonField48.UseVisualStyleBackColor = False
        Me.GetButtonField48.Visible = False
        '
        'GetButtonField34
        '
        Me.GetButtonField34.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GetButtonField34.Cursor = System.Windows.Forms.Cursors.Default
        Me.GetButtonField34.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 6.0!)
        Me.GetButtonField34.ForeColor = System.Drawing.Color.Navy
        Me.GetButtonField34.Location = New System.Drawing.Point(765, 425)
        Me.GetButtonField34.Name = Localization.StringTable.GetString255()
        Me.GetButtonField34.Size = New System.Drawing.Size(25, 20)
        Me.GetButtonField34.TabIndex = 416
        Me.GetButtonField34.Text = Localization.StringTable.GetCachedString2683()
        Me.GetButtonField34.UseVisualStyleBackColor = False
        '
        'GetLabelField35
        '
        Me.GetLabelField35.BackColor = System.Drawing.Color.Snow
        Me.GetLabelField35.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabelField35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        ' GetLabelField35 starts at x=-1 and is 796 wide. The FixedSingle border of pnlDetails
        ' takes 1 px per side, leaving a 794 px client width, so the strip (x -1..795) overhangs
        ' by 1 px at each end and meets the border with no gap.
        Me.GetLabelField35.Location = New System.Drawing.Point(-1, 412)
        Me.GetLabelField35.Name = Localization.StringTable.GetString13224()
        Me.GetLabelField35.Padding = New System.Windows.Forms.Padding(5, 5, 0, 0)
        Me.GetLabelField35.Size = New System.Drawing.Size(796, 42)
        Me.GetLabelField35.TabIndex = 417
        Me.GetLabelField35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.GetLabelField35.Visible = False
        '
        'GetLabelField36
        '
        Me.GetLabelField36.BackColor = System.Drawing.Color.White
        Me.GetLabelField36.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabelField36.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GetLabelField36.Location = New System.Drawing.Point(8, 392)
        Me.GetLabelField36.Name = Localization.StringTable.GetString13225()
        Me.GetLabelField36.Size = New System.Drawing.Size(148, 15)
        Me.GetLabelField36.TabIndex = 458
        Me.GetLabelField36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        ' UseCompatibleTextRendering draws this label with GDI+ instead of GDI. The two measure
        ' text differently, so the 148 px width holds for this mode.
        Me.GetLabelField36.UseCompatibleTextRendering = True
        Me.GetLabelField36.Visible = False
        '
        'GetLabelField31
        '
        Me.GetLabelField31.BackColor = System.Drawing.Color.GhostWhite
        Me.GetLabelField31.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabelField31.Location = New System.Drawing.Point(359, 210)
        Me.GetLabelField31.Name = Localization.StringTable.GetString13226()
        Me.GetLabelField31.Size = New System.Drawing.Size(73, 28)
        Me.GetLabelField31.TabIndex = 154
        Me.GetLabelField31.Text = Localization.StringTable.GetString13217()
        Me.GetLabelField31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.GetLabelField31.Visible = False
        '
        'GetButtonField32
        '
        Me.GetButtonField32.BackColor = System.Drawing.Color.LightYellow
        Me.GetButtonField32.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetButtonField32.Location = New System.Drawing.Point(437, 212)
        Me.GetButtonField32.Name = Localization.StringTable.GetString13227()
        Me.GetButtonField32.Size = New System.Drawing.Size(42, 25)
        Me.GetButtonField32.TabIndex = 153
        Me.GetButtonField32.Text = Localization.StringTable.GetString13215()
        Me.GetButtonField32.UseVisualStyleBackColor = False
        Me.GetButtonField32.Visible = False
        '
        'GetLabelField30
        '
        Me.GetLabelField30.BackColor = System.Drawing.Color.GhostWhite
        Me.GetLabelField30.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' This first-row label sits 3 px above its checkbox (56 against 59) and is 24 px tall
        ' instead of 28, so it lines up with btnDetail5 at y=56. The other eight row labels are 5
        ' px above their checkbox and 28 px tall.
        Me.GetLabelField30.Location = New System.Drawing.Point(359, 56)
        Me.GetLabelField30.Name = Localization.StringTable.GetString13228()
        Me.GetLabelField30.Size = New System.Drawing.Size(73, 24)
        Me.GetLabelField30.TabIndex = 151
        Me.GetLabelField30.Text = Localization.StringTable.GetString13217()
        Me.GetLabelField30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.GetLabelField30.Visible = False
        '
        'GetButtonField28
        '
        Me.GetButtonField28.BackColor = System.Drawing.Color.LightYellow
        Me.GetButtonField28.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetButtonField28.Location = New System.Drawing.Point(437, 134)
        Me.GetButtonField28.Name = Localization.StringTable.GetString13229()
        Me.GetButtonField28.Size = New System.Drawing.Size(42, 25)
        Me.GetButtonField28.TabIndex = 149
        Me.GetButtonField28.Text = Localization.StringTable.GetString13215()
        Me.GetButtonField28.UseVisualStyleBackColor = False
        Me.GetButtonField28.Visible = False
        '
        'GetButtonField29
        '
        Me.GetButtonField29.BackColor = System.Drawing.Color.LightYellow
        Me.GetButtonField29.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetButtonField29.Location = New System.Drawing.Point(437, 173)
        Me.GetButtonField29.Name = Localization.StringTable.GetString13230()
        Me.GetButtonField29.Size = New System.Drawing.Size(42, 25)
        Me.GetButtonField29.TabIndex = 150
        Me.GetButtonField29.Text = Localization.StringTable.GetString13215()
        Me.GetButtonField29.UseVisualStyleBackColor = False
        Me.GetButtonField29.Visible = False
        '
        'btnDetail2
        '
        Me.btnDetail2.BackColor = System.Drawing.Color.MintCream
        Me.btnDetail2.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnDetail2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnDetail2.Location = New System.Drawing.Point(500, 286)
        Me.btnDetail2.Name = Localization.StringTable.GetString13231()
        Me.btnDetail2.Size = New System.Drawing.Size(100, 68)
        Me.btnDetail2.TabIndex = 72
        Me.btnDetail2.Text = Localization.StringTable.GetString13232()
        Me.btnDetail2.UseVisualStyleBackColor = False
        '
        'btnDetail3
        '
        Me.btnDetail3.BackColor = System.Drawing.Color.LightYellow
        Me.btnDetail3.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDetail3.Location = New System.Drawing.Point(437, 95)
        Me.btnDetail3.Name = Localization.StringTable.GetString13233()
        Me.btnDetail3.Size = New System.Drawing.Size(42, 25)
        Me.btnDetail3.TabIndex = 75
        Me.btnDetail3.Text = Localization.StringTable.GetString13215()
        Me.btnDetail3.UseVisualStyleBackColor = False
        Me.btnDetail3.Visible = False
        '
        'btnDetail1
        '
        Me.btnDetail1.BackColor = System.Drawing.Color.Ivory
        Me.btnDetail1.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDetail1.Location = New System.Drawing.Point(500, 56)
        Me.btnDetail1.Name = Localization.StringTable.GetString13234()
        Me.btnDetail1.Size = New System.Drawing.Size(100, 47)
        Me.btnDetail1.TabIndex = 148
        Me.btnDetail1.Text = Localization.StringTable.GetString13235()
        Me.btnDetail1.UseVisualStyleBackColor = False
        Me.btnDetail1.Visible = False
        '
        'btnDetail4
        '
        Me.btnDetail4.BackColor = System.Drawing.Color.Honeydew
        Me.btnDetail4.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' btnDetail4 spans x 69..146, left of GetStatusLabel, which starts at x=179.
        Me.btnDetail4.Location = New System.Drawing.Point(69, 344)
        Me.btnDetail4.Name = Localization.StringTable.GetCachedString2786()
        Me.btnDetail4.Size = New System.Drawing.Size(77, 49)
        Me.btnDetail4.TabIndex = 73
        Me.btnDetail4.Text = Localization.StringTable.GetString13236()
        Me.btnDetail4.UseVisualStyleBackColor = False
        Me.btnDetail4.Visible = False
        '
        'btnDetail5
        '
        Me.btnDetail5.BackColor = System.Drawing.Color.LightYellow
        Me.btnDetail5.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDetail5.Location = New System.Drawing.Point(437, 56)
        Me.btnDetail5.Name = Localization.StringTable.GetString13237()
        Me.btnDetail5.Size = New System.Drawing.Size(42, 25)
        Me.btnDetail5.TabIndex = 74
        Me.btnDetail5.Text = Localization.StringTable.GetString13215()
        Me.btnDetail5.UseVisualStyleBackColor = False
        Me.btnDetail5.Visible = False
        '
        'lblDetail1
        '
        Me.lblDetail1.BackColor = System.Drawing.Color.GhostWhite
        Me.lblDetail1.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDetail1.Location = New System.Drawing.Point(359, 132)
        Me.lblDetail1.Name = Localization.StringTable.GetString13238()
        Me.lblDetail1.Size = New System.Drawing.Size(73, 28)
        Me.lblDetail1.TabIndex = 80
        Me.lblDetail1.Text = Localization.StringTable.GetString13217()
        Me.lblDetail1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblDetail1.Visible = False
        '
        'lblDetail2
        '
        Me.lblDetail2.BackColor = System.Drawing.Color.GhostWhite
        Me.lblDetail2.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDetail2.Location = New System.Drawing.Point(359, 93)
        Me.lblDetail2.Name = Localization.StringTable.GetString13239()
        Me.lblDetail2.Size = New System.Drawing.Size(73, 28)
        Me.lblDetail2.TabIndex = 79
        Me.lblDetail2.Text = Localization.StringTable.GetString13217()
        Me.lblDetail2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblDetail2.Visible = False
        '
        'lblDetail3
        '
        Me.lblDetail3.BackColor = System.Drawing.Color.GhostWhite
        Me.lblDetail3.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDetail3.Location = New System.Drawing.Point(359, 171)
        Me.lblDetail3.Name = Localization.StringTable.GetString13240()
        Me.lblDetail3.Size = New System.Drawing.Size(73, 28)
        Me.lblDetail3.TabIndex = 81
        Me.lblDetail3.Text = Localization.StringTable.GetString13217()
        Me.lblDetail3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblDetail3.Visible = False
        '
        'GetCheckBoxField38
        '
        Me.GetCheckBoxField38.AutoSize = True
        Me.GetCheckBoxField38.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetCheckBoxField38.ForeColor = System.Drawing.Color.DarkMagenta
        ' GetCheckBoxField38 is the ninth row (y=371) and the only checkbox that starts hidden. A
        ' tenth row at 371 + 39 = 410 would reach into the full-width strip GetLabelField35 at y
        ' 412..454.
        Me.GetCheckBoxField38.Location = New System.Drawing.Point(221, 371)
        Me.GetCheckBoxField38.Name = Localization.StringTable.GetString13241()
        Me.GetCheckBoxField38.Size = New System.Drawing.Size(140, 19)
        Me.GetCheckBoxField38.TabIndex = 472
        Me.GetCheckBoxField38.Text = Localization.StringTable.GetString13242()
        Me.GetCheckBoxField38.UseVisualStyleBackColor = True
        Me.GetCheckBoxField38.Visible = False
        '
        'GetCheckBoxField40
        '
        Me.GetCheckBoxField40.AutoSize = True
        Me.GetCheckBoxField40.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetCheckBoxField40.ForeColor = System.Drawing.Color.DarkMagenta
        Me.GetCheckBoxField40.Location = New System.Drawing.Point(221, 254)
        Me.GetCheckBoxField40.Name = Localization.StringTable.GetString13243()
        Me.GetCheckBoxField40.Size = New System.Drawing.Size(124, 19)
        Me.GetCheckBoxField40.TabIndex = 461
        Me.GetCheckBoxField40.Text = Localization.StringTable.GetString13244()
        Me.GetCheckBoxField40.UseVisualStyleBackColor = True
        '
        'GetCheckBoxField45
        '
        Me.GetCheckBoxField45.AutoSize = True
        Me.GetCheckBoxField45.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetCheckBoxField45.ForeColor = System.Drawing.Color.DarkMagenta
        Me.GetCheckBoxField45.Location = New System.Drawing.Point(221, 332)
        Me.GetCheckBoxField45.Name = Localization.StringTable.GetString13245()
        Me.GetCheckBoxField45.Size = New System.Drawing.Size(83, 19)
        Me.GetCheckBoxField45.TabIndex = 463
        Me.GetCheckBoxField45.Text = Localization.StringTable.GetString13246()
        Me.GetCheckBoxField45.UseVisualStyleBackColor = True
        '
        'GetCheckBoxField47
        '
        Me.GetCheckBoxField47.AutoSize = True
        Me.GetCheckBoxField47.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetCheckBoxField47.ForeColor = System.Drawing.Color.DarkMagenta
        Me.GetCheckBoxField47.Location = New System.Drawing.Point(221, 293)
        Me.GetCheckBoxField47.Name = Localization.StringTable.GetString13247()
        Me.GetCheckBoxField47.Size = New System.Drawing.Size(77, 19)
        Me.GetCheckBoxField47.TabIndex = 462
        Me.GetCheckBoxField47.Text = Localization.StringTable.GetString13248()
        Me.GetCheckBoxField47.UseVisualStyleBackColor = True
        '
        'chkOption1
        '
        Me.chkOption1.AutoSize = True
        ' AutoSize checkboxes widen with their table text. From the checkbox column at x=221 to
        ' the label column at x=359 there are 138 px.
        Me.chkOption1.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOption1.ForeColor = System.Drawing.Color.DarkMagenta
        ' The checkbox rows in pnlDetails step down by 39 px: 59, 98, 137, 176, 215, 254, 293, 332
        ' and 371. Each row's GhostWhite label sits 5 px higher at x=359, and its small button 3
        ' px higher at x=437. For example, chkOption2 is at 98, lblDetail2 at 93 and btnDetail3 at
        ' 95. Only these shared y values tie a row together, so moving a row means moving all
        ' three controls.
        Me.chkOption1.Location = New System.Drawing.Point(221, 59)
        Me.chkOption1.Name = Localization.StringTable.GetString13249()
        Me.chkOption1.Size = New System.Drawing.Size(119, 19)
        Me.chkOption1.TabIndex = 68
        Me.chkOption1.Text = Localization.StringTable.GetString13250()
        Me.chkOption1.UseVisualStyleBackColor = True
        '
        'chkOption2
        '
        Me.chkOption2.AutoSize = True
        Me.chkOption2.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOption2.ForeColor = System.Drawing.Color.DarkMagenta
        Me.chkOption2.Location = New System.Drawing.Point(221, 98)
        Me.chkOption2.Name = Localization.StringTable.GetString13251()
        Me.chkOption2.Size = New System.Drawing.Size(125, 19)
        Me.chkOption2.TabIndex = 69
        Me.chkOption2.Text = Localization.StringTable.GetString13252()
        Me.chkOption2.UseVisualStyleBackColor = True
        '
        'chkOption3
        '
        Me.chkOption3.AutoSize = True
        Me.chkOption3.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOption3.ForeColor = System.Drawing.Color.DarkMagenta
        Me.chkOption3.Location = New System.Drawing.Point(221, 137)
        Me.chkOption3.Name = Localization.StringTable.GetString13253()
        Me.chkOption3.Size = New System.Drawing.Size(86, 19)
        Me.chkOption3.TabIndex = 70
        Me.chkOption3.Text = Localization.StringTable.GetString13254()
        Me.chkOption3.UseVisualStyleBackColor = True
        '
        'chkOption4
        '
        Me.chkOption4.AutoSize = True
        Me.chkOption4.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOption4.ForeColor = System.Drawing.Color.DarkMagenta
        Me.chkOption4.Location = New System.Drawing.Point(221, 176)
        Me.chkOption4.Name = Localization.StringTable.GetString13255()
        Me.chkOption4.Size = New System.Drawing.Size(80, 19)
        Me.chkOption4.TabIndex = 71
        Me.chkOption4.Text = Localization.StringTable.GetString13256()
        Me.chkOption4.UseVisualStyleBackColor = True
        '
        'GetCheckBoxField33
        '
        Me.GetCheckBoxField33.AutoSize = True
        Me.GetCheckBoxField33.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetCheckBoxField33.ForeColor = System.Drawing.Color.DarkMagenta
        Me.GetCheckBoxField33.Location = New System.Drawing.Point(221, 215)
        Me.GetCheckBoxField33.Name = Localization.StringTable.GetString13257()
        Me.GetCheckBoxField33.Size = New System.Drawing.Size(116, 19)
        Me.GetCheckBoxField33.TabIndex = 152
        Me.GetCheckBoxField33.Text = Localization.StringTable.GetString13258()
        Me.GetCheckBoxField33.UseVisualStyleBackColor = True
        '
        'GetStatusLabel
        '
        Me.GetStatusLabel.BackColor = System.Drawing.Color.Snow
        Me.GetStatusLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetStatusLabel.Location = New System.Drawing.Point(179, 36)
        Me.GetStatusLabel.Name = Localization.StringTable.GetString253()
        Me.GetStatusLabel.Size = New System.Drawing.Size(452, 335)
        Me.GetStatusLabel.TabIndex = 476
        '
        'pnlList
        '
        Me.pnlList.BackColor = System.Drawing.Color.White
        Me.pnlList.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlList.Controls.Add(Me.btnExport)
        Me.pnlList.Controls.Add(Me.btnListBack)
        Me.pnlList.Controls.Add(Me.dgvList)
        ' lblListHeader is added last, so it is behind btnExport and btnListBack. Both buttons
        ' span y 18..56, inside the header's 0..66 band.
        Me.pnlList.Controls.Add(Me.lblListHeader)
        Me.pnlList.Location = New System.Drawing.Point(0, 57)
        Me.pnlList.Name = Localization.StringTable.GetString13259()
        Me.pnlList.Size = New System.Drawing.Size(796, 469)
        Me.pnlList.TabIndex = 57
        Me.pnlList.Visible = False
        '
        'btnExport
        '
        Me.btnExport.BackColor = System.Drawing.Color.White
        ' GetObject returns Nothing for a key absent from the resource set, which leaves the 39x38
        ' button with no image and no text. If no resource set was compiled for the form at all, a
        ' MissingManifestResourceException is thrown instead.
        Me.btnExport.BackgroundImage = CType(resources.GetObject(Localization.StringTable.GetText3613()), System.Drawing.Image)
        ' Zoom scales the image to fit the 39x38 button while keeping its aspect ratio.
        Me.btnExport.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnExport.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExport.Location = New System.Drawing.Point(697, 18)
        Me.btnExport.Name = Localization.StringTable.GetText3614()
        Me.btnExport.Size = New System.Drawing.Size(39, 38)
        Me.btnExport.TabIndex = 415
        Me.btnExport.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExport.UseVisualStyleBackColor = False
        '
        'btnListBack
        '
        Me.btnListBack.BackColor = System.Drawing.Color.White
        Me.btnListBack.Location = New System.Drawing.Point(742, 18)
        Me.btnListBack.Name = Localization.StringTable.GetString13260()
        Me.btnListBack.Size = New System.Drawing.Size(47, 38)
        Me.btnListBack.TabIndex = 47
        ' btnListBack, GetButtonField49 and GetButtonField50 share text entry GetString49 and the
        ' size 47x38.
        Me.btnListBack.Text = Localization.StringTable.GetString49()
        Me.btnListBack.UseVisualStyleBackColor = False
        '
        'dgvList
        '
        Me.dgvList.AllowUserToAddRows = False
        Me.dgvList.AllowUserToDeleteRows = False
        ' Users can drag columns to new positions, so a column's DisplayIndex can differ from its
        ' Index. Read cells by column Index or Name, not by on-screen position.
        Me.dgvList.AllowUserToOrderColumns = True
        ' AllCells sizes each column to its widest cell across all rows, so the sizing work grows
        ' with the row count.
        Me.dgvList.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgvList.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgvList.BackgroundColor = System.Drawing.Color.White
        Me.dgvList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font(Localization.StringTable.GetString5(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        ' WrapMode True lets cell text break onto more lines, and AutoSizeRowsMode AllCells above
        ' lets rows grow to fit it.
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvList.DefaultCellStyle = DataGridViewCellStyle1
        ' The grid spans x 11..785 and y 78..458, inside the 794x467 client area of the bordered
        ' pnlList and 12 px below the 66 px header.
        Me.dgvList.Location = New System.Drawing.Point(11, 78)
        Me.dgvList.Name = Localization.StringTable.GetString13261()
        ' ReadOnly stops the user from editing cells. Values set from code still change.
        Me.dgvList.ReadOnly = True
        ' Both scroll bars are allowed. Columns whose combined AllCells widths pass the 774 px
        ' grid width are reached with the horizontal bar.
        Me.dgvList.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.dgvList.Size = New System.Drawing.Size(774, 380)
        Me.dgvList.TabIndex = 0
        '
        'lblListHeader
        '
        Me.lblListHeader.BackColor = System.Drawing.Color.Honeydew
        ' Dock Top stretches the header to the panel's client width: 796 minus 2 border pixels
        ' gives 794, matching the Size written below.
        Me.lblListHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblListHeader.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblListHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblListHeader.Location = New System.Drawing.Point(0, 0)
        Me.lblListHeader.Name = Localization.StringTable.GetString13262()
        Me.lblListHeader.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.lblListHeader.Size = New System.Drawing.Size(794, 66)
        Me.lblListHeader.TabIndex = 48
        ' The heading reuses chkOption2's text entry GetString13252.
        Me.lblListHeader.Text = Localization.StringTable.GetString13252()
        Me.lblListHeader.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlSummary
        '
        Me.pnlSummary.BackColor = System.Drawing.Color.White
        Me.pnlSummary.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        ' GetButtonField49 spans y 8..46, inside GetLabel6's docked 0..55 band. Adding it first
        ' keeps it in front of that label.
        Me.pnlSummary.Controls.Add(Me.GetButtonField49)
        Me.pnlSummary.Controls.Add(Me.lblSummary1)
        Me.pnlSummary.Controls.Add(Me.lblSummary2)
        Me.pnlSummary.Controls.Add(Me.btnSummaryDelete)
        Me.pnlSummary.Controls.Add(Me.btnSummaryUpdate)
        Me.pnlSummary.Controls.Add(Me.btnSummaryConfirm)
        Me.pnlSummary.Controls.Add(Me.lblSummary3)
        Me.pnlSummary.Controls.Add(Me.lblSummary4)
        Me.pnlSummary.Controls.Add(Me.GetLabel2)
        Me.pnlSummary.Controls.Add(Me.GetLabel4)
        Me.pnlSummary.Controls.Add(Me.GetLabel6)
        Me.pnlSummary.Controls.Add(Me.GetLabel8)
        Me.pnlSummary.Controls.Add(Me.GetLabel10)
        Me.pnlSummary.Controls.Add(Me.GetLabel12)
        Me.pnlSummary.Controls.Add(Me.GetLabel14)
        Me.pnlSummary.Location = New System.Drawing.Point(0, 57)
        Me.pnlSummary.Name = Localization.StringTable.GetString13263()
        Me.pnlSummary.Size = New System.Drawing.Size(796, 469)
        Me.pnlSummary.TabIndex = 455
        Me.pnlSummary.Visible = False
        '
        'GetButtonField49
        '
        Me.GetButtonField49.BackColor = System.Drawing.Color.White
        Me.GetButtonField49.Location = New System.Drawing.Point(738, 8)
        Me.GetButtonField49.Name = Localization.StringTable.GetString13264()
        Me.GetButtonField49.Size = New System.Drawing.Size(47, 38)
        Me.GetButtonField49.TabIndex = 459
        Me.GetButtonField49.Text = Localization.StringTable.GetString49()
        Me.GetButtonField49.UseVisualStyleBackColor = False
        '
        'lblSummary1
        '
        Me.lblSummary1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblSummary1.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSummary1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        ' In pnlSummary, the five value boxes sit at x=152 and are 477 wide, at y 100, 152, 204,
        ' 256 and 308. Each caption is 21 px above its value box at x=287 and 206 wide (y 79, 131,
        ' 183, 235, 287), a pitch of 52. Both columns centre near x=390 (152 + 477/2 and 287 +
        ' 206/2). The value boxes get no Text here.
        Me.lblSummary1.Location = New System.Drawing.Point(152, 100)
        Me.lblSummary1.Name = Localization.StringTable.GetString13265()
        Me.lblSummary1.Size = New System.Drawing.Size(477, 23)
        Me.lblSummary1.TabIndex = 44
        Me.lblSummary1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSummary2
        '
        Me.lblSummary2.BackColor = System.Drawing.Color.Transparent
        Me.lblSummary2.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSummary2.ForeColor = System.Drawing.Color.Black
        Me.lblSummary2.Location = New System.Drawing.Point(287, 79)
        Me.lblSummary2.Name = Localization.StringTable.CachedString483()
        Me.lblSummary2.Size = New System.Drawing.Size(206, 17)
        Me.lblSummary2.TabIndex = 39
        ' Reuses chkOption4's text entry GetString13256.
        Me.lblSummary2.Text = Localization.StringTable.GetString13256()
        Me.lblSummary2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnSummaryDelete
        '
        Me.btnSummaryDelete.BackColor = System.Drawing.Color.LavenderBlush
        Me.btnSummaryDelete.Font = New System.Drawing.Font(Localization.StringTable.GetString5(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSummaryDelete.Location = New System.Drawing.Point(397, 384)
        Me.btnSummaryDelete.Name = Localization.StringTable.GetString13266()
        Me.btnSummaryDelete.Size = New System.Drawing.Size(121, 36)
        Me.btnSummaryDelete.TabIndex = 57
        Me.btnSummaryDelete.Text = Localization.StringTable.GetString13267()
        Me.btnSummaryDelete.UseVisualStyleBackColor = False
        ' btnSummaryDelete starts hidden, which leaves a 177 px gap between btnSummaryUpdate
        ' (ending at x=372) and btnSummaryConfirm (starting at x=549) until it is shown.
        Me.btnSummaryDelete.Visible = False
        '
        'btnSummaryUpdate
        '
        Me.btnSummaryUpdate.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.btnSummaryUpdate.Font = New System.Drawing.Font(Localization.StringTable.GetString5(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSummaryUpdate.Location = New System.Drawing.Point(166, 384)
        Me.btnSummaryUpdate.Name = Localization.StringTable.GetString272()
        Me.btnSummaryUpdate.Size = New System.Drawing.Size(206, 36)
        Me.btnSummaryUpdate.TabIndex = 56
        Me.btnSummaryUpdate.Text = Localization.StringTable.GetString13268()
        Me.btnSummaryUpdate.UseVisualStyleBackColor = False
        '
        'btnSummaryConfirm
        '
        Me.btnSummaryConfirm.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnSummaryConfirm.Font = New System.Drawing.Font(Localization.StringTable.GetString5(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSummaryConfirm.Location = New System.Drawing.Point(549, 384)
        Me.btnSummaryConfirm.Name = Localization.StringTable.GetCachedString11304()
        Me.btnSummaryConfirm.Size = New System.Drawing.Size(94, 36)
        ' Tab visits Confirm (55) before Update (56) and Delete (57), the reverse of their
        ' left-to-right placement.
        Me.btnSummaryConfirm.TabIndex = 55
        Me.btnSummaryConfirm.Text = Localization.StringTable.CachedString451()
        Me.btnSummaryConfirm.UseVisualStyleBackColor = False
        '
        'lblSummary3
        '
        Me.lblSummary3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblSummary3.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSummary3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblSummary3.Location = New System.Drawing.Point(152, 308)
        Me.lblSummary3.Name = Localization.StringTable.GetString13269()
        Me.lblSummary3.Size = New System.Drawing.Size(477, 41)
        Me.lblSummary3.TabIndex = 54
        Me.lblSummary3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSummary4
        '
        Me.lblSummary4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblSummary4.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSummary4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblSummary4.Location = New System.Drawing.Point(152, 256)
        Me.lblSummary4.Name = Localization.StringTable.GetString13270()
        Me.lblSummary4.Size = New System.Drawing.Size(477, 23)
        Me.lblSummary4.TabIndex = 52
        Me.lblSummary4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetLabel2
        '
        Me.GetLabel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GetLabel2.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabel2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.GetLabel2.Location = New System.Drawing.Point(152, 152)
        Me.GetLabel2.Name = Localization.StringTable.GetString13271()
        Me.GetLabel2.Size = New System.Drawing.Size(477, 23)
        Me.GetLabel2.TabIndex = 47
        Me.GetLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetLabel4
        '
        Me.GetLabel4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GetLabel4.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabel4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.GetLabel4.Location = New System.Drawing.Point(152, 204)
        Me.GetLabel4.Name = Localization.StringTable.GetString13272()
        Me.GetLabel4.Size = New System.Drawing.Size(477, 23)
        Me.GetLabel4.TabIndex = 45
        Me.GetLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetLabel6
        '
        Me.GetLabel6.BackColor = System.Drawing.Color.Azure
        ' Dock Top gives this heading the 794 px client width of the bordered pnlSummary and a
        ' height of 55.
        Me.GetLabel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.GetLabel6.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabel6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GetLabel6.Location = New System.Drawing.Point(0, 0)
        Me.GetLabel6.Name = Localization.StringTable.GetString13273()
        Me.GetLabel6.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.GetLabel6.Size = New System.Drawing.Size(794, 55)
        Me.GetLabel6.TabIndex = 458
        ' Reuses chkOption1's text entry GetString13250.
        Me.GetLabel6.Text = Localization.StringTable.GetString13250()
        Me.GetLabel6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetLabel8
        '
        Me.GetLabel8.BackColor = System.Drawing.Color.Transparent
        Me.GetLabel8.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabel8.ForeColor = System.Drawing.Color.Black
        Me.GetLabel8.Location = New System.Drawing.Point(287, 287)
        Me.GetLabel8.Name = Localization.StringTable.CachedString507()
        Me.GetLabel8.Size = New System.Drawing.Size(206, 17)
        Me.GetLabel8.TabIndex = 53
        ' Reuses lblCategory's text entry StringAt7247.
        Me.GetLabel8.Text = Localization.StringTable.StringAt7247()
        Me.GetLabel8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetLabel10
        '
        Me.GetLabel10.BackColor = System.Drawing.Color.Transparent
        Me.GetLabel10.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabel10.ForeColor = System.Drawing.Color.Black
        Me.GetLabel10.Location = New System.Drawing.Point(287, 235)
        Me.GetLabel10.Name = Localization.StringTable.CachedString523()
        Me.GetLabel10.Size = New System.Drawing.Size(206, 17)
        Me.GetLabel10.TabIndex = 51
        Me.GetLabel10.Text = Localization.StringTable.GetString13274()
        Me.GetLabel10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetLabel12
        '
        Me.GetLabel12.BackColor = System.Drawing.Color.Transparent
        Me.GetLabel12.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabel12.ForeColor = System.Drawing.Color.Black
        Me.GetLabel12.Location = New System.Drawing.Point(287, 183)
        Me.GetLabel12.Name = Localization.StringTable.GetString389()
        Me.GetLabel12.Size = New System.Drawing.Size(206, 17)
        Me.GetLabel12.TabIndex = 43
        Me.GetLabel12.Text = Localization.StringTable.GetString13275()
        Me.GetLabel12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetLabel14
        '
        Me.GetLabel14.BackColor = System.Drawing.Color.Transparent
        Me.GetLabel14.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabel14.ForeColor = System.Drawing.Color.Black
        Me.GetLabel14.Location = New System.Drawing.Point(287, 131)
        Me.GetLabel14.Name = Localization.StringTable.GetString383()
        Me.GetLabel14.Size = New System.Drawing.Size(206, 17)
        Me.GetLabel14.TabIndex = 39
        Me.GetLabel14.Text = Localization.StringTable.GetString13276()
        Me.GetLabel14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GetPanel16
        '
        Me.GetPanel16.BackColor = System.Drawing.Color.White
        Me.GetPanel16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetPanel16.Controls.Add(Me.GetButtonField50)
        Me.GetPanel16.Controls.Add(Me.GetTabControl18)
        Me.GetPanel16.Location = New System.Drawing.Point(0, 57)
        Me.GetPanel16.Name = Localization.StringTable.GetString13277()
        Me.GetPanel16.Size = New System.Drawing.Size(796, 469)
        Me.GetPanel16.TabIndex = 457
        Me.GetPanel16.Visible = False
        '
        'GetButtonField50
        '
        Me.GetButtonField50.BackColor = System.Drawing.Color.White
        Me.GetButtonField50.Location = New System.Drawing.Point(733, 22)
        Me.GetButtonField50.Name = Localization.StringTable.GetString13278()
        Me.GetButtonField50.Size = New System.Drawing.Size(47, 38)
        Me.GetButtonField50.TabIndex = 56
        Me.GetButtonField50.Text = Localization.StringTable.GetString49()
        Me.GetButtonField50.UseVisualStyleBackColor = False
        '
        'GetTabControl18
        '
        Me.GetTabControl18.Controls.Add(Me.GetTabPage20)
        Me.GetTabControl18.Controls.Add(Me.GetTabPage50)
        Me.GetTabControl18.Controls.Add(Me.GetTabPage110)
        Me.GetTabControl18.Controls.Add(Me.GetTabPageField11)
        Me.GetTabControl18.Controls.Add(Me.GetTabPageField13)
        Me.GetTabControl18.Controls.Add(Me.GetTabPage84)
        Me.GetTabControl18.Cursor = System.Windows.Forms.Cursors.Default
        Me.GetTabControl18.Location = New System.Drawing.Point(113, 77)
        Me.GetTabControl18.Name = Localization.StringTable.GetString13279()
        ' TabControl.Padding is a Point. X adds 15 px on each side of every tab caption and Y adds
        ' 3 px above and below, and the headers widen further with their table text.
        Me.GetTabControl18.Padding = New System.Drawing.Point(15, 3)
        ' SelectedIndex 0 opens on GetTabPage20, the first page added.
        Me.GetTabControl18.SelectedIndex = 0
        ' The control spans x 113..681 and y 77..390, inside GetPanel16's client area and clear of
        ' GetButtonField50 at x 733.
        Me.GetTabControl18.Size = New System.Drawing.Size(568, 313)
        Me.GetTabControl18.TabIndex = 55
        '
        'GetTabPage20
        '
        Me.GetTabPage20.BackColor = System.Drawing.Color.Ivory
        Me.GetTabPage20.Controls.Add(Me.GetTextBoxField54)
        Me.GetTabPage20.Controls.Add(Me.GetLabel22)
        Me.GetTabPage20.Controls.Add(Me.GetLabel24)
        Me.GetTabPage20.Controls.Add(Me.GetLabel26)
        Me.GetTabPage20.Controls.Add(Me.GetTextBox28)
        Me.GetTabPage20.Controls.Add(Me.GetTextBox30)
        Me.GetTabPage20.Controls.Add(Me.GetTextBox32)
        Me.GetTabPage20.Controls.Add(Me.GetTextBox34)
        Me.GetTabPage20.Controls.Add(Me.GetTextBox36)
        Me.GetTabPage20.Controls.Add(Me.GetLabel38)
        Me.GetTabPage20.Controls.Add(Me.GetLabel40)
        Me.GetTabPage20.Controls.Add(Me.GetLabel42)
        Me.GetTabPage20.Controls.Add(Me.GetLabel44)
        Me.GetTabPage20.Controls.Add(Me.GetMaskedTextBox46)
        Me.GetTabPage20.Controls.Add(Me.GetLabel48)
        Me.GetTabPage20.Cursor = System.Windows.Forms.Cursors.Default
        ' Every page sits at (4,22), 560x287, inside the 568x313 control. Width is 4 + 560 + 4 =
        ' 568; height is a 22 px tab header + 287 + 4 = 313. The TabControl sets page bounds
        ' itself, so editing these values alone does not move a page.
        Me.GetTabPage20.Location = New System.Drawing.Point(4, 22)
        Me.GetTabPage20.Name = Localization.StringTable.GetString13280()
        Me.GetTabPage20.Padding = New System.Windows.Forms.Padding(3)
        Me.GetTabPage20.Size = New System.Drawing.Size(560, 287)
        Me.GetTabPage20.TabIndex = 0
        Me.GetTabPage20.Text = Localization.StringTable.GetString13281()
        '
        'GetTextBoxField54
        '
        Me.GetTextBoxField54.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetTextBoxField54.Location = New System.Drawing.Point(70, 211)
        Me.GetTextBoxField54.Name = Localization.StringTable.GetString13282()
        Me.GetTextBoxField54.Size = New System.Drawing.Size(189, 21)
        ' Tab order on this page follows TabIndex 47..52 and then 64: GetTextBox28, GetTextBox36,
        ' GetTextBox34, GetTextBox32, GetTextBox30, GetMaskedTextBox46, GetTextBoxField54.
        Me.GetTextBoxField54.TabIndex = 64
        '
        'GetLabel22
        '
        Me.GetLabel22.AutoSize = True
        Me.GetLabel22.BackColor = System.Drawing.Color.White
        Me.GetLabel22.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabel22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GetLabel22.Location = New System.Drawing.Point(277, 215)
        Me.GetLabel22.Name = Localization.StringTable.GetString13283()
        Me.GetLabel22.Size = New System.Drawing.Size(45, 15)
        Me.GetLabel22.TabIndex = 63
        Me.GetLabel22.Text = Localization.StringTable.GetString13284()
        Me.GetLabel22.Visible = False
        '
        'GetLabel24
        '
        Me.GetLabel24.AutoSize = True
        Me.GetLabel24.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabel24.Location = New System.Drawing.Point(12, 215)
        Me.GetLabel24.Name = Localization.StringTable.GetString13285()
        Me.GetLabel24.Size = New System.Drawing.Size(46, 15)
        Me.GetLabel24.TabIndex = 62
        Me.GetLabel24.Text = Localization.StringTable.GetString13286()
        '
        'GetLabel26
        '
        Me.GetLabel26.AutoSize = True
        Me.GetLabel26.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabel26.Location = New System.Drawing.Point(12, 58)
        Me.GetLabel26.Name = Localization.StringTable.GetString831()
        Me.GetLabel26.Size = New System.Drawing.Size(35, 15)
        Me.GetLabel26.TabIndex = 58
        Me.GetLabel26.Text = Localization.StringTable.GetString13287()
        '
        'GetTextBox28
        '
        Me.GetTextBox28.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetTextBox28.Location = New System.Drawing.Point(70, 55)
        ' MaxLength limits what the user types or pastes. Text assigned from code is not cut to
        ' 10.
        Me.GetTextBox28.MaxLength = 10
        Me.GetTextBox28.Name = Localization.StringTable.GetString13288()
        Me.GetTextBox28.Size = New System.Drawing.Size(114, 21)
        Me.GetTextBox28.TabIndex = 47
        '
        'GetTextBox30
        '
        Me.GetTextBox30.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetTextBox30.Location = New System.Drawing.Point(70, 103)
        Me.GetTextBox30.Name = Localization.StringTable.GetString13289()
        Me.GetTextBox30.Size = New System.Drawing.Size(319, 21)
        Me.GetTextBox30.TabIndex = 51
        '
        'GetTextBox32
        '
        Me.GetTextBox32.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetTextBox32.Location = New System.Drawing.Point(70, 151)
        Me.GetTextBox32.Name = Localization.StringTable.GetString13290()
        Me.GetTextBox32.Size = New System.Drawing.Size(114, 21)
        Me.GetTextBox32.TabIndex = 50
        '
        'GetTextBox34
        '
        Me.GetTextBox34.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetTextBox34.Location = New System.Drawing.Point(70, 127)
        Me.GetTextBox34.Name = Localization.StringTable.GetString13291()
        Me.GetTextBox34.Size = New System.Drawing.Size(479, 21)
        Me.GetTextBox34.TabIndex = 49
        '
        'GetTextBox36
        '
        Me.GetTextBox36.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetTextBox36.Location = New System.Drawing.Point(70, 79)
        Me.GetTextBox36.Name = Localization.StringTable.GetString13292()
        Me.GetTextBox36.Size = New System.Drawing.Size(479, 21)
        Me.GetTextBox36.TabIndex = 48
        '
        'GetLabel38
        '
        Me.GetLabel38.AutoSize = True
        Me.GetLabel38.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabel38.Location = New System.Drawing.Point(12, 106)
        Me.GetLabel38.Name = Localization.StringTable.GetString386()
        Me.GetLabel38.Size = New System.Drawing.Size(42, 15)
        Me.GetLabel38.TabIndex = 56
        Me.GetLabel38.Text = Localization.StringTable.GetCachedString2873()
        '
        'GetLabel40
        '
        Me.GetLabel40.AutoSize = True
        Me.GetLabel40.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabel40.Location = New System.Drawing.Point(12, 154)
        Me.GetLabel40.Name = Localization.StringTable.GetString19()
        Me.GetLabel40.Size = New System.Drawing.Size(48, 15)
        Me.GetLabel40.TabIndex = 55
        Me.GetLabel40.Text = Localization.StringTable.GetString13293()
        '
        'GetLabel42
        '
        Me.GetLabel42.AutoSize = True
        Me.GetLabel42.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabel42.Location = New System.Drawing.Point(12, 132)
        Me.GetLabel42.Name = Localization.StringTable.GetString13294()
        Me.GetLabel42.Size = New System.Drawing.Size(53, 15)
        Me.GetLabel42.TabIndex = 54
        Me.GetLabel42.Text = Localization.StringTable.GetString13295()
        '
        'GetLabel44
        '
        Me.GetLabel44.AutoSize = True
        Me.GetLabel44.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabel44.Location = New System.Drawing.Point(12, 82)
        Me.GetLabel44.Name = Localization.StringTable.GetString373()
        Me.GetLabel44.Size = New System.Drawing.Size(41, 15)
        Me.GetLabel44.TabIndex = 53
        Me.GetLabel44.Text = Localization.StringTable.GetString393()
        '
        'GetMaskedTextBox46
        '
        Me.GetMaskedTextBox46.Location = New System.Drawing.Point(70, 176)
        ' This mask entry GetString13296 is shared with GetMaskedTextBox98. TextMaskFormat stays
        ' at its default, IncludeLiterals, so Text carries literal characters but not prompt
        ' characters. The MyDate fields differ: they set IncludePromptAndLiterals.
        Me.GetMaskedTextBox46.Mask = Localization.StringTable.GetString13296()
        Me.GetMaskedTextBox46.Name = Localization.StringTable.GetString13297()
        Me.GetMaskedTextBox46.Size = New System.Drawing.Size(93, 20)
        Me.GetMaskedTextBox46.TabIndex = 52
        '
        'GetLabel48
        '
        Me.GetLabel48.AutoSize = True
        Me.GetLabel48.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabel48.Location = New System.Drawing.Point(12, 179)
        Me.GetLabel48.Name = Localization.StringTable.CachedString497()
        Me.GetLabel48.Size = New System.Drawing.Size(33, 15)
        Me.GetLabel48.TabIndex = 57
        Me.GetLabel48.Text = Localization.StringTable.GetCachedText12790()
        '
        'GetTabPage50
        '
        Me.GetTabPage50.BackColor = System.Drawing.Color.Gainsboro
        ' GetPanel52 is added first, so it is in front of GetPanel70. Because GetPanel52 fills the
        ' page, GetPanel70 stays covered even when made visible, unless GetPanel52 is hidden or
        ' GetPanel70 is brought to the front.
        Me.GetTabPage50.Controls.Add(Me.GetPanel52)
        Me.GetTabPage50.Controls.Add(Me.GetPanel70)
        Me.GetTabPage50.Location = New System.Drawing.Point(4, 22)
        Me.GetTabPage50.Name = Localization.StringTable.GetString13298()
        Me.GetTabPage50.Padding = New System.Windows.Forms.Padding(3)
        Me.GetTabPage50.Size = New System.Drawing.Size(560, 287)
        Me.GetTabPage50.TabIndex = 1
        Me.GetTabPage50.Text = Localization.StringTable.GetString13299()
        ' On a TabPage, UseVisualStyleBackColor True paints the theme background when visual
        ' styles are on. The Gainsboro above then shows only with visual styles off. The
        ' Fill-docked GetPanel52 covers all of the page except the 3 px padding ring anyway.
        Me.GetTabPage50.UseVisualStyleBackColor = True
        '
        'GetPanel52
        '
        Me.GetPanel52.BackColor = System.Drawing.Color.Azure
        Me.GetPanel52.Controls.Add(Me.GetTextBox54)
        Me.GetPanel52.Controls.Add(Me.GetTextBox56)
        Me.GetPanel52.Controls.Add(Me.GetTextBox58)
        Me.GetPanel52.Controls.Add(Me.GetTextBox60)
        Me.GetPanel52.Controls.Add(Me.GetLabel62)
        Me.GetPanel52.Controls.Add(Me.GetLabel64)
        Me.GetPanel52.Controls.Add(Me.GetLabel66)
        Me.GetPanel52.Controls.Add(Me.GetLabel68)
        ' Fill sizes GetPanel52 to the page's client area less its Padding of 3 on each side: 560
        ' - 6 = 554 wide and 287 - 6 = 281 tall, matching the Size below.
        Me.GetPanel52.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GetPanel52.Location = New System.Drawing.Point(3, 3)
        Me.GetPanel52.Name = Localization.StringTable.GetString13300()
        Me.GetPanel52.Size = New System.Drawing.Size(554, 281)
        Me.GetPanel52.TabIndex = 58
        '
        'GetTextBox54
        '
        Me.GetTextBox54.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetTextBox54.Location = New System.Drawing.Point(241, 166)
        Me.GetTextBox54.Name = Localization.StringTable.GetString13301()
        Me.GetTextBox54.Size = New System.Drawing.Size(200, 21)
        Me.GetTextBox54.TabIndex = 51
        '
        'GetTextBox56
        '
        Me.GetTextBox56.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetTextBox56.Location = New System.Drawing.Point(241, 141)
        Me.GetTextBox56.MaxLength = 10
        Me.GetTextBox56.Name = Localization.StringTable.GetString13302()
        Me.GetTextBox56.Size = New System.Drawing.Size(200, 21)
        Me.GetTextBox56.TabIndex = 49
        '
        'GetTextBox58
        '
        Me.GetTextBox58.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetTextBox58.Location = New System.Drawing.Point(241, 116)
        Me.GetTextBox58.Name = Localization.StringTable.GetString13303()
        Me.GetTextBox58.Size = New System.Drawing.Size(200, 21)
        Me.GetTextBox58.TabIndex = 47
        '
        'GetTextBox60
        '
        Me.GetTextBox60.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetTextBox60.Location = New System.Drawing.Point(241, 93)
        Me.GetTextBox60.MaxLength = 10
        Me.GetTextBox60.Name = Localization.StringTable.GetString13304()
        Me.GetTextBox60.Size = New System.Drawing.Size(200, 21)
        Me.GetTextBox60.TabIndex = 46
        '
        'GetLabel62
        '
        Me.GetLabel62.AutoSize = True
        Me.GetLabel62.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabel62.Location = New System.Drawing.Point(113, 169)
        Me.GetLabel62.Name = Localization.StringTable.GetString13305()
        Me.GetLabel62.Size = New System.Drawing.Size(114, 15)
        Me.GetLabel62.TabIndex = 54
        Me.GetLabel62.Text = Localization.StringTable.GetString13306()
        '
        'GetLabel64
        '
        Me.GetLabel64.AutoSize = True
        Me.GetLabel64.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabel64.Location = New System.Drawing.Point(113, 144)
        Me.GetLabel64.Name = Localization.StringTable.GetString13307()
        Me.GetLabel64.Size = New System.Drawing.Size(123, 15)
        Me.GetLabel64.TabIndex = 53
        Me.GetLabel64.Text = Localization.StringTable.GetString13308()
        '
        'GetLabel66
        '
        Me.GetLabel66.AutoSize = True
        Me.GetLabel66.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabel66.Location = New System.Drawing.Point(113, 119)
        Me.GetLabel66.Name = Localization.StringTable.GetString13309()
        Me.GetLabel66.Size = New System.Drawing.Size(53, 15)
        Me.GetLabel66.TabIndex = 50
        Me.GetLabel66.Text = Localization.StringTable.GetString13310()
        '
        'GetLabel68
        '
        Me.GetLabel68.AutoSize = True
        Me.GetLabel68.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabel68.Location = New System.Drawing.Point(113, 95)
        Me.GetLabel68.Name = Localization.StringTable.GetString13311()
        Me.GetLabel68.Size = New System.Drawing.Size(62, 15)
        Me.GetLabel68.TabIndex = 48
        Me.GetLabel68.Text = Localization.StringTable.GetString13312()
        '
        'GetPanel70
        '
        Me.GetPanel70.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GetPanel70.Controls.Add(Me.GetButton72)
        Me.GetPanel70.Controls.Add(Me.GetButton74)
        Me.GetPanel70.Controls.Add(Me.GetTextBox76)
        Me.GetPanel70.Controls.Add(Me.GetLabel78)
        Me.GetPanel70.Controls.Add(Me.GetTextBox80)
        Me.GetPanel70.Controls.Add(Me.GetLabel82)
        Me.GetPanel70.Location = New System.Drawing.Point(16, 27)
        Me.GetPanel70.Name = Localization.StringTable.GetString13313()
        Me.GetPanel70.Size = New System.Drawing.Size(518, 152)
        Me.GetPanel70.TabIndex = 57
        ' GetPanel70 starts hidden and lies at (16,27), 518x152, inside the area GetPanel52 fills.
        Me.GetPanel70.Visible = False
        '
        'GetButton72
        '
        Me.GetButton72.BackColor = System.Drawing.Color.CadetBlue
        Me.GetButton72.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetButton72.ForeColor = System.Drawing.Color.White
        Me.GetButton72.Location = New System.Drawing.Point(46, 97)
        Me.GetButton72.Name = Localization.StringTable.GetString13314()
        Me.GetButton72.Size = New System.Drawing.Size(72, 34)
        Me.GetButton72.TabIndex = 43
        Me.GetButton72.Text = Localization.StringTable.GetString866()
        Me.GetButton72.UseVisualStyleBackColor = False
        '
        'GetButton74
        '
        Me.GetButton74.BackColor = System.Drawing.Color.CadetBlue
        Me.GetButton74.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetButton74.ForeColor = System.Drawing.Color.White
        Me.GetButton74.Location = New System.Drawing.Point(400, 88)
        Me.GetButton74.Name = Localization.StringTable.GetString13315()
        Me.GetButton74.Size = New System.Drawing.Size(72, 34)
        Me.GetButton74.TabIndex = 42
        Me.GetButton74.Text = Localization.StringTable.GetString13316()
        Me.GetButton74.UseVisualStyleBackColor = False
        '
        'GetTextBox76
        '
        Me.GetTextBox76.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetTextBox76.Location = New System.Drawing.Point(196, 60)
        ' MaxLength 6, the same as GetTextBox80 and GetTextBoxField15.
        Me.GetTextBox76.MaxLength = 6
        Me.GetTextBox76.Name = Localization.StringTable.GetString13317()
        Me.GetTextBox76.Size = New System.Drawing.Size(200, 21)
        Me.GetTextBox76.TabIndex = 39
        '
        'GetLabel78
        '
        Me.GetLabel78.AutoSize = True
        Me.GetLabel78.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabel78.Location = New System.Drawing.Point(114, 64)
        Me.GetLabel78.Name = Localization.StringTable.GetString282()
        Me.GetLabel78.Size = New System.Drawing.Size(62, 15)
        Me.GetLabel78.TabIndex = 41
        Me.GetLabel78.Text = Localization.StringTable.GetString13318()
        '
        'GetTextBox80
        '
        Me.GetTextBox80.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetTextBox80.Location = New System.Drawing.Point(196, 21)
        Me.GetTextBox80.MaxLength = 6
        Me.GetTextBox80.Name = Localization.StringTable.GetString13319()
        Me.GetTextBox80.Size = New System.Drawing.Size(200, 21)
        Me.GetTextBox80.TabIndex = 38
        '
        'GetLabel82
        '
        Me.GetLabel82.AutoSize = True
        Me.GetLabel82.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabel82.Location = New System.Drawing.Point(114, 25)
        Me.GetLabel82.Name = Localization.StringTable.GetString280()
        Me.GetLabel82.Size = New System.Drawing.Size(66, 15)
        Me.GetLabel82.TabIndex = 40
        Me.GetLabel82.Text = Localization.StringTable.GetString13320()
        '
        'GetTabPage110
        '
        Me.GetTabPage110.BackColor = System.Drawing.Color.GhostWhite
        Me.GetTabPage110.Controls.Add(Me.GetTextBox112)
        Me.GetTabPage110.Controls.Add(Me.GetTextBox114)
        Me.GetTabPage110.Controls.Add(Me.GetTextBox116)
        Me.GetTabPage110.Controls.Add(Me.GetTextBox118)
        Me.GetTabPage110.Controls.Add(Me.GetLabel120)
        Me.GetTabPage110.Controls.Add(Me.GetTextBox122)
        Me.GetTabPage110.Controls.Add(Me.GetTextBox124)
        Me.GetTabPage110.Controls.Add(Me.GetTextBoxField02)
        Me.GetTabPage110.Controls.Add(Me.GetTextBoxField03)
        Me.GetTabPage110.Controls.Add(Me.GetLabelField04)
        Me.GetTabPage110.Controls.Add(Me.GetLabelField05)
        Me.GetTabPage110.Controls.Add(Me.GetLabelField06)
        Me.GetTabPage110.Controls.Add(Me.GetLabelField07)
        Me.GetTabPage110.Controls.Add(Me.GetLabelField08)
        Me.GetTabPage110.Controls.Add(Me.GetLabelField09)
        Me.GetTabPage110.Controls.Add(Me.GetLabelField10)
        Me.GetTabPage110.Location = New System.Drawing.Point(4, 22)
        Me.GetTabPage110.Name = Localization.StringTable.GetString13321()
        Me.GetTabPage110.Padding = New System.Windows.Forms.Padding(3)
        Me.GetTabPage110.Size = New System.Drawing.Size(560, 287)
        Me.GetTabPage110.TabIndex = 4
        Me.GetTabPage110.Text = Localization.StringTable.GetString13322()
        '
        'GetTextBox112
        '
        Me.GetTextBox112.Enabled = False
        Me.GetTextBox112.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetTextBox112.Location = New System.Drawing.Point(287, 148)
        Me.GetTextBox112.Name = Localization.StringTable.GetString13323()
        Me.GetTextBox112.Size = New System.Drawing.Size(254, 21)
        Me.GetTextBox112.TabIndex = 89
        '
        'GetTextBox114
        '
        Me.GetTextBox114.Enabled = False
        Me.GetTextBox114.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetTextBox114.Location = New System.Drawing.Point(286, 123)
        Me.GetTextBox114.Name = Localization.StringTable.GetString13324()
        Me.GetTextBox114.Size = New System.Drawing.Size(254, 21)
        Me.GetTextBox114.TabIndex = 92
        '
        'GetTextBox116
        '
        Me.GetTextBox116.Enabled = False
        Me.GetTextBox116.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetTextBox116.Location = New System.Drawing.Point(286, 97)
        Me.GetTextBox116.Name = Localization.StringTable.GetString13325()
        Me.GetTextBox116.Size = New System.Drawing.Size(254, 21)
        Me.GetTextBox116.TabIndex = 91
        '
        'GetTextBox118
        '
        Me.GetTextBox118.Enabled = False
        Me.GetTextBox118.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetTextBox118.Location = New System.Drawing.Point(287, 71)
        Me.GetTextBox118.Name = Localization.StringTable.GetString13326()
        Me.GetTextBox118.Size = New System.Drawing.Size(254, 21)
        Me.GetTextBox118.TabIndex = 90
        '
        'GetLabel120
        '
        Me.GetLabel120.AutoSize = True
        Me.GetLabel120.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabel120.Location = New System.Drawing.Point(23, 74)
        Me.GetLabel120.Name = Localization.StringTable.CachedString576()
        Me.GetLabel120.Size = New System.Drawing.Size(65, 15)
        Me.GetLabel120.TabIndex = 88
        Me.GetLabel120.Text = Localization.StringTable.GetString13327()
        '
        'GetTextBox122
        '
        Me.GetTextBox122.Enabled = False
        Me.GetTextBox122.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetTextBox122.Location = New System.Drawing.Point(117, 71)
        Me.GetTextBox122.MaxLength = 10
        Me.GetTextBox122.Name = Localization.StringTable.GetString13328()
        Me.GetTextBox122.Size = New System.Drawing.Size(68, 21)
        Me.GetTextBox122.TabIndex = 73
        '
        'GetTextBox124
        '
        Me.GetTextBox124.Enabled = False
        Me.GetTextBox124.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetTextBox124.Location = New System.Drawing.Point(117, 123)
        Me.GetTextBox124.Name = Localization.StringTable.GetString13329()
        Me.GetTextBox124.Size = New System.Drawing.Size(68, 21)
        Me.GetTextBox124.TabIndex = 80
        '
        'GetTextBoxField02
        '
        Me.GetTextBoxField02.Enabled = False
        Me.GetTextBoxField02.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetTextBoxField02.Location = New System.Drawing.Point(117, 148)
        Me.GetTextBoxField02.Name = Localization.StringTable.GetString13330()
        Me.GetTextBoxField02.Size = New System.Drawing.Size(68, 21)
        Me.GetTextBoxField02.TabIndex = 75
        '
        'GetTextBoxField03
        '
        Me.GetTextBoxField03.Enabled = False
        Me.GetTextBoxField03.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetTextBoxField03.Location = New System.Drawing.Point(117, 97)
        Me.GetTextBoxField03.Name = Localization.StringTable.GetString13331()
        Me.GetTextBoxField03.Size = New System.Drawing.Size(68, 21)
        Me.GetTextBoxField03.TabIndex = 74
        '
        'GetLabelField04
        '
        Me.GetLabelField04.AutoSize = True
        Me.GetLabelField04.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabelField04.Location = New System.Drawing.Point(23, 126)
        Me.GetLabelField04.Name = Localization.StringTable.GetString193()
        Me.GetLabelField04.Size = New System.Drawing.Size(77, 15)
        Me.GetLabelField04.TabIndex = 87
        Me.GetLabelField04.Text = Localization.StringTable.GetString13332()
        '
        'GetLabelField05
        '
        Me.GetLabelField05.AutoSize = True
        Me.GetLabelField05.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabelField05.Location = New System.Drawing.Point(198, 151)
        Me.GetLabelField05.Name = Localization.StringTable.GetString192()
        Me.GetLabelField05.Size = New System.Drawing.Size(42, 15)
        Me.GetLabelField05.TabIndex = 85
        Me.GetLabelField05.Text = Localization.StringTable.GetCachedString2873()
        '
        'GetLabelField06
        '
        Me.GetLabelField06.AutoSize = True
        Me.GetLabelField06.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabelField06.Location = New System.Drawing.Point(197, 126)
        Me.GetLabelField06.Name = Localization.StringTable.GetString41()
        Me.GetLabelField06.Size = New System.Drawing.Size(52, 15)
        Me.GetLabelField06.TabIndex = 86
        Me.GetLabelField06.Text = Localization.StringTable.GetString13333()
        '
        'GetLabelField07
        '
        Me.GetLabelField07.AutoSize = True
        Me.GetLabelField07.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabelField07.Location = New System.Drawing.Point(197, 100)
        Me.GetLabelField07.Name = Localization.StringTable.GetString46()
        Me.GetLabelField07.Size = New System.Drawing.Size(89, 15)
        Me.GetLabelField07.TabIndex = 83
        Me.GetLabelField07.Text = Localization.StringTable.CachedString667()
        '
        'GetLabelField08
        '
        Me.GetLabelField08.AutoSize = True
        Me.GetLabelField08.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabelField08.Location = New System.Drawing.Point(198, 74)
        Me.GetLabelField08.Name = Localization.StringTable.GetString50()
        Me.GetLabelField08.Size = New System.Drawing.Size(70, 15)
        Me.GetLabelField08.TabIndex = 84
        Me.GetLabelField08.Text = Localization.StringTable.GetString13334()
        '
        'GetLabelField09
        '
        Me.GetLabelField09.AutoSize = True
        Me.GetLabelField09.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabelField09.Location = New System.Drawing.Point(23, 151)
        Me.GetLabelField09.Name = Localization.StringTable.GetString54()
        Me.GetLabelField09.Size = New System.Drawing.Size(71, 15)
        Me.GetLabelField09.TabIndex = 82
        Me.GetLabelField09.Text = Localization.StringTable.GetString13335()
        '
        'GetLabelField10
        '
        Me.GetLabelField10.AutoSize = True
        Me.GetLabelField10.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabelField10.Location = New System.Drawing.Point(23, 100)
        Me.GetLabelField10.Name = Localization.StringTable.GetString59()
        Me.GetLabelField10.Size = New System.Drawing.Size(51, 15)
        Me.GetLabelField10.TabIndex = 81
        Me.GetLabelField10.Text = Localization.StringTable.GetString13336()
        '
        'GetTabPageField11
        '
        Me.GetTabPageField11.BackColor = System.Drawing.Color.White
        Me.GetTabPageField11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetTabPageField11.Controls.Add(Me.GetDataGridViewField12)
        Me.GetTabPageField11.Location = New System.Drawing.Point(4, 22)
        Me.GetTabPageField11.Name = Localization.StringTable.GetString13337()
        Me.GetTabPageField11.Padding = New System.Windows.Forms.Padding(3)
        Me.GetTabPageField11.Size = New System.Drawing.Size(560, 287)
        Me.GetTabPageField11.TabIndex = 5
        Me.GetTabPageField11.Text = Localization.StringTable.GetString13338()
        '
        'GetDataGridViewField12
        '
        Me.GetDataGridViewField12.AllowUserToAddRows = False
        Me.GetDataGridViewField12.AllowUserToDeleteRows = False
        ' As in dgvList, columns can be reordered by dragging, so DisplayIndex and Index can
        ' differ.
        Me.GetDataGridViewField12.AllowUserToOrderColumns = True
        ' Users cannot drag row heights in this grid.
        Me.GetDataGridViewField12.AllowUserToResizeRows = False
        Me.GetDataGridViewField12.BackgroundColor = System.Drawing.Color.MintCream
        Me.GetDataGridViewField12.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GetDataGridViewField12.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font(Localization.StringTable.GetString5(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GetDataGridViewField12.DefaultCellStyle = DataGridViewCellStyle2
        Me.GetDataGridViewField12.Location = New System.Drawing.Point(2, 0)
        Me.GetDataGridViewField12.Name = Localization.StringTable.GetString13339()
        Me.GetDataGridViewField12.ReadOnly = True
        Me.GetDataGridViewField12.RowHeadersWidth = 25
        ' The page's FixedSingle border leaves a client height of 287 - 2 = 285. This 240 px grid
        ' leaves 45 px empty below it.
        Me.GetDataGridViewField12.Size = New System.Drawing.Size(557, 240)
        Me.GetDataGridViewField12.TabIndex = 74
        '
        'GetTabPageField13
        '
        Me.GetTabPageField13.BackColor = System.Drawing.Color.Ivory
        Me.GetTabPageField13.Controls.Add(Me.GetComboBoxField14)
        Me.GetTabPageField13.Controls.Add(Me.GetTextBoxField15)
        Me.GetTabPageField13.Controls.Add(Me.GetTextBoxField16)
        Me.GetTabPageField13.Controls.Add(Me.GetTextBoxField17)
        Me.GetTabPageField13.Controls.Add(Me.GetTextBoxField18)
        Me.GetTabPageField13.Controls.Add(Me.GetTextBoxField19)
        Me.GetTabPageField13.Controls.Add(Me.GetLabelField20)
        Me.GetTabPageField13.Controls.Add(Me.GetLabelField21)
        Me.GetTabPageField13.Controls.Add(Me.GetLabelField22)
        Me.GetTabPageField13.Controls.Add(Me.GetLabelField23)
        Me.GetTabPageField13.Controls.Add(Me.GetLabelField24)
        Me.GetTabPageField13.Controls.Add(Me.GetComboBoxField25)
        Me.GetTabPageField13.Controls.Add(Me.GetLabelField26)
        Me.GetTabPageField13.Controls.Add(Me.GetLabelField27)
        Me.GetTabPageField13.Location = New System.Drawing.Point(4, 22)
        Me.GetTabPageField13.Name = Localization.StringTable.GetString13340()
        Me.GetTabPageField13.Size = New System.Drawing.Size(560, 287)
        Me.GetTabPageField13.TabIndex = 2
        Me.GetTabPageField13.Text = Localization.StringTable.GetString13295()
        '
        'GetComboBoxField14
        '
        Me.GetComboBoxField14.Enabled = False
        Me.GetComboBoxField14.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetComboBoxField14.FormattingEnabled = True
        Me.GetComboBoxField14.Location = New System.Drawing.Point(224, 205)
        Me.GetComboBoxField14.Name = Localization.StringTable.GetString13341()
        Me.GetComboBoxField14.Size = New System.Drawing.Size(171, 23)
        Me.GetComboBoxField14.TabIndex = 47
        '
        'GetTextBoxField15
        '
        Me.GetTextBoxField15.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetTextBoxField15.Location = New System.Drawing.Point(224, 155)
        Me.GetTextBoxField15.MaxLength = 6
        Me.GetTextBoxField15.Name = Localization.StringTable.GetString13342()
        Me.GetTextBoxField15.Size = New System.Drawing.Size(171, 21)
        Me.GetTextBoxField15.TabIndex = 45
        '
        'GetTextBoxField16
        '
        Me.GetTextBoxField16.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetTextBoxField16.Location = New System.Drawing.Point(224, 130)
        Me.GetTextBoxField16.Name = Localization.StringTable.GetString13343()
        Me.GetTextBoxField16.Size = New System.Drawing.Size(224, 21)
        Me.GetTextBoxField16.TabIndex = 44
        '
        'GetTextBoxField17
        '
        Me.GetTextBoxField17.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetTextBoxField17.Location = New System.Drawing.Point(224, 106)
        Me.GetTextBoxField17.Name = Localization.StringTable.GetString13344()
        Me.GetTextBoxField17.Size = New System.Drawing.Size(224, 21)
        Me.GetTextBoxField17.TabIndex = 43
        '
        'GetTextBoxField18
        '
        Me.GetTextBoxField18.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetTextBoxField18.Location = New System.Drawing.Point(224, 82)
        Me.GetTextBoxField18.Name = Localization.StringTable.GetString13345()
        Me.GetTextBoxField18.Size = New System.Drawing.Size(224, 21)
        Me.GetTextBoxField18.TabIndex = 42
        '
        'GetTextBoxField19
        '
        Me.GetTextBoxField19.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetTextBoxField19.Location = New System.Drawing.Point(224, 58)
        Me.GetTextBoxField19.Name = Localization.StringTable.GetString13346()
        Me.GetTextBoxField19.Size = New System.Drawing.Size(224, 21)
        Me.GetTextBoxField19.TabIndex = 41
        '
        'GetLabelField20
        '
        Me.GetLabelField20.AutoSize = True
        Me.GetLabelField20.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabelField20.Location = New System.Drawing.Point(113, 183)
        Me.GetLabelField20.Name = Localization.StringTable.GetString13347()
        Me.GetLabelField20.Size = New System.Drawing.Size(35, 15)
        Me.GetLabelField20.TabIndex = 39
        Me.GetLabelField20.Text = Localization.StringTable.CachedString652()
        '
        'GetLabelField21
        '
        Me.GetLabelField21.AutoSize = True
        Me.GetLabelField21.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabelField21.Location = New System.Drawing.Point(113, 133)
        Me.GetLabelField21.Name = Localization.StringTable.GetString13348()
        Me.GetLabelField21.Size = New System.Drawing.Size(100, 15)
        Me.GetLabelField21.TabIndex = 37
        Me.GetLabelField21.Text = Localization.StringTable.GetString13349()
        '
        'GetLabelField22
        '
        Me.GetLabelField22.AutoSize = True
        Me.GetLabelField22.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabelField22.Location = New System.Drawing.Point(113, 109)
        Me.GetLabelField22.Name = Localization.StringTable.GetString13350()
        Me.GetLabelField22.Size = New System.Drawing.Size(76, 15)
        Me.GetLabelField22.TabIndex = 36
        Me.GetLabelField22.Text = Localization.StringTable.GetString13351()
        '
        'GetLabelField23
        '
        Me.GetLabelField23.AutoSize = True
        Me.GetLabelField23.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabelField23.Location = New System.Drawing.Point(113, 85)
        Me.GetLabelField23.Name = Localization.StringTable.GetString13352()
        Me.GetLabelField23.Size = New System.Drawing.Size(72, 15)
        Me.GetLabelField23.TabIndex = 35
        Me.GetLabelField23.Text = Localization.StringTable.GetString13353()
        '
        'GetLabelField24
        '
        Me.GetLabelField24.AutoSize = True
        Me.GetLabelField24.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabelField24.Location = New System.Drawing.Point(113, 61)
        Me.GetLabelField24.Name = Localization.StringTable.GetString13354()
        Me.GetLabelField24.Size = New System.Drawing.Size(105, 15)
        Me.GetLabelField24.TabIndex = 34
        Me.GetLabelField24.Text = Localization.StringTable.GetString13355()
        '
        'GetComboBoxField25
        '
        Me.GetComboBoxField25.Enabled = False
        Me.GetComboBoxField25.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetComboBoxField25.FormattingEnabled = True
        Me.GetComboBoxField25.Location = New System.Drawing.Point(224, 179)
        Me.GetComboBoxField25.Name = Localization.StringTable.GetString13356()
        Me.GetComboBoxField25.Size = New System.Drawing.Size(171, 23)
        Me.GetComboBoxField25.TabIndex = 46
        '
        'GetLabelField26
        '
        Me.GetLabelField26.AutoSize = True
        Me.GetLabelField26.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabelField26.Location = New System.Drawing.Point(113, 159)
        Me.GetLabelField26.Name = Localization.StringTable.GetString13357()
        Me.GetLabelField26.Size = New System.Drawing.Size(52, 15)
        Me.GetLabelField26.TabIndex = 38
        Me.GetLabelField26.Text = Localization.StringTable.StringEntry11023()
        '
        'GetLabelField27
        '
        Me.GetLabelField27.AutoSize = True
        Me.GetLabelField27.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabelField27.Location = New System.Drawing.Point(113, 207)
        Me.GetLabelField27.Name = Localization.StringTable.GetString13358()
        Me.GetLabelField27.Size = New System.Drawing.Size(49, 15)
        Me.GetLabelField27.TabIndex = 40
        Me.GetLabelField27.Text = Localization.StringTable.GetString12133()
        '
        'GetTabPage84
        '
        Me.GetTabPage84.BackColor = System.Drawing.Color.FloralWhite
        ' This page repeats GetTabPage20's caption entries. GetLabel86 shares GetString13287 with
        ' GetLabel26, GetLabel100 shares GetCachedText12790 with GetLabel48, and the masked box
        ' shares its mask. A change to those entries shows on both pages.
        Me.GetTabPage84.Controls.Add(Me.GetLabel86)
        Me.GetTabPage84.Controls.Add(Me.GetTextBox88)
        Me.GetTabPage84.Controls.Add(Me.GetTextBox90)
        Me.GetTabPage84.Controls.Add(Me.GetTextBox92)
        Me.GetTabPage84.Controls.Add(Me.GetTextBox94)
        Me.GetTabPage84.Controls.Add(Me.GetTextBox96)
        Me.GetTabPage84.Controls.Add(Me.GetMaskedTextBox98)
        Me.GetTabPage84.Controls.Add(Me.GetLabel100)
        Me.GetTabPage84.Controls.Add(Me.GetLabel102)
        Me.GetTabPage84.Controls.Add(Me.GetLabel104)
        Me.GetTabPage84.Controls.Add(Me.GetLabel106)
        Me.GetTabPage84.Controls.Add(Me.GetLabel108)
        Me.GetTabPage84.Location = New System.Drawing.Point(4, 22)
        Me.GetTabPage84.Name = Localization.StringTable.GetString13359()
        Me.GetTabPage84.Size = New System.Drawing.Size(560, 287)
        Me.GetTabPage84.TabIndex = 3
        Me.GetTabPage84.Text = Localization.StringTable.GetString13360()
        '
        'GetLabel86
        '
        Me.GetLabel86.AutoSize = True
        Me.GetLabel86.BackColor = System.Drawing.Color.FloralWhite
        Me.GetLabel86.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabel86.Location = New System.Drawing.Point(101, 74)
        Me.GetLabel86.Name = Localization.StringTable.CachedString401()
        Me.GetLabel86.Size = New System.Drawing.Size(35, 15)
        Me.GetLabel86.TabIndex = 58
        Me.GetLabel86.Text = Localization.StringTable.GetString13287()
        '
        'GetTextBox88
        '
        Me.GetTextBox88.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetTextBox88.Location = New System.Drawing.Point(212, 71)
        Me.GetTextBox88.MaxLength = 10
        Me.GetTextBox88.Name = Localization.StringTable.GetString13361()
        Me.GetTextBox88.Size = New System.Drawing.Size(114, 21)
        Me.GetTextBox88.TabIndex = 47
        '
        'GetTextBox90
        '
        Me.GetTextBox90.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetTextBox90.Location = New System.Drawing.Point(212, 167)
        Me.GetTextBox90.Name = Localization.StringTable.GetString13362()
        Me.GetTextBox90.Size = New System.Drawing.Size(224, 21)
        Me.GetTextBox90.TabIndex = 51
        '
        'GetTextBox92
        '
        Me.GetTextBox92.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetTextBox92.Location = New System.Drawing.Point(212, 143)
        Me.GetTextBox92.Name = Localization.StringTable.GetString13363()
        Me.GetTextBox92.Size = New System.Drawing.Size(224, 21)
        Me.GetTextBox92.TabIndex = 50
        '
        'GetTextBox94
        '
        Me.GetTextBox94.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetTextBox94.Location = New System.Drawing.Point(212, 119)
        Me.GetTextBox94.Name = Localization.StringTable.GetString13364()
        Me.GetTextBox94.Size = New System.Drawing.Size(224, 21)
        Me.GetTextBox94.TabIndex = 49
        '
        'GetTextBox96
        '
        Me.GetTextBox96.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetTextBox96.Location = New System.Drawing.Point(212, 95)
        Me.GetTextBox96.Name = Localization.StringTable.GetString13365()
        Me.GetTextBox96.Size = New System.Drawing.Size(224, 21)
        Me.GetTextBox96.TabIndex = 48
        '
        'GetMaskedTextBox98
        '
        Me.GetMaskedTextBox98.Location = New System.Drawing.Point(212, 191)
        Me.GetMaskedTextBox98.Mask = Localization.StringTable.GetString13296()
        Me.GetMaskedTextBox98.Name = Localization.StringTable.GetString13366()
        Me.GetMaskedTextBox98.Size = New System.Drawing.Size(93, 20)
        Me.GetMaskedTextBox98.TabIndex = 52
        '
        'GetLabel100
        '
        Me.GetLabel100.AutoSize = True
        Me.GetLabel100.BackColor = System.Drawing.Color.FloralWhite
        Me.GetLabel100.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabel100.Location = New System.Drawing.Point(101, 194)
        Me.GetLabel100.Name = Localization.StringTable.CachedString400()
        Me.GetLabel100.Size = New System.Drawing.Size(33, 15)
        Me.GetLabel100.TabIndex = 57
        Me.GetLabel100.Text = Localization.StringTable.GetCachedText12790()
        '
        'GetLabel102
        '
        Me.GetLabel102.AutoSize = True
        Me.GetLabel102.BackColor = System.Drawing.Color.FloralWhite
        Me.GetLabel102.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabel102.Location = New System.Drawing.Point(101, 170)
        Me.GetLabel102.Name = Localization.StringTable.CachedString399()
        Me.GetLabel102.Size = New System.Drawing.Size(74, 15)
        Me.GetLabel102.TabIndex = 56
        Me.GetLabel102.Text = Localization.StringTable.StringAt12265()
        '
        'GetLabel104
        '
        Me.GetLabel104.AutoSize = True
        Me.GetLabel104.BackColor = System.Drawing.Color.FloralWhite
        Me.GetLabel104.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabel104.Location = New System.Drawing.Point(101, 146)
        Me.GetLabel104.Name = Localization.StringTable.GetString382()
        Me.GetLabel104.Size = New System.Drawing.Size(68, 15)
        Me.GetLabel104.TabIndex = 55
        Me.GetLabel104.Text = Localization.StringTable.GetString13367()
        '
        'GetLabel106
        '
        Me.GetLabel106.AutoSize = True
        Me.GetLabel106.BackColor = System.Drawing.Color.FloralWhite
        Me.GetLabel106.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabel106.Location = New System.Drawing.Point(101, 122)
        Me.GetLabel106.Name = Localization.StringTable.GetString375()
        Me.GetLabel106.Size = New System.Drawing.Size(80, 15)
        Me.GetLabel106.TabIndex = 54
        Me.GetLabel106.Text = Localization.StringTable.GetString13368()
        '
        'GetLabel108
        '
        Me.GetLabel108.AutoSize = True
        Me.GetLabel108.BackColor = System.Drawing.Color.FloralWhite
        Me.GetLabel108.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabel108.Location = New System.Drawing.Point(101, 98)
        Me.GetLabel108.Name = Localization.StringTable.GetString284()
        Me.GetLabel108.Size = New System.Drawing.Size(58, 15)
        Me.GetLabel108.TabIndex = 53
        Me.GetLabel108.Text = Localization.StringTable.GetString13369()
        '
        'GetLabelField51
        '
        Me.GetLabelField51.AutoSize = True
        Me.GetLabelField51.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GetLabelField51.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetLabelField51.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.GetLabelField51.Location = New System.Drawing.Point(332, 20)
        Me.GetLabelField51.Name = Localization.StringTable.GetString26()
        ' AutoSize widens this label to the right with its table text. The combo box starts at
        ' x=472, 140 px from the label's left edge, and the label is 134 px now.
        Me.GetLabelField51.Size = New System.Drawing.Size(134, 16)
        Me.GetLabelField51.TabIndex = 459
        Me.GetLabelField51.Text = Localization.StringTable.GetCachedText12864()
        '
        'GetButtonField52
        '
        Me.GetButtonField52.BackColor = System.Drawing.Color.MintCream
        Me.GetButtonField52.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 9.0!)
        Me.GetButtonField52.ForeColor = System.Drawing.Color.Black
        Me.GetButtonField52.Location = New System.Drawing.Point(600, 16)
        Me.GetButtonField52.Name = Localization.StringTable.GetCachedText12863()
        Me.GetButtonField52.Size = New System.Drawing.Size(92, 25)
        Me.GetButtonField52.TabIndex = 2
        Me.GetButtonField52.Text = Localization.StringTable.DecodedText3181()
        Me.GetButtonField52.UseVisualStyleBackColor = False
        '
        'GetComboBoxField53
        '
        Me.GetComboBoxField53.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GetComboBoxField53.Font = New System.Drawing.Font(Localization.StringTable.GetString5(), 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetComboBoxField53.FormattingEnabled = True
        ' Eight fixed items. With DropDownList and no SelectedIndex set, the list starts at -1
        ' with nothing shown.
        Me.GetComboBoxField53.Items.AddRange(New Object() {Localization.StringTable.CachedString539(), Localization.StringTable.GetCachedText12853(), Localization.StringTable.GetCachedText12854(), Localization.StringTable.GetCachedText12855(), Localization.StringTable.GetCachedText12856(), Localization.StringTable.GetCachedText12857(), Localization.StringTable.GetCachedText12858(), Localization.StringTable.GetCachedText12859()})
        Me.GetComboBoxField53.Location = New System.Drawing.Point(472, 16)
        Me.GetComboBoxField53.Name = Localization.StringTable.GetCachedText12862()
        Me.GetComboBoxField53.Size = New System.Drawing.Size(122, 24)
        ' At form level, Tab runs through pnlEntry (0), GetComboBoxField53 (1) and
        ' GetButtonField52 (2). btnClose (3) has TabStop off, and hidden panels are skipped until
        ' shown.
        Me.GetComboBoxField53.TabIndex = 1
        '
        'GetDownloadButton
        '
        Me.GetDownloadButton.BackColor = System.Drawing.Color.White
        Me.GetDownloadButton.Font = New System.Drawing.Font(Localization.StringTable.GetString1(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetDownloadButton.ForeColor = System.Drawing.Color.Black
        Me.GetDownloadButton.Location = New System.Drawing.Point(672, 36)
        Me.GetDownloadButton.Name = Localization.StringTable.GetString13370()
        Me.GetDownloadButton.Size = New System.Drawing.Size(78, 57)
        Me.GetDownloadButton.TabIndex = 588
        Me.GetDownloadButton.Text = Localization.StringTable.GetString13371()
        Me.GetDownloadButton.UseVisualStyleBackColor = False
        '
        'MainForm4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        ' The 796 width matches lblHeader and the five panels. The 526 height is the 57 px top
        ' band plus the 469 px panel height.
        Me.ClientSize = New System.Drawing.Size(796, 526)
        ' The four top-bar controls are added before lblHeader so they are in front of it. Their
        ' tops are 16 to 20 and their heights at most 25, so they reach y=41 at most and lie
        ' inside the header's 0..54 band. If they were added after lblHeader, it would paint over
        ' them.
        Me.Controls.Add(Me.GetComboBoxField53)
        Me.Controls.Add(Me.GetButtonField52)
        Me.Controls.Add(Me.GetLabelField51)
        Me.Controls.Add(Me.btnClose)
        ' Docking runs in reverse z-order, so pnlEntry, which comes later in the collection,
        ' claims the bottom 469 px first. lblHeader then takes the top 54 px. That uses 54 + 469 =
        ' 523 of the 526 client height and leaves a 3 px band at y 54..57.
        Me.Controls.Add(Me.lblHeader)
        ' Controls added earlier sit in front in z-order. The five full-area panels (pnlDetails,
        ' pnlEntry, GetPanel16, pnlSummary, pnlList) all cover the same 796x469 rectangle at
        ' (0,57), and all start hidden. If more than one is made visible, the one added first
        ' covers the rest: pnlDetails is in front of pnlEntry, which is in front of GetPanel16,
        ' then pnlSummary, then pnlList.
        Me.Controls.Add(Me.pnlDetails)
        Me.Controls.Add(Me.pnlEntry)
        Me.Controls.Add(Me.GetPanel16)
        Me.Controls.Add(Me.pnlSummary)
        Me.Controls.Add(Me.pnlList)
        ' With no border the form has no caption bar, system menu or close box, and the user
        ' cannot resize it by dragging a frame. The header strip and btnClose stand in that place.
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        ' KeyPreview routes key events to the form's own key handlers before the focused control
        ' receives them.
        Me.KeyPreview = True
        Me.Name = Localization.StringTable.GetString13372()
        ' With Manual, the form opens at its Location property, which this method never sets.
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        ' ResumeLayout(False) lifts the suspension without laying anything out, and the
        ' PerformLayout that follows does the pass. Only containers holding AutoSize labels or
        ' checkboxes get that PerformLayout here. pnlList, pnlSummary, GetPanel16,
        ' GetTabControl18, GetTabPage50 and GetTabPageField11 hold none of these and are only
        ' resumed.
        Me.pnlEntry.ResumeLayout(False)
        Me.pnlEntry.PerformLayout()
        Me.pnlExtra.ResumeLayout(False)
        Me.pnlExtra.PerformLayout()
        Me.pnlDetails.ResumeLayout(False)
        Me.pnlDetails.PerformLayout()
        Me.pnlList.ResumeLayout(False)
        ' EndInit completes the grid setup deferred by BeginInit. Each BeginInit above needs its
        ' EndInit here.
        CType(Me.dgvList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSummary.ResumeLayout(False)
        Me.GetPanel16.ResumeLayout(False)
        Me.GetTabControl18.ResumeLayout(False)
        Me.GetTabPage20.ResumeLayout(False)
        Me.GetTabPage20.PerformLayout()
        Me.GetTabPage50.ResumeLayout(False)
        Me.GetPanel52.ResumeLayout(False)
        Me.GetPanel52.PerformLayout()
        Me.GetPanel70.ResumeLayout(False)
        Me.GetPanel70.PerformLayout()
        Me.GetTabPage110.ResumeLayout(False)
        Me.GetTabPage110.PerformLayout()
        Me.GetTabPageField11.ResumeLayout(False)
        CType(Me.GetDataGridViewField12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GetTabPageField13.ResumeLayout(False)
        Me.GetTabPageField13.PerformLayout()
        Me.GetTabPage84.ResumeLayout(False)
        Me.GetTabPage84.PerformLayout()
        ' The form resumes after every child container, so its single layout pass works on
        ' children whose own layout is already done.
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
