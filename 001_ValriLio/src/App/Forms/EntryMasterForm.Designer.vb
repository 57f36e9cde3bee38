Namespace App.Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EntryMasterForm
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EntryMasterForm))
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PnlGrd = New System.Windows.Forms.Panel()
        Me.BtnCopy = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnMod = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnNew = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnDel = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.DgForm = New System.Windows.Forms.DataGridView()
        Me.DgFormNm = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgRem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgSrno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BtnExit = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.PnlEnt = New System.Windows.Forms.Panel()
        Me.BtnDefSetup = New System.Windows.Forms.Button()
        Me.BtnSched = New System.Windows.Forms.Button()
        Me.BtnLedger = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtRem = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.TxtFormNm = New mySWTOOL.melraRel.myTextbox1.MyTextbox()
        Me.BtnBack = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnSave = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.BtnMin = New mySWTOOL.melraRel.MyButton.StylishButton()
        Me.PnlGrd.SuspendLayout()
        CType(Me.DgForm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlEnt.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.GhostWhite
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label4.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Name = Global.Localization.StringTable.HeaderLabelName()
        Me.Label4.Size = New System.Drawing.Size(800, 34)
        Me.Label4.TabIndex = 101
        Me.Label4.Text = Global.Localization.StringTable.GetTableString26982()
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlGrd
        '
        Me.PnlGrd.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlGrd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlGrd.Controls.Add(Me.BtnCopy)
        Me.PnlGrd.Controls.Add(Me.BtnMod)
        Me.PnlGrd.Controls.Add(Me.BtnNew)
        Me.PnlGrd.Controls.Add(Me.BtnDel)
        Me.PnlGrd.Controls.Add(Me.DgForm)
        Me.PnlGrd.Location = New System.Drawing.Point(150, 61)
        Me.PnlGrd.Name = Global.Localization.StringTable.GetString23594()
        Me.PnlGrd.Size = New System.Drawing.Size(501, 263)
        Me.PnlGrd.TabIndex = 287
        '
        'BtnCopy
        '
        Me.BtnCopy.BackColor = System.Drawing.Color.Ivory
        Me.BtnCopy.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnCopy.FlatAppearance.BorderSize = 2
        Me.BtnCopy.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCopy.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnCopy.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnCopy.ImageKey = Global.Localization.StringTable.ButtonImageKey()
        Me.BtnCopy.Location = New System.Drawing.Point(10, 216)
        Me.BtnCopy.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnCopy.Name = Global.Localization.StringTable.StringAt6553()
        Me.BtnCopy.Size = New System.Drawing.Size(105, 38)
        Me.BtnCopy.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Cool
        Me.BtnCopy.TabIndex = 289
        Me.BtnCopy.Text = Global.Localization.StringTable.GetTableString26983()
        Me.BtnCopy.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnCopy.UseVisualStyleBackColor = False
        '
        'BtnMod
        '
        Me.BtnMod.BackColor = System.Drawing.Color.White
        Me.BtnMod.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnMod.FlatAppearance.BorderSize = 2
        Me.BtnMod.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMod.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnMod.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnMod.ImageKey = Global.Localization.StringTable.ButtonImageKey()
        Me.BtnMod.Location = New System.Drawing.Point(306, 216)
        Me.BtnMod.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnMod.Name = Global.Localization.StringTable.GetString905()
        Me.BtnMod.Size = New System.Drawing.Size(86, 38)
        Me.BtnMod.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Cool
        Me.BtnMod.TabIndex = 288
        Me.BtnMod.Text = Global.Localization.StringTable.GetTableString26984()
        Me.BtnMod.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnMod.UseVisualStyleBackColor = False
        '
        'BtnNew
        '
        Me.BtnNew.BackColor = System.Drawing.Color.White
        Me.BtnNew.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnNew.FlatAppearance.BorderSize = 2
        Me.BtnNew.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNew.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnNew.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnNew.ImageKey = Global.Localization.StringTable.ButtonImageKey()
        Me.BtnNew.Location = New System.Drawing.Point(208, 216)
        Me.BtnNew.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnNew.Name = Global.Localization.StringTable.GetString901()
        Me.BtnNew.Size = New System.Drawing.Size(86, 38)
        Me.BtnNew.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Cool
        Me.BtnNew.TabIndex = 287
        Me.BtnNew.Text = Global.Localization.StringTable.GetTableString26985()
        Me.BtnNew.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnNew.UseVisualStyleBackColor = False
        '
        'BtnDel
        '
        Me.BtnDel.BackColor = System.Drawing.Color.White
        Me.BtnDel.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnDel.FlatAppearance.BorderSize = 2
        Me.BtnDel.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnDel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnDel.ImageKey = Global.Localization.StringTable.ButtonImageKey()
        Me.BtnDel.Location = New System.Drawing.Point(404, 216)
        Me.BtnDel.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnDel.Name = Global.Localization.StringTable.GetString23597()
        Me.BtnDel.Size = New System.Drawing.Size(86, 38)
        Me.BtnDel.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Cool
        Me.BtnDel.TabIndex = 286
        Me.BtnDel.Text = Global.Localization.StringTable.GetTableString26986()
        Me.BtnDel.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnDel.UseVisualStyleBackColor = False
        '
        'DgForm
        '
        Me.DgForm.AllowUserToAddRows = False
        Me.DgForm.AllowUserToResizeRows = False
        Me.DgForm.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DgForm.BackgroundColor = System.Drawing.Color.White
        Me.DgForm.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgForm.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DgForm.ColumnHeadersHeight = 40
        Me.DgForm.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgFormNm, Me.DgRem, Me.DgSrno})
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DgForm.DefaultCellStyle = DataGridViewCellStyle4
        Me.DgForm.Dock = System.Windows.Forms.DockStyle.Top
        Me.DgForm.Location = New System.Drawing.Point(0, 0)
        Me.DgForm.MultiSelect = False
        Me.DgForm.Name = Global.Localization.StringTable.GetString23599()
        Me.DgForm.ReadOnly = True
        Me.DgForm.RowHeadersWidth = 10
        Me.DgForm.RowTemplate.Height = 18
        Me.DgForm.Size = New System.Drawing.Size(499, 208)
        Me.DgForm.TabIndex = 103
        '
        'DgFormNm
        '
        Me.DgFormNm.HeaderText = Global.Localization.StringTable.CachedString18297()
        Me.DgFormNm.Name = Global.Localization.StringTable.CachedString18312()
        Me.DgFormNm.ReadOnly = True
        Me.DgFormNm.Width = 485
        '
        'DgRem
        '
        Me.DgRem.HeaderText = Global.Localization.StringTable.CachedString768()
        Me.DgRem.Name = Global.Localization.StringTable.GetTableString26987()
        Me.DgRem.ReadOnly = True
        Me.DgRem.Visible = False
        Me.DgRem.Width = 250
        '
        'DgSrno
        '
        Me.DgSrno.HeaderText = Global.Localization.StringTable.SrnoHeaderText()
        Me.DgSrno.Name = Global.Localization.StringTable.LazyString21607()
        Me.DgSrno.ReadOnly = True
        Me.DgSrno.Visible = False
        Me.DgSrno.Width = 30
        '
        'BtnExit
        '
        Me.BtnExit.BackColor = System.Drawing.Color.White
        Me.BtnExit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnExit.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnExit.FlatAppearance.BorderSize = 0
        Me.BtnExit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnExit.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExit.ForeColor = System.Drawing.Color.Red
        Me.BtnExit.Location = New System.Drawing.Point(772, 3)
        Me.BtnExit.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnExit.Name = Global.Localization.StringTable.StringAt6549()
        Me.BtnExit.Size = New System.Drawing.Size(26, 26)
        Me.BtnExit.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Cool
        Me.BtnExit.TabIndex = 105
        Me.BtnExit.TabStop = False
        Me.BtnExit.Text = Global.Localization.StringTable.ExitButtonText()
        Me.BtnExit.UseVisualStyleBackColor = False
        '
        'PnlEnt
        '
        Me.PnlEnt.BackColor = System.Drawing.Color.White
        Me.PnlEnt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlEnt.Controls.Add(Me.BtnDefSetup)
        Me.PnlEnt.Controls.Add(Me.BtnSched)
        Me.PnlEnt.Controls.Add(Me.BtnLedger)
        Me.PnlEnt.Controls.Add(Me.Label1)
        Me.PnlEnt.Controls.Add(Me.TxtRem)
        Me.PnlEnt.Controls.Add(Me.Label63)
        Me.PnlEnt.Controls.Add(Me.TxtFormNm)
        Me.PnlEnt.Controls.Add(Me.BtnBack)
        Me.PnlEnt.Controls.Add(Me.BtnSave)
        Me.PnlEnt.Enabled = False
        Me.PnlEnt.Location = New System.Drawing.Point(78, 336)
        Me.PnlEnt.Name = Global.Localization.StringTable.StringEntry11114()
        Me.PnlEnt.Size = New System.Drawing.Size(645, 241)
        Me.PnlEnt.TabIndex = 290
        '
        'BtnDefSetup
        '
        Me.BtnDefSetup.BackColor = System.Drawing.Color.White
        Me.BtnDefSetup.Location = New System.Drawing.Point(122, 176)
        Me.BtnDefSetup.Name = Global.Localization.StringTable.GetTableString26988()
        Me.BtnDefSetup.Size = New System.Drawing.Size(122, 46)
        Me.BtnDefSetup.TabIndex = 320
        Me.BtnDefSetup.Text = Global.Localization.StringTable.GetTableString26989()
        Me.BtnDefSetup.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnDefSetup.UseVisualStyleBackColor = False
        '
        'BtnSched
        '
        Me.BtnSched.BackColor = System.Drawing.Color.White
        Me.BtnSched.Image = CType(resources.GetObject(Global.Localization.StringTable.StringAt24055()), System.Drawing.Image)
        Me.BtnSched.Location = New System.Drawing.Point(271, 176)
        Me.BtnSched.Name = Global.Localization.StringTable.StringAt24056()
        Me.BtnSched.Size = New System.Drawing.Size(96, 46)
        Me.BtnSched.TabIndex = 318
        Me.BtnSched.Text = Global.Localization.StringTable.StringAt24057()
        Me.BtnSched.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnSched.UseVisualStyleBackColor = False
        '
        'BtnLedger
        '
        Me.BtnLedger.BackColor = System.Drawing.Color.White
        Me.BtnLedger.Image = CType(resources.GetObject(Global.Localization.StringTable.StringAt24058()), System.Drawing.Image)
        Me.BtnLedger.Location = New System.Drawing.Point(394, 176)
        Me.BtnLedger.Name = Global.Localization.StringTable.StringAt24059()
        Me.BtnLedger.Size = New System.Drawing.Size(105, 46)
        Me.BtnLedger.TabIndex = 319
        Me.BtnLedger.Text = Global.Localization.StringTable.StringAt24060()
        Me.BtnLedger.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnLedger.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(127, 67)
        Me.Label1.Name = Global.Localization.StringTable.GetString831()
        Me.Label1.Size = New System.Drawing.Size(58, 15)
        Me.Label1.TabIndex = 317
        Me.Label1.Text = Global.Localization.StringTable.CachedString768()
        '
        'TxtRem
        '
        Me.TxtRem.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtRem.ActiveFont = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!)
        Me.TxtRem.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtRem.AllowHelp = False
        Me.TxtRem.AllowsNegative = False
        Me.TxtRem.AllowsSpaces = True
        Me.TxtRem.AllowType = False
        Me.TxtRem.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtRem.CharCase = True
        Me.TxtRem.conStr = Nothing
        Me.TxtRem.DecimalsPlaces = CType(0, Short)
        Me.TxtRem.EnableHelpButton = False
        Me.TxtRem.Font = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRem.ForeColor = System.Drawing.Color.Black
        Me.TxtRem.HasParentCntrl = True
        Me.TxtRem.HelpFieldName = Global.Localization.StringTable.BlankText()
        Me.TxtRem.HelpImage = Nothing
        Me.TxtRem.HelpKeyField = Global.Localization.StringTable.BlankText()
        Me.TxtRem.InActiveBackColor = System.Drawing.Color.White
        Me.TxtRem.InActiveFont = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!)
        Me.TxtRem.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtRem.Location = New System.Drawing.Point(127, 85)
        Me.TxtRem.MaxLength = 100
        Me.TxtRem.MaxValue = 999999999999999.0R
        Me.TxtRem.MinValue = 0.0R
        Me.TxtRem.Multiline = True
        Me.TxtRem.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.TxtRem.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.All
        Me.TxtRem.Name = Global.Localization.StringTable.GetString23613()
        Me.TxtRem.OpenHelpUp = False
        Me.TxtRem.PinCode = False
        Me.TxtRem.Size = New System.Drawing.Size(388, 77)
        Me.TxtRem.TabIndex = 2
        Me.TxtRem.TableName = Global.Localization.StringTable.BlankText()
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.BackColor = System.Drawing.Color.Transparent
        Me.Label63.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(127, 20)
        Me.Label63.Name = Global.Localization.StringTable.FormNameLabelName()
        Me.Label63.Size = New System.Drawing.Size(83, 15)
        Me.Label63.TabIndex = 315
        Me.Label63.Text = Global.Localization.StringTable.CachedString18297()
        '
        'TxtFormNm
        '
        Me.TxtFormNm.ActiveBackColor = System.Drawing.Color.LightYellow
        Me.TxtFormNm.ActiveFont = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!)
        Me.TxtFormNm.ActiveForeColor = System.Drawing.Color.Black
        Me.TxtFormNm.AllowHelp = False
        Me.TxtFormNm.AllowsNegative = False
        Me.TxtFormNm.AllowsSpaces = True
        Me.TxtFormNm.AllowType = False
        Me.TxtFormNm.AlphaCase = mySWTOOL.melraRel.myTextbox1.MyTextbox.AlphabetCase.Upper
        Me.TxtFormNm.CharCase = True
        Me.TxtFormNm.conStr = Nothing
        Me.TxtFormNm.DecimalsPlaces = CType(0, Short)
        Me.TxtFormNm.EnableHelpButton = False
        Me.TxtFormNm.Font = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFormNm.ForeColor = System.Drawing.Color.Black
        Me.TxtFormNm.HasParentCntrl = True
        Me.TxtFormNm.HelpFieldName = Global.Localization.StringTable.BlankText()
        Me.TxtFormNm.HelpImage = Nothing
        Me.TxtFormNm.HelpKeyField = Global.Localization.StringTable.BlankText()
        Me.TxtFormNm.InActiveBackColor = System.Drawing.Color.White
        Me.TxtFormNm.InActiveFont = New System.Drawing.Font(Localization.StringTable.SecondaryFontName(), 9.0!)
        Me.TxtFormNm.InActiveForeColor = System.Drawing.Color.Black
        Me.TxtFormNm.Location = New System.Drawing.Point(127, 39)
        Me.TxtFormNm.MaxLength = 50
        Me.TxtFormNm.MaxValue = 999999999999999.0R
        Me.TxtFormNm.MinValue = 0.0R
        Me.TxtFormNm.myFlag = mySWTOOL.melraRel.myTextbox1.MyTextbox.myFlag1.Alphanumeric
        Me.TxtFormNm.myPhone = mySWTOOL.melraRel.myTextbox1.MyTextbox.myPhone1.All
        Me.TxtFormNm.Name = Global.Localization.StringTable.StringEntry11120()
        Me.TxtFormNm.OpenHelpUp = False
        Me.TxtFormNm.PinCode = False
        Me.TxtFormNm.Size = New System.Drawing.Size(386, 21)
        Me.TxtFormNm.TabIndex = 1
        Me.TxtFormNm.TableName = Global.Localization.StringTable.BlankText()
        '
        'BtnBack
        '
        Me.BtnBack.BackColor = System.Drawing.Color.White
        Me.BtnBack.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnBack.FlatAppearance.BorderSize = 2
        Me.BtnBack.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBack.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnBack.ImageKey = Global.Localization.StringTable.ButtonImageKey()
        Me.BtnBack.Location = New System.Drawing.Point(21, 176)
        Me.BtnBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnBack.Name = Global.Localization.StringTable.CachedString596()
        Me.BtnBack.Size = New System.Drawing.Size(74, 46)
        Me.BtnBack.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Cool
        Me.BtnBack.TabIndex = 24
        Me.BtnBack.Text = Global.Localization.StringTable.BackButtonText()
        Me.BtnBack.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnBack.UseVisualStyleBackColor = False
        Me.BtnBack.Visible = False
        '
        'BtnSave
        '
        Me.BtnSave.BackColor = System.Drawing.Color.White
        Me.BtnSave.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnSave.FlatAppearance.BorderSize = 2
        Me.BtnSave.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSave.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSave.ImageKey = Global.Localization.StringTable.ButtonImageKey()
        Me.BtnSave.Location = New System.Drawing.Point(526, 177)
        Me.BtnSave.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnSave.Name = Global.Localization.StringTable.GetText3601()
        Me.BtnSave.Size = New System.Drawing.Size(82, 46)
        Me.BtnSave.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Cool
        Me.BtnSave.TabIndex = 3
        Me.BtnSave.Text = Global.Localization.StringTable.CachedString632()
        Me.BtnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnSave.UseVisualStyleBackColor = False
        Me.BtnSave.Visible = False
        '
        'BtnMin
        '
        Me.BtnMin.BackColor = System.Drawing.Color.GhostWhite
        Me.BtnMin.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnMin.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BtnMin.FlatAppearance.BorderSize = 0
        Me.BtnMin.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnMin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnMin.Font = New System.Drawing.Font(Localization.StringTable.PrimaryFontName(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMin.ForeColor = System.Drawing.Color.Black
        Me.BtnMin.Location = New System.Drawing.Point(5, 3)
        Me.BtnMin.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnMin.Name = Global.Localization.StringTable.GetString9184()
        Me.BtnMin.Size = New System.Drawing.Size(26, 26)
        Me.BtnMin.Style = mySWTOOL.melraRel.MyButton.StylishButton.myStyle.Cool
        Me.BtnMin.TabIndex = 291
        Me.BtnMin.TabStop = False
        Me.BtnMin.Text = Global.Localization.StringTable.GetString5029()
        Me.BtnMin.UseCompatibleTextRendering = True
        Me.BtnMin.UseVisualStyleBackColor = False
        '
        'EntryMasterForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.Controls.Add(Me.BtnMin)
        Me.Controls.Add(Me.PnlGrd)
        Me.Controls.Add(Me.PnlEnt)
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.Label4)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = Global.Localization.StringTable.GetTableString26990()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = Global.Localization.StringTable.GetTableString26990()
        Me.PnlGrd.ResumeLayout(False)
        CType(Me.DgForm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlEnt.ResumeLayout(False)
        Me.PnlEnt.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label4 As Label
    Friend WithEvents PnlGrd As Panel
    Friend WithEvents BtnMod As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnNew As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnDel As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents DgForm As DataGridView
    Friend WithEvents BtnExit As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents PnlEnt As Panel
    Friend WithEvents Label1 As Label
    Friend WithEvents TxtRem As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents Label63 As Label
    Friend WithEvents TxtFormNm As mySWTOOL.melraRel.myTextbox1.MyTextbox
    Friend WithEvents BtnBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnSave As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnCopy As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents BtnMin As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents DgFormNm As DataGridViewTextBoxColumn
    Friend WithEvents DgRem As DataGridViewTextBoxColumn
    Friend WithEvents DgSrno As DataGridViewTextBoxColumn
    Friend WithEvents BtnSched As Button
    Friend WithEvents BtnLedger As Button
    Friend WithEvents BtnDefSetup As Button
End Class
End Namespace
